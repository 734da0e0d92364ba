Namespace Model
    ''' <summary>
    ''' A company's row in the Empresas table of empresa.mdb: where and how its data are kept.
    ''' </summary>
    Public Class Empresa
        ''' <summary>"SQL" for SQL Server; anything else is an Access database.</summary>
        Public Property TipoBcoDados As String
        ''' <summary>The full path of an Access company's database.</summary>
        Public Property BancoDeDados As String
        Public Property Servidor As String
        Public Property NomeDoBanco As String
        Public Property Usuario As String
        ''' <summary>CripSenha of the SQL Server password.</summary>
        Public Property Senha As String
    End Class
End Namespace
