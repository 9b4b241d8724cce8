Partial Class f77CadBasico
    Inherits VBLibrary.VB6Form

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f77CadBasico))
        Me.txeCampo_011.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeCampo_011.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeCampo_011.HidePromptOnLeave = True
        Me.txeCampo_011.Location = New System.Drawing.Point(548, 205)
        Me.txeCampo_011.Mask = "##/##/####"
        Me.txeCampo_011.Name = "txeCampo_011"
        Me.txeCampo_011.ResetOnPrompt = False
        Me.txeCampo_011.ResetOnSpace = False
        Me.txeCampo_011.Size = New System.Drawing.Size(77, 20)
        Me.txeCampo_011.TabIndex = 76
        Me.txeCampo_011.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'txeCampo_010
        '
        Me.txeCampo_010.ClipMode = VBLibrary.MSMask.ClipModeConstants.VBMaskedTextBoxClip
        Me.txeCampo_010.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeCampo_010.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeCampo_010.HidePromptOnLeave = True
        Me.txeCampo_010.Location = New System.Drawing.Point(472, 144)
        Me.txeCampo_010.Mask = "##/##/####"
        Me.txeCampo_010.Name = "txeCampo_010"
        Me.txeCampo_010.ResetOnPrompt = False
        Me.txeCampo_010.ResetOnSpace = False
        Me.txeCampo_010.Size = New System.Drawing.Size(77, 20)
        Me.txeCampo_010.TabIndex = 69
        Me.txeCampo_010.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'txeCampo_009
        '
        Me.txeCampo_009.ClipMode = VBLibrary.MSMask.ClipModeConstants.VBMaskedTextBoxClip
        Me.txeCampo_009.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeCampo_009.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeCampo_009.HidePromptOnLeave = True
        Me.txeCampo_009.Location = New System.Drawing.Point(392, 87)
        Me.txeCampo_009.Mask = "##/##/####"
        Me.txeCampo_009.Name = "txeCampo_009"
        Me.txeCampo_009.ResetOnPrompt = False
        Me.txeCampo_009.ResetOnSpace = False
        Me.txeCampo_009.Size = New System.Drawing.Size(77, 20)
        Me.txeCampo_009.TabIndex = 60
        Me.txeCampo_009.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'txeCampo_007
        '
        Me.txeCampo_007.AllowPromptAsInput = False
        Me.txeCampo_007.ClipMode = VBLibrary.MSMask.ClipModeConstants.VBMaskedTextBoxClip
        Me.txeCampo_007.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeCampo_007.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeCampo_007.HidePromptOnLeave = True
        Me.txeCampo_007.Location = New System.Drawing.Point(92, 34)
        Me.txeCampo_007.Name = "txeCampo_007"
        Me.txeCampo_007.ResetOnPrompt = False
        Me.txeCampo_007.ResetOnSpace = False
        Me.txeCampo_007.Size = New System.Drawing.Size(125, 20)
        Me.txeCampo_007.TabIndex = 52
        Me.txeCampo_007.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'txeCampo_008
        '
        Me.txeCampo_008.ClipMode = VBLibrary.MSMask.ClipModeConstants.VBMaskedTextBoxClip
        Me.txeCampo_008.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeCampo_008.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeCampo_008.HidePromptOnLeave = True
        Me.txeCampo_008.Location = New System.Drawing.Point(224, 34)
        Me.txeCampo_008.Mask = "##/##/####"
        Me.txeCampo_008.Name = "txeCampo_008"
        Me.txeCampo_008.ResetOnPrompt = False
        Me.txeCampo_008.ResetOnSpace = False
        Me.txeCampo_008.Size = New System.Drawing.Size(77, 20)
        Me.txeCampo_008.TabIndex = 53
        Me.txeCampo_008.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'txeCampo_020
        '
        Me.txeCampo_020.AllowPromptAsInput = False
        Me.txeCampo_020.ClipMode = VBLibrary.MSMask.ClipModeConstants.VBMaskedTextBoxClip
        Me.txeCampo_020.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeCampo_020.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeCampo_020.HidePromptOnLeave = True
        Me.txeCampo_020.Location = New System.Drawing.Point(556, 34)
        Me.txeCampo_020.Name = "txeCampo_020"
        Me.txeCampo_020.ResetOnPrompt = False
        Me.txeCampo_020.ResetOnSpace = False
        Me.txeCampo_020.Size = New System.Drawing.Size(145, 20)
        Me.txeCampo_020.TabIndex = 56
        Me.txeCampo_020.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'txCampo_031
        '
        Me.txCampo_031.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_031.Location = New System.Drawing.Point(448, 34)
        Me.txCampo_031.MaxLength = 2
        Me.txCampo_031.Name = "txCampo_031"
        Me.txCampo_031.Size = New System.Drawing.Size(41, 20)
        Me.txCampo_031.TabIndex = 55
        Me.txCampo_031.Tag = "ESTADO"
        '
        'txCampo_030
        '
        Me.txCampo_030.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_030.Location = New System.Drawing.Point(312, 34)
        Me.txCampo_030.MaxLength = 10
        Me.txCampo_030.Name = "txCampo_030"
        Me.txCampo_030.Size = New System.Drawing.Size(129, 20)
        Me.txCampo_030.TabIndex = 54
        '
        'txCampo_034
        '
        Me.txCampo_034.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_034.Location = New System.Drawing.Point(304, 87)
        Me.txCampo_034.MaxLength = 10
        Me.txCampo_034.Name = "txCampo_034"
        Me.txCampo_034.Size = New System.Drawing.Size(81, 20)
        Me.txCampo_034.TabIndex = 59
        '
        'txCampo_032
        '
        Me.txCampo_032.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_032.Location = New System.Drawing.Point(92, 87)
        Me.txCampo_032.MaxLength = 20
        Me.txCampo_032.Name = "txCampo_032"
        Me.txCampo_032.Size = New System.Drawing.Size(125, 20)
        Me.txCampo_032.TabIndex = 57
        '
        'txCampo_033
        '
        Me.txCampo_033.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_033.Location = New System.Drawing.Point(224, 87)
        Me.txCampo_033.MaxLength = 10
        Me.txCampo_033.Name = "txCampo_033"
        Me.txCampo_033.Size = New System.Drawing.Size(73, 20)
        Me.txCampo_033.TabIndex = 58
        '
        'txCampo_035
        '
        Me.txCampo_035.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_035.Location = New System.Drawing.Point(480, 87)
        Me.txCampo_035.MaxLength = 2
        Me.txCampo_035.Name = "txCampo_035"
        Me.txCampo_035.Size = New System.Drawing.Size(41, 20)
        Me.txCampo_035.TabIndex = 61
        Me.txCampo_035.Tag = "ESTADO"
        '
        'txCampo_038
        '
        Me.txCampo_038.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_038.Location = New System.Drawing.Point(304, 144)
        Me.txCampo_038.MaxLength = 5
        Me.txCampo_038.Name = "txCampo_038"
        Me.txCampo_038.Size = New System.Drawing.Size(73, 20)
        Me.txCampo_038.TabIndex = 64
        '
        'txCampo_040
        '
        Me.txCampo_040.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_040.Location = New System.Drawing.Point(556, 144)
        Me.txCampo_040.MaxLength = 2
        Me.txCampo_040.Name = "txCampo_040"
        Me.txCampo_040.Size = New System.Drawing.Size(41, 20)
        Me.txCampo_040.TabIndex = 70
        Me.txCampo_040.Tag = "ESTADO"
        '
        'txCampo_039
        '
        Me.txCampo_039.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_039.Location = New System.Drawing.Point(384, 144)
        Me.txCampo_039.MaxLength = 5
        Me.txCampo_039.Name = "txCampo_039"
        Me.txCampo_039.Size = New System.Drawing.Size(81, 20)
        Me.txCampo_039.TabIndex = 68
        '
        'txCampo_037
        '
        Me.txCampo_037.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_037.Location = New System.Drawing.Point(224, 144)
        Me.txCampo_037.MaxLength = 5
        Me.txCampo_037.Name = "txCampo_037"
        Me.txCampo_037.Size = New System.Drawing.Size(73, 20)
        Me.txCampo_037.TabIndex = 63
        '
        'txCampo_036
        '
        Me.txCampo_036.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_036.Location = New System.Drawing.Point(92, 144)
        Me.txCampo_036.MaxLength = 20
        Me.txCampo_036.Name = "txCampo_036"
        Me.txCampo_036.Size = New System.Drawing.Size(125, 20)
        Me.txCampo_036.TabIndex = 62
        '
        'txCampo_042
        '
        Me.txCampo_042.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_042.Location = New System.Drawing.Point(340, 205)
        Me.txCampo_042.MaxLength = 5
        Me.txCampo_042.Name = "txCampo_042"
        Me.txCampo_042.Size = New System.Drawing.Size(45, 20)
        Me.txCampo_042.TabIndex = 73
        '
        'txCampo_041
        '
        Me.txCampo_041.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_041.Location = New System.Drawing.Point(92, 205)
        Me.txCampo_041.MaxLength = 20
        Me.txCampo_041.Name = "txCampo_041"
        Me.txCampo_041.Size = New System.Drawing.Size(125, 20)
        Me.txCampo_041.TabIndex = 71
        '
        'cmdPlist_008
        '
        Me.cmdPlist_008.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_008.DisabledPicture = CType(resources.GetObject("cmdPlist_008.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_008.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_008.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_008.Location = New System.Drawing.Point(492, 33)
        Me.cmdPlist_008.Name = "cmdPlist_008"
        Me.cmdPlist_008.Picture = CType(resources.GetObject("cmdPlist_008.Picture"), System.Drawing.Image)
        Me.cmdPlist_008.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_008.TabIndex = 175
        Me.cmdPlist_008.Text = "..."
        Me.cmdPlist_008.UseVisualStyleBackColor = False
        '
        'cmdPlist_009
        '
        Me.cmdPlist_009.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_009.DisabledPicture = CType(resources.GetObject("cmdPlist_009.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_009.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_009.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_009.Location = New System.Drawing.Point(524, 86)
        Me.cmdPlist_009.Name = "cmdPlist_009"
        Me.cmdPlist_009.Picture = CType(resources.GetObject("cmdPlist_009.Picture"), System.Drawing.Image)
        Me.cmdPlist_009.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_009.TabIndex = 176
        Me.cmdPlist_009.Text = "..."
        Me.cmdPlist_009.UseVisualStyleBackColor = False
        '
        'cmdPlist_010
        '
        Me.cmdPlist_010.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_010.DisabledPicture = CType(resources.GetObject("cmdPlist_010.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_010.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_010.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_010.Location = New System.Drawing.Point(600, 143)
        Me.cmdPlist_010.Name = "cmdPlist_010"
        Me.cmdPlist_010.Picture = CType(resources.GetObject("cmdPlist_010.Picture"), System.Drawing.Image)
        Me.cmdPlist_010.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_010.TabIndex = 177
        Me.cmdPlist_010.Text = "..."
        Me.cmdPlist_010.UseVisualStyleBackColor = False
        '
        'txCampo_066
        '
        Me.txCampo_066.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_066.Location = New System.Drawing.Point(560, 260)
        Me.txCampo_066.MaxLength = 15
        Me.txCampo_066.Name = "txCampo_066"
        Me.txCampo_066.Size = New System.Drawing.Size(149, 20)
        Me.txCampo_066.TabIndex = 81
        '
        'txCampo_068
        '
        Me.txCampo_068.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_068.Location = New System.Drawing.Point(244, 260)
        Me.txCampo_068.MaxLength = 20
        Me.txCampo_068.Name = "txCampo_068"
        Me.txCampo_068.Size = New System.Drawing.Size(121, 20)
        Me.txCampo_068.TabIndex = 79
        '
        'txCampo_070
        '
        Me.txCampo_070.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_070.Location = New System.Drawing.Point(225, 205)
        Me.txCampo_070.MaxLength = 20
        Me.txCampo_070.Name = "txCampo_070"
        Me.txCampo_070.Size = New System.Drawing.Size(109, 20)
        Me.txCampo_070.TabIndex = 72
        '
        'cmdPlist_021
        '
        Me.cmdPlist_021.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_021.DisabledPicture = CType(resources.GetObject("cmdPlist_021.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_021.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_021.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_021.Location = New System.Drawing.Point(520, 205)
        Me.cmdPlist_021.Name = "cmdPlist_021"
        Me.cmdPlist_021.Picture = CType(resources.GetObject("cmdPlist_021.Picture"), System.Drawing.Image)
        Me.cmdPlist_021.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_021.TabIndex = 352
        Me.cmdPlist_021.Text = "..."
        Me.cmdPlist_021.UseVisualStyleBackColor = False
        '
        'txCampo_086
        '
        Me.txCampo_086.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_086.Location = New System.Drawing.Point(476, 205)
        Me.txCampo_086.MaxLength = 2
        Me.txCampo_086.Name = "txCampo_086"
        Me.txCampo_086.Size = New System.Drawing.Size(41, 20)
        Me.txCampo_086.TabIndex = 75
        Me.txCampo_086.Tag = "ESTADO"
        '
        'SSTab1_TabPage5
        '
        Me.SSTab1_TabPage5.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage5.Controls.Add(Me.Label36)
        Me.SSTab1_TabPage5.Controls.Add(Me.Label35)
        Me.SSTab1_TabPage5.Controls.Add(Me.Label34)
        Me.SSTab1_TabPage5.Controls.Add(Me.Label33)
        Me.SSTab1_TabPage5.Controls.Add(Me.Label121)
        Me.SSTab1_TabPage5.Controls.Add(Me.Label122)
        Me.SSTab1_TabPage5.Controls.Add(Me.Label1)
        Me.SSTab1_TabPage5.Controls.Add(Me.lblSindicato)
        Me.SSTab1_TabPage5.Controls.Add(Me.txeCampo_027)
        Me.SSTab1_TabPage5.Controls.Add(Me.txeCampo_026)
        Me.SSTab1_TabPage5.Controls.Add(Me.txCampo_009)
        Me.SSTab1_TabPage5.Controls.Add(Me.txCampo_010)
        Me.SSTab1_TabPage5.Controls.Add(Me.txCampo_008)
        Me.SSTab1_TabPage5.Controls.Add(Me.txCampo_011)
        Me.SSTab1_TabPage5.Controls.Add(Me.Frame1_004)
        Me.SSTab1_TabPage5.Controls.Add(Me.Frame1_005)
        Me.SSTab1_TabPage5.Controls.Add(Me.cmdPlist_023)
        Me.SSTab1_TabPage5.Controls.Add(Me.txCampo_090)
        Me.SSTab1_TabPage5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage5.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage5.Name = "SSTab1_TabPage5"
        Me.SSTab1_TabPage5.Size = New System.Drawing.Size(718, 303)
        Me.SSTab1_TabPage5.TabIndex = 5
        Me.SSTab1_TabPage5.Text = "Doc. Profiss."
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.SystemColors.Control
        Me.Label36.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label36.Location = New System.Drawing.Point(28, 71)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(86, 13)
        Me.Label36.TabIndex = 185
        Me.Label36.Text = "Número Registro"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.SystemColors.Control
        Me.Label35.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label35.Location = New System.Drawing.Point(436, 47)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(41, 13)
        Me.Label35.TabIndex = 186
        Me.Label35.Text = "Região"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.SystemColors.Control
        Me.Label34.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label34.Location = New System.Drawing.Point(7, 23)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(107, 13)
        Me.Label34.TabIndex = 187
        Me.Label34.Text = "Conselho Profissional"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.SystemColors.Control
        Me.Label33.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label33.Location = New System.Drawing.Point(468, 23)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(103, 13)
        Me.Label33.TabIndex = 188
        Me.Label33.Text = "Sigla/Órgão Emissor"
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.BackColor = System.Drawing.SystemColors.Control
        Me.Label121.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label121.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label121.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label121.Location = New System.Drawing.Point(42, 47)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(72, 13)
        Me.Label121.TabIndex = 322
        Me.Label121.Text = "Data Emissão"
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.BackColor = System.Drawing.SystemColors.Control
        Me.Label122.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label122.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label122.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label122.Location = New System.Drawing.Point(267, 47)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(74, 13)
        Me.Label122.TabIndex = 323
        Me.Label122.Text = "Data Validade"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(259, 71)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(84, 13)
        Me.Label1.TabIndex = 438
        Me.Label1.Text = "Sind.Categ.Prof."
        '
        'lblSindicato
        '
        Me.lblSindicato.AutoSize = True
        Me.lblSindicato.BackColor = System.Drawing.SystemColors.Control
        Me.lblSindicato.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.lblSindicato.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSindicato.ForeColor = System.Drawing.Color.Blue
        Me.lblSindicato.Location = New System.Drawing.Point(438, 71)
        Me.lblSindicato.Name = "lblSindicato"
        Me.lblSindicato.Size = New System.Drawing.Size(186, 13)
        Me.lblSindicato.TabIndex = 440
        Me.lblSindicato.Text = "Nome Sindicato Categoria Profissional"
        '
        'txeCampo_027
        '
        Me.txeCampo_027.ClipMode = VBLibrary.MSMask.ClipModeConstants.VBMaskedTextBoxClip
        Me.txeCampo_027.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeCampo_027.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeCampo_027.HidePromptOnLeave = True
        Me.txeCampo_027.Location = New System.Drawing.Point(346, 44)
        Me.txeCampo_027.Mask = "##/##/####"
        Me.txeCampo_027.Name = "txeCampo_027"
        Me.txeCampo_027.ResetOnPrompt = False
        Me.txeCampo_027.ResetOnSpace = False
        Me.txeCampo_027.Size = New System.Drawing.Size(84, 20)
        Me.txeCampo_027.TabIndex = 85
        Me.txeCampo_027.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'txeCampo_026
        '
        Me.txeCampo_026.ClipMode = VBLibrary.MSMask.ClipModeConstants.VBMaskedTextBoxClip
        Me.txeCampo_026.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeCampo_026.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeCampo_026.HidePromptOnLeave = True
        Me.txeCampo_026.Location = New System.Drawing.Point(120, 44)
        Me.txeCampo_026.Mask = "##/##/####"
        Me.txeCampo_026.Name = "txeCampo_026"
        Me.txeCampo_026.ResetOnPrompt = False
        Me.txeCampo_026.ResetOnSpace = False
        Me.txeCampo_026.Size = New System.Drawing.Size(76, 20)
        Me.txeCampo_026.TabIndex = 84
        Me.txeCampo_026.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'txCampo_009
        '
        Me.txCampo_009.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_009.Location = New System.Drawing.Point(120, 68)
        Me.txCampo_009.MaxLength = 20
        Me.txCampo_009.Name = "txCampo_009"
        Me.txCampo_009.Size = New System.Drawing.Size(137, 20)
        Me.txCampo_009.TabIndex = 87
        '
        'txCampo_010
        '
        Me.txCampo_010.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_010.Location = New System.Drawing.Point(480, 44)
        Me.txCampo_010.MaxLength = 40
        Me.txCampo_010.Name = "txCampo_010"
        Me.txCampo_010.Size = New System.Drawing.Size(217, 20)
        Me.txCampo_010.TabIndex = 86
        '
        'txCampo_008
        '
        Me.txCampo_008.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_008.Location = New System.Drawing.Point(120, 20)
        Me.txCampo_008.MaxLength = 128
        Me.txCampo_008.Name = "txCampo_008"
        Me.txCampo_008.Size = New System.Drawing.Size(341, 20)
        Me.txCampo_008.TabIndex = 82
        '
        'txCampo_011
        '
        Me.txCampo_011.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_011.Location = New System.Drawing.Point(576, 20)
        Me.txCampo_011.MaxLength = 20
        Me.txCampo_011.Name = "txCampo_011"
        Me.txCampo_011.Size = New System.Drawing.Size(121, 20)
        Me.txCampo_011.TabIndex = 83
        '
        'Frame1_004
        '
        Me.Frame1_004.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1_004.Controls.Add(Me.txCampo_043)
        Me.Frame1_004.Controls.Add(Me.txCampo_044)
        Me.Frame1_004.Controls.Add(Me.cmdPlist_011)
        Me.Frame1_004.Controls.Add(Me.txeCampo_013)
        Me.Frame1_004.Controls.Add(Me.txeCampo_012)
        Me.Frame1_004.Controls.Add(Me.Label49)
        Me.Frame1_004.Controls.Add(Me.Label48)
        Me.Frame1_004.Controls.Add(Me.Label47)
        Me.Frame1_004.Controls.Add(Me.Label88)
        Me.Frame1_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1_004.ForeColor = System.Drawing.Color.Blue
        Me.Frame1_004.Location = New System.Drawing.Point(8, 92)
        Me.Frame1_004.Name = "Frame1_004"
        Me.Frame1_004.Size = New System.Drawing.Size(697, 97)
        Me.Frame1_004.TabIndex = 401
        Me.Frame1_004.TabStop = False
        Me.Frame1_004.Text = "PIS/PASEP"
        '
        'txCampo_043
        '
        Me.txCampo_043.Enabled = False
        Me.txCampo_043.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_043.Location = New System.Drawing.Point(112, 64)
        Me.txCampo_043.Name = "txCampo_043"
        Me.txCampo_043.Size = New System.Drawing.Size(57, 20)
        Me.txCampo_043.TabIndex = 91
        '
        'txCampo_044
        '
        Me.txCampo_044.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_044.Location = New System.Drawing.Point(200, 64)
        Me.txCampo_044.MaxLength = 40
        Me.txCampo_044.Name = "txCampo_044"
        Me.txCampo_044.Size = New System.Drawing.Size(489, 20)
        Me.txCampo_044.TabIndex = 403
        '
        'cmdPlist_011
        '
        Me.cmdPlist_011.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_011.DisabledPicture = CType(resources.GetObject("cmdPlist_011.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_011.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_011.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_011.Location = New System.Drawing.Point(172, 63)
        Me.cmdPlist_011.Name = "cmdPlist_011"
        Me.cmdPlist_011.Picture = CType(resources.GetObject("cmdPlist_011.Picture"), System.Drawing.Image)
        Me.cmdPlist_011.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_011.TabIndex = 402
        Me.cmdPlist_011.Text = "..."
        Me.cmdPlist_011.UseVisualStyleBackColor = False
        '
        'txeCampo_013
        '
        Me.txeCampo_013.ClipMode = VBLibrary.MSMask.ClipModeConstants.VBMaskedTextBoxClip
        Me.txeCampo_013.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeCampo_013.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeCampo_013.HidePromptOnLeave = True
        Me.txeCampo_013.Location = New System.Drawing.Point(112, 39)
        Me.txeCampo_013.Mask = "##/##/####"
        Me.txeCampo_013.Name = "txeCampo_013"
        Me.txeCampo_013.ResetOnPrompt = False
        Me.txeCampo_013.ResetOnSpace = False
        Me.txeCampo_013.Size = New System.Drawing.Size(84, 20)
        Me.txeCampo_013.TabIndex = 90
        Me.txeCampo_013.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'txeCampo_012
        '
        Me.txeCampo_012.AllowPromptAsInput = False
        Me.txeCampo_012.ClipMode = VBLibrary.MSMask.ClipModeConstants.VBMaskedTextBoxClip
        Me.txeCampo_012.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeCampo_012.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeCampo_012.HidePromptOnLeave = True
        Me.txeCampo_012.Location = New System.Drawing.Point(112, 14)
        Me.txeCampo_012.Name = "txeCampo_012"
        Me.txeCampo_012.ResetOnPrompt = False
        Me.txeCampo_012.ResetOnSpace = False
        Me.txeCampo_012.Size = New System.Drawing.Size(133, 20)
        Me.txeCampo_012.TabIndex = 89
        Me.txeCampo_012.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.BackColor = System.Drawing.SystemColors.Control
        Me.Label49.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label49.Location = New System.Drawing.Point(43, 67)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(63, 13)
        Me.Label49.TabIndex = 407
        Me.Label49.Text = "Cód. Banco"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.BackColor = System.Drawing.SystemColors.Control
        Me.Label48.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label48.Location = New System.Drawing.Point(31, 42)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(75, 13)
        Me.Label48.TabIndex = 406
        Me.Label48.Text = "Data Cadastro"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.BackColor = System.Drawing.SystemColors.Control
        Me.Label47.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label47.Location = New System.Drawing.Point(62, 19)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(44, 13)
        Me.Label47.TabIndex = 405
        Me.Label47.Text = "Número"
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.BackColor = System.Drawing.SystemColors.Control
        Me.Label88.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label88.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.ForeColor = System.Drawing.Color.Blue
        Me.Label88.Location = New System.Drawing.Point(256, 19)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(109, 13)
        Me.Label88.TabIndex = 404
        Me.Label88.Text = "(C.I. para Autônomos)"
        '
        'Frame1_005
        '
        Me.Frame1_005.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1_005.Controls.Add(Me.txCampo_047)
        Me.Frame1_005.Controls.Add(Me.txCampo_046)
        Me.Frame1_005.Controls.Add(Me.txCampo_045)
        Me.Frame1_005.Controls.Add(Me.cmdPlist_012)
        Me.Frame1_005.Controls.Add(Me.txCampo_087)
        Me.Frame1_005.Controls.Add(Me.txeCampo_014)
        Me.Frame1_005.Controls.Add(Me.Label53)
        Me.Frame1_005.Controls.Add(Me.Label52)
        Me.Frame1_005.Controls.Add(Me.Label51)
        Me.Frame1_005.Controls.Add(Me.Label50)
        Me.Frame1_005.Controls.Add(Me.lblEscaninho)
        Me.Frame1_005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1_005.ForeColor = System.Drawing.Color.Blue
        Me.Frame1_005.Location = New System.Drawing.Point(8, 196)
        Me.Frame1_005.Name = "Frame1_005"
        Me.Frame1_005.Size = New System.Drawing.Size(697, 89)
        Me.Frame1_005.TabIndex = 408
        Me.Frame1_005.TabStop = False
        Me.Frame1_005.Text = "CTPS"
        '
        'txCampo_047
        '
        Me.txCampo_047.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_047.Location = New System.Drawing.Point(256, 40)
        Me.txCampo_047.MaxLength = 2
        Me.txCampo_047.Name = "txCampo_047"
        Me.txCampo_047.Size = New System.Drawing.Size(65, 20)
        Me.txCampo_047.TabIndex = 95
        Me.txCampo_047.Tag = "ESTADO"
        '
        'txCampo_046
        '
        Me.txCampo_046.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_046.Location = New System.Drawing.Point(256, 16)
        Me.txCampo_046.MaxLength = 10
        Me.txCampo_046.Name = "txCampo_046"
        Me.txCampo_046.Size = New System.Drawing.Size(91, 20)
        Me.txCampo_046.TabIndex = 93
        '
        'txCampo_045
        '
        Me.txCampo_045.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_045.Location = New System.Drawing.Point(112, 16)
        Me.txCampo_045.MaxLength = 15
        Me.txCampo_045.Name = "txCampo_045"
        Me.txCampo_045.Size = New System.Drawing.Size(93, 20)
        Me.txCampo_045.TabIndex = 92
        '
        'cmdPlist_012
        '
        Me.cmdPlist_012.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_012.DisabledPicture = CType(resources.GetObject("cmdPlist_012.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_012.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_012.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_012.Location = New System.Drawing.Point(324, 39)
        Me.cmdPlist_012.Name = "cmdPlist_012"
        Me.cmdPlist_012.Picture = CType(resources.GetObject("cmdPlist_012.Picture"), System.Drawing.Image)
        Me.cmdPlist_012.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_012.TabIndex = 409
        Me.cmdPlist_012.Text = "..."
        Me.cmdPlist_012.UseVisualStyleBackColor = False
        '
        'txCampo_087
        '
        Me.txCampo_087.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_087.Location = New System.Drawing.Point(112, 64)
        Me.txCampo_087.MaxLength = 20
        Me.txCampo_087.Name = "txCampo_087"
        Me.txCampo_087.Size = New System.Drawing.Size(235, 20)
        Me.txCampo_087.TabIndex = 96
        Me.txCampo_087.Visible = False
        '
        'txeCampo_014
        '
        Me.txeCampo_014.ClipMode = VBLibrary.MSMask.ClipModeConstants.VBMaskedTextBoxClip
        Me.txeCampo_014.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeCampo_014.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeCampo_014.HidePromptOnLeave = True
        Me.txeCampo_014.Location = New System.Drawing.Point(112, 40)
        Me.txeCampo_014.Mask = "##/##/####"
        Me.txeCampo_014.Name = "txeCampo_014"
        Me.txeCampo_014.ResetOnPrompt = False
        Me.txeCampo_014.ResetOnSpace = False
        Me.txeCampo_014.Size = New System.Drawing.Size(93, 20)
        Me.txeCampo_014.TabIndex = 94
        Me.txeCampo_014.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.BackColor = System.Drawing.SystemColors.Control
        Me.Label53.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label53.Location = New System.Drawing.Point(213, 43)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(40, 13)
        Me.Label53.TabIndex = 414
        Me.Label53.Text = "Estado"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.BackColor = System.Drawing.SystemColors.Control
        Me.Label52.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label52.Location = New System.Drawing.Point(19, 43)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(87, 13)
        Me.Label52.TabIndex = 413
        Me.Label52.Text = "Data de Emissão"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.BackColor = System.Drawing.SystemColors.Control
        Me.Label51.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label51.Location = New System.Drawing.Point(222, 19)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(31, 13)
        Me.Label51.TabIndex = 412
        Me.Label51.Text = "Série"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.BackColor = System.Drawing.SystemColors.Control
        Me.Label50.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label50.Location = New System.Drawing.Point(59, 19)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(47, 13)
        Me.Label50.TabIndex = 411
        Me.Label50.Text = "Número "
        '
        'lblEscaninho
        '
        Me.lblEscaninho.AutoSize = True
        Me.lblEscaninho.BackColor = System.Drawing.SystemColors.Control
        Me.lblEscaninho.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.lblEscaninho.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEscaninho.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEscaninho.Location = New System.Drawing.Point(49, 67)
        Me.lblEscaninho.Name = "lblEscaninho"
        Me.lblEscaninho.Size = New System.Drawing.Size(57, 13)
        Me.lblEscaninho.TabIndex = 410
        Me.lblEscaninho.Text = "Escaninho"
        Me.lblEscaninho.Visible = False
        '
        'cmdPlist_023
        '
        Me.cmdPlist_023.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_023.DisabledPicture = CType(resources.GetObject("cmdPlist_023.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_023.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_023.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_023.Location = New System.Drawing.Point(407, 67)
        Me.cmdPlist_023.Name = "cmdPlist_023"
        Me.cmdPlist_023.Picture = CType(resources.GetObject("cmdPlist_023.Picture"), System.Drawing.Image)
        Me.cmdPlist_023.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_023.TabIndex = 439
        Me.cmdPlist_023.Text = "..."
        Me.cmdPlist_023.UseVisualStyleBackColor = False
        '
        'txCampo_090
        '
        Me.txCampo_090.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_090.Location = New System.Drawing.Point(346, 68)
        Me.txCampo_090.MaxLength = 3
        Me.txCampo_090.Name = "txCampo_090"
        Me.txCampo_090.Size = New System.Drawing.Size(59, 20)
        Me.txCampo_090.TabIndex = 88
        '
        'SSTab1_TabPage6
        '
        Me.SSTab1_TabPage6.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage6.Controls.Add(Me.frDoencaIncapacitante)
        Me.SSTab1_TabPage6.Controls.Add(Me.Label79)
        Me.SSTab1_TabPage6.Controls.Add(Me.Label78)
        Me.SSTab1_TabPage6.Controls.Add(Me.frApoioDefic)
        Me.SSTab1_TabPage6.Controls.Add(Me.Label77)
        Me.SSTab1_TabPage6.Controls.Add(Me.Label76)
        Me.SSTab1_TabPage6.Controls.Add(Me.Label75)
        Me.SSTab1_TabPage6.Controls.Add(Me.Label74)
        Me.SSTab1_TabPage6.Controls.Add(Me.Label80)
        Me.SSTab1_TabPage6.Controls.Add(Me.Label106)
        Me.SSTab1_TabPage6.Controls.Add(Me.lblEstabilidadePCD)
        Me.SSTab1_TabPage6.Controls.Add(Me.Label125)
        Me.SSTab1_TabPage6.Controls.Add(Me.txeCampo_022)
        Me.SSTab1_TabPage6.Controls.Add(Me.txCampo_056)
        Me.SSTab1_TabPage6.Controls.Add(Me.txCampo_055)
        Me.SSTab1_TabPage6.Controls.Add(Me.txCampo_054)
        Me.SSTab1_TabPage6.Controls.Add(Me.txCampo_053)
        Me.SSTab1_TabPage6.Controls.Add(Me.txCampo_052)
        Me.SSTab1_TabPage6.Controls.Add(Me.txCampo_051)
        Me.SSTab1_TabPage6.Controls.Add(Me.txCampo_057)
        Me.SSTab1_TabPage6.Controls.Add(Me.Frame6)
        Me.SSTab1_TabPage6.Controls.Add(Me.Frame4)
        Me.SSTab1_TabPage6.Controls.Add(Me.txCampo_064)
        Me.SSTab1_TabPage6.Controls.Add(Me.Frame7)
        Me.SSTab1_TabPage6.Controls.Add(Me.Frame10)
        Me.SSTab1_TabPage6.Controls.Add(Me.Frame13)
        Me.SSTab1_TabPage6.Controls.Add(Me.txCampo_071)
        Me.SSTab1_TabPage6.Controls.Add(Me.Frame14)
        Me.SSTab1_TabPage6.Controls.Add(Me.Frame15)
        Me.SSTab1_TabPage6.Controls.Add(Me.frDeficFisico)
    End Sub

End Class
