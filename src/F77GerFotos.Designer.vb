Imports VB6 = VBLibrary
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F77GerFotos
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponents()
		AddHandler MyBase.Load, AddressOf Form_Load
	End Sub
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub InitializeComponents()
		MyBase.ObjectIsInitializing = True
		InitializeComponent()
		opOrdem = New VB6.VB6ControlArray(Of VB6.VB6OptionButton)(New VB6.VB6OptionButton() {opOrdem_001, opOrdem_000})
		cmdPList = New VB6.VB6ControlArray(Of VB6.VB6CommandButton)(New VB6.VB6CommandButton() {cmdPList_000})
		MyBase.ObjectIsInitializing = False
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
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
	Public opOrdem As VB6.VB6ControlArray(Of VB6.VB6OptionButton)
	Public cmdPList As VB6.VB6ControlArray(Of VB6.VB6CommandButton)
    Public WithEvents cmdInicialFiltros As VB6.VB6CommandButton
    Public WithEvents cmdReprocessaSelec As VB6.VB6CommandButton
    Public WithEvents Grid1 As VB6.VB6MSFlexGrid
    Public WithEvents CMDialog1_old As VB6.VB6CommonDialog
	Public WithEvents fCadastroF As VB6.VB6Frame
    Public WithEvents cmdSalvaImg As VB6.VB6CommandButton
    Public WithEvents picFtJpg As VB6.VB6PictureBox
    Public WithEvents cmdRemoveFoto As VB6.VB6CommandButton
    Public WithEvents cmdCapta As VB6.VB6CommandButton
    Public WithEvents cmdAdiciona As VB6.VB6CommandButton
    Public WithEvents picNOk As VB6.VB6PictureBox
    Public WithEvents picOk As VB6.VB6PictureBox
	Public WithEvents Picture1 As VB6.VB6PictureBox
	Public WithEvents Label29 As VB6.VB6Label
	Public WithEvents Label28 As VB6.VB6Label
	Public WithEvents Frame2 As VB6.VB6Frame
	Public WithEvents opOrdem_001 As VB6.VB6OptionButton
	Public WithEvents opOrdem_000 As VB6.VB6OptionButton
	Public WithEvents SSTab2 As VB6.VB6SSTab
	Public WithEvents SSTab2_TabPage0 As System.Windows.Forms.TabPage
	Public WithEvents chkDesligados As VB6.VB6CheckBox
	Public WithEvents cbCond As VB6.VB6ComboBox
	Public WithEvents txTpContr As VB6.VB6TextBox
	Public WithEvents cmdPList_000 As VB6.VB6CommandButton
	Public WithEvents cbTpPes As VB6.VB6ComboBox
	Public WithEvents cbFilial As VB6.VB6ComboBox
	Public WithEvents cbCondRS As VB6.VB6ComboBox
	Public WithEvents txeDataAdmissao As VB6.VB6MaskEdBox
	Public WithEvents txeDataRescisao As VB6.VB6MaskEdBox
	Public WithEvents Label13 As VB6.VB6Label
	Public WithEvents Label11 As VB6.VB6Label
	Public WithEvents Label6 As VB6.VB6Label
	Public WithEvents Label1 As VB6.VB6Label
	Public WithEvents Label27 As VB6.VB6Label
	Public WithEvents SSTab2_TabPage1 As System.Windows.Forms.TabPage
	Public WithEvents cmdDesmLotacTodos As VB6.VB6CommandButton
	Public WithEvents cmdSelLotacTodos As VB6.VB6CommandButton
	Public WithEvents lstLotac As VB6.VB6CheckedListBox
	Public WithEvents SSTab2_TabPage2 As System.Windows.Forms.TabPage
	Public WithEvents cmdDesmCrgTodos As VB6.VB6CommandButton
	Public WithEvents cmdSelCrgTodos As VB6.VB6CommandButton
	Public WithEvents lstCargo As VB6.VB6CheckedListBox
	Public WithEvents SSTab2_TabPage3 As System.Windows.Forms.TabPage
	Public WithEvents frMatric As VB6.VB6FrameNoBorder
	Public WithEvents CRMATR1 As CRSelMat80.CRMATR
	Public WithEvents Label3 As VB6.VB6Label
    Public WithEvents PL1 As CRPLst80.PL
    Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
	Public WithEvents GridR As VB6.VB6MSFlexGrid
	Public WithEvents picIMG As VB6.VB6Image
	'Note: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F77GerFotos))
        Me.cmdInicialFiltros = New VB6.VB6CommandButton()
        Me.cmdReprocessaSelec = New VB6.VB6CommandButton()
        Me.Grid1 = New VB6.VB6MSFlexGrid()
        Me.CMDialog1_old = New VB6.VB6CommonDialog()
        Me.fCadastroF = New VB6.VB6Frame()
        Me.cmdSalvaImg = New VB6.VB6CommandButton()
        Me.picFtJpg = New VB6.VB6PictureBox()
        Me.cmdRemoveFoto = New VB6.VB6CommandButton()
        Me.cmdCapta = New VB6.VB6CommandButton()
        Me.cmdAdiciona = New VB6.VB6CommandButton()
        Me.picNOk = New VB6.VB6PictureBox()
        Me.picOk = New VB6.VB6PictureBox()
        Me.Picture1 = New VB6.VB6PictureBox()
        Me.Label29 = New VB6.VB6Label()
        Me.Label28 = New VB6.VB6Label()
        Me.Frame2 = New VB6.VB6Frame()
        Me.opOrdem_001 = New VB6.VB6OptionButton()
        Me.opOrdem_000 = New VB6.VB6OptionButton()
        Me.SSTab2 = New VB6.VB6SSTab()
        Me.SSTab2_TabPage0 = New System.Windows.Forms.TabPage()
        Me.chkDesligados = New VB6.VB6CheckBox()
        Me.cbCond = New VB6.VB6ComboBox()
        Me.txTpContr = New VB6.VB6TextBox()
        Me.cmdPList_000 = New VB6.VB6CommandButton()
        Me.cbTpPes = New VB6.VB6ComboBox()
        Me.cbFilial = New VB6.VB6ComboBox()
        Me.cbCondRS = New VB6.VB6ComboBox()
        Me.txeDataAdmissao = New VB6.VB6MaskEdBox()
        Me.txeDataRescisao = New VB6.VB6MaskEdBox()
        Me.Label13 = New VB6.VB6Label()
        Me.Label11 = New VB6.VB6Label()
        Me.Label6 = New VB6.VB6Label()
        Me.Label1 = New VB6.VB6Label()
        Me.Label27 = New VB6.VB6Label()
        Me.SSTab2_TabPage1 = New System.Windows.Forms.TabPage()
        Me.cmdDesmLotacTodos = New VB6.VB6CommandButton()
        Me.cmdSelLotacTodos = New VB6.VB6CommandButton()
        Me.lstLotac = New VB6.VB6CheckedListBox()
        Me.SSTab2_TabPage2 = New System.Windows.Forms.TabPage()
        Me.cmdDesmCrgTodos = New VB6.VB6CommandButton()
        Me.cmdSelCrgTodos = New VB6.VB6CommandButton()
        Me.lstCargo = New VB6.VB6CheckedListBox()
        Me.SSTab2_TabPage3 = New System.Windows.Forms.TabPage()
        Me.frMatric = New VB6.VB6FrameNoBorder()
        Me.CRMATR1 = New CRSelMat80.CRMATR()
        Me.Label3 = New VB6.VB6Label()
        Me.PL1 = New CRPLst80.PL()
        Me.CRTBAR1 = New CRToolBar80.CRTBAR()
        Me.GridR = New VB6.VB6MSFlexGrid()
        Me.picIMG = New VB6.VB6Image()
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fCadastroF.SuspendLayout()
        CType(Me.picFtJpg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picNOk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picOk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Picture1.SuspendLayout()
        Me.Frame2.SuspendLayout()
        CType(Me.SSTab2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SSTab2.SuspendLayout()
        Me.SSTab2_TabPage0.SuspendLayout()
        Me.SSTab2_TabPage1.SuspendLayout()
        Me.SSTab2_TabPage2.SuspendLayout()
        Me.SSTab2_TabPage3.SuspendLayout()
        Me.frMatric.SuspendLayout()
        CType(Me.CRMATR1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picIMG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdInicialFiltros
        '
        Me.cmdInicialFiltros.BackColor = System.Drawing.SystemColors.Control
        Me.cmdInicialFiltros.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdInicialFiltros.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdInicialFiltros.Location = New System.Drawing.Point(754, 299)
        Me.cmdInicialFiltros.Name = "cmdInicialFiltros"
        Me.cmdInicialFiltros.Size = New System.Drawing.Size(99, 21)
        Me.cmdInicialFiltros.TabIndex = 39
        Me.cmdInicialFiltros.Text = "Inicializa Filtros"
        Me.cmdInicialFiltros.UseVisualStyleBackColor = False
        '
        'cmdReprocessaSelec
        '
        Me.cmdReprocessaSelec.BackColor = System.Drawing.SystemColors.Control
        Me.cmdReprocessaSelec.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdReprocessaSelec.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdReprocessaSelec.Location = New System.Drawing.Point(655, 299)
        Me.cmdReprocessaSelec.Name = "cmdReprocessaSelec"
        Me.cmdReprocessaSelec.Size = New System.Drawing.Size(94, 21)
        Me.cmdReprocessaSelec.TabIndex = 38
        Me.cmdReprocessaSelec.Text = "Executa"
        Me.cmdReprocessaSelec.UseVisualStyleBackColor = False
        '
        'Grid1
        '
        Me.Grid1.AllowBigSelection = False
        Me.Grid1.Appearance = VB6.MSFlexGridLib.AppearanceSettings.flexFlat
        Me.Grid1.BackColorBkg = System.Drawing.Color.Empty
        Me.Grid1.BackColorFixed = System.Drawing.Color.Empty
        Me.Grid1.BackColorSel = System.Drawing.Color.Empty
        Me.Grid1.BorderStyle = VB6.MSFlexGridLib.BorderStyleSettings.flexBorderNone
        Me.Grid1.FixedCols = 0
        Me.Grid1.FocusRect = VB6.MSFlexGridLib.FocusRectSettings.flexFocusNone
        Me.Grid1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Grid1.ForeColorFixed = System.Drawing.Color.Empty
        Me.Grid1.ForeColorSel = System.Drawing.Color.Empty
        Me.Grid1.FormatString = Nothing
        Me.Grid1.GridColor = System.Drawing.Color.Empty
        Me.Grid1.GridColorFixed = System.Drawing.Color.Empty
        Me.Grid1.GridLines = VB6.MSFlexGridLib.GridLineSettings.flexGridNone
        Me.Grid1.GridLinesFixed = VB6.MSFlexGridLib.GridLineSettings.flexGridNone
        Me.Grid1.GridLineWidth = CType(0, Short)
        Me.Grid1.HighLight = VB6.MSFlexGridLib.HighLightSettings.flexHighlightNever
        Me.Grid1.Location = New System.Drawing.Point(8, 136)
        Me.Grid1.Name = "Grid1"
        Me.Grid1.Redraw = False
        Me.Grid1.SelectionMode = VB6.MSFlexGridLib.SelectionModeSettings.flexSelectionByRow
        Me.Grid1.Size = New System.Drawing.Size(345, 449)
        Me.Grid1.TabIndex = 31
        '
        'CMDialog1_old
        '
        Me.CMDialog1_old.ColorDialog = Nothing
        Me.CMDialog1_old.FontDialog = Nothing
        Me.CMDialog1_old.FontSize = 8.0!
        Me.CMDialog1_old.Name = "CMDialog1"
        Me.CMDialog1_old.Name6 = "CMDialog1"
        Me.CMDialog1_old.OpenFileDialog = Nothing
        Me.CMDialog1_old.ParentForm = Me
        Me.CMDialog1_old.PrintDialog = Nothing
        Me.CMDialog1_old.SaveFileDialog = Nothing
        '
        'fCadastroF
        '
        Me.fCadastroF.BackColor = System.Drawing.SystemColors.Control
        Me.fCadastroF.Controls.Add(Me.cmdSalvaImg)
        Me.fCadastroF.Controls.Add(Me.picFtJpg)
        Me.fCadastroF.Controls.Add(Me.cmdRemoveFoto)
        Me.fCadastroF.Controls.Add(Me.cmdCapta)
        Me.fCadastroF.Controls.Add(Me.cmdAdiciona)
        Me.fCadastroF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fCadastroF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fCadastroF.Location = New System.Drawing.Point(360, 317)
        Me.fCadastroF.Name = "fCadastroF"
        Me.fCadastroF.Size = New System.Drawing.Size(313, 269)
        Me.fCadastroF.TabIndex = 34
        Me.fCadastroF.TabStop = False
        Me.fCadastroF.Text = "Visualizador de Fotos"
        '
        'cmdSalvaImg
        '
        Me.cmdSalvaImg.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSalvaImg.Enabled = False
        Me.cmdSalvaImg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSalvaImg.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSalvaImg.Location = New System.Drawing.Point(202, 96)
        Me.cmdSalvaImg.Name = "cmdSalvaImg"
        Me.cmdSalvaImg.Size = New System.Drawing.Size(106, 21)
        Me.cmdSalvaImg.TabIndex = 36
        Me.cmdSalvaImg.Text = "Salvar em Arquivo"
        Me.cmdSalvaImg.UseVisualStyleBackColor = False
        '
        'picFtJpg
        '
        Me.picFtJpg.AutoRedraw = True
        Me.picFtJpg.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.picFtJpg.BorderStyle = VB6.VB6BorderStyleConstants.vbFixedSingle
        Me.picFtJpg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picFtJpg.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picFtJpg.Location = New System.Drawing.Point(16, 24)
        Me.picFtJpg.Name = "picFtJpg"
        Me.picFtJpg.Size = New System.Drawing.Size(181, 225)
        Me.picFtJpg.TabIndex = 35
        '
        'cmdRemoveFoto
        '
        Me.cmdRemoveFoto.BackColor = System.Drawing.SystemColors.Control
        Me.cmdRemoveFoto.Enabled = False
        Me.cmdRemoveFoto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRemoveFoto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdRemoveFoto.Location = New System.Drawing.Point(202, 72)
        Me.cmdRemoveFoto.Name = "cmdRemoveFoto"
        Me.cmdRemoveFoto.Picture = CType(resources.GetObject("cmdRemoveFoto.Picture"), System.Drawing.Image)
        Me.cmdRemoveFoto.Size = New System.Drawing.Size(106, 21)
        Me.cmdRemoveFoto.TabIndex = 10
        Me.cmdRemoveFoto.Text = "Excluir"
        Me.cmdRemoveFoto.UseVisualStyleBackColor = False
        '
        'cmdCapta
        '
        Me.cmdCapta.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCapta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCapta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCapta.Location = New System.Drawing.Point(202, 24)
        Me.cmdCapta.Name = "cmdCapta"
        Me.cmdCapta.Picture = CType(resources.GetObject("cmdCapta.Picture"), System.Drawing.Image)
        Me.cmdCapta.Size = New System.Drawing.Size(106, 21)
        Me.cmdCapta.TabIndex = 8
        Me.cmdCapta.Text = "Webcam"
        Me.cmdCapta.UseVisualStyleBackColor = False
        '
        'cmdAdiciona
        '
        Me.cmdAdiciona.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAdiciona.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAdiciona.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAdiciona.Location = New System.Drawing.Point(202, 48)
        Me.cmdAdiciona.Name = "cmdAdiciona"
        Me.cmdAdiciona.Picture = CType(resources.GetObject("cmdAdiciona.Picture"), System.Drawing.Image)
        Me.cmdAdiciona.Size = New System.Drawing.Size(106, 21)
        Me.cmdAdiciona.TabIndex = 9
        Me.cmdAdiciona.Text = "Arquivo"
        Me.cmdAdiciona.UseVisualStyleBackColor = False
        '
        'picNOk
        '
        Me.picNOk.Appearance = VB6.VB6AppearanceConstants.vbFlat
        Me.picNOk.BackColor = System.Drawing.SystemColors.Window
        Me.picNOk.BackgroundImage = CType(resources.GetObject("picNOk.BackgroundImage"), System.Drawing.Image)
        Me.picNOk.BorderStyle = VB6.VB6BorderStyleConstants.vbFixedSingle
        Me.picNOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picNOk.ForeColor = System.Drawing.SystemColors.WindowText
        Me.picNOk.Location = New System.Drawing.Point(792, 88)
        Me.picNOk.Name = "picNOk"
        Me.picNOk.ScaleHeight = 225.0!
        Me.picNOk.ScaleMode = VB6.VBRUN.ScaleModeConstants.vbUser
        Me.picNOk.ScaleWidth = 825.0!
        Me.picNOk.Size = New System.Drawing.Size(57, 17)
        Me.picNOk.TabIndex = 33
        Me.picNOk.Visible = False
        '
        'picOk
        '
        Me.picOk.Appearance = VB6.VB6AppearanceConstants.vbFlat
        Me.picOk.BackColor = System.Drawing.SystemColors.Window
        Me.picOk.BackgroundImage = CType(resources.GetObject("picOk.BackgroundImage"), System.Drawing.Image)
        Me.picOk.BorderStyle = VB6.VB6BorderStyleConstants.vbFixedSingle
        Me.picOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picOk.ForeColor = System.Drawing.SystemColors.WindowText
        Me.picOk.Location = New System.Drawing.Point(728, 88)
        Me.picOk.Name = "picOk"
        Me.picOk.ScaleHeight = 225.0!
        Me.picOk.ScaleMode = VB6.VBRUN.ScaleModeConstants.vbUser
        Me.picOk.ScaleWidth = 825.0!
        Me.picOk.Size = New System.Drawing.Size(57, 17)
        Me.picOk.TabIndex = 32
        Me.picOk.Visible = False
        '
        'Picture1
        '
        Me.Picture1.AutoRedraw = True
        Me.Picture1.AutoSize = True
        Me.Picture1.BackColor = System.Drawing.SystemColors.Window
        Me.Picture1.BorderStyle = VB6.VB6BorderStyleConstants.vbFixedSingle
        Me.Picture1.Controls.Add(Me.Label29)
        Me.Picture1.Controls.Add(Me.Label28)
        Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(0, 0)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(858, 49)
        Me.Picture1.TabIndex = 27
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.SystemColors.Control
        Me.Label29.BackStyle = VB6.VB6BackStyleConstants.vbTransparent
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label29.Location = New System.Drawing.Point(8, 4)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(110, 13)
        Me.Label29.TabIndex = 29
        Me.Label29.Text = "Cadastro de Fotos"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.SystemColors.Control
        Me.Label28.BackStyle = VB6.VB6BackStyleConstants.vbTransparent
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label28.Location = New System.Drawing.Point(24, 24)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(265, 13)
        Me.Label28.TabIndex = 28
        Me.Label28.Text = "Rotina de cadastramento das fotos dos colaboradores."
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.opOrdem_001)
        Me.Frame2.Controls.Add(Me.opOrdem_000)
        Me.Frame2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(8, 92)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(345, 37)
        Me.Frame2.TabIndex = 24
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Ordem de Exibição"
        '
        'opOrdem_001
        '
        Me.opOrdem_001.BackColor = System.Drawing.SystemColors.Control
        Me.opOrdem_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opOrdem_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opOrdem_001.Location = New System.Drawing.Point(208, 16)
        Me.opOrdem_001.Name = "opOrdem_001"
        Me.opOrdem_001.Size = New System.Drawing.Size(115, 17)
        Me.opOrdem_001.TabIndex = 26
        Me.opOrdem_001.TabStop = True
        Me.opOrdem_001.Text = "Matrícula"
        Me.opOrdem_001.UseVisualStyleBackColor = False
        '
        'opOrdem_000
        '
        Me.opOrdem_000.BackColor = System.Drawing.SystemColors.Control
        Me.opOrdem_000.Checked = True
        Me.opOrdem_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opOrdem_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opOrdem_000.Location = New System.Drawing.Point(36, 16)
        Me.opOrdem_000.Name = "opOrdem_000"
        Me.opOrdem_000.Size = New System.Drawing.Size(92, 17)
        Me.opOrdem_000.TabIndex = 25
        Me.opOrdem_000.TabStop = True
        Me.opOrdem_000.Text = "Alfabética"
        Me.opOrdem_000.UseVisualStyleBackColor = False
        '
        'SSTab2
        '
        Me.SSTab2.Controls.Add(Me.SSTab2_TabPage0)
        Me.SSTab2.Controls.Add(Me.SSTab2_TabPage1)
        Me.SSTab2.Controls.Add(Me.SSTab2_TabPage2)
        Me.SSTab2.Controls.Add(Me.SSTab2_TabPage3)
        Me.SSTab2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab2.ItemSize = New System.Drawing.Size(62, 20)
        Me.SSTab2.Location = New System.Drawing.Point(360, 96)
        Me.SSTab2.Multiline = True
        Me.SSTab2.Name = "SSTab2"
        Me.SSTab2.SelectedIndex = 0
        Me.SSTab2.ShowToolTips = True
        Me.SSTab2.Size = New System.Drawing.Size(494, 201)
        Me.SSTab2.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.SSTab2.Tab = 0
        Me.SSTab2.TabCaptionAlignment = System.Drawing.StringAlignment.Center
        Me.SSTab2.TabIndex = 12
        Me.SSTab2.TabMaxWidth = 0.0!
        '
        'SSTab2_TabPage0
        '
        Me.SSTab2_TabPage0.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab2_TabPage0.Controls.Add(Me.chkDesligados)
        Me.SSTab2_TabPage0.Controls.Add(Me.cbCond)
        Me.SSTab2_TabPage0.Controls.Add(Me.txTpContr)
        Me.SSTab2_TabPage0.Controls.Add(Me.cmdPList_000)
        Me.SSTab2_TabPage0.Controls.Add(Me.cbTpPes)
        Me.SSTab2_TabPage0.Controls.Add(Me.cbFilial)
        Me.SSTab2_TabPage0.Controls.Add(Me.cbCondRS)
        Me.SSTab2_TabPage0.Controls.Add(Me.txeDataAdmissao)
        Me.SSTab2_TabPage0.Controls.Add(Me.txeDataRescisao)
        Me.SSTab2_TabPage0.Controls.Add(Me.Label13)
        Me.SSTab2_TabPage0.Controls.Add(Me.Label11)
        Me.SSTab2_TabPage0.Controls.Add(Me.Label6)
        Me.SSTab2_TabPage0.Controls.Add(Me.Label1)
        Me.SSTab2_TabPage0.Controls.Add(Me.Label27)
        Me.SSTab2_TabPage0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab2_TabPage0.Location = New System.Drawing.Point(4, 24)
        Me.SSTab2_TabPage0.Name = "SSTab2_TabPage0"
        Me.SSTab2_TabPage0.Size = New System.Drawing.Size(486, 173)
        Me.SSTab2_TabPage0.TabIndex = 0
        Me.SSTab2_TabPage0.Text = "Parâmetros de Seleção"
        '
        'chkDesligados
        '
        Me.chkDesligados.BackColor = System.Drawing.SystemColors.Control
        Me.chkDesligados.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDesligados.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDesligados.Location = New System.Drawing.Point(344, 72)
        Me.chkDesligados.Name = "chkDesligados"
        Me.chkDesligados.Size = New System.Drawing.Size(126, 17)
        Me.chkDesligados.TabIndex = 3
        Me.chkDesligados.Text = "Inclui Desligados"
        Me.chkDesligados.UseVisualStyleBackColor = False
        '
        'cbCond
        '
        Me.cbCond.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCond.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbCond.Location = New System.Drawing.Point(16, 116)
        Me.cbCond.Name = "cbCond"
        Me.cbCond.Size = New System.Drawing.Size(117, 21)
        Me.cbCond.Style = VB6.VBRUN.ComboBoxConstants.vbComboDropdownList
        Me.cbCond.TabIndex = 4
        '
        'txTpContr
        '
        Me.txTpContr.BackColor = System.Drawing.Color.White
        Me.txTpContr.Enabled = False
        Me.txTpContr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txTpContr.ForeColor = System.Drawing.Color.Black
        Me.txTpContr.Location = New System.Drawing.Point(244, 73)
        Me.txTpContr.Name = "txTpContr"
        Me.txTpContr.Size = New System.Drawing.Size(57, 20)
        Me.txTpContr.TabIndex = 2
        Me.txTpContr.Tag = "TIPCONTR"
        '
        'cmdPList_000
        '
        Me.cmdPList_000.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPList_000.DisabledPicture = CType(resources.GetObject("cmdPList_000.DisabledPicture"), System.Drawing.Image)
        Me.cmdPList_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPList_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPList_000.Location = New System.Drawing.Point(304, 72)
        Me.cmdPList_000.Name = "cmdPList_000"
        Me.cmdPList_000.Picture = CType(resources.GetObject("cmdPList_000.Picture"), System.Drawing.Image)
        Me.cmdPList_000.Size = New System.Drawing.Size(24, 22)
        Me.cmdPList_000.TabIndex = 11
        Me.cmdPList_000.Text = "..."
        Me.cmdPList_000.UseVisualStyleBackColor = False
        '
        'cbTpPes
        '
        Me.cbTpPes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTpPes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTpPes.Location = New System.Drawing.Point(16, 72)
        Me.cbTpPes.Name = "cbTpPes"
        Me.cbTpPes.Size = New System.Drawing.Size(203, 21)
        Me.cbTpPes.Style = VB6.VBRUN.ComboBoxConstants.vbComboDropdownList
        Me.cbTpPes.TabIndex = 1
        '
        'cbFilial
        '
        Me.cbFilial.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFilial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFilial.Location = New System.Drawing.Point(16, 28)
        Me.cbFilial.Name = "cbFilial"
        Me.cbFilial.Size = New System.Drawing.Size(403, 21)
        Me.cbFilial.Style = VB6.VBRUN.ComboBoxConstants.vbComboDropdownList
        Me.cbFilial.TabIndex = 0
        '
        'cbCondRS
        '
        Me.cbCondRS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCondRS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbCondRS.Location = New System.Drawing.Point(245, 116)
        Me.cbCondRS.Name = "cbCondRS"
        Me.cbCondRS.Size = New System.Drawing.Size(117, 21)
        Me.cbCondRS.Style = VB6.VBRUN.ComboBoxConstants.vbComboDropdownList
        Me.cbCondRS.TabIndex = 6
        '
        'txeDataAdmissao
        '
        Me.txeDataAdmissao.AllowPromptAsInput = False
        Me.txeDataAdmissao.ClipMode = VB6.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.txeDataAdmissao.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeDataAdmissao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeDataAdmissao.HidePromptOnLeave = True
        Me.txeDataAdmissao.Location = New System.Drawing.Point(140, 116)
        Me.txeDataAdmissao.Mask = "##/##/####"
        Me.txeDataAdmissao.Name = "txeDataAdmissao"
        Me.txeDataAdmissao.ResetOnPrompt = False
        Me.txeDataAdmissao.ResetOnSpace = False
        Me.txeDataAdmissao.Size = New System.Drawing.Size(81, 20)
        Me.txeDataAdmissao.TabIndex = 5
        Me.txeDataAdmissao.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'txeDataRescisao
        '
        Me.txeDataRescisao.AllowPromptAsInput = False
        Me.txeDataRescisao.ClipMode = VB6.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.txeDataRescisao.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeDataRescisao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeDataRescisao.HidePromptOnLeave = True
        Me.txeDataRescisao.Location = New System.Drawing.Point(372, 116)
        Me.txeDataRescisao.Mask = "##/##/####"
        Me.txeDataRescisao.Name = "txeDataRescisao"
        Me.txeDataRescisao.ResetOnPrompt = False
        Me.txeDataRescisao.ResetOnSpace = False
        Me.txeDataRescisao.Size = New System.Drawing.Size(81, 20)
        Me.txeDataRescisao.TabIndex = 7
        Me.txeDataRescisao.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Label13
        '
        Me.Label13.Appearance = VB6.VB6AppearanceConstants.vbFlat
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.SystemColors.Window
        Me.Label13.BackStyle = VB6.VB6BackStyleConstants.vbTransparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label13.Location = New System.Drawing.Point(240, 56)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(86, 13)
        Me.Label13.TabIndex = 23
        Me.Label13.Text = "Tipo de Contrato"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(13, 56)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(81, 13)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = "Tipo de Pessoa"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.BackStyle = VB6.VB6BackStyleConstants.vbTransparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(13, 12)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(27, 13)
        Me.Label6.TabIndex = 21
        Me.Label6.Text = "Filial"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.BackStyle = VB6.VB6BackStyleConstants.vbTransparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(13, 100)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 13)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Admissão"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.SystemColors.Control
        Me.Label27.BackStyle = VB6.VB6BackStyleConstants.vbTransparent
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(242, 100)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(51, 13)
        Me.Label27.TabIndex = 19
        Me.Label27.Text = "Rescisão"
        '
        'SSTab2_TabPage1
        '
        Me.SSTab2_TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab2_TabPage1.Controls.Add(Me.cmdDesmLotacTodos)
        Me.SSTab2_TabPage1.Controls.Add(Me.cmdSelLotacTodos)
        Me.SSTab2_TabPage1.Controls.Add(Me.lstLotac)
        Me.SSTab2_TabPage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab2_TabPage1.Location = New System.Drawing.Point(4, 24)
        Me.SSTab2_TabPage1.Name = "SSTab2_TabPage1"
        Me.SSTab2_TabPage1.Size = New System.Drawing.Size(486, 173)
        Me.SSTab2_TabPage1.TabIndex = 1
        Me.SSTab2_TabPage1.Text = "Lotações"
        '
        'cmdDesmLotacTodos
        '
        Me.cmdDesmLotacTodos.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDesmLotacTodos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDesmLotacTodos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDesmLotacTodos.Location = New System.Drawing.Point(356, 146)
        Me.cmdDesmLotacTodos.Name = "cmdDesmLotacTodos"
        Me.cmdDesmLotacTodos.Size = New System.Drawing.Size(109, 22)
        Me.cmdDesmLotacTodos.TabIndex = 15
        Me.cmdDesmLotacTodos.Text = "&Desmarca Todos"
        Me.cmdDesmLotacTodos.UseVisualStyleBackColor = False
        '
        'cmdSelLotacTodos
        '
        Me.cmdSelLotacTodos.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSelLotacTodos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSelLotacTodos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSelLotacTodos.Location = New System.Drawing.Point(356, 118)
        Me.cmdSelLotacTodos.Name = "cmdSelLotacTodos"
        Me.cmdSelLotacTodos.Size = New System.Drawing.Size(109, 22)
        Me.cmdSelLotacTodos.TabIndex = 14
        Me.cmdSelLotacTodos.Text = "&Seleciona Todos"
        Me.cmdSelLotacTodos.UseVisualStyleBackColor = False
        '
        'lstLotac
        '
        Me.lstLotac.CheckOnClick = True
        Me.lstLotac.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstLotac.ItemDataValues = "lstLotac\r0"
        Me.lstLotac.Location = New System.Drawing.Point(16, 12)
        Me.lstLotac.Name = "lstLotac"
        Me.lstLotac.Size = New System.Drawing.Size(317, 154)
        Me.lstLotac.TabIndex = 13
        '
        'SSTab2_TabPage2
        '
        Me.SSTab2_TabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab2_TabPage2.Controls.Add(Me.cmdDesmCrgTodos)
        Me.SSTab2_TabPage2.Controls.Add(Me.cmdSelCrgTodos)
        Me.SSTab2_TabPage2.Controls.Add(Me.lstCargo)
        Me.SSTab2_TabPage2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab2_TabPage2.Location = New System.Drawing.Point(4, 24)
        Me.SSTab2_TabPage2.Name = "SSTab2_TabPage2"
        Me.SSTab2_TabPage2.Size = New System.Drawing.Size(486, 173)
        Me.SSTab2_TabPage2.TabIndex = 2
        Me.SSTab2_TabPage2.Text = "Cargos"
        '
        'cmdDesmCrgTodos
        '
        Me.cmdDesmCrgTodos.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDesmCrgTodos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDesmCrgTodos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDesmCrgTodos.Location = New System.Drawing.Point(356, 146)
        Me.cmdDesmCrgTodos.Name = "cmdDesmCrgTodos"
        Me.cmdDesmCrgTodos.Size = New System.Drawing.Size(109, 22)
        Me.cmdDesmCrgTodos.TabIndex = 18
        Me.cmdDesmCrgTodos.Text = "&Desmarca Todos"
        Me.cmdDesmCrgTodos.UseVisualStyleBackColor = False
        '
        'cmdSelCrgTodos
        '
        Me.cmdSelCrgTodos.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSelCrgTodos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSelCrgTodos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSelCrgTodos.Location = New System.Drawing.Point(356, 118)
        Me.cmdSelCrgTodos.Name = "cmdSelCrgTodos"
        Me.cmdSelCrgTodos.Size = New System.Drawing.Size(109, 22)
        Me.cmdSelCrgTodos.TabIndex = 17
        Me.cmdSelCrgTodos.Text = "&Seleciona Todos"
        Me.cmdSelCrgTodos.UseVisualStyleBackColor = False
        '
        'lstCargo
        '
        Me.lstCargo.CheckOnClick = True
        Me.lstCargo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstCargo.ItemDataValues = "lstCargo\r0"
        Me.lstCargo.Location = New System.Drawing.Point(16, 12)
        Me.lstCargo.Name = "lstCargo"
        Me.lstCargo.Size = New System.Drawing.Size(317, 154)
        Me.lstCargo.TabIndex = 16
        '
        'SSTab2_TabPage3
        '
        Me.SSTab2_TabPage3.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab2_TabPage3.Controls.Add(Me.frMatric)
        Me.SSTab2_TabPage3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab2_TabPage3.Location = New System.Drawing.Point(4, 24)
        Me.SSTab2_TabPage3.Name = "SSTab2_TabPage3"
        Me.SSTab2_TabPage3.Size = New System.Drawing.Size(486, 173)
        Me.SSTab2_TabPage3.TabIndex = 3
        Me.SSTab2_TabPage3.Text = "Colaborador Específico"
        '
        'frMatric
        '
        Me.frMatric.BackColor = System.Drawing.SystemColors.Control
        Me.frMatric.Controls.Add(Me.CRMATR1)
        Me.frMatric.Controls.Add(Me.Label3)
        Me.frMatric.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frMatric.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frMatric.Location = New System.Drawing.Point(16, 12)
        Me.frMatric.Name = "frMatric"
        Me.frMatric.Size = New System.Drawing.Size(457, 129)
        Me.frMatric.TabIndex = 40
        '
        'CRMATR1
        '
        Me.CRMATR1.AutoRedraw = True
        Me.CRMATR1.BackColor = System.Drawing.SystemColors.Control
        Me.CRMATR1.BackStyle = VB6.VB6BackStyleConstants.vbTransparent
        Me.CRMATR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRMATR1.Location = New System.Drawing.Point(5, 23)
        Me.CRMATR1.MaximumSize = New System.Drawing.Size(694, 98)
        Me.CRMATR1.MinimumSize = New System.Drawing.Size(414, 76)
        Me.CRMATR1.Name = "CRMATR1"
        Me.CRMATR1.ScaleMode = VB6.VBRUN.ScaleModeConstants.vbPixels
        Me.CRMATR1.Size = New System.Drawing.Size(414, 98)
        Me.CRMATR1.TabIndex = 41
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.BackStyle = VB6.VB6BackStyleConstants.vbTransparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(7, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(126, 15)
        Me.Label3.TabIndex = 42
        Me.Label3.Text = "Colaborador Específico"
        '
        'PL1
        '
        Me.PL1.AutoRedraw = True
        Me.PL1.BackColor = System.Drawing.SystemColors.Control
        Me.PL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PL1.InvisibleAtRuntime = True
        Me.PL1.KeyPreview = True
        Me.PL1.Location = New System.Drawing.Point(696, 80)
        Me.PL1.Name = "PL1"
        Me.PL1.Size = New System.Drawing.Size(22, 22)
        Me.PL1.TabIndex = 40
        '
        'CRTBAR1
        '
        Me.CRTBAR1.Align = VB6.VBRUN.AlignConstants.vbAlignTop
        Me.CRTBAR1.AutoRedraw = True
        Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
        Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
        Me.CRTBAR1.Name = "CRTBAR1"
        Me.CRTBAR1.Size = New System.Drawing.Size(858, 39)
        Me.CRTBAR1.TabIndex = 30
        '
        'GridR
        '
        Me.GridR.AllowBigSelection = False
        Me.GridR.Appearance = VB6.MSFlexGridLib.AppearanceSettings.flexFlat
        Me.GridR.BackColorBkg = System.Drawing.Color.Empty
        Me.GridR.BackColorFixed = System.Drawing.Color.Empty
        Me.GridR.BackColorSel = System.Drawing.Color.Empty
        Me.GridR.BorderStyle = VB6.MSFlexGridLib.BorderStyleSettings.flexBorderNone
        Me.GridR.FixedCols = 0
        Me.GridR.FocusRect = VB6.MSFlexGridLib.FocusRectSettings.flexFocusNone
        Me.GridR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridR.ForeColorFixed = System.Drawing.Color.Empty
        Me.GridR.ForeColorSel = System.Drawing.Color.Empty
        Me.GridR.FormatString = Nothing
        Me.GridR.GridColor = System.Drawing.Color.Empty
        Me.GridR.GridColorFixed = System.Drawing.Color.Empty
        Me.GridR.GridLines = VB6.MSFlexGridLib.GridLineSettings.flexGridNone
        Me.GridR.GridLinesFixed = VB6.MSFlexGridLib.GridLineSettings.flexGridNone
        Me.GridR.GridLineWidth = CType(0, Short)
        Me.GridR.HighLight = VB6.MSFlexGridLib.HighLightSettings.flexHighlightNever
        Me.GridR.Location = New System.Drawing.Point(8, 136)
        Me.GridR.Name = "GridR"
        Me.GridR.Redraw = False
        Me.GridR.SelectionMode = VB6.MSFlexGridLib.SelectionModeSettings.flexSelectionByRow
        Me.GridR.Size = New System.Drawing.Size(345, 449)
        Me.GridR.TabIndex = 37
        '
        'picIMG
        '
        Me.picIMG.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picIMG.Location = New System.Drawing.Point(816, 344)
        Me.picIMG.Name = "picIMG"
        Me.picIMG.Size = New System.Drawing.Size(33, 33)
        Me.picIMG.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picIMG.TabIndex = 41
        Me.picIMG.TabStop = False
        Me.picIMG.Visible = False
        '
        'F77GerFotos
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BorderStyle = VB6.VBRUN.FormBorderStyleConstants.vbFixedSingle
        Me.ClientSize = New System.Drawing.Size(858, 591)
        Me.Controls.Add(Me.CRTBAR1)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.cmdInicialFiltros)
        Me.Controls.Add(Me.cmdReprocessaSelec)
        Me.Controls.Add(Me.Grid1)
        Me.Controls.Add(Me.fCadastroF)
        Me.Controls.Add(Me.picNOk)
        Me.Controls.Add(Me.picOk)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.SSTab2)
        Me.Controls.Add(Me.PL1)
        Me.Controls.Add(Me.GridR)
        Me.Controls.Add(Me.picIMG)
        Me.HelpContextID = 40101700
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(56, 43)
        Me.MaxButton = False
        Me.MDIChild = True
        Me.Name = "F77GerFotos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Registros Legais"
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fCadastroF.ResumeLayout(False)
        CType(Me.picFtJpg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picNOk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picOk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Picture1.ResumeLayout(False)
        Me.Picture1.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        CType(Me.SSTab2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SSTab2.ResumeLayout(False)
        Me.SSTab2_TabPage0.ResumeLayout(False)
        Me.SSTab2_TabPage0.PerformLayout()
        Me.SSTab2_TabPage1.ResumeLayout(False)
        Me.SSTab2_TabPage2.ResumeLayout(False)
        Me.SSTab2_TabPage3.ResumeLayout(False)
        Me.frMatric.ResumeLayout(False)
        CType(Me.CRMATR1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picIMG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
