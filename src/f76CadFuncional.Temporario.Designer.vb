Partial Friend Class f76CadFuncional
	Inherits VBLibrary.VB6Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart8()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f76CadFuncional))
        Me.txCampo_083.Size = New System.Drawing.Size(145, 20)
        Me.txCampo_083.TabIndex = 534
        Me.cmdPlist_060.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_060.DisabledPicture = CType(resources.GetObject("cmdPlist_060.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_060.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_060.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_060.Location = New System.Drawing.Point(320, 19)
        Me.cmdPlist_060.Name = "cmdPlist_060"
        Me.cmdPlist_060.Picture = CType(resources.GetObject("cmdPlist_060.Picture"), System.Drawing.Image)
        Me.cmdPlist_060.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_060.TabIndex = 533
        Me.cmdPlist_060.Text = "..."
        Me.cmdPlist_060.UseVisualStyleBackColor = False
        Me.Frame14.BackColor = System.Drawing.SystemColors.Control
        Me.Frame14.Controls.Add(Me.chkOpc_016)
        Me.Frame14.Controls.Add(Me.txCampo_082)
        Me.Frame14.Controls.Add(Me.cmdPlist_059)
        Me.Frame14.Controls.Add(Me.chkOpc_015)
        Me.Frame14.Controls.Add(Me.txCampo_081)
        Me.Frame14.Controls.Add(Me.cmdPlist_058)
        Me.Frame14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame14.Location = New System.Drawing.Point(12, 4)
        Me.Frame14.Name = "Frame14"
        Me.Frame14.Size = New System.Drawing.Size(349, 77)
        Me.Frame14.TabIndex = 525
        Me.Frame14.TabStop = False
        Me.Frame14.Text = "Remuneração"
        Me.chkOpc_016.BackColor = System.Drawing.SystemColors.Control
        Me.chkOpc_016.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOpc_016.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkOpc_016.Location = New System.Drawing.Point(8, 48)
        Me.chkOpc_016.Name = "chkOpc_016"
        Me.chkOpc_016.Size = New System.Drawing.Size(157, 16)
        Me.chkOpc_016.TabIndex = 532
        Me.chkOpc_016.Text = "Indicativo de Processo IRRF"
        Me.chkOpc_016.UseVisualStyleBackColor = False
        Me.txCampo_082.Enabled = False
        Me.txCampo_082.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_082.Location = New System.Drawing.Point(172, 48)
        Me.txCampo_082.Name = "txCampo_082"
        Me.txCampo_082.Size = New System.Drawing.Size(145, 20)
        Me.txCampo_082.TabIndex = 531
        Me.cmdPlist_059.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_059.DisabledPicture = CType(resources.GetObject("cmdPlist_059.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_059.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_059.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_059.Location = New System.Drawing.Point(320, 47)
        Me.cmdPlist_059.Name = "cmdPlist_059"
        Me.cmdPlist_059.Picture = CType(resources.GetObject("cmdPlist_059.Picture"), System.Drawing.Image)
        Me.cmdPlist_059.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_059.TabIndex = 530
        Me.cmdPlist_059.Text = "..."
        Me.cmdPlist_059.UseVisualStyleBackColor = False
        Me.chkOpc_015.BackColor = System.Drawing.SystemColors.Control
        Me.chkOpc_015.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOpc_015.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkOpc_015.Location = New System.Drawing.Point(8, 20)
        Me.chkOpc_015.Name = "chkOpc_015"
        Me.chkOpc_015.Size = New System.Drawing.Size(161, 16)
        Me.chkOpc_015.TabIndex = 529
        Me.chkOpc_015.Text = "Indicativo de Processo RPPS"
        Me.chkOpc_015.UseVisualStyleBackColor = False
        Me.txCampo_081.Enabled = False
        Me.txCampo_081.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_081.Location = New System.Drawing.Point(172, 20)
        Me.txCampo_081.Name = "txCampo_081"
        Me.txCampo_081.Size = New System.Drawing.Size(145, 20)
        Me.txCampo_081.TabIndex = 528
        Me.cmdPlist_058.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_058.DisabledPicture = CType(resources.GetObject("cmdPlist_058.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_058.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_058.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_058.Location = New System.Drawing.Point(320, 19)
        Me.cmdPlist_058.Name = "cmdPlist_058"
        Me.cmdPlist_058.Picture = CType(resources.GetObject("cmdPlist_058.Picture"), System.Drawing.Image)
        Me.cmdPlist_058.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_058.TabIndex = 527
        Me.cmdPlist_058.Text = "..."
        Me.cmdPlist_058.UseVisualStyleBackColor = False
        Me.Label102.BackColor = System.Drawing.SystemColors.Control
        Me.Label102.BackStyle = CType(0, VBLibrary.VB6BackStyleConstants)
        Me.Label102.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.ForeColor = System.Drawing.Color.Blue
        Me.Label102.Location = New System.Drawing.Point(14, 129)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(711, 16)
        Me.Label102.TabIndex = 513
        Me.Label102.Text = "Informações sobre existência de processos judiciais do trabalhador com decisão fa" & _
            "vorável quanto à não incidência ou alteração de incidência."
        Me.SSTab2_TabPage5.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab2_TabPage5.Controls.Add(Me.SSTab)
        Me.SSTab2_TabPage5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab2_TabPage5.Location = New System.Drawing.Point(4, 24)
        Me.SSTab2_TabPage5.Name = "SSTab2_TabPage5"
        Me.SSTab2_TabPage5.Size = New System.Drawing.Size(786, 182)
        Me.SSTab2_TabPage5.TabIndex = 5
        Me.SSTab2_TabPage5.Text = "Temporário"
        Me.SSTab.Controls.Add(Me.SSTab_TabPage0)
        Me.SSTab.Controls.Add(Me.SSTab_TabPage1)
        Me.SSTab.Controls.Add(Me.SSTab_TabPage2)
        Me.SSTab.Controls.Add(Me.SSTab_TabPage3)
        Me.SSTab.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab.ItemSize = New System.Drawing.Size(62, 20)
        Me.SSTab.Location = New System.Drawing.Point(12, 12)
        Me.SSTab.Multiline = True
        Me.SSTab.Name = "SSTab"
        Me.SSTab.SelectedIndex = 0
        Me.SSTab.ShowToolTips = True
        Me.SSTab.Size = New System.Drawing.Size(729, 121)
        Me.SSTab.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.SSTab.Tab = CType(0, Short)
        Me.SSTab.TabCaptionAlignment = System.Drawing.StringAlignment.Center
        Me.SSTab.TabIndex = 478
        Me.SSTab.TabMaxWidth = 0.0!
        Me.SSTab_TabPage0.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab_TabPage0.Controls.Add(Me.Frame1_003)
        Me.SSTab_TabPage0.Controls.Add(Me.frmotivoContratacao)
        Me.SSTab_TabPage0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab_TabPage0.Location = New System.Drawing.Point(4, 24)
        Me.SSTab_TabPage0.Name = "SSTab_TabPage0"
        Me.SSTab_TabPage0.Size = New System.Drawing.Size(721, 93)
        Me.SSTab_TabPage0.TabIndex = 0
        Me.SSTab_TabPage0.Text = "Contratação"
        Me.Frame1_003.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1_003.Controls.Add(Me.OptionTPI_000)
        Me.Frame1_003.Controls.Add(Me.OptionTPI_001)
        Me.Frame1_003.Controls.Add(Me.OptionTPI_002)
        Me.Frame1_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1_003.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1_003.Location = New System.Drawing.Point(368, 7)
        Me.Frame1_003.Name = "Frame1_003"
        Me.Frame1_003.Size = New System.Drawing.Size(345, 81)
        Me.Frame1_003.TabIndex = 500
        Me.Frame1_003.TabStop = False
        Me.Frame1_003.Text = "Tipo de Inclusão de Contrato"
        Me.OptionTPI_000.BackColor = System.Drawing.SystemColors.Control
        Me.OptionTPI_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionTPI_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptionTPI_000.Location = New System.Drawing.Point(32, 16)
        Me.OptionTPI_000.Name = "OptionTPI_000"
        Me.OptionTPI_000.Size = New System.Drawing.Size(121, 17)
        Me.OptionTPI_000.TabIndex = 503
        Me.OptionTPI_000.TabStop = True
        Me.OptionTPI_000.Text = "Locais sem filiais"
        Me.OptionTPI_000.UseVisualStyleBackColor = False
        Me.OptionTPI_001.BackColor = System.Drawing.SystemColors.Control
        Me.OptionTPI_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionTPI_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptionTPI_001.Location = New System.Drawing.Point(32, 37)
        Me.OptionTPI_001.Name = "OptionTPI_001"
        Me.OptionTPI_001.Size = New System.Drawing.Size(132, 17)
        Me.OptionTPI_001.TabIndex = 502
        Me.OptionTPI_001.TabStop = True
        Me.OptionTPI_001.Text = "Estudo de mercado"
        Me.OptionTPI_001.UseVisualStyleBackColor = False
        Me.OptionTPI_002.BackColor = System.Drawing.SystemColors.Control
        Me.OptionTPI_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptionTPI_002.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptionTPI_002.Location = New System.Drawing.Point(32, 57)
        Me.OptionTPI_002.Name = "OptionTPI_002"
        Me.OptionTPI_002.Size = New System.Drawing.Size(170, 17)
        Me.OptionTPI_002.TabIndex = 501
        Me.OptionTPI_002.TabStop = True
        Me.OptionTPI_002.Text = "Contratação superior a 3 meses"
        Me.OptionTPI_002.UseVisualStyleBackColor = False
        Me.frmotivoContratacao.BackColor = System.Drawing.SystemColors.Control
        Me.frmotivoContratacao.Controls.Add(Me.opmotivoContratacao_001)
        Me.frmotivoContratacao.Controls.Add(Me.opmotivoContratacao_000)
        Me.frmotivoContratacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmotivoContratacao.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frmotivoContratacao.Location = New System.Drawing.Point(16, 7)
        Me.frmotivoContratacao.Name = "frmotivoContratacao"
        Me.frmotivoContratacao.Size = New System.Drawing.Size(345, 81)
        Me.frmotivoContratacao.TabIndex = 479
        Me.frmotivoContratacao.TabStop = False
        Me.frmotivoContratacao.Text = "Contratação de Temporário"
        Me.opmotivoContratacao_001.BackColor = System.Drawing.SystemColors.Control
        Me.opmotivoContratacao_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opmotivoContratacao_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opmotivoContratacao_001.Location = New System.Drawing.Point(16, 48)
        Me.opmotivoContratacao_001.Name = "opmotivoContratacao_001"
        Me.opmotivoContratacao_001.Size = New System.Drawing.Size(244, 18)
        Me.opmotivoContratacao_001.TabIndex = 481
        Me.opmotivoContratacao_001.TabStop = True
        Me.opmotivoContratacao_001.Text = "Acréscimo Extraordinário de Serviços"
        Me.opmotivoContratacao_001.UseVisualStyleBackColor = False
        Me.opmotivoContratacao_000.BackColor = System.Drawing.SystemColors.Control
        Me.opmotivoContratacao_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opmotivoContratacao_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opmotivoContratacao_000.Location = New System.Drawing.Point(16, 24)
        Me.opmotivoContratacao_000.Name = "opmotivoContratacao_000"
        Me.opmotivoContratacao_000.Size = New System.Drawing.Size(326, 18)
        Me.opmotivoContratacao_000.TabIndex = 480
        Me.opmotivoContratacao_000.TabStop = True
        Me.opmotivoContratacao_000.Text = "Necessidade Transitória de Substituição de Pessoal Regular"
        Me.opmotivoContratacao_000.UseVisualStyleBackColor = False
        Me.SSTab_TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab_TabPage1.Controls.Add(Me.Frame8)
        Me.SSTab_TabPage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab_TabPage1.Location = New System.Drawing.Point(4, 24)
        Me.SSTab_TabPage1.Name = "SSTab_TabPage1"
        Me.SSTab_TabPage1.Size = New System.Drawing.Size(721, 93)
        Me.SSTab_TabPage1.TabIndex = 1
        Me.SSTab_TabPage1.Text = "Colaborador"
        Me.Frame8.BackColor = System.Drawing.SystemColors.Control
        Me.Frame8.Controls.Add(Me.txCampo_065)
        Me.Frame8.Controls.Add(Me.txeCampo_021)
        Me.Frame8.Controls.Add(Me.Label103)
        Me.Frame8.Controls.Add(Me.Label104)
        Me.Frame8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame8.Location = New System.Drawing.Point(16, 8)
        Me.Frame8.Name = "Frame8"
        Me.Frame8.Size = New System.Drawing.Size(345, 81)
        Me.Frame8.TabIndex = 482
        Me.Frame8.TabStop = False
        Me.Frame8.Text = "Dados Colaborador Substituído"
        Me.txCampo_065.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_065.Location = New System.Drawing.Point(100, 48)
        Me.txCampo_065.Name = "txCampo_065"
        Me.txCampo_065.Size = New System.Drawing.Size(133, 20)
        Me.txCampo_065.TabIndex = 483
        Me.txeCampo_021.AllowPromptAsInput = False
        Me.txeCampo_021.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeCampo_021.HidePromptOnLeave = True
        Me.txeCampo_021.Location = New System.Drawing.Point(100, 24)
        Me.txeCampo_021.Name = "txeCampo_021"
        Me.txeCampo_021.ResetOnPrompt = False
        Me.txeCampo_021.ResetOnSpace = False
        Me.txeCampo_021.Size = New System.Drawing.Size(133, 20)
        Me.txeCampo_021.TabIndex = 484
        Me.txeCampo_021.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.Label103.Appearance = CType(0, VBLibrary.VB6AppearanceConstants)
        Me.Label103.AutoSize = True
        Me.Label103.BackColor = System.Drawing.SystemColors.Window
        Me.Label103.BackStyle = CType(0, VBLibrary.VB6BackStyleConstants)
        Me.Label103.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label103.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label103.Location = New System.Drawing.Point(48, 27)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(27, 13)
        Me.Label103.TabIndex = 486
        Me.Label103.Text = "CPF"
        Me.Label104.Appearance = CType(0, VBLibrary.VB6AppearanceConstants)
        Me.Label104.AutoSize = True
        Me.Label104.BackColor = System.Drawing.SystemColors.Window
        Me.Label104.BackStyle = CType(0, VBLibrary.VB6BackStyleConstants)
        Me.Label104.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label104.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label104.Location = New System.Drawing.Point(43, 51)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(52, 13)
        Me.Label104.TabIndex = 485
        Me.Label104.Text = "Matrícula"
        Me.SSTab_TabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab_TabPage2.Controls.Add(Me.Frame1_002)
        Me.SSTab_TabPage2.Controls.Add(Me.Frame1_004)
        Me.SSTab_TabPage2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab_TabPage2.Location = New System.Drawing.Point(4, 24)
        Me.SSTab_TabPage2.Name = "SSTab_TabPage2"
        Me.SSTab_TabPage2.Size = New System.Drawing.Size(721, 93)
        Me.SSTab_TabPage2.TabIndex = 2
        Me.SSTab_TabPage2.Text = "Justificativas"
        Me.Frame1_002.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1_002.Controls.Add(Me.txCampo_062)
        Me.Frame1_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1_002.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1_002.Location = New System.Drawing.Point(16, 8)
        Me.Frame1_002.Name = "Frame1_002"
        Me.Frame1_002.Size = New System.Drawing.Size(345, 81)
        Me.Frame1_002.TabIndex = 487
        Me.Frame1_002.TabStop = False
        Me.Frame1_002.Text = "Justificativa de Contratação"
        Me.txCampo_062.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_062.Location = New System.Drawing.Point(8, 16)
        Me.txCampo_062.MaxLength = 250
        Me.txCampo_062.Multiline = True
        Me.txCampo_062.Name = "txCampo_062"
        Me.txCampo_062.ScrollBars = CType(2, VBLibrary.VBRUN.ScrollBarConstants)
        Me.txCampo_062.Size = New System.Drawing.Size(329, 55)
        Me.txCampo_062.TabIndex = 488
        Me.Frame1_004.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1_004.Controls.Add(Me.txCampo_075)
        Me.Frame1_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1_004.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1_004.Location = New System.Drawing.Point(368, 8)
        Me.Frame1_004.Name = "Frame1_004"
        Me.Frame1_004.Size = New System.Drawing.Size(345, 81)
        Me.Frame1_004.TabIndex = 489
        Me.Frame1_004.TabStop = False
        Me.Frame1_004.Text = "Justificativa de Prorrogação de Contrato"
        Me.txCampo_075.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_075.Location = New System.Drawing.Point(8, 16)
        Me.txCampo_075.MaxLength = 250
        Me.txCampo_075.Multiline = True
        Me.txCampo_075.Name = "txCampo_075"
        Me.txCampo_075.ScrollBars = CType(2, VBLibrary.VBRUN.ScrollBarConstants)
        Me.txCampo_075.Size = New System.Drawing.Size(329, 55)
        Me.txCampo_075.TabIndex = 490
        Me.SSTab_TabPage3.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab_TabPage3.Controls.Add(Me.Frame10)
        Me.SSTab_TabPage3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab_TabPage3.Location = New System.Drawing.Point(4, 24)
        Me.SSTab_TabPage3.Name = "SSTab_TabPage3"
        Me.SSTab_TabPage3.Size = New System.Drawing.Size(721, 93)
        Me.SSTab_TabPage3.TabIndex = 3
        Me.SSTab_TabPage3.Text = "Estabelecimento Vinculado"
        Me.Frame10.BackColor = System.Drawing.SystemColors.Control
        Me.Frame10.Controls.Add(Me.opTpEmpTemporario_001)
        Me.Frame10.Controls.Add(Me.opTpEmpTemporario_000)
        Me.Frame10.Controls.Add(Me.txeCampo_035)
        Me.Frame10.Controls.Add(Me.Label23)
        Me.Frame10.Controls.Add(Me.Label14)
        Me.Frame10.Controls.Add(Me.Label13)
        Me.Frame10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame10.Location = New System.Drawing.Point(16, 8)
        Me.Frame10.Name = "Frame10"
        Me.Frame10.Size = New System.Drawing.Size(517, 81)
        Me.Frame10.TabIndex = 496
        Me.Frame10.TabStop = False
        Me.Frame10.Text = "Estabelecimento Vinculado"
        Me.opTpEmpTemporario_001.BackColor = System.Drawing.SystemColors.Control
        Me.opTpEmpTemporario_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opTpEmpTemporario_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opTpEmpTemporario_001.Location = New System.Drawing.Point(184, 24)
        Me.opTpEmpTemporario_001.Name = "opTpEmpTemporario_001"
        Me.opTpEmpTemporario_001.Size = New System.Drawing.Size(78, 17)
        Me.opTpEmpTemporario_001.TabIndex = 498
        Me.opTpEmpTemporario_001.TabStop = True
        Me.opTpEmpTemporario_001.Text = "CPF"
        Me.opTpEmpTemporario_001.UseVisualStyleBackColor = False
        Me.opTpEmpTemporario_000.BackColor = System.Drawing.SystemColors.Control
        Me.opTpEmpTemporario_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opTpEmpTemporario_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opTpEmpTemporario_000.Location = New System.Drawing.Point(120, 24)
        Me.opTpEmpTemporario_000.Name = "opTpEmpTemporario_000"
        Me.opTpEmpTemporario_000.Size = New System.Drawing.Size(58, 17)
        Me.opTpEmpTemporario_000.TabIndex = 497
        Me.opTpEmpTemporario_000.TabStop = True
        Me.opTpEmpTemporario_000.Text = "CNPJ"
        Me.opTpEmpTemporario_000.UseVisualStyleBackColor = False
        Me.txeCampo_035.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeCampo_035.HidePromptOnLeave = True
        Me.txeCampo_035.Location = New System.Drawing.Point(120, 48)
        Me.txeCampo_035.Name = "txeCampo_035"
        Me.txeCampo_035.ResetOnPrompt = False
        Me.txeCampo_035.ResetOnSpace = False
        Me.txeCampo_035.Size = New System.Drawing.Size(167, 20)
        Me.txeCampo_035.TabIndex = 499
        Me.txeCampo_035.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.Label23.BackColor = System.Drawing.SystemColors.Control
        Me.Label23.BackStyle = CType(0, VBLibrary.VB6BackStyleConstants)
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Blue
        Me.Label23.Location = New System.Drawing.Point(296, 22)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(216, 55)
        Me.Label23.TabIndex = 512
        Me.Label23.Text = "Preenchido quando o estabelecimento vinculado for diferente do estabelecimento to" & _
            "mador do serviço."
        Me.Label14.Appearance = CType(0, VBLibrary.VB6AppearanceConstants)
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.SystemColors.Window
        Me.Label14.BackStyle = CType(0, VBLibrary.VB6BackStyleConstants)
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label14.Location = New System.Drawing.Point(42, 51)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(73, 13)
        Me.Label14.TabIndex = 505
        Me.Label14.Text = "Nro. Inscrição"
        Me.Label13.Appearance = CType(0, VBLibrary.VB6AppearanceConstants)
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.SystemColors.Window
        Me.Label13.BackStyle = CType(0, VBLibrary.VB6BackStyleConstants)
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label13.Location = New System.Drawing.Point(28, 25)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(87, 13)
        Me.Label13.TabIndex = 504
        Me.Label13.Text = "Tipo de Empresa"
        Me.SSTab2_TabPage6.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab2_TabPage6.Controls.Add(Me.VB6Frame1)
        Me.SSTab2_TabPage6.Controls.Add(Me.Frame12)
        Me.SSTab2_TabPage6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab2_TabPage6.Location = New System.Drawing.Point(4, 24)
        Me.SSTab2_TabPage6.Name = "SSTab2_TabPage6"
        Me.SSTab2_TabPage6.Size = New System.Drawing.Size(786, 182)
        Me.SSTab2_TabPage6.TabIndex = 6
        Me.SSTab2_TabPage6.Text = "Aprendiz/Mand.Eleitoral"
        Me.VB6Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.VB6Frame1.Controls.Add(Me.chkOpc_022)
        Me.VB6Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VB6Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VB6Frame1.Location = New System.Drawing.Point(419, 29)
        Me.VB6Frame1.Name = "VB6Frame1"
        Me.VB6Frame1.Size = New System.Drawing.Size(350, 127)
        Me.VB6Frame1.TabIndex = 492
        Me.VB6Frame1.TabStop = False
        Me.VB6Frame1.Text = "Mandato Eleitoral"
        Me.chkOpc_022.BackColor = System.Drawing.SystemColors.Control
        Me.chkOpc_022.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOpc_022.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkOpc_022.Location = New System.Drawing.Point(35, 55)
        Me.chkOpc_022.Name = "chkOpc_022"
        Me.chkOpc_022.Size = New System.Drawing.Size(281, 17)
        Me.chkOpc_022.TabIndex = 551
        Me.chkOpc_022.Text = "Servidor Optou pela Remuneração do Cargo Efetivo"
        Me.chkOpc_022.UseVisualStyleBackColor = False
        Me.Frame12.BackColor = System.Drawing.SystemColors.Control
        Me.Frame12.Controls.Add(Me.opTpEmpAprendiz_001)
        Me.Frame12.Controls.Add(Me.opTpEmpAprendiz_000)
        Me.Frame12.Controls.Add(Me.txeCampo_034)
        Me.Frame12.Controls.Add(Me.Label18)
        Me.Frame12.Controls.Add(Me.Label16)
        Me.Frame12.Controls.Add(Me.Label15)
        Me.Frame12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame12.Location = New System.Drawing.Point(12, 28)
        Me.Frame12.Name = "Frame12"
        Me.Frame12.Size = New System.Drawing.Size(385, 127)
        Me.Frame12.TabIndex = 491
        Me.Frame12.TabStop = False
        Me.Frame12.Text = "Estabelecimento Vinculado"
        Me.opTpEmpAprendiz_001.BackColor = System.Drawing.SystemColors.Control
        Me.opTpEmpAprendiz_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opTpEmpAprendiz_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opTpEmpAprendiz_001.Location = New System.Drawing.Point(176, 28)
        Me.opTpEmpAprendiz_001.Name = "opTpEmpAprendiz_001"
        Me.opTpEmpAprendiz_001.Size = New System.Drawing.Size(77, 17)
        Me.opTpEmpAprendiz_001.TabIndex = 495
        Me.opTpEmpAprendiz_001.TabStop = True
        Me.opTpEmpAprendiz_001.Text = "CPF"
        Me.opTpEmpAprendiz_001.UseVisualStyleBackColor = False
        Me.opTpEmpAprendiz_000.BackColor = System.Drawing.SystemColors.Control
        Me.opTpEmpAprendiz_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opTpEmpAprendiz_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opTpEmpAprendiz_000.Location = New System.Drawing.Point(112, 28)
        Me.opTpEmpAprendiz_000.Name = "opTpEmpAprendiz_000"
        Me.opTpEmpAprendiz_000.Size = New System.Drawing.Size(57, 17)
        Me.opTpEmpAprendiz_000.TabIndex = 494
        Me.opTpEmpAprendiz_000.TabStop = True
        Me.opTpEmpAprendiz_000.Text = "CNPJ"
        Me.opTpEmpAprendiz_000.UseVisualStyleBackColor = False
        Me.txeCampo_034.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeCampo_034.HidePromptOnLeave = True
        Me.txeCampo_034.Location = New System.Drawing.Point(112, 52)
        Me.txeCampo_034.Name = "txeCampo_034"
        Me.txeCampo_034.ResetOnPrompt = False
        Me.txeCampo_034.ResetOnSpace = False
        Me.txeCampo_034.Size = New System.Drawing.Size(167, 20)
        Me.txeCampo_034.TabIndex = 510
        Me.txeCampo_034.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.Label18.BackColor = System.Drawing.SystemColors.Control
        Me.Label18.BackStyle = CType(0, VBLibrary.VB6BackStyleConstants)
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Blue
        Me.Label18.Location = New System.Drawing.Point(22, 75)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(337, 45)
        Me.Label18.TabIndex = 511
        Me.Label18.Text = "Identificação do empregador contratante quando da contratação de aprendiz por ent" & _
            "idade educativa sem fins lucrativos."
        Me.Label16.Appearance = CType(0, VBLibrary.VB6AppearanceConstants)
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.SystemColors.Window
        Me.Label16.BackStyle = CType(0, VBLibrary.VB6BackStyleConstants)
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label16.Location = New System.Drawing.Point(34, 55)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(73, 13)
        Me.Label16.TabIndex = 507
        Me.Label16.Text = "Nro. Inscrição"
        Me.Label15.Appearance = CType(0, VBLibrary.VB6AppearanceConstants)
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.SystemColors.Window
        Me.Label15.BackStyle = CType(0, VBLibrary.VB6BackStyleConstants)
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label15.Location = New System.Drawing.Point(19, 29)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(87, 13)
        Me.Label15.TabIndex = 506
        Me.Label15.Text = "Tipo de Empresa"
        Me.SSTab2_TabPage7.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab2_TabPage7.Controls.Add(Me.Frame16)
        Me.SSTab2_TabPage7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab2_TabPage7.Location = New System.Drawing.Point(4, 24)
        Me.SSTab2_TabPage7.Name = "SSTab2_TabPage7"
        Me.SSTab2_TabPage7.Size = New System.Drawing.Size(786, 182)
        Me.SSTab2_TabPage7.TabIndex = 8
        Me.SSTab2_TabPage7.Text = "Mudança CPF"
        Me.Frame16.BackColor = System.Drawing.SystemColors.Control
        Me.Frame16.Controls.Add(Me.Frame1_001)
        Me.Frame16.Controls.Add(Me.txCampo_087)
        Me.Frame16.Controls.Add(Me.txeCampo_039)
        Me.Frame16.Controls.Add(Me.txeCampo_040)
        Me.Frame16.Controls.Add(Me.Label72_046)
        Me.Frame16.Controls.Add(Me.Label72_045)
        Me.Frame16.Controls.Add(Me.Label72_044)
        Me.Frame16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame16.Location = New System.Drawing.Point(12, 4)
        Me.Frame16.Name = "Frame16"
        Me.Frame16.Size = New System.Drawing.Size(770, 175)
        Me.Frame16.TabIndex = 554
        Me.Frame16.TabStop = False
        Me.Frame1_001.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1_001.Controls.Add(Me.txCampo_088)
        Me.Frame1_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1_001.Location = New System.Drawing.Point(296, 12)
        Me.Frame1_001.Name = "Frame1_001"
        Me.Frame1_001.Size = New System.Drawing.Size(417, 109)
        Me.Frame1_001.TabIndex = 561
        Me.Frame1_001.TabStop = False
        Me.Frame1_001.Text = "Observação"
        Me.txCampo_088.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_088.Location = New System.Drawing.Point(8, 20)
        Me.txCampo_088.MaxLength = 250
        Me.txCampo_088.Multiline = True
        Me.txCampo_088.Name = "txCampo_088"
        Me.txCampo_088.ScrollBars = CType(2, VBLibrary.VBRUN.ScrollBarConstants)
        Me.txCampo_088.Size = New System.Drawing.Size(397, 79)
        Me.txCampo_088.TabIndex = 562
        Me.txCampo_087.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_087.Location = New System.Drawing.Point(108, 56)
        Me.txCampo_087.MaxLength = 30
        Me.txCampo_087.Name = "txCampo_087"
        Me.txCampo_087.Size = New System.Drawing.Size(133, 20)
        Me.txCampo_087.TabIndex = 555
        Me.txeCampo_039.AllowPromptAsInput = False
        Me.txeCampo_039.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeCampo_039.HidePromptOnLeave = True
        Me.txeCampo_039.Location = New System.Drawing.Point(108, 24)
        Me.txeCampo_039.Name = "txeCampo_039"
        Me.txeCampo_039.ResetOnPrompt = False
        Me.txeCampo_039.ResetOnSpace = False
        Me.txeCampo_039.Size = New System.Drawing.Size(133, 20)
        Me.txeCampo_039.TabIndex = 556
        Me.txeCampo_039.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeCampo_040.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeCampo_040.HidePromptOnLeave = True
        Me.txeCampo_040.Location = New System.Drawing.Point(108, 88)
        Me.txeCampo_040.Mask = "##/##/####"
        Me.txeCampo_040.Name = "txeCampo_040"
        Me.txeCampo_040.ResetOnPrompt = False
        Me.txeCampo_040.ResetOnSpace = False
        Me.txeCampo_040.Size = New System.Drawing.Size(72, 20)
        Me.txeCampo_040.TabIndex = 559
        Me.txeCampo_040.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.Label72_046.BackColor = System.Drawing.SystemColors.Control
        Me.Label72_046.BackStyle = CType(0, VBLibrary.VB6BackStyleConstants)
        Me.Label72_046.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72_046.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label72_046.Location = New System.Drawing.Point(4, 92)
        Me.Label72_046.Name = "Label72_046"
        Me.Label72_046.Size = New System.Drawing.Size(97, 13)
        Me.Label72_046.TabIndex = 560
        Me.Label72_046.Text = "Data Alteração CPF"
        Me.Label72_045.Appearance = CType(0, VBLibrary.VB6AppearanceConstants)
        Me.Label72_045.AutoSize = True
        Me.Label72_045.BackColor = System.Drawing.SystemColors.Window
        Me.Label72_045.BackStyle = CType(0, VBLibrary.VB6BackStyleConstants)
        Me.Label72_045.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72_045.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label72_045.Location = New System.Drawing.Point(16, 59)
        Me.Label72_045.Name = "Label72_045"
        Me.Label72_045.Size = New System.Drawing.Size(91, 13)
        Me.Label72_045.TabIndex = 558
        Me.Label72_045.Text = "Matrícula Anterior"
        Me.Label72_044.Appearance = CType(0, VBLibrary.VB6AppearanceConstants)
        Me.Label72_044.AutoSize = True
        Me.Label72_044.BackColor = System.Drawing.SystemColors.Window
        Me.Label72_044.BackStyle = CType(0, VBLibrary.VB6BackStyleConstants)
        Me.Label72_044.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72_044.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label72_044.Location = New System.Drawing.Point(40, 27)
        Me.Label72_044.Name = "Label72_044"
        Me.Label72_044.Size = New System.Drawing.Size(66, 13)
        Me.Label72_044.TabIndex = 557
        Me.Label72_044.Text = "CPF Anterior"
        Me.chkOpc_010.BackColor = System.Drawing.SystemColors.Control
        Me.chkOpc_010.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOpc_010.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkOpc_010.Location = New System.Drawing.Point(620, 52)
        Me.chkOpc_010.Name = "chkOpc_010"
        Me.chkOpc_010.Size = New System.Drawing.Size(139, 17)
        Me.chkOpc_010.TabIndex = 71
        Me.chkOpc_010.Text = "Trab. Aposentado"
        Me.ToolTip1.SetToolTip(Me.chkOpc_010, "Indicativo de recebimento do benefício previdenciário da aposentadoria por tempo " & _
                "de contribuição ou por idade.")
        Me.chkOpc_010.UseVisualStyleBackColor = False
        Me.chkOpc_007.BackColor = System.Drawing.SystemColors.Control
        Me.chkOpc_007.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOpc_007.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkOpc_007.Location = New System.Drawing.Point(408, 52)
        Me.chkOpc_007.Name = "chkOpc_007"
        Me.chkOpc_007.Size = New System.Drawing.Size(195, 17)
        Me.chkOpc_007.TabIndex = 70
        Me.chkOpc_007.Text = "Indicativo de Primeiro Emprego"
        Me.chkOpc_007.UseVisualStyleBackColor = False
        Me.SSTab3.Controls.Add(Me.SSTab3_TabPage0)
        Me.SSTab3.Controls.Add(Me.SSTab3_TabPage1)
        Me.SSTab3.Controls.Add(Me.SSTab3_TabPage2)
        Me.SSTab3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab3.ItemSize = New System.Drawing.Size(62, 20)
        Me.SSTab3.Location = New System.Drawing.Point(16, 52)
        Me.SSTab3.Multiline = True
        Me.SSTab3.Name = "SSTab3"
        Me.SSTab3.SelectedIndex = 0
        Me.SSTab3.ShowToolTips = True
        Me.SSTab3.Size = New System.Drawing.Size(785, 114)
        Me.SSTab3.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.SSTab3.Tab = CType(0, Short)
        Me.SSTab3.TabCaptionAlignment = System.Drawing.StringAlignment.Center
        Me.SSTab3.TabIndex = 447
        Me.SSTab3.TabMaxWidth = 0.0!
        Me.SSTab3_TabPage0.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab3_TabPage0.Controls.Add(Me.VB6Label1)
        Me.SSTab3_TabPage0.Controls.Add(Me.txCampo_078)
        Me.SSTab3_TabPage0.Controls.Add(Me.cbESIndAdmissao)
        Me.SSTab3_TabPage0.Controls.Add(Me.frESNatAtividade)
        Me.SSTab3_TabPage0.Controls.Add(Me.cbESTpAdmissao)
        Me.SSTab3_TabPage0.Controls.Add(Me.frRegimeJor)
        Me.SSTab3_TabPage0.Controls.Add(Me.Label71)
        Me.SSTab3_TabPage0.Controls.Add(Me.Label69)
        Me.SSTab3_TabPage0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab3_TabPage0.Location = New System.Drawing.Point(4, 24)
        Me.SSTab3_TabPage0.Name = "SSTab3_TabPage0"
        Me.SSTab3_TabPage0.Size = New System.Drawing.Size(777, 86)
        Me.SSTab3_TabPage0.TabIndex = 0
        Me.SSTab3_TabPage0.Text = "Celetista"
        Me.VB6Label1.Appearance = CType(0, VBLibrary.VB6AppearanceConstants)
        Me.VB6Label1.BackColor = System.Drawing.SystemColors.Window
    End Sub
#End Region
End Class
