Partial Class f77LoteInfoAdmESocial
    Inherits VBLibrary.VB6Form

    'NOTA: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f77LoteInfoAdmESocial))
        Me.Frame6.Text = "Comissionado"
        Me.opOpc_004.BackColor = System.Drawing.SystemColors.Control
        Me.opOpc_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opOpc_004.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opOpc_004.Location = New System.Drawing.Point(12, 24)
        Me.opOpc_004.Name = "opOpc_004"
        Me.opOpc_004.Size = New System.Drawing.Size(57, 17)
        Me.opOpc_004.TabIndex = 63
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
        Me.opOpc_005.Size = New System.Drawing.Size(61, 17)
        Me.opOpc_005.TabIndex = 64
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
        Me.opOpc_006.Size = New System.Drawing.Size(138, 17)
        Me.opOpc_006.TabIndex = 65
        Me.opOpc_006.TabStop = True
        Me.opOpc_006.Text = "Não é comissionado"
        Me.opOpc_006.UseVisualStyleBackColor = False
        '
        'cmdPlist_016
        '
        Me.cmdPlist_016.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_016.DisabledPicture = CType(resources.GetObject("cmdPlist_016.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_016.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_016.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_016.Location = New System.Drawing.Point(169, 103)
        Me.cmdPlist_016.Name = "cmdPlist_016"
        Me.cmdPlist_016.Picture = CType(resources.GetObject("cmdPlist_016.Picture"), System.Drawing.Image)
        Me.cmdPlist_016.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_016.TabIndex = 67
        Me.cmdPlist_016.TabStop = False
        Me.cmdPlist_016.Text = "..."
        Me.cmdPlist_016.UseVisualStyleBackColor = False
        '
        'cmdPlist_017
        '
        Me.cmdPlist_017.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_017.DisabledPicture = CType(resources.GetObject("cmdPlist_017.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_017.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_017.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_017.Location = New System.Drawing.Point(169, 131)
        Me.cmdPlist_017.Name = "cmdPlist_017"
        Me.cmdPlist_017.Picture = CType(resources.GetObject("cmdPlist_017.Picture"), System.Drawing.Image)
        Me.cmdPlist_017.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_017.TabIndex = 69
        Me.cmdPlist_017.TabStop = False
        Me.cmdPlist_017.Text = "..."
        Me.cmdPlist_017.UseVisualStyleBackColor = False
        '
        'cmdPlist_018
        '
        Me.cmdPlist_018.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_018.DisabledPicture = CType(resources.GetObject("cmdPlist_018.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_018.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_018.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_018.Location = New System.Drawing.Point(169, 159)
        Me.cmdPlist_018.Name = "cmdPlist_018"
        Me.cmdPlist_018.Picture = CType(resources.GetObject("cmdPlist_018.Picture"), System.Drawing.Image)
        Me.cmdPlist_018.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_018.TabIndex = 71
        Me.cmdPlist_018.TabStop = False
        Me.cmdPlist_018.Text = "..."
        Me.cmdPlist_018.UseVisualStyleBackColor = False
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
        'Label53
        '
        Me.Label53.Appearance = Global.VBLibrary.VB6AppearanceConstants.vbFlat
        Me.Label53.AutoSize = True
        Me.Label53.BackColor = System.Drawing.SystemColors.Window
        Me.Label53.BackStyle = Global.VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label53.Location = New System.Drawing.Point(59, 191)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(54, 13)
        Me.Label53.TabIndex = 129
        Me.Label53.Text = "Raça/Cor"
        '
        'Label30
        '
        Me.Label30.Appearance = Global.VBLibrary.VB6AppearanceConstants.vbFlat
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.SystemColors.Window
        Me.Label30.BackStyle = Global.VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label30.Location = New System.Drawing.Point(35, 135)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(78, 13)
        Me.Label30.TabIndex = 128
        Me.Label30.Text = "Tipo de Salário"
        '
        'Label29
        '
        Me.Label29.Appearance = Global.VBLibrary.VB6AppearanceConstants.vbFlat
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.SystemColors.Window
        Me.Label29.BackStyle = Global.VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label29.Location = New System.Drawing.Point(22, 107)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(91, 13)
        Me.Label29.TabIndex = 127
        Me.Label29.Text = "Tipo de Admissão"
        '
        'Label28
        '
        Me.Label28.Appearance = Global.VBLibrary.VB6AppearanceConstants.vbFlat
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.SystemColors.Window
        Me.Label28.BackStyle = Global.VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label28.Location = New System.Drawing.Point(69, 163)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(44, 13)
        Me.Label28.TabIndex = 126
        Me.Label28.Text = "Vínculo"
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
        'SSTab1_TabPage7
        '
        Me.SSTab1_TabPage7.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage7.Controls.Add(Me.txCampo_041)
        Me.SSTab1_TabPage7.Controls.Add(Me.txCampo_040)
        Me.SSTab1_TabPage7.Controls.Add(Me.txCampo_039)
        Me.SSTab1_TabPage7.Controls.Add(Me.cmdPlist_019)
        Me.SSTab1_TabPage7.Controls.Add(Me.cmdPlist_020)
        Me.SSTab1_TabPage7.Controls.Add(Me.cmdPlist_021)
        Me.SSTab1_TabPage7.Controls.Add(Me.Label43)
        Me.SSTab1_TabPage7.Controls.Add(Me.Label35)
        Me.SSTab1_TabPage7.Controls.Add(Me.Label34)
        Me.SSTab1_TabPage7.Controls.Add(Me.lblTpAdmFGTS)
        Me.SSTab1_TabPage7.Controls.Add(Me.lblBancoFGTS)
        Me.SSTab1_TabPage7.Controls.Add(Me.lblTpAdmCAGED)
        Me.SSTab1_TabPage7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage7.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage7.Name = "SSTab1_TabPage7"
        Me.SSTab1_TabPage7.Size = New System.Drawing.Size(661, 263)
        Me.SSTab1_TabPage7.TabIndex = 7
        Me.SSTab1_TabPage7.Text = "FGTS"
        '
        'txCampo_041
        '
        Me.txCampo_041.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_041.Location = New System.Drawing.Point(148, 132)
        Me.txCampo_041.Name = "txCampo_041"
        Me.txCampo_041.Size = New System.Drawing.Size(65, 20)
        Me.txCampo_041.TabIndex = 77
        Me.txCampo_041.Tag = "TPADCAGE"
        '
        'txCampo_040
        '
        Me.txCampo_040.Enabled = False
        Me.txCampo_040.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_040.Location = New System.Drawing.Point(108, 60)
        Me.txCampo_040.Name = "txCampo_040"
        Me.txCampo_040.Size = New System.Drawing.Size(65, 20)
        Me.txCampo_040.TabIndex = 2
        '
        'txCampo_039
        '
        Me.txCampo_039.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_039.Location = New System.Drawing.Point(108, 28)
        Me.txCampo_039.Name = "txCampo_039"
        Me.txCampo_039.Size = New System.Drawing.Size(65, 20)
        Me.txCampo_039.TabIndex = 74
        Me.txCampo_039.Tag = "TPADFGTS"
        '
        'cmdPlist_019
        '
        Me.cmdPlist_019.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_019.DisabledPicture = CType(resources.GetObject("cmdPlist_019.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_019.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_019.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_019.Location = New System.Drawing.Point(176, 27)
        Me.cmdPlist_019.Name = "cmdPlist_019"
        Me.cmdPlist_019.Picture = CType(resources.GetObject("cmdPlist_019.Picture"), System.Drawing.Image)
        Me.cmdPlist_019.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_019.TabIndex = 75
        Me.cmdPlist_019.TabStop = False
        Me.cmdPlist_019.Text = "..."
        Me.cmdPlist_019.UseVisualStyleBackColor = False
        '
        'cmdPlist_020
        '
        Me.cmdPlist_020.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_020.DisabledPicture = CType(resources.GetObject("cmdPlist_020.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_020.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_020.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_020.Location = New System.Drawing.Point(176, 59)
        Me.cmdPlist_020.Name = "cmdPlist_020"
        Me.cmdPlist_020.Picture = CType(resources.GetObject("cmdPlist_020.Picture"), System.Drawing.Image)
        Me.cmdPlist_020.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_020.TabIndex = 76
        Me.cmdPlist_020.TabStop = False
        Me.cmdPlist_020.Text = "..."
        Me.cmdPlist_020.UseVisualStyleBackColor = False
        '
        'cmdPlist_021
        '
        Me.cmdPlist_021.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_021.DisabledPicture = CType(resources.GetObject("cmdPlist_021.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_021.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_021.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_021.Location = New System.Drawing.Point(216, 131)
        Me.cmdPlist_021.Name = "cmdPlist_021"
        Me.cmdPlist_021.Picture = CType(resources.GetObject("cmdPlist_021.Picture"), System.Drawing.Image)
        Me.cmdPlist_021.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_021.TabIndex = 78
        Me.cmdPlist_021.TabStop = False
        Me.cmdPlist_021.Text = "..."
        Me.cmdPlist_021.UseVisualStyleBackColor = False
        '
        'Label43
        '
        Me.Label43.Appearance = Global.VBLibrary.VB6AppearanceConstants.vbFlat
        Me.Label43.AutoSize = True
        Me.Label43.BackColor = System.Drawing.SystemColors.Window
        Me.Label43.BackStyle = Global.VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label43.Location = New System.Drawing.Point(14, 135)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(131, 13)
        Me.Label43.TabIndex = 121
        Me.Label43.Text = "Tipo de Admissão CAGED"
        '
        'Label35
        '
        Me.Label35.Appearance = Global.VBLibrary.VB6AppearanceConstants.vbFlat
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.SystemColors.Window
        Me.Label35.BackStyle = Global.VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label35.Location = New System.Drawing.Point(35, 63)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(69, 13)
        Me.Label35.TabIndex = 120
        Me.Label35.Text = "Banco FGTS"
        '
        'Label34
        '
        Me.Label34.Appearance = Global.VBLibrary.VB6AppearanceConstants.vbFlat
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.SystemColors.Window
        Me.Label34.BackStyle = Global.VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label34.Location = New System.Drawing.Point(14, 31)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(91, 13)
        Me.Label34.TabIndex = 119
        Me.Label34.Text = "Tipo de Admissão"
        '
        'lblTpAdmFGTS
        '
        Me.lblTpAdmFGTS.AutoSize = True
        Me.lblTpAdmFGTS.BackColor = System.Drawing.SystemColors.Control
        Me.lblTpAdmFGTS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTpAdmFGTS.ForeColor = System.Drawing.Color.Blue
        Me.lblTpAdmFGTS.Location = New System.Drawing.Point(204, 28)
        Me.lblTpAdmFGTS.Name = "lblTpAdmFGTS"
        Me.lblTpAdmFGTS.Size = New System.Drawing.Size(0, 13)
        Me.lblTpAdmFGTS.TabIndex = 118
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
        'SSTab1_TabPage8
        '
        Me.SSTab1_TabPage8.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage8.Controls.Add(Me.Frame1)
        Me.SSTab1_TabPage8.Controls.Add(Me.frBaixada)
        Me.SSTab1_TabPage8.Controls.Add(Me.grCua)
        Me.SSTab1_TabPage8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage8.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage8.Name = "SSTab1_TabPage8"
        Me.SSTab1_TabPage8.Size = New System.Drawing.Size(661, 263)
        Me.SSTab1_TabPage8.TabIndex = 8
        Me.SSTab1_TabPage8.Text = "Campo Usr./Baixada"
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.chkOpc_004)
        Me.Frame1.Controls.Add(Me.Label47)
        Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(20, 160)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(629, 33)
        Me.Frame1.TabIndex = 219
        Me.Frame1.TabStop = False
        '
        'chkOpc_004
        '
        Me.chkOpc_004.BackColor = System.Drawing.SystemColors.Control
        Me.chkOpc_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOpc_004.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkOpc_004.Location = New System.Drawing.Point(8, 12)
        Me.chkOpc_004.Name = "chkOpc_004"
        Me.chkOpc_004.Size = New System.Drawing.Size(135, 17)
        Me.chkOpc_004.TabIndex = 220
        Me.chkOpc_004.Text = "Requisitante de Vaga"
        Me.ToolTip1.SetToolTip(Me.chkOpc_004, "O colaborador pode requisitar vaga para processos seltivos.")
        Me.chkOpc_004.UseVisualStyleBackColor = False
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.BackColor = System.Drawing.SystemColors.Control
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.Blue
        Me.Label47.Location = New System.Drawing.Point(144, 12)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(232, 13)
        Me.Label47.TabIndex = 221
        Me.Label47.Text = "(Pode requisitar vaga para processos seletivos.)"
        '
        'frBaixada
        '
        Me.frBaixada.BackColor = System.Drawing.SystemColors.Control
        Me.frBaixada.Controls.Add(Me.cmdPlist_035)
        Me.frBaixada.Controls.Add(Me.txCampo_030)
        Me.frBaixada.Controls.Add(Me.chkOpc_006)
        Me.frBaixada.Controls.Add(Me.chkOpc_005)
        Me.frBaixada.Controls.Add(Me.lblNomeAlojamento)
        Me.frBaixada.Controls.Add(Me.Label64)
        Me.frBaixada.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frBaixada.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frBaixada.Location = New System.Drawing.Point(20, 196)
        Me.frBaixada.Name = "frBaixada"
        Me.frBaixada.Size = New System.Drawing.Size(629, 57)
        Me.frBaixada.TabIndex = 212
        Me.frBaixada.TabStop = False
        '
        'cmdPlist_035
        '
        Me.cmdPlist_035.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_035.DisabledPicture = CType(resources.GetObject("cmdPlist_035.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_035.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_035.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_035.Location = New System.Drawing.Point(240, 31)
        Me.cmdPlist_035.Name = "cmdPlist_035"
        Me.cmdPlist_035.Picture = CType(resources.GetObject("cmdPlist_035.Picture"), System.Drawing.Image)
        Me.cmdPlist_035.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_035.TabIndex = 216
        Me.cmdPlist_035.TabStop = False
        Me.cmdPlist_035.Text = "..."
        Me.cmdPlist_035.UseVisualStyleBackColor = False
        Me.cmdPlist_035.Visible = False
        '
        'txCampo_030
        '
        Me.txCampo_030.Enabled = False
        Me.txCampo_030.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_030.Location = New System.Drawing.Point(140, 32)
        Me.txCampo_030.Name = "txCampo_030"
        Me.txCampo_030.Size = New System.Drawing.Size(97, 20)
        Me.txCampo_030.TabIndex = 215
        Me.txCampo_030.Tag = "MOTVOSAI"
        Me.txCampo_030.Visible = False
        '
        'chkOpc_006
        '
        Me.chkOpc_006.BackColor = System.Drawing.SystemColors.Control
        Me.chkOpc_006.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOpc_006.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkOpc_006.Location = New System.Drawing.Point(8, 32)
        Me.chkOpc_006.Name = "chkOpc_006"
        Me.chkOpc_006.Size = New System.Drawing.Size(66, 16)
        Me.chkOpc_006.TabIndex = 214
        Me.chkOpc_006.Text = "Alojado"
        Me.ToolTip1.SetToolTip(Me.chkOpc_006, "O Colaborador será alojado.")
        Me.chkOpc_006.UseVisualStyleBackColor = False
        '
        'chkOpc_005
        '
        Me.chkOpc_005.BackColor = System.Drawing.SystemColors.Control
        Me.chkOpc_005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOpc_005.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkOpc_005.Location = New System.Drawing.Point(8, 12)
        Me.chkOpc_005.Name = "chkOpc_005"
        Me.chkOpc_005.Size = New System.Drawing.Size(111, 16)
        Me.chkOpc_005.TabIndex = 213
        Me.chkOpc_005.Text = "Direito à Baixada"
        Me.ToolTip1.SetToolTip(Me.chkOpc_005, "O colaborador possui direito à baixada.")
        Me.chkOpc_005.UseVisualStyleBackColor = False
        '
        'lblNomeAlojamento
        '
        Me.lblNomeAlojamento.AutoSize = True
        Me.lblNomeAlojamento.BackColor = System.Drawing.SystemColors.Control
        Me.lblNomeAlojamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeAlojamento.ForeColor = System.Drawing.Color.Blue
        Me.lblNomeAlojamento.Location = New System.Drawing.Point(268, 36)
        Me.lblNomeAlojamento.Name = "lblNomeAlojamento"
        Me.lblNomeAlojamento.Size = New System.Drawing.Size(97, 13)
        Me.lblNomeAlojamento.TabIndex = 218
        Me.lblNomeAlojamento.Text = "lblNomeAlojamento"
        Me.lblNomeAlojamento.Visible = False
        '
        'Label64
        '
        Me.Label64.Appearance = Global.VBLibrary.VB6AppearanceConstants.vbFlat
        Me.Label64.AutoSize = True
        Me.Label64.BackColor = System.Drawing.SystemColors.Window
        Me.Label64.BackStyle = Global.VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label64.Location = New System.Drawing.Point(78, 35)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(59, 13)
        Me.Label64.TabIndex = 217
        Me.Label64.Text = "Alojamento"
        Me.Label64.Visible = False
        '
        'grCua
        '
        Me.grCua.AllowBigSelection = False
        Me.grCua.AllowUserResizing = Global.VBLibrary.MSFlexGridLib.AllowUserResizeSettings.flexResizeColumns
        Me.grCua.Appearance = Global.VBLibrary.MSFlexGridLib.AppearanceSettings.flexFlat
        Me.grCua.BackColorBkg = System.Drawing.Color.Empty
        Me.grCua.BackColorFixed = System.Drawing.Color.Empty
        Me.grCua.BackColorSel = System.Drawing.Color.Empty
        Me.grCua.BorderStyle = Global.VBLibrary.MSFlexGridLib.BorderStyleSettings.flexBorderNone
        Me.grCua.FocusRect = Global.VBLibrary.MSFlexGridLib.FocusRectSettings.flexFocusNone
        Me.grCua.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grCua.ForeColorFixed = System.Drawing.Color.Empty
        Me.grCua.ForeColorSel = System.Drawing.Color.Empty
        Me.grCua.FormatString = Nothing
        Me.grCua.GridColor = System.Drawing.Color.Empty
        Me.grCua.GridColorFixed = System.Drawing.Color.Empty
        Me.grCua.GridLines = Global.VBLibrary.MSFlexGridLib.GridLineSettings.flexGridNone
        Me.grCua.GridLinesFixed = Global.VBLibrary.MSFlexGridLib.GridLineSettings.flexGridNone
        Me.grCua.GridLineWidth = 0
        Me.grCua.HighLight = Global.VBLibrary.MSFlexGridLib.HighLightSettings.flexHighlightNever
        Me.grCua.Location = New System.Drawing.Point(20, 12)
        Me.grCua.Name = "grCua"
        Me.grCua.Redraw = False
        Me.grCua.Size = New System.Drawing.Size(629, 145)
        Me.grCua.TabIndex = 173
        '
        'SSTab1_TabPage9
        '
        Me.SSTab1_TabPage9.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage9.Controls.Add(Me.cmdOK)
        Me.SSTab1_TabPage9.Controls.Add(Me.frEdicao)
        Me.SSTab1_TabPage9.Controls.Add(Me.cmdExcBen)
        Me.SSTab1_TabPage9.Controls.Add(Me.cmdAtribui)
        Me.SSTab1_TabPage9.Controls.Add(Me.grBnfDep)
        Me.SSTab1_TabPage9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage9.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage9.Name = "SSTab1_TabPage9"
        Me.SSTab1_TabPage9.Size = New System.Drawing.Size(661, 263)
        Me.SSTab1_TabPage9.TabIndex = 9
        Me.SSTab1_TabPage9.Text = "Beneficios"
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(464, 216)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(78, 22)
        Me.cmdOK.TabIndex = 165
        Me.cmdOK.Text = "&Sai"
        Me.cmdOK.UseVisualStyleBackColor = False
        Me.cmdOK.Visible = False
        '
        'frEdicao
        '
        Me.frEdicao.BackColor = System.Drawing.SystemColors.Control
        Me.frEdicao.Controls.Add(Me.chkEnquadramento)
        Me.frEdicao.Controls.Add(Me.txRepasse)
        Me.frEdicao.Controls.Add(Me.cmdPlist_033)
        Me.frEdicao.Controls.Add(Me.txUnNeg)
        Me.frEdicao.Controls.Add(Me.cmdPlist_034)
        Me.frEdicao.Controls.Add(Me.txBeneficiario)
        Me.frEdicao.Controls.Add(Me.cmdPlist_032)
        Me.frEdicao.Controls.Add(Me.cmdPlist_031)
        Me.frEdicao.Controls.Add(Me.cmdPlist_030)
        Me.frEdicao.Controls.Add(Me.cbFaixa)
        Me.frEdicao.Controls.Add(Me.txCodPlano)
        Me.frEdicao.Controls.Add(Me.txCodBenef)
        Me.frEdicao.Controls.Add(Me.cmdSalva)
        Me.frEdicao.Controls.Add(Me.cmdCancela)
        Me.frEdicao.Controls.Add(Me.lblRepasse)
        Me.frEdicao.Controls.Add(Me.lblUnNeg)
        Me.frEdicao.Controls.Add(Me.lblBeneficiario)
        Me.frEdicao.Controls.Add(Me.Label44)
        Me.frEdicao.Controls.Add(Me.Label42)
        Me.frEdicao.Controls.Add(Me.Label40)
        Me.frEdicao.Controls.Add(Me.Label37)
        Me.frEdicao.Controls.Add(Me.lblBenef)
        Me.frEdicao.Controls.Add(Me.lblPlano)
        Me.frEdicao.Enabled = False
        Me.frEdicao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frEdicao.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frEdicao.Location = New System.Drawing.Point(16, 104)
        Me.frEdicao.Name = "frEdicao"
        Me.frEdicao.Size = New System.Drawing.Size(437, 141)
        Me.frEdicao.TabIndex = 154
        Me.frEdicao.TabStop = False
        Me.frEdicao.Text = "<<não selecionado>>"
        '
        'chkEnquadramento
        '
        Me.chkEnquadramento.BackColor = System.Drawing.SystemColors.Control
        Me.chkEnquadramento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEnquadramento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkEnquadramento.Location = New System.Drawing.Point(284, 92)
        Me.chkEnquadramento.Name = "chkEnquadramento"
        Me.chkEnquadramento.Size = New System.Drawing.Size(149, 16)
        Me.chkEnquadramento.TabIndex = 202
        Me.chkEnquadramento.Text = "Enquadram. Automático"
        Me.chkEnquadramento.UseVisualStyleBackColor = False
        '
        'txRepasse
        '
        Me.txRepasse.Enabled = False
        Me.txRepasse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txRepasse.Location = New System.Drawing.Point(341, 24)
        Me.txRepasse.Name = "txRepasse"
        Me.txRepasse.Size = New System.Drawing.Size(67, 20)
        Me.txRepasse.TabIndex = 177
        '
        'cmdPlist_033
        '
        Me.cmdPlist_033.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_033.DisabledPicture = CType(resources.GetObject("cmdPlist_033.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_033.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_033.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_033.Location = New System.Drawing.Point(409, 22)
        Me.cmdPlist_033.Name = "cmdPlist_033"
        Me.cmdPlist_033.Picture = CType(resources.GetObject("cmdPlist_033.Picture"), System.Drawing.Image)
        Me.cmdPlist_033.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_033.TabIndex = 176
        Me.cmdPlist_033.Text = "..."
        Me.cmdPlist_033.UseVisualStyleBackColor = False
        '
        'txUnNeg
        '
        Me.txUnNeg.Enabled = False
        Me.txUnNeg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txUnNeg.Location = New System.Drawing.Point(340, 62)
        Me.txUnNeg.Name = "txUnNeg"
        Me.txUnNeg.Size = New System.Drawing.Size(67, 20)
        Me.txUnNeg.TabIndex = 175
        '
        'cmdPlist_034
        '
        Me.cmdPlist_034.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_034.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_034.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_034.Location = New System.Drawing.Point(409, 63)
        Me.cmdPlist_034.Name = "cmdPlist_034"
        Me.cmdPlist_034.Picture = CType(resources.GetObject("cmdPlist_034.Picture"), System.Drawing.Image)
        Me.cmdPlist_034.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_034.TabIndex = 174
        Me.cmdPlist_034.Text = "..."
        Me.cmdPlist_034.UseVisualStyleBackColor = False
        '
        'txBeneficiario
        '
        Me.txBeneficiario.Enabled = False
        Me.txBeneficiario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txBeneficiario.Location = New System.Drawing.Point(68, 16)
        Me.txBeneficiario.MaxLength = 8
        Me.txBeneficiario.Name = "txBeneficiario"
        Me.txBeneficiario.Size = New System.Drawing.Size(61, 20)
        Me.txBeneficiario.TabIndex = 169
        '
        'cmdPlist_032
        '
        Me.cmdPlist_032.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_032.DisabledPicture = CType(resources.GetObject("cmdPlist_032.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_032.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_032.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_032.Location = New System.Drawing.Point(132, 15)
        Me.cmdPlist_032.Name = "cmdPlist_032"
        Me.cmdPlist_032.Picture = CType(resources.GetObject("cmdPlist_032.Picture"), System.Drawing.Image)
        Me.cmdPlist_032.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_032.TabIndex = 168
        Me.cmdPlist_032.Text = "..."
        Me.cmdPlist_032.UseVisualStyleBackColor = False
        '
        'cmdPlist_031
        '
        Me.cmdPlist_031.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_031.DisabledPicture = CType(resources.GetObject("cmdPlist_031.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_031.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_031.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_031.Location = New System.Drawing.Point(132, 63)
        Me.cmdPlist_031.Name = "cmdPlist_031"
        Me.cmdPlist_031.Picture = CType(resources.GetObject("cmdPlist_031.Picture"), System.Drawing.Image)
        Me.cmdPlist_031.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_031.TabIndex = 167
        Me.cmdPlist_031.Text = "..."
        Me.cmdPlist_031.UseVisualStyleBackColor = False
        '
        'cmdPlist_030
        '
        Me.cmdPlist_030.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_030.DisabledPicture = CType(resources.GetObject("cmdPlist_030.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_030.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_030.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_030.Location = New System.Drawing.Point(132, 39)
        Me.cmdPlist_030.Name = "cmdPlist_030"
        Me.cmdPlist_030.Picture = CType(resources.GetObject("cmdPlist_030.Picture"), System.Drawing.Image)
        Me.cmdPlist_030.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_030.TabIndex = 166
        Me.cmdPlist_030.Text = "..."
        Me.cmdPlist_030.UseVisualStyleBackColor = False
        '
        'cbFaixa
        '
        Me.cbFaixa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFaixa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFaixa.Location = New System.Drawing.Point(68, 88)
        Me.cbFaixa.Name = "cbFaixa"
        Me.cbFaixa.Size = New System.Drawing.Size(205, 21)
        Me.cbFaixa.Style = Global.VBLibrary.VBRUN.ComboBoxConstants.vbComboDropdownList
        Me.cbFaixa.TabIndex = 159
        '
        'txCodPlano
        '
        Me.txCodPlano.Enabled = False
        Me.txCodPlano.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCodPlano.Location = New System.Drawing.Point(68, 64)
        Me.txCodPlano.Name = "txCodPlano"
        Me.txCodPlano.Size = New System.Drawing.Size(61, 20)
        Me.txCodPlano.TabIndex = 158
        '
        'txCodBenef
        '
        Me.txCodBenef.Enabled = False
        Me.txCodBenef.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCodBenef.Location = New System.Drawing.Point(68, 40)
        Me.txCodBenef.MaxLength = 8
        Me.txCodBenef.Name = "txCodBenef"
        Me.txCodBenef.Size = New System.Drawing.Size(61, 20)
        Me.txCodBenef.TabIndex = 157
        '
        'cmdSalva
        '
        Me.cmdSalva.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSalva.Enabled = False
        Me.cmdSalva.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSalva.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSalva.Location = New System.Drawing.Point(280, 112)
        Me.cmdSalva.Name = "cmdSalva"
        Me.cmdSalva.Size = New System.Drawing.Size(73, 22)
        Me.cmdSalva.TabIndex = 156
        Me.cmdSalva.Text = "&Salva"
        Me.cmdSalva.UseVisualStyleBackColor = False
        '
        'cmdCancela
        '
        Me.cmdCancela.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancela.Enabled = False
        Me.cmdCancela.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancela.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancela.Location = New System.Drawing.Point(356, 112)
        Me.cmdCancela.Name = "cmdCancela"
        Me.cmdCancela.Size = New System.Drawing.Size(73, 22)
        Me.cmdCancela.TabIndex = 155
        Me.cmdCancela.Text = "&Cancela"
        Me.cmdCancela.UseVisualStyleBackColor = False
        '
        'lblRepasse
        '
        Me.lblRepasse.AutoSize = True
        Me.lblRepasse.BackColor = System.Drawing.SystemColors.Control
        Me.lblRepasse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRepasse.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRepasse.Location = New System.Drawing.Point(339, 8)
        Me.lblRepasse.Name = "lblRepasse"
        Me.lblRepasse.Size = New System.Drawing.Size(78, 13)
        Me.lblRepasse.TabIndex = 179
        Me.lblRepasse.Text = "Local Repasse"
        '
        'lblUnNeg
        '
        Me.lblUnNeg.AutoSize = True
        Me.lblUnNeg.BackColor = System.Drawing.SystemColors.Control
        Me.lblUnNeg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnNeg.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUnNeg.Location = New System.Drawing.Point(325, 46)
        Me.lblUnNeg.Name = "lblUnNeg"
        Me.lblUnNeg.Size = New System.Drawing.Size(108, 13)
        Me.lblUnNeg.TabIndex = 178
        Me.lblUnNeg.Text = "Unidade Negociação"
        '
        'lblBeneficiario
        '
        Me.lblBeneficiario.AutoSize = True
        Me.lblBeneficiario.BackColor = System.Drawing.SystemColors.Control
        Me.lblBeneficiario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBeneficiario.ForeColor = System.Drawing.Color.Blue
        Me.lblBeneficiario.Location = New System.Drawing.Point(160, 20)
        Me.lblBeneficiario.Name = "lblBeneficiario"
        Me.lblBeneficiario.Size = New System.Drawing.Size(62, 13)
        Me.lblBeneficiario.TabIndex = 171
        Me.lblBeneficiario.Text = "Beneficiário"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.SystemColors.Control
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label44.Location = New System.Drawing.Point(3, 19)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(62, 13)
        Me.Label44.TabIndex = 170
        Me.Label44.Text = "Beneficiário"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.SystemColors.Control
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label42.Location = New System.Drawing.Point(33, 91)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(32, 13)
        Me.Label42.TabIndex = 164
        Me.Label42.Text = "Faixa"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.SystemColors.Control
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label40.Location = New System.Drawing.Point(31, 67)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(34, 13)
        Me.Label40.TabIndex = 163
        Me.Label40.Text = "Plano"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.SystemColors.Control
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label37.Location = New System.Drawing.Point(12, 43)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(53, 13)
        Me.Label37.TabIndex = 162
        Me.Label37.Text = "Benefício"
        '
        'lblBenef
        '
        Me.lblBenef.AutoSize = True
        Me.lblBenef.BackColor = System.Drawing.SystemColors.Control
        Me.lblBenef.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBenef.ForeColor = System.Drawing.Color.Blue
        Me.lblBenef.Location = New System.Drawing.Point(160, 43)
        Me.lblBenef.Name = "lblBenef"
        Me.lblBenef.Size = New System.Drawing.Size(35, 13)
        Me.lblBenef.TabIndex = 161
        Me.lblBenef.Text = "Benef"
        '
        'lblPlano
        '
        Me.lblPlano.AutoSize = True
        Me.lblPlano.BackColor = System.Drawing.SystemColors.Control
    End Sub
End Class
