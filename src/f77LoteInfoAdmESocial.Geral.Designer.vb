Partial Class f77LoteInfoAdmESocial
    Inherits VBLibrary.VB6Form

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado utilizando o Windows Form Designer.  
    'Não o modifique utilizando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f77LoteInfoAdmESocial))
        '
        'Label127
        '
        Me.Label127.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label127.Location = New System.Drawing.Point(241, 115)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(64, 13)
        Me.Label127.TabIndex = 231
        Me.Label127.Text = "Cód. Munic."
        '
        'Label48
        '
        Me.Label48.AutoSize = true
        Me.Label48.BackColor = System.Drawing.SystemColors.Control
        Me.Label48.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label48.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label48.Location = New System.Drawing.Point(0, 19)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(61, 13)
        Me.Label48.TabIndex = 229
        Me.Label48.Text = "Logradouro"
        '
        'lblTxCampo72
        '
        Me.lblTxCampo72.BackColor = System.Drawing.SystemColors.Control
        Me.lblTxCampo72.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
        Me.lblTxCampo72.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblTxCampo72.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTxCampo72.Location = New System.Drawing.Point(127, 16)
        Me.lblTxCampo72.Name = "lblTxCampo72"
        Me.lblTxCampo72.Size = New System.Drawing.Size(105, 19)
        Me.lblTxCampo72.TabIndex = 228
        '
        'Label26
        '
        Me.Label26.AutoSize = true
        Me.Label26.BackColor = System.Drawing.SystemColors.Control
        Me.Label26.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Location = New System.Drawing.Point(17, 43)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(44, 13)
        Me.Label26.TabIndex = 147
        Me.Label26.Text = "Número"
        '
        'Label25
        '
        Me.Label25.AutoSize = true
        Me.Label25.BackColor = System.Drawing.SystemColors.Control
        Me.Label25.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(179, 43)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(53, 13)
        Me.Label25.TabIndex = 146
        Me.Label25.Text = "Complem."
        '
        'Label24
        '
        Me.Label24.AutoSize = true
        Me.Label24.BackColor = System.Drawing.SystemColors.Control
        Me.Label24.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(27, 67)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(34, 13)
        Me.Label24.TabIndex = 145
        Me.Label24.Text = "Bairro"
        '
        'Label21
        '
        Me.Label21.AutoSize = true
        Me.Label21.BackColor = System.Drawing.SystemColors.Control
        Me.Label21.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(21, 91)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(40, 13)
        Me.Label21.TabIndex = 144
        Me.Label21.Text = "Cidade"
        '
        'Label20
        '
        Me.Label20.AutoSize = true
        Me.Label20.BackColor = System.Drawing.SystemColors.Control
        Me.Label20.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(135, 115)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(26, 13)
        Me.Label20.TabIndex = 143
        Me.Label20.Text = "Cep"
        '
        'Label5
        '
        Me.Label5.AutoSize = true
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(21, 115)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 13)
        Me.Label5.TabIndex = 142
        Me.Label5.Text = "Estado"
        '
        'txCampo_008
        '
        Me.txCampo_008.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txCampo_008.Location = New System.Drawing.Point(118, 68)
        Me.txCampo_008.Name = "txCampo_008"
        Me.txCampo_008.Size = New System.Drawing.Size(39, 20)
        Me.txCampo_008.TabIndex = 17
        Me.txCampo_008.Tag = "GRAUINST"
        '
        'txCampo_007
        '
        Me.txCampo_007.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txCampo_007.Location = New System.Drawing.Point(118, 44)
        Me.txCampo_007.Name = "txCampo_007"
        Me.txCampo_007.Size = New System.Drawing.Size(39, 20)
        Me.txCampo_007.TabIndex = 15
        Me.txCampo_007.Tag = "NACIONAL"
        '
        'txCampo_006
        '
        Me.txCampo_006.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txCampo_006.Location = New System.Drawing.Point(118, 20)
        Me.txCampo_006.Name = "txCampo_006"
        Me.txCampo_006.Size = New System.Drawing.Size(39, 20)
        Me.txCampo_006.TabIndex = 13
        Me.txCampo_006.Tag = "ESTCIVIL"
        '
        'cmdPlist_027
        '
        Me.cmdPlist_027.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_027.DisabledPicture = CType(resources.GetObject("cmdPlist_027.DisabledPicture"),System.Drawing.Image)
        Me.cmdPlist_027.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmdPlist_027.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_027.Location = New System.Drawing.Point(162, 20)
        Me.cmdPlist_027.Name = "cmdPlist_027"
        Me.cmdPlist_027.Picture = CType(resources.GetObject("cmdPlist_027.Picture"),System.Drawing.Image)
        Me.cmdPlist_027.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_027.TabIndex = 14
        Me.cmdPlist_027.Text = "..."
        Me.cmdPlist_027.UseVisualStyleBackColor = false
        '
        'cmdPlist_026
        '
        Me.cmdPlist_026.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_026.DisabledPicture = CType(resources.GetObject("cmdPlist_026.DisabledPicture"),System.Drawing.Image)
        Me.cmdPlist_026.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmdPlist_026.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_026.Location = New System.Drawing.Point(162, 44)
        Me.cmdPlist_026.Name = "cmdPlist_026"
        Me.cmdPlist_026.Picture = CType(resources.GetObject("cmdPlist_026.Picture"),System.Drawing.Image)
        Me.cmdPlist_026.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_026.TabIndex = 16
        Me.cmdPlist_026.Text = "..."
        Me.cmdPlist_026.UseVisualStyleBackColor = false
        '
        'cmdPlist_025
        '
        Me.cmdPlist_025.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_025.DisabledPicture = CType(resources.GetObject("cmdPlist_025.DisabledPicture"),System.Drawing.Image)
        Me.cmdPlist_025.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmdPlist_025.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_025.Location = New System.Drawing.Point(162, 68)
        Me.cmdPlist_025.Name = "cmdPlist_025"
        Me.cmdPlist_025.Picture = CType(resources.GetObject("cmdPlist_025.Picture"),System.Drawing.Image)
        Me.cmdPlist_025.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_025.TabIndex = 18
        Me.cmdPlist_025.Text = "..."
        Me.cmdPlist_025.UseVisualStyleBackColor = false
        '
        'FrSexo
        '
        Me.FrSexo.BackColor = System.Drawing.SystemColors.Control
        Me.FrSexo.Controls.Add(Me.opOpc_000)
        Me.FrSexo.Controls.Add(Me.opOpc_001)
        Me.FrSexo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.FrSexo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FrSexo.Location = New System.Drawing.Point(432, 40)
        Me.FrSexo.Name = "FrSexo"
        Me.FrSexo.Size = New System.Drawing.Size(161, 53)
        Me.FrSexo.TabIndex = 134
        Me.FrSexo.TabStop = false
        '
        'opOpc_000
        '
        Me.opOpc_000.BackColor = System.Drawing.SystemColors.Control
        Me.opOpc_000.Checked = true
        Me.opOpc_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.opOpc_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opOpc_000.Location = New System.Drawing.Point(8, 30)
        Me.opOpc_000.Name = "opOpc_000"
        Me.opOpc_000.Size = New System.Drawing.Size(76, 17)
        Me.opOpc_000.TabIndex = 20
        Me.opOpc_000.TabStop = true
        Me.opOpc_000.Text = "Masculino"
        Me.opOpc_000.UseVisualStyleBackColor = false
        '
        'opOpc_001
        '
        Me.opOpc_001.BackColor = System.Drawing.SystemColors.Control
        Me.opOpc_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.opOpc_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opOpc_001.Location = New System.Drawing.Point(87, 30)
        Me.opOpc_001.Name = "opOpc_001"
        Me.opOpc_001.Size = New System.Drawing.Size(71, 17)
        Me.opOpc_001.TabIndex = 21
        Me.opOpc_001.TabStop = true
        Me.opOpc_001.Text = "Feminino"
        Me.opOpc_001.UseVisualStyleBackColor = false
        '
        'Label36
        '
        Me.Label36.AutoSize = true
        Me.Label36.BackColor = System.Drawing.SystemColors.Control
        Me.Label36.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label36.Location = New System.Drawing.Point(23, 70)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(92, 13)
        Me.Label36.TabIndex = 140
        Me.Label36.Text = "Grau de Instrução"
        '
        'Label33
        '
        Me.Label33.AutoSize = true
        Me.Label33.BackColor = System.Drawing.SystemColors.Control
        Me.Label33.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label33.Location = New System.Drawing.Point(40, 47)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(75, 13)
        Me.Label33.TabIndex = 139
        Me.Label33.Text = "Nacionalidade"
        '
        'Label32
        '
        Me.Label32.AutoSize = true
        Me.Label32.BackColor = System.Drawing.SystemColors.Control
        Me.Label32.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label32.Location = New System.Drawing.Point(53, 23)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(62, 13)
        Me.Label32.TabIndex = 138
        Me.Label32.Text = "Estado Civil"
        '
        'lblEstCiv
        '
        Me.lblEstCiv.AutoSize = true
        Me.lblEstCiv.BackColor = System.Drawing.SystemColors.Control
        Me.lblEstCiv.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.lblEstCiv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblEstCiv.ForeColor = System.Drawing.Color.Blue
        Me.lblEstCiv.Location = New System.Drawing.Point(189, 21)
        Me.lblEstCiv.Name = "lblEstCiv"
        Me.lblEstCiv.Size = New System.Drawing.Size(0, 13)
        Me.lblEstCiv.TabIndex = 137
        '
        'lblNacion
        '
        Me.lblNacion.AutoSize = true
        Me.lblNacion.BackColor = System.Drawing.SystemColors.Control
        Me.lblNacion.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.lblNacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblNacion.ForeColor = System.Drawing.Color.Blue
        Me.lblNacion.Location = New System.Drawing.Point(190, 45)
        Me.lblNacion.Name = "lblNacion"
        Me.lblNacion.Size = New System.Drawing.Size(0, 13)
        Me.lblNacion.TabIndex = 136
        '
        'lblGrauInstr
        '
        Me.lblGrauInstr.AutoSize = true
        Me.lblGrauInstr.BackColor = System.Drawing.SystemColors.Control
        Me.lblGrauInstr.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.lblGrauInstr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblGrauInstr.ForeColor = System.Drawing.Color.Blue
        Me.lblGrauInstr.Location = New System.Drawing.Point(189, 69)
        Me.lblGrauInstr.Name = "lblGrauInstr"
        Me.lblGrauInstr.Size = New System.Drawing.Size(0, 13)
        Me.lblGrauInstr.TabIndex = 135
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
        Me.SSTab1_TabPage2.Controls.Add(Me.lblCdReceb)
        Me.SSTab1_TabPage2.Controls.Add(Me.lblCdGrps)
        Me.SSTab1_TabPage2.Controls.Add(Me.lblMaoObra)
        Me.SSTab1_TabPage2.Controls.Add(Me.Label59)
        Me.SSTab1_TabPage2.Controls.Add(Me.lblTitSubContratado)
        Me.SSTab1_TabPage2.Controls.Add(Me.lblNomeSubContratado)
        Me.SSTab1_TabPage2.Controls.Add(Me.txeCampo_003)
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
        Me.SSTab1_TabPage2.Controls.Add(Me.txCampo_031)
        Me.SSTab1_TabPage2.Controls.Add(Me.cmdPlist_036)
        Me.SSTab1_TabPage2.Controls.Add(Me.lblBanco)
        Me.SSTab1_TabPage2.Controls.Add(Me.lblTpSal)
        Me.SSTab1_TabPage2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.SSTab1_TabPage2.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage2.Name = "SSTab1_TabPage2"
        Me.SSTab1_TabPage2.Size = New System.Drawing.Size(661, 263)
        Me.SSTab1_TabPage2.TabIndex = 2
        Me.SSTab1_TabPage2.Text = "Geral"
        '
        'Label15
        '
        Me.Label15.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
        Me.Label15.AutoSize = true
        Me.Label15.BackColor = System.Drawing.SystemColors.Window
        Me.Label15.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label15.Location = New System.Drawing.Point(47, 143)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(54, 13)
        Me.Label15.TabIndex = 100
        Me.Label15.Text = "Cód. GPS"
        '
        'Label3
        '
        Me.Label3.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
        Me.Label3.AutoSize = true
        Me.Label3.BackColor = System.Drawing.SystemColors.Window
        Me.Label3.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label3.Location = New System.Drawing.Point(4, 199)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(97, 13)
        Me.Label3.TabIndex = 101
        Me.Label3.Text = "Cód. Banco Pagto."
        '
        'Label14
        '
        Me.Label14.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
        Me.Label14.AutoSize = true
        Me.Label14.BackColor = System.Drawing.SystemColors.Window
        Me.Label14.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label14.Location = New System.Drawing.Point(411, 55)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(77, 13)
        Me.Label14.TabIndex = 102
        Me.Label14.Text = "Térm. Contrato"
        '
        'Label13
        '
        Me.Label13.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
        Me.Label13.AutoSize = true
        Me.Label13.BackColor = System.Drawing.SystemColors.Window
        Me.Label13.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label13.Location = New System.Drawing.Point(4, 59)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(97, 13)
        Me.Label13.TabIndex = 103
        Me.Label13.Text = "Motivo do Contrato"
        '
        'Label12
        '
        Me.Label12.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
        Me.Label12.AutoSize = true
        Me.Label12.BackColor = System.Drawing.SystemColors.Window
        Me.Label12.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label12.Location = New System.Drawing.Point(15, 31)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(86, 13)
        Me.Label12.TabIndex = 104
        Me.Label12.Text = "Tipo de Contrato"
        '
        'Label11
        '
        Me.Label11.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
        Me.Label11.AutoSize = true
        Me.Label11.BackColor = System.Drawing.SystemColors.Window
        Me.Label11.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label11.Location = New System.Drawing.Point(436, 27)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(52, 13)
        Me.Label11.TabIndex = 105
        Me.Label11.Text = "Admissão"
        '
        'Label10
        '
        Me.Label10.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
        Me.Label10.AutoSize = true
        Me.Label10.BackColor = System.Drawing.SystemColors.Window
        Me.Label10.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label10.Location = New System.Drawing.Point(32, 171)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(69, 13)
        Me.Label10.TabIndex = 106
        Me.Label10.Text = "Mão de Obra"
        '
        'Label7
        '
        Me.Label7.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
        Me.Label7.AutoSize = true
        Me.Label7.BackColor = System.Drawing.SystemColors.Window
        Me.Label7.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label7.Location = New System.Drawing.Point(6, 115)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(95, 13)
        Me.Label7.TabIndex = 107
        Me.Label7.Text = "Cod. Recebimento"
        '
        'Label6
        '
        Me.Label6.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
        Me.Label6.AutoSize = true
        Me.Label6.BackColor = System.Drawing.SystemColors.Window
        Me.Label6.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label6.Location = New System.Drawing.Point(23, 87)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(78, 13)
        Me.Label6.TabIndex = 108
        Me.Label6.Text = "Tipo de Salário"
        '
        'lblTpContr
        '
        Me.lblTpContr.BackColor = System.Drawing.SystemColors.Control
        Me.lblTpContr.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.lblTpContr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblTpContr.ForeColor = System.Drawing.Color.Blue
        Me.lblTpContr.Location = New System.Drawing.Point(184, 31)
        Me.lblTpContr.Name = "lblTpContr"
        Me.lblTpContr.Size = New System.Drawing.Size(200, 13)
        Me.lblTpContr.TabIndex = 109
        '
        'lblMotivo
        '
        Me.lblMotivo.BackColor = System.Drawing.SystemColors.Control
        Me.lblMotivo.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.lblMotivo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblMotivo.ForeColor = System.Drawing.Color.Blue
        Me.lblMotivo.Location = New System.Drawing.Point(184, 59)
        Me.lblMotivo.Name = "lblMotivo"
        Me.lblMotivo.Size = New System.Drawing.Size(200, 13)
        Me.lblMotivo.TabIndex = 110
        '
        'lblCdReceb
        '
        Me.lblCdReceb.BackColor = System.Drawing.SystemColors.Control
        Me.lblCdReceb.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.lblCdReceb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblCdReceb.ForeColor = System.Drawing.Color.Blue
        Me.lblCdReceb.Location = New System.Drawing.Point(184, 115)
        Me.lblCdReceb.Name = "lblCdReceb"
        Me.lblCdReceb.Size = New System.Drawing.Size(200, 13)
        Me.lblCdReceb.TabIndex = 112
        '
        'lblCdGrps
        '
        Me.lblCdGrps.BackColor = System.Drawing.SystemColors.Control
        Me.lblCdGrps.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.lblCdGrps.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblCdGrps.ForeColor = System.Drawing.Color.Blue
        Me.lblCdGrps.Location = New System.Drawing.Point(184, 143)
        Me.lblCdGrps.Name = "lblCdGrps"
        Me.lblCdGrps.Size = New System.Drawing.Size(200, 13)
        Me.lblCdGrps.TabIndex = 113
        '
        'lblMaoObra
        '
        Me.lblMaoObra.BackColor = System.Drawing.SystemColors.Control
        Me.lblMaoObra.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.lblMaoObra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblMaoObra.ForeColor = System.Drawing.Color.Blue
        Me.lblMaoObra.Location = New System.Drawing.Point(184, 171)
        Me.lblMaoObra.Name = "lblMaoObra"
        Me.lblMaoObra.Size = New System.Drawing.Size(200, 13)
        Me.lblMaoObra.TabIndex = 114
        '
        'Label59
        '
        Me.Label59.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
        Me.Label59.AutoSize = true
        Me.Label59.BackColor = System.Drawing.SystemColors.Window
        Me.Label59.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label59.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label59.Location = New System.Drawing.Point(383, 83)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(105, 13)
        Me.Label59.TabIndex = 207
        Me.Label59.Text = "Térm. Prorrog. Contr."
        '
        'lblTitSubContratado
        '
        Me.lblTitSubContratado.AutoSize = true
        Me.lblTitSubContratado.BackColor = System.Drawing.SystemColors.Control
        Me.lblTitSubContratado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblTitSubContratado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTitSubContratado.Location = New System.Drawing.Point(23, 227)
        Me.lblTitSubContratado.Name = "lblTitSubContratado"
        Me.lblTitSubContratado.Size = New System.Drawing.Size(78, 13)
        Me.lblTitSubContratado.TabIndex = 222
        Me.lblTitSubContratado.Text = "SubContratado"
        Me.lblTitSubContratado.Visible = false
        '
        'lblNomeSubContratado
        '
        Me.lblNomeSubContratado.BackColor = System.Drawing.SystemColors.Control
        Me.lblNomeSubContratado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblNomeSubContratado.ForeColor = System.Drawing.Color.Blue
        Me.lblNomeSubContratado.Location = New System.Drawing.Point(184, 228)
        Me.lblNomeSubContratado.Name = "lblNomeSubContratado"
        Me.lblNomeSubContratado.Size = New System.Drawing.Size(364, 13)
        Me.lblNomeSubContratado.TabIndex = 225
        Me.lblNomeSubContratado.Visible = false
        '
        'txeCampo_003
        '
        Me.txeCampo_003.AllowPromptAsInput = false
        Me.txeCampo_003.ClipMode = VBLibrary.MSMask.ClipModeConstants.vbExcludeLiterals
        Me.txeCampo_003.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeCampo_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txeCampo_003.HidePromptOnLeave = true
        Me.txeCampo_003.Location = New System.Drawing.Point(491, 80)
        Me.txeCampo_003.Name = "txeCampo_003"
        Me.txeCampo_003.ResetOnPrompt = false
        Me.txeCampo_003.ResetOnSpace = false
        Me.txeCampo_003.Size = New System.Drawing.Size(76, 20)
        Me.txeCampo_003.TabIndex = 46
        Me.txeCampo_003.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'txeCampo_001
        '
        Me.txeCampo_001.AllowPromptAsInput = false
        Me.txeCampo_001.ClipMode = VBLibrary.MSMask.ClipModeConstants.vbExcludeLiterals
        Me.txeCampo_001.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeCampo_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txeCampo_001.HidePromptOnLeave = true
        Me.txeCampo_001.Location = New System.Drawing.Point(491, 24)
        Me.txeCampo_001.Name = "txeCampo_001"
        Me.txeCampo_001.ResetOnPrompt = false
        Me.txeCampo_001.ResetOnSpace = false
        Me.txeCampo_001.Size = New System.Drawing.Size(76, 20)
        Me.txeCampo_001.TabIndex = 44
        Me.txeCampo_001.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'txeCampo_002
        '
        Me.txeCampo_002.AllowPromptAsInput = false
        Me.txeCampo_002.ClipMode = VBLibrary.MSMask.ClipModeConstants.vbExcludeLiterals
        Me.txeCampo_002.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeCampo_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txeCampo_002.HidePromptOnLeave = true
        Me.txeCampo_002.Location = New System.Drawing.Point(491, 52)
        Me.txeCampo_002.Name = "txeCampo_002"
        Me.txeCampo_002.ResetOnPrompt = false
        Me.txeCampo_002.ResetOnSpace = false
        Me.txeCampo_002.Size = New System.Drawing.Size(76, 20)
        Me.txeCampo_002.TabIndex = 45
        Me.txeCampo_002.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'txCampo_019
        '
        Me.txCampo_019.Enabled = false
        Me.txCampo_019.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txCampo_019.Location = New System.Drawing.Point(104, 140)
        Me.txCampo_019.Name = "txCampo_019"
        Me.txCampo_019.Size = New System.Drawing.Size(49, 20)
        Me.txCampo_019.TabIndex = 38
        '
        'txCampo_021
        '
        Me.txCampo_021.Enabled = false
        Me.txCampo_021.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txCampo_021.Location = New System.Drawing.Point(104, 196)
        Me.txCampo_021.MaxLength = 8
        Me.txCampo_021.Name = "txCampo_021"
        Me.txCampo_021.Size = New System.Drawing.Size(61, 20)
        Me.txCampo_021.TabIndex = 42
        '
        'txCampo_016
        '
        Me.txCampo_016.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txCampo_016.Location = New System.Drawing.Point(104, 56)
        Me.txCampo_016.Name = "txCampo_016"
        Me.txCampo_016.Size = New System.Drawing.Size(49, 20)
        Me.txCampo_016.TabIndex = 32
        Me.txCampo_016.Tag = "MOTCONTR"
        '
        'txCampo_015
        '
        Me.txCampo_015.BackColor = System.Drawing.Color.White
        Me.txCampo_015.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txCampo_015.ForeColor = System.Drawing.Color.Black
        Me.txCampo_015.Location = New System.Drawing.Point(104, 28)
        Me.txCampo_015.Name = "txCampo_015"
        Me.txCampo_015.Size = New System.Drawing.Size(49, 20)
        Me.txCampo_015.TabIndex = 30
        Me.txCampo_015.Tag = "TIPCONTR"
        '
        'txCampo_020
        '
        Me.txCampo_020.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txCampo_020.Location = New System.Drawing.Point(104, 168)
        Me.txCampo_020.Name = "txCampo_020"
        Me.txCampo_020.Size = New System.Drawing.Size(49, 20)
        Me.txCampo_020.TabIndex = 40
        Me.txCampo_020.Tag = "MAOOBRA"
        '
        'txCampo_018
        '
        Me.txCampo_018.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txCampo_018.Location = New System.Drawing.Point(104, 112)
        Me.txCampo_018.Name = "txCampo_018"
        Me.txCampo_018.Size = New System.Drawing.Size(49, 20)
        Me.txCampo_018.TabIndex = 36
        Me.txCampo_018.Tag = "CODRECEB"
        '
        'txCampo_017
        '
        Me.txCampo_017.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txCampo_017.Location = New System.Drawing.Point(104, 84)
        Me.txCampo_017.Name = "txCampo_017"
        Me.txCampo_017.Size = New System.Drawing.Size(49, 20)
        Me.txCampo_017.TabIndex = 34
        Me.txCampo_017.Tag = "TIPOSAL"
        '
        'cmdPlist_001
        '
        Me.cmdPlist_001.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_001.DisabledPicture = CType(resources.GetObject("cmdPlist_001.DisabledPicture"),System.Drawing.Image)
        Me.cmdPlist_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmdPlist_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_001.Location = New System.Drawing.Point(156, 27)
        Me.cmdPlist_001.Name = "cmdPlist_001"
        Me.cmdPlist_001.Picture = CType(resources.GetObject("cmdPlist_001.Picture"),System.Drawing.Image)
        Me.cmdPlist_001.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_001.TabIndex = 31
        Me.cmdPlist_001.Text = "..."
        Me.cmdPlist_001.UseVisualStyleBackColor = false
        '
        'cmdPlist_002
        '
        Me.cmdPlist_002.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_002.DisabledPicture = CType(resources.GetObject("cmdPlist_002.DisabledPicture"),System.Drawing.Image)
        Me.cmdPlist_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmdPlist_002.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_002.Location = New System.Drawing.Point(156, 55)
        Me.cmdPlist_002.Name = "cmdPlist_002"
        Me.cmdPlist_002.Picture = CType(resources.GetObject("cmdPlist_002.Picture"),System.Drawing.Image)
        Me.cmdPlist_002.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_002.TabIndex = 33
        Me.cmdPlist_002.Text = "..."
        Me.cmdPlist_002.UseVisualStyleBackColor = false
        '
        'cmdPlist_003
        '
        Me.cmdPlist_003.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_003.DisabledPicture = CType(resources.GetObject("cmdPlist_003.DisabledPicture"),System.Drawing.Image)
        Me.cmdPlist_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmdPlist_003.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_003.Location = New System.Drawing.Point(156, 83)
        Me.cmdPlist_003.Name = "cmdPlist_003"
        Me.cmdPlist_003.Picture = CType(resources.GetObject("cmdPlist_003.Picture"),System.Drawing.Image)
        Me.cmdPlist_003.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_003.TabIndex = 35
        Me.cmdPlist_003.Text = "..."
        Me.cmdPlist_003.UseVisualStyleBackColor = false
        '
        'cmdPlist_004
        '
        Me.cmdPlist_004.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_004.DisabledPicture = CType(resources.GetObject("cmdPlist_004.DisabledPicture"),System.Drawing.Image)
        Me.cmdPlist_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmdPlist_004.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_004.Location = New System.Drawing.Point(156, 111)
        Me.cmdPlist_004.Name = "cmdPlist_004"
        Me.cmdPlist_004.Picture = CType(resources.GetObject("cmdPlist_004.Picture"),System.Drawing.Image)
        Me.cmdPlist_004.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_004.TabIndex = 37
        Me.cmdPlist_004.Text = "..."
        Me.cmdPlist_004.UseVisualStyleBackColor = false
        '
        'cmdPlist_005
        '
        Me.cmdPlist_005.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_005.DisabledPicture = CType(resources.GetObject("cmdPlist_005.DisabledPicture"),System.Drawing.Image)
        Me.cmdPlist_005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmdPlist_005.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_005.Location = New System.Drawing.Point(156, 139)
        Me.cmdPlist_005.Name = "cmdPlist_005"
        Me.cmdPlist_005.Picture = CType(resources.GetObject("cmdPlist_005.Picture"),System.Drawing.Image)
        Me.cmdPlist_005.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_005.TabIndex = 39
        Me.cmdPlist_005.Text = "..."
        Me.cmdPlist_005.UseVisualStyleBackColor = false
        '
        'cmdPlist_006
        '
        Me.cmdPlist_006.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_006.DisabledPicture = CType(resources.GetObject("cmdPlist_006.DisabledPicture"),System.Drawing.Image)
        Me.cmdPlist_006.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmdPlist_006.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_006.Location = New System.Drawing.Point(156, 167)
        Me.cmdPlist_006.Name = "cmdPlist_006"
        Me.cmdPlist_006.Picture = CType(resources.GetObject("cmdPlist_006.Picture"),System.Drawing.Image)
        Me.cmdPlist_006.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_006.TabIndex = 41
        Me.cmdPlist_006.Text = "..."
        Me.cmdPlist_006.UseVisualStyleBackColor = false
        '
        'cmdPlist_007
        '
        Me.cmdPlist_007.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_007.DisabledPicture = CType(resources.GetObject("cmdPlist_007.DisabledPicture"),System.Drawing.Image)
        Me.cmdPlist_007.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmdPlist_007.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_007.Location = New System.Drawing.Point(168, 195)
        Me.cmdPlist_007.Name = "cmdPlist_007"
        Me.cmdPlist_007.Picture = CType(resources.GetObject("cmdPlist_007.Picture"),System.Drawing.Image)
        Me.cmdPlist_007.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_007.TabIndex = 43
        Me.cmdPlist_007.Text = "..."
        Me.cmdPlist_007.UseVisualStyleBackColor = false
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
        Me.Frame3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(415, 108)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Size = New System.Drawing.Size(153, 93)
        Me.Frame3.TabIndex = 96
        Me.Frame3.TabStop = false
        Me.Frame3.Text = "Inf. FGTS e Previdência"
        '
        'txCampo_024
        '
        Me.txCampo_024.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txCampo_024.Location = New System.Drawing.Point(84, 64)
        Me.txCampo_024.MaxLength = 2
        Me.txCampo_024.Name = "txCampo_024"
        Me.txCampo_024.Size = New System.Drawing.Size(37, 20)
        Me.txCampo_024.TabIndex = 50
        Me.txCampo_024.Tag = "TABOCOR"
        '
        'cmdPlist_029
        '
        Me.cmdPlist_029.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_029.DisabledPicture = CType(resources.GetObject("cmdPlist_029.DisabledPicture"),System.Drawing.Image)
        Me.cmdPlist_029.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmdPlist_029.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_029.Location = New System.Drawing.Point(124, 63)
        Me.cmdPlist_029.Name = "cmdPlist_029"
        Me.cmdPlist_029.Picture = CType(resources.GetObject("cmdPlist_029.Picture"),System.Drawing.Image)
        Me.cmdPlist_029.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_029.TabIndex = 51
        Me.cmdPlist_029.Text = "..."
        Me.cmdPlist_029.UseVisualStyleBackColor = false
        '
        'txCampo_023
        '
        Me.txCampo_023.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txCampo_023.Location = New System.Drawing.Point(84, 40)
        Me.txCampo_023.MaxLength = 2
        Me.txCampo_023.Name = "txCampo_023"
        Me.txCampo_023.Size = New System.Drawing.Size(37, 20)
        Me.txCampo_023.TabIndex = 49
        '
        'cmdPlist_028
        '
        Me.cmdPlist_028.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_028.DisabledPicture = CType(resources.GetObject("cmdPlist_028.DisabledPicture"),System.Drawing.Image)
        Me.cmdPlist_028.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmdPlist_028.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_028.Location = New System.Drawing.Point(124, 15)
        Me.cmdPlist_028.Name = "cmdPlist_028"
        Me.cmdPlist_028.Picture = CType(resources.GetObject("cmdPlist_028.Picture"),System.Drawing.Image)
        Me.cmdPlist_028.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_028.TabIndex = 48
        Me.cmdPlist_028.Text = "..."
        Me.cmdPlist_028.UseVisualStyleBackColor = false
        '
        'txCampo_022
        '
        Me.txCampo_022.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.txCampo_022.Location = New System.Drawing.Point(84, 16)
        Me.txCampo_022.MaxLength = 2
        Me.txCampo_022.Name = "txCampo_022"
        Me.txCampo_022.Size = New System.Drawing.Size(37, 20)
        Me.txCampo_022.TabIndex = 47
        Me.txCampo_022.Tag = "CATEGTRA"
        '
        'Label23
        '
        Me.Label23.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
        Me.Label23.AutoSize = true
        Me.Label23.BackColor = System.Drawing.SystemColors.Control
        Me.Label23.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label23.Location = New System.Drawing.Point(22, 67)
        Me.Label23.Name = "Label23"

    End Sub
End Class
