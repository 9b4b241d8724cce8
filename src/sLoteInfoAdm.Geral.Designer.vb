Partial Class sLoteInfoAdm
    Inherits VBLibrary.VB6Form
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(sLoteInfoAdm))
        Me.Frame2.Controls.Add(Me.Label21)
        Me.Frame2.Controls.Add(Me.Label20)
        Me.Frame2.Controls.Add(Me.Label5)
        Me.Frame2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(12, 96)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(529, 117)
        Me.Frame2.TabIndex = 142
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Endereço"
        '
        'txCampo_009
        '
        Me.txCampo_009.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_009.Location = New System.Drawing.Point(64, 16)
        Me.txCampo_009.MaxLength = 70
        Me.txCampo_009.Name = "txCampo_009"
        Me.txCampo_009.Size = New System.Drawing.Size(442, 20)
        Me.txCampo_009.TabIndex = 22
        Me.txCampo_009.Text = " "
        '
        'txCampo_010
        '
        Me.txCampo_010.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_010.Location = New System.Drawing.Point(64, 40)
        Me.txCampo_010.MaxLength = 10
        Me.txCampo_010.Name = "txCampo_010"
        Me.txCampo_010.Size = New System.Drawing.Size(83, 20)
        Me.txCampo_010.TabIndex = 23
        Me.txCampo_010.Text = " "
        '
        'txCampo_011
        '
        Me.txCampo_011.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_011.Location = New System.Drawing.Point(224, 40)
        Me.txCampo_011.MaxLength = 20
        Me.txCampo_011.Name = "txCampo_011"
        Me.txCampo_011.Size = New System.Drawing.Size(147, 20)
        Me.txCampo_011.TabIndex = 24
        Me.txCampo_011.Text = " "
        '
        'txCampo_012
        '
        Me.txCampo_012.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_012.Location = New System.Drawing.Point(64, 64)
        Me.txCampo_012.MaxLength = 30
        Me.txCampo_012.Name = "txCampo_012"
        Me.txCampo_012.Size = New System.Drawing.Size(306, 20)
        Me.txCampo_012.TabIndex = 25
        Me.txCampo_012.Text = " "
        '
        'txCampo_013
        '
        Me.txCampo_013.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_013.Location = New System.Drawing.Point(64, 88)
        Me.txCampo_013.MaxLength = 30
        Me.txCampo_013.Name = "txCampo_013"
        Me.txCampo_013.Size = New System.Drawing.Size(208, 20)
        Me.txCampo_013.TabIndex = 26
        Me.txCampo_013.Text = " "
        '
        'txCampo_014
        '
        Me.txCampo_014.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_014.Location = New System.Drawing.Point(328, 88)
        Me.txCampo_014.MaxLength = 2
        Me.txCampo_014.Name = "txCampo_014"
        Me.txCampo_014.Size = New System.Drawing.Size(41, 20)
        Me.txCampo_014.TabIndex = 27
        Me.txCampo_014.Tag = "ESTADO"
        '
        'cmdPlist_012
        '
        Me.cmdPlist_012.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_012.DisabledPicture = CType(resources.GetObject("cmdPlist_012.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_012.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_012.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_012.Location = New System.Drawing.Point(372, 87)
        Me.cmdPlist_012.Name = "cmdPlist_012"
        Me.cmdPlist_012.Picture = CType(resources.GetObject("cmdPlist_012.Picture"), System.Drawing.Image)
        Me.cmdPlist_012.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_012.TabIndex = 28
        Me.cmdPlist_012.Text = "..."
        Me.cmdPlist_012.UseVisualStyleBackColor = False
        '
        'txeCampo_000
        '
        Me.txeCampo_000.AllowPromptAsInput = False
        Me.txeCampo_000.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.txeCampo_000.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeCampo_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeCampo_000.Format = "0000#-###"
        Me.txeCampo_000.HidePromptOnLeave = True
        Me.txeCampo_000.Location = New System.Drawing.Point(432, 88)
        Me.txeCampo_000.Name = "txeCampo_000"
        Me.txeCampo_000.ResetOnPrompt = False
        Me.txeCampo_000.ResetOnSpace = False
        Me.txeCampo_000.Size = New System.Drawing.Size(75, 20)
        Me.txeCampo_000.TabIndex = 29
        Me.txeCampo_000.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.SystemColors.Control
        Me.Label31.BackStyle = VBLibrary.VB6BackStyleConstants.vb6BKSTransparent
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label31.Location = New System.Drawing.Point(34, 19)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(27, 13)
        Me.Label31.TabIndex = 149
        Me.Label31.Text = "Rua"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.SystemColors.Control
        Me.Label26.BackStyle = VBLibrary.VB6BackStyleConstants.vb6BKSTransparent
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Location = New System.Drawing.Point(17, 43)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(44, 13)
        Me.Label26.TabIndex = 148
        Me.Label26.Text = "Número"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.SystemColors.Control
        Me.Label25.BackStyle = VBLibrary.VB6BackStyleConstants.vb6BKSTransparent
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(168, 43)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(53, 13)
        Me.Label25.TabIndex = 147
        Me.Label25.Text = "Complem."
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.SystemColors.Control
        Me.Label24.BackStyle = VBLibrary.VB6BackStyleConstants.vb6BKSTransparent
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(27, 67)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(34, 13)
        Me.Label24.TabIndex = 146
        Me.Label24.Text = "Bairro"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.SystemColors.Control
        Me.Label21.BackStyle = VBLibrary.VB6BackStyleConstants.vb6BKSTransparent
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(21, 91)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(40, 13)
        Me.Label21.TabIndex = 145
        Me.Label21.Text = "Cidade"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.SystemColors.Control
        Me.Label20.BackStyle = VBLibrary.VB6BackStyleConstants.vb6BKSTransparent
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(403, 91)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(26, 13)
        Me.Label20.TabIndex = 144
        Me.Label20.Text = "Cep"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.BackStyle = VBLibrary.VB6BackStyleConstants.vb6BKSTransparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(285, 91)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 13)
        Me.Label5.TabIndex = 143
        Me.Label5.Text = "Estado"
        '
        'SSTab1_TabPage2
        '
        Me.SSTab1_TabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage2.Controls.Add(Me.Label15)
        Me.SSTab1_TabPage2.Controls.Add(Me.Label3)
        Me.SSTab1_TabPage2.Controls.Add(Me.Label14)
        Me.SSTab1_TabPage2.Controls.Add(Me.Label13)
        Me.SSTab1_TabPage2.Controls.Add(Me.Label12)
        Me.SSTab1_TabPage2.Controls.Add(Me.Label11)
        Me.SSTab1_TabPage2.Controls.Add(Me.Label10)
        Me.SSTab1_TabPage2.Controls.Add(Me.Label7)
        Me.SSTab1_TabPage2.Controls.Add(Me.Label6)
        Me.SSTab1_TabPage2.Controls.Add(Me.lblTpContr)
        Me.SSTab1_TabPage2.Controls.Add(Me.lblMotivo)
        Me.SSTab1_TabPage2.Controls.Add(Me.lblTpSal)
        Me.SSTab1_TabPage2.Controls.Add(Me.lblCdReceb)
        Me.SSTab1_TabPage2.Controls.Add(Me.lblCdGrps)
        Me.SSTab1_TabPage2.Controls.Add(Me.lblMaoObra)
        Me.SSTab1_TabPage2.Controls.Add(Me.lblBanco)
        Me.SSTab1_TabPage2.Controls.Add(Me.txeCampo_001)
        Me.SSTab1_TabPage2.Controls.Add(Me.txeCampo_002)
        Me.SSTab1_TabPage2.Controls.Add(Me.txCampo_019)
        Me.SSTab1_TabPage2.Controls.Add(Me.txCampo_021)
        Me.SSTab1_TabPage2.Controls.Add(Me.txCampo_016)
        Me.SSTab1_TabPage2.Controls.Add(Me.txCampo_015)
        Me.SSTab1_TabPage2.Controls.Add(Me.txCampo_020)
        Me.SSTab1_TabPage2.Controls.Add(Me.txCampo_018)
        Me.SSTab1_TabPage2.Controls.Add(Me.txCampo_017)
        Me.SSTab1_TabPage2.Controls.Add(Me.cmdPlist_001)
        Me.SSTab1_TabPage2.Controls.Add(Me.cmdPlist_002)
        Me.SSTab1_TabPage2.Controls.Add(Me.cmdPlist_003)
        Me.SSTab1_TabPage2.Controls.Add(Me.cmdPlist_004)
        Me.SSTab1_TabPage2.Controls.Add(Me.cmdPlist_005)
        Me.SSTab1_TabPage2.Controls.Add(Me.cmdPlist_006)
        Me.SSTab1_TabPage2.Controls.Add(Me.cmdPlist_007)
        Me.SSTab1_TabPage2.Controls.Add(Me.Frame3)
        Me.SSTab1_TabPage2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage2.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage2.Name = "SSTab1_TabPage2"
        Me.SSTab1_TabPage2.Size = New System.Drawing.Size(577, 249)
        Me.SSTab1_TabPage2.TabIndex = 2
        Me.SSTab1_TabPage2.Text = "Geral"
        '
        'Label15
        '
        Me.Label15.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.SystemColors.Window
        Me.Label15.BackStyle = VBLibrary.VB6BackStyleConstants.vb6BKSTransparent
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label15.Location = New System.Drawing.Point(47, 115)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(54, 13)
        Me.Label15.TabIndex = 99
        Me.Label15.Text = "Cód. GPS"
        '
        'Label3
        '
        Me.Label3.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Window
        Me.Label3.BackStyle = VBLibrary.VB6BackStyleConstants.vb6BKSTransparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label3.Location = New System.Drawing.Point(4, 163)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(97, 13)
        Me.Label3.TabIndex = 100
        Me.Label3.Text = "Cód. Banco Pagto."
        '
        'Label14
        '
        Me.Label14.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.SystemColors.Window
        Me.Label14.BackStyle = VBLibrary.VB6BackStyleConstants.vb6BKSTransparent
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label14.Location = New System.Drawing.Point(388, 51)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(77, 13)
        Me.Label14.TabIndex = 101
        Me.Label14.Text = "Térm. Contrato"
        '
        'Label13
        '
        Me.Label13.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.SystemColors.Window
        Me.Label13.BackStyle = VBLibrary.VB6BackStyleConstants.vb6BKSTransparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label13.Location = New System.Drawing.Point(4, 43)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(97, 13)
        Me.Label13.TabIndex = 102
        Me.Label13.Text = "Motivo do Contrato"
        '
        'Label12
        '
        Me.Label12.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.SystemColors.Window
        Me.Label12.BackStyle = VBLibrary.VB6BackStyleConstants.vb6BKSTransparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label12.Location = New System.Drawing.Point(15, 19)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(86, 13)
        Me.Label12.TabIndex = 103
        Me.Label12.Text = "Tipo de Contrato"
        '
        'Label11
        '
        Me.Label11.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.SystemColors.Window
        Me.Label11.BackStyle = VBLibrary.VB6BackStyleConstants.vb6BKSTransparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label11.Location = New System.Drawing.Point(413, 27)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(52, 13)
        Me.Label11.TabIndex = 104
        Me.Label11.Text = "Admissão"
        '
        'Label10
        '
        Me.Label10.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.SystemColors.Window
        Me.Label10.BackStyle = VBLibrary.VB6BackStyleConstants.vb6BKSTransparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label10.Location = New System.Drawing.Point(32, 139)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(69, 13)
        Me.Label10.TabIndex = 105
        Me.Label10.Text = "Mão de Obra"
        '
        'Label7
        '
        Me.Label7.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.SystemColors.Window
        Me.Label7.BackStyle = VBLibrary.VB6BackStyleConstants.vb6BKSTransparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label7.Location = New System.Drawing.Point(6, 91)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(95, 13)
        Me.Label7.TabIndex = 106
        Me.Label7.Text = "Cod. Recebimento"
        '
        'Label6
        '
        Me.Label6.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.SystemColors.Window
        Me.Label6.BackStyle = VBLibrary.VB6BackStyleConstants.vb6BKSTransparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label6.Location = New System.Drawing.Point(23, 67)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(78, 13)
        Me.Label6.TabIndex = 107
        Me.Label6.Text = "Tipo de Salário"
        '
        'lblTpContr
        '
        Me.lblTpContr.BackColor = System.Drawing.SystemColors.Control
        Me.lblTpContr.BackStyle = VBLibrary.VB6BackStyleConstants.vb6BKSTransparent
        Me.lblTpContr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTpContr.ForeColor = System.Drawing.Color.Blue
        Me.lblTpContr.Location = New System.Drawing.Point(183, 20)
        Me.lblTpContr.Name = "lblTpContr"
        Me.lblTpContr.Size = New System.Drawing.Size(200, 13)
        Me.lblTpContr.TabIndex = 108
        '
        'lblMotivo
        '
        Me.lblMotivo.BackColor = System.Drawing.SystemColors.Control
        Me.lblMotivo.BackStyle = VBLibrary.VB6BackStyleConstants.vb6BKSTransparent
        Me.lblMotivo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMotivo.ForeColor = System.Drawing.Color.Blue
        Me.lblMotivo.Location = New System.Drawing.Point(183, 44)
        Me.lblMotivo.Name = "lblMotivo"
        Me.lblMotivo.Size = New System.Drawing.Size(200, 13)
        Me.lblMotivo.TabIndex = 109
        '
        'lblTpSal
        '
        Me.lblTpSal.BackColor = System.Drawing.SystemColors.Control
        Me.lblTpSal.BackStyle = VBLibrary.VB6BackStyleConstants.vb6BKSTransparent
        Me.lblTpSal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTpSal.ForeColor = System.Drawing.Color.Blue
        Me.lblTpSal.Location = New System.Drawing.Point(183, 68)
        Me.lblTpSal.Name = "lblTpSal"
        Me.lblTpSal.Size = New System.Drawing.Size(200, 13)
        Me.lblTpSal.TabIndex = 110
        '
        'lblCdReceb
        '
        Me.lblCdReceb.BackColor = System.Drawing.SystemColors.Control
        Me.lblCdReceb.BackStyle = VBLibrary.VB6BackStyleConstants.vb6BKSTransparent
        Me.lblCdReceb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCdReceb.ForeColor = System.Drawing.Color.Blue
        Me.lblCdReceb.Location = New System.Drawing.Point(183, 92)
        Me.lblCdReceb.Name = "lblCdReceb"
        Me.lblCdReceb.Size = New System.Drawing.Size(200, 13)
        Me.lblCdReceb.TabIndex = 111
        '
        'lblCdGrps
        '
        Me.lblCdGrps.BackColor = System.Drawing.SystemColors.Control
        Me.lblCdGrps.BackStyle = VBLibrary.VB6BackStyleConstants.vb6BKSTransparent
        Me.lblCdGrps.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCdGrps.ForeColor = System.Drawing.Color.Blue
        Me.lblCdGrps.Location = New System.Drawing.Point(183, 116)
        Me.lblCdGrps.Name = "lblCdGrps"
        Me.lblCdGrps.Size = New System.Drawing.Size(200, 13)
        Me.lblCdGrps.TabIndex = 112
        '
        'lblMaoObra
        '
        Me.lblMaoObra.BackColor = System.Drawing.SystemColors.Control
        Me.lblMaoObra.BackStyle = VBLibrary.VB6BackStyleConstants.vb6BKSTransparent
        Me.lblMaoObra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMaoObra.ForeColor = System.Drawing.Color.Blue
        Me.lblMaoObra.Location = New System.Drawing.Point(183, 140)
        Me.lblMaoObra.Name = "lblMaoObra"
        Me.lblMaoObra.Size = New System.Drawing.Size(200, 13)
        Me.lblMaoObra.TabIndex = 113
        '
        'lblBanco
        '
        Me.lblBanco.BackColor = System.Drawing.SystemColors.Control
        Me.lblBanco.BackStyle = VBLibrary.VB6BackStyleConstants.vb6BKSTransparent
        Me.lblBanco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBanco.ForeColor = System.Drawing.Color.Blue
        Me.lblBanco.Location = New System.Drawing.Point(196, 164)
        Me.lblBanco.Name = "lblBanco"
        Me.lblBanco.Size = New System.Drawing.Size(256, 13)
        Me.lblBanco.TabIndex = 114
        '
        'txeCampo_001
        '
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
        '
        'txeCampo_002
        '
        Me.txeCampo_002.AllowPromptAsInput = False
        Me.txeCampo_002.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.txeCampo_002.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeCampo_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeCampo_002.HidePromptOnLeave = True
        Me.txeCampo_002.Location = New System.Drawing.Point(468, 48)
        Me.txeCampo_002.Name = "txeCampo_002"
        Me.txeCampo_002.ResetOnPrompt = False
        Me.txeCampo_002.ResetOnSpace = False
        Me.txeCampo_002.Size = New System.Drawing.Size(76, 20)
        Me.txeCampo_002.TabIndex = 45
        Me.txeCampo_002.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'txCampo_019
        '
        Me.txCampo_019.Enabled = False
        Me.txCampo_019.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_019.Location = New System.Drawing.Point(104, 112)
        Me.txCampo_019.Name = "txCampo_019"
        Me.txCampo_019.Size = New System.Drawing.Size(49, 20)
        Me.txCampo_019.TabIndex = 38
        '
        'txCampo_021
        '
        Me.txCampo_021.Enabled = False
        Me.txCampo_021.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_021.Location = New System.Drawing.Point(104, 160)
        Me.txCampo_021.MaxLength = 8
        Me.txCampo_021.Name = "txCampo_021"
        Me.txCampo_021.Size = New System.Drawing.Size(61, 20)
        Me.txCampo_021.TabIndex = 42
        '
        'txCampo_016
        '
        Me.txCampo_016.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_016.Location = New System.Drawing.Point(104, 40)
        Me.txCampo_016.Name = "txCampo_016"
        Me.txCampo_016.Size = New System.Drawing.Size(49, 20)
        Me.txCampo_016.TabIndex = 32
        Me.txCampo_016.Tag = "MOTCONTR"
        '
        'txCampo_015
        '
        Me.txCampo_015.BackColor = System.Drawing.Color.White
        Me.txCampo_015.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_015.ForeColor = System.Drawing.Color.Black
        Me.txCampo_015.Location = New System.Drawing.Point(104, 16)
        Me.txCampo_015.Name = "txCampo_015"
        Me.txCampo_015.Size = New System.Drawing.Size(49, 20)
        Me.txCampo_015.TabIndex = 30
        Me.txCampo_015.Tag = "TIPCONTR"
        '
        'txCampo_020
        '
        Me.txCampo_020.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_020.Location = New System.Drawing.Point(104, 136)
        Me.txCampo_020.Name = "txCampo_020"
        Me.txCampo_020.Size = New System.Drawing.Size(49, 20)
        Me.txCampo_020.TabIndex = 40
        Me.txCampo_020.Tag = "MAOOBRA"
        '
        'txCampo_018
        '
        Me.txCampo_018.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_018.Location = New System.Drawing.Point(104, 88)
        Me.txCampo_018.Name = "txCampo_018"
        Me.txCampo_018.Size = New System.Drawing.Size(49, 20)
        Me.txCampo_018.TabIndex = 36
        Me.txCampo_018.Tag = "CODRECEB"
        '
        'txCampo_017
        '
        Me.txCampo_017.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_017.Location = New System.Drawing.Point(104, 64)
        Me.txCampo_017.Name = "txCampo_017"
        Me.txCampo_017.Size = New System.Drawing.Size(49, 20)
        Me.txCampo_017.TabIndex = 34
        Me.txCampo_017.Tag = "TIPOSAL"
        '
        'cmdPlist_001
        '
        Me.cmdPlist_001.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_001.DisabledPicture = CType(resources.GetObject("cmdPlist_001.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_001.Location = New System.Drawing.Point(156, 15)
        Me.cmdPlist_001.Name = "cmdPlist_001"
        Me.cmdPlist_001.Picture = CType(resources.GetObject("cmdPlist_001.Picture"), System.Drawing.Image)
        Me.cmdPlist_001.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_001.TabIndex = 31
        Me.cmdPlist_001.Text = "..."
        Me.cmdPlist_001.UseVisualStyleBackColor = False
        '
        'cmdPlist_002
        '
        Me.cmdPlist_002.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_002.DisabledPicture = CType(resources.GetObject("cmdPlist_002.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_002.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_002.Location = New System.Drawing.Point(156, 39)
        Me.cmdPlist_002.Name = "cmdPlist_002"
        Me.cmdPlist_002.Picture = CType(resources.GetObject("cmdPlist_002.Picture"), System.Drawing.Image)
        Me.cmdPlist_002.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_002.TabIndex = 33
        Me.cmdPlist_002.Text = "..."
        Me.cmdPlist_002.UseVisualStyleBackColor = False
        '
        'cmdPlist_003
        '
        Me.cmdPlist_003.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_003.DisabledPicture = CType(resources.GetObject("cmdPlist_003.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_003.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_003.Location = New System.Drawing.Point(156, 63)
        Me.cmdPlist_003.Name = "cmdPlist_003"
        Me.cmdPlist_003.Picture = CType(resources.GetObject("cmdPlist_003.Picture"), System.Drawing.Image)
        Me.cmdPlist_003.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_003.TabIndex = 35
        Me.cmdPlist_003.Text = "..."
        Me.cmdPlist_003.UseVisualStyleBackColor = False
        '
        'cmdPlist_004
        '
        Me.cmdPlist_004.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_004.DisabledPicture = CType(resources.GetObject("cmdPlist_004.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_004.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_004.Location = New System.Drawing.Point(156, 87)
        Me.cmdPlist_004.Name = "cmdPlist_004"
        Me.cmdPlist_004.Picture = CType(resources.GetObject("cmdPlist_004.Picture"), System.Drawing.Image)
        Me.cmdPlist_004.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_004.TabIndex = 37
        Me.cmdPlist_004.Text = "..."
        Me.cmdPlist_004.UseVisualStyleBackColor = False
        '
        'cmdPlist_005
        '
        Me.cmdPlist_005.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_005.DisabledPicture = CType(resources.GetObject("cmdPlist_005.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_005.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_005.Location = New System.Drawing.Point(156, 111)
        Me.cmdPlist_005.Name = "cmdPlist_005"
        Me.cmdPlist_005.Picture = CType(resources.GetObject("cmdPlist_005.Picture"), System.Drawing.Image)
        Me.cmdPlist_005.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_005.TabIndex = 39
        Me.cmdPlist_005.Text = "..."
        Me.cmdPlist_005.UseVisualStyleBackColor = False
        '
        'cmdPlist_006
        '
        Me.cmdPlist_006.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_006.DisabledPicture = CType(resources.GetObject("cmdPlist_006.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_006.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_006.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_006.Location = New System.Drawing.Point(156, 135)
        Me.cmdPlist_006.Name = "cmdPlist_006"
        Me.cmdPlist_006.Picture = CType(resources.GetObject("cmdPlist_006.Picture"), System.Drawing.Image)
        Me.cmdPlist_006.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_006.TabIndex = 41
        Me.cmdPlist_006.Text = "..."
        Me.cmdPlist_006.UseVisualStyleBackColor = False
        '
        'cmdPlist_007
        '
        Me.cmdPlist_007.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_007.DisabledPicture = CType(resources.GetObject("cmdPlist_007.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_007.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_007.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_007.Location = New System.Drawing.Point(168, 159)
        Me.cmdPlist_007.Name = "cmdPlist_007"
        Me.cmdPlist_007.Picture = CType(resources.GetObject("cmdPlist_007.Picture"), System.Drawing.Image)
        Me.cmdPlist_007.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_007.TabIndex = 43
        Me.cmdPlist_007.Text = "..."
        Me.cmdPlist_007.UseVisualStyleBackColor = False
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me.txCampo_024)
        Me.Frame3.Controls.Add(Me.cmdPlist_029)
        Me.Frame3.Controls.Add(Me.txCampo_023)
        Me.Frame3.Controls.Add(Me.cmdPlist_028)
        Me.Frame3.Controls.Add(Me.txCampo_022)
        Me.Frame3.Controls.Add(Me.Label23)
        Me.Frame3.Controls.Add(Me.Label22)
        Me.Frame3.Controls.Add(Me.Label1)
        Me.Frame3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(392, 72)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Size = New System.Drawing.Size(153, 93)
        Me.Frame3.TabIndex = 95
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "Inf. FGTS e Previdência"
        '
        'txCampo_024
        '
        Me.txCampo_024.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_024.Location = New System.Drawing.Point(84, 64)
        Me.txCampo_024.MaxLength = 2
        Me.txCampo_024.Name = "txCampo_024"
        Me.txCampo_024.Size = New System.Drawing.Size(37, 20)
        Me.txCampo_024.TabIndex = 49
        Me.txCampo_024.Tag = "TABOCOR"
        '
        'cmdPlist_029
        '
        Me.cmdPlist_029.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_029.DisabledPicture = CType(resources.GetObject("cmdPlist_029.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_029.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_029.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_029.Location = New System.Drawing.Point(124, 63)
        Me.cmdPlist_029.Name = "cmdPlist_029"
        Me.cmdPlist_029.Picture = CType(resources.GetObject("cmdPlist_029.Picture"), System.Drawing.Image)
        Me.cmdPlist_029.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_029.TabIndex = 50
        Me.cmdPlist_029.Text = "..."
        Me.cmdPlist_029.UseVisualStyleBackColor = False
        '
        'txCampo_023
        '
        Me.txCampo_023.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_023.Location = New System.Drawing.Point(84, 40)
        Me.txCampo_023.MaxLength = 2
        Me.txCampo_023.Name = "txCampo_023"
        Me.txCampo_023.Size = New System.Drawing.Size(37, 20)
        Me.txCampo_023.TabIndex = 48
        '
        'cmdPlist_028
        '
        Me.cmdPlist_028.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_028.DisabledPicture = CType(resources.GetObject("cmdPlist_028.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_028.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_028.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_028.Location = New System.Drawing.Point(124, 15)
        Me.cmdPlist_028.Name = "cmdPlist_028"
        Me.cmdPlist_028.Picture = CType(resources.GetObject("cmdPlist_028.Picture"), System.Drawing.Image)
        Me.cmdPlist_028.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_028.TabIndex = 47
        Me.cmdPlist_028.Text = "..."
        Me.cmdPlist_028.UseVisualStyleBackColor = False
        '
        'txCampo_022
        '
        Me.txCampo_022.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_022.Location = New System.Drawing.Point(84, 16)
        Me.txCampo_022.MaxLength = 2
        Me.txCampo_022.Name = "txCampo_022"
        Me.txCampo_022.Size = New System.Drawing.Size(37, 20)
        Me.txCampo_022.TabIndex = 46
        Me.txCampo_022.Tag = "CATEGTRA"
        '
        'Label23
        '
        Me.Label23.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.SystemColors.Control
        Me.Label23.BackStyle = VBLibrary.VB6BackStyleConstants.vb6BKSTransparent
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label23.Location = New System.Drawing.Point(22, 67)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(59, 13)
        Me.Label23.TabIndex = 98
        Me.Label23.Text = "Ocorrência"
        '
        'Label22
        '
        Me.Label22.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.SystemColors.Window
        Me.Label22.BackStyle = VBLibrary.VB6BackStyleConstants.vb6BKSTransparent
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label22.Location = New System.Drawing.Point(4, 43)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(77, 13)
        Me.Label22.TabIndex = 97
        Me.Label22.Text = "Classe Contrib."
        '
        'Label1
        '
        Me.Label1.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Window
        Me.Label1.BackStyle = VBLibrary.VB6BackStyleConstants.vb6BKSTransparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label1.Location = New System.Drawing.Point(15, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 13)
        Me.Label1.TabIndex = 96
        Me.Label1.Text = "Categ. Trab."
        '
        'SSTab1_TabPage3
        '
        Me.SSTab1_TabPage3.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage3.Controls.Add(Me.Label54)
        Me.SSTab1_TabPage3.Controls.Add(Me.CRMATR1)
        Me.SSTab1_TabPage3.Controls.Add(Me.frEmprGer)
        Me.SSTab1_TabPage3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage3.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage3.Name = "SSTab1_TabPage3"
        Me.SSTab1_TabPage3.Size = New System.Drawing.Size(577, 249)
        Me.SSTab1_TabPage3.TabIndex = 3
        Me.SSTab1_TabPage3.Text = "Empregado"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.BackColor = System.Drawing.SystemColors.Control
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label54.Location = New System.Drawing.Point(12, 124)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(157, 13)
        Me.Label54.TabIndex = 188
        Me.Label54.Text = "Seleção do Supervisor Imediato"
        '
        'CRMATR1
        '
        Me.CRMATR1.BackColor = System.Drawing.SystemColors.Control
        Me.CRMATR1.BackStyle = VBLibrary.VB6BackStyleConstants.vb6BKSTransparent
        Me.CRMATR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRMATR1.Location = New System.Drawing.Point(12, 136)
        Me.CRMATR1.MaximumSize = New System.Drawing.Size(694, 98)
        Me.CRMATR1.MinimumSize = New System.Drawing.Size(414, 76)
        Me.CRMATR1.Name = "CRMATR1"
        Me.CRMATR1.ScaleMode = VBLibrary.VBRUN.ScaleModeConstants.vbPixels
        Me.CRMATR1.Size = New System.Drawing.Size(534, 76)
        Me.CRMATR1.TabIndex = 187
        '
        'frEmprGer
        '
        Me.frEmprGer.BackColor = System.Drawing.SystemColors.Control
        Me.frEmprGer.Controls.Add(Me.txCampo_042)
        Me.frEmprGer.Controls.Add(Me.txCampo_027)
        Me.frEmprGer.Controls.Add(Me.txCampo_026)
        Me.frEmprGer.Controls.Add(Me.txCampo_025)
        Me.frEmprGer.Controls.Add(Me.cmdPlist_010)
        Me.frEmprGer.Controls.Add(Me.cmdPlist_011)
        Me.frEmprGer.Controls.Add(Me.Label51)
        Me.frEmprGer.Controls.Add(Me.Label49)
        Me.frEmprGer.Controls.Add(Me.Label19)
        Me.frEmprGer.Controls.Add(Me.Label16)
        Me.frEmprGer.Controls.Add(Me.lblSind)
        Me.frEmprGer.Controls.Add(Me.lblHorar)
        Me.frEmprGer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frEmprGer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frEmprGer.Location = New System.Drawing.Point(12, 8)
        Me.frEmprGer.Name = "frEmprGer"
        Me.frEmprGer.Size = New System.Drawing.Size(533, 101)
        Me.frEmprGer.TabIndex = 82
        Me.frEmprGer.TabStop = False
        '
        'txCampo_042
        '
        Me.txCampo_042.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_042.Location = New System.Drawing.Point(456, 72)
        Me.txCampo_042.MaxLength = 5
        Me.txCampo_042.Multiline = True
        Me.txCampo_042.Name = "txCampo_042"
        Me.txCampo_042.Size = New System.Drawing.Size(49, 19)
        Me.txCampo_042.TabIndex = 155
        Me.txCampo_042.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txCampo_027
        '
        Me.txCampo_027.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_027.Location = New System.Drawing.Point(220, 72)
        Me.txCampo_027.MaxLength = 3
        Me.txCampo_027.Multiline = True
        Me.txCampo_027.Name = "txCampo_027"
        Me.txCampo_027.Size = New System.Drawing.Size(37, 19)
        Me.txCampo_027.TabIndex = 55
        Me.txCampo_027.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txCampo_026
        '
        Me.txCampo_026.Enabled = False
        Me.txCampo_026.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_026.Location = New System.Drawing.Point(60, 44)
        Me.txCampo_026.Name = "txCampo_026"
        Me.txCampo_026.Size = New System.Drawing.Size(81, 20)
        Me.txCampo_026.TabIndex = 53
        '
        'txCampo_025
        '
        Me.txCampo_025.Enabled = False
        Me.txCampo_025.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_025.Location = New System.Drawing.Point(60, 20)
        Me.txCampo_025.Name = "txCampo_025"
        Me.txCampo_025.Size = New System.Drawing.Size(41, 20)
        Me.txCampo_025.TabIndex = 51
        '
        'cmdPlist_010
        '
        Me.cmdPlist_010.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_010.DisabledPicture = CType(resources.GetObject("cmdPlist_010.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_010.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub
End Class
