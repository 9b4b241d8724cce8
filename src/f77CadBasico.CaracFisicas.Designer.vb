Partial Class f77CadBasico
    Inherits VBLibrary.VB6Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f77CadBasico))
        Me.SSTab1_TabPage6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage6.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage6.Name = "SSTab1_TabPage6"
        Me.SSTab1_TabPage6.Size = New System.Drawing.Size(718, 303)
        Me.SSTab1_TabPage6.TabIndex = 6
        Me.SSTab1_TabPage6.Text = "Carac. Físicas"
        '
        'frDoencaIncapacitante
        '
        Me.frDoencaIncapacitante.BackColor = System.Drawing.SystemColors.Control
        Me.frDoencaIncapacitante.Controls.Add(Me.opOpc_016)
        Me.frDoencaIncapacitante.Controls.Add(Me.opOpc_017)
        Me.frDoencaIncapacitante.Controls.Add(Me.txeCampo_040)
        Me.frDoencaIncapacitante.Controls.Add(Me.Label16)
        Me.frDoencaIncapacitante.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frDoencaIncapacitante.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frDoencaIncapacitante.Location = New System.Drawing.Point(500, 62)
        Me.frDoencaIncapacitante.Name = "frDoencaIncapacitante"
        Me.frDoencaIncapacitante.Size = New System.Drawing.Size(209, 57)
        Me.frDoencaIncapacitante.TabIndex = 468
        Me.frDoencaIncapacitante.TabStop = False
        Me.frDoencaIncapacitante.Text = "Doença Incapacitante (eSocial)"
        Me.ToolTip1.SetToolTip(Me.frDoencaIncapacitante, "Pessoa com doença incapacitante, na forma da lei")
        '
        'opOpc_016
        '
        Me.opOpc_016.BackColor = System.Drawing.SystemColors.Control
        Me.opOpc_016.Checked = True
        Me.opOpc_016.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opOpc_016.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opOpc_016.Location = New System.Drawing.Point(8, 27)
        Me.opOpc_016.Name = "opOpc_016"
        Me.opOpc_016.Size = New System.Drawing.Size(46, 18)
        Me.opOpc_016.TabIndex = 469
        Me.opOpc_016.TabStop = True
        Me.opOpc_016.Text = "&Não"
        Me.opOpc_016.UseVisualStyleBackColor = False
        '
        'opOpc_017
        '
        Me.opOpc_017.BackColor = System.Drawing.SystemColors.Control
        Me.opOpc_017.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opOpc_017.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opOpc_017.Location = New System.Drawing.Point(64, 27)
        Me.opOpc_017.Name = "opOpc_017"
        Me.opOpc_017.Size = New System.Drawing.Size(42, 18)
        Me.opOpc_017.TabIndex = 468
        Me.opOpc_017.TabStop = True
        Me.opOpc_017.Text = "&Sim"
        Me.opOpc_017.UseVisualStyleBackColor = False
        '
        'txeCampo_040
        '
        Me.txeCampo_040.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeCampo_040.HidePromptOnLeave = True
        Me.txeCampo_040.Location = New System.Drawing.Point(114, 31)
        Me.txeCampo_040.Mask = "##/##/####"
        Me.txeCampo_040.Name = "txeCampo_040"
        Me.txeCampo_040.ResetOnPrompt = False
        Me.txeCampo_040.ResetOnSpace = False
        Me.txeCampo_040.Size = New System.Drawing.Size(85, 20)
        Me.txeCampo_040.TabIndex = 470
        Me.txeCampo_040.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.SystemColors.Control
        Me.Label16.BackStyle = VBLibrary.VB6BackStyleConstants.VbTransparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(111, 15)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(88, 13)
        Me.Label16.TabIndex = 471
        Me.Label16.Text = "Reconhecimento"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.BackColor = System.Drawing.SystemColors.Control
        Me.Label79.BackStyle = VBLibrary.VB6BackStyleConstants.VbTransparent
        Me.Label79.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label79.Location = New System.Drawing.Point(90, 50)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(69, 13)
        Me.Label79.TabIndex = 238
        Me.Label79.Text = "Nro. Calçado"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.BackColor = System.Drawing.SystemColors.Control
        Me.Label78.BackStyle = VBLibrary.VB6BackStyleConstants.VbTransparent
        Me.Label78.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label78.Location = New System.Drawing.Point(10, 50)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(56, 13)
        Me.Label78.TabIndex = 239
        Me.Label78.Text = "Manequim"
        '
        'frApoioDefic
        '
        Me.frApoioDefic.BackColor = System.Drawing.SystemColors.Control
        Me.frApoioDefic.Controls.Add(Me.lstApar)
        Me.frApoioDefic.Controls.Add(Me.cmdIncApar)
        Me.frApoioDefic.Controls.Add(Me.cmdExcApar)
        Me.frApoioDefic.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frApoioDefic.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frApoioDefic.Location = New System.Drawing.Point(500, 120)
        Me.frApoioDefic.Name = "frApoioDefic"
        Me.frApoioDefic.Size = New System.Drawing.Size(209, 106)
        Me.frApoioDefic.TabIndex = 280
        Me.frApoioDefic.TabStop = False
        Me.frApoioDefic.Text = "Aparelhos de Apoio à Deficiência"
        '
        'lstApar
        '
        Me.lstApar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstApar.Location = New System.Drawing.Point(12, 16)
        Me.lstApar.Name = "lstApar"
        Me.lstApar.Size = New System.Drawing.Size(177, 56)
        Me.lstApar.TabIndex = 281
        '
        'cmdIncApar
        '
        Me.cmdIncApar.BackColor = System.Drawing.SystemColors.Control
        Me.cmdIncApar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdIncApar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdIncApar.Location = New System.Drawing.Point(12, 73)
        Me.cmdIncApar.Name = "cmdIncApar"
        Me.cmdIncApar.Size = New System.Drawing.Size(73, 22)
        Me.cmdIncApar.TabIndex = 112
        Me.cmdIncApar.Text = "&Inclui"
        Me.cmdIncApar.UseVisualStyleBackColor = False
        '
        'cmdExcApar
        '
        Me.cmdExcApar.BackColor = System.Drawing.SystemColors.Control
        Me.cmdExcApar.Enabled = False
        Me.cmdExcApar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExcApar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExcApar.Location = New System.Drawing.Point(116, 73)
        Me.cmdExcApar.Name = "cmdExcApar"
        Me.cmdExcApar.Size = New System.Drawing.Size(73, 22)
        Me.cmdExcApar.TabIndex = 115
        Me.cmdExcApar.Text = "&Exclui"
        Me.cmdExcApar.UseVisualStyleBackColor = False
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.BackColor = System.Drawing.SystemColors.Control
        Me.Label77.BackStyle = VBLibrary.VB6BackStyleConstants.VbTransparent
        Me.Label77.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label77.Location = New System.Drawing.Point(10, 93)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(73, 13)
        Me.Label77.TabIndex = 240
        Me.Label77.Text = "Cor dos Olhos"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.BackColor = System.Drawing.SystemColors.Control
        Me.Label76.BackStyle = VBLibrary.VB6BackStyleConstants.VbTransparent
        Me.Label76.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label76.Location = New System.Drawing.Point(162, 7)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(74, 13)
        Me.Label76.TabIndex = 241
        Me.Label76.Text = "Cor do Cabelo"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.BackColor = System.Drawing.SystemColors.Control
        Me.Label75.BackStyle = VBLibrary.VB6BackStyleConstants.VbTransparent
        Me.Label75.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label75.Location = New System.Drawing.Point(90, 7)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(31, 13)
        Me.Label75.TabIndex = 242
        Me.Label75.Text = "Peso"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.BackColor = System.Drawing.SystemColors.Control
        Me.Label74.BackStyle = VBLibrary.VB6BackStyleConstants.VbTransparent
        Me.Label74.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label74.Location = New System.Drawing.Point(10, 7)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(34, 13)
        Me.Label74.TabIndex = 243
        Me.Label74.Text = "Altura"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.BackColor = System.Drawing.SystemColors.Control
        Me.Label80.BackStyle = VBLibrary.VB6BackStyleConstants.VbTransparent
        Me.Label80.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label80.Location = New System.Drawing.Point(90, 92)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(123, 13)
        Me.Label80.TabIndex = 244
        Me.Label80.Text = "Tipo Sangue e Fator RH"
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.BackColor = System.Drawing.SystemColors.Control
        Me.Label106.BackStyle = VBLibrary.VB6BackStyleConstants.VbTransparent
        Me.Label106.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label106.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label106.Location = New System.Drawing.Point(162, 50)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(64, 13)
        Me.Label106.TabIndex = 278
        Me.Label106.Text = "Nro. Camisa"
        '
        'lblEstabilidadePCD
        '
        Me.lblEstabilidadePCD.AutoSize = True
        Me.lblEstabilidadePCD.BackColor = System.Drawing.SystemColors.Control
        Me.lblEstabilidadePCD.BackStyle = VBLibrary.VB6BackStyleConstants.VbTransparent
        Me.lblEstabilidadePCD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEstabilidadePCD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEstabilidadePCD.Location = New System.Drawing.Point(10, 134)
        Me.lblEstabilidadePCD.Name = "lblEstabilidadePCD"
        Me.lblEstabilidadePCD.Size = New System.Drawing.Size(89, 13)
        Me.lblEstabilidadePCD.TabIndex = 313
        Me.lblEstabilidadePCD.Text = "Estabilidade PCD"
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.BackColor = System.Drawing.SystemColors.Control
        Me.Label125.BackStyle = VBLibrary.VB6BackStyleConstants.VbTransparent
        Me.Label125.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label125.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label125.Location = New System.Drawing.Point(287, 223)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(168, 13)
        Me.Label125.TabIndex = 331
        Me.Label125.Text = "eSocial Observação  - Deficiência"
        '
        'txeCampo_022
        '
        Me.txeCampo_022.ClipMode = VBLibrary.MSMask.ClipModeConstants.ClipLiteralsOnCut
        Me.txeCampo_022.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeCampo_022.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeCampo_022.HidePromptOnLeave = True
        Me.txeCampo_022.Location = New System.Drawing.Point(13, 153)
        Me.txeCampo_022.Mask = "##/##/####"
        Me.txeCampo_022.Name = "txeCampo_022"
        Me.txeCampo_022.ResetOnPrompt = False
        Me.txeCampo_022.ResetOnSpace = False
        Me.txeCampo_022.Size = New System.Drawing.Size(85, 20)
        Me.txeCampo_022.TabIndex = 105
        Me.txeCampo_022.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'txCampo_056
        '
        Me.txCampo_056.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_056.Location = New System.Drawing.Point(93, 67)
        Me.txCampo_056.MaxLength = 8
        Me.txCampo_056.Name = "txCampo_056"
        Me.txCampo_056.Size = New System.Drawing.Size(61, 20)
        Me.txCampo_056.TabIndex = 101
        '
        'txCampo_055
        '
        Me.txCampo_055.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_055.Location = New System.Drawing.Point(13, 68)
        Me.txCampo_055.MaxLength = 5
        Me.txCampo_055.Name = "txCampo_055"
        Me.txCampo_055.Size = New System.Drawing.Size(73, 20)
        Me.txCampo_055.TabIndex = 100
        '
        'txCampo_054
        '
        Me.txCampo_054.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_054.Location = New System.Drawing.Point(13, 109)
        Me.txCampo_054.MaxLength = 15
        Me.txCampo_054.Name = "txCampo_054"
        Me.txCampo_054.Size = New System.Drawing.Size(72, 20)
        Me.txCampo_054.TabIndex = 103
        '
        'txCampo_053
        '
        Me.txCampo_053.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_053.Location = New System.Drawing.Point(165, 24)
        Me.txCampo_053.MaxLength = 15
        Me.txCampo_053.Name = "txCampo_053"
        Me.txCampo_053.Size = New System.Drawing.Size(100, 20)
        Me.txCampo_053.TabIndex = 99
        '
        'txCampo_052
        '
        Me.txCampo_052.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_052.Location = New System.Drawing.Point(93, 24)
        Me.txCampo_052.MaxLength = 6
        Me.txCampo_052.Name = "txCampo_052"
        Me.txCampo_052.Size = New System.Drawing.Size(61, 20)
        Me.txCampo_052.TabIndex = 98
        '
        'txCampo_051
        '
        Me.txCampo_051.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_051.Location = New System.Drawing.Point(13, 24)
        Me.txCampo_051.MaxLength = 8
        Me.txCampo_051.Name = "txCampo_051"
        Me.txCampo_051.Size = New System.Drawing.Size(73, 20)
        Me.txCampo_051.TabIndex = 97
        '
        'txCampo_057
        '
        Me.txCampo_057.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_057.Location = New System.Drawing.Point(93, 109)
        Me.txCampo_057.MaxLength = 5
        Me.txCampo_057.Name = "txCampo_057"
        Me.txCampo_057.Size = New System.Drawing.Size(173, 20)
        Me.txCampo_057.TabIndex = 104
        '
        'Frame6
        '
        Me.Frame6.BackColor = System.Drawing.SystemColors.Control
        Me.Frame6.Controls.Add(Me.chkOpc_002)
        Me.Frame6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame6.Location = New System.Drawing.Point(288, 39)
        Me.Frame6.Name = "Frame6"
        Me.Frame6.Size = New System.Drawing.Size(203, 37)
        Me.Frame6.TabIndex = 250
        Me.Frame6.TabStop = False
        '
        'chkOpc_002
        '
        Me.chkOpc_002.BackColor = System.Drawing.SystemColors.Control
        Me.chkOpc_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOpc_002.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkOpc_002.Location = New System.Drawing.Point(16, 13)
        Me.chkOpc_002.Name = "chkOpc_002"
        Me.chkOpc_002.Size = New System.Drawing.Size(112, 16)
        Me.chkOpc_002.TabIndex = 111
        Me.chkOpc_002.Text = "Deficiente Físico"
        Me.chkOpc_002.UseVisualStyleBackColor = False
        '
        'Frame4
        '
        Me.Frame4.BackColor = System.Drawing.SystemColors.Control
        Me.Frame4.Controls.Add(Me.opOpc_005)
        Me.Frame4.Controls.Add(Me.opOpc_004)
        Me.Frame4.Controls.Add(Me.txeCampo_019)
        Me.Frame4.Controls.Add(Me.Label81)
        Me.Frame4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame4.Location = New System.Drawing.Point(500, 4)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.Size = New System.Drawing.Size(209, 54)
        Me.Frame4.TabIndex = 245
        Me.Frame4.TabStop = False
        Me.Frame4.Text = "Doador"
        '
        'opOpc_005
        '
        Me.opOpc_005.BackColor = System.Drawing.SystemColors.Control
        Me.opOpc_005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opOpc_005.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opOpc_005.Location = New System.Drawing.Point(64, 23)
        Me.opOpc_005.Name = "opOpc_005"
        Me.opOpc_005.Size = New System.Drawing.Size(44, 17)
        Me.opOpc_005.TabIndex = 163
        Me.opOpc_005.TabStop = True
        Me.opOpc_005.Text = "&Sim"
        Me.opOpc_005.UseVisualStyleBackColor = False
        '
        'opOpc_004
        '
        Me.opOpc_004.BackColor = System.Drawing.SystemColors.Control
        Me.opOpc_004.Checked = True
        Me.opOpc_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opOpc_004.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opOpc_004.Location = New System.Drawing.Point(8, 24)
        Me.opOpc_004.Name = "opOpc_004"
        Me.opOpc_004.Size = New System.Drawing.Size(48, 17)
        Me.opOpc_004.TabIndex = 113
        Me.opOpc_004.TabStop = True
        Me.opOpc_004.Text = "&Não"
        Me.opOpc_004.UseVisualStyleBackColor = False
        '
        'txeCampo_019
        '
        Me.txeCampo_019.ClipMode = VBLibrary.MSMask.ClipModeConstants.ClipLiteralsOnCut
        Me.txeCampo_019.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeCampo_019.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeCampo_019.HidePromptOnLeave = True
        Me.txeCampo_019.Location = New System.Drawing.Point(114, 28)
        Me.txeCampo_019.Mask = "##/##/####"
        Me.txeCampo_019.Name = "txeCampo_019"
        Me.txeCampo_019.ResetOnPrompt = False
        Me.txeCampo_019.ResetOnSpace = False
        Me.txeCampo_019.Size = New System.Drawing.Size(85, 20)
        Me.txeCampo_019.TabIndex = 114
        Me.txeCampo_019.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.BackColor = System.Drawing.SystemColors.Control
        Me.Label81.BackStyle = VBLibrary.VB6BackStyleConstants.VbTransparent
        Me.Label81.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label81.Location = New System.Drawing.Point(111, 12)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(90, 13)
        Me.Label81.TabIndex = 246
        Me.Label81.Text = "Data Últ. Doação"
        '
        'txCampo_064
        '
        Me.txCampo_064.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_064.Location = New System.Drawing.Point(165, 67)
        Me.txCampo_064.MaxLength = 5
        Me.txCampo_064.Name = "txCampo_064"
        Me.txCampo_064.Size = New System.Drawing.Size(101, 20)
        Me.txCampo_064.TabIndex = 102
        '
        'Frame7
        '
        Me.Frame7.BackColor = System.Drawing.SystemColors.Control
        Me.Frame7.Controls.Add(Me.opOpc_010)
        Me.Frame7.Controls.Add(Me.opOpc_009)
        Me.Frame7.Controls.Add(Me.opOpc_008)
        Me.Frame7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame7.Location = New System.Drawing.Point(11, 260)
        Me.Frame7.Name = "Frame7"
        Me.Frame7.Size = New System.Drawing.Size(268, 37)
        Me.Frame7.TabIndex = 260
        Me.Frame7.TabStop = False
        Me.Frame7.Text = "Deficiência Fisica PPP"
        '
        'opOpc_010
        '
        Me.opOpc_010.BackColor = System.Drawing.SystemColors.Control
        Me.opOpc_010.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opOpc_010.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opOpc_010.Location = New System.Drawing.Point(183, 16)
        Me.opOpc_010.Name = "opOpc_010"
        Me.opOpc_010.Size = New System.Drawing.Size(58, 17)
        Me.opOpc_010.TabIndex = 165
        Me.opOpc_010.TabStop = True
        Me.opOpc_010.Text = "NA"
        Me.ToolTip1.SetToolTip(Me.opOpc_010, "Não Aplicável")
        Me.opOpc_010.UseVisualStyleBackColor = False
        '
        'opOpc_009
        '
        Me.opOpc_009.BackColor = System.Drawing.SystemColors.Control
        Me.opOpc_009.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opOpc_009.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opOpc_009.Location = New System.Drawing.Point(94, 16)
        Me.opOpc_009.Name = "opOpc_009"
        Me.opOpc_009.Size = New System.Drawing.Size(57, 17)
        Me.opOpc_009.TabIndex = 164
        Me.opOpc_009.TabStop = True
        Me.opOpc_009.Text = "PDH"
        Me.ToolTip1.SetToolTip(Me.opOpc_009, "Portador de Deficiência Habilitado")
        Me.opOpc_009.UseVisualStyleBackColor = False
        '
        'opOpc_008
        '
        Me.opOpc_008.BackColor = System.Drawing.SystemColors.Control
        Me.opOpc_008.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opOpc_008.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opOpc_008.Location = New System.Drawing.Point(8, 16)
        Me.opOpc_008.Name = "opOpc_008"
        Me.opOpc_008.Size = New System.Drawing.Size(49, 17)
        Me.opOpc_008.TabIndex = 109
        Me.opOpc_008.TabStop = True
        Me.opOpc_008.Text = "BR"
        Me.ToolTip1.SetToolTip(Me.opOpc_008, "Beneficiário Reabilitado")
        Me.opOpc_008.UseVisualStyleBackColor = False
        '
        'Frame10
        '
        Me.Frame10.BackColor = System.Drawing.SystemColors.Control
        Me.Frame10.Controls.Add(Me.chkOpc_003)
        Me.Frame10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame10.Location = New System.Drawing.Point(288, 4)
        Me.Frame10.Name = "Frame10"
        Me.Frame10.Size = New System.Drawing.Size(203, 36)
        Me.Frame10.TabIndex = 279
        Me.Frame10.TabStop = False
        '
        'chkOpc_003
        '
        Me.chkOpc_003.BackColor = System.Drawing.SystemColors.Control
        Me.chkOpc_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOpc_003.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkOpc_003.Location = New System.Drawing.Point(16, 13)
        Me.chkOpc_003.Name = "chkOpc_003"
        Me.chkOpc_003.Size = New System.Drawing.Size(76, 16)
        Me.chkOpc_003.TabIndex = 110
        Me.chkOpc_003.Text = "Fumante"
        Me.chkOpc_003.UseVisualStyleBackColor = False
        '
        'Frame13
        '
        Me.Frame13.BackColor = System.Drawing.SystemColors.Control
        Me.Frame13.Controls.Add(Me.chkOpc_012)
        Me.Frame13.Controls.Add(Me.chkOpc_011)
        Me.Frame13.Controls.Add(Me.chkOpc_010)
        Me.Frame13.Controls.Add(Me.chkOpc_009)
        Me.Frame13.Controls.Add(Me.chkOpc_008)
        Me.Frame13.Controls.Add(Me.chkOpc_007)
        Me.Frame13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame13.Location = New System.Drawing.Point(288, 80)
        Me.Frame13.Name = "Frame13"
        Me.Frame13.Size = New System.Drawing.Size(203, 140)
        Me.Frame13.TabIndex = 330
        Me.Frame13.TabStop = False
        Me.Frame13.Text = "eSocial - Deficiências"
        '
        'chkOpc_012
        '
        Me.chkOpc_012.BackColor = System.Drawing.SystemColors.Control
        Me.chkOpc_012.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOpc_012.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkOpc_012.Location = New System.Drawing.Point(16, 92)
        Me.chkOpc_012.Name = "chkOpc_012"
        Me.chkOpc_012.Size = New System.Drawing.Size(92, 16)
        Me.chkOpc_012.TabIndex = 120
        Me.chkOpc_012.Text = "Intelectual"
        Me.chkOpc_012.UseVisualStyleBackColor = False
        '
        'chkOpc_011
        '
        Me.chkOpc_011.BackColor = System.Drawing.SystemColors.Control
        Me.chkOpc_011.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOpc_011.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkOpc_011.Location = New System.Drawing.Point(16, 75)
        Me.chkOpc_011.Name = "chkOpc_011"
        Me.chkOpc_011.Size = New System.Drawing.Size(92, 16)
        Me.chkOpc_011.TabIndex = 119
        Me.chkOpc_011.Text = "Mental"
        Me.chkOpc_011.UseVisualStyleBackColor = False
        '
        'chkOpc_010
        '
        Me.chkOpc_010.BackColor = System.Drawing.SystemColors.Control
        Me.chkOpc_010.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOpc_010.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkOpc_010.Location = New System.Drawing.Point(16, 110)
        Me.chkOpc_010.Name = "chkOpc_010"
        Me.chkOpc_010.Size = New System.Drawing.Size(92, 16)
        Me.chkOpc_010.TabIndex = 121
        Me.chkOpc_010.Text = "Reabilitado"
        Me.chkOpc_010.UseVisualStyleBackColor = False
        '
        'chkOpc_009
        '
        Me.chkOpc_009.BackColor = System.Drawing.SystemColors.Control
        Me.chkOpc_009.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOpc_009.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkOpc_009.Location = New System.Drawing.Point(16, 58)
        Me.chkOpc_009.Name = "chkOpc_009"
        Me.chkOpc_009.Size = New System.Drawing.Size(132, 16)
        Me.chkOpc_009.TabIndex = 118
        Me.chkOpc_009.Text = "Deficiência Auditiva"
        Me.chkOpc_009.UseVisualStyleBackColor = False
        '
        'chkOpc_008
        '
        Me.chkOpc_008.BackColor = System.Drawing.SystemColors.Control
        Me.chkOpc_008.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOpc_008.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkOpc_008.Location = New System.Drawing.Point(16, 41)
        Me.chkOpc_008.Name = "chkOpc_008"
        Me.chkOpc_008.Size = New System.Drawing.Size(120, 16)
        Me.chkOpc_008.TabIndex = 117
        Me.chkOpc_008.Text = "Deficiência Visual"
        Me.chkOpc_008.UseVisualStyleBackColor = False
        '
        'chkOpc_007
        '
        Me.chkOpc_007.BackColor = System.Drawing.SystemColors.Control
        Me.chkOpc_007.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOpc_007.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkOpc_007.Location = New System.Drawing.Point(16, 24)
        Me.chkOpc_007.Name = "chkOpc_007"
        Me.chkOpc_007.Size = New System.Drawing.Size(132, 16)
        Me.chkOpc_007.TabIndex = 116
        Me.chkOpc_007.Text = "Deficiência Física"
        Me.chkOpc_007.UseVisualStyleBackColor = False
        '
        'txCampo_071
        '
        Me.txCampo_071.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_071.Location = New System.Drawing.Point(288, 240)
        Me.txCampo_071.MaxLength = 255
        Me.txCampo_071.Multiline = True
        Me.txCampo_071.Name = "txCampo_071"
        Me.txCampo_071.ScrollBars = VBLibrary.VBRUN.ScrollBarConstants.vbVertical
        Me.txCampo_071.Size = New System.Drawing.Size(421, 56)
        Me.txCampo_071.TabIndex = 122
        '
        'Frame14
        '
        Me.Frame14.BackColor = System.Drawing.SystemColors.Control
        Me.Frame14.Controls.Add(Me.opOpc_012)
        Me.Frame14.Controls.Add(Me.opOpc_013)
        Me.Frame14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame14.Location = New System.Drawing.Point(11, 176)
        Me.Frame14.Name = "Frame14"
        Me.Frame14.Size = New System.Drawing.Size(141, 37)
        Me.Frame14.TabIndex = 364
        Me.Frame14.TabStop = False
        Me.Frame14.Text = "Cota PNP(Negro/Pardo)"
        '
        'opOpc_012
        '
        Me.opOpc_012.BackColor = System.Drawing.SystemColors.Control
        Me.opOpc_012.Checked = True
        Me.opOpc_012.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opOpc_012.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opOpc_012.Location = New System.Drawing.Point(64, 16)
        Me.opOpc_012.Name = "opOpc_012"
        Me.opOpc_012.Size = New System.Drawing.Size(52, 17)
        Me.opOpc_012.TabIndex = 365
        Me.opOpc_012.TabStop = True
        Me.opOpc_012.Text = "Não"
        Me.opOpc_012.UseVisualStyleBackColor = False
        '
        'opOpc_013
        '
        Me.opOpc_013.BackColor = System.Drawing.SystemColors.Control
        Me.opOpc_013.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opOpc_013.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opOpc_013.Location = New System.Drawing.Point(8, 16)
        Me.opOpc_013.Name = "opOpc_013"
        Me.opOpc_013.Size = New System.Drawing.Size(44, 17)
        Me.opOpc_013.TabIndex = 106
        Me.opOpc_013.TabStop = True
        Me.opOpc_013.Text = "Sim"
        Me.opOpc_013.UseVisualStyleBackColor = False
        '
        'Frame15
        '
        Me.Frame15.BackColor = System.Drawing.SystemColors.Control
        Me.Frame15.Controls.Add(Me.opOpc_015)
        Me.Frame15.Controls.Add(Me.opOpc_014)
        Me.Frame15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame15.Location = New System.Drawing.Point(155, 176)
        Me.Frame15.Name = "Frame15"
        Me.Frame15.Size = New System.Drawing.Size(124, 37)
        Me.Frame15.TabIndex = 366
        Me.Frame15.TabStop = False
        Me.Frame15.Text = "Cota PCD (Especiais)"
        '
        'opOpc_015
        '
        Me.opOpc_015.BackColor = System.Drawing.SystemColors.Control
        Me.opOpc_015.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opOpc_015.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opOpc_015.Location = New System.Drawing.Point(8, 16)
        Me.opOpc_015.Name = "opOpc_015"
        Me.opOpc_015.Size = New System.Drawing.Size(44, 17)
        Me.opOpc_015.TabIndex = 107
        Me.opOpc_015.TabStop = True
        Me.opOpc_015.Text = "Sim"
        Me.opOpc_015.UseVisualStyleBackColor = False
        '
        'opOpc_014
        '
        Me.opOpc_014.BackColor = System.Drawing.SystemColors.Control
        Me.opOpc_014.Checked = True
        Me.opOpc_014.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opOpc_014.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opOpc_014.Location = New System.Drawing.Point(60, 16)
        Me.opOpc_014.Name = "opOpc_014"
        Me.opOpc_014.Size = New System.Drawing.Size(52, 17)
        Me.opOpc_014.TabIndex = 367
        Me.opOpc_014.TabStop = True
        Me.opOpc_014.Text = "Não"
        Me.opOpc_014.UseVisualStyleBackColor = False
        '
        'frDeficFisico
        '
        Me.frDeficFisico.BackColor = System.Drawing.SystemColors.Control
        Me.frDeficFisico.Controls.Add(Me.txCampo_065)
        Me.frDeficFisico.Controls.Add(Me.cmdPlist_014)
        Me.frDeficFisico.Controls.Add(Me.lblTipoDefic)
        Me.frDeficFisico.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frDeficFisico.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frDeficFisico.Location = New System.Drawing.Point(11, 213)
        Me.frDeficFisico.Name = "frDeficFisico"
        Me.frDeficFisico.Size = New System.Drawing.Size(268, 45)
        Me.frDeficFisico.TabIndex = 358
        Me.frDeficFisico.TabStop = False
        Me.frDeficFisico.Text = "Tipo de Deficiência"
        '
        'txCampo_065
        '
        Me.txCampo_065.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_065.Location = New System.Drawing.Point(12, 19)
        Me.txCampo_065.Name = "txCampo_065"
        Me.txCampo_065.Size = New System.Drawing.Size(29, 20)
        Me.txCampo_065.TabIndex = 108
        Me.txCampo_065.Tag = "NACIONAL"
        '
        'cmdPlist_014
        '
        Me.cmdPlist_014.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_014.DisabledPicture = CType(resources.GetObject("cmdPlist_014.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_014.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_014.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_014.Location = New System.Drawing.Point(44, 18)
        Me.cmdPlist_014.Name = "cmdPlist_014"
        Me.cmdPlist_014.Picture = CType(resources.GetObject("cmdPlist_014.Picture"), System.Drawing.Image)
        Me.cmdPlist_014.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_014.TabIndex = 359
        Me.cmdPlist_014.Text = "..."
        Me.cmdPlist_014.UseVisualStyleBackColor = False
        '
        'lblTipoDefic
        '
        Me.lblTipoDefic.AutoSize = True
        Me.lblTipoDefic.BackColor = System.Drawing.SystemColors.Control
        Me.lblTipoDefic.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipoDefic.ForeColor = System.Drawing.Color.Blue
        Me.lblTipoDefic.Location = New System.Drawing.Point(68, 22)
        Me.lblTipoDefic.Name = "lblTipoDefic"
        Me.lblTipoDefic.Size = New System.Drawing.Size(53, 13)
        Me.lblTipoDefic.TabIndex = 360
        Me.lblTipoDefic.Text = "TipoDefic"
        '
        'SSTab1_TabPage7
        '
        Me.SSTab1_TabPage7.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage7.Controls.Add(Me.VB6Frame1)
        Me.SSTab1_TabPage7.Controls.Add(Me.txCampo_048)
        Me.SSTab1_TabPage7.Controls.Add(Me.Label13)
        Me.SSTab1_TabPage7.Controls.Add(Me.Label73)
        Me.SSTab1_TabPage7.Controls.Add(Me.Label72)
        Me.SSTab1_TabPage7.Controls.Add(Me.Label70)
        Me.SSTab1_TabPage7.Controls.Add(Me.Label69)
        Me.SSTab1_TabPage7.Controls.Add(Me.Label68)
        Me.SSTab1_TabPage7.Controls.Add(Me.Label119)
        Me.SSTab1_TabPage7.Controls.Add(Me.Label120)
        Me.SSTab1_TabPage7.Controls.Add(Me.Label110)
        Me.SSTab1_TabPage7.Controls.Add(Me.lblJob)
        Me.SSTab1_TabPage7.Controls.Add(Me.lblPrograma)
        Me.SSTab1_TabPage7.Controls.Add(Me.lblHome)
        Me.SSTab1_TabPage7.Controls.Add(Me.lblEmailHome)
        Me.SSTab1_TabPage7.Controls.Add(Me.Label118)
        Me.SSTab1_TabPage7.Controls.Add(Me.txeCampo_029)
        Me.SSTab1_TabPage7.Controls.Add(Me.txeCampo_025)
        Me.SSTab1_TabPage7.Controls.Add(Me.txeCampo_017)
        Me.SSTab1_TabPage7.Controls.Add(Me.txeCampo_018)
        Me.SSTab1_TabPage7.Controls.Add(Me.txeCampo_015)
        Me.SSTab1_TabPage7.Controls.Add(Me.txCampo_050)
        Me.SSTab1_TabPage7.Controls.Add(Me.txCampo_069)
        Me.SSTab1_TabPage7.Controls.Add(Me.frMobility)
        Me.SSTab1_TabPage7.Controls.Add(Me.txCampo_080)
        Me.SSTab1_TabPage7.Controls.Add(Me.txCampo_081)
        Me.SSTab1_TabPage7.Controls.Add(Me.txCampo_082)
        Me.SSTab1_TabPage7.Controls.Add(Me.txCampo_083)
        Me.SSTab1_TabPage7.Controls.Add(Me.cbESClassTrabEstrangeiro)
        Me.SSTab1_TabPage7.Controls.Add(Me.frMobility1)
        Me.SSTab1_TabPage7.Controls.Add(Me.Frame12)
        Me.SSTab1_TabPage7.Controls.Add(Me.frVistoPadrao)
        Me.SSTab1_TabPage7.Controls.Add(Me.txCampo_049)
        Me.SSTab1_TabPage7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage7.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage7.Name = "SSTab1_TabPage7"
        Me.SSTab1_TabPage7.Size = New System.Drawing.Size(718, 303)
        Me.SSTab1_TabPage7.TabIndex = 7
        Me.SSTab1_TabPage7.Text = "Estrangeiro"
        '
        'VB6Frame1
        '
        Me.VB6Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.VB6Frame1.Controls.Add(Me.opTmpResid_002)
        Me.VB6Frame1.Controls.Add(Me.opTmpResid_000)
        Me.VB6Frame1.Controls.Add(Me.opTmpResid_001)
        Me.VB6Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VB6Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VB6Frame1.Location = New System.Drawing.Point(453, 10)
        Me.VB6Frame1.Name = "VB6Frame1"
        Me.VB6Frame1.Size = New System.Drawing.Size(254, 37)
        Me.VB6Frame1.TabIndex = 434
        Me.VB6Frame1.TabStop = False
        Me.VB6Frame1.Text = "Tempo de Residência do Trab. Imigrante (Prazo)"
        '
        'opTmpResid_002
        '
        Me.opTmpResid_002.BackColor = System.Drawing.SystemColors.Control
        Me.opTmpResid_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opTmpResid_002.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opTmpResid_002.Location = New System.Drawing.Point(198, 16)
        Me.opTmpResid_002.Name = "opTmpResid_002"
        Me.opTmpResid_002.Size = New System.Drawing.Size(49, 16)
        Me.opTmpResid_002.TabIndex = 434
        Me.opTmpResid_002.TabStop = True
        Me.opTmpResid_002.Text = "N/A"
        Me.opTmpResid_002.UseVisualStyleBackColor = False
        '
        'opTmpResid_000
        '
        Me.opTmpResid_000.BackColor = System.Drawing.SystemColors.Control
        Me.opTmpResid_000.Checked = True
        Me.opTmpResid_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opTmpResid_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opTmpResid_000.Location = New System.Drawing.Point(12, 16)
        Me.opTmpResid_000.Name = "opTmpResid_000"
        Me.opTmpResid_000.Size = New System.Drawing.Size(93, 16)
        Me.opTmpResid_000.TabIndex = 144
        Me.opTmpResid_000.TabStop = True
        Me.opTmpResid_000.Text = "Indeterminado"
        Me.opTmpResid_000.UseVisualStyleBackColor = False
        '
        'opTmpResid_001
        '
        Me.opTmpResid_001.BackColor = System.Drawing.SystemColors.Control
        Me.opTmpResid_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub
End Class
