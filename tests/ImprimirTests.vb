Imports System.Drawing.Printing
Imports Funcionários

Public Class ImprimirTests
    Private Shared Function Paginas(ByVal funcionarios As Integer) As Integer
        EmpresaAccess()
        For Código = 1 To funcionarios
            Executar("insert into vendedores (código, NomeCompleto, Cargo, comissão) values (?, ?, 'Vendedor', 5)", Código, "Funcionário " & Código)
        Next
        Dim Total = 0
        NaTela(Sub()
                   Cadastro().btImprimir.PerformClick()
                   Dim Documento = Funcionários.My.Forms.Imprimir.Documento
                   Documento.PrintController = New PreviewPrintController()
                   Documento.Print()
                   Total = CType(Documento.PrintController, PreviewPrintController).GetPreviewPageInfo().Length
               End Sub)
        Return Total
    End Function

    <Fact>
    Public Sub ImprimeOsFuncionariosEUmaListaLongaOcupaMaisPaginas()
        Assert.Equal(1, Paginas(3))
        Assert.True(Paginas(80) > 1)
    End Sub
End Class
