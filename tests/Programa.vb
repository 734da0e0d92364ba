Imports System.Data.Common
Imports System.Reflection
Imports System.Threading
Imports Funcionários
Imports Mono.Data.Sqlite
Imports Npgsql

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's register as its start does, on a company made anew for each test, and
''' answers its message boxes.
''' </summary>
Public Module Programa
    Public ReadOnly Pasta As String = App_Path()
    Private ReadOnly Raiz As String = IO.Path.GetFullPath(IO.Path.Combine(Pasta, "..", "..", "..", ".."))
    Public Const BancoSql As String = "funcionarios_teste"
    Public Const SenhaSql As String = "S3nh@-Teste"
    ' The texts of the message boxes that the last run showed, in order.
    Public Mensagens As New List(Of String)

    ''' <summary>Makes empresa.mdb and company 1 anew, recorded as the company in use.</summary>
    Public Sub EmpresaAccess()
        IO.File.Delete(Pasta & "empresa.mdb")
        IO.File.Delete(Pasta & "dados.mdb")
        Script(Pasta)
        TipoBcoDados = ""
    End Sub

    ''' <summary>Company 1, and company 2 on the local PostgreSQL as an SQL Server company in use.</summary>
    Public Sub EmpresaSql(ByVal senha As String)
        EmpresaAccess()
        Script(Pasta, "2", "localhost", BancoSql, "funcionarios_teste", SenhaSql)
        Executar("update Empresas set Senha = ? where Código = 2", CripSenha(senha))
        ExecutarSql("delete from vendedores")
    End Sub

    Private Sub Script(ParamArray argumentos() As String)
        Dim Inicio As New ProcessStartInfo("bash", """" & Raiz & "/stubs/empresa.sh"" """ & String.Join(""" """, argumentos) & """") With {.UseShellExecute = False}
        Using Processo = Process.Start(Inicio)
            Processo.WaitForExit()
            Assert.Equal(0, Processo.ExitCode)
        End Using
    End Sub

    ''' <summary>Runs SQL on empresa.mdb, or on dados.mdb when it names vendedores, and gives back the first value.</summary>
    Public Function Executar(ByVal sql As String, ParamArray valores() As Object) As Object
        Dim Arquivo = If(sql.Contains("vendedores"), "dados.mdb", "empresa.mdb")
        Return Valor(New SqliteConnection("Data Source=" & Pasta & Arquivo), sql, valores)
    End Function

    ''' <summary>Runs SQL on the SQL Server company's database and gives back the first value.</summary>
    Public Function ExecutarSql(ByVal sql As String, ParamArray valores() As Object) As Object
        Dim Numero = 0
        sql = Text.RegularExpressions.Regex.Replace(sql, "\?", Function(m)
                                                                Numero += 1
                                                                Return "@p" & Numero
                                                            End Function)
        Return Valor(New NpgsqlConnection("Host=localhost;Database=" & BancoSql & ";Username=funcionarios_teste;Password=" & SenhaSql), sql, valores)
    End Function

    Private Function Valor(ByVal conexao As DbConnection, ByVal sql As String, ByVal valores() As Object) As Object
        Using conexao
            conexao.Open()
            Dim Comando = conexao.CreateCommand()
            Comando.CommandText = sql
            For Each Item In valores
                Dim Parametro = Comando.CreateParameter()
                ' PostgreSQL takes @p1, @p2…; SQLite takes each ? in turn, for a parameter without a name.
                If TypeOf conexao Is NpgsqlConnection Then Parametro.ParameterName = "p" & (Comando.Parameters.Count + 1)
                Parametro.Value = Item
                Comando.Parameters.Add(Parametro)
            Next
            Return Comando.ExecuteScalar()
        End Using
    End Function

    ''' <summary>
    ''' Runs a test's steps on a thread of its own, where the program's forms are new, and answers
    ''' each message box with the next of the answers given (OK when they run out). Abort stands
    ''' for a message after which the program ends: the steps stop there.
    ''' </summary>
    Public Sub NaTela(ByVal passos As Action, ParamArray respostas() As DialogResult)
        Mensagens = New List(Of String)
        Dim Fila As New Queue(Of DialogResult)(respostas)
        Dim Falha As Exception = Nothing
        Dim Tarefa As New Thread(
            Sub()
                Dim Relogio As New System.Windows.Forms.Timer With {.Interval = 50}
                AddHandler Relogio.Tick, Sub() Responder(Fila)
                Relogio.Start()
                Try
                    passos()
                Catch ex As ThreadAbortException
                    Thread.ResetAbort()
                Catch ex As Exception
                    Falha = ex
                End Try
                Relogio.Stop()
                For Each Tela As Form In Application.OpenForms.Cast(Of Form).ToList()
                    Tela.Dispose()
                Next
            End Sub)
        Tarefa.SetApartmentState(ApartmentState.STA)
        Tarefa.Start()
        Tarefa.Join()
        If Falha IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(Falha).Throw()
    End Sub

    Private Sub Responder(ByVal fila As Queue(Of DialogResult))
        For Each Caixa As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Caixa.GetType().Name = "MessageBoxForm" AndAlso Caixa.Visible Then
                Mensagens.Add(CStr(Caixa.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Caixa)))
                Dim Resposta = If(fila.Count > 0, fila.Dequeue(), DialogResult.OK)
                If Resposta = DialogResult.Abort Then Thread.CurrentThread.Abort()
                Caixa.DialogResult = Resposta
            End If
        Next
    End Sub

    ''' <summary>The register, the program's main form, opened as the program's start opens it.</summary>
    Public Function Cadastro() As CadastrodeFuncionarios
        Dim Tela = Funcionários.My.Forms.CadastrodeFuncionarios
        Tela.Show()
        Application.DoEvents()
        Return Tela
    End Function

    ''' <summary>Types a character into a field, as the keyboard does.</summary>
    Public Function Digitar(ByVal campo As Control, ByVal letra As Char) As KeyPressEventArgs
        Dim Tecla As New KeyPressEventArgs(letra)
        GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(campo, {Tecla})
        Return Tecla
    End Function

    ''' <summary>Types an employee's code and Enter.</summary>
    Public Sub Localizar(ByVal tela As CadastrodeFuncionarios, ByVal código As String)
        tela.txtcodigo.Text = código
        Digitar(tela.txtcodigo, ChrW(13))
    End Sub

    ''' <summary>Presses a function key on a form.</summary>
    Public Sub Pressionar(ByVal tela As Form, ByVal tecla As Keys)
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(tela, {New KeyEventArgs(tecla)})
    End Sub
End Module
