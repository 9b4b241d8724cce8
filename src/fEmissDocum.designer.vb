Partial Friend Class fEmissDocum
	Inherits VBLibrary.VB6Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fEmissDocum))
		Me.PL1 = New CRPLst80.PL()
		Me.Picture1 = New VBLibrary.VB6PictureBox()
		Me.lblTitulo = New VBLibrary.VB6Label()
		Me.Label96 = New VBLibrary.VB6Label()
		Me.cmdLimpaPesq = New VBLibrary.VB6CommandButton()
		Me.cmdOper_005 = New VBLibrary.VB6CommandButton()
		Me.frExterno = New VBLibrary.VB6Frame()
		Me.SSTab1 = New VBLibrary.VB6SSTab()
		Me.SSTab1_TabPage0 = New System.Windows.Forms.TabPage()
		Me.cbFilial = New VBLibrary.VB6ComboBox()
		Me.cbTpPess = New VBLibrary.VB6ComboBox()
		Me.chkSomenteAtivos = New VBLibrary.VB6CheckBox()
		Me.ckTpPess = New VBLibrary.VB6CheckBox()
		Me.Frame2 = New VBLibrary.VB6Frame()
		Me.opAbrang_005 = New VBLibrary.VB6OptionButton()
		Me.opAbrang_004 = New VBLibrary.VB6OptionButton()
		Me.cmdPLst_004 = New VBLibrary.VB6CommandButton()
		Me.txNroMatricF = New VBLibrary.VB6TextBox()
		Me.cmdMostraF = New VBLibrary.VB6CommandButton()
		Me.cmdMostra = New VBLibrary.VB6CommandButton()
		Me.txNroMatric = New VBLibrary.VB6TextBox()
		Me.cmdPLst_000 = New VBLibrary.VB6CommandButton()
		Me.opAbrang_003 = New VBLibrary.VB6OptionButton()
		Me.opAbrang_002 = New VBLibrary.VB6OptionButton()
		Me.opAbrang_001 = New VBLibrary.VB6OptionButton()
		Me.opAbrang_000 = New VBLibrary.VB6OptionButton()
		Me.Label10 = New VBLibrary.VB6Label()
		Me.lbNomePessF = New VBLibrary.VB6Label()
		Me.lbNomePess = New VBLibrary.VB6Label()
		Me.Label23 = New VBLibrary.VB6Label()
		Me.Frame1 = New VBLibrary.VB6Frame()
		Me.opCand_001 = New VBLibrary.VB6OptionButton()
		Me.opCand_000 = New VBLibrary.VB6OptionButton()
		Me.Label11 = New VBLibrary.VB6Label()
		Me.Label22 = New VBLibrary.VB6Label()
		Me.Label1 = New VBLibrary.VB6Label()
		Me.SSTab1_TabPage1 = New System.Windows.Forms.TabPage()
		Me.Frame6 = New VBLibrary.VB6Frame()
		Me.opSexo_000 = New VBLibrary.VB6OptionButton()
		Me.opSexo_001 = New VBLibrary.VB6OptionButton()
		Me.txGrauInstr = New VBLibrary.VB6TextBox()
		Me.cmdPLst_003 = New VBLibrary.VB6CommandButton()
		Me.txNacional = New VBLibrary.VB6TextBox()
		Me.cmdPLst_002 = New VBLibrary.VB6CommandButton()
		Me.txEstCivil = New VBLibrary.VB6TextBox()
		Me.cmdPLst_001 = New VBLibrary.VB6CommandButton()
		Me.Label9 = New VBLibrary.VB6Label()
		Me.lbGrauInstr = New VBLibrary.VB6Label()
		Me.Label6 = New VBLibrary.VB6Label()
		Me.lbNacion = New VBLibrary.VB6Label()
		Me.Label4 = New VBLibrary.VB6Label()
		Me.lbEstCivil = New VBLibrary.VB6Label()
		Me.SSTab1_TabPage2 = New System.Windows.Forms.TabPage()
		Me.lbMov = New VBLibrary.VB6Label()
		Me.Label21 = New VBLibrary.VB6Label()
		Me.lbTpBenef = New VBLibrary.VB6Label()
		Me.Label20 = New VBLibrary.VB6Label()
		Me.lbHorario = New VBLibrary.VB6Label()
		Me.Label19 = New VBLibrary.VB6Label()
		Me.lbBancoPagto = New VBLibrary.VB6Label()
		Me.Label18 = New VBLibrary.VB6Label()
		Me.lbCodRecebimento = New VBLibrary.VB6Label()
		Me.Label17 = New VBLibrary.VB6Label()
		Me.lbTpSal = New VBLibrary.VB6Label()
		Me.Label15 = New VBLibrary.VB6Label()
		Me.lbCargo = New VBLibrary.VB6Label()
		Me.Sindicato = New VBLibrary.VB6Label()
		Me.lbSindicato = New VBLibrary.VB6Label()
		Me.Label12 = New VBLibrary.VB6Label()
		Me.lbLotacao = New VBLibrary.VB6Label()
		Me.Label7 = New VBLibrary.VB6Label()
		Me.Label5 = New VBLibrary.VB6Label()
		Me.Label3 = New VBLibrary.VB6Label()
		Me.lbIntervalo = New VBLibrary.VB6Label()
		Me.lbFim = New VBLibrary.VB6Label()
		Me.lbIni = New VBLibrary.VB6Label()
		Me.MskDtTransfFim = New VBLibrary.VB6MaskEdBox()
		Me.MskDtTransfInic = New VBLibrary.VB6MaskEdBox()
		Me.txeDataFinal = New VBLibrary.VB6MaskEdBox()
		Me.txeDataInicio = New VBLibrary.VB6MaskEdBox()
		Me.txTpBenef = New VBLibrary.VB6TextBox()
		Me.cmdPLst_015 = New VBLibrary.VB6CommandButton()
		Me.txHorario = New VBLibrary.VB6TextBox()
		Me.cmdPLst_017 = New VBLibrary.VB6CommandButton()
		Me.txBancoPagto = New VBLibrary.VB6TextBox()
		Me.cmdPLst_016 = New VBLibrary.VB6CommandButton()
		Me.txCodRecebimento = New VBLibrary.VB6TextBox()
		Me.cmdPLst_019 = New VBLibrary.VB6CommandButton()
		Me.txTpSal = New VBLibrary.VB6TextBox()
		Me.cmdPLst_018 = New VBLibrary.VB6CommandButton()
		Me.txCargo = New VBLibrary.VB6TextBox()
		Me.cmdPLst_014 = New VBLibrary.VB6CommandButton()
		Me.txSindicato = New VBLibrary.VB6TextBox()
		Me.cmdPLst_013 = New VBLibrary.VB6CommandButton()
		Me.txLotacao = New VBLibrary.VB6TextBox()
		Me.cmdPLst_012 = New VBLibrary.VB6CommandButton()
		Me.CbTipoMov = New VBLibrary.VB6ComboBox()
		Me.SSTab1_TabPage3 = New System.Windows.Forms.TabPage()
		Me.txCargoPret = New VBLibrary.VB6TextBox()
		Me.cmdPLst_020 = New VBLibrary.VB6CommandButton()
		Me.txCargoAlt = New VBLibrary.VB6TextBox()
		Me.cmdPLst_021 = New VBLibrary.VB6CommandButton()
		Me.Label26 = New VBLibrary.VB6Label()
		Me.lbCargoPret = New VBLibrary.VB6Label()
		Me.Label24 = New VBLibrary.VB6Label()
		Me.lbCargoAlt = New VBLibrary.VB6Label()
		Me.ckSitAtual = New VBLibrary.VB6CheckBox()
		Me.ckTransPais = New VBLibrary.VB6CheckBox()
		Me.ckTransEst = New VBLibrary.VB6CheckBox()
		Me.ckTransCid = New VBLibrary.VB6CheckBox()
		Me.ckDispViagem = New VBLibrary.VB6CheckBox()
		Me.SSTab1_TabPage4 = New System.Windows.Forms.TabPage()
		Me.txColabs = New VBLibrary.VB6TextBox()
		Me.Label8 = New VBLibrary.VB6Label()
		Me.CRMATR1 = New CRSelMat80.CRMATR()
		Me.cmdLimpaColab = New VBLibrary.VB6CommandButton()
		Me.SSTab1_TabPage5 = New System.Windows.Forms.TabPage()
		Me.LstColab = New VBLibrary.VB6CheckedListBox()
		Me.Label25 = New VBLibrary.VB6Label()
		Me.CmdSelTodos = New VBLibrary.VB6CommandButton()
		Me.CmdDesmTodos = New VBLibrary.VB6CommandButton()
		Me.Shape1 = New VBLibrary.VB6Shape()
		Me.Shape2 = New VBLibrary.VB6Shape()
		Me.CRTBAR1 = New CRToolBar80.CRTBAR()
		CType(Me.PL1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Picture1.SuspendLayout()
		Me.frExterno.SuspendLayout()
		CType(Me.SSTab1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SSTab1.SuspendLayout()
		Me.SSTab1_TabPage0.SuspendLayout()
		Me.Frame2.SuspendLayout()
		Me.Frame1.SuspendLayout()
		Me.SSTab1_TabPage1.SuspendLayout()
		Me.Frame6.SuspendLayout()
		Me.SSTab1_TabPage2.SuspendLayout()
		Me.SSTab1_TabPage3.SuspendLayout()
		Me.SSTab1_TabPage4.SuspendLayout()
		CType(Me.CRMATR1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SSTab1_TabPage5.SuspendLayout()
		CType(Me.Shape1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Shape2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'PL1
		'
		Me.PL1.BackColor = System.Drawing.SystemColors.Control
		Me.PL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PL1.InvisibleAtRuntime = True
		Me.PL1.KeyPreview = True
		Me.PL1.Location = New System.Drawing.Point(120, 420)
		Me.PL1.Name = "PL1"
		Me.PL1.Size = New System.Drawing.Size(22, 22)
		Me.PL1.TabIndex = 0
		'
		'Picture1
		'
		Me.Picture1.AutoSize = True
		Me.Picture1.BackColor = System.Drawing.SystemColors.Window
		Me.Picture1.BorderStyle = VBLibrary.VB6BorderStyleConstants.vb6FixedSingle
		Me.Picture1.Controls.Add(Me.lblTitulo)
		Me.Picture1.Controls.Add(Me.Label96)
		Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
		Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture1.Location = New System.Drawing.Point(0, 0)
		Me.Picture1.Name = "Picture1"
		Me.Picture1.Size = New System.Drawing.Size(641, 49)
		Me.Picture1.TabIndex = 87
		'
		'lblTitulo
		'
		Me.lblTitulo.AutoSize = True
		Me.lblTitulo.BackColor = System.Drawing.SystemColors.Control
		Me.lblTitulo.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.lblTitulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTitulo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblTitulo.Location = New System.Drawing.Point(8, 4)
		Me.lblTitulo.Name = "lblTitulo"
		Me.lblTitulo.Size = New System.Drawing.Size(64, 13)
		Me.lblTitulo.TabIndex = 88
		Me.lblTitulo.Text = "Impressão"
		'
		'Label96
		'
		Me.Label96.AutoSize = True
		Me.Label96.BackColor = System.Drawing.SystemColors.Control
		Me.Label96.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.Label96.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label96.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label96.Location = New System.Drawing.Point(28, 24)
		Me.Label96.Name = "Label96"
		Me.Label96.Size = New System.Drawing.Size(149, 13)
		Me.Label96.TabIndex = 89
		Me.Label96.Text = "Emissão de Documentos."
		'
		'cmdLimpaPesq
		'
		Me.cmdLimpaPesq.BackColor = System.Drawing.SystemColors.Control
		Me.cmdLimpaPesq.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdLimpaPesq.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdLimpaPesq.Location = New System.Drawing.Point(508, 428)
		Me.cmdLimpaPesq.Name = "cmdLimpaPesq"
		Me.cmdLimpaPesq.Size = New System.Drawing.Size(121, 22)
		Me.cmdLimpaPesq.TabIndex = 31
		Me.cmdLimpaPesq.Text = "&Inicializa Pesquisa"
		Me.ToolTip1.SetToolTip(Me.cmdLimpaPesq, "Limpa os dados selecionados")
		Me.cmdLimpaPesq.UseVisualStyleBackColor = False
		'
		'cmdOper_005
		'
		Me.cmdOper_005.BackColor = System.Drawing.SystemColors.Control
		Me.cmdOper_005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdOper_005.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdOper_005.Location = New System.Drawing.Point(368, 428)
		Me.cmdOper_005.Name = "cmdOper_005"
		Me.cmdOper_005.Size = New System.Drawing.Size(137, 22)
		Me.cmdOper_005.TabIndex = 30
		Me.cmdOper_005.Text = "&Seleciona Relatório"
		Me.ToolTip1.SetToolTip(Me.cmdOper_005, "Dispara a execução da pesquisa")
		Me.cmdOper_005.UseVisualStyleBackColor = False
		'
		'frExterno
		'
		Me.frExterno.BackColor = System.Drawing.SystemColors.Control
		Me.frExterno.Controls.Add(Me.SSTab1)
		Me.frExterno.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.frExterno.ForeColor = System.Drawing.SystemColors.ControlText
		Me.frExterno.Location = New System.Drawing.Point(12, 88)
		Me.frExterno.Name = "frExterno"
		Me.frExterno.Size = New System.Drawing.Size(616, 333)
		Me.frExterno.TabIndex = 0
		Me.frExterno.TabStop = False
		Me.frExterno.Text = "Estabeleça os Filtros de Seleção:"
		'
		'SSTab1
		'
		Me.SSTab1.Controls.Add(Me.SSTab1_TabPage0)
		Me.SSTab1.Controls.Add(Me.SSTab1_TabPage1)
		Me.SSTab1.Controls.Add(Me.SSTab1_TabPage2)
		Me.SSTab1.Controls.Add(Me.SSTab1_TabPage3)
		Me.SSTab1.Controls.Add(Me.SSTab1_TabPage4)
		Me.SSTab1.Controls.Add(Me.SSTab1_TabPage5)
		Me.SSTab1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SSTab1.ItemSize = New System.Drawing.Size(62, 20)
		Me.SSTab1.Location = New System.Drawing.Point(12, 24)
		Me.SSTab1.Multiline = True
		Me.SSTab1.Name = "SSTab1"
		Me.SSTab1.SelectedIndex = 0
		Me.SSTab1.ShowToolTips = True
		Me.SSTab1.Size = New System.Drawing.Size(598, 304)
		Me.SSTab1.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
		Me.SSTab1.Tab = CType(0, Short)
		Me.SSTab1.TabCaptionAlignment = System.Drawing.StringAlignment.Center
		Me.SSTab1.TabIndex = 1
		Me.SSTab1.TabMaxWidth = 0.0!
		'
		'SSTab1_TabPage0
		'
		Me.SSTab1_TabPage0.BackColor = System.Drawing.SystemColors.Control
		Me.SSTab1_TabPage0.Controls.Add(Me.cbFilial)
		Me.SSTab1_TabPage0.Controls.Add(Me.cbTpPess)
		Me.SSTab1_TabPage0.Controls.Add(Me.chkSomenteAtivos)
		Me.SSTab1_TabPage0.Controls.Add(Me.ckTpPess)
		Me.SSTab1_TabPage0.Controls.Add(Me.Frame2)
		Me.SSTab1_TabPage0.Controls.Add(Me.Frame1)
		Me.SSTab1_TabPage0.Controls.Add(Me.Label11)
		Me.SSTab1_TabPage0.Controls.Add(Me.Label22)
		Me.SSTab1_TabPage0.Controls.Add(Me.Label1)
		Me.SSTab1_TabPage0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SSTab1_TabPage0.Location = New System.Drawing.Point(4, 24)
		Me.SSTab1_TabPage0.Name = "SSTab1_TabPage0"
		Me.SSTab1_TabPage0.Size = New System.Drawing.Size(590, 276)
		Me.SSTab1_TabPage0.TabIndex = 0
		Me.SSTab1_TabPage0.Text = "Abrangência"
		'
		'cbFilial
		'
		Me.cbFilial.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cbFilial.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.cbFilial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cbFilial.Location = New System.Drawing.Point(352, 92)
		Me.cbFilial.Name = "cbFilial"
		Me.cbFilial.Size = New System.Drawing.Size(73, 21)
		Me.cbFilial.Style = VBLibrary.VBRUN.ComboBoxConstants.vbComboDropdownList
		Me.cbFilial.TabIndex = 36
		'
		'cbTpPess
		'
		Me.cbTpPess.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cbTpPess.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.cbTpPess.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cbTpPess.Location = New System.Drawing.Point(430, 92)
		Me.cbTpPess.Name = "cbTpPess"
		Me.cbTpPess.Size = New System.Drawing.Size(153, 21)
		Me.cbTpPess.Style = VBLibrary.VBRUN.ComboBoxConstants.vbComboDropdownList
		Me.cbTpPess.TabIndex = 35
		'
		'chkSomenteAtivos
		'
		Me.chkSomenteAtivos.BackColor = System.Drawing.SystemColors.Control
		Me.chkSomenteAtivos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkSomenteAtivos.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkSomenteAtivos.Location = New System.Drawing.Point(367, 156)
		Me.chkSomenteAtivos.Name = "chkSomenteAtivos"
		Me.chkSomenteAtivos.Size = New System.Drawing.Size(209, 17)
		Me.chkSomenteAtivos.TabIndex = 96
		Me.chkSomenteAtivos.Text = "Somente Colaboradores Ativos"
		Me.chkSomenteAtivos.UseVisualStyleBackColor = False
		'
		'ckTpPess
		'
		Me.ckTpPess.BackColor = System.Drawing.SystemColors.Control
		Me.ckTpPess.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ckTpPess.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ckTpPess.Location = New System.Drawing.Point(367, 132)
		Me.ckTpPess.Name = "ckTpPess"
		Me.ckTpPess.Size = New System.Drawing.Size(213, 17)
		Me.ckTpPess.TabIndex = 17
		Me.ckTpPess.Text = "Pesquisa qualquer Tipo de Pessoa"
		Me.ckTpPess.UseVisualStyleBackColor = False
		'
		'Frame2
		'
		Me.Frame2.BackColor = System.Drawing.SystemColors.Control
		Me.Frame2.Controls.Add(Me.opAbrang_005)
		Me.Frame2.Controls.Add(Me.opAbrang_004)
		Me.Frame2.Controls.Add(Me.cmdPLst_004)
		Me.Frame2.Controls.Add(Me.txNroMatricF)
		Me.Frame2.Controls.Add(Me.cmdMostraF)
		Me.Frame2.Controls.Add(Me.cmdMostra)
		Me.Frame2.Controls.Add(Me.txNroMatric)
		Me.Frame2.Controls.Add(Me.cmdPLst_000)
		Me.Frame2.Controls.Add(Me.opAbrang_003)
		Me.Frame2.Controls.Add(Me.opAbrang_002)
		Me.Frame2.Controls.Add(Me.opAbrang_001)
		Me.Frame2.Controls.Add(Me.opAbrang_000)
		Me.Frame2.Controls.Add(Me.Label10)
		Me.Frame2.Controls.Add(Me.lbNomePessF)
		Me.Frame2.Controls.Add(Me.lbNomePess)
		Me.Frame2.Controls.Add(Me.Label23)
		Me.Frame2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame2.Location = New System.Drawing.Point(16, 4)
		Me.Frame2.Name = "Frame2"
		Me.Frame2.Size = New System.Drawing.Size(326, 221)
		Me.Frame2.TabIndex = 7
		Me.Frame2.TabStop = False
		'
		'opAbrang_005
		'
		Me.opAbrang_005.BackColor = System.Drawing.SystemColors.Control
		Me.opAbrang_005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opAbrang_005.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opAbrang_005.Location = New System.Drawing.Point(4, 200)
		Me.opAbrang_005.Name = "opAbrang_005"
		Me.opAbrang_005.Size = New System.Drawing.Size(258, 16)
		Me.opAbrang_005.TabIndex = 111
		Me.opAbrang_005.TabStop = True
		Me.opAbrang_005.Text = "Lista de Colaboradores"
		Me.opAbrang_005.UseVisualStyleBackColor = False
		'
		'opAbrang_004
		'
		Me.opAbrang_004.BackColor = System.Drawing.SystemColors.Control
		Me.opAbrang_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opAbrang_004.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opAbrang_004.Location = New System.Drawing.Point(4, 180)
		Me.opAbrang_004.Name = "opAbrang_004"
		Me.opAbrang_004.Size = New System.Drawing.Size(316, 16)
		Me.opAbrang_004.TabIndex = 97
		Me.opAbrang_004.TabStop = True
		Me.opAbrang_004.Text = "Colaboradores Selecionados via Seletor de Matrículas"
		Me.opAbrang_004.UseVisualStyleBackColor = False
		'
		'cmdPLst_004
		'
		Me.cmdPLst_004.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPLst_004.DisabledPicture = CType(resources.GetObject("cmdPLst_004.DisabledPicture"), System.Drawing.Image)
		Me.cmdPLst_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPLst_004.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPLst_004.Location = New System.Drawing.Point(180, 115)
		Me.cmdPLst_004.Name = "cmdPLst_004"
		Me.cmdPLst_004.Picture = CType(resources.GetObject("cmdPLst_004.Picture"), System.Drawing.Image)
		Me.cmdPLst_004.Size = New System.Drawing.Size(24, 22)
		Me.cmdPLst_004.TabIndex = 92
		Me.cmdPLst_004.Text = "..."
		Me.cmdPLst_004.UseVisualStyleBackColor = False
		'
		'txNroMatricF
		'
		Me.txNroMatricF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txNroMatricF.Location = New System.Drawing.Point(96, 116)
		Me.txNroMatricF.MaxLength = 10
		Me.txNroMatricF.Name = "txNroMatricF"
		Me.txNroMatricF.Size = New System.Drawing.Size(81, 20)
		Me.txNroMatricF.TabIndex = 91
		Me.txNroMatricF.Text = " "
		'
		'cmdMostraF
		'
		Me.cmdMostraF.BackColor = System.Drawing.SystemColors.Control
		Me.cmdMostraF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdMostraF.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdMostraF.Location = New System.Drawing.Point(208, 115)
		Me.cmdMostraF.Name = "cmdMostraF"
		Me.cmdMostraF.Size = New System.Drawing.Size(86, 22)
		Me.cmdMostraF.TabIndex = 90
		Me.cmdMostraF.Text = "&Mostra"
		Me.cmdMostraF.UseVisualStyleBackColor = False
		'
		'cmdMostra
		'
		Me.cmdMostra.BackColor = System.Drawing.SystemColors.Control
		Me.cmdMostra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdMostra.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdMostra.Location = New System.Drawing.Point(208, 69)
		Me.cmdMostra.Name = "cmdMostra"
		Me.cmdMostra.Size = New System.Drawing.Size(86, 22)
		Me.cmdMostra.TabIndex = 14
		Me.cmdMostra.Text = "&Mostra"
		Me.cmdMostra.UseVisualStyleBackColor = False
		'
		'txNroMatric
		'
		Me.txNroMatric.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txNroMatric.Location = New System.Drawing.Point(96, 70)
		Me.txNroMatric.MaxLength = 10
		Me.txNroMatric.Name = "txNroMatric"
		Me.txNroMatric.Size = New System.Drawing.Size(81, 20)
		Me.txNroMatric.TabIndex = 13
		Me.txNroMatric.Text = " "
		'
		'cmdPLst_000
		'
		Me.cmdPLst_000.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPLst_000.DisabledPicture = CType(resources.GetObject("cmdPLst_000.DisabledPicture"), System.Drawing.Image)
		Me.cmdPLst_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPLst_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPLst_000.Location = New System.Drawing.Point(180, 69)
		Me.cmdPLst_000.Name = "cmdPLst_000"
		Me.cmdPLst_000.Picture = CType(resources.GetObject("cmdPLst_000.Picture"), System.Drawing.Image)
		Me.cmdPLst_000.Size = New System.Drawing.Size(24, 22)
		Me.cmdPLst_000.TabIndex = 12
		Me.cmdPLst_000.Text = "..."
		Me.cmdPLst_000.UseVisualStyleBackColor = False
		'
		'opAbrang_003
		'
		Me.opAbrang_003.BackColor = System.Drawing.SystemColors.Control
		Me.opAbrang_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opAbrang_003.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opAbrang_003.Location = New System.Drawing.Point(4, 160)
		Me.opAbrang_003.Name = "opAbrang_003"
		Me.opAbrang_003.Size = New System.Drawing.Size(318, 18)
		Me.opAbrang_003.TabIndex = 11
		Me.opAbrang_003.TabStop = True
		Me.opAbrang_003.Text = "Geral (Não utiliza os filtros desta guia (Empresa, filial, etc.)"
		Me.opAbrang_003.UseVisualStyleBackColor = False
		'
		'opAbrang_002
		'
		Me.opAbrang_002.BackColor = System.Drawing.SystemColors.Control
		Me.opAbrang_002.Checked = True
		Me.opAbrang_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opAbrang_002.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opAbrang_002.Location = New System.Drawing.Point(12, 52)
		Me.opAbrang_002.Name = "opAbrang_002"
		Me.opAbrang_002.Size = New System.Drawing.Size(80, 17)
		Me.opAbrang_002.TabIndex = 10
		Me.opAbrang_002.TabStop = True
		Me.opAbrang_002.Text = "Individual"
		Me.opAbrang_002.UseVisualStyleBackColor = False
		'
		'opAbrang_001
		'
		Me.opAbrang_001.BackColor = System.Drawing.SystemColors.Control
		Me.opAbrang_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opAbrang_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opAbrang_001.Location = New System.Drawing.Point(12, 32)
		Me.opAbrang_001.Name = "opAbrang_001"
		Me.opAbrang_001.Size = New System.Drawing.Size(120, 16)
		Me.opAbrang_001.TabIndex = 9
		Me.opAbrang_001.TabStop = True
		Me.opAbrang_001.Text = "Filial Selecionada"
		Me.opAbrang_001.UseVisualStyleBackColor = False
		'
		'opAbrang_000
		'
		Me.opAbrang_000.BackColor = System.Drawing.SystemColors.Control
		Me.opAbrang_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opAbrang_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opAbrang_000.Location = New System.Drawing.Point(12, 12)
		Me.opAbrang_000.Name = "opAbrang_000"
		Me.opAbrang_000.Size = New System.Drawing.Size(81, 16)
		Me.opAbrang_000.TabIndex = 8
		Me.opAbrang_000.TabStop = True
		Me.opAbrang_000.Text = "Empresa"
		Me.opAbrang_000.UseVisualStyleBackColor = False
		'
		'Label10
		'
		Me.Label10.Appearance = VBLibrary.VB6AppearanceConstants.vb6FlatAppearance
		Me.Label10.AutoSize = True
		Me.Label10.BackColor = System.Drawing.SystemColors.Window
		Me.Label10.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label10.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label10.Location = New System.Drawing.Point(29, 119)
		Me.Label10.Name = "Label10"
		Me.Label10.Size = New System.Drawing.Size(56, 13)
		Me.Label10.TabIndex = 94
		Me.Label10.Text = "Matr. Final"
		'
		'lbNomePessF
		'
		Me.lbNomePessF.AutoSize = True
		Me.lbNomePessF.BackColor = System.Drawing.SystemColors.Control
		Me.lbNomePessF.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.lbNomePessF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbNomePessF.ForeColor = System.Drawing.Color.Blue
		Me.lbNomePessF.Location = New System.Drawing.Point(30, 140)
		Me.lbNomePessF.Name = "lbNomePessF"
		Me.lbNomePessF.Size = New System.Drawing.Size(72, 13)
		Me.lbNomePessF.TabIndex = 93
		Me.lbNomePessF.Text = "lbNomePessF"
		'
		'lbNomePess
		'
		Me.lbNomePess.AutoSize = True
		Me.lbNomePess.BackColor = System.Drawing.SystemColors.Control
		Me.lbNomePess.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.lbNomePess.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbNomePess.ForeColor = System.Drawing.Color.Blue
		Me.lbNomePess.Location = New System.Drawing.Point(30, 95)
		Me.lbNomePess.Name = "lbNomePess"
		Me.lbNomePess.Size = New System.Drawing.Size(68, 13)
		Me.lbNomePess.TabIndex = 16
		Me.lbNomePess.Text = "lblNomePess"
		'
		'Label23
		'
		Me.Label23.Appearance = VBLibrary.VB6AppearanceConstants.vb6FlatAppearance
		Me.Label23.AutoSize = True
		Me.Label23.BackColor = System.Drawing.SystemColors.Window
		Me.Label23.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label23.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label23.Location = New System.Drawing.Point(30, 73)
		Me.Label23.Name = "Label23"
		Me.Label23.Size = New System.Drawing.Size(61, 13)
		Me.Label23.TabIndex = 15
		Me.Label23.Text = "Matr. Inicial"
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me.opCand_001)
		Me.Frame1.Controls.Add(Me.opCand_000)
		Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(350, 4)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.Size = New System.Drawing.Size(233, 45)
		Me.Frame1.TabIndex = 4
		Me.Frame1.TabStop = False
		'
		'opCand_001
		'
		Me.opCand_001.BackColor = System.Drawing.SystemColors.Control
		Me.opCand_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opCand_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opCand_001.Location = New System.Drawing.Point(136, 20)
		Me.opCand_001.Name = "opCand_001"
		Me.opCand_001.Size = New System.Drawing.Size(92, 17)
		Me.opCand_001.TabIndex = 6
		Me.opCand_001.TabStop = True
		Me.opCand_001.Text = "Colaborador"
		Me.opCand_001.UseVisualStyleBackColor = False
		'
		'opCand_000
		'
		Me.opCand_000.BackColor = System.Drawing.SystemColors.Control
		Me.opCand_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opCand_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opCand_000.Location = New System.Drawing.Point(12, 20)
		Me.opCand_000.Name = "opCand_000"
		Me.opCand_000.Size = New System.Drawing.Size(84, 17)
		Me.opCand_000.TabIndex = 5
		Me.opCand_000.TabStop = True
		Me.opCand_000.Text = "Candidato"
		Me.opCand_000.UseVisualStyleBackColor = False
		'
		'Label11
		'
		Me.Label11.BackColor = System.Drawing.SystemColors.Control
		Me.Label11.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label11.ForeColor = System.Drawing.Color.Blue
		Me.Label11.Location = New System.Drawing.Point(10, 229)
		Me.Label11.Name = "Label11"
		Me.Label11.Size = New System.Drawing.Size(574, 42)
		Me.Label11.TabIndex = 114
		Me.Label11.Text = resources.GetString("Label11.Text")
		'
		'Label22
		'
		Me.Label22.Appearance = VBLibrary.VB6AppearanceConstants.vb6FlatAppearance
		Me.Label22.AutoSize = True
		Me.Label22.BackColor = System.Drawing.SystemColors.Window
		Me.Label22.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label22.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label22.Location = New System.Drawing.Point(427, 76)
		Me.Label22.Name = "Label22"
		Me.Label22.Size = New System.Drawing.Size(66, 13)
		Me.Label22.TabIndex = 3
		Me.Label22.Text = "Tipo Pessoa"
		'
		'Label1
		'
		Me.Label1.Appearance = VBLibrary.VB6AppearanceConstants.vb6FlatAppearance
		Me.Label1.AutoSize = True
		Me.Label1.BackColor = System.Drawing.SystemColors.Window
		Me.Label1.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label1.Location = New System.Drawing.Point(350, 76)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(34, 13)
		Me.Label1.TabIndex = 2
		Me.Label1.Text = "CNPJ"
		'
		'SSTab1_TabPage1
		'
		Me.SSTab1_TabPage1.BackColor = System.Drawing.SystemColors.Control
		Me.SSTab1_TabPage1.Controls.Add(Me.Frame6)
		Me.SSTab1_TabPage1.Controls.Add(Me.txGrauInstr)
		Me.SSTab1_TabPage1.Controls.Add(Me.cmdPLst_003)
		Me.SSTab1_TabPage1.Controls.Add(Me.txNacional)
		Me.SSTab1_TabPage1.Controls.Add(Me.cmdPLst_002)
		Me.SSTab1_TabPage1.Controls.Add(Me.txEstCivil)
		Me.SSTab1_TabPage1.Controls.Add(Me.cmdPLst_001)
		Me.SSTab1_TabPage1.Controls.Add(Me.Label9)
		Me.SSTab1_TabPage1.Controls.Add(Me.lbGrauInstr)
		Me.SSTab1_TabPage1.Controls.Add(Me.Label6)
		Me.SSTab1_TabPage1.Controls.Add(Me.lbNacion)
		Me.SSTab1_TabPage1.Controls.Add(Me.Label4)
		Me.SSTab1_TabPage1.Controls.Add(Me.lbEstCivil)
		Me.SSTab1_TabPage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SSTab1_TabPage1.Location = New System.Drawing.Point(4, 24)
		Me.SSTab1_TabPage1.Name = "SSTab1_TabPage1"
		Me.SSTab1_TabPage1.Size = New System.Drawing.Size(590, 276)
		Me.SSTab1_TabPage1.TabIndex = 1
		Me.SSTab1_TabPage1.Text = "Geral"
		'
		'Frame6
		'
		Me.Frame6.BackColor = System.Drawing.SystemColors.Control
		Me.Frame6.Controls.Add(Me.opSexo_000)
		Me.Frame6.Controls.Add(Me.opSexo_001)
		Me.Frame6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame6.Location = New System.Drawing.Point(16, 120)
		Me.Frame6.Name = "Frame6"
		Me.Frame6.Size = New System.Drawing.Size(189, 45)
		Me.Frame6.TabIndex = 32
		Me.Frame6.TabStop = False
		Me.Frame6.Text = "Sexo"
		'
		'opSexo_000
		'
		Me.opSexo_000.BackColor = System.Drawing.SystemColors.Control
		Me.opSexo_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opSexo_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opSexo_000.Location = New System.Drawing.Point(8, 20)
		Me.opSexo_000.Name = "opSexo_000"
		Me.opSexo_000.Size = New System.Drawing.Size(85, 17)
		Me.opSexo_000.TabIndex = 34
		Me.opSexo_000.TabStop = True
		Me.opSexo_000.Text = "Masculino"
		Me.opSexo_000.UseVisualStyleBackColor = False
		'
		'opSexo_001
		'
		Me.opSexo_001.BackColor = System.Drawing.SystemColors.Control
		Me.opSexo_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opSexo_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opSexo_001.Location = New System.Drawing.Point(104, 20)
		Me.opSexo_001.Name = "opSexo_001"
		Me.opSexo_001.Size = New System.Drawing.Size(81, 17)
		Me.opSexo_001.TabIndex = 33
		Me.opSexo_001.TabStop = True
		Me.opSexo_001.Text = "Feminino"
		Me.opSexo_001.UseVisualStyleBackColor = False
		'
		'txGrauInstr
		'
		Me.txGrauInstr.Enabled = False
		Me.txGrauInstr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txGrauInstr.Location = New System.Drawing.Point(108, 92)
		Me.txGrauInstr.Name = "txGrauInstr"
		Me.txGrauInstr.Size = New System.Drawing.Size(45, 20)
		Me.txGrauInstr.TabIndex = 27
		Me.txGrauInstr.TabStop = False
		'
		'cmdPLst_003
		'
		Me.cmdPLst_003.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPLst_003.DisabledPicture = CType(resources.GetObject("cmdPLst_003.DisabledPicture"), System.Drawing.Image)
		Me.cmdPLst_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPLst_003.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPLst_003.Location = New System.Drawing.Point(156, 91)
		Me.cmdPLst_003.Name = "cmdPLst_003"
		Me.cmdPLst_003.Picture = CType(resources.GetObject("cmdPLst_003.Picture"), System.Drawing.Image)
		Me.cmdPLst_003.Size = New System.Drawing.Size(24, 22)
		Me.cmdPLst_003.TabIndex = 26
		Me.cmdPLst_003.Text = "..."
		Me.cmdPLst_003.UseVisualStyleBackColor = False
		'
		'txNacional
		'
		Me.txNacional.Enabled = False
		Me.txNacional.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txNacional.Location = New System.Drawing.Point(108, 60)
		Me.txNacional.Name = "txNacional"
		Me.txNacional.Size = New System.Drawing.Size(45, 20)
		Me.txNacional.TabIndex = 23
		Me.txNacional.TabStop = False
		'
		'cmdPLst_002
		'
		Me.cmdPLst_002.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPLst_002.DisabledPicture = CType(resources.GetObject("cmdPLst_002.DisabledPicture"), System.Drawing.Image)
		Me.cmdPLst_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPLst_002.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPLst_002.Location = New System.Drawing.Point(156, 59)
		Me.cmdPLst_002.Name = "cmdPLst_002"
		Me.cmdPLst_002.Picture = CType(resources.GetObject("cmdPLst_002.Picture"), System.Drawing.Image)
		Me.cmdPLst_002.Size = New System.Drawing.Size(24, 22)
		Me.cmdPLst_002.TabIndex = 22
		Me.cmdPLst_002.Text = "..."
		Me.cmdPLst_002.UseVisualStyleBackColor = False
		'
		'txEstCivil
		'
		Me.txEstCivil.Enabled = False
		Me.txEstCivil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txEstCivil.Location = New System.Drawing.Point(108, 28)
		Me.txEstCivil.Name = "txEstCivil"
		Me.txEstCivil.Size = New System.Drawing.Size(45, 20)
		Me.txEstCivil.TabIndex = 19
		Me.txEstCivil.TabStop = False
		'
		'cmdPLst_001
		'
		Me.cmdPLst_001.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPLst_001.DisabledPicture = CType(resources.GetObject("cmdPLst_001.DisabledPicture"), System.Drawing.Image)
		Me.cmdPLst_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPLst_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPLst_001.Location = New System.Drawing.Point(156, 27)
		Me.cmdPLst_001.Name = "cmdPLst_001"
		Me.cmdPLst_001.Picture = CType(resources.GetObject("cmdPLst_001.Picture"), System.Drawing.Image)
		Me.cmdPLst_001.Size = New System.Drawing.Size(24, 22)
		Me.cmdPLst_001.TabIndex = 18
		Me.cmdPLst_001.Text = "..."
		Me.cmdPLst_001.UseVisualStyleBackColor = False
		'
		'Label9
		'
		Me.Label9.Appearance = VBLibrary.VB6AppearanceConstants.vb6FlatAppearance
		Me.Label9.AutoSize = True
		Me.Label9.BackColor = System.Drawing.SystemColors.Window
		Me.Label9.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label9.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label9.Location = New System.Drawing.Point(11, 95)
		Me.Label9.Name = "Label9"
		Me.Label9.Size = New System.Drawing.Size(92, 13)
		Me.Label9.TabIndex = 29
		Me.Label9.Text = "Grau de Instrução"
		'
		'lbGrauInstr
		'
		Me.lbGrauInstr.BackColor = System.Drawing.SystemColors.Control
		Me.lbGrauInstr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbGrauInstr.ForeColor = System.Drawing.Color.Blue
		Me.lbGrauInstr.Location = New System.Drawing.Point(183, 96)
		Me.lbGrauInstr.Name = "lbGrauInstr"
		Me.lbGrauInstr.Size = New System.Drawing.Size(294, 13)
		Me.lbGrauInstr.TabIndex = 28
		Me.lbGrauInstr.Text = "lbGrauInstr"
		'
		'Label6
		'
		Me.Label6.Appearance = VBLibrary.VB6AppearanceConstants.vb6FlatAppearance
		Me.Label6.AutoSize = True
		Me.Label6.BackColor = System.Drawing.SystemColors.Window
		Me.Label6.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label6.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label6.Location = New System.Drawing.Point(28, 63)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(75, 13)
		Me.Label6.TabIndex = 25
		Me.Label6.Text = "Nacionalidade"
		'
		'lbNacion
		'
		Me.lbNacion.BackColor = System.Drawing.SystemColors.Control
		Me.lbNacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbNacion.ForeColor = System.Drawing.Color.Blue
		Me.lbNacion.Location = New System.Drawing.Point(183, 64)
		Me.lbNacion.Name = "lbNacion"
		Me.lbNacion.Size = New System.Drawing.Size(294, 13)
		Me.lbNacion.TabIndex = 24
		Me.lbNacion.Text = "lbNacion"
		'
		'Label4
		'
		Me.Label4.Appearance = VBLibrary.VB6AppearanceConstants.vb6FlatAppearance
		Me.Label4.AutoSize = True
		Me.Label4.BackColor = System.Drawing.SystemColors.Window
		Me.Label4.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label4.Location = New System.Drawing.Point(41, 31)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(62, 13)
		Me.Label4.TabIndex = 21
		Me.Label4.Text = "Estado Civil"
		'
		'lbEstCivil
		'
		Me.lbEstCivil.BackColor = System.Drawing.SystemColors.Control
		Me.lbEstCivil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbEstCivil.ForeColor = System.Drawing.Color.Blue
		Me.lbEstCivil.Location = New System.Drawing.Point(183, 32)
		Me.lbEstCivil.Name = "lbEstCivil"
		Me.lbEstCivil.Size = New System.Drawing.Size(294, 13)
		Me.lbEstCivil.TabIndex = 20
		Me.lbEstCivil.Text = "lbEstCivil"
		'
		'SSTab1_TabPage2
		'
		Me.SSTab1_TabPage2.BackColor = System.Drawing.SystemColors.Control
		Me.SSTab1_TabPage2.Controls.Add(Me.lbMov)
		Me.SSTab1_TabPage2.Controls.Add(Me.Label21)
		Me.SSTab1_TabPage2.Controls.Add(Me.lbTpBenef)
		Me.SSTab1_TabPage2.Controls.Add(Me.Label20)
		Me.SSTab1_TabPage2.Controls.Add(Me.lbHorario)
		Me.SSTab1_TabPage2.Controls.Add(Me.Label19)
		Me.SSTab1_TabPage2.Controls.Add(Me.lbBancoPagto)
		Me.SSTab1_TabPage2.Controls.Add(Me.Label18)
		Me.SSTab1_TabPage2.Controls.Add(Me.lbCodRecebimento)
		Me.SSTab1_TabPage2.Controls.Add(Me.Label17)
		Me.SSTab1_TabPage2.Controls.Add(Me.lbTpSal)
		Me.SSTab1_TabPage2.Controls.Add(Me.Label15)
		Me.SSTab1_TabPage2.Controls.Add(Me.lbCargo)
		Me.SSTab1_TabPage2.Controls.Add(Me.Sindicato)
		Me.SSTab1_TabPage2.Controls.Add(Me.lbSindicato)
		Me.SSTab1_TabPage2.Controls.Add(Me.Label12)
		Me.SSTab1_TabPage2.Controls.Add(Me.lbLotacao)
		Me.SSTab1_TabPage2.Controls.Add(Me.Label7)
		Me.SSTab1_TabPage2.Controls.Add(Me.Label5)
		Me.SSTab1_TabPage2.Controls.Add(Me.Label3)
		Me.SSTab1_TabPage2.Controls.Add(Me.lbIntervalo)
		Me.SSTab1_TabPage2.Controls.Add(Me.lbFim)
		Me.SSTab1_TabPage2.Controls.Add(Me.lbIni)
		Me.SSTab1_TabPage2.Controls.Add(Me.MskDtTransfFim)
		Me.SSTab1_TabPage2.Controls.Add(Me.MskDtTransfInic)
		Me.SSTab1_TabPage2.Controls.Add(Me.txeDataFinal)
		Me.SSTab1_TabPage2.Controls.Add(Me.txeDataInicio)
		Me.SSTab1_TabPage2.Controls.Add(Me.txTpBenef)
		Me.SSTab1_TabPage2.Controls.Add(Me.cmdPLst_015)
		Me.SSTab1_TabPage2.Controls.Add(Me.txHorario)
		Me.SSTab1_TabPage2.Controls.Add(Me.cmdPLst_017)
		Me.SSTab1_TabPage2.Controls.Add(Me.txBancoPagto)
		Me.SSTab1_TabPage2.Controls.Add(Me.cmdPLst_016)
		Me.SSTab1_TabPage2.Controls.Add(Me.txCodRecebimento)
		Me.SSTab1_TabPage2.Controls.Add(Me.cmdPLst_019)
		Me.SSTab1_TabPage2.Controls.Add(Me.txTpSal)
		Me.SSTab1_TabPage2.Controls.Add(Me.cmdPLst_018)
		Me.SSTab1_TabPage2.Controls.Add(Me.txCargo)
		Me.SSTab1_TabPage2.Controls.Add(Me.cmdPLst_014)
		Me.SSTab1_TabPage2.Controls.Add(Me.txSindicato)
		Me.SSTab1_TabPage2.Controls.Add(Me.cmdPLst_013)
		Me.SSTab1_TabPage2.Controls.Add(Me.txLotacao)
		Me.SSTab1_TabPage2.Controls.Add(Me.cmdPLst_012)
		Me.SSTab1_TabPage2.Controls.Add(Me.CbTipoMov)
		Me.SSTab1_TabPage2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SSTab1_TabPage2.Location = New System.Drawing.Point(4, 24)
		Me.SSTab1_TabPage2.Name = "SSTab1_TabPage2"
		Me.SSTab1_TabPage2.Size = New System.Drawing.Size(590, 276)
		Me.SSTab1_TabPage2.TabIndex = 2
		Me.SSTab1_TabPage2.Text = "Colaborador"
		'
		'lbMov
		'
		Me.lbMov.Appearance = VBLibrary.VB6AppearanceConstants.vb6FlatAppearance
		Me.lbMov.AutoSize = True
		Me.lbMov.BackColor = System.Drawing.SystemColors.Window
		Me.lbMov.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.lbMov.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbMov.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lbMov.Location = New System.Drawing.Point(288, 147)
		Me.lbMov.Name = "lbMov"
		Me.lbMov.Size = New System.Drawing.Size(101, 13)
		Me.lbMov.TabIndex = 107
		Me.lbMov.Text = "Tipo Movimentação"
		Me.lbMov.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label21
		'
		Me.Label21.Appearance = VBLibrary.VB6AppearanceConstants.vb6FlatAppearance
		Me.Label21.AutoSize = True
		Me.Label21.BackColor = System.Drawing.SystemColors.Window
		Me.Label21.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label21.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label21.Location = New System.Drawing.Point(303, 99)
		Me.Label21.Name = "Label21"
		Me.Label21.Size = New System.Drawing.Size(86, 13)
		Me.Label21.TabIndex = 53
		Me.Label21.Text = "Tipo Beneficiário"
		Me.Label21.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'lbTpBenef
		'
		Me.lbTpBenef.BackColor = System.Drawing.SystemColors.Control
		Me.lbTpBenef.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbTpBenef.ForeColor = System.Drawing.Color.Blue
		Me.lbTpBenef.Location = New System.Drawing.Point(467, 102)
		Me.lbTpBenef.Name = "lbTpBenef"
		Me.lbTpBenef.Size = New System.Drawing.Size(105, 13)
		Me.lbTpBenef.TabIndex = 54
		Me.lbTpBenef.Text = "lbTpBenef"
		'
		'Label20
		'
		Me.Label20.Appearance = VBLibrary.VB6AppearanceConstants.vb6FlatAppearance
		Me.Label20.AutoSize = True
		Me.Label20.BackColor = System.Drawing.SystemColors.Window
		Me.Label20.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label20.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label20.Location = New System.Drawing.Point(44, 123)
		Me.Label20.Name = "Label20"
		Me.Label20.Size = New System.Drawing.Size(41, 13)
		Me.Label20.TabIndex = 55
		Me.Label20.Text = "Horário"
		Me.Label20.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'lbHorario
		'
		Me.lbHorario.BackColor = System.Drawing.SystemColors.Control
		Me.lbHorario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbHorario.ForeColor = System.Drawing.Color.Blue
		Me.lbHorario.Location = New System.Drawing.Point(171, 125)
		Me.lbHorario.Name = "lbHorario"
		Me.lbHorario.Size = New System.Drawing.Size(121, 13)
		Me.lbHorario.TabIndex = 56
		Me.lbHorario.Text = "lbHorario"
		'
		'Label19
		'
		Me.Label19.Appearance = VBLibrary.VB6AppearanceConstants.vb6FlatAppearance
		Me.Label19.AutoSize = True
		Me.Label19.BackColor = System.Drawing.SystemColors.Window
		Me.Label19.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label19.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label19.Location = New System.Drawing.Point(13, 75)
		Me.Label19.Name = "Label19"
		Me.Label19.Size = New System.Drawing.Size(72, 13)
		Me.Label19.TabIndex = 57
		Me.Label19.Text = "Banco Pagto."
		Me.Label19.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'lbBancoPagto
		'
		Me.lbBancoPagto.BackColor = System.Drawing.SystemColors.Control
		Me.lbBancoPagto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbBancoPagto.ForeColor = System.Drawing.Color.Blue
		Me.lbBancoPagto.Location = New System.Drawing.Point(235, 77)
		Me.lbBancoPagto.Name = "lbBancoPagto"
		Me.lbBancoPagto.Size = New System.Drawing.Size(337, 13)
		Me.lbBancoPagto.TabIndex = 58
		Me.lbBancoPagto.Text = "lbBancoPagto"
		'
		'Label18
		'
		Me.Label18.Appearance = VBLibrary.VB6AppearanceConstants.vb6FlatAppearance
		Me.Label18.AutoSize = True
		Me.Label18.BackColor = System.Drawing.SystemColors.Window
		Me.Label18.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label18.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label18.Location = New System.Drawing.Point(294, 123)
		Me.Label18.Name = "Label18"
		Me.Label18.Size = New System.Drawing.Size(95, 13)
		Me.Label18.TabIndex = 59
		Me.Label18.Text = "Cód. Recebimento"
		Me.Label18.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'lbCodRecebimento
		'
		Me.lbCodRecebimento.BackColor = System.Drawing.SystemColors.Control
		Me.lbCodRecebimento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbCodRecebimento.ForeColor = System.Drawing.Color.Blue
		Me.lbCodRecebimento.Location = New System.Drawing.Point(467, 126)
		Me.lbCodRecebimento.Name = "lbCodRecebimento"
		Me.lbCodRecebimento.Size = New System.Drawing.Size(105, 13)
		Me.lbCodRecebimento.TabIndex = 60
		Me.lbCodRecebimento.Text = "lbCodRecebimento"
		'
		'Label17
		'
		Me.Label17.Appearance = VBLibrary.VB6AppearanceConstants.vb6FlatAppearance
		Me.Label17.AutoSize = True
		Me.Label17.BackColor = System.Drawing.SystemColors.Window
		Me.Label17.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label17.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label17.Location = New System.Drawing.Point(7, 147)
		Me.Label17.Name = "Label17"
		Me.Label17.Size = New System.Drawing.Size(78, 13)
		Me.Label17.TabIndex = 61
		Me.Label17.Text = "Tipo de Salário"
		Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'lbTpSal
		'
		Me.lbTpSal.BackColor = System.Drawing.SystemColors.Control
		Me.lbTpSal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbTpSal.ForeColor = System.Drawing.Color.Blue
		Me.lbTpSal.Location = New System.Drawing.Point(171, 149)
		Me.lbTpSal.Name = "lbTpSal"
		Me.lbTpSal.Size = New System.Drawing.Size(117, 13)
		Me.lbTpSal.TabIndex = 62
		Me.lbTpSal.Text = "lbTpSal"
		'
		'Label15
		'
		Me.Label15.Appearance = VBLibrary.VB6AppearanceConstants.vb6FlatAppearance
		Me.Label15.AutoSize = True
		Me.Label15.BackColor = System.Drawing.SystemColors.Window
		Me.Label15.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label15.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label15.Location = New System.Drawing.Point(50, 51)
		Me.Label15.Name = "Label15"
		Me.Label15.Size = New System.Drawing.Size(35, 13)
		Me.Label15.TabIndex = 63
		Me.Label15.Text = "Cargo"
		Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'lbCargo
		'
		Me.lbCargo.BackColor = System.Drawing.SystemColors.Control
		Me.lbCargo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbCargo.ForeColor = System.Drawing.Color.Blue
		Me.lbCargo.Location = New System.Drawing.Point(235, 53)
		Me.lbCargo.Name = "lbCargo"
		Me.lbCargo.Size = New System.Drawing.Size(337, 13)
		Me.lbCargo.TabIndex = 64
		Me.lbCargo.Text = "lbCargo"
		'
		'Sindicato
		'
		Me.Sindicato.Appearance = VBLibrary.VB6AppearanceConstants.vb6FlatAppearance
		Me.Sindicato.AutoSize = True
		Me.Sindicato.BackColor = System.Drawing.SystemColors.Window
		Me.Sindicato.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.Sindicato.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Sindicato.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Sindicato.Location = New System.Drawing.Point(34, 99)
		Me.Sindicato.Name = "Sindicato"
		Me.Sindicato.Size = New System.Drawing.Size(51, 13)
		Me.Sindicato.TabIndex = 65
		Me.Sindicato.Text = "Sindicato"
		Me.Sindicato.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'lbSindicato
		'
		Me.lbSindicato.BackColor = System.Drawing.SystemColors.Control
		Me.lbSindicato.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbSindicato.ForeColor = System.Drawing.Color.Blue
		Me.lbSindicato.Location = New System.Drawing.Point(171, 101)
		Me.lbSindicato.Name = "lbSindicato"
		Me.lbSindicato.Size = New System.Drawing.Size(137, 13)
		Me.lbSindicato.TabIndex = 66
		Me.lbSindicato.Text = "lbSindicato"
		'
		'Label12
		'
		Me.Label12.Appearance = VBLibrary.VB6AppearanceConstants.vb6FlatAppearance
		Me.Label12.AutoSize = True
		Me.Label12.BackColor = System.Drawing.SystemColors.Window
		Me.Label12.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label12.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label12.Location = New System.Drawing.Point(39, 27)
		Me.Label12.Name = "Label12"
		Me.Label12.Size = New System.Drawing.Size(46, 13)
		Me.Label12.TabIndex = 67
		Me.Label12.Text = "Lotação"
		Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'lbLotacao
		'
		Me.lbLotacao.BackColor = System.Drawing.SystemColors.Control
		Me.lbLotacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbLotacao.ForeColor = System.Drawing.Color.Blue
		Me.lbLotacao.Location = New System.Drawing.Point(235, 29)
		Me.lbLotacao.Name = "lbLotacao"
		Me.lbLotacao.Size = New System.Drawing.Size(337, 13)
		Me.lbLotacao.TabIndex = 68
		Me.lbLotacao.Text = "lbLotacao"
		'
		'Label7
		'
		Me.Label7.Appearance = VBLibrary.VB6AppearanceConstants.vb6FlatAppearance
		Me.Label7.AutoSize = True
		Me.Label7.BackColor = System.Drawing.SystemColors.Window
		Me.Label7.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label7.ForeColor = System.Drawing.Color.Blue
		Me.Label7.Location = New System.Drawing.Point(16, 172)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(157, 13)
		Me.Label7.TabIndex = 82
		Me.Label7.Text = "Intervalo de datas de admissao:"
		'
		'Label5
		'
		Me.Label5.Appearance = VBLibrary.VB6AppearanceConstants.vb6FlatAppearance
		Me.Label5.AutoSize = True
		Me.Label5.BackColor = System.Drawing.SystemColors.Window
		Me.Label5.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label5.Location = New System.Drawing.Point(187, 183)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(34, 13)
		Me.Label5.TabIndex = 85
		Me.Label5.Text = "Início"
		'
		'Label3
		'
		Me.Label3.Appearance = VBLibrary.VB6AppearanceConstants.vb6FlatAppearance
		Me.Label3.AutoSize = True
		Me.Label3.BackColor = System.Drawing.SystemColors.Window
		Me.Label3.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label3.Location = New System.Drawing.Point(332, 183)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(29, 13)
		Me.Label3.TabIndex = 86
		Me.Label3.Text = "Final"
		'
		'lbIntervalo
		'
		Me.lbIntervalo.Appearance = VBLibrary.VB6AppearanceConstants.vb6FlatAppearance
		Me.lbIntervalo.AutoSize = True
		Me.lbIntervalo.BackColor = System.Drawing.SystemColors.Window
		Me.lbIntervalo.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.lbIntervalo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbIntervalo.ForeColor = System.Drawing.Color.Blue
		Me.lbIntervalo.Location = New System.Drawing.Point(16, 214)
		Me.lbIntervalo.Name = "lbIntervalo"
		Me.lbIntervalo.Size = New System.Drawing.Size(134, 13)
		Me.lbIntervalo.TabIndex = 102
		Me.lbIntervalo.Text = "Intervalo de Transferência:"
		'
		'lbFim
		'
		Me.lbFim.Appearance = VBLibrary.VB6AppearanceConstants.vb6FlatAppearance
		Me.lbFim.AutoSize = True
		Me.lbFim.BackColor = System.Drawing.SystemColors.Window
		Me.lbFim.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.lbFim.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbFim.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lbFim.Location = New System.Drawing.Point(332, 223)
		Me.lbFim.Name = "lbFim"
		Me.lbFim.Size = New System.Drawing.Size(29, 13)
		Me.lbFim.TabIndex = 105
		Me.lbFim.Text = "Final"
		'
		'lbIni
		'
		Me.lbIni.Appearance = VBLibrary.VB6AppearanceConstants.vb6FlatAppearance
		Me.lbIni.AutoSize = True
		Me.lbIni.BackColor = System.Drawing.SystemColors.Window
		Me.lbIni.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.lbIni.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbIni.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lbIni.Location = New System.Drawing.Point(187, 223)
		Me.lbIni.Name = "lbIni"
		Me.lbIni.Size = New System.Drawing.Size(34, 13)
		Me.lbIni.TabIndex = 106
		Me.lbIni.Text = "Início"
		'
		'MskDtTransfFim
		'
		Me.MskDtTransfFim.AllowPromptAsInput = False
		Me.MskDtTransfFim.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.MskDtTransfFim.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.MskDtTransfFim.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.MskDtTransfFim.HidePromptOnLeave = True
		Me.MskDtTransfFim.Location = New System.Drawing.Point(364, 220)
		Me.MskDtTransfFim.Mask = "##/##/####"
		Me.MskDtTransfFim.Name = "MskDtTransfFim"
		Me.MskDtTransfFim.ResetOnPrompt = False
		Me.MskDtTransfFim.ResetOnSpace = False
		Me.MskDtTransfFim.Size = New System.Drawing.Size(81, 20)
		Me.MskDtTransfFim.TabIndex = 104
		Me.MskDtTransfFim.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		'
		'MskDtTransfInic
		'
		Me.MskDtTransfInic.AllowPromptAsInput = False
		Me.MskDtTransfInic.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.MskDtTransfInic.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.MskDtTransfInic.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.MskDtTransfInic.HidePromptOnLeave = True
		Me.MskDtTransfInic.Location = New System.Drawing.Point(224, 220)
		Me.MskDtTransfInic.Mask = "##/##/####"
		Me.MskDtTransfInic.Name = "MskDtTransfInic"
		Me.MskDtTransfInic.ResetOnPrompt = False
		Me.MskDtTransfInic.ResetOnSpace = False
		Me.MskDtTransfInic.Size = New System.Drawing.Size(81, 20)
		Me.MskDtTransfInic.TabIndex = 103
		Me.MskDtTransfInic.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		'
		'txeDataFinal
		'
		Me.txeDataFinal.AllowPromptAsInput = False
		Me.txeDataFinal.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txeDataFinal.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txeDataFinal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txeDataFinal.HidePromptOnLeave = True
		Me.txeDataFinal.Location = New System.Drawing.Point(364, 180)
		Me.txeDataFinal.Mask = "##/##/####"
		Me.txeDataFinal.Name = "txeDataFinal"
		Me.txeDataFinal.ResetOnPrompt = False
		Me.txeDataFinal.ResetOnSpace = False
		Me.txeDataFinal.Size = New System.Drawing.Size(81, 20)
		Me.txeDataFinal.TabIndex = 84
		Me.txeDataFinal.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		'
		'txeDataInicio
		'
		Me.txeDataInicio.AllowPromptAsInput = False
		Me.txeDataInicio.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txeDataInicio.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txeDataInicio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txeDataInicio.HidePromptOnLeave = True
		Me.txeDataInicio.Location = New System.Drawing.Point(224, 180)
		Me.txeDataInicio.Mask = "##/##/####"
		Me.txeDataInicio.Name = "txeDataInicio"
		Me.txeDataInicio.ResetOnPrompt = False
		Me.txeDataInicio.ResetOnSpace = False
		Me.txeDataInicio.Size = New System.Drawing.Size(81, 20)
		Me.txeDataInicio.TabIndex = 83
		Me.txeDataInicio.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		'
		'txTpBenef
		'
		Me.txTpBenef.Enabled = False
		Me.txTpBenef.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txTpBenef.Location = New System.Drawing.Point(392, 96)
		Me.txTpBenef.Name = "txTpBenef"
		Me.txTpBenef.Size = New System.Drawing.Size(45, 20)
		Me.txTpBenef.TabIndex = 37
		Me.txTpBenef.TabStop = False
		'
		'cmdPLst_015
		'
		Me.cmdPLst_015.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPLst_015.DisabledPicture = CType(resources.GetObject("cmdPLst_015.DisabledPicture"), System.Drawing.Image)
		Me.cmdPLst_015.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPLst_015.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPLst_015.Location = New System.Drawing.Point(440, 95)
		Me.cmdPLst_015.Name = "cmdPLst_015"
		Me.cmdPLst_015.Picture = CType(resources.GetObject("cmdPLst_015.Picture"), System.Drawing.Image)
		Me.cmdPLst_015.Size = New System.Drawing.Size(24, 22)
		Me.cmdPLst_015.TabIndex = 38
		Me.cmdPLst_015.Text = "..."
		Me.cmdPLst_015.UseVisualStyleBackColor = False
		'
		'txHorario
		'
		Me.txHorario.Enabled = False
		Me.txHorario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txHorario.Location = New System.Drawing.Point(88, 120)
		Me.txHorario.Name = "txHorario"
		Me.txHorario.Size = New System.Drawing.Size(53, 20)
		Me.txHorario.TabIndex = 39
		Me.txHorario.TabStop = False
		'
		'cmdPLst_017
		'
		Me.cmdPLst_017.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPLst_017.DisabledPicture = CType(resources.GetObject("cmdPLst_017.DisabledPicture"), System.Drawing.Image)
		Me.cmdPLst_017.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPLst_017.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPLst_017.Location = New System.Drawing.Point(145, 119)
		Me.cmdPLst_017.Name = "cmdPLst_017"
		Me.cmdPLst_017.Picture = CType(resources.GetObject("cmdPLst_017.Picture"), System.Drawing.Image)
		Me.cmdPLst_017.Size = New System.Drawing.Size(24, 22)
		Me.cmdPLst_017.TabIndex = 40
		Me.cmdPLst_017.Text = "..."
		Me.cmdPLst_017.UseVisualStyleBackColor = False
		'
		'txBancoPagto
		'
		Me.txBancoPagto.Enabled = False
		Me.txBancoPagto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txBancoPagto.Location = New System.Drawing.Point(88, 72)
		Me.txBancoPagto.Name = "txBancoPagto"
		Me.txBancoPagto.Size = New System.Drawing.Size(117, 20)
		Me.txBancoPagto.TabIndex = 41
		Me.txBancoPagto.TabStop = False
		'
		'cmdPLst_016
		'
		Me.cmdPLst_016.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPLst_016.DisabledPicture = CType(resources.GetObject("cmdPLst_016.DisabledPicture"), System.Drawing.Image)
		Me.cmdPLst_016.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPLst_016.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPLst_016.Location = New System.Drawing.Point(208, 71)
		Me.cmdPLst_016.Name = "cmdPLst_016"
		Me.cmdPLst_016.Picture = CType(resources.GetObject("cmdPLst_016.Picture"), System.Drawing.Image)
		Me.cmdPLst_016.Size = New System.Drawing.Size(24, 22)
		Me.cmdPLst_016.TabIndex = 42
		Me.cmdPLst_016.Text = "..."
		Me.cmdPLst_016.UseVisualStyleBackColor = False
		'
		'txCodRecebimento
		'
		Me.txCodRecebimento.Enabled = False
		Me.txCodRecebimento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCodRecebimento.Location = New System.Drawing.Point(392, 120)
		Me.txCodRecebimento.Name = "txCodRecebimento"
		Me.txCodRecebimento.Size = New System.Drawing.Size(45, 20)
		Me.txCodRecebimento.TabIndex = 43
		Me.txCodRecebimento.TabStop = False
		'
		'cmdPLst_019
		'
		Me.cmdPLst_019.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPLst_019.DisabledPicture = CType(resources.GetObject("cmdPLst_019.DisabledPicture"), System.Drawing.Image)
		Me.cmdPLst_019.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPLst_019.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPLst_019.Location = New System.Drawing.Point(440, 119)
		Me.cmdPLst_019.Name = "cmdPLst_019"
		Me.cmdPLst_019.Picture = CType(resources.GetObject("cmdPLst_019.Picture"), System.Drawing.Image)
		Me.cmdPLst_019.Size = New System.Drawing.Size(24, 22)
		Me.cmdPLst_019.TabIndex = 44
		Me.cmdPLst_019.Text = "..."
		Me.cmdPLst_019.UseVisualStyleBackColor = False
		'
		'txTpSal
		'
		Me.txTpSal.Enabled = False
		Me.txTpSal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txTpSal.Location = New System.Drawing.Point(88, 144)
		Me.txTpSal.Name = "txTpSal"
		Me.txTpSal.Size = New System.Drawing.Size(53, 20)
		Me.txTpSal.TabIndex = 45
		Me.txTpSal.TabStop = False
		'
		'cmdPLst_018
		'
		Me.cmdPLst_018.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPLst_018.DisabledPicture = CType(resources.GetObject("cmdPLst_018.DisabledPicture"), System.Drawing.Image)
		Me.cmdPLst_018.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPLst_018.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPLst_018.Location = New System.Drawing.Point(145, 143)
		Me.cmdPLst_018.Name = "cmdPLst_018"
		Me.cmdPLst_018.Picture = CType(resources.GetObject("cmdPLst_018.Picture"), System.Drawing.Image)
		Me.cmdPLst_018.Size = New System.Drawing.Size(24, 22)
		Me.cmdPLst_018.TabIndex = 46
		Me.cmdPLst_018.Text = "..."
		Me.cmdPLst_018.UseVisualStyleBackColor = False
		'
		'txCargo
		'
		Me.txCargo.Enabled = False
		Me.txCargo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCargo.Location = New System.Drawing.Point(88, 48)
		Me.txCargo.Name = "txCargo"
		Me.txCargo.Size = New System.Drawing.Size(117, 20)
		Me.txCargo.TabIndex = 47
		Me.txCargo.TabStop = False
		'
		'cmdPLst_014
		'
		Me.cmdPLst_014.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPLst_014.DisabledPicture = CType(resources.GetObject("cmdPLst_014.DisabledPicture"), System.Drawing.Image)
		Me.cmdPLst_014.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPLst_014.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPLst_014.Location = New System.Drawing.Point(208, 47)
		Me.cmdPLst_014.Name = "cmdPLst_014"
		Me.cmdPLst_014.Picture = CType(resources.GetObject("cmdPLst_014.Picture"), System.Drawing.Image)
		Me.cmdPLst_014.Size = New System.Drawing.Size(24, 22)
		Me.cmdPLst_014.TabIndex = 48
		Me.cmdPLst_014.Text = "..."
		Me.cmdPLst_014.UseVisualStyleBackColor = False
		'
		'txSindicato
		'
		Me.txSindicato.Enabled = False
		Me.txSindicato.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txSindicato.Location = New System.Drawing.Point(88, 96)
		Me.txSindicato.Name = "txSindicato"
		Me.txSindicato.Size = New System.Drawing.Size(53, 20)
		Me.txSindicato.TabIndex = 49
		Me.txSindicato.TabStop = False
		'
		'cmdPLst_013
		'
		Me.cmdPLst_013.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPLst_013.DisabledPicture = CType(resources.GetObject("cmdPLst_013.DisabledPicture"), System.Drawing.Image)
		Me.cmdPLst_013.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPLst_013.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPLst_013.Location = New System.Drawing.Point(145, 95)
		Me.cmdPLst_013.Name = "cmdPLst_013"
		Me.cmdPLst_013.Picture = CType(resources.GetObject("cmdPLst_013.Picture"), System.Drawing.Image)
		Me.cmdPLst_013.Size = New System.Drawing.Size(24, 22)
		Me.cmdPLst_013.TabIndex = 50
		Me.cmdPLst_013.Text = "..."
		Me.cmdPLst_013.UseVisualStyleBackColor = False
		'
		'txLotacao
		'
		Me.txLotacao.Enabled = False
		Me.txLotacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txLotacao.Location = New System.Drawing.Point(88, 24)
		Me.txLotacao.Name = "txLotacao"
		Me.txLotacao.Size = New System.Drawing.Size(117, 20)
		Me.txLotacao.TabIndex = 51
		Me.txLotacao.TabStop = False
		'
		'cmdPLst_012
		'
		Me.cmdPLst_012.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPLst_012.DisabledPicture = CType(resources.GetObject("cmdPLst_012.DisabledPicture"), System.Drawing.Image)
		Me.cmdPLst_012.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPLst_012.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPLst_012.Location = New System.Drawing.Point(208, 23)
		Me.cmdPLst_012.Name = "cmdPLst_012"
		Me.cmdPLst_012.Picture = CType(resources.GetObject("cmdPLst_012.Picture"), System.Drawing.Image)
		Me.cmdPLst_012.Size = New System.Drawing.Size(24, 22)
		Me.cmdPLst_012.TabIndex = 52
		Me.cmdPLst_012.Text = "..."
		Me.cmdPLst_012.UseVisualStyleBackColor = False
		'
		'CbTipoMov
		'
		Me.CbTipoMov.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.CbTipoMov.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CbTipoMov.Location = New System.Drawing.Point(392, 144)
		Me.CbTipoMov.Name = "CbTipoMov"
		Me.CbTipoMov.Size = New System.Drawing.Size(177, 21)
		Me.CbTipoMov.Style = VBLibrary.VBRUN.ComboBoxConstants.vbComboDropdownList
		Me.CbTipoMov.TabIndex = 110
		'
		'SSTab1_TabPage3
		'
		Me.SSTab1_TabPage3.BackColor = System.Drawing.SystemColors.Control
		Me.SSTab1_TabPage3.Controls.Add(Me.txCargoPret)
		Me.SSTab1_TabPage3.Controls.Add(Me.cmdPLst_020)
		Me.SSTab1_TabPage3.Controls.Add(Me.txCargoAlt)
		Me.SSTab1_TabPage3.Controls.Add(Me.cmdPLst_021)
		Me.SSTab1_TabPage3.Controls.Add(Me.Label26)
		Me.SSTab1_TabPage3.Controls.Add(Me.lbCargoPret)
		Me.SSTab1_TabPage3.Controls.Add(Me.Label24)
		Me.SSTab1_TabPage3.Controls.Add(Me.lbCargoAlt)
		Me.SSTab1_TabPage3.Controls.Add(Me.ckSitAtual)
		Me.SSTab1_TabPage3.Controls.Add(Me.ckTransPais)
		Me.SSTab1_TabPage3.Controls.Add(Me.ckTransEst)
		Me.SSTab1_TabPage3.Controls.Add(Me.ckTransCid)
		Me.SSTab1_TabPage3.Controls.Add(Me.ckDispViagem)
		Me.SSTab1_TabPage3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SSTab1_TabPage3.Location = New System.Drawing.Point(4, 24)
		Me.SSTab1_TabPage3.Name = "SSTab1_TabPage3"
		Me.SSTab1_TabPage3.Size = New System.Drawing.Size(590, 276)
		Me.SSTab1_TabPage3.TabIndex = 3
		Me.SSTab1_TabPage3.Text = "Candidato"
		'
		'txCargoPret
		'
		Me.txCargoPret.Enabled = False
		Me.txCargoPret.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCargoPret.Location = New System.Drawing.Point(16, 40)
		Me.txCargoPret.Name = "txCargoPret"
		Me.txCargoPret.Size = New System.Drawing.Size(61, 20)
		Me.txCargoPret.TabIndex = 74
		Me.txCargoPret.TabStop = False
		'
		'cmdPLst_020
		'
		Me.cmdPLst_020.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPLst_020.DisabledPicture = CType(resources.GetObject("cmdPLst_020.DisabledPicture"), System.Drawing.Image)
		Me.cmdPLst_020.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPLst_020.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPLst_020.Location = New System.Drawing.Point(80, 39)
		Me.cmdPLst_020.Name = "cmdPLst_020"
		Me.cmdPLst_020.Picture = CType(resources.GetObject("cmdPLst_020.Picture"), System.Drawing.Image)
		Me.cmdPLst_020.Size = New System.Drawing.Size(24, 22)
		Me.cmdPLst_020.TabIndex = 75
		Me.cmdPLst_020.Text = "..."
		Me.cmdPLst_020.UseVisualStyleBackColor = False
		'
		'txCargoAlt
		'
		Me.txCargoAlt.Enabled = False
		Me.txCargoAlt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCargoAlt.Location = New System.Drawing.Point(310, 40)
		Me.txCargoAlt.Name = "txCargoAlt"
		Me.txCargoAlt.Size = New System.Drawing.Size(61, 20)
		Me.txCargoAlt.TabIndex = 76
		Me.txCargoAlt.TabStop = False
		'
		'cmdPLst_021
		'
		Me.cmdPLst_021.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPLst_021.DisabledPicture = CType(resources.GetObject("cmdPLst_021.DisabledPicture"), System.Drawing.Image)
		Me.cmdPLst_021.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPLst_021.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPLst_021.Location = New System.Drawing.Point(374, 39)
		Me.cmdPLst_021.Name = "cmdPLst_021"
		Me.cmdPLst_021.Picture = CType(resources.GetObject("cmdPLst_021.Picture"), System.Drawing.Image)
		Me.cmdPLst_021.Size = New System.Drawing.Size(24, 22)
		Me.cmdPLst_021.TabIndex = 77
		Me.cmdPLst_021.Text = "..."
		Me.cmdPLst_021.UseVisualStyleBackColor = False
		'
		'Label26
		'
		Me.Label26.Appearance = VBLibrary.VB6AppearanceConstants.vb6FlatAppearance
		Me.Label26.AutoSize = True
		Me.Label26.BackColor = System.Drawing.SystemColors.Window
		Me.Label26.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label26.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label26.Location = New System.Drawing.Point(13, 24)
		Me.Label26.Name = "Label26"
		Me.Label26.Size = New System.Drawing.Size(89, 13)
		Me.Label26.TabIndex = 78
		Me.Label26.Text = "Cargo Pretendigo"
		'
		'lbCargoPret
		'
		Me.lbCargoPret.BackColor = System.Drawing.SystemColors.Control
		Me.lbCargoPret.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbCargoPret.ForeColor = System.Drawing.Color.Blue
		Me.lbCargoPret.Location = New System.Drawing.Point(107, 44)
		Me.lbCargoPret.Name = "lbCargoPret"
		Me.lbCargoPret.Size = New System.Drawing.Size(198, 14)
		Me.lbCargoPret.TabIndex = 79
		Me.lbCargoPret.Text = "lbCargoPret"
		'
		'Label24
		'
		Me.Label24.Appearance = VBLibrary.VB6AppearanceConstants.vb6FlatAppearance
		Me.Label24.AutoSize = True
		Me.Label24.BackColor = System.Drawing.SystemColors.Window
		Me.Label24.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label24.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label24.Location = New System.Drawing.Point(307, 24)
		Me.Label24.Name = "Label24"
		Me.Label24.Size = New System.Drawing.Size(88, 13)
		Me.Label24.TabIndex = 80
		Me.Label24.Text = "Cargo Alternativo"
		'
		'lbCargoAlt
		'
		Me.lbCargoAlt.BackColor = System.Drawing.SystemColors.Control
		Me.lbCargoAlt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbCargoAlt.ForeColor = System.Drawing.Color.Blue
		Me.lbCargoAlt.Location = New System.Drawing.Point(401, 44)
		Me.lbCargoAlt.Name = "lbCargoAlt"
		Me.lbCargoAlt.Size = New System.Drawing.Size(185, 13)
		Me.lbCargoAlt.TabIndex = 81
		Me.lbCargoAlt.Text = "lbCargoAlt"
		'
		'ckSitAtual
		'
		Me.ckSitAtual.BackColor = System.Drawing.SystemColors.Control
		Me.ckSitAtual.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ckSitAtual.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ckSitAtual.Location = New System.Drawing.Point(16, 172)
		Me.ckSitAtual.Name = "ckSitAtual"
		Me.ckSitAtual.Size = New System.Drawing.Size(208, 17)
		Me.ckSitAtual.TabIndex = 69
		Me.ckSitAtual.Text = "Atualmente Desempregado"
		Me.ckSitAtual.UseVisualStyleBackColor = False
		'
		'ckTransPais
		'
		Me.ckTransPais.BackColor = System.Drawing.SystemColors.Control
		Me.ckTransPais.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ckTransPais.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ckTransPais.Location = New System.Drawing.Point(16, 149)
		Me.ckTransPais.Name = "ckTransPais"
		Me.ckTransPais.Size = New System.Drawing.Size(271, 17)
		Me.ckTransPais.TabIndex = 70
		Me.ckTransPais.Text = "Possibilidade de Transferência de País"
		Me.ckTransPais.UseVisualStyleBackColor = False
		'
		'ckTransEst
		'
		Me.ckTransEst.BackColor = System.Drawing.SystemColors.Control
		Me.ckTransEst.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ckTransEst.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ckTransEst.Location = New System.Drawing.Point(16, 126)
		Me.ckTransEst.Name = "ckTransEst"
		Me.ckTransEst.Size = New System.Drawing.Size(270, 17)
		Me.ckTransEst.TabIndex = 71
		Me.ckTransEst.Text = "Possibilidade de Transferência de Estado"
		Me.ckTransEst.UseVisualStyleBackColor = False
		'
		'ckTransCid
		'
		Me.ckTransCid.BackColor = System.Drawing.SystemColors.Control
		Me.ckTransCid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ckTransCid.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ckTransCid.Location = New System.Drawing.Point(16, 103)
		Me.ckTransCid.Name = "ckTransCid"
		Me.ckTransCid.Size = New System.Drawing.Size(272, 17)
		Me.ckTransCid.TabIndex = 72
		Me.ckTransCid.Text = "Possibilidade de Transferência de Cidade"
		Me.ckTransCid.UseVisualStyleBackColor = False
		'
		'ckDispViagem
		'
		Me.ckDispViagem.BackColor = System.Drawing.SystemColors.Control
		Me.ckDispViagem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ckDispViagem.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ckDispViagem.Location = New System.Drawing.Point(16, 80)
		Me.ckDispViagem.Name = "ckDispViagem"
		Me.ckDispViagem.Size = New System.Drawing.Size(207, 17)
		Me.ckDispViagem.TabIndex = 73
		Me.ckDispViagem.Text = "Disponibilidade para Viagem"
		Me.ckDispViagem.UseVisualStyleBackColor = False
		'
		'SSTab1_TabPage4
		'
		Me.SSTab1_TabPage4.BackColor = System.Drawing.SystemColors.Control
		Me.SSTab1_TabPage4.Controls.Add(Me.txColabs)
		Me.SSTab1_TabPage4.Controls.Add(Me.Label8)
		Me.SSTab1_TabPage4.Controls.Add(Me.CRMATR1)
		Me.SSTab1_TabPage4.Controls.Add(Me.cmdLimpaColab)
		Me.SSTab1_TabPage4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SSTab1_TabPage4.Location = New System.Drawing.Point(4, 24)
		Me.SSTab1_TabPage4.Name = "SSTab1_TabPage4"
		Me.SSTab1_TabPage4.Size = New System.Drawing.Size(590, 276)
		Me.SSTab1_TabPage4.TabIndex = 4
		Me.SSTab1_TabPage4.Text = "Matricula"
		'
		'txColabs
		'
		Me.txColabs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txColabs.Location = New System.Drawing.Point(16, 116)
		Me.txColabs.Multiline = True
		Me.txColabs.Name = "txColabs"
		Me.txColabs.ReadOnly = True
		Me.txColabs.Size = New System.Drawing.Size(565, 19)
		Me.txColabs.TabIndex = 100
		'
		'Label8
		'
		Me.Label8.AutoSize = True
		Me.Label8.BackColor = System.Drawing.SystemColors.Control
		Me.Label8.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label8.Location = New System.Drawing.Point(13, 100)
		Me.Label8.Name = "Label8"
		Me.Label8.Size = New System.Drawing.Size(142, 13)
		Me.Label8.TabIndex = 101
		Me.Label8.Text = "Colaboradores Selecionados"
		'
		'CRMATR1
		'
		Me.CRMATR1.BackColor = System.Drawing.SystemColors.Control
		Me.CRMATR1.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.CRMATR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CRMATR1.Location = New System.Drawing.Point(11, 12)
		Me.CRMATR1.MaximumSize = New System.Drawing.Size(694, 98)
		Me.CRMATR1.MinimumSize = New System.Drawing.Size(414, 76)
		Me.CRMATR1.Name = "CRMATR1"
		Me.CRMATR1.ScaleMode = VBLibrary.VBRUN.ScaleModeConstants.vbPixels
		Me.CRMATR1.Size = New System.Drawing.Size(570, 76)
		Me.CRMATR1.TabIndex = 98
		'
		'cmdLimpaColab
		'
		Me.cmdLimpaColab.BackColor = System.Drawing.SystemColors.Control
		Me.cmdLimpaColab.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdLimpaColab.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdLimpaColab.Location = New System.Drawing.Point(508, 140)
		Me.cmdLimpaColab.Name = "cmdLimpaColab"
		Me.cmdLimpaColab.Size = New System.Drawing.Size(74, 21)
		Me.cmdLimpaColab.TabIndex = 99
		Me.cmdLimpaColab.Text = "Limpa"
		Me.ToolTip1.SetToolTip(Me.cmdLimpaColab, "Limpa Colaboradores")
		Me.cmdLimpaColab.UseVisualStyleBackColor = False
		'
		'SSTab1_TabPage5
		'
		Me.SSTab1_TabPage5.BackColor = System.Drawing.SystemColors.Control
		Me.SSTab1_TabPage5.Controls.Add(Me.LstColab)
		Me.SSTab1_TabPage5.Controls.Add(Me.Label25)
		Me.SSTab1_TabPage5.Controls.Add(Me.CmdSelTodos)
		Me.SSTab1_TabPage5.Controls.Add(Me.CmdDesmTodos)
		Me.SSTab1_TabPage5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SSTab1_TabPage5.Location = New System.Drawing.Point(4, 24)
		Me.SSTab1_TabPage5.Name = "SSTab1_TabPage5"
		Me.SSTab1_TabPage5.Size = New System.Drawing.Size(590, 276)
		Me.SSTab1_TabPage5.TabIndex = 5
		Me.SSTab1_TabPage5.Text = "Lista Colaboradores"
		'
		'LstColab
		'
		Me.LstColab.CheckOnClick = True
		Me.LstColab.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LstColab.Location = New System.Drawing.Point(16, 28)
		Me.LstColab.Name = "LstColab"
		Me.LstColab.Size = New System.Drawing.Size(562, 199)
		Me.LstColab.TabIndex = 108
		'
		'Label25
		'
		Me.Label25.BackColor = System.Drawing.SystemColors.Control
		Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label25.ForeColor = System.Drawing.Color.Blue
		Me.Label25.Location = New System.Drawing.Point(13, 11)
		Me.Label25.Name = "Label25"
		Me.Label25.Size = New System.Drawing.Size(361, 15)
		Me.Label25.TabIndex = 109
		Me.Label25.Text = "Empresa - Filial - Matricula - Nome - Situação"
		'
		'CmdSelTodos
		'
		Me.CmdSelTodos.BackColor = System.Drawing.SystemColors.Control
		Me.CmdSelTodos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CmdSelTodos.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdSelTodos.Location = New System.Drawing.Point(349, 236)
		Me.CmdSelTodos.Name = "CmdSelTodos"
		Me.CmdSelTodos.Size = New System.Drawing.Size(113, 22)
		Me.CmdSelTodos.TabIndex = 112
		Me.CmdSelTodos.Text = "Seleciona Todos"
		Me.CmdSelTodos.UseVisualStyleBackColor = False
		'
		'CmdDesmTodos
		'
		Me.CmdDesmTodos.BackColor = System.Drawing.SystemColors.Control
		Me.CmdDesmTodos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CmdDesmTodos.ForeColor = System.Drawing.SystemColors.ControlText
		Me.CmdDesmTodos.Location = New System.Drawing.Point(465, 236)
		Me.CmdDesmTodos.Name = "CmdDesmTodos"
		Me.CmdDesmTodos.Size = New System.Drawing.Size(113, 22)
		Me.CmdDesmTodos.TabIndex = 113
		Me.CmdDesmTodos.Text = "Desmarca Todos"
		Me.CmdDesmTodos.UseVisualStyleBackColor = False
		'
		'Shape1
		'
		Me.Shape1.Container = Me.SSTab1_TabPage2
		Me.Shape1.Height = 495.0!
		Me.Shape1.Left = 2580.0!
		Me.Shape1.Name = "Shape1"
		Me.Shape1.Name6 = "Shape1"
		Me.Shape1.ParentForm = Me
		Me.Shape1.Top = 2584.545!
		Me.Shape1.Width = 4575.0!
		'
		'Shape2
		'
		Me.Shape2.Container = Me.SSTab1_TabPage2
		Me.Shape2.Height = 495.0!
		Me.Shape2.Left = 2580.0!
		Me.Shape2.Name = "Shape2"
		Me.Shape2.Name6 = "Shape2"
		Me.Shape2.ParentForm = Me
		Me.Shape2.Top = 3184.545!
		Me.Shape2.Width = 4575.0!
		'
		'CRTBAR1
		'
		Me.CRTBAR1.Align = VBLibrary.VBRUN.AlignConstants.vbAlignTop
		Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
		Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
		Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
		Me.CRTBAR1.Name = "CRTBAR1"
		Me.CRTBAR1.Size = New System.Drawing.Size(641, 39)
		Me.CRTBAR1.TabIndex = 95
		'
		'fEmissDocum
		'
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
		Me.AutoSize = True
		Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
		Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
		Me.ClientSize = New System.Drawing.Size(641, 459)
		Me.Controls.Add(Me.CRTBAR1)
		Me.Controls.Add(Me.Picture1)
		Me.Controls.Add(Me.PL1)
		Me.Controls.Add(Me.cmdLimpaPesq)
		Me.Controls.Add(Me.cmdOper_005)
		Me.Controls.Add(Me.frExterno)
		Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.HelpContextID = 40401000
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(23, 69)
		Me.MaxButton = False
		Me.MDIChild = True
		Me.Name = "fEmissDocum"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Emissão de Documentos"
		CType(Me.PL1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Picture1.ResumeLayout(False)
		Me.Picture1.PerformLayout()
		Me.frExterno.ResumeLayout(False)
		CType(Me.SSTab1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.SSTab1.ResumeLayout(False)
		Me.SSTab1_TabPage0.ResumeLayout(False)
		Me.SSTab1_TabPage0.PerformLayout()
		Me.Frame2.ResumeLayout(False)
		Me.Frame2.PerformLayout()
		Me.Frame1.ResumeLayout(False)
		Me.SSTab1_TabPage1.ResumeLayout(False)
		Me.SSTab1_TabPage1.PerformLayout()
		Me.Frame6.ResumeLayout(False)
		Me.SSTab1_TabPage2.ResumeLayout(False)
		Me.SSTab1_TabPage2.PerformLayout()
		Me.SSTab1_TabPage3.ResumeLayout(False)
		Me.SSTab1_TabPage3.PerformLayout()
		Me.SSTab1_TabPage4.ResumeLayout(False)
		Me.SSTab1_TabPage4.PerformLayout()
		CType(Me.CRMATR1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.SSTab1_TabPage5.ResumeLayout(False)
		CType(Me.Shape1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Shape2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region
End Class
