''' <summary>
''' Edits the data-file folder kept in My.Settings.localArquivoDados. Loading shows the saved
''' folder, or the user's local application data path if none is saved; Alterar stores the typed
''' folder, or that same path when the box is empty.
''' </summary>
Public Class frmConfigurar

    Private Sub btnAlterar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAlterar.Click
        ' An empty box stores the fallback path, so this form never leaves the setting empty.
        If txtLocalArquivosDados.Text <> String.Empty Then
            My.Settings.localArquivoDados = txtLocalArquivosDados.Text
        Else
            My.Settings.localArquivoDados = Application.LocalUserAppDataPath
        End If

    End Sub

    Private Sub frmConfigurar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If My.Settings.localArquivoDados <> String.Empty Then
            txtLocalArquivosDados.Text = My.Settings.localArquivoDados
        Else
            txtLocalArquivosDados.Text = Application.LocalUserAppDataPath
        End If
    End Sub

    Private Sub btnSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSair.Click
        Me.Close()
    End Sub
End Class
