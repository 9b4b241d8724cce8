Partial Friend Class sCadFunc
	Inherits VBLibrary.VB6Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
      Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(sCadFunc))
      Me.cmdImprime = New VBLibrary.VB6CommandButton
      Me.PL1 = New CRPLst80.PL
      Me.cmdOper_002 = New VBLibrary.VB6CommandButton
      Me.cmdOper_001 = New VBLibrary.VB6CommandButton
      Me.cmdOper_000 = New VBLibrary.VB6CommandButton
      Me.SSTab1 = New VBLibrary.VB6SSTab
      Me.SSTab1_TabPage0 = New System.Windows.Forms.TabPage
      Me.Frame3 = New VBLibrary.VB6Frame
      Me.txCampo_040 = New VBLibrary.VB6TextBox
      Me.cmdPlist_029 = New VBLibrary.VB6CommandButton
      Me.txCampo_039 = New VBLibrary.VB6TextBox
      Me.cmdPlist_028 = New VBLibrary.VB6CommandButton
      Me.txCampo_038 = New VBLibrary.VB6TextBox
      Me.Label23 = New VBLibrary.VB6Label
      Me.Label22 = New VBLibrary.VB6Label
      Me.Label1 = New VBLibrary.VB6Label
      Me.cmdPlist_007 = New VBLibrary.VB6CommandButton
      Me.cmdPlist_006 = New VBLibrary.VB6CommandButton
      Me.cmdPlist_005 = New VBLibrary.VB6CommandButton
      Me.cmdPlist_004 = New VBLibrary.VB6CommandButton
      Me.cmdPlist_003 = New VBLibrary.VB6CommandButton
      Me.cmdPlist_002 = New VBLibrary.VB6CommandButton
      Me.cmdPlist_001 = New VBLibrary.VB6CommandButton
      Me.txCampo_003 = New VBLibrary.VB6TextBox
      Me.txCampo_004 = New VBLibrary.VB6TextBox
      Me.txCampo_006 = New VBLibrary.VB6TextBox
      Me.txCampo_001 = New VBLibrary.VB6TextBox
      Me.txCampo_002 = New VBLibrary.VB6TextBox
      Me.txCampo_007 = New VBLibrary.VB6TextBox
      Me.txCampo_005 = New VBLibrary.VB6TextBox
      Me.txeCampo_002 = New VBLibrary.VB6MaskEdBox
      Me.txeCampo_001 = New VBLibrary.VB6MaskEdBox
      Me.txeCampo_000 = New VBLibrary.VB6MaskEdBox
      Me.lblBanco = New VBLibrary.VB6Label
      Me.lblMaoObra = New VBLibrary.VB6Label
      Me.lblCdGrps = New VBLibrary.VB6Label
      Me.lblCdReceb = New VBLibrary.VB6Label
      Me.lblTpSal = New VBLibrary.VB6Label
      Me.lblMotivo = New VBLibrary.VB6Label
      Me.lblTpContr = New VBLibrary.VB6Label
      Me.Label6 = New VBLibrary.VB6Label
      Me.Label7 = New VBLibrary.VB6Label
      Me.Label10 = New VBLibrary.VB6Label
      Me.Label11 = New VBLibrary.VB6Label
      Me.Label12 = New VBLibrary.VB6Label
      Me.Label13 = New VBLibrary.VB6Label
      Me.Label14 = New VBLibrary.VB6Label
      Me.Label3 = New VBLibrary.VB6Label
      Me.Label5 = New VBLibrary.VB6Label
      Me.Label15 = New VBLibrary.VB6Label
      Me.SSTab1_TabPage1 = New System.Windows.Forms.TabPage
      Me.txCampo_000 = New VBLibrary.VB6TextBox
      Me.cmdPlist_000 = New VBLibrary.VB6CommandButton
      Me.CRMATR1 = New CRSelMat80.CRMATR
      Me.Label54 = New VBLibrary.VB6Label
      Me.Label8 = New VBLibrary.VB6Label
      Me.lblLotac = New VBLibrary.VB6Label
      Me.SSTab1_TabPage2 = New System.Windows.Forms.TabPage
      Me.frEmprGer = New VBLibrary.VB6Frame
      Me.cmdPlist_011 = New VBLibrary.VB6CommandButton
      Me.cmdPlist_010 = New VBLibrary.VB6CommandButton
      Me.txCampo_010 = New VBLibrary.VB6TextBox
      Me.txCampo_011 = New VBLibrary.VB6TextBox
      Me.txCampo_008 = New VBLibrary.VB6TextBox
      Me.txCampo_013 = New VBLibrary.VB6TextBox
      Me.txeCampo_003 = New VBLibrary.VB6MaskEdBox
      Me.txeCampo_004 = New VBLibrary.VB6MaskEdBox
      Me.lblHorar = New VBLibrary.VB6Label
      Me.lblSind = New VBLibrary.VB6Label
      Me.Label16 = New VBLibrary.VB6Label
      Me.Label19 = New VBLibrary.VB6Label
      Me.Label20 = New VBLibrary.VB6Label
      Me.Label21 = New VBLibrary.VB6Label
      Me.Label24 = New VBLibrary.VB6Label
      Me.Label25 = New VBLibrary.VB6Label
      Me.frEmprEsp = New VBLibrary.VB6Frame
      Me.cmdPlist_012 = New VBLibrary.VB6CommandButton
      Me.Frame1 = New VBLibrary.VB6Frame
      Me.cmdPlist_027 = New VBLibrary.VB6CommandButton
      Me.chkOpc_000 = New VBLibrary.VB6CheckBox
      Me.txCampo_012 = New VBLibrary.VB6TextBox
      Me.Label26 = New VBLibrary.VB6Label
      Me.txCampo_009 = New VBLibrary.VB6TextBox
      Me.txCampo_014 = New VBLibrary.VB6TextBox
      Me.txCampo_041 = New VBLibrary.VB6TextBox
      Me.lblTpBenef = New VBLibrary.VB6Label
      Me.Label2 = New VBLibrary.VB6Label
      Me.Label49 = New VBLibrary.VB6Label
      Me.Label51 = New VBLibrary.VB6Label
      Me.SSTab1_TabPage3 = New System.Windows.Forms.TabPage
      Me.frHistSal = New VBLibrary.VB6Frame
      Me.cmdPlist_015 = New VBLibrary.VB6CommandButton
      Me.txCampo_022 = New VBLibrary.VB6TextBox
      Me.lblHistAdm = New VBLibrary.VB6Label
      Me.Label38 = New VBLibrary.VB6Label
      Me.frTabSalarial = New VBLibrary.VB6Frame
      Me.frNiveis = New VBLibrary.VB6Frame
      Me.cbNiveis = New VBLibrary.VB6ComboBox
      Me.Label45 = New VBLibrary.VB6Label
      Me.lblTabSalNome = New VBLibrary.VB6Label
      Me.lblTabSal = New VBLibrary.VB6Label
      Me.lblTabSalVig = New VBLibrary.VB6Label
      Me.frCargo = New VBLibrary.VB6Frame
      Me.txCampo_021 = New VBLibrary.VB6TextBox
      Me.cmdPlist_014 = New VBLibrary.VB6CommandButton
      Me.txCampo_016 = New VBLibrary.VB6TextBox
      Me.Label17 = New VBLibrary.VB6Label
      Me.lblGrupo = New VBLibrary.VB6Label
      Me.Label57 = New VBLibrary.VB6Label
      Me.Label56 = New VBLibrary.VB6Label
      Me.lblClasse = New VBLibrary.VB6Label
      Me.Label55 = New VBLibrary.VB6Label
      Me.lblNivel = New VBLibrary.VB6Label
      Me.lblCargo = New VBLibrary.VB6Label
      Me.Label18 = New VBLibrary.VB6Label
      Me.frGratif = New VBLibrary.VB6Frame
      Me.cbGratif = New VBLibrary.VB6ComboBox
      Me.SSTab1_TabPage4 = New System.Windows.Forms.TabPage
      Me.grCot = New VBLibrary.VB6MSFlexGrid
      Me.cmdExclui = New VBLibrary.VB6CommandButton
      Me.cmdInclui = New VBLibrary.VB6CommandButton
      Me.cmdCancel = New VBLibrary.VB6CommandButton
      Me.Label4 = New VBLibrary.VB6Label
      Me.SSTab1_TabPage5 = New System.Windows.Forms.TabPage
      Me.lblRacaCor = New VBLibrary.VB6Label
      Me.Label53 = New VBLibrary.VB6Label
      Me.Label33 = New VBLibrary.VB6Label
      Me.Label32 = New VBLibrary.VB6Label
      Me.Label31 = New VBLibrary.VB6Label
      Me.Label30 = New VBLibrary.VB6Label
      Me.Label29 = New VBLibrary.VB6Label
      Me.Label28 = New VBLibrary.VB6Label
      Me.lblTpAdmRAIS = New VBLibrary.VB6Label
      Me.lblTpSalRAIS = New VBLibrary.VB6Label
      Me.lblVinculo = New VBLibrary.VB6Label
      Me.cmdPlist_008 = New VBLibrary.VB6CommandButton
      Me.txCampo_043 = New VBLibrary.VB6TextBox
      Me.txCampo_025 = New VBLibrary.VB6TextBox
      Me.txCampo_024 = New VBLibrary.VB6TextBox
      Me.txCampo_023 = New VBLibrary.VB6TextBox
      Me.txCampo_027 = New VBLibrary.VB6TextBox
      Me.txCampo_026 = New VBLibrary.VB6TextBox
      Me.txCampo_028 = New VBLibrary.VB6TextBox
      Me.chkOpc_003 = New VBLibrary.VB6CheckBox
      Me.Frame6 = New VBLibrary.VB6Frame
      Me.opOpc_004 = New VBLibrary.VB6OptionButton
      Me.opOpc_003 = New VBLibrary.VB6OptionButton
      Me.opOpc_002 = New VBLibrary.VB6OptionButton
      Me.cmdPlist_016 = New VBLibrary.VB6CommandButton
      Me.cmdPlist_017 = New VBLibrary.VB6CommandButton
      Me.cmdPlist_018 = New VBLibrary.VB6CommandButton
      Me.SSTab1_TabPage6 = New System.Windows.Forms.TabPage
      Me.Label43 = New VBLibrary.VB6Label
      Me.Label37 = New VBLibrary.VB6Label
      Me.Label36 = New VBLibrary.VB6Label
      Me.Label35 = New VBLibrary.VB6Label
      Me.Label34 = New VBLibrary.VB6Label
      Me.lblTpAdmFGTS = New VBLibrary.VB6Label
      Me.lblBancoFGTS = New VBLibrary.VB6Label
      Me.lblTpAdmCAGED = New VBLibrary.VB6Label
      Me.txeCampo_006 = New VBLibrary.VB6MaskEdBox
      Me.txeCampo_005 = New VBLibrary.VB6MaskEdBox
      Me.txeCampo_008 = New VBLibrary.VB6MaskEdBox
      Me.txeCampo_007 = New VBLibrary.VB6MaskEdBox
      Me.txCampo_032 = New VBLibrary.VB6TextBox
      Me.txCampo_033 = New VBLibrary.VB6TextBox
      Me.txCampo_034 = New VBLibrary.VB6TextBox
      Me.txCampo_035 = New VBLibrary.VB6TextBox
      Me.txCampo_036 = New VBLibrary.VB6TextBox
      Me.txCampo_031 = New VBLibrary.VB6TextBox
      Me.txCampo_030 = New VBLibrary.VB6TextBox
      Me.txCampo_029 = New VBLibrary.VB6TextBox
      Me.cmdPlist_019 = New VBLibrary.VB6CommandButton
      Me.cmdPlist_020 = New VBLibrary.VB6CommandButton
      Me.cmdPlist_021 = New VBLibrary.VB6CommandButton
      Me.SSTab1_TabPage7 = New System.Windows.Forms.TabPage
      Me.txCampo_037 = New VBLibrary.VB6TextBox
      Me.SSTab1_TabPage8 = New System.Windows.Forms.TabPage
      Me.grCua = New VBLibrary.VB6MSFlexGrid
      Me.SSTab1_TabPage9 = New System.Windows.Forms.TabPage
      Me.grDepend = New VBLibrary.VB6MSFlexGrid
      Me.cmdListaBenefs = New VBLibrary.VB6CommandButton
      Me.Line1 = New VBLibrary.VB6Line
      Me.stBar = New VBLibrary.VB6StatusBar
      Me.stBar_Control = New System.Windows.Forms.StatusStrip
      Me.stBar_Panel1 = New System.Windows.Forms.ToolStripStatusLabel
      Me.stBar_Panel2 = New System.Windows.Forms.ToolStripStatusLabel
      Me.stBar_Panel3 = New System.Windows.Forms.ToolStripStatusLabel
      Me.stBar_Panel4 = New System.Windows.Forms.ToolStripStatusLabel
      Me.stBar_Panel5 = New System.Windows.Forms.ToolStripStatusLabel
      CType(Me.PL1, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.SSTab1, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.SSTab1.SuspendLayout()
      Me.SSTab1_TabPage0.SuspendLayout()
      Me.Frame3.SuspendLayout()
      Me.SSTab1_TabPage1.SuspendLayout()
      CType(Me.CRMATR1, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.SSTab1_TabPage2.SuspendLayout()
      Me.frEmprGer.SuspendLayout()
      Me.frEmprEsp.SuspendLayout()
      Me.Frame1.SuspendLayout()
      Me.SSTab1_TabPage3.SuspendLayout()
      Me.frHistSal.SuspendLayout()
      Me.frTabSalarial.SuspendLayout()
      Me.frNiveis.SuspendLayout()
      Me.frCargo.SuspendLayout()
      Me.frGratif.SuspendLayout()
      Me.SSTab1_TabPage4.SuspendLayout()
      CType(Me.grCot, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.SSTab1_TabPage5.SuspendLayout()
      Me.Frame6.SuspendLayout()
      Me.SSTab1_TabPage6.SuspendLayout()
      Me.SSTab1_TabPage7.SuspendLayout()
      Me.SSTab1_TabPage8.SuspendLayout()
      CType(Me.grCua, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.SSTab1_TabPage9.SuspendLayout()
      CType(Me.grDepend, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.Line1, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.stBar, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.stBar_Control.SuspendLayout()
      Me.SuspendLayout()
      '
      'cmdImprime
      '
      Me.cmdImprime.BackColor = System.Drawing.SystemColors.Control
      Me.cmdImprime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.cmdImprime.ForeColor = System.Drawing.SystemColors.ControlText
      Me.cmdImprime.Location = New System.Drawing.Point(328, 300)
      Me.cmdImprime.Name = "cmdImprime"
      Me.cmdImprime.Size = New System.Drawing.Size(73, 22)
      Me.cmdImprime.TabIndex = 56
      Me.cmdImprime.Text = "&Imprime"
      Me.cmdImprime.UseVisualStyleBackColor = False
      Me.cmdImprime.Visible = False
      '
      'PL1
      '
      Me.PL1.BackColor = System.Drawing.SystemColors.Control
      Me.PL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.PL1.InvisibleAtRuntime = True
      Me.PL1.KeyPreview = True
      Me.PL1.Location = New System.Drawing.Point(8, 296)
      Me.PL1.Name = "PL1"
      Me.PL1.Size = New System.Drawing.Size(22, 22)
      Me.PL1.TabIndex = 57
      '
      'cmdOper_002
      '
      Me.cmdOper_002.BackColor = System.Drawing.SystemColors.Control
      Me.cmdOper_002.Enabled = False
      Me.cmdOper_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.cmdOper_002.ForeColor = System.Drawing.SystemColors.ControlText
      Me.cmdOper_002.Location = New System.Drawing.Point(556, 300)
      Me.cmdOper_002.Name = "cmdOper_002"
      Me.cmdOper_002.Size = New System.Drawing.Size(73, 22)
      Me.cmdOper_002.TabIndex = 55
      Me.cmdOper_002.Text = "&Cancela"
      Me.cmdOper_002.UseVisualStyleBackColor = False
      '
      'cmdOper_001
      '
      Me.cmdOper_001.BackColor = System.Drawing.SystemColors.Control
      Me.cmdOper_001.Enabled = False
      Me.cmdOper_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.cmdOper_001.ForeColor = System.Drawing.SystemColors.ControlText
      Me.cmdOper_001.Location = New System.Drawing.Point(480, 300)
      Me.cmdOper_001.Name = "cmdOper_001"
      Me.cmdOper_001.Size = New System.Drawing.Size(73, 22)
      Me.cmdOper_001.TabIndex = 54
      Me.cmdOper_001.Text = "Salva"
      Me.cmdOper_001.UseVisualStyleBackColor = False
      '
      'cmdOper_000
      '
      Me.cmdOper_000.BackColor = System.Drawing.SystemColors.Control
      Me.cmdOper_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.cmdOper_000.ForeColor = System.Drawing.SystemColors.ControlText
      Me.cmdOper_000.Location = New System.Drawing.Point(404, 300)
      Me.cmdOper_000.Name = "cmdOper_000"
      Me.cmdOper_000.Size = New System.Drawing.Size(73, 22)
      Me.cmdOper_000.TabIndex = 0
      Me.cmdOper_000.Text = "&Sai"
      Me.cmdOper_000.UseVisualStyleBackColor = False
      '
      'SSTab1
      '
      Me.SSTab1.Controls.Add(Me.SSTab1_TabPage0)
      Me.SSTab1.Controls.Add(Me.SSTab1_TabPage1)
      Me.SSTab1.Controls.Add(Me.SSTab1_TabPage2)
      Me.SSTab1.Controls.Add(Me.SSTab1_TabPage3)
      Me.SSTab1.Controls.Add(Me.SSTab1_TabPage4)
      Me.SSTab1.Controls.Add(Me.SSTab1_TabPage5)
      Me.SSTab1.Controls.Add(Me.SSTab1_TabPage6)
      Me.SSTab1.Controls.Add(Me.SSTab1_TabPage7)
      Me.SSTab1.Controls.Add(Me.SSTab1_TabPage8)
      Me.SSTab1.Controls.Add(Me.SSTab1_TabPage9)
      Me.SSTab1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.SSTab1.ItemSize = New System.Drawing.Size(62, 20)
      Me.SSTab1.Location = New System.Drawing.Point(8, 28)
      Me.SSTab1.Multiline = True
      Me.SSTab1.Name = "SSTab1"
      Me.SSTab1.SelectedIndex = 0
      Me.SSTab1.ShowToolTips = True
      Me.SSTab1.Size = New System.Drawing.Size(621, 257)
      Me.SSTab1.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
      Me.SSTab1.Tab = 0
      Me.SSTab1.TabCaptionAlignment = System.Drawing.StringAlignment.Center
      Me.SSTab1.TabIndex = 35
      Me.SSTab1.TabMaxWidth = 0
      '
      'SSTab1_TabPage0
      '
      Me.SSTab1_TabPage0.BackColor = System.Drawing.SystemColors.Control
      Me.SSTab1_TabPage0.Controls.Add(Me.Frame3)
      Me.SSTab1_TabPage0.Controls.Add(Me.cmdPlist_007)
      Me.SSTab1_TabPage0.Controls.Add(Me.cmdPlist_006)
      Me.SSTab1_TabPage0.Controls.Add(Me.cmdPlist_005)
      Me.SSTab1_TabPage0.Controls.Add(Me.cmdPlist_004)
      Me.SSTab1_TabPage0.Controls.Add(Me.cmdPlist_003)
      Me.SSTab1_TabPage0.Controls.Add(Me.cmdPlist_002)
      Me.SSTab1_TabPage0.Controls.Add(Me.cmdPlist_001)
      Me.SSTab1_TabPage0.Controls.Add(Me.txCampo_003)
      Me.SSTab1_TabPage0.Controls.Add(Me.txCampo_004)
      Me.SSTab1_TabPage0.Controls.Add(Me.txCampo_006)
      Me.SSTab1_TabPage0.Controls.Add(Me.txCampo_001)
      Me.SSTab1_TabPage0.Controls.Add(Me.txCampo_002)
      Me.SSTab1_TabPage0.Controls.Add(Me.txCampo_007)
      Me.SSTab1_TabPage0.Controls.Add(Me.txCampo_005)
      Me.SSTab1_TabPage0.Controls.Add(Me.txeCampo_002)
      Me.SSTab1_TabPage0.Controls.Add(Me.txeCampo_001)
      Me.SSTab1_TabPage0.Controls.Add(Me.txeCampo_000)
      Me.SSTab1_TabPage0.Controls.Add(Me.lblBanco)
      Me.SSTab1_TabPage0.Controls.Add(Me.lblMaoObra)
      Me.SSTab1_TabPage0.Controls.Add(Me.lblCdGrps)
      Me.SSTab1_TabPage0.Controls.Add(Me.lblCdReceb)
      Me.SSTab1_TabPage0.Controls.Add(Me.lblTpSal)
      Me.SSTab1_TabPage0.Controls.Add(Me.lblMotivo)
      Me.SSTab1_TabPage0.Controls.Add(Me.lblTpContr)
      Me.SSTab1_TabPage0.Controls.Add(Me.Label6)
      Me.SSTab1_TabPage0.Controls.Add(Me.Label7)
      Me.SSTab1_TabPage0.Controls.Add(Me.Label10)
      Me.SSTab1_TabPage0.Controls.Add(Me.Label11)
      Me.SSTab1_TabPage0.Controls.Add(Me.Label12)
      Me.SSTab1_TabPage0.Controls.Add(Me.Label13)
      Me.SSTab1_TabPage0.Controls.Add(Me.Label14)
      Me.SSTab1_TabPage0.Controls.Add(Me.Label3)
      Me.SSTab1_TabPage0.Controls.Add(Me.Label5)
      Me.SSTab1_TabPage0.Controls.Add(Me.Label15)
      Me.SSTab1_TabPage0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.SSTab1_TabPage0.Location = New System.Drawing.Point(4, 24)
      Me.SSTab1_TabPage0.Name = "SSTab1_TabPage0"
      Me.SSTab1_TabPage0.Size = New System.Drawing.Size(613, 229)
      Me.SSTab1_TabPage0.TabIndex = 0
      Me.SSTab1_TabPage0.Text = "Geral"
      '
      'Frame3
      '
      Me.Frame3.BackColor = System.Drawing.SystemColors.Control
      Me.Frame3.Controls.Add(Me.txCampo_040)
      Me.Frame3.Controls.Add(Me.cmdPlist_029)
      Me.Frame3.Controls.Add(Me.txCampo_039)
      Me.Frame3.Controls.Add(Me.cmdPlist_028)
      Me.Frame3.Controls.Add(Me.txCampo_038)
      Me.Frame3.Controls.Add(Me.Label23)
      Me.Frame3.Controls.Add(Me.Label22)
      Me.Frame3.Controls.Add(Me.Label1)
      Me.Frame3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Frame3.Location = New System.Drawing.Point(392, 72)
      Me.Frame3.Name = "Frame3"
      Me.Frame3.Size = New System.Drawing.Size(153, 93)
      Me.Frame3.TabIndex = 57
      Me.Frame3.TabStop = False
      Me.Frame3.Text = "Inf. FGTS e Previdência"
      '
      'txCampo_040
      '
      Me.txCampo_040.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txCampo_040.Location = New System.Drawing.Point(84, 64)
      Me.txCampo_040.MaxLength = 2
      Me.txCampo_040.Name = "txCampo_040"
      Me.txCampo_040.Size = New System.Drawing.Size(37, 20)
      Me.txCampo_040.TabIndex = 13
      Me.txCampo_040.Tag = "TABOCOR"
      '
      'cmdPlist_029
      '
      Me.cmdPlist_029.BackColor = System.Drawing.SystemColors.Control
      Me.cmdPlist_029.DisabledPicture = CType(resources.GetObject("cmdPlist_029.DisabledPicture"), System.Drawing.Image)
      Me.cmdPlist_029.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.cmdPlist_029.ForeColor = System.Drawing.SystemColors.ControlText
      Me.cmdPlist_029.Location = New System.Drawing.Point(124, 63)
      Me.cmdPlist_029.Name = "cmdPlist_029"
      Me.cmdPlist_029.Picture = CType(resources.GetObject("cmdPlist_029.Picture"), System.Drawing.Image)
      Me.cmdPlist_029.Size = New System.Drawing.Size(24, 22)
      Me.cmdPlist_029.TabIndex = 61
      Me.cmdPlist_029.Text = "..."
      Me.cmdPlist_029.UseVisualStyleBackColor = False
      '
      'txCampo_039
      '
      Me.txCampo_039.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txCampo_039.Location = New System.Drawing.Point(84, 40)
      Me.txCampo_039.MaxLength = 2
      Me.txCampo_039.Name = "txCampo_039"
      Me.txCampo_039.Size = New System.Drawing.Size(37, 20)
      Me.txCampo_039.TabIndex = 12
      '
      'cmdPlist_028
      '
      Me.cmdPlist_028.BackColor = System.Drawing.SystemColors.Control
      Me.cmdPlist_028.DisabledPicture = CType(resources.GetObject("cmdPlist_028.DisabledPicture"), System.Drawing.Image)
      Me.cmdPlist_028.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.cmdPlist_028.ForeColor = System.Drawing.SystemColors.ControlText
      Me.cmdPlist_028.Location = New System.Drawing.Point(124, 15)
      Me.cmdPlist_028.Name = "cmdPlist_028"
      Me.cmdPlist_028.Picture = CType(resources.GetObject("cmdPlist_028.Picture"), System.Drawing.Image)
      Me.cmdPlist_028.Size = New System.Drawing.Size(24, 22)
      Me.cmdPlist_028.TabIndex = 59
      Me.cmdPlist_028.Text = "..."
      Me.cmdPlist_028.UseVisualStyleBackColor = False
      '
      'txCampo_038
      '
      Me.txCampo_038.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txCampo_038.Location = New System.Drawing.Point(84, 16)
      Me.txCampo_038.MaxLength = 2
      Me.txCampo_038.Name = "txCampo_038"
      Me.txCampo_038.Size = New System.Drawing.Size(37, 20)
      Me.txCampo_038.TabIndex = 11
      Me.txCampo_038.Tag = "CATEGTRA"
      '
      'Label23
      '
      Me.Label23.Appearance = VBLibrary.VB6AppearanceConstants.fmAppearanceFlat
      Me.Label23.AutoSize = True
      Me.Label23.BackColor = System.Drawing.SystemColors.Window
      Me.Label23.BackStyle = VBLibrary.VB6BackStyleConstants.fmBackStyleTransparent
      Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label23.ForeColor = System.Drawing.SystemColors.WindowText
      Me.Label23.Location = New System.Drawing.Point(22, 67)
      Me.Label23.Name = "Label23"
      Me.Label23.Size = New System.Drawing.Size(59, 13)
      Me.Label23.TabIndex = 62
      Me.Label23.Text = "Ocorrência"
      '
      'Label22
      '
      Me.Label22.Appearance = VBLibrary.VB6AppearanceConstants.fmAppearanceFlat
      Me.Label22.AutoSize = True
      Me.Label22.BackColor = System.Drawing.SystemColors.Window
      Me.Label22.BackStyle = VBLibrary.VB6BackStyleConstants.fmBackStyleTransparent
      Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label22.ForeColor = System.Drawing.SystemColors.WindowText
      Me.Label22.Location = New System.Drawing.Point(4, 43)
      Me.Label22.Name = "Label22"
      Me.Label22.Size = New System.Drawing.Size(77, 13)
      Me.Label22.TabIndex = 60
      Me.Label22.Text = "Classe Contrib."
      '
      'Label1
      '
      Me.Label1.Appearance = VBLibrary.VB6AppearanceConstants.fmAppearanceFlat
      Me.Label1.AutoSize = True
      Me.Label1.BackColor = System.Drawing.SystemColors.Window
      Me.Label1.BackStyle = VBLibrary.VB6BackStyleConstants.fmBackStyleTransparent
      Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label1.ForeColor = System.Drawing.SystemColors.WindowText
      Me.Label1.Location = New System.Drawing.Point(15, 19)
      Me.Label1.Name = "Label1"
      Me.Label1.Size = New System.Drawing.Size(66, 13)
      Me.Label1.TabIndex = 58
      Me.Label1.Text = "Categ. Trab."
      '
      'cmdPlist_007
      '
      Me.cmdPlist_007.BackColor = System.Drawing.SystemColors.Control
      Me.cmdPlist_007.DisabledPicture = CType(resources.GetObject("cmdPlist_007.DisabledPicture"), System.Drawing.Image)
      Me.cmdPlist_007.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.cmdPlist_007.ForeColor = System.Drawing.SystemColors.ControlText
      Me.cmdPlist_007.Location = New System.Drawing.Point(168, 159)
      Me.cmdPlist_007.Name = "cmdPlist_007"
      Me.cmdPlist_007.Picture = CType(resources.GetObject("cmdPlist_007.Picture"), System.Drawing.Image)
      Me.cmdPlist_007.Size = New System.Drawing.Size(24, 22)
      Me.cmdPlist_007.TabIndex = 29
      Me.cmdPlist_007.Text = "..."
      Me.cmdPlist_007.UseVisualStyleBackColor = False
      '
      'cmdPlist_006
      '
      Me.cmdPlist_006.BackColor = System.Drawing.SystemColors.Control
      Me.cmdPlist_006.DisabledPicture = CType(resources.GetObject("cmdPlist_006.DisabledPicture"), System.Drawing.Image)
      Me.cmdPlist_006.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.cmdPlist_006.ForeColor = System.Drawing.SystemColors.ControlText
      Me.cmdPlist_006.Location = New System.Drawing.Point(156, 135)
      Me.cmdPlist_006.Name = "cmdPlist_006"
      Me.cmdPlist_006.Picture = CType(resources.GetObject("cmdPlist_006.Picture"), System.Drawing.Image)
      Me.cmdPlist_006.Size = New System.Drawing.Size(24, 22)
      Me.cmdPlist_006.TabIndex = 34
      Me.cmdPlist_006.Text = "..."
      Me.cmdPlist_006.UseVisualStyleBackColor = False
      '
      'cmdPlist_005
      '
      Me.cmdPlist_005.BackColor = System.Drawing.SystemColors.Control
      Me.cmdPlist_005.DisabledPicture = CType(resources.GetObject("cmdPlist_005.DisabledPicture"), System.Drawing.Image)
      Me.cmdPlist_005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.cmdPlist_005.ForeColor = System.Drawing.SystemColors.ControlText
      Me.cmdPlist_005.Location = New System.Drawing.Point(156, 111)
      Me.cmdPlist_005.Name = "cmdPlist_005"
      Me.cmdPlist_005.Picture = CType(resources.GetObject("cmdPlist_005.Picture"), System.Drawing.Image)
      Me.cmdPlist_005.Size = New System.Drawing.Size(24, 22)
      Me.cmdPlist_005.TabIndex = 28
      Me.cmdPlist_005.Text = "..."
      Me.cmdPlist_005.UseVisualStyleBackColor = False
      '
      'cmdPlist_004
      '
      Me.cmdPlist_004.BackColor = System.Drawing.SystemColors.Control
      Me.cmdPlist_004.DisabledPicture = CType(resources.GetObject("cmdPlist_004.DisabledPicture"), System.Drawing.Image)
      Me.cmdPlist_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.cmdPlist_004.ForeColor = System.Drawing.SystemColors.ControlText
      Me.cmdPlist_004.Location = New System.Drawing.Point(156, 87)
      Me.cmdPlist_004.Name = "cmdPlist_004"
      Me.cmdPlist_004.Picture = CType(resources.GetObject("cmdPlist_004.Picture"), System.Drawing.Image)
      Me.cmdPlist_004.Size = New System.Drawing.Size(24, 22)
      Me.cmdPlist_004.TabIndex = 33
      Me.cmdPlist_004.Text = "..."
      Me.cmdPlist_004.UseVisualStyleBackColor = False
      '
      'cmdPlist_003
      '
      Me.cmdPlist_003.BackColor = System.Drawing.SystemColors.Control
      Me.cmdPlist_003.DisabledPicture = CType(resources.GetObject("cmdPlist_003.DisabledPicture"), System.Drawing.Image)
      Me.cmdPlist_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.cmdPlist_003.ForeColor = System.Drawing.SystemColors.ControlText
      Me.cmdPlist_003.Location = New System.Drawing.Point(156, 63)
      Me.cmdPlist_003.Name = "cmdPlist_003"
      Me.cmdPlist_003.Picture = CType(resources.GetObject("cmdPlist_003.Picture"), System.Drawing.Image)
      Me.cmdPlist_003.Size = New System.Drawing.Size(24, 22)
      Me.cmdPlist_003.TabIndex = 32
      Me.cmdPlist_003.Text = "..."
      Me.cmdPlist_003.UseVisualStyleBackColor = False
      '
      'cmdPlist_002
      '
      Me.cmdPlist_002.BackColor = System.Drawing.SystemColors.Control
      Me.cmdPlist_002.DisabledPicture = CType(resources.GetObject("cmdPlist_002.DisabledPicture"), System.Drawing.Image)
      Me.cmdPlist_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.cmdPlist_002.ForeColor = System.Drawing.SystemColors.ControlText
      Me.cmdPlist_002.Location = New System.Drawing.Point(156, 39)
      Me.cmdPlist_002.Name = "cmdPlist_002"
      Me.cmdPlist_002.Picture = CType(resources.GetObject("cmdPlist_002.Picture"), System.Drawing.Image)
      Me.cmdPlist_002.Size = New System.Drawing.Size(24, 22)
      Me.cmdPlist_002.TabIndex = 31
      Me.cmdPlist_002.Text = "..."
      Me.cmdPlist_002.UseVisualStyleBackColor = False
      '
      'cmdPlist_001
      '
      Me.cmdPlist_001.BackColor = System.Drawing.SystemColors.Control
      Me.cmdPlist_001.DisabledPicture = CType(resources.GetObject("cmdPlist_001.DisabledPicture"), System.Drawing.Image)
      Me.cmdPlist_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.cmdPlist_001.ForeColor = System.Drawing.SystemColors.ControlText
      Me.cmdPlist_001.Location = New System.Drawing.Point(156, 15)
      Me.cmdPlist_001.Name = "cmdPlist_001"
      Me.cmdPlist_001.Picture = CType(resources.GetObject("cmdPlist_001.Picture"), System.Drawing.Image)
      Me.cmdPlist_001.Size = New System.Drawing.Size(24, 22)
      Me.cmdPlist_001.TabIndex = 30
      Me.cmdPlist_001.Text = "..."
      Me.cmdPlist_001.UseVisualStyleBackColor = False
      '
      'txCampo_003
      '
      Me.txCampo_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txCampo_003.Location = New System.Drawing.Point(104, 64)
      Me.txCampo_003.Name = "txCampo_003"
      Me.txCampo_003.Size = New System.Drawing.Size(49, 20)
      Me.txCampo_003.TabIndex = 3
      Me.txCampo_003.Tag = "TIPOSAL"
      '
      'txCampo_004
      '
      Me.txCampo_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txCampo_004.Location = New System.Drawing.Point(104, 88)
      Me.txCampo_004.Name = "txCampo_004"
      Me.txCampo_004.Size = New System.Drawing.Size(49, 20)
      Me.txCampo_004.TabIndex = 4
      Me.txCampo_004.Tag = "CODRECEB"
      '
      'txCampo_006
      '
      Me.txCampo_006.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txCampo_006.Location = New System.Drawing.Point(104, 136)
      Me.txCampo_006.Name = "txCampo_006"
      Me.txCampo_006.Size = New System.Drawing.Size(49, 20)
      Me.txCampo_006.TabIndex = 6
      Me.txCampo_006.Tag = "MAOOBRA"
      '
      'txCampo_001
      '
      Me.txCampo_001.BackColor = System.Drawing.Color.White
      Me.txCampo_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txCampo_001.ForeColor = System.Drawing.Color.Black
      Me.txCampo_001.Location = New System.Drawing.Point(104, 16)
      Me.txCampo_001.Name = "txCampo_001"
      Me.txCampo_001.Size = New System.Drawing.Size(49, 20)
      Me.txCampo_001.TabIndex = 1
      Me.txCampo_001.Tag = "TIPCONTR"
      '
      'txCampo_002
      '
      Me.txCampo_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txCampo_002.Location = New System.Drawing.Point(104, 40)
      Me.txCampo_002.Name = "txCampo_002"
      Me.txCampo_002.Size = New System.Drawing.Size(49, 20)
      Me.txCampo_002.TabIndex = 2
      Me.txCampo_002.Tag = "MOTCONTR"
      '
      'txCampo_007
      '
      Me.txCampo_007.Enabled = False
      Me.txCampo_007.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txCampo_007.Location = New System.Drawing.Point(104, 160)
      Me.txCampo_007.MaxLength = 8
      Me.txCampo_007.Name = "txCampo_007"
      Me.txCampo_007.Size = New System.Drawing.Size(61, 20)
      Me.txCampo_007.TabIndex = 7
      '
      'txCampo_005
      '
      Me.txCampo_005.Enabled = False
      Me.txCampo_005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txCampo_005.Location = New System.Drawing.Point(104, 112)
      Me.txCampo_005.Name = "txCampo_005"
      Me.txCampo_005.Size = New System.Drawing.Size(49, 20)
      Me.txCampo_005.TabIndex = 5
      '
      'txeCampo_002
      '
      Me.txeCampo_002.AllowPromptAsInput = False
      Me.txeCampo_002.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
      Me.txeCampo_002.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
      Me.txeCampo_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txeCampo_002.HidePromptOnLeave = True
      Me.txeCampo_002.Location = New System.Drawing.Point(104, 184)
      Me.txeCampo_002.Name = "txeCampo_002"
      Me.txeCampo_002.ResetOnPrompt = False
      Me.txeCampo_002.ResetOnSpace = False
      Me.txeCampo_002.Size = New System.Drawing.Size(121, 20)
      Me.txeCampo_002.TabIndex = 8
      Me.txeCampo_002.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
      '
      'txeCampo_001
      '
      Me.txeCampo_001.AllowPromptAsInput = False
      Me.txeCampo_001.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
      Me.txeCampo_001.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
      Me.txeCampo_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txeCampo_001.HidePromptOnLeave = True
      Me.txeCampo_001.Location = New System.Drawing.Point(468, 48)
      Me.txeCampo_001.Name = "txeCampo_001"
      Me.txeCampo_001.ResetOnPrompt = False
      Me.txeCampo_001.ResetOnSpace = False
      Me.txeCampo_001.Size = New System.Drawing.Size(76, 20)
      Me.txeCampo_001.TabIndex = 10
      Me.txeCampo_001.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
      '
      'txeCampo_000
      '
      Me.txeCampo_000.AllowPromptAsInput = False
      Me.txeCampo_000.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
      Me.txeCampo_000.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
      Me.txeCampo_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txeCampo_000.HidePromptOnLeave = True
      Me.txeCampo_000.Location = New System.Drawing.Point(468, 24)
      Me.txeCampo_000.Name = "txeCampo_000"
      Me.txeCampo_000.ResetOnPrompt = False
      Me.txeCampo_000.ResetOnSpace = False
      Me.txeCampo_000.Size = New System.Drawing.Size(76, 20)
      Me.txeCampo_000.TabIndex = 9
      Me.txeCampo_000.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
      '
      'lblBanco
      '
      Me.lblBanco.BackColor = System.Drawing.SystemColors.Control
      Me.lblBanco.BackStyle = VBLibrary.VB6BackStyleConstants.fmBackStyleTransparent
      Me.lblBanco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblBanco.ForeColor = System.Drawing.Color.Blue
      Me.lblBanco.Location = New System.Drawing.Point(196, 164)
      Me.lblBanco.Name = "lblBanco"
      Me.lblBanco.Size = New System.Drawing.Size(256, 13)
      Me.lblBanco.TabIndex = 52
      Me.lblBanco.Text = "Banco"
      '
      'lblMaoObra
      '
      Me.lblMaoObra.BackColor = System.Drawing.SystemColors.Control
      Me.lblMaoObra.BackStyle = VBLibrary.VB6BackStyleConstants.fmBackStyleTransparent
      Me.lblMaoObra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblMaoObra.ForeColor = System.Drawing.Color.Blue
      Me.lblMaoObra.Location = New System.Drawing.Point(183, 139)
      Me.lblMaoObra.Name = "lblMaoObra"
      Me.lblMaoObra.Size = New System.Drawing.Size(200, 13)
      Me.lblMaoObra.TabIndex = 51
      Me.lblMaoObra.Text = "MaoObra"
      '
      'lblCdGrps
      '
      Me.lblCdGrps.BackColor = System.Drawing.SystemColors.Control
      Me.lblCdGrps.BackStyle = VBLibrary.VB6BackStyleConstants.fmBackStyleTransparent
      Me.lblCdGrps.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblCdGrps.ForeColor = System.Drawing.Color.Blue
      Me.lblCdGrps.Location = New System.Drawing.Point(183, 115)
      Me.lblCdGrps.Name = "lblCdGrps"
      Me.lblCdGrps.Size = New System.Drawing.Size(200, 13)
      Me.lblCdGrps.TabIndex = 50
      Me.lblCdGrps.Text = "CdGrps"
      '
      'lblCdReceb
      '
      Me.lblCdReceb.BackColor = System.Drawing.SystemColors.Control
      Me.lblCdReceb.BackStyle = VBLibrary.VB6BackStyleConstants.fmBackStyleTransparent
      Me.lblCdReceb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblCdReceb.ForeColor = System.Drawing.Color.Blue
      Me.lblCdReceb.Location = New System.Drawing.Point(183, 91)
      Me.lblCdReceb.Name = "lblCdReceb"
      Me.lblCdReceb.Size = New System.Drawing.Size(200, 13)
      Me.lblCdReceb.TabIndex = 49
      Me.lblCdReceb.Text = "CdReceb"
      '
      'lblTpSal
      '
      Me.lblTpSal.BackColor = System.Drawing.SystemColors.Control
      Me.lblTpSal.BackStyle = VBLibrary.VB6BackStyleConstants.fmBackStyleTransparent
      Me.lblTpSal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblTpSal.ForeColor = System.Drawing.Color.Blue
      Me.lblTpSal.Location = New System.Drawing.Point(183, 67)
      Me.lblTpSal.Name = "lblTpSal"
      Me.lblTpSal.Size = New System.Drawing.Size(200, 13)
      Me.lblTpSal.TabIndex = 48
      Me.lblTpSal.Text = "TpSal"
      '
      'lblMotivo
      '
      Me.lblMotivo.BackColor = System.Drawing.SystemColors.Control
      Me.lblMotivo.BackStyle = VBLibrary.VB6BackStyleConstants.fmBackStyleTransparent
      Me.lblMotivo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblMotivo.ForeColor = System.Drawing.Color.Blue
      Me.lblMotivo.Location = New System.Drawing.Point(183, 43)
      Me.lblMotivo.Name = "lblMotivo"
      Me.lblMotivo.Size = New System.Drawing.Size(200, 13)
      Me.lblMotivo.TabIndex = 47
      Me.lblMotivo.Text = "Motivo"
      '
      'lblTpContr
      '
      Me.lblTpContr.BackColor = System.Drawing.SystemColors.Control
      Me.lblTpContr.BackStyle = VBLibrary.VB6BackStyleConstants.fmBackStyleTransparent
      Me.lblTpContr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblTpContr.ForeColor = System.Drawing.Color.Blue
      Me.lblTpContr.Location = New System.Drawing.Point(183, 19)
      Me.lblTpContr.Name = "lblTpContr"
      Me.lblTpContr.Size = New System.Drawing.Size(200, 13)
      Me.lblTpContr.TabIndex = 46
      Me.lblTpContr.Text = "TpContr"
      '
      'Label6
      '
      Me.Label6.Appearance = VBLibrary.VB6AppearanceConstants.fmAppearanceFlat
      Me.Label6.AutoSize = True
      Me.Label6.BackColor = System.Drawing.SystemColors.Window
      Me.Label6.BackStyle = VBLibrary.VB6BackStyleConstants.fmBackStyleTransparent
      Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label6.ForeColor = System.Drawing.SystemColors.WindowText
      Me.Label6.Location = New System.Drawing.Point(23, 67)
      Me.Label6.Name = "Label6"
      Me.Label6.Size = New System.Drawing.Size(78, 13)
      Me.Label6.TabIndex = 45
      Me.Label6.Text = "Tipo de Salário"
      '
      'Label7
      '
      Me.Label7.Appearance = VBLibrary.VB6AppearanceConstants.fmAppearanceFlat
      Me.Label7.AutoSize = True
      Me.Label7.BackColor = System.Drawing.SystemColors.Window
      Me.Label7.BackStyle = VBLibrary.VB6BackStyleConstants.fmBackStyleTransparent
      Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label7.ForeColor = System.Drawing.SystemColors.WindowText
      Me.Label7.Location = New System.Drawing.Point(6, 91)
      Me.Label7.Name = "Label7"
      Me.Label7.Size = New System.Drawing.Size(95, 13)
      Me.Label7.TabIndex = 44
      Me.Label7.Text = "Cod. Recebimento"
      '
      'Label10
      '
      Me.Label10.Appearance = VBLibrary.VB6AppearanceConstants.fmAppearanceFlat
      Me.Label10.AutoSize = True
      Me.Label10.BackColor = System.Drawing.SystemColors.Window
      Me.Label10.BackStyle = VBLibrary.VB6BackStyleConstants.fmBackStyleTransparent
      Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label10.ForeColor = System.Drawing.SystemColors.WindowText
      Me.Label10.Location = New System.Drawing.Point(32, 139)
      Me.Label10.Name = "Label10"
      Me.Label10.Size = New System.Drawing.Size(69, 13)
      Me.Label10.TabIndex = 43
      Me.Label10.Text = "Mão de Obra"
      '
      'Label11
      '
      Me.Label11.Appearance = VBLibrary.VB6AppearanceConstants.fmAppearanceFlat
      Me.Label11.AutoSize = True
      Me.Label11.BackColor = System.Drawing.SystemColors.Window
      Me.Label11.BackStyle = VBLibrary.VB6BackStyleConstants.fmBackStyleTransparent
      Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label11.ForeColor = System.Drawing.SystemColors.WindowText
      Me.Label11.Location = New System.Drawing.Point(413, 27)
      Me.Label11.Name = "Label11"
      Me.Label11.Size = New System.Drawing.Size(52, 13)
      Me.Label11.TabIndex = 42
      Me.Label11.Text = "Admissão"
      '
      'Label12
      '
      Me.Label12.Appearance = VBLibrary.VB6AppearanceConstants.fmAppearanceFlat
      Me.Label12.AutoSize = True
      Me.Label12.BackColor = System.Drawing.SystemColors.Window
      Me.Label12.BackStyle = VBLibrary.VB6BackStyleConstants.fmBackStyleTransparent
      Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label12.ForeColor = System.Drawing.SystemColors.WindowText
      Me.Label12.Location = New System.Drawing.Point(15, 19)
      Me.Label12.Name = "Label12"
      Me.Label12.Size = New System.Drawing.Size(86, 13)
      Me.Label12.TabIndex = 41
      Me.Label12.Text = "Tipo de Contrato"
      '
      'Label13
      '
      Me.Label13.Appearance = VBLibrary.VB6AppearanceConstants.fmAppearanceFlat
      Me.Label13.AutoSize = True
      Me.Label13.BackColor = System.Drawing.SystemColors.Window
      Me.Label13.BackStyle = VBLibrary.VB6BackStyleConstants.fmBackStyleTransparent
      Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label13.ForeColor = System.Drawing.SystemColors.WindowText
      Me.Label13.Location = New System.Drawing.Point(4, 43)
      Me.Label13.Name = "Label13"
      Me.Label13.Size = New System.Drawing.Size(97, 13)
      Me.Label13.TabIndex = 40
      Me.Label13.Text = "Motivo do Contrato"
      '
      'Label14
      '
      Me.Label14.Appearance = VBLibrary.VB6AppearanceConstants.fmAppearanceFlat
      Me.Label14.AutoSize = True
      Me.Label14.BackColor = System.Drawing.SystemColors.Window
      Me.Label14.BackStyle = VBLibrary.VB6BackStyleConstants.fmBackStyleTransparent
      Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label14.ForeColor = System.Drawing.SystemColors.WindowText
      Me.Label14.Location = New System.Drawing.Point(388, 51)
      Me.Label14.Name = "Label14"
      Me.Label14.Size = New System.Drawing.Size(77, 13)
      Me.Label14.TabIndex = 39
      Me.Label14.Text = "Térm. Contrato"
      '
      'Label3
      '
      Me.Label3.Appearance = VBLibrary.VB6AppearanceConstants.fmAppearanceFlat
      Me.Label3.AutoSize = True
      Me.Label3.BackColor = System.Drawing.SystemColors.Window
      Me.Label3.BackStyle = VBLibrary.VB6BackStyleConstants.fmBackStyleTransparent
      Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label3.ForeColor = System.Drawing.SystemColors.WindowText
      Me.Label3.Location = New System.Drawing.Point(4, 163)
      Me.Label3.Name = "Label3"
      Me.Label3.Size = New System.Drawing.Size(97, 13)
      Me.Label3.TabIndex = 38
      Me.Label3.Text = "Cód. Banco Pagto."
      '
      'Label5
      '
      Me.Label5.Appearance = VBLibrary.VB6AppearanceConstants.fmAppearanceFlat
      Me.Label5.AutoSize = True
      Me.Label5.BackColor = System.Drawing.SystemColors.Window
      Me.Label5.BackStyle = VBLibrary.VB6BackStyleConstants.fmBackStyleTransparent
      Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label5.ForeColor = System.Drawing.SystemColors.WindowText
      Me.Label5.Location = New System.Drawing.Point(23, 187)
      Me.Label5.Name = "Label5"
      Me.Label5.Size = New System.Drawing.Size(78, 13)
      Me.Label5.TabIndex = 37
      Me.Label5.Text = "Conta Corrente"
      '
      'Label15
      '
      Me.Label15.Appearance = VBLibrary.VB6AppearanceConstants.fmAppearanceFlat
      Me.Label15.AutoSize = True
      Me.Label15.BackColor = System.Drawing.SystemColors.Window
      Me.Label15.BackStyle = VBLibrary.VB6BackStyleConstants.fmBackStyleTransparent
      Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label15.ForeColor = System.Drawing.SystemColors.WindowText
      Me.Label15.Location = New System.Drawing.Point(47, 115)
      Me.Label15.Name = "Label15"
      Me.Label15.Size = New System.Drawing.Size(54, 13)
      Me.Label15.TabIndex = 36
      Me.Label15.Text = "Cód. GPS"
      '
      'SSTab1_TabPage1
      '
      Me.SSTab1_TabPage1.BackColor = System.Drawing.SystemColors.Control
      Me.SSTab1_TabPage1.Controls.Add(Me.txCampo_000)
      Me.SSTab1_TabPage1.Controls.Add(Me.cmdPlist_000)
      Me.SSTab1_TabPage1.Controls.Add(Me.CRMATR1)
      Me.SSTab1_TabPage1.Controls.Add(Me.Label54)
      Me.SSTab1_TabPage1.Controls.Add(Me.Label8)
      Me.SSTab1_TabPage1.Controls.Add(Me.lblLotac)
      Me.SSTab1_TabPage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.SSTab1_TabPage1.Location = New System.Drawing.Point(4, 24)
      Me.SSTab1_TabPage1.Name = "SSTab1_TabPage1"
      Me.SSTab1_TabPage1.Size = New System.Drawing.Size(613, 229)
      Me.SSTab1_TabPage1.TabIndex = 1
      Me.SSTab1_TabPage1.Text = "Lotação"
      '
      'txCampo_000
      '
      Me.txCampo_000.Enabled = False
      Me.txCampo_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txCampo_000.Location = New System.Drawing.Point(64, 24)
      Me.txCampo_000.Name = "txCampo_000"
      Me.txCampo_000.Size = New System.Drawing.Size(173, 20)
      Me.txCampo_000.TabIndex = 27
      '
      'cmdPlist_000
      '
      Me.cmdPlist_000.BackColor = System.Drawing.SystemColors.Control
      Me.cmdPlist_000.DisabledPicture = CType(resources.GetObject("cmdPlist_000.DisabledPicture"), System.Drawing.Image)
      Me.cmdPlist_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.cmdPlist_000.ForeColor = System.Drawing.SystemColors.ControlText
      Me.cmdPlist_000.Location = New System.Drawing.Point(240, 23)
      Me.cmdPlist_000.Name = "cmdPlist_000"
      Me.cmdPlist_000.Picture = CType(resources.GetObject("cmdPlist_000.Picture"), System.Drawing.Image)
      Me.cmdPlist_000.Size = New System.Drawing.Size(25, 22)
      Me.cmdPlist_000.TabIndex = 14
      Me.cmdPlist_000.TabStop = False
      Me.cmdPlist_000.Text = "..."
      Me.cmdPlist_000.UseVisualStyleBackColor = False
      '
      'CRMATR1
      '
      Me.CRMATR1.BackColor = System.Drawing.SystemColors.Control
      Me.CRMATR1.BackStyle = VBLibrary.VB6BackStyleConstants.fmBackStyleTransparent
      Me.CRMATR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.CRMATR1.Location = New System.Drawing.Point(12, 83)
      Me.CRMATR1.MaximumSize = New System.Drawing.Size(694, 98)
      Me.CRMATR1.MinimumSize = New System.Drawing.Size(414, 76)
      Me.CRMATR1.Name = "CRMATR1"
      Me.CRMATR1.ScaleMode = VBLibrary.VBRUN.ScaleModeConstants.vbPixels
      Me.CRMATR1.Size = New System.Drawing.Size(590, 76)
      Me.CRMATR1.TabIndex = 150
      '
      'Label54
      '
      Me.Label54.AutoSize = True
      Me.Label54.BackColor = System.Drawing.SystemColors.Control
      Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label54.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label54.Location = New System.Drawing.Point(12, 68)
      Me.Label54.Name = "Label54"
      Me.Label54.Size = New System.Drawing.Size(157, 13)
      Me.Label54.TabIndex = 151
      Me.Label54.Text = "Seleção do Supervisor Imediato"
      '
      'Label8
      '
      Me.Label8.Appearance = VBLibrary.VB6AppearanceConstants.fmAppearanceFlat
      Me.Label8.AutoSize = True
      Me.Label8.BackColor = System.Drawing.SystemColors.Window
      Me.Label8.BackStyle = VBLibrary.VB6BackStyleConstants.fmBackStyleTransparent
      Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label8.ForeColor = System.Drawing.SystemColors.WindowText
      Me.Label8.Location = New System.Drawing.Point(15, 27)
      Me.Label8.Name = "Label8"
      Me.Label8.Size = New System.Drawing.Size(46, 13)
      Me.Label8.TabIndex = 88
      Me.Label8.Text = "Lotação"
      '
      'lblLotac
      '
      Me.lblLotac.BackColor = System.Drawing.SystemColors.Control
      Me.lblLotac.BackStyle = VBLibrary.VB6BackStyleConstants.fmBackStyleTransparent
      Me.lblLotac.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblLotac.ForeColor = System.Drawing.Color.Blue
      Me.lblLotac.Location = New System.Drawing.Point(268, 27)
      Me.lblLotac.Name = "lblLotac"
      Me.lblLotac.Size = New System.Drawing.Size(274, 13)
      Me.lblLotac.TabIndex = 87
      Me.lblLotac.Text = "Lotac"
      '
      'SSTab1_TabPage2
      '
      Me.SSTab1_TabPage2.BackColor = System.Drawing.SystemColors.Control
      Me.SSTab1_TabPage2.Controls.Add(Me.frEmprGer)
      Me.SSTab1_TabPage2.Controls.Add(Me.frEmprEsp)
      Me.SSTab1_TabPage2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.SSTab1_TabPage2.Location = New System.Drawing.Point(4, 24)
      Me.SSTab1_TabPage2.Name = "SSTab1_TabPage2"
      Me.SSTab1_TabPage2.Size = New System.Drawing.Size(613, 229)
      Me.SSTab1_TabPage2.TabIndex = 2
      Me.SSTab1_TabPage2.Text = "Empregado"
      '
      'frEmprGer
      '
      Me.frEmprGer.BackColor = System.Drawing.SystemColors.Control
      Me.frEmprGer.Controls.Add(Me.cmdPlist_011)
      Me.frEmprGer.Controls.Add(Me.cmdPlist_010)
      Me.frEmprGer.Controls.Add(Me.txCampo_010)
      Me.frEmprGer.Controls.Add(Me.txCampo_011)
      Me.frEmprGer.Controls.Add(Me.txCampo_008)
      Me.frEmprGer.Controls.Add(Me.txCampo_013)
      Me.frEmprGer.Controls.Add(Me.txeCampo_003)
      Me.frEmprGer.Controls.Add(Me.txeCampo_004)
      Me.frEmprGer.Controls.Add(Me.lblHorar)
      Me.frEmprGer.Controls.Add(Me.lblSind)
      Me.frEmprGer.Controls.Add(Me.Label16)
      Me.frEmprGer.Controls.Add(Me.Label19)
      Me.frEmprGer.Controls.Add(Me.Label20)
      Me.frEmprGer.Controls.Add(Me.Label21)
      Me.frEmprGer.Controls.Add(Me.Label24)
      Me.frEmprGer.Controls.Add(Me.Label25)
      Me.frEmprGer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.frEmprGer.ForeColor = System.Drawing.SystemColors.ControlText
      Me.frEmprGer.Location = New System.Drawing.Point(12, 4)
      Me.frEmprGer.Name = "frEmprGer"
      Me.frEmprGer.Size = New System.Drawing.Size(533, 109)
      Me.frEmprGer.TabIndex = 76
      Me.frEmprGer.TabStop = False
      '
      'cmdPlist_011
      '
      Me.cmdPlist_011.BackColor = System.Drawing.SystemColors.Control
      Me.cmdPlist_011.DisabledPicture = CType(resources.GetObject("cmdPlist_011.DisabledPicture"), System.Drawing.Image)
      Me.cmdPlist_011.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.cmdPlist_011.ForeColor = System.Drawing.SystemColors.ControlText
      Me.cmdPlist_011.Location = New System.Drawing.Point(156, 79)
      Me.cmdPlist_011.Name = "cmdPlist_011"
      Me.cmdPlist_011.Picture = CType(resources.GetObject("cmdPlist_011.Picture"), System.Drawing.Image)
      Me.cmdPlist_011.Size = New System.Drawing.Size(24, 22)
      Me.cmdPlist_011.TabIndex = 20
      Me.cmdPlist_011.TabStop = False
      Me.cmdPlist_011.Text = "..."
      Me.cmdPlist_011.UseVisualStyleBackColor = False
      '
      'cmdPlist_010
      '
      Me.cmdPlist_010.BackColor = System.Drawing.SystemColors.Control
      Me.cmdPlist_010.DisabledPicture = CType(resources.GetObject("cmdPlist_010.DisabledPicture"), System.Drawing.Image)
      Me.cmdPlist_010.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.cmdPlist_010.ForeColor = System.Drawing.SystemColors.ControlText
      Me.cmdPlist_010.Location = New System.Drawing.Point(104, 55)
      Me.cmdPlist_010.Name = "cmdPlist_010"
      Me.cmdPlist_010.Picture = CType(resources.GetObject("cmdPlist_010.Picture"), System.Drawing.Image)
      Me.cmdPlist_010.Size = New System.Drawing.Size(24, 22)
      Me.cmdPlist_010.TabIndex = 19
      Me.cmdPlist_010.TabStop = False
      Me.cmdPlist_010.Text = "..."
      Me.cmdPlist_010.UseVisualStyleBackColor = False
      '
      'txCampo_010
      '
      Me.txCampo_010.Enabled = False
      Me.txCampo_010.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txCampo_010.Location = New System.Drawing.Point(60, 56)
      Me.txCampo_010.Name = "txCampo_010"
      Me.txCampo_010.Size = New System.Drawing.Size(41, 20)
      Me.txCampo_010.TabIndex = 78
      '
      'txCampo_011
      '
      Me.txCampo_011.Enabled = False
      Me.txCampo_011.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txCampo_011.Location = New System.Drawing.Point(60, 80)
      Me.txCampo_011.Name = "txCampo_011"
      Me.txCampo_011.Size = New System.Drawing.Size(93, 20)
      Me.txCampo_011.TabIndex = 77
      '
      'txCampo_008
      '
      Me.txCampo_008.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txCampo_008.Location = New System.Drawing.Point(272, 32)
      Me.txCampo_008.MaxLength = 10
      Me.txCampo_008.Name = "txCampo_008"
      Me.txCampo_008.Size = New System.Drawing.Size(81, 20)
      Me.txCampo_008.TabIndex = 17
      Me.txCampo_008.Visible = False
      '
      'txCampo_013
      '
      Me.txCampo_013.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txCampo_013.Location = New System.Drawing.Point(360, 32)
      Me.txCampo_013.MaxLength = 10
      Me.txCampo_013.Name = "txCampo_013"
      Me.txCampo_013.Size = New System.Drawing.Size(81, 20)
      Me.txCampo_013.TabIndex = 18
      '
      'txeCampo_003
      '
      Me.txeCampo_003.AllowPromptAsInput = False
      Me.txeCampo_003.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
      Me.txeCampo_003.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
      Me.txeCampo_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txeCampo_003.HidePromptOnLeave = True
      Me.txeCampo_003.Location = New System.Drawing.Point(12, 32)
      Me.txeCampo_003.Name = "txeCampo_003"
      Me.txeCampo_003.ResetOnPrompt = False
      Me.txeCampo_003.ResetOnSpace = False
      Me.txeCampo_003.Size = New System.Drawing.Size(80, 20)
      Me.txeCampo_003.TabIndex = 15
      Me.txeCampo_003.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
      '
      'txeCampo_004
      '
      Me.txeCampo_004.AllowPromptAsInput = False
      Me.txeCampo_004.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
      Me.txeCampo_004.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
      Me.txeCampo_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txeCampo_004.HidePromptOnLeave = True
      Me.txeCampo_004.Location = New System.Drawing.Point(100, 32)
      Me.txeCampo_004.Name = "txeCampo_004"
      Me.txeCampo_004.ResetOnPrompt = False
      Me.txeCampo_004.ResetOnSpace = False
      Me.txeCampo_004.Size = New System.Drawing.Size(81, 20)
      Me.txeCampo_004.TabIndex = 16
      Me.txeCampo_004.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
      '
      'lblHorar
      '
      Me.lblHorar.AutoSize = True
      Me.lblHorar.BackColor = System.Drawing.SystemColors.Control
      Me.lblHorar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblHorar.ForeColor = System.Drawing.Color.Blue
      Me.lblHorar.Location = New System.Drawing.Point(184, 83)
      Me.lblHorar.Name = "lblHorar"
      Me.lblHorar.Size = New System.Drawing.Size(41, 13)
      Me.lblHorar.TabIndex = 86
      Me.lblHorar.Text = "Horario"
      '
      'lblSind
      '
      Me.lblSind.AutoSize = True
      Me.lblSind.BackColor = System.Drawing.SystemColors.Control
      Me.lblSind.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblSind.ForeColor = System.Drawing.Color.Blue
      Me.lblSind.Location = New System.Drawing.Point(132, 59)
      Me.lblSind.Name = "lblSind"
      Me.lblSind.Size = New System.Drawing.Size(28, 13)
      Me.lblSind.TabIndex = 85
      Me.lblSind.Text = "Sind"
      '
      'Label16
      '
      Me.Label16.Appearance = VBLibrary.VB6AppearanceConstants.fmAppearanceFlat
      Me.Label16.AutoSize = True
      Me.Label16.BackColor = System.Drawing.SystemColors.Window
      Me.Label16.BackStyle = VBLibrary.VB6BackStyleConstants.fmBackStyleTransparent
      Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label16.ForeColor = System.Drawing.SystemColors.WindowText
      Me.Label16.Location = New System.Drawing.Point(6, 59)
      Me.Label16.Name = "Label16"
      Me.Label16.Size = New System.Drawing.Size(51, 13)
      Me.Label16.TabIndex = 84
      Me.Label16.Text = "Sindicato"
      '
      'Label19
      '
      Me.Label19.Appearance = VBLibrary.VB6AppearanceConstants.fmAppearanceFlat
      Me.Label19.AutoSize = True
      Me.Label19.BackColor = System.Drawing.SystemColors.Window
      Me.Label19.BackStyle = VBLibrary.VB6BackStyleConstants.fmBackStyleTransparent
      Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label19.ForeColor = System.Drawing.SystemColors.WindowText
      Me.Label19.Location = New System.Drawing.Point(16, 83)
      Me.Label19.Name = "Label19"
      Me.Label19.Size = New System.Drawing.Size(41, 13)
      Me.Label19.TabIndex = 83
      Me.Label19.Text = "Horário"
      '
      'Label20
      '
      Me.Label20.Appearance = VBLibrary.VB6AppearanceConstants.fmAppearanceFlat
      Me.Label20.AutoSize = True
      Me.Label20.BackColor = System.Drawing.SystemColors.Window
      Me.Label20.BackStyle = VBLibrary.VB6BackStyleConstants.fmBackStyleTransparent
      Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label20.ForeColor = System.Drawing.SystemColors.WindowText
      Me.Label20.Location = New System.Drawing.Point(269, 16)
      Me.Label20.Name = "Label20"
      Me.Label20.Size = New System.Drawing.Size(69, 13)
      Me.Label20.TabIndex = 82
      Me.Label20.Text = "Nro. Registro"
      Me.Label20.Visible = False
      '
      'Label21
      '
      Me.Label21.Appearance = VBLibrary.VB6AppearanceConstants.fmAppearanceFlat
      Me.Label21.AutoSize = True
      Me.Label21.BackColor = System.Drawing.SystemColors.Window
      Me.Label21.BackStyle = VBLibrary.VB6BackStyleConstants.fmBackStyleTransparent
      Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label21.ForeColor = System.Drawing.SystemColors.WindowText
      Me.Label21.Location = New System.Drawing.Point(357, 16)
      Me.Label21.Name = "Label21"
      Me.Label21.Size = New System.Drawing.Size(49, 13)
      Me.Label21.TabIndex = 81
      Me.Label21.Text = "Chapeira"
      '
      'Label24
      '
      Me.Label24.Appearance = VBLibrary.VB6AppearanceConstants.fmAppearanceFlat
      Me.Label24.AutoSize = True
      Me.Label24.BackColor = System.Drawing.SystemColors.Window
      Me.Label24.BackStyle = VBLibrary.VB6BackStyleConstants.fmBackStyleTransparent
      Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label24.ForeColor = System.Drawing.SystemColors.WindowText
      Me.Label24.Location = New System.Drawing.Point(9, 16)
      Me.Label24.Name = "Label24"
      Me.Label24.Size = New System.Drawing.Size(81, 13)
      Me.Label24.TabIndex = 80
      Me.Label24.Text = "Per. Aqs. Férias"
      '
      'Label25
      '
      Me.Label25.Appearance = VBLibrary.VB6AppearanceConstants.fmAppearanceFlat
      Me.Label25.AutoSize = True
      Me.Label25.BackColor = System.Drawing.SystemColors.Window
      Me.Label25.BackStyle = VBLibrary.VB6BackStyleConstants.fmBackStyleTransparent
      Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label25.ForeColor = System.Drawing.SystemColors.WindowText
      Me.Label25.Location = New System.Drawing.Point(97, 16)
      Me.Label25.Name = "Label25"
      Me.Label25.Size = New System.Drawing.Size(54, 13)
      Me.Label25.TabIndex = 79
      Me.Label25.Text = "Data ATS"
      '
      'frEmprEsp
      '
      Me.frEmprEsp.BackColor = System.Drawing.SystemColors.Control
      Me.frEmprEsp.Controls.Add(Me.cmdPlist_012)
      Me.frEmprEsp.Controls.Add(Me.Frame1)
      Me.frEmprEsp.Controls.Add(Me.txCampo_009)
      Me.frEmprEsp.Controls.Add(Me.txCampo_014)
      Me.frEmprEsp.Controls.Add(Me.txCampo_041)
      Me.frEmprEsp.Controls.Add(Me.lblTpBenef)
      Me.frEmprEsp.Controls.Add(Me.Label2)
      Me.frEmprEsp.Controls.Add(Me.Label49)
      Me.frEmprEsp.Controls.Add(Me.Label51)
      Me.frEmprEsp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.frEmprEsp.ForeColor = System.Drawing.SystemColors.ControlText
      Me.frEmprEsp.Location = New System.Drawing.Point(12, 116)
      Me.frEmprEsp.Name = "frEmprEsp"
      Me.frEmprEsp.Size = New System.Drawing.Size(533, 97)
      Me.frEmprEsp.TabIndex = 67
      Me.frEmprEsp.TabStop = False
      '
      'cmdPlist_012
      '
      Me.cmdPlist_012.BackColor = System.Drawing.SystemColors.Control
      Me.cmdPlist_012.DisabledPicture = CType(resources.GetObject("cmdPlist_012.DisabledPicture"), System.Drawing.Image)
      Me.cmdPlist_012.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.cmdPlist_012.ForeColor = System.Drawing.SystemColors.ControlText
      Me.cmdPlist_012.Location = New System.Drawing.Point(156, 11)
      Me.cmdPlist_012.Name = "cmdPlist_012"
      Me.cmdPlist_012.Picture = CType(resources.GetObject("cmdPlist_012.Picture"), System.Drawing.Image)
      Me.cmdPlist_012.Size = New System.Drawing.Size(24, 22)
      Me.cmdPlist_012.TabIndex = 21
      Me.cmdPlist_012.TabStop = False
      Me.cmdPlist_012.Text = "..."
      Me.cmdPlist_012.UseVisualStyleBackColor = False
      '
      'Frame1
      '
      Me.Frame1.BackColor = System.Drawing.SystemColors.Control
      Me.Frame1.Controls.Add(Me.cmdPlist_027)
      Me.Frame1.Controls.Add(Me.chkOpc_000)
      Me.Frame1.Controls.Add(Me.txCampo_012)
      Me.Frame1.Controls.Add(Me.Label26)
      Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Frame1.Location = New System.Drawing.Point(304, 28)
      Me.Frame1.Name = "Frame1"
      Me.Frame1.Size = New System.Drawing.Size(221, 53)
      Me.Frame1.TabIndex = 69
      Me.Frame1.TabStop = False
      Me.Frame1.Text = "Multicontrato"
      Me.Frame1.Visible = False
      '
      'cmdPlist_027
      '
      Me.cmdPlist_027.BackColor = System.Drawing.SystemColors.Control
      Me.cmdPlist_027.DisabledPicture = CType(resources.GetObject("cmdPlist_027.DisabledPicture"), System.Drawing.Image)
      Me.cmdPlist_027.Enabled = False
      Me.cmdPlist_027.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.cmdPlist_027.ForeColor = System.Drawing.SystemColors.ControlText
      Me.cmdPlist_027.Location = New System.Drawing.Point(188, 27)
      Me.cmdPlist_027.Name = "cmdPlist_027"
      Me.cmdPlist_027.Picture = CType(resources.GetObject("cmdPlist_027.Picture"), System.Drawing.Image)
      Me.cmdPlist_027.Size = New System.Drawing.Size(24, 22)
      Me.cmdPlist_027.TabIndex = 23
      Me.cmdPlist_027.TabStop = False
      Me.cmdPlist_027.Text = "..."
      Me.cmdPlist_027.UseVisualStyleBackColor = False
      '
      'chkOpc_000
      '
      Me.chkOpc_000.BackColor = System.Drawing.SystemColors.Control
      Me.chkOpc_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.chkOpc_000.ForeColor = System.Drawing.SystemColors.ControlText
      Me.chkOpc_000.Location = New System.Drawing.Point(8, 24)
      Me.chkOpc_000.Name = "chkOpc_000"
      Me.chkOpc_000.Size = New System.Drawing.Size(95, 17)
      Me.chkOpc_000.TabIndex = 22
      Me.chkOpc_000.Text = "&Multicontrato"
      Me.chkOpc_000.UseVisualStyleBackColor = False
      '
      'txCampo_012
      '
      Me.txCampo_012.Enabled = False
      Me.txCampo_012.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txCampo_012.Location = New System.Drawing.Point(108, 28)
      Me.txCampo_012.MaxLength = 10
      Me.txCampo_012.Name = "txCampo_012"
      Me.txCampo_012.Size = New System.Drawing.Size(77, 20)
      Me.txCampo_012.TabIndex = 70
      Me.txCampo_012.TabStop = False
      '
      'Label26
      '
      Me.Label26.Appearance = VBLibrary.VB6AppearanceConstants.fmAppearanceFlat
      Me.Label26.AutoSize = True
      Me.Label26.BackColor = System.Drawing.SystemColors.Window
      Me.Label26.BackStyle = VBLibrary.VB6BackStyleConstants.fmBackStyleTransparent
      Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label26.ForeColor = System.Drawing.SystemColors.WindowText
      Me.Label26.Location = New System.Drawing.Point(105, 12)
      Me.Label26.Name = "Label26"
      Me.Label26.Size = New System.Drawing.Size(79, 13)
      Me.Label26.TabIndex = 71
      Me.Label26.Text = "Nro. Multicontr."
      '
      'txCampo_009
      '
      Me.txCampo_009.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txCampo_009.Location = New System.Drawing.Point(112, 12)
      Me.txCampo_009.Name = "txCampo_009"
      Me.txCampo_009.Size = New System.Drawing.Size(41, 20)
      Me.txCampo_009.TabIndex = 68
      Me.txCampo_009.Tag = "TIPBENEF"
      '
      'txCampo_014
      '
      Me.txCampo_014.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txCampo_014.Location = New System.Drawing.Point(204, 40)
      Me.txCampo_014.MaxLength = 3
      Me.txCampo_014.Multiline = True
      Me.txCampo_014.Name = "txCampo_014"
      Me.txCampo_014.Size = New System.Drawing.Size(37, 19)
      Me.txCampo_014.TabIndex = 24
      Me.txCampo_014.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
      '
      'txCampo_041
      '
      Me.txCampo_041.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txCampo_041.Location = New System.Drawing.Point(204, 64)
      Me.txCampo_041.MaxLength = 5
      Me.txCampo_041.Multiline = True
      Me.txCampo_041.Name = "txCampo_041"
      Me.txCampo_041.Size = New System.Drawing.Size(49, 19)
      Me.txCampo_041.TabIndex = 25
      Me.txCampo_041.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
      '
      'lblTpBenef
      '
      Me.lblTpBenef.AutoSize = True
      Me.lblTpBenef.BackColor = System.Drawing.SystemColors.Control
      Me.lblTpBenef.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblTpBenef.ForeColor = System.Drawing.Color.Blue
      Me.lblTpBenef.Location = New System.Drawing.Point(184, 16)
      Me.lblTpBenef.Name = "lblTpBenef"
      Me.lblTpBenef.Size = New System.Drawing.Size(48, 13)
      Me.lblTpBenef.TabIndex = 75
      Me.lblTpBenef.Text = "TpBenef"
      '
      'Label2
      '
      Me.Label2.Appearance = VBLibrary.VB6AppearanceConstants.fmAppearanceFlat
      Me.Label2.AutoSize = True
      Me.Label2.BackColor = System.Drawing.SystemColors.Window
      Me.Label2.BackStyle = VBLibrary.VB6BackStyleConstants.fmBackStyleTransparent
      Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label2.ForeColor = System.Drawing.SystemColors.WindowText
      Me.Label2.Location = New System.Drawing.Point(8, 15)
      Me.Label2.Name = "Label2"
      Me.Label2.Size = New System.Drawing.Size(101, 13)
      Me.Label2.TabIndex = 74
      Me.Label2.Text = "Tipo de Beneficiário"
      '
      'Label49
      '
      Me.Label49.Appearance = VBLibrary.VB6AppearanceConstants.fmAppearanceFlat
      Me.Label49.AutoSize = True
      Me.Label49.BackColor = System.Drawing.SystemColors.Window
      Me.Label49.BackStyle = VBLibrary.VB6BackStyleConstants.fmBackStyleTransparent
      Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label49.ForeColor = System.Drawing.SystemColors.WindowText
      Me.Label49.Location = New System.Drawing.Point(12, 43)
      Me.Label49.Name = "Label49"
      Me.Label49.Size = New System.Drawing.Size(189, 13)
      Me.Label49.TabIndex = 73
      Me.Label49.Text = "Qtde. Dias Consumo Vale Transp. Fixo"
      '
      'Label51
      '
      Me.Label51.AutoSize = True
      Me.Label51.BackColor = System.Drawing.SystemColors.Control
      Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label51.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label51.Location = New System.Drawing.Point(38, 67)
      Me.Label51.Name = "Label51"
      Me.Label51.Size = New System.Drawing.Size(163, 13)
      Me.Label51.TabIndex = 72
      Me.Label51.Text = "Número de Pontos p/ Benefícios"
      '
      'SSTab1_TabPage3
      '
      Me.SSTab1_TabPage3.BackColor = System.Drawing.SystemColors.Control
      Me.SSTab1_TabPage3.Controls.Add(Me.frHistSal)
      Me.SSTab1_TabPage3.Controls.Add(Me.frTabSalarial)
      Me.SSTab1_TabPage3.Controls.Add(Me.frCargo)
      Me.SSTab1_TabPage3.Controls.Add(Me.frGratif)
      Me.SSTab1_TabPage3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.SSTab1_TabPage3.Location = New System.Drawing.Point(4, 24)
      Me.SSTab1_TabPage3.Name = "SSTab1_TabPage3"
      Me.SSTab1_TabPage3.Size = New System.Drawing.Size(613, 229)
      Me.SSTab1_TabPage3.TabIndex = 3
      Me.SSTab1_TabPage3.Text = "Cargo/Salário"
      '
      'frHistSal
      '
      Me.frHistSal.BackColor = System.Drawing.SystemColors.Control
      Me.frHistSal.Controls.Add(Me.cmdPlist_015)
      Me.frHistSal.Controls.Add(Me.txCampo_022)
      Me.frHistSal.Controls.Add(Me.lblHistAdm)
      Me.frHistSal.Controls.Add(Me.Label38)
      Me.frHistSal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.frHistSal.ForeColor = System.Drawing.SystemColors.ControlText
      Me.frHistSal.Location = New System.Drawing.Point(12, 180)
      Me.frHistSal.Name = "frHistSal"
      Me.frHistSal.Size = New System.Drawing.Size(217, 45)
      Me.frHistSal.TabIndex = 63
      Me.frHistSal.TabStop = False
      Me.frHistSal.Text = "Histórico Salarial (Inclusão)"
      '
      'cmdPlist_015
      '
      Me.cmdPlist_015.BackColor = System.Drawing.SystemColors.Control
      Me.cmdPlist_015.DisabledPicture = CType(resources.GetObject("cmdPlist_015.DisabledPicture"), System.Drawing.Image)
      Me.cmdPlist_015.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.cmdPlist_015.ForeColor = System.Drawing.SystemColors.ControlText
      Me.cmdPlist_015.Location = New System.Drawing.Point(104, 15)
      Me.cmdPlist_015.Name = "cmdPlist_015"
      Me.cmdPlist_015.Picture = CType(resources.GetObject("cmdPlist_015.Picture"), System.Drawing.Image)
      Me.cmdPlist_015.Size = New System.Drawing.Size(24, 22)
      Me.cmdPlist_015.TabIndex = 26
      Me.cmdPlist_015.Text = "..."
      Me.cmdPlist_015.UseVisualStyleBackColor = False
      '
      'txCampo_022
      '
      Me.txCampo_022.Enabled = False
      Me.txCampo_022.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txCampo_022.Location = New System.Drawing.Point(52, 16)
      Me.txCampo_022.Name = "txCampo_022"
      Me.txCampo_022.Size = New System.Drawing.Size(49, 20)
      Me.txCampo_022.TabIndex = 64
      Me.txCampo_022.TabStop = False
      Me.txCampo_022.Tag = "HSTSALAR"
      '
      'lblHistAdm
      '
      Me.lblHistAdm.BackColor = System.Drawing.SystemColors.Control
      Me.lblHistAdm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblHistAdm.ForeColor = System.Drawing.Color.Blue
      Me.lblHistAdm.Location = New System.Drawing.Point(133, 20)
      Me.lblHistAdm.Name = "lblHistAdm"
      Me.lblHistAdm.Size = New System.Drawing.Size(78, 15)
      Me.lblHistAdm.TabIndex = 66
      Me.lblHistAdm.Text = "HistAdm"
      '
      'Label38
      '
      Me.Label38.Appearance = VBLibrary.VB6AppearanceConstants.fmAppearanceFlat
      Me.Label38.AutoSize = True
      Me.Label38.BackColor = System.Drawing.SystemColors.Window
      Me.Label38.BackStyle = VBLibrary.VB6BackStyleConstants.fmBackStyleTransparent
      Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label38.ForeColor = System.Drawing.SystemColors.WindowText
      Me.Label38.Location = New System.Drawing.Point(6, 19)
      Me.Label38.Name = "Label38"
      Me.Label38.Size = New System.Drawing.Size(43, 13)
      Me.Label38.TabIndex = 65
      Me.Label38.Text = "Código "
      '
      'frTabSalarial
      '
      Me.frTabSalarial.BackColor = System.Drawing.SystemColors.Control
      Me.frTabSalarial.Controls.Add(Me.frNiveis)
      Me.frTabSalarial.Controls.Add(Me.lblTabSalNome)
      Me.frTabSalarial.Controls.Add(Me.lblTabSal)
      Me.frTabSalarial.Controls.Add(Me.lblTabSalVig)
      Me.frTabSalarial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.frTabSalarial.ForeColor = System.Drawing.SystemColors.ControlText
      Me.frTabSalarial.Location = New System.Drawing.Point(12, 104)
      Me.frTabSalarial.Name = "frTabSalarial"
      Me.frTabSalarial.Size = New System.Drawing.Size(533, 73)
      Me.frTabSalarial.TabIndex = 165
      Me.frTabSalarial.TabStop = False
      Me.frTabSalarial.Text = "Tabela Salarial Vigente"
      '
      'frNiveis
      '
      Me.frNiveis.BackColor = System.Drawing.SystemColors.Control
      Me.frNiveis.Controls.Add(Me.cbNiveis)
      Me.frNiveis.Controls.Add(Me.Label45)
      Me.frNiveis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.frNiveis.ForeColor = System.Drawing.SystemColors.ControlText
      Me.frNiveis.Location = New System.Drawing.Point(404, 8)
      Me.frNiveis.Name = "frNiveis"
      Me.frNiveis.Size = New System.Drawing.Size(121, 57)
      Me.frNiveis.TabIndex = 166
      Me.frNiveis.TabStop = False
      '
      'cbNiveis
      '
      Me.cbNiveis.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
      Me.cbNiveis.Enabled = False
      Me.cbNiveis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.cbNiveis.Location = New System.Drawing.Point(8, 28)
      Me.cbNiveis.Name = "cbNiveis"
      Me.cbNiveis.Size = New System.Drawing.Size(105, 21)
      Me.cbNiveis.Style = VBLibrary.VBRUN.ComboBoxConstants.vbComboDropdownList
      Me.cbNiveis.TabIndex = 167
      '
      'Label45
      '
      Me.Label45.AutoSize = True
      Me.Label45.BackColor = System.Drawing.SystemColors.Control
      Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label45.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label45.Location = New System.Drawing.Point(5, 12)
      Me.Label45.Name = "Label45"
      Me.Label45.Size = New System.Drawing.Size(38, 13)
      Me.Label45.TabIndex = 168
      Me.Label45.Text = "Níveis"
      '
      'lblTabSalNome
      '
      Me.lblTabSalNome.BackColor = System.Drawing.SystemColors.Control
      Me.lblTabSalNome.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblTabSalNome.ForeColor = System.Drawing.Color.Blue
      Me.lblTabSalNome.Location = New System.Drawing.Point(100, 24)
      Me.lblTabSalNome.Name = "lblTabSalNome"
      Me.lblTabSalNome.Size = New System.Drawing.Size(264, 13)
      Me.lblTabSalNome.TabIndex = 171
      Me.lblTabSalNome.Text = "TabSal"
      '
      'lblTabSal
      '
      Me.lblTabSal.BackColor = System.Drawing.SystemColors.Control
      Me.lblTabSal.BorderStyle = VBLibrary.VB6BorderStyleConstants.fmBorderStyleSingle
      Me.lblTabSal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblTabSal.ForeColor = System.Drawing.Color.Blue
      Me.lblTabSal.Location = New System.Drawing.Point(12, 20)
      Me.lblTabSal.Name = "lblTabSal"
      Me.lblTabSal.Size = New System.Drawing.Size(85, 19)
      Me.lblTabSal.TabIndex = 170
      '
      'lblTabSalVig
      '
      Me.lblTabSalVig.BackColor = System.Drawing.SystemColors.Control
      Me.lblTabSalVig.BorderStyle = VBLibrary.VB6BorderStyleConstants.fmBorderStyleSingle
      Me.lblTabSalVig.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblTabSalVig.ForeColor = System.Drawing.Color.Blue
      Me.lblTabSalVig.Location = New System.Drawing.Point(12, 44)
      Me.lblTabSalVig.Name = "lblTabSalVig"
      Me.lblTabSalVig.Size = New System.Drawing.Size(365, 17)
      Me.lblTabSalVig.TabIndex = 169
      Me.lblTabSalVig.Text = "Vigencia Tab Sal"
      '
      'frCargo
      '
      Me.frCargo.BackColor = System.Drawing.SystemColors.Control
      Me.frCargo.Controls.Add(Me.txCampo_021)
      Me.frCargo.Controls.Add(Me.cmdPlist_014)
      Me.frCargo.Controls.Add(Me.txCampo_016)
      Me.frCargo.Controls.Add(Me.Label17)
      Me.frCargo.Controls.Add(Me.lblGrupo)
      Me.frCargo.Controls.Add(Me.Label57)
      Me.frCargo.Controls.Add(Me.Label56)
      Me.frCargo.Controls.Add(Me.lblClasse)
      Me.frCargo.Controls.Add(Me.Label55)
      Me.frCargo.Controls.Add(Me.lblNivel)
      Me.frCargo.Controls.Add(Me.lblCargo)
      Me.frCargo.Controls.Add(Me.Label18)
      Me.frCargo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.frCargo.ForeColor = System.Drawing.SystemColors.ControlText
      Me.frCargo.Location = New System.Drawing.Point(12, 8)
      Me.frCargo.Name = "frCargo"
      Me.frCargo.Size = New System.Drawing.Size(533, 93)
      Me.frCargo.TabIndex = 152
      Me.frCargo.TabStop = False
      '
      'txCampo_021
      '
      Me.txCampo_021.Enabled = False
      Me.txCampo_021.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txCampo_021.ImeMode = System.Windows.Forms.ImeMode.Disable
      Me.txCampo_021.Location = New System.Drawing.Point(288, 64)
      Me.txCampo_021.MaxLength = 12
      Me.txCampo_021.Name = "txCampo_021"
      Me.txCampo_021.Size = New System.Drawing.Size(113, 20)
      Me.txCampo_021.TabIndex = 155
      Me.txCampo_021.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
      '
      'cmdPlist_014
      '
      Me.cmdPlist_014.BackColor = System.Drawing.SystemColors.Control
      Me.cmdPlist_014.DisabledPicture = CType(resources.GetObject("cmdPlist_014.DisabledPicture"), System.Drawing.Image)
      Me.cmdPlist_014.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.cmdPlist_014.ForeColor = System.Drawing.SystemColors.ControlText
      Me.cmdPlist_014.Location = New System.Drawing.Point(128, 15)
      Me.cmdPlist_014.Name = "cmdPlist_014"
      Me.cmdPlist_014.Picture = CType(resources.GetObject("cmdPlist_014.Picture"), System.Drawing.Image)
      Me.cmdPlist_014.Size = New System.Drawing.Size(24, 22)
      Me.cmdPlist_014.TabIndex = 154
      Me.cmdPlist_014.TabStop = False
      Me.cmdPlist_014.Text = "..."
      Me.cmdPlist_014.UseVisualStyleBackColor = False
      '
      'txCampo_016
      '
      Me.txCampo_016.Enabled = False
      Me.txCampo_016.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txCampo_016.Location = New System.Drawing.Point(44, 16)
      Me.txCampo_016.Name = "txCampo_016"
      Me.txCampo_016.Size = New System.Drawing.Size(80, 20)
      Me.txCampo_016.TabIndex = 153
      Me.txCampo_016.TabStop = False
      '
      'Label17
      '
      Me.Label17.AutoSize = True
      Me.Label17.BackColor = System.Drawing.SystemColors.Control
      Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label17.Location = New System.Drawing.Point(246, 67)
      Me.Label17.Name = "Label17"
      Me.Label17.Size = New System.Drawing.Size(39, 13)
      Me.Label17.TabIndex = 164
      Me.Label17.Text = "Salário"
      '
      'lblGrupo
      '
      Me.lblGrupo.BackColor = System.Drawing.SystemColors.Control
      Me.lblGrupo.BorderStyle = VBLibrary.VB6BorderStyleConstants.fmBorderStyleSingle
      Me.lblGrupo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblGrupo.ForeColor = System.Drawing.Color.Blue
      Me.lblGrupo.Location = New System.Drawing.Point(44, 40)
      Me.lblGrupo.Name = "lblGrupo"
      Me.lblGrupo.Size = New System.Drawing.Size(477, 17)
      Me.lblGrupo.TabIndex = 163
      Me.lblGrupo.Text = "Grupo"
      '
      'Label57
      '
      Me.Label57.AutoSize = True
      Me.Label57.BackColor = System.Drawing.SystemColors.Control
      Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label57.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label57.Location = New System.Drawing.Point(5, 41)
      Me.Label57.Name = "Label57"
      Me.Label57.Size = New System.Drawing.Size(36, 13)
      Me.Label57.TabIndex = 162
      Me.Label57.Text = "Grupo"
      '
      'Label56
      '
      Me.Label56.AutoSize = True
      Me.Label56.BackColor = System.Drawing.SystemColors.Control
      Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label56.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label56.Location = New System.Drawing.Point(3, 65)
      Me.Label56.Name = "Label56"
      Me.Label56.Size = New System.Drawing.Size(38, 13)
      Me.Label56.TabIndex = 161
      Me.Label56.Text = "Classe"
      '
      'lblClasse
      '
      Me.lblClasse.BackColor = System.Drawing.SystemColors.Control
      Me.lblClasse.BorderStyle = VBLibrary.VB6BorderStyleConstants.fmBorderStyleSingle
      Me.lblClasse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblClasse.ForeColor = System.Drawing.Color.Blue
      Me.lblClasse.Location = New System.Drawing.Point(44, 64)
      Me.lblClasse.Name = "lblClasse"
      Me.lblClasse.Size = New System.Drawing.Size(79, 17)
      Me.lblClasse.TabIndex = 160
      Me.lblClasse.Text = "Classe"
      '
      'Label55
      '
      Me.Label55.AutoSize = True
      Me.Label55.BackColor = System.Drawing.SystemColors.Control
      Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label55.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label55.Location = New System.Drawing.Point(147, 65)
      Me.Label55.Name = "Label55"
      Me.Label55.Size = New System.Drawing.Size(33, 13)
      Me.Label55.TabIndex = 159
      Me.Label55.Text = "Nível"
      '
      'lblNivel
      '
      Me.lblNivel.BackColor = System.Drawing.SystemColors.Control
      Me.lblNivel.BorderStyle = VBLibrary.VB6BorderStyleConstants.fmBorderStyleSingle
      Me.lblNivel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblNivel.ForeColor = System.Drawing.Color.Blue
      Me.lblNivel.Location = New System.Drawing.Point(184, 64)
      Me.lblNivel.Name = "lblNivel"
      Me.lblNivel.Size = New System.Drawing.Size(37, 17)
      Me.lblNivel.TabIndex = 158
      Me.lblNivel.Text = "Nivel"
      Me.lblNivel.TextAlign = System.Drawing.ContentAlignment.TopRight
      '
      'lblCargo
      '
      Me.lblCargo.AutoSize = True
      Me.lblCargo.BackColor = System.Drawing.SystemColors.Control
      Me.lblCargo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblCargo.ForeColor = System.Drawing.Color.Blue
      Me.lblCargo.Location = New System.Drawing.Point(157, 19)
      Me.lblCargo.Name = "lblCargo"
      Me.lblCargo.Size = New System.Drawing.Size(35, 13)
      Me.lblCargo.TabIndex = 157
      Me.lblCargo.Text = "Cargo"
      '
      'Label18
      '
      Me.Label18.Appearance = VBLibrary.VB6AppearanceConstants.fmAppearanceFlat
      Me.Label18.AutoSize = True
      Me.Label18.BackColor = System.Drawing.SystemColors.Control
      Me.Label18.BackStyle = VBLibrary.VB6BackStyleConstants.fmBackStyleTransparent
      Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label18.ForeColor = System.Drawing.SystemColors.WindowText
      Me.Label18.Location = New System.Drawing.Point(6, 19)
      Me.Label18.Name = "Label18"
      Me.Label18.Size = New System.Drawing.Size(35, 13)
      Me.Label18.TabIndex = 156
      Me.Label18.Text = "Cargo"
      '
      'frGratif
      '
      Me.frGratif.BackColor = System.Drawing.SystemColors.Control
      Me.frGratif.Controls.Add(Me.cbGratif)
      Me.frGratif.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.frGratif.ForeColor = System.Drawing.SystemColors.ControlText
      Me.frGratif.Location = New System.Drawing.Point(236, 180)
      Me.frGratif.Name = "frGratif"
      Me.frGratif.Size = New System.Drawing.Size(309, 45)
      Me.frGratif.TabIndex = 89
      Me.frGratif.TabStop = False
      Me.frGratif.Text = "Gratificações"
      Me.frGratif.Visible = False
      '
      'cbGratif
      '
      Me.cbGratif.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
      Me.cbGratif.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.cbGratif.Location = New System.Drawing.Point(9, 16)
      Me.cbGratif.Name = "cbGratif"
      Me.cbGratif.Size = New System.Drawing.Size(292, 21)
      Me.cbGratif.Style = VBLibrary.VBRUN.ComboBoxConstants.vbComboDropdownList
      Me.cbGratif.TabIndex = 90
      '
      'SSTab1_TabPage4
      '
      Me.SSTab1_TabPage4.BackColor = System.Drawing.SystemColors.Control
      Me.SSTab1_TabPage4.Controls.Add(Me.grCot)
      Me.SSTab1_TabPage4.Controls.Add(Me.cmdExclui)
      Me.SSTab1_TabPage4.Controls.Add(Me.cmdInclui)
      Me.SSTab1_TabPage4.Controls.Add(Me.cmdCancel)
      Me.SSTab1_TabPage4.Controls.Add(Me.Label4)
      Me.SSTab1_TabPage4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.SSTab1_TabPage4.Location = New System.Drawing.Point(4, 24)
      Me.SSTab1_TabPage4.Name = "SSTab1_TabPage4"
      Me.SSTab1_TabPage4.Size = New System.Drawing.Size(613, 229)
      Me.SSTab1_TabPage4.TabIndex = 4
      Me.SSTab1_TabPage4.Text = "Gratificação"
      '
      'grCot
      '
      Me.grCot.AllowBigSelection = False
      Me.grCot.Appearance = VBLibrary.MSFlexGridLib.AppearanceSettings.flexFlat
      Me.grCot.BackColorBkg = System.Drawing.Color.Empty
      Me.grCot.BackColorFixed = System.Drawing.Color.Empty
      Me.grCot.BackColorSel = System.Drawing.Color.Empty
      Me.grCot.BorderStyle = VBLibrary.MSFlexGridLib.BorderStyleSettings.flexBorderNone
      Me.grCot.FocusRect = VBLibrary.MSFlexGridLib.FocusRectSettings.flexFocusNone
      Me.grCot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.grCot.ForeColorFixed = System.Drawing.Color.Empty
      Me.grCot.ForeColorSel = System.Drawing.Color.Empty
      Me.grCot.FormatString = Nothing
      Me.grCot.GridColor = System.Drawing.Color.Empty
      Me.grCot.GridColorFixed = System.Drawing.Color.Empty
      Me.grCot.GridLines = VBLibrary.MSFlexGridLib.GridLineSettings.flexGridNone
      Me.grCot.GridLinesFixed = VBLibrary.MSFlexGridLib.GridLineSettings.flexGridNone
      Me.grCot.GridLineWidth = CType(0, Short)
      Me.grCot.HighLight = VBLibrary.MSFlexGridLib.HighLightSettings.flexHighlightNever
      Me.grCot.Location = New System.Drawing.Point(16, 16)
      Me.grCot.Name = "grCot"
      Me.grCot.Redraw = False
      Me.grCot.Size = New System.Drawing.Size(413, 137)
      Me.grCot.TabIndex = 149
      '
      'cmdExclui
      '
      Me.cmdExclui.BackColor = System.Drawing.SystemColors.Control
      Me.cmdExclui.Enabled = False
      Me.cmdExclui.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.cmdExclui.ForeColor = System.Drawing.SystemColors.ControlText
      Me.cmdExclui.Location = New System.Drawing.Point(270, 192)
      Me.cmdExclui.Name = "cmdExclui"
      Me.cmdExclui.Size = New System.Drawing.Size(79, 22)
      Me.cmdExclui.TabIndex = 143
      Me.cmdExclui.TabStop = False
      Me.cmdExclui.Text = "&Exclui"
      Me.cmdExclui.UseVisualStyleBackColor = False
      '
      'cmdInclui
      '
      Me.cmdInclui.BackColor = System.Drawing.SystemColors.Control
      Me.cmdInclui.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.cmdInclui.ForeColor = System.Drawing.SystemColors.ControlText
      Me.cmdInclui.Location = New System.Drawing.Point(188, 192)
      Me.cmdInclui.Name = "cmdInclui"
      Me.cmdInclui.Size = New System.Drawing.Size(79, 22)
      Me.cmdInclui.TabIndex = 142
      Me.cmdInclui.Text = "&Inclui"
      Me.cmdInclui.UseVisualStyleBackColor = False
      '
      'cmdCancel
      '
      Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
      Me.cmdCancel.Enabled = False
      Me.cmdCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
      Me.cmdCancel.Location = New System.Drawing.Point(352, 192)
      Me.cmdCancel.Name = "cmdCancel"
      Me.cmdCancel.Size = New System.Drawing.Size(79, 22)
      Me.cmdCancel.TabIndex = 141
      Me.cmdCancel.Text = "&Cancela"
      Me.cmdCancel.UseVisualStyleBackColor = False
      '
      'Label4
      '
      Me.Label4.Appearance = VBLibrary.VB6AppearanceConstants.fmAppearanceFlat
      Me.Label4.BackColor = System.Drawing.SystemColors.Window
      Me.Label4.BackStyle = VBLibrary.VB6BackStyleConstants.fmBackStyleTransparent
      Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label4.ForeColor = System.Drawing.Color.Blue
      Me.Label4.Location = New System.Drawing.Point(16, 156)
      Me.Label4.Name = "Label4"
      Me.Label4.Size = New System.Drawing.Size(412, 26)
      Me.Label4.TabIndex = 144
      Me.Label4.Text = "Mais de uma Gratificação vinculada a mesma Rubrica terão seus valores somados dura" & _
          "nte o cálculo da folha."
      '
      'SSTab1_TabPage5
      '
      Me.SSTab1_TabPage5.BackColor = System.Drawing.SystemColors.Control
      Me.SSTab1_TabPage5.Controls.Add(Me.lblRacaCor)
      Me.SSTab1_TabPage5.Controls.Add(Me.Label53)
      Me.SSTab1_TabPage5.Controls.Add(Me.Label33)
      Me.SSTab1_TabPage5.Controls.Add(Me.Label32)
      Me.SSTab1_TabPage5.Controls.Add(Me.Label31)
      Me.SSTab1_TabPage5.Controls.Add(Me.Label30)
      Me.SSTab1_TabPage5.Controls.Add(Me.Label29)
      Me.SSTab1_TabPage5.Controls.Add(Me.Label28)
      Me.SSTab1_TabPage5.Controls.Add(Me.lblTpAdmRAIS)
      Me.SSTab1_TabPage5.Controls.Add(Me.lblTpSalRAIS)
      Me.SSTab1_TabPage5.Controls.Add(Me.lblVinculo)
      Me.SSTab1_TabPage5.Controls.Add(Me.cmdPlist_008)
      Me.SSTab1_TabPage5.Controls.Add(Me.txCampo_043)
      Me.SSTab1_TabPage5.Controls.Add(Me.txCampo_025)
      Me.SSTab1_TabPage5.Controls.Add(Me.txCampo_024)
      Me.SSTab1_TabPage5.Controls.Add(Me.txCampo_023)
      Me.SSTab1_TabPage5.Controls.Add(Me.txCampo_027)
      Me.SSTab1_TabPage5.Controls.Add(Me.txCampo_026)
      Me.SSTab1_TabPage5.Controls.Add(Me.txCampo_028)
      Me.SSTab1_TabPage5.Controls.Add(Me.chkOpc_003)
      Me.SSTab1_TabPage5.Controls.Add(Me.Frame6)
      Me.SSTab1_TabPage5.Controls.Add(Me.cmdPlist_016)
      Me.SSTab1_TabPage5.Controls.Add(Me.cmdPlist_017)
      Me.SSTab1_TabPage5.Controls.Add(Me.cmdPlist_018)
      Me.SSTab1_TabPage5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.SSTab1_TabPage5.Location = New System.Drawing.Point(4, 24)
      Me.SSTab1_TabPage5.Name = "SSTab1_TabPage5"
      Me.SSTab1_TabPage5.Size = New System.Drawing.Size(613, 229)
      Me.SSTab1_TabPage5.TabIndex = 5
      Me.SSTab1_TabPage5.Text = "RAIS"
      '
      'lblRacaCor
      '
      Me.lblRacaCor.AutoSize = True
      Me.lblRacaCor.BackColor = System.Drawing.SystemColors.Control
      Me.lblRacaCor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblRacaCor.ForeColor = System.Drawing.Color.Blue
      Me.lblRacaCor.Location = New System.Drawing.Point(196, 193)
      Me.lblRacaCor.Name = "lblRacaCor"
      Me.lblRacaCor.Size = New System.Drawing.Size(49, 13)
      Me.lblRacaCor.TabIndex = 130
      Me.lblRacaCor.Text = "RacaCor"
      '
      'Label53
      '
      Me.Label53.Appearance = VBLibrary.VB6AppearanceConstants.fmAppearanceFlat
      Me.Label53.AutoSize = True
      Me.Label53.BackColor = System.Drawing.SystemColors.Window
      Me.Label53.BackStyle = VBLibrary.VB6BackStyleConstants.fmBackStyleTransparent
      Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label53.ForeColor = System.Drawing.SystemColors.WindowText
      Me.Label53.Location = New System.Drawing.Point(59, 191)
      Me.Label53.Name = "Label53"
      Me.Label53.Size = New System.Drawing.Size(54, 13)
      Me.Label53.TabIndex = 131
      Me.Label53.Text = "Raça/Cor"
      '
      'Label33
      '
      Me.Label33.Appearance = VBLibrary.VB6AppearanceConstants.fmAppearanceFlat
      Me.Label33.AutoSize = True
      Me.Label33.BackColor = System.Drawing.SystemColors.Window
      Me.Label33.BackStyle = VBLibrary.VB6BackStyleConstants.fmBackStyleTransparent
      Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label33.ForeColor = System.Drawing.SystemColors.WindowText
      Me.Label33.Location = New System.Drawing.Point(368, 79)
      Me.Label33.Name = "Label33"
      Me.Label33.Size = New System.Drawing.Size(89, 13)
      Me.Label33.TabIndex = 132
      Me.Label33.Text = "Nro. Meses RAIS"
      Me.Label33.Visible = False
      '
      'Label32
      '
      Me.Label32.Appearance = VBLibrary.VB6AppearanceConstants.fmAppearanceFlat
      Me.Label32.AutoSize = True
      Me.Label32.BackColor = System.Drawing.SystemColors.Window
      Me.Label32.BackStyle = VBLibrary.VB6BackStyleConstants.fmBackStyleTransparent
      Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label32.ForeColor = System.Drawing.SystemColors.WindowText
      Me.Label32.Location = New System.Drawing.Point(377, 51)
      Me.Label32.Name = "Label32"
      Me.Label32.Size = New System.Drawing.Size(80, 13)
      Me.Label32.TabIndex = 133
      Me.Label32.Text = "Mês 13. Salário"
      Me.Label32.Visible = False
      '
      'Label31
      '
      Me.Label31.Appearance = VBLibrary.VB6AppearanceConstants.fmAppearanceFlat
      Me.Label31.AutoSize = True
      Me.Label31.BackColor = System.Drawing.SystemColors.Window
      Me.Label31.BackStyle = VBLibrary.VB6BackStyleConstants.fmBackStyleTransparent
      Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label31.ForeColor = System.Drawing.SystemColors.WindowText
      Me.Label31.Location = New System.Drawing.Point(363, 23)
      Me.Label31.Name = "Label31"
      Me.Label31.Size = New System.Drawing.Size(94, 13)
      Me.Label31.TabIndex = 134
      Me.Label31.Text = "Mês Adto. 13. Sal."
      Me.Label31.Visible = False
      '
      'Label30
      '
      Me.Label30.Appearance = VBLibrary.VB6AppearanceConstants.fmAppearanceFlat
      Me.Label30.AutoSize = True
      Me.Label30.BackColor = System.Drawing.SystemColors.Window
      Me.Label30.BackStyle = VBLibrary.VB6BackStyleConstants.fmBackStyleTransparent
      Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label30.ForeColor = System.Drawing.SystemColors.WindowText
      Me.Label30.Location = New System.Drawing.Point(35, 135)
      Me.Label30.Name = "Label30"
      Me.Label30.Size = New System.Drawing.Size(78, 13)
      Me.Label30.TabIndex = 135
      Me.Label30.Text = "Tipo de Salário"
      '
      'Label29
      '
      Me.Label29.Appearance = VBLibrary.VB6AppearanceConstants.fmAppearanceFlat
      Me.Label29.AutoSize = True
      Me.Label29.BackColor = System.Drawing.SystemColors.Window
      Me.Label29.BackStyle = VBLibrary.VB6BackStyleConstants.fmBackStyleTransparent
      Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label29.ForeColor = System.Drawing.SystemColors.WindowText
      Me.Label29.Location = New System.Drawing.Point(22, 107)
      Me.Label29.Name = "Label29"
      Me.Label29.Size = New System.Drawing.Size(91, 13)
      Me.Label29.TabIndex = 136
      Me.Label29.Text = "Tipo de Admissão"
      '
      'Label28
      '
      Me.Label28.Appearance = VBLibrary.VB6AppearanceConstants.fmAppearanceFlat
      Me.Label28.AutoSize = True
      Me.Label28.BackColor = System.Drawing.SystemColors.Window
      Me.Label28.BackStyle = VBLibrary.VB6BackStyleConstants.fmBackStyleTransparent
      Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label28.ForeColor = System.Drawing.SystemColors.WindowText
      Me.Label28.Location = New System.Drawing.Point(69, 163)
      Me.Label28.Name = "Label28"
      Me.Label28.Size = New System.Drawing.Size(44, 13)
      Me.Label28.TabIndex = 137
      Me.Label28.Text = "Vínculo"
      '
      'lblTpAdmRAIS
      '
      Me.lblTpAdmRAIS.AutoSize = True
      Me.lblTpAdmRAIS.BackColor = System.Drawing.SystemColors.Control
      Me.lblTpAdmRAIS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblTpAdmRAIS.ForeColor = System.Drawing.Color.Blue
      Me.lblTpAdmRAIS.Location = New System.Drawing.Point(196, 107)
      Me.lblTpAdmRAIS.Name = "lblTpAdmRAIS"
      Me.lblTpAdmRAIS.Size = New System.Drawing.Size(41, 13)
      Me.lblTpAdmRAIS.TabIndex = 138
      Me.lblTpAdmRAIS.Text = "TpAdm"
      '
      'lblTpSalRAIS
      '
      Me.lblTpSalRAIS.AutoSize = True
      Me.lblTpSalRAIS.BackColor = System.Drawing.SystemColors.Control
      Me.lblTpSalRAIS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblTpSalRAIS.ForeColor = System.Drawing.Color.Blue
      Me.lblTpSalRAIS.Location = New System.Drawing.Point(196, 135)
      Me.lblTpSalRAIS.Name = "lblTpSalRAIS"
      Me.lblTpSalRAIS.Size = New System.Drawing.Size(35, 13)
      Me.lblTpSalRAIS.TabIndex = 139
      Me.lblTpSalRAIS.Text = "TpSal"
      '
      'lblVinculo
      '
      Me.lblVinculo.AutoSize = True
      Me.lblVinculo.BackColor = System.Drawing.SystemColors.Control
      Me.lblVinculo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblVinculo.ForeColor = System.Drawing.Color.Blue
      Me.lblVinculo.Location = New System.Drawing.Point(196, 163)
      Me.lblVinculo.Name = "lblVinculo"
      Me.lblVinculo.Size = New System.Drawing.Size(42, 13)
      Me.lblVinculo.TabIndex = 140
      Me.lblVinculo.Text = "Vinculo"
      '
      'cmdPlist_008
      '
      Me.cmdPlist_008.BackColor = System.Drawing.SystemColors.Control
      Me.cmdPlist_008.DisabledPicture = CType(resources.GetObject("cmdPlist_008.DisabledPicture"), System.Drawing.Image)
      Me.cmdPlist_008.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.cmdPlist_008.ForeColor = System.Drawing.SystemColors.ControlText
      Me.cmdPlist_008.Location = New System.Drawing.Point(168, 187)
      Me.cmdPlist_008.Name = "cmdPlist_008"
      Me.cmdPlist_008.Picture = CType(resources.GetObject("cmdPlist_008.Picture"), System.Drawing.Image)
      Me.cmdPlist_008.Size = New System.Drawing.Size(24, 22)
      Me.cmdPlist_008.TabIndex = 114
      Me.cmdPlist_008.TabStop = False
      Me.cmdPlist_008.Text = "..."
      Me.cmdPlist_008.UseVisualStyleBackColor = False
      '
      'txCampo_043
      '
      Me.txCampo_043.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txCampo_043.Location = New System.Drawing.Point(116, 188)
      Me.txCampo_043.Name = "txCampo_043"
      Me.txCampo_043.Size = New System.Drawing.Size(49, 20)
      Me.txCampo_043.TabIndex = 115
      Me.txCampo_043.Tag = "RACACOR"
      '
      'txCampo_025
      '
      Me.txCampo_025.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txCampo_025.Location = New System.Drawing.Point(460, 76)
      Me.txCampo_025.MaxLength = 2
      Me.txCampo_025.Name = "txCampo_025"
      Me.txCampo_025.Size = New System.Drawing.Size(57, 20)
      Me.txCampo_025.TabIndex = 116
      Me.txCampo_025.Visible = False
      '
      'txCampo_024
      '
      Me.txCampo_024.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txCampo_024.Location = New System.Drawing.Point(460, 48)
      Me.txCampo_024.MaxLength = 2
      Me.txCampo_024.Name = "txCampo_024"
      Me.txCampo_024.Size = New System.Drawing.Size(57, 20)
      Me.txCampo_024.TabIndex = 117
      Me.txCampo_024.Visible = False
      '
      'txCampo_023
      '
      Me.txCampo_023.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txCampo_023.Location = New System.Drawing.Point(460, 20)
      Me.txCampo_023.MaxLength = 2
      Me.txCampo_023.Name = "txCampo_023"
      Me.txCampo_023.Size = New System.Drawing.Size(57, 20)
      Me.txCampo_023.TabIndex = 118
      Me.txCampo_023.Visible = False
      '
      'txCampo_027
      '
      Me.txCampo_027.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txCampo_027.Location = New System.Drawing.Point(116, 132)
      Me.txCampo_027.Name = "txCampo_027"
      Me.txCampo_027.Size = New System.Drawing.Size(49, 20)
      Me.txCampo_027.TabIndex = 119
      Me.txCampo_027.Tag = "TPSLRAIS"
      '
      'txCampo_026
      '
      Me.txCampo_026.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txCampo_026.Location = New System.Drawing.Point(116, 104)
      Me.txCampo_026.Name = "txCampo_026"
      Me.txCampo_026.Size = New System.Drawing.Size(49, 20)
      Me.txCampo_026.TabIndex = 120
      Me.txCampo_026.Tag = "TPADRAIS"
      '
      'txCampo_028
      '
      Me.txCampo_028.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txCampo_028.Location = New System.Drawing.Point(116, 160)
      Me.txCampo_028.Name = "txCampo_028"
      Me.txCampo_028.Size = New System.Drawing.Size(49, 20)
      Me.txCampo_028.TabIndex = 121
      Me.txCampo_028.Tag = "VINCRAIS"
      '
      'chkOpc_003
      '
      Me.chkOpc_003.BackColor = System.Drawing.SystemColors.Control
      Me.chkOpc_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.chkOpc_003.ForeColor = System.Drawing.SystemColors.ControlText
      Me.chkOpc_003.Location = New System.Drawing.Point(24, 16)
      Me.chkOpc_003.Name = "chkOpc_003"
      Me.chkOpc_003.Size = New System.Drawing.Size(148, 18)
      Me.chkOpc_003.TabIndex = 122
      Me.chkOpc_003.Text = "Participa da RAIS"
      Me.chkOpc_003.UseVisualStyleBackColor = False
      '
      'Frame6
      '
      Me.Frame6.BackColor = System.Drawing.SystemColors.Control
      Me.Frame6.Controls.Add(Me.opOpc_004)
      Me.Frame6.Controls.Add(Me.opOpc_003)
      Me.Frame6.Controls.Add(Me.opOpc_002)
      Me.Frame6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Frame6.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Frame6.Location = New System.Drawing.Point(20, 40)
      Me.Frame6.Name = "Frame6"
      Me.Frame6.Size = New System.Drawing.Size(309, 49)
      Me.Frame6.TabIndex = 123
      Me.Frame6.TabStop = False
      Me.Frame6.Text = "Comissionado"
      '
      'opOpc_004
      '
      Me.opOpc_004.BackColor = System.Drawing.SystemColors.Control
      Me.opOpc_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.opOpc_004.ForeColor = System.Drawing.SystemColors.ControlText
      Me.opOpc_004.Location = New System.Drawing.Point(148, 24)
      Me.opOpc_004.Name = "opOpc_004"
      Me.opOpc_004.Size = New System.Drawing.Size(130, 17)
      Me.opOpc_004.TabIndex = 126
      Me.opOpc_004.TabStop = True
      Me.opOpc_004.Text = "Não é comissionado"
      Me.opOpc_004.UseVisualStyleBackColor = False
      '
      'opOpc_003
      '
      Me.opOpc_003.BackColor = System.Drawing.SystemColors.Control
      Me.opOpc_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.opOpc_003.ForeColor = System.Drawing.SystemColors.ControlText
      Me.opOpc_003.Location = New System.Drawing.Point(76, 24)
      Me.opOpc_003.Name = "opOpc_003"
      Me.opOpc_003.Size = New System.Drawing.Size(62, 17)
      Me.opOpc_003.TabIndex = 125
      Me.opOpc_003.TabStop = True
      Me.opOpc_003.Text = "Misto"
      Me.opOpc_003.UseVisualStyleBackColor = False
      '
      'opOpc_002
      '
      Me.opOpc_002.BackColor = System.Drawing.SystemColors.Control
      Me.opOpc_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.opOpc_002.ForeColor = System.Drawing.SystemColors.ControlText
      Me.opOpc_002.Location = New System.Drawing.Point(12, 24)
      Me.opOpc_002.Name = "opOpc_002"
      Me.opOpc_002.Size = New System.Drawing.Size(58, 17)
      Me.opOpc_002.TabIndex = 124
      Me.opOpc_002.TabStop = True
      Me.opOpc_002.Text = "Puro"
      Me.opOpc_002.UseVisualStyleBackColor = False
      '
      'cmdPlist_016
      '
      Me.cmdPlist_016.BackColor = System.Drawing.SystemColors.Control
      Me.cmdPlist_016.DisabledPicture = CType(resources.GetObject("cmdPlist_016.DisabledPicture"), System.Drawing.Image)
      Me.cmdPlist_016.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.cmdPlist_016.ForeColor = System.Drawing.SystemColors.ControlText
      Me.cmdPlist_016.Location = New System.Drawing.Point(168, 103)
      Me.cmdPlist_016.Name = "cmdPlist_016"
      Me.cmdPlist_016.Picture = CType(resources.GetObject("cmdPlist_016.Picture"), System.Drawing.Image)
      Me.cmdPlist_016.Size = New System.Drawing.Size(24, 22)
      Me.cmdPlist_016.TabIndex = 127
      Me.cmdPlist_016.TabStop = False
      Me.cmdPlist_016.Text = "..."
      Me.cmdPlist_016.UseVisualStyleBackColor = False
      '
      'cmdPlist_017
      '
      Me.cmdPlist_017.BackColor = System.Drawing.SystemColors.Control
      Me.cmdPlist_017.DisabledPicture = CType(resources.GetObject("cmdPlist_017.DisabledPicture"), System.Drawing.Image)
      Me.cmdPlist_017.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.cmdPlist_017.ForeColor = System.Drawing.SystemColors.ControlText
      Me.cmdPlist_017.Location = New System.Drawing.Point(168, 131)
      Me.cmdPlist_017.Name = "cmdPlist_017"
      Me.cmdPlist_017.Picture = CType(resources.GetObject("cmdPlist_017.Picture"), System.Drawing.Image)
      Me.cmdPlist_017.Size = New System.Drawing.Size(24, 22)
      Me.cmdPlist_017.TabIndex = 128
      Me.cmdPlist_017.TabStop = False
      Me.cmdPlist_017.Text = "..."
      Me.cmdPlist_017.UseVisualStyleBackColor = False
      '
      'cmdPlist_018
      '
      Me.cmdPlist_018.BackColor = System.Drawing.SystemColors.Control
      Me.cmdPlist_018.DisabledPicture = CType(resources.GetObject("cmdPlist_018.DisabledPicture"), System.Drawing.Image)
      Me.cmdPlist_018.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.cmdPlist_018.ForeColor = System.Drawing.SystemColors.ControlText
      Me.cmdPlist_018.Location = New System.Drawing.Point(168, 159)
      Me.cmdPlist_018.Name = "cmdPlist_018"
      Me.cmdPlist_018.Picture = CType(resources.GetObject("cmdPlist_018.Picture"), System.Drawing.Image)
      Me.cmdPlist_018.Size = New System.Drawing.Size(24, 22)
      Me.cmdPlist_018.TabIndex = 129
      Me.cmdPlist_018.TabStop = False
      Me.cmdPlist_018.Text = "..."
      Me.cmdPlist_018.UseVisualStyleBackColor = False
      '
      'SSTab1_TabPage6
      '
      Me.SSTab1_TabPage6.BackColor = System.Drawing.SystemColors.Control
      Me.SSTab1_TabPage6.Controls.Add(Me.Label43)
      Me.SSTab1_TabPage6.Controls.Add(Me.Label37)
      Me.SSTab1_TabPage6.Controls.Add(Me.Label36)
      Me.SSTab1_TabPage6.Controls.Add(Me.Label35)
      Me.SSTab1_TabPage6.Controls.Add(Me.Label34)
      Me.SSTab1_TabPage6.Controls.Add(Me.lblTpAdmFGTS)
      Me.SSTab1_TabPage6.Controls.Add(Me.lblBancoFGTS)
      Me.SSTab1_TabPage6.Controls.Add(Me.lblTpAdmCAGED)
      Me.SSTab1_TabPage6.Controls.Add(Me.txeCampo_006)
      Me.SSTab1_TabPage6.Controls.Add(Me.txeCampo_005)
      Me.SSTab1_TabPage6.Controls.Add(Me.txeCampo_008)
      Me.SSTab1_TabPage6.Controls.Add(Me.txeCampo_007)
      Me.SSTab1_TabPage6.Controls.Add(Me.txCampo_032)
      Me.SSTab1_TabPage6.Controls.Add(Me.txCampo_033)
      Me.SSTab1_TabPage6.Controls.Add(Me.txCampo_034)
      Me.SSTab1_TabPage6.Controls.Add(Me.txCampo_035)
      Me.SSTab1_TabPage6.Controls.Add(Me.txCampo_036)
      Me.SSTab1_TabPage6.Controls.Add(Me.txCampo_031)
      Me.SSTab1_TabPage6.Controls.Add(Me.txCampo_030)
      Me.SSTab1_TabPage6.Controls.Add(Me.txCampo_029)
      Me.SSTab1_TabPage6.Controls.Add(Me.cmdPlist_019)
      Me.SSTab1_TabPage6.Controls.Add(Me.cmdPlist_020)
      Me.SSTab1_TabPage6.Controls.Add(Me.cmdPlist_021)
      Me.SSTab1_TabPage6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.SSTab1_TabPage6.Location = New System.Drawing.Point(4, 24)
      Me.SSTab1_TabPage6.Name = "SSTab1_TabPage6"
      Me.SSTab1_TabPage6.Size = New System.Drawing.Size(613, 229)
      Me.SSTab1_TabPage6.TabIndex = 6
      Me.SSTab1_TabPage6.Text = "FGTS"
      '
      'Label43
      '
      Me.Label43.Appearance = VBLibrary.VB6AppearanceConstants.fmAppearanceFlat
      Me.Label43.AutoSize = True
      Me.Label43.BackColor = System.Drawing.SystemColors.Window
      Me.Label43.BackStyle = VBLibrary.VB6BackStyleConstants.fmBackStyleTransparent
      Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label43.ForeColor = System.Drawing.SystemColors.WindowText
      Me.Label43.Location = New System.Drawing.Point(14, 171)
      Me.Label43.Name = "Label43"
      Me.Label43.Size = New System.Drawing.Size(131, 13)
      Me.Label43.TabIndex = 106
      Me.Label43.Text = "Tipo de Admissão CAGED"
      '
      'Label37
      '
      Me.Label37.Appearance = VBLibrary.VB6AppearanceConstants.fmAppearanceFlat
      Me.Label37.AutoSize = True
      Me.Label37.BackColor = System.Drawing.SystemColors.Window
      Me.Label37.BackStyle = VBLibrary.VB6BackStyleConstants.fmBackStyleTransparent
      Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label37.ForeColor = System.Drawing.SystemColors.WindowText
      Me.Label37.Location = New System.Drawing.Point(25, 19)
      Me.Label37.Name = "Label37"
      Me.Label37.Size = New System.Drawing.Size(80, 13)
      Me.Label37.TabIndex = 107
      Me.Label37.Text = "Data de Opção"
      '
      'Label36
      '
      Me.Label36.Appearance = VBLibrary.VB6AppearanceConstants.fmAppearanceFlat
      Me.Label36.AutoSize = True
      Me.Label36.BackColor = System.Drawing.SystemColors.Window
      Me.Label36.BackStyle = VBLibrary.VB6BackStyleConstants.fmBackStyleTransparent
      Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label36.ForeColor = System.Drawing.SystemColors.WindowText
      Me.Label36.Location = New System.Drawing.Point(30, 115)
      Me.Label36.Name = "Label36"
      Me.Label36.Size = New System.Drawing.Size(75, 13)
      Me.Label36.TabIndex = 108
      Me.Label36.Text = "Número Conta"
      '
      'Label35
      '
      Me.Label35.Appearance = VBLibrary.VB6AppearanceConstants.fmAppearanceFlat
      Me.Label35.AutoSize = True
      Me.Label35.BackColor = System.Drawing.SystemColors.Window
      Me.Label35.BackStyle = VBLibrary.VB6BackStyleConstants.fmBackStyleTransparent
      Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label35.ForeColor = System.Drawing.SystemColors.WindowText
      Me.Label35.Location = New System.Drawing.Point(36, 83)
      Me.Label35.Name = "Label35"
      Me.Label35.Size = New System.Drawing.Size(69, 13)
      Me.Label35.TabIndex = 109
      Me.Label35.Text = "Banco FGTS"
      '
      'Label34
      '
      Me.Label34.Appearance = VBLibrary.VB6AppearanceConstants.fmAppearanceFlat
      Me.Label34.AutoSize = True
      Me.Label34.BackColor = System.Drawing.SystemColors.Window
      Me.Label34.BackStyle = VBLibrary.VB6BackStyleConstants.fmBackStyleTransparent
      Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label34.ForeColor = System.Drawing.SystemColors.WindowText
      Me.Label34.Location = New System.Drawing.Point(14, 51)
      Me.Label34.Name = "Label34"
      Me.Label34.Size = New System.Drawing.Size(91, 13)
      Me.Label34.TabIndex = 110
      Me.Label34.Text = "Tipo de Admissão"
      '
      'lblTpAdmFGTS
      '
      Me.lblTpAdmFGTS.AutoSize = True
      Me.lblTpAdmFGTS.BackColor = System.Drawing.SystemColors.Control
      Me.lblTpAdmFGTS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblTpAdmFGTS.ForeColor = System.Drawing.Color.Blue
      Me.lblTpAdmFGTS.Location = New System.Drawing.Point(204, 51)
      Me.lblTpAdmFGTS.Name = "lblTpAdmFGTS"
      Me.lblTpAdmFGTS.Size = New System.Drawing.Size(48, 13)
      Me.lblTpAdmFGTS.TabIndex = 111
      Me.lblTpAdmFGTS.Text = "TpAdmis"
      '
      'lblBancoFGTS
      '
      Me.lblBancoFGTS.AutoSize = True
      Me.lblBancoFGTS.BackColor = System.Drawing.SystemColors.Control
      Me.lblBancoFGTS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblBancoFGTS.ForeColor = System.Drawing.Color.Blue
      Me.lblBancoFGTS.Location = New System.Drawing.Point(204, 83)
      Me.lblBancoFGTS.Name = "lblBancoFGTS"
      Me.lblBancoFGTS.Size = New System.Drawing.Size(38, 13)
      Me.lblBancoFGTS.TabIndex = 112
      Me.lblBancoFGTS.Text = "Banco"
      '
      'lblTpAdmCAGED
      '
      Me.lblTpAdmCAGED.AutoSize = True
      Me.lblTpAdmCAGED.BackColor = System.Drawing.SystemColors.Control
      Me.lblTpAdmCAGED.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblTpAdmCAGED.ForeColor = System.Drawing.Color.Blue
      Me.lblTpAdmCAGED.Location = New System.Drawing.Point(240, 171)
      Me.lblTpAdmCAGED.Name = "lblTpAdmCAGED"
      Me.lblTpAdmCAGED.Size = New System.Drawing.Size(41, 13)
      Me.lblTpAdmCAGED.TabIndex = 113
      Me.lblTpAdmCAGED.Text = "TpAdm"
      '
      'txeCampo_006
      '
      Me.txeCampo_006.AllowPromptAsInput = False
      Me.txeCampo_006.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
      Me.txeCampo_006.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
      Me.txeCampo_006.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txeCampo_006.HidePromptOnLeave = True
      Me.txeCampo_006.Location = New System.Drawing.Point(108, 112)
      Me.txeCampo_006.Name = "txeCampo_006"
      Me.txeCampo_006.ResetOnPrompt = False
      Me.txeCampo_006.ResetOnSpace = False
      Me.txeCampo_006.Size = New System.Drawing.Size(145, 20)
      Me.txeCampo_006.TabIndex = 105
      Me.txeCampo_006.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
      '
      'txeCampo_005
      '
      Me.txeCampo_005.AllowPromptAsInput = False
      Me.txeCampo_005.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
      Me.txeCampo_005.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
      Me.txeCampo_005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txeCampo_005.HidePromptOnLeave = True
      Me.txeCampo_005.Location = New System.Drawing.Point(108, 16)
      Me.txeCampo_005.Name = "txeCampo_005"
      Me.txeCampo_005.ResetOnPrompt = False
      Me.txeCampo_005.ResetOnSpace = False
      Me.txeCampo_005.Size = New System.Drawing.Size(89, 20)
      Me.txeCampo_005.TabIndex = 104
      Me.txeCampo_005.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
      '
      'txeCampo_008
      '
      Me.txeCampo_008.AllowPromptAsInput = False
      Me.txeCampo_008.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
      Me.txeCampo_008.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
      Me.txeCampo_008.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txeCampo_008.HidePromptOnLeave = True
      Me.txeCampo_008.Location = New System.Drawing.Point(464, 196)
      Me.txeCampo_008.Mask = "Campo Invisível apenas para manter array"
      Me.txeCampo_008.Name = "txeCampo_008"
      Me.txeCampo_008.ResetOnPrompt = False
      Me.txeCampo_008.ResetOnSpace = False
      Me.txeCampo_008.Size = New System.Drawing.Size(81, 20)
      Me.txeCampo_008.TabIndex = 97
      Me.txeCampo_008.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
      Me.txeCampo_008.Visible = False
      '
      'txeCampo_007
      '
      Me.txeCampo_007.AllowPromptAsInput = False
      Me.txeCampo_007.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
      Me.txeCampo_007.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
      Me.txeCampo_007.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txeCampo_007.HidePromptOnLeave = True
      Me.txeCampo_007.Location = New System.Drawing.Point(448, 196)
      Me.txeCampo_007.Mask = "Campo Invisível apenas para manter array"
      Me.txeCampo_007.Name = "txeCampo_007"
      Me.txeCampo_007.ResetOnPrompt = False
      Me.txeCampo_007.ResetOnSpace = False
      Me.txeCampo_007.Size = New System.Drawing.Size(81, 20)
      Me.txeCampo_007.TabIndex = 96
      Me.txeCampo_007.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
      Me.txeCampo_007.Visible = False
      '
      'txCampo_032
      '
      Me.txCampo_032.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txCampo_032.Location = New System.Drawing.Point(448, 172)
      Me.txCampo_032.Name = "txCampo_032"
      Me.txCampo_032.Size = New System.Drawing.Size(49, 20)
      Me.txCampo_032.TabIndex = 91
      Me.txCampo_032.Tag = "VINCRAIS"
      Me.txCampo_032.Text = "Campo Invisível apenas para manter array"
      Me.txCampo_032.Visible = False
      '
      'txCampo_033
      '
      Me.txCampo_033.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txCampo_033.Location = New System.Drawing.Point(460, 172)
      Me.txCampo_033.Name = "txCampo_033"
      Me.txCampo_033.Size = New System.Drawing.Size(49, 20)
      Me.txCampo_033.TabIndex = 92
      Me.txCampo_033.Tag = "VINCRAIS"
      Me.txCampo_033.Text = "Campo Invisível apenas para manter array"
      Me.txCampo_033.Visible = False
      '
      'txCampo_034
      '
      Me.txCampo_034.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txCampo_034.Location = New System.Drawing.Point(472, 172)
      Me.txCampo_034.Name = "txCampo_034"
      Me.txCampo_034.Size = New System.Drawing.Size(49, 20)
      Me.txCampo_034.TabIndex = 93
      Me.txCampo_034.Tag = "VINCRAIS"
      Me.txCampo_034.Text = "Campo Invisível apenas para manter array"
      Me.txCampo_034.Visible = False
      '
      'txCampo_035
      '
      Me.txCampo_035.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txCampo_035.Location = New System.Drawing.Point(484, 172)
      Me.txCampo_035.Name = "txCampo_035"
      Me.txCampo_035.Size = New System.Drawing.Size(49, 20)
      Me.txCampo_035.TabIndex = 94
      Me.txCampo_035.Tag = "VINCRAIS"
      Me.txCampo_035.Text = "Campo Invisível apenas para manter array"
      Me.txCampo_035.Visible = False
      '
      'txCampo_036
      '
      Me.txCampo_036.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txCampo_036.Location = New System.Drawing.Point(496, 172)
      Me.txCampo_036.Name = "txCampo_036"
      Me.txCampo_036.Size = New System.Drawing.Size(49, 20)
      Me.txCampo_036.TabIndex = 95
      Me.txCampo_036.Tag = "VINCRAIS"
      Me.txCampo_036.Text = "Campo Invisível apenas para manter array"
      Me.txCampo_036.Visible = False
      '
      'txCampo_031
      '
      Me.txCampo_031.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txCampo_031.Location = New System.Drawing.Point(148, 168)
      Me.txCampo_031.Name = "txCampo_031"
      Me.txCampo_031.Size = New System.Drawing.Size(65, 20)
      Me.txCampo_031.TabIndex = 98
      Me.txCampo_031.Tag = "TPADCAGE"
      '
      'txCampo_030
      '
      Me.txCampo_030.Enabled = False
      Me.txCampo_030.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txCampo_030.Location = New System.Drawing.Point(108, 80)
      Me.txCampo_030.Name = "txCampo_030"
      Me.txCampo_030.Size = New System.Drawing.Size(65, 20)
      Me.txCampo_030.TabIndex = 99
      '
      'txCampo_029
      '
      Me.txCampo_029.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txCampo_029.Location = New System.Drawing.Point(108, 48)
      Me.txCampo_029.Name = "txCampo_029"
      Me.txCampo_029.Size = New System.Drawing.Size(65, 20)
      Me.txCampo_029.TabIndex = 100
      Me.txCampo_029.Tag = "TPADFGTS"
      '
      'cmdPlist_019
      '
      Me.cmdPlist_019.BackColor = System.Drawing.SystemColors.Control
      Me.cmdPlist_019.DisabledPicture = CType(resources.GetObject("cmdPlist_019.DisabledPicture"), System.Drawing.Image)
      Me.cmdPlist_019.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.cmdPlist_019.ForeColor = System.Drawing.SystemColors.ControlText
      Me.cmdPlist_019.Location = New System.Drawing.Point(176, 47)
      Me.cmdPlist_019.Name = "cmdPlist_019"
      Me.cmdPlist_019.Picture = CType(resources.GetObject("cmdPlist_019.Picture"), System.Drawing.Image)
      Me.cmdPlist_019.Size = New System.Drawing.Size(24, 22)
      Me.cmdPlist_019.TabIndex = 101
      Me.cmdPlist_019.TabStop = False
      Me.cmdPlist_019.Text = "..."
      Me.cmdPlist_019.UseVisualStyleBackColor = False
      '
      'cmdPlist_020
      '
      Me.cmdPlist_020.BackColor = System.Drawing.SystemColors.Control
      Me.cmdPlist_020.DisabledPicture = CType(resources.GetObject("cmdPlist_020.DisabledPicture"), System.Drawing.Image)
      Me.cmdPlist_020.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.cmdPlist_020.ForeColor = System.Drawing.SystemColors.ControlText
      Me.cmdPlist_020.Location = New System.Drawing.Point(176, 79)
      Me.cmdPlist_020.Name = "cmdPlist_020"
      Me.cmdPlist_020.Picture = CType(resources.GetObject("cmdPlist_020.Picture"), System.Drawing.Image)
      Me.cmdPlist_020.Size = New System.Drawing.Size(24, 22)
      Me.cmdPlist_020.TabIndex = 102
      Me.cmdPlist_020.TabStop = False
      Me.cmdPlist_020.Text = "..."
      Me.cmdPlist_020.UseVisualStyleBackColor = False
      '
      'cmdPlist_021
      '
      Me.cmdPlist_021.BackColor = System.Drawing.SystemColors.Control
      Me.cmdPlist_021.DisabledPicture = CType(resources.GetObject("cmdPlist_021.DisabledPicture"), System.Drawing.Image)
      Me.cmdPlist_021.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.cmdPlist_021.ForeColor = System.Drawing.SystemColors.ControlText
      Me.cmdPlist_021.Location = New System.Drawing.Point(216, 167)
      Me.cmdPlist_021.Name = "cmdPlist_021"
      Me.cmdPlist_021.Picture = CType(resources.GetObject("cmdPlist_021.Picture"), System.Drawing.Image)
      Me.cmdPlist_021.Size = New System.Drawing.Size(24, 22)
      Me.cmdPlist_021.TabIndex = 103
      Me.cmdPlist_021.TabStop = False
      Me.cmdPlist_021.Text = "..."
      Me.cmdPlist_021.UseVisualStyleBackColor = False
      '
      'SSTab1_TabPage7
      '
      Me.SSTab1_TabPage7.BackColor = System.Drawing.SystemColors.Control
      Me.SSTab1_TabPage7.Controls.Add(Me.txCampo_037)
      Me.SSTab1_TabPage7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.SSTab1_TabPage7.Location = New System.Drawing.Point(4, 24)
      Me.SSTab1_TabPage7.Name = "SSTab1_TabPage7"
      Me.SSTab1_TabPage7.Size = New System.Drawing.Size(613, 229)
      Me.SSTab1_TabPage7.TabIndex = 7
      Me.SSTab1_TabPage7.Text = "Observações"
      '
      'txCampo_037
      '
      Me.txCampo_037.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txCampo_037.Location = New System.Drawing.Point(12, 52)
      Me.txCampo_037.MaxLength = 255
      Me.txCampo_037.Multiline = True
      Me.txCampo_037.Name = "txCampo_037"
      Me.txCampo_037.ScrollBars = VBLibrary.VBRUN.ScrollBarConstants.vbVertical
      Me.txCampo_037.Size = New System.Drawing.Size(529, 125)
      Me.txCampo_037.TabIndex = 145
      Me.txCampo_037.TabStop = False
      '
      'SSTab1_TabPage8
      '
      Me.SSTab1_TabPage8.BackColor = System.Drawing.SystemColors.Control
      Me.SSTab1_TabPage8.Controls.Add(Me.grCua)
      Me.SSTab1_TabPage8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.SSTab1_TabPage8.Location = New System.Drawing.Point(4, 24)
      Me.SSTab1_TabPage8.Name = "SSTab1_TabPage8"
      Me.SSTab1_TabPage8.Size = New System.Drawing.Size(613, 229)
      Me.SSTab1_TabPage8.TabIndex = 8
      Me.SSTab1_TabPage8.Text = "Campo Usuário"
      '
      'grCua
      '
      Me.grCua.AllowBigSelection = False
      Me.grCua.Appearance = VBLibrary.MSFlexGridLib.AppearanceSettings.flexFlat
      Me.grCua.BackColorBkg = System.Drawing.Color.Empty
      Me.grCua.BackColorFixed = System.Drawing.Color.Empty
      Me.grCua.BackColorSel = System.Drawing.Color.Empty
      Me.grCua.BorderStyle = VBLibrary.MSFlexGridLib.BorderStyleSettings.flexBorderNone
      Me.grCua.FocusRect = VBLibrary.MSFlexGridLib.FocusRectSettings.flexFocusNone
      Me.grCua.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.grCua.ForeColorFixed = System.Drawing.Color.Empty
      Me.grCua.ForeColorSel = System.Drawing.Color.Empty
      Me.grCua.FormatString = Nothing
      Me.grCua.GridColor = System.Drawing.Color.Empty
      Me.grCua.GridColorFixed = System.Drawing.Color.Empty
      Me.grCua.GridLines = VBLibrary.MSFlexGridLib.GridLineSettings.flexGridNone
      Me.grCua.GridLinesFixed = VBLibrary.MSFlexGridLib.GridLineSettings.flexGridNone
      Me.grCua.GridLineWidth = CType(0, Short)
      Me.grCua.HighLight = VBLibrary.MSFlexGridLib.HighLightSettings.flexHighlightNever
      Me.grCua.Location = New System.Drawing.Point(36, 16)
      Me.grCua.Name = "grCua"
      Me.grCua.Redraw = False
      Me.grCua.Size = New System.Drawing.Size(493, 201)
      Me.grCua.TabIndex = 148
      '
      'SSTab1_TabPage9
      '
      Me.SSTab1_TabPage9.BackColor = System.Drawing.SystemColors.Control
      Me.SSTab1_TabPage9.Controls.Add(Me.grDepend)
      Me.SSTab1_TabPage9.Controls.Add(Me.cmdListaBenefs)
      Me.SSTab1_TabPage9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.SSTab1_TabPage9.Location = New System.Drawing.Point(4, 24)
      Me.SSTab1_TabPage9.Name = "SSTab1_TabPage9"
      Me.SSTab1_TabPage9.Size = New System.Drawing.Size(613, 229)
      Me.SSTab1_TabPage9.TabIndex = 9
      Me.SSTab1_TabPage9.Text = "Beneficios"
      '
      'grDepend
      '
      Me.grDepend.AllowBigSelection = False
      Me.grDepend.Appearance = VBLibrary.MSFlexGridLib.AppearanceSettings.flexFlat
      Me.grDepend.BackColorBkg = System.Drawing.Color.Empty
      Me.grDepend.BackColorFixed = System.Drawing.Color.Empty
      Me.grDepend.BackColorSel = System.Drawing.Color.Empty
      Me.grDepend.BorderStyle = VBLibrary.MSFlexGridLib.BorderStyleSettings.flexBorderNone
      Me.grDepend.FocusRect = VBLibrary.MSFlexGridLib.FocusRectSettings.flexFocusNone
      Me.grDepend.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.grDepend.ForeColorFixed = System.Drawing.Color.Empty
      Me.grDepend.ForeColorSel = System.Drawing.Color.Empty
      Me.grDepend.FormatString = Nothing
      Me.grDepend.GridColor = System.Drawing.Color.Empty
      Me.grDepend.GridColorFixed = System.Drawing.Color.Empty
      Me.grDepend.GridLines = VBLibrary.MSFlexGridLib.GridLineSettings.flexGridNone
      Me.grDepend.GridLinesFixed = VBLibrary.MSFlexGridLib.GridLineSettings.flexGridNone
      Me.grDepend.GridLineWidth = CType(0, Short)
      Me.grDepend.HighLight = VBLibrary.MSFlexGridLib.HighLightSettings.flexHighlightNever
      Me.grDepend.Location = New System.Drawing.Point(36, 16)
      Me.grDepend.Name = "grDepend"
      Me.grDepend.Redraw = False
      Me.grDepend.Size = New System.Drawing.Size(543, 173)
      Me.grDepend.TabIndex = 147
      '
      'cmdListaBenefs
      '
      Me.cmdListaBenefs.BackColor = System.Drawing.SystemColors.Control
      Me.cmdListaBenefs.Enabled = False
      Me.cmdListaBenefs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.cmdListaBenefs.ForeColor = System.Drawing.SystemColors.ControlText
      Me.cmdListaBenefs.Location = New System.Drawing.Point(451, 199)
      Me.cmdListaBenefs.Name = "cmdListaBenefs"
      Me.cmdListaBenefs.Size = New System.Drawing.Size(129, 22)
      Me.cmdListaBenefs.TabIndex = 146
      Me.cmdListaBenefs.Text = "&Benefícios Contratados"
      Me.cmdListaBenefs.UseVisualStyleBackColor = False
      '
      'Line1
      '
      Me.Line1.Container = Me.SSTab1_TabPage6
      Me.Line1.Name = "Line1"
      Me.Line1.Name6 = "Line1"
      Me.Line1.ParentForm = Me
      Me.Line1.X1 = 300
      Me.Line1.X2 = 8100
      Me.Line1.Y1 = 2284.545!
      Me.Line1.Y2 = 2284.545!
      '
      'stBar
      '
      Me.stBar.Location = New System.Drawing.Point(0, 0)
      Me.stBar.Name = "stBar"
      Me.stBar.Size = New System.Drawing.Size(2, 2)
      Me.stBar.StatusStrip = Me.stBar_Control
      '
      'stBar_Control
      '
      Me.stBar_Control.BackColor = System.Drawing.SystemColors.Control
      Me.stBar_Control.Dock = System.Windows.Forms.DockStyle.Top
      Me.stBar_Control.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.stBar_Control.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.stBar_Panel1, Me.stBar_Panel2, Me.stBar_Panel3, Me.stBar_Panel4, Me.stBar_Panel5})
      Me.stBar_Control.Location = New System.Drawing.Point(0, 0)
      Me.stBar_Control.Name = "stBar_Control"
      Me.stBar_Control.ShowItemToolTips = True
      Me.stBar_Control.Size = New System.Drawing.Size(638, 22)
      Me.stBar_Control.TabIndex = 53
      '
      'stBar_Panel1
      '
      Me.stBar_Panel1.AutoSize = False
      Me.stBar_Panel1.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                  Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                  Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
      Me.stBar_Panel1.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
      Me.stBar_Panel1.DoubleClickEnabled = True
      Me.stBar_Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.stBar_Panel1.ForeColor = System.Drawing.SystemColors.ControlText
      Me.stBar_Panel1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
      Me.stBar_Panel1.Name = "stBar_Panel1"
      Me.stBar_Panel1.Size = New System.Drawing.Size(98, 17)
      Me.stBar_Panel1.Tag = "MinWidth" & Global.Microsoft.VisualBasic.ChrW(13) & "1000" & Global.Microsoft.VisualBasic.ChrW(10)
      Me.stBar_Panel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      Me.stBar_Panel1.ToolTipText = "Modo de operação da tela"
      '
      'stBar_Panel2
      '
      Me.stBar_Panel2.AutoSize = False
      Me.stBar_Panel2.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                  Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                  Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
      Me.stBar_Panel2.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
      Me.stBar_Panel2.DoubleClickEnabled = True
      Me.stBar_Panel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.stBar_Panel2.ForeColor = System.Drawing.SystemColors.ControlText
      Me.stBar_Panel2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
      Me.stBar_Panel2.Name = "stBar_Panel2"
      Me.stBar_Panel2.Size = New System.Drawing.Size(98, 17)
      Me.stBar_Panel2.Tag = "MinWidth" & Global.Microsoft.VisualBasic.ChrW(13) & "1000" & Global.Microsoft.VisualBasic.ChrW(10)
      Me.stBar_Panel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      Me.stBar_Panel2.ToolTipText = "Filial atual"
      '
      'stBar_Panel3
      '
      Me.stBar_Panel3.AutoSize = False
      Me.stBar_Panel3.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                  Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                  Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
      Me.stBar_Panel3.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
      Me.stBar_Panel3.DoubleClickEnabled = True
      Me.stBar_Panel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.stBar_Panel3.ForeColor = System.Drawing.SystemColors.ControlText
      Me.stBar_Panel3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
      Me.stBar_Panel3.Name = "stBar_Panel3"
      Me.stBar_Panel3.Size = New System.Drawing.Size(98, 17)
      Me.stBar_Panel3.Tag = "MinWidth" & Global.Microsoft.VisualBasic.ChrW(13) & "2000" & Global.Microsoft.VisualBasic.ChrW(10)
      Me.stBar_Panel3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      Me.stBar_Panel3.ToolTipText = "Tipo de Pessoa"
      '
      'stBar_Panel4
      '
      Me.stBar_Panel4.AutoSize = False
      Me.stBar_Panel4.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                  Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                  Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
      Me.stBar_Panel4.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
      Me.stBar_Panel4.DoubleClickEnabled = True
      Me.stBar_Panel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.stBar_Panel4.ForeColor = System.Drawing.SystemColors.ControlText
      Me.stBar_Panel4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
      Me.stBar_Panel4.Name = "stBar_Panel4"
      Me.stBar_Panel4.Size = New System.Drawing.Size(98, 17)
      Me.stBar_Panel4.Tag = "MinWidth" & Global.Microsoft.VisualBasic.ChrW(13) & "1000" & Global.Microsoft.VisualBasic.ChrW(10)
      Me.stBar_Panel4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      Me.stBar_Panel4.ToolTipText = "Natureza da Pessoa"
      '
      'stBar_Panel5
      '
      Me.stBar_Panel5.AutoSize = False
      Me.stBar_Panel5.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                  Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                  Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
      Me.stBar_Panel5.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
      Me.stBar_Panel5.DoubleClickEnabled = True
      Me.stBar_Panel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.stBar_Panel5.ForeColor = System.Drawing.SystemColors.ControlText
      Me.stBar_Panel5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
      Me.stBar_Panel5.Name = "stBar_Panel5"
      Me.stBar_Panel5.Size = New System.Drawing.Size(98, 17)
      Me.stBar_Panel5.Tag = "MinWidth" & Global.Microsoft.VisualBasic.ChrW(13) & "1000" & Global.Microsoft.VisualBasic.ChrW(10)
      Me.stBar_Panel5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
      Me.stBar_Panel5.ToolTipText = "Tipo de Cadastro"
      '
      'sCadFunc
      '
      Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
      Me.AutoSize = True
      Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
      Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
      Me.ClientSize = New System.Drawing.Size(638, 335)
      Me.Controls.Add(Me.stBar)
      Me.Controls.Add(Me.cmdImprime)
      Me.Controls.Add(Me.PL1)
      Me.Controls.Add(Me.cmdOper_002)
      Me.Controls.Add(Me.cmdOper_001)
      Me.Controls.Add(Me.cmdOper_000)
      Me.Controls.Add(Me.SSTab1)
      Me.Controls.Add(Me.stBar_Control)
      Me.HelpContextID = 301100
      Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
      Me.Location = New System.Drawing.Point(0, -3)
      Me.MaxButton = False
      Me.MDIChild = True
      Me.Name = "sCadFunc"
      Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
      Me.Text = "Pré-Cadastro Dados Funcionais"
      CType(Me.PL1, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.SSTab1, System.ComponentModel.ISupportInitialize).EndInit()
      Me.SSTab1.ResumeLayout(False)
      Me.SSTab1_TabPage0.ResumeLayout(False)
      Me.SSTab1_TabPage0.PerformLayout()
      Me.Frame3.ResumeLayout(False)
      Me.Frame3.PerformLayout()
      Me.SSTab1_TabPage1.ResumeLayout(False)
      Me.SSTab1_TabPage1.PerformLayout()
      CType(Me.CRMATR1, System.ComponentModel.ISupportInitialize).EndInit()
      Me.SSTab1_TabPage2.ResumeLayout(False)
      Me.frEmprGer.ResumeLayout(False)
      Me.frEmprGer.PerformLayout()
      Me.frEmprEsp.ResumeLayout(False)
      Me.frEmprEsp.PerformLayout()
      Me.Frame1.ResumeLayout(False)
      Me.Frame1.PerformLayout()
      Me.SSTab1_TabPage3.ResumeLayout(False)
      Me.frHistSal.ResumeLayout(False)
      Me.frHistSal.PerformLayout()
      Me.frTabSalarial.ResumeLayout(False)
      Me.frNiveis.ResumeLayout(False)
      Me.frNiveis.PerformLayout()
      Me.frCargo.ResumeLayout(False)
      Me.frCargo.PerformLayout()
      Me.frGratif.ResumeLayout(False)
      Me.SSTab1_TabPage4.ResumeLayout(False)
      CType(Me.grCot, System.ComponentModel.ISupportInitialize).EndInit()
      Me.SSTab1_TabPage5.ResumeLayout(False)
      Me.SSTab1_TabPage5.PerformLayout()
      Me.Frame6.ResumeLayout(False)
      Me.SSTab1_TabPage6.ResumeLayout(False)
      Me.SSTab1_TabPage6.PerformLayout()
      Me.SSTab1_TabPage7.ResumeLayout(False)
      Me.SSTab1_TabPage7.PerformLayout()
      Me.SSTab1_TabPage8.ResumeLayout(False)
      CType(Me.grCua, System.ComponentModel.ISupportInitialize).EndInit()
      Me.SSTab1_TabPage9.ResumeLayout(False)
      CType(Me.grDepend, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.Line1, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.stBar, System.ComponentModel.ISupportInitialize).EndInit()
      Me.stBar_Control.ResumeLayout(False)
      Me.stBar_Control.PerformLayout()
      Me.ResumeLayout(False)
      Me.PerformLayout()

   End Sub
#End Region 
End Class
