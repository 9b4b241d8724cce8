Partial Friend Class f76CadCandidatoNew
    Inherits VBLibrary.VB6Form

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f76CadCandidatoNew))
        Me.Frame4.Controls.Add(Me.opTransfPais_000)
        Me.Frame4.Controls.Add(Me.opTransfPais_001)
        Me.Frame4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame4.Location = New System.Drawing.Point(283, 289)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.Size = New System.Drawing.Size(110, 60)
        Me.Frame4.TabIndex = 87
        Me.Frame4.TabStop = False
        Me.Frame4.Text = "País"
        '
        'opTransfPais_000
        '
        Me.opTransfPais_000.BackColor = System.Drawing.SystemColors.Control
        Me.opTransfPais_000.Checked = True
        Me.opTransfPais_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opTransfPais_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opTransfPais_000.Location = New System.Drawing.Point(12, 16)
        Me.opTransfPais_000.Name = "opTransfPais_000"
        Me.opTransfPais_000.Size = New System.Drawing.Size(54, 17)
        Me.opTransfPais_000.TabIndex = 89
        Me.opTransfPais_000.TabStop = True
        Me.opTransfPais_000.Text = "Não"
        Me.opTransfPais_000.UseVisualStyleBackColor = False
        '
        'opTransfPais_001
        '
        Me.opTransfPais_001.BackColor = System.Drawing.SystemColors.Control
        Me.opTransfPais_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opTransfPais_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opTransfPais_001.Location = New System.Drawing.Point(12, 36)
        Me.opTransfPais_001.Name = "opTransfPais_001"
        Me.opTransfPais_001.Size = New System.Drawing.Size(50, 17)
        Me.opTransfPais_001.TabIndex = 88
        Me.opTransfPais_001.TabStop = True
        Me.opTransfPais_001.Text = "Sim"
        Me.opTransfPais_001.UseVisualStyleBackColor = False
        '
        'Frame8
        '
        Me.Frame8.BackColor = System.Drawing.SystemColors.Control
        Me.Frame8.Controls.Add(Me.chkManter)
        Me.Frame8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame8.Location = New System.Drawing.Point(16, 416)
        Me.Frame8.Name = "Frame8"
        Me.Frame8.Size = New System.Drawing.Size(329, 33)
        Me.Frame8.TabIndex = 118
        Me.Frame8.TabStop = False
        '
        'chkManter
        '
        Me.chkManter.BackColor = System.Drawing.SystemColors.Control
        Me.chkManter.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkManter.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkManter.Location = New System.Drawing.Point(9, 12)
        Me.chkManter.Name = "chkManter"
        Me.chkManter.Size = New System.Drawing.Size(316, 17)
        Me.chkManter.TabIndex = 119
        Me.chkManter.Text = "Manter no Cadastro Independente de Processo de Limpeza"
        Me.chkManter.UseVisualStyleBackColor = False
        '
        'Frame7
        '
        Me.Frame7.BackColor = System.Drawing.SystemColors.Control
        Me.Frame7.Controls.Add(Me.txPossuiOutros)
        Me.Frame7.Controls.Add(Me.chkPossuiOutros)
        Me.Frame7.Controls.Add(Me.chkPossuiComputador)
        Me.Frame7.Controls.Add(Me.chkPossuiTelefone)
        Me.Frame7.Controls.Add(Me.chkHabRegulMoto)
        Me.Frame7.Controls.Add(Me.chkHabRegulCarro)
        Me.Frame7.Controls.Add(Me.chkExerceAtivMoto)
        Me.Frame7.Controls.Add(Me.chkExerceAtivCarro)
        Me.Frame7.Controls.Add(Me.chkPossuiMoto)
        Me.Frame7.Controls.Add(Me.chkPossuiCarro)
        Me.Frame7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame7.Location = New System.Drawing.Point(403, 192)
        Me.Frame7.Name = "Frame7"
        Me.Frame7.Size = New System.Drawing.Size(226, 257)
        Me.Frame7.TabIndex = 194
        Me.Frame7.TabStop = False
        '
        'txPossuiOutros
        '
        Me.txPossuiOutros.Enabled = False
        Me.txPossuiOutros.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txPossuiOutros.Location = New System.Drawing.Point(8, 188)
        Me.txPossuiOutros.MaxLength = 250
        Me.txPossuiOutros.Multiline = True
        Me.txPossuiOutros.Name = "txPossuiOutros"
        Me.txPossuiOutros.ScrollBars = VBLibrary.VBRUN.ScrollBarConstants.vbVertical
        Me.txPossuiOutros.Size = New System.Drawing.Size(211, 60)
        Me.txPossuiOutros.TabIndex = 204
        '
        'chkPossuiOutros
        '
        Me.chkPossuiOutros.BackColor = System.Drawing.SystemColors.Control
        Me.chkPossuiOutros.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPossuiOutros.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPossuiOutros.Location = New System.Drawing.Point(8, 169)
        Me.chkPossuiOutros.Name = "chkPossuiOutros"
        Me.chkPossuiOutros.Size = New System.Drawing.Size(172, 17)
        Me.chkPossuiOutros.TabIndex = 203
        Me.chkPossuiOutros.Text = "Outros"
        Me.chkPossuiOutros.UseVisualStyleBackColor = False
        '
        'chkPossuiComputador
        '
        Me.chkPossuiComputador.BackColor = System.Drawing.SystemColors.Control
        Me.chkPossuiComputador.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPossuiComputador.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPossuiComputador.Location = New System.Drawing.Point(8, 149)
        Me.chkPossuiComputador.Name = "chkPossuiComputador"
        Me.chkPossuiComputador.Size = New System.Drawing.Size(172, 17)
        Me.chkPossuiComputador.TabIndex = 202
        Me.chkPossuiComputador.Text = "Computador"
        Me.chkPossuiComputador.UseVisualStyleBackColor = False
        '
        'chkPossuiTelefone
        '
        Me.chkPossuiTelefone.BackColor = System.Drawing.SystemColors.Control
        Me.chkPossuiTelefone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPossuiTelefone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPossuiTelefone.Location = New System.Drawing.Point(8, 130)
        Me.chkPossuiTelefone.Name = "chkPossuiTelefone"
        Me.chkPossuiTelefone.Size = New System.Drawing.Size(172, 17)
        Me.chkPossuiTelefone.TabIndex = 201
        Me.chkPossuiTelefone.Text = "Telefone"
        Me.chkPossuiTelefone.UseVisualStyleBackColor = False
        '
        'chkHabRegulMoto
        '
        Me.chkHabRegulMoto.BackColor = System.Drawing.SystemColors.Control
        Me.chkHabRegulMoto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkHabRegulMoto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkHabRegulMoto.Location = New System.Drawing.Point(8, 110)
        Me.chkHabRegulMoto.Name = "chkHabRegulMoto"
        Me.chkHabRegulMoto.Size = New System.Drawing.Size(172, 17)
        Me.chkHabRegulMoto.TabIndex = 200
        Me.chkHabRegulMoto.Text = "Habilitado/Regularizado Moto"
        Me.chkHabRegulMoto.UseVisualStyleBackColor = False
        '
        'chkHabRegulCarro
        '
        Me.chkHabRegulCarro.BackColor = System.Drawing.SystemColors.Control
        Me.chkHabRegulCarro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkHabRegulCarro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkHabRegulCarro.Location = New System.Drawing.Point(8, 90)
        Me.chkHabRegulCarro.Name = "chkHabRegulCarro"
        Me.chkHabRegulCarro.Size = New System.Drawing.Size(175, 17)
        Me.chkHabRegulCarro.TabIndex = 199
        Me.chkHabRegulCarro.Text = "Habilitado/Regularizado Carro"
        Me.chkHabRegulCarro.UseVisualStyleBackColor = False
        '
        'chkExerceAtivMoto
        '
        Me.chkExerceAtivMoto.BackColor = System.Drawing.SystemColors.Control
        Me.chkExerceAtivMoto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkExerceAtivMoto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkExerceAtivMoto.Location = New System.Drawing.Point(8, 70)
        Me.chkExerceAtivMoto.Name = "chkExerceAtivMoto"
        Me.chkExerceAtivMoto.Size = New System.Drawing.Size(168, 17)
        Me.chkExerceAtivMoto.TabIndex = 198
        Me.chkExerceAtivMoto.Text = "Exerce Atividade com Moto"
        Me.chkExerceAtivMoto.UseVisualStyleBackColor = False
        '
        'chkExerceAtivCarro
        '
        Me.chkExerceAtivCarro.BackColor = System.Drawing.SystemColors.Control
        Me.chkExerceAtivCarro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkExerceAtivCarro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkExerceAtivCarro.Location = New System.Drawing.Point(8, 50)
        Me.chkExerceAtivCarro.Name = "chkExerceAtivCarro"
        Me.chkExerceAtivCarro.Size = New System.Drawing.Size(167, 17)
        Me.chkExerceAtivCarro.TabIndex = 197
        Me.chkExerceAtivCarro.Text = "Exerce Atividade com Carro"
        Me.chkExerceAtivCarro.UseVisualStyleBackColor = False
        '
        'chkPossuiMoto
        '
        Me.chkPossuiMoto.BackColor = System.Drawing.SystemColors.Control
        Me.chkPossuiMoto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPossuiMoto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPossuiMoto.Location = New System.Drawing.Point(8, 30)
        Me.chkPossuiMoto.Name = "chkPossuiMoto"
        Me.chkPossuiMoto.Size = New System.Drawing.Size(163, 17)
        Me.chkPossuiMoto.TabIndex = 196
        Me.chkPossuiMoto.Text = "Possui Moto"
        Me.chkPossuiMoto.UseVisualStyleBackColor = False
        '
        'chkPossuiCarro
        '
        Me.chkPossuiCarro.BackColor = System.Drawing.SystemColors.Control
        Me.chkPossuiCarro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPossuiCarro.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPossuiCarro.Location = New System.Drawing.Point(8, 10)
        Me.chkPossuiCarro.Name = "chkPossuiCarro"
        Me.chkPossuiCarro.Size = New System.Drawing.Size(161, 17)
        Me.chkPossuiCarro.TabIndex = 195
        Me.chkPossuiCarro.Text = "Possui Carro"
        Me.chkPossuiCarro.UseVisualStyleBackColor = False
        '
        'SSTab1_TabPage1
        '
        Me.SSTab1_TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage1.Location = New System.Drawing.Point(4, 44)
        Me.SSTab1_TabPage1.Name = "SSTab1_TabPage1"
        Me.SSTab1_TabPage1.Size = New System.Drawing.Size(638, 459)
        Me.SSTab1_TabPage1.TabIndex = 1
        Me.SSTab1_TabPage1.Text = "<Reserva>"
        '
        'SSTab1_TabPage2
        '
        Me.SSTab1_TabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage2.Controls.Add(Me.txObservacaoVaga)
        Me.SSTab1_TabPage2.Controls.Add(Me.txCodAlojamento)
        Me.SSTab1_TabPage2.Controls.Add(Me.cmdPlist_007)
        Me.SSTab1_TabPage2.Controls.Add(Me.chkAlojar)
        Me.SSTab1_TabPage2.Controls.Add(Me.cmdHistSitProc)
        Me.SSTab1_TabPage2.Controls.Add(Me.cmdHistProcSelet)
        Me.SSTab1_TabPage2.Controls.Add(Me.Frame5)
        Me.SSTab1_TabPage2.Controls.Add(Me.cmdSalvaInicProcAtual)
        Me.SSTab1_TabPage2.Controls.Add(Me.chkRequisVaga)
        Me.SSTab1_TabPage2.Controls.Add(Me.chkDireitoBaixada)
        Me.SSTab1_TabPage2.Controls.Add(Me.cmdPlist_005)
        Me.SSTab1_TabPage2.Controls.Add(Me.txCodHorario)
        Me.SSTab1_TabPage2.Controls.Add(Me.txSalario)
        Me.SSTab1_TabPage2.Controls.Add(Me.cmdPlist_004)
        Me.SSTab1_TabPage2.Controls.Add(Me.txTipoSalario)
        Me.SSTab1_TabPage2.Controls.Add(Me.cmdPlist_003)
        Me.SSTab1_TabPage2.Controls.Add(Me.txCdProcesso)
        Me.SSTab1_TabPage2.Controls.Add(Me.txeDataRecrutamento)
        Me.SSTab1_TabPage2.Controls.Add(Me.CRDater1_001)
        Me.SSTab1_TabPage2.Controls.Add(Me.Label25)
        Me.SSTab1_TabPage2.Controls.Add(Me.Label14)
        Me.SSTab1_TabPage2.Controls.Add(Me.lblNomeAlojamento)
        Me.SSTab1_TabPage2.Controls.Add(Me.lblNroQtdeDispCPreAdm)
        Me.SSTab1_TabPage2.Controls.Add(Me.lblNroQtdeVagasAdm)
        Me.SSTab1_TabPage2.Controls.Add(Me.lblNroVagasDisp)
        Me.SSTab1_TabPage2.Controls.Add(Me.lblNroCandProcesso)
        Me.SSTab1_TabPage2.Controls.Add(Me.lblNroQtdeCandPreAdm)
        Me.SSTab1_TabPage2.Controls.Add(Me.lblNroQtdeVagas)
        Me.SSTab1_TabPage2.Controls.Add(Me.lblFilial)
        Me.SSTab1_TabPage2.Controls.Add(Me.lblQtdeDispCPreAdm)
        Me.SSTab1_TabPage2.Controls.Add(Me.lblQtdeCandPreAdm)
        Me.SSTab1_TabPage2.Controls.Add(Me.lblCandProcesso)
        Me.SSTab1_TabPage2.Controls.Add(Me.lblVagasDisp)
        Me.SSTab1_TabPage2.Controls.Add(Me.lblQtdeVagasAdm)
        Me.SSTab1_TabPage2.Controls.Add(Me.lblQtdeVagas)
        Me.SSTab1_TabPage2.Controls.Add(Me.lblRequisitante)
        Me.SSTab1_TabPage2.Controls.Add(Me.lblCargoVaga)
        Me.SSTab1_TabPage2.Controls.Add(Me.lblLotacao)
        Me.SSTab1_TabPage2.Controls.Add(Me.Label10)
        Me.SSTab1_TabPage2.Controls.Add(Me.lblNomeHorario)
        Me.SSTab1_TabPage2.Controls.Add(Me.Label20)
        Me.SSTab1_TabPage2.Controls.Add(Me.Label19)
        Me.SSTab1_TabPage2.Controls.Add(Me.lblTipoSalario)
        Me.SSTab1_TabPage2.Controls.Add(Me.Label27)
        Me.SSTab1_TabPage2.Controls.Add(Me.lblVaga)
        Me.SSTab1_TabPage2.Controls.Add(Me.lblProcesso)
        Me.SSTab1_TabPage2.Controls.Add(Me.Label4)
        Me.SSTab1_TabPage2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage2.Location = New System.Drawing.Point(4, 44)
        Me.SSTab1_TabPage2.Name = "SSTab1_TabPage2"
        Me.SSTab1_TabPage2.Size = New System.Drawing.Size(638, 459)
        Me.SSTab1_TabPage2.TabIndex = 2
        Me.SSTab1_TabPage2.Text = "Vaga"
        '
        'txObservacaoVaga
        '
        Me.txObservacaoVaga.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txObservacaoVaga.Location = New System.Drawing.Point(12, 312)
        Me.txObservacaoVaga.MaxLength = 2500
        Me.txObservacaoVaga.Multiline = True
        Me.txObservacaoVaga.Name = "txObservacaoVaga"
        Me.txObservacaoVaga.Size = New System.Drawing.Size(413, 137)
        Me.txObservacaoVaga.TabIndex = 39
        '
        'txCodAlojamento
        '
        Me.txCodAlojamento.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txCodAlojamento.Enabled = False
        Me.txCodAlojamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCodAlojamento.Location = New System.Drawing.Point(108, 264)
        Me.txCodAlojamento.Name = "txCodAlojamento"
        Me.txCodAlojamento.Size = New System.Drawing.Size(121, 20)
        Me.txCodAlojamento.TabIndex = 71
        '
        'cmdPlist_007
        '
        Me.cmdPlist_007.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_007.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_007.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_007.Location = New System.Drawing.Point(208, 264)
        Me.cmdPlist_007.Name = "cmdPlist_007"
        Me.cmdPlist_007.Size = New System.Drawing.Size(19, 19)
        Me.cmdPlist_007.TabIndex = 38
        Me.cmdPlist_007.Text = "..."
        Me.cmdPlist_007.UseVisualStyleBackColor = False
        '
        'chkAlojar
        '
        Me.chkAlojar.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlojar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAlojar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkAlojar.Location = New System.Drawing.Point(12, 248)
        Me.chkAlojar.Name = "chkAlojar"
        Me.chkAlojar.Size = New System.Drawing.Size(91, 17)
        Me.chkAlojar.TabIndex = 37
        Me.chkAlojar.Text = "Será Alojado"
        Me.chkAlojar.UseVisualStyleBackColor = False
        '
        'cmdHistSitProc
        '
        Me.cmdHistSitProc.BackColor = System.Drawing.SystemColors.Control
        Me.cmdHistSitProc.Enabled = False
        Me.cmdHistSitProc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdHistSitProc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdHistSitProc.HelpContextID = 201300
        Me.cmdHistSitProc.Location = New System.Drawing.Point(432, 368)
        Me.cmdHistSitProc.Name = "cmdHistSitProc"
        Me.cmdHistSitProc.Size = New System.Drawing.Size(199, 22)
        Me.cmdHistSitProc.TabIndex = 54
        Me.cmdHistSitProc.Text = "Histórico de Situações do Processo"
        Me.cmdHistSitProc.UseVisualStyleBackColor = False
        '
        'cmdHistProcSelet
        '
        Me.cmdHistProcSelet.BackColor = System.Drawing.SystemColors.Control
        Me.cmdHistProcSelet.Enabled = False
        Me.cmdHistProcSelet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdHistProcSelet.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdHistProcSelet.HelpContextID = 201300
        Me.cmdHistProcSelet.Location = New System.Drawing.Point(432, 392)
        Me.cmdHistProcSelet.Name = "cmdHistProcSelet"
        Me.cmdHistProcSelet.Size = New System.Drawing.Size(199, 22)
        Me.cmdHistProcSelet.TabIndex = 53
        Me.cmdHistProcSelet.Text = "Histórico de Processos Seletivos"
        Me.cmdHistProcSelet.UseVisualStyleBackColor = False
        '
        'Frame5
        '
        Me.Frame5.BackColor = System.Drawing.SystemColors.Control
        Me.Frame5.Controls.Add(Me.cbSituacao)
        Me.Frame5.Controls.Add(Me.txeDataAltSit)
        Me.Frame5.Controls.Add(Me.CRDater1_002)
        Me.Frame5.Controls.Add(Me.Label13)
        Me.Frame5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame5.Location = New System.Drawing.Point(432, 296)
        Me.Frame5.Name = "Frame5"
        Me.Frame5.Size = New System.Drawing.Size(199, 65)
        Me.Frame5.TabIndex = 51
        Me.Frame5.TabStop = False
        Me.Frame5.Text = "Situação"
        '
        'cbSituacao
        '
        Me.cbSituacao.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSituacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSituacao.Location = New System.Drawing.Point(8, 16)
        Me.cbSituacao.Name = "cbSituacao"
        Me.cbSituacao.Size = New System.Drawing.Size(177, 21)
        Me.cbSituacao.Style = VBLibrary.VBRUN.ComboBoxConstants.vbComboDropdownList
        Me.cbSituacao.TabIndex = 128
        '
        'txeDataAltSit
        '
        Me.txeDataAltSit.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.txeDataAltSit.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeDataAltSit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeDataAltSit.HidePromptOnLeave = True
        Me.txeDataAltSit.Location = New System.Drawing.Point(84, 40)
        Me.txeDataAltSit.Mask = "##/##/####"
        Me.txeDataAltSit.Name = "txeDataAltSit"
        Me.txeDataAltSit.ResetOnPrompt = False
        Me.txeDataAltSit.ResetOnSpace = False
        Me.txeDataAltSit.Size = New System.Drawing.Size(81, 20)
        Me.txeDataAltSit.TabIndex = 52
        Me.txeDataAltSit.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'CRDater1_002
        '
        Me.CRDater1_002.BackColor = System.Drawing.SystemColors.Control
        Me.CRDater1_002.BackgroundImage = CType(resources.GetObject("CRDater1_002.BackgroundImage"), System.Drawing.Image)
        Me.CRDater1_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRDater1_002.Location = New System.Drawing.Point(170, 42)
        Me.CRDater1_002.Name = "CRDater1_002"
        Me.CRDater1_002.Size = New System.Drawing.Size(19, 19)
        Me.CRDater1_002.TabIndex = 122
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.BackStyle = VBLibrary.VB6BackStyleConstants.vbBackstyleTransparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(3, 43)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(78, 13)
        Me.Label13.TabIndex = 129
        Me.Label13.Text = "Data Alteração"
        '
        'cmdSalvaInicProcAtual
        '
        Me.cmdSalvaInicProcAtual.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSalvaInicProcAtual.Enabled = False
        Me.cmdSalvaInicProcAtual.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSalvaInicProcAtual.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSalvaInicProcAtual.HelpContextID = 201300
        Me.cmdSalvaInicProcAtual.Location = New System.Drawing.Point(432, 428)
        Me.cmdSalvaInicProcAtual.Name = "cmdSalvaInicProcAtual"
        Me.cmdSalvaInicProcAtual.Size = New System.Drawing.Size(199, 22)
        Me.cmdSalvaInicProcAtual.TabIndex = 50
        Me.cmdSalvaInicProcAtual.Text = "Salva e Inicializa Processo Atual"
        Me.cmdSalvaInicProcAtual.UseVisualStyleBackColor = False
        '
        'chkRequisVaga
        '
        Me.chkRequisVaga.BackColor = System.Drawing.SystemColors.Control
        Me.chkRequisVaga.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRequisVaga.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkRequisVaga.Location = New System.Drawing.Point(300, 228)
        Me.chkRequisVaga.Name = "chkRequisVaga"
        Me.chkRequisVaga.Size = New System.Drawing.Size(152, 17)
        Me.chkRequisVaga.TabIndex = 36
        Me.chkRequisVaga.Text = "Pode Requisitar Vaga"
        Me.chkRequisVaga.UseVisualStyleBackColor = False
        '
        'chkDireitoBaixada
        '
        Me.chkDireitoBaixada.BackColor = System.Drawing.SystemColors.Control
        Me.chkDireitoBaixada.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDireitoBaixada.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDireitoBaixada.Location = New System.Drawing.Point(12, 228)
        Me.chkDireitoBaixada.Name = "chkDireitoBaixada"
        Me.chkDireitoBaixada.Size = New System.Drawing.Size(151, 17)
        Me.chkDireitoBaixada.TabIndex = 35
        Me.chkDireitoBaixada.Text = "Direito à Baixada"
        Me.chkDireitoBaixada.UseVisualStyleBackColor = False
        '
        'cmdPlist_005
        '
        Me.cmdPlist_005.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_005.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_005.Location = New System.Drawing.Point(420, 175)
        Me.cmdPlist_005.Name = "cmdPlist_005"
        Me.cmdPlist_005.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_005.TabIndex = 32
        Me.cmdPlist_005.Text = "..."
        Me.cmdPlist_005.UseVisualStyleBackColor = False
        '
        'txCodHorario
        '
        Me.txCodHorario.Enabled = False
        Me.txCodHorario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCodHorario.Location = New System.Drawing.Point(360, 176)
        Me.txCodHorario.Name = "txCodHorario"
        Me.txCodHorario.Size = New System.Drawing.Size(57, 20)
        Me.txCodHorario.TabIndex = 47
        '
        'txSalario
        '
        Me.txSalario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txSalario.Location = New System.Drawing.Point(76, 200)
        Me.txSalario.Name = "txSalario"
        Me.txSalario.Size = New System.Drawing.Size(101, 20)
        Me.txSalario.TabIndex = 33
        Me.txSalario.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmdPlist_004
        '
        Me.cmdPlist_004.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_004.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_004.Location = New System.Drawing.Point(120, 175)
        Me.cmdPlist_004.Name = "cmdPlist_004"
        Me.cmdPlist_004.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_004.TabIndex = 31
        Me.cmdPlist_004.Text = "..."
        Me.cmdPlist_004.UseVisualStyleBackColor = False
        '
        'txTipoSalario
        '
        Me.txTipoSalario.Enabled = False
        Me.txTipoSalario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txTipoSalario.Location = New System.Drawing.Point(76, 176)
        Me.txTipoSalario.Name = "txTipoSalario"
        Me.txTipoSalario.Size = New System.Drawing.Size(41, 20)
        Me.txTipoSalario.TabIndex = 43
        '
        'cmdPlist_003
        '
        Me.cmdPlist_003.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_003.DisabledPicture = CType(resources.GetObject("cmdPlist_003.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_003.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_003.Location = New System.Drawing.Point(196, 11)
        Me.cmdPlist_003.Name = "cmdPlist_003"
        Me.cmdPlist_003.Picture = CType(resources.GetObject("cmdPlist_003.Picture"), System.Drawing.Image)
        Me.cmdPlist_003.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_003.TabIndex = 30
        Me.cmdPlist_003.Text = "..."
        Me.cmdPlist_003.UseVisualStyleBackColor = False
        '
        'txCdProcesso
        '
        Me.txCdProcesso.Enabled = False
        Me.txCdProcesso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCdProcesso.Location = New System.Drawing.Point(108, 12)
        Me.txCdProcesso.Name = "txCdProcesso"
        Me.txCdProcesso.Size = New System.Drawing.Size(85, 20)
        Me.txCdProcesso.TabIndex = 29
        '
        'txeDataRecrutamento
        '
        Me.txeDataRecrutamento.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.txeDataRecrutamento.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeDataRecrutamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeDataRecrutamento.HidePromptOnLeave = True
        Me.txeDataRecrutamento.Location = New System.Drawing.Point(420, 200)
        Me.txeDataRecrutamento.Mask = "##/##/####"
        Me.txeDataRecrutamento.Name = "txeDataRecrutamento"
        Me.txeDataRecrutamento.ResetOnPrompt = False
        Me.txeDataRecrutamento.ResetOnSpace = False
        Me.txeDataRecrutamento.Size = New System.Drawing.Size(81, 20)
        Me.txeDataRecrutamento.TabIndex = 34
        Me.txeDataRecrutamento.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'CRDater1_001
        '
        Me.CRDater1_001.BackColor = System.Drawing.SystemColors.Control
        Me.CRDater1_001.BackgroundImage = CType(resources.GetObject("CRDater1_001.BackgroundImage"), System.Drawing.Image)
        Me.CRDater1_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRDater1_001.Location = New System.Drawing.Point(506, 202)
        Me.CRDater1_001.Name = "CRDater1_001"
        Me.CRDater1_001.Size = New System.Drawing.Size(19, 19)
        Me.CRDater1_001.TabIndex = 121
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.SystemColors.Control
        Me.Label25.BackStyle = VBLibrary.VB6BackStyleConstants.vbBackstyleTransparent
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(10, 295)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(65, 13)
        Me.Label25.TabIndex = 94
        Me.Label25.Text = "Observação"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.BackStyle = VBLibrary.VB6BackStyleConstants.vbBackstyleTransparent
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(106, 248)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(59, 13)
        Me.Label14.TabIndex = 73
        Me.Label14.Text = "Alojamento"
        '
        'lblNomeAlojamento
        '
        Me.lblNomeAlojamento.BackColor = System.Drawing.SystemColors.Control
        Me.lblNomeAlojamento.BackStyle = VBLibrary.VB6BackStyleConstants.vbBackstyleTransparent
        Me.lblNomeAlojamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeAlojamento.ForeColor = System.Drawing.Color.Blue
        Me.lblNomeAlojamento.Location = New System.Drawing.Point(236, 267)
        Me.lblNomeAlojamento.Name = "lblNomeAlojamento"
        Me.lblNomeAlojamento.Size = New System.Drawing.Size(360, 14)
        Me.lblNomeAlojamento.TabIndex = 72
        Me.lblNomeAlojamento.Text = "lblNomeAlojamento"
        '
        'lblNroQtdeDispCPreAdm
        '
        Me.lblNroQtdeDispCPreAdm.BackColor = System.Drawing.SystemColors.Control
        Me.lblNroQtdeDispCPreAdm.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
        Me.lblNroQtdeDispCPreAdm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNroQtdeDispCPreAdm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNroQtdeDispCPreAdm.Location = New System.Drawing.Point(240, 144)
        Me.lblNroQtdeDispCPreAdm.Name = "lblNroQtdeDispCPreAdm"
        Me.lblNroQtdeDispCPreAdm.Size = New System.Drawing.Size(73, 17)
        Me.lblNroQtdeDispCPreAdm.TabIndex = 70
        Me.lblNroQtdeDispCPreAdm.Text = "lblNroQtdeDispCPreAdm"
        Me.lblNroQtdeDispCPreAdm.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblNroQtdeVagasAdm
        '
        Me.lblNroQtdeVagasAdm.BackColor = System.Drawing.SystemColors.Control
        Me.lblNroQtdeVagasAdm.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
        Me.lblNroQtdeVagasAdm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNroQtdeVagasAdm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNroQtdeVagasAdm.Location = New System.Drawing.Point(240, 104)
        Me.lblNroQtdeVagasAdm.Name = "lblNroQtdeVagasAdm"
        Me.lblNroQtdeVagasAdm.Size = New System.Drawing.Size(73, 17)
        Me.lblNroQtdeVagasAdm.TabIndex = 69
        Me.lblNroQtdeVagasAdm.Text = "lblNroQtdeVagasAdm"
        Me.lblNroQtdeVagasAdm.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblNroVagasDisp
        '
        Me.lblNroVagasDisp.BackColor = System.Drawing.SystemColors.Control
        Me.lblNroVagasDisp.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
        Me.lblNroVagasDisp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNroVagasDisp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNroVagasDisp.Location = New System.Drawing.Point(548, 104)
        Me.lblNroVagasDisp.Name = "lblNroVagasDisp"
        Me.lblNroVagasDisp.Size = New System.Drawing.Size(81, 17)
        Me.lblNroVagasDisp.TabIndex = 68
        Me.lblNroVagasDisp.Text = "lblNroVagasDisp"
        Me.lblNroVagasDisp.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblNroCandProcesso
        '
        Me.lblNroCandProcesso.BackColor = System.Drawing.SystemColors.Control
        Me.lblNroCandProcesso.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
        Me.lblNroCandProcesso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNroCandProcesso.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNroCandProcesso.Location = New System.Drawing.Point(240, 124)
        Me.lblNroCandProcesso.Name = "lblNroCandProcesso"
        Me.lblNroCandProcesso.Size = New System.Drawing.Size(73, 17)
        Me.lblNroCandProcesso.TabIndex = 67
        Me.lblNroCandProcesso.Text = "lblNroCandProcesso"
        Me.lblNroCandProcesso.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblNroQtdeCandPreAdm
        '
        Me.lblNroQtdeCandPreAdm.BackColor = System.Drawing.SystemColors.Control
        Me.lblNroQtdeCandPreAdm.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
        Me.lblNroQtdeCandPreAdm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNroQtdeCandPreAdm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNroQtdeCandPreAdm.Location = New System.Drawing.Point(548, 124)
        Me.lblNroQtdeCandPreAdm.Name = "lblNroQtdeCandPreAdm"
        Me.lblNroQtdeCandPreAdm.Size = New System.Drawing.Size(81, 17)
        Me.lblNroQtdeCandPreAdm.TabIndex = 66
        Me.lblNroQtdeCandPreAdm.Text = "lblNroQtdeCandPreAdm"
        Me.lblNroQtdeCandPreAdm.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblNroQtdeVagas
        '
        Me.lblNroQtdeVagas.BackColor = System.Drawing.SystemColors.Control
        Me.lblNroQtdeVagas.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
        Me.lblNroQtdeVagas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNroQtdeVagas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNroQtdeVagas.Location = New System.Drawing.Point(548, 84)
        Me.lblNroQtdeVagas.Name = "lblNroQtdeVagas"
        Me.lblNroQtdeVagas.Size = New System.Drawing.Size(81, 17)
        Me.lblNroQtdeVagas.TabIndex = 65
        Me.lblNroQtdeVagas.Text = "lblNroQtdeVagas"
        Me.lblNroQtdeVagas.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblFilial
        '
        Me.lblFilial.BackColor = System.Drawing.SystemColors.Control
        Me.lblFilial.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
        Me.lblFilial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFilial.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFilial.Location = New System.Drawing.Point(12, 64)
        Me.lblFilial.Name = "lblFilial"
        Me.lblFilial.Size = New System.Drawing.Size(301, 17)
        Me.lblFilial.TabIndex = 64
        Me.lblFilial.Text = "lblFilial"
        '
        'lblQtdeDispCPreAdm
        '
        Me.lblQtdeDispCPreAdm.BackColor = System.Drawing.SystemColors.Control
        Me.lblQtdeDispCPreAdm.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
        Me.lblQtdeDispCPreAdm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQtdeDispCPreAdm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblQtdeDispCPreAdm.Location = New System.Drawing.Point(12, 144)
        Me.lblQtdeDispCPreAdm.Name = "lblQtdeDispCPreAdm"
        Me.lblQtdeDispCPreAdm.Size = New System.Drawing.Size(225, 17)
        Me.lblQtdeDispCPreAdm.TabIndex = 63
        Me.lblQtdeDispCPreAdm.Text = "Qtde Vagas Disponíveis Sem Pré-Admitidos"
        '
        'lblQtdeCandPreAdm
        '
        Me.lblQtdeCandPreAdm.BackColor = System.Drawing.SystemColors.Control
        Me.lblQtdeCandPreAdm.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
        Me.lblQtdeCandPreAdm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQtdeCandPreAdm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblQtdeCandPreAdm.Location = New System.Drawing.Point(320, 124)
        Me.lblQtdeCandPreAdm.Name = "lblQtdeCandPreAdm"
        Me.lblQtdeCandPreAdm.Size = New System.Drawing.Size(225, 17)
        Me.lblQtdeCandPreAdm.TabIndex = 62
        Me.lblQtdeCandPreAdm.Text = "Qtde. Candidatos Pré-Admitidos"
        '
        'lblCandProcesso
        '
        Me.lblCandProcesso.BackColor = System.Drawing.SystemColors.Control
        Me.lblCandProcesso.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
        Me.lblCandProcesso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCandProcesso.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCandProcesso.Location = New System.Drawing.Point(12, 124)
        Me.lblCandProcesso.Name = "lblCandProcesso"
        Me.lblCandProcesso.Size = New System.Drawing.Size(225, 17)
        Me.lblCandProcesso.TabIndex = 61
        Me.lblCandProcesso.Text = "Qtde. Candidatos no Processo"
        '
        'lblVagasDisp
        '
        Me.lblVagasDisp.BackColor = System.Drawing.SystemColors.Control
        Me.lblVagasDisp.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
        Me.lblVagasDisp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVagasDisp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVagasDisp.Location = New System.Drawing.Point(320, 104)
        Me.lblVagasDisp.Name = "lblVagasDisp"
        Me.lblVagasDisp.Size = New System.Drawing.Size(225, 17)
        Me.lblVagasDisp.TabIndex = 60
        Me.lblVagasDisp.Text = "Qtde. Vagas Disponíveis"
        '
        'lblQtdeVagasAdm
        '
        Me.lblQtdeVagasAdm.BackColor = System.Drawing.SystemColors.Control
        Me.lblQtdeVagasAdm.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
        Me.lblQtdeVagasAdm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQtdeVagasAdm.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblQtdeVagasAdm.Location = New System.Drawing.Point(12, 104)
        Me.lblQtdeVagasAdm.Name = "lblQtdeVagasAdm"
        Me.lblQtdeVagasAdm.Size = New System.Drawing.Size(225, 17)
        Me.lblQtdeVagasAdm.TabIndex = 59
        Me.lblQtdeVagasAdm.Text = "Qtde. Vagas Admitidas"
        '
        'lblQtdeVagas
        '
        Me.lblQtdeVagas.BackColor = System.Drawing.SystemColors.Control
        Me.lblQtdeVagas.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
        Me.lblQtdeVagas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQtdeVagas.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblQtdeVagas.Location = New System.Drawing.Point(320, 84)
        Me.lblQtdeVagas.Name = "lblQtdeVagas"
        Me.lblQtdeVagas.Size = New System.Drawing.Size(225, 17)
        Me.lblQtdeVagas.TabIndex = 58
        Me.lblQtdeVagas.Text = "Qtde. Total de Vagas"
        '
        'lblRequisitante
        '
        Me.lblRequisitante.BackColor = System.Drawing.SystemColors.Control
        Me.lblRequisitante.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
        Me.lblRequisitante.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRequisitante.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRequisitante.Location = New System.Drawing.Point(12, 84)
        Me.lblRequisitante.Name = "lblRequisitante"
        Me.lblRequisitante.Size = New System.Drawing.Size(301, 17)
        Me.lblRequisitante.TabIndex = 57
        Me.lblRequisitante.Text = "lblRequisitante"
        '
        'lblCargoVaga
        '
        Me.lblCargoVaga.BackColor = System.Drawing.SystemColors.Control
        Me.lblCargoVaga.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
        Me.lblCargoVaga.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCargoVaga.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCargoVaga.Location = New System.Drawing.Point(320, 44)
        Me.lblCargoVaga.Name = "lblCargoVaga"
        Me.lblCargoVaga.Size = New System.Drawing.Size(308, 17)
        Me.lblCargoVaga.TabIndex = 56
        Me.lblCargoVaga.Text = "lblCargo"
        '
        'lblLotacao
        '
        Me.lblLotacao.BackColor = System.Drawing.SystemColors.Control
        Me.lblLotacao.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
        Me.lblLotacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLotacao.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLotacao.Location = New System.Drawing.Point(320, 64)
        Me.lblLotacao.Name = "lblLotacao"
        Me.lblLotacao.Size = New System.Drawing.Size(308, 17)
        Me.lblLotacao.TabIndex = 55
        Me.lblLotacao.Text = "lblLotacao"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.BackStyle = VBLibrary.VB6BackStyleConstants.vbBackstyleTransparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(317, 203)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(100, 13)
        Me.Label10.TabIndex = 49
        Me.Label10.Text = "Data Recrutamento"
        '
        'lblNomeHorario
        '
        Me.lblNomeHorario.BackColor = System.Drawing.SystemColors.Control
    End Sub

End Class
