Imports System.Drawing.Printing
Imports RelogioDePonto

' RelogioDePonto with its data folder pointed at a temporary folder through its setting.
Public Class RelogioDePontoTests
    Inherits ClockTests

    Public Sub New()
        MyBase.New(New Parts With {
            .Combo = "cbofuncionarios", .List = "lbRegistros", .ClockIn = "btnRegistroEntrada", .ClockOut = "btnRegistroSaida",
            .Time = "lblTempo", .Add = "mnuAdicionar", .Remove = "mnuRemover", .Leave = "mnuSair", .About = "mnuSobre",
            .Reports = "RelatoriosMenu", .Preview = "btnVisualizar", .Print = "btnImprimir", .Close = "btnSair",
            .ListFile = "listaEmpregados.emp", .ClockedInFile = "registroEntrada.emp",
            .Success = "Sucesso !", .Total = "Tempo Total:   ", .Header = "Funcionário :  ",
            .ExitCaption = "Sair do Relógio de Ponto ?", .RemoveCaption = "Remover Funcionário", .AboutTitle = "Sobre RelogioDePonto"},
            "", "")
        Settings.localArquivoDados = Data
    End Sub

    Private Shared ReadOnly Property Settings As Global.RelogioDePonto.My.MySettings
        Get
            Return Global.RelogioDePonto.My.MySettings.Default
        End Get
    End Property

    Public Overrides Sub Dispose()
        Settings.localArquivoDados = ""
        MyBase.Dispose()
    End Sub

    Protected Overrides Function MainForm() As Form
        Return Global.RelogioDePonto.My.MyProject.Forms.Menu
    End Function

    Protected Overrides Function Document(report As Form) As PrintDocument
        Return DirectCast(report, ExibeRelatorios).PrintDocument1
    End Function

    ' Types folder into Configurar and clicks Alterar, then answers with OK the messages that the
    ' main window shows as it loads that folder. Returns the folder that Configurar showed.
    Private Function Configure(folder As String, ByRef messages As List(Of Form)) As String
        Dim shown As String = Nothing
        messages = Ui.Answer(Sub() Menu("mnuConfigurar").PerformClick(),
                             Sub(dialog)
                                 Dim configurar = DirectCast(dialog, frmConfigurar)
                                 shown = configurar.txtLocalArquivosDados.Text
                                 configurar.txtLocalArquivosDados.Text = folder
                                 configurar.btnAlterar.PerformClick()
                                 configurar.btnSair.PerformClick()
                             End Sub, AddressOf Ui.Ok).Skip(1).ToList()
        Return shown
    End Function

    <Fact>
    Public Sub ConfigurarMovesTheDataFolderAndBackToTheDefault()
        Dim other = Path.Combine(Data, "other")
        Directory.CreateDirectory(other)
        Ui.Run(Sub()
                   Start()
                   Dim messages As List(Of Form) = Nothing
                   Assert.Equal(Data, Configure(other, messages))
                   ' A new folder is readied as at a first start, with no one registered.
                   Assert.Empty(messages)
                   Assert.Equal({""}, Items(Part(Of ComboBox)(MainForm(), "cbofuncionarios")))
                   Assert.Empty(Items(Part(Of ListBox)(MainForm(), "lbRegistros")))
                   Ui.Answer(Sub() Menu("mnuAdicionar").PerformClick(),
                             Sub(dialog)
                                 dialog.Controls.OfType(Of TextBox)().Single().Text = "Carla Souza"
                                 Accept(dialog)
                             End Sub)
                   Assert.Empty(Clock("btnRegistroEntrada", "Carla Souza"))
                   Assert.Single(File.ReadAllLines(Path.Combine(other, "carla souza.emp")), Function(line) IsDate(line))
                   Assert.Equal({"Carla Souza"}, File.ReadAllLines(Path.Combine(other, "registroEntrada.emp")))

                   ' Back in the first folder, its names and registered list come back.
                   Assert.Equal(other, Configure(Data, messages))
                   Assert.Empty(messages)
                   Assert.Equal({"", "Alice Smith", "Bob Jones"}, Items(Part(Of ComboBox)(MainForm(), "cbofuncionarios")))
                   Assert.Equal({"Bob Jones"}, Items(Part(Of ListBox)(MainForm(), "lbRegistros")))

                   ' With the box empty, Alterar goes back to the default folder.
                   Assert.Equal(Data, Configure("", messages))
                   Assert.Equal(Application.LocalUserAppDataPath & Path.DirectorySeparatorChar, ModuloGlobal.LocalArquivosDados)
                   ' Loading it made a list there, in the test host's own folder.
                   File.Delete(ModuloGlobal.LocalArquivosDados & "listaEmpregados.emp")
               End Sub)
    End Sub

    <Fact>
    Public Sub EntradaAndSaidaMatchTheWholeName()
        File.WriteAllText(Path.Combine(Data, "registroEntrada.emp"), "Alice Smithson" & vbCrLf)
        Ui.Run(Sub()
                   Start()
                   ' Alice Smith is not in, though a listed name holds hers: SAÍDA writes nothing.
                   Assert.Empty(Clock("btnRegistroSaida", "Alice Smith"))
                   Assert.False(File.Exists(EmployeeFile("Alice Smith")))
                   Assert.Empty(Clock("btnRegistroEntrada", "Alice Smith"))
                   Assert.Equal({"Alice Smith", "Alice Smithson"}, File.ReadAllLines(Path.Combine(Data, "registroEntrada.emp")))
               End Sub)
    End Sub
End Class
