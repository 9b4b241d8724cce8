Imports VBLibrary

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fCmpUsImp
#Region "Windows Form Designer generated code "
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
		Try
			If Disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			MyBase.Dispose(Disposing)
		End Try
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public OptRelat As VB6ControlArray(Of VB6OptionButton)
	Public optOpc As VB6ControlArray(Of VB6OptionButton)
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fCmpUsImp))
		Me.Picture1 = New VB6PictureBox
		Me.lblTitulo = New VB6Label
		Me.Label96 = New VB6Label
		Me.Frame1 = New VB6Frame
		Me.OptRelat_001 = New VB6OptionButton
		Me.OptRelat_000 = New VB6OptionButton
		Me.Label1 = New VB6Label
		Me.chkAtivos = New VB6CheckBox
		Me.Frame2 = New VB6Frame
		Me.optOpc_000 = New VB6OptionButton
		Me.optOpc_001 = New VB6OptionButton
		Me.optOpc_002 = New VB6OptionButton
		Me.CRTBAR1 = New CRToolBar80.CRTBAR
		CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Picture1.SuspendLayout()
		Me.Frame1.SuspendLayout()
		Me.Frame2.SuspendLayout()
		CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'Picture1
		'
		Me.Picture1.AutoSize = True
		Me.Picture1.BackColor = System.Drawing.SystemColors.Window
		Me.Picture1.BorderStyle = VB6BorderStyleConstants.vbBSSingle
		Me.Picture1.Controls.Add(Me.lblTitulo)
		Me.Picture1.Controls.Add(Me.Label96)
		Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
		Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture1.Location = New System.Drawing.Point(0, 0)
		Me.Picture1.Name = "Picture1"
		Me.Picture1.Size = New System.Drawing.Size(258, 49)
		Me.Picture1.TabIndex = 9
		'
		'lblTitulo
		'
		Me.lblTitulo.AutoSize = True
		Me.lblTitulo.BackColor = System.Drawing.SystemColors.Control
		Me.lblTitulo.BackStyle = VB6BackStyleConstants.vbTransparent
		Me.lblTitulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTitulo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblTitulo.Location = New System.Drawing.Point(8, 4)
		Me.lblTitulo.Name = "lblTitulo"
		Me.lblTitulo.Size = New System.Drawing.Size(64, 13)
		Me.lblTitulo.TabIndex = 11
		Me.lblTitulo.Text = "Impressão"
		'
		'Label96
		'
		Me.Label96.AutoSize = True
		Me.Label96.BackColor = System.Drawing.SystemColors.Control
		Me.Label96.BackStyle = VB6BackStyleConstants.vbTransparent
		Me.Label96.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label96.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label96.Location = New System.Drawing.Point(28, 24)
		Me.Label96.Name = "Label96"
		Me.Label96.Size = New System.Drawing.Size(164, 13)
		Me.Label96.TabIndex = 10
		Me.Label96.Text = "Emissão dos Campos de Usuário."
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me.OptRelat_001)
		Me.Frame1.Controls.Add(Me.OptRelat_000)
		Me.Frame1.Controls.Add(Me.Label1)
		Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(16, 87)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.Size = New System.Drawing.Size(229, 74)
		Me.Frame1.TabIndex = 5
		Me.Frame1.TabStop = False
		Me.Frame1.Text = "Relatórios"
		'
		'OptRelat_001
		'
		Me.OptRelat_001.BackColor = System.Drawing.SystemColors.Control
		Me.OptRelat_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.OptRelat_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.OptRelat_001.Location = New System.Drawing.Point(12, 36)
		Me.OptRelat_001.Name = "OptRelat_001"
		Me.OptRelat_001.Size = New System.Drawing.Size(197, 16)
		Me.OptRelat_001.TabIndex = 7
		Me.OptRelat_001.TabStop = True
		Me.OptRelat_001.Text = "Campo de Usuário Específico"
		Me.OptRelat_001.UseVisualStyleBackColor = False
		'
		'OptRelat_000
		'
		Me.OptRelat_000.BackColor = System.Drawing.SystemColors.Control
		Me.OptRelat_000.Checked = True
		Me.OptRelat_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.OptRelat_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.OptRelat_000.Location = New System.Drawing.Point(12, 16)
		Me.OptRelat_000.Name = "OptRelat_000"
		Me.OptRelat_000.Size = New System.Drawing.Size(189, 16)
		Me.OptRelat_000.TabIndex = 6
		Me.OptRelat_000.TabStop = True
		Me.OptRelat_000.Text = "Campos de Usuário"
		Me.OptRelat_000.UseVisualStyleBackColor = False
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.Color.Blue
		Me.Label1.Location = New System.Drawing.Point(40, 56)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(141, 13)
		Me.Label1.TabIndex = 8
		Me.Label1.Text = "(Seleção na tela anterior.)"
		'
		'chkAtivos
		'
		Me.chkAtivos.BackColor = System.Drawing.SystemColors.Control
		Me.chkAtivos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkAtivos.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkAtivos.Location = New System.Drawing.Point(16, 256)
		Me.chkAtivos.Name = "chkAtivos"
		Me.chkAtivos.Size = New System.Drawing.Size(187, 15)
		Me.chkAtivos.TabIndex = 4
		Me.chkAtivos.Text = "Somente Colaboradores Ativos"
		Me.chkAtivos.UseVisualStyleBackColor = False
		'
		'Frame2
		'
		Me.Frame2.BackColor = System.Drawing.SystemColors.Control
		Me.Frame2.Controls.Add(Me.optOpc_000)
		Me.Frame2.Controls.Add(Me.optOpc_001)
		Me.Frame2.Controls.Add(Me.optOpc_002)
		Me.Frame2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame2.Location = New System.Drawing.Point(16, 164)
		Me.Frame2.Name = "Frame2"
		Me.Frame2.Size = New System.Drawing.Size(229, 85)
		Me.Frame2.TabIndex = 0
		Me.Frame2.TabStop = False
		Me.Frame2.Text = "Opções de quebra"
		'
		'optOpc_000
		'
		Me.optOpc_000.BackColor = System.Drawing.SystemColors.Control
		Me.optOpc_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optOpc_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optOpc_000.Location = New System.Drawing.Point(12, 20)
		Me.optOpc_000.Name = "optOpc_000"
		Me.optOpc_000.Size = New System.Drawing.Size(205, 17)
		Me.optOpc_000.TabIndex = 3
		Me.optOpc_000.TabStop = True
		Me.optOpc_000.Text = "Empresa"
		Me.optOpc_000.UseVisualStyleBackColor = False
		'
		'optOpc_001
		'
		Me.optOpc_001.BackColor = System.Drawing.SystemColors.Control
		Me.optOpc_001.Checked = True
		Me.optOpc_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optOpc_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optOpc_001.Location = New System.Drawing.Point(12, 40)
		Me.optOpc_001.Name = "optOpc_001"
		Me.optOpc_001.Size = New System.Drawing.Size(185, 17)
		Me.optOpc_001.TabIndex = 2
		Me.optOpc_001.TabStop = True
		Me.optOpc_001.Text = "Filial corrente"
		Me.optOpc_001.UseVisualStyleBackColor = False
		'
		'optOpc_002
		'
		Me.optOpc_002.BackColor = System.Drawing.SystemColors.Control
		Me.optOpc_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optOpc_002.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optOpc_002.Location = New System.Drawing.Point(12, 60)
		Me.optOpc_002.Name = "optOpc_002"
		Me.optOpc_002.Size = New System.Drawing.Size(181, 17)
		Me.optOpc_002.TabIndex = 1
		Me.optOpc_002.TabStop = True
		Me.optOpc_002.Text = "Colaborador corrente"
		Me.optOpc_002.UseVisualStyleBackColor = False
		'
		'CRTBAR1
		'
		Me.CRTBAR1.Align = VBRUN.AlignConstants.vbAlignTop
		Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
		Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
		Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
		Me.CRTBAR1.Name = "CRTBAR1"
		Me.CRTBAR1.Size = New System.Drawing.Size(258, 39)
		Me.CRTBAR1.TabIndex = 12
		'
		'fCmpUsImp
		'
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
		Me.AutoSize = True
		Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
		Me.BorderStyle = VBRUN.FormBorderStyleConstants.vbFixedSingle
		Me.ClientSize = New System.Drawing.Size(258, 278)
		Me.Controls.Add(Me.CRTBAR1)
		Me.Controls.Add(Me.Picture1)
		Me.Controls.Add(Me.Frame1)
		Me.Controls.Add(Me.chkAtivos)
		Me.Controls.Add(Me.Frame2)
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(152, 142)
		Me.MaxButton = False
		Me.MDIChild = True
		Me.MinButton = False
		Me.MinimizeBox = False
		Me.Name = "fCmpUsImp"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Extensão - Campos de Usuário"
		CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Picture1.ResumeLayout(False)
		Me.Picture1.PerformLayout()
		Me.Frame1.ResumeLayout(False)
		Me.Frame2.ResumeLayout(False)
		CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Public WithEvents Picture1 As VB6PictureBox
	Public WithEvents lblTitulo As VB6Label
	Public WithEvents Label96 As VB6Label
	Public WithEvents Frame1 As VB6Frame
	Public WithEvents OptRelat_001 As VB6OptionButton
	Public WithEvents OptRelat_000 As VB6OptionButton
	Public WithEvents Label1 As VB6Label
	Public WithEvents chkAtivos As VB6CheckBox
	Public WithEvents Frame2 As VB6Frame
	Public WithEvents optOpc_000 As VB6OptionButton
	Public WithEvents optOpc_001 As VB6OptionButton
	Public WithEvents optOpc_002 As VB6OptionButton
	Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
#End Region 
End Class
