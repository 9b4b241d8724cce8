Partial Class f77CadBasico
    Inherits VBLibrary.VB6Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
      Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f77CadBasico))
      Me.txCampo_078.TabIndex = 42
      Me.txCampo_078.Text = " "
      Me.txCampo_079.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txCampo_079.Location = New System.Drawing.Point(416, 64)
      Me.txCampo_079.MaxLength = 30
      Me.txCampo_079.Name = "txCampo_079"
      Me.txCampo_079.Size = New System.Drawing.Size(144, 20)
      Me.txCampo_079.TabIndex = 43
      Me.txCampo_079.Text = " "
      Me.cmdPlist_020.BackColor = System.Drawing.SystemColors.Control
      Me.cmdPlist_020.DisabledPicture = CType(resources.GetObject("cmdPlist_020.DisabledPicture"), System.Drawing.Image)
      Me.cmdPlist_020.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.cmdPlist_020.ForeColor = System.Drawing.SystemColors.ControlText
      Me.cmdPlist_020.Location = New System.Drawing.Point(116, 15)
      Me.cmdPlist_020.Name = "cmdPlist_020"
      Me.cmdPlist_020.Picture = CType(resources.GetObject("cmdPlist_020.Picture"), System.Drawing.Image)
      Me.cmdPlist_020.Size = New System.Drawing.Size(24, 22)
      Me.cmdPlist_020.TabIndex = 379
      Me.cmdPlist_020.Text = "..."
      Me.cmdPlist_020.UseVisualStyleBackColor = False
      Me.Label129.AutoSize = True
      Me.Label129.BackColor = System.Drawing.SystemColors.Control
      Me.Label129.BackStyle = VBLibrary.VB6BackStyleConstants.VB6vbTransparent
      Me.Label129.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label129.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label129.Location = New System.Drawing.Point(18, 19)
      Me.Label129.Name = "Label129"
      Me.Label129.Size = New System.Drawing.Size(51, 13)
      Me.Label129.TabIndex = 386
      Me.Label129.Text = "Cód.País"
      Me.Label130.AutoSize = True
      Me.Label130.BackColor = System.Drawing.SystemColors.Control
      Me.Label130.BackStyle = VBLibrary.VB6BackStyleConstants.VB6vbTransparent
      Me.Label130.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label130.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label130.Location = New System.Drawing.Point(143, 19)
      Me.Label130.Name = "Label130"
      Me.Label130.Size = New System.Drawing.Size(61, 13)
      Me.Label130.TabIndex = 385
      Me.Label130.Text = "Logradouro"
      Me.Label131.AutoSize = True
      Me.Label131.BackColor = System.Drawing.SystemColors.Control
      Me.Label131.BackStyle = VBLibrary.VB6BackStyleConstants.VB6vbTransparent
      Me.Label131.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label131.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label131.Location = New System.Drawing.Point(581, 19)
      Me.Label131.Name = "Label131"
      Me.Label131.Size = New System.Drawing.Size(27, 13)
      Me.Label131.TabIndex = 384
      Me.Label131.Text = "Nro."
      Me.Label132.AutoSize = True
      Me.Label132.BackColor = System.Drawing.SystemColors.Control
      Me.Label132.BackStyle = VBLibrary.VB6BackStyleConstants.VB6vbTransparent
      Me.Label132.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label132.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label132.Location = New System.Drawing.Point(16, 43)
      Me.Label132.Name = "Label132"
      Me.Label132.Size = New System.Drawing.Size(53, 13)
      Me.Label132.TabIndex = 383
      Me.Label132.Text = "Complem."
      Me.Label133.AutoSize = True
      Me.Label133.BackColor = System.Drawing.SystemColors.Control
      Me.Label133.BackStyle = VBLibrary.VB6BackStyleConstants.VB6vbTransparent
      Me.Label133.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label133.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label133.Location = New System.Drawing.Point(299, 43)
      Me.Label133.Name = "Label133"
      Me.Label133.Size = New System.Drawing.Size(34, 13)
      Me.Label133.TabIndex = 382
      Me.Label133.Text = "Bairro"
      Me.Label134.AutoSize = True
      Me.Label134.BackColor = System.Drawing.SystemColors.Control
      Me.Label134.BackStyle = VBLibrary.VB6BackStyleConstants.VB6vbTransparent
      Me.Label134.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label134.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label134.Location = New System.Drawing.Point(29, 67)
      Me.Label134.Name = "Label134"
      Me.Label134.Size = New System.Drawing.Size(40, 13)
      Me.Label134.TabIndex = 381
      Me.Label134.Text = "Cidade"
      Me.Label135.AutoSize = True
      Me.Label135.BackColor = System.Drawing.SystemColors.Control
      Me.Label135.BackStyle = VBLibrary.VB6BackStyleConstants.VB6vbTransparent
      Me.Label135.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label135.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label135.Location = New System.Drawing.Point(352, 67)
      Me.Label135.Name = "Label135"
      Me.Label135.Size = New System.Drawing.Size(61, 13)
      Me.Label135.TabIndex = 380
      Me.Label135.Text = "Cód. Postal"
      Me.Frame1_001.BackColor = System.Drawing.SystemColors.Control
      Me.Frame1_001.Controls.Add(Me.txtEmailPessoal)
      Me.Frame1_001.Controls.Add(Me.VB6Label9)
      Me.Frame1_001.Controls.Add(Me.txCampo_029)
      Me.Frame1_001.Controls.Add(Me.txCampo_027)
      Me.Frame1_001.Controls.Add(Me.txCampo_028)
      Me.Frame1_001.Controls.Add(Me.txCampo_059)
      Me.Frame1_001.Controls.Add(Me.txCampo_061)
      Me.Frame1_001.Controls.Add(Me.txCampo_062)
      Me.Frame1_001.Controls.Add(Me.txCampo_060)
      Me.Frame1_001.Controls.Add(Me.txCampo_063)
      Me.Frame1_001.Controls.Add(Me.Label15)
      Me.Frame1_001.Controls.Add(Me.Label6)
      Me.Frame1_001.Controls.Add(Me.Label22)
      Me.Frame1_001.Controls.Add(Me.Label91)
      Me.Frame1_001.Controls.Add(Me.Label90)
      Me.Frame1_001.Controls.Add(Me.Label92)
      Me.Frame1_001.Controls.Add(Me.Label93)
      Me.Frame1_001.Controls.Add(Me.Label94)
      Me.Frame1_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Frame1_001.ForeColor = System.Drawing.Color.Blue
      Me.Frame1_001.Location = New System.Drawing.Point(8, 212)
      Me.Frame1_001.Name = "Frame1_001"
      Me.Frame1_001.Size = New System.Drawing.Size(697, 79)
      Me.Frame1_001.TabIndex = 369
      Me.Frame1_001.TabStop = False
      Me.Frame1_001.Text = "Telefones"
      Me.txtEmailPessoal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txtEmailPessoal.Location = New System.Drawing.Point(504, 52)
      Me.txtEmailPessoal.MaxLength = 70
      Me.txtEmailPessoal.Name = "txtEmailPessoal"
      Me.txtEmailPessoal.Size = New System.Drawing.Size(187, 20)
      Me.txtEmailPessoal.TabIndex = 379
      Me.VB6Label9.AutoSize = True
      Me.VB6Label9.BackColor = System.Drawing.SystemColors.Control
      Me.VB6Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.VB6Label9.ForeColor = System.Drawing.SystemColors.ControlText
      Me.VB6Label9.Location = New System.Drawing.Point(423, 54)
      Me.VB6Label9.Name = "VB6Label9"
      Me.VB6Label9.Size = New System.Drawing.Size(75, 13)
      Me.VB6Label9.TabIndex = 378
      Me.VB6Label9.Text = "E-mail Pessoal"
      Me.txCampo_029.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txCampo_029.Location = New System.Drawing.Point(591, 24)
      Me.txCampo_029.MaxLength = 20
      Me.txCampo_029.Name = "txCampo_029"
      Me.txCampo_029.Size = New System.Drawing.Size(100, 20)
      Me.txCampo_029.TabIndex = 49
      Me.txCampo_027.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txCampo_027.Location = New System.Drawing.Point(68, 24)
      Me.txCampo_027.MaxLength = 20
      Me.txCampo_027.Name = "txCampo_027"
      Me.txCampo_027.Size = New System.Drawing.Size(100, 20)
      Me.txCampo_027.TabIndex = 44
      Me.txCampo_028.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txCampo_028.Location = New System.Drawing.Point(292, 24)
      Me.txCampo_028.MaxLength = 20
      Me.txCampo_028.Name = "txCampo_028"
      Me.txCampo_028.Size = New System.Drawing.Size(51, 20)
      Me.txCampo_028.TabIndex = 46
      Me.txCampo_028.Text = " "
      Me.txCampo_059.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txCampo_059.Location = New System.Drawing.Point(244, 52)
      Me.txCampo_059.MaxLength = 70
      Me.txCampo_059.Name = "txCampo_059"
      Me.txCampo_059.Size = New System.Drawing.Size(173, 20)
      Me.txCampo_059.TabIndex = 51
      Me.txCampo_061.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txCampo_061.Location = New System.Drawing.Point(184, 24)
      Me.txCampo_061.MaxLength = 20
      Me.txCampo_061.Name = "txCampo_061"
      Me.txCampo_061.Size = New System.Drawing.Size(100, 20)
      Me.txCampo_061.TabIndex = 45
      Me.txCampo_062.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txCampo_062.Location = New System.Drawing.Point(358, 24)
      Me.txCampo_062.MaxLength = 20
      Me.txCampo_062.Name = "txCampo_062"
      Me.txCampo_062.Size = New System.Drawing.Size(100, 20)
      Me.txCampo_062.TabIndex = 47
      Me.txCampo_060.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txCampo_060.Location = New System.Drawing.Point(68, 52)
      Me.txCampo_060.MaxLength = 50
      Me.txCampo_060.Name = "txCampo_060"
      Me.txCampo_060.Size = New System.Drawing.Size(128, 20)
      Me.txCampo_060.TabIndex = 50
      Me.txCampo_063.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txCampo_063.Location = New System.Drawing.Point(476, 24)
      Me.txCampo_063.MaxLength = 20
      Me.txCampo_063.Name = "txCampo_063"
      Me.txCampo_063.Size = New System.Drawing.Size(100, 20)
      Me.txCampo_063.TabIndex = 48
      Me.Label15.AutoSize = True
      Me.Label15.BackColor = System.Drawing.SystemColors.Control
      Me.Label15.BackStyle = VBLibrary.VB6BackStyleConstants.VB6vbTransparent
      Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label15.Location = New System.Drawing.Point(589, 8)
      Me.Label15.Name = "Label15"
      Me.Label15.Size = New System.Drawing.Size(24, 13)
      Me.Label15.TabIndex = 377
      Me.Label15.Text = "Fax"
      Me.Label6.AutoSize = True
      Me.Label6.BackColor = System.Drawing.SystemColors.Control
      Me.Label6.BackStyle = VBLibrary.VB6BackStyleConstants.VB6vbTransparent
      Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label6.Location = New System.Drawing.Point(289, 8)
      Me.Label6.Name = "Label6"
      Me.Label6.Size = New System.Drawing.Size(37, 13)
      Me.Label6.TabIndex = 376
      Me.Label6.Text = "Ramal"
      Me.Label22.AutoSize = True
      Me.Label22.BackColor = System.Drawing.SystemColors.Control
      Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label22.Location = New System.Drawing.Point(201, 54)
      Me.Label22.Name = "Label22"
      Me.Label22.Size = New System.Drawing.Size(35, 13)
      Me.Label22.TabIndex = 375
      Me.Label22.Text = "E-mail"
      Me.Label91.AutoSize = True
      Me.Label91.BackColor = System.Drawing.SystemColors.Control
      Me.Label91.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label91.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label91.Location = New System.Drawing.Point(355, 8)
      Me.Label91.Name = "Label91"
      Me.Label91.Size = New System.Drawing.Size(39, 13)
      Me.Label91.TabIndex = 374
      Me.Label91.Text = "Celular"
      Me.Label90.AutoSize = True
      Me.Label90.BackColor = System.Drawing.SystemColors.Control
      Me.Label90.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label90.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label90.Location = New System.Drawing.Point(181, 8)
      Me.Label90.Name = "Label90"
      Me.Label90.Size = New System.Drawing.Size(53, 13)
      Me.Label90.TabIndex = 373
      Me.Label90.Text = "Comercial"
      Me.Label92.AutoSize = True
      Me.Label92.BackColor = System.Drawing.SystemColors.Control
      Me.Label92.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label92.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label92.Location = New System.Drawing.Point(32, 55)
      Me.Label92.Name = "Label92"
      Me.Label92.Size = New System.Drawing.Size(33, 13)
      Me.Label92.TabIndex = 372
      Me.Label92.Text = "Local"
      Me.Label93.AutoSize = True
      Me.Label93.BackColor = System.Drawing.SystemColors.Control
      Me.Label93.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label93.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label93.Location = New System.Drawing.Point(65, 8)
      Me.Label93.Name = "Label93"
      Me.Label93.Size = New System.Drawing.Size(62, 13)
      Me.Label93.TabIndex = 371
      Me.Label93.Text = "Residencial"
      Me.Label94.AutoSize = True
      Me.Label94.BackColor = System.Drawing.SystemColors.Control
      Me.Label94.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label94.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label94.Location = New System.Drawing.Point(473, 8)
      Me.Label94.Name = "Label94"
      Me.Label94.Size = New System.Drawing.Size(66, 13)
      Me.Label94.TabIndex = 370
      Me.Label94.Text = "Celular Extra"
      Me.SSTab1_TabPage4.BackColor = System.Drawing.SystemColors.Control
      Me.SSTab1_TabPage4.Controls.Add(Me.Label46)
      Me.SSTab1_TabPage4.Controls.Add(Me.Label45)
      Me.SSTab1_TabPage4.Controls.Add(Me.Label44)
      Me.SSTab1_TabPage4.Controls.Add(Me.Label43)
      Me.SSTab1_TabPage4.Controls.Add(Me.Label42)
      Me.SSTab1_TabPage4.Controls.Add(Me.Label54)
      Me.SSTab1_TabPage4.Controls.Add(Me.Label55)
      Me.SSTab1_TabPage4.Controls.Add(Me.Label56)
      Me.SSTab1_TabPage4.Controls.Add(Me.Label57)
      Me.SSTab1_TabPage4.Controls.Add(Me.Label58)
      Me.SSTab1_TabPage4.Controls.Add(Me.Label64)
      Me.SSTab1_TabPage4.Controls.Add(Me.Label63)
      Me.SSTab1_TabPage4.Controls.Add(Me.Label62)
      Me.SSTab1_TabPage4.Controls.Add(Me.Label61)
      Me.SSTab1_TabPage4.Controls.Add(Me.Label60)
      Me.SSTab1_TabPage4.Controls.Add(Me.Label59)
      Me.SSTab1_TabPage4.Controls.Add(Me.Label67)
      Me.SSTab1_TabPage4.Controls.Add(Me.Label66)
      Me.SSTab1_TabPage4.Controls.Add(Me.Label65)
      Me.SSTab1_TabPage4.Controls.Add(Me.Label7)
      Me.SSTab1_TabPage4.Controls.Add(Me.Label8)
      Me.SSTab1_TabPage4.Controls.Add(Me.Label9)
      Me.SSTab1_TabPage4.Controls.Add(Me.Label11)
      Me.SSTab1_TabPage4.Controls.Add(Me.Label112)
      Me.SSTab1_TabPage4.Controls.Add(Me.Label114)
      Me.SSTab1_TabPage4.Controls.Add(Me.Label115)
      Me.SSTab1_TabPage4.Controls.Add(Me.Label116)
      Me.SSTab1_TabPage4.Controls.Add(Me.Label117)
      Me.SSTab1_TabPage4.Controls.Add(Me.Label123)
      Me.SSTab1_TabPage4.Controls.Add(Me.Label124)
      Me.SSTab1_TabPage4.Controls.Add(Me.Label142)
      Me.SSTab1_TabPage4.Controls.Add(Me.Label143)
      Me.SSTab1_TabPage4.Controls.Add(Me.txeCampo_035)
      Me.SSTab1_TabPage4.Controls.Add(Me.txeCampo_028)
      Me.SSTab1_TabPage4.Controls.Add(Me.txeCampo_024)
      Me.SSTab1_TabPage4.Controls.Add(Me.txeCampo_021)
      Me.SSTab1_TabPage4.Controls.Add(Me.txeCampo_011)
      Me.SSTab1_TabPage4.Controls.Add(Me.txeCampo_010)
      Me.SSTab1_TabPage4.Controls.Add(Me.txeCampo_009)
      Me.SSTab1_TabPage4.Controls.Add(Me.txeCampo_007)
      Me.SSTab1_TabPage4.Controls.Add(Me.txeCampo_008)
      Me.SSTab1_TabPage4.Controls.Add(Me.txeCampo_020)
      Me.SSTab1_TabPage4.Controls.Add(Me.txCampo_031)
      Me.SSTab1_TabPage4.Controls.Add(Me.txCampo_030)
      Me.SSTab1_TabPage4.Controls.Add(Me.txCampo_034)
      Me.SSTab1_TabPage4.Controls.Add(Me.txCampo_032)
      Me.SSTab1_TabPage4.Controls.Add(Me.txCampo_033)
      Me.SSTab1_TabPage4.Controls.Add(Me.txCampo_035)
      Me.SSTab1_TabPage4.Controls.Add(Me.txCampo_038)
      Me.SSTab1_TabPage4.Controls.Add(Me.txCampo_040)
      Me.SSTab1_TabPage4.Controls.Add(Me.txCampo_039)
      Me.SSTab1_TabPage4.Controls.Add(Me.txCampo_037)
      Me.SSTab1_TabPage4.Controls.Add(Me.txCampo_036)
      Me.SSTab1_TabPage4.Controls.Add(Me.txCampo_042)
      Me.SSTab1_TabPage4.Controls.Add(Me.txCampo_041)
      Me.SSTab1_TabPage4.Controls.Add(Me.cmdPlist_008)
      Me.SSTab1_TabPage4.Controls.Add(Me.cmdPlist_009)
      Me.SSTab1_TabPage4.Controls.Add(Me.cmdPlist_010)
      Me.SSTab1_TabPage4.Controls.Add(Me.txCampo_066)
      Me.SSTab1_TabPage4.Controls.Add(Me.txCampo_068)
      Me.SSTab1_TabPage4.Controls.Add(Me.txCampo_070)
      Me.SSTab1_TabPage4.Controls.Add(Me.cmdPlist_021)
      Me.SSTab1_TabPage4.Controls.Add(Me.txCampo_086)
      Me.SSTab1_TabPage4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.SSTab1_TabPage4.Location = New System.Drawing.Point(4, 24)
      Me.SSTab1_TabPage4.Name = "SSTab1_TabPage4"
      Me.SSTab1_TabPage4.Size = New System.Drawing.Size(718, 303)
      Me.SSTab1_TabPage4.TabIndex = 4
      Me.SSTab1_TabPage4.Text = "Doc. Pessoais"
      Me.Label46.Appearance = VBLibrary.VB6AppearanceConstants.VB6vbFlat
      Me.Label46.AutoSize = True
      Me.Label46.BackColor = System.Drawing.SystemColors.Control
      Me.Label46.BackStyle = VBLibrary.VB6BackStyleConstants.VB6vbTransparent
      Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label46.ForeColor = System.Drawing.Color.Blue
      Me.Label46.Location = New System.Drawing.Point(553, 16)
      Me.Label46.Name = "Label46"
      Me.Label46.Size = New System.Drawing.Size(27, 13)
      Me.Label46.TabIndex = 204
      Me.Label46.Text = "CPF"
      Me.Label45.AutoSize = True
      Me.Label45.BackColor = System.Drawing.SystemColors.Control
      Me.Label45.BackStyle = VBLibrary.VB6BackStyleConstants.VB6vbTransparent
      Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label45.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label45.Location = New System.Drawing.Point(445, 16)
      Me.Label45.Name = "Label45"
      Me.Label45.Size = New System.Drawing.Size(40, 13)
      Me.Label45.TabIndex = 210
      Me.Label45.Text = "Estado"
      Me.Label44.AutoSize = True
      Me.Label44.BackColor = System.Drawing.SystemColors.Control
      Me.Label44.BackStyle = VBLibrary.VB6BackStyleConstants.VB6vbTransparent
      Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label44.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label44.Location = New System.Drawing.Point(309, 16)
      Me.Label44.Name = "Label44"
      Me.Label44.Size = New System.Drawing.Size(75, 13)
      Me.Label44.TabIndex = 211
      Me.Label44.Text = "Orgão Emissor"
      Me.Label43.AutoSize = True
      Me.Label43.BackColor = System.Drawing.SystemColors.Control
      Me.Label43.BackStyle = VBLibrary.VB6BackStyleConstants.VB6vbTransparent
      Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label43.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label43.Location = New System.Drawing.Point(221, 16)
      Me.Label43.Name = "Label43"
      Me.Label43.Size = New System.Drawing.Size(87, 13)
      Me.Label43.TabIndex = 212
      Me.Label43.Text = "Data de Emissão"
      Me.Label42.AutoSize = True
      Me.Label42.BackColor = System.Drawing.SystemColors.Control
      Me.Label42.BackStyle = VBLibrary.VB6BackStyleConstants.VB6vbTransparent
      Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label42.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label42.Location = New System.Drawing.Point(89, 16)
      Me.Label42.Name = "Label42"
      Me.Label42.Size = New System.Drawing.Size(47, 13)
      Me.Label42.TabIndex = 213
      Me.Label42.Text = "Número "
      Me.Label54.AutoSize = True
      Me.Label54.BackColor = System.Drawing.SystemColors.Control
      Me.Label54.BackStyle = VBLibrary.VB6BackStyleConstants.VB6vbTransparent
      Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label54.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label54.Location = New System.Drawing.Point(89, 69)
      Me.Label54.Name = "Label54"
      Me.Label54.Size = New System.Drawing.Size(44, 13)
      Me.Label54.TabIndex = 214
      Me.Label54.Text = "Número"
      Me.Label55.AutoSize = True
      Me.Label55.BackColor = System.Drawing.SystemColors.Control
      Me.Label55.BackStyle = VBLibrary.VB6BackStyleConstants.VB6vbTransparent
      Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label55.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label55.Location = New System.Drawing.Point(222, 69)
      Me.Label55.Name = "Label55"
      Me.Label55.Size = New System.Drawing.Size(32, 13)
      Me.Label55.TabIndex = 215
      Me.Label55.Text = "Zona"
      Me.Label56.AutoSize = True
      Me.Label56.BackColor = System.Drawing.SystemColors.Control
      Me.Label56.BackStyle = VBLibrary.VB6BackStyleConstants.VB6vbTransparent
      Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label56.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label56.Location = New System.Drawing.Point(301, 69)
      Me.Label56.Name = "Label56"
      Me.Label56.Size = New System.Drawing.Size(38, 13)
      Me.Label56.TabIndex = 216
      Me.Label56.Text = "Seção"
      Me.Label57.AutoSize = True
      Me.Label57.BackColor = System.Drawing.SystemColors.Control
      Me.Label57.BackStyle = VBLibrary.VB6BackStyleConstants.VB6vbTransparent
      Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label57.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label57.Location = New System.Drawing.Point(389, 69)
      Me.Label57.Name = "Label57"
      Me.Label57.Size = New System.Drawing.Size(87, 13)
      Me.Label57.TabIndex = 217
      Me.Label57.Text = "Data de Emissão"
      Me.Label58.AutoSize = True
      Me.Label58.BackColor = System.Drawing.SystemColors.Control
      Me.Label58.BackStyle = VBLibrary.VB6BackStyleConstants.VB6vbTransparent
      Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label58.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label58.Location = New System.Drawing.Point(477, 69)
      Me.Label58.Name = "Label58"
      Me.Label58.Size = New System.Drawing.Size(40, 13)
      Me.Label58.TabIndex = 218
      Me.Label58.Text = "Estado"
      Me.Label64.AutoSize = True
      Me.Label64.BackColor = System.Drawing.SystemColors.Control
      Me.Label64.BackStyle = VBLibrary.VB6BackStyleConstants.VB6vbTransparent
      Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label64.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label64.Location = New System.Drawing.Point(553, 126)
      Me.Label64.Name = "Label64"
      Me.Label64.Size = New System.Drawing.Size(40, 13)
      Me.Label64.TabIndex = 219
      Me.Label64.Text = "Estado"
      Me.Label63.AutoSize = True
      Me.Label63.BackColor = System.Drawing.SystemColors.Control
      Me.Label63.BackStyle = VBLibrary.VB6BackStyleConstants.VB6vbTransparent
      Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label63.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label63.Location = New System.Drawing.Point(469, 126)
      Me.Label63.Name = "Label63"
      Me.Label63.Size = New System.Drawing.Size(72, 13)
      Me.Label63.TabIndex = 220
      Me.Label63.Text = "Data Emissão"
      Me.Label62.AutoSize = True
      Me.Label62.BackColor = System.Drawing.SystemColors.Control
      Me.Label62.BackStyle = VBLibrary.VB6BackStyleConstants.VB6vbTransparent
      Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label62.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label62.Location = New System.Drawing.Point(381, 126)
      Me.Label62.Name = "Label62"
      Me.Label62.Size = New System.Drawing.Size(75, 13)
      Me.Label62.TabIndex = 221
      Me.Label62.Text = "Tipo Dispensa"
      Me.Label61.AutoSize = True
      Me.Label61.BackColor = System.Drawing.SystemColors.Control
      Me.Label61.BackStyle = VBLibrary.VB6BackStyleConstants.VB6vbTransparent
      Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label61.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label61.Location = New System.Drawing.Point(301, 126)
      Me.Label61.Name = "Label61"
      Me.Label61.Size = New System.Drawing.Size(52, 13)
      Me.Label61.TabIndex = 222
      Me.Label61.Text = "Categoria"
      Me.Label60.AutoSize = True
      Me.Label60.BackColor = System.Drawing.SystemColors.Control
      Me.Label60.BackStyle = VBLibrary.VB6BackStyleConstants.VB6vbTransparent
      Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label60.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label60.Location = New System.Drawing.Point(221, 126)
      Me.Label60.Name = "Label60"
      Me.Label60.Size = New System.Drawing.Size(45, 13)
      Me.Label60.TabIndex = 223
      Me.Label60.Text = "Espécie"
      Me.Label59.AutoSize = True
      Me.Label59.BackColor = System.Drawing.SystemColors.Control
      Me.Label59.BackStyle = VBLibrary.VB6BackStyleConstants.VB6vbTransparent
      Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label59.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label59.Location = New System.Drawing.Point(89, 126)
      Me.Label59.Name = "Label59"
      Me.Label59.Size = New System.Drawing.Size(97, 13)
      Me.Label59.TabIndex = 224
      Me.Label59.Text = "Número Certificado"
      Me.Label67.AutoSize = True
      Me.Label67.BackColor = System.Drawing.SystemColors.Control
      Me.Label67.BackStyle = VBLibrary.VB6BackStyleConstants.VB6vbTransparent
      Me.Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label67.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label67.Location = New System.Drawing.Point(545, 187)
      Me.Label67.Name = "Label67"
      Me.Label67.Size = New System.Drawing.Size(63, 13)
      Me.Label67.TabIndex = 225
      Me.Label67.Text = "Vencimento"
      Me.Label66.AutoSize = True
      Me.Label66.BackColor = System.Drawing.SystemColors.Control
      Me.Label66.BackStyle = VBLibrary.VB6BackStyleConstants.VB6vbTransparent
      Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label66.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label66.Location = New System.Drawing.Point(336, 187)
      Me.Label66.Name = "Label66"
      Me.Label66.Size = New System.Drawing.Size(52, 13)
      Me.Label66.TabIndex = 226
      Me.Label66.Text = "Categoria"
      Me.Label65.AutoSize = True
      Me.Label65.BackColor = System.Drawing.SystemColors.Control
      Me.Label65.BackStyle = VBLibrary.VB6BackStyleConstants.VB6vbTransparent
      Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label65.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label65.Location = New System.Drawing.Point(89, 187)
      Me.Label65.Name = "Label65"
      Me.Label65.Size = New System.Drawing.Size(95, 13)
      Me.Label65.TabIndex = 227
      Me.Label65.Text = "Número Prontuário"
      Me.Label7.BackColor = System.Drawing.SystemColors.Control
      Me.Label7.BackStyle = VBLibrary.VB6BackStyleConstants.VB6vbTransparent
      Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label7.ForeColor = System.Drawing.Color.Blue
      Me.Label7.Location = New System.Drawing.Point(10, 26)
      Me.Label7.Name = "Label7"
      Me.Label7.Size = New System.Drawing.Size(75, 35)
      Me.Label7.TabIndex = 228
      Me.Label7.Text = "Documento de Identidade"
      Me.Label8.BackColor = System.Drawing.SystemColors.Control
      Me.Label8.BackStyle = VBLibrary.VB6BackStyleConstants.VB6vbTransparent
      Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label8.ForeColor = System.Drawing.Color.Blue
      Me.Label8.Location = New System.Drawing.Point(10, 79)
      Me.Label8.Name = "Label8"
      Me.Label8.Size = New System.Drawing.Size(56, 34)
      Me.Label8.TabIndex = 229
      Me.Label8.Text = "Título Eleitoral"
      Me.Label9.BackColor = System.Drawing.SystemColors.Control
      Me.Label9.BackStyle = VBLibrary.VB6BackStyleConstants.VB6vbTransparent
      Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label9.ForeColor = System.Drawing.Color.Blue
      Me.Label9.Location = New System.Drawing.Point(10, 136)
      Me.Label9.Name = "Label9"
      Me.Label9.Size = New System.Drawing.Size(61, 31)
      Me.Label9.TabIndex = 230
      Me.Label9.Text = "Certificado Militar"
      Me.Label11.BackColor = System.Drawing.SystemColors.Control
      Me.Label11.BackStyle = VBLibrary.VB6BackStyleConstants.VB6vbTransparent
      Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label11.ForeColor = System.Drawing.Color.Blue
      Me.Label11.Location = New System.Drawing.Point(10, 188)
      Me.Label11.Name = "Label11"
      Me.Label11.Size = New System.Drawing.Size(73, 35)
      Me.Label11.TabIndex = 231
      Me.Label11.Text = "Habilitação de Motorista"
      Me.Label112.AutoSize = True
      Me.Label112.BackColor = System.Drawing.SystemColors.Control
      Me.Label112.BackStyle = VBLibrary.VB6BackStyleConstants.VB6vbTransparent
      Me.Label112.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label112.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label112.Location = New System.Drawing.Point(89, 242)
      Me.Label112.Name = "Label112"
      Me.Label112.Size = New System.Drawing.Size(113, 13)
      Me.Label112.TabIndex = 312
      Me.Label112.Text = "Número Registro - RIC"
      Me.Label114.AutoSize = True
      Me.Label114.BackColor = System.Drawing.SystemColors.Control
      Me.Label114.BackStyle = VBLibrary.VB6BackStyleConstants.VB6vbTransparent
      Me.Label114.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label114.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label114.Location = New System.Drawing.Point(241, 242)
      Me.Label114.Name = "Label114"
      Me.Label114.Size = New System.Drawing.Size(75, 13)
      Me.Label114.TabIndex = 316
      Me.Label114.Text = "Orgão Emissor"
      Me.Label115.BackColor = System.Drawing.SystemColors.Control
      Me.Label115.BackStyle = VBLibrary.VB6BackStyleConstants.VB6vbTransparent
      Me.Label115.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label115.ForeColor = System.Drawing.Color.Blue
      Me.Label115.Location = New System.Drawing.Point(10, 249)
      Me.Label115.Name = "Label115"
      Me.Label115.Size = New System.Drawing.Size(79, 30)
      Me.Label115.TabIndex = 317
      Me.Label115.Text = "Registro de Identidade Civil"
      Me.Label116.AutoSize = True
      Me.Label116.BackColor = System.Drawing.SystemColors.Control
      Me.Label116.BackStyle = VBLibrary.VB6BackStyleConstants.VB6vbTransparent
      Me.Label116.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label116.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label116.Location = New System.Drawing.Point(369, 242)
      Me.Label116.Name = "Label116"
      Me.Label116.Size = New System.Drawing.Size(87, 13)
      Me.Label116.TabIndex = 318
      Me.Label116.Text = "Data de Emissão"
      Me.Label117.Appearance = VBLibrary.VB6AppearanceConstants.VB6vbFlat
      Me.Label117.AutoSize = True
      Me.Label117.BackColor = System.Drawing.SystemColors.Control
      Me.Label117.BackStyle = VBLibrary.VB6BackStyleConstants.VB6vbTransparent
      Me.Label117.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label117.ForeColor = System.Drawing.Color.Blue
      Me.Label117.Location = New System.Drawing.Point(557, 242)
      Me.Label117.Name = "Label117"
      Me.Label117.Size = New System.Drawing.Size(155, 13)
      Me.Label117.TabIndex = 319
      Me.Label117.Text = "Nro. Cartão Nacional de Saúde"
      Me.Label123.AutoSize = True
      Me.Label123.BackColor = System.Drawing.SystemColors.Control
      Me.Label123.BackStyle = VBLibrary.VB6BackStyleConstants.VB6vbTransparent
      Me.Label123.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label123.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label123.Location = New System.Drawing.Point(389, 187)
      Me.Label123.Name = "Label123"
      Me.Label123.Size = New System.Drawing.Size(72, 13)
      Me.Label123.TabIndex = 324
      Me.Label123.Text = "Data Emissão"
      Me.Label124.AutoSize = True
      Me.Label124.BackColor = System.Drawing.SystemColors.Control
      Me.Label124.BackStyle = VBLibrary.VB6BackStyleConstants.VB6vbTransparent
      Me.Label124.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label124.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label124.Location = New System.Drawing.Point(222, 187)
      Me.Label124.Name = "Label124"
      Me.Label124.Size = New System.Drawing.Size(75, 13)
      Me.Label124.TabIndex = 325
      Me.Label124.Text = "Orgão Emissor"
      Me.Label142.AutoSize = True
      Me.Label142.BackColor = System.Drawing.SystemColors.Control
      Me.Label142.BackStyle = VBLibrary.VB6BackStyleConstants.VB6vbTransparent
      Me.Label142.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label142.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label142.Location = New System.Drawing.Point(473, 187)
      Me.Label142.Name = "Label142"
      Me.Label142.Size = New System.Drawing.Size(40, 13)
      Me.Label142.TabIndex = 353
      Me.Label142.Text = "Estado"
      Me.Label143.AutoSize = True
      Me.Label143.BackColor = System.Drawing.SystemColors.Control
      Me.Label143.BackStyle = VBLibrary.VB6BackStyleConstants.VB6vbTransparent
      Me.Label143.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label143.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label143.Location = New System.Drawing.Point(629, 187)
      Me.Label143.Name = "Label143"
      Me.Label143.Size = New System.Drawing.Size(83, 13)
      Me.Label143.TabIndex = 354
      Me.Label143.Text = "Prim.Habilitação"
      Me.txeCampo_035.ClipMode = VBLibrary.MSMask.ClipModeConstants.VB6UseTyped
      Me.txeCampo_035.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
      Me.txeCampo_035.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txeCampo_035.HidePromptOnLeave = True
      Me.txeCampo_035.Location = New System.Drawing.Point(632, 205)
      Me.txeCampo_035.Mask = "##/##/####"
      Me.txeCampo_035.Name = "txeCampo_035"
      Me.txeCampo_035.ResetOnPrompt = False
      Me.txeCampo_035.ResetOnSpace = False
      Me.txeCampo_035.Size = New System.Drawing.Size(77, 20)
      Me.txeCampo_035.TabIndex = 77
      Me.txeCampo_035.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
      Me.txeCampo_028.ClipMode = VBLibrary.MSMask.ClipModeConstants.VB6UseTyped
      Me.txeCampo_028.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
      Me.txeCampo_028.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txeCampo_028.HidePromptOnLeave = True
      Me.txeCampo_028.Location = New System.Drawing.Point(392, 205)
      Me.txeCampo_028.Mask = "##/##/####"
      Me.txeCampo_028.Name = "txeCampo_028"
      Me.txeCampo_028.ResetOnPrompt = False
      Me.txeCampo_028.ResetOnSpace = False
      Me.txeCampo_028.Size = New System.Drawing.Size(77, 20)
      Me.txeCampo_028.TabIndex = 74
      Me.txeCampo_028.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
      Me.txeCampo_024.ClipMode = VBLibrary.MSMask.ClipModeConstants.VB6UseTyped
      Me.txeCampo_024.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
      Me.txeCampo_024.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txeCampo_024.HidePromptOnLeave = True
      Me.txeCampo_024.Location = New System.Drawing.Point(372, 260)
      Me.txeCampo_024.Mask = "##/##/####"
      Me.txeCampo_024.Name = "txeCampo_024"
      Me.txeCampo_024.ResetOnPrompt = False
      Me.txeCampo_024.ResetOnSpace = False
      Me.txeCampo_024.Size = New System.Drawing.Size(77, 20)
      Me.txeCampo_024.TabIndex = 80
      Me.txeCampo_024.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
      Me.txeCampo_021.AllowPromptAsInput = False
      Me.txeCampo_021.ClipMode = VBLibrary.MSMask.ClipModeConstants.VB6UseTyped
      Me.txeCampo_021.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
      Me.txeCampo_021.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txeCampo_021.HidePromptOnLeave = True
      Me.txeCampo_021.Location = New System.Drawing.Point(92, 260)
      Me.txeCampo_021.Name = "txeCampo_021"
      Me.txeCampo_021.ResetOnPrompt = False
      Me.txeCampo_021.ResetOnSpace = False
      Me.txeCampo_021.Size = New System.Drawing.Size(143, 20)
      Me.txeCampo_021.TabIndex = 78
      Me.txeCampo_021.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
      Me.txeCampo_011.ClipMode = VBLibrary.MSMask.ClipModeConstants.VB6UseTyped

    End Sub

End Class
