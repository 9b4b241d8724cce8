Partial Class f77CadBasico
	Inherits VBLibrary.VB6Form

	'NOTE: The following procedure is required by the WIN Form Designer
	'It can be modified using the WIN Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()>
	Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f77CadBasico))
        Me.txCampo_013.Location = New System.Drawing.Point(104, 47)
        Me.txCampo_013.MaxLength = 20
        Me.txCampo_013.Name = "txCampo_013"
        Me.txCampo_013.Size = New System.Drawing.Size(453, 20)
        Me.txCampo_013.TabIndex = 15
        Me.txCampo_012.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_012.Location = New System.Drawing.Point(104, 20)
        Me.txCampo_012.MaxLength = 40
        Me.txCampo_012.Name = "txCampo_012"
        Me.txCampo_012.Size = New System.Drawing.Size(452, 20)
        Me.txCampo_012.TabIndex = 14
        Me.txCampo_015.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_015.Location = New System.Drawing.Point(104, 236)
        Me.txCampo_015.MaxLength = 40
        Me.txCampo_015.Name = "txCampo_015"
        Me.txCampo_015.Size = New System.Drawing.Size(509, 20)
        Me.txCampo_015.TabIndex = 22
        Me.txCampo_014.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_014.Location = New System.Drawing.Point(104, 209)
        Me.txCampo_014.Name = "txCampo_014"
        Me.txCampo_014.Size = New System.Drawing.Size(89, 20)
        Me.txCampo_014.TabIndex = 21
        Me.txCampo_014.Tag = "ESPECIAL"
        Me.cmdPlist_004.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_004.DisabledPicture = CType(resources.GetObject("cmdPlist_004.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_004.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_004.Location = New System.Drawing.Point(196, 208)
        Me.cmdPlist_004.Name = "cmdPlist_004"
        Me.cmdPlist_004.Picture = CType(resources.GetObject("cmdPlist_004.Picture"), System.Drawing.Image)
        Me.cmdPlist_004.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_004.TabIndex = 208
        Me.cmdPlist_004.Text = "..."
        Me.cmdPlist_004.UseVisualStyleBackColor = False
        Me.Frame5.BackColor = System.Drawing.SystemColors.Control
        Me.Frame5.Controls.Add(Me.opOpc_007)
        Me.Frame5.Controls.Add(Me.opOpc_006)
        Me.Frame5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame5.Location = New System.Drawing.Point(568, 12)
        Me.Frame5.Name = "Frame5"
        Me.Frame5.Size = New System.Drawing.Size(133, 57)
        Me.Frame5.TabIndex = 249
        Me.Frame5.TabStop = False
        Me.Frame5.Text = "Tipo de Empresa"
        Me.opOpc_007.BackColor = System.Drawing.SystemColors.Control
        Me.opOpc_007.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opOpc_007.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opOpc_007.Location = New System.Drawing.Point(76, 28)
        Me.opOpc_007.Name = "opOpc_007"
        Me.opOpc_007.Size = New System.Drawing.Size(47, 16)
        Me.opOpc_007.TabIndex = 158
        Me.opOpc_007.TabStop = True
        Me.opOpc_007.Text = "CEI"
        Me.opOpc_007.UseVisualStyleBackColor = False
        Me.opOpc_006.BackColor = System.Drawing.SystemColors.Control
        Me.opOpc_006.Checked = True
        Me.opOpc_006.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opOpc_006.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opOpc_006.Location = New System.Drawing.Point(12, 28)
        Me.opOpc_006.Name = "opOpc_006"
        Me.opOpc_006.Size = New System.Drawing.Size(60, 16)
        Me.opOpc_006.TabIndex = 156
        Me.opOpc_006.TabStop = True
        Me.opOpc_006.Text = "CNPJ"
        Me.opOpc_006.UseVisualStyleBackColor = False
        Me.SSTab1_TabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage2.Controls.Add(Me.frContatoEmerg)
        Me.SSTab1_TabPage2.Controls.Add(Me.Frame11)
        Me.SSTab1_TabPage2.Controls.Add(Me.Frame1_006)
        Me.SSTab1_TabPage2.Controls.Add(Me.Frame1_007)
        Me.SSTab1_TabPage2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage2.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage2.Name = "SSTab1_TabPage2"
        Me.SSTab1_TabPage2.Size = New System.Drawing.Size(718, 303)
        Me.SSTab1_TabPage2.TabIndex = 2
        Me.SSTab1_TabPage2.Text = "Filiação"
        Me.frContatoEmerg.BackColor = System.Drawing.SystemColors.Control
        Me.frContatoEmerg.Controls.Add(Me.txCampo_112)
        Me.frContatoEmerg.Controls.Add(Me.VB6Label8)
        Me.frContatoEmerg.Controls.Add(Me.txCampo_111)
        Me.frContatoEmerg.Controls.Add(Me.VB6Label7)
        Me.frContatoEmerg.Controls.Add(Me.txCampo_110)
        Me.frContatoEmerg.Controls.Add(Me.VB6Label6)
        Me.frContatoEmerg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frContatoEmerg.ForeColor = System.Drawing.Color.Blue
        Me.frContatoEmerg.Location = New System.Drawing.Point(8, 223)
        Me.frContatoEmerg.Name = "frContatoEmerg"
        Me.frContatoEmerg.Size = New System.Drawing.Size(414, 74)
        Me.frContatoEmerg.TabIndex = 422
        Me.frContatoEmerg.TabStop = False
        Me.frContatoEmerg.Text = "Contato de Emergência"
        Me.frContatoEmerg.Visible = False
        Me.txCampo_112.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_112.Location = New System.Drawing.Point(269, 49)
        Me.txCampo_112.MaxLength = 70
        Me.txCampo_112.Name = "txCampo_112"
        Me.txCampo_112.Size = New System.Drawing.Size(139, 20)
        Me.txCampo_112.TabIndex = 423
        Me.VB6Label8.AutoSize = True
        Me.VB6Label8.BackColor = System.Drawing.SystemColors.Control
        Me.VB6Label8.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.VB6Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VB6Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VB6Label8.Location = New System.Drawing.Point(178, 52)
        Me.VB6Label8.Name = "VB6Label8"
        Me.VB6Label8.Size = New System.Drawing.Size(87, 13)
        Me.VB6Label8.TabIndex = 424
        Me.VB6Label8.Text = "Grau Parentesco"
        Me.txCampo_111.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_111.Location = New System.Drawing.Point(59, 48)
        Me.txCampo_111.MaxLength = 70
        Me.txCampo_111.Name = "txCampo_111"
        Me.txCampo_111.Size = New System.Drawing.Size(114, 20)
        Me.txCampo_111.TabIndex = 421
        Me.VB6Label7.AutoSize = True
        Me.VB6Label7.BackColor = System.Drawing.SystemColors.Control
        Me.VB6Label7.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.VB6Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VB6Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VB6Label7.Location = New System.Drawing.Point(7, 51)
        Me.VB6Label7.Name = "VB6Label7"
        Me.VB6Label7.Size = New System.Drawing.Size(49, 13)
        Me.VB6Label7.TabIndex = 422
        Me.VB6Label7.Text = "Telefone"
        Me.txCampo_110.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_110.Location = New System.Drawing.Point(59, 21)
        Me.txCampo_110.MaxLength = 70
        Me.txCampo_110.Name = "txCampo_110"
        Me.txCampo_110.Size = New System.Drawing.Size(349, 20)
        Me.txCampo_110.TabIndex = 419
        Me.VB6Label6.AutoSize = True
        Me.VB6Label6.BackColor = System.Drawing.SystemColors.Control
        Me.VB6Label6.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.VB6Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VB6Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.VB6Label6.Location = New System.Drawing.Point(21, 24)
        Me.VB6Label6.Name = "VB6Label6"
        Me.VB6Label6.Size = New System.Drawing.Size(35, 13)
        Me.VB6Label6.TabIndex = 420
        Me.VB6Label6.Text = "Nome"
        Me.Frame11.BackColor = System.Drawing.SystemColors.Control
        Me.Frame11.Controls.Add(Me.chkOpc_005)
        Me.Frame11.Controls.Add(Me.chkOpc_004)
        Me.Frame11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame11.ForeColor = System.Drawing.Color.Blue
        Me.Frame11.Location = New System.Drawing.Point(428, 226)
        Me.Frame11.Name = "Frame11"
        Me.Frame11.Size = New System.Drawing.Size(277, 71)
        Me.Frame11.TabIndex = 326
        Me.Frame11.TabStop = False
        Me.Frame11.Text = "eSocial"
        Me.Frame11.Visible = False
        Me.chkOpc_005.BackColor = System.Drawing.SystemColors.Control
        Me.chkOpc_005.Enabled = False
        Me.chkOpc_005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOpc_005.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkOpc_005.Location = New System.Drawing.Point(13, 37)
        Me.chkOpc_005.Name = "chkOpc_005"
        Me.chkOpc_005.Size = New System.Drawing.Size(259, 17)
        Me.chkOpc_005.TabIndex = 328
        Me.chkOpc_005.Text = "Imóvel próprio adquirido com recursos do FGTS"
        Me.chkOpc_005.UseVisualStyleBackColor = False
        Me.chkOpc_004.BackColor = System.Drawing.SystemColors.Control
        Me.chkOpc_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOpc_004.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkOpc_004.Location = New System.Drawing.Point(13, 21)
        Me.chkOpc_004.Name = "chkOpc_004"
        Me.chkOpc_004.Size = New System.Drawing.Size(230, 17)
        Me.chkOpc_004.TabIndex = 327
        Me.chkOpc_004.Text = "Residência pertente ao colaborador"
        Me.chkOpc_004.UseVisualStyleBackColor = False
        Me.Frame1_006.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1_006.Controls.Add(Me.txCampo_018)
        Me.Frame1_006.Controls.Add(Me.txCampo_017)
        Me.Frame1_006.Controls.Add(Me.txCampo_016)
        Me.Frame1_006.Controls.Add(Me.cmdPlist_005)
        Me.Frame1_006.Controls.Add(Me.Label3_011)
        Me.Frame1_006.Controls.Add(Me.Label3_010)
        Me.Frame1_006.Controls.Add(Me.Label3_009)
        Me.Frame1_006.Controls.Add(Me.lblNacMae)
        Me.Frame1_006.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1_006.ForeColor = System.Drawing.Color.Blue
        Me.Frame1_006.Location = New System.Drawing.Point(8, 6)
        Me.Frame1_006.Name = "Frame1_006"
        Me.Frame1_006.Size = New System.Drawing.Size(697, 105)
        Me.Frame1_006.TabIndex = 415
        Me.Frame1_006.TabStop = False
        Me.Frame1_006.Text = "Informações da Mãe"
        Me.txCampo_018.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_018.Location = New System.Drawing.Point(96, 72)
        Me.txCampo_018.Name = "txCampo_018"
        Me.txCampo_018.Size = New System.Drawing.Size(45, 20)
        Me.txCampo_018.TabIndex = 25
        Me.txCampo_018.Tag = "NACIONAL"
        Me.txCampo_017.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_017.Location = New System.Drawing.Point(96, 48)
        Me.txCampo_017.MaxLength = 30
        Me.txCampo_017.Name = "txCampo_017"
        Me.txCampo_017.Size = New System.Drawing.Size(390, 20)
        Me.txCampo_017.TabIndex = 24
        Me.txCampo_016.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_016.Location = New System.Drawing.Point(96, 24)
        Me.txCampo_016.MaxLength = 70
        Me.txCampo_016.Name = "txCampo_016"
        Me.txCampo_016.Size = New System.Drawing.Size(585, 20)
        Me.txCampo_016.TabIndex = 23
        Me.cmdPlist_005.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_005.DisabledPicture = CType(resources.GetObject("cmdPlist_005.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_005.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_005.Location = New System.Drawing.Point(144, 71)
        Me.cmdPlist_005.Name = "cmdPlist_005"
        Me.cmdPlist_005.Picture = CType(resources.GetObject("cmdPlist_005.Picture"), System.Drawing.Image)
        Me.cmdPlist_005.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_005.TabIndex = 416
        Me.cmdPlist_005.Text = "..."
        Me.cmdPlist_005.UseVisualStyleBackColor = False
        Me.Label3_011.AutoSize = True
        Me.Label3_011.BackColor = System.Drawing.SystemColors.Control
        Me.Label3_011.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label3_011.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3_011.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3_011.Location = New System.Drawing.Point(18, 75)
        Me.Label3_011.Name = "Label3_011"
        Me.Label3_011.Size = New System.Drawing.Size(75, 13)
        Me.Label3_011.TabIndex = 420
        Me.Label3_011.Text = "Nacionalidade"
        Me.Label3_010.AutoSize = True
        Me.Label3_010.BackColor = System.Drawing.SystemColors.Control
        Me.Label3_010.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label3_010.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3_010.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3_010.Location = New System.Drawing.Point(43, 51)
        Me.Label3_010.Name = "Label3_010"
        Me.Label3_010.Size = New System.Drawing.Size(50, 13)
        Me.Label3_010.TabIndex = 419
        Me.Label3_010.Text = "Profissão"
        Me.Label3_009.AutoSize = True
        Me.Label3_009.BackColor = System.Drawing.SystemColors.Control
        Me.Label3_009.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label3_009.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3_009.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3_009.Location = New System.Drawing.Point(19, 27)
        Me.Label3_009.Name = "Label3_009"
        Me.Label3_009.Size = New System.Drawing.Size(74, 13)
        Me.Label3_009.TabIndex = 418
        Me.Label3_009.Text = "Nome da Mãe"
        Me.lblNacMae.AutoSize = True
        Me.lblNacMae.BackColor = System.Drawing.SystemColors.Control
        Me.lblNacMae.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNacMae.ForeColor = System.Drawing.Color.Blue
        Me.lblNacMae.Location = New System.Drawing.Point(172, 75)
        Me.lblNacMae.Name = "lblNacMae"
        Me.lblNacMae.Size = New System.Drawing.Size(41, 13)
        Me.lblNacMae.TabIndex = 417
        Me.lblNacMae.Text = "Nacion"
        Me.Frame1_007.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1_007.Controls.Add(Me.txCampo_021)
        Me.Frame1_007.Controls.Add(Me.txCampo_020)
        Me.Frame1_007.Controls.Add(Me.txCampo_019)
        Me.Frame1_007.Controls.Add(Me.cmdPlist_006)
        Me.Frame1_007.Controls.Add(Me.Label3_014)
        Me.Frame1_007.Controls.Add(Me.Label3_013)
        Me.Frame1_007.Controls.Add(Me.Label3_012)
        Me.Frame1_007.Controls.Add(Me.lblNacPai)
        Me.Frame1_007.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1_007.ForeColor = System.Drawing.Color.Blue
        Me.Frame1_007.Location = New System.Drawing.Point(8, 115)
        Me.Frame1_007.Name = "Frame1_007"
        Me.Frame1_007.Size = New System.Drawing.Size(697, 105)
        Me.Frame1_007.TabIndex = 421
        Me.Frame1_007.TabStop = False
        Me.Frame1_007.Text = "Informações do Pai"
        Me.txCampo_021.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_021.Location = New System.Drawing.Point(96, 72)
        Me.txCampo_021.Name = "txCampo_021"
        Me.txCampo_021.Size = New System.Drawing.Size(45, 20)
        Me.txCampo_021.TabIndex = 28
        Me.txCampo_021.Tag = "NACIONAL"
        Me.txCampo_020.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_020.Location = New System.Drawing.Point(96, 48)
        Me.txCampo_020.MaxLength = 30
        Me.txCampo_020.Name = "txCampo_020"
        Me.txCampo_020.Size = New System.Drawing.Size(390, 20)
        Me.txCampo_020.TabIndex = 27
        Me.txCampo_019.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_019.Location = New System.Drawing.Point(96, 24)
        Me.txCampo_019.MaxLength = 70
        Me.txCampo_019.Name = "txCampo_019"
        Me.txCampo_019.Size = New System.Drawing.Size(585, 20)
        Me.txCampo_019.TabIndex = 26
        Me.cmdPlist_006.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_006.DisabledPicture = CType(resources.GetObject("cmdPlist_006.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_006.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_006.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_006.Location = New System.Drawing.Point(144, 71)
        Me.cmdPlist_006.Name = "cmdPlist_006"
        Me.cmdPlist_006.Picture = CType(resources.GetObject("cmdPlist_006.Picture"), System.Drawing.Image)
        Me.cmdPlist_006.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_006.TabIndex = 422
        Me.cmdPlist_006.Text = "..."
        Me.cmdPlist_006.UseVisualStyleBackColor = False
        Me.Label3_014.AutoSize = True
        Me.Label3_014.BackColor = System.Drawing.SystemColors.Control
        Me.Label3_014.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label3_014.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3_014.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3_014.Location = New System.Drawing.Point(18, 75)
        Me.Label3_014.Name = "Label3_014"
        Me.Label3_014.Size = New System.Drawing.Size(75, 13)
        Me.Label3_014.TabIndex = 426
        Me.Label3_014.Text = "Nacionalidade"
        Me.Label3_013.AutoSize = True
        Me.Label3_013.BackColor = System.Drawing.SystemColors.Control
        Me.Label3_013.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label3_013.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3_013.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3_013.Location = New System.Drawing.Point(43, 51)
        Me.Label3_013.Name = "Label3_013"
        Me.Label3_013.Size = New System.Drawing.Size(50, 13)
        Me.Label3_013.TabIndex = 425
        Me.Label3_013.Text = "Profissão"
        Me.Label3_012.AutoSize = True
        Me.Label3_012.BackColor = System.Drawing.SystemColors.Control
        Me.Label3_012.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label3_012.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3_012.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3_012.Location = New System.Drawing.Point(25, 27)
        Me.Label3_012.Name = "Label3_012"
        Me.Label3_012.Size = New System.Drawing.Size(68, 13)
        Me.Label3_012.TabIndex = 424
        Me.Label3_012.Text = "Nome do Pai"
        Me.lblNacPai.AutoSize = True
        Me.lblNacPai.BackColor = System.Drawing.SystemColors.Control
        Me.lblNacPai.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.lblNacPai.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNacPai.ForeColor = System.Drawing.Color.Blue
        Me.lblNacPai.Location = New System.Drawing.Point(172, 75)
        Me.lblNacPai.Name = "lblNacPai"
        Me.lblNacPai.Size = New System.Drawing.Size(41, 13)
        Me.lblNacPai.TabIndex = 423
        Me.lblNacPai.Text = "Nacion"
        Me.SSTab1_TabPage3.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage3.Controls.Add(Me.chkOpc_015)
        Me.SSTab1_TabPage3.Controls.Add(Me.Frame1_003)
        Me.SSTab1_TabPage3.Controls.Add(Me.Frame1_002)
        Me.SSTab1_TabPage3.Controls.Add(Me.Frame1_001)
        Me.SSTab1_TabPage3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage3.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage3.Name = "SSTab1_TabPage3"
        Me.SSTab1_TabPage3.Size = New System.Drawing.Size(718, 303)
        Me.SSTab1_TabPage3.TabIndex = 3
        Me.SSTab1_TabPage3.Text = "Endereço"
        Me.chkOpc_015.BackColor = System.Drawing.SystemColors.Control
        Me.chkOpc_015.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOpc_015.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkOpc_015.Location = New System.Drawing.Point(568, 8)
        Me.chkOpc_015.Name = "chkOpc_015"
        Me.chkOpc_015.Size = New System.Drawing.Size(137, 17)
        Me.chkOpc_015.TabIndex = 351
        Me.chkOpc_015.Text = "Residente no Exterior"
        Me.chkOpc_015.UseVisualStyleBackColor = False
        Me.Frame1_003.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1_003.Controls.Add(Me.txCampo_022)
        Me.Frame1_003.Controls.Add(Me.txCampo_023)
        Me.Frame1_003.Controls.Add(Me.txCampo_024)
        Me.Frame1_003.Controls.Add(Me.txCampo_058)
        Me.Frame1_003.Controls.Add(Me.txCampo_025)
        Me.Frame1_003.Controls.Add(Me.txCampo_026)
        Me.Frame1_003.Controls.Add(Me.cmdPlist_007)
        Me.Frame1_003.Controls.Add(Me.cmdPlist_017)
        Me.Frame1_003.Controls.Add(Me.txCampo_072)
        Me.Frame1_003.Controls.Add(Me.cmdPlist_018)
        Me.Frame1_003.Controls.Add(Me.txeCampo_006)
        Me.Frame1_003.Controls.Add(Me.txeCampo_030)
        Me.Frame1_003.Controls.Add(Me.Label21)
        Me.Frame1_003.Controls.Add(Me.Label20)
        Me.Frame1_003.Controls.Add(Me.Label19)
        Me.Frame1_003.Controls.Add(Me.Label18)
        Me.Frame1_003.Controls.Add(Me.Label17)
        Me.Frame1_003.Controls.Add(Me.Label10)
        Me.Frame1_003.Controls.Add(Me.Label5)
        Me.Frame1_003.Controls.Add(Me.lblTxCampo72)
        Me.Frame1_003.Controls.Add(Me.Label127)
        Me.Frame1_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1_003.ForeColor = System.Drawing.Color.Blue
        Me.Frame1_003.Location = New System.Drawing.Point(8, 14)
        Me.Frame1_003.Name = "Frame1_003"
        Me.Frame1_003.Size = New System.Drawing.Size(697, 95)
        Me.Frame1_003.TabIndex = 387
        Me.Frame1_003.TabStop = False
        Me.Frame1_003.Text = "Brasil"
        Me.txCampo_022.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_022.Location = New System.Drawing.Point(372, 17)
        Me.txCampo_022.MaxLength = 70
        Me.txCampo_022.Name = "txCampo_022"
        Me.txCampo_022.Size = New System.Drawing.Size(319, 20)
        Me.txCampo_022.TabIndex = 391
        Me.txCampo_022.Text = " "
        Me.txCampo_023.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_023.Location = New System.Drawing.Point(46, 41)
        Me.txCampo_023.MaxLength = 10
        Me.txCampo_023.Name = "txCampo_023"
        Me.txCampo_023.Size = New System.Drawing.Size(51, 20)
        Me.txCampo_023.TabIndex = 30
        Me.txCampo_023.Text = " "
        Me.txCampo_024.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_024.Location = New System.Drawing.Point(156, 40)
        Me.txCampo_024.MaxLength = 20
        Me.txCampo_024.Name = "txCampo_024"
        Me.txCampo_024.Size = New System.Drawing.Size(239, 20)
        Me.txCampo_024.TabIndex = 31
        Me.txCampo_024.Text = " "
        Me.txCampo_058.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_058.Location = New System.Drawing.Point(436, 40)
        Me.txCampo_058.MaxLength = 30
        Me.txCampo_058.Name = "txCampo_058"
        Me.txCampo_058.Size = New System.Drawing.Size(255, 20)
        Me.txCampo_058.TabIndex = 32
        Me.txCampo_058.Text = " "
        Me.txCampo_025.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_025.Location = New System.Drawing.Point(46, 65)
        Me.txCampo_025.MaxLength = 30
        Me.txCampo_025.Name = "txCampo_025"
        Me.txCampo_025.Size = New System.Drawing.Size(262, 20)
        Me.txCampo_025.TabIndex = 33
        Me.txCampo_025.Text = " "
        Me.txCampo_026.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_026.Location = New System.Drawing.Point(381, 64)
        Me.txCampo_026.MaxLength = 2
        Me.txCampo_026.Name = "txCampo_026"
        Me.txCampo_026.Size = New System.Drawing.Size(33, 20)
        Me.txCampo_026.TabIndex = 34
        Me.txCampo_026.Tag = "ESTADO"
        Me.cmdPlist_007.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_007.DisabledPicture = CType(resources.GetObject("cmdPlist_007.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_007.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_007.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_007.Location = New System.Drawing.Point(426, 63)
        Me.cmdPlist_007.Name = "cmdPlist_007"
        Me.cmdPlist_007.Picture = CType(resources.GetObject("cmdPlist_007.Picture"), System.Drawing.Image)
        Me.cmdPlist_007.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_007.TabIndex = 390
        Me.cmdPlist_007.Text = "..."
        Me.cmdPlist_007.UseVisualStyleBackColor = False
        Me.cmdPlist_017.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_017.DisabledPicture = CType(resources.GetObject("cmdPlist_017.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_017.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_017.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_017.Location = New System.Drawing.Point(314, 63)
        Me.cmdPlist_017.Name = "cmdPlist_017"
        Me.cmdPlist_017.Picture = CType(resources.GetObject("cmdPlist_017.Picture"), System.Drawing.Image)
        Me.cmdPlist_017.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_017.TabIndex = 389
        Me.cmdPlist_017.Text = "..."
        Me.cmdPlist_017.UseVisualStyleBackColor = False
        Me.txCampo_072.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_072.Location = New System.Drawing.Point(177, 17)
        Me.txCampo_072.MaxLength = 2
        Me.txCampo_072.Name = "txCampo_072"
        Me.txCampo_072.Size = New System.Drawing.Size(33, 20)
        Me.txCampo_072.TabIndex = 29
        Me.txCampo_072.Tag = "TPLOGRAD"
        Me.cmdPlist_018.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_018.DisabledPicture = CType(resources.GetObject("cmdPlist_018.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_018.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_018.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_018.Location = New System.Drawing.Point(213, 16)
        Me.cmdPlist_018.Name = "cmdPlist_018"
        Me.cmdPlist_018.Picture = CType(resources.GetObject("cmdPlist_018.Picture"), System.Drawing.Image)
        Me.cmdPlist_018.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_018.TabIndex = 388
        Me.cmdPlist_018.Text = "..."
        Me.cmdPlist_018.UseVisualStyleBackColor = False
        Me.txeCampo_006.ClipMode = VBLibrary.MSMask.ClipModeConstants.IncludePromptAndLiterals
        Me.txeCampo_006.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeCampo_006.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeCampo_006.HidePromptOnLeave = True
        Me.txeCampo_006.Location = New System.Drawing.Point(46, 17)
        Me.txeCampo_006.Mask = "#####-###"
        Me.txeCampo_006.Name = "txeCampo_006"
        Me.txeCampo_006.ResetOnPrompt = False
        Me.txeCampo_006.ResetOnSpace = False
        Me.txeCampo_006.Size = New System.Drawing.Size(67, 20)
        Me.txeCampo_006.TabIndex = 35
        Me.txeCampo_006.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeCampo_030.ClipMode = VBLibrary.MSMask.ClipModeConstants.IncludePromptAndLiterals
        Me.txeCampo_030.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeCampo_030.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeCampo_030.HidePromptOnLeave = True
        Me.txeCampo_030.Location = New System.Drawing.Point(519, 65)
        Me.txeCampo_030.Name = "txeCampo_030"
        Me.txeCampo_030.ResetOnPrompt = False
        Me.txeCampo_030.ResetOnSpace = False
        Me.txeCampo_030.Size = New System.Drawing.Size(91, 20)
        Me.txeCampo_030.TabIndex = 36
        Me.txeCampo_030.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.SystemColors.Control
        Me.Label21.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(116, 20)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(61, 13)
        Me.Label21.TabIndex = 400
        Me.Label21.Text = "Logradouro"
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.SystemColors.Control
        Me.Label20.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(17, 44)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(27, 13)
        Me.Label20.TabIndex = 399
        Me.Label20.Text = "Nro."
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.SystemColors.Control
        Me.Label19.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(101, 43)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(53, 13)
        Me.Label19.TabIndex = 398
        Me.Label19.Text = "Complem."
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.SystemColors.Control
        Me.Label18.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(397, 43)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(34, 13)
        Me.Label18.TabIndex = 397
        Me.Label18.Text = "Bairro"
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.SystemColors.Control
        Me.Label17.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(5, 68)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(40, 13)
        Me.Label17.TabIndex = 396
        Me.Label17.Text = "Cidade"
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(17, 21)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(26, 13)
        Me.Label10.TabIndex = 395
        Me.Label10.Text = "Cep"
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(339, 67)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 13)
        Me.Label5.TabIndex = 394
        Me.Label5.Text = "Estado"
        Me.lblTxCampo72.BackColor = System.Drawing.SystemColors.Control
        Me.lblTxCampo72.BorderStyle = VBLibrary.VB6BorderStyleConstants.FixedSingle
        Me.lblTxCampo72.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTxCampo72.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTxCampo72.Location = New System.Drawing.Point(239, 18)
        Me.lblTxCampo72.Name = "lblTxCampo72"
        Me.lblTxCampo72.Size = New System.Drawing.Size(124, 19)
        Me.lblTxCampo72.TabIndex = 393
        Me.Label127.AutoSize = True
        Me.Label127.BackColor = System.Drawing.SystemColors.Control
        Me.Label127.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label127.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label127.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label127.Location = New System.Drawing.Point(452, 68)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(64, 13)
        Me.Label127.TabIndex = 392
        Me.Label127.Text = "Cód. Munic."
        Me.Frame1_002.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1_002.Controls.Add(Me.txCampo_073)
        Me.Frame1_002.Controls.Add(Me.txCampo_074)
        Me.Frame1_002.Controls.Add(Me.txCampo_075)
        Me.Frame1_002.Controls.Add(Me.txCampo_076)
        Me.Frame1_002.Controls.Add(Me.txCampo_077)
        Me.Frame1_002.Controls.Add(Me.txCampo_078)
        Me.Frame1_002.Controls.Add(Me.txCampo_079)
        Me.Frame1_002.Controls.Add(Me.cmdPlist_020)
        Me.Frame1_002.Controls.Add(Me.Label129)
        Me.Frame1_002.Controls.Add(Me.Label130)
        Me.Frame1_002.Controls.Add(Me.Label131)
        Me.Frame1_002.Controls.Add(Me.Label132)
        Me.Frame1_002.Controls.Add(Me.Label133)
        Me.Frame1_002.Controls.Add(Me.Label134)
        Me.Frame1_002.Controls.Add(Me.Label135)
        Me.Frame1_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1_002.ForeColor = System.Drawing.Color.Blue
        Me.Frame1_002.Location = New System.Drawing.Point(8, 114)
        Me.Frame1_002.Name = "Frame1_002"
        Me.Frame1_002.Size = New System.Drawing.Size(697, 93)
        Me.Frame1_002.TabIndex = 378
        Me.Frame1_002.TabStop = False
        Me.Frame1_002.Text = "Exterior"
        Me.txCampo_073.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_073.Location = New System.Drawing.Point(68, 16)
        Me.txCampo_073.MaxLength = 3
        Me.txCampo_073.Name = "txCampo_073"
        Me.txCampo_073.Size = New System.Drawing.Size(45, 20)
        Me.txCampo_073.TabIndex = 37
        Me.txCampo_074.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_074.Location = New System.Drawing.Point(206, 16)
        Me.txCampo_074.MaxLength = 70
        Me.txCampo_074.Name = "txCampo_074"
        Me.txCampo_074.Size = New System.Drawing.Size(370, 20)
        Me.txCampo_074.TabIndex = 38
        Me.txCampo_074.Text = " "
        Me.txCampo_075.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_075.Location = New System.Drawing.Point(610, 16)
        Me.txCampo_075.MaxLength = 10
        Me.txCampo_075.Name = "txCampo_075"
        Me.txCampo_075.Size = New System.Drawing.Size(81, 20)
        Me.txCampo_075.TabIndex = 39
        Me.txCampo_075.Text = " "
        Me.txCampo_076.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_076.Location = New System.Drawing.Point(68, 40)
        Me.txCampo_076.MaxLength = 30
        Me.txCampo_076.Name = "txCampo_076"
        Me.txCampo_076.Size = New System.Drawing.Size(227, 20)
        Me.txCampo_076.TabIndex = 40
        Me.txCampo_076.Text = " "
        Me.txCampo_077.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_077.Location = New System.Drawing.Point(336, 40)
        Me.txCampo_077.MaxLength = 60
        Me.txCampo_077.Name = "txCampo_077"
        Me.txCampo_077.Size = New System.Drawing.Size(355, 20)
        Me.txCampo_077.TabIndex = 41
        Me.txCampo_077.Text = " "
        Me.txCampo_078.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_078.Location = New System.Drawing.Point(68, 64)
        Me.txCampo_078.MaxLength = 30
        Me.txCampo_078.Name = "txCampo_078"
        Me.txCampo_078.Size = New System.Drawing.Size(280, 20)
    End Sub

End Class
