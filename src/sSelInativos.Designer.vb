Partial Friend Class sSelInativos
    Inherits VBLibrary.VB6Form
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(sSelInativos))
        Me.PL1 = New CRPLst80.PL()
        Me.Frame2 = New VBLibrary.VB6Frame()
        Me.cmdPList_002 = New VBLibrary.VB6CommandButton()
        Me.cmdPrograma = New VBLibrary.VB6CommandButton()
        Me.LblCodLote = New VBLibrary.VB6Label()
        Me.Label2 = New VBLibrary.VB6Label()
        Me.List1 = New VBLibrary.VB6CheckedListBox()
        Me.cmdDesmarcaTodos = New VBLibrary.VB6CommandButton()
        Me.cmdSelTodos = New VBLibrary.VB6CommandButton()
        Me.cmdOK = New VBLibrary.VB6CommandButton()
        Me.Frame1 = New VBLibrary.VB6Frame()
        Me.txOpcao2 = New VBLibrary.VB6MaskEdBox()
        Me.txOpcao1 = New VBLibrary.VB6MaskEdBox()
        Me.grCot = New VBLibrary.VB6MSFlexGrid()
        Me.cmdCancel = New VBLibrary.VB6CommandButton()
        Me.cmdExclui = New VBLibrary.VB6CommandButton()
        Me.cmdInclui = New VBLibrary.VB6CommandButton()
        Me.cmdExecSelec = New VBLibrary.VB6CommandButton()
        Me.cbCond2 = New VBLibrary.VB6ComboBox()
        Me.cmdPList_001 = New VBLibrary.VB6CommandButton()
        Me.cbCond1 = New VBLibrary.VB6ComboBox()
        Me.cmdPList_000 = New VBLibrary.VB6CommandButton()
        Me.cbCampo = New VBLibrary.VB6ComboBox()
        Me.Label1 = New VBLibrary.VB6Label()
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame2.SuspendLayout()
        Me.Frame1.SuspendLayout()
        CType(Me.grCot, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PL1
        '
        Me.PL1.BackColor = System.Drawing.SystemColors.Control
        Me.PL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PL1.InvisibleAtRuntime = True
        Me.PL1.KeyPreview = True
        Me.PL1.Location = New System.Drawing.Point(664, 396)
        Me.PL1.Name = "PL1"
        Me.PL1.Size = New System.Drawing.Size(22, 22)
        Me.PL1.TabIndex = 0
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.cmdPList_002)
        Me.Frame2.Controls.Add(Me.cmdPrograma)
        Me.Frame2.Controls.Add(Me.LblCodLote)
        Me.Frame2.Controls.Add(Me.Label2)
        Me.Frame2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(340, 364)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(258, 65)
        Me.Frame2.TabIndex = 18
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Geração do Pré-Cadastro"
        '
        'cmdPList_002
        '
        Me.cmdPList_002.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPList_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPList_002.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPList_002.Location = New System.Drawing.Point(100, 35)
        Me.cmdPList_002.Name = "cmdPList_002"
        Me.cmdPList_002.Picture = CType(resources.GetObject("cmdPList_002.Picture"), System.Drawing.Image)
        Me.cmdPList_002.Size = New System.Drawing.Size(24, 22)
        Me.cmdPList_002.TabIndex = 21
        Me.cmdPList_002.Text = "..."
        Me.cmdPList_002.UseVisualStyleBackColor = False
        '
        'cmdPrograma
        '
        Me.cmdPrograma.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPrograma.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrograma.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPrograma.Location = New System.Drawing.Point(125, 35)
        Me.cmdPrograma.Name = "cmdPrograma"
        Me.cmdPrograma.Size = New System.Drawing.Size(121, 22)
        Me.cmdPrograma.TabIndex = 20
        Me.cmdPrograma.Text = "Gera Pré-Cadastro"
        Me.cmdPrograma.UseVisualStyleBackColor = False
        '
        'LblCodLote
        '
        Me.LblCodLote.BackColor = System.Drawing.Color.White
        Me.LblCodLote.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
        Me.LblCodLote.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCodLote.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCodLote.Location = New System.Drawing.Point(8, 36)
        Me.LblCodLote.Name = "LblCodLote"
        Me.LblCodLote.Size = New System.Drawing.Size(89, 20)
        Me.LblCodLote.TabIndex = 22
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(5, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(229, 14)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "Lote de Informações à Ser Utilizado"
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
        Me.cmdOK.Size = New System.Drawing.Size(73, 22)
        Me.cmdOK.TabIndex = 1
        Me.cmdOK.Text = "&Sai"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.txOpcao2)
        Me.Frame1.Controls.Add(Me.txOpcao1)
        Me.Frame1.Controls.Add(Me.grCot)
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
        Me.Frame1.Location = New System.Drawing.Point(336, 3)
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
        'grCot
        '
        Me.grCot.AllowBigSelection = False
        Me.grCot.AllowUserResizing = VBLibrary.MSFlexGridLib.AllowUserResizeSettings.flexResizeColumns
        Me.grCot.Appearance = VBLibrary.MSFlexGridLib.AppearanceSettings.flexFlat
        Me.grCot.BackColorBkg = System.Drawing.Color.Empty
        Me.grCot.BackColorFixed = System.Drawing.Color.Empty
        Me.grCot.BackColorSel = System.Drawing.Color.Empty
        Me.grCot.BorderStyle = VBLibrary.MSFlexGridLib.BorderStyleSettings.flexBorderNone
        Me.grCot.FocusRect = VBLibrary.MSFlexGridLib.FocusRectSettings.flexFocusNone
        Me.grCot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grCot.ForeColorFixed = System.Drawing.Color.Empty
        Me.grCot.ForeColorSel = System.Drawing.Color.Empty
        Me.grCot.FormatString = Nothing
        Me.grCot.GridColor = System.Drawing.Color.Empty
        Me.grCot.GridColorFixed = System.Drawing.Color.Empty
        Me.grCot.GridLines = VBLibrary.MSFlexGridLib.GridLineSettings.flexGridNone
        Me.grCot.GridLinesFixed = VBLibrary.MSFlexGridLib.GridLineSettings.flexGridNone
        Me.grCot.GridLineWidth = CType(0, Short)
        Me.grCot.HighLight = VBLibrary.MSFlexGridLib.HighLightSettings.flexHighlightNever
        Me.grCot.Location = New System.Drawing.Point(8, 16)
        Me.grCot.Name = "grCot"
        Me.grCot.Redraw = False
        Me.grCot.Size = New System.Drawing.Size(577, 241)
        Me.grCot.TabIndex = 13
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Enabled = False
        Me.cmdCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Location = New System.Drawing.Point(307, 328)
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
        Me.cmdExclui.Location = New System.Drawing.Point(223, 328)
        Me.cmdExclui.Name = "cmdExclui"
        Me.cmdExclui.Size = New System.Drawing.Size(80, 22)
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
        Me.cmdInclui.Location = New System.Drawing.Point(146, 328)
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
        Me.cmdExecSelec.Location = New System.Drawing.Point(432, 328)
        Me.cmdExecSelec.Name = "cmdExecSelec"
        Me.cmdExecSelec.Size = New System.Drawing.Size(107, 22)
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
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(12, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(317, 379)
        Me.Label1.TabIndex = 17
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'sSelInativos
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.Fixed_Single
        Me.ClientSize = New System.Drawing.Size(932, 440)
        Me.Controls.Add(Me.PL1)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.List1)
        Me.Controls.Add(Me.cmdDesmarcaTodos)
        Me.Controls.Add(Me.cmdSelTodos)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Label1)
        Me.HelpContextID = 634005
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(56, 43)
        Me.MaxButton = False
        Me.MDIChild = True
        Me.MinButton = False
        Me.MinimizeBox = False
        Me.Name = "sSelInativos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Seleção dos Inativos"
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame2.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        CType(Me.grCot, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private components As System.ComponentModel.IContainer
    Public WithEvents PL1 As CRPLst80.PL
    Public WithEvents Frame2 As VBLibrary.VB6Frame
    Public WithEvents cmdPList_002 As VBLibrary.VB6CommandButton
    Public WithEvents cmdPrograma As VBLibrary.VB6CommandButton
    Public WithEvents LblCodLote As VBLibrary.VB6Label
    Public WithEvents Label2 As VBLibrary.VB6Label
    Public WithEvents List1 As VBLibrary.VB6CheckedListBox
    Public WithEvents cmdDesmarcaTodos As VBLibrary.VB6CommandButton
    Public WithEvents cmdSelTodos As VBLibrary.VB6CommandButton
    Public WithEvents cmdOK As VBLibrary.VB6CommandButton
    Public WithEvents Frame1 As VBLibrary.VB6Frame
    Public WithEvents txOpcao2 As VBLibrary.VB6MaskEdBox
    Public WithEvents txOpcao1 As VBLibrary.VB6MaskEdBox
    Public WithEvents grCot As VBLibrary.VB6MSFlexGrid
    Public WithEvents cmdCancel As VBLibrary.VB6CommandButton
    Public WithEvents cmdExclui As VBLibrary.VB6CommandButton
    Public WithEvents cmdInclui As VBLibrary.VB6CommandButton
    Public WithEvents cmdExecSelec As VBLibrary.VB6CommandButton
    Public WithEvents cbCond2 As VBLibrary.VB6ComboBox
    Public WithEvents cmdPList_001 As VBLibrary.VB6CommandButton
    Public WithEvents cbCond1 As VBLibrary.VB6ComboBox
    Public WithEvents cmdPList_000 As VBLibrary.VB6CommandButton
    Public WithEvents cbCampo As VBLibrary.VB6ComboBox
    Public WithEvents Label1 As VBLibrary.VB6Label
#End Region 
End Class
