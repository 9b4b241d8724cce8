Partial Friend Class sSelAdm
  Inherits VBLibrary.VB6Form

#Region "Windows Form Designer generated code "
  <DebuggerStepThrough()> Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(sSelAdm))
    Me.PL1 = New CRPLst80.PL
    Me.frMatrInicial = New VBLibrary.VB6Frame
    Me.txMatrInicial = New VBLibrary.VB6TextBox
    Me.Label5 = New VBLibrary.VB6Label
    Me.lblTabSalNome = New VBLibrary.VB6Label
    Me.cmdPrograma = New VBLibrary.VB6CommandButton
    Me.List1 = New VBLibrary.VB6CheckedListBox
    Me.cmdDesmarcaTodos = New VBLibrary.VB6CommandButton
    Me.cmdSelTodos = New VBLibrary.VB6CommandButton
    Me.cmdOK = New VBLibrary.VB6CommandButton
    Me.Frame1 = New VBLibrary.VB6Frame
    Me.txOpcao2 = New VBLibrary.VB6MaskEdBox
    Me.txOpcao1 = New VBLibrary.VB6MaskEdBox
    Me.grcot = New VBLibrary.VB6MSFlexGrid
    Me.cmdCancel = New VBLibrary.VB6CommandButton
    Me.cmdExclui = New VBLibrary.VB6CommandButton
    Me.cmdInclui = New VBLibrary.VB6CommandButton
    Me.cmdExecSelec = New VBLibrary.VB6CommandButton
    Me.cbCond2 = New VBLibrary.VB6ComboBox
    Me.cmdPList_001 = New VBLibrary.VB6CommandButton
    Me.cbCond1 = New VBLibrary.VB6ComboBox
    Me.cmdPList_000 = New VBLibrary.VB6CommandButton
    Me.cbCampo = New VBLibrary.VB6ComboBox
    Me.Shape1 = New VBLibrary.VB6Shape
    Me.Label1 = New VBLibrary.VB6Label
    CType(Me.PL1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.frMatrInicial.SuspendLayout()
    Me.Frame1.SuspendLayout()
    CType(Me.grcot, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Shape1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'PL1
    '
    Me.PL1.BackColor = System.Drawing.SystemColors.Control
    Me.PL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.PL1.InvisibleAtRuntime = True
    Me.PL1.KeyPreview = True
    Me.PL1.Location = New System.Drawing.Point(396, 360)
    Me.PL1.Name = "PL1"
    Me.PL1.Size = New System.Drawing.Size(22, 22)
    Me.PL1.TabIndex = 0
    '
    'frMatrInicial
    '
    Me.frMatrInicial.BackColor = System.Drawing.SystemColors.Control
    Me.frMatrInicial.Controls.Add(Me.txMatrInicial)
    Me.frMatrInicial.Controls.Add(Me.Label5)
    Me.frMatrInicial.Controls.Add(Me.lblTabSalNome)
    Me.frMatrInicial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.frMatrInicial.ForeColor = System.Drawing.SystemColors.ControlText
    Me.frMatrInicial.Location = New System.Drawing.Point(556, 364)
    Me.frMatrInicial.Name = "frMatrInicial"
    Me.frMatrInicial.Size = New System.Drawing.Size(369, 61)
    Me.frMatrInicial.TabIndex = 19
    Me.frMatrInicial.TabStop = False
    Me.frMatrInicial.Text = "Informe a matrícula inicial"
    '
    'txMatrInicial
    '
    Me.txMatrInicial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txMatrInicial.Location = New System.Drawing.Point(8, 32)
    Me.txMatrInicial.MaxLength = 9
    Me.txMatrInicial.Name = "txMatrInicial"
    Me.txMatrInicial.Size = New System.Drawing.Size(105, 20)
    Me.txMatrInicial.TabIndex = 20
    '
    'Label5
    '
    Me.Label5.AutoSize = True
    Me.Label5.BackColor = System.Drawing.SystemColors.Control
    Me.Label5.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
    Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label5.Location = New System.Drawing.Point(5, 16)
    Me.Label5.Name = "Label5"
    Me.Label5.Size = New System.Drawing.Size(52, 13)
    Me.Label5.TabIndex = 22
    Me.Label5.Text = "Matrícula"
    '
    'lblTabSalNome
    '
    Me.lblTabSalNome.BackColor = System.Drawing.SystemColors.Control
    Me.lblTabSalNome.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblTabSalNome.ForeColor = System.Drawing.Color.Blue
    Me.lblTabSalNome.Location = New System.Drawing.Point(118, 16)
    Me.lblTabSalNome.Name = "lblTabSalNome"
    Me.lblTabSalNome.Size = New System.Drawing.Size(247, 40)
    Me.lblTabSalNome.TabIndex = 21
    Me.lblTabSalNome.Text = "Caso não seja informada a matrícula inicial, a atribuição de matrículas segue a o" & _
        "rdem de matrículas livres."
    '
    'cmdPrograma
    '
    Me.cmdPrograma.BackColor = System.Drawing.Color.Silver
    Me.cmdPrograma.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cmdPrograma.ForeColor = System.Drawing.SystemColors.ControlText
    Me.cmdPrograma.Location = New System.Drawing.Point(364, 400)
    Me.cmdPrograma.Name = "cmdPrograma"
    Me.cmdPrograma.Size = New System.Drawing.Size(117, 22)
    Me.cmdPrograma.TabIndex = 18
    Me.cmdPrograma.Text = "Processa Admissão"
    Me.cmdPrograma.UseVisualStyleBackColor = False
    '
    'List1
    '
    Me.List1.CheckOnClick = True
    Me.List1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.List1.Location = New System.Drawing.Point(12, 8)
    Me.List1.Name = "List1"
    Me.List1.Size = New System.Drawing.Size(317, 379)
    Me.List1.TabIndex = 16
    '
    'cmdDesmarcaTodos
    '
    Me.cmdDesmarcaTodos.BackColor = System.Drawing.SystemColors.Control
    Me.cmdDesmarcaTodos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cmdDesmarcaTodos.ForeColor = System.Drawing.SystemColors.ControlText
    Me.cmdDesmarcaTodos.Location = New System.Drawing.Point(132, 404)
    Me.cmdDesmarcaTodos.Name = "cmdDesmarcaTodos"
    Me.cmdDesmarcaTodos.Size = New System.Drawing.Size(105, 22)
    Me.cmdDesmarcaTodos.TabIndex = 3
    Me.cmdDesmarcaTodos.Text = "Desmarca Todos"
    Me.cmdDesmarcaTodos.UseVisualStyleBackColor = False
    '
    'cmdSelTodos
    '
    Me.cmdSelTodos.BackColor = System.Drawing.SystemColors.Control
    Me.cmdSelTodos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cmdSelTodos.ForeColor = System.Drawing.SystemColors.ControlText
    Me.cmdSelTodos.Location = New System.Drawing.Point(20, 404)
    Me.cmdSelTodos.Name = "cmdSelTodos"
    Me.cmdSelTodos.Size = New System.Drawing.Size(105, 22)
    Me.cmdSelTodos.TabIndex = 2
    Me.cmdSelTodos.Text = "Seleciona Todos"
    Me.cmdSelTodos.UseVisualStyleBackColor = False
    '
    'cmdOK
    '
    Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
    Me.cmdOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
    Me.cmdOK.Location = New System.Drawing.Point(248, 404)
    Me.cmdOK.Name = "cmdOK"
    Me.cmdOK.Size = New System.Drawing.Size(75, 22)
    Me.cmdOK.TabIndex = 1
    Me.cmdOK.Text = "&Sai"
    Me.cmdOK.UseVisualStyleBackColor = False
    '
    'Frame1
    '
    Me.Frame1.BackColor = System.Drawing.SystemColors.Control
    Me.Frame1.Controls.Add(Me.txOpcao2)
    Me.Frame1.Controls.Add(Me.txOpcao1)
    Me.Frame1.Controls.Add(Me.grcot)
    Me.Frame1.Controls.Add(Me.cmdCancel)
    Me.Frame1.Controls.Add(Me.cmdExclui)
    Me.Frame1.Controls.Add(Me.cmdInclui)
    Me.Frame1.Controls.Add(Me.cmdExecSelec)
    Me.Frame1.Controls.Add(Me.cbCond2)
    Me.Frame1.Controls.Add(Me.cmdPList_001)
    Me.Frame1.Controls.Add(Me.cbCond1)
    Me.Frame1.Controls.Add(Me.cmdPList_000)
    Me.Frame1.Controls.Add(Me.cbCampo)
    Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Frame1.Location = New System.Drawing.Point(336, 2)
    Me.Frame1.Name = "Frame1"
    Me.Frame1.Size = New System.Drawing.Size(589, 357)
    Me.Frame1.TabIndex = 0
    Me.Frame1.TabStop = False
    Me.Frame1.Text = "Filtros de Seleção "
    '
    'txOpcao2
    '
    Me.txOpcao2.AllowPromptAsInput = False
    Me.txOpcao2.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
    Me.txOpcao2.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
    Me.txOpcao2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txOpcao2.HidePromptOnLeave = True
    Me.txOpcao2.Location = New System.Drawing.Point(425, 296)
    Me.txOpcao2.Name = "txOpcao2"
    Me.txOpcao2.ResetOnPrompt = False
    Me.txOpcao2.ResetOnSpace = False
    Me.txOpcao2.Size = New System.Drawing.Size(121, 20)
    Me.txOpcao2.TabIndex = 15
    Me.txOpcao2.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
    '
    'txOpcao1
    '
    Me.txOpcao1.AllowPromptAsInput = False
    Me.txOpcao1.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
    Me.txOpcao1.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
    Me.txOpcao1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txOpcao1.HidePromptOnLeave = True
    Me.txOpcao1.Location = New System.Drawing.Point(160, 296)
    Me.txOpcao1.Name = "txOpcao1"
    Me.txOpcao1.ResetOnPrompt = False
    Me.txOpcao1.ResetOnSpace = False
    Me.txOpcao1.Size = New System.Drawing.Size(121, 20)
    Me.txOpcao1.TabIndex = 14
    Me.txOpcao1.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
    '
    'grcot
    '
    Me.grcot.AllowBigSelection = False
    Me.grcot.AllowUserResizing = VBLibrary.MSFlexGridLib.AllowUserResizeSettings.flexResizeColumns
    Me.grcot.Appearance = VBLibrary.MSFlexGridLib.AppearanceSettings.flexFlat
    Me.grcot.BackColorBkg = System.Drawing.Color.Empty
    Me.grcot.BackColorFixed = System.Drawing.Color.Empty
    Me.grcot.BackColorSel = System.Drawing.Color.Empty
    Me.grcot.BorderStyle = VBLibrary.MSFlexGridLib.BorderStyleSettings.flexBorderNone
    Me.grcot.FocusRect = VBLibrary.MSFlexGridLib.FocusRectSettings.flexFocusNone
    Me.grcot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.grcot.ForeColorFixed = System.Drawing.Color.Empty
    Me.grcot.ForeColorSel = System.Drawing.Color.Empty
    Me.grcot.FormatString = Nothing
    Me.grcot.GridColor = System.Drawing.Color.Empty
    Me.grcot.GridColorFixed = System.Drawing.Color.Empty
    Me.grcot.GridLines = VBLibrary.MSFlexGridLib.GridLineSettings.flexGridNone
    Me.grcot.GridLinesFixed = VBLibrary.MSFlexGridLib.GridLineSettings.flexGridNone
    Me.grcot.GridLineWidth = CType(0, Short)
    Me.grcot.HighLight = VBLibrary.MSFlexGridLib.HighLightSettings.flexHighlightNever
    Me.grcot.Location = New System.Drawing.Point(8, 16)
    Me.grcot.Name = "grcot"
    Me.grcot.Redraw = False
    Me.grcot.Size = New System.Drawing.Size(577, 241)
    Me.grcot.TabIndex = 13
    '
    'cmdCancel
    '
    Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
    Me.cmdCancel.Enabled = False
    Me.cmdCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
    Me.cmdCancel.Location = New System.Drawing.Point(308, 328)
    Me.cmdCancel.Name = "cmdCancel"
    Me.cmdCancel.Size = New System.Drawing.Size(73, 22)
    Me.cmdCancel.TabIndex = 12
    Me.cmdCancel.Text = "&Cancela"
    Me.cmdCancel.UseVisualStyleBackColor = False
    Me.cmdCancel.Visible = False
    '
    'cmdExclui
    '
    Me.cmdExclui.BackColor = System.Drawing.SystemColors.Control
    Me.cmdExclui.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cmdExclui.ForeColor = System.Drawing.SystemColors.ControlText
    Me.cmdExclui.Location = New System.Drawing.Point(225, 328)
    Me.cmdExclui.Name = "cmdExclui"
    Me.cmdExclui.Size = New System.Drawing.Size(78, 22)
    Me.cmdExclui.TabIndex = 11
    Me.cmdExclui.TabStop = False
    Me.cmdExclui.Text = "Limpa Filtros"
    Me.cmdExclui.UseVisualStyleBackColor = False
    '
    'cmdInclui
    '
    Me.cmdInclui.BackColor = System.Drawing.SystemColors.Control
    Me.cmdInclui.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cmdInclui.ForeColor = System.Drawing.SystemColors.ControlText
    Me.cmdInclui.Location = New System.Drawing.Point(148, 328)
    Me.cmdInclui.Name = "cmdInclui"
    Me.cmdInclui.Size = New System.Drawing.Size(73, 22)
    Me.cmdInclui.TabIndex = 10
    Me.cmdInclui.Text = "&Registra"
    Me.cmdInclui.UseVisualStyleBackColor = False
    '
    'cmdExecSelec
    '
    Me.cmdExecSelec.BackColor = System.Drawing.SystemColors.Control
    Me.cmdExecSelec.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cmdExecSelec.ForeColor = System.Drawing.SystemColors.ControlText
    Me.cmdExecSelec.Location = New System.Drawing.Point(428, 328)
    Me.cmdExecSelec.Name = "cmdExecSelec"
    Me.cmdExecSelec.Size = New System.Drawing.Size(114, 22)
    Me.cmdExecSelec.TabIndex = 9
    Me.cmdExecSelec.Text = "Executa Seleção"
    Me.cmdExecSelec.UseVisualStyleBackColor = False
    '
    'cbCond2
    '
    Me.cbCond2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cbCond2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cbCond2.Location = New System.Drawing.Point(313, 296)
    Me.cbCond2.Name = "cbCond2"
    Me.cbCond2.Size = New System.Drawing.Size(105, 21)
    Me.cbCond2.Style = VBLibrary.VBRUN.ComboBoxConstants.vbComboDropdownList
    Me.cbCond2.TabIndex = 8
    '
    'cmdPList_001
    '
    Me.cmdPList_001.BackColor = System.Drawing.SystemColors.Control
    Me.cmdPList_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cmdPList_001.ForeColor = System.Drawing.SystemColors.ControlText
    Me.cmdPList_001.Location = New System.Drawing.Point(549, 295)
    Me.cmdPList_001.Name = "cmdPList_001"
    Me.cmdPList_001.Picture = CType(resources.GetObject("cmdPList_001.Picture"), System.Drawing.Image)
    Me.cmdPList_001.Size = New System.Drawing.Size(24, 22)
    Me.cmdPList_001.TabIndex = 7
    Me.cmdPList_001.Text = "..."
    Me.cmdPList_001.UseVisualStyleBackColor = False
    '
    'cbCond1
    '
    Me.cbCond1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cbCond1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cbCond1.Location = New System.Drawing.Point(44, 296)
    Me.cbCond1.Name = "cbCond1"
    Me.cbCond1.Size = New System.Drawing.Size(105, 21)
    Me.cbCond1.Style = VBLibrary.VBRUN.ComboBoxConstants.vbComboDropdownList
    Me.cbCond1.TabIndex = 6
    '
    'cmdPList_000
    '
    Me.cmdPList_000.BackColor = System.Drawing.SystemColors.Control
    Me.cmdPList_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cmdPList_000.ForeColor = System.Drawing.SystemColors.ControlText
    Me.cmdPList_000.Location = New System.Drawing.Point(284, 295)
    Me.cmdPList_000.Name = "cmdPList_000"
    Me.cmdPList_000.Picture = CType(resources.GetObject("cmdPList_000.Picture"), System.Drawing.Image)
    Me.cmdPList_000.Size = New System.Drawing.Size(24, 22)
    Me.cmdPList_000.TabIndex = 5
    Me.cmdPList_000.Text = "..."
    Me.cmdPList_000.UseVisualStyleBackColor = False
    '
    'cbCampo
    '
    Me.cbCampo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cbCampo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cbCampo.Location = New System.Drawing.Point(20, 268)
    Me.cbCampo.Name = "cbCampo"
    Me.cbCampo.Size = New System.Drawing.Size(129, 21)
    Me.cbCampo.Style = VBLibrary.VBRUN.ComboBoxConstants.vbComboDropdownList
    Me.cbCampo.TabIndex = 4
    '
    'Shape1
    '
    Me.Shape1.BorderColor = System.Drawing.Color.Red
    Me.Shape1.Container = Me
    Me.Shape1.FillColor = System.Drawing.Color.White
    Me.Shape1.Height = 555.0!
    Me.Shape1.Left = 5340.0!
    Me.Shape1.Name = "Shape1"
    Me.Shape1.Name6 = "Shape1"
    Me.Shape1.ParentForm = Me
    Me.Shape1.Top = 5880.0!
    Me.Shape1.Width = 1995.0!
    '
    'Label1
    '
    Me.Label1.BackColor = System.Drawing.Color.White
    Me.Label1.BorderStyle = VBLibrary.VB6BorderStyleConstants.vb6FixedSingle
    Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label1.Location = New System.Drawing.Point(12, 8)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(317, 379)
    Me.Label1.TabIndex = 17
    Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
    '
    'sSelAdm
    '
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
    Me.AutoSize = True
    Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
    Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.FixedSingle
    Me.ClientSize = New System.Drawing.Size(932, 440)
    Me.Controls.Add(Me.PL1)
    Me.Controls.Add(Me.frMatrInicial)
    Me.Controls.Add(Me.cmdPrograma)
    Me.Controls.Add(Me.List1)
    Me.Controls.Add(Me.cmdDesmarcaTodos)
    Me.Controls.Add(Me.cmdSelTodos)
    Me.Controls.Add(Me.cmdOK)
    Me.Controls.Add(Me.Frame1)
    Me.Controls.Add(Me.Label1)
    Me.FillColor = System.Drawing.Color.White
    Me.HelpContextID = 634005
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.Location = New System.Drawing.Point(56, 43)
    Me.MaxButton = False
    Me.MDIChild = True
    Me.MinButton = False
    Me.MinimizeBox = False
    Me.Name = "sSelAdm"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
    Me.Text = "Seleção para Admissão"
    CType(Me.PL1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.frMatrInicial.ResumeLayout(False)
    Me.frMatrInicial.PerformLayout()
    Me.Frame1.ResumeLayout(False)
    Me.Frame1.PerformLayout()
    CType(Me.grcot, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Shape1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub
  Public WithEvents PL1 As CRPLst80.PL

#End Region 
End Class
