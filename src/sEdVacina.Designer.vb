<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class sEdVacina
    Inherits VBLibrary.VB6Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(sEdVacina))
        Me.PL1 = New CRPLst80.PL()
        Me.cmdPlst1 = New VBLibrary.VB6CommandButton()
        Me.txNroVacina = New VBLibrary.VB6TextBox()
        Me.txTipoVacina = New VBLibrary.VB6TextBox()
        Me.cmdCancela = New VBLibrary.VB6CommandButton()
        Me.cmdOK = New VBLibrary.VB6CommandButton()
        Me.txeData = New VBLibrary.VB6MaskEdBox()
        Me.lblVacina = New VBLibrary.VB6Label()
        Me.Label6 = New VBLibrary.VB6Label()
        Me.Label1 = New VBLibrary.VB6Label()
        Me.Label2 = New VBLibrary.VB6Label()
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PL1
        '
        Me.PL1.BackColor = System.Drawing.SystemColors.Control
        Me.PL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PL1.InvisibleAtRuntime = True
        Me.PL1.KeyPreview = True
        Me.PL1.Location = New System.Drawing.Point(4, 40)
        Me.PL1.Name = "PL1"
        Me.PL1.Size = New System.Drawing.Size(22, 22)
        Me.PL1.TabIndex = 0
        '
        'cmdPlst1
        '
        Me.cmdPlst1.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlst1.DisabledPicture = CType(resources.GetObject("cmdPlst1.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlst1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlst1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlst1.Location = New System.Drawing.Point(169, 11)
        Me.cmdPlst1.Name = "cmdPlst1"
        Me.cmdPlst1.Picture = CType(resources.GetObject("cmdPlst1.Picture"), System.Drawing.Image)
        Me.cmdPlst1.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlst1.TabIndex = 0
        Me.cmdPlst1.Text = "..."
        Me.cmdPlst1.UseVisualStyleBackColor = False
        '
        'txNroVacina
        '
        Me.txNroVacina.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txNroVacina.Location = New System.Drawing.Point(100, 36)
        Me.txNroVacina.MaxLength = 5
        Me.txNroVacina.Name = "txNroVacina"
        Me.txNroVacina.Size = New System.Drawing.Size(65, 20)
        Me.txNroVacina.TabIndex = 1
        '
        'txTipoVacina
        '
        Me.txTipoVacina.Enabled = False
        Me.txTipoVacina.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txTipoVacina.Location = New System.Drawing.Point(100, 12)
        Me.txTipoVacina.MaxLength = 30
        Me.txTipoVacina.Name = "txTipoVacina"
        Me.txTipoVacina.Size = New System.Drawing.Size(65, 20)
        Me.txTipoVacina.TabIndex = 5
        '
        'cmdCancela
        '
        Me.cmdCancela.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancela.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancela.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancela.Location = New System.Drawing.Point(280, 72)
        Me.cmdCancela.Name = "cmdCancela"
        Me.cmdCancela.Size = New System.Drawing.Size(73, 22)
        Me.cmdCancela.TabIndex = 4
        Me.cmdCancela.Text = "&Cancela"
        Me.cmdCancela.UseVisualStyleBackColor = False
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(204, 72)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(73, 22)
        Me.cmdOK.TabIndex = 3
        Me.cmdOK.Text = "&Salva"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'txeData
        '
        Me.txeData.AllowPromptAsInput = False
        Me.txeData.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.txeData.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeData.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeData.HidePromptOnLeave = True
        Me.txeData.Location = New System.Drawing.Point(272, 36)
        Me.txeData.Name = "txeData"
        Me.txeData.ResetOnPrompt = False
        Me.txeData.ResetOnSpace = False
        Me.txeData.Size = New System.Drawing.Size(81, 20)
        Me.txeData.TabIndex = 2
        Me.txeData.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'lblVacina
        '
        Me.lblVacina.AutoSize = True
        Me.lblVacina.BackColor = System.Drawing.SystemColors.Control
        Me.lblVacina.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.lblVacina.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVacina.ForeColor = System.Drawing.Color.Blue
        Me.lblVacina.Location = New System.Drawing.Point(196, 15)
        Me.lblVacina.Name = "lblVacina"
        Me.lblVacina.Size = New System.Drawing.Size(40, 13)
        Me.lblVacina.TabIndex = 9
        Me.lblVacina.Text = "Vacina"
        '
        'Label6
        '
        Me.Label6.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.SystemColors.Window
        Me.Label6.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label6.Location = New System.Drawing.Point(53, 39)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(44, 13)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Número"
        '
        'Label1
        '
        Me.Label1.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Window
        Me.Label1.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label1.Location = New System.Drawing.Point(18, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(79, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Tipo de Vacina"
        '
        'Label2
        '
        Me.Label2.Appearance = VBLibrary.VB6AppearanceConstants.vbFlat
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Window
        Me.Label2.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label2.Location = New System.Drawing.Point(181, 39)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Data de validade"
        '
        'sEdVacina
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
        Me.ClientSize = New System.Drawing.Size(361, 105)
        Me.ControlBox = False
        Me.Controls.Add(Me.PL1)
        Me.Controls.Add(Me.cmdPlst1)
        Me.Controls.Add(Me.txNroVacina)
        Me.Controls.Add(Me.txTipoVacina)
        Me.Controls.Add(Me.cmdCancela)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.txeData)
        Me.Controls.Add(Me.lblVacina)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.HelpContextID = 308210
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(79, 102)
        Me.MaxButton = False
        Me.MinButton = False
        Me.MinimizeBox = False
        Me.Name = "sEdVacina"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Form3"
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents PL1 As CRPLst80.PL
    Public WithEvents cmdPlst1 As VBLibrary.VB6CommandButton
    Public WithEvents txNroVacina As VBLibrary.VB6TextBox
    Public WithEvents txTipoVacina As VBLibrary.VB6TextBox
    Public WithEvents cmdCancela As VBLibrary.VB6CommandButton
    Public WithEvents cmdOK As VBLibrary.VB6CommandButton
    Public WithEvents txeData As VBLibrary.VB6MaskEdBox
    Public WithEvents lblVacina As VBLibrary.VB6Label
    Public WithEvents Label6 As VBLibrary.VB6Label
    Public WithEvents Label1 As VBLibrary.VB6Label
    Public WithEvents Label2 As VBLibrary.VB6Label
End Class
