' Main window of a phonebook converter. The Öffnen handler checks a chosen XML file with
' DoesNodeExist, then fills DataGridView1 through ReadFritzbox or ReadGXP, and those readers set
' Label1 and Label2. The Speichern handler writes the grid back out as an AddressBook XML file.
' The class-level flags are shared state: EC is written by DoesNodeExist and must be read right
' after it, and the other flags steer parsing and export. Label1's text, set by the readers, tells
' the save handler which layout the grid holds. Grid columns are used by position: 0 first name, 1
' last name, 2 to 4 phone values.
Imports Phonebook_Converter.DataGridViewPrinter
Imports System.Xml

Public Class Form1

    'Variablen definieren
    Public EC As Boolean
    ''' <summary>
    ''' When True, ReadFritzbox drops entries whose first name is HD-Musik or HD-Sprache; it is read
    ''' but never assigned in this class.
    ''' </summary>
    Public FBImport As Boolean
    ''' <summary>
    ''' Switches ReadFritzbox from placing numbers by their type attribute to placing them by order
    ''' of appearance, and the open handler relabels columns 2 to 4 to match.
    ''' </summary>
    Public FBAnschluss As Boolean
    Public GSImport As Boolean
    ''' <summary>
    ''' Together with IstAn, makes the export of a grid not read by ReadGXP append H, W or M to each
    ''' number.
    ''' </summary>
    Public GSExport As Boolean
    Public Telefonbuch As Boolean
    ''' <summary>
    ''' Set True in Form1_Load and nowhere else in this class; when False, the export writes numbers
    ''' without the H/W/M suffix.
    ''' </summary>
    Public IstAn As Boolean

    'Button "Oeffnen" 
    Private Sub ÖffnenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ÖffnenToolStripMenuItem.Click

        ' The chosen filter index, not the file contents, picks the parser: both filters match
        ' *.xml, so index 1 goes to the phonebooks check and any other index goes to the
        ' AddressBook check.
        With OpenFileDialog1

            .Filter = "Fritz!Box Phonebook (*.xml)|*.xml|Grandstream Phonebook (*.xml)|*.xml"
            .FilterIndex = 1
            .InitialDirectory = "D:\"
            .Title = "Datei öffnen"
            ' Cleared before showing so that a cancelled dialog leaves FileName empty and the test
            ' below skips all loading.
            .FileName = ""
            'Dialog anzeigen
            .ShowDialog()

            If .FileName <> "" Then

                'Fritz!Box Phonebook?
                If .FilterIndex = 1 Then

                    ' DoesNodeExist returns 1 only when the file parsed but lacks the tag. A parse
                    ' failure returns 2, passes this test and is caught by the EC check, which
                    ' depends on DoesNodeExist having just set EC.
                    If DoesNodeExist(.FileName, "phonebooks") = 1 Then
                        MessageBox.Show("Dies ist kein gültiges Telefonbuch.", "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    ElseIf EC = True Then
                        MessageBox.Show("Ungültige Zeichen in der XML Datei.", "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    Else
                        With DataGridView1
                            .Columns(0).HeaderText = "Vorname"
                            .Columns(1).HeaderText = "Name"

                            ' The headers follow the mode ReadFritzbox uses for the same flag:
                            ' numbered slots filled by order of appearance, or home/work/mobile
                            ' filled by type.
                            If FBAnschluss = True Then
                                .Columns(2).HeaderText = "Rufnummer 1"
                                .Columns(3).HeaderText = "Rufnummer 2"
                                .Columns(4).HeaderText = "Rufnummer 3"

                            Else
                                .Columns(2).HeaderText = "Home"
                                .Columns(3).HeaderText = "Work"
                                .Columns(4).HeaderText = "Mobil"

                            End If

                            ' Rows are cleared before reading because both readers only append.
                            .Rows.Clear()

                        End With

                        ReadFritzbox(.FileName)

                    End If

                Else
                    If DoesNodeExist(.FileName, "AddressBook") = 1 Then
                        MessageBox.Show("Dies ist kein gültiges Telefonbuch.", "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    Else
                        If EC = True Then
                            MessageBox.Show("Ungültige Zeichen in der XML Datei.", "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Exit Sub
                        Else
                            ' A further load of the file: AddressBook files containing a pbgroup
                            ' element are rejected here, so only files without one reach ReadGXP.
                            If DoesNodeExist(.FileName, "pbgroup") = 0 Then
                                MessageBox.Show("GXV 3175 Telefonbücher werden nicht unterstützt.", "Fehler", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Exit Sub
                            Else
                                With DataGridView1

                                    ' In this layout column 2 holds the number and column 3 the
                                    ' account index, which the save handler writes back as
                                    ' accountindex; column 4 stays empty.
                                    .Columns(2).HeaderText = "Rufnummer"
                                    .Columns(3).HeaderText = "Line"
                                    .Columns(4).HeaderText = ""

                                    .Rows.Clear()

                                End With

                                ReadGXP(.FileName)
                            End If
                        End If

                    End If
                End If

                'Spaltenbreite bestimmen
                With DataGridView1

                    ' Widths depend on whether the grid's first child control is visible: 110 +
                    ' 110 + 3 * 150 = 670 pixels versus 114 + 114 + 3 * 153 = 687, a 17 pixel
                    ' difference in total.
                    If DataGridView1.Controls(0).Visible = True Then

                        .Columns(0).Width = 110
                        .Columns(1).Width = 110
                        .Columns(2).Width = 150
                        .Columns(3).Width = 150
                        .Columns(4).Width = 150
                    Else

                        .Columns(0).Width = 114
                        .Columns(1).Width = 114
                        .Columns(2).Width = 153
                        .Columns(3).Width = 153
                        .Columns(4).Width = 153

                    End If
                End With

                ' "Daten editierbar" in Optionen decides whether the loaded cells can be edited.
                DataGridView1.ReadOnly = Not Telefonbuch
                For Each c As DataGridViewColumn In DataGridView1.Columns
                    c.ReadOnly = Not Telefonbuch
                Next

                ' Only reached after one of the readers ran, so save, print and preview become
                ' available only once data has been loaded.
                SpeichernToolStripMenuItem.Enabled = True
                DruckenToolStripMenuItem.Enabled = True
                SeitenansichtToolStripMenuItem.Enabled = True

            End If

        End With

    End Sub

    ''' <summary>
    ''' Loads the whole file into an XmlDocument and searches it for elements with the given tag at
    ''' any depth. Returns 0 when at least one exists, 1 when none exist, and 2 on an XmlException,
    ''' setting EC to match. Each call reloads the file, so the open handler parses a file up to
    ''' three times before its reader parses it again.
    ''' </summary>
    Private Function DoesNodeExist(ByVal FileName As String, ByVal Node As String)

        'Prüfen, ob der Knoten in der Datei vorhanden ist
        Dim xd As New XmlDocument
        ' With no resolver, DTDs and external entities that the file references are not fetched
        ' while loading.
        xd.XmlResolver = Nothing

        'XML Fehlermeldung abfangen
        Try
            xd.Load(FileName)

        Catch ex As XmlException
            ' The callers only compare the return value with 0 or 1, so EC is how they tell a
            ' parse failure apart.
            EC = True
            Return 2
        End Try
        EC = False

        If xd.GetElementsByTagName(Node).Count > 0 Then

            Return 0

        Else

            Return 1

        End If

    End Function

    ''' <summary>
    ''' Streams the file with XmlTextReader and turns each accountindex text into one grid row.
    ''' Write records which of LastName, FirstName, phonenumber or accountindex the latest start
    ''' element was, and any other start element resets it to 0. The next text node is stored
    ''' according to Write. Names and number are kept until the account index arrives, which adds
    ''' the row and clears them.
    ''' </summary>
    Private Sub ReadGXP(ByVal Filename As String)
        'Eigenschaften der Kontaktliste einlesen

        Dim Reader As Xml.XmlReader
        Dim Write As Integer
        Dim Version As Integer
        Dim GXV As Integer
        Dim LastName As String
        Dim FirstName As String
        Dim PhoneNumber As String
        Dim RowCount As Integer
        Dim Count As Integer

        Reader = New Xml.XmlTextReader(Filename)
        CType(Reader, Xml.XmlTextReader).XmlResolver = Nothing

        Write = 0
        Version = 0
        GXV = 0
        RowCount = 0
        Count = 0
        LastName = ""
        FirstName = ""
        PhoneNumber = ""

        Do While Reader.Read

            Select Case Reader.NodeType

                Case Xml.XmlNodeType.Element  'Das ist das Startelement eines Knotens

                    ' Version stays 1 from a version element until the next row is added; any text
                    ' equal to 1 in that span sets GXV, which only changes the label text.
                    If Reader.Name = "version" Then
                        Version = 1

                    End If

                    If Reader.Name = "LastName" Then
                        Write = 1

                    ElseIf Reader.Name = "FirstName" Then
                        Write = 2

                    ElseIf Reader.Name = "phonenumber" Then
                        Write = 3

                    ElseIf Reader.Name = "accountindex" Then
                        Write = 4
                    Else
                        Write = 0

                    End If

                    ' Attributes are walked but their values are not used.
                    If Reader.AttributeCount > 0 Then
                        While Reader.MoveToNextAttribute()

                        End While

                    End If


                Case Xml.XmlNodeType.Text

                    If Version = 1 And Reader.Value = "1" Then
                        GXV = 1
                    End If

                    If Write = 1 Then 'LastName

                        LastName = Reader.Value

                    ElseIf Write = 2 Then 'FirstName

                        FirstName = Reader.Value

                    ElseIf Write = 3 Then 'Telephonenumber

                        PhoneNumber = Reader.Value

                    ElseIf Write = 4 Then 'Accountindex

                        ' A contact with several phone entries has its names cleared after its
                        ' first row, so later rows take both names from the previous grid row.
                        ' Example: LastName Berg, FirstName Anna with two phone entries yields
                        ' rows Anna/Berg/number A/0 and then Anna/Berg/number B/1.
                        RowCount = DataGridView1.RowCount
                        If FirstName = "" And LastName = "" And RowCount <> 0 Then
                            FirstName = DataGridView1.Rows(RowCount - 1).Cells(0).Value.ToString
                            LastName = DataGridView1.Rows(RowCount - 1).Cells(1).Value.ToString
                        End If
                        ' LTrim removes leading spaces from the first name only.
                        DataGridView1.Rows.Add(LTrim(FirstName), LastName, PhoneNumber, Reader.Value, "")
                        Write = 0
                        Version = 0
                        ' Count counts the rows added, and it is the entry total shown in Label2.
                        Count = Count + 1
                        LastName = ""
                        FirstName = ""
                        PhoneNumber = ""
                    End If

                    Exit Select

                Case Else


            End Select
        Loop

        Reader.Close()

        ' The save handler compares Label1's text verbatim to choose the single-number export, so
        ' both strings here must stay identical to that comparison.
        If GXV = 1 Then
            Label1.Text = "Telefonbuch: Grandstream GXV 3140"
        Else
            Label1.Text = "Telefonbuch: Grandstream GXP Serie"
        End If
        Label2.Text = "Einträge: " & Count
        Reader = Nothing
    End Sub

    ''' <summary>
    ''' Streams the file with XmlTextReader and builds one grid row per contact, adding it when the
    ''' uniqueid text is read. realName and number texts before that point are buffered in the local
    ''' strings and cleared after each row. Write holds which of realName, number or uniqueid the
    ''' last start element was, and NumberType holds which slot the current number goes to.
    ''' </summary>
    Private Sub ReadFritzbox(ByVal FileName As String)
        Dim Reader As Xml.XmlReader
        Dim Write As Integer
        Dim count As Integer
        Dim MobileNumber As String
        Dim lastname As String
        Dim firstname As String
        Dim RealName As String
        Dim HomeNumber As String
        Dim WorkNumber As String
        Dim NumberType As Integer
        Dim CounterNumbers As Integer

        Reader = New XmlTextReader(FileName)
        CType(Reader, XmlTextReader).XmlResolver = Nothing
        Write = 0
        count = 0
        NumberType = 0
        RealName = ""
        MobileNumber = ""
        firstname = ""
        HomeNumber = ""
        WorkNumber = ""
        lastname = ""
        CounterNumbers = 0

        Do While Reader.Read
            Select Case Reader.NodeType

                Case Xml.XmlNodeType.Element  'Das ist das Startelement eines Knotens

                    If Reader.Name = "realName" Then

                        Write = 1

                    ElseIf Reader.Name = "number" Then

                    ' NumberType resets for each number element, so a number whose type attribute
                    ' is none of mobile, home or work is dropped.
                    Write = 2
                    NumberType = 0

                    ElseIf Reader.Name = "uniqueid" Then

                        Write = 3

                    Else

                        Write = 0

                    End If

                    If Reader.AttributeCount > 0 Then
                        While Reader.MoveToNextAttribute()

                            ' By type, mobile goes to column 4, home to column 2 and work to
                            ' column 3, whatever their order. By order, each number typed mobile,
                            ' home or work increments CounterNumbers: the first goes to column 2,
                            ' the second to column 3 and the third to column 4, while a fourth
                            ' gives CounterNumbers 4 and is dropped.
                            If FBAnschluss = False Then
                                If Write = 2 And Reader.Value = "mobile" Then
                                    NumberType = 1

                                End If
                                If Write = 2 And Reader.Value = "home" Then
                                    NumberType = 2
                                End If
                                If Write = 2 And Reader.Value = "work" Then
                                    NumberType = 3
                                End If
                            Else
                                If Write = 2 And (Reader.Value = "mobile" Or Reader.Value = "home" Or Reader.Value = "work") Then
                                    CounterNumbers = CounterNumbers + 1
                                    NumberType = 4
                                End If
                            End If
                        End While
                    End If

                Case Xml.XmlNodeType.Text

                    If Write = 1 Then
                        RealName = Reader.Value
                        ' Split examples: "Anna" and "Berg,Anna" (no space) stay whole in
                        ' firstname, and so does "Anna & Ben". "Berg, Anna" gives lastname "Berg"
                        ' and firstname " Anna". "Anna Maria Berg" splits at the first space into
                        ' firstname "Anna" and lastname "Maria Berg".
                        If RealName.IndexOf(" ") = -1 Then
                            firstname = RealName
                        ElseIf RealName.IndexOf("&") <> -1 And RealName.IndexOf(",") = -1 Then
                            firstname = RealName
                        ElseIf RealName.IndexOf(",") <> -1 Then
                            lastname = RealName.Substring(0, RealName.IndexOf(","))
                            firstname = RealName.Substring(RealName.IndexOf(",") + 1)
                        Else
                            firstname = RealName.Substring(0, RealName.IndexOf(" "))
                            lastname = RealName.Substring(RealName.IndexOf(" ") + 1)
                        End If
                    End If

                    If Write = 2 Then
                        If FBAnschluss = False Then
                            If NumberType = 1 Then
                                MobileNumber = Reader.Value
                            End If
                            If NumberType = 2 Then
                                HomeNumber = Reader.Value
                            End If
                            If NumberType = 3 Then
                                WorkNumber = Reader.Value
                            End If
                        Else 'Fritzbox
                            If NumberType = 4 And CounterNumbers = 1 Then
                                HomeNumber = Reader.Value
                            End If
                            If NumberType = 4 And CounterNumbers = 2 Then
                                WorkNumber = Reader.Value
                            End If
                            If NumberType = 4 And CounterNumbers = 3 Then
                                MobileNumber = Reader.Value
                            End If
                        End If

                    End If

                    ' Rows are emitted only on uniqueid text, after which every buffer and counter
                    ' is reset for the next contact.
                    If Write = 3 Then

                        ' Es dürfen keine Geräte Rufnummern exportiert werden
                        ' von eingebauten AB z. B. am Telefon. Ausgeschlossen werden
                        ' die Einträge "HD-Musik" und "HD-Sprache".

                        If FBImport = True And (firstname = "HD-Musik" Or firstname = "HD-Sprache") Then
                            'Gerät muss raus: Nicht ausgeben
                        Else
                            ' LTrim removes the space left in firstname after a comma split.
                            DataGridView1.Rows.Add(LTrim(firstname), lastname, HomeNumber, WorkNumber, MobileNumber)
                        End If

                        CounterNumbers = 0
                        Write = 0
                        NumberType = 0
                        ' count also rises for the skipped device entries, so Label2 can show more
                        ' entries than the grid has rows.
                        count = count + 1
                        lastname = ""
                        RealName = ""
                        firstname = ""
                        HomeNumber = ""
                        WorkNumber = ""
                        MobileNumber = ""
                    End If

                Case Else

            End Select
        Loop
        Reader.Close()

        Label1.Text = "Telefonbuch: Fritz!Box"

        Label2.Text = "Einträge: " & count
        Reader = Nothing

    End Sub

    ' Button "Beenden" anklicken
    Private Sub BeendenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BeendenToolStripMenuItem.Click
        Me.Close()
    End Sub

    'Form laden / Schaltflächen inaktiv schalten
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        SpeichernToolStripMenuItem.Enabled = False
        DruckenToolStripMenuItem.Enabled = False
        SeitenansichtToolStripMenuItem.Enabled = False
        RückgängigToolStripMenuItem.Enabled = False
        WiederholenToolStripMenuItem.Enabled = False
        AusschneidenToolStripMenuItem.Enabled = False
        EinfügenToolStripMenuItem.Enabled = False
        KopierenToolStripMenuItem.Enabled = False
        AlleauswählenToolStripMenuItem.Enabled = False
        ' Centres the form on the working area of the screen that holds its current location, e.g.
        ' a working area 1920 wide starting at Left 0 and a form 800 wide give xp = (1920 - 800) /
        ' 2 + 0 = 560.
        Dim scr As System.Windows.Forms.Screen = Screen.FromPoint(Location)
        Dim xp As Integer
        Dim yp As Integer

        xp = CInt(((scr.WorkingArea.Width - Me.Width) / 2) + _
                                     scr.WorkingArea.Left)
        yp = CInt(((scr.WorkingArea.Height - Me.Height) / 2) + _
                                       scr.WorkingArea.Top)

        ' A Manual start position keeps the computed Location from being replaced when the form is
        ' first shown.
        StartPosition = FormStartPosition.Manual

        Location = New Point(xp, yp)

        IstAn = True

    End Sub

    ' Form immer mittig neu anzeigen
    Function centerForm(ByVal Form_to_Center As System.Windows.Forms.Form, _
    ByVal Form_Location As Drawing.Point) As Drawing.Point

        ' Returns the top-left point that centres Form_to_Center over this form, e.g. this form at
        ' Left 100 with Width 800 and another form 400 wide give X = 100 + (800 - 400) / 2 = 300.
        ' A larger form gets a point left of or above this one.
        Dim p As New Point

        p.X = CInt(Me.Left + ((Me.Width - Form_to_Center.Width) / 2))
        p.Y = CInt(Me.Top + ((Me.Height - Form_to_Center.Height) / 2))

        Return p

    End Function

    'Button "Speichern" anklicken ... 
    Private Sub SpeichernToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpeichernToolStripMenuItem.Click

        ' i walks the grid rows, j selects phone column 2 + j, and k is the last j to use.
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer

        With SaveFileDialog1

            .Filter = "Grandstream GXP Phonebook (*.xml)|*.xml"
            .FilterIndex = 1
            .InitialDirectory = "D:\"
            .Title = "Datei speichern"
            .FileName = "gs_phonebook.xml"

            ' Unlike the open handler, this one checks the dialog result, so cancelling writes
            ' nothing.
            If .ShowDialog() = DialogResult.OK And .FileName <> "" Then

                Dim Encoding As New System.Text.UTF8Encoding
                ' The parameterless UTF8Encoding has an empty preamble, so the file starts without
                ' a byte order mark.
                Dim WTR As New System.Xml.XmlTextWriter(.FileName, Encoding)

                With WTR

                    ' The layout is recognised from the Label1 text that ReadGXP sets: that layout
                    ' exports only column 2, and any other layout, including ReadFritzbox's,
                    ' exports columns 2 to 4.
                    If Label1.Text = "Telefonbuch: Grandstream GXP Serie" Or Label1.Text = "Telefonbuch: Grandstream GXV 3140" Then
                        k = 0 ' GXP Export
                    Else
                        k = 2 ' Fritz!Box Export
                    End If

                    .Formatting = Formatting.Indented
                    .Indentation = 2

                    .WriteStartDocument()

                    .WriteStartElement("AddressBook")

                    ' Each non-empty phone cell becomes its own Contact carrying the row's names,
                    ' e.g. a row with Home 0301, Work empty and Mobil 0170 produces two Contact
                    ' elements, with phonenumber 0301 H and 0170 M when the suffix applies.
                    For i = 0 To DataGridView1.Rows.Count - 1

                        For j = 0 To k

                            If DataGridView1.Rows(i).Cells(2 + j).Value.ToString = "" Then

                            Else
                                .WriteStartElement("Contact")

                                .WriteStartElement("LastName")

                                If DataGridView1.Rows(i).Cells(1).Value.ToString = "" Then
                                    ' An empty name still writes the element, just with no text.
                                    .WriteWhitespace("")
                                Else
                                    .WriteString(DataGridView1.Rows(i).Cells(1).Value.ToString)
                                End If

                                .WriteEndElement()

                                .WriteStartElement("FirstName")
                                If DataGridView1.Rows(i).Cells(0).Value.ToString = "" Then
                                    .WriteWhitespace("")
                                Else
                                    .WriteString(DataGridView1.Rows(i).Cells(0).Value.ToString)
                                End If
                                .WriteEndElement()

                                .WriteStartElement("Phone")
                                .WriteStartElement("phonenumber")
                                ' The suffix marks the source column: j 0 is column 2 (H), 1 is
                                ' column 3 (W) and 2 is column 4 (M). It is never added for the
                                ' single-number layout.
                                If k = 2 And GSExport = True Then

                                    If IstAn = True Then
                                        Select Case j
                                            Case 0 'Privat 
                                                .WriteString(DataGridView1.Rows(i).Cells(2 + j).Value.ToString & " H")
                                            Case 1 'Arbeit
                                                .WriteString(DataGridView1.Rows(i).Cells(2 + j).Value.ToString & " W")
                                            Case 2 'Mobil
                                                .WriteString(DataGridView1.Rows(i).Cells(2 + j).Value.ToString & " M")
                                        End Select
                                    Else
                                        .WriteString(DataGridView1.Rows(i).Cells(2 + j).Value.ToString)
                                    End If

                                Else
                                    .WriteString(DataGridView1.Rows(i).Cells(2 + j).Value.ToString)
                                End If
                                .WriteEndElement()


                                .WriteStartElement("accountindex")

                                ' Multi-number exports use account index 0 for every entry; the
                                ' single-number layout writes back column 3, the account index
                                ' that ReadGXP read.
                                If k = 2 Then
                                    .WriteString("0")
                                Else
                                    .WriteString(DataGridView1.Rows(i).Cells(3).Value.ToString)
                                End If
                                .WriteEndElement()

                                .WriteEndElement()

                                .WriteEndElement()
                            End If
                        Next

                    Next

                    .WriteEndElement()
                    ' Close closes any elements still open and flushes the file to disk.
                    .Close()

                End With

                MessageBox.Show("Telefonbuch erfolgreich exportiert.", "", MessageBoxButtons.OK, MessageBoxIcon.Information)

            End If

        End With

    End Sub

    'Button "Drucken" anklicken
    Private Sub DruckenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DruckenToolStripMenuItem.Click
        ' Uses the same arguments as the Seitenansicht handler except the third, which is False
        ' here.
        DataGridViewPrinter.StartPrint(DataGridView1, False, False, "Grandstream GXP Serie Telefonbuch Converter/Editor", "Copyright 2012 by Jan Beispiel")
    End Sub

    'Button "Info" anklicken
    Private Sub InfoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InfoToolStripMenuItem.Click
        ' A new About form is created and shown only when IsFormLoaded("About") returns False;
        ' otherwise the click does nothing.
        If MyForms.IsFormLoaded("About") = True Then
        Else
            Dim x As About = New About
            MyForms.Show(x)
        End If

    End Sub

    'Button "Seitenansicht" anklicken 
    Private Sub SeitenansichtToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SeitenansichtToolStripMenuItem.Click

        ' Differs from the Drucken handler only in passing True as the third argument.
        DataGridViewPrinter.StartPrint(DataGridView1, False, True, "Grandstream GXP Serie Telefonbuch Converter/Editor", "Copyright 2012 by Jan Beispiel")

    End Sub

    'Button "Optionen" anklicken
    Private Sub OptionenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionenToolStripMenuItem.Click

        ' Follows the same pattern as the Info handler: a new Optionen form is shown only when
        ' none is reported loaded.
        If MyForms.IsFormLoaded("Optionen") = True Then
        Else
            Dim x As Optionen = New Optionen
            MyForms.Show(x)
        End If
    End Sub
End Class
