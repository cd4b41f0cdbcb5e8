Imports System.IO

Public Class AddEmployee

    'ADD BUTTON - WRITES THE NEW EMPLOYEE.
    Private Sub btnAdd_Click(sender As System.Object, e As System.EventArgs) Handles btnAdd.Click
        Try
            'Create the employee file with its header, first, so a name that can't be a file name is not listed.
            Dim SW As New StreamWriter(Form1.FileStorage + LCase(txtEmployeeName.Text) + ".emp", True)
            SW.WriteLine("Employee :  " & txtEmployeeName.Text & vbCrLf & "_______________________________________________")
            SW.Close()

            'Append the employee to employeelist.emp.
            SW = New StreamWriter(Form1.FileLocation + "employeelist.emp", True)
            SW.WriteLine(txtEmployeeName.Text)
            SW.Close()

            txtEmployeeName.Clear()

            Me.DialogResult = DialogResult.OK
            Me.Close()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub AddEmployee_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        btnAdd.Enabled = False
        txtEmployeeName.Focus()
    End Sub

    'DISABLE ADD UNTIL THE NAME HAS AT LEAST 5 LETTERS.
    Private Sub txtEmployeeName_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtEmployeeName.TextChanged
        If Len(txtEmployeeName.Text) < 5 Then
            btnAdd.Enabled = False
        Else
            btnAdd.Enabled = True
        End If
    End Sub
End Class
