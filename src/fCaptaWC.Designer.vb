<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fCaptaWC
    Inherits System.Windows.Forms.Form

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fCaptaWC))
        Me.cmdok = New System.Windows.Forms.Button()
        Me.btnCapturar = New System.Windows.Forms.Button()
        Me.CRTBAR1 = New CRToolBar80.CRTBAR()
        Me.Picture3 = New VBLibrary.VB6PictureBox()
        Me.Label4 = New VBLibrary.VB6Label()
        Me.Label3 = New VBLibrary.VB6Label()
        Me.shp1 = New VBLibrary.VB6Shape()
        Me.img1 = New VBLibrary.VB6Image()
        Me.pic4 = New System.Windows.Forms.PictureBox()
        Me.picJPG = New System.Windows.Forms.PictureBox()
        Me.pbcaptureimage = New System.Windows.Forms.PictureBox()
        Me.Pic2 = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Picture3.SuspendLayout()
        CType(Me.shp1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.img1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picJPG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbcaptureimage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Pic2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdok
        '
        Me.cmdok.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdok.Location = New System.Drawing.Point(412, 375)
        Me.cmdok.Name = "cmdok"
        Me.cmdok.Size = New System.Drawing.Size(32, 24)
        Me.cmdok.TabIndex = 2
        Me.cmdok.UseVisualStyleBackColor = True
        '
        'btnCapturar
        '
        Me.btnCapturar.BackColor = System.Drawing.Color.White
        Me.btnCapturar.BackgroundImage = CType(resources.GetObject("btnCapturar.BackgroundImage"), System.Drawing.Image)
        Me.btnCapturar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnCapturar.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnCapturar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCapturar.Location = New System.Drawing.Point(132, 338)
        Me.btnCapturar.Name = "btnCapturar"
        Me.btnCapturar.Size = New System.Drawing.Size(70, 29)
        Me.btnCapturar.TabIndex = 4
        Me.btnCapturar.UseVisualStyleBackColor = False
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
        Me.CRTBAR1.Size = New System.Drawing.Size(338, 39)
        Me.CRTBAR1.TabIndex = 11
        '
        'Picture3
        '
        Me.Picture3.BackColor = System.Drawing.SystemColors.Window
        Me.Picture3.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
        Me.Picture3.Controls.Add(Me.Label4)
        Me.Picture3.Controls.Add(Me.Label3)
        Me.Picture3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Picture3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture3.Location = New System.Drawing.Point(0, 0)
        Me.Picture3.Name = "Picture3"
        Me.Picture3.Size = New System.Drawing.Size(338, 49)
        Me.Picture3.TabIndex = 10
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(16, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(102, 13)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Inclusão de Foto"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(32, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(184, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Captura fotos a partir de uma câmera."
        '
        'shp1
        '
        Me.shp1.BackStyle = VBLibrary.VB6BackStyleConstants.vbOpaque
        Me.shp1.BorderColor = System.Drawing.Color.Lime
        Me.shp1.BorderWidth = CType(2, Short)
        Me.shp1.Container = Nothing
        Me.shp1.FillStyle = VBLibrary.VBRUN.FillStyleConstants.vbFSSolid
        Me.shp1.Height = 225.0!
        Me.shp1.Left = 71.0!
        Me.shp1.Name = "shp1"
        Me.shp1.Name6 = "shp1"
        Me.shp1.ParentForm = Nothing
        Me.shp1.Top = 8.0!
        Me.shp1.Width = 181.0!
        '
        'img1
        '
        Me.img1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.img1.Location = New System.Drawing.Point(172, 375)
        Me.img1.Name = "img1"
        Me.img1.Size = New System.Drawing.Size(129, 153)
        Me.img1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.img1.TabIndex = 12
        Me.img1.TabStop = False
        Me.img1.Visible = False
        '
        'pic4
        '
        Me.pic4.BackColor = System.Drawing.Color.Black
        Me.pic4.Location = New System.Drawing.Point(12, 375)
        Me.pic4.Name = "pic4"
        Me.pic4.Size = New System.Drawing.Size(129, 153)
        Me.pic4.TabIndex = 5
        Me.pic4.TabStop = False
        '
        'picJPG
        '
        Me.picJPG.BackColor = System.Drawing.Color.Black
        Me.picJPG.Location = New System.Drawing.Point(564, 109)
        Me.picJPG.Name = "picJPG"
        Me.picJPG.Size = New System.Drawing.Size(182, 225)
        Me.picJPG.TabIndex = 5
        Me.picJPG.TabStop = False
        '
        'pbcaptureimage
        '
        Me.pbcaptureimage.Location = New System.Drawing.Point(12, 94)
        Me.pbcaptureimage.Name = "pbcaptureimage"
        Me.pbcaptureimage.Size = New System.Drawing.Size(320, 240)
        Me.pbcaptureimage.TabIndex = 0
        Me.pbcaptureimage.TabStop = False
        '
        'Pic2
        '
        Me.Pic2.BackColor = System.Drawing.Color.Silver
        Me.Pic2.Location = New System.Drawing.Point(365, 109)
        Me.Pic2.Name = "Pic2"
        Me.Pic2.Size = New System.Drawing.Size(182, 225)
        Me.Pic2.TabIndex = 15
        Me.Pic2.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Location = New System.Drawing.Point(2, 90)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(79, 285)
        Me.Panel1.TabIndex = 16
        '
        'Panel2
        '
        Me.Panel2.Location = New System.Drawing.Point(263, 86)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(75, 285)
        Me.Panel2.TabIndex = 17
        '
        'fCaptaWC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(338, 375)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Pic2)
        Me.Controls.Add(Me.img1)
        Me.Controls.Add(Me.CRTBAR1)
        Me.Controls.Add(Me.Picture3)
        Me.Controls.Add(Me.pic4)
        Me.Controls.Add(Me.picJPG)
        Me.Controls.Add(Me.btnCapturar)
        Me.Controls.Add(Me.cmdok)
        Me.Controls.Add(Me.pbcaptureimage)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "fCaptaWC"
        Me.Text = "Captura de Foto"
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Picture3.ResumeLayout(False)
        Me.Picture3.PerformLayout()
        CType(Me.shp1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.img1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picJPG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbcaptureimage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Pic2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdok As System.Windows.Forms.Button
    Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
    Public WithEvents Picture3 As VBLibrary.VB6PictureBox
    Public WithEvents Label4 As VBLibrary.VB6Label
    Public WithEvents Label3 As VBLibrary.VB6Label
    Public WithEvents shp1 As VBLibrary.VB6Shape
    Public WithEvents img1 As VBLibrary.VB6Image
    Friend WithEvents pic4 As System.Windows.Forms.PictureBox
    Friend WithEvents picJPG As System.Windows.Forms.PictureBox
    Friend WithEvents pbcaptureimage As System.Windows.Forms.PictureBox
    Friend WithEvents Pic2 As System.Windows.Forms.PictureBox
    Friend WithEvents btnCapturar As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel

End Class
