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

    ' Types folder into Configurar and clicks Alterar. Returns the folder that Configurar showed.
    Private Function Configure(folder As String) As String
        Dim shown As String = Nothing
        Ui.Answer(Sub() Menu("mnuConfigurar").PerformClick(),
                  Sub(dialog)
                      Dim configurar = DirectCast(dialog, frmConfigurar)
                      shown = configurar.txtLocalArquivosDados.Text
                      configurar.txtLocalArquivosDados.Text = folder
                      configurar.btnAlterar.PerformClick()
                      configurar.btnSair.PerformClick()
                  End Sub)
        Return shown
    End Function

    <Fact>
    Public Sub ConfigurarMovesTheDataFolderAndBackToTheDefault()
        Dim other = Path.Combine(Data, "other")
        Directory.CreateDirectory(other)
        Ui.Run(Sub()
                   Start()
                   Assert.Equal(Data, Configure(other))
                   Assert.Empty(Clock("btnRegistroEntrada", "Alice Smith"))
                   Assert.True(File.Exists(Path.Combine(other, "alice smith.emp")))
                   Assert.Equal({"Alice Smith", "Bob Jones"}, File.ReadAllLines(Path.Combine(other, "registroEntrada.emp")))
                   Assert.False(File.Exists(EmployeeFile("Alice Smith")))

                   ' With the box empty, Alterar goes back to the default folder.
                   Assert.Equal(other, Configure(""))
                   Assert.Equal(Application.LocalUserAppDataPath & Path.DirectorySeparatorChar, ModuloGlobal.LocalArquivosDados)
               End Sub)
    End Sub

    <Fact>
    Public Sub EntradaRefusesANameThatAListedNameContains()
        File.WriteAllText(Path.Combine(Data, "registroEntrada.emp"), "Alice Smithson" & vbCrLf)
        Ui.Run(Sub()
                   Start()
                   Assert.Equal("Error", Clock("btnRegistroEntrada", "Alice Smith").Single().Text)
                   Assert.False(File.Exists(EmployeeFile("Alice Smith")))
               End Sub)
    End Sub
End Class
