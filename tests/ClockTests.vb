Imports System.Drawing.Printing

' The jobs that TimeClock and RelogioDePonto share, run on each program through its own main form,
' menus and dialogs. A program's class names its parts, texts and files.
Public MustInherit Class ClockTests
    Implements IDisposable

    ' The names of a program's parts and the texts it shows and writes.
    Public Class Parts
        ''' <summary>
        ''' Combo through Reports must match the program's control and menu item names exactly,
        ''' because Part finds them with Controls.Find and Menu finds them by item Name.
        ''' </summary>
        Public Combo, List, ClockIn, ClockOut, Time, Add, Remove, Leave, About, Reports As String
        ''' <summary>
        ''' Preview, Print and Close name buttons on the report form; ListFile and ClockedInFile are
        ''' file names inside folder.
        ''' </summary>
        Public Preview, Print, Close, ListFile, ClockedInFile As String
        ''' <summary>
        ''' These are compared with what the program shows or writes: Total and Header begin lines
        ''' in an employee file, and the three captions are dialog titles.
        ''' </summary>
        Public Success, Total, Header, ExitCaption, RemoveCaption, AboutTitle As String
    End Class

    ' Each test's own data folder.
    Protected ReadOnly Data As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly names As Parts
    Private ReadOnly folder, storage As String
    ''' <summary>
    ''' Only Start sets main, so Menu, Clock and every Part lookup on main need Start to have run
    ''' first on the same test thread.
    ''' </summary>
    Private main As Form

    ' folder holds the list files and storage the employees' files, both within Data.
    Protected Sub New(names As Parts, folder As String, storage As String)
        Me.names = names
        Me.folder = Path.Combine(Data, folder)
        Me.storage = Path.Combine(Data, storage)
        ' CreateDirectory also makes any missing parents, so folder exists too whenever it is
        ' storage or one of its parents, as in both subclasses; the two writes below need that.
        Directory.CreateDirectory(Me.storage)
        ' The leading vbCrLf makes ReadAllLines give an empty first name, so the tests expect the
        ' combo's items to be "", "Alice Smith" and "Bob Jones".
        File.WriteAllText(Path.Combine(Me.folder, names.ListFile), vbCrLf & "Alice Smith" & vbCrLf & "Bob Jones" & vbCrLf)
        ' Bob Jones starts clocked in, so clock-out has a listed name to use and clock-in has a
        ' name to refuse.
        File.WriteAllText(Path.Combine(Me.folder, names.ClockedInFile), "Bob Jones" & vbCrLf)
    End Sub

    ''' <summary>
    ''' Overridable so the subclasses can undo their own setup, a setting or the working folder,
    ''' before the whole temporary tree is deleted.
    ''' </summary>
    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(Data, True)
    End Sub

    ' The main form as the program's own start creates it.
    Protected MustOverride Function MainForm() As Form
    ''' <summary>
    ''' Gives the report form's PrintDocument, so tests can attach PrintPage handlers to it or swap
    ''' its print controller.
    ''' </summary>
    Protected MustOverride Function Document(report As Form) As PrintDocument

    ''' <summary>
    ''' Call this only inside Ui.Run: MainForm returns a default form instance, and Ui.Run gives
    ''' each test a fresh thread and so fresh instances.
    ''' </summary>
    Protected Sub Start()
        main = MainForm()
        main.Show()
    End Sub

    Protected Function Part(Of T As Control)(form As Form, name As String) As T
        ' The search also covers nested containers, and Single throws unless exactly one control
        ' has the name, so a wrong or duplicate name fails the test here.
        Return DirectCast(form.Controls.Find(name, True).Single(), T)
    End Function

    Protected Function Menu(name As String) As ToolStripItem
        Dim top = main.MainMenuStrip.Items.OfType(Of ToolStripMenuItem)()
        ' Only top-level items and one level of their drop-downs are searched, and Single needs
        ' exactly one item with that Name.
        Return top.Concat(top.SelectMany(Function(item) item.DropDownItems.OfType(Of ToolStripMenuItem)())).Single(Function(item) item.Name = name)
    End Function

    Protected Function Items(control As Control) As String()
        ' Any control that is not a ComboBox is cast to ListBox, so passing another kind throws;
        ' both item collections are read through IList.
        Dim list As IList = If(TypeOf control Is ComboBox, DirectCast(control, ComboBox).Items, CType(DirectCast(control, ListBox).Items, IList))
        Return list.Cast(Of String)().ToArray()
    End Function

    Protected Function Listed(file As String) As String()
        ' Reads the file on disk rather than a control, so the tests check what the program
        ' actually saved.
        Return IO.File.ReadAllLines(Path.Combine(folder, file))
    End Function

    Protected Function EmployeeFile(name As String) As String
        ' Follows the program's own file naming, the lowercased name plus .emp: "Alice Smith"
        ' becomes "alice smith.emp" in storage.
        Return Path.Combine(storage, LCase(name) & ".emp")
    End Function

    ' Selects a name and clicks a clock button, answering any message with OK.
    Protected Function Clock(button As String, name As String) As List(Of Form)
        ' Setting SelectedItem runs the program's selection handler before the click, as choosing
        ' from the list would.
        Part(Of ComboBox)(main, names.Combo).SelectedItem = name
        ' Only one answer is passed, so this suits clicks that show at most one message; an empty
        ' result means no message appeared.
        Return Ui.Answer(Sub() Part(Of Button)(main, button).PerformClick(), AddressOf Ui.Ok)
    End Function

    <Fact>
    Public Sub StartLoadsEmployeesAndClockedInAndTicks()
        Ui.Run(Sub()
                   Start()
                   Assert.Equal({"", "Alice Smith", "Bob Jones"}, Items(Part(Of ComboBox)(main, names.Combo)))
                   Assert.Equal({"Bob Jones"}, Items(Part(Of ListBox)(main, names.List)))
                   Assert.False(Part(Of Button)(main, names.ClockIn).Enabled)
                   Dim time = Part(Of Label)(main, names.Time)
                   ' The label gets its text only once the message loop runs, so Wait pumps it for
                   ' up to twenty seconds.
                   Ui.Wait(Function() time.Text <> "")
                   ' Comparing lengths rather than texts lets the seconds change between the
                   ' label's update and this read.
                   Assert.Equal(Now.ToLongTimeString().Length, time.Text.Length)
               End Sub)
    End Sub

    <Fact>
    Public Sub ClockInWritesTheTimeListsTheNameAndRefusesTwice()
        Ui.Run(Sub()
                   Start()
                   Dim time = Part(Of Label)(main, names.Time)
                   Assert.Empty(Clock(names.ClockIn, "Alice Smith"))
                   ' Single requires the new file to hold exactly one line, and CDate requires
                   ' that line to be a date.
                   Dim stamp = CDate(IO.File.ReadAllLines(EmployeeFile("Alice Smith")).Single())
                   ' The stamp must lie between zero and one minute before now, meaning it was
                   ' taken at the click.
                   Assert.InRange(Now - stamp, TimeSpan.Zero, TimeSpan.FromMinutes(1))
                   Assert.Equal({"Alice Smith", "Bob Jones"}, Items(Part(Of ListBox)(main, names.List)))
                   ' The on-screen list and the saved file must hold the same two names in the
                   ' same order.
                   Assert.Equal({"Alice Smith", "Bob Jones"}, Listed(names.ClockedInFile))
                   Assert.False(Part(Of Button)(main, names.ClockIn).Enabled)

                   ' The success message stays for three seconds, then the clock comes back.
                   Assert.Equal(names.Success, time.Text)
                   ' The stopwatch starts when the success text is first seen, so the 2.5 to 4.5
                   ' second window allows for the click's own time and the 20 ms polling.
                   Dim shown = Stopwatch.StartNew()
                   Ui.Wait(Function() time.Text <> names.Success)
                   Assert.InRange(shown.Elapsed.TotalSeconds, 2.5, 4.5)

                   ' Bob Jones is already clocked in, so this click must show a single box titled
                   ' Error, create no file for him and leave the saved list unchanged.
                   Dim refused = Clock(names.ClockIn, "Bob Jones")
                   Assert.Equal("Error", refused.Single().Text)
                   Assert.False(IO.File.Exists(EmployeeFile("Bob Jones")))
                   Assert.Equal({"Alice Smith", "Bob Jones"}, Listed(names.ClockedInFile))
               End Sub)
    End Sub

    <Fact>
    Public Sub ClockOutWritesTheTotalAndUnlistsTheName()
        ' A day and more in keeps its whole hours.
        IO.File.WriteAllText(EmployeeFile("Bob Jones"), CStr(Now.AddMinutes(-24 * 60 - 125)) & vbCrLf)
        Ui.Run(Sub()
                   Start()
                   Assert.Empty(Clock(names.ClockOut, "Bob Jones"))
                   Dim lines = IO.File.ReadAllLines(EmployeeFile("Bob Jones"))
                   ' The four lines are the clock-in stamp, the clock-out stamp, the total and a
                   ' rule of 47 underscores.
                   Assert.Equal(4, lines.Length)
                   Assert.InRange(Now - CDate(lines(1)), TimeSpan.Zero, TimeSpan.FromMinutes(1))
                   ' Hours do not wrap at 24: 24*60+125 is 1565 minutes, or 26:05. The seconds may
                   ' read 00 or 01, because CStr drops the fraction of a second and the click
                   ' comes a moment later.
                   Assert.Matches("^" & names.Total & "26:05:0[01]$", lines(2))
                   Assert.Equal(New String("_"c, 47), lines(3))
                   Assert.Empty(Items(Part(Of ListBox)(main, names.List)))
                   ' Clock-out removes the name from the saved file as well as from the on-screen
                   ' list.
                   Assert.Empty(Listed(names.ClockedInFile))

                   ' Clocking out a name that is not clocked in writes nothing.
                   Assert.Empty(Clock(names.ClockOut, "Alice Smith"))
                   ' Alice had no file before, so no file now shows that nothing was written.
                   Assert.False(IO.File.Exists(EmployeeFile("Alice Smith")))
               End Sub)
    End Sub

    <Fact>
    Public Sub AddAppendsTheNameAndStartsItsFile()
        Ui.Run(Sub()
                   Start()
                   ' A name chosen before the dialog is gone once the list is read again, and so are the buttons.
                   Part(Of ComboBox)(main, names.Combo).SelectedItem = "Alice Smith"
                   ' The dialog is gone when Answer returns, so the button's state must be
                   ' captured from inside the answer.
                   Dim shortName As Boolean
                   Ui.Answer(Sub() Menu(names.Add).PerformClick(),
                             Sub(dialog)
                                 Dim name = dialog.Controls.OfType(Of TextBox)().Single()
                                 name.Text = "Caro"
                                 ' Four letters must leave the accept button off; the add dialog
                                 ' turns it on from five letters.
                                 shortName = DirectCast(dialog.AcceptButton, Button).Enabled
                                 name.Text = "Carol King"
                                 ' Clicks the AcceptButton, which writes the employee file and the
                                 ' list, then closes the dialog with OK.
                                 Accept(dialog)
                             End Sub)
                   Assert.False(shortName)
                   Assert.Contains("Carol King", Items(Part(Of ComboBox)(main, names.Combo)))
                   Assert.False(Part(Of Button)(main, names.ClockIn).Enabled)
                   ' The new name is appended at the end of the list file, not sorted into it.
                   Assert.Equal("Carol King", Listed(names.ListFile).Last())
                   ' The program writes the header and the rule in one WriteLine with an embedded
                   ' vbCrLf, so the file reads back as two lines.
                   Assert.Equal({names.Header & "Carol King", New String("_"c, 47)}, IO.File.ReadAllLines(EmployeeFile("Carol King")))

                   ' Cancel adds nothing.
                   Ui.Answer(Sub() Menu(names.Add).PerformClick(),
                             Sub(dialog)
                                 dialog.Controls.OfType(Of TextBox)().Single().Text = "David Lee"
                                 ' Cancel closes the dialog before anything is written, so neither
                                 ' the list nor a file changes.
                                 DirectCast(dialog.CancelButton, Button).PerformClick()
                             End Sub)
                   Assert.DoesNotContain("David Lee", Items(Part(Of ComboBox)(main, names.Combo)))
                   Assert.False(IO.File.Exists(EmployeeFile("David Lee")))
               End Sub)
    End Sub

    <Fact>
    Public Sub RemoveShowsItsMessage()
        Ui.Run(Sub()
                   Start()
                   ' Only the title of the single message is checked here.
                   Dim shown = Ui.Answer(Sub() Menu(names.Remove).PerformClick(), AddressOf Ui.Ok)
                   Assert.Equal(names.RemoveCaption, shown.Single().Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub ExitAsksAndClosesOnYes()
        Ui.Run(Sub()
                   Start()
                   Dim asked = Ui.Answer(Sub() Menu(names.Leave).PerformClick(), AddressOf Ui.No)
                   Assert.Equal(names.ExitCaption, asked.Single().Text)
                   ' Answering No must leave the main form showing; the same menu answered Yes
                   ' must then hide it.
                   Assert.True(main.Visible)
                   Ui.Answer(Sub() Menu(names.Leave).PerformClick(), AddressOf Ui.Yes)
                   Assert.False(main.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub AboutShowsTitleAndVersionAndCloses()
        Ui.Run(Sub()
                   Start()
                   Dim about = Ui.Answer(Sub() Menu(names.About).PerformClick(),
                                         AddressOf Accept).Single()
                   Assert.Equal(names.AboutTitle, about.Text)
                   Assert.Contains(" 1.0.0.0", String.Join(" ", about.Controls.Cast(Of Control)().Select(Function(c) c.Text)))
                   ' A form closed after ShowDialog is hidden, not disposed, so Visible false
                   ' shows that OK closed it.
                   Assert.False(about.Visible)
               End Sub)
    End Sub

    ' Opens the reports, chooses Bob Jones and runs job on the report form, then leaves it.
    ' Returns the dialogs that opened, the report form first.
    Private Function Reports(job As Action(Of Form), ParamArray answers() As Action(Of Form)) As List(Of Form)
        ' Filled on the test's UI thread and read here only after Run has joined that thread.
        Dim shown As List(Of Form) = Nothing
        Ui.Run(Sub()
                   Start()
                   ' This first answer goes to the report form, because it is the first modal
                   ' dialog the Reports menu opens.
                   Dim leaves = New Action(Of Form)(
                       Sub(report)
                           ' Choosing the name loads Bob Jones's file into the report and enables
                           ' its buttons before job runs.
                           report.Controls.OfType(Of ComboBox)().Single().SelectedItem = "Bob Jones"
                           job(report)
                           ' Closing from inside the answer ends the report's ShowDialog, which
                           ' lets the menu click and Answer return.
                           Part(Of Button)(report, names.Close).PerformClick()
                       End Sub)
                   ' Dialogs that job opens, such as the preview or the print dialog, take the
                   ' later answers in the order they appear.
                   shown = Ui.Answer(Sub() Menu(names.Reports).PerformClick(), {leaves}.Concat(answers).ToArray())
                   Assert.False(shown.First().Visible)
               End Sub)
        Return shown
    End Function

    ' Records, page by page, whether the report's document said more pages follow.
    Private Function Pages(report As Form) As List(Of Boolean)
        Dim more As New List(Of Boolean)
        ' The program's own PrintPage handler was wired earlier, so this one runs after it and
        ' reads the HasMorePages value it set.
        AddHandler Document(report).PrintPage, Sub(sender, e) more.Add(e.HasMorePages)
        ' The list is live and grows only while pages print, so callers wait on its count.
        Return more
    End Function

    Protected Shared Sub Accept(dialog As Form)
        ' Throws if the dialog has no AcceptButton.
        DirectCast(dialog.AcceptButton, Button).PerformClick()
    End Sub

    <Fact>
    Public Sub ChoosingAnEmployeeShowsTheReport()
        ' The text ends with vbCrLf, so the text box's Lines ends with an empty entry.
        IO.File.WriteAllText(EmployeeFile("Bob Jones"), names.Header & "Bob Jones" & vbCrLf & "line two" & vbCrLf)
        Reports(Sub(report)
                   Assert.Equal({names.Header & "Bob Jones", "line two", ""}, report.Controls.OfType(Of RichTextBox)().Single().Lines)
                   Assert.True(Part(Of Button)(report, names.Preview).Enabled)
                   Assert.True(Part(Of Button)(report, names.Print).Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub PreviewShowsTheReport()
        IO.File.WriteAllText(EmployeeFile("Bob Jones"), names.Header & "Bob Jones" & vbCrLf)
        Dim more As List(Of Boolean) = Nothing
        ' PreviewPrintController keeps each printed page as an image instead of sending it to a
        ' printer.
        Dim printer As New PreviewPrintController
        Dim shown = Reports(Sub(report)
                                more = Pages(report)
                                Part(Of Button)(report, names.Preview).PerformClick()
                            End Sub,
                           Sub(preview)
                               ' Waits until the preview's own rendering has run PrintPage at
                               ' least once.
                               Ui.Wait(Function() more.Count > 0)
                               ' The preview's print button prints its document again, as this does.
                               Dim document = DirectCast(preview, PrintPreviewDialog).Document
                               document.PrintController = printer
                               ' Print raises BeginPrint again, which gives the reader a fresh
                               ' copy of the report, so this second pass still has the line to
                               ' draw.
                               document.Print()
                               preview.Close()
                           End Sub)
        ' shown(0) is the report form and shown(1) the dialog its preview button opened.
        Assert.IsType(Of PrintPreviewDialog)(shown(1))
        ' Two passes of one page each, the preview and then this print, so two False values.
        Assert.Equal({False, False}, more)
        ' One report line must show as exactly one band of ink on the single captured page.
        Assert.Equal(1, TextRows(DirectCast(printer.GetPreviewPageInfo().Single().Image, Bitmap)))
    End Sub

    <Fact>
    Public Sub PrintAfterAPreviewSendsTheReportToThePrinter()
        IO.File.WriteAllText(EmployeeFile("Bob Jones"), names.Header & "Bob Jones" & vbCrLf)
        ' The README's printer, CUPS-PDF, writes each job as a PDF into the user's PDF folder.
        Dim pdfs = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        ' Counts the files in the PDF folder, or zero if it does not exist, to tell when a new
        ' print job has arrived.
        Dim count = Function() If(Directory.Exists(pdfs), Directory.GetFiles(pdfs).Length, 0)
        Dim before = count()
        Dim more As List(Of Boolean) = Nothing
        Reports(Sub(report)
                    more = Pages(report)
                    Part(Of Button)(report, names.Preview).PerformClick()
                    ' Cleared so that only the real print's pages are recorded.
                    more.Clear()
                    Part(Of Button)(report, names.Print).PerformClick()
                End Sub,
                Sub(preview)
                    Ui.Wait(Function() more.Count > 0)
                    preview.Close()
                End Sub, AddressOf Accept)
        Assert.Equal({False}, more)
        ' Waits for a new file to appear, then checks that exactly one was added.
        Ui.Wait(Function() count() > before)
        Assert.Equal(before + 1, count())
    End Sub

    <Fact>
    Public Sub PrintBreaksPagesWithoutLosingOrRepeatingLines()
        ' 150 lines span more than two pages at the report's font.
        IO.File.WriteAllLines(EmployeeFile("Bob Jones"), Enumerable.Range(1, 150).Select(Function(n) "LINE " & n))
        Dim printer As New PreviewPrintController
        Dim more As List(Of Boolean) = Nothing
        Reports(Sub(report)
                    more = Pages(report)
                    ' Swapping in the preview controller makes the Print button render pages to
                    ' images instead of to a printer.
                    Document(report).PrintController = printer
                    ' This click opens the print dialog, and Accept answers it with OK.
                    Part(Of Button)(report, names.Print).PerformClick()
                End Sub, AddressOf Accept)
        Dim lines = printer.GetPreviewPageInfo().Select(Function(page) TextRows(DirectCast(page.Image, Bitmap))).ToArray()
        Assert.True(lines.Length > 2)
        ' The page totals must add up to 150, so a line lost or printed twice at a page break
        ' changes the sum.
        Assert.Equal(150, lines.Sum())
        ' Every page but the last must report that more pages follow.
        Assert.Equal(Enumerable.Repeat(True, lines.Length - 1).Concat({False}), more)
    End Sub

    ' Counts the lines of text on a printed page: the runs of rows with dark pixels.
    Private Shared Function TextRows(page As Bitmap) As Integer
        Dim count = 0, inked = False
        For y = 0 To page.Height - 1
            Dim row = y
            ' Only the left third of each row is scanned, since the report is drawn from the left
            ' margin. A pixel counts as ink when it is mostly opaque and below half brightness.
            Dim dark = Enumerable.Range(0, page.Width \ 3).Select(Function(x) page.GetPixel(x, row)).Any(Function(c) c.A > 127 AndAlso c.GetBrightness() < 0.5)
            ' Counts each change from blank rows to inked rows, so rows blank, dark, dark, blank,
            ' dark give 2 lines.
            If dark AndAlso Not inked Then count += 1
            inked = dark
        Next
        Return count
    End Function
End Class
