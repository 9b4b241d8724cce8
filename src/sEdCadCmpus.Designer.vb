Imports VB6 = VBLibrary

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class sEdCadCmpus
    Inherits VB6.VB6Form

    'Descartar substituições de formulário para limpar a lista de componentes.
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

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public optTipo As VB6.VB6ControlArray(Of VB6.VB6OptionButton)
    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(sEdCadCmpus))
        Me.cmdExc = New VB6.VB6CommandButton()
        Me.stBar = New VB6.VB6StatusBar()
        Me.stBar_Control = New System.Windows.Forms.StatusStrip()
        Me.stBar_Panel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.optTipo_003 = New VB6.VB6OptionButton()
        Me.optTipo_002 = New VB6.VB6OptionButton()
        Me.optTipo_001 = New VB6.VB6OptionButton()
        Me.optTipo_000 = New VB6.VB6OptionButton()
        Me.cmdSalva = New VB6.VB6CommandButton()
        Me.txNumero = New VB6.VB6TextBox()
        Me.txInteiro = New VB6.VB6TextBox()
        Me.txCadeia = New VB6.VB6TextBox()
        Me.txeData = New VB6.VB6MaskEdBox()
        Me.txNroParam = New VB6.VB6TextBox()
        Me.txDenom = New VB6.VB6TextBox()
        Me.cmdOK = New VB6.VB6CommandButton()
        Me.Line1 = New VB6.VB6Line()
        Me.lblDec = New VB6.VB6Label()
        Me.Label7 = New VB6.VB6Label()
        Me.Label6 = New VB6.VB6Label()
        CType(Me.stBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.stBar_Control.SuspendLayout()
        CType(Me.Line1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'cmdExc
        Me.cmdExc.BackColor = System.Drawing.SystemColors.Control
        Me.cmdExc.Font = New System.Drawing.Font("Microsoft Sans Serif", CType(8.0!, Single), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExc.Location = New System.Drawing.Point(183, 176)
        Me.cmdExc.Name = "cmdExc"
        Me.cmdExc.Size = New System.Drawing.Size(73, 22)
        Me.cmdExc.TabIndex = 16
        Me.cmdExc.Text = "E&xclui"
        Me.cmdExc.UseVisualStyleBackColor = False
        'stBar
        Me.stBar.Location = New System.Drawing.Point(0, 201)
        Me.stBar.Name = "stBar"
        Me.stBar.Size = New System.Drawing.Size(2, 2)
        Me.stBar.StatusStrip = Me.stBar_Control
        'stBar_Control
        Me.stBar_Control.BackColor = System.Drawing.SystemColors.Control
        Me.stBar_Control.Font = New System.Drawing.Font("Microsoft Sans Serif", CType(8.0!, Single), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stBar_Control.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.stBar_Panel1})
        Me.stBar_Control.Location = New System.Drawing.Point(0, 201)
        Me.stBar_Control.Name = "stBar_Control"
        Me.stBar_Control.ShowItemToolTips = True
        Me.stBar_Control.Size = New System.Drawing.Size(424, 22)
        Me.stBar_Control.TabIndex = 15
        'stBar_Panel1
        Me.stBar_Panel1.AutoSize = False
        Me.stBar_Panel1.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.stBar_Panel1.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.stBar_Panel1.DoubleClickEnabled = True
        Me.stBar_Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", CType(8.0!, Single), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stBar_Panel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.stBar_Panel1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.stBar_Panel1.Name = "stBar_Panel1"
        Me.stBar_Panel1.Size = New System.Drawing.Size(98, 17)
        Me.stBar_Panel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.stBar_Panel1.ToolTipText = "Modo de operação da tela"
        'optTipo_003
        Me.optTipo_003.BackColor = System.Drawing.SystemColors.Control
        Me.optTipo_003.Enabled = False
        Me.optTipo_003.Font = New System.Drawing.Font("Microsoft Sans Serif", CType(8.0!, Single), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optTipo_003.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optTipo_003.Location = New System.Drawing.Point(20, 136)
        Me.optTipo_003.Name = "optTipo_003"
        Me.optTipo_003.Size = New System.Drawing.Size(123, 17)
        Me.optTipo_003.TabIndex = 5
        Me.optTipo_003.TabStop = True
        Me.optTipo_003.Text = "Número Decimal"
        Me.optTipo_003.UseVisualStyleBackColor = False
        'optTipo_002
        Me.optTipo_002.BackColor = System.Drawing.SystemColors.Control
        Me.optTipo_002.Enabled = False
        Me.optTipo_002.Font = New System.Drawing.Font("Microsoft Sans Serif", CType(8.0!, Single), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optTipo_002.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optTipo_002.Location = New System.Drawing.Point(20, 112)
        Me.optTipo_002.Name = "optTipo_002"
        Me.optTipo_002.Size = New System.Drawing.Size(123, 17)
        Me.optTipo_002.TabIndex = 4
        Me.optTipo_002.TabStop = True
        Me.optTipo_002.Text = "Número Inteiro"
        Me.optTipo_002.UseVisualStyleBackColor = False
        'optTipo_001
        Me.optTipo_001.BackColor = System.Drawing.SystemColors.Control
        Me.optTipo_001.Enabled = False
        Me.optTipo_001.Font = New System.Drawing.Font("Microsoft Sans Serif", CType(8.0!, Single), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optTipo_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optTipo_001.Location = New System.Drawing.Point(20, 88)
        Me.optTipo_001.Name = "optTipo_001"
        Me.optTipo_001.Size = New System.Drawing.Size(127, 17)
        Me.optTipo_001.TabIndex = 3
        Me.optTipo_001.TabStop = True
        Me.optTipo_001.Text = "Caracter"
        Me.optTipo_001.UseVisualStyleBackColor = False
        'optTipo_000
        Me.optTipo_000.BackColor = System.Drawing.SystemColors.Control
        Me.optTipo_000.Enabled = False
        Me.optTipo_000.Font = New System.Drawing.Font("Microsoft Sans Serif", CType(8.0!, Single), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optTipo_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optTipo_000.Location = New System.Drawing.Point(20, 64)
        Me.optTipo_000.Name = "optTipo_000"
        Me.optTipo_000.Size = New System.Drawing.Size(123, 17)
        Me.optTipo_000.TabIndex = 2
        Me.optTipo_000.TabStop = True
        Me.optTipo_000.Text = "Data"
        Me.optTipo_000.UseVisualStyleBackColor = False
        'cmdSalva
        Me.cmdSalva.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSalva.Enabled = False
        Me.cmdSalva.Font = New System.Drawing.Font("Microsoft Sans Serif", CType(8.0!, Single), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSalva.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSalva.Location = New System.Drawing.Point(336, 176)
        Me.cmdSalva.Name = "cmdSalva"
        Me.cmdSalva.Size = New System.Drawing.Size(73, 22)
        Me.cmdSalva.TabIndex = 10
        Me.cmdSalva.Text = "Sal&va"
        Me.cmdSalva.UseVisualStyleBackColor = False
        'txNumero
        Me.txNumero.BackColor = System.Drawing.SystemColors.Control
        Me.txNumero.Font = New System.Drawing.Font("Microsoft Sans Serif", CType(8.0!, Single), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txNumero.Location = New System.Drawing.Point(152, 136)
        Me.txNumero.MaxLength = 18
        Me.txNumero.Name = "txNumero"
        Me.txNumero.Size = New System.Drawing.Size(145, 20)
        Me.txNumero.TabIndex = 9
        'txInteiro
        Me.txInteiro.BackColor = System.Drawing.Color.White
        Me.txInteiro.Font = New System.Drawing.Font("Microsoft Sans Serif", CType(8.0!, Single), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txInteiro.Location = New System.Drawing.Point(152, 112)
        Me.txInteiro.MaxLength = 9
        Me.txInteiro.Name = "txInteiro"
        Me.txInteiro.Size = New System.Drawing.Size(109, 20)
        Me.txInteiro.TabIndex = 8
        'txCadeia
        Me.txCadeia.BackColor = System.Drawing.Color.White
        Me.txCadeia.Font = New System.Drawing.Font("Microsoft Sans Serif", CType(8.0!, Single), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCadeia.Location = New System.Drawing.Point(152, 88)
        Me.txCadeia.MaxLength = 30
        Me.txCadeia.Name = "txCadeia"
        Me.txCadeia.Size = New System.Drawing.Size(261, 20)
        Me.txCadeia.TabIndex = 7
        'txeData
        Me.txeData.AllowPromptAsInput = False
        Me.txeData.BackColor = System.Drawing.Color.White
        Me.txeData.ClipMode = VB6.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.txeData.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeData.Font = New System.Drawing.Font("Microsoft Sans Serif", CType(8.0!, Single), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeData.HidePromptOnLeave = True
        Me.txeData.Location = New System.Drawing.Point(152, 64)
        Me.txeData.Name = "txeData"
        Me.txeData.ResetOnPrompt = False
        Me.txeData.ResetOnSpace = False
        Me.txeData.Size = New System.Drawing.Size(109, 20)
        Me.txeData.TabIndex = 6
        Me.txeData.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        'txNroParam
        Me.txNroParam.Font = New System.Drawing.Font("Microsoft Sans Serif", CType(8.0!, Single), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txNroParam.Location = New System.Drawing.Point(12, 24)
        Me.txNroParam.MaxLength = 4
        Me.txNroParam.Name = "txNroParam"
        Me.txNroParam.Size = New System.Drawing.Size(73, 20)
        Me.txNroParam.TabIndex = 0
        'txDenom
        Me.txDenom.Font = New System.Drawing.Font("Microsoft Sans Serif", CType(8.0!, Single), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txDenom.Location = New System.Drawing.Point(112, 24)
        Me.txDenom.MaxLength = 30
        Me.txDenom.Name = "txDenom"
        Me.txDenom.Size = New System.Drawing.Size(265, 20)
        Me.txDenom.TabIndex = 1
        'cmdOK
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Font = New System.Drawing.Font("Microsoft Sans Serif", CType(8.0!, Single), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(259, 176)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(73, 22)
        Me.cmdOK.TabIndex = 11
        Me.cmdOK.Text = "&Sai"
        Me.cmdOK.UseVisualStyleBackColor = False
        'Line1
        Me.Line1.BorderWidth = CType(2, Short)
        Me.Line1.Container = Me
        Me.Line1.Name = "Line1"
        Me.Line1.Name6 = "Line1"
        Me.Line1.ParentForm = Me
        Me.Line1.X1 = 300.0!
        Me.Line1.X2 = 6180.0!
        Me.Line1.Y1 = 2460.0!
        Me.Line1.Y2 = 2460.0!
        'lblDec
        Me.lblDec.Appearance = VB6.VB6AppearanceConstants.vbFlat
        Me.lblDec.AutoSize = True
        Me.lblDec.BackColor = System.Drawing.SystemColors.Window
        Me.lblDec.BackStyle = VB6.VB6BackStyleConstants.vbTransparent
        Me.lblDec.Font = New System.Drawing.Font("Microsoft Sans Serif", CType(8.0!, Single), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDec.ForeColor = System.Drawing.Color.Blue
        Me.lblDec.Location = New System.Drawing.Point(308, 139)
        Me.lblDec.Name = "lblDec"
        Me.lblDec.Size = New System.Drawing.Size(39, 13)
        Me.lblDec.TabIndex = 14
        Me.lblDec.Text = "Label1"
        'Label7
        Me.Label7.Appearance = VB6.VB6AppearanceConstants.vbFlat
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.SystemColors.Window
        Me.Label7.BackStyle = VB6.VB6BackStyleConstants.vbTransparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", CType(8.0!, Single), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label7.Location = New System.Drawing.Point(109, 8)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(73, 13)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Denominação"
        'Label6
        Me.Label6.Appearance = VB6.VB6AppearanceConstants.vbFlat
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.SystemColors.Window
        Me.Label6.BackStyle = VB6.VB6BackStyleConstants.vbTransparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", CType(8.0!, Single), System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label6.Location = New System.Drawing.Point(9, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(78, 13)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Nro. do Campo"
        'sEdCadCmpus
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BorderStyle = VB6.VBRUN.FormBorderStyleConstants.vbFixedSingle
        Me.ClientSize = New System.Drawing.Size(424, 223)
        Me.Controls.Add(Me.stBar)
        Me.Controls.Add(Me.cmdExc)
        Me.Controls.Add(Me.optTipo_003)
        Me.Controls.Add(Me.optTipo_002)
        Me.Controls.Add(Me.optTipo_001)
        Me.Controls.Add(Me.optTipo_000)
        Me.Controls.Add(Me.cmdSalva)
        Me.Controls.Add(Me.txNumero)
        Me.Controls.Add(Me.txInteiro)
        Me.Controls.Add(Me.txCadeia)
        Me.Controls.Add(Me.txeData)
        Me.Controls.Add(Me.txNroParam)
        Me.Controls.Add(Me.txDenom)
        Me.Controls.Add(Me.cmdOK)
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
        Me.Name = "sEdCadCmpus"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Informa Valores para Campos de Usuário"
        CType(Me.stBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.stBar_Control.ResumeLayout(False)
        Me.stBar_Control.PerformLayout()
        CType(Me.Line1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents cmdExc As VB6.VB6CommandButton
    Public WithEvents stBar As VB6.VB6StatusBar
    Public WithEvents optTipo_003 As VB6.VB6OptionButton
    Public WithEvents optTipo_002 As VB6.VB6OptionButton
    Public WithEvents optTipo_001 As VB6.VB6OptionButton
    Public WithEvents optTipo_000 As VB6.VB6OptionButton
    Public WithEvents cmdSalva As VB6.VB6CommandButton
    Public WithEvents txNumero As VB6.VB6TextBox
    Public WithEvents txInteiro As VB6.VB6TextBox
    Public WithEvents txCadeia As VB6.VB6TextBox
    Public WithEvents txeData As VB6.VB6MaskEdBox
    Public WithEvents txNroParam As VB6.VB6TextBox
    Public WithEvents txDenom As VB6.VB6TextBox
    Public WithEvents cmdOK As VB6.VB6CommandButton
    Public WithEvents Line1 As VB6.VB6Line
    Public WithEvents lblDec As VB6.VB6Label
    Public WithEvents Label7 As VB6.VB6Label
    Public WithEvents Label6 As VB6.VB6Label
    Public WithEvents stBar_Control As System.Windows.Forms.StatusStrip
    Public WithEvents stBar_Panel1 As System.Windows.Forms.ToolStripStatusLabel
End Class
