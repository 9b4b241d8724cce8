<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fDtAltSal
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

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fDtAltSal))
        Me.PL1 = New CRPLst80.PL()
        Me.txNumeroDocumento = New VBLibrary.VB6TextBox()
        Me.Frame2 = New VBLibrary.VB6Frame()
        Me.txtObservacaoDoc = New VBLibrary.VB6TextBox()
        Me.cmdPList = New VBLibrary.VB6CommandButton()
        Me.txTipoDocumento = New VBLibrary.VB6TextBox()
        Me.lblTipoDocumento = New VBLibrary.VB6Label()
        Me.Label26 = New VBLibrary.VB6Label()
        Me.Label24 = New VBLibrary.VB6Label()
        Me.ckRegAltSal = New VBLibrary.VB6CheckBox()
        Me.cmdOK = New VBLibrary.VB6CommandButton()
        Me.txeDataDocumento = New VBLibrary.VB6MaskEdBox()
        Me.Label28 = New VBLibrary.VB6Label()
        Me.Label27 = New VBLibrary.VB6Label()
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame2.SuspendLayout()
        Me.SuspendLayout()
        '
        'PL1
        '
        Me.PL1.BackColor = System.Drawing.SystemColors.Control
        Me.PL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PL1.InvisibleAtRuntime = True
        Me.PL1.KeyPreview = True
        Me.PL1.Location = New System.Drawing.Point(88, 248)
        Me.PL1.Name = "PL1"
        Me.PL1.Size = New System.Drawing.Size(22, 22)
        Me.PL1.TabIndex = 0
        '
        'txNumeroDocumento
        '
        Me.txNumeroDocumento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txNumeroDocumento.Location = New System.Drawing.Point(126, 32)
        Me.txNumeroDocumento.MaxLength = 40
        Me.txNumeroDocumento.Name = "txNumeroDocumento"
        Me.txNumeroDocumento.Size = New System.Drawing.Size(221, 20)
        Me.txNumeroDocumento.TabIndex = 9
        Me.txNumeroDocumento.TabStop = False
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.txtObservacaoDoc)
        Me.Frame2.Controls.Add(Me.cmdPList)
        Me.Frame2.Controls.Add(Me.txTipoDocumento)
        Me.Frame2.Controls.Add(Me.lblTipoDocumento)
        Me.Frame2.Controls.Add(Me.Label26)
        Me.Frame2.Controls.Add(Me.Label24)
        Me.Frame2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(7, 64)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(457, 171)
        Me.Frame2.TabIndex = 2
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Detalhamento da Alteração"
        '
        'txtObservacaoDoc
        '
        Me.txtObservacaoDoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtObservacaoDoc.Location = New System.Drawing.Point(8, 82)
        Me.txtObservacaoDoc.MaxLength = 250
        Me.txtObservacaoDoc.Multiline = True
        Me.txtObservacaoDoc.Name = "txtObservacaoDoc"
        Me.txtObservacaoDoc.Size = New System.Drawing.Size(440, 81)
        Me.txtObservacaoDoc.TabIndex = 3
        '
        'cmdPList
        '
        Me.cmdPList.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPList.DisabledPicture = CType(resources.GetObject("cmdPList.DisabledPicture"), System.Drawing.Image)
        Me.cmdPList.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPList.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPList.Location = New System.Drawing.Point(48, 39)
        Me.cmdPList.Name = "cmdPList"
        Me.cmdPList.Picture = CType(resources.GetObject("cmdPList.Picture"), System.Drawing.Image)
        Me.cmdPList.Size = New System.Drawing.Size(24, 22)
        Me.cmdPList.TabIndex = 5
        Me.cmdPList.Text = "..."
        Me.cmdPList.UseVisualStyleBackColor = False
        '
        'txTipoDocumento
        '
        Me.txTipoDocumento.Enabled = False
        Me.txTipoDocumento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txTipoDocumento.Location = New System.Drawing.Point(8, 40)
        Me.txTipoDocumento.MaxLength = 70
        Me.txTipoDocumento.Name = "txTipoDocumento"
        Me.txTipoDocumento.ReadOnly = True
        Me.txTipoDocumento.Size = New System.Drawing.Size(37, 20)
        Me.txTipoDocumento.TabIndex = 4
        Me.txTipoDocumento.TabStop = False
        '
        'lblTipoDocumento
        '
        Me.lblTipoDocumento.BackColor = System.Drawing.SystemColors.Control
        Me.lblTipoDocumento.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.lblTipoDocumento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipoDocumento.ForeColor = System.Drawing.Color.Blue
        Me.lblTipoDocumento.Location = New System.Drawing.Point(74, 44)
        Me.lblTipoDocumento.Name = "lblTipoDocumento"
        Me.lblTipoDocumento.Size = New System.Drawing.Size(378, 15)
        Me.lblTipoDocumento.TabIndex = 8
        Me.lblTipoDocumento.Text = "lblTipoDocumento"
        '
        'Label26
        '
        Me.Label26.Appearance = VBLibrary.VB6AppearanceConstants.vb2D
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.SystemColors.Window
        Me.Label26.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label26.Location = New System.Drawing.Point(4, 23)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(101, 13)
        Me.Label26.TabIndex = 7
        Me.Label26.Text = "Tipo de Documento"
        '
        'Label24
        '
        Me.Label24.Appearance = VBLibrary.VB6AppearanceConstants.vb2D
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.SystemColors.Window
        Me.Label24.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label24.Location = New System.Drawing.Point(5, 66)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(65, 13)
        Me.Label24.TabIndex = 6
        Me.Label24.Text = "Observação"
        '
        'ckRegAltSal
        '
        Me.ckRegAltSal.BackColor = System.Drawing.SystemColors.Control
        Me.ckRegAltSal.Checked = True
        Me.ckRegAltSal.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckRegAltSal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckRegAltSal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ckRegAltSal.Location = New System.Drawing.Point(7, 11)
        Me.ckRegAltSal.Name = "ckRegAltSal"
        Me.ckRegAltSal.Size = New System.Drawing.Size(277, 17)
        Me.ckRegAltSal.TabIndex = 1
        Me.ckRegAltSal.Text = "Registra Alteração de Documentos no Histórico"
        Me.ckRegAltSal.UseVisualStyleBackColor = False
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(392, 240)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(73, 22)
        Me.cmdOK.TabIndex = 0
        Me.cmdOK.Text = "Continua"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'txeDataDocumento
        '
        Me.txeDataDocumento.ClipMode = VBLibrary.MSMask.ClipModeConstants.ExcludeLiterals
        Me.txeDataDocumento.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeDataDocumento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeDataDocumento.HidePromptOnLeave = True
        Me.txeDataDocumento.Location = New System.Drawing.Point(386, 32)
        Me.txeDataDocumento.Mask = "##/##/####"
        Me.txeDataDocumento.Name = "txeDataDocumento"
        Me.txeDataDocumento.ResetOnPrompt = False
        Me.txeDataDocumento.ResetOnSpace = False
        Me.txeDataDocumento.Size = New System.Drawing.Size(77, 20)
        Me.txeDataDocumento.TabIndex = 10
        Me.txeDataDocumento.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Label28
        '
        Me.Label28.Appearance = VBLibrary.VB6AppearanceConstants.vb2D
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.SystemColors.Window
        Me.Label28.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label28.Location = New System.Drawing.Point(6, 35)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(117, 13)
        Me.Label28.TabIndex = 12
        Me.Label28.Text = "Número do Documento"
        '
        'Label27
        '
        Me.Label27.Appearance = VBLibrary.VB6AppearanceConstants.vb2D
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.SystemColors.Window
        Me.Label27.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label27.Location = New System.Drawing.Point(353, 35)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(30, 13)
        Me.Label27.TabIndex = 11
        Me.Label27.Text = "Data"
        '
        'fDtAltSal
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.FixedSingle
        Me.ClientSize = New System.Drawing.Size(471, 271)
        Me.ControlBox = False
        Me.Controls.Add(Me.PL1)
        Me.Controls.Add(Me.txNumeroDocumento)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.ckRegAltSal)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.txeDataDocumento)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Label27)
        Me.HelpContextID = 308210
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(79, 102)
        Me.MaxButton = False
        Me.MinButton = False
        Me.MinimizeBox = False
        Me.Name = "fDtAltSal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Alteração Histórico de Salário"
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents PL1 As CRPLst80.PL
    Public WithEvents txNumeroDocumento As VBLibrary.VB6TextBox
    Public WithEvents Frame2 As VBLibrary.VB6Frame
    Public WithEvents cmdPList As VBLibrary.VB6CommandButton
    Public WithEvents txTipoDocumento As VBLibrary.VB6TextBox
    Public WithEvents txtObservacaoDoc As VBLibrary.VB6TextBox
    Public WithEvents lblTipoDocumento As VBLibrary.VB6Label
    Public WithEvents Label26 As VBLibrary.VB6Label
    Public WithEvents Label24 As VBLibrary.VB6Label
    Public WithEvents ckRegAltSal As VBLibrary.VB6CheckBox
    Public WithEvents cmdOK As VBLibrary.VB6CommandButton
    Public WithEvents txeDataDocumento As VBLibrary.VB6MaskEdBox
    Public WithEvents Label28 As VBLibrary.VB6Label
    Public WithEvents Label27 As VBLibrary.VB6Label
End Class
