Imports System.Drawing.Printing
Imports TimeClock

' TimeClock in a temporary working folder that stands in for the G: drive, as the README's start
' makes it: MONO_IOMAP=all lets the program's backslash paths stand, and a link under the literal
' name lets File.Exists, which Mono does not map, find employeelist.emp.
Public Class TimeClockTests
    Inherits ClockTests

    Private Shared ReadOnly home As String = Environment.CurrentDirectory

    Public Sub New()
        MyBase.New(New Parts With {
            .Combo = "cboEmployees", .List = "listIn", .ClockIn = "btnIn", .ClockOut = "btnOut", .Time = "lblTime",
            .Add = "AddToolStripMenuItem", .Remove = "RemoveToolStripMenuItem", .Leave = "ExitToolStripMenuItem",
            .About = "AboutToolStripMenuItem", .Reports = "ReportsToolStripMenuItem",
            .Preview = "btnPreview", .Print = "btnPrint", .Close = "btnExit",
            .ListFile = "employeelist.emp", .ClockedInFile = "clockedin.emp",
            .Success = "Success!", .Total = "Total Time:   ", .Header = "Employee :  ",
            .ExitCaption = "Exit TimeClock?", .RemoveCaption = "Remove Employee", .AboutTitle = "About TimeClock"},
            Path.Combine("G:", "users", "timeclock"), Path.Combine("G:", "users", "timeclock", "tcdata"))
        Environment.CurrentDirectory = Data
        Process.Start("ln", "-s G:/users/timeclock/employeelist.emp G:\\users\\timeclock\\employeelist.emp").WaitForExit()
    End Sub

    Public Overrides Sub Dispose()
        Environment.CurrentDirectory = home
        MyBase.Dispose()
    End Sub

    Protected Overrides Function MainForm() As Form
        Return Global.TimeClock.My.MyProject.Forms.Form1
    End Function

    Protected Overrides Function Document(report As Form) As PrintDocument
        Return DirectCast(report, ShowReport).PrintDocument1
    End Function
End Class
