<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f76SelecaoNovo
#Region "Windows Form Designer generated code "

    Public cmdPlist As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)

    'Required for Windows Form Designer support
	Public WithEvents FrameCriterios As VBLibrary.VB6Frame
	Public WithEvents cmdPlist_001 As VBLibrary.VB6CommandButton
	Public WithEvents txCdProcSel As VBLibrary.VB6TextBox
	Public WithEvents txDescrProcSel As VBLibrary.VB6TextBox
	Public WithEvents txDescrCargo As VBLibrary.VB6TextBox
	Public WithEvents txCdCargo As VBLibrary.VB6TextBox
	Public WithEvents cmdPlist_002 As VBLibrary.VB6CommandButton
	Public WithEvents Label9 As VBLibrary.VB6Label
	Public WithEvents Label10 As VBLibrary.VB6Label
    Public WithEvents Picture1 As VBLibrary.VB6PictureBox
	Public WithEvents Label3 As VBLibrary.VB6Label
	Public WithEvents Label1 As VBLibrary.VB6Label
	Public WithEvents cmdVerifica As VBLibrary.VB6CommandButton
	Public WithEvents cmdExecuta As VBLibrary.VB6CommandButton
	Public WithEvents txCdIdent As VBLibrary.VB6TextBox
	Public WithEvents txDescr As VBLibrary.VB6TextBox
	Public WithEvents cmdPlist_000 As VBLibrary.VB6CommandButton
	Public WithEvents txeDataIdent As VBLibrary.VB6MaskEdBox
    Public WithEvents PL1 As CRPLst80.PL
    Public WithEvents SSTab1 As VBLibrary.VB6SSTab
    Public WithEvents SSTab1_TabPage0 As System.Windows.Forms.TabPage
	Public WithEvents txDenomValor As VBLibrary.VB6TextBox
	Public WithEvents cmdIncluiAtr As VBLibrary.VB6CommandButton
	Public WithEvents cmdExcluiAtr As VBLibrary.VB6CommandButton
	Public WithEvents grAtr As VBLibrary.VB6MSFlexGrid
	Public WithEvents Label8 As VBLibrary.VB6Label
	Public WithEvents Label7 As VBLibrary.VB6Label
	Public WithEvents SSTab1_TabPage1 As System.Windows.Forms.TabPage
	Public WithEvents Label6 As VBLibrary.VB6Label
	Public WithEvents Label5 As VBLibrary.VB6Label
	Public WithEvents grFat As VBLibrary.VB6MSFlexGrid
	Public WithEvents cmdIncluiFat As VBLibrary.VB6CommandButton
	Public WithEvents cmdExcluiFat As VBLibrary.VB6CommandButton
	Public WithEvents txDescrGrau As VBLibrary.VB6TextBox
	Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
	Public WithEvents Label2 As VBLibrary.VB6Label
	Public WithEvents Label4 As VBLibrary.VB6Label

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        InitializeComponents()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub InitializeComponents()
        MyBase.ObjectIsInitializing = True
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        Me.cmdPlist = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {Me.cmdPlist_001, Me.cmdPlist_002, Me.cmdPlist_000})
        MyBase.ObjectIsInitializing = False
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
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
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f76SelecaoNovo))
        Me.FrameCriterios = New VBLibrary.VB6Frame()
        Me.cmdPlist_001 = New VBLibrary.VB6CommandButton()
        Me.txCdProcSel = New VBLibrary.VB6TextBox()
        Me.txDescrProcSel = New VBLibrary.VB6TextBox()
        Me.txDescrCargo = New VBLibrary.VB6TextBox()
        Me.txCdCargo = New VBLibrary.VB6TextBox()
        Me.cmdPlist_002 = New VBLibrary.VB6CommandButton()
        Me.Label9 = New VBLibrary.VB6Label()
        Me.Label10 = New VBLibrary.VB6Label()
        Me.Picture1 = New VBLibrary.VB6PictureBox()
        Me.Label3 = New VBLibrary.VB6Label()
        Me.Label1 = New VBLibrary.VB6Label()
        Me.cmdVerifica = New VBLibrary.VB6CommandButton()
        Me.cmdExecuta = New VBLibrary.VB6CommandButton()
        Me.txCdIdent = New VBLibrary.VB6TextBox()
        Me.txDescr = New VBLibrary.VB6TextBox()
        Me.cmdPlist_000 = New VBLibrary.VB6CommandButton()
        Me.txeDataIdent = New VBLibrary.VB6MaskEdBox()
        Me.PL1 = New CRPLst80.PL()
        Me.SSTab1 = New VBLibrary.VB6SSTab()
        Me.SSTab1_TabPage0 = New System.Windows.Forms.TabPage()
        Me.txDenomValor = New VBLibrary.VB6TextBox()
        Me.cmdIncluiAtr = New VBLibrary.VB6CommandButton()
        Me.cmdExcluiAtr = New VBLibrary.VB6CommandButton()
        Me.grAtr = New VBLibrary.VB6MSFlexGrid()
        Me.Label8 = New VBLibrary.VB6Label()
        Me.Label7 = New VBLibrary.VB6Label()
        Me.SSTab1_TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label6 = New VBLibrary.VB6Label()
        Me.Label5 = New VBLibrary.VB6Label()
        Me.grFat = New VBLibrary.VB6MSFlexGrid()
        Me.cmdIncluiFat = New VBLibrary.VB6CommandButton()
        Me.cmdExcluiFat = New VBLibrary.VB6CommandButton()
        Me.txDescrGrau = New VBLibrary.VB6TextBox()
        Me.CRTBAR1 = New CRToolBar80.CRTBAR()
        Me.Label2 = New VBLibrary.VB6Label()
        Me.Label4 = New VBLibrary.VB6Label()
        Me.FrameCriterios.SuspendLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Picture1.SuspendLayout()
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SSTab1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SSTab1.SuspendLayout()
        Me.SSTab1_TabPage0.SuspendLayout()
        CType(Me.grAtr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SSTab1_TabPage1.SuspendLayout()
        CType(Me.grFat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FrameCriterios
        '
        Me.FrameCriterios.BackColor = System.Drawing.SystemColors.Control
        Me.FrameCriterios.Controls.Add(Me.cmdPlist_001)
        Me.FrameCriterios.Controls.Add(Me.txCdProcSel)
        Me.FrameCriterios.Controls.Add(Me.txDescrProcSel)
        Me.FrameCriterios.Controls.Add(Me.txDescrCargo)
        Me.FrameCriterios.Controls.Add(Me.txCdCargo)
        Me.FrameCriterios.Controls.Add(Me.cmdPlist_002)
        Me.FrameCriterios.Controls.Add(Me.Label9)
        Me.FrameCriterios.Controls.Add(Me.Label10)
        Me.FrameCriterios.Enabled = False
        Me.FrameCriterios.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FrameCriterios.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FrameCriterios.Location = New System.Drawing.Point(8, 152)
        Me.FrameCriterios.Name = "FrameCriterios"
        Me.FrameCriterios.Size = New System.Drawing.Size(506, 85)
        Me.FrameCriterios.TabIndex = 25
        Me.FrameCriterios.TabStop = False
        Me.FrameCriterios.Text = "Critérios de busca e alimentação automática de fatores"
        '
        'cmdPlist_001
        '
        Me.cmdPlist_001.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_001.Location = New System.Drawing.Point(183, 23)
        Me.cmdPlist_001.Name = "cmdPlist_001"
        Me.cmdPlist_001.Picture = CType(resources.GetObject("cmdPlist_001.Picture"), System.Drawing.Image)
        Me.cmdPlist_001.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_001.TabIndex = 31
        Me.cmdPlist_001.Text = "..."
        Me.cmdPlist_001.UseVisualStyleBackColor = False
        '
        'txCdProcSel
        '
        Me.txCdProcSel.Enabled = False
        Me.txCdProcSel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCdProcSel.Location = New System.Drawing.Point(100, 24)
        Me.txCdProcSel.MaxLength = 8
        Me.txCdProcSel.Name = "txCdProcSel"
        Me.txCdProcSel.ReadOnly = True
        Me.txCdProcSel.Size = New System.Drawing.Size(81, 20)
        Me.txCdProcSel.TabIndex = 30
        '
        'txDescrProcSel
        '
        Me.txDescrProcSel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txDescrProcSel.Location = New System.Drawing.Point(210, 24)
        Me.txDescrProcSel.Name = "txDescrProcSel"
        Me.txDescrProcSel.ReadOnly = True
        Me.txDescrProcSel.Size = New System.Drawing.Size(285, 20)
        Me.txDescrProcSel.TabIndex = 29
        '
        'txDescrCargo
        '
        Me.txDescrCargo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txDescrCargo.Location = New System.Drawing.Point(210, 56)
        Me.txDescrCargo.Name = "txDescrCargo"
        Me.txDescrCargo.ReadOnly = True
        Me.txDescrCargo.Size = New System.Drawing.Size(285, 20)
        Me.txDescrCargo.TabIndex = 28
        '
        'txCdCargo
        '
        Me.txCdCargo.Enabled = False
        Me.txCdCargo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCdCargo.Location = New System.Drawing.Point(100, 56)
        Me.txCdCargo.MaxLength = 8
        Me.txCdCargo.Name = "txCdCargo"
        Me.txCdCargo.ReadOnly = True
        Me.txCdCargo.Size = New System.Drawing.Size(81, 20)
        Me.txCdCargo.TabIndex = 27
        '
        'cmdPlist_002
        '
        Me.cmdPlist_002.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_002.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_002.Location = New System.Drawing.Point(183, 55)
        Me.cmdPlist_002.Name = "cmdPlist_002"
        Me.cmdPlist_002.Picture = CType(resources.GetObject("cmdPlist_002.Picture"), System.Drawing.Image)
        Me.cmdPlist_002.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_002.TabIndex = 26
        Me.cmdPlist_002.Text = "..."
        Me.cmdPlist_002.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.BackStyle = CType(0, VBLibrary.VB6BackStyleConstants)
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(5, 27)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(92, 13)
        Me.Label9.TabIndex = 33
        Me.Label9.Text = "Processo Seletivo"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.BackStyle = CType(0, VBLibrary.VB6BackStyleConstants)
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(62, 59)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(35, 13)
        Me.Label10.TabIndex = 32
        Me.Label10.Text = "Cargo"
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.SystemColors.Window
        Me.Picture1.BorderStyle = CType(1, VBLibrary.VB6BorderStyleConstants)
        Me.Picture1.Controls.Add(Me.Label3)
        Me.Picture1.Controls.Add(Me.Label1)
        Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(0, 0)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(524, 49)
        Me.Picture1.TabIndex = 18
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.BackStyle = CType(0, VBLibrary.VB6BackStyleConstants)
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(8, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(138, 13)
        Me.Label3.TabIndex = 20
        Me.Label3.Text = "Seleção de Candidatos"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.BackStyle = CType(0, VBLibrary.VB6BackStyleConstants)
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(20, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(222, 13)
        Me.Label1.TabIndex = 19
        Me.Label1.Text = "Permite construir uma seleção de Candidatos."
        '
        'cmdVerifica
        '
        Me.cmdVerifica.BackColor = System.Drawing.SystemColors.Control
        Me.cmdVerifica.Enabled = False
        Me.cmdVerifica.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdVerifica.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdVerifica.Location = New System.Drawing.Point(376, 504)
        Me.cmdVerifica.Name = "cmdVerifica"
        Me.cmdVerifica.Size = New System.Drawing.Size(66, 22)
        Me.cmdVerifica.TabIndex = 17
        Me.cmdVerifica.Text = "&Verifica"
        Me.cmdVerifica.UseVisualStyleBackColor = False
        '
        'cmdExecuta
        '
        Me.cmdExecuta.BackColor = System.Drawing.SystemColors.Control
        Me.cmdExecuta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExecuta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExecuta.Location = New System.Drawing.Point(447, 504)
        Me.cmdExecuta.Name = "cmdExecuta"
        Me.cmdExecuta.Size = New System.Drawing.Size(66, 22)
        Me.cmdExecuta.TabIndex = 16
        Me.cmdExecuta.Text = "E&xecuta"
        Me.cmdExecuta.UseVisualStyleBackColor = False
        '
        'txCdIdent
        '
        Me.txCdIdent.Enabled = False
        Me.txCdIdent.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCdIdent.Location = New System.Drawing.Point(88, 96)
        Me.txCdIdent.MaxLength = 8
        Me.txCdIdent.Name = "txCdIdent"
        Me.txCdIdent.Size = New System.Drawing.Size(65, 20)
        Me.txCdIdent.TabIndex = 0
        '
        'txDescr
        '
        Me.txDescr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txDescr.Location = New System.Drawing.Point(181, 96)
        Me.txDescr.MaxLength = 30
        Me.txDescr.Name = "txDescr"
        Me.txDescr.Size = New System.Drawing.Size(332, 20)
        Me.txDescr.TabIndex = 2
        '
        'cmdPlist_000
        '
        Me.cmdPlist_000.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_000.Location = New System.Drawing.Point(155, 95)
        Me.cmdPlist_000.Name = "cmdPlist_000"
        Me.cmdPlist_000.Picture = CType(resources.GetObject("cmdPlist_000.Picture"), System.Drawing.Image)
        Me.cmdPlist_000.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_000.TabIndex = 1
        Me.cmdPlist_000.Text = "..."
        Me.cmdPlist_000.UseVisualStyleBackColor = False
        '
        'txeDataIdent
        '
        Me.txeDataIdent.ClipMode = CType(1, VBLibrary.MSMask.ClipModeConstants)
        Me.txeDataIdent.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeDataIdent.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeDataIdent.HidePromptOnLeave = True
        Me.txeDataIdent.Location = New System.Drawing.Point(88, 124)
        Me.txeDataIdent.Mask = "##/##/####"
        Me.txeDataIdent.Name = "txeDataIdent"
        Me.txeDataIdent.ResetOnPrompt = False
        Me.txeDataIdent.ResetOnSpace = False
        Me.txeDataIdent.Size = New System.Drawing.Size(77, 20)
        Me.txeDataIdent.TabIndex = 3
        Me.txeDataIdent.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'PL1
        '
        Me.PL1.BackColor = System.Drawing.SystemColors.Control
        Me.PL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PL1.InvisibleAtRuntime = True
        Me.PL1.KeyPreview = True
        Me.PL1.Location = New System.Drawing.Point(12, 504)
        Me.PL1.Name = "PL1"
        Me.PL1.Size = New System.Drawing.Size(22, 22)
        Me.PL1.TabIndex = 26
        '
        'SSTab1
        '
        Me.SSTab1.Controls.Add(Me.SSTab1_TabPage0)
        Me.SSTab1.Controls.Add(Me.SSTab1_TabPage1)
        Me.SSTab1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1.ItemSize = New System.Drawing.Size(62, 20)
        Me.SSTab1.Location = New System.Drawing.Point(8, 244)
        Me.SSTab1.Multiline = True
        Me.SSTab1.Name = "SSTab1"
        Me.SSTab1.SelectedIndex = 0
        Me.SSTab1.ShowToolTips = True
        Me.SSTab1.Size = New System.Drawing.Size(511, 250)
        Me.SSTab1.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.SSTab1.Tab = CType(0, Short)
        Me.SSTab1.TabCaptionAlignment = System.Drawing.StringAlignment.Center
        Me.SSTab1.TabIndex = 6
        Me.SSTab1.TabMaxWidth = 0!
        '
        'SSTab1_TabPage0
        '
        Me.SSTab1_TabPage0.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage0.Controls.Add(Me.txDenomValor)
        Me.SSTab1_TabPage0.Controls.Add(Me.cmdIncluiAtr)
        Me.SSTab1_TabPage0.Controls.Add(Me.cmdExcluiAtr)
        Me.SSTab1_TabPage0.Controls.Add(Me.grAtr)
        Me.SSTab1_TabPage0.Controls.Add(Me.Label8)
        Me.SSTab1_TabPage0.Controls.Add(Me.Label7)
        Me.SSTab1_TabPage0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage0.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage0.Name = "SSTab1_TabPage0"
        Me.SSTab1_TabPage0.Size = New System.Drawing.Size(503, 222)
        Me.SSTab1_TabPage0.TabIndex = 0
        Me.SSTab1_TabPage0.Text = "Atributos"
        '
        'txDenomValor
        '
        Me.txDenomValor.Enabled = False
        Me.txDenomValor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txDenomValor.Location = New System.Drawing.Point(12, 166)
        Me.txDenomValor.Multiline = True
        Me.txDenomValor.Name = "txDenomValor"
        Me.txDenomValor.Size = New System.Drawing.Size(481, 19)
        Me.txDenomValor.TabIndex = 22
        '
        'cmdIncluiAtr
        '
        Me.cmdIncluiAtr.BackColor = System.Drawing.SystemColors.Control
        Me.cmdIncluiAtr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdIncluiAtr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdIncluiAtr.Location = New System.Drawing.Point(204, 192)
        Me.cmdIncluiAtr.Name = "cmdIncluiAtr"
        Me.cmdIncluiAtr.Size = New System.Drawing.Size(141, 22)
        Me.cmdIncluiAtr.TabIndex = 9
        Me.cmdIncluiAtr.Text = "Inclui &Atributo"
        Me.cmdIncluiAtr.UseVisualStyleBackColor = False
        '
        'cmdExcluiAtr
        '
        Me.cmdExcluiAtr.BackColor = System.Drawing.SystemColors.Control
        Me.cmdExcluiAtr.Enabled = False
        Me.cmdExcluiAtr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExcluiAtr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExcluiAtr.Location = New System.Drawing.Point(352, 192)
        Me.cmdExcluiAtr.Name = "cmdExcluiAtr"
        Me.cmdExcluiAtr.Size = New System.Drawing.Size(141, 22)
        Me.cmdExcluiAtr.TabIndex = 8
        Me.cmdExcluiAtr.Text = "&Remove Atributo"
        Me.cmdExcluiAtr.UseVisualStyleBackColor = False
        '
        'grAtr
        '
        Me.grAtr.AllowBigSelection = False
        Me.grAtr.AllowUserResizing = CType(1, VBLibrary.MSFlexGridLib.AllowUserResizeSettings)
        Me.grAtr.Appearance = CType(0, VBLibrary.MSFlexGridLib.AppearanceSettings)
        Me.grAtr.BackColor = System.Drawing.Color.White
        Me.grAtr.BackColorBkg = System.Drawing.Color.Empty
        Me.grAtr.BackColorFixed = System.Drawing.Color.Empty
        Me.grAtr.BackColorSel = System.Drawing.Color.Empty
        Me.grAtr.BorderStyle = CType(0, VBLibrary.MSFlexGridLib.BorderStyleSettings)
        Me.grAtr.FixedCols = 0
        Me.grAtr.FocusRect = CType(0, VBLibrary.MSFlexGridLib.FocusRectSettings)
        Me.grAtr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grAtr.ForeColorFixed = System.Drawing.Color.Empty
        Me.grAtr.ForeColorSel = System.Drawing.Color.Empty
        Me.grAtr.FormatString = Nothing
        Me.grAtr.GridColor = System.Drawing.Color.Empty
        Me.grAtr.GridColorFixed = System.Drawing.Color.Empty
        Me.grAtr.GridLines = CType(0, VBLibrary.MSFlexGridLib.GridLineSettings)
        Me.grAtr.GridLinesFixed = CType(0, VBLibrary.MSFlexGridLib.GridLineSettings)
        Me.grAtr.GridLineWidth = CType(0, Short)
        Me.grAtr.HighLight = CType(0, VBLibrary.MSFlexGridLib.HighLightSettings)
        Me.grAtr.Location = New System.Drawing.Point(12, 8)
        Me.grAtr.Name = "grAtr"
        Me.grAtr.Redraw = False
        Me.grAtr.ScrollBars = CType(2, VBLibrary.MSFlexGridLib.ScrollBarsSettings)
        Me.grAtr.SelectionMode = CType(1, VBLibrary.MSFlexGridLib.SelectionModeSettings)
        Me.grAtr.Size = New System.Drawing.Size(483, 137)
        Me.grAtr.TabIndex = 7
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.BackStyle = CType(0, VBLibrary.VB6BackStyleConstants)
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(9, 150)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(133, 13)
        Me.Label8.TabIndex = 24
        Me.Label8.Text = "Descrição da Coluna Valor"
        '
        'Label7
        '
        Me.Label7.Appearance = CType(0, VBLibrary.VB6AppearanceConstants)
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.SystemColors.Window
        Me.Label7.BackStyle = CType(0, VBLibrary.VB6BackStyleConstants)
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Blue
        Me.Label7.Location = New System.Drawing.Point(164, 150)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(172, 13)
        Me.Label7.TabIndex = 23
        Me.Label7.Text = "(clique sobre uma linha de Atributo)"
        '
        'SSTab1_TabPage1
        '
        Me.SSTab1_TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage1.Controls.Add(Me.Label6)
        Me.SSTab1_TabPage1.Controls.Add(Me.Label5)
        Me.SSTab1_TabPage1.Controls.Add(Me.grFat)
        Me.SSTab1_TabPage1.Controls.Add(Me.cmdIncluiFat)
        Me.SSTab1_TabPage1.Controls.Add(Me.cmdExcluiFat)
        Me.SSTab1_TabPage1.Controls.Add(Me.txDescrGrau)
        Me.SSTab1_TabPage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage1.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage1.Name = "SSTab1_TabPage1"
        Me.SSTab1_TabPage1.Size = New System.Drawing.Size(503, 222)
        Me.SSTab1_TabPage1.TabIndex = 1
        Me.SSTab1_TabPage1.Text = "Fatores"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.BackStyle = CType(0, VBLibrary.VB6BackStyleConstants)
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(9, 122)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(125, 13)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "Descrição do Fator/Grau"
        '
        'Label5
        '
        Me.Label5.Appearance = CType(0, VBLibrary.VB6AppearanceConstants)
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.SystemColors.Window
        Me.Label5.BackStyle = CType(0, VBLibrary.VB6BackStyleConstants)
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.Location = New System.Drawing.Point(144, 122)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(160, 13)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "(clique sobre uma linha de Fator)"
        '
        'grFat
        '
        Me.grFat.AllowBigSelection = False
        Me.grFat.AllowUserResizing = CType(1, VBLibrary.MSFlexGridLib.AllowUserResizeSettings)
        Me.grFat.Appearance = CType(0, VBLibrary.MSFlexGridLib.AppearanceSettings)
        Me.grFat.BackColor = System.Drawing.Color.White
        Me.grFat.BackColorBkg = System.Drawing.Color.Empty
        Me.grFat.BackColorFixed = System.Drawing.Color.Empty
        Me.grFat.BackColorSel = System.Drawing.Color.Empty
        Me.grFat.BorderStyle = CType(0, VBLibrary.MSFlexGridLib.BorderStyleSettings)
        Me.grFat.FixedCols = 0
        Me.grFat.FocusRect = CType(0, VBLibrary.MSFlexGridLib.FocusRectSettings)
        Me.grFat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grFat.ForeColorFixed = System.Drawing.Color.Empty
        Me.grFat.ForeColorSel = System.Drawing.Color.Empty
        Me.grFat.FormatString = Nothing
        Me.grFat.GridColor = System.Drawing.Color.Empty
        Me.grFat.GridColorFixed = System.Drawing.Color.Empty
        Me.grFat.GridLines = CType(0, VBLibrary.MSFlexGridLib.GridLineSettings)
        Me.grFat.GridLinesFixed = CType(0, VBLibrary.MSFlexGridLib.GridLineSettings)
        Me.grFat.GridLineWidth = CType(0, Short)
        Me.grFat.HighLight = CType(0, VBLibrary.MSFlexGridLib.HighLightSettings)
        Me.grFat.Location = New System.Drawing.Point(12, 8)
        Me.grFat.Name = "grFat"
        Me.grFat.Redraw = False
        Me.grFat.ScrollBars = CType(2, VBLibrary.MSFlexGridLib.ScrollBarsSettings)
        Me.grFat.SelectionMode = CType(1, VBLibrary.MSFlexGridLib.SelectionModeSettings)
        Me.grFat.Size = New System.Drawing.Size(483, 109)
        Me.grFat.TabIndex = 13
        '
        'cmdIncluiFat
        '
        Me.cmdIncluiFat.BackColor = System.Drawing.SystemColors.Control
        Me.cmdIncluiFat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdIncluiFat.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdIncluiFat.Location = New System.Drawing.Point(208, 196)
        Me.cmdIncluiFat.Name = "cmdIncluiFat"
        Me.cmdIncluiFat.Size = New System.Drawing.Size(141, 22)
        Me.cmdIncluiFat.TabIndex = 10
        Me.cmdIncluiFat.Text = "I&nclui Fator"
        Me.cmdIncluiFat.UseVisualStyleBackColor = False
        '
        'cmdExcluiFat
        '
        Me.cmdExcluiFat.BackColor = System.Drawing.SystemColors.Control
        Me.cmdExcluiFat.Enabled = False
        Me.cmdExcluiFat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExcluiFat.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExcluiFat.Location = New System.Drawing.Point(352, 196)
        Me.cmdExcluiFat.Name = "cmdExcluiFat"
        Me.cmdExcluiFat.Size = New System.Drawing.Size(141, 22)
        Me.cmdExcluiFat.TabIndex = 11
        Me.cmdExcluiFat.Text = "Remove &Fator"
        Me.cmdExcluiFat.UseVisualStyleBackColor = False
        '
        'txDescrGrau
        '
        Me.txDescrGrau.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txDescrGrau.Location = New System.Drawing.Point(12, 138)
        Me.txDescrGrau.Multiline = True
        Me.txDescrGrau.Name = "txDescrGrau"
        Me.txDescrGrau.ScrollBars = CType(2, VBLibrary.VBRUN.ScrollBarConstants)
        Me.txDescrGrau.Size = New System.Drawing.Size(481, 53)
        Me.txDescrGrau.TabIndex = 12
        '
        'CRTBAR1
        '
        Me.CRTBAR1.Align = CType(1, VBLibrary.VBRUN.AlignConstants)
        Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
        Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
        Me.CRTBAR1.Name = "CRTBAR1"
        Me.CRTBAR1.Size = New System.Drawing.Size(524, 39)
        Me.CRTBAR1.TabIndex = 21
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.BackStyle = CType(0, VBLibrary.VB6BackStyleConstants)
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(17, 99)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Identificação"
        '
        'Label4
        '
        Me.Label4.Appearance = CType(0, VBLibrary.VB6AppearanceConstants)
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Window
        Me.Label4.BackStyle = CType(0, VBLibrary.VB6BackStyleConstants)
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label4.Location = New System.Drawing.Point(55, 127)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(30, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Data"
        '
        'f76SelecaoNovo
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BorderStyle = CType(1, VBLibrary.VBRUN.FormBorderStyleConstants)
        Me.ClientSize = New System.Drawing.Size(524, 537)
        Me.Controls.Add(Me.CRTBAR1)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.FrameCriterios)
        Me.Controls.Add(Me.cmdVerifica)
        Me.Controls.Add(Me.cmdExecuta)
        Me.Controls.Add(Me.txCdIdent)
        Me.Controls.Add(Me.txDescr)
        Me.Controls.Add(Me.cmdPlist_000)
        Me.Controls.Add(Me.txeDataIdent)
        Me.Controls.Add(Me.PL1)
        Me.Controls.Add(Me.SSTab1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label4)
        Me.HelpContextID = 50201000
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(0, -3)
        Me.MaxButton = False
        Me.MDIChild = True
        Me.Name = "f76SelecaoNovo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Seleção"
        Me.FrameCriterios.ResumeLayout(False)
        Me.FrameCriterios.PerformLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Picture1.ResumeLayout(False)
        Me.Picture1.PerformLayout()
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SSTab1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SSTab1.ResumeLayout(False)
        Me.SSTab1_TabPage0.ResumeLayout(False)
        Me.SSTab1_TabPage0.PerformLayout()
        CType(Me.grAtr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SSTab1_TabPage1.ResumeLayout(False)
        Me.SSTab1_TabPage1.PerformLayout()
        CType(Me.grFat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
