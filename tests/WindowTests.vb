''' <summary>
''' Tests the main window and its dialogs. The first test runs the program's own application object
''' and inspects the window from a timer tick, while the others drive menus through Ui.Main and
''' Ui.Click. Info and Optionen must open only once, Optionen must keep its ticks, and Beenden must
''' dispose the window.
''' </summary>
Public Class WindowTests

    <Fact>
    Public Sub StartOpensTheMainWindowCentredWithNothingLoaded()
        Dim seen As String = Nothing
        ' Run blocks until the main form closes, so a timer inside its message loop records the
        ' state and then closes the form.
        Using t As New Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   Dim f As Form1 = Application.OpenForms.OfType(Of Form1).FirstOrDefault()
                                   If f IsNot Nothing AndAlso f.Visible Then
                                       ' Stopped first so that ticks during Close do not read the
                                       ' form again.
                                       t.Stop()
                                       ' Centred means within one pixel of the middle: a 1920-wide
                                       ' area from 0 with an 800-wide form expects Left 560.
                                       Dim area As Rectangle = Screen.FromPoint(f.Location).WorkingArea
                                       seen = String.Join("|", f.Text, f.Label1.Text, String.Join(",", Headers(f)), f.SpeichernToolStripMenuItem.Enabled, f.DruckenToolStripMenuItem.Enabled, f.SeitenansichtToolStripMenuItem.Enabled, f.ÖffnenToolStripMenuItem.Enabled,
                                                          Math.Abs(f.Left - (area.Left + (area.Width - f.Width) / 2)) <= 1, Math.Abs(f.Top - (area.Top + (area.Height - f.Height) / 2)) <= 1)
                                       f.Close()
                                   End If
                               End Sub
            t.Start()
            Phonebook_Converter.My.MyProject.Application.Run({})
        End Using
        ' Save, print and preview start disabled, open enabled, and both centring checks true.
        Assert.Equal("Grandstream GXP Serie Telefonbuch Converter/Editor|Telefonbuch: nicht geladen|Vorname,Name,Home,Work,Mobil|False|False|False|True|True|True", seen)
    End Sub

    <Fact>
    Public Sub InfoOpensOneAboutThatOkCloses()
        Dim f As Form1 = Main()
        Click(f.InfoToolStripMenuItem)
        ' A second click must not open a second About, which Single checks.
        Click(f.InfoToolStripMenuItem)
        Dim about As About = Application.OpenForms.OfType(Of About).Single()
        Assert.Contains(about.Controls.Cast(Of Control), Function(c) c.Text = "Copyright 2012 by Jan Beispiel")
        about.Button1.PerformClick()
        Assert.Empty(Application.OpenForms.OfType(Of About))
        f.Close()
    End Sub

    <Fact>
    Public Sub OptionenKeepsItsSettingsAndIsOpenedOnce()
        Dim f As Form1 = Main()
        Dim o As Optionen = Options(f)
        Assert.True(o.CheckBox1.Enabled)
        Check(o.CheckBox3)
        Check(o.CheckBox4)
        ' Ticking CheckBox3 and CheckBox4 disables CheckBox1.
        Assert.False(o.CheckBox1.Enabled)
        Click(f.OptionenToolStripMenuItem)
        ' Clicking the menu while Optionen is open gives back the same instance.
        Assert.Same(o, Application.OpenForms.OfType(Of Optionen).Single())
        o.Button1.PerformClick()
        Assert.Empty(Application.OpenForms.OfType(Of Optionen))

        o = Options(f)
        ' The reopened dialog still shows the earlier ticks, with CheckBox1 disabled.
        Assert.Equal({True, False, True, False, False}, {o.CheckBox3.Checked, o.CheckBox1.Checked, o.CheckBox4.Checked, o.CheckBox1.Enabled, o.CheckBox2.Checked})
        o.Button1.PerformClick()
        f.Close()
    End Sub

    <Fact>
    Public Sub BeendenClosesTheMainWindow()
        Dim f As Form1 = Main()
        Click(f.BeendenToolStripMenuItem)
        Assert.True(f.IsDisposed)
    End Sub

End Class
