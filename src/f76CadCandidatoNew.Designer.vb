Partial Class f76CadCandidatoNew
	Inherits VBLibrary.VB6Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f76CadCandidatoNew))
		Me.Picture1 = New VBLibrary.VB6PictureBox()
		Me.Label95 = New VBLibrary.VB6Label()
		Me.Label96 = New VBLibrary.VB6Label()
		Me.SSTab1 = New VBLibrary.VB6SSTab()
		Me.SSTab1_TabPage0 = New System.Windows.Forms.TabPage()
		Me.cmdPlist_002 = New VBLibrary.VB6CommandButton()
		Me.txFonteRecrutamento = New VBLibrary.VB6TextBox()
		Me.Label3 = New VBLibrary.VB6Label()
		Me.Label5 = New VBLibrary.VB6Label()
		Me.Label11 = New VBLibrary.VB6Label()
		Me.Label9 = New VBLibrary.VB6Label()
		Me.Label8 = New VBLibrary.VB6Label()
		Me.Label7 = New VBLibrary.VB6Label()
		Me.Label6 = New VBLibrary.VB6Label()
		Me.lblCargo = New VBLibrary.VB6Label()
		Me.lblCargoAlt = New VBLibrary.VB6Label()
		Me.Label1 = New VBLibrary.VB6Label()
		Me.Label2 = New VBLibrary.VB6Label()
		Me.lblTitFonteRecrutamento = New VBLibrary.VB6Label()
		Me.lblFonteRecrutamento = New VBLibrary.VB6Label()
		Me.CRDater1_000 = New CRDater80.CRDater()
		Me.txeDtRegistro = New VBLibrary.VB6MaskEdBox()
		Me.txNroVaga = New VBLibrary.VB6TextBox()
		Me.txRecomend = New VBLibrary.VB6TextBox()
		Me.txRemMaxPretend = New VBLibrary.VB6TextBox()
		Me.txRemMinPretend = New VBLibrary.VB6TextBox()
		Me.txCodCargoAltern = New VBLibrary.VB6TextBox()
		Me.txCodCargoPretend = New VBLibrary.VB6TextBox()
		Me.cmdPlist_000 = New VBLibrary.VB6CommandButton()
		Me.cmdPlist_001 = New VBLibrary.VB6CommandButton()
		Me.PL1 = New CRPLst80.PL()
		Me.txNotaConcurso = New VBLibrary.VB6TextBox()
		Me.Frame1 = New VBLibrary.VB6Frame()
		Me.opSitAtual_000 = New VBLibrary.VB6OptionButton()
		Me.opSitAtual_001 = New VBLibrary.VB6OptionButton()
		Me.Frame6 = New VBLibrary.VB6Frame()
		Me.chkVeiculoProprio = New VBLibrary.VB6CheckBox()
		Me.chkDispViagem = New VBLibrary.VB6CheckBox()
		Me.Frame2 = New VBLibrary.VB6Frame()
		Me.opTransfCidade_000 = New VBLibrary.VB6OptionButton()
		Me.opTransfCidade_001 = New VBLibrary.VB6OptionButton()
		Me.Frame3 = New VBLibrary.VB6Frame()
		Me.opTransfEstado_000 = New VBLibrary.VB6OptionButton()
		Me.opTransfEstado_001 = New VBLibrary.VB6OptionButton()
		Me.Frame4 = New VBLibrary.VB6Frame()
		Me.opTransfPais_000 = New VBLibrary.VB6OptionButton()
		Me.opTransfPais_001 = New VBLibrary.VB6OptionButton()
		Me.Frame8 = New VBLibrary.VB6Frame()
		Me.chkManter = New VBLibrary.VB6CheckBox()
		Me.Frame7 = New VBLibrary.VB6Frame()
		Me.txPossuiOutros = New VBLibrary.VB6TextBox()
		Me.chkPossuiOutros = New VBLibrary.VB6CheckBox()
		Me.chkPossuiComputador = New VBLibrary.VB6CheckBox()
		Me.chkPossuiTelefone = New VBLibrary.VB6CheckBox()
		Me.chkHabRegulMoto = New VBLibrary.VB6CheckBox()
		Me.chkHabRegulCarro = New VBLibrary.VB6CheckBox()
		Me.chkExerceAtivMoto = New VBLibrary.VB6CheckBox()
		Me.chkExerceAtivCarro = New VBLibrary.VB6CheckBox()
		Me.chkPossuiMoto = New VBLibrary.VB6CheckBox()
		Me.chkPossuiCarro = New VBLibrary.VB6CheckBox()
		Me.SSTab1_TabPage1 = New System.Windows.Forms.TabPage()
		Me.SSTab1_TabPage2 = New System.Windows.Forms.TabPage()
		Me.txObservacaoVaga = New VBLibrary.VB6TextBox()
		Me.txCodAlojamento = New VBLibrary.VB6TextBox()
		Me.cmdPlist_007 = New VBLibrary.VB6CommandButton()
		Me.chkAlojar = New VBLibrary.VB6CheckBox()
		Me.cmdHistSitProc = New VBLibrary.VB6CommandButton()
		Me.cmdHistProcSelet = New VBLibrary.VB6CommandButton()
		Me.Frame5 = New VBLibrary.VB6Frame()
		Me.cbSituacao = New VBLibrary.VB6ComboBox()
		Me.txeDataAltSit = New VBLibrary.VB6MaskEdBox()
		Me.CRDater1_002 = New CRDater80.CRDater()
		Me.Label13 = New VBLibrary.VB6Label()
		Me.cmdSalvaInicProcAtual = New VBLibrary.VB6CommandButton()
		Me.chkRequisVaga = New VBLibrary.VB6CheckBox()
		Me.chkDireitoBaixada = New VBLibrary.VB6CheckBox()
		Me.cmdPlist_005 = New VBLibrary.VB6CommandButton()
		Me.txCodHorario = New VBLibrary.VB6TextBox()
		Me.txSalario = New VBLibrary.VB6TextBox()
		Me.cmdPlist_004 = New VBLibrary.VB6CommandButton()
		Me.txTipoSalario = New VBLibrary.VB6TextBox()
		Me.cmdPlist_003 = New VBLibrary.VB6CommandButton()
		Me.txCdProcesso = New VBLibrary.VB6TextBox()
		Me.txeDataRecrutamento = New VBLibrary.VB6MaskEdBox()
		Me.CRDater1_001 = New CRDater80.CRDater()
		Me.Label25 = New VBLibrary.VB6Label()
		Me.Label14 = New VBLibrary.VB6Label()
		Me.lblNomeAlojamento = New VBLibrary.VB6Label()
		Me.lblNroQtdeDispCPreAdm = New VBLibrary.VB6Label()
		Me.lblNroQtdeVagasAdm = New VBLibrary.VB6Label()
		Me.lblNroVagasDisp = New VBLibrary.VB6Label()
		Me.lblNroCandProcesso = New VBLibrary.VB6Label()
		Me.lblNroQtdeCandPreAdm = New VBLibrary.VB6Label()
		Me.lblNroQtdeVagas = New VBLibrary.VB6Label()
		Me.lblFilial = New VBLibrary.VB6Label()
		Me.lblQtdeDispCPreAdm = New VBLibrary.VB6Label()
		Me.lblQtdeCandPreAdm = New VBLibrary.VB6Label()
		Me.lblCandProcesso = New VBLibrary.VB6Label()
		Me.lblVagasDisp = New VBLibrary.VB6Label()
		Me.lblQtdeVagasAdm = New VBLibrary.VB6Label()
		Me.lblQtdeVagas = New VBLibrary.VB6Label()
		Me.lblRequisitante = New VBLibrary.VB6Label()
		Me.lblCargoVaga = New VBLibrary.VB6Label()
		Me.lblLotacao = New VBLibrary.VB6Label()
		Me.Label10 = New VBLibrary.VB6Label()
		Me.lblNomeHorario = New VBLibrary.VB6Label()
		Me.Label20 = New VBLibrary.VB6Label()
		Me.Label19 = New VBLibrary.VB6Label()
		Me.lblTipoSalario = New VBLibrary.VB6Label()
		Me.Label27 = New VBLibrary.VB6Label()
		Me.lblVaga = New VBLibrary.VB6Label()
		Me.lblProcesso = New VBLibrary.VB6Label()
		Me.Label4 = New VBLibrary.VB6Label()
		Me.SSTab1_TabPage3 = New System.Windows.Forms.TabPage()
		Me.cmdIncluiTrein = New VBLibrary.VB6CommandButton()
		Me.cmdExcluiTrein = New VBLibrary.VB6CommandButton()
		Me.txObservacaoTreinGrid = New VBLibrary.VB6TextBox()
		Me.frEdicaoTrein = New VBLibrary.VB6Frame()
		Me.txeSegDia = New VBLibrary.VB6MaskEdBox()
		Me.txePrimDia = New VBLibrary.VB6MaskEdBox()
		Me.txCodTrein = New VBLibrary.VB6TextBox()
		Me.cmdPlist_010 = New VBLibrary.VB6CommandButton()
		Me.cbSitTrein = New VBLibrary.VB6ComboBox()
		Me.txObservacaoTrein = New VBLibrary.VB6TextBox()
		Me.cmdSalvaTrein = New VBLibrary.VB6CommandButton()
		Me.cmdCancelaTrein = New VBLibrary.VB6CommandButton()
		Me.CRDater1_010 = New CRDater80.CRDater()
		Me.CRDater1_011 = New CRDater80.CRDater()
		Me.Label46 = New VBLibrary.VB6Label()
		Me.lblNomeTreinamento = New VBLibrary.VB6Label()
		Me.Label48 = New VBLibrary.VB6Label()
		Me.lblPrimDia = New VBLibrary.VB6Label()
		Me.Label50 = New VBLibrary.VB6Label()
		Me.lblSegDia = New VBLibrary.VB6Label()
		Me.Label52 = New VBLibrary.VB6Label()
		Me.Label53 = New VBLibrary.VB6Label()
		Me.grTrein = New VBLibrary.VB6MSFlexGrid()
		Me.Label45 = New VBLibrary.VB6Label()
		Me.SSTab1_TabPage4 = New System.Windows.Forms.TabPage()
		Me.txCodClinica = New VBLibrary.VB6TextBox()
		Me.cmdPlist_008 = New VBLibrary.VB6CommandButton()
		Me.txCodBanco = New VBLibrary.VB6TextBox()
		Me.cmdPlist_009 = New VBLibrary.VB6CommandButton()
		Me.txObservacaoFase = New VBLibrary.VB6TextBox()
		Me.txeDataSolicitacao = New VBLibrary.VB6MaskEdBox()
		Me.txeDataAdmAprov = New VBLibrary.VB6MaskEdBox()
		Me.txeDataRecASOArea = New VBLibrary.VB6MaskEdBox()
		Me.txeDataChegPrevista = New VBLibrary.VB6MaskEdBox()
		Me.txeDataEncamExames = New VBLibrary.VB6MaskEdBox()
		Me.txeDataRetDocum = New VBLibrary.VB6MaskEdBox()
		Me.txeDataRecASO = New VBLibrary.VB6MaskEdBox()
		Me.txeContaCorrente = New VBLibrary.VB6MaskEdBox()
		Me.CRDater1_003 = New CRDater80.CRDater()
		Me.CRDater1_004 = New CRDater80.CRDater()
		Me.CRDater1_005 = New CRDater80.CRDater()
		Me.CRDater1_006 = New CRDater80.CRDater()
		Me.CRDater1_007 = New CRDater80.CRDater()
		Me.CRDater1_008 = New CRDater80.CRDater()
		Me.CRDater1_009 = New CRDater80.CRDater()
		Me.Label26 = New VBLibrary.VB6Label()
		Me.lblDataSolicDoc = New VBLibrary.VB6Label()
		Me.Label28 = New VBLibrary.VB6Label()
		Me.Label29 = New VBLibrary.VB6Label()
		Me.Label30 = New VBLibrary.VB6Label()
		Me.Label31 = New VBLibrary.VB6Label()
		Me.Label32 = New VBLibrary.VB6Label()
		Me.lblDataAdmAprov = New VBLibrary.VB6Label()
		Me.lblDataRecASOArea = New VBLibrary.VB6Label()
		Me.lblDataChegPrevista = New VBLibrary.VB6Label()
		Me.lblDataEncamExames = New VBLibrary.VB6Label()
		Me.lblDataRetDoc = New VBLibrary.VB6Label()
		Me.Label38 = New VBLibrary.VB6Label()
		Me.lblNomeClinica = New VBLibrary.VB6Label()
		Me.Label40 = New VBLibrary.VB6Label()
		Me.lblDataRecASO = New VBLibrary.VB6Label()
		Me.Label42 = New VBLibrary.VB6Label()
		Me.lblBanco = New VBLibrary.VB6Label()
		Me.Label43 = New VBLibrary.VB6Label()
		Me.Label44 = New VBLibrary.VB6Label()
		Me.SSTab1_TabPage5 = New System.Windows.Forms.TabPage()
		Me.chkAutorizDirigir = New VBLibrary.VB6CheckBox()
		Me.chkCracha = New VBLibrary.VB6CheckBox()
		Me.txObservacaoSolicIF = New VBLibrary.VB6TextBox()
		Me.txNumeroIF = New VBLibrary.VB6TextBox()
		Me.txeDataSolicCracha = New VBLibrary.VB6MaskEdBox()
		Me.txeDataLibCracha = New VBLibrary.VB6MaskEdBox()
		Me.txeDataEntrFuncArea = New VBLibrary.VB6MaskEdBox()
		Me.txeDataProtIF = New VBLibrary.VB6MaskEdBox()
		Me.txeDataAssinContr = New VBLibrary.VB6MaskEdBox()
		Me.CRDater1_012 = New CRDater80.CRDater()
		Me.CRDater1_013 = New CRDater80.CRDater()
		Me.CRDater1_014 = New CRDater80.CRDater()
		Me.CRDater1_015 = New CRDater80.CRDater()
		Me.CRDater1_016 = New CRDater80.CRDater()
		Me.lblDataSolicCracha = New VBLibrary.VB6Label()
		Me.lblDataLibCracha = New VBLibrary.VB6Label()
		Me.lblDataEntrFuncArea = New VBLibrary.VB6Label()
		Me.lblDataProtIF = New VBLibrary.VB6Label()
		Me.lblDataAssinContr = New VBLibrary.VB6Label()
		Me.Label65 = New VBLibrary.VB6Label()
		Me.Label62 = New VBLibrary.VB6Label()
		Me.Label61 = New VBLibrary.VB6Label()
		Me.Label60 = New VBLibrary.VB6Label()
		Me.Label59 = New VBLibrary.VB6Label()
		Me.Label55 = New VBLibrary.VB6Label()
		Me.Label54 = New VBLibrary.VB6Label()
		Me.SSTab1_TabPage6 = New System.Windows.Forms.TabPage()
		Me.txObservacao = New VBLibrary.VB6TextBox()
		Me.Label56 = New VBLibrary.VB6Label()
		Me.SSTab1_TabPage7 = New System.Windows.Forms.TabPage()
		Me.TVProcSel = New VBLibrary.VB6TreeView()
		Me.Label57 = New VBLibrary.VB6Label()
		Me.SSTab1_TabPage8 = New System.Windows.Forms.TabPage()
		Me.SSTab1_TabPage9 = New System.Windows.Forms.TabPage()
		Me.SSTab1_TabPage10 = New System.Windows.Forms.TabPage()
		Me.Label12 = New System.Windows.Forms.Label()
		Me.txObjetivos = New System.Windows.Forms.TextBox()
		Me.Line4 = New VBLibrary.VB6Line()
		Me.Line3 = New VBLibrary.VB6Line()
		Me.Line2 = New VBLibrary.VB6Line()
		Me.Line1 = New VBLibrary.VB6Line()
		Me.CRTBAR1 = New CRToolBar80.CRTBAR()
		Me.stBar = New VBLibrary.VB6StatusBar()
		Me.stBar_Control = New System.Windows.Forms.StatusStrip()
		Me.stBar_Panel1 = New System.Windows.Forms.ToolStripStatusLabel()
		Me.stBar_Panel2 = New System.Windows.Forms.ToolStripStatusLabel()
		Me.stBar_Panel3 = New System.Windows.Forms.ToolStripStatusLabel()
		Me.stBar_Panel4 = New System.Windows.Forms.ToolStripStatusLabel()
		Me.stBar_Panel5 = New System.Windows.Forms.ToolStripStatusLabel()
		CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Picture1.SuspendLayout()
		CType(Me.SSTab1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SSTab1.SuspendLayout()
		Me.SSTab1_TabPage0.SuspendLayout()
		CType(Me.CRDater1_000, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.PL1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Frame1.SuspendLayout()
		Me.Frame6.SuspendLayout()
		Me.Frame2.SuspendLayout()
		Me.Frame3.SuspendLayout()
		Me.Frame4.SuspendLayout()
		Me.Frame8.SuspendLayout()
		Me.Frame7.SuspendLayout()
		Me.SSTab1_TabPage2.SuspendLayout()
		Me.Frame5.SuspendLayout()
		CType(Me.CRDater1_002, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.CRDater1_001, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SSTab1_TabPage3.SuspendLayout()
		Me.frEdicaoTrein.SuspendLayout()
		CType(Me.CRDater1_010, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.CRDater1_011, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.grTrein, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SSTab1_TabPage4.SuspendLayout()
		CType(Me.CRDater1_003, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.CRDater1_004, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.CRDater1_005, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.CRDater1_006, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.CRDater1_007, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.CRDater1_008, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.CRDater1_009, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SSTab1_TabPage5.SuspendLayout()
		CType(Me.CRDater1_012, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.CRDater1_013, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.CRDater1_014, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.CRDater1_015, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.CRDater1_016, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SSTab1_TabPage6.SuspendLayout()
		Me.SSTab1_TabPage7.SuspendLayout()
		Me.SSTab1_TabPage10.SuspendLayout()
		CType(Me.Line4, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Line3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Line2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Line1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.stBar, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.stBar_Control.SuspendLayout()
		Me.SuspendLayout()
		'
		'Picture1
		'
		Me.Picture1.AutoSize = True
		Me.Picture1.BackColor = System.Drawing.SystemColors.Window
		Me.Picture1.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbBSSingle
		Me.Picture1.Controls.Add(Me.Label95)
		Me.Picture1.Controls.Add(Me.Label96)
		Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
		Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture1.Location = New System.Drawing.Point(0, 0)
		Me.Picture1.Name = "Picture1"
		Me.Picture1.Size = New System.Drawing.Size(658, 49)
		Me.Picture1.TabIndex = 21
		'
		'Label95
		'
		Me.Label95.AutoSize = True
		Me.Label95.BackColor = System.Drawing.SystemColors.Control
		Me.Label95.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label95.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label95.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label95.Location = New System.Drawing.Point(8, 8)
		Me.Label95.Name = "Label95"
		Me.Label95.Size = New System.Drawing.Size(122, 13)
		Me.Label95.TabIndex = 23
		Me.Label95.Text = "Dados do Candidato"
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
		Me.Label96.Size = New System.Drawing.Size(323, 13)
		Me.Label96.TabIndex = 22
		Me.Label96.Text = "Manutenção dos Dados do Candidato conforme o Tipo de Pessoa."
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
		Me.SSTab1.Controls.Add(Me.SSTab1_TabPage8)
		Me.SSTab1.Controls.Add(Me.SSTab1_TabPage9)
		Me.SSTab1.Controls.Add(Me.SSTab1_TabPage10)
		Me.SSTab1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SSTab1.ItemSize = New System.Drawing.Size(62, 20)
		Me.SSTab1.Location = New System.Drawing.Point(8, 112)
		Me.SSTab1.Multiline = True
		Me.SSTab1.Name = "SSTab1"
		Me.SSTab1.SelectedIndex = 0
		Me.SSTab1.ShowToolTips = True
		Me.SSTab1.Size = New System.Drawing.Size(646, 507)
		Me.SSTab1.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
		Me.SSTab1.Tab = 2
		Me.SSTab1.TabCaptionAlignment = System.Drawing.StringAlignment.Center
		Me.SSTab1.TabIndex = 8
		Me.SSTab1.TabMaxWidth = 0.0!
		'
		'SSTab1_TabPage0
		'
		Me.SSTab1_TabPage0.BackColor = System.Drawing.SystemColors.Control
		Me.SSTab1_TabPage0.Controls.Add(Me.cmdPlist_002)
		Me.SSTab1_TabPage0.Controls.Add(Me.txFonteRecrutamento)
		Me.SSTab1_TabPage0.Controls.Add(Me.Label3)
		Me.SSTab1_TabPage0.Controls.Add(Me.Label5)
		Me.SSTab1_TabPage0.Controls.Add(Me.Label11)
		Me.SSTab1_TabPage0.Controls.Add(Me.Label9)
		Me.SSTab1_TabPage0.Controls.Add(Me.Label8)
		Me.SSTab1_TabPage0.Controls.Add(Me.Label7)
		Me.SSTab1_TabPage0.Controls.Add(Me.Label6)
		Me.SSTab1_TabPage0.Controls.Add(Me.lblCargo)
		Me.SSTab1_TabPage0.Controls.Add(Me.lblCargoAlt)
		Me.SSTab1_TabPage0.Controls.Add(Me.Label1)
		Me.SSTab1_TabPage0.Controls.Add(Me.Label2)
		Me.SSTab1_TabPage0.Controls.Add(Me.lblTitFonteRecrutamento)
		Me.SSTab1_TabPage0.Controls.Add(Me.lblFonteRecrutamento)
		Me.SSTab1_TabPage0.Controls.Add(Me.CRDater1_000)
		Me.SSTab1_TabPage0.Controls.Add(Me.txeDtRegistro)
		Me.SSTab1_TabPage0.Controls.Add(Me.txNroVaga)
		Me.SSTab1_TabPage0.Controls.Add(Me.txRecomend)
		Me.SSTab1_TabPage0.Controls.Add(Me.txRemMaxPretend)
		Me.SSTab1_TabPage0.Controls.Add(Me.txRemMinPretend)
		Me.SSTab1_TabPage0.Controls.Add(Me.txCodCargoAltern)
		Me.SSTab1_TabPage0.Controls.Add(Me.txCodCargoPretend)
		Me.SSTab1_TabPage0.Controls.Add(Me.cmdPlist_000)
		Me.SSTab1_TabPage0.Controls.Add(Me.cmdPlist_001)
		Me.SSTab1_TabPage0.Controls.Add(Me.PL1)
		Me.SSTab1_TabPage0.Controls.Add(Me.txNotaConcurso)
		Me.SSTab1_TabPage0.Controls.Add(Me.Frame1)
		Me.SSTab1_TabPage0.Controls.Add(Me.Frame6)
		Me.SSTab1_TabPage0.Controls.Add(Me.Frame2)
		Me.SSTab1_TabPage0.Controls.Add(Me.Frame3)
		Me.SSTab1_TabPage0.Controls.Add(Me.Frame4)
		Me.SSTab1_TabPage0.Controls.Add(Me.Frame8)
		Me.SSTab1_TabPage0.Controls.Add(Me.Frame7)
		Me.SSTab1_TabPage0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SSTab1_TabPage0.Location = New System.Drawing.Point(4, 44)
		Me.SSTab1_TabPage0.Name = "SSTab1_TabPage0"
		Me.SSTab1_TabPage0.Size = New System.Drawing.Size(638, 459)
		Me.SSTab1_TabPage0.TabIndex = 0
		Me.SSTab1_TabPage0.Text = "Dados do Candidato"
		'
		'cmdPlist_002
		'
		Me.cmdPlist_002.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPlist_002.DisabledPicture = CType(resources.GetObject("cmdPlist_002.DisabledPicture"), System.Drawing.Image)
		Me.cmdPlist_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPlist_002.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPlist_002.Location = New System.Drawing.Point(112, 378)
		Me.cmdPlist_002.Name = "cmdPlist_002"
		Me.cmdPlist_002.Picture = CType(resources.GetObject("cmdPlist_002.Picture"), System.Drawing.Image)
		Me.cmdPlist_002.Size = New System.Drawing.Size(24, 22)
		Me.cmdPlist_002.TabIndex = 92
		Me.cmdPlist_002.Text = "..."
		Me.cmdPlist_002.UseVisualStyleBackColor = False
		'
		'txFonteRecrutamento
		'
		Me.txFonteRecrutamento.Enabled = False
		Me.txFonteRecrutamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txFonteRecrutamento.Location = New System.Drawing.Point(16, 379)
		Me.txFonteRecrutamento.Name = "txFonteRecrutamento"
		Me.txFonteRecrutamento.Size = New System.Drawing.Size(93, 20)
		Me.txFonteRecrutamento.TabIndex = 91
		Me.txFonteRecrutamento.TabStop = False
		'
		'Label3
		'
		Me.Label3.AutoSize = True
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(17, 143)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(128, 13)
		Me.Label3.TabIndex = 11
		Me.Label3.Text = "Nro. da Vaga/Requisição"
		'
		'Label5
		'
		Me.Label5.AutoSize = True
		Me.Label5.BackColor = System.Drawing.SystemColors.Control
		Me.Label5.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(50, 115)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(95, 13)
		Me.Label5.TabIndex = 12
		Me.Label5.Text = "Recomendado por"
		'
		'Label11
		'
		Me.Label11.AutoSize = True
		Me.Label11.BackColor = System.Drawing.SystemColors.Control
		Me.Label11.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label11.Location = New System.Drawing.Point(399, 171)
		Me.Label11.Name = "Label11"
		Me.Label11.Size = New System.Drawing.Size(72, 13)
		Me.Label11.TabIndex = 13
		Me.Label11.Text = "Data Registro"
		'
		'Label9
		'
		Me.Label9.AutoSize = True
		Me.Label9.BackColor = System.Drawing.SystemColors.Control
		Me.Label9.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label9.Location = New System.Drawing.Point(364, 87)
		Me.Label9.Name = "Label9"
		Me.Label9.Size = New System.Drawing.Size(113, 13)
		Me.Label9.TabIndex = 14
		Me.Label9.Text = "Remuneração Máxima"
		'
		'Label8
		'
		Me.Label8.AutoSize = True
		Me.Label8.BackColor = System.Drawing.SystemColors.Control
		Me.Label8.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label8.Location = New System.Drawing.Point(33, 87)
		Me.Label8.Name = "Label8"
		Me.Label8.Size = New System.Drawing.Size(112, 13)
		Me.Label8.TabIndex = 15
		Me.Label8.Text = "Remuneração Mínima"
		'
		'Label7
		'
		Me.Label7.AutoSize = True
		Me.Label7.BackColor = System.Drawing.SystemColors.Control
		Me.Label7.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label7.Location = New System.Drawing.Point(13, 55)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(88, 13)
		Me.Label7.TabIndex = 16
		Me.Label7.Text = "Cargo Alternativo"
		'
		'Label6
		'
		Me.Label6.AutoSize = True
		Me.Label6.BackColor = System.Drawing.SystemColors.Control
		Me.Label6.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6.Location = New System.Drawing.Point(12, 27)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(89, 13)
		Me.Label6.TabIndex = 17
		Me.Label6.Text = "Cargo Pretendido"
		'
		'lblCargo
		'
		Me.lblCargo.BackColor = System.Drawing.SystemColors.Control
		Me.lblCargo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblCargo.ForeColor = System.Drawing.Color.Blue
		Me.lblCargo.Location = New System.Drawing.Point(215, 27)
		Me.lblCargo.Name = "lblCargo"
		Me.lblCargo.Size = New System.Drawing.Size(275, 13)
		Me.lblCargo.TabIndex = 18
		Me.lblCargo.Text = "Cargo Pretendido"
		'
		'lblCargoAlt
		'
		Me.lblCargoAlt.BackColor = System.Drawing.SystemColors.Control
		Me.lblCargoAlt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblCargoAlt.ForeColor = System.Drawing.Color.Blue
		Me.lblCargoAlt.Location = New System.Drawing.Point(216, 55)
		Me.lblCargoAlt.Name = "lblCargoAlt"
		Me.lblCargoAlt.Size = New System.Drawing.Size(266, 13)
		Me.lblCargoAlt.TabIndex = 19
		Me.lblCargoAlt.Text = "Cargo Alter"
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(67, 171)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(78, 13)
		Me.Label1.TabIndex = 25
		Me.Label1.Text = "Nota Concurso"
		'
		'Label2
		'
		Me.Label2.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
		Me.Label2.AutoSize = True
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label2.Location = New System.Drawing.Point(16, 273)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(151, 13)
		Me.Label2.TabIndex = 80
		Me.Label2.Text = "Possibilidade de Transferência"
		'
		'lblTitFonteRecrutamento
		'
		Me.lblTitFonteRecrutamento.AutoSize = True
		Me.lblTitFonteRecrutamento.BackColor = System.Drawing.SystemColors.Control
		Me.lblTitFonteRecrutamento.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.lblTitFonteRecrutamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTitFonteRecrutamento.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblTitFonteRecrutamento.Location = New System.Drawing.Point(13, 362)
		Me.lblTitFonteRecrutamento.Name = "lblTitFonteRecrutamento"
		Me.lblTitFonteRecrutamento.Size = New System.Drawing.Size(119, 13)
		Me.lblTitFonteRecrutamento.TabIndex = 90
		Me.lblTitFonteRecrutamento.Text = "Fonte de Recrutamento"
		'
		'lblFonteRecrutamento
		'
		Me.lblFonteRecrutamento.BackColor = System.Drawing.SystemColors.Control
		Me.lblFonteRecrutamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblFonteRecrutamento.ForeColor = System.Drawing.Color.Blue
		Me.lblFonteRecrutamento.Location = New System.Drawing.Point(139, 374)
		Me.lblFonteRecrutamento.Name = "lblFonteRecrutamento"
		Me.lblFonteRecrutamento.Size = New System.Drawing.Size(243, 34)
		Me.lblFonteRecrutamento.TabIndex = 93
		Me.lblFonteRecrutamento.Text = "Fonte Recrutamento"
		'
		'CRDater1_000
		'
		Me.CRDater1_000.BackColor = System.Drawing.SystemColors.Control
		Me.CRDater1_000.BackgroundImage = CType(resources.GetObject("CRDater1_000.BackgroundImage"), System.Drawing.Image)
		Me.CRDater1_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CRDater1_000.Location = New System.Drawing.Point(561, 169)
		Me.CRDater1_000.Name = "CRDater1_000"
		Me.CRDater1_000.Size = New System.Drawing.Size(19, 19)
		Me.CRDater1_000.TabIndex = 120
		'
		'txeDtRegistro
		'
		Me.txeDtRegistro.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txeDtRegistro.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txeDtRegistro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txeDtRegistro.HidePromptOnLeave = True
		Me.txeDtRegistro.Location = New System.Drawing.Point(474, 168)
		Me.txeDtRegistro.Mask = "##/##/####"
		Me.txeDtRegistro.Name = "txeDtRegistro"
		Me.txeDtRegistro.ResetOnPrompt = False
		Me.txeDtRegistro.ResetOnSpace = False
		Me.txeDtRegistro.Size = New System.Drawing.Size(81, 20)
		Me.txeDtRegistro.TabIndex = 6
		Me.txeDtRegistro.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		'
		'txNroVaga
		'
		Me.txNroVaga.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txNroVaga.Location = New System.Drawing.Point(148, 140)
		Me.txNroVaga.MaxLength = 30
		Me.txNroVaga.Name = "txNroVaga"
		Me.txNroVaga.Size = New System.Drawing.Size(245, 20)
		Me.txNroVaga.TabIndex = 5
		'
		'txRecomend
		'
		Me.txRecomend.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txRecomend.Location = New System.Drawing.Point(148, 112)
		Me.txRecomend.MaxLength = 40
		Me.txRecomend.Name = "txRecomend"
		Me.txRecomend.Size = New System.Drawing.Size(481, 20)
		Me.txRecomend.TabIndex = 4
		'
		'txRemMaxPretend
		'
		Me.txRemMaxPretend.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txRemMaxPretend.Location = New System.Drawing.Point(480, 84)
		Me.txRemMaxPretend.MaxLength = 15
		Me.txRemMaxPretend.Multiline = True
		Me.txRemMaxPretend.Name = "txRemMaxPretend"
		Me.txRemMaxPretend.Size = New System.Drawing.Size(149, 19)
		Me.txRemMaxPretend.TabIndex = 3
		Me.txRemMaxPretend.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txRemMinPretend
		'
		Me.txRemMinPretend.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txRemMinPretend.Location = New System.Drawing.Point(148, 84)
		Me.txRemMinPretend.MaxLength = 15
		Me.txRemMinPretend.Multiline = True
		Me.txRemMinPretend.Name = "txRemMinPretend"
		Me.txRemMinPretend.Size = New System.Drawing.Size(143, 19)
		Me.txRemMinPretend.TabIndex = 2
		Me.txRemMinPretend.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txCodCargoAltern
		'
		Me.txCodCargoAltern.Enabled = False
		Me.txCodCargoAltern.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCodCargoAltern.Location = New System.Drawing.Point(104, 52)
		Me.txCodCargoAltern.Name = "txCodCargoAltern"
		Me.txCodCargoAltern.Size = New System.Drawing.Size(81, 20)
		Me.txCodCargoAltern.TabIndex = 9
		Me.txCodCargoAltern.TabStop = False
		'
		'txCodCargoPretend
		'
		Me.txCodCargoPretend.Enabled = False
		Me.txCodCargoPretend.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCodCargoPretend.Location = New System.Drawing.Point(104, 24)
		Me.txCodCargoPretend.Name = "txCodCargoPretend"
		Me.txCodCargoPretend.Size = New System.Drawing.Size(81, 20)
		Me.txCodCargoPretend.TabIndex = 10
		Me.txCodCargoPretend.TabStop = False
		'
		'cmdPlist_000
		'
		Me.cmdPlist_000.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPlist_000.DisabledPicture = CType(resources.GetObject("cmdPlist_000.DisabledPicture"), System.Drawing.Image)
		Me.cmdPlist_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPlist_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPlist_000.Location = New System.Drawing.Point(188, 23)
		Me.cmdPlist_000.Name = "cmdPlist_000"
		Me.cmdPlist_000.Picture = CType(resources.GetObject("cmdPlist_000.Picture"), System.Drawing.Image)
		Me.cmdPlist_000.Size = New System.Drawing.Size(24, 22)
		Me.cmdPlist_000.TabIndex = 0
		Me.cmdPlist_000.Text = "..."
		Me.cmdPlist_000.UseVisualStyleBackColor = False
		'
		'cmdPlist_001
		'
		Me.cmdPlist_001.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPlist_001.DisabledPicture = CType(resources.GetObject("cmdPlist_001.DisabledPicture"), System.Drawing.Image)
		Me.cmdPlist_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPlist_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPlist_001.Location = New System.Drawing.Point(188, 51)
		Me.cmdPlist_001.Name = "cmdPlist_001"
		Me.cmdPlist_001.Picture = CType(resources.GetObject("cmdPlist_001.Picture"), System.Drawing.Image)
		Me.cmdPlist_001.Size = New System.Drawing.Size(24, 22)
		Me.cmdPlist_001.TabIndex = 1
		Me.cmdPlist_001.Text = "..."
		Me.cmdPlist_001.UseVisualStyleBackColor = False
		'
		'PL1
		'
		Me.PL1.BackColor = System.Drawing.SystemColors.Control
		Me.PL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PL1.InvisibleAtRuntime = True
		Me.PL1.KeyPreview = True
		Me.PL1.Location = New System.Drawing.Point(4, 76)
		Me.PL1.Name = "PL1"
		Me.PL1.Size = New System.Drawing.Size(22, 22)
		Me.PL1.TabIndex = 121
		'
		'txNotaConcurso
		'
		Me.txNotaConcurso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txNotaConcurso.Location = New System.Drawing.Point(148, 168)
		Me.txNotaConcurso.MaxLength = 15
		Me.txNotaConcurso.Multiline = True
		Me.txNotaConcurso.Name = "txNotaConcurso"
		Me.txNotaConcurso.Size = New System.Drawing.Size(81, 19)
		Me.txNotaConcurso.TabIndex = 7
		Me.txNotaConcurso.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me.opSitAtual_000)
		Me.Frame1.Controls.Add(Me.opSitAtual_001)
		Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(16, 192)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.Size = New System.Drawing.Size(201, 64)
		Me.Frame1.TabIndex = 74
		Me.Frame1.TabStop = False
		Me.Frame1.Text = "Situação Atual"
		'
		'opSitAtual_000
		'
		Me.opSitAtual_000.BackColor = System.Drawing.SystemColors.Control
		Me.opSitAtual_000.Checked = True
		Me.opSitAtual_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opSitAtual_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opSitAtual_000.Location = New System.Drawing.Point(12, 20)
		Me.opSitAtual_000.Name = "opSitAtual_000"
		Me.opSitAtual_000.Size = New System.Drawing.Size(121, 17)
		Me.opSitAtual_000.TabIndex = 76
		Me.opSitAtual_000.TabStop = True
		Me.opSitAtual_000.Text = "Não Empregado"
		Me.opSitAtual_000.UseVisualStyleBackColor = False
		'
		'opSitAtual_001
		'
		Me.opSitAtual_001.BackColor = System.Drawing.SystemColors.Control
		Me.opSitAtual_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opSitAtual_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opSitAtual_001.Location = New System.Drawing.Point(12, 40)
		Me.opSitAtual_001.Name = "opSitAtual_001"
		Me.opSitAtual_001.Size = New System.Drawing.Size(97, 17)
		Me.opSitAtual_001.TabIndex = 75
		Me.opSitAtual_001.TabStop = True
		Me.opSitAtual_001.Text = "Empregado"
		Me.opSitAtual_001.UseVisualStyleBackColor = False
		'
		'Frame6
		'
		Me.Frame6.BackColor = System.Drawing.SystemColors.Control
		Me.Frame6.Controls.Add(Me.chkVeiculoProprio)
		Me.Frame6.Controls.Add(Me.chkDispViagem)
		Me.Frame6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame6.Location = New System.Drawing.Point(226, 192)
		Me.Frame6.Name = "Frame6"
		Me.Frame6.Size = New System.Drawing.Size(167, 64)
		Me.Frame6.TabIndex = 77
		Me.Frame6.TabStop = False
		'
		'chkVeiculoProprio
		'
		Me.chkVeiculoProprio.BackColor = System.Drawing.SystemColors.Control
		Me.chkVeiculoProprio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkVeiculoProprio.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkVeiculoProprio.Location = New System.Drawing.Point(12, 37)
		Me.chkVeiculoProprio.Name = "chkVeiculoProprio"
		Me.chkVeiculoProprio.Size = New System.Drawing.Size(128, 17)
		Me.chkVeiculoProprio.TabIndex = 79
		Me.chkVeiculoProprio.Text = "Veículo Próprio"
		Me.chkVeiculoProprio.UseVisualStyleBackColor = False
		'
		'chkDispViagem
		'
		Me.chkDispViagem.BackColor = System.Drawing.SystemColors.Control
		Me.chkDispViagem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkDispViagem.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkDispViagem.Location = New System.Drawing.Point(12, 17)
		Me.chkDispViagem.Name = "chkDispViagem"
		Me.chkDispViagem.Size = New System.Drawing.Size(143, 17)
		Me.chkDispViagem.TabIndex = 78
		Me.chkDispViagem.Text = "Disponível para viagens"
		Me.chkDispViagem.UseVisualStyleBackColor = False
		'
		'Frame2
		'
		Me.Frame2.BackColor = System.Drawing.SystemColors.Control
		Me.Frame2.Controls.Add(Me.opTransfCidade_000)
		Me.Frame2.Controls.Add(Me.opTransfCidade_001)
		Me.Frame2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame2.Location = New System.Drawing.Point(16, 289)
		Me.Frame2.Name = "Frame2"
		Me.Frame2.Size = New System.Drawing.Size(123, 60)
		Me.Frame2.TabIndex = 81
		Me.Frame2.TabStop = False
		Me.Frame2.Text = "Cidade"
		'
		'opTransfCidade_000
		'
		Me.opTransfCidade_000.BackColor = System.Drawing.SystemColors.Control
		Me.opTransfCidade_000.Checked = True
		Me.opTransfCidade_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opTransfCidade_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opTransfCidade_000.Location = New System.Drawing.Point(12, 16)
		Me.opTransfCidade_000.Name = "opTransfCidade_000"
		Me.opTransfCidade_000.Size = New System.Drawing.Size(55, 17)
		Me.opTransfCidade_000.TabIndex = 83
		Me.opTransfCidade_000.TabStop = True
		Me.opTransfCidade_000.Text = "Não"
		Me.opTransfCidade_000.UseVisualStyleBackColor = False
		'
		'opTransfCidade_001
		'
		Me.opTransfCidade_001.BackColor = System.Drawing.SystemColors.Control
		Me.opTransfCidade_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opTransfCidade_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opTransfCidade_001.Location = New System.Drawing.Point(12, 36)
		Me.opTransfCidade_001.Name = "opTransfCidade_001"
		Me.opTransfCidade_001.Size = New System.Drawing.Size(55, 17)
		Me.opTransfCidade_001.TabIndex = 82
		Me.opTransfCidade_001.TabStop = True
		Me.opTransfCidade_001.Text = "Sim"
		Me.opTransfCidade_001.UseVisualStyleBackColor = False
		'
		'Frame3
		'
		Me.Frame3.BackColor = System.Drawing.SystemColors.Control
		Me.Frame3.Controls.Add(Me.opTransfEstado_000)
		Me.Frame3.Controls.Add(Me.opTransfEstado_001)
		Me.Frame3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame3.Location = New System.Drawing.Point(148, 289)
		Me.Frame3.Name = "Frame3"
		Me.Frame3.Size = New System.Drawing.Size(125, 60)
		Me.Frame3.TabIndex = 84
		Me.Frame3.TabStop = False
		Me.Frame3.Text = "Estado"
		'
		'opTransfEstado_000
		'
		Me.opTransfEstado_000.BackColor = System.Drawing.SystemColors.Control
		Me.opTransfEstado_000.Checked = True
		Me.opTransfEstado_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opTransfEstado_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opTransfEstado_000.Location = New System.Drawing.Point(12, 16)
		Me.opTransfEstado_000.Name = "opTransfEstado_000"
		Me.opTransfEstado_000.Size = New System.Drawing.Size(55, 17)
		Me.opTransfEstado_000.TabIndex = 86
		Me.opTransfEstado_000.TabStop = True
		Me.opTransfEstado_000.Text = "Não"
		Me.opTransfEstado_000.UseVisualStyleBackColor = False
		'
		'opTransfEstado_001
		'
		Me.opTransfEstado_001.BackColor = System.Drawing.SystemColors.Control
		Me.opTransfEstado_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opTransfEstado_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opTransfEstado_001.Location = New System.Drawing.Point(12, 36)
		Me.opTransfEstado_001.Name = "opTransfEstado_001"
		Me.opTransfEstado_001.Size = New System.Drawing.Size(55, 17)
		Me.opTransfEstado_001.TabIndex = 85
		Me.opTransfEstado_001.TabStop = True
		Me.opTransfEstado_001.Text = "Sim"
		Me.opTransfEstado_001.UseVisualStyleBackColor = False
		'
		'Frame4
		'
		Me.Frame4.BackColor = System.Drawing.SystemColors.Control
		InitializeComponentPart2()
		InitializeComponentPart3()
		InitializeComponentPart4()
	End Sub
#End Region
End Class
