<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f77ProcSeletivoImp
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
	Public fraIntervaloDatas As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Frame)
	Public mskDataFim As VBLibrary.VB6ControlArray(Of VBLibrary.VB6MaskEdBox)
	Public mskDataIni As VBLibrary.VB6ControlArray(Of VBLibrary.VB6MaskEdBox)
	Public lblDataIni As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)
	Public lblDataFim As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)
	Public lstDados As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CheckedListBox)
	Public cmdTodSel As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
	Public cmdTodDes As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
	Public lblDados As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f77ProcSeletivoImp))
		Me.chkCandPreAdm = New VBLibrary.VB6CheckBox
		Me.Frame1 = New VBLibrary.VB6Frame
		Me.cbSituacao = New VBLibrary.VB6ComboBox
		Me.Label9 = New VBLibrary.VB6Label
		Me.fraIntervaloDatas_001 = New VBLibrary.VB6Frame
		Me.mskDataFim_001 = New VBLibrary.VB6MaskEdBox
		Me.mskDataIni_001 = New VBLibrary.VB6MaskEdBox
		Me.lblDataIni_001 = New VBLibrary.VB6Label
		Me.lblDataFim_001 = New VBLibrary.VB6Label
		Me.Picture1 = New VBLibrary.VB6PictureBox
		Me.lblTitulo = New VBLibrary.VB6Label
		Me.Label96 = New VBLibrary.VB6Label
		Me.fraIntervaloDatas_000 = New VBLibrary.VB6Frame
		Me.mskDataFim_000 = New VBLibrary.VB6MaskEdBox
		Me.mskDataIni_000 = New VBLibrary.VB6MaskEdBox
		Me.lblDataFim_000 = New VBLibrary.VB6Label
		Me.lblDataIni_000 = New VBLibrary.VB6Label
		Me.SSTab1 = New VBLibrary.VB6SSTab
		Me.SSTab1_TabPage0 = New System.Windows.Forms.TabPage()
		Me.lstDados_000 = New VBLibrary.VB6CheckedListBox
		Me.cmdTodDes_000 = New VBLibrary.VB6CommandButton
		Me.cmdTodSel_000 = New VBLibrary.VB6CommandButton
		Me.lblDados_000 = New VBLibrary.VB6Label
		Me.SSTab1_TabPage1 = New System.Windows.Forms.TabPage()
		Me.lstDados_001 = New VBLibrary.VB6CheckedListBox
		Me.cmdTodSel_001 = New VBLibrary.VB6CommandButton
		Me.cmdTodDes_001 = New VBLibrary.VB6CommandButton
		Me.lblDados_001 = New VBLibrary.VB6Label
		Me.SSTab1_TabPage2 = New System.Windows.Forms.TabPage()
		Me.lstDados_002 = New VBLibrary.VB6CheckedListBox
		Me.cmdTodSel_002 = New VBLibrary.VB6CommandButton
		Me.cmdTodDes_002 = New VBLibrary.VB6CommandButton
		Me.lblDados_002 = New VBLibrary.VB6Label
		Me.SSTab1_TabPage3 = New System.Windows.Forms.TabPage()
		Me.lstDados_003 = New VBLibrary.VB6CheckedListBox
		Me.cmdTodSel_003 = New VBLibrary.VB6CommandButton
		Me.cmdTodDes_003 = New VBLibrary.VB6CommandButton
		Me.lblDados_003 = New VBLibrary.VB6Label
		Me.SSTab1_TabPage4 = New System.Windows.Forms.TabPage()
		Me.cmdTodDes_004 = New VBLibrary.VB6CommandButton
		Me.cmdTodSel_004 = New VBLibrary.VB6CommandButton
		Me.lstDados_004 = New VBLibrary.VB6CheckedListBox
		Me.lblDados_004 = New VBLibrary.VB6Label
		Me.SSTab1_TabPage5 = New System.Windows.Forms.TabPage()
		Me.lstDados_005 = New VBLibrary.VB6CheckedListBox
		Me.cmdTodSel_005 = New VBLibrary.VB6CommandButton
		Me.cmdTodDes_005 = New VBLibrary.VB6CommandButton
		Me.lblDados_005 = New VBLibrary.VB6Label
		Me.SSTab1_TabPage6 = New System.Windows.Forms.TabPage()
		Me.lstDados_006 = New VBLibrary.VB6CheckedListBox
		Me.cmdTodDes_006 = New VBLibrary.VB6CommandButton
		Me.cmdTodSel_006 = New VBLibrary.VB6CommandButton
		Me.lblDados_006 = New VBLibrary.VB6Label
		Me.SSTab1_TabPage7 = New System.Windows.Forms.TabPage()
		Me.lstDados_007 = New VBLibrary.VB6CheckedListBox
		Me.cmdTodDes_007 = New VBLibrary.VB6CommandButton
		Me.cmdTodSel_007 = New VBLibrary.VB6CommandButton
		Me.lblDados_008 = New VBLibrary.VB6Label
		Me.SSTab1_TabPage8 = New System.Windows.Forms.TabPage()
		Me.cmdTodDes_008 = New VBLibrary.VB6CommandButton
		Me.cmdTodSel_008 = New VBLibrary.VB6CommandButton
		Me.lstDados_008 = New VBLibrary.VB6CheckedListBox
		Me.lblDados_007 = New VBLibrary.VB6Label
		Me.SSTab1_TabPage9 = New System.Windows.Forms.TabPage()
		Me.cmdTodDes_009 = New VBLibrary.VB6CommandButton
		Me.cmdTodSel_009 = New VBLibrary.VB6CommandButton
		Me.lstDados_009 = New VBLibrary.VB6CheckedListBox
		Me.lblDados_009 = New VBLibrary.VB6Label
		Me.SSTab1_TabPage10 = New System.Windows.Forms.TabPage()
		Me.SSTab1_TabPage11 = New System.Windows.Forms.TabPage()
		Me.CRTBAR1 = New CRToolBar80.CRTBAR
		Me.chkAgrupaProcessosResp = New VBLibrary.VB6CheckBox
		Me.Frame1.SuspendLayout()
		Me.fraIntervaloDatas_001.SuspendLayout()
		CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Picture1.SuspendLayout()
		Me.fraIntervaloDatas_000.SuspendLayout()
		CType(Me.SSTab1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SSTab1.SuspendLayout()
		Me.SSTab1_TabPage0.SuspendLayout()
		Me.SSTab1_TabPage1.SuspendLayout()
		Me.SSTab1_TabPage2.SuspendLayout()
		Me.SSTab1_TabPage3.SuspendLayout()
		Me.SSTab1_TabPage4.SuspendLayout()
		Me.SSTab1_TabPage5.SuspendLayout()
		Me.SSTab1_TabPage6.SuspendLayout()
		Me.SSTab1_TabPage7.SuspendLayout()
		Me.SSTab1_TabPage8.SuspendLayout()
		Me.SSTab1_TabPage9.SuspendLayout()
		CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'chkCandPreAdm
		'
		Me.chkCandPreAdm.BackColor = System.Drawing.SystemColors.Control
		Me.chkCandPreAdm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkCandPreAdm.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkCandPreAdm.Location = New System.Drawing.Point(302, 103)
		Me.chkCandPreAdm.Name = "chkCandPreAdm"
		Me.chkCandPreAdm.Size = New System.Drawing.Size(212, 17)
		Me.chkCandPreAdm.TabIndex = 56
		Me.chkCandPreAdm.Text = "Somente Candidatos Pré_Admitidos"
		Me.chkCandPreAdm.UseVisualStyleBackColor = False
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me.cbSituacao)
		Me.Frame1.Controls.Add(Me.Label9)
		Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(6, 92)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.Size = New System.Drawing.Size(285, 49)
		Me.Frame1.TabIndex = 47
		Me.Frame1.TabStop = False
		Me.Frame1.Text = "Selecione a Situação dos Processos Seletivos "
		'
		'cbSituacao
		'
		Me.cbSituacao.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cbSituacao.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.cbSituacao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cbSituacao.Location = New System.Drawing.Point(64, 20)
		Me.cbSituacao.Name = "cbSituacao"
		Me.cbSituacao.Size = New System.Drawing.Size(173, 21)
		Me.cbSituacao.Style = VBLibrary.VBRUN.ComboBoxConstants.vbComboDropDownList
		Me.cbSituacao.TabIndex = 48
		'
		'Label9
		'
		Me.Label9.AutoSize = True
		Me.Label9.BackColor = System.Drawing.SystemColors.Control
		Me.Label9.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label9.Location = New System.Drawing.Point(12, 23)
		Me.Label9.Name = "Label9"
		Me.Label9.Size = New System.Drawing.Size(49, 13)
		Me.Label9.TabIndex = 49
		Me.Label9.Text = "Situação"
		'
		'fraIntervaloDatas_001
		'
		Me.fraIntervaloDatas_001.BackColor = System.Drawing.SystemColors.Control
		Me.fraIntervaloDatas_001.Controls.Add(Me.mskDataFim_001)
		Me.fraIntervaloDatas_001.Controls.Add(Me.mskDataIni_001)
		Me.fraIntervaloDatas_001.Controls.Add(Me.lblDataIni_001)
		Me.fraIntervaloDatas_001.Controls.Add(Me.lblDataFim_001)
		Me.fraIntervaloDatas_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.fraIntervaloDatas_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraIntervaloDatas_001.Location = New System.Drawing.Point(268, 390)
		Me.fraIntervaloDatas_001.Name = "fraIntervaloDatas_001"
		Me.fraIntervaloDatas_001.Size = New System.Drawing.Size(263, 52)
		Me.fraIntervaloDatas_001.TabIndex = 42
		Me.fraIntervaloDatas_001.TabStop = False
		Me.fraIntervaloDatas_001.Text = "Intervalo de Fechamento de Processo"
		'
		'mskDataFim_001
		'
		Me.mskDataFim_001.AllowPromptAsInput = False
		Me.mskDataFim_001.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.mskDataFim_001.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.mskDataFim_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mskDataFim_001.HidePromptOnLeave = True
		Me.mskDataFim_001.Location = New System.Drawing.Point(168, 20)
		Me.mskDataFim_001.Mask = "##/##/####"
		Me.mskDataFim_001.Name = "mskDataFim_001"
		Me.mskDataFim_001.ResetOnPrompt = False
		Me.mskDataFim_001.ResetOnSpace = False
		Me.mskDataFim_001.Size = New System.Drawing.Size(76, 20)
		Me.mskDataFim_001.TabIndex = 43
		Me.mskDataFim_001.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		'
		'mskDataIni_001
		'
		Me.mskDataIni_001.AllowPromptAsInput = False
		Me.mskDataIni_001.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.mskDataIni_001.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.mskDataIni_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mskDataIni_001.HidePromptOnLeave = True
		Me.mskDataIni_001.Location = New System.Drawing.Point(44, 20)
		Me.mskDataIni_001.Mask = "##/##/####"
		Me.mskDataIni_001.Name = "mskDataIni_001"
		Me.mskDataIni_001.ResetOnPrompt = False
		Me.mskDataIni_001.ResetOnSpace = False
		Me.mskDataIni_001.Size = New System.Drawing.Size(76, 20)
		Me.mskDataIni_001.TabIndex = 44
		Me.mskDataIni_001.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		'
		'lblDataIni_001
		'
		Me.lblDataIni_001.AutoSize = True
		Me.lblDataIni_001.BackColor = System.Drawing.SystemColors.Control
		Me.lblDataIni_001.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.lblDataIni_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblDataIni_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDataIni_001.Location = New System.Drawing.Point(7, 23)
		Me.lblDataIni_001.Name = "lblDataIni_001"
		Me.lblDataIni_001.Size = New System.Drawing.Size(34, 13)
		Me.lblDataIni_001.TabIndex = 46
		Me.lblDataIni_001.Text = "Inicial"
		'
		'lblDataFim_001
		'
		Me.lblDataFim_001.AutoSize = True
		Me.lblDataFim_001.BackColor = System.Drawing.SystemColors.Control
		Me.lblDataFim_001.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.lblDataFim_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblDataFim_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDataFim_001.Location = New System.Drawing.Point(136, 23)
		Me.lblDataFim_001.Name = "lblDataFim_001"
		Me.lblDataFim_001.Size = New System.Drawing.Size(29, 13)
		Me.lblDataFim_001.TabIndex = 45
		Me.lblDataFim_001.Text = "Final"
		'
		'Picture1
		'
		Me.Picture1.AutoSize = True
		Me.Picture1.BackColor = System.Drawing.SystemColors.Window
		Me.Picture1.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbFixedSingle
		Me.Picture1.Controls.Add(Me.lblTitulo)
		Me.Picture1.Controls.Add(Me.Label96)
		Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
		Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture1.Location = New System.Drawing.Point(0, 0)
		Me.Picture1.Name = "Picture1"
		Me.Picture1.Size = New System.Drawing.Size(567, 49)
		Me.Picture1.TabIndex = 32
		'
		'lblTitulo
		'
		Me.lblTitulo.AutoSize = True
		Me.lblTitulo.BackColor = System.Drawing.SystemColors.Control
		Me.lblTitulo.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.lblTitulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTitulo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblTitulo.Location = New System.Drawing.Point(8, 4)
		Me.lblTitulo.Name = "lblTitulo"
		Me.lblTitulo.Size = New System.Drawing.Size(64, 13)
		Me.lblTitulo.TabIndex = 34
		Me.lblTitulo.Text = "Impressão"
		'
		'Label96
		'
		Me.Label96.AutoSize = True
		Me.Label96.BackColor = System.Drawing.SystemColors.Control
		Me.Label96.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.Label96.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label96.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label96.Location = New System.Drawing.Point(28, 24)
		Me.Label96.Name = "Label96"
		Me.Label96.Size = New System.Drawing.Size(215, 13)
		Me.Label96.TabIndex = 33
		Me.Label96.Text = "Rotina de emissão dos Processos Seletivos."
		'
		'fraIntervaloDatas_000
		'
		Me.fraIntervaloDatas_000.BackColor = System.Drawing.SystemColors.Control
		Me.fraIntervaloDatas_000.Controls.Add(Me.mskDataFim_000)
		Me.fraIntervaloDatas_000.Controls.Add(Me.mskDataIni_000)
		Me.fraIntervaloDatas_000.Controls.Add(Me.lblDataFim_000)
		Me.fraIntervaloDatas_000.Controls.Add(Me.lblDataIni_000)
		Me.fraIntervaloDatas_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.fraIntervaloDatas_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.fraIntervaloDatas_000.Location = New System.Drawing.Point(6, 390)
		Me.fraIntervaloDatas_000.Name = "fraIntervaloDatas_000"
		Me.fraIntervaloDatas_000.Size = New System.Drawing.Size(251, 52)
		Me.fraIntervaloDatas_000.TabIndex = 0
		Me.fraIntervaloDatas_000.TabStop = False
		Me.fraIntervaloDatas_000.Text = "Intervalo de Abertura de Processo"
		'
		'mskDataFim_000
		'
		Me.mskDataFim_000.AllowPromptAsInput = False
		Me.mskDataFim_000.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.mskDataFim_000.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.mskDataFim_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mskDataFim_000.HidePromptOnLeave = True
		Me.mskDataFim_000.Location = New System.Drawing.Point(166, 20)
		Me.mskDataFim_000.Mask = "##/##/####"
		Me.mskDataFim_000.Name = "mskDataFim_000"
		Me.mskDataFim_000.ResetOnPrompt = False
		Me.mskDataFim_000.ResetOnSpace = False
		Me.mskDataFim_000.Size = New System.Drawing.Size(76, 20)
		Me.mskDataFim_000.TabIndex = 38
		Me.mskDataFim_000.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		'
		'mskDataIni_000
		'
		Me.mskDataIni_000.AllowPromptAsInput = False
		Me.mskDataIni_000.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
		Me.mskDataIni_000.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		Me.mskDataIni_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mskDataIni_000.HidePromptOnLeave = True
		Me.mskDataIni_000.Location = New System.Drawing.Point(46, 20)
		Me.mskDataIni_000.Mask = "##/##/####"
		Me.mskDataIni_000.Name = "mskDataIni_000"
		Me.mskDataIni_000.ResetOnPrompt = False
		Me.mskDataIni_000.ResetOnSpace = False
		Me.mskDataIni_000.Size = New System.Drawing.Size(76, 20)
		Me.mskDataIni_000.TabIndex = 37
		Me.mskDataIni_000.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
		'
		'lblDataFim_000
		'
		Me.lblDataFim_000.AutoSize = True
		Me.lblDataFim_000.BackColor = System.Drawing.SystemColors.Control
		Me.lblDataFim_000.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.lblDataFim_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblDataFim_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDataFim_000.Location = New System.Drawing.Point(134, 23)
		Me.lblDataFim_000.Name = "lblDataFim_000"
		Me.lblDataFim_000.Size = New System.Drawing.Size(29, 13)
		Me.lblDataFim_000.TabIndex = 36
		Me.lblDataFim_000.Text = "Final"
		'
		'lblDataIni_000
		'
		Me.lblDataIni_000.AutoSize = True
		Me.lblDataIni_000.BackColor = System.Drawing.SystemColors.Control
		Me.lblDataIni_000.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.lblDataIni_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblDataIni_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblDataIni_000.Location = New System.Drawing.Point(9, 23)
		Me.lblDataIni_000.Name = "lblDataIni_000"
		Me.lblDataIni_000.Size = New System.Drawing.Size(34, 13)
		Me.lblDataIni_000.TabIndex = 15
		Me.lblDataIni_000.Text = "Inicial"
		'
		'SSTab1
		'
		Me.SSTab1.Controls.Add(Me.SSTab1_TabPage0)
		Me.SSTab1.Controls.Add(Me.SSTab1_TabPage1)
		Me.SSTab1.Controls.Add(Me.SSTab1_TabPage2)
		Me.SSTab1.Controls.Add(Me.SSTab1_TabPage3)
		Me.SSTab1.Controls.Add(Me.SSTab1_TabPage4)
		Me.SSTab1.Controls.Add(Me.SSTab1_TabPage5)
		Me.SSTab1.Controls.Add(Me.SSTab1_TabPage6)
		Me.SSTab1.Controls.Add(Me.SSTab1_TabPage7)
		Me.SSTab1.Controls.Add(Me.SSTab1_TabPage8)
		Me.SSTab1.Controls.Add(Me.SSTab1_TabPage9)
		Me.SSTab1.Controls.Add(Me.SSTab1_TabPage10)
		Me.SSTab1.Controls.Add(Me.SSTab1_TabPage11)
		Me.SSTab1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SSTab1.ItemSize = New System.Drawing.Size(62, 20)
		Me.SSTab1.Location = New System.Drawing.Point(6, 147)
		Me.SSTab1.Multiline = True
		Me.SSTab1.Name = "SSTab1"
		Me.SSTab1.SelectedIndex = 0
		Me.SSTab1.ShowToolTips = True
		Me.SSTab1.Size = New System.Drawing.Size(558, 241)
		Me.SSTab1.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
		Me.SSTab1.Tab = 8
		Me.SSTab1.TabCaptionAlignment = System.Drawing.StringAlignment.Center
		Me.SSTab1.TabIndex = 1
		Me.SSTab1.TabMaxWidth = 0!
		'
		'SSTab1_TabPage0
		'
		Me.SSTab1_TabPage0.BackColor = System.Drawing.SystemColors.Control
		Me.SSTab1_TabPage0.Controls.Add(Me.lstDados_000)
		Me.SSTab1_TabPage0.Controls.Add(Me.cmdTodDes_000)
		Me.SSTab1_TabPage0.Controls.Add(Me.cmdTodSel_000)
		Me.SSTab1_TabPage0.Controls.Add(Me.lblDados_000)
		Me.SSTab1_TabPage0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SSTab1_TabPage0.Location = New System.Drawing.Point(4, 44)
		Me.SSTab1_TabPage0.Name = "SSTab1_TabPage0"
		Me.SSTab1_TabPage0.Size = New System.Drawing.Size(550, 193)
		Me.SSTab1_TabPage0.TabIndex = 0
		Me.SSTab1_TabPage0.Text = "Empresa"
		'
		'lstDados_000
		'
		Me.lstDados_000.CheckOnClick = True
		Me.lstDados_000.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lstDados_000.Location = New System.Drawing.Point(8, 19)
		Me.lstDados_000.Name = "lstDados_000"
		Me.lstDados_000.Size = New System.Drawing.Size(537, 132)
		Me.lstDados_000.TabIndex = 10
		'
		'cmdTodDes_000
		'
		Me.cmdTodDes_000.BackColor = System.Drawing.SystemColors.Control
		Me.cmdTodDes_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdTodDes_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdTodDes_000.Location = New System.Drawing.Point(338, 162)
		Me.cmdTodDes_000.Name = "cmdTodDes_000"
		Me.cmdTodDes_000.Size = New System.Drawing.Size(100, 21)
		Me.cmdTodDes_000.TabIndex = 3
		Me.cmdTodDes_000.Text = "&Desmarca Todos"
		Me.cmdTodDes_000.UseVisualStyleBackColor = False
		'
		'cmdTodSel_000
		'
		Me.cmdTodSel_000.BackColor = System.Drawing.SystemColors.Control
		Me.cmdTodSel_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdTodSel_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdTodSel_000.Location = New System.Drawing.Point(445, 162)
		Me.cmdTodSel_000.Name = "cmdTodSel_000"
		Me.cmdTodSel_000.Size = New System.Drawing.Size(100, 21)
		Me.cmdTodSel_000.TabIndex = 2
		Me.cmdTodSel_000.Text = "&Seleciona Todos"
		Me.cmdTodSel_000.UseVisualStyleBackColor = False
		'
		'lblDados_000
		'
		Me.lblDados_000.AutoSize = True
		Me.lblDados_000.BackColor = System.Drawing.SystemColors.Control
		Me.lblDados_000.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.lblDados_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblDados_000.ForeColor = System.Drawing.Color.Blue
		Me.lblDados_000.Location = New System.Drawing.Point(5, 3)
		Me.lblDados_000.Name = "lblDados_000"
		Me.lblDados_000.Size = New System.Drawing.Size(123, 13)
		Me.lblDados_000.TabIndex = 13
		Me.lblDados_000.Text = "Empresa - Denominação"
		'
		'SSTab1_TabPage1
		'
		Me.SSTab1_TabPage1.BackColor = System.Drawing.SystemColors.Control
		Me.SSTab1_TabPage1.Controls.Add(Me.lstDados_001)
		Me.SSTab1_TabPage1.Controls.Add(Me.cmdTodSel_001)
		Me.SSTab1_TabPage1.Controls.Add(Me.cmdTodDes_001)
		Me.SSTab1_TabPage1.Controls.Add(Me.lblDados_001)
		Me.SSTab1_TabPage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SSTab1_TabPage1.Location = New System.Drawing.Point(4, 44)
		Me.SSTab1_TabPage1.Name = "SSTab1_TabPage1"
		Me.SSTab1_TabPage1.Size = New System.Drawing.Size(550, 193)
		Me.SSTab1_TabPage1.TabIndex = 1
		Me.SSTab1_TabPage1.Text = "Filial"
		'
		'lstDados_001
		'
		Me.lstDados_001.CheckOnClick = True
		Me.lstDados_001.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lstDados_001.Location = New System.Drawing.Point(8, 19)
		Me.lstDados_001.Name = "lstDados_001"
		Me.lstDados_001.Size = New System.Drawing.Size(537, 132)
		Me.lstDados_001.TabIndex = 8
		'
		'cmdTodSel_001
		'
		Me.cmdTodSel_001.BackColor = System.Drawing.SystemColors.Control
		Me.cmdTodSel_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdTodSel_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdTodSel_001.Location = New System.Drawing.Point(445, 162)
		Me.cmdTodSel_001.Name = "cmdTodSel_001"
		Me.cmdTodSel_001.Size = New System.Drawing.Size(100, 21)
		Me.cmdTodSel_001.TabIndex = 4
		Me.cmdTodSel_001.Text = "&Seleciona Todos"
		Me.cmdTodSel_001.UseVisualStyleBackColor = False
		'
		'cmdTodDes_001
		'
		Me.cmdTodDes_001.BackColor = System.Drawing.SystemColors.Control
		Me.cmdTodDes_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdTodDes_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdTodDes_001.Location = New System.Drawing.Point(338, 162)
		Me.cmdTodDes_001.Name = "cmdTodDes_001"
		Me.cmdTodDes_001.Size = New System.Drawing.Size(100, 21)
		Me.cmdTodDes_001.TabIndex = 5
		Me.cmdTodDes_001.Text = "&Desmarca Todos"
		Me.cmdTodDes_001.UseVisualStyleBackColor = False
		'
		'lblDados_001
		'
		Me.lblDados_001.AutoSize = True
		Me.lblDados_001.BackColor = System.Drawing.SystemColors.Control
		Me.lblDados_001.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.lblDados_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblDados_001.ForeColor = System.Drawing.Color.Blue
		Me.lblDados_001.Location = New System.Drawing.Point(5, 3)
		Me.lblDados_001.Name = "lblDados_001"
		Me.lblDados_001.Size = New System.Drawing.Size(152, 13)
		Me.lblDados_001.TabIndex = 12
		Me.lblDados_001.Text = "Empresa - Filial - Denominação"
		'
		'SSTab1_TabPage2
		'
		Me.SSTab1_TabPage2.BackColor = System.Drawing.SystemColors.Control
		Me.SSTab1_TabPage2.Controls.Add(Me.lstDados_002)
		Me.SSTab1_TabPage2.Controls.Add(Me.cmdTodSel_002)
		Me.SSTab1_TabPage2.Controls.Add(Me.cmdTodDes_002)
		Me.SSTab1_TabPage2.Controls.Add(Me.lblDados_002)
		Me.SSTab1_TabPage2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SSTab1_TabPage2.Location = New System.Drawing.Point(4, 44)
		Me.SSTab1_TabPage2.Name = "SSTab1_TabPage2"
		Me.SSTab1_TabPage2.Size = New System.Drawing.Size(550, 193)
		Me.SSTab1_TabPage2.TabIndex = 2
		Me.SSTab1_TabPage2.Text = "Lotação"
		'
		'lstDados_002
		'
		Me.lstDados_002.CheckOnClick = True
		Me.lstDados_002.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lstDados_002.Location = New System.Drawing.Point(8, 19)
		Me.lstDados_002.Name = "lstDados_002"
		Me.lstDados_002.Size = New System.Drawing.Size(537, 132)
		Me.lstDados_002.TabIndex = 9
		'
		'cmdTodSel_002
		'
		Me.cmdTodSel_002.BackColor = System.Drawing.SystemColors.Control
		Me.cmdTodSel_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdTodSel_002.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdTodSel_002.Location = New System.Drawing.Point(445, 162)
		Me.cmdTodSel_002.Name = "cmdTodSel_002"
		Me.cmdTodSel_002.Size = New System.Drawing.Size(100, 21)
		Me.cmdTodSel_002.TabIndex = 6
		Me.cmdTodSel_002.Text = "&Seleciona Todos"
		Me.cmdTodSel_002.UseVisualStyleBackColor = False
		'
		'cmdTodDes_002
		'
		Me.cmdTodDes_002.BackColor = System.Drawing.SystemColors.Control
		Me.cmdTodDes_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdTodDes_002.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdTodDes_002.Location = New System.Drawing.Point(338, 162)
		Me.cmdTodDes_002.Name = "cmdTodDes_002"
		Me.cmdTodDes_002.Size = New System.Drawing.Size(100, 21)
		Me.cmdTodDes_002.TabIndex = 7
		Me.cmdTodDes_002.Text = "&Desmarca Todos"
		Me.cmdTodDes_002.UseVisualStyleBackColor = False
		'
		'lblDados_002
		'
		Me.lblDados_002.AutoSize = True
		Me.lblDados_002.BackColor = System.Drawing.SystemColors.Control
		Me.lblDados_002.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.lblDados_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblDados_002.ForeColor = System.Drawing.Color.Blue
		Me.lblDados_002.Location = New System.Drawing.Point(5, 3)
		Me.lblDados_002.Name = "lblDados_002"
		Me.lblDados_002.Size = New System.Drawing.Size(121, 13)
		Me.lblDados_002.TabIndex = 14
		Me.lblDados_002.Text = "Lotação - Denominação"
		'
		'SSTab1_TabPage3
		'
		Me.SSTab1_TabPage3.BackColor = System.Drawing.SystemColors.Control
		Me.SSTab1_TabPage3.Controls.Add(Me.lstDados_003)
		Me.SSTab1_TabPage3.Controls.Add(Me.cmdTodSel_003)
		Me.SSTab1_TabPage3.Controls.Add(Me.cmdTodDes_003)
		Me.SSTab1_TabPage3.Controls.Add(Me.lblDados_003)
		Me.SSTab1_TabPage3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SSTab1_TabPage3.Location = New System.Drawing.Point(4, 44)
		Me.SSTab1_TabPage3.Name = "SSTab1_TabPage3"
		Me.SSTab1_TabPage3.Size = New System.Drawing.Size(550, 193)
		Me.SSTab1_TabPage3.TabIndex = 3
		Me.SSTab1_TabPage3.Text = "GPS"
		'
		'lstDados_003
		'
		Me.lstDados_003.CheckOnClick = True
		Me.lstDados_003.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lstDados_003.Location = New System.Drawing.Point(8, 19)
		Me.lstDados_003.Name = "lstDados_003"
		Me.lstDados_003.Size = New System.Drawing.Size(537, 132)
		Me.lstDados_003.TabIndex = 28
		'
		'cmdTodSel_003
		'
		Me.cmdTodSel_003.BackColor = System.Drawing.SystemColors.Control
		Me.cmdTodSel_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdTodSel_003.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdTodSel_003.Location = New System.Drawing.Point(445, 162)
		Me.cmdTodSel_003.Name = "cmdTodSel_003"
		Me.cmdTodSel_003.Size = New System.Drawing.Size(100, 21)
		Me.cmdTodSel_003.TabIndex = 29
		Me.cmdTodSel_003.Text = "&Seleciona Todos"
		Me.cmdTodSel_003.UseVisualStyleBackColor = False
		'
		'cmdTodDes_003
		'
		Me.cmdTodDes_003.BackColor = System.Drawing.SystemColors.Control
		Me.cmdTodDes_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdTodDes_003.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdTodDes_003.Location = New System.Drawing.Point(338, 162)
		Me.cmdTodDes_003.Name = "cmdTodDes_003"
		Me.cmdTodDes_003.Size = New System.Drawing.Size(100, 21)
		Me.cmdTodDes_003.TabIndex = 30
		Me.cmdTodDes_003.Text = "&Desmarca Todos"
		Me.cmdTodDes_003.UseVisualStyleBackColor = False
		'
		'lblDados_003
		'
		Me.lblDados_003.AutoSize = True
		Me.lblDados_003.BackColor = System.Drawing.SystemColors.Control
		Me.lblDados_003.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.lblDados_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblDados_003.ForeColor = System.Drawing.Color.Blue
		Me.lblDados_003.Location = New System.Drawing.Point(5, 3)
		Me.lblDados_003.Name = "lblDados_003"
		Me.lblDados_003.Size = New System.Drawing.Size(154, 13)
		Me.lblDados_003.TabIndex = 31
		Me.lblDados_003.Text = "Empresa - GPS - Denominação"
		'
		'SSTab1_TabPage4
		'
		Me.SSTab1_TabPage4.BackColor = System.Drawing.SystemColors.Control
		Me.SSTab1_TabPage4.Controls.Add(Me.cmdTodDes_004)
		Me.SSTab1_TabPage4.Controls.Add(Me.cmdTodSel_004)
		Me.SSTab1_TabPage4.Controls.Add(Me.lstDados_004)
		Me.SSTab1_TabPage4.Controls.Add(Me.lblDados_004)
		Me.SSTab1_TabPage4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SSTab1_TabPage4.Location = New System.Drawing.Point(4, 44)
		Me.SSTab1_TabPage4.Name = "SSTab1_TabPage4"
		Me.SSTab1_TabPage4.Size = New System.Drawing.Size(550, 193)
		Me.SSTab1_TabPage4.TabIndex = 4
		Me.SSTab1_TabPage4.Text = "Tipo Pessoa"
		'
		'cmdTodDes_004
		'
		Me.cmdTodDes_004.BackColor = System.Drawing.SystemColors.Control
		Me.cmdTodDes_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdTodDes_004.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdTodDes_004.Location = New System.Drawing.Point(338, 162)
		Me.cmdTodDes_004.Name = "cmdTodDes_004"
		Me.cmdTodDes_004.Size = New System.Drawing.Size(100, 21)
		Me.cmdTodDes_004.TabIndex = 24
		Me.cmdTodDes_004.Text = "&Desmarca Todos"
		Me.cmdTodDes_004.UseVisualStyleBackColor = False
		'
		'cmdTodSel_004
		'
		Me.cmdTodSel_004.BackColor = System.Drawing.SystemColors.Control
		Me.cmdTodSel_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdTodSel_004.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdTodSel_004.Location = New System.Drawing.Point(445, 162)
		Me.cmdTodSel_004.Name = "cmdTodSel_004"
		Me.cmdTodSel_004.Size = New System.Drawing.Size(100, 21)
		Me.cmdTodSel_004.TabIndex = 25
		Me.cmdTodSel_004.Text = "&Seleciona Todos"
		Me.cmdTodSel_004.UseVisualStyleBackColor = False
		'
		'lstDados_004
		'
		Me.lstDados_004.CheckOnClick = True
		Me.lstDados_004.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lstDados_004.Location = New System.Drawing.Point(8, 19)
		Me.lstDados_004.Name = "lstDados_004"
		Me.lstDados_004.Size = New System.Drawing.Size(537, 132)
		Me.lstDados_004.TabIndex = 26
		'
		'lblDados_004
		'
		Me.lblDados_004.AutoSize = True
		Me.lblDados_004.BackColor = System.Drawing.SystemColors.Control
		Me.lblDados_004.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.lblDados_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblDados_004.ForeColor = System.Drawing.Color.Blue
		Me.lblDados_004.Location = New System.Drawing.Point(5, 3)
		Me.lblDados_004.Name = "lblDados_004"
		Me.lblDados_004.Size = New System.Drawing.Size(141, 13)
		Me.lblDados_004.TabIndex = 27
		Me.lblDados_004.Text = "Tipo Pessoa - Denominação"
		'
		'SSTab1_TabPage5
		'
		Me.SSTab1_TabPage5.BackColor = System.Drawing.SystemColors.Control
		Me.SSTab1_TabPage5.Controls.Add(Me.lstDados_005)
		Me.SSTab1_TabPage5.Controls.Add(Me.cmdTodSel_005)
		Me.SSTab1_TabPage5.Controls.Add(Me.cmdTodDes_005)
		Me.SSTab1_TabPage5.Controls.Add(Me.lblDados_005)
		Me.SSTab1_TabPage5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SSTab1_TabPage5.Location = New System.Drawing.Point(4, 44)
		Me.SSTab1_TabPage5.Name = "SSTab1_TabPage5"
		Me.SSTab1_TabPage5.Size = New System.Drawing.Size(550, 193)
		Me.SSTab1_TabPage5.TabIndex = 5
		Me.SSTab1_TabPage5.Text = "Cargo"
		'
		'lstDados_005
		'
		Me.lstDados_005.CheckOnClick = True
		Me.lstDados_005.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lstDados_005.Location = New System.Drawing.Point(8, 19)
		Me.lstDados_005.Name = "lstDados_005"
		Me.lstDados_005.Size = New System.Drawing.Size(537, 132)
		Me.lstDados_005.TabIndex = 20
		'
		'cmdTodSel_005
		'
		Me.cmdTodSel_005.BackColor = System.Drawing.SystemColors.Control
		Me.cmdTodSel_005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdTodSel_005.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdTodSel_005.Location = New System.Drawing.Point(445, 162)
		Me.cmdTodSel_005.Name = "cmdTodSel_005"
		Me.cmdTodSel_005.Size = New System.Drawing.Size(100, 21)
		Me.cmdTodSel_005.TabIndex = 21
		Me.cmdTodSel_005.Text = "&Seleciona Todos"
		Me.cmdTodSel_005.UseVisualStyleBackColor = False
		'
		'cmdTodDes_005
		'
		Me.cmdTodDes_005.BackColor = System.Drawing.SystemColors.Control
		Me.cmdTodDes_005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdTodDes_005.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdTodDes_005.Location = New System.Drawing.Point(338, 162)
		Me.cmdTodDes_005.Name = "cmdTodDes_005"
		Me.cmdTodDes_005.Size = New System.Drawing.Size(100, 21)
		Me.cmdTodDes_005.TabIndex = 22
		Me.cmdTodDes_005.Text = "&Desmarca Todos"
		Me.cmdTodDes_005.UseVisualStyleBackColor = False
		'
		'lblDados_005
		'
		Me.lblDados_005.AutoSize = True
		Me.lblDados_005.BackColor = System.Drawing.SystemColors.Control
		Me.lblDados_005.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.lblDados_005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblDados_005.ForeColor = System.Drawing.Color.Blue
		Me.lblDados_005.Location = New System.Drawing.Point(5, 3)
		Me.lblDados_005.Name = "lblDados_005"
		Me.lblDados_005.Size = New System.Drawing.Size(110, 13)
		Me.lblDados_005.TabIndex = 23
		Me.lblDados_005.Text = "Cargo - Denominação"
		'
		'SSTab1_TabPage6
		'
		Me.SSTab1_TabPage6.BackColor = System.Drawing.SystemColors.Control
		Me.SSTab1_TabPage6.Controls.Add(Me.lstDados_006)
		Me.SSTab1_TabPage6.Controls.Add(Me.cmdTodDes_006)
		Me.SSTab1_TabPage6.Controls.Add(Me.cmdTodSel_006)
		Me.SSTab1_TabPage6.Controls.Add(Me.lblDados_006)
		Me.SSTab1_TabPage6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SSTab1_TabPage6.Location = New System.Drawing.Point(4, 44)
		Me.SSTab1_TabPage6.Name = "SSTab1_TabPage6"
		Me.SSTab1_TabPage6.Size = New System.Drawing.Size(550, 193)
		Me.SSTab1_TabPage6.TabIndex = 6
		Me.SSTab1_TabPage6.Text = "Processo Seletivo"
		'
		'lstDados_006
		'
		Me.lstDados_006.CheckOnClick = True
		Me.lstDados_006.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lstDados_006.Location = New System.Drawing.Point(8, 19)
		Me.lstDados_006.Name = "lstDados_006"
		Me.lstDados_006.Size = New System.Drawing.Size(537, 132)
		Me.lstDados_006.TabIndex = 16
		'
		'cmdTodDes_006
		'
		Me.cmdTodDes_006.BackColor = System.Drawing.SystemColors.Control
		Me.cmdTodDes_006.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdTodDes_006.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdTodDes_006.Location = New System.Drawing.Point(338, 162)
		Me.cmdTodDes_006.Name = "cmdTodDes_006"
		Me.cmdTodDes_006.Size = New System.Drawing.Size(100, 21)
		Me.cmdTodDes_006.TabIndex = 17
		Me.cmdTodDes_006.Text = "&Desmarca Todos"
		Me.cmdTodDes_006.UseVisualStyleBackColor = False
		'
		'cmdTodSel_006
		'
		Me.cmdTodSel_006.BackColor = System.Drawing.SystemColors.Control
		Me.cmdTodSel_006.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdTodSel_006.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdTodSel_006.Location = New System.Drawing.Point(445, 162)
		Me.cmdTodSel_006.Name = "cmdTodSel_006"
		Me.cmdTodSel_006.Size = New System.Drawing.Size(100, 21)
		Me.cmdTodSel_006.TabIndex = 18
		Me.cmdTodSel_006.Text = "&Seleciona Todos"
		Me.cmdTodSel_006.UseVisualStyleBackColor = False
		'
		'lblDados_006
		'
		Me.lblDados_006.AutoSize = True
		Me.lblDados_006.BackColor = System.Drawing.SystemColors.Control
		Me.lblDados_006.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.lblDados_006.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblDados_006.ForeColor = System.Drawing.Color.Blue
		Me.lblDados_006.Location = New System.Drawing.Point(5, 3)
		Me.lblDados_006.Name = "lblDados_006"
		Me.lblDados_006.Size = New System.Drawing.Size(152, 13)
		Me.lblDados_006.TabIndex = 19
		Me.lblDados_006.Text = "Empresa - Filial - Denominação"
		'
		'SSTab1_TabPage7
		'
		Me.SSTab1_TabPage7.BackColor = System.Drawing.SystemColors.Control
		Me.SSTab1_TabPage7.Controls.Add(Me.lstDados_007)
		Me.SSTab1_TabPage7.Controls.Add(Me.cmdTodDes_007)
		Me.SSTab1_TabPage7.Controls.Add(Me.cmdTodSel_007)
		Me.SSTab1_TabPage7.Controls.Add(Me.lblDados_008)
		Me.SSTab1_TabPage7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SSTab1_TabPage7.Location = New System.Drawing.Point(4, 44)
		Me.SSTab1_TabPage7.Name = "SSTab1_TabPage7"
		Me.SSTab1_TabPage7.Size = New System.Drawing.Size(550, 193)
		Me.SSTab1_TabPage7.TabIndex = 7
		Me.SSTab1_TabPage7.Text = "Situação Candidato"
		'
		'lstDados_007
		'
		Me.lstDados_007.CheckOnClick = True
		Me.lstDados_007.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lstDados_007.Location = New System.Drawing.Point(8, 19)
		Me.lstDados_007.Name = "lstDados_007"
		Me.lstDados_007.Size = New System.Drawing.Size(537, 132)
		Me.lstDados_007.TabIndex = 39
		'
		'cmdTodDes_007
		'
		Me.cmdTodDes_007.BackColor = System.Drawing.SystemColors.Control
		Me.cmdTodDes_007.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdTodDes_007.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdTodDes_007.Location = New System.Drawing.Point(338, 162)
		Me.cmdTodDes_007.Name = "cmdTodDes_007"
		Me.cmdTodDes_007.Size = New System.Drawing.Size(100, 21)
		Me.cmdTodDes_007.TabIndex = 40
		Me.cmdTodDes_007.Text = "&Desmarca Todos"
		Me.cmdTodDes_007.UseVisualStyleBackColor = False
		'
		'cmdTodSel_007
		'
		Me.cmdTodSel_007.BackColor = System.Drawing.SystemColors.Control
		Me.cmdTodSel_007.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdTodSel_007.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdTodSel_007.Location = New System.Drawing.Point(445, 162)
		Me.cmdTodSel_007.Name = "cmdTodSel_007"
		Me.cmdTodSel_007.Size = New System.Drawing.Size(100, 21)
		Me.cmdTodSel_007.TabIndex = 41
		Me.cmdTodSel_007.Text = "&Seleciona Todos"
		Me.cmdTodSel_007.UseVisualStyleBackColor = False
		'
		'lblDados_008
		'
		Me.lblDados_008.AutoSize = True
		Me.lblDados_008.BackColor = System.Drawing.SystemColors.Control
		Me.lblDados_008.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.lblDados_008.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblDados_008.ForeColor = System.Drawing.Color.Blue
		Me.lblDados_008.Location = New System.Drawing.Point(5, 3)
		Me.lblDados_008.Name = "lblDados_008"
		Me.lblDados_008.Size = New System.Drawing.Size(115, 13)
		Me.lblDados_008.TabIndex = 54
		Me.lblDados_008.Text = "Situação do Candidato"
		'
		'SSTab1_TabPage8
		'
		Me.SSTab1_TabPage8.BackColor = System.Drawing.SystemColors.Control
		Me.SSTab1_TabPage8.Controls.Add(Me.cmdTodDes_008)
		Me.SSTab1_TabPage8.Controls.Add(Me.cmdTodSel_008)
		Me.SSTab1_TabPage8.Controls.Add(Me.lstDados_008)
		Me.SSTab1_TabPage8.Controls.Add(Me.lblDados_007)
		Me.SSTab1_TabPage8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SSTab1_TabPage8.Location = New System.Drawing.Point(4, 44)
		Me.SSTab1_TabPage8.Name = "SSTab1_TabPage8"
		Me.SSTab1_TabPage8.Size = New System.Drawing.Size(550, 193)
		Me.SSTab1_TabPage8.TabIndex = 8
		Me.SSTab1_TabPage8.Text = "Requisitante"
		'
		'cmdTodDes_008
		'
		Me.cmdTodDes_008.BackColor = System.Drawing.SystemColors.Control
		Me.cmdTodDes_008.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdTodDes_008.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdTodDes_008.Location = New System.Drawing.Point(338, 162)
		Me.cmdTodDes_008.Name = "cmdTodDes_008"
		Me.cmdTodDes_008.Size = New System.Drawing.Size(100, 21)
		Me.cmdTodDes_008.TabIndex = 53
		Me.cmdTodDes_008.Text = "&Desmarca Todos"
		Me.cmdTodDes_008.UseVisualStyleBackColor = False
		'
		'cmdTodSel_008
		'
		Me.cmdTodSel_008.BackColor = System.Drawing.SystemColors.Control
		Me.cmdTodSel_008.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdTodSel_008.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdTodSel_008.Location = New System.Drawing.Point(445, 162)
		Me.cmdTodSel_008.Name = "cmdTodSel_008"
		Me.cmdTodSel_008.Size = New System.Drawing.Size(100, 21)
		Me.cmdTodSel_008.TabIndex = 52
		Me.cmdTodSel_008.Text = "&Seleciona Todos"
		Me.cmdTodSel_008.UseVisualStyleBackColor = False
		'
		'lstDados_008
		'
		Me.lstDados_008.CheckOnClick = True
		Me.lstDados_008.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lstDados_008.Location = New System.Drawing.Point(8, 19)
		Me.lstDados_008.Name = "lstDados_008"
		Me.lstDados_008.Size = New System.Drawing.Size(537, 132)
		Me.lstDados_008.TabIndex = 51
		'
		'lblDados_007
		'
		Me.lblDados_007.AutoSize = True
		Me.lblDados_007.BackColor = System.Drawing.SystemColors.Control
		Me.lblDados_007.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.lblDados_007.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblDados_007.ForeColor = System.Drawing.Color.Blue
		Me.lblDados_007.Location = New System.Drawing.Point(5, 3)
		Me.lblDados_007.Name = "lblDados_007"
		Me.lblDados_007.Size = New System.Drawing.Size(124, 13)
		Me.lblDados_007.TabIndex = 50
		Me.lblDados_007.Text = "Situação - Denominação"
		'
		'SSTab1_TabPage9
		'
		Me.SSTab1_TabPage9.BackColor = System.Drawing.SystemColors.Control
		Me.SSTab1_TabPage9.Controls.Add(Me.cmdTodDes_009)
		Me.SSTab1_TabPage9.Controls.Add(Me.cmdTodSel_009)
		Me.SSTab1_TabPage9.Controls.Add(Me.lstDados_009)
		Me.SSTab1_TabPage9.Controls.Add(Me.lblDados_009)
		Me.SSTab1_TabPage9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SSTab1_TabPage9.Location = New System.Drawing.Point(4, 44)
		Me.SSTab1_TabPage9.Name = "SSTab1_TabPage9"
		Me.SSTab1_TabPage9.Size = New System.Drawing.Size(550, 193)
		Me.SSTab1_TabPage9.TabIndex = 9
		Me.SSTab1_TabPage9.Text = "Consultor Resp."
		'
		'cmdTodDes_009
		'
		Me.cmdTodDes_009.BackColor = System.Drawing.SystemColors.Control
		Me.cmdTodDes_009.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdTodDes_009.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdTodDes_009.Location = New System.Drawing.Point(338, 162)
		Me.cmdTodDes_009.Name = "cmdTodDes_009"
		Me.cmdTodDes_009.Size = New System.Drawing.Size(100, 21)
		Me.cmdTodDes_009.TabIndex = 57
		Me.cmdTodDes_009.Text = "&Desmarca Todos"
		Me.cmdTodDes_009.UseVisualStyleBackColor = False
		'
		'cmdTodSel_009
		'
		Me.cmdTodSel_009.BackColor = System.Drawing.SystemColors.Control
		Me.cmdTodSel_009.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdTodSel_009.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdTodSel_009.Location = New System.Drawing.Point(445, 162)
		Me.cmdTodSel_009.Name = "cmdTodSel_009"
		Me.cmdTodSel_009.Size = New System.Drawing.Size(100, 21)
		Me.cmdTodSel_009.TabIndex = 58
		Me.cmdTodSel_009.Text = "&Seleciona Todos"
		Me.cmdTodSel_009.UseVisualStyleBackColor = False
		'
		'lstDados_009
		'
		Me.lstDados_009.CheckOnClick = True
		Me.lstDados_009.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lstDados_009.Location = New System.Drawing.Point(8, 19)
		Me.lstDados_009.Name = "lstDados_009"
		Me.lstDados_009.Size = New System.Drawing.Size(537, 132)
		Me.lstDados_009.TabIndex = 59
		'
		'lblDados_009
		'
		Me.lblDados_009.AutoSize = True
		Me.lblDados_009.BackColor = System.Drawing.SystemColors.Control
		Me.lblDados_009.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
		Me.lblDados_009.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblDados_009.ForeColor = System.Drawing.Color.Blue
		Me.lblDados_009.Location = New System.Drawing.Point(5, 3)
		Me.lblDados_009.Name = "lblDados_009"
		Me.lblDados_009.Size = New System.Drawing.Size(89, 13)
		Me.lblDados_009.TabIndex = 60
		Me.lblDados_009.Text = "Matrícula - Nome"
		'
		'SSTab1_TabPage10
		'
		Me.SSTab1_TabPage10.BackColor = System.Drawing.SystemColors.Control
		Me.SSTab1_TabPage10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SSTab1_TabPage10.Location = New System.Drawing.Point(4, 44)
		Me.SSTab1_TabPage10.Name = "SSTab1_TabPage10"
		Me.SSTab1_TabPage10.Size = New System.Drawing.Size(550, 193)
		Me.SSTab1_TabPage10.TabIndex = 10
		Me.SSTab1_TabPage10.Text = "Promoções"
		'
		'SSTab1_TabPage11
		'
		Me.SSTab1_TabPage11.BackColor = System.Drawing.SystemColors.Control
		Me.SSTab1_TabPage11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SSTab1_TabPage11.Location = New System.Drawing.Point(4, 44)
		Me.SSTab1_TabPage11.Name = "SSTab1_TabPage11"
		Me.SSTab1_TabPage11.Size = New System.Drawing.Size(550, 193)
		Me.SSTab1_TabPage11.TabIndex = 11
		Me.SSTab1_TabPage11.Text = "Movimentações"
		'
		'CRTBAR1
		'
		Me.CRTBAR1.Align = VBLibrary.VBRUN.AlignConstants.vbAlignTop
		Me.CRTBAR1.AutoRedraw = True
		Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
		Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
		Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
		Me.CRTBAR1.Name = "CRTBAR1"
		Me.CRTBAR1.Size = New System.Drawing.Size(567, 39)
		Me.CRTBAR1.TabIndex = 35
		'
		'chkAgrupaProcessosResp
		'
		Me.chkAgrupaProcessosResp.BackColor = System.Drawing.SystemColors.Control
		Me.chkAgrupaProcessosResp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkAgrupaProcessosResp.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkAgrupaProcessosResp.Location = New System.Drawing.Point(302, 122)
		Me.chkAgrupaProcessosResp.Name = "chkAgrupaProcessosResp"
		Me.chkAgrupaProcessosResp.Size = New System.Drawing.Size(224, 17)
		Me.chkAgrupaProcessosResp.TabIndex = 57
		Me.chkAgrupaProcessosResp.Text = "Agrupar processos pelo Responsável"
		Me.chkAgrupaProcessosResp.UseVisualStyleBackColor = False
		'
		'f77ProcSeletivoImp
		'
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
		Me.AutoSize = True
		Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
		Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
		Me.ClientSize = New System.Drawing.Size(567, 449)
		Me.Controls.Add(Me.chkAgrupaProcessosResp)
		Me.Controls.Add(Me.chkCandPreAdm)
		Me.Controls.Add(Me.CRTBAR1)
		Me.Controls.Add(Me.Picture1)
		Me.Controls.Add(Me.Frame1)
		Me.Controls.Add(Me.fraIntervaloDatas_001)
		Me.Controls.Add(Me.fraIntervaloDatas_000)
		Me.Controls.Add(Me.SSTab1)
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(0, -3)
		Me.MaxButton = False
		Me.MDIChild = True
		Me.MinButton = False
		Me.MinimizeBox = False
		Me.Name = "f77ProcSeletivoImp"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Processo Seletivo"
		Me.Frame1.ResumeLayout(False)
		Me.Frame1.PerformLayout()
		Me.fraIntervaloDatas_001.ResumeLayout(False)
		Me.fraIntervaloDatas_001.PerformLayout()
		CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Picture1.ResumeLayout(False)
		Me.Picture1.PerformLayout()
		Me.fraIntervaloDatas_000.ResumeLayout(False)
		Me.fraIntervaloDatas_000.PerformLayout()
		CType(Me.SSTab1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.SSTab1.ResumeLayout(False)
		Me.SSTab1_TabPage0.ResumeLayout(False)
		Me.SSTab1_TabPage0.PerformLayout()
		Me.SSTab1_TabPage1.ResumeLayout(False)
		Me.SSTab1_TabPage1.PerformLayout()
		Me.SSTab1_TabPage2.ResumeLayout(False)
		Me.SSTab1_TabPage2.PerformLayout()
		Me.SSTab1_TabPage3.ResumeLayout(False)
		Me.SSTab1_TabPage3.PerformLayout()
		Me.SSTab1_TabPage4.ResumeLayout(False)
		Me.SSTab1_TabPage4.PerformLayout()
		Me.SSTab1_TabPage5.ResumeLayout(False)
		Me.SSTab1_TabPage5.PerformLayout()
		Me.SSTab1_TabPage6.ResumeLayout(False)
		Me.SSTab1_TabPage6.PerformLayout()
		Me.SSTab1_TabPage7.ResumeLayout(False)
		Me.SSTab1_TabPage7.PerformLayout()
		Me.SSTab1_TabPage8.ResumeLayout(False)
		Me.SSTab1_TabPage8.PerformLayout()
		Me.SSTab1_TabPage9.ResumeLayout(False)
		Me.SSTab1_TabPage9.PerformLayout()
		CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
    Public WithEvents chkCandPreAdm As VBLibrary.VB6CheckBox
    Public WithEvents Frame1 As VBLibrary.VB6Frame
    Public WithEvents cbSituacao As VBLibrary.VB6ComboBox
    Public WithEvents Label9 As VBLibrary.VB6Label
    Public WithEvents fraIntervaloDatas_001 As VBLibrary.VB6Frame
    Public WithEvents mskDataFim_001 As VBLibrary.VB6MaskEdBox
    Public WithEvents mskDataIni_001 As VBLibrary.VB6MaskEdBox
    Public WithEvents lblDataIni_001 As VBLibrary.VB6Label
    Public WithEvents lblDataFim_001 As VBLibrary.VB6Label
    Public WithEvents Picture1 As VBLibrary.VB6PictureBox
    Public WithEvents lblTitulo As VBLibrary.VB6Label
    Public WithEvents Label96 As VBLibrary.VB6Label
    Public WithEvents fraIntervaloDatas_000 As VBLibrary.VB6Frame
    Public WithEvents mskDataFim_000 As VBLibrary.VB6MaskEdBox
    Public WithEvents mskDataIni_000 As VBLibrary.VB6MaskEdBox
    Public WithEvents lblDataFim_000 As VBLibrary.VB6Label
    Public WithEvents lblDataIni_000 As VBLibrary.VB6Label
    Public WithEvents SSTab1 As VBLibrary.VB6SSTab
    Public WithEvents SSTab1_TabPage0 As System.Windows.Forms.TabPage
    Public WithEvents lblDados_000 As VBLibrary.VB6Label
    Public WithEvents lstDados_000 As VBLibrary.VB6CheckedListBox
    Public WithEvents cmdTodDes_000 As VBLibrary.VB6CommandButton
    Public WithEvents cmdTodSel_000 As VBLibrary.VB6CommandButton
    Public WithEvents SSTab1_TabPage1 As System.Windows.Forms.TabPage
    Public WithEvents lblDados_001 As VBLibrary.VB6Label
    Public WithEvents lstDados_001 As VBLibrary.VB6CheckedListBox
    Public WithEvents cmdTodSel_001 As VBLibrary.VB6CommandButton
    Public WithEvents cmdTodDes_001 As VBLibrary.VB6CommandButton
    Public WithEvents SSTab1_TabPage2 As System.Windows.Forms.TabPage
    Public WithEvents lblDados_002 As VBLibrary.VB6Label
    Public WithEvents lstDados_002 As VBLibrary.VB6CheckedListBox
    Public WithEvents cmdTodSel_002 As VBLibrary.VB6CommandButton
    Public WithEvents cmdTodDes_002 As VBLibrary.VB6CommandButton
    Public WithEvents SSTab1_TabPage3 As System.Windows.Forms.TabPage
    Public WithEvents lblDados_003 As VBLibrary.VB6Label
    Public WithEvents lstDados_003 As VBLibrary.VB6CheckedListBox
    Public WithEvents cmdTodSel_003 As VBLibrary.VB6CommandButton
    Public WithEvents cmdTodDes_003 As VBLibrary.VB6CommandButton
    Public WithEvents SSTab1_TabPage4 As System.Windows.Forms.TabPage
    Public WithEvents lblDados_004 As VBLibrary.VB6Label
    Public WithEvents cmdTodDes_004 As VBLibrary.VB6CommandButton
    Public WithEvents cmdTodSel_004 As VBLibrary.VB6CommandButton
    Public WithEvents lstDados_004 As VBLibrary.VB6CheckedListBox
    Public WithEvents SSTab1_TabPage5 As System.Windows.Forms.TabPage
    Public WithEvents lblDados_005 As VBLibrary.VB6Label
    Public WithEvents lstDados_005 As VBLibrary.VB6CheckedListBox
    Public WithEvents cmdTodSel_005 As VBLibrary.VB6CommandButton
    Public WithEvents cmdTodDes_005 As VBLibrary.VB6CommandButton
    Public WithEvents SSTab1_TabPage6 As System.Windows.Forms.TabPage
    Public WithEvents lblDados_006 As VBLibrary.VB6Label
    Public WithEvents lstDados_006 As VBLibrary.VB6CheckedListBox
    Public WithEvents cmdTodDes_006 As VBLibrary.VB6CommandButton
    Public WithEvents cmdTodSel_006 As VBLibrary.VB6CommandButton
    Public WithEvents SSTab1_TabPage7 As System.Windows.Forms.TabPage
    Public WithEvents lblDados_008 As VBLibrary.VB6Label
    Public WithEvents lstDados_007 As VBLibrary.VB6CheckedListBox
    Public WithEvents cmdTodDes_007 As VBLibrary.VB6CommandButton
    Public WithEvents cmdTodSel_007 As VBLibrary.VB6CommandButton
    Public WithEvents SSTab1_TabPage8 As System.Windows.Forms.TabPage
    Public WithEvents cmdTodDes_008 As VBLibrary.VB6CommandButton
    Public WithEvents cmdTodSel_008 As VBLibrary.VB6CommandButton
    Public WithEvents lstDados_008 As VBLibrary.VB6CheckedListBox
    Public WithEvents lblDados_007 As VBLibrary.VB6Label
    Public WithEvents SSTab1_TabPage9 As System.Windows.Forms.TabPage
    Public WithEvents lblDados_009 As VBLibrary.VB6Label
    Public WithEvents cmdTodDes_009 As VBLibrary.VB6CommandButton
    Public WithEvents cmdTodSel_009 As VBLibrary.VB6CommandButton
    Public WithEvents lstDados_009 As VBLibrary.VB6CheckedListBox
    Public WithEvents SSTab1_TabPage10 As System.Windows.Forms.TabPage
    Public WithEvents SSTab1_TabPage11 As System.Windows.Forms.TabPage
    Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
    Public WithEvents chkAgrupaProcessosResp As VBLibrary.VB6CheckBox
#End Region
End Class
