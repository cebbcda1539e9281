' Stand-in for CoolPrintPreviewDialog, a third-party print preview dialog that no package registry serves.
' Windows Forms' own PrintPreviewDialog does the work. Each time it is shown it previews the document afresh, and its
' print button, the toolbar's first one, sends the document's pages to the default printer as the preview draws them
' (Mono's print button has no printing behind it, and libgdiplus misplaces text drawn in a box on a printer page).
Public Class CoolPrintPreviewDialog
    Inherits PrintPreviewDialog

    Public Sub New()
        For Each barra As ToolBar In Controls.OfType(Of ToolBar)()
            AddHandler barra.ButtonClick, AddressOf Barra_ButtonClick
        Next
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        Document.PrintController = New Printing.StandardPrintController
        MyBase.OnLoad(e)
    End Sub

    Private Sub Barra_ButtonClick(ByVal sender As Object, ByVal e As ToolBarButtonClickEventArgs)
        If CType(sender, ToolBar).Buttons.IndexOf(e.Button) <> 0 Then Return
        Dim vista As New Printing.PreviewPrintController
        Document.PrintController = vista
        Document.Print()
        Dim paginas As Printing.PreviewPageInfo() = vista.GetPreviewPageInfo()
        Dim pagina As Integer = 0
        Dim impresion As New Printing.PrintDocument
        impresion.PrinterSettings = Document.PrinterSettings
        impresion.DefaultPageSettings = Document.DefaultPageSettings
        AddHandler impresion.PrintPage, Sub(o, hoja)
                                            hoja.Graphics.DrawImage(paginas(pagina).Image, hoja.PageBounds)
                                            pagina += 1
                                            hoja.HasMorePages = pagina < paginas.Length
                                        End Sub
        impresion.Print()
    End Sub
End Class
