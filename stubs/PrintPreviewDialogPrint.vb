' Stand-in for the print button of a PrintPreviewDialog. Mono's dialog has a ToolBar whose print
' button (Tag 0) only writes "do print here" on the console; here that button prints the dialog's
' document, as on Windows. There the toolbar is a ToolStrip whose print button works, no ToolBar is
' found and nothing is added, so nothing prints twice.
Public Class PrintPreviewDialogPrint
    Inherits PrintPreviewDialog

    Public Sub New()
        For Each Barra In Controls.OfType(Of ToolBar)()
            AddHandler Barra.ButtonClick,
                Sub(sender, e)
                    If Not Equals(e.Button.Tag, 0) Then Return
                    ' Mono's preview leaves its own controller on the document, which draws into
                    ' the preview; this one sends the pages to the printer.
                    Document.PrintController = New Impressora()
                    Document.Print()
                End Sub
        Next
    End Sub

    ' Mono's printer graphics draw each hundredth of an inch (their page unit) as a point, so that
    ' a page comes out 100/72 times too large and loses its right and lower parts. Each page is
    ' scaled back.
    Private Class Impressora
        Inherits Drawing.Printing.StandardPrintController

        Public Overrides Function OnStartPage(ByVal documento As Drawing.Printing.PrintDocument, ByVal e As Drawing.Printing.PrintPageEventArgs) As Drawing.Graphics
            Dim Pagina = MyBase.OnStartPage(documento, e)
            Pagina.ScaleTransform(0.72F, 0.72F)
            Return Pagina
        End Function
    End Class
End Class
