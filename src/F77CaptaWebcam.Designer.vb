<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F77CaptaWebcam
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F77CaptaWebcam))
        Me.cmdConfigDisplay = New VBLibrary.VB6CommandButton()
        Me.PicJPG = New VBLibrary.VB6PictureBox()
        Me.Pic4 = New VBLibrary.VB6PictureBox()
        Me.CMDialog1 = New VBLibrary.VB6CommonDialog()
        Me.Picture3 = New VBLibrary.VB6PictureBox()
        Me.Label4 = New VBLibrary.VB6Label()
        Me.Label3 = New VBLibrary.VB6Label()
        Me.Pic2 = New VBLibrary.VB6PictureBox()
        Me.vTimer = New VBLibrary.VB6Timer(Me.components)
        Me.cmdCaptura = New VBLibrary.VB6CommandButton()
        Me.Picture1 = New VBLibrary.VB6PictureBox()
        Me.shp1 = New VBLibrary.VB6Shape()
        Me.CRTBAR1 = New CRToolBar80.CRTBAR()
        Me.img1 = New VBLibrary.VB6Image()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cbDispositivos = New System.Windows.Forms.ComboBox()
        Me.tmrUpdate = New System.Windows.Forms.Timer(Me.components)
        CType(Me.PicJPG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Picture3.SuspendLayout()
        CType(Me.Pic2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.shp1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.img1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdConfigDisplay
        '
        Me.cmdConfigDisplay.BackColor = System.Drawing.SystemColors.Control
        Me.cmdConfigDisplay.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdConfigDisplay.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdConfigDisplay.Location = New System.Drawing.Point(226, 348)
        Me.cmdConfigDisplay.Name = "cmdConfigDisplay"
        Me.cmdConfigDisplay.Size = New System.Drawing.Size(127, 23)
        Me.cmdConfigDisplay.TabIndex = 8
        Me.cmdConfigDisplay.Text = "Configurar Resolução"
        Me.cmdConfigDisplay.UseVisualStyleBackColor = False
        '
        'PicJPG
        '
        Me.PicJPG.AutoRedraw = True
        Me.PicJPG.BackColor = System.Drawing.SystemColors.MenuText
        Me.PicJPG.BorderStyle = VBLibrary.VB6BorderStyleConstants.vb6FixedSingle
        Me.PicJPG.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PicJPG.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PicJPG.Location = New System.Drawing.Point(408, 344)
        Me.PicJPG.Name = "PicJPG"
        Me.PicJPG.Size = New System.Drawing.Size(182, 225)
        Me.PicJPG.TabIndex = 7
        Me.PicJPG.Visible = False
        '
        'Pic4
        '
        Me.Pic4.AutoRedraw = True
        Me.Pic4.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Pic4.BorderStyle = VBLibrary.VB6BorderStyleConstants.vb6FixedSingle
        Me.Pic4.FillStyle = VBLibrary.VBRUN.FillStyleConstants.vbFSSolid
        Me.Pic4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pic4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Pic4.Location = New System.Drawing.Point(32, 440)
        Me.Pic4.Name = "Pic4"
        Me.Pic4.Size = New System.Drawing.Size(129, 153)
        Me.Pic4.TabIndex = 6
        Me.Pic4.Visible = False
        '
        'CMDialog1
        '
        Me.CMDialog1.ColorDialog = Nothing
        Me.CMDialog1.FontDialog = Nothing
        Me.CMDialog1.FontSize = 8.0!
        Me.CMDialog1.Name = "CMDialog1"
        Me.CMDialog1.Name6 = "CMDialog1"
        Me.CMDialog1.OpenFileDialog = Nothing
        Me.CMDialog1.ParentForm = Me
        Me.CMDialog1.PrintDialog = Nothing
        Me.CMDialog1.SaveFileDialog = Nothing
        '
        'Picture3
        '
        Me.Picture3.BackColor = System.Drawing.SystemColors.Window
        Me.Picture3.BorderStyle = VBLibrary.VB6BorderStyleConstants.vb6FixedSingle
        Me.Picture3.Controls.Add(Me.Label4)
        Me.Picture3.Controls.Add(Me.Label3)
        Me.Picture3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Picture3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture3.Location = New System.Drawing.Point(0, 0)
        Me.Picture3.Name = "Picture3"
        Me.Picture3.Size = New System.Drawing.Size(1033, 49)
        Me.Picture3.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(16, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(188, 13)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Importação de Foto de Webcam"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(32, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(314, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Captura fotos a partir de uma webcam conectada ao computador"
        '
        'Pic2
        '
        Me.Pic2.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat2D
        Me.Pic2.AutoRedraw = True
        Me.Pic2.BackColor = System.Drawing.Color.Gray
        Me.Pic2.BorderStyle = VBLibrary.VB6BorderStyleConstants.vb6FixedSingle
        Me.Pic2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pic2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Pic2.Location = New System.Drawing.Point(408, 104)
        Me.Pic2.Name = "Pic2"
        Me.Pic2.ScaleMode = VBLibrary.VBRUN.ScaleModeConstants.vbPixels
        Me.Pic2.Size = New System.Drawing.Size(181, 226)
        Me.Pic2.TabIndex = 1
        '
        'vTimer
        '
        Me.vTimer.Enabled = False
        Me.vTimer.Interval = 100
        Me.vTimer.Name6 = "vTimer"
        Me.vTimer.ParentForm = Me
        '
        'cmdCaptura
        '
        Me.cmdCaptura.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCaptura.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCaptura.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCaptura.Location = New System.Drawing.Point(32, 348)
        Me.cmdCaptura.Name = "cmdCaptura"
        Me.cmdCaptura.Size = New System.Drawing.Size(183, 23)
        Me.cmdCaptura.TabIndex = 0
        Me.cmdCaptura.Text = "&Capturar Foto"
        Me.cmdCaptura.UseVisualStyleBackColor = False
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.Color.Black
        Me.Picture1.BorderStyle = VBLibrary.VB6BorderStyleConstants.vb6FixedSingle
        Me.Picture1.DrawWidth = CType(3, Short)
        Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(32, 92)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.ScaleMode = VBLibrary.VBRUN.ScaleModeConstants.vbPixels
        Me.Picture1.Size = New System.Drawing.Size(323, 245)
        Me.Picture1.TabIndex = 2
        '
        'shp1
        '
        Me.shp1.BorderColor = System.Drawing.Color.Lime
        Me.shp1.Container = Me.Picture1
        Me.shp1.Height = 225.0!
        Me.shp1.Left = 71.0!
        Me.shp1.Name = "shp1"
        Me.shp1.Name6 = "shp1"
        Me.shp1.ParentForm = Me
        Me.shp1.Top = 8.0!
        Me.shp1.Width = 181.0!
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
        Me.CRTBAR1.Size = New System.Drawing.Size(1033, 39)
        Me.CRTBAR1.TabIndex = 9
        '
        'img1
        '
        Me.img1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.img1.Location = New System.Drawing.Point(168, 440)
        Me.img1.Name = "img1"
        Me.img1.Size = New System.Drawing.Size(129, 153)
        Me.img1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.img1.TabIndex = 10
        Me.img1.TabStop = False
        Me.img1.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(29, 389)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(123, 13)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "Dispositivo Selecionado:"
        '
        'cbDispositivos
        '
        Me.cbDispositivos.FormattingEnabled = True
        Me.cbDispositivos.Location = New System.Drawing.Point(32, 405)
        Me.cbDispositivos.Name = "cbDispositivos"
        Me.cbDispositivos.Size = New System.Drawing.Size(321, 21)
        Me.cbDispositivos.TabIndex = 13
        '
        'tmrUpdate
        '
        Me.tmrUpdate.Enabled = True
        Me.tmrUpdate.Interval = 500
        '
        'F77CaptaWebcam
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
        Me.ClientSize = New System.Drawing.Size(1033, 487)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cbDispositivos)
        Me.Controls.Add(Me.CRTBAR1)
        Me.Controls.Add(Me.Picture3)
        Me.Controls.Add(Me.cmdConfigDisplay)
        Me.Controls.Add(Me.PicJPG)
        Me.Controls.Add(Me.Pic4)
        Me.Controls.Add(Me.Pic2)
        Me.Controls.Add(Me.cmdCaptura)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.img1)
        Me.HelpContextID = 40101610
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(0, 4)
        Me.MaxButton = False
        Me.MinButton = False
        Me.MinimizeBox = False
        Me.Name = "F77CaptaWebcam"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Captura de Fotos"
        CType(Me.PicJPG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Picture3.ResumeLayout(False)
        Me.Picture3.PerformLayout()
        CType(Me.Pic2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.shp1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.img1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents cmdConfigDisplay As VBLibrary.VB6CommandButton
    Public WithEvents PicJPG As VBLibrary.VB6PictureBox
    Public WithEvents Pic4 As VBLibrary.VB6PictureBox
    Public WithEvents CMDialog1 As VBLibrary.VB6CommonDialog
    Public WithEvents Picture3 As VBLibrary.VB6PictureBox
    Public WithEvents Label4 As VBLibrary.VB6Label
    Public WithEvents Label3 As VBLibrary.VB6Label
    Public WithEvents Pic2 As VBLibrary.VB6PictureBox
    Public WithEvents vTimer As VBLibrary.VB6Timer
    Public WithEvents cmdCaptura As VBLibrary.VB6CommandButton
    Public WithEvents Picture1 As VBLibrary.VB6PictureBox
    Public WithEvents shp1 As VBLibrary.VB6Shape
    Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
    Public WithEvents img1 As VBLibrary.VB6Image
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbDispositivos As System.Windows.Forms.ComboBox
    Friend WithEvents tmrUpdate As System.Windows.Forms.Timer
End Class
