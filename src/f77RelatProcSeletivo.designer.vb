Partial Friend Class f77RelatProcSeletivo
    Inherits VBLibrary.VB6Form

#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f77RelatProcSeletivo))
        Me.CMDialog1_old = New VBLibrary.VB6CommonDialog()
        Me.fraOpcaoGeracaoRel = New VBLibrary.VB6Frame()
        Me.chkOpcaoRel_001 = New VBLibrary.VB6CheckBox()
        Me.chkOpcaoRel_002 = New VBLibrary.VB6CheckBox()
        Me.fraIntervaloDatas_003 = New VBLibrary.VB6Frame()
        Me.mskDataFim_003 = New VBLibrary.VB6MaskEdBox()
        Me.mskDataIni_003 = New VBLibrary.VB6MaskEdBox()
        Me.lblDataIni_003 = New VBLibrary.VB6Label()
        Me.lblDataFim_003 = New VBLibrary.VB6Label()
        Me.fraIntervaloDatas_002 = New VBLibrary.VB6Frame()
        Me.mskDataFim_002 = New VBLibrary.VB6MaskEdBox()
        Me.mskDataIni_002 = New VBLibrary.VB6MaskEdBox()
        Me.lblDataFim_002 = New VBLibrary.VB6Label()
        Me.lblDataIni_002 = New VBLibrary.VB6Label()
        Me.Frame2 = New VBLibrary.VB6Frame()
        Me.optRel_001 = New VBLibrary.VB6OptionButton()
        Me.optRel_000 = New VBLibrary.VB6OptionButton()
        Me.optRel_003 = New VBLibrary.VB6OptionButton()
        Me.optRel_002 = New VBLibrary.VB6OptionButton()
        Me.optRel_004 = New VBLibrary.VB6OptionButton()
        Me.optRel_005 = New VBLibrary.VB6OptionButton()
        Me.fraOpcaoQuebra = New VBLibrary.VB6Frame()
        Me.optQuebra_002 = New VBLibrary.VB6OptionButton()
        Me.optQuebra_000 = New VBLibrary.VB6OptionButton()
        Me.optQuebra_001 = New VBLibrary.VB6OptionButton()
        Me.frPreAdm = New VBLibrary.VB6Frame()
        Me.chkCandPreAdm = New VBLibrary.VB6CheckBox()
        Me.Frame1 = New VBLibrary.VB6Frame()
        Me.cbSituacao = New VBLibrary.VB6ComboBox()
        Me.Label9 = New VBLibrary.VB6Label()
        Me.fraIntervaloDatas_001 = New VBLibrary.VB6Frame()
        Me.mskDataFim_001 = New VBLibrary.VB6MaskEdBox()
        Me.mskDataIni_001 = New VBLibrary.VB6MaskEdBox()
        Me.lblDataIni_001 = New VBLibrary.VB6Label()
        Me.lblDataFim_001 = New VBLibrary.VB6Label()
        Me.Picture1 = New VBLibrary.VB6PictureBox()
        Me.lblTitulo = New VBLibrary.VB6Label()
        Me.Label96 = New VBLibrary.VB6Label()
        Me.fraIntervaloDatas_000 = New VBLibrary.VB6Frame()
        Me.mskDataFim_000 = New VBLibrary.VB6MaskEdBox()
        Me.mskDataIni_000 = New VBLibrary.VB6MaskEdBox()
        Me.lblDataFim_000 = New VBLibrary.VB6Label()
        Me.lblDataIni_000 = New VBLibrary.VB6Label()
        Me.SSTab1 = New VBLibrary.VB6SSTab()
        Me.SSTab1_TabPage0 = New System.Windows.Forms.TabPage()
        Me.lblDados_000 = New VBLibrary.VB6Label()
        Me.lstDados_000 = New VBLibrary.VB6CheckedListBox()
        Me.cmdTodDes_000 = New VBLibrary.VB6CommandButton()
        Me.cmdTodSel_000 = New VBLibrary.VB6CommandButton()
        Me.SSTab1_TabPage1 = New System.Windows.Forms.TabPage()
        Me.lblDados_001 = New VBLibrary.VB6Label()
        Me.lstDados_001 = New VBLibrary.VB6CheckedListBox()
        Me.cmdTodSel_001 = New VBLibrary.VB6CommandButton()
        Me.cmdTodDes_001 = New VBLibrary.VB6CommandButton()
        Me.SSTab1_TabPage2 = New System.Windows.Forms.TabPage()
        Me.lblDados_002 = New VBLibrary.VB6Label()
        Me.lstDados_002 = New VBLibrary.VB6CheckedListBox()
        Me.cmdTodSel_002 = New VBLibrary.VB6CommandButton()
        Me.cmdTodDes_002 = New VBLibrary.VB6CommandButton()
        Me.SSTab1_TabPage3 = New System.Windows.Forms.TabPage()
        Me.lblDados_003 = New VBLibrary.VB6Label()
        Me.lstDados_003 = New VBLibrary.VB6CheckedListBox()
        Me.cmdTodSel_003 = New VBLibrary.VB6CommandButton()
        Me.cmdTodDes_003 = New VBLibrary.VB6CommandButton()
        Me.SSTab1_TabPage4 = New System.Windows.Forms.TabPage()
        Me.lblDados_004 = New VBLibrary.VB6Label()
        Me.cmdTodDes_004 = New VBLibrary.VB6CommandButton()
        Me.cmdTodSel_004 = New VBLibrary.VB6CommandButton()
        Me.lstDados_004 = New VBLibrary.VB6CheckedListBox()
        Me.SSTab1_TabPage5 = New System.Windows.Forms.TabPage()
        Me.lblDados_005 = New VBLibrary.VB6Label()
        Me.lstDados_005 = New VBLibrary.VB6CheckedListBox()
        Me.cmdTodSel_005 = New VBLibrary.VB6CommandButton()
        Me.cmdTodDes_005 = New VBLibrary.VB6CommandButton()
        Me.SSTab1_TabPage6 = New System.Windows.Forms.TabPage()
        Me.lblDados_006 = New VBLibrary.VB6Label()
        Me.lstDados_006 = New VBLibrary.VB6CheckedListBox()
        Me.cmdTodDes_006 = New VBLibrary.VB6CommandButton()
        Me.cmdTodSel_006 = New VBLibrary.VB6CommandButton()
        Me.SSTab1_TabPage7 = New System.Windows.Forms.TabPage()
        Me.lblDados_008 = New VBLibrary.VB6Label()
        Me.lstDados_007 = New VBLibrary.VB6CheckedListBox()
        Me.cmdTodDes_007 = New VBLibrary.VB6CommandButton()
        Me.cmdTodSel_007 = New VBLibrary.VB6CommandButton()
        Me.SSTab1_TabPage8 = New System.Windows.Forms.TabPage()
        Me.lblDados_007 = New VBLibrary.VB6Label()
        Me.lstDados_008 = New VBLibrary.VB6CheckedListBox()
        Me.cmdTodSel_008 = New VBLibrary.VB6CommandButton()
        Me.cmdTodDes_008 = New VBLibrary.VB6CommandButton()
        Me.SSTab1_TabPage9 = New System.Windows.Forms.TabPage()
        Me.lblDados_009 = New VBLibrary.VB6Label()
        Me.lstDados_009 = New VBLibrary.VB6CheckedListBox()
        Me.cmdTodDes_009 = New VBLibrary.VB6CommandButton()
        Me.cmdTodSel_009 = New VBLibrary.VB6CommandButton()
        Me.SSTab1_TabPage10 = New System.Windows.Forms.TabPage()
        Me.cmdTodSel_010 = New VBLibrary.VB6CommandButton()
        Me.cmdTodDes_010 = New VBLibrary.VB6CommandButton()
        Me.lstDados_010 = New VBLibrary.VB6CheckedListBox()
        Me.lblDados_010 = New VBLibrary.VB6Label()
        Me.SSTab1_TabPage11 = New System.Windows.Forms.TabPage()
        Me.CRTBAR1 = New CRToolBar80.CRTBAR()
        Me.fraOpcaoGeracaoRel.SuspendLayout()
        Me.fraIntervaloDatas_003.SuspendLayout()
        Me.fraIntervaloDatas_002.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.fraOpcaoQuebra.SuspendLayout()
        Me.frPreAdm.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.fraIntervaloDatas_001.SuspendLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Picture1.SuspendLayout()
        Me.fraIntervaloDatas_000.SuspendLayout()
        CType(Me.SSTab1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SSTab1.SuspendLayout()
        Me.SSTab1_TabPage0.SuspendLayout()
        Me.SSTab1_TabPage1.SuspendLayout()
        Me.SSTab1_TabPage2.SuspendLayout()
        Me.SSTab1_TabPage3.SuspendLayout()
        Me.SSTab1_TabPage4.SuspendLayout()
        Me.SSTab1_TabPage5.SuspendLayout()
        Me.SSTab1_TabPage6.SuspendLayout()
        Me.SSTab1_TabPage7.SuspendLayout()
        Me.SSTab1_TabPage8.SuspendLayout()
        Me.SSTab1_TabPage9.SuspendLayout()
        Me.SSTab1_TabPage10.SuspendLayout()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        'fraOpcaoGeracaoRel
        '
        Me.fraOpcaoGeracaoRel.BackColor = System.Drawing.SystemColors.Control
        Me.fraOpcaoGeracaoRel.Controls.Add(Me.chkOpcaoRel_001)
        Me.fraOpcaoGeracaoRel.Controls.Add(Me.chkOpcaoRel_002)
        Me.fraOpcaoGeracaoRel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraOpcaoGeracaoRel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraOpcaoGeracaoRel.Location = New System.Drawing.Point(304, 500)
        Me.fraOpcaoGeracaoRel.Name = "fraOpcaoGeracaoRel"
        Me.fraOpcaoGeracaoRel.Size = New System.Drawing.Size(141, 76)
        Me.fraOpcaoGeracaoRel.TabIndex = 86
        Me.fraOpcaoGeracaoRel.TabStop = False
        Me.fraOpcaoGeracaoRel.Text = "Opções do Relatório"
        '
        'chkOpcaoRel_001
        '
        Me.chkOpcaoRel_001.BackColor = System.Drawing.SystemColors.Control
        Me.chkOpcaoRel_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOpcaoRel_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkOpcaoRel_001.Location = New System.Drawing.Point(6, 24)
        Me.chkOpcaoRel_001.Name = "chkOpcaoRel_001"
        Me.chkOpcaoRel_001.Size = New System.Drawing.Size(131, 17)
        Me.chkOpcaoRel_001.TabIndex = 88
        Me.chkOpcaoRel_001.Text = "Exporta para Arquivo"
        Me.chkOpcaoRel_001.UseVisualStyleBackColor = False
        '
        'chkOpcaoRel_002
        '
        Me.chkOpcaoRel_002.BackColor = System.Drawing.SystemColors.Control
        Me.chkOpcaoRel_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOpcaoRel_002.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkOpcaoRel_002.Location = New System.Drawing.Point(6, 48)
        Me.chkOpcaoRel_002.Name = "chkOpcaoRel_002"
        Me.chkOpcaoRel_002.Size = New System.Drawing.Size(131, 17)
        Me.chkOpcaoRel_002.TabIndex = 87
        Me.chkOpcaoRel_002.Text = "Ordem por Matrícula"
        Me.ToolTip1.SetToolTip(Me.chkOpcaoRel_002, "Padrão Ordem Alfabética")
        Me.chkOpcaoRel_002.UseVisualStyleBackColor = False
        '
        'fraIntervaloDatas_003
        '
        Me.fraIntervaloDatas_003.BackColor = System.Drawing.SystemColors.Control
        Me.fraIntervaloDatas_003.Controls.Add(Me.mskDataFim_003)
        Me.fraIntervaloDatas_003.Controls.Add(Me.mskDataIni_003)
        Me.fraIntervaloDatas_003.Controls.Add(Me.lblDataIni_003)
        Me.fraIntervaloDatas_003.Controls.Add(Me.lblDataFim_003)
        Me.fraIntervaloDatas_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraIntervaloDatas_003.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraIntervaloDatas_003.Location = New System.Drawing.Point(452, 528)
        Me.fraIntervaloDatas_003.Name = "fraIntervaloDatas_003"
        Me.fraIntervaloDatas_003.Size = New System.Drawing.Size(251, 48)
        Me.fraIntervaloDatas_003.TabIndex = 81
        Me.fraIntervaloDatas_003.TabStop = False
        Me.fraIntervaloDatas_003.Text = "Intervalo de Data de Admissão"
        '
        'mskDataFim_003
        '
        Me.mskDataFim_003.AllowPromptAsInput = False
        Me.mskDataFim_003.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.mskDataFim_003.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.mskDataFim_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mskDataFim_003.HidePromptOnLeave = True
        Me.mskDataFim_003.Location = New System.Drawing.Point(164, 20)
        Me.mskDataFim_003.Mask = "##/##/####"
        Me.mskDataFim_003.Name = "mskDataFim_003"
        Me.mskDataFim_003.ResetOnPrompt = False
        Me.mskDataFim_003.ResetOnSpace = False
        Me.mskDataFim_003.Size = New System.Drawing.Size(75, 20)
        Me.mskDataFim_003.TabIndex = 82
        Me.mskDataFim_003.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'mskDataIni_003
        '
        Me.mskDataIni_003.AllowPromptAsInput = False
        Me.mskDataIni_003.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.mskDataIni_003.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.mskDataIni_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mskDataIni_003.HidePromptOnLeave = True
        Me.mskDataIni_003.Location = New System.Drawing.Point(44, 20)
        Me.mskDataIni_003.Mask = "##/##/####"
        Me.mskDataIni_003.Name = "mskDataIni_003"
        Me.mskDataIni_003.ResetOnPrompt = False
        Me.mskDataIni_003.ResetOnSpace = False
        Me.mskDataIni_003.Size = New System.Drawing.Size(75, 20)
        Me.mskDataIni_003.TabIndex = 83
        Me.mskDataIni_003.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'lblDataIni_003
        '
        Me.lblDataIni_003.AutoSize = True
        Me.lblDataIni_003.BackColor = System.Drawing.SystemColors.Control
        Me.lblDataIni_003.BackStyle = VBLibrary.VB6BackStyleConstants.VB6TransparentBackground
        Me.lblDataIni_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataIni_003.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDataIni_003.Location = New System.Drawing.Point(7, 23)
        Me.lblDataIni_003.Name = "lblDataIni_003"
        Me.lblDataIni_003.Size = New System.Drawing.Size(34, 13)
        Me.lblDataIni_003.TabIndex = 85
        Me.lblDataIni_003.Text = "Inicial"
        '
        'lblDataFim_003
        '
        Me.lblDataFim_003.AutoSize = True
        Me.lblDataFim_003.BackColor = System.Drawing.SystemColors.Control
        Me.lblDataFim_003.BackStyle = VBLibrary.VB6BackStyleConstants.VB6TransparentBackground
        Me.lblDataFim_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataFim_003.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDataFim_003.Location = New System.Drawing.Point(132, 23)
        Me.lblDataFim_003.Name = "lblDataFim_003"
        Me.lblDataFim_003.Size = New System.Drawing.Size(29, 13)
        Me.lblDataFim_003.TabIndex = 84
        Me.lblDataFim_003.Text = "Final"
        '
        'fraIntervaloDatas_002
        '
        Me.fraIntervaloDatas_002.BackColor = System.Drawing.SystemColors.Control
        Me.fraIntervaloDatas_002.Controls.Add(Me.mskDataFim_002)
        Me.fraIntervaloDatas_002.Controls.Add(Me.mskDataIni_002)
        Me.fraIntervaloDatas_002.Controls.Add(Me.lblDataFim_002)
        Me.fraIntervaloDatas_002.Controls.Add(Me.lblDataIni_002)
        Me.fraIntervaloDatas_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraIntervaloDatas_002.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraIntervaloDatas_002.Location = New System.Drawing.Point(452, 480)
        Me.fraIntervaloDatas_002.Name = "fraIntervaloDatas_002"
        Me.fraIntervaloDatas_002.Size = New System.Drawing.Size(251, 48)
        Me.fraIntervaloDatas_002.TabIndex = 76
        Me.fraIntervaloDatas_002.TabStop = False
        Me.fraIntervaloDatas_002.Text = "Intervalo de Data de Treinamento"
        '
        'mskDataFim_002
        '
        Me.mskDataFim_002.AllowPromptAsInput = False
        Me.mskDataFim_002.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.mskDataFim_002.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.mskDataFim_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mskDataFim_002.HidePromptOnLeave = True
        Me.mskDataFim_002.Location = New System.Drawing.Point(164, 20)
        Me.mskDataFim_002.Mask = "##/##/####"
        Me.mskDataFim_002.Name = "mskDataFim_002"
        Me.mskDataFim_002.ResetOnPrompt = False
        Me.mskDataFim_002.ResetOnSpace = False
        Me.mskDataFim_002.Size = New System.Drawing.Size(75, 20)
        Me.mskDataFim_002.TabIndex = 77
        Me.mskDataFim_002.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'mskDataIni_002
        '
        Me.mskDataIni_002.AllowPromptAsInput = False
        Me.mskDataIni_002.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.mskDataIni_002.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.mskDataIni_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mskDataIni_002.HidePromptOnLeave = True
        Me.mskDataIni_002.Location = New System.Drawing.Point(44, 20)
        Me.mskDataIni_002.Mask = "##/##/####"
        Me.mskDataIni_002.Name = "mskDataIni_002"
        Me.mskDataIni_002.ResetOnPrompt = False
        Me.mskDataIni_002.ResetOnSpace = False
        Me.mskDataIni_002.Size = New System.Drawing.Size(75, 20)
        Me.mskDataIni_002.TabIndex = 78
        Me.mskDataIni_002.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'lblDataFim_002
        '
        Me.lblDataFim_002.AutoSize = True
        Me.lblDataFim_002.BackColor = System.Drawing.SystemColors.Control
        Me.lblDataFim_002.BackStyle = VBLibrary.VB6BackStyleConstants.VB6TransparentBackground
        Me.lblDataFim_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataFim_002.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDataFim_002.Location = New System.Drawing.Point(132, 23)
        Me.lblDataFim_002.Name = "lblDataFim_002"
        Me.lblDataFim_002.Size = New System.Drawing.Size(29, 13)
        Me.lblDataFim_002.TabIndex = 80
        Me.lblDataFim_002.Text = "Final"
        '
        'lblDataIni_002
        '
        Me.lblDataIni_002.AutoSize = True
        Me.lblDataIni_002.BackColor = System.Drawing.SystemColors.Control
        Me.lblDataIni_002.BackStyle = VBLibrary.VB6BackStyleConstants.VB6TransparentBackground
        Me.lblDataIni_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataIni_002.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDataIni_002.Location = New System.Drawing.Point(7, 23)
        Me.lblDataIni_002.Name = "lblDataIni_002"
        Me.lblDataIni_002.Size = New System.Drawing.Size(34, 13)
        Me.lblDataIni_002.TabIndex = 79
        Me.lblDataIni_002.Text = "Inicial"
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.optRel_001)
        Me.Frame2.Controls.Add(Me.optRel_000)
        Me.Frame2.Controls.Add(Me.optRel_003)
        Me.Frame2.Controls.Add(Me.optRel_002)
        Me.Frame2.Controls.Add(Me.optRel_004)
        Me.Frame2.Controls.Add(Me.optRel_005)
        Me.Frame2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(8, 380)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(289, 141)
        Me.Frame2.TabIndex = 69
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Relatórios"
        '
        'optRel_001
        '
        Me.optRel_001.BackColor = System.Drawing.SystemColors.Control
        Me.optRel_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRel_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optRel_001.Location = New System.Drawing.Point(8, 38)
        Me.optRel_001.Name = "optRel_001"
        Me.optRel_001.Size = New System.Drawing.Size(178, 17)
        Me.optRel_001.TabIndex = 75
        Me.optRel_001.TabStop = True
        Me.optRel_001.Text = "Proc. Seletivos (Vagas)"
        Me.optRel_001.UseVisualStyleBackColor = False
        '
        'optRel_000
        '
        Me.optRel_000.BackColor = System.Drawing.SystemColors.Control
        Me.optRel_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRel_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optRel_000.Location = New System.Drawing.Point(8, 18)
        Me.optRel_000.Name = "optRel_000"
        Me.optRel_000.Size = New System.Drawing.Size(198, 17)
        Me.optRel_000.TabIndex = 74
        Me.optRel_000.TabStop = True
        Me.optRel_000.Text = "Candidatos Recrutados"
        Me.optRel_000.UseVisualStyleBackColor = False
        '
        'optRel_003
        '
        Me.optRel_003.BackColor = System.Drawing.SystemColors.Control
        Me.optRel_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRel_003.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optRel_003.Location = New System.Drawing.Point(8, 78)
        Me.optRel_003.Name = "optRel_003"
        Me.optRel_003.Size = New System.Drawing.Size(202, 17)
        Me.optRel_003.TabIndex = 73
        Me.optRel_003.TabStop = True
        Me.optRel_003.Text = "Solicitação de Treinamentos"
        Me.optRel_003.UseVisualStyleBackColor = False
        '
        'optRel_002
        '
        Me.optRel_002.BackColor = System.Drawing.SystemColors.Control
        Me.optRel_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRel_002.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optRel_002.Location = New System.Drawing.Point(8, 58)
        Me.optRel_002.Name = "optRel_002"
        Me.optRel_002.Size = New System.Drawing.Size(210, 17)
        Me.optRel_002.TabIndex = 72
        Me.optRel_002.TabStop = True
        Me.optRel_002.Text = "Candidatos Reprovados"
        Me.optRel_002.UseVisualStyleBackColor = False
        '
        'optRel_004
        '
        Me.optRel_004.BackColor = System.Drawing.SystemColors.Control
        Me.optRel_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRel_004.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optRel_004.Location = New System.Drawing.Point(8, 98)
        Me.optRel_004.Name = "optRel_004"
        Me.optRel_004.Size = New System.Drawing.Size(232, 17)
        Me.optRel_004.TabIndex = 71
        Me.optRel_004.TabStop = True
        Me.optRel_004.Text = "Solic.Treinamento Solda Elétrica"
        Me.optRel_004.UseVisualStyleBackColor = False
        '
        'optRel_005
        '
        Me.optRel_005.BackColor = System.Drawing.SystemColors.Control
        Me.optRel_005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRel_005.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optRel_005.Location = New System.Drawing.Point(8, 118)
        Me.optRel_005.Name = "optRel_005"
        Me.optRel_005.Size = New System.Drawing.Size(236, 17)
        Me.optRel_005.TabIndex = 70
        Me.optRel_005.TabStop = True
        Me.optRel_005.Text = "Planilha Candidatos/Colaboradores"
        Me.optRel_005.UseVisualStyleBackColor = False
        '
        'fraOpcaoQuebra
        '
        Me.fraOpcaoQuebra.BackColor = System.Drawing.SystemColors.Control
        Me.fraOpcaoQuebra.Controls.Add(Me.optQuebra_002)
        Me.fraOpcaoQuebra.Controls.Add(Me.optQuebra_000)
        Me.fraOpcaoQuebra.Controls.Add(Me.optQuebra_001)
        Me.fraOpcaoQuebra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraOpcaoQuebra.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraOpcaoQuebra.Location = New System.Drawing.Point(304, 380)
        Me.fraOpcaoQuebra.Name = "fraOpcaoQuebra"
        Me.fraOpcaoQuebra.Size = New System.Drawing.Size(143, 107)
        Me.fraOpcaoQuebra.TabIndex = 65
        Me.fraOpcaoQuebra.TabStop = False
        Me.fraOpcaoQuebra.Text = "Opções de Quebra"
        '
        'optQuebra_002
        '
        Me.optQuebra_002.BackColor = System.Drawing.SystemColors.Control
        Me.optQuebra_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optQuebra_002.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optQuebra_002.Location = New System.Drawing.Point(8, 72)
        Me.optQuebra_002.Name = "optQuebra_002"
        Me.optQuebra_002.Size = New System.Drawing.Size(98, 17)
        Me.optQuebra_002.TabIndex = 68
        Me.optQuebra_002.TabStop = True
        Me.optQuebra_002.Text = "Lotação"
        Me.optQuebra_002.UseVisualStyleBackColor = False
        '
        'optQuebra_000
        '
        Me.optQuebra_000.BackColor = System.Drawing.SystemColors.Control
        Me.optQuebra_000.Checked = True
        Me.optQuebra_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optQuebra_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optQuebra_000.Location = New System.Drawing.Point(8, 24)
        Me.optQuebra_000.Name = "optQuebra_000"
        Me.optQuebra_000.Size = New System.Drawing.Size(98, 17)
        Me.optQuebra_000.TabIndex = 67
        Me.optQuebra_000.TabStop = True
        Me.optQuebra_000.Text = "Empresa"
        Me.optQuebra_000.UseVisualStyleBackColor = False
        '
        'optQuebra_001
        '
        Me.optQuebra_001.BackColor = System.Drawing.SystemColors.Control
        Me.optQuebra_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optQuebra_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optQuebra_001.Location = New System.Drawing.Point(8, 48)
        Me.optQuebra_001.Name = "optQuebra_001"
        Me.optQuebra_001.Size = New System.Drawing.Size(98, 17)
        Me.optQuebra_001.TabIndex = 66
        Me.optQuebra_001.TabStop = True
        Me.optQuebra_001.Text = "Filial"
        Me.optQuebra_001.UseVisualStyleBackColor = False
        '
        'frPreAdm
        '
        Me.frPreAdm.BackColor = System.Drawing.SystemColors.Control
        Me.frPreAdm.Controls.Add(Me.chkCandPreAdm)
        Me.frPreAdm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frPreAdm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frPreAdm.Location = New System.Drawing.Point(8, 527)
        Me.frPreAdm.Name = "frPreAdm"
        Me.frPreAdm.Size = New System.Drawing.Size(289, 49)
        Me.frPreAdm.TabIndex = 55
        Me.frPreAdm.TabStop = False
        Me.frPreAdm.Text = "Candidatos Pré-Admitidos"
        '
        'chkCandPreAdm
        '
        Me.chkCandPreAdm.BackColor = System.Drawing.SystemColors.Control
        Me.chkCandPreAdm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCandPreAdm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkCandPreAdm.Location = New System.Drawing.Point(12, 20)
        Me.chkCandPreAdm.Name = "chkCandPreAdm"
        Me.chkCandPreAdm.Size = New System.Drawing.Size(273, 21)
        Me.chkCandPreAdm.TabIndex = 56
        Me.chkCandPreAdm.Text = "Somente Candidatos Pré_Admitidos"
        Me.chkCandPreAdm.UseVisualStyleBackColor = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.cbSituacao)
        Me.Frame1.Controls.Add(Me.Label9)
        Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(4, 92)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(285, 49)
        Me.Frame1.TabIndex = 47
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Selecione a Situação dos Processos Seletivos "
        '
        'cbSituacao
        '
        Me.cbSituacao.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSituacao.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbSituacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSituacao.Location = New System.Drawing.Point(64, 20)
        Me.cbSituacao.Name = "cbSituacao"
        Me.cbSituacao.Size = New System.Drawing.Size(189, 21)
        Me.cbSituacao.Style = VBLibrary.VBRUN.ComboBoxConstants.vbComboDropdownList
        Me.cbSituacao.TabIndex = 48
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.BackStyle = VBLibrary.VB6BackStyleConstants.VB6TransparentBackground
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(12, 23)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(49, 13)
        Me.Label9.TabIndex = 49
        Me.Label9.Text = "Situação"
        '
        'fraIntervaloDatas_001
        '
        Me.fraIntervaloDatas_001.BackColor = System.Drawing.SystemColors.Control
        Me.fraIntervaloDatas_001.Controls.Add(Me.mskDataFim_001)
        Me.fraIntervaloDatas_001.Controls.Add(Me.mskDataIni_001)
        Me.fraIntervaloDatas_001.Controls.Add(Me.lblDataIni_001)
        Me.fraIntervaloDatas_001.Controls.Add(Me.lblDataFim_001)
        Me.fraIntervaloDatas_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraIntervaloDatas_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraIntervaloDatas_001.Location = New System.Drawing.Point(452, 432)
        Me.fraIntervaloDatas_001.Name = "fraIntervaloDatas_001"
        Me.fraIntervaloDatas_001.Size = New System.Drawing.Size(251, 48)
        Me.fraIntervaloDatas_001.TabIndex = 42
        Me.fraIntervaloDatas_001.TabStop = False
        Me.fraIntervaloDatas_001.Text = "Intervalo de Data de Recrutamento"
        '
        'mskDataFim_001
        '
        Me.mskDataFim_001.AllowPromptAsInput = False
        Me.mskDataFim_001.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.mskDataFim_001.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.mskDataFim_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mskDataFim_001.HidePromptOnLeave = True
        Me.mskDataFim_001.Location = New System.Drawing.Point(164, 20)
        Me.mskDataFim_001.Mask = "##/##/####"
        Me.mskDataFim_001.Name = "mskDataFim_001"
        Me.mskDataFim_001.ResetOnPrompt = False
        Me.mskDataFim_001.ResetOnSpace = False
        Me.mskDataFim_001.Size = New System.Drawing.Size(75, 20)
        Me.mskDataFim_001.TabIndex = 43
        Me.mskDataFim_001.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'mskDataIni_001
        '
        Me.mskDataIni_001.AllowPromptAsInput = False
        Me.mskDataIni_001.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.mskDataIni_001.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.mskDataIni_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mskDataIni_001.HidePromptOnLeave = True
        Me.mskDataIni_001.Location = New System.Drawing.Point(44, 20)
        Me.mskDataIni_001.Mask = "##/##/####"
        Me.mskDataIni_001.Name = "mskDataIni_001"
        Me.mskDataIni_001.ResetOnPrompt = False
        Me.mskDataIni_001.ResetOnSpace = False
        Me.mskDataIni_001.Size = New System.Drawing.Size(75, 20)
        Me.mskDataIni_001.TabIndex = 44
        Me.mskDataIni_001.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'lblDataIni_001
        '
        Me.lblDataIni_001.AutoSize = True
        Me.lblDataIni_001.BackColor = System.Drawing.SystemColors.Control
        Me.lblDataIni_001.BackStyle = VBLibrary.VB6BackStyleConstants.VB6TransparentBackground
        Me.lblDataIni_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataIni_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDataIni_001.Location = New System.Drawing.Point(7, 23)
        Me.lblDataIni_001.Name = "lblDataIni_001"
        Me.lblDataIni_001.Size = New System.Drawing.Size(34, 13)
        Me.lblDataIni_001.TabIndex = 46
        Me.lblDataIni_001.Text = "Inicial"
        '
        'lblDataFim_001
        '
        Me.lblDataFim_001.AutoSize = True
        Me.lblDataFim_001.BackColor = System.Drawing.SystemColors.Control
        Me.lblDataFim_001.BackStyle = VBLibrary.VB6BackStyleConstants.VB6TransparentBackground
        Me.lblDataFim_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataFim_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDataFim_001.Location = New System.Drawing.Point(132, 23)
        Me.lblDataFim_001.Name = "lblDataFim_001"
        Me.lblDataFim_001.Size = New System.Drawing.Size(29, 13)
        Me.lblDataFim_001.TabIndex = 45
        Me.lblDataFim_001.Text = "Final"
        '
        'Picture1
        '
        Me.Picture1.AutoSize = True
        Me.Picture1.BackColor = System.Drawing.SystemColors.Window
        Me.Picture1.BorderStyle = VBLibrary.VB6BorderStyleConstants.VB6FixedSingle
        Me.Picture1.Controls.Add(Me.lblTitulo)
        Me.Picture1.Controls.Add(Me.Label96)
        Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(0, 0)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(709, 49)
        Me.Picture1.TabIndex = 32
        '
        'lblTitulo
        '
        Me.lblTitulo.AutoSize = True
        Me.lblTitulo.BackColor = System.Drawing.SystemColors.Control
        Me.lblTitulo.BackStyle = VBLibrary.VB6BackStyleConstants.VB6TransparentBackground
        Me.lblTitulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitulo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTitulo.Location = New System.Drawing.Point(8, 4)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(64, 13)
        Me.lblTitulo.TabIndex = 34
        Me.lblTitulo.Text = "Impressão"
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.BackColor = System.Drawing.SystemColors.Control
        Me.Label96.BackStyle = VBLibrary.VB6BackStyleConstants.VB6TransparentBackground
        Me.Label96.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label96.Location = New System.Drawing.Point(28, 24)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(339, 13)
        Me.Label96.TabIndex = 33
        Me.Label96.Text = "Rotina de emissão dos candidados vinculados a  Processos Seletivos."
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
        Me.fraIntervaloDatas_000.Location = New System.Drawing.Point(452, 380)
        Me.fraIntervaloDatas_000.Name = "fraIntervaloDatas_000"
        Me.fraIntervaloDatas_000.Size = New System.Drawing.Size(251, 52)
        Me.fraIntervaloDatas_000.TabIndex = 0
        Me.fraIntervaloDatas_000.TabStop = False
        Me.fraIntervaloDatas_000.Text = "Intervalo de Abertura de Processo (Vaga)"
        '
        'mskDataFim_000
        '
        Me.mskDataFim_000.AllowPromptAsInput = False
        Me.mskDataFim_000.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.mskDataFim_000.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.mskDataFim_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mskDataFim_000.HidePromptOnLeave = True
        Me.mskDataFim_000.Location = New System.Drawing.Point(164, 20)
        Me.mskDataFim_000.Mask = "##/##/####"
        Me.mskDataFim_000.Name = "mskDataFim_000"
        Me.mskDataFim_000.ResetOnPrompt = False
        Me.mskDataFim_000.ResetOnSpace = False
        Me.mskDataFim_000.Size = New System.Drawing.Size(75, 20)
        Me.mskDataFim_000.TabIndex = 38
        Me.mskDataFim_000.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'mskDataIni_000
        '
        Me.mskDataIni_000.AllowPromptAsInput = False
        Me.mskDataIni_000.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.mskDataIni_000.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.mskDataIni_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mskDataIni_000.HidePromptOnLeave = True
        Me.mskDataIni_000.Location = New System.Drawing.Point(44, 20)
        Me.mskDataIni_000.Mask = "##/##/####"
        Me.mskDataIni_000.Name = "mskDataIni_000"
        Me.mskDataIni_000.ResetOnPrompt = False
        Me.mskDataIni_000.ResetOnSpace = False
        Me.mskDataIni_000.Size = New System.Drawing.Size(75, 20)
        Me.mskDataIni_000.TabIndex = 37
        Me.mskDataIni_000.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'lblDataFim_000
        '
        Me.lblDataFim_000.AutoSize = True
        Me.lblDataFim_000.BackColor = System.Drawing.SystemColors.Control
        Me.lblDataFim_000.BackStyle = VBLibrary.VB6BackStyleConstants.VB6TransparentBackground
        Me.lblDataFim_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataFim_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDataFim_000.Location = New System.Drawing.Point(132, 23)
        Me.lblDataFim_000.Name = "lblDataFim_000"
        Me.lblDataFim_000.Size = New System.Drawing.Size(29, 13)
        Me.lblDataFim_000.TabIndex = 36
        Me.lblDataFim_000.Text = "Final"
        '
        'lblDataIni_000
        '
        Me.lblDataIni_000.AutoSize = True
        Me.lblDataIni_000.BackColor = System.Drawing.SystemColors.Control
        Me.lblDataIni_000.BackStyle = VBLibrary.VB6BackStyleConstants.VB6TransparentBackground
        Me.lblDataIni_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataIni_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDataIni_000.Location = New System.Drawing.Point(7, 23)
        Me.lblDataIni_000.Name = "lblDataIni_000"
        Me.lblDataIni_000.Size = New System.Drawing.Size(34, 13)
        Me.lblDataIni_000.TabIndex = 15
        Me.lblDataIni_000.Text = "Inicial"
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
        Me.SSTab1.Controls.Add(Me.SSTab1_TabPage11)
        Me.SSTab1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1.ItemSize = New System.Drawing.Size(62, 20)
        Me.SSTab1.Location = New System.Drawing.Point(8, 147)
        Me.SSTab1.Multiline = True
        Me.SSTab1.Name = "SSTab1"
        Me.SSTab1.SelectedIndex = 0
        Me.SSTab1.ShowToolTips = True
        Me.SSTab1.Size = New System.Drawing.Size(693, 230)
        Me.SSTab1.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.SSTab1.Tab = 10
        Me.SSTab1.TabCaptionAlignment = System.Drawing.StringAlignment.Center
        Me.SSTab1.TabIndex = 1
        Me.SSTab1.TabMaxWidth = 0.0!
        '
        'SSTab1_TabPage0
        '
        Me.SSTab1_TabPage0.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage0.Controls.Add(Me.lblDados_000)
        Me.SSTab1_TabPage0.Controls.Add(Me.lstDados_000)
        Me.SSTab1_TabPage0.Controls.Add(Me.cmdTodDes_000)
        Me.SSTab1_TabPage0.Controls.Add(Me.cmdTodSel_000)
        Me.SSTab1_TabPage0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage0.Location = New System.Drawing.Point(4, 44)
        Me.SSTab1_TabPage0.Name = "SSTab1_TabPage0"
        Me.SSTab1_TabPage0.Size = New System.Drawing.Size(685, 182)
        Me.SSTab1_TabPage0.TabIndex = 0
        Me.SSTab1_TabPage0.Text = "Empresa"
        '
        'lblDados_000
        '
        Me.lblDados_000.AutoSize = True
        Me.lblDados_000.BackColor = System.Drawing.SystemColors.Control
        Me.lblDados_000.BackStyle = VBLibrary.VB6BackStyleConstants.VB6TransparentBackground
        Me.lblDados_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDados_000.ForeColor = System.Drawing.Color.Blue
        Me.lblDados_000.Location = New System.Drawing.Point(5, 3)
        Me.lblDados_000.Name = "lblDados_000"
        Me.lblDados_000.Size = New System.Drawing.Size(123, 13)
        Me.lblDados_000.TabIndex = 13
        Me.lblDados_000.Text = "Empresa - Denominação"
        '
        'lstDados_000
        '
        Me.lstDados_000.CheckOnClick = True
        Me.lstDados_000.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstDados_000.Location = New System.Drawing.Point(8, 21)
        Me.lstDados_000.Name = "lstDados_000"
        Me.lstDados_000.Size = New System.Drawing.Size(561, 148)
        Me.lstDados_000.TabIndex = 10
        '
        'cmdTodDes_000
        '
        Me.cmdTodDes_000.BackColor = System.Drawing.SystemColors.Control
        Me.cmdTodDes_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTodDes_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdTodDes_000.Location = New System.Drawing.Point(576, 128)
        Me.cmdTodDes_000.Name = "cmdTodDes_000"
        Me.cmdTodDes_000.Size = New System.Drawing.Size(100, 21)
        Me.cmdTodDes_000.TabIndex = 3
        Me.cmdTodDes_000.Text = "&Desmarca Todos"
        Me.cmdTodDes_000.UseVisualStyleBackColor = False
        '
        'cmdTodSel_000
        '
        Me.cmdTodSel_000.BackColor = System.Drawing.SystemColors.Control
        Me.cmdTodSel_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTodSel_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdTodSel_000.Location = New System.Drawing.Point(576, 152)
        Me.cmdTodSel_000.Name = "cmdTodSel_000"
        Me.cmdTodSel_000.Size = New System.Drawing.Size(100, 21)
        Me.cmdTodSel_000.TabIndex = 2
        Me.cmdTodSel_000.Text = "&Seleciona Todos"
        Me.cmdTodSel_000.UseVisualStyleBackColor = False
        '
        'SSTab1_TabPage1
        '
        Me.SSTab1_TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage1.Controls.Add(Me.lblDados_001)
        Me.SSTab1_TabPage1.Controls.Add(Me.lstDados_001)
        Me.SSTab1_TabPage1.Controls.Add(Me.cmdTodSel_001)
        Me.SSTab1_TabPage1.Controls.Add(Me.cmdTodDes_001)
        Me.SSTab1_TabPage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage1.Location = New System.Drawing.Point(4, 44)
        Me.SSTab1_TabPage1.Name = "SSTab1_TabPage1"
        Me.SSTab1_TabPage1.Size = New System.Drawing.Size(685, 182)
        Me.SSTab1_TabPage1.TabIndex = 1
        Me.SSTab1_TabPage1.Text = "Filial"
        '
        'lblDados_001
        '
        Me.lblDados_001.AutoSize = True
        Me.lblDados_001.BackColor = System.Drawing.SystemColors.Control
        Me.lblDados_001.BackStyle = VBLibrary.VB6BackStyleConstants.VB6TransparentBackground
        Me.lblDados_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDados_001.ForeColor = System.Drawing.Color.Blue
        Me.lblDados_001.Location = New System.Drawing.Point(5, 3)
        Me.lblDados_001.Name = "lblDados_001"
        Me.lblDados_001.Size = New System.Drawing.Size(152, 13)
        Me.lblDados_001.TabIndex = 12
        Me.lblDados_001.Text = "Empresa - Filial - Denominação"
        '
        'lstDados_001
        '
        Me.lstDados_001.CheckOnClick = True
        Me.lstDados_001.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstDados_001.Location = New System.Drawing.Point(8, 21)
        Me.lstDados_001.Name = "lstDados_001"
        Me.lstDados_001.Size = New System.Drawing.Size(561, 148)
        Me.lstDados_001.TabIndex = 8
        '
        'cmdTodSel_001
        '
        Me.cmdTodSel_001.BackColor = System.Drawing.SystemColors.Control
        Me.cmdTodSel_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTodSel_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdTodSel_001.Location = New System.Drawing.Point(576, 152)
        Me.cmdTodSel_001.Name = "cmdTodSel_001"
        Me.cmdTodSel_001.Size = New System.Drawing.Size(100, 21)
        Me.cmdTodSel_001.TabIndex = 4
        Me.cmdTodSel_001.Text = "&Seleciona Todos"
        Me.cmdTodSel_001.UseVisualStyleBackColor = False
        '
        'cmdTodDes_001
        '
        Me.cmdTodDes_001.BackColor = System.Drawing.SystemColors.Control
        Me.cmdTodDes_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTodDes_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdTodDes_001.Location = New System.Drawing.Point(576, 128)
        Me.cmdTodDes_001.Name = "cmdTodDes_001"
        Me.cmdTodDes_001.Size = New System.Drawing.Size(100, 21)
        Me.cmdTodDes_001.TabIndex = 5
        Me.cmdTodDes_001.Text = "&Desmarca Todos"
        Me.cmdTodDes_001.UseVisualStyleBackColor = False
        '
        'SSTab1_TabPage2
        '
        Me.SSTab1_TabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage2.Controls.Add(Me.lblDados_002)
        Me.SSTab1_TabPage2.Controls.Add(Me.lstDados_002)
        Me.SSTab1_TabPage2.Controls.Add(Me.cmdTodSel_002)
        Me.SSTab1_TabPage2.Controls.Add(Me.cmdTodDes_002)
        Me.SSTab1_TabPage2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage2.Location = New System.Drawing.Point(4, 44)
        Me.SSTab1_TabPage2.Name = "SSTab1_TabPage2"
        Me.SSTab1_TabPage2.Size = New System.Drawing.Size(685, 182)
        Me.SSTab1_TabPage2.TabIndex = 2
        Me.SSTab1_TabPage2.Text = "Lotação"
        '
        'lblDados_002
        '
        Me.lblDados_002.AutoSize = True
        Me.lblDados_002.BackColor = System.Drawing.SystemColors.Control
        Me.lblDados_002.BackStyle = VBLibrary.VB6BackStyleConstants.VB6TransparentBackground
        Me.lblDados_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDados_002.ForeColor = System.Drawing.Color.Blue
        Me.lblDados_002.Location = New System.Drawing.Point(5, 3)
        Me.lblDados_002.Name = "lblDados_002"
        Me.lblDados_002.Size = New System.Drawing.Size(121, 13)
        Me.lblDados_002.TabIndex = 14
        Me.lblDados_002.Text = "Lotação - Denominação"
        '
        'lstDados_002
        '
        Me.lstDados_002.CheckOnClick = True
        Me.lstDados_002.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstDados_002.Location = New System.Drawing.Point(8, 21)
        Me.lstDados_002.Name = "lstDados_002"
        Me.lstDados_002.Size = New System.Drawing.Size(561, 148)
        Me.lstDados_002.TabIndex = 9
        '
        'cmdTodSel_002
        '
        Me.cmdTodSel_002.BackColor = System.Drawing.SystemColors.Control
        Me.cmdTodSel_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTodSel_002.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdTodSel_002.Location = New System.Drawing.Point(576, 152)
        Me.cmdTodSel_002.Name = "cmdTodSel_002"
        Me.cmdTodSel_002.Size = New System.Drawing.Size(100, 21)
        Me.cmdTodSel_002.TabIndex = 6
        Me.cmdTodSel_002.Text = "&Seleciona Todos"
        Me.cmdTodSel_002.UseVisualStyleBackColor = False
        '
        'cmdTodDes_002
        '
        Me.cmdTodDes_002.BackColor = System.Drawing.SystemColors.Control
        Me.cmdTodDes_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTodDes_002.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdTodDes_002.Location = New System.Drawing.Point(576, 128)
        Me.cmdTodDes_002.Name = "cmdTodDes_002"
        Me.cmdTodDes_002.Size = New System.Drawing.Size(100, 21)
        Me.cmdTodDes_002.TabIndex = 7
        Me.cmdTodDes_002.Text = "&Desmarca Todos"
        Me.cmdTodDes_002.UseVisualStyleBackColor = False
        '
        'SSTab1_TabPage3
        '
        Me.SSTab1_TabPage3.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage3.Controls.Add(Me.lblDados_003)
        Me.SSTab1_TabPage3.Controls.Add(Me.lstDados_003)
        Me.SSTab1_TabPage3.Controls.Add(Me.cmdTodSel_003)
        Me.SSTab1_TabPage3.Controls.Add(Me.cmdTodDes_003)
        Me.SSTab1_TabPage3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage3.Location = New System.Drawing.Point(4, 44)
        Me.SSTab1_TabPage3.Name = "SSTab1_TabPage3"
        Me.SSTab1_TabPage3.Size = New System.Drawing.Size(685, 182)
        Me.SSTab1_TabPage3.TabIndex = 3
        Me.SSTab1_TabPage3.Text = "GPS"
        '
        'lblDados_003
        '
        Me.lblDados_003.AutoSize = True
        Me.lblDados_003.BackColor = System.Drawing.SystemColors.Control
        Me.lblDados_003.BackStyle = VBLibrary.VB6BackStyleConstants.VB6TransparentBackground
        Me.lblDados_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDados_003.ForeColor = System.Drawing.Color.Blue
        Me.lblDados_003.Location = New System.Drawing.Point(5, 3)
        Me.lblDados_003.Name = "lblDados_003"
        Me.lblDados_003.Size = New System.Drawing.Size(154, 13)
        Me.lblDados_003.TabIndex = 31
        Me.lblDados_003.Text = "Empresa - GPS - Denominação"
        '
        'lstDados_003
        '
        Me.lstDados_003.CheckOnClick = True
        Me.lstDados_003.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstDados_003.Location = New System.Drawing.Point(8, 21)
        Me.lstDados_003.Name = "lstDados_003"
        Me.lstDados_003.Size = New System.Drawing.Size(561, 148)
        Me.lstDados_003.TabIndex = 28
        '
        'cmdTodSel_003
        '
        Me.cmdTodSel_003.BackColor = System.Drawing.SystemColors.Control
        Me.cmdTodSel_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTodSel_003.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdTodSel_003.Location = New System.Drawing.Point(576, 152)
        Me.cmdTodSel_003.Name = "cmdTodSel_003"
        Me.cmdTodSel_003.Size = New System.Drawing.Size(100, 21)
        Me.cmdTodSel_003.TabIndex = 29
        Me.cmdTodSel_003.Text = "&Seleciona Todos"
        Me.cmdTodSel_003.UseVisualStyleBackColor = False
        '
        'cmdTodDes_003
        '
        Me.cmdTodDes_003.BackColor = System.Drawing.SystemColors.Control
        Me.cmdTodDes_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTodDes_003.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdTodDes_003.Location = New System.Drawing.Point(576, 128)
        Me.cmdTodDes_003.Name = "cmdTodDes_003"
        Me.cmdTodDes_003.Size = New System.Drawing.Size(100, 21)
        Me.cmdTodDes_003.TabIndex = 30
        Me.cmdTodDes_003.Text = "&Desmarca Todos"
        Me.cmdTodDes_003.UseVisualStyleBackColor = False
        '
        'SSTab1_TabPage4
        '
        Me.SSTab1_TabPage4.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage4.Controls.Add(Me.lblDados_004)
        Me.SSTab1_TabPage4.Controls.Add(Me.cmdTodDes_004)
        Me.SSTab1_TabPage4.Controls.Add(Me.cmdTodSel_004)
        Me.SSTab1_TabPage4.Controls.Add(Me.lstDados_004)
        Me.SSTab1_TabPage4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage4.Location = New System.Drawing.Point(4, 44)
        Me.SSTab1_TabPage4.Name = "SSTab1_TabPage4"
        Me.SSTab1_TabPage4.Size = New System.Drawing.Size(685, 182)
        Me.SSTab1_TabPage4.TabIndex = 4
        Me.SSTab1_TabPage4.Text = "Tipo Pessoa"
        '
        'lblDados_004
        '
        Me.lblDados_004.AutoSize = True
        Me.lblDados_004.BackColor = System.Drawing.SystemColors.Control
        Me.lblDados_004.BackStyle = VBLibrary.VB6BackStyleConstants.VB6TransparentBackground
        Me.lblDados_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDados_004.ForeColor = System.Drawing.Color.Blue
        Me.lblDados_004.Location = New System.Drawing.Point(5, 3)
        Me.lblDados_004.Name = "lblDados_004"
        Me.lblDados_004.Size = New System.Drawing.Size(141, 13)
        Me.lblDados_004.TabIndex = 27
        Me.lblDados_004.Text = "Tipo Pessoa - Denominação"
        '
        'cmdTodDes_004
        '
        Me.cmdTodDes_004.BackColor = System.Drawing.SystemColors.Control
        Me.cmdTodDes_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTodDes_004.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdTodDes_004.Location = New System.Drawing.Point(576, 128)
        Me.cmdTodDes_004.Name = "cmdTodDes_004"
        Me.cmdTodDes_004.Size = New System.Drawing.Size(100, 21)
        Me.cmdTodDes_004.TabIndex = 24
        Me.cmdTodDes_004.Text = "&Desmarca Todos"
        Me.cmdTodDes_004.UseVisualStyleBackColor = False
        '
        'cmdTodSel_004
        '
        Me.cmdTodSel_004.BackColor = System.Drawing.SystemColors.Control
        Me.cmdTodSel_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTodSel_004.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdTodSel_004.Location = New System.Drawing.Point(576, 152)
        Me.cmdTodSel_004.Name = "cmdTodSel_004"
        Me.cmdTodSel_004.Size = New System.Drawing.Size(100, 21)
        Me.cmdTodSel_004.TabIndex = 25
        Me.cmdTodSel_004.Text = "&Seleciona Todos"
        Me.cmdTodSel_004.UseVisualStyleBackColor = False
        '
        'lstDados_004
        '
        Me.lstDados_004.CheckOnClick = True
        Me.lstDados_004.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstDados_004.Location = New System.Drawing.Point(8, 21)
        Me.lstDados_004.Name = "lstDados_004"
        Me.lstDados_004.Size = New System.Drawing.Size(561, 148)
        Me.lstDados_004.TabIndex = 26
        '
        'SSTab1_TabPage5
        '
        Me.SSTab1_TabPage5.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage5.Controls.Add(Me.lblDados_005)
        Me.SSTab1_TabPage5.Controls.Add(Me.lstDados_005)
        Me.SSTab1_TabPage5.Controls.Add(Me.cmdTodSel_005)
        Me.SSTab1_TabPage5.Controls.Add(Me.cmdTodDes_005)
        Me.SSTab1_TabPage5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage5.Location = New System.Drawing.Point(4, 44)
        Me.SSTab1_TabPage5.Name = "SSTab1_TabPage5"
        Me.SSTab1_TabPage5.Size = New System.Drawing.Size(685, 182)
        Me.SSTab1_TabPage5.TabIndex = 5
        Me.SSTab1_TabPage5.Text = "Cargo"
        '
        'lblDados_005
        '
        Me.lblDados_005.AutoSize = True
        Me.lblDados_005.BackColor = System.Drawing.SystemColors.Control
        Me.lblDados_005.BackStyle = VBLibrary.VB6BackStyleConstants.VB6TransparentBackground
        Me.lblDados_005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDados_005.ForeColor = System.Drawing.Color.Blue
        Me.lblDados_005.Location = New System.Drawing.Point(5, 3)
        Me.lblDados_005.Name = "lblDados_005"
        Me.lblDados_005.Size = New System.Drawing.Size(110, 13)
        Me.lblDados_005.TabIndex = 23
        Me.lblDados_005.Text = "Cargo - Denominação"
        '
        'lstDados_005
        '
        Me.lstDados_005.CheckOnClick = True
        Me.lstDados_005.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstDados_005.Location = New System.Drawing.Point(8, 21)
        Me.lstDados_005.Name = "lstDados_005"
        Me.lstDados_005.Size = New System.Drawing.Size(561, 148)
        Me.lstDados_005.TabIndex = 20
        '
        'cmdTodSel_005
        '
        Me.cmdTodSel_005.BackColor = System.Drawing.SystemColors.Control
        Me.cmdTodSel_005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTodSel_005.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdTodSel_005.Location = New System.Drawing.Point(576, 152)
        Me.cmdTodSel_005.Name = "cmdTodSel_005"
        Me.cmdTodSel_005.Size = New System.Drawing.Size(100, 21)
        Me.cmdTodSel_005.TabIndex = 21
        Me.cmdTodSel_005.Text = "&Seleciona Todos"
        Me.cmdTodSel_005.UseVisualStyleBackColor = False
        '
        'cmdTodDes_005
        '
        Me.cmdTodDes_005.BackColor = System.Drawing.SystemColors.Control
        Me.cmdTodDes_005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTodDes_005.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdTodDes_005.Location = New System.Drawing.Point(576, 128)
        Me.cmdTodDes_005.Name = "cmdTodDes_005"
        Me.cmdTodDes_005.Size = New System.Drawing.Size(100, 21)
        Me.cmdTodDes_005.TabIndex = 22
        Me.cmdTodDes_005.Text = "&Desmarca Todos"
        Me.cmdTodDes_005.UseVisualStyleBackColor = False
        '
        'SSTab1_TabPage6
        '
        Me.SSTab1_TabPage6.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage6.Controls.Add(Me.lblDados_006)
        Me.SSTab1_TabPage6.Controls.Add(Me.lstDados_006)
        Me.SSTab1_TabPage6.Controls.Add(Me.cmdTodDes_006)
        Me.SSTab1_TabPage6.Controls.Add(Me.cmdTodSel_006)
        Me.SSTab1_TabPage6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage6.Location = New System.Drawing.Point(4, 44)
        Me.SSTab1_TabPage6.Name = "SSTab1_TabPage6"
        Me.SSTab1_TabPage6.Size = New System.Drawing.Size(685, 182)
        Me.SSTab1_TabPage6.TabIndex = 6
        Me.SSTab1_TabPage6.Text = "Processo Seletivo"
        '
        'lblDados_006
        '
        Me.lblDados_006.AutoSize = True
        Me.lblDados_006.BackColor = System.Drawing.SystemColors.Control
        Me.lblDados_006.BackStyle = VBLibrary.VB6BackStyleConstants.VB6TransparentBackground
        Me.lblDados_006.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDados_006.ForeColor = System.Drawing.Color.Blue
        Me.lblDados_006.Location = New System.Drawing.Point(5, 3)
        Me.lblDados_006.Name = "lblDados_006"
        Me.lblDados_006.Size = New System.Drawing.Size(195, 13)
        Me.lblDados_006.TabIndex = 19
        Me.lblDados_006.Text = "Empresa - Cód.Processo- Denominação"
        '
        'lstDados_006
        '
        Me.lstDados_006.CheckOnClick = True
        Me.lstDados_006.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstDados_006.Location = New System.Drawing.Point(8, 21)
        Me.lstDados_006.Name = "lstDados_006"
        Me.lstDados_006.Size = New System.Drawing.Size(561, 148)
        Me.lstDados_006.TabIndex = 16
        '
        'cmdTodDes_006
        '
        Me.cmdTodDes_006.BackColor = System.Drawing.SystemColors.Control
        Me.cmdTodDes_006.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTodDes_006.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdTodDes_006.Location = New System.Drawing.Point(576, 128)
        Me.cmdTodDes_006.Name = "cmdTodDes_006"
        Me.cmdTodDes_006.Size = New System.Drawing.Size(100, 21)
        Me.cmdTodDes_006.TabIndex = 17
        Me.cmdTodDes_006.Text = "&Desmarca Todos"
        Me.cmdTodDes_006.UseVisualStyleBackColor = False
        '
        'cmdTodSel_006
        '
        Me.cmdTodSel_006.BackColor = System.Drawing.SystemColors.Control
        Me.cmdTodSel_006.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTodSel_006.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdTodSel_006.Location = New System.Drawing.Point(576, 152)
        Me.cmdTodSel_006.Name = "cmdTodSel_006"
        Me.cmdTodSel_006.Size = New System.Drawing.Size(100, 21)
        Me.cmdTodSel_006.TabIndex = 18
        Me.cmdTodSel_006.Text = "&Seleciona Todos"
        Me.cmdTodSel_006.UseVisualStyleBackColor = False
        '
        'SSTab1_TabPage7
        '
        Me.SSTab1_TabPage7.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage7.Controls.Add(Me.lblDados_008)
        Me.SSTab1_TabPage7.Controls.Add(Me.lstDados_007)
        Me.SSTab1_TabPage7.Controls.Add(Me.cmdTodDes_007)
        Me.SSTab1_TabPage7.Controls.Add(Me.cmdTodSel_007)
        Me.SSTab1_TabPage7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage7.Location = New System.Drawing.Point(4, 44)
        Me.SSTab1_TabPage7.Name = "SSTab1_TabPage7"
        Me.SSTab1_TabPage7.Size = New System.Drawing.Size(685, 182)
        Me.SSTab1_TabPage7.TabIndex = 7
        Me.SSTab1_TabPage7.Text = "Situação Candidato"
        '
        'lblDados_008
        '
        Me.lblDados_008.AutoSize = True
        Me.lblDados_008.BackColor = System.Drawing.SystemColors.Control
        Me.lblDados_008.BackStyle = VBLibrary.VB6BackStyleConstants.VB6TransparentBackground
        Me.lblDados_008.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDados_008.ForeColor = System.Drawing.Color.Blue
        Me.lblDados_008.Location = New System.Drawing.Point(5, 3)
        Me.lblDados_008.Name = "lblDados_008"
        Me.lblDados_008.Size = New System.Drawing.Size(115, 13)
        Me.lblDados_008.TabIndex = 54
        Me.lblDados_008.Text = "Situação do Candidato"
        '
        'lstDados_007
        '
        Me.lstDados_007.CheckOnClick = True
        Me.lstDados_007.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstDados_007.Location = New System.Drawing.Point(8, 21)
        Me.lstDados_007.Name = "lstDados_007"
        Me.lstDados_007.Size = New System.Drawing.Size(561, 148)
        Me.lstDados_007.TabIndex = 39
        '
        'cmdTodDes_007
        '
        Me.cmdTodDes_007.BackColor = System.Drawing.SystemColors.Control
        Me.cmdTodDes_007.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTodDes_007.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdTodDes_007.Location = New System.Drawing.Point(576, 128)
        Me.cmdTodDes_007.Name = "cmdTodDes_007"
        Me.cmdTodDes_007.Size = New System.Drawing.Size(100, 21)
        Me.cmdTodDes_007.TabIndex = 40
        Me.cmdTodDes_007.Text = "&Desmarca Todos"
        Me.cmdTodDes_007.UseVisualStyleBackColor = False
        '
        'cmdTodSel_007
        '
        Me.cmdTodSel_007.BackColor = System.Drawing.SystemColors.Control
        Me.cmdTodSel_007.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTodSel_007.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdTodSel_007.Location = New System.Drawing.Point(576, 152)
        Me.cmdTodSel_007.Name = "cmdTodSel_007"
        Me.cmdTodSel_007.Size = New System.Drawing.Size(100, 21)
        Me.cmdTodSel_007.TabIndex = 41
        Me.cmdTodSel_007.Text = "&Seleciona Todos"
        Me.cmdTodSel_007.UseVisualStyleBackColor = False
        '
        'SSTab1_TabPage8
        '
        Me.SSTab1_TabPage8.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage8.Controls.Add(Me.lblDados_007)
        Me.SSTab1_TabPage8.Controls.Add(Me.lstDados_008)
        Me.SSTab1_TabPage8.Controls.Add(Me.cmdTodSel_008)
        Me.SSTab1_TabPage8.Controls.Add(Me.cmdTodDes_008)
        Me.SSTab1_TabPage8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage8.Location = New System.Drawing.Point(4, 44)
        Me.SSTab1_TabPage8.Name = "SSTab1_TabPage8"
        Me.SSTab1_TabPage8.Size = New System.Drawing.Size(685, 182)
        Me.SSTab1_TabPage8.TabIndex = 8
        Me.SSTab1_TabPage8.Text = "Requisitante"
        '
        'lblDados_007
        '
        Me.lblDados_007.AutoSize = True
        Me.lblDados_007.BackColor = System.Drawing.SystemColors.Control
        Me.lblDados_007.BackStyle = VBLibrary.VB6BackStyleConstants.VB6TransparentBackground
        Me.lblDados_007.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDados_007.ForeColor = System.Drawing.Color.Blue
        Me.lblDados_007.Location = New System.Drawing.Point(5, 3)
        Me.lblDados_007.Name = "lblDados_007"
        Me.lblDados_007.Size = New System.Drawing.Size(66, 13)
        Me.lblDados_007.TabIndex = 50
        Me.lblDados_007.Text = "Requisitante"
        '
        'lstDados_008
        '
        Me.lstDados_008.CheckOnClick = True
        Me.lstDados_008.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstDados_008.Location = New System.Drawing.Point(8, 21)
        Me.lstDados_008.Name = "lstDados_008"
        Me.lstDados_008.Size = New System.Drawing.Size(561, 148)
        Me.lstDados_008.TabIndex = 51
        '
        'cmdTodSel_008
        '
        Me.cmdTodSel_008.BackColor = System.Drawing.SystemColors.Control
        Me.cmdTodSel_008.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTodSel_008.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdTodSel_008.Location = New System.Drawing.Point(576, 152)
        Me.cmdTodSel_008.Name = "cmdTodSel_008"
        Me.cmdTodSel_008.Size = New System.Drawing.Size(100, 21)
        Me.cmdTodSel_008.TabIndex = 52
        Me.cmdTodSel_008.Text = "&Seleciona Todos"
        Me.cmdTodSel_008.UseVisualStyleBackColor = False
        '
        'cmdTodDes_008
        '
        Me.cmdTodDes_008.BackColor = System.Drawing.SystemColors.Control
        Me.cmdTodDes_008.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTodDes_008.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdTodDes_008.Location = New System.Drawing.Point(576, 128)
        Me.cmdTodDes_008.Name = "cmdTodDes_008"
        Me.cmdTodDes_008.Size = New System.Drawing.Size(100, 21)
        Me.cmdTodDes_008.TabIndex = 53
        Me.cmdTodDes_008.Text = "&Desmarca Todos"
        Me.cmdTodDes_008.UseVisualStyleBackColor = False
        '
        'SSTab1_TabPage9
        '
        Me.SSTab1_TabPage9.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage9.Controls.Add(Me.lblDados_009)
        Me.SSTab1_TabPage9.Controls.Add(Me.lstDados_009)
        Me.SSTab1_TabPage9.Controls.Add(Me.cmdTodDes_009)
        Me.SSTab1_TabPage9.Controls.Add(Me.cmdTodSel_009)
        Me.SSTab1_TabPage9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage9.Location = New System.Drawing.Point(4, 44)
        Me.SSTab1_TabPage9.Name = "SSTab1_TabPage9"
        Me.SSTab1_TabPage9.Size = New System.Drawing.Size(685, 182)
        Me.SSTab1_TabPage9.TabIndex = 9
        Me.SSTab1_TabPage9.Text = "Mão de Obra"
        '
        'lblDados_009
        '
        Me.lblDados_009.AutoSize = True
        Me.lblDados_009.BackColor = System.Drawing.SystemColors.Control
        Me.lblDados_009.BackStyle = VBLibrary.VB6BackStyleConstants.VB6TransparentBackground
        Me.lblDados_009.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDados_009.ForeColor = System.Drawing.Color.Blue
        Me.lblDados_009.Location = New System.Drawing.Point(5, 3)
        Me.lblDados_009.Name = "lblDados_009"
        Me.lblDados_009.Size = New System.Drawing.Size(69, 13)
        Me.lblDados_009.TabIndex = 57
        Me.lblDados_009.Text = "Mão de Obra"
        '
        'lstDados_009
        '
        Me.lstDados_009.CheckOnClick = True
        Me.lstDados_009.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstDados_009.Location = New System.Drawing.Point(8, 21)
        Me.lstDados_009.Name = "lstDados_009"
        Me.lstDados_009.Size = New System.Drawing.Size(561, 148)
        Me.lstDados_009.TabIndex = 58
        '
        'cmdTodDes_009
        '
        Me.cmdTodDes_009.BackColor = System.Drawing.SystemColors.Control
        Me.cmdTodDes_009.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTodDes_009.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdTodDes_009.Location = New System.Drawing.Point(576, 128)
        Me.cmdTodDes_009.Name = "cmdTodDes_009"
        Me.cmdTodDes_009.Size = New System.Drawing.Size(100, 21)
        Me.cmdTodDes_009.TabIndex = 59
        Me.cmdTodDes_009.Text = "&Desmarca Todos"
        Me.cmdTodDes_009.UseVisualStyleBackColor = False
        '
        'cmdTodSel_009
        '
        Me.cmdTodSel_009.BackColor = System.Drawing.SystemColors.Control
        Me.cmdTodSel_009.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTodSel_009.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdTodSel_009.Location = New System.Drawing.Point(576, 152)
        Me.cmdTodSel_009.Name = "cmdTodSel_009"
        Me.cmdTodSel_009.Size = New System.Drawing.Size(100, 21)
        Me.cmdTodSel_009.TabIndex = 60
        Me.cmdTodSel_009.Text = "&Seleciona Todos"
        Me.cmdTodSel_009.UseVisualStyleBackColor = False
        '
        'SSTab1_TabPage10
        '
        Me.SSTab1_TabPage10.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage10.Controls.Add(Me.cmdTodSel_010)
        Me.SSTab1_TabPage10.Controls.Add(Me.cmdTodDes_010)
        Me.SSTab1_TabPage10.Controls.Add(Me.lstDados_010)
        Me.SSTab1_TabPage10.Controls.Add(Me.lblDados_010)
        Me.SSTab1_TabPage10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage10.Location = New System.Drawing.Point(4, 44)
        Me.SSTab1_TabPage10.Name = "SSTab1_TabPage10"
        Me.SSTab1_TabPage10.Size = New System.Drawing.Size(685, 182)
        Me.SSTab1_TabPage10.TabIndex = 10
        Me.SSTab1_TabPage10.Text = "Treinamentos"
        '
        'cmdTodSel_010
        '
        Me.cmdTodSel_010.BackColor = System.Drawing.SystemColors.Control
        Me.cmdTodSel_010.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTodSel_010.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdTodSel_010.Location = New System.Drawing.Point(576, 152)
        Me.cmdTodSel_010.Name = "cmdTodSel_010"
        Me.cmdTodSel_010.Size = New System.Drawing.Size(100, 21)
        Me.cmdTodSel_010.TabIndex = 64
        Me.cmdTodSel_010.Text = "&Seleciona Todos"
        Me.cmdTodSel_010.UseVisualStyleBackColor = False
        '
        'cmdTodDes_010
        '
        Me.cmdTodDes_010.BackColor = System.Drawing.SystemColors.Control
        Me.cmdTodDes_010.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTodDes_010.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdTodDes_010.Location = New System.Drawing.Point(576, 128)
        Me.cmdTodDes_010.Name = "cmdTodDes_010"
        Me.cmdTodDes_010.Size = New System.Drawing.Size(100, 21)
        Me.cmdTodDes_010.TabIndex = 63
        Me.cmdTodDes_010.Text = "&Desmarca Todos"
        Me.cmdTodDes_010.UseVisualStyleBackColor = False
        '
        'lstDados_010
        '
        Me.lstDados_010.CheckOnClick = True
        Me.lstDados_010.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstDados_010.Location = New System.Drawing.Point(8, 21)
        Me.lstDados_010.Name = "lstDados_010"
        Me.lstDados_010.Size = New System.Drawing.Size(561, 148)
        Me.lstDados_010.TabIndex = 62
        '
        'lblDados_010
        '
        Me.lblDados_010.AutoSize = True
        Me.lblDados_010.BackColor = System.Drawing.SystemColors.Control
        Me.lblDados_010.BackStyle = VBLibrary.VB6BackStyleConstants.VB6TransparentBackground
        Me.lblDados_010.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDados_010.ForeColor = System.Drawing.Color.Blue
        Me.lblDados_010.Location = New System.Drawing.Point(6, 4)
        Me.lblDados_010.Name = "lblDados_010"
        Me.lblDados_010.Size = New System.Drawing.Size(71, 13)
        Me.lblDados_010.TabIndex = 61
        Me.lblDados_010.Text = "Treinamentos"
        '
        'SSTab1_TabPage11
        '
        Me.SSTab1_TabPage11.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage11.Location = New System.Drawing.Point(4, 44)
        Me.SSTab1_TabPage11.Name = "SSTab1_TabPage11"
        Me.SSTab1_TabPage11.Size = New System.Drawing.Size(685, 182)
        Me.SSTab1_TabPage11.TabIndex = 11
        Me.SSTab1_TabPage11.Text = "Movimentações"
        '
        'CRTBAR1
        '
        Me.CRTBAR1.Align = VBLibrary.VBRUN.AlignConstants.vbAlignTop
        Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
        Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
        Me.CRTBAR1.Name = "CRTBAR1"
        Me.CRTBAR1.Size = New System.Drawing.Size(709, 39)
        Me.CRTBAR1.TabIndex = 35
        '
        'f77RelatProcSeletivo
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.FixedSingle
        Me.ClientSize = New System.Drawing.Size(709, 582)
        Me.Controls.Add(Me.CRTBAR1)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.fraOpcaoGeracaoRel)
        Me.Controls.Add(Me.fraIntervaloDatas_003)
        Me.Controls.Add(Me.fraIntervaloDatas_002)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.fraOpcaoQuebra)
        Me.Controls.Add(Me.frPreAdm)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.fraIntervaloDatas_001)
        Me.Controls.Add(Me.fraIntervaloDatas_000)
        Me.Controls.Add(Me.SSTab1)
        Me.HelpContextID = 50212000
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(0, -3)
        Me.MaxButton = False
        Me.MDIChild = True
        Me.MinButton = False
        Me.MinimizeBox = False
        Me.Name = "f77RelatProcSeletivo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Processo Seletivo"
        Me.fraOpcaoGeracaoRel.ResumeLayout(False)
        Me.fraIntervaloDatas_003.ResumeLayout(False)
        Me.fraIntervaloDatas_003.PerformLayout()
        Me.fraIntervaloDatas_002.ResumeLayout(False)
        Me.fraIntervaloDatas_002.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        Me.fraOpcaoQuebra.ResumeLayout(False)
        Me.frPreAdm.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.fraIntervaloDatas_001.ResumeLayout(False)
        Me.fraIntervaloDatas_001.PerformLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Picture1.ResumeLayout(False)
        Me.Picture1.PerformLayout()
        Me.fraIntervaloDatas_000.ResumeLayout(False)
        Me.fraIntervaloDatas_000.PerformLayout()
        CType(Me.SSTab1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SSTab1.ResumeLayout(False)
        Me.SSTab1_TabPage0.ResumeLayout(False)
        Me.SSTab1_TabPage0.PerformLayout()
        Me.SSTab1_TabPage1.ResumeLayout(False)
        Me.SSTab1_TabPage1.PerformLayout()
        Me.SSTab1_TabPage2.ResumeLayout(False)
        Me.SSTab1_TabPage2.PerformLayout()
        Me.SSTab1_TabPage3.ResumeLayout(False)
        Me.SSTab1_TabPage3.PerformLayout()
        Me.SSTab1_TabPage4.ResumeLayout(False)
        Me.SSTab1_TabPage4.PerformLayout()
        Me.SSTab1_TabPage5.ResumeLayout(False)
        Me.SSTab1_TabPage5.PerformLayout()
        Me.SSTab1_TabPage6.ResumeLayout(False)
        Me.SSTab1_TabPage6.PerformLayout()
        Me.SSTab1_TabPage7.ResumeLayout(False)
        Me.SSTab1_TabPage7.PerformLayout()
        Me.SSTab1_TabPage8.ResumeLayout(False)
        Me.SSTab1_TabPage8.PerformLayout()
        Me.SSTab1_TabPage9.ResumeLayout(False)
        Me.SSTab1_TabPage9.PerformLayout()
        Me.SSTab1_TabPage10.ResumeLayout(False)
        Me.SSTab1_TabPage10.PerformLayout()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
