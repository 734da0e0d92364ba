Namespace BLL
    Public Class Empresa
        ''' <summary>
        ''' Reads the company's row from empresa.mdb in the program's folder. Returns Nothing when
        ''' there is no such company.
        ''' </summary>
        Public Function ConsultarEmpresaPorCódigo(ByVal código As String) As Model.Empresa
            ' App_Path ends with a separator, so Data Source is the program's folder followed by
            ' empresa.mdb; if the file does not exist, Open throws and the exception reaches the
            ' caller.
            Dim Conex As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" & App_Path() & "empresa.mdb")
            Dim Comando As New OleDb.OleDbCommand("select * from Empresas where Código = ?", Conex)
            ' The parameter's name is not used for matching; values fill the ? marks by position,
            ' so this one value fills the single ? in the query.
            Comando.Parameters.AddWithValue("Código", código)
            Try
                Conex.Open()
                ' CloseConnection ties the reader to the connection, and Conex also keeps the
                ' reader, so the Close in Finally ends both.
                Dim Leitor As OleDb.OleDbDataReader = Comando.ExecuteReader(CommandBehavior.CloseConnection)
                If Not Leitor.Read Then Return Nothing
                ' Appending "" turns a DBNull column into empty text, so no property is left as
                ' Nothing. Senha is returned as stored, still in its CripSenha form.
                Return New Model.Empresa With {
                    .TipoBcoDados = Leitor("TipoBcoDados") & "",
                    .BancoDeDados = Leitor("BancoDeDados") & "",
                    .Servidor = Leitor("Servidor") & "",
                    .NomeDoBanco = Leitor("NomeDoBanco") & "",
                    .Usuario = Leitor("Usuario") & "",
                    .Senha = Leitor("Senha") & ""}
            Finally
                ' This runs on every path: after Return Nothing, after a successful read, and when
                ' Open or the read throws.
                Conex.Close()
            End Try
        End Function
    End Class
End Namespace
