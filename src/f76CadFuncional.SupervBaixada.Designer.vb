Partial Class f76CadFuncional
    Inherits VBLibrary.VB6Form

    'OBSERVAÇÃO: O procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart10()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f76CadFuncional))
        Me.cmdPlist_026.Name = "cmdPlist_026"
        Me.cmdPlist_026.Picture = CType(resources.GetObject("cmdPlist_026.Picture"), System.Drawing.Image)
        Me.cmdPlist_026.Size = New System.Drawing.Size(24, 23)
        Me.cmdPlist_026.TabIndex = 276
        Me.cmdPlist_026.TabStop = False
        Me.cmdPlist_026.Text = "..."
        Me.cmdPlist_026.UseVisualStyleBackColor = False
        Me.txeCampo_008.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.txeCampo_008.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeCampo_008.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeCampo_008.HidePromptOnLeave = True
        Me.txeCampo_008.Location = New System.Drawing.Point(300, 24)
        Me.txeCampo_008.Mask = "##/##/####"
        Me.txeCampo_008.Name = "txeCampo_008"
        Me.txeCampo_008.ResetOnPrompt = False
        Me.txeCampo_008.ResetOnSpace = False
        Me.txeCampo_008.Size = New System.Drawing.Size(77, 20)
        Me.txeCampo_008.TabIndex = 124
        Me.txeCampo_008.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeCampo_007.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.txeCampo_007.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeCampo_007.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeCampo_007.HidePromptOnLeave = True
        Me.txeCampo_007.Location = New System.Drawing.Point(108, 24)
        Me.txeCampo_007.Mask = "##/##/####"
        Me.txeCampo_007.Name = "txeCampo_007"
        Me.txeCampo_007.ResetOnPrompt = False
        Me.txeCampo_007.ResetOnSpace = False
        Me.txeCampo_007.Size = New System.Drawing.Size(77, 20)
        Me.txeCampo_007.TabIndex = 123
        Me.txeCampo_007.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.Label4_001.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label4_001.AutoSize = True
        Me.Label4_001.BackColor = System.Drawing.SystemColors.Window
        Me.Label4_001.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label4_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4_001.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label4_001.Location = New System.Drawing.Point(205, 27)
        Me.Label4_001.Name = "Label4_001"
        Me.Label4_001.Size = New System.Drawing.Size(92, 13)
        Me.Label4_001.TabIndex = 292
        Me.Label4_001.Text = "Data Aviso Prévio"
        Me.Label4_000.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label4_000.AutoSize = True
        Me.Label4_000.BackColor = System.Drawing.SystemColors.Window
        Me.Label4_000.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label4_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4_000.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label4_000.Location = New System.Drawing.Point(29, 27)
        Me.Label4_000.Name = "Label4_000"
        Me.Label4_000.Size = New System.Drawing.Size(77, 13)
        Me.Label4_000.TabIndex = 291
        Me.Label4_000.Text = "Data Rescisão"
        Me.Label4_002.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label4_002.AutoSize = True
        Me.Label4_002.BackColor = System.Drawing.SystemColors.Window
        Me.Label4_002.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label4_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4_002.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label4_002.Location = New System.Drawing.Point(58, 59)
        Me.Label4_002.Name = "Label4_002"
        Me.Label4_002.Size = New System.Drawing.Size(86, 13)
        Me.Label4_002.TabIndex = 290
        Me.Label4_002.Text = "Motivo da Saída"
        Me.Label4_002.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblMotSai.AutoSize = True
        Me.lblMotSai.BackColor = System.Drawing.SystemColors.Control
        Me.lblMotSai.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMotSai.ForeColor = System.Drawing.Color.Blue
        Me.lblMotSai.Location = New System.Drawing.Point(228, 56)
        Me.lblMotSai.Name = "lblMotSai"
        Me.lblMotSai.Size = New System.Drawing.Size(39, 13)
        Me.lblMotSai.TabIndex = 289
        Me.lblMotSai.Text = "Motivo"
        Me.Label4_003.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label4_003.AutoSize = True
        Me.Label4_003.BackColor = System.Drawing.SystemColors.Window
        Me.Label4_003.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label4_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4_003.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label4_003.Location = New System.Drawing.Point(45, 91)
        Me.Label4_003.Name = "Label4_003"
        Me.Label4_003.Size = New System.Drawing.Size(99, 13)
        Me.Label4_003.TabIndex = 288
        Me.Label4_003.Text = "Causa de Rescisão"
        Me.Label4_003.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblCausaResc.AutoSize = True
        Me.lblCausaResc.BackColor = System.Drawing.SystemColors.Control
        Me.lblCausaResc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCausaResc.ForeColor = System.Drawing.Color.Blue
        Me.lblCausaResc.Location = New System.Drawing.Point(228, 88)
        Me.lblCausaResc.Name = "lblCausaResc"
        Me.lblCausaResc.Size = New System.Drawing.Size(37, 13)
        Me.lblCausaResc.TabIndex = 287
        Me.lblCausaResc.Text = "Causa"
        Me.Label4_004.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label4_004.AutoSize = True
        Me.Label4_004.BackColor = System.Drawing.SystemColors.Window
        Me.Label4_004.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label4_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4_004.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label4_004.Location = New System.Drawing.Point(17, 123)
        Me.Label4_004.Name = "Label4_004"
        Me.Label4_004.Size = New System.Drawing.Size(127, 13)
        Me.Label4_004.TabIndex = 286
        Me.Label4_004.Text = "Causa de Rescisão RAIS"
        Me.Label4_004.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblCausaRAIS.AutoSize = True
        Me.lblCausaRAIS.BackColor = System.Drawing.SystemColors.Control
        Me.lblCausaRAIS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCausaRAIS.ForeColor = System.Drawing.Color.Blue
        Me.lblCausaRAIS.Location = New System.Drawing.Point(228, 120)
        Me.lblCausaRAIS.Name = "lblCausaRAIS"
        Me.lblCausaRAIS.Size = New System.Drawing.Size(62, 13)
        Me.lblCausaRAIS.TabIndex = 285
        Me.lblCausaRAIS.Text = "CausaRAIS"
        Me.Label4_005.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label4_005.AutoSize = True
        Me.Label4_005.BackColor = System.Drawing.SystemColors.Window
        Me.Label4_005.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label4_005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4_005.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label4_005.Location = New System.Drawing.Point(5, 155)
        Me.Label4_005.Name = "Label4_005"
        Me.Label4_005.Size = New System.Drawing.Size(139, 13)
        Me.Label4_005.TabIndex = 284
        Me.Label4_005.Text = "Causa de Rescisão CAGED"
        Me.Label4_005.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblCausaCAGED.AutoSize = True
        Me.lblCausaCAGED.BackColor = System.Drawing.SystemColors.Control
        Me.lblCausaCAGED.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCausaCAGED.ForeColor = System.Drawing.Color.Blue
        Me.lblCausaCAGED.Location = New System.Drawing.Point(228, 152)
        Me.lblCausaCAGED.Name = "lblCausaCAGED"
        Me.lblCausaCAGED.Size = New System.Drawing.Size(74, 13)
        Me.lblCausaCAGED.TabIndex = 283
        Me.lblCausaCAGED.Text = "CausaCAGED"
        Me.Label4_006.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label4_006.AutoSize = True
        Me.Label4_006.BackColor = System.Drawing.SystemColors.Window
        Me.Label4_006.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label4_006.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4_006.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label4_006.Location = New System.Drawing.Point(14, 187)
        Me.Label4_006.Name = "Label4_006"
        Me.Label4_006.Size = New System.Drawing.Size(130, 13)
        Me.Label4_006.TabIndex = 282
        Me.Label4_006.Text = "Causa de Rescisão FGTS"
        Me.Label4_006.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblCausaFGTS.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.lblCausaFGTS.AutoSize = True
        Me.lblCausaFGTS.BackColor = System.Drawing.SystemColors.Window
        Me.lblCausaFGTS.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.lblCausaFGTS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCausaFGTS.ForeColor = System.Drawing.Color.Blue
        Me.lblCausaFGTS.Location = New System.Drawing.Point(228, 184)
        Me.lblCausaFGTS.Name = "lblCausaFGTS"
        Me.lblCausaFGTS.Size = New System.Drawing.Size(65, 13)
        Me.lblCausaFGTS.TabIndex = 281
        Me.lblCausaFGTS.Text = "CausaFGTS"
        Me.SSTab1_TabPage7.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage7.Controls.Add(Me.Label52_001)
        Me.SSTab1_TabPage7.Controls.Add(Me.Label52_000)
        Me.SSTab1_TabPage7.Controls.Add(Me.CRMATR2)
        Me.SSTab1_TabPage7.Controls.Add(Me.Frame9)
        Me.SSTab1_TabPage7.Controls.Add(Me.cmdPlist_049)
        Me.SSTab1_TabPage7.Controls.Add(Me.txCampo_069)
        Me.SSTab1_TabPage7.Controls.Add(Me.cmdPlist_048)
        Me.SSTab1_TabPage7.Controls.Add(Me.txCampo_068)
        Me.SSTab1_TabPage7.Controls.Add(Me.chkSecretaria2)
        Me.SSTab1_TabPage7.Controls.Add(Me.chkSecretaria1)
        Me.SSTab1_TabPage7.Controls.Add(Me.Frame5)
        Me.SSTab1_TabPage7.Controls.Add(Me.frBaixada)
        Me.SSTab1_TabPage7.Controls.Add(Me.cbEmpresa)
        Me.SSTab1_TabPage7.Controls.Add(Me.CRMATR1)
        Me.SSTab1_TabPage7.Controls.Add(Me.lblCodPessoaTit)
        Me.SSTab1_TabPage7.Controls.Add(Me.lblCodPessoa)
        Me.SSTab1_TabPage7.Controls.Add(Me.lblEmpresa)
        Me.SSTab1_TabPage7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage7.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage7.Name = "SSTab1_TabPage7"
        Me.SSTab1_TabPage7.Size = New System.Drawing.Size(809, 430)
        Me.SSTab1_TabPage7.TabIndex = 7
        Me.SSTab1_TabPage7.Text = "Superv./Baixada"
        Me.Label52_001.AutoSize = True
        Me.Label52_001.BackColor = System.Drawing.SystemColors.Control
        Me.Label52_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label52_001.Location = New System.Drawing.Point(12, 5)
        Me.Label52_001.Name = "Label52_001"
        Me.Label52_001.Size = New System.Drawing.Size(150, 13)
        Me.Label52_001.TabIndex = 539
        Me.Label52_001.Text = "Seleção do Supervisor Auxiliar"
        Me.Label52_001.Visible = False
        Me.Label52_000.AutoSize = True
        Me.Label52_000.BackColor = System.Drawing.SystemColors.Control
        Me.Label52_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label52_000.Location = New System.Drawing.Point(11, 96)
        Me.Label52_000.Name = "Label52_000"
        Me.Label52_000.Size = New System.Drawing.Size(157, 13)
        Me.Label52_000.TabIndex = 538
        Me.Label52_000.Text = "Seleção do Supervisor Imediato"
        Me.Label52_000.Visible = False
        Me.CRMATR2.AutoRedraw = True
        Me.CRMATR2.BackColor = System.Drawing.SystemColors.Control
        Me.CRMATR2.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.CRMATR2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRMATR2.Location = New System.Drawing.Point(8, 19)
        Me.CRMATR2.MaximumSize = New System.Drawing.Size(694, 98)
        Me.CRMATR2.MinimumSize = New System.Drawing.Size(414, 76)
        Me.CRMATR2.Name = "CRMATR2"
        Me.CRMATR2.ScaleMode = VBLibrary.VBRUN.ScaleModeConstants.vbPixels
        Me.CRMATR2.Size = New System.Drawing.Size(693, 76)
        Me.CRMATR2.TabIndex = 537
        Me.Frame9.BackColor = System.Drawing.SystemColors.Control
        Me.Frame9.Controls.Add(Me.txCampo_071)
        Me.Frame9.Controls.Add(Me.opPossuiCarro_000)
        Me.Frame9.Controls.Add(Me.opPossuiCarro_001)
        Me.Frame9.Controls.Add(Me.txeCampo_028)
        Me.Frame9.Controls.Add(Me.txeCampo_029)
        Me.Frame9.Controls.Add(Me.Label8_009)
        Me.Frame9.Controls.Add(Me.Label8_008)
        Me.Frame9.Controls.Add(Me.Label8_007)
        Me.Frame9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame9.Location = New System.Drawing.Point(14, 308)
        Me.Frame9.Name = "Frame9"
        Me.Frame9.Size = New System.Drawing.Size(787, 39)
        Me.Frame9.TabIndex = 442
        Me.Frame9.TabStop = False
        Me.Frame9.Text = "Possui Carro?"
        Me.txCampo_071.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_071.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txCampo_071.Location = New System.Drawing.Point(620, 14)
        Me.txCampo_071.MaxLength = 12
        Me.txCampo_071.Name = "txCampo_071"
        Me.txCampo_071.Size = New System.Drawing.Size(113, 20)
        Me.txCampo_071.TabIndex = 143
        Me.txCampo_071.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.opPossuiCarro_000.BackColor = System.Drawing.SystemColors.Control
        Me.opPossuiCarro_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opPossuiCarro_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opPossuiCarro_000.Location = New System.Drawing.Point(16, 17)
        Me.opPossuiCarro_000.Name = "opPossuiCarro_000"
        Me.opPossuiCarro_000.Size = New System.Drawing.Size(42, 16)
        Me.opPossuiCarro_000.TabIndex = 140
        Me.opPossuiCarro_000.TabStop = True
        Me.opPossuiCarro_000.Text = "Sim"
        Me.opPossuiCarro_000.UseVisualStyleBackColor = False
        Me.opPossuiCarro_001.BackColor = System.Drawing.SystemColors.Control
        Me.opPossuiCarro_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opPossuiCarro_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opPossuiCarro_001.Location = New System.Drawing.Point(68, 18)
        Me.opPossuiCarro_001.Name = "opPossuiCarro_001"
        Me.opPossuiCarro_001.Size = New System.Drawing.Size(52, 16)
        Me.opPossuiCarro_001.TabIndex = 443
        Me.opPossuiCarro_001.TabStop = True
        Me.opPossuiCarro_001.Text = "Não"
        Me.opPossuiCarro_001.UseVisualStyleBackColor = False
        Me.txeCampo_028.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.txeCampo_028.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeCampo_028.Enabled = False
        Me.txeCampo_028.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeCampo_028.HidePromptOnLeave = True
        Me.txeCampo_028.Location = New System.Drawing.Point(196, 14)
        Me.txeCampo_028.Mask = "##/##/####"
        Me.txeCampo_028.Name = "txeCampo_028"
        Me.txeCampo_028.ResetOnPrompt = False
        Me.txeCampo_028.ResetOnSpace = False
        Me.txeCampo_028.Size = New System.Drawing.Size(77, 20)
        Me.txeCampo_028.TabIndex = 141
        Me.txeCampo_028.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeCampo_029.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.txeCampo_029.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeCampo_029.Enabled = False
        Me.txeCampo_029.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeCampo_029.HidePromptOnLeave = True
        Me.txeCampo_029.Location = New System.Drawing.Point(332, 14)
        Me.txeCampo_029.Mask = "##/##/####"
        Me.txeCampo_029.Name = "txeCampo_029"
        Me.txeCampo_029.ResetOnPrompt = False
        Me.txeCampo_029.ResetOnSpace = False
        Me.txeCampo_029.Size = New System.Drawing.Size(77, 20)
        Me.txeCampo_029.TabIndex = 142
        Me.txeCampo_029.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.Label8_009.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label8_009.AutoSize = True
        Me.Label8_009.BackColor = System.Drawing.SystemColors.Window
        Me.Label8_009.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label8_009.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8_009.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label8_009.Location = New System.Drawing.Point(281, 17)
        Me.Label8_009.Name = "Label8_009"
        Me.Label8_009.Size = New System.Drawing.Size(49, 13)
        Me.Label8_009.TabIndex = 446
        Me.Label8_009.Text = "Data Fim"
        Me.Label8_008.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label8_008.AutoSize = True
        Me.Label8_008.BackColor = System.Drawing.SystemColors.Window
        Me.Label8_008.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label8_008.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8_008.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label8_008.Location = New System.Drawing.Point(481, 17)
        Me.Label8_008.Name = "Label8_008"
        Me.Label8_008.Size = New System.Drawing.Size(136, 13)
        Me.Label8_008.TabIndex = 445
        Me.Label8_008.Text = "Valor de Reembolso de KM"
        Me.Label8_007.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label8_007.AutoSize = True
        Me.Label8_007.BackColor = System.Drawing.SystemColors.Window
        Me.Label8_007.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label8_007.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8_007.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label8_007.Location = New System.Drawing.Point(133, 17)
        Me.Label8_007.Name = "Label8_007"
        Me.Label8_007.Size = New System.Drawing.Size(60, 13)
        Me.Label8_007.TabIndex = 444
        Me.Label8_007.Text = "Data Início"
        Me.cmdPlist_049.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_049.DisabledPicture = CType(resources.GetObject("cmdPlist_049.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_049.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_049.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_049.Location = New System.Drawing.Point(755, 195)
        Me.cmdPlist_049.Name = "cmdPlist_049"
        Me.cmdPlist_049.Picture = CType(resources.GetObject("cmdPlist_049.Picture"), System.Drawing.Image)
        Me.cmdPlist_049.Size = New System.Drawing.Size(25, 22)
        Me.cmdPlist_049.TabIndex = 438
        Me.cmdPlist_049.TabStop = False
        Me.cmdPlist_049.Text = "..."
        Me.cmdPlist_049.UseVisualStyleBackColor = False
        Me.txCampo_069.Enabled = False
        Me.txCampo_069.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_069.Location = New System.Drawing.Point(484, 196)
        Me.txCampo_069.Name = "txCampo_069"
        Me.txCampo_069.Size = New System.Drawing.Size(267, 20)
        Me.txCampo_069.TabIndex = 136
        Me.cmdPlist_048.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_048.DisabledPicture = CType(resources.GetObject("cmdPlist_048.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_048.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_048.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_048.Location = New System.Drawing.Point(371, 195)
        Me.cmdPlist_048.Name = "cmdPlist_048"
        Me.cmdPlist_048.Picture = CType(resources.GetObject("cmdPlist_048.Picture"), System.Drawing.Image)
        Me.cmdPlist_048.Size = New System.Drawing.Size(25, 22)
        Me.cmdPlist_048.TabIndex = 437
        Me.cmdPlist_048.TabStop = False
        Me.cmdPlist_048.Text = "..."
        Me.cmdPlist_048.UseVisualStyleBackColor = False
        Me.txCampo_068.Enabled = False
        Me.txCampo_068.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_068.Location = New System.Drawing.Point(100, 196)
        Me.txCampo_068.Name = "txCampo_068"
        Me.txCampo_068.Size = New System.Drawing.Size(267, 20)
        Me.txCampo_068.TabIndex = 134
        Me.chkSecretaria2.BackColor = System.Drawing.SystemColors.Control
        Me.chkSecretaria2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSecretaria2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSecretaria2.Location = New System.Drawing.Point(404, 200)
        Me.chkSecretaria2.Name = "chkSecretaria2"
        Me.chkSecretaria2.Size = New System.Drawing.Size(77, 17)
        Me.chkSecretaria2.TabIndex = 135
        Me.chkSecretaria2.Text = "Secretária 2"
        Me.ToolTip1.SetToolTip(Me.chkSecretaria2, "O Colaborador será alojado.")
        Me.chkSecretaria2.UseVisualStyleBackColor = False
        Me.chkSecretaria1.BackColor = System.Drawing.SystemColors.Control
        Me.chkSecretaria1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSecretaria1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSecretaria1.Location = New System.Drawing.Point(20, 200)
        Me.chkSecretaria1.Name = "chkSecretaria1"
        Me.chkSecretaria1.Size = New System.Drawing.Size(77, 17)
        Me.chkSecretaria1.TabIndex = 133
        Me.chkSecretaria1.Text = "Secretária 1"
        Me.ToolTip1.SetToolTip(Me.chkSecretaria1, "O Colaborador será alojado.")
        Me.chkSecretaria1.UseVisualStyleBackColor = False
        Me.Frame5.BackColor = System.Drawing.SystemColors.Control
        Me.Frame5.Controls.Add(Me.chkOpc_004)
        Me.Frame5.Controls.Add(Me.Label65)
        Me.Frame5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame5.Location = New System.Drawing.Point(12, 215)
        Me.Frame5.Name = "Frame5"
        Me.Frame5.Size = New System.Drawing.Size(789, 37)
        Me.Frame5.TabIndex = 273
        Me.Frame5.TabStop = False
        Me.chkOpc_004.BackColor = System.Drawing.SystemColors.Control
        Me.chkOpc_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOpc_004.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkOpc_004.Location = New System.Drawing.Point(8, 16)
        Me.chkOpc_004.Name = "chkOpc_004"
        Me.chkOpc_004.Size = New System.Drawing.Size(133, 17)
        Me.chkOpc_004.TabIndex = 137
        Me.chkOpc_004.Text = "Requisitante de Vaga"
        Me.ToolTip1.SetToolTip(Me.chkOpc_004, "O colaborador pode requisitar vaga para processos seltivos.")
        Me.chkOpc_004.UseVisualStyleBackColor = False
        Me.Label65.AutoSize = True
        Me.Label65.BackColor = System.Drawing.SystemColors.Control
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.Blue
        Me.Label65.Location = New System.Drawing.Point(144, 16)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(232, 13)
        Me.Label65.TabIndex = 274
        Me.Label65.Text = "(Pode requisitar vaga para processos seletivos.)"
        Me.frBaixada.BackColor = System.Drawing.SystemColors.Control
        Me.frBaixada.Controls.Add(Me.chkOpc_005)
        Me.frBaixada.Controls.Add(Me.chkOpc_006)
        Me.frBaixada.Controls.Add(Me.txCampo_019)
        Me.frBaixada.Controls.Add(Me.cmdPlist_031)
        Me.frBaixada.Controls.Add(Me.Label64)
        Me.frBaixada.Controls.Add(Me.lblNomeAlojamento)
        Me.frBaixada.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frBaixada.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frBaixada.Location = New System.Drawing.Point(12, 250)
        Me.frBaixada.Name = "frBaixada"
        Me.frBaixada.Size = New System.Drawing.Size(789, 55)
        Me.frBaixada.TabIndex = 268
        Me.frBaixada.TabStop = False
        Me.chkOpc_005.BackColor = System.Drawing.SystemColors.Control
        Me.chkOpc_005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOpc_005.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkOpc_005.Location = New System.Drawing.Point(8, 12)
        Me.chkOpc_005.Name = "chkOpc_005"
        Me.chkOpc_005.Size = New System.Drawing.Size(109, 17)
        Me.chkOpc_005.TabIndex = 138
        Me.chkOpc_005.Text = "Direito à Baixada"
        Me.ToolTip1.SetToolTip(Me.chkOpc_005, "O colaborador possui direito à baixada.")
        Me.chkOpc_005.UseVisualStyleBackColor = False
        Me.chkOpc_006.BackColor = System.Drawing.SystemColors.Control
        Me.chkOpc_006.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOpc_006.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkOpc_006.Location = New System.Drawing.Point(8, 32)
        Me.chkOpc_006.Name = "chkOpc_006"
        Me.chkOpc_006.Size = New System.Drawing.Size(61, 17)
        Me.chkOpc_006.TabIndex = 139
        Me.chkOpc_006.Text = "Alojado"
        Me.ToolTip1.SetToolTip(Me.chkOpc_006, "O Colaborador será alojado.")
        Me.chkOpc_006.UseVisualStyleBackColor = False
        Me.txCampo_019.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txCampo_019.Enabled = False
        Me.txCampo_019.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_019.Location = New System.Drawing.Point(175, 30)
        Me.txCampo_019.Name = "txCampo_019"
        Me.txCampo_019.Size = New System.Drawing.Size(121, 20)
        Me.txCampo_019.TabIndex = 270
        Me.txCampo_019.Tag = "MOTVOSAI"
        Me.cmdPlist_031.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_031.DisabledPicture = CType(resources.GetObject("cmdPlist_031.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_031.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_031.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_031.Location = New System.Drawing.Point(273, 30)
        Me.cmdPlist_031.Name = "cmdPlist_031"
        Me.cmdPlist_031.Picture = CType(resources.GetObject("cmdPlist_031.Picture"), System.Drawing.Image)
        Me.cmdPlist_031.Size = New System.Drawing.Size(24, 21)
        Me.cmdPlist_031.TabIndex = 269
        Me.cmdPlist_031.TabStop = False
        Me.cmdPlist_031.Text = "..."
        Me.cmdPlist_031.UseVisualStyleBackColor = False
        Me.Label64.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label64.AutoSize = True
        Me.Label64.BackColor = System.Drawing.SystemColors.Window
        Me.Label64.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label64.Location = New System.Drawing.Point(113, 33)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(59, 13)
        Me.Label64.TabIndex = 272
        Me.Label64.Text = "Alojamento"
        Me.lblNomeAlojamento.AutoSize = True
        Me.lblNomeAlojamento.BackColor = System.Drawing.SystemColors.Control
        Me.lblNomeAlojamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeAlojamento.ForeColor = System.Drawing.Color.Blue
        Me.lblNomeAlojamento.Location = New System.Drawing.Point(303, 34)
        Me.lblNomeAlojamento.Name = "lblNomeAlojamento"
        Me.lblNomeAlojamento.Size = New System.Drawing.Size(97, 13)
        Me.lblNomeAlojamento.TabIndex = 271
        Me.lblNomeAlojamento.Text = "lblNomeAlojamento"
        Me.cbEmpresa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEmpresa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbEmpresa.Location = New System.Drawing.Point(15, 372)
        Me.cbEmpresa.Name = "cbEmpresa"
        Me.cbEmpresa.Size = New System.Drawing.Size(585, 21)
        Me.cbEmpresa.Style = VBLibrary.VBRUN.ComboBoxConstants.vbComboDropdownList
        Me.cbEmpresa.TabIndex = 131
        Me.CRMATR1.AutoRedraw = True
        Me.CRMATR1.BackColor = System.Drawing.SystemColors.Control
        Me.CRMATR1.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.CRMATR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRMATR1.Location = New System.Drawing.Point(7, 114)
        Me.CRMATR1.MaximumSize = New System.Drawing.Size(694, 98)
        Me.CRMATR1.MinimumSize = New System.Drawing.Size(414, 76)
        Me.CRMATR1.Name = "CRMATR1"
        Me.CRMATR1.ScaleMode = VBLibrary.VBRUN.ScaleModeConstants.vbPixels
        Me.CRMATR1.Size = New System.Drawing.Size(694, 76)
        Me.CRMATR1.TabIndex = 132
        Me.lblCodPessoaTit.AutoSize = True
        Me.lblCodPessoaTit.BackColor = System.Drawing.SystemColors.Control
        Me.lblCodPessoaTit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodPessoaTit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCodPessoaTit.Location = New System.Drawing.Point(714, 52)
        Me.lblCodPessoaTit.Name = "lblCodPessoaTit"
        Me.lblCodPessoaTit.Size = New System.Drawing.Size(70, 13)
        Me.lblCodPessoaTit.TabIndex = 420
        Me.lblCodPessoaTit.Text = "Cód. Pessoa:"
        Me.lblCodPessoaTit.Visible = False
        Me.lblCodPessoa.AutoSize = True
        Me.lblCodPessoa.BackColor = System.Drawing.SystemColors.Control
        Me.lblCodPessoa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodPessoa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCodPessoa.Location = New System.Drawing.Point(784, 52)
        Me.lblCodPessoa.Name = "lblCodPessoa"
        Me.lblCodPessoa.Size = New System.Drawing.Size(13, 13)
        Me.lblCodPessoa.TabIndex = 419
        Me.lblCodPessoa.Text = "0"
        Me.lblCodPessoa.Visible = False
        Me.lblEmpresa.AutoSize = True
        Me.lblEmpresa.BackColor = System.Drawing.SystemColors.Control
        Me.lblEmpresa.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.lblEmpresa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmpresa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEmpresa.Location = New System.Drawing.Point(12, 356)
        Me.lblEmpresa.Name = "lblEmpresa"
        Me.lblEmpresa.Size = New System.Drawing.Size(48, 13)
        Me.lblEmpresa.TabIndex = 255
        Me.lblEmpresa.Text = "Empresa"
        Me.SSTab1_TabPage8.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage8.Controls.Add(Me.cmdAssinatura)
        Me.SSTab1_TabPage8.Controls.Add(Me.txCampo_037)
        Me.SSTab1_TabPage8.Controls.Add(Me.CRAssinatura1)
        Me.SSTab1_TabPage8.Controls.Add(Me.Label61)
        Me.SSTab1_TabPage8.Controls.Add(Me.Label60)
        Me.SSTab1_TabPage8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage8.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage8.Name = "SSTab1_TabPage8"
        Me.SSTab1_TabPage8.Size = New System.Drawing.Size(809, 430)
        Me.SSTab1_TabPage8.TabIndex = 8
        Me.SSTab1_TabPage8.Text = "Obs./Assinatura"
        Me.cmdAssinatura.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAssinatura.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAssinatura.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAssinatura.Location = New System.Drawing.Point(684, 312)
        Me.cmdAssinatura.Name = "cmdAssinatura"
        Me.cmdAssinatura.Size = New System.Drawing.Size(85, 21)
        Me.cmdAssinatura.TabIndex = 253
        Me.cmdAssinatura.Text = "&Assinatura"
        Me.cmdAssinatura.UseVisualStyleBackColor = False
        Me.txCampo_037.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_037.Location = New System.Drawing.Point(12, 28)
        Me.txCampo_037.MaxLength = 1000
        Me.txCampo_037.Multiline = True
        Me.txCampo_037.Name = "txCampo_037"
        Me.txCampo_037.ScrollBars = VBLibrary.VBRUN.ScrollBarConstants.vbVertical
        Me.txCampo_037.Size = New System.Drawing.Size(779, 157)
        Me.txCampo_037.TabIndex = 144
        Me.txCampo_037.TabStop = False
        Me.CRAssinatura1.AutoRedraw = True
        Me.CRAssinatura1.BackColor = System.Drawing.SystemColors.Control
        Me.CRAssinatura1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRAssinatura1.Location = New System.Drawing.Point(12, 220)
        Me.CRAssinatura1.Name = "CRAssinatura1"
        Me.CRAssinatura1.Size = New System.Drawing.Size(530, 81)
        Me.CRAssinatura1.TabIndex = 145
        Me.Label61.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label61.AutoSize = True
        Me.Label61.BackColor = System.Drawing.SystemColors.Window
        Me.Label61.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label61.Location = New System.Drawing.Point(9, 204)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(113, 13)
        Me.Label61.TabIndex = 252
        Me.Label61.Text = "Assinatura Digitalizada"
        Me.Label60.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label60.AutoSize = True
        Me.Label60.BackColor = System.Drawing.SystemColors.Window
        Me.Label60.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label60.Location = New System.Drawing.Point(9, 12)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(65, 13)
        Me.Label60.TabIndex = 251
        Me.Label60.Text = "Observação"
        Me.SSTab1_TabPage9.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage9.Controls.Add(Me.fraCPM)
        Me.SSTab1_TabPage9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage9.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage9.Name = "SSTab1_TabPage9"
        Me.SSTab1_TabPage9.Size = New System.Drawing.Size(809, 430)
        Me.SSTab1_TabPage9.TabIndex = 9
        Me.SSTab1_TabPage9.Text = "CPM"
        Me.fraCPM.BackColor = System.Drawing.SystemColors.Control
        Me.fraCPM.Controls.Add(Me.cmdPlist_037)
        Me.fraCPM.Controls.Add(Me.cmdPlist_036)
        Me.fraCPM.Controls.Add(Me.cmdPlist_035)
        Me.fraCPM.Controls.Add(Me.cmdPlist_034)
        Me.fraCPM.Controls.Add(Me.cmdPlist_033)
        Me.fraCPM.Controls.Add(Me.txCampo_047)
        Me.fraCPM.Controls.Add(Me.txCampo_046)
        Me.fraCPM.Controls.Add(Me.txCampo_045)
        Me.fraCPM.Controls.Add(Me.txCampo_044)
        Me.fraCPM.Controls.Add(Me.txCampo_043)
        Me.fraCPM.Controls.Add(Me.lblCPMDesc_004)
        Me.fraCPM.Controls.Add(Me.lblCPMDesc_003)
        Me.fraCPM.Controls.Add(Me.lblCPMDesc_002)
        Me.fraCPM.Controls.Add(Me.lblCPMDesc_001)
        Me.fraCPM.Controls.Add(Me.lblCPMDesc_000)
        Me.fraCPM.Controls.Add(Me.lblCmp_004)
        Me.fraCPM.Controls.Add(Me.lblCmp_003)
        Me.fraCPM.Controls.Add(Me.lblCmp_002)
        Me.fraCPM.Controls.Add(Me.lblCmp_001)
        Me.fraCPM.Controls.Add(Me.lblCmp_000)
        Me.fraCPM.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraCPM.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraCPM.Location = New System.Drawing.Point(108, 48)
        Me.fraCPM.Name = "fraCPM"
        Me.fraCPM.Size = New System.Drawing.Size(587, 249)
        Me.fraCPM.TabIndex = 297
        Me.fraCPM.TabStop = False
        Me.cmdPlist_037.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_037.DisabledPicture = CType(resources.GetObject("cmdPlist_037.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_037.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_037.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_037.Location = New System.Drawing.Point(268, 167)
        Me.cmdPlist_037.Name = "cmdPlist_037"
        Me.cmdPlist_037.Picture = CType(resources.GetObject("cmdPlist_037.Picture"), System.Drawing.Image)
        Me.cmdPlist_037.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_037.TabIndex = 304
        Me.cmdPlist_037.TabStop = False
        Me.cmdPlist_037.Text = "..."
        Me.cmdPlist_037.UseVisualStyleBackColor = False
        Me.cmdPlist_036.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_036.DisabledPicture = CType(resources.GetObject("cmdPlist_036.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_036.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_036.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_036.Location = New System.Drawing.Point(268, 135)
        Me.cmdPlist_036.Name = "cmdPlist_036"
        Me.cmdPlist_036.Picture = CType(resources.GetObject("cmdPlist_036.Picture"), System.Drawing.Image)
        Me.cmdPlist_036.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_036.TabIndex = 303
        Me.cmdPlist_036.TabStop = False
        Me.cmdPlist_036.Text = "..."
        Me.cmdPlist_036.UseVisualStyleBackColor = False
        Me.cmdPlist_035.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_035.DisabledPicture = CType(resources.GetObject("cmdPlist_035.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_035.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub
End Class
