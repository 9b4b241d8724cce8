<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f76AgendaSelecao
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponents()
    End Sub
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub InitializeComponents()
        MyBase.ObjectIsInitializing = True
        InitializeComponent()
        MyBase.ObjectIsInitializing = False
    End Sub
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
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
    Public WithEvents cmdEmail As VBLibrary.VB6CommandButton
    Public WithEvents cmdIncluiColab As VBLibrary.VB6CommandButton
    Public WithEvents cmdIncluiCand As VBLibrary.VB6CommandButton
    Public WithEvents cmdOrdData As VBLibrary.VB6CommandButton
    Public WithEvents cbSituacaoBusca As VBLibrary.VB6ComboBox
    Public WithEvents Picture1 As VBLibrary.VB6PictureBox
    Public WithEvents Label4 As VBLibrary.VB6Label
    Public WithEvents Label3 As VBLibrary.VB6Label
    Public WithEvents PL1 As CRPLst80.PL
    Public WithEvents cmdImpDocs As VBLibrary.VB6CommandButton
    Public WithEvents Frame1 As VBLibrary.VB6Frame
    Public WithEvents cbSituacao As VBLibrary.VB6ComboBox
    Public WithEvents cmdAltSituacao As VBLibrary.VB6CommandButton
    Public WithEvents cmdFases As VBLibrary.VB6CommandButton
    Public WithEvents cmdExcluiCand As VBLibrary.VB6CommandButton
    Public WithEvents cmdIncCandPart As VBLibrary.VB6CommandButton
    Public WithEvents TWCand As VBLibrary.VB6TreeView
    Public WithEvents cmdPList As VBLibrary.VB6CommandButton
    Public WithEvents txCdProcesso As VBLibrary.VB6TextBox
    Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
    Public WithEvents lblAVisoEmail As VBLibrary.VB6Label
    Public WithEvents Label2 As VBLibrary.VB6Label
    Public WithEvents lblNome As VBLibrary.VB6Label
    Public WithEvents lblMatric As VBLibrary.VB6Label
    Public WithEvents lblProcesso As VBLibrary.VB6Label
    Public WithEvents Label1 As VBLibrary.VB6Label
    Public WithEvents lblSitProcesso As VBLibrary.VB6Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f76AgendaSelecao))
        Me.cmdEmail = New VBLibrary.VB6CommandButton
        Me.cmdIncluiColab = New VBLibrary.VB6CommandButton
        Me.cmdIncluiCand = New VBLibrary.VB6CommandButton
        Me.cmdOrdData = New VBLibrary.VB6CommandButton
        Me.cbSituacaoBusca = New VBLibrary.VB6ComboBox
        Me.Picture1 = New VBLibrary.VB6PictureBox
        Me.Label3 = New VBLibrary.VB6Label
        Me.Label4 = New VBLibrary.VB6Label
        Me.PL1 = New CRPLst80.PL
        Me.cmdImpDocs = New VBLibrary.VB6CommandButton
        Me.Frame1 = New VBLibrary.VB6Frame
        Me.cbSituacao = New VBLibrary.VB6ComboBox
        Me.cmdAltSituacao = New VBLibrary.VB6CommandButton
        Me.cmdFases = New VBLibrary.VB6CommandButton
        Me.cmdExcluiCand = New VBLibrary.VB6CommandButton
        Me.cmdIncCandPart = New VBLibrary.VB6CommandButton
        Me.TWCand = New VBLibrary.VB6TreeView
        Me.cmdPList = New VBLibrary.VB6CommandButton
        Me.txCdProcesso = New VBLibrary.VB6TextBox
        Me.CRTBAR1 = New CRToolBar80.CRTBAR
        Me.lblAVisoEmail = New VBLibrary.VB6Label
        Me.Label2 = New VBLibrary.VB6Label
        Me.lblNome = New VBLibrary.VB6Label
        Me.lblMatric = New VBLibrary.VB6Label
        Me.lblProcesso = New VBLibrary.VB6Label
        Me.Label1 = New VBLibrary.VB6Label
        Me.lblSitProcesso = New VBLibrary.VB6Label
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Picture1.SuspendLayout()
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame1.SuspendLayout()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdEmail
        '
        Me.cmdEmail.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEmail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEmail.HelpContextID = 201300
        Me.cmdEmail.Location = New System.Drawing.Point(384, 522)
        Me.cmdEmail.Name = "cmdEmail"
        Me.cmdEmail.Size = New System.Drawing.Size(150, 24)
        Me.cmdEmail.TabIndex = 23
        Me.cmdEmail.Text = "&Enviar E-mail"
        Me.cmdEmail.UseVisualStyleBackColor = False
        '
        'cmdIncluiColab
        '
        Me.cmdIncluiColab.BackColor = System.Drawing.SystemColors.Control
        Me.cmdIncluiColab.Enabled = False
        Me.cmdIncluiColab.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdIncluiColab.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdIncluiColab.Location = New System.Drawing.Point(384, 388)
        Me.cmdIncluiColab.Name = "cmdIncluiColab"
        Me.cmdIncluiColab.Size = New System.Drawing.Size(150, 24)
        Me.cmdIncluiColab.TabIndex = 21
        Me.cmdIncluiColab.Text = "&Inclui Colaborador"
        Me.cmdIncluiColab.UseVisualStyleBackColor = False
        '
        'cmdIncluiCand
        '
        Me.cmdIncluiCand.BackColor = System.Drawing.SystemColors.Control
        Me.cmdIncluiCand.Enabled = False
        Me.cmdIncluiCand.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdIncluiCand.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdIncluiCand.Location = New System.Drawing.Point(384, 356)
        Me.cmdIncluiCand.Name = "cmdIncluiCand"
        Me.cmdIncluiCand.Size = New System.Drawing.Size(150, 24)
        Me.cmdIncluiCand.TabIndex = 20
        Me.cmdIncluiCand.Text = "&Inclui Candidato"
        Me.cmdIncluiCand.UseVisualStyleBackColor = False
        '
        'cmdOrdData
        '
        Me.cmdOrdData.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOrdData.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOrdData.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOrdData.Location = New System.Drawing.Point(410, 100)
        Me.cmdOrdData.Name = "cmdOrdData"
        Me.cmdOrdData.Size = New System.Drawing.Size(120, 22)
        Me.cmdOrdData.TabIndex = 19
        Me.cmdOrdData.Text = "Ordena por Data"
        Me.cmdOrdData.UseVisualStyleBackColor = False
        '
        'cbSituacaoBusca
        '
        Me.cbSituacaoBusca.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSituacaoBusca.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSituacaoBusca.Location = New System.Drawing.Point(387, 176)
        Me.cbSituacaoBusca.Name = "cbSituacaoBusca"
        Me.cbSituacaoBusca.Size = New System.Drawing.Size(143, 21)
        Me.cbSituacaoBusca.Style = VBLibrary.VBRUN.ComboBoxConstants.vbComboDropdownList
        Me.cbSituacaoBusca.TabIndex = 17
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.SystemColors.Window
        Me.Picture1.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbBSSingle
        Me.Picture1.Controls.Add(Me.Label3)
        Me.Picture1.Controls.Add(Me.Label4)
        Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(0, 0)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(538, 49)
        Me.Picture1.TabIndex = 14
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(8, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(192, 13)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "Agenda dos Processos Seletivos"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(20, 28)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(187, 13)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "Agenda de Processos em andamento."
        '
        'PL1
        '
        Me.PL1.AutoRedraw = True
        Me.PL1.BackColor = System.Drawing.SystemColors.Control
        Me.PL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PL1.InvisibleAtRuntime = True
        Me.PL1.KeyPreview = True
        Me.PL1.Location = New System.Drawing.Point(484, 148)
        Me.PL1.Name = "PL1"
        Me.PL1.Size = New System.Drawing.Size(22, 22)
        Me.PL1.TabIndex = 24
        '
        'cmdImpDocs
        '
        Me.cmdImpDocs.BackColor = System.Drawing.SystemColors.Control
        Me.cmdImpDocs.Enabled = False
        Me.cmdImpDocs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdImpDocs.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdImpDocs.HelpContextID = 201300
        Me.cmdImpDocs.Location = New System.Drawing.Point(384, 490)
        Me.cmdImpDocs.Name = "cmdImpDocs"
        Me.cmdImpDocs.Size = New System.Drawing.Size(150, 24)
        Me.cmdImpDocs.TabIndex = 11
        Me.cmdImpDocs.Text = "Emissão &Documentos"
        Me.cmdImpDocs.UseVisualStyleBackColor = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.cbSituacao)
        Me.Frame1.Controls.Add(Me.cmdAltSituacao)
        Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(386, 212)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(145, 73)
        Me.Frame1.TabIndex = 8
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Altera Situação"
        '
        'cbSituacao
        '
        Me.cbSituacao.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSituacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSituacao.Location = New System.Drawing.Point(8, 16)
        Me.cbSituacao.Name = "cbSituacao"
        Me.cbSituacao.Size = New System.Drawing.Size(129, 21)
        Me.cbSituacao.Style = VBLibrary.VBRUN.ComboBoxConstants.vbComboDropdownList
        Me.cbSituacao.TabIndex = 10
        '
        'cmdAltSituacao
        '
        Me.cmdAltSituacao.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAltSituacao.Enabled = False
        Me.cmdAltSituacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAltSituacao.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAltSituacao.Location = New System.Drawing.Point(8, 44)
        Me.cmdAltSituacao.Name = "cmdAltSituacao"
        Me.cmdAltSituacao.Size = New System.Drawing.Size(129, 22)
        Me.cmdAltSituacao.TabIndex = 9
        Me.cmdAltSituacao.Text = "Muda Situação"
        Me.cmdAltSituacao.UseVisualStyleBackColor = False
        '
        'cmdFases
        '
        Me.cmdFases.BackColor = System.Drawing.SystemColors.Control
        Me.cmdFases.Enabled = False
        Me.cmdFases.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFases.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdFases.Location = New System.Drawing.Point(384, 458)
        Me.cmdFases.Name = "cmdFases"
        Me.cmdFases.Size = New System.Drawing.Size(150, 24)
        Me.cmdFases.TabIndex = 7
        Me.cmdFases.Text = "&Fases do Processo"
        Me.cmdFases.UseVisualStyleBackColor = False
        '
        'cmdExcluiCand
        '
        Me.cmdExcluiCand.BackColor = System.Drawing.SystemColors.Control
        Me.cmdExcluiCand.Enabled = False
        Me.cmdExcluiCand.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExcluiCand.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExcluiCand.Location = New System.Drawing.Point(384, 426)
        Me.cmdExcluiCand.Name = "cmdExcluiCand"
        Me.cmdExcluiCand.Size = New System.Drawing.Size(150, 24)
        Me.cmdExcluiCand.TabIndex = 6
        Me.cmdExcluiCand.Text = "&Remove Participante"
        Me.cmdExcluiCand.UseVisualStyleBackColor = False
        '
        'cmdIncCandPart
        '
        Me.cmdIncCandPart.BackColor = System.Drawing.SystemColors.Control
        Me.cmdIncCandPart.Enabled = False
        Me.cmdIncCandPart.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdIncCandPart.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdIncCandPart.Location = New System.Drawing.Point(384, 320)
        Me.cmdIncCandPart.Name = "cmdIncCandPart"
        Me.cmdIncCandPart.Size = New System.Drawing.Size(150, 24)
        Me.cmdIncCandPart.TabIndex = 5
        Me.cmdIncCandPart.Text = "&Inclui Participantes via Lista"
        Me.cmdIncCandPart.UseVisualStyleBackColor = False
        '
        'TWCand
        '
        Me.TWCand.Enabled = False
        Me.TWCand.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TWCand.Indent = 38
        Me.TWCand.LabelEdit = VBLibrary.MSComctlLib.LabelEditConstants.tvwAutomatic
        Me.TWCand.Location = New System.Drawing.Point(8, 152)
        Me.TWCand.Name = "TWCand"
        Me.TWCand.ShowRootLines = False
        Me.TWCand.Size = New System.Drawing.Size(369, 393)
        Me.TWCand.TabIndex = 4
        '
        'cmdPList
        '
        Me.cmdPList.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPList.DisabledPicture = CType(resources.GetObject("cmdPList.DisabledPicture"), System.Drawing.Image)
        Me.cmdPList.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPList.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPList.Location = New System.Drawing.Point(96, 103)
        Me.cmdPList.Name = "cmdPList"
        Me.cmdPList.Picture = CType(resources.GetObject("cmdPList.Picture"), System.Drawing.Image)
        Me.cmdPList.Size = New System.Drawing.Size(24, 22)
        Me.cmdPList.TabIndex = 2
        Me.cmdPList.Text = "..."
        Me.cmdPList.UseVisualStyleBackColor = False
        '
        'txCdProcesso
        '
        Me.txCdProcesso.Enabled = False
        Me.txCdProcesso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCdProcesso.Location = New System.Drawing.Point(8, 104)
        Me.txCdProcesso.Name = "txCdProcesso"
        Me.txCdProcesso.Size = New System.Drawing.Size(85, 20)
        Me.txCdProcesso.TabIndex = 1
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
        Me.CRTBAR1.Size = New System.Drawing.Size(538, 39)
        Me.CRTBAR1.TabIndex = 22
        '
        'lblAVisoEmail
        '
        Me.lblAVisoEmail.BackColor = System.Drawing.SystemColors.Control
        Me.lblAVisoEmail.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.lblAVisoEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAVisoEmail.ForeColor = System.Drawing.Color.Blue
        Me.lblAVisoEmail.Location = New System.Drawing.Point(388, 292)
        Me.lblAVisoEmail.Name = "lblAVisoEmail"
        Me.lblAVisoEmail.Size = New System.Drawing.Size(145, 13)
        Me.lblAVisoEmail.TabIndex = 24
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(384, 159)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(82, 13)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "Busca Situação"
        '
        'lblNome
        '
        Me.lblNome.BackColor = System.Drawing.SystemColors.Control
        Me.lblNome.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbBSSingle
        Me.lblNome.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNome.ForeColor = System.Drawing.Color.Blue
        Me.lblNome.Location = New System.Drawing.Point(76, 556)
        Me.lblNome.Name = "lblNome"
        Me.lblNome.Size = New System.Drawing.Size(301, 17)
        Me.lblNome.TabIndex = 13
        '
        'lblMatric
        '
        Me.lblMatric.BackColor = System.Drawing.SystemColors.Control
        Me.lblMatric.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbBSSingle
        Me.lblMatric.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMatric.ForeColor = System.Drawing.Color.Blue
        Me.lblMatric.Location = New System.Drawing.Point(8, 556)
        Me.lblMatric.Name = "lblMatric"
        Me.lblMatric.Size = New System.Drawing.Size(65, 17)
        Me.lblMatric.TabIndex = 12
        '
        'lblProcesso
        '
        Me.lblProcesso.BackColor = System.Drawing.SystemColors.Control
        Me.lblProcesso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProcesso.ForeColor = System.Drawing.Color.Blue
        Me.lblProcesso.Location = New System.Drawing.Point(124, 107)
        Me.lblProcesso.Name = "lblProcesso"
        Me.lblProcesso.Size = New System.Drawing.Size(253, 13)
        Me.lblProcesso.TabIndex = 3
        Me.lblProcesso.Text = "Proc"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(5, 88)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(117, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Cód. Processo Seletivo"
        '
        'lblSitProcesso
        '
        Me.lblSitProcesso.BackColor = System.Drawing.SystemColors.Control
        Me.lblSitProcesso.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbBSSingle
        Me.lblSitProcesso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSitProcesso.ForeColor = System.Drawing.Color.Blue
        Me.lblSitProcesso.Location = New System.Drawing.Point(9, 129)
        Me.lblSitProcesso.Name = "lblSitProcesso"
        Me.lblSitProcesso.Size = New System.Drawing.Size(368, 17)
        Me.lblSitProcesso.TabIndex = 25
        Me.lblSitProcesso.Text = "Situação do processo seletivo:  -"
        '
        'f76AgendaSelecao
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
        Me.ClientSize = New System.Drawing.Size(538, 580)
        Me.Controls.Add(Me.lblSitProcesso)
        Me.Controls.Add(Me.CRTBAR1)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.cmdEmail)
        Me.Controls.Add(Me.cmdIncluiColab)
        Me.Controls.Add(Me.cmdIncluiCand)
        Me.Controls.Add(Me.cmdOrdData)
        Me.Controls.Add(Me.cbSituacaoBusca)
        Me.Controls.Add(Me.PL1)
        Me.Controls.Add(Me.cmdImpDocs)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.cmdFases)
        Me.Controls.Add(Me.cmdExcluiCand)
        Me.Controls.Add(Me.cmdIncCandPart)
        Me.Controls.Add(Me.TWCand)
        Me.Controls.Add(Me.cmdPList)
        Me.Controls.Add(Me.txCdProcesso)
        Me.Controls.Add(Me.lblAVisoEmail)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblNome)
        Me.Controls.Add(Me.lblMatric)
        Me.Controls.Add(Me.lblProcesso)
        Me.Controls.Add(Me.Label1)
        Me.HelpContextID = 50203000
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(0, -3)
        Me.MaxButton = False
        Me.MDIChild = True
        Me.Name = "f76AgendaSelecao"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Tag = "5203000"
        Me.Text = "Seleção"

        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Picture1.ResumeLayout(False)
        Me.Picture1.PerformLayout()
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame1.ResumeLayout(False)
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
