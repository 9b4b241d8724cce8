Partial Friend Class f76CadFuncional
    Inherits VBLibrary.VB6Form
#Region "Windows Form Designer generated code "
    <DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f76CadFuncional))
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(8, 12)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(123, 13)
        Me.Label27.TabIndex = 327
        Me.Label27.Text = "Gratificações de Função"
        Me.chkActingManager.BackColor = System.Drawing.SystemColors.Control
        Me.chkActingManager.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkActingManager.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkActingManager.Location = New System.Drawing.Point(624, 160)
        Me.chkActingManager.Name = "chkActingManager"
        Me.chkActingManager.Size = New System.Drawing.Size(134, 17)
        Me.chkActingManager.TabIndex = 436
        Me.chkActingManager.Text = "Acting Manager"
        Me.ToolTip1.SetToolTip(Me.chkActingManager, "O Colaborador será alojado.")
        Me.chkActingManager.UseVisualStyleBackColor = False
        Me.SSTab1_TabPage4.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage4.Controls.Add(Me.frCaged)
        Me.SSTab1_TabPage4.Controls.Add(Me.frFGTS)
        Me.SSTab1_TabPage4.Controls.Add(Me.frRAIS)
        Me.SSTab1_TabPage4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage4.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage4.Name = "SSTab1_TabPage4"
        Me.SSTab1_TabPage4.Size = New System.Drawing.Size(809, 430)
        Me.SSTab1_TabPage4.TabIndex = 4
        Me.SSTab1_TabPage4.Text = "RAIS/FGTS/CAGED"
        Me.frCaged.BackColor = System.Drawing.SystemColors.Control
        Me.frCaged.Controls.Add(Me.chkOpc_014)
        Me.frCaged.Controls.Add(Me.chkOpc_011)
        Me.frCaged.Controls.Add(Me.cmdPlist_021)
        Me.frCaged.Controls.Add(Me.txCampo_031)
        Me.frCaged.Controls.Add(Me.txeCampo_022)
        Me.frCaged.Controls.Add(Me.lblCAGEDDesc)
        Me.frCaged.Controls.Add(Me.lblCagedDtRegistro)
        Me.frCaged.Controls.Add(Me.lblTpAdmCAGED)
        Me.frCaged.Controls.Add(Me.Label29_010)
        Me.frCaged.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frCaged.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frCaged.Location = New System.Drawing.Point(16, 322)
        Me.frCaged.Name = "frCaged"
        Me.frCaged.Size = New System.Drawing.Size(774, 89)
        Me.frCaged.TabIndex = 356
        Me.frCaged.TabStop = False
        Me.frCaged.Text = "CAGED"
        Me.chkOpc_014.BackColor = System.Drawing.SystemColors.Control
        Me.chkOpc_014.Enabled = False
        Me.chkOpc_014.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOpc_014.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkOpc_014.Location = New System.Drawing.Point(431, 37)
        Me.chkOpc_014.Name = "chkOpc_014"
        Me.chkOpc_014.Size = New System.Drawing.Size(285, 16)
        Me.chkOpc_014.TabIndex = 520
        Me.chkOpc_014.Text = "Gerar CAGED Referente Admissão Imediatamente"
        Me.ToolTip1.SetToolTip(Me.chkOpc_014, "Identifique se o CAGED referente à admissão do colaborador deverá ser gerado imed" & _
                "iatamente.")
        Me.chkOpc_014.UseVisualStyleBackColor = False
        Me.chkOpc_011.BackColor = System.Drawing.SystemColors.Control
        Me.chkOpc_011.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOpc_011.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkOpc_011.Location = New System.Drawing.Point(405, 16)
        Me.chkOpc_011.Name = "chkOpc_011"
        Me.chkOpc_011.Size = New System.Drawing.Size(357, 16)
        Me.chkOpc_011.TabIndex = 63
        Me.chkOpc_011.Text = "Colaborador Admitido com Recebimento de Seg. Desemprego"
        Me.ToolTip1.SetToolTip(Me.chkOpc_011, "Identifique se o colaborador está recebendo seguro desemprego por ocasião da admi" & _
                "ssão ou processo de requerimento em tramitação.")
        Me.chkOpc_011.UseVisualStyleBackColor = False
        Me.cmdPlist_021.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_021.DisabledPicture = CType(resources.GetObject("cmdPlist_021.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_021.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_021.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_021.Location = New System.Drawing.Point(82, 39)
        Me.cmdPlist_021.Name = "cmdPlist_021"
        Me.cmdPlist_021.Picture = CType(resources.GetObject("cmdPlist_021.Picture"), System.Drawing.Image)
        Me.cmdPlist_021.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_021.TabIndex = 357
        Me.cmdPlist_021.TabStop = False
        Me.cmdPlist_021.Text = "..."
        Me.cmdPlist_021.UseVisualStyleBackColor = False
        Me.txCampo_031.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_031.Location = New System.Drawing.Point(14, 40)
        Me.txCampo_031.Name = "txCampo_031"
        Me.txCampo_031.Size = New System.Drawing.Size(65, 20)
        Me.txCampo_031.TabIndex = 62
        Me.txCampo_031.Tag = "TPADCAGE"
        Me.txeCampo_022.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.txeCampo_022.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeCampo_022.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeCampo_022.HidePromptOnLeave = True
        Me.txeCampo_022.Location = New System.Drawing.Point(478, 60)
        Me.txeCampo_022.Mask = "##/##/####"
        Me.txeCampo_022.Name = "txeCampo_022"
        Me.txeCampo_022.ResetOnPrompt = False
        Me.txeCampo_022.ResetOnSpace = False
        Me.txeCampo_022.Size = New System.Drawing.Size(76, 20)
        Me.txeCampo_022.TabIndex = 64
        Me.txeCampo_022.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.lblCAGEDDesc.BackColor = System.Drawing.SystemColors.Control
        Me.lblCAGEDDesc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCAGEDDesc.ForeColor = System.Drawing.Color.Blue
        Me.lblCAGEDDesc.Location = New System.Drawing.Point(562, 56)
        Me.lblCAGEDDesc.Name = "lblCAGEDDesc"
        Me.lblCAGEDDesc.Size = New System.Drawing.Size(206, 27)
        Me.lblCAGEDDesc.TabIndex = 422
        Me.lblCAGEDDesc.Text = "Quando em decorrência de ação fiscal conduzida por Auditor-Fiscal do Trabalho."
        Me.lblCagedDtRegistro.BackColor = System.Drawing.SystemColors.Control
        Me.lblCagedDtRegistro.BackStyle = VBLibrary.VB6BackStyleConstants.vb6BackTransparent
        Me.lblCagedDtRegistro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCagedDtRegistro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCagedDtRegistro.Location = New System.Drawing.Point(403, 62)
        Me.lblCagedDtRegistro.Name = "lblCagedDtRegistro"
        Me.lblCagedDtRegistro.Size = New System.Drawing.Size(73, 13)
        Me.lblCagedDtRegistro.TabIndex = 421
        Me.lblCagedDtRegistro.Text = "Data Registro"
        Me.lblTpAdmCAGED.BackColor = System.Drawing.SystemColors.Control
        Me.lblTpAdmCAGED.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTpAdmCAGED.ForeColor = System.Drawing.Color.Blue
        Me.lblTpAdmCAGED.Location = New System.Drawing.Point(106, 44)
        Me.lblTpAdmCAGED.Name = "lblTpAdmCAGED"
        Me.lblTpAdmCAGED.Size = New System.Drawing.Size(258, 37)
        Me.lblTpAdmCAGED.TabIndex = 359
        Me.lblTpAdmCAGED.Text = "TpAdm"
        Me.Label29_010.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label29_010.AutoSize = True
        Me.Label29_010.BackColor = System.Drawing.SystemColors.Window
        Me.Label29_010.BackStyle = VBLibrary.VB6BackStyleConstants.vb6BackTransparent
        Me.Label29_010.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29_010.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label29_010.Location = New System.Drawing.Point(11, 24)
        Me.Label29_010.Name = "Label29_010"
        Me.Label29_010.Size = New System.Drawing.Size(131, 13)
        Me.Label29_010.TabIndex = 358
        Me.Label29_010.Text = "Tipo de Admissão CAGED"
        Me.frFGTS.BackColor = System.Drawing.SystemColors.Control
        Me.frFGTS.Controls.Add(Me.cmdPlist_020)
        Me.frFGTS.Controls.Add(Me.txCampo_030)
        Me.frFGTS.Controls.Add(Me.cmdPlist_019)
        Me.frFGTS.Controls.Add(Me.txCampo_029)
        Me.frFGTS.Controls.Add(Me.txeCampo_005)
        Me.frFGTS.Controls.Add(Me.txeCampo_006)
        Me.frFGTS.Controls.Add(Me.Label36)
        Me.frFGTS.Controls.Add(Me.lblBancoFGTS)
        Me.frFGTS.Controls.Add(Me.Label29_008)
        Me.frFGTS.Controls.Add(Me.lblTpAdmFGTS)
        Me.frFGTS.Controls.Add(Me.Label29_009)
        Me.frFGTS.Controls.Add(Me.Label29_007)
        Me.frFGTS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frFGTS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frFGTS.Location = New System.Drawing.Point(16, 214)
        Me.frFGTS.Name = "frFGTS"
        Me.frFGTS.Size = New System.Drawing.Size(774, 73)
        Me.frFGTS.TabIndex = 347
        Me.frFGTS.TabStop = False
        Me.frFGTS.Text = "FGTS"
        Me.cmdPlist_020.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_020.DisabledPicture = CType(resources.GetObject("cmdPlist_020.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_020.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_020.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_020.Location = New System.Drawing.Point(156, 43)
        Me.cmdPlist_020.Name = "cmdPlist_020"
        Me.cmdPlist_020.Picture = CType(resources.GetObject("cmdPlist_020.Picture"), System.Drawing.Image)
        Me.cmdPlist_020.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_020.TabIndex = 352
        Me.cmdPlist_020.TabStop = False
        Me.cmdPlist_020.Text = "..."
        Me.cmdPlist_020.UseVisualStyleBackColor = False
        Me.txCampo_030.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_030.Location = New System.Drawing.Point(88, 44)
        Me.txCampo_030.MaxLength = 8
        Me.txCampo_030.Name = "txCampo_030"
        Me.txCampo_030.Size = New System.Drawing.Size(65, 20)
        Me.txCampo_030.TabIndex = 60
        Me.cmdPlist_019.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_019.DisabledPicture = CType(resources.GetObject("cmdPlist_019.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_019.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_019.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_019.Location = New System.Drawing.Point(352, 19)
        Me.cmdPlist_019.Name = "cmdPlist_019"
        Me.cmdPlist_019.Picture = CType(resources.GetObject("cmdPlist_019.Picture"), System.Drawing.Image)
        Me.cmdPlist_019.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_019.TabIndex = 349
        Me.cmdPlist_019.TabStop = False
        Me.cmdPlist_019.Text = "..."
        Me.cmdPlist_019.UseVisualStyleBackColor = False
        Me.txCampo_029.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_029.Location = New System.Drawing.Point(284, 20)
        Me.txCampo_029.Name = "txCampo_029"
        Me.txCampo_029.Size = New System.Drawing.Size(65, 20)
        Me.txCampo_029.TabIndex = 59
        Me.txCampo_029.Tag = "TPADFGTS"
        Me.txeCampo_005.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.txeCampo_005.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeCampo_005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeCampo_005.HidePromptOnLeave = True
        Me.txeCampo_005.Location = New System.Drawing.Point(88, 20)
        Me.txeCampo_005.Mask = "##/##/####"
        Me.txeCampo_005.Name = "txeCampo_005"
        Me.txeCampo_005.ResetOnPrompt = False
        Me.txeCampo_005.ResetOnSpace = False
        Me.txeCampo_005.Size = New System.Drawing.Size(89, 20)
        Me.txeCampo_005.TabIndex = 58
        Me.txeCampo_005.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeCampo_006.AllowPromptAsInput = False
        Me.txeCampo_006.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.txeCampo_006.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeCampo_006.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeCampo_006.HidePromptOnLeave = True
        Me.txeCampo_006.Location = New System.Drawing.Point(624, 44)
        Me.txeCampo_006.Name = "txeCampo_006"
        Me.txeCampo_006.ResetOnPrompt = False
        Me.txeCampo_006.ResetOnSpace = False
        Me.txeCampo_006.Size = New System.Drawing.Size(137, 20)
        Me.txeCampo_006.TabIndex = 61
        Me.txeCampo_006.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.Label36.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.SystemColors.Window
        Me.Label36.BackStyle = VBLibrary.VB6BackStyleConstants.vb6BackTransparent
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label36.Location = New System.Drawing.Point(547, 47)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(75, 13)
        Me.Label36.TabIndex = 355
        Me.Label36.Text = "Número Conta"
        Me.lblBancoFGTS.BackColor = System.Drawing.SystemColors.Control
        Me.lblBancoFGTS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBancoFGTS.ForeColor = System.Drawing.Color.Blue
        Me.lblBancoFGTS.Location = New System.Drawing.Point(188, 48)
        Me.lblBancoFGTS.Name = "lblBancoFGTS"
        Me.lblBancoFGTS.Size = New System.Drawing.Size(331, 13)
        Me.lblBancoFGTS.TabIndex = 354
        Me.lblBancoFGTS.Text = "Banco"
        Me.Label29_008.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label29_008.AutoSize = True
        Me.Label29_008.BackColor = System.Drawing.SystemColors.Window
        Me.Label29_008.BackStyle = VBLibrary.VB6BackStyleConstants.vb6BackTransparent
        Me.Label29_008.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29_008.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label29_008.Location = New System.Drawing.Point(17, 47)
        Me.Label29_008.Name = "Label29_008"
        Me.Label29_008.Size = New System.Drawing.Size(69, 13)
        Me.Label29_008.TabIndex = 353
        Me.Label29_008.Text = "Banco FGTS"
        Me.lblTpAdmFGTS.BackColor = System.Drawing.SystemColors.Control
        Me.lblTpAdmFGTS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTpAdmFGTS.ForeColor = System.Drawing.Color.Blue
        Me.lblTpAdmFGTS.Location = New System.Drawing.Point(380, 24)
        Me.lblTpAdmFGTS.Name = "lblTpAdmFGTS"
        Me.lblTpAdmFGTS.Size = New System.Drawing.Size(349, 13)
        Me.lblTpAdmFGTS.TabIndex = 351
        Me.lblTpAdmFGTS.Text = "TpAdmis"
        Me.Label29_009.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label29_009.AutoSize = True
        Me.Label29_009.BackColor = System.Drawing.SystemColors.Window
        Me.Label29_009.BackStyle = VBLibrary.VB6BackStyleConstants.vb6BackTransparent
        Me.Label29_009.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29_009.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label29_009.Location = New System.Drawing.Point(191, 23)
        Me.Label29_009.Name = "Label29_009"
        Me.Label29_009.Size = New System.Drawing.Size(91, 13)
        Me.Label29_009.TabIndex = 350
        Me.Label29_009.Text = "Tipo de Admissão"
        Me.Label29_007.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label29_007.AutoSize = True
        Me.Label29_007.BackColor = System.Drawing.SystemColors.Window
        Me.Label29_007.BackStyle = VBLibrary.VB6BackStyleConstants.vb6BackTransparent
        Me.Label29_007.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29_007.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label29_007.Location = New System.Drawing.Point(6, 23)
        Me.Label29_007.Name = "Label29_007"
        Me.Label29_007.Size = New System.Drawing.Size(80, 13)
        Me.Label29_007.TabIndex = 348
        Me.Label29_007.Text = "Data de Opção"
        Me.frRAIS.BackColor = System.Drawing.SystemColors.Control
        Me.frRAIS.Controls.Add(Me.txCampo_025)
        Me.frRAIS.Controls.Add(Me.txCampo_024)
        Me.frRAIS.Controls.Add(Me.txCampo_023)
        Me.frRAIS.Controls.Add(Me.txCampo_042)
        Me.frRAIS.Controls.Add(Me.cmdPlist_008)
        Me.frRAIS.Controls.Add(Me.cmdPlist_018)
        Me.frRAIS.Controls.Add(Me.txCampo_028)
        Me.frRAIS.Controls.Add(Me.cmdPlist_017)
        Me.frRAIS.Controls.Add(Me.txCampo_027)
        Me.frRAIS.Controls.Add(Me.cmdPlist_016)
        Me.frRAIS.Controls.Add(Me.txCampo_026)
        Me.frRAIS.Controls.Add(Me.Frame6)
        Me.frRAIS.Controls.Add(Me.chkOpc_003)
        Me.frRAIS.Controls.Add(Me.Label29_006)
        Me.frRAIS.Controls.Add(Me.Label29_005)
        Me.frRAIS.Controls.Add(Me.Label29_004)
        Me.frRAIS.Controls.Add(Me.Label29_003)
        Me.frRAIS.Controls.Add(Me.lblRacaCor)
        Me.frRAIS.Controls.Add(Me.lblVinculo)
        Me.frRAIS.Controls.Add(Me.Label29_002)
        Me.frRAIS.Controls.Add(Me.lblTpSalRAIS)
        Me.frRAIS.Controls.Add(Me.Label29_001)
        Me.frRAIS.Controls.Add(Me.lblTpAdmRAIS)
        Me.frRAIS.Controls.Add(Me.Label29_000)
        Me.frRAIS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frRAIS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frRAIS.Location = New System.Drawing.Point(16, 16)
        Me.frRAIS.Name = "frRAIS"
        Me.frRAIS.Size = New System.Drawing.Size(774, 169)
        Me.frRAIS.TabIndex = 328
        Me.frRAIS.TabStop = False
        Me.frRAIS.Text = "RAIS"
        Me.txCampo_025.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_025.Location = New System.Drawing.Point(522, 140)
        Me.txCampo_025.MaxLength = 2
        Me.txCampo_025.Name = "txCampo_025"
        Me.txCampo_025.Size = New System.Drawing.Size(57, 20)
        Me.txCampo_025.TabIndex = 56
        Me.txCampo_024.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_024.Location = New System.Drawing.Point(288, 140)
        Me.txCampo_024.MaxLength = 2
        Me.txCampo_024.Name = "txCampo_024"
        Me.txCampo_024.Size = New System.Drawing.Size(57, 20)
        Me.txCampo_024.TabIndex = 55
        Me.txCampo_023.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_023.Location = New System.Drawing.Point(100, 140)
        Me.txCampo_023.MaxLength = 2
        Me.txCampo_023.Name = "txCampo_023"
        Me.txCampo_023.Size = New System.Drawing.Size(49, 20)
        Me.txCampo_023.TabIndex = 54
        Me.txCampo_042.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_042.Location = New System.Drawing.Point(100, 116)
        Me.txCampo_042.Name = "txCampo_042"
        Me.txCampo_042.Size = New System.Drawing.Size(49, 20)
        Me.txCampo_042.TabIndex = 53
        Me.txCampo_042.Tag = "RACACOR"
        Me.cmdPlist_008.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_008.DisabledPicture = CType(resources.GetObject("cmdPlist_008.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_008.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_008.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_008.Location = New System.Drawing.Point(152, 115)
        Me.cmdPlist_008.Name = "cmdPlist_008"
        Me.cmdPlist_008.Picture = CType(resources.GetObject("cmdPlist_008.Picture"), System.Drawing.Image)
        Me.cmdPlist_008.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_008.TabIndex = 341
        Me.cmdPlist_008.TabStop = False
        Me.cmdPlist_008.Text = "..."
        Me.cmdPlist_008.UseVisualStyleBackColor = False
        Me.cmdPlist_018.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_018.DisabledPicture = CType(resources.GetObject("cmdPlist_018.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_018.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_018.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_018.Location = New System.Drawing.Point(152, 91)
        Me.cmdPlist_018.Name = "cmdPlist_018"
        Me.cmdPlist_018.Picture = CType(resources.GetObject("cmdPlist_018.Picture"), System.Drawing.Image)
        Me.cmdPlist_018.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_018.TabIndex = 338
        Me.cmdPlist_018.TabStop = False
        Me.cmdPlist_018.Text = "..."
        Me.cmdPlist_018.UseVisualStyleBackColor = False
        Me.txCampo_028.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_028.Location = New System.Drawing.Point(100, 92)
        Me.txCampo_028.Name = "txCampo_028"
        Me.txCampo_028.Size = New System.Drawing.Size(49, 20)
        Me.txCampo_028.TabIndex = 52
        Me.txCampo_028.Tag = "VINCRAIS"
        Me.cmdPlist_017.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_017.DisabledPicture = CType(resources.GetObject("cmdPlist_017.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_017.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_017.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_017.Location = New System.Drawing.Point(152, 67)
        Me.cmdPlist_017.Name = "cmdPlist_017"
        Me.cmdPlist_017.Picture = CType(resources.GetObject("cmdPlist_017.Picture"), System.Drawing.Image)
        Me.cmdPlist_017.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_017.TabIndex = 335
        Me.cmdPlist_017.TabStop = False
        Me.cmdPlist_017.Text = "..."
        Me.cmdPlist_017.UseVisualStyleBackColor = False
        Me.txCampo_027.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_027.Location = New System.Drawing.Point(100, 68)
        Me.txCampo_027.Name = "txCampo_027"
        Me.txCampo_027.Size = New System.Drawing.Size(49, 20)
        Me.txCampo_027.TabIndex = 51
        Me.txCampo_027.Tag = "TPSLRAIS"
        Me.cmdPlist_016.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_016.DisabledPicture = CType(resources.GetObject("cmdPlist_016.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_016.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_016.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_016.Location = New System.Drawing.Point(152, 43)
        Me.cmdPlist_016.Name = "cmdPlist_016"
        Me.cmdPlist_016.Picture = CType(resources.GetObject("cmdPlist_016.Picture"), System.Drawing.Image)
        Me.cmdPlist_016.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_016.TabIndex = 332
        Me.cmdPlist_016.TabStop = False
        Me.cmdPlist_016.Text = "..."
        Me.cmdPlist_016.UseVisualStyleBackColor = False
        Me.txCampo_026.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_026.Location = New System.Drawing.Point(100, 44)
        Me.txCampo_026.Name = "txCampo_026"
        Me.txCampo_026.Size = New System.Drawing.Size(49, 20)
        Me.txCampo_026.TabIndex = 50
        Me.txCampo_026.Tag = "TPADRAIS"
        Me.Frame6.BackColor = System.Drawing.SystemColors.Control
        Me.Frame6.Controls.Add(Me.opOpc_004)
        Me.Frame6.Controls.Add(Me.opOpc_003)
        Me.Frame6.Controls.Add(Me.opOpc_002)
        Me.Frame6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame6.Location = New System.Drawing.Point(482, 12)
        Me.Frame6.Name = "Frame6"
        Me.Frame6.Size = New System.Drawing.Size(281, 36)
        Me.Frame6.TabIndex = 329
        Me.Frame6.TabStop = False
        Me.Frame6.Text = "Comissionado"
        Me.opOpc_004.BackColor = System.Drawing.SystemColors.Control
        Me.opOpc_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opOpc_004.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opOpc_004.Location = New System.Drawing.Point(148, 16)
        Me.opOpc_004.Name = "opOpc_004"
        Me.opOpc_004.Size = New System.Drawing.Size(121, 17)
        Me.opOpc_004.TabIndex = 331
        Me.opOpc_004.TabStop = True
        Me.opOpc_004.Text = "Não é comissionado"
        Me.opOpc_004.UseVisualStyleBackColor = False
        Me.opOpc_003.BackColor = System.Drawing.SystemColors.Control
        Me.opOpc_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opOpc_003.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opOpc_003.Location = New System.Drawing.Point(76, 16)
        Me.opOpc_003.Name = "opOpc_003"
        Me.opOpc_003.Size = New System.Drawing.Size(53, 17)
        Me.opOpc_003.TabIndex = 330
        Me.opOpc_003.TabStop = True
        Me.opOpc_003.Text = "Misto"
        Me.opOpc_003.UseVisualStyleBackColor = False
        Me.opOpc_002.BackColor = System.Drawing.SystemColors.Control
        Me.opOpc_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opOpc_002.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opOpc_002.Location = New System.Drawing.Point(12, 16)
        Me.opOpc_002.Name = "opOpc_002"
        Me.opOpc_002.Size = New System.Drawing.Size(49, 17)
        Me.opOpc_002.TabIndex = 57
        Me.opOpc_002.TabStop = True
        Me.opOpc_002.Text = "Puro"
        Me.opOpc_002.UseVisualStyleBackColor = False
        Me.chkOpc_003.BackColor = System.Drawing.SystemColors.Control
        Me.chkOpc_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOpc_003.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkOpc_003.Location = New System.Drawing.Point(12, 20)
        Me.chkOpc_003.Name = "chkOpc_003"
        Me.chkOpc_003.Size = New System.Drawing.Size(118, 17)
        Me.chkOpc_003.TabIndex = 49
        Me.chkOpc_003.Text = "Participa da RAIS"
        Me.chkOpc_003.UseVisualStyleBackColor = False
        Me.Label29_006.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label29_006.AutoSize = True
        Me.Label29_006.BackColor = System.Drawing.SystemColors.Window
        Me.Label29_006.BackStyle = VBLibrary.VB6BackStyleConstants.vb6BackTransparent
        Me.Label29_006.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29_006.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label29_006.Location = New System.Drawing.Point(428, 143)
        Me.Label29_006.Name = "Label29_006"
        Me.Label29_006.Size = New System.Drawing.Size(89, 13)
        Me.Label29_006.TabIndex = 346
        Me.Label29_006.Text = "Nro. Meses RAIS"
        Me.Label29_005.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label29_005.AutoSize = True
        Me.Label29_005.BackColor = System.Drawing.SystemColors.Window
        Me.Label29_005.BackStyle = VBLibrary.VB6BackStyleConstants.vb6BackTransparent
        Me.Label29_005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29_005.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label29_005.Location = New System.Drawing.Point(204, 143)
        Me.Label29_005.Name = "Label29_005"
        Me.Label29_005.Size = New System.Drawing.Size(80, 13)
        Me.Label29_005.TabIndex = 345
        Me.Label29_005.Text = "Mês 13. Salário"
        Me.Label29_004.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label29_004.AutoSize = True
        Me.Label29_004.BackColor = System.Drawing.SystemColors.Window
        Me.Label29_004.BackStyle = VBLibrary.VB6BackStyleConstants.vb6BackTransparent
        Me.Label29_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29_004.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label29_004.Location = New System.Drawing.Point(2, 143)
        Me.Label29_004.Name = "Label29_004"
        Me.Label29_004.Size = New System.Drawing.Size(94, 13)
        Me.Label29_004.TabIndex = 344
        Me.Label29_004.Text = "Mês Adto. 13. Sal."
        Me.Label29_003.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label29_003.AutoSize = True
        Me.Label29_003.BackColor = System.Drawing.SystemColors.Window
        Me.Label29_003.BackStyle = VBLibrary.VB6BackStyleConstants.vb6BackTransparent
        Me.Label29_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29_003.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label29_003.Location = New System.Drawing.Point(42, 119)
        Me.Label29_003.Name = "Label29_003"
        Me.Label29_003.Size = New System.Drawing.Size(54, 13)
        Me.Label29_003.TabIndex = 343
        Me.Label29_003.Text = "Raça/Cor"
        Me.lblRacaCor.AutoSize = True
        Me.lblRacaCor.BackColor = System.Drawing.SystemColors.Control
        Me.lblRacaCor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRacaCor.ForeColor = System.Drawing.Color.Blue
        Me.lblRacaCor.Location = New System.Drawing.Point(176, 120)
        Me.lblRacaCor.Name = "lblRacaCor"
        Me.lblRacaCor.Size = New System.Drawing.Size(49, 13)
        Me.lblRacaCor.TabIndex = 342
        Me.lblRacaCor.Text = "RacaCor"
        Me.lblVinculo.AutoSize = True
        Me.lblVinculo.BackColor = System.Drawing.SystemColors.Control
        Me.lblVinculo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVinculo.ForeColor = System.Drawing.Color.Blue
        Me.lblVinculo.Location = New System.Drawing.Point(176, 96)
        Me.lblVinculo.Name = "lblVinculo"
        Me.lblVinculo.Size = New System.Drawing.Size(42, 13)
        Me.lblVinculo.TabIndex = 340
        Me.lblVinculo.Text = "Vinculo"
        Me.Label29_002.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label29_002.AutoSize = True
        Me.Label29_002.BackColor = System.Drawing.SystemColors.Window
        Me.Label29_002.BackStyle = VBLibrary.VB6BackStyleConstants.vb6BackTransparent
        Me.Label29_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29_002.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label29_002.Location = New System.Drawing.Point(52, 95)
        Me.Label29_002.Name = "Label29_002"
        Me.Label29_002.Size = New System.Drawing.Size(44, 13)
        Me.Label29_002.TabIndex = 339
        Me.Label29_002.Text = "Vínculo"
        Me.lblTpSalRAIS.AutoSize = True
        Me.lblTpSalRAIS.BackColor = System.Drawing.SystemColors.Control
        Me.lblTpSalRAIS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTpSalRAIS.ForeColor = System.Drawing.Color.Blue
        Me.lblTpSalRAIS.Location = New System.Drawing.Point(176, 72)
        Me.lblTpSalRAIS.Name = "lblTpSalRAIS"
        Me.lblTpSalRAIS.Size = New System.Drawing.Size(35, 13)
        Me.lblTpSalRAIS.TabIndex = 337
        Me.lblTpSalRAIS.Text = "TpSal"
        Me.Label29_001.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label29_001.AutoSize = True
        Me.Label29_001.BackColor = System.Drawing.SystemColors.Window
        Me.Label29_001.BackStyle = VBLibrary.VB6BackStyleConstants.vb6BackTransparent
        Me.Label29_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29_001.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label29_001.Location = New System.Drawing.Point(18, 71)
        Me.Label29_001.Name = "Label29_001"
        Me.Label29_001.Size = New System.Drawing.Size(78, 13)
        Me.Label29_001.TabIndex = 336
        Me.Label29_001.Text = "Tipo de Salário"
        Me.lblTpAdmRAIS.AutoSize = True
        Me.lblTpAdmRAIS.BackColor = System.Drawing.SystemColors.Control
        Me.lblTpAdmRAIS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTpAdmRAIS.ForeColor = System.Drawing.Color.Blue
        Me.lblTpAdmRAIS.Location = New System.Drawing.Point(176, 48)
        Me.lblTpAdmRAIS.Name = "lblTpAdmRAIS"
        Me.lblTpAdmRAIS.Size = New System.Drawing.Size(41, 13)
        Me.lblTpAdmRAIS.TabIndex = 334
        Me.lblTpAdmRAIS.Text = "TpAdm"
        Me.Label29_000.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label29_000.AutoSize = True
        Me.Label29_000.BackColor = System.Drawing.SystemColors.Window
        Me.Label29_000.BackStyle = VBLibrary.VB6BackStyleConstants.vb6BackTransparent
        Me.Label29_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29_000.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label29_000.Location = New System.Drawing.Point(5, 47)
        Me.Label29_000.Name = "Label29_000"
        Me.Label29_000.Size = New System.Drawing.Size(91, 13)
        Me.Label29_000.TabIndex = 333
        Me.Label29_000.Text = "Tipo de Admissão"
        Me.SSTab1_TabPage5.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage5.Controls.Add(Me.SSTab2)
        Me.SSTab1_TabPage5.Controls.Add(Me.chkOpc_010)
        Me.SSTab1_TabPage5.Controls.Add(Me.chkOpc_007)
        Me.SSTab1_TabPage5.Controls.Add(Me.SSTab3)
        Me.SSTab1_TabPage5.Controls.Add(Me.frAlvaraJudicial)
        Me.SSTab1_TabPage5.Controls.Add(Me.frSalarioVariavel)
        Me.SSTab1_TabPage5.Controls.Add(Me.cbESTpRegimePrev)
        Me.SSTab1_TabPage5.Controls.Add(Me.frRegimeTrab)
        Me.SSTab1_TabPage5.Controls.Add(Me.Label72)
        Me.SSTab1_TabPage5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage5.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage5.Name = "SSTab1_TabPage5"
        Me.SSTab1_TabPage5.Size = New System.Drawing.Size(809, 430)
        Me.SSTab1_TabPage5.TabIndex = 5
        Me.SSTab1_TabPage5.Text = "eSocial"
        Me.SSTab2.Controls.Add(Me.SSTab2_TabPage0)
        Me.SSTab2.Controls.Add(Me.SSTab2_TabPage1)
        Me.SSTab2.Controls.Add(Me.SSTab2_TabPage2)
        Me.SSTab2.Controls.Add(Me.SSTab2_TabPage3)
        Me.SSTab2.Controls.Add(Me.SSTab2_TabPage4)
        Me.SSTab2.Controls.Add(Me.SSTab2_TabPage5)
        Me.SSTab2.Controls.Add(Me.SSTab2_TabPage6)
        Me.SSTab2.Controls.Add(Me.SSTab2_TabPage7)
        Me.SSTab2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab2.ItemSize = New System.Drawing.Size(62, 20)
        Me.SSTab2.Location = New System.Drawing.Point(8, 215)
        Me.SSTab2.Multiline = True
        Me.SSTab2.Name = "SSTab2"
        Me.SSTab2.SelectedIndex = 0
        Me.SSTab2.ShowToolTips = True
        Me.SSTab2.Size = New System.Drawing.Size(794, 210)
        Me.SSTab2.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.SSTab2.Tab = 0
        Me.SSTab2.TabCaptionAlignment = System.Drawing.StringAlignment.Center
        Me.SSTab2.TabIndex = 448
        Me.SSTab2.TabMaxWidth = 0
        Me.SSTab2_TabPage0.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab2_TabPage0.Controls.Add(Me.frEmpresaCedente)
        Me.SSTab2_TabPage0.Controls.Add(Me.frEmpregoAnterior)
        Me.SSTab2_TabPage0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab2_TabPage0.Location = New System.Drawing.Point(4, 24)
        Me.SSTab2_TabPage0.Name = "SSTab2_TabPage0"
        Me.SSTab2_TabPage0.Size = New System.Drawing.Size(786, 182)
        Me.SSTab2_TabPage0.TabIndex = 0
        Me.SSTab2_TabPage0.Text = "Empregador Anterior/Cedente"
        Me.frEmpresaCedente.BackColor = System.Drawing.SystemColors.Control
        Me.frEmpresaCedente.Controls.Add(Me.frESInfoOnusCedente)
        Me.frEmpresaCedente.Controls.Add(Me.frRegPrevCedido)
        Me.frEmpresaCedente.Controls.Add(Me.frRegTrabCedido)
        Me.frEmpresaCedente.Controls.Add(Me.cmdPlist_051)
        Me.frEmpresaCedente.Controls.Add(Me.txCampo_072)
        Me.frEmpresaCedente.Controls.Add(Me.txCampo_053)
        Me.frEmpresaCedente.Controls.Add(Me.txeCampo_012)
        Me.frEmpresaCedente.Controls.Add(Me.txeCampo_013)
        Me.frEmpresaCedente.Controls.Add(Me.lblCECategOrigem)
        Me.frEmpresaCedente.Controls.Add(Me.Label7)
        Me.frEmpresaCedente.Controls.Add(Me.Label81)
        Me.frEmpresaCedente.Controls.Add(Me.Label80)
        Me.frEmpresaCedente.Controls.Add(Me.Label79)
        Me.frEmpresaCedente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frEmpresaCedente.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frEmpresaCedente.Location = New System.Drawing.Point(372, 16)
        Me.frEmpresaCedente.Name = "frEmpresaCedente"
        Me.frEmpresaCedente.Size = New System.Drawing.Size(407, 145)
        Me.frEmpresaCedente.TabIndex = 373
        Me.frEmpresaCedente.TabStop = False
        Me.frEmpresaCedente.Text = "Empresa Cedente"
        Me.frESInfoOnusCedente.BackColor = System.Drawing.SystemColors.Control
        Me.frESInfoOnusCedente.Controls.Add(Me.opESInfoOnusCedente_003)
        Me.frESInfoOnusCedente.Controls.Add(Me.opESInfoOnusCedente_002)
        Me.frESInfoOnusCedente.Controls.Add(Me.opESInfoOnusCedente_001)

    End Sub

#End Region

End Class
