<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fListaPesq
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
    Public cmdPlist As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
    Public WithEvents cmdCurriculo As VBLibrary.VB6CommandButton
    Public WithEvents Picture1 As VBLibrary.VB6PictureBox
    Public WithEvents Label5 As VBLibrary.VB6Label
    Public WithEvents Label4 As VBLibrary.VB6Label
    Public WithEvents CREMP1 As CREmp80.CREMP
    Public WithEvents PL1 As CRPLst80.PL
    Public WithEvents cmdIncluiColab As VBLibrary.VB6CommandButton
    Public WithEvents txObserv As VBLibrary.VB6TextBox
    Public WithEvents TWCand As VBLibrary.VB6TreeView
    Public WithEvents cmdIncluiCand As VBLibrary.VB6CommandButton
    Public WithEvents cmdPlist_000 As VBLibrary.VB6CommandButton
    Public WithEvents txCdPesquisa As VBLibrary.VB6TextBox
    Public WithEvents txDenom As VBLibrary.VB6TextBox
    Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
    Public WithEvents Shape1 As VBLibrary.VB6Shape
    Public WithEvents lblMatric As VBLibrary.VB6Label
    Public WithEvents lblNome As VBLibrary.VB6Label
    Public WithEvents Label2 As VBLibrary.VB6Label
    Public WithEvents Label1 As VBLibrary.VB6Label
    Public WithEvents Label3 As VBLibrary.VB6Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fListaPesq))
        Me.cmdCurriculo = New VBLibrary.VB6CommandButton()
        Me.Picture1 = New VBLibrary.VB6PictureBox()
        Me.Label5 = New VBLibrary.VB6Label()
        Me.Label4 = New VBLibrary.VB6Label()
        Me.CREMP1 = New CREmp80.CREMP()
        Me.PL1 = New CRPLst80.PL()
        Me.cmdIncluiColab = New VBLibrary.VB6CommandButton()
        Me.txObserv = New VBLibrary.VB6TextBox()
        Me.TWCand = New VBLibrary.VB6TreeView()
        Me.cmdIncluiCand = New VBLibrary.VB6CommandButton()
        Me.cmdPlist_000 = New VBLibrary.VB6CommandButton()
        Me.txCdPesquisa = New VBLibrary.VB6TextBox()
        Me.txDenom = New VBLibrary.VB6TextBox()
        Me.CRTBAR1 = New CRToolBar80.CRTBAR()
        Me.Shape1 = New VBLibrary.VB6Shape()
        Me.lblMatric = New VBLibrary.VB6Label()
        Me.lblNome = New VBLibrary.VB6Label()
        Me.Label2 = New VBLibrary.VB6Label()
        Me.Label1 = New VBLibrary.VB6Label()
        Me.Label3 = New VBLibrary.VB6Label()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Picture1.SuspendLayout()
        CType(Me.CREMP1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Shape1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdCurriculo
        '
        Me.cmdCurriculo.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCurriculo.Enabled = False
        Me.cmdCurriculo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCurriculo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCurriculo.Location = New System.Drawing.Point(395, 457)
        Me.cmdCurriculo.Name = "cmdCurriculo"
        Me.cmdCurriculo.Size = New System.Drawing.Size(83, 36)
        Me.cmdCurriculo.TabIndex = 17
        Me.cmdCurriculo.Text = "Currículo Individual"
        Me.cmdCurriculo.UseVisualStyleBackColor = False
        '
        'Picture1
        '
        Me.Picture1.AutoRedraw = True
        Me.Picture1.AutoSize = True
        Me.Picture1.BackColor = System.Drawing.SystemColors.Window
        Me.Picture1.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
        Me.Picture1.Controls.Add(Me.Label5)
        Me.Picture1.Controls.Add(Me.Label4)
        Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(0, 0)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(490, 49)
        Me.Picture1.TabIndex = 13
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(8, 4)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(119, 13)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "Lista de Candidatos"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(24, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(224, 13)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "Rotina de manutenção da lista de candidatos."
        '
        'CREMP1
        '
        Me.CREMP1.BackColor = System.Drawing.SystemColors.Control
        Me.CREMP1.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.CREMP1.CR_CodEmpresa = ""
        Me.CREMP1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CREMP1.Location = New System.Drawing.Point(61, 132)
        Me.CREMP1.MinimumSize = New System.Drawing.Size(150, 23)
        Me.CREMP1.Name = "CREMP1"
        Me.CREMP1.Size = New System.Drawing.Size(419, 24)
        Me.CREMP1.TabIndex = 12
        '
        'PL1
        '
        Me.PL1.BackColor = System.Drawing.SystemColors.Control
        Me.PL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PL1.InvisibleAtRuntime = True
        Me.PL1.KeyPreview = True
        Me.PL1.Location = New System.Drawing.Point(436, 508)
        Me.PL1.Name = "PL1"
        Me.PL1.Size = New System.Drawing.Size(22, 22)
        Me.PL1.TabIndex = 18
        '
        'cmdIncluiColab
        '
        Me.cmdIncluiColab.BackColor = System.Drawing.SystemColors.Control
        Me.cmdIncluiColab.Enabled = False
        Me.cmdIncluiColab.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdIncluiColab.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdIncluiColab.Location = New System.Drawing.Point(395, 228)
        Me.cmdIncluiColab.Name = "cmdIncluiColab"
        Me.cmdIncluiColab.Size = New System.Drawing.Size(83, 34)
        Me.cmdIncluiColab.TabIndex = 11
        Me.cmdIncluiColab.Text = "&Inclui Colaborador"
        Me.cmdIncluiColab.UseVisualStyleBackColor = False
        '
        'txObserv
        '
        Me.txObserv.Enabled = False
        Me.txObserv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txObserv.Location = New System.Drawing.Point(8, 528)
        Me.txObserv.Multiline = True
        Me.txObserv.Name = "txObserv"
        Me.txObserv.ScrollBars = VBLibrary.VBRUN.ScrollBarConstants.vbVertical
        Me.txObserv.Size = New System.Drawing.Size(373, 37)
        Me.txObserv.TabIndex = 7
        '
        'TWCand
        '
        Me.TWCand.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TWCand.Indent = 38
        Me.TWCand.LabelEdit = VBLibrary.MSComctlLib.LabelEditConstants.tvwAutomatic
        Me.TWCand.Location = New System.Drawing.Point(8, 160)
        Me.TWCand.Name = "TWCand"
        Me.TWCand.ShowRootLines = False
        Me.TWCand.Size = New System.Drawing.Size(373, 337)
        Me.TWCand.TabIndex = 6
        '
        'cmdIncluiCand
        '
        Me.cmdIncluiCand.BackColor = System.Drawing.SystemColors.Control
        Me.cmdIncluiCand.Enabled = False
        Me.cmdIncluiCand.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdIncluiCand.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdIncluiCand.Location = New System.Drawing.Point(395, 168)
        Me.cmdIncluiCand.Name = "cmdIncluiCand"
        Me.cmdIncluiCand.Size = New System.Drawing.Size(83, 34)
        Me.cmdIncluiCand.TabIndex = 5
        Me.cmdIncluiCand.Text = "&Inclui Candidato"
        Me.cmdIncluiCand.UseVisualStyleBackColor = False
        '
        'cmdPlist_000
        '
        Me.cmdPlist_000.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_000.Location = New System.Drawing.Point(100, 104)
        Me.cmdPlist_000.Name = "cmdPlist_000"
        Me.cmdPlist_000.Picture = CType(resources.GetObject("cmdPlist_000.Picture"), System.Drawing.Image)
        Me.cmdPlist_000.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_000.TabIndex = 4
        Me.cmdPlist_000.Text = "..."
        Me.cmdPlist_000.UseVisualStyleBackColor = False
        '
        'txCdPesquisa
        '
        Me.txCdPesquisa.Enabled = False
        Me.txCdPesquisa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCdPesquisa.Location = New System.Drawing.Point(8, 105)
        Me.txCdPesquisa.Name = "txCdPesquisa"
        Me.txCdPesquisa.Size = New System.Drawing.Size(89, 20)
        Me.txCdPesquisa.TabIndex = 1
        Me.txCdPesquisa.TabStop = False
        '
        'txDenom
        '
        Me.txDenom.Enabled = False
        Me.txDenom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txDenom.Location = New System.Drawing.Point(132, 105)
        Me.txDenom.Name = "txDenom"
        Me.txDenom.Size = New System.Drawing.Size(345, 20)
        Me.txDenom.TabIndex = 0
        '
        'CRTBAR1
        '
        Me.CRTBAR1.Align = VBLibrary.VBRUN.AlignConstants.vbAlignTop
        Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
        Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
        Me.CRTBAR1.Name = "CRTBAR1"
        Me.CRTBAR1.Size = New System.Drawing.Size(490, 39)
        Me.CRTBAR1.TabIndex = 16
        '
        'Shape1
        '
        Me.Shape1.Container = Me
        Me.Shape1.Height = 700.0!
        Me.Shape1.Left = 5880.0!
        Me.Shape1.Name = "Shape1"
        Me.Shape1.Name6 = "Shape1"
        Me.Shape1.ParentForm = Me
        Me.Shape1.Top = 6755.0!
        Me.Shape1.Width = 1335.0!
        '
        'lblMatric
        '
        Me.lblMatric.BackColor = System.Drawing.SystemColors.Control
        Me.lblMatric.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
        Me.lblMatric.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMatric.ForeColor = System.Drawing.Color.Blue
        Me.lblMatric.Location = New System.Drawing.Point(8, 504)
        Me.lblMatric.Name = "lblMatric"
        Me.lblMatric.Size = New System.Drawing.Size(57, 17)
        Me.lblMatric.TabIndex = 10
        '
        'lblNome
        '
        Me.lblNome.BackColor = System.Drawing.SystemColors.Control
        Me.lblNome.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
        Me.lblNome.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNome.ForeColor = System.Drawing.Color.Blue
        Me.lblNome.Location = New System.Drawing.Point(68, 504)
        Me.lblNome.Name = "lblNome"
        Me.lblNome.Size = New System.Drawing.Size(313, 17)
        Me.lblNome.TabIndex = 9
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(5, 135)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 13)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Empresas"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(5, 89)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Cód. da Pesquisa"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(129, 89)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(73, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Denominação"
        '
        'fListaPesq
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.FixedSingle
        Me.ClientSize = New System.Drawing.Size(490, 576)
        Me.Controls.Add(Me.CRTBAR1)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.cmdCurriculo)
        Me.Controls.Add(Me.CREMP1)
        Me.Controls.Add(Me.PL1)
        Me.Controls.Add(Me.cmdIncluiColab)
        Me.Controls.Add(Me.txObserv)
        Me.Controls.Add(Me.TWCand)
        Me.Controls.Add(Me.cmdIncluiCand)
        Me.Controls.Add(Me.cmdPlist_000)
        Me.Controls.Add(Me.txCdPesquisa)
        Me.Controls.Add(Me.txDenom)
        Me.Controls.Add(Me.lblMatric)
        Me.Controls.Add(Me.lblNome)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label3)
        Me.HelpContextID = 50202000
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(10, 67)
        Me.MaxButton = False
        Me.MDIChild = True
        Me.Name = "fListaPesq"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Lista de Candidatos"
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Picture1.ResumeLayout(False)
        Me.Picture1.PerformLayout()
        CType(Me.CREMP1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Shape1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
