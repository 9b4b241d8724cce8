<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f77EdCadCmpoUsuario
    Inherits VBLibrary.VB6Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        InitializeComponents()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub InitializeComponents()
        MyBase.ObjectIsInitializing = True
        InitializeComponent()
        optTipo = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {optTipo_003, optTipo_002, optTipo_001, optTipo_000})
        MyBase.ObjectIsInitializing = False
    End Sub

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
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f77EdCadCmpoUsuario))
		Me.Picture1 = New VBLibrary.VB6PictureBox()
		Me.Label9 = New VBLibrary.VB6Label()
		Me.Label8 = New VBLibrary.VB6Label()
		Me.stBar = New VBLibrary.VB6StatusBar()
		Me.stBar_Control = New System.Windows.Forms.StatusStrip()
		Me.stBar_Panel1 = New System.Windows.Forms.ToolStripStatusLabel()
		Me.optTipo_003 = New VBLibrary.VB6OptionButton()
		Me.optTipo_002 = New VBLibrary.VB6OptionButton()
		Me.optTipo_001 = New VBLibrary.VB6OptionButton()
		Me.optTipo_000 = New VBLibrary.VB6OptionButton()
		Me.txNumero = New VBLibrary.VB6TextBox()
		Me.txInteiro = New VBLibrary.VB6TextBox()
		Me.txCadeia = New VBLibrary.VB6TextBox()
		Me.txeData = New VBLibrary.VB6MaskEdBox()
		Me.txNroParam = New VBLibrary.VB6TextBox()
		Me.txDenom = New VBLibrary.VB6TextBox()
		Me.CRTBAR1 = New CRToolBar80.CRTBAR()
		Me.lblDec = New VBLibrary.VB6Label()
		Me.Label7 = New VBLibrary.VB6Label()
		Me.Label6 = New VBLibrary.VB6Label()
		CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Picture1.SuspendLayout()
		CType(Me.stBar, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.stBar_Control.SuspendLayout()
		CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'Picture1
		'
		Me.Picture1.AutoRedraw = True
		Me.Picture1.AutoSize = True
		Me.Picture1.BackColor = System.Drawing.SystemColors.Window
		Me.Picture1.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
		Me.Picture1.Controls.Add(Me.Label9)
		Me.Picture1.Controls.Add(Me.Label8)
		Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
		Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture1.Location = New System.Drawing.Point(0, 0)
		Me.Picture1.Name = "Picture1"
		Me.Picture1.Size = New System.Drawing.Size(424, 49)
		Me.Picture1.TabIndex = 14
		'
		'Label9
		'
		Me.Label9.AutoSize = True
		Me.Label9.BackColor = System.Drawing.SystemColors.Control
		Me.Label9.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label9.Location = New System.Drawing.Point(8, 4)
		Me.Label9.Name = "Label9"
		Me.Label9.Size = New System.Drawing.Size(92, 13)
		Me.Label9.TabIndex = 15
		Me.Label9.Text = "Campo Usuário"
		'
		'Label8
		'
		Me.Label8.AutoSize = True
		Me.Label8.BackColor = System.Drawing.SystemColors.Control
		Me.Label8.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label8.Location = New System.Drawing.Point(24, 24)
		Me.Label8.Name = "Label8"
		Me.Label8.Size = New System.Drawing.Size(191, 13)
		Me.Label8.TabIndex = 16
		Me.Label8.Text = " Rotina de atribuição das gratificações."
		'
		'stBar
		'
		Me.stBar.Location = New System.Drawing.Point(0, 246)
		Me.stBar.Name = "stBar"
		Me.stBar.Size = New System.Drawing.Size(2, 2)
		Me.stBar.StatusStrip = Me.stBar_Control
		'
		'stBar_Control
		'
		Me.stBar_Control.BackColor = System.Drawing.SystemColors.Control
		Me.stBar_Control.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.stBar_Control.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.stBar_Panel1})
		Me.stBar_Control.Location = New System.Drawing.Point(0, 246)
		Me.stBar_Control.Name = "stBar_Control"
		Me.stBar_Control.ShowItemToolTips = True
		Me.stBar_Control.Size = New System.Drawing.Size(424, 22)
		Me.stBar_Control.TabIndex = 13
		'
		'stBar_Panel1
		'
		Me.stBar_Panel1.AutoSize = False
		Me.stBar_Panel1.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
		Me.stBar_Panel1.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
		Me.stBar_Panel1.DoubleClickEnabled = True
		Me.stBar_Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.stBar_Panel1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.stBar_Panel1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.stBar_Panel1.Name = "stBar_Panel1"
		Me.stBar_Panel1.Size = New System.Drawing.Size(98, 17)
		Me.stBar_Panel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.stBar_Panel1.ToolTipText = "Modo de operação da tela"
		'
		'optTipo_003
		'
		Me.optTipo_003.BackColor = System.Drawing.SystemColors.Control
		Me.optTipo_003.Enabled = False
		Me.optTipo_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optTipo_003.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optTipo_003.Location = New System.Drawing.Point(20, 220)
		Me.optTipo_003.Name = "optTipo_003"
		Me.optTipo_003.Size = New System.Drawing.Size(128, 17)
		Me.optTipo_003.TabIndex = 5
		Me.optTipo_003.TabStop = True
		Me.optTipo_003.Text = "Número Decimal"
		Me.optTipo_003.UseVisualStyleBackColor = False
		'
		'optTipo_002
		'
		Me.optTipo_002.BackColor = System.Drawing.SystemColors.Control
		Me.optTipo_002.Enabled = False
		Me.optTipo_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optTipo_002.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optTipo_002.Location = New System.Drawing.Point(20, 196)
		Me.optTipo_002.Name = "optTipo_002"
		Me.optTipo_002.Size = New System.Drawing.Size(128, 17)
		Me.optTipo_002.TabIndex = 4
		Me.optTipo_002.TabStop = True
		Me.optTipo_002.Text = "Número Inteiro"
		Me.optTipo_002.UseVisualStyleBackColor = False
		'
		'optTipo_001
		'
		Me.optTipo_001.BackColor = System.Drawing.SystemColors.Control
		Me.optTipo_001.Enabled = False
		Me.optTipo_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optTipo_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optTipo_001.Location = New System.Drawing.Point(20, 172)
		Me.optTipo_001.Name = "optTipo_001"
		Me.optTipo_001.Size = New System.Drawing.Size(128, 17)
		Me.optTipo_001.TabIndex = 3
		Me.optTipo_001.TabStop = True
		Me.optTipo_001.Text = "Caracter"
		Me.optTipo_001.UseVisualStyleBackColor = False
		'
		'optTipo_000
		'
		Me.optTipo_000.BackColor = System.Drawing.SystemColors.Control
		Me.optTipo_000.Enabled = False
		Me.optTipo_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.optTipo_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.optTipo_000.Location = New System.Drawing.Point(20, 148)
		Me.optTipo_000.Name = "optTipo_000"
		Me.optTipo_000.Size = New System.Drawing.Size(128, 17)
		Me.optTipo_000.TabIndex = 2
		Me.optTipo_000.TabStop = True
		Me.optTipo_000.Text = "Data"
		Me.optTipo_000.UseVisualStyleBackColor = False
		'
		'txNumero
		'
		Me.txNumero.BackColor = System.Drawing.SystemColors.Control
		Me.txNumero.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txNumero.Location = New System.Drawing.Point(152, 220)
		Me.txNumero.MaxLength = 18
		Me.txNumero.Name = "txNumero"
		Me.txNumero.Size = New System.Drawing.Size(145, 20)
		Me.txNumero.TabIndex = 9
		'
		'txInteiro
		'
		Me.txInteiro.BackColor = System.Drawing.Color.White
		Me.txInteiro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txInteiro.Location = New System.Drawing.Point(152, 196)
		Me.txInteiro.MaxLength = 9
		Me.txInteiro.Name = "txInteiro"
		Me.txInteiro.Size = New System.Drawing.Size(109, 20)
		Me.txInteiro.TabIndex = 8
		'
		'txCadeia
		'
		Me.txCadeia.BackColor = System.Drawing.Color.White
		Me.txCadeia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCadeia.Location = New System.Drawing.Point(152, 172)
		Me.txCadeia.MaxLength = 30
		Me.txCadeia.Name = "txCadeia"
		Me.txCadeia.Size = New System.Drawing.Size(261, 20)
		Me.txCadeia.TabIndex = 7
		'
		'txeData
		'
		Me.txeData.AllowPromptAsInput = False
		Me.txeData.BackColor = System.Drawing.Color.White
		Me.txeData.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.txeData.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.txeData.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txeData.HidePromptOnLeave = True
		Me.txeData.Location = New System.Drawing.Point(152, 148)
		Me.txeData.Name = "txeData"
		Me.txeData.ResetOnPrompt = False
		Me.txeData.ResetOnSpace = False
		Me.txeData.Size = New System.Drawing.Size(109, 20)
		Me.txeData.TabIndex = 6
		Me.txeData.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
		'
		'txNroParam
		'
		Me.txNroParam.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txNroParam.Location = New System.Drawing.Point(12, 108)
		Me.txNroParam.MaxLength = 4
		Me.txNroParam.Name = "txNroParam"
		Me.txNroParam.Size = New System.Drawing.Size(73, 20)
		Me.txNroParam.TabIndex = 0
		'
		'txDenom
		'
		Me.txDenom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txDenom.Location = New System.Drawing.Point(112, 108)
		Me.txDenom.MaxLength = 30
		Me.txDenom.Name = "txDenom"
		Me.txDenom.Size = New System.Drawing.Size(301, 20)
		Me.txDenom.TabIndex = 1
		'
		'CRTBAR1
		'
		Me.CRTBAR1.Align = VBLibrary.VBRUN.AlignConstants.vbAlignTop
		Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
		Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
		Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
		Me.CRTBAR1.Name = "CRTBAR1"
		Me.CRTBAR1.Size = New System.Drawing.Size(424, 39)
		Me.CRTBAR1.TabIndex = 17
		'
		'lblDec
		'
		Me.lblDec.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
		Me.lblDec.AutoSize = True
		Me.lblDec.BackColor = System.Drawing.SystemColors.Window
		Me.lblDec.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.lblDec.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblDec.ForeColor = System.Drawing.Color.Blue
		Me.lblDec.Location = New System.Drawing.Point(308, 224)
		Me.lblDec.Name = "lblDec"
		Me.lblDec.Size = New System.Drawing.Size(39, 13)
		Me.lblDec.TabIndex = 12
		Me.lblDec.Text = "Label1"
		'
		'Label7
		'
		Me.Label7.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
		Me.Label7.AutoSize = True
		Me.Label7.BackColor = System.Drawing.SystemColors.Window
		Me.Label7.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label7.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label7.Location = New System.Drawing.Point(109, 92)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(73, 13)
		Me.Label7.TabIndex = 11
		Me.Label7.Text = "Denominação"
		'
		'Label6
		'
		Me.Label6.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
		Me.Label6.AutoSize = True
		Me.Label6.BackColor = System.Drawing.SystemColors.Window
		Me.Label6.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label6.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Label6.Location = New System.Drawing.Point(9, 92)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(78, 13)
		Me.Label6.TabIndex = 10
		Me.Label6.Text = "Nro. do Campo"
		'
		'f77EdCadCmpoUsuario
		'
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
		Me.AutoSize = True
		Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
		Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
		Me.ClientSize = New System.Drawing.Size(424, 268)
		Me.Controls.Add(Me.stBar)
		Me.Controls.Add(Me.CRTBAR1)
		Me.Controls.Add(Me.Picture1)
		Me.Controls.Add(Me.optTipo_003)
		Me.Controls.Add(Me.optTipo_002)
		Me.Controls.Add(Me.optTipo_001)
		Me.Controls.Add(Me.optTipo_000)
		Me.Controls.Add(Me.txNumero)
		Me.Controls.Add(Me.txInteiro)
		Me.Controls.Add(Me.txCadeia)
		Me.Controls.Add(Me.txeData)
		Me.Controls.Add(Me.txNroParam)
		Me.Controls.Add(Me.txDenom)
		Me.Controls.Add(Me.lblDec)
		Me.Controls.Add(Me.Label7)
		Me.Controls.Add(Me.Label6)
		Me.Controls.Add(Me.stBar_Control)
		Me.HelpContextID = 301300
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(116, 80)
		Me.MaxButton = False
		Me.MinButton = False
		Me.MinimizeBox = False
		Me.Name = "f77EdCadCmpoUsuario"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Lote de Informações"
		CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Picture1.ResumeLayout(False)
		Me.Picture1.PerformLayout()
		CType(Me.stBar, System.ComponentModel.ISupportInitialize).EndInit()
		Me.stBar_Control.ResumeLayout(False)
		Me.stBar_Control.PerformLayout()
		CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Public WithEvents Picture1 As VBLibrary.VB6PictureBox
    Public WithEvents Label8 As VBLibrary.VB6Label
    Public WithEvents Label9 As VBLibrary.VB6Label
    Public WithEvents stBar As VBLibrary.VB6StatusBar
    Public WithEvents optTipo_003 As VBLibrary.VB6OptionButton
    Public WithEvents optTipo_002 As VBLibrary.VB6OptionButton
    Public WithEvents optTipo_001 As VBLibrary.VB6OptionButton
    Public WithEvents optTipo_000 As VBLibrary.VB6OptionButton
    Public WithEvents txNumero As VBLibrary.VB6TextBox
    Public WithEvents txInteiro As VBLibrary.VB6TextBox
    Public WithEvents txCadeia As VBLibrary.VB6TextBox
    Public WithEvents txeData As VBLibrary.VB6MaskEdBox
	Public WithEvents txNroParam As VBLibrary.VB6TextBox
	Public WithEvents txDenom As VBLibrary.VB6TextBox
    Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
	Public WithEvents lblDec As VBLibrary.VB6Label
	Public WithEvents Label7 As VBLibrary.VB6Label
	Public WithEvents Label6 As VBLibrary.VB6Label
    Public WithEvents stBar_Control As System.Windows.Forms.StatusStrip
	Public WithEvents stBar_Panel1 As System.Windows.Forms.ToolStripStatusLabel
End Class
