Partial Friend Class f76CadDependEdita
	Inherits VBLibrary.VB6Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f76CadDependEdita))
		Me.txNrSubGrupo = New VBLibrary.VB6TextBox
		Me.txNrSubGrupoPAeSocial = New VBLibrary.VB6TextBox
		Me.cmdIncluiProximo = New VBLibrary.VB6CommandButton
		Me.SSTab1 = New VBLibrary.VB6SSTab
		Me.SSTab1_TabPage0 = New System.Windows.Forms.TabPage
		Me.cmdPlst1_004 = New VBLibrary.VB6CommandButton
		Me.txDIOrgaoEmissor = New VBLibrary.VB6TextBox
		Me.txDIEstado = New VBLibrary.VB6TextBox
		Me.txNroCartNacSaude = New VBLibrary.VB6TextBox
		Me.txNroDeclNascVivo = New VBLibrary.VB6TextBox
		Me.txESRICOrgaoEmissor = New VBLibrary.VB6TextBox
		Me.txeDiDtEmissao = New VBLibrary.VB6MaskEdBox
		Me.txeDINumero = New VBLibrary.VB6MaskEdBox
		Me.txeNroRegIdentCivil = New VBLibrary.VB6MaskEdBox
		Me.txeESRICDtExpedicao = New VBLibrary.VB6MaskEdBox
		Me.Label42 = New VBLibrary.VB6Label
		Me.Label43 = New VBLibrary.VB6Label
		Me.Label44 = New VBLibrary.VB6Label
		Me.Label45 = New VBLibrary.VB6Label
		Me.Label12 = New VBLibrary.VB6Label
		Me.Label13 = New VBLibrary.VB6Label
		Me.Label14 = New VBLibrary.VB6Label
		Me.Label17 = New VBLibrary.VB6Label
		Me.Label19 = New VBLibrary.VB6Label
		Me.SSTab1_TabPage1 = New System.Windows.Forms.TabPage
		Me.chkBenefPensao = New VBLibrary.VB6CheckBox
		Me.chkBenefFichReg = New VBLibrary.VB6CheckBox
		Me.chkEstudante = New VBLibrary.VB6CheckBox
		Me.chkBenefSegVida = New VBLibrary.VB6CheckBox
		Me.chkBenefSegVidaPadrao = New VBLibrary.VB6CheckBox
		Me.txPercSegVidaPadrao = New VBLibrary.VB6TextBox
		Me.txCartAssMedica = New VBLibrary.VB6TextBox
		Me.chkIdAssOdonto = New VBLibrary.VB6CheckBox
		Me.txCartAssOdonto = New VBLibrary.VB6TextBox
		Me.chkBenefAssMedica = New VBLibrary.VB6CheckBox
		Me.Frame2 = New VBLibrary.VB6Frame
		Me.chkDepRPPS = New VBLibrary.VB6CheckBox
		Me.chkdepRPPSPermanente = New VBLibrary.VB6CheckBox
		Me.txLimDepRPPS = New VBLibrary.VB6TextBox
		Me.Label16 = New VBLibrary.VB6Label
		Me.Frame3 = New VBLibrary.VB6Frame
		Me.chkPlanoSaudePrivado = New VBLibrary.VB6CheckBox
		Me.chkIncapFisicaMental = New VBLibrary.VB6CheckBox
		Me.txeCasamento = New VBLibrary.VB6MaskEdBox
		Me.txeTutela = New VBLibrary.VB6MaskEdBox
		Me.txeAdocao = New VBLibrary.VB6MaskEdBox
		Me.Label26 = New VBLibrary.VB6Label
		Me.Label25 = New VBLibrary.VB6Label
		Me.Label24 = New VBLibrary.VB6Label
		Me.lblPercSegVida = New VBLibrary.VB6Label
		Me.Label10 = New VBLibrary.VB6Label
		Me.Label8 = New VBLibrary.VB6Label
		Me.opSexo_001 = New VBLibrary.VB6OptionButton
		Me.opSexo_000 = New VBLibrary.VB6OptionButton
		Me.chkIdFalecimento = New VBLibrary.VB6CheckBox
		Me.frDtFalecimento = New VBLibrary.VB6Frame
		Me.txeDtFalecimento = New VBLibrary.VB6MaskEdBox
		Me.Label21 = New VBLibrary.VB6Label
		Me.lblDtFalecimento = New VBLibrary.VB6Label
		Me.cmdPlst1_005 = New VBLibrary.VB6CommandButton
		Me.txESTpDepESocial = New VBLibrary.VB6TextBox
		Me.PL1 = New CRPLst80.PL
		Me.txNomeMae = New VBLibrary.VB6TextBox
		Me.cmdPlst1_003 = New VBLibrary.VB6CommandButton
		Me.txEstadoCivil = New VBLibrary.VB6TextBox
		Me.Picture1 = New VBLibrary.VB6PictureBox
		Me.lblTitulo = New VBLibrary.VB6Label
		Me.Label96 = New VBLibrary.VB6Label
		Me.stBar = New VBLibrary.VB6StatusBar
		Me.stBar_Control = New System.Windows.Forms.StatusStrip
		Me.stBar_Panel1 = New System.Windows.Forms.ToolStripStatusLabel
		Me.stBar_Panel2 = New System.Windows.Forms.ToolStripStatusLabel
		Me.txTipoDepend = New VBLibrary.VB6TextBox
		Me.txTipoBeneficiario = New VBLibrary.VB6TextBox
		Me.txNomeDP = New VBLibrary.VB6TextBox
		Me.txNroSeqlDP = New VBLibrary.VB6TextBox
		Me.cmdPlst1_001 = New VBLibrary.VB6CommandButton
		Me.cmdPlst1_002 = New VBLibrary.VB6CommandButton
		Me.txeCPFNumeroDigito = New VBLibrary.VB6MaskEdBox
		Me.txeDataNascDep = New VBLibrary.VB6MaskEdBox
		Me.CRTBAR1 = New CRToolBar80.CRTBAR
		Me.txeDataNascMae = New VBLibrary.VB6MaskEdBox
		Me.mskDataExcAssMedDirf = New VBLibrary.VB6MaskEdBox
		Me.Label23 = New VBLibrary.VB6Label
		Me.Label11 = New VBLibrary.VB6Label
		Me.Label22 = New VBLibrary.VB6Label
		Me.Label7 = New VBLibrary.VB6Label
		Me.lblESTpDepESocial = New VBLibrary.VB6Label
		Me.Label20 = New VBLibrary.VB6Label
		Me.Label15 = New VBLibrary.VB6Label
		Me.Label9 = New VBLibrary.VB6Label
		Me.Label1 = New VBLibrary.VB6Label
		Me.lblEstCiv = New VBLibrary.VB6Label
		Me.Label30 = New VBLibrary.VB6Label
		Me.Label18 = New VBLibrary.VB6Label
		Me.Label3 = New VBLibrary.VB6Label
		Me.Label5 = New VBLibrary.VB6Label
		Me.Label6 = New VBLibrary.VB6Label
		Me.Label4 = New VBLibrary.VB6Label
		Me.Label2 = New VBLibrary.VB6Label
		Me.lblTpDep = New VBLibrary.VB6Label
		Me.lblTpBenef = New VBLibrary.VB6Label
		CType(Me.SSTab1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SSTab1.SuspendLayout()
		Me.SSTab1_TabPage0.SuspendLayout()
		Me.SSTab1_TabPage1.SuspendLayout()
		Me.Frame2.SuspendLayout()
		Me.Frame3.SuspendLayout()
		Me.frDtFalecimento.SuspendLayout()
		CType(Me.PL1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Picture1.SuspendLayout()
		CType(Me.stBar, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.stBar_Control.SuspendLayout()
		CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'txNrSubGrupo
		'
		Me.txNrSubGrupo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txNrSubGrupo.Location = New System.Drawing.Point(353, 564)
		Me.txNrSubGrupo.MaxLength = 2
		Me.txNrSubGrupo.Multiline = True
		Me.txNrSubGrupo.Name = "txNrSubGrupo"
		Me.txNrSubGrupo.Size = New System.Drawing.Size(25, 19)
		Me.txNrSubGrupo.TabIndex = 42
		Me.txNrSubGrupo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txNrSubGrupoPAeSocial
		'
		Me.txNrSubGrupoPAeSocial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txNrSubGrupoPAeSocial.Location = New System.Drawing.Point(294, 608)
		Me.txNrSubGrupoPAeSocial.MaxLength = 2
		Me.txNrSubGrupoPAeSocial.Multiline = True
		Me.txNrSubGrupoPAeSocial.Name = "txNrSubGrupoPAeSocial"
		Me.txNrSubGrupoPAeSocial.Size = New System.Drawing.Size(25, 19)
		Me.txNrSubGrupoPAeSocial.TabIndex = 43
		Me.txNrSubGrupoPAeSocial.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'cmdIncluiProximo
		'
		Me.cmdIncluiProximo.BackColor = System.Drawing.SystemColors.Control
		Me.cmdIncluiProximo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdIncluiProximo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdIncluiProximo.Location = New System.Drawing.Point(628, 608)
		Me.cmdIncluiProximo.Name = "cmdIncluiProximo"
		Me.cmdIncluiProximo.Size = New System.Drawing.Size(95, 22)
		Me.cmdIncluiProximo.TabIndex = 89
		Me.cmdIncluiProximo.Text = "&Inclui Próximo"
		Me.cmdIncluiProximo.UseVisualStyleBackColor = False
		'
		'SSTab1
		'
		Me.SSTab1.Controls.Add(Me.SSTab1_TabPage0)
		Me.SSTab1.Controls.Add(Me.SSTab1_TabPage1)
		Me.SSTab1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SSTab1.ItemSize = New System.Drawing.Size(62, 20)
		Me.SSTab1.Location = New System.Drawing.Point(8, 320)
		Me.SSTab1.Multiline = True
		Me.SSTab1.Name = "SSTab1"
		Me.SSTab1.SelectedIndex = 0
		Me.SSTab1.ShowToolTips = True
		Me.SSTab1.Size = New System.Drawing.Size(718, 219)
		Me.SSTab1.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
		Me.SSTab1.Tab = 0
		Me.SSTab1.TabCaptionAlignment = System.Drawing.StringAlignment.Center
		Me.SSTab1.TabIndex = 71
		Me.SSTab1.TabMaxWidth = 0
		'
		'SSTab1_TabPage0
		'
		Me.SSTab1_TabPage0.BackColor = System.Drawing.SystemColors.Control
		Me.SSTab1_TabPage0.Controls.Add(Me.cmdPlst1_004)
		Me.SSTab1_TabPage0.Controls.Add(Me.txDIOrgaoEmissor)
		Me.SSTab1_TabPage0.Controls.Add(Me.txDIEstado)
		Me.SSTab1_TabPage0.Controls.Add(Me.txNroCartNacSaude)
		Me.SSTab1_TabPage0.Controls.Add(Me.txNroDeclNascVivo)
		Me.SSTab1_TabPage0.Controls.Add(Me.txESRICOrgaoEmissor)
		Me.SSTab1_TabPage0.Controls.Add(Me.txeDiDtEmissao)
		Me.SSTab1_TabPage0.Controls.Add(Me.txeDINumero)
		Me.SSTab1_TabPage0.Controls.Add(Me.txeNroRegIdentCivil)
		Me.SSTab1_TabPage0.Controls.Add(Me.txeESRICDtExpedicao)
		Me.SSTab1_TabPage0.Controls.Add(Me.Label42)
		Me.SSTab1_TabPage0.Controls.Add(Me.Label43)
		Me.SSTab1_TabPage0.Controls.Add(Me.Label44)
		Me.SSTab1_TabPage0.Controls.Add(Me.Label45)
		Me.SSTab1_TabPage0.Controls.Add(Me.Label12)
		Me.SSTab1_TabPage0.Controls.Add(Me.Label13)
		Me.SSTab1_TabPage0.Controls.Add(Me.Label14)
		Me.SSTab1_TabPage0.Controls.Add(Me.Label17)
		Me.SSTab1_TabPage0.Controls.Add(Me.Label19)
		Me.SSTab1_TabPage0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SSTab1_TabPage0.Location = New System.Drawing.Point(4, 24)
		Me.SSTab1_TabPage0.Name = "SSTab1_TabPage0"
		Me.SSTab1_TabPage0.Size = New System.Drawing.Size(710, 191)
		Me.SSTab1_TabPage0.TabIndex = 0
		Me.SSTab1_TabPage0.Text = "Documentos"
		'
		'cmdPlst1_004
		'
		Me.cmdPlst1_004.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPlst1_004.DisabledPicture = CType(resources.GetObject("cmdPlst1_004.DisabledPicture"), System.Drawing.Image)
		Me.cmdPlst1_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPlst1_004.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPlst1_004.Location = New System.Drawing.Point(472, 42)
		Me.cmdPlst1_004.Name = "cmdPlst1_004"
		Me.cmdPlst1_004.Picture = CType(resources.GetObject("cmdPlst1_004.Picture"), System.Drawing.Image)
		Me.cmdPlst1_004.Size = New System.Drawing.Size(24, 22)
		Me.cmdPlst1_004.TabIndex = 72
		Me.cmdPlst1_004.Text = "..."
		Me.cmdPlst1_004.UseVisualStyleBackColor = False
		'
		'txDIOrgaoEmissor
		'
		Me.txDIOrgaoEmissor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txDIOrgaoEmissor.Location = New System.Drawing.Point(168, 43)
		Me.txDIOrgaoEmissor.MaxLength = 10
		Me.txDIOrgaoEmissor.Name = "txDIOrgaoEmissor"
		Me.txDIOrgaoEmissor.Size = New System.Drawing.Size(149, 20)
		Me.txDIOrgaoEmissor.TabIndex = 16
		'
		'txDIEstado
		'
		Me.txDIEstado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txDIEstado.Location = New System.Drawing.Point(420, 43)
		Me.txDIEstado.MaxLength = 2
		Me.txDIEstado.Name = "txDIEstado"
		Me.txDIEstado.Size = New System.Drawing.Size(49, 20)
		Me.txDIEstado.TabIndex = 18
		Me.txDIEstado.Tag = "ESTADO"
		'
		'txNroCartNacSaude
		'
		Me.txNroCartNacSaude.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txNroCartNacSaude.Location = New System.Drawing.Point(8, 91)
		Me.txNroCartNacSaude.MaxLength = 20
		Me.txNroCartNacSaude.Name = "txNroCartNacSaude"
		Me.txNroCartNacSaude.Size = New System.Drawing.Size(149, 20)
		Me.txNroCartNacSaude.TabIndex = 19
		'
		'txNroDeclNascVivo
		'
		Me.txNroDeclNascVivo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txNroDeclNascVivo.Location = New System.Drawing.Point(168, 91)
		Me.txNroDeclNascVivo.MaxLength = 15
		Me.txNroDeclNascVivo.Name = "txNroDeclNascVivo"
		Me.txNroDeclNascVivo.Size = New System.Drawing.Size(147, 20)
		Me.txNroDeclNascVivo.TabIndex = 20
		'
		'txESRICOrgaoEmissor
		'
		Me.txESRICOrgaoEmissor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txESRICOrgaoEmissor.Location = New System.Drawing.Point(168, 139)
		Me.txESRICOrgaoEmissor.MaxLength = 20
		Me.txESRICOrgaoEmissor.Multiline = True
		Me.txESRICOrgaoEmissor.Name = "txESRICOrgaoEmissor"
		Me.txESRICOrgaoEmissor.Size = New System.Drawing.Size(185, 19)
		Me.txESRICOrgaoEmissor.TabIndex = 22
		'
		'txeDiDtEmissao
		'
		Me.txeDiDtEmissao.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txeDiDtEmissao.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txeDiDtEmissao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txeDiDtEmissao.HidePromptOnLeave = True
		Me.txeDiDtEmissao.Location = New System.Drawing.Point(328, 43)
		Me.txeDiDtEmissao.Mask = "##/##/####"
		Me.txeDiDtEmissao.Name = "txeDiDtEmissao"
		Me.txeDiDtEmissao.ResetOnPrompt = False
		Me.txeDiDtEmissao.ResetOnSpace = False
		Me.txeDiDtEmissao.Size = New System.Drawing.Size(81, 20)
		Me.txeDiDtEmissao.TabIndex = 17
		Me.txeDiDtEmissao.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		'
		'txeDINumero
		'
		Me.txeDINumero.AllowPromptAsInput = False
		Me.txeDINumero.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txeDINumero.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txeDINumero.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txeDINumero.HidePromptOnLeave = True
		Me.txeDINumero.Location = New System.Drawing.Point(8, 43)
		Me.txeDINumero.Name = "txeDINumero"
		Me.txeDINumero.ResetOnPrompt = False
		Me.txeDINumero.ResetOnSpace = False
		Me.txeDINumero.Size = New System.Drawing.Size(149, 20)
		Me.txeDINumero.TabIndex = 15
		Me.txeDINumero.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		'
		'txeNroRegIdentCivil
		'
		Me.txeNroRegIdentCivil.AllowPromptAsInput = False
		Me.txeNroRegIdentCivil.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txeNroRegIdentCivil.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txeNroRegIdentCivil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txeNroRegIdentCivil.HidePromptOnLeave = True
		Me.txeNroRegIdentCivil.Location = New System.Drawing.Point(8, 139)
		Me.txeNroRegIdentCivil.Name = "txeNroRegIdentCivil"
		Me.txeNroRegIdentCivil.ResetOnPrompt = False
		Me.txeNroRegIdentCivil.ResetOnSpace = False
		Me.txeNroRegIdentCivil.Size = New System.Drawing.Size(147, 20)
		Me.txeNroRegIdentCivil.TabIndex = 21
		Me.txeNroRegIdentCivil.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		'
		'txeESRICDtExpedicao
		'
		Me.txeESRICDtExpedicao.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txeESRICDtExpedicao.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txeESRICDtExpedicao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txeESRICDtExpedicao.HidePromptOnLeave = True
		Me.txeESRICDtExpedicao.Location = New System.Drawing.Point(364, 139)
		Me.txeESRICDtExpedicao.Mask = "##/##/####"
		Me.txeESRICDtExpedicao.Name = "txeESRICDtExpedicao"
		Me.txeESRICDtExpedicao.ResetOnPrompt = False
		Me.txeESRICDtExpedicao.ResetOnSpace = False
		Me.txeESRICDtExpedicao.Size = New System.Drawing.Size(85, 20)
		Me.txeESRICDtExpedicao.TabIndex = 23
		Me.txeESRICDtExpedicao.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		'
		'Label42
		'
		Me.Label42.AutoSize = True
		Me.Label42.BackColor = System.Drawing.SystemColors.Control
		Me.Label42.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label42.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label42.Location = New System.Drawing.Point(5, 27)
		Me.Label42.Name = "Label42"
		Me.Label42.Size = New System.Drawing.Size(98, 13)
		Me.Label42.TabIndex = 81
		Me.Label42.Text = "Doc. de Identidade"
		'
		'Label43
		'
		Me.Label43.AutoSize = True
		Me.Label43.BackColor = System.Drawing.SystemColors.Control
		Me.Label43.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label43.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label43.Location = New System.Drawing.Point(325, 27)
		Me.Label43.Name = "Label43"
		Me.Label43.Size = New System.Drawing.Size(87, 13)
		Me.Label43.TabIndex = 80
		Me.Label43.Text = "Data de Emissão"
		'
		'Label44
		'
		Me.Label44.AutoSize = True
		Me.Label44.BackColor = System.Drawing.SystemColors.Control
		Me.Label44.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label44.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label44.Location = New System.Drawing.Point(165, 27)
		Me.Label44.Name = "Label44"
		Me.Label44.Size = New System.Drawing.Size(75, 13)
		Me.Label44.TabIndex = 79
		Me.Label44.Text = "Orgão Emissor"
		'
		'Label45
		'
		Me.Label45.AutoSize = True
		Me.Label45.BackColor = System.Drawing.SystemColors.Control
		Me.Label45.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label45.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label45.Location = New System.Drawing.Point(417, 27)
		Me.Label45.Name = "Label45"
		Me.Label45.Size = New System.Drawing.Size(79, 13)
		Me.Label45.TabIndex = 78
		Me.Label45.Text = "Estado Emissor"
		'
		'Label12
		'
		Me.Label12.AutoSize = True
		Me.Label12.BackColor = System.Drawing.SystemColors.Control
		Me.Label12.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label12.Location = New System.Drawing.Point(5, 123)
		Me.Label12.Name = "Label12"
		Me.Label12.Size = New System.Drawing.Size(148, 13)
		Me.Label12.TabIndex = 77
		Me.Label12.Text = "Registro Identidade Civil - RIC"
		'
		'Label13
		'
		Me.Label13.AutoSize = True
		Me.Label13.BackColor = System.Drawing.SystemColors.Control
		Me.Label13.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label13.Location = New System.Drawing.Point(5, 75)
		Me.Label13.Name = "Label13"
		Me.Label13.Size = New System.Drawing.Size(155, 13)
		Me.Label13.TabIndex = 76
		Me.Label13.Text = "Nro. Cartão Nacional de Saúde"
		'
		'Label14
		'
		Me.Label14.AutoSize = True
		Me.Label14.BackColor = System.Drawing.SystemColors.Control
		Me.Label14.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label14.Location = New System.Drawing.Point(165, 75)
		Me.Label14.Name = "Label14"
		Me.Label14.Size = New System.Drawing.Size(151, 13)
		Me.Label14.TabIndex = 75
		Me.Label14.Text = "Nro. Declaração Nascido Vivo"
		'
		'Label17
		'
		Me.Label17.AutoSize = True
		Me.Label17.BackColor = System.Drawing.SystemColors.Control
		Me.Label17.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label17.Location = New System.Drawing.Point(165, 123)
		Me.Label17.Name = "Label17"
		Me.Label17.Size = New System.Drawing.Size(102, 13)
		Me.Label17.TabIndex = 74
		Me.Label17.Text = "Orgão Emissor - RIC"
		'
		'Label19
		'
		Me.Label19.AutoSize = True
		Me.Label19.BackColor = System.Drawing.SystemColors.Control
		Me.Label19.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label19.Location = New System.Drawing.Point(361, 123)
		Me.Label19.Name = "Label19"
		Me.Label19.Size = New System.Drawing.Size(93, 13)
		Me.Label19.TabIndex = 73
		Me.Label19.Text = "Data Emissão-RIC"
		'
		'SSTab1_TabPage1
		'
		Me.SSTab1_TabPage1.BackColor = System.Drawing.SystemColors.Control
		Me.SSTab1_TabPage1.Controls.Add(Me.chkBenefPensao)
		Me.SSTab1_TabPage1.Controls.Add(Me.chkBenefFichReg)
		Me.SSTab1_TabPage1.Controls.Add(Me.chkEstudante)
		Me.SSTab1_TabPage1.Controls.Add(Me.chkBenefSegVida)
		Me.SSTab1_TabPage1.Controls.Add(Me.chkBenefSegVidaPadrao)
		Me.SSTab1_TabPage1.Controls.Add(Me.txPercSegVidaPadrao)
		Me.SSTab1_TabPage1.Controls.Add(Me.txCartAssMedica)
		Me.SSTab1_TabPage1.Controls.Add(Me.chkIdAssOdonto)
		Me.SSTab1_TabPage1.Controls.Add(Me.txCartAssOdonto)
		Me.SSTab1_TabPage1.Controls.Add(Me.chkBenefAssMedica)
		Me.SSTab1_TabPage1.Controls.Add(Me.Frame3)
		Me.SSTab1_TabPage1.Controls.Add(Me.txeCasamento)
		Me.SSTab1_TabPage1.Controls.Add(Me.txeTutela)
		Me.SSTab1_TabPage1.Controls.Add(Me.txeAdocao)
		Me.SSTab1_TabPage1.Controls.Add(Me.Label26)
		Me.SSTab1_TabPage1.Controls.Add(Me.Label25)
		Me.SSTab1_TabPage1.Controls.Add(Me.Label24)
		Me.SSTab1_TabPage1.Controls.Add(Me.lblPercSegVida)
		Me.SSTab1_TabPage1.Controls.Add(Me.Label10)
		Me.SSTab1_TabPage1.Controls.Add(Me.Label8)
		Me.SSTab1_TabPage1.Controls.Add(Me.Frame2)
		Me.SSTab1_TabPage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SSTab1_TabPage1.Location = New System.Drawing.Point(4, 24)
		Me.SSTab1_TabPage1.Name = "SSTab1_TabPage1"
		Me.SSTab1_TabPage1.Size = New System.Drawing.Size(710, 191)
		Me.SSTab1_TabPage1.TabIndex = 1
		Me.SSTab1_TabPage1.Text = "Dados Benefíciários"
		'
		'chkBenefPensao
		'
		Me.chkBenefPensao.BackColor = System.Drawing.SystemColors.Control
		Me.chkBenefPensao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkBenefPensao.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkBenefPensao.Location = New System.Drawing.Point(208, 19)
		Me.chkBenefPensao.Name = "chkBenefPensao"
		Me.chkBenefPensao.Size = New System.Drawing.Size(250, 16)
		Me.chkBenefPensao.TabIndex = 25
		Me.chkBenefPensao.Text = "Beneficiário de Pensão Judicial/Alimentícia"
		Me.chkBenefPensao.UseVisualStyleBackColor = False
		'
		'chkBenefFichReg
		'
		Me.chkBenefFichReg.BackColor = System.Drawing.SystemColors.Control
		Me.chkBenefFichReg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkBenefFichReg.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkBenefFichReg.Location = New System.Drawing.Point(8, 19)
		Me.chkBenefFichReg.Name = "chkBenefFichReg"
		Me.chkBenefFichReg.Size = New System.Drawing.Size(170, 17)
		Me.chkBenefFichReg.TabIndex = 24
		Me.chkBenefFichReg.Text = "Beneficiário p/ Ficha Registro"
		Me.chkBenefFichReg.UseVisualStyleBackColor = False
		'
		'chkEstudante
		'
		Me.chkEstudante.BackColor = System.Drawing.SystemColors.Control
		Me.chkEstudante.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkEstudante.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkEstudante.Location = New System.Drawing.Point(472, 19)
		Me.chkEstudante.Name = "chkEstudante"
		Me.chkEstudante.Size = New System.Drawing.Size(80, 16)
		Me.chkEstudante.TabIndex = 26
		Me.chkEstudante.Text = "Estudante"
		Me.chkEstudante.UseVisualStyleBackColor = False
		'
		'chkBenefSegVida
		'
		Me.chkBenefSegVida.BackColor = System.Drawing.SystemColors.Control
		Me.chkBenefSegVida.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkBenefSegVida.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkBenefSegVida.Location = New System.Drawing.Point(8, 49)
		Me.chkBenefSegVida.Name = "chkBenefSegVida"
		Me.chkBenefSegVida.Size = New System.Drawing.Size(171, 17)
		Me.chkBenefSegVida.TabIndex = 27
		Me.chkBenefSegVida.Text = "Beneficiário p/Seguro de Vida"
		Me.chkBenefSegVida.UseVisualStyleBackColor = False
		'
		'chkBenefSegVidaPadrao
		'
		Me.chkBenefSegVidaPadrao.BackColor = System.Drawing.SystemColors.Control
		Me.chkBenefSegVidaPadrao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkBenefSegVidaPadrao.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkBenefSegVidaPadrao.Location = New System.Drawing.Point(8, 49)
		Me.chkBenefSegVidaPadrao.Name = "chkBenefSegVidaPadrao"
		Me.chkBenefSegVidaPadrao.Size = New System.Drawing.Size(169, 13)
		Me.chkBenefSegVidaPadrao.TabIndex = 85
		Me.chkBenefSegVidaPadrao.Text = "Beneficiário p/Seguro de Vida"
		Me.chkBenefSegVidaPadrao.UseVisualStyleBackColor = False
		'
		'txPercSegVidaPadrao
		'
		Me.txPercSegVidaPadrao.Enabled = False
		Me.txPercSegVidaPadrao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txPercSegVidaPadrao.Location = New System.Drawing.Point(112, 82)
		Me.txPercSegVidaPadrao.Multiline = True
		Me.txPercSegVidaPadrao.Name = "txPercSegVidaPadrao"
		Me.txPercSegVidaPadrao.Size = New System.Drawing.Size(69, 19)
		Me.txPercSegVidaPadrao.TabIndex = 30
		Me.txPercSegVidaPadrao.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txCartAssMedica
		'
		Me.txCartAssMedica.Enabled = False
		Me.txCartAssMedica.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCartAssMedica.Location = New System.Drawing.Point(316, 82)
		Me.txCartAssMedica.MaxLength = 20
		Me.txCartAssMedica.Multiline = True
		Me.txCartAssMedica.Name = "txCartAssMedica"
		Me.txCartAssMedica.Size = New System.Drawing.Size(121, 19)
		Me.txCartAssMedica.TabIndex = 31
		'
		'chkIdAssOdonto
		'
		Me.chkIdAssOdonto.BackColor = System.Drawing.SystemColors.Control
		Me.chkIdAssOdonto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkIdAssOdonto.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkIdAssOdonto.Location = New System.Drawing.Point(472, 50)
		Me.chkIdAssOdonto.Name = "chkIdAssOdonto"
		Me.chkIdAssOdonto.Size = New System.Drawing.Size(184, 17)
		Me.chkIdAssOdonto.TabIndex = 29
		Me.chkIdAssOdonto.Text = "Beneficiário Assist. Odontológica"
		Me.chkIdAssOdonto.UseVisualStyleBackColor = False
		'
		'txCartAssOdonto
		'
		Me.txCartAssOdonto.Enabled = False
		Me.txCartAssOdonto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCartAssOdonto.Location = New System.Drawing.Point(584, 82)
		Me.txCartAssOdonto.MaxLength = 20
		Me.txCartAssOdonto.Multiline = True
		Me.txCartAssOdonto.Name = "txCartAssOdonto"
		Me.txCartAssOdonto.Size = New System.Drawing.Size(121, 19)
		Me.txCartAssOdonto.TabIndex = 32
		'
		'chkBenefAssMedica
		'
		Me.chkBenefAssMedica.BackColor = System.Drawing.SystemColors.Control
		Me.chkBenefAssMedica.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkBenefAssMedica.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkBenefAssMedica.Location = New System.Drawing.Point(208, 49)
		Me.chkBenefAssMedica.Name = "chkBenefAssMedica"
		Me.chkBenefAssMedica.Size = New System.Drawing.Size(188, 16)
		Me.chkBenefAssMedica.TabIndex = 28
		Me.chkBenefAssMedica.Text = "Beneficiário Assistência Médica"
		Me.chkBenefAssMedica.UseVisualStyleBackColor = False
		'
		'Frame2
		'
		Me.Frame2.BackColor = System.Drawing.SystemColors.Control
		Me.Frame2.Controls.Add(Me.chkDepRPPS)
		Me.Frame2.Controls.Add(Me.chkdepRPPSPermanente)
		Me.Frame2.Controls.Add(Me.txLimDepRPPS)
		Me.Frame2.Controls.Add(Me.Label16)
		Me.Frame2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame2.Location = New System.Drawing.Point(631, 6)
		Me.Frame2.Name = "Frame2"
		Me.Frame2.Size = New System.Drawing.Size(70, 22)
		Me.Frame2.TabIndex = 83
		Me.Frame2.TabStop = False
		Me.Frame2.Visible = False
		'
		'chkDepRPPS
		'
		Me.chkDepRPPS.BackColor = System.Drawing.SystemColors.Control
		Me.chkDepRPPS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkDepRPPS.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkDepRPPS.Location = New System.Drawing.Point(3, 6)
		Me.chkDepRPPS.Name = "chkDepRPPS"
		Me.chkDepRPPS.Size = New System.Drawing.Size(67, 16)
		Me.chkDepRPPS.TabIndex = 33
		Me.chkDepRPPS.Text = "Invisível Dependente para Fins do RPPS - Regime Próprio de Previdência Social"
		Me.chkDepRPPS.UseVisualStyleBackColor = False
		Me.chkDepRPPS.Visible = False
		'
		'chkdepRPPSPermanente
		'
		Me.chkdepRPPSPermanente.BackColor = System.Drawing.SystemColors.Control
		Me.chkdepRPPSPermanente.Enabled = False
		Me.chkdepRPPSPermanente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkdepRPPSPermanente.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkdepRPPSPermanente.Location = New System.Drawing.Point(492, 12)
		Me.chkdepRPPSPermanente.Name = "chkdepRPPSPermanente"
		Me.chkdepRPPSPermanente.Size = New System.Drawing.Size(90, 16)
		Me.chkdepRPPSPermanente.TabIndex = 34
		Me.chkdepRPPSPermanente.Text = "Permanente"
		Me.chkdepRPPSPermanente.UseVisualStyleBackColor = False
		'
		'txLimDepRPPS
		'
		Me.txLimDepRPPS.Enabled = False
		Me.txLimDepRPPS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txLimDepRPPS.Location = New System.Drawing.Point(668, 10)
		Me.txLimDepRPPS.MaxLength = 2
		Me.txLimDepRPPS.Multiline = True
		Me.txLimDepRPPS.Name = "txLimDepRPPS"
		Me.txLimDepRPPS.Size = New System.Drawing.Size(25, 19)
		Me.txLimDepRPPS.TabIndex = 35
		Me.txLimDepRPPS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Label16
		'
		Me.Label16.AutoSize = True
		Me.Label16.BackColor = System.Drawing.SystemColors.Control
		Me.Label16.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label16.Location = New System.Drawing.Point(596, 13)
		Me.Label16.Name = "Label16"
		Me.Label16.Size = New System.Drawing.Size(64, 13)
		Me.Label16.TabIndex = 84
		Me.Label16.Text = "Idade Limite"
		'
		'Frame3
		'
		Me.Frame3.BackColor = System.Drawing.SystemColors.Control
		Me.Frame3.Controls.Add(Me.chkPlanoSaudePrivado)
		Me.Frame3.Controls.Add(Me.chkIncapFisicaMental)
		Me.Frame3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame3.Location = New System.Drawing.Point(8, 109)
		Me.Frame3.Name = "Frame3"
		Me.Frame3.Size = New System.Drawing.Size(697, 33)
		Me.Frame3.TabIndex = 82
		Me.Frame3.TabStop = False
		'
		'chkPlanoSaudePrivado
		'
		Me.chkPlanoSaudePrivado.BackColor = System.Drawing.SystemColors.Control
		Me.chkPlanoSaudePrivado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkPlanoSaudePrivado.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkPlanoSaudePrivado.Location = New System.Drawing.Point(20, 12)
		Me.chkPlanoSaudePrivado.Name = "chkPlanoSaudePrivado"
		Me.chkPlanoSaudePrivado.Size = New System.Drawing.Size(244, 16)
		Me.chkPlanoSaudePrivado.TabIndex = 36
		Me.chkPlanoSaudePrivado.Text = "Dependente em Plano Privado de Saúde"
		Me.chkPlanoSaudePrivado.UseVisualStyleBackColor = False
		'
		'chkIncapFisicaMental
		'
		Me.chkIncapFisicaMental.BackColor = System.Drawing.SystemColors.Control
		Me.chkIncapFisicaMental.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkIncapFisicaMental.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkIncapFisicaMental.Location = New System.Drawing.Point(369, 12)
		Me.chkIncapFisicaMental.Name = "chkIncapFisicaMental"
		Me.chkIncapFisicaMental.Size = New System.Drawing.Size(328, 17)
		Me.chkIncapFisicaMental.TabIndex = 37
		Me.chkIncapFisicaMental.Text = "Dependente tem incapacidade física ou mental para o trabalho"
		Me.chkIncapFisicaMental.UseVisualStyleBackColor = False
		'
		'txeCasamento
		'
		Me.txeCasamento.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txeCasamento.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txeCasamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txeCasamento.HidePromptOnLeave = True
		Me.txeCasamento.Location = New System.Drawing.Point(120, 157)
		Me.txeCasamento.Mask = "##/##/####"
		Me.txeCasamento.Name = "txeCasamento"
		Me.txeCasamento.ResetOnPrompt = False
		Me.txeCasamento.ResetOnSpace = False
		Me.txeCasamento.Size = New System.Drawing.Size(81, 20)
		Me.txeCasamento.TabIndex = 38
		Me.txeCasamento.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		'
		'txeTutela
		'
		Me.txeTutela.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txeTutela.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txeTutela.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txeTutela.HidePromptOnLeave = True
		Me.txeTutela.Location = New System.Drawing.Point(304, 157)
		Me.txeTutela.Mask = "##/##/####"
		Me.txeTutela.Name = "txeTutela"
		Me.txeTutela.ResetOnPrompt = False
		Me.txeTutela.ResetOnSpace = False
		Me.txeTutela.Size = New System.Drawing.Size(81, 20)
		Me.txeTutela.TabIndex = 39
		Me.txeTutela.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		'
		'txeAdocao
		'
		Me.txeAdocao.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txeAdocao.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txeAdocao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txeAdocao.HidePromptOnLeave = True
		Me.txeAdocao.Location = New System.Drawing.Point(496, 157)
		Me.txeAdocao.Mask = "##/##/####"
		Me.txeAdocao.Name = "txeAdocao"
		Me.txeAdocao.ResetOnPrompt = False
		Me.txeAdocao.ResetOnSpace = False
		Me.txeAdocao.Size = New System.Drawing.Size(81, 20)
		Me.txeAdocao.TabIndex = 40
		Me.txeAdocao.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		'
		'Label26
		'
		Me.Label26.AutoSize = True
		Me.Label26.BackColor = System.Drawing.SystemColors.Control
		Me.Label26.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label26.Location = New System.Drawing.Point(406, 160)
		Me.Label26.Name = "Label26"
		Me.Label26.Size = New System.Drawing.Size(85, 13)
		Me.Label26.TabIndex = 92
		Me.Label26.Text = "Data de Adoção"
		'
		'Label25
		'
		Me.Label25.AutoSize = True
		Me.Label25.BackColor = System.Drawing.SystemColors.Control
		Me.Label25.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label25.Location = New System.Drawing.Point(222, 160)
		Me.Label25.Name = "Label25"
		Me.Label25.Size = New System.Drawing.Size(78, 13)
		Me.Label25.TabIndex = 91
		Me.Label25.Text = "Data de Tutela"
		'
		'Label24
		'
		Me.Label24.AutoSize = True
		Me.Label24.BackColor = System.Drawing.SystemColors.Control
		Me.Label24.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label24.Location = New System.Drawing.Point(15, 160)
		Me.Label24.Name = "Label24"
		Me.Label24.Size = New System.Drawing.Size(101, 13)
		Me.Label24.TabIndex = 90
		Me.Label24.Text = "Data de Casamento"
		'
		'lblPercSegVida
		'
		Me.lblPercSegVida.AutoSize = True
		Me.lblPercSegVida.BackColor = System.Drawing.SystemColors.Control
		Me.lblPercSegVida.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.lblPercSegVida.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblPercSegVida.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblPercSegVida.Location = New System.Drawing.Point(9, 85)
		Me.lblPercSegVida.Name = "lblPercSegVida"
		Me.lblPercSegVida.Size = New System.Drawing.Size(99, 13)
		Me.lblPercSegVida.TabIndex = 88
		Me.lblPercSegVida.Text = "Per.Seguro de Vida"
		'
		'Label10
		'
		Me.Label10.AutoSize = True
		Me.Label10.BackColor = System.Drawing.SystemColors.Control
		Me.Label10.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label10.Location = New System.Drawing.Point(204, 85)
		Me.Label10.Name = "Label10"
		Me.Label10.Size = New System.Drawing.Size(108, 13)
		Me.Label10.TabIndex = 87
		Me.Label10.Text = "Nro.Inscr.Ass.Médica"
		'
		'Label8
		'
		Me.Label8.BackColor = System.Drawing.SystemColors.Control
		Me.Label8.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label8.Location = New System.Drawing.Point(464, 84)
		Me.Label8.Name = "Label8"
		Me.Label8.Size = New System.Drawing.Size(117, 13)
		Me.Label8.TabIndex = 86
		Me.Label8.Text = "Nro. Inscr. Ass. Odont."
		'
		'opSexo_001
		'
		Me.opSexo_001.BackColor = System.Drawing.SystemColors.Control
		Me.opSexo_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opSexo_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opSexo_001.Location = New System.Drawing.Point(636, 146)
		Me.opSexo_001.Name = "opSexo_001"
		Me.opSexo_001.Size = New System.Drawing.Size(76, 17)
		Me.opSexo_001.TabIndex = 69
		Me.opSexo_001.TabStop = True
		Me.opSexo_001.Text = "&Feminino"
		Me.opSexo_001.UseVisualStyleBackColor = False
		'
		'opSexo_000
		'
		Me.opSexo_000.BackColor = System.Drawing.SystemColors.Control
		Me.opSexo_000.Checked = True
		Me.opSexo_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opSexo_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opSexo_000.Location = New System.Drawing.Point(552, 146)
		Me.opSexo_000.Name = "opSexo_000"
		Me.opSexo_000.Size = New System.Drawing.Size(76, 17)
		Me.opSexo_000.TabIndex = 4
		Me.opSexo_000.TabStop = True
		Me.opSexo_000.Text = "&Masculino"
		Me.opSexo_000.UseVisualStyleBackColor = False
		'
		'chkIdFalecimento
		'
		Me.chkIdFalecimento.BackColor = System.Drawing.SystemColors.Control
		Me.chkIdFalecimento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkIdFalecimento.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkIdFalecimento.Location = New System.Drawing.Point(464, 191)
		Me.chkIdFalecimento.Name = "chkIdFalecimento"
		Me.chkIdFalecimento.Size = New System.Drawing.Size(133, 16)
		Me.chkIdFalecimento.TabIndex = 41
		Me.chkIdFalecimento.Text = "Dependente Falecido"
		Me.chkIdFalecimento.UseVisualStyleBackColor = False
		'
		'frDtFalecimento
		'
		Me.frDtFalecimento.BackColor = System.Drawing.SystemColors.Control
		Me.frDtFalecimento.Controls.Add(Me.txeDtFalecimento)
		Me.frDtFalecimento.Controls.Add(Me.Label21)
		Me.frDtFalecimento.Controls.Add(Me.lblDtFalecimento)
		Me.frDtFalecimento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.frDtFalecimento.ForeColor = System.Drawing.SystemColors.ControlText
		Me.frDtFalecimento.Location = New System.Drawing.Point(456, 192)
		Me.frDtFalecimento.Name = "frDtFalecimento"
		Me.frDtFalecimento.Size = New System.Drawing.Size(261, 71)
		Me.frDtFalecimento.TabIndex = 65
		Me.frDtFalecimento.TabStop = False
		'
		'txeDtFalecimento
		'
		Me.txeDtFalecimento.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txeDtFalecimento.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txeDtFalecimento.Enabled = False
		Me.txeDtFalecimento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txeDtFalecimento.HidePromptOnLeave = True
		Me.txeDtFalecimento.Location = New System.Drawing.Point(167, 20)
		Me.txeDtFalecimento.Mask = "##/##/####"
		Me.txeDtFalecimento.Name = "txeDtFalecimento"
		Me.txeDtFalecimento.ResetOnPrompt = False
		Me.txeDtFalecimento.ResetOnSpace = False
		Me.txeDtFalecimento.Size = New System.Drawing.Size(81, 20)
		Me.txeDtFalecimento.TabIndex = 66
		Me.txeDtFalecimento.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		'
		'Label21
		'
		Me.Label21.BackColor = System.Drawing.SystemColors.Control
		Me.Label21.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label21.ForeColor = System.Drawing.Color.Blue
		Me.Label21.Location = New System.Drawing.Point(8, 39)
		Me.Label21.Name = "Label21"
		Me.Label21.Size = New System.Drawing.Size(249, 29)
		Me.Label21.TabIndex = 68
		Me.Label21.Text = "Data considerada na apuração dos dependentes para IR, SF e Benefícios."
		'
		'lblDtFalecimento
		'
		Me.lblDtFalecimento.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
		Me.lblDtFalecimento.AutoSize = True
		Me.lblDtFalecimento.BackColor = System.Drawing.SystemColors.Window
		Me.lblDtFalecimento.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.lblDtFalecimento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblDtFalecimento.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lblDtFalecimento.Location = New System.Drawing.Point(8, 23)
		Me.lblDtFalecimento.Name = "lblDtFalecimento"
		Me.lblDtFalecimento.Size = New System.Drawing.Size(152, 13)
		Me.lblDtFalecimento.TabIndex = 67
		Me.lblDtFalecimento.Text = "Data Falecimento Dependente"
		'
		'cmdPlst1_005
		'
		Me.cmdPlst1_005.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPlst1_005.DisabledPicture = CType(resources.GetObject("cmdPlst1_005.DisabledPicture"), System.Drawing.Image)
		Me.cmdPlst1_005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPlst1_005.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPlst1_005.Location = New System.Drawing.Point(152, 263)
		Me.cmdPlst1_005.Name = "cmdPlst1_005"
		Me.cmdPlst1_005.Picture = CType(resources.GetObject("cmdPlst1_005.Picture"), System.Drawing.Image)
		Me.cmdPlst1_005.Size = New System.Drawing.Size(24, 22)
		Me.cmdPlst1_005.TabIndex = 12
		Me.cmdPlst1_005.Text = "..."
		Me.cmdPlst1_005.UseVisualStyleBackColor = False
		'
		'txESTpDepESocial
		'
		Me.txESTpDepESocial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txESTpDepESocial.Location = New System.Drawing.Point(120, 264)
		Me.txESTpDepESocial.MaxLength = 2
		Me.txESTpDepESocial.Name = "txESTpDepESocial"
		Me.txESTpDepESocial.Size = New System.Drawing.Size(29, 20)
		Me.txESTpDepESocial.TabIndex = 11
		'
		'PL1
		'
		Me.PL1.AutoRedraw = True
		Me.PL1.BackColor = System.Drawing.SystemColors.Control
		Me.PL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PL1.InvisibleAtRuntime = True
		Me.PL1.KeyPreview = True
		Me.PL1.Location = New System.Drawing.Point(4, 160)
		Me.PL1.Name = "PL1"
		Me.PL1.Size = New System.Drawing.Size(22, 22)
		Me.PL1.TabIndex = 90
		'
		'txNomeMae
		'
		Me.txNomeMae.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txNomeMae.Location = New System.Drawing.Point(120, 168)
		Me.txNomeMae.MaxLength = 70
		Me.txNomeMae.Name = "txNomeMae"
		Me.txNomeMae.Size = New System.Drawing.Size(598, 20)
		Me.txNomeMae.TabIndex = 5
		'
		'cmdPlst1_003
		'
		Me.cmdPlst1_003.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPlst1_003.DisabledPicture = CType(resources.GetObject("cmdPlst1_003.DisabledPicture"), System.Drawing.Image)
		Me.cmdPlst1_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPlst1_003.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPlst1_003.Location = New System.Drawing.Point(152, 287)
		Me.cmdPlst1_003.Name = "cmdPlst1_003"
		Me.cmdPlst1_003.Picture = CType(resources.GetObject("cmdPlst1_003.Picture"), System.Drawing.Image)
		Me.cmdPlst1_003.Size = New System.Drawing.Size(24, 22)
		Me.cmdPlst1_003.TabIndex = 14
		Me.cmdPlst1_003.Text = "..."
		Me.cmdPlst1_003.UseVisualStyleBackColor = False
		'
		'txEstadoCivil
		'
		Me.txEstadoCivil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txEstadoCivil.Location = New System.Drawing.Point(120, 288)
		Me.txEstadoCivil.MaxLength = 2
		Me.txEstadoCivil.Name = "txEstadoCivil"
		Me.txEstadoCivil.Size = New System.Drawing.Size(29, 20)
		Me.txEstadoCivil.TabIndex = 13
		Me.txEstadoCivil.Tag = "ESTCIVIL"
		'
		'Picture1
		'
		Me.Picture1.AutoSize = True
		Me.Picture1.BackColor = System.Drawing.SystemColors.Window
		Me.Picture1.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
		Me.Picture1.Controls.Add(Me.lblTitulo)
		Me.Picture1.Controls.Add(Me.Label96)
		Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
		Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture1.Location = New System.Drawing.Point(0, 0)
		Me.Picture1.Name = "Picture1"
		Me.Picture1.Size = New System.Drawing.Size(731, 49)
		Me.Picture1.TabIndex = 53
		'
		'lblTitulo
		'
		Me.lblTitulo.AutoSize = True
		Me.lblTitulo.BackColor = System.Drawing.SystemColors.Control
		Me.lblTitulo.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.lblTitulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTitulo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblTitulo.Location = New System.Drawing.Point(8, 8)
		Me.lblTitulo.Name = "lblTitulo"
		Me.lblTitulo.Size = New System.Drawing.Size(168, 13)
		Me.lblTitulo.TabIndex = 55
		Me.lblTitulo.Text = "Manutenção de Dependente"
		'
		'Label96
		'
		Me.Label96.AutoSize = True
		Me.Label96.BackColor = System.Drawing.SystemColors.Control
		Me.Label96.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label96.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label96.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label96.Location = New System.Drawing.Point(28, 24)
		Me.Label96.Name = "Label96"
		Me.Label96.Size = New System.Drawing.Size(246, 13)
		Me.Label96.TabIndex = 54
		Me.Label96.Text = "Lista os dependentes do Colaborador selecionado."
		'
		'stBar
		'
		Me.stBar.Location = New System.Drawing.Point(0, 88)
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
		Me.stBar_Control.Location = New System.Drawing.Point(0, 88)
		Me.stBar_Control.Name = "stBar_Control"
		Me.stBar_Control.ShowItemToolTips = True
		Me.stBar_Control.Size = New System.Drawing.Size(731, 22)
		Me.stBar_Control.TabIndex = 52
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
		Me.stBar_Panel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.stBar_Panel1.ToolTipText = "Número de Matrícula do Colaborador"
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
		Me.stBar_Panel2.Tag = "AutoSize" & Global.Microsoft.VisualBasic.ChrW(13) & "1" & Global.Microsoft.VisualBasic.ChrW(10)
		Me.stBar_Panel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.stBar_Panel2.ToolTipText = "Nome do Colaborador"
		'
		'txTipoDepend
		'
		Me.txTipoDepend.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txTipoDepend.Location = New System.Drawing.Point(120, 216)
		Me.txTipoDepend.MaxLength = 2
		Me.txTipoDepend.Name = "txTipoDepend"
		Me.txTipoDepend.Size = New System.Drawing.Size(29, 20)
		Me.txTipoDepend.TabIndex = 7
		'
		'txTipoBeneficiario
		'
		Me.txTipoBeneficiario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txTipoBeneficiario.Location = New System.Drawing.Point(120, 240)
		Me.txTipoBeneficiario.MaxLength = 2
		Me.txTipoBeneficiario.Name = "txTipoBeneficiario"
		Me.txTipoBeneficiario.Size = New System.Drawing.Size(29, 20)
		Me.txTipoBeneficiario.TabIndex = 9
		'
		'txNomeDP
		'
		Me.txNomeDP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txNomeDP.Location = New System.Drawing.Point(208, 120)
		Me.txNomeDP.MaxLength = 70
		Me.txNomeDP.Name = "txNomeDP"
		Me.txNomeDP.Size = New System.Drawing.Size(510, 20)
		Me.txNomeDP.TabIndex = 1
		'
		'txNroSeqlDP
		'
		Me.txNroSeqlDP.Enabled = False
		Me.txNroSeqlDP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txNroSeqlDP.Location = New System.Drawing.Point(120, 120)
		Me.txNroSeqlDP.MaxLength = 5
		Me.txNroSeqlDP.Name = "txNroSeqlDP"
		Me.txNroSeqlDP.Size = New System.Drawing.Size(41, 20)
		Me.txNroSeqlDP.TabIndex = 0
		'
		'cmdPlst1_001
		'
		Me.cmdPlst1_001.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPlst1_001.DisabledPicture = CType(resources.GetObject("cmdPlst1_001.DisabledPicture"), System.Drawing.Image)
		Me.cmdPlst1_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPlst1_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPlst1_001.Location = New System.Drawing.Point(152, 215)
		Me.cmdPlst1_001.Name = "cmdPlst1_001"
		Me.cmdPlst1_001.Picture = CType(resources.GetObject("cmdPlst1_001.Picture"), System.Drawing.Image)
		Me.cmdPlst1_001.Size = New System.Drawing.Size(24, 22)
		Me.cmdPlst1_001.TabIndex = 8
		Me.cmdPlst1_001.Text = "..."
		Me.cmdPlst1_001.UseVisualStyleBackColor = False
		'
		'cmdPlst1_002
		'
		Me.cmdPlst1_002.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPlst1_002.DisabledPicture = CType(resources.GetObject("cmdPlst1_002.DisabledPicture"), System.Drawing.Image)
		Me.cmdPlst1_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPlst1_002.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPlst1_002.Location = New System.Drawing.Point(152, 239)
		Me.cmdPlst1_002.Name = "cmdPlst1_002"
		Me.cmdPlst1_002.Picture = CType(resources.GetObject("cmdPlst1_002.Picture"), System.Drawing.Image)
		Me.cmdPlst1_002.Size = New System.Drawing.Size(24, 22)
		Me.cmdPlst1_002.TabIndex = 10
		Me.cmdPlst1_002.Text = "..."
		Me.cmdPlst1_002.UseVisualStyleBackColor = False
		'
		'txeCPFNumeroDigito
		'
		Me.txeCPFNumeroDigito.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txeCPFNumeroDigito.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txeCPFNumeroDigito.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txeCPFNumeroDigito.HidePromptOnLeave = True
		Me.txeCPFNumeroDigito.Location = New System.Drawing.Point(304, 144)
		Me.txeCPFNumeroDigito.Name = "txeCPFNumeroDigito"
		Me.txeCPFNumeroDigito.ResetOnPrompt = False
		Me.txeCPFNumeroDigito.ResetOnSpace = False
		Me.txeCPFNumeroDigito.Size = New System.Drawing.Size(153, 20)
		Me.txeCPFNumeroDigito.TabIndex = 3
		Me.txeCPFNumeroDigito.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		'
		'txeDataNascDep
		'
		Me.txeDataNascDep.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txeDataNascDep.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txeDataNascDep.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txeDataNascDep.HidePromptOnLeave = True
		Me.txeDataNascDep.Location = New System.Drawing.Point(120, 144)
		Me.txeDataNascDep.Mask = "##/##/####"
		Me.txeDataNascDep.Name = "txeDataNascDep"
		Me.txeDataNascDep.ResetOnPrompt = False
		Me.txeDataNascDep.ResetOnSpace = False
		Me.txeDataNascDep.Size = New System.Drawing.Size(81, 20)
		Me.txeDataNascDep.TabIndex = 2
		Me.txeDataNascDep.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		'
		'CRTBAR1
		'
		Me.CRTBAR1.Align = VBLibrary.VBRUN.AlignConstants.vbAlignTop
		Me.CRTBAR1.AutoRedraw = True
		Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
		Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
		Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
		Me.CRTBAR1.Name = "CRTBAR1"
		Me.CRTBAR1.Size = New System.Drawing.Size(731, 39)
		Me.CRTBAR1.TabIndex = 56
		'
		'txeDataNascMae
		'
		Me.txeDataNascMae.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txeDataNascMae.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txeDataNascMae.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txeDataNascMae.HidePromptOnLeave = True
		Me.txeDataNascMae.Location = New System.Drawing.Point(120, 192)
		Me.txeDataNascMae.Mask = "##/##/####"
		Me.txeDataNascMae.Name = "txeDataNascMae"
		Me.txeDataNascMae.ResetOnPrompt = False
		Me.txeDataNascMae.ResetOnSpace = False
		Me.txeDataNascMae.Size = New System.Drawing.Size(81, 20)
		Me.txeDataNascMae.TabIndex = 6
		Me.txeDataNascMae.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		'
		'mskDataExcAssMedDirf
		'
		Me.mskDataExcAssMedDirf.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.mskDataExcAssMedDirf.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.mskDataExcAssMedDirf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mskDataExcAssMedDirf.HidePromptOnLeave = True
		Me.mskDataExcAssMedDirf.Location = New System.Drawing.Point(636, 288)
		Me.mskDataExcAssMedDirf.Mask = "##/##/####"
		Me.mskDataExcAssMedDirf.Name = "mskDataExcAssMedDirf"
		Me.mskDataExcAssMedDirf.ResetOnPrompt = False
		Me.mskDataExcAssMedDirf.ResetOnSpace = False
		Me.mskDataExcAssMedDirf.Size = New System.Drawing.Size(81, 20)
		Me.mskDataExcAssMedDirf.TabIndex = 62
		Me.mskDataExcAssMedDirf.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.mskDataExcAssMedDirf.Visible = False
		'
		'Label23
		'
		Me.Label23.BackColor = System.Drawing.SystemColors.Control
		Me.Label23.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label23.Location = New System.Drawing.Point(8, 544)
		Me.Label23.Name = "Label23"
		Me.Label23.Size = New System.Drawing.Size(339, 48)
		Me.Label23.TabIndex = 95
		Me.Label23.Text = "Informe a identificação do subgrupo (421 a 440) do grupo de rubricas do Comprovan" & _
		"te de Rendimentos e (451 a 480) do grupo da DIRF aos quais estão associadas as r" & _
		"ubricas de pensão alimentícia:"
		'
		'Label11
		'
		Me.Label11.BackColor = System.Drawing.SystemColors.Control
		Me.Label11.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label11.ForeColor = System.Drawing.Color.Blue
		Me.Label11.Location = New System.Drawing.Point(389, 550)
		Me.Label11.Name = "Label11"
		Me.Label11.Size = New System.Drawing.Size(333, 35)
		Me.Label11.TabIndex = 94
		Me.Label11.Text = "(Consulte a documentação própria do Comprovante de Rendimentos e DIRF contida no " & _
		"documento referente às Rotinas Anuais.)"
		'
		'Label22
		'
		Me.Label22.BackColor = System.Drawing.SystemColors.Control
		Me.Label22.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label22.Location = New System.Drawing.Point(8, 592)
		Me.Label22.Name = "Label22"
		Me.Label22.Size = New System.Drawing.Size(587, 30)
		Me.Label22.TabIndex = 93
		Me.Label22.Text = "eSocial - Informe a identificação do subgrupo vinculado ao grupo de rubricas de  " & _
		"Pensão Alimentícia do eSocial que define o valor recebido pelo dependente como p" & _
		"ensão:"
		'
		'Label7
		'
		Me.Label7.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
		Me.Label7.AutoSize = True
		Me.Label7.BackColor = System.Drawing.SystemColors.Control
		Me.Label7.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label7.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label7.Location = New System.Drawing.Point(512, 147)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(31, 13)
		Me.Label7.TabIndex = 70
		Me.Label7.Text = "Sexo"
		'
		'lblESTpDepESocial
		'
		Me.lblESTpDepESocial.AutoSize = True
		Me.lblESTpDepESocial.BackColor = System.Drawing.SystemColors.Control
		Me.lblESTpDepESocial.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.lblESTpDepESocial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblESTpDepESocial.ForeColor = System.Drawing.Color.Blue
		Me.lblESTpDepESocial.Location = New System.Drawing.Point(180, 267)
		Me.lblESTpDepESocial.Name = "lblESTpDepESocial"
		Me.lblESTpDepESocial.Size = New System.Drawing.Size(100, 13)
		Me.lblESTpDepESocial.TabIndex = 64
		Me.lblESTpDepESocial.Text = "lblESTpDepESocial"
		'
		'Label20
		'
		Me.Label20.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
		Me.Label20.AutoSize = True
		Me.Label20.BackColor = System.Drawing.SystemColors.Window
		Me.Label20.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label20.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label20.Location = New System.Drawing.Point(22, 267)
		Me.Label20.Name = "Label20"
		Me.Label20.Size = New System.Drawing.Size(95, 13)
		Me.Label20.TabIndex = 63
		Me.Label20.Text = "Tipo  Dep. eSocial"
		'
		'Label15
		'
		Me.Label15.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
		Me.Label15.AutoSize = True
		Me.Label15.BackColor = System.Drawing.SystemColors.Window
		Me.Label15.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label15.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label15.Location = New System.Drawing.Point(398, 291)
		Me.Label15.Name = "Label15"
		Me.Label15.Size = New System.Drawing.Size(226, 13)
		Me.Label15.TabIndex = 61
		Me.Label15.Text = "Data Exclusão Assist. Médica/Odontógica Dirf"
		Me.Label15.Visible = False
		'
		'Label9
		'
		Me.Label9.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
		Me.Label9.AutoSize = True
		Me.Label9.BackColor = System.Drawing.SystemColors.Window
		Me.Label9.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label9.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label9.Location = New System.Drawing.Point(4, 195)
		Me.Label9.Name = "Label9"
		Me.Label9.Size = New System.Drawing.Size(113, 13)
		Me.Label9.TabIndex = 60
		Me.Label9.Text = "Data Nascimento Mãe"
		'
		'Label1
		'
		Me.Label1.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
		Me.Label1.AutoSize = True
		Me.Label1.BackColor = System.Drawing.SystemColors.Window
		Me.Label1.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label1.Location = New System.Drawing.Point(44, 171)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(74, 13)
		Me.Label1.TabIndex = 59
		Me.Label1.Text = "Nome da Mãe"
		'
		'lblEstCiv
		'
		Me.lblEstCiv.AutoSize = True
		Me.lblEstCiv.BackColor = System.Drawing.SystemColors.Control
		Me.lblEstCiv.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.lblEstCiv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblEstCiv.ForeColor = System.Drawing.Color.Blue
		Me.lblEstCiv.Location = New System.Drawing.Point(180, 291)
		Me.lblEstCiv.Name = "lblEstCiv"
		Me.lblEstCiv.Size = New System.Drawing.Size(37, 13)
		Me.lblEstCiv.TabIndex = 58
		Me.lblEstCiv.Text = "EstCiv"
		'
		'Label30
		'
		Me.Label30.AutoSize = True
		Me.Label30.BackColor = System.Drawing.SystemColors.Control
		Me.Label30.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label30.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label30.Location = New System.Drawing.Point(55, 291)
		Me.Label30.Name = "Label30"
		Me.Label30.Size = New System.Drawing.Size(62, 13)
		Me.Label30.TabIndex = 57
		Me.Label30.Text = "Estado Civil"
		'
		'Label18
		'
		Me.Label18.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
		Me.Label18.AutoSize = True
		Me.Label18.BackColor = System.Drawing.SystemColors.Control
		Me.Label18.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label18.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label18.Location = New System.Drawing.Point(273, 147)
		Me.Label18.Name = "Label18"
		Me.Label18.Size = New System.Drawing.Size(27, 13)
		Me.Label18.TabIndex = 51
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
		Me.Label3.Location = New System.Drawing.Point(12, 219)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(105, 13)
		Me.Label3.TabIndex = 50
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
		Me.Label5.Location = New System.Drawing.Point(28, 147)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(89, 13)
		Me.Label5.TabIndex = 49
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
		Me.Label6.Location = New System.Drawing.Point(16, 243)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(101, 13)
		Me.Label6.TabIndex = 48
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
		Me.Label4.Location = New System.Drawing.Point(170, 123)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(35, 13)
		Me.Label4.TabIndex = 47
		Me.Label4.Text = "Nome"
		'
		'Label2
		'
		Me.Label2.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
		Me.Label2.AutoSize = True
		Me.Label2.BackColor = System.Drawing.SystemColors.Window
		Me.Label2.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label2.Location = New System.Drawing.Point(37, 123)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(80, 13)
		Me.Label2.TabIndex = 46
		Me.Label2.Text = "Nr Dependente"
		'
		'lblTpDep
		'
		Me.lblTpDep.AutoSize = True
		Me.lblTpDep.BackColor = System.Drawing.SystemColors.Control
		Me.lblTpDep.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.lblTpDep.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTpDep.ForeColor = System.Drawing.Color.Blue
		Me.lblTpDep.Location = New System.Drawing.Point(180, 219)
		Me.lblTpDep.Name = "lblTpDep"
		Me.lblTpDep.Size = New System.Drawing.Size(40, 13)
		Me.lblTpDep.TabIndex = 45
		Me.lblTpDep.Text = "TpDep"
		'
		'lblTpBenef
		'
		Me.lblTpBenef.AutoSize = True
		Me.lblTpBenef.BackColor = System.Drawing.SystemColors.Control
		Me.lblTpBenef.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.lblTpBenef.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTpBenef.ForeColor = System.Drawing.Color.Blue
		Me.lblTpBenef.Location = New System.Drawing.Point(180, 243)
		Me.lblTpBenef.Name = "lblTpBenef"
		Me.lblTpBenef.Size = New System.Drawing.Size(35, 13)
		Me.lblTpBenef.TabIndex = 44
		Me.lblTpBenef.Text = "Benef"
		'
		'f76CadDependEdita
		'
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
		Me.AutoSize = True
		Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
		Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
		Me.ClientSize = New System.Drawing.Size(731, 633)
		Me.Controls.Add(Me.stBar)
		Me.Controls.Add(Me.txNrSubGrupo)
		Me.Controls.Add(Me.txNrSubGrupoPAeSocial)
		Me.Controls.Add(Me.cmdIncluiProximo)
		Me.Controls.Add(Me.SSTab1)
		Me.Controls.Add(Me.opSexo_001)
		Me.Controls.Add(Me.opSexo_000)
		Me.Controls.Add(Me.chkIdFalecimento)
		Me.Controls.Add(Me.frDtFalecimento)
		Me.Controls.Add(Me.cmdPlst1_005)
		Me.Controls.Add(Me.txESTpDepESocial)
		Me.Controls.Add(Me.PL1)
		Me.Controls.Add(Me.txNomeMae)
		Me.Controls.Add(Me.cmdPlst1_003)
		Me.Controls.Add(Me.txEstadoCivil)
		Me.Controls.Add(Me.txTipoDepend)
		Me.Controls.Add(Me.txTipoBeneficiario)
		Me.Controls.Add(Me.txNomeDP)
		Me.Controls.Add(Me.txNroSeqlDP)
		Me.Controls.Add(Me.cmdPlst1_001)
		Me.Controls.Add(Me.cmdPlst1_002)
		Me.Controls.Add(Me.txeCPFNumeroDigito)
		Me.Controls.Add(Me.txeDataNascDep)
		Me.Controls.Add(Me.txeDataNascMae)
		Me.Controls.Add(Me.mskDataExcAssMedDirf)
		Me.Controls.Add(Me.Label23)
		Me.Controls.Add(Me.Label11)
		Me.Controls.Add(Me.Label22)
		Me.Controls.Add(Me.Label7)
		Me.Controls.Add(Me.lblESTpDepESocial)
		Me.Controls.Add(Me.Label20)
		Me.Controls.Add(Me.Label15)
		Me.Controls.Add(Me.Label9)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.lblEstCiv)
		Me.Controls.Add(Me.Label30)
		Me.Controls.Add(Me.Label18)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.Label5)
		Me.Controls.Add(Me.Label6)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.lblTpDep)
		Me.Controls.Add(Me.lblTpBenef)
		Me.Controls.Add(Me.stBar_Control)
		Me.Controls.Add(Me.CRTBAR1)
		Me.Controls.Add(Me.Picture1)
		Me.HelpContextID = 40101310
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(0, -3)
		Me.MaxButton = False
		Me.MinButton = False
		Me.MinimizeBox = False
		Me.Name = "f76CadDependEdita"
		Me.ScaleHeight = 9525.096!
		Me.ScaleMode = VBLibrary.VBRUN.ScaleModeConstants.vbUser
		Me.ScaleWidth = 11040.52!
		Me.Text = "Cadastro de Dependentes"
		CType(Me.SSTab1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.SSTab1.ResumeLayout(False)
		Me.SSTab1_TabPage0.ResumeLayout(False)
		Me.SSTab1_TabPage0.PerformLayout()
		Me.SSTab1_TabPage1.ResumeLayout(False)
		Me.SSTab1_TabPage1.PerformLayout()
		Me.Frame2.ResumeLayout(False)
		Me.Frame2.PerformLayout()
		Me.Frame3.ResumeLayout(False)
		Me.frDtFalecimento.ResumeLayout(False)
		Me.frDtFalecimento.PerformLayout()
		CType(Me.PL1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Picture1.ResumeLayout(False)
		Me.Picture1.PerformLayout()
		CType(Me.stBar, System.ComponentModel.ISupportInitialize).EndInit()
		Me.stBar_Control.ResumeLayout(False)
		Me.stBar_Control.PerformLayout()
		CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
End Class
