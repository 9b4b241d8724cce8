Partial Friend Class f77CadRequisVaga
	Inherits VBLibrary.VB6Form
#Region "Windows Form Designer generated code "
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()>  _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f77CadRequisVaga))
		Me.picTitulo = New VBLibrary.VB6PictureBox
		Me.lblTitulo = New VBLibrary.VB6Label
		Me.lblSubtitulo = New VBLibrary.VB6Label
		Me.CRTBAR1 = New CRToolBar80.CRTBAR
		Me.SSTab1 = New VBLibrary.VB6SSTab
		Me.SSTab1_TabPage0 = New System.Windows.Forms.TabPage
		Me.cmdBusca = New VBLibrary.VB6CommandButton
		Me.frFiltroSituacao = New VBLibrary.VB6Frame
		Me.cbSelSituacao = New VBLibrary.VB6ComboBox
		Me.Label4 = New VBLibrary.VB6Label
		Me.fraIntervaloDatas_000 = New VBLibrary.VB6Frame
		Me.mskDataFim_000 = New VBLibrary.VB6MaskEdBox
		Me.mskDataIni_000 = New VBLibrary.VB6MaskEdBox
		Me.lblDataFim_000 = New VBLibrary.VB6Label
		Me.lblDataIni_000 = New VBLibrary.VB6Label
		Me.grGrid = New VBLibrary.VB6MSFlexGrid
		Me.SSTab1_TabPage1 = New System.Windows.Forms.TabPage
		Me.Frame7 = New VBLibrary.VB6Frame
		Me.opTipoSubstituicao_001 = New VBLibrary.VB6OptionButton
		Me.opTipoSubstituicao_000 = New VBLibrary.VB6OptionButton
		Me.Frame6 = New VBLibrary.VB6Frame
		Me.opTipoRequisicao_000 = New VBLibrary.VB6OptionButton
		Me.opTipoRequisicao_001 = New VBLibrary.VB6OptionButton
		Me.SSTab2 = New VBLibrary.VB6SSTab
		Me.SSTab2_TabPage0 = New System.Windows.Forms.TabPage
		Me.Frame4 = New VBLibrary.VB6Frame
		Me.lblTabSalRef = New VBLibrary.VB6Label
		Me.cmdPList_010 = New VBLibrary.VB6CommandButton
		Me.txCodSind = New VBLibrary.VB6TextBox
		Me.cbGrupos = New VBLibrary.VB6ComboBox
		Me.VB6Label3 = New VBLibrary.VB6Label
		Me.lblSindicato = New VBLibrary.VB6Label
		Me.VB6Label8 = New VBLibrary.VB6Label
		Me.lblTabSal = New VBLibrary.VB6Label
		Me.cbNiveis = New VBLibrary.VB6ComboBox
		Me.VB6Label6 = New VBLibrary.VB6Label
		Me.lblTipoStep = New VBLibrary.VB6Label
		Me.VB6Label2 = New VBLibrary.VB6Label
		Me.lblClasse = New VBLibrary.VB6Label
		Me.VB6Label4 = New VBLibrary.VB6Label
		Me.VB6Label5 = New VBLibrary.VB6Label
		Me.VB6Frame1 = New VBLibrary.VB6Frame
		Me.txCodProcSeletivo = New VBLibrary.VB6TextBox
		Me.cmdPlst_005 = New VBLibrary.VB6CommandButton
		Me.lblProcessoSeletivo = New VBLibrary.VB6Label
		Me.frPeriodo = New VBLibrary.VB6Frame
		Me.opPerVaga_001 = New VBLibrary.VB6OptionButton
		Me.opPerVaga_000 = New VBLibrary.VB6OptionButton
		Me.txeDataAdmissao = New VBLibrary.VB6MaskEdBox
		Me.VB6Label1 = New VBLibrary.VB6Label
		Me.cmdPlst_009 = New VBLibrary.VB6CommandButton
		Me.txBancoPagto = New VBLibrary.VB6TextBox
		Me.lblBanco = New VBLibrary.VB6Label
		Me.Label12_004 = New VBLibrary.VB6Label
		Me.cmdPlst_008 = New VBLibrary.VB6CommandButton
		Me.txCdReceb = New VBLibrary.VB6TextBox
		Me.lblCdReceb = New VBLibrary.VB6Label
		Me.Label12_003 = New VBLibrary.VB6Label
		Me.cmdPlst_007 = New VBLibrary.VB6CommandButton
		Me.txTpContr = New VBLibrary.VB6TextBox
		Me.txMotivoContr = New VBLibrary.VB6TextBox
		Me.lblMotivoContr = New VBLibrary.VB6Label
		Me.Label12_001 = New VBLibrary.VB6Label
		Me.cmdPlst_006 = New VBLibrary.VB6CommandButton
		Me.lblTpContr = New VBLibrary.VB6Label
		Me.Label12_000 = New VBLibrary.VB6Label
		Me.frVaga = New VBLibrary.VB6Frame
		Me.lblCargoSemVinculo = New VBLibrary.VB6Label
		Me.cmdPlst_000 = New VBLibrary.VB6CommandButton
		Me.txNroVaga = New VBLibrary.VB6TextBox
		Me.lblDataAprovacao = New VBLibrary.VB6Label
		Me.Label17 = New VBLibrary.VB6Label
		Me.lblDataVaga = New VBLibrary.VB6Label
		Me.Label18 = New VBLibrary.VB6Label
		Me.lblTipoPessoa = New VBLibrary.VB6Label
		Me.Label13 = New VBLibrary.VB6Label
		Me.lblCargo = New VBLibrary.VB6Label
		Me.Label12 = New VBLibrary.VB6Label
		Me.Label7 = New VBLibrary.VB6Label
		Me.lblLotacao = New VBLibrary.VB6Label
		Me.lblFilial = New VBLibrary.VB6Label
		Me.Label5 = New VBLibrary.VB6Label
		Me.Label2 = New VBLibrary.VB6Label
		Me.txSalario = New VBLibrary.VB6TextBox
		Me.txCodHorario = New VBLibrary.VB6TextBox
		Me.cmdPlst_004 = New VBLibrary.VB6CommandButton
		Me.cmdPlst_002 = New VBLibrary.VB6CommandButton
		Me.txTipoSalario = New VBLibrary.VB6TextBox
		Me.Label10 = New VBLibrary.VB6Label
		Me.lblNomeHorario = New VBLibrary.VB6Label
		Me.Label9 = New VBLibrary.VB6Label
		Me.lblTipoSalario = New VBLibrary.VB6Label
		Me.Label11 = New VBLibrary.VB6Label
		Me.Label16 = New VBLibrary.VB6Label
		Me.SSTab2_TabPage1 = New System.Windows.Forms.TabPage
		Me.txJustificativa1 = New VBLibrary.VB6TextBox
		Me.txObservacaoRequis1 = New VBLibrary.VB6TextBox
		Me.CRMATR1 = New CRSelMat80.CRMATR
		Me.CRMATR2 = New CRSelMat80.CRMATR
		Me.CRMATR4 = New CRSelMat80.CRMATR
		Me.lblRequisitado = New VBLibrary.VB6Label
		Me.Label6 = New VBLibrary.VB6Label
		Me.Label14 = New VBLibrary.VB6Label
		Me.Label8 = New VBLibrary.VB6Label
		Me.Label22 = New VBLibrary.VB6Label
		Me.SSTab2_TabPage2 = New System.Windows.Forms.TabPage
		Me.Frame3 = New VBLibrary.VB6Frame
		Me.txeDataAcaoAprovador = New VBLibrary.VB6MaskEdBox
		Me.Label27 = New VBLibrary.VB6Label
		Me.txObservacaoAprov1 = New VBLibrary.VB6TextBox
		Me.CRMATR3 = New CRSelMat80.CRMATR
		Me.Label28 = New VBLibrary.VB6Label
		Me.Frame2 = New VBLibrary.VB6Frame
		Me.opOrigem_002 = New VBLibrary.VB6OptionButton
		Me.opOrigem_000 = New VBLibrary.VB6OptionButton
		Me.opOrigem_001 = New VBLibrary.VB6OptionButton
		Me.cbSituacao = New VBLibrary.VB6ComboBox
		Me.txCodRequisicao = New VBLibrary.VB6TextBox
		Me.txeDataInclusao = New VBLibrary.VB6MaskEdBox
		Me.PL1 = New CRPLst80.PL
		Me.Label34 = New VBLibrary.VB6Label
		Me.Label3 = New VBLibrary.VB6Label
		Me.Label1 = New VBLibrary.VB6Label
		CType(Me.picTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.picTitulo.SuspendLayout()
		CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.SSTab1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SSTab1.SuspendLayout()
		Me.SSTab1_TabPage0.SuspendLayout()
		Me.frFiltroSituacao.SuspendLayout()
		Me.fraIntervaloDatas_000.SuspendLayout()
		CType(Me.grGrid, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SSTab1_TabPage1.SuspendLayout()
		Me.Frame7.SuspendLayout()
		Me.Frame6.SuspendLayout()
		CType(Me.SSTab2, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SSTab2.SuspendLayout()
		Me.SSTab2_TabPage0.SuspendLayout()
		Me.Frame4.SuspendLayout()
		Me.VB6Frame1.SuspendLayout()
		Me.frPeriodo.SuspendLayout()
		Me.frVaga.SuspendLayout()
		Me.SSTab2_TabPage1.SuspendLayout()
		CType(Me.CRMATR1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.CRMATR2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.CRMATR4, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SSTab2_TabPage2.SuspendLayout()
		Me.Frame3.SuspendLayout()
		CType(Me.CRMATR3, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Frame2.SuspendLayout()
		CType(Me.PL1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'picTitulo
		'
		Me.picTitulo.BackColor = System.Drawing.SystemColors.HighlightText
		Me.picTitulo.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
		Me.picTitulo.Controls.Add(Me.lblTitulo)
		Me.picTitulo.Controls.Add(Me.lblSubtitulo)
		Me.picTitulo.Dock = System.Windows.Forms.DockStyle.Top
		Me.picTitulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.picTitulo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.picTitulo.Location = New System.Drawing.Point(0, 0)
		Me.picTitulo.Name = "picTitulo"
		Me.picTitulo.Size = New System.Drawing.Size(982, 49)
		Me.picTitulo.TabIndex = 13
		'
		'lblTitulo
		'
		Me.lblTitulo.AutoSize = True
		Me.lblTitulo.BackColor = System.Drawing.SystemColors.Control
		Me.lblTitulo.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.lblTitulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTitulo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblTitulo.Location = New System.Drawing.Point(12, 8)
		Me.lblTitulo.Name = "lblTitulo"
		Me.lblTitulo.Size = New System.Drawing.Size(136, 13)
		Me.lblTitulo.TabIndex = 15
		Me.lblTitulo.Text = "Requisição de Pessoal"
		'
		'lblSubtitulo
		'
		Me.lblSubtitulo.AutoSize = True
		Me.lblSubtitulo.BackColor = System.Drawing.SystemColors.Control
		Me.lblSubtitulo.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.lblSubtitulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblSubtitulo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblSubtitulo.Location = New System.Drawing.Point(28, 28)
		Me.lblSubtitulo.Name = "lblSubtitulo"
		Me.lblSubtitulo.Size = New System.Drawing.Size(328, 13)
		Me.lblSubtitulo.TabIndex = 14
		Me.lblSubtitulo.Text = "Cadastro de Requisições de Pessoal para preenchimento de Vagas."
		'
		'CRTBAR1
		'
		Me.CRTBAR1.Align = VBLibrary.VBRUN.AlignConstants.vbAlignTop
		Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
		Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
		Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
		Me.CRTBAR1.Name = "CRTBAR1"
		Me.CRTBAR1.Size = New System.Drawing.Size(982, 39)
		Me.CRTBAR1.TabIndex = 16
		'
		'SSTab1
		'
		Me.SSTab1.Controls.Add(Me.SSTab1_TabPage0)
		Me.SSTab1.Controls.Add(Me.SSTab1_TabPage1)
		Me.SSTab1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SSTab1.ItemSize = New System.Drawing.Size(62, 20)
		Me.SSTab1.Location = New System.Drawing.Point(8, 96)
		Me.SSTab1.Multiline = True
		Me.SSTab1.Name = "SSTab1"
		Me.SSTab1.SelectedIndex = 0
		Me.SSTab1.ShowToolTips = True
		Me.SSTab1.Size = New System.Drawing.Size(971, 450)
		Me.SSTab1.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
		Me.SSTab1.Tab = 0
		Me.SSTab1.TabCaptionAlignment = System.Drawing.StringAlignment.Center
		Me.SSTab1.TabIndex = 17
		Me.SSTab1.TabMaxWidth = 0
		'
		'SSTab1_TabPage0
		'
		Me.SSTab1_TabPage0.BackColor = System.Drawing.SystemColors.Control
		Me.SSTab1_TabPage0.Controls.Add(Me.cmdBusca)
		Me.SSTab1_TabPage0.Controls.Add(Me.frFiltroSituacao)
		Me.SSTab1_TabPage0.Controls.Add(Me.fraIntervaloDatas_000)
		Me.SSTab1_TabPage0.Controls.Add(Me.grGrid)
		Me.SSTab1_TabPage0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SSTab1_TabPage0.Location = New System.Drawing.Point(4, 24)
		Me.SSTab1_TabPage0.Name = "SSTab1_TabPage0"
		Me.SSTab1_TabPage0.Size = New System.Drawing.Size(963, 422)
		Me.SSTab1_TabPage0.TabIndex = 0
		Me.SSTab1_TabPage0.Text = "Cadastro"
		'
		'cmdBusca
		'
		Me.cmdBusca.BackColor = System.Drawing.SystemColors.Control
		Me.cmdBusca.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdBusca.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdBusca.Location = New System.Drawing.Point(584, 36)
		Me.cmdBusca.Name = "cmdBusca"
		Me.cmdBusca.Size = New System.Drawing.Size(85, 21)
		Me.cmdBusca.TabIndex = 3
		Me.cmdBusca.Text = "&Busca"
		Me.cmdBusca.UseVisualStyleBackColor = False
		'
		'frFiltroSituacao
		'
		Me.frFiltroSituacao.BackColor = System.Drawing.SystemColors.Control
		Me.frFiltroSituacao.Controls.Add(Me.cbSelSituacao)
		Me.frFiltroSituacao.Controls.Add(Me.Label4)
		Me.frFiltroSituacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.frFiltroSituacao.ForeColor = System.Drawing.SystemColors.ControlText
		Me.frFiltroSituacao.Location = New System.Drawing.Point(336, 8)
		Me.frFiltroSituacao.Name = "frFiltroSituacao"
		Me.frFiltroSituacao.Size = New System.Drawing.Size(237, 49)
		Me.frFiltroSituacao.TabIndex = 41
		Me.frFiltroSituacao.TabStop = False
		Me.frFiltroSituacao.Text = "Filtro pela Situação da Requisição"
		'
		'cbSelSituacao
		'
		Me.cbSelSituacao.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cbSelSituacao.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.cbSelSituacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cbSelSituacao.Location = New System.Drawing.Point(72, 20)
		Me.cbSelSituacao.Name = "cbSelSituacao"
		Me.cbSelSituacao.Size = New System.Drawing.Size(145, 21)
		Me.cbSelSituacao.Style = VBLibrary.VBRUN.ComboBoxConstants.vbComboDropdownList
		Me.cbSelSituacao.TabIndex = 2
		'
		'Label4
		'
		Me.Label4.AutoSize = True
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(19, 23)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(49, 13)
		Me.Label4.TabIndex = 42
		Me.Label4.Text = "Situação"
		'
		'fraIntervaloDatas_000
		'
		Me.fraIntervaloDatas_000.BackColor = System.Drawing.SystemColors.Control
		Me.fraIntervaloDatas_000.Controls.Add(Me.mskDataFim_000)
		Me.fraIntervaloDatas_000.Controls.Add(Me.mskDataIni_000)
		Me.fraIntervaloDatas_000.Controls.Add(Me.lblDataFim_000)
		Me.fraIntervaloDatas_000.Controls.Add(Me.lblDataIni_000)
		Me.fraIntervaloDatas_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.fraIntervaloDatas_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraIntervaloDatas_000.Location = New System.Drawing.Point(12, 8)
		Me.fraIntervaloDatas_000.Name = "fraIntervaloDatas_000"
		Me.fraIntervaloDatas_000.Size = New System.Drawing.Size(311, 48)
		Me.fraIntervaloDatas_000.TabIndex = 43
		Me.fraIntervaloDatas_000.TabStop = False
		Me.fraIntervaloDatas_000.Text = "Filtro pelo Intervalo de Inclusão de Requisição"
		'
		'mskDataFim_000
		'
		Me.mskDataFim_000.AllowPromptAsInput = False
		Me.mskDataFim_000.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.mskDataFim_000.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.mskDataFim_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mskDataFim_000.HidePromptOnLeave = True
		Me.mskDataFim_000.Location = New System.Drawing.Point(212, 20)
		Me.mskDataFim_000.Mask = "##/##/####"
		Me.mskDataFim_000.Name = "mskDataFim_000"
		Me.mskDataFim_000.ResetOnPrompt = False
		Me.mskDataFim_000.ResetOnSpace = False
		Me.mskDataFim_000.Size = New System.Drawing.Size(83, 20)
		Me.mskDataFim_000.TabIndex = 1
		Me.mskDataFim_000.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		'
		'mskDataIni_000
		'
		Me.mskDataIni_000.AllowPromptAsInput = False
		Me.mskDataIni_000.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.mskDataIni_000.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.mskDataIni_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mskDataIni_000.HidePromptOnLeave = True
		Me.mskDataIni_000.Location = New System.Drawing.Point(64, 20)
		Me.mskDataIni_000.Mask = "##/##/####"
		Me.mskDataIni_000.Name = "mskDataIni_000"
		Me.mskDataIni_000.ResetOnPrompt = False
		Me.mskDataIni_000.ResetOnSpace = False
		Me.mskDataIni_000.Size = New System.Drawing.Size(83, 20)
		Me.mskDataIni_000.TabIndex = 0
		Me.mskDataIni_000.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		'
		'lblDataFim_000
		'
		Me.lblDataFim_000.AutoSize = True
		Me.lblDataFim_000.BackColor = System.Drawing.SystemColors.Control
		Me.lblDataFim_000.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.lblDataFim_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblDataFim_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDataFim_000.Location = New System.Drawing.Point(180, 23)
		Me.lblDataFim_000.Name = "lblDataFim_000"
		Me.lblDataFim_000.Size = New System.Drawing.Size(29, 13)
		Me.lblDataFim_000.TabIndex = 45
		Me.lblDataFim_000.Text = "Final"
		'
		'lblDataIni_000
		'
		Me.lblDataIni_000.AutoSize = True
		Me.lblDataIni_000.BackColor = System.Drawing.SystemColors.Control
		Me.lblDataIni_000.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.lblDataIni_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblDataIni_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDataIni_000.Location = New System.Drawing.Point(27, 23)
		Me.lblDataIni_000.Name = "lblDataIni_000"
		Me.lblDataIni_000.Size = New System.Drawing.Size(34, 13)
		Me.lblDataIni_000.TabIndex = 44
		Me.lblDataIni_000.Text = "Inicial"
		'
		'grGrid
		'
		Me.grGrid.AllowBigSelection = False
		Me.grGrid.AllowUserResizing = VBLibrary.MSFlexGridLib.AllowUserResizeSettings.flexResizeColumns
		Me.grGrid.Appearance = VBLibrary.MSFlexGridLib.AppearanceSettings.flexFlat
		Me.grGrid.BackColorBkg = System.Drawing.Color.Empty
		Me.grGrid.BackColorFixed = System.Drawing.Color.Empty
		Me.grGrid.BackColorSel = System.Drawing.Color.Empty
		Me.grGrid.BorderStyle = VBLibrary.MSFlexGridLib.BorderStyleSettings.flexBorderNone
		Me.grGrid.FixedCols = 0
		Me.grGrid.FocusRect = VBLibrary.MSFlexGridLib.FocusRectSettings.flexFocusNone
		Me.grGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.grGrid.ForeColorFixed = System.Drawing.Color.Empty
		Me.grGrid.ForeColorSel = System.Drawing.Color.Empty
		Me.grGrid.FormatString = Nothing
		Me.grGrid.GridColor = System.Drawing.Color.Empty
		Me.grGrid.GridColorFixed = System.Drawing.Color.Empty
		Me.grGrid.GridLines = VBLibrary.MSFlexGridLib.GridLineSettings.flexGridNone
		Me.grGrid.GridLinesFixed = VBLibrary.MSFlexGridLib.GridLineSettings.flexGridNone
		Me.grGrid.GridLineWidth = 0
		Me.grGrid.HighLight = VBLibrary.MSFlexGridLib.HighLightSettings.flexHighlightNever
		Me.grGrid.Location = New System.Drawing.Point(8, 64)
		Me.grGrid.Name = "grGrid"
		Me.grGrid.Redraw = False
		Me.grGrid.SelectionMode = VBLibrary.MSFlexGridLib.SelectionModeSettings.flexSelectionByRow
		Me.grGrid.Size = New System.Drawing.Size(949, 333)
		Me.grGrid.TabIndex = 18
		'
		'SSTab1_TabPage1
		'
		Me.SSTab1_TabPage1.BackColor = System.Drawing.SystemColors.Control
		Me.SSTab1_TabPage1.Controls.Add(Me.Frame7)
		Me.SSTab1_TabPage1.Controls.Add(Me.Frame6)
		Me.SSTab1_TabPage1.Controls.Add(Me.SSTab2)
		Me.SSTab1_TabPage1.Controls.Add(Me.Frame2)
		Me.SSTab1_TabPage1.Controls.Add(Me.cbSituacao)
		Me.SSTab1_TabPage1.Controls.Add(Me.txCodRequisicao)
		Me.SSTab1_TabPage1.Controls.Add(Me.txeDataInclusao)
		Me.SSTab1_TabPage1.Controls.Add(Me.PL1)
		Me.SSTab1_TabPage1.Controls.Add(Me.Label34)
		Me.SSTab1_TabPage1.Controls.Add(Me.Label3)
		Me.SSTab1_TabPage1.Controls.Add(Me.Label1)
		Me.SSTab1_TabPage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SSTab1_TabPage1.Location = New System.Drawing.Point(4, 24)
		Me.SSTab1_TabPage1.Name = "SSTab1_TabPage1"
		Me.SSTab1_TabPage1.Size = New System.Drawing.Size(963, 422)
		Me.SSTab1_TabPage1.TabIndex = 1
		Me.SSTab1_TabPage1.Text = "..."
		'
		'Frame7
		'
		Me.Frame7.BackColor = System.Drawing.SystemColors.Control
		Me.Frame7.Controls.Add(Me.opTipoSubstituicao_001)
		Me.Frame7.Controls.Add(Me.opTipoSubstituicao_000)
		Me.Frame7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame7.Location = New System.Drawing.Point(248, 20)
		Me.Frame7.Name = "Frame7"
		Me.Frame7.Size = New System.Drawing.Size(173, 61)
		Me.Frame7.TabIndex = 38
		Me.Frame7.TabStop = False
		Me.Frame7.Text = "Tipo Substituição"
		'
		'opTipoSubstituicao_001
		'
		Me.opTipoSubstituicao_001.BackColor = System.Drawing.SystemColors.Control
		Me.opTipoSubstituicao_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opTipoSubstituicao_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opTipoSubstituicao_001.Location = New System.Drawing.Point(16, 38)
		Me.opTipoSubstituicao_001.Name = "opTipoSubstituicao_001"
		Me.opTipoSubstituicao_001.Size = New System.Drawing.Size(146, 18)
		Me.opTipoSubstituicao_001.TabIndex = 40
		Me.opTipoSubstituicao_001.TabStop = True
		Me.opTipoSubstituicao_001.Text = "Movimentação Interna"
		Me.opTipoSubstituicao_001.UseVisualStyleBackColor = False
		'
		'opTipoSubstituicao_000
		'
		Me.opTipoSubstituicao_000.BackColor = System.Drawing.SystemColors.Control
		Me.opTipoSubstituicao_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opTipoSubstituicao_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opTipoSubstituicao_000.Location = New System.Drawing.Point(16, 18)
		Me.opTipoSubstituicao_000.Name = "opTipoSubstituicao_000"
		Me.opTipoSubstituicao_000.Size = New System.Drawing.Size(104, 18)
		Me.opTipoSubstituicao_000.TabIndex = 39
		Me.opTipoSubstituicao_000.TabStop = True
		Me.opTipoSubstituicao_000.Text = "Desligamento"
		Me.opTipoSubstituicao_000.UseVisualStyleBackColor = False
		'
		'Frame6
		'
		Me.Frame6.BackColor = System.Drawing.SystemColors.Control
		Me.Frame6.Controls.Add(Me.opTipoRequisicao_000)
		Me.Frame6.Controls.Add(Me.opTipoRequisicao_001)
		Me.Frame6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame6.Location = New System.Drawing.Point(100, 20)
		Me.Frame6.Name = "Frame6"
		Me.Frame6.Size = New System.Drawing.Size(141, 61)
		Me.Frame6.TabIndex = 35
		Me.Frame6.TabStop = False
		Me.Frame6.Text = "Tipo Requisição"
		'
		'opTipoRequisicao_000
		'
		Me.opTipoRequisicao_000.BackColor = System.Drawing.SystemColors.Control
		Me.opTipoRequisicao_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opTipoRequisicao_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opTipoRequisicao_000.Location = New System.Drawing.Point(16, 18)
		Me.opTipoRequisicao_000.Name = "opTipoRequisicao_000"
		Me.opTipoRequisicao_000.Size = New System.Drawing.Size(95, 16)
		Me.opTipoRequisicao_000.TabIndex = 37
		Me.opTipoRequisicao_000.TabStop = True
		Me.opTipoRequisicao_000.Text = "Substituição"
		Me.opTipoRequisicao_000.UseVisualStyleBackColor = False
		'
		'opTipoRequisicao_001
		'
		Me.opTipoRequisicao_001.BackColor = System.Drawing.SystemColors.Control
		Me.opTipoRequisicao_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opTipoRequisicao_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opTipoRequisicao_001.Location = New System.Drawing.Point(16, 38)
		Me.opTipoRequisicao_001.Name = "opTipoRequisicao_001"
		Me.opTipoRequisicao_001.Size = New System.Drawing.Size(117, 16)
		Me.opTipoRequisicao_001.TabIndex = 36
		Me.opTipoRequisicao_001.TabStop = True
		Me.opTipoRequisicao_001.Text = "Aumento Quadro"
		Me.opTipoRequisicao_001.UseVisualStyleBackColor = False
		'
		'SSTab2
		'
		Me.SSTab2.Controls.Add(Me.SSTab2_TabPage0)
		Me.SSTab2.Controls.Add(Me.SSTab2_TabPage1)
		Me.SSTab2.Controls.Add(Me.SSTab2_TabPage2)
		Me.SSTab2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SSTab2.ItemSize = New System.Drawing.Size(62, 20)
		Me.SSTab2.Location = New System.Drawing.Point(8, 92)
		Me.SSTab2.Multiline = True
		Me.SSTab2.Name = "SSTab2"
		Me.SSTab2.SelectedIndex = 0
		Me.SSTab2.ShowToolTips = True
		Me.SSTab2.Size = New System.Drawing.Size(949, 324)
		Me.SSTab2.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
		Me.SSTab2.Tab = 1
		Me.SSTab2.TabCaptionAlignment = System.Drawing.StringAlignment.Center
		Me.SSTab2.TabIndex = 26
		Me.SSTab2.TabMaxWidth = 0
		'
		'SSTab2_TabPage0
		'
		Me.SSTab2_TabPage0.BackColor = System.Drawing.SystemColors.Control
		Me.SSTab2_TabPage0.Controls.Add(Me.Frame4)
		Me.SSTab2_TabPage0.Controls.Add(Me.Label16)
		Me.SSTab2_TabPage0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SSTab2_TabPage0.Location = New System.Drawing.Point(4, 24)
		Me.SSTab2_TabPage0.Name = "SSTab2_TabPage0"
		Me.SSTab2_TabPage0.Size = New System.Drawing.Size(941, 296)
		Me.SSTab2_TabPage0.TabIndex = 0
		Me.SSTab2_TabPage0.Text = "Característica da Vaga"
		'
		'Frame4
		'
		Me.Frame4.BackColor = System.Drawing.SystemColors.Control
		Me.Frame4.Controls.Add(Me.lblTabSalRef)
		Me.Frame4.Controls.Add(Me.cmdPList_010)
		Me.Frame4.Controls.Add(Me.txCodSind)
		Me.Frame4.Controls.Add(Me.cbGrupos)
		Me.Frame4.Controls.Add(Me.VB6Label3)
		Me.Frame4.Controls.Add(Me.lblSindicato)
		Me.Frame4.Controls.Add(Me.VB6Label8)
		Me.Frame4.Controls.Add(Me.lblTabSal)
		Me.Frame4.Controls.Add(Me.cbNiveis)
		Me.Frame4.Controls.Add(Me.VB6Label6)
		Me.Frame4.Controls.Add(Me.lblTipoStep)
		Me.Frame4.Controls.Add(Me.VB6Label2)
		Me.Frame4.Controls.Add(Me.lblClasse)
		Me.Frame4.Controls.Add(Me.VB6Label4)
		Me.Frame4.Controls.Add(Me.VB6Label5)
		Me.Frame4.Controls.Add(Me.VB6Frame1)
		Me.Frame4.Controls.Add(Me.frPeriodo)
		Me.Frame4.Controls.Add(Me.txeDataAdmissao)
		Me.Frame4.Controls.Add(Me.VB6Label1)
		Me.Frame4.Controls.Add(Me.cmdPlst_009)
		Me.Frame4.Controls.Add(Me.txBancoPagto)
		Me.Frame4.Controls.Add(Me.lblBanco)
		Me.Frame4.Controls.Add(Me.Label12_004)
		Me.Frame4.Controls.Add(Me.cmdPlst_008)
		Me.Frame4.Controls.Add(Me.txCdReceb)
		Me.Frame4.Controls.Add(Me.lblCdReceb)
		Me.Frame4.Controls.Add(Me.Label12_003)
		Me.Frame4.Controls.Add(Me.cmdPlst_007)
		Me.Frame4.Controls.Add(Me.txTpContr)
		Me.Frame4.Controls.Add(Me.txMotivoContr)
		Me.Frame4.Controls.Add(Me.lblMotivoContr)
		Me.Frame4.Controls.Add(Me.Label12_001)
		Me.Frame4.Controls.Add(Me.cmdPlst_006)
		Me.Frame4.Controls.Add(Me.lblTpContr)
		Me.Frame4.Controls.Add(Me.Label12_000)
		Me.Frame4.Controls.Add(Me.frVaga)
		Me.Frame4.Controls.Add(Me.txSalario)
		Me.Frame4.Controls.Add(Me.txCodHorario)
		Me.Frame4.Controls.Add(Me.cmdPlst_004)
		Me.Frame4.Controls.Add(Me.cmdPlst_002)
		Me.Frame4.Controls.Add(Me.txTipoSalario)
		Me.Frame4.Controls.Add(Me.Label10)
		Me.Frame4.Controls.Add(Me.lblNomeHorario)
		Me.Frame4.Controls.Add(Me.Label9)
		Me.Frame4.Controls.Add(Me.lblTipoSalario)
		Me.Frame4.Controls.Add(Me.Label11)
		Me.Frame4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame4.Location = New System.Drawing.Point(9, 8)
		Me.Frame4.Name = "Frame4"
		Me.Frame4.Size = New System.Drawing.Size(921, 281)
		Me.Frame4.TabIndex = 46
		Me.Frame4.TabStop = False
		'
		'lblTabSalRef
		'
		Me.lblTabSalRef.BackColor = System.Drawing.SystemColors.Control
		Me.lblTabSalRef.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTabSalRef.ForeColor = System.Drawing.Color.Blue
		Me.lblTabSalRef.Location = New System.Drawing.Point(536, 112)
		Me.lblTabSalRef.Name = "lblTabSalRef"
		Me.lblTabSalRef.Size = New System.Drawing.Size(376, 13)
		Me.lblTabSalRef.TabIndex = 202
		Me.lblTabSalRef.Text = "Tabela Salarial de Ref.:"
		'
		'cmdPList_010
		'
		Me.cmdPList_010.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPList_010.DisabledPicture = CType(resources.GetObject("cmdPList_010.DisabledPicture"), System.Drawing.Image)
		Me.cmdPList_010.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPList_010.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPList_010.Location = New System.Drawing.Point(626, 59)
		Me.cmdPList_010.Name = "cmdPList_010"
		Me.cmdPList_010.Picture = CType(resources.GetObject("cmdPList_010.Picture"), System.Drawing.Image)
		Me.cmdPList_010.Size = New System.Drawing.Size(24, 22)
		Me.cmdPList_010.TabIndex = 9
		Me.cmdPList_010.Text = "..."
		Me.cmdPList_010.UseVisualStyleBackColor = False
		'
		'txCodSind
		'
		Me.txCodSind.Enabled = False
		Me.txCodSind.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCodSind.Location = New System.Drawing.Point(578, 60)
		Me.txCodSind.Name = "txCodSind"
		Me.txCodSind.Size = New System.Drawing.Size(45, 20)
		Me.txCodSind.TabIndex = 8
		'
		'cbGrupos
		'
		Me.cbGrupos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cbGrupos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cbGrupos.Location = New System.Drawing.Point(578, 11)
		Me.cbGrupos.Name = "cbGrupos"
		Me.cbGrupos.Size = New System.Drawing.Size(333, 21)
		Me.cbGrupos.Style = VBLibrary.VBRUN.ComboBoxConstants.vbComboDropdownList
		Me.cbGrupos.TabIndex = 201
		'
		'VB6Label3
		'
		Me.VB6Label3.AutoSize = True
		Me.VB6Label3.BackColor = System.Drawing.SystemColors.Control
		Me.VB6Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.VB6Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.VB6Label3.Location = New System.Drawing.Point(747, 39)
		Me.VB6Label3.Name = "VB6Label3"
		Me.VB6Label3.Size = New System.Drawing.Size(77, 13)
		Me.VB6Label3.TabIndex = 200
		Me.VB6Label3.Text = "Tabela Salarial"
		'
		'lblSindicato
		'
		Me.lblSindicato.BackColor = System.Drawing.SystemColors.Control
		Me.lblSindicato.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblSindicato.ForeColor = System.Drawing.Color.Blue
		Me.lblSindicato.Location = New System.Drawing.Point(653, 64)
		Me.lblSindicato.Name = "lblSindicato"
		Me.lblSindicato.Size = New System.Drawing.Size(258, 13)
		Me.lblSindicato.TabIndex = 11
		Me.lblSindicato.Text = "Sindicato"
		'
		'VB6Label8
		'
		Me.VB6Label8.AutoSize = True
		Me.VB6Label8.BackColor = System.Drawing.SystemColors.Control
		Me.VB6Label8.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.VB6Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.VB6Label8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.VB6Label8.Location = New System.Drawing.Point(524, 63)
		Me.VB6Label8.Name = "VB6Label8"
		Me.VB6Label8.Size = New System.Drawing.Size(51, 13)
		Me.VB6Label8.TabIndex = 10
		Me.VB6Label8.Text = "Sindicato"
		'
		'lblTabSal
		'
		Me.lblTabSal.BackColor = System.Drawing.SystemColors.Control
		Me.lblTabSal.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
		Me.lblTabSal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTabSal.ForeColor = System.Drawing.Color.Blue
		Me.lblTabSal.Location = New System.Drawing.Point(828, 37)
		Me.lblTabSal.Name = "lblTabSal"
		Me.lblTabSal.Size = New System.Drawing.Size(84, 19)
		Me.lblTabSal.TabIndex = 199
		'
		'cbNiveis
		'
		Me.cbNiveis.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cbNiveis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cbNiveis.Location = New System.Drawing.Point(578, 85)
		Me.cbNiveis.Name = "cbNiveis"
		Me.cbNiveis.Size = New System.Drawing.Size(149, 21)
		Me.cbNiveis.Style = VBLibrary.VBRUN.ComboBoxConstants.vbComboDropdownList
		Me.cbNiveis.TabIndex = 196
		'
		'VB6Label6
		'
		Me.VB6Label6.AutoSize = True
		Me.VB6Label6.BackColor = System.Drawing.SystemColors.Control
		Me.VB6Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.VB6Label6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.VB6Label6.Location = New System.Drawing.Point(536, 88)
		Me.VB6Label6.Name = "VB6Label6"
		Me.VB6Label6.Size = New System.Drawing.Size(38, 13)
		Me.VB6Label6.TabIndex = 197
		Me.VB6Label6.Text = "Níveis"
		'
		'lblTipoStep
		'
		Me.lblTipoStep.BackColor = System.Drawing.SystemColors.Control
		Me.lblTipoStep.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
		Me.lblTipoStep.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTipoStep.ForeColor = System.Drawing.Color.Blue
		Me.lblTipoStep.Location = New System.Drawing.Point(695, 39)
		Me.lblTipoStep.Name = "lblTipoStep"
		Me.lblTipoStep.Size = New System.Drawing.Size(48, 17)
		Me.lblTipoStep.TabIndex = 195
		Me.lblTipoStep.Text = "Fixo"
		'
		'VB6Label2
		'
		Me.VB6Label2.AutoSize = True
		Me.VB6Label2.BackColor = System.Drawing.SystemColors.Control
		Me.VB6Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.VB6Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.VB6Label2.Location = New System.Drawing.Point(663, 40)
		Me.VB6Label2.Name = "VB6Label2"
		Me.VB6Label2.Size = New System.Drawing.Size(29, 13)
		Me.VB6Label2.TabIndex = 194
		Me.VB6Label2.Text = "Step"
		'
		'lblClasse
		'
		Me.lblClasse.BackColor = System.Drawing.SystemColors.Control
		Me.lblClasse.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
		Me.lblClasse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblClasse.ForeColor = System.Drawing.Color.Blue
		Me.lblClasse.Location = New System.Drawing.Point(578, 39)
		Me.lblClasse.Name = "lblClasse"
		Me.lblClasse.Size = New System.Drawing.Size(82, 17)
		Me.lblClasse.TabIndex = 191
		Me.lblClasse.Text = "Classe"
		'
		'VB6Label4
		'
		Me.VB6Label4.AutoSize = True
		Me.VB6Label4.BackColor = System.Drawing.SystemColors.Control
		Me.VB6Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.VB6Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.VB6Label4.Location = New System.Drawing.Point(536, 41)
		Me.VB6Label4.Name = "VB6Label4"
		Me.VB6Label4.Size = New System.Drawing.Size(38, 13)
		Me.VB6Label4.TabIndex = 190
		Me.VB6Label4.Text = "Classe"
		'
		'VB6Label5
		'
		Me.VB6Label5.AutoSize = True
		Me.VB6Label5.BackColor = System.Drawing.SystemColors.Control
		Me.VB6Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.VB6Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.VB6Label5.Location = New System.Drawing.Point(538, 15)
		Me.VB6Label5.Name = "VB6Label5"
		Me.VB6Label5.Size = New System.Drawing.Size(36, 13)
		Me.VB6Label5.TabIndex = 189
		Me.VB6Label5.Text = "Grupo"
		'
		'VB6Frame1
		'
		Me.VB6Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.VB6Frame1.Controls.Add(Me.txCodProcSeletivo)
		Me.VB6Frame1.Controls.Add(Me.cmdPlst_005)
		Me.VB6Frame1.Controls.Add(Me.lblProcessoSeletivo)
		Me.VB6Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.VB6Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.VB6Frame1.Location = New System.Drawing.Point(11, 213)
		Me.VB6Frame1.Name = "VB6Frame1"
		Me.VB6Frame1.Size = New System.Drawing.Size(399, 59)
		Me.VB6Frame1.TabIndex = 187
		Me.VB6Frame1.TabStop = False
		Me.VB6Frame1.Text = "Processo Seletivo"
		'
		'txCodProcSeletivo
		'
		Me.txCodProcSeletivo.Enabled = False
		Me.txCodProcSeletivo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCodProcSeletivo.Location = New System.Drawing.Point(13, 19)
		Me.txCodProcSeletivo.MaxLength = 8
		Me.txCodProcSeletivo.Name = "txCodProcSeletivo"
		Me.txCodProcSeletivo.Size = New System.Drawing.Size(92, 20)
		Me.txCodProcSeletivo.TabIndex = 49
		Me.txCodProcSeletivo.TabStop = False
		'
		'cmdPlst_005
		'
		Me.cmdPlst_005.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPlst_005.DisabledPicture = CType(resources.GetObject("cmdPlst_005.DisabledPicture"), System.Drawing.Image)
		Me.cmdPlst_005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPlst_005.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPlst_005.Location = New System.Drawing.Point(109, 18)
		Me.cmdPlst_005.Name = "cmdPlst_005"
		Me.cmdPlst_005.Picture = CType(resources.GetObject("cmdPlst_005.Picture"), System.Drawing.Image)
		Me.cmdPlst_005.Size = New System.Drawing.Size(24, 22)
		Me.cmdPlst_005.TabIndex = 48
		Me.cmdPlst_005.Text = "..."
		Me.cmdPlst_005.UseVisualStyleBackColor = False
		'
		'lblProcessoSeletivo
		'
		Me.lblProcessoSeletivo.BackColor = System.Drawing.SystemColors.Control
		Me.lblProcessoSeletivo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblProcessoSeletivo.ForeColor = System.Drawing.Color.Blue
		Me.lblProcessoSeletivo.Location = New System.Drawing.Point(139, 21)
		Me.lblProcessoSeletivo.Name = "lblProcessoSeletivo"
		Me.lblProcessoSeletivo.Size = New System.Drawing.Size(255, 32)
		Me.lblProcessoSeletivo.TabIndex = 50
		Me.lblProcessoSeletivo.Text = "lblProcessoSeletivo"
		'
		'frPeriodo
		'
		Me.frPeriodo.BackColor = System.Drawing.SystemColors.Control
		Me.frPeriodo.Controls.Add(Me.opPerVaga_001)
		Me.frPeriodo.Controls.Add(Me.opPerVaga_000)
		Me.frPeriodo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.frPeriodo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.frPeriodo.Location = New System.Drawing.Point(416, 213)
		Me.frPeriodo.Name = "frPeriodo"
		Me.frPeriodo.Size = New System.Drawing.Size(103, 59)
		Me.frPeriodo.TabIndex = 54
		Me.frPeriodo.TabStop = False
		Me.frPeriodo.Text = "Período (Turno)"
		'
		'opPerVaga_001
		'
		Me.opPerVaga_001.BackColor = System.Drawing.SystemColors.Control
		Me.opPerVaga_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opPerVaga_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opPerVaga_001.Location = New System.Drawing.Point(20, 36)
		Me.opPerVaga_001.Name = "opPerVaga_001"
		Me.opPerVaga_001.Size = New System.Drawing.Size(65, 17)
		Me.opPerVaga_001.TabIndex = 56
		Me.opPerVaga_001.TabStop = True
		Me.opPerVaga_001.Text = "Noturno"
		Me.opPerVaga_001.UseVisualStyleBackColor = False
		'
		'opPerVaga_000
		'
		Me.opPerVaga_000.BackColor = System.Drawing.SystemColors.Control
		Me.opPerVaga_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opPerVaga_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opPerVaga_000.Location = New System.Drawing.Point(20, 16)
		Me.opPerVaga_000.Name = "opPerVaga_000"
		Me.opPerVaga_000.Size = New System.Drawing.Size(57, 17)
		Me.opPerVaga_000.TabIndex = 55
		Me.opPerVaga_000.TabStop = True
		Me.opPerVaga_000.Text = "Diurno"
		Me.opPerVaga_000.UseVisualStyleBackColor = False
		'
		'txeDataAdmissao
		'
		Me.txeDataAdmissao.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txeDataAdmissao.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txeDataAdmissao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txeDataAdmissao.HidePromptOnLeave = True
		Me.txeDataAdmissao.Location = New System.Drawing.Point(92, 167)
		Me.txeDataAdmissao.Mask = "##/##/####"
		Me.txeDataAdmissao.Name = "txeDataAdmissao"
		Me.txeDataAdmissao.ResetOnPrompt = False
		Me.txeDataAdmissao.ResetOnSpace = False
		Me.txeDataAdmissao.Size = New System.Drawing.Size(88, 20)
		Me.txeDataAdmissao.TabIndex = 184
		Me.txeDataAdmissao.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		'
		'VB6Label1
		'
		Me.VB6Label1.AutoSize = True
		Me.VB6Label1.BackColor = System.Drawing.SystemColors.Control
		Me.VB6Label1.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.VB6Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.VB6Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.VB6Label1.Location = New System.Drawing.Point(34, 169)
		Me.VB6Label1.Name = "VB6Label1"
		Me.VB6Label1.Size = New System.Drawing.Size(52, 13)
		Me.VB6Label1.TabIndex = 185
		Me.VB6Label1.Text = "Admissão"
		'
		'cmdPlst_009
		'
		Me.cmdPlst_009.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPlst_009.DisabledPicture = CType(resources.GetObject("cmdPlst_009.DisabledPicture"), System.Drawing.Image)
		Me.cmdPlst_009.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPlst_009.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPlst_009.Location = New System.Drawing.Point(156, 139)
		Me.cmdPlst_009.Name = "cmdPlst_009"
		Me.cmdPlst_009.Picture = CType(resources.GetObject("cmdPlst_009.Picture"), System.Drawing.Image)
		Me.cmdPlst_009.Size = New System.Drawing.Size(24, 22)
		Me.cmdPlst_009.TabIndex = 181
		Me.cmdPlst_009.Text = "..."
		Me.cmdPlst_009.UseVisualStyleBackColor = False
		'
		'txBancoPagto
		'
		Me.txBancoPagto.BackColor = System.Drawing.Color.White
		Me.txBancoPagto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txBancoPagto.Location = New System.Drawing.Point(92, 140)
		Me.txBancoPagto.MaxLength = 8
		Me.txBancoPagto.Name = "txBancoPagto"
		Me.txBancoPagto.ReadOnly = True
		Me.txBancoPagto.Size = New System.Drawing.Size(61, 20)
		Me.txBancoPagto.TabIndex = 180
		'
		'lblBanco
		'
		Me.lblBanco.BackColor = System.Drawing.SystemColors.Control
		Me.lblBanco.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.lblBanco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblBanco.ForeColor = System.Drawing.Color.Blue
		Me.lblBanco.Location = New System.Drawing.Point(180, 144)
		Me.lblBanco.Name = "lblBanco"
		Me.lblBanco.Size = New System.Drawing.Size(341, 13)
		Me.lblBanco.TabIndex = 183
		Me.lblBanco.Text = "Banco"
		'
		'Label12_004
		'
		Me.Label12_004.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
		Me.Label12_004.AutoSize = True
		Me.Label12_004.BackColor = System.Drawing.SystemColors.Window
		Me.Label12_004.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label12_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label12_004.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label12_004.Location = New System.Drawing.Point(16, 143)
		Me.Label12_004.Name = "Label12_004"
		Me.Label12_004.Size = New System.Drawing.Size(72, 13)
		Me.Label12_004.TabIndex = 182
		Me.Label12_004.Text = "Banco Pagto."
		'
		'cmdPlst_008
		'
		Me.cmdPlst_008.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPlst_008.DisabledPicture = CType(resources.GetObject("cmdPlst_008.DisabledPicture"), System.Drawing.Image)
		Me.cmdPlst_008.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPlst_008.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPlst_008.Location = New System.Drawing.Point(156, 87)
		Me.cmdPlst_008.Name = "cmdPlst_008"
		Me.cmdPlst_008.Picture = CType(resources.GetObject("cmdPlst_008.Picture"), System.Drawing.Image)
		Me.cmdPlst_008.Size = New System.Drawing.Size(24, 22)
		Me.cmdPlst_008.TabIndex = 177
		Me.cmdPlst_008.Text = "..."
		Me.cmdPlst_008.UseVisualStyleBackColor = False
		'
		'txCdReceb
		'
		Me.txCdReceb.BackColor = System.Drawing.Color.White
		Me.txCdReceb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCdReceb.Location = New System.Drawing.Point(104, 88)
		Me.txCdReceb.Name = "txCdReceb"
		Me.txCdReceb.ReadOnly = True
		Me.txCdReceb.Size = New System.Drawing.Size(49, 20)
		Me.txCdReceb.TabIndex = 176
		Me.txCdReceb.Tag = "CODRECEB"
		'
		'lblCdReceb
		'
		Me.lblCdReceb.BackColor = System.Drawing.SystemColors.Control
		Me.lblCdReceb.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.lblCdReceb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblCdReceb.ForeColor = System.Drawing.Color.Blue
		Me.lblCdReceb.Location = New System.Drawing.Point(181, 93)
		Me.lblCdReceb.Name = "lblCdReceb"
		Me.lblCdReceb.Size = New System.Drawing.Size(341, 13)
		Me.lblCdReceb.TabIndex = 179
		Me.lblCdReceb.Text = "CdReceb"
		'
		'Label12_003
		'
		Me.Label12_003.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
		Me.Label12_003.AutoSize = True
		Me.Label12_003.BackColor = System.Drawing.SystemColors.Window
		Me.Label12_003.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label12_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label12_003.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label12_003.Location = New System.Drawing.Point(5, 91)
		Me.Label12_003.Name = "Label12_003"
		Me.Label12_003.Size = New System.Drawing.Size(95, 13)
		Me.Label12_003.TabIndex = 178
		Me.Label12_003.Text = "Cod. Recebimento"
		Me.Label12_003.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'cmdPlst_007
		'
		Me.cmdPlst_007.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPlst_007.DisabledPicture = CType(resources.GetObject("cmdPlst_007.DisabledPicture"), System.Drawing.Image)
		Me.cmdPlst_007.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPlst_007.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPlst_007.Location = New System.Drawing.Point(156, 35)
		Me.cmdPlst_007.Name = "cmdPlst_007"
		Me.cmdPlst_007.Picture = CType(resources.GetObject("cmdPlst_007.Picture"), System.Drawing.Image)
		Me.cmdPlst_007.Size = New System.Drawing.Size(24, 22)
		Me.cmdPlst_007.TabIndex = 173
		Me.cmdPlst_007.Text = "..."
		Me.cmdPlst_007.UseVisualStyleBackColor = False
		'
		'txTpContr
		'
		Me.txTpContr.BackColor = System.Drawing.Color.White
		Me.txTpContr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txTpContr.Location = New System.Drawing.Point(104, 11)
		Me.txTpContr.Name = "txTpContr"
		Me.txTpContr.ReadOnly = True
		Me.txTpContr.Size = New System.Drawing.Size(49, 20)
		Me.txTpContr.TabIndex = 172
		Me.txTpContr.Tag = ""
		'
		'txMotivoContr
		'
		Me.txMotivoContr.BackColor = System.Drawing.Color.White
		Me.txMotivoContr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txMotivoContr.Location = New System.Drawing.Point(104, 36)
		Me.txMotivoContr.Name = "txMotivoContr"
		Me.txMotivoContr.ReadOnly = True
		Me.txMotivoContr.Size = New System.Drawing.Size(49, 20)
		Me.txMotivoContr.TabIndex = 172
		Me.txMotivoContr.Tag = "MOTCONTR"
		'
		'lblMotivoContr
		'
		Me.lblMotivoContr.BackColor = System.Drawing.SystemColors.Control
		Me.lblMotivoContr.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.lblMotivoContr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblMotivoContr.ForeColor = System.Drawing.Color.Blue
		Me.lblMotivoContr.Location = New System.Drawing.Point(181, 40)
		Me.lblMotivoContr.Name = "lblMotivoContr"
		Me.lblMotivoContr.Size = New System.Drawing.Size(341, 13)
		Me.lblMotivoContr.TabIndex = 175
		Me.lblMotivoContr.Text = "Motivo"
		'
		'Label12_001
		'
		Me.Label12_001.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
		Me.Label12_001.AutoSize = True
		Me.Label12_001.BackColor = System.Drawing.SystemColors.Window
		Me.Label12_001.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label12_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label12_001.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label12_001.Location = New System.Drawing.Point(3, 39)
		Me.Label12_001.Name = "Label12_001"
		Me.Label12_001.Size = New System.Drawing.Size(97, 13)
		Me.Label12_001.TabIndex = 174
		Me.Label12_001.Text = "Motivo do Contrato"
		'
		'cmdPlst_006
		'
		Me.cmdPlst_006.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPlst_006.DisabledPicture = CType(resources.GetObject("cmdPlst_006.DisabledPicture"), System.Drawing.Image)
		Me.cmdPlst_006.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPlst_006.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPlst_006.Location = New System.Drawing.Point(156, 10)
		Me.cmdPlst_006.Name = "cmdPlst_006"
		Me.cmdPlst_006.Picture = CType(resources.GetObject("cmdPlst_006.Picture"), System.Drawing.Image)
		Me.cmdPlst_006.Size = New System.Drawing.Size(24, 22)
		Me.cmdPlst_006.TabIndex = 169
		Me.cmdPlst_006.Text = "..."
		Me.cmdPlst_006.UseVisualStyleBackColor = False
		'
		'lblTpContr
		'
		Me.lblTpContr.BackColor = System.Drawing.SystemColors.Control
		Me.lblTpContr.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.lblTpContr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTpContr.ForeColor = System.Drawing.Color.Blue
		Me.lblTpContr.Location = New System.Drawing.Point(180, 15)
		Me.lblTpContr.Name = "lblTpContr"
		Me.lblTpContr.Size = New System.Drawing.Size(341, 13)
		Me.lblTpContr.TabIndex = 171
		Me.lblTpContr.Text = "TpContr"
		'
		'Label12_000
		'
		Me.Label12_000.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
		Me.Label12_000.AutoSize = True
		Me.Label12_000.BackColor = System.Drawing.SystemColors.Window
		Me.Label12_000.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label12_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label12_000.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label12_000.Location = New System.Drawing.Point(14, 14)
		Me.Label12_000.Name = "Label12_000"
		Me.Label12_000.Size = New System.Drawing.Size(86, 13)
		Me.Label12_000.TabIndex = 170
		Me.Label12_000.Text = "Tipo de Contrato"
		'
		'frVaga
		'
		Me.frVaga.BackColor = System.Drawing.SystemColors.Control
		Me.frVaga.Controls.Add(Me.lblCargoSemVinculo)
		Me.frVaga.Controls.Add(Me.cmdPlst_000)
		Me.frVaga.Controls.Add(Me.txNroVaga)
		Me.frVaga.Controls.Add(Me.lblDataAprovacao)
		Me.frVaga.Controls.Add(Me.Label17)
		Me.frVaga.Controls.Add(Me.lblDataVaga)
		Me.frVaga.Controls.Add(Me.Label18)
		Me.frVaga.Controls.Add(Me.lblTipoPessoa)
		Me.frVaga.Controls.Add(Me.Label13)
		Me.frVaga.Controls.Add(Me.lblCargo)
		Me.frVaga.Controls.Add(Me.Label12)
		Me.frVaga.Controls.Add(Me.Label7)
		Me.frVaga.Controls.Add(Me.lblLotacao)
		Me.frVaga.Controls.Add(Me.lblFilial)
		Me.frVaga.Controls.Add(Me.Label5)
		Me.frVaga.Controls.Add(Me.Label2)
		Me.frVaga.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.frVaga.ForeColor = System.Drawing.SystemColors.ControlText
		Me.frVaga.Location = New System.Drawing.Point(527, 129)
		Me.frVaga.Name = "frVaga"
		Me.frVaga.Size = New System.Drawing.Size(388, 143)
		Me.frVaga.TabIndex = 65
		Me.frVaga.TabStop = False
		Me.frVaga.Text = "Vaga"
		'
		'lblCargoSemVinculo
		'
		Me.lblCargoSemVinculo.BackColor = System.Drawing.SystemColors.Control
		Me.lblCargoSemVinculo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblCargoSemVinculo.ForeColor = System.Drawing.Color.Blue
		Me.lblCargoSemVinculo.Location = New System.Drawing.Point(167, 22)
		Me.lblCargoSemVinculo.Name = "lblCargoSemVinculo"
		Me.lblCargoSemVinculo.Size = New System.Drawing.Size(219, 16)
		Me.lblCargoSemVinculo.TabIndex = 81
		Me.lblCargoSemVinculo.Text = "(Cargo sem Grupo de atividades vinculado)"
		Me.lblCargoSemVinculo.Visible = False
		'
		'cmdPlst_000
		'
		Me.cmdPlst_000.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPlst_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPlst_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPlst_000.Location = New System.Drawing.Point(142, 19)
		Me.cmdPlst_000.Name = "cmdPlst_000"
		Me.cmdPlst_000.Size = New System.Drawing.Size(24, 22)
		Me.cmdPlst_000.TabIndex = 69
		Me.cmdPlst_000.Text = "..."
		Me.cmdPlst_000.UseVisualStyleBackColor = False
		'
		'txNroVaga
		'
		Me.txNroVaga.Enabled = False
		Me.txNroVaga.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txNroVaga.Location = New System.Drawing.Point(64, 20)
		Me.txNroVaga.MaxLength = 10
		Me.txNroVaga.Name = "txNroVaga"
		Me.txNroVaga.Size = New System.Drawing.Size(75, 20)
		Me.txNroVaga.TabIndex = 67
		Me.txNroVaga.TabStop = False
		Me.txNroVaga.Text = "0"
		Me.txNroVaga.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'lblDataAprovacao
		'
		Me.lblDataAprovacao.BackColor = System.Drawing.SystemColors.Control
		Me.lblDataAprovacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblDataAprovacao.ForeColor = System.Drawing.SystemColors.Highlight
		Me.lblDataAprovacao.Location = New System.Drawing.Point(289, 123)
		Me.lblDataAprovacao.Name = "lblDataAprovacao"
		Me.lblDataAprovacao.Size = New System.Drawing.Size(85, 17)
		Me.lblDataAprovacao.TabIndex = 80
		Me.lblDataAprovacao.Text = "Data Aprovação"
		'
		'Label17
		'
		Me.Label17.AutoSize = True
		Me.Label17.BackColor = System.Drawing.SystemColors.Control
		Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label17.Location = New System.Drawing.Point(201, 123)
		Me.Label17.Name = "Label17"
		Me.Label17.Size = New System.Drawing.Size(70, 13)
		Me.Label17.TabIndex = 79
		Me.Label17.Text = "Aprovada em"
		'
		'lblDataVaga
		'
		Me.lblDataVaga.BackColor = System.Drawing.SystemColors.Control
		Me.lblDataVaga.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblDataVaga.ForeColor = System.Drawing.SystemColors.Highlight
		Me.lblDataVaga.Location = New System.Drawing.Point(104, 122)
		Me.lblDataVaga.Name = "lblDataVaga"
		Me.lblDataVaga.Size = New System.Drawing.Size(65, 17)
		Me.lblDataVaga.TabIndex = 78
		Me.lblDataVaga.Text = "Data"
		'
		'Label18
		'
		Me.Label18.AutoSize = True
		Me.Label18.BackColor = System.Drawing.SystemColors.Control
		Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label18.Location = New System.Drawing.Point(16, 122)
		Me.Label18.Name = "Label18"
		Me.Label18.Size = New System.Drawing.Size(73, 13)
		Me.Label18.TabIndex = 77
		Me.Label18.Text = "Data da Vaga"
		'
		'lblTipoPessoa
		'
		Me.lblTipoPessoa.BackColor = System.Drawing.SystemColors.Control
		Me.lblTipoPessoa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTipoPessoa.ForeColor = System.Drawing.SystemColors.Highlight
		Me.lblTipoPessoa.Location = New System.Drawing.Point(100, 102)
		Me.lblTipoPessoa.Name = "lblTipoPessoa"
		Me.lblTipoPessoa.Size = New System.Drawing.Size(281, 13)
		Me.lblTipoPessoa.TabIndex = 76
		Me.lblTipoPessoa.Text = "Tipo Pessoa"
		'
		'Label13
		'
		Me.Label13.AutoSize = True
		Me.Label13.BackColor = System.Drawing.SystemColors.Control
		Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label13.Location = New System.Drawing.Point(15, 102)
		Me.Label13.Name = "Label13"
		Me.Label13.Size = New System.Drawing.Size(81, 13)
		Me.Label13.TabIndex = 75
		Me.Label13.Text = "Tipo de Pessoa"
		'
		'lblCargo
		'
		Me.lblCargo.BackColor = System.Drawing.SystemColors.Control
		Me.lblCargo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblCargo.ForeColor = System.Drawing.SystemColors.Highlight
		Me.lblCargo.Location = New System.Drawing.Point(64, 82)
		Me.lblCargo.Name = "lblCargo"
		Me.lblCargo.Size = New System.Drawing.Size(317, 16)
		Me.lblCargo.TabIndex = 74
		Me.lblCargo.Text = "Cargo"
		'
		'Label12
		'
		Me.Label12.AutoSize = True
		Me.Label12.BackColor = System.Drawing.SystemColors.Control
		Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label12.Location = New System.Drawing.Point(16, 82)
		Me.Label12.Name = "Label12"
		Me.Label12.Size = New System.Drawing.Size(35, 13)
		Me.Label12.TabIndex = 73
		Me.Label12.Text = "Cargo"
		'
		'Label7
		'
		Me.Label7.AutoSize = True
		Me.Label7.BackColor = System.Drawing.SystemColors.Control
		Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label7.Location = New System.Drawing.Point(16, 63)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(46, 13)
		Me.Label7.TabIndex = 72
		Me.Label7.Text = "Lotação"
		'
		'lblLotacao
		'
		Me.lblLotacao.BackColor = System.Drawing.SystemColors.Control
		Me.lblLotacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblLotacao.ForeColor = System.Drawing.SystemColors.Highlight
		Me.lblLotacao.Location = New System.Drawing.Point(64, 63)
		Me.lblLotacao.Name = "lblLotacao"
		Me.lblLotacao.Size = New System.Drawing.Size(319, 14)
		Me.lblLotacao.TabIndex = 71
		Me.lblLotacao.Text = "Lotacao"
		'
		'lblFilial
		'
		Me.lblFilial.BackColor = System.Drawing.SystemColors.Control
		Me.lblFilial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblFilial.ForeColor = System.Drawing.SystemColors.Highlight
		Me.lblFilial.Location = New System.Drawing.Point(64, 43)
		Me.lblFilial.Name = "lblFilial"
		Me.lblFilial.Size = New System.Drawing.Size(317, 16)
		Me.lblFilial.TabIndex = 70
		Me.lblFilial.Text = "filial"
		'
		'Label5
		'
		Me.Label5.AutoSize = True
		Me.Label5.BackColor = System.Drawing.SystemColors.Control
		Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(16, 43)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(27, 13)
		Me.Label5.TabIndex = 68
		Me.Label5.Text = "Filial"
		'
		'Label2
		'
		Me.Label2.AutoSize = True
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(16, 23)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(44, 13)
		Me.Label2.TabIndex = 66
		Me.Label2.Text = "Número"
		'
		'txSalario
		'
		Me.txSalario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txSalario.Location = New System.Drawing.Point(825, 86)
		Me.txSalario.Name = "txSalario"
		Me.txSalario.Size = New System.Drawing.Size(87, 20)
		Me.txSalario.TabIndex = 59
		Me.txSalario.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txCodHorario
		'
		Me.txCodHorario.BackColor = System.Drawing.Color.White
		Me.txCodHorario.Enabled = False
		Me.txCodHorario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCodHorario.Location = New System.Drawing.Point(53, 114)
		Me.txCodHorario.MaxLength = 8
		Me.txCodHorario.Name = "txCodHorario"
		Me.txCodHorario.ReadOnly = True
		Me.txCodHorario.Size = New System.Drawing.Size(100, 20)
		Me.txCodHorario.TabIndex = 58
		Me.txCodHorario.TabStop = False
		'
		'cmdPlst_004
		'
		Me.cmdPlst_004.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPlst_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPlst_004.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPlst_004.Location = New System.Drawing.Point(156, 113)
		Me.cmdPlst_004.Name = "cmdPlst_004"
		Me.cmdPlst_004.Size = New System.Drawing.Size(24, 22)
		Me.cmdPlst_004.TabIndex = 57
		Me.cmdPlst_004.Text = "..."
		Me.cmdPlst_004.UseVisualStyleBackColor = False
		'
		'cmdPlst_002
		'
		Me.cmdPlst_002.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPlst_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPlst_002.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPlst_002.Location = New System.Drawing.Point(156, 61)
		Me.cmdPlst_002.Name = "cmdPlst_002"
		Me.cmdPlst_002.Size = New System.Drawing.Size(24, 22)
		Me.cmdPlst_002.TabIndex = 53
		Me.cmdPlst_002.Text = "..."
		Me.cmdPlst_002.UseVisualStyleBackColor = False
		'
		'txTipoSalario
		'
		Me.txTipoSalario.BackColor = System.Drawing.Color.White
		Me.txTipoSalario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txTipoSalario.Location = New System.Drawing.Point(104, 62)
		Me.txTipoSalario.Name = "txTipoSalario"
		Me.txTipoSalario.ReadOnly = True
		Me.txTipoSalario.Size = New System.Drawing.Size(49, 20)
		Me.txTipoSalario.TabIndex = 52
		'
		'Label10
		'
		Me.Label10.AutoSize = True
		Me.Label10.BackColor = System.Drawing.SystemColors.Control
		Me.Label10.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label10.Location = New System.Drawing.Point(782, 89)
		Me.Label10.Name = "Label10"
		Me.Label10.Size = New System.Drawing.Size(39, 13)
		Me.Label10.TabIndex = 64
		Me.Label10.Text = "Salário"
		'
		'lblNomeHorario
		'
		Me.lblNomeHorario.BackColor = System.Drawing.SystemColors.Control
		Me.lblNomeHorario.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.lblNomeHorario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblNomeHorario.ForeColor = System.Drawing.Color.Blue
		Me.lblNomeHorario.Location = New System.Drawing.Point(181, 118)
		Me.lblNomeHorario.Name = "lblNomeHorario"
		Me.lblNomeHorario.Size = New System.Drawing.Size(340, 13)
		Me.lblNomeHorario.TabIndex = 63
		Me.lblNomeHorario.Text = "lblNomeHorario"
		'
		'Label9
		'
		Me.Label9.AutoSize = True
		Me.Label9.BackColor = System.Drawing.SystemColors.Control
		Me.Label9.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label9.Location = New System.Drawing.Point(8, 117)
		Me.Label9.Name = "Label9"
		Me.Label9.Size = New System.Drawing.Size(41, 13)
		Me.Label9.TabIndex = 62
		Me.Label9.Text = "Horário"
		'
		'lblTipoSalario
		'
		Me.lblTipoSalario.BackColor = System.Drawing.SystemColors.Control
		Me.lblTipoSalario.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.lblTipoSalario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTipoSalario.ForeColor = System.Drawing.Color.Blue
		Me.lblTipoSalario.Location = New System.Drawing.Point(182, 66)
		Me.lblTipoSalario.Name = "lblTipoSalario"
		Me.lblTipoSalario.Size = New System.Drawing.Size(279, 13)
		Me.lblTipoSalario.TabIndex = 61
		Me.lblTipoSalario.Text = "lblTipoSalario"
		'
		'Label11
		'
		Me.Label11.AutoSize = True
		Me.Label11.BackColor = System.Drawing.SystemColors.Control
		Me.Label11.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label11.Location = New System.Drawing.Point(37, 65)
		Me.Label11.Name = "Label11"
		Me.Label11.Size = New System.Drawing.Size(63, 13)
		Me.Label11.TabIndex = 60
		Me.Label11.Text = "Tipo Salário"
		'
		'Label16
		'
		Me.Label16.AutoSize = True
		Me.Label16.BackColor = System.Drawing.SystemColors.Control
		Me.Label16.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label16.Location = New System.Drawing.Point(33, 12)
		Me.Label16.Name = "Label16"
		Me.Label16.Size = New System.Drawing.Size(56, 13)
		Me.Label16.TabIndex = 32
		Me.Label16.Text = "Aprovador"
		'
		'SSTab2_TabPage1
		'
		Me.SSTab2_TabPage1.BackColor = System.Drawing.SystemColors.Control
		Me.SSTab2_TabPage1.Controls.Add(Me.txJustificativa1)
		Me.SSTab2_TabPage1.Controls.Add(Me.txObservacaoRequis1)
		Me.SSTab2_TabPage1.Controls.Add(Me.CRMATR1)
		Me.SSTab2_TabPage1.Controls.Add(Me.CRMATR2)
		Me.SSTab2_TabPage1.Controls.Add(Me.CRMATR4)
		Me.SSTab2_TabPage1.Controls.Add(Me.lblRequisitado)
		Me.SSTab2_TabPage1.Controls.Add(Me.Label6)
		Me.SSTab2_TabPage1.Controls.Add(Me.Label14)
		Me.SSTab2_TabPage1.Controls.Add(Me.Label8)
		Me.SSTab2_TabPage1.Controls.Add(Me.Label22)
		Me.SSTab2_TabPage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SSTab2_TabPage1.Location = New System.Drawing.Point(4, 24)
		Me.SSTab2_TabPage1.Name = "SSTab2_TabPage1"
		Me.SSTab2_TabPage1.Size = New System.Drawing.Size(941, 296)
		Me.SSTab2_TabPage1.TabIndex = 1
		Me.SSTab2_TabPage1.Text = "Requisitante"
		'
		'txJustificativa1
		'
		Me.txJustificativa1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txJustificativa1.Location = New System.Drawing.Point(476, 32)
		Me.txJustificativa1.MaxLength = 250
		Me.txJustificativa1.Multiline = True
		Me.txJustificativa1.Name = "txJustificativa1"
		Me.txJustificativa1.ScrollBars = VBLibrary.VBRUN.ScrollBarConstants.vbVertical
		Me.txJustificativa1.Size = New System.Drawing.Size(452, 111)
		Me.txJustificativa1.TabIndex = 8
		Me.txJustificativa1.TabStop = False
		'
		'txObservacaoRequis1
		'
		Me.txObservacaoRequis1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txObservacaoRequis1.Location = New System.Drawing.Point(477, 164)
		Me.txObservacaoRequis1.MaxLength = 250
		Me.txObservacaoRequis1.Multiline = True
		Me.txObservacaoRequis1.Name = "txObservacaoRequis1"
		Me.txObservacaoRequis1.ScrollBars = VBLibrary.VBRUN.ScrollBarConstants.vbVertical
		Me.txObservacaoRequis1.Size = New System.Drawing.Size(451, 111)
		Me.txObservacaoRequis1.TabIndex = 9
		Me.txObservacaoRequis1.TabStop = False
		'
		'CRMATR1
		'
		Me.CRMATR1.BackColor = System.Drawing.SystemColors.Control
		Me.CRMATR1.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.CRMATR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CRMATR1.Location = New System.Drawing.Point(12, 24)
		Me.CRMATR1.MaximumSize = New System.Drawing.Size(694, 98)
		Me.CRMATR1.MinimumSize = New System.Drawing.Size(414, 76)
		Me.CRMATR1.Name = "CRMATR1"
		Me.CRMATR1.ScaleMode = VBLibrary.VBRUN.ScaleModeConstants.vbPixels
		Me.CRMATR1.Size = New System.Drawing.Size(456, 76)
		Me.CRMATR1.TabIndex = 6
		'
		'CRMATR2
		'
		Me.CRMATR2.BackColor = System.Drawing.SystemColors.Control
		Me.CRMATR2.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.CRMATR2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CRMATR2.Location = New System.Drawing.Point(11, 114)
		Me.CRMATR2.MaximumSize = New System.Drawing.Size(694, 98)
		Me.CRMATR2.MinimumSize = New System.Drawing.Size(414, 76)
		Me.CRMATR2.Name = "CRMATR2"
		Me.CRMATR2.ScaleMode = VBLibrary.VBRUN.ScaleModeConstants.vbPixels
		Me.CRMATR2.Size = New System.Drawing.Size(458, 76)
		Me.CRMATR2.TabIndex = 7
		'
		'CRMATR4
		'
		Me.CRMATR4.BackColor = System.Drawing.SystemColors.Control
		Me.CRMATR4.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.CRMATR4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CRMATR4.Location = New System.Drawing.Point(12, 204)
		Me.CRMATR4.MaximumSize = New System.Drawing.Size(694, 98)
		Me.CRMATR4.MinimumSize = New System.Drawing.Size(414, 76)
		Me.CRMATR4.Name = "CRMATR4"
		Me.CRMATR4.ScaleMode = VBLibrary.VBRUN.ScaleModeConstants.vbPixels
		Me.CRMATR4.Size = New System.Drawing.Size(460, 76)
		Me.CRMATR4.TabIndex = 82
		'
		'lblRequisitado
		'
		Me.lblRequisitado.AutoSize = True
		Me.lblRequisitado.BackColor = System.Drawing.SystemColors.Control
		Me.lblRequisitado.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.lblRequisitado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblRequisitado.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblRequisitado.Location = New System.Drawing.Point(15, 192)
		Me.lblRequisitado.Name = "lblRequisitado"
		Me.lblRequisitado.Size = New System.Drawing.Size(63, 13)
		Me.lblRequisitado.TabIndex = 83
		Me.lblRequisitado.Text = "Requisitado"
		'
		'Label6
		'
		Me.Label6.AutoSize = True
		Me.Label6.BackColor = System.Drawing.SystemColors.Control
		Me.Label6.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6.Location = New System.Drawing.Point(13, 103)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(61, 13)
		Me.Label6.TabIndex = 31
		Me.Label6.Text = "Substituído"
		'
		'Label14
		'
		Me.Label14.AutoSize = True
		Me.Label14.BackColor = System.Drawing.SystemColors.Control
		Me.Label14.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label14.Location = New System.Drawing.Point(14, 12)
		Me.Label14.Name = "Label14"
		Me.Label14.Size = New System.Drawing.Size(66, 13)
		Me.Label14.TabIndex = 30
		Me.Label14.Text = "Requisitante"
		'
		'Label8
		'
		Me.Label8.AutoSize = True
		Me.Label8.BackColor = System.Drawing.SystemColors.Control
		Me.Label8.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label8.Location = New System.Drawing.Point(473, 14)
		Me.Label8.Name = "Label8"
		Me.Label8.Size = New System.Drawing.Size(62, 13)
		Me.Label8.TabIndex = 29
		Me.Label8.Text = "Justificativa"
		'
		'Label22
		'
		Me.Label22.AutoSize = True
		Me.Label22.BackColor = System.Drawing.SystemColors.Control
		Me.Label22.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label22.Location = New System.Drawing.Point(474, 148)
		Me.Label22.Name = "Label22"
		Me.Label22.Size = New System.Drawing.Size(65, 13)
		Me.Label22.TabIndex = 27
		Me.Label22.Text = "Observação"
		'
		'SSTab2_TabPage2
		'
		Me.SSTab2_TabPage2.BackColor = System.Drawing.SystemColors.Control
		Me.SSTab2_TabPage2.Controls.Add(Me.Frame3)
		Me.SSTab2_TabPage2.Controls.Add(Me.txObservacaoAprov1)
		Me.SSTab2_TabPage2.Controls.Add(Me.CRMATR3)
		Me.SSTab2_TabPage2.Controls.Add(Me.Label28)
		Me.SSTab2_TabPage2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SSTab2_TabPage2.Location = New System.Drawing.Point(4, 24)
		Me.SSTab2_TabPage2.Name = "SSTab2_TabPage2"
		Me.SSTab2_TabPage2.Size = New System.Drawing.Size(941, 296)
		Me.SSTab2_TabPage2.TabIndex = 2
		Me.SSTab2_TabPage2.Text = "Aprovador"
		'
		'Frame3
		'
		Me.Frame3.BackColor = System.Drawing.SystemColors.Control
		Me.Frame3.Controls.Add(Me.txeDataAcaoAprovador)
		Me.Frame3.Controls.Add(Me.Label27)
		Me.Frame3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame3.Location = New System.Drawing.Point(712, 28)
		Me.Frame3.Name = "Frame3"
		Me.Frame3.Size = New System.Drawing.Size(137, 69)
		Me.Frame3.TabIndex = 33
		Me.Frame3.TabStop = False
		Me.Frame3.Text = "Data Ação Aprovador"
		'
		'txeDataAcaoAprovador
		'
		Me.txeDataAcaoAprovador.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txeDataAcaoAprovador.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txeDataAcaoAprovador.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txeDataAcaoAprovador.HidePromptOnLeave = True
		Me.txeDataAcaoAprovador.Location = New System.Drawing.Point(24, 36)
		Me.txeDataAcaoAprovador.Mask = "##/##/####"
		Me.txeDataAcaoAprovador.Name = "txeDataAcaoAprovador"
		Me.txeDataAcaoAprovador.ResetOnPrompt = False
		Me.txeDataAcaoAprovador.ResetOnSpace = False
		Me.txeDataAcaoAprovador.Size = New System.Drawing.Size(81, 20)
		Me.txeDataAcaoAprovador.TabIndex = 11
		Me.txeDataAcaoAprovador.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		'
		'Label27
		'
		Me.Label27.AutoSize = True
		Me.Label27.BackColor = System.Drawing.SystemColors.Control
		Me.Label27.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label27.Location = New System.Drawing.Point(21, 20)
		Me.Label27.Name = "Label27"
		Me.Label27.Size = New System.Drawing.Size(30, 13)
		Me.Label27.TabIndex = 34
		Me.Label27.Text = "Data"
		'
		'txObservacaoAprov1
		'
		Me.txObservacaoAprov1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txObservacaoAprov1.Location = New System.Drawing.Point(17, 120)
		Me.txObservacaoAprov1.MaxLength = 250
		Me.txObservacaoAprov1.Multiline = True
		Me.txObservacaoAprov1.Name = "txObservacaoAprov1"
		Me.txObservacaoAprov1.Size = New System.Drawing.Size(912, 151)
		Me.txObservacaoAprov1.TabIndex = 12
		Me.txObservacaoAprov1.TabStop = False
		'
		'CRMATR3
		'
		Me.CRMATR3.BackColor = System.Drawing.SystemColors.Control
		Me.CRMATR3.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.CRMATR3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CRMATR3.Location = New System.Drawing.Point(10, 24)
		Me.CRMATR3.MaximumSize = New System.Drawing.Size(694, 98)
		Me.CRMATR3.MinimumSize = New System.Drawing.Size(414, 76)
		Me.CRMATR3.Name = "CRMATR3"
		Me.CRMATR3.ScaleMode = VBLibrary.VBRUN.ScaleModeConstants.vbPixels
		Me.CRMATR3.Size = New System.Drawing.Size(694, 76)
		Me.CRMATR3.TabIndex = 10
		'
		'Label28
		'
		Me.Label28.AutoSize = True
		Me.Label28.BackColor = System.Drawing.SystemColors.Control
		Me.Label28.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label28.Location = New System.Drawing.Point(14, 103)
		Me.Label28.Name = "Label28"
		Me.Label28.Size = New System.Drawing.Size(65, 13)
		Me.Label28.TabIndex = 28
		Me.Label28.Text = "Observação"
		'
		'Frame2
		'
		Me.Frame2.BackColor = System.Drawing.SystemColors.Control
		Me.Frame2.Controls.Add(Me.opOrigem_002)
		Me.Frame2.Controls.Add(Me.opOrigem_000)
		Me.Frame2.Controls.Add(Me.opOrigem_001)
		Me.Frame2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame2.Location = New System.Drawing.Point(428, 20)
		Me.Frame2.Name = "Frame2"
		Me.Frame2.Size = New System.Drawing.Size(157, 61)
		Me.Frame2.TabIndex = 23
		Me.Frame2.TabStop = False
		Me.Frame2.Text = "Origem Requisição"
		'
		'opOrigem_002
		'
		Me.opOrigem_002.BackColor = System.Drawing.SystemColors.Control
		Me.opOrigem_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opOrigem_002.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opOrigem_002.Location = New System.Drawing.Point(85, 19)
		Me.opOrigem_002.Name = "opOrigem_002"
		Me.opOrigem_002.Size = New System.Drawing.Size(66, 17)
		Me.opOrigem_002.TabIndex = 81
		Me.opOrigem_002.TabStop = True
		Me.opOrigem_002.Text = "Subord."
		Me.opOrigem_002.UseVisualStyleBackColor = False
		'
		'opOrigem_000
		'
		Me.opOrigem_000.BackColor = System.Drawing.SystemColors.Control
		Me.opOrigem_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opOrigem_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opOrigem_000.Location = New System.Drawing.Point(17, 18)
		Me.opOrigem_000.Name = "opOrigem_000"
		Me.opOrigem_000.Size = New System.Drawing.Size(56, 17)
		Me.opOrigem_000.TabIndex = 25
		Me.opOrigem_000.TabStop = True
		Me.opOrigem_000.Text = "RH"
		Me.opOrigem_000.UseVisualStyleBackColor = False
		'
		'opOrigem_001
		'
		Me.opOrigem_001.BackColor = System.Drawing.SystemColors.Control
		Me.opOrigem_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opOrigem_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opOrigem_001.Location = New System.Drawing.Point(17, 38)
		Me.opOrigem_001.Name = "opOrigem_001"
		Me.opOrigem_001.Size = New System.Drawing.Size(56, 17)
		Me.opOrigem_001.TabIndex = 24
		Me.opOrigem_001.TabStop = True
		Me.opOrigem_001.Text = "Gestor"
		Me.opOrigem_001.UseVisualStyleBackColor = False
		'
		'cbSituacao
		'
		Me.cbSituacao.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cbSituacao.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.cbSituacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cbSituacao.Location = New System.Drawing.Point(704, 56)
		Me.cbSituacao.Name = "cbSituacao"
		Me.cbSituacao.Size = New System.Drawing.Size(129, 21)
		Me.cbSituacao.Style = VBLibrary.VBRUN.ComboBoxConstants.vbComboDropdownList
		Me.cbSituacao.TabIndex = 22
		'
		'txCodRequisicao
		'
		Me.txCodRequisicao.Enabled = False
		Me.txCodRequisicao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCodRequisicao.Location = New System.Drawing.Point(12, 36)
		Me.txCodRequisicao.MaxLength = 10
		Me.txCodRequisicao.Name = "txCodRequisicao"
		Me.txCodRequisicao.Size = New System.Drawing.Size(80, 20)
		Me.txCodRequisicao.TabIndex = 4
		Me.txCodRequisicao.TabStop = False
		'
		'txeDataInclusao
		'
		Me.txeDataInclusao.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txeDataInclusao.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txeDataInclusao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txeDataInclusao.HidePromptOnLeave = True
		Me.txeDataInclusao.Location = New System.Drawing.Point(704, 28)
		Me.txeDataInclusao.Mask = "##/##/####"
		Me.txeDataInclusao.Name = "txeDataInclusao"
		Me.txeDataInclusao.ResetOnPrompt = False
		Me.txeDataInclusao.ResetOnSpace = False
		Me.txeDataInclusao.Size = New System.Drawing.Size(81, 20)
		Me.txeDataInclusao.TabIndex = 5
		Me.txeDataInclusao.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		'
		'PL1
		'
		Me.PL1.BackColor = System.Drawing.SystemColors.Control
		Me.PL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PL1.InvisibleAtRuntime = True
		Me.PL1.KeyPreview = True
		Me.PL1.Location = New System.Drawing.Point(32, 64)
		Me.PL1.Name = "PL1"
		Me.PL1.Size = New System.Drawing.Size(22, 22)
		Me.PL1.TabIndex = 39
		'
		'Label34
		'
		Me.Label34.AutoSize = True
		Me.Label34.BackColor = System.Drawing.SystemColors.Control
		Me.Label34.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label34.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label34.Location = New System.Drawing.Point(596, 60)
		Me.Label34.Name = "Label34"
		Me.Label34.Size = New System.Drawing.Size(105, 13)
		Me.Label34.TabIndex = 21
		Me.Label34.Text = "Situação Requisição"
		'
		'Label3
		'
		Me.Label3.AutoSize = True
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(628, 31)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(73, 13)
		Me.Label3.TabIndex = 20
		Me.Label3.Text = "Data Inclusão"
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(9, 20)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(82, 13)
		Me.Label1.TabIndex = 19
		Me.Label1.Text = "Cód.Requisição"
		'
		'f77CadRequisVaga
		'
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
		Me.AutoSize = True
		Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
		Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
		Me.ClientSize = New System.Drawing.Size(982, 551)
		Me.Controls.Add(Me.CRTBAR1)
		Me.Controls.Add(Me.picTitulo)
		Me.Controls.Add(Me.SSTab1)
		Me.HelpContextID = 50104000
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(0, 4)
		Me.MaxButton = False
		Me.MDIChild = True
		Me.MinButton = False
		Me.MinimizeBox = False
		Me.Name = "f77CadRequisVaga"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Cadastros"
		CType(Me.picTitulo, System.ComponentModel.ISupportInitialize).EndInit()
		Me.picTitulo.ResumeLayout(False)
		Me.picTitulo.PerformLayout()
		CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.SSTab1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.SSTab1.ResumeLayout(False)
		Me.SSTab1_TabPage0.ResumeLayout(False)
		Me.frFiltroSituacao.ResumeLayout(False)
		Me.frFiltroSituacao.PerformLayout()
		Me.fraIntervaloDatas_000.ResumeLayout(False)
		Me.fraIntervaloDatas_000.PerformLayout()
		CType(Me.grGrid, System.ComponentModel.ISupportInitialize).EndInit()
		Me.SSTab1_TabPage1.ResumeLayout(False)
		Me.SSTab1_TabPage1.PerformLayout()
		Me.Frame7.ResumeLayout(False)
		Me.Frame6.ResumeLayout(False)
		CType(Me.SSTab2, System.ComponentModel.ISupportInitialize).EndInit()
		Me.SSTab2.ResumeLayout(False)
		Me.SSTab2_TabPage0.ResumeLayout(False)
		Me.SSTab2_TabPage0.PerformLayout()
		Me.Frame4.ResumeLayout(False)
		Me.Frame4.PerformLayout()
		Me.VB6Frame1.ResumeLayout(False)
		Me.VB6Frame1.PerformLayout()
		Me.frPeriodo.ResumeLayout(False)
		Me.frVaga.ResumeLayout(False)
		Me.frVaga.PerformLayout()
		Me.SSTab2_TabPage1.ResumeLayout(False)
		Me.SSTab2_TabPage1.PerformLayout()
		CType(Me.CRMATR1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.CRMATR2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.CRMATR4, System.ComponentModel.ISupportInitialize).EndInit()
		Me.SSTab2_TabPage2.ResumeLayout(False)
		Me.SSTab2_TabPage2.PerformLayout()
		Me.Frame3.ResumeLayout(False)
		Me.Frame3.PerformLayout()
		CType(Me.CRMATR3, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Frame2.ResumeLayout(False)
		CType(Me.PL1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
	End Sub
#End Region 
End Class
