Imports VBLibrary
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fProcSelSelecao
#Region "Windows Form Designer generated code "	
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		Try
			If disposing Then
				If Not components Is Nothing Then
					components.Dispose()
				End If
			End If
		Finally
			MyBase.Dispose(disposing)
		End Try
	End Sub
	
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public OptEmp As VB6ControlArray(Of VB6OptionButton)
	Public cmdPlist As VB6ControlArray(Of VB6CommandButton)
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fProcSelSelecao))
		Me.Picture1 = New VB6PictureBox
		Me.Label3 = New VB6Label
		Me.Label4 = New VB6Label
		Me.PL1 = New CRPLst80.PL
		Me.Frame1 = New VB6Frame
		Me.OptEmp_001 = New VB6OptionButton
		Me.OptEmp_000 = New VB6OptionButton
		Me.cmdSelTodos = New VB6CommandButton
		Me.cmdDesTodos = New VB6CommandButton
		Me.stBar = New VB6StatusBar
		Me.stBar_Control = New System.Windows.Forms.StatusStrip
		Me.stBar_Panel1 = New System.Windows.Forms.ToolStripStatusLabel
		Me.stBar_Panel2 = New System.Windows.Forms.ToolStripStatusLabel
		Me.cmdRegistra = New VB6CommandButton
		Me.List1 = New VB6CheckedListBox
		Me.cmdPlist_000 = New VB6CommandButton
		Me.txCdIdent = New VB6TextBox
		Me.CRTBAR1 = New CRToolBar80.CRTBAR
		Me.Label1 = New VB6Label
		Me.lblDenom = New VB6Label
		Me.Label2 = New VB6Label
		CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Picture1.SuspendLayout()
		CType(Me.PL1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Frame1.SuspendLayout()
		CType(Me.stBar, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.stBar_Control.SuspendLayout()
		CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'Picture1
		'
		Me.Picture1.BackColor = System.Drawing.SystemColors.Window
		Me.Picture1.BorderStyle = VB6BorderStyleConstants.FixedSingle
		Me.Picture1.Controls.Add(Me.Label3)
		Me.Picture1.Controls.Add(Me.Label4)
		Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
		Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture1.Location = New System.Drawing.Point(0, 0)
		Me.Picture1.Name = "Picture1"
		Me.Picture1.Size = New System.Drawing.Size(569, 49)
		Me.Picture1.TabIndex = 13
		'
		'Label3
		'
		Me.Label3.AutoSize = True
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.BackStyle = VB6BackStyleConstants.Transparent
		Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(8, 8)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(273, 13)
		Me.Label3.TabIndex = 15
		Me.Label3.Text = "Seleção de Candidatos para Processo Seletivo"
		'
		'Label4
		'
		Me.Label4.AutoSize = True
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.BackStyle = VB6BackStyleConstants.Transparent
		Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(24, 28)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(230, 13)
		Me.Label4.TabIndex = 14
		Me.Label4.Text = "Inclusão de participantes em processo seletivo."
		'
		'PL1
		'
		Me.PL1.BackColor = System.Drawing.SystemColors.Control
		Me.PL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PL1.InvisibleAtRuntime = True
		Me.PL1.KeyPreview = True
		Me.PL1.Location = New System.Drawing.Point(472, 484)
		Me.PL1.Name = "PL1"
		Me.PL1.Size = New System.Drawing.Size(22, 22)
		Me.PL1.TabIndex = 14
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me.OptEmp_001)
		Me.Frame1.Controls.Add(Me.OptEmp_000)
		Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(432, 108)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.Size = New System.Drawing.Size(129, 56)
		Me.Frame1.TabIndex = 10
		Me.Frame1.TabStop = False
		Me.Frame1.Text = "Busca"
		'
		'OptEmp_001
		'
		Me.OptEmp_001.BackColor = System.Drawing.SystemColors.Control
		Me.OptEmp_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.OptEmp_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.OptEmp_001.Location = New System.Drawing.Point(6, 34)
		Me.OptEmp_001.Name = "OptEmp_001"
		Me.OptEmp_001.Size = New System.Drawing.Size(120, 17)
		Me.OptEmp_001.TabIndex = 12
		Me.OptEmp_001.TabStop = True
		Me.OptEmp_001.Text = "Empresas em geral"
		Me.OptEmp_001.UseVisualStyleBackColor = False
		'
		'OptEmp_000
		'
		Me.OptEmp_000.BackColor = System.Drawing.SystemColors.Control
		Me.OptEmp_000.Checked = True
		Me.OptEmp_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.OptEmp_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.OptEmp_000.Location = New System.Drawing.Point(6, 16)
		Me.OptEmp_000.Name = "OptEmp_000"
		Me.OptEmp_000.Size = New System.Drawing.Size(119, 17)
		Me.OptEmp_000.TabIndex = 11
		Me.OptEmp_000.TabStop = True
		Me.OptEmp_000.Text = "Empresa corrente"
		Me.OptEmp_000.UseVisualStyleBackColor = False
		'
		'cmdSelTodos
		'
		Me.cmdSelTodos.BackColor = System.Drawing.SystemColors.Control
		Me.cmdSelTodos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdSelTodos.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdSelTodos.Location = New System.Drawing.Point(447, 192)
		Me.cmdSelTodos.Name = "cmdSelTodos"
		Me.cmdSelTodos.Size = New System.Drawing.Size(112, 24)
		Me.cmdSelTodos.TabIndex = 9
		Me.cmdSelTodos.Text = "&Seleciona Todos"
		Me.cmdSelTodos.UseVisualStyleBackColor = False
		'
		'cmdDesTodos
		'
		Me.cmdDesTodos.BackColor = System.Drawing.SystemColors.Control
		Me.cmdDesTodos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdDesTodos.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdDesTodos.Location = New System.Drawing.Point(447, 222)
		Me.cmdDesTodos.Name = "cmdDesTodos"
		Me.cmdDesTodos.Size = New System.Drawing.Size(112, 24)
		Me.cmdDesTodos.TabIndex = 8
		Me.cmdDesTodos.Text = "&Desmarca Todos"
		Me.cmdDesTodos.UseVisualStyleBackColor = False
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
		Me.stBar_Control.Size = New System.Drawing.Size(569, 22)
		Me.stBar_Control.TabIndex = 6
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
		Me.stBar_Panel1.Tag = "MinWidth" & Chr(13) & "1215" & Chr(10)
		Me.stBar_Panel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.stBar_Panel1.ToolTipText = "Código do Processo Seletivo"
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
		Me.stBar_Panel2.Tag = "MinWidth" & Chr(13) & "7200" & Chr(10)
		Me.stBar_Panel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.stBar_Panel2.ToolTipText = "Denominação do Processo Seletivo"
		'
		'cmdRegistra
		'
		Me.cmdRegistra.BackColor = System.Drawing.SystemColors.Control
		Me.cmdRegistra.Enabled = False
		Me.cmdRegistra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdRegistra.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdRegistra.Location = New System.Drawing.Point(447, 300)
		Me.cmdRegistra.Name = "cmdRegistra"
		Me.cmdRegistra.Size = New System.Drawing.Size(112, 24)
		Me.cmdRegistra.TabIndex = 5
		Me.cmdRegistra.Text = "Registra"
		Me.ToolTip1.SetToolTip(Me.cmdRegistra, "Inclui os candidatos selecionados no Processo Seletivo")
		Me.cmdRegistra.UseVisualStyleBackColor = False
		'
		'List1
		'
		Me.List1.CheckOnClick = True
		Me.List1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.List1.Location = New System.Drawing.Point(8, 168)
		Me.List1.Name = "List1"
		Me.List1.Size = New System.Drawing.Size(425, 364)
		Me.List1.TabIndex = 4
		'
		'cmdPlist_000
		'
		Me.cmdPlist_000.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPlist_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPlist_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPlist_000.Location = New System.Drawing.Point(76, 123)
		Me.cmdPlist_000.Name = "cmdPlist_000"
		Me.cmdPlist_000.Picture = CType(resources.GetObject("cmdPlist_000.Picture"), System.Drawing.Image)
		Me.cmdPlist_000.Size = New System.Drawing.Size(24, 22)
		Me.cmdPlist_000.TabIndex = 1
		Me.cmdPlist_000.Text = "..."
		Me.cmdPlist_000.UseVisualStyleBackColor = False
		'
		'txCdIdent
		'
		Me.txCdIdent.Enabled = False
		Me.txCdIdent.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCdIdent.Location = New System.Drawing.Point(8, 124)
		Me.txCdIdent.Name = "txCdIdent"
		Me.txCdIdent.Size = New System.Drawing.Size(65, 20)
		Me.txCdIdent.TabIndex = 0
		'
		'CRTBAR1
		'
		Me.CRTBAR1.Align = VBRUN.AlignConstants.vbAlignTop
		Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
		Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
		Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
		Me.CRTBAR1.Name = "CRTBAR1"
		Me.CRTBAR1.Size = New System.Drawing.Size(569, 39)
		Me.CRTBAR1.TabIndex = 16
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.Color.Blue
		Me.Label1.Location = New System.Drawing.Point(5, 151)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(433, 13)
		Me.Label1.TabIndex = 7
		Me.Label1.Text = "Selecione os Candidatos a serem incluídos no Processo Seletivo e clique em Regist" & _
		"ra"
		'
		'lblDenom
		'
		Me.lblDenom.BackColor = System.Drawing.SystemColors.Control
		Me.lblDenom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblDenom.ForeColor = System.Drawing.Color.Blue
		Me.lblDenom.Location = New System.Drawing.Point(106, 128)
		Me.lblDenom.Name = "lblDenom"
		Me.lblDenom.Size = New System.Drawing.Size(316, 13)
		Me.lblDenom.TabIndex = 3
		'
		'Label2
		'
		Me.Label2.AutoSize = True
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.BackStyle = VB6BackStyleConstants.Transparent
		Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(5, 108)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(179, 13)
		Me.Label2.TabIndex = 2
		Me.Label2.Text = "Identificação da Lista de Candidatos"
		'
		'fProcSelSelecao
		'
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
		Me.AutoSize = True
		Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
		Me.BorderStyle = VBRUN.FormBorderStyleConstants.vbFixedSingle
		Me.ClientSize = New System.Drawing.Size(569, 548)
		Me.Controls.Add(Me.stBar)
		Me.Controls.Add(Me.PL1)
		Me.Controls.Add(Me.Frame1)
		Me.Controls.Add(Me.cmdSelTodos)
		Me.Controls.Add(Me.cmdDesTodos)
		Me.Controls.Add(Me.cmdRegistra)
		Me.Controls.Add(Me.List1)
		Me.Controls.Add(Me.cmdPlist_000)
		Me.Controls.Add(Me.txCdIdent)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.lblDenom)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.stBar_Control)
		Me.Controls.Add(Me.CRTBAR1)
		Me.Controls.Add(Me.Picture1)
		Me.HelpContextID = 50203100
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(0, -3)
		Me.MaxButton = False
		Me.MinButton = False
		Me.MinimizeBox = False
		Me.Name = "fProcSelSelecao"
		Me.Text = "Seleção de Candidatos para Processo Seletivo"
		CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Picture1.ResumeLayout(False)
		Me.Picture1.PerformLayout()
		CType(Me.PL1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Frame1.ResumeLayout(False)
		CType(Me.stBar, System.ComponentModel.ISupportInitialize).EndInit()
		Me.stBar_Control.ResumeLayout(False)
		Me.stBar_Control.PerformLayout()
		CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Public WithEvents Picture1 As VB6PictureBox
	Public WithEvents Label3 As VB6Label
	Public WithEvents Label4 As VB6Label
	Public WithEvents PL1 As CRPLst80.PL
	Public WithEvents Frame1 As VB6Frame
	Public WithEvents OptEmp_001 As VB6OptionButton
	Public WithEvents OptEmp_000 As VB6OptionButton
	Public WithEvents cmdSelTodos As VB6CommandButton
	Public WithEvents cmdDesTodos As VB6CommandButton
	Public WithEvents stBar As VB6StatusBar
	Public WithEvents cmdRegistra As VB6CommandButton
	Public WithEvents List1 As VB6CheckedListBox
	Public WithEvents cmdPlist_000 As VB6CommandButton
	Public WithEvents txCdIdent As VB6TextBox
	Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
	Public WithEvents Label1 As VB6Label
	Public WithEvents lblDenom As VB6Label
	Public WithEvents Label2 As VB6Label
	Public WithEvents stBar_Control As System.Windows.Forms.StatusStrip
	Public WithEvents stBar_Panel1 As System.Windows.Forms.ToolStripStatusLabel
	Public WithEvents stBar_Panel2 As System.Windows.Forms.ToolStripStatusLabel
#End Region 
End Class
