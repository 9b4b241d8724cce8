<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f77RequisVagaImp
    Inherits VBLibrary.VB6Form

    'Component overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f77RequisVagaImp))
        Me.fraIntervaloDatas_000 = New VBLibrary.VB6Frame
        Me.mskDataFim = New VBLibrary.VB6MaskEdBox
        Me.mskDataIni = New VBLibrary.VB6MaskEdBox
        Me.lblDataIni_000 = New VBLibrary.VB6Label
        Me.lblDataFim_000 = New VBLibrary.VB6Label
        Me.frFiltroSituacao = New VBLibrary.VB6Frame
        Me.chkAnaliticoMA = New VBLibrary.VB6CheckBox
        Me.cbSelSituacao = New VBLibrary.VB6ComboBox
        Me.Label4_004 = New VBLibrary.VB6Label
        Me.fraQbr = New VBLibrary.VB6Frame
        Me.chkQbrFilial = New VBLibrary.VB6CheckBox
        Me.chkQbrLot = New VBLibrary.VB6CheckBox
        Me.chkPagNova = New VBLibrary.VB6CheckBox
        Me.cmdSelTodos = New VBLibrary.VB6CommandButton
        Me.cmdDesmTodos = New VBLibrary.VB6CommandButton
        Me.Picture1 = New VBLibrary.VB6PictureBox
        Me.lblTitulo = New VBLibrary.VB6Label
        Me.Label96 = New VBLibrary.VB6Label
        Me.CRTBAR1 = New CRToolBar80.CRTBAR
        Me.SSTab1 = New VBLibrary.VB6SSTab
        Me.SSTab1_TabPage0 = New System.Windows.Forms.TabPage
        Me.Label77 = New VBLibrary.VB6Label
        Me.lstEmpresa = New VBLibrary.VB6CheckedListBox
        Me.Label15 = New VBLibrary.VB6Label
        Me.LblLotacao = New VBLibrary.VB6Label
        Me.LblCargos = New VBLibrary.VB6Label
        Me.Label3 = New VBLibrary.VB6Label
        Me.SSTab1_TabPage1 = New System.Windows.Forms.TabPage
        Me.lstFilial = New VBLibrary.VB6CheckedListBox
        Me.Label4_000 = New VBLibrary.VB6Label
        Me.SSTab1_TabPage2 = New System.Windows.Forms.TabPage
        Me.ChkHabilitado_000 = New VBLibrary.VB6CheckBox
        Me.lstLotac = New VBLibrary.VB6CheckedListBox
        Me.Label4_001 = New VBLibrary.VB6Label
        Me.SSTab1_TabPage3 = New System.Windows.Forms.TabPage
        Me.Label4_002 = New VBLibrary.VB6Label
        Me.lstCargo = New VBLibrary.VB6CheckedListBox
        Me.ChkHabilitado_001 = New VBLibrary.VB6CheckBox
        Me.SSTab1_TabPage4 = New System.Windows.Forms.TabPage
        Me.ChkHabilitado_002 = New VBLibrary.VB6CheckBox
        Me.lstGPS = New VBLibrary.VB6CheckedListBox
        Me.Label4_003 = New VBLibrary.VB6Label
        Me.SSTab1_TabPage5 = New System.Windows.Forms.TabPage
        Me.Label9 = New VBLibrary.VB6Label
        Me.lstTpPess = New VBLibrary.VB6CheckedListBox
        Me.fraIntervaloDatas_000.SuspendLayout()
        Me.frFiltroSituacao.SuspendLayout()
        Me.fraQbr.SuspendLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Picture1.SuspendLayout()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SSTab1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SSTab1.SuspendLayout()
        Me.SSTab1_TabPage0.SuspendLayout()
        Me.SSTab1_TabPage1.SuspendLayout()
        Me.SSTab1_TabPage2.SuspendLayout()
        Me.SSTab1_TabPage3.SuspendLayout()
        Me.SSTab1_TabPage4.SuspendLayout()
        Me.SSTab1_TabPage5.SuspendLayout()
        Me.SuspendLayout()
        '
        'fraIntervaloDatas_000
        '
        Me.fraIntervaloDatas_000.BackColor = System.Drawing.SystemColors.Control
        Me.fraIntervaloDatas_000.Controls.Add(Me.mskDataFim)
        Me.fraIntervaloDatas_000.Controls.Add(Me.mskDataIni)
        Me.fraIntervaloDatas_000.Controls.Add(Me.lblDataIni_000)
        Me.fraIntervaloDatas_000.Controls.Add(Me.lblDataFim_000)
        Me.fraIntervaloDatas_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraIntervaloDatas_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraIntervaloDatas_000.Location = New System.Drawing.Point(432, 112)
        Me.fraIntervaloDatas_000.Name = "fraIntervaloDatas_000"
        Me.fraIntervaloDatas_000.Size = New System.Drawing.Size(295, 64)
        Me.fraIntervaloDatas_000.TabIndex = 33
        Me.fraIntervaloDatas_000.TabStop = False
        Me.fraIntervaloDatas_000.Text = "Filtro pelo Intervalo de Inclusão de Requisição"
        '
        'mskDataFim
        '
        Me.mskDataFim.AllowPromptAsInput = False
        Me.mskDataFim.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.mskDataFim.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.mskDataFim.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mskDataFim.HidePromptOnLeave = True
        Me.mskDataFim.Location = New System.Drawing.Point(188, 28)
        Me.mskDataFim.Mask = "##/##/####"
        Me.mskDataFim.Name = "mskDataFim"
        Me.mskDataFim.ResetOnPrompt = False
        Me.mskDataFim.ResetOnSpace = False
        Me.mskDataFim.Size = New System.Drawing.Size(83, 20)
        Me.mskDataFim.TabIndex = 1
        Me.mskDataFim.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'mskDataIni
        '
        Me.mskDataIni.AllowPromptAsInput = False
        Me.mskDataIni.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.mskDataIni.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.mskDataIni.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mskDataIni.HidePromptOnLeave = True
        Me.mskDataIni.Location = New System.Drawing.Point(56, 28)
        Me.mskDataIni.Mask = "##/##/####"
        Me.mskDataIni.Name = "mskDataIni"
        Me.mskDataIni.ResetOnPrompt = False
        Me.mskDataIni.ResetOnSpace = False
        Me.mskDataIni.Size = New System.Drawing.Size(83, 20)
        Me.mskDataIni.TabIndex = 0
        Me.mskDataIni.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'lblDataIni_000
        '
        Me.lblDataIni_000.AutoSize = True
        Me.lblDataIni_000.BackColor = System.Drawing.SystemColors.Control
        Me.lblDataIni_000.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.lblDataIni_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataIni_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDataIni_000.Location = New System.Drawing.Point(19, 31)
        Me.lblDataIni_000.Name = "lblDataIni_000"
        Me.lblDataIni_000.Size = New System.Drawing.Size(34, 13)
        Me.lblDataIni_000.TabIndex = 35
        Me.lblDataIni_000.Text = "Inicial"
        '
        'lblDataFim_000
        '
        Me.lblDataFim_000.AutoSize = True
        Me.lblDataFim_000.BackColor = System.Drawing.SystemColors.Control
        Me.lblDataFim_000.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.lblDataFim_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataFim_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDataFim_000.Location = New System.Drawing.Point(156, 31)
        Me.lblDataFim_000.Name = "lblDataFim_000"
        Me.lblDataFim_000.Size = New System.Drawing.Size(29, 13)
        Me.lblDataFim_000.TabIndex = 34
        Me.lblDataFim_000.Text = "Final"
        '
        'frFiltroSituacao
        '
        Me.frFiltroSituacao.BackColor = System.Drawing.SystemColors.Control
        Me.frFiltroSituacao.Controls.Add(Me.chkAnaliticoMA)
        Me.frFiltroSituacao.Controls.Add(Me.cbSelSituacao)
        Me.frFiltroSituacao.Controls.Add(Me.Label4_004)
        Me.frFiltroSituacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frFiltroSituacao.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frFiltroSituacao.Location = New System.Drawing.Point(432, 184)
        Me.frFiltroSituacao.Name = "frFiltroSituacao"
        Me.frFiltroSituacao.Size = New System.Drawing.Size(295, 81)
        Me.frFiltroSituacao.TabIndex = 31
        Me.frFiltroSituacao.TabStop = False
        Me.frFiltroSituacao.Text = "Filtro pela Situação da Requisição"
        '
        'chkAnaliticoMA
        '
        Me.chkAnaliticoMA.BackColor = System.Drawing.SystemColors.Control
        Me.chkAnaliticoMA.Checked = True
        Me.chkAnaliticoMA.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAnaliticoMA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAnaliticoMA.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkAnaliticoMA.Location = New System.Drawing.Point(72, 56)
        Me.chkAnaliticoMA.Name = "chkAnaliticoMA"
        Me.chkAnaliticoMA.Size = New System.Drawing.Size(139, 16)
        Me.chkAnaliticoMA.TabIndex = 3
        Me.chkAnaliticoMA.Text = "Versão Analítica"
        Me.chkAnaliticoMA.UseVisualStyleBackColor = False
        '
        'cbSelSituacao
        '
        Me.cbSelSituacao.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSelSituacao.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbSelSituacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbSelSituacao.Location = New System.Drawing.Point(72, 28)
        Me.cbSelSituacao.Name = "cbSelSituacao"
        Me.cbSelSituacao.Size = New System.Drawing.Size(145, 21)
        Me.cbSelSituacao.Style = VBLibrary.VBRUN.ComboBoxConstants.vbComboDropdownList
        Me.cbSelSituacao.TabIndex = 2
        '
        'Label4_004
        '
        Me.Label4_004.AutoSize = True
        Me.Label4_004.BackColor = System.Drawing.SystemColors.Control
        Me.Label4_004.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label4_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4_004.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4_004.Location = New System.Drawing.Point(20, 31)
        Me.Label4_004.Name = "Label4_004"
        Me.Label4_004.Size = New System.Drawing.Size(49, 13)
        Me.Label4_004.TabIndex = 32
        Me.Label4_004.Text = "Situação"
        '
        'fraQbr
        '
        Me.fraQbr.BackColor = System.Drawing.SystemColors.Control
        Me.fraQbr.Controls.Add(Me.chkQbrFilial)
        Me.fraQbr.Controls.Add(Me.chkQbrLot)
        Me.fraQbr.Controls.Add(Me.chkPagNova)
        Me.fraQbr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraQbr.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraQbr.Location = New System.Drawing.Point(432, 272)
        Me.fraQbr.Name = "fraQbr"
        Me.fraQbr.Size = New System.Drawing.Size(295, 97)
        Me.fraQbr.TabIndex = 30
        Me.fraQbr.TabStop = False
        Me.fraQbr.Text = "Quebras"
        '
        'chkQbrFilial
        '
        Me.chkQbrFilial.BackColor = System.Drawing.SystemColors.Control
        Me.chkQbrFilial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkQbrFilial.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkQbrFilial.Location = New System.Drawing.Point(24, 24)
        Me.chkQbrFilial.Name = "chkQbrFilial"
        Me.chkQbrFilial.Size = New System.Drawing.Size(130, 17)
        Me.chkQbrFilial.TabIndex = 4
        Me.chkQbrFilial.Text = "Quebra por Filial"
        Me.chkQbrFilial.UseVisualStyleBackColor = False
        '
        'chkQbrLot
        '
        Me.chkQbrLot.BackColor = System.Drawing.SystemColors.Control
        Me.chkQbrLot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkQbrLot.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkQbrLot.Location = New System.Drawing.Point(24, 46)
        Me.chkQbrLot.Name = "chkQbrLot"
        Me.chkQbrLot.Size = New System.Drawing.Size(150, 17)
        Me.chkQbrLot.TabIndex = 5
        Me.chkQbrLot.Text = "Quebra por Lotação"
        Me.chkQbrLot.UseVisualStyleBackColor = False
        '
        'chkPagNova
        '
        Me.chkPagNova.BackColor = System.Drawing.SystemColors.Control
        Me.chkPagNova.Enabled = False
        Me.chkPagNova.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPagNova.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPagNova.Location = New System.Drawing.Point(24, 68)
        Me.chkPagNova.Name = "chkPagNova"
        Me.chkPagNova.Size = New System.Drawing.Size(118, 17)
        Me.chkPagNova.TabIndex = 6
        Me.chkPagNova.Text = "Página Nova"
        Me.chkPagNova.UseVisualStyleBackColor = False
        '
        'cmdSelTodos
        '
        Me.cmdSelTodos.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSelTodos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSelTodos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSelTodos.Location = New System.Drawing.Point(201, 400)
        Me.cmdSelTodos.Name = "cmdSelTodos"
        Me.cmdSelTodos.Size = New System.Drawing.Size(103, 21)
        Me.cmdSelTodos.TabIndex = 12
        Me.cmdSelTodos.Text = "&Seleciona Todos"
        Me.cmdSelTodos.UseVisualStyleBackColor = False
        '
        'cmdDesmTodos
        '
        Me.cmdDesmTodos.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDesmTodos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDesmTodos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDesmTodos.Location = New System.Drawing.Point(311, 400)
        Me.cmdDesmTodos.Name = "cmdDesmTodos"
        Me.cmdDesmTodos.Size = New System.Drawing.Size(103, 21)
        Me.cmdDesmTodos.TabIndex = 11
        Me.cmdDesmTodos.Text = "&Desmarca Todos"
        Me.cmdDesmTodos.UseVisualStyleBackColor = False
        '
        'Picture1
        '
        Me.Picture1.AutoSize = True
        Me.Picture1.BackColor = System.Drawing.SystemColors.Window
        Me.Picture1.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
        Me.Picture1.Controls.Add(Me.lblTitulo)
        Me.Picture1.Controls.Add(Me.Label96)
        Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(0, 0)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(734, 49)
        Me.Picture1.TabIndex = 7
        '
        'lblTitulo
        '
        Me.lblTitulo.AutoSize = True
        Me.lblTitulo.BackColor = System.Drawing.SystemColors.Control
        Me.lblTitulo.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.lblTitulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitulo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTitulo.Location = New System.Drawing.Point(8, 4)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(64, 13)
        Me.lblTitulo.TabIndex = 8
        Me.lblTitulo.Text = "Impressão"
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.BackColor = System.Drawing.SystemColors.Control
        Me.Label96.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label96.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label96.Location = New System.Drawing.Point(28, 24)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(200, 13)
        Me.Label96.TabIndex = 9
        Me.Label96.Text = "Emite relação de Requisições existentes."
        '
        'CRTBAR1
        '
        Me.CRTBAR1.Align = VBLibrary.VBRUN.AlignConstants.vbAlignTop
        Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
        Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
        Me.CRTBAR1.Name = "CRTBAR1"
        Me.CRTBAR1.Size = New System.Drawing.Size(734, 39)
        Me.CRTBAR1.TabIndex = 10
        '
        'SSTab1
        '
        Me.SSTab1.Controls.Add(Me.SSTab1_TabPage0)
        Me.SSTab1.Controls.Add(Me.SSTab1_TabPage1)
        Me.SSTab1.Controls.Add(Me.SSTab1_TabPage2)
        Me.SSTab1.Controls.Add(Me.SSTab1_TabPage3)
        Me.SSTab1.Controls.Add(Me.SSTab1_TabPage4)
        Me.SSTab1.Controls.Add(Me.SSTab1_TabPage5)
        Me.SSTab1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1.ItemSize = New System.Drawing.Size(62, 20)
        Me.SSTab1.Location = New System.Drawing.Point(8, 96)
        Me.SSTab1.Multiline = True
        Me.SSTab1.Name = "SSTab1"
        Me.SSTab1.SelectedIndex = 0
        Me.SSTab1.ShowToolTips = True
        Me.SSTab1.Size = New System.Drawing.Size(417, 337)
        Me.SSTab1.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.SSTab1.Tab = 4
        Me.SSTab1.TabCaptionAlignment = System.Drawing.StringAlignment.Center
        Me.SSTab1.TabIndex = 13
        Me.SSTab1.TabMaxWidth = 0
        '
        'SSTab1_TabPage0
        '
        Me.SSTab1_TabPage0.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage0.Controls.Add(Me.Label77)
        Me.SSTab1_TabPage0.Controls.Add(Me.lstEmpresa)
        Me.SSTab1_TabPage0.Controls.Add(Me.Label15)
        Me.SSTab1_TabPage0.Controls.Add(Me.LblLotacao)
        Me.SSTab1_TabPage0.Controls.Add(Me.LblCargos)
        Me.SSTab1_TabPage0.Controls.Add(Me.Label3)
        Me.SSTab1_TabPage0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage0.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage0.Name = "SSTab1_TabPage0"
        Me.SSTab1_TabPage0.Size = New System.Drawing.Size(409, 309)
        Me.SSTab1_TabPage0.TabIndex = 0
        Me.SSTab1_TabPage0.Text = "Empresa"
        '
        'Label77
        '
        Me.Label77.BackColor = System.Drawing.SystemColors.Control
        Me.Label77.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label77.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.ForeColor = System.Drawing.Color.Blue
        Me.Label77.Location = New System.Drawing.Point(13, 11)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(185, 14)
        Me.Label77.TabIndex = 21
        Me.Label77.Text = "Código - Descrição"
        '
        'lstEmpresa
        '
        Me.lstEmpresa.CheckOnClick = True
        Me.lstEmpresa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstEmpresa.Location = New System.Drawing.Point(16, 28)
        Me.lstEmpresa.Name = "lstEmpresa"
        Me.lstEmpresa.Size = New System.Drawing.Size(385, 244)
        Me.lstEmpresa.TabIndex = 19
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.SystemColors.Control
        Me.Label15.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Blue
        Me.Label15.Location = New System.Drawing.Point(16, 12)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(185, 17)
        Me.Label15.TabIndex = 25
        Me.Label15.Text = "Empresa - Código - Descrição"
        '
        'LblLotacao
        '
        Me.LblLotacao.BackColor = System.Drawing.SystemColors.Control
        Me.LblLotacao.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.LblLotacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLotacao.ForeColor = System.Drawing.Color.Blue
        Me.LblLotacao.Location = New System.Drawing.Point(16, 12)
        Me.LblLotacao.Name = "LblLotacao"
        Me.LblLotacao.Size = New System.Drawing.Size(177, 17)
        Me.LblLotacao.TabIndex = 24
        Me.LblLotacao.Text = "Empresa - Código - Descrição"
        '
        'LblCargos
        '
        Me.LblCargos.BackColor = System.Drawing.SystemColors.Control
        Me.LblCargos.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.LblCargos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCargos.ForeColor = System.Drawing.Color.Blue
        Me.LblCargos.Location = New System.Drawing.Point(16, 12)
        Me.LblCargos.Name = "LblCargos"
        Me.LblCargos.Size = New System.Drawing.Size(177, 17)
        Me.LblCargos.TabIndex = 23
        Me.LblCargos.Text = "Empresa - Código - Descrição"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(16, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(185, 17)
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "Empresa - Código - Descrição"
        '
        'SSTab1_TabPage1
        '
        Me.SSTab1_TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage1.Controls.Add(Me.lstFilial)
        Me.SSTab1_TabPage1.Controls.Add(Me.Label4_000)
        Me.SSTab1_TabPage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage1.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage1.Name = "SSTab1_TabPage1"
        Me.SSTab1_TabPage1.Size = New System.Drawing.Size(409, 309)
        Me.SSTab1_TabPage1.TabIndex = 1
        Me.SSTab1_TabPage1.Text = "Filial"
        '
        'lstFilial
        '
        Me.lstFilial.CheckOnClick = True
        Me.lstFilial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstFilial.Location = New System.Drawing.Point(16, 28)
        Me.lstFilial.Name = "lstFilial"
        Me.lstFilial.Size = New System.Drawing.Size(385, 244)
        Me.lstFilial.TabIndex = 18
        '
        'Label4_000
        '
        Me.Label4_000.AutoSize = True
        Me.Label4_000.BackColor = System.Drawing.SystemColors.Control
        Me.Label4_000.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label4_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4_000.ForeColor = System.Drawing.Color.Blue
        Me.Label4_000.Location = New System.Drawing.Point(13, 12)
        Me.Label4_000.Name = "Label4_000"
        Me.Label4_000.Size = New System.Drawing.Size(147, 13)
        Me.Label4_000.TabIndex = 26
        Me.Label4_000.Text = "Empresa - Código - Descrição"
        '
        'SSTab1_TabPage2
        '
        Me.SSTab1_TabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage2.Controls.Add(Me.ChkHabilitado_000)
        Me.SSTab1_TabPage2.Controls.Add(Me.lstLotac)
        Me.SSTab1_TabPage2.Controls.Add(Me.Label4_001)
        Me.SSTab1_TabPage2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage2.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage2.Name = "SSTab1_TabPage2"
        Me.SSTab1_TabPage2.Size = New System.Drawing.Size(409, 309)
        Me.SSTab1_TabPage2.TabIndex = 2
        Me.SSTab1_TabPage2.Text = "Lotação"
        '
        'ChkHabilitado_000
        '
        Me.ChkHabilitado_000.BackColor = System.Drawing.SystemColors.Control
        Me.ChkHabilitado_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkHabilitado_000.ForeColor = System.Drawing.Color.Blue
        Me.ChkHabilitado_000.Location = New System.Drawing.Point(16, 276)
        Me.ChkHabilitado_000.Name = "ChkHabilitado_000"
        Me.ChkHabilitado_000.Size = New System.Drawing.Size(177, 25)
        Me.ChkHabilitado_000.TabIndex = 37
        Me.ChkHabilitado_000.Text = "Visualiza Lotações Desabilitadas"
        Me.ChkHabilitado_000.UseVisualStyleBackColor = False
        '
        'lstLotac
        '
        Me.lstLotac.CheckOnClick = True
        Me.lstLotac.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstLotac.Location = New System.Drawing.Point(16, 28)
        Me.lstLotac.Name = "lstLotac"
        Me.lstLotac.Size = New System.Drawing.Size(385, 244)
        Me.lstLotac.TabIndex = 17
        '
        'Label4_001
        '
        Me.Label4_001.AutoSize = True
        Me.Label4_001.BackColor = System.Drawing.SystemColors.Control
        Me.Label4_001.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label4_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4_001.ForeColor = System.Drawing.Color.Blue
        Me.Label4_001.Location = New System.Drawing.Point(13, 12)
        Me.Label4_001.Name = "Label4_001"
        Me.Label4_001.Size = New System.Drawing.Size(147, 13)
        Me.Label4_001.TabIndex = 27
        Me.Label4_001.Text = "Empresa - Código - Descrição"
        '
        'SSTab1_TabPage3
        '
        Me.SSTab1_TabPage3.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage3.Controls.Add(Me.Label4_002)
        Me.SSTab1_TabPage3.Controls.Add(Me.lstCargo)
        Me.SSTab1_TabPage3.Controls.Add(Me.ChkHabilitado_001)
        Me.SSTab1_TabPage3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage3.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage3.Name = "SSTab1_TabPage3"
        Me.SSTab1_TabPage3.Size = New System.Drawing.Size(409, 309)
        Me.SSTab1_TabPage3.TabIndex = 3
        Me.SSTab1_TabPage3.Text = "Cargo"
        '
        'Label4_002
        '
        Me.Label4_002.AutoSize = True
        Me.Label4_002.BackColor = System.Drawing.SystemColors.Control
        Me.Label4_002.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label4_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4_002.ForeColor = System.Drawing.Color.Blue
        Me.Label4_002.Location = New System.Drawing.Point(13, 12)
        Me.Label4_002.Name = "Label4_002"
        Me.Label4_002.Size = New System.Drawing.Size(147, 13)
        Me.Label4_002.TabIndex = 28
        Me.Label4_002.Text = "Empresa - Código - Descrição"
        '
        'lstCargo
        '
        Me.lstCargo.CheckOnClick = True
        Me.lstCargo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstCargo.Location = New System.Drawing.Point(16, 28)
        Me.lstCargo.Name = "lstCargo"
        Me.lstCargo.Size = New System.Drawing.Size(385, 244)
        Me.lstCargo.TabIndex = 16
        '
        'ChkHabilitado_001
        '
        Me.ChkHabilitado_001.BackColor = System.Drawing.SystemColors.Control
        Me.ChkHabilitado_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkHabilitado_001.ForeColor = System.Drawing.Color.Blue
        Me.ChkHabilitado_001.Location = New System.Drawing.Point(16, 276)
        Me.ChkHabilitado_001.Name = "ChkHabilitado_001"
        Me.ChkHabilitado_001.Size = New System.Drawing.Size(169, 25)
        Me.ChkHabilitado_001.TabIndex = 36
        Me.ChkHabilitado_001.Text = "Visualiza Cargos Desabilitadas"
        Me.ChkHabilitado_001.UseVisualStyleBackColor = False
        '
        'SSTab1_TabPage4
        '
        Me.SSTab1_TabPage4.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage4.Controls.Add(Me.ChkHabilitado_002)
        Me.SSTab1_TabPage4.Controls.Add(Me.lstGPS)
        Me.SSTab1_TabPage4.Controls.Add(Me.Label4_003)
        Me.SSTab1_TabPage4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage4.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage4.Name = "SSTab1_TabPage4"
        Me.SSTab1_TabPage4.Size = New System.Drawing.Size(409, 309)
        Me.SSTab1_TabPage4.TabIndex = 4
        Me.SSTab1_TabPage4.Text = "GPS"
        '
        'ChkHabilitado_002
        '
        Me.ChkHabilitado_002.BackColor = System.Drawing.SystemColors.Control
        Me.ChkHabilitado_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkHabilitado_002.ForeColor = System.Drawing.Color.Blue
        Me.ChkHabilitado_002.Location = New System.Drawing.Point(16, 276)
        Me.ChkHabilitado_002.Name = "ChkHabilitado_002"
        Me.ChkHabilitado_002.Size = New System.Drawing.Size(177, 25)
        Me.ChkHabilitado_002.TabIndex = 38
        Me.ChkHabilitado_002.Text = "Visualiza GPS Desabilitados"
        Me.ChkHabilitado_002.UseVisualStyleBackColor = False
        '
        'lstGPS
        '
        Me.lstGPS.CheckOnClick = True
        Me.lstGPS.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstGPS.Location = New System.Drawing.Point(16, 28)
        Me.lstGPS.Name = "lstGPS"
        Me.lstGPS.Size = New System.Drawing.Size(385, 244)
        Me.lstGPS.TabIndex = 15
        '
        'Label4_003
        '
        Me.Label4_003.AutoSize = True
        Me.Label4_003.BackColor = System.Drawing.SystemColors.Control
        Me.Label4_003.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label4_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4_003.ForeColor = System.Drawing.Color.Blue
        Me.Label4_003.Location = New System.Drawing.Point(13, 12)
        Me.Label4_003.Name = "Label4_003"
        Me.Label4_003.Size = New System.Drawing.Size(147, 13)
        Me.Label4_003.TabIndex = 29
        Me.Label4_003.Text = "Empresa - Código - Descrição"
        '
        'SSTab1_TabPage5
        '
        Me.SSTab1_TabPage5.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage5.Controls.Add(Me.Label9)
        Me.SSTab1_TabPage5.Controls.Add(Me.lstTpPess)
        Me.SSTab1_TabPage5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage5.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage5.Name = "SSTab1_TabPage5"
        Me.SSTab1_TabPage5.Size = New System.Drawing.Size(409, 309)
        Me.SSTab1_TabPage5.TabIndex = 5
        Me.SSTab1_TabPage5.Text = "Tipo Pessoa"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Blue
        Me.Label9.Location = New System.Drawing.Point(13, 12)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(185, 15)
        Me.Label9.TabIndex = 20
        Me.Label9.Text = "Código - Descrição"
        '
        'lstTpPess
        '
        Me.lstTpPess.CheckOnClick = True
        Me.lstTpPess.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstTpPess.Location = New System.Drawing.Point(16, 28)
        Me.lstTpPess.Name = "lstTpPess"
        Me.lstTpPess.Size = New System.Drawing.Size(385, 244)
        Me.lstTpPess.TabIndex = 14
        '
        'f77RequisVagaImp
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
        Me.ClientSize = New System.Drawing.Size(734, 442)
        Me.Controls.Add(Me.CRTBAR1)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.fraIntervaloDatas_000)
        Me.Controls.Add(Me.frFiltroSituacao)
        Me.Controls.Add(Me.fraQbr)
        Me.Controls.Add(Me.cmdSelTodos)
        Me.Controls.Add(Me.cmdDesmTodos)
        Me.Controls.Add(Me.SSTab1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(139, 65)
        Me.MaxButton = False
        Me.MDIChild = True
        Me.Name = "f77RequisVagaImp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Relação de Requisições de Vagas"
        Me.fraIntervaloDatas_000.ResumeLayout(False)
        Me.fraIntervaloDatas_000.PerformLayout()
        Me.frFiltroSituacao.ResumeLayout(False)
        Me.frFiltroSituacao.PerformLayout()
        Me.fraQbr.ResumeLayout(False)
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Picture1.ResumeLayout(False)
        Me.Picture1.PerformLayout()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SSTab1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SSTab1.ResumeLayout(False)
        Me.SSTab1_TabPage0.ResumeLayout(False)
        Me.SSTab1_TabPage1.ResumeLayout(False)
        Me.SSTab1_TabPage1.PerformLayout()
        Me.SSTab1_TabPage2.ResumeLayout(False)
        Me.SSTab1_TabPage2.PerformLayout()
        Me.SSTab1_TabPage3.ResumeLayout(False)
        Me.SSTab1_TabPage3.PerformLayout()
        Me.SSTab1_TabPage4.ResumeLayout(False)
        Me.SSTab1_TabPage4.PerformLayout()
        Me.SSTab1_TabPage5.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public fraIntervaloDatas As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Frame)
    Public lblDataIni As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)
    Public lblDataFim As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)
    Public Label4 As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)
    Public ChkHabilitado As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CheckBox)
    Public WithEvents fraIntervaloDatas_000 As VBLibrary.VB6Frame
    Public WithEvents mskDataFim As VBLibrary.VB6MaskEdBox
    Public WithEvents mskDataIni As VBLibrary.VB6MaskEdBox
    Public WithEvents lblDataIni_000 As VBLibrary.VB6Label
    Public WithEvents lblDataFim_000 As VBLibrary.VB6Label
    Public WithEvents frFiltroSituacao As VBLibrary.VB6Frame
    Public WithEvents chkAnaliticoMA As VBLibrary.VB6CheckBox
    Public WithEvents cbSelSituacao As VBLibrary.VB6ComboBox
    Public WithEvents Label4_004 As VBLibrary.VB6Label
    Public WithEvents fraQbr As VBLibrary.VB6Frame
    Public WithEvents chkQbrFilial As VBLibrary.VB6CheckBox
    Public WithEvents chkQbrLot As VBLibrary.VB6CheckBox
    Public WithEvents chkPagNova As VBLibrary.VB6CheckBox
    Public WithEvents cmdSelTodos As VBLibrary.VB6CommandButton
    Public WithEvents cmdDesmTodos As VBLibrary.VB6CommandButton
    Public WithEvents Picture1 As VBLibrary.VB6PictureBox
    Public WithEvents Label96 As VBLibrary.VB6Label
    Public WithEvents lblTitulo As VBLibrary.VB6Label
    Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
    Public WithEvents SSTab1 As VBLibrary.VB6SSTab
    Public WithEvents SSTab1_TabPage0 As System.Windows.Forms.TabPage
    Public WithEvents Label77 As VBLibrary.VB6Label
    Public WithEvents lstEmpresa As VBLibrary.VB6CheckedListBox
    Public WithEvents Label15 As VBLibrary.VB6Label
    Public WithEvents LblLotacao As VBLibrary.VB6Label
    Public WithEvents LblCargos As VBLibrary.VB6Label
    Public WithEvents Label3 As VBLibrary.VB6Label
    Public WithEvents SSTab1_TabPage1 As System.Windows.Forms.TabPage
    Public WithEvents lstFilial As VBLibrary.VB6CheckedListBox
    Public WithEvents Label4_000 As VBLibrary.VB6Label
    Public WithEvents SSTab1_TabPage2 As System.Windows.Forms.TabPage
    Public WithEvents ChkHabilitado_000 As VBLibrary.VB6CheckBox
    Public WithEvents lstLotac As VBLibrary.VB6CheckedListBox
    Public WithEvents Label4_001 As VBLibrary.VB6Label
    Public WithEvents SSTab1_TabPage3 As System.Windows.Forms.TabPage
    Public WithEvents Label4_002 As VBLibrary.VB6Label
    Public WithEvents lstCargo As VBLibrary.VB6CheckedListBox
    Public WithEvents ChkHabilitado_001 As VBLibrary.VB6CheckBox
    Public WithEvents SSTab1_TabPage4 As System.Windows.Forms.TabPage
    Public WithEvents ChkHabilitado_002 As VBLibrary.VB6CheckBox
    Public WithEvents lstGPS As VBLibrary.VB6CheckedListBox
    Public WithEvents Label4_003 As VBLibrary.VB6Label
    Public WithEvents SSTab1_TabPage5 As System.Windows.Forms.TabPage
    Public WithEvents Label9 As VBLibrary.VB6Label
    Public WithEvents lstTpPess As VBLibrary.VB6CheckedListBox
End Class
