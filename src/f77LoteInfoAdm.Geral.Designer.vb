Partial Class f77LoteInfoAdm
    Inherits VBLibrary.VB6Form

#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f77LoteInfoAdm))
		Me.txCampo_007.Size = New System.Drawing.Size(39, 20)
		Me.txCampo_007.TabIndex = 15
		Me.txCampo_007.Tag = "NACIONAL"
		Me.txCampo_006.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCampo_006.Location = New System.Drawing.Point(118, 20)
		Me.txCampo_006.Name = "txCampo_006"
		Me.txCampo_006.Size = New System.Drawing.Size(39, 20)
		Me.txCampo_006.TabIndex = 13
		Me.txCampo_006.Tag = "ESTCIVIL"
		Me.cmdPlist_027.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPlist_027.DisabledPicture = CType(resources.GetObject("cmdPlist_027.DisabledPicture"), System.Drawing.Image)
		Me.cmdPlist_027.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPlist_027.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPlist_027.Location = New System.Drawing.Point(162, 19)
		Me.cmdPlist_027.Name = "cmdPlist_027"
		Me.cmdPlist_027.Picture = CType(resources.GetObject("cmdPlist_027.Picture"), System.Drawing.Image)
		Me.cmdPlist_027.Size = New System.Drawing.Size(24, 22)
		Me.cmdPlist_027.TabIndex = 14
		Me.cmdPlist_027.Text = "..."
		Me.cmdPlist_027.UseVisualStyleBackColor = False
		Me.cmdPlist_026.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPlist_026.DisabledPicture = CType(resources.GetObject("cmdPlist_026.DisabledPicture"), System.Drawing.Image)
		Me.cmdPlist_026.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPlist_026.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPlist_026.Location = New System.Drawing.Point(162, 43)
		Me.cmdPlist_026.Name = "cmdPlist_026"
		Me.cmdPlist_026.Picture = CType(resources.GetObject("cmdPlist_026.Picture"), System.Drawing.Image)
		Me.cmdPlist_026.Size = New System.Drawing.Size(24, 22)
		Me.cmdPlist_026.TabIndex = 16
		Me.cmdPlist_026.Text = "..."
		Me.cmdPlist_026.UseVisualStyleBackColor = False
		Me.cmdPlist_025.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPlist_025.DisabledPicture = CType(resources.GetObject("cmdPlist_025.DisabledPicture"), System.Drawing.Image)
		Me.cmdPlist_025.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPlist_025.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPlist_025.Location = New System.Drawing.Point(162, 67)
		Me.cmdPlist_025.Name = "cmdPlist_025"
		Me.cmdPlist_025.Picture = CType(resources.GetObject("cmdPlist_025.Picture"), System.Drawing.Image)
		Me.cmdPlist_025.Size = New System.Drawing.Size(24, 22)
		Me.cmdPlist_025.TabIndex = 18
		Me.cmdPlist_025.Text = "..."
		Me.cmdPlist_025.UseVisualStyleBackColor = False
		Me.FrSexo.BackColor = System.Drawing.SystemColors.Control
		Me.FrSexo.Controls.Add(Me.opOpc_000)
		Me.FrSexo.Controls.Add(Me.opOpc_001)
		Me.FrSexo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FrSexo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FrSexo.Location = New System.Drawing.Point(420, 40)
		Me.FrSexo.Name = "FrSexo"
		Me.FrSexo.Size = New System.Drawing.Size(161, 53)
		Me.FrSexo.TabIndex = 134
		Me.FrSexo.TabStop = False
		Me.opOpc_000.BackColor = System.Drawing.SystemColors.Control
		Me.opOpc_000.Checked = True
		Me.opOpc_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opOpc_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opOpc_000.Location = New System.Drawing.Point(6, 30)
		Me.opOpc_000.Name = "opOpc_000"
		Me.opOpc_000.Size = New System.Drawing.Size(76, 17)
		Me.opOpc_000.TabIndex = 20
		Me.opOpc_000.TabStop = True
		Me.opOpc_000.Text = "Masculino"
		Me.opOpc_000.UseVisualStyleBackColor = False
		Me.opOpc_001.BackColor = System.Drawing.SystemColors.Control
		Me.opOpc_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opOpc_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opOpc_001.Location = New System.Drawing.Point(86, 30)
		Me.opOpc_001.Name = "opOpc_001"
		Me.opOpc_001.Size = New System.Drawing.Size(72, 17)
		Me.opOpc_001.TabIndex = 21
		Me.opOpc_001.TabStop = True
		Me.opOpc_001.Text = "Feminino"
		Me.opOpc_001.UseVisualStyleBackColor = False
		Me.Label36.AutoSize = True
		Me.Label36.BackColor = System.Drawing.SystemColors.Control
		Me.Label36.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label36.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label36.Location = New System.Drawing.Point(23, 70)
		Me.Label36.Name = "Label36"
		Me.Label36.Size = New System.Drawing.Size(92, 13)
		Me.Label36.TabIndex = 140
		Me.Label36.Text = "Grau de Instrução"
		Me.Label33.AutoSize = True
		Me.Label33.BackColor = System.Drawing.SystemColors.Control
		Me.Label33.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label33.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label33.Location = New System.Drawing.Point(40, 47)
		Me.Label33.Name = "Label33"
		Me.Label33.Size = New System.Drawing.Size(75, 13)
		Me.Label33.TabIndex = 139
		Me.Label33.Text = "Nacionalidade"
		Me.Label32.AutoSize = True
		Me.Label32.BackColor = System.Drawing.SystemColors.Control
		Me.Label32.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label32.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label32.Location = New System.Drawing.Point(53, 23)
		Me.Label32.Name = "Label32"
		Me.Label32.Size = New System.Drawing.Size(62, 13)
		Me.Label32.TabIndex = 138
		Me.Label32.Text = "Estado Civil"
		Me.lblEstCiv.AutoSize = True
		Me.lblEstCiv.BackColor = System.Drawing.SystemColors.Control
		Me.lblEstCiv.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.lblEstCiv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblEstCiv.ForeColor = System.Drawing.Color.Blue
		Me.lblEstCiv.Location = New System.Drawing.Point(189, 21)
		Me.lblEstCiv.Name = "lblEstCiv"
		Me.lblEstCiv.Size = New System.Drawing.Size(0, 13)
		Me.lblEstCiv.TabIndex = 137
		Me.lblNacion.AutoSize = True
		Me.lblNacion.BackColor = System.Drawing.SystemColors.Control
		Me.lblNacion.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.lblNacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblNacion.ForeColor = System.Drawing.Color.Blue
		Me.lblNacion.Location = New System.Drawing.Point(190, 45)
		Me.lblNacion.Name = "lblNacion"
		Me.lblNacion.Size = New System.Drawing.Size(0, 13)
		Me.lblNacion.TabIndex = 136
		Me.lblGrauInstr.AutoSize = True
		Me.lblGrauInstr.BackColor = System.Drawing.SystemColors.Control
		Me.lblGrauInstr.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.lblGrauInstr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblGrauInstr.ForeColor = System.Drawing.Color.Blue
		Me.lblGrauInstr.Location = New System.Drawing.Point(189, 69)
		Me.lblGrauInstr.Name = "lblGrauInstr"
		Me.lblGrauInstr.Size = New System.Drawing.Size(0, 13)
		Me.lblGrauInstr.TabIndex = 135
		Me.SSTab1_TabPage2.BackColor = System.Drawing.SystemColors.Control
		Me.SSTab1_TabPage2.Controls.Add(Me.cmdPlist_036)
		Me.SSTab1_TabPage2.Controls.Add(Me.txCampo_031)
		Me.SSTab1_TabPage2.Controls.Add(Me.Frame3)
		Me.SSTab1_TabPage2.Controls.Add(Me.cmdPlist_007)
		Me.SSTab1_TabPage2.Controls.Add(Me.cmdPlist_006)
		Me.SSTab1_TabPage2.Controls.Add(Me.cmdPlist_005)
		Me.SSTab1_TabPage2.Controls.Add(Me.cmdPlist_004)
		Me.SSTab1_TabPage2.Controls.Add(Me.cmdPlist_003)
		Me.SSTab1_TabPage2.Controls.Add(Me.cmdPlist_002)
		Me.SSTab1_TabPage2.Controls.Add(Me.cmdPlist_001)
		Me.SSTab1_TabPage2.Controls.Add(Me.txCampo_017)
		Me.SSTab1_TabPage2.Controls.Add(Me.txCampo_018)
		Me.SSTab1_TabPage2.Controls.Add(Me.txCampo_020)
		Me.SSTab1_TabPage2.Controls.Add(Me.txCampo_015)
		Me.SSTab1_TabPage2.Controls.Add(Me.txCampo_016)
		Me.SSTab1_TabPage2.Controls.Add(Me.txCampo_021)
		Me.SSTab1_TabPage2.Controls.Add(Me.txCampo_019)
		Me.SSTab1_TabPage2.Controls.Add(Me.txeCampo_002)
		Me.SSTab1_TabPage2.Controls.Add(Me.txeCampo_001)
		Me.SSTab1_TabPage2.Controls.Add(Me.txeCampo_003)
		Me.SSTab1_TabPage2.Controls.Add(Me.lblNomeSubContratado)
		Me.SSTab1_TabPage2.Controls.Add(Me.lblTitSubContratado)
		Me.SSTab1_TabPage2.Controls.Add(Me.Label59)
		Me.SSTab1_TabPage2.Controls.Add(Me.lblBanco)
		Me.SSTab1_TabPage2.Controls.Add(Me.lblMaoObra)
		Me.SSTab1_TabPage2.Controls.Add(Me.lblCdGrps)
		Me.SSTab1_TabPage2.Controls.Add(Me.lblCdReceb)
		Me.SSTab1_TabPage2.Controls.Add(Me.lblTpSal)
		Me.SSTab1_TabPage2.Controls.Add(Me.lblMotivo)
		Me.SSTab1_TabPage2.Controls.Add(Me.lblTpContr)
		Me.SSTab1_TabPage2.Controls.Add(Me.Label6)
		Me.SSTab1_TabPage2.Controls.Add(Me.Label7)
		Me.SSTab1_TabPage2.Controls.Add(Me.Label10)
		Me.SSTab1_TabPage2.Controls.Add(Me.Label11)
		Me.SSTab1_TabPage2.Controls.Add(Me.Label12)
		Me.SSTab1_TabPage2.Controls.Add(Me.Label13)
		Me.SSTab1_TabPage2.Controls.Add(Me.Label14)
		Me.SSTab1_TabPage2.Controls.Add(Me.Label3)
		Me.SSTab1_TabPage2.Controls.Add(Me.Label15)
		Me.SSTab1_TabPage2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SSTab1_TabPage2.Location = New System.Drawing.Point(4, 24)
		Me.SSTab1_TabPage2.Name = "SSTab1_TabPage2"
		Me.SSTab1_TabPage2.Size = New System.Drawing.Size(597, 261)
		Me.SSTab1_TabPage2.TabIndex = 2
		Me.SSTab1_TabPage2.Text = "Geral"
		Me.cmdPlist_036.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPlist_036.DisabledPicture = CType(resources.GetObject("cmdPlist_036.DisabledPicture"), System.Drawing.Image)
		Me.cmdPlist_036.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPlist_036.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPlist_036.Location = New System.Drawing.Point(156, 223)
		Me.cmdPlist_036.Name = "cmdPlist_036"
		Me.cmdPlist_036.Picture = CType(resources.GetObject("cmdPlist_036.Picture"), System.Drawing.Image)
		Me.cmdPlist_036.Size = New System.Drawing.Size(24, 22)
		Me.cmdPlist_036.TabIndex = 225
		Me.cmdPlist_036.Text = "..."
		Me.cmdPlist_036.UseVisualStyleBackColor = False
		Me.cmdPlist_036.Visible = False
		Me.txCampo_031.Enabled = False
		Me.txCampo_031.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCampo_031.Location = New System.Drawing.Point(104, 224)
		Me.txCampo_031.MaxLength = 8
		Me.txCampo_031.Name = "txCampo_031"
		Me.txCampo_031.Size = New System.Drawing.Size(49, 20)
		Me.txCampo_031.TabIndex = 224
		Me.txCampo_031.Tag = "SUBCONTR"
		Me.txCampo_031.Visible = False
		Me.Frame3.BackColor = System.Drawing.SystemColors.Control
		Me.Frame3.Controls.Add(Me.txCampo_024)
		Me.Frame3.Controls.Add(Me.cmdPlist_029)
		Me.Frame3.Controls.Add(Me.txCampo_023)
		Me.Frame3.Controls.Add(Me.cmdPlist_028)
		Me.Frame3.Controls.Add(Me.txCampo_022)
		Me.Frame3.Controls.Add(Me.Label23)
		Me.Frame3.Controls.Add(Me.Label22)
		Me.Frame3.Controls.Add(Me.Label1)
		Me.Frame3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame3.Location = New System.Drawing.Point(392, 108)
		Me.Frame3.Name = "Frame3"
		Me.Frame3.Size = New System.Drawing.Size(153, 93)
		Me.Frame3.TabIndex = 96
		Me.Frame3.TabStop = False
		Me.Frame3.Text = "Inf. FGTS e Previdência"
		Me.txCampo_024.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCampo_024.Location = New System.Drawing.Point(84, 64)
		Me.txCampo_024.MaxLength = 2
		Me.txCampo_024.Name = "txCampo_024"
		Me.txCampo_024.Size = New System.Drawing.Size(37, 20)
		Me.txCampo_024.TabIndex = 50
		Me.txCampo_024.Tag = "TABOCOR"
		Me.cmdPlist_029.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPlist_029.DisabledPicture = CType(resources.GetObject("cmdPlist_029.DisabledPicture"), System.Drawing.Image)
		Me.cmdPlist_029.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPlist_029.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPlist_029.Location = New System.Drawing.Point(124, 63)
		Me.cmdPlist_029.Name = "cmdPlist_029"
		Me.cmdPlist_029.Picture = CType(resources.GetObject("cmdPlist_029.Picture"), System.Drawing.Image)
		Me.cmdPlist_029.Size = New System.Drawing.Size(24, 22)
		Me.cmdPlist_029.TabIndex = 51
		Me.cmdPlist_029.Text = "..."
		Me.cmdPlist_029.UseVisualStyleBackColor = False
		Me.txCampo_023.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCampo_023.Location = New System.Drawing.Point(84, 40)
		Me.txCampo_023.MaxLength = 2
		Me.txCampo_023.Name = "txCampo_023"
		Me.txCampo_023.Size = New System.Drawing.Size(37, 20)
		Me.txCampo_023.TabIndex = 49
		Me.cmdPlist_028.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPlist_028.DisabledPicture = CType(resources.GetObject("cmdPlist_028.DisabledPicture"), System.Drawing.Image)
		Me.cmdPlist_028.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPlist_028.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPlist_028.Location = New System.Drawing.Point(124, 15)
		Me.cmdPlist_028.Name = "cmdPlist_028"
		Me.cmdPlist_028.Picture = CType(resources.GetObject("cmdPlist_028.Picture"), System.Drawing.Image)
		Me.cmdPlist_028.Size = New System.Drawing.Size(24, 22)
		Me.cmdPlist_028.TabIndex = 48
		Me.cmdPlist_028.Text = "..."
		Me.cmdPlist_028.UseVisualStyleBackColor = False
		Me.txCampo_022.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCampo_022.Location = New System.Drawing.Point(84, 16)
		Me.txCampo_022.MaxLength = 2
		Me.txCampo_022.Name = "txCampo_022"
		Me.txCampo_022.Size = New System.Drawing.Size(37, 20)
		Me.txCampo_022.TabIndex = 47
		Me.txCampo_022.Tag = "CATEGTRA"
		Me.Label23.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
		Me.Label23.AutoSize = True
		Me.Label23.BackColor = System.Drawing.SystemColors.Control
		Me.Label23.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label23.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label23.Location = New System.Drawing.Point(22, 67)
		Me.Label23.Name = "Label23"
		Me.Label23.Size = New System.Drawing.Size(59, 13)
		Me.Label23.TabIndex = 99
		Me.Label23.Text = "Ocorrência"
		Me.Label22.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
		Me.Label22.AutoSize = True
		Me.Label22.BackColor = System.Drawing.SystemColors.Window
		Me.Label22.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label22.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label22.Location = New System.Drawing.Point(4, 43)
		Me.Label22.Name = "Label22"
		Me.Label22.Size = New System.Drawing.Size(77, 13)
		Me.Label22.TabIndex = 98
		Me.Label22.Text = "Classe Contrib."
		Me.Label1.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
		Me.Label1.AutoSize = True
		Me.Label1.BackColor = System.Drawing.SystemColors.Window
		Me.Label1.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label1.Location = New System.Drawing.Point(15, 19)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(66, 13)
		Me.Label1.TabIndex = 97
		Me.Label1.Text = "Categ. Trab."
		Me.cmdPlist_007.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPlist_007.DisabledPicture = CType(resources.GetObject("cmdPlist_007.DisabledPicture"), System.Drawing.Image)
		Me.cmdPlist_007.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPlist_007.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPlist_007.Location = New System.Drawing.Point(168, 195)
		Me.cmdPlist_007.Name = "cmdPlist_007"
		Me.cmdPlist_007.Picture = CType(resources.GetObject("cmdPlist_007.Picture"), System.Drawing.Image)
		Me.cmdPlist_007.Size = New System.Drawing.Size(24, 22)
		Me.cmdPlist_007.TabIndex = 43
		Me.cmdPlist_007.Text = "..."
		Me.cmdPlist_007.UseVisualStyleBackColor = False
		Me.cmdPlist_006.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPlist_006.DisabledPicture = CType(resources.GetObject("cmdPlist_006.DisabledPicture"), System.Drawing.Image)
		Me.cmdPlist_006.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPlist_006.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPlist_006.Location = New System.Drawing.Point(156, 167)
		Me.cmdPlist_006.Name = "cmdPlist_006"
		Me.cmdPlist_006.Picture = CType(resources.GetObject("cmdPlist_006.Picture"), System.Drawing.Image)
		Me.cmdPlist_006.Size = New System.Drawing.Size(24, 22)
		Me.cmdPlist_006.TabIndex = 41
		Me.cmdPlist_006.Text = "..."
		Me.cmdPlist_006.UseVisualStyleBackColor = False
		Me.cmdPlist_005.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPlist_005.DisabledPicture = CType(resources.GetObject("cmdPlist_005.DisabledPicture"), System.Drawing.Image)
		Me.cmdPlist_005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPlist_005.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPlist_005.Location = New System.Drawing.Point(156, 139)
		Me.cmdPlist_005.Name = "cmdPlist_005"
		Me.cmdPlist_005.Picture = CType(resources.GetObject("cmdPlist_005.Picture"), System.Drawing.Image)
		Me.cmdPlist_005.Size = New System.Drawing.Size(24, 22)
		Me.cmdPlist_005.TabIndex = 39
		Me.cmdPlist_005.Text = "..."
		Me.cmdPlist_005.UseVisualStyleBackColor = False
		Me.cmdPlist_004.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPlist_004.DisabledPicture = CType(resources.GetObject("cmdPlist_004.DisabledPicture"), System.Drawing.Image)
		Me.cmdPlist_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPlist_004.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPlist_004.Location = New System.Drawing.Point(156, 111)
		Me.cmdPlist_004.Name = "cmdPlist_004"
		Me.cmdPlist_004.Picture = CType(resources.GetObject("cmdPlist_004.Picture"), System.Drawing.Image)
		Me.cmdPlist_004.Size = New System.Drawing.Size(24, 22)
		Me.cmdPlist_004.TabIndex = 37
		Me.cmdPlist_004.Text = "..."
		Me.cmdPlist_004.UseVisualStyleBackColor = False
		Me.cmdPlist_003.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPlist_003.DisabledPicture = CType(resources.GetObject("cmdPlist_003.DisabledPicture"), System.Drawing.Image)
		Me.cmdPlist_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPlist_003.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPlist_003.Location = New System.Drawing.Point(156, 83)
		Me.cmdPlist_003.Name = "cmdPlist_003"
		Me.cmdPlist_003.Picture = CType(resources.GetObject("cmdPlist_003.Picture"), System.Drawing.Image)
		Me.cmdPlist_003.Size = New System.Drawing.Size(24, 22)
		Me.cmdPlist_003.TabIndex = 35
		Me.cmdPlist_003.Text = "..."
		Me.cmdPlist_003.UseVisualStyleBackColor = False
		Me.cmdPlist_002.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPlist_002.DisabledPicture = CType(resources.GetObject("cmdPlist_002.DisabledPicture"), System.Drawing.Image)
		Me.cmdPlist_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPlist_002.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPlist_002.Location = New System.Drawing.Point(156, 55)
		Me.cmdPlist_002.Name = "cmdPlist_002"
		Me.cmdPlist_002.Picture = CType(resources.GetObject("cmdPlist_002.Picture"), System.Drawing.Image)
		Me.cmdPlist_002.Size = New System.Drawing.Size(24, 22)
		Me.cmdPlist_002.TabIndex = 33
		Me.cmdPlist_002.Text = "..."
		Me.cmdPlist_002.UseVisualStyleBackColor = False
		Me.cmdPlist_001.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPlist_001.DisabledPicture = CType(resources.GetObject("cmdPlist_001.DisabledPicture"), System.Drawing.Image)
		Me.cmdPlist_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPlist_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPlist_001.Location = New System.Drawing.Point(156, 27)
		Me.cmdPlist_001.Name = "cmdPlist_001"
		Me.cmdPlist_001.Picture = CType(resources.GetObject("cmdPlist_001.Picture"), System.Drawing.Image)
		Me.cmdPlist_001.Size = New System.Drawing.Size(24, 22)
		Me.cmdPlist_001.TabIndex = 31
		Me.cmdPlist_001.Text = "..."
		Me.cmdPlist_001.UseVisualStyleBackColor = False
		Me.txCampo_017.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCampo_017.Location = New System.Drawing.Point(104, 84)
		Me.txCampo_017.Name = "txCampo_017"
		Me.txCampo_017.Size = New System.Drawing.Size(49, 20)
		Me.txCampo_017.TabIndex = 34
		Me.txCampo_017.Tag = "TIPOSAL"
		Me.txCampo_018.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCampo_018.Location = New System.Drawing.Point(104, 112)
		Me.txCampo_018.Name = "txCampo_018"
		Me.txCampo_018.Size = New System.Drawing.Size(49, 20)
		Me.txCampo_018.TabIndex = 36
		Me.txCampo_018.Tag = "CODRECEB"
		Me.txCampo_020.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCampo_020.Location = New System.Drawing.Point(104, 168)
		Me.txCampo_020.Name = "txCampo_020"
		Me.txCampo_020.Size = New System.Drawing.Size(49, 20)
		Me.txCampo_020.TabIndex = 40
		Me.txCampo_020.Tag = "MAOOBRA"
		Me.txCampo_015.BackColor = System.Drawing.Color.White
		Me.txCampo_015.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCampo_015.ForeColor = System.Drawing.Color.Black
		Me.txCampo_015.Location = New System.Drawing.Point(104, 28)
		Me.txCampo_015.Name = "txCampo_015"
		Me.txCampo_015.Size = New System.Drawing.Size(49, 20)
		Me.txCampo_015.TabIndex = 30
		Me.txCampo_015.Tag = "TIPCONTR"
		Me.txCampo_016.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCampo_016.Location = New System.Drawing.Point(104, 56)
		Me.txCampo_016.Name = "txCampo_016"
		Me.txCampo_016.Size = New System.Drawing.Size(49, 20)
		Me.txCampo_016.TabIndex = 32
		Me.txCampo_016.Tag = "MOTCONTR"
		Me.txCampo_021.Enabled = False
		Me.txCampo_021.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCampo_021.Location = New System.Drawing.Point(104, 196)
		Me.txCampo_021.MaxLength = 8
		Me.txCampo_021.Name = "txCampo_021"
		Me.txCampo_021.Size = New System.Drawing.Size(61, 20)
		Me.txCampo_021.TabIndex = 42
		Me.txCampo_019.Enabled = False
		Me.txCampo_019.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCampo_019.Location = New System.Drawing.Point(104, 140)
		Me.txCampo_019.Name = "txCampo_019"
		Me.txCampo_019.Size = New System.Drawing.Size(49, 20)
		Me.txCampo_019.TabIndex = 38
		Me.txeCampo_002.AllowPromptAsInput = False
		Me.txeCampo_002.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txeCampo_002.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txeCampo_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txeCampo_002.HidePromptOnLeave = True
		Me.txeCampo_002.Location = New System.Drawing.Point(468, 52)
		Me.txeCampo_002.Name = "txeCampo_002"
		Me.txeCampo_002.ResetOnPrompt = False
		Me.txeCampo_002.ResetOnSpace = False
		Me.txeCampo_002.Size = New System.Drawing.Size(76, 20)
		Me.txeCampo_002.TabIndex = 45
		Me.txeCampo_002.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
		Me.txeCampo_001.AllowPromptAsInput = False
		Me.txeCampo_001.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txeCampo_001.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txeCampo_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txeCampo_001.HidePromptOnLeave = True
		Me.txeCampo_001.Location = New System.Drawing.Point(468, 24)
		Me.txeCampo_001.Name = "txeCampo_001"
		Me.txeCampo_001.ResetOnPrompt = False
		Me.txeCampo_001.ResetOnSpace = False
		Me.txeCampo_001.Size = New System.Drawing.Size(76, 20)
		Me.txeCampo_001.TabIndex = 44
		Me.txeCampo_001.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
		Me.txeCampo_003.AllowPromptAsInput = False
		Me.txeCampo_003.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txeCampo_003.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txeCampo_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txeCampo_003.HidePromptOnLeave = True
		Me.txeCampo_003.Location = New System.Drawing.Point(468, 80)
		Me.txeCampo_003.Name = "txeCampo_003"
		Me.txeCampo_003.ResetOnPrompt = False
		Me.txeCampo_003.ResetOnSpace = False
		Me.txeCampo_003.Size = New System.Drawing.Size(76, 20)
		Me.txeCampo_003.TabIndex = 46
		Me.txeCampo_003.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
		Me.lblNomeSubContratado.BackColor = System.Drawing.SystemColors.Control
		Me.lblNomeSubContratado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblNomeSubContratado.ForeColor = System.Drawing.Color.Blue
		Me.lblNomeSubContratado.Location = New System.Drawing.Point(183, 228)
		Me.lblNomeSubContratado.Name = "lblNomeSubContratado"
		Me.lblNomeSubContratado.Size = New System.Drawing.Size(364, 13)
		Me.lblNomeSubContratado.TabIndex = 226
		Me.lblNomeSubContratado.Visible = False
		Me.lblTitSubContratado.AutoSize = True
		Me.lblTitSubContratado.BackColor = System.Drawing.SystemColors.Control
		Me.lblTitSubContratado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTitSubContratado.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblTitSubContratado.Location = New System.Drawing.Point(23, 227)
		Me.lblTitSubContratado.Name = "lblTitSubContratado"
		Me.lblTitSubContratado.Size = New System.Drawing.Size(78, 13)
		Me.lblTitSubContratado.TabIndex = 223
		Me.lblTitSubContratado.Text = "SubContratado"
		Me.lblTitSubContratado.Visible = False
		Me.Label59.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
		Me.Label59.AutoSize = True
		Me.Label59.BackColor = System.Drawing.SystemColors.Window
		Me.Label59.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label59.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label59.Location = New System.Drawing.Point(360, 83)
		Me.Label59.Name = "Label59"
		Me.Label59.Size = New System.Drawing.Size(105, 13)
		Me.Label59.TabIndex = 208
		Me.Label59.Text = "Térm. Prorrog. Contr."
		Me.lblBanco.BackColor = System.Drawing.SystemColors.Control
		Me.lblBanco.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.lblBanco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblBanco.ForeColor = System.Drawing.Color.Blue
		Me.lblBanco.Location = New System.Drawing.Point(196, 199)
		Me.lblBanco.Name = "lblBanco"
		Me.lblBanco.Size = New System.Drawing.Size(256, 13)
		Me.lblBanco.TabIndex = 115
		Me.lblMaoObra.BackColor = System.Drawing.SystemColors.Control
		Me.lblMaoObra.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.lblMaoObra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblMaoObra.ForeColor = System.Drawing.Color.Blue
		Me.lblMaoObra.Location = New System.Drawing.Point(183, 171)
		Me.lblMaoObra.Name = "lblMaoObra"
		Me.lblMaoObra.Size = New System.Drawing.Size(200, 13)
		Me.lblMaoObra.TabIndex = 114
		Me.lblCdGrps.BackColor = System.Drawing.SystemColors.Control
		Me.lblCdGrps.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.lblCdGrps.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblCdGrps.ForeColor = System.Drawing.Color.Blue
		Me.lblCdGrps.Location = New System.Drawing.Point(183, 143)
		Me.lblCdGrps.Name = "lblCdGrps"
		Me.lblCdGrps.Size = New System.Drawing.Size(200, 13)
		Me.lblCdGrps.TabIndex = 113
		Me.lblCdReceb.BackColor = System.Drawing.SystemColors.Control
		Me.lblCdReceb.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.lblCdReceb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblCdReceb.ForeColor = System.Drawing.Color.Blue
		Me.lblCdReceb.Location = New System.Drawing.Point(183, 115)
		Me.lblCdReceb.Name = "lblCdReceb"
		Me.lblCdReceb.Size = New System.Drawing.Size(200, 13)
		Me.lblCdReceb.TabIndex = 112
		Me.lblTpSal.BackColor = System.Drawing.SystemColors.Control
		Me.lblTpSal.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.lblTpSal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTpSal.ForeColor = System.Drawing.Color.Blue
		Me.lblTpSal.Location = New System.Drawing.Point(183, 87)
		Me.lblTpSal.Name = "lblTpSal"
		Me.lblTpSal.Size = New System.Drawing.Size(200, 13)
		Me.lblTpSal.TabIndex = 111
		Me.lblMotivo.BackColor = System.Drawing.SystemColors.Control
		Me.lblMotivo.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.lblMotivo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblMotivo.ForeColor = System.Drawing.Color.Blue
		Me.lblMotivo.Location = New System.Drawing.Point(183, 59)
		Me.lblMotivo.Name = "lblMotivo"
		Me.lblMotivo.Size = New System.Drawing.Size(200, 13)
		Me.lblMotivo.TabIndex = 110
		Me.lblTpContr.BackColor = System.Drawing.SystemColors.Control
		Me.lblTpContr.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.lblTpContr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTpContr.ForeColor = System.Drawing.Color.Blue
		Me.lblTpContr.Location = New System.Drawing.Point(183, 31)
		Me.lblTpContr.Name = "lblTpContr"
		Me.lblTpContr.Size = New System.Drawing.Size(200, 13)
		Me.lblTpContr.TabIndex = 109
		Me.Label6.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
		Me.Label6.AutoSize = True
		Me.Label6.BackColor = System.Drawing.SystemColors.Window
		Me.Label6.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label6.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label6.Location = New System.Drawing.Point(23, 87)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(78, 13)
		Me.Label6.TabIndex = 108
		Me.Label6.Text = "Tipo de Salário"
		Me.Label7.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
		Me.Label7.AutoSize = True
		Me.Label7.BackColor = System.Drawing.SystemColors.Window
		Me.Label7.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label7.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label7.Location = New System.Drawing.Point(6, 115)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(95, 13)
		Me.Label7.TabIndex = 107
		Me.Label7.Text = "Cod. Recebimento"
		Me.Label10.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
		Me.Label10.AutoSize = True
		Me.Label10.BackColor = System.Drawing.SystemColors.Window
		Me.Label10.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label10.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label10.Location = New System.Drawing.Point(32, 171)
		Me.Label10.Name = "Label10"
		Me.Label10.Size = New System.Drawing.Size(69, 13)
		Me.Label10.TabIndex = 106
		Me.Label10.Text = "Mão de Obra"
		Me.Label11.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
		Me.Label11.AutoSize = True
		Me.Label11.BackColor = System.Drawing.SystemColors.Window
		Me.Label11.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label11.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label11.Location = New System.Drawing.Point(413, 27)
		Me.Label11.Name = "Label11"
		Me.Label11.Size = New System.Drawing.Size(52, 13)
		Me.Label11.TabIndex = 105
		Me.Label11.Text = "Admissão"
		Me.Label12.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
		Me.Label12.AutoSize = True
		Me.Label12.BackColor = System.Drawing.SystemColors.Window
		Me.Label12.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label12.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label12.Location = New System.Drawing.Point(15, 31)
		Me.Label12.Name = "Label12"
		Me.Label12.Size = New System.Drawing.Size(86, 13)
		Me.Label12.TabIndex = 104
		Me.Label12.Text = "Tipo de Contrato"
		Me.Label13.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
		Me.Label13.AutoSize = True
		Me.Label13.BackColor = System.Drawing.SystemColors.Window
		Me.Label13.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label13.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label13.Location = New System.Drawing.Point(4, 59)
		Me.Label13.Name = "Label13"
		Me.Label13.Size = New System.Drawing.Size(97, 13)
		Me.Label13.TabIndex = 103
		Me.Label13.Text = "Motivo do Contrato"
		Me.Label14.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
		Me.Label14.AutoSize = True
		Me.Label14.BackColor = System.Drawing.SystemColors.Window
		Me.Label14.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label14.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label14.Location = New System.Drawing.Point(388, 55)
		Me.Label14.Name = "Label14"
		Me.Label14.Size = New System.Drawing.Size(77, 13)
		Me.Label14.TabIndex = 102
		Me.Label14.Text = "Térm. Contrato"
		Me.Label3.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
		Me.Label3.AutoSize = True
		Me.Label3.BackColor = System.Drawing.SystemColors.Window
		Me.Label3.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label3.Location = New System.Drawing.Point(4, 199)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(97, 13)
		Me.Label3.TabIndex = 101
		Me.Label3.Text = "Cód. Banco Pagto."
		Me.Label15.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
		Me.Label15.AutoSize = True
		Me.Label15.BackColor = System.Drawing.SystemColors.Window
		Me.Label15.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label15.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label15.Location = New System.Drawing.Point(47, 143)
		Me.Label15.Name = "Label15"
		Me.Label15.Size = New System.Drawing.Size(54, 13)
		Me.Label15.TabIndex = 100
		Me.Label15.Text = "Cód. GPS"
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
		Me.SSTab1_TabPage3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SSTab1_TabPage3.Location = New System.Drawing.Point(4, 24)
		Me.SSTab1_TabPage3.Name = "SSTab1_TabPage3"
		Me.SSTab1_TabPage3.Size = New System.Drawing.Size(597, 261)
		Me.SSTab1_TabPage3.TabIndex = 3
		Me.SSTab1_TabPage3.Text = "Empregado"
		Me.txCampo_027.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCampo_027.Location = New System.Drawing.Point(208, 92)
		Me.txCampo_027.MaxLength = 3
		Me.txCampo_027.Multiline = True
		Me.txCampo_027.Name = "txCampo_027"
		Me.txCampo_027.Size = New System.Drawing.Size(37, 19)
		Me.txCampo_027.TabIndex = 56
		Me.txCampo_027.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txCampo_042.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCampo_042.Location = New System.Drawing.Point(476, 92)
		Me.txCampo_042.MaxLength = 5
	End Sub
#End Region
End Class
