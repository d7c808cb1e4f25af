''' <summary>
''' Tests saving through the save menu for both phonebook formats, using Ui.Save to read the written
''' file back as LastName|FirstName|phonenumber|accountindex lines. Options ticked in the Optionen
''' dialog between saves change how the numbers are written, and the edit option decides whether the
''' grid accepts a typed value.
''' </summary>
Public Class SaveTests

    <Fact>
    Public Sub FritzBoxPhonebookIsSavedOneContactANumber()
        Dim f As Form1 = Main()
        Open(f, Data("fritzbox.xml"), FritzBox)
        ' Each number of a Fritz!Box contact is saved as a contact of its own, all with account
        ' index 0.
        Assert.Equal({"Berg|Anna|0301111|0", "Berg|Anna|0302222|0", "Berg|Anna|0171333|0", "Maria Berg|Anna|0304444|0", "|HD-Musik|**605|0", "|HD-Sprache|**606|0", "|Pizzeria|0305555|0"}, Save(f))

        ' Nachname ergänzen: H, W and M after the home, work and mobile numbers.
        SetOptions(f, Function(o) o.CheckBox1)
        ' Only the phonenumber field is compared; each number gains a space and a letter.
        Assert.Equal({"0301111 H", "0302222 W", "0171333 M", "0304444 H", "**605 H", "**606 H", "0305555 W"}, Save(f).Select(Function(c) c.Split("|"c)(2)))

        ' Art der Rufnummern ignorieren as well: plain numbers again.
        SetOptions(f, Function(o) o.CheckBox4)
        Assert.Equal({"0301111", "0302222", "0171333", "0304444", "**605", "**606", "0305555"}, Save(f).Select(Function(c) c.Split("|"c)(2)))
        f.Close()
    End Sub

    <Fact>
    Public Sub GrandstreamPhonebookIsSavedAsItWasRead()
        Dim f As Form1 = Main()
        Open(f, Data("grandstream.xml"), Grandstream)
        ' The account index read from the file comes back unchanged: 1, 0 and 2.
        Assert.Equal({"Berg|Anna|0301111|1", "Berg|Anna|0171333|0", "Pizzeria||0305555|2"}, Save(f))

        ' Abbrechen in the save dialog writes nothing and shows no message.
        Click(f.SpeichernToolStripMenuItem, Sub(d) DirectCast(d.CancelButton, Button).PerformClick())
        f.Close()
    End Sub

    <Fact>
    Public Sub DatenEditierbarLetsAnEditedCellBeSaved()
        Dim f As Form1 = Main()
        Open(f, Data("grandstream.xml"), Grandstream)
        f.DataGridView1.CurrentCell = f.DataGridView1.Rows(0).Cells(2)
        ' Without the edit option the cell refuses editing.
        Assert.False(f.DataGridView1.BeginEdit(False))

        SetOptions(f, Function(o) o.CheckBox2)
        ' The phonebook is loaded again with the option in effect before the cell is tried again.
        Open(f, Data("grandstream.xml"), Grandstream)
        f.DataGridView1.CurrentCell = f.DataGridView1.Rows(0).Cells(2)
        Assert.True(f.DataGridView1.BeginEdit(False))
        f.DataGridView1.EditingControl.Text = "0309999"
        f.DataGridView1.EndEdit()
        ' Only the number of the first contact changes; its name and account index stay.
        Assert.Equal("Berg|Anna|0309999|1", Save(f)(0))
        f.Close()
    End Sub

End Class
