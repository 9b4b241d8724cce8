<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f76EDFichaTabulacao
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponents()
	End Sub
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub InitializeComponents()
		Me.ObjectIsInitializing = True
		InitializeComponent()
		Me.opRes = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {Me.opRes_001, Me.opRes_002, Me.opRes_000})
		Me.optOpc = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {Me.optOpc_002, Me.optOpc_001, Me.optOpc_000})
		Me.cmdPLst = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {Me.cmdPLst_000, Me.cmdPLst_001})
		Me.ObjectIsInitializing = False
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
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
    Public opRes As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public optOpc As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public cmdPLst As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
    Public WithEvents Frame4 As VBLibrary.VB6Frame
    Public WithEvents opRes_001 As VBLibrary.VB6OptionButton
    Public WithEvents opRes_002 As VBLibrary.VB6OptionButton
    Public WithEvents opRes_000 As VBLibrary.VB6OptionButton
    Public WithEvents Frame2 As VBLibrary.VB6Frame
    Public WithEvents txNomeLotacao As VBLibrary.VB6TextBox
    Public WithEvents optOpc_002 As VBLibrary.VB6OptionButton
    Public WithEvents cbFilial As VBLibrary.VB6ComboBox
    Public WithEvents optOpc_001 As VBLibrary.VB6OptionButton
    Public WithEvents optOpc_000 As VBLibrary.VB6OptionButton
    Public WithEvents cmdPLst_000 As VBLibrary.VB6CommandButton
    Public WithEvents Frame3 As VBLibrary.VB6Frame
    Public WithEvents lstTpPes As VBLibrary.VB6CheckedListBox
    Public WithEvents cmdSelTodos As VBLibrary.VB6CommandButton
    Public WithEvents cmdDesmTodos As VBLibrary.VB6CommandButton
    Public WithEvents cmdPLst_001 As VBLibrary.VB6CommandButton
    Public WithEvents txCodFicha As VBLibrary.VB6TextBox
    Public WithEvents frEdicaoTxL As VBLibrary.VB6Frame
    Public WithEvents txValorL As VBLibrary.VB6TextBox
    Public WithEvents Picture1 As VBLibrary.VB6PictureBox
    Public WithEvents lblTitulo As VBLibrary.VB6Label
    Public WithEvents Label12 As VBLibrary.VB6Label
    Public WithEvents Frame1 As VBLibrary.VB6Frame
    Public WithEvents txeDtInicio As VBLibrary.VB6MaskEdBox
    Public WithEvents txeDtFim As VBLibrary.VB6MaskEdBox
    Public WithEvents Label4 As VBLibrary.VB6Label
    Public WithEvents Label1 As VBLibrary.VB6Label
    Public WithEvents TVQuestoes As VBLibrary.VB6TreeView
    Public WithEvents cmdTabula As VBLibrary.VB6CommandButton
    Public WithEvents PL1 As CRPLst80.PL
    Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
    Public WithEvents CRMATR1 As CRSelMat80.CRMATR
    Public WithEvents lblFicha As VBLibrary.VB6Label
    Public WithEvents Label5 As VBLibrary.VB6Label
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f76EDFichaTabulacao))
		Me.Frame4 = New VBLibrary.VB6Frame()
		Me.opRes_001 = New VBLibrary.VB6OptionButton()
		Me.opRes_002 = New VBLibrary.VB6OptionButton()
		Me.opRes_000 = New VBLibrary.VB6OptionButton()
		Me.Frame2 = New VBLibrary.VB6Frame()
		Me.txNomeLotacao = New VBLibrary.VB6TextBox()
		Me.optOpc_002 = New VBLibrary.VB6OptionButton()
		Me.cbFilial = New VBLibrary.VB6ComboBox()
		Me.optOpc_001 = New VBLibrary.VB6OptionButton()
		Me.optOpc_000 = New VBLibrary.VB6OptionButton()
		Me.cmdPLst_000 = New VBLibrary.VB6CommandButton()
		Me.Frame3 = New VBLibrary.VB6Frame()
		Me.lstTpPes = New VBLibrary.VB6CheckedListBox()
		Me.cmdSelTodos = New VBLibrary.VB6CommandButton()
		Me.cmdDesmTodos = New VBLibrary.VB6CommandButton()
		Me.cmdPLst_001 = New VBLibrary.VB6CommandButton()
		Me.txCodFicha = New VBLibrary.VB6TextBox()
		Me.frEdicaoTxL = New VBLibrary.VB6Frame()
		Me.txValorL = New VBLibrary.VB6TextBox()
		Me.Picture1 = New VBLibrary.VB6PictureBox()
		Me.lblTitulo = New VBLibrary.VB6Label()
		Me.Label12 = New VBLibrary.VB6Label()
		Me.Frame1 = New VBLibrary.VB6Frame()
		Me.txeDtInicio = New VBLibrary.VB6MaskEdBox()
		Me.txeDtFim = New VBLibrary.VB6MaskEdBox()
		Me.Label4 = New VBLibrary.VB6Label()
		Me.Label1 = New VBLibrary.VB6Label()
		Me.TVQuestoes = New VBLibrary.VB6TreeView()
		Me.cmdTabula = New VBLibrary.VB6CommandButton()
		Me.PL1 = New CRPLst80.PL()
		Me.CRTBAR1 = New CRToolBar80.CRTBAR()
		Me.CRMATR1 = New CRSelMat80.CRMATR()
		Me.lblFicha = New VBLibrary.VB6Label()
		Me.Label5 = New VBLibrary.VB6Label()
		Me.Frame4.SuspendLayout()
		Me.Frame2.SuspendLayout()
		Me.Frame3.SuspendLayout()
		Me.frEdicaoTxL.SuspendLayout()
		CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Picture1.SuspendLayout()
		Me.Frame1.SuspendLayout()
		CType(Me.PL1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.CRMATR1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'Frame4
		'
		Me.Frame4.BackColor = System.Drawing.SystemColors.Control
		Me.Frame4.Controls.Add(Me.opRes_001)
		Me.Frame4.Controls.Add(Me.opRes_002)
		Me.Frame4.Controls.Add(Me.opRes_000)
		Me.Frame4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame4.Location = New System.Drawing.Point(476, 276)
		Me.Frame4.Name = "Frame4"
		Me.Frame4.Size = New System.Drawing.Size(201, 49)
		Me.Frame4.TabIndex = 27
		Me.Frame4.TabStop = False
		Me.Frame4.Text = "Opções de Quebra"
		'
		'opRes_001
		'
		Me.opRes_001.BackColor = System.Drawing.SystemColors.Control
		Me.opRes_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opRes_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opRes_001.Location = New System.Drawing.Point(84, 20)
		Me.opRes_001.Name = "opRes_001"
		Me.opRes_001.Size = New System.Drawing.Size(47, 16)
		Me.opRes_001.TabIndex = 30
		Me.opRes_001.TabStop = True
		Me.opRes_001.Text = "Filial"
		Me.opRes_001.UseVisualStyleBackColor = False
		'
		'opRes_002
		'
		Me.opRes_002.BackColor = System.Drawing.SystemColors.Control
		Me.opRes_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opRes_002.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opRes_002.Location = New System.Drawing.Point(132, 20)
		Me.opRes_002.Name = "opRes_002"
		Me.opRes_002.Size = New System.Drawing.Size(66, 16)
		Me.opRes_002.TabIndex = 29
		Me.opRes_002.TabStop = True
		Me.opRes_002.Text = "Lotação"
		Me.opRes_002.UseVisualStyleBackColor = False
		'
		'opRes_000
		'
		Me.opRes_000.BackColor = System.Drawing.SystemColors.Control
		Me.opRes_000.Checked = True
		Me.opRes_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opRes_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opRes_000.Location = New System.Drawing.Point(8, 20)
		Me.opRes_000.Name = "opRes_000"
		Me.opRes_000.Size = New System.Drawing.Size(71, 16)
		Me.opRes_000.TabIndex = 28
		Me.opRes_000.TabStop = True
		Me.opRes_000.Text = "Empresa"
		Me.opRes_000.UseVisualStyleBackColor = False
		'
		'Frame2
		'
		Me.Frame2.BackColor = System.Drawing.SystemColors.Control
		Me.Frame2.Controls.Add(Me.txNomeLotacao)
		Me.Frame2.Controls.Add(Me.optOpc_002)
		Me.Frame2.Controls.Add(Me.cbFilial)
		Me.Frame2.Controls.Add(Me.optOpc_001)
		Me.Frame2.Controls.Add(Me.optOpc_000)
		Me.Frame2.Controls.Add(Me.cmdPLst_000)
		Me.Frame2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame2.Location = New System.Drawing.Point(696, 84)
		Me.Frame2.Name = "Frame2"
		Me.Frame2.Size = New System.Drawing.Size(257, 145)
		Me.Frame2.TabIndex = 20
		Me.Frame2.TabStop = False
		Me.Frame2.Text = "Opções de Emissão"
		'
		'txNomeLotacao
		'
		Me.txNomeLotacao.Enabled = False
		Me.txNomeLotacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txNomeLotacao.Location = New System.Drawing.Point(28, 100)
		Me.txNomeLotacao.Name = "txNomeLotacao"
		Me.txNomeLotacao.Size = New System.Drawing.Size(195, 20)
		Me.txNomeLotacao.TabIndex = 26
		'
		'optOpc_002
		'
		Me.optOpc_002.BackColor = System.Drawing.SystemColors.Control
		Me.optOpc_002.Enabled = False
		Me.optOpc_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optOpc_002.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optOpc_002.Location = New System.Drawing.Point(12, 83)
		Me.optOpc_002.Name = "optOpc_002"
		Me.optOpc_002.Size = New System.Drawing.Size(117, 16)
		Me.optOpc_002.TabIndex = 25
		Me.optOpc_002.TabStop = True
		Me.optOpc_002.Text = "Lotação Específica"
		Me.optOpc_002.UseVisualStyleBackColor = False
		'
		'cbFilial
		'
		Me.cbFilial.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cbFilial.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.cbFilial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cbFilial.Location = New System.Drawing.Point(28, 58)
		Me.cbFilial.Name = "cbFilial"
		Me.cbFilial.Size = New System.Drawing.Size(222, 21)
		Me.cbFilial.Style = VBLibrary.VBRUN.ComboBoxConstants.vbComboDropdownList
		Me.cbFilial.TabIndex = 24
		'
		'optOpc_001
		'
		Me.optOpc_001.BackColor = System.Drawing.SystemColors.Control
		Me.optOpc_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optOpc_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optOpc_001.Location = New System.Drawing.Point(12, 39)
		Me.optOpc_001.Name = "optOpc_001"
		Me.optOpc_001.Size = New System.Drawing.Size(105, 16)
		Me.optOpc_001.TabIndex = 23
		Me.optOpc_001.TabStop = True
		Me.optOpc_001.Text = "Filial Específica"
		Me.optOpc_001.UseVisualStyleBackColor = False
		'
		'optOpc_000
		'
		Me.optOpc_000.BackColor = System.Drawing.SystemColors.Control
		Me.optOpc_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optOpc_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optOpc_000.Location = New System.Drawing.Point(12, 19)
		Me.optOpc_000.Name = "optOpc_000"
		Me.optOpc_000.Size = New System.Drawing.Size(69, 17)
		Me.optOpc_000.TabIndex = 22
		Me.optOpc_000.TabStop = True
		Me.optOpc_000.Text = "Empresa"
		Me.optOpc_000.UseVisualStyleBackColor = False
		'
		'cmdPLst_000
		'
		Me.cmdPLst_000.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPLst_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPLst_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPLst_000.Location = New System.Drawing.Point(227, 99)
		Me.cmdPLst_000.Name = "cmdPLst_000"
		Me.cmdPLst_000.Picture = CType(resources.GetObject("cmdPLst_000.Picture"), System.Drawing.Image)
		Me.cmdPLst_000.Size = New System.Drawing.Size(24, 22)
		Me.cmdPLst_000.TabIndex = 21
		Me.cmdPLst_000.Text = "..."
		Me.cmdPLst_000.UseVisualStyleBackColor = False
		'
		'Frame3
		'
		Me.Frame3.BackColor = System.Drawing.SystemColors.Control
		Me.Frame3.Controls.Add(Me.lstTpPes)
		Me.Frame3.Controls.Add(Me.cmdSelTodos)
		Me.Frame3.Controls.Add(Me.cmdDesmTodos)
		Me.Frame3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame3.Location = New System.Drawing.Point(476, 84)
		Me.Frame3.Name = "Frame3"
		Me.Frame3.Size = New System.Drawing.Size(217, 145)
		Me.Frame3.TabIndex = 16
		Me.Frame3.TabStop = False
		Me.Frame3.Text = "Seleção de Tipos de Pessoa"
		'
		'lstTpPes
		'
		Me.lstTpPes.CheckOnClick = True
		Me.lstTpPes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lstTpPes.Location = New System.Drawing.Point(8, 20)
		Me.lstTpPes.Name = "lstTpPes"
		Me.lstTpPes.Size = New System.Drawing.Size(197, 79)
		Me.lstTpPes.Sorted = True
		Me.lstTpPes.TabIndex = 19
		'
		'cmdSelTodos
		'
		Me.cmdSelTodos.BackColor = System.Drawing.SystemColors.Control
		Me.cmdSelTodos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdSelTodos.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdSelTodos.Location = New System.Drawing.Point(8, 112)
		Me.cmdSelTodos.Name = "cmdSelTodos"
		Me.cmdSelTodos.Size = New System.Drawing.Size(97, 22)
		Me.cmdSelTodos.TabIndex = 18
		Me.cmdSelTodos.Text = "&Seleciona Todos"
		Me.cmdSelTodos.UseVisualStyleBackColor = False
		'
		'cmdDesmTodos
		'
		Me.cmdDesmTodos.BackColor = System.Drawing.SystemColors.Control
		Me.cmdDesmTodos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdDesmTodos.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdDesmTodos.Location = New System.Drawing.Point(108, 112)
		Me.cmdDesmTodos.Name = "cmdDesmTodos"
		Me.cmdDesmTodos.Size = New System.Drawing.Size(98, 22)
		Me.cmdDesmTodos.TabIndex = 17
		Me.cmdDesmTodos.Text = "&Desmarca Todos"
		Me.cmdDesmTodos.UseVisualStyleBackColor = False
		'
		'cmdPLst_001
		'
		Me.cmdPLst_001.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPLst_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPLst_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPLst_001.Location = New System.Drawing.Point(649, 240)
		Me.cmdPLst_001.Name = "cmdPLst_001"
		Me.cmdPLst_001.Picture = CType(resources.GetObject("cmdPLst_001.Picture"), System.Drawing.Image)
		Me.cmdPLst_001.Size = New System.Drawing.Size(24, 22)
		Me.cmdPLst_001.TabIndex = 13
		Me.cmdPLst_001.TabStop = False
		Me.cmdPLst_001.Text = "..."
		Me.cmdPLst_001.UseVisualStyleBackColor = False
		'
		'txCodFicha
		'
		Me.txCodFicha.Enabled = False
		Me.txCodFicha.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCodFicha.Location = New System.Drawing.Point(577, 241)
		Me.txCodFicha.MaxLength = 8
		Me.txCodFicha.Name = "txCodFicha"
		Me.txCodFicha.Size = New System.Drawing.Size(69, 20)
		Me.txCodFicha.TabIndex = 12
		'
		'frEdicaoTxL
		'
		Me.frEdicaoTxL.BackColor = System.Drawing.SystemColors.Control
		Me.frEdicaoTxL.Controls.Add(Me.txValorL)
		Me.frEdicaoTxL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.frEdicaoTxL.ForeColor = System.Drawing.SystemColors.ControlText
		Me.frEdicaoTxL.Location = New System.Drawing.Point(4, 436)
		Me.frEdicaoTxL.Name = "frEdicaoTxL"
		Me.frEdicaoTxL.Size = New System.Drawing.Size(949, 113)
		Me.frEdicaoTxL.TabIndex = 10
		Me.frEdicaoTxL.TabStop = False
		Me.frEdicaoTxL.Text = "Respostas Textuais"
		'
		'txValorL
		'
		Me.txValorL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txValorL.Location = New System.Drawing.Point(12, 20)
		Me.txValorL.MaxLength = 1400
		Me.txValorL.Multiline = True
		Me.txValorL.Name = "txValorL"
		Me.txValorL.ScrollBars = VBLibrary.VBRUN.ScrollBarConstants.vbVertical
		Me.txValorL.Size = New System.Drawing.Size(925, 81)
		Me.txValorL.TabIndex = 11
		'
		'Picture1
		'
		Me.Picture1.BackColor = System.Drawing.Color.White
		Me.Picture1.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
		Me.Picture1.Controls.Add(Me.lblTitulo)
		Me.Picture1.Controls.Add(Me.Label12)
		Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
		Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture1.Location = New System.Drawing.Point(0, 0)
		Me.Picture1.Name = "Picture1"
		Me.Picture1.Size = New System.Drawing.Size(961, 45)
		Me.Picture1.TabIndex = 7
		'
		'lblTitulo
		'
		Me.lblTitulo.AutoSize = True
		Me.lblTitulo.BackColor = System.Drawing.SystemColors.Control
		Me.lblTitulo.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.lblTitulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTitulo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblTitulo.Location = New System.Drawing.Point(12, 4)
		Me.lblTitulo.Name = "lblTitulo"
		Me.lblTitulo.Size = New System.Drawing.Size(162, 13)
		Me.lblTitulo.TabIndex = 9
		Me.lblTitulo.Text = "Tabulação dos Resultados."
		'
		'Label12
		'
		Me.Label12.AutoSize = True
		Me.Label12.BackColor = System.Drawing.SystemColors.Control
		Me.Label12.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label12.Location = New System.Drawing.Point(16, 24)
		Me.Label12.Name = "Label12"
		Me.Label12.Size = New System.Drawing.Size(319, 13)
		Me.Label12.TabIndex = 8
		Me.Label12.Text = "Executa a tabulação das Fichas das Entrevistas de Desligamento."
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me.txeDtInicio)
		Me.Frame1.Controls.Add(Me.txeDtFim)
		Me.Frame1.Controls.Add(Me.Label4)
		Me.Frame1.Controls.Add(Me.Label1)
		Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(680, 276)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.Size = New System.Drawing.Size(273, 49)
		Me.Frame1.TabIndex = 4
		Me.Frame1.TabStop = False
		Me.Frame1.Text = "Intervalo de Datas de Rescisão"
		'
		'txeDtInicio
		'
		Me.txeDtInicio.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txeDtInicio.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txeDtInicio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txeDtInicio.HidePromptOnLeave = True
		Me.txeDtInicio.Location = New System.Drawing.Point(49, 19)
		Me.txeDtInicio.Mask = "##/##/####"
		Me.txeDtInicio.Name = "txeDtInicio"
		Me.txeDtInicio.ResetOnPrompt = False
		Me.txeDtInicio.ResetOnSpace = False
		Me.txeDtInicio.Size = New System.Drawing.Size(81, 20)
		Me.txeDtInicio.TabIndex = 0
		Me.txeDtInicio.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
		'
		'txeDtFim
		'
		Me.txeDtFim.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txeDtFim.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txeDtFim.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txeDtFim.HidePromptOnLeave = True
		Me.txeDtFim.Location = New System.Drawing.Point(184, 19)
		Me.txeDtFim.Mask = "##/##/####"
		Me.txeDtFim.Name = "txeDtFim"
		Me.txeDtFim.ResetOnPrompt = False
		Me.txeDtFim.ResetOnSpace = False
		Me.txeDtFim.Size = New System.Drawing.Size(81, 20)
		Me.txeDtFim.TabIndex = 1
		Me.txeDtFim.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
		'
		'Label4
		'
		Me.Label4.AutoSize = True
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(135, 22)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(45, 13)
		Me.Label4.TabIndex = 6
		Me.Label4.Text = "Término"
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(11, 22)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(34, 13)
		Me.Label1.TabIndex = 5
		Me.Label1.Text = "Início"
		'
		'TVQuestoes
		'
		Me.TVQuestoes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TVQuestoes.Indent = 38
		Me.TVQuestoes.LabelEdit = VBLibrary.MSComctlLib.LabelEditConstants.tvwAutomatic
		Me.TVQuestoes.Location = New System.Drawing.Point(8, 84)
		Me.TVQuestoes.Name = "TVQuestoes"
		Me.TVQuestoes.ShowRootLines = False
		Me.TVQuestoes.Size = New System.Drawing.Size(461, 349)
		Me.TVQuestoes.TabIndex = 3
		'
		'cmdTabula
		'
		Me.cmdTabula.BackColor = System.Drawing.SystemColors.Control
		Me.cmdTabula.Enabled = False
		Me.cmdTabula.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdTabula.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdTabula.Location = New System.Drawing.Point(818, 408)
		Me.cmdTabula.Name = "cmdTabula"
		Me.cmdTabula.Size = New System.Drawing.Size(137, 22)
		Me.cmdTabula.TabIndex = 2
		Me.cmdTabula.Text = "&Tabula"
		Me.cmdTabula.UseVisualStyleBackColor = False
		'
		'PL1
		'
		Me.PL1.BackColor = System.Drawing.SystemColors.Control
		Me.PL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PL1.InvisibleAtRuntime = True
		Me.PL1.KeyPreview = True
		Me.PL1.Location = New System.Drawing.Point(480, 168)
		Me.PL1.Name = "PL1"
		Me.PL1.Size = New System.Drawing.Size(22, 22)
		Me.PL1.TabIndex = 28
		'
		'CRTBAR1
		'
		Me.CRTBAR1.Align = VBLibrary.VBRUN.AlignConstants.vbAlignTop
		Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
		Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
		Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CRTBAR1.Location = New System.Drawing.Point(0, 45)
		Me.CRTBAR1.Name = "CRTBAR1"
		Me.CRTBAR1.Size = New System.Drawing.Size(961, 39)
		Me.CRTBAR1.TabIndex = 31
		'
		'CRMATR1
		'
		Me.CRMATR1.BackColor = System.Drawing.SystemColors.Control
		Me.CRMATR1.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.CRMATR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CRMATR1.Location = New System.Drawing.Point(471, 328)
		Me.CRMATR1.MaximumSize = New System.Drawing.Size(694, 98)
		Me.CRMATR1.MinimumSize = New System.Drawing.Size(414, 76)
		Me.CRMATR1.Name = "CRMATR1"
		Me.CRMATR1.ScaleMode = VBLibrary.VBRUN.ScaleModeConstants.vbPixels
		Me.CRMATR1.Size = New System.Drawing.Size(483, 76)
		Me.CRMATR1.TabIndex = 32
		'
		'lblFicha
		'
		Me.lblFicha.BackColor = System.Drawing.SystemColors.Control
		Me.lblFicha.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.lblFicha.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblFicha.ForeColor = System.Drawing.Color.Blue
		Me.lblFicha.Location = New System.Drawing.Point(677, 244)
		Me.lblFicha.Name = "lblFicha"
		Me.lblFicha.Size = New System.Drawing.Size(277, 13)
		Me.lblFicha.TabIndex = 15
		Me.lblFicha.Text = "Ficha"
		'
		'Label5
		'
		Me.Label5.AutoSize = True
		Me.Label5.BackColor = System.Drawing.SystemColors.Control
		Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(476, 244)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(98, 13)
		Me.Label5.TabIndex = 14
		Me.Label5.Text = "Ficha de Entrevista"
		'
		'f76EDFichaTabulacao
		'
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
		Me.AutoSize = True
		Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
		Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
		Me.ClientSize = New System.Drawing.Size(961, 553)
		Me.Controls.Add(Me.CRTBAR1)
		Me.Controls.Add(Me.Picture1)
		Me.Controls.Add(Me.Frame4)
		Me.Controls.Add(Me.Frame2)
		Me.Controls.Add(Me.Frame3)
		Me.Controls.Add(Me.cmdPLst_001)
		Me.Controls.Add(Me.txCodFicha)
		Me.Controls.Add(Me.frEdicaoTxL)
		Me.Controls.Add(Me.Frame1)
		Me.Controls.Add(Me.TVQuestoes)
		Me.Controls.Add(Me.cmdTabula)
		Me.Controls.Add(Me.PL1)
		Me.Controls.Add(Me.CRMATR1)
		Me.Controls.Add(Me.lblFicha)
		Me.Controls.Add(Me.Label5)
		Me.HelpContextID = 50220000
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(0, -3)
		Me.MaxButton = False
		Me.MDIChild = True
		Me.MinButton = False
		Me.MinimizeBox = False
		Me.Name = "f76EDFichaTabulacao"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Tabulação das Entrevistas de Desligamento"
		Me.Frame4.ResumeLayout(False)
		Me.Frame2.ResumeLayout(False)
		Me.Frame2.PerformLayout()
		Me.Frame3.ResumeLayout(False)
		Me.frEdicaoTxL.ResumeLayout(False)
		Me.frEdicaoTxL.PerformLayout()
		CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Picture1.ResumeLayout(False)
		Me.Picture1.PerformLayout()
		Me.Frame1.ResumeLayout(False)
		Me.Frame1.PerformLayout()
		CType(Me.PL1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.CRMATR1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region 
End Class
