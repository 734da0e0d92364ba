Public Class ProcuradeFuncionarios
    ' The employees as read when the screen opened; the list shows the code, full name, nickname
    ' and phone of each.
    Private Funcionarios As List(Of String())

    Private Sub ProcuradeFuncionarios_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Funcionarios = LerFuncionarios()
        ListarFuncionarios()
    End Sub

    ''' <summary>
    ''' Lists the employees whose full name holds the typed text, without regard to case.
    ''' </summary>
    Private Sub ListarFuncionarios()
        lvFuncionarios.Items.Clear()
        For Each Funcionario In Funcionarios
            If Funcionario(1).IndexOf(Trim(txtNome.Text), StringComparison.CurrentCultureIgnoreCase) >= 0 Then
                lvFuncionarios.Items.Add(New ListViewItem(Funcionario.Take(4).ToArray()))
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
