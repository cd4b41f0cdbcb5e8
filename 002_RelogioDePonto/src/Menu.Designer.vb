<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Menu
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Menu))
        Me.timerDataHora = New System.Windows.Forms.Timer(Me.components)
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.menuItems = New System.Windows.Forms.MenuStrip()
        Me.ArquivoMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuConfigurar = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuSair = New System.Windows.Forms.ToolStripMenuItem()
        Me.FuncionariosMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAdicionar = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRemover = New System.Windows.Forms.ToolStripMenuItem()
        Me.RelatoriosMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.AjudaMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSobre = New System.Windows.Forms.ToolStripMenuItem()
        Me.cbofuncionarios = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnRegistroEntrada = New System.Windows.Forms.Button()
        Me.btnRegistroSaida = New System.Windows.Forms.Button()
        Me.lblTempo = New System.Windows.Forms.Label()
        Me.lblData = New System.Windows.Forms.Label()
        Me.timerLabel = New System.Windows.Forms.Timer(Me.components)
        Me.lbRegistros = New System.Windows.Forms.ListBox()
        Me.Label2 = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.menuItems.SuspendLayout()
        Me.SuspendLayout()
        '
        'timerDataHora
        '
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = My.Resources.Resources.timeclock
        Me.PictureBox1.Location = New System.Drawing.Point(14, 48)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(243, 316)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'menuItems
        '
        Me.menuItems.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.menuItems.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ArquivoMenu, Me.FuncionariosMenu, Me.RelatoriosMenu, Me.AjudaMenu})
        Me.menuItems.Location = New System.Drawing.Point(0, 0)
        Me.menuItems.Name = "menuItems"
        Me.menuItems.Padding = New System.Windows.Forms.Padding(7, 3, 0, 3)
        Me.menuItems.Size = New System.Drawing.Size(961, 27)
        Me.menuItems.TabIndex = 1
        Me.menuItems.Text = "MenuStrip1"
        '
        'ArquivoMenu
        '
        Me.ArquivoMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuConfigurar, Me.ToolStripMenuItem2, Me.mnuSair})
        Me.ArquivoMenu.Name = "ArquivoMenu"
        Me.ArquivoMenu.Size = New System.Drawing.Size(65, 21)
        Me.ArquivoMenu.Text = "&Arquivo"
        '
        'mnuConfigurar
        '
        Me.mnuConfigurar.Name = "mnuConfigurar"
        Me.mnuConfigurar.Size = New System.Drawing.Size(152, 22)
        Me.mnuConfigurar.Text = "&Configurar"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(149, 6)
        '
        'mnuSair
        '
        Me.mnuSair.Name = "mnuSair"
        Me.mnuSair.Size = New System.Drawing.Size(152, 22)
        Me.mnuSair.Text = "&Sair"
        '
        'FuncionariosMenu
        '
        Me.FuncionariosMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAdicionar, Me.mnuRemover})
        Me.FuncionariosMenu.Name = "FuncionariosMenu"
        Me.FuncionariosMenu.Size = New System.Drawing.Size(93, 21)
        Me.FuncionariosMenu.Text = "Funcionários"
        '
        'mnuAdicionar
        '
        Me.mnuAdicionar.Name = "mnuAdicionar"
        Me.mnuAdicionar.Size = New System.Drawing.Size(131, 22)
        Me.mnuAdicionar.Text = "&Adicionar"
        '
        'mnuRemover
        '
        Me.mnuRemover.Name = "mnuRemover"
        Me.mnuRemover.Size = New System.Drawing.Size(131, 22)
        Me.mnuRemover.Text = "&Remover"
        '
        'RelatoriosMenu
        '
        Me.RelatoriosMenu.Name = "RelatoriosMenu"
        Me.RelatoriosMenu.Size = New System.Drawing.Size(79, 21)
        Me.RelatoriosMenu.Text = "Relatórios"
        '
        'AjudaMenu
        '
        Me.AjudaMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSobre})
        Me.AjudaMenu.Name = "AjudaMenu"
        Me.AjudaMenu.Size = New System.Drawing.Size(53, 21)
        Me.AjudaMenu.Text = "Ajuda"
        '
        'mnuSobre
        '
        Me.mnuSobre.Name = "mnuSobre"
        Me.mnuSobre.Size = New System.Drawing.Size(111, 22)
        Me.mnuSobre.Text = "Sobre"
        '
        'cbofuncionarios
        '
        Me.cbofuncionarios.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cbofuncionarios.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbofuncionarios.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbofuncionarios.FormattingEnabled = True
        Me.cbofuncionarios.Location = New System.Drawing.Point(280, 82)
        Me.cbofuncionarios.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cbofuncionarios.Name = "cbofuncionarios"
        Me.cbofuncionarios.Size = New System.Drawing.Size(361, 30)
        Me.cbofuncionarios.Sorted = True
        Me.cbofuncionarios.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(276, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(365, 29)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Selecione o nome :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btnRegistroEntrada
        '
        Me.btnRegistroEntrada.BackColor = System.Drawing.Color.Cyan
        Me.btnRegistroEntrada.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRegistroEntrada.ForeColor = System.Drawing.Color.Navy
        Me.btnRegistroEntrada.Location = New System.Drawing.Point(280, 140)
        Me.btnRegistroEntrada.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnRegistroEntrada.Name = "btnRegistroEntrada"
        Me.btnRegistroEntrada.Size = New System.Drawing.Size(173, 90)
        Me.btnRegistroEntrada.TabIndex = 4
        Me.btnRegistroEntrada.Text = "Registrar ENTRADA"
        Me.btnRegistroEntrada.UseVisualStyleBackColor = False
        '
        'btnRegistroSaida
        '
        Me.btnRegistroSaida.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnRegistroSaida.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRegistroSaida.ForeColor = System.Drawing.Color.Navy
        Me.btnRegistroSaida.Location = New System.Drawing.Point(469, 140)
        Me.btnRegistroSaida.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnRegistroSaida.Name = "btnRegistroSaida"
        Me.btnRegistroSaida.Size = New System.Drawing.Size(173, 90)
        Me.btnRegistroSaida.TabIndex = 5
        Me.btnRegistroSaida.Text = "Registrar SAÌDA"
        Me.btnRegistroSaida.UseVisualStyleBackColor = False
        '
        'lblTempo
        '
        Me.lblTempo.BackColor = System.Drawing.Color.Transparent
        Me.lblTempo.Font = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempo.ForeColor = System.Drawing.Color.White
        Me.lblTempo.Location = New System.Drawing.Point(276, 254)
        Me.lblTempo.Name = "lblTempo"
        Me.lblTempo.Size = New System.Drawing.Size(365, 77)
        Me.lblTempo.TabIndex = 6
        Me.lblTempo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblData
        '
        Me.lblData.BackColor = System.Drawing.Color.Transparent
        Me.lblData.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblData.ForeColor = System.Drawing.Color.White
        Me.lblData.Location = New System.Drawing.Point(276, 331)
        Me.lblData.Name = "lblData"
        Me.lblData.Size = New System.Drawing.Size(365, 34)
        Me.lblData.TabIndex = 7
        Me.lblData.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'timerLabel
        '
        Me.timerLabel.Interval = 3000
        '
        'lbRegistros
        '
        Me.lbRegistros.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbRegistros.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRegistros.FormattingEnabled = True
        Me.lbRegistros.ItemHeight = 16
        Me.lbRegistros.Location = New System.Drawing.Point(672, 82)
        Me.lbRegistros.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lbRegistros.Name = "lbRegistros"
        Me.lbRegistros.SelectionMode = System.Windows.Forms.SelectionMode.None
        Me.lbRegistros.Size = New System.Drawing.Size(277, 292)
        Me.lbRegistros.Sorted = True
        Me.lbRegistros.TabIndex = 8
        Me.lbRegistros.TabStop = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(668, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(226, 29)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Empregados Registrados em :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Menu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.bckgrnd1
        Me.ClientSize = New System.Drawing.Size(961, 394)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lbRegistros)
        Me.Controls.Add(Me.lblData)
        Me.Controls.Add(Me.lblTempo)
        Me.Controls.Add(Me.btnRegistroSaida)
        Me.Controls.Add(Me.btnRegistroEntrada)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cbofuncionarios)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.menuItems)
        Me.DataBindings.Add(New System.Windows.Forms.Binding("Location", My.MySettings.Default, "MainFormLocation", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = My.MySettings.Default.MainFormLocation
        Me.MainMenuStrip = Me.menuItems
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.Name = "Menu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Relogio De Ponto"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.menuItems.ResumeLayout(False)
        Me.menuItems.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents timerDataHora As System.Windows.Forms.Timer
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents menuItems As System.Windows.Forms.MenuStrip
    Friend WithEvents ArquivoMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuConfigurar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cbofuncionarios As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnRegistroEntrada As System.Windows.Forms.Button
    Friend WithEvents btnRegistroSaida As System.Windows.Forms.Button
    Friend WithEvents lblTempo As System.Windows.Forms.Label
    Friend WithEvents lblData As System.Windows.Forms.Label
    Friend WithEvents timerLabel As System.Windows.Forms.Timer
    Friend WithEvents FuncionariosMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAdicionar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRemover As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RelatoriosMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AjudaMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSobre As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lbRegistros As System.Windows.Forms.ListBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuSair As System.Windows.Forms.ToolStripMenuItem

End Class
