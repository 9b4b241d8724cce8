<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f77HistoricoProcSelet
  Inherits VBLibrary.VB6Form

  'Form overrides dispose to clean up the component list.
  <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    Try
	    If disposing AndAlso components IsNot Nothing Then
	      components.Dispose()
	    End If
	  Finally
	    MyBase.Dispose(disposing)
	  End Try
  End Sub

  'Required by the Windows Form Designer
  Private components As System.ComponentModel.IContainer

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.  
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f77HistoricoProcSelet))
    Me.txObservacaoVaga = New VBLibrary.VB6TextBox
    Me.cbSituacao = New VBLibrary.VB6ComboBox
    Me.Picture1 = New VBLibrary.VB6PictureBox
    Me.Label4 = New VBLibrary.VB6Label
    Me.Label1 = New VBLibrary.VB6Label
    Me.grCot = New VBLibrary.VB6MSFlexGrid
    Me.CRTBAR1 = New CRToolBar80.CRTBAR
    Me.stBar = New VBLibrary.VB6StatusBar
    Me.stBar_Control = New System.Windows.Forms.StatusStrip
    Me.stBar_Panel1 = New System.Windows.Forms.ToolStripStatusLabel
    Me.stBar_Panel2 = New System.Windows.Forms.ToolStripStatusLabel
    Me.Label45 = New VBLibrary.VB6Label
    CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.Picture1.SuspendLayout()
    CType(Me.grCot, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.stBar, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.stBar_Control.SuspendLayout()
    Me.SuspendLayout()
    '
    'txObservacaoVaga
    '
    Me.txObservacaoVaga.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txObservacaoVaga.Location = New System.Drawing.Point(8, 356)
    Me.txObservacaoVaga.Multiline = True
    Me.txObservacaoVaga.Name = "txObservacaoVaga"
    Me.txObservacaoVaga.ReadOnly = True
    Me.txObservacaoVaga.Size = New System.Drawing.Size(865, 73)
    Me.txObservacaoVaga.TabIndex = 7
    '
    'cbSituacao
    '
    Me.cbSituacao.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cbSituacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cbSituacao.Location = New System.Drawing.Point(168, 340)
    Me.cbSituacao.Name = "cbSituacao"
    Me.cbSituacao.Size = New System.Drawing.Size(177, 21)
    Me.cbSituacao.Style = VBLibrary.VBRUN.ComboBoxConstants.vbComboDropdownList
    Me.cbSituacao.TabIndex = 6
    Me.cbSituacao.Visible = False
    '
    'Picture1
    '
    Me.Picture1.BackColor = System.Drawing.SystemColors.Window
    Me.Picture1.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbBSSolid
    Me.Picture1.Controls.Add(Me.Label4)
    Me.Picture1.Controls.Add(Me.Label1)
    Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
    Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Picture1.Location = New System.Drawing.Point(0, 0)
    Me.Picture1.Name = "Picture1"
    Me.Picture1.Size = New System.Drawing.Size(880, 49)
    Me.Picture1.TabIndex = 2
    '
    'Label4
    '
    Me.Label4.AutoSize = True
    Me.Label4.BackColor = System.Drawing.SystemColors.Control
    Me.Label4.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
    Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label4.Location = New System.Drawing.Point(8, 4)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New System.Drawing.Size(175, 13)
    Me.Label4.TabIndex = 3
    Me.Label4.Text = "Histórico Processos Seletivos"
    '
    'Label1
    '
    Me.Label1.AutoSize = True
    Me.Label1.BackColor = System.Drawing.SystemColors.Control
    Me.Label1.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
    Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label1.Location = New System.Drawing.Point(32, 24)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(313, 13)
    Me.Label1.TabIndex = 4
    Me.Label1.Text = "Histórico de participação do colaborador em processos seletivos."
    '
    'grCot
    '
    Me.grCot.AllowBigSelection = False
    Me.grCot.AllowUserResizing = VBLibrary.MSFlexGridLib.AllowUserResizeSettings.flexResizeColumns
    Me.grCot.Appearance = VBLibrary.MSFlexGridLib.AppearanceSettings.flexFlat
    Me.grCot.BackColor = System.Drawing.Color.White
    Me.grCot.BackColorBkg = System.Drawing.Color.Empty
    Me.grCot.BackColorFixed = System.Drawing.Color.Empty
    Me.grCot.BackColorSel = System.Drawing.Color.Empty
    Me.grCot.BorderStyle = VBLibrary.MSFlexGridLib.BorderStyleSettings.flexBorderNone
    Me.grCot.Cols = 13
    Me.grCot.FixedCols = 0
    Me.grCot.FocusRect = VBLibrary.MSFlexGridLib.FocusRectSettings.flexFocusNone
    Me.grCot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.grCot.ForeColorFixed = System.Drawing.Color.Empty
    Me.grCot.ForeColorSel = System.Drawing.Color.Red
    Me.grCot.FormatString = Nothing
    Me.grCot.GridColor = System.Drawing.Color.Empty
    Me.grCot.GridColorFixed = System.Drawing.Color.Empty
    Me.grCot.GridLines = VBLibrary.MSFlexGridLib.GridLineSettings.flexGridNone
    Me.grCot.GridLinesFixed = VBLibrary.MSFlexGridLib.GridLineSettings.flexGridNone
    Me.grCot.GridLineWidth = CType(0, Short)
    Me.grCot.HighLight = VBLibrary.MSFlexGridLib.HighLightSettings.flexHighlightNever
    Me.grCot.Location = New System.Drawing.Point(8, 112)
    Me.grCot.Name = "grCot"
    Me.grCot.Redraw = False
    Me.grCot.SelectionMode = VBLibrary.MSFlexGridLib.SelectionModeSettings.flexSelectionByRow
    Me.grCot.Size = New System.Drawing.Size(865, 225)
    Me.grCot.TabIndex = 0
    '
    'CRTBAR1
    '
    Me.CRTBAR1.Align = VBLibrary.VBRUN.AlignConstants.vbAlignTop
    Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
    Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
    Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
    Me.CRTBAR1.Name = "CRTBAR1"
    Me.CRTBAR1.Size = New System.Drawing.Size(880, 39)
    Me.CRTBAR1.TabIndex = 1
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
    Me.stBar_Control.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.stBar_Panel1, Me.stBar_Panel2})
    Me.stBar_Control.Location = New System.Drawing.Point(0, 88)
    Me.stBar_Control.Name = "stBar_Control"
    Me.stBar_Control.ShowItemToolTips = True
    Me.stBar_Control.Size = New System.Drawing.Size(880, 22)
    Me.stBar_Control.TabIndex = 5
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
    Me.stBar_Panel1.Tag = "MinWidth" & Global.Microsoft.VisualBasic.ChrW(13) & "2000" & Global.Microsoft.VisualBasic.ChrW(10)
    Me.stBar_Panel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
    Me.stBar_Panel2.Tag = "MinWidth" & Global.Microsoft.VisualBasic.ChrW(13) & "11099" & Global.Microsoft.VisualBasic.ChrW(10)
    Me.stBar_Panel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label45
    '
    Me.Label45.AutoSize = True
    Me.Label45.BackColor = System.Drawing.SystemColors.Control
    Me.Label45.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
    Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label45.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label45.Location = New System.Drawing.Point(5, 340)
    Me.Label45.Name = "Label45"
    Me.Label45.Size = New System.Drawing.Size(65, 13)
    Me.Label45.TabIndex = 8
    Me.Label45.Text = "Observação"
    '
    'f77HistoricoProcSelet
    '
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
    Me.AutoSize = True
    Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
    Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
    Me.ClientSize = New System.Drawing.Size(880, 436)
    Me.Controls.Add(Me.stBar)
    Me.Controls.Add(Me.txObservacaoVaga)
    Me.Controls.Add(Me.cbSituacao)
    Me.Controls.Add(Me.grCot)
    Me.Controls.Add(Me.Label45)
    Me.Controls.Add(Me.stBar_Control)
    Me.Controls.Add(Me.CRTBAR1)
    Me.Controls.Add(Me.Picture1)
    Me.HelpContextID = 40208000
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.Location = New System.Drawing.Point(1, 74)
    Me.MaxButton = False
    Me.Name = "f77HistoricoProcSelet"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
    Me.Tag = "4335000"
    Me.Text = "Histórico Processos Seletivos"
    CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.Picture1.ResumeLayout(False)
    Me.Picture1.PerformLayout()
    CType(Me.grCot, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.stBar, System.ComponentModel.ISupportInitialize).EndInit()
    Me.stBar_Control.ResumeLayout(False)
    Me.stBar_Control.PerformLayout()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Public WithEvents txObservacaoVaga As VBLibrary.VB6TextBox
  Public WithEvents cbSituacao As VBLibrary.VB6ComboBox
  Public WithEvents Picture1 As VBLibrary.VB6PictureBox
  Public WithEvents Label1 As VBLibrary.VB6Label
  Public WithEvents Label4 As VBLibrary.VB6Label
  Public WithEvents grCot As VBLibrary.VB6MSFlexGrid
  Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
  Public WithEvents stBar As VBLibrary.VB6StatusBar
  Public WithEvents Label45 As VBLibrary.VB6Label
  Public WithEvents stBar_Control As System.Windows.Forms.StatusStrip
  Public WithEvents stBar_Panel1 As System.Windows.Forms.ToolStripStatusLabel
  Public WithEvents stBar_Panel2 As System.Windows.Forms.ToolStripStatusLabel
End Class
