Partial Class f77CadBasico
    Inherits VBLibrary.VB6Form

    'NOTA: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f77CadBasico))
        '
        'CRTPES1
        '
        Me.CRTPES1.AutoRedraw = True
        Me.CRTPES1.BackColor = System.Drawing.SystemColors.Control
        Me.CRTPES1.CR_CodTipoPessoa = ""
        Me.CRTPES1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRTPES1.Location = New System.Drawing.Point(96, 47)
        Me.CRTPES1.MinimumSize = New System.Drawing.Size(150, 23)
        Me.CRTPES1.Name = "CRTPES1"
        Me.CRTPES1.Size = New System.Drawing.Size(365, 24)
        Me.CRTPES1.TabIndex = 308
        '
        'cbFilial
        '
        Me.cbFilial.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFilial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFilial.Location = New System.Drawing.Point(96, 20)
        Me.cbFilial.Name = "cbFilial"
        Me.cbFilial.Size = New System.Drawing.Size(362, 21)
        Me.cbFilial.Style = VBLibrary.VBRUN.ComboBoxConstants.vbComboDropdownList
        Me.cbFilial.TabIndex = 299
        '
        'frMatricula
        '
        Me.frMatricula.BackColor = System.Drawing.SystemColors.Control
        Me.frMatricula.Controls.Add(Me.chkAutomatica)
        Me.frMatricula.Controls.Add(Me.txMatric)
        Me.frMatricula.Controls.Add(Me.txNome)
        Me.frMatricula.Controls.Add(Me.cmdGera)
        Me.frMatricula.Controls.Add(Me.lblMatric)
        Me.frMatricula.Controls.Add(Me.Label101)
        Me.frMatricula.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frMatricula.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frMatricula.Location = New System.Drawing.Point(12, 128)
        Me.frMatricula.Name = "frMatricula"
        Me.frMatricula.Size = New System.Drawing.Size(446, 89)
        Me.frMatricula.TabIndex = 292
        Me.frMatricula.TabStop = False
        Me.frMatricula.Text = "Geração de Matrícula"
        '
        'chkAutomatica
        '
        Me.chkAutomatica.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutomatica.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAutomatica.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkAutomatica.Location = New System.Drawing.Point(12, 23)
        Me.chkAutomatica.Name = "chkAutomatica"
        Me.chkAutomatica.Size = New System.Drawing.Size(137, 17)
        Me.chkAutomatica.TabIndex = 296
        Me.chkAutomatica.Text = "Numeração automática"
        Me.chkAutomatica.UseVisualStyleBackColor = False
        '
        'txMatric
        '
        Me.txMatric.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txMatric.Location = New System.Drawing.Point(220, 20)
        Me.txMatric.MaxLength = 12
        Me.txMatric.Multiline = True
        Me.txMatric.Name = "txMatric"
        Me.txMatric.Size = New System.Drawing.Size(100, 19)
        Me.txMatric.TabIndex = 295
        Me.txMatric.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txNome
        '
        Me.txNome.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txNome.Location = New System.Drawing.Point(8, 56)
        Me.txNome.MaxLength = 70
        Me.txNome.Name = "txNome"
        Me.txNome.Size = New System.Drawing.Size(325, 20)
        Me.txNome.TabIndex = 294
        '
        'cmdGera
        '
        Me.cmdGera.BackColor = System.Drawing.SystemColors.Control
        Me.cmdGera.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGera.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdGera.Location = New System.Drawing.Point(340, 55)
        Me.cmdGera.Name = "cmdGera"
        Me.cmdGera.Size = New System.Drawing.Size(81, 21)
        Me.cmdGera.TabIndex = 293
        Me.cmdGera.Text = "&Gera"
        Me.cmdGera.UseVisualStyleBackColor = False
        '
        'lblMatric
        '
        Me.lblMatric.AutoSize = True
        Me.lblMatric.BackColor = System.Drawing.SystemColors.Control
        Me.lblMatric.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMatric.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMatric.Location = New System.Drawing.Point(165, 23)
        Me.lblMatric.Name = "lblMatric"
        Me.lblMatric.Size = New System.Drawing.Size(52, 13)
        Me.lblMatric.TabIndex = 298
        Me.lblMatric.Text = "Matrícula"
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.BackColor = System.Drawing.SystemColors.Control
        Me.Label101.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label101.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label101.Location = New System.Drawing.Point(5, 40)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(35, 13)
        Me.Label101.TabIndex = 297
        Me.Label101.Text = "Nome"
        '
        'txePIS
        '
        Me.txePIS.ClipMode = VBLibrary.MSMask.ClipModeConstants.MSMaskClipModeExcludePrompt
        Me.txePIS.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txePIS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txePIS.HidePromptOnLeave = True
        Me.txePIS.Location = New System.Drawing.Point(96, 76)
        Me.txePIS.Name = "txePIS"
        Me.txePIS.ResetOnPrompt = False
        Me.txePIS.ResetOnSpace = False
        Me.txePIS.Size = New System.Drawing.Size(125, 20)
        Me.txePIS.TabIndex = 300
        Me.txePIS.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'txeRG
        '
        Me.txeRG.ClipMode = VBLibrary.MSMask.ClipModeConstants.MSMaskClipModeExcludePrompt
        Me.txeRG.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeRG.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeRG.HidePromptOnLeave = True
        Me.txeRG.Location = New System.Drawing.Point(96, 101)
        Me.txeRG.Name = "txeRG"
        Me.txeRG.ResetOnPrompt = False
        Me.txeRG.ResetOnSpace = False
        Me.txeRG.Size = New System.Drawing.Size(125, 20)
        Me.txeRG.TabIndex = 301
        Me.txeRG.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'txeCPF
        '
        Me.txeCPF.ClipMode = VBLibrary.MSMask.ClipModeConstants.MSMaskClipModeExcludePrompt
        Me.txeCPF.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeCPF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeCPF.HidePromptOnLeave = True
        Me.txeCPF.Location = New System.Drawing.Point(333, 101)
        Me.txeCPF.Name = "txeCPF"
        Me.txeCPF.ResetOnPrompt = False
        Me.txeCPF.ResetOnSpace = False
        Me.txeCPF.Size = New System.Drawing.Size(125, 20)
        Me.txeCPF.TabIndex = 302
        Me.txeCPF.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'fraHistSubt
        '
        Me.fraHistSubt.BackColor = System.Drawing.SystemColors.Control
        Me.fraHistSubt.Controls.Add(Me.CRMATR2)
        Me.fraHistSubt.Controls.Add(Me.cmdSubst_000)
        Me.fraHistSubt.Controls.Add(Me.cmdSubst_001)
        Me.fraHistSubt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraHistSubt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraHistSubt.Location = New System.Drawing.Point(12, 224)
        Me.fraHistSubt.Name = "fraHistSubt"
        Me.fraHistSubt.Size = New System.Drawing.Size(446, 146)
        Me.fraHistSubt.TabIndex = 289
        Me.fraHistSubt.TabStop = False
        Me.fraHistSubt.Text = "Verifica / Atualiza Substituição"
        '
        'CRMATR2
        '
        Me.CRMATR2.AutoRedraw = True
        Me.CRMATR2.BackColor = System.Drawing.SystemColors.Control
        Me.CRMATR2.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.CRMATR2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRMATR2.Location = New System.Drawing.Point(12, 16)
        Me.CRMATR2.MaximumSize = New System.Drawing.Size(694, 98)
        Me.CRMATR2.MinimumSize = New System.Drawing.Size(414, 76)
        Me.CRMATR2.Name = "CRMATR2"
        Me.CRMATR2.ScaleMode = VBLibrary.VBRUN.ScaleModeConstants.vbPixels
        Me.CRMATR2.Size = New System.Drawing.Size(414, 98)
        Me.CRMATR2.TabIndex = 309
        '
        'cmdSubst_000
        '
        Me.cmdSubst_000.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSubst_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSubst_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSubst_000.Location = New System.Drawing.Point(172, 115)
        Me.cmdSubst_000.Name = "cmdSubst_000"
        Me.cmdSubst_000.Size = New System.Drawing.Size(122, 23)
        Me.cmdSubst_000.TabIndex = 291
        Me.cmdSubst_000.Text = "Verifica Substituição"
        Me.cmdSubst_000.UseVisualStyleBackColor = False
        '
        'cmdSubst_001
        '
        Me.cmdSubst_001.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSubst_001.Enabled = False
        Me.cmdSubst_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSubst_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSubst_001.Location = New System.Drawing.Point(299, 115)
        Me.cmdSubst_001.Name = "cmdSubst_001"
        Me.cmdSubst_001.Size = New System.Drawing.Size(123, 23)
        Me.cmdSubst_001.TabIndex = 290
        Me.cmdSubst_001.Text = "Atualiza Substituição"
        Me.cmdSubst_001.UseVisualStyleBackColor = False
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.BackColor = System.Drawing.SystemColors.Control
        Me.Label97.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label97.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label97.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label97.Location = New System.Drawing.Point(12, 50)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(81, 13)
        Me.Label97.TabIndex = 307
        Me.Label97.Text = "Tipo de Pessoa"
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.BackColor = System.Drawing.SystemColors.Control
        Me.Label98.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label98.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label98.Location = New System.Drawing.Point(66, 23)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(27, 13)
        Me.Label98.TabIndex = 306
        Me.Label98.Text = "Filial"
        '
        'Label99
        '
        Me.Label99.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.Label99.AutoSize = True
        Me.Label99.BackColor = System.Drawing.SystemColors.Control
        Me.Label99.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label99.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.ForeColor = System.Drawing.Color.Black
        Me.Label99.Location = New System.Drawing.Point(10, 104)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(83, 13)
        Me.Label99.TabIndex = 305
        Me.Label99.Text = "Doc. Identidade"
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.BackColor = System.Drawing.SystemColors.Control
        Me.Label100.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label100.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.ForeColor = System.Drawing.Color.Black
        Me.Label100.Location = New System.Drawing.Point(29, 79)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(64, 13)
        Me.Label100.TabIndex = 304
        Me.Label100.Text = "PIS/PASEP"
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.BackColor = System.Drawing.SystemColors.Control
        Me.Label107.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label107.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label107.ForeColor = System.Drawing.Color.Black
        Me.Label107.Location = New System.Drawing.Point(303, 104)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(27, 13)
        Me.Label107.TabIndex = 303
        Me.Label107.Text = "CPF"
        '
        'fraObsReprovacao
        '
        Me.fraObsReprovacao.BackColor = System.Drawing.SystemColors.Control
        Me.fraObsReprovacao.Controls.Add(Me.cmdEnvia)
        Me.fraObsReprovacao.Controls.Add(Me.txtObsReprovacao)
        Me.fraObsReprovacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraObsReprovacao.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraObsReprovacao.Location = New System.Drawing.Point(136, 284)
        Me.fraObsReprovacao.Name = "fraObsReprovacao"
        Me.fraObsReprovacao.Size = New System.Drawing.Size(481, 225)
        Me.fraObsReprovacao.TabIndex = 336
        Me.fraObsReprovacao.TabStop = False
        Me.fraObsReprovacao.Text = "Observação"
        Me.fraObsReprovacao.Visible = False
        '
        'cmdEnvia
        '
        Me.cmdEnvia.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEnvia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEnvia.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEnvia.Location = New System.Drawing.Point(396, 193)
        Me.cmdEnvia.Name = "cmdEnvia"
        Me.cmdEnvia.Size = New System.Drawing.Size(73, 21)
        Me.cmdEnvia.TabIndex = 338
        Me.cmdEnvia.Text = "Envia"
        Me.cmdEnvia.UseVisualStyleBackColor = False
        '
        'txtObsReprovacao
        '
        Me.txtObsReprovacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObsReprovacao.Location = New System.Drawing.Point(12, 20)
        Me.txtObsReprovacao.MaxLength = 1000
        Me.txtObsReprovacao.Multiline = True
        Me.txtObsReprovacao.Name = "txtObsReprovacao"
        Me.txtObsReprovacao.Size = New System.Drawing.Size(457, 167)
        Me.txtObsReprovacao.TabIndex = 337
        '
        'Line_005
        '
        Me.Line_005.Container = Me
        Me.Line_005.Name = "Line_005"
        Me.Line_005.Name6 = "Line_005"
        Me.Line_005.ParentForm = Me
        Me.Line_005.X1 = 0! 'Single
        Me.Line_005.X2 = 0! 'Single
        Me.Line_005.Y1 = 0! 'Single
        Me.Line_005.Y2 = 360.0! 'Single
        '
        'lblRacaCor
        '
        Me.lblRacaCor.AutoSize = True
        Me.lblRacaCor.BackColor = System.Drawing.SystemColors.Control
        Me.lblRacaCor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRacaCor.ForeColor = System.Drawing.Color.Blue
        Me.lblRacaCor.Location = New System.Drawing.Point(128, 960)
        Me.lblRacaCor.Name = "lblRacaCor"
        Me.lblRacaCor.Size = New System.Drawing.Size(0, 13)
        Me.lblRacaCor.TabIndex = 363
        '
        'lblraca_003
        '
        Me.lblraca_003.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
        Me.lblraca_003.AutoSize = True
        Me.lblraca_003.BackColor = System.Drawing.SystemColors.Window
        Me.lblraca_003.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.lblraca_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblraca_003.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblraca_003.Location = New System.Drawing.Point(226, 360)
        Me.lblraca_003.Name = "lblraca_003"
        Me.lblraca_003.Size = New System.Drawing.Size(54, 13)
        Me.lblraca_003.TabIndex = 357
        Me.lblraca_003.Text = "Raça/Cor"
        Me.lblraca_003.Visible = False
        '
        'lblCodPessoaTit
        '
        Me.lblCodPessoaTit.AutoSize = True
        Me.lblCodPessoaTit.BackColor = System.Drawing.SystemColors.Control
        Me.lblCodPessoaTit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodPessoaTit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCodPessoaTit.Location = New System.Drawing.Point(282, 533)
        Me.lblCodPessoaTit.Name = "lblCodPessoaTit"
        Me.lblCodPessoaTit.Size = New System.Drawing.Size(70, 13)
        Me.lblCodPessoaTit.TabIndex = 335
        Me.lblCodPessoaTit.Text = "Cód. Pessoa:"
        Me.lblCodPessoaTit.Visible = False
        '
        'lblCodPessoa
        '
        Me.lblCodPessoa.AutoSize = True
        Me.lblCodPessoa.BackColor = System.Drawing.SystemColors.Control
        Me.lblCodPessoa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodPessoa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCodPessoa.Location = New System.Drawing.Point(348, 533)
        Me.lblCodPessoa.Name = "lblCodPessoa"
        Me.lblCodPessoa.Size = New System.Drawing.Size(13, 13)
        Me.lblCodPessoa.TabIndex = 334
        Me.lblCodPessoa.Text = "0"
        Me.lblCodPessoa.Visible = False
        '
        'f77CadBasico
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
        Me.ClientSize = New System.Drawing.Size(1215, 589)
        Me.Controls.Add(Me.stBar)
        Me.Controls.Add(Me.txCampo_088)
        Me.Controls.Add(Me.cmdPlist_022)
        Me.Controls.Add(Me.cmdCurriculo)
        Me.Controls.Add(Me.cmdPreferencias)
        Me.Controls.Add(Me.SSTab1)
        Me.Controls.Add(Me.cmdExtensao)
        Me.Controls.Add(Me.chkAcColab_002)
        Me.Controls.Add(Me.chkAcColab_001)
        Me.Controls.Add(Me.chkAcColab_000)
        Me.Controls.Add(Me.CRMATR1)
        Me.Controls.Add(Me.cmdDadosFuncionais)
        Me.Controls.Add(Me.cmdDependentes)
        Me.Controls.Add(Me.cmdAdmissao)
        Me.Controls.Add(Me.cmdDocumentos)
        Me.Controls.Add(Me.frInclusao)
        Me.Controls.Add(Me.fraObsReprovacao)
        Me.Controls.Add(Me.lblRacaCor)
        Me.Controls.Add(Me.lblraca_003)
        Me.Controls.Add(Me.lblCodPessoaTit)
        Me.Controls.Add(Me.lblCodPessoa)
        Me.Controls.Add(Me.stBar_Control)
        Me.Controls.Add(Me.CRTBAR1)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.frAprovacao)
        Me.Controls.Add(Me.cmdDadosCandidato)
        Me.HelpContextID = 40101000
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(83, 64)
        Me.MaxButton = False
        Me.MDIChild = True
        Me.Name = "f77CadBasico"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        CType(Me.SSTab1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SSTab1.ResumeLayout(False)
        Me.SSTab1_TabPage0.ResumeLayout(False)
        Me.SSTab1_TabPage0.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.Frame1_000.ResumeLayout(False)
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CRFoto1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SSTab1_TabPage1.ResumeLayout(False)
        Me.SSTab1_TabPage1.PerformLayout()
        Me.frRG.ResumeLayout(False)
        Me.frRG.PerformLayout()
        Me.frNascimento.ResumeLayout(False)
        Me.frNascimento.PerformLayout()
        Me.Frame5.ResumeLayout(False)
        Me.SSTab1_TabPage2.ResumeLayout(False)
        Me.frContatoEmerg.ResumeLayout(False)
        Me.frContatoEmerg.PerformLayout()
        Me.Frame11.ResumeLayout(False)
        Me.Frame1_006.ResumeLayout(False)
        Me.Frame1_006.PerformLayout()
        Me.Frame1_007.ResumeLayout(False)
        Me.Frame1_007.PerformLayout()
        Me.SSTab1_TabPage3.ResumeLayout(False)
        Me.Frame1_003.ResumeLayout(False)
        Me.Frame1_003.PerformLayout()
        Me.Frame1_002.ResumeLayout(False)
        Me.Frame1_002.PerformLayout()
        Me.Frame1_001.ResumeLayout(False)
        Me.Frame1_001.PerformLayout()
        Me.SSTab1_TabPage4.ResumeLayout(False)
        Me.SSTab1_TabPage4.PerformLayout()
        Me.SSTab1_TabPage5.ResumeLayout(False)
        Me.SSTab1_TabPage5.PerformLayout()
        Me.Frame1_004.ResumeLayout(False)
        Me.Frame1_004.PerformLayout()
        Me.Frame1_005.ResumeLayout(False)
        Me.Frame1_005.PerformLayout()
        Me.SSTab1_TabPage6.ResumeLayout(False)
        Me.SSTab1_TabPage6.PerformLayout()
        Me.frDoencaIncapacitante.ResumeLayout(False)
        Me.frDoencaIncapacitante.PerformLayout()
        Me.frApoioDefic.ResumeLayout(False)
        Me.Frame6.ResumeLayout(False)
        Me.Frame4.ResumeLayout(False)
        Me.Frame4.PerformLayout()
        Me.Frame7.ResumeLayout(False)
        Me.Frame10.ResumeLayout(False)
        Me.Frame13.ResumeLayout(False)
        Me.Frame14.ResumeLayout(False)
        Me.Frame15.ResumeLayout(False)
        Me.frDeficFisico.ResumeLayout(False)
        Me.frDeficFisico.PerformLayout()
        Me.SSTab1_TabPage7.ResumeLayout(False)
        Me.SSTab1_TabPage7.PerformLayout()
        Me.VB6Frame1.ResumeLayout(False)
        Me.frMobility.ResumeLayout(False)
        Me.frMobility.PerformLayout()
        Me.frOpcMobility.ResumeLayout(False)
        Me.frMobility1.ResumeLayout(False)
        Me.frMobility1.PerformLayout()
        Me.Frame12.ResumeLayout(False)
        Me.frVistoPadrao.ResumeLayout(False)
        Me.frVistoPadrao.PerformLayout()
        Me.frVistoOrc.ResumeLayout(False)
        Me.frVistoOrc.PerformLayout()
        Me.Frame9.ResumeLayout(False)
        Me.Frame3.ResumeLayout(False)
        Me.SSTab1_TabPage8.ResumeLayout(False)
        Me.Frame8.ResumeLayout(False)
        Me.Frame8.PerformLayout()
        Me.frmid.ResumeLayout(False)
        Me.frmid.PerformLayout()
        Me.frAcessoIndiv.ResumeLayout(False)
        Me.frAcessoIndiv.PerformLayout()
        CType(Me.Line_001, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Line_002, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Line_000, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Line_003, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frAprovacao.ResumeLayout(False)
        CType(Me.CRMATR1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Picture1.ResumeLayout(False)
        Me.Picture1.PerformLayout()
        CType(Me.stBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.stBar_Control.ResumeLayout(False)
        Me.stBar_Control.PerformLayout()
        Me.frInclusao.ResumeLayout(False)
        Me.frInclusao.PerformLayout()
        CType(Me.CRTPES1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frMatricula.ResumeLayout(False)
        Me.frMatricula.PerformLayout()
        Me.fraHistSubt.ResumeLayout(False)
        CType(Me.CRMATR2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraObsReprovacao.ResumeLayout(False)
        Me.fraObsReprovacao.PerformLayout()
        CType(Me.Line_005, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
