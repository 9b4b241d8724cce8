Partial Class f77ProcSelCadastroNewRequis
    Inherits VBLibrary.VB6Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f77ProcSelCadastroNewRequis))
        Me.CREMP1 = New CRSelEmp80.CREMP()
        Me.PL1 = New CRPLst80.PL()
        Me.cbSelFilial = New VBLibrary.VB6ComboBox()
        Me.cbSelSituacao = New VBLibrary.VB6ComboBox()
        Me.frEdicao = New VBLibrary.VB6Frame()
        Me.chkVincRequisVaga = New VBLibrary.VB6CheckBox()
        Me.txTotalVagas = New VBLibrary.VB6TextBox()
        Me.Frame1 = New VBLibrary.VB6Frame()
        Me.txDiasLimite = New VBLibrary.VB6TextBox()
        Me.opLimite_001 = New VBLibrary.VB6OptionButton()
        Me.opLimite_000 = New VBLibrary.VB6OptionButton()
        Me.txeDataLimite = New VBLibrary.VB6MaskEdBox()
        Me.cbTipoProcSeletivo = New VBLibrary.VB6ComboBox()
        Me.cbSituacao = New VBLibrary.VB6ComboBox()
        Me.txNomeProcesso = New VBLibrary.VB6TextBox()
        Me.txCdProcesso = New VBLibrary.VB6TextBox()
        Me.txeDataFim = New VBLibrary.VB6MaskEdBox()
        Me.txeDataInicio = New VBLibrary.VB6MaskEdBox()
        Me.SSTab1 = New VBLibrary.VB6SSTab()
        Me.SSTab1_TabPage0 = New System.Windows.Forms.TabPage()
        Me.cmdPlst_005 = New VBLibrary.VB6CommandButton()
        Me.txtConsultorResponsavel = New VBLibrary.VB6TextBox()
        Me.cmdPlst_001 = New VBLibrary.VB6CommandButton()
        Me.txMatrRequisitante = New VBLibrary.VB6TextBox()
        Me.cmdPerfilCargo = New VBLibrary.VB6CommandButton()
        Me.cmdPlst_003 = New VBLibrary.VB6CommandButton()
        Me.txCodCargo = New VBLibrary.VB6TextBox()
        Me.cmdPlst_000 = New VBLibrary.VB6CommandButton()
        Me.txCodLotacao = New VBLibrary.VB6TextBox()
        Me.cbFilial = New VBLibrary.VB6ComboBox()
        Me.lblConsultorResponsavel = New VBLibrary.VB6Label()
        Me.Label17 = New VBLibrary.VB6Label()
        Me.lblNomeRequisitante = New VBLibrary.VB6Label()
        Me.Label16 = New VBLibrary.VB6Label()
        Me.lblNomeCargo = New VBLibrary.VB6Label()
        Me.lblCodCargo = New VBLibrary.VB6Label()
        Me.lblNomeLotacao = New VBLibrary.VB6Label()
        Me.Label14 = New VBLibrary.VB6Label()
        Me.Label13 = New VBLibrary.VB6Label()
        Me.cmdDesTodos = New VBLibrary.VB6CommandButton()
        Me.SSTab1_TabPage1 = New System.Windows.Forms.TabPage()
        Me.txCodHorario = New VBLibrary.VB6TextBox()
        Me.txSalario = New VBLibrary.VB6TextBox()
        Me.cmdPlst_004 = New VBLibrary.VB6CommandButton()
        Me.cmdPlst_002 = New VBLibrary.VB6CommandButton()
        Me.txTipoSalario = New VBLibrary.VB6TextBox()
        Me.frPeriodo = New VBLibrary.VB6Frame()
        Me.opPerVaga_000 = New VBLibrary.VB6OptionButton()
        Me.opPerVaga_001 = New VBLibrary.VB6OptionButton()
        Me.lblNomeHorario = New VBLibrary.VB6Label()
        Me.Label20 = New VBLibrary.VB6Label()
        Me.Label19 = New VBLibrary.VB6Label()
        Me.lblTipoSalario = New VBLibrary.VB6Label()
        Me.Label27 = New VBLibrary.VB6Label()
        Me.SSTab1_TabPage2 = New System.Windows.Forms.TabPage()
        Me.txVagasDispCPreAdm = New VBLibrary.VB6TextBox()
        Me.txCandPreAdm = New VBLibrary.VB6TextBox()
        Me.txQtdeDisponivel = New VBLibrary.VB6TextBox()
        Me.txCandProcesso = New VBLibrary.VB6TextBox()
        Me.txVagasAdmitidas = New VBLibrary.VB6TextBox()
        Me.Label26 = New VBLibrary.VB6Label()
        Me.Label25 = New VBLibrary.VB6Label()
        Me.Label24 = New VBLibrary.VB6Label()
        Me.Label22 = New VBLibrary.VB6Label()
        Me.Label23 = New VBLibrary.VB6Label()
        Me.Label18 = New VBLibrary.VB6Label()
        Me.SSTab1_TabPage3 = New System.Windows.Forms.TabPage()
        Me.cmdExclui = New VBLibrary.VB6CommandButton()
        Me.cmdInclui = New VBLibrary.VB6CommandButton()
        Me.grGrid = New VBLibrary.VB6MSFlexGrid()
        Me.SSTab1_TabPage4 = New System.Windows.Forms.TabPage()
        Me.txObservacao = New VBLibrary.VB6TextBox()
        Me.Label8 = New VBLibrary.VB6Label()
        Me.SSTab1_TabPage5 = New System.Windows.Forms.TabPage()
        Me.txRequisitos = New VBLibrary.VB6TextBox()
        Me.VB6Label1 = New VBLibrary.VB6Label()
        Me.Label12 = New VBLibrary.VB6Label()
        Me.Label11 = New VBLibrary.VB6Label()
        Me.Label9 = New VBLibrary.VB6Label()
        Me.Label7 = New VBLibrary.VB6Label()
        Me.Label6 = New VBLibrary.VB6Label()
        Me.Label5 = New VBLibrary.VB6Label()
        Me.Label2 = New VBLibrary.VB6Label()
        Me.CRTBAR1 = New CRToolBar80.CRTBAR()
        Me.Picture1 = New VBLibrary.VB6PictureBox()
        Me.Label3 = New VBLibrary.VB6Label()
        Me.Label4 = New VBLibrary.VB6Label()
        Me.TWProcSel = New VBLibrary.VB6TreeView()
        Me.Label1 = New VBLibrary.VB6Label()
        Me.Label15 = New VBLibrary.VB6Label()
        Me.Label10 = New VBLibrary.VB6Label()
        CType(Me.CREMP1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frEdicao.SuspendLayout()
        Me.Frame1.SuspendLayout()
        CType(Me.SSTab1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SSTab1.SuspendLayout()
        Me.SSTab1_TabPage0.SuspendLayout()
        Me.SSTab1_TabPage1.SuspendLayout()
        Me.frPeriodo.SuspendLayout()
        Me.SSTab1_TabPage2.SuspendLayout()
        Me.SSTab1_TabPage3.SuspendLayout()
        CType(Me.grGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SSTab1_TabPage4.SuspendLayout()
        Me.SSTab1_TabPage5.SuspendLayout()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Picture1.SuspendLayout()
        Me.SuspendLayout()
        '
        'CREMP1
        '
        Me.CREMP1.AutoRedraw = True
        Me.CREMP1.BackColor = System.Drawing.SystemColors.Control
        Me.CREMP1.CR_CodEmpresa = ""
        Me.CREMP1.CR_Habilitado = True
        Me.CREMP1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CREMP1.Location = New System.Drawing.Point(8, 104)
        Me.CREMP1.Name = "CREMP1"
        Me.CREMP1.Size = New System.Drawing.Size(294, 24)
        Me.CREMP1.TabIndex = 29
        Me.CREMP1.TabStop = False
        '
        'PL1
        '
        Me.PL1.AutoRedraw = True
        Me.PL1.BackColor = System.Drawing.SystemColors.Control
        Me.PL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PL1.InvisibleAtRuntime = True
        Me.PL1.KeyPreview = True
        Me.PL1.Location = New System.Drawing.Point(404, 92)
        Me.PL1.Name = "PL1"
        Me.PL1.Size = New System.Drawing.Size(22, 22)
        Me.PL1.TabIndex = 30
        '
        'cbSelFilial
        '
        Me.cbSelFilial.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSelFilial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSelFilial.Location = New System.Drawing.Point(308, 104)
        Me.cbSelFilial.Name = "cbSelFilial"
        Me.cbSelFilial.Size = New System.Drawing.Size(161, 21)
        Me.cbSelFilial.Style = VBLibrary.VBRUN.ComboBoxConstants.vbComboDropdownList
        Me.cbSelFilial.TabIndex = 21
        '
        'cbSelSituacao
        '
        Me.cbSelSituacao.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSelSituacao.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbSelSituacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSelSituacao.Location = New System.Drawing.Point(476, 104)
        Me.cbSelSituacao.Name = "cbSelSituacao"
        Me.cbSelSituacao.Size = New System.Drawing.Size(89, 21)
        Me.cbSelSituacao.Style = VBLibrary.VBRUN.ComboBoxConstants.vbComboDropdownList
        Me.cbSelSituacao.TabIndex = 18
        '
        'frEdicao
        '
        Me.frEdicao.BackColor = System.Drawing.SystemColors.Control
        Me.frEdicao.Controls.Add(Me.chkVincRequisVaga)
        Me.frEdicao.Controls.Add(Me.txTotalVagas)
        Me.frEdicao.Controls.Add(Me.Frame1)
        Me.frEdicao.Controls.Add(Me.cbTipoProcSeletivo)
        Me.frEdicao.Controls.Add(Me.cbSituacao)
        Me.frEdicao.Controls.Add(Me.txNomeProcesso)
        Me.frEdicao.Controls.Add(Me.txCdProcesso)
        Me.frEdicao.Controls.Add(Me.txeDataFim)
        Me.frEdicao.Controls.Add(Me.txeDataInicio)
        Me.frEdicao.Controls.Add(Me.SSTab1)
        Me.frEdicao.Controls.Add(Me.Label12)
        Me.frEdicao.Controls.Add(Me.Label11)
        Me.frEdicao.Controls.Add(Me.Label9)
        Me.frEdicao.Controls.Add(Me.Label7)
        Me.frEdicao.Controls.Add(Me.Label6)
        Me.frEdicao.Controls.Add(Me.Label5)
        Me.frEdicao.Controls.Add(Me.Label2)
        Me.frEdicao.Enabled = False
        Me.frEdicao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frEdicao.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frEdicao.Location = New System.Drawing.Point(8, 318)
        Me.frEdicao.Name = "frEdicao"
        Me.frEdicao.Size = New System.Drawing.Size(557, 281)
        Me.frEdicao.TabIndex = 12
        Me.frEdicao.TabStop = False
        Me.frEdicao.Text = "<>"
        '
        'chkVincRequisVaga
        '
        Me.chkVincRequisVaga.BackColor = System.Drawing.SystemColors.Control
        Me.chkVincRequisVaga.Checked = True
        Me.chkVincRequisVaga.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkVincRequisVaga.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkVincRequisVaga.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkVincRequisVaga.Location = New System.Drawing.Point(8, 104)
        Me.chkVincRequisVaga.Name = "chkVincRequisVaga"
        Me.chkVincRequisVaga.Size = New System.Drawing.Size(386, 17)
        Me.chkVincRequisVaga.TabIndex = 72
        Me.chkVincRequisVaga.Text = "Processo Seletivo Vinculado ao Cadastro de  Requisição de Vaga"
        Me.chkVincRequisVaga.UseVisualStyleBackColor = False
        '
        'txTotalVagas
        '
        Me.txTotalVagas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txTotalVagas.Location = New System.Drawing.Point(472, 80)
        Me.txTotalVagas.MaxLength = 4
        Me.txTotalVagas.Name = "txTotalVagas"
        Me.txTotalVagas.Size = New System.Drawing.Size(69, 20)
        Me.txTotalVagas.TabIndex = 6
        Me.txTotalVagas.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.txDiasLimite)
        Me.Frame1.Controls.Add(Me.opLimite_001)
        Me.Frame1.Controls.Add(Me.opLimite_000)
        Me.Frame1.Controls.Add(Me.txeDataLimite)
        Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(204, 60)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(253, 41)
        Me.Frame1.TabIndex = 23
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Limite para Inscrição"
        '
        'txDiasLimite
        '
        Me.txDiasLimite.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txDiasLimite.Location = New System.Drawing.Point(200, 16)
        Me.txDiasLimite.MaxLength = 3
        Me.txDiasLimite.Name = "txDiasLimite"
        Me.txDiasLimite.Size = New System.Drawing.Size(41, 20)
        Me.txDiasLimite.TabIndex = 27
        Me.txDiasLimite.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'opLimite_001
        '
        Me.opLimite_001.BackColor = System.Drawing.SystemColors.Control
        Me.opLimite_001.Checked = True
        Me.opLimite_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opLimite_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opLimite_001.Location = New System.Drawing.Point(150, 17)
        Me.opLimite_001.Name = "opLimite_001"
        Me.opLimite_001.Size = New System.Drawing.Size(48, 17)
        Me.opLimite_001.TabIndex = 25
        Me.opLimite_001.TabStop = True
        Me.opLimite_001.Text = "Dias"
        Me.opLimite_001.UseVisualStyleBackColor = False
        '
        'opLimite_000
        '
        Me.opLimite_000.BackColor = System.Drawing.SystemColors.Control
        Me.opLimite_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opLimite_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opLimite_000.Location = New System.Drawing.Point(12, 18)
        Me.opLimite_000.Name = "opLimite_000"
        Me.opLimite_000.Size = New System.Drawing.Size(49, 16)
        Me.opLimite_000.TabIndex = 24
        Me.opLimite_000.TabStop = True
        Me.opLimite_000.Text = "Data"
        Me.opLimite_000.UseVisualStyleBackColor = False
        '
        'txeDataLimite
        '
        Me.txeDataLimite.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.txeDataLimite.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeDataLimite.Enabled = False
        Me.txeDataLimite.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeDataLimite.HidePromptOnLeave = True
        Me.txeDataLimite.Location = New System.Drawing.Point(64, 16)
        Me.txeDataLimite.Mask = "##/##/####"
        Me.txeDataLimite.Name = "txeDataLimite"
        Me.txeDataLimite.ResetOnPrompt = False
        Me.txeDataLimite.ResetOnSpace = False
        Me.txeDataLimite.Size = New System.Drawing.Size(81, 20)
        Me.txeDataLimite.TabIndex = 26
        Me.txeDataLimite.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'cbTipoProcSeletivo
        '
        Me.cbTipoProcSeletivo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoProcSeletivo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbTipoProcSeletivo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTipoProcSeletivo.Location = New System.Drawing.Point(408, 16)
        Me.cbTipoProcSeletivo.Name = "cbTipoProcSeletivo"
        Me.cbTipoProcSeletivo.Size = New System.Drawing.Size(141, 21)
        Me.cbTipoProcSeletivo.Style = VBLibrary.VBRUN.ComboBoxConstants.vbComboDropdownList
        Me.cbTipoProcSeletivo.TabIndex = 2
        '
        'cbSituacao
        '
        Me.cbSituacao.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSituacao.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbSituacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSituacao.Location = New System.Drawing.Point(224, 16)
        Me.cbSituacao.Name = "cbSituacao"
        Me.cbSituacao.Size = New System.Drawing.Size(137, 21)
        Me.cbSituacao.Style = VBLibrary.VBRUN.ComboBoxConstants.vbComboDropdownList
        Me.cbSituacao.TabIndex = 1
        '
        'txNomeProcesso
        '
        Me.txNomeProcesso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txNomeProcesso.Location = New System.Drawing.Point(84, 40)
        Me.txNomeProcesso.MaxLength = 70
        Me.txNomeProcesso.Name = "txNomeProcesso"
        Me.txNomeProcesso.Size = New System.Drawing.Size(465, 20)
        Me.txNomeProcesso.TabIndex = 3
        '
        'txCdProcesso
        '
        Me.txCdProcesso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCdProcesso.Location = New System.Drawing.Point(84, 16)
        Me.txCdProcesso.MaxLength = 8
        Me.txCdProcesso.Name = "txCdProcesso"
        Me.txCdProcesso.Size = New System.Drawing.Size(85, 20)
        Me.txCdProcesso.TabIndex = 0
        '
        'txeDataFim
        '
        Me.txeDataFim.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.txeDataFim.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeDataFim.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeDataFim.HidePromptOnLeave = True
        Me.txeDataFim.Location = New System.Drawing.Point(104, 80)
        Me.txeDataFim.Mask = "##/##/####"
        Me.txeDataFim.Name = "txeDataFim"
        Me.txeDataFim.ResetOnPrompt = False
        Me.txeDataFim.ResetOnSpace = False
        Me.txeDataFim.Size = New System.Drawing.Size(81, 20)
        Me.txeDataFim.TabIndex = 5
        Me.txeDataFim.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'txeDataInicio
        '
        Me.txeDataInicio.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.txeDataInicio.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeDataInicio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeDataInicio.HidePromptOnLeave = True
        Me.txeDataInicio.Location = New System.Drawing.Point(8, 80)
        Me.txeDataInicio.Mask = "##/##/####"
        Me.txeDataInicio.Name = "txeDataInicio"
        Me.txeDataInicio.ResetOnPrompt = False
        Me.txeDataInicio.ResetOnSpace = False
        Me.txeDataInicio.Size = New System.Drawing.Size(81, 20)
        Me.txeDataInicio.TabIndex = 4
        Me.txeDataInicio.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'SSTab1
        '
        Me.SSTab1.Controls.Add(Me.SSTab1_TabPage0)
        Me.SSTab1.Controls.Add(Me.SSTab1_TabPage1)
        Me.SSTab1.Controls.Add(Me.SSTab1_TabPage2)
        Me.SSTab1.Controls.Add(Me.SSTab1_TabPage3)
        Me.SSTab1.Controls.Add(Me.SSTab1_TabPage4)
        Me.SSTab1.Controls.Add(Me.SSTab1_TabPage5)
        Me.SSTab1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1.ItemSize = New System.Drawing.Size(62, 20)
        Me.SSTab1.Location = New System.Drawing.Point(7, 122)
        Me.SSTab1.Multiline = True
        Me.SSTab1.Name = "SSTab1"
        Me.SSTab1.SelectedIndex = 0
        Me.SSTab1.ShowToolTips = True
        Me.SSTab1.Size = New System.Drawing.Size(546, 156)
        Me.SSTab1.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.SSTab1.Tab = CType(3, Short)
        Me.SSTab1.TabCaptionAlignment = System.Drawing.StringAlignment.Center
        Me.SSTab1.TabIndex = 31
        Me.SSTab1.TabMaxWidth = 0!
        '
        'SSTab1_TabPage0
        '
        Me.SSTab1_TabPage0.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage0.Controls.Add(Me.cmdPlst_005)
        Me.SSTab1_TabPage0.Controls.Add(Me.txtConsultorResponsavel)
        Me.SSTab1_TabPage0.Controls.Add(Me.cmdPlst_001)
        Me.SSTab1_TabPage0.Controls.Add(Me.txMatrRequisitante)
        Me.SSTab1_TabPage0.Controls.Add(Me.cmdPerfilCargo)
        Me.SSTab1_TabPage0.Controls.Add(Me.cmdPlst_003)
        Me.SSTab1_TabPage0.Controls.Add(Me.txCodCargo)
        Me.SSTab1_TabPage0.Controls.Add(Me.cmdPlst_000)
        Me.SSTab1_TabPage0.Controls.Add(Me.txCodLotacao)
        Me.SSTab1_TabPage0.Controls.Add(Me.cbFilial)
        Me.SSTab1_TabPage0.Controls.Add(Me.lblConsultorResponsavel)
        Me.SSTab1_TabPage0.Controls.Add(Me.Label17)
        Me.SSTab1_TabPage0.Controls.Add(Me.lblNomeRequisitante)
        Me.SSTab1_TabPage0.Controls.Add(Me.Label16)
        Me.SSTab1_TabPage0.Controls.Add(Me.lblNomeCargo)
        Me.SSTab1_TabPage0.Controls.Add(Me.lblCodCargo)
        Me.SSTab1_TabPage0.Controls.Add(Me.lblNomeLotacao)
        Me.SSTab1_TabPage0.Controls.Add(Me.Label14)
        Me.SSTab1_TabPage0.Controls.Add(Me.Label13)
        Me.SSTab1_TabPage0.Controls.Add(Me.cmdDesTodos)
        Me.SSTab1_TabPage0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage0.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage0.Name = "SSTab1_TabPage0"
        Me.SSTab1_TabPage0.Size = New System.Drawing.Size(538, 128)
        Me.SSTab1_TabPage0.TabIndex = 0
        Me.SSTab1_TabPage0.Text = "Local da Vaga"
        '
        'cmdPlst_005
        '
        Me.cmdPlst_005.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlst_005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlst_005.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlst_005.Location = New System.Drawing.Point(368, 95)
        Me.cmdPlst_005.Name = "cmdPlst_005"
        Me.cmdPlst_005.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlst_005.TabIndex = 81
        Me.cmdPlst_005.Text = "..."
        Me.cmdPlst_005.UseVisualStyleBackColor = False
        Me.cmdPlst_005.Visible = False
        '
        'txtConsultorResponsavel
        '
        Me.txtConsultorResponsavel.Enabled = False
        Me.txtConsultorResponsavel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConsultorResponsavel.Location = New System.Drawing.Point(292, 96)
        Me.txtConsultorResponsavel.MaxLength = 10
        Me.txtConsultorResponsavel.Name = "txtConsultorResponsavel"
        Me.txtConsultorResponsavel.Size = New System.Drawing.Size(75, 20)
        Me.txtConsultorResponsavel.TabIndex = 79
        Me.txtConsultorResponsavel.Visible = False
        '
        'cmdPlst_001
        '
        Me.cmdPlst_001.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlst_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlst_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlst_001.Location = New System.Drawing.Point(108, 95)
        Me.cmdPlst_001.Name = "cmdPlst_001"
        Me.cmdPlst_001.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlst_001.TabIndex = 38
        Me.cmdPlst_001.Text = "..."
        Me.cmdPlst_001.UseVisualStyleBackColor = False
        '
        'txMatrRequisitante
        '
        Me.txMatrRequisitante.Enabled = False
        Me.txMatrRequisitante.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txMatrRequisitante.Location = New System.Drawing.Point(16, 96)
        Me.txMatrRequisitante.Name = "txMatrRequisitante"
        Me.txMatrRequisitante.Size = New System.Drawing.Size(89, 20)
        Me.txMatrRequisitante.TabIndex = 55
        '
        'cmdPerfilCargo
        '
        Me.cmdPerfilCargo.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPerfilCargo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPerfilCargo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPerfilCargo.Location = New System.Drawing.Point(436, 47)
        Me.cmdPerfilCargo.Name = "cmdPerfilCargo"
        Me.cmdPerfilCargo.Size = New System.Drawing.Size(92, 22)
        Me.cmdPerfilCargo.TabIndex = 53
        Me.cmdPerfilCargo.Text = "Perfil do Cargo"
        Me.cmdPerfilCargo.UseVisualStyleBackColor = False
        '
        'cmdPlst_003
        '
        Me.cmdPlst_003.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlst_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlst_003.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlst_003.Location = New System.Drawing.Point(144, 55)
        Me.cmdPlst_003.Name = "cmdPlst_003"
        Me.cmdPlst_003.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlst_003.TabIndex = 37
        Me.cmdPlst_003.Text = "..."
        Me.cmdPlst_003.UseVisualStyleBackColor = False
        '
        'txCodCargo
        '
        Me.txCodCargo.Enabled = False
        Me.txCodCargo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCodCargo.Location = New System.Drawing.Point(52, 56)
        Me.txCodCargo.Name = "txCodCargo"
        Me.txCodCargo.Size = New System.Drawing.Size(89, 20)
        Me.txCodCargo.TabIndex = 51
        '
        'cmdPlst_000
        '
        Me.cmdPlst_000.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlst_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlst_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlst_000.Location = New System.Drawing.Point(340, 27)
        Me.cmdPlst_000.Name = "cmdPlst_000"
        Me.cmdPlst_000.Picture = CType(resources.GetObject("cmdPlst_000.Picture"), System.Drawing.Image)
        Me.cmdPlst_000.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlst_000.TabIndex = 36
        Me.cmdPlst_000.Text = "..."
        Me.cmdPlst_000.UseVisualStyleBackColor = False
        '
        'txCodLotacao
        '
        Me.txCodLotacao.Enabled = False
        Me.txCodLotacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCodLotacao.Location = New System.Drawing.Point(212, 28)
        Me.txCodLotacao.Name = "txCodLotacao"
        Me.txCodLotacao.Size = New System.Drawing.Size(125, 20)
        Me.txCodLotacao.TabIndex = 48
        '
        'cbFilial
        '
        Me.cbFilial.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFilial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFilial.Location = New System.Drawing.Point(16, 24)
        Me.cbFilial.Name = "cbFilial"
        Me.cbFilial.Size = New System.Drawing.Size(181, 21)
        Me.cbFilial.Style = VBLibrary.VBRUN.ComboBoxConstants.vbComboDropdownList
        Me.cbFilial.TabIndex = 35
        '
        'lblConsultorResponsavel
        '
        Me.lblConsultorResponsavel.BackColor = System.Drawing.SystemColors.Control
        Me.lblConsultorResponsavel.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.lblConsultorResponsavel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConsultorResponsavel.ForeColor = System.Drawing.Color.Blue
        Me.lblConsultorResponsavel.Location = New System.Drawing.Point(395, 100)
        Me.lblConsultorResponsavel.Name = "lblConsultorResponsavel"
        Me.lblConsultorResponsavel.Size = New System.Drawing.Size(137, 13)
        Me.lblConsultorResponsavel.TabIndex = 80
        Me.lblConsultorResponsavel.Text = "lblConsultorResponsavel"
        Me.lblConsultorResponsavel.Visible = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.SystemColors.Control
        Me.Label17.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(289, 80)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(82, 13)
        Me.Label17.TabIndex = 78
        Me.Label17.Text = "Consultor Resp."
        Me.ToolTip1.SetToolTip(Me.Label17, "Consultor Responsável")
        Me.Label17.Visible = False
        '
        'lblNomeRequisitante
        '
        Me.lblNomeRequisitante.BackColor = System.Drawing.SystemColors.Control
        Me.lblNomeRequisitante.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.lblNomeRequisitante.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeRequisitante.ForeColor = System.Drawing.Color.Blue
        Me.lblNomeRequisitante.Location = New System.Drawing.Point(135, 100)
        Me.lblNomeRequisitante.Name = "lblNomeRequisitante"
        Me.lblNomeRequisitante.Size = New System.Drawing.Size(153, 13)
        Me.lblNomeRequisitante.TabIndex = 56
        Me.lblNomeRequisitante.Text = "lblNomeRequisitante"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.SystemColors.Control
        Me.Label16.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(13, 80)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(66, 13)
        Me.Label16.TabIndex = 54
        Me.Label16.Text = "Requisitante"
        '
        'lblNomeCargo
        '
        Me.lblNomeCargo.BackColor = System.Drawing.SystemColors.Control
        Me.lblNomeCargo.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.lblNomeCargo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeCargo.ForeColor = System.Drawing.Color.Blue
        Me.lblNomeCargo.Location = New System.Drawing.Point(171, 59)
        Me.lblNomeCargo.Name = "lblNomeCargo"
        Me.lblNomeCargo.Size = New System.Drawing.Size(263, 13)
        Me.lblNomeCargo.TabIndex = 52
        Me.lblNomeCargo.Text = "lblNomeCargo"
        '
        'lblCodCargo
        '
        Me.lblCodCargo.AutoSize = True
        Me.lblCodCargo.BackColor = System.Drawing.SystemColors.Control
        Me.lblCodCargo.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.lblCodCargo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodCargo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCodCargo.Location = New System.Drawing.Point(14, 59)
        Me.lblCodCargo.Name = "lblCodCargo"
        Me.lblCodCargo.Size = New System.Drawing.Size(35, 13)
        Me.lblCodCargo.TabIndex = 50
        Me.lblCodCargo.Text = "Cargo"
        '
        'lblNomeLotacao
        '
        Me.lblNomeLotacao.BackColor = System.Drawing.SystemColors.Control
        Me.lblNomeLotacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeLotacao.ForeColor = System.Drawing.Color.Blue
        Me.lblNomeLotacao.Location = New System.Drawing.Point(366, 32)
        Me.lblNomeLotacao.Name = "lblNomeLotacao"
        Me.lblNomeLotacao.Size = New System.Drawing.Size(157, 13)
        Me.lblNomeLotacao.TabIndex = 49
        Me.lblNomeLotacao.Text = "lblNomeLotacao"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(209, 12)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(46, 13)
        Me.Label14.TabIndex = 34
        Me.Label14.Text = "Lotação"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(13, 8)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(27, 13)
        Me.Label13.TabIndex = 33
        Me.Label13.Text = "Filial"
        '
        'cmdDesTodos
        '
        Me.cmdDesTodos.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDesTodos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdDesTodos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDesTodos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDesTodos.Location = New System.Drawing.Point(133, 134)
        Me.cmdDesTodos.Name = "cmdDesTodos"
        Me.cmdDesTodos.Size = New System.Drawing.Size(93, 21)
        Me.cmdDesTodos.TabIndex = 32
        Me.cmdDesTodos.Text = "&Desmarca Todos"
        Me.cmdDesTodos.UseVisualStyleBackColor = False
        '
        'SSTab1_TabPage1
        '
        Me.SSTab1_TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage1.Controls.Add(Me.txCodHorario)
        Me.SSTab1_TabPage1.Controls.Add(Me.txSalario)
        Me.SSTab1_TabPage1.Controls.Add(Me.cmdPlst_004)
        Me.SSTab1_TabPage1.Controls.Add(Me.cmdPlst_002)
        Me.SSTab1_TabPage1.Controls.Add(Me.txTipoSalario)
        Me.SSTab1_TabPage1.Controls.Add(Me.frPeriodo)
        Me.SSTab1_TabPage1.Controls.Add(Me.lblNomeHorario)
        Me.SSTab1_TabPage1.Controls.Add(Me.Label20)
        Me.SSTab1_TabPage1.Controls.Add(Me.Label19)
        Me.SSTab1_TabPage1.Controls.Add(Me.lblTipoSalario)
        Me.SSTab1_TabPage1.Controls.Add(Me.Label27)
        Me.SSTab1_TabPage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage1.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage1.Name = "SSTab1_TabPage1"
        Me.SSTab1_TabPage1.Size = New System.Drawing.Size(538, 128)
        Me.SSTab1_TabPage1.TabIndex = 1
        Me.SSTab1_TabPage1.Text = "Característica da Vaga"
        '
        'txCodHorario
        '
        Me.txCodHorario.Enabled = False
        Me.txCodHorario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCodHorario.Location = New System.Drawing.Point(148, 96)
        Me.txCodHorario.Name = "txCodHorario"
        Me.txCodHorario.Size = New System.Drawing.Size(57, 20)
        Me.txCodHorario.TabIndex = 70
        '
        'txSalario
        '
        Me.txSalario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txSalario.Location = New System.Drawing.Point(16, 96)
        Me.txSalario.Name = "txSalario"
        Me.txSalario.Size = New System.Drawing.Size(101, 20)
        Me.txSalario.TabIndex = 41
        Me.txSalario.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmdPlst_004
        '
        Me.cmdPlst_004.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlst_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlst_004.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlst_004.Location = New System.Drawing.Point(208, 95)
        Me.cmdPlst_004.Name = "cmdPlst_004"
        Me.cmdPlst_004.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlst_004.TabIndex = 42
        Me.cmdPlst_004.Text = "..."
        Me.cmdPlst_004.UseVisualStyleBackColor = False
        '
        'cmdPlst_002
        '
        Me.cmdPlst_002.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlst_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlst_002.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlst_002.Location = New System.Drawing.Point(124, 55)
        Me.cmdPlst_002.Name = "cmdPlst_002"
        Me.cmdPlst_002.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlst_002.TabIndex = 40
        Me.cmdPlst_002.Text = "..."
        Me.cmdPlst_002.UseVisualStyleBackColor = False
        '
        'txTipoSalario
        '
        Me.txTipoSalario.Enabled = False
        Me.txTipoSalario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txTipoSalario.Location = New System.Drawing.Point(80, 56)
        Me.txTipoSalario.Name = "txTipoSalario"
        Me.txTipoSalario.Size = New System.Drawing.Size(41, 20)
        Me.txTipoSalario.TabIndex = 66
        '
        'frPeriodo
        '
        Me.frPeriodo.BackColor = System.Drawing.SystemColors.Control
        Me.frPeriodo.Controls.Add(Me.opPerVaga_000)
        Me.frPeriodo.Controls.Add(Me.opPerVaga_001)
        Me.frPeriodo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frPeriodo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frPeriodo.Location = New System.Drawing.Point(16, 12)
        Me.frPeriodo.Name = "frPeriodo"
        Me.frPeriodo.Size = New System.Drawing.Size(155, 37)
        Me.frPeriodo.TabIndex = 63
        Me.frPeriodo.TabStop = False
        Me.frPeriodo.Text = "Período"
        '
        'opPerVaga_000
        '
        Me.opPerVaga_000.BackColor = System.Drawing.SystemColors.Control
        Me.opPerVaga_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opPerVaga_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opPerVaga_000.Location = New System.Drawing.Point(8, 16)
        Me.opPerVaga_000.Name = "opPerVaga_000"
        Me.opPerVaga_000.Size = New System.Drawing.Size(57, 16)
        Me.opPerVaga_000.TabIndex = 39
        Me.opPerVaga_000.TabStop = True
        Me.opPerVaga_000.Text = "Diurno"
        Me.opPerVaga_000.UseVisualStyleBackColor = False
        '
        'opPerVaga_001
        '
        Me.opPerVaga_001.BackColor = System.Drawing.SystemColors.Control
        Me.opPerVaga_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opPerVaga_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opPerVaga_001.Location = New System.Drawing.Point(84, 16)
        Me.opPerVaga_001.Name = "opPerVaga_001"
        Me.opPerVaga_001.Size = New System.Drawing.Size(65, 16)
        Me.opPerVaga_001.TabIndex = 64
        Me.opPerVaga_001.TabStop = True
        Me.opPerVaga_001.Text = "Noturno"
        Me.opPerVaga_001.UseVisualStyleBackColor = False
        '
        'lblNomeHorario
        '
        Me.lblNomeHorario.BackColor = System.Drawing.SystemColors.Control
        Me.lblNomeHorario.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.lblNomeHorario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeHorario.ForeColor = System.Drawing.Color.Blue
        Me.lblNomeHorario.Location = New System.Drawing.Point(235, 100)
        Me.lblNomeHorario.Name = "lblNomeHorario"
        Me.lblNomeHorario.Size = New System.Drawing.Size(288, 13)
        Me.lblNomeHorario.TabIndex = 71
        Me.lblNomeHorario.Text = "lblNomeHorario"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.SystemColors.Control
        Me.Label20.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(145, 80)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(41, 13)
        Me.Label20.TabIndex = 69
        Me.Label20.Text = "Horário"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.SystemColors.Control
        Me.Label19.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(13, 80)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(39, 13)
        Me.Label19.TabIndex = 68
        Me.Label19.Text = "Salário"
        '
        'lblTipoSalario
        '
        Me.lblTipoSalario.BackColor = System.Drawing.SystemColors.Control
        Me.lblTipoSalario.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.lblTipoSalario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipoSalario.ForeColor = System.Drawing.Color.Blue
        Me.lblTipoSalario.Location = New System.Drawing.Point(151, 60)
        Me.lblTipoSalario.Name = "lblTipoSalario"
        Me.lblTipoSalario.Size = New System.Drawing.Size(359, 13)
        Me.lblTipoSalario.TabIndex = 67
        Me.lblTipoSalario.Text = "lblTipoSalario"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.SystemColors.Control
        Me.Label27.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(16, 56)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(63, 13)
        Me.Label27.TabIndex = 65
        Me.Label27.Text = "Tipo Salário"
        '
        'SSTab1_TabPage2
        '
        Me.SSTab1_TabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage2.Controls.Add(Me.txVagasDispCPreAdm)
        Me.SSTab1_TabPage2.Controls.Add(Me.txCandPreAdm)
        Me.SSTab1_TabPage2.Controls.Add(Me.txQtdeDisponivel)
        Me.SSTab1_TabPage2.Controls.Add(Me.txCandProcesso)
        Me.SSTab1_TabPage2.Controls.Add(Me.txVagasAdmitidas)
        Me.SSTab1_TabPage2.Controls.Add(Me.Label26)
        Me.SSTab1_TabPage2.Controls.Add(Me.Label25)
        Me.SSTab1_TabPage2.Controls.Add(Me.Label24)
        Me.SSTab1_TabPage2.Controls.Add(Me.Label22)
        Me.SSTab1_TabPage2.Controls.Add(Me.Label23)
        Me.SSTab1_TabPage2.Controls.Add(Me.Label18)
        Me.SSTab1_TabPage2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage2.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage2.Name = "SSTab1_TabPage2"
        Me.SSTab1_TabPage2.Size = New System.Drawing.Size(538, 128)
        Me.SSTab1_TabPage2.TabIndex = 2
        Me.SSTab1_TabPage2.Text = "Evolução do Processo"
        '
        'txVagasDispCPreAdm
        '
        Me.txVagasDispCPreAdm.Enabled = False
        Me.txVagasDispCPreAdm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txVagasDispCPreAdm.Location = New System.Drawing.Point(136, 88)
        Me.txVagasDispCPreAdm.MaxLength = 4
        Me.txVagasDispCPreAdm.Name = "txVagasDispCPreAdm"
        Me.txVagasDispCPreAdm.Size = New System.Drawing.Size(57, 20)
        Me.txVagasDispCPreAdm.TabIndex = 47
        '
        'txCandPreAdm
        '
        Me.txCandPreAdm.Enabled = False
        Me.txCandPreAdm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCandPreAdm.Location = New System.Drawing.Point(336, 56)
        Me.txCandPreAdm.MaxLength = 4
        Me.txCandPreAdm.Name = "txCandPreAdm"
        Me.txCandPreAdm.Size = New System.Drawing.Size(57, 20)
        Me.txCandPreAdm.TabIndex = 46
        '
        'txQtdeDisponivel
        '
        Me.txQtdeDisponivel.Enabled = False
        Me.txQtdeDisponivel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txQtdeDisponivel.Location = New System.Drawing.Point(136, 56)
        Me.txQtdeDisponivel.MaxLength = 4
        Me.txQtdeDisponivel.Name = "txQtdeDisponivel"
        Me.txQtdeDisponivel.Size = New System.Drawing.Size(57, 20)
        Me.txQtdeDisponivel.TabIndex = 45
        '
        'txCandProcesso
        '
        Me.txCandProcesso.Enabled = False
        Me.txCandProcesso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCandProcesso.Location = New System.Drawing.Point(336, 24)
        Me.txCandProcesso.MaxLength = 4
        Me.txCandProcesso.Name = "txCandProcesso"
        Me.txCandProcesso.Size = New System.Drawing.Size(57, 20)
        Me.txCandProcesso.TabIndex = 44
        '
        'txVagasAdmitidas
        '
        Me.txVagasAdmitidas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txVagasAdmitidas.Location = New System.Drawing.Point(136, 24)
        Me.txVagasAdmitidas.MaxLength = 4
        Me.txVagasAdmitidas.Name = "txVagasAdmitidas"
        Me.txVagasAdmitidas.Size = New System.Drawing.Size(57, 20)
        Me.txVagasAdmitidas.TabIndex = 43
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.SystemColors.Control
        Me.Label26.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Blue
        Me.Label26.Location = New System.Drawing.Point(200, 92)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(123, 13)
        Me.Label26.TabIndex = 62
        Me.Label26.Text = "(Incluíndo pré-admitidos)"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.SystemColors.Control
        Me.Label25.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(17, 91)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(116, 13)
        Me.Label25.TabIndex = 61
        Me.Label25.Text = "Quantidade Disponível"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.SystemColors.Control
        Me.Label24.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(206, 59)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(127, 13)
        Me.Label24.TabIndex = 60
        Me.Label24.Text = "Candidatos Pré-Admitidos"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.SystemColors.Control
        Me.Label22.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(17, 59)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(116, 13)
        Me.Label22.TabIndex = 59
        Me.Label22.Text = "Quantidade Disponível"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.SystemColors.Control
        Me.Label23.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(209, 27)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(124, 13)
        Me.Label23.TabIndex = 58
        Me.Label23.Text = "Candidatos em Processo"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.SystemColors.Control
        Me.Label18.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(48, 27)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(85, 13)
        Me.Label18.TabIndex = 57
        Me.Label18.Text = "Vagas Admitidas"
        '
        'SSTab1_TabPage3
        '
        Me.SSTab1_TabPage3.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage3.Controls.Add(Me.cmdExclui)
        Me.SSTab1_TabPage3.Controls.Add(Me.cmdInclui)
        Me.SSTab1_TabPage3.Controls.Add(Me.grGrid)
        Me.SSTab1_TabPage3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage3.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage3.Name = "SSTab1_TabPage3"
        Me.SSTab1_TabPage3.Size = New System.Drawing.Size(538, 128)
        Me.SSTab1_TabPage3.TabIndex = 3
        Me.SSTab1_TabPage3.Text = "Requisições"
        '
        'cmdExclui
        '
        Me.cmdExclui.BackColor = System.Drawing.SystemColors.Control
        Me.cmdExclui.Enabled = False
        Me.cmdExclui.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExclui.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExclui.Location = New System.Drawing.Point(456, 103)
        Me.cmdExclui.Name = "cmdExclui"
        Me.cmdExclui.Size = New System.Drawing.Size(76, 21)
        Me.cmdExclui.TabIndex = 77
        Me.cmdExclui.TabStop = False
        Me.cmdExclui.Text = "&Exclui"
        Me.cmdExclui.UseVisualStyleBackColor = False
        '
        'cmdInclui
        '
        Me.cmdInclui.BackColor = System.Drawing.SystemColors.Control
        Me.cmdInclui.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdInclui.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdInclui.Location = New System.Drawing.Point(376, 103)
        Me.cmdInclui.Name = "cmdInclui"
        Me.cmdInclui.Size = New System.Drawing.Size(76, 21)
        Me.cmdInclui.TabIndex = 76
        Me.cmdInclui.Text = "&Inclui"
        Me.cmdInclui.UseVisualStyleBackColor = False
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
        Me.grGrid.Cols = 3
        Me.grGrid.FixedCols = 0
        Me.grGrid.FocusRect = VBLibrary.MSFlexGridLib.FocusRectSettings.flexFocusHeavy
        Me.grGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grGrid.ForeColorFixed = System.Drawing.Color.Empty
        Me.grGrid.ForeColorSel = System.Drawing.Color.Empty
        Me.grGrid.FormatString = Nothing
        Me.grGrid.GridColor = System.Drawing.Color.Empty
        Me.grGrid.GridColorFixed = System.Drawing.Color.Empty
        Me.grGrid.GridLines = VBLibrary.MSFlexGridLib.GridLineSettings.flexGridNone
        Me.grGrid.GridLinesFixed = VBLibrary.MSFlexGridLib.GridLineSettings.flexGridNone
        Me.grGrid.GridLineWidth = CType(0, Short)
        Me.grGrid.HighLight = VBLibrary.MSFlexGridLib.HighLightSettings.flexHighlightWithFocus
        Me.grGrid.Location = New System.Drawing.Point(12, 8)
        Me.grGrid.Name = "grGrid"
        Me.grGrid.Redraw = False
        Me.grGrid.Rows = 3
        Me.grGrid.SelectionMode = VBLibrary.MSFlexGridLib.SelectionModeSettings.flexSelectionByRow
        Me.grGrid.Size = New System.Drawing.Size(519, 93)
        Me.grGrid.TabIndex = 75
        Me.grGrid.WordWrap = True
        '
        'SSTab1_TabPage4
        '
        Me.SSTab1_TabPage4.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage4.Controls.Add(Me.txObservacao)
        Me.SSTab1_TabPage4.Controls.Add(Me.Label8)
        Me.SSTab1_TabPage4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage4.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage4.Name = "SSTab1_TabPage4"
        Me.SSTab1_TabPage4.Size = New System.Drawing.Size(538, 128)
        Me.SSTab1_TabPage4.TabIndex = 4
        Me.SSTab1_TabPage4.Text = "Observação"
        '
        'txObservacao
        '
        Me.txObservacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txObservacao.Location = New System.Drawing.Point(16, 24)
        Me.txObservacao.MaxLength = 2490
        Me.txObservacao.Multiline = True
        Me.txObservacao.Name = "txObservacao"
        Me.txObservacao.ScrollBars = VBLibrary.VBRUN.ScrollBarConstants.vbVertical
        Me.txObservacao.Size = New System.Drawing.Size(505, 81)
        Me.txObservacao.TabIndex = 73
        Me.txObservacao.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(13, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(45, 13)
        Me.Label8.TabIndex = 74
        Me.Label8.Text = "Informe:"
        '
        'SSTab1_TabPage5
        '
        Me.SSTab1_TabPage5.Controls.Add(Me.txRequisitos)
        Me.SSTab1_TabPage5.Controls.Add(Me.VB6Label1)
        Me.SSTab1_TabPage5.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage5.Name = "SSTab1_TabPage5"
        Me.SSTab1_TabPage5.Size = New System.Drawing.Size(538, 128)
        Me.SSTab1_TabPage5.TabIndex = 5
        Me.SSTab1_TabPage5.Text = "Requisitos"
        Me.SSTab1_TabPage5.UseVisualStyleBackColor = True
        '
        'txRequisitos
        '
        Me.txRequisitos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txRequisitos.Location = New System.Drawing.Point(16, 24)
        Me.txRequisitos.MaxLength = 250
        Me.txRequisitos.Multiline = True
        Me.txRequisitos.Name = "txRequisitos"
        Me.txRequisitos.ScrollBars = VBLibrary.VBRUN.ScrollBarConstants.vbVertical
        Me.txRequisitos.Size = New System.Drawing.Size(505, 81)
        Me.txRequisitos.TabIndex = 75
        Me.txRequisitos.TabStop = False
        '
        'VB6Label1
        '
        Me.VB6Label1.AutoSize = True
        Me.VB6Label1.BackColor = System.Drawing.Color.Transparent
        Me.VB6Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VB6Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VB6Label1.Location = New System.Drawing.Point(13, 8)
        Me.VB6Label1.Name = "VB6Label1"
        Me.VB6Label1.Size = New System.Drawing.Size(45, 13)
        Me.VB6Label1.TabIndex = 76
        Me.VB6Label1.Text = "Informe:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(468, 64)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(79, 13)
        Me.Label12.TabIndex = 30
        Me.Label12.Text = "Total de Vagas"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(365, 19)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(40, 13)
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "Origem"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(171, 19)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(49, 13)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "Situação"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(101, 64)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(86, 13)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "Data de Término"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(5, 64)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(75, 13)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "Data de Início"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(8, 43)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(73, 13)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "Denominação"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(13, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 13)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Identificação"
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
        Me.CRTBAR1.Size = New System.Drawing.Size(571, 39)
        Me.CRTBAR1.TabIndex = 11
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.SystemColors.Window
        Me.Picture1.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
        Me.Picture1.Controls.Add(Me.Label3)
        Me.Picture1.Controls.Add(Me.Label4)
        Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(0, 0)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(571, 49)
        Me.Picture1.TabIndex = 8
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(8, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(121, 13)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Processos Seletivos"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(20, 28)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(308, 13)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Cadastro dos Processos Seletivos encerrados e em andamento."
        '
        'TWProcSel
        '
        Me.TWProcSel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TWProcSel.Indent = 38
        Me.TWProcSel.LabelEdit = VBLibrary.MSComctlLib.LabelEditConstants.tvwAutomatic
        Me.TWProcSel.Location = New System.Drawing.Point(8, 132)
        Me.TWProcSel.Name = "TWProcSel"
        Me.TWProcSel.ShowRootLines = False
        Me.TWProcSel.Size = New System.Drawing.Size(557, 185)
        Me.TWProcSel.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(5, 88)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 13)
        Me.Label1.TabIndex = 28
        Me.Label1.Text = "Empresa"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(305, 88)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(69, 13)
        Me.Label15.TabIndex = 22
        Me.Label15.Text = "Seleção Filial"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(472, 88)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(91, 13)
        Me.Label10.TabIndex = 19
        Me.Label10.Text = "Seleção Situação"
        '
        'f77ProcSelCadastroNewRequis
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
        Me.ClientSize = New System.Drawing.Size(571, 604)
        Me.Controls.Add(Me.CRTBAR1)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.CREMP1)
        Me.Controls.Add(Me.PL1)
        Me.Controls.Add(Me.cbSelFilial)
        Me.Controls.Add(Me.cbSelSituacao)
        Me.Controls.Add(Me.frEdicao)
        Me.Controls.Add(Me.TWProcSel)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label10)
        Me.HelpContextID = 50102000
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(0, -3)
        Me.MaxButton = False
        Me.MDIChild = True
        Me.Name = "f77ProcSelCadastroNewRequis"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Tag = "5103000"
        Me.Text = "Cadastros"
        CType(Me.CREMP1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frEdicao.ResumeLayout(False)
        Me.frEdicao.PerformLayout()
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        CType(Me.SSTab1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SSTab1.ResumeLayout(False)
        Me.SSTab1_TabPage0.ResumeLayout(False)
        Me.SSTab1_TabPage0.PerformLayout()
        Me.SSTab1_TabPage1.ResumeLayout(False)
        Me.SSTab1_TabPage1.PerformLayout()
        Me.frPeriodo.ResumeLayout(False)
        Me.SSTab1_TabPage2.ResumeLayout(False)
        Me.SSTab1_TabPage2.PerformLayout()
        Me.SSTab1_TabPage3.ResumeLayout(False)
        CType(Me.grGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SSTab1_TabPage4.ResumeLayout(False)
        Me.SSTab1_TabPage4.PerformLayout()
        Me.SSTab1_TabPage5.ResumeLayout(False)
        Me.SSTab1_TabPage5.PerformLayout()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Picture1.ResumeLayout(False)
        Me.Picture1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
