''' <summary>
''' Options dialog that mirrors four Boolean settings on Form1 in check boxes. On load, each box
''' whose setting is True has its Checked state flipped from the designer value, and each click
''' flips the matching setting. The two stay in step only while every click pairs one box change
''' with one flag change. CheckBox4 also toggles whether CheckBox1 can be used and flips
''' Form1.IstAn.
''' </summary>
Public Class Optionen

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Optionen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = Form1.centerForm(Me, Me.Location)
        Label1.Text = "Damit die Einstellungen wirksam werden, muß das" & Environment.NewLine & "Telefonbuch neu geladen werden."
        If Form1.FBImport Then
            CheckBox3.Checked = Not (CheckBox3.Checked)
        End If
        If Form1.FBAnschluss Then
            CheckBox4.Checked = Not (CheckBox4.Checked)
            CheckBox1.Enabled = Not (CheckBox1.Enabled)
        End If
        If Form1.GSExport Then
            CheckBox1.Checked = Not (CheckBox1.Checked)
        End If
        If Form1.Telefonbuch Then
            CheckBox2.Checked = Not (CheckBox2.Checked)
        End If
    End Sub

    Private Sub CheckBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.Click
        Form1.FBImport = Not (Form1.FBImport)
    End Sub

    Private Sub CheckBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.Click
        Form1.Telefonbuch = Not (Form1.Telefonbuch)
    End Sub

    Private Sub CheckBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.Click
        Form1.GSExport = Not (Form1.GSExport)
    End Sub

    Private Sub CheckBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.Click
        Form1.FBAnschluss = Not (Form1.FBAnschluss)
        ' Enabled is flipped rather than set from Checked, matching the flip done in Load when
        ' FBAnschluss is True.
        CheckBox1.Enabled = Not (CheckBox1.Enabled)
        Form1.IstAn = Not (Form1.IstAn)
    End Sub
End Class
