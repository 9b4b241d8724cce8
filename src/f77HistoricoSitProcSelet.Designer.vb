<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class f77HistoricoSitProcSelet
    Inherits VBLibrary.VB6Form

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        MyBase.New()
        InitializeComponents()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub InitializeComponents()
        Me.ObjectIsInitializing = True
        InitializeComponent()
        Me.ObjectIsInitializing = False
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f77HistoricoSitProcSelet))
        Me.Picture1 = New VBLibrary.VB6PictureBox()
        Me.Label4 = New VBLibrary.VB6Label()
        Me.Label1 = New VBLibrary.VB6Label()
        Me.grCot = New VBLibrary.VB6MSFlexGrid()
        Me.CRTBAR1 = New CRToolBar80.CRTBAR()
        Me.StatusBar2 = New VBLibrary.VB6StatusBar()
        Me.StatusBar2_Control = New System.Windows.Forms.StatusStrip()
        Me.StatusBar2_Panel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.cbSituacao = New VBLibrary.VB6ComboBox()
        Me.StatusBar1 = New VBLibrary.VB6StatusBar()
        Me.StatusBar1_Control = New System.Windows.Forms.StatusStrip()
        Me.StatusBar1_Panel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusBar1_Panel2 = New System.Windows.Forms.ToolStripStatusLabel()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Picture1.SuspendLayout()
        CType(Me.grCot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusBar2_Control.SuspendLayout()
        CType(Me.StatusBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusBar1_Control.SuspendLayout()
        Me.SuspendLayout()
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.SystemColors.Window
        Me.Picture1.BorderStyle = VBLibrary.VB6BorderStyleConstants.vb6BorderStyleFixedSingle
        Me.Picture1.Controls.Add(Me.Label4)
        Me.Picture1.Controls.Add(Me.Label1)
        Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(0, 0)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(423, 49)
        Me.Picture1.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(8, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(217, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Histórico Situação Processo Seletivo"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(32, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(316, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Histórico de situações (status) do candidato no processo seletivo."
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
        Me.grCot.Location = New System.Drawing.Point(12, 136)
        Me.grCot.Name = "grCot"
        Me.grCot.Redraw = False
        Me.grCot.SelectionMode = VBLibrary.MSFlexGridLib.SelectionModeSettings.flexSelectionByRow
        Me.grCot.Size = New System.Drawing.Size(400, 193)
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
        Me.CRTBAR1.Size = New System.Drawing.Size(423, 39)
        Me.CRTBAR1.TabIndex = 1
        '
        'StatusBar2
        '
        Me.StatusBar2.Location = New System.Drawing.Point(0, 110)
        Me.StatusBar2.Name = "StatusBar2"
        Me.StatusBar2.Size = New System.Drawing.Size(2, 2)
        Me.StatusBar2.StatusStrip = Me.StatusBar2_Control
        '
        'StatusBar2_Control
        '
        Me.StatusBar2_Control.BackColor = System.Drawing.SystemColors.Control
        Me.StatusBar2_Control.Dock = System.Windows.Forms.DockStyle.Top
        Me.StatusBar2_Control.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusBar2_Control.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusBar2_Panel1})
        Me.StatusBar2_Control.Location = New System.Drawing.Point(0, 110)
        Me.StatusBar2_Control.Name = "StatusBar2_Control"
        Me.StatusBar2_Control.ShowItemToolTips = True
        Me.StatusBar2_Control.Size = New System.Drawing.Size(423, 22)
        Me.StatusBar2_Control.TabIndex = 5
        '
        'StatusBar2_Panel1
        '
        Me.StatusBar2_Panel1.AutoSize = False
        Me.StatusBar2_Panel1.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.StatusBar2_Panel1.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.StatusBar2_Panel1.DoubleClickEnabled = True
        Me.StatusBar2_Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusBar2_Panel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StatusBar2_Panel1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.StatusBar2_Panel1.Name = "StatusBar2_Panel1"
        Me.StatusBar2_Panel1.Size = New System.Drawing.Size(98, 17)
        Me.StatusBar2_Panel1.Tag = "MinWidth" & Global.Microsoft.VisualBasic.ChrW(13) & "6499" & Global.Microsoft.VisualBasic.ChrW(10)
        Me.StatusBar2_Panel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbSituacao
        '
        Me.cbSituacao.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSituacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSituacao.Location = New System.Drawing.Point(168, 314)
        Me.cbSituacao.Name = "cbSituacao"
        Me.cbSituacao.Size = New System.Drawing.Size(177, 21)
        Me.cbSituacao.Style = VBLibrary.VBRUN.ComboBoxConstants.vbComboDropdownList
        Me.cbSituacao.TabIndex = 6
        Me.cbSituacao.Visible = False
        '
        'StatusBar1
        '
        Me.StatusBar1.Location = New System.Drawing.Point(0, 88)
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.Size = New System.Drawing.Size(2, 2)
        Me.StatusBar1.StatusStrip = Me.StatusBar1_Control
        '
        'StatusBar1_Control
        '
        Me.StatusBar1_Control.BackColor = System.Drawing.SystemColors.Control
        Me.StatusBar1_Control.Dock = System.Windows.Forms.DockStyle.Top
        Me.StatusBar1_Control.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusBar1_Control.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StatusBar1_Panel1, Me.StatusBar1_Panel2})
        Me.StatusBar1_Control.Location = New System.Drawing.Point(0, 88)
        Me.StatusBar1_Control.Name = "StatusBar1_Control"
        Me.StatusBar1_Control.ShowItemToolTips = True
        Me.StatusBar1_Control.Size = New System.Drawing.Size(423, 22)
        Me.StatusBar1_Control.TabIndex = 7
        '
        'StatusBar1_Panel1
        '
        Me.StatusBar1_Panel1.AutoSize = False
        Me.StatusBar1_Panel1.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.StatusBar1_Panel1.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.StatusBar1_Panel1.DoubleClickEnabled = True
        Me.StatusBar1_Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusBar1_Panel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StatusBar1_Panel1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.StatusBar1_Panel1.Name = "StatusBar1_Panel1"
        Me.StatusBar1_Panel1.Size = New System.Drawing.Size(98, 17)
        Me.StatusBar1_Panel1.Tag = "MinWidth" & Global.Microsoft.VisualBasic.ChrW(13) & "2500" & Global.Microsoft.VisualBasic.ChrW(10)
        Me.StatusBar1_Panel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'StatusBar1_Panel2
        '
        Me.StatusBar1_Panel2.AutoSize = False
        Me.StatusBar1_Panel2.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.StatusBar1_Panel2.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.StatusBar1_Panel2.DoubleClickEnabled = True
        Me.StatusBar1_Panel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusBar1_Panel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.StatusBar1_Panel2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.StatusBar1_Panel2.Name = "StatusBar1_Panel2"
        Me.StatusBar1_Panel2.Size = New System.Drawing.Size(98, 17)
        Me.StatusBar1_Panel2.Tag = "MinWidth" & Global.Microsoft.VisualBasic.ChrW(13) & "3980" & Global.Microsoft.VisualBasic.ChrW(10)
        Me.StatusBar1_Panel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'f77HistoricoSitProcSelet
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
        Me.ClientSize = New System.Drawing.Size(423, 338)
        Me.Controls.Add(Me.StatusBar1)
        Me.Controls.Add(Me.StatusBar2)
        Me.Controls.Add(Me.grCot)
        Me.Controls.Add(Me.cbSituacao)
        Me.Controls.Add(Me.StatusBar2_Control)
        Me.Controls.Add(Me.StatusBar1_Control)
        Me.Controls.Add(Me.CRTBAR1)
        Me.Controls.Add(Me.Picture1)
        Me.HelpContextID = 40208000
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(1, 74)
        Me.MaxButton = False
        Me.Name = "f77HistoricoSitProcSelet"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Tag = "4335000"
        Me.Text = "Histórico Processos Seletivos"
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Picture1.ResumeLayout(False)
        Me.Picture1.PerformLayout()
        CType(Me.grCot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBar2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusBar2_Control.ResumeLayout(False)
        Me.StatusBar2_Control.PerformLayout()
        CType(Me.StatusBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusBar1_Control.ResumeLayout(False)
        Me.StatusBar1_Control.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents Picture1 As VBLibrary.VB6PictureBox
    Public WithEvents Label1 As VBLibrary.VB6Label
    Public WithEvents Label4 As VBLibrary.VB6Label
    Public WithEvents grCot As VBLibrary.VB6MSFlexGrid
    Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
    Public WithEvents StatusBar2 As VBLibrary.VB6StatusBar
    Public WithEvents cbSituacao As VBLibrary.VB6ComboBox
    Public WithEvents StatusBar1 As VBLibrary.VB6StatusBar
    Public WithEvents StatusBar2_Control As System.Windows.Forms.StatusStrip
    Public WithEvents StatusBar2_Panel1 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents StatusBar1_Control As System.Windows.Forms.StatusStrip
    Public WithEvents StatusBar1_Panel1 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents StatusBar1_Panel2 As System.Windows.Forms.ToolStripStatusLabel
End Class
