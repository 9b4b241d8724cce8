Partial Friend Class sLoteInfoAdm
    Inherits VBLibrary.VB6Form
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        Dim resources As New System.ComponentModel.ComponentResourceManager(GetType(sLoteInfoAdm))
        Me.lblTpAdmFGTS.BackColor = System.Drawing.SystemColors.Control
        Me.lblTpAdmFGTS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTpAdmFGTS.ForeColor = System.Drawing.Color.Blue
        Me.lblTpAdmFGTS.Location = New System.Drawing.Point(204, 28)
        Me.lblTpAdmFGTS.Name = "lblTpAdmFGTS"
        Me.lblTpAdmFGTS.Size = New System.Drawing.Size(0, 13)
        Me.lblTpAdmFGTS.TabIndex = 118
        Me.Label34.Appearance = VBLibrary.VB6AppearanceConstants.[vbFlat]
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.SystemColors.Window
        Me.Label34.BackStyle = VBLibrary.VB6BackStyleConstants.[vbTransparent]
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label34.Location = New System.Drawing.Point(14, 31)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(91, 13)
        Me.Label34.TabIndex = 119
        Me.Label34.Text = "Tipo de Admissão"
        Me.Label35.Appearance = VBLibrary.VB6AppearanceConstants.[vbFlat]
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.SystemColors.Window
        Me.Label35.BackStyle = VBLibrary.VB6BackStyleConstants.[vbTransparent]
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label35.Location = New System.Drawing.Point(36, 63)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(69, 13)
        Me.Label35.TabIndex = 120
        Me.Label35.Text = "Banco FGTS"
        Me.Label43.Appearance = VBLibrary.VB6AppearanceConstants.[vbFlat]
        Me.Label43.AutoSize = True
        Me.Label43.BackColor = System.Drawing.SystemColors.Window
        Me.Label43.BackStyle = VBLibrary.VB6BackStyleConstants.[vbTransparent]
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label43.Location = New System.Drawing.Point(14, 135)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(131, 13)
        Me.Label43.TabIndex = 121
        Me.Label43.Text = "Tipo de Admissão CAGED"
        Me.cmdPlist_021.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_021.DisabledPicture = CType(resources.GetObject("cmdPlist_021.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_021.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_021.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_021.Location = New System.Drawing.Point(216, 131)
        Me.cmdPlist_021.Name = "cmdPlist_021"
        Me.cmdPlist_021.Picture = CType(resources.GetObject("cmdPlist_021.Picture"), System.Drawing.Image)
        Me.cmdPlist_021.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_021.TabIndex = 74
        Me.cmdPlist_021.TabStop = False
        Me.cmdPlist_021.Text = "..."
        Me.cmdPlist_021.UseVisualStyleBackColor = False
        Me.cmdPlist_020.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_020.DisabledPicture = CType(resources.GetObject("cmdPlist_020.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_020.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_020.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_020.Location = New System.Drawing.Point(176, 59)
        Me.cmdPlist_020.Name = "cmdPlist_020"
        Me.cmdPlist_020.Picture = CType(resources.GetObject("cmdPlist_020.Picture"), System.Drawing.Image)
        Me.cmdPlist_020.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_020.TabIndex = 72
        Me.cmdPlist_020.TabStop = False
        Me.cmdPlist_020.Text = "..."
        Me.cmdPlist_020.UseVisualStyleBackColor = False
        Me.cmdPlist_019.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_019.DisabledPicture = CType(resources.GetObject("cmdPlist_019.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_019.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_019.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_019.Location = New System.Drawing.Point(176, 27)
        Me.cmdPlist_019.Name = "cmdPlist_019"
        Me.cmdPlist_019.Picture = CType(resources.GetObject("cmdPlist_019.Picture"), System.Drawing.Image)
        Me.cmdPlist_019.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_019.TabIndex = 71
        Me.cmdPlist_019.TabStop = False
        Me.cmdPlist_019.Text = "..."
        Me.cmdPlist_019.UseVisualStyleBackColor = False
        Me.txCampo_039.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_039.Location = New System.Drawing.Point(108, 28)
        Me.txCampo_039.Name = "txCampo_039"
        Me.txCampo_039.Size = New System.Drawing.Size(65, 20)
        Me.txCampo_039.TabIndex = 70
        Me.txCampo_039.Tag = "TPADFGTS"
        Me.txCampo_040.Enabled = False
        Me.txCampo_040.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_040.Location = New System.Drawing.Point(108, 60)
        Me.txCampo_040.Name = "txCampo_040"
        Me.txCampo_040.Size = New System.Drawing.Size(65, 20)
        Me.txCampo_040.TabIndex = 2
        Me.txCampo_041.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_041.Location = New System.Drawing.Point(148, 132)
        Me.txCampo_041.Name = "txCampo_041"
        Me.txCampo_041.Size = New System.Drawing.Size(65, 20)
        Me.txCampo_041.TabIndex = 73
        Me.txCampo_041.Tag = "TPADCAGE"
        Me.SSTab1_TabPage8.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage8.Controls.Add(Me.grCua)
        Me.SSTab1_TabPage8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage8.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage8.Name = "SSTab1_TabPage8"
        Me.SSTab1_TabPage8.Size = New System.Drawing.Size(577, 249)
        Me.SSTab1_TabPage8.TabIndex = 8
        Me.SSTab1_TabPage8.Text = "Campo Usuário"
        Me.grCua.AllowBigSelection = False
        Me.grCua.AllowUserResizing = VBLibrary.MSFlexGridLib.AllowUserResizeSettings.[flexResizeColumns]
        Me.grCua.Appearance = VBLibrary.MSFlexGridLib.AppearanceSettings.[flexFlat]
        Me.grCua.BackColorBkg = System.Drawing.Color.Empty
        Me.grCua.BackColorFixed = System.Drawing.Color.Empty
        Me.grCua.BackColorSel = System.Drawing.Color.Empty
        Me.grCua.BorderStyle = VBLibrary.MSFlexGridLib.BorderStyleSettings.[flexBorderNone]
        Me.grCua.FocusRect = VBLibrary.MSFlexGridLib.FocusRectSettings.[flexFocusNone]
        Me.grCua.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grCua.ForeColorFixed = System.Drawing.Color.Empty
        Me.grCua.ForeColorSel = System.Drawing.Color.Empty
        Me.grCua.FormatString = Nothing
        Me.grCua.GridColor = System.Drawing.Color.Empty
        Me.grCua.GridColorFixed = System.Drawing.Color.Empty
        Me.grCua.GridLines = VBLibrary.MSFlexGridLib.GridLineSettings.[flexGridNone]
        Me.grCua.GridLinesFixed = VBLibrary.MSFlexGridLib.GridLineSettings.[flexGridNone]
        Me.grCua.GridLineWidth = CType(0, Short)
        Me.grCua.HighLight = VBLibrary.MSFlexGridLib.HighLightSettings.[flexHighlightNever]
        Me.grCua.Location = New System.Drawing.Point(20, 12)
        Me.grCua.Name = "grCua"
        Me.grCua.Redraw = False
        Me.grCua.Size = New System.Drawing.Size(501, 193)
        Me.grCua.TabIndex = 179
        Me.SSTab1_TabPage9.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage9.Controls.Add(Me.grBnfDep)
        Me.SSTab1_TabPage9.Controls.Add(Me.cmdAtribui)
        Me.SSTab1_TabPage9.Controls.Add(Me.cmdExcBen)
        Me.SSTab1_TabPage9.Controls.Add(Me.frEdicao)
        Me.SSTab1_TabPage9.Controls.Add(Me.cmdOK)
        Me.SSTab1_TabPage9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage9.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage9.Name = "SSTab1_TabPage9"
        Me.SSTab1_TabPage9.Size = New System.Drawing.Size(577, 249)
        Me.SSTab1_TabPage9.TabIndex = 9
        Me.SSTab1_TabPage9.Text = "Beneficios"
        Me.grBnfDep.AllowBigSelection = False
        Me.grBnfDep.AllowUserResizing = VBLibrary.MSFlexGridLib.AllowUserResizeSettings.[flexResizeColumns]
        Me.grBnfDep.Appearance = VBLibrary.MSFlexGridLib.AppearanceSettings.[flexFlat]
        Me.grBnfDep.BackColorBkg = System.Drawing.Color.Empty
        Me.grBnfDep.BackColorFixed = System.Drawing.Color.Empty
        Me.grBnfDep.BackColorSel = System.Drawing.Color.Empty
        Me.grBnfDep.BorderStyle = VBLibrary.MSFlexGridLib.BorderStyleSettings.[flexBorderNone]
        Me.grBnfDep.FocusRect = VBLibrary.MSFlexGridLib.FocusRectSettings.[flexFocusNone]
        Me.grBnfDep.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grBnfDep.ForeColorFixed = System.Drawing.Color.Empty
        Me.grBnfDep.ForeColorSel = System.Drawing.Color.Empty
        Me.grBnfDep.FormatString = Nothing
        Me.grBnfDep.GridColor = System.Drawing.Color.Empty
        Me.grBnfDep.GridColorFixed = System.Drawing.Color.Empty
        Me.grBnfDep.GridLines = VBLibrary.MSFlexGridLib.GridLineSettings.[flexGridNone]
        Me.grBnfDep.GridLinesFixed = VBLibrary.MSFlexGridLib.GridLineSettings.[flexGridNone]
        Me.grBnfDep.GridLineWidth = CType(0, Short)
        Me.grBnfDep.HighLight = VBLibrary.MSFlexGridLib.HighLightSettings.[flexHighlightNever]
        Me.grBnfDep.Location = New System.Drawing.Point(16, 8)
        Me.grBnfDep.Name = "grBnfDep"
        Me.grBnfDep.Redraw = False
        Me.grBnfDep.Size = New System.Drawing.Size(527, 93)
        Me.grBnfDep.TabIndex = 157
        Me.cmdAtribui.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAtribui.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAtribui.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAtribui.Location = New System.Drawing.Point(464, 140)
        Me.cmdAtribui.Name = "cmdAtribui"
        Me.cmdAtribui.Size = New System.Drawing.Size(80, 22)
        Me.cmdAtribui.TabIndex = 158
        Me.cmdAtribui.Text = "Atri&bui"
        Me.cmdAtribui.UseVisualStyleBackColor = False
        Me.cmdExcBen.BackColor = System.Drawing.SystemColors.Control
        Me.cmdExcBen.Enabled = False
        Me.cmdExcBen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExcBen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExcBen.Location = New System.Drawing.Point(464, 168)
        Me.cmdExcBen.Name = "cmdExcBen"
        Me.cmdExcBen.Size = New System.Drawing.Size(80, 22)
        Me.cmdExcBen.TabIndex = 159
        Me.cmdExcBen.Text = "&Exclui"
        Me.cmdExcBen.UseVisualStyleBackColor = False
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
        Me.frEdicao.Size = New System.Drawing.Size(440, 141)
        Me.frEdicao.TabIndex = 160
        Me.frEdicao.TabStop = False
        Me.frEdicao.Text = "<<não selecionado>>"
        Me.chkEnquadramento.BackColor = System.Drawing.SystemColors.Control
        Me.chkEnquadramento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEnquadramento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkEnquadramento.Location = New System.Drawing.Point(282, 91)
        Me.chkEnquadramento.Name = "chkEnquadramento"
        Me.chkEnquadramento.Size = New System.Drawing.Size(148, 17)
        Me.chkEnquadramento.TabIndex = 209
        Me.chkEnquadramento.Text = "Enquadram. Automático"
        Me.chkEnquadramento.UseVisualStyleBackColor = False
        Me.txRepasse.Enabled = False
        Me.txRepasse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txRepasse.Location = New System.Drawing.Point(341, 24)
        Me.txRepasse.Name = "txRepasse"
        Me.txRepasse.Size = New System.Drawing.Size(67, 20)
        Me.txRepasse.TabIndex = 184
        Me.cmdPlist_033.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_033.DisabledPicture = CType(resources.GetObject("cmdPlist_033.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_033.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_033.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_033.Location = New System.Drawing.Point(409, 22)
        Me.cmdPlist_033.Name = "cmdPlist_033"
        Me.cmdPlist_033.Picture = CType(resources.GetObject("cmdPlist_033.Picture"), System.Drawing.Image)
        Me.cmdPlist_033.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_033.TabIndex = 183
        Me.cmdPlist_033.Text = "..."
        Me.cmdPlist_033.UseVisualStyleBackColor = False
        Me.txUnNeg.Enabled = False
        Me.txUnNeg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txUnNeg.Location = New System.Drawing.Point(340, 62)
        Me.txUnNeg.Name = "txUnNeg"
        Me.txUnNeg.Size = New System.Drawing.Size(67, 20)
        Me.txUnNeg.TabIndex = 182
        Me.cmdPlist_034.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_034.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_034.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_034.Location = New System.Drawing.Point(409, 61)
        Me.cmdPlist_034.Name = "cmdPlist_034"
        Me.cmdPlist_034.Picture = CType(resources.GetObject("cmdPlist_034.Picture"), System.Drawing.Image)
        Me.cmdPlist_034.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_034.TabIndex = 181
        Me.cmdPlist_034.Text = "..."
        Me.cmdPlist_034.UseVisualStyleBackColor = False
        Me.txBeneficiario.Enabled = False
        Me.txBeneficiario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txBeneficiario.Location = New System.Drawing.Point(68, 16)
        Me.txBeneficiario.MaxLength = 8
        Me.txBeneficiario.Name = "txBeneficiario"
        Me.txBeneficiario.Size = New System.Drawing.Size(61, 20)
        Me.txBeneficiario.TabIndex = 175
        Me.cmdPlist_032.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_032.DisabledPicture = CType(resources.GetObject("cmdPlist_032.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_032.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_032.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_032.Location = New System.Drawing.Point(132, 15)
        Me.cmdPlist_032.Name = "cmdPlist_032"
        Me.cmdPlist_032.Picture = CType(resources.GetObject("cmdPlist_032.Picture"), System.Drawing.Image)
        Me.cmdPlist_032.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_032.TabIndex = 174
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
        Me.cmdPlist_031.TabIndex = 173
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
        Me.cmdPlist_030.TabIndex = 172
        Me.cmdPlist_030.Text = "..."
        Me.cmdPlist_030.UseVisualStyleBackColor = False
        Me.cbFaixa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFaixa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFaixa.Location = New System.Drawing.Point(68, 88)
        Me.cbFaixa.Name = "cbFaixa"
        Me.cbFaixa.Size = New System.Drawing.Size(205, 21)
        Me.cbFaixa.Style = VBLibrary.VBRUN.ComboBoxConstants.vbComboDropDownList
        Me.cbFaixa.TabIndex = 165
        Me.txCodPlano.Enabled = False
        Me.txCodPlano.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCodPlano.Location = New System.Drawing.Point(68, 64)
        Me.txCodPlano.Name = "txCodPlano"
        Me.txCodPlano.Size = New System.Drawing.Size(61, 20)
        Me.txCodPlano.TabIndex = 164
        Me.txCodBenef.Enabled = False
        Me.txCodBenef.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCodBenef.Location = New System.Drawing.Point(68, 40)
        Me.txCodBenef.MaxLength = 8
        Me.txCodBenef.Name = "txCodBenef"
        Me.txCodBenef.Size = New System.Drawing.Size(61, 20)
        Me.txCodBenef.TabIndex = 163
        Me.cmdSalva.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSalva.Enabled = False
        Me.cmdSalva.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSalva.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSalva.Location = New System.Drawing.Point(280, 112)
        Me.cmdSalva.Name = "cmdSalva"
        Me.cmdSalva.Size = New System.Drawing.Size(73, 22)
        Me.cmdSalva.TabIndex = 162
        Me.cmdSalva.Text = "&Salva"
        Me.cmdSalva.UseVisualStyleBackColor = False
        Me.cmdCancela.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancela.Enabled = False
        Me.cmdCancela.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancela.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancela.Location = New System.Drawing.Point(356, 112)
        Me.cmdCancela.Name = "cmdCancela"
        Me.cmdCancela.Size = New System.Drawing.Size(73, 22)
        Me.cmdCancela.TabIndex = 161
        Me.cmdCancela.Text = "&Cancela"
        Me.cmdCancela.UseVisualStyleBackColor = False
        Me.lblRepasse.AutoSize = True
        Me.lblRepasse.BackColor = System.Drawing.SystemColors.Control
        Me.lblRepasse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRepasse.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRepasse.Location = New System.Drawing.Point(338, 8)
        Me.lblRepasse.Name = "lblRepasse"
        Me.lblRepasse.Size = New System.Drawing.Size(78, 13)
        Me.lblRepasse.TabIndex = 186
        Me.lblRepasse.Text = "Local Repasse"
        Me.lblUnNeg.AutoSize = True
        Me.lblUnNeg.BackColor = System.Drawing.SystemColors.Control
        Me.lblUnNeg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnNeg.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUnNeg.Location = New System.Drawing.Point(319, 46)
        Me.lblUnNeg.Name = "lblUnNeg"
        Me.lblUnNeg.Size = New System.Drawing.Size(108, 13)
        Me.lblUnNeg.TabIndex = 185
        Me.lblUnNeg.Text = "Unidade Negociação"
        Me.lblBeneficiario.AutoSize = True
        Me.lblBeneficiario.BackColor = System.Drawing.SystemColors.Control
        Me.lblBeneficiario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBeneficiario.ForeColor = System.Drawing.Color.Blue
        Me.lblBeneficiario.Location = New System.Drawing.Point(160, 20)
        Me.lblBeneficiario.Name = "lblBeneficiario"
        Me.lblBeneficiario.Size = New System.Drawing.Size(62, 13)
        Me.lblBeneficiario.TabIndex = 177
        Me.lblBeneficiario.Text = "Beneficiário"
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.SystemColors.Control
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label44.Location = New System.Drawing.Point(3, 19)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(62, 13)
        Me.Label44.TabIndex = 176
        Me.Label44.Text = "Beneficiário"
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.SystemColors.Control
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label42.Location = New System.Drawing.Point(32, 91)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(32, 13)
        Me.Label42.TabIndex = 170
        Me.Label42.Text = "Faixa"
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.SystemColors.Control
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label40.Location = New System.Drawing.Point(31, 67)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(34, 13)
        Me.Label40.TabIndex = 169
        Me.Label40.Text = "Plano"
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.SystemColors.Control
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label37.Location = New System.Drawing.Point(12, 43)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(53, 13)
        Me.Label37.TabIndex = 168
        Me.Label37.Text = "Benefício"
        Me.lblBenef.AutoSize = True
        Me.lblBenef.BackColor = System.Drawing.SystemColors.Control
        Me.lblBenef.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBenef.ForeColor = System.Drawing.Color.Blue
        Me.lblBenef.Location = New System.Drawing.Point(160, 43)
        Me.lblBenef.Name = "lblBenef"
        Me.lblBenef.Size = New System.Drawing.Size(35, 13)
        Me.lblBenef.TabIndex = 167
        Me.lblBenef.Text = "Benef"
        Me.lblPlano.AutoSize = True
        Me.lblPlano.BackColor = System.Drawing.SystemColors.Control
        Me.lblPlano.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlano.ForeColor = System.Drawing.Color.Blue
        Me.lblPlano.Location = New System.Drawing.Point(160, 67)
        Me.lblPlano.Name = "lblPlano"
        Me.lblPlano.Size = New System.Drawing.Size(34, 13)
        Me.lblPlano.TabIndex = 166
        Me.lblPlano.Text = "Plano"
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(464, 216)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(80, 22)
        Me.cmdOK.TabIndex = 171
        Me.cmdOK.Text = "&Sai"
        Me.cmdOK.UseVisualStyleBackColor = False
        Me.cmdOK.Visible = False
        Me.Line2.Container = Me.SSTab1_TabPage0
        Me.Line2.Name = "Line2"
        Me.Line2.Name6 = "Line2"
        Me.Line2.ParentForm = Me
        Me.Line2.X1 = 300.0!
        Me.Line2.X2 = 8160.0!
        Me.Line2.Y1 = 724.5454!
        Me.Line2.Y2 = 724.5454!
        Me.Line1.Container = Me.SSTab1_TabPage7
        Me.Line1.Name = "Line1"
        Me.Line1.Name6 = "Line1"
        Me.Line1.ParentForm = Me
        Me.Line1.X1 = 300.0!
        Me.Line1.X2 = 8100.0!
        Me.Line1.Y1 = 1744.545!
        Me.Line1.Y2 = 1744.545!
        Me.stBar.Location = New System.Drawing.Point(0, 0)
        Me.stBar.Name = "stBar"
        Me.stBar.Size = New System.Drawing.Size(2, 2)
        Me.stBar.StatusStrip = Me.stBar_Control
        Me.stBar_Control.BackColor = System.Drawing.SystemColors.Control
        Me.stBar_Control.Dock = System.Windows.Forms.DockStyle.Top
        Me.stBar_Control.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stBar_Control.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.stBar_Panel1, Me.stBar_Panel2, Me.stBar_Panel3})
        Me.stBar_Control.Location = New System.Drawing.Point(0, 0)
        Me.stBar_Control.Name = "stBar_Control"
        Me.stBar_Control.ShowItemToolTips = True
        Me.stBar_Control.Size = New System.Drawing.Size(601, 22)
        Me.stBar_Control.TabIndex = 152
        Me.stBar_Panel1.AutoSize = False
        Me.stBar_Panel1.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.stBar_Panel1.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.stBar_Panel1.DoubleClickEnabled = True
        Me.stBar_Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stBar_Panel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.stBar_Panel1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.stBar_Panel1.Name = "stBar_Panel1"
        Me.stBar_Panel1.Size = New System.Drawing.Size(98, 17)
        Me.stBar_Panel1.Tag = "MinWidth" & Global.Microsoft.VisualBasic.ChrW(13) & "1000" & Global.Microsoft.VisualBasic.ChrW(10)
        Me.stBar_Panel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.stBar_Panel1.ToolTipText = "Modo de operação da tela"
        Me.stBar_Panel2.AutoSize = False
        Me.stBar_Panel2.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.stBar_Panel2.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.stBar_Panel2.DoubleClickEnabled = True
        Me.stBar_Panel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stBar_Panel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.stBar_Panel2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.stBar_Panel2.Name = "stBar_Panel2"
        Me.stBar_Panel2.Size = New System.Drawing.Size(98, 17)
        Me.stBar_Panel2.Tag = "MinWidth" & Global.Microsoft.VisualBasic.ChrW(13) & "2250" & Global.Microsoft.VisualBasic.ChrW(10)
        Me.stBar_Panel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.stBar_Panel2.ToolTipText = "Código Lote"
        Me.stBar_Panel3.AutoSize = False
        Me.stBar_Panel3.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.stBar_Panel3.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.stBar_Panel3.DoubleClickEnabled = True
        Me.stBar_Panel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stBar_Panel3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.stBar_Panel3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.stBar_Panel3.Name = "stBar_Panel3"
        Me.stBar_Panel3.Size = New System.Drawing.Size(98, 17)
        Me.stBar_Panel3.Tag = "MinWidth" & Global.Microsoft.VisualBasic.ChrW(13) & "5200" & Global.Microsoft.VisualBasic.ChrW(10)
        Me.stBar_Panel3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.stBar_Panel3.ToolTipText = "Descrição Lote"
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.FixedSingle
        Me.ClientSize = New System.Drawing.Size(601, 349)
        Me.Controls.Add(Me.stBar)
        Me.Controls.Add(Me.PL1)
        Me.Controls.Add(Me.cmdoper_005)
        Me.Controls.Add(Me.cmdoper_002)
        Me.Controls.Add(Me.cmdoper_001)
        Me.Controls.Add(Me.cmdoper_003)
        Me.Controls.Add(Me.cmdoper_004)
        Me.Controls.Add(Me.cmdoper_000)
        Me.Controls.Add(Me.SSTab1)
        Me.Controls.Add(Me.stBar_Control)
        Me.HelpContextID = 301100
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(0, -3)
        Me.MaxButton = False
        Me.MDIChild = True
        Me.Name = "sLoteInfoAdm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Lote de Informações"
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SSTab1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SSTab1.ResumeLayout(False)
        Me.SSTab1_TabPage0.ResumeLayout(False)
        Me.SSTab1_TabPage0.PerformLayout()
        Me.SSTab1_TabPage1.ResumeLayout(False)
        Me.SSTab1_TabPage1.PerformLayout()
        Me.FrSexo.ResumeLayout(False)
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.SSTab1_TabPage2.ResumeLayout(False)
        Me.SSTab1_TabPage2.PerformLayout()
        Me.Frame3.ResumeLayout(False)
        Me.Frame3.PerformLayout()
        Me.SSTab1_TabPage3.ResumeLayout(False)
        Me.SSTab1_TabPage3.PerformLayout()
        CType(Me.CRMATR1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frEmprGer.ResumeLayout(False)
        Me.frEmprGer.PerformLayout()
        Me.SSTab1_TabPage4.ResumeLayout(False)
        Me.frHistSal.ResumeLayout(False)
        Me.frHistSal.PerformLayout()
        Me.frCargo.ResumeLayout(False)
        Me.frCargo.PerformLayout()
        Me.frTabSalarial.ResumeLayout(False)
        Me.frNiveis.ResumeLayout(False)
        Me.frNiveis.PerformLayout()
        Me.SSTab1_TabPage5.ResumeLayout(False)
        CType(Me.grCot, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SSTab1_TabPage6.ResumeLayout(False)
        Me.SSTab1_TabPage6.PerformLayout()
        Me.Frame6.ResumeLayout(False)
        Me.SSTab1_TabPage7.ResumeLayout(False)
        Me.SSTab1_TabPage7.PerformLayout()
        Me.SSTab1_TabPage8.ResumeLayout(False)
        CType(Me.grCua, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SSTab1_TabPage9.ResumeLayout(False)
        CType(Me.grBnfDep, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frEdicao.ResumeLayout(False)
        Me.frEdicao.PerformLayout()
        CType(Me.Line2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Line1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.stBar_Control.ResumeLayout(False)
        Me.stBar_Control.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
