Imports VB = Microsoft.VisualBasic
Imports VBLibrary
Imports System.Math

Partial Class sCadBasico
    Inherits VB6Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        Dim resources As New System.ComponentModel.ComponentResourceManager(GetType(sCadBasico))

        '
        'txCampo_059
        '
        Me.txCampo_059.TabIndex = 41
        '
        'frAcesso
        '
        Me.frAcesso.BackColor = System.Drawing.SystemColors.Control
        Me.frAcesso.Controls.Add(Me.txUsrPwd)
        Me.frAcesso.Controls.Add(Me.txUsrID)
        Me.frAcesso.Controls.Add(Me.Label85)
        Me.frAcesso.Controls.Add(Me.Label23)
        Me.frAcesso.Enabled = False
        Me.frAcesso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frAcesso.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frAcesso.Location = New System.Drawing.Point(13, 202)
        Me.frAcesso.Name = "frAcesso"
        Me.frAcesso.Size = New System.Drawing.Size(541, 45)
        Me.frAcesso.TabIndex = 215
        Me.frAcesso.TabStop = False
        Me.frAcesso.Text = "Acesso Individual"
        '
        'txUsrPwd
        '
        Me.txUsrPwd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txUsrPwd.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txUsrPwd.Location = New System.Drawing.Point(444, 16)
        Me.txUsrPwd.MaxLength = 10
        Me.txUsrPwd.Name = "txUsrPwd"
        Me.txUsrPwd.PasswordChar_ = "*"c
        Me.txUsrPwd.Size = New System.Drawing.Size(85, 20)
        Me.txUsrPwd.TabIndex = 43
        '
        'txUsrID
        '
        Me.txUsrID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txUsrID.Location = New System.Drawing.Point(124, 16)
        Me.txUsrID.MaxLength = 40
        Me.txUsrID.Name = "txUsrID"
        Me.txUsrID.Size = New System.Drawing.Size(265, 20)
        Me.txUsrID.TabIndex = 42
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.BackColor = System.Drawing.SystemColors.Control
        Me.Label85.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label85.Location = New System.Drawing.Point(403, 19)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(38, 13)
        Me.Label85.TabIndex = 217
        Me.Label85.Text = "Senha"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.SystemColors.Control
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(11, 19)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(110, 13)
        Me.Label23.TabIndex = 216
        Me.Label23.Text = "Identificação (UserID)"
        '
        'txCampo_061
        '
        Me.txCampo_061.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_061.Location = New System.Drawing.Point(273, 104)
        Me.txCampo_061.MaxLength = 20
        Me.txCampo_061.Name = "txCampo_061"
        Me.txCampo_061.Size = New System.Drawing.Size(117, 20)
        Me.txCampo_061.TabIndex = 36
        '
        'txCampo_062
        '
        Me.txCampo_062.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_062.Location = New System.Drawing.Point(69, 128)
        Me.txCampo_062.MaxLength = 20
        Me.txCampo_062.Name = "txCampo_062"
        Me.txCampo_062.Size = New System.Drawing.Size(117, 20)
        Me.txCampo_062.TabIndex = 38
        '
        'txCampo_060
        '
        Me.txCampo_060.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_060.Location = New System.Drawing.Point(69, 152)
        Me.txCampo_060.MaxLength = 50
        Me.txCampo_060.Name = "txCampo_060"
        Me.txCampo_060.Size = New System.Drawing.Size(389, 20)
        Me.txCampo_060.TabIndex = 40
        '
        'SSTab1_TabPage4
        '
        Me.SSTab1_TabPage4.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage4.Controls.Add(Me.txeCampo_010)
        Me.SSTab1_TabPage4.Controls.Add(Me.txeCampo_009)
        Me.SSTab1_TabPage4.Controls.Add(Me.txeCampo_007)
        Me.SSTab1_TabPage4.Controls.Add(Me.txeCampo_008)
        Me.SSTab1_TabPage4.Controls.Add(Me.txeCampo_020)
        Me.SSTab1_TabPage4.Controls.Add(Me.txCampo_031)
        Me.SSTab1_TabPage4.Controls.Add(Me.txCampo_030)
        Me.SSTab1_TabPage4.Controls.Add(Me.txCampo_034)
        Me.SSTab1_TabPage4.Controls.Add(Me.txCampo_032)
        Me.SSTab1_TabPage4.Controls.Add(Me.txCampo_033)
        Me.SSTab1_TabPage4.Controls.Add(Me.txCampo_035)
        Me.SSTab1_TabPage4.Controls.Add(Me.txCampo_038)
        Me.SSTab1_TabPage4.Controls.Add(Me.txCampo_040)
        Me.SSTab1_TabPage4.Controls.Add(Me.txCampo_039)
        Me.SSTab1_TabPage4.Controls.Add(Me.txCampo_037)
        Me.SSTab1_TabPage4.Controls.Add(Me.txCampo_036)
        Me.SSTab1_TabPage4.Controls.Add(Me.txCampo_042)
        Me.SSTab1_TabPage4.Controls.Add(Me.txCampo_041)
        Me.SSTab1_TabPage4.Controls.Add(Me.txeCampo_011)
        Me.SSTab1_TabPage4.Controls.Add(Me.Label46)
        Me.SSTab1_TabPage4.Controls.Add(Me.Label45)
        Me.SSTab1_TabPage4.Controls.Add(Me.Label44)
        Me.SSTab1_TabPage4.Controls.Add(Me.Label43)
        Me.SSTab1_TabPage4.Controls.Add(Me.Label42)
        Me.SSTab1_TabPage4.Controls.Add(Me.Label54)
        Me.SSTab1_TabPage4.Controls.Add(Me.Label55)
        Me.SSTab1_TabPage4.Controls.Add(Me.Label56)
        Me.SSTab1_TabPage4.Controls.Add(Me.Label57)
        Me.SSTab1_TabPage4.Controls.Add(Me.Label58)
        Me.SSTab1_TabPage4.Controls.Add(Me.Label64)
        Me.SSTab1_TabPage4.Controls.Add(Me.Label63)
        Me.SSTab1_TabPage4.Controls.Add(Me.Label62)
        Me.SSTab1_TabPage4.Controls.Add(Me.Label61)
        Me.SSTab1_TabPage4.Controls.Add(Me.Label60)
        Me.SSTab1_TabPage4.Controls.Add(Me.Label59)
        Me.SSTab1_TabPage4.Controls.Add(Me.Label67)
        Me.SSTab1_TabPage4.Controls.Add(Me.Label66)
        Me.SSTab1_TabPage4.Controls.Add(Me.Label65)
        Me.SSTab1_TabPage4.Controls.Add(Me.Label7)
        Me.SSTab1_TabPage4.Controls.Add(Me.Label8)
        Me.SSTab1_TabPage4.Controls.Add(Me.Label9)
        Me.SSTab1_TabPage4.Controls.Add(Me.Label11)
        Me.SSTab1_TabPage4.Controls.Add(Me.cmdPlist_008)
        Me.SSTab1_TabPage4.Controls.Add(Me.cmdPlist_009)
        Me.SSTab1_TabPage4.Controls.Add(Me.cmdPlist_010)
        Me.SSTab1_TabPage4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage4.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage4.Name = "SSTab1_TabPage4"
        Me.SSTab1_TabPage4.Size = New System.Drawing.Size(562, 255)
        Me.SSTab1_TabPage4.TabIndex = 4
        Me.SSTab1_TabPage4.Text = "Doc. Pessoais"
        '
        'txeCampo_010
        '
        Me.txeCampo_010.AllowPromptAsInput = False
        Me.txeCampo_010.ClipMode = VBLibrary.MSMask.ClipModeConstants.csLiteral
        Me.txeCampo_010.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeCampo_010.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeCampo_010.HidePromptOnLeave = True
        Me.txeCampo_010.Location = New System.Drawing.Point(396, 148)
        Me.txeCampo_010.Name = "txeCampo_010"
        Me.txeCampo_010.ResetOnPrompt = False
        Me.txeCampo_010.ResetOnSpace = False
        Me.txeCampo_010.Size = New System.Drawing.Size(81, 20)
        Me.txeCampo_010.TabIndex = 58
        Me.txeCampo_010.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'txeCampo_009
        '
        Me.txeCampo_009.AllowPromptAsInput = False
        Me.txeCampo_009.ClipMode = VBLibrary.MSMask.ClipModeConstants.csLiteral
        Me.txeCampo_009.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeCampo_009.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeCampo_009.HidePromptOnLeave = True
        Me.txeCampo_009.Location = New System.Drawing.Point(292, 92)
        Me.txeCampo_009.Name = "txeCampo_009"
        Me.txeCampo_009.ResetOnPrompt = False
        Me.txeCampo_009.ResetOnSpace = False
        Me.txeCampo_009.Size = New System.Drawing.Size(97, 20)
        Me.txeCampo_009.TabIndex = 52
        Me.txeCampo_009.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'txeCampo_007
        '
        Me.txeCampo_007.AllowPromptAsInput = False
        Me.txeCampo_007.ClipMode = VBLibrary.MSMask.ClipModeConstants.csLiteral
        Me.txeCampo_007.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeCampo_007.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeCampo_007.HidePromptOnLeave = True
        Me.txeCampo_007.Location = New System.Drawing.Point(12, 36)
        Me.txeCampo_007.Name = "txeCampo_007"
        Me.txeCampo_007.ResetOnPrompt = False
        Me.txeCampo_007.ResetOnSpace = False
        Me.txeCampo_007.Size = New System.Drawing.Size(121, 20)
        Me.txeCampo_007.TabIndex = 44
        Me.txeCampo_007.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'txeCampo_008
        '
        Me.txeCampo_008.AllowPromptAsInput = False
        Me.txeCampo_008.ClipMode = VBLibrary.MSMask.ClipModeConstants.csLiteral
        Me.txeCampo_008.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeCampo_008.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeCampo_008.HidePromptOnLeave = True
        Me.txeCampo_008.Location = New System.Drawing.Point(140, 36)
        Me.txeCampo_008.Name = "txeCampo_008"
        Me.txeCampo_008.ResetOnPrompt = False
        Me.txeCampo_008.ResetOnSpace = False
        Me.txeCampo_008.Size = New System.Drawing.Size(81, 20)
        Me.txeCampo_008.TabIndex = 45
        Me.txeCampo_008.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'txeCampo_020
        '
        Me.txeCampo_020.AllowPromptAsInput = False
        Me.txeCampo_020.ClipMode = VBLibrary.MSMask.ClipModeConstants.csLiteral
        Me.txeCampo_020.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeCampo_020.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeCampo_020.HidePromptOnLeave = True
        Me.txeCampo_020.Location = New System.Drawing.Point(412, 36)
        Me.txeCampo_020.Name = "txeCampo_020"
        Me.txeCampo_020.ResetOnPrompt = False
        Me.txeCampo_020.ResetOnSpace = False
        Me.txeCampo_020.Size = New System.Drawing.Size(145, 20)
        Me.txeCampo_020.TabIndex = 48
        Me.txeCampo_020.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'txCampo_031
        '
        Me.txCampo_031.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_031.Location = New System.Drawing.Point(332, 36)
        Me.txCampo_031.MaxLength = 2
        Me.txCampo_031.Name = "txCampo_031"
        Me.txCampo_031.Size = New System.Drawing.Size(41, 20)
        Me.txCampo_031.TabIndex = 47
        Me.txCampo_031.Tag = "ESTADO"
        '
        'txCampo_030
        '
        Me.txCampo_030.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_030.Location = New System.Drawing.Point(228, 36)
        Me.txCampo_030.MaxLength = 10
        Me.txCampo_030.Name = "txCampo_030"
        Me.txCampo_030.Size = New System.Drawing.Size(97, 20)
        Me.txCampo_030.TabIndex = 46
        '
        'txCampo_034
        '
        Me.txCampo_034.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_034.Location = New System.Drawing.Point(204, 92)
        Me.txCampo_034.MaxLength = 10
        Me.txCampo_034.Name = "txCampo_034"
        Me.txCampo_034.Size = New System.Drawing.Size(81, 20)
        Me.txCampo_034.TabIndex = 51
        '
        'txCampo_032
        '
        Me.txCampo_032.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_032.Location = New System.Drawing.Point(12, 92)
        Me.txCampo_032.MaxLength = 20
        Me.txCampo_032.Name = "txCampo_032"
        Me.txCampo_032.Size = New System.Drawing.Size(105, 20)
        Me.txCampo_032.TabIndex = 49
        '
        'txCampo_033
        '
        Me.txCampo_033.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_033.Location = New System.Drawing.Point(124, 92)
        Me.txCampo_033.MaxLength = 10
        Me.txCampo_033.Name = "txCampo_033"
        Me.txCampo_033.Size = New System.Drawing.Size(73, 20)
        Me.txCampo_033.TabIndex = 50
        '
        'txCampo_035
        '
        Me.txCampo_035.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_035.Location = New System.Drawing.Point(396, 92)
        Me.txCampo_035.MaxLength = 2
        Me.txCampo_035.Name = "txCampo_035"
        Me.txCampo_035.Size = New System.Drawing.Size(41, 20)
        Me.txCampo_035.TabIndex = 53
        Me.txCampo_035.Tag = "ESTADO"
        '
        'txCampo_038
        '
        Me.txCampo_038.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_038.Location = New System.Drawing.Point(228, 148)
        Me.txCampo_038.MaxLength = 5
        Me.txCampo_038.Name = "txCampo_038"
        Me.txCampo_038.Size = New System.Drawing.Size(73, 20)
        Me.txCampo_038.TabIndex = 56
        '
        'txCampo_040
        '
        Me.txCampo_040.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_040.Location = New System.Drawing.Point(484, 148)
        Me.txCampo_040.MaxLength = 2
        Me.txCampo_040.Name = "txCampo_040"
        Me.txCampo_040.Size = New System.Drawing.Size(41, 20)
        Me.txCampo_040.TabIndex = 59
        Me.txCampo_040.Tag = "ESTADO"
        '
        'txCampo_039
        '
        Me.txCampo_039.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_039.Location = New System.Drawing.Point(308, 148)
        Me.txCampo_039.MaxLength = 5
        Me.txCampo_039.Name = "txCampo_039"
        Me.txCampo_039.Size = New System.Drawing.Size(81, 20)
        Me.txCampo_039.TabIndex = 57
        '
        'txCampo_037
        '
        Me.txCampo_037.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_037.Location = New System.Drawing.Point(148, 148)
        Me.txCampo_037.MaxLength = 5
        Me.txCampo_037.Name = "txCampo_037"
        Me.txCampo_037.Size = New System.Drawing.Size(73, 20)
        Me.txCampo_037.TabIndex = 55
        '
        'txCampo_036
        '
        Me.txCampo_036.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_036.Location = New System.Drawing.Point(12, 148)
        Me.txCampo_036.MaxLength = 20
        Me.txCampo_036.Name = "txCampo_036"
        Me.txCampo_036.Size = New System.Drawing.Size(129, 20)
        Me.txCampo_036.TabIndex = 54
        '
        'txCampo_042
        '
        Me.txCampo_042.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_042.Location = New System.Drawing.Point(148, 204)
        Me.txCampo_042.MaxLength = 5
        Me.txCampo_042.Name = "txCampo_042"
        Me.txCampo_042.Size = New System.Drawing.Size(57, 20)
        Me.txCampo_042.TabIndex = 61
        '
        'txCampo_041
        '
        Me.txCampo_041.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCampo_041.Location = New System.Drawing.Point(12, 204)
        Me.txCampo_041.MaxLength = 20
        Me.txCampo_041.Name = "txCampo_041"
        Me.txCampo_041.Size = New System.Drawing.Size(129, 20)
        Me.txCampo_041.TabIndex = 60
        '
        'txeCampo_011
        '
        Me.txeCampo_011.AllowPromptAsInput = False
        Me.txeCampo_011.ClipMode = VBLibrary.MSMask.ClipModeConstants.csLiteral
        Me.txeCampo_011.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeCampo_011.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeCampo_011.HidePromptOnLeave = True
        Me.txeCampo_011.Location = New System.Drawing.Point(212, 204)
        Me.txeCampo_011.Name = "txeCampo_011"
        Me.txeCampo_011.ResetOnPrompt = False
        Me.txeCampo_011.ResetOnSpace = False
        Me.txeCampo_011.Size = New System.Drawing.Size(97, 20)
        Me.txeCampo_011.TabIndex = 62
        Me.txeCampo_011.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'Label46
        '
        Me.Label46.Appearance = VBLibrary.VB6AppearanceConstants.vb2D
        Me.Label46.AutoSize = True
        Me.Label46.BackColor = System.Drawing.SystemColors.Window
        Me.Label46.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.Blue
        Me.Label46.Location = New System.Drawing.Point(409, 20)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(27, 13)
        Me.Label46.TabIndex = 148
        Me.Label46.Text = "CPF"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.SystemColors.Control
        Me.Label45.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label45.Location = New System.Drawing.Point(329, 21)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(40, 13)
        Me.Label45.TabIndex = 163
        Me.Label45.Text = "Estado"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.SystemColors.Control
        Me.Label44.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label44.Location = New System.Drawing.Point(225, 20)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(75, 13)
        Me.Label44.TabIndex = 164
        Me.Label44.Text = "Orgão Emissor"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.BackColor = System.Drawing.SystemColors.Control
        Me.Label43.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label43.Location = New System.Drawing.Point(137, 20)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(87, 13)
        Me.Label43.TabIndex = 165
        Me.Label43.Text = "Data de Emissão"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.SystemColors.Control
        Me.Label42.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label42.Location = New System.Drawing.Point(9, 20)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(47, 13)
        Me.Label42.TabIndex = 166
        Me.Label42.Text = "Número "
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.BackColor = System.Drawing.SystemColors.Control
        Me.Label54.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label54.Location = New System.Drawing.Point(9, 76)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(44, 13)
        Me.Label54.TabIndex = 167
        Me.Label54.Text = "Número"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.BackColor = System.Drawing.SystemColors.Control
        Me.Label55.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label55.Location = New System.Drawing.Point(121, 76)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(32, 13)
        Me.Label55.TabIndex = 168
        Me.Label55.Text = "Zona"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.BackColor = System.Drawing.SystemColors.Control
        Me.Label56.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label56.Location = New System.Drawing.Point(201, 76)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(38, 13)
        Me.Label56.TabIndex = 169
        Me.Label56.Text = "Seção"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.BackColor = System.Drawing.SystemColors.Control
        Me.Label57.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label57.Location = New System.Drawing.Point(289, 76)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(87, 13)
        Me.Label57.TabIndex = 170
        Me.Label57.Text = "Data de Emissão"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.BackColor = System.Drawing.SystemColors.Control
        Me.Label58.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label58.Location = New System.Drawing.Point(393, 76)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(40, 13)
        Me.Label58.TabIndex = 171
        Me.Label58.Text = "Estado"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.BackColor = System.Drawing.SystemColors.Control
        Me.Label64.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label64.Location = New System.Drawing.Point(481, 132)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(40, 13)
        Me.Label64.TabIndex = 172
        Me.Label64.Text = "Estado"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.BackColor = System.Drawing.SystemColors.Control
        Me.Label63.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label63.Location = New System.Drawing.Point(393, 132)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(72, 13)
        Me.Label63.TabIndex = 173
        Me.Label63.Text = "Data Emissão"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.BackColor = System.Drawing.SystemColors.Control
        Me.Label62.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label62.Location = New System.Drawing.Point(305, 132)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(75, 13)
        Me.Label62.TabIndex = 174
        Me.Label62.Text = "Tipo Dispensa"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.BackColor = System.Drawing.SystemColors.Control
        Me.Label61.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label61.Location = New System.Drawing.Point(225, 132)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(52, 13)
        Me.Label61.TabIndex = 175
        Me.Label61.Text = "Categoria"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.BackColor = System.Drawing.SystemColors.Control
        Me.Label60.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label60.Location = New System.Drawing.Point(145, 132)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(45, 13)
        Me.Label60.TabIndex = 176
        Me.Label60.Text = "Espécie"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.BackColor = System.Drawing.SystemColors.Control
        Me.Label59.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label59.Location = New System.Drawing.Point(9, 132)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(97, 13)
        Me.Label59.TabIndex = 177
        Me.Label59.Text = "Número Certificado"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.BackColor = System.Drawing.SystemColors.Control
        Me.Label67.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label67.Location = New System.Drawing.Point(209, 188)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(63, 13)
        Me.Label67.TabIndex = 178
        Me.Label67.Text = "Vencimento"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.BackColor = System.Drawing.SystemColors.Control
        Me.Label66.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label66.Location = New System.Drawing.Point(145, 188)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(52, 13)
        Me.Label66.TabIndex = 179
        Me.Label66.Text = "Categoria"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.BackColor = System.Drawing.SystemColors.Control
        Me.Label65.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label65.Location = New System.Drawing.Point(9, 188)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(95, 13)
        Me.Label65.TabIndex = 180
        Me.Label65.Text = "Número Prontuário"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Blue
        Me.Label7.Location = New System.Drawing.Point(9, 6)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(130, 13)
        Me.Label7.TabIndex = 181
        Me.Label7.Text = "Documento de Identidade"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Blue
        Me.Label8.Location = New System.Drawing.Point(9, 60)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(75, 13)
        Me.Label8.TabIndex = 182
        Me.Label8.Text = "Título Eleitoral"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Blue
        Me.Label9.Location = New System.Drawing.Point(9, 115)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(87, 13)
        Me.Label9.TabIndex = 183
        Me.Label9.Text = "Certificado Militar"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Blue
        Me.Label11.Location = New System.Drawing.Point(9, 172)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(121, 13)
        Me.Label11.TabIndex = 184
        Me.Label11.Text = "Habilitação de Motorista"
        '
        'cmdPlist_008
        '
        Me.cmdPlist_008.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_008.DisabledPicture = CType(resources.GetObject("cmdPlist_008.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_008.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_008.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_008.Location = New System.Drawing.Point(376, 35)
        Me.cmdPlist_008.Name = "cmdPlist_008"
        Me.cmdPlist_008.Picture = CType(resources.GetObject("cmdPlist_008.Picture"), System.Drawing.Image)
        Me.cmdPlist_008.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_008.TabIndex = 96
        Me.cmdPlist_008.Text = "..."
        Me.cmdPlist_008.UseVisualStyleBackColor = False
        '
        'cmdPlist_009
        '
        Me.cmdPlist_009.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_009.DisabledPicture = CType(resources.GetObject("cmdPlist_009.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_009.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_009.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_009.Location = New System.Drawing.Point(440, 91)
        Me.cmdPlist_009.Name = "cmdPlist_009"
        Me.cmdPlist_009.Picture = CType(resources.GetObject("cmdPlist_009.Picture"), System.Drawing.Image)
        Me.cmdPlist_009.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_009.TabIndex = 97
        Me.cmdPlist_009.Text = "..."
        Me.cmdPlist_009.UseVisualStyleBackColor = False
        '
        'cmdPlist_010
        '
        Me.cmdPlist_010.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_010.DisabledPicture = CType(resources.GetObject("cmdPlist_010.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_010.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_010.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_010.Location = New System.Drawing.Point(528, 147)
        Me.cmdPlist_010.Name = "cmdPlist_010"
        Me.cmdPlist_010.Picture = CType(resources.GetObject("cmdPlist_010.Picture"), System.Drawing.Image)
        Me.cmdPlist_010.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_010.TabIndex = 98
        Me.cmdPlist_010.Text = "..."
        Me.cmdPlist_010.UseVisualStyleBackColor = False
        '
        'SSTab1_TabPage5
        '
        Me.SSTab1_TabPage5.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage5.Controls.Add(Me.Label36)
        Me.SSTab1_TabPage5.Controls.Add(Me.Label35)
        Me.SSTab1_TabPage5.Controls.Add(Me.Label34)
        Me.SSTab1_TabPage5.Controls.Add(Me.Label33)
        Me.SSTab1_TabPage5.Controls.Add(Me.Label49)
        Me.SSTab1_TabPage5.Controls.Add(Me.Label48)
        Me.SSTab1_TabPage5.Controls.Add(Me.Label47)
        Me.SSTab1_TabPage5.Controls.Add(Me.Label53)
        Me.SSTab1_TabPage5.Controls.Add(Me.Label52)
        Me.SSTab1_TabPage5.Controls.Add(Me.Label51)
        Me.SSTab1_TabPage5.Controls.Add(Me.Label50)
        Me.SSTab1_TabPage5.Controls.Add(Me.Label14)
        Me.SSTab1_TabPage5.Controls.Add(Me.Label16)
        Me.SSTab1_TabPage5.Controls.Add(Me.Label88)
        Me.SSTab1_TabPage5.Controls.Add(Me.txeCampo_014)
        Me.SSTab1_TabPage5.Controls.Add(Me.txeCampo_012)
        Me.SSTab1_TabPage5.Controls.Add(Me.txeCampo_013)
        Me.SSTab1_TabPage5.Controls.Add(Me.txCampo_009)
        Me.SSTab1_TabPage5.Controls.Add(Me.txCampo_010)
        Me.SSTab1_TabPage5.Controls.Add(Me.txCampo_008)
        Me.SSTab1_TabPage5.Controls.Add(Me.txCampo_011)
        Me.SSTab1_TabPage5.Controls.Add(Me.txCampo_043)
        Me.SSTab1_TabPage5.Controls.Add(Me.txCampo_044)
        Me.SSTab1_TabPage5.Controls.Add(Me.txCampo_047)
        Me.SSTab1_TabPage5.Controls.Add(Me.txCampo_046)
        Me.SSTab1_TabPage5.Controls.Add(Me.txCampo_045)
        Me.SSTab1_TabPage5.Controls.Add(Me.cmdPlist_011)
        Me.SSTab1_TabPage5.Controls.Add(Me.cmdPlist_012)
        Me.SSTab1_TabPage5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage5.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage5.Name = "SSTab1_TabPage5"
        Me.SSTab1_TabPage5.Size = New System.Drawing.Size(562, 255)
        Me.SSTab1_TabPage5.TabIndex = 5
        Me.SSTab1_TabPage5.Text = "Doc. Profiss."
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.SystemColors.Control
        Me.Label36.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label36.Location = New System.Drawing.Point(367, 63)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(86, 13)
        Me.Label36.TabIndex = 111
        Me.Label36.Text = "Número Registro"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.SystemColors.Control
        Me.Label35.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label35.Location = New System.Drawing.Point(76, 63)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(41, 13)
        Me.Label35.TabIndex = 112
        Me.Label35.Text = "Região"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.SystemColors.Control
        Me.Label34.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label34.Location = New System.Drawing.Point(7, 15)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(107, 13)
        Me.Label34.TabIndex = 113
        Me.Label34.Text = "Conselho Profissional"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.SystemColors.Control
        Me.Label33.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label33.Location = New System.Drawing.Point(84, 39)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(33, 13)
        Me.Label33.TabIndex = 114
        Me.Label33.Text = "Sigla "
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.BackColor = System.Drawing.SystemColors.Control
        Me.Label49.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label49.Location = New System.Drawing.Point(54, 143)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(63, 13)
        Me.Label49.TabIndex = 149
        Me.Label49.Text = "Cód. Banco"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.BackColor = System.Drawing.SystemColors.Control
        Me.Label48.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label48.Location = New System.Drawing.Point(42, 119)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(75, 13)
        Me.Label48.TabIndex = 150
        Me.Label48.Text = "Data Cadastro"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.BackColor = System.Drawing.SystemColors.Control
        Me.Label47.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label47.Location = New System.Drawing.Point(73, 95)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(44, 13)
        Me.Label47.TabIndex = 153
        Me.Label47.Text = "Número"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.BackColor = System.Drawing.SystemColors.Control
        Me.Label53.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label53.Location = New System.Drawing.Point(233, 199)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(40, 13)
        Me.Label53.TabIndex = 158
        Me.Label53.Text = "Estado"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.BackColor = System.Drawing.SystemColors.Control
        Me.Label52.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label52.Location = New System.Drawing.Point(30, 199)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(87, 13)
        Me.Label52.TabIndex = 160
        Me.Label52.Text = "Data de Emissão"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.BackColor = System.Drawing.SystemColors.Control
        Me.Label51.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label51.Location = New System.Drawing.Point(242, 175)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(31, 13)
        Me.Label51.TabIndex = 161
        Me.Label51.Text = "Série"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.BackColor = System.Drawing.SystemColors.Control
        Me.Label50.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label50.Location = New System.Drawing.Point(70, 175)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(47, 13)
        Me.Label50.TabIndex = 162
        Me.Label50.Text = "Número "
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Blue
    End Sub

End Class
