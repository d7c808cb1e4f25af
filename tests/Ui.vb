' Drives the program's own forms as a user does. A Windows Forms timer, which also fires inside a
' modal dialog's loop, hands each modal dialog that opens to the next answer in turn.
Module Ui

    Public Const FritzBox As String = "Fritz!Box Phonebook (*.xml)"
    Public Const Grandstream As String = "Grandstream Phonebook (*.xml)"

    ' Texts of the message boxes answered during the last Click.
    Public Messages As New List(Of String)

    ' The main window as the program reaches it: the default instance of Form1.
    Function Main() As Form1
        For Each left As Form In Application.OpenForms.Cast(Of Form)().ToList()
            left.Close()
        Next
        Dim f As Form1 = Phonebook_Converter.My.MyProject.Forms.Form1
        f.Show()
        Return f
    End Function

    ' Clicks the menu item; a modal dialog with no answer left is closed and fails the test.
    Sub Click(ByVal item As ToolStripItem, ByVal ParamArray answers() As Action(Of Form))
        Dim pending As New Queue(Of Action(Of Form))(answers)
        Dim seen As New HashSet(Of Form)
        Dim unexpected As String = Nothing
        Messages.Clear()
        Using t As New Timer With {.Interval = 50}
            AddHandler t.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                       If f.Modal AndAlso f.Visible AndAlso seen.Add(f) Then
                                           If pending.Count = 0 Then
                                               unexpected = f.Text
                                               f.Close()
                                           Else
                                               pending.Dequeue()(f)
                                           End If
                                       End If
                                   Next
                               End Sub
            t.Start()
            item.PerformClick()
            Application.DoEvents()
        End Using
        Assert.Null(unexpected)
        Assert.Empty(pending)
    End Sub

    Sub Open(ByVal f As Form1, ByVal file As String, ByVal fileType As String)
        Click(f.ÖffnenToolStripMenuItem, ChooseFile(file, fileType))
    End Sub

    ' Saves through Datei > Speichern into a new file and gives its Contacts as
    ' "LastName|FirstName|phonenumber|accountindex".
    Function Save(ByVal f As Form1) As String()
        Dim file As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".xml")
        Click(f.SpeichernToolStripMenuItem, ChooseFile(file), Ok())
        Assert.Equal({"Telefonbuch erfolgreich exportiert."}, Messages)
        Return XDocument.Load(file).Root.Elements("Contact").Select(Function(c) String.Join("|", c.Element("LastName").Value, c.Element("FirstName").Value, c.Element("Phone").Element("phonenumber").Value, c.Element("Phone").Element("accountindex").Value)).ToArray()
    End Function

    ' The grid's rows, each as its cells joined by "|".
    Function Rows(ByVal f As Form1) As String()
        Return f.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join("|", r.Cells.Cast(Of DataGridViewCell).Select(Function(c) c.Value))).ToArray()
    End Function

    Function Headers(ByVal f As Form1) As String()
        Return f.DataGridView1.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.HeaderText).ToArray()
    End Function

    ' Answers a file dialog: the entry of the file type list, the file name, then Öffnen/Speichern.
    Function ChooseFile(ByVal file As String, Optional ByVal fileType As String = Nothing) As Action(Of Form)
        Return Sub(d)
                   If fileType IsNot Nothing Then
                       Dim types As ComboBox = Descendants(d).OfType(Of ComboBox).First(Function(c) c.Items.Contains(fileType))
                       types.SelectedIndex = types.Items.IndexOf(fileType)
                   End If
                   d.ActiveControl.Text = file
                   DirectCast(d.AcceptButton, Button).PerformClick()
               End Sub
    End Function

    ' Answers a message box with its default button and keeps its text; Mono draws that text
    ' itself, so it is read from the form's field.
    Function Ok() As Action(Of Form)
        Return Sub(d)
                   Messages.Add(CStr(d.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(d)))
                   DirectCast(d.AcceptButton, Button).PerformClick()
               End Sub
    End Function

    Function Descendants(ByVal c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(Descendants(x)))
    End Function

    ' Opens Extras > Optionen and gives the dialog.
    Function Options(ByVal f As Form1) As Optionen
        Click(f.OptionenToolStripMenuItem)
        Return Application.OpenForms.OfType(Of Optionen).Single()
    End Function

    ' Ticks these check boxes in Extras > Optionen, then OK.
    Sub SetOptions(ByVal f As Form1, ByVal ParamArray boxes() As Func(Of Optionen, CheckBox))
        Dim o As Optionen = Options(f)
        For Each box In boxes
            Check(box(o))
        Next
        o.Button1.PerformClick()
    End Sub

    ' Clicks a check box as the mouse does: Click toggles it and runs its handlers.
    Sub Check(ByVal box As CheckBox)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(box, {EventArgs.Empty})
    End Sub

    Function Data(ByVal name As String) As String
        Return Path.Combine(Path.GetDirectoryName(GetType(Ui).Assembly.Location), "data", name)
    End Function

    ' Writes text into a new file of the temp folder.
    Function TempFile(ByVal text As String) As String
        Dim file As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".xml")
        System.IO.File.WriteAllText(file, text)
        Return file
    End Function

End Module
