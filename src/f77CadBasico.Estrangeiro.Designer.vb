Partial Friend Class f77CadBasico
   Inherits VBLibrary.VB6Form

   <System.Diagnostics.DebuggerStepThrough()>
   Private Sub InitializeComponentPart7()
      Me.opTmpResid_001.ForeColor = System.Drawing.SystemColors.ControlText
      Me.opTmpResid_001.Location = New System.Drawing.Point(109, 16)
      Me.opTmpResid_001.Name = "opTmpResid_001"
      Me.opTmpResid_001.Size = New System.Drawing.Size(88, 16)
      Me.opTmpResid_001.TabIndex = 433
      Me.opTmpResid_001.TabStop = True
      Me.opTmpResid_001.Text = "Determinado"
      Me.opTmpResid_001.UseVisualStyleBackColor = False
      '
      'txCampo_048
      '
      Me.txCampo_048.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txCampo_048.Location = New System.Drawing.Point(8, 71)
      Me.txCampo_048.MaxLength = 20
      Me.txCampo_048.Name = "txCampo_048"
      Me.txCampo_048.Size = New System.Drawing.Size(169, 20)
      Me.txCampo_048.TabIndex = 124
      '
      'Label13
      '
      Me.Label13.AutoSize = True
      Me.Label13.BackColor = System.Drawing.SystemColors.Control
      Me.Label13.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
      Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label13.Location = New System.Drawing.Point(12, 183)
      Me.Label13.Name = "Label13"
      Me.Label13.Size = New System.Drawing.Size(91, 13)
      Me.Label13.TabIndex = 232
      Me.Label13.Text = "Data de Chegada"
      '
      'Label73
      '
      Me.Label73.AutoSize = True
      Me.Label73.BackColor = System.Drawing.SystemColors.Control
      Me.Label73.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
      Me.Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label73.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label73.Location = New System.Drawing.Point(4, 207)
      Me.Label73.Name = "Label73"
      Me.Label73.Size = New System.Drawing.Size(97, 13)
      Me.Label73.TabIndex = 233
      Me.Label73.Text = "Vencto. Identidade"
      '
      'Label72
      '
      Me.Label72.AutoSize = True
      Me.Label72.BackColor = System.Drawing.SystemColors.Control
      Me.Label72.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
      Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label72.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label72.Location = New System.Drawing.Point(28, 231)
      Me.Label72.Name = "Label72"
      Me.Label72.Size = New System.Drawing.Size(75, 13)
      Me.Label72.TabIndex = 234
      Me.Label72.Text = "Vencto. CTPS"
      '
      'Label70
      '
      Me.Label70.AutoSize = True
      Me.Label70.BackColor = System.Drawing.SystemColors.Control
      Me.Label70.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
      Me.Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label70.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label70.Location = New System.Drawing.Point(5, 136)
      Me.Label70.Name = "Label70"
      Me.Label70.Size = New System.Drawing.Size(124, 13)
      Me.Label70.TabIndex = 235
      Me.Label70.Text = "Nro. Decr. Naturalização"
      '
      'Label69
      '
      Me.Label69.BackColor = System.Drawing.SystemColors.Control
      Me.Label69.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
      Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label69.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label69.Location = New System.Drawing.Point(487, 54)
      Me.Label69.Name = "Label69"
      Me.Label69.Size = New System.Drawing.Size(173, 13)
      Me.Label69.TabIndex = 236
      Me.Label69.Text = "Registro Entrada Número"
      '
      'Label68
      '
      Me.Label68.AutoSize = True
      Me.Label68.BackColor = System.Drawing.SystemColors.Control
      Me.Label68.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
      Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label68.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label68.Location = New System.Drawing.Point(5, 54)
      Me.Label68.Name = "Label68"
      Me.Label68.Size = New System.Drawing.Size(162, 13)
      Me.Label68.TabIndex = 237
      Me.Label68.Text = "Registro Nacional de Estrangeiro"
      '
      'Label119
      '
      Me.Label119.AutoSize = True
      Me.Label119.BackColor = System.Drawing.SystemColors.Control
      Me.Label119.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
      Me.Label119.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label119.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label119.Location = New System.Drawing.Point(189, 54)
      Me.Label119.Name = "Label119"
      Me.Label119.Size = New System.Drawing.Size(75, 13)
      Me.Label119.TabIndex = 320
      Me.Label119.Text = "Orgão Emissor"
      '
      'Label120
      '
      Me.Label120.AutoSize = True
      Me.Label120.BackColor = System.Drawing.SystemColors.Control
      Me.Label120.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
      Me.Label120.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label120.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label120.Location = New System.Drawing.Point(389, 54)
      Me.Label120.Name = "Label120"
      Me.Label120.Size = New System.Drawing.Size(87, 13)
      Me.Label120.TabIndex = 321
      Me.Label120.Text = "Data de Emissão"
      '
      'Label110
      '
      Me.Label110.AutoSize = True
      Me.Label110.BackColor = System.Drawing.SystemColors.Control
      Me.Label110.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
      Me.Label110.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label110.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label110.Location = New System.Drawing.Point(197, 136)
      Me.Label110.Name = "Label110"
      Me.Label110.Size = New System.Drawing.Size(89, 13)
      Me.Label110.TabIndex = 329
      Me.Label110.Text = "Dt. Naturalização"
      '
      'lblJob
      '
      Me.lblJob.AutoSize = True
      Me.lblJob.BackColor = System.Drawing.SystemColors.Control
      Me.lblJob.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
      Me.lblJob.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblJob.ForeColor = System.Drawing.SystemColors.ControlText
      Me.lblJob.Location = New System.Drawing.Point(197, 176)
      Me.lblJob.Name = "lblJob"
      Me.lblJob.Size = New System.Drawing.Size(24, 13)
      Me.lblJob.TabIndex = 344
      Me.lblJob.Text = "Job"
      '
      'lblPrograma
      '
      Me.lblPrograma.AutoSize = True
      Me.lblPrograma.BackColor = System.Drawing.SystemColors.Control
      Me.lblPrograma.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
      Me.lblPrograma.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblPrograma.ForeColor = System.Drawing.SystemColors.ControlText
      Me.lblPrograma.Location = New System.Drawing.Point(197, 212)
      Me.lblPrograma.Name = "lblPrograma"
      Me.lblPrograma.Size = New System.Drawing.Size(52, 13)
      Me.lblPrograma.TabIndex = 345
      Me.lblPrograma.Text = "Programa"
      '
      'lblHome
      '
      Me.lblHome.AutoSize = True
      Me.lblHome.BackColor = System.Drawing.SystemColors.Control
      Me.lblHome.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
      Me.lblHome.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblHome.ForeColor = System.Drawing.SystemColors.ControlText
      Me.lblHome.Location = New System.Drawing.Point(197, 248)
      Me.lblHome.Name = "lblHome"
      Me.lblHome.Size = New System.Drawing.Size(101, 13)
      Me.lblHome.TabIndex = 346
      Me.lblHome.Text = "Home/Host Country"
      '
      'lblEmailHome
      '
      Me.lblEmailHome.AutoSize = True
      Me.lblEmailHome.BackColor = System.Drawing.SystemColors.Control
      Me.lblEmailHome.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
      Me.lblEmailHome.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblEmailHome.ForeColor = System.Drawing.SystemColors.ControlText
      Me.lblEmailHome.Location = New System.Drawing.Point(5, 248)
      Me.lblEmailHome.Name = "lblEmailHome"
      Me.lblEmailHome.Size = New System.Drawing.Size(99, 13)
      Me.lblEmailHome.TabIndex = 347
      Me.lblEmailHome.Text = "E-mail Host Country"
      '
      'Label118
      '
      Me.Label118.AutoSize = True
      Me.Label118.BackColor = System.Drawing.SystemColors.Control
      Me.Label118.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
      Me.Label118.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label118.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label118.Location = New System.Drawing.Point(5, 4)
      Me.Label118.Name = "Label118"
      Me.Label118.Size = New System.Drawing.Size(231, 13)
      Me.Label118.TabIndex = 355
      Me.Label118.Text = "Classificação da Condição do Trab. Estrangeiro"
      '
      'txeCampo_029
      '
      Me.txeCampo_029.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
      Me.txeCampo_029.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
      Me.txeCampo_029.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txeCampo_029.HidePromptOnLeave = True
      Me.txeCampo_029.Location = New System.Drawing.Point(200, 156)
      Me.txeCampo_029.Mask = "##/##/####"
      Me.txeCampo_029.Name = "txeCampo_029"
      Me.txeCampo_029.ResetOnPrompt = False
      Me.txeCampo_029.ResetOnSpace = False
      Me.txeCampo_029.Size = New System.Drawing.Size(81, 20)
      Me.txeCampo_029.TabIndex = 136
      Me.txeCampo_029.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
      '
      'txeCampo_025
      '
      Me.txeCampo_025.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
      Me.txeCampo_025.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
      Me.txeCampo_025.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txeCampo_025.HidePromptOnLeave = True
      Me.txeCampo_025.Location = New System.Drawing.Point(392, 71)
      Me.txeCampo_025.Mask = "##/##/####"
      Me.txeCampo_025.Name = "txeCampo_025"
      Me.txeCampo_025.ResetOnPrompt = False
      Me.txeCampo_025.ResetOnSpace = False
      Me.txeCampo_025.Size = New System.Drawing.Size(81, 20)
      Me.txeCampo_025.TabIndex = 126
      Me.txeCampo_025.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
      '
      'txeCampo_017
      '
      Me.txeCampo_017.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
      Me.txeCampo_017.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
      Me.txeCampo_017.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txeCampo_017.HidePromptOnLeave = True
      Me.txeCampo_017.Location = New System.Drawing.Point(104, 228)
      Me.txeCampo_017.Mask = "##/##/####"
      Me.txeCampo_017.Name = "txeCampo_017"
      Me.txeCampo_017.ResetOnPrompt = False
      Me.txeCampo_017.ResetOnSpace = False
      Me.txeCampo_017.Size = New System.Drawing.Size(77, 20)
      Me.txeCampo_017.TabIndex = 134
      Me.txeCampo_017.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
      '
      'txeCampo_018
      '
      Me.txeCampo_018.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
      Me.txeCampo_018.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
      Me.txeCampo_018.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txeCampo_018.HidePromptOnLeave = True
      Me.txeCampo_018.Location = New System.Drawing.Point(104, 204)
      Me.txeCampo_018.Mask = "##/##/####"
      Me.txeCampo_018.Name = "txeCampo_018"
      Me.txeCampo_018.ResetOnPrompt = False
      Me.txeCampo_018.ResetOnSpace = False
      Me.txeCampo_018.Size = New System.Drawing.Size(77, 20)
      Me.txeCampo_018.TabIndex = 133
      Me.txeCampo_018.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
      '
      'txeCampo_015
      '
      Me.txeCampo_015.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
      Me.txeCampo_015.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
      Me.txeCampo_015.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txeCampo_015.HidePromptOnLeave = True
      Me.txeCampo_015.Location = New System.Drawing.Point(104, 180)
      Me.txeCampo_015.Mask = "##/##/####"
      Me.txeCampo_015.Name = "txeCampo_015"
      Me.txeCampo_015.ResetOnPrompt = False
      Me.txeCampo_015.ResetOnSpace = False
      Me.txeCampo_015.Size = New System.Drawing.Size(77, 20)
      Me.txeCampo_015.TabIndex = 132
      Me.txeCampo_015.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
      '
      'txCampo_050
      '
      Me.txCampo_050.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txCampo_050.Location = New System.Drawing.Point(8, 156)
      Me.txCampo_050.MaxLength = 20
      Me.txCampo_050.Name = "txCampo_050"
      Me.txCampo_050.Size = New System.Drawing.Size(173, 20)
      Me.txCampo_050.TabIndex = 131
      '
      'txCampo_069
      '
      Me.txCampo_069.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txCampo_069.Location = New System.Drawing.Point(192, 71)
      Me.txCampo_069.MaxLength = 20
      Me.txCampo_069.Name = "txCampo_069"
      Me.txCampo_069.Size = New System.Drawing.Size(185, 20)
      Me.txCampo_069.TabIndex = 125
      '
      'frMobility
      '
      Me.frMobility.BackColor = System.Drawing.SystemColors.Control
      Me.frMobility.Controls.Add(Me.frOpcMobility)
      Me.frMobility.Controls.Add(Me.txeCampo_031)
      Me.frMobility.Controls.Add(Me.txeCampo_032)
      Me.frMobility.Controls.Add(Me.Label137)
      Me.frMobility.Controls.Add(Me.Label136)
      Me.frMobility.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.frMobility.ForeColor = System.Drawing.SystemColors.ControlText
      Me.frMobility.Location = New System.Drawing.Point(308, 140)
      Me.frMobility.Name = "frMobility"
      Me.frMobility.Size = New System.Drawing.Size(181, 81)
      Me.frMobility.TabIndex = 339
      Me.frMobility.TabStop = False
      Me.frMobility.Text = "Mobility"
      '
      'frOpcMobility
      '
      Me.frOpcMobility.BackColor = System.Drawing.SystemColors.Control
      Me.frOpcMobility.Controls.Add(Me.chkOpc_014)
      Me.frOpcMobility.Controls.Add(Me.chkOpc_013)
      Me.frOpcMobility.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.frOpcMobility.ForeColor = System.Drawing.SystemColors.ControlText
      Me.frOpcMobility.Location = New System.Drawing.Point(8, 12)
      Me.frOpcMobility.Name = "frOpcMobility"
      Me.frOpcMobility.Size = New System.Drawing.Size(165, 29)
      Me.frOpcMobility.TabIndex = 342
      Me.frOpcMobility.TabStop = False
      '
      'chkOpc_014
      '
      Me.chkOpc_014.BackColor = System.Drawing.SystemColors.Control
      Me.chkOpc_014.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.chkOpc_014.ForeColor = System.Drawing.SystemColors.ControlText
      Me.chkOpc_014.Location = New System.Drawing.Point(92, 12)
      Me.chkOpc_014.Name = "chkOpc_014"
      Me.chkOpc_014.Size = New System.Drawing.Size(68, 15)
      Me.chkOpc_014.TabIndex = 141
      Me.chkOpc_014.Text = "Inbound"
      Me.chkOpc_014.UseVisualStyleBackColor = False
      '
      'chkOpc_013
      '
      Me.chkOpc_013.BackColor = System.Drawing.SystemColors.Control
      Me.chkOpc_013.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.chkOpc_013.ForeColor = System.Drawing.SystemColors.ControlText
      Me.chkOpc_013.Location = New System.Drawing.Point(8, 12)
      Me.chkOpc_013.Name = "chkOpc_013"
      Me.chkOpc_013.Size = New System.Drawing.Size(77, 15)
      Me.chkOpc_013.TabIndex = 140
      Me.chkOpc_013.Text = "Outbound"
      Me.chkOpc_013.UseVisualStyleBackColor = False
      '
      'txeCampo_031
      '
      Me.txeCampo_031.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
      Me.txeCampo_031.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
      Me.txeCampo_031.Enabled = False
      Me.txeCampo_031.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txeCampo_031.HidePromptOnLeave = True
      Me.txeCampo_031.Location = New System.Drawing.Point(8, 56)
      Me.txeCampo_031.Mask = "##/##/####"
      Me.txeCampo_031.Name = "txeCampo_031"
      Me.txeCampo_031.ResetOnPrompt = False
      Me.txeCampo_031.ResetOnSpace = False
      Me.txeCampo_031.Size = New System.Drawing.Size(77, 20)
      Me.txeCampo_031.TabIndex = 142
      Me.txeCampo_031.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
      '
      'txeCampo_032
      '
      Me.txeCampo_032.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
      Me.txeCampo_032.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
      Me.txeCampo_032.Enabled = False
      Me.txeCampo_032.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txeCampo_032.HidePromptOnLeave = True
      Me.txeCampo_032.Location = New System.Drawing.Point(96, 56)
      Me.txeCampo_032.Mask = "##/##/####"
      Me.txeCampo_032.Name = "txeCampo_032"
      Me.txeCampo_032.ResetOnPrompt = False
      Me.txeCampo_032.ResetOnSpace = False
      Me.txeCampo_032.Size = New System.Drawing.Size(77, 20)
      Me.txeCampo_032.TabIndex = 143
      Me.txeCampo_032.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
      '
      'Label137
      '
      Me.Label137.AutoSize = True
      Me.Label137.BackColor = System.Drawing.SystemColors.Control
      Me.Label137.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
      Me.Label137.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label137.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label137.Location = New System.Drawing.Point(93, 40)
      Me.Label137.Name = "Label137"
      Me.Label137.Size = New System.Drawing.Size(29, 13)
      Me.Label137.TabIndex = 341
      Me.Label137.Text = "Final"
      '
      'Label136
      '
      Me.Label136.AutoSize = True
      Me.Label136.BackColor = System.Drawing.SystemColors.Control
      Me.Label136.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
      Me.Label136.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label136.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label136.Location = New System.Drawing.Point(5, 40)
      Me.Label136.Name = "Label136"
      Me.Label136.Size = New System.Drawing.Size(34, 13)
      Me.Label136.TabIndex = 340
      Me.Label136.Text = "Início"
      '
      'txCampo_080
      '
      Me.txCampo_080.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txCampo_080.Location = New System.Drawing.Point(200, 192)
      Me.txCampo_080.MaxLength = 100
      Me.txCampo_080.Name = "txCampo_080"
      Me.txCampo_080.Size = New System.Drawing.Size(97, 20)
      Me.txCampo_080.TabIndex = 137
      '
      'txCampo_081
      '
      Me.txCampo_081.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txCampo_081.Location = New System.Drawing.Point(200, 228)
      Me.txCampo_081.MaxLength = 100
      Me.txCampo_081.Name = "txCampo_081"
      Me.txCampo_081.Size = New System.Drawing.Size(289, 20)
      Me.txCampo_081.TabIndex = 138
      '
      'txCampo_082
      '
      Me.txCampo_082.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txCampo_082.Location = New System.Drawing.Point(200, 264)
      Me.txCampo_082.MaxLength = 100
      Me.txCampo_082.Name = "txCampo_082"
      Me.txCampo_082.Size = New System.Drawing.Size(289, 20)
      Me.txCampo_082.TabIndex = 139
      '
      'txCampo_083
      '
      Me.txCampo_083.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txCampo_083.Location = New System.Drawing.Point(8, 264)
      Me.txCampo_083.MaxLength = 100
      Me.txCampo_083.Name = "txCampo_083"
      Me.txCampo_083.Size = New System.Drawing.Size(177, 20)
      Me.txCampo_083.TabIndex = 135
      '
      'cbESClassTrabEstrangeiro
      '
      Me.cbESClassTrabEstrangeiro.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
      Me.cbESClassTrabEstrangeiro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.cbESClassTrabEstrangeiro.Items.AddRange(New Object() {"", "1 - Visto permanente", "2 - Visto temporário", "3 - Asilado", "4 - Refugiado", "5 - Solicitante de refúgio", "6 - Residente fora do Brasil", "7 - Deficiente físico e com mais de 51 anos", "8 - Com residência provisória e anistiado, em situação irregular", "9 - Permanência no Brasil em razão de filhos ou cônjuge brasileiros", "10 - Beneficiado pelo acordo entre países do Mercosul", "11 - Dependente de agente diplomático e/ou consular", "12 - Beneficiado pelo Tratado de Amizade com Portugal"})
      Me.cbESClassTrabEstrangeiro.Location = New System.Drawing.Point(8, 24)
      Me.cbESClassTrabEstrangeiro.Name = "cbESClassTrabEstrangeiro"
      Me.cbESClassTrabEstrangeiro.Size = New System.Drawing.Size(434, 21)
      Me.cbESClassTrabEstrangeiro.Style = VBLibrary.VBRUN.ComboBoxConstants.vbComboDropdownList
      Me.cbESClassTrabEstrangeiro.TabIndex = 123
      '
      'frMobility1
      '
      Me.frMobility1.BackColor = System.Drawing.SystemColors.Control
      Me.frMobility1.Controls.Add(Me.txeCampo_033)
      Me.frMobility1.Controls.Add(Me.txeCampo_034)
      Me.frMobility1.Controls.Add(Me.Label138)
      Me.frMobility1.Controls.Add(Me.Label139)
      Me.frMobility1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.frMobility1.ForeColor = System.Drawing.SystemColors.ControlText
      Me.frMobility1.Location = New System.Drawing.Point(500, 224)
      Me.frMobility1.Name = "frMobility1"
      Me.frMobility1.Size = New System.Drawing.Size(205, 61)
      Me.frMobility1.TabIndex = 427
      Me.frMobility1.TabStop = False
      '
      'txeCampo_033
      '
      Me.txeCampo_033.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
      Me.txeCampo_033.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
      Me.txeCampo_033.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txeCampo_033.HidePromptOnLeave = True
      Me.txeCampo_033.Location = New System.Drawing.Point(12, 32)
      Me.txeCampo_033.Mask = "##/##/####"
      Me.txeCampo_033.Name = "txeCampo_033"
      Me.txeCampo_033.ResetOnPrompt = False
      Me.txeCampo_033.ResetOnSpace = False
      Me.txeCampo_033.Size = New System.Drawing.Size(77, 20)
      Me.txeCampo_033.TabIndex = 146
      Me.txeCampo_033.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
      '
      'txeCampo_034
      '
      Me.txeCampo_034.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
      Me.txeCampo_034.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
      Me.txeCampo_034.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txeCampo_034.HidePromptOnLeave = True
      Me.txeCampo_034.Location = New System.Drawing.Point(112, 32)
      Me.txeCampo_034.Mask = "##/##/####"
      Me.txeCampo_034.Name = "txeCampo_034"
      Me.txeCampo_034.ResetOnPrompt = False
      Me.txeCampo_034.ResetOnSpace = False
      Me.txeCampo_034.Size = New System.Drawing.Size(77, 20)
      Me.txeCampo_034.TabIndex = 147
      Me.txeCampo_034.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
      '
      'Label138
      '
      Me.Label138.AutoSize = True
      Me.Label138.BackColor = System.Drawing.SystemColors.Control
      Me.Label138.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
      Me.Label138.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label138.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label138.Location = New System.Drawing.Point(109, 16)
      Me.Label138.Name = "Label138"
      Me.Label138.Size = New System.Drawing.Size(74, 13)
      Me.Label138.TabIndex = 429
      Me.Label138.Text = "Prorrogação 2"
      '
      'Label139
      '
      Me.Label139.AutoSize = True
      Me.Label139.BackColor = System.Drawing.SystemColors.Control
      Me.Label139.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
      Me.Label139.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label139.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label139.Location = New System.Drawing.Point(9, 16)
      Me.Label139.Name = "Label139"
      Me.Label139.Size = New System.Drawing.Size(74, 13)
      Me.Label139.TabIndex = 428
      Me.Label139.Text = "Prorrogação 1"
      '
      'Frame12
      '
      Me.Frame12.BackColor = System.Drawing.SystemColors.Control
      Me.Frame12.Controls.Add(Me.chkOpc_000)
      Me.Frame12.Controls.Add(Me.chkOpc_001)
      Me.Frame12.Controls.Add(Me.chkOpc_006)
      Me.Frame12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Frame12.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Frame12.Location = New System.Drawing.Point(8, 92)
      Me.Frame12.Name = "Frame12"
      Me.Frame12.Size = New System.Drawing.Size(697, 33)
      Me.Frame12.TabIndex = 430
      Me.Frame12.TabStop = False
      '
      'chkOpc_000
      '
      Me.chkOpc_000.BackColor = System.Drawing.SystemColors.Control
      Me.chkOpc_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.chkOpc_000.ForeColor = System.Drawing.SystemColors.ControlText
      Me.chkOpc_000.Location = New System.Drawing.Point(40, 12)
      Me.chkOpc_000.Name = "chkOpc_000"
      Me.chkOpc_000.Size = New System.Drawing.Size(87, 16)
      Me.chkOpc_000.TabIndex = 128
      Me.chkOpc_000.Text = "&Naturalizado"
      Me.chkOpc_000.UseVisualStyleBackColor = False
      '
      'chkOpc_001
      '
      Me.chkOpc_001.BackColor = System.Drawing.SystemColors.Control
      Me.chkOpc_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.chkOpc_001.ForeColor = System.Drawing.SystemColors.ControlText
      Me.chkOpc_001.Location = New System.Drawing.Point(240, 12)
      Me.chkOpc_001.Name = "chkOpc_001"
      Me.chkOpc_001.Size = New System.Drawing.Size(163, 16)
      Me.chkOpc_001.TabIndex = 129
      Me.chkOpc_001.Text = "Casado(a) com brasileira(o)"
      Me.chkOpc_001.UseVisualStyleBackColor = False
      '
      'chkOpc_006
      '
      Me.chkOpc_006.BackColor = System.Drawing.SystemColors.Control
      Me.chkOpc_006.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.chkOpc_006.ForeColor = System.Drawing.SystemColors.ControlText
      Me.chkOpc_006.Location = New System.Drawing.Point(512, 12)
      Me.chkOpc_006.Name = "chkOpc_006"
      Me.chkOpc_006.Size = New System.Drawing.Size(143, 16)
      Me.chkOpc_006.TabIndex = 130
      Me.chkOpc_006.Text = "Filho(a) com brasileira(o)"
      Me.chkOpc_006.UseVisualStyleBackColor = False
      '
      'frVistoPadrao
      '
      Me.frVistoPadrao.BackColor = System.Drawing.SystemColors.Control
      Me.frVistoPadrao.Controls.Add(Me.frVistoOrc)
      Me.frVistoPadrao.Controls.Add(Me.Frame3)
      Me.frVistoPadrao.Controls.Add(Me.txeCampo_016)
      Me.frVistoPadrao.Controls.Add(Me.Label71)
      Me.frVistoPadrao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.frVistoPadrao.ForeColor = System.Drawing.SystemColors.ControlText
      Me.frVistoPadrao.Location = New System.Drawing.Point(500, 140)
      Me.frVistoPadrao.Name = "frVistoPadrao"
      Me.frVistoPadrao.Size = New System.Drawing.Size(205, 84)
      Me.frVistoPadrao.TabIndex = 431
      Me.frVistoPadrao.TabStop = False
      '
      'frVistoOrc
      '
      Me.frVistoOrc.BackColor = System.Drawing.SystemColors.Control
      Me.frVistoOrc.Controls.Add(Me.Frame9)
      Me.frVistoOrc.Controls.Add(Me.txNroVisto)
      Me.frVistoOrc.Controls.Add(Me.txNroPassaporte)
      Me.frVistoOrc.Controls.Add(Me.txeVectoVisto)
      Me.frVistoOrc.Controls.Add(Me.txeDataEmissao)
      Me.frVistoOrc.Controls.Add(Me.txeVectoPassaporte)
      Me.frVistoOrc.Controls.Add(Me.Label23)
      Me.frVistoOrc.Controls.Add(Me.Label85)
      Me.frVistoOrc.Controls.Add(Me.Label103)
      Me.frVistoOrc.Controls.Add(Me.Label104)
      Me.frVistoOrc.Controls.Add(Me.Label105)
      Me.frVistoOrc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.frVistoOrc.ForeColor = System.Drawing.SystemColors.ControlText
      Me.frVistoOrc.Location = New System.Drawing.Point(68, 56)
      Me.frVistoOrc.Name = "frVistoOrc"
      Me.frVistoOrc.Size = New System.Drawing.Size(78, 43)
      Me.frVistoOrc.TabIndex = 432
      Me.frVistoOrc.TabStop = False
      '
      'Frame9
      '
      Me.Frame9.BackColor = System.Drawing.SystemColors.Control
      Me.Frame9.Controls.Add(Me.opTpVistoOrc_000)
      Me.Frame9.Controls.Add(Me.opTpVistoOrc_001)
      Me.Frame9.Controls.Add(Me.opTpVistoOrc_002)
      Me.Frame9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Frame9.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Frame9.Location = New System.Drawing.Point(12, 12)
      Me.Frame9.Name = "Frame9"
      Me.Frame9.Size = New System.Drawing.Size(269, 41)
      Me.Frame9.TabIndex = 272
      Me.Frame9.TabStop = False
      Me.Frame9.Text = "Tipo de Visto"
      '
      'opTpVistoOrc_000
      '
      Me.opTpVistoOrc_000.BackColor = System.Drawing.SystemColors.Control
      Me.opTpVistoOrc_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.opTpVistoOrc_000.ForeColor = System.Drawing.SystemColors.ControlText
      Me.opTpVistoOrc_000.Location = New System.Drawing.Point(12, 20)
      Me.opTpVistoOrc_000.Name = "opTpVistoOrc_000"
      Me.opTpVistoOrc_000.Size = New System.Drawing.Size(65, 13)
      Me.opTpVistoOrc_000.TabIndex = 166
      Me.opTpVistoOrc_000.TabStop = True
      Me.opTpVistoOrc_000.Text = "Ordinário"
      Me.opTpVistoOrc_000.UseVisualStyleBackColor = False
      '
      'opTpVistoOrc_001
      '
      Me.opTpVistoOrc_001.BackColor = System.Drawing.SystemColors.Control
      Me.opTpVistoOrc_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.opTpVistoOrc_001.ForeColor = System.Drawing.SystemColors.ControlText
      Me.opTpVistoOrc_001.Location = New System.Drawing.Point(96, 20)
      Me.opTpVistoOrc_001.Name = "opTpVistoOrc_001"
      Me.opTpVistoOrc_001.Size = New System.Drawing.Size(65, 13)
      Me.opTpVistoOrc_001.TabIndex = 167
      Me.opTpVistoOrc_001.TabStop = True
      Me.opTpVistoOrc_001.Text = "Trabalho"
      Me.opTpVistoOrc_001.UseVisualStyleBackColor = False
      '
      'opTpVistoOrc_002
      '
      Me.opTpVistoOrc_002.BackColor = System.Drawing.SystemColors.Control
      Me.opTpVistoOrc_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.opTpVistoOrc_002.ForeColor = System.Drawing.SystemColors.ControlText
      Me.opTpVistoOrc_002.Location = New System.Drawing.Point(188, 20)
      Me.opTpVistoOrc_002.Name = "opTpVistoOrc_002"
      Me.opTpVistoOrc_002.Size = New System.Drawing.Size(57, 13)
      Me.opTpVistoOrc_002.TabIndex = 168
      Me.opTpVistoOrc_002.TabStop = True
      Me.opTpVistoOrc_002.Text = "Múltiplo"
      Me.opTpVistoOrc_002.UseVisualStyleBackColor = False
      '
      'txNroVisto
      '
      Me.txNroVisto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txNroVisto.Location = New System.Drawing.Point(116, 64)
      Me.txNroVisto.MaxLength = 50
      Me.txNroVisto.Name = "txNroVisto"
      Me.txNroVisto.Size = New System.Drawing.Size(165, 20)
      Me.txNroVisto.TabIndex = 169
      '
      'txNroPassaporte
      '
      Me.txNroPassaporte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txNroPassaporte.Location = New System.Drawing.Point(116, 120)
      Me.txNroPassaporte.MaxLength = 50
      Me.txNroPassaporte.Name = "txNroPassaporte"
      Me.txNroPassaporte.Size = New System.Drawing.Size(165, 20)
      Me.txNroPassaporte.TabIndex = 171
      '
      'txeVectoVisto
      '
      Me.txeVectoVisto.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
      Me.txeVectoVisto.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
      Me.txeVectoVisto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txeVectoVisto.HidePromptOnLeave = True
      Me.txeVectoVisto.Location = New System.Drawing.Point(116, 88)
      Me.txeVectoVisto.Mask = "##/##/####"
      Me.txeVectoVisto.Name = "txeVectoVisto"
      Me.txeVectoVisto.ResetOnPrompt = False
      Me.txeVectoVisto.ResetOnSpace = False
      Me.txeVectoVisto.Size = New System.Drawing.Size(77, 20)
      Me.txeVectoVisto.TabIndex = 170
      Me.txeVectoVisto.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
      '
      'txeDataEmissao
      '
      Me.txeDataEmissao.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
      Me.txeDataEmissao.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
      Me.txeDataEmissao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txeDataEmissao.HidePromptOnLeave = True
      Me.txeDataEmissao.Location = New System.Drawing.Point(116, 144)
      Me.txeDataEmissao.Mask = "##/##/####"
      Me.txeDataEmissao.Name = "txeDataEmissao"
      Me.txeDataEmissao.ResetOnPrompt = False
      Me.txeDataEmissao.ResetOnSpace = False
      Me.txeDataEmissao.Size = New System.Drawing.Size(77, 20)
      Me.txeDataEmissao.TabIndex = 172
      Me.txeDataEmissao.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
      '
      'txeVectoPassaporte
      '
      Me.txeVectoPassaporte.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
      Me.txeVectoPassaporte.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
      Me.txeVectoPassaporte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txeVectoPassaporte.HidePromptOnLeave = True
      Me.txeVectoPassaporte.Location = New System.Drawing.Point(116, 172)
      Me.txeVectoPassaporte.Mask = "##/##/####"
      Me.txeVectoPassaporte.Name = "txeVectoPassaporte"
      Me.txeVectoPassaporte.ResetOnPrompt = False
      Me.txeVectoPassaporte.ResetOnSpace = False
      Me.txeVectoPassaporte.Size = New System.Drawing.Size(77, 20)
      Me.txeVectoPassaporte.TabIndex = 173
      Me.txeVectoPassaporte.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
      '
      'Label23
      '
      Me.Label23.AutoSize = True
      Me.Label23.BackColor = System.Drawing.SystemColors.Control
      Me.Label23.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
      Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label23.Location = New System.Drawing.Point(44, 88)
      Me.Label23.Name = "Label23"
      Me.Label23.Size = New System.Drawing.Size(70, 13)
      Me.Label23.TabIndex = 277
      Me.Label23.Text = "Vencto. Visto"
      '
      'Label85
      '
      Me.Label85.AutoSize = True
      Me.Label85.BackColor = System.Drawing.SystemColors.Control
      Me.Label85.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
      Me.Label85.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label85.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label85.Location = New System.Drawing.Point(44, 64)
      Me.Label85.Name = "Label85"
      Me.Label85.Size = New System.Drawing.Size(70, 13)
      Me.Label85.TabIndex = 276
      Me.Label85.Text = "Número Visto"
      '
      'Label103
      '
      Me.Label103.AutoSize = True
      Me.Label103.BackColor = System.Drawing.SystemColors.Control
      Me.Label103.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
      Me.Label103.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label103.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label103.Location = New System.Drawing.Point(32, 120)
      Me.Label103.Name = "Label103"
      Me.Label103.Size = New System.Drawing.Size(80, 13)
      Me.Label103.TabIndex = 275
      Me.Label103.Text = "Nro.Passaporte"
      '
      'Label104
      '
      Me.Label104.AutoSize = True
      Me.Label104.BackColor = System.Drawing.SystemColors.Control
      Me.Label104.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
      Me.Label104.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label104.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label104.Location = New System.Drawing.Point(12, 148)
      Me.Label104.Name = "Label104"
      Me.Label104.Size = New System.Drawing.Size(102, 13)
      Me.Label104.TabIndex = 274
      Me.Label104.Text = "Emissão Passaporte"
      '
      'Label105
      '
      Me.Label105.AutoSize = True
      Me.Label105.BackColor = System.Drawing.SystemColors.Control
      Me.Label105.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
      Me.Label105.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label105.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label105.Location = New System.Drawing.Point(20, 172)
      Me.Label105.Name = "Label105"
      Me.Label105.Size = New System.Drawing.Size(94, 13)
      Me.Label105.TabIndex = 273
      Me.Label105.Text = "Vecto. Passaporte"
      '
      'Frame3
      '
      Me.Frame3.BackColor = System.Drawing.SystemColors.Control
      Me.Frame3.Controls.Add(Me.opOpc_002)
      Me.Frame3.Controls.Add(Me.opOpc_003)
      Me.Frame3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Frame3.Location = New System.Drawing.Point(12, 16)
      Me.Frame3.Name = "Frame3"
      Me.Frame3.Size = New System.Drawing.Size(181, 37)
      Me.Frame3.TabIndex = 432
      Me.Frame3.TabStop = False
      Me.Frame3.Text = "Tipo de Visto"
      '
      'opOpc_002
      '
      Me.opOpc_002.BackColor = System.Drawing.SystemColors.Control
      Me.opOpc_002.Checked = True
      Me.opOpc_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.opOpc_002.ForeColor = System.Drawing.SystemColors.ControlText
      Me.opOpc_002.Location = New System.Drawing.Point(12, 16)
      Me.opOpc_002.Name = "opOpc_002"
      Me.opOpc_002.Size = New System.Drawing.Size(84, 16)
      Me.opOpc_002.TabIndex = 144
      Me.opOpc_002.TabStop = True
      Me.opOpc_002.Text = "&Permanente"
      Me.opOpc_002.UseVisualStyleBackColor = False
      '
      'opOpc_003
      '
      Me.opOpc_003.BackColor = System.Drawing.SystemColors.Control
      Me.opOpc_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.opOpc_003.ForeColor = System.Drawing.SystemColors.ControlText
      Me.opOpc_003.Location = New System.Drawing.Point(96, 16)
      Me.opOpc_003.Name = "opOpc_003"
      Me.opOpc_003.Size = New System.Drawing.Size(80, 16)
      Me.opOpc_003.TabIndex = 433
      Me.opOpc_003.TabStop = True
      Me.opOpc_003.Text = "&Temporário"
      Me.opOpc_003.UseVisualStyleBackColor = False
      '
      'txeCampo_016
      '
      Me.txeCampo_016.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals

   End Sub

End Class
