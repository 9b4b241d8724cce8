Partial Class f76CadFuncional
  Inherits VBLibrary.VB6Form

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.  
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponentPart7()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f76CadFuncional))
    Me.Label9.Appearance = VBLibrary.VB6AppearanceConstants.ccFlat
    Me.Label9.AutoSize = True
    Me.Label9.BackColor = System.Drawing.SystemColors.Window
    Me.Label9.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
    Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label9.ForeColor = System.Drawing.SystemColors.WindowText
    Me.Label9.Location = New System.Drawing.Point(5, 16)
    Me.Label9.Name = "Label9"
    Me.Label9.Size = New System.Drawing.Size(110, 13)
    Me.Label9.TabIndex = 463
    Me.Label9.Text = "Tipo de Reintegração"
    '
    'Label101
    '
    Me.Label101.BackColor = System.Drawing.SystemColors.Control
    Me.Label101.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
    Me.Label101.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label101.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label101.Location = New System.Drawing.Point(186, 105)
    Me.Label101.Name = "Label101"
    Me.Label101.Size = New System.Drawing.Size(112, 16)
    Me.Label101.TabIndex = 410
    Me.Label101.Text = "Data Efetivo Retorno"
    '
    'Label100
    '
    Me.Label100.BackColor = System.Drawing.SystemColors.Control
    Me.Label100.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
    Me.Label100.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label100.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label100.Location = New System.Drawing.Point(4, 105)
    Me.Label100.Name = "Label100"
    Me.Label100.Size = New System.Drawing.Size(62, 16)
    Me.Label100.TabIndex = 409
    Me.Label100.Text = "Data Efeito"
    '
    'Label98
    '
    Me.Label98.Appearance = VBLibrary.VB6AppearanceConstants.ccFlat
    Me.Label98.AutoSize = True
    Me.Label98.BackColor = System.Drawing.SystemColors.Window
    Me.Label98.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
    Me.Label98.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label98.ForeColor = System.Drawing.SystemColors.WindowText
    Me.Label98.Location = New System.Drawing.Point(5, 59)
    Me.Label98.Name = "Label98"
    Me.Label98.Size = New System.Drawing.Size(144, 13)
    Me.Label98.TabIndex = 408
    Me.Label98.Text = "Número do Processo Judicial"
    '
    'SSTab2_TabPage2
    '
    Me.SSTab2_TabPage2.BackColor = System.Drawing.SystemColors.Control
    Me.SSTab2_TabPage2.Controls.Add(Me.frEstagio1)
    Me.SSTab2_TabPage2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.SSTab2_TabPage2.Location = New System.Drawing.Point(4, 24)
    Me.SSTab2_TabPage2.Name = "SSTab2_TabPage2"
    Me.SSTab2_TabPage2.Size = New System.Drawing.Size(786, 182)
    Me.SSTab2_TabPage2.TabIndex = 2
    Me.SSTab2_TabPage2.Text = "Estágio"
    '
    'frEstagio1
    '
    Me.frEstagio1.BackColor = System.Drawing.SystemColors.Control
    Me.frEstagio1.Controls.Add(Me.cmdPlist_044)
    Me.frEstagio1.Controls.Add(Me.txValorBolsa)
    Me.frEstagio1.Controls.Add(Me.txCampo_057)
    Me.frEstagio1.Controls.Add(Me.frNivelEstagio)
    Me.frEstagio1.Controls.Add(Me.txCampo_056)
    Me.frEstagio1.Controls.Add(Me.frNaturezaEstagio)
    Me.frEstagio1.Controls.Add(Me.txeCampo_016)
    Me.frEstagio1.Controls.Add(Me.Label90)
    Me.frEstagio1.Controls.Add(Me.Label89)
    Me.frEstagio1.Controls.Add(Me.Label88)
    Me.frEstagio1.Controls.Add(Me.Label87)
    Me.frEstagio1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.frEstagio1.ForeColor = System.Drawing.SystemColors.ControlText
    Me.frEstagio1.Location = New System.Drawing.Point(12, 8)
    Me.frEstagio1.Name = "frEstagio1"
    Me.frEstagio1.Size = New System.Drawing.Size(741, 130)
    Me.frEstagio1.TabIndex = 380
    Me.frEstagio1.TabStop = False
    Me.frEstagio1.Text = "Informações Estágio"
    '
    'cmdPlist_044
    '
    Me.cmdPlist_044.BackColor = System.Drawing.SystemColors.Control
    Me.cmdPlist_044.DisabledPicture = CType(resources.GetObject("cmdPlist_044.DisabledPicture"), System.Drawing.Image)
    Me.cmdPlist_044.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cmdPlist_044.ForeColor = System.Drawing.SystemColors.ControlText
    Me.cmdPlist_044.Location = New System.Drawing.Point(703, 77)
    Me.cmdPlist_044.Name = "cmdPlist_044"
    Me.cmdPlist_044.Picture = CType(resources.GetObject("cmdPlist_044.Picture"), System.Drawing.Image)
    Me.cmdPlist_044.Size = New System.Drawing.Size(24, 22)
    Me.cmdPlist_044.TabIndex = 412
    Me.cmdPlist_044.Text = "..."
    Me.cmdPlist_044.UseVisualStyleBackColor = False
    '
    'txValorBolsa
    '
    Me.txValorBolsa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txValorBolsa.ImeMode = System.Windows.Forms.ImeMode.Disable
    Me.txValorBolsa.Location = New System.Drawing.Point(292, 102)
    Me.txValorBolsa.MaxLength = 12
    Me.txValorBolsa.Name = "txValorBolsa"
    Me.txValorBolsa.Size = New System.Drawing.Size(93, 20)
    Me.txValorBolsa.TabIndex = 109
    Me.txValorBolsa.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'txCampo_057
    '
    Me.txCampo_057.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txCampo_057.Location = New System.Drawing.Point(76, 102)
    Me.txCampo_057.Name = "txCampo_057"
    Me.txCampo_057.Size = New System.Drawing.Size(125, 20)
    Me.txCampo_057.TabIndex = 108
    '
    'frNivelEstagio
    '
    Me.frNivelEstagio.BackColor = System.Drawing.SystemColors.Control
    Me.frNivelEstagio.Controls.Add(Me.opESESNivEstagio_005)
    Me.frNivelEstagio.Controls.Add(Me.opESESNivEstagio_004)
    Me.frNivelEstagio.Controls.Add(Me.opESESNivEstagio_003)
    Me.frNivelEstagio.Controls.Add(Me.opESESNivEstagio_002)
    Me.frNivelEstagio.Controls.Add(Me.opESESNivEstagio_001)
    Me.frNivelEstagio.Controls.Add(Me.opESESNivEstagio_000)
    Me.frNivelEstagio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.frNivelEstagio.ForeColor = System.Drawing.SystemColors.ControlText
    Me.frNivelEstagio.Location = New System.Drawing.Point(220, 16)
    Me.frNivelEstagio.Name = "frNivelEstagio"
    Me.frNivelEstagio.Size = New System.Drawing.Size(506, 42)
    Me.frNivelEstagio.TabIndex = 384
    Me.frNivelEstagio.TabStop = False
    Me.frNivelEstagio.Text = "Nível do Estágio"
    '
    'opESESNivEstagio_005
    '
    Me.opESESNivEstagio_005.BackColor = System.Drawing.SystemColors.Control
    Me.opESESNivEstagio_005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.opESESNivEstagio_005.ForeColor = System.Drawing.SystemColors.ControlText
    Me.opESESNivEstagio_005.Location = New System.Drawing.Point(413, 16)
    Me.opESESNivEstagio_005.Name = "opESESNivEstagio_005"
    Me.opESESNivEstagio_005.Size = New System.Drawing.Size(85, 17)
    Me.opESESNivEstagio_005.TabIndex = 522
    Me.opESESNivEstagio_005.TabStop = True
    Me.opESESNivEstagio_005.Text = "Mãe Social"
    Me.opESESNivEstagio_005.UseVisualStyleBackColor = False
    '
    'opESESNivEstagio_004
    '
    Me.opESESNivEstagio_004.BackColor = System.Drawing.SystemColors.Control
    Me.opESESNivEstagio_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.opESESNivEstagio_004.ForeColor = System.Drawing.SystemColors.ControlText
    Me.opESESNivEstagio_004.Location = New System.Drawing.Point(337, 16)
    Me.opESESNivEstagio_004.Name = "opESESNivEstagio_004"
    Me.opESESNivEstagio_004.Size = New System.Drawing.Size(69, 17)
    Me.opESESNivEstagio_004.TabIndex = 521
    Me.opESESNivEstagio_004.TabStop = True
    Me.opESESNivEstagio_004.Text = "Especial"
    Me.opESESNivEstagio_004.UseVisualStyleBackColor = False
    '
    'opESESNivEstagio_003
    '
    Me.opESESNivEstagio_003.BackColor = System.Drawing.SystemColors.Control
    Me.opESESNivEstagio_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.opESESNivEstagio_003.ForeColor = System.Drawing.SystemColors.ControlText
    Me.opESESNivEstagio_003.Location = New System.Drawing.Point(264, 16)
    Me.opESESNivEstagio_003.Name = "opESESNivEstagio_003"
    Me.opESESNivEstagio_003.Size = New System.Drawing.Size(69, 17)
    Me.opESESNivEstagio_003.TabIndex = 387
    Me.opESESNivEstagio_003.TabStop = True
    Me.opESESNivEstagio_003.Text = "Superior"
    Me.opESESNivEstagio_003.UseVisualStyleBackColor = False
    '
    'opESESNivEstagio_002
    '
    Me.opESESNivEstagio_002.BackColor = System.Drawing.SystemColors.Control
    Me.opESESNivEstagio_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.opESESNivEstagio_002.ForeColor = System.Drawing.SystemColors.ControlText
    Me.opESESNivEstagio_002.Location = New System.Drawing.Point(160, 16)
    Me.opESESNivEstagio_002.Name = "opESESNivEstagio_002"
    Me.opESESNivEstagio_002.Size = New System.Drawing.Size(101, 17)
    Me.opESESNivEstagio_002.TabIndex = 386
    Me.opESESNivEstagio_002.TabStop = True
    Me.opESESNivEstagio_002.Text = "Formação Prof."
    Me.opESESNivEstagio_002.UseVisualStyleBackColor = False
    '
    'opESESNivEstagio_001
    '
    Me.opESESNivEstagio_001.BackColor = System.Drawing.SystemColors.Control
    Me.opESESNivEstagio_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.opESESNivEstagio_001.ForeColor = System.Drawing.SystemColors.ControlText
    Me.opESESNivEstagio_001.Location = New System.Drawing.Point(99, 16)
    Me.opESESNivEstagio_001.Name = "opESESNivEstagio_001"
    Me.opESESNivEstagio_001.Size = New System.Drawing.Size(57, 17)
    Me.opESESNivEstagio_001.TabIndex = 385
    Me.opESESNivEstagio_001.TabStop = True
    Me.opESESNivEstagio_001.Text = "Médio"
    Me.opESESNivEstagio_001.UseVisualStyleBackColor = False
    '
    'opESESNivEstagio_000
    '
    Me.opESESNivEstagio_000.BackColor = System.Drawing.SystemColors.Control
    Me.opESESNivEstagio_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.opESESNivEstagio_000.ForeColor = System.Drawing.SystemColors.ControlText
    Me.opESESNivEstagio_000.Location = New System.Drawing.Point(8, 16)
    Me.opESESNivEstagio_000.Name = "opESESNivEstagio_000"
    Me.opESESNivEstagio_000.Size = New System.Drawing.Size(89, 17)
    Me.opESESNivEstagio_000.TabIndex = 106
    Me.opESESNivEstagio_000.TabStop = True
    Me.opESESNivEstagio_000.Text = "Fundamental"
    Me.opESESNivEstagio_000.UseVisualStyleBackColor = False
    '
    'txCampo_056
    '
    Me.txCampo_056.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txCampo_056.Location = New System.Drawing.Point(12, 78)
    Me.txCampo_056.MaxLength = 100
    Me.txCampo_056.Name = "txCampo_056"
    Me.txCampo_056.Size = New System.Drawing.Size(687, 20)
    Me.txCampo_056.TabIndex = 107
    '
    'frNaturezaEstagio
    '
    Me.frNaturezaEstagio.BackColor = System.Drawing.SystemColors.Control
    Me.frNaturezaEstagio.Controls.Add(Me.opESESNatEstagio_001)
    Me.frNaturezaEstagio.Controls.Add(Me.opESESNatEstagio_000)
    Me.frNaturezaEstagio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.frNaturezaEstagio.ForeColor = System.Drawing.SystemColors.ControlText
    Me.frNaturezaEstagio.Location = New System.Drawing.Point(12, 16)
    Me.frNaturezaEstagio.Name = "frNaturezaEstagio"
    Me.frNaturezaEstagio.Size = New System.Drawing.Size(197, 42)
    Me.frNaturezaEstagio.TabIndex = 381
    Me.frNaturezaEstagio.TabStop = False
    Me.frNaturezaEstagio.Text = "Natureza do Estágio"
    '
    'opESESNatEstagio_001
    '
    Me.opESESNatEstagio_001.BackColor = System.Drawing.SystemColors.Control
    Me.opESESNatEstagio_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.opESESNatEstagio_001.ForeColor = System.Drawing.SystemColors.ControlText
    Me.opESESNatEstagio_001.Location = New System.Drawing.Point(93, 16)
    Me.opESESNatEstagio_001.Name = "opESESNatEstagio_001"
    Me.opESESNatEstagio_001.Size = New System.Drawing.Size(102, 17)
    Me.opESESNatEstagio_001.TabIndex = 382
    Me.opESESNatEstagio_001.TabStop = True
    Me.opESESNatEstagio_001.Text = "Não Obrigatório"
    Me.opESESNatEstagio_001.UseVisualStyleBackColor = False
    '
    'opESESNatEstagio_000
    '
    Me.opESESNatEstagio_000.BackColor = System.Drawing.SystemColors.Control
    Me.opESESNatEstagio_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.opESESNatEstagio_000.ForeColor = System.Drawing.SystemColors.ControlText
    Me.opESESNatEstagio_000.Location = New System.Drawing.Point(8, 16)
    Me.opESESNatEstagio_000.Name = "opESESNatEstagio_000"
    Me.opESESNatEstagio_000.Size = New System.Drawing.Size(85, 17)
    Me.opESESNatEstagio_000.TabIndex = 105
    Me.opESESNatEstagio_000.TabStop = True
    Me.opESESNatEstagio_000.Text = "Obrigatório"
    Me.opESESNatEstagio_000.UseVisualStyleBackColor = False
    '
    'txeCampo_016
    '
    Me.txeCampo_016.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txeCampo_016.HidePromptOnLeave = True
    Me.txeCampo_016.Location = New System.Drawing.Point(544, 102)
    Me.txeCampo_016.Mask = "##/##/####"
    Me.txeCampo_016.Name = "txeCampo_016"
    Me.txeCampo_016.ResetOnPrompt = False
    Me.txeCampo_016.ResetOnSpace = False
    Me.txeCampo_016.Size = New System.Drawing.Size(76, 20)
    Me.txeCampo_016.TabIndex = 110
    Me.txeCampo_016.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
    '
    'Label90
    '
    Me.Label90.Appearance = VBLibrary.VB6AppearanceConstants.ccFlat
    Me.Label90.AutoSize = True
    Me.Label90.BackColor = System.Drawing.SystemColors.Window
    Me.Label90.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
    Me.Label90.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label90.ForeColor = System.Drawing.SystemColors.WindowText
    Me.Label90.Location = New System.Drawing.Point(428, 105)
    Me.Label90.Name = "Label90"
    Me.Label90.Size = New System.Drawing.Size(112, 13)
    Me.Label90.TabIndex = 390
    Me.Label90.Text = "Data Término Previsto"
    '
    'Label89
    '
    Me.Label89.Appearance = VBLibrary.VB6AppearanceConstants.ccFlat
    Me.Label89.AutoSize = True
    Me.Label89.BackColor = System.Drawing.SystemColors.Window
    Me.Label89.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
    Me.Label89.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label89.ForeColor = System.Drawing.SystemColors.WindowText
    Me.Label89.Location = New System.Drawing.Point(228, 105)
    Me.Label89.Name = "Label89"
    Me.Label89.Size = New System.Drawing.Size(60, 13)
    Me.Label89.TabIndex = 389
    Me.Label89.Text = "Valor Bolsa"
    '
    'Label88
    '
    Me.Label88.Appearance = VBLibrary.VB6AppearanceConstants.ccFlat
    Me.Label88.AutoSize = True
    Me.Label88.BackColor = System.Drawing.SystemColors.Window
    Me.Label88.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
    Me.Label88.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label88.ForeColor = System.Drawing.SystemColors.WindowText
    Me.Label88.Location = New System.Drawing.Point(7, 105)
    Me.Label88.Name = "Label88"
    Me.Label88.Size = New System.Drawing.Size(65, 13)
    Me.Label88.TabIndex = 388
    Me.Label88.Text = "Nro. Apólice"
    '
    'Label87
    '
    Me.Label87.Appearance = VBLibrary.VB6AppearanceConstants.ccFlat
    Me.Label87.AutoSize = True
    Me.Label87.BackColor = System.Drawing.SystemColors.Window
    Me.Label87.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
    Me.Label87.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label87.ForeColor = System.Drawing.SystemColors.WindowText
    Me.Label87.Location = New System.Drawing.Point(9, 62)
    Me.Label87.Name = "Label87"
    Me.Label87.Size = New System.Drawing.Size(87, 13)
    Me.Label87.TabIndex = 383
    Me.Label87.Text = "Área de Atuação"
    '
    'SSTab2_TabPage3
    '
    Me.SSTab2_TabPage3.BackColor = System.Drawing.SystemColors.Control
    Me.SSTab2_TabPage3.Controls.Add(Me.frEstagio2)
    Me.SSTab2_TabPage3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.SSTab2_TabPage3.Location = New System.Drawing.Point(4, 24)
    Me.SSTab2_TabPage3.Name = "SSTab2_TabPage3"
    Me.SSTab2_TabPage3.Size = New System.Drawing.Size(786, 182)
    Me.SSTab2_TabPage3.TabIndex = 3
    Me.SSTab2_TabPage3.Text = "Estágio"
    '
    'frEstagio2
    '
    Me.frEstagio2.BackColor = System.Drawing.SystemColors.Control
    Me.frEstagio2.Controls.Add(Me.frCoordEstagio)
    Me.frEstagio2.Controls.Add(Me.cmdPlist_043)
    Me.frEstagio2.Controls.Add(Me.txCampo_059)
    Me.frEstagio2.Controls.Add(Me.cmdPlist_042)
    Me.frEstagio2.Controls.Add(Me.txCampo_058)
    Me.frEstagio2.Controls.Add(Me.lblESAgIntegracao)
    Me.frEstagio2.Controls.Add(Me.Label93)
    Me.frEstagio2.Controls.Add(Me.lblESInstEnsino)
    Me.frEstagio2.Controls.Add(Me.Label91)
    Me.frEstagio2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.frEstagio2.ForeColor = System.Drawing.SystemColors.ControlText
    Me.frEstagio2.Location = New System.Drawing.Point(12, 8)
    Me.frEstagio2.Name = "frEstagio2"
    Me.frEstagio2.Size = New System.Drawing.Size(725, 121)
    Me.frEstagio2.TabIndex = 391
    Me.frEstagio2.TabStop = False
    Me.frEstagio2.Text = "Informações Estágio"
    '
    'frCoordEstagio
    '
    Me.frCoordEstagio.BackColor = System.Drawing.SystemColors.Control
    Me.frCoordEstagio.Controls.Add(Me.txCampo_060)
    Me.frCoordEstagio.Controls.Add(Me.txeCampo_017)
    Me.frCoordEstagio.Controls.Add(Me.Label95)
    Me.frCoordEstagio.Controls.Add(Me.Label97)
    Me.frCoordEstagio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.frCoordEstagio.ForeColor = System.Drawing.SystemColors.ControlText
    Me.frCoordEstagio.Location = New System.Drawing.Point(8, 68)
    Me.frCoordEstagio.Name = "frCoordEstagio"
    Me.frCoordEstagio.Size = New System.Drawing.Size(705, 45)
    Me.frCoordEstagio.TabIndex = 398
    Me.frCoordEstagio.TabStop = False
    Me.frCoordEstagio.Text = "Supervisor do Estágio"
    '
    'txCampo_060
    '
    Me.txCampo_060.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txCampo_060.Location = New System.Drawing.Point(256, 20)
    Me.txCampo_060.MaxLength = 80
    Me.txCampo_060.Name = "txCampo_060"
    Me.txCampo_060.Size = New System.Drawing.Size(437, 20)
    Me.txCampo_060.TabIndex = 114
    '
    'txeCampo_017
    '
    Me.txeCampo_017.AllowPromptAsInput = False
    Me.txeCampo_017.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txeCampo_017.HidePromptOnLeave = True
    Me.txeCampo_017.Location = New System.Drawing.Point(56, 20)
    Me.txeCampo_017.Name = "txeCampo_017"
    Me.txeCampo_017.ResetOnPrompt = False
    Me.txeCampo_017.ResetOnSpace = False
    Me.txeCampo_017.Size = New System.Drawing.Size(133, 20)
    Me.txeCampo_017.TabIndex = 113
    Me.txeCampo_017.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
    '
    'Label95
    '
    Me.Label95.Appearance = VBLibrary.VB6AppearanceConstants.ccFlat
    Me.Label95.AutoSize = True
    Me.Label95.BackColor = System.Drawing.SystemColors.Window
    Me.Label95.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
    Me.Label95.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label95.ForeColor = System.Drawing.SystemColors.WindowText
    Me.Label95.Location = New System.Drawing.Point(25, 23)
    Me.Label95.Name = "Label95"
    Me.Label95.Size = New System.Drawing.Size(27, 13)
    Me.Label95.TabIndex = 400
    Me.Label95.Text = "CPF"
    '
    'Label97
    '
    Me.Label97.Appearance = VBLibrary.VB6AppearanceConstants.ccFlat
    Me.Label97.AutoSize = True
    Me.Label97.BackColor = System.Drawing.SystemColors.Window
    Me.Label97.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
    Me.Label97.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label97.ForeColor = System.Drawing.SystemColors.WindowText
    Me.Label97.Location = New System.Drawing.Point(217, 23)
    Me.Label97.Name = "Label97"
    Me.Label97.Size = New System.Drawing.Size(35, 13)
    Me.Label97.TabIndex = 399
    Me.Label97.Text = "Nome"
    '
    'cmdPlist_043
    '
    Me.cmdPlist_043.BackColor = System.Drawing.SystemColors.Control
    Me.cmdPlist_043.DisabledPicture = CType(resources.GetObject("cmdPlist_043.DisabledPicture"), System.Drawing.Image)
    Me.cmdPlist_043.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cmdPlist_043.ForeColor = System.Drawing.SystemColors.ControlText
    Me.cmdPlist_043.Location = New System.Drawing.Point(196, 43)
    Me.cmdPlist_043.Name = "cmdPlist_043"
    Me.cmdPlist_043.Picture = CType(resources.GetObject("cmdPlist_043.Picture"), System.Drawing.Image)
    Me.cmdPlist_043.Size = New System.Drawing.Size(24, 22)
    Me.cmdPlist_043.TabIndex = 396
    Me.cmdPlist_043.Text = "..."
    Me.cmdPlist_043.UseVisualStyleBackColor = False
    '
    'txCampo_059
    '
    Me.txCampo_059.Enabled = False
    Me.txCampo_059.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txCampo_059.Location = New System.Drawing.Point(84, 44)
    Me.txCampo_059.Name = "txCampo_059"
    Me.txCampo_059.Size = New System.Drawing.Size(109, 20)
    Me.txCampo_059.TabIndex = 112
    '
    'cmdPlist_042
    '
    Me.cmdPlist_042.BackColor = System.Drawing.SystemColors.Control
    Me.cmdPlist_042.DisabledPicture = CType(resources.GetObject("cmdPlist_042.DisabledPicture"), System.Drawing.Image)
    Me.cmdPlist_042.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cmdPlist_042.ForeColor = System.Drawing.SystemColors.ControlText
    Me.cmdPlist_042.Location = New System.Drawing.Point(196, 19)
    Me.cmdPlist_042.Name = "cmdPlist_042"
    Me.cmdPlist_042.Picture = CType(resources.GetObject("cmdPlist_042.Picture"), System.Drawing.Image)
    Me.cmdPlist_042.Size = New System.Drawing.Size(24, 22)
    Me.cmdPlist_042.TabIndex = 393
    Me.cmdPlist_042.Text = "..."
    Me.cmdPlist_042.UseVisualStyleBackColor = False
    '
    'txCampo_058
    '
    Me.txCampo_058.Enabled = False
    Me.txCampo_058.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txCampo_058.Location = New System.Drawing.Point(84, 20)
    Me.txCampo_058.Name = "txCampo_058"
    Me.txCampo_058.Size = New System.Drawing.Size(109, 20)
    Me.txCampo_058.TabIndex = 111
    '
    'lblESAgIntegracao
    '
    Me.lblESAgIntegracao.BackColor = System.Drawing.SystemColors.Control
    Me.lblESAgIntegracao.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
    Me.lblESAgIntegracao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblESAgIntegracao.ForeColor = System.Drawing.Color.Blue
    Me.lblESAgIntegracao.Location = New System.Drawing.Point(223, 48)
    Me.lblESAgIntegracao.Name = "lblESAgIntegracao"
    Me.lblESAgIntegracao.Size = New System.Drawing.Size(470, 15)
    Me.lblESAgIntegracao.TabIndex = 397
    Me.lblESAgIntegracao.Text = "lblESAgIntegracao"
    '
    'Label93
    '
    Me.Label93.Appearance = VBLibrary.VB6AppearanceConstants.ccFlat
    Me.Label93.AutoSize = True
    Me.Label93.BackColor = System.Drawing.SystemColors.Window
    Me.Label93.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
    Me.Label93.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label93.ForeColor = System.Drawing.SystemColors.WindowText
    Me.Label93.Location = New System.Drawing.Point(3, 47)
    Me.Label93.Name = "Label93"
    Me.Label93.Size = New System.Drawing.Size(77, 13)
    Me.Label93.TabIndex = 395
    Me.Label93.Text = "Ag. Integração"
    '
    'lblESInstEnsino
    '
    Me.lblESInstEnsino.BackColor = System.Drawing.SystemColors.Control
    Me.lblESInstEnsino.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
    Me.lblESInstEnsino.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblESInstEnsino.ForeColor = System.Drawing.Color.Blue
    Me.lblESInstEnsino.Location = New System.Drawing.Point(223, 24)
    Me.lblESInstEnsino.Name = "lblESInstEnsino"
    Me.lblESInstEnsino.Size = New System.Drawing.Size(454, 15)
    Me.lblESInstEnsino.TabIndex = 394
    Me.lblESInstEnsino.Text = "lblESInstEnsino"
    '
    'Label91
    '
    Me.Label91.Appearance = VBLibrary.VB6AppearanceConstants.ccFlat
    Me.Label91.AutoSize = True
    Me.Label91.BackColor = System.Drawing.SystemColors.Window
    Me.Label91.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
    Me.Label91.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label91.ForeColor = System.Drawing.SystemColors.WindowText
    Me.Label91.Location = New System.Drawing.Point(18, 23)
    Me.Label91.Name = "Label91"
    Me.Label91.Size = New System.Drawing.Size(62, 13)
    Me.Label91.TabIndex = 392
    Me.Label91.Text = "Inst. Ensino"
    '
    'SSTab2_TabPage4
    '
    Me.SSTab2_TabPage4.BackColor = System.Drawing.SystemColors.Control
    Me.SSTab2_TabPage4.Controls.Add(Me.SSTab4)
    Me.SSTab2_TabPage4.Controls.Add(Me.Label102)
    Me.SSTab2_TabPage4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.SSTab2_TabPage4.Location = New System.Drawing.Point(4, 24)
    Me.SSTab2_TabPage4.Name = "SSTab2_TabPage4"
    Me.SSTab2_TabPage4.Size = New System.Drawing.Size(786, 182)
    Me.SSTab2_TabPage4.TabIndex = 4
    Me.SSTab2_TabPage4.Text = "Proc. Judiciais"
    '
    'SSTab4
    '
    Me.SSTab4.Controls.Add(Me.SSTab4_TabPage0)
    Me.SSTab4.Controls.Add(Me.SSTab4_TabPage1)
    Me.SSTab4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.SSTab4.ItemSize = New System.Drawing.Size(62, 20)
    Me.SSTab4.Location = New System.Drawing.Point(12, 12)
    Me.SSTab4.Multiline = True
    Me.SSTab4.Name = "SSTab4"
    Me.SSTab4.SelectedIndex = 0
    Me.SSTab4.ShowToolTips = True
    Me.SSTab4.Size = New System.Drawing.Size(729, 115)
    Me.SSTab4.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
    Me.SSTab4.Tab = 0
    Me.SSTab4.TabCaptionAlignment = System.Drawing.StringAlignment.Center
    Me.SSTab4.TabIndex = 514
    Me.SSTab4.TabMaxWidth = 0!
    '
    'SSTab4_TabPage0
    '
    Me.SSTab4_TabPage0.BackColor = System.Drawing.SystemColors.Control
    Me.SSTab4_TabPage0.Controls.Add(Me.Frame13)
    Me.SSTab4_TabPage0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.SSTab4_TabPage0.Location = New System.Drawing.Point(4, 24)
    Me.SSTab4_TabPage0.Name = "SSTab4_TabPage0"
    Me.SSTab4_TabPage0.Size = New System.Drawing.Size(721, 87)
    Me.SSTab4_TabPage0.TabIndex = 0
    Me.SSTab4_TabPage0.Text = "Celetista"
    '
    'Frame13
    '
    Me.Frame13.BackColor = System.Drawing.SystemColors.Control
    Me.Frame13.Controls.Add(Me.chkOpc_012)
    Me.Frame13.Controls.Add(Me.txCampo_079)
    Me.Frame13.Controls.Add(Me.cmdPlist_056)
    Me.Frame13.Controls.Add(Me.chkOpc_008)
    Me.Frame13.Controls.Add(Me.txCampo_063)
    Me.Frame13.Controls.Add(Me.cmdPlist_053)
    Me.Frame13.Controls.Add(Me.chkOpc_013)
    Me.Frame13.Controls.Add(Me.txCampo_080)
    Me.Frame13.Controls.Add(Me.cmdPlist_057)
    Me.Frame13.Controls.Add(Me.chkOpc_009)
    Me.Frame13.Controls.Add(Me.txCampo_064)
    Me.Frame13.Controls.Add(Me.cmdPlist_054)
    Me.Frame13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Frame13.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Frame13.Location = New System.Drawing.Point(12, 4)
    Me.Frame13.Name = "Frame13"
    Me.Frame13.Size = New System.Drawing.Size(705, 77)
    Me.Frame13.TabIndex = 512
    Me.Frame13.TabStop = False
    '
    'chkOpc_012
    '
    Me.chkOpc_012.BackColor = System.Drawing.SystemColors.Control
    Me.chkOpc_012.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.chkOpc_012.ForeColor = System.Drawing.SystemColors.ControlText
    Me.chkOpc_012.Location = New System.Drawing.Point(364, 48)
    Me.chkOpc_012.Name = "chkOpc_012"
    Me.chkOpc_012.Size = New System.Drawing.Size(161, 16)
    Me.chkOpc_012.TabIndex = 524
    Me.chkOpc_012.Text = "Indicativo de Processo FGTS"
    Me.chkOpc_012.UseVisualStyleBackColor = False
    '
    'txCampo_079
    '
    Me.txCampo_079.Enabled = False
    Me.txCampo_079.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txCampo_079.Location = New System.Drawing.Point(528, 48)
    Me.txCampo_079.Name = "txCampo_079"
    Me.txCampo_079.Size = New System.Drawing.Size(149, 20)
    Me.txCampo_079.TabIndex = 523
    '
    'cmdPlist_056
    '
    Me.cmdPlist_056.BackColor = System.Drawing.SystemColors.Control
    Me.cmdPlist_056.DisabledPicture = CType(resources.GetObject("cmdPlist_056.DisabledPicture"), System.Drawing.Image)
    Me.cmdPlist_056.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cmdPlist_056.ForeColor = System.Drawing.SystemColors.ControlText
    Me.cmdPlist_056.Location = New System.Drawing.Point(680, 47)
    Me.cmdPlist_056.Name = "cmdPlist_056"
    Me.cmdPlist_056.Picture = CType(resources.GetObject("cmdPlist_056.Picture"), System.Drawing.Image)
    Me.cmdPlist_056.Size = New System.Drawing.Size(24, 22)
    Me.cmdPlist_056.TabIndex = 522
    Me.cmdPlist_056.Text = "..."
    Me.cmdPlist_056.UseVisualStyleBackColor = False
    '
    'chkOpc_008
    '
    Me.chkOpc_008.BackColor = System.Drawing.SystemColors.Control
    Me.chkOpc_008.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.chkOpc_008.ForeColor = System.Drawing.SystemColors.ControlText
    Me.chkOpc_008.Location = New System.Drawing.Point(364, 20)
    Me.chkOpc_008.Name = "chkOpc_008"
    Me.chkOpc_008.Size = New System.Drawing.Size(157, 16)
    Me.chkOpc_008.TabIndex = 521
    Me.chkOpc_008.Text = "Indicativo de Processo IRRF"
    Me.chkOpc_008.UseVisualStyleBackColor = False
    '
    'txCampo_063
    '
    Me.txCampo_063.Enabled = False
    Me.txCampo_063.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txCampo_063.Location = New System.Drawing.Point(528, 20)
    Me.txCampo_063.Name = "txCampo_063"
    Me.txCampo_063.Size = New System.Drawing.Size(149, 20)
    Me.txCampo_063.TabIndex = 520
    '
    'cmdPlist_053
    '
    Me.cmdPlist_053.BackColor = System.Drawing.SystemColors.Control
    Me.cmdPlist_053.DisabledPicture = CType(resources.GetObject("cmdPlist_053.DisabledPicture"), System.Drawing.Image)
    Me.cmdPlist_053.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cmdPlist_053.ForeColor = System.Drawing.SystemColors.ControlText
    Me.cmdPlist_053.Location = New System.Drawing.Point(680, 19)
    Me.cmdPlist_053.Name = "cmdPlist_053"
    Me.cmdPlist_053.Picture = CType(resources.GetObject("cmdPlist_053.Picture"), System.Drawing.Image)
    Me.cmdPlist_053.Size = New System.Drawing.Size(24, 22)
    Me.cmdPlist_053.TabIndex = 519
    Me.cmdPlist_053.Text = "..."
    Me.cmdPlist_053.UseVisualStyleBackColor = False
    '
    'chkOpc_013
    '
    Me.chkOpc_013.BackColor = System.Drawing.SystemColors.Control
    Me.chkOpc_013.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.chkOpc_013.ForeColor = System.Drawing.SystemColors.ControlText
    Me.chkOpc_013.Location = New System.Drawing.Point(8, 48)
    Me.chkOpc_013.Name = "chkOpc_013"
    Me.chkOpc_013.Size = New System.Drawing.Size(157, 16)
    Me.chkOpc_013.TabIndex = 518
    Me.chkOpc_013.Text = "Ind. de Processo Contr.Sind."
    Me.chkOpc_013.UseVisualStyleBackColor = False
    '
    'txCampo_080
    '
    Me.txCampo_080.Enabled = False
    Me.txCampo_080.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txCampo_080.Location = New System.Drawing.Point(168, 48)
    Me.txCampo_080.Name = "txCampo_080"
    Me.txCampo_080.Size = New System.Drawing.Size(149, 20)
    Me.txCampo_080.TabIndex = 517
    '
    'cmdPlist_057
    '
    Me.cmdPlist_057.BackColor = System.Drawing.SystemColors.Control
    Me.cmdPlist_057.DisabledPicture = CType(resources.GetObject("cmdPlist_057.DisabledPicture"), System.Drawing.Image)
    Me.cmdPlist_057.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cmdPlist_057.ForeColor = System.Drawing.SystemColors.ControlText
    Me.cmdPlist_057.Location = New System.Drawing.Point(320, 47)
    Me.cmdPlist_057.Name = "cmdPlist_057"
    Me.cmdPlist_057.Picture = CType(resources.GetObject("cmdPlist_057.Picture"), System.Drawing.Image)
    Me.cmdPlist_057.Size = New System.Drawing.Size(24, 22)
    Me.cmdPlist_057.TabIndex = 516
    Me.cmdPlist_057.Text = "..."
    Me.cmdPlist_057.UseVisualStyleBackColor = False
    '
    'chkOpc_009
    '
    Me.chkOpc_009.BackColor = System.Drawing.SystemColors.Control
    Me.chkOpc_009.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.chkOpc_009.ForeColor = System.Drawing.SystemColors.ControlText
    Me.chkOpc_009.Location = New System.Drawing.Point(8, 20)
    Me.chkOpc_009.Name = "chkOpc_009"
    Me.chkOpc_009.Size = New System.Drawing.Size(157, 16)
    Me.chkOpc_009.TabIndex = 515
    Me.chkOpc_009.Text = "Indicativo de Processo INSS"
    Me.chkOpc_009.UseVisualStyleBackColor = False
    '
    'txCampo_064
    '
    Me.txCampo_064.Enabled = False
    Me.txCampo_064.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txCampo_064.Location = New System.Drawing.Point(168, 20)
    Me.txCampo_064.Name = "txCampo_064"
    Me.txCampo_064.Size = New System.Drawing.Size(149, 20)
    Me.txCampo_064.TabIndex = 514
    '
    'cmdPlist_054
    '
    Me.cmdPlist_054.BackColor = System.Drawing.SystemColors.Control
    Me.cmdPlist_054.DisabledPicture = CType(resources.GetObject("cmdPlist_054.DisabledPicture"), System.Drawing.Image)
    Me.cmdPlist_054.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cmdPlist_054.ForeColor = System.Drawing.SystemColors.ControlText
    Me.cmdPlist_054.Location = New System.Drawing.Point(320, 19)
    Me.cmdPlist_054.Name = "cmdPlist_054"
    Me.cmdPlist_054.Picture = CType(resources.GetObject("cmdPlist_054.Picture"), System.Drawing.Image)
    Me.cmdPlist_054.Size = New System.Drawing.Size(24, 22)
    Me.cmdPlist_054.TabIndex = 513
    Me.cmdPlist_054.Text = "..."
    Me.cmdPlist_054.UseVisualStyleBackColor = False
    '
    'SSTab4_TabPage1
    '
    Me.SSTab4_TabPage1.BackColor = System.Drawing.SystemColors.Control
    Me.SSTab4_TabPage1.Controls.Add(Me.Frame15)
    Me.SSTab4_TabPage1.Controls.Add(Me.Frame14)
    Me.SSTab4_TabPage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.SSTab4_TabPage1.Location = New System.Drawing.Point(4, 24)
    Me.SSTab4_TabPage1.Name = "SSTab4_TabPage1"
    Me.SSTab4_TabPage1.Size = New System.Drawing.Size(721, 87)
    Me.SSTab4_TabPage1.TabIndex = 1
    Me.SSTab4_TabPage1.Text = "Estutário"
    '
    'Frame15
    '
    Me.Frame15.BackColor = System.Drawing.SystemColors.Control
    Me.Frame15.Controls.Add(Me.chkOpc_018)
    Me.Frame15.Controls.Add(Me.txCampo_084)
    Me.Frame15.Controls.Add(Me.cmdPlist_061)
    Me.Frame15.Controls.Add(Me.chkOpc_017)
    Me.Frame15.Controls.Add(Me.txCampo_083)
    Me.Frame15.Controls.Add(Me.cmdPlist_060)
    Me.Frame15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Frame15.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Frame15.Location = New System.Drawing.Point(368, 4)
    Me.Frame15.Name = "Frame15"
    Me.Frame15.Size = New System.Drawing.Size(349, 77)
    Me.Frame15.TabIndex = 526
    Me.Frame15.TabStop = False
    Me.Frame15.Text = "Benefícios"
    '
    'chkOpc_018
    '
    Me.chkOpc_018.BackColor = System.Drawing.SystemColors.Control
    Me.chkOpc_018.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.chkOpc_018.ForeColor = System.Drawing.SystemColors.ControlText
    Me.chkOpc_018.Location = New System.Drawing.Point(8, 48)
    Me.chkOpc_018.Name = "chkOpc_018"
    Me.chkOpc_018.Size = New System.Drawing.Size(157, 16)
    Me.chkOpc_018.TabIndex = 538
    Me.chkOpc_018.Text = "Indicativo de Processo IRRF"
    Me.chkOpc_018.UseVisualStyleBackColor = False
    '
    'txCampo_084
    '
    Me.txCampo_084.Enabled = False
    Me.txCampo_084.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txCampo_084.Location = New System.Drawing.Point(172, 48)
    Me.txCampo_084.Name = "txCampo_084"
    Me.txCampo_084.Size = New System.Drawing.Size(145, 20)
    Me.txCampo_084.TabIndex = 537
    '
    'cmdPlist_061
    '
    Me.cmdPlist_061.BackColor = System.Drawing.SystemColors.Control
    Me.cmdPlist_061.DisabledPicture = CType(resources.GetObject("cmdPlist_061.DisabledPicture"), System.Drawing.Image)
    Me.cmdPlist_061.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cmdPlist_061.ForeColor = System.Drawing.SystemColors.ControlText
    Me.cmdPlist_061.Location = New System.Drawing.Point(320, 47)
    Me.cmdPlist_061.Name = "cmdPlist_061"
    Me.cmdPlist_061.Picture = CType(resources.GetObject("cmdPlist_061.Picture"), System.Drawing.Image)
    Me.cmdPlist_061.Size = New System.Drawing.Size(24, 22)
    Me.cmdPlist_061.TabIndex = 536
    Me.cmdPlist_061.Text = "..."
    Me.cmdPlist_061.UseVisualStyleBackColor = False
    '
    'chkOpc_017
    '
    Me.chkOpc_017.BackColor = System.Drawing.SystemColors.Control
    Me.chkOpc_017.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.chkOpc_017.ForeColor = System.Drawing.SystemColors.ControlText
    Me.chkOpc_017.Location = New System.Drawing.Point(8, 20)
    Me.chkOpc_017.Name = "chkOpc_017"
    Me.chkOpc_017.Size = New System.Drawing.Size(161, 16)
    Me.chkOpc_017.TabIndex = 535
    Me.chkOpc_017.Text = "Indicativo de Processo RPPS"
    Me.chkOpc_017.UseVisualStyleBackColor = False
    '
    'txCampo_083
    '
    Me.txCampo_083.Enabled = False
    Me.txCampo_083.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txCampo_083.Location = New System.Drawing.Point(172, 20)
    Me.txCampo_083.Name = "txCampo_083"
  End Sub

End Class
