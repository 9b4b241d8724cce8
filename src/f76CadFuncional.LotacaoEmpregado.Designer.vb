Imports VBLibrary

Partial Class f76CadFuncional
    Inherits VBLibrary.VB6Form
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f76CadFuncional))
        Me.SSTab1_TabPage1.Controls.Add(Me.lblCdGrps)
        Me.SSTab1_TabPage1.Controls.Add(Me.lblIDFuncionarioData)
        Me.SSTab1_TabPage1.Controls.Add(Me.lblIdFuncinario)
        Me.SSTab1_TabPage1.Controls.Add(Me.lblTitCCusto)
        Me.SSTab1_TabPage1.Controls.Add(Me.Label8_000)
        Me.SSTab1_TabPage1.Controls.Add(Me.lblLotac)
        Me.SSTab1_TabPage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage1.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage1.Name = "SSTab1_TabPage1"
        Me.SSTab1_TabPage1.Size = New System.Drawing.Size(809, 430)
        Me.SSTab1_TabPage1.TabIndex = 1
        Me.SSTab1_TabPage1.Text = "Lotação"
        '
        'txCampo_070
        '
        Me.txCampo_070.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_070.Location = New System.Drawing.Point(464, 76)
        Me.txCampo_070.Name = "txCampo_070"
        Me.txCampo_070.Size = New System.Drawing.Size(49, 20)
        Me.txCampo_070.TabIndex = 27
        Me.txCampo_070.Visible = False
        '
        'cmdPlist_050
        '
        Me.cmdPlist_050.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_050.DisabledPicture = CType(resources.GetObject("cmdPlist_050.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_050.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_050.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_050.Location = New System.Drawing.Point(516, 75)
        Me.cmdPlist_050.Name = "cmdPlist_050"
        Me.cmdPlist_050.Picture = CType(resources.GetObject("cmdPlist_050.Picture"), System.Drawing.Image)
        Me.cmdPlist_050.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_050.TabIndex = 439
        Me.cmdPlist_050.Text = "..."
        Me.cmdPlist_050.UseVisualStyleBackColor = False
        Me.cmdPlist_050.Visible = False
        '
        'cmdPlist_047
        '
        Me.cmdPlist_047.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_047.DisabledPicture = CType(resources.GetObject("cmdPlist_047.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_047.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_047.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_047.Location = New System.Drawing.Point(516, 107)
        Me.cmdPlist_047.Name = "cmdPlist_047"
        Me.cmdPlist_047.Picture = CType(resources.GetObject("cmdPlist_047.Picture"), System.Drawing.Image)
        Me.cmdPlist_047.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_047.TabIndex = 434
        Me.cmdPlist_047.Text = "..."
        Me.cmdPlist_047.UseVisualStyleBackColor = False
        Me.cmdPlist_047.Visible = False
        '
        'txCampo_067
        '
        Me.txCampo_067.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_067.Location = New System.Drawing.Point(464, 108)
        Me.txCampo_067.Name = "txCampo_067"
        Me.txCampo_067.Size = New System.Drawing.Size(49, 20)
        Me.txCampo_067.TabIndex = 28
        Me.txCampo_067.Visible = False
        '
        'cmdPlist_032
        '
        Me.cmdPlist_032.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_032.DisabledPicture = CType(resources.GetObject("cmdPlist_032.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_032.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_032.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_032.Location = New System.Drawing.Point(136, 187)
        Me.cmdPlist_032.Name = "cmdPlist_032"
        Me.cmdPlist_032.Picture = CType(resources.GetObject("cmdPlist_032.Picture"), System.Drawing.Image)
        Me.cmdPlist_032.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_032.TabIndex = 295
        Me.cmdPlist_032.Text = "..."
        Me.cmdPlist_032.UseVisualStyleBackColor = False
        Me.cmdPlist_032.Visible = False
        '
        'txCampo_020
        '
        Me.txCampo_020.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_020.Location = New System.Drawing.Point(84, 188)
        Me.txCampo_020.Name = "txCampo_020"
        Me.txCampo_020.Size = New System.Drawing.Size(49, 20)
        Me.txCampo_020.TabIndex = 26
        Me.txCampo_020.Tag = "SUBCONTR"
        Me.txCampo_020.Visible = False
        '
        'cmdPlist_013
        '
        Me.cmdPlist_013.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_013.DisabledPicture = CType(resources.GetObject("cmdPlist_013.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_013.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_013.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_013.Location = New System.Drawing.Point(210, 131)
        Me.cmdPlist_013.Name = "cmdPlist_013"
        Me.cmdPlist_013.Picture = CType(resources.GetObject("cmdPlist_013.Picture"), System.Drawing.Image)
        Me.cmdPlist_013.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_013.TabIndex = 36
        Me.cmdPlist_013.Text = "..."
        Me.cmdPlist_013.UseVisualStyleBackColor = False
        '
        'txCampo_017
        '
        Me.txCampo_017.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_017.Location = New System.Drawing.Point(84, 132)
        Me.txCampo_017.Name = "txCampo_017"
        Me.txCampo_017.Size = New System.Drawing.Size(125, 20)
        Me.txCampo_017.TabIndex = 23
        '
        'txCampo_006
        '
        Me.txCampo_006.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_006.Location = New System.Drawing.Point(84, 104)
        Me.txCampo_006.Name = "txCampo_006"
        Me.txCampo_006.Size = New System.Drawing.Size(49, 20)
        Me.txCampo_006.TabIndex = 22
        Me.txCampo_006.Tag = "MAOOBRA"
        '
        'cmdPlist_006
        '
        Me.cmdPlist_006.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_006.DisabledPicture = CType(resources.GetObject("cmdPlist_006.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_006.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_006.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_006.Location = New System.Drawing.Point(136, 103)
        Me.cmdPlist_006.Name = "cmdPlist_006"
        Me.cmdPlist_006.Picture = CType(resources.GetObject("cmdPlist_006.Picture"), System.Drawing.Image)
        Me.cmdPlist_006.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_006.TabIndex = 259
        Me.cmdPlist_006.Text = "..."
        Me.cmdPlist_006.UseVisualStyleBackColor = False
        '
        'txCampo_005
        '
        Me.txCampo_005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_005.Location = New System.Drawing.Point(84, 76)
        Me.txCampo_005.MaxLength = 5
        Me.txCampo_005.Name = "txCampo_005"
        Me.txCampo_005.Size = New System.Drawing.Size(49, 20)
        Me.txCampo_005.TabIndex = 21
        '
        'cmdPlist_005
        '
        Me.cmdPlist_005.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_005.DisabledPicture = CType(resources.GetObject("cmdPlist_005.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_005.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_005.Location = New System.Drawing.Point(136, 75)
        Me.cmdPlist_005.Name = "cmdPlist_005"
        Me.cmdPlist_005.Picture = CType(resources.GetObject("cmdPlist_005.Picture"), System.Drawing.Image)
        Me.cmdPlist_005.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_005.TabIndex = 256
        Me.cmdPlist_005.Text = "..."
        Me.cmdPlist_005.UseVisualStyleBackColor = False
        '
        'txCampo_018
        '
        Me.txCampo_018.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_018.Location = New System.Drawing.Point(84, 160)
        Me.txCampo_018.MaxLength = 14
        Me.txCampo_018.Name = "txCampo_018"
        Me.txCampo_018.Size = New System.Drawing.Size(125, 20)
        Me.txCampo_018.TabIndex = 24
        Me.txCampo_018.Visible = False
        '
        'txCampo_015
        '
        Me.txCampo_015.Enabled = False
        Me.txCampo_015.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_015.Location = New System.Drawing.Point(84, 48)
        Me.txCampo_015.Name = "txCampo_015"
        Me.txCampo_015.Size = New System.Drawing.Size(161, 20)
        Me.txCampo_015.TabIndex = 20
        '
        'cmdPlist_009
        '
        Me.cmdPlist_009.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_009.DisabledPicture = CType(resources.GetObject("cmdPlist_009.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_009.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_009.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_009.Location = New System.Drawing.Point(248, 47)
        Me.cmdPlist_009.Name = "cmdPlist_009"
        Me.cmdPlist_009.Picture = CType(resources.GetObject("cmdPlist_009.Picture"), System.Drawing.Image)
        Me.cmdPlist_009.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_009.TabIndex = 35
        Me.cmdPlist_009.TabStop = False
        Me.cmdPlist_009.Text = "..."
        Me.cmdPlist_009.UseVisualStyleBackColor = False
        '
        'frEmprEsp
        '
        Me.frEmprEsp.BackColor = System.Drawing.SystemColors.Control
        Me.frEmprEsp.Controls.Add(Me.txCampo_041)
        Me.frEmprEsp.Controls.Add(Me.txCampo_014)
        Me.frEmprEsp.Controls.Add(Me.txCampo_009)
        Me.frEmprEsp.Controls.Add(Me.Frame1_000)
        Me.frEmprEsp.Controls.Add(Me.cmdPlist_012)
        Me.frEmprEsp.Controls.Add(Me.Label8_006)
        Me.frEmprEsp.Controls.Add(Me.Label8_005)
        Me.frEmprEsp.Controls.Add(Me.Label8_003)
        Me.frEmprEsp.Controls.Add(Me.lblTpBenef)
        Me.frEmprEsp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frEmprEsp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frEmprEsp.Location = New System.Drawing.Point(16, 212)
        Me.frEmprEsp.Name = "frEmprEsp"
        Me.frEmprEsp.Size = New System.Drawing.Size(774, 129)
        Me.frEmprEsp.TabIndex = 221
        Me.frEmprEsp.TabStop = False
        '
        'txCampo_041
        '
        Me.txCampo_041.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_041.Location = New System.Drawing.Point(680, 100)
        Me.txCampo_041.MaxLength = 5
        Me.txCampo_041.Multiline = True
        Me.txCampo_041.Name = "txCampo_041"
        Me.txCampo_041.Size = New System.Drawing.Size(49, 19)
        Me.txCampo_041.TabIndex = 33
        Me.txCampo_041.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txCampo_014
        '
        Me.txCampo_014.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_014.Location = New System.Drawing.Point(692, 76)
        Me.txCampo_014.MaxLength = 3
        Me.txCampo_014.Multiline = True
        Me.txCampo_014.Name = "txCampo_014"
        Me.txCampo_014.Size = New System.Drawing.Size(37, 19)
        Me.txCampo_014.TabIndex = 32
        Me.txCampo_014.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txCampo_009
        '
        Me.txCampo_009.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_009.Location = New System.Drawing.Point(112, 16)
        Me.txCampo_009.Name = "txCampo_009"
        Me.txCampo_009.Size = New System.Drawing.Size(41, 20)
        Me.txCampo_009.TabIndex = 29
        Me.txCampo_009.Tag = "TIPBENEF"
        '
        'Frame1_000
        '
        Me.Frame1_000.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1_000.Controls.Add(Me.txCampo_012)
        Me.Frame1_000.Controls.Add(Me.chkOpc_000)
        Me.Frame1_000.Controls.Add(Me.cmdPlist_027)
        Me.Frame1_000.Controls.Add(Me.Label8_004)
        Me.Frame1_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1_000.Location = New System.Drawing.Point(12, 44)
        Me.Frame1_000.Name = "Frame1_000"
        Me.Frame1_000.Size = New System.Drawing.Size(261, 69)
        Me.Frame1_000.TabIndex = 223
        Me.Frame1_000.TabStop = False
        Me.Frame1_000.Text = "Multicontrato"
        '
        'txCampo_012
        '
        Me.txCampo_012.Enabled = False
        Me.txCampo_012.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_012.Location = New System.Drawing.Point(72, 40)
        Me.txCampo_012.MaxLength = 10
        Me.txCampo_012.Name = "txCampo_012"
        Me.txCampo_012.Size = New System.Drawing.Size(77, 20)
        Me.txCampo_012.TabIndex = 31
        Me.txCampo_012.TabStop = False
        '
        'chkOpc_000
        '
        Me.chkOpc_000.BackColor = System.Drawing.SystemColors.Control
        Me.chkOpc_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOpc_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkOpc_000.Location = New System.Drawing.Point(12, 16)
        Me.chkOpc_000.Name = "chkOpc_000"
        Me.chkOpc_000.Size = New System.Drawing.Size(92, 17)
        Me.chkOpc_000.TabIndex = 30
        Me.chkOpc_000.Text = "&Multicontrato"
        Me.chkOpc_000.UseVisualStyleBackColor = False
        '
        'cmdPlist_027
        '
        Me.cmdPlist_027.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_027.DisabledPicture = CType(resources.GetObject("cmdPlist_027.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_027.Enabled = False
        Me.cmdPlist_027.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_027.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_027.Location = New System.Drawing.Point(152, 39)
        Me.cmdPlist_027.Name = "cmdPlist_027"
        Me.cmdPlist_027.Picture = CType(resources.GetObject("cmdPlist_027.Picture"), System.Drawing.Image)
        Me.cmdPlist_027.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_027.TabIndex = 224
        Me.cmdPlist_027.TabStop = False
        Me.cmdPlist_027.Text = "..."
        Me.cmdPlist_027.UseVisualStyleBackColor = False
        '
        'Label8_004
        '
        Me.Label8_004.Appearance = VBLibrary.VB6AppearanceConstants.vb60Flat
        Me.Label8_004.AutoSize = True
        Me.Label8_004.BackColor = System.Drawing.SystemColors.Window
        Me.Label8_004.BackStyle = VBLibrary.VB6BackStyleConstants.vb60Transparent
        Me.Label8_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8_004.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label8_004.Location = New System.Drawing.Point(26, 43)
        Me.Label8_004.Name = "Label8_004"
        Me.Label8_004.Size = New System.Drawing.Size(44, 13)
        Me.Label8_004.TabIndex = 225
        Me.Label8_004.Text = "Número"
        '
        'cmdPlist_012
        '
        Me.cmdPlist_012.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_012.DisabledPicture = CType(resources.GetObject("cmdPlist_012.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_012.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_012.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_012.Location = New System.Drawing.Point(156, 15)
        Me.cmdPlist_012.Name = "cmdPlist_012"
        Me.cmdPlist_012.Picture = CType(resources.GetObject("cmdPlist_012.Picture"), System.Drawing.Image)
        Me.cmdPlist_012.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_012.TabIndex = 222
        Me.cmdPlist_012.TabStop = False
        Me.cmdPlist_012.Text = "..."
        Me.cmdPlist_012.UseVisualStyleBackColor = False
        '
        'Label8_006
        '
        Me.Label8_006.AutoSize = True
        Me.Label8_006.BackColor = System.Drawing.SystemColors.Control
        Me.Label8_006.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8_006.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8_006.Location = New System.Drawing.Point(496, 103)
        Me.Label8_006.Name = "Label8_006"
        Me.Label8_006.Size = New System.Drawing.Size(163, 13)
        Me.Label8_006.TabIndex = 229
        Me.Label8_006.Text = "Número de Pontos p/ Benefícios"
        '
        'Label8_005
        '
        Me.Label8_005.Appearance = VBLibrary.VB6AppearanceConstants.vb60Flat
        Me.Label8_005.AutoSize = True
        Me.Label8_005.BackColor = System.Drawing.SystemColors.Window
        Me.Label8_005.BackStyle = VBLibrary.VB6BackStyleConstants.vb60Transparent
        Me.Label8_005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8_005.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label8_005.Location = New System.Drawing.Point(492, 79)
        Me.Label8_005.Name = "Label8_005"
        Me.Label8_005.Size = New System.Drawing.Size(189, 13)
        Me.Label8_005.TabIndex = 228
        Me.Label8_005.Text = "Qtde. Dias Consumo Vale Transp. Fixo"
        '
        'Label8_003
        '
        Me.Label8_003.Appearance = VBLibrary.VB6AppearanceConstants.vb60Flat
        Me.Label8_003.AutoSize = True
        Me.Label8_003.BackColor = System.Drawing.SystemColors.Window
        Me.Label8_003.BackStyle = VBLibrary.VB6BackStyleConstants.vb60Transparent
        Me.Label8_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8_003.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label8_003.Location = New System.Drawing.Point(7, 19)
        Me.Label8_003.Name = "Label8_003"
        Me.Label8_003.Size = New System.Drawing.Size(101, 13)
        Me.Label8_003.TabIndex = 227
        Me.Label8_003.Text = "Tipo de Beneficiário"
        '
        'lblTpBenef
        '
        Me.lblTpBenef.AutoSize = True
        Me.lblTpBenef.BackColor = System.Drawing.SystemColors.Control
        Me.lblTpBenef.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTpBenef.ForeColor = System.Drawing.Color.Blue
        Me.lblTpBenef.Location = New System.Drawing.Point(180, 20)
        Me.lblTpBenef.Name = "lblTpBenef"
        Me.lblTpBenef.Size = New System.Drawing.Size(48, 13)
        Me.lblTpBenef.TabIndex = 226
        Me.lblTpBenef.Text = "TpBenef"
        '
        'txCampo_000
        '
        Me.txCampo_000.Enabled = False
        Me.txCampo_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_000.Location = New System.Drawing.Point(84, 20)
        Me.txCampo_000.Name = "txCampo_000"
        Me.txCampo_000.Size = New System.Drawing.Size(161, 20)
        Me.txCampo_000.TabIndex = 19
        '
        'cmdPlist_000
        '
        Me.cmdPlist_000.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_000.DisabledPicture = CType(resources.GetObject("cmdPlist_000.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_000.Location = New System.Drawing.Point(248, 19)
        Me.cmdPlist_000.Name = "cmdPlist_000"
        Me.cmdPlist_000.Picture = CType(resources.GetObject("cmdPlist_000.Picture"), System.Drawing.Image)
        Me.cmdPlist_000.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_000.TabIndex = 34
        Me.cmdPlist_000.TabStop = False
        Me.cmdPlist_000.Text = "..."
        Me.cmdPlist_000.UseVisualStyleBackColor = False
        '
        'txeCampo_010
        '
        Me.txeCampo_010.ClipMode = VBLibrary.MSMask.ClipModeConstants.Literals
        Me.txeCampo_010.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeCampo_010.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeCampo_010.HidePromptOnLeave = True
        Me.txeCampo_010.Location = New System.Drawing.Point(260, 160)
        Me.txeCampo_010.Mask = "##/##/####"
        Me.txeCampo_010.Name = "txeCampo_010"
        Me.txeCampo_010.ResetOnPrompt = False
        Me.txeCampo_010.ResetOnSpace = False
        Me.txeCampo_010.Size = New System.Drawing.Size(76, 20)
        Me.txeCampo_010.TabIndex = 25
        Me.txeCampo_010.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeCampo_010.Visible = False
        '
        'lblContrato
        '
        Me.lblContrato.AutoSize = True
        Me.lblContrato.BackColor = System.Drawing.SystemColors.Control
        Me.lblContrato.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContrato.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblContrato.Location = New System.Drawing.Point(415, 79)
        Me.lblContrato.Name = "lblContrato"
        Me.lblContrato.Size = New System.Drawing.Size(47, 13)
        Me.lblContrato.TabIndex = 441
        Me.lblContrato.Text = "Contrato"
        Me.lblContrato.Visible = False
        '
        'lblNomeContrato
        '
        Me.lblNomeContrato.BackColor = System.Drawing.SystemColors.Control
        Me.lblNomeContrato.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeContrato.ForeColor = System.Drawing.Color.Blue
        Me.lblNomeContrato.Location = New System.Drawing.Point(540, 79)
        Me.lblNomeContrato.Name = "lblNomeContrato"
        Me.lblNomeContrato.Size = New System.Drawing.Size(212, 13)
        Me.lblNomeContrato.TabIndex = 440
        Me.lblNomeContrato.Text = "lblNomeContrato"
        Me.lblNomeContrato.Visible = False
        '
        'lblNomeBranch
        '
        Me.lblNomeBranch.BackColor = System.Drawing.SystemColors.Control
        Me.lblNomeBranch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeBranch.ForeColor = System.Drawing.Color.Blue
        Me.lblNomeBranch.Location = New System.Drawing.Point(540, 112)
        Me.lblNomeBranch.Name = "lblNomeBranch"
        Me.lblNomeBranch.Size = New System.Drawing.Size(212, 13)
        Me.lblNomeBranch.TabIndex = 435
        Me.lblNomeBranch.Text = "lblNomeBranch"
        Me.lblNomeBranch.Visible = False
        '
        'lblCodBranch
        '
        Me.lblCodBranch.BackColor = System.Drawing.SystemColors.Control
        Me.lblCodBranch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodBranch.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCodBranch.Location = New System.Drawing.Point(415, 110)
        Me.lblCodBranch.Name = "lblCodBranch"
        Me.lblCodBranch.Size = New System.Drawing.Size(45, 13)
        Me.lblCodBranch.TabIndex = 433
        Me.lblCodBranch.Text = "Branch"
        Me.lblCodBranch.Visible = False
        '
        'lblNroVaga
        '
        Me.lblNroVaga.BackColor = System.Drawing.SystemColors.Control
        Me.lblNroVaga.BorderStyle = VBLibrary.VB6BorderStyleConstants.vb60FixedSingle
        Me.lblNroVaga.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNroVaga.ForeColor = System.Drawing.Color.Blue
        Me.lblNroVaga.Location = New System.Drawing.Point(652, 16)
        Me.lblNroVaga.Name = "lblNroVaga"
        Me.lblNroVaga.Size = New System.Drawing.Size(109, 19)
        Me.lblNroVaga.TabIndex = 314
        Me.lblNroVaga.Text = "Nro.Vaga: "
        '
        'lblNomeSubContratado
        '
        Me.lblNomeSubContratado.BackColor = System.Drawing.SystemColors.Control
        Me.lblNomeSubContratado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeSubContratado.ForeColor = System.Drawing.Color.Blue
        Me.lblNomeSubContratado.Location = New System.Drawing.Point(164, 191)
        Me.lblNomeSubContratado.Name = "lblNomeSubContratado"
        Me.lblNomeSubContratado.Size = New System.Drawing.Size(388, 13)
        Me.lblNomeSubContratado.TabIndex = 296
        Me.lblNomeSubContratado.Text = "lblNomeSubContratado"
        Me.lblNomeSubContratado.Visible = False
        '
        'lblTitSubContratado
        '
        Me.lblTitSubContratado.BackColor = System.Drawing.SystemColors.Control
        Me.lblTitSubContratado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitSubContratado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTitSubContratado.Location = New System.Drawing.Point(2, 189)
        Me.lblTitSubContratado.Name = "lblTitSubContratado"
        Me.lblTitSubContratado.Size = New System.Drawing.Size(79, 17)
        Me.lblTitSubContratado.TabIndex = 294
        Me.lblTitSubContratado.Text = "Subcontratado"
        Me.lblTitSubContratado.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblTitSubContratado.Visible = False
        '
        'lblCCusto
        '
        Me.lblCCusto.BackColor = System.Drawing.SystemColors.Control
        Me.lblCCusto.BackStyle = VBLibrary.VB6BackStyleConstants.vb60Transparent
        Me.lblCCusto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCCusto.ForeColor = System.Drawing.Color.Blue
        Me.lblCCusto.Location = New System.Drawing.Point(272, 52)
        Me.lblCCusto.Name = "lblCCusto"
        Me.lblCCusto.Size = New System.Drawing.Size(270, 13)
        Me.lblCCusto.TabIndex = 267
        Me.lblCCusto.Text = "CCusto"
        '
        'lblTitCCustoVinc
        '
        Me.lblTitCCustoVinc.Appearance = VBLibrary.VB6AppearanceConstants.vb60Flat
        Me.lblTitCCustoVinc.AutoSize = True
        Me.lblTitCCustoVinc.BackColor = System.Drawing.SystemColors.Window
        Me.lblTitCCustoVinc.BackStyle = VBLibrary.VB6BackStyleConstants.vb60Transparent
        Me.lblTitCCustoVinc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitCCustoVinc.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblTitCCustoVinc.Location = New System.Drawing.Point(18, 57)
        Me.lblTitCCustoVinc.Name = "lblTitCCustoVinc"
        Me.lblTitCCustoVinc.Size = New System.Drawing.Size(54, 13)
        Me.lblTitCCustoVinc.TabIndex = 266
        Me.lblTitCCustoVinc.Text = "Vinculado"
        '
        'lblDenomTime
        '
        Me.lblDenomTime.BackColor = System.Drawing.SystemColors.Control
        Me.lblDenomTime.BackStyle = VBLibrary.VB6BackStyleConstants.vb60Transparent
        Me.lblDenomTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDenomTime.ForeColor = System.Drawing.Color.Blue
        Me.lblDenomTime.Location = New System.Drawing.Point(236, 136)
        Me.lblDenomTime.Name = "lblDenomTime"
        Me.lblDenomTime.Size = New System.Drawing.Size(317, 13)
        Me.lblDenomTime.TabIndex = 263
        Me.lblDenomTime.Text = "Time"
        '
        'lblTitTime
        '
        Me.lblTitTime.Appearance = VBLibrary.VB6AppearanceConstants.vb60Flat
        Me.lblTitTime.AutoSize = True
        Me.lblTitTime.BackColor = System.Drawing.SystemColors.Window
        Me.lblTitTime.BackStyle = VBLibrary.VB6BackStyleConstants.vb60Transparent
        Me.lblTitTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitTime.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblTitTime.Location = New System.Drawing.Point(25, 135)
        Me.lblTitTime.Name = "lblTitTime"
        Me.lblTitTime.Size = New System.Drawing.Size(55, 13)
        Me.lblTitTime.TabIndex = 262
        Me.lblTitTime.Text = "Cód. Time"
        Me.lblTitTime.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label8_002
        '
        Me.Label8_002.Appearance = VBLibrary.VB6AppearanceConstants.vb60Flat
        Me.Label8_002.AutoSize = True
        Me.Label8_002.BackColor = System.Drawing.SystemColors.Window
        Me.Label8_002.BackStyle = VBLibrary.VB6BackStyleConstants.vb60Transparent
        Me.Label8_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8_002.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label8_002.Location = New System.Drawing.Point(11, 107)
        Me.Label8_002.Name = "Label8_002"
        Me.Label8_002.Size = New System.Drawing.Size(69, 13)
        Me.Label8_002.TabIndex = 261
        Me.Label8_002.Text = "Mão de Obra"
        Me.Label8_002.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblMaoObra
        '
        Me.lblMaoObra.BackColor = System.Drawing.SystemColors.Control
        Me.lblMaoObra.BackStyle = VBLibrary.VB6BackStyleConstants.vb60Transparent
        Me.lblMaoObra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMaoObra.ForeColor = System.Drawing.Color.Blue
        Me.lblMaoObra.Location = New System.Drawing.Point(164, 108)
        Me.lblMaoObra.Name = "lblMaoObra"
        Me.lblMaoObra.Size = New System.Drawing.Size(496, 13)
        Me.lblMaoObra.TabIndex = 260
        Me.lblMaoObra.Text = "MaoObra"
        '
        'Label8_001
        '
        Me.Label8_001.Appearance = VBLibrary.VB6AppearanceConstants.vb60Flat
        Me.Label8_001.AutoSize = True
        Me.Label8_001.BackColor = System.Drawing.SystemColors.Window
        Me.Label8_001.BackStyle = VBLibrary.VB6BackStyleConstants.vb60Transparent
        Me.Label8_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8_001.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label8_001.Location = New System.Drawing.Point(26, 79)
        Me.Label8_001.Name = "Label8_001"
        Me.Label8_001.Size = New System.Drawing.Size(54, 13)
        Me.Label8_001.TabIndex = 258
        Me.Label8_001.Text = "Cód. GPS"
        '
        'lblCdGrps
        '
        Me.lblCdGrps.BackColor = System.Drawing.SystemColors.Control
        Me.lblCdGrps.BackStyle = VBLibrary.VB6BackStyleConstants.vb60Transparent
        Me.lblCdGrps.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCdGrps.ForeColor = System.Drawing.Color.Blue
        Me.lblCdGrps.Location = New System.Drawing.Point(164, 79)
        Me.lblCdGrps.Name = "lblCdGrps"
        Me.lblCdGrps.Size = New System.Drawing.Size(460, 13)
        Me.lblCdGrps.TabIndex = 257
        Me.lblCdGrps.Text = "CdGrps"
        '
        'lblIDFuncionarioData
        '
        Me.lblIDFuncionarioData.BackColor = System.Drawing.SystemColors.Control
        Me.lblIDFuncionarioData.BackStyle = VBLibrary.VB6BackStyleConstants.vb60Transparent
        Me.lblIDFuncionarioData.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIDFuncionarioData.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblIDFuncionarioData.Location = New System.Drawing.Point(222, 163)
        Me.lblIDFuncionarioData.Name = "lblIDFuncionarioData"
        Me.lblIDFuncionarioData.Size = New System.Drawing.Size(32, 13)
        Me.lblIDFuncionarioData.TabIndex = 250
        Me.lblIDFuncionarioData.Text = "Data"
        Me.lblIDFuncionarioData.Visible = False
        '
        'lblIdFuncinario
        '
        Me.lblIdFuncinario.BackColor = System.Drawing.SystemColors.Control
        Me.lblIdFuncinario.BackStyle = VBLibrary.VB6BackStyleConstants.vb60Transparent
        Me.lblIdFuncinario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIdFuncinario.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblIdFuncinario.Location = New System.Drawing.Point(6, 163)
        Me.lblIdFuncinario.Name = "lblIdFuncinario"
        Me.lblIdFuncinario.Size = New System.Drawing.Size(73, 13)
        Me.lblIdFuncinario.TabIndex = 249
        Me.lblIdFuncinario.Text = "ID Funcionário"
        Me.lblIdFuncinario.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblIdFuncinario.Visible = False
        '
        'lblTitCCusto
        '
        Me.lblTitCCusto.Appearance = VBLibrary.VB6AppearanceConstants.vb60Flat
        Me.lblTitCCusto.AutoSize = True
        Me.lblTitCCusto.BackColor = System.Drawing.SystemColors.Window
        Me.lblTitCCusto.BackStyle = VBLibrary.VB6BackStyleConstants.vb60Transparent
        Me.lblTitCCusto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitCCusto.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblTitCCusto.Location = New System.Drawing.Point(12, 41)
        Me.lblTitCCusto.Name = "lblTitCCusto"
        Me.lblTitCCusto.Size = New System.Drawing.Size(68, 13)
        Me.lblTitCCusto.TabIndex = 238
        Me.lblTitCCusto.Text = "Centro Custo"
        '
        'Label8_000
        '
        Me.Label8_000.Appearance = VBLibrary.VB6AppearanceConstants.vb60Flat
        Me.Label8_000.AutoSize = True
        Me.Label8_000.BackColor = System.Drawing.SystemColors.Window
        Me.Label8_000.BackStyle = VBLibrary.VB6BackStyleConstants.vb60Transparent
        Me.Label8_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8_000.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label8_000.Location = New System.Drawing.Point(35, 22)
        Me.Label8_000.Name = "Label8_000"
        Me.Label8_000.Size = New System.Drawing.Size(46, 13)
        Me.Label8_000.TabIndex = 194
        Me.Label8_000.Text = "Lotação"
        '
        'lblLotac
        '
        Me.lblLotac.BackColor = System.Drawing.SystemColors.Control
        Me.lblLotac.BackStyle = VBLibrary.VB6BackStyleConstants.vb60Transparent
        Me.lblLotac.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLotac.ForeColor = System.Drawing.Color.Blue
        Me.lblLotac.Location = New System.Drawing.Point(272, 24)
        Me.lblLotac.Name = "lblLotac"
        Me.lblLotac.Size = New System.Drawing.Size(275, 13)
        Me.lblLotac.TabIndex = 193
        Me.lblLotac.Text = "Lotac"
        '
        'SSTab1_TabPage2
        '
        Me.SSTab1_TabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage2.Controls.Add(Me.frEmprGer)
        Me.SSTab1_TabPage2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage2.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage2.Name = "SSTab1_TabPage2"
        Me.SSTab1_TabPage2.Size = New System.Drawing.Size(809, 430)
        Me.SSTab1_TabPage2.TabIndex = 2
        Me.SSTab1_TabPage2.Text = "Empregado"
        '
        'frEmprGer
        '
        Me.frEmprGer.BackColor = System.Drawing.SystemColors.Control
        Me.frEmprGer.Controls.Add(Me.frESMatrESocial)
        Me.frEmprGer.Controls.Add(Me.chkMandTimeRep)
        Me.frEmprGer.Controls.Add(Me.chkSindUFColab)
        Me.frEmprGer.Controls.Add(Me.chkOrdenaNaoVinc)
        Me.frEmprGer.Controls.Add(Me.cmdPlist_011)
        Me.frEmprGer.Controls.Add(Me.cmdPlist_010)
        Me.frEmprGer.Controls.Add(Me.txCampo_010)
        Me.frEmprGer.Controls.Add(Me.txCampo_011)
        Me.frEmprGer.Controls.Add(Me.txCampo_008)
        Me.frEmprGer.Controls.Add(Me.txCampo_013)
        Me.frEmprGer.Controls.Add(Me.txeCampo_003)
        Me.frEmprGer.Controls.Add(Me.txeCampo_004)
        Me.frEmprGer.Controls.Add(Me.grCot)
        Me.frEmprGer.Controls.Add(Me.txeCampo_033)
        Me.frEmprGer.Controls.Add(Me.Label24_004)
        Me.frEmprGer.Controls.Add(Me.lblGrupoHorar)
        Me.frEmprGer.Controls.Add(Me.Label24_006)
        Me.frEmprGer.Controls.Add(Me.Label24_007)
        Me.frEmprGer.Controls.Add(Me.txCHSemanal)
        Me.frEmprGer.Controls.Add(Me.txCHMensal)
        Me.frEmprGer.Controls.Add(Me.lblHorar)
        Me.frEmprGer.Controls.Add(Me.lblSind)
        Me.frEmprGer.Controls.Add(Me.Label24_002)
        Me.frEmprGer.Controls.Add(Me.Label24_003)
        Me.frEmprGer.Controls.Add(Me.Label20)
        Me.frEmprGer.Controls.Add(Me.Label24_005)
        Me.frEmprGer.Controls.Add(Me.Label24_000)
        Me.frEmprGer.Controls.Add(Me.Label24_001)
        Me.frEmprGer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frEmprGer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frEmprGer.Location = New System.Drawing.Point(16, 8)
        Me.frEmprGer.Name = "frEmprGer"
        Me.frEmprGer.Size = New System.Drawing.Size(774, 353)
        Me.frEmprGer.TabIndex = 184
        Me.frEmprGer.TabStop = False
        '
        'frESMatrESocial
        '
        Me.frESMatrESocial.BackColor = System.Drawing.SystemColors.Control
        Me.frESMatrESocial.Controls.Add(Me.txCampo_074)
        Me.frESMatrESocial.Controls.Add(Me.Label11)
        Me.frESMatrESocial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frESMatrESocial.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frESMatrESocial.Location = New System.Drawing.Point(504, 61)
        Me.frESMatrESocial.Name = "frESMatrESocial"
        Me.frESMatrESocial.Size = New System.Drawing.Size(257, 69)
        Me.frESMatrESocial.TabIndex = 477
        Me.frESMatrESocial.TabStop = False
        Me.frESMatrESocial.Text = "Matrícula eSocial"
        '
        'txCampo_074
        '
        Me.txCampo_074.Enabled = False
        Me.txCampo_074.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_074.Location = New System.Drawing.Point(12, 16)
        Me.txCampo_074.MaxLength = 10
        Me.txCampo_074.Name = "txCampo_074"
        Me.txCampo_074.Size = New System.Drawing.Size(233, 20)
        Me.txCampo_074.TabIndex = 44
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Blue
        Me.Label11.Location = New System.Drawing.Point(12, 36)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(241, 26)
        Me.Label11.TabIndex = 477
        Me.Label11.Text = "Automaticamente gerada quando a matrícula empregada é exclusivamente numérica."
        '
        'chkMandTimeRep
        '
        Me.chkMandTimeRep.BackColor = System.Drawing.SystemColors.Control
        Me.chkMandTimeRep.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMandTimeRep.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkMandTimeRep.Location = New System.Drawing.Point(16, 166)
        Me.chkMandTimeRep.Name = "chkMandTimeRep"
        Me.chkMandTimeRep.Size = New System.Drawing.Size(142, 17)
        Me.chkMandTimeRep.TabIndex = 432
        Me.chkMandTimeRep.Text = "Mandatory Time Report"
        Me.ToolTip1.SetToolTip(Me.chkMandTimeRep, "O Colaborador será alojado.")
        Me.chkMandTimeRep.UseVisualStyleBackColor = False
        '
        'chkSindUFColab
        '
        Me.chkSindUFColab.BackColor = System.Drawing.SystemColors.Control
        Me.chkSindUFColab.Checked = True
        Me.chkSindUFColab.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSindUFColab.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSindUFColab.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSindUFColab.Location = New System.Drawing.Point(12, 61)
        Me.chkSindUFColab.Name = "chkSindUFColab"
        Me.chkSindUFColab.Size = New System.Drawing.Size(159, 16)
        Me.chkSindUFColab.TabIndex = 315
        Me.chkSindUFColab.Text = "Sindicato UF Colaborador"
        Me.ToolTip1.SetToolTip(Me.chkSindUFColab, "Lista os sindicatos conforme UF do endereço do colaborador.")
        Me.chkSindUFColab.UseVisualStyleBackColor = False
        '
        'chkOrdenaNaoVinc
        '
        Me.chkOrdenaNaoVinc.BackColor = System.Drawing.SystemColors.Control
        Me.chkOrdenaNaoVinc.Checked = True
        Me.chkOrdenaNaoVinc.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkOrdenaNaoVinc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOrdenaNaoVinc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkOrdenaNaoVinc.Location = New System.Drawing.Point(285, 164)
        Me.chkOrdenaNaoVinc.Name = "chkOrdenaNaoVinc"
        Me.chkOrdenaNaoVinc.Size = New System.Drawing.Size(157, 17)
        Me.chkOrdenaNaoVinc.TabIndex = 313
        Me.chkOrdenaNaoVinc.Text = "Ordenar por Tipo de Grupo"
        Me.chkOrdenaNaoVinc.UseVisualStyleBackColor = False
        Me.chkOrdenaNaoVinc.Visible = False
        '
        'cmdPlist_011
        '
        Me.cmdPlist_011.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_011.DisabledPicture = CType(resources.GetObject("cmdPlist_011.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_011.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_011.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_011.Location = New System.Drawing.Point(152, 143)
        Me.cmdPlist_011.Name = "cmdPlist_011"
        Me.cmdPlist_011.Picture = CType(resources.GetObject("cmdPlist_011.Picture"), System.Drawing.Image)
        Me.cmdPlist_011.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_011.TabIndex = 152
        Me.cmdPlist_011.TabStop = False
        Me.cmdPlist_011.Text = "..."
        Me.cmdPlist_011.UseVisualStyleBackColor = False
    End Sub
#End Region
End Class
