Partial Class f76CadFuncional
    Inherits VBLibrary.VB6Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f76CadFuncional))
        Me.cmdPlist_010.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_010.DisabledPicture = CType(resources.GetObject("cmdPlist_010.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_010.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_010.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_010.Location = New System.Drawing.Point(112, 83)
        Me.cmdPlist_010.Name = "cmdPlist_010"
        Me.cmdPlist_010.Picture = CType(resources.GetObject("cmdPlist_010.Picture"), System.Drawing.Image)
        Me.cmdPlist_010.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_010.TabIndex = 151
        Me.cmdPlist_010.TabStop = False
        Me.cmdPlist_010.Text = "..."
        Me.cmdPlist_010.UseVisualStyleBackColor = False
        '
        'txCampo_010
        '
        Me.txCampo_010.Enabled = False
        Me.txCampo_010.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_010.Location = New System.Drawing.Point(68, 84)
        Me.txCampo_010.MaxLength = 3
        Me.txCampo_010.Name = "txCampo_010"
        Me.txCampo_010.Size = New System.Drawing.Size(41, 20)
        Me.txCampo_010.TabIndex = 40
        Me.txCampo_010.TabStop = False
        '
        'txCampo_011
        '
        Me.txCampo_011.Enabled = False
        Me.txCampo_011.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_011.Location = New System.Drawing.Point(68, 144)
        Me.txCampo_011.MaxLength = 8
        Me.txCampo_011.Name = "txCampo_011"
        Me.txCampo_011.Size = New System.Drawing.Size(80, 20)
        Me.txCampo_011.TabIndex = 41
        Me.txCampo_011.TabStop = False
        '
        'txCampo_008
        '
        Me.txCampo_008.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_008.Location = New System.Drawing.Point(504, 32)
        Me.txCampo_008.MaxLength = 10
        Me.txCampo_008.Name = "txCampo_008"
        Me.txCampo_008.Size = New System.Drawing.Size(122, 20)
        Me.txCampo_008.TabIndex = 42
        '
        'txCampo_013
        '
        Me.txCampo_013.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_013.Location = New System.Drawing.Point(632, 32)
        Me.txCampo_013.MaxLength = 10
        Me.txCampo_013.Name = "txCampo_013"
        Me.txCampo_013.Size = New System.Drawing.Size(129, 20)
        Me.txCampo_013.TabIndex = 43
        '
        'txeCampo_003
        '
        Me.txeCampo_003.ClipMode = VBLibrary.MSMask.ClipModeConstants.ClipLiteralsOnPaste
        Me.txeCampo_003.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeCampo_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeCampo_003.HidePromptOnLeave = True
        Me.txeCampo_003.Location = New System.Drawing.Point(12, 32)
        Me.txeCampo_003.Mask = "##/##/####"
        Me.txeCampo_003.Name = "txeCampo_003"
        Me.txeCampo_003.ResetOnPrompt = False
        Me.txeCampo_003.ResetOnSpace = False
        Me.txeCampo_003.Size = New System.Drawing.Size(80, 20)
        Me.txeCampo_003.TabIndex = 37
        Me.txeCampo_003.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'txeCampo_004
        '
        Me.txeCampo_004.ClipMode = VBLibrary.MSMask.ClipModeConstants.ClipLiteralsOnPaste
        Me.txeCampo_004.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeCampo_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeCampo_004.HidePromptOnLeave = True
        Me.txeCampo_004.Location = New System.Drawing.Point(108, 32)
        Me.txeCampo_004.Mask = "##/##/####"
        Me.txeCampo_004.Name = "txeCampo_004"
        Me.txeCampo_004.ResetOnPrompt = False
        Me.txeCampo_004.ResetOnSpace = False
        Me.txeCampo_004.Size = New System.Drawing.Size(81, 20)
        Me.txeCampo_004.TabIndex = 38
        Me.txeCampo_004.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'grCot
        '
        Me.grCot.AllowBigSelection = False
        Me.grCot.AllowUserResizing = VBLibrary.MSFlexGridLib.AllowUserResizeSettings.flexResizeColumns
        Me.grCot.Appearance = VBLibrary.MSFlexGridLib.AppearanceSettings.flexFlat
        Me.grCot.BackColor = System.Drawing.Color.White
        Me.grCot.BackColorBkg = System.Drawing.Color.Empty
        Me.grCot.BackColorFixed = System.Drawing.Color.Empty
        Me.grCot.BackColorSel = System.Drawing.Color.Empty
        Me.grCot.BorderStyle = VBLibrary.MSFlexGridLib.BorderStyleSettings.flexBorderNone
        Me.grCot.Cols = 7
        Me.grCot.Enabled = False
        Me.grCot.FixedCols = 0
        Me.grCot.FocusRect = VBLibrary.MSFlexGridLib.FocusRectSettings.flexFocusNone
        Me.grCot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grCot.ForeColorFixed = System.Drawing.Color.Empty
        Me.grCot.ForeColorSel = System.Drawing.Color.Red
        Me.grCot.FormatString = Nothing
        Me.grCot.GridColor = System.Drawing.Color.Empty
        Me.grCot.GridColorFixed = System.Drawing.Color.Empty
        Me.grCot.GridLines = VBLibrary.MSFlexGridLib.GridLineSettings.flexGridNone
        Me.grCot.GridLinesFixed = VBLibrary.MSFlexGridLib.GridLineSettings.flexGridNone
        Me.grCot.GridLineWidth = CShort(0)
        Me.grCot.HighLight = VBLibrary.MSFlexGridLib.HighLightSettings.flexHighlightWithFocus
        Me.grCot.Location = New System.Drawing.Point(12, 189)
        Me.grCot.Name = "grCot"
        Me.grCot.Redraw = False
        Me.grCot.Rows = 8
        Me.grCot.ScrollBars = VBLibrary.MSFlexGridLib.ScrollBarsSettings.flexScrollBarNone
        Me.grCot.SelectionMode = VBLibrary.MSFlexGridLib.SelectionModeSettings.flexSelectionByRow
        Me.grCot.Size = New System.Drawing.Size(423, 137)
        Me.grCot.TabIndex = 230
        '
        'txeCampo_033
        '
        Me.txeCampo_033.ClipMode = VBLibrary.MSMask.ClipModeConstants.ClipLiteralsOnPaste
        Me.txeCampo_033.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeCampo_033.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeCampo_033.HidePromptOnLeave = True
        Me.txeCampo_033.Location = New System.Drawing.Point(200, 32)
        Me.txeCampo_033.Mask = "##/##/####"
        Me.txeCampo_033.Name = "txeCampo_033"
        Me.txeCampo_033.ResetOnPrompt = False
        Me.txeCampo_033.ResetOnSpace = False
        Me.txeCampo_033.Size = New System.Drawing.Size(81, 20)
        Me.txeCampo_033.TabIndex = 39
        Me.txeCampo_033.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Label24_004
        '
        Me.Label24_004.Appearance = VBLibrary.VB6AppearanceConstants.Flat
        Me.Label24_004.AutoSize = True
        Me.Label24_004.BackColor = System.Drawing.SystemColors.Window
        Me.Label24_004.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label24_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24_004.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label24_004.Location = New System.Drawing.Point(197, 16)
        Me.Label24_004.Name = "Label24_004"
        Me.Label24_004.Size = New System.Drawing.Size(85, 13)
        Me.Label24_004.TabIndex = 467
        Me.Label24_004.Text = "Data Lic. Prêmio"
        '
        'lblGrupoHorar
        '
        Me.lblGrupoHorar.BackColor = System.Drawing.SystemColors.Control
        Me.lblGrupoHorar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGrupoHorar.ForeColor = System.Drawing.Color.Blue
        Me.lblGrupoHorar.Location = New System.Drawing.Point(180, 132)
        Me.lblGrupoHorar.Name = "lblGrupoHorar"
        Me.lblGrupoHorar.Size = New System.Drawing.Size(551, 13)
        Me.lblGrupoHorar.TabIndex = 293
        Me.lblGrupoHorar.Text = "Grupo de Horario"
        '
        'Label24_006
        '
        Me.Label24_006.Appearance = VBLibrary.VB6AppearanceConstants.Flat
        Me.Label24_006.AutoSize = True
        Me.Label24_006.BackColor = System.Drawing.SystemColors.Window
        Me.Label24_006.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label24_006.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24_006.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label24_006.Location = New System.Drawing.Point(508, 255)
        Me.Label24_006.Name = "Label24_006"
        Me.Label24_006.Size = New System.Drawing.Size(77, 13)
        Me.Label24_006.TabIndex = 234
        Me.Label24_006.Text = "Horas Mensais"
        '
        'Label24_007
        '
        Me.Label24_007.Appearance = VBLibrary.VB6AppearanceConstants.Flat
        Me.Label24_007.AutoSize = True
        Me.Label24_007.BackColor = System.Drawing.SystemColors.Window
        Me.Label24_007.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label24_007.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24_007.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label24_007.Location = New System.Drawing.Point(650, 255)
        Me.Label24_007.Name = "Label24_007"
        Me.Label24_007.Size = New System.Drawing.Size(84, 13)
        Me.Label24_007.TabIndex = 233
        Me.Label24_007.Text = "Horas Semanais"
        '
        'txCHSemanal
        '
        Me.txCHSemanal.BackColor = System.Drawing.SystemColors.Control
        Me.txCHSemanal.BorderStyle = VBLibrary.VB6BorderStyleConstants.FixedSingle
        Me.txCHSemanal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCHSemanal.ForeColor = System.Drawing.Color.Blue
        Me.txCHSemanal.Location = New System.Drawing.Point(656, 277)
        Me.txCHSemanal.Name = "txCHSemanal"
        Me.txCHSemanal.Size = New System.Drawing.Size(75, 17)
        Me.txCHSemanal.TabIndex = 232
        Me.txCHSemanal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txCHMensal
        '
        Me.txCHMensal.BackColor = System.Drawing.SystemColors.Control
        Me.txCHMensal.BorderStyle = VBLibrary.VB6BorderStyleConstants.FixedSingle
        Me.txCHMensal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCHMensal.ForeColor = System.Drawing.Color.Blue
        Me.txCHMensal.Location = New System.Drawing.Point(513, 277)
        Me.txCHMensal.Name = "txCHMensal"
        Me.txCHMensal.Size = New System.Drawing.Size(75, 17)
        Me.txCHMensal.TabIndex = 231
        Me.txCHMensal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblHorar
        '
        Me.lblHorar.AutoSize = True
        Me.lblHorar.BackColor = System.Drawing.SystemColors.Control
        Me.lblHorar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHorar.ForeColor = System.Drawing.Color.Blue
        Me.lblHorar.Location = New System.Drawing.Point(180, 148)
        Me.lblHorar.Name = "lblHorar"
        Me.lblHorar.Size = New System.Drawing.Size(41, 13)
        Me.lblHorar.TabIndex = 192
        Me.lblHorar.Text = "Horario"
        '
        'lblSind
        '
        Me.lblSind.AutoSize = True
        Me.lblSind.BackColor = System.Drawing.SystemColors.Control
        Me.lblSind.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSind.ForeColor = System.Drawing.Color.Blue
        Me.lblSind.Location = New System.Drawing.Point(136, 88)
        Me.lblSind.Name = "lblSind"
        Me.lblSind.Size = New System.Drawing.Size(28, 13)
        Me.lblSind.TabIndex = 191
        Me.lblSind.Text = "Sind"
        '
        'Label24_002
        '
        Me.Label24_002.Appearance = VBLibrary.VB6AppearanceConstants.Flat
        Me.Label24_002.AutoSize = True
        Me.Label24_002.BackColor = System.Drawing.SystemColors.Window
        Me.Label24_002.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label24_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24_002.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label24_002.Location = New System.Drawing.Point(15, 87)
        Me.Label24_002.Name = "Label24_002"
        Me.Label24_002.Size = New System.Drawing.Size(51, 13)
        Me.Label24_002.TabIndex = 190
        Me.Label24_002.Text = "Sindicato"
        '
        'Label24_003
        '
        Me.Label24_003.Appearance = VBLibrary.VB6AppearanceConstants.Flat
        Me.Label24_003.AutoSize = True
        Me.Label24_003.BackColor = System.Drawing.SystemColors.Window
        Me.Label24_003.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label24_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24_003.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label24_003.Location = New System.Drawing.Point(17, 146)
        Me.Label24_003.Name = "Label24_003"
        Me.Label24_003.Size = New System.Drawing.Size(41, 13)
        Me.Label24_003.TabIndex = 189
        Me.Label24_003.Text = "Horário"
        '
        'Label20
        '
        Me.Label20.Appearance = VBLibrary.VB6AppearanceConstants.Flat
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.SystemColors.Window
        Me.Label20.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label20.Location = New System.Drawing.Point(501, 16)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(69, 13)
        Me.Label20.TabIndex = 188
        Me.Label20.Text = "Nro. Registro"
        '
        'Label24_005
        '
        Me.Label24_005.Appearance = VBLibrary.VB6AppearanceConstants.Flat
        Me.Label24_005.AutoSize = True
        Me.Label24_005.BackColor = System.Drawing.SystemColors.Window
        Me.Label24_005.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label24_005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24_005.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label24_005.Location = New System.Drawing.Point(629, 16)
        Me.Label24_005.Name = "Label24_005"
        Me.Label24_005.Size = New System.Drawing.Size(49, 13)
        Me.Label24_005.TabIndex = 187
        Me.Label24_005.Text = "Chapeira"
        '
        'Label24_000
        '
        Me.Label24_000.Appearance = VBLibrary.VB6AppearanceConstants.Flat
        Me.Label24_000.AutoSize = True
        Me.Label24_000.BackColor = System.Drawing.SystemColors.Window
        Me.Label24_000.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label24_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24_000.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label24_000.Location = New System.Drawing.Point(9, 16)
        Me.Label24_000.Name = "Label24_000"
        Me.Label24_000.Size = New System.Drawing.Size(81, 13)
        Me.Label24_000.TabIndex = 186
        Me.Label24_000.Text = "Per. Aqs. Férias"
        '
        'Label24_001
        '
        Me.Label24_001.Appearance = VBLibrary.VB6AppearanceConstants.Flat
        Me.Label24_001.AutoSize = True
        Me.Label24_001.BackColor = System.Drawing.SystemColors.Window
        Me.Label24_001.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label24_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24_001.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label24_001.Location = New System.Drawing.Point(105, 16)
        Me.Label24_001.Name = "Label24_001"
        Me.Label24_001.Size = New System.Drawing.Size(54, 13)
        Me.Label24_001.TabIndex = 185
        Me.Label24_001.Text = "Data ATS"
        '
        'SSTab1_TabPage3
        '
        Me.SSTab1_TabPage3.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage3.Controls.Add(Me.frIndRTG)
        Me.SSTab1_TabPage3.Controls.Add(Me.frTabSalarial)
        Me.SSTab1_TabPage3.Controls.Add(Me.frCargo)
        Me.SSTab1_TabPage3.Controls.Add(Me.frHistSal)
        Me.SSTab1_TabPage3.Controls.Add(Me.Frame2)
        Me.SSTab1_TabPage3.Controls.Add(Me.Frame4)
        Me.SSTab1_TabPage3.Controls.Add(Me.chkActingManager)
        Me.SSTab1_TabPage3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage3.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage3.Name = "SSTab1_TabPage3"
        Me.SSTab1_TabPage3.Size = New System.Drawing.Size(809, 430)
        Me.SSTab1_TabPage3.TabIndex = 3
        Me.SSTab1_TabPage3.Text = "Cargo/Salário"
        '
        'frIndRTG
        '
        Me.frIndRTG.BackColor = System.Drawing.SystemColors.Control
        Me.frIndRTG.Controls.Add(Me.Label17_005)
        Me.frIndRTG.Controls.Add(Me.lblSalMed)
        Me.frIndRTG.Controls.Add(Me.Label17_004)
        Me.frIndRTG.Controls.Add(Me.lblIndRTG)
        Me.frIndRTG.Controls.Add(Me.Label48)
        Me.frIndRTG.Controls.Add(Me.lblGS)
        Me.frIndRTG.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frIndRTG.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frIndRTG.Location = New System.Drawing.Point(618, 56)
        Me.frIndRTG.Name = "frIndRTG"
        Me.frIndRTG.Size = New System.Drawing.Size(183, 89)
        Me.frIndRTG.TabIndex = 179
        Me.frIndRTG.TabStop = False
        Me.frIndRTG.Text = "RTG"
        '
        'Label17_005
        '
        Me.Label17_005.AutoSize = True
        Me.Label17_005.BackColor = System.Drawing.SystemColors.Control
        Me.Label17_005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17_005.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17_005.Location = New System.Drawing.Point(4, 66)
        Me.Label17_005.Name = "Label17_005"
        Me.Label17_005.Size = New System.Drawing.Size(23, 13)
        Me.Label17_005.TabIndex = 248
        Me.Label17_005.Text = "SM"
        Me.ToolTip1.SetToolTip(Me.Label17_005, "Salário Médio")
        '
        'lblSalMed
        '
        Me.lblSalMed.BackColor = System.Drawing.SystemColors.Control
        Me.lblSalMed.BorderStyle = VBLibrary.VB6BorderStyleConstants.FixedSingle
        Me.lblSalMed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSalMed.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSalMed.Location = New System.Drawing.Point(28, 64)
        Me.lblSalMed.Name = "lblSalMed"
        Me.lblSalMed.Size = New System.Drawing.Size(97, 17)
        Me.lblSalMed.TabIndex = 247
        Me.lblSalMed.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label17_004
        '
        Me.Label17_004.AutoSize = True
        Me.Label17_004.BackColor = System.Drawing.SystemColors.Control
        Me.Label17_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17_004.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17_004.Location = New System.Drawing.Point(1, 43)
        Me.Label17_004.Name = "Label17_004"
        Me.Label17_004.Size = New System.Drawing.Size(27, 13)
        Me.Label17_004.TabIndex = 214
        Me.Label17_004.Text = "CLS"
        Me.ToolTip1.SetToolTip(Me.Label17_004, "Classe")
        '
        'lblIndRTG
        '
        Me.lblIndRTG.BackColor = System.Drawing.SystemColors.Control
        Me.lblIndRTG.BorderStyle = VBLibrary.VB6BorderStyleConstants.FixedSingle
        Me.lblIndRTG.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIndRTG.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblIndRTG.Location = New System.Drawing.Point(28, 16)
        Me.lblIndRTG.Name = "lblIndRTG"
        Me.lblIndRTG.Size = New System.Drawing.Size(85, 17)
        Me.lblIndRTG.TabIndex = 182
        Me.lblIndRTG.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.BackColor = System.Drawing.SystemColors.Control
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label48.Location = New System.Drawing.Point(116, 16)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(16, 13)
        Me.Label48.TabIndex = 181
        Me.Label48.Text = "%"
        '
        'lblGS
        '
        Me.lblGS.BackColor = System.Drawing.SystemColors.Control
        Me.lblGS.BorderStyle = VBLibrary.VB6BorderStyleConstants.FixedSingle
        Me.lblGS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGS.Location = New System.Drawing.Point(28, 40)
        Me.lblGS.Name = "lblGS"
        Me.lblGS.Size = New System.Drawing.Size(97, 17)
        Me.lblGS.TabIndex = 180
        '
        'frTabSalarial
        '
        Me.frTabSalarial.BackColor = System.Drawing.SystemColors.Control
        Me.frTabSalarial.Controls.Add(Me.frNiveis)
        Me.frTabSalarial.Controls.Add(Me.lblTabSalNome)
        Me.frTabSalarial.Controls.Add(Me.lblTabSal)
        Me.frTabSalarial.Controls.Add(Me.lblTabSalVig)
        Me.frTabSalarial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frTabSalarial.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frTabSalarial.Location = New System.Drawing.Point(8, 197)
        Me.frTabSalarial.Name = "frTabSalarial"
        Me.frTabSalarial.Size = New System.Drawing.Size(793, 93)
        Me.frTabSalarial.TabIndex = 183
        Me.frTabSalarial.TabStop = False
        Me.frTabSalarial.Text = "Tabela Salarial Vigente"
        '
        'frNiveis
        '
        Me.frNiveis.BackColor = System.Drawing.SystemColors.Control
        Me.frNiveis.Controls.Add(Me.cbNiveis)
        Me.frNiveis.Controls.Add(Me.Label45)
        Me.frNiveis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frNiveis.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frNiveis.Location = New System.Drawing.Point(564, 24)
        Me.frNiveis.Name = "frNiveis"
        Me.frNiveis.Size = New System.Drawing.Size(173, 57)
        Me.frNiveis.TabIndex = 219
        Me.frNiveis.TabStop = False
        '
        'cbNiveis
        '
        Me.cbNiveis.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbNiveis.Enabled = False
        Me.cbNiveis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbNiveis.Location = New System.Drawing.Point(8, 28)
        Me.cbNiveis.Name = "cbNiveis"
        Me.cbNiveis.Size = New System.Drawing.Size(157, 21)
        Me.cbNiveis.Style = VBLibrary.VBRUN.ComboBoxConstants.vbComboDropDownList
        Me.cbNiveis.TabIndex = 46
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.SystemColors.Control
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label45.Location = New System.Drawing.Point(8, 12)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(38, 13)
        Me.Label45.TabIndex = 220
        Me.Label45.Text = "Níveis"
        '
        'lblTabSalNome
        '
        Me.lblTabSalNome.BackColor = System.Drawing.SystemColors.Control
        Me.lblTabSalNome.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTabSalNome.ForeColor = System.Drawing.Color.Blue
        Me.lblTabSalNome.Location = New System.Drawing.Point(100, 24)
        Me.lblTabSalNome.Name = "lblTabSalNome"
        Me.lblTabSalNome.Size = New System.Drawing.Size(456, 13)
        Me.lblTabSalNome.TabIndex = 211
        Me.lblTabSalNome.Text = "TabSal"
        '
        'lblTabSal
        '
        Me.lblTabSal.BackColor = System.Drawing.SystemColors.Control
        Me.lblTabSal.BorderStyle = VBLibrary.VB6BorderStyleConstants.FixedSingle
        Me.lblTabSal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTabSal.ForeColor = System.Drawing.Color.Blue
        Me.lblTabSal.Location = New System.Drawing.Point(12, 24)
        Me.lblTabSal.Name = "lblTabSal"
        Me.lblTabSal.Size = New System.Drawing.Size(85, 19)
        Me.lblTabSal.TabIndex = 210
        '
        'lblTabSalVig
        '
        Me.lblTabSalVig.BackColor = System.Drawing.SystemColors.Control
        Me.lblTabSalVig.BorderStyle = VBLibrary.VB6BorderStyleConstants.FixedSingle
        Me.lblTabSalVig.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTabSalVig.ForeColor = System.Drawing.Color.Blue
        Me.lblTabSalVig.Location = New System.Drawing.Point(12, 60)
        Me.lblTabSalVig.Name = "lblTabSalVig"
        Me.lblTabSalVig.Size = New System.Drawing.Size(541, 17)
        Me.lblTabSalVig.TabIndex = 209
        Me.lblTabSalVig.Text = "Vigencia Tab Sal"
        '
        'frCargo
        '
        Me.frCargo.BackColor = System.Drawing.SystemColors.Control
        Me.frCargo.Controls.Add(Me.frGrade)
        Me.frCargo.Controls.Add(Me.txSalario)
        Me.frCargo.Controls.Add(Me.cmdPlist_014)
        Me.frCargo.Controls.Add(Me.txCampo_016)
        Me.frCargo.Controls.Add(Me.Label17_006)
        Me.frCargo.Controls.Add(Me.lblGrupo)
        Me.frCargo.Controls.Add(Me.Label17_001)
        Me.frCargo.Controls.Add(Me.Label17_002)
        Me.frCargo.Controls.Add(Me.lblClasse)
        Me.frCargo.Controls.Add(Me.Label17_007)
        Me.frCargo.Controls.Add(Me.lblNivel)
        Me.frCargo.Controls.Add(Me.lblCargo)
        Me.frCargo.Controls.Add(Me.Label17_000)
        Me.frCargo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frCargo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frCargo.Location = New System.Drawing.Point(8, 17)
        Me.frCargo.Name = "frCargo"
        Me.frCargo.Size = New System.Drawing.Size(597, 129)
        Me.frCargo.TabIndex = 195
        Me.frCargo.TabStop = False
        '
        'frGrade
        '
        Me.frGrade.BackColor = System.Drawing.SystemColors.Control
        Me.frGrade.Controls.Add(Me.Label50)
        Me.frGrade.Controls.Add(Me.lblGrade)
        Me.frGrade.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frGrade.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frGrade.Location = New System.Drawing.Point(516, 36)
        Me.frGrade.Name = "frGrade"
        Me.frGrade.Size = New System.Drawing.Size(61, 45)
        Me.frGrade.TabIndex = 235
        Me.frGrade.TabStop = False
        '
        'Label50
        '
        Me.Label50.BackColor = System.Drawing.SystemColors.Control
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label50.Location = New System.Drawing.Point(8, 8)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(42, 13)
        Me.Label50.TabIndex = 237
        Me.Label50.Text = "Grade"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblGrade
        '
        Me.lblGrade.BackColor = System.Drawing.SystemColors.Control
        Me.lblGrade.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGrade.ForeColor = System.Drawing.Color.Blue
        Me.lblGrade.Location = New System.Drawing.Point(8, 24)
        Me.lblGrade.Name = "lblGrade"
        Me.lblGrade.Size = New System.Drawing.Size(41, 13)
        Me.lblGrade.TabIndex = 236
        Me.lblGrade.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txSalario
        '
        Me.txSalario.Enabled = False
        Me.txSalario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txSalario.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txSalario.Location = New System.Drawing.Point(340, 96)
        Me.txSalario.MaxLength = 12
        Me.txSalario.Name = "txSalario"
        Me.txSalario.Size = New System.Drawing.Size(113, 20)
        Me.txSalario.TabIndex = 213
        Me.txSalario.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmdPlist_014
        '
        Me.cmdPlist_014.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_014.DisabledPicture = CType(resources.GetObject("cmdPlist_014.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_014.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_014.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_014.Location = New System.Drawing.Point(132, 23)
        Me.cmdPlist_014.Name = "cmdPlist_014"
        Me.cmdPlist_014.Picture = CType(resources.GetObject("cmdPlist_014.Picture"), System.Drawing.Image)
        Me.cmdPlist_014.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_014.TabIndex = 196
        Me.cmdPlist_014.TabStop = False
        Me.cmdPlist_014.Text = "..."
        Me.cmdPlist_014.UseVisualStyleBackColor = False
        '
        'txCampo_016
        '
        Me.txCampo_016.Enabled = False
        Me.txCampo_016.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_016.Location = New System.Drawing.Point(44, 24)
        Me.txCampo_016.Name = "txCampo_016"
        Me.txCampo_016.Size = New System.Drawing.Size(80, 20)
        Me.txCampo_016.TabIndex = 45
        Me.txCampo_016.TabStop = False
        '
        'Label17_006
        '
        Me.Label17_006.AutoSize = True
        Me.Label17_006.BackColor = System.Drawing.SystemColors.Control
        Me.Label17_006.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17_006.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17_006.Location = New System.Drawing.Point(299, 99)
        Me.Label17_006.Name = "Label17_006"
        Me.Label17_006.Size = New System.Drawing.Size(39, 13)
        Me.Label17_006.TabIndex = 212
        Me.Label17_006.Text = "Salário"
        '
        'lblGrupo
        '
        Me.lblGrupo.BackColor = System.Drawing.SystemColors.Control
        Me.lblGrupo.BorderStyle = VBLibrary.VB6BorderStyleConstants.FixedSingle
        Me.lblGrupo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGrupo.ForeColor = System.Drawing.Color.Blue
        Me.lblGrupo.Location = New System.Drawing.Point(44, 60)
        Me.lblGrupo.Name = "lblGrupo"
        Me.lblGrupo.Size = New System.Drawing.Size(461, 17)
        Me.lblGrupo.TabIndex = 208
        Me.lblGrupo.Text = "Grupo"
        '
        'Label17_001
        '
        Me.Label17_001.AutoSize = True
        Me.Label17_001.BackColor = System.Drawing.SystemColors.Control
        Me.Label17_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17_001.Location = New System.Drawing.Point(6, 63)
        Me.Label17_001.Name = "Label17_001"
        Me.Label17_001.Size = New System.Drawing.Size(36, 13)
        Me.Label17_001.TabIndex = 207
        Me.Label17_001.Text = "Grupo"
        '
        'Label17_002
        '
        Me.Label17_002.AutoSize = True
        Me.Label17_002.BackColor = System.Drawing.SystemColors.Control
        Me.Label17_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17_002.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17_002.Location = New System.Drawing.Point(4, 99)
        Me.Label17_002.Name = "Label17_002"
        Me.Label17_002.Size = New System.Drawing.Size(38, 13)
        Me.Label17_002.TabIndex = 206
        Me.Label17_002.Text = "Classe"
        '
        'lblClasse
        '
        Me.lblClasse.BackColor = System.Drawing.SystemColors.Control
        Me.lblClasse.BorderStyle = VBLibrary.VB6BorderStyleConstants.FixedSingle
        Me.lblClasse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClasse.ForeColor = System.Drawing.Color.Blue
        Me.lblClasse.Location = New System.Drawing.Point(44, 96)
        Me.lblClasse.Name = "lblClasse"
        Me.lblClasse.Size = New System.Drawing.Size(79, 17)
        Me.lblClasse.TabIndex = 205
        Me.lblClasse.Text = "Classe"
        '
        'Label17_007
        '
        Me.Label17_007.AutoSize = True
        Me.Label17_007.BackColor = System.Drawing.SystemColors.Control
        Me.Label17_007.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17_007.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17_007.Location = New System.Drawing.Point(173, 99)
        Me.Label17_007.Name = "Label17_007"
        Me.Label17_007.Size = New System.Drawing.Size(33, 13)
        Me.Label17_007.TabIndex = 204
        Me.Label17_007.Text = "Nível"
        '
        'lblNivel
        '
        Me.lblNivel.BackColor = System.Drawing.SystemColors.Control
        Me.lblNivel.BorderStyle = VBLibrary.VB6BorderStyleConstants.FixedSingle
        Me.lblNivel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNivel.ForeColor = System.Drawing.Color.Blue
        Me.lblNivel.Location = New System.Drawing.Point(208, 96)
        Me.lblNivel.Name = "lblNivel"
        Me.lblNivel.Size = New System.Drawing.Size(37, 17)
        Me.lblNivel.TabIndex = 203
        Me.lblNivel.Text = "Nivel"
        Me.lblNivel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblCargo
        '
        Me.lblCargo.AutoSize = True
        Me.lblCargo.BackColor = System.Drawing.SystemColors.Control
        Me.lblCargo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCargo.ForeColor = System.Drawing.Color.Blue
        Me.lblCargo.Location = New System.Drawing.Point(156, 28)
        Me.lblCargo.Name = "lblCargo"
        Me.lblCargo.Size = New System.Drawing.Size(35, 13)
        Me.lblCargo.TabIndex = 198
        Me.lblCargo.Text = "Cargo"
        '
        'Label17_000
        '
        Me.Label17_000.Appearance = VBLibrary.VB6AppearanceConstants.Flat
        Me.Label17_000.AutoSize = True
        Me.Label17_000.BackColor = System.Drawing.SystemColors.Control
        Me.Label17_000.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label17_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17_000.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label17_000.Location = New System.Drawing.Point(7, 27)
        Me.Label17_000.Name = "Label17_000"
        Me.Label17_000.Size = New System.Drawing.Size(35, 13)
        Me.Label17_000.TabIndex = 197
        Me.Label17_000.Text = "Cargo"
        '
        'frHistSal
        '
        Me.frHistSal.BackColor = System.Drawing.SystemColors.Control
        Me.frHistSal.Controls.Add(Me.cmdPlist_015)
        Me.frHistSal.Controls.Add(Me.txCampo_022)
        Me.frHistSal.Controls.Add(Me.lblHistAdm)
        Me.frHistSal.Controls.Add(Me.Label38)
        Me.frHistSal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frHistSal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frHistSal.Location = New System.Drawing.Point(420, 333)
        Me.frHistSal.Name = "frHistSal"
        Me.frHistSal.Size = New System.Drawing.Size(381, 57)
        Me.frHistSal.TabIndex = 215
        Me.frHistSal.TabStop = False
        Me.frHistSal.Text = "Histórico Salarial (Inclusão)"
        '
        'cmdPlist_015
        '
        Me.cmdPlist_015.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_015.DisabledPicture = CType(resources.GetObject("cmdPlist_015.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_015.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_015.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_015.Location = New System.Drawing.Point(104, 28)
        Me.cmdPlist_015.Name = "cmdPlist_015"
        Me.cmdPlist_015.Picture = CType(resources.GetObject("cmdPlist_015.Picture"), System.Drawing.Image)
        Me.cmdPlist_015.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_015.TabIndex = 216
        Me.cmdPlist_015.Text = "..."
        Me.cmdPlist_015.UseVisualStyleBackColor = False
        '
        'txCampo_022
        '
        Me.txCampo_022.Enabled = False
        Me.txCampo_022.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_022.Location = New System.Drawing.Point(52, 28)
        Me.txCampo_022.Name = "txCampo_022"
        Me.txCampo_022.Size = New System.Drawing.Size(49, 20)
        Me.txCampo_022.TabIndex = 48
        Me.txCampo_022.TabStop = False
        Me.txCampo_022.Tag = "HSTSALAR"
        '
        'lblHistAdm
        '
        Me.lblHistAdm.BackColor = System.Drawing.SystemColors.Control
        Me.lblHistAdm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHistAdm.ForeColor = System.Drawing.Color.Blue
        Me.lblHistAdm.Location = New System.Drawing.Point(132, 32)
        Me.lblHistAdm.Name = "lblHistAdm"
        Me.lblHistAdm.Size = New System.Drawing.Size(133, 13)
        Me.lblHistAdm.TabIndex = 218
        Me.lblHistAdm.Text = "HistAdm"
        '
        'Label38
        '
        Me.Label38.Appearance = VBLibrary.VB6AppearanceConstants.Flat
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.SystemColors.Window
        Me.Label38.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label38.Location = New System.Drawing.Point(12, 32)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(43, 13)
        Me.Label38.TabIndex = 217
        Me.Label38.Text = "Código "
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.Label17_003)
        Me.Frame2.Controls.Add(Me.lblCBO)
        Me.Frame2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(618, 16)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(183, 37)
        Me.Frame2.TabIndex = 239
        Me.Frame2.TabStop = False
        '
        'Label17_003
        '
        Me.Label17_003.Appearance = VBLibrary.VB6AppearanceConstants.Flat
        Me.Label17_003.AutoSize = True
        Me.Label17_003.BackColor = System.Drawing.SystemColors.Control
        Me.Label17_003.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label17_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17_003.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label17_003.Location = New System.Drawing.Point(8, 16)
        Me.Label17_003.Name = "Label17_003"
        Me.Label17_003.Size = New System.Drawing.Size(29, 13)
        Me.Label17_003.TabIndex = 241
        Me.Label17_003.Text = "CBO"
        '
        'lblCBO
        '
        Me.lblCBO.BackColor = System.Drawing.SystemColors.Control
        Me.lblCBO.BorderStyle = VBLibrary.VB6BorderStyleConstants.FixedSingle
        Me.lblCBO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCBO.ForeColor = System.Drawing.Color.Blue
        Me.lblCBO.Location = New System.Drawing.Point(40, 12)
        Me.lblCBO.Name = "lblCBO"
        Me.lblCBO.Size = New System.Drawing.Size(89, 17)
        Me.lblCBO.TabIndex = 240
        Me.lblCBO.Text = "CBO"
        Me.lblCBO.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Frame4
        '
        Me.Frame4.BackColor = System.Drawing.SystemColors.Control
        Me.Frame4.Controls.Add(Me.cbGratif)
        Me.Frame4.Controls.Add(Me.Label27)
        Me.Frame4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame4.Location = New System.Drawing.Point(8, 333)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.Size = New System.Drawing.Size(406, 57)
        Me.Frame4.TabIndex = 326
        Me.Frame4.TabStop = False
        '
        'cbGratif
        '
        Me.cbGratif.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbGratif.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbGratif.Location = New System.Drawing.Point(12, 28)
        Me.cbGratif.Name = "cbGratif"
        Me.cbGratif.Size = New System.Drawing.Size(380, 21)
        Me.cbGratif.Style = VBLibrary.VBRUN.ComboBoxConstants.vbComboDropDownList
        Me.cbGratif.TabIndex = 47
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.SystemColors.Control
    End Sub

End Class
