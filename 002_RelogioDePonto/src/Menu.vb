Imports System.IO
Imports System.Text

Public Class Menu

    'Classe para inserir a Data e Hora no LABEL no Timer
    Private Sub timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles timerDataHora.Tick
        lblTempo.Text = Now.ToLongTimeString
        ' The month name follows the current culture.
        lblData.Text = Date.Now.ToString("dd MMMM yyyy")
    End Sub

    'Efeito de fade/desvanecer no fechar da aplicação
    Private Sub Menu_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The fade runs 100 steps of 15 ms, about 1.5 seconds, with opacity going from 1.00 down
        ' to 0.01 while the UI thread is blocked.
        Dim counter As Integer = 100
        Do
            Me.Opacity = counter / 100
            System.Threading.Thread.Sleep(15)
            counter = counter - 1
        Loop Until counter < 1
    End Sub


    'Classe Para inserir uma mensagem de confirmação no fechamento da aplicação
    Private Sub Menu_FormClosing(ByVal sender As Object, _
              ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Answering No cancels the close. Application.Exit also raises FormClosing, so Sair asks
        ' the same question.
        If MsgBox("Deseja realmente Sair do programa ?", _
                 MsgBoxStyle.Question + MsgBoxStyle.YesNo, _
                 "Sair do Relógio de Ponto ?") = MsgBoxResult.No Then _
           e.Cancel = True
    End Sub


    'Toda vez que o formulário estiver pronto para interagir com o usuário
    Private Sub Menu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        timerDataHora.Start()
        Dim sFileName As String = ModuloGlobal.LocalArquivosDados & "listaEmpregados.emp"

        If IO.File.Exists(sFileName) = False Then

            ' The stream from File.Create is closed first so the StreamWriter below can open the
            ' same file.
            System.IO.File.Create(sFileName).Dispose()
            Dim objWriter As New System.IO.StreamWriter(sFileName, True)
            objWriter.WriteLine("")
            objWriter.Close()

        End If
        'Tópico para controlar o número de itens da lista
        If lbRegistros.Items.Count < 1 Then lbRegistros.Items.Add("")

        'Subroutine para Obter Funcionários
        GetFuncionarios()

        'Selecionar o primeiro item do arquivo
        ' An empty list has none, and the buttons stay off.
        If cbofuncionarios.Items.Count > 0 Then cbofuncionarios.SelectedIndex = 0

        'Agora que os funcionários são carregados , chame A sub para obter os tempos de entrada , se houver.
        GetRegistroEntrada()

    End Sub

    'Tópico para controlar o botão de REGISTRAR ENTRADA
    'Quando o primeiro valor da cbofuncionarios está selecionado , o nome está vazio.
    'Quando não há valor , os botôes estão desativados
    'No momento que o primeiro valor é alterado , então os botões são ativados
    Private Sub cbofuncionarios_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbofuncionarios.SelectedIndexChanged
        ' Index 0 is the empty line written when the list file is created. The combo is sorted, so
        ' "" stays first, and selecting it disables both buttons.
        If cbofuncionarios.SelectedIndex = 0 Then
            btnRegistroEntrada.Enabled = False
            btnRegistroSaida.Enabled = False
        Else
            btnRegistroEntrada.Enabled = True
            btnRegistroSaida.Enabled = True

        End If
    End Sub

    'Exibir o Form "Sobre" quando a opção do MenuStrip for clicada
    Private Sub mnuSobre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSobre.Click
        About.ShowDialog()
    End Sub

    Private Sub mnuConfigurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuConfigurar.Click
        frmConfigurar.ShowDialog()
        ' The main window is loaded again, as at start, from the folder now set.
        Menu_Load(sender, e)
    End Sub

    'When user clicks on the Register Entrance button, then add
    'the selected empregado into the listbox at the right.
    Private Sub btnRegistroEntrada_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegistroEntrada.Click
        'If user tries to register ENTRADA into the LISTBOX more than
        'once , this message will show and not add anything
        Dim registrado As Boolean = False
        Dim index As Integer = 0
        For index = 0 To lbRegistros.Items.Count - 1
            ' Only a row holding the whole selected name counts as this person.
            If lbRegistros.Items(index).ToString() = CStr(cbofuncionarios.SelectedItem) Then
                registrado = True
                MsgBox("Error -  Este funcionario já foi registrado .", MsgBoxStyle.OkOnly, "Error")
                Exit For
            End If
        Next
        'Se já registrado, REGISTRO FALSO
        If registrado = False Then
            lbRegistros.Items.Add(cbofuncionarios.SelectedItem)
            ' Stopping the clock keeps the success message visible. timerLabel (3000 ms) restarts
            ' the clock after 3 seconds.
            timerDataHora.Stop()

            ' The file name is the lowercased name, so names that differ only in case share one
            ' file.
            Dim sFileName As String = ModuloGlobal.LocalArquivosDados + LCase(cbofuncionarios.SelectedItem) + ".emp"

            Dim objWriter As New System.IO.StreamWriter(sFileName, True)
            objWriter.WriteLine(Now)
            objWriter.Close()

            lblTempo.Text = "Sucesso !"
            lblData.Text = "Sua ENTRADA foi registrada."
            'End Timer After 3 Seconds
            timerLabel.Start()


            Try
                'Save all the items in the List into the Text file ..
                'Save them together in one big text file.

                Dim sb As New StringBuilder

                For Each item As Object In lbRegistros.Items
                    sb.AppendLine(CType(item, String))
                Next

                ' The whole clocked-in list is rewritten on each change. GetRegistroEntrada reads
                ' it back at start-up, one name per line.
                System.IO.File.WriteAllText(ModuloGlobal.LocalArquivosDados & "registroEntrada.emp", sb.ToString())

            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try

            'Catch when the data could not be saved.
        End If

        'E aqui termina o REGISTRO FALSO

        cbofuncionarios.SelectedIndex = 0
        lbRegistros.Refresh()
    End Sub

    Private Sub btnRegistroSaida_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegistroSaida.Click

        Dim registrado As Boolean = False
        Dim index As Integer = 0
        For index = 0 To lbRegistros.Items.Count - 1
            If lbRegistros.Items(index).ToString() = CStr(cbofuncionarios.SelectedItem) Then
                registrado = True
                Exit For
            End If
        Next

        If registrado = True Then

            lbRegistros.Items.Remove(cbofuncionarios.SelectedItem)
            timerDataHora.Stop()

            Dim sFileName As String = ModuloGlobal.LocalArquivosDados + LCase(cbofuncionarios.SelectedItem) + ".emp"
            Dim lastLine As String = File.ReadLines(sFileName).LastOrDefault()

            Dim varDate As Date
            varDate = lastLine

            ' The start time is read back as a Date, so the file's last line must be the entry
            ' time that the entrance button wrote. Any other last line makes this conversion
            ' throw, and it sits outside the Try.
            Dim toTime As TimeSpan = (Now - varDate)
            ' New Date is midnight of day one, and mm:ss keeps the minutes and seconds. The hours
            ' are counted whole, so 9h05m30s shows as "9:05:30" and 26h as "26:00:00".
            Dim TimeDefault As Date = New Date

            'Criar a nova hora: o tempo trabalhado somado à data padrão
            Dim newTime As Date = TimeDefault.Add(toTime)

            'Save the new text as a variable
            Dim objText = Int(toTime.TotalHours) & newTime.ToString(":mm:ss")

            Dim objWriterSaida As New System.IO.StreamWriter(sFileName, True)
            ' A departure writes three lines: the time, the total and a separator line.
            objWriterSaida.WriteLine(Now & vbCrLf & "Tempo Total:   " & objText & vbCrLf & "_______________________________________________")
            objWriterSaida.Close()


            lblTempo.Text = "Sucesso !"
            lblData.Text = "Sua SAíDA foi registrada"
            'Termina o TIMER após 3 segundos...
            timerLabel.Start()


            Try
                Dim sb As New StringBuilder

                For Each item As Object In lbRegistros.Items
                    sb.AppendLine(CType(item, String))
                Next

                System.IO.File.WriteAllText(ModuloGlobal.LocalArquivosDados & "registroEntrada.emp", sb.ToString())


            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try

        End If


        'Selecionar o primeiro item , então o nome está vazio

        cbofuncionarios.SelectedIndex = 0
        lbRegistros.Refresh()
    End Sub

    Private Sub timerLabel_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timerLabel.Tick

        timerDataHora.Start()
        'Pare o timer após apresentar uma mensagem
        timerLabel.Stop()


    End Sub

    'Este sub é necessário porque estamos tentando repor uma LISTA COM um ARQV ... para cada registro
    'Ate a quantidade de registros no ARQV 
    Sub GetRegistroEntrada()
        Try
            Dim PathFile As String = ModuloGlobal.LocalArquivosDados & "registroEntrada.emp"
            ' The list is cleared before the read, so if the file can't be read it stays empty; an
            ' error other than a missing file is shown.
            lbRegistros.Items.Clear()
            lbRegistros.Items.AddRange(IO.File.ReadAllLines(PathFile))
        Catch ex As IO.FileNotFoundException
            ' No one is registered yet: the file is written at the first ENTRADA.
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    'Sub Para Obter Funcionários
    Sub GetFuncionarios()
        Try
            Dim PathFile As String = ModuloGlobal.LocalArquivosDados & "listaEmpregados.emp"
            cbofuncionarios.Items.Clear()
            ' No name is selected now, so the buttons are off until one is chosen.
            btnRegistroEntrada.Enabled = False
            btnRegistroSaida.Enabled = False
            ' Every line becomes an item, including the empty first line.
            cbofuncionarios.Items.AddRange(IO.File.ReadAllLines(PathFile))
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub mnuAdicionar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAdicionar.Click

        AdicionarEmpregado.ShowDialog()
        ' The combo is filled again from the list file after the dialog closes.
        GetFuncionarios()

    End Sub

    Private Sub mnuRemover_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRemover.Click
        MsgBox("Deseja realmente remover um funcionário ?" & vbCrLf & vbCrLf & "Se deseja remover um funcionario , então ," & vbCrLf & "contate o Administrador.", MsgBoxStyle.Exclamation, "Remover Funcionário")
    End Sub


    Private Sub RelatoriosMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RelatoriosMenu.Click

        ExibeRelatorios.ShowDialog()
        ' The combo is filled again from the list file after the dialog closes.
        GetFuncionarios()


    End Sub

    Private Sub mnuSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSair.Click

        Application.Exit()

    End Sub
End Class
