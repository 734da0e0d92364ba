Imports Funcionários

''' <summary>The register's own jobs, on an Access company.</summary>
Public Class CadastroTests
    ''' <summary>
    ''' Each test begins with a new empresa.mdb and dados.mdb that hold company 1 only, so no test
    ''' sees rows written by another.
    ''' </summary>
    Public Sub New()
        EmpresaAccess()
    End Sub

    Private Shared Sub Gravar(ByVal código As Integer, ByVal nome As String, ByVal telefone As String, ByVal salario As String)
        ' Executar sends this to dados.mdb because the SQL names vendedores. The nickname is the
        ' first word of the name, so "Maria da Silva" gets "Maria". The commission is written as
        ' the text '12,5', which the reader then reads as a number in the current culture.
        Executar("insert into vendedores (código, NomeCompleto, nome, Telefone, comissão, salario, adicionais, CPF) values (?, ?, ?, ?, '12,5', ?, 300, '111')",
                 código, nome, nome.Split(" "c)(0), telefone, salario)
    End Sub

    <Fact>
    Public Sub AbreParaAEmpresa1EMontaAConexaoComOBancoDela()
        NaTela(Sub()
                   Dim Tela = Cadastro()
                   Assert.True(Tela.Visible)
                   ' Company 1 is an Access company whose database is dados.mdb in the program's
                   ' folder.
                   Assert.Contains("Data Source=" & Pasta & "dados.mdb;", ConnectionString)
                   Assert.Empty(Mensagens)
               End Sub)

        ' Without dados.mdb, opening the register shows a warning. The Abort answer ends the steps
        ' at that box, so the failing assert below runs only if no box appears.
        IO.File.Delete(Pasta & "dados.mdb")
        NaTela(Sub()
                   Cadastro()
                   Assert.True(False, "O cadastro abriu sem o banco de dados.")
               End Sub, DialogResult.Abort)
        Assert.Equal({"Atenção! Banco de Dados: \" & Pasta & "dados.mdb, Não Encontrado."}, Mensagens)
    End Sub

    <Fact>
    Public Sub LocalizaPeloCodigoEFormataTelefoneEValores()
        ' With only 8 digits, the area code is shown as 00, so "12345678" becomes "(0 XX 00) 1234
        ' - 5678".
        Gravar(7, "Maria da Silva", "12345678", "1.234,50")
        NaTela(Sub()
                   Dim Tela = Cadastro()
                   Localizar(Tela, "7")
                   Assert.Equal("Maria da Silva", Tela.txtnomecompleto.Text)
                   Assert.Equal("(0 XX 00) 1234 - 5678", Tela.txttelefone.Text)
                   Assert.Equal("12,50", Tela.txtcomissao.Text)
                   Assert.Equal("1.234,50", Tela.txtSalário.Text)
                   Assert.Equal("300,00", Tela.txtAdicional.Text)
                   ' When a code is found, the code field is locked until the screen is cleared.
                   Assert.False(Tela.txtcodigo.Enabled)
               End Sub)
        Assert.Empty(Mensagens)
    End Sub

    <Fact>
    Public Sub CodigoVazioOuDesconhecidoAvisa()
        NaTela(Sub()
                   Dim Tela = Cadastro()
                   ' An empty code and an unknown code each give their own message. Both are
                   ' answered OK, and the code field stays open.
                   Localizar(Tela, "")
                   Localizar(Tela, "99")
                   Assert.True(Tela.txtcodigo.Enabled)
               End Sub)
        Assert.Equal({"Informe o Código do Funcionario", "Funcionario Não Cadastrado."}, Mensagens)
    End Sub

    <Fact>
    Public Sub NovoESalvarGravaNoProximoCodigo()
        ' The only row has code 41, so a new record gets 42. That is the highest code plus one,
        ' not the row count plus one, which would be 2.
        Gravar(41, "Maria da Silva", "", "")
        NaTela(Sub()
                   Dim Tela = Cadastro()
                   Pressionar(Tela, Keys.F2)
                   Tela.txtnomecompleto.Text = "João D'Ávila"
                   Tela.txtSalário.Text = "2.000,00"
                   Pressionar(Tela, Keys.F10)
                   Assert.Equal("42", Tela.txtcodigo.Text)
                   ' The second F10 updates the record just saved instead of inserting another, so
                   ' the count stays at 2.
                   Pressionar(Tela, Keys.F10)
               End Sub)
        Assert.Equal({"Registro Salvo Com Sucesso.", "Registro Atualizado Com Sucesso."}, Mensagens)
        Assert.Equal(2L, Executar("select count(*) from vendedores"))
        ' The apostrophe in the name is stored intact.
        Assert.Equal("João D'Ávila", Executar("select nome from vendedores where código = 42"))
        NaTela(Sub()
                   Dim Tela = Cadastro()
                   Localizar(Tela, "42")
                   Assert.Equal("2.000,00", Tela.txtSalário.Text)
                   ' The commission and additional were left blank, and they come back as zero.
                   Assert.Equal("0,00", Tela.txtcomissao.Text)
                   Assert.Equal("0,00", Tela.txtAdicional.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub EditarESalvarAtualiza()
        Gravar(3, "Maria da Silva", "", "1.000,00")
        NaTela(Sub()
                   Dim Tela = Cadastro()
                   Localizar(Tela, "3")
                   Tela.txtcidade.Text = "Recife"
                   Tela.Salvar.PerformClick()
               End Sub)
        Assert.Equal({"Registro Atualizado Com Sucesso."}, Mensagens)
        Assert.Equal("Recife", Executar("select Cidade from vendedores where código = 3"))
    End Sub

    <Fact>
    Public Sub AdicionalEditadoEGravado()
        Gravar(3, "Maria da Silva", "", "1.000,00")
        NaTela(Sub()
                   Dim Tela = Cadastro()
                   Localizar(Tela, "3")
                   Tela.txtAdicional.Text = "450,75"
                   Tela.Salvar.PerformClick()
                   ' Clearing and then finding the record again rereads it from the database, so
                   ' the check proves the value was written and is not leftover text in the field.
                   Tela.Limpar.PerformClick()
                   Localizar(Tela, "3")
                   Assert.Equal("450,75", Tela.txtAdicional.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub NovoDepoisDeUmFuncionarioNaoLevaOsDadosDele()
        Gravar(3, "Maria da Silva", "", "1.000,00")
        ' These columns are filled directly in the database so that Novo has values it must not
        ' carry over.
        Executar("update vendedores set Obs = 'antiga', DataAdmissao = '01/02/2020', Nascto = '03/04/1990' where código = 3")
        NaTela(Sub()
                   Dim Tela = Cadastro()
                   Localizar(Tela, "3")
                   Tela.Novo.PerformClick()
                   For Each Campo In {Tela.txtSalário, Tela.txtAdicional, Tela.txtDataAmissão, Tela.txtDataNascto, Tela.txtCPF, Tela.txtObs}
                       Assert.Equal("", Campo.Text)
                   Next
                   Tela.txtnomecompleto.Text = "José Lima"
                   Tela.Salvar.PerformClick()
               End Sub)
        ' The new record gets code 4, one past 3. Its CPF is empty, not the '111' of record 3.
        Assert.Equal("", Executar("select CPF from vendedores where código = 4"))
    End Sub

    <Fact>
    Public Sub ExcluirApagaComSimEMantemComNao()
        Gravar(5, "Maria da Silva", "", "")
        NaTela(Sub()
                   Dim Tela = Cadastro()
                   Localizar(Tela, "5")
                   Pressionar(Tela, Keys.F3)
                   Assert.Equal(1L, Executar("select count(*) from vendedores"))
                   Localizar(Tela, "5")
                   Tela.Excluir.PerformClick()
                   Assert.Equal("", Tela.txtnomecompleto.Text)
               End Sub, DialogResult.No, DialogResult.Yes)
        Assert.Equal({"Confirma Exclusão do Funcionario: Maria da Silva ?", "Confirma Exclusão do Funcionario: Maria da Silva ?", "Registro Excluido Com Sucesso."}, Mensagens)
        Assert.Equal(0L, Executar("select count(*) from vendedores"))
    End Sub

    <Fact>
    Public Sub LimparLimpaATela()
        Gravar(5, "Maria da Silva", "12345678", "1,00")
        NaTela(Sub()
                   Dim Tela = Cadastro()
                   Localizar(Tela, "5")
                   Tela.Limpar.PerformClick()
                   For Each Campo As Control In {Tela.txtcodigo, Tela.txtnomecompleto, Tela.txtapelido, Tela.txtcomissao, Tela.txtSalário, Tela.txtAdicional, Tela.txtCPF}
                       Assert.Equal("", Campo.Text)
                   Next
                   ' The phone field may keep its mask's literals after clearing, so only the
                   ' digits are compared.
                   Assert.Equal("", Tela.EliminaPontoseBarras(Tela.txttelefone.Text))
                   Assert.True(Tela.txtcodigo.Enabled)
                   Assert.False(Tela.Salvar.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub TelefoneConfereOsDigitosEFormata()
        NaTela(Sub()
                   Dim Tela = Cadastro()
                   Tela.txttelefone.Text = "1234567"
                   Digitar(Tela.txttelefone, ChrW(13))
                   Assert.Equal({"Número de Telefone Incorreto (Menor que 8 Digitos)."}, Mensagens)
                   ' With 10 digits, the first two become the area code and the rest are split 4
                   ' and 4: "8198765432" becomes "(0 XX 81) 9876 - 5432".
                   Tela.txttelefone.Text = "8198765432"
                   Digitar(Tela.txttelefone, ChrW(13))
                   Assert.Equal("(0 XX 81) 9876 - 5432", Tela.txttelefone.Text)
               End Sub)
        ' Only the 7-digit warning was shown; the valid number raised no message.
        Assert.Single(Mensagens)
    End Sub

    <Fact>
    Public Sub ComissaoAceitaSoDigitosEVirgula()
        NaTela(Sub()
                   Dim Tela = Cadastro()
                   ' Handled set to True means the field refused the character: digits and the
                   ' comma get through, while the dot and letters do not.
                   Assert.False(Digitar(Tela.txtcomissao, "5"c).Handled)
                   Assert.False(Digitar(Tela.txtcomissao, ","c).Handled)
                   Assert.True(Digitar(Tela.txtcomissao, "."c).Handled)
                   Assert.True(Digitar(Tela.txtcomissao, "x"c).Handled)
               End Sub)
    End Sub

    <Fact>
    Public Sub SairFechaOPrograma()
        NaTela(Sub()
                   Dim Tela = Cadastro()
                   Pressionar(Tela, Keys.F12)
                   Assert.True(Tela.IsDisposed)
               End Sub)
    End Sub

    <Fact>
    Public Sub EmpresaGravadaQueNaoExisteAbreAEmpresa1()
        ' The saved company code is "9" or empty, and neither is in empresa.mdb. ConnectionString
        ' is emptied first, so the assert proves that the fallback to company 1 rebuilt it.
        For Each Código In {"9", ""}
            SaveSetting("Garmevio", "Empresa", "CódigoDaEmpresa", Código)
            ConnectionString = ""
            NaTela(Sub() Cadastro())
            Assert.Equal({"Empresa " & Código & " não localizada, configurando empresa padrão(1)."}, Mensagens)
            Assert.Contains("Data Source=" & Pasta & "dados.mdb;", ConnectionString)
        Next
    End Sub
End Class
