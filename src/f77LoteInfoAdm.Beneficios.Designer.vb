Friend Partial Class f77LoteInfoAdm
    Inherits VBLibrary.VB6Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f77LoteInfoAdm))
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label30.Location = New System.Drawing.Point(35, 135)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(78, 13)
        Me.Label30.TabIndex = 128
        Me.Label30.Text = "Tipo de Salário"
        Me.Label29.Appearance = VBLibrary.VB6AppearanceConstants.VB6Flat
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.SystemColors.Window
        Me.Label29.BackStyle = VBLibrary.VB6BackStyleConstants.VB6Transparent
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label29.Location = New System.Drawing.Point(22, 107)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(91, 13)
        Me.Label29.TabIndex = 127
        Me.Label29.Text = "Tipo de Admissão"
        Me.Label28.Appearance = VBLibrary.VB6AppearanceConstants.VB6Flat
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.SystemColors.Window
        Me.Label28.BackStyle = VBLibrary.VB6BackStyleConstants.VB6Transparent
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label28.Location = New System.Drawing.Point(69, 163)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(44, 13)
        Me.Label28.TabIndex = 126
        Me.Label28.Text = "Vínculo"
        Me.lblTpAdmRAIS.AutoSize = True
        Me.lblTpAdmRAIS.BackColor = System.Drawing.SystemColors.Control
        Me.lblTpAdmRAIS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTpAdmRAIS.ForeColor = System.Drawing.Color.Blue
        Me.lblTpAdmRAIS.Location = New System.Drawing.Point(192, 104)
        Me.lblTpAdmRAIS.Name = "lblTpAdmRAIS"
        Me.lblTpAdmRAIS.Size = New System.Drawing.Size(0, 13)
        Me.lblTpAdmRAIS.TabIndex = 125
        Me.lblTpSalRAIS.AutoSize = True
        Me.lblTpSalRAIS.BackColor = System.Drawing.SystemColors.Control
        Me.lblTpSalRAIS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTpSalRAIS.ForeColor = System.Drawing.Color.Blue
        Me.lblTpSalRAIS.Location = New System.Drawing.Point(192, 132)
        Me.lblTpSalRAIS.Name = "lblTpSalRAIS"
        Me.lblTpSalRAIS.Size = New System.Drawing.Size(0, 13)
        Me.lblTpSalRAIS.TabIndex = 124
        Me.lblVinculo.AutoSize = True
        Me.lblVinculo.BackColor = System.Drawing.SystemColors.Control
        Me.lblVinculo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVinculo.ForeColor = System.Drawing.Color.Blue
        Me.lblVinculo.Location = New System.Drawing.Point(192, 160)
        Me.lblVinculo.Name = "lblVinculo"
        Me.lblVinculo.Size = New System.Drawing.Size(0, 13)
        Me.lblVinculo.TabIndex = 123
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
        Me.SSTab1_TabPage7.Size = New System.Drawing.Size(597, 261)
        Me.SSTab1_TabPage7.TabIndex = 7
        Me.SSTab1_TabPage7.Text = "FGTS"
        Me.txCampo_041.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_041.Location = New System.Drawing.Point(148, 132)
        Me.txCampo_041.Name = "txCampo_041"
        Me.txCampo_041.Size = New System.Drawing.Size(65, 20)
        Me.txCampo_041.TabIndex = 77
        Me.txCampo_041.Tag = "TPADCAGE"
        Me.txCampo_040.Enabled = False
        Me.txCampo_040.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_040.Location = New System.Drawing.Point(108, 60)
        Me.txCampo_040.Name = "txCampo_040"
        Me.txCampo_040.Size = New System.Drawing.Size(65, 20)
        Me.txCampo_040.TabIndex = 2
        Me.txCampo_039.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_039.Location = New System.Drawing.Point(108, 28)
        Me.txCampo_039.Name = "txCampo_039"
        Me.txCampo_039.Size = New System.Drawing.Size(65, 20)
        Me.txCampo_039.TabIndex = 74
        Me.txCampo_039.Tag = "TPADFGTS"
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
        Me.Label43.Appearance = VBLibrary.VB6AppearanceConstants.VB6Flat
        Me.Label43.AutoSize = True
        Me.Label43.BackColor = System.Drawing.SystemColors.Window
        Me.Label43.BackStyle = VBLibrary.VB6BackStyleConstants.VB6Transparent
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label43.Location = New System.Drawing.Point(14, 135)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(131, 13)
        Me.Label43.TabIndex = 121
        Me.Label43.Text = "Tipo de Admissão CAGED"
        Me.Label35.Appearance = VBLibrary.VB6AppearanceConstants.VB6Flat
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.SystemColors.Window
        Me.Label35.BackStyle = VBLibrary.VB6BackStyleConstants.VB6Transparent
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label35.Location = New System.Drawing.Point(36, 63)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(69, 13)
        Me.Label35.TabIndex = 120
        Me.Label35.Text = "Banco FGTS"
        Me.Label34.Appearance = VBLibrary.VB6AppearanceConstants.VB6Flat
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.SystemColors.Window
        Me.Label34.BackStyle = VBLibrary.VB6BackStyleConstants.VB6Transparent
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label34.Location = New System.Drawing.Point(14, 31)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(91, 13)
        Me.Label34.TabIndex = 119
        Me.Label34.Text = "Tipo de Admissão"
        Me.lblTpAdmFGTS.AutoSize = True
        Me.lblTpAdmFGTS.BackColor = System.Drawing.SystemColors.Control
        Me.lblTpAdmFGTS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTpAdmFGTS.ForeColor = System.Drawing.Color.Blue
        Me.lblTpAdmFGTS.Location = New System.Drawing.Point(204, 28)
        Me.lblTpAdmFGTS.Name = "lblTpAdmFGTS"
        Me.lblTpAdmFGTS.Size = New System.Drawing.Size(0, 13)
        Me.lblTpAdmFGTS.TabIndex = 118
        Me.lblBancoFGTS.AutoSize = True
        Me.lblBancoFGTS.BackColor = System.Drawing.SystemColors.Control
        Me.lblBancoFGTS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBancoFGTS.ForeColor = System.Drawing.Color.Blue
        Me.lblBancoFGTS.Location = New System.Drawing.Point(204, 60)
        Me.lblBancoFGTS.Name = "lblBancoFGTS"
        Me.lblBancoFGTS.Size = New System.Drawing.Size(0, 13)
        Me.lblBancoFGTS.TabIndex = 117
        Me.lblTpAdmCAGED.AutoSize = True
        Me.lblTpAdmCAGED.BackColor = System.Drawing.SystemColors.Control
        Me.lblTpAdmCAGED.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTpAdmCAGED.ForeColor = System.Drawing.Color.Blue
        Me.lblTpAdmCAGED.Location = New System.Drawing.Point(240, 132)
        Me.lblTpAdmCAGED.Name = "lblTpAdmCAGED"
        Me.lblTpAdmCAGED.Size = New System.Drawing.Size(0, 13)
        Me.lblTpAdmCAGED.TabIndex = 116
        Me.SSTab1_TabPage8.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage8.Controls.Add(Me.Frame1)
        Me.SSTab1_TabPage8.Controls.Add(Me.frBaixada)
        Me.SSTab1_TabPage8.Controls.Add(Me.grCua)
        Me.SSTab1_TabPage8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage8.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage8.Name = "SSTab1_TabPage8"
        Me.SSTab1_TabPage8.Size = New System.Drawing.Size(597, 261)
        Me.SSTab1_TabPage8.TabIndex = 8
        Me.SSTab1_TabPage8.Text = "Campo Usr./Baixada"
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.chkOpc_004)
        Me.Frame1.Controls.Add(Me.Label47)
        Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(20, 160)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(565, 33)
        Me.Frame1.TabIndex = 220
        Me.Frame1.TabStop = False
        Me.chkOpc_004.BackColor = System.Drawing.SystemColors.Control
        Me.chkOpc_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOpc_004.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkOpc_004.Location = New System.Drawing.Point(8, 12)
        Me.chkOpc_004.Name = "chkOpc_004"
        Me.chkOpc_004.Size = New System.Drawing.Size(133, 17)
        Me.chkOpc_004.TabIndex = 221
        Me.chkOpc_004.Text = "Requisitante de Vaga"
        Me.ToolTip1.SetToolTip(Me.chkOpc_004, "O colaborador pode requisitar vaga para processos seltivos.")
        Me.chkOpc_004.UseVisualStyleBackColor = False
        Me.Label47.AutoSize = True
        Me.Label47.BackColor = System.Drawing.SystemColors.Control
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.Blue
        Me.Label47.Location = New System.Drawing.Point(144, 13)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(232, 13)
        Me.Label47.TabIndex = 222
        Me.Label47.Text = "(Pode requisitar vaga para processos seletivos.)"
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
        Me.frBaixada.Size = New System.Drawing.Size(565, 57)
        Me.frBaixada.TabIndex = 213
        Me.frBaixada.TabStop = False
        Me.cmdPlist_035.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_035.DisabledPicture = CType(resources.GetObject("cmdPlist_035.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_035.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_035.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_035.Location = New System.Drawing.Point(240, 31)
        Me.cmdPlist_035.Name = "cmdPlist_035"
        Me.cmdPlist_035.Picture = CType(resources.GetObject("cmdPlist_035.Picture"), System.Drawing.Image)
        Me.cmdPlist_035.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_035.TabIndex = 217
        Me.cmdPlist_035.TabStop = False
        Me.cmdPlist_035.Text = "..."
        Me.cmdPlist_035.UseVisualStyleBackColor = False
        Me.cmdPlist_035.Visible = False
        Me.txCampo_030.Enabled = False
        Me.txCampo_030.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_030.Location = New System.Drawing.Point(140, 32)
        Me.txCampo_030.Name = "txCampo_030"
        Me.txCampo_030.Size = New System.Drawing.Size(97, 20)
        Me.txCampo_030.TabIndex = 216
        Me.txCampo_030.Tag = "MOTVOSAI"
        Me.txCampo_030.Visible = False
        Me.chkOpc_006.BackColor = System.Drawing.SystemColors.Control
        Me.chkOpc_006.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOpc_006.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkOpc_006.Location = New System.Drawing.Point(8, 32)
        Me.chkOpc_006.Name = "chkOpc_006"
        Me.chkOpc_006.Size = New System.Drawing.Size(61, 16)
        Me.chkOpc_006.TabIndex = 215
        Me.chkOpc_006.Text = "Alojado"
        Me.ToolTip1.SetToolTip(Me.chkOpc_006, "O Colaborador será alojado.")
        Me.chkOpc_006.UseVisualStyleBackColor = False
        Me.chkOpc_005.BackColor = System.Drawing.SystemColors.Control
        Me.chkOpc_005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOpc_005.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkOpc_005.Location = New System.Drawing.Point(8, 12)
        Me.chkOpc_005.Name = "chkOpc_005"
        Me.chkOpc_005.Size = New System.Drawing.Size(109, 16)
        Me.chkOpc_005.TabIndex = 214
        Me.chkOpc_005.Text = "Direito à Baixada"
        Me.ToolTip1.SetToolTip(Me.chkOpc_005, "O colaborador possui direito à baixada.")
        Me.chkOpc_005.UseVisualStyleBackColor = False
        Me.lblNomeAlojamento.AutoSize = True
        Me.lblNomeAlojamento.BackColor = System.Drawing.SystemColors.Control
        Me.lblNomeAlojamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeAlojamento.ForeColor = System.Drawing.Color.Blue
        Me.lblNomeAlojamento.Location = New System.Drawing.Point(267, 36)
        Me.lblNomeAlojamento.Name = "lblNomeAlojamento"
        Me.lblNomeAlojamento.Size = New System.Drawing.Size(97, 13)
        Me.lblNomeAlojamento.TabIndex = 219
        Me.lblNomeAlojamento.Text = "lblNomeAlojamento"
        Me.lblNomeAlojamento.Visible = False
        Me.Label64.Appearance = VBLibrary.VB6AppearanceConstants.VB6Flat
        Me.Label64.AutoSize = True
        Me.Label64.BackColor = System.Drawing.SystemColors.Window
        Me.Label64.BackStyle = VBLibrary.VB6BackStyleConstants.VB6Transparent
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label64.Location = New System.Drawing.Point(80, 32)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(59, 13)
        Me.Label64.TabIndex = 218
        Me.Label64.Text = "Alojamento"
        Me.Label64.Visible = False
        Me.grCua.AllowBigSelection = False
        Me.grCua.AllowUserResizing = CType(1, VBLibrary.MSFlexGridLib.AllowUserResizeSettings)
        Me.grCua.Appearance = CType(0, VBLibrary.MSFlexGridLib.AppearanceSettings)
        Me.grCua.BackColorBkg = System.Drawing.Color.Empty
        Me.grCua.BackColorFixed = System.Drawing.Color.Empty
        Me.grCua.BackColorSel = System.Drawing.Color.Empty
        Me.grCua.BorderStyle = CType(0, VBLibrary.MSFlexGridLib.BorderStyleSettings)
        Me.grCua.FocusRect = CType(0, VBLibrary.MSFlexGridLib.FocusRectSettings)
        Me.grCua.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grCua.ForeColorFixed = System.Drawing.Color.Empty
        Me.grCua.ForeColorSel = System.Drawing.Color.Empty
        Me.grCua.FormatString = Nothing
        Me.grCua.GridColor = System.Drawing.Color.Empty
        Me.grCua.GridColorFixed = System.Drawing.Color.Empty
        Me.grCua.GridLines = CType(0, VBLibrary.MSFlexGridLib.GridLineSettings)
        Me.grCua.GridLinesFixed = CType(0, VBLibrary.MSFlexGridLib.GridLineSettings)
        Me.grCua.GridLineWidth = CType(0, Short)
        Me.grCua.HighLight = CType(0, VBLibrary.MSFlexGridLib.HighLightSettings)
        Me.grCua.Location = New System.Drawing.Point(20, 12)
        Me.grCua.Name = "grCua"
        Me.grCua.Redraw = False
        Me.grCua.Size = New System.Drawing.Size(501, 145)
        Me.grCua.TabIndex = 174
        Me.SSTab1_TabPage9.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage9.Controls.Add(Me.cmdOK)
        Me.SSTab1_TabPage9.Controls.Add(Me.frEdicao)
        Me.SSTab1_TabPage9.Controls.Add(Me.cmdExcBen)
        Me.SSTab1_TabPage9.Controls.Add(Me.cmdAtribui)
        Me.SSTab1_TabPage9.Controls.Add(Me.grBnfDep)
        Me.SSTab1_TabPage9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage9.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage9.Name = "SSTab1_TabPage9"
        Me.SSTab1_TabPage9.Size = New System.Drawing.Size(597, 261)
        Me.SSTab1_TabPage9.TabIndex = 9
        Me.SSTab1_TabPage9.Text = "Beneficios"
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(464, 216)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(82, 22)
        Me.cmdOK.TabIndex = 166
        Me.cmdOK.Text = "&Sai"
        Me.cmdOK.UseVisualStyleBackColor = False
        Me.cmdOK.Visible = False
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
        Me.frEdicao.TabIndex = 155
        Me.frEdicao.TabStop = False
        Me.frEdicao.Text = "<<não selecionado>>"
        Me.chkEnquadramento.BackColor = System.Drawing.SystemColors.Control
        Me.chkEnquadramento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEnquadramento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkEnquadramento.Location = New System.Drawing.Point(282, 92)
        Me.chkEnquadramento.Name = "chkEnquadramento"
        Me.chkEnquadramento.Size = New System.Drawing.Size(150, 16)
        Me.chkEnquadramento.TabIndex = 203
        Me.chkEnquadramento.Text = "Enquadram. Automático"
        Me.chkEnquadramento.UseVisualStyleBackColor = False
        Me.txRepasse.Enabled = False
        Me.txRepasse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txRepasse.Location = New System.Drawing.Point(341, 24)
        Me.txRepasse.Name = "txRepasse"
        Me.txRepasse.Size = New System.Drawing.Size(67, 20)
        Me.txRepasse.TabIndex = 178
        Me.cmdPlist_033.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_033.DisabledPicture = CType(resources.GetObject("cmdPlist_033.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_033.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_033.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_033.Location = New System.Drawing.Point(409, 22)
        Me.cmdPlist_033.Name = "cmdPlist_033"
        Me.cmdPlist_033.Picture = CType(resources.GetObject("cmdPlist_033.Picture"), System.Drawing.Image)
        Me.cmdPlist_033.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_033.TabIndex = 177
        Me.cmdPlist_033.Text = "..."
        Me.cmdPlist_033.UseVisualStyleBackColor = False
        Me.txUnNeg.Enabled = False
        Me.txUnNeg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txUnNeg.Location = New System.Drawing.Point(340, 62)
        Me.txUnNeg.Name = "txUnNeg"
        Me.txUnNeg.Size = New System.Drawing.Size(67, 20)
        Me.txUnNeg.TabIndex = 176
        Me.cmdPlist_034.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_034.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_034.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_034.Location = New System.Drawing.Point(409, 63)
        Me.cmdPlist_034.Name = "cmdPlist_034"
        Me.cmdPlist_034.Picture = CType(resources.GetObject("cmdPlist_034.Picture"), System.Drawing.Image)
        Me.cmdPlist_034.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_034.TabIndex = 175
        Me.cmdPlist_034.Text = "..."
        Me.cmdPlist_034.UseVisualStyleBackColor = False
        Me.txBeneficiario.Enabled = False
        Me.txBeneficiario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txBeneficiario.Location = New System.Drawing.Point(68, 16)
        Me.txBeneficiario.MaxLength = 8
        Me.txBeneficiario.Name = "txBeneficiario"
        Me.txBeneficiario.Size = New System.Drawing.Size(61, 20)
        Me.txBeneficiario.TabIndex = 170
        Me.cmdPlist_032.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_032.DisabledPicture = CType(resources.GetObject("cmdPlist_032.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_032.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_032.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_032.Location = New System.Drawing.Point(132, 15)
        Me.cmdPlist_032.Name = "cmdPlist_032"
        Me.cmdPlist_032.Picture = CType(resources.GetObject("cmdPlist_032.Picture"), System.Drawing.Image)
        Me.cmdPlist_032.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_032.TabIndex = 169
        Me.cmdPlist_032.Text = "..."
        Me.cmdPlist_032.UseVisualStyleBackColor = False
        Me.cmdPlist_031.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_031.DisabledPicture = CType(resources.GetObject("cmdPlist_031.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_031.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_031.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_031.Location = New System.Drawing.Point(132, 63)
        Me.cmdPlist_031.Name = "cmdPlist_031"
        Me.cmdPlist_031.Picture = CType(resources.GetObject("cmdPlist_031.Picture"), System.Drawing.Image)
        Me.cmdPlist_031.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_031.TabIndex = 168
        Me.cmdPlist_031.Text = "..."
        Me.cmdPlist_031.UseVisualStyleBackColor = False
        Me.cmdPlist_030.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_030.DisabledPicture = CType(resources.GetObject("cmdPlist_030.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_030.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_030.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_030.Location = New System.Drawing.Point(132, 39)
        Me.cmdPlist_030.Name = "cmdPlist_030"
        Me.cmdPlist_030.Picture = CType(resources.GetObject("cmdPlist_030.Picture"), System.Drawing.Image)
        Me.cmdPlist_030.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_030.TabIndex = 167
        Me.cmdPlist_030.Text = "..."
        Me.cmdPlist_030.UseVisualStyleBackColor = False
        Me.cbFaixa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFaixa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFaixa.Location = New System.Drawing.Point(68, 88)
        Me.cbFaixa.Name = "cbFaixa"
        Me.cbFaixa.Size = New System.Drawing.Size(205, 21)
        Me.cbFaixa.Style = VBLibrary.VBRUN.ComboBoxConstants.VB6ComboDropDownList
        Me.cbFaixa.TabIndex = 160
        Me.txCodPlano.Enabled = False
        Me.txCodPlano.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCodPlano.Location = New System.Drawing.Point(68, 64)
        Me.txCodPlano.Name = "txCodPlano"
        Me.txCodPlano.Size = New System.Drawing.Size(61, 20)
        Me.txCodPlano.TabIndex = 159
        Me.txCodBenef.Enabled = False
        Me.txCodBenef.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCodBenef.Location = New System.Drawing.Point(68, 40)
        Me.txCodBenef.MaxLength = 8
        Me.txCodBenef.Name = "txCodBenef"
        Me.txCodBenef.Size = New System.Drawing.Size(61, 20)
        Me.txCodBenef.TabIndex = 158
        Me.cmdSalva.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSalva.Enabled = False
        Me.cmdSalva.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSalva.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSalva.Location = New System.Drawing.Point(280, 112)
        Me.cmdSalva.Name = "cmdSalva"
        Me.cmdSalva.Size = New System.Drawing.Size(73, 22)
        Me.cmdSalva.TabIndex = 157
        Me.cmdSalva.Text = "&Salva"
        Me.cmdSalva.UseVisualStyleBackColor = False
        Me.cmdCancela.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancela.Enabled = False
        Me.cmdCancela.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancela.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancela.Location = New System.Drawing.Point(356, 112)
        Me.cmdCancela.Name = "cmdCancela"
        Me.cmdCancela.Size = New System.Drawing.Size(73, 22)
        Me.cmdCancela.TabIndex = 156
        Me.cmdCancela.Text = "&Cancela"
        Me.cmdCancela.UseVisualStyleBackColor = False
        Me.lblRepasse.AutoSize = True
        Me.lblRepasse.BackColor = System.Drawing.SystemColors.Control
        Me.lblRepasse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRepasse.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRepasse.Location = New System.Drawing.Point(338, 8)
        Me.lblRepasse.Name = "lblRepasse"
        Me.lblRepasse.Size = New System.Drawing.Size(78, 13)
        Me.lblRepasse.TabIndex = 180
        Me.lblRepasse.Text = "Local Repasse"
        Me.lblUnNeg.AutoSize = True
        Me.lblUnNeg.BackColor = System.Drawing.SystemColors.Control
        Me.lblUnNeg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnNeg.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUnNeg.Location = New System.Drawing.Point(324, 46)
        Me.lblUnNeg.Name = "lblUnNeg"
        Me.lblUnNeg.Size = New System.Drawing.Size(108, 13)
        Me.lblUnNeg.TabIndex = 179
        Me.lblUnNeg.Text = "Unidade Negociação"
        Me.lblBeneficiario.AutoSize = True
        Me.lblBeneficiario.BackColor = System.Drawing.SystemColors.Control
        Me.lblBeneficiario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBeneficiario.ForeColor = System.Drawing.Color.Blue
        Me.lblBeneficiario.Location = New System.Drawing.Point(160, 20)
        Me.lblBeneficiario.Name = "lblBeneficiario"
        Me.lblBeneficiario.Size = New System.Drawing.Size(62, 13)
        Me.lblBeneficiario.TabIndex = 172
        Me.lblBeneficiario.Text = "Beneficiário"
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.SystemColors.Control
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label44.Location = New System.Drawing.Point(3, 19)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(62, 13)
        Me.Label44.TabIndex = 171
        Me.Label44.Text = "Beneficiário"
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.SystemColors.Control
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label42.Location = New System.Drawing.Point(33, 91)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(32, 13)
        Me.Label42.TabIndex = 165
        Me.Label42.Text = "Faixa"
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.SystemColors.Control
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label40.Location = New System.Drawing.Point(31, 67)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(34, 13)
        Me.Label40.TabIndex = 164
        Me.Label40.Text = "Plano"
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.SystemColors.Control
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label37.Location = New System.Drawing.Point(12, 43)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(53, 13)
        Me.Label37.TabIndex = 163
        Me.Label37.Text = "Benefício"
    End Sub
#End Region
End Class
