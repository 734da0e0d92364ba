''' <summary>
''' What the program's screens share: the open company, its database and the OLE DB objects that
''' each screen reuses.
''' </summary>
Public Module Globais
    Public Conexao As OleDb.OleDbConnection
    Public cmd As OleDb.OleDbCommand
    Public MyDR As OleDb.OleDbDataReader
    Public ConnectionString As String
    Public ConnectionStringempresa As String
    Public MySql As String
    Public Sql As String
    Public Tela As String
    Public TipoTelefone As String
    Public TiraPontosBarras As String
    Public TirarEspacosTel1 As String
    Public CódigoDaEmpresa As String
    Public CódigoDoUsuário As String
    Public PathSistema As String
    Public Pathempresa As String
    Public TipoBcoDados As String
    Public BancoDeDados As String
    Public NomeDoBancoDados As String
    Public PastaSistema As String

    ''' <summary>
    ''' The folder of the program, with a trailing separator, where empresa.mdb lies.
    ''' </summary>
    Public Function App_Path() As String
        Return My.Application.Info.DirectoryPath & IO.Path.DirectorySeparatorChar
    End Function

    ''' <summary>
    ''' The employees of the open company, ordered by full name: the code, full name, nickname,
    ''' phone, position and commission of each, as text.
    ''' </summary>
    Public Function LerFuncionarios() As List(Of String())
        Dim Funcionarios As New List(Of String())
        Dim Conex As New OleDb.OleDbConnection(ConnectionString)
        Dim Comando As New OleDb.OleDbCommand("select * from vendedores order by NomeCompleto", Conex)
        Try
            Conex.Open()
            Dim Leitor As OleDb.OleDbDataReader = Comando.ExecuteReader(CommandBehavior.CloseConnection)
            Do While Leitor.Read
                Funcionarios.Add({Leitor("código") & "", Leitor("NomeCompleto") & "", Leitor("nome") & "", Leitor("Telefone") & "",
                                  Leitor("Cargo") & "", If(IsDBNull(Leitor("comissão")), "", Format(Leitor("comissão"), "###,##0.00"))})
            Loop
        Catch ex As Exception
            MsgBox("Erro Durante Leitura da Tabela Vendedores: " & ex.Message, MsgBoxStyle.Critical, "Garmevio")
        Finally
            Conex.Close()
        End Try
        Return Funcionarios
    End Function

    ''' <summary>
    ''' Turns each printable character (! to ~) half way round that range, so that a second call
    ''' gives back the first text: a company's Senha holds CripSenha(password).
    ''' </summary>
    Public Function CripSenha(ByVal senha As String) As String
        Dim Resultado As String = ""
        For Each Letra As Char In senha
            If Letra >= "!"c And Letra <= "~"c Then Letra = ChrW(33 + (AscW(Letra) - 33 + 47) Mod 94)
            Resultado = Resultado & Letra
        Next
        Return Resultado
    End Function
End Module
