''' <summary>
''' Adds a step before printing from a print preview: the toolbar's print button opens a print
''' dialog first. On the first Shown event it centers the dialog and hides its icon. It then swaps
''' the stock print button for an image-only copy wired to MyPrintItemClicked.
''' </summary>
Public Class EnhancedPrintPreviewDialog
    Inherits PrintPreviewDialog
    ''' <summary>
    ''' Cleared after the first swap, so later Shown events do not add a second copy.
    ''' </summary>
    Private ShowCounter As Boolean = True
    Private Sub myPrintPreview_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.Location = Form1.centerForm(Me, Me.Location)
        Me.ShowIcon = False
        ' Mono's dialog holds a ToolBar there, not the stock ToolStrip; then the swap is skipped.
        Dim pptoolstrip As ToolStrip = TryCast(Me.Controls(1), ToolStrip)
        If ShowCounter AndAlso pptoolstrip IsNot Nothing Then
            Dim printbutton As ToolStripItem = pptoolstrip.Items("printToolStripButton")
            Dim counterbutton As ToolStripItem
            With printbutton
                ' The copy keeps the stock button's text and image, so only its click handler
                ' differs.
                counterbutton = pptoolstrip.Items.Add(.Text, .Image, AddressOf MyPrintItemClicked)
                counterbutton.DisplayStyle = ToolStripItemDisplayStyle.Image
                pptoolstrip.Items.Insert(0, counterbutton)
            End With
            pptoolstrip.Items.Remove(printbutton)
            ShowCounter = False
        End If
    End Sub
    Private Sub MyPrintItemClicked(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim pd As New PrintDialog
        With pd
            .Document = Me.Document
            .AllowSelection = False
            .ShowNetwork = False
            .AllowCurrentPage = True
            .AllowSomePages = False
        End With
        ' If the user cancels the dialog, nothing is printed.
        If pd.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.Document.Print()
        End If
    End Sub
End Class
