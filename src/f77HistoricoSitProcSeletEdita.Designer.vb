<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f77HistoricoSitProcSeletEdita
#Region "Windows Form Designer generated code "
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		Try
			If Disposing Then
				If Not components Is Nothing Then
					components.Dispose()
				End If
			End If
		Finally
			MyBase.Dispose(Disposing)
		End Try
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f77HistoricoSitProcSeletEdita))
		Me.cbSituacao = New VBLibrary.VB6ComboBox()
		Me.Picture1 = New VBLibrary.VB6PictureBox()
		Me.lblTitulo = New VBLibrary.VB6Label()
		Me.Label11 = New VBLibrary.VB6Label()
		Me.CRTBAR1 = New CRToolBar80.CRTBAR()
		Me.txeDataSituacao = New VBLibrary.VB6MaskEdBox()
		Me.CRDater1_001 = New CRDater80.CRDater()
		Me.StatusBar2 = New VBLibrary.VB6StatusBar()
		Me.StatusBar2_Control = New System.Windows.Forms.StatusStrip()
		Me.StatusBar2_Panel1 = New System.Windows.Forms.ToolStripStatusLabel()
		Me.StatusBar1 = New VBLibrary.VB6StatusBar()
		Me.StatusBar1_Control = New System.Windows.Forms.StatusStrip()
		Me.StatusBar1_Panel1 = New System.Windows.Forms.ToolStripStatusLabel()
		Me.StatusBar1_Panel2 = New System.Windows.Forms.ToolStripStatusLabel()
		Me.Label1 = New VBLibrary.VB6Label()
		Me.lblDataSituacao = New VBLibrary.VB6Label()
		Me.Label12 = New VBLibrary.VB6Label()
		CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Picture1.SuspendLayout()
		CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.CRDater1_001, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.StatusBar2, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.StatusBar2_Control.SuspendLayout()
		CType(Me.StatusBar1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.StatusBar1_Control.SuspendLayout()
		Me.SuspendLayout()
		'
		'cbSituacao
		'
		Me.cbSituacao.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cbSituacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cbSituacao.Location = New System.Drawing.Point(83, 172)
		Me.cbSituacao.Name = "cbSituacao"
		Me.cbSituacao.Size = New System.Drawing.Size(177, 21)
		Me.cbSituacao.Style = 2
		Me.cbSituacao.TabIndex = 8
		'
		'Picture1
		'
		Me.Picture1.BackColor = System.Drawing.SystemColors.Window
		Me.Picture1.BorderStyle = 1
		Me.Picture1.Controls.Add(Me.lblTitulo)
		Me.Picture1.Controls.Add(Me.Label11)
		Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
		Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture1.Location = New System.Drawing.Point(0, 0)
		Me.Picture1.Name = "Picture1"
		Me.Picture1.Size = New System.Drawing.Size(438, 49)
		Me.Picture1.TabIndex = 0
		'
		'lblTitulo
		'
		Me.lblTitulo.AutoSize = True
		Me.lblTitulo.BackColor = System.Drawing.SystemColors.Control
		Me.lblTitulo.BackStyle = 0
		Me.lblTitulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTitulo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblTitulo.Location = New System.Drawing.Point(8, 4)
		Me.lblTitulo.Name = "lblTitulo"
		Me.lblTitulo.Size = New System.Drawing.Size(217, 13)
		Me.lblTitulo.TabIndex = 1
		Me.lblTitulo.Text = "Histórico Situação Processo Seletivo"
		'
		'Label11
		'
		Me.Label11.AutoSize = True
		Me.Label11.BackColor = System.Drawing.SystemColors.Control
		Me.Label11.BackStyle = 0
		Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label11.Location = New System.Drawing.Point(20, 24)
		Me.Label11.Name = "Label11"
		Me.Label11.Size = New System.Drawing.Size(337, 13)
		Me.Label11.TabIndex = 2
		Me.Label11.Text = "Edição do histórico de situações do colaborador no processo seletivo."
		'
		'CRTBAR1
		'
		Me.CRTBAR1.Align = 1
		Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
		Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
		Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
		Me.CRTBAR1.Name = "CRTBAR1"
		Me.CRTBAR1.Size = New System.Drawing.Size(438, 39)
		Me.CRTBAR1.TabIndex = 3
		'
		'txeDataSituacao
		'
		Me.txeDataSituacao.ClipMode = 1
		Me.txeDataSituacao.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txeDataSituacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txeDataSituacao.HidePromptOnLeave = True
		Me.txeDataSituacao.Location = New System.Drawing.Point(83, 144)
		Me.txeDataSituacao.Mask = "##/##/####"
		Me.txeDataSituacao.Name = "txeDataSituacao"
		Me.txeDataSituacao.ResetOnPrompt = False
		Me.txeDataSituacao.ResetOnSpace = False
		Me.txeDataSituacao.Size = New System.Drawing.Size(81, 20)
		Me.txeDataSituacao.TabIndex = 4
		Me.txeDataSituacao.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		'
		'CRDater1_001
		'
		Me.CRDater1_001.BackColor = System.Drawing.SystemColors.Control
		Me.CRDater1_001.BackgroundImage = CType(resources.GetObject("CRDater1_001.BackgroundImage"), System.Drawing.Image)
		Me.CRDater1_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CRDater1_001.Location = New System.Drawing.Point(169, 146)
		Me.CRDater1_001.Name = "CRDater1_001"
		Me.CRDater1_001.Size = New System.Drawing.Size(19, 19)
		Me.CRDater1_001.TabIndex = 5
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
		Me.StatusBar2_Control.Size = New System.Drawing.Size(438, 22)
		Me.StatusBar2_Control.TabIndex = 10
		'
		'StatusBar2_Panel1
		'
		Me.StatusBar2_Panel1.AutoSize = False
		Me.StatusBar2_Panel1.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom
		Me.StatusBar2_Panel1.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
		Me.StatusBar2_Panel1.DoubleClickEnabled = True
		Me.StatusBar2_Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.StatusBar2_Panel1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.StatusBar2_Panel1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.StatusBar2_Panel1.Name = "StatusBar2_Panel1"
		Me.StatusBar2_Panel1.Size = New System.Drawing.Size(98, 17)
		Me.StatusBar2_Panel1.Tag = "MinWidth" & Chr(13) & "6499" & Chr(10)
		Me.StatusBar2_Panel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
		Me.StatusBar1_Control.Size = New System.Drawing.Size(438, 22)
		Me.StatusBar1_Control.TabIndex = 11
		'
		'StatusBar1_Panel1
		'
		Me.StatusBar1_Panel1.AutoSize = False
		Me.StatusBar1_Panel1.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom
		Me.StatusBar1_Panel1.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
		Me.StatusBar1_Panel1.DoubleClickEnabled = True
		Me.StatusBar1_Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.StatusBar1_Panel1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.StatusBar1_Panel1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.StatusBar1_Panel1.Name = "StatusBar1_Panel1"
		Me.StatusBar1_Panel1.Size = New System.Drawing.Size(98, 17)
		Me.StatusBar1_Panel1.Tag = "MinWidth" & Chr(13) & "2500" & Chr(10)
		Me.StatusBar1_Panel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'StatusBar1_Panel2
		'
		Me.StatusBar1_Panel2.AutoSize = False
		Me.StatusBar1_Panel2.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom
		Me.StatusBar1_Panel2.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
		Me.StatusBar1_Panel2.DoubleClickEnabled = True
		Me.StatusBar1_Panel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.StatusBar1_Panel2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.StatusBar1_Panel2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.StatusBar1_Panel2.Name = "StatusBar1_Panel2"
		Me.StatusBar1_Panel2.Size = New System.Drawing.Size(98, 17)
		Me.StatusBar1_Panel2.Tag = "MinWidth" & Chr(13) & "3980" & Chr(10)
		Me.StatusBar1_Panel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.BackStyle = 0
		Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(30, 175)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(49, 13)
		Me.Label1.TabIndex = 9
		Me.Label1.Text = "Situação"
		'
		'lblDataSituacao
		'
		Me.lblDataSituacao.BackColor = System.Drawing.SystemColors.Control
		Me.lblDataSituacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblDataSituacao.ForeColor = System.Drawing.Color.Blue
		Me.lblDataSituacao.Location = New System.Drawing.Point(192, 148)
		Me.lblDataSituacao.Name = "lblDataSituacao"
		Me.lblDataSituacao.Size = New System.Drawing.Size(178, 13)
		Me.lblDataSituacao.TabIndex = 7
		Me.lblDataSituacao.Text = "lblDataSituacao"
		'
		'Label12
		'
		Me.Label12.AutoSize = True
		Me.Label12.BackColor = System.Drawing.SystemColors.Control
		Me.Label12.BackStyle = 0
		Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label12.Location = New System.Drawing.Point(4, 147)
		Me.Label12.Name = "Label12"
		Me.Label12.Size = New System.Drawing.Size(75, 13)
		Me.Label12.TabIndex = 6
		Me.Label12.Text = "Data Situação"
		'
		'f77HistoricoSitProcSeletEdita
		'
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
		Me.AutoSize = True
		Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
		Me.BorderStyle = 1
		Me.ClientSize = New System.Drawing.Size(438, 213)
		Me.Controls.Add(Me.StatusBar1)
		Me.Controls.Add(Me.StatusBar2)
		Me.Controls.Add(Me.cbSituacao)
		Me.Controls.Add(Me.txeDataSituacao)
		Me.Controls.Add(Me.CRDater1_001)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.lblDataSituacao)
		Me.Controls.Add(Me.Label12)
		Me.Controls.Add(Me.StatusBar2_Control)
		Me.Controls.Add(Me.StatusBar1_Control)
		Me.Controls.Add(Me.CRTBAR1)
		Me.Controls.Add(Me.Picture1)
		Me.HelpContextID = 40208100
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(0, -3)
		Me.MaxButton = False
		Me.MinButton = False
		Me.MinimizeBox = False
		Me.Name = "f77HistoricoSitProcSeletEdita"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Tag = "8302000"
		Me.Text = "Histórico Processos Seletivos"
		CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Picture1.ResumeLayout(False)
		Me.Picture1.PerformLayout()
		CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.CRDater1_001, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.StatusBar2, System.ComponentModel.ISupportInitialize).EndInit()
		Me.StatusBar2_Control.ResumeLayout(False)
		Me.StatusBar2_Control.PerformLayout()
		CType(Me.StatusBar1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.StatusBar1_Control.ResumeLayout(False)
		Me.StatusBar1_Control.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Public WithEvents cbSituacao As VBLibrary.VB6ComboBox
	Public WithEvents Picture1 As VBLibrary.VB6PictureBox
	Public WithEvents Label11 As VBLibrary.VB6Label
	Public WithEvents lblTitulo As VBLibrary.VB6Label
	Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
	Public WithEvents txeDataSituacao As VBLibrary.VB6MaskEdBox
	Public WithEvents CRDater1_001 As CRDater80.CRDater
	Public WithEvents StatusBar2 As VBLibrary.VB6StatusBar
	Public WithEvents StatusBar1 As VBLibrary.VB6StatusBar
	Public WithEvents Label1 As VBLibrary.VB6Label
	Public WithEvents lblDataSituacao As VBLibrary.VB6Label
	Public WithEvents Label12 As VBLibrary.VB6Label
	Public CRDater1 As VBLibrary.VB6ControlArray(Of CRDater80.CRDater)
	Public WithEvents StatusBar2_Control As System.Windows.Forms.StatusStrip
	Public WithEvents StatusBar2_Panel1 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents StatusBar1_Control As System.Windows.Forms.StatusStrip
	Public WithEvents StatusBar1_Panel1 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents StatusBar1_Panel2 As System.Windows.Forms.ToolStripStatusLabel
#End Region
End Class
