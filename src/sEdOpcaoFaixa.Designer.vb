<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class sEdOpcaoFaixa
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponents
	End Sub
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub InitializeComponents()
        MyBase.ObjectIsInitializing = True
        InitializeComponent()
        cmdPlst = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdPlst_003, cmdPlst_002, cmdPlst_000, cmdPlst_001})
        MyBase.ObjectIsInitializing = False
    End Sub
	'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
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

    Public cmdPlst As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
	Public WithEvents chkGeraHist As VBLibrary.VB6CheckBox
	Public WithEvents cmdAtribui As VBLibrary.VB6CommandButton
    Public WithEvents cmdExclui As VBLibrary.VB6CommandButton
    Public WithEvents stBar As VBLibrary.VB6StatusBar
    Public WithEvents frEdicao As VBLibrary.VB6Frame
    Public WithEvents chkEnquadramento As VBLibrary.VB6CheckBox
    Public WithEvents cmdPlst_003 As VBLibrary.VB6CommandButton
    Public WithEvents txUnNeg As VBLibrary.VB6TextBox
    Public WithEvents cmdPlst_002 As VBLibrary.VB6CommandButton
    Public WithEvents txRepasse As VBLibrary.VB6TextBox
    Public WithEvents cmdCancela As VBLibrary.VB6CommandButton
    Public WithEvents cmdSalva As VBLibrary.VB6CommandButton
    Public WithEvents txCodBenef As VBLibrary.VB6TextBox
    Public WithEvents txCodPlano As VBLibrary.VB6TextBox
    Public WithEvents cbFaixa As VBLibrary.VB6ComboBox
    Public WithEvents cmdPlst_000 As VBLibrary.VB6CommandButton
    Public WithEvents cmdPlst_001 As VBLibrary.VB6CommandButton
    Public WithEvents lblUnNeg As VBLibrary.VB6Label
    Public WithEvents lblRepasse As VBLibrary.VB6Label
    Public WithEvents lblPlano As VBLibrary.VB6Label
    Public WithEvents lblBenef As VBLibrary.VB6Label
    Public WithEvents Label1 As VBLibrary.VB6Label
    Public WithEvents Label2 As VBLibrary.VB6Label
    Public WithEvents Label3 As VBLibrary.VB6Label
    Public WithEvents cmdOK As VBLibrary.VB6CommandButton
    Public WithEvents PL1 As CRPLst80.PL
    Public WithEvents grBnfDep As VBLibrary.VB6MSFlexGrid
    Public WithEvents stBar_Control As System.Windows.Forms.StatusStrip
    Public WithEvents stBar_Panel1 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents stBar_Panel2 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents stBar_Panel3 As System.Windows.Forms.ToolStripStatusLabel
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(sEdOpcaoFaixa))
        Me.chkGeraHist = New VBLibrary.VB6CheckBox
        Me.cmdAtribui = New VBLibrary.VB6CommandButton
        Me.cmdExclui = New VBLibrary.VB6CommandButton
        Me.stBar = New VBLibrary.VB6StatusBar
        Me.stBar_Control = New System.Windows.Forms.StatusStrip
        Me.stBar_Panel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.stBar_Panel2 = New System.Windows.Forms.ToolStripStatusLabel
        Me.stBar_Panel3 = New System.Windows.Forms.ToolStripStatusLabel
        Me.frEdicao = New VBLibrary.VB6Frame
        Me.chkEnquadramento = New VBLibrary.VB6CheckBox
        Me.cmdPlst_003 = New VBLibrary.VB6CommandButton
        Me.txUnNeg = New VBLibrary.VB6TextBox
        Me.cmdPlst_002 = New VBLibrary.VB6CommandButton
        Me.txRepasse = New VBLibrary.VB6TextBox
        Me.cmdCancela = New VBLibrary.VB6CommandButton
        Me.cmdSalva = New VBLibrary.VB6CommandButton
        Me.txCodBenef = New VBLibrary.VB6TextBox
        Me.txCodPlano = New VBLibrary.VB6TextBox
        Me.cbFaixa = New VBLibrary.VB6ComboBox
        Me.cmdPlst_000 = New VBLibrary.VB6CommandButton
        Me.cmdPlst_001 = New VBLibrary.VB6CommandButton
        Me.lblUnNeg = New VBLibrary.VB6Label
        Me.lblRepasse = New VBLibrary.VB6Label
        Me.lblPlano = New VBLibrary.VB6Label
        Me.lblBenef = New VBLibrary.VB6Label
        Me.Label1 = New VBLibrary.VB6Label
        Me.Label2 = New VBLibrary.VB6Label
        Me.Label3 = New VBLibrary.VB6Label
        Me.cmdOK = New VBLibrary.VB6CommandButton
        Me.PL1 = New CRPLst80.PL
        Me.grBnfDep = New VBLibrary.VB6MSFlexGrid
        CType(Me.stBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.stBar_Control.SuspendLayout()
        Me.frEdicao.SuspendLayout()
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grBnfDep, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chkGeraHist
        '
        Me.chkGeraHist.BackColor = System.Drawing.SystemColors.Control
        Me.chkGeraHist.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGeraHist.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkGeraHist.Location = New System.Drawing.Point(8, 310)
        Me.chkGeraHist.Name = "chkGeraHist"
        Me.chkGeraHist.Size = New System.Drawing.Size(126, 17)
        Me.chkGeraHist.TabIndex = 18
        Me.chkGeraHist.Text = "Gera histórico"
        Me.chkGeraHist.UseVisualStyleBackColor = False
        Me.chkGeraHist.Visible = False
        '
        'cmdAtribui
        '
        Me.cmdAtribui.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAtribui.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAtribui.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAtribui.Location = New System.Drawing.Point(456, 196)
        Me.cmdAtribui.Name = "cmdAtribui"
        Me.cmdAtribui.Size = New System.Drawing.Size(78, 22)
        Me.cmdAtribui.TabIndex = 15
        Me.cmdAtribui.Text = "Atri&bui"
        Me.cmdAtribui.UseVisualStyleBackColor = False
        '
        'cmdExclui
        '
        Me.cmdExclui.BackColor = System.Drawing.SystemColors.Control
        Me.cmdExclui.Enabled = False
        Me.cmdExclui.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExclui.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExclui.Location = New System.Drawing.Point(456, 224)
        Me.cmdExclui.Name = "cmdExclui"
        Me.cmdExclui.Size = New System.Drawing.Size(78, 22)
        Me.cmdExclui.TabIndex = 14
        Me.cmdExclui.Text = "&Exclui"
        Me.cmdExclui.UseVisualStyleBackColor = False
        '
        'stBar
        '
        Me.stBar.Location = New System.Drawing.Point(0, 0)
        Me.stBar.Name = "stBar"
        Me.stBar.Size = New System.Drawing.Size(2, 2)
        Me.stBar.StatusStrip = Me.stBar_Control
        '
        'stBar_Control
        '
        Me.stBar_Control.BackColor = System.Drawing.SystemColors.Control
        Me.stBar_Control.Dock = System.Windows.Forms.DockStyle.Top
        Me.stBar_Control.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stBar_Control.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.stBar_Panel1, Me.stBar_Panel2, Me.stBar_Panel3})
        Me.stBar_Control.Location = New System.Drawing.Point(0, 0)
        Me.stBar_Control.Name = "stBar_Control"
        Me.stBar_Control.ShowItemToolTips = True
        Me.stBar_Control.Size = New System.Drawing.Size(542, 22)
        Me.stBar_Control.TabIndex = 0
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
        Me.stBar_Panel1.Tag = "MinWidth" & Global.Microsoft.VisualBasic.ChrW(13) & "650" & Global.Microsoft.VisualBasic.ChrW(10)
        Me.stBar_Panel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.stBar_Panel1.ToolTipText = "Número do Beneficiário"
        '
        'stBar_Panel2
        '
        Me.stBar_Panel2.AutoSize = False
        Me.stBar_Panel2.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.stBar_Panel2.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.stBar_Panel2.DoubleClickEnabled = True
        Me.stBar_Panel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stBar_Panel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.stBar_Panel2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.stBar_Panel2.Name = "stBar_Panel2"
        Me.stBar_Panel2.Size = New System.Drawing.Size(98, 17)
        Me.stBar_Panel2.Tag = "MinWidth" & Global.Microsoft.VisualBasic.ChrW(13) & "4499" & Global.Microsoft.VisualBasic.ChrW(10)
        Me.stBar_Panel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.stBar_Panel2.ToolTipText = "Nome do Beneficiário"
        '
        'stBar_Panel3
        '
        Me.stBar_Panel3.AutoSize = False
        Me.stBar_Panel3.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.stBar_Panel3.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.stBar_Panel3.DoubleClickEnabled = True
        Me.stBar_Panel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stBar_Panel3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.stBar_Panel3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.stBar_Panel3.Name = "stBar_Panel3"
        Me.stBar_Panel3.Size = New System.Drawing.Size(98, 17)
        Me.stBar_Panel3.Tag = "AutoSize" & Global.Microsoft.VisualBasic.ChrW(13) & "1" & Global.Microsoft.VisualBasic.ChrW(10)
        Me.stBar_Panel3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.stBar_Panel3.ToolTipText = "Tipo de Beneficiário"
        '
        'frEdicao
        '
        Me.frEdicao.BackColor = System.Drawing.SystemColors.Control
        Me.frEdicao.Controls.Add(Me.chkEnquadramento)
        Me.frEdicao.Controls.Add(Me.cmdPlst_003)
        Me.frEdicao.Controls.Add(Me.txUnNeg)
        Me.frEdicao.Controls.Add(Me.cmdPlst_002)
        Me.frEdicao.Controls.Add(Me.txRepasse)
        Me.frEdicao.Controls.Add(Me.cmdCancela)
        Me.frEdicao.Controls.Add(Me.cmdSalva)
        Me.frEdicao.Controls.Add(Me.txCodBenef)
        Me.frEdicao.Controls.Add(Me.txCodPlano)
        Me.frEdicao.Controls.Add(Me.cbFaixa)
        Me.frEdicao.Controls.Add(Me.cmdPlst_000)
        Me.frEdicao.Controls.Add(Me.cmdPlst_001)
        Me.frEdicao.Controls.Add(Me.lblUnNeg)
        Me.frEdicao.Controls.Add(Me.lblRepasse)
        Me.frEdicao.Controls.Add(Me.lblPlano)
        Me.frEdicao.Controls.Add(Me.lblBenef)
        Me.frEdicao.Controls.Add(Me.Label1)
        Me.frEdicao.Controls.Add(Me.Label2)
        Me.frEdicao.Controls.Add(Me.Label3)
        Me.frEdicao.Enabled = False
        Me.frEdicao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frEdicao.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frEdicao.Location = New System.Drawing.Point(8, 188)
        Me.frEdicao.Name = "frEdicao"
        Me.frEdicao.Size = New System.Drawing.Size(433, 117)
        Me.frEdicao.TabIndex = 3
        Me.frEdicao.TabStop = False
        Me.frEdicao.Text = "<<não selecionado>>"
        '
        'chkEnquadramento
        '
        Me.chkEnquadramento.BackColor = System.Drawing.SystemColors.Control
        Me.chkEnquadramento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEnquadramento.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkEnquadramento.Location = New System.Drawing.Point(60, 96)
        Me.chkEnquadramento.Name = "chkEnquadramento"
        Me.chkEnquadramento.Size = New System.Drawing.Size(163, 17)
        Me.chkEnquadramento.TabIndex = 25
        Me.chkEnquadramento.Text = "Enquadram. Automático"
        Me.chkEnquadramento.UseVisualStyleBackColor = False
        '
        'cmdPlst_003
        '
        Me.cmdPlst_003.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlst_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlst_003.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlst_003.Location = New System.Drawing.Point(405, 66)
        Me.cmdPlst_003.Name = "cmdPlst_003"
        Me.cmdPlst_003.Picture = CType(resources.GetObject("cmdPlst_003.Picture"), System.Drawing.Image)
        Me.cmdPlst_003.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlst_003.TabIndex = 22
        Me.cmdPlst_003.Text = "..."
        Me.cmdPlst_003.UseVisualStyleBackColor = False
        '
        'txUnNeg
        '
        Me.txUnNeg.Enabled = False
        Me.txUnNeg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txUnNeg.Location = New System.Drawing.Point(336, 66)
        Me.txUnNeg.Name = "txUnNeg"
        Me.txUnNeg.Size = New System.Drawing.Size(67, 20)
        Me.txUnNeg.TabIndex = 21
        '
        'cmdPlst_002
        '
        Me.cmdPlst_002.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlst_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlst_002.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlst_002.Location = New System.Drawing.Point(404, 26)
        Me.cmdPlst_002.Name = "cmdPlst_002"
        Me.cmdPlst_002.Picture = CType(resources.GetObject("cmdPlst_002.Picture"), System.Drawing.Image)
        Me.cmdPlst_002.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlst_002.TabIndex = 20
        Me.cmdPlst_002.Text = "..."
        Me.cmdPlst_002.UseVisualStyleBackColor = False
        '
        'txRepasse
        '
        Me.txRepasse.Enabled = False
        Me.txRepasse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txRepasse.Location = New System.Drawing.Point(336, 27)
        Me.txRepasse.Name = "txRepasse"
        Me.txRepasse.Size = New System.Drawing.Size(67, 20)
        Me.txRepasse.TabIndex = 19
        '
        'cmdCancela
        '
        Me.cmdCancela.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancela.Enabled = False
        Me.cmdCancela.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancela.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancela.Location = New System.Drawing.Point(356, 90)
        Me.cmdCancela.Name = "cmdCancela"
        Me.cmdCancela.Size = New System.Drawing.Size(73, 22)
        Me.cmdCancela.TabIndex = 17
        Me.cmdCancela.Text = "&Cancela"
        Me.cmdCancela.UseVisualStyleBackColor = False
        '
        'cmdSalva
        '
        Me.cmdSalva.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSalva.Enabled = False
        Me.cmdSalva.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSalva.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSalva.Location = New System.Drawing.Point(280, 90)
        Me.cmdSalva.Name = "cmdSalva"
        Me.cmdSalva.Size = New System.Drawing.Size(73, 22)
        Me.cmdSalva.TabIndex = 16
        Me.cmdSalva.Text = "Sal&va"
        Me.cmdSalva.UseVisualStyleBackColor = False
        '
        'txCodBenef
        '
        Me.txCodBenef.Enabled = False
        Me.txCodBenef.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCodBenef.Location = New System.Drawing.Point(60, 16)
        Me.txCodBenef.MaxLength = 8
        Me.txCodBenef.Name = "txCodBenef"
        Me.txCodBenef.Size = New System.Drawing.Size(61, 20)
        Me.txCodBenef.TabIndex = 8
        '
        'txCodPlano
        '
        Me.txCodPlano.Enabled = False
        Me.txCodPlano.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCodPlano.Location = New System.Drawing.Point(60, 40)
        Me.txCodPlano.Name = "txCodPlano"
        Me.txCodPlano.Size = New System.Drawing.Size(61, 20)
        Me.txCodPlano.TabIndex = 7
        '
        'cbFaixa
        '
        Me.cbFaixa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFaixa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFaixa.Location = New System.Drawing.Point(60, 64)
        Me.cbFaixa.Name = "cbFaixa"
        Me.cbFaixa.Size = New System.Drawing.Size(205, 21)
        Me.cbFaixa.Style = VBLibrary.VBRUN.ComboBoxConstants.vbComboDropdownList
        Me.cbFaixa.TabIndex = 6
        '
        'cmdPlst_000
        '
        Me.cmdPlst_000.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlst_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlst_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlst_000.Location = New System.Drawing.Point(124, 15)
        Me.cmdPlst_000.Name = "cmdPlst_000"
        Me.cmdPlst_000.Picture = CType(resources.GetObject("cmdPlst_000.Picture"), System.Drawing.Image)
        Me.cmdPlst_000.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlst_000.TabIndex = 5
        Me.cmdPlst_000.Text = "..."
        Me.cmdPlst_000.UseVisualStyleBackColor = False
        '
        'cmdPlst_001
        '
        Me.cmdPlst_001.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlst_001.Enabled = False
        Me.cmdPlst_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlst_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlst_001.Location = New System.Drawing.Point(124, 39)
        Me.cmdPlst_001.Name = "cmdPlst_001"
        Me.cmdPlst_001.Picture = CType(resources.GetObject("cmdPlst_001.Picture"), System.Drawing.Image)
        Me.cmdPlst_001.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlst_001.TabIndex = 4
        Me.cmdPlst_001.Text = "..."
        Me.cmdPlst_001.UseVisualStyleBackColor = False
        '
        'lblUnNeg
        '
        Me.lblUnNeg.AutoSize = True
        Me.lblUnNeg.BackColor = System.Drawing.SystemColors.Control
        Me.lblUnNeg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnNeg.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUnNeg.Location = New System.Drawing.Point(321, 51)
        Me.lblUnNeg.Name = "lblUnNeg"
        Me.lblUnNeg.Size = New System.Drawing.Size(108, 13)
        Me.lblUnNeg.TabIndex = 24
        Me.lblUnNeg.Text = "Unidade Negociação"
        '
        'lblRepasse
        '
        Me.lblRepasse.AutoSize = True
        Me.lblRepasse.BackColor = System.Drawing.SystemColors.Control
        Me.lblRepasse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRepasse.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRepasse.Location = New System.Drawing.Point(333, 11)
        Me.lblRepasse.Name = "lblRepasse"
        Me.lblRepasse.Size = New System.Drawing.Size(78, 13)
        Me.lblRepasse.TabIndex = 23
        Me.lblRepasse.Text = "Local Repasse"
        '
        'lblPlano
        '
        Me.lblPlano.AutoSize = True
        Me.lblPlano.BackColor = System.Drawing.SystemColors.Control
        Me.lblPlano.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlano.ForeColor = System.Drawing.Color.Blue
        Me.lblPlano.Location = New System.Drawing.Point(152, 43)
        Me.lblPlano.Name = "lblPlano"
        Me.lblPlano.Size = New System.Drawing.Size(34, 13)
        Me.lblPlano.TabIndex = 13
        Me.lblPlano.Text = "Plano"
        '
        'lblBenef
        '
        Me.lblBenef.AutoSize = True
        Me.lblBenef.BackColor = System.Drawing.SystemColors.Control
        Me.lblBenef.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBenef.ForeColor = System.Drawing.Color.Blue
        Me.lblBenef.Location = New System.Drawing.Point(152, 19)
        Me.lblBenef.Name = "lblBenef"
        Me.lblBenef.Size = New System.Drawing.Size(35, 13)
        Me.lblBenef.TabIndex = 12
        Me.lblBenef.Text = "Benef"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(4, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 13)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Benefício"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(23, 43)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(34, 13)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Plano"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(25, 67)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(32, 13)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Faixa"
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(456, 256)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(78, 22)
        Me.cmdOK.TabIndex = 1
        Me.cmdOK.Text = "&Sai"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'PL1
        '
        Me.PL1.BackColor = System.Drawing.SystemColors.Control
        Me.PL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PL1.InvisibleAtRuntime = True
        Me.PL1.KeyPreview = True
        Me.PL1.Location = New System.Drawing.Point(508, 288)
        Me.PL1.Name = "PL1"
        Me.PL1.Size = New System.Drawing.Size(22, 22)
        Me.PL1.TabIndex = 20
        '
        'grBnfDep
        '
        Me.grBnfDep.AllowBigSelection = False
        Me.grBnfDep.AllowUserResizing = VBLibrary.MSFlexGridLib.AllowUserResizeSettings.flexResizeColumns
        Me.grBnfDep.Appearance = VBLibrary.MSFlexGridLib.AppearanceSettings.flexFlat
        Me.grBnfDep.BackColorBkg = System.Drawing.Color.Empty
        Me.grBnfDep.BackColorFixed = System.Drawing.Color.Empty
        Me.grBnfDep.BackColorSel = System.Drawing.Color.Empty
        Me.grBnfDep.BorderStyle = VBLibrary.MSFlexGridLib.BorderStyleSettings.flexBorderNone
        Me.grBnfDep.FocusRect = VBLibrary.MSFlexGridLib.FocusRectSettings.flexFocusNone
        Me.grBnfDep.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grBnfDep.ForeColorFixed = System.Drawing.Color.Empty
        Me.grBnfDep.ForeColorSel = System.Drawing.Color.Empty
        Me.grBnfDep.FormatString = Nothing
        Me.grBnfDep.GridColor = System.Drawing.Color.Empty
        Me.grBnfDep.GridColorFixed = System.Drawing.Color.Empty
        Me.grBnfDep.GridLines = VBLibrary.MSFlexGridLib.GridLineSettings.flexGridNone
        Me.grBnfDep.GridLinesFixed = VBLibrary.MSFlexGridLib.GridLineSettings.flexGridNone
        Me.grBnfDep.GridLineWidth = CType(0, Short)
        Me.grBnfDep.HighLight = VBLibrary.MSFlexGridLib.HighLightSettings.flexHighlightNever
        Me.grBnfDep.Location = New System.Drawing.Point(8, 24)
        Me.grBnfDep.Name = "grBnfDep"
        Me.grBnfDep.Redraw = False
        Me.grBnfDep.Size = New System.Drawing.Size(527, 161)
        Me.grBnfDep.TabIndex = 2
        '
        'sEdOpcaoFaixa
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
        Me.ClientSize = New System.Drawing.Size(542, 332)
        Me.Controls.Add(Me.stBar)
        Me.Controls.Add(Me.chkGeraHist)
        Me.Controls.Add(Me.cmdAtribui)
        Me.Controls.Add(Me.cmdExclui)
        Me.Controls.Add(Me.frEdicao)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.PL1)
        Me.Controls.Add(Me.grBnfDep)
        Me.Controls.Add(Me.stBar_Control)
        Me.HelpContextID = 502535
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(0, -3)
        Me.MaxButton = False
        Me.MinButton = False
        Me.MinimizeBox = False
        Me.Name = "sEdOpcaoFaixa"
        Me.Text = "Benefícios Contratados"
        CType(Me.stBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.stBar_Control.ResumeLayout(False)
        Me.stBar_Control.PerformLayout()
        Me.frEdicao.ResumeLayout(False)
        Me.frEdicao.PerformLayout()
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grBnfDep, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
