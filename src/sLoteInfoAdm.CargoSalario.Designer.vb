Partial Friend Class sLoteInfoAdm
  Inherits VBLibrary.VB6Form

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.  
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponentPart3()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(sLoteInfoAdm))
    Me.cmdPlist_010.ForeColor = System.Drawing.SystemColors.ControlText
    Me.cmdPlist_010.Location = New System.Drawing.Point(105, 19)
    Me.cmdPlist_010.Name = "cmdPlist_010"
    Me.cmdPlist_010.Picture = CType(resources.GetObject("cmdPlist_010.Picture"), System.Drawing.Image)
    Me.cmdPlist_010.Size = New System.Drawing.Size(24, 22)
    Me.cmdPlist_010.TabIndex = 52
    Me.cmdPlist_010.TabStop = False
    Me.cmdPlist_010.Text = "..."
    Me.cmdPlist_010.UseVisualStyleBackColor = False
    '
    'cmdPlist_011
    '
    Me.cmdPlist_011.BackColor = System.Drawing.SystemColors.Control
    Me.cmdPlist_011.DisabledPicture = CType(resources.GetObject("cmdPlist_011.DisabledPicture"), System.Drawing.Image)
    Me.cmdPlist_011.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cmdPlist_011.ForeColor = System.Drawing.SystemColors.ControlText
    Me.cmdPlist_011.Location = New System.Drawing.Point(145, 43)
    Me.cmdPlist_011.Name = "cmdPlist_011"
    Me.cmdPlist_011.Picture = CType(resources.GetObject("cmdPlist_011.Picture"), System.Drawing.Image)
    Me.cmdPlist_011.Size = New System.Drawing.Size(24, 22)
    Me.cmdPlist_011.TabIndex = 54
    Me.cmdPlist_011.TabStop = False
    Me.cmdPlist_011.Text = "..."
    Me.cmdPlist_011.UseVisualStyleBackColor = False
    '
    'Label51
    '
    Me.Label51.AutoSize = True
    Me.Label51.BackColor = System.Drawing.SystemColors.Control
    Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label51.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label51.Location = New System.Drawing.Point(287, 75)
    Me.Label51.Name = "Label51"
    Me.Label51.Size = New System.Drawing.Size(163, 13)
    Me.Label51.TabIndex = 156
    Me.Label51.Text = "Número de Pontos p/ Benefícios"
    '
    'Label49
    '
    Me.Label49.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
    Me.Label49.AutoSize = True
    Me.Label49.BackColor = System.Drawing.SystemColors.Window
    Me.Label49.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
    Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label49.ForeColor = System.Drawing.SystemColors.WindowText
    Me.Label49.Location = New System.Drawing.Point(24, 75)
    Me.Label49.Name = "Label49"
    Me.Label49.Size = New System.Drawing.Size(189, 13)
    Me.Label49.TabIndex = 115
    Me.Label49.Text = "Qtde. Dias Consumo Vale Transp. Fixo"
    '
    'Label19
    '
    Me.Label19.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
    Me.Label19.AutoSize = True
    Me.Label19.BackColor = System.Drawing.SystemColors.Window
    Me.Label19.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
    Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label19.ForeColor = System.Drawing.SystemColors.WindowText
    Me.Label19.Location = New System.Drawing.Point(16, 47)
    Me.Label19.Name = "Label19"
    Me.Label19.Size = New System.Drawing.Size(41, 13)
    Me.Label19.TabIndex = 86
    Me.Label19.Text = "Horário"
    '
    'Label16
    '
    Me.Label16.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
    Me.Label16.AutoSize = True
    Me.Label16.BackColor = System.Drawing.SystemColors.Window
    Me.Label16.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
    Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label16.ForeColor = System.Drawing.SystemColors.WindowText
    Me.Label16.Location = New System.Drawing.Point(6, 23)
    Me.Label16.Name = "Label16"
    Me.Label16.Size = New System.Drawing.Size(51, 13)
    Me.Label16.TabIndex = 85
    Me.Label16.Text = "Sindicato"
    '
    'lblSind
    '
    Me.lblSind.AutoSize = True
    Me.lblSind.BackColor = System.Drawing.SystemColors.Control
    Me.lblSind.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblSind.ForeColor = System.Drawing.Color.Blue
    Me.lblSind.Location = New System.Drawing.Point(136, 24)
    Me.lblSind.Name = "lblSind"
    Me.lblSind.Size = New System.Drawing.Size(0, 13)
    Me.lblSind.TabIndex = 84
    '
    'lblHorar
    '
    Me.lblHorar.AutoSize = True
    Me.lblHorar.BackColor = System.Drawing.SystemColors.Control
    Me.lblHorar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblHorar.ForeColor = System.Drawing.Color.Blue
    Me.lblHorar.Location = New System.Drawing.Point(172, 44)
    Me.lblHorar.Name = "lblHorar"
    Me.lblHorar.Size = New System.Drawing.Size(0, 13)
    Me.lblHorar.TabIndex = 83
    '
    'SSTab1_TabPage4
    '
    Me.SSTab1_TabPage4.BackColor = System.Drawing.SystemColors.Control
    Me.SSTab1_TabPage4.Controls.Add(Me.frHistSal)
    Me.SSTab1_TabPage4.Controls.Add(Me.frCargo)
    Me.SSTab1_TabPage4.Controls.Add(Me.frTabSalarial)
    Me.SSTab1_TabPage4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.SSTab1_TabPage4.Location = New System.Drawing.Point(4, 24)
    Me.SSTab1_TabPage4.Name = "SSTab1_TabPage4"
    Me.SSTab1_TabPage4.Size = New System.Drawing.Size(577, 249)
    Me.SSTab1_TabPage4.TabIndex = 4
    Me.SSTab1_TabPage4.Text = "Cargo/Salário"
    '
    'frHistSal
    '
    Me.frHistSal.BackColor = System.Drawing.SystemColors.Control
    Me.frHistSal.Controls.Add(Me.txCampo_034)
    Me.frHistSal.Controls.Add(Me.cmdPlist_015)
    Me.frHistSal.Controls.Add(Me.Label38)
    Me.frHistSal.Controls.Add(Me.lblHistAdm)
    Me.frHistSal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.frHistSal.ForeColor = System.Drawing.SystemColors.ControlText
    Me.frHistSal.Location = New System.Drawing.Point(12, 180)
    Me.frHistSal.Name = "frHistSal"
    Me.frHistSal.Size = New System.Drawing.Size(533, 41)
    Me.frHistSal.TabIndex = 79
    Me.frHistSal.TabStop = False
    Me.frHistSal.Text = "Histórico Salarial"
    '
    'txCampo_034
    '
    Me.txCampo_034.Enabled = False
    Me.txCampo_034.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txCampo_034.Location = New System.Drawing.Point(52, 16)
    Me.txCampo_034.Name = "txCampo_034"
    Me.txCampo_034.Size = New System.Drawing.Size(49, 20)
    Me.txCampo_034.TabIndex = 56
    Me.txCampo_034.TabStop = False
    Me.txCampo_034.Tag = "HSTSALAR"
    '
    'cmdPlist_015
    '
    Me.cmdPlist_015.BackColor = System.Drawing.SystemColors.Control
    Me.cmdPlist_015.DisabledPicture = CType(resources.GetObject("cmdPlist_015.DisabledPicture"), System.Drawing.Image)
    Me.cmdPlist_015.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cmdPlist_015.ForeColor = System.Drawing.SystemColors.ControlText
    Me.cmdPlist_015.Location = New System.Drawing.Point(105, 15)
    Me.cmdPlist_015.Name = "cmdPlist_015"
    Me.cmdPlist_015.Picture = CType(resources.GetObject("cmdPlist_015.Picture"), System.Drawing.Image)
    Me.cmdPlist_015.Size = New System.Drawing.Size(24, 22)
    Me.cmdPlist_015.TabIndex = 57
    Me.cmdPlist_015.Text = "..."
    Me.cmdPlist_015.UseVisualStyleBackColor = False
    '
    'Label38
    '
    Me.Label38.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
    Me.Label38.AutoSize = True
    Me.Label38.BackColor = System.Drawing.SystemColors.Window
    Me.Label38.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
    Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label38.ForeColor = System.Drawing.SystemColors.WindowText
    Me.Label38.Location = New System.Drawing.Point(6, 19)
    Me.Label38.Name = "Label38"
    Me.Label38.Size = New System.Drawing.Size(43, 13)
    Me.Label38.TabIndex = 81
    Me.Label38.Text = "Código "
    '
    'lblHistAdm
    '
    Me.lblHistAdm.BackColor = System.Drawing.SystemColors.Control
    Me.lblHistAdm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblHistAdm.ForeColor = System.Drawing.Color.Blue
    Me.lblHistAdm.Location = New System.Drawing.Point(134, 19)
    Me.lblHistAdm.Name = "lblHistAdm"
    Me.lblHistAdm.Size = New System.Drawing.Size(307, 15)
    Me.lblHistAdm.TabIndex = 80
    '
    'frCargo
    '
    Me.frCargo.BackColor = System.Drawing.SystemColors.Control
    Me.frCargo.Controls.Add(Me.txCampo_028)
    Me.frCargo.Controls.Add(Me.cmdPlist_014)
    Me.frCargo.Controls.Add(Me.txCampo_033)
    Me.frCargo.Controls.Add(Me.Label18)
    Me.frCargo.Controls.Add(Me.lblCargo)
    Me.frCargo.Controls.Add(Me.lblNivel)
    Me.frCargo.Controls.Add(Me.Label55)
    Me.frCargo.Controls.Add(Me.lblClasse)
    Me.frCargo.Controls.Add(Me.Label56)
    Me.frCargo.Controls.Add(Me.Label57)
    Me.frCargo.Controls.Add(Me.lblGrupo)
    Me.frCargo.Controls.Add(Me.Label17)
    Me.frCargo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.frCargo.ForeColor = System.Drawing.SystemColors.ControlText
    Me.frCargo.Location = New System.Drawing.Point(12, 8)
    Me.frCargo.Name = "frCargo"
    Me.frCargo.Size = New System.Drawing.Size(533, 93)
    Me.frCargo.TabIndex = 189
    Me.frCargo.TabStop = False
    '
    'txCampo_028
    '
    Me.txCampo_028.Enabled = False
    Me.txCampo_028.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txCampo_028.Location = New System.Drawing.Point(44, 16)
    Me.txCampo_028.Name = "txCampo_028"
    Me.txCampo_028.Size = New System.Drawing.Size(80, 20)
    Me.txCampo_028.TabIndex = 192
    Me.txCampo_028.TabStop = False
    '
    'cmdPlist_014
    '
    Me.cmdPlist_014.BackColor = System.Drawing.SystemColors.Control
    Me.cmdPlist_014.DisabledPicture = CType(resources.GetObject("cmdPlist_014.DisabledPicture"), System.Drawing.Image)
    Me.cmdPlist_014.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cmdPlist_014.ForeColor = System.Drawing.SystemColors.ControlText
    Me.cmdPlist_014.Location = New System.Drawing.Point(127, 15)
    Me.cmdPlist_014.Name = "cmdPlist_014"
    Me.cmdPlist_014.Picture = CType(resources.GetObject("cmdPlist_014.Picture"), System.Drawing.Image)
    Me.cmdPlist_014.Size = New System.Drawing.Size(24, 22)
    Me.cmdPlist_014.TabIndex = 191
    Me.cmdPlist_014.TabStop = False
    Me.cmdPlist_014.Text = "..."
    Me.cmdPlist_014.UseVisualStyleBackColor = False
    '
    'txCampo_033
    '
    Me.txCampo_033.Enabled = False
    Me.txCampo_033.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txCampo_033.ImeMode = System.Windows.Forms.ImeMode.Disable
    Me.txCampo_033.Location = New System.Drawing.Point(288, 64)
    Me.txCampo_033.MaxLength = 12
    Me.txCampo_033.Name = "txCampo_033"
    Me.txCampo_033.Size = New System.Drawing.Size(113, 20)
    Me.txCampo_033.TabIndex = 190
    Me.txCampo_033.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    '
    'Label18
    '
    Me.Label18.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
    Me.Label18.AutoSize = True
    Me.Label18.BackColor = System.Drawing.SystemColors.Control
    Me.Label18.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
    Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label18.ForeColor = System.Drawing.SystemColors.WindowText
    Me.Label18.Location = New System.Drawing.Point(6, 19)
    Me.Label18.Name = "Label18"
    Me.Label18.Size = New System.Drawing.Size(35, 13)
    Me.Label18.TabIndex = 201
    Me.Label18.Text = "Cargo"
    '
    'lblCargo
    '
    Me.lblCargo.AutoSize = True
    Me.lblCargo.BackColor = System.Drawing.SystemColors.Control
    Me.lblCargo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblCargo.ForeColor = System.Drawing.Color.Blue
    Me.lblCargo.Location = New System.Drawing.Point(157, 20)
    Me.lblCargo.Name = "lblCargo"
    Me.lblCargo.Size = New System.Drawing.Size(35, 13)
    Me.lblCargo.TabIndex = 200
    Me.lblCargo.Text = "Cargo"
    '
    'lblNivel
    '
    Me.lblNivel.BackColor = System.Drawing.SystemColors.Control
    Me.lblNivel.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
    Me.lblNivel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblNivel.ForeColor = System.Drawing.Color.Blue
    Me.lblNivel.Location = New System.Drawing.Point(184, 64)
    Me.lblNivel.Name = "lblNivel"
    Me.lblNivel.Size = New System.Drawing.Size(37, 17)
    Me.lblNivel.TabIndex = 199
    Me.lblNivel.Text = "Nivel"
    Me.lblNivel.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'Label55
    '
    Me.Label55.AutoSize = True
    Me.Label55.BackColor = System.Drawing.SystemColors.Control
    Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label55.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label55.Location = New System.Drawing.Point(144, 64)
    Me.Label55.Name = "Label55"
    Me.Label55.Size = New System.Drawing.Size(33, 13)
    Me.Label55.TabIndex = 198
    Me.Label55.Text = "Nível"
    '
    'lblClasse
    '
    Me.lblClasse.BackColor = System.Drawing.SystemColors.Control
    Me.lblClasse.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
    Me.lblClasse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblClasse.ForeColor = System.Drawing.Color.Blue
    Me.lblClasse.Location = New System.Drawing.Point(44, 64)
    Me.lblClasse.Name = "lblClasse"
    Me.lblClasse.Size = New System.Drawing.Size(79, 17)
    Me.lblClasse.TabIndex = 197
    Me.lblClasse.Text = "Classe"
    '
    'Label56
    '
    Me.Label56.AutoSize = True
    Me.Label56.BackColor = System.Drawing.SystemColors.Control
    Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label56.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label56.Location = New System.Drawing.Point(3, 66)
    Me.Label56.Name = "Label56"
    Me.Label56.Size = New System.Drawing.Size(38, 13)
    Me.Label56.TabIndex = 196
    Me.Label56.Text = "Classe"
    '
    'Label57
    '
    Me.Label57.AutoSize = True
    Me.Label57.BackColor = System.Drawing.SystemColors.Control
    Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label57.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label57.Location = New System.Drawing.Point(5, 42)
    Me.Label57.Name = "Label57"
    Me.Label57.Size = New System.Drawing.Size(36, 13)
    Me.Label57.TabIndex = 195
    Me.Label57.Text = "Grupo"
    '
    'lblGrupo
    '
    Me.lblGrupo.BackColor = System.Drawing.SystemColors.Control
    Me.lblGrupo.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
    Me.lblGrupo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblGrupo.ForeColor = System.Drawing.Color.Blue
    Me.lblGrupo.Location = New System.Drawing.Point(44, 40)
    Me.lblGrupo.Name = "lblGrupo"
    Me.lblGrupo.Size = New System.Drawing.Size(477, 17)
    Me.lblGrupo.TabIndex = 194
    Me.lblGrupo.Text = "Grupo"
    '
    'Label17
    '
    Me.Label17.AutoSize = True
    Me.Label17.BackColor = System.Drawing.SystemColors.Control
    Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label17.Location = New System.Drawing.Point(252, 64)
    Me.Label17.Name = "Label17"
    Me.Label17.Size = New System.Drawing.Size(39, 13)
    Me.Label17.TabIndex = 193
    Me.Label17.Text = "Salário"
    '
    'frTabSalarial
    '
    Me.frTabSalarial.BackColor = System.Drawing.SystemColors.Control
    Me.frTabSalarial.Controls.Add(Me.frNiveis)
    Me.frTabSalarial.Controls.Add(Me.lblTabSalVig)
    Me.frTabSalarial.Controls.Add(Me.lblTabSal)
    Me.frTabSalarial.Controls.Add(Me.lblTabSalNome)
    Me.frTabSalarial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.frTabSalarial.ForeColor = System.Drawing.SystemColors.ControlText
    Me.frTabSalarial.Location = New System.Drawing.Point(12, 104)
    Me.frTabSalarial.Name = "frTabSalarial"
    Me.frTabSalarial.Size = New System.Drawing.Size(533, 73)
    Me.frTabSalarial.TabIndex = 202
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
    Me.frNiveis.Location = New System.Drawing.Point(404, 8)
    Me.frNiveis.Name = "frNiveis"
    Me.frNiveis.Size = New System.Drawing.Size(121, 57)
    Me.frNiveis.TabIndex = 203
    Me.frNiveis.TabStop = False
    '
    'cbNiveis
    '
    Me.cbNiveis.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cbNiveis.Enabled = False
    Me.cbNiveis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cbNiveis.Location = New System.Drawing.Point(8, 28)
    Me.cbNiveis.Name = "cbNiveis"
    Me.cbNiveis.Size = New System.Drawing.Size(105, 21)
    Me.cbNiveis.Style = VBLibrary.VBRUN.ComboBoxConstants.vbComboDropDownList
    Me.cbNiveis.TabIndex = 204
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
    Me.Label45.TabIndex = 205
    Me.Label45.Text = "Níveis"
    '
    'lblTabSalVig
    '
    Me.lblTabSalVig.BackColor = System.Drawing.SystemColors.Control
    Me.lblTabSalVig.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
    Me.lblTabSalVig.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblTabSalVig.ForeColor = System.Drawing.Color.Blue
    Me.lblTabSalVig.Location = New System.Drawing.Point(12, 44)
    Me.lblTabSalVig.Name = "lblTabSalVig"
    Me.lblTabSalVig.Size = New System.Drawing.Size(365, 17)
    Me.lblTabSalVig.TabIndex = 208
    Me.lblTabSalVig.Text = "Vigencia Tab Sal"
    '
    'lblTabSal
    '
    Me.lblTabSal.BackColor = System.Drawing.SystemColors.Control
    Me.lblTabSal.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
    Me.lblTabSal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblTabSal.ForeColor = System.Drawing.Color.Blue
    Me.lblTabSal.Location = New System.Drawing.Point(12, 20)
    Me.lblTabSal.Name = "lblTabSal"
    Me.lblTabSal.Size = New System.Drawing.Size(85, 19)
    Me.lblTabSal.TabIndex = 207
    '
    'lblTabSalNome
    '
    Me.lblTabSalNome.BackColor = System.Drawing.SystemColors.Control
    Me.lblTabSalNome.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblTabSalNome.ForeColor = System.Drawing.Color.Blue
    Me.lblTabSalNome.Location = New System.Drawing.Point(100, 23)
    Me.lblTabSalNome.Name = "lblTabSalNome"
    Me.lblTabSalNome.Size = New System.Drawing.Size(280, 13)
    Me.lblTabSalNome.TabIndex = 206
    Me.lblTabSalNome.Text = "TabSal"
    '
    'SSTab1_TabPage5
    '
    Me.SSTab1_TabPage5.BackColor = System.Drawing.SystemColors.Control
    Me.SSTab1_TabPage5.Controls.Add(Me.grCot)
    Me.SSTab1_TabPage5.Controls.Add(Me.cmdCancel)
    Me.SSTab1_TabPage5.Controls.Add(Me.cmdInclui)
    Me.SSTab1_TabPage5.Controls.Add(Me.cmdExclui)
    Me.SSTab1_TabPage5.Controls.Add(Me.Label2)
    Me.SSTab1_TabPage5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.SSTab1_TabPage5.Location = New System.Drawing.Point(4, 24)
    Me.SSTab1_TabPage5.Name = "SSTab1_TabPage5"
    Me.SSTab1_TabPage5.Size = New System.Drawing.Size(577, 249)
    Me.SSTab1_TabPage5.TabIndex = 5
    Me.SSTab1_TabPage5.Text = "Gratificação"
    '
    'grCot
    '
    Me.grCot.AllowBigSelection = False
    Me.grCot.AllowUserResizing = VBLibrary.MSFlexGridLib.AllowUserResizeSettings.flexResizeColumns
    Me.grCot.Appearance = VBLibrary.MSFlexGridLib.AppearanceSettings.flexFlat
    Me.grCot.BackColorBkg = System.Drawing.Color.Empty
    Me.grCot.BackColorFixed = System.Drawing.Color.Empty
    Me.grCot.BackColorSel = System.Drawing.Color.Empty
    Me.grCot.BorderStyle = VBLibrary.MSFlexGridLib.BorderStyleSettings.flexBorderNone
    Me.grCot.FixedCols = 0
    Me.grCot.FocusRect = VBLibrary.MSFlexGridLib.FocusRectSettings.flexFocusNone
    Me.grCot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.grCot.ForeColorFixed = System.Drawing.Color.Empty
    Me.grCot.ForeColorSel = System.Drawing.Color.Empty
    Me.grCot.FormatString = Nothing
    Me.grCot.GridColor = System.Drawing.Color.Empty
    Me.grCot.GridColorFixed = System.Drawing.Color.Empty
    Me.grCot.GridLines = VBLibrary.MSFlexGridLib.GridLineSettings.flexGridNone
    Me.grCot.GridLinesFixed = VBLibrary.MSFlexGridLib.GridLineSettings.flexGridNone
    Me.grCot.GridLineWidth = CType(0, Short)
    Me.grCot.HighLight = VBLibrary.MSFlexGridLib.HighLightSettings.flexHighlightNever
    Me.grCot.Location = New System.Drawing.Point(28, 20)
    Me.grCot.Name = "grCot"
    Me.grCot.Redraw = False
    Me.grCot.SelectionMode = VBLibrary.MSFlexGridLib.SelectionModeSettings.flexSelectionByRow
    Me.grCot.Size = New System.Drawing.Size(377, 129)
    Me.grCot.TabIndex = 178
    '
    'cmdCancel
    '
    Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
    Me.cmdCancel.Enabled = False
    Me.cmdCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
    Me.cmdCancel.Location = New System.Drawing.Point(320, 192)
    Me.cmdCancel.Name = "cmdCancel"
    Me.cmdCancel.Size = New System.Drawing.Size(73, 22)
    Me.cmdCancel.TabIndex = 134
    Me.cmdCancel.Text = "&Cancela"
    Me.cmdCancel.UseVisualStyleBackColor = False
    '
    'cmdInclui
    '
    Me.cmdInclui.BackColor = System.Drawing.SystemColors.Control
    Me.cmdInclui.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cmdInclui.ForeColor = System.Drawing.SystemColors.ControlText
    Me.cmdInclui.Location = New System.Drawing.Point(168, 192)
    Me.cmdInclui.Name = "cmdInclui"
    Me.cmdInclui.Size = New System.Drawing.Size(73, 22)
    Me.cmdInclui.TabIndex = 132
    Me.cmdInclui.Text = "&Inclui"
    Me.cmdInclui.UseVisualStyleBackColor = False
    '
    'cmdExclui
    '
    Me.cmdExclui.BackColor = System.Drawing.SystemColors.Control
    Me.cmdExclui.Enabled = False
    Me.cmdExclui.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cmdExclui.ForeColor = System.Drawing.SystemColors.ControlText
    Me.cmdExclui.Location = New System.Drawing.Point(244, 192)
    Me.cmdExclui.Name = "cmdExclui"
    Me.cmdExclui.Size = New System.Drawing.Size(73, 22)
    Me.cmdExclui.TabIndex = 131
    Me.cmdExclui.TabStop = False
    Me.cmdExclui.Text = "&Exclui"
    Me.cmdExclui.UseVisualStyleBackColor = False
    '
    'Label2
    '
    Me.Label2.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
    Me.Label2.BackColor = System.Drawing.SystemColors.Window
    Me.Label2.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
    Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label2.ForeColor = System.Drawing.Color.Blue
    Me.Label2.Location = New System.Drawing.Point(24, 156)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(382, 26)
    Me.Label2.TabIndex = 133
    Me.Label2.Text = "Mais de uma Gratificação vinculada a mesma Rubrica terão seus valores somados dur" & _
        "ante o cálculo da folha"
    '
    'SSTab1_TabPage6
    '
    Me.SSTab1_TabPage6.BackColor = System.Drawing.SystemColors.Control
    Me.SSTab1_TabPage6.Controls.Add(Me.lblVinculo)
    Me.SSTab1_TabPage6.Controls.Add(Me.lblTpSalRAIS)
    Me.SSTab1_TabPage6.Controls.Add(Me.lblTpAdmRAIS)
    Me.SSTab1_TabPage6.Controls.Add(Me.Label28)
    Me.SSTab1_TabPage6.Controls.Add(Me.Label29)
    Me.SSTab1_TabPage6.Controls.Add(Me.Label30)
    Me.SSTab1_TabPage6.Controls.Add(Me.Label53)
    Me.SSTab1_TabPage6.Controls.Add(Me.lblRacaCor)
    Me.SSTab1_TabPage6.Controls.Add(Me.cmdPlist_018)
    Me.SSTab1_TabPage6.Controls.Add(Me.cmdPlist_017)
    Me.SSTab1_TabPage6.Controls.Add(Me.cmdPlist_016)
    Me.SSTab1_TabPage6.Controls.Add(Me.Frame6)
    Me.SSTab1_TabPage6.Controls.Add(Me.chkOpc_002)
    Me.SSTab1_TabPage6.Controls.Add(Me.txCampo_037)
    Me.SSTab1_TabPage6.Controls.Add(Me.txCampo_035)
    Me.SSTab1_TabPage6.Controls.Add(Me.txCampo_036)
    Me.SSTab1_TabPage6.Controls.Add(Me.txCampo_038)
    Me.SSTab1_TabPage6.Controls.Add(Me.cmdPlist_008)
    Me.SSTab1_TabPage6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.SSTab1_TabPage6.Location = New System.Drawing.Point(4, 24)
    Me.SSTab1_TabPage6.Name = "SSTab1_TabPage6"
    Me.SSTab1_TabPage6.Size = New System.Drawing.Size(577, 249)
    Me.SSTab1_TabPage6.TabIndex = 6
    Me.SSTab1_TabPage6.Text = "RAIS"
    '
    'lblVinculo
    '
    Me.lblVinculo.AutoSize = True
    Me.lblVinculo.BackColor = System.Drawing.SystemColors.Control
    Me.lblVinculo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblVinculo.ForeColor = System.Drawing.Color.Blue
    Me.lblVinculo.Location = New System.Drawing.Point(192, 160)
    Me.lblVinculo.Name = "lblVinculo"
    Me.lblVinculo.Size = New System.Drawing.Size(0, 13)
    Me.lblVinculo.TabIndex = 123
    '
    'lblTpSalRAIS
    '
    Me.lblTpSalRAIS.AutoSize = True
    Me.lblTpSalRAIS.BackColor = System.Drawing.SystemColors.Control
    Me.lblTpSalRAIS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblTpSalRAIS.ForeColor = System.Drawing.Color.Blue
    Me.lblTpSalRAIS.Location = New System.Drawing.Point(192, 132)
    Me.lblTpSalRAIS.Name = "lblTpSalRAIS"
    Me.lblTpSalRAIS.Size = New System.Drawing.Size(0, 13)
    Me.lblTpSalRAIS.TabIndex = 124
    '
    'lblTpAdmRAIS
    '
    Me.lblTpAdmRAIS.AutoSize = True
    Me.lblTpAdmRAIS.BackColor = System.Drawing.SystemColors.Control
    Me.lblTpAdmRAIS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblTpAdmRAIS.ForeColor = System.Drawing.Color.Blue
    Me.lblTpAdmRAIS.Location = New System.Drawing.Point(192, 104)
    Me.lblTpAdmRAIS.Name = "lblTpAdmRAIS"
    Me.lblTpAdmRAIS.Size = New System.Drawing.Size(0, 13)
    Me.lblTpAdmRAIS.TabIndex = 125
    '
    'Label28
    '
    Me.Label28.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
    Me.Label28.AutoSize = True
    Me.Label28.BackColor = System.Drawing.SystemColors.Window
    Me.Label28.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
    Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label28.ForeColor = System.Drawing.SystemColors.WindowText
    Me.Label28.Location = New System.Drawing.Point(69, 163)
    Me.Label28.Name = "Label28"
    Me.Label28.Size = New System.Drawing.Size(44, 13)
    Me.Label28.TabIndex = 126
    Me.Label28.Text = "Vínculo"
    '
    'Label29
    '
    Me.Label29.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
    Me.Label29.AutoSize = True
    Me.Label29.BackColor = System.Drawing.SystemColors.Window
    Me.Label29.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
    Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label29.ForeColor = System.Drawing.SystemColors.WindowText
    Me.Label29.Location = New System.Drawing.Point(22, 107)
    Me.Label29.Name = "Label29"
    Me.Label29.Size = New System.Drawing.Size(91, 13)
    Me.Label29.TabIndex = 127
    Me.Label29.Text = "Tipo de Admissão"
    '
    'Label30
    '
    Me.Label30.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
    Me.Label30.AutoSize = True
    Me.Label30.BackColor = System.Drawing.SystemColors.Window
    Me.Label30.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
    Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label30.ForeColor = System.Drawing.SystemColors.WindowText
    Me.Label30.Location = New System.Drawing.Point(35, 135)
    Me.Label30.Name = "Label30"
    Me.Label30.Size = New System.Drawing.Size(78, 13)
    Me.Label30.TabIndex = 128
    Me.Label30.Text = "Tipo de Salário"
    '
    'Label53
    '
    Me.Label53.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
    Me.Label53.AutoSize = True
    Me.Label53.BackColor = System.Drawing.SystemColors.Window
    Me.Label53.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
    Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label53.ForeColor = System.Drawing.SystemColors.WindowText
    Me.Label53.Location = New System.Drawing.Point(59, 191)
    Me.Label53.Name = "Label53"
    Me.Label53.Size = New System.Drawing.Size(54, 13)
    Me.Label53.TabIndex = 129
    Me.Label53.Text = "Raça/Cor"
    '
    'lblRacaCor
    '
    Me.lblRacaCor.AutoSize = True
    Me.lblRacaCor.BackColor = System.Drawing.SystemColors.Control
    Me.lblRacaCor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblRacaCor.ForeColor = System.Drawing.Color.Blue
    Me.lblRacaCor.Location = New System.Drawing.Point(192, 192)
    Me.lblRacaCor.Name = "lblRacaCor"
    Me.lblRacaCor.Size = New System.Drawing.Size(0, 13)
    Me.lblRacaCor.TabIndex = 130
    '
    'cmdPlist_018
    '
    Me.cmdPlist_018.BackColor = System.Drawing.SystemColors.Control
    Me.cmdPlist_018.DisabledPicture = CType(resources.GetObject("cmdPlist_018.DisabledPicture"), System.Drawing.Image)
    Me.cmdPlist_018.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cmdPlist_018.ForeColor = System.Drawing.SystemColors.ControlText
    Me.cmdPlist_018.Location = New System.Drawing.Point(168, 159)
    Me.cmdPlist_018.Name = "cmdPlist_018"
    Me.cmdPlist_018.Picture = CType(resources.GetObject("cmdPlist_018.Picture"), System.Drawing.Image)
    Me.cmdPlist_018.Size = New System.Drawing.Size(24, 22)
    Me.cmdPlist_018.TabIndex = 67
    Me.cmdPlist_018.TabStop = False
    Me.cmdPlist_018.Text = "..."
    Me.cmdPlist_018.UseVisualStyleBackColor = False
    '
    'cmdPlist_017
    '
    Me.cmdPlist_017.BackColor = System.Drawing.SystemColors.Control
    Me.cmdPlist_017.DisabledPicture = CType(resources.GetObject("cmdPlist_017.DisabledPicture"), System.Drawing.Image)
    Me.cmdPlist_017.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cmdPlist_017.ForeColor = System.Drawing.SystemColors.ControlText
    Me.cmdPlist_017.Location = New System.Drawing.Point(168, 131)
    Me.cmdPlist_017.Name = "cmdPlist_017"
    Me.cmdPlist_017.Picture = CType(resources.GetObject("cmdPlist_017.Picture"), System.Drawing.Image)
    Me.cmdPlist_017.Size = New System.Drawing.Size(24, 22)
    Me.cmdPlist_017.TabIndex = 65
    Me.cmdPlist_017.TabStop = False
    Me.cmdPlist_017.Text = "..."
    Me.cmdPlist_017.UseVisualStyleBackColor = False
    '
    'cmdPlist_016
    '
    Me.cmdPlist_016.BackColor = System.Drawing.SystemColors.Control
    Me.cmdPlist_016.DisabledPicture = CType(resources.GetObject("cmdPlist_016.DisabledPicture"), System.Drawing.Image)
    Me.cmdPlist_016.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cmdPlist_016.ForeColor = System.Drawing.SystemColors.ControlText
    Me.cmdPlist_016.Location = New System.Drawing.Point(168, 103)
    Me.cmdPlist_016.Name = "cmdPlist_016"
    Me.cmdPlist_016.Picture = CType(resources.GetObject("cmdPlist_016.Picture"), System.Drawing.Image)
    Me.cmdPlist_016.Size = New System.Drawing.Size(24, 22)
    Me.cmdPlist_016.TabIndex = 63
    Me.cmdPlist_016.TabStop = False
    Me.cmdPlist_016.Text = "..."
    Me.cmdPlist_016.UseVisualStyleBackColor = False
    '
    'Frame6
    '
    Me.Frame6.BackColor = System.Drawing.SystemColors.Control
    Me.Frame6.Controls.Add(Me.opOpc_004)
    Me.Frame6.Controls.Add(Me.opOpc_005)
    Me.Frame6.Controls.Add(Me.opOpc_006)
    Me.Frame6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Frame6.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Frame6.Location = New System.Drawing.Point(20, 40)
    Me.Frame6.Name = "Frame6"
    Me.Frame6.Size = New System.Drawing.Size(309, 49)
    Me.Frame6.TabIndex = 122
    Me.Frame6.TabStop = False
    Me.Frame6.Text = "Comissionado"
    '
    'opOpc_004
    '
    Me.opOpc_004.BackColor = System.Drawing.SystemColors.Control
    Me.opOpc_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.opOpc_004.ForeColor = System.Drawing.SystemColors.ControlText
    Me.opOpc_004.Location = New System.Drawing.Point(12, 24)
    Me.opOpc_004.Name = "opOpc_004"
    Me.opOpc_004.Size = New System.Drawing.Size(58, 17)
    Me.opOpc_004.TabIndex = 59
    Me.opOpc_004.TabStop = True
    Me.opOpc_004.Text = "Puro"
    Me.opOpc_004.UseVisualStyleBackColor = False
    '
    'opOpc_005
    '
    Me.opOpc_005.BackColor = System.Drawing.SystemColors.Control
    Me.opOpc_005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.opOpc_005.ForeColor = System.Drawing.SystemColors.ControlText
    Me.opOpc_005.Location = New System.Drawing.Point(76, 24)
    Me.opOpc_005.Name = "opOpc_005"
    Me.opOpc_005.Size = New System.Drawing.Size(62, 17)
    Me.opOpc_005.TabIndex = 60
    Me.opOpc_005.TabStop = True
    Me.opOpc_005.Text = "Misto"
    Me.opOpc_005.UseVisualStyleBackColor = False
    '
    'opOpc_006
    '
    Me.opOpc_006.BackColor = System.Drawing.SystemColors.Control
    Me.opOpc_006.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.opOpc_006.ForeColor = System.Drawing.SystemColors.ControlText
    Me.opOpc_006.Location = New System.Drawing.Point(148, 24)
    Me.opOpc_006.Name = "opOpc_006"
    Me.opOpc_006.Size = New System.Drawing.Size(130, 17)
    Me.opOpc_006.TabIndex = 61
    Me.opOpc_006.TabStop = True
    Me.opOpc_006.Text = "Não é comissionado"
    Me.opOpc_006.UseVisualStyleBackColor = False
    '
    'chkOpc_002
    '
    Me.chkOpc_002.BackColor = System.Drawing.SystemColors.Control
    Me.chkOpc_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.chkOpc_002.ForeColor = System.Drawing.SystemColors.ControlText
    Me.chkOpc_002.Location = New System.Drawing.Point(24, 16)
    Me.chkOpc_002.Name = "chkOpc_002"
    Me.chkOpc_002.Size = New System.Drawing.Size(129, 17)
    Me.chkOpc_002.TabIndex = 58
    Me.chkOpc_002.Text = "Participa da RAIS"
    Me.chkOpc_002.UseVisualStyleBackColor = False
    '
    'txCampo_037
    '
    Me.txCampo_037.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txCampo_037.Location = New System.Drawing.Point(116, 160)
    Me.txCampo_037.Name = "txCampo_037"
    Me.txCampo_037.Size = New System.Drawing.Size(49, 20)
    Me.txCampo_037.TabIndex = 66
    Me.txCampo_037.Tag = "VINCRAIS"
    '
    'txCampo_035
    '
    Me.txCampo_035.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txCampo_035.Location = New System.Drawing.Point(116, 104)
    Me.txCampo_035.Name = "txCampo_035"
    Me.txCampo_035.Size = New System.Drawing.Size(49, 20)
    Me.txCampo_035.TabIndex = 62
    Me.txCampo_035.Tag = "TPADRAIS"
    '
    'txCampo_036
    '
    Me.txCampo_036.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txCampo_036.Location = New System.Drawing.Point(116, 132)
    Me.txCampo_036.Name = "txCampo_036"
    Me.txCampo_036.Size = New System.Drawing.Size(49, 20)
    Me.txCampo_036.TabIndex = 64
    Me.txCampo_036.Tag = "TPSLRAIS"
    '
    'txCampo_038
    '
    Me.txCampo_038.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txCampo_038.Location = New System.Drawing.Point(116, 188)
    Me.txCampo_038.Name = "txCampo_038"
    Me.txCampo_038.Size = New System.Drawing.Size(49, 20)
    Me.txCampo_038.TabIndex = 68
    Me.txCampo_038.Tag = "RACACOR"
    '
    'cmdPlist_008
    '
    Me.cmdPlist_008.BackColor = System.Drawing.SystemColors.Control
    Me.cmdPlist_008.DisabledPicture = CType(resources.GetObject("cmdPlist_008.DisabledPicture"), System.Drawing.Image)
    Me.cmdPlist_008.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cmdPlist_008.ForeColor = System.Drawing.SystemColors.ControlText
    Me.cmdPlist_008.Location = New System.Drawing.Point(168, 187)
    Me.cmdPlist_008.Name = "cmdPlist_008"
    Me.cmdPlist_008.Picture = CType(resources.GetObject("cmdPlist_008.Picture"), System.Drawing.Image)
    Me.cmdPlist_008.Size = New System.Drawing.Size(24, 22)
    Me.cmdPlist_008.TabIndex = 69
    Me.cmdPlist_008.TabStop = False
    Me.cmdPlist_008.Text = "..."
    Me.cmdPlist_008.UseVisualStyleBackColor = False
    '
    'SSTab1_TabPage7
    '
    Me.SSTab1_TabPage7.BackColor = System.Drawing.SystemColors.Control
    Me.SSTab1_TabPage7.Controls.Add(Me.lblTpAdmCAGED)
    Me.SSTab1_TabPage7.Controls.Add(Me.lblBancoFGTS)
    Me.SSTab1_TabPage7.Controls.Add(Me.lblTpAdmFGTS)
    Me.SSTab1_TabPage7.Controls.Add(Me.Label34)
    Me.SSTab1_TabPage7.Controls.Add(Me.Label35)
    Me.SSTab1_TabPage7.Controls.Add(Me.Label43)
    Me.SSTab1_TabPage7.Controls.Add(Me.cmdPlist_021)
    Me.SSTab1_TabPage7.Controls.Add(Me.cmdPlist_020)
    Me.SSTab1_TabPage7.Controls.Add(Me.cmdPlist_019)
    Me.SSTab1_TabPage7.Controls.Add(Me.txCampo_039)
    Me.SSTab1_TabPage7.Controls.Add(Me.txCampo_040)
    Me.SSTab1_TabPage7.Controls.Add(Me.txCampo_041)
    Me.SSTab1_TabPage7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.SSTab1_TabPage7.Location = New System.Drawing.Point(4, 24)
    Me.SSTab1_TabPage7.Name = "SSTab1_TabPage7"
    Me.SSTab1_TabPage7.Size = New System.Drawing.Size(577, 249)
    Me.SSTab1_TabPage7.TabIndex = 7
    Me.SSTab1_TabPage7.Text = "FGTS"
    '
    'lblTpAdmCAGED
    '
    Me.lblTpAdmCAGED.AutoSize = True
    Me.lblTpAdmCAGED.BackColor = System.Drawing.SystemColors.Control
    Me.lblTpAdmCAGED.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblTpAdmCAGED.ForeColor = System.Drawing.Color.Blue
    Me.lblTpAdmCAGED.Location = New System.Drawing.Point(240, 132)
    Me.lblTpAdmCAGED.Name = "lblTpAdmCAGED"
    Me.lblTpAdmCAGED.Size = New System.Drawing.Size(0, 13)
    Me.lblTpAdmCAGED.TabIndex = 116
    '
    'lblBancoFGTS
    '
    Me.lblBancoFGTS.AutoSize = True
    Me.lblBancoFGTS.BackColor = System.Drawing.SystemColors.Control
    Me.lblBancoFGTS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblBancoFGTS.ForeColor = System.Drawing.Color.Blue
    Me.lblBancoFGTS.Location = New System.Drawing.Point(204, 60)
    Me.lblBancoFGTS.Name = "lblBancoFGTS"
    Me.lblBancoFGTS.Size = New System.Drawing.Size(0, 13)
    Me.lblBancoFGTS.TabIndex = 117
    '
    'lblTpAdmFGTS
    '
    Me.lblTpAdmFGTS.AutoSize = True
  End Sub

End Class
