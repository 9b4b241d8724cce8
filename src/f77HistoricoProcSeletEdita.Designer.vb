<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f77HistoricoProcSeletEdita
    Inherits VBLibrary.VB6Form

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
    'TW-VB6-001 inicio alteração de VB6CommandButtonArray para VB6ControlArray <VB6CommandButton>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f77HistoricoProcSeletEdita))
        Me.cbSituacao = New VBLibrary.VB6ComboBox()
        Me.Frame1 = New VBLibrary.VB6Frame()
        Me.chkDireitoBaixada = New VBLibrary.VB6CheckBox()
        Me.chkRequisVaga = New VBLibrary.VB6CheckBox()
        Me.chkAlojar = New VBLibrary.VB6CheckBox()
        Me.txObservacaoVaga = New VBLibrary.VB6TextBox()
        Me.txCodAlojamento = New VBLibrary.VB6TextBox()
        Me.cmdPlist_006 = New VBLibrary.VB6CommandButton()
        Me.txTipoAlojamento = New VBLibrary.VB6TextBox()
        Me.txSalario = New VBLibrary.VB6TextBox()
        Me.txCodHorario = New VBLibrary.VB6TextBox()
        Me.cmdPlist_005 = New VBLibrary.VB6CommandButton()
        Me.txTipoSalario = New VBLibrary.VB6TextBox()
        Me.cmdPlist_004 = New VBLibrary.VB6CommandButton()
        Me.txCdProcesso = New VBLibrary.VB6TextBox()
        Me.cmdPlist_003 = New VBLibrary.VB6CommandButton()
        Me.PL1 = New CRPLst80.PL()
        Me.Picture1 = New VBLibrary.VB6PictureBox()
        Me.lblTitulo = New VBLibrary.VB6Label()
        Me.Label11 = New VBLibrary.VB6Label()
        Me.CRTBAR1 = New CRToolBar80.CRTBAR()
        Me.txeDataRecrutamento = New VBLibrary.VB6MaskEdBox()
        Me.CRDater1_001 = New CRDater80.CRDater()
        Me.stBar = New VBLibrary.VB6StatusBar()
        Me.stBar_Control = New System.Windows.Forms.StatusStrip()
        Me.stBar_Panel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.stBar_Panel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.cmdPlist_007 = New VBLibrary.VB6CommandButton()
        Me.lblDataRecrutamento = New VBLibrary.VB6Label()
        Me.Label1 = New VBLibrary.VB6Label()
        Me.Label25 = New VBLibrary.VB6Label()
        Me.lblNomeAlojamento = New VBLibrary.VB6Label()
        Me.Label14 = New VBLibrary.VB6Label()
        Me.lblNomeTipoAlojamento = New VBLibrary.VB6Label()
        Me.Label2 = New VBLibrary.VB6Label()
        Me.Label19 = New VBLibrary.VB6Label()
        Me.Label20 = New VBLibrary.VB6Label()
        Me.lblNomeHorario = New VBLibrary.VB6Label()
        Me.Label27 = New VBLibrary.VB6Label()
        Me.lblTipoSalario = New VBLibrary.VB6Label()
        Me.Label12 = New VBLibrary.VB6Label()
        Me.Label10 = New VBLibrary.VB6Label()
        Me.lblProcesso = New VBLibrary.VB6Label()
        Me.Frame1.SuspendLayout()
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Picture1.SuspendLayout()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CRDater1_001, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.stBar_Control.SuspendLayout()
        Me.SuspendLayout()
        '
        'cbSituacao
        '
        Me.cbSituacao.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSituacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSituacao.Location = New System.Drawing.Point(99, 324)
        Me.cbSituacao.Name = "cbSituacao"
        Me.cbSituacao.Size = New System.Drawing.Size(177, 21)
        Me.cbSituacao.Style = VBLibrary.VBRUN.ComboBoxConstants.vbComboDropdownList
        Me.cbSituacao.TabIndex = 36
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.chkDireitoBaixada)
        Me.Frame1.Controls.Add(Me.chkRequisVaga)
        Me.Frame1.Controls.Add(Me.chkAlojar)
        Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(11, 248)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(541, 37)
        Me.Frame1.TabIndex = 31
        Me.Frame1.TabStop = False
        '
        'chkDireitoBaixada
        '
        Me.chkDireitoBaixada.BackColor = System.Drawing.SystemColors.Control
        Me.chkDireitoBaixada.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDireitoBaixada.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDireitoBaixada.Location = New System.Drawing.Point(8, 13)
        Me.chkDireitoBaixada.Name = "chkDireitoBaixada"
        Me.chkDireitoBaixada.Size = New System.Drawing.Size(152, 17)
        Me.chkDireitoBaixada.TabIndex = 34
        Me.chkDireitoBaixada.Text = "Direito à Baixada"
        Me.chkDireitoBaixada.UseVisualStyleBackColor = False
        '
        'chkRequisVaga
        '
        Me.chkRequisVaga.BackColor = System.Drawing.SystemColors.Control
        Me.chkRequisVaga.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRequisVaga.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkRequisVaga.Location = New System.Drawing.Point(204, 13)
        Me.chkRequisVaga.Name = "chkRequisVaga"
        Me.chkRequisVaga.Size = New System.Drawing.Size(152, 17)
        Me.chkRequisVaga.TabIndex = 33
        Me.chkRequisVaga.Text = "Pode Requisitar Vaga"
        Me.chkRequisVaga.UseVisualStyleBackColor = False
        '
        'chkAlojar
        '
        Me.chkAlojar.BackColor = System.Drawing.SystemColors.Control
        Me.chkAlojar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAlojar.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkAlojar.Location = New System.Drawing.Point(412, 13)
        Me.chkAlojar.Name = "chkAlojar"
        Me.chkAlojar.Size = New System.Drawing.Size(108, 17)
        Me.chkAlojar.TabIndex = 32
        Me.chkAlojar.Text = "Será Alojado"
        Me.chkAlojar.UseVisualStyleBackColor = False
        '
        'txObservacaoVaga
        '
        Me.txObservacaoVaga.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txObservacaoVaga.Location = New System.Drawing.Point(8, 374)
        Me.txObservacaoVaga.MaxLength = 2500
        Me.txObservacaoVaga.Multiline = True
        Me.txObservacaoVaga.Name = "txObservacaoVaga"
        Me.txObservacaoVaga.Size = New System.Drawing.Size(541, 117)
        Me.txObservacaoVaga.TabIndex = 29
        '
        'txCodAlojamento
        '
        Me.txCodAlojamento.Enabled = False
        Me.txCodAlojamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCodAlojamento.Location = New System.Drawing.Point(99, 296)
        Me.txCodAlojamento.Name = "txCodAlojamento"
        Me.txCodAlojamento.Size = New System.Drawing.Size(97, 20)
        Me.txCodAlojamento.TabIndex = 23
        '
        'cmdPlist_006
        '
        Me.cmdPlist_006.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_006.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_006.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_006.Location = New System.Drawing.Point(245, 349)
        Me.cmdPlist_006.Name = "cmdPlist_006"
        Me.cmdPlist_006.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_006.TabIndex = 22
        Me.cmdPlist_006.Text = "..."
        Me.cmdPlist_006.UseVisualStyleBackColor = False
        Me.cmdPlist_006.Visible = False
        '
        'txTipoAlojamento
        '
        Me.txTipoAlojamento.Enabled = False
        Me.txTipoAlojamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txTipoAlojamento.Location = New System.Drawing.Point(185, 350)
        Me.txTipoAlojamento.Name = "txTipoAlojamento"
        Me.txTipoAlojamento.Size = New System.Drawing.Size(57, 20)
        Me.txTipoAlojamento.TabIndex = 21
        Me.txTipoAlojamento.Visible = False
        '
        'txSalario
        '
        Me.txSalario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txSalario.Location = New System.Drawing.Point(103, 224)
        Me.txSalario.Name = "txSalario"
        Me.txSalario.Size = New System.Drawing.Size(101, 20)
        Me.txSalario.TabIndex = 19
        Me.txSalario.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txCodHorario
        '
        Me.txCodHorario.Enabled = False
        Me.txCodHorario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCodHorario.Location = New System.Drawing.Point(103, 196)
        Me.txCodHorario.Name = "txCodHorario"
        Me.txCodHorario.Size = New System.Drawing.Size(57, 20)
        Me.txCodHorario.TabIndex = 16
        '
        'cmdPlist_005
        '
        Me.cmdPlist_005.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_005.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_005.Location = New System.Drawing.Point(163, 195)
        Me.cmdPlist_005.Name = "cmdPlist_005"
        Me.cmdPlist_005.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_005.TabIndex = 15
        Me.cmdPlist_005.Text = "..."
        Me.cmdPlist_005.UseVisualStyleBackColor = False
        '
        'txTipoSalario
        '
        Me.txTipoSalario.Enabled = False
        Me.txTipoSalario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txTipoSalario.Location = New System.Drawing.Point(103, 168)
        Me.txTipoSalario.Name = "txTipoSalario"
        Me.txTipoSalario.Size = New System.Drawing.Size(41, 20)
        Me.txTipoSalario.TabIndex = 12
        '
        'cmdPlist_004
        '
        Me.cmdPlist_004.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_004.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_004.Location = New System.Drawing.Point(147, 167)
        Me.cmdPlist_004.Name = "cmdPlist_004"
        Me.cmdPlist_004.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_004.TabIndex = 11
        Me.cmdPlist_004.Text = "..."
        Me.cmdPlist_004.UseVisualStyleBackColor = False
        '
        'txCdProcesso
        '
        Me.txCdProcesso.Enabled = False
        Me.txCdProcesso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCdProcesso.Location = New System.Drawing.Point(103, 116)
        Me.txCdProcesso.Name = "txCdProcesso"
        Me.txCdProcesso.Size = New System.Drawing.Size(85, 20)
        Me.txCdProcesso.TabIndex = 5
        '
        'cmdPlist_003
        '
        Me.cmdPlist_003.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_003.DisabledPicture = CType(resources.GetObject("cmdPlist_003.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_003.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_003.Location = New System.Drawing.Point(191, 115)
        Me.cmdPlist_003.Name = "cmdPlist_003"
        Me.cmdPlist_003.Picture = CType(resources.GetObject("cmdPlist_003.Picture"), System.Drawing.Image)
        Me.cmdPlist_003.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_003.TabIndex = 4
        Me.cmdPlist_003.Text = "..."
        Me.cmdPlist_003.UseVisualStyleBackColor = False
        '
        'PL1
        '
        Me.PL1.BackColor = System.Drawing.SystemColors.Control
        Me.PL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PL1.InvisibleAtRuntime = True
        Me.PL1.KeyPreview = True
        Me.PL1.Location = New System.Drawing.Point(11, 192)
        Me.PL1.Name = "PL1"
        Me.PL1.Size = New System.Drawing.Size(22, 22)
        Me.PL1.TabIndex = 37
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.SystemColors.Window
        Me.Picture1.BorderStyle = VBLibrary.VB6BorderStyleConstants.VB6FixedSingle
        Me.Picture1.Controls.Add(Me.lblTitulo)
        Me.Picture1.Controls.Add(Me.Label11)
        Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(0, 0)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(560, 49)
        Me.Picture1.TabIndex = 0
        '
        'lblTitulo
        '
        Me.lblTitulo.AutoSize = True
        Me.lblTitulo.BackColor = System.Drawing.SystemColors.Control
        Me.lblTitulo.BackStyle = VBLibrary.VB6BackStyleConstants.VB6Transparent
        Me.lblTitulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitulo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTitulo.Location = New System.Drawing.Point(8, 4)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(175, 13)
        Me.lblTitulo.TabIndex = 1
        Me.lblTitulo.Text = "Histórico Processos Seletivos"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.BackStyle = VBLibrary.VB6BackStyleConstants.VB6Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(20, 24)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(362, 13)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "Edição do histórico de participação do colaborador em processos seletivos."
        '
        'CRTBAR1
        '
        Me.CRTBAR1.Align = VBLibrary.VBRUN.AlignConstants.vbAlignTop
        Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
        Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
        Me.CRTBAR1.Name = "CRTBAR1"
        Me.CRTBAR1.Size = New System.Drawing.Size(560, 39)
        Me.CRTBAR1.TabIndex = 3
        '
        'txeDataRecrutamento
        '
        Me.txeDataRecrutamento.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.txeDataRecrutamento.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeDataRecrutamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeDataRecrutamento.HidePromptOnLeave = True
        Me.txeDataRecrutamento.Location = New System.Drawing.Point(103, 140)
        Me.txeDataRecrutamento.Mask = "##/##/####"
        Me.txeDataRecrutamento.Name = "txeDataRecrutamento"
        Me.txeDataRecrutamento.ResetOnPrompt = False
        Me.txeDataRecrutamento.ResetOnSpace = False
        Me.txeDataRecrutamento.Size = New System.Drawing.Size(81, 20)
        Me.txeDataRecrutamento.TabIndex = 8
        Me.txeDataRecrutamento.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'CRDater1_001
        '
        Me.CRDater1_001.BackColor = System.Drawing.SystemColors.Control
        Me.CRDater1_001.BackgroundImage = CType(resources.GetObject("CRDater1_001.BackgroundImage"), System.Drawing.Image)
        Me.CRDater1_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRDater1_001.Location = New System.Drawing.Point(189, 142)
        Me.CRDater1_001.Name = "CRDater1_001"
        Me.CRDater1_001.Size = New System.Drawing.Size(19, 19)
        Me.CRDater1_001.TabIndex = 9
        '
        'stBar
        '
        Me.stBar.Location = New System.Drawing.Point(0, 88)
        Me.stBar.Name = "stBar"
        Me.stBar.Size = New System.Drawing.Size(2, 2)
        Me.stBar.StatusStrip = Me.stBar_Control
        '
        'stBar_Control
        '
        Me.stBar_Control.BackColor = System.Drawing.SystemColors.Control
        Me.stBar_Control.Dock = System.Windows.Forms.DockStyle.Top
        Me.stBar_Control.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stBar_Control.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.stBar_Panel1, Me.stBar_Panel2})
        Me.stBar_Control.Location = New System.Drawing.Point(0, 88)
        Me.stBar_Control.Name = "stBar_Control"
        Me.stBar_Control.ShowItemToolTips = True
        Me.stBar_Control.Size = New System.Drawing.Size(560, 22)
        Me.stBar_Control.TabIndex = 35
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
        Me.stBar_Panel1.Tag = "MinWidth" & Global.Microsoft.VisualBasic.ChrW(13) & "2000" & Global.Microsoft.VisualBasic.ChrW(10)
        Me.stBar_Panel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.stBar_Panel2.Tag = "MinWidth" & Global.Microsoft.VisualBasic.ChrW(13) & "9299" & Global.Microsoft.VisualBasic.ChrW(10)
        Me.stBar_Panel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdPlist_007
        '
        Me.cmdPlist_007.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_007.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_007.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_007.Location = New System.Drawing.Point(199, 295)
        Me.cmdPlist_007.Name = "cmdPlist_007"
        Me.cmdPlist_007.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_007.TabIndex = 24
        Me.cmdPlist_007.Text = "..."
        Me.cmdPlist_007.UseVisualStyleBackColor = False
        '
        'lblDataRecrutamento
        '
        Me.lblDataRecrutamento.BackColor = System.Drawing.SystemColors.Control
        Me.lblDataRecrutamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataRecrutamento.ForeColor = System.Drawing.Color.Blue
        Me.lblDataRecrutamento.Location = New System.Drawing.Point(211, 142)
        Me.lblDataRecrutamento.Name = "lblDataRecrutamento"
        Me.lblDataRecrutamento.Size = New System.Drawing.Size(145, 13)
        Me.lblDataRecrutamento.TabIndex = 38
        Me.lblDataRecrutamento.Text = "lblDataRecrutamento"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.BackStyle = VBLibrary.VB6BackStyleConstants.VB6Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(47, 327)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(49, 13)
        Me.Label1.TabIndex = 37
        Me.Label1.Text = "Situação"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.SystemColors.Control
        Me.Label25.BackStyle = VBLibrary.VB6BackStyleConstants.VB6Transparent
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(6, 357)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(65, 13)
        Me.Label25.TabIndex = 30
        Me.Label25.Text = "Observação"
        '
        'lblNomeAlojamento
        '
        Me.lblNomeAlojamento.BackColor = System.Drawing.SystemColors.Control
        Me.lblNomeAlojamento.BackStyle = VBLibrary.VB6BackStyleConstants.VB6Transparent
        Me.lblNomeAlojamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeAlojamento.ForeColor = System.Drawing.Color.Blue
        Me.lblNomeAlojamento.Location = New System.Drawing.Point(227, 300)
        Me.lblNomeAlojamento.Name = "lblNomeAlojamento"
        Me.lblNomeAlojamento.Size = New System.Drawing.Size(320, 13)
        Me.lblNomeAlojamento.TabIndex = 28
        Me.lblNomeAlojamento.Text = "lblNomeAlojamento"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.BackStyle = VBLibrary.VB6BackStyleConstants.VB6Transparent
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(37, 299)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(59, 13)
        Me.Label14.TabIndex = 27
        Me.Label14.Text = "Alojamento"
        '
        'lblNomeTipoAlojamento
        '
        Me.lblNomeTipoAlojamento.BackColor = System.Drawing.SystemColors.Control
        Me.lblNomeTipoAlojamento.BackStyle = VBLibrary.VB6BackStyleConstants.VB6Transparent
        Me.lblNomeTipoAlojamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeTipoAlojamento.ForeColor = System.Drawing.Color.Blue
        Me.lblNomeTipoAlojamento.Location = New System.Drawing.Point(269, 353)
        Me.lblNomeTipoAlojamento.Name = "lblNomeTipoAlojamento"
        Me.lblNomeTipoAlojamento.Size = New System.Drawing.Size(279, 13)
        Me.lblNomeTipoAlojamento.TabIndex = 26
        Me.lblNomeTipoAlojamento.Text = "lblNomeTipoAlojamento"
        Me.lblNomeTipoAlojamento.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.BackStyle = VBLibrary.VB6BackStyleConstants.VB6Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(97, 354)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(83, 13)
        Me.Label2.TabIndex = 25
        Me.Label2.Text = "Tipo Alojamento"
        Me.Label2.Visible = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.SystemColors.Control
        Me.Label19.BackStyle = VBLibrary.VB6BackStyleConstants.VB6Transparent
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(61, 227)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(39, 13)
        Me.Label19.TabIndex = 20
        Me.Label19.Text = "Salário"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.SystemColors.Control
        Me.Label20.BackStyle = VBLibrary.VB6BackStyleConstants.VB6Transparent
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(59, 199)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(41, 13)
        Me.Label20.TabIndex = 18
        Me.Label20.Text = "Horário"
        '
        'lblNomeHorario
        '
        Me.lblNomeHorario.BackColor = System.Drawing.SystemColors.Control
        Me.lblNomeHorario.BackStyle = VBLibrary.VB6BackStyleConstants.VB6Transparent
        Me.lblNomeHorario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeHorario.ForeColor = System.Drawing.Color.Blue
        Me.lblNomeHorario.Location = New System.Drawing.Point(189, 200)
        Me.lblNomeHorario.Name = "lblNomeHorario"
        Me.lblNomeHorario.Size = New System.Drawing.Size(296, 13)
        Me.lblNomeHorario.TabIndex = 17
        Me.lblNomeHorario.Text = "lblNomeHorario"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.SystemColors.Control
        Me.Label27.BackStyle = VBLibrary.VB6BackStyleConstants.VB6Transparent
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(37, 171)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(63, 13)
        Me.Label27.TabIndex = 14
        Me.Label27.Text = "Tipo Salário"
        '
        'lblTipoSalario
        '
        Me.lblTipoSalario.BackColor = System.Drawing.SystemColors.Control
        Me.lblTipoSalario.BackStyle = VBLibrary.VB6BackStyleConstants.VB6Transparent
        Me.lblTipoSalario.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipoSalario.ForeColor = System.Drawing.Color.Blue
        Me.lblTipoSalario.Location = New System.Drawing.Point(173, 172)
        Me.lblTipoSalario.Name = "lblTipoSalario"
        Me.lblTipoSalario.Size = New System.Drawing.Size(355, 13)
        Me.lblTipoSalario.TabIndex = 13
        Me.lblTipoSalario.Text = "lblTipoSalario"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.BackStyle = VBLibrary.VB6BackStyleConstants.VB6Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(0, 143)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(100, 13)
        Me.Label12.TabIndex = 10
        Me.Label12.Text = "Data Recrutamento"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(8, 119)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(92, 13)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = "Processo Seletivo"
        '
        'lblProcesso
        '
        Me.lblProcesso.BackColor = System.Drawing.SystemColors.Control
        Me.lblProcesso.BorderStyle = VBLibrary.VB6BorderStyleConstants.VB6FixedSingle
        Me.lblProcesso.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProcesso.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblProcesso.Location = New System.Drawing.Point(217, 118)
        Me.lblProcesso.Name = "lblProcesso"
        Me.lblProcesso.Size = New System.Drawing.Size(333, 17)
        Me.lblProcesso.TabIndex = 6
        Me.lblProcesso.Text = "Proc"
        '
        'f77HistoricoProcSeletEdita
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
        Me.ClientSize = New System.Drawing.Size(560, 497)
        Me.Controls.Add(Me.stBar)
        Me.Controls.Add(Me.cbSituacao)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.txObservacaoVaga)
        Me.Controls.Add(Me.txCodAlojamento)
        Me.Controls.Add(Me.cmdPlist_006)
        Me.Controls.Add(Me.txTipoAlojamento)
        Me.Controls.Add(Me.txSalario)
        Me.Controls.Add(Me.txCodHorario)
        Me.Controls.Add(Me.cmdPlist_005)
        Me.Controls.Add(Me.txTipoSalario)
        Me.Controls.Add(Me.cmdPlist_004)
        Me.Controls.Add(Me.txCdProcesso)
        Me.Controls.Add(Me.cmdPlist_003)
        Me.Controls.Add(Me.PL1)
        Me.Controls.Add(Me.txeDataRecrutamento)
        Me.Controls.Add(Me.CRDater1_001)
        Me.Controls.Add(Me.cmdPlist_007)
        Me.Controls.Add(Me.lblDataRecrutamento)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.lblNomeAlojamento)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.lblNomeTipoAlojamento)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.lblNomeHorario)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.lblTipoSalario)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.lblProcesso)
        Me.Controls.Add(Me.stBar_Control)
        Me.Controls.Add(Me.CRTBAR1)
        Me.Controls.Add(Me.Picture1)
        Me.HelpContextID = 40208100
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(0, -3)
        Me.MaxButton = False
        Me.MinButton = False
        Me.MinimizeBox = False
        Me.Name = "f77HistoricoProcSeletEdita"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Tag = "8302000"
        Me.Text = "Histórico Processos Seletivos"
        Me.Frame1.ResumeLayout(False)
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Picture1.ResumeLayout(False)
        Me.Picture1.PerformLayout()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CRDater1_001, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.stBar_Control.ResumeLayout(False)
        Me.stBar_Control.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public cmdPlist As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
    Public CRDater1 As VBLibrary.VB6ControlArray(Of CRDater80.CRDater)
    Public WithEvents cbSituacao As VBLibrary.VB6ComboBox
    Public WithEvents Frame1 As VBLibrary.VB6Frame
    Public WithEvents chkDireitoBaixada As VBLibrary.VB6CheckBox
    Public WithEvents chkRequisVaga As VBLibrary.VB6CheckBox
    Public WithEvents chkAlojar As VBLibrary.VB6CheckBox
    Public WithEvents txObservacaoVaga As VBLibrary.VB6TextBox
    Public WithEvents txCodAlojamento As VBLibrary.VB6TextBox
    Public WithEvents cmdPlist_006 As VBLibrary.VB6CommandButton
    Public WithEvents txTipoAlojamento As VBLibrary.VB6TextBox
    Public WithEvents txSalario As VBLibrary.VB6TextBox
    Public WithEvents txCodHorario As VBLibrary.VB6TextBox
    Public WithEvents cmdPlist_005 As VBLibrary.VB6CommandButton
    Public WithEvents txTipoSalario As VBLibrary.VB6TextBox
    Public WithEvents cmdPlist_004 As VBLibrary.VB6CommandButton
    Public WithEvents txCdProcesso As VBLibrary.VB6TextBox
    Public WithEvents cmdPlist_003 As VBLibrary.VB6CommandButton
    Public WithEvents PL1 As CRPLst80.PL
    Public WithEvents Picture1 As VBLibrary.VB6PictureBox
    Public WithEvents Label11 As VBLibrary.VB6Label
    Public WithEvents lblTitulo As VBLibrary.VB6Label
    Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
    Public WithEvents txeDataRecrutamento As VBLibrary.VB6MaskEdBox
    Public WithEvents CRDater1_001 As CRDater80.CRDater
    Public WithEvents stBar As VBLibrary.VB6StatusBar
    Public WithEvents cmdPlist_007 As VBLibrary.VB6CommandButton
    Public WithEvents lblDataRecrutamento As VBLibrary.VB6Label
    Public WithEvents Label1 As VBLibrary.VB6Label
    Public WithEvents Label25 As VBLibrary.VB6Label
    Public WithEvents lblNomeAlojamento As VBLibrary.VB6Label
    Public WithEvents Label14 As VBLibrary.VB6Label
    Public WithEvents lblNomeTipoAlojamento As VBLibrary.VB6Label
    Public WithEvents Label2 As VBLibrary.VB6Label
    Public WithEvents Label19 As VBLibrary.VB6Label
    Public WithEvents Label20 As VBLibrary.VB6Label
    Public WithEvents lblNomeHorario As VBLibrary.VB6Label
    Public WithEvents Label27 As VBLibrary.VB6Label
    Public WithEvents lblTipoSalario As VBLibrary.VB6Label
    Public WithEvents Label12 As VBLibrary.VB6Label
    Public WithEvents Label10 As VBLibrary.VB6Label
    Public WithEvents lblProcesso As VBLibrary.VB6Label
    Public WithEvents stBar_Control As System.Windows.Forms.StatusStrip
    Public WithEvents stBar_Panel1 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents stBar_Panel2 As System.Windows.Forms.ToolStripStatusLabel
End Class
