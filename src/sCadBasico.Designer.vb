Partial Class sCadBasico
    Inherits VBLibrary.VB6Form

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(sCadBasico))
		Me.cmdOper_003 = New VBLibrary.VB6CommandButton
		Me.cmdOper_000 = New VBLibrary.VB6CommandButton
		Me.PL1 = New CRPLst80.PL
		Me.SSTab1 = New VBLibrary.VB6SSTab
		Me.SSTab1_TabPage0 = New System.Windows.Forms.TabPage
		Me.cmdPlist_016 = New VBLibrary.VB6CommandButton
		Me.txCampo_066 = New VBLibrary.VB6TextBox
		Me.cmdPlist_015 = New VBLibrary.VB6CommandButton
		Me.cmdPlist_014 = New VBLibrary.VB6CommandButton
		Me.txCampo_065 = New VBLibrary.VB6TextBox
		Me.txCampo_064 = New VBLibrary.VB6TextBox
		Me.cmdPlist_013 = New VBLibrary.VB6CommandButton
		Me.txCampo_063 = New VBLibrary.VB6TextBox
		Me.cmdFoto = New VBLibrary.VB6CommandButton
		Me.cmdPlist_002 = New VBLibrary.VB6CommandButton
		Me.cmdPlist_001 = New VBLibrary.VB6CommandButton
		Me.cmdPlist_000 = New VBLibrary.VB6CommandButton
		Me.Frame2 = New VBLibrary.VB6Frame
		Me.cmdPlist_003 = New VBLibrary.VB6CommandButton
		Me.txCampo_002 = New VBLibrary.VB6TextBox
		Me.txCampo_003 = New VBLibrary.VB6TextBox
		Me.txeCampo_000 = New VBLibrary.VB6MaskEdBox
		Me.Label26 = New VBLibrary.VB6Label
		Me.Label27 = New VBLibrary.VB6Label
		Me.Label28 = New VBLibrary.VB6Label
		Me.Frame1 = New VBLibrary.VB6Frame
		Me.opOpc_001 = New VBLibrary.VB6OptionButton
		Me.opOpc_000 = New VBLibrary.VB6OptionButton
		Me.txCampo_007 = New VBLibrary.VB6TextBox
		Me.txCampo_001 = New VBLibrary.VB6TextBox
		Me.txCampo_004 = New VBLibrary.VB6TextBox
		Me.txCampo_005 = New VBLibrary.VB6TextBox
		Me.txCampo_006 = New VBLibrary.VB6TextBox
		Me.cmdPLstCr_002 = New VBLibrary.VB6PictureBox
		Me.txCampo_000 = New VBLibrary.VB6TextBox
		Me.Label97 = New VBLibrary.VB6Label
		Me.Label96 = New VBLibrary.VB6Label
		Me.Label95 = New VBLibrary.VB6Label
		Me.Label94 = New VBLibrary.VB6Label
		Me.lblGrauInstr = New VBLibrary.VB6Label
		Me.lblNacion = New VBLibrary.VB6Label
		Me.lblEstCiv = New VBLibrary.VB6Label
		Me.Label32 = New VBLibrary.VB6Label
		Me.Label24 = New VBLibrary.VB6Label
		Me.Label25 = New VBLibrary.VB6Label
		Me.Label30 = New VBLibrary.VB6Label
		Me.Label29 = New VBLibrary.VB6Label
		Me.Label31 = New VBLibrary.VB6Label
		Me.SSTab1_TabPage1 = New System.Windows.Forms.TabPage
		Me.Label12 = New VBLibrary.VB6Label
		Me.Label3 = New VBLibrary.VB6Label
		Me.Label89 = New VBLibrary.VB6Label
		Me.Label87 = New VBLibrary.VB6Label
		Me.Label86 = New VBLibrary.VB6Label
		Me.Label84 = New VBLibrary.VB6Label
		Me.Label83 = New VBLibrary.VB6Label
		Me.Label82 = New VBLibrary.VB6Label
		Me.Label1 = New VBLibrary.VB6Label
		Me.lblEsp = New VBLibrary.VB6Label
		Me.txeCampo_005 = New VBLibrary.VB6MaskEdBox
		Me.txeCampo_004 = New VBLibrary.VB6MaskEdBox
		Me.txeCampo_003 = New VBLibrary.VB6MaskEdBox
		Me.txeCampo_002 = New VBLibrary.VB6MaskEdBox
		Me.txeCampo_001 = New VBLibrary.VB6MaskEdBox
		Me.txCampo_013 = New VBLibrary.VB6TextBox
		Me.txCampo_012 = New VBLibrary.VB6TextBox
		Me.txCampo_015 = New VBLibrary.VB6TextBox
		Me.txCampo_014 = New VBLibrary.VB6TextBox
		Me.cmdPlist_004 = New VBLibrary.VB6CommandButton
		Me.Frame5 = New VBLibrary.VB6Frame
		Me.opOpc_007 = New VBLibrary.VB6OptionButton
		Me.opOpc_006 = New VBLibrary.VB6OptionButton
		Me.SSTab1_TabPage2 = New System.Windows.Forms.TabPage
		Me.Label41 = New VBLibrary.VB6Label
		Me.Label40 = New VBLibrary.VB6Label
		Me.Label39 = New VBLibrary.VB6Label
		Me.Label38 = New VBLibrary.VB6Label
		Me.Label37 = New VBLibrary.VB6Label
		Me.Label2 = New VBLibrary.VB6Label
		Me.lblNacMae = New VBLibrary.VB6Label
		Me.lblNacPai = New VBLibrary.VB6Label
		Me.txCampo_021 = New VBLibrary.VB6TextBox
		Me.txCampo_020 = New VBLibrary.VB6TextBox
		Me.txCampo_019 = New VBLibrary.VB6TextBox
		Me.txCampo_018 = New VBLibrary.VB6TextBox
		Me.txCampo_017 = New VBLibrary.VB6TextBox
		Me.txCampo_016 = New VBLibrary.VB6TextBox
		Me.cmdPlist_005 = New VBLibrary.VB6CommandButton
		Me.cmdPlist_006 = New VBLibrary.VB6CommandButton
		Me.SSTab1_TabPage3 = New System.Windows.Forms.TabPage
		Me.Label21 = New VBLibrary.VB6Label
		Me.Label20 = New VBLibrary.VB6Label
		Me.Label19 = New VBLibrary.VB6Label
		Me.Label18 = New VBLibrary.VB6Label
		Me.Label17 = New VBLibrary.VB6Label
		Me.Label10 = New VBLibrary.VB6Label
		Me.Label4 = New VBLibrary.VB6Label
		Me.Label15 = New VBLibrary.VB6Label
		Me.Label5 = New VBLibrary.VB6Label
		Me.Label6 = New VBLibrary.VB6Label
		Me.Label22 = New VBLibrary.VB6Label
		Me.Label91 = New VBLibrary.VB6Label
		Me.Label90 = New VBLibrary.VB6Label
		Me.Label92 = New VBLibrary.VB6Label
		Me.Label93 = New VBLibrary.VB6Label
		Me.txeCampo_006 = New VBLibrary.VB6MaskEdBox
		Me.txCampo_029 = New VBLibrary.VB6TextBox
		Me.txCampo_027 = New VBLibrary.VB6TextBox
		Me.txCampo_022 = New VBLibrary.VB6TextBox
		Me.txCampo_023 = New VBLibrary.VB6TextBox
		Me.txCampo_024 = New VBLibrary.VB6TextBox
		Me.txCampo_058 = New VBLibrary.VB6TextBox
		Me.txCampo_025 = New VBLibrary.VB6TextBox
		Me.txCampo_026 = New VBLibrary.VB6TextBox
		Me.txCampo_028 = New VBLibrary.VB6TextBox
		Me.cmdPlist_007 = New VBLibrary.VB6CommandButton
		Me.txCampo_059 = New VBLibrary.VB6TextBox
		Me.frAcesso = New VBLibrary.VB6Frame
		Me.txUsrPwd = New VBLibrary.VB6TextBox
		Me.txUsrID = New VBLibrary.VB6TextBox
		Me.Label85 = New VBLibrary.VB6Label
		Me.Label23 = New VBLibrary.VB6Label
		Me.txCampo_061 = New VBLibrary.VB6TextBox
		Me.txCampo_062 = New VBLibrary.VB6TextBox
		Me.txCampo_060 = New VBLibrary.VB6TextBox
		Me.SSTab1_TabPage4 = New System.Windows.Forms.TabPage
		Me.txeCampo_010 = New VBLibrary.VB6MaskEdBox
		Me.txeCampo_009 = New VBLibrary.VB6MaskEdBox
		Me.txeCampo_007 = New VBLibrary.VB6MaskEdBox
		Me.txeCampo_008 = New VBLibrary.VB6MaskEdBox
		Me.txeCampo_020 = New VBLibrary.VB6MaskEdBox
		Me.txCampo_031 = New VBLibrary.VB6TextBox
		Me.txCampo_030 = New VBLibrary.VB6TextBox
		Me.txCampo_034 = New VBLibrary.VB6TextBox
		Me.txCampo_032 = New VBLibrary.VB6TextBox
		Me.txCampo_033 = New VBLibrary.VB6TextBox
		Me.txCampo_035 = New VBLibrary.VB6TextBox
		Me.txCampo_038 = New VBLibrary.VB6TextBox
		Me.txCampo_040 = New VBLibrary.VB6TextBox
		Me.txCampo_039 = New VBLibrary.VB6TextBox
		Me.txCampo_037 = New VBLibrary.VB6TextBox
		Me.txCampo_036 = New VBLibrary.VB6TextBox
		Me.txCampo_042 = New VBLibrary.VB6TextBox
		Me.txCampo_041 = New VBLibrary.VB6TextBox
		Me.txeCampo_011 = New VBLibrary.VB6MaskEdBox
		Me.Label46 = New VBLibrary.VB6Label
		Me.Label45 = New VBLibrary.VB6Label
		Me.Label44 = New VBLibrary.VB6Label
		Me.Label43 = New VBLibrary.VB6Label
		Me.Label42 = New VBLibrary.VB6Label
		Me.Label54 = New VBLibrary.VB6Label
		Me.Label55 = New VBLibrary.VB6Label
		Me.Label56 = New VBLibrary.VB6Label
		Me.Label57 = New VBLibrary.VB6Label
		Me.Label58 = New VBLibrary.VB6Label
		Me.Label64 = New VBLibrary.VB6Label
		Me.Label63 = New VBLibrary.VB6Label
		Me.Label62 = New VBLibrary.VB6Label
		Me.Label61 = New VBLibrary.VB6Label
		Me.Label60 = New VBLibrary.VB6Label
		Me.Label59 = New VBLibrary.VB6Label
		Me.Label67 = New VBLibrary.VB6Label
		Me.Label66 = New VBLibrary.VB6Label
		Me.Label65 = New VBLibrary.VB6Label
		Me.Label7 = New VBLibrary.VB6Label
		Me.Label8 = New VBLibrary.VB6Label
		Me.Label9 = New VBLibrary.VB6Label
		Me.Label11 = New VBLibrary.VB6Label
		Me.cmdPlist_008 = New VBLibrary.VB6CommandButton
		Me.cmdPlist_009 = New VBLibrary.VB6CommandButton
		Me.cmdPlist_010 = New VBLibrary.VB6CommandButton
		Me.SSTab1_TabPage5 = New System.Windows.Forms.TabPage
		Me.Label36 = New VBLibrary.VB6Label
		Me.Label35 = New VBLibrary.VB6Label
		Me.Label34 = New VBLibrary.VB6Label
		Me.Label33 = New VBLibrary.VB6Label
		Me.Label49 = New VBLibrary.VB6Label
		Me.Label48 = New VBLibrary.VB6Label
		Me.Label47 = New VBLibrary.VB6Label
		Me.Label53 = New VBLibrary.VB6Label
		Me.Label52 = New VBLibrary.VB6Label
		Me.Label51 = New VBLibrary.VB6Label
		Me.Label50 = New VBLibrary.VB6Label
		Me.Label14 = New VBLibrary.VB6Label
		Me.Label16 = New VBLibrary.VB6Label
		Me.Label88 = New VBLibrary.VB6Label
		Me.txeCampo_014 = New VBLibrary.VB6MaskEdBox
		Me.txeCampo_012 = New VBLibrary.VB6MaskEdBox
		Me.txeCampo_013 = New VBLibrary.VB6MaskEdBox
		Me.txCampo_009 = New VBLibrary.VB6TextBox
		Me.txCampo_010 = New VBLibrary.VB6TextBox
		Me.txCampo_008 = New VBLibrary.VB6TextBox
		Me.txCampo_011 = New VBLibrary.VB6TextBox
		Me.txCampo_043 = New VBLibrary.VB6TextBox
		Me.txCampo_044 = New VBLibrary.VB6TextBox
		Me.txCampo_047 = New VBLibrary.VB6TextBox
		Me.txCampo_046 = New VBLibrary.VB6TextBox
		Me.txCampo_045 = New VBLibrary.VB6TextBox
		Me.cmdPlist_011 = New VBLibrary.VB6CommandButton
		Me.cmdPlist_012 = New VBLibrary.VB6CommandButton
		Me.SSTab1_TabPage6 = New System.Windows.Forms.TabPage
		Me.Frame7 = New VBLibrary.VB6Frame
		Me.opOpc_008 = New VBLibrary.VB6OptionButton
		Me.opOpc_009 = New VBLibrary.VB6OptionButton
		Me.opOpc_010 = New VBLibrary.VB6OptionButton
		Me.Frame6 = New VBLibrary.VB6Frame
		Me.chkOpc_002 = New VBLibrary.VB6CheckBox
		Me.Frame4 = New VBLibrary.VB6Frame
		Me.opOpc_005 = New VBLibrary.VB6OptionButton
		Me.opOpc_004 = New VBLibrary.VB6OptionButton
		Me.txeCampo_019 = New VBLibrary.VB6MaskEdBox
		Me.Label81 = New VBLibrary.VB6Label
		Me.txCampo_057 = New VBLibrary.VB6TextBox
		Me.txCampo_051 = New VBLibrary.VB6TextBox
		Me.txCampo_052 = New VBLibrary.VB6TextBox
		Me.txCampo_053 = New VBLibrary.VB6TextBox
		Me.txCampo_054 = New VBLibrary.VB6TextBox
		Me.txCampo_055 = New VBLibrary.VB6TextBox
		Me.txCampo_056 = New VBLibrary.VB6TextBox
		Me.Label80 = New VBLibrary.VB6Label
		Me.Label74 = New VBLibrary.VB6Label
		Me.Label75 = New VBLibrary.VB6Label
		Me.Label76 = New VBLibrary.VB6Label
		Me.Label77 = New VBLibrary.VB6Label
		Me.Label78 = New VBLibrary.VB6Label
		Me.Label79 = New VBLibrary.VB6Label
		Me.SSTab1_TabPage7 = New System.Windows.Forms.TabPage
		Me.txCampo_050 = New VBLibrary.VB6TextBox
		Me.Label13 = New VBLibrary.VB6Label
		Me.Label73 = New VBLibrary.VB6Label
		Me.Label72 = New VBLibrary.VB6Label
		Me.Label71 = New VBLibrary.VB6Label
		Me.Label70 = New VBLibrary.VB6Label
		Me.Label69 = New VBLibrary.VB6Label
		Me.Label68 = New VBLibrary.VB6Label
		Me.txeCampo_016 = New VBLibrary.VB6MaskEdBox
		Me.txeCampo_017 = New VBLibrary.VB6MaskEdBox
		Me.txeCampo_018 = New VBLibrary.VB6MaskEdBox
		Me.txeCampo_015 = New VBLibrary.VB6MaskEdBox
		Me.txCampo_049 = New VBLibrary.VB6TextBox
		Me.txCampo_048 = New VBLibrary.VB6TextBox
		Me.Frame3 = New VBLibrary.VB6Frame
		Me.opOpc_003 = New VBLibrary.VB6OptionButton
		Me.opOpc_002 = New VBLibrary.VB6OptionButton
		Me.chkOpc_000 = New VBLibrary.VB6CheckBox
		Me.chkOpc_001 = New VBLibrary.VB6CheckBox
		Me.CMDialog1_old = New VBLibrary.VB6CommonDialog
		Me.Line1 = New VBLibrary.VB6Line
		Me.cmdOper_001 = New VBLibrary.VB6CommandButton
		Me.cmdOper_002 = New VBLibrary.VB6CommandButton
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
		Me.Frame2.SuspendLayout()
		Me.Frame1.SuspendLayout()
		CType(Me.cmdPLstCr_002, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SSTab1_TabPage1.SuspendLayout()
		Me.Frame5.SuspendLayout()
		Me.SSTab1_TabPage2.SuspendLayout()
		Me.SSTab1_TabPage3.SuspendLayout()
		Me.frAcesso.SuspendLayout()
		Me.SSTab1_TabPage4.SuspendLayout()
		Me.SSTab1_TabPage5.SuspendLayout()
		Me.SSTab1_TabPage6.SuspendLayout()
		Me.Frame7.SuspendLayout()
		Me.Frame6.SuspendLayout()
		Me.Frame4.SuspendLayout()
		Me.SSTab1_TabPage7.SuspendLayout()
		Me.Frame3.SuspendLayout()
		CType(Me.Line1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.stBar, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.stBar_Control.SuspendLayout()
		Me.SuspendLayout()
		'
		'cmdOper_003
		'
		Me.cmdOper_003.BackColor = System.Drawing.SystemColors.Control
		Me.cmdOper_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdOper_003.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdOper_003.Location = New System.Drawing.Point(272, 316)
		Me.cmdOper_003.Name = "cmdOper_003"
		Me.cmdOper_003.Size = New System.Drawing.Size(73, 22)
		Me.cmdOper_003.TabIndex = 209
		Me.cmdOper_003.Text = "&Imprime"
		Me.cmdOper_003.UseVisualStyleBackColor = False
		Me.cmdOper_003.Visible = False
		'
		'cmdOper_000
		'
		Me.cmdOper_000.BackColor = System.Drawing.SystemColors.Control
		Me.cmdOper_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdOper_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdOper_000.Location = New System.Drawing.Point(348, 316)
		Me.cmdOper_000.Name = "cmdOper_000"
		Me.cmdOper_000.Size = New System.Drawing.Size(73, 22)
		Me.cmdOper_000.TabIndex = 206
		Me.cmdOper_000.Text = "&Sai"
		Me.cmdOper_000.UseVisualStyleBackColor = False
		'
		'PL1
		'
		Me.PL1.BackColor = System.Drawing.SystemColors.Control
		Me.PL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PL1.InvisibleAtRuntime = True
		Me.PL1.KeyPreview = True
		Me.PL1.Location = New System.Drawing.Point(8, 312)
		Me.PL1.Name = "PL1"
		Me.PL1.Size = New System.Drawing.Size(22, 22)
		Me.PL1.TabIndex = 210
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
		Me.SSTab1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SSTab1.ItemSize = New System.Drawing.Size(62, 20)
		Me.SSTab1.Location = New System.Drawing.Point(8, 28)
		Me.SSTab1.Multiline = True
		Me.SSTab1.Name = "SSTab1"
		Me.SSTab1.SelectedIndex = 0
		Me.SSTab1.ShowToolTips = True
		Me.SSTab1.Size = New System.Drawing.Size(570, 283)
		Me.SSTab1.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
		Me.SSTab1.Tab = CType(0, Short)
		Me.SSTab1.TabCaptionAlignment = System.Drawing.StringAlignment.Center
		Me.SSTab1.TabIndex = 103
		Me.SSTab1.TabMaxWidth = 0
		'
		'SSTab1_TabPage0
		'
		Me.SSTab1_TabPage0.BackColor = System.Drawing.SystemColors.Control
		Me.SSTab1_TabPage0.Controls.Add(Me.cmdPlist_016)
		Me.SSTab1_TabPage0.Controls.Add(Me.txCampo_066)
		Me.SSTab1_TabPage0.Controls.Add(Me.cmdPlist_015)
		Me.SSTab1_TabPage0.Controls.Add(Me.cmdPlist_014)
		Me.SSTab1_TabPage0.Controls.Add(Me.txCampo_065)
		Me.SSTab1_TabPage0.Controls.Add(Me.txCampo_064)
		Me.SSTab1_TabPage0.Controls.Add(Me.cmdPlist_013)
		Me.SSTab1_TabPage0.Controls.Add(Me.txCampo_063)
		Me.SSTab1_TabPage0.Controls.Add(Me.cmdFoto)
		Me.SSTab1_TabPage0.Controls.Add(Me.cmdPlist_002)
		Me.SSTab1_TabPage0.Controls.Add(Me.cmdPlist_001)
		Me.SSTab1_TabPage0.Controls.Add(Me.cmdPlist_000)
		Me.SSTab1_TabPage0.Controls.Add(Me.Frame2)
		Me.SSTab1_TabPage0.Controls.Add(Me.Frame1)
		Me.SSTab1_TabPage0.Controls.Add(Me.txCampo_007)
		Me.SSTab1_TabPage0.Controls.Add(Me.txCampo_001)
		Me.SSTab1_TabPage0.Controls.Add(Me.txCampo_004)
		Me.SSTab1_TabPage0.Controls.Add(Me.txCampo_005)
		Me.SSTab1_TabPage0.Controls.Add(Me.txCampo_006)
		Me.SSTab1_TabPage0.Controls.Add(Me.cmdPLstCr_002)
		Me.SSTab1_TabPage0.Controls.Add(Me.txCampo_000)
		Me.SSTab1_TabPage0.Controls.Add(Me.Label97)
		Me.SSTab1_TabPage0.Controls.Add(Me.Label96)
		Me.SSTab1_TabPage0.Controls.Add(Me.Label95)
		Me.SSTab1_TabPage0.Controls.Add(Me.Label94)
		Me.SSTab1_TabPage0.Controls.Add(Me.lblGrauInstr)
		Me.SSTab1_TabPage0.Controls.Add(Me.lblNacion)
		Me.SSTab1_TabPage0.Controls.Add(Me.lblEstCiv)
		Me.SSTab1_TabPage0.Controls.Add(Me.Label32)
		Me.SSTab1_TabPage0.Controls.Add(Me.Label24)
		Me.SSTab1_TabPage0.Controls.Add(Me.Label25)
		Me.SSTab1_TabPage0.Controls.Add(Me.Label30)
		Me.SSTab1_TabPage0.Controls.Add(Me.Label29)
		Me.SSTab1_TabPage0.Controls.Add(Me.Label31)
		Me.SSTab1_TabPage0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SSTab1_TabPage0.Location = New System.Drawing.Point(4, 24)
		Me.SSTab1_TabPage0.Name = "SSTab1_TabPage0"
		Me.SSTab1_TabPage0.Size = New System.Drawing.Size(562, 255)
		Me.SSTab1_TabPage0.TabIndex = 0
		Me.SSTab1_TabPage0.Text = "P.Física"
		'
		'cmdPlist_016
		'
		Me.cmdPlist_016.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPlist_016.DisabledPicture = CType(resources.GetObject("cmdPlist_016.DisabledPicture"), System.Drawing.Image)
		Me.cmdPlist_016.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPlist_016.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPlist_016.Location = New System.Drawing.Point(536, 7)
		Me.cmdPlist_016.Name = "cmdPlist_016"
		Me.cmdPlist_016.Picture = CType(resources.GetObject("cmdPlist_016.Picture"), System.Drawing.Image)
		Me.cmdPlist_016.Size = New System.Drawing.Size(24, 21)
		Me.cmdPlist_016.TabIndex = 235
		Me.cmdPlist_016.Text = "..."
		Me.cmdPlist_016.UseVisualStyleBackColor = False
		'
		'txCampo_066
		'
		Me.txCampo_066.Enabled = False
		Me.txCampo_066.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCampo_066.Location = New System.Drawing.Point(480, 8)
		Me.txCampo_066.Multiline = True
		Me.txCampo_066.Name = "txCampo_066"
		Me.txCampo_066.Size = New System.Drawing.Size(53, 19)
		Me.txCampo_066.TabIndex = 233
		'
		'cmdPlist_015
		'
		Me.cmdPlist_015.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPlist_015.DisabledPicture = CType(resources.GetObject("cmdPlist_015.DisabledPicture"), System.Drawing.Image)
		Me.cmdPlist_015.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPlist_015.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPlist_015.Location = New System.Drawing.Point(156, 7)
		Me.cmdPlist_015.Name = "cmdPlist_015"
		Me.cmdPlist_015.Picture = CType(resources.GetObject("cmdPlist_015.Picture"), System.Drawing.Image)
		Me.cmdPlist_015.Size = New System.Drawing.Size(24, 21)
		Me.cmdPlist_015.TabIndex = 232
		Me.cmdPlist_015.Text = "..."
		Me.cmdPlist_015.UseVisualStyleBackColor = False
		'
		'cmdPlist_014
		'
		Me.cmdPlist_014.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPlist_014.DisabledPicture = CType(resources.GetObject("cmdPlist_014.DisabledPicture"), System.Drawing.Image)
		Me.cmdPlist_014.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPlist_014.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPlist_014.Location = New System.Drawing.Point(386, 7)
		Me.cmdPlist_014.Name = "cmdPlist_014"
		Me.cmdPlist_014.Picture = CType(resources.GetObject("cmdPlist_014.Picture"), System.Drawing.Image)
		Me.cmdPlist_014.Size = New System.Drawing.Size(24, 21)
		Me.cmdPlist_014.TabIndex = 231
		Me.cmdPlist_014.Text = "..."
		Me.cmdPlist_014.UseVisualStyleBackColor = False
		'
		'txCampo_065
		'
		Me.txCampo_065.Enabled = False
		Me.txCampo_065.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCampo_065.Location = New System.Drawing.Point(36, 8)
		Me.txCampo_065.Multiline = True
		Me.txCampo_065.Name = "txCampo_065"
		Me.txCampo_065.Size = New System.Drawing.Size(117, 19)
		Me.txCampo_065.TabIndex = 229
		'
		'txCampo_064
		'
		Me.txCampo_064.Enabled = False
		Me.txCampo_064.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCampo_064.Location = New System.Drawing.Point(342, 8)
		Me.txCampo_064.Multiline = True
		Me.txCampo_064.Name = "txCampo_064"
		Me.txCampo_064.Size = New System.Drawing.Size(41, 19)
		Me.txCampo_064.TabIndex = 228
		'
		'cmdPlist_013
		'
		Me.cmdPlist_013.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPlist_013.DisabledPicture = CType(resources.GetObject("cmdPlist_013.DisabledPicture"), System.Drawing.Image)
		Me.cmdPlist_013.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPlist_013.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPlist_013.Location = New System.Drawing.Point(284, 7)
		Me.cmdPlist_013.Name = "cmdPlist_013"
		Me.cmdPlist_013.Picture = CType(resources.GetObject("cmdPlist_013.Picture"), System.Drawing.Image)
		Me.cmdPlist_013.Size = New System.Drawing.Size(24, 21)
		Me.cmdPlist_013.TabIndex = 226
		Me.cmdPlist_013.Text = "..."
		Me.cmdPlist_013.UseVisualStyleBackColor = False
		'
		'txCampo_063
		'
		Me.txCampo_063.Enabled = False
		Me.txCampo_063.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCampo_063.Location = New System.Drawing.Point(234, 8)
		Me.txCampo_063.Multiline = True
		Me.txCampo_063.Name = "txCampo_063"
		Me.txCampo_063.Size = New System.Drawing.Size(47, 19)
		Me.txCampo_063.TabIndex = 225
		'
		'cmdFoto
		'
		Me.cmdFoto.BackColor = System.Drawing.SystemColors.Control
		Me.cmdFoto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdFoto.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdFoto.Location = New System.Drawing.Point(472, 156)
		Me.cmdFoto.Name = "cmdFoto"
		Me.cmdFoto.Size = New System.Drawing.Size(85, 21)
		Me.cmdFoto.TabIndex = 210
		Me.cmdFoto.Text = "&Foto"
		Me.cmdFoto.UseVisualStyleBackColor = False
		Me.cmdFoto.Visible = False
		'
		'cmdPlist_002
		'
		Me.cmdPlist_002.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPlist_002.DisabledPicture = CType(resources.GetObject("cmdPlist_002.DisabledPicture"), System.Drawing.Image)
		Me.cmdPlist_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPlist_002.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPlist_002.Location = New System.Drawing.Point(148, 203)
		Me.cmdPlist_002.Name = "cmdPlist_002"
		Me.cmdPlist_002.Picture = CType(resources.GetObject("cmdPlist_002.Picture"), System.Drawing.Image)
		Me.cmdPlist_002.Size = New System.Drawing.Size(24, 21)
		Me.cmdPlist_002.TabIndex = 159
		Me.cmdPlist_002.Text = "..."
		Me.cmdPlist_002.UseVisualStyleBackColor = False
		'
		'cmdPlist_001
		'
		Me.cmdPlist_001.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPlist_001.DisabledPicture = CType(resources.GetObject("cmdPlist_001.DisabledPicture"), System.Drawing.Image)
		Me.cmdPlist_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPlist_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPlist_001.Location = New System.Drawing.Point(148, 179)
		Me.cmdPlist_001.Name = "cmdPlist_001"
		Me.cmdPlist_001.Picture = CType(resources.GetObject("cmdPlist_001.Picture"), System.Drawing.Image)
		Me.cmdPlist_001.Size = New System.Drawing.Size(24, 21)
		Me.cmdPlist_001.TabIndex = 154
		Me.cmdPlist_001.Text = "..."
		Me.cmdPlist_001.UseVisualStyleBackColor = False
		'
		'cmdPlist_000
		'
		Me.cmdPlist_000.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPlist_000.DisabledPicture = CType(resources.GetObject("cmdPlist_000.DisabledPicture"), System.Drawing.Image)
		Me.cmdPlist_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPlist_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPlist_000.Location = New System.Drawing.Point(148, 155)
		Me.cmdPlist_000.Name = "cmdPlist_000"
		Me.cmdPlist_000.Picture = CType(resources.GetObject("cmdPlist_000.Picture"), System.Drawing.Image)
		Me.cmdPlist_000.Size = New System.Drawing.Size(24, 21)
		Me.cmdPlist_000.TabIndex = 152
		Me.cmdPlist_000.Text = "..."
		Me.cmdPlist_000.UseVisualStyleBackColor = False
		'
		'Frame2
		'
		Me.Frame2.BackColor = System.Drawing.SystemColors.Control
		Me.Frame2.Controls.Add(Me.cmdPlist_003)
		Me.Frame2.Controls.Add(Me.txCampo_002)
		Me.Frame2.Controls.Add(Me.txCampo_003)
		Me.Frame2.Controls.Add(Me.txeCampo_000)
		Me.Frame2.Controls.Add(Me.Label26)
		Me.Frame2.Controls.Add(Me.Label27)
		Me.Frame2.Controls.Add(Me.Label28)
		Me.Frame2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame2.Location = New System.Drawing.Point(8, 100)
		Me.Frame2.Name = "Frame2"
		Me.Frame2.Size = New System.Drawing.Size(462, 49)
		Me.Frame2.TabIndex = 119
		Me.Frame2.TabStop = False
		Me.Frame2.Text = "Data de Nascimento"
		'
		'cmdPlist_003
		'
		Me.cmdPlist_003.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPlist_003.DisabledPicture = CType(resources.GetObject("cmdPlist_003.DisabledPicture"), System.Drawing.Image)
		Me.cmdPlist_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPlist_003.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPlist_003.Location = New System.Drawing.Point(435, 19)
		Me.cmdPlist_003.Name = "cmdPlist_003"
		Me.cmdPlist_003.Picture = CType(resources.GetObject("cmdPlist_003.Picture"), System.Drawing.Image)
		Me.cmdPlist_003.Size = New System.Drawing.Size(24, 22)
		Me.cmdPlist_003.TabIndex = 151
		Me.cmdPlist_003.Text = "..."
		Me.cmdPlist_003.UseVisualStyleBackColor = False
		'
		'txCampo_002
		'
		Me.txCampo_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCampo_002.Location = New System.Drawing.Point(164, 20)
		Me.txCampo_002.MaxLength = 30
		Me.txCampo_002.Name = "txCampo_002"
		Me.txCampo_002.Size = New System.Drawing.Size(185, 20)
		Me.txCampo_002.TabIndex = 5
		'
		'txCampo_003
		'
		Me.txCampo_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCampo_003.Location = New System.Drawing.Point(399, 20)
		Me.txCampo_003.MaxLength = 2
		Me.txCampo_003.Name = "txCampo_003"
		Me.txCampo_003.Size = New System.Drawing.Size(33, 20)
		Me.txCampo_003.TabIndex = 6
		Me.txCampo_003.Tag = "ESTADO"
		'
		'txeCampo_000
		'
		Me.txeCampo_000.AllowPromptAsInput = False
		Me.txeCampo_000.ClipMode = VBLibrary.MSMask.ClipModeConstants.ClipLiterals
		Me.txeCampo_000.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txeCampo_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txeCampo_000.HidePromptOnLeave = True
		Me.txeCampo_000.Location = New System.Drawing.Point(38, 20)
		Me.txeCampo_000.Name = "txeCampo_000"
		Me.txeCampo_000.ResetOnPrompt = False
		Me.txeCampo_000.ResetOnSpace = False
		Me.txeCampo_000.Size = New System.Drawing.Size(83, 20)
		Me.txeCampo_000.TabIndex = 4
		Me.txeCampo_000.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
		'
		'Label26
		'
		Me.Label26.AutoSize = True
		Me.Label26.BackColor = System.Drawing.SystemColors.Control
		Me.Label26.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
		Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label26.Location = New System.Drawing.Point(5, 23)
		Me.Label26.Name = "Label26"
		Me.Label26.Size = New System.Drawing.Size(30, 13)
		Me.Label26.TabIndex = 122
		Me.Label26.Text = "Data"
		'
		'Label27
		'
		Me.Label27.AutoSize = True
		Me.Label27.BackColor = System.Drawing.SystemColors.Control
		Me.Label27.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
		Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label27.Location = New System.Drawing.Point(125, 23)
		Me.Label27.Name = "Label27"
		Me.Label27.Size = New System.Drawing.Size(36, 13)
		Me.Label27.TabIndex = 121
		Me.Label27.Text = "Local "
		'
		'Label28
		'
		Me.Label28.AutoSize = True
		Me.Label28.BackColor = System.Drawing.SystemColors.Control
		Me.Label28.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
		Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label28.Location = New System.Drawing.Point(353, 23)
		Me.Label28.Name = "Label28"
		Me.Label28.Size = New System.Drawing.Size(43, 13)
		Me.Label28.TabIndex = 120
		Me.Label28.Text = "Estado "
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me.opOpc_001)
		Me.Frame1.Controls.Add(Me.opOpc_000)
		Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(281, 60)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.Size = New System.Drawing.Size(163, 40)
		Me.Frame1.TabIndex = 118
		Me.Frame1.TabStop = False
		Me.Frame1.Text = "Sexo"
		'
		'opOpc_001
		'
		Me.opOpc_001.BackColor = System.Drawing.SystemColors.Control
		Me.opOpc_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opOpc_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opOpc_001.Location = New System.Drawing.Point(88, 16)
		Me.opOpc_001.Name = "opOpc_001"
		Me.opOpc_001.Size = New System.Drawing.Size(71, 16)
		Me.opOpc_001.TabIndex = 3
		Me.opOpc_001.TabStop = True
		Me.opOpc_001.Text = "Feminino"
		Me.opOpc_001.UseVisualStyleBackColor = False
		'
		'opOpc_000
		'
		Me.opOpc_000.BackColor = System.Drawing.SystemColors.Control
		Me.opOpc_000.Checked = True
		Me.opOpc_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opOpc_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opOpc_000.Location = New System.Drawing.Point(8, 16)
		Me.opOpc_000.Name = "opOpc_000"
		Me.opOpc_000.Size = New System.Drawing.Size(75, 16)
		Me.opOpc_000.TabIndex = 2
		Me.opOpc_000.TabStop = True
		Me.opOpc_000.Text = "Masculino"
		Me.opOpc_000.UseVisualStyleBackColor = False
		'
		'txCampo_007
		'
		Me.txCampo_007.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCampo_007.Location = New System.Drawing.Point(104, 228)
		Me.txCampo_007.MaxLength = 128
		Me.txCampo_007.Name = "txCampo_007"
		Me.txCampo_007.Size = New System.Drawing.Size(433, 20)
		Me.txCampo_007.TabIndex = 10
		'
		'txCampo_001
		'
		Me.txCampo_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCampo_001.Location = New System.Drawing.Point(96, 65)
		Me.txCampo_001.MaxLength = 20
		Me.txCampo_001.Name = "txCampo_001"
		Me.txCampo_001.Size = New System.Drawing.Size(177, 20)
		Me.txCampo_001.TabIndex = 1
		'
		'txCampo_004
		'
		Me.txCampo_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCampo_004.Location = New System.Drawing.Point(104, 155)
		Me.txCampo_004.Name = "txCampo_004"
		Me.txCampo_004.Size = New System.Drawing.Size(39, 20)
		Me.txCampo_004.TabIndex = 7
		Me.txCampo_004.Tag = "ESTCIVIL"
		'
		'txCampo_005
		'
		Me.txCampo_005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCampo_005.Location = New System.Drawing.Point(104, 179)
		Me.txCampo_005.Name = "txCampo_005"
		Me.txCampo_005.Size = New System.Drawing.Size(39, 20)
		Me.txCampo_005.TabIndex = 8
		Me.txCampo_005.Tag = "NACIONAL"
		'
		'txCampo_006
		'
		Me.txCampo_006.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCampo_006.Location = New System.Drawing.Point(104, 203)
		Me.txCampo_006.Name = "txCampo_006"
		Me.txCampo_006.Size = New System.Drawing.Size(39, 20)
		Me.txCampo_006.TabIndex = 9
		Me.txCampo_006.Tag = "GRAUINST"
		'
		'cmdPLstCr_002
		'
		Me.cmdPLstCr_002.Appearance = VBLibrary.VB6AppearanceConstants.Flat
		Me.cmdPLstCr_002.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPLstCr_002.BackgroundImage = CType(resources.GetObject("cmdPLstCr_002.BackgroundImage"), System.Drawing.Image)
		Me.cmdPLstCr_002.BorderStyle = VBLibrary.VB6BorderStyleConstants.FixedSingle
		Me.cmdPLstCr_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPLstCr_002.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmdPLstCr_002.Location = New System.Drawing.Point(565, 112)
		Me.cmdPLstCr_002.Name = "cmdPLstCr_002"
		Me.cmdPLstCr_002.Size = New System.Drawing.Size(19, 19)
		Me.cmdPLstCr_002.TabIndex = 104
		Me.cmdPLstCr_002.TabStop = False
		'
		'txCampo_000
		'
		Me.txCampo_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCampo_000.Location = New System.Drawing.Point(96, 40)
		Me.txCampo_000.MaxLength = 70
		Me.txCampo_000.Name = "txCampo_000"
		Me.txCampo_000.Size = New System.Drawing.Size(349, 20)
		Me.txCampo_000.TabIndex = 0
		'
		'Label97
		'
		Me.Label97.AutoSize = True
		Me.Label97.BackColor = System.Drawing.SystemColors.Control
		Me.Label97.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
		Me.Label97.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label97.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label97.Location = New System.Drawing.Point(411, 10)
		Me.Label97.Name = "Label97"
		Me.Label97.Size = New System.Drawing.Size(66, 13)
		Me.Label97.TabIndex = 234
		Me.Label97.Text = "Tipo Pessoa"
		'
		'Label96
		'
		Me.Label96.AutoSize = True
		Me.Label96.BackColor = System.Drawing.SystemColors.Control
		Me.Label96.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label96.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label96.Location = New System.Drawing.Point(5, 11)
		Me.Label96.Name = "Label96"
		Me.Label96.Size = New System.Drawing.Size(28, 13)
		Me.Label96.TabIndex = 230
		Me.Label96.Text = "Lote"
		'
		'Label95
		'
		Me.Label95.AutoSize = True
		Me.Label95.BackColor = System.Drawing.SystemColors.Control
		Me.Label95.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label95.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label95.Location = New System.Drawing.Point(312, 11)
		Me.Label95.Name = "Label95"
		Me.Label95.Size = New System.Drawing.Size(27, 13)
		Me.Label95.TabIndex = 227
		Me.Label95.Text = "Filial"
		'
		'Label94
		'
		Me.Label94.AutoSize = True
		Me.Label94.BackColor = System.Drawing.SystemColors.Control
		Me.Label94.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
		Me.Label94.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label94.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label94.Location = New System.Drawing.Point(183, 11)
		Me.Label94.Name = "Label94"
		Me.Label94.Size = New System.Drawing.Size(48, 13)
		Me.Label94.TabIndex = 224
		Me.Label94.Text = "Empresa"
		'
		'lblGrauInstr
		'
		Me.lblGrauInstr.AutoSize = True
		Me.lblGrauInstr.BackColor = System.Drawing.SystemColors.Control
		Me.lblGrauInstr.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
		Me.lblGrauInstr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblGrauInstr.ForeColor = System.Drawing.Color.Blue
		Me.lblGrauInstr.Location = New System.Drawing.Point(176, 207)
		Me.lblGrauInstr.Name = "lblGrauInstr"
		Me.lblGrauInstr.Size = New System.Drawing.Size(53, 13)
		Me.lblGrauInstr.TabIndex = 117
		Me.lblGrauInstr.Text = "Grau Instr"
		'
		'lblNacion
		'
		Me.lblNacion.AutoSize = True
		Me.lblNacion.BackColor = System.Drawing.SystemColors.Control
		Me.lblNacion.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
		Me.lblNacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblNacion.ForeColor = System.Drawing.Color.Blue
		Me.lblNacion.Location = New System.Drawing.Point(176, 183)
		Me.lblNacion.Name = "lblNacion"
		Me.lblNacion.Size = New System.Drawing.Size(41, 13)
		Me.lblNacion.TabIndex = 116
		Me.lblNacion.Text = "Nacion"
		'
		'lblEstCiv
		'
		Me.lblEstCiv.AutoSize = True
		Me.lblEstCiv.BackColor = System.Drawing.SystemColors.Control
		Me.lblEstCiv.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
		Me.lblEstCiv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblEstCiv.ForeColor = System.Drawing.Color.Blue
		Me.lblEstCiv.Location = New System.Drawing.Point(176, 160)
		Me.lblEstCiv.Name = "lblEstCiv"
		Me.lblEstCiv.Size = New System.Drawing.Size(37, 13)
		Me.lblEstCiv.TabIndex = 115
		Me.lblEstCiv.Text = "EstCiv"
		'
		'Label32
		'
		Me.Label32.AutoSize = True
		Me.Label32.BackColor = System.Drawing.SystemColors.Control
		Me.Label32.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
		Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label32.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label32.Location = New System.Drawing.Point(51, 231)
		Me.Label32.Name = "Label32"
		Me.Label32.Size = New System.Drawing.Size(50, 13)
		Me.Label32.TabIndex = 110
		Me.Label32.Text = "Profissão"
		'
		'Label24
		'
		Me.Label24.AutoSize = True
		Me.Label24.BackColor = System.Drawing.SystemColors.Control
		Me.Label24.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
		Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label24.Location = New System.Drawing.Point(60, 40)
		Me.Label24.Name = "Label24"
		Me.Label24.Size = New System.Drawing.Size(35, 13)
		Me.Label24.TabIndex = 109
		Me.Label24.Text = "Nome"
		'
		'Label25
		'
		Me.Label25.AutoSize = True
		Me.Label25.BackColor = System.Drawing.SystemColors.Control
		Me.Label25.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
		Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label25.Location = New System.Drawing.Point(12, 64)
		Me.Label25.Name = "Label25"
		Me.Label25.Size = New System.Drawing.Size(83, 13)
		Me.Label25.TabIndex = 108
		Me.Label25.Text = "Nome Reduzido"
		'
		'Label30
		'
		Me.Label30.AutoSize = True
		Me.Label30.BackColor = System.Drawing.SystemColors.Control
		Me.Label30.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
		Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label30.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label30.Location = New System.Drawing.Point(39, 158)
		Me.Label30.Name = "Label30"
		Me.Label30.Size = New System.Drawing.Size(62, 13)
		Me.Label30.TabIndex = 107
		Me.Label30.Text = "Estado Civil"
		'
		'Label29
		'
		Me.Label29.AutoSize = True
		Me.Label29.BackColor = System.Drawing.SystemColors.Control
		Me.Label29.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
		Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label29.Location = New System.Drawing.Point(26, 182)
		Me.Label29.Name = "Label29"
		Me.Label29.Size = New System.Drawing.Size(75, 13)
		Me.Label29.TabIndex = 106
		Me.Label29.Text = "Nacionalidade"
		'
		'Label31
		'
		Me.Label31.AutoSize = True
		Me.Label31.BackColor = System.Drawing.SystemColors.Control
		Me.Label31.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
		Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label31.Location = New System.Drawing.Point(9, 206)
		Me.Label31.Name = "Label31"
		Me.Label31.Size = New System.Drawing.Size(92, 13)
		Me.Label31.TabIndex = 105
		Me.Label31.Text = "Grau de Instrução"
		'
		'SSTab1_TabPage1
		'
		Me.SSTab1_TabPage1.BackColor = System.Drawing.SystemColors.Control
		Me.SSTab1_TabPage1.Controls.Add(Me.Label12)
		Me.SSTab1_TabPage1.Controls.Add(Me.Label3)
		Me.SSTab1_TabPage1.Controls.Add(Me.Label89)
		Me.SSTab1_TabPage1.Controls.Add(Me.Label87)
		Me.InitializeComponentPart2()
		Me.InitializeComponentPart3()
		Me.InitializeComponentPart4()
		Me.InitializeComponentPart5()
	End Sub

End Class
