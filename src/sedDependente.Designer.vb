<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class sEdDependente
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponents()
		AddHandler cmdSalva.Click, AddressOf cmdSalva_Click
	End Sub
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub InitializeComponents()
		Me.ObjectIsInitializing = True
		InitializeComponent()
		cmdPlst1 = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdPlst1_003, cmdPlst1_001, cmdPlst1_002})
		opSexo = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opSexo_000, opSexo_001})
		Me.ObjectIsInitializing = False
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		Try
			If Disposing Then
				If Not components Is Nothing Then
					components.Dispose()
				End If
			End If
		Finally
			MyBase.Dispose(Disposing)
		End Try
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public cmdPlst1 As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
	Public opSexo As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(sEdDependente))
		Me.txEstadoCivil = New VBLibrary.VB6TextBox()
		Me.cmdPlst1_003 = New VBLibrary.VB6CommandButton()
		Me.txNomeMae = New VBLibrary.VB6TextBox()
		Me.cmdInclui = New VBLibrary.VB6CommandButton()
		Me.PL1 = New CRPLst80.PL()
		Me.cmdOK = New VBLibrary.VB6CommandButton()
		Me.stBar = New VBLibrary.VB6StatusBar()
		Me.stBar_Control = New System.Windows.Forms.StatusStrip()
		Me.stBar_Panel1 = New System.Windows.Forms.ToolStripStatusLabel()
		Me.stBar_Panel2 = New System.Windows.Forms.ToolStripStatusLabel()
		Me.chkBenefAssMedica = New VBLibrary.VB6CheckBox()
		Me.chkEstudante = New VBLibrary.VB6CheckBox()
		Me.cmdCancela = New VBLibrary.VB6CommandButton()
		Me.txTipoDepend = New VBLibrary.VB6TextBox()
		Me.txTipoBeneficiario = New VBLibrary.VB6TextBox()
		Me.txNomeDP = New VBLibrary.VB6TextBox()
		Me.txNroSeqlDP = New VBLibrary.VB6TextBox()
		Me.cmdSalva = New VBLibrary.VB6CommandButton()
		Me.chkBenefFichReg = New VBLibrary.VB6CheckBox()
		Me.cmdPlst1_001 = New VBLibrary.VB6CommandButton()
		Me.cmdPlst1_002 = New VBLibrary.VB6CommandButton()
		Me.chkBenefPensao = New VBLibrary.VB6CheckBox()
		Me.Frame1 = New VBLibrary.VB6Frame()
		Me.opSexo_000 = New VBLibrary.VB6OptionButton()
		Me.opSexo_001 = New VBLibrary.VB6OptionButton()
		Me.txeCPFNumeroDigito = New VBLibrary.VB6MaskEdBox()
		Me.txeDataNascDep = New VBLibrary.VB6MaskEdBox()
		Me.Label30 = New VBLibrary.VB6Label()
		Me.lblEstCiv = New VBLibrary.VB6Label()
		Me.Label1 = New VBLibrary.VB6Label()
		Me.lblNomeDP = New VBLibrary.VB6Label()
		Me.Label18 = New VBLibrary.VB6Label()
		Me.Label3 = New VBLibrary.VB6Label()
		Me.Label5 = New VBLibrary.VB6Label()
		Me.Label6 = New VBLibrary.VB6Label()
		Me.Label4 = New VBLibrary.VB6Label()
		Me.Label2 = New VBLibrary.VB6Label()
		Me.lblTpDep = New VBLibrary.VB6Label()
		Me.lblTpBenef = New VBLibrary.VB6Label()
		CType(Me.PL1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.stBar, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.stBar_Control.SuspendLayout()
		Me.Frame1.SuspendLayout()
		Me.SuspendLayout()
		'
		'txEstadoCivil
		'
		Me.txEstadoCivil.Enabled = False
		Me.txEstadoCivil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txEstadoCivil.Location = New System.Drawing.Point(126, 184)
		Me.txEstadoCivil.Name = "txEstadoCivil"
		Me.txEstadoCivil.Size = New System.Drawing.Size(29, 20)
		Me.txEstadoCivil.TabIndex = 32
		Me.txEstadoCivil.Tag = "ESTCIVIL"
		'
		'cmdPlst1_003
		'
		Me.cmdPlst1_003.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPlst1_003.DisabledPicture = CType(resources.GetObject("cmdPlst1_003.DisabledPicture"), System.Drawing.Image)
		Me.cmdPlst1_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPlst1_003.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPlst1_003.Location = New System.Drawing.Point(158, 183)
		Me.cmdPlst1_003.Name = "cmdPlst1_003"
		Me.cmdPlst1_003.Picture = CType(resources.GetObject("cmdPlst1_003.Picture"), System.Drawing.Image)
		Me.cmdPlst1_003.Size = New System.Drawing.Size(24, 22)
		Me.cmdPlst1_003.TabIndex = 31
		Me.cmdPlst1_003.Text = "..."
		Me.cmdPlst1_003.UseVisualStyleBackColor = False
		'
		'txNomeMae
		'
		Me.txNomeMae.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txNomeMae.Location = New System.Drawing.Point(126, 100)
		Me.txNomeMae.MaxLength = 40
		Me.txNomeMae.Name = "txNomeMae"
		Me.txNomeMae.Size = New System.Drawing.Size(310, 20)
		Me.txNomeMae.TabIndex = 29
		'
		'cmdInclui
		'
		Me.cmdInclui.BackColor = System.Drawing.SystemColors.Control
		Me.cmdInclui.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdInclui.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdInclui.Location = New System.Drawing.Point(471, 256)
		Me.cmdInclui.Name = "cmdInclui"
		Me.cmdInclui.Size = New System.Drawing.Size(86, 22)
		Me.cmdInclui.TabIndex = 14
		Me.cmdInclui.Text = "&Inclui Próximo"
		Me.cmdInclui.UseVisualStyleBackColor = False
		'
		'PL1
		'
		Me.PL1.BackColor = System.Drawing.SystemColors.Control
		Me.PL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PL1.InvisibleAtRuntime = True
		Me.PL1.KeyPreview = True
		Me.PL1.Location = New System.Drawing.Point(22, 260)
		Me.PL1.Name = "PL1"
		Me.PL1.Size = New System.Drawing.Size(22, 22)
		Me.PL1.TabIndex = 33
		'
		'cmdOK
		'
		Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
		Me.cmdOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdOK.Location = New System.Drawing.Point(234, 256)
		Me.cmdOK.Name = "cmdOK"
		Me.cmdOK.Size = New System.Drawing.Size(73, 22)
		Me.cmdOK.TabIndex = 15
		Me.cmdOK.Text = "&Sai"
		Me.cmdOK.UseVisualStyleBackColor = False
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
		Me.stBar_Control.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.stBar_Panel1, Me.stBar_Panel2})
		Me.stBar_Control.Location = New System.Drawing.Point(0, 0)
		Me.stBar_Control.Name = "stBar_Control"
		Me.stBar_Control.ShowItemToolTips = True
		Me.stBar_Control.Size = New System.Drawing.Size(565, 22)
		Me.stBar_Control.TabIndex = 27
		'
		'stBar_Panel1
		'
		Me.stBar_Panel1.AutoSize = False
		Me.stBar_Panel1.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
		Me.stBar_Panel1.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
		Me.stBar_Panel1.DoubleClickEnabled = True
		Me.stBar_Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.stBar_Panel1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.stBar_Panel1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.stBar_Panel1.Name = "stBar_Panel1"
		Me.stBar_Panel1.Size = New System.Drawing.Size(98, 17)
		Me.stBar_Panel1.Tag = "MinWidth" & Global.Microsoft.VisualBasic.ChrW(13) & "1215" & Global.Microsoft.VisualBasic.ChrW(10)
		Me.stBar_Panel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.stBar_Panel1.ToolTipText = "Matrícula do Colaborador"
		'
		'stBar_Panel2
		'
		Me.stBar_Panel2.AutoSize = False
		Me.stBar_Panel2.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
		Me.stBar_Panel2.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
		Me.stBar_Panel2.DoubleClickEnabled = True
		Me.stBar_Panel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.stBar_Panel2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.stBar_Panel2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.stBar_Panel2.Name = "stBar_Panel2"
		Me.stBar_Panel2.Size = New System.Drawing.Size(98, 17)
		Me.stBar_Panel2.Tag = "AutoSize" & Global.Microsoft.VisualBasic.ChrW(13) & "1" & Global.Microsoft.VisualBasic.ChrW(10)
		Me.stBar_Panel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.stBar_Panel2.ToolTipText = "Nome do Colaborador"
		'
		'chkBenefAssMedica
		'
		Me.chkBenefAssMedica.BackColor = System.Drawing.SystemColors.Control
		Me.chkBenefAssMedica.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkBenefAssMedica.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkBenefAssMedica.Location = New System.Drawing.Point(214, 232)
		Me.chkBenefAssMedica.Name = "chkBenefAssMedica"
		Me.chkBenefAssMedica.Size = New System.Drawing.Size(185, 16)
		Me.chkBenefAssMedica.TabIndex = 11
		Me.chkBenefAssMedica.Text = "Beneficiário p/ Assist. Médica"
		Me.chkBenefAssMedica.UseVisualStyleBackColor = False
		'
		'chkEstudante
		'
		Me.chkEstudante.BackColor = System.Drawing.SystemColors.Control
		Me.chkEstudante.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkEstudante.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkEstudante.Location = New System.Drawing.Point(214, 212)
		Me.chkEstudante.Name = "chkEstudante"
		Me.chkEstudante.Size = New System.Drawing.Size(97, 16)
		Me.chkEstudante.TabIndex = 9
		Me.chkEstudante.Text = "Estudante"
		Me.chkEstudante.UseVisualStyleBackColor = False
		'
		'cmdCancela
		'
		Me.cmdCancela.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCancela.Enabled = False
		Me.cmdCancela.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdCancela.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCancela.Location = New System.Drawing.Point(310, 256)
		Me.cmdCancela.Name = "cmdCancela"
		Me.cmdCancela.Size = New System.Drawing.Size(73, 22)
		Me.cmdCancela.TabIndex = 13
		Me.cmdCancela.TabStop = False
		Me.cmdCancela.Text = "&Cancela"
		Me.cmdCancela.UseVisualStyleBackColor = False
		'
		'txTipoDepend
		'
		Me.txTipoDepend.Enabled = False
		Me.txTipoDepend.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txTipoDepend.Location = New System.Drawing.Point(126, 128)
		Me.txTipoDepend.Name = "txTipoDepend"
		Me.txTipoDepend.Size = New System.Drawing.Size(29, 20)
		Me.txTipoDepend.TabIndex = 18
		Me.txTipoDepend.TabStop = False
		'
		'txTipoBeneficiario
		'
		Me.txTipoBeneficiario.Enabled = False
		Me.txTipoBeneficiario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txTipoBeneficiario.Location = New System.Drawing.Point(126, 156)
		Me.txTipoBeneficiario.Name = "txTipoBeneficiario"
		Me.txTipoBeneficiario.Size = New System.Drawing.Size(29, 20)
		Me.txTipoBeneficiario.TabIndex = 17
		Me.txTipoBeneficiario.TabStop = False
		'
		'txNomeDP
		'
		Me.txNomeDP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txNomeDP.Location = New System.Drawing.Point(126, 44)
		Me.txNomeDP.MaxLength = 70
		Me.txNomeDP.Name = "txNomeDP"
		Me.txNomeDP.Size = New System.Drawing.Size(310, 20)
		Me.txNomeDP.TabIndex = 1
		'
		'txNroSeqlDP
		'
		Me.txNroSeqlDP.Enabled = False
		Me.txNroSeqlDP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txNroSeqlDP.Location = New System.Drawing.Point(78, 44)
		Me.txNroSeqlDP.MaxLength = 5
		Me.txNroSeqlDP.Name = "txNroSeqlDP"
		Me.txNroSeqlDP.Size = New System.Drawing.Size(41, 20)
		Me.txNroSeqlDP.TabIndex = 0
		'
		'cmdSalva
		'
		Me.cmdSalva.BackColor = System.Drawing.SystemColors.Control
		Me.cmdSalva.Enabled = False
		Me.cmdSalva.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdSalva.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdSalva.Location = New System.Drawing.Point(386, 256)
		Me.cmdSalva.Name = "cmdSalva"
		Me.cmdSalva.Size = New System.Drawing.Size(73, 22)
		Me.cmdSalva.TabIndex = 12
		Me.cmdSalva.Text = "Sal&va"
		Me.cmdSalva.UseVisualStyleBackColor = False
		'
		'chkBenefFichReg
		'
		Me.chkBenefFichReg.BackColor = System.Drawing.SystemColors.Control
		Me.chkBenefFichReg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkBenefFichReg.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkBenefFichReg.Location = New System.Drawing.Point(26, 212)
		Me.chkBenefFichReg.Name = "chkBenefFichReg"
		Me.chkBenefFichReg.Size = New System.Drawing.Size(185, 16)
		Me.chkBenefFichReg.TabIndex = 8
		Me.chkBenefFichReg.Text = "Beneficiário p/ Ficha Registro"
		Me.chkBenefFichReg.UseVisualStyleBackColor = False
		'
		'cmdPlst1_001
		'
		Me.cmdPlst1_001.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPlst1_001.DisabledPicture = CType(resources.GetObject("cmdPlst1_001.DisabledPicture"), System.Drawing.Image)
		Me.cmdPlst1_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPlst1_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPlst1_001.Location = New System.Drawing.Point(158, 127)
		Me.cmdPlst1_001.Name = "cmdPlst1_001"
		Me.cmdPlst1_001.Picture = CType(resources.GetObject("cmdPlst1_001.Picture"), System.Drawing.Image)
		Me.cmdPlst1_001.Size = New System.Drawing.Size(24, 22)
		Me.cmdPlst1_001.TabIndex = 6
		Me.cmdPlst1_001.Text = "..."
		Me.cmdPlst1_001.UseVisualStyleBackColor = False
		'
		'cmdPlst1_002
		'
		Me.cmdPlst1_002.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPlst1_002.DisabledPicture = CType(resources.GetObject("cmdPlst1_002.DisabledPicture"), System.Drawing.Image)
		Me.cmdPlst1_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPlst1_002.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPlst1_002.Location = New System.Drawing.Point(158, 155)
		Me.cmdPlst1_002.Name = "cmdPlst1_002"
		Me.cmdPlst1_002.Picture = CType(resources.GetObject("cmdPlst1_002.Picture"), System.Drawing.Image)
		Me.cmdPlst1_002.Size = New System.Drawing.Size(24, 22)
		Me.cmdPlst1_002.TabIndex = 7
		Me.cmdPlst1_002.Text = "..."
		Me.cmdPlst1_002.UseVisualStyleBackColor = False
		'
		'chkBenefPensao
		'
		Me.chkBenefPensao.BackColor = System.Drawing.SystemColors.Control
		Me.chkBenefPensao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkBenefPensao.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkBenefPensao.Location = New System.Drawing.Point(26, 232)
		Me.chkBenefPensao.Name = "chkBenefPensao"
		Me.chkBenefPensao.Size = New System.Drawing.Size(182, 16)
		Me.chkBenefPensao.TabIndex = 10
		Me.chkBenefPensao.Text = "Beneficiário de Pensão Judicial"
		Me.chkBenefPensao.UseVisualStyleBackColor = False
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me.opSexo_000)
		Me.Frame1.Controls.Add(Me.opSexo_001)
		Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(450, 36)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.Size = New System.Drawing.Size(101, 57)
		Me.Frame1.TabIndex = 16
		Me.Frame1.TabStop = False
		Me.Frame1.Text = "Sexo"
		'
		'opSexo_000
		'
		Me.opSexo_000.BackColor = System.Drawing.SystemColors.Control
		Me.opSexo_000.Checked = True
		Me.opSexo_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opSexo_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opSexo_000.Location = New System.Drawing.Point(12, 16)
		Me.opSexo_000.Name = "opSexo_000"
		Me.opSexo_000.Size = New System.Drawing.Size(82, 16)
		Me.opSexo_000.TabIndex = 2
		Me.opSexo_000.TabStop = True
		Me.opSexo_000.Text = "&Masculino"
		Me.opSexo_000.UseVisualStyleBackColor = False
		'
		'opSexo_001
		'
		Me.opSexo_001.BackColor = System.Drawing.SystemColors.Control
		Me.opSexo_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opSexo_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opSexo_001.Location = New System.Drawing.Point(12, 36)
		Me.opSexo_001.Name = "opSexo_001"
		Me.opSexo_001.Size = New System.Drawing.Size(82, 16)
		Me.opSexo_001.TabIndex = 3
		Me.opSexo_001.TabStop = True
		Me.opSexo_001.Text = "&Feminino"
		Me.opSexo_001.UseVisualStyleBackColor = False
		'
		'txeCPFNumeroDigito
		'
		Me.txeCPFNumeroDigito.AllowPromptAsInput = False
		Me.txeCPFNumeroDigito.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txeCPFNumeroDigito.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txeCPFNumeroDigito.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txeCPFNumeroDigito.HidePromptOnLeave = True
		Me.txeCPFNumeroDigito.Location = New System.Drawing.Point(282, 72)
		Me.txeCPFNumeroDigito.Name = "txeCPFNumeroDigito"
		Me.txeCPFNumeroDigito.ResetOnPrompt = False
		Me.txeCPFNumeroDigito.ResetOnSpace = False
		Me.txeCPFNumeroDigito.Size = New System.Drawing.Size(153, 20)
		Me.txeCPFNumeroDigito.TabIndex = 5
		Me.txeCPFNumeroDigito.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		'
		'txeDataNascDep
		'
		Me.txeDataNascDep.AllowPromptAsInput = False
		Me.txeDataNascDep.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txeDataNascDep.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txeDataNascDep.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txeDataNascDep.HidePromptOnLeave = True
		Me.txeDataNascDep.Location = New System.Drawing.Point(126, 72)
		Me.txeDataNascDep.Name = "txeDataNascDep"
		Me.txeDataNascDep.ResetOnPrompt = False
		Me.txeDataNascDep.ResetOnSpace = False
		Me.txeDataNascDep.Size = New System.Drawing.Size(81, 20)
		Me.txeDataNascDep.TabIndex = 4
		Me.txeDataNascDep.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
		'
		'Label30
		'
		Me.Label30.AutoSize = True
		Me.Label30.BackColor = System.Drawing.SystemColors.Control
		Me.Label30.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label30.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label30.Location = New System.Drawing.Point(61, 187)
		Me.Label30.Name = "Label30"
		Me.Label30.Size = New System.Drawing.Size(62, 13)
		Me.Label30.TabIndex = 34
		Me.Label30.Text = "Estado Civil"
		'
		'lblEstCiv
		'
		Me.lblEstCiv.AutoSize = True
		Me.lblEstCiv.BackColor = System.Drawing.SystemColors.Control
		Me.lblEstCiv.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.lblEstCiv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblEstCiv.ForeColor = System.Drawing.Color.Blue
		Me.lblEstCiv.Location = New System.Drawing.Point(186, 189)
		Me.lblEstCiv.Name = "lblEstCiv"
		Me.lblEstCiv.Size = New System.Drawing.Size(37, 13)
		Me.lblEstCiv.TabIndex = 33
		Me.lblEstCiv.Text = "EstCiv"
		'
		'Label1
		'
		Me.Label1.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
		Me.Label1.AutoSize = True
		Me.Label1.BackColor = System.Drawing.SystemColors.Window
		Me.Label1.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label1.Location = New System.Drawing.Point(49, 103)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(74, 13)
		Me.Label1.TabIndex = 30
		Me.Label1.Text = "Nome da Mãe"
		'
		'lblNomeDP
		'
		Me.lblNomeDP.BackColor = System.Drawing.SystemColors.Control
		Me.lblNomeDP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblNomeDP.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblNomeDP.Location = New System.Drawing.Point(166, 24)
		Me.lblNomeDP.Name = "lblNomeDP"
		Me.lblNomeDP.Size = New System.Drawing.Size(388, 14)
		Me.lblNomeDP.TabIndex = 28
		'
		'Label18
		'
		Me.Label18.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
		Me.Label18.AutoSize = True
		Me.Label18.BackColor = System.Drawing.SystemColors.Control
		Me.Label18.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label18.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label18.Location = New System.Drawing.Point(252, 75)
		Me.Label18.Name = "Label18"
		Me.Label18.Size = New System.Drawing.Size(27, 13)
		Me.Label18.TabIndex = 26
		Me.Label18.Text = "CPF"
		'
		'Label3
		'
		Me.Label3.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
		Me.Label3.AutoSize = True
		Me.Label3.BackColor = System.Drawing.SystemColors.Window
		Me.Label3.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label3.Location = New System.Drawing.Point(18, 131)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(105, 13)
		Me.Label3.TabIndex = 25
		Me.Label3.Text = "Tipo de Dependente"
		'
		'Label5
		'
		Me.Label5.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
		Me.Label5.AutoSize = True
		Me.Label5.BackColor = System.Drawing.SystemColors.Window
		Me.Label5.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label5.Location = New System.Drawing.Point(34, 75)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(89, 13)
		Me.Label5.TabIndex = 24
		Me.Label5.Text = "Data Nascimento"
		'
		'Label6
		'
		Me.Label6.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
		Me.Label6.AutoSize = True
		Me.Label6.BackColor = System.Drawing.SystemColors.Window
		Me.Label6.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label6.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label6.Location = New System.Drawing.Point(22, 159)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(101, 13)
		Me.Label6.TabIndex = 23
		Me.Label6.Text = "Tipo de Beneficiário"
		'
		'Label4
		'
		Me.Label4.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
		Me.Label4.AutoSize = True
		Me.Label4.BackColor = System.Drawing.SystemColors.Window
		Me.Label4.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label4.Location = New System.Drawing.Point(124, 28)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(35, 13)
		Me.Label4.TabIndex = 22
		Me.Label4.Text = "Nome"
		'
		'Label2
		'
		Me.Label2.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
		Me.Label2.BackColor = System.Drawing.SystemColors.Window
		Me.Label2.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label2.Location = New System.Drawing.Point(8, 36)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(68, 29)
		Me.Label2.TabIndex = 21
		Me.Label2.Text = "Nro. Dependente"
		'
		'lblTpDep
		'
		Me.lblTpDep.AutoSize = True
		Me.lblTpDep.BackColor = System.Drawing.SystemColors.Control
		Me.lblTpDep.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.lblTpDep.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTpDep.ForeColor = System.Drawing.Color.Blue
		Me.lblTpDep.Location = New System.Drawing.Point(186, 132)
		Me.lblTpDep.Name = "lblTpDep"
		Me.lblTpDep.Size = New System.Drawing.Size(40, 13)
		Me.lblTpDep.TabIndex = 20
		Me.lblTpDep.Text = "TpDep"
		'
		'lblTpBenef
		'
		Me.lblTpBenef.AutoSize = True
		Me.lblTpBenef.BackColor = System.Drawing.SystemColors.Control
		Me.lblTpBenef.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.lblTpBenef.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTpBenef.ForeColor = System.Drawing.Color.Blue
		Me.lblTpBenef.Location = New System.Drawing.Point(186, 160)
		Me.lblTpBenef.Name = "lblTpBenef"
		Me.lblTpBenef.Size = New System.Drawing.Size(35, 13)
		Me.lblTpBenef.TabIndex = 19
		Me.lblTpBenef.Text = "Benef"
		'
		'sEdDependente
		'
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
		Me.AutoSize = True
		Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
		Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
		Me.ClientSize = New System.Drawing.Size(565, 289)
		Me.Controls.Add(Me.stBar)
		Me.Controls.Add(Me.txEstadoCivil)
		Me.Controls.Add(Me.cmdPlst1_003)
		Me.Controls.Add(Me.txNomeMae)
		Me.Controls.Add(Me.cmdInclui)
		Me.Controls.Add(Me.PL1)
		Me.Controls.Add(Me.cmdOK)
		Me.Controls.Add(Me.chkBenefAssMedica)
		Me.Controls.Add(Me.chkEstudante)
		Me.Controls.Add(Me.cmdCancela)
		Me.Controls.Add(Me.txTipoDepend)
		Me.Controls.Add(Me.txTipoBeneficiario)
		Me.Controls.Add(Me.txNomeDP)
		Me.Controls.Add(Me.txNroSeqlDP)
		Me.Controls.Add(Me.cmdSalva)
		Me.Controls.Add(Me.chkBenefFichReg)
		Me.Controls.Add(Me.cmdPlst1_001)
		Me.Controls.Add(Me.cmdPlst1_002)
		Me.Controls.Add(Me.chkBenefPensao)
		Me.Controls.Add(Me.Frame1)
		Me.Controls.Add(Me.txeCPFNumeroDigito)
		Me.Controls.Add(Me.txeDataNascDep)
		Me.Controls.Add(Me.Label30)
		Me.Controls.Add(Me.lblEstCiv)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.lblNomeDP)
		Me.Controls.Add(Me.Label18)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.Label5)
		Me.Controls.Add(Me.Label6)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.lblTpDep)
		Me.Controls.Add(Me.lblTpBenef)
		Me.Controls.Add(Me.stBar_Control)
		Me.HelpContextID = 308050
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(0, -3)
		Me.MaxButton = False
		Me.MinButton = False
		Me.MinimizeBox = False
		Me.Name = "sEdDependente"
		Me.Text = "Inclui/Edita Dependente"
		CType(Me.PL1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.stBar, System.ComponentModel.ISupportInitialize).EndInit()
		Me.stBar_Control.ResumeLayout(False)
		Me.stBar_Control.PerformLayout()
		Me.Frame1.ResumeLayout(False)
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
	Public WithEvents txEstadoCivil As VBLibrary.VB6TextBox
	Public WithEvents cmdPlst1_003 As VBLibrary.VB6CommandButton
	Public WithEvents txNomeMae As VBLibrary.VB6TextBox
	Public WithEvents cmdInclui As VBLibrary.VB6CommandButton
	Public WithEvents PL1 As CRPLst80.PL
	Public WithEvents cmdOK As VBLibrary.VB6CommandButton
	Public WithEvents stBar As VBLibrary.VB6StatusBar
	Public WithEvents chkBenefAssMedica As VBLibrary.VB6CheckBox
	Public WithEvents chkEstudante As VBLibrary.VB6CheckBox
	Public WithEvents cmdCancela As VBLibrary.VB6CommandButton
	Public WithEvents txTipoDepend As VBLibrary.VB6TextBox
	Public WithEvents txTipoBeneficiario As VBLibrary.VB6TextBox
	Public WithEvents txNomeDP As VBLibrary.VB6TextBox
	Public WithEvents txNroSeqlDP As VBLibrary.VB6TextBox
	Public WithEvents cmdSalva As VBLibrary.VB6CommandButton
	Public WithEvents chkBenefFichReg As VBLibrary.VB6CheckBox
	Public WithEvents cmdPlst1_001 As VBLibrary.VB6CommandButton
	Public WithEvents cmdPlst1_002 As VBLibrary.VB6CommandButton
	Public WithEvents chkBenefPensao As VBLibrary.VB6CheckBox
	Public WithEvents Frame1 As VBLibrary.VB6Frame
	Public WithEvents opSexo_000 As VBLibrary.VB6OptionButton
	Public WithEvents opSexo_001 As VBLibrary.VB6OptionButton
	Public WithEvents txeCPFNumeroDigito As VBLibrary.VB6MaskEdBox
	Public WithEvents txeDataNascDep As VBLibrary.VB6MaskEdBox
	Public WithEvents Label30 As VBLibrary.VB6Label
	Public WithEvents lblEstCiv As VBLibrary.VB6Label
	Public WithEvents Label1 As VBLibrary.VB6Label
	Public WithEvents lblNomeDP As VBLibrary.VB6Label
	Public WithEvents Label18 As VBLibrary.VB6Label
	Public WithEvents Label3 As VBLibrary.VB6Label
	Public WithEvents Label5 As VBLibrary.VB6Label
	Public WithEvents Label6 As VBLibrary.VB6Label
	Public WithEvents Label4 As VBLibrary.VB6Label
	Public WithEvents Label2 As VBLibrary.VB6Label
	Public WithEvents lblTpDep As VBLibrary.VB6Label
	Public WithEvents lblTpBenef As VBLibrary.VB6Label
	Public WithEvents stBar_Control As System.Windows.Forms.StatusStrip
	Public WithEvents stBar_Panel1 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents stBar_Panel2 As System.Windows.Forms.ToolStripStatusLabel
#End Region 
End Class
