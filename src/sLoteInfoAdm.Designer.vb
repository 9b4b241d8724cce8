Partial Class sLoteInfoAdm
    Inherits VBLibrary.VB6Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(sLoteInfoAdm))
        Me.PL1 = New CRPLst80.PL
        Me.cmdoper_005 = New VBLibrary.VB6CommandButton
        Me.cmdoper_002 = New VBLibrary.VB6CommandButton
        Me.cmdoper_001 = New VBLibrary.VB6CommandButton
        Me.cmdoper_003 = New VBLibrary.VB6CommandButton
        Me.cmdoper_004 = New VBLibrary.VB6CommandButton
        Me.cmdoper_000 = New VBLibrary.VB6CommandButton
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
        Me.lblGrauInstr = New VBLibrary.VB6Label
        Me.lblNacion = New VBLibrary.VB6Label
        Me.lblEstCiv = New VBLibrary.VB6Label
        Me.Label32 = New VBLibrary.VB6Label
        Me.Label33 = New VBLibrary.VB6Label
        Me.Label36 = New VBLibrary.VB6Label
        Me.FrSexo = New VBLibrary.VB6Frame
        Me.opOpc_000 = New VBLibrary.VB6OptionButton
        Me.opOpc_001 = New VBLibrary.VB6OptionButton
        Me.cmdPlist_025 = New VBLibrary.VB6CommandButton
        Me.cmdPlist_026 = New VBLibrary.VB6CommandButton
        Me.cmdPlist_027 = New VBLibrary.VB6CommandButton
        Me.txCampo_006 = New VBLibrary.VB6TextBox
        Me.txCampo_007 = New VBLibrary.VB6TextBox
        Me.txCampo_008 = New VBLibrary.VB6TextBox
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
        Me.SSTab1_TabPage2 = New System.Windows.Forms.TabPage
        Me.Label15 = New VBLibrary.VB6Label
        Me.Label3 = New VBLibrary.VB6Label
        Me.Label14 = New VBLibrary.VB6Label
        Me.Label13 = New VBLibrary.VB6Label
        Me.Label12 = New VBLibrary.VB6Label
        Me.Label11 = New VBLibrary.VB6Label
        Me.Label10 = New VBLibrary.VB6Label
        Me.Label7 = New VBLibrary.VB6Label
        Me.Label6 = New VBLibrary.VB6Label
        Me.lblTpContr = New VBLibrary.VB6Label
        Me.lblMotivo = New VBLibrary.VB6Label
        Me.lblTpSal = New VBLibrary.VB6Label
        Me.lblCdReceb = New VBLibrary.VB6Label
        Me.lblCdGrps = New VBLibrary.VB6Label
        Me.lblMaoObra = New VBLibrary.VB6Label
        Me.lblBanco = New VBLibrary.VB6Label
        Me.txeCampo_001 = New VBLibrary.VB6MaskEdBox
        Me.txeCampo_002 = New VBLibrary.VB6MaskEdBox
        Me.txCampo_019 = New VBLibrary.VB6TextBox
        Me.txCampo_021 = New VBLibrary.VB6TextBox
        Me.txCampo_016 = New VBLibrary.VB6TextBox
        Me.txCampo_015 = New VBLibrary.VB6TextBox
        Me.txCampo_020 = New VBLibrary.VB6TextBox
        Me.txCampo_018 = New VBLibrary.VB6TextBox
        Me.txCampo_017 = New VBLibrary.VB6TextBox
        Me.cmdPlist_001 = New VBLibrary.VB6CommandButton
        Me.cmdPlist_002 = New VBLibrary.VB6CommandButton
        Me.cmdPlist_003 = New VBLibrary.VB6CommandButton
        Me.cmdPlist_004 = New VBLibrary.VB6CommandButton
        Me.cmdPlist_005 = New VBLibrary.VB6CommandButton
        Me.cmdPlist_006 = New VBLibrary.VB6CommandButton
        Me.cmdPlist_007 = New VBLibrary.VB6CommandButton
        Me.Frame3 = New VBLibrary.VB6Frame
        Me.txCampo_024 = New VBLibrary.VB6TextBox
        Me.cmdPlist_029 = New VBLibrary.VB6CommandButton
        Me.txCampo_023 = New VBLibrary.VB6TextBox
        Me.cmdPlist_028 = New VBLibrary.VB6CommandButton
        Me.txCampo_022 = New VBLibrary.VB6TextBox
        Me.Label23 = New VBLibrary.VB6Label
        Me.Label22 = New VBLibrary.VB6Label
        Me.Label1 = New VBLibrary.VB6Label
        Me.SSTab1_TabPage3 = New System.Windows.Forms.TabPage
        Me.Label54 = New VBLibrary.VB6Label
        Me.CRMATR1 = New CRSelMat80.CRMATR
        Me.frEmprGer = New VBLibrary.VB6Frame
        Me.txCampo_042 = New VBLibrary.VB6TextBox
        Me.txCampo_027 = New VBLibrary.VB6TextBox
        Me.txCampo_026 = New VBLibrary.VB6TextBox
        Me.txCampo_025 = New VBLibrary.VB6TextBox
        Me.cmdPlist_010 = New VBLibrary.VB6CommandButton
        Me.cmdPlist_011 = New VBLibrary.VB6CommandButton
        Me.Label51 = New VBLibrary.VB6Label
        Me.Label49 = New VBLibrary.VB6Label
        Me.Label19 = New VBLibrary.VB6Label
        Me.Label16 = New VBLibrary.VB6Label
        Me.lblSind = New VBLibrary.VB6Label
        Me.lblHorar = New VBLibrary.VB6Label
        Me.SSTab1_TabPage4 = New System.Windows.Forms.TabPage
        Me.frHistSal = New VBLibrary.VB6Frame
        Me.txCampo_034 = New VBLibrary.VB6TextBox
        Me.cmdPlist_015 = New VBLibrary.VB6CommandButton
        Me.Label38 = New VBLibrary.VB6Label
        Me.lblHistAdm = New VBLibrary.VB6Label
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
        Me.frTabSalarial = New VBLibrary.VB6Frame
        Me.frNiveis = New VBLibrary.VB6Frame
        Me.cbNiveis = New VBLibrary.VB6ComboBox
        Me.Label45 = New VBLibrary.VB6Label
        Me.lblTabSalVig = New VBLibrary.VB6Label
        Me.lblTabSal = New VBLibrary.VB6Label
        Me.lblTabSalNome = New VBLibrary.VB6Label
        Me.SSTab1_TabPage5 = New System.Windows.Forms.TabPage
        Me.grCot = New VBLibrary.VB6MSFlexGrid
        Me.cmdCancel = New VBLibrary.VB6CommandButton
        Me.cmdInclui = New VBLibrary.VB6CommandButton
        Me.cmdExclui = New VBLibrary.VB6CommandButton
        Me.Label2 = New VBLibrary.VB6Label
        Me.SSTab1_TabPage6 = New System.Windows.Forms.TabPage
        Me.lblVinculo = New VBLibrary.VB6Label
        Me.lblTpSalRAIS = New VBLibrary.VB6Label
        Me.lblTpAdmRAIS = New VBLibrary.VB6Label
        Me.Label28 = New VBLibrary.VB6Label
        Me.Label29 = New VBLibrary.VB6Label
        Me.Label30 = New VBLibrary.VB6Label
        Me.Label53 = New VBLibrary.VB6Label
        Me.lblRacaCor = New VBLibrary.VB6Label
        Me.cmdPlist_018 = New VBLibrary.VB6CommandButton
        Me.cmdPlist_017 = New VBLibrary.VB6CommandButton
        Me.cmdPlist_016 = New VBLibrary.VB6CommandButton
        Me.Frame6 = New VBLibrary.VB6Frame
        Me.opOpc_004 = New VBLibrary.VB6OptionButton
        Me.opOpc_005 = New VBLibrary.VB6OptionButton
        Me.opOpc_006 = New VBLibrary.VB6OptionButton
        Me.chkOpc_002 = New VBLibrary.VB6CheckBox
        Me.txCampo_037 = New VBLibrary.VB6TextBox
        Me.txCampo_035 = New VBLibrary.VB6TextBox
        Me.txCampo_036 = New VBLibrary.VB6TextBox
        Me.txCampo_038 = New VBLibrary.VB6TextBox
        Me.cmdPlist_008 = New VBLibrary.VB6CommandButton
        Me.SSTab1_TabPage7 = New System.Windows.Forms.TabPage
        Me.lblTpAdmCAGED = New VBLibrary.VB6Label
        Me.lblBancoFGTS = New VBLibrary.VB6Label
        Me.lblTpAdmFGTS = New VBLibrary.VB6Label
        Me.Label34 = New VBLibrary.VB6Label
        Me.Label35 = New VBLibrary.VB6Label
        Me.Label43 = New VBLibrary.VB6Label
        Me.cmdPlist_021 = New VBLibrary.VB6CommandButton
        Me.cmdPlist_020 = New VBLibrary.VB6CommandButton
        Me.cmdPlist_019 = New VBLibrary.VB6CommandButton
        Me.txCampo_039 = New VBLibrary.VB6TextBox
        Me.txCampo_040 = New VBLibrary.VB6TextBox
        Me.txCampo_041 = New VBLibrary.VB6TextBox
        Me.SSTab1_TabPage8 = New System.Windows.Forms.TabPage
        Me.grCua = New VBLibrary.VB6MSFlexGrid
        Me.SSTab1_TabPage9 = New System.Windows.Forms.TabPage
        Me.grBnfDep = New VBLibrary.VB6MSFlexGrid
        Me.cmdAtribui = New VBLibrary.VB6CommandButton
        Me.cmdExcBen = New VBLibrary.VB6CommandButton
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
        Me.cmdOK = New VBLibrary.VB6CommandButton
        Me.Line2 = New VBLibrary.VB6Line
        Me.Line1 = New VBLibrary.VB6Line
        Me.stBar = New VBLibrary.VB6StatusBar
        Me.stBar_Control = New System.Windows.Forms.StatusStrip
        Me.stBar_Panel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.stBar_Panel2 = New System.Windows.Forms.ToolStripStatusLabel
        Me.stBar_Panel3 = New System.Windows.Forms.ToolStripStatusLabel
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SSTab1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SSTab1.SuspendLayout()
        Me.SSTab1_TabPage0.SuspendLayout()
        Me.SSTab1_TabPage1.SuspendLayout()
        Me.FrSexo.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.SSTab1_TabPage2.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.SSTab1_TabPage3.SuspendLayout()
        CType(Me.CRMATR1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frEmprGer.SuspendLayout()
        Me.SSTab1_TabPage4.SuspendLayout()
        Me.frHistSal.SuspendLayout()
        Me.frCargo.SuspendLayout()
        Me.frTabSalarial.SuspendLayout()
        Me.frNiveis.SuspendLayout()
        Me.SSTab1_TabPage5.SuspendLayout()
        CType(Me.grCot, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SSTab1_TabPage6.SuspendLayout()
        Me.Frame6.SuspendLayout()
        Me.SSTab1_TabPage7.SuspendLayout()
        Me.SSTab1_TabPage8.SuspendLayout()
        CType(Me.grCua, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SSTab1_TabPage9.SuspendLayout()
        CType(Me.grBnfDep, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frEdicao.SuspendLayout()
        CType(Me.Line2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Line1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.stBar_Control.SuspendLayout()
        Me.SuspendLayout()
        '
        'PL1
        '
        Me.PL1.BackColor = System.Drawing.SystemColors.Control
        Me.PL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PL1.InvisibleAtRuntime = True
        Me.PL1.KeyPreview = True
        Me.PL1.Location = New System.Drawing.Point(16, 312)
        Me.PL1.Name = "PL1"
        Me.PL1.Size = New System.Drawing.Size(22, 22)
        Me.PL1.TabIndex = 0
        '
        'cmdoper_005
        '
        Me.cmdoper_005.BackColor = System.Drawing.SystemColors.Control
        Me.cmdoper_005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdoper_005.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdoper_005.Location = New System.Drawing.Point(292, 316)
        Me.cmdoper_005.Name = "cmdoper_005"
        Me.cmdoper_005.Size = New System.Drawing.Size(73, 22)
        Me.cmdoper_005.TabIndex = 180
        Me.cmdoper_005.Text = "Imprime"
        Me.cmdoper_005.UseVisualStyleBackColor = False
        Me.cmdoper_005.Visible = False
        '
        'cmdoper_002
        '
        Me.cmdoper_002.BackColor = System.Drawing.SystemColors.Control
        Me.cmdoper_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdoper_002.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdoper_002.Location = New System.Drawing.Point(520, 316)
        Me.cmdoper_002.Name = "cmdoper_002"
        Me.cmdoper_002.Size = New System.Drawing.Size(73, 22)
        Me.cmdoper_002.TabIndex = 154
        Me.cmdoper_002.Text = "&Exclui"
        Me.cmdoper_002.UseVisualStyleBackColor = False
        '
        'cmdoper_001
        '
        Me.cmdoper_001.BackColor = System.Drawing.SystemColors.Control
        Me.cmdoper_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdoper_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdoper_001.Location = New System.Drawing.Point(444, 316)
        Me.cmdoper_001.Name = "cmdoper_001"
        Me.cmdoper_001.Size = New System.Drawing.Size(73, 22)
        Me.cmdoper_001.TabIndex = 153
        Me.cmdoper_001.Text = "&Inclui"
        Me.cmdoper_001.UseVisualStyleBackColor = False
        '
        'cmdoper_003
        '
        Me.cmdoper_003.BackColor = System.Drawing.SystemColors.Control
        Me.cmdoper_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdoper_003.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdoper_003.Location = New System.Drawing.Point(520, 316)
        Me.cmdoper_003.Name = "cmdoper_003"
        Me.cmdoper_003.Size = New System.Drawing.Size(73, 22)
        Me.cmdoper_003.TabIndex = 78
        Me.cmdoper_003.Text = "&Cancela"
        Me.cmdoper_003.UseVisualStyleBackColor = False
        '
        'cmdoper_004
        '
        Me.cmdoper_004.BackColor = System.Drawing.SystemColors.Control
        Me.cmdoper_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdoper_004.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdoper_004.Location = New System.Drawing.Point(444, 316)
        Me.cmdoper_004.Name = "cmdoper_004"
        Me.cmdoper_004.Size = New System.Drawing.Size(73, 22)
        Me.cmdoper_004.TabIndex = 77
        Me.cmdoper_004.Text = "Salva"
        Me.cmdoper_004.UseVisualStyleBackColor = False
        '
        'cmdoper_000
        '
        Me.cmdoper_000.BackColor = System.Drawing.SystemColors.Control
        Me.cmdoper_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdoper_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdoper_000.Location = New System.Drawing.Point(368, 316)
        Me.cmdoper_000.Name = "cmdoper_000"
        Me.cmdoper_000.Size = New System.Drawing.Size(73, 22)
        Me.cmdoper_000.TabIndex = 75
        Me.cmdoper_000.Text = "&Sai"
        Me.cmdoper_000.UseVisualStyleBackColor = False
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
        Me.SSTab1.Location = New System.Drawing.Point(9, 28)
        Me.SSTab1.Multiline = True
        Me.SSTab1.Name = "SSTab1"
        Me.SSTab1.SelectedIndex = 0
        Me.SSTab1.ShowToolTips = True
        Me.SSTab1.Size = New System.Drawing.Size(585, 277)
        Me.SSTab1.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.SSTab1.Tab = 0
        Me.SSTab1.TabCaptionAlignment = System.Drawing.StringAlignment.Center
        Me.SSTab1.TabIndex = 76
        Me.SSTab1.TabMaxWidth = 0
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
        Me.SSTab1_TabPage0.Size = New System.Drawing.Size(577, 249)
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
        Me.chkOpc_000.Size = New System.Drawing.Size(164, 21)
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
        Me.cmdPlist_024.Location = New System.Drawing.Point(144, 163)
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
        Me.txCampo_005.Location = New System.Drawing.Point(92, 164)
        Me.txCampo_005.Name = "txCampo_005"
        Me.txCampo_005.Size = New System.Drawing.Size(49, 20)
        Me.txCampo_005.TabIndex = 11
        '
        'txCampo_004
        '
        Me.txCampo_004.Enabled = False
        Me.txCampo_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_004.Location = New System.Drawing.Point(64, 132)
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
        Me.cmdPlist_000.Location = New System.Drawing.Point(240, 131)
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
        Me.cmdPlist_023.Location = New System.Drawing.Point(120, 99)
        Me.cmdPlist_023.Name = "cmdPlist_023"
        Me.cmdPlist_023.Picture = CType(resources.GetObject("cmdPlist_023.Picture"), System.Drawing.Image)
        Me.cmdPlist_023.Size = New System.Drawing.Size(24, 21)
        Me.cmdPlist_023.TabIndex = 7
        Me.cmdPlist_023.Text = "..."
        Me.cmdPlist_023.UseVisualStyleBackColor = False
        '
        'txCampo_003
        '
        Me.txCampo_003.Enabled = False
        Me.txCampo_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_003.Location = New System.Drawing.Point(64, 100)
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
        Me.cmdPlist_022.Location = New System.Drawing.Point(120, 63)
        Me.cmdPlist_022.Name = "cmdPlist_022"
        Me.cmdPlist_022.Picture = CType(resources.GetObject("cmdPlist_022.Picture"), System.Drawing.Image)
        Me.cmdPlist_022.Size = New System.Drawing.Size(24, 21)
        Me.cmdPlist_022.TabIndex = 5
        Me.cmdPlist_022.Text = "..."
        Me.cmdPlist_022.UseVisualStyleBackColor = False
        '
        'txCampo_002
        '
        Me.txCampo_002.Enabled = False
        Me.txCampo_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_002.Location = New System.Drawing.Point(64, 64)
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
        Me.cmdPlist_013.Location = New System.Drawing.Point(168, 15)
        Me.cmdPlist_013.Name = "cmdPlist_013"
        Me.cmdPlist_013.Picture = CType(resources.GetObject("cmdPlist_013.Picture"), System.Drawing.Image)
        Me.cmdPlist_013.Size = New System.Drawing.Size(24, 21)
        Me.cmdPlist_013.TabIndex = 1
        Me.cmdPlist_013.Text = "..."
        Me.cmdPlist_013.UseVisualStyleBackColor = False
        '
        'txCampo_001
        '
        Me.txCampo_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_001.Location = New System.Drawing.Point(275, 16)
        Me.txCampo_001.Multiline = True
        Me.txCampo_001.Name = "txCampo_001"
        Me.txCampo_001.Size = New System.Drawing.Size(281, 19)
        Me.txCampo_001.TabIndex = 3
        '
        'txCampo_000
        '
        Me.txCampo_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_000.Location = New System.Drawing.Point(48, 16)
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
        Me.lblLotac.Location = New System.Drawing.Point(268, 132)
        Me.lblLotac.Name = "lblLotac"
        Me.lblLotac.Size = New System.Drawing.Size(274, 13)
        Me.lblLotac.TabIndex = 151
        '
        'lblFilial
        '
        Me.lblFilial.BackColor = System.Drawing.Color.Silver
        Me.lblFilial.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.lblFilial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFilial.ForeColor = System.Drawing.Color.Blue
        Me.lblFilial.Location = New System.Drawing.Point(148, 104)
        Me.lblFilial.Name = "lblFilial"
        Me.lblFilial.Size = New System.Drawing.Size(337, 21)
        Me.lblFilial.TabIndex = 150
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
        Me.Label41.Location = New System.Drawing.Point(23, 167)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(66, 13)
        Me.Label41.TabIndex = 94
        Me.Label41.Text = "Tipo Pessoa"
        '
        'lblTipoPessoa
        '
        Me.lblTipoPessoa.BackColor = System.Drawing.SystemColors.Control
        Me.lblTipoPessoa.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.lblTipoPessoa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipoPessoa.ForeColor = System.Drawing.Color.Blue
        Me.lblTipoPessoa.Location = New System.Drawing.Point(176, 169)
        Me.lblTipoPessoa.Name = "lblTipoPessoa"
        Me.lblTipoPessoa.Size = New System.Drawing.Size(200, 13)
        Me.lblTipoPessoa.TabIndex = 93
        '
        'Label8
        '
        Me.Label8.Appearance = VBLibrary.VB6AppearanceConstants.Flat
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.SystemColors.Window
        Me.Label8.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label8.Location = New System.Drawing.Point(15, 135)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(46, 13)
        Me.Label8.TabIndex = 92
        Me.Label8.Text = "Lotação"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.SystemColors.Control
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label39.Location = New System.Drawing.Point(34, 102)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(27, 13)
        Me.Label39.TabIndex = 91
        Me.Label39.Text = "Filial"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.SystemColors.Control
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(13, 67)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(48, 13)
        Me.Label27.TabIndex = 90
        Me.Label27.Text = "Empresa"
        '
        'lblEmpresa
        '
        Me.lblEmpresa.BackColor = System.Drawing.Color.Silver
        Me.lblEmpresa.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.lblEmpresa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmpresa.ForeColor = System.Drawing.Color.Blue
        Me.lblEmpresa.Location = New System.Drawing.Point(148, 68)
        Me.lblEmpresa.Name = "lblEmpresa"
        Me.lblEmpresa.Size = New System.Drawing.Size(337, 21)
        Me.lblEmpresa.TabIndex = 89
        Me.lblEmpresa.Text = "Empresa"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(199, 19)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(73, 13)
        Me.Label9.TabIndex = 88
        Me.Label9.Text = "Denominação"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(17, 19)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(28, 13)
        Me.Label4.TabIndex = 87
        Me.Label4.Text = "Lote"
        '
        'SSTab1_TabPage1
        '
        Me.SSTab1_TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage1.Controls.Add(Me.chkOpc_001)
        Me.SSTab1_TabPage1.Controls.Add(Me.lblGrauInstr)
        Me.SSTab1_TabPage1.Controls.Add(Me.lblNacion)
        Me.SSTab1_TabPage1.Controls.Add(Me.lblEstCiv)
        Me.SSTab1_TabPage1.Controls.Add(Me.Label32)
        Me.SSTab1_TabPage1.Controls.Add(Me.Label33)
        Me.SSTab1_TabPage1.Controls.Add(Me.Label36)
        Me.SSTab1_TabPage1.Controls.Add(Me.FrSexo)
        Me.SSTab1_TabPage1.Controls.Add(Me.cmdPlist_025)
        Me.SSTab1_TabPage1.Controls.Add(Me.cmdPlist_026)
        Me.SSTab1_TabPage1.Controls.Add(Me.cmdPlist_027)
        Me.SSTab1_TabPage1.Controls.Add(Me.txCampo_006)
        Me.SSTab1_TabPage1.Controls.Add(Me.txCampo_007)
        Me.SSTab1_TabPage1.Controls.Add(Me.txCampo_008)
        Me.SSTab1_TabPage1.Controls.Add(Me.Frame2)
        Me.SSTab1_TabPage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage1.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage1.Name = "SSTab1_TabPage1"
        Me.SSTab1_TabPage1.Size = New System.Drawing.Size(577, 249)
        Me.SSTab1_TabPage1.TabIndex = 1
        Me.SSTab1_TabPage1.Text = "Pessoal"
        '
        'chkOpc_001
        '
        Me.chkOpc_001.BackColor = System.Drawing.SystemColors.Control
        Me.chkOpc_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOpc_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkOpc_001.Location = New System.Drawing.Point(385, 51)
        Me.chkOpc_001.Name = "chkOpc_001"
        Me.chkOpc_001.Size = New System.Drawing.Size(117, 15)
        Me.chkOpc_001.TabIndex = 19
        Me.chkOpc_001.Text = "Informa Sexo"
        Me.chkOpc_001.UseVisualStyleBackColor = False
        '
        'lblGrauInstr
        '
        Me.lblGrauInstr.AutoSize = True
        Me.lblGrauInstr.BackColor = System.Drawing.SystemColors.Control
        Me.lblGrauInstr.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.lblGrauInstr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGrauInstr.ForeColor = System.Drawing.Color.Blue
        Me.lblGrauInstr.Location = New System.Drawing.Point(189, 69)
        Me.lblGrauInstr.Name = "lblGrauInstr"
        Me.lblGrauInstr.Size = New System.Drawing.Size(0, 13)
        Me.lblGrauInstr.TabIndex = 136
        '
        'lblNacion
        '
        Me.lblNacion.AutoSize = True
        Me.lblNacion.BackColor = System.Drawing.SystemColors.Control
        Me.lblNacion.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.lblNacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNacion.ForeColor = System.Drawing.Color.Blue
        Me.lblNacion.Location = New System.Drawing.Point(190, 45)
        Me.lblNacion.Name = "lblNacion"
        Me.lblNacion.Size = New System.Drawing.Size(0, 13)
        Me.lblNacion.TabIndex = 137
        '
        'lblEstCiv
        '
        Me.lblEstCiv.AutoSize = True
        Me.lblEstCiv.BackColor = System.Drawing.SystemColors.Control
        Me.lblEstCiv.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.lblEstCiv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEstCiv.ForeColor = System.Drawing.Color.Blue
        Me.lblEstCiv.Location = New System.Drawing.Point(189, 21)
        Me.lblEstCiv.Name = "lblEstCiv"
        Me.lblEstCiv.Size = New System.Drawing.Size(0, 13)
        Me.lblEstCiv.TabIndex = 138
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.SystemColors.Control
        Me.Label32.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label32.Location = New System.Drawing.Point(53, 23)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(62, 13)
        Me.Label32.TabIndex = 139
        Me.Label32.Text = "Estado Civil"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.SystemColors.Control
        Me.Label33.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label33.Location = New System.Drawing.Point(40, 47)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(75, 13)
        Me.Label33.TabIndex = 140
        Me.Label33.Text = "Nacionalidade"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.SystemColors.Control
        Me.Label36.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label36.Location = New System.Drawing.Point(23, 70)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(92, 13)
        Me.Label36.TabIndex = 141
        Me.Label36.Text = "Grau de Instrução"
        '
        'FrSexo
        '
        Me.FrSexo.BackColor = System.Drawing.SystemColors.Control
        Me.FrSexo.Controls.Add(Me.opOpc_000)
        Me.FrSexo.Controls.Add(Me.opOpc_001)
        Me.FrSexo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FrSexo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FrSexo.Location = New System.Drawing.Point(375, 39)
        Me.FrSexo.Name = "FrSexo"
        Me.FrSexo.Size = New System.Drawing.Size(166, 54)
        Me.FrSexo.TabIndex = 135
        Me.FrSexo.TabStop = False
        '
        'opOpc_000
        '
        Me.opOpc_000.BackColor = System.Drawing.SystemColors.Control
        Me.opOpc_000.Checked = True
        Me.opOpc_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opOpc_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opOpc_000.Location = New System.Drawing.Point(12, 32)
        Me.opOpc_000.Name = "opOpc_000"
        Me.opOpc_000.Size = New System.Drawing.Size(73, 18)
        Me.opOpc_000.TabIndex = 20
        Me.opOpc_000.TabStop = True
        Me.opOpc_000.Text = "Masculino"
        Me.opOpc_000.UseVisualStyleBackColor = False
        '
        'opOpc_001
        '
        Me.opOpc_001.BackColor = System.Drawing.SystemColors.Control
        Me.opOpc_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opOpc_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opOpc_001.Location = New System.Drawing.Point(88, 32)
        Me.opOpc_001.Name = "opOpc_001"
        Me.opOpc_001.Size = New System.Drawing.Size(69, 18)
        Me.opOpc_001.TabIndex = 21
        Me.opOpc_001.TabStop = True
        Me.opOpc_001.Text = "Feminino"
        Me.opOpc_001.UseVisualStyleBackColor = False
        '
        'cmdPlist_025
        '
        Me.cmdPlist_025.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_025.DisabledPicture = CType(resources.GetObject("cmdPlist_025.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_025.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_025.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_025.Location = New System.Drawing.Point(162, 68)
        Me.cmdPlist_025.Name = "cmdPlist_025"
        Me.cmdPlist_025.Picture = CType(resources.GetObject("cmdPlist_025.Picture"), System.Drawing.Image)
        Me.cmdPlist_025.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_025.TabIndex = 18
        Me.cmdPlist_025.Text = "..."
        Me.cmdPlist_025.UseVisualStyleBackColor = False
        '
        'cmdPlist_026
        '
        Me.cmdPlist_026.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_026.DisabledPicture = CType(resources.GetObject("cmdPlist_026.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_026.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_026.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_026.Location = New System.Drawing.Point(162, 44)
        Me.cmdPlist_026.Name = "cmdPlist_026"
        Me.cmdPlist_026.Picture = CType(resources.GetObject("cmdPlist_026.Picture"), System.Drawing.Image)
        Me.cmdPlist_026.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_026.TabIndex = 16
        Me.cmdPlist_026.Text = "..."
        Me.cmdPlist_026.UseVisualStyleBackColor = False
        '
        'cmdPlist_027
        '
        Me.cmdPlist_027.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_027.DisabledPicture = CType(resources.GetObject("cmdPlist_027.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_027.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_027.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_027.Location = New System.Drawing.Point(162, 20)
        Me.cmdPlist_027.Name = "cmdPlist_027"
        Me.cmdPlist_027.Picture = CType(resources.GetObject("cmdPlist_027.Picture"), System.Drawing.Image)
        Me.cmdPlist_027.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_027.TabIndex = 14
        Me.cmdPlist_027.Text = "..."
        Me.cmdPlist_027.UseVisualStyleBackColor = False
        '
        'txCampo_006
        '
        Me.txCampo_006.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_006.Location = New System.Drawing.Point(118, 20)
        Me.txCampo_006.Name = "txCampo_006"
        Me.txCampo_006.Size = New System.Drawing.Size(39, 20)
        Me.txCampo_006.TabIndex = 13
        Me.txCampo_006.Tag = "ESTCIVIL"
        '
        'txCampo_007
        '
        Me.txCampo_007.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_007.Location = New System.Drawing.Point(118, 44)
        Me.txCampo_007.Name = "txCampo_007"
        Me.txCampo_007.Size = New System.Drawing.Size(39, 20)
        Me.txCampo_007.TabIndex = 15
        Me.txCampo_007.Tag = "NACIONAL"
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
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub

End Class
