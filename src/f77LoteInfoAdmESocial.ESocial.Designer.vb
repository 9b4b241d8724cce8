Partial Class f77LoteInfoAdmESocial
	Inherits VBLibrary.VB6Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f77LoteInfoAdmESocial))
		Me.lblPlano.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblPlano.ForeColor = System.Drawing.Color.Blue
		Me.lblPlano.Location = New System.Drawing.Point(160, 67)
		Me.lblPlano.Name = "lblPlano"
		Me.lblPlano.Size = New System.Drawing.Size(34, 13)
		Me.lblPlano.TabIndex = 160
		Me.lblPlano.Text = "Plano"
		Me.cmdExcBen.BackColor = System.Drawing.SystemColors.Control
		Me.cmdExcBen.Enabled = False
		Me.cmdExcBen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdExcBen.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdExcBen.Location = New System.Drawing.Point(464, 168)
		Me.cmdExcBen.Name = "cmdExcBen"
		Me.cmdExcBen.Size = New System.Drawing.Size(78, 22)
		Me.cmdExcBen.TabIndex = 153
		Me.cmdExcBen.Text = "&Exclui"
		Me.cmdExcBen.UseVisualStyleBackColor = False
		Me.cmdAtribui.BackColor = System.Drawing.SystemColors.Control
		Me.cmdAtribui.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdAtribui.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdAtribui.Location = New System.Drawing.Point(464, 140)
		Me.cmdAtribui.Name = "cmdAtribui"
		Me.cmdAtribui.Size = New System.Drawing.Size(78, 22)
		Me.cmdAtribui.TabIndex = 152
		Me.cmdAtribui.Text = "Atri&bui"
		Me.cmdAtribui.UseVisualStyleBackColor = False
		Me.grBnfDep.AllowBigSelection = False
		Me.grBnfDep.AllowUserResizing = CType(1, VBLibrary.MSFlexGridLib.AllowUserResizeSettings)
		Me.grBnfDep.Appearance = CType(0, VBLibrary.MSFlexGridLib.AppearanceSettings)
		Me.grBnfDep.BackColorBkg = System.Drawing.Color.Empty
		Me.grBnfDep.BackColorFixed = System.Drawing.Color.Empty
		Me.grBnfDep.BackColorSel = System.Drawing.Color.Empty
		Me.grBnfDep.BorderStyle = CType(0, VBLibrary.MSFlexGridLib.BorderStyleSettings)
		Me.grBnfDep.FocusRect = CType(0, VBLibrary.MSFlexGridLib.FocusRectSettings)
		Me.grBnfDep.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.grBnfDep.ForeColorFixed = System.Drawing.Color.Empty
		Me.grBnfDep.ForeColorSel = System.Drawing.Color.Empty
		Me.grBnfDep.FormatString = Nothing
		Me.grBnfDep.GridColor = System.Drawing.Color.Empty
		Me.grBnfDep.GridColorFixed = System.Drawing.Color.Empty
		Me.grBnfDep.GridLines = CType(0, VBLibrary.MSFlexGridLib.GridLineSettings)
		Me.grBnfDep.GridLinesFixed = CType(0, VBLibrary.MSFlexGridLib.GridLineSettings)
		Me.grBnfDep.GridLineWidth = 0
		Me.grBnfDep.HighLight = CType(0, VBLibrary.MSFlexGridLib.HighLightSettings)
		Me.grBnfDep.Location = New System.Drawing.Point(16, 8)
		Me.grBnfDep.Name = "grBnfDep"
		Me.grBnfDep.Redraw = False
		Me.grBnfDep.Size = New System.Drawing.Size(639, 93)
		Me.grBnfDep.TabIndex = 151
		Me.SSTab1_TabPage10.BackColor = System.Drawing.SystemColors.Control
		Me.SSTab1_TabPage10.Controls.Add(Me.frRegimeJor)
		Me.SSTab1_TabPage10.Controls.Add(Me.frRegimeTrab)
		Me.SSTab1_TabPage10.Controls.Add(Me.cbESIndAdmissao)
		Me.SSTab1_TabPage10.Controls.Add(Me.frESNatAtividade)
		Me.SSTab1_TabPage10.Controls.Add(Me.cbESTpAdmissao)
		Me.SSTab1_TabPage10.Controls.Add(Me.chkOpc_007)
		Me.SSTab1_TabPage10.Controls.Add(Me.cbESTpRegimePrev)
		Me.SSTab1_TabPage10.Controls.Add(Me.frESocial)
		Me.SSTab1_TabPage10.Controls.Add(Me.Label71)
		Me.SSTab1_TabPage10.Controls.Add(Me.Label69)
		Me.SSTab1_TabPage10.Controls.Add(Me.Label72)
		Me.SSTab1_TabPage10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SSTab1_TabPage10.Location = New System.Drawing.Point(4, 24)
		Me.SSTab1_TabPage10.Name = "SSTab1_TabPage10"
		Me.SSTab1_TabPage10.Size = New System.Drawing.Size(661, 263)
		Me.SSTab1_TabPage10.TabIndex = 10
		Me.SSTab1_TabPage10.Text = "eSocial"
		Me.frRegimeJor.BackColor = System.Drawing.SystemColors.Control
		Me.frRegimeJor.Controls.Add(Me.opEStpRegimeJor_000)
		Me.frRegimeJor.Controls.Add(Me.opEStpRegimeJor_001)
		Me.frRegimeJor.Controls.Add(Me.opEStpRegimeJor_002)
		Me.frRegimeJor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.frRegimeJor.ForeColor = System.Drawing.SystemColors.ControlText
		Me.frRegimeJor.Location = New System.Drawing.Point(10, 175)
		Me.frRegimeJor.Name = "frRegimeJor"
		Me.frRegimeJor.Size = New System.Drawing.Size(311, 38)
		Me.frRegimeJor.TabIndex = 262
		Me.frRegimeJor.TabStop = False
		Me.frRegimeJor.Text = "Regime de Jornada"
		Me.opEStpRegimeJor_000.BackColor = System.Drawing.SystemColors.Control
		Me.opEStpRegimeJor_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opEStpRegimeJor_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opEStpRegimeJor_000.Location = New System.Drawing.Point(4, 16)
		Me.opEStpRegimeJor_000.Name = "opEStpRegimeJor_000"
		Me.opEStpRegimeJor_000.Size = New System.Drawing.Size(73, 16)
		Me.opEStpRegimeJor_000.TabIndex = 265
		Me.opEStpRegimeJor_000.TabStop = True
		Me.opEStpRegimeJor_000.Text = "Hor.Trab."
		Me.ToolTip1.SetToolTip(Me.opEStpRegimeJor_000, "Submetido a horário de trabalho.")
		Me.opEStpRegimeJor_000.UseVisualStyleBackColor = False
		Me.opEStpRegimeJor_001.BackColor = System.Drawing.SystemColors.Control
		Me.opEStpRegimeJor_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opEStpRegimeJor_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opEStpRegimeJor_001.Location = New System.Drawing.Point(79, 16)
		Me.opEStpRegimeJor_001.Name = "opEStpRegimeJor_001"
		Me.opEStpRegimeJor_001.Size = New System.Drawing.Size(93, 16)
		Me.opEStpRegimeJor_001.TabIndex = 264
		Me.opEStpRegimeJor_001.TabStop = True
		Me.opEStpRegimeJor_001.Text = "Ativ.Externas"
		Me.ToolTip1.SetToolTip(Me.opEStpRegimeJor_001, "Atividade externa especificada no Inciso I do Art. 62 da CLT.")
		Me.opEStpRegimeJor_001.UseVisualStyleBackColor = False
		Me.opEStpRegimeJor_002.BackColor = System.Drawing.SystemColors.Control
		Me.opEStpRegimeJor_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opEStpRegimeJor_002.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opEStpRegimeJor_002.Location = New System.Drawing.Point(173, 16)
		Me.opEStpRegimeJor_002.Name = "opEStpRegimeJor_002"
		Me.opEStpRegimeJor_002.Size = New System.Drawing.Size(135, 16)
		Me.opEStpRegimeJor_002.TabIndex = 263
		Me.opEStpRegimeJor_002.TabStop = True
		Me.opEStpRegimeJor_002.Text = "Funções I2 Art.62 CLT"
		Me.ToolTip1.SetToolTip(Me.opEStpRegimeJor_002, "Funções especificadas no Inciso II do Art. 62 da CLT")
		Me.opEStpRegimeJor_002.UseVisualStyleBackColor = False
		Me.frRegimeTrab.BackColor = System.Drawing.SystemColors.Control
		Me.frRegimeTrab.Controls.Add(Me.opESTpRegimeTrab_000)
		Me.frRegimeTrab.Controls.Add(Me.opESTpRegimeTrab_001)
		Me.frRegimeTrab.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.frRegimeTrab.ForeColor = System.Drawing.SystemColors.ControlText
		Me.frRegimeTrab.Location = New System.Drawing.Point(332, 175)
		Me.frRegimeTrab.Name = "frRegimeTrab"
		Me.frRegimeTrab.Size = New System.Drawing.Size(325, 38)
		Me.frRegimeTrab.TabIndex = 259
		Me.frRegimeTrab.TabStop = False
		Me.frRegimeTrab.Text = "Tipo de Regime Trabalhista"
		Me.opESTpRegimeTrab_000.BackColor = System.Drawing.SystemColors.Control
		Me.opESTpRegimeTrab_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opESTpRegimeTrab_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opESTpRegimeTrab_000.Location = New System.Drawing.Point(12, 16)
		Me.opESTpRegimeTrab_000.Name = "opESTpRegimeTrab_000"
		Me.opESTpRegimeTrab_000.Size = New System.Drawing.Size(146, 18)
		Me.opESTpRegimeTrab_000.TabIndex = 261
		Me.opESTpRegimeTrab_000.TabStop = True
		Me.opESTpRegimeTrab_000.Text = "CLT-Cons.Leis Trabalho"
		Me.ToolTip1.SetToolTip(Me.opESTpRegimeTrab_000, "CLT - Consolidação das Leis do Trabalho")
		Me.opESTpRegimeTrab_000.UseVisualStyleBackColor = False
		Me.opESTpRegimeTrab_001.BackColor = System.Drawing.SystemColors.Control
		Me.opESTpRegimeTrab_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opESTpRegimeTrab_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opESTpRegimeTrab_001.Location = New System.Drawing.Point(168, 16)
		Me.opESTpRegimeTrab_001.Name = "opESTpRegimeTrab_001"
		Me.opESTpRegimeTrab_001.Size = New System.Drawing.Size(154, 18)
		Me.opESTpRegimeTrab_001.TabIndex = 260
		Me.opESTpRegimeTrab_001.TabStop = True
		Me.opESTpRegimeTrab_001.Text = "RJP-Reg.Jurídico Próprio"
		Me.ToolTip1.SetToolTip(Me.opESTpRegimeTrab_001, "RJP - Regime Jurídico Próprio")
		Me.opESTpRegimeTrab_001.UseVisualStyleBackColor = False
		Me.cbESIndAdmissao.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cbESIndAdmissao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cbESIndAdmissao.Location = New System.Drawing.Point(333, 148)
		Me.cbESIndAdmissao.Name = "cbESIndAdmissao"
		Me.cbESIndAdmissao.Size = New System.Drawing.Size(324, 21)
		Me.cbESIndAdmissao.Style = CType(2, VBLibrary.VBRUN.ComboBoxConstants)
		Me.cbESIndAdmissao.TabIndex = 257
		Me.frESNatAtividade.BackColor = System.Drawing.SystemColors.Control
		Me.frESNatAtividade.Controls.Add(Me.opESNatAtividade_000)
		Me.frESNatAtividade.Controls.Add(Me.opESNatAtividade_001)
		Me.frESNatAtividade.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.frESNatAtividade.ForeColor = System.Drawing.SystemColors.ControlText
		Me.frESNatAtividade.Location = New System.Drawing.Point(332, 220)
		Me.frESNatAtividade.Name = "frESNatAtividade"
		Me.frESNatAtividade.Size = New System.Drawing.Size(325, 36)
		Me.frESNatAtividade.TabIndex = 254
		Me.frESNatAtividade.TabStop = False
		Me.frESNatAtividade.Text = "Tipo de Vínculo Trabalhista"
		Me.opESNatAtividade_000.BackColor = System.Drawing.SystemColors.Control
		Me.opESNatAtividade_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opESNatAtividade_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opESNatAtividade_000.Location = New System.Drawing.Point(12, 16)
		Me.opESNatAtividade_000.Name = "opESNatAtividade_000"
		Me.opESNatAtividade_000.Size = New System.Drawing.Size(136, 17)
		Me.opESNatAtividade_000.TabIndex = 256
		Me.opESNatAtividade_000.TabStop = True
		Me.opESNatAtividade_000.Text = "Trabalho Urbano"
		Me.opESNatAtividade_000.UseVisualStyleBackColor = False
		Me.opESNatAtividade_001.BackColor = System.Drawing.SystemColors.Control
		Me.opESNatAtividade_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opESNatAtividade_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opESNatAtividade_001.Location = New System.Drawing.Point(176, 16)
		Me.opESNatAtividade_001.Name = "opESNatAtividade_001"
		Me.opESNatAtividade_001.Size = New System.Drawing.Size(136, 17)
		Me.opESNatAtividade_001.TabIndex = 255
		Me.opESNatAtividade_001.TabStop = True
		Me.opESNatAtividade_001.Text = "Trabalho Rural"
		Me.opESNatAtividade_001.UseVisualStyleBackColor = False
		Me.cbESTpAdmissao.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cbESTpAdmissao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cbESTpAdmissao.Location = New System.Drawing.Point(10, 148)
		Me.cbESTpAdmissao.Name = "cbESTpAdmissao"
		Me.cbESTpAdmissao.Size = New System.Drawing.Size(309, 21)
		Me.cbESTpAdmissao.Style = CType(2, VBLibrary.VBRUN.ComboBoxConstants)
		Me.cbESTpAdmissao.TabIndex = 251
		Me.chkOpc_007.BackColor = System.Drawing.SystemColors.Control
		Me.chkOpc_007.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkOpc_007.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkOpc_007.Location = New System.Drawing.Point(143, 129)
		Me.chkOpc_007.Name = "chkOpc_007"
		Me.chkOpc_007.Size = New System.Drawing.Size(178, 17)
		Me.chkOpc_007.TabIndex = 250
		Me.chkOpc_007.Text = "Indicativo de Primeiro Emprego"
		Me.chkOpc_007.UseVisualStyleBackColor = False
		Me.cbESTpRegimePrev.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cbESTpRegimePrev.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cbESTpRegimePrev.Location = New System.Drawing.Point(10, 232)
		Me.cbESTpRegimePrev.Name = "cbESTpRegimePrev"
		Me.cbESTpRegimePrev.Size = New System.Drawing.Size(305, 21)
		Me.cbESTpRegimePrev.Style = CType(2, VBLibrary.VBRUN.ComboBoxConstants)
		Me.cbESTpRegimePrev.TabIndex = 249
		Me.frESocial.BackColor = System.Drawing.SystemColors.Control
		Me.frESocial.Controls.Add(Me.cbESIndMV)
		Me.frESocial.Controls.Add(Me.cbESIndSimples)
		Me.frESocial.Controls.Add(Me.txCampo_048)
		Me.frESocial.Controls.Add(Me.cmdPlist_039)
		Me.frESocial.Controls.Add(Me.txCampo_049)
		Me.frESocial.Controls.Add(Me.cmdPlist_040)
		Me.frESocial.Controls.Add(Me.frESTpContaBancaria)
		Me.frESocial.Controls.Add(Me.Label66)
		Me.frESocial.Controls.Add(Me.Label67)
		Me.frESocial.Controls.Add(Me.Label68)
		Me.frESocial.Controls.Add(Me.lblESCodCateg)
		Me.frESocial.Controls.Add(Me.Label70)
		Me.frESocial.Controls.Add(Me.lblESGrauExp)
		Me.frESocial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.frESocial.ForeColor = System.Drawing.SystemColors.ControlText
		Me.frESocial.Location = New System.Drawing.Point(12, 16)
		Me.frESocial.Name = "frESocial"
		Me.frESocial.Size = New System.Drawing.Size(644, 107)
		Me.frESocial.TabIndex = 232
		Me.frESocial.TabStop = False
		Me.frESocial.Text = "eSocial"
		Me.cbESIndMV.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cbESIndMV.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cbESIndMV.Location = New System.Drawing.Point(8, 32)
		Me.cbESIndMV.Name = "cbESIndMV"
		Me.cbESIndMV.Size = New System.Drawing.Size(301, 21)
		Me.cbESIndMV.Style = CType(2, VBLibrary.VBRUN.ComboBoxConstants)
		Me.cbESIndMV.TabIndex = 242
		Me.cbESIndSimples.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cbESIndSimples.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cbESIndSimples.Location = New System.Drawing.Point(324, 32)
		Me.cbESIndSimples.Name = "cbESIndSimples"
		Me.cbESIndSimples.Size = New System.Drawing.Size(277, 21)
		Me.cbESIndSimples.Style = CType(2, VBLibrary.VBRUN.ComboBoxConstants)
		Me.cbESIndSimples.TabIndex = 241
		Me.txCampo_048.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCampo_048.Location = New System.Drawing.Point(72, 64)
		Me.txCampo_048.MaxLength = 3
		Me.txCampo_048.Name = "txCampo_048"
		Me.txCampo_048.Size = New System.Drawing.Size(37, 20)
		Me.txCampo_048.TabIndex = 240
		Me.txCampo_048.Tag = "CATTRAES"
		Me.cmdPlist_039.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPlist_039.DisabledPicture = CType(resources.GetObject("cmdPlist_039.DisabledPicture"), System.Drawing.Image)
		Me.cmdPlist_039.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPlist_039.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPlist_039.Location = New System.Drawing.Point(112, 63)
		Me.cmdPlist_039.Name = "cmdPlist_039"
		Me.cmdPlist_039.Picture = CType(resources.GetObject("cmdPlist_039.Picture"), System.Drawing.Image)
		Me.cmdPlist_039.Size = New System.Drawing.Size(24, 22)
		Me.cmdPlist_039.TabIndex = 239
		Me.cmdPlist_039.Text = "..."
		Me.cmdPlist_039.UseVisualStyleBackColor = False
		Me.txCampo_049.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCampo_049.Location = New System.Drawing.Point(376, 65)
		Me.txCampo_049.MaxLength = 2
		Me.txCampo_049.Name = "txCampo_049"
		Me.txCampo_049.Size = New System.Drawing.Size(37, 20)
		Me.txCampo_049.TabIndex = 238
		Me.txCampo_049.Tag = "TABOCESO"
		Me.cmdPlist_040.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPlist_040.DisabledPicture = CType(resources.GetObject("cmdPlist_040.DisabledPicture"), System.Drawing.Image)
		Me.cmdPlist_040.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPlist_040.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPlist_040.Location = New System.Drawing.Point(416, 64)
		Me.cmdPlist_040.Name = "cmdPlist_040"
		Me.cmdPlist_040.Picture = CType(resources.GetObject("cmdPlist_040.Picture"), System.Drawing.Image)
		Me.cmdPlist_040.Size = New System.Drawing.Size(24, 22)
		Me.cmdPlist_040.TabIndex = 237
		Me.cmdPlist_040.Text = "..."
		Me.cmdPlist_040.UseVisualStyleBackColor = False
		Me.frESTpContaBancaria.BackColor = System.Drawing.SystemColors.Control
		Me.frESTpContaBancaria.Controls.Add(Me.opESTpContaBancaria_000)
		Me.frESTpContaBancaria.Controls.Add(Me.opESTpContaBancaria_001)
		Me.frESTpContaBancaria.Controls.Add(Me.opESTpContaBancaria_002)
		Me.frESTpContaBancaria.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.frESTpContaBancaria.ForeColor = System.Drawing.SystemColors.ControlText
		Me.frESTpContaBancaria.Location = New System.Drawing.Point(446, 28)
		Me.frESTpContaBancaria.Name = "frESTpContaBancaria"
		Me.frESTpContaBancaria.Size = New System.Drawing.Size(192, 33)
		Me.frESTpContaBancaria.TabIndex = 233
		Me.frESTpContaBancaria.TabStop = False
		Me.frESTpContaBancaria.Text = "Tipo de Conta Bancária"
		Me.frESTpContaBancaria.Visible = False
		Me.opESTpContaBancaria_000.BackColor = System.Drawing.SystemColors.Control
		Me.opESTpContaBancaria_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opESTpContaBancaria_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opESTpContaBancaria_000.Location = New System.Drawing.Point(16, 16)
		Me.opESTpContaBancaria_000.Name = "opESTpContaBancaria_000"
		Me.opESTpContaBancaria_000.Size = New System.Drawing.Size(109, 16)
		Me.opESTpContaBancaria_000.TabIndex = 236
		Me.opESTpContaBancaria_000.TabStop = True
		Me.opESTpContaBancaria_000.Text = "Conta Corrente"
		Me.opESTpContaBancaria_000.UseVisualStyleBackColor = False
		Me.opESTpContaBancaria_001.BackColor = System.Drawing.SystemColors.Control
		Me.opESTpContaBancaria_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opESTpContaBancaria_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opESTpContaBancaria_001.Location = New System.Drawing.Point(124, 16)
		Me.opESTpContaBancaria_001.Name = "opESTpContaBancaria_001"
		Me.opESTpContaBancaria_001.Size = New System.Drawing.Size(109, 16)
		Me.opESTpContaBancaria_001.TabIndex = 235
		Me.opESTpContaBancaria_001.TabStop = True
		Me.opESTpContaBancaria_001.Text = "Conta Poupança"
		Me.opESTpContaBancaria_001.UseVisualStyleBackColor = False
		Me.opESTpContaBancaria_002.BackColor = System.Drawing.SystemColors.Control
		Me.opESTpContaBancaria_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opESTpContaBancaria_002.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opESTpContaBancaria_002.Location = New System.Drawing.Point(240, 16)
		Me.opESTpContaBancaria_002.Name = "opESTpContaBancaria_002"
		Me.opESTpContaBancaria_002.Size = New System.Drawing.Size(89, 13)
		Me.opESTpContaBancaria_002.TabIndex = 234
		Me.opESTpContaBancaria_002.TabStop = True
		Me.opESTpContaBancaria_002.Text = "Não se Aplica"
		Me.opESTpContaBancaria_002.UseVisualStyleBackColor = False
		Me.Label66.Appearance = CType(0, VBLibrary.VB6AppearanceConstants)
		Me.Label66.AutoSize = True
		Me.Label66.BackColor = System.Drawing.SystemColors.Window
		Me.Label66.BackStyle = CType(0, VBLibrary.VB6BackStyleConstants)
		Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label66.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label66.Location = New System.Drawing.Point(5, 16)
		Me.Label66.Name = "Label66"
		Me.Label66.Size = New System.Drawing.Size(287, 13)
		Me.Label66.TabIndex = 248
		Me.Label66.Text = "Indicador de Múltiplos Vínculos (Desconto da Contribuição)"
		Me.Label67.Appearance = CType(0, VBLibrary.VB6AppearanceConstants)
		Me.Label67.AutoSize = True
		Me.Label67.BackColor = System.Drawing.SystemColors.Window
		Me.Label67.BackStyle = CType(0, VBLibrary.VB6BackStyleConstants)
		Me.Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label67.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label67.Location = New System.Drawing.Point(321, 16)
		Me.Label67.Name = "Label67"
		Me.Label67.Size = New System.Drawing.Size(230, 13)
		Me.Label67.TabIndex = 247
		Me.Label67.Text = "Simples - Indicador de Contribuição Substituída"
		Me.Label68.Appearance = CType(0, VBLibrary.VB6AppearanceConstants)
		Me.Label68.AutoSize = True
		Me.Label68.BackColor = System.Drawing.SystemColors.Window
		Me.Label68.BackStyle = CType(0, VBLibrary.VB6BackStyleConstants)
		Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label68.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label68.Location = New System.Drawing.Point(3, 67)
		Me.Label68.Name = "Label68"
		Me.Label68.Size = New System.Drawing.Size(66, 13)
		Me.Label68.TabIndex = 246
		Me.Label68.Text = "Categ. Trab."
		Me.lblESCodCateg.BackColor = System.Drawing.SystemColors.Control
		Me.lblESCodCateg.BackStyle = CType(0, VBLibrary.VB6BackStyleConstants)
		Me.lblESCodCateg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblESCodCateg.ForeColor = System.Drawing.Color.Blue
		Me.lblESCodCateg.Location = New System.Drawing.Point(138, 66)
		Me.lblESCodCateg.Name = "lblESCodCateg"
		Me.lblESCodCateg.Size = New System.Drawing.Size(168, 37)
		Me.lblESCodCateg.TabIndex = 245
		Me.lblESCodCateg.Text = "CategoriaTrabalhor"
		Me.Label70.Appearance = CType(0, VBLibrary.VB6AppearanceConstants)
		Me.Label70.AutoSize = True
		Me.Label70.BackColor = System.Drawing.SystemColors.Window
		Me.Label70.BackStyle = CType(0, VBLibrary.VB6BackStyleConstants)
		Me.Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label70.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label70.Location = New System.Drawing.Point(319, 68)
		Me.Label70.Name = "Label70"
		Me.Label70.Size = New System.Drawing.Size(54, 13)
		Me.Label70.TabIndex = 244
		Me.Label70.Text = "Grau Exp."
		Me.lblESGrauExp.BackColor = System.Drawing.SystemColors.Control
		Me.lblESGrauExp.BackStyle = CType(0, VBLibrary.VB6BackStyleConstants)
		Me.lblESGrauExp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblESGrauExp.ForeColor = System.Drawing.Color.Blue
		Me.lblESGrauExp.Location = New System.Drawing.Point(443, 64)
		Me.lblESGrauExp.Name = "lblESGrauExp"
		Me.lblESGrauExp.Size = New System.Drawing.Size(196, 37)
		Me.lblESGrauExp.TabIndex = 243
		Me.lblESGrauExp.Text = "Grau de Exposição"
		Me.Label71.Appearance = CType(0, VBLibrary.VB6AppearanceConstants)
		Me.Label71.AutoSize = True
		Me.Label71.BackColor = System.Drawing.SystemColors.Window
		Me.Label71.BackStyle = CType(0, VBLibrary.VB6BackStyleConstants)
		Me.Label71.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label71.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label71.Location = New System.Drawing.Point(330, 132)
		Me.Label71.Name = "Label71"
		Me.Label71.Size = New System.Drawing.Size(116, 13)
		Me.Label71.TabIndex = 258
		Me.Label71.Text = "Indicativo de Admissão"
		Me.Label69.Appearance = CType(0, VBLibrary.VB6AppearanceConstants)
		Me.Label69.AutoSize = True
		Me.Label69.BackColor = System.Drawing.SystemColors.Window
		Me.Label69.BackStyle = CType(0, VBLibrary.VB6BackStyleConstants)
		Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label69.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label69.Location = New System.Drawing.Point(6, 132)
		Me.Label69.Name = "Label69"
		Me.Label69.Size = New System.Drawing.Size(91, 13)
		Me.Label69.TabIndex = 253
		Me.Label69.Text = "Tipo de Admissão"
		Me.Label72.Appearance = CType(0, VBLibrary.VB6AppearanceConstants)
		Me.Label72.AutoSize = True
		Me.Label72.BackColor = System.Drawing.SystemColors.Window
		Me.Label72.BackStyle = CType(0, VBLibrary.VB6BackStyleConstants)
		Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label72.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label72.Location = New System.Drawing.Point(7, 216)
		Me.Label72.Name = "Label72"
		Me.Label72.Size = New System.Drawing.Size(152, 13)
		Me.Label72.TabIndex = 252
		Me.Label72.Text = "Tipo de Regime Previdenciário"
		Me.Line2.Container = Me.SSTab1_TabPage0
		Me.Line2.Name = "Line2"
		Me.Line2.Name6 = "Line2"
		Me.Line2.ParentForm = Me
		Me.Line2.X1 = 300.0!
		Me.Line2.X2 = 9720.0!
		Me.Line2.Y1 = 784.5454!
		Me.Line2.Y2 = 784.5454!
		Me.Line1.Container = Me.SSTab1_TabPage7
		Me.Line1.Name = "Line1"
		Me.Line1.Name6 = "Line1"
		Me.Line1.ParentForm = Me
		Me.Line1.X1 = 300.0!
		Me.Line1.X2 = 9660.0!
		Me.Line1.Y1 = 1744.545!
		Me.Line1.Y2 = 1744.545!
		Me.stBar.Location = New System.Drawing.Point(0, 88)
		Me.stBar.Name = "stBar"
		Me.stBar.Size = New System.Drawing.Size(2, 2)
		Me.stBar.StatusStrip = Me.stBar_Control
		Me.stBar_Control.BackColor = System.Drawing.SystemColors.Control
		Me.stBar_Control.Dock = System.Windows.Forms.DockStyle.Top
		Me.stBar_Control.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.stBar_Control.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.stBar_Panel1, Me.stBar_Panel2, Me.stBar_Panel3})
		Me.stBar_Control.Location = New System.Drawing.Point(0, 88)
		Me.stBar_Control.Name = "stBar_Control"
		Me.stBar_Control.ShowItemToolTips = True
		Me.stBar_Control.Size = New System.Drawing.Size(683, 22)
		Me.stBar_Control.TabIndex = 150
		Me.stBar_Panel1.AutoSize = False
		Me.stBar_Panel1.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
					Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
					Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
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
		Me.stBar_Panel2.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
					Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
					Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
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
		Me.stBar_Panel3.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
					Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
					Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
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
		Me.CRTBAR1.Align = CType(1, VBLibrary.VBRUN.AlignConstants)
		Me.CRTBAR1.AutoRedraw = True
		Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
		Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
		Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
		Me.CRTBAR1.Name = "CRTBAR1"
		Me.CRTBAR1.Size = New System.Drawing.Size(683, 39)
		Me.CRTBAR1.TabIndex = 206
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
		Me.AutoSize = True
		Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
		Me.BorderStyle = CType(1, VBLibrary.VBRUN.FormBorderStyleConstants)
		Me.ClientSize = New System.Drawing.Size(683, 414)
		Me.Controls.Add(Me.stBar)
		Me.Controls.Add(Me.PL1)
		Me.Controls.Add(Me.SSTab1)
		Me.Controls.Add(Me.stBar_Control)
		Me.Controls.Add(Me.CRTBAR1)
		Me.Controls.Add(Me.Picture1)
		Me.HelpContextID = 50103000
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(0, -3)
		Me.MaxButton = False
		Me.MDIChild = True
		Me.Name = "f77LoteInfoAdmESocial"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Cadastros"
		CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Picture1.ResumeLayout(False)
		Me.Picture1.PerformLayout()
		CType(Me.PL1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.SSTab1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.SSTab1.ResumeLayout(False)
		Me.SSTab1_TabPage0.ResumeLayout(False)
		Me.SSTab1_TabPage0.PerformLayout()
		Me.SSTab1_TabPage1.ResumeLayout(False)
		Me.SSTab1_TabPage1.PerformLayout()
		Me.Frame2.ResumeLayout(False)
		Me.Frame2.PerformLayout()
		Me.FrSexo.ResumeLayout(False)
		Me.SSTab1_TabPage2.ResumeLayout(False)
		Me.SSTab1_TabPage2.PerformLayout()
		Me.Frame3.ResumeLayout(False)
		Me.Frame3.PerformLayout()
		Me.SSTab1_TabPage3.ResumeLayout(False)
		Me.SSTab1_TabPage3.PerformLayout()
		Me.frEmprGer.ResumeLayout(False)
		Me.frEmprGer.PerformLayout()
		CType(Me.CRMATR1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.SSTab1_TabPage4.ResumeLayout(False)
		Me.frTabSalarial.ResumeLayout(False)
		Me.frNiveis.ResumeLayout(False)
		Me.frNiveis.PerformLayout()
		Me.frCargo.ResumeLayout(False)
		Me.frCargo.PerformLayout()
		Me.frHistSal.ResumeLayout(False)
		Me.frHistSal.PerformLayout()
		Me.SSTab1_TabPage5.ResumeLayout(False)
		CType(Me.grCot, System.ComponentModel.ISupportInitialize).EndInit()
		Me.SSTab1_TabPage6.ResumeLayout(False)
		Me.SSTab1_TabPage6.PerformLayout()
		Me.Frame6.ResumeLayout(False)
		Me.SSTab1_TabPage7.ResumeLayout(False)
		Me.SSTab1_TabPage7.PerformLayout()
		Me.SSTab1_TabPage8.ResumeLayout(False)
		Me.Frame1.ResumeLayout(False)
		Me.Frame1.PerformLayout()
		Me.frBaixada.ResumeLayout(False)
		Me.frBaixada.PerformLayout()
		CType(Me.grCua, System.ComponentModel.ISupportInitialize).EndInit()
		Me.SSTab1_TabPage9.ResumeLayout(False)
		Me.frEdicao.ResumeLayout(False)
		Me.frEdicao.PerformLayout()
		CType(Me.grBnfDep, System.ComponentModel.ISupportInitialize).EndInit()
		Me.SSTab1_TabPage10.ResumeLayout(False)
		Me.SSTab1_TabPage10.PerformLayout()
		Me.frRegimeJor.ResumeLayout(False)
		Me.frRegimeTrab.ResumeLayout(False)
		Me.frESNatAtividade.ResumeLayout(False)
		Me.frESocial.ResumeLayout(False)
		Me.frESocial.PerformLayout()
		Me.frESTpContaBancaria.ResumeLayout(False)
		CType(Me.Line2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Line1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.stBar, System.ComponentModel.ISupportInitialize).EndInit()
		Me.stBar_Control.ResumeLayout(False)
		Me.stBar_Control.PerformLayout()
		CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
End Class
