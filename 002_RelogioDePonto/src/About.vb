''' <summary>
''' A small dialog that fills its window caption and one label from the running assembly's
''' information when it loads, and closes when OK is clicked.
''' </summary>
Public Class About

    'Exibe o título, a versão e o copyright do programa.
    Private Sub About_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Sobre " & My.Application.Info.Title
        lblInfo.Text = My.Application.Info.Title & vbCrLf & vbCrLf & _
                       "Versão " & My.Application.Info.Version.ToString & vbCrLf & vbCrLf & _
                       My.Application.Info.Copyright
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub
End Class
