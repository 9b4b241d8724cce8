Imports VBLibrary

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class sPessAcesso
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponents()
	End Sub
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub InitializeComponents()
		Me.ObjectIsInitializing = True
		InitializeComponent()
		cmdPlist = New VB6ControlArray(Of VB6CommandButton)(New VB6CommandButton() {cmdPlist_003, cmdPlist_002, cmdPlist_001, cmdPlist_000})
		optBusca = New VB6ControlArray(Of VB6OptionButton)(New VB6OptionButton() {optBusca_002, optBusca_000, optBusca_001})
		optArgNome = New VB6ControlArray(Of VB6OptionButton)(New VB6OptionButton() {optArgNome_001, optArgNome_000})
		opOrdem = New VB6ControlArray(Of VB6OptionButton)(New VB6OptionButton() {opOrdem_001, opOrdem_000})
		cmdCadastros = New VB6ControlArray(Of VB6CommandButton)(New VB6CommandButton() {cmdCadastros_002, cmdCadastros_001, cmdCadastros_000, cmdCadastros_003})
		Me.ObjectIsInitializing = False
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
		Try
			If Disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			MyBase.Dispose(Disposing)
		End Try
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public cmdPlist As VB6ControlArray(Of VB6CommandButton)
	Public optBusca As VB6ControlArray(Of VB6OptionButton)
	Public optArgNome As VB6ControlArray(Of VB6OptionButton)
	Public opOrdem As VB6ControlArray(Of VB6OptionButton)
	Public cmdCadastros As VB6ControlArray(Of VB6CommandButton)
    Public WithEvents PL1 As CRPLst80.PL
    Public WithEvents cmdSalva As VB6CommandButton
    Public WithEvents txFilial As VB6TextBox
	Public WithEvents SSTab1 As VB6SSTab
	Public WithEvents SSTab1_TabPage0 As System.Windows.Forms.TabPage
	Public WithEvents txTpPess As VB6TextBox
    Public WithEvents cmdPlist_003 As VB6CommandButton
    Public WithEvents txFil As VB6TextBox
    Public WithEvents cmdPlist_002 As VB6CommandButton
    Public WithEvents txEmp As VB6TextBox
    Public WithEvents cmdPlist_001 As VB6CommandButton
    Public WithEvents txLote As VB6TextBox
    Public WithEvents cmdPlist_000 As VB6CommandButton
    Public WithEvents txQuantos As VB6TextBox
    Public WithEvents Label97 As VB6Label
    Public WithEvents Label95 As VB6Label
    Public WithEvents Label94 As VB6Label
    Public WithEvents Label96 As VB6Label
    Public WithEvents Label8 As VB6Label
    Public WithEvents SSTab1_TabPage1 As System.Windows.Forms.TabPage
    Public WithEvents Label6 As VB6Label
    Public WithEvents lblFxMatr As VB6Label
    Public WithEvents cmdReset As VB6CommandButton
    Public WithEvents cmdBusca As VB6CommandButton
    Public WithEvents txMatrInicial As VB6TextBox
    Public WithEvents Frame1 As VB6Frame
    Public WithEvents optBusca_002 As VB6OptionButton
    Public WithEvents optBusca_000 As VB6OptionButton
    Public WithEvents optBusca_001 As VB6OptionButton
    Public WithEvents SSTab1_TabPage2 As System.Windows.Forms.TabPage
    Public WithEvents Label9 As VB6Label
    Public WithEvents lblArgIni As VB6Label
    Public WithEvents txArgumento As VB6TextBox
    Public WithEvents cmdBuscaNome As VB6CommandButton
    Public WithEvents optArgNome_000 As VB6OptionButton
    Public WithEvents optArgNome_001 As VB6OptionButton
    Public WithEvents Frame2 As VB6Frame
    Public WithEvents opOrdem_001 As VB6OptionButton
    Public WithEvents opOrdem_000 As VB6OptionButton
    Public WithEvents cmdProcura As VB6CommandButton
    Public WithEvents cmdOK As VB6CommandButton
    Public WithEvents cmdCadastros_002 As VB6CommandButton
    Public WithEvents cmdCadastros_001 As VB6CommandButton
    Public WithEvents cmdCadastros_000 As VB6CommandButton
    Public WithEvents stBar As VB6StatusBar
    Public WithEvents txNome As VB6TextBox
    Public WithEvents txMatric As VB6TextBox
    Public WithEvents cmdExclui As VB6CommandButton
    Public WithEvents cmdInclui As VB6CommandButton
    Public WithEvents cmdCancela As VB6CommandButton
    Public WithEvents LWMatr As VB6TreeView
    Public WithEvents cmdCadastros_003 As VB6CommandButton
    Public WithEvents txPIS As VB6MaskEdBox
    Public WithEvents txRG As VB6MaskEdBox
    Public WithEvents Shape1 As VB6Shape
	Public WithEvents Label46 As VB6Label
	Public WithEvents Label14 As VB6Label
	Public WithEvents Label7 As VB6Label
	Public WithEvents Label4 As VB6Label
	Public WithEvents Label3 As VB6Label
	Public WithEvents Label1 As VB6Label
    Public WithEvents stBar_Control As System.Windows.Forms.StatusStrip
    Public WithEvents stBar_Panel1 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents stBar_Panel2 As System.Windows.Forms.ToolStripStatusLabel
    '**************** NOTE ******************
    'The following procedure is required by
    'the Windows Form Designer.  It can be modified
    'using the Windows Form Designer.
    'Do not modify using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(sPessAcesso))
		Me.PL1 = New CRPLst80.PL
		Me.cmdSalva = New VB6CommandButton
		Me.txFilial = New VB6TextBox
		Me.SSTab1 = New VB6SSTab
		Me.SSTab1_TabPage0 = New System.Windows.Forms.TabPage
		Me.txTpPess = New VB6TextBox
		Me.cmdPlist_003 = New VB6CommandButton
		Me.txFil = New VB6TextBox
		Me.cmdPlist_002 = New VB6CommandButton
		Me.txEmp = New VB6TextBox
		Me.cmdPlist_001 = New VB6CommandButton
		Me.txLote = New VB6TextBox
		Me.cmdPlist_000 = New VB6CommandButton
		Me.txQuantos = New VB6TextBox
		Me.Label97 = New VB6Label
		Me.Label95 = New VB6Label
		Me.Label94 = New VB6Label
		Me.Label96 = New VB6Label
		Me.Label8 = New VB6Label
		Me.SSTab1_TabPage1 = New System.Windows.Forms.TabPage
		Me.Label6 = New VB6Label
		Me.lblFxMatr = New VB6Label
		Me.cmdReset = New VB6CommandButton
		Me.cmdBusca = New VB6CommandButton
		Me.txMatrInicial = New VB6TextBox
		Me.Frame1 = New VB6Frame
		Me.optBusca_002 = New VB6OptionButton
		Me.optBusca_000 = New VB6OptionButton
		Me.optBusca_001 = New VB6OptionButton
		Me.SSTab1_TabPage2 = New System.Windows.Forms.TabPage
		Me.Label9 = New VB6Label
		Me.lblArgIni = New VB6Label
		Me.txArgumento = New VB6TextBox
		Me.cmdBuscaNome = New VB6CommandButton
		Me.optArgNome_000 = New VB6OptionButton
		Me.optArgNome_001 = New VB6OptionButton
		Me.Frame2 = New VB6Frame
		Me.opOrdem_001 = New VB6OptionButton
		Me.opOrdem_000 = New VB6OptionButton
		Me.cmdProcura = New VB6CommandButton
		Me.cmdOK = New VB6CommandButton
		Me.cmdCadastros_002 = New VB6CommandButton
		Me.cmdCadastros_001 = New VB6CommandButton
		Me.cmdCadastros_000 = New VB6CommandButton
		Me.stBar = New VB6StatusBar
		Me.stBar_Control = New System.Windows.Forms.StatusStrip
		Me.stBar_Panel1 = New System.Windows.Forms.ToolStripStatusLabel
		Me.stBar_Panel2 = New System.Windows.Forms.ToolStripStatusLabel
		Me.txNome = New VB6TextBox
		Me.txMatric = New VB6TextBox
		Me.cmdExclui = New VB6CommandButton
		Me.cmdInclui = New VB6CommandButton
		Me.cmdCancela = New VB6CommandButton
		Me.LWMatr = New VB6TreeView
		Me.cmdCadastros_003 = New VB6CommandButton
		Me.txPIS = New VB6MaskEdBox
		Me.txRG = New VB6MaskEdBox
		Me.Shape1 = New VB6Shape
		Me.Label46 = New VB6Label
		Me.Label14 = New VB6Label
		Me.Label7 = New VB6Label
		Me.Label4 = New VB6Label
		Me.Label3 = New VB6Label
		Me.Label1 = New VB6Label
		CType(Me.PL1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.SSTab1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SSTab1.SuspendLayout()
		Me.SSTab1_TabPage0.SuspendLayout()
		Me.SSTab1_TabPage1.SuspendLayout()
		Me.Frame1.SuspendLayout()
		Me.SSTab1_TabPage2.SuspendLayout()
		Me.Frame2.SuspendLayout()
		CType(Me.stBar, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.stBar_Control.SuspendLayout()
		CType(Me.Shape1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'PL1
		'
		Me.PL1.BackColor = System.Drawing.SystemColors.Control
		Me.PL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PL1.InvisibleAtRuntime = True
		Me.PL1.KeyPreview = True
		Me.PL1.Location = New System.Drawing.Point(388, 340)
		Me.PL1.Name = "PL1"
		Me.PL1.Size = New System.Drawing.Size(22, 22)
		Me.PL1.TabIndex = 0
		'
		'cmdSalva
		'
		Me.cmdSalva.BackColor = System.Drawing.SystemColors.Control
		Me.cmdSalva.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdSalva.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdSalva.Location = New System.Drawing.Point(520, 288)
		Me.cmdSalva.Name = "cmdSalva"
		Me.cmdSalva.Size = New System.Drawing.Size(73, 22)
		Me.cmdSalva.TabIndex = 55
		Me.cmdSalva.Text = "Sal&va"
		Me.cmdSalva.UseVisualStyleBackColor = False
		'
		'txFilial
		'
		Me.txFilial.Enabled = False
		Me.txFilial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txFilial.Location = New System.Drawing.Point(440, 248)
		Me.txFilial.Name = "txFilial"
		Me.txFilial.Size = New System.Drawing.Size(25, 20)
		Me.txFilial.TabIndex = 40
		Me.txFilial.Visible = False
		'
		'SSTab1
		'
		Me.SSTab1.Controls.Add(Me.SSTab1_TabPage0)
		Me.SSTab1.Controls.Add(Me.SSTab1_TabPage1)
		Me.SSTab1.Controls.Add(Me.SSTab1_TabPage2)
		Me.SSTab1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SSTab1.ItemSize = New System.Drawing.Size(62, 20)
		Me.SSTab1.Location = New System.Drawing.Point(296, 9)
		Me.SSTab1.Multiline = True
		Me.SSTab1.Name = "SSTab1"
		Me.SSTab1.SelectedIndex = 0
		Me.SSTab1.ShowToolTips = True
		Me.SSTab1.Size = New System.Drawing.Size(306, 155)
		Me.SSTab1.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
		Me.SSTab1.Tab = 0
		Me.SSTab1.TabCaptionAlignment = System.Drawing.StringAlignment.Center
		Me.SSTab1.TabIndex = 21
		Me.SSTab1.TabMaxWidth = 0
		'
		'SSTab1_TabPage0
		'
		Me.SSTab1_TabPage0.BackColor = System.Drawing.SystemColors.Control
		Me.SSTab1_TabPage0.Controls.Add(Me.txTpPess)
		Me.SSTab1_TabPage0.Controls.Add(Me.cmdPlist_003)
		Me.SSTab1_TabPage0.Controls.Add(Me.txFil)
		Me.SSTab1_TabPage0.Controls.Add(Me.cmdPlist_002)
		Me.SSTab1_TabPage0.Controls.Add(Me.txEmp)
		Me.SSTab1_TabPage0.Controls.Add(Me.cmdPlist_001)
		Me.SSTab1_TabPage0.Controls.Add(Me.txLote)
		Me.SSTab1_TabPage0.Controls.Add(Me.cmdPlist_000)
		Me.SSTab1_TabPage0.Controls.Add(Me.txQuantos)
		Me.SSTab1_TabPage0.Controls.Add(Me.Label97)
		Me.SSTab1_TabPage0.Controls.Add(Me.Label95)
		Me.SSTab1_TabPage0.Controls.Add(Me.Label94)
		Me.SSTab1_TabPage0.Controls.Add(Me.Label96)
		Me.SSTab1_TabPage0.Controls.Add(Me.Label8)
		Me.SSTab1_TabPage0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SSTab1_TabPage0.Location = New System.Drawing.Point(4, 24)
		Me.SSTab1_TabPage0.Name = "SSTab1_TabPage0"
		Me.SSTab1_TabPage0.Size = New System.Drawing.Size(298, 127)
		Me.SSTab1_TabPage0.TabIndex = 0
		Me.SSTab1_TabPage0.Text = "Geral"
		'
		'txTpPess
		'
		Me.txTpPess.Enabled = False
		Me.txTpPess.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txTpPess.Location = New System.Drawing.Point(72, 76)
		Me.txTpPess.Multiline = True
		Me.txTpPess.Name = "txTpPess"
		Me.txTpPess.Size = New System.Drawing.Size(53, 19)
		Me.txTpPess.TabIndex = 53
		'
		'cmdPlist_003
		'
		Me.cmdPlist_003.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPlist_003.DisabledPicture = CType(resources.GetObject("cmdPlist_003.DisabledPicture"), System.Drawing.Image)
		Me.cmdPlist_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPlist_003.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPlist_003.Location = New System.Drawing.Point(128, 75)
		Me.cmdPlist_003.Name = "cmdPlist_003"
		Me.cmdPlist_003.Picture = CType(resources.GetObject("cmdPlist_003.Picture"), System.Drawing.Image)
		Me.cmdPlist_003.Size = New System.Drawing.Size(24, 21)
		Me.cmdPlist_003.TabIndex = 52
		Me.cmdPlist_003.Text = "..."
		Me.cmdPlist_003.UseVisualStyleBackColor = False
		'
		'txFil
		'
		Me.txFil.Enabled = False
		Me.txFil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txFil.Location = New System.Drawing.Point(72, 55)
		Me.txFil.Multiline = True
		Me.txFil.Name = "txFil"
		Me.txFil.Size = New System.Drawing.Size(53, 19)
		Me.txFil.TabIndex = 50
		'
		'cmdPlist_002
		'
		Me.cmdPlist_002.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPlist_002.DisabledPicture = CType(resources.GetObject("cmdPlist_002.DisabledPicture"), System.Drawing.Image)
		Me.cmdPlist_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPlist_002.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPlist_002.Location = New System.Drawing.Point(128, 54)
		Me.cmdPlist_002.Name = "cmdPlist_002"
		Me.cmdPlist_002.Picture = CType(resources.GetObject("cmdPlist_002.Picture"), System.Drawing.Image)
		Me.cmdPlist_002.Size = New System.Drawing.Size(24, 21)
		Me.cmdPlist_002.TabIndex = 49
		Me.cmdPlist_002.Text = "..."
		Me.cmdPlist_002.UseVisualStyleBackColor = False
		'
		'txEmp
		'
		Me.txEmp.Enabled = False
		Me.txEmp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txEmp.Location = New System.Drawing.Point(72, 32)
		Me.txEmp.Multiline = True
		Me.txEmp.Name = "txEmp"
		Me.txEmp.Size = New System.Drawing.Size(53, 19)
		Me.txEmp.TabIndex = 47
		'
		'cmdPlist_001
		'
		Me.cmdPlist_001.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPlist_001.DisabledPicture = CType(resources.GetObject("cmdPlist_001.DisabledPicture"), System.Drawing.Image)
		Me.cmdPlist_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPlist_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPlist_001.Location = New System.Drawing.Point(128, 31)
		Me.cmdPlist_001.Name = "cmdPlist_001"
		Me.cmdPlist_001.Picture = CType(resources.GetObject("cmdPlist_001.Picture"), System.Drawing.Image)
		Me.cmdPlist_001.Size = New System.Drawing.Size(24, 21)
		Me.cmdPlist_001.TabIndex = 46
		Me.cmdPlist_001.Text = "..."
		Me.cmdPlist_001.UseVisualStyleBackColor = False
		'
		'txLote
		'
		Me.txLote.Enabled = False
		Me.txLote.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txLote.Location = New System.Drawing.Point(72, 10)
		Me.txLote.Multiline = True
		Me.txLote.Name = "txLote"
		Me.txLote.Size = New System.Drawing.Size(117, 19)
		Me.txLote.TabIndex = 44
		'
		'cmdPlist_000
		'
		Me.cmdPlist_000.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPlist_000.DisabledPicture = CType(resources.GetObject("cmdPlist_000.DisabledPicture"), System.Drawing.Image)
		Me.cmdPlist_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPlist_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPlist_000.Location = New System.Drawing.Point(192, 9)
		Me.cmdPlist_000.Name = "cmdPlist_000"
		Me.cmdPlist_000.Picture = CType(resources.GetObject("cmdPlist_000.Picture"), System.Drawing.Image)
		Me.cmdPlist_000.Size = New System.Drawing.Size(24, 21)
		Me.cmdPlist_000.TabIndex = 43
		Me.cmdPlist_000.Text = "..."
		Me.cmdPlist_000.UseVisualStyleBackColor = False
		'
		'txQuantos
		'
		Me.txQuantos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txQuantos.Location = New System.Drawing.Point(110, 99)
		Me.txQuantos.MaxLength = 4
		Me.txQuantos.Name = "txQuantos"
		Me.txQuantos.Size = New System.Drawing.Size(40, 20)
		Me.txQuantos.TabIndex = 28
		Me.ToolTip1.SetToolTip(Me.txQuantos, "Tamanho do bloco de registros a ser buscado")
		'
		'Label97
		'
		Me.Label97.AutoSize = True
		Me.Label97.BackColor = System.Drawing.SystemColors.Control
		Me.Label97.BackStyle = VB6BackStyleConstants.Transparent
		Me.Label97.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label97.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label97.Location = New System.Drawing.Point(3, 79)
		Me.Label97.Name = "Label97"
		Me.Label97.Size = New System.Drawing.Size(66, 13)
		Me.Label97.TabIndex = 54
		Me.Label97.Text = "Tipo Pessoa"
		'
		'Label95
		'
		Me.Label95.AutoSize = True
		Me.Label95.BackColor = System.Drawing.SystemColors.Control
		Me.Label95.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label95.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label95.Location = New System.Drawing.Point(42, 58)
		Me.Label95.Name = "Label95"
		Me.Label95.Size = New System.Drawing.Size(27, 13)
		Me.Label95.TabIndex = 51
		Me.Label95.Text = "Filial"
		'
		'Label94
		'
		Me.Label94.AutoSize = True
		Me.Label94.BackColor = System.Drawing.SystemColors.Control
		Me.Label94.BackStyle = VB6BackStyleConstants.Transparent
		Me.Label94.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label94.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label94.Location = New System.Drawing.Point(21, 35)
		Me.Label94.Name = "Label94"
		Me.Label94.Size = New System.Drawing.Size(48, 13)
		Me.Label94.TabIndex = 48
		Me.Label94.Text = "Empresa"
		'
		'Label96
		'
		Me.Label96.AutoSize = True
		Me.Label96.BackColor = System.Drawing.SystemColors.Control
		Me.Label96.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label96.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label96.Location = New System.Drawing.Point(41, 13)
		Me.Label96.Name = "Label96"
		Me.Label96.Size = New System.Drawing.Size(28, 13)
		Me.Label96.TabIndex = 45
		Me.Label96.Text = "Lote"
		'
		'Label8
		'
		Me.Label8.AutoSize = True
		Me.Label8.BackColor = System.Drawing.SystemColors.Control
		Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label8.Location = New System.Drawing.Point(6, 102)
		Me.Label8.Name = "Label8"
		Me.Label8.Size = New System.Drawing.Size(101, 13)
		Me.Label8.TabIndex = 29
		Me.Label8.Text = "Nro. Regs. p/ bloco"
		'
		'SSTab1_TabPage1
		'
		Me.SSTab1_TabPage1.BackColor = System.Drawing.SystemColors.Control
		Me.SSTab1_TabPage1.Controls.Add(Me.Label6)
		Me.SSTab1_TabPage1.Controls.Add(Me.lblFxMatr)
		Me.SSTab1_TabPage1.Controls.Add(Me.cmdReset)
		Me.SSTab1_TabPage1.Controls.Add(Me.cmdBusca)
		Me.SSTab1_TabPage1.Controls.Add(Me.txMatrInicial)
		Me.SSTab1_TabPage1.Controls.Add(Me.Frame1)
		Me.SSTab1_TabPage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SSTab1_TabPage1.Location = New System.Drawing.Point(4, 24)
		Me.SSTab1_TabPage1.Name = "SSTab1_TabPage1"
		Me.SSTab1_TabPage1.Size = New System.Drawing.Size(298, 127)
		Me.SSTab1_TabPage1.TabIndex = 1
		Me.SSTab1_TabPage1.Text = "Busca p/ Matrícula"
		'
		'Label6
		'
		Me.Label6.AutoSize = True
		Me.Label6.BackColor = System.Drawing.SystemColors.Control
		Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6.Location = New System.Drawing.Point(126, 15)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(75, 13)
		Me.Label6.TabIndex = 27
		Me.Label6.Text = "Nro. Matrícula"
		'
		'lblFxMatr
		'
		Me.lblFxMatr.BackColor = System.Drawing.SystemColors.Control
		Me.lblFxMatr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblFxMatr.ForeColor = System.Drawing.Color.Blue
		Me.lblFxMatr.Location = New System.Drawing.Point(123, 68)
		Me.lblFxMatr.Name = "lblFxMatr"
		Me.lblFxMatr.Size = New System.Drawing.Size(170, 13)
		Me.lblFxMatr.TabIndex = 38
		Me.lblFxMatr.Text = "9999999999"
		'
		'cmdReset
		'
		Me.cmdReset.BackColor = System.Drawing.SystemColors.Control
		Me.cmdReset.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdReset.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdReset.Location = New System.Drawing.Point(166, 36)
		Me.cmdReset.Name = "cmdReset"
		Me.cmdReset.Size = New System.Drawing.Size(65, 22)
		Me.cmdReset.TabIndex = 24
		Me.cmdReset.Text = "Restaura"
		Me.ToolTip1.SetToolTip(Me.cmdReset, "Reinicializa matrícula inicial e final ")
		Me.cmdReset.UseVisualStyleBackColor = False
		'
		'cmdBusca
		'
		Me.cmdBusca.BackColor = System.Drawing.SystemColors.Control
		Me.cmdBusca.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdBusca.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdBusca.Location = New System.Drawing.Point(235, 36)
		Me.cmdBusca.Name = "cmdBusca"
		Me.cmdBusca.Size = New System.Drawing.Size(58, 22)
		Me.cmdBusca.TabIndex = 25
		Me.cmdBusca.Text = "Busca"
		Me.cmdBusca.UseVisualStyleBackColor = False
		'
		'txMatrInicial
		'
		Me.txMatrInicial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txMatrInicial.Location = New System.Drawing.Point(204, 12)
		Me.txMatrInicial.MaxLength = 10
		Me.txMatrInicial.Name = "txMatrInicial"
		Me.txMatrInicial.Size = New System.Drawing.Size(88, 20)
		Me.txMatrInicial.TabIndex = 26
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me.optBusca_002)
		Me.Frame1.Controls.Add(Me.optBusca_000)
		Me.Frame1.Controls.Add(Me.optBusca_001)
		Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(6, 4)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.Size = New System.Drawing.Size(112, 72)
		Me.Frame1.TabIndex = 33
		Me.Frame1.TabStop = False
		'
		'optBusca_002
		'
		Me.optBusca_002.BackColor = System.Drawing.SystemColors.Control
		Me.optBusca_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optBusca_002.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optBusca_002.Location = New System.Drawing.Point(8, 48)
		Me.optBusca_002.Name = "optBusca_002"
		Me.optBusca_002.Size = New System.Drawing.Size(83, 16)
		Me.optBusca_002.TabIndex = 37
		Me.optBusca_002.TabStop = True
		Me.optBusca_002.Text = "Matrícula"
		Me.optBusca_002.UseVisualStyleBackColor = False
		'
		'optBusca_000
		'
		Me.optBusca_000.BackColor = System.Drawing.SystemColors.Control
		Me.optBusca_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optBusca_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optBusca_000.Location = New System.Drawing.Point(8, 13)
		Me.optBusca_000.Name = "optBusca_000"
		Me.optBusca_000.Size = New System.Drawing.Size(98, 16)
		Me.optBusca_000.TabIndex = 35
		Me.optBusca_000.TabStop = True
		Me.optBusca_000.Text = "Primeiro bloco"
		Me.ToolTip1.SetToolTip(Me.optBusca_000, "Permite busca pelo intervalo")
		Me.optBusca_000.UseVisualStyleBackColor = False
		'
		'optBusca_001
		'
		Me.optBusca_001.BackColor = System.Drawing.SystemColors.Control
		Me.optBusca_001.Enabled = False
		Me.optBusca_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optBusca_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optBusca_001.Location = New System.Drawing.Point(8, 31)
		Me.optBusca_001.Name = "optBusca_001"
		Me.optBusca_001.Size = New System.Drawing.Size(99, 16)
		Me.optBusca_001.TabIndex = 34
		Me.optBusca_001.TabStop = True
		Me.optBusca_001.Text = "Próximo bloco"
		Me.ToolTip1.SetToolTip(Me.optBusca_001, "Busca próximo bloco de registros ")
		Me.optBusca_001.UseVisualStyleBackColor = False
		'
		'SSTab1_TabPage2
		'
		Me.SSTab1_TabPage2.BackColor = System.Drawing.SystemColors.Control
		Me.SSTab1_TabPage2.Controls.Add(Me.Label9)
		Me.SSTab1_TabPage2.Controls.Add(Me.lblArgIni)
		Me.SSTab1_TabPage2.Controls.Add(Me.txArgumento)
		Me.SSTab1_TabPage2.Controls.Add(Me.cmdBuscaNome)
		Me.SSTab1_TabPage2.Controls.Add(Me.optArgNome_000)
		Me.SSTab1_TabPage2.Controls.Add(Me.optArgNome_001)
		Me.SSTab1_TabPage2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SSTab1_TabPage2.Location = New System.Drawing.Point(4, 24)
		Me.SSTab1_TabPage2.Name = "SSTab1_TabPage2"
		Me.SSTab1_TabPage2.Size = New System.Drawing.Size(298, 127)
		Me.SSTab1_TabPage2.TabIndex = 2
		Me.SSTab1_TabPage2.Text = "Busca p/ Nome"
		'
		'Label9
		'
		Me.Label9.AutoSize = True
		Me.Label9.BackColor = System.Drawing.SystemColors.Control
		Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label9.Location = New System.Drawing.Point(215, 9)
		Me.Label9.Name = "Label9"
		Me.Label9.Size = New System.Drawing.Size(58, 13)
		Me.Label9.TabIndex = 22
		Me.Label9.Text = "Argumento"
		'
		'lblArgIni
		'
		Me.lblArgIni.AutoSize = True
		Me.lblArgIni.BackColor = System.Drawing.SystemColors.Control
		Me.lblArgIni.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblArgIni.ForeColor = System.Drawing.Color.Blue
		Me.lblArgIni.Location = New System.Drawing.Point(15, 67)
		Me.lblArgIni.Name = "lblArgIni"
		Me.lblArgIni.Size = New System.Drawing.Size(84, 13)
		Me.lblArgIni.TabIndex = 36
		Me.lblArgIni.Text = "XXXXXXXXXXX"
		'
		'txArgumento
		'
		Me.txArgumento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txArgumento.Location = New System.Drawing.Point(217, 24)
		Me.txArgumento.Name = "txArgumento"
		Me.txArgumento.Size = New System.Drawing.Size(75, 20)
		Me.txArgumento.TabIndex = 23
		'
		'cmdBuscaNome
		'
		Me.cmdBuscaNome.BackColor = System.Drawing.SystemColors.Control
		Me.cmdBuscaNome.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdBuscaNome.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdBuscaNome.Location = New System.Drawing.Point(222, 52)
		Me.cmdBuscaNome.Name = "cmdBuscaNome"
		Me.cmdBuscaNome.Size = New System.Drawing.Size(61, 22)
		Me.cmdBuscaNome.TabIndex = 30
		Me.cmdBuscaNome.Text = "Busca"
		Me.cmdBuscaNome.UseVisualStyleBackColor = False
		'
		'optArgNome_000
		'
		Me.optArgNome_000.BackColor = System.Drawing.SystemColors.Control
		Me.optArgNome_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optArgNome_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optArgNome_000.Location = New System.Drawing.Point(11, 9)
		Me.optArgNome_000.Name = "optArgNome_000"
		Me.optArgNome_000.Size = New System.Drawing.Size(183, 15)
		Me.optArgNome_000.TabIndex = 31
		Me.optArgNome_000.TabStop = True
		Me.optArgNome_000.Text = "Nome iniciando p/ argumento"
		Me.optArgNome_000.UseVisualStyleBackColor = False
		'
		'optArgNome_001
		'
		Me.optArgNome_001.BackColor = System.Drawing.SystemColors.Control
		Me.optArgNome_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optArgNome_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optArgNome_001.Location = New System.Drawing.Point(11, 32)
		Me.optArgNome_001.Name = "optArgNome_001"
		Me.optArgNome_001.Size = New System.Drawing.Size(203, 17)
		Me.optArgNome_001.TabIndex = 32
		Me.optArgNome_001.TabStop = True
		Me.optArgNome_001.Text = "Argumento em qq posição do nome"
		Me.optArgNome_001.UseVisualStyleBackColor = False
		'
		'Frame2
		'
		Me.Frame2.BackColor = System.Drawing.SystemColors.Control
		Me.Frame2.Controls.Add(Me.opOrdem_001)
		Me.Frame2.Controls.Add(Me.opOrdem_000)
		Me.Frame2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame2.Location = New System.Drawing.Point(6, 0)
		Me.Frame2.Name = "Frame2"
		Me.Frame2.Size = New System.Drawing.Size(283, 36)
		Me.Frame2.TabIndex = 18
		Me.Frame2.TabStop = False
		Me.Frame2.Text = "Ordem"
		'
		'opOrdem_001
		'
		Me.opOrdem_001.BackColor = System.Drawing.SystemColors.Control
		Me.opOrdem_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opOrdem_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opOrdem_001.Location = New System.Drawing.Point(151, 13)
		Me.opOrdem_001.Name = "opOrdem_001"
		Me.opOrdem_001.Size = New System.Drawing.Size(89, 18)
		Me.opOrdem_001.TabIndex = 20
		Me.opOrdem_001.TabStop = True
		Me.opOrdem_001.Text = "Numérica"
		Me.opOrdem_001.UseVisualStyleBackColor = False
		'
		'opOrdem_000
		'
		Me.opOrdem_000.BackColor = System.Drawing.SystemColors.Control
		Me.opOrdem_000.Checked = True
		Me.opOrdem_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opOrdem_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opOrdem_000.Location = New System.Drawing.Point(35, 15)
		Me.opOrdem_000.Name = "opOrdem_000"
		Me.opOrdem_000.Size = New System.Drawing.Size(97, 15)
		Me.opOrdem_000.TabIndex = 19
		Me.opOrdem_000.TabStop = True
		Me.opOrdem_000.Text = "Alfabética"
		Me.opOrdem_000.UseVisualStyleBackColor = False
		'
		'cmdProcura
		'
		Me.cmdProcura.BackColor = System.Drawing.SystemColors.Control
		Me.cmdProcura.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdProcura.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdProcura.Location = New System.Drawing.Point(512, 183)
		Me.cmdProcura.Name = "cmdProcura"
		Me.cmdProcura.Size = New System.Drawing.Size(73, 22)
		Me.cmdProcura.TabIndex = 16
		Me.cmdProcura.Text = "&Procura"
		Me.cmdProcura.UseVisualStyleBackColor = False
		'
		'cmdOK
		'
		Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
		Me.cmdOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdOK.Location = New System.Drawing.Point(368, 288)
		Me.cmdOK.Name = "cmdOK"
		Me.cmdOK.Size = New System.Drawing.Size(73, 22)
		Me.cmdOK.TabIndex = 12
		Me.cmdOK.Text = "&Sai"
		Me.cmdOK.UseVisualStyleBackColor = False
		'
		'cmdCadastros_002
		'
		Me.cmdCadastros_002.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCadastros_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdCadastros_002.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCadastros_002.Location = New System.Drawing.Point(468, 368)
		Me.cmdCadastros_002.Name = "cmdCadastros_002"
		Me.cmdCadastros_002.Size = New System.Drawing.Size(125, 22)
		Me.cmdCadastros_002.TabIndex = 10
		Me.cmdCadastros_002.Text = "&Extensão"
		Me.ToolTip1.SetToolTip(Me.cmdCadastros_002, "Extensão do Cadastro (Campos  de Usuário)")
		Me.cmdCadastros_002.UseVisualStyleBackColor = False
		Me.cmdCadastros_002.Visible = False
		'
		'cmdCadastros_001
		'
		Me.cmdCadastros_001.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCadastros_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdCadastros_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCadastros_001.Location = New System.Drawing.Point(468, 344)
		Me.cmdCadastros_001.Name = "cmdCadastros_001"
		Me.cmdCadastros_001.Size = New System.Drawing.Size(125, 22)
		Me.cmdCadastros_001.TabIndex = 9
		Me.cmdCadastros_001.Text = "&Dados Funcionais"
		Me.ToolTip1.SetToolTip(Me.cmdCadastros_001, "Dados Funcionais da Pessoa Selecionada")
		Me.cmdCadastros_001.UseVisualStyleBackColor = False
		'
		'cmdCadastros_000
		'
		Me.cmdCadastros_000.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCadastros_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdCadastros_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCadastros_000.Location = New System.Drawing.Point(468, 320)
		Me.cmdCadastros_000.Name = "cmdCadastros_000"
		Me.cmdCadastros_000.Size = New System.Drawing.Size(125, 22)
		Me.cmdCadastros_000.TabIndex = 8
		Me.cmdCadastros_000.Text = "Cadastro &Básico"
		Me.ToolTip1.SetToolTip(Me.cmdCadastros_000, "Dados Cadastrais da Pessoa Selecionada")
		Me.cmdCadastros_000.UseVisualStyleBackColor = False
		'
		'stBar
		'
		Me.stBar.Location = New System.Drawing.Point(0, 396)
		Me.stBar.Name = "stBar"
		Me.stBar.Size = New System.Drawing.Size(2, 2)
		Me.stBar.StatusStrip = Me.stBar_Control
		'
		'stBar_Control
		'
		Me.stBar_Control.BackColor = System.Drawing.SystemColors.Control
		Me.stBar_Control.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.stBar_Control.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.stBar_Panel1, Me.stBar_Panel2})
		Me.stBar_Control.Location = New System.Drawing.Point(0, 396)
		Me.stBar_Control.Name = "stBar_Control"
		Me.stBar_Control.ShowItemToolTips = True
		Me.stBar_Control.Size = New System.Drawing.Size(604, 22)
		Me.stBar_Control.TabIndex = 7
		'
		'stBar_Panel1
		'
		Me.stBar_Panel1.AutoSize = False
		Me.stBar_Panel1.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
		Me.stBar_Panel1.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
		Me.stBar_Panel1.DoubleClickEnabled = True
		Me.stBar_Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.stBar_Panel1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.stBar_Panel1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.stBar_Panel1.Name = "stBar_Panel1"
		Me.stBar_Panel1.Size = New System.Drawing.Size(98, 17)
		Me.stBar_Panel1.Tag = "MinWidth" & Global.Microsoft.VisualBasic.ChrW(13) & "3000" & Global.Microsoft.VisualBasic.ChrW(10)
		Me.stBar_Panel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'stBar_Panel2
		'
		Me.stBar_Panel2.AutoSize = False
		Me.stBar_Panel2.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
		Me.stBar_Panel2.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
		Me.stBar_Panel2.DoubleClickEnabled = True
		Me.stBar_Panel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.stBar_Panel2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.stBar_Panel2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.stBar_Panel2.Name = "stBar_Panel2"
		Me.stBar_Panel2.Size = New System.Drawing.Size(98, 17)
		Me.stBar_Panel2.Tag = "Text" & Global.Microsoft.VisualBasic.ChrW(13) & "Status" & Global.Microsoft.VisualBasic.ChrW(10)
		Me.stBar_Panel2.Text = "Status"
		Me.stBar_Panel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.stBar_Panel2.ToolTipText = "Modo de operação da tela"
		'
		'txNome
		'
		Me.txNome.Enabled = False
		Me.txNome.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txNome.Location = New System.Drawing.Point(304, 224)
		Me.txNome.MaxLength = 70
		Me.txNome.Name = "txNome"
		Me.txNome.Size = New System.Drawing.Size(285, 20)
		Me.txNome.TabIndex = 3
		'
		'txMatric
		'
		Me.txMatric.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txMatric.Location = New System.Drawing.Point(400, 184)
		Me.txMatric.Name = "txMatric"
		Me.txMatric.Size = New System.Drawing.Size(101, 20)
		Me.txMatric.TabIndex = 1
		'
		'cmdExclui
		'
		Me.cmdExclui.BackColor = System.Drawing.SystemColors.Control
		Me.cmdExclui.Enabled = False
		Me.cmdExclui.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdExclui.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdExclui.Location = New System.Drawing.Point(520, 288)
		Me.cmdExclui.Name = "cmdExclui"
		Me.cmdExclui.Size = New System.Drawing.Size(73, 22)
		Me.cmdExclui.TabIndex = 13
		Me.cmdExclui.Text = "&Exclui"
		Me.cmdExclui.UseVisualStyleBackColor = False
		'
		'cmdInclui
		'
		Me.cmdInclui.BackColor = System.Drawing.SystemColors.Control
		Me.cmdInclui.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdInclui.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdInclui.Location = New System.Drawing.Point(444, 288)
		Me.cmdInclui.Name = "cmdInclui"
		Me.cmdInclui.Size = New System.Drawing.Size(73, 22)
		Me.cmdInclui.TabIndex = 11
		Me.cmdInclui.Text = "&Inclui"
		Me.cmdInclui.UseVisualStyleBackColor = False
		'
		'cmdCancela
		'
		Me.cmdCancela.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCancela.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdCancela.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCancela.Location = New System.Drawing.Point(444, 288)
		Me.cmdCancela.Name = "cmdCancela"
		Me.cmdCancela.Size = New System.Drawing.Size(73, 22)
		Me.cmdCancela.TabIndex = 14
		Me.cmdCancela.Text = "&Cancela"
		Me.cmdCancela.UseVisualStyleBackColor = False
		Me.cmdCancela.Visible = False
		'
		'LWMatr
		'
		Me.LWMatr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LWMatr.Indent = 38
		Me.LWMatr.LabelEdit = VBLibrary.MSComctlLib.LabelEditConstants.tvwManual
		Me.LWMatr.Location = New System.Drawing.Point(5, 40)
		Me.LWMatr.Name = "LWMatr"
		Me.LWMatr.ShowRootLines = False
		Me.LWMatr.Size = New System.Drawing.Size(285, 347)
		Me.LWMatr.TabIndex = 17
		'
		'cmdCadastros_003
		'
		Me.cmdCadastros_003.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCadastros_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdCadastros_003.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCadastros_003.Location = New System.Drawing.Point(468, 344)
		Me.cmdCadastros_003.Name = "cmdCadastros_003"
		Me.cmdCadastros_003.Size = New System.Drawing.Size(125, 22)
		Me.cmdCadastros_003.TabIndex = 15
		Me.cmdCadastros_003.Text = "Dados do Candidato"
		Me.cmdCadastros_003.UseVisualStyleBackColor = False
		'
		'txPIS
		'
		Me.txPIS.AllowPromptAsInput = False
		Me.txPIS.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txPIS.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txPIS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txPIS.HidePromptOnLeave = True
		Me.txPIS.Location = New System.Drawing.Point(368, 248)
		Me.txPIS.Name = "txPIS"
		Me.txPIS.ResetOnPrompt = False
		Me.txPIS.ResetOnSpace = False
		Me.txPIS.Size = New System.Drawing.Size(25, 20)
		Me.txPIS.TabIndex = 4
		Me.txPIS.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txPIS.Visible = False
		'
		'txRG
		'
		Me.txRG.AllowPromptAsInput = False
		Me.txRG.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txRG.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txRG.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txRG.HidePromptOnLeave = True
		Me.txRG.Location = New System.Drawing.Point(568, 248)
		Me.txRG.Name = "txRG"
		Me.txRG.ResetOnPrompt = False
		Me.txRG.ResetOnSpace = False
		Me.txRG.Size = New System.Drawing.Size(21, 20)
		Me.txRG.TabIndex = 5
		Me.txRG.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txRG.Visible = False
		'
		'Shape1
		'
		Me.Shape1.Container = Me
		Me.Shape1.Height = 1575
		Me.Shape1.Left = 4440
		Me.Shape1.Name = "Shape1"
		Me.Shape1.Name6 = "Shape1"
		Me.Shape1.ParentForm = Me
		Me.Shape1.Top = 2460
		Me.Shape1.Width = 4515
		'
		'Label46
		'
		Me.Label46.Appearance = VB6AppearanceConstants.Flat
		Me.Label46.AutoSize = True
		Me.Label46.BackColor = System.Drawing.SystemColors.Control
		Me.Label46.BackStyle = VB6BackStyleConstants.Transparent
		Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label46.ForeColor = System.Drawing.Color.Black
		Me.Label46.Location = New System.Drawing.Point(482, 251)
		Me.Label46.Name = "Label46"
		Me.Label46.Size = New System.Drawing.Size(83, 13)
		Me.Label46.TabIndex = 42
		Me.Label46.Text = "Doc. Identidade"
		Me.Label46.Visible = False
		'
		'Label14
		'
		Me.Label14.AutoSize = True
		Me.Label14.BackColor = System.Drawing.SystemColors.Control
		Me.Label14.BackStyle = VB6BackStyleConstants.Transparent
		Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label14.ForeColor = System.Drawing.Color.Black
		Me.Label14.Location = New System.Drawing.Point(301, 251)
		Me.Label14.Name = "Label14"
		Me.Label14.Size = New System.Drawing.Size(64, 13)
		Me.Label14.TabIndex = 41
		Me.Label14.Text = "PIS/PASEP"
		Me.Label14.Visible = False
		'
		'Label7
		'
		Me.Label7.AutoSize = True
		Me.Label7.BackColor = System.Drawing.SystemColors.Control
		Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label7.Location = New System.Drawing.Point(410, 251)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(27, 13)
		Me.Label7.TabIndex = 39
		Me.Label7.Text = "Filial"
		Me.Label7.Visible = False
		'
		'Label4
		'
		Me.Label4.AutoSize = True
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.BackStyle = VB6BackStyleConstants.Transparent
		Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(301, 208)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(35, 13)
		Me.Label4.TabIndex = 6
		Me.Label4.Text = "Nome"
		'
		'Label3
		'
		Me.Label3.AutoSize = True
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(302, 187)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(93, 13)
		Me.Label3.TabIndex = 2
		Me.Label3.Text = "Cód. Pré-Cadastro"
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.BackStyle = VB6BackStyleConstants.Transparent
		Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(-32, 200)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(27, 13)
		Me.Label1.TabIndex = 0
		Me.Label1.Text = "Filial"
		'
		'sPessAcesso
		'
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
		Me.AutoSize = True
		Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
		Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
		Me.ClientSize = New System.Drawing.Size(604, 418)
		Me.Controls.Add(Me.stBar)
		Me.Controls.Add(Me.PL1)
		Me.Controls.Add(Me.cmdSalva)
		Me.Controls.Add(Me.txFilial)
		Me.Controls.Add(Me.SSTab1)
		Me.Controls.Add(Me.Frame2)
		Me.Controls.Add(Me.cmdProcura)
		Me.Controls.Add(Me.cmdOK)
		Me.Controls.Add(Me.cmdCadastros_002)
		Me.Controls.Add(Me.cmdCadastros_001)
		Me.Controls.Add(Me.cmdCadastros_000)
		Me.Controls.Add(Me.txNome)
		Me.Controls.Add(Me.txMatric)
		Me.Controls.Add(Me.cmdExclui)
		Me.Controls.Add(Me.cmdInclui)
		Me.Controls.Add(Me.cmdCancela)
		Me.Controls.Add(Me.LWMatr)
		Me.Controls.Add(Me.cmdCadastros_003)
		Me.Controls.Add(Me.txPIS)
		Me.Controls.Add(Me.txRG)
		Me.Controls.Add(Me.Label46)
		Me.Controls.Add(Me.Label14)
		Me.Controls.Add(Me.Label7)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.stBar_Control)
		Me.HelpContextID = 301000
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(58, 147)
		Me.MaxButton = False
		Me.MDIChild = True
		Me.Name = "sPessAcesso"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Tag = "4101000"
		Me.Text = "Pré - Cadastro"
		CType(Me.PL1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.SSTab1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.SSTab1.ResumeLayout(False)
		Me.SSTab1_TabPage0.ResumeLayout(False)
		Me.SSTab1_TabPage0.PerformLayout()
		Me.SSTab1_TabPage1.ResumeLayout(False)
		Me.SSTab1_TabPage1.PerformLayout()
		Me.Frame1.ResumeLayout(False)
		Me.SSTab1_TabPage2.ResumeLayout(False)
		Me.SSTab1_TabPage2.PerformLayout()
		Me.Frame2.ResumeLayout(False)
		CType(Me.stBar, System.ComponentModel.ISupportInitialize).EndInit()
		Me.stBar_Control.ResumeLayout(False)
		Me.stBar_Control.PerformLayout()
		CType(Me.Shape1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
End Class
