Imports System.IO
Imports System.Drawing.Printing

Public Class ExibeRelatorios

    ' Leitor do texto do relatório, compartilhado pelas chamadas de PrintPage de uma impressão.
    Private leitor As StringReader

    Private Sub ExibeRelatorios_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        GetFuncionarios()

    End Sub

    Private Sub cboFuncionarios_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboFuncionarios.SelectedIndexChanged
        Try
            ' LocalArquivosDados is joined to the name with no separator added, so it must already
            ' end with one. The name is lowercased before ".emp" is appended.
            Dim fileName As String = LocalArquivosDados + LCase(cboFuncionarios.SelectedItem) + ".emp"
            rtbRelatorio.Text = File.ReadAllText(fileName)
            ' The buttons are enabled only after the file has been read without error.
            btnImprimir.Enabled = True
            btnVisualizar.Enabled = True

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    '
    ' Cria uma public sub que será chamada quando o formulário carregar
    '
    Public Sub GetFuncionarios()
        Try
            Dim arqListaFuncionarios As String = LocalArquivosDados & "listaEmpregados.emp"

            ' Clearing first keeps a reload from adding the names twice. Every line in the file
            ' becomes an item, including blank ones, and the sorted combo does not keep file
            ' order.
            cboFuncionarios.Items.Clear()


            '
            ' Agora obtemos do arquivo o nome dos empregados e os adicionamos 
            ' ao combo
            '
            cboFuncionarios.Items.AddRange(File.ReadAllLines(arqListaFuncionarios))

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    'Método para paginação
    '
    ' Este é o método PrintDocument1_PrintPage. Ele faz o trabalho de
    ' passar o texto do relatório RichTextBox a ser impresso para 
    ' dentro do buffer de impressão da impressora.
    '


    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, _
        ByVal e As PrintPageEventArgs) Handles PrintDocument1.PrintPage

        ' The reader leitor is shared between calls, so each page carries on from where the
        ' previous page stopped. PrintDocument1_BeginPrint recreates it before every preview or print.
        Dim intNumeroLinhasImpressas As Integer ' Número de linhas impressas
        Dim fontePadrao As Font ' A fonte de impressão.
        Dim NumeroLinhasPorPagina As Single = 0 ' O número máximo de linhas que cabem em uma página.
        Dim xLeft As Single ' A margem à esquerda de onde escrever
        Dim ySuperior As Single ' A margem superior de onde escrever
        Dim LinhaAtual As String ' O texto da Linha atual do RichTextBox (ou String vazia).
        Dim yCoordenada As Single = 0 ' O y coordenada de onde desenhar a linha atual.

        Dim pincel As SolidBrush

        intNumeroLinhasImpressas = 0

        ' Usa as margens da página para posicionar o texto.
        xLeft = e.MarginBounds.Left
        ySuperior = e.MarginBounds.Top
        ' Seta o texto da Linha para atual como sem valor para o inicio da página.
        LinhaAtual = Nothing

        ' Seta a fonte padrão para a mesma que a fonte padrão para o formulário RichTextBox.
        fontePadrao = rtbRelatorio.Font

        ' Com a configuração de impressora escolhida, calcula
        ' o número de linhas que podem caber em uma página impressa.
        pincel = New SolidBrush(Color.Black)

        ' This value is not rounded. For example, 900 / 20.5 = 43.9 still lets the loop draw 44
        ' lines.
        NumeroLinhasPorPagina = e.MarginBounds.Height / fontePadrao.GetHeight(e.Graphics)

        ' Imprime a página com as linhas calculadas para esta página.
        LinhaAtual = leitor.ReadLine()

        While intNumeroLinhasImpressas < NumeroLinhasPorPagina
            yCoordenada = ySuperior + _
                          (intNumeroLinhasImpressas * fontePadrao.GetHeight(e.Graphics))

            e.Graphics.DrawString(LinhaAtual, fontePadrao, pincel, xLeft, _
                                   yCoordenada, New StringFormat())
            ' Incrementa o número de linhas de texto impressos.
            intNumeroLinhasImpressas += 1
            ' Atribui a próxima linha de RichTextBox à Linha, se ainda couber
            ' nesta página. Esta será nothing quando não houver mais Linhas.
            If intNumeroLinhasImpressas < NumeroLinhasPorPagina Then
                ' The next line is read only if another slot remains on this page, so no line is
                ' consumed and then lost at the page break.
                LinhaAtual = leitor.ReadLine()
            End If
        End While


        ' Se ainda houver texto no leitor, há mais texto para imprimir e,
        ' portanto, fica definido HasMorePages como true.
        ' Quando não houver mais texto, não há mais páginas
        ' e, portanto, fica definido HasMorePages como false.
        If leitor.Peek() <> -1 Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If
        ' Only the brush is disposed here, because the font belongs to the RichTextBox.
        pincel.Dispose()
    End Sub

    ' Every preview or print, the preview's own print button too, starts at the report's top.
    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As PrintEventArgs) Handles PrintDocument1.BeginPrint
        leitor = New StringReader(rtbRelatorio.Text)
    End Sub

    Private Sub btnVisualizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVisualizar.Click

        visualiza()
        
    End Sub
    Private Sub visualiza()

        Try
            ' Abre o diálogo de visualização de impressão.
            ' O PrintDocument1 é passado para 
            ' o diálogo de pré-visualização de impressão.
            Dim AVisualizaCaixa As New PrintPreviewDialog
            With AVisualizaCaixa
                .Document = PrintDocument1
                .Text = "Lanvevio - Visualizando a impressão"
                .WindowState = FormWindowState.Normal
                ' A zoom of 1 shows the page at 100%.
                .PrintPreviewControl.Zoom = 1
                .FormBorderStyle = Windows.Forms.FormBorderStyle.Fixed3D
                .ShowDialog()
                ' No Mono, a visualização deixa no documento o seu próprio controlador; a impressão
                ' volta a ir para a impressora.
                .Document.PrintController = New StandardPrintController()
            End With


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Erro na visualização da impressão")

        End Try
    End Sub

    Private Sub btnImprimir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnImprimir.Click

        '
        ' Liga o PrintDialog1 ao documento de impressão PrintDocument1
        '
        PrintDialog1.Document = PrintDocument1

        If PrintDialog1.ShowDialog() = DialogResult.OK Then
            ' Inicia a impressão como sendo o PrintDocument1, que envia o
            ' evento Printpage para cada página impressa.
            ' Chame a rotina Print para iniciar a impressão.
            PrintDocument1.Print()
        End If

    End Sub

    Private Sub btnSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSair.Click
        Me.Close()
    End Sub


End Class
