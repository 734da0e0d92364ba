<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Imprimir
    Inherits PrintPreviewDialogPrint

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Documento = New System.Drawing.Printing.PrintDocument()
        Me.SuspendLayout()
        '
        'Documento
        '
        Me.Documento.DocumentName = "Funcionários"
        '
        'Imprimir
        '
        Me.Document = Me.Documento
        Me.Name = "Imprimir"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Imprimir Funcionários"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Documento As System.Drawing.Printing.PrintDocument
End Class
