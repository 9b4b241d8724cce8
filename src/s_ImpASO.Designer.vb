Imports VBLibrary

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class s_ImpASO
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> _
	Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponents()
	End Sub

	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub InitializeComponents()
		MyBase.ObjectIsInitializing = True
		InitializeComponent()
		cmdPList = New VB6ControlArray(Of VB6CommandButton)(New VB6CommandButton() {Me.cmdPList_005, Me.cmdPList_003, Me.cmdPList_002, Me.cmdPList_001, Me.cmdPList_000, Me.cmdPList_004})
		MyBase.ObjectIsInitializing = False
	End Sub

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

    Private components As System.ComponentModel.IContainer
    Public cmdPList As VB6ControlArray(Of VB6CommandButton)
    Public WithEvents Frame3 As VB6Frame
    Public WithEvents txIdentif As VB6TextBox
    Public WithEvents txCRMMTB As VB6TextBox
    Public WithEvents txMedico As VB6TextBox
    Public WithEvents Label8 As VB6Label
    Public WithEvents Label7 As VB6Label
    Public WithEvents Label6 As VB6Label
    Public WithEvents Frame2 As VB6Frame
    Public WithEvents cbTpExame As VB6ComboBox
    Public WithEvents cmdPList_005 As VB6CommandButton
    Public WithEvents txCodExameMedico As VB6TextBox
    Public WithEvents Frame4 As VB6Frame
    Public WithEvents txDtExmIni As VB6MaskEdBox
    Public WithEvents txDtExmFim As VB6MaskEdBox
    Public WithEvents Label9 As VB6Label
    Public WithEvents Label10 As VB6Label
    Public WithEvents txTpPess As VB6TextBox
    Public WithEvents cmdPList_003 As VB6CommandButton
    Public WithEvents txFil As VB6TextBox
    Public WithEvents cmdPList_002 As VB6CommandButton
    Public WithEvents txEmp As VB6TextBox
    Public WithEvents cmdPList_001 As VB6CommandButton
    Public WithEvents txLote As VB6TextBox
    Public WithEvents cmdPList_000 As VB6CommandButton
    Public WithEvents txMatric As VB6TextBox
    Public WithEvents cmdPList_004 As VB6CommandButton
    Public WithEvents Frame1 As VB6Frame
    Public WithEvents txeDataInicio As VB6MaskEdBox
    Public WithEvents txeDataFinal As VB6MaskEdBox
    Public WithEvents Label2 As VB6Label
    Public WithEvents Label4 As VB6Label
    Public WithEvents PL1 As CRPLst80.PL
    Public WithEvents Label5 As VB6Label
    Public WithEvents Label1 As VB6Label
    Public WithEvents lblDenomExame As VB6Label
    Public WithEvents Label97 As VB6Label
    Public WithEvents Label95 As VB6Label
    Public WithEvents Label94 As VB6Label
    Public WithEvents Label96 As VB6Label
    Public WithEvents Label3 As VB6Label
    Public WithEvents ComdOK As VB6CommandButton
    Public WithEvents cmdImprime As VB6CommandButton

	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(s_ImpASO))
		Me.Frame3 = New VBLibrary.VB6Frame()
		Me.txIdentif = New VBLibrary.VB6TextBox()
		Me.txCRMMTB = New VBLibrary.VB6TextBox()
		Me.txMedico = New VBLibrary.VB6TextBox()
		Me.Label8 = New VBLibrary.VB6Label()
		Me.Label7 = New VBLibrary.VB6Label()
		Me.Label6 = New VBLibrary.VB6Label()
		Me.Frame2 = New VBLibrary.VB6Frame()
		Me.cbTpExame = New VBLibrary.VB6ComboBox()
		Me.cmdPList_005 = New VBLibrary.VB6CommandButton()
		Me.txCodExameMedico = New VBLibrary.VB6TextBox()
		Me.Frame4 = New VBLibrary.VB6Frame()
		Me.txDtExmIni = New VBLibrary.VB6MaskEdBox()
		Me.txDtExmFim = New VBLibrary.VB6MaskEdBox()
		Me.Label9 = New VBLibrary.VB6Label()
		Me.Label10 = New VBLibrary.VB6Label()
		Me.txTpPess = New VBLibrary.VB6TextBox()
		Me.cmdPList_003 = New VBLibrary.VB6CommandButton()
		Me.txFil = New VBLibrary.VB6TextBox()
		Me.cmdPList_002 = New VBLibrary.VB6CommandButton()
		Me.txEmp = New VBLibrary.VB6TextBox()
		Me.cmdPList_001 = New VBLibrary.VB6CommandButton()
		Me.txLote = New VBLibrary.VB6TextBox()
		Me.cmdPList_000 = New VBLibrary.VB6CommandButton()
		Me.txMatric = New VBLibrary.VB6TextBox()
		Me.cmdPList_004 = New VBLibrary.VB6CommandButton()
		Me.Frame1 = New VBLibrary.VB6Frame()
		Me.txeDataInicio = New VBLibrary.VB6MaskEdBox()
		Me.txeDataFinal = New VBLibrary.VB6MaskEdBox()
		Me.Label2 = New VBLibrary.VB6Label()
		Me.Label4 = New VBLibrary.VB6Label()
		Me.PL1 = New CRPLst80.PL()
		Me.Label5 = New VBLibrary.VB6Label()
		Me.Label1 = New VBLibrary.VB6Label()
		Me.lblDenomExame = New VBLibrary.VB6Label()
		Me.Label97 = New VBLibrary.VB6Label()
		Me.Label95 = New VBLibrary.VB6Label()
		Me.Label94 = New VBLibrary.VB6Label()
		Me.Label96 = New VBLibrary.VB6Label()
		Me.Label3 = New VBLibrary.VB6Label()
		Me.ComdOK = New VBLibrary.VB6CommandButton()
		Me.cmdImprime = New VBLibrary.VB6CommandButton()
		Me.Frame3.SuspendLayout()
		Me.Frame2.SuspendLayout()
		Me.Frame4.SuspendLayout()
		Me.Frame1.SuspendLayout()
		CType(Me.PL1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'Frame3
		'
		Me.Frame3.BackColor = System.Drawing.SystemColors.Control
		Me.Frame3.Controls.Add(Me.txIdentif)
		Me.Frame3.Controls.Add(Me.txCRMMTB)
		Me.Frame3.Controls.Add(Me.txMedico)
		Me.Frame3.Controls.Add(Me.Label8)
		Me.Frame3.Controls.Add(Me.Label7)
		Me.Frame3.Controls.Add(Me.Label6)
		Me.Frame3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame3.Location = New System.Drawing.Point(8, 212)
		Me.Frame3.Name = "Frame3"
		Me.Frame3.Size = New System.Drawing.Size(506, 92)
		Me.Frame3.TabIndex = 23
		Me.Frame3.TabStop = False
		Me.Frame3.Text = "Dados para Emissão do ASO"
		'
		'txIdentif
		'
		Me.txIdentif.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txIdentif.Location = New System.Drawing.Point(84, 64)
		Me.txIdentif.Name = "txIdentif"
		Me.txIdentif.Size = New System.Drawing.Size(409, 20)
		Me.txIdentif.TabIndex = 29
		'
		'txCRMMTB
		'
		Me.txCRMMTB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCRMMTB.Location = New System.Drawing.Point(84, 42)
		Me.txCRMMTB.Name = "txCRMMTB"
		Me.txCRMMTB.Size = New System.Drawing.Size(409, 20)
		Me.txCRMMTB.TabIndex = 28
		'
		'txMedico
		'
		Me.txMedico.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txMedico.Location = New System.Drawing.Point(84, 20)
		Me.txMedico.Name = "txMedico"
		Me.txMedico.Size = New System.Drawing.Size(409, 20)
		Me.txMedico.TabIndex = 27
		'
		'Label8
		'
		Me.Label8.AutoSize = True
		Me.Label8.BackColor = System.Drawing.SystemColors.Control
		Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label8.Location = New System.Drawing.Point(13, 67)
		Me.Label8.Name = "Label8"
		Me.Label8.Size = New System.Drawing.Size(68, 13)
		Me.Label8.TabIndex = 26
		Me.Label8.Text = "Identificação"
		'
		'Label7
		'
		Me.Label7.AutoSize = True
		Me.Label7.BackColor = System.Drawing.SystemColors.Control
		Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label7.Location = New System.Drawing.Point(16, 45)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(65, 13)
		Me.Label7.TabIndex = 25
		Me.Label7.Text = "CRM / MTB"
		'
		'Label6
		'
		Me.Label6.AutoSize = True
		Me.Label6.BackColor = System.Drawing.SystemColors.Control
		Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6.Location = New System.Drawing.Point(8, 23)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(73, 13)
		Me.Label6.TabIndex = 24
		Me.Label6.Text = "Nome Médico"
		'
		'Frame2
		'
		Me.Frame2.BackColor = System.Drawing.SystemColors.Control
		Me.Frame2.Controls.Add(Me.cbTpExame)
		Me.Frame2.Controls.Add(Me.cmdPList_005)
		Me.Frame2.Controls.Add(Me.txCodExameMedico)
		Me.Frame2.Controls.Add(Me.Frame4)
		Me.Frame2.Controls.Add(Me.txTpPess)
		Me.Frame2.Controls.Add(Me.cmdPList_003)
		Me.Frame2.Controls.Add(Me.txFil)
		Me.Frame2.Controls.Add(Me.cmdPList_002)
		Me.Frame2.Controls.Add(Me.txEmp)
		Me.Frame2.Controls.Add(Me.cmdPList_001)
		Me.Frame2.Controls.Add(Me.txLote)
		Me.Frame2.Controls.Add(Me.cmdPList_000)
		Me.Frame2.Controls.Add(Me.txMatric)
		Me.Frame2.Controls.Add(Me.cmdPList_004)
		Me.Frame2.Controls.Add(Me.Frame1)
		Me.Frame2.Controls.Add(Me.PL1)
		Me.Frame2.Controls.Add(Me.Label5)
		Me.Frame2.Controls.Add(Me.Label1)
		Me.Frame2.Controls.Add(Me.lblDenomExame)
		Me.Frame2.Controls.Add(Me.Label97)
		Me.Frame2.Controls.Add(Me.Label95)
		Me.Frame2.Controls.Add(Me.Label94)
		Me.Frame2.Controls.Add(Me.Label96)
		Me.Frame2.Controls.Add(Me.Label3)
		Me.Frame2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame2.Location = New System.Drawing.Point(8, 8)
		Me.Frame2.Name = "Frame2"
		Me.Frame2.Size = New System.Drawing.Size(505, 201)
		Me.Frame2.TabIndex = 2
		Me.Frame2.TabStop = False
		Me.Frame2.Text = "Seleção para Emissão"
		'
		'cbTpExame
		'
		Me.cbTpExame.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cbTpExame.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cbTpExame.Location = New System.Drawing.Point(84, 164)
		Me.cbTpExame.Name = "cbTpExame"
		Me.cbTpExame.Size = New System.Drawing.Size(177, 21)
		Me.cbTpExame.Style = VBRUN.ComboBoxConstants.vbComboDropdownList
		Me.cbTpExame.TabIndex = 37
		'
		'cmdPList_005
		'
		Me.cmdPList_005.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPList_005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPList_005.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPList_005.Location = New System.Drawing.Point(176, 133)
		Me.cmdPList_005.Name = "cmdPList_005"
		Me.cmdPList_005.Picture = CType(resources.GetObject("cmdPList_005.Picture"), System.Drawing.Image)
		Me.cmdPList_005.Size = New System.Drawing.Size(24, 22)
		Me.cmdPList_005.TabIndex = 36
		Me.cmdPList_005.Text = "..."
		Me.cmdPList_005.UseVisualStyleBackColor = False
		'
		'txCodExameMedico
		'
		Me.txCodExameMedico.Enabled = False
		Me.txCodExameMedico.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCodExameMedico.Location = New System.Drawing.Point(84, 134)
		Me.txCodExameMedico.MaxLength = 40
		Me.txCodExameMedico.Name = "txCodExameMedico"
		Me.txCodExameMedico.Size = New System.Drawing.Size(89, 20)
		Me.txCodExameMedico.TabIndex = 35
		Me.txCodExameMedico.TabStop = False
		'
		'Frame4
		'
		Me.Frame4.BackColor = System.Drawing.SystemColors.Control
		Me.Frame4.Controls.Add(Me.txDtExmIni)
		Me.Frame4.Controls.Add(Me.txDtExmFim)
		Me.Frame4.Controls.Add(Me.Label9)
		Me.Frame4.Controls.Add(Me.Label10)
		Me.Frame4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame4.Location = New System.Drawing.Point(268, 152)
		Me.Frame4.Name = "Frame4"
		Me.Frame4.Size = New System.Drawing.Size(229, 41)
		Me.Frame4.TabIndex = 30
		Me.Frame4.TabStop = False
		Me.Frame4.Text = "Data Exame"
		'
		'txDtExmIni
		'
		Me.txDtExmIni.AllowPromptAsInput = False
		Me.txDtExmIni.ClipMode = MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txDtExmIni.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txDtExmIni.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txDtExmIni.HidePromptOnLeave = True
		Me.txDtExmIni.Location = New System.Drawing.Point(40, 16)
		Me.txDtExmIni.Name = "txDtExmIni"
		Me.txDtExmIni.ResetOnPrompt = False
		Me.txDtExmIni.ResetOnSpace = False
		Me.txDtExmIni.Size = New System.Drawing.Size(73, 20)
		Me.txDtExmIni.TabIndex = 31
		Me.txDtExmIni.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
		'
		'txDtExmFim
		'
		Me.txDtExmFim.AllowPromptAsInput = False
		Me.txDtExmFim.ClipMode = MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txDtExmFim.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txDtExmFim.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txDtExmFim.HidePromptOnLeave = True
		Me.txDtExmFim.Location = New System.Drawing.Point(150, 16)
		Me.txDtExmFim.Name = "txDtExmFim"
		Me.txDtExmFim.ResetOnPrompt = False
		Me.txDtExmFim.ResetOnSpace = False
		Me.txDtExmFim.Size = New System.Drawing.Size(73, 20)
		Me.txDtExmFim.TabIndex = 32
		Me.txDtExmFim.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
		'
		'Label9
		'
		Me.Label9.AutoSize = True
		Me.Label9.BackColor = System.Drawing.SystemColors.Control
		Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label9.Location = New System.Drawing.Point(4, 19)
		Me.Label9.Name = "Label9"
		Me.Label9.Size = New System.Drawing.Size(34, 13)
		Me.Label9.TabIndex = 34
		Me.Label9.Text = "Inicial"
		'
		'Label10
		'
		Me.Label10.AutoSize = True
		Me.Label10.BackColor = System.Drawing.SystemColors.Control
		Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label10.Location = New System.Drawing.Point(118, 19)
		Me.Label10.Name = "Label10"
		Me.Label10.Size = New System.Drawing.Size(29, 13)
		Me.Label10.TabIndex = 33
		Me.Label10.Text = "Final"
		'
		'txTpPess
		'
		Me.txTpPess.Enabled = False
		Me.txTpPess.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txTpPess.Location = New System.Drawing.Point(84, 89)
		Me.txTpPess.Multiline = True
		Me.txTpPess.Name = "txTpPess"
		Me.txTpPess.Size = New System.Drawing.Size(53, 19)
		Me.txTpPess.TabIndex = 17
		'
		'cmdPList_003
		'
		Me.cmdPList_003.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPList_003.DisabledPicture = CType(resources.GetObject("cmdPList_003.DisabledPicture"), System.Drawing.Image)
		Me.cmdPList_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPList_003.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPList_003.Location = New System.Drawing.Point(140, 88)
		Me.cmdPList_003.Name = "cmdPList_003"
		Me.cmdPList_003.Picture = CType(resources.GetObject("cmdPList_003.Picture"), System.Drawing.Image)
		Me.cmdPList_003.Size = New System.Drawing.Size(24, 22)
		Me.cmdPList_003.TabIndex = 16
		Me.cmdPList_003.Text = "..."
		Me.cmdPList_003.UseVisualStyleBackColor = False
		'
		'txFil
		'
		Me.txFil.Enabled = False
		Me.txFil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txFil.Location = New System.Drawing.Point(84, 66)
		Me.txFil.Multiline = True
		Me.txFil.Name = "txFil"
		Me.txFil.Size = New System.Drawing.Size(53, 19)
		Me.txFil.TabIndex = 15
		'
		'cmdPList_002
		'
		Me.cmdPList_002.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPList_002.DisabledPicture = CType(resources.GetObject("cmdPList_002.DisabledPicture"), System.Drawing.Image)
		Me.cmdPList_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPList_002.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPList_002.Location = New System.Drawing.Point(140, 65)
		Me.cmdPList_002.Name = "cmdPList_002"
		Me.cmdPList_002.Picture = CType(resources.GetObject("cmdPList_002.Picture"), System.Drawing.Image)
		Me.cmdPList_002.Size = New System.Drawing.Size(24, 22)
		Me.cmdPList_002.TabIndex = 14
		Me.cmdPList_002.Text = "..."
		Me.cmdPList_002.UseVisualStyleBackColor = False
		'
		'txEmp
		'
		Me.txEmp.Enabled = False
		Me.txEmp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txEmp.Location = New System.Drawing.Point(84, 43)
		Me.txEmp.Multiline = True
		Me.txEmp.Name = "txEmp"
		Me.txEmp.Size = New System.Drawing.Size(53, 19)
		Me.txEmp.TabIndex = 13
		'
		'cmdPList_001
		'
		Me.cmdPList_001.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPList_001.DisabledPicture = CType(resources.GetObject("cmdPList_001.DisabledPicture"), System.Drawing.Image)
		Me.cmdPList_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPList_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPList_001.Location = New System.Drawing.Point(140, 42)
		Me.cmdPList_001.Name = "cmdPList_001"
		Me.cmdPList_001.Picture = CType(resources.GetObject("cmdPList_001.Picture"), System.Drawing.Image)
		Me.cmdPList_001.Size = New System.Drawing.Size(24, 22)
		Me.cmdPList_001.TabIndex = 12
		Me.cmdPList_001.Text = "..."
		Me.cmdPList_001.UseVisualStyleBackColor = False
		'
		'txLote
		'
		Me.txLote.Enabled = False
		Me.txLote.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txLote.Location = New System.Drawing.Point(84, 20)
		Me.txLote.Multiline = True
		Me.txLote.Name = "txLote"
		Me.txLote.Size = New System.Drawing.Size(117, 19)
		Me.txLote.TabIndex = 11
		'
		'cmdPList_000
		'
		Me.cmdPList_000.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPList_000.DisabledPicture = CType(resources.GetObject("cmdPList_000.DisabledPicture"), System.Drawing.Image)
		Me.cmdPList_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPList_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPList_000.Location = New System.Drawing.Point(204, 19)
		Me.cmdPList_000.Name = "cmdPList_000"
		Me.cmdPList_000.Picture = CType(resources.GetObject("cmdPList_000.Picture"), System.Drawing.Image)
		Me.cmdPList_000.Size = New System.Drawing.Size(24, 22)
		Me.cmdPList_000.TabIndex = 10
		Me.cmdPList_000.Text = "..."
		Me.cmdPList_000.UseVisualStyleBackColor = False
		'
		'txMatric
		'
		Me.txMatric.Enabled = False
		Me.txMatric.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txMatric.Location = New System.Drawing.Point(84, 111)
		Me.txMatric.Name = "txMatric"
		Me.txMatric.Size = New System.Drawing.Size(105, 20)
		Me.txMatric.TabIndex = 9
		'
		'cmdPList_004
		'
		Me.cmdPList_004.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPList_004.DisabledPicture = CType(resources.GetObject("cmdPList_004.DisabledPicture"), System.Drawing.Image)
		Me.cmdPList_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPList_004.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPList_004.Location = New System.Drawing.Point(192, 110)
		Me.cmdPList_004.Name = "cmdPList_004"
		Me.cmdPList_004.Picture = CType(resources.GetObject("cmdPList_004.Picture"), System.Drawing.Image)
		Me.cmdPList_004.Size = New System.Drawing.Size(24, 22)
		Me.cmdPList_004.TabIndex = 8
		Me.cmdPList_004.Text = "..."
		Me.cmdPList_004.UseVisualStyleBackColor = False
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me.txeDataInicio)
		Me.Frame1.Controls.Add(Me.txeDataFinal)
		Me.Frame1.Controls.Add(Me.Label2)
		Me.Frame1.Controls.Add(Me.Label4)
		Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(268, 88)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.Size = New System.Drawing.Size(229, 41)
		Me.Frame1.TabIndex = 3
		Me.Frame1.TabStop = False
		Me.Frame1.Text = "Admissão"
		'
		'txeDataInicio
		'
		Me.txeDataInicio.AllowPromptAsInput = False
		Me.txeDataInicio.ClipMode = MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txeDataInicio.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txeDataInicio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txeDataInicio.HidePromptOnLeave = True
		Me.txeDataInicio.Location = New System.Drawing.Point(40, 16)
		Me.txeDataInicio.Name = "txeDataInicio"
		Me.txeDataInicio.ResetOnPrompt = False
		Me.txeDataInicio.ResetOnSpace = False
		Me.txeDataInicio.Size = New System.Drawing.Size(73, 20)
		Me.txeDataInicio.TabIndex = 4
		Me.txeDataInicio.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
		'
		'txeDataFinal
		'
		Me.txeDataFinal.AllowPromptAsInput = False
		Me.txeDataFinal.ClipMode = MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txeDataFinal.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txeDataFinal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txeDataFinal.HidePromptOnLeave = True
		Me.txeDataFinal.Location = New System.Drawing.Point(150, 16)
		Me.txeDataFinal.Name = "txeDataFinal"
		Me.txeDataFinal.ResetOnPrompt = False
		Me.txeDataFinal.ResetOnSpace = False
		Me.txeDataFinal.Size = New System.Drawing.Size(73, 20)
		Me.txeDataFinal.TabIndex = 5
		Me.txeDataFinal.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
		'
		'Label2
		'
		Me.Label2.AutoSize = True
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(3, 19)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(34, 13)
		Me.Label2.TabIndex = 7
		Me.Label2.Text = "Inicial"
		'
		'Label4
		'
		Me.Label4.AutoSize = True
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(118, 19)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(29, 13)
		Me.Label4.TabIndex = 6
		Me.Label4.Text = "Final"
		'
		'PL1
		'
		Me.PL1.BackColor = System.Drawing.SystemColors.Control
		Me.PL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PL1.InvisibleAtRuntime = True
		Me.PL1.KeyPreview = True
		Me.PL1.Location = New System.Drawing.Point(192, 64)
		Me.PL1.Name = "PL1"
		Me.PL1.Size = New System.Drawing.Size(22, 22)
		Me.PL1.TabIndex = 38
		'
		'Label5
		'
		Me.Label5.AutoSize = True
		Me.Label5.BackColor = System.Drawing.SystemColors.Control
		Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(4, 137)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(77, 13)
		Me.Label5.TabIndex = 40
		Me.Label5.Text = "Exame Médico"
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(3, 167)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(78, 13)
		Me.Label1.TabIndex = 39
		Me.Label1.Text = "Tipo de Exame"
		'
		'lblDenomExame
		'
		Me.lblDenomExame.AutoSize = True
		Me.lblDenomExame.BackColor = System.Drawing.SystemColors.Control
		Me.lblDenomExame.BackStyle = VB6BackStyleConstants.vbTransparent
		Me.lblDenomExame.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblDenomExame.ForeColor = System.Drawing.Color.Blue
		Me.lblDenomExame.Location = New System.Drawing.Point(204, 136)
		Me.lblDenomExame.Name = "lblDenomExame"
		Me.lblDenomExame.Size = New System.Drawing.Size(0, 13)
		Me.lblDenomExame.TabIndex = 38
		'
		'Label97
		'
		Me.Label97.AutoSize = True
		Me.Label97.BackColor = System.Drawing.SystemColors.Control
		Me.Label97.BackStyle = VB6BackStyleConstants.vbTransparent
		Me.Label97.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label97.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label97.Location = New System.Drawing.Point(15, 92)
		Me.Label97.Name = "Label97"
		Me.Label97.Size = New System.Drawing.Size(66, 13)
		Me.Label97.TabIndex = 22
		Me.Label97.Text = "Tipo Pessoa"
		'
		'Label95
		'
		Me.Label95.AutoSize = True
		Me.Label95.BackColor = System.Drawing.SystemColors.Control
		Me.Label95.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label95.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label95.Location = New System.Drawing.Point(54, 69)
		Me.Label95.Name = "Label95"
		Me.Label95.Size = New System.Drawing.Size(27, 13)
		Me.Label95.TabIndex = 21
		Me.Label95.Text = "Filial"
		'
		'Label94
		'
		Me.Label94.AutoSize = True
		Me.Label94.BackColor = System.Drawing.SystemColors.Control
		Me.Label94.BackStyle = VB6BackStyleConstants.vbTransparent
		Me.Label94.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label94.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label94.Location = New System.Drawing.Point(33, 46)
		Me.Label94.Name = "Label94"
		Me.Label94.Size = New System.Drawing.Size(48, 13)
		Me.Label94.TabIndex = 20
		Me.Label94.Text = "Empresa"
		'
		'Label96
		'
		Me.Label96.AutoSize = True
		Me.Label96.BackColor = System.Drawing.SystemColors.Control
		Me.Label96.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label96.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label96.Location = New System.Drawing.Point(53, 23)
		Me.Label96.Name = "Label96"
		Me.Label96.Size = New System.Drawing.Size(28, 13)
		Me.Label96.TabIndex = 19
		Me.Label96.Text = "Lote"
		'
		'Label3
		'
		Me.Label3.AutoSize = True
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(13, 114)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(68, 13)
		Me.Label3.TabIndex = 18
		Me.Label3.Text = "Pré-Cadastro"
		'
		'ComdOK
		'
		Me.ComdOK.BackColor = System.Drawing.SystemColors.Control
		Me.ComdOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ComdOK.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ComdOK.Location = New System.Drawing.Point(364, 310)
		Me.ComdOK.Name = "ComdOK"
		Me.ComdOK.Size = New System.Drawing.Size(74, 22)
		Me.ComdOK.TabIndex = 1
		Me.ComdOK.Text = "&Sai"
		Me.ComdOK.UseVisualStyleBackColor = False
		'
		'cmdImprime
		'
		Me.cmdImprime.BackColor = System.Drawing.SystemColors.Control
		Me.cmdImprime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdImprime.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdImprime.Location = New System.Drawing.Point(443, 310)
		Me.cmdImprime.Name = "cmdImprime"
		Me.cmdImprime.Size = New System.Drawing.Size(73, 22)
		Me.cmdImprime.TabIndex = 0
		Me.cmdImprime.Text = "&Imprime"
		Me.cmdImprime.UseVisualStyleBackColor = False
		'
		's_ImpASO
		'
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
		Me.AutoSize = True
		Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
		Me.ClientSize = New System.Drawing.Size(526, 339)
		Me.Controls.Add(Me.Frame3)
		Me.Controls.Add(Me.Frame2)
		Me.Controls.Add(Me.ComdOK)
		Me.Controls.Add(Me.cmdImprime)
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(-4, -7)
		Me.MDIChild = True
		Me.Name = "s_ImpASO"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Emissão do A.S.O."
		Me.Frame3.ResumeLayout(False)
		Me.Frame3.PerformLayout()
		Me.Frame2.ResumeLayout(False)
		Me.Frame2.PerformLayout()
		Me.Frame4.ResumeLayout(False)
		Me.Frame4.PerformLayout()
		Me.Frame1.ResumeLayout(False)
		Me.Frame1.PerformLayout()
		CType(Me.PL1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
	End Sub
#End Region 
End Class
