Imports System.Drawing.Printing
Imports System.Reflection
Imports Funcionários

Public Class ImprimirTests
    ''' <summary>
    ''' Runs the list into a PreviewPrintController so no printer is used, and returns how many
    ''' pages the document produced.
    ''' </summary>
    Private Shared Function Paginas(ByVal funcionarios As Integer) As Integer
        EmpresaAccess()
        For Código = 1 To funcionarios
            ' The commission 5 is stored as a number and prints formatted as "5,00".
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
        ' Three employees fit on one page; eighty do not.
        Assert.Equal(1, Paginas(3))
        Assert.True(Paginas(80) > 1)

        ' The preview's print button sends the list to the default printer, CUPS-PDF, which writes
        ' it into the folder PDF of the user's home.
        Dim Inicio = Date.Now.AddSeconds(-1)
        NaTela(Sub()
                   Cadastro().btImprimir.PerformClick()
                   Dim Barra = Funcionários.My.Forms.Imprimir.Controls.OfType(Of ToolBar)().First()
                   ' Calls the toolbar's click handler for its first button, the print button, as
                   ' a click would.
                   GetType(ToolBar).GetMethod("OnButtonClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Barra, {New ToolBarButtonClickEventArgs(Barra.Buttons(0))})
               End Sub)
        Dim Saida = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        Dim Arquivo As String = Nothing
        ' Polls for up to 60 seconds for a PDF newer than the start time. Inicio is set one second
        ' early to allow for coarse file timestamps.
        For Espera = 1 To 60
            If IO.Directory.Exists(Saida) Then Arquivo = IO.Directory.GetFiles(Saida, "*.pdf").FirstOrDefault(Function(f) IO.File.GetLastWriteTime(f) > Inicio)
            If Arquivo IsNot Nothing Then Exit For
            Threading.Thread.Sleep(1000)
        Next
        Assert.NotNull(Arquivo)
        ' Waits one more second, since the file may appear before it is fully written.
        Threading.Thread.Sleep(1000)
        ' The -layout option keeps each printed row on one line of text, so the pattern below can
        ' match the code, name, position and commission in order.
        Dim Leitor As New ProcessStartInfo("pdftotext", "-enc UTF-8 -layout """ & Arquivo & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True, .StandardOutputEncoding = Text.Encoding.UTF8}
        Dim Texto = Process.Start(Leitor).StandardOutput.ReadToEnd()
        Assert.Contains("Relação de Funcionários", Texto)
        Assert.Matches("1 +Funcionário 1 +Vendedor +5,00", Texto)
        Assert.Contains("Funcionário 80", Texto)
        ' A second page number confirms that the long list was split across pages.
        Assert.Contains("Página 2", Texto)
    End Sub
End Class
