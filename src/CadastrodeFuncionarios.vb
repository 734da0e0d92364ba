''' <summary>
''' Windows form for looking up, creating, editing and deleting rows of the vendedores table, which
''' holds employee data such as salary and admission dates. On load it reads the company code from
''' the saved settings. It then loads that company's record through the business layer and builds
''' the shared ConnectionString, for SQL Server or for an Access file, which every later query uses.
''' Typing a code and pressing Enter fills the screen and sets the shared Tela flag to "Editar".
''' Novo sets Tela to "Novo", and FuncaoSalvar chooses INSERT or UPDATE by that flag. Each query
''' opens its own connection from ConnectionString and closes it afterwards.
''' </summary>
Public Class CadastrodeFuncionarios
    Private paginaAtual As Integer = 1
    Private LinhasPorPagina As Integer
    Private LinhaAtual As Integer
    Private PosicaoDaLinha As Integer
    Private CódigoEmpresa As String
    Private NomeEmpresa As String
    Dim fonteTitulo As Font
    Dim fonteRodape As Font
    Dim fonteNormal As Font
    Private margemEsq As Single
    Private margemSup As Single
    Private margemDir As Single
    Private margemInf As Single
    Private RelatorioTitulo As String
    ''' <summary>
    ''' Business-layer object that looks up company records by code; both CarregarEmpresas and
    ''' AbreBancoDados call it.
    ''' </summary>
    Private OEmpresas As New BLL.Empresa
    ''' <summary>
    ''' Company record found by CarregarEmpresas. AbreBancoDados reads its user, password, catalog
    ''' and server for a SQL Server connection, and its database path for any other type.
    ''' </summary>
    Private EMpresas As New Model.Empresa


    ''' <summary>
    ''' Only Enter starts a lookup. Val reads the leading number of the text, so "12" looks up code
    ''' 12, and text that starts with no digit looks up code 0.
    ''' </summary>
    Private Sub txtcodigo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtcodigo.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            If txtcodigo.Text = "" Then
                MsgBox("Informe o Código do Funcionario")
                Exit Sub
            End If
            LocalizaFuncionario(Val(txtcodigo.Text))
        End If
    End Sub
    ''' <summary>
    ''' Loads one row by code into the text boxes and turns each NULL column into an empty box. On a
    ''' hit it sets Tela to "Editar" and locks the code box, which FuncaoExcluir and the UPDATE
    ''' branch of FuncaoSalvar rely on. On a miss the screen and Tela are left as they were. The
    ''' return value is never assigned, so callers get 0.
    ''' </summary>
    Public Function LocalizaFuncionario(codigo As Integer) As Integer

        ' ConnectionString must already have been built by AbreBancoDados.
        Conexao = New OleDb.OleDbConnection(ConnectionString)


        ' The code parameter is an Integer, so it goes into the statement as a bare number.
        MySql = "select * from vendedores where código  = " & codigo & ";"
        cmd = New OleDb.OleDbCommand(MySql, Conexao)

        Try
            cmd.Connection.Open()
            ' CloseConnection ties the connection's life to the reader; the Finally block below
            ' still closes the connection if it is open.
            MyDR = cmd.ExecuteReader(CommandBehavior.CloseConnection)
            If MyDR.Read Then
                Tela = "Editar"
                If IsDBNull(MyDR("NomeCompleto")) Then
                    txtnomecompleto.Text = ""
                Else
                    txtnomecompleto.Text = MyDR("NomeCompleto")
                End If
                If IsDBNull(MyDR("Endereco")) Then
                    txtendereco.Text = ""
                Else
                    txtendereco.Text = MyDR("endereco")
                End If
                If IsDBNull(MyDR("Bairro")) Then
                    txtbairro.Text = ""
                Else
                    txtbairro.Text = MyDR("Bairro")
                End If
                If IsDBNull(MyDR("Cidade")) Then
                    txtcidade.Text = ""
                Else
                    txtcidade.Text = MyDR("Cidade")
                End If
                If IsDBNull(MyDR("Estado")) Then
                    txtuf.Text = ""
                Else
                    txtuf.Text = MyDR("Estado")
                End If

                If IsDBNull(MyDR("Telefone")) Then
                    txttelefone.Text = ""
                Else
                    txttelefone.Text = MyDR("Telefone")
                    ' FormataTelefone reads txttelefone.Text rather than its argument and acts
                    ' only when TipoTelefone is "Telefone1", so the box must be filled and the
                    ' flag set before the call.
                    TipoTelefone = "Telefone1"
                    FormataTelefone(txttelefone.Text)
                End If
                If IsDBNull(MyDR("Cargo")) Then
                    txtrgcargo.Text = ""
                Else
                    txtrgcargo.Text = MyDR("Cargo")
                End If
                If IsDBNull(MyDR("nome")) Then
                    txtapelido.Text = ""
                Else
                    txtapelido.Text = MyDR("nome")
                End If

                If IsDBNull(MyDR("comissão")) Then
                    txtcomissao.Text = ""
                Else
                    ' Format follows the current culture. Under pt-BR 1234.5 shows as "1.234,50",
                    ' which the SQL Server INSERT and UPDATE turn back into "1234.50".
                    txtcomissao.Text = Format(MyDR("comissão"), "###,##0.00")
                End If

                If IsDBNull(MyDR("salario")) Then
                    txtSalário.Text = ""
                Else
                    ' Salary and additional pay use the same culture-dependent format as the
                    ' commission.
                    txtSalário.Text = Format(MyDR("salario"), "###,##0.00")
                End If

                If IsDBNull(MyDR("adicionais")) Then
                    txtAdicional.Text = ""
                Else
                    txtAdicional.Text = Format(MyDR("adicionais"), "###,##0.00")
                End If
                If IsDBNull(MyDR("DataProximaFerias")) Then
                    txtPróximaFérias.Text = ""
                Else
                    txtPróximaFérias.Text = MyDR("DataProximaFerias")
                End If

                If IsDBNull(MyDR("DataUltimaFerias")) Then
                    txtÚltimaFérias.Text = ""
                Else
                    txtÚltimaFérias.Text = MyDR("DataUltimaFerias")
                End If

                If IsDBNull(MyDR("DataDemissao")) Then
                    txtDataDemissão.Text = ""
                Else
                    txtDataDemissão.Text = MyDR("DataDemissao")
                End If
                If IsDBNull(MyDR("DataAdmissao")) Then
                    txtDataAmissão.Text = ""
                Else
                    txtDataAmissão.Text = MyDR("DataAdmissao")
                End If
                If IsDBNull(MyDR("obs")) Then
                    txtObs.Text = ""
                Else
                    txtObs.Text = MyDR("obs")
                End If

                If IsDBNull(MyDR("nascto")) Then
                    txtDataNascto.Text = ""
                Else
                    txtDataNascto.Text = MyDR("nascto")
                End If

                If IsDBNull(MyDR("cpf")) Then
                    txtCPF.Text = ""
                Else
                    txtCPF.Text = MyDR("cpf")
                End If

                ' A locked code box marks the screen as showing a stored record; FuncaoExcluir
                ' refuses to delete while the box is editable.
                txtcodigo.Enabled = False
                Excluir.Enabled = True
                Salvar.Enabled = True
                Novo.Enabled = True
            Else
                MsgBox("Funcionario Não Cadastrado.", MsgBoxStyle.Information, "Garmevio")
                ' Exit Function inside the Try still runs the Finally block, so the connection is
                ' closed on this path too.
                Exit Function
            End If


        Catch ex As Exception
            MessageBox.Show("Erro Durante Leitura do funcionário.")
        Finally
            If Conexao.State = ConnectionState.Open Then
                Conexao.Close()
            End If
        End Try
    End Function

        ''' <summary>
        ''' Salvar and Excluir stay disabled until a record is looked up or Novo is pressed.
        ''' </summary>
        Private Sub CadastrodeFuncionarios_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Salvar.Enabled = False
        Excluir.Enabled = False

        Try
            ' GetSetting reads the program's saved settings from the registry. Any exception here
            ' shows the message and then ends the program through End.
            CódigoDaEmpresa = GetSetting("Garmevio", "Empresa", "CódigoDaEmpresa")
            CódigoDoUsuário = GetSetting("Garmevio", "Usuário", "CódigoDoUsuário")
            PathSistema = GetSetting("Garmevio", "Empresa", "PathSistema")
            Pathempresa = GetSetting("Garmevio", "Empresa", "Path")
        Catch
            MsgBox("Empresa Não Localizada.", vbCritical)
            End
        End Try
        ' Order matters here. CarregarEmpresas fills EMpresas and TipoBcoDados, and may reset
        ' CódigoDaEmpresa to "1", before AbreBancoDados reads them to build ConnectionString.
        CarregarEmpresas()
        AbreBancoDados(CódigoDaEmpresa)
    End Sub
    ''' <summary>
    ''' Splits BancoDeDados at its last backslash by walking back from the end and prepending each
    ''' character until a backslash is met. For "C:\Dados\loja.mdb" the loop stops at I = 9, which
    ''' gives NomeDoBancoDados "loja.mdb" and PastaSistema "C:\Dados\" with its trailing backslash.
    ''' With no backslash the loop runs out at I = 0, so PastaSistema is empty and the whole text
    ''' becomes the name.
    ''' </summary>
    Private Sub VerificarNomeDoBancoDados()
        NomeDoBancoDados = ""
        PastaSistema = ""
        Dim TamNomeBco As Integer
        Dim I As Integer
        TamNomeBco = BancoDeDados.Length
        For I = TamNomeBco To 1 Step -1
            If Mid(BancoDeDados, I, 1) = "\" Then
                Exit For
            Else
                NomeDoBancoDados = Mid(BancoDeDados, I, 1) & NomeDoBancoDados
            End If
        Next
        PastaSistema = Mid(BancoDeDados, 1, I)
    End Sub
    ''' <summary>
    ''' Resolves the company record for CódigoDaEmpresa and copies its database type into the shared
    ''' TipoBcoDados.
    ''' </summary>
    Private Sub CarregarEmpresas()

        EMpresas = OEmpresas.ConsultarEmpresaPorCódigo(CódigoDaEmpresa)
        If EMpresas Is Nothing Then
            ' Falls back to company 1, which AbreBancoDados then opens. If that is also missing the
            ' program ends, and the message still shows the code that was asked for.
            MsgBox("Empresa " & CódigoDaEmpresa & " não localizada, configurando empresa padrão(1).", MsgBoxStyle.Critical)
            EMpresas = OEmpresas.ConsultarEmpresaPorCódigo(1)
            If EMpresas Is Nothing Then
                MsgBox("Empresa " & CódigoDaEmpresa & " não localizada.", MsgBoxStyle.Critical)
                End
            End If
            CódigoDaEmpresa = "1"
        End If

        ' Only "SQL" and "POSTGRESQL" are copied; any other value leaves TipoBcoDados as it was.
        If EMpresas.TipoBcoDados = "SQL" Then
            TipoBcoDados = "SQL"
        Else
            If EMpresas.TipoBcoDados = "POSTGRESQL" Then
                TipoBcoDados = "POSTGRESQL"
            End If
        End If


        ' The file name is appended straight to the result of App_Path(), with no separator added
        ' here.
        ConnectionStringempresa = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & App_Path() & "empresa.mdb"

        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Builds the shared ConnectionString. For "SQL" it opens one connection as a check and ends
    ''' the program if that fails. Every other type, POSTGRESQL included, takes the Jet branch: it
    ''' looks the company up again by the Empresa argument, points the Jet provider at its .mdb
    ''' file, and ends the program if that file is missing.
    ''' </summary>
    Public Sub AbreBancoDados(ByVal Empresa As String)
        If TipoBcoDados = "SQL" Then
            Try
                ' Connect Timeout is in seconds, so an attempt may wait up to 900 seconds. The
                ' stored password passes through CripSenha before it goes into the string.
                ConnectionString = "Provider=SQLOLEDB.1;Persist Security Info=False;Connect Timeout=900; " & _
                                  "User ID=" & EMpresas.Usuario & ";" & _
                                  "Password=" & CripSenha(EMpresas.Senha) & ";" & _
                                  "Initial Catalog=" & EMpresas.NomeDoBanco & ";" & _
                                  "Data Source=" & EMpresas.Servidor

                Conexao = New OleDb.OleDbConnection(ConnectionString)
                Conexao.Open()

            Catch ex As Exception
                MsgBox(Err.Description)
                End
            End Try
            ' The check connection is closed again; each later query opens its own connection from
            ' ConnectionString.
            Conexao.Close()

        Else
            ' A missing company here only shows a message and leaves ConnectionString unchanged.
            EMpresas = OEmpresas.ConsultarEmpresaPorCódigo(Empresa)
            If EMpresas Is Nothing Then
                MsgBox("Empresa não localizada.", MsgBoxStyle.Critical)
            Else
                BancoDeDados = EMpresas.BancoDeDados
                ' Fills PastaSistema and NomeDoBancoDados from BancoDeDados; the Jet connection
                ' string joins them back together.
                VerificarNomeDoBancoDados()

                ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & PastaSistema & NomeDoBancoDados & ";User Id=admin;Password=;"

                Conexao = New OleDb.OleDbConnection(ConnectionString)

                ' The existence check uses the path as stored on the company record, not the
                ' rebuilt one.
                If Not System.IO.File.Exists(BancoDeDados) Then
                    MsgBox("Atenção! Banco de Dados: " & PastaSistema & "\" & BancoDeDados & ", Não Encontrado.", MsgBoxStyle.Critical)
                    End
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter becomes a Tab keystroke through SendKeys, so focus moves to the next control in tab
    ''' order. The same handler repeats for the other text boxes below.
    ''' </summary>
    Private Sub txtnomecompleto_KeyDown(sender As Object, e As KeyEventArgs) Handles txtnomecompleto.KeyDown
        Select Case e.KeyCode
            Case Keys.Return
                SendKeys.Send("{Tab}")
        End Select
    End Sub

    Private Sub txtendereco_KeyDown(sender As Object, e As KeyEventArgs) Handles txtendereco.KeyDown
        Select Case e.KeyCode
            Case Keys.Return
                SendKeys.Send("{Tab}")
        End Select
    End Sub

    Private Sub txtbairro_KeyDown(sender As Object, e As KeyEventArgs) Handles txtbairro.KeyDown
        Select Case e.KeyCode
            Case Keys.Return
                SendKeys.Send("{Tab}")
        End Select
    End Sub

    Private Sub txtcidade_KeyDown(sender As Object, e As KeyEventArgs) Handles txtcidade.KeyDown
        Select Case e.KeyCode
            Case Keys.Return
                SendKeys.Send("{Tab}")
        End Select
    End Sub

    Private Sub txtuf_KeyDown(sender As Object, e As KeyEventArgs) Handles txtuf.KeyDown
        Select Case e.KeyCode
            Case Keys.Return
                SendKeys.Send("{Tab}")
        End Select
    End Sub

    Private Sub txttelefone_KeyDown(sender As Object, e As KeyEventArgs)
        Select Case e.KeyCode
            Case Keys.Return
                SendKeys.Send("{Tab}")
        End Select
    End Sub

    Private Sub txtrgcargo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtrgcargo.KeyDown
        Select Case e.KeyCode
            Case Keys.Return
                SendKeys.Send("{Tab}")
        End Select
    End Sub

    Private Sub txtapelido_KeyDown(sender As Object, e As KeyEventArgs) Handles txtapelido.KeyDown
        Select Case e.KeyCode
            Case Keys.Return
                SendKeys.Send("{Tab}")
        End Select
    End Sub

    ''' <summary>
    ''' KeyDown fires before the KeyPress filter further down, so Enter moves focus whatever
    ''' SoNumeros returns.
    ''' </summary>
    Private Sub txtcomissao_KeyDown(sender As Object, e As KeyEventArgs) Handles txtcomissao.KeyDown
        Select Case e.KeyCode
            Case Keys.Return
                SendKeys.Send("{Tab}")
        End Select
    End Sub

    ''' <summary>
    ''' Opens the help page in the default browser; F1 in the form's KeyDown opens the same page.
    ''' </summary>
    Private Sub Ajuda_Click(sender As Object, e As EventArgs) Handles Ajuda.Click
        System.Diagnostics.Process.Start("http://www.manual-sistema.example/Manual/Page658.htm")
    End Sub
    ''' <summary>
    ''' Puts the next free code, the highest Código plus one, into txtcodigo. With codes up to 41 it
    ''' shows 42; on an empty table MAX returns NULL, so it shows 1. FuncaoSalvar calls it just
    ''' before it builds the INSERT.
    ''' </summary>
    Private Sub UltimoCodigo()
        Conexao = New OleDb.OleDbConnection(ConnectionString)
        MySql = "select max(Código) as CodigoMaior from Vendedores"
        cmd = New OleDb.OleDbCommand(MySql, Conexao)
        Try
            cmd.Connection.Open()
            MyDR = cmd.ExecuteReader(CommandBehavior.CloseConnection)
            If MyDR.Read Then
                If IsDBNull(MyDR("CodigoMaior")) Then
                    txtcodigo.Text = 1
                Else
                    txtcodigo.Text = MyDR("CodigoMaior") + 1
                End If
            End If
        Catch ex As Exception
            MsgBox("Erro Durante Leitura da Tabela Vendedores: " & Err.Description, MsgBoxStyle.Critical, "Garmevio")
        Finally
            If Conexao.State = ConnectionState.Open Then Conexao.Close()
        End Try
    End Sub

    Private Sub Sair_Click(sender As Object, e As EventArgs) Handles Sair.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens the search form; F5 does the same.
    ''' </summary>
    Private Sub Explorar_Click(sender As Object, e As EventArgs) Handles Explorar.Click
        ProcuradeFuncionarios.Show()
    End Sub

    Private Sub Novo_Click(sender As Object, e As EventArgs) Handles Novo.Click
        FuncaoNovo()
    End Sub

    Private Sub Limpar_Click(sender As Object, e As EventArgs) Handles Limpar.Click
        FuncaoLimparTela()
    End Sub

    Private Sub Excluir_Click(sender As Object, e As EventArgs) Handles Excluir.Click
        FuncaoExcluir()
    End Sub

    Private Sub Salvar_Click(sender As Object, e As EventArgs) Handles Salvar.Click

        FuncaoSalvar()

    End Sub
    ''' <summary>
    ''' Shortcut keys are F1 help, F2 new, F3 delete, F5 search, F10 save and F12 close. The form
    ''' sees these keys ahead of a focused text box only when its KeyPreview property is on.
    ''' </summary>
    Private Sub CadastrodeFuncionarios_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F1 Then
            System.Diagnostics.Process.Start("http://www.manual-sistema.example/Manual/Page658.htm")
        ElseIf e.KeyCode = Keys.F2 Then
            FuncaoNovo()
        ElseIf e.KeyCode = Keys.F3 Then
            FuncaoExcluir()
        ElseIf e.KeyCode = Keys.F5 Then
            ProcuradeFuncionarios.Show()
        ElseIf e.KeyCode = Keys.F12 Then
            Me.Close()
        ElseIf e.KeyCode = Keys.F10 Then
            FuncaoSalvar()

        End If
    End Sub
    ''' <summary>
    ''' Empties every box and returns to code entry: the code box is unlocked, Excluir and Salvar
    ''' are disabled and Novo is enabled. Tela keeps its last value.
    ''' </summary>
    Private Sub FuncaoLimparTela()
        txtcodigo.Text = ""
        txtapelido.Text = ""
        txtbairro.Text = ""
        txttelefone.Text = ""
        txtcidade.Text = ""
        txtcomissao.Text = ""
        txtendereco.Text = ""
        txtnomecompleto.Text = ""
        txtrgcargo.Text = ""
        txtuf.Text = ""
        txtcodigo.Enabled = True
        txtSalário.Text = ""
        txtAdicional.Text = ""
        txtDataAmissão.Text = ""
        txtDataDemissão.Text = ""
        txtÚltimaFérias.Text = ""
        txtPróximaFérias.Text = ""

        txtDataNascto.Text = ""
        txtCPF.Text = ""

        txtObs.Text = ""

        txtcodigo.Focus()
        Excluir.Enabled = False
        Salvar.Enabled = False
        Novo.Enabled = True
    End Sub

    ''' <summary>
    ''' Deletes only a record shown in a locked code box, as after a lookup or after saving a new
    ''' record. An empty code or an editable box makes it return at once. After a confirmed attempt,
    ''' whether it succeeds or fails, the screen is cleared.
    ''' </summary>
    Private Sub FuncaoExcluir()
        If Trim(txtcodigo.Text) = "" Or (Trim(txtcodigo.Text) <> "" And txtcodigo.Enabled = True) Then
            Exit Sub
        End If
        If MsgBox("Confirma Exclusão do Funcionario: " & txtnomecompleto.Text & " ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Garmevio") = vbNo Then
            Exit Sub
        End If
        Dim db As OleDb.OleDbConnection = New OleDb.OleDbConnection(ConnectionString)
        Try
            If db.State = ConnectionState.Closed Then
                db.Open()
            End If

            ' SQL Server takes the DELETE FROM form; the Jet provider used for the other type also
            ' accepts DELETE *.
            If TipoBcoDados = "SQL" Then
                ' CInt(Val(...)) turns the text into a whole number, so the WHERE clause compares
                ' numbers.
                Sql = "Delete  from vendedores where código =" & CInt(Val(Trim(txtcodigo.Text))) & ""
            Else
                Sql = "Delete * from vendedores where código =" & CInt(Val(Trim(txtcodigo.Text))) & ""
            End If

            cmd = New OleDb.OleDbCommand(Sql, db)
            cmd.ExecuteNonQuery()
            MsgBox("Registro Excluido Com Sucesso.", MsgBoxStyle.Information, "Garmevio")
        Catch ex As Exception
            MsgBox("Erro ao Excluir Registro da Tabela Vendedores: " & ex.Message)
        End Try
        db.Close()


        FuncaoLimparTela()
    End Sub

    ''' <summary>
    ''' Clears the screen as Limpar does, so that nothing of the record on screen goes into the
    ''' INSERT.
    ''' </summary>
    Private Sub FuncaoNovo()
        ' Tela "Novo" makes the next FuncaoSalvar insert rather than update.
        Tela = "Novo"
        Salvar.Visible = True
        ' FuncaoLimparTela unlocks the code box and disables Salvar, so the states set after it
        ' must come after this call to take effect.
        FuncaoLimparTela()
        ' The code stays empty and locked; UltimoCodigo fills it when the record is saved.
        txtcodigo.Enabled = False
        txtcodigo.Text = ""
        txtnomecompleto.Text = ""
        txtendereco.Text = ""
        txtrgcargo.Text = ""
        txtapelido.Text = ""
        txttelefone.Text = ""
        txtcidade.Text = ""
        txtbairro.Text = ""
        txtcomissao.Text = ""
        txtuf.Text = ""
        txtnomecompleto.Focus()
        Salvar.Enabled = True
        Excluir.Enabled = False
        Novo.Enabled = False
    End Sub

    ''' <summary>
    ''' Doubles each single quote so the text can sit inside a quoted SQL literal: "d'água" becomes
    ''' "d''água". Nothing becomes an empty string.
    ''' </summary>
    Private Function SemAspas(ByVal valor As String) As String
        If valor Is Nothing Then Return ""
        Return valor.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Saves the screen as an INSERT when Tela is "Novo", or as an UPDATE of the row with
    ''' txtcodigo's code when Tela is "Editar"; with any other Tela nothing is written. Both
    ''' statements are built as text, and each value passes through SemAspas.
    ''' </summary>
    Private Sub FuncaoSalvar()

        If Trim(txtcomissao.Text) = "" Then
            ' An empty commission, salary or additional pay is stored as 0.
            txtcomissao.Text = 0
        End If
        If Trim(txtSalário.Text) = "" Then txtSalário.Text = 0
        If Trim(txtAdicional.Text) = "" Then txtAdicional.Text = 0
        ' An empty nickname takes the trimmed full name.
        If Trim(txtapelido.Text) = "" Then
            txtapelido.Text = Trim(txtnomecompleto.Text)

        End If
        If Tela = "Novo" Then
            ' This must run before the VALUES list is built, because that list reads txtcodigo.
            UltimoCodigo()
            Sql = "INSERT INTO [vendedores](código , nomecompleto , nome , Telefone , cidade , estado , cargo , bairro , endereco , comissão,DataProximaFerias,DataUltimaFerias,DataDemissao,DataAdmissao,Obs,Nascto,CPF,salario,adicionais )"
            ' Every value, the code and the numbers included, is sent as a quoted text literal. As in
            ' the UPDATE, SQL Server gets the amounts with a dot as the decimal mark ("1.234,50"
            ' becomes "1234.50"); Access gets them as typed.
            Dim Comissao As String = Trim(txtcomissao.Text), Salario As String = txtSalário.Text, Adicional As String = txtAdicional.Text
            If TipoBcoDados = "SQL" Then
                Comissao = Comissao.Replace(".", "").Replace(",", ".")
                Salario = Salario.Replace(".", "").Replace(",", ".")
                Adicional = Adicional.Replace(".", "").Replace(",", ".")
            End If
            Sql = Sql & " values ('" & SemAspas(Trim(txtcodigo.Text)) & "','" & SemAspas(Trim(txtnomecompleto.Text)) & "','" & SemAspas(Trim(txtapelido.Text)) & "','" & SemAspas(Trim(txttelefone.Text)) & "','"
            Sql = Sql & SemAspas(Trim(txtcidade.Text)) & "','" & SemAspas(Trim(txtuf.Text)) & "','" & SemAspas(Trim(txtrgcargo.Text)) & "','" & SemAspas(Trim(txtbairro.Text)) & "','" & SemAspas(Trim(txtendereco.Text)) & "','"
            Sql = Sql & SemAspas(Comissao) & "','" & SemAspas(txtPróximaFérias.Text) & "','" & SemAspas(txtÚltimaFérias.Text) & "','" & SemAspas(txtDataDemissão.Text) & "','" & SemAspas(txtDataAmissão.Text) & "','"
            Sql = Sql & SemAspas(txtObs.Text.Trim) & "','" & SemAspas(txtDataNascto.Text) & "','" & SemAspas(txtCPF.Text) & "','" & SemAspas(Salario) & "','" & SemAspas(Adicional) & "')"
            ' A fresh connection is opened for the insert and is closed in Finally whether or not
            ' the insert succeeds.
            Conexao = New OleDb.OleDbConnection(ConnectionString)
            Conexao.Open()
            cmd = New OleDb.OleDbCommand(Sql, Conexao)
            Try
                cmd.ExecuteNonQuery()
                ' The record now exists under txtcodigo, so saving again updates it.
                Tela = "Editar"
                MsgBox("Registro Salvo Com Sucesso.", MsgBoxStyle.Information, "Garmevio")
                txtnomecompleto.Focus()
            Catch ex As Exception
                MsgBox("Erro ao Gravar Dados na Tabela Vendedores: " & ex.Message, MsgBoxStyle.Critical, "Garmevio")
            Finally
                Conexao.Close()
            End Try


        ElseIf Tela = "Editar" Then
            ' Editing needs a code for the WHERE clause.
            If Trim(txtcodigo.Text) = "" Then
                MsgBox("Campo Obrigatório Não Preenchido.", MsgBoxStyle.Information, "Garmevio")
                Exit Sub
            End If
            Sql = "update vendedores Set NomeCompleto = '" & SemAspas(Trim(txtnomecompleto.Text)) & "', Endereco = '" & SemAspas(Trim(txtendereco.Text)) & "'," _
                   & "Cargo = '" & SemAspas(Trim(txtrgcargo.Text)) & "',"
            Sql = Sql & "Estado = '" & SemAspas(Trim(txtuf.Text)) & "',Bairro = '" & SemAspas(Trim(txtbairro.Text)) & "',Cidade = '" & SemAspas(Trim(txtcidade.Text)) & "',Telefone = '" & SemAspas(Trim(txttelefone.Text)) & "',"
            If TipoBcoDados = "SQL" Then
                ' SQL Server expects a dot as the decimal mark. Commission, salary and additional
                ' pay drop thousands dots and then turn the comma into a dot ("1.234,50" becomes
                ' "1234.50").
                Sql = Sql & "Comissão = '" & SemAspas(Trim(txtcomissao.Text.Replace(".", "").Replace(",", "."))) & "',nome = '" & SemAspas(Trim(txtapelido.Text)) & "',salario='" & SemAspas(txtSalário.Text.Replace(".", "").Replace(",", ".")) & "',"
                Sql = Sql & "adicionais='" & SemAspas(txtAdicional.Text.Replace(".", "").Replace(",", ".")) & "',"
            Else
                Sql = Sql & "Comissão = '" & SemAspas(Trim(txtcomissao.Text)) & "',nome = '" & SemAspas(Trim(txtapelido.Text)) & "',salario='" & SemAspas(txtSalário.Text) & "',"
                Sql = Sql & "adicionais='" & SemAspas(txtAdicional.Text) & "',"
            End If


            Sql = Sql & "DataProximaFerias='" & SemAspas(txtPróximaFérias.Text) & "',DataUltimaFerias='" & SemAspas(txtÚltimaFérias.Text) & "',DataDemissao='" & SemAspas(txtDataDemissão.Text) & "',DataAdmissao='"
            Sql = Sql & SemAspas(txtDataAmissão.Text) & "',OBS='" & SemAspas(txtObs.Text) & "',Nascto='" & SemAspas(txtDataNascto.Text) & "',CPF='" & SemAspas(txtCPF.Text) & "'"
            ' The code is matched as a number, unlike the quoted values in the SET list.
            Sql = Sql & " Where código = " & CInt(Val(Trim(txtcodigo.Text)))
            Conexao = New OleDb.OleDbConnection(ConnectionString)
            Conexao.Open()
            cmd = New OleDb.OleDbCommand(Sql, Conexao)
            Try
                cmd.ExecuteNonQuery()
                MsgBox("Registro Atualizado Com Sucesso.", MsgBoxStyle.Information, "Garmevio")
                txtnomecompleto.Focus()
            Catch ex As Exception
                MsgBox("Erro ao Gravar Dados na Tabela Vendedores: " & ex.Message, MsgBoxStyle.Critical, "Garmevio")
            Finally
                Conexao.Close()
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Lets digits, comma, backspace, Enter and space through and returns 0 for
    ''' anything else. The dot is not allowed, so thousands separators cannot be typed.
    ''' </summary>
    Public Function SoNumeros(ByVal Keyascii As Short) As Short
        ' InStr returns 0 when the typed character is not in the allowed set. For example, "a"
        ' gives 0, and the caller then swallows the key.
        If InStr("1234567890,", Chr(Keyascii)) = 0 Then
            SoNumeros = 0
        Else
            SoNumeros = Keyascii
        End If

        ' Keys.Back, Keys.Enter and Keys.Space have the values 8, 13 and 32, the same as the
        ' character codes of backspace, carriage return and space, so these keys are let through
        ' after the check above.
        Select Case Keyascii
            Case Keys.Back
                SoNumeros = Keyascii
            Case Keys.Enter
                SoNumeros = Keyascii
            Case Keys.Space
                SoNumeros = Keyascii

        End Select
    End Function

    Private Sub btImprimir_Click(sender As Object, e As EventArgs) Handles btImprimir.Click
        Imprimir.Show()
    End Sub

    ''' <summary>
    ''' Setting Handled stops a rejected key from reaching the box.
    ''' </summary>
    Private Sub txtcomissao_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtcomissao.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then e.Handled = True

    End Sub

    ''' <summary>
    ''' Filters keys the same way as the commission box, then checks and formats the number on
    ''' Enter. Digits are counted after stripping: 1 to 7 digits, or 12 and more, are rejected and
    ''' focus stays in the box. An empty box, or 8 to 11 digits, is formatted and focus moves on.
    ''' For example, 33334444 has 8 digits, passes, and is shown as 00033334444.
    ''' </summary>
    Private Sub txttelefone_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txttelefone.KeyPress
        TipoTelefone = "Telefone1"
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then e.Handled = True

        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            ' The flag makes EliminaPontoseBarras copy its result into TirarEspacosTel1, which the
            ' checks below read.
            TiraPontosBarras = "Telefone1"
            EliminaPontoseBarras(txttelefone.Text)

            If Trim(TirarEspacosTel1) <> "" And Len(TirarEspacosTel1) <= 7 Then
                MsgBox("Número de Telefone Incorreto (Menor que 8 Digitos).", MsgBoxStyle.Information, "Garmevio")
                Exit Sub
            End If
            If Trim(TirarEspacosTel1) <> "" And Len(TirarEspacosTel1) >= 12 Then
                MsgBox("Número de Telefone Incorreto (Maior que 8 Digitos).", MsgBoxStyle.Information, "Garmevio")
                Exit Sub
            End If
            FormataTelefone(txttelefone.Text)
            SendKeys.Send("{TAB}")
        End If
    End Sub
    ''' <summary>
    ''' Keeps, in order, the characters of the trimmed text that IsNumeric accepts one at a time,
    ''' such as each digit. The result is returned and, when TiraPontosBarras is "Telefone1", also
    ''' stored in the shared TirarEspacosTel1. That field is emptied first, so it stays empty for
    ''' any other flag.
    ''' </summary>
    Public Function EliminaPontoseBarras(texto As String)
        Dim indice As Integer
        TirarEspacosTel1 = ""
        texto = Trim(texto)
        Dim NovoTexto As String = ""
        For indice = 1 To Len(texto)
            If IsNumeric(Mid(texto, indice, 1)) = True Then
                NovoTexto = NovoTexto & Mid(texto, indice, 1)
            End If
        Next
        EliminaPontoseBarras = NovoTexto
        If TiraPontosBarras = "Telefone1" Then TirarEspacosTel1 = NovoTexto
    End Function
    ''' <summary>
    ''' Reformats txttelefone in place when TipoTelefone is "Telefone1", working from the box's own
    ''' text rather than the Telefone argument. Digits are padded to 11 characters: 8 digits get
    ''' "000" in front (33334444 becomes 00033334444) and 10 digits get "0" (1133334444 becomes
    ''' 01133334444). Any other count is left as bare digits. No return value is assigned.
    ''' </summary>
    Public Function FormataTelefone(Telefone As String) As String
        If TipoTelefone = "Telefone1" Then
            TiraPontosBarras = "Telefone1"
            EliminaPontoseBarras(txttelefone.Text)
            Telefone = TirarEspacosTel1
            If Len(TirarEspacosTel1) = 8 Then
                Telefone = "000" & Mid(Telefone, 1, 8)
            End If
            If Len(TirarEspacosTel1) = 10 Then
                Telefone = "0" & Mid(Telefone, 1, 10)
            End If
            txttelefone.Text = Telefone
        End If
    End Function


    Private Sub txtnomecompleto_TextChanged(sender As Object, e As EventArgs) Handles txtnomecompleto.TextChanged

    End Sub

    Private Sub txtcodigo_TextChanged(sender As Object, e As EventArgs) Handles txtcodigo.TextChanged

    End Sub

    Private Sub txtcidade_TextChanged(sender As Object, e As EventArgs) Handles txtcidade.TextChanged

    End Sub

    Private Sub txtDataNascto_TextChanged(sender As Object, e As EventArgs) Handles txtDataNascto.TextChanged

    End Sub

    Private Sub txtDataNascto_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDataNascto.KeyDown

        Select Case e.KeyCode
            Case Keys.Return
                SendKeys.Send("{Tab}")
        End Select
    End Sub

    Private Sub txtCPF_TextChanged(sender As Object, e As EventArgs) Handles txtCPF.TextChanged

    End Sub

    Private Sub txtCPF_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCPF.KeyDown

        Select Case e.KeyCode
            Case Keys.Return
                SendKeys.Send("{Tab}")
        End Select
    End Sub

    Private Sub txtSalário_TextChanged(sender As Object, e As EventArgs) Handles txtSalário.TextChanged

    End Sub

    ''' <summary>
    ''' Unlike the commission box, the salary and additional-pay boxes have no KeyPress filter here,
    ''' so their text reaches FuncaoSalvar as typed.
    ''' </summary>
    Private Sub txtSalário_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSalário.KeyDown

        Select Case e.KeyCode
            Case Keys.Return
                SendKeys.Send("{Tab}")
        End Select
    End Sub

    Private Sub txtAdicional_TextChanged(sender As Object, e As EventArgs) Handles txtAdicional.TextChanged

    End Sub

    Private Sub txtAdicional_KeyDown(sender As Object, e As KeyEventArgs) Handles txtAdicional.KeyDown

        Select Case e.KeyCode
            Case Keys.Return
                SendKeys.Send("{Tab}")
        End Select
    End Sub

    Private Sub txtDataAmissão_TextChanged(sender As Object, e As EventArgs) Handles txtDataAmissão.TextChanged

    End Sub

    Private Sub txtDataAmissão_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDataAmissão.KeyDown

        Select Case e.KeyCode
            Case Keys.Return
                SendKeys.Send("{Tab}")
        End Select
    End Sub

    Private Sub txtDataDemissão_TextChanged(sender As Object, e As EventArgs) Handles txtDataDemissão.TextChanged

    End Sub

    Private Sub txtDataDemissão_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDataDemissão.KeyDown

        Select Case e.KeyCode
            Case Keys.Return
                SendKeys.Send("{Tab}")
        End Select
    End Sub

    Private Sub txtÚltimaFérias_TextChanged(sender As Object, e As EventArgs) Handles txtÚltimaFérias.TextChanged

    End Sub

    Private Sub txtÚltimaFérias_KeyDown(sender As Object, e As KeyEventArgs) Handles txtÚltimaFérias.KeyDown

        Select Case e.KeyCode
            Case Keys.Return
                SendKeys.Send("{Tab}")
        End Select
    End Sub

    Private Sub txtPróximaFérias_TextChanged(sender As Object, e As EventArgs) Handles txtPróximaFérias.TextChanged

    End Sub

    Private Sub txtPróximaFérias_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPróximaFérias.KeyDown

        Select Case e.KeyCode
            Case Keys.Return
                SendKeys.Send("{Tab}")
        End Select
    End Sub
End Class
