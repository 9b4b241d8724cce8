<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F77CadFoto
#Region "Windows Form Designer generated code "
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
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
    Public WithEvents CMDialog1_old As VBLibrary.VB6CommonDialog
    Public WithEvents Picture1 As VBLibrary.VB6PictureBox
    Public WithEvents Label28 As VBLibrary.VB6Label
    Public WithEvents Label29 As VBLibrary.VB6Label
    Public WithEvents fCadastroF As VBLibrary.VB6Frame
	Public WithEvents cmdAdiciona As VBLibrary.VB6CommandButton
	Public WithEvents cmdCapta As VBLibrary.VB6CommandButton
    Public WithEvents cmdRemoveFoto As VBLibrary.VB6CommandButton
    Public WithEvents picFtJpg As VBLibrary.VB6PictureBox
    Public WithEvents cmdSalvaImg As VBLibrary.VB6CommandButton
    Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
    Public WithEvents picIMG As VBLibrary.VB6Image
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F77CadFoto))
        Me.CMDialog1_old = New VBLibrary.VB6CommonDialog
        Me.Picture1 = New VBLibrary.VB6PictureBox
        Me.Label29 = New VBLibrary.VB6Label
        Me.Label28 = New VBLibrary.VB6Label
        Me.fCadastroF = New VBLibrary.VB6Frame
        Me.cmdAdiciona = New VBLibrary.VB6CommandButton
        Me.cmdCapta = New VBLibrary.VB6CommandButton
        Me.cmdRemoveFoto = New VBLibrary.VB6CommandButton
        Me.picIMG = New VBLibrary.VB6Image
        Me.picFtJpg = New VBLibrary.VB6PictureBox
        Me.cmdSalvaImg = New VBLibrary.VB6CommandButton
        Me.CRTBAR1 = New CRToolBar80.CRTBAR
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Picture1.SuspendLayout()
        Me.fCadastroF.SuspendLayout()
        CType(Me.picIMG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFtJpg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CMDialog1_old
        '
        Me.CMDialog1_old.ColorDialog = Nothing
        Me.CMDialog1_old.FontDialog = Nothing
        Me.CMDialog1_old.FontSize = 8.0!
        CType(Me.CMDialog1_old, VBLibrary.VB6Component).Name = "CMDialog1"
        CType(Me.CMDialog1_old, VBLibrary.VB6Component).Name6 = "CMDialog1"
        Me.CMDialog1_old.OpenFileDialog = Nothing
        CType(Me.CMDialog1_old, VBLibrary.VB6Component).ParentForm = Me
        Me.CMDialog1_old.PrintDialog = Nothing
        Me.CMDialog1_old.SaveFileDialog = Nothing
        '
        'Picture1
        '
        Me.Picture1.AutoRedraw = True
        Me.Picture1.AutoSize = True
        Me.Picture1.BackColor = System.Drawing.SystemColors.Window
        Me.Picture1.BorderStyle = VBLibrary.VB6BorderStyleConstants.FixedSingle
        Me.Picture1.Controls.Add(Me.Label29)
        Me.Picture1.Controls.Add(Me.Label28)
        Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(0, 0)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(330, 49)
        Me.Picture1.TabIndex = 6
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.SystemColors.Control
        Me.Label29.BackStyle = VBLibrary.VB6BackStyleConstants.TransparentBackStyle
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label29.Location = New System.Drawing.Point(8, 4)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(38, 13)
        Me.Label29.TabIndex = 7
        Me.Label29.Text = "Fotos"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.SystemColors.Control
        Me.Label28.BackStyle = VBLibrary.VB6BackStyleConstants.TransparentBackStyle
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label28.Location = New System.Drawing.Point(24, 24)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(206, 13)
        Me.Label28.TabIndex = 8
        Me.Label28.Text = "Rotina de manutenção individual de fotos."
        '
        'fCadastroF
        '
        Me.fCadastroF.BackColor = System.Drawing.SystemColors.Control
        Me.fCadastroF.Controls.Add(Me.cmdAdiciona)
        Me.fCadastroF.Controls.Add(Me.cmdCapta)
        Me.fCadastroF.Controls.Add(Me.cmdRemoveFoto)
        Me.fCadastroF.Controls.Add(Me.picIMG)
        Me.fCadastroF.Controls.Add(Me.picFtJpg)
        Me.fCadastroF.Controls.Add(Me.cmdSalvaImg)
        Me.fCadastroF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fCadastroF.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fCadastroF.Location = New System.Drawing.Point(8, 96)
        Me.fCadastroF.Name = "fCadastroF"
        Me.fCadastroF.Size = New System.Drawing.Size(313, 265)
        Me.fCadastroF.TabIndex = 0
        Me.fCadastroF.TabStop = False
        Me.fCadastroF.Text = "Visualizador de Fotos"
        '
        'cmdAdiciona
        '
        Me.cmdAdiciona.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAdiciona.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAdiciona.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAdiciona.Location = New System.Drawing.Point(202, 48)
        Me.cmdAdiciona.Name = "cmdAdiciona"
        Me.cmdAdiciona.Picture = CType(resources.GetObject("cmdAdiciona.Picture"), System.Drawing.Image)
        Me.cmdAdiciona.Size = New System.Drawing.Size(106, 21)
        Me.cmdAdiciona.TabIndex = 5
        Me.cmdAdiciona.Text = "Arquivo"
        Me.cmdAdiciona.UseVisualStyleBackColor = False
        '
        'cmdCapta
        '
        Me.cmdCapta.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCapta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCapta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCapta.Location = New System.Drawing.Point(202, 24)
        Me.cmdCapta.Name = "cmdCapta"
        Me.cmdCapta.Picture = CType(resources.GetObject("cmdCapta.Picture"), System.Drawing.Image)
        Me.cmdCapta.Size = New System.Drawing.Size(106, 21)
        Me.cmdCapta.TabIndex = 4
        Me.cmdCapta.Text = "Webcam"
        Me.cmdCapta.UseVisualStyleBackColor = False
        '
        'cmdRemoveFoto
        '
        Me.cmdRemoveFoto.BackColor = System.Drawing.SystemColors.Control
        Me.cmdRemoveFoto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRemoveFoto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdRemoveFoto.Location = New System.Drawing.Point(202, 72)
        Me.cmdRemoveFoto.Name = "cmdRemoveFoto"
        Me.cmdRemoveFoto.Picture = CType(resources.GetObject("cmdRemoveFoto.Picture"), System.Drawing.Image)
        Me.cmdRemoveFoto.Size = New System.Drawing.Size(106, 21)
        Me.cmdRemoveFoto.TabIndex = 3
        Me.cmdRemoveFoto.Text = "Excluir"
        Me.cmdRemoveFoto.UseVisualStyleBackColor = False
        '
        'picIMG
        '
        Me.picIMG.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picIMG.Location = New System.Drawing.Point(53, 245)
        Me.picIMG.Name = "picIMG"
        Me.picIMG.Size = New System.Drawing.Size(33, 33)
        Me.picIMG.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picIMG.TabIndex = 10
        Me.picIMG.TabStop = False
        Me.picIMG.Visible = False
        '
        'picFtJpg
        '
        Me.picFtJpg.AutoRedraw = True
        Me.picFtJpg.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.picFtJpg.BorderStyle = VBLibrary.VB6BorderStyleConstants.FixedSingle
        Me.picFtJpg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picFtJpg.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picFtJpg.Location = New System.Drawing.Point(16, 24)
        Me.picFtJpg.Name = "picFtJpg"
        Me.picFtJpg.Size = New System.Drawing.Size(181, 225)
        Me.picFtJpg.TabIndex = 2
        '
        'cmdSalvaImg
        '
        Me.cmdSalvaImg.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSalvaImg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSalvaImg.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSalvaImg.Location = New System.Drawing.Point(202, 96)
        Me.cmdSalvaImg.Name = "cmdSalvaImg"
        Me.cmdSalvaImg.Size = New System.Drawing.Size(106, 21)
        Me.cmdSalvaImg.TabIndex = 1
        Me.cmdSalvaImg.Text = "Salvar em Arquivo"
        Me.cmdSalvaImg.UseVisualStyleBackColor = False
        '
        'CRTBAR1
        '
        Me.CRTBAR1.Align = VBLibrary.VBRUN.AlignConstants.vbAlignTop
        Me.CRTBAR1.AutoRedraw = True
        Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
        Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
        Me.CRTBAR1.Name = "CRTBAR1"
        Me.CRTBAR1.Size = New System.Drawing.Size(330, 39)
        Me.CRTBAR1.TabIndex = 9
        '
        'F77CadFoto
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.FixedSingle
        Me.ClientSize = New System.Drawing.Size(330, 368)
        Me.Controls.Add(Me.CRTBAR1)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.fCadastroF)
        Me.HelpContextID = 40101600
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(0, 4)
        Me.MaxButton = False
        Me.MDIChild = True
        Me.MinButton = False
        Me.MinimizeBox = False
        Me.Name = "F77CadFoto"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Cadastro de Pessoal"
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Picture1.ResumeLayout(False)
        Me.Picture1.PerformLayout()
        Me.fCadastroF.ResumeLayout(False)
        CType(Me.picIMG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFtJpg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

	End Sub
#End Region 
End Class
