''' <summary>
''' A small dialog that fills its window caption and one label from the running assembly's
''' information when it loads, and closes when OK is clicked.
''' </summary>
Public Class About

    'SHOW THE PROGRAM'S TITLE, VERSION AND COPYRIGHT.
    Private Sub About_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "About " & My.Application.Info.Title
        lblInfo.Text = My.Application.Info.Title & vbCrLf & vbCrLf & _
                       "Version " & My.Application.Info.Version.ToString & vbCrLf & vbCrLf & _
                       My.Application.Info.Copyright
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub
End Class
