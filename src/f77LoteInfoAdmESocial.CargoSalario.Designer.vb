Partial Class f77LoteInfoAdmESocial
    Inherits VBLibrary.VB6Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f77LoteInfoAdmESocial))
        '
        'Label23
        '
        Me.Label23.Size = New System.Drawing.Size(59, 13)
        Me.Label23.TabIndex = 99
        Me.Label23.Text = "Ocorrência"
        '
        'Label22
        '
        Me.Label22.Appearance = VBLibrary.VB6AppearanceConstants.ccFlat
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.SystemColors.Window
        Me.Label22.BackStyle = VBLibrary.VB6BackStyleConstants.cc3DBackStyleTransparent
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label22.Location = New System.Drawing.Point(4, 43)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(77, 13)
        Me.Label22.TabIndex = 98
        Me.Label22.Text = "Classe Contrib."
        '
        'Label1
        '
        Me.Label1.Appearance = VBLibrary.VB6AppearanceConstants.ccFlat
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Window
        Me.Label1.BackStyle = VBLibrary.VB6BackStyleConstants.cc3DBackStyleTransparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label1.Location = New System.Drawing.Point(15, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 13)
        Me.Label1.TabIndex = 97
        Me.Label1.Text = "Categ. Trab."
        '
        'txCampo_031
        '
        Me.txCampo_031.Enabled = False
        Me.txCampo_031.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_031.Location = New System.Drawing.Point(104, 224)
        Me.txCampo_031.MaxLength = 8
        Me.txCampo_031.Name = "txCampo_031"
        Me.txCampo_031.Size = New System.Drawing.Size(49, 20)
        Me.txCampo_031.TabIndex = 223
        Me.txCampo_031.Tag = "SUBCONTR"
        Me.txCampo_031.Visible = False
        '
        'cmdPlist_036
        '
        Me.cmdPlist_036.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_036.DisabledPicture = CType(resources.GetObject("cmdPlist_036.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_036.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_036.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_036.Location = New System.Drawing.Point(156, 223)
        Me.cmdPlist_036.Name = "cmdPlist_036"
        Me.cmdPlist_036.Picture = CType(resources.GetObject("cmdPlist_036.Picture"), System.Drawing.Image)
        Me.cmdPlist_036.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_036.TabIndex = 224
        Me.cmdPlist_036.Text = "..."
        Me.cmdPlist_036.UseVisualStyleBackColor = False
        Me.cmdPlist_036.Visible = False
        '
        'lblBanco
        '
        Me.lblBanco.BackColor = System.Drawing.SystemColors.Control
        Me.lblBanco.BackStyle = VBLibrary.VB6BackStyleConstants.cc3DBackStyleTransparent
        Me.lblBanco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBanco.ForeColor = System.Drawing.Color.Blue
        Me.lblBanco.Location = New System.Drawing.Point(196, 200)
        Me.lblBanco.Name = "lblBanco"
        Me.lblBanco.Size = New System.Drawing.Size(256, 13)
        Me.lblBanco.TabIndex = 115
        '
        'lblTpSal
        '
        Me.lblTpSal.BackColor = System.Drawing.SystemColors.Control
        Me.lblTpSal.BackStyle = VBLibrary.VB6BackStyleConstants.cc3DBackStyleTransparent
        Me.lblTpSal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTpSal.ForeColor = System.Drawing.Color.Blue
        Me.lblTpSal.Location = New System.Drawing.Point(184, 87)
        Me.lblTpSal.Name = "lblTpSal"
        Me.lblTpSal.Size = New System.Drawing.Size(200, 13)
        Me.lblTpSal.TabIndex = 111
        '
        'SSTab1_TabPage3
        '
        Me.SSTab1_TabPage3.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage3.Controls.Add(Me.txCampo_027)
        Me.SSTab1_TabPage3.Controls.Add(Me.txCampo_042)
        Me.SSTab1_TabPage3.Controls.Add(Me.cmdPlist_009)
        Me.SSTab1_TabPage3.Controls.Add(Me.txCampo_029)
        Me.SSTab1_TabPage3.Controls.Add(Me.frEmprGer)
        Me.SSTab1_TabPage3.Controls.Add(Me.CRMATR1)
        Me.SSTab1_TabPage3.Controls.Add(Me.Label49)
        Me.SSTab1_TabPage3.Controls.Add(Me.Label51)
        Me.SSTab1_TabPage3.Controls.Add(Me.lblTpBenef)
        Me.SSTab1_TabPage3.Controls.Add(Me.Label46)
        Me.SSTab1_TabPage3.Controls.Add(Me.Label54)
        Me.SSTab1_TabPage3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage3.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage3.Name = "SSTab1_TabPage3"
        Me.SSTab1_TabPage3.Size = New System.Drawing.Size(661, 263)
        Me.SSTab1_TabPage3.TabIndex = 3
        Me.SSTab1_TabPage3.Text = "Empregado"
        '
        'txCampo_027
        '
        Me.txCampo_027.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_027.Location = New System.Drawing.Point(208, 92)
        Me.txCampo_027.MaxLength = 3
        Me.txCampo_027.Multiline = True
        Me.txCampo_027.Name = "txCampo_027"
        Me.txCampo_027.Size = New System.Drawing.Size(37, 19)
        Me.txCampo_027.TabIndex = 56
        Me.txCampo_027.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txCampo_042
        '
        Me.txCampo_042.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_042.Location = New System.Drawing.Point(476, 92)
        Me.txCampo_042.MaxLength = 5
        Me.txCampo_042.Multiline = True
        Me.txCampo_042.Name = "txCampo_042"
        Me.txCampo_042.Size = New System.Drawing.Size(49, 19)
        Me.txCampo_042.TabIndex = 57
        Me.txCampo_042.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmdPlist_009
        '
        Me.cmdPlist_009.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_009.DisabledPicture = CType(resources.GetObject("cmdPlist_009.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_009.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_009.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_009.Location = New System.Drawing.Point(160, 119)
        Me.cmdPlist_009.Name = "cmdPlist_009"
        Me.cmdPlist_009.Picture = CType(resources.GetObject("cmdPlist_009.Picture"), System.Drawing.Image)
        Me.cmdPlist_009.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_009.TabIndex = 59
        Me.cmdPlist_009.TabStop = False
        Me.cmdPlist_009.Text = "..."
        Me.cmdPlist_009.UseVisualStyleBackColor = False
        '
        'txCampo_029
        '
        Me.txCampo_029.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_029.Location = New System.Drawing.Point(116, 120)
        Me.txCampo_029.Name = "txCampo_029"
        Me.txCampo_029.Size = New System.Drawing.Size(41, 20)
        Me.txCampo_029.TabIndex = 58
        Me.txCampo_029.Tag = "TIPBENEF"
        '
        'frEmprGer
        '
        Me.frEmprGer.BackColor = System.Drawing.SystemColors.Control
        Me.frEmprGer.Controls.Add(Me.txCampo_026)
        Me.frEmprGer.Controls.Add(Me.txCampo_025)
        Me.frEmprGer.Controls.Add(Me.cmdPlist_010)
        Me.frEmprGer.Controls.Add(Me.cmdPlist_011)
        Me.frEmprGer.Controls.Add(Me.Label19)
        Me.frEmprGer.Controls.Add(Me.Label16)
        Me.frEmprGer.Controls.Add(Me.lblSind)
        Me.frEmprGer.Controls.Add(Me.lblHorar)
        Me.frEmprGer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frEmprGer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frEmprGer.Location = New System.Drawing.Point(16, 8)
        Me.frEmprGer.Name = "frEmprGer"
        Me.frEmprGer.Size = New System.Drawing.Size(637, 73)
        Me.frEmprGer.TabIndex = 83
        Me.frEmprGer.TabStop = False
        '
        'txCampo_026
        '
        Me.txCampo_026.Enabled = False
        Me.txCampo_026.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_026.Location = New System.Drawing.Point(60, 44)
        Me.txCampo_026.Name = "txCampo_026"
        Me.txCampo_026.Size = New System.Drawing.Size(81, 20)
        Me.txCampo_026.TabIndex = 54
        '
        'txCampo_025
        '
        Me.txCampo_025.Enabled = False
        Me.txCampo_025.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_025.Location = New System.Drawing.Point(60, 20)
        Me.txCampo_025.Name = "txCampo_025"
        Me.txCampo_025.Size = New System.Drawing.Size(41, 20)
        Me.txCampo_025.TabIndex = 52
        '
        'cmdPlist_010
        '
        Me.cmdPlist_010.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_010.DisabledPicture = CType(resources.GetObject("cmdPlist_010.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_010.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_010.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_010.Location = New System.Drawing.Point(104, 19)
        Me.cmdPlist_010.Name = "cmdPlist_010"
        Me.cmdPlist_010.Picture = CType(resources.GetObject("cmdPlist_010.Picture"), System.Drawing.Image)
        Me.cmdPlist_010.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_010.TabIndex = 53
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
        Me.cmdPlist_011.Location = New System.Drawing.Point(144, 43)
        Me.cmdPlist_011.Name = "cmdPlist_011"
        Me.cmdPlist_011.Picture = CType(resources.GetObject("cmdPlist_011.Picture"), System.Drawing.Image)
        Me.cmdPlist_011.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_011.TabIndex = 55
        Me.cmdPlist_011.TabStop = False
        Me.cmdPlist_011.Text = "..."
        Me.cmdPlist_011.UseVisualStyleBackColor = False
        '
        'Label19
        '
        Me.Label19.Appearance = VBLibrary.VB6AppearanceConstants.ccFlat
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.SystemColors.Window
        Me.Label19.BackStyle = VBLibrary.VB6BackStyleConstants.cc3DBackStyleTransparent
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label19.Location = New System.Drawing.Point(16, 47)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(41, 13)
        Me.Label19.TabIndex = 87
        Me.Label19.Text = "Horário"
        '
        'Label16
        '
        Me.Label16.Appearance = VBLibrary.VB6AppearanceConstants.ccFlat
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.SystemColors.Window
        Me.Label16.BackStyle = VBLibrary.VB6BackStyleConstants.cc3DBackStyleTransparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label16.Location = New System.Drawing.Point(6, 23)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(51, 13)
        Me.Label16.TabIndex = 86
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
        Me.lblSind.TabIndex = 85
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
        Me.lblHorar.TabIndex = 84
        '
        'CRMATR1
        '
        Me.CRMATR1.AutoRedraw = True
        Me.CRMATR1.BackColor = System.Drawing.SystemColors.Control
        Me.CRMATR1.BackStyle = VBLibrary.VB6BackStyleConstants.cc3DBackStyleTransparent
        Me.CRMATR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRMATR1.Location = New System.Drawing.Point(12, 168)
        Me.CRMATR1.MaximumSize = New System.Drawing.Size(694, 98)
        Me.CRMATR1.MinimumSize = New System.Drawing.Size(414, 76)
        Me.CRMATR1.Name = "CRMATR1"
        Me.CRMATR1.ScaleMode = VBLibrary.VBRUN.ScaleModeConstants.vbPixels
        Me.CRMATR1.Size = New System.Drawing.Size(583, 76)
        Me.CRMATR1.TabIndex = 180
        '
        'Label49
        '
        Me.Label49.Appearance = VBLibrary.VB6AppearanceConstants.ccFlat
        Me.Label49.AutoSize = True
        Me.Label49.BackColor = System.Drawing.SystemColors.Window
        Me.Label49.BackStyle = VBLibrary.VB6BackStyleConstants.cc3DBackStyleTransparent
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label49.Location = New System.Drawing.Point(11, 95)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(189, 13)
        Me.Label49.TabIndex = 211
        Me.Label49.Text = "Qtde. Dias Consumo Vale Transp. Fixo"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.BackColor = System.Drawing.SystemColors.Control
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label51.Location = New System.Drawing.Point(307, 95)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(163, 13)
        Me.Label51.TabIndex = 210
        Me.Label51.Text = "Número de Pontos p/ Benefícios"
        '
        'lblTpBenef
        '
        Me.lblTpBenef.BackColor = System.Drawing.SystemColors.Control
        Me.lblTpBenef.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTpBenef.ForeColor = System.Drawing.Color.Blue
        Me.lblTpBenef.Location = New System.Drawing.Point(188, 123)
        Me.lblTpBenef.Name = "lblTpBenef"
        Me.lblTpBenef.Size = New System.Drawing.Size(345, 14)
        Me.lblTpBenef.TabIndex = 209
        '
        'Label46
        '
        Me.Label46.Appearance = VBLibrary.VB6AppearanceConstants.ccFlat
        Me.Label46.AutoSize = True
        Me.Label46.BackColor = System.Drawing.SystemColors.Window
        Me.Label46.BackStyle = VBLibrary.VB6BackStyleConstants.cc3DBackStyleTransparent
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label46.Location = New System.Drawing.Point(10, 123)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(101, 13)
        Me.Label46.TabIndex = 208
        Me.Label46.Text = "Tipo de Beneficiário"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.BackColor = System.Drawing.SystemColors.Control
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label54.Location = New System.Drawing.Point(12, 154)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(157, 13)
        Me.Label54.TabIndex = 181
        Me.Label54.Text = "Seleção do Supervisor Imediato"
        '
        'SSTab1_TabPage4
        '
        Me.SSTab1_TabPage4.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage4.Controls.Add(Me.frTabSalarial)
        Me.SSTab1_TabPage4.Controls.Add(Me.frCargo)
        Me.SSTab1_TabPage4.Controls.Add(Me.frHistSal)
        Me.SSTab1_TabPage4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage4.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage4.Name = "SSTab1_TabPage4"
        Me.SSTab1_TabPage4.Size = New System.Drawing.Size(661, 263)
        Me.SSTab1_TabPage4.TabIndex = 4
        Me.SSTab1_TabPage4.Text = "Cargo/Salário"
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
        Me.frTabSalarial.Location = New System.Drawing.Point(16, 104)
        Me.frTabSalarial.Name = "frTabSalarial"
        Me.frTabSalarial.Size = New System.Drawing.Size(637, 73)
        Me.frTabSalarial.TabIndex = 195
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
        Me.frNiveis.Location = New System.Drawing.Point(496, 8)
        Me.frNiveis.Name = "frNiveis"
        Me.frNiveis.Size = New System.Drawing.Size(121, 57)
        Me.frNiveis.TabIndex = 196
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
        Me.cbNiveis.Style = VBLibrary.VBRUN.ComboBoxConstants.vbComboDropdownList
        Me.cbNiveis.TabIndex = 197
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.SystemColors.Control
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label45.Location = New System.Drawing.Point(5, 12)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(38, 13)
        Me.Label45.TabIndex = 198
        Me.Label45.Text = "Níveis"
        '
        'lblTabSalVig
        '
        Me.lblTabSalVig.BackColor = System.Drawing.SystemColors.Control
        Me.lblTabSalVig.BorderStyle = VBLibrary.VB6BorderStyleConstants.cc3DBorderSingle
        Me.lblTabSalVig.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTabSalVig.ForeColor = System.Drawing.Color.Blue
        Me.lblTabSalVig.Location = New System.Drawing.Point(12, 44)
        Me.lblTabSalVig.Name = "lblTabSalVig"
        Me.lblTabSalVig.Size = New System.Drawing.Size(461, 17)
        Me.lblTabSalVig.TabIndex = 201
        Me.lblTabSalVig.Text = "Vigencia Tab Sal"
        '
        'lblTabSal
        '
        Me.lblTabSal.BackColor = System.Drawing.SystemColors.Control
        Me.lblTabSal.BorderStyle = VBLibrary.VB6BorderStyleConstants.cc3DBorderSingle
        Me.lblTabSal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTabSal.ForeColor = System.Drawing.Color.Blue
        Me.lblTabSal.Location = New System.Drawing.Point(12, 20)
        Me.lblTabSal.Name = "lblTabSal"
        Me.lblTabSal.Size = New System.Drawing.Size(85, 19)
        Me.lblTabSal.TabIndex = 200
        '
        'lblTabSalNome
        '
        Me.lblTabSalNome.BackColor = System.Drawing.SystemColors.Control
        Me.lblTabSalNome.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTabSalNome.ForeColor = System.Drawing.Color.Blue
        Me.lblTabSalNome.Location = New System.Drawing.Point(101, 23)
        Me.lblTabSalNome.Name = "lblTabSalNome"
        Me.lblTabSalNome.Size = New System.Drawing.Size(301, 13)
        Me.lblTabSalNome.TabIndex = 199
        Me.lblTabSalNome.Text = "TabSal"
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
        Me.frCargo.Location = New System.Drawing.Point(16, 8)
        Me.frCargo.Name = "frCargo"
        Me.frCargo.Size = New System.Drawing.Size(637, 93)
        Me.frCargo.TabIndex = 182
        Me.frCargo.TabStop = False
        '
        'txCampo_028
        '
        Me.txCampo_028.Enabled = False
        Me.txCampo_028.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_028.Location = New System.Drawing.Point(44, 16)
        Me.txCampo_028.Name = "txCampo_028"
        Me.txCampo_028.Size = New System.Drawing.Size(80, 20)
        Me.txCampo_028.TabIndex = 185
        Me.txCampo_028.TabStop = False
        '
        'cmdPlist_014
        '
        Me.cmdPlist_014.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_014.DisabledPicture = CType(resources.GetObject("cmdPlist_014.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_014.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_014.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_014.Location = New System.Drawing.Point(128, 15)
        Me.cmdPlist_014.Name = "cmdPlist_014"
        Me.cmdPlist_014.Picture = CType(resources.GetObject("cmdPlist_014.Picture"), System.Drawing.Image)
        Me.cmdPlist_014.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_014.TabIndex = 184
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
        Me.txCampo_033.TabIndex = 183
        Me.txCampo_033.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label18
        '
        Me.Label18.Appearance = VBLibrary.VB6AppearanceConstants.ccFlat
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.SystemColors.Control
        Me.Label18.BackStyle = VBLibrary.VB6BackStyleConstants.cc3DBackStyleTransparent
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label18.Location = New System.Drawing.Point(6, 19)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(35, 13)
        Me.Label18.TabIndex = 194
        Me.Label18.Text = "Cargo"
        '
        'lblCargo
        '
        Me.lblCargo.AutoSize = True
        Me.lblCargo.BackColor = System.Drawing.SystemColors.Control
        Me.lblCargo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCargo.ForeColor = System.Drawing.Color.Blue
        Me.lblCargo.Location = New System.Drawing.Point(156, 20)
        Me.lblCargo.Name = "lblCargo"
        Me.lblCargo.Size = New System.Drawing.Size(35, 13)
        Me.lblCargo.TabIndex = 193
        Me.lblCargo.Text = "Cargo"
        '
        'lblNivel
        '
        Me.lblNivel.BackColor = System.Drawing.SystemColors.Control
        Me.lblNivel.BorderStyle = VBLibrary.VB6BorderStyleConstants.cc3DBorderSingle
        Me.lblNivel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNivel.ForeColor = System.Drawing.Color.Blue
        Me.lblNivel.Location = New System.Drawing.Point(184, 64)
        Me.lblNivel.Name = "lblNivel"
        Me.lblNivel.Size = New System.Drawing.Size(37, 17)
        Me.lblNivel.TabIndex = 192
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
        Me.Label55.TabIndex = 191
        Me.Label55.Text = "Nível"
        '
        'lblClasse
        '
        Me.lblClasse.BackColor = System.Drawing.SystemColors.Control
        Me.lblClasse.BorderStyle = VBLibrary.VB6BorderStyleConstants.cc3DBorderSingle
        Me.lblClasse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClasse.ForeColor = System.Drawing.Color.Blue
        Me.lblClasse.Location = New System.Drawing.Point(44, 64)
        Me.lblClasse.Name = "lblClasse"
        Me.lblClasse.Size = New System.Drawing.Size(79, 17)
        Me.lblClasse.TabIndex = 190
        Me.lblClasse.Text = "Classe"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.BackColor = System.Drawing.SystemColors.Control
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label56.Location = New System.Drawing.Point(3, 65)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(38, 13)
        Me.Label56.TabIndex = 189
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
        Me.Label57.TabIndex = 188
        Me.Label57.Text = "Grupo"
        '
        'lblGrupo
        '
        Me.lblGrupo.BackColor = System.Drawing.SystemColors.Control
        Me.lblGrupo.BorderStyle = VBLibrary.VB6BorderStyleConstants.cc3DBorderSingle
        Me.lblGrupo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGrupo.ForeColor = System.Drawing.Color.Blue
        Me.lblGrupo.Location = New System.Drawing.Point(44, 40)
        Me.lblGrupo.Name = "lblGrupo"
        Me.lblGrupo.Size = New System.Drawing.Size(573, 17)
        Me.lblGrupo.TabIndex = 187
        Me.lblGrupo.Text = "Grupo"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.SystemColors.Control
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(246, 67)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(39, 13)
        Me.Label17.TabIndex = 186
        Me.Label17.Text = "Salário"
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
        Me.frHistSal.Location = New System.Drawing.Point(16, 180)
        Me.frHistSal.Name = "frHistSal"
        Me.frHistSal.Size = New System.Drawing.Size(637, 41)
        Me.frHistSal.TabIndex = 80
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
        Me.txCampo_034.TabIndex = 60
        Me.txCampo_034.TabStop = False
        Me.txCampo_034.Tag = "HSTSALAR"
        '
        'cmdPlist_015
        '
        Me.cmdPlist_015.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_015.DisabledPicture = CType(resources.GetObject("cmdPlist_015.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_015.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_015.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_015.Location = New System.Drawing.Point(104, 15)
        Me.cmdPlist_015.Name = "cmdPlist_015"
        Me.cmdPlist_015.Picture = CType(resources.GetObject("cmdPlist_015.Picture"), System.Drawing.Image)
        Me.cmdPlist_015.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_015.TabIndex = 61
        Me.cmdPlist_015.Text = "..."
        Me.cmdPlist_015.UseVisualStyleBackColor = False
        '
        'Label38
        '
        Me.Label38.Appearance = VBLibrary.VB6AppearanceConstants.ccFlat
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.SystemColors.Window
        Me.Label38.BackStyle = VBLibrary.VB6BackStyleConstants.cc3DBackStyleTransparent
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label38.Location = New System.Drawing.Point(6, 19)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(43, 13)
        Me.Label38.TabIndex = 82
        Me.Label38.Text = "Código "
        '
        'lblHistAdm
        '
        Me.lblHistAdm.BackColor = System.Drawing.SystemColors.Control
        Me.lblHistAdm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHistAdm.ForeColor = System.Drawing.Color.Blue
        Me.lblHistAdm.Location = New System.Drawing.Point(132, 20)
        Me.lblHistAdm.Name = "lblHistAdm"
        Me.lblHistAdm.Size = New System.Drawing.Size(489, 13)
        Me.lblHistAdm.TabIndex = 81
        '
        'SSTab1_TabPage5
        '
        Me.SSTab1_TabPage5.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage5.Controls.Add(Me.grCot)
        Me.SSTab1_TabPage5.Controls.Add(Me.cmdInclui)
        Me.SSTab1_TabPage5.Controls.Add(Me.cmdExclui)
        Me.SSTab1_TabPage5.Controls.Add(Me.Label2)
        Me.SSTab1_TabPage5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage5.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage5.Name = "SSTab1_TabPage5"
        Me.SSTab1_TabPage5.Size = New System.Drawing.Size(661, 263)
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
        Me.grCot.Size = New System.Drawing.Size(377, 189)
        Me.grCot.TabIndex = 172
        '
        'cmdInclui
        '
        Me.cmdInclui.BackColor = System.Drawing.SystemColors.Control
        Me.cmdInclui.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdInclui.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdInclui.Location = New System.Drawing.Point(416, 189)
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
        Me.cmdExclui.Location = New System.Drawing.Point(496, 189)
        Me.cmdExclui.Name = "cmdExclui"
        Me.cmdExclui.Size = New System.Drawing.Size(73, 22)
        Me.cmdExclui.TabIndex = 131
        Me.cmdExclui.TabStop = False
        Me.cmdExclui.Text = "&Exclui"
        Me.cmdExclui.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.Appearance = VBLibrary.VB6AppearanceConstants.ccFlat
        Me.Label2.BackColor = System.Drawing.SystemColors.Window
        Me.Label2.BackStyle = VBLibrary.VB6BackStyleConstants.cc3DBackStyleTransparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(24, 216)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(377, 26)
        Me.Label2.TabIndex = 133
        Me.Label2.Text = "Mais de uma Gratificação vinculada a mesma Rubrica terão seus valores somados dur" & _
            "ante o cálculo da folha"
        '
        'SSTab1_TabPage6
        '
        Me.SSTab1_TabPage6.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage6.Controls.Add(Me.cmdPlist_008)
        Me.SSTab1_TabPage6.Controls.Add(Me.txCampo_038)
        Me.SSTab1_TabPage6.Controls.Add(Me.txCampo_036)
        Me.SSTab1_TabPage6.Controls.Add(Me.txCampo_035)
        Me.SSTab1_TabPage6.Controls.Add(Me.txCampo_037)
        Me.SSTab1_TabPage6.Controls.Add(Me.chkOpc_002)
        Me.SSTab1_TabPage6.Controls.Add(Me.Frame6)
        Me.SSTab1_TabPage6.Controls.Add(Me.cmdPlist_016)
        Me.SSTab1_TabPage6.Controls.Add(Me.cmdPlist_017)
        Me.SSTab1_TabPage6.Controls.Add(Me.cmdPlist_018)
        Me.SSTab1_TabPage6.Controls.Add(Me.lblRacaCor)
        Me.SSTab1_TabPage6.Controls.Add(Me.Label53)
        Me.SSTab1_TabPage6.Controls.Add(Me.Label30)
        Me.SSTab1_TabPage6.Controls.Add(Me.Label29)
        Me.SSTab1_TabPage6.Controls.Add(Me.Label28)
        Me.SSTab1_TabPage6.Controls.Add(Me.lblTpAdmRAIS)
        Me.SSTab1_TabPage6.Controls.Add(Me.lblTpSalRAIS)
        Me.SSTab1_TabPage6.Controls.Add(Me.lblVinculo)
        Me.SSTab1_TabPage6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage6.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage6.Name = "SSTab1_TabPage6"
        Me.SSTab1_TabPage6.Size = New System.Drawing.Size(661, 263)
        Me.SSTab1_TabPage6.TabIndex = 6
        Me.SSTab1_TabPage6.Text = "RAIS"
        '
        'cmdPlist_008
        '
        Me.cmdPlist_008.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_008.DisabledPicture = CType(resources.GetObject("cmdPlist_008.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_008.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_008.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_008.Location = New System.Drawing.Point(169, 187)
        Me.cmdPlist_008.Name = "cmdPlist_008"
        Me.cmdPlist_008.Picture = CType(resources.GetObject("cmdPlist_008.Picture"), System.Drawing.Image)
        Me.cmdPlist_008.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_008.TabIndex = 73
        Me.cmdPlist_008.TabStop = False
        Me.cmdPlist_008.Text = "..."
        Me.cmdPlist_008.UseVisualStyleBackColor = False
        '
        'txCampo_038
        '
        Me.txCampo_038.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_038.Location = New System.Drawing.Point(116, 188)
        Me.txCampo_038.Name = "txCampo_038"
        Me.txCampo_038.Size = New System.Drawing.Size(49, 20)
        Me.txCampo_038.TabIndex = 72
        Me.txCampo_038.Tag = "RACACOR"
        '
        'txCampo_036
        '
        Me.txCampo_036.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_036.Location = New System.Drawing.Point(116, 132)
        Me.txCampo_036.Name = "txCampo_036"
        Me.txCampo_036.Size = New System.Drawing.Size(49, 20)
        Me.txCampo_036.TabIndex = 68
        Me.txCampo_036.Tag = "TPSLRAIS"
        '
        'txCampo_035
        '
        Me.txCampo_035.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_035.Location = New System.Drawing.Point(116, 104)
        Me.txCampo_035.Name = "txCampo_035"
        Me.txCampo_035.Size = New System.Drawing.Size(49, 20)
        Me.txCampo_035.TabIndex = 66
        Me.txCampo_035.Tag = "TPADRAIS"
        '
        'txCampo_037
        '
        Me.txCampo_037.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_037.Location = New System.Drawing.Point(116, 160)
        Me.txCampo_037.Name = "txCampo_037"
        Me.txCampo_037.Size = New System.Drawing.Size(49, 20)
        Me.txCampo_037.TabIndex = 70
        Me.txCampo_037.Tag = "VINCRAIS"
        '
        'chkOpc_002
        '
        Me.chkOpc_002.BackColor = System.Drawing.SystemColors.Control
        Me.chkOpc_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOpc_002.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkOpc_002.Location = New System.Drawing.Point(24, 16)
        Me.chkOpc_002.Name = "chkOpc_002"
        Me.chkOpc_002.Size = New System.Drawing.Size(146, 17)
        Me.chkOpc_002.TabIndex = 62
        Me.chkOpc_002.Text = "Participa da RAIS"
        Me.chkOpc_002.UseVisualStyleBackColor = False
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
    End Sub
#End Region
End Class
