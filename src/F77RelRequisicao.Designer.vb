<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F77RelRequisicao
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

    'OBSERVAçÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F77RelRequisicao))
        Me.fraRels = New VBLibrary.VB6Frame()
        Me.optRel_001 = New VBLibrary.VB6OptionButton()
        Me.optRel_000 = New VBLibrary.VB6OptionButton()
        Me.frFiltroSituacao = New VBLibrary.VB6Frame()
        Me.cmbSelSituacao = New VBLibrary.VB6ComboBox()
        Me.Label4_004 = New VBLibrary.VB6Label()
        Me.fraIntervaloDatas_000 = New VBLibrary.VB6Frame()
        Me.mskDataFim = New VBLibrary.VB6MaskEdBox()
        Me.mskDataIni = New VBLibrary.VB6MaskEdBox()
        Me.lblDataFim_000 = New VBLibrary.VB6Label()
        Me.lblDataIni_000 = New VBLibrary.VB6Label()
        Me.SSTab1 = New VBLibrary.VB6SSTab()
        Me.SSTab1_TabPage0 = New System.Windows.Forms.TabPage()
        Me.chkHabilitado_000 = New VBLibrary.VB6CheckBox()
        Me.cmdTodDes_000 = New VBLibrary.VB6CommandButton()
        Me.cmdTodSel_000 = New VBLibrary.VB6CommandButton()
        Me.lstDados_000 = New VBLibrary.VB6CheckedListBox()
        Me.lblDados_000 = New VBLibrary.VB6Label()
        Me.SSTab1_TabPage1 = New System.Windows.Forms.TabPage()
        Me.chkHabilitado_001 = New VBLibrary.VB6CheckBox()
        Me.cmdTodDes_001 = New VBLibrary.VB6CommandButton()
        Me.cmdTodSel_001 = New VBLibrary.VB6CommandButton()
        Me.lstDados_001 = New VBLibrary.VB6CheckedListBox()
        Me.lblDados_001 = New VBLibrary.VB6Label()
        Me.SSTab1_TabPage2 = New System.Windows.Forms.TabPage()
        Me.chkHabilitado_002 = New VBLibrary.VB6CheckBox()
        Me.cmdTodDes_002 = New VBLibrary.VB6CommandButton()
        Me.cmdTodSel_002 = New VBLibrary.VB6CommandButton()
        Me.lstDados_002 = New VBLibrary.VB6CheckedListBox()
        Me.lblDados_002 = New VBLibrary.VB6Label()
        Me.SSTab1_TabPage3 = New System.Windows.Forms.TabPage()
        Me.chkHabilitado_003 = New VBLibrary.VB6CheckBox()
        Me.cmdTodDes_003 = New VBLibrary.VB6CommandButton()
        Me.cmdTodSel_003 = New VBLibrary.VB6CommandButton()
        Me.lstDados_003 = New VBLibrary.VB6CheckedListBox()
        Me.lblDados_003 = New VBLibrary.VB6Label()
        Me.SSTab1_TabPage4 = New System.Windows.Forms.TabPage()
        Me.cmdTodDes_004 = New VBLibrary.VB6CommandButton()
        Me.cmdTodSel_004 = New VBLibrary.VB6CommandButton()
        Me.lstDados_004 = New VBLibrary.VB6CheckedListBox()
        Me.lblDados_004 = New VBLibrary.VB6Label()
        Me.Picture1 = New VBLibrary.VB6PictureBox()
        Me.lblTitulo = New VBLibrary.VB6Label()
        Me.Label96 = New VBLibrary.VB6Label()
        Me.CRTBAR1 = New CRToolBar80.CRTBAR()
        Me.fraRels.SuspendLayout
        Me.frFiltroSituacao.SuspendLayout
        Me.fraIntervaloDatas_000.SuspendLayout
        CType(Me.SSTab1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SSTab1.SuspendLayout
        Me.SSTab1_TabPage0.SuspendLayout
        Me.SSTab1_TabPage1.SuspendLayout
        Me.SSTab1_TabPage2.SuspendLayout
        Me.SSTab1_TabPage3.SuspendLayout
        Me.SSTab1_TabPage4.SuspendLayout
        CType(Me.Picture1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.Picture1.SuspendLayout
        CType(Me.CRTBAR1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'fraRels
        '
        Me.fraRels.BackColor = System.Drawing.SystemColors.Control
        Me.fraRels.Controls.Add(Me.optRel_001)
        Me.fraRels.Controls.Add(Me.optRel_000)
        Me.fraRels.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.fraRels.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraRels.Location = New System.Drawing.Point(8, 96)
        Me.fraRels.Name = "fraRels"
        Me.fraRels.Size = New System.Drawing.Size(529, 41)
        Me.fraRels.TabIndex = 37
        Me.fraRels.TabStop = false
        Me.fraRels.Text = "Relatórios"
        '
        'optRel_001
        '
        Me.optRel_001.BackColor = System.Drawing.SystemColors.Control
        Me.optRel_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.optRel_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optRel_001.Location = New System.Drawing.Point(132, 17)
        Me.optRel_001.Name = "optRel_001"
        Me.optRel_001.Size = New System.Drawing.Size(140, 16)
        Me.optRel_001.TabIndex = 39
        Me.optRel_001.TabStop = true
        Me.optRel_001.Text = "Fechamento de Vagas"
        Me.optRel_001.UseVisualStyleBackColor = false
        '
        'optRel_000
        '
        Me.optRel_000.BackColor = System.Drawing.SystemColors.Control
        Me.optRel_000.Checked = true
        Me.optRel_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.optRel_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optRel_000.Location = New System.Drawing.Point(12, 17)
        Me.optRel_000.Name = "optRel_000"
        Me.optRel_000.Size = New System.Drawing.Size(116, 16)
        Me.optRel_000.TabIndex = 38
        Me.optRel_000.TabStop = true
        Me.optRel_000.Text = "Vagas Abertas"
        Me.optRel_000.UseVisualStyleBackColor = false
        '
        'frFiltroSituacao
        '
        Me.frFiltroSituacao.BackColor = System.Drawing.SystemColors.Control
        Me.frFiltroSituacao.Controls.Add(Me.cmbSelSituacao)
        Me.frFiltroSituacao.Controls.Add(Me.Label4_004)
        Me.frFiltroSituacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.frFiltroSituacao.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frFiltroSituacao.Location = New System.Drawing.Point(544, 168)
        Me.frFiltroSituacao.Name = "frFiltroSituacao"
        Me.frFiltroSituacao.Size = New System.Drawing.Size(295, 65)
        Me.frFiltroSituacao.TabIndex = 34
        Me.frFiltroSituacao.TabStop = false
        Me.frFiltroSituacao.Text = "Filtro pela Situação da Requisição"
        '
        'cmbSelSituacao
        '
        Me.cmbSelSituacao.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSelSituacao.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbSelSituacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmbSelSituacao.Location = New System.Drawing.Point(72, 28)
        Me.cmbSelSituacao.Name = "cmbSelSituacao"
        Me.cmbSelSituacao.Size = New System.Drawing.Size(145, 21)
        Me.cmbSelSituacao.Style = VBLibrary.VBRUN.ComboBoxConstants.vbComboDropdownList
        Me.cmbSelSituacao.TabIndex = 35
        '
        'Label4_004
        '
        Me.Label4_004.AutoSize = true
        Me.Label4_004.BackColor = System.Drawing.SystemColors.Control
        Me.Label4_004.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label4_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label4_004.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4_004.Location = New System.Drawing.Point(19, 31)
        Me.Label4_004.Name = "Label4_004"
        Me.Label4_004.Size = New System.Drawing.Size(49, 13)
        Me.Label4_004.TabIndex = 36
        Me.Label4_004.Text = "Situação"
        '
        'fraIntervaloDatas_000
        '
        Me.fraIntervaloDatas_000.BackColor = System.Drawing.SystemColors.Control
        Me.fraIntervaloDatas_000.Controls.Add(Me.mskDataFim)
        Me.fraIntervaloDatas_000.Controls.Add(Me.mskDataIni)
        Me.fraIntervaloDatas_000.Controls.Add(Me.lblDataFim_000)
        Me.fraIntervaloDatas_000.Controls.Add(Me.lblDataIni_000)
        Me.fraIntervaloDatas_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.fraIntervaloDatas_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraIntervaloDatas_000.Location = New System.Drawing.Point(544, 96)
        Me.fraIntervaloDatas_000.Name = "fraIntervaloDatas_000"
        Me.fraIntervaloDatas_000.Size = New System.Drawing.Size(295, 64)
        Me.fraIntervaloDatas_000.TabIndex = 29
        Me.fraIntervaloDatas_000.TabStop = false
        Me.fraIntervaloDatas_000.Text = "Filtro pelo Intervalo de Inclusão de Requisição"
        '
        'mskDataFim
        '
        Me.mskDataFim.AllowPromptAsInput = false
        Me.mskDataFim.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.mskDataFim.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.mskDataFim.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.mskDataFim.HidePromptOnLeave = true
        Me.mskDataFim.Location = New System.Drawing.Point(188, 28)
        Me.mskDataFim.Mask = "##/##/####"
        Me.mskDataFim.Name = "mskDataFim"
        Me.mskDataFim.ResetOnPrompt = false
        Me.mskDataFim.ResetOnSpace = false
        Me.mskDataFim.Size = New System.Drawing.Size(83, 20)
        Me.mskDataFim.TabIndex = 30
        Me.mskDataFim.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'mskDataIni
        '
        Me.mskDataIni.AllowPromptAsInput = false
        Me.mskDataIni.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.mskDataIni.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.mskDataIni.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.mskDataIni.HidePromptOnLeave = true
        Me.mskDataIni.Location = New System.Drawing.Point(56, 28)
        Me.mskDataIni.Mask = "##/##/####"
        Me.mskDataIni.Name = "mskDataIni"
        Me.mskDataIni.ResetOnPrompt = false
        Me.mskDataIni.ResetOnSpace = false
        Me.mskDataIni.Size = New System.Drawing.Size(83, 20)
        Me.mskDataIni.TabIndex = 31
        Me.mskDataIni.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'lblDataFim_000
        '
        Me.lblDataFim_000.AutoSize = true
        Me.lblDataFim_000.BackColor = System.Drawing.SystemColors.Control
        Me.lblDataFim_000.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.lblDataFim_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblDataFim_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDataFim_000.Location = New System.Drawing.Point(156, 31)
        Me.lblDataFim_000.Name = "lblDataFim_000"
        Me.lblDataFim_000.Size = New System.Drawing.Size(29, 13)
        Me.lblDataFim_000.TabIndex = 33
        Me.lblDataFim_000.Text = "Final"
        '
        'lblDataIni_000
        '
        Me.lblDataIni_000.AutoSize = true
        Me.lblDataIni_000.BackColor = System.Drawing.SystemColors.Control
        Me.lblDataIni_000.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.lblDataIni_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblDataIni_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDataIni_000.Location = New System.Drawing.Point(19, 31)
        Me.lblDataIni_000.Name = "lblDataIni_000"
        Me.lblDataIni_000.Size = New System.Drawing.Size(34, 13)
        Me.lblDataIni_000.TabIndex = 32
        Me.lblDataIni_000.Text = "Inicial"
        '
        'SSTab1
        '
        Me.SSTab1.Controls.Add(Me.SSTab1_TabPage0)
        Me.SSTab1.Controls.Add(Me.SSTab1_TabPage1)
        Me.SSTab1.Controls.Add(Me.SSTab1_TabPage2)
        Me.SSTab1.Controls.Add(Me.SSTab1_TabPage3)
        Me.SSTab1.Controls.Add(Me.SSTab1_TabPage4)
        Me.SSTab1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.SSTab1.ItemSize = New System.Drawing.Size(62, 20)
        Me.SSTab1.Location = New System.Drawing.Point(8, 152)
        Me.SSTab1.Multiline = true
        Me.SSTab1.Name = "SSTab1"
        Me.SSTab1.SelectedIndex = 0
        Me.SSTab1.ShowToolTips = true
        Me.SSTab1.Size = New System.Drawing.Size(529, 317)
        Me.SSTab1.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.SSTab1.Tab = 0
        Me.SSTab1.TabCaptionAlignment = System.Drawing.StringAlignment.Center
        Me.SSTab1.TabIndex = 4
        Me.SSTab1.TabMaxWidth = 0!
        '
        'SSTab1_TabPage0
        '
        Me.SSTab1_TabPage0.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage0.Controls.Add(Me.chkHabilitado_000)
        Me.SSTab1_TabPage0.Controls.Add(Me.cmdTodDes_000)
        Me.SSTab1_TabPage0.Controls.Add(Me.cmdTodSel_000)
        Me.SSTab1_TabPage0.Controls.Add(Me.lstDados_000)
        Me.SSTab1_TabPage0.Controls.Add(Me.lblDados_000)
        Me.SSTab1_TabPage0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.SSTab1_TabPage0.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage0.Name = "SSTab1_TabPage0"
        Me.SSTab1_TabPage0.Size = New System.Drawing.Size(521, 289)
        Me.SSTab1_TabPage0.TabIndex = 0
        Me.SSTab1_TabPage0.Text = "Empresa"
        '
        'chkHabilitado_000
        '
        Me.chkHabilitado_000.BackColor = System.Drawing.SystemColors.Control
        Me.chkHabilitado_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.chkHabilitado_000.ForeColor = System.Drawing.Color.Blue
        Me.chkHabilitado_000.Location = New System.Drawing.Point(16, 264)
        Me.chkHabilitado_000.Name = "chkHabilitado_000"
        Me.chkHabilitado_000.Size = New System.Drawing.Size(211, 16)
        Me.chkHabilitado_000.TabIndex = 20
        Me.chkHabilitado_000.Text = "Visualiza Empresas Desabilitadas"
        Me.chkHabilitado_000.UseVisualStyleBackColor = false
        Me.chkHabilitado_000.Visible = false
        '
        'cmdTodDes_000
        '
        Me.cmdTodDes_000.BackColor = System.Drawing.SystemColors.Control
        Me.cmdTodDes_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmdTodDes_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdTodDes_000.Location = New System.Drawing.Point(296, 261)
        Me.cmdTodDes_000.Name = "cmdTodDes_000"
        Me.cmdTodDes_000.Size = New System.Drawing.Size(100, 21)
        Me.cmdTodDes_000.TabIndex = 7
        Me.cmdTodDes_000.Text = "Desmarca Todos"
        Me.cmdTodDes_000.UseVisualStyleBackColor = false
        '
        'cmdTodSel_000
        '
        Me.cmdTodSel_000.BackColor = System.Drawing.SystemColors.Control
        Me.cmdTodSel_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmdTodSel_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdTodSel_000.Location = New System.Drawing.Point(405, 261)
        Me.cmdTodSel_000.Name = "cmdTodSel_000"
        Me.cmdTodSel_000.Size = New System.Drawing.Size(100, 21)
        Me.cmdTodSel_000.TabIndex = 6
        Me.cmdTodSel_000.Text = "Seleciona Todos"
        Me.cmdTodSel_000.UseVisualStyleBackColor = false
        '
        'lstDados_000
        '
        Me.lstDados_000.CheckOnClick = true
        Me.lstDados_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lstDados_000.Location = New System.Drawing.Point(16, 27)
        Me.lstDados_000.Name = "lstDados_000"
        Me.lstDados_000.Size = New System.Drawing.Size(489, 229)
        Me.lstDados_000.TabIndex = 5
        '
        'lblDados_000
        '
        Me.lblDados_000.AutoSize = true
        Me.lblDados_000.BackColor = System.Drawing.SystemColors.Control
        Me.lblDados_000.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.lblDados_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblDados_000.ForeColor = System.Drawing.Color.Blue
        Me.lblDados_000.Location = New System.Drawing.Point(13, 12)
        Me.lblDados_000.Name = "lblDados_000"
        Me.lblDados_000.Size = New System.Drawing.Size(105, 13)
        Me.lblDados_000.TabIndex = 24
        Me.lblDados_000.Text = "Empresa - Descrição"
        '
        'SSTab1_TabPage1
        '
        Me.SSTab1_TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage1.Controls.Add(Me.chkHabilitado_001)
        Me.SSTab1_TabPage1.Controls.Add(Me.cmdTodDes_001)
        Me.SSTab1_TabPage1.Controls.Add(Me.cmdTodSel_001)
        Me.SSTab1_TabPage1.Controls.Add(Me.lstDados_001)
        Me.SSTab1_TabPage1.Controls.Add(Me.lblDados_001)
        Me.SSTab1_TabPage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.SSTab1_TabPage1.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage1.Name = "SSTab1_TabPage1"
        Me.SSTab1_TabPage1.Size = New System.Drawing.Size(521, 289)
        Me.SSTab1_TabPage1.TabIndex = 1
        Me.SSTab1_TabPage1.Text = "Filial"
        '
        'chkHabilitado_001
        '
        Me.chkHabilitado_001.BackColor = System.Drawing.SystemColors.Control
        Me.chkHabilitado_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.chkHabilitado_001.ForeColor = System.Drawing.Color.Blue
        Me.chkHabilitado_001.Location = New System.Drawing.Point(16, 264)
        Me.chkHabilitado_001.Name = "chkHabilitado_001"
        Me.chkHabilitado_001.Size = New System.Drawing.Size(193, 16)
        Me.chkHabilitado_001.TabIndex = 21
        Me.chkHabilitado_001.Text = "Visualiza Filiais Desabilitadas"
        Me.chkHabilitado_001.UseVisualStyleBackColor = false
        Me.chkHabilitado_001.Visible = false
        '
        'cmdTodDes_001
        '
        Me.cmdTodDes_001.BackColor = System.Drawing.SystemColors.Control
        Me.cmdTodDes_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmdTodDes_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdTodDes_001.Location = New System.Drawing.Point(296, 261)
        Me.cmdTodDes_001.Name = "cmdTodDes_001"
        Me.cmdTodDes_001.Size = New System.Drawing.Size(100, 21)
        Me.cmdTodDes_001.TabIndex = 10
        Me.cmdTodDes_001.Text = "Desmarca Todos"
        Me.cmdTodDes_001.UseVisualStyleBackColor = false
        '
        'cmdTodSel_001
        '
        Me.cmdTodSel_001.BackColor = System.Drawing.SystemColors.Control
        Me.cmdTodSel_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmdTodSel_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdTodSel_001.Location = New System.Drawing.Point(405, 261)
        Me.cmdTodSel_001.Name = "cmdTodSel_001"
        Me.cmdTodSel_001.Size = New System.Drawing.Size(100, 21)
        Me.cmdTodSel_001.TabIndex = 9
        Me.cmdTodSel_001.Text = "Seleciona Todos"
        Me.cmdTodSel_001.UseVisualStyleBackColor = false
        '
        'lstDados_001
        '
        Me.lstDados_001.CheckOnClick = true
        Me.lstDados_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lstDados_001.Location = New System.Drawing.Point(16, 27)
        Me.lstDados_001.Name = "lstDados_001"
        Me.lstDados_001.Size = New System.Drawing.Size(489, 229)
        Me.lstDados_001.TabIndex = 8
        '
        'lblDados_001
        '
        Me.lblDados_001.AutoSize = true
        Me.lblDados_001.BackColor = System.Drawing.SystemColors.Control
        Me.lblDados_001.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.lblDados_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblDados_001.ForeColor = System.Drawing.Color.Blue
        Me.lblDados_001.Location = New System.Drawing.Point(13, 12)
        Me.lblDados_001.Name = "lblDados_001"
        Me.lblDados_001.Size = New System.Drawing.Size(147, 13)
        Me.lblDados_001.TabIndex = 25
        Me.lblDados_001.Text = "Empresa - Código - Descrição"
        '
        'SSTab1_TabPage2
        '
        Me.SSTab1_TabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage2.Controls.Add(Me.chkHabilitado_002)
        Me.SSTab1_TabPage2.Controls.Add(Me.cmdTodDes_002)
        Me.SSTab1_TabPage2.Controls.Add(Me.cmdTodSel_002)
        Me.SSTab1_TabPage2.Controls.Add(Me.lstDados_002)
        Me.SSTab1_TabPage2.Controls.Add(Me.lblDados_002)
        Me.SSTab1_TabPage2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.SSTab1_TabPage2.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage2.Name = "SSTab1_TabPage2"
        Me.SSTab1_TabPage2.Size = New System.Drawing.Size(521, 289)
        Me.SSTab1_TabPage2.TabIndex = 2
        Me.SSTab1_TabPage2.Text = "Lotação"
        '
        'chkHabilitado_002
        '
        Me.chkHabilitado_002.BackColor = System.Drawing.SystemColors.Control
        Me.chkHabilitado_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.chkHabilitado_002.ForeColor = System.Drawing.Color.Blue
        Me.chkHabilitado_002.Location = New System.Drawing.Point(16, 264)
        Me.chkHabilitado_002.Name = "chkHabilitado_002"
        Me.chkHabilitado_002.Size = New System.Drawing.Size(200, 17)
        Me.chkHabilitado_002.TabIndex = 22
        Me.chkHabilitado_002.Text = "Visualiza Lotações Desabilitadas"
        Me.chkHabilitado_002.UseVisualStyleBackColor = false
        '
        'cmdTodDes_002
        '
        Me.cmdTodDes_002.BackColor = System.Drawing.SystemColors.Control
        Me.cmdTodDes_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmdTodDes_002.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdTodDes_002.Location = New System.Drawing.Point(296, 261)
        Me.cmdTodDes_002.Name = "cmdTodDes_002"
        Me.cmdTodDes_002.Size = New System.Drawing.Size(100, 21)
        Me.cmdTodDes_002.TabIndex = 13
        Me.cmdTodDes_002.Text = "Desmarca Todos"
        Me.cmdTodDes_002.UseVisualStyleBackColor = false
        '
        'cmdTodSel_002
        '
        Me.cmdTodSel_002.BackColor = System.Drawing.SystemColors.Control
        Me.cmdTodSel_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmdTodSel_002.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdTodSel_002.Location = New System.Drawing.Point(405, 261)
        Me.cmdTodSel_002.Name = "cmdTodSel_002"
        Me.cmdTodSel_002.Size = New System.Drawing.Size(100, 21)
        Me.cmdTodSel_002.TabIndex = 12
        Me.cmdTodSel_002.Text = "Seleciona Todos"
        Me.cmdTodSel_002.UseVisualStyleBackColor = false
        '
        'lstDados_002
        '
        Me.lstDados_002.CheckOnClick = true
        Me.lstDados_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lstDados_002.Location = New System.Drawing.Point(16, 27)
        Me.lstDados_002.Name = "lstDados_002"
        Me.lstDados_002.Size = New System.Drawing.Size(489, 229)
        Me.lstDados_002.TabIndex = 11
        '
        'lblDados_002
        '
        Me.lblDados_002.AutoSize = true
        Me.lblDados_002.BackColor = System.Drawing.SystemColors.Control
        Me.lblDados_002.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.lblDados_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblDados_002.ForeColor = System.Drawing.Color.Blue
        Me.lblDados_002.Location = New System.Drawing.Point(13, 12)
        Me.lblDados_002.Name = "lblDados_002"
        Me.lblDados_002.Size = New System.Drawing.Size(147, 13)
        Me.lblDados_002.TabIndex = 26
        Me.lblDados_002.Text = "Empresa - Código - Descrição"
        '
        'SSTab1_TabPage3
        '
        Me.SSTab1_TabPage3.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage3.Controls.Add(Me.chkHabilitado_003)
        Me.SSTab1_TabPage3.Controls.Add(Me.cmdTodDes_003)
        Me.SSTab1_TabPage3.Controls.Add(Me.cmdTodSel_003)
        Me.SSTab1_TabPage3.Controls.Add(Me.lstDados_003)
        Me.SSTab1_TabPage3.Controls.Add(Me.lblDados_003)
        Me.SSTab1_TabPage3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.SSTab1_TabPage3.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage3.Name = "SSTab1_TabPage3"
        Me.SSTab1_TabPage3.Size = New System.Drawing.Size(521, 289)
        Me.SSTab1_TabPage3.TabIndex = 3
        Me.SSTab1_TabPage3.Text = "Cargo"
        '
        'chkHabilitado_003
        '
        Me.chkHabilitado_003.BackColor = System.Drawing.SystemColors.Control
        Me.chkHabilitado_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.chkHabilitado_003.ForeColor = System.Drawing.Color.Blue
        Me.chkHabilitado_003.Location = New System.Drawing.Point(16, 264)
        Me.chkHabilitado_003.Name = "chkHabilitado_003"
        Me.chkHabilitado_003.Size = New System.Drawing.Size(197, 17)
        Me.chkHabilitado_003.TabIndex = 23
        Me.chkHabilitado_003.Text = "Visualiza Cargos Desabilitados"
        Me.chkHabilitado_003.UseVisualStyleBackColor = false
        '
        'cmdTodDes_003
        '
        Me.cmdTodDes_003.BackColor = System.Drawing.SystemColors.Control
        Me.cmdTodDes_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmdTodDes_003.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdTodDes_003.Location = New System.Drawing.Point(296, 261)
        Me.cmdTodDes_003.Name = "cmdTodDes_003"
        Me.cmdTodDes_003.Size = New System.Drawing.Size(100, 21)
        Me.cmdTodDes_003.TabIndex = 16
        Me.cmdTodDes_003.Text = "Desmarca Todos"
        Me.cmdTodDes_003.UseVisualStyleBackColor = false
        '
        'cmdTodSel_003
        '
        Me.cmdTodSel_003.BackColor = System.Drawing.SystemColors.Control
        Me.cmdTodSel_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmdTodSel_003.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdTodSel_003.Location = New System.Drawing.Point(405, 261)
        Me.cmdTodSel_003.Name = "cmdTodSel_003"
        Me.cmdTodSel_003.Size = New System.Drawing.Size(100, 21)
        Me.cmdTodSel_003.TabIndex = 15
        Me.cmdTodSel_003.Text = "Seleciona Todos"
        Me.cmdTodSel_003.UseVisualStyleBackColor = false
        '
        'lstDados_003
        '
        Me.lstDados_003.CheckOnClick = true
        Me.lstDados_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lstDados_003.Location = New System.Drawing.Point(16, 27)
        Me.lstDados_003.Name = "lstDados_003"
        Me.lstDados_003.Size = New System.Drawing.Size(489, 229)
        Me.lstDados_003.TabIndex = 14
        '
        'lblDados_003
        '
        Me.lblDados_003.AutoSize = true
        Me.lblDados_003.BackColor = System.Drawing.SystemColors.Control
        Me.lblDados_003.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.lblDados_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblDados_003.ForeColor = System.Drawing.Color.Blue
        Me.lblDados_003.Location = New System.Drawing.Point(13, 12)
        Me.lblDados_003.Name = "lblDados_003"
        Me.lblDados_003.Size = New System.Drawing.Size(147, 13)
        Me.lblDados_003.TabIndex = 27
        Me.lblDados_003.Text = "Empresa - Código - Descrição"
        '
        'SSTab1_TabPage4
        '
        Me.SSTab1_TabPage4.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage4.Controls.Add(Me.cmdTodDes_004)
        Me.SSTab1_TabPage4.Controls.Add(Me.cmdTodSel_004)
        Me.SSTab1_TabPage4.Controls.Add(Me.lstDados_004)
        Me.SSTab1_TabPage4.Controls.Add(Me.lblDados_004)
        Me.SSTab1_TabPage4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.SSTab1_TabPage4.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage4.Name = "SSTab1_TabPage4"
        Me.SSTab1_TabPage4.Size = New System.Drawing.Size(521, 289)
        Me.SSTab1_TabPage4.TabIndex = 4
        Me.SSTab1_TabPage4.Text = "Tipo de Pessoa"
        '
        'cmdTodDes_004
        '
        Me.cmdTodDes_004.BackColor = System.Drawing.SystemColors.Control
        Me.cmdTodDes_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmdTodDes_004.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdTodDes_004.Location = New System.Drawing.Point(296, 261)
        Me.cmdTodDes_004.Name = "cmdTodDes_004"
        Me.cmdTodDes_004.Size = New System.Drawing.Size(100, 21)
        Me.cmdTodDes_004.TabIndex = 19
        Me.cmdTodDes_004.Text = "Desmarca Todos"
        Me.cmdTodDes_004.UseVisualStyleBackColor = false
        '
        'cmdTodSel_004
        '
        Me.cmdTodSel_004.BackColor = System.Drawing.SystemColors.Control
        Me.cmdTodSel_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cmdTodSel_004.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdTodSel_004.Location = New System.Drawing.Point(405, 261)
        Me.cmdTodSel_004.Name = "cmdTodSel_004"
        Me.cmdTodSel_004.Size = New System.Drawing.Size(100, 21)
        Me.cmdTodSel_004.TabIndex = 18
        Me.cmdTodSel_004.Text = "Seleciona Todos"
        Me.cmdTodSel_004.UseVisualStyleBackColor = false
        '
        'lstDados_004
        '
        Me.lstDados_004.CheckOnClick = true
        Me.lstDados_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lstDados_004.Location = New System.Drawing.Point(16, 27)
        Me.lstDados_004.Name = "lstDados_004"
        Me.lstDados_004.Size = New System.Drawing.Size(489, 229)
        Me.lstDados_004.TabIndex = 17
        '
        'lblDados_004
        '
        Me.lblDados_004.AutoSize = true
        Me.lblDados_004.BackColor = System.Drawing.SystemColors.Control
        Me.lblDados_004.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.lblDados_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblDados_004.ForeColor = System.Drawing.Color.Blue
        Me.lblDados_004.Location = New System.Drawing.Point(13, 12)
        Me.lblDados_004.Name = "lblDados_004"
        Me.lblDados_004.Size = New System.Drawing.Size(105, 13)
        Me.lblDados_004.TabIndex = 28
        Me.lblDados_004.Text = "Empresa - Descrição"
        '
        'Picture1
        '
        Me.Picture1.AutoSize = true
        Me.Picture1.BackColor = System.Drawing.SystemColors.Window
        Me.Picture1.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
        Me.Picture1.Controls.Add(Me.lblTitulo)
        Me.Picture1.Controls.Add(Me.Label96)
        Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(0, 0)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(849, 49)
        Me.Picture1.TabIndex = 0
        '
        'lblTitulo
        '
        Me.lblTitulo.AutoSize = true
        Me.lblTitulo.BackColor = System.Drawing.SystemColors.Control
        Me.lblTitulo.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.lblTitulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.lblTitulo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTitulo.Location = New System.Drawing.Point(8, 4)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(64, 13)
        Me.lblTitulo.TabIndex = 1
        Me.lblTitulo.Text = "Impressão"
        '
        'Label96
        '
        Me.Label96.AutoSize = true
        Me.Label96.BackColor = System.Drawing.SystemColors.Control
        Me.Label96.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label96.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label96.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label96.Location = New System.Drawing.Point(28, 24)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(274, 13)
        Me.Label96.TabIndex = 2
        Me.Label96.Text = "Emite relação de Requisições existentes conforme filtros."
        '
        'CRTBAR1
        '
        Me.CRTBAR1.Align = VBLibrary.VBRUN.AlignConstants.vbAlignTop
        Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
        Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
        Me.CRTBAR1.Name = "CRTBAR1"
        Me.CRTBAR1.Size = New System.Drawing.Size(849, 39)
        Me.CRTBAR1.TabIndex = 3
        '
        'F77RelRequisicao
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = true
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
        Me.ClientSize = New System.Drawing.Size(849, 478)
        Me.Controls.Add(Me.CRTBAR1)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.fraRels)
        Me.Controls.Add(Me.frFiltroSituacao)
        Me.Controls.Add(Me.fraIntervaloDatas_000)
        Me.Controls.Add(Me.SSTab1)
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(139, 65)
        Me.MaxButton = false
        Me.MDIChild = true
        Me.Name = "F77RelRequisicao"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Relação de Requisições de Vagas"
        Me.fraRels.ResumeLayout(false)
        Me.frFiltroSituacao.ResumeLayout(false)
        Me.frFiltroSituacao.PerformLayout
        Me.fraIntervaloDatas_000.ResumeLayout(false)
        Me.fraIntervaloDatas_000.PerformLayout
        CType(Me.SSTab1,System.ComponentModel.ISupportInitialize).EndInit
        Me.SSTab1.ResumeLayout(false)
        Me.SSTab1_TabPage0.ResumeLayout(false)
        Me.SSTab1_TabPage0.PerformLayout
        Me.SSTab1_TabPage1.ResumeLayout(false)
        Me.SSTab1_TabPage1.PerformLayout
        Me.SSTab1_TabPage2.ResumeLayout(false)
        Me.SSTab1_TabPage2.PerformLayout
        Me.SSTab1_TabPage3.ResumeLayout(false)
        Me.SSTab1_TabPage3.PerformLayout
        Me.SSTab1_TabPage4.ResumeLayout(false)
        Me.SSTab1_TabPage4.PerformLayout
        CType(Me.Picture1,System.ComponentModel.ISupportInitialize).EndInit
        Me.Picture1.ResumeLayout(false)
        Me.Picture1.PerformLayout
        CType(Me.CRTBAR1,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub

    Public optRel As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public Label4 As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)
    Public fraIntervaloDatas As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Frame)
    Public lblDataFim As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)
    Public lblDataIni As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)
    Public chkHabilitado As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CheckBox)
    Public cmdTodDes As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
    Public cmdTodSel As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
    Public lstDados As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CheckedListBox)
    Public lblDados As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)
    Public WithEvents fraRels As VBLibrary.VB6Frame
    Public WithEvents optRel_001 As VBLibrary.VB6OptionButton
    Public WithEvents optRel_000 As VBLibrary.VB6OptionButton
    Public WithEvents frFiltroSituacao As VBLibrary.VB6Frame
    Public WithEvents cmbSelSituacao As VBLibrary.VB6ComboBox
    Public WithEvents Label4_004 As VBLibrary.VB6Label
    Public WithEvents fraIntervaloDatas_000 As VBLibrary.VB6Frame
    Public WithEvents mskDataFim As VBLibrary.VB6MaskEdBox
    Public WithEvents mskDataIni As VBLibrary.VB6MaskEdBox
    Public WithEvents lblDataFim_000 As VBLibrary.VB6Label
    Public WithEvents lblDataIni_000 As VBLibrary.VB6Label
    Public WithEvents SSTab1 As VBLibrary.VB6SSTab
    Public WithEvents SSTab1_TabPage0 As System.Windows.Forms.TabPage
    Public WithEvents chkHabilitado_000 As VBLibrary.VB6CheckBox
    Public WithEvents cmdTodDes_000 As VBLibrary.VB6CommandButton
    Public WithEvents cmdTodSel_000 As VBLibrary.VB6CommandButton
    Public WithEvents lstDados_000 As VBLibrary.VB6CheckedListBox
    Public WithEvents lblDados_000 As VBLibrary.VB6Label
    Public WithEvents SSTab1_TabPage1 As System.Windows.Forms.TabPage
    Public WithEvents chkHabilitado_001 As VBLibrary.VB6CheckBox
    Public WithEvents cmdTodDes_001 As VBLibrary.VB6CommandButton
    Public WithEvents cmdTodSel_001 As VBLibrary.VB6CommandButton
    Public WithEvents lstDados_001 As VBLibrary.VB6CheckedListBox
    Public WithEvents lblDados_001 As VBLibrary.VB6Label
    Public WithEvents SSTab1_TabPage2 As System.Windows.Forms.TabPage
    Public WithEvents chkHabilitado_002 As VBLibrary.VB6CheckBox
    Public WithEvents cmdTodDes_002 As VBLibrary.VB6CommandButton
    Public WithEvents cmdTodSel_002 As VBLibrary.VB6CommandButton
    Public WithEvents lstDados_002 As VBLibrary.VB6CheckedListBox
    Public WithEvents lblDados_002 As VBLibrary.VB6Label
    Public WithEvents SSTab1_TabPage3 As System.Windows.Forms.TabPage
    Public WithEvents chkHabilitado_003 As VBLibrary.VB6CheckBox
    Public WithEvents cmdTodDes_003 As VBLibrary.VB6CommandButton
    Public WithEvents cmdTodSel_003 As VBLibrary.VB6CommandButton
    Public WithEvents lstDados_003 As VBLibrary.VB6CheckedListBox
    Public WithEvents lblDados_003 As VBLibrary.VB6Label
    Public WithEvents SSTab1_TabPage4 As System.Windows.Forms.TabPage
    Public WithEvents cmdTodDes_004 As VBLibrary.VB6CommandButton
    Public WithEvents cmdTodSel_004 As VBLibrary.VB6CommandButton
    Public WithEvents lstDados_004 As VBLibrary.VB6CheckedListBox
    Public WithEvents lblDados_004 As VBLibrary.VB6Label
    Public WithEvents Picture1 As VBLibrary.VB6PictureBox
    Public WithEvents Label96 As VBLibrary.VB6Label
    Public WithEvents lblTitulo As VBLibrary.VB6Label
    Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
End Class
