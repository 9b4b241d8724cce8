Partial Class f76CadFuncional
    Inherits VBLibrary.VB6Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart9()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f76CadFuncional))
        Me.VB6Label1.BackStyle = VBLibrary.VB6BackStyleConstants.VB6BackStyle_0_Transparent
        Me.VB6Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VB6Label1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.VB6Label1.Location = New System.Drawing.Point(576, 7)
        Me.VB6Label1.Name = "VB6Label1"
        Me.VB6Label1.Size = New System.Drawing.Size(55, 26)
        Me.VB6Label1.TabIndex = 456
        Me.VB6Label1.Text = "Nr.Proc. Admissão"
        Me.txCampo_078.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_078.Location = New System.Drawing.Point(631, 11)
        Me.txCampo_078.MaxLength = 50
        Me.txCampo_078.Name = "txCampo_078"
        Me.txCampo_078.Size = New System.Drawing.Size(138, 20)
        Me.txCampo_078.TabIndex = 455
        Me.cbESIndAdmissao.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbESIndAdmissao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbESIndAdmissao.Location = New System.Drawing.Point(389, 9)
        Me.cbESIndAdmissao.Name = "cbESIndAdmissao"
        Me.cbESIndAdmissao.Size = New System.Drawing.Size(180, 21)
        Me.cbESIndAdmissao.Style = VBLibrary.VBRUN.ComboBoxConstants.VB6ComboBoxStyle_2_DropDown_List
        Me.cbESIndAdmissao.TabIndex = 72
        Me.frESNatAtividade.BackColor = System.Drawing.SystemColors.Control
        Me.frESNatAtividade.Controls.Add(Me.opESNatAtividade_000)
        Me.frESNatAtividade.Controls.Add(Me.opESNatAtividade_001)
        Me.frESNatAtividade.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frESNatAtividade.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frESNatAtividade.Location = New System.Drawing.Point(484, 36)
        Me.frESNatAtividade.Name = "frESNatAtividade"
        Me.frESNatAtividade.Size = New System.Drawing.Size(284, 39)
        Me.frESNatAtividade.TabIndex = 452
        Me.frESNatAtividade.TabStop = False
        Me.frESNatAtividade.Text = "Natureza da Atividade"
        Me.opESNatAtividade_000.BackColor = System.Drawing.SystemColors.Control
        Me.opESNatAtividade_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opESNatAtividade_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opESNatAtividade_000.Location = New System.Drawing.Point(34, 17)
        Me.opESNatAtividade_000.Name = "opESNatAtividade_000"
        Me.opESNatAtividade_000.Size = New System.Drawing.Size(113, 16)
        Me.opESNatAtividade_000.TabIndex = 73
        Me.opESNatAtividade_000.TabStop = True
        Me.opESNatAtividade_000.Text = "Trabalho Urbano"
        Me.opESNatAtividade_000.UseVisualStyleBackColor = False
        Me.opESNatAtividade_001.BackColor = System.Drawing.SystemColors.Control
        Me.opESNatAtividade_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opESNatAtividade_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opESNatAtividade_001.Location = New System.Drawing.Point(169, 17)
        Me.opESNatAtividade_001.Name = "opESNatAtividade_001"
        Me.opESNatAtividade_001.Size = New System.Drawing.Size(104, 16)
        Me.opESNatAtividade_001.TabIndex = 453
        Me.opESNatAtividade_001.TabStop = True
        Me.opESNatAtividade_001.Text = "Trabalho Rural"
        Me.opESNatAtividade_001.UseVisualStyleBackColor = False
        Me.cbESTpAdmissao.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbESTpAdmissao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbESTpAdmissao.Location = New System.Drawing.Point(62, 8)
        Me.cbESTpAdmissao.Name = "cbESTpAdmissao"
        Me.cbESTpAdmissao.Size = New System.Drawing.Size(260, 21)
        Me.cbESTpAdmissao.Style = VBLibrary.VBRUN.ComboBoxConstants.VB6ComboBoxStyle_2_DropDown_List
        Me.cbESTpAdmissao.TabIndex = 67
        Me.frRegimeJor.BackColor = System.Drawing.SystemColors.Control
        Me.frRegimeJor.Controls.Add(Me.opEStpRegimeJor_003)
        Me.frRegimeJor.Controls.Add(Me.opEStpRegimeJor_000)
        Me.frRegimeJor.Controls.Add(Me.opEStpRegimeJor_001)
        Me.frRegimeJor.Controls.Add(Me.opEStpRegimeJor_002)
        Me.frRegimeJor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frRegimeJor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frRegimeJor.Location = New System.Drawing.Point(12, 36)
        Me.frRegimeJor.Name = "frRegimeJor"
        Me.frRegimeJor.Size = New System.Drawing.Size(461, 40)
        Me.frRegimeJor.TabIndex = 448
        Me.frRegimeJor.TabStop = False
        Me.frRegimeJor.Text = "Regime de Jornada"
        Me.opEStpRegimeJor_003.BackColor = System.Drawing.SystemColors.Control
        Me.opEStpRegimeJor_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opEStpRegimeJor_003.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opEStpRegimeJor_003.Location = New System.Drawing.Point(369, 17)
        Me.opEStpRegimeJor_003.Name = "opEStpRegimeJor_003"
        Me.opEStpRegimeJor_003.Size = New System.Drawing.Size(88, 16)
        Me.opEStpRegimeJor_003.TabIndex = 524
        Me.opEStpRegimeJor_003.TabStop = True
        Me.opEStpRegimeJor_003.Text = "Teletrabalho"
        Me.ToolTip1.SetToolTip(Me.opEStpRegimeJor_003, "Teletrabalho, previsto no Inciso III do Art. 62 da CLT")
        Me.opEStpRegimeJor_003.UseVisualStyleBackColor = False
        Me.opEStpRegimeJor_000.BackColor = System.Drawing.SystemColors.Control
        Me.opEStpRegimeJor_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opEStpRegimeJor_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opEStpRegimeJor_000.Location = New System.Drawing.Point(6, 17)
        Me.opEStpRegimeJor_000.Name = "opEStpRegimeJor_000"
        Me.opEStpRegimeJor_000.Size = New System.Drawing.Size(87, 16)
        Me.opEStpRegimeJor_000.TabIndex = 68
        Me.opEStpRegimeJor_000.TabStop = True
        Me.opEStpRegimeJor_000.Text = "Hor.Trabalho"
        Me.ToolTip1.SetToolTip(Me.opEStpRegimeJor_000, "Submetido a horário de trabalho.")
        Me.opEStpRegimeJor_000.UseVisualStyleBackColor = False
        Me.opEStpRegimeJor_001.BackColor = System.Drawing.SystemColors.Control
        Me.opEStpRegimeJor_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opEStpRegimeJor_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opEStpRegimeJor_001.Location = New System.Drawing.Point(95, 17)
        Me.opEStpRegimeJor_001.Name = "opEStpRegimeJor_001"
        Me.opEStpRegimeJor_001.Size = New System.Drawing.Size(127, 16)
        Me.opEStpRegimeJor_001.TabIndex = 450
        Me.opEStpRegimeJor_001.TabStop = True
        Me.opEStpRegimeJor_001.Text = "Ativ.Exter. I1 Art.62 CLT"
        Me.ToolTip1.SetToolTip(Me.opEStpRegimeJor_001, "Atividade externa especificada no Inciso I do Art. 62 da CLT.")
        Me.opEStpRegimeJor_001.UseVisualStyleBackColor = False
        Me.opEStpRegimeJor_002.BackColor = System.Drawing.SystemColors.Control
        Me.opEStpRegimeJor_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opEStpRegimeJor_002.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opEStpRegimeJor_002.Location = New System.Drawing.Point(227, 17)
        Me.opEStpRegimeJor_002.Name = "opEStpRegimeJor_002"
        Me.opEStpRegimeJor_002.Size = New System.Drawing.Size(136, 16)
        Me.opEStpRegimeJor_002.TabIndex = 449
        Me.opEStpRegimeJor_002.TabStop = True
        Me.opEStpRegimeJor_002.Text = "Funções I2 Art.62 CLT"
        Me.ToolTip1.SetToolTip(Me.opEStpRegimeJor_002, "Funções especificadas no Inciso II do Art. 62 da CLT")
        Me.opEStpRegimeJor_002.UseVisualStyleBackColor = False
        Me.Label71.Appearance = VBLibrary.VB6AppearanceConstants.VB6Appearance_0_Flat
        Me.Label71.BackColor = System.Drawing.SystemColors.Window
        Me.Label71.BackStyle = VBLibrary.VB6BackStyleConstants.VB6BackStyle_0_Transparent
        Me.Label71.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label71.Location = New System.Drawing.Point(332, 5)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(57, 26)
        Me.Label71.TabIndex = 454
        Me.Label71.Text = "Indicativo Admissão"
        Me.Label69.Appearance = VBLibrary.VB6AppearanceConstants.VB6Appearance_0_Flat
        Me.Label69.BackColor = System.Drawing.SystemColors.Window
        Me.Label69.BackStyle = VBLibrary.VB6BackStyleConstants.VB6BackStyle_0_Transparent
        Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label69.Location = New System.Drawing.Point(9, 4)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(55, 26)
        Me.Label69.TabIndex = 451
        Me.Label69.Text = "Tipo de Admissão"
        Me.SSTab3_TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab3_TabPage1.Controls.Add(Me.chkOpc_020)
        Me.SSTab3_TabPage1.Controls.Add(Me.chkOpc_019)
        Me.SSTab3_TabPage1.Controls.Add(Me.txeCampo_036)
        Me.SSTab3_TabPage1.Controls.Add(Me.Label72_042)
        Me.SSTab3_TabPage1.Controls.Add(Me.Label72_041)
        Me.SSTab3_TabPage1.Controls.Add(Me.cbESTpPlanSegrMassa)
        Me.SSTab3_TabPage1.Controls.Add(Me.Label2)
        Me.SSTab3_TabPage1.Controls.Add(Me.Label6)
        Me.SSTab3_TabPage1.Controls.Add(Me.Label21)
        Me.SSTab3_TabPage1.Controls.Add(Me.txeCampo_037)
        Me.SSTab3_TabPage1.Controls.Add(Me.txeCampo_032)
        Me.SSTab3_TabPage1.Controls.Add(Me.cbESTpProvimento)
        Me.SSTab3_TabPage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab3_TabPage1.Location = New System.Drawing.Point(4, 24)
        Me.SSTab3_TabPage1.Name = "SSTab3_TabPage1"
        Me.SSTab3_TabPage1.Size = New System.Drawing.Size(777, 86)
        Me.SSTab3_TabPage1.TabIndex = 1
        Me.SSTab3_TabPage1.Text = "Estatutário"
        Me.chkOpc_020.BackColor = System.Drawing.SystemColors.Control
        Me.chkOpc_020.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOpc_020.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkOpc_020.Location = New System.Drawing.Point(456, 40)
        Me.chkOpc_020.Name = "chkOpc_020"
        Me.chkOpc_020.Size = New System.Drawing.Size(125, 15)
        Me.chkOpc_020.TabIndex = 549
        Me.chkOpc_020.Text = "Abono Permanência"
        Me.ToolTip1.SetToolTip(Me.chkOpc_020, "Indicar se o servidor recebe abono permanência.")
        Me.chkOpc_020.UseVisualStyleBackColor = False
        Me.chkOpc_019.BackColor = System.Drawing.SystemColors.Control
        Me.chkOpc_019.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOpc_019.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkOpc_019.Location = New System.Drawing.Point(456, 63)
        Me.chkOpc_019.Name = "chkOpc_019"
        Me.chkOpc_019.Size = New System.Drawing.Size(305, 16)
        Me.chkOpc_019.TabIndex = 548
        Me.chkOpc_019.Text = "Informar se o servidor está sujeito ao Teto do Regime Geral"
        Me.ToolTip1.SetToolTip(Me.chkOpc_019, "Informar se o servidor está sujeito ao Teto do Regime Geral pela instituição do r" & _
        "egime de previdência complementar.")
        Me.chkOpc_019.UseVisualStyleBackColor = False
        Me.txeCampo_036.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeCampo_036.HidePromptOnLeave = True
        Me.txeCampo_036.Location = New System.Drawing.Point(690, 38)
        Me.txeCampo_036.Mask = "##/##/####"
        Me.txeCampo_036.Name = "txeCampo_036"
        Me.txeCampo_036.ResetOnPrompt = False
        Me.txeCampo_036.ResetOnSpace = False
        Me.txeCampo_036.Size = New System.Drawing.Size(80, 20)
        Me.txeCampo_036.TabIndex = 550
        Me.txeCampo_036.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.Label72_042.BackColor = System.Drawing.SystemColors.Control
        Me.Label72_042.BackStyle = VBLibrary.VB6BackStyleConstants.VB6BackStyle_0_Transparent
        Me.Label72_042.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72_042.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label72_042.Location = New System.Drawing.Point(588, 41)
        Me.Label72_042.Name = "Label72_042"
        Me.Label72_042.Size = New System.Drawing.Size(97, 13)
        Me.Label72_042.TabIndex = 551
        Me.Label72_042.Text = "Data Início Abono"
        Me.Label72_041.BackColor = System.Drawing.SystemColors.Control
        Me.Label72_041.BackStyle = VBLibrary.VB6BackStyleConstants.VB6BackStyle_0_Transparent
        Me.Label72_041.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72_041.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label72_041.Location = New System.Drawing.Point(429, 7)
        Me.Label72_041.Name = "Label72_041"
        Me.Label72_041.Size = New System.Drawing.Size(91, 19)
        Me.Label72_041.TabIndex = 544
        Me.Label72_041.Text = "Tipo Segr. Massa"
        Me.cbESTpPlanSegrMassa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbESTpPlanSegrMassa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbESTpPlanSegrMassa.Location = New System.Drawing.Point(522, 8)
        Me.cbESTpPlanSegrMassa.Name = "cbESTpPlanSegrMassa"
        Me.cbESTpPlanSegrMassa.Size = New System.Drawing.Size(248, 21)
        Me.cbESTpPlanSegrMassa.Style = VBLibrary.VBRUN.ComboBoxConstants.VB6ComboBoxStyle_2_DropDown_List
        Me.cbESTpPlanSegrMassa.TabIndex = 543
        Me.Label2.Appearance = VBLibrary.VB6AppearanceConstants.VB6Appearance_0_Flat
        Me.Label2.BackColor = System.Drawing.SystemColors.Window
        Me.Label2.BackStyle = VBLibrary.VB6BackStyleConstants.VB6BackStyle_0_Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label2.Location = New System.Drawing.Point(10, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 29)
        Me.Label2.TabIndex = 456
        Me.Label2.Text = "Tipo de Privimento"
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.BackStyle = VBLibrary.VB6BackStyleConstants.VB6BackStyle_0_Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(10, 50)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(83, 13)
        Me.Label6.TabIndex = 459
        Me.Label6.Text = "Data Exercício"
        Me.Label21.BackColor = System.Drawing.SystemColors.Control
        Me.Label21.BackStyle = VBLibrary.VB6BackStyleConstants.VB6BackStyle_0_Transparent
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(192, 50)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(90, 13)
        Me.Label21.TabIndex = 492
        Me.Label21.Text = "Ingresso Carreira"
        Me.txeCampo_037.ClipMode = VBLibrary.MSMask.ClipModeConstants.VB6MaskedTextBox_1_IncludeLiterals
        Me.txeCampo_037.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeCampo_037.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeCampo_037.HidePromptOnLeave = True
        Me.txeCampo_037.Location = New System.Drawing.Point(285, 49)
        Me.txeCampo_037.Mask = "##/##/####"
        Me.txeCampo_037.Name = "txeCampo_037"
        Me.txeCampo_037.ResetOnPrompt = False
        Me.txeCampo_037.ResetOnSpace = False
        Me.txeCampo_037.Size = New System.Drawing.Size(80, 20)
        Me.txeCampo_037.TabIndex = 91
        Me.txeCampo_037.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeCampo_032.ClipMode = VBLibrary.MSMask.ClipModeConstants.VB6MaskedTextBox_1_IncludeLiterals
        Me.txeCampo_032.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeCampo_032.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeCampo_032.HidePromptOnLeave = True
        Me.txeCampo_032.Location = New System.Drawing.Point(95, 49)
        Me.txeCampo_032.Mask = "##/##/####"
        Me.txeCampo_032.Name = "txeCampo_032"
        Me.txeCampo_032.ResetOnPrompt = False
        Me.txeCampo_032.ResetOnSpace = False
        Me.txeCampo_032.Size = New System.Drawing.Size(76, 20)
        Me.txeCampo_032.TabIndex = 90
        Me.txeCampo_032.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.cbESTpProvimento.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbESTpProvimento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbESTpProvimento.Location = New System.Drawing.Point(72, 8)
        Me.cbESTpProvimento.Name = "cbESTpProvimento"
        Me.cbESTpProvimento.Size = New System.Drawing.Size(350, 21)
        Me.cbESTpProvimento.Style = VBLibrary.VBRUN.ComboBoxConstants.VB6ComboBoxStyle_2_DropDown_List
        Me.cbESTpProvimento.TabIndex = 86
        Me.SSTab3_TabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab3_TabPage2.Controls.Add(Me.txCampo_073)
        Me.SSTab3_TabPage2.Controls.Add(Me.Label19)
        Me.SSTab3_TabPage2.Controls.Add(Me.Frame11)
        Me.SSTab3_TabPage2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab3_TabPage2.Location = New System.Drawing.Point(4, 24)
        Me.SSTab3_TabPage2.Name = "SSTab3_TabPage2"
        Me.SSTab3_TabPage2.Size = New System.Drawing.Size(777, 86)
        Me.SSTab3_TabPage2.TabIndex = 2
        Me.SSTab3_TabPage2.Text = "Estrangeiro"
        Me.txCampo_073.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_073.Location = New System.Drawing.Point(368, 40)
        Me.txCampo_073.MaxLength = 20
        Me.txCampo_073.Name = "txCampo_073"
        Me.txCampo_073.Size = New System.Drawing.Size(203, 20)
        Me.txCampo_073.TabIndex = 94
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.SystemColors.Control
        Me.Label19.BackStyle = VBLibrary.VB6BackStyleConstants.VB6BackStyle_0_Transparent
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(365, 24)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(118, 13)
        Me.Label19.TabIndex = 475
        Me.Label19.Text = "Nro. Identif. Fiscal (NIF)"
        Me.Frame11.BackColor = System.Drawing.SystemColors.Control
        Me.Frame11.Controls.Add(Me.opNRESindNIF_000)
        Me.Frame11.Controls.Add(Me.opNRESindNIF_001)
        Me.Frame11.Controls.Add(Me.opNRESindNIF_002)
        Me.Frame11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame11.Location = New System.Drawing.Point(12, 16)
        Me.Frame11.Name = "Frame11"
        Me.Frame11.Size = New System.Drawing.Size(347, 47)
        Me.Frame11.TabIndex = 472
        Me.Frame11.TabStop = False
        Me.Frame11.Text = "Indicativo NIF - Nro. Identif. Fiscal"
        Me.opNRESindNIF_000.BackColor = System.Drawing.SystemColors.Control
        Me.opNRESindNIF_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opNRESindNIF_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opNRESindNIF_000.Location = New System.Drawing.Point(8, 20)
        Me.opNRESindNIF_000.Name = "opNRESindNIF_000"
        Me.opNRESindNIF_000.Size = New System.Drawing.Size(103, 17)
        Me.opNRESindNIF_000.TabIndex = 93
        Me.opNRESindNIF_000.TabStop = True
        Me.opNRESindNIF_000.Text = "Benef. com NIF"
        Me.opNRESindNIF_000.UseVisualStyleBackColor = False
        Me.opNRESindNIF_001.BackColor = System.Drawing.SystemColors.Control
        Me.opNRESindNIF_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opNRESindNIF_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opNRESindNIF_001.Location = New System.Drawing.Point(112, 20)
        Me.opNRESindNIF_001.Name = "opNRESindNIF_001"
        Me.opNRESindNIF_001.Size = New System.Drawing.Size(115, 17)
        Me.opNRESindNIF_001.TabIndex = 474
        Me.opNRESindNIF_001.TabStop = True
        Me.opNRESindNIF_001.Text = "Benef.Dispensado"
        Me.opNRESindNIF_001.UseVisualStyleBackColor = False
        Me.opNRESindNIF_002.BackColor = System.Drawing.SystemColors.Control
        Me.opNRESindNIF_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opNRESindNIF_002.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opNRESindNIF_002.Location = New System.Drawing.Point(233, 20)
        Me.opNRESindNIF_002.Name = "opNRESindNIF_002"
        Me.opNRESindNIF_002.Size = New System.Drawing.Size(104, 17)
        Me.opNRESindNIF_002.TabIndex = 473
        Me.opNRESindNIF_002.TabStop = True
        Me.opNRESindNIF_002.Text = "País não Exige"
        Me.opNRESindNIF_002.UseVisualStyleBackColor = False
        Me.frAlvaraJudicial.BackColor = System.Drawing.SystemColors.Control
        Me.frAlvaraJudicial.Controls.Add(Me.cmdPlist_052)
        Me.frAlvaraJudicial.Controls.Add(Me.txCampo_050)
        Me.frAlvaraJudicial.Controls.Add(Me.Label74)
        Me.frAlvaraJudicial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frAlvaraJudicial.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frAlvaraJudicial.Location = New System.Drawing.Point(16, 166)
        Me.frAlvaraJudicial.Name = "frAlvaraJudicial"
        Me.frAlvaraJudicial.Size = New System.Drawing.Size(367, 43)
        Me.frAlvaraJudicial.TabIndex = 366
        Me.frAlvaraJudicial.TabStop = False
        Me.frAlvaraJudicial.Text = "Alvará Judicial (Obrigatório para contratação de menores de 14 anos)"
        Me.cmdPlist_052.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_052.DisabledPicture = CType(resources.GetObject("cmdPlist_052.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_052.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_052.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_052.Location = New System.Drawing.Point(316, 15)
        Me.cmdPlist_052.Name = "cmdPlist_052"
        Me.cmdPlist_052.Picture = CType(resources.GetObject("cmdPlist_052.Picture"), System.Drawing.Image)
        Me.cmdPlist_052.Size = New System.Drawing.Size(25, 22)
        Me.cmdPlist_052.TabIndex = 468
        Me.cmdPlist_052.Text = "..."
        Me.cmdPlist_052.UseVisualStyleBackColor = False
        Me.txCampo_050.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_050.Location = New System.Drawing.Point(188, 16)
        Me.txCampo_050.Name = "txCampo_050"
        Me.txCampo_050.Size = New System.Drawing.Size(125, 20)
        Me.txCampo_050.TabIndex = 74
        Me.Label74.Appearance = VBLibrary.VB6AppearanceConstants.VB6Appearance_0_Flat
        Me.Label74.AutoSize = True
        Me.Label74.BackColor = System.Drawing.SystemColors.Window
        Me.Label74.BackStyle = VBLibrary.VB6BackStyleConstants.VB6BackStyle_0_Transparent
        Me.Label74.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label74.Location = New System.Drawing.Point(38, 20)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(144, 13)
        Me.Label74.TabIndex = 367
        Me.Label74.Text = "Número do Processo Judicial"
        Me.frSalarioVariavel.BackColor = System.Drawing.SystemColors.Control
        Me.frSalarioVariavel.Controls.Add(Me.cmdPlist_045)
        Me.frSalarioVariavel.Controls.Add(Me.txCampo_021)
        Me.frSalarioVariavel.Controls.Add(Me.lblTpSalVar)
        Me.frSalarioVariavel.Controls.Add(Me.Label73)
        Me.frSalarioVariavel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frSalarioVariavel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frSalarioVariavel.Location = New System.Drawing.Point(396, 166)
        Me.frSalarioVariavel.Name = "frSalarioVariavel"
        Me.frSalarioVariavel.Size = New System.Drawing.Size(365, 43)
        Me.frSalarioVariavel.TabIndex = 362
        Me.frSalarioVariavel.TabStop = False
        Me.frSalarioVariavel.Text = "Salário Variável"
        Me.cmdPlist_045.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_045.DisabledPicture = CType(resources.GetObject("cmdPlist_045.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_045.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_045.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_045.Location = New System.Drawing.Point(104, 15)
        Me.cmdPlist_045.Name = "cmdPlist_045"
        Me.cmdPlist_045.Picture = CType(resources.GetObject("cmdPlist_045.Picture"), System.Drawing.Image)
        Me.cmdPlist_045.Size = New System.Drawing.Size(25, 22)
        Me.cmdPlist_045.TabIndex = 364
        Me.cmdPlist_045.Text = "..."
        Me.cmdPlist_045.UseVisualStyleBackColor = False
        Me.txCampo_021.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_021.Location = New System.Drawing.Point(60, 16)
        Me.txCampo_021.Name = "txCampo_021"
        Me.txCampo_021.Size = New System.Drawing.Size(41, 20)
        Me.txCampo_021.TabIndex = 75
        Me.txCampo_021.Tag = "TIPOSAL"
        Me.lblTpSalVar.BackColor = System.Drawing.SystemColors.Control
        Me.lblTpSalVar.BackStyle = VBLibrary.VB6BackStyleConstants.VB6BackStyle_0_Transparent
        Me.lblTpSalVar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTpSalVar.ForeColor = System.Drawing.Color.Blue
        Me.lblTpSalVar.Location = New System.Drawing.Point(132, 19)
        Me.lblTpSalVar.Name = "lblTpSalVar"
        Me.lblTpSalVar.Size = New System.Drawing.Size(224, 15)
        Me.lblTpSalVar.TabIndex = 365
        Me.lblTpSalVar.Text = "TpSalVar"
        Me.Label73.Appearance = VBLibrary.VB6AppearanceConstants.VB6Appearance_0_Flat
        Me.Label73.AutoSize = True
        Me.Label73.BackColor = System.Drawing.SystemColors.Window
        Me.Label73.BackStyle = VBLibrary.VB6BackStyleConstants.VB6BackStyle_0_Transparent
        Me.Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label73.Location = New System.Drawing.Point(6, 19)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(49, 13)
        Me.Label73.TabIndex = 363
        Me.Label73.Text = "Tipo Sal."
        Me.cbESTpRegimePrev.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbESTpRegimePrev.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbESTpRegimePrev.Location = New System.Drawing.Point(16, 24)
        Me.cbESTpRegimePrev.Name = "cbESTpRegimePrev"
        Me.cbESTpRegimePrev.Size = New System.Drawing.Size(377, 21)
        Me.cbESTpRegimePrev.Style = VBLibrary.VBRUN.ComboBoxConstants.VB6ComboBoxStyle_2_DropDown_List
        Me.cbESTpRegimePrev.TabIndex = 66
        Me.frRegimeTrab.BackColor = System.Drawing.SystemColors.Control
        Me.frRegimeTrab.Controls.Add(Me.opESTpRegimeTrab_001)
        Me.frRegimeTrab.Controls.Add(Me.opESTpRegimeTrab_000)
        Me.frRegimeTrab.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frRegimeTrab.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frRegimeTrab.Location = New System.Drawing.Point(408, 11)
        Me.frRegimeTrab.Name = "frRegimeTrab"
        Me.frRegimeTrab.Size = New System.Drawing.Size(393, 37)
        Me.frRegimeTrab.TabIndex = 360
        Me.frRegimeTrab.TabStop = False
        Me.frRegimeTrab.Text = "Tipo de Regime Trabalhista"
        Me.opESTpRegimeTrab_001.BackColor = System.Drawing.SystemColors.Control
        Me.opESTpRegimeTrab_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opESTpRegimeTrab_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opESTpRegimeTrab_001.Location = New System.Drawing.Point(205, 15)
        Me.opESTpRegimeTrab_001.Name = "opESTpRegimeTrab_001"
        Me.opESTpRegimeTrab_001.Size = New System.Drawing.Size(175, 17)
        Me.opESTpRegimeTrab_001.TabIndex = 417
        Me.opESTpRegimeTrab_001.TabStop = True
        Me.opESTpRegimeTrab_001.Text = "RJP-Regime Jurídico Próprio"
        Me.ToolTip1.SetToolTip(Me.opESTpRegimeTrab_001, "RJP - Regime Jurídico Próprio")
        Me.opESTpRegimeTrab_001.UseVisualStyleBackColor = False
        Me.opESTpRegimeTrab_000.BackColor = System.Drawing.SystemColors.Control
        Me.opESTpRegimeTrab_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opESTpRegimeTrab_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opESTpRegimeTrab_000.Location = New System.Drawing.Point(12, 15)
        Me.opESTpRegimeTrab_000.Name = "opESTpRegimeTrab_000"
        Me.opESTpRegimeTrab_000.Size = New System.Drawing.Size(188, 17)
        Me.opESTpRegimeTrab_000.TabIndex = 69
        Me.opESTpRegimeTrab_000.TabStop = True
        Me.opESTpRegimeTrab_000.Text = "CLT-Consolidação Leis Trabalho"
        Me.ToolTip1.SetToolTip(Me.opESTpRegimeTrab_000, "CLT - Consolidação das Leis do Trabalho")
        Me.opESTpRegimeTrab_000.UseVisualStyleBackColor = False
        Me.Label72.Appearance = VBLibrary.VB6AppearanceConstants.VB6Appearance_0_Flat
        Me.Label72.AutoSize = True
        Me.Label72.BackColor = System.Drawing.SystemColors.Window
        Me.Label72.BackStyle = VBLibrary.VB6BackStyleConstants.VB6BackStyle_0_Transparent
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label72.Location = New System.Drawing.Point(13, 10)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(152, 13)
        Me.Label72.TabIndex = 361
        Me.Label72.Text = "Tipo de Regime Previdenciário"
        Me.SSTab1_TabPage6.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage6.Controls.Add(Me.FrameResc)
        Me.SSTab1_TabPage6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage6.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage6.Name = "SSTab1_TabPage6"
        Me.SSTab1_TabPage6.Size = New System.Drawing.Size(809, 430)
        Me.SSTab1_TabPage6.TabIndex = 6
        Me.SSTab1_TabPage6.Text = "Rescisão"
        Me.FrameResc.BackColor = System.Drawing.SystemColors.Control
        Me.FrameResc.Controls.Add(Me.chkOpc_002)
        Me.FrameResc.Controls.Add(Me.txCampo_032)
        Me.FrameResc.Controls.Add(Me.cmdPlist_022)
        Me.FrameResc.Controls.Add(Me.txCampo_033)
        Me.FrameResc.Controls.Add(Me.cmdPlist_023)
        Me.FrameResc.Controls.Add(Me.txCampo_034)
        Me.FrameResc.Controls.Add(Me.cmdPlist_024)
        Me.FrameResc.Controls.Add(Me.txCampo_035)
        Me.FrameResc.Controls.Add(Me.cmdPlist_025)
        Me.FrameResc.Controls.Add(Me.txCampo_036)
        Me.FrameResc.Controls.Add(Me.cmdPlist_026)
        Me.FrameResc.Controls.Add(Me.txeCampo_008)
        Me.FrameResc.Controls.Add(Me.txeCampo_007)
        Me.FrameResc.Controls.Add(Me.Label4_001)
        Me.FrameResc.Controls.Add(Me.Label4_000)
        Me.FrameResc.Controls.Add(Me.Label4_002)
        Me.FrameResc.Controls.Add(Me.lblMotSai)
        Me.FrameResc.Controls.Add(Me.Label4_003)
        Me.FrameResc.Controls.Add(Me.lblCausaResc)
        Me.FrameResc.Controls.Add(Me.Label4_004)
        Me.FrameResc.Controls.Add(Me.lblCausaRAIS)
        Me.FrameResc.Controls.Add(Me.Label4_005)
        Me.FrameResc.Controls.Add(Me.lblCausaCAGED)
        Me.FrameResc.Controls.Add(Me.Label4_006)
        Me.FrameResc.Controls.Add(Me.lblCausaFGTS)
        Me.FrameResc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FrameResc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FrameResc.Location = New System.Drawing.Point(88, 52)
        Me.FrameResc.Name = "FrameResc"
        Me.FrameResc.Size = New System.Drawing.Size(616, 241)
        Me.FrameResc.TabIndex = 275
        Me.FrameResc.TabStop = False
        Me.chkOpc_002.BackColor = System.Drawing.SystemColors.Control
        Me.chkOpc_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOpc_002.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkOpc_002.Location = New System.Drawing.Point(408, 28)
        Me.chkOpc_002.Name = "chkOpc_002"
        Me.chkOpc_002.Size = New System.Drawing.Size(114, 18)
        Me.chkOpc_002.TabIndex = 125
        Me.chkOpc_002.Text = "&Aviso Indenizado"
        Me.chkOpc_002.UseVisualStyleBackColor = False
        Me.txCampo_032.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_032.Location = New System.Drawing.Point(148, 56)
        Me.txCampo_032.Name = "txCampo_032"
        Me.txCampo_032.Size = New System.Drawing.Size(53, 20)
        Me.txCampo_032.TabIndex = 126
        Me.txCampo_032.Tag = "MOTVOSAI"
        Me.cmdPlist_022.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_022.DisabledPicture = CType(resources.GetObject("cmdPlist_022.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_022.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_022.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_022.Location = New System.Drawing.Point(204, 55)
        Me.cmdPlist_022.Name = "cmdPlist_022"
        Me.cmdPlist_022.Picture = CType(resources.GetObject("cmdPlist_022.Picture"), System.Drawing.Image)
        Me.cmdPlist_022.Size = New System.Drawing.Size(24, 23)
        Me.cmdPlist_022.TabIndex = 280
        Me.cmdPlist_022.TabStop = False
        Me.cmdPlist_022.Text = "..."
        Me.cmdPlist_022.UseVisualStyleBackColor = False
        Me.txCampo_033.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_033.Location = New System.Drawing.Point(148, 88)
        Me.txCampo_033.Name = "txCampo_033"
        Me.txCampo_033.Size = New System.Drawing.Size(53, 20)
        Me.txCampo_033.TabIndex = 127
        Me.txCampo_033.Tag = "CAUSARES"
        Me.cmdPlist_023.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_023.DisabledPicture = CType(resources.GetObject("cmdPlist_023.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_023.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_023.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_023.Location = New System.Drawing.Point(204, 88)
        Me.cmdPlist_023.Name = "cmdPlist_023"
        Me.cmdPlist_023.Picture = CType(resources.GetObject("cmdPlist_023.Picture"), System.Drawing.Image)
        Me.cmdPlist_023.Size = New System.Drawing.Size(24, 23)
        Me.cmdPlist_023.TabIndex = 279
        Me.cmdPlist_023.TabStop = False
        Me.cmdPlist_023.Text = "..."
        Me.cmdPlist_023.UseVisualStyleBackColor = False
        Me.txCampo_034.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_034.Location = New System.Drawing.Point(148, 120)
        Me.txCampo_034.Name = "txCampo_034"
        Me.txCampo_034.Size = New System.Drawing.Size(53, 20)
        Me.txCampo_034.TabIndex = 128
        Me.txCampo_034.Tag = "RACAURES"
        Me.cmdPlist_024.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_024.DisabledPicture = CType(resources.GetObject("cmdPlist_024.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_024.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_024.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_024.Location = New System.Drawing.Point(204, 119)
        Me.cmdPlist_024.Name = "cmdPlist_024"
        Me.cmdPlist_024.Picture = CType(resources.GetObject("cmdPlist_024.Picture"), System.Drawing.Image)
        Me.cmdPlist_024.Size = New System.Drawing.Size(24, 23)
        Me.cmdPlist_024.TabIndex = 278
        Me.cmdPlist_024.TabStop = False
        Me.cmdPlist_024.Text = "..."
        Me.cmdPlist_024.UseVisualStyleBackColor = False
        Me.txCampo_035.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_035.Location = New System.Drawing.Point(148, 152)
        Me.txCampo_035.Name = "txCampo_035"
        Me.txCampo_035.Size = New System.Drawing.Size(53, 20)
        Me.txCampo_035.TabIndex = 129
        Me.txCampo_035.Tag = "CAGEDRES"
        Me.cmdPlist_025.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_025.DisabledPicture = CType(resources.GetObject("cmdPlist_025.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_025.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_025.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_025.Location = New System.Drawing.Point(204, 151)
        Me.cmdPlist_025.Name = "cmdPlist_025"
        Me.cmdPlist_025.Picture = CType(resources.GetObject("cmdPlist_025.Picture"), System.Drawing.Image)
        Me.cmdPlist_025.Size = New System.Drawing.Size(24, 23)
        Me.cmdPlist_025.TabIndex = 277
        Me.cmdPlist_025.TabStop = False
        Me.cmdPlist_025.Text = "..."
        Me.cmdPlist_025.UseVisualStyleBackColor = False
        Me.txCampo_036.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_036.Location = New System.Drawing.Point(148, 184)
        Me.txCampo_036.Name = "txCampo_036"
        Me.txCampo_036.Size = New System.Drawing.Size(53, 20)
        Me.txCampo_036.TabIndex = 130
        Me.txCampo_036.Tag = "FGCAURES"
        Me.cmdPlist_026.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_026.DisabledPicture = CType(resources.GetObject("cmdPlist_026.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_026.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_026.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_026.Location = New System.Drawing.Point(204, 183)
    End Sub
End Class
