Imports System.IO


Public Class AdicionarEmpregado

    Private Sub btnAdicionar_Click(sender As System.Object, e As System.EventArgs) Handles btnAdicionar.Click
        Dim sArquivoRelatorio As String         'caminho e nome do arquivo
        Dim swArquivoRelatorio As StreamWriter  ' Objeto p/gerenciar arquivo

        Try
            'Cria o arquivo do empregado 
            sArquivoRelatorio = ModuloGlobal.LocalArquivosDados & LCase(txtNomeFuncionario.Text) & ".emp"
            ' The name, lowercased, becomes the file name, and append mode means adding an
            ' existing name again writes a second header into the same file. It comes first, so a
            ' name that can't be a file name is not listed.
            swArquivoRelatorio = New StreamWriter(sArquivoRelatorio, True)
            swArquivoRelatorio.WriteLine("Funcionário :  " & _
                                         txtNomeFuncionario.Text & _
                                         vbCrLf & "_______________________________________________")
            swArquivoRelatorio.Close()


            ' Acrescenta o funcionário ao arquivo geral listaEmpregados.emp
            sArquivoRelatorio = ModuloGlobal.LocalArquivosDados & "listaEmpregados.emp"
            ' Append mode creates the list file if missing and adds one name per line.
            swArquivoRelatorio = New StreamWriter(sArquivoRelatorio, True)
            swArquivoRelatorio.WriteLine(txtNomeFuncionario.Text)
            swArquivoRelatorio.Close()

            txtNomeFuncionario.Clear()

            Me.DialogResult = DialogResult.OK
            Me.Close()

        Catch ex As Exception
            ' On failure the dialog stays open and DialogResult is not OK.
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub btnCancelar_Click(sender As System.Object, e As System.EventArgs) Handles btnCancelar.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub AdicionarEmpregado_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Starts disabled because TextChanged does not fire for the initially empty box.
        btnAdicionar.Enabled = False
        txtNomeFuncionario.Focus()
    End Sub

    Private Sub txtNomeFuncionario_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtNomeFuncionario.TextChanged
        '  O tamanho minimo para o nome deve ser 5 no minimo
        If Len(txtNomeFuncionario.Text) < 5 Then
            btnAdicionar.Enabled = False
        Else
            btnAdicionar.Enabled = True
        End If
    End Sub
End Class
