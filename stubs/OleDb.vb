' Stand-in for System.Data.OleDb, which Mono does not implement. The program's own code binds
' OleDb.OleDbConnection to this namespace. A Jet connection string (Microsoft.Jet.OLEDB.4.0)
' opens the .mdb file named by Data Source as an SQLite database; an SQLOLEDB one opens the
' database on a PostgreSQL server, which stands in for SQL Server. Only the members that the
' program calls are here.
Imports System.Data.Common
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite
Imports Npgsql

Namespace OleDb
    Public Class OleDbConnection
        Friend ReadOnly Conexao As DbConnection
        Friend ReadOnly Jet As Boolean
        ' A reader the program leaves open is closed with its connection.
        Friend Leitor As DbDataReader

        Public Sub New()
            Me.New("")
        End Sub

        Public Sub New(ByVal connectionString As String)
            Dim Partes As New DbConnectionStringBuilder With {.ConnectionString = connectionString}
            Dim Valor = Function(chave As String) If(Partes.ContainsKey(chave), CStr(Partes(chave)), "")
            If Valor("Provider").StartsWith("Microsoft.Jet.OLEDB", StringComparison.OrdinalIgnoreCase) Then
                Jet = True
                ' As with Jet, a file that doesn't exist fails to open.
                Conexao = New SqliteConnection(New SqliteConnectionStringBuilder With {
                    .DataSource = Valor("Data Source"), .FailIfMissing = True}.ConnectionString)
            ElseIf Valor("Provider").StartsWith("SQLOLEDB", StringComparison.OrdinalIgnoreCase) Then
                Conexao = New NpgsqlConnection(New NpgsqlConnectionStringBuilder With {
                    .Host = Valor("Data Source"), .Database = Valor("Initial Catalog"),
                    .Username = Valor("User ID"), .Password = Valor("Password")}.ConnectionString)
            End If
        End Sub

        Public ReadOnly Property State As ConnectionState
            Get
                Return If(Conexao Is Nothing, ConnectionState.Closed, Conexao.State)
            End Get
        End Property

        Public Sub Open()
            Conexao.Open()
        End Sub

        Public Sub Close()
            If Leitor IsNot Nothing Then Leitor.Close()
            If Conexao IsNot Nothing Then Conexao.Close()
        End Sub

        ''' <summary>
        ''' Jet's "Delete * from" becomes "Delete from"; for SQL Server, T-SQL's [name] quoting,
        ''' outside string literals, becomes a plain name.
        ''' </summary>
        Friend Function Traduzir(ByVal texto As String) As String
            If Jet Then Return Regex.Replace(texto, "^\s*delete\s+\*\s+from\b", "Delete from", RegexOptions.IgnoreCase)
            Return Regex.Replace(texto, "'[^']*'|\[([^\]]*)\]",
                                 Function(m) If(m.Groups(1).Success, m.Groups(1).Value, m.Value))
        End Function
    End Class

    Public Class OleDbCommand
        Private ReadOnly Comando As DbCommand
        Public ReadOnly Property Connection As OleDbConnection
        Public Property CommandText As String
        Public ReadOnly Property Parameters As OleDbParameterCollection

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            Me.Connection = connection
            Comando = connection.Conexao.CreateCommand()
            CommandText = cmdText
            Parameters = New OleDbParameterCollection(Comando)
        End Sub

        Public Function ExecuteReader(ByVal behavior As CommandBehavior) As OleDbDataReader
            Comando.CommandText = Connection.Traduzir(CommandText)
            Connection.Leitor = Comando.ExecuteReader(behavior)
            Return New OleDbDataReader(Connection.Leitor, Connection.Jet)
        End Function

        Public Function ExecuteNonQuery() As Integer
            Comando.CommandText = Connection.Traduzir(CommandText)
            Return Comando.ExecuteNonQuery()
        End Function
    End Class

    ''' <summary>Positional parameters, for the ? marks of the command's text.</summary>
    Public Class OleDbParameterCollection
        Private ReadOnly Comando As DbCommand

        Friend Sub New(ByVal comando As DbCommand)
            Me.Comando = comando
        End Sub

        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            Dim Parametro = Comando.CreateParameter()
            Parametro.Value = value
            Comando.Parameters.Add(Parametro)
        End Sub
    End Class

    Public Class OleDbDataReader
        Private ReadOnly Leitor As DbDataReader
        Private ReadOnly Jet As Boolean

        Friend Sub New(ByVal leitor As DbDataReader, ByVal jet As Boolean)
            Me.Leitor = leitor
            Me.Jet = jet
        End Sub

        Public Function Read() As Boolean
            Return Leitor.Read()
        End Function

        ''' <summary>
        ''' The column's value, found by name without regard to case. Jet reads text written into
        ''' a numeric column as a number in the current culture, and empty text as Null.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Dim i = 0
                Do Until String.Equals(Leitor.GetName(i), name, StringComparison.OrdinalIgnoreCase)
                    i += 1
                    If i = Leitor.FieldCount Then Throw New IndexOutOfRangeException(name)
                Loop
                If Not Jet OrElse Leitor.IsDBNull(i) OrElse Leitor.GetFieldType(i) Is GetType(String) Then Return Leitor.GetValue(i)
                Dim Texto As String
                Try
                    ' SQLite keeps text it can't take as a number as it was written.
                    Texto = Leitor.GetString(i)
                Catch ex As InvalidCastException
                    Return Leitor.GetValue(i)
                End Try
                If Texto.Trim() = "" Then Return DBNull.Value
                Return Decimal.Parse(Texto, NumberStyles.Number, CultureInfo.CurrentCulture)
            End Get
        End Property
    End Class
End Namespace
