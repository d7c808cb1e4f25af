''' <summary>
''' Tests printing and previewing through the main window's menu. Print clicks the print item, waits
''' for a new PDF in the folder the default PDF queue writes to, turns it into text with pdftotext
''' and splits that text into pages. The tests then look for the title, headers, rows and footer on
''' those pages. The preview test gets the dialog through Click's answer and polls the preview
''' control's private page list until it fills, then closes the dialog.
''' </summary>
Public Class PrintTests

    ' The PDFs that the default CUPS-PDF queue writes into ~/PDF.
    Private Shared ReadOnly Printed As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")

    ' Clicks Datei > Drucken and gives the text of each page that the printer then writes.
    Private Shared Function Print(ByVal f As Form1) As String()
        ' Files already there are remembered, so only the PDF written for this click is picked up
        ' even when earlier runs left files behind.
        Dim before As String() = If(Directory.Exists(Printed), Directory.GetFiles(Printed), {})
        Click(f.DruckenToolStripMenuItem)
        ' The spooler writes the PDF after the click returns, so the folder is polled every 200 ms
        ' for up to 60 seconds.
        Dim until As Date = Now.AddSeconds(60)
        Do
            Dim pdf As String = If(Directory.Exists(Printed), Directory.GetFiles(Printed).Except(before).FirstOrDefault(), Nothing)
            ' A PDF without its closing "%%EOF" may still be being written; it is read again on a
            ' later pass.
            If pdf IsNot Nothing AndAlso File.ReadAllText(pdf).TrimEnd().EndsWith("%%EOF") Then
                ' "-layout" keeps a row's cells side by side on one line, which the " +" patterns
                ' in the asserts rely on; "-" sends the text to standard output.
                Using p As Process = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                    Dim text As String = p.StandardOutput.ReadToEnd()
                    p.WaitForExit()
                    ' pdftotext ends each page with a form feed, so splitting leaves one empty
                    ' piece after the last page, which is dropped: "p1\fp2\f" gives {"p1","p2"}.
                    Return text.Split(ChrW(12)).Reverse().Skip(1).Reverse().ToArray()
                End Using
            End If
            Threading.Thread.Sleep(200)
        Loop While Now < until
        ' Reached only when no complete PDF appeared in time.
        Throw New TimeoutException("No PDF in " & Printed)
    End Function

    ' A Grandstream phonebook of 80 contacts, too long for one page.
    Private Shared Function LongBook() As String
        ' Contact i gets last name Kontakt and i, and number 030 and i, so contact 1 has 0301 and
        ' contact 80 has 03080.
        Return TempFile("<AddressBook>" & String.Concat(Enumerable.Range(1, 80).Select(Function(i) "<Contact><LastName>Kontakt" & i & "</LastName><FirstName>Anna</FirstName><Phone><phonenumber>030" & i & "</phonenumber><accountindex>0</accountindex></Phone></Contact>")) & "</AddressBook>")
    End Function

    <Fact>
    Public Sub DruckenPrintsTheRowsOnAsManyPagesAsTheyNeed()
        Dim f As Form1 = Main()
        Open(f, Data("grandstream.xml"), Grandstream)
        ' Single fails unless the short phonebook fits on exactly one page.
        Dim page As String = Print(f).Single()
        Assert.Contains("Grandstream GXP Serie Telefonbuch Converter/Editor", page)
        Assert.Matches("Vorname +Name +Rufnummer +Line", page)
        Assert.Matches("Anna +Berg +0171333 +0", page)
        ' This row has no first name, so it starts with spaces before its Name column.
        Assert.Matches("Pizzeria +0305555 +2", page)
        Assert.Contains("Copyright 2012 by Jan Beispiel", page)

        Open(f, LongBook(), Grandstream)
        Dim pages As String() = Print(f)
        Assert.True(pages.Length > 1)
        ' The footer is drawn on each page, so every page must carry it.
        Assert.All(pages, Sub(p) Assert.Contains("Copyright 2012 by Jan Beispiel", p))
        ' The trailing space keeps 0301 from matching the start of 03010 to 03019.
        Assert.Matches("Anna +Kontakt1 +0301 ", pages.First())
        Assert.Matches("Anna +Kontakt80 +03080 ", pages.Last())
        f.Close()
    End Sub

    <Fact>
    Public Sub SeitenansichtShowsThePagesAndTheProgramGoesOn()
        Dim f As Form1 = Main()
        Open(f, LongBook(), Grandstream)
        Dim preview As Form = Nothing
        Dim pages As Array = Nothing
        ' The answer runs inside the preview's modal loop, so the pages are read before the dialog
        ' closes.
        Click(f.SeitenansichtToolStripMenuItem, Sub(d)
                                                    preview = d
                                                    ' Mono's preview control keeps the pages it shows in page_infos.
                                                    Dim control As PrintPreviewControl = Descendants(d).OfType(Of PrintPreviewControl).Single()
                                                    Dim until As Date = Now.AddSeconds(10)
                                                    ' The pages are produced after the dialog shows;
                                                    ' DoEvents lets that happen while the field is
                                                    ' polled for up to 10 seconds.
                                                    Do While pages Is Nothing AndAlso Now < until
                                                        Application.DoEvents()
                                                        pages = CType(GetType(PrintPreviewControl).GetField("page_infos", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(control), Array)
                                                    Loop
                                                    d.Close()
                                                End Sub)
        Assert.IsType(Of EnhancedPrintPreviewDialog)(preview)
        Assert.True(pages.Length > 1)
        ' The main window must still be shown and undisposed once the preview is closed.
        Assert.True(f.Visible And Not f.IsDisposed)
        f.Close()
    End Sub

End Class
