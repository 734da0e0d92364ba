Imports Funcionários

Public Class ProcuraTests
    <Fact>
    Public Sub F5ProcuraPorParteDoNomeEAbreOEscolhidoNoCadastro()
        EmpresaAccess()
        For Each Funcionario In {"Maria da Silva", "João Souza", "Ana Maria Lima"}
            ' Each code is the row count plus one, so the employees get codes 1, 2 and 3 in the
            ' order inserted.
            Executar("insert into vendedores (código, NomeCompleto, nome) values ((select count(*) + 1 from vendedores), ?, ?)", Funcionario, Funcionario)
        Next
        NaTela(Sub()
                   Dim Tela = Cadastro()
                   Pressionar(Tela, Keys.F5)
                   Dim Procura = Funcionários.My.Forms.ProcuradeFuncionarios
                   ' The list is ordered by full name, not by code.
                   Assert.Equal({"Ana Maria Lima", "João Souza", "Maria da Silva"}, Procura.lvFuncionarios.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text))
                   Procura.txtNome.Text = "MARIA"
                   ' "MARIA" matches regardless of case and anywhere in the name, so Ana Maria
                   ' Lima (3) is listed before Maria da Silva (1).
                   Assert.Equal({"3", "1"}, Procura.lvFuncionarios.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
                   Procura.lvFuncionarios.Items(1).Selected = True
                   ' Enter takes the item picked by hand instead of the first item, closes the
                   ' search and loads code 1 into the register.
                   Pressionar(Procura, Keys.Enter)
                   Assert.True(Procura.IsDisposed)
                   Assert.Equal("1", Tela.txtcodigo.Text)
                   Assert.Equal("Maria da Silva", Tela.txtnomecompleto.Text)
                   Assert.True(Tela.Excluir.Enabled)
               End Sub)
        Assert.Empty(Mensagens)
    End Sub
End Class
