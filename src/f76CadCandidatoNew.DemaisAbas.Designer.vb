Partial Class f76CadCandidatoNew
  Inherits VBLibrary.VB6Form

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.  
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponentPart4()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f76CadCandidatoNew))
    '
    'Label32
    '
    Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label32.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label32.Location = New System.Drawing.Point(12, 247)
    Me.Label32.Name = "Label32"
    Me.Label32.Size = New System.Drawing.Size(127, 13)
    Me.Label32.TabIndex = 187
    Me.Label32.Text = "Data Admissão Aprovada"
    '
    'lblDataAdmAprov
    '
    Me.lblDataAdmAprov.BackColor = System.Drawing.SystemColors.Control
    Me.lblDataAdmAprov.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblDataAdmAprov.ForeColor = System.Drawing.Color.Blue
    Me.lblDataAdmAprov.Location = New System.Drawing.Point(300, 248)
    Me.lblDataAdmAprov.Name = "lblDataAdmAprov"
    Me.lblDataAdmAprov.Size = New System.Drawing.Size(145, 13)
    Me.lblDataAdmAprov.TabIndex = 186
    Me.lblDataAdmAprov.Text = "lblDataAdmAprov"
    '
    'lblDataRecASOArea
    '
    Me.lblDataRecASOArea.BackColor = System.Drawing.SystemColors.Control
    Me.lblDataRecASOArea.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblDataRecASOArea.ForeColor = System.Drawing.Color.Blue
    Me.lblDataRecASOArea.Location = New System.Drawing.Point(304, 216)
    Me.lblDataRecASOArea.Name = "lblDataRecASOArea"
    Me.lblDataRecASOArea.Size = New System.Drawing.Size(145, 13)
    Me.lblDataRecASOArea.TabIndex = 185
    Me.lblDataRecASOArea.Text = "lblDataRecASOArea"
    '
    'lblDataChegPrevista
    '
    Me.lblDataChegPrevista.BackColor = System.Drawing.SystemColors.Control
    Me.lblDataChegPrevista.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblDataChegPrevista.ForeColor = System.Drawing.Color.Blue
    Me.lblDataChegPrevista.Location = New System.Drawing.Point(304, 152)
    Me.lblDataChegPrevista.Name = "lblDataChegPrevista"
    Me.lblDataChegPrevista.Size = New System.Drawing.Size(145, 13)
    Me.lblDataChegPrevista.TabIndex = 184
    Me.lblDataChegPrevista.Text = "lblDataChegPrevista"
    '
    'lblDataEncamExames
    '
    Me.lblDataEncamExames.BackColor = System.Drawing.SystemColors.Control
    Me.lblDataEncamExames.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblDataEncamExames.ForeColor = System.Drawing.Color.Blue
    Me.lblDataEncamExames.Location = New System.Drawing.Point(304, 88)
    Me.lblDataEncamExames.Name = "lblDataEncamExames"
    Me.lblDataEncamExames.Size = New System.Drawing.Size(145, 13)
    Me.lblDataEncamExames.TabIndex = 183
    Me.lblDataEncamExames.Text = "lblDataEncamExames"
    '
    'lblDataRetDoc
    '
    Me.lblDataRetDoc.BackColor = System.Drawing.SystemColors.Control
    Me.lblDataRetDoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblDataRetDoc.ForeColor = System.Drawing.Color.Blue
    Me.lblDataRetDoc.Location = New System.Drawing.Point(304, 56)
    Me.lblDataRetDoc.Name = "lblDataRetDoc"
    Me.lblDataRetDoc.Size = New System.Drawing.Size(105, 13)
    Me.lblDataRetDoc.TabIndex = 182
    Me.lblDataRetDoc.Text = "lblDataRetDoc"
    '
    'Label38
    '
    Me.Label38.AutoSize = True
    Me.Label38.BackColor = System.Drawing.SystemColors.Control
    Me.Label38.BackStyle = VBLibrary.VB6BackStyleConstants.vb6BSTransparent
    Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label38.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label38.Location = New System.Drawing.Point(12, 119)
    Me.Label38.Name = "Label38"
    Me.Label38.Size = New System.Drawing.Size(40, 13)
    Me.Label38.TabIndex = 181
    Me.Label38.Text = "Clínica"
    '
    'lblNomeClinica
    '
    Me.lblNomeClinica.BackColor = System.Drawing.SystemColors.Control
    Me.lblNomeClinica.BackStyle = VBLibrary.VB6BackStyleConstants.vb6BSTransparent
    Me.lblNomeClinica.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblNomeClinica.ForeColor = System.Drawing.Color.Blue
    Me.lblNomeClinica.Location = New System.Drawing.Point(304, 120)
    Me.lblNomeClinica.Name = "lblNomeClinica"
    Me.lblNomeClinica.Size = New System.Drawing.Size(95, 13)
    Me.lblNomeClinica.TabIndex = 180
    Me.lblNomeClinica.Text = "lblNomeClinica"
    '
    'Label40
    '
    Me.Label40.AutoSize = True
    Me.Label40.BackColor = System.Drawing.SystemColors.Control
    Me.Label40.BackStyle = VBLibrary.VB6BackStyleConstants.vb6BSTransparent
    Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label40.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label40.Location = New System.Drawing.Point(12, 183)
    Me.Label40.Name = "Label40"
    Me.Label40.Size = New System.Drawing.Size(121, 13)
    Me.Label40.TabIndex = 179
    Me.Label40.Text = "Data Recebimento ASO"
    '
    'lblDataRecASO
    '
    Me.lblDataRecASO.BackColor = System.Drawing.SystemColors.Control
    Me.lblDataRecASO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblDataRecASO.ForeColor = System.Drawing.Color.Blue
    Me.lblDataRecASO.Location = New System.Drawing.Point(304, 184)
    Me.lblDataRecASO.Name = "lblDataRecASO"
    Me.lblDataRecASO.Size = New System.Drawing.Size(145, 13)
    Me.lblDataRecASO.TabIndex = 178
    Me.lblDataRecASO.Text = "lblDataRecASO"
    '
    'Label42
    '
    Me.Label42.Appearance = VBLibrary.VB6AppearanceConstants.vb6APPFlat
    Me.Label42.AutoSize = True
    Me.Label42.BackColor = System.Drawing.SystemColors.Window
    Me.Label42.BackStyle = VBLibrary.VB6BackStyleConstants.vb6BSTransparent
    Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label42.ForeColor = System.Drawing.SystemColors.WindowText
    Me.Label42.Location = New System.Drawing.Point(12, 279)
    Me.Label42.Name = "Label42"
    Me.Label42.Size = New System.Drawing.Size(97, 13)
    Me.Label42.TabIndex = 177
    Me.Label42.Text = "Cód. Banco Pagto."
    '
    'lblBanco
    '
    Me.lblBanco.BackColor = System.Drawing.SystemColors.Control
    Me.lblBanco.BackStyle = VBLibrary.VB6BackStyleConstants.vb6BSTransparent
    Me.lblBanco.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblBanco.ForeColor = System.Drawing.Color.Blue
    Me.lblBanco.Location = New System.Drawing.Point(288, 280)
    Me.lblBanco.Name = "lblBanco"
    Me.lblBanco.Size = New System.Drawing.Size(316, 13)
    Me.lblBanco.TabIndex = 176
    Me.lblBanco.Text = "Banco"
    '
    'Label43
    '
    Me.Label43.Appearance = VBLibrary.VB6AppearanceConstants.vb6APPFlat
    Me.Label43.AutoSize = True
    Me.Label43.BackColor = System.Drawing.SystemColors.Window
    Me.Label43.BackStyle = VBLibrary.VB6BackStyleConstants.vb6BSTransparent
    Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label43.ForeColor = System.Drawing.SystemColors.WindowText
    Me.Label43.Location = New System.Drawing.Point(12, 311)
    Me.Label43.Name = "Label43"
    Me.Label43.Size = New System.Drawing.Size(78, 13)
    Me.Label43.TabIndex = 175
    Me.Label43.Text = "Conta Corrente"
    '
    'Label44
    '
    Me.Label44.AutoSize = True
    Me.Label44.BackColor = System.Drawing.SystemColors.Control
    Me.Label44.BackStyle = VBLibrary.VB6BackStyleConstants.vb6BSTransparent
    Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label44.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label44.Location = New System.Drawing.Point(12, 343)
    Me.Label44.Name = "Label44"
    Me.Label44.Size = New System.Drawing.Size(65, 13)
    Me.Label44.TabIndex = 174
    Me.Label44.Text = "Observação"
    '
    'SSTab1_TabPage5
    '
    Me.SSTab1_TabPage5.BackColor = System.Drawing.SystemColors.Control
    Me.SSTab1_TabPage5.Controls.Add(Me.chkAutorizDirigir)
    Me.SSTab1_TabPage5.Controls.Add(Me.chkCracha)
    Me.SSTab1_TabPage5.Controls.Add(Me.txObservacaoSolicIF)
    Me.SSTab1_TabPage5.Controls.Add(Me.txNumeroIF)
    Me.SSTab1_TabPage5.Controls.Add(Me.txeDataSolicCracha)
    Me.SSTab1_TabPage5.Controls.Add(Me.txeDataLibCracha)
    Me.SSTab1_TabPage5.Controls.Add(Me.txeDataEntrFuncArea)
    Me.SSTab1_TabPage5.Controls.Add(Me.txeDataProtIF)
    Me.SSTab1_TabPage5.Controls.Add(Me.txeDataAssinContr)
    Me.SSTab1_TabPage5.Controls.Add(Me.CRDater1_012)
    Me.SSTab1_TabPage5.Controls.Add(Me.CRDater1_013)
    Me.SSTab1_TabPage5.Controls.Add(Me.CRDater1_014)
    Me.SSTab1_TabPage5.Controls.Add(Me.CRDater1_015)
    Me.SSTab1_TabPage5.Controls.Add(Me.CRDater1_016)
    Me.SSTab1_TabPage5.Controls.Add(Me.lblDataSolicCracha)
    Me.SSTab1_TabPage5.Controls.Add(Me.lblDataLibCracha)
    Me.SSTab1_TabPage5.Controls.Add(Me.lblDataEntrFuncArea)
    Me.SSTab1_TabPage5.Controls.Add(Me.lblDataProtIF)
    Me.SSTab1_TabPage5.Controls.Add(Me.lblDataAssinContr)
    Me.SSTab1_TabPage5.Controls.Add(Me.Label65)
    Me.SSTab1_TabPage5.Controls.Add(Me.Label62)
    Me.SSTab1_TabPage5.Controls.Add(Me.Label61)
    Me.SSTab1_TabPage5.Controls.Add(Me.Label60)
    Me.SSTab1_TabPage5.Controls.Add(Me.Label59)
    Me.SSTab1_TabPage5.Controls.Add(Me.Label55)
    Me.SSTab1_TabPage5.Controls.Add(Me.Label54)
    Me.SSTab1_TabPage5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.SSTab1_TabPage5.Location = New System.Drawing.Point(4, 44)
    Me.SSTab1_TabPage5.Name = "SSTab1_TabPage5"
    Me.SSTab1_TabPage5.Size = New System.Drawing.Size(638, 459)
    Me.SSTab1_TabPage5.TabIndex = 5
    Me.SSTab1_TabPage5.Text = "Solicitação IF"
    '
    'chkAutorizDirigir
    '
    Me.chkAutorizDirigir.BackColor = System.Drawing.SystemColors.Control
    Me.chkAutorizDirigir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.chkAutorizDirigir.ForeColor = System.Drawing.SystemColors.ControlText
    Me.chkAutorizDirigir.Location = New System.Drawing.Point(140, 128)
    Me.chkAutorizDirigir.Name = "chkAutorizDirigir"
    Me.chkAutorizDirigir.Size = New System.Drawing.Size(150, 17)
    Me.chkAutorizDirigir.TabIndex = 99
    Me.chkAutorizDirigir.Text = "Autorizado a Dirigir"
    Me.chkAutorizDirigir.UseVisualStyleBackColor = False
    '
    'chkCracha
    '
    Me.chkCracha.BackColor = System.Drawing.SystemColors.Control
    Me.chkCracha.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.chkCracha.ForeColor = System.Drawing.SystemColors.ControlText
    Me.chkCracha.Location = New System.Drawing.Point(140, 100)
    Me.chkCracha.Name = "chkCracha"
    Me.chkCracha.Size = New System.Drawing.Size(151, 17)
    Me.chkCracha.TabIndex = 98
    Me.chkCracha.Text = "Crachá"
    Me.chkCracha.UseVisualStyleBackColor = False
    '
    'txObservacaoSolicIF
    '
    Me.txObservacaoSolicIF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txObservacaoSolicIF.Location = New System.Drawing.Point(12, 340)
    Me.txObservacaoSolicIF.MaxLength = 2500
    Me.txObservacaoSolicIF.Multiline = True
    Me.txObservacaoSolicIF.Name = "txObservacaoSolicIF"
    Me.txObservacaoSolicIF.Size = New System.Drawing.Size(609, 105)
    Me.txObservacaoSolicIF.TabIndex = 104
    '
    'txNumeroIF
    '
    Me.txNumeroIF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txNumeroIF.Location = New System.Drawing.Point(140, 28)
    Me.txNumeroIF.Name = "txNumeroIF"
    Me.txNumeroIF.Size = New System.Drawing.Size(173, 20)
    Me.txNumeroIF.TabIndex = 96
    '
    'txeDataSolicCracha
    '
    Me.txeDataSolicCracha.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
    Me.txeDataSolicCracha.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
    Me.txeDataSolicCracha.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txeDataSolicCracha.HidePromptOnLeave = True
    Me.txeDataSolicCracha.Location = New System.Drawing.Point(140, 64)
    Me.txeDataSolicCracha.Mask = "##/##/####"
    Me.txeDataSolicCracha.Name = "txeDataSolicCracha"
    Me.txeDataSolicCracha.ResetOnPrompt = False
    Me.txeDataSolicCracha.ResetOnSpace = False
    Me.txeDataSolicCracha.Size = New System.Drawing.Size(81, 20)
    Me.txeDataSolicCracha.TabIndex = 97
    Me.txeDataSolicCracha.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
    '
    'txeDataLibCracha
    '
    Me.txeDataLibCracha.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
    Me.txeDataLibCracha.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
    Me.txeDataLibCracha.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txeDataLibCracha.HidePromptOnLeave = True
    Me.txeDataLibCracha.Location = New System.Drawing.Point(140, 240)
    Me.txeDataLibCracha.Mask = "##/##/####"
    Me.txeDataLibCracha.Name = "txeDataLibCracha"
    Me.txeDataLibCracha.ResetOnPrompt = False
    Me.txeDataLibCracha.ResetOnSpace = False
    Me.txeDataLibCracha.Size = New System.Drawing.Size(81, 20)
    Me.txeDataLibCracha.TabIndex = 102
    Me.txeDataLibCracha.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
    '
    'txeDataEntrFuncArea
    '
    Me.txeDataEntrFuncArea.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
    Me.txeDataEntrFuncArea.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
    Me.txeDataEntrFuncArea.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txeDataEntrFuncArea.HidePromptOnLeave = True
    Me.txeDataEntrFuncArea.Location = New System.Drawing.Point(140, 280)
    Me.txeDataEntrFuncArea.Mask = "##/##/####"
    Me.txeDataEntrFuncArea.Name = "txeDataEntrFuncArea"
    Me.txeDataEntrFuncArea.ResetOnPrompt = False
    Me.txeDataEntrFuncArea.ResetOnSpace = False
    Me.txeDataEntrFuncArea.Size = New System.Drawing.Size(81, 20)
    Me.txeDataEntrFuncArea.TabIndex = 103
    Me.txeDataEntrFuncArea.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
    '
    'txeDataProtIF
    '
    Me.txeDataProtIF.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
    Me.txeDataProtIF.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
    Me.txeDataProtIF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txeDataProtIF.HidePromptOnLeave = True
    Me.txeDataProtIF.Location = New System.Drawing.Point(140, 200)
    Me.txeDataProtIF.Mask = "##/##/####"
    Me.txeDataProtIF.Name = "txeDataProtIF"
    Me.txeDataProtIF.ResetOnPrompt = False
    Me.txeDataProtIF.ResetOnSpace = False
    Me.txeDataProtIF.Size = New System.Drawing.Size(81, 20)
    Me.txeDataProtIF.TabIndex = 101
    Me.txeDataProtIF.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
    '
    'txeDataAssinContr
    '
    Me.txeDataAssinContr.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
    Me.txeDataAssinContr.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
    Me.txeDataAssinContr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txeDataAssinContr.HidePromptOnLeave = True
    Me.txeDataAssinContr.Location = New System.Drawing.Point(140, 160)
    Me.txeDataAssinContr.Mask = "##/##/####"
    Me.txeDataAssinContr.Name = "txeDataAssinContr"
    Me.txeDataAssinContr.ResetOnPrompt = False
    Me.txeDataAssinContr.ResetOnSpace = False
    Me.txeDataAssinContr.Size = New System.Drawing.Size(81, 20)
    Me.txeDataAssinContr.TabIndex = 100
    Me.txeDataAssinContr.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
    '
    'CRDater1_012
    '
    Me.CRDater1_012.BackColor = System.Drawing.SystemColors.Control
    Me.CRDater1_012.BackgroundImage = CType(resources.GetObject("CRDater1_012.BackgroundImage"), System.Drawing.Image)
    Me.CRDater1_012.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.CRDater1_012.Location = New System.Drawing.Point(226, 66)
    Me.CRDater1_012.Name = "CRDater1_012"
    Me.CRDater1_012.Size = New System.Drawing.Size(19, 19)
    Me.CRDater1_012.TabIndex = 123
    '
    'CRDater1_013
    '
    Me.CRDater1_013.BackColor = System.Drawing.SystemColors.Control
    Me.CRDater1_013.BackgroundImage = CType(resources.GetObject("CRDater1_013.BackgroundImage"), System.Drawing.Image)
    Me.CRDater1_013.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.CRDater1_013.Location = New System.Drawing.Point(226, 242)
    Me.CRDater1_013.Name = "CRDater1_013"
    Me.CRDater1_013.Size = New System.Drawing.Size(19, 19)
    Me.CRDater1_013.TabIndex = 124
    '
    'CRDater1_014
    '
    Me.CRDater1_014.BackColor = System.Drawing.SystemColors.Control
    Me.CRDater1_014.BackgroundImage = CType(resources.GetObject("CRDater1_014.BackgroundImage"), System.Drawing.Image)
    Me.CRDater1_014.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.CRDater1_014.Location = New System.Drawing.Point(226, 282)
    Me.CRDater1_014.Name = "CRDater1_014"
    Me.CRDater1_014.Size = New System.Drawing.Size(19, 19)
    Me.CRDater1_014.TabIndex = 125
    '
    'CRDater1_015
    '
    Me.CRDater1_015.BackColor = System.Drawing.SystemColors.Control
    Me.CRDater1_015.BackgroundImage = CType(resources.GetObject("CRDater1_015.BackgroundImage"), System.Drawing.Image)
    Me.CRDater1_015.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.CRDater1_015.Location = New System.Drawing.Point(226, 202)
    Me.CRDater1_015.Name = "CRDater1_015"
    Me.CRDater1_015.Size = New System.Drawing.Size(19, 19)
    Me.CRDater1_015.TabIndex = 126
    '
    'CRDater1_016
    '
    Me.CRDater1_016.BackColor = System.Drawing.SystemColors.Control
    Me.CRDater1_016.BackgroundImage = CType(resources.GetObject("CRDater1_016.BackgroundImage"), System.Drawing.Image)
    Me.CRDater1_016.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.CRDater1_016.Location = New System.Drawing.Point(226, 162)
    Me.CRDater1_016.Name = "CRDater1_016"
    Me.CRDater1_016.Size = New System.Drawing.Size(19, 19)
    Me.CRDater1_016.TabIndex = 127
    '
    'lblDataSolicCracha
    '
    Me.lblDataSolicCracha.BackColor = System.Drawing.SystemColors.Control
    Me.lblDataSolicCracha.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblDataSolicCracha.ForeColor = System.Drawing.Color.Blue
    Me.lblDataSolicCracha.Location = New System.Drawing.Point(244, 68)
    Me.lblDataSolicCracha.Name = "lblDataSolicCracha"
    Me.lblDataSolicCracha.Size = New System.Drawing.Size(145, 13)
    Me.lblDataSolicCracha.TabIndex = 117
    Me.lblDataSolicCracha.Text = "lblDataSolicCracha"
    '
    'lblDataLibCracha
    '
    Me.lblDataLibCracha.BackColor = System.Drawing.SystemColors.Control
    Me.lblDataLibCracha.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblDataLibCracha.ForeColor = System.Drawing.Color.Blue
    Me.lblDataLibCracha.Location = New System.Drawing.Point(248, 244)
    Me.lblDataLibCracha.Name = "lblDataLibCracha"
    Me.lblDataLibCracha.Size = New System.Drawing.Size(145, 13)
    Me.lblDataLibCracha.TabIndex = 116
    Me.lblDataLibCracha.Text = "lblDataLibCracha"
    '
    'lblDataEntrFuncArea
    '
    Me.lblDataEntrFuncArea.BackColor = System.Drawing.SystemColors.Control
    Me.lblDataEntrFuncArea.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblDataEntrFuncArea.ForeColor = System.Drawing.Color.Blue
    Me.lblDataEntrFuncArea.Location = New System.Drawing.Point(248, 284)
    Me.lblDataEntrFuncArea.Name = "lblDataEntrFuncArea"
    Me.lblDataEntrFuncArea.Size = New System.Drawing.Size(145, 13)
    Me.lblDataEntrFuncArea.TabIndex = 115
    Me.lblDataEntrFuncArea.Text = "lblDataEntrFuncArea"
    '
    'lblDataProtIF
    '
    Me.lblDataProtIF.BackColor = System.Drawing.SystemColors.Control
    Me.lblDataProtIF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblDataProtIF.ForeColor = System.Drawing.Color.Blue
    Me.lblDataProtIF.Location = New System.Drawing.Point(248, 204)
    Me.lblDataProtIF.Name = "lblDataProtIF"
    Me.lblDataProtIF.Size = New System.Drawing.Size(145, 13)
    Me.lblDataProtIF.TabIndex = 114
    Me.lblDataProtIF.Text = "lblDataProtIF"
    '
    'lblDataAssinContr
    '
    Me.lblDataAssinContr.BackColor = System.Drawing.SystemColors.Control
    Me.lblDataAssinContr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblDataAssinContr.ForeColor = System.Drawing.Color.Blue
    Me.lblDataAssinContr.Location = New System.Drawing.Point(248, 164)
    Me.lblDataAssinContr.Name = "lblDataAssinContr"
    Me.lblDataAssinContr.Size = New System.Drawing.Size(145, 13)
    Me.lblDataAssinContr.TabIndex = 113
    Me.lblDataAssinContr.Text = "lblDataAssinContr"
    '
    'Label65
    '
    Me.Label65.AutoSize = True
    Me.Label65.BackColor = System.Drawing.SystemColors.Control
    Me.Label65.BackStyle = VBLibrary.VB6BackStyleConstants.vb6BSTransparent
    Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label65.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label65.Location = New System.Drawing.Point(11, 324)
    Me.Label65.Name = "Label65"
    Me.Label65.Size = New System.Drawing.Size(65, 13)
    Me.Label65.TabIndex = 110
    Me.Label65.Text = "Observação"
    '
    'Label62
    '
    Me.Label62.AutoSize = True
    Me.Label62.BackColor = System.Drawing.SystemColors.Control
    Me.Label62.BackStyle = VBLibrary.VB6BackStyleConstants.vb6BSTransparent
    Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label62.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label62.Location = New System.Drawing.Point(12, 163)
    Me.Label62.Name = "Label62"
    Me.Label62.Size = New System.Drawing.Size(125, 13)
    Me.Label62.TabIndex = 109
    Me.Label62.Text = "Data Assinatura Contrato"
    '
    'Label61
    '
    Me.Label61.AutoSize = True
    Me.Label61.BackColor = System.Drawing.SystemColors.Control
    Me.Label61.BackStyle = VBLibrary.VB6BackStyleConstants.vb6BSTransparent
    Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label61.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label61.Location = New System.Drawing.Point(12, 203)
    Me.Label61.Name = "Label61"
    Me.Label61.Size = New System.Drawing.Size(90, 13)
    Me.Label61.TabIndex = 108
    Me.Label61.Text = "Data Protocolo IF"
    '
    'Label60
    '
    Me.Label60.AutoSize = True
    Me.Label60.BackColor = System.Drawing.SystemColors.Control
    Me.Label60.BackStyle = VBLibrary.VB6BackStyleConstants.vb6BSTransparent
    Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label60.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label60.Location = New System.Drawing.Point(12, 243)
    Me.Label60.Name = "Label60"
    Me.Label60.Size = New System.Drawing.Size(91, 13)
    Me.Label60.TabIndex = 107
    Me.Label60.Text = "Liberação Crachá"
    '
    'Label59
    '
    Me.Label59.AutoSize = True
    Me.Label59.BackColor = System.Drawing.SystemColors.Control
    Me.Label59.BackStyle = VBLibrary.VB6BackStyleConstants.vb6BSTransparent
    Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label59.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label59.Location = New System.Drawing.Point(12, 283)
    Me.Label59.Name = "Label59"
    Me.Label59.Size = New System.Drawing.Size(99, 13)
    Me.Label59.TabIndex = 106
    Me.Label59.Text = "Entr. Func. na Área"
    '
    'Label55
    '
    Me.Label55.AutoSize = True
    Me.Label55.BackColor = System.Drawing.SystemColors.Control
    Me.Label55.BackStyle = VBLibrary.VB6BackStyleConstants.vb6BSTransparent
    Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label55.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label55.Location = New System.Drawing.Point(12, 67)
    Me.Label55.Name = "Label55"
    Me.Label55.Size = New System.Drawing.Size(122, 13)
    Me.Label55.TabIndex = 105
    Me.Label55.Text = "Data Solicitação Crachá"
    '
    'Label54
    '
    Me.Label54.AutoSize = True
    Me.Label54.BackColor = System.Drawing.SystemColors.Control
    Me.Label54.BackStyle = VBLibrary.VB6BackStyleConstants.vb6BSTransparent
    Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label54.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label54.Location = New System.Drawing.Point(12, 32)
    Me.Label54.Name = "Label54"
    Me.Label54.Size = New System.Drawing.Size(56, 13)
    Me.Label54.TabIndex = 95
    Me.Label54.Text = "Número IF"
    '
    'SSTab1_TabPage6
    '
    Me.SSTab1_TabPage6.BackColor = System.Drawing.SystemColors.Control
    Me.SSTab1_TabPage6.Controls.Add(Me.txObservacao)
    Me.SSTab1_TabPage6.Controls.Add(Me.Label56)
    Me.SSTab1_TabPage6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.SSTab1_TabPage6.Location = New System.Drawing.Point(4, 44)
    Me.SSTab1_TabPage6.Name = "SSTab1_TabPage6"
    Me.SSTab1_TabPage6.Size = New System.Drawing.Size(638, 459)
    Me.SSTab1_TabPage6.TabIndex = 6
    Me.SSTab1_TabPage6.Text = "Observações"
    '
    'txObservacao
    '
    Me.txObservacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txObservacao.Location = New System.Drawing.Point(16, 44)
    Me.txObservacao.MaxLength = 255
    Me.txObservacao.Multiline = True
    Me.txObservacao.Name = "txObservacao"
    Me.txObservacao.ScrollBars = VBLibrary.VBRUN.ScrollBarConstants.vbVertical
    Me.txObservacao.Size = New System.Drawing.Size(601, 237)
    Me.txObservacao.TabIndex = 27
    '
    'Label56
    '
    Me.Label56.AutoSize = True
    Me.Label56.BackColor = System.Drawing.SystemColors.Control
    Me.Label56.BackStyle = VBLibrary.VB6BackStyleConstants.vb6BSTransparent
    Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label56.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label56.Location = New System.Drawing.Point(13, 28)
    Me.Label56.Name = "Label56"
    Me.Label56.Size = New System.Drawing.Size(65, 13)
    Me.Label56.TabIndex = 111
    Me.Label56.Text = "Observação"
    '
    'SSTab1_TabPage7
    '
    Me.SSTab1_TabPage7.BackColor = System.Drawing.SystemColors.Control
    Me.SSTab1_TabPage7.Controls.Add(Me.TVProcSel)
    Me.SSTab1_TabPage7.Controls.Add(Me.Label57)
    Me.SSTab1_TabPage7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.SSTab1_TabPage7.Location = New System.Drawing.Point(4, 44)
    Me.SSTab1_TabPage7.Name = "SSTab1_TabPage7"
    Me.SSTab1_TabPage7.Size = New System.Drawing.Size(638, 459)
    Me.SSTab1_TabPage7.TabIndex = 7
    Me.SSTab1_TabPage7.Text = "Processos Seletivos"
    '
    'TVProcSel
    '
    Me.TVProcSel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TVProcSel.Indent = 38
    Me.TVProcSel.LabelEdit = VBLibrary.MSComctlLib.LabelEditConstants.tvwAutomatic
    Me.TVProcSel.Location = New System.Drawing.Point(16, 44)
    Me.TVProcSel.Name = "TVProcSel"
    Me.TVProcSel.ShowRootLines = False
    Me.TVProcSel.Size = New System.Drawing.Size(601, 317)
    Me.TVProcSel.TabIndex = 26
    '
    'Label57
    '
    Me.Label57.AutoSize = True
    Me.Label57.BackColor = System.Drawing.SystemColors.Control
    Me.Label57.BackStyle = VBLibrary.VB6BackStyleConstants.vb6BSTransparent
    Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label57.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label57.Location = New System.Drawing.Point(13, 28)
    Me.Label57.Name = "Label57"
    Me.Label57.Size = New System.Drawing.Size(102, 13)
    Me.Label57.TabIndex = 112
    Me.Label57.Text = "Processos Seletivos"
    '
    'SSTab1_TabPage8
    '
    Me.SSTab1_TabPage8.BackColor = System.Drawing.SystemColors.Control
    Me.SSTab1_TabPage8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.SSTab1_TabPage8.Location = New System.Drawing.Point(4, 44)
    Me.SSTab1_TabPage8.Name = "SSTab1_TabPage8"
    Me.SSTab1_TabPage8.Size = New System.Drawing.Size(638, 459)
    Me.SSTab1_TabPage8.TabIndex = 8
    Me.SSTab1_TabPage8.Text = "Tab 8"
    '
    'SSTab1_TabPage9
    '
    Me.SSTab1_TabPage9.BackColor = System.Drawing.SystemColors.Control
    Me.SSTab1_TabPage9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.SSTab1_TabPage9.Location = New System.Drawing.Point(4, 44)
    Me.SSTab1_TabPage9.Name = "SSTab1_TabPage9"
    Me.SSTab1_TabPage9.Size = New System.Drawing.Size(638, 459)
    Me.SSTab1_TabPage9.TabIndex = 9
    Me.SSTab1_TabPage9.Text = "Tab 9"
    '
    'SSTab1_TabPage10
    '
    Me.SSTab1_TabPage10.BackColor = System.Drawing.SystemColors.Control
    Me.SSTab1_TabPage10.Controls.Add(Me.Label12)
    Me.SSTab1_TabPage10.Controls.Add(Me.txObjetivos)
    Me.SSTab1_TabPage10.Location = New System.Drawing.Point(4, 44)
    Me.SSTab1_TabPage10.Name = "SSTab1_TabPage10"
    Me.SSTab1_TabPage10.Padding = New System.Windows.Forms.Padding(3)
    Me.SSTab1_TabPage10.Size = New System.Drawing.Size(638, 459)
    Me.SSTab1_TabPage10.TabIndex = 10
    Me.SSTab1_TabPage10.Text = "Objetivos"
    '
    'Label12
    '
    Me.Label12.AutoSize = True
    Me.Label12.Location = New System.Drawing.Point(13, 27)
    Me.Label12.Name = "Label12"
    Me.Label12.Size = New System.Drawing.Size(51, 13)
    Me.Label12.TabIndex = 1
    Me.Label12.Text = "Objetivos"
    '
    'txObjetivos
    '
    Me.txObjetivos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.txObjetivos.Location = New System.Drawing.Point(16, 44)
    Me.txObjetivos.MaxLength = 1000
    Me.txObjetivos.Multiline = True
    Me.txObjetivos.Name = "txObjetivos"
    Me.txObjetivos.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
    Me.txObjetivos.Size = New System.Drawing.Size(601, 237)
    Me.txObjetivos.TabIndex = 27
    '
    'Line4
    '
    Me.Line4.Container = Me.SSTab1_TabPage2
    Me.Line4.Name = "Line4"
    Me.Line4.Name6 = "Line4"
    Me.Line4.ParentForm = Me
    Me.Line4.X1 = 180.0!
    Me.Line4.X2 = 9420.0!
    Me.Line4.Y1 = 4384.545!
    Me.Line4.Y2 = 4384.545!
    '
    'Line3
    '
    Me.Line3.Container = Me.SSTab1_TabPage2
    Me.Line3.Name = "Line3"
    Me.Line3.Name6 = "Line3"
    Me.Line3.ParentForm = Me
    Me.Line3.X1 = 180.0!
    Me.Line3.X2 = 9360.0!
    Me.Line3.Y1 = 3364.545!
    Me.Line3.Y2 = 3364.545!
    '
    'Line2
    '
    Me.Line2.Container = Me.SSTab1_TabPage2
    Me.Line2.Name = "Line2"
    Me.Line2.Name6 = "Line2"
    Me.Line2.ParentForm = Me
    Me.Line2.X1 = 180.0!
    Me.Line2.X2 = 9360.0!
    Me.Line2.Y1 = 2524.545!
    Me.Line2.Y2 = 2524.545!
    '
    'Line1
    '
    Me.Line1.Container = Me.SSTab1_TabPage2
    Me.Line1.Name = "Line1"
    Me.Line1.Name6 = "Line1"
    Me.Line1.ParentForm = Me
    Me.Line1.X1 = 180.0!
    Me.Line1.X2 = 9420.0!
    Me.Line1.Y1 = 544.5454!
    Me.Line1.Y2 = 544.5454!
    '
    'CRTBAR1
    '
    Me.CRTBAR1.Align = VBLibrary.VBRUN.AlignConstants.vbAlignTop
    Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
    Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
    Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
    Me.CRTBAR1.Name = "CRTBAR1"
    Me.CRTBAR1.Size = New System.Drawing.Size(658, 39)
    Me.CRTBAR1.TabIndex = 20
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
    Me.stBar_Control.Size = New System.Drawing.Size(658, 22)
    Me.stBar_Control.TabIndex = 24
    '
    'stBar_Panel1
    '
    Me.stBar_Panel1.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
    Me.stBar_Panel1.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
    Me.stBar_Panel1.DoubleClickEnabled = True
    Me.stBar_Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.stBar_Panel1.ForeColor = System.Drawing.SystemColors.ControlText
    Me.stBar_Panel1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.stBar_Panel1.Name = "stBar_Panel1"
    Me.stBar_Panel1.Size = New System.Drawing.Size(4, 17)
    Me.stBar_Panel1.Tag = "AutoSize" & Global.Microsoft.VisualBasic.ChrW(13) & "2" & Global.Microsoft.VisualBasic.ChrW(10) & "MinWidth" & Global.Microsoft.VisualBasic.ChrW(13) & "1000" & Global.Microsoft.VisualBasic.ChrW(10)
    Me.stBar_Panel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.stBar_Panel1.ToolTipText = "Tipo de Operação"
    '
    'stBar_Panel2
    '
    Me.stBar_Panel2.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
    Me.stBar_Panel2.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
    Me.stBar_Panel2.DoubleClickEnabled = True
    Me.stBar_Panel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.stBar_Panel2.ForeColor = System.Drawing.SystemColors.ControlText
    Me.stBar_Panel2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.stBar_Panel2.Name = "stBar_Panel2"
    Me.stBar_Panel2.Size = New System.Drawing.Size(4, 17)
    Me.stBar_Panel2.Tag = "AutoSize" & Global.Microsoft.VisualBasic.ChrW(13) & "2" & Global.Microsoft.VisualBasic.ChrW(10) & "MinWidth" & Global.Microsoft.VisualBasic.ChrW(13) & "1200" & Global.Microsoft.VisualBasic.ChrW(10)
    Me.stBar_Panel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.stBar_Panel2.ToolTipText = "Tipo de Cadastro"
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
    Me.stBar_Panel3.Tag = "MinWidth" & Global.Microsoft.VisualBasic.ChrW(13) & "1200" & Global.Microsoft.VisualBasic.ChrW(10)
    Me.stBar_Panel3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.stBar_Panel3.ToolTipText = "Natureza da Pessoa (Fisica/Juridica)"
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
    Me.stBar_Panel4.Tag = "MinWidth" & Global.Microsoft.VisualBasic.ChrW(13) & "950" & Global.Microsoft.VisualBasic.ChrW(10)
    Me.stBar_Panel4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.stBar_Panel4.ToolTipText = "Número de Inscrição"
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
    Me.stBar_Panel5.ToolTipText = "Nome do Candidato"
    '
    'f76CadCandidatoNew
    '
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
    Me.AutoSize = True
    Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
    Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
    Me.ClientSize = New System.Drawing.Size(658, 623)
    Me.Controls.Add(Me.stBar)
    Me.Controls.Add(Me.SSTab1)
    Me.Controls.Add(Me.stBar_Control)
    Me.Controls.Add(Me.CRTBAR1)
    Me.Controls.Add(Me.Picture1)
    Me.HelpContextID = 50101200
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.Location = New System.Drawing.Point(0, -3)
    Me.MaxButton = False
    Me.MDIChild = True
    Me.Name = "f76CadCandidatoNew"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
    Me.Text = "Cadastro de Pessoal"
    CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.Picture1.ResumeLayout(False)
    Me.Picture1.PerformLayout()
    CType(Me.SSTab1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.SSTab1.ResumeLayout(False)
    Me.SSTab1_TabPage0.ResumeLayout(False)
    Me.SSTab1_TabPage0.PerformLayout()
    CType(Me.CRDater1_000, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.PL1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.Frame1.ResumeLayout(False)
    Me.Frame6.ResumeLayout(False)
    Me.Frame2.ResumeLayout(False)
    Me.Frame3.ResumeLayout(False)
    Me.Frame4.ResumeLayout(False)
    Me.Frame8.ResumeLayout(False)
    Me.Frame7.ResumeLayout(False)
    Me.Frame7.PerformLayout()
    Me.SSTab1_TabPage2.ResumeLayout(False)
    Me.SSTab1_TabPage2.PerformLayout()
    Me.Frame5.ResumeLayout(False)
    Me.Frame5.PerformLayout()
    CType(Me.CRDater1_002, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.CRDater1_001, System.ComponentModel.ISupportInitialize).EndInit()
    Me.SSTab1_TabPage3.ResumeLayout(False)
    Me.SSTab1_TabPage3.PerformLayout()
    Me.frEdicaoTrein.ResumeLayout(False)
    Me.frEdicaoTrein.PerformLayout()
    CType(Me.CRDater1_010, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.CRDater1_011, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.grTrein, System.ComponentModel.ISupportInitialize).EndInit()
    Me.SSTab1_TabPage4.ResumeLayout(False)
    Me.SSTab1_TabPage4.PerformLayout()
    CType(Me.CRDater1_003, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.CRDater1_004, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.CRDater1_005, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.CRDater1_006, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.CRDater1_007, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.CRDater1_008, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.CRDater1_009, System.ComponentModel.ISupportInitialize).EndInit()
    Me.SSTab1_TabPage5.ResumeLayout(False)
    Me.SSTab1_TabPage5.PerformLayout()
    CType(Me.CRDater1_012, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.CRDater1_013, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.CRDater1_014, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.CRDater1_015, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.CRDater1_016, System.ComponentModel.ISupportInitialize).EndInit()
    Me.SSTab1_TabPage6.ResumeLayout(False)
    Me.SSTab1_TabPage6.PerformLayout()
    Me.SSTab1_TabPage7.ResumeLayout(False)
    Me.SSTab1_TabPage7.PerformLayout()
    Me.SSTab1_TabPage10.ResumeLayout(False)
    Me.SSTab1_TabPage10.PerformLayout()
    CType(Me.Line4, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Line3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Line2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Line1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.stBar, System.ComponentModel.ISupportInitialize).EndInit()
    Me.stBar_Control.ResumeLayout(False)
    Me.stBar_Control.PerformLayout()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub

End Class
