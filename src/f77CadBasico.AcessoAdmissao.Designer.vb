Partial Class f77CadBasico
    Inherits VBLibrary.VB6Form

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f77CadBasico))
        Me.txeCampo_016.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeCampo_016.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeCampo_016.HidePromptOnLeave = True
        Me.txeCampo_016.Location = New System.Drawing.Point(92, 60)
        Me.txeCampo_016.Mask = "##/##/####"
        Me.txeCampo_016.Name = "txeCampo_016"
        Me.txeCampo_016.ResetOnPrompt = False
        Me.txeCampo_016.ResetOnSpace = False
        Me.txeCampo_016.Size = New System.Drawing.Size(77, 20)
        Me.txeCampo_016.TabIndex = 145
        Me.txeCampo_016.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.BackColor = System.Drawing.SystemColors.Control
        Me.Label71.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label71.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label71.Location = New System.Drawing.Point(19, 63)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(70, 13)
        Me.Label71.TabIndex = 434
        Me.Label71.Text = "Vencto. Visto"
        '
        'txCampo_049
        '
        Me.txCampo_049.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_049.Location = New System.Drawing.Point(488, 71)
        Me.txCampo_049.MaxLength = 20
        Me.txCampo_049.Name = "txCampo_049"
        Me.txCampo_049.Size = New System.Drawing.Size(217, 20)
        Me.txCampo_049.TabIndex = 127
        '
        'SSTab1_TabPage8
        '
        Me.SSTab1_TabPage8.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage8.Controls.Add(Me.chkAdminDash)
        Me.SSTab1_TabPage8.Controls.Add(Me.chkAdminTrabConosco)
        Me.SSTab1_TabPage8.Controls.Add(Me.chkAprovaVaga1)
        Me.SSTab1_TabPage8.Controls.Add(Me.chkAprovaAQ)
        Me.SSTab1_TabPage8.Controls.Add(Me.Frame8)
        Me.SSTab1_TabPage8.Controls.Add(Me.chkOrdenador)
        Me.SSTab1_TabPage8.Controls.Add(Me.chkSolicitaRescisao)
        Me.SSTab1_TabPage8.Controls.Add(Me.chkAdminPortal)
        Me.SSTab1_TabPage8.Controls.Add(Me.chkAcessaPortal)
        Me.SSTab1_TabPage8.Controls.Add(Me.chkAcessaPontoWeb)
        Me.SSTab1_TabPage8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage8.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage8.Name = "SSTab1_TabPage8"
        Me.SSTab1_TabPage8.Size = New System.Drawing.Size(718, 303)
        Me.SSTab1_TabPage8.TabIndex = 8
        Me.SSTab1_TabPage8.Text = "Acesso"
        '
        'chkAdminDash
        '
        Me.chkAdminDash.BackColor = System.Drawing.SystemColors.Control
        Me.chkAdminDash.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAdminDash.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkAdminDash.Location = New System.Drawing.Point(388, 239)
        Me.chkAdminDash.Name = "chkAdminDash"
        Me.chkAdminDash.Size = New System.Drawing.Size(327, 17)
        Me.chkAdminDash.TabIndex = 266
        Me.chkAdminDash.Text = "Administrador dos Dashboards (Visualiza toda empresa)"
        Me.chkAdminDash.UseVisualStyleBackColor = False
        Me.chkAdminDash.Visible = False
        '
        'chkAdminTrabConosco
        '
        Me.chkAdminTrabConosco.BackColor = System.Drawing.SystemColors.Control
        Me.chkAdminTrabConosco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAdminTrabConosco.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkAdminTrabConosco.Location = New System.Drawing.Point(8, 221)
        Me.chkAdminTrabConosco.Name = "chkAdminTrabConosco"
        Me.chkAdminTrabConosco.Size = New System.Drawing.Size(348, 16)
        Me.chkAdminTrabConosco.TabIndex = 265
        Me.chkAdminTrabConosco.Text = "O Colaborador é Administrador do Trabalhe Conosco"
        Me.chkAdminTrabConosco.UseVisualStyleBackColor = False
        '
        'chkAprovaVaga1
        '
        Me.chkAprovaVaga1.BackColor = System.Drawing.SystemColors.Control
        Me.chkAprovaVaga1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAprovaVaga1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkAprovaVaga1.Location = New System.Drawing.Point(388, 221)
        Me.chkAprovaVaga1.Name = "chkAprovaVaga1"
        Me.chkAprovaVaga1.Size = New System.Drawing.Size(327, 17)
        Me.chkAprovaVaga1.TabIndex = 264
        Me.chkAprovaVaga1.Text = "Pode aprovar Vagas no Quadro de Lotação de pessoal"
        Me.chkAprovaVaga1.UseVisualStyleBackColor = False
        '
        'chkAprovaAQ
        '
        Me.chkAprovaAQ.BackColor = System.Drawing.SystemColors.Control
        Me.chkAprovaAQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAprovaAQ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkAprovaAQ.Location = New System.Drawing.Point(388, 204)
        Me.chkAprovaAQ.Name = "chkAprovaAQ"
        Me.chkAprovaAQ.Size = New System.Drawing.Size(327, 17)
        Me.chkAprovaAQ.TabIndex = 263
        Me.chkAprovaAQ.Text = "Pode aprovar Requisições de Aumento de Quadro de pessoal"
        Me.chkAprovaAQ.UseVisualStyleBackColor = False
        '
        'Frame8
        '
        Me.Frame8.BackColor = System.Drawing.SystemColors.Control
        Me.Frame8.Controls.Add(Me.optLogin_000)
        Me.Frame8.Controls.Add(Me.frmid)
        Me.Frame8.Controls.Add(Me.frAcessoIndiv)
        Me.Frame8.Controls.Add(Me.cmdPlist_013)
        Me.Frame8.Controls.Add(Me.txLoginPadrao)
        Me.Frame8.Controls.Add(Me.optLogin_001)
        Me.Frame8.Controls.Add(Me.Label102)
        Me.Frame8.Controls.Add(Me.lblLogin)
        Me.Frame8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame8.Location = New System.Drawing.Point(8, 12)
        Me.Frame8.Name = "Frame8"
        Me.Frame8.Size = New System.Drawing.Size(697, 189)
        Me.Frame8.TabIndex = 262
        Me.Frame8.TabStop = False
        Me.Frame8.Text = "Modo de Acesso Individual"
        '
        'optLogin_000
        '
        Me.optLogin_000.BackColor = System.Drawing.SystemColors.Control
        Me.optLogin_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLogin_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optLogin_000.Location = New System.Drawing.Point(17, 15)
        Me.optLogin_000.Name = "optLogin_000"
        Me.optLogin_000.Size = New System.Drawing.Size(173, 18)
        Me.optLogin_000.TabIndex = 148
        Me.optLogin_000.TabStop = True
        Me.optLogin_000.Text = "Usa Identificação pessoal"
        Me.optLogin_000.UseVisualStyleBackColor = False
        '
        'frmid
        '
        Me.frmid.BackColor = System.Drawing.SystemColors.Control
        Me.frmid.Controls.Add(Me.txCampo_085)
        Me.frmid.Controls.Add(Me.txCampo_084)
        Me.frmid.Controls.Add(Me.Label141)
        Me.frmid.Controls.Add(Me.Label140)
        Me.frmid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frmid.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frmid.Location = New System.Drawing.Point(446, 32)
        Me.frmid.Name = "frmid"
        Me.frmid.Size = New System.Drawing.Size(237, 85)
        Me.frmid.TabIndex = 348
        Me.frmid.TabStop = False
        Me.frmid.Visible = False
        '
        'txCampo_085
        '
        Me.txCampo_085.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_085.Location = New System.Drawing.Point(52, 44)
        Me.txCampo_085.MaxLength = 50
        Me.txCampo_085.Name = "txCampo_085"
        Me.txCampo_085.Size = New System.Drawing.Size(179, 20)
        Me.txCampo_085.TabIndex = 66
        Me.txCampo_085.Visible = False
        '
        'txCampo_084
        '
        Me.txCampo_084.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_084.Location = New System.Drawing.Point(52, 16)
        Me.txCampo_084.MaxLength = 50
        Me.txCampo_084.Name = "txCampo_084"
        Me.txCampo_084.Size = New System.Drawing.Size(179, 20)
        Me.txCampo_084.TabIndex = 65
        Me.txCampo_084.Visible = False
        '
        'Label141
        '
        Me.Label141.AutoSize = True
        Me.Label141.BackColor = System.Drawing.SystemColors.Control
        Me.Label141.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label141.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label141.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label141.Location = New System.Drawing.Point(4, 47)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(42, 13)
        Me.Label141.TabIndex = 350
        Me.Label141.Text = "SAP ID"
        '
        'Label140
        '
        Me.Label140.AutoSize = True
        Me.Label140.BackColor = System.Drawing.SystemColors.Control
        Me.Label140.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label140.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label140.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label140.Location = New System.Drawing.Point(4, 19)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(33, 13)
        Me.Label140.TabIndex = 349
        Me.Label140.Text = "GPID"
        '
        'frAcessoIndiv
        '
        Me.frAcessoIndiv.BackColor = System.Drawing.SystemColors.Control
        Me.frAcessoIndiv.Controls.Add(Me.txPrazoValidadeSenha)
        Me.frAcessoIndiv.Controls.Add(Me.chkTrocaProxAcesso)
        Me.frAcessoIndiv.Controls.Add(Me.chkValidadeSenha)
        Me.frAcessoIndiv.Controls.Add(Me.txUsrID)
        Me.frAcessoIndiv.Controls.Add(Me.txUsrPwd)
        Me.frAcessoIndiv.Controls.Add(Me.Label109)
        Me.frAcessoIndiv.Controls.Add(Me.lblPrazo)
        Me.frAcessoIndiv.Controls.Add(Me.lblUserID)
        Me.frAcessoIndiv.Controls.Add(Me.lblUserPwd)
        Me.frAcessoIndiv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frAcessoIndiv.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frAcessoIndiv.Location = New System.Drawing.Point(6, 32)
        Me.frAcessoIndiv.Name = "frAcessoIndiv"
        Me.frAcessoIndiv.Size = New System.Drawing.Size(437, 85)
        Me.frAcessoIndiv.TabIndex = 282
        Me.frAcessoIndiv.TabStop = False
        '
        'txPrazoValidadeSenha
        '
        Me.txPrazoValidadeSenha.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txPrazoValidadeSenha.Location = New System.Drawing.Point(228, 44)
        Me.txPrazoValidadeSenha.MaxLength = 3
        Me.txPrazoValidadeSenha.Name = "txPrazoValidadeSenha"
        Me.txPrazoValidadeSenha.Size = New System.Drawing.Size(49, 20)
        Me.txPrazoValidadeSenha.TabIndex = 153
        '
        'chkTrocaProxAcesso
        '
        Me.chkTrocaProxAcesso.BackColor = System.Drawing.SystemColors.Control
        Me.chkTrocaProxAcesso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTrocaProxAcesso.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkTrocaProxAcesso.Location = New System.Drawing.Point(16, 60)
        Me.chkTrocaProxAcesso.Name = "chkTrocaProxAcesso"
        Me.chkTrocaProxAcesso.Size = New System.Drawing.Size(205, 17)
        Me.chkTrocaProxAcesso.TabIndex = 152
        Me.chkTrocaProxAcesso.Text = "Troca a senha no próximo acesso"
        Me.chkTrocaProxAcesso.UseVisualStyleBackColor = False
        '
        'chkValidadeSenha
        '
        Me.chkValidadeSenha.BackColor = System.Drawing.SystemColors.Control
        Me.chkValidadeSenha.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkValidadeSenha.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkValidadeSenha.Location = New System.Drawing.Point(16, 40)
        Me.chkValidadeSenha.Name = "chkValidadeSenha"
        Me.chkValidadeSenha.Size = New System.Drawing.Size(89, 17)
        Me.chkValidadeSenha.TabIndex = 151
        Me.chkValidadeSenha.Text = "Permanente"
        Me.chkValidadeSenha.UseVisualStyleBackColor = False
        '
        'txUsrID
        '
        Me.txUsrID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txUsrID.Location = New System.Drawing.Point(80, 16)
        Me.txUsrID.MaxLength = 40
        Me.txUsrID.Name = "txUsrID"
        Me.txUsrID.Size = New System.Drawing.Size(201, 20)
        Me.txUsrID.TabIndex = 149
        '
        'txUsrPwd
        '
        Me.txUsrPwd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txUsrPwd.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txUsrPwd.Location = New System.Drawing.Point(344, 16)
        Me.txUsrPwd.MaxLength = 10
        Me.txUsrPwd.Name = "txUsrPwd"
        Me.txUsrPwd.PasswordChar_ = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txUsrPwd.Size = New System.Drawing.Size(85, 20)
        Me.txUsrPwd.TabIndex = 150
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.BackColor = System.Drawing.SystemColors.Control
        Me.Label109.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label109.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Label109.Location = New System.Drawing.Point(284, 48)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(32, 13)
        Me.Label109.TabIndex = 286
        Me.Label109.Text = "(dias)"
        '
        'lblPrazo
        '
        Me.lblPrazo.AutoSize = True
        Me.lblPrazo.BackColor = System.Drawing.SystemColors.Control
        Me.lblPrazo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrazo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPrazo.Location = New System.Drawing.Point(132, 47)
        Me.lblPrazo.Name = "lblPrazo"
        Me.lblPrazo.Size = New System.Drawing.Size(93, 13)
        Me.lblPrazo.TabIndex = 285
        Me.lblPrazo.Text = "Prazo de Validade"
        '
        'lblUserID
        '
        Me.lblUserID.AutoSize = True
        Me.lblUserID.BackColor = System.Drawing.SystemColors.Control
        Me.lblUserID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserID.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUserID.Location = New System.Drawing.Point(8, 19)
        Me.lblUserID.Name = "lblUserID"
        Me.lblUserID.Size = New System.Drawing.Size(71, 13)
        Me.lblUserID.TabIndex = 284
        Me.lblUserID.Text = "Identificação "
        '
        'lblUserPwd
        '
        Me.lblUserPwd.AutoSize = True
        Me.lblUserPwd.BackColor = System.Drawing.SystemColors.Control
        Me.lblUserPwd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserPwd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUserPwd.Location = New System.Drawing.Point(304, 19)
        Me.lblUserPwd.Name = "lblUserPwd"
        Me.lblUserPwd.Size = New System.Drawing.Size(38, 13)
        Me.lblUserPwd.TabIndex = 283
        Me.lblUserPwd.Text = "Senha"
        '
        'cmdPlist_013
        '
        Me.cmdPlist_013.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_013.DisabledPicture = CType(resources.GetObject("cmdPlist_013.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_013.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_013.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_013.Location = New System.Drawing.Point(226, 143)
        Me.cmdPlist_013.Name = "cmdPlist_013"
        Me.cmdPlist_013.Picture = CType(resources.GetObject("cmdPlist_013.Picture"), System.Drawing.Image)
        Me.cmdPlist_013.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_013.TabIndex = 174
        Me.cmdPlist_013.Text = "..."
        Me.cmdPlist_013.UseVisualStyleBackColor = False
        '
        'txLoginPadrao
        '
        Me.txLoginPadrao.Enabled = False
        Me.txLoginPadrao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txLoginPadrao.Location = New System.Drawing.Point(90, 144)
        Me.txLoginPadrao.MaxLength = 15
        Me.txLoginPadrao.Name = "txLoginPadrao"
        Me.txLoginPadrao.Size = New System.Drawing.Size(133, 20)
        Me.txLoginPadrao.TabIndex = 155
        '
        'optLogin_001
        '
        Me.optLogin_001.BackColor = System.Drawing.SystemColors.Control
        Me.optLogin_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optLogin_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optLogin_001.Location = New System.Drawing.Point(17, 123)
        Me.optLogin_001.Name = "optLogin_001"
        Me.optLogin_001.Size = New System.Drawing.Size(221, 17)
        Me.optLogin_001.TabIndex = 67
        Me.optLogin_001.TabStop = True
        Me.optLogin_001.Text = "Usa Login Padrão de Operador"
        Me.optLogin_001.UseVisualStyleBackColor = False
        '
        'Label102
        '
        Me.Label102.BackColor = System.Drawing.SystemColors.Control
        Me.Label102.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.ForeColor = System.Drawing.Color.Blue
        Me.Label102.Location = New System.Drawing.Point(14, 166)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(347, 13)
        Me.Label102.TabIndex = 264
        Me.Label102.Text = "Se a pessoa for removida/demitida, o Login Padrão será desabilitado."
        '
        'lblLogin
        '
        Me.lblLogin.AutoSize = True
        Me.lblLogin.BackColor = System.Drawing.SystemColors.Control
        Me.lblLogin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLogin.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLogin.Location = New System.Drawing.Point(16, 147)
        Me.lblLogin.Name = "lblLogin"
        Me.lblLogin.Size = New System.Drawing.Size(70, 13)
        Me.lblLogin.TabIndex = 263
        Me.lblLogin.Text = "Login Padrão"
        '
        'chkOrdenador
        '
        Me.chkOrdenador.BackColor = System.Drawing.SystemColors.Control
        Me.chkOrdenador.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOrdenador.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkOrdenador.Location = New System.Drawing.Point(8, 236)
        Me.chkOrdenador.Name = "chkOrdenador"
        Me.chkOrdenador.Size = New System.Drawing.Size(371, 16)
        Me.chkOrdenador.TabIndex = 159
        Me.chkOrdenador.Text = "O Colaborador pode aprovar atos de outras pessoas (ordenador)"
        Me.chkOrdenador.UseVisualStyleBackColor = False
        '
        'chkSolicitaRescisao
        '
        Me.chkSolicitaRescisao.BackColor = System.Drawing.SystemColors.Control
        Me.chkSolicitaRescisao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSolicitaRescisao.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSolicitaRescisao.Location = New System.Drawing.Point(8, 254)
        Me.chkSolicitaRescisao.Name = "chkSolicitaRescisao"
        Me.chkSolicitaRescisao.Size = New System.Drawing.Size(379, 16)
        Me.chkSolicitaRescisao.TabIndex = 160
        Me.chkSolicitaRescisao.Text = "O Colaborador pode solicitar rescisões, mov. de pessoal e alt. salariais"
        Me.chkSolicitaRescisao.UseVisualStyleBackColor = False
        Me.chkSolicitaRescisao.Visible = False
        '
        'chkAdminPortal
        '
        Me.chkAdminPortal.BackColor = System.Drawing.SystemColors.Control
        Me.chkAdminPortal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAdminPortal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkAdminPortal.Location = New System.Drawing.Point(8, 204)
        Me.chkAdminPortal.Name = "chkAdminPortal"
        Me.chkAdminPortal.Size = New System.Drawing.Size(279, 16)
        Me.chkAdminPortal.TabIndex = 157
        Me.chkAdminPortal.Text = "O Colaborador é Administrador do Portal Web"
        Me.chkAdminPortal.UseVisualStyleBackColor = False
        '
        'chkAcessaPortal
        '
        Me.chkAcessaPortal.BackColor = System.Drawing.SystemColors.Control
        Me.chkAcessaPortal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAcessaPortal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkAcessaPortal.Location = New System.Drawing.Point(8, 288)
        Me.chkAcessaPortal.Name = "chkAcessaPortal"
        Me.chkAcessaPortal.Size = New System.Drawing.Size(272, 16)
        Me.chkAcessaPortal.TabIndex = 162
        Me.chkAcessaPortal.Text = "O Colaborador não possui acesso ao Portal"
        Me.chkAcessaPortal.UseVisualStyleBackColor = False
        Me.chkAcessaPortal.Visible = False
        '
        'chkAcessaPontoWeb
        '
        Me.chkAcessaPontoWeb.BackColor = System.Drawing.SystemColors.Control
        Me.chkAcessaPontoWeb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAcessaPontoWeb.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkAcessaPontoWeb.Location = New System.Drawing.Point(8, 272)
        Me.chkAcessaPontoWeb.Name = "chkAcessaPontoWeb"
        Me.chkAcessaPontoWeb.Size = New System.Drawing.Size(296, 16)
        Me.chkAcessaPontoWeb.TabIndex = 161
        Me.chkAcessaPontoWeb.Text = "O Colaborador não possui acesso ao Ponto Web"
        Me.chkAcessaPontoWeb.UseVisualStyleBackColor = False
        Me.chkAcessaPontoWeb.Visible = False
        '
        'CMDialog1_old
        '
        Me.CMDialog1_old.CancelError = True
        Me.CMDialog1_old.ColorDialog = Nothing
        Me.CMDialog1_old.FontDialog = Nothing
        Me.CMDialog1_old.FontSize = 8.0!
        Me.CMDialog1_old.Name = "CMDialog1"
        Me.CMDialog1_old.Name6 = "CMDialog1"
        Me.CMDialog1_old.OpenFileDialog = Nothing
        Me.CMDialog1_old.ParentForm = Me
        Me.CMDialog1_old.PrintDialog = Nothing
        Me.CMDialog1_old.SaveFileDialog = Nothing
        '
        'Line_001
        '
        Me.Line_001.BorderColor = System.Drawing.SystemColors.ActiveBorder
        Me.Line_001.Container = Me.SSTab1_TabPage4
        Me.Line_001.Name = "Line_001"
        Me.Line_001.Name6 = "Line_001"
        Me.Line_001.ParentForm = Me
        Me.Line_001.X1 = 120.0!
        Me.Line_001.X2 = 7800.0!
        Me.Line_001.Y1 = 1744.545!
        Me.Line_001.Y2 = 1744.545!
        '
        'Line_002
        '
        Me.Line_002.BorderColor = System.Drawing.SystemColors.ActiveBorder
        Me.Line_002.Container = Me.SSTab1_TabPage4
        Me.Line_002.Name = "Line_002"
        Me.Line_002.Name6 = "Line_002"
        Me.Line_002.ParentForm = Me
        Me.Line_002.X1 = 120.0!
        Me.Line_002.X2 = 7800.0!
        Me.Line_002.Y1 = 2584.545!
        Me.Line_002.Y2 = 2584.545!
        '
        'Line_000
        '
        Me.Line_000.BorderColor = System.Drawing.SystemColors.ActiveBorder
        Me.Line_000.Container = Me.SSTab1_TabPage4
        Me.Line_000.Name = "Line_000"
        Me.Line_000.Name6 = "Line_000"
        Me.Line_000.ParentForm = Me
        Me.Line_000.X1 = 120.0!
        Me.Line_000.X2 = 7800.0!
        Me.Line_000.Y1 = 904.5454!
        Me.Line_000.Y2 = 904.5454!
        '
        'Line_003
        '
        Me.Line_003.BorderColor = System.Drawing.SystemColors.ActiveBorder
        Me.Line_003.Container = Me.SSTab1_TabPage4
        Me.Line_003.Name = "Line_003"
        Me.Line_003.Name6 = "Line_003"
        Me.Line_003.ParentForm = Me
        Me.Line_003.X1 = 120.0!
        Me.Line_003.X2 = 7800.0!
        Me.Line_003.Y1 = 3424.545!
        Me.Line_003.Y2 = 3424.545!
        '
        'cmdExtensao
        '
        Me.cmdExtensao.BackColor = System.Drawing.SystemColors.Control
        Me.cmdExtensao.Enabled = False
        Me.cmdExtensao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExtensao.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExtensao.Location = New System.Drawing.Point(618, 533)
        Me.cmdExtensao.Name = "cmdExtensao"
        Me.cmdExtensao.Size = New System.Drawing.Size(113, 21)
        Me.cmdExtensao.TabIndex = 257
        Me.cmdExtensao.Text = "&Extensão"
        Me.cmdExtensao.UseVisualStyleBackColor = False
        '
        'frAprovacao
        '
        Me.frAprovacao.BackColor = System.Drawing.SystemColors.Control
        Me.frAprovacao.Controls.Add(Me.opAprovacao_001)
        Me.frAprovacao.Controls.Add(Me.opAprovacao_000)
        Me.frAprovacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frAprovacao.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frAprovacao.Location = New System.Drawing.Point(16, 529)
        Me.frAprovacao.Name = "frAprovacao"
        Me.frAprovacao.Size = New System.Drawing.Size(125, 53)
        Me.frAprovacao.TabIndex = 268
        Me.frAprovacao.TabStop = False
        Me.frAprovacao.Text = "Admissão"
        Me.frAprovacao.Visible = False
        '
        'opAprovacao_001
        '
        Me.opAprovacao_001.BackColor = System.Drawing.SystemColors.Control
        Me.opAprovacao_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opAprovacao_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opAprovacao_001.Location = New System.Drawing.Point(28, 32)
        Me.opAprovacao_001.Name = "opAprovacao_001"
        Me.opAprovacao_001.Size = New System.Drawing.Size(85, 17)
        Me.opAprovacao_001.TabIndex = 270
        Me.opAprovacao_001.TabStop = True
        Me.opAprovacao_001.Text = "Reprovada"
        Me.opAprovacao_001.UseVisualStyleBackColor = False
        '
        'opAprovacao_000
        '
        Me.opAprovacao_000.BackColor = System.Drawing.SystemColors.Control
        Me.opAprovacao_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opAprovacao_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opAprovacao_000.Location = New System.Drawing.Point(28, 16)
        Me.opAprovacao_000.Name = "opAprovacao_000"
        Me.opAprovacao_000.Size = New System.Drawing.Size(85, 17)
        Me.opAprovacao_000.TabIndex = 269
        Me.opAprovacao_000.TabStop = True
        Me.opAprovacao_000.Text = "Aprovada"
        Me.opAprovacao_000.UseVisualStyleBackColor = False
        '
        'chkAcColab_002
        '
        Me.chkAcColab_002.BackColor = System.Drawing.SystemColors.Control
        Me.chkAcColab_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAcColab_002.ForeColor = System.Drawing.Color.Black
        Me.chkAcColab_002.Location = New System.Drawing.Point(464, 109)
        Me.chkAcColab_002.Name = "chkAcColab_002"
        Me.chkAcColab_002.Size = New System.Drawing.Size(101, 17)
        Me.chkAcColab_002.TabIndex = 267
        Me.chkAcColab_002.TabStop = True
        Me.chkAcColab_002.Text = "Reprovações"
        Me.chkAcColab_002.UseVisualStyleBackColor = False
        '
        'chkAcColab_001
        '
        Me.chkAcColab_001.BackColor = System.Drawing.SystemColors.Control
        Me.chkAcColab_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAcColab_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkAcColab_001.Location = New System.Drawing.Point(252, 109)
        Me.chkAcColab_001.Name = "chkAcColab_001"
        Me.chkAcColab_001.Size = New System.Drawing.Size(93, 17)
        Me.chkAcColab_001.TabIndex = 266
        Me.chkAcColab_001.TabStop = True
        Me.chkAcColab_001.Text = "Aprovações"
        Me.chkAcColab_001.UseVisualStyleBackColor = False
        '
        'chkAcColab_000
        '
        Me.chkAcColab_000.BackColor = System.Drawing.SystemColors.Control
        Me.chkAcColab_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAcColab_000.ForeColor = System.Drawing.Color.Black
        Me.chkAcColab_000.Location = New System.Drawing.Point(40, 109)
        Me.chkAcColab_000.Name = "chkAcColab_000"
        Me.chkAcColab_000.Size = New System.Drawing.Size(113, 17)
        Me.chkAcColab_000.TabIndex = 265
        Me.chkAcColab_000.TabStop = True
        Me.chkAcColab_000.Text = "Colaboradores"
        Me.chkAcColab_000.UseVisualStyleBackColor = False
        '
        'CRMATR1
        '
        Me.CRMATR1.AutoRedraw = True
        Me.CRMATR1.BackColor = System.Drawing.SystemColors.Control
        Me.CRMATR1.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.CRMATR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRMATR1.Location = New System.Drawing.Point(4, 122)
        Me.CRMATR1.MaximumSize = New System.Drawing.Size(694, 98)
        Me.CRMATR1.MinimumSize = New System.Drawing.Size(414, 76)
        Me.CRMATR1.Name = "CRMATR1"
        Me.CRMATR1.ScaleMode = VBLibrary.VBRUN.ScaleModeConstants.vbPixels
        Me.CRMATR1.Size = New System.Drawing.Size(694, 76)
        Me.CRMATR1.TabIndex = 0
        '
        'cmdDadosFuncionais
        '
        Me.cmdDadosFuncionais.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDadosFuncionais.Enabled = False
        Me.cmdDadosFuncionais.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDadosFuncionais.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDadosFuncionais.Location = New System.Drawing.Point(505, 533)
        Me.cmdDadosFuncionais.Name = "cmdDadosFuncionais"
        Me.cmdDadosFuncionais.Size = New System.Drawing.Size(113, 21)
        Me.cmdDadosFuncionais.TabIndex = 256
        Me.cmdDadosFuncionais.Text = "Dados &Funcionais"
        Me.cmdDadosFuncionais.UseVisualStyleBackColor = False
        '
        'CRTBAR1
        '
        Me.CRTBAR1.Align = VBLibrary.VBRUN.AlignConstants.vbAlignTop
        Me.CRTBAR1.AutoRedraw = True
        Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
        Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
        Me.CRTBAR1.Name = "CRTBAR1"
        Me.CRTBAR1.Size = New System.Drawing.Size(1215, 39)
        Me.CRTBAR1.TabIndex = 255
        '
        'Picture1
        '
        Me.Picture1.AutoSize = True
        Me.Picture1.BackColor = System.Drawing.SystemColors.Window
        Me.Picture1.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
        Me.Picture1.Controls.Add(Me.Label95)
        Me.Picture1.Controls.Add(Me.Label96)
        Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(0, 0)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(1215, 49)
        Me.Picture1.TabIndex = 252
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.BackColor = System.Drawing.SystemColors.Control
        Me.Label95.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label95.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label95.Location = New System.Drawing.Point(8, 8)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(123, 13)
        Me.Label95.TabIndex = 253
        Me.Label95.Text = "Cadastro de Pessoal"
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.BackColor = System.Drawing.SystemColors.Control
        Me.Label96.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label96.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label96.Location = New System.Drawing.Point(28, 24)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(340, 13)
        Me.Label96.TabIndex = 254
        Me.Label96.Text = "Manutenção dos Dados Pessoais, Funcionais e extensão do cadastro."
        '
        'stBar
        '
        Me.stBar.Location = New System.Drawing.Point(0, 88)
        Me.stBar.Name = "stBar"
        Me.stBar.Size = New System.Drawing.Size(2, 2)
        Me.stBar.StatusStrip = Me.stBar_Control
        '
        'stBar_Control
        '
        Me.stBar_Control.BackColor = System.Drawing.SystemColors.Control
        Me.stBar_Control.Dock = System.Windows.Forms.DockStyle.Top
        Me.stBar_Control.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stBar_Control.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.stBar_Panel1, Me.stBar_Panel2, Me.stBar_Panel3, Me.stBar_Panel4, Me.stBar_Panel5})
        Me.stBar_Control.Location = New System.Drawing.Point(0, 88)
        Me.stBar_Control.Name = "stBar_Control"
        Me.stBar_Control.ShowItemToolTips = True
        Me.stBar_Control.Size = New System.Drawing.Size(1215, 22)
        Me.stBar_Control.TabIndex = 251
        '
        'stBar_Panel1
        '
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
        Me.stBar_Panel1.Tag = "MinWidth" & Global.Microsoft.VisualBasic.ChrW(13) & "1095" & Global.Microsoft.VisualBasic.ChrW(10)
        Me.stBar_Panel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.stBar_Panel1.ToolTipText = "Modo de Operação"
        '
        'stBar_Panel2
        '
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
        Me.stBar_Panel2.Tag = "MinWidth" & Global.Microsoft.VisualBasic.ChrW(13) & "1000" & Global.Microsoft.VisualBasic.ChrW(10)
        Me.stBar_Panel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.stBar_Panel2.ToolTipText = "Natureza da Pessoa (Física/Jurídica)"
        '
        'stBar_Panel3
        '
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
        Me.stBar_Panel3.Tag = "MinWidth" & Global.Microsoft.VisualBasic.ChrW(13) & "1095" & Global.Microsoft.VisualBasic.ChrW(10)
        Me.stBar_Panel3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.stBar_Panel3.ToolTipText = "Tipo de Cadastro"
        '
        'stBar_Panel4
        '
        Me.stBar_Panel4.AutoSize = False
        Me.stBar_Panel4.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.stBar_Panel4.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.stBar_Panel4.DoubleClickEnabled = True
        Me.stBar_Panel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stBar_Panel4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.stBar_Panel4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.stBar_Panel4.Name = "stBar_Panel4"
        Me.stBar_Panel4.Size = New System.Drawing.Size(98, 17)
        Me.stBar_Panel4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.stBar_Panel4.ToolTipText = "Identificação"
        '
        'stBar_Panel5
        '
        Me.stBar_Panel5.AutoSize = False
        Me.stBar_Panel5.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.stBar_Panel5.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.stBar_Panel5.DoubleClickEnabled = True
        Me.stBar_Panel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stBar_Panel5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.stBar_Panel5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.stBar_Panel5.Name = "stBar_Panel5"
        Me.stBar_Panel5.Size = New System.Drawing.Size(98, 17)
        Me.stBar_Panel5.Tag = "AutoSize" & Global.Microsoft.VisualBasic.ChrW(13) & "1" & Global.Microsoft.VisualBasic.ChrW(10)
        Me.stBar_Panel5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdDadosCandidato
        '
        Me.cmdDadosCandidato.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDadosCandidato.Enabled = False
        Me.cmdDadosCandidato.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDadosCandidato.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDadosCandidato.Location = New System.Drawing.Point(505, 533)
        Me.cmdDadosCandidato.Name = "cmdDadosCandidato"
        Me.cmdDadosCandidato.Size = New System.Drawing.Size(113, 21)
        Me.cmdDadosCandidato.TabIndex = 258
        Me.cmdDadosCandidato.Text = "Dados do &Candidato"
        Me.cmdDadosCandidato.UseVisualStyleBackColor = False
        Me.cmdDadosCandidato.Visible = False
        '
        'cmdDependentes
        '
        Me.cmdDependentes.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDependentes.Enabled = False
        Me.cmdDependentes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDependentes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDependentes.Location = New System.Drawing.Point(392, 533)
        Me.cmdDependentes.Name = "cmdDependentes"
        Me.cmdDependentes.Size = New System.Drawing.Size(113, 21)
        Me.cmdDependentes.TabIndex = 259
        Me.cmdDependentes.Text = "&Dependentes"
        Me.cmdDependentes.UseVisualStyleBackColor = False
        Me.cmdDependentes.Visible = False
        '
        'cmdAdmissao
        '
        Me.cmdAdmissao.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAdmissao.Enabled = False
        Me.cmdAdmissao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAdmissao.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAdmissao.Location = New System.Drawing.Point(392, 533)
        Me.cmdAdmissao.Name = "cmdAdmissao"
        Me.cmdAdmissao.Size = New System.Drawing.Size(113, 21)
        Me.cmdAdmissao.TabIndex = 261
        Me.cmdAdmissao.Text = "&Admissão"
        Me.cmdAdmissao.UseVisualStyleBackColor = False
        Me.cmdAdmissao.Visible = False
        '
        'cmdDocumentos
        '
        Me.cmdDocumentos.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDocumentos.Enabled = False
        Me.cmdDocumentos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDocumentos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDocumentos.Location = New System.Drawing.Point(279, 533)
        Me.cmdDocumentos.Name = "cmdDocumentos"
        Me.cmdDocumentos.Size = New System.Drawing.Size(113, 21)
        Me.cmdDocumentos.TabIndex = 287
        Me.cmdDocumentos.Text = "Documentos"
        Me.cmdDocumentos.UseVisualStyleBackColor = False
        '
        'frInclusao
        '
        Me.frInclusao.BackColor = System.Drawing.SystemColors.Control
        Me.frInclusao.Controls.Add(Me.CRTPES1)
        Me.frInclusao.Controls.Add(Me.cbFilial)
        Me.frInclusao.Controls.Add(Me.frMatricula)
        Me.frInclusao.Controls.Add(Me.txePIS)
        Me.frInclusao.Controls.Add(Me.txeRG)
        Me.frInclusao.Controls.Add(Me.txeCPF)
        Me.frInclusao.Controls.Add(Me.fraHistSubt)
        Me.frInclusao.Controls.Add(Me.Label97)
        Me.frInclusao.Controls.Add(Me.Label98)
        Me.frInclusao.Controls.Add(Me.Label99)
        Me.frInclusao.Controls.Add(Me.Label100)
        Me.frInclusao.Controls.Add(Me.Label107)
        Me.frInclusao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frInclusao.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frInclusao.Location = New System.Drawing.Point(740, 112)
        Me.frInclusao.Name = "frInclusao"
        Me.frInclusao.Size = New System.Drawing.Size(466, 382)
        Me.frInclusao.TabIndex = 288
        Me.frInclusao.TabStop = False
        Me.frInclusao.Text = "Inclusão"
        Me.frInclusao.Visible = False
    End Sub

End Class
