<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fEdAtributo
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

  ' NOTA: O procedimento a seguir é exigido pelo Windows Form Designer
  ' Pode ser modificado usando o Windows Form Designer.
  ' Não o modifique usando o editor de códigos.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fEdAtributo))
    Me.Picture1 = New VBLibrary.VB6PictureBox()
    Me.Label8 = New VBLibrary.VB6Label()
    Me.Label7 = New VBLibrary.VB6Label()
    Me.PL1 = New CRPLst80.PL()
    Me.cmdPLstAtr = New VBLibrary.VB6CommandButton()
    Me.cmdPlist = New VBLibrary.VB6CommandButton()
    Me.chkParent_001 = New VBLibrary.VB6CheckBox()
    Me.chkParent_000 = New VBLibrary.VB6CheckBox()
    Me.optLig_002 = New VBLibrary.VB6OptionButton()
    Me.optLig_001 = New VBLibrary.VB6OptionButton()
    Me.optLig_000 = New VBLibrary.VB6OptionButton()
    Me.txValor = New VBLibrary.VB6TextBox()
    Me.cbCond = New VBLibrary.VB6ComboBox()
    Me.txNroSeq = New VBLibrary.VB6TextBox()
    Me.txCdAtrib = New VBLibrary.VB6TextBox()
    Me.CRTBAR1 = New CRToolBar80.CRTBAR()
    Me.Label5 = New VBLibrary.VB6Label()
    Me.lblLegenda = New VBLibrary.VB6Label()
    Me.lblTipoAtr = New VBLibrary.VB6Label()
    Me.Label4 = New VBLibrary.VB6Label()
    Me.Label3 = New VBLibrary.VB6Label()
    Me.Label2 = New VBLibrary.VB6Label()
    Me.lblAtrib = New VBLibrary.VB6Label()
    Me.Label1 = New VBLibrary.VB6Label()
    Me.Label6 = New VBLibrary.VB6Label()
    CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.Picture1.SuspendLayout()
    CType(Me.PL1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'Picture1
    '
    Me.Picture1.AutoRedraw = True
    Me.Picture1.AutoSize = True
    Me.Picture1.BackColor = System.Drawing.SystemColors.Window
    Me.Picture1.BorderStyle = VBLibrary.VB6BorderStyleConstants.vb6FixedSingle
    Me.Picture1.Controls.Add(Me.Label8)
    Me.Picture1.Controls.Add(Me.Label7)
    Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
    Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Picture1.Location = New System.Drawing.Point(0, 0)
    Me.Picture1.Name = "Picture1"
    Me.Picture1.Size = New System.Drawing.Size(347, 49)
    Me.Picture1.TabIndex = 20
    '
    'Label8
    '
    Me.Label8.AutoSize = True
    Me.Label8.BackColor = System.Drawing.SystemColors.Control
    Me.Label8.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
    Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label8.Location = New System.Drawing.Point(8, 4)
    Me.Label8.Name = "Label8"
    Me.Label8.Size = New System.Drawing.Size(121, 13)
    Me.Label8.TabIndex = 22
    Me.Label8.Text = "Inclui/Edita Atributo"
    '
    'Label7
    '
    Me.Label7.AutoSize = True
    Me.Label7.BackColor = System.Drawing.SystemColors.Control
    Me.Label7.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
    Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label7.Location = New System.Drawing.Point(24, 24)
    Me.Label7.Name = "Label7"
    Me.Label7.Size = New System.Drawing.Size(245, 13)
    Me.Label7.TabIndex = 21
    Me.Label7.Text = " Manutenção do cadastro de atributos da seleção."
    '
    'PL1
    '
    Me.PL1.BackColor = System.Drawing.SystemColors.Control
    Me.PL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.PL1.InvisibleAtRuntime = True
    Me.PL1.KeyPreview = True
    Me.PL1.Location = New System.Drawing.Point(292, 91)
    Me.PL1.Name = "PL1"
    Me.PL1.Size = New System.Drawing.Size(22, 22)
    Me.PL1.TabIndex = 21
    '
    'cmdPLstAtr
    '
    Me.cmdPLstAtr.BackColor = System.Drawing.SystemColors.Control
    Me.cmdPLstAtr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cmdPLstAtr.ForeColor = System.Drawing.SystemColors.ControlText
    Me.cmdPLstAtr.Location = New System.Drawing.Point(312, 243)
    Me.cmdPLstAtr.Name = "cmdPLstAtr"
    Me.cmdPLstAtr.Picture = CType(resources.GetObject("cmdPLstAtr.Picture"), System.Drawing.Image)
    Me.cmdPLstAtr.Size = New System.Drawing.Size(24, 22)
    Me.cmdPLstAtr.TabIndex = 19
    Me.cmdPLstAtr.Text = "..."
    Me.cmdPLstAtr.UseVisualStyleBackColor = False
    '
    'cmdPlist
    '
    Me.cmdPlist.BackColor = System.Drawing.SystemColors.Control
    Me.cmdPlist.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cmdPlist.ForeColor = System.Drawing.SystemColors.ControlText
    Me.cmdPlist.Location = New System.Drawing.Point(68, 107)
    Me.cmdPlist.Name = "cmdPlist"
    Me.cmdPlist.Picture = CType(resources.GetObject("cmdPlist.Picture"), System.Drawing.Image)
    Me.cmdPlist.Size = New System.Drawing.Size(24, 22)
    Me.cmdPlist.TabIndex = 18
    Me.cmdPlist.Text = "..."
    Me.cmdPlist.UseVisualStyleBackColor = False
    '
    'chkParent_001
    '
    Me.chkParent_001.BackColor = System.Drawing.SystemColors.Control
    Me.chkParent_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.chkParent_001.ForeColor = System.Drawing.SystemColors.ControlText
    Me.chkParent_001.Location = New System.Drawing.Point(204, 204)
    Me.chkParent_001.Name = "chkParent_001"
    Me.chkParent_001.Size = New System.Drawing.Size(89, 18)
    Me.chkParent_001.TabIndex = 17
    Me.chkParent_001.Text = "' ) ' - Fecha"
    Me.chkParent_001.UseVisualStyleBackColor = False
    '
    'chkParent_000
    '
    Me.chkParent_000.BackColor = System.Drawing.SystemColors.Control
    Me.chkParent_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.chkParent_000.ForeColor = System.Drawing.SystemColors.ControlText
    Me.chkParent_000.Location = New System.Drawing.Point(204, 180)
    Me.chkParent_000.Name = "chkParent_000"
    Me.chkParent_000.Size = New System.Drawing.Size(96, 17)
    Me.chkParent_000.TabIndex = 16
    Me.chkParent_000.Text = "' ( ' - Abre"
    Me.chkParent_000.UseVisualStyleBackColor = False
    '
    'optLig_002
    '
    Me.optLig_002.BackColor = System.Drawing.SystemColors.Control
    Me.optLig_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.optLig_002.ForeColor = System.Drawing.SystemColors.ControlText
    Me.optLig_002.Location = New System.Drawing.Point(288, 152)
    Me.optLig_002.Name = "optLig_002"
    Me.optLig_002.Size = New System.Drawing.Size(41, 17)
    Me.optLig_002.TabIndex = 15
    Me.optLig_002.TabStop = True
    Me.optLig_002.Text = "OU"
    Me.optLig_002.UseVisualStyleBackColor = False
    '
    'optLig_001
    '
    Me.optLig_001.BackColor = System.Drawing.SystemColors.Control
    Me.optLig_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.optLig_001.ForeColor = System.Drawing.SystemColors.ControlText
    Me.optLig_001.Location = New System.Drawing.Point(248, 152)
    Me.optLig_001.Name = "optLig_001"
    Me.optLig_001.Size = New System.Drawing.Size(33, 17)
    Me.optLig_001.TabIndex = 14
    Me.optLig_001.TabStop = True
    Me.optLig_001.Text = "E"
    Me.optLig_001.UseVisualStyleBackColor = False
    '
    'optLig_000
    '
    Me.optLig_000.BackColor = System.Drawing.SystemColors.Control
    Me.optLig_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.optLig_000.ForeColor = System.Drawing.SystemColors.ControlText
    Me.optLig_000.Location = New System.Drawing.Point(200, 152)
    Me.optLig_000.Name = "optLig_000"
    Me.optLig_000.Size = New System.Drawing.Size(45, 17)
    Me.optLig_000.TabIndex = 13
    Me.optLig_000.TabStop = True
    Me.optLig_000.Text = "Sem"
    Me.optLig_000.UseVisualStyleBackColor = False
    '
    'txValor
    '
    Me.txValor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txValor.Location = New System.Drawing.Point(8, 244)
    Me.txValor.Name = "txValor"
    Me.txValor.Size = New System.Drawing.Size(301, 20)
    Me.txValor.TabIndex = 12
    '
    'cbCond
    '
    Me.cbCond.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.cbCond.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cbCond.Location = New System.Drawing.Point(8, 192)
    Me.cbCond.Name = "cbCond"
    Me.cbCond.Size = New System.Drawing.Size(149, 21)
    Me.cbCond.Style = VBLibrary.VBRUN.ComboBoxConstants.vbComboDropdownList
    Me.cbCond.TabIndex = 10
    '
    'txNroSeq
    '
    Me.txNroSeq.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txNroSeq.Location = New System.Drawing.Point(8, 148)
    Me.txNroSeq.MaxLength = 5
    Me.txNroSeq.Name = "txNroSeq"
    Me.txNroSeq.Size = New System.Drawing.Size(57, 20)
    Me.txNroSeq.TabIndex = 0
    '
    'txCdAtrib
    '
    Me.txCdAtrib.Enabled = False
    Me.txCdAtrib.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txCdAtrib.Location = New System.Drawing.Point(8, 108)
    Me.txCdAtrib.Name = "txCdAtrib"
    Me.txCdAtrib.Size = New System.Drawing.Size(57, 20)
    Me.txCdAtrib.TabIndex = 3
    '
    'CRTBAR1
    '
    Me.CRTBAR1.Align = VBLibrary.VBRUN.AlignConstants.vbAlignTop
    Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
    Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
    Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
    Me.CRTBAR1.Name = "CRTBAR1"
    Me.CRTBAR1.Size = New System.Drawing.Size(347, 39)
    Me.CRTBAR1.TabIndex = 23
    '
    'Label5
    '
    Me.Label5.AutoSize = True
    Me.Label5.BackColor = System.Drawing.SystemColors.Control
    Me.Label5.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
    Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label5.Location = New System.Drawing.Point(6, 176)
    Me.Label5.Name = "Label5"
    Me.Label5.Size = New System.Drawing.Size(52, 13)
    Me.Label5.TabIndex = 11
    Me.Label5.Text = "Condição"
    '
    'lblLegenda
    '
    Me.lblLegenda.Appearance = VBLibrary.VB6AppearanceConstants.vb6Flat
    Me.lblLegenda.BackColor = System.Drawing.SystemColors.Window
    Me.lblLegenda.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
    Me.lblLegenda.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblLegenda.ForeColor = System.Drawing.Color.Blue
    Me.lblLegenda.Location = New System.Drawing.Point(6, 268)
    Me.lblLegenda.Name = "lblLegenda"
    Me.lblLegenda.Size = New System.Drawing.Size(333, 13)
    Me.lblLegenda.TabIndex = 9
    Me.lblLegenda.Text = "Legenda"
    '
    'lblTipoAtr
    '
    Me.lblTipoAtr.BackColor = System.Drawing.SystemColors.Control
    Me.lblTipoAtr.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
    Me.lblTipoAtr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblTipoAtr.ForeColor = System.Drawing.Color.Red
    Me.lblTipoAtr.Location = New System.Drawing.Point(104, 152)
    Me.lblTipoAtr.Name = "lblTipoAtr"
    Me.lblTipoAtr.Size = New System.Drawing.Size(85, 13)
    Me.lblTipoAtr.TabIndex = 4
    Me.lblTipoAtr.Text = "Label5"
    '
    'Label4
    '
    Me.Label4.AutoSize = True
    Me.Label4.BackColor = System.Drawing.SystemColors.Control
    Me.Label4.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
    Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label4.Location = New System.Drawing.Point(98, 132)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New System.Drawing.Size(82, 13)
    Me.Label4.TabIndex = 8
    Me.Label4.Text = "Tipo do Atributo"
    '
    'Label3
    '
    Me.Label3.AutoSize = True
    Me.Label3.BackColor = System.Drawing.SystemColors.Control
    Me.Label3.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
    Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label3.Location = New System.Drawing.Point(6, 228)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(85, 13)
    Me.Label3.TabIndex = 7
    Me.Label3.Text = "Valor do Atributo"
    '
    'Label2
    '
    Me.Label2.AutoSize = True
    Me.Label2.BackColor = System.Drawing.SystemColors.Control
    Me.Label2.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
    Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label2.Location = New System.Drawing.Point(5, 132)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(58, 13)
    Me.Label2.TabIndex = 6
    Me.Label2.Text = "Sequencia"
    '
    'lblAtrib
    '
    Me.lblAtrib.BackColor = System.Drawing.SystemColors.Control
    Me.lblAtrib.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
    Me.lblAtrib.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblAtrib.ForeColor = System.Drawing.Color.Blue
    Me.lblAtrib.Location = New System.Drawing.Point(98, 111)
    Me.lblAtrib.Name = "lblAtrib"
    Me.lblAtrib.Size = New System.Drawing.Size(245, 13)
    Me.lblAtrib.TabIndex = 5
    Me.lblAtrib.Text = "Atributo"
    '
    'Label1
    '
    Me.Label1.AutoSize = True
    Me.Label1.BackColor = System.Drawing.SystemColors.Control
    Me.Label1.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
    Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label1.Location = New System.Drawing.Point(5, 92)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(43, 13)
    Me.Label1.TabIndex = 2
    Me.Label1.Text = "Atributo"
    '
    'Label6
    '
    Me.Label6.AutoSize = True
    Me.Label6.BackColor = System.Drawing.SystemColors.Control
    Me.Label6.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
    Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label6.Location = New System.Drawing.Point(244, 132)
    Me.Label6.Name = "Label6"
    Me.Label6.Size = New System.Drawing.Size(45, 13)
    Me.Label6.TabIndex = 1
    Me.Label6.Text = "Ligação"
    '
    'fEdAtributo
    '
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
    Me.AutoSize = True
    Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
    Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
    Me.ClientSize = New System.Drawing.Size(347, 292)
    Me.Controls.Add(Me.CRTBAR1)
    Me.Controls.Add(Me.Picture1)
    Me.Controls.Add(Me.PL1)
    Me.Controls.Add(Me.cmdPLstAtr)
    Me.Controls.Add(Me.cmdPlist)
    Me.Controls.Add(Me.chkParent_001)
    Me.Controls.Add(Me.chkParent_000)
    Me.Controls.Add(Me.optLig_002)
    Me.Controls.Add(Me.optLig_001)
    Me.Controls.Add(Me.optLig_000)
    Me.Controls.Add(Me.txValor)
    Me.Controls.Add(Me.cbCond)
    Me.Controls.Add(Me.txNroSeq)
    Me.Controls.Add(Me.txCdAtrib)
    Me.Controls.Add(Me.Label5)
    Me.Controls.Add(Me.lblLegenda)
    Me.Controls.Add(Me.lblTipoAtr)
    Me.Controls.Add(Me.Label4)
    Me.Controls.Add(Me.Label3)
    Me.Controls.Add(Me.Label2)
    Me.Controls.Add(Me.lblAtrib)
    Me.Controls.Add(Me.Label1)
    Me.Controls.Add(Me.Label6)
    Me.HelpContextID = 910121
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.Location = New System.Drawing.Point(199, 116)
    Me.MaxButton = False
    Me.MinButton = False
    Me.MinimizeBox = False
    Me.Name = "fEdAtributo"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
    Me.Text = "Inclui/Edita Atributo"
    CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.Picture1.ResumeLayout(False)
    Me.Picture1.PerformLayout()
    CType(Me.PL1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Public WithEvents Picture1 As VBLibrary.VB6PictureBox
  Public WithEvents Label8 As VBLibrary.VB6Label
  Public WithEvents Label7 As VBLibrary.VB6Label
  Public WithEvents PL1 As CRPLst80.PL
  Public WithEvents cmdPLstAtr As VBLibrary.VB6CommandButton
  Public WithEvents cmdPlist As VBLibrary.VB6CommandButton
  Public WithEvents chkParent_001 As VBLibrary.VB6CheckBox
  Public WithEvents chkParent_000 As VBLibrary.VB6CheckBox
  Public WithEvents optLig_002 As VBLibrary.VB6OptionButton
  Public WithEvents optLig_001 As VBLibrary.VB6OptionButton
  Public WithEvents optLig_000 As VBLibrary.VB6OptionButton
  Public WithEvents txValor As VBLibrary.VB6TextBox
  Public WithEvents cbCond As VBLibrary.VB6ComboBox
  Public WithEvents txNroSeq As VBLibrary.VB6TextBox
  Public WithEvents txCdAtrib As VBLibrary.VB6TextBox
  Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
  Public WithEvents Label5 As VBLibrary.VB6Label
  Public WithEvents lblLegenda As VBLibrary.VB6Label
  Public WithEvents lblTipoAtr As VBLibrary.VB6Label
  Public WithEvents Label4 As VBLibrary.VB6Label
  Public WithEvents Label3 As VBLibrary.VB6Label
  Public WithEvents Label2 As VBLibrary.VB6Label
  Public WithEvents lblAtrib As VBLibrary.VB6Label
  Public WithEvents Label1 As VBLibrary.VB6Label
  Public WithEvents Label6 As VBLibrary.VB6Label
End Class
