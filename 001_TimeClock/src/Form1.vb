Option Explicit On

Imports System.IO
Imports System.Text

Public Class Form1

    Friend FileStorage As String = "G:\users\timeclock\tcdata\"
    Friend FileLocation As String = "G:\users\timeclock\"

    Private Sub CheckMyHoursToolStripMenuItem_Click(sender As Object, e As EventArgs)
        About.ShowDialog()
    End Sub

    Private Sub timer_Tick(sender As Object, e As EventArgs) Handles timerDateTime.Tick
        'Display time on Form1.
        lblTime.Text = Now.ToLongTimeString
        lblDate.Text = DateTime.Now.ToString("dd MMMM yyyy")

    End Sub

    'FADE OUT ON CLOSE.
    Private Sub Form1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' 100 steps of 15 ms make about 1.5 seconds of fade, and the UI thread is blocked while it
        ' runs.
        Dim formFade As Integer = 100
        Do
            Me.Opacity = formFade / 100.0
            System.Threading.Thread.Sleep(15)
            formFade -= 1
        Loop Until formFade < 1
    End Sub

    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'Verify user wants to exit application.
        If MsgBox("Are you sure you want to exit?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Exit TimeClock?") = vbNo Then
            ' Application.Exit also raises FormClosing, so the Exit menu item asks this question
            ' too.
            e.Cancel = True
        End If

    End Sub

    'LOAD AND SET DATA.
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Start date time timer.
        timerDateTime.Start()

        'Check if employeelist.emp exists.
        'If it does not, create and add empty line to file.
        Dim EmployeeList As String = FileLocation + "employeelist.emp"
        If File.Exists(EmployeeList) = False Then
            ' File.Create returns an open stream. It is disposed before StreamWriter opens the
            ' same path.
            File.Create(EmployeeList).Dispose()
            Dim SW As New StreamWriter(EmployeeList, True)
            ' The empty line gives the combo box at least one item, so setting SelectedIndex to 0
            ' in Form1_Load has an entry to select.
            SW.WriteLine("")
            SW.Close()
        End If
        'Check for empty listIn box. If listbox does not have at least one item,
        'add empty string to listIn.
        If listIn.Items.Count < 1 Then
            listIn.Items.Add("")
        End If

        'Fill the combobox with employees.
        getemployees()

        'Select the first entry in the emloyee combobox.
        ' An empty list has none, and the buttons stay off.
        If cboEmployees.Items.Count > 0 Then cboEmployees.SelectedIndex = 0

        'Fill the list with employees that have clocked in.
        getclockedin()

    End Sub

    'DISABLE BUTTONS IF NAME NOT SELECTED.
    Private Sub cboEmployees_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboEmployees.SelectedIndexChanged
        ' Index 0 is the empty placeholder line from employeelist.emp. The combo box is sorted, so
        ' the empty string stays first. The buttons only work with a real name selected.
        If cboEmployees.SelectedIndex = 0 Then
            btnIn.Enabled = False
            btnOut.Enabled = False
        Else
            btnIn.Enabled = True
            btnOut.Enabled = True
        End If
    End Sub

    'MENU 'ABOUT' ITEM.
    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        About.ShowDialog()
    End Sub

    'MENU ITEM 'EXIT'.
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Application.Exit()


    End Sub

    'CLOCK IN BUTTON - WRITES 'CLOCK IN'.
    Private Sub btnIn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIn.Click
        Dim AlreadyClockedIn As Boolean = False

        'See if employee is already clocked in.
        'Listbox will always have at least on item,
        'even if empty.

        For X = 0 To listIn.Items.Count - 1
            If listIn.Items(X).ToString = CStr(cboEmployees.SelectedItem) Then
                AlreadyClockedIn = True
                MsgBox("Error - employee is already clocked in.", , "Error")
                Exit For

            End If
        Next X

        If AlreadyClockedIn = False Then

            listIn.Items.Add(cboEmployees.SelectedItem)
            'Stop date timer to display success.
            timerDateTime.Stop()
            'Fetch file location from variable.
            Dim EmployeeClock As String = FileStorage + LCase(cboEmployees.SelectedItem) + ".emp"
            'Write time in employee file.
            Dim TimeClockIn As New StreamWriter(EmployeeClock, True)
            TimeClockIn.WriteLine(Now())
            TimeClockIn.Close()

            'Inform user of success.
            lblTime.Text = "Success!"
            lblDate.Text = "You are clocked in."
            timerLabel.Start()

            'Write employees currently clocked in to file.
            Try

                Dim sb As New StringBuilder
                For Each item In listIn.Items
                    sb.AppendLine(item)
                Next
                ' The whole clocked-in list is rewritten each time, so getclockedin can restore it
                ' on the next start.
                File.WriteAllText(FileLocation + "clockedin.emp", sb.ToString())

            Catch ex As Exception
                'MSG is for debugging
                MessageBox.Show(ex.Message)
            End Try
        End If

        ' Going back to the placeholder disables both buttons until a name is chosen again.
        cboEmployees.SelectedIndex = 0

        listIn.Refresh()
    End Sub

    'CLOCK OUT BUTTON - WRITES 'CLOCK OUT, TOTAL HOURS'.
    Private Sub btnOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOut.Click
        Dim IsClockedIn As Boolean = False
        For X = 0 To listIn.Items.Count - 1
            If listIn.Items(X).ToString = CStr(cboEmployees.SelectedItem) Then
                IsClockedIn = True
                Exit For
            End If
        Next X

        If IsClockedIn = True Then

            ' The entry is removed before the file is rewritten, so clockedin.emp no longer lists
            ' this employee.
            listIn.Items.Remove(cboEmployees.SelectedItem)
            'Stop date timer to display success.
            timerDateTime.Stop()
            'Fetch file location from variable.
            Dim EmployeeClockOut As String = FileStorage + LCase(cboEmployees.SelectedItem) + ".emp"

            'Get date and time employee clocked in.
            Dim employeeClockedIn As String = File.ReadLines(EmployeeClockOut).LastOrDefault()
            ' The last line of the employee file must be the clock-in timestamp written by
            ' btnIn_Click, in the same culture format that CDate reads back.
            Dim LineDate As Date = CDate(employeeClockedIn)
            'Get time worked since clocking in.
            Dim TotalTime = Now() - LineDate
            Dim DateResult As Date
            Dim total As String

            'Convert total time calculation for readability.
            DateResult = DateResult.Add(TotalTime)
            ' The hours are counted whole, so a day and more in is not cut down to the time of day.
            total = Int(TotalTime.TotalHours) & DateResult.ToString(":mm:ss")
            'Write employee clocking out info back to employee file.
            'Get path of employee file.
            Dim TimeClockOut As New StreamWriter(EmployeeClockOut, True)
            ' After clock-out the file ends with the separator line. The next clock-in must append
            ' a new timestamp before the next clock-out reads it.
            TimeClockOut.WriteLine(Now() & vbCrLf & "Total Time:   " & total & vbCrLf & "_______________________________________________")
            TimeClockOut.Close()

            'Inform user of success.
            lblTime.Text = "Success!"
            lblDate.Text = "You are clocked out."
            timerLabel.Start()

            'Write employees currently clocked in to file.
            Try

                Dim sb As New StringBuilder
                For Each item In listIn.Items
                    sb.AppendLine(item)
                Next
                File.WriteAllText(FileLocation + "clockedin.emp", sb.ToString())


            Catch ex As Exception
                'MSG is for debugging
                MessageBox.Show(ex.Message)
            End Try
        End If

        cboEmployees.SelectedIndex = 0

        listIn.Refresh()
    End Sub

    'TIMER ACTION TO END DISPLAYING OF SUCCESS.
    Private Sub timerLabel_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timerLabel.Tick
        timerDateTime.Start()
        timerLabel.Stop()

    End Sub

    Public Sub getclockedin()
        Try
            Dim ClockedInList As String = FileLocation + "clockedin.emp"
            ' If reading fails, the list stays empty; an error other than a missing file is shown.
            listIn.Items.Clear()

            listIn.Items.AddRange(File.ReadAllLines(ClockedInList))
        Catch ex As FileNotFoundException
            ' No one has clocked in yet: the file is written at the first clock-in.
        Catch ex As Exception
            'MSG is for debugging
            MessageBox.Show(ex.Message)

            Exit Sub
        End Try

    End Sub
    'GET NAMES FROM 'EMPLOYEELIST.EMP' AND ADD TO 'CBOEMPLOYEES'.
    Public Sub getemployees()

        Try

            Dim EList As String = FileLocation + "employeelist.emp"


            ' If reading fails, the combo box stays empty after the message is shown.
            cboEmployees.Items.Clear()
            ' No name is selected now, so the buttons are off until one is chosen.
            btnIn.Enabled = False
            btnOut.Enabled = False

            cboEmployees.Items.AddRange(File.ReadAllLines(EList))

        Catch ex As Exception
            'MSG is for debugging
            MessageBox.Show(ex.Message)

            Exit Sub
        End Try

    End Sub

    'OPEN 'ADDEMPLOYEE' FORM WHEN SELECTED FROM MENU.
    Private Sub AddToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddToolStripMenuItem.Click
        AddEmployee.ShowDialog()
        ' The list is reloaded so names added in the dialog appear at once.
        getemployees()

    End Sub

    Private Sub AboutToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        About.ShowDialog()

    End Sub

    Private Sub RemoveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveToolStripMenuItem.Click

        MsgBox("Why would  you want to remove an employee?" & vbCrLf & vbCrLf & "If you really need an employee removed," & vbCrLf _
               & "contact the System Administrator.", MsgBoxStyle.Exclamation, "Remove Employee")

    End Sub

    Private Sub ReportsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReportsToolStripMenuItem.Click
        ShowReport.ShowDialog()
        getemployees()


    End Sub
End Class
