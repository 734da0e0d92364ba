<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ProcuradeFuncionarios
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtNome = New System.Windows.Forms.TextBox()
        Me.lvFuncionarios = New System.Windows.Forms.ListView()
        Me.colCodigo = New System.Windows.Forms.ColumnHeader()
        Me.colNomeCompleto = New System.Windows.Forms.ColumnHeader()
        Me.colApelido = New System.Windows.Forms.ColumnHeader()
        Me.colTelefone = New System.Windows.Forms.ColumnHeader()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Nome"
        '
        'txtNome
        '
        Me.txtNome.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNome.Location = New System.Drawing.Point(15, 25)
        Me.txtNome.MaxLength = 50
        Me.txtNome.Name = "txtNome"
        Me.txtNome.Size = New System.Drawing.Size(550, 20)
        Me.txtNome.TabIndex = 0
        '
        'lvFuncionarios
        '
        Me.lvFuncionarios.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvFuncionarios.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colCodigo, Me.colNomeCompleto, Me.colApelido, Me.colTelefone})
        Me.lvFuncionarios.FullRowSelect = True
        Me.lvFuncionarios.HideSelection = False
        Me.lvFuncionarios.Location = New System.Drawing.Point(15, 51)
        Me.lvFuncionarios.MultiSelect = False
        Me.lvFuncionarios.Name = "lvFuncionarios"
        Me.lvFuncionarios.Size = New System.Drawing.Size(550, 280)
        Me.lvFuncionarios.TabIndex = 1
        Me.lvFuncionarios.View = System.Windows.Forms.View.Details
        '
        'colCodigo
        '
        Me.colCodigo.Text = "Código"
        Me.colCodigo.Width = 55
        '
        'colNomeCompleto
        '
        Me.colNomeCompleto.Text = "Nome Completo"
        Me.colNomeCompleto.Width = 230
        '
        'colApelido
        '
        Me.colApelido.Text = "Apelido"
        Me.colApelido.Width = 110
        '
        'colTelefone
        '
        Me.colTelefone.Text = "Telefone"
        Me.colTelefone.Width = 140
        '
        'ProcuradeFuncionarios
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(581, 343)
        Me.Controls.Add(Me.lvFuncionarios)
        Me.Controls.Add(Me.txtNome)
        Me.Controls.Add(Me.Label1)
        Me.KeyPreview = True
        Me.Name = "ProcuradeFuncionarios"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pesquisar Funcionários"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtNome As System.Windows.Forms.TextBox
    Friend WithEvents lvFuncionarios As System.Windows.Forms.ListView
    Friend WithEvents colCodigo As System.Windows.Forms.ColumnHeader
    Friend WithEvents colNomeCompleto As System.Windows.Forms.ColumnHeader
    Friend WithEvents colApelido As System.Windows.Forms.ColumnHeader
    Friend WithEvents colTelefone As System.Windows.Forms.ColumnHeader
End Class
