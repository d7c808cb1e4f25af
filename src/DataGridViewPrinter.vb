''' <summary>
''' Prints a DataGridView as it is shown: the title at the top of each page, the column headers,
''' the cell texts of every row and the footer at the bottom. Rows that do not fit run on to the
''' next page.
''' </summary>
Public Class DataGridViewPrinter

    Private Shared Grid As DataGridView
    Private Shared Title As String
    Private Shared Footer As String
    Private Shared RowIndex As Integer

    Public Shared Sub StartPrint(ByVal dgv As DataGridView, ByVal Landscape As Boolean, ByVal Preview As Boolean, ByVal PrintTitle As String, ByVal PrintFooter As String)
        Grid = dgv
        Title = PrintTitle
        Footer = PrintFooter

        Dim pd As New PrintDocument
        pd.DocumentName = PrintTitle
        pd.DefaultPageSettings.Landscape = Landscape
        AddHandler pd.BeginPrint, AddressOf BeginPrint
        AddHandler pd.PrintPage, AddressOf PrintPage

        If Preview Then
            Dim ppd As New EnhancedPrintPreviewDialog
            ppd.Document = pd
            ppd.ShowDialog()
            ppd.Dispose()
        Else
            pd.Print()
        End If
    End Sub

    ' Each run of the document, preview or print, starts again at the first row.
    Private Shared Sub BeginPrint(ByVal sender As Object, ByVal e As PrintEventArgs)
        RowIndex = 0
    End Sub

    Private Shared Sub PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        Dim g As Graphics = e.Graphics
        ' Mono's printer graphics places text in points whatever the page unit, its preview in
        ' 1/100 inch. So the printer is drawn on in points, with the margins (1/100 inch) scaled
        ' to match.
        Dim k As Single = 1
        If Not DirectCast(sender, PrintDocument).PrintController.IsPreview Then
            g.PageUnit = GraphicsUnit.Point
            k = 0.72F
        End If
        Dim m As New RectangleF(e.MarginBounds.X * k, e.MarginBounds.Y * k, e.MarginBounds.Width * k, e.MarginBounds.Height * k)
        Dim y As Single = m.Top
        Dim x As Single
        Dim w As Single
        Dim total As Integer = 0

        For Each c As DataGridViewColumn In Grid.Columns
            If c.Visible Then total = total + c.Width
        Next

        Using TitleFont As New Font(Grid.Font.FontFamily, 12, FontStyle.Bold), HeaderFont As New Font(Grid.Font, FontStyle.Bold)
            g.DrawString(Title, TitleFont, Brushes.Black, m.Left, y)
            y = y + TitleFont.GetHeight(g) * 1.5F

            Dim lineHeight As Single = HeaderFont.GetHeight(g) + 4
            Dim footerTop As Single = m.Bottom - Grid.Font.GetHeight(g)

            ' Spaltenköpfe, in der Breite der Spalten des Grids über die Seite verteilt
            x = m.Left
            For Each c As DataGridViewColumn In Grid.Columns
                If c.Visible Then
                    w = m.Width * c.Width / total
                    g.DrawString(c.HeaderText, HeaderFont, Brushes.Black, New RectangleF(x, y, w, lineHeight))
                    x = x + w
                End If
            Next
            y = y + lineHeight
            g.DrawLine(Pens.Black, m.Left, y, m.Right, y)
            y = y + 2

            ' Zeilen, solange sie über die Fußzeile passen
            Do While RowIndex < Grid.Rows.Count AndAlso y + lineHeight <= footerTop
                x = m.Left
                For Each c As DataGridViewColumn In Grid.Columns
                    If c.Visible Then
                        w = m.Width * c.Width / total
                        g.DrawString(Convert.ToString(Grid.Rows(RowIndex).Cells(c.Index).FormattedValue), Grid.Font, Brushes.Black, New RectangleF(x, y, w, lineHeight))
                        x = x + w
                    End If
                Next
                y = y + lineHeight
                RowIndex = RowIndex + 1
            Loop

            g.DrawString(Footer, Grid.Font, Brushes.Black, m.Left, footerTop)
        End Using

        e.HasMorePages = RowIndex < Grid.Rows.Count
    End Sub
End Class
