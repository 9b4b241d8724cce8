Partial Class f77LoteInfoAdm
	Inherits VBLibrary.VB6Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f77LoteInfoAdm))
		Me.Picture1 = New VBLibrary.VB6PictureBox
		Me.lblTitulo = New VBLibrary.VB6Label
		Me.Label96 = New VBLibrary.VB6Label
		Me.PL1 = New CRPLst80.PL
		Me.SSTab1 = New VBLibrary.VB6SSTab
		Me.SSTab1_TabPage0 = New System.Windows.Forms.TabPage
		Me.chkOpc_000 = New VBLibrary.VB6CheckBox
		Me.cmdPlist_024 = New VBLibrary.VB6CommandButton
		Me.txCampo_005 = New VBLibrary.VB6TextBox
		Me.txCampo_004 = New VBLibrary.VB6TextBox
		Me.cmdPlist_000 = New VBLibrary.VB6CommandButton
		Me.cmdPlist_023 = New VBLibrary.VB6CommandButton
		Me.txCampo_003 = New VBLibrary.VB6TextBox
		Me.cmdPlist_022 = New VBLibrary.VB6CommandButton
		Me.txCampo_002 = New VBLibrary.VB6TextBox
		Me.cmdPlist_013 = New VBLibrary.VB6CommandButton
		Me.txCampo_001 = New VBLibrary.VB6TextBox
		Me.txCampo_000 = New VBLibrary.VB6TextBox
		Me.lblLotac = New VBLibrary.VB6Label
		Me.lblFilial = New VBLibrary.VB6Label
		Me.Label41 = New VBLibrary.VB6Label
		Me.lblTipoPessoa = New VBLibrary.VB6Label
		Me.Label8 = New VBLibrary.VB6Label
		Me.Label39 = New VBLibrary.VB6Label
		Me.Label27 = New VBLibrary.VB6Label
		Me.lblEmpresa = New VBLibrary.VB6Label
		Me.Label9 = New VBLibrary.VB6Label
		Me.Label4 = New VBLibrary.VB6Label
		Me.SSTab1_TabPage1 = New System.Windows.Forms.TabPage
		Me.chkOpc_001 = New VBLibrary.VB6CheckBox
		Me.Frame2 = New VBLibrary.VB6Frame
		Me.txCampo_009 = New VBLibrary.VB6TextBox
		Me.txCampo_010 = New VBLibrary.VB6TextBox
		Me.txCampo_011 = New VBLibrary.VB6TextBox
		Me.txCampo_012 = New VBLibrary.VB6TextBox
		Me.txCampo_013 = New VBLibrary.VB6TextBox
		Me.txCampo_014 = New VBLibrary.VB6TextBox
		Me.cmdPlist_012 = New VBLibrary.VB6CommandButton
		Me.txeCampo_000 = New VBLibrary.VB6MaskEdBox
		Me.Label31 = New VBLibrary.VB6Label
		Me.Label26 = New VBLibrary.VB6Label
		Me.Label25 = New VBLibrary.VB6Label
		Me.Label24 = New VBLibrary.VB6Label
		Me.Label21 = New VBLibrary.VB6Label
		Me.Label20 = New VBLibrary.VB6Label
		Me.Label5 = New VBLibrary.VB6Label
		Me.txCampo_008 = New VBLibrary.VB6TextBox
		Me.txCampo_007 = New VBLibrary.VB6TextBox
		Me.txCampo_006 = New VBLibrary.VB6TextBox
		Me.cmdPlist_027 = New VBLibrary.VB6CommandButton
		Me.cmdPlist_026 = New VBLibrary.VB6CommandButton
		Me.cmdPlist_025 = New VBLibrary.VB6CommandButton
		Me.FrSexo = New VBLibrary.VB6Frame
		Me.opOpc_000 = New VBLibrary.VB6OptionButton
		Me.opOpc_001 = New VBLibrary.VB6OptionButton
		Me.Label36 = New VBLibrary.VB6Label
		Me.Label33 = New VBLibrary.VB6Label
		Me.Label32 = New VBLibrary.VB6Label
		Me.lblEstCiv = New VBLibrary.VB6Label
		Me.lblNacion = New VBLibrary.VB6Label
		Me.lblGrauInstr = New VBLibrary.VB6Label
		Me.SSTab1_TabPage2 = New System.Windows.Forms.TabPage
		Me.cmdPlist_036 = New VBLibrary.VB6CommandButton
		Me.txCampo_031 = New VBLibrary.VB6TextBox
		Me.Frame3 = New VBLibrary.VB6Frame
		Me.txCampo_024 = New VBLibrary.VB6TextBox
		Me.cmdPlist_029 = New VBLibrary.VB6CommandButton
		Me.txCampo_023 = New VBLibrary.VB6TextBox
		Me.cmdPlist_028 = New VBLibrary.VB6CommandButton
		Me.txCampo_022 = New VBLibrary.VB6TextBox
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
		Me.txCampo_017 = New VBLibrary.VB6TextBox
		Me.txCampo_018 = New VBLibrary.VB6TextBox
		Me.txCampo_020 = New VBLibrary.VB6TextBox
		Me.txCampo_015 = New VBLibrary.VB6TextBox
		Me.txCampo_016 = New VBLibrary.VB6TextBox
		Me.txCampo_021 = New VBLibrary.VB6TextBox
		Me.txCampo_019 = New VBLibrary.VB6TextBox
		Me.txeCampo_002 = New VBLibrary.VB6MaskEdBox
		Me.txeCampo_001 = New VBLibrary.VB6MaskEdBox
		Me.txeCampo_003 = New VBLibrary.VB6MaskEdBox
		Me.lblNomeSubContratado = New VBLibrary.VB6Label
		Me.lblTitSubContratado = New VBLibrary.VB6Label
		Me.Label59 = New VBLibrary.VB6Label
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
		Me.Label15 = New VBLibrary.VB6Label
		Me.SSTab1_TabPage3 = New System.Windows.Forms.TabPage
		Me.txCampo_027 = New VBLibrary.VB6TextBox
		Me.txCampo_042 = New VBLibrary.VB6TextBox
		Me.cmdPlist_009 = New VBLibrary.VB6CommandButton
		Me.txCampo_029 = New VBLibrary.VB6TextBox
		Me.frEmprGer = New VBLibrary.VB6Frame
		Me.txCampo_026 = New VBLibrary.VB6TextBox
		Me.txCampo_025 = New VBLibrary.VB6TextBox
		Me.cmdPlist_010 = New VBLibrary.VB6CommandButton
		Me.cmdPlist_011 = New VBLibrary.VB6CommandButton
		Me.Label19 = New VBLibrary.VB6Label
		Me.Label16 = New VBLibrary.VB6Label
		Me.lblSind = New VBLibrary.VB6Label
		Me.lblHorar = New VBLibrary.VB6Label
		Me.CRMATR1 = New CRSelMat80.CRMATR
		Me.Label49 = New VBLibrary.VB6Label
		Me.Label51 = New VBLibrary.VB6Label
		Me.lblTpBenef = New VBLibrary.VB6Label
		Me.Label46 = New VBLibrary.VB6Label
		Me.Label54 = New VBLibrary.VB6Label
		Me.SSTab1_TabPage4 = New System.Windows.Forms.TabPage
		Me.frTabSalarial = New VBLibrary.VB6Frame
		Me.frNiveis = New VBLibrary.VB6Frame
		Me.cbNiveis = New VBLibrary.VB6ComboBox
		Me.Label45 = New VBLibrary.VB6Label
		Me.lblTabSalVig = New VBLibrary.VB6Label
		Me.lblTabSal = New VBLibrary.VB6Label
		Me.lblTabSalNome = New VBLibrary.VB6Label
		Me.frCargo = New VBLibrary.VB6Frame
		Me.txCampo_028 = New VBLibrary.VB6TextBox
		Me.cmdPlist_014 = New VBLibrary.VB6CommandButton
		Me.txCampo_033 = New VBLibrary.VB6TextBox
		Me.Label18 = New VBLibrary.VB6Label
		Me.lblCargo = New VBLibrary.VB6Label
		Me.lblNivel = New VBLibrary.VB6Label
		Me.Label55 = New VBLibrary.VB6Label
		Me.lblClasse = New VBLibrary.VB6Label
		Me.Label56 = New VBLibrary.VB6Label
		Me.Label57 = New VBLibrary.VB6Label
		Me.lblGrupo = New VBLibrary.VB6Label
		Me.Label17 = New VBLibrary.VB6Label
		Me.frHistSal = New VBLibrary.VB6Frame
		Me.txCampo_034 = New VBLibrary.VB6TextBox
		Me.cmdPlist_015 = New VBLibrary.VB6CommandButton
		Me.Label38 = New VBLibrary.VB6Label
		Me.lblHistAdm = New VBLibrary.VB6Label
		Me.SSTab1_TabPage5 = New System.Windows.Forms.TabPage
		Me.grCot = New VBLibrary.VB6MSFlexGrid
		Me.cmdInclui = New VBLibrary.VB6CommandButton
		Me.cmdExclui = New VBLibrary.VB6CommandButton
		Me.Label2 = New VBLibrary.VB6Label
		Me.SSTab1_TabPage6 = New System.Windows.Forms.TabPage
		Me.cmdPlist_008 = New VBLibrary.VB6CommandButton
		Me.txCampo_038 = New VBLibrary.VB6TextBox
		Me.txCampo_036 = New VBLibrary.VB6TextBox
		Me.txCampo_035 = New VBLibrary.VB6TextBox
		Me.txCampo_037 = New VBLibrary.VB6TextBox
		Me.chkOpc_002 = New VBLibrary.VB6CheckBox
		Me.Frame6 = New VBLibrary.VB6Frame
		Me.opOpc_004 = New VBLibrary.VB6OptionButton
		Me.opOpc_005 = New VBLibrary.VB6OptionButton
		Me.opOpc_006 = New VBLibrary.VB6OptionButton
		Me.cmdPlist_016 = New VBLibrary.VB6CommandButton
		Me.cmdPlist_017 = New VBLibrary.VB6CommandButton
		Me.cmdPlist_018 = New VBLibrary.VB6CommandButton
		Me.lblRacaCor = New VBLibrary.VB6Label
		Me.Label53 = New VBLibrary.VB6Label
		Me.Label30 = New VBLibrary.VB6Label
		Me.Label29 = New VBLibrary.VB6Label
		Me.Label28 = New VBLibrary.VB6Label
		Me.lblTpAdmRAIS = New VBLibrary.VB6Label
		Me.lblTpSalRAIS = New VBLibrary.VB6Label
		Me.lblVinculo = New VBLibrary.VB6Label
		Me.SSTab1_TabPage7 = New System.Windows.Forms.TabPage
		Me.txCampo_041 = New VBLibrary.VB6TextBox
		Me.txCampo_040 = New VBLibrary.VB6TextBox
		Me.txCampo_039 = New VBLibrary.VB6TextBox
		Me.cmdPlist_019 = New VBLibrary.VB6CommandButton
		Me.cmdPlist_020 = New VBLibrary.VB6CommandButton
		Me.cmdPlist_021 = New VBLibrary.VB6CommandButton
		Me.Label43 = New VBLibrary.VB6Label
		Me.Label35 = New VBLibrary.VB6Label
		Me.Label34 = New VBLibrary.VB6Label
		Me.lblTpAdmFGTS = New VBLibrary.VB6Label
		Me.lblBancoFGTS = New VBLibrary.VB6Label
		Me.lblTpAdmCAGED = New VBLibrary.VB6Label
		Me.SSTab1_TabPage8 = New System.Windows.Forms.TabPage
		Me.Frame1 = New VBLibrary.VB6Frame
		Me.chkOpc_004 = New VBLibrary.VB6CheckBox
		Me.Label47 = New VBLibrary.VB6Label
		Me.frBaixada = New VBLibrary.VB6Frame
		Me.cmdPlist_035 = New VBLibrary.VB6CommandButton
		Me.txCampo_030 = New VBLibrary.VB6TextBox
		Me.chkOpc_006 = New VBLibrary.VB6CheckBox
		Me.chkOpc_005 = New VBLibrary.VB6CheckBox
		Me.lblNomeAlojamento = New VBLibrary.VB6Label
		Me.Label64 = New VBLibrary.VB6Label
		Me.grCua = New VBLibrary.VB6MSFlexGrid
		Me.SSTab1_TabPage9 = New System.Windows.Forms.TabPage
		Me.cmdOK = New VBLibrary.VB6CommandButton
		Me.frEdicao = New VBLibrary.VB6Frame
		Me.chkEnquadramento = New VBLibrary.VB6CheckBox
		Me.txRepasse = New VBLibrary.VB6TextBox
		Me.cmdPlist_033 = New VBLibrary.VB6CommandButton
		Me.txUnNeg = New VBLibrary.VB6TextBox
		Me.cmdPlist_034 = New VBLibrary.VB6CommandButton
		Me.txBeneficiario = New VBLibrary.VB6TextBox
		Me.cmdPlist_032 = New VBLibrary.VB6CommandButton
		Me.cmdPlist_031 = New VBLibrary.VB6CommandButton
		Me.cmdPlist_030 = New VBLibrary.VB6CommandButton
		Me.cbFaixa = New VBLibrary.VB6ComboBox
		Me.txCodPlano = New VBLibrary.VB6TextBox
		Me.txCodBenef = New VBLibrary.VB6TextBox
		Me.cmdSalva = New VBLibrary.VB6CommandButton
		Me.cmdCancela = New VBLibrary.VB6CommandButton
		Me.lblRepasse = New VBLibrary.VB6Label
		Me.lblUnNeg = New VBLibrary.VB6Label
		Me.lblBeneficiario = New VBLibrary.VB6Label
		Me.Label44 = New VBLibrary.VB6Label
		Me.Label42 = New VBLibrary.VB6Label
		Me.Label40 = New VBLibrary.VB6Label
		Me.Label37 = New VBLibrary.VB6Label
		Me.lblBenef = New VBLibrary.VB6Label
		Me.lblPlano = New VBLibrary.VB6Label
		Me.cmdExcBen = New VBLibrary.VB6CommandButton
		Me.cmdAtribui = New VBLibrary.VB6CommandButton
		Me.grBnfDep = New VBLibrary.VB6MSFlexGrid
		Me.Line2 = New VBLibrary.VB6Line
		Me.Line1 = New VBLibrary.VB6Line
		Me.stBar = New VBLibrary.VB6StatusBar
		Me.stBar_Control = New System.Windows.Forms.StatusStrip
		Me.stBar_Panel1 = New System.Windows.Forms.ToolStripStatusLabel
		Me.stBar_Panel2 = New System.Windows.Forms.ToolStripStatusLabel
		Me.stBar_Panel3 = New System.Windows.Forms.ToolStripStatusLabel
		Me.CRTBAR1 = New CRToolBar80.CRTBAR
		CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Picture1.SuspendLayout()
		CType(Me.PL1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.SSTab1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SSTab1.SuspendLayout()
		Me.SSTab1_TabPage0.SuspendLayout()
		Me.SSTab1_TabPage1.SuspendLayout()
		Me.Frame2.SuspendLayout()
		Me.FrSexo.SuspendLayout()
		Me.SSTab1_TabPage2.SuspendLayout()
		Me.Frame3.SuspendLayout()
		Me.SSTab1_TabPage3.SuspendLayout()
		Me.frEmprGer.SuspendLayout()
		CType(Me.CRMATR1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SSTab1_TabPage4.SuspendLayout()
		Me.frTabSalarial.SuspendLayout()
		Me.frNiveis.SuspendLayout()
		Me.frCargo.SuspendLayout()
		Me.frHistSal.SuspendLayout()
		Me.SSTab1_TabPage5.SuspendLayout()
		CType(Me.grCot, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SSTab1_TabPage6.SuspendLayout()
		Me.Frame6.SuspendLayout()
		Me.SSTab1_TabPage7.SuspendLayout()
		Me.SSTab1_TabPage8.SuspendLayout()
		Me.Frame1.SuspendLayout()
		Me.frBaixada.SuspendLayout()
		CType(Me.grCua, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SSTab1_TabPage9.SuspendLayout()
		Me.frEdicao.SuspendLayout()
		CType(Me.grBnfDep, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Line2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Line1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.stBar, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.stBar_Control.SuspendLayout()
		CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'Picture1
		'
		Me.Picture1.AutoSize = True
		Me.Picture1.BackColor = System.Drawing.SystemColors.Window
		Me.Picture1.BorderStyle = VBLibrary.VB6BorderStyleConstants.FixedSingle
		Me.Picture1.Controls.Add(Me.lblTitulo)
		Me.Picture1.Controls.Add(Me.Label96)
		Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
		Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture1.Location = New System.Drawing.Point(0, 0)
		Me.Picture1.Name = "Picture1"
		Me.Picture1.Size = New System.Drawing.Size(619, 49)
		Me.Picture1.TabIndex = 204
		'
		'lblTitulo
		'
		Me.lblTitulo.AutoSize = True
		Me.lblTitulo.BackColor = System.Drawing.SystemColors.Control
		Me.lblTitulo.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
		Me.lblTitulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTitulo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblTitulo.Location = New System.Drawing.Point(8, 8)
		Me.lblTitulo.Name = "lblTitulo"
		Me.lblTitulo.Size = New System.Drawing.Size(123, 13)
		Me.lblTitulo.TabIndex = 205
		Me.lblTitulo.Text = "Lote de Informações"
		'
		'Label96
		'
		Me.Label96.AutoSize = True
		Me.Label96.BackColor = System.Drawing.SystemColors.Control
		Me.Label96.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
		Me.Label96.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label96.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label96.Location = New System.Drawing.Point(28, 24)
		Me.Label96.Name = "Label96"
		Me.Label96.Size = New System.Drawing.Size(351, 13)
		Me.Label96.TabIndex = 206
		Me.Label96.Text = "Rotina de manutenção dos lotes de informação utilizados nas admissões."
		'
		'PL1
		'
		Me.PL1.BackColor = System.Drawing.SystemColors.Control
		Me.PL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PL1.InvisibleAtRuntime = True
		Me.PL1.KeyPreview = True
		Me.PL1.Location = New System.Drawing.Point(572, 172)
		Me.PL1.Name = "PL1"
		Me.PL1.Size = New System.Drawing.Size(22, 22)
		Me.PL1.TabIndex = 205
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
		Me.SSTab1.Location = New System.Drawing.Point(8, 116)
		Me.SSTab1.Multiline = True
		Me.SSTab1.Name = "SSTab1"
		Me.SSTab1.SelectedIndex = 0
		Me.SSTab1.ShowToolTips = True
		Me.SSTab1.Size = New System.Drawing.Size(605, 289)
		Me.SSTab1.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
		Me.SSTab1.Tab = 0
		Me.SSTab1.TabCaptionAlignment = System.Drawing.StringAlignment.Center
		Me.SSTab1.TabIndex = 79
		Me.SSTab1.TabMaxWidth = 0!
		'
		'SSTab1_TabPage0
		'
		Me.SSTab1_TabPage0.BackColor = System.Drawing.SystemColors.Control
		Me.SSTab1_TabPage0.Controls.Add(Me.chkOpc_000)
		Me.SSTab1_TabPage0.Controls.Add(Me.cmdPlist_024)
		Me.SSTab1_TabPage0.Controls.Add(Me.txCampo_005)
		Me.SSTab1_TabPage0.Controls.Add(Me.txCampo_004)
		Me.SSTab1_TabPage0.Controls.Add(Me.cmdPlist_000)
		Me.SSTab1_TabPage0.Controls.Add(Me.cmdPlist_023)
		Me.SSTab1_TabPage0.Controls.Add(Me.txCampo_003)
		Me.SSTab1_TabPage0.Controls.Add(Me.cmdPlist_022)
		Me.SSTab1_TabPage0.Controls.Add(Me.txCampo_002)
		Me.SSTab1_TabPage0.Controls.Add(Me.cmdPlist_013)
		Me.SSTab1_TabPage0.Controls.Add(Me.txCampo_001)
		Me.SSTab1_TabPage0.Controls.Add(Me.txCampo_000)
		Me.SSTab1_TabPage0.Controls.Add(Me.lblLotac)
		Me.SSTab1_TabPage0.Controls.Add(Me.lblFilial)
		Me.SSTab1_TabPage0.Controls.Add(Me.Label41)
		Me.SSTab1_TabPage0.Controls.Add(Me.lblTipoPessoa)
		Me.SSTab1_TabPage0.Controls.Add(Me.Label8)
		Me.SSTab1_TabPage0.Controls.Add(Me.Label39)
		Me.SSTab1_TabPage0.Controls.Add(Me.Label27)
		Me.SSTab1_TabPage0.Controls.Add(Me.lblEmpresa)
		Me.SSTab1_TabPage0.Controls.Add(Me.Label9)
		Me.SSTab1_TabPage0.Controls.Add(Me.Label4)
		Me.SSTab1_TabPage0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SSTab1_TabPage0.Location = New System.Drawing.Point(4, 24)
		Me.SSTab1_TabPage0.Name = "SSTab1_TabPage0"
		Me.SSTab1_TabPage0.Size = New System.Drawing.Size(597, 261)
		Me.SSTab1_TabPage0.TabIndex = 0
		Me.SSTab1_TabPage0.Text = "Inicial"
		'
		'chkOpc_000
		'
		Me.chkOpc_000.BackColor = System.Drawing.SystemColors.Control
		Me.chkOpc_000.Checked = True
		Me.chkOpc_000.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkOpc_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkOpc_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkOpc_000.Location = New System.Drawing.Point(12, 212)
		Me.chkOpc_000.Name = "chkOpc_000"
		Me.chkOpc_000.Size = New System.Drawing.Size(188, 18)
		Me.chkOpc_000.TabIndex = 10
		Me.chkOpc_000.Text = "Gera Histórico de Lotação"
		Me.chkOpc_000.UseVisualStyleBackColor = False
		Me.chkOpc_000.Visible = False
		'
		'cmdPlist_024
		'
		Me.cmdPlist_024.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPlist_024.DisabledPicture = CType(resources.GetObject("cmdPlist_024.DisabledPicture"), System.Drawing.Image)
		Me.cmdPlist_024.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPlist_024.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPlist_024.Location = New System.Drawing.Point(144, 179)
		Me.cmdPlist_024.Name = "cmdPlist_024"
		Me.cmdPlist_024.Picture = CType(resources.GetObject("cmdPlist_024.Picture"), System.Drawing.Image)
		Me.cmdPlist_024.Size = New System.Drawing.Size(24, 22)
		Me.cmdPlist_024.TabIndex = 12
		Me.cmdPlist_024.TabStop = False
		Me.cmdPlist_024.Text = "..."
		Me.cmdPlist_024.UseVisualStyleBackColor = False
		'
		'txCampo_005
		'
		Me.txCampo_005.BackColor = System.Drawing.Color.White
		Me.txCampo_005.Enabled = False
		Me.txCampo_005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCampo_005.ForeColor = System.Drawing.Color.Black
		Me.txCampo_005.Location = New System.Drawing.Point(92, 180)
		Me.txCampo_005.Name = "txCampo_005"
		Me.txCampo_005.Size = New System.Drawing.Size(49, 20)
		Me.txCampo_005.TabIndex = 11
		'
		'txCampo_004
		'
		Me.txCampo_004.Enabled = False
		Me.txCampo_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCampo_004.Location = New System.Drawing.Point(92, 144)
		Me.txCampo_004.Name = "txCampo_004"
		Me.txCampo_004.Size = New System.Drawing.Size(173, 20)
		Me.txCampo_004.TabIndex = 8
		'
		'cmdPlist_000
		'
		Me.cmdPlist_000.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPlist_000.DisabledPicture = CType(resources.GetObject("cmdPlist_000.DisabledPicture"), System.Drawing.Image)
		Me.cmdPlist_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPlist_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPlist_000.Location = New System.Drawing.Point(268, 143)
		Me.cmdPlist_000.Name = "cmdPlist_000"
		Me.cmdPlist_000.Picture = CType(resources.GetObject("cmdPlist_000.Picture"), System.Drawing.Image)
		Me.cmdPlist_000.Size = New System.Drawing.Size(24, 22)
		Me.cmdPlist_000.TabIndex = 9
		Me.cmdPlist_000.TabStop = False
		Me.cmdPlist_000.Text = "..."
		Me.cmdPlist_000.UseVisualStyleBackColor = False
		'
		'cmdPlist_023
		'
		Me.cmdPlist_023.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPlist_023.DisabledPicture = CType(resources.GetObject("cmdPlist_023.DisabledPicture"), System.Drawing.Image)
		Me.cmdPlist_023.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPlist_023.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPlist_023.Location = New System.Drawing.Point(176, 84)
		Me.cmdPlist_023.Name = "cmdPlist_023"
		Me.cmdPlist_023.Picture = CType(resources.GetObject("cmdPlist_023.Picture"), System.Drawing.Image)
		Me.cmdPlist_023.Size = New System.Drawing.Size(24, 22)
		Me.cmdPlist_023.TabIndex = 7
		Me.cmdPlist_023.Text = "..."
		Me.cmdPlist_023.UseVisualStyleBackColor = False
		'
		'txCampo_003
		'
		Me.txCampo_003.Enabled = False
		Me.txCampo_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCampo_003.Location = New System.Drawing.Point(120, 85)
		Me.txCampo_003.Multiline = True
		Me.txCampo_003.Name = "txCampo_003"
		Me.txCampo_003.Size = New System.Drawing.Size(53, 19)
		Me.txCampo_003.TabIndex = 6
		'
		'cmdPlist_022
		'
		Me.cmdPlist_022.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPlist_022.DisabledPicture = CType(resources.GetObject("cmdPlist_022.DisabledPicture"), System.Drawing.Image)
		Me.cmdPlist_022.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPlist_022.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPlist_022.Location = New System.Drawing.Point(176, 44)
		Me.cmdPlist_022.Name = "cmdPlist_022"
		Me.cmdPlist_022.Picture = CType(resources.GetObject("cmdPlist_022.Picture"), System.Drawing.Image)
		Me.cmdPlist_022.Size = New System.Drawing.Size(24, 22)
		Me.cmdPlist_022.TabIndex = 5
		Me.cmdPlist_022.Text = "..."
		Me.cmdPlist_022.UseVisualStyleBackColor = False
		'
		'txCampo_002
		'
		Me.txCampo_002.Enabled = False
		Me.txCampo_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCampo_002.Location = New System.Drawing.Point(120, 45)
		Me.txCampo_002.Multiline = True
		Me.txCampo_002.Name = "txCampo_002"
		Me.txCampo_002.Size = New System.Drawing.Size(53, 19)
		Me.txCampo_002.TabIndex = 4
		'
		'cmdPlist_013
		'
		Me.cmdPlist_013.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPlist_013.DisabledPicture = CType(resources.GetObject("cmdPlist_013.DisabledPicture"), System.Drawing.Image)
		Me.cmdPlist_013.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPlist_013.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPlist_013.Location = New System.Drawing.Point(176, 19)
		Me.cmdPlist_013.Name = "cmdPlist_013"
		Me.cmdPlist_013.Picture = CType(resources.GetObject("cmdPlist_013.Picture"), System.Drawing.Image)
		Me.cmdPlist_013.Size = New System.Drawing.Size(24, 22)
		Me.cmdPlist_013.TabIndex = 1
		Me.cmdPlist_013.Text = "..."
		Me.cmdPlist_013.UseVisualStyleBackColor = False
		'
		'txCampo_001
		'
		Me.txCampo_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCampo_001.Location = New System.Drawing.Point(282, 20)
		Me.txCampo_001.MaxLength = 70
		Me.txCampo_001.Multiline = True
		Me.txCampo_001.Name = "txCampo_001"
		Me.txCampo_001.Size = New System.Drawing.Size(308, 19)
		Me.txCampo_001.TabIndex = 3
		'
		'txCampo_000
		'
		Me.txCampo_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCampo_000.Location = New System.Drawing.Point(56, 20)
		Me.txCampo_000.Multiline = True
		Me.txCampo_000.Name = "txCampo_000"
		Me.txCampo_000.Size = New System.Drawing.Size(117, 19)
		Me.txCampo_000.TabIndex = 0
		'
		'lblLotac
		'
		Me.lblLotac.BackColor = System.Drawing.SystemColors.Control
		Me.lblLotac.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
		Me.lblLotac.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblLotac.ForeColor = System.Drawing.Color.Blue
		Me.lblLotac.Location = New System.Drawing.Point(296, 147)
		Me.lblLotac.Name = "lblLotac"
		Me.lblLotac.Size = New System.Drawing.Size(295, 13)
		Me.lblLotac.TabIndex = 150
		'
		'lblFilial
		'
		Me.lblFilial.BackColor = System.Drawing.Color.Silver
		Me.lblFilial.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
		Me.lblFilial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblFilial.ForeColor = System.Drawing.Color.Blue
		Me.lblFilial.Location = New System.Drawing.Point(204, 87)
		Me.lblFilial.Name = "lblFilial"
		Me.lblFilial.Size = New System.Drawing.Size(385, 39)
		Me.lblFilial.TabIndex = 149
		Me.lblFilial.Text = "Filial"
		'
		'Label41
		'
		Me.Label41.Appearance = VBLibrary.VB6AppearanceConstants.Flat
		Me.Label41.AutoSize = True
		Me.Label41.BackColor = System.Drawing.SystemColors.Window
		Me.Label41.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
		Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label41.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label41.Location = New System.Drawing.Point(23, 183)
		Me.Label41.Name = "Label41"
		Me.Label41.Size = New System.Drawing.Size(66, 13)
		Me.Label41.TabIndex = 95
		Me.Label41.Text = "Tipo Pessoa"
		'
		'lblTipoPessoa
		'
		Me.lblTipoPessoa.BackColor = System.Drawing.SystemColors.Control
		Me.lblTipoPessoa.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
		Me.lblTipoPessoa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTipoPessoa.ForeColor = System.Drawing.Color.Blue
		Me.lblTipoPessoa.Location = New System.Drawing.Point(176, 184)
		Me.lblTipoPessoa.Name = "lblTipoPessoa"
		Me.lblTipoPessoa.Size = New System.Drawing.Size(200, 13)
		Me.lblTipoPessoa.TabIndex = 94
		'
		'Label8
		'
		Me.Label8.Appearance = VBLibrary.VB6AppearanceConstants.Flat
		Me.Label8.AutoSize = True
		Me.Label8.BackColor = System.Drawing.SystemColors.Window
		Me.Label8.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
		Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label8.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label8.Location = New System.Drawing.Point(43, 147)
		Me.Label8.Name = "Label8"
		Me.Label8.Size = New System.Drawing.Size(46, 13)
		Me.Label8.TabIndex = 93
		Me.Label8.Text = "Lotação"
		'
		'Label39
		'
		Me.Label39.AutoSize = True
		Me.Label39.BackColor = System.Drawing.SystemColors.Control
		Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label39.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label39.Location = New System.Drawing.Point(90, 88)
		Me.Label39.Name = "Label39"
		Me.Label39.Size = New System.Drawing.Size(27, 13)
		Me.Label39.TabIndex = 92
		Me.Label39.Text = "Filial"
		'
		'Label27
		'
		Me.Label27.AutoSize = True
		Me.Label27.BackColor = System.Drawing.SystemColors.Control
		Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label27.Location = New System.Drawing.Point(69, 48)
		Me.Label27.Name = "Label27"
		Me.Label27.Size = New System.Drawing.Size(48, 13)
		Me.Label27.TabIndex = 91
		Me.Label27.Text = "Empresa"
		'
		'lblEmpresa
		'
		Me.lblEmpresa.BackColor = System.Drawing.Color.Silver
		Me.lblEmpresa.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
		Me.lblEmpresa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblEmpresa.ForeColor = System.Drawing.Color.Blue
		Me.lblEmpresa.Location = New System.Drawing.Point(204, 47)
		Me.lblEmpresa.Name = "lblEmpresa"
		Me.lblEmpresa.Size = New System.Drawing.Size(382, 33)
		Me.lblEmpresa.TabIndex = 90
		Me.lblEmpresa.Text = "Empresa"
		'
		'Label9
		'
		Me.Label9.AutoSize = True
		Me.Label9.BackColor = System.Drawing.SystemColors.Control
		Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label9.Location = New System.Drawing.Point(206, 23)
		Me.Label9.Name = "Label9"
		Me.Label9.Size = New System.Drawing.Size(73, 13)
		Me.Label9.TabIndex = 89
		Me.Label9.Text = "Denominação"
		'
		'Label4
		'
		Me.Label4.AutoSize = True
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(25, 23)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(28, 13)
		Me.Label4.TabIndex = 88
		Me.Label4.Text = "Lote"
		'
		'SSTab1_TabPage1
		'
		Me.SSTab1_TabPage1.BackColor = System.Drawing.SystemColors.Control
		Me.SSTab1_TabPage1.Controls.Add(Me.chkOpc_001)
		Me.SSTab1_TabPage1.Controls.Add(Me.Frame2)
		Me.SSTab1_TabPage1.Controls.Add(Me.txCampo_008)
		Me.SSTab1_TabPage1.Controls.Add(Me.txCampo_007)
		Me.SSTab1_TabPage1.Controls.Add(Me.txCampo_006)
		Me.SSTab1_TabPage1.Controls.Add(Me.cmdPlist_027)
		Me.SSTab1_TabPage1.Controls.Add(Me.cmdPlist_026)
		Me.SSTab1_TabPage1.Controls.Add(Me.cmdPlist_025)
		Me.SSTab1_TabPage1.Controls.Add(Me.FrSexo)
		Me.SSTab1_TabPage1.Controls.Add(Me.Label36)
		Me.SSTab1_TabPage1.Controls.Add(Me.Label33)
		Me.SSTab1_TabPage1.Controls.Add(Me.Label32)
		Me.SSTab1_TabPage1.Controls.Add(Me.lblEstCiv)
		Me.SSTab1_TabPage1.Controls.Add(Me.lblNacion)
		Me.SSTab1_TabPage1.Controls.Add(Me.lblGrauInstr)
		Me.SSTab1_TabPage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SSTab1_TabPage1.Location = New System.Drawing.Point(4, 24)
		Me.SSTab1_TabPage1.Name = "SSTab1_TabPage1"
		Me.SSTab1_TabPage1.Size = New System.Drawing.Size(597, 261)
		Me.SSTab1_TabPage1.TabIndex = 1
		Me.SSTab1_TabPage1.Text = "Pessoal"
		'
		'chkOpc_001
		'
		Me.chkOpc_001.BackColor = System.Drawing.SystemColors.Control
		Me.chkOpc_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkOpc_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkOpc_001.Location = New System.Drawing.Point(425, 51)
		Me.chkOpc_001.Name = "chkOpc_001"
		Me.chkOpc_001.Size = New System.Drawing.Size(130, 16)
		Me.chkOpc_001.TabIndex = 19
		Me.chkOpc_001.Text = "Informa Sexo"
		Me.chkOpc_001.UseVisualStyleBackColor = False
		'
		'Frame2
		'
		Me.Frame2.BackColor = System.Drawing.SystemColors.Control
		Me.Frame2.Controls.Add(Me.txCampo_009)
		Me.Frame2.Controls.Add(Me.txCampo_010)
		Me.Frame2.Controls.Add(Me.txCampo_011)
		Me.Frame2.Controls.Add(Me.txCampo_012)
		Me.Frame2.Controls.Add(Me.txCampo_013)
		Me.Frame2.Controls.Add(Me.txCampo_014)
		Me.Frame2.Controls.Add(Me.cmdPlist_012)
		Me.Frame2.Controls.Add(Me.txeCampo_000)
		Me.Frame2.Controls.Add(Me.Label31)
		Me.Frame2.Controls.Add(Me.Label26)
		Me.Frame2.Controls.Add(Me.Label25)
		Me.Frame2.Controls.Add(Me.Label24)
		Me.Frame2.Controls.Add(Me.Label21)
		Me.Frame2.Controls.Add(Me.Label20)
		Me.Frame2.Controls.Add(Me.Label5)
		Me.Frame2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame2.Location = New System.Drawing.Point(24, 96)
		Me.Frame2.Name = "Frame2"
		Me.Frame2.Size = New System.Drawing.Size(557, 117)
		Me.Frame2.TabIndex = 141
		Me.Frame2.TabStop = False
		Me.Frame2.Text = "Endereço"
		'
		'txCampo_009
		'
		Me.txCampo_009.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCampo_009.Location = New System.Drawing.Point(64, 16)
		Me.txCampo_009.MaxLength = 70
		Me.txCampo_009.Name = "txCampo_009"
		Me.txCampo_009.Size = New System.Drawing.Size(442, 20)
		Me.txCampo_009.TabIndex = 22
		Me.txCampo_009.Text = " "
		'
		'txCampo_010
		'
		Me.txCampo_010.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCampo_010.Location = New System.Drawing.Point(64, 40)
		Me.txCampo_010.MaxLength = 10
		Me.txCampo_010.Name = "txCampo_010"
		Me.txCampo_010.Size = New System.Drawing.Size(83, 20)
		Me.txCampo_010.TabIndex = 23
		Me.txCampo_010.Text = " "
		'
		'txCampo_011
		'
		Me.txCampo_011.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCampo_011.Location = New System.Drawing.Point(224, 40)
		Me.txCampo_011.MaxLength = 20
		Me.txCampo_011.Name = "txCampo_011"
		Me.txCampo_011.Size = New System.Drawing.Size(147, 20)
		Me.txCampo_011.TabIndex = 24
		Me.txCampo_011.Text = " "
		'
		'txCampo_012
		'
		Me.txCampo_012.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCampo_012.Location = New System.Drawing.Point(64, 64)
		Me.txCampo_012.MaxLength = 30
		Me.txCampo_012.Name = "txCampo_012"
		Me.txCampo_012.Size = New System.Drawing.Size(306, 20)
		Me.txCampo_012.TabIndex = 25
		Me.txCampo_012.Text = " "
		'
		'txCampo_013
		'
		Me.txCampo_013.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCampo_013.Location = New System.Drawing.Point(64, 88)
		Me.txCampo_013.MaxLength = 30
		Me.txCampo_013.Name = "txCampo_013"
		Me.txCampo_013.Size = New System.Drawing.Size(208, 20)
		Me.txCampo_013.TabIndex = 26
		Me.txCampo_013.Text = " "
		'
		'txCampo_014
		'
		Me.txCampo_014.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCampo_014.Location = New System.Drawing.Point(328, 88)
		Me.txCampo_014.MaxLength = 2
		Me.txCampo_014.Name = "txCampo_014"
		Me.txCampo_014.Size = New System.Drawing.Size(41, 20)
		Me.txCampo_014.TabIndex = 27
		Me.txCampo_014.Tag = "ESTADO"
		'
		'cmdPlist_012
		'
		Me.cmdPlist_012.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPlist_012.DisabledPicture = CType(resources.GetObject("cmdPlist_012.DisabledPicture"), System.Drawing.Image)
		Me.cmdPlist_012.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPlist_012.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPlist_012.Location = New System.Drawing.Point(372, 87)
		Me.cmdPlist_012.Name = "cmdPlist_012"
		Me.cmdPlist_012.Picture = CType(resources.GetObject("cmdPlist_012.Picture"), System.Drawing.Image)
		Me.cmdPlist_012.Size = New System.Drawing.Size(24, 22)
		Me.cmdPlist_012.TabIndex = 28
		Me.cmdPlist_012.Text = "..."
		Me.cmdPlist_012.UseVisualStyleBackColor = False
		'
		'txeCampo_000
		'
		Me.txeCampo_000.AllowPromptAsInput = False
		Me.txeCampo_000.ClipMode = VBLibrary.MSMask.ClipModeConstants.ClipLiterals
		Me.txeCampo_000.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txeCampo_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txeCampo_000.Format = "0000#-###"
		Me.txeCampo_000.HidePromptOnLeave = True
		Me.txeCampo_000.Location = New System.Drawing.Point(432, 88)
		Me.txeCampo_000.Name = "txeCampo_000"
		Me.txeCampo_000.ResetOnPrompt = False
		Me.txeCampo_000.ResetOnSpace = False
		Me.txeCampo_000.Size = New System.Drawing.Size(75, 20)
		Me.txeCampo_000.TabIndex = 29
		Me.txeCampo_000.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
		'
		'Label31
		'
		Me.Label31.AutoSize = True
		Me.Label31.BackColor = System.Drawing.SystemColors.Control
		Me.Label31.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
		Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label31.Location = New System.Drawing.Point(34, 19)
		Me.Label31.Name = "Label31"
		Me.Label31.Size = New System.Drawing.Size(27, 13)
		Me.Label31.TabIndex = 148
		Me.Label31.Text = "Rua"
		'
		'Label26
		'
		Me.Label26.AutoSize = True
		Me.Label26.BackColor = System.Drawing.SystemColors.Control
		Me.Label26.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
		Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label26.Location = New System.Drawing.Point(17, 43)
		Me.Label26.Name = "Label26"
		Me.Label26.Size = New System.Drawing.Size(44, 13)
		Me.Label26.TabIndex = 147
		Me.Label26.Text = "Número"
		'
		'Label25
		'
		Me.Label25.AutoSize = True
		Me.Label25.BackColor = System.Drawing.SystemColors.Control
		Me.Label25.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
		Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label25.Location = New System.Drawing.Point(168, 43)
		Me.Label25.Name = "Label25"
		Me.Label25.Size = New System.Drawing.Size(53, 13)
		Me.Label25.TabIndex = 146
		Me.Label25.Text = "Complem."
		'
		'Label24
		'
		Me.Label24.AutoSize = True
		Me.Label24.BackColor = System.Drawing.SystemColors.Control
		Me.Label24.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
		Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label24.Location = New System.Drawing.Point(27, 67)
		Me.Label24.Name = "Label24"
		Me.Label24.Size = New System.Drawing.Size(34, 13)
		Me.Label24.TabIndex = 145
		Me.Label24.Text = "Bairro"
		'
		'Label21
		'
		Me.Label21.AutoSize = True
		Me.Label21.BackColor = System.Drawing.SystemColors.Control
		Me.Label21.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
		Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label21.Location = New System.Drawing.Point(21, 91)
		Me.Label21.Name = "Label21"
		Me.Label21.Size = New System.Drawing.Size(40, 13)
		Me.Label21.TabIndex = 144
		Me.Label21.Text = "Cidade"
		'
		'Label20
		'
		Me.Label20.AutoSize = True
		Me.Label20.BackColor = System.Drawing.SystemColors.Control
		Me.Label20.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
		Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label20.Location = New System.Drawing.Point(403, 91)
		Me.Label20.Name = "Label20"
		Me.Label20.Size = New System.Drawing.Size(26, 13)
		Me.Label20.TabIndex = 143
		Me.Label20.Text = "Cep"
		'
		'Label5
		'
		Me.Label5.AutoSize = True
		Me.Label5.BackColor = System.Drawing.SystemColors.Control
		Me.Label5.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
		Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(285, 91)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(40, 13)
		Me.Label5.TabIndex = 142
		Me.Label5.Text = "Estado"
		'
		'txCampo_008
		'
		Me.txCampo_008.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCampo_008.Location = New System.Drawing.Point(118, 68)
		Me.txCampo_008.Name = "txCampo_008"
		Me.txCampo_008.Size = New System.Drawing.Size(39, 20)
		Me.txCampo_008.TabIndex = 17
		Me.txCampo_008.Tag = "GRAUINST"
		'
		'txCampo_007
		'
		Me.txCampo_007.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCampo_007.Location = New System.Drawing.Point(118, 44)
		Me.txCampo_007.Name = "txCampo_007"
		InitializeComponentPart2()
		InitializeComponentPart3()
		InitializeComponentPart4()
		InitializeComponentPart5()
	End Sub
#End Region 
End Class
