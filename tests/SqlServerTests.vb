Imports Funcionários

''' <summary>A company kept on SQL Server, which the local PostgreSQL stands in for.</summary>
Public Class SqlServerTests
    <Fact>
    Public Sub AbreComASenhaCertaERecusaUmaSenhaErrada()
        EmpresaSql(SenhaSql)
        NaTela(Sub()
                   Dim Tela = Cadastro()
                   Assert.True(Tela.Visible)
                   Assert.StartsWith("Provider=SQLOLEDB.1;", ConnectionString)
               End Sub)
        Assert.Empty(Mensagens)

        EmpresaSql("outra senha")
        NaTela(Sub()
                   Cadastro()
                   Assert.True(False, "A senha errada abriu o cadastro.")
               End Sub, DialogResult.Abort)
        Assert.Equal({"28P01: password authentication failed for user ""garmevio_teste"""}, Mensagens)
    End Sub

    <Fact>
    Public Sub LocalizaAtualizaEExcluiPeloRamoSql()
        EmpresaSql(SenhaSql)
        ExecutarSql("insert into vendedores (código, NomeCompleto, comissão, salario, adicionais) values (?, ?, 2.5, 1000, 10)", 8, "Ana Lima")
        NaTela(Sub()
                   Dim Tela = Cadastro()
                   Tela.txtcodigo.Text = "8"
                   Digitar(Tela.txtcodigo, ChrW(13))
                   Assert.Equal("1.000,00", Tela.txtSalário.Text)
                   Tela.txtSalário.Text = "1.234,50"
                   Tela.txtAdicional.Text = "1.000,25"
                   Tela.Salvar.PerformClick()
                   Tela.Limpar.PerformClick()
                   Tela.txtcodigo.Text = "8"
                   Digitar(Tela.txtcodigo, ChrW(13))
                   Assert.Equal("1.234,50", Tela.txtSalário.Text)
                   Assert.Equal("1.000,25", Tela.txtAdicional.Text)
                   Assert.Equal("2,50", Tela.txtcomissao.Text)
                   Tela.Excluir.PerformClick()
               End Sub, DialogResult.OK, DialogResult.Yes)
        Assert.Equal("Registro Excluido Com Sucesso.", Mensagens.Last())
        Assert.Equal(0L, ExecutarSql("select count(*) from vendedores"))
    End Sub
End Class
