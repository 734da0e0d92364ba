Public Class ProcuradeFuncionarios
    ' Code, full name, nickname and phone of each employee, as read when the screen opened.
    Private Funcionarios As New List(Of String())

    Private Sub ProcuradeFuncionarios_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim Conex As New OleDb.OleDbConnection(ConnectionString)
        Dim Comando As New OleDb.OleDbCommand("select código, NomeCompleto, nome, Telefone from vendedores order by NomeCompleto", Conex)
        Try
            Conex.Open()
            Dim Leitor As OleDb.OleDbDataReader = Comando.ExecuteReader(CommandBehavior.CloseConnection)
            Do While Leitor.Read
                Funcionarios.Add({Leitor("código") & "", Leitor("NomeCompleto") & "", Leitor("nome") & "", Leitor("Telefone") & ""})
            Loop
        Catch ex As Exception
            MsgBox("Erro Durante Leitura da Tabela Vendedores: " & ex.Message, MsgBoxStyle.Critical, "Garmevio")
        Finally
            Conex.Close()
        End Try
        ListarFuncionarios()
    End Sub

    ''' <summary>
    ''' Lists the employees whose full name holds the typed text, without regard to case.
    ''' </summary>
    Private Sub ListarFuncionarios()
        lvFuncionarios.Items.Clear()
        For Each Funcionario In Funcionarios
            If Funcionario(1).IndexOf(Trim(txtNome.Text), StringComparison.CurrentCultureIgnoreCase) >= 0 Then
                lvFuncionarios.Items.Add(New ListViewItem(Funcionario))
            End If
        Next
        If lvFuncionarios.Items.Count > 0 Then lvFuncionarios.Items(0).Selected = True
    End Sub

    Private Sub txtNome_TextChanged(sender As Object, e As EventArgs) Handles txtNome.TextChanged
        ListarFuncionarios()
    End Sub

    ''' <summary>
    ''' Loads the chosen employee into the register, where Salvar and Excluir then work on it.
    ''' </summary>
    Private Sub EscolherFuncionario()
        If lvFuncionarios.SelectedItems.Count = 0 Then Exit Sub
        CadastrodeFuncionarios.txtcodigo.Text = lvFuncionarios.SelectedItems(0).Text
        CadastrodeFuncionarios.LocalizaFuncionario(Val(lvFuncionarios.SelectedItems(0).Text))
        Me.Close()
    End Sub

    Private Sub lvFuncionarios_DoubleClick(sender As Object, e As EventArgs) Handles lvFuncionarios.DoubleClick
        EscolherFuncionario()
    End Sub

    ''' <summary>
    ''' Enter, in the name field or the list, chooses the selected employee: the first one listed
    ''' unless another was picked.
    ''' </summary>
    Private Sub ProcuradeFuncionarios_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Return
                e.SuppressKeyPress = True
                EscolherFuncionario()
        End Select
    End Sub
End Class
