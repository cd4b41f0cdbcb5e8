Imports System.IO
Imports System.Drawing.Printing

Public Class ShowReport

    ' Shared between the PrintPage calls of one preview or print, so each page carries on from
    ' where the previous page stopped.
    Private reader As StringReader

    Private Sub ShowReport_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        getemployees()
    End Sub

    'SHOW THE REPORT OF THE SELECTED EMPLOYEE.
    Private Sub cboEmployees_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboEmployees.SelectedIndexChanged
        Try
            Dim EmployeeFile As String = Form1.FileStorage + LCase(cboEmployees.SelectedItem) + ".emp"
            rtbReport.Text = File.ReadAllText(EmployeeFile)
            btnPrint.Enabled = True
            btnPreview.Enabled = True

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    'GET NAMES FROM 'EMPLOYEELIST.EMP' AND ADD TO 'CBOEMPLOYEES'.
    Public Sub getemployees()
        Try
            cboEmployees.Items.Clear()
            cboEmployees.Items.AddRange(File.ReadAllLines(Form1.FileLocation + "employeelist.emp"))

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    'PRINT AS MANY LINES OF THE REPORT AS FIT ON ONE PAGE.
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim printFont As Font = rtbReport.Font
        Dim lineHeight As Single = printFont.GetHeight(e.Graphics)
        Dim linesPerPage As Single = e.MarginBounds.Height / lineHeight
        Dim linesPrinted As Integer = 0
        Dim brush As New SolidBrush(Color.Black)

        Dim line As String = reader.ReadLine()
        While linesPrinted < linesPerPage
            e.Graphics.DrawString(line, printFont, brush, e.MarginBounds.Left, _
                                  e.MarginBounds.Top + linesPrinted * lineHeight, New StringFormat())
            linesPrinted += 1
            'Read the next line only if it still fits on this page.
            If linesPrinted < linesPerPage Then
                line = reader.ReadLine()
            End If
        End While

        'More pages while the reader still holds text.
        e.HasMorePages = reader.Peek() <> -1
        brush.Dispose()
    End Sub

    ' Every preview or print, the preview's own print button too, starts at the report's top.
    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As PrintEventArgs) Handles PrintDocument1.BeginPrint
        reader = New StringReader(rtbReport.Text)
    End Sub

    Private Sub btnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreview.Click
        Try
            Dim PreviewBox As New PrintPreviewDialog
            With PreviewBox
                .Document = PrintDocument1
                .Text = "TimeClock - Print Preview"
                .PrintPreviewControl.Zoom = 1
                .FormBorderStyle = Windows.Forms.FormBorderStyle.Fixed3D
                .ShowDialog()
                ' Under Mono the preview leaves its own controller on the document; printing goes
                ' to the printer again.
                .Document.PrintController = New StandardPrintController()
            End With

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Print Preview Error")
        End Try
    End Sub

    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        PrintDialog1.Document = PrintDocument1
        If PrintDialog1.ShowDialog() = DialogResult.OK Then
            PrintDocument1.Print()
        End If
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
End Class
