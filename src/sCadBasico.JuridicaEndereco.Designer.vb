Partial Class sCadBasico
    Inherits VBLibrary.VB6Form
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(sCadBasico))
        Me.SSTab1_TabPage1.Controls.Add(Label86)
		Me.SSTab1_TabPage1.Controls.Add(Label84)
		Me.SSTab1_TabPage1.Controls.Add(Label83)
		Me.SSTab1_TabPage1.Controls.Add(Label82)
		Me.SSTab1_TabPage1.Controls.Add(Label1)
		Me.SSTab1_TabPage1.Controls.Add(lblEsp)
		Me.SSTab1_TabPage1.Controls.Add(txeCampo_005)
		Me.SSTab1_TabPage1.Controls.Add(txeCampo_004)
		Me.SSTab1_TabPage1.Controls.Add(txeCampo_003)
		Me.SSTab1_TabPage1.Controls.Add(txeCampo_002)
		Me.SSTab1_TabPage1.Controls.Add(txeCampo_001)
		Me.SSTab1_TabPage1.Controls.Add(txCampo_013)
		Me.SSTab1_TabPage1.Controls.Add(txCampo_012)
		Me.SSTab1_TabPage1.Controls.Add(txCampo_015)
		Me.SSTab1_TabPage1.Controls.Add(txCampo_014)
		Me.SSTab1_TabPage1.Controls.Add(cmdPlist_004)
		Me.SSTab1_TabPage1.Controls.Add(Frame5)
		Me.SSTab1_TabPage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SSTab1_TabPage1.Location = New System.Drawing.Point(4, 24)
		Me.SSTab1_TabPage1.Name = "SSTab1_TabPage1"
		Me.SSTab1_TabPage1.Size = New System.Drawing.Size(562, 255)
		Me.SSTab1_TabPage1.TabIndex = 1
		Me.SSTab1_TabPage1.Text = "P.Jurídica"
		Me.Label12.AutoSize = True
		Me.Label12.BackColor = System.Drawing.SystemColors.Control
		Me.Label12.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label12.Location = New System.Drawing.Point(8, 47)
		Me.Label12.Name = "Label12"
		Me.Label12.Size = New System.Drawing.Size(93, 13)
		Me.Label12.TabIndex = 123
		Me.Label12.Text = "Nome de Fantasia"
		Me.Label3.AutoSize = True
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(7, 23)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(94, 13)
		Me.Label3.TabIndex = 124
		Me.Label3.Text = "Nome da Empresa"
		Me.Label89.AutoSize = True
		Me.Label89.BackColor = System.Drawing.SystemColors.Control
		Me.Label89.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label89.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label89.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label89.Location = New System.Drawing.Point(57, 171)
		Me.Label89.Name = "Label89"
		Me.Label89.Size = New System.Drawing.Size(44, 13)
		Me.Label89.TabIndex = 125
		Me.Label89.Text = "Contato"
		Me.Label87.AutoSize = True
		Me.Label87.BackColor = System.Drawing.SystemColors.Control
		Me.Label87.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label87.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label87.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label87.Location = New System.Drawing.Point(67, 71)
		Me.Label87.Name = "Label87"
		Me.Label87.Size = New System.Drawing.Size(34, 13)
		Me.Label87.TabIndex = 126
		Me.Label87.Text = "CNPJ"
		Me.Label86.AutoSize = True
		Me.Label86.BackColor = System.Drawing.SystemColors.Control
		Me.Label86.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label86.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label86.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label86.Location = New System.Drawing.Point(74, 119)
		Me.Label86.Name = "Label86"
		Me.Label86.Size = New System.Drawing.Size(27, 13)
		Me.Label86.TabIndex = 127
		Me.Label86.Text = "CPF"
		Me.Label84.AutoSize = True
		Me.Label84.BackColor = System.Drawing.SystemColors.Control
		Me.Label84.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label84.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label84.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label84.Location = New System.Drawing.Point(77, 95)
		Me.Label84.Name = "Label84"
		Me.Label84.Size = New System.Drawing.Size(24, 13)
		Me.Label84.TabIndex = 128
		Me.Label84.Text = "CEI"
		Me.Label83.AutoSize = True
		Me.Label83.BackColor = System.Drawing.SystemColors.Control
		Me.Label83.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label83.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label83.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label83.Location = New System.Drawing.Point(284, 71)
		Me.Label83.Name = "Label83"
		Me.Label83.Size = New System.Drawing.Size(77, 13)
		Me.Label83.TabIndex = 129
		Me.Label83.Text = "Inscr. Estadual"
		Me.Label82.AutoSize = True
		Me.Label82.BackColor = System.Drawing.SystemColors.Control
		Me.Label82.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label82.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label82.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label82.Location = New System.Drawing.Point(280, 95)
		Me.Label82.Name = "Label82"
		Me.Label82.Size = New System.Drawing.Size(81, 13)
		Me.Label82.TabIndex = 130
		Me.Label82.Text = "Inscr. Municipal"
		Me.Label1.AutoSize = True
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(28, 147)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(73, 13)
		Me.Label1.TabIndex = 131
		Me.Label1.Text = "Especialidade"
		Me.lblEsp.AutoSize = True
		Me.lblEsp.BackColor = System.Drawing.SystemColors.Control
		Me.lblEsp.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.lblEsp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblEsp.ForeColor = System.Drawing.Color.Blue
		Me.lblEsp.Location = New System.Drawing.Point(189, 147)
		Me.lblEsp.Name = "lblEsp"
		Me.lblEsp.Size = New System.Drawing.Size(37, 13)
		Me.lblEsp.TabIndex = 211
		Me.lblEsp.Text = "Espec"
		Me.txeCampo_005.AllowPromptAsInput = False
		Me.txeCampo_005.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txeCampo_005.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txeCampo_005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txeCampo_005.HidePromptOnLeave = True
		Me.txeCampo_005.Location = New System.Drawing.Point(364, 92)
		Me.txeCampo_005.Name = "txeCampo_005"
		Me.txeCampo_005.ResetOnPrompt = False
		Me.txeCampo_005.ResetOnSpace = False
		Me.txeCampo_005.Size = New System.Drawing.Size(167, 20)
		Me.txeCampo_005.TabIndex = 18
		Me.txeCampo_005.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txeCampo_004.AllowPromptAsInput = False
		Me.txeCampo_004.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txeCampo_004.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txeCampo_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txeCampo_004.HidePromptOnLeave = True
		Me.txeCampo_004.Location = New System.Drawing.Point(364, 68)
		Me.txeCampo_004.Name = "txeCampo_004"
		Me.txeCampo_004.ResetOnPrompt = False
		Me.txeCampo_004.ResetOnSpace = False
		Me.txeCampo_004.Size = New System.Drawing.Size(167, 20)
		Me.txeCampo_004.TabIndex = 16
		Me.txeCampo_004.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txeCampo_003.AllowPromptAsInput = False
		Me.txeCampo_003.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txeCampo_003.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txeCampo_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txeCampo_003.HidePromptOnLeave = True
		Me.txeCampo_003.Location = New System.Drawing.Point(104, 116)
		Me.txeCampo_003.Name = "txeCampo_003"
		Me.txeCampo_003.ResetOnPrompt = False
		Me.txeCampo_003.ResetOnSpace = False
		Me.txeCampo_003.Size = New System.Drawing.Size(167, 20)
		Me.txeCampo_003.TabIndex = 19
		Me.txeCampo_003.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txeCampo_002.AllowPromptAsInput = False
		Me.txeCampo_002.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txeCampo_002.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txeCampo_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txeCampo_002.HidePromptOnLeave = True
		Me.txeCampo_002.Location = New System.Drawing.Point(104, 92)
		Me.txeCampo_002.Name = "txeCampo_002"
		Me.txeCampo_002.ResetOnPrompt = False
		Me.txeCampo_002.ResetOnSpace = False
		Me.txeCampo_002.Size = New System.Drawing.Size(167, 20)
		Me.txeCampo_002.TabIndex = 17
		Me.txeCampo_002.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txeCampo_001.AllowPromptAsInput = False
		Me.txeCampo_001.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txeCampo_001.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txeCampo_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txeCampo_001.HidePromptOnLeave = True
		Me.txeCampo_001.Location = New System.Drawing.Point(104, 68)
		Me.txeCampo_001.Name = "txeCampo_001"
		Me.txeCampo_001.ResetOnPrompt = False
		Me.txeCampo_001.ResetOnSpace = False
		Me.txeCampo_001.Size = New System.Drawing.Size(167, 20)
		Me.txeCampo_001.TabIndex = 15
		Me.txeCampo_001.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txCampo_013.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCampo_013.Location = New System.Drawing.Point(104, 44)
		Me.txCampo_013.MaxLength = 20
		Me.txCampo_013.Name = "txCampo_013"
		Me.txCampo_013.Size = New System.Drawing.Size(217, 20)
		Me.txCampo_013.TabIndex = 14
		Me.txCampo_012.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCampo_012.Location = New System.Drawing.Point(104, 20)
		Me.txCampo_012.MaxLength = 40
		Me.txCampo_012.Name = "txCampo_012"
		Me.txCampo_012.Size = New System.Drawing.Size(300, 20)
		Me.txCampo_012.TabIndex = 11
		Me.txCampo_015.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCampo_015.Location = New System.Drawing.Point(104, 168)
		Me.txCampo_015.MaxLength = 40
		Me.txCampo_015.Name = "txCampo_015"
		Me.txCampo_015.Size = New System.Drawing.Size(277, 20)
		Me.txCampo_015.TabIndex = 21
		Me.txCampo_014.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCampo_014.Location = New System.Drawing.Point(104, 144)
		Me.txCampo_014.Name = "txCampo_014"
		Me.txCampo_014.Size = New System.Drawing.Size(53, 20)
		Me.txCampo_014.TabIndex = 20
		Me.txCampo_014.Tag = "ESPECIAL"
		Me.cmdPlist_004.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPlist_004.DisabledPicture = CType(resources.GetObject("cmdPlist_004.DisabledPicture"), System.Drawing.Image)
		Me.cmdPlist_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPlist_004.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPlist_004.Location = New System.Drawing.Point(161, 143)
		Me.cmdPlist_004.Name = "cmdPlist_004"
		Me.cmdPlist_004.Picture = CType(resources.GetObject("cmdPlist_004.Picture"), System.Drawing.Image)
		Me.cmdPlist_004.Size = New System.Drawing.Size(24, 22)
		Me.cmdPlist_004.TabIndex = 155
		Me.cmdPlist_004.Text = "..."
		Me.cmdPlist_004.UseVisualStyleBackColor = False
		Me.Frame5.BackColor = System.Drawing.SystemColors.Control
		Me.Frame5.Controls.Add(opOpc_007)
		Me.Frame5.Controls.Add(opOpc_006)
		Me.Frame5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame5.Location = New System.Drawing.Point(416, 4)
		Me.Frame5.Name = "Frame5"
		Me.Frame5.Size = New System.Drawing.Size(139, 41)
		Me.Frame5.TabIndex = 212
		Me.Frame5.TabStop = False
		Me.Frame5.Text = "Tipo de Empresa"
		Me.opOpc_007.BackColor = System.Drawing.SystemColors.Control
		Me.opOpc_007.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opOpc_007.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opOpc_007.Location = New System.Drawing.Point(81, 19)
		Me.opOpc_007.Name = "opOpc_007"
		Me.opOpc_007.Size = New System.Drawing.Size(48, 16)
		Me.opOpc_007.TabIndex = 13
		Me.opOpc_007.TabStop = True
		Me.opOpc_007.Text = "CEI"
		Me.opOpc_007.UseVisualStyleBackColor = False
		Me.opOpc_006.BackColor = System.Drawing.SystemColors.Control
		Me.opOpc_006.Checked = True
		Me.opOpc_006.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opOpc_006.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opOpc_006.Location = New System.Drawing.Point(12, 19)
		Me.opOpc_006.Name = "opOpc_006"
		Me.opOpc_006.Size = New System.Drawing.Size(64, 16)
		Me.opOpc_006.TabIndex = 12
		Me.opOpc_006.TabStop = True
		Me.opOpc_006.Text = "CNPJ"
		Me.opOpc_006.UseVisualStyleBackColor = False
		Me.SSTab1_TabPage2.BackColor = System.Drawing.SystemColors.Control
		Me.SSTab1_TabPage2.Controls.Add(Label41)
		Me.SSTab1_TabPage2.Controls.Add(Label40)
		Me.SSTab1_TabPage2.Controls.Add(Label39)
		Me.SSTab1_TabPage2.Controls.Add(Label38)
		Me.SSTab1_TabPage2.Controls.Add(Label37)
		Me.SSTab1_TabPage2.Controls.Add(Label2)
		Me.SSTab1_TabPage2.Controls.Add(lblNacMae)
		Me.SSTab1_TabPage2.Controls.Add(lblNacPai)
		Me.SSTab1_TabPage2.Controls.Add(txCampo_021)
		Me.SSTab1_TabPage2.Controls.Add(txCampo_020)
		Me.SSTab1_TabPage2.Controls.Add(txCampo_019)
		Me.SSTab1_TabPage2.Controls.Add(txCampo_018)
		Me.SSTab1_TabPage2.Controls.Add(txCampo_017)
		Me.SSTab1_TabPage2.Controls.Add(txCampo_016)
		Me.SSTab1_TabPage2.Controls.Add(cmdPlist_005)
		Me.SSTab1_TabPage2.Controls.Add(cmdPlist_006)
		Me.SSTab1_TabPage2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SSTab1_TabPage2.Location = New System.Drawing.Point(4, 24)
		Me.SSTab1_TabPage2.Name = "SSTab1_TabPage2"
		Me.SSTab1_TabPage2.Size = New System.Drawing.Size(562, 255)
		Me.SSTab1_TabPage2.TabIndex = 2
		Me.SSTab1_TabPage2.Text = "Filiação"
		Me.Label41.AutoSize = True
		Me.Label41.BackColor = System.Drawing.SystemColors.Control
		Me.Label41.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label41.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label41.Location = New System.Drawing.Point(10, 151)
		Me.Label41.Name = "Label41"
		Me.Label41.Size = New System.Drawing.Size(75, 13)
		Me.Label41.TabIndex = 132
		Me.Label41.Text = "Nacionalidade"
		Me.Label40.AutoSize = True
		Me.Label40.BackColor = System.Drawing.SystemColors.Control
		Me.Label40.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label40.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label40.Location = New System.Drawing.Point(35, 127)
		Me.Label40.Name = "Label40"
		Me.Label40.Size = New System.Drawing.Size(50, 13)
		Me.Label40.TabIndex = 133
		Me.Label40.Text = "Profissão"
		Me.Label39.AutoSize = True
		Me.Label39.BackColor = System.Drawing.SystemColors.Control
		Me.Label39.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label39.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label39.Location = New System.Drawing.Point(17, 103)
		Me.Label39.Name = "Label39"
		Me.Label39.Size = New System.Drawing.Size(68, 13)
		Me.Label39.TabIndex = 134
		Me.Label39.Text = "Nome do Pai"
		Me.Label38.AutoSize = True
		Me.Label38.BackColor = System.Drawing.SystemColors.Control
		Me.Label38.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label38.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label38.Location = New System.Drawing.Point(10, 67)
		Me.Label38.Name = "Label38"
		Me.Label38.Size = New System.Drawing.Size(75, 13)
		Me.Label38.TabIndex = 135
		Me.Label38.Text = "Nacionalidade"
		Me.Label37.AutoSize = True
		Me.Label37.BackColor = System.Drawing.SystemColors.Control
		Me.Label37.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label37.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label37.Location = New System.Drawing.Point(35, 43)
		Me.Label37.Name = "Label37"
		Me.Label37.Size = New System.Drawing.Size(50, 13)
		Me.Label37.TabIndex = 136
		Me.Label37.Text = "Profissão"
		Me.Label2.AutoSize = True
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(11, 19)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(74, 13)
		Me.Label2.TabIndex = 137
		Me.Label2.Text = "Nome da Mãe"
		Me.lblNacMae.AutoSize = True
		Me.lblNacMae.BackColor = System.Drawing.SystemColors.Control
		Me.lblNacMae.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblNacMae.ForeColor = System.Drawing.Color.Blue
		Me.lblNacMae.Location = New System.Drawing.Point(164, 68)
		Me.lblNacMae.Name = "lblNacMae"
		Me.lblNacMae.Size = New System.Drawing.Size(41, 13)
		Me.lblNacMae.TabIndex = 204
		Me.lblNacMae.Text = "Nacion"
		Me.lblNacPai.AutoSize = True
		Me.lblNacPai.BackColor = System.Drawing.SystemColors.Control
		Me.lblNacPai.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.lblNacPai.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblNacPai.ForeColor = System.Drawing.Color.Blue
		Me.lblNacPai.Location = New System.Drawing.Point(164, 152)
		Me.lblNacPai.Name = "lblNacPai"
		Me.lblNacPai.Size = New System.Drawing.Size(41, 13)
		Me.lblNacPai.TabIndex = 205
		Me.lblNacPai.Text = "Nacion"
		Me.txCampo_021.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCampo_021.Location = New System.Drawing.Point(88, 148)
		Me.txCampo_021.Name = "txCampo_021"
		Me.txCampo_021.Size = New System.Drawing.Size(45, 20)
		Me.txCampo_021.TabIndex = 27
		Me.txCampo_021.Tag = "NACIONAL"
		Me.txCampo_020.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCampo_020.Location = New System.Drawing.Point(88, 124)
		Me.txCampo_020.MaxLength = 30
		Me.txCampo_020.Name = "txCampo_020"
		Me.txCampo_020.Size = New System.Drawing.Size(249, 20)
		Me.txCampo_020.TabIndex = 26
		Me.txCampo_019.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCampo_019.Location = New System.Drawing.Point(88, 100)
		Me.txCampo_019.MaxLength = 40
		Me.txCampo_019.Name = "txCampo_019"
		Me.txCampo_019.Size = New System.Drawing.Size(337, 20)
		Me.txCampo_019.TabIndex = 25
		Me.txCampo_018.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCampo_018.Location = New System.Drawing.Point(88, 64)
		Me.txCampo_018.Name = "txCampo_018"
		Me.txCampo_018.Size = New System.Drawing.Size(45, 20)
		Me.txCampo_018.TabIndex = 24
		Me.txCampo_018.Tag = "NACIONAL"
		Me.txCampo_017.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCampo_017.Location = New System.Drawing.Point(88, 40)
		Me.txCampo_017.MaxLength = 30
		Me.txCampo_017.Name = "txCampo_017"
		Me.txCampo_017.Size = New System.Drawing.Size(250, 20)
		Me.txCampo_017.TabIndex = 23
		Me.txCampo_016.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCampo_016.Location = New System.Drawing.Point(88, 16)
		Me.txCampo_016.MaxLength = 40
		Me.txCampo_016.Name = "txCampo_016"
		Me.txCampo_016.Size = New System.Drawing.Size(333, 20)
		Me.txCampo_016.TabIndex = 22
		Me.cmdPlist_005.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPlist_005.DisabledPicture = CType(resources.GetObject("cmdPlist_005.DisabledPicture"), System.Drawing.Image)
		Me.cmdPlist_005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPlist_005.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPlist_005.Location = New System.Drawing.Point(136, 63)
		Me.cmdPlist_005.Name = "cmdPlist_005"
		Me.cmdPlist_005.Picture = CType(resources.GetObject("cmdPlist_005.Picture"), System.Drawing.Image)
		Me.cmdPlist_005.Size = New System.Drawing.Size(24, 22)
		Me.cmdPlist_005.TabIndex = 156
		Me.cmdPlist_005.Text = "..."
		Me.cmdPlist_005.UseVisualStyleBackColor = False
		Me.cmdPlist_006.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPlist_006.DisabledPicture = CType(resources.GetObject("cmdPlist_006.DisabledPicture"), System.Drawing.Image)
		Me.cmdPlist_006.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPlist_006.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPlist_006.Location = New System.Drawing.Point(136, 147)
		Me.cmdPlist_006.Name = "cmdPlist_006"
		Me.cmdPlist_006.Picture = CType(resources.GetObject("cmdPlist_006.Picture"), System.Drawing.Image)
		Me.cmdPlist_006.Size = New System.Drawing.Size(24, 22)
		Me.cmdPlist_006.TabIndex = 157
		Me.cmdPlist_006.Text = "..."
		Me.cmdPlist_006.UseVisualStyleBackColor = False
		Me.SSTab1_TabPage3.BackColor = System.Drawing.SystemColors.Control
		Me.SSTab1_TabPage3.Controls.Add(Label21)
		Me.SSTab1_TabPage3.Controls.Add(Label20)
		Me.SSTab1_TabPage3.Controls.Add(Label19)
		Me.SSTab1_TabPage3.Controls.Add(Label18)
		Me.SSTab1_TabPage3.Controls.Add(Label17)
		Me.SSTab1_TabPage3.Controls.Add(Label10)
		Me.SSTab1_TabPage3.Controls.Add(Label4)
		Me.SSTab1_TabPage3.Controls.Add(Label15)
		Me.SSTab1_TabPage3.Controls.Add(Label5)
		Me.SSTab1_TabPage3.Controls.Add(Label6)
		Me.SSTab1_TabPage3.Controls.Add(Label22)
		Me.SSTab1_TabPage3.Controls.Add(Label91)
		Me.SSTab1_TabPage3.Controls.Add(Label90)
		Me.SSTab1_TabPage3.Controls.Add(Label92)
		Me.SSTab1_TabPage3.Controls.Add(Label93)
		Me.SSTab1_TabPage3.Controls.Add(txeCampo_006)
		Me.SSTab1_TabPage3.Controls.Add(txCampo_029)
		Me.SSTab1_TabPage3.Controls.Add(txCampo_027)
		Me.SSTab1_TabPage3.Controls.Add(txCampo_022)
		Me.SSTab1_TabPage3.Controls.Add(txCampo_023)
		Me.SSTab1_TabPage3.Controls.Add(txCampo_024)
		Me.SSTab1_TabPage3.Controls.Add(txCampo_058)
		Me.SSTab1_TabPage3.Controls.Add(txCampo_025)
		Me.SSTab1_TabPage3.Controls.Add(txCampo_026)
		Me.SSTab1_TabPage3.Controls.Add(txCampo_028)
		Me.SSTab1_TabPage3.Controls.Add(cmdPlist_007)
		Me.SSTab1_TabPage3.Controls.Add(txCampo_059)
		Me.SSTab1_TabPage3.Controls.Add(frAcesso)
		Me.SSTab1_TabPage3.Controls.Add(txCampo_061)
		Me.SSTab1_TabPage3.Controls.Add(txCampo_062)
		Me.SSTab1_TabPage3.Controls.Add(txCampo_060)
		Me.SSTab1_TabPage3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SSTab1_TabPage3.Location = New System.Drawing.Point(4, 24)
		Me.SSTab1_TabPage3.Name = "SSTab1_TabPage3"
		Me.SSTab1_TabPage3.Size = New System.Drawing.Size(562, 255)
		Me.SSTab1_TabPage3.TabIndex = 3
		Me.SSTab1_TabPage3.Text = "Endereço"
		Me.Label21.AutoSize = True
		Me.Label21.BackColor = System.Drawing.SystemColors.Control
		Me.Label21.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label21.Location = New System.Drawing.Point(5, 23)
		Me.Label21.Name = "Label21"
		Me.Label21.Size = New System.Drawing.Size(61, 13)
		Me.Label21.TabIndex = 138
		Me.Label21.Text = "Logradouro"
		Me.Label20.AutoSize = True
		Me.Label20.BackColor = System.Drawing.SystemColors.Control
		Me.Label20.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label20.Location = New System.Drawing.Point(406, 23)
		Me.Label20.Name = "Label20"
		Me.Label20.Size = New System.Drawing.Size(44, 13)
		Me.Label20.TabIndex = 139
		Me.Label20.Text = "Número"
		Me.Label19.AutoSize = True
		Me.Label19.BackColor = System.Drawing.SystemColors.Control
		Me.Label19.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label19.Location = New System.Drawing.Point(13, 47)
		Me.Label19.Name = "Label19"
		Me.Label19.Size = New System.Drawing.Size(53, 13)
		Me.Label19.TabIndex = 140
		Me.Label19.Text = "Complem."
		Me.Label18.AutoSize = True
		Me.Label18.BackColor = System.Drawing.SystemColors.Control
		Me.Label18.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label18.Location = New System.Drawing.Point(192, 47)
		Me.Label18.Name = "Label18"
		Me.Label18.Size = New System.Drawing.Size(34, 13)
		Me.Label18.TabIndex = 141
		Me.Label18.Text = "Bairro"
		Me.Label17.AutoSize = True
		Me.Label17.BackColor = System.Drawing.SystemColors.Control
		Me.Label17.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label17.Location = New System.Drawing.Point(26, 71)
		Me.Label17.Name = "Label17"
		Me.Label17.Size = New System.Drawing.Size(40, 13)
		Me.Label17.TabIndex = 142
		Me.Label17.Text = "Cidade"
		Me.Label10.AutoSize = True
		Me.Label10.BackColor = System.Drawing.SystemColors.Control
		Me.Label10.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label10.Location = New System.Drawing.Point(420, 71)
		Me.Label10.Name = "Label10"
		Me.Label10.Size = New System.Drawing.Size(26, 13)
		Me.Label10.TabIndex = 143
		Me.Label10.Text = "Cep"
		Me.Label4.AutoSize = True
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(9, 89)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(54, 13)
		Me.Label4.TabIndex = 144
		Me.Label4.Text = "Telefones"
		Me.Label15.AutoSize = True
		Me.Label15.BackColor = System.Drawing.SystemColors.Control
		Me.Label15.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label15.Location = New System.Drawing.Point(245, 131)
		Me.Label15.Name = "Label15"
		Me.Label15.Size = New System.Drawing.Size(24, 13)
		Me.Label15.TabIndex = 145
		Me.Label15.Text = "Fax"
		Me.Label5.AutoSize = True
		Me.Label5.BackColor = System.Drawing.SystemColors.Control
		Me.Label5.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(290, 71)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(40, 13)
		Me.Label5.TabIndex = 146
		Me.Label5.Text = "Estado"
		Me.Label6.AutoSize = True
		Me.Label6.BackColor = System.Drawing.SystemColors.Control
		Me.Label6.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6.Location = New System.Drawing.Point(409, 107)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(37, 13)
		Me.Label6.TabIndex = 147
		Me.Label6.Text = "Ramal"
		Me.Label22.AutoSize = True
		Me.Label22.BackColor = System.Drawing.SystemColors.Control
		Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label22.Location = New System.Drawing.Point(31, 179)
		Me.Label22.Name = "Label22"
		Me.Label22.Size = New System.Drawing.Size(35, 13)
		Me.Label22.TabIndex = 214
		Me.Label22.Text = "E-mail"
		Me.Label91.AutoSize = True
		Me.Label91.BackColor = System.Drawing.SystemColors.Control
		Me.Label91.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label91.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label91.Location = New System.Drawing.Point(27, 131)
		Me.Label91.Name = "Label91"
		Me.Label91.Size = New System.Drawing.Size(39, 13)
		Me.Label91.TabIndex = 219
		Me.Label91.Text = "Celular"
		Me.Label90.AutoSize = True
		Me.Label90.BackColor = System.Drawing.SystemColors.Control
		Me.Label90.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label90.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label90.Location = New System.Drawing.Point(217, 107)
		Me.Label90.Name = "Label90"
		Me.Label90.Size = New System.Drawing.Size(53, 13)
		Me.Label90.TabIndex = 220
		Me.Label90.Text = "Comercial"
		Me.Label92.AutoSize = True
		Me.Label92.BackColor = System.Drawing.SystemColors.Control
		Me.Label92.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label92.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label92.Location = New System.Drawing.Point(33, 155)
		Me.Label92.Name = "Label92"
		Me.Label92.Size = New System.Drawing.Size(33, 13)
		Me.Label92.TabIndex = 221
		Me.Label92.Text = "Local"
		Me.Label93.AutoSize = True
		Me.Label93.BackColor = System.Drawing.SystemColors.Control
		Me.Label93.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label93.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label93.Location = New System.Drawing.Point(4, 107)
		Me.Label93.Name = "Label93"
		Me.Label93.Size = New System.Drawing.Size(62, 13)
		Me.Label93.TabIndex = 222
		Me.Label93.Text = "Residencial"
		Me.txeCampo_006.AllowPromptAsInput = False
		Me.txeCampo_006.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txeCampo_006.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txeCampo_006.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txeCampo_006.Format = "0000#-###"
		Me.txeCampo_006.HidePromptOnLeave = True
		Me.txeCampo_006.Location = New System.Drawing.Point(449, 68)
		Me.txeCampo_006.Name = "txeCampo_006"
		Me.txeCampo_006.ResetOnPrompt = False
		Me.txeCampo_006.ResetOnSpace = False
		Me.txeCampo_006.Size = New System.Drawing.Size(87, 20)
		Me.txeCampo_006.TabIndex = 34
		Me.txeCampo_006.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
		Me.txCampo_029.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCampo_029.Location = New System.Drawing.Point(273, 128)
		Me.txCampo_029.MaxLength = 20
		Me.txCampo_029.Name = "txCampo_029"
		Me.txCampo_029.Size = New System.Drawing.Size(117, 20)
		Me.txCampo_029.TabIndex = 39
		Me.txCampo_027.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCampo_027.Location = New System.Drawing.Point(69, 104)
		Me.txCampo_027.MaxLength = 20
		Me.txCampo_027.Name = "txCampo_027"
		Me.txCampo_027.Size = New System.Drawing.Size(117, 20)
		Me.txCampo_027.TabIndex = 35
		Me.txCampo_022.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCampo_022.Location = New System.Drawing.Point(69, 20)
		Me.txCampo_022.MaxLength = 70
		Me.txCampo_022.Name = "txCampo_022"
		Me.txCampo_022.Size = New System.Drawing.Size(330, 20)
		Me.txCampo_022.TabIndex = 28
		Me.txCampo_022.Text = " "
		Me.txCampo_023.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCampo_023.Location = New System.Drawing.Point(453, 20)
		Me.txCampo_023.MaxLength = 10
		Me.txCampo_023.Name = "txCampo_023"
		Me.txCampo_023.Size = New System.Drawing.Size(83, 20)
		Me.txCampo_023.TabIndex = 29
		Me.txCampo_023.Text = " "
		Me.txCampo_024.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCampo_024.Location = New System.Drawing.Point(69, 44)
		Me.txCampo_024.MaxLength = 20
		Me.txCampo_024.Name = "txCampo_024"
		Me.txCampo_024.Size = New System.Drawing.Size(115, 20)
		Me.txCampo_024.TabIndex = 30
		Me.txCampo_024.Text = " "
		Me.txCampo_058.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCampo_058.Location = New System.Drawing.Point(229, 44)
		Me.txCampo_058.MaxLength = 30
		Me.txCampo_058.Name = "txCampo_058"
		Me.txCampo_058.Size = New System.Drawing.Size(306, 20)
		Me.txCampo_058.TabIndex = 31
		Me.txCampo_058.Text = " "
		Me.txCampo_025.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCampo_025.Location = New System.Drawing.Point(69, 68)
		Me.txCampo_025.MaxLength = 30
		Me.txCampo_025.Name = "txCampo_025"
		Me.txCampo_025.Size = New System.Drawing.Size(208, 20)
		Me.txCampo_025.TabIndex = 32
		Me.txCampo_025.Text = " "
		Me.txCampo_026.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCampo_026.Location = New System.Drawing.Point(333, 68)
		Me.txCampo_026.MaxLength = 2
		Me.txCampo_026.Name = "txCampo_026"
		Me.txCampo_026.Size = New System.Drawing.Size(41, 20)
		Me.txCampo_026.TabIndex = 33
		Me.txCampo_026.Tag = "ESTADO"
		Me.txCampo_028.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCampo_028.Location = New System.Drawing.Point(449, 104)
		Me.txCampo_028.MaxLength = 20
		Me.txCampo_028.Name = "txCampo_028"
		Me.txCampo_028.Size = New System.Drawing.Size(87, 20)
		Me.txCampo_028.TabIndex = 37
		Me.txCampo_028.Text = " "
		Me.cmdPlist_007.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPlist_007.DisabledPicture = CType(resources.GetObject("cmdPlist_007.DisabledPicture"), System.Drawing.Image)
		Me.cmdPlist_007.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPlist_007.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPlist_007.Location = New System.Drawing.Point(377, 67)
		Me.cmdPlist_007.Name = "cmdPlist_007"
		Me.cmdPlist_007.Picture = CType(resources.GetObject("cmdPlist_007.Picture"), System.Drawing.Image)
		Me.cmdPlist_007.Size = New System.Drawing.Size(24, 22)
		Me.cmdPlist_007.TabIndex = 95
		Me.cmdPlist_007.Text = "..."
		Me.cmdPlist_007.UseVisualStyleBackColor = False
		Me.txCampo_059.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCampo_059.Location = New System.Drawing.Point(69, 176)
		Me.txCampo_059.MaxLength = 70
		Me.txCampo_059.Name = "txCampo_059"
		Me.txCampo_059.Size = New System.Drawing.Size(389, 20)
	End Sub
#End Region
End Class
