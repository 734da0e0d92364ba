Imports Funcionários

''' <summary>A company kept on SQL Server, which the local PostgreSQL stands in for.</summary>
Public Class SqlServerTests
    <Fact>
    Public Sub AbreComASenhaCertaERecusaUmaSenhaErrada()
        EmpresaSql(SenhaSql)
        NaTela(Sub()
                   Dim Tela = Cadastro()
                   ' Opening with the right password must leave no message behind, which the check
                   ' after the screen closes confirms.
                   Assert.True(Tela.Visible)
                   ' The SQL branch is recognised by the OLE DB provider prefix at the start of
                   ' the connection string.
                   Assert.StartsWith("Provider=SQLOLEDB.1;", ConnectionString)
               End Sub)
        Assert.Empty(Mensagens)

        EmpresaSql("outra senha")
        NaTela(Sub()
                   Cadastro()
                   ' Reaching this line means Cadastro returned with the wrong password, so the
                   ' test fails here.
                   Assert.True(False, "A senha errada abriu o cadastro.")
               End Sub, DialogResult.Abort)
        ' The only message recorded is the server's authentication error, with its code and the
        ' user name.
        Assert.Equal({"28P01: password authentication failed for user ""funcionarios_teste"""}, Mensagens)
    End Sub

    <Fact>
    Public Sub GravaLocalizaAtualizaEExcluiPeloRamoSql()
        EmpresaSql(SenhaSql)
        NaTela(Sub()
                   Dim Tela = Cadastro()
                   Pressionar(Tela, Keys.F2)
                   Tela.txtnomecompleto.Text = "Ana Lima"
                   ' The fields take Brazilian formatting, a comma for decimals and dots for
                   ' thousands, so "3.200,00" must be stored as 3200.
                   Tela.txtcomissao.Text = "4,25"
                   Tela.txtSalário.Text = "3.200,00"
                   Pressionar(Tela, Keys.F10)
                   ' The queries expect the first saved record to get code 1.
                   Assert.Equal(4.25D, CDec(ExecutarSql("select comissão from vendedores where código = 1")))
                   Assert.Equal(3200D, CDec(ExecutarSql("select salario from vendedores where código = 1")))
                   ' Adicional was left blank and is expected to be stored as zero.
                   Assert.Equal(0D, CDec(ExecutarSql("select adicionais from vendedores where código = 1")))
                   Tela.Limpar.PerformClick()
                   Localizar(Tela, "1")
                   Assert.Equal("3.200,00", Tela.txtSalário.Text)
                   Tela.txtSalário.Text = "1.234,50"
                   Tela.txtAdicional.Text = "1.000,25"
                   Tela.Salvar.PerformClick()
                   Assert.Equal(1234.5D, CDec(ExecutarSql("select salario from vendedores where código = 1")))
                   Tela.Limpar.PerformClick()
                   Localizar(Tela, "1")
                   Assert.Equal("1.234,50", Tela.txtSalário.Text)
                   ' Both the changed adicional and the untouched comissão must come back in the
                   ' same format after the update.
                   Assert.Equal("1.000,25", Tela.txtAdicional.Text)
                   Assert.Equal("4,25", Tela.txtcomissao.Text)
                   Tela.Excluir.PerformClick()
               End Sub, DialogResult.OK, DialogResult.OK, DialogResult.Yes)
        Assert.Equal({"Registro Salvo Com Sucesso.", "Registro Atualizado Com Sucesso.", "Confirma Exclusão do Funcionario: Ana Lima ?", "Registro Excluido Com Sucesso."}, Mensagens)
        ' Deleting the only record leaves the table empty, and count returns a Long.
        Assert.Equal(0L, ExecutarSql("select count(*) from vendedores"))
    End Sub
End Class
