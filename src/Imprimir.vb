''' <summary>
''' The list of the company's employees, shown in a print preview from which the user prints it.
''' </summary>
Public Class Imprimir
    Private paginaAtual As Integer
    Private LinhaAtual As Integer
    Private fonteTitulo As New Font("Microsoft Sans Serif", 14, FontStyle.Bold)
    Private fonteNormal As New Font("Microsoft Sans Serif", 8)
    Private RelatorioTitulo As String = "Relação de Funcionários"
    ' Each line: code, full name, nickname, phone, position and commission.
    Private Linhas As List(Of String())
    ' Where each column starts, as a share of the page's width.
    Private Colunas() As Single = {0, 0.08, 0.42, 0.6, 0.8, 0.92}

    Private Sub Imprimir_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Linhas = LerFuncionarios()
    End Sub

    Private Sub Documento_BeginPrint(sender As Object, e As Printing.PrintEventArgs) Handles Documento.BeginPrint
        paginaAtual = 1
        LinhaAtual = 0
    End Sub

    ''' <summary>
    ''' Each page has the title, the column heads, as many lines as fit and its number at the foot.
    ''' </summary>
    Private Sub Documento_PrintPage(sender As Object, e As Printing.PrintPageEventArgs) Handles Documento.PrintPage
        Dim Margens As Rectangle = e.MarginBounds
        Dim AlturaLinha As Single = fonteNormal.GetHeight(e.Graphics)
        Dim PosicaoDaLinha As Single = Margens.Top
        e.Graphics.DrawString(RelatorioTitulo, fonteTitulo, Brushes.Black, Margens.Left, PosicaoDaLinha)
        PosicaoDaLinha += fonteTitulo.GetHeight(e.Graphics) * 2
        ImprimirLinha(e, {"Código", "Nome Completo", "Apelido", "Telefone", "Cargo", "Comissão"}, PosicaoDaLinha)
        PosicaoDaLinha += AlturaLinha * 1.5F
        Do While LinhaAtual < Linhas.Count AndAlso PosicaoDaLinha + AlturaLinha <= Margens.Bottom - AlturaLinha * 2
            ImprimirLinha(e, Linhas(LinhaAtual), PosicaoDaLinha)
            PosicaoDaLinha += AlturaLinha
            LinhaAtual += 1
        Loop
        e.Graphics.DrawString("Página " & paginaAtual, fonteNormal, Brushes.Black, Margens.Left, Margens.Bottom - AlturaLinha)
        paginaAtual += 1
        e.HasMorePages = LinhaAtual < Linhas.Count
    End Sub

    Private Sub ImprimirLinha(e As Printing.PrintPageEventArgs, Campos() As String, PosicaoDaLinha As Single)
        Dim Margens As Rectangle = e.MarginBounds
        For I As Integer = 0 To Campos.Length - 1
            Dim Fim As Single = If(I = Campos.Length - 1, 1, Colunas(I + 1))
            ' Mono's printer graphics print nothing of text drawn into a rectangle away from the
            ' page's corner, so each cell is drawn at a point and cut to its column's width.
            Dim Texto As String = Campos(I)
            Do While Texto <> "" AndAlso e.Graphics.MeasureString(Texto, fonteNormal).Width > (Fim - Colunas(I)) * Margens.Width
                Texto = Texto.Substring(0, Texto.Length - 1)
            Loop
            e.Graphics.DrawString(Texto, fonteNormal, Brushes.Black, Margens.Left + Colunas(I) * Margens.Width, PosicaoDaLinha)
        Next
    End Sub
End Class
