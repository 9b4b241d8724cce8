Partial Class f76CadCandidatoNew
    Inherits VBLibrary.VB6Form

#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f76CadCandidatoNew))
        Me.lblNomeHorario.BackStyle = VBLibrary.VB6BackStyleConstants.VB6BackStyleTransparent
        Me.lblNomeHorario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeHorario.ForeColor = System.Drawing.Color.Blue
        Me.lblNomeHorario.Location = New System.Drawing.Point(447, 180)
        Me.lblNomeHorario.Name = "lblNomeHorario"
        Me.lblNomeHorario.Size = New System.Drawing.Size(152, 13)
        Me.lblNomeHorario.TabIndex = 48
        Me.lblNomeHorario.Text = "lblNomeHorario"
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.SystemColors.Control
        Me.Label20.BackStyle = VBLibrary.VB6BackStyleConstants.VB6BackStyleTransparent
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(316, 179)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(41, 13)
        Me.Label20.TabIndex = 46
        Me.Label20.Text = "Horário"
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.SystemColors.Control
        Me.Label19.BackStyle = VBLibrary.VB6BackStyleConstants.VB6BackStyleTransparent
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(34, 203)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(39, 13)
        Me.Label19.TabIndex = 45
        Me.Label19.Text = "Salário"
        Me.lblTipoSalario.BackColor = System.Drawing.SystemColors.Control
        Me.lblTipoSalario.BackStyle = VBLibrary.VB6BackStyleConstants.VB6BackStyleTransparent
        Me.lblTipoSalario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipoSalario.ForeColor = System.Drawing.Color.Blue
        Me.lblTipoSalario.Location = New System.Drawing.Point(147, 180)
        Me.lblTipoSalario.Name = "lblTipoSalario"
        Me.lblTipoSalario.Size = New System.Drawing.Size(167, 13)
        Me.lblTipoSalario.TabIndex = 44
        Me.lblTipoSalario.Text = "lblTipoSalario"
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.SystemColors.Control
        Me.Label27.BackStyle = VBLibrary.VB6BackStyleConstants.VB6BackStyleTransparent
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(10, 179)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(63, 13)
        Me.Label27.TabIndex = 42
        Me.Label27.Text = "Tipo Salário"
        Me.lblVaga.BackColor = System.Drawing.SystemColors.Control
        Me.lblVaga.BorderStyle = VBLibrary.VB6BorderStyleConstants.VB6FixedSingle
        Me.lblVaga.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVaga.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVaga.Location = New System.Drawing.Point(12, 44)
        Me.lblVaga.Name = "lblVaga"
        Me.lblVaga.Size = New System.Drawing.Size(301, 17)
        Me.lblVaga.TabIndex = 41
        Me.lblVaga.Text = "lblVaga"
        Me.lblProcesso.BackColor = System.Drawing.SystemColors.Control
        Me.lblProcesso.BorderStyle = VBLibrary.VB6BorderStyleConstants.VB6FixedSingle
        Me.lblProcesso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProcesso.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblProcesso.Location = New System.Drawing.Point(222, 14)
        Me.lblProcesso.Name = "lblProcesso"
        Me.lblProcesso.Size = New System.Drawing.Size(406, 17)
        Me.lblProcesso.TabIndex = 40
        Me.lblProcesso.Text = "Proc"
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(12, 15)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(92, 13)
        Me.Label4.TabIndex = 28
        Me.Label4.Text = "Processo Seletivo"
        Me.SSTab1_TabPage3.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage3.Controls.Add(Me.cmdIncluiTrein)
        Me.SSTab1_TabPage3.Controls.Add(Me.cmdExcluiTrein)
        Me.SSTab1_TabPage3.Controls.Add(Me.txObservacaoTreinGrid)
        Me.SSTab1_TabPage3.Controls.Add(Me.frEdicaoTrein)
        Me.SSTab1_TabPage3.Controls.Add(Me.grTrein)
        Me.SSTab1_TabPage3.Controls.Add(Me.Label45)
        Me.SSTab1_TabPage3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage3.Location = New System.Drawing.Point(4, 44)
        Me.SSTab1_TabPage3.Name = "SSTab1_TabPage3"
        Me.SSTab1_TabPage3.Size = New System.Drawing.Size(638, 459)
        Me.SSTab1_TabPage3.TabIndex = 3
        Me.SSTab1_TabPage3.Text = "Treinamento"
        Me.cmdIncluiTrein.BackColor = System.Drawing.SystemColors.Control
        Me.cmdIncluiTrein.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdIncluiTrein.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdIncluiTrein.Location = New System.Drawing.Point(460, 220)
        Me.cmdIncluiTrein.Name = "cmdIncluiTrein"
        Me.cmdIncluiTrein.Size = New System.Drawing.Size(79, 22)
        Me.cmdIncluiTrein.TabIndex = 151
        Me.cmdIncluiTrein.Text = "Inclui"
        Me.cmdIncluiTrein.UseVisualStyleBackColor = False
        Me.cmdExcluiTrein.BackColor = System.Drawing.SystemColors.Control
        Me.cmdExcluiTrein.Enabled = False
        Me.cmdExcluiTrein.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExcluiTrein.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExcluiTrein.Location = New System.Drawing.Point(543, 220)
        Me.cmdExcluiTrein.Name = "cmdExcluiTrein"
        Me.cmdExcluiTrein.Size = New System.Drawing.Size(83, 22)
        Me.cmdExcluiTrein.TabIndex = 150
        Me.cmdExcluiTrein.TabStop = False
        Me.cmdExcluiTrein.Text = "Exclui"
        Me.cmdExcluiTrein.UseVisualStyleBackColor = False
        Me.txObservacaoTreinGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txObservacaoTreinGrid.Location = New System.Drawing.Point(16, 156)
        Me.txObservacaoTreinGrid.Multiline = True
        Me.txObservacaoTreinGrid.Name = "txObservacaoTreinGrid"
        Me.txObservacaoTreinGrid.ReadOnly = True
        Me.txObservacaoTreinGrid.Size = New System.Drawing.Size(609, 61)
        Me.txObservacaoTreinGrid.TabIndex = 149
        Me.frEdicaoTrein.BackColor = System.Drawing.SystemColors.Control
        Me.frEdicaoTrein.Controls.Add(Me.txeSegDia)
        Me.frEdicaoTrein.Controls.Add(Me.txePrimDia)
        Me.frEdicaoTrein.Controls.Add(Me.txCodTrein)
        Me.frEdicaoTrein.Controls.Add(Me.cmdPlist_010)
        Me.frEdicaoTrein.Controls.Add(Me.cbSitTrein)
        Me.frEdicaoTrein.Controls.Add(Me.txObservacaoTrein)
        Me.frEdicaoTrein.Controls.Add(Me.cmdSalvaTrein)
        Me.frEdicaoTrein.Controls.Add(Me.cmdCancelaTrein)
        Me.frEdicaoTrein.Controls.Add(Me.CRDater1_010)
        Me.frEdicaoTrein.Controls.Add(Me.CRDater1_011)
        Me.frEdicaoTrein.Controls.Add(Me.Label46)
        Me.frEdicaoTrein.Controls.Add(Me.lblNomeTreinamento)
        Me.frEdicaoTrein.Controls.Add(Me.Label48)
        Me.frEdicaoTrein.Controls.Add(Me.lblPrimDia)
        Me.frEdicaoTrein.Controls.Add(Me.Label50)
        Me.frEdicaoTrein.Controls.Add(Me.lblSegDia)
        Me.frEdicaoTrein.Controls.Add(Me.Label52)
        Me.frEdicaoTrein.Controls.Add(Me.Label53)
        Me.frEdicaoTrein.Enabled = False
        Me.frEdicaoTrein.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frEdicaoTrein.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frEdicaoTrein.Location = New System.Drawing.Point(16, 244)
        Me.frEdicaoTrein.Name = "frEdicaoTrein"
        Me.frEdicaoTrein.Size = New System.Drawing.Size(609, 205)
        Me.frEdicaoTrein.TabIndex = 130
        Me.frEdicaoTrein.TabStop = False
        Me.frEdicaoTrein.Text = "<>"
        Me.txeSegDia.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.txeSegDia.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeSegDia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeSegDia.HidePromptOnLeave = True
        Me.txeSegDia.Location = New System.Drawing.Point(344, 60)
        Me.txeSegDia.Mask = "##/##/####"
        Me.txeSegDia.Name = "txeSegDia"
        Me.txeSegDia.ResetOnPrompt = False
        Me.txeSegDia.ResetOnSpace = False
        Me.txeSegDia.Size = New System.Drawing.Size(85, 20)
        Me.txeSegDia.TabIndex = 138
        Me.txeSegDia.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txePrimDia.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.txePrimDia.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txePrimDia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txePrimDia.HidePromptOnLeave = True
        Me.txePrimDia.Location = New System.Drawing.Point(11, 60)
        Me.txePrimDia.Mask = "##/##/####"
        Me.txePrimDia.Name = "txePrimDia"
        Me.txePrimDia.ResetOnPrompt = False
        Me.txePrimDia.ResetOnSpace = False
        Me.txePrimDia.Size = New System.Drawing.Size(81, 20)
        Me.txePrimDia.TabIndex = 137
        Me.txePrimDia.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txCodTrein.Enabled = False
        Me.txCodTrein.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCodTrein.Location = New System.Drawing.Point(77, 20)
        Me.txCodTrein.Name = "txCodTrein"
        Me.txCodTrein.Size = New System.Drawing.Size(81, 20)
        Me.txCodTrein.TabIndex = 136
        Me.cmdPlist_010.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_010.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_010.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_010.Location = New System.Drawing.Point(161, 19)
        Me.cmdPlist_010.Name = "cmdPlist_010"
        Me.cmdPlist_010.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_010.TabIndex = 135
        Me.cmdPlist_010.Text = "..."
        Me.cmdPlist_010.UseVisualStyleBackColor = False
        Me.cbSitTrein.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSitTrein.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSitTrein.Location = New System.Drawing.Point(58, 91)
        Me.cbSitTrein.Name = "cbSitTrein"
        Me.cbSitTrein.Size = New System.Drawing.Size(165, 21)
        Me.cbSitTrein.Style = VBLibrary.VBRUN.ComboBoxConstants.vbComboDropdownList
        Me.cbSitTrein.TabIndex = 134
        Me.txObservacaoTrein.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txObservacaoTrein.Location = New System.Drawing.Point(8, 132)
        Me.txObservacaoTrein.MaxLength = 2500
        Me.txObservacaoTrein.Multiline = True
        Me.txObservacaoTrein.Name = "txObservacaoTrein"
        Me.txObservacaoTrein.Size = New System.Drawing.Size(513, 65)
        Me.txObservacaoTrein.TabIndex = 133
        Me.cmdSalvaTrein.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSalvaTrein.Enabled = False
        Me.cmdSalvaTrein.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSalvaTrein.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSalvaTrein.Location = New System.Drawing.Point(526, 152)
        Me.cmdSalvaTrein.Name = "cmdSalvaTrein"
        Me.cmdSalvaTrein.Size = New System.Drawing.Size(78, 22)
        Me.cmdSalvaTrein.TabIndex = 132
        Me.cmdSalvaTrein.Text = "Salva"
        Me.cmdSalvaTrein.UseVisualStyleBackColor = False
        Me.cmdCancelaTrein.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancelaTrein.Enabled = False
        Me.cmdCancelaTrein.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancelaTrein.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancelaTrein.Location = New System.Drawing.Point(526, 176)
        Me.cmdCancelaTrein.Name = "cmdCancelaTrein"
        Me.cmdCancelaTrein.Size = New System.Drawing.Size(78, 22)
        Me.cmdCancelaTrein.TabIndex = 131
        Me.cmdCancelaTrein.Text = "Cancela"
        Me.cmdCancelaTrein.UseVisualStyleBackColor = False
        Me.CRDater1_010.BackColor = System.Drawing.SystemColors.Control
        Me.CRDater1_010.BackgroundImage = CType(resources.GetObject("CRDater1_010.BackgroundImage"), System.Drawing.Image)
        Me.CRDater1_010.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRDater1_010.Location = New System.Drawing.Point(96, 62)
        Me.CRDater1_010.Name = "CRDater1_010"
        Me.CRDater1_010.Size = New System.Drawing.Size(19, 19)
        Me.CRDater1_010.TabIndex = 139
        Me.CRDater1_011.BackColor = System.Drawing.SystemColors.Control
        Me.CRDater1_011.BackgroundImage = CType(resources.GetObject("CRDater1_011.BackgroundImage"), System.Drawing.Image)
        Me.CRDater1_011.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRDater1_011.Location = New System.Drawing.Point(434, 62)
        Me.CRDater1_011.Name = "CRDater1_011"
        Me.CRDater1_011.Size = New System.Drawing.Size(19, 19)
        Me.CRDater1_011.TabIndex = 140
        Me.Label46.AutoSize = True
        Me.Label46.BackColor = System.Drawing.SystemColors.Control
        Me.Label46.BackStyle = VBLibrary.VB6BackStyleConstants.VB6BackStyleTransparent
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label46.Location = New System.Drawing.Point(8, 22)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(66, 13)
        Me.Label46.TabIndex = 148
        Me.Label46.Text = "Treinamento"
        Me.lblNomeTreinamento.BackColor = System.Drawing.SystemColors.Control
        Me.lblNomeTreinamento.BackStyle = VBLibrary.VB6BackStyleConstants.VB6BackStyleTransparent
        Me.lblNomeTreinamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeTreinamento.ForeColor = System.Drawing.Color.Blue
        Me.lblNomeTreinamento.Location = New System.Drawing.Point(189, 24)
        Me.lblNomeTreinamento.Name = "lblNomeTreinamento"
        Me.lblNomeTreinamento.Size = New System.Drawing.Size(371, 13)
        Me.lblNomeTreinamento.TabIndex = 147
        Me.lblNomeTreinamento.Text = "lblNomeTreinamento"
        Me.Label48.BackColor = System.Drawing.SystemColors.Control
        Me.Label48.BackStyle = VBLibrary.VB6BackStyleConstants.VB6BackStyleTransparent
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label48.Location = New System.Drawing.Point(8, 44)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(165, 13)
        Me.Label48.TabIndex = 146
        Me.Label48.Text = "Data Primeiro Dia"
        Me.lblPrimDia.BackColor = System.Drawing.SystemColors.Control
        Me.lblPrimDia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrimDia.ForeColor = System.Drawing.Color.Blue
        Me.lblPrimDia.Location = New System.Drawing.Point(118, 64)
        Me.lblPrimDia.Name = "lblPrimDia"
        Me.lblPrimDia.Size = New System.Drawing.Size(169, 13)
        Me.lblPrimDia.TabIndex = 145
        Me.lblPrimDia.Text = "lblPrimDia"
        Me.Label50.BackColor = System.Drawing.SystemColors.Control
        Me.Label50.BackStyle = VBLibrary.VB6BackStyleConstants.VB6BackStyleTransparent
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label50.Location = New System.Drawing.Point(341, 44)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(165, 13)
        Me.Label50.TabIndex = 144
        Me.Label50.Text = "Data Segundo Dia"
        Me.lblSegDia.BackColor = System.Drawing.SystemColors.Control
        Me.lblSegDia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSegDia.ForeColor = System.Drawing.Color.Blue
        Me.lblSegDia.Location = New System.Drawing.Point(456, 64)
        Me.lblSegDia.Name = "lblSegDia"
        Me.lblSegDia.Size = New System.Drawing.Size(141, 13)
        Me.lblSegDia.TabIndex = 143
        Me.lblSegDia.Text = "lblSegDia"
        Me.Label52.AutoSize = True
        Me.Label52.BackColor = System.Drawing.SystemColors.Control
        Me.Label52.BackStyle = VBLibrary.VB6BackStyleConstants.VB6BackStyleTransparent
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label52.Location = New System.Drawing.Point(6, 94)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(49, 13)
        Me.Label52.TabIndex = 142
        Me.Label52.Text = "Situação"
        Me.Label53.AutoSize = True
        Me.Label53.BackColor = System.Drawing.SystemColors.Control
        Me.Label53.BackStyle = VBLibrary.VB6BackStyleConstants.VB6BackStyleTransparent
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label53.Location = New System.Drawing.Point(6, 116)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(65, 13)
        Me.Label53.TabIndex = 141
        Me.Label53.Text = "Observação"
        Me.grTrein.AllowBigSelection = False
        Me.grTrein.AllowUserResizing = VBLibrary.MSFlexGridLib.AllowUserResizeSettings.flexResizeColumns
        Me.grTrein.Appearance = VBLibrary.MSFlexGridLib.AppearanceSettings.flexFlat
        Me.grTrein.BackColorBkg = System.Drawing.Color.Empty
        Me.grTrein.BackColorFixed = System.Drawing.Color.Empty
        Me.grTrein.BackColorSel = System.Drawing.Color.Empty
        Me.grTrein.BorderStyle = VBLibrary.MSFlexGridLib.BorderStyleSettings.flexBorderNone
        Me.grTrein.Cols = 3
        Me.grTrein.FixedCols = 0
        Me.grTrein.FocusRect = VBLibrary.MSFlexGridLib.FocusRectSettings.flexFocusHeavy
        Me.grTrein.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grTrein.ForeColorFixed = System.Drawing.Color.Empty
        Me.grTrein.ForeColorSel = System.Drawing.Color.Empty
        Me.grTrein.FormatString = Nothing
        Me.grTrein.GridColor = System.Drawing.Color.Empty
        Me.grTrein.GridColorFixed = System.Drawing.Color.Empty
        Me.grTrein.GridLines = VBLibrary.MSFlexGridLib.GridLineSettings.flexGridNone
        Me.grTrein.GridLinesFixed = VBLibrary.MSFlexGridLib.GridLineSettings.flexGridNone
        Me.grTrein.GridLineWidth = 0
        Me.grTrein.HighLight = VBLibrary.MSFlexGridLib.HighLightSettings.flexHighlightWithFocus
        Me.grTrein.Location = New System.Drawing.Point(16, 12)
        Me.grTrein.Name = "grTrein"
        Me.grTrein.Redraw = False
        Me.grTrein.Rows = 3
        Me.grTrein.SelectionMode = VBLibrary.MSFlexGridLib.SelectionModeSettings.flexSelectionByRow
        Me.grTrein.Size = New System.Drawing.Size(608, 121)
        Me.grTrein.TabIndex = 152
        Me.grTrein.WordWrap = True
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.SystemColors.Control
        Me.Label45.BackStyle = VBLibrary.VB6BackStyleConstants.VB6BackStyleTransparent
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label45.Location = New System.Drawing.Point(14, 140)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(65, 13)
        Me.Label45.TabIndex = 153
        Me.Label45.Text = "Observação"
        Me.SSTab1_TabPage4.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage4.Controls.Add(Me.txCodClinica)
        Me.SSTab1_TabPage4.Controls.Add(Me.cmdPlist_008)
        Me.SSTab1_TabPage4.Controls.Add(Me.txCodBanco)
        Me.SSTab1_TabPage4.Controls.Add(Me.cmdPlist_009)
        Me.SSTab1_TabPage4.Controls.Add(Me.txObservacaoFase)
        Me.SSTab1_TabPage4.Controls.Add(Me.txeDataSolicitacao)
        Me.SSTab1_TabPage4.Controls.Add(Me.txeDataAdmAprov)
        Me.SSTab1_TabPage4.Controls.Add(Me.txeDataRecASOArea)
        Me.SSTab1_TabPage4.Controls.Add(Me.txeDataChegPrevista)
        Me.SSTab1_TabPage4.Controls.Add(Me.txeDataEncamExames)
        Me.SSTab1_TabPage4.Controls.Add(Me.txeDataRetDocum)
        Me.SSTab1_TabPage4.Controls.Add(Me.txeDataRecASO)
        Me.SSTab1_TabPage4.Controls.Add(Me.txeContaCorrente)
        Me.SSTab1_TabPage4.Controls.Add(Me.CRDater1_003)
        Me.SSTab1_TabPage4.Controls.Add(Me.CRDater1_004)
        Me.SSTab1_TabPage4.Controls.Add(Me.CRDater1_005)
        Me.SSTab1_TabPage4.Controls.Add(Me.CRDater1_006)
        Me.SSTab1_TabPage4.Controls.Add(Me.CRDater1_007)
        Me.SSTab1_TabPage4.Controls.Add(Me.CRDater1_008)
        Me.SSTab1_TabPage4.Controls.Add(Me.CRDater1_009)
        Me.SSTab1_TabPage4.Controls.Add(Me.Label26)
        Me.SSTab1_TabPage4.Controls.Add(Me.lblDataSolicDoc)
        Me.SSTab1_TabPage4.Controls.Add(Me.Label28)
        Me.SSTab1_TabPage4.Controls.Add(Me.Label29)
        Me.SSTab1_TabPage4.Controls.Add(Me.Label30)
        Me.SSTab1_TabPage4.Controls.Add(Me.Label31)
        Me.SSTab1_TabPage4.Controls.Add(Me.Label32)
        Me.SSTab1_TabPage4.Controls.Add(Me.lblDataAdmAprov)
        Me.SSTab1_TabPage4.Controls.Add(Me.lblDataRecASOArea)
        Me.SSTab1_TabPage4.Controls.Add(Me.lblDataChegPrevista)
        Me.SSTab1_TabPage4.Controls.Add(Me.lblDataEncamExames)
        Me.SSTab1_TabPage4.Controls.Add(Me.lblDataRetDoc)
        Me.SSTab1_TabPage4.Controls.Add(Me.Label38)
        Me.SSTab1_TabPage4.Controls.Add(Me.lblNomeClinica)
        Me.SSTab1_TabPage4.Controls.Add(Me.Label40)
        Me.SSTab1_TabPage4.Controls.Add(Me.lblDataRecASO)
        Me.SSTab1_TabPage4.Controls.Add(Me.Label42)
        Me.SSTab1_TabPage4.Controls.Add(Me.lblBanco)
        Me.SSTab1_TabPage4.Controls.Add(Me.Label43)
        Me.SSTab1_TabPage4.Controls.Add(Me.Label44)
        Me.SSTab1_TabPage4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage4.Location = New System.Drawing.Point(4, 44)
        Me.SSTab1_TabPage4.Name = "SSTab1_TabPage4"
        Me.SSTab1_TabPage4.Size = New System.Drawing.Size(638, 459)
        Me.SSTab1_TabPage4.TabIndex = 4
        Me.SSTab1_TabPage4.Text = "Fases"
        Me.txCodClinica.Enabled = False
        Me.txCodClinica.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCodClinica.Location = New System.Drawing.Point(196, 116)
        Me.txCodClinica.Name = "txCodClinica"
        Me.txCodClinica.Size = New System.Drawing.Size(81, 20)
        Me.txCodClinica.TabIndex = 158
        Me.cmdPlist_008.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_008.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_008.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_008.Location = New System.Drawing.Point(280, 115)
        Me.cmdPlist_008.Name = "cmdPlist_008"
        Me.cmdPlist_008.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_008.TabIndex = 157
        Me.cmdPlist_008.Text = "..."
        Me.cmdPlist_008.UseVisualStyleBackColor = False
        Me.txCodBanco.Enabled = False
        Me.txCodBanco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCodBanco.Location = New System.Drawing.Point(196, 276)
        Me.txCodBanco.MaxLength = 8
        Me.txCodBanco.Name = "txCodBanco"
        Me.txCodBanco.Size = New System.Drawing.Size(61, 20)
        Me.txCodBanco.TabIndex = 156
        Me.cmdPlist_009.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_009.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_009.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_009.Location = New System.Drawing.Point(260, 275)
        Me.cmdPlist_009.Name = "cmdPlist_009"
        Me.cmdPlist_009.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_009.TabIndex = 155
        Me.cmdPlist_009.Text = "..."
        Me.cmdPlist_009.UseVisualStyleBackColor = False
        Me.txObservacaoFase.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txObservacaoFase.Location = New System.Drawing.Point(12, 360)
        Me.txObservacaoFase.MaxLength = 2500
        Me.txObservacaoFase.Multiline = True
        Me.txObservacaoFase.Name = "txObservacaoFase"
        Me.txObservacaoFase.Size = New System.Drawing.Size(609, 85)
        Me.txObservacaoFase.TabIndex = 154
        Me.txeDataSolicitacao.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.txeDataSolicitacao.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeDataSolicitacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeDataSolicitacao.HidePromptOnLeave = True
        Me.txeDataSolicitacao.Location = New System.Drawing.Point(196, 20)
        Me.txeDataSolicitacao.Mask = "##/##/####"
        Me.txeDataSolicitacao.Name = "txeDataSolicitacao"
        Me.txeDataSolicitacao.ResetOnPrompt = False
        Me.txeDataSolicitacao.ResetOnSpace = False
        Me.txeDataSolicitacao.Size = New System.Drawing.Size(81, 20)
        Me.txeDataSolicitacao.TabIndex = 159
        Me.txeDataSolicitacao.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeDataAdmAprov.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.txeDataAdmAprov.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeDataAdmAprov.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeDataAdmAprov.HidePromptOnLeave = True
        Me.txeDataAdmAprov.Location = New System.Drawing.Point(196, 244)
        Me.txeDataAdmAprov.Mask = "##/##/####"
        Me.txeDataAdmAprov.Name = "txeDataAdmAprov"
        Me.txeDataAdmAprov.ResetOnPrompt = False
        Me.txeDataAdmAprov.ResetOnSpace = False
        Me.txeDataAdmAprov.Size = New System.Drawing.Size(81, 20)
        Me.txeDataAdmAprov.TabIndex = 160
        Me.txeDataAdmAprov.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeDataRecASOArea.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.txeDataRecASOArea.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeDataRecASOArea.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeDataRecASOArea.HidePromptOnLeave = True
        Me.txeDataRecASOArea.Location = New System.Drawing.Point(196, 212)
        Me.txeDataRecASOArea.Mask = "##/##/####"
        Me.txeDataRecASOArea.Name = "txeDataRecASOArea"
        Me.txeDataRecASOArea.ResetOnPrompt = False
        Me.txeDataRecASOArea.ResetOnSpace = False
        Me.txeDataRecASOArea.Size = New System.Drawing.Size(81, 20)
        Me.txeDataRecASOArea.TabIndex = 161
        Me.txeDataRecASOArea.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeDataChegPrevista.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.txeDataChegPrevista.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeDataChegPrevista.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeDataChegPrevista.HidePromptOnLeave = True
        Me.txeDataChegPrevista.Location = New System.Drawing.Point(196, 148)
        Me.txeDataChegPrevista.Mask = "##/##/####"
        Me.txeDataChegPrevista.Name = "txeDataChegPrevista"
        Me.txeDataChegPrevista.ResetOnPrompt = False
        Me.txeDataChegPrevista.ResetOnSpace = False
        Me.txeDataChegPrevista.Size = New System.Drawing.Size(81, 20)
        Me.txeDataChegPrevista.TabIndex = 162
        Me.txeDataChegPrevista.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeDataEncamExames.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.txeDataEncamExames.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeDataEncamExames.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeDataEncamExames.HidePromptOnLeave = True
        Me.txeDataEncamExames.Location = New System.Drawing.Point(196, 84)
        Me.txeDataEncamExames.Mask = "##/##/####"
        Me.txeDataEncamExames.Name = "txeDataEncamExames"
        Me.txeDataEncamExames.ResetOnPrompt = False
        Me.txeDataEncamExames.ResetOnSpace = False
        Me.txeDataEncamExames.Size = New System.Drawing.Size(81, 20)
        Me.txeDataEncamExames.TabIndex = 163
        Me.txeDataEncamExames.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeDataRetDocum.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.txeDataRetDocum.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeDataRetDocum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeDataRetDocum.HidePromptOnLeave = True
        Me.txeDataRetDocum.Location = New System.Drawing.Point(196, 52)
        Me.txeDataRetDocum.Mask = "##/##/####"
        Me.txeDataRetDocum.Name = "txeDataRetDocum"
        Me.txeDataRetDocum.ResetOnPrompt = False
        Me.txeDataRetDocum.ResetOnSpace = False
        Me.txeDataRetDocum.Size = New System.Drawing.Size(81, 20)
        Me.txeDataRetDocum.TabIndex = 164
        Me.txeDataRetDocum.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeDataRecASO.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.txeDataRecASO.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeDataRecASO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeDataRecASO.HidePromptOnLeave = True
        Me.txeDataRecASO.Location = New System.Drawing.Point(196, 180)
        Me.txeDataRecASO.Mask = "##/##/####"
        Me.txeDataRecASO.Name = "txeDataRecASO"
        Me.txeDataRecASO.ResetOnPrompt = False
        Me.txeDataRecASO.ResetOnSpace = False
        Me.txeDataRecASO.Size = New System.Drawing.Size(81, 20)
        Me.txeDataRecASO.TabIndex = 165
        Me.txeDataRecASO.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeContaCorrente.AllowPromptAsInput = False
        Me.txeContaCorrente.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.txeContaCorrente.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeContaCorrente.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeContaCorrente.HidePromptOnLeave = True
        Me.txeContaCorrente.Location = New System.Drawing.Point(196, 308)
        Me.txeContaCorrente.Name = "txeContaCorrente"
        Me.txeContaCorrente.ResetOnPrompt = False
        Me.txeContaCorrente.ResetOnSpace = False
        Me.txeContaCorrente.Size = New System.Drawing.Size(121, 20)
        Me.txeContaCorrente.TabIndex = 166
        Me.txeContaCorrente.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.CRDater1_003.BackColor = System.Drawing.SystemColors.Control
        Me.CRDater1_003.BackgroundImage = CType(resources.GetObject("CRDater1_003.BackgroundImage"), System.Drawing.Image)
        Me.CRDater1_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRDater1_003.Location = New System.Drawing.Point(282, 22)
        Me.CRDater1_003.Name = "CRDater1_003"
        Me.CRDater1_003.Size = New System.Drawing.Size(19, 19)
        Me.CRDater1_003.TabIndex = 167
        Me.CRDater1_004.BackColor = System.Drawing.SystemColors.Control
        Me.CRDater1_004.BackgroundImage = CType(resources.GetObject("CRDater1_004.BackgroundImage"), System.Drawing.Image)
        Me.CRDater1_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRDater1_004.Location = New System.Drawing.Point(282, 54)
        Me.CRDater1_004.Name = "CRDater1_004"
        Me.CRDater1_004.Size = New System.Drawing.Size(19, 19)
        Me.CRDater1_004.TabIndex = 168
        Me.CRDater1_005.BackColor = System.Drawing.SystemColors.Control
        Me.CRDater1_005.BackgroundImage = CType(resources.GetObject("CRDater1_005.BackgroundImage"), System.Drawing.Image)
        Me.CRDater1_005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRDater1_005.Location = New System.Drawing.Point(282, 86)
        Me.CRDater1_005.Name = "CRDater1_005"
        Me.CRDater1_005.Size = New System.Drawing.Size(19, 19)
        Me.CRDater1_005.TabIndex = 169
        Me.CRDater1_006.BackColor = System.Drawing.SystemColors.Control
        Me.CRDater1_006.BackgroundImage = CType(resources.GetObject("CRDater1_006.BackgroundImage"), System.Drawing.Image)
        Me.CRDater1_006.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRDater1_006.Location = New System.Drawing.Point(282, 150)
        Me.CRDater1_006.Name = "CRDater1_006"
        Me.CRDater1_006.Size = New System.Drawing.Size(19, 19)
        Me.CRDater1_006.TabIndex = 170
        Me.CRDater1_007.BackColor = System.Drawing.SystemColors.Control
        Me.CRDater1_007.BackgroundImage = CType(resources.GetObject("CRDater1_007.BackgroundImage"), System.Drawing.Image)
        Me.CRDater1_007.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRDater1_007.Location = New System.Drawing.Point(282, 182)
        Me.CRDater1_007.Name = "CRDater1_007"
        Me.CRDater1_007.Size = New System.Drawing.Size(19, 19)
        Me.CRDater1_007.TabIndex = 171
        Me.CRDater1_008.BackColor = System.Drawing.SystemColors.Control
        Me.CRDater1_008.BackgroundImage = CType(resources.GetObject("CRDater1_008.BackgroundImage"), System.Drawing.Image)
        Me.CRDater1_008.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRDater1_008.Location = New System.Drawing.Point(282, 214)
        Me.CRDater1_008.Name = "CRDater1_008"
        Me.CRDater1_008.Size = New System.Drawing.Size(19, 19)
        Me.CRDater1_008.TabIndex = 172
        Me.CRDater1_009.BackColor = System.Drawing.SystemColors.Control
        Me.CRDater1_009.BackgroundImage = CType(resources.GetObject("CRDater1_009.BackgroundImage"), System.Drawing.Image)
        Me.CRDater1_009.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRDater1_009.Location = New System.Drawing.Point(282, 246)
        Me.CRDater1_009.Name = "CRDater1_009"
        Me.CRDater1_009.Size = New System.Drawing.Size(19, 19)
        Me.CRDater1_009.TabIndex = 173
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.SystemColors.Control
        Me.Label26.BackStyle = VBLibrary.VB6BackStyleConstants.VB6BackStyleTransparent
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Location = New System.Drawing.Point(12, 23)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(161, 13)
        Me.Label26.TabIndex = 193
        Me.Label26.Text = "Data Solicitação Documentação"
        Me.lblDataSolicDoc.BackColor = System.Drawing.SystemColors.Control
        Me.lblDataSolicDoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataSolicDoc.ForeColor = System.Drawing.Color.Blue
        Me.lblDataSolicDoc.Location = New System.Drawing.Point(304, 24)
        Me.lblDataSolicDoc.Name = "lblDataSolicDoc"
        Me.lblDataSolicDoc.Size = New System.Drawing.Size(145, 13)
        Me.lblDataSolicDoc.TabIndex = 192
        Me.lblDataSolicDoc.Text = "lblDiaDataSolicDoc"
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.SystemColors.Control
        Me.Label28.BackStyle = VBLibrary.VB6BackStyleConstants.VB6BackStyleTransparent
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label28.Location = New System.Drawing.Point(12, 55)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(147, 13)
        Me.Label28.TabIndex = 191
        Me.Label28.Text = "Data Retorno Documentação"
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.SystemColors.Control
        Me.Label29.BackStyle = VBLibrary.VB6BackStyleConstants.VB6BackStyleTransparent
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label29.Location = New System.Drawing.Point(12, 87)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(129, 13)
        Me.Label29.TabIndex = 190
        Me.Label29.Text = "Encaminhamento Exames"
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.SystemColors.Control
        Me.Label30.BackStyle = VBLibrary.VB6BackStyleConstants.VB6BackStyleTransparent
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label30.Location = New System.Drawing.Point(12, 151)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(117, 13)
        Me.Label30.TabIndex = 189
        Me.Label30.Text = "Data Chegada Prevista"
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.SystemColors.Control
        Me.Label31.BackStyle = VBLibrary.VB6BackStyleConstants.VB6BackStyleTransparent
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label31.Location = New System.Drawing.Point(12, 215)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(148, 13)
        Me.Label31.TabIndex = 188
        Me.Label31.Text = "Data Recebimento ASO/Área"
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.SystemColors.Control
        Me.Label32.BackStyle = VBLibrary.VB6BackStyleConstants.VB6BackStyleTransparent
    End Sub
#End Region
End Class
