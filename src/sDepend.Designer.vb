<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class sDepend
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponents()
	End Sub
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub InitializeComponents()
		Me.ObjectIsInitializing = True
		InitializeComponent()
		cmdPLst1 = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdPLst1_005, cmdPLst1_004, cmdPLst1_003})
		cmdOperDP = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdOperDP_000, cmdOperDP_005, cmdOperDP_001, cmdOperDP_002})
		Me.ObjectIsInitializing = False
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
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
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(sDepend))
        Me.cmdPLst1_005 = New VBLibrary.VB6CommandButton
        Me.PL1 = New CRPLst80.PL
        Me.cmdOperDP_000 = New VBLibrary.VB6CommandButton
        Me.cmdOperDP_005 = New VBLibrary.VB6CommandButton
        Me.SSTab1 = New VBLibrary.VB6SSTab
        Me.SSTab1_TabPage0 = New System.Windows.Forms.TabPage
        Me.grDep = New VBLibrary.VB6MSFlexGrid
        Me.cmdOperDP_001 = New VBLibrary.VB6CommandButton
        Me.cmdOperDP_002 = New VBLibrary.VB6CommandButton
        Me.lblDepSel = New VBLibrary.VB6Label
        Me.SSTab1_TabPage1 = New System.Windows.Forms.TabPage
        Me.Label17 = New VBLibrary.VB6Label
        Me.Label16 = New VBLibrary.VB6Label
        Me.Label15 = New VBLibrary.VB6Label
        Me.Label14 = New VBLibrary.VB6Label
        Me.Label13 = New VBLibrary.VB6Label
        Me.Label12 = New VBLibrary.VB6Label
        Me.Label11 = New VBLibrary.VB6Label
        Me.Label9 = New VBLibrary.VB6Label
        Me.Label8 = New VBLibrary.VB6Label
        Me.Label7 = New VBLibrary.VB6Label
        Me.Label10 = New VBLibrary.VB6Label
        Me.lblNacion = New VBLibrary.VB6Label
        Me.Label3 = New VBLibrary.VB6Label
        Me.Label4 = New VBLibrary.VB6Label
        Me.txeDtReinSF = New VBLibrary.VB6MaskEdBox
        Me.txeDtSuspSF = New VBLibrary.VB6MaskEdBox
        Me.txeDtEntrCertidao = New VBLibrary.VB6MaskEdBox
        Me.txeDtBaixa = New VBLibrary.VB6MaskEdBox
        Me.txNroSeqlSF = New VBLibrary.VB6TextBox
        Me.txNomeSF = New VBLibrary.VB6TextBox
        Me.cmdCancel = New VBLibrary.VB6CommandButton
        Me.txNroFolhaRegistro = New VBLibrary.VB6TextBox
        Me.txNroLivroRegistro = New VBLibrary.VB6TextBox
        Me.txNroRegistro = New VBLibrary.VB6TextBox
        Me.txCartorio = New VBLibrary.VB6TextBox
        Me.txEstadoNascim = New VBLibrary.VB6TextBox
        Me.txLocalNascim = New VBLibrary.VB6TextBox
        Me.txNacionalidade = New VBLibrary.VB6TextBox
        Me.cmdPLst1_003 = New VBLibrary.VB6CommandButton
        Me.cmdPLst1_004 = New VBLibrary.VB6CommandButton
        Me.cmdSalva = New VBLibrary.VB6CommandButton
        Me.SSTab1_TabPage2 = New System.Windows.Forms.TabPage
        Me.Label19 = New VBLibrary.VB6Label
        Me.Label20 = New VBLibrary.VB6Label
        Me.cmdCancVac = New VBLibrary.VB6CommandButton
        Me.cmdExclui = New VBLibrary.VB6CommandButton
        Me.cmdInclui = New VBLibrary.VB6CommandButton
        Me.cmdImpVac = New VBLibrary.VB6CommandButton
        Me.txNomeDepVc = New VBLibrary.VB6TextBox
        Me.txNroDepVc = New VBLibrary.VB6TextBox
        Me.grCot = New VBLibrary.VB6MSFlexGrid
        Me.txNroMatric = New VBLibrary.VB6TextBox
        Me.cbFilial = New VBLibrary.VB6ComboBox
        Me.cbTpPess = New VBLibrary.VB6ComboBox
        Me.cmdMostra = New VBLibrary.VB6CommandButton
        Me.Label2 = New VBLibrary.VB6Label
        Me.Label21 = New VBLibrary.VB6Label
        Me.lblFilial = New VBLibrary.VB6Label
        Me.txExibeNome = New VBLibrary.VB6Label
        Me.Label23 = New VBLibrary.VB6Label
        Me.Label22 = New VBLibrary.VB6Label
        Me.Label1 = New VBLibrary.VB6Label
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SSTab1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SSTab1.SuspendLayout()
        Me.SSTab1_TabPage0.SuspendLayout()
        CType(Me.grDep, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SSTab1_TabPage1.SuspendLayout()
        Me.SSTab1_TabPage2.SuspendLayout()
        CType(Me.grCot, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdPLst1_005
        '
        Me.cmdPLst1_005.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPLst1_005.DisabledPicture = CType(resources.GetObject("cmdPLst1_005.DisabledPicture"), System.Drawing.Image)
        Me.cmdPLst1_005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPLst1_005.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPLst1_005.Location = New System.Drawing.Point(188, 11)
        Me.cmdPLst1_005.Name = "cmdPLst1_005"
        Me.cmdPLst1_005.Picture = CType(resources.GetObject("cmdPLst1_005.Picture"), System.Drawing.Image)
        Me.cmdPLst1_005.Size = New System.Drawing.Size(24, 22)
        Me.cmdPLst1_005.TabIndex = 2
        Me.cmdPLst1_005.Text = "..."
        Me.cmdPLst1_005.UseVisualStyleBackColor = False
        '
        'PL1
        '
        Me.PL1.BackColor = System.Drawing.SystemColors.Control
        Me.PL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PL1.InvisibleAtRuntime = True
        Me.PL1.KeyPreview = True
        Me.PL1.Location = New System.Drawing.Point(416, 312)
        Me.PL1.Name = "PL1"
        Me.PL1.Size = New System.Drawing.Size(22, 22)
        Me.PL1.TabIndex = 3
        '
        'cmdOperDP_000
        '
        Me.cmdOperDP_000.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOperDP_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOperDP_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOperDP_000.Location = New System.Drawing.Point(520, 312)
        Me.cmdOperDP_000.Name = "cmdOperDP_000"
        Me.cmdOperDP_000.Size = New System.Drawing.Size(73, 22)
        Me.cmdOperDP_000.TabIndex = 27
        Me.cmdOperDP_000.Text = "&Sai"
        Me.cmdOperDP_000.UseVisualStyleBackColor = False
        '
        'cmdOperDP_005
        '
        Me.cmdOperDP_005.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOperDP_005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOperDP_005.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOperDP_005.Location = New System.Drawing.Point(444, 312)
        Me.cmdOperDP_005.Name = "cmdOperDP_005"
        Me.cmdOperDP_005.Size = New System.Drawing.Size(73, 22)
        Me.cmdOperDP_005.TabIndex = 28
        Me.cmdOperDP_005.Text = "Im&prime"
        Me.cmdOperDP_005.UseVisualStyleBackColor = False
        Me.cmdOperDP_005.Visible = False
        '
        'SSTab1
        '
        Me.SSTab1.Controls.Add(Me.SSTab1_TabPage0)
        Me.SSTab1.Controls.Add(Me.SSTab1_TabPage1)
        Me.SSTab1.Controls.Add(Me.SSTab1_TabPage2)
        Me.SSTab1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1.ItemSize = New System.Drawing.Size(62, 20)
        Me.SSTab1.Location = New System.Drawing.Point(8, 72)
        Me.SSTab1.Multiline = True
        Me.SSTab1.Name = "SSTab1"
        Me.SSTab1.SelectedIndex = 0
        Me.SSTab1.ShowToolTips = True
        Me.SSTab1.Size = New System.Drawing.Size(594, 234)
        Me.SSTab1.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.SSTab1.Tab = 0
        Me.SSTab1.TabCaptionAlignment = System.Drawing.StringAlignment.Center
        Me.SSTab1.TabIndex = 32
        Me.SSTab1.TabMaxWidth = 0.0!
        '
        'SSTab1_TabPage0
        '
        Me.SSTab1_TabPage0.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage0.Controls.Add(Me.grDep)
        Me.SSTab1_TabPage0.Controls.Add(Me.cmdOperDP_001)
        Me.SSTab1_TabPage0.Controls.Add(Me.cmdOperDP_002)
        Me.SSTab1_TabPage0.Controls.Add(Me.lblDepSel)
        Me.SSTab1_TabPage0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage0.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage0.Name = "SSTab1_TabPage0"
        Me.SSTab1_TabPage0.Size = New System.Drawing.Size(586, 206)
        Me.SSTab1_TabPage0.TabIndex = 0
        Me.SSTab1_TabPage0.Text = "Dependentes"
        '
        'grDep
        '
        Me.grDep.AllowBigSelection = False
        Me.grDep.AllowUserResizing = VBLibrary.MSFlexGridLib.AllowUserResizeSettings.flexResizeColumns
        Me.grDep.Appearance = VBLibrary.MSFlexGridLib.AppearanceSettings.flexFlat
        Me.grDep.BackColorBkg = System.Drawing.Color.Empty
        Me.grDep.BackColorFixed = System.Drawing.Color.Empty
        Me.grDep.BackColorSel = System.Drawing.Color.Empty
        Me.grDep.BorderStyle = VBLibrary.MSFlexGridLib.BorderStyleSettings.flexBorderNone
        Me.grDep.FocusRect = VBLibrary.MSFlexGridLib.FocusRectSettings.flexFocusNone
        Me.grDep.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grDep.ForeColorFixed = System.Drawing.Color.Empty
        Me.grDep.ForeColorSel = System.Drawing.Color.Empty
        Me.grDep.FormatString = Nothing
        Me.grDep.GridColor = System.Drawing.Color.Empty
        Me.grDep.GridColorFixed = System.Drawing.Color.Empty
        Me.grDep.GridLines = VBLibrary.MSFlexGridLib.GridLineSettings.flexGridNone
        Me.grDep.GridLinesFixed = VBLibrary.MSFlexGridLib.GridLineSettings.flexGridNone
        Me.grDep.GridLineWidth = 0
        Me.grDep.HighLight = VBLibrary.MSFlexGridLib.HighLightSettings.flexHighlightNever
        Me.grDep.Location = New System.Drawing.Point(8, 12)
        Me.grDep.Name = "grDep"
        Me.grDep.Redraw = False
        Me.grDep.SelectionMode = VBLibrary.MSFlexGridLib.SelectionModeSettings.flexSelectionByRow
        Me.grDep.Size = New System.Drawing.Size(573, 165)
        Me.grDep.TabIndex = 54
        '
        'cmdOperDP_001
        '
        Me.cmdOperDP_001.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOperDP_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOperDP_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOperDP_001.Location = New System.Drawing.Point(432, 180)
        Me.cmdOperDP_001.Name = "cmdOperDP_001"
        Me.cmdOperDP_001.Size = New System.Drawing.Size(73, 22)
        Me.cmdOperDP_001.TabIndex = 6
        Me.cmdOperDP_001.Text = "&Inclui"
        Me.cmdOperDP_001.UseVisualStyleBackColor = False
        '
        'cmdOperDP_002
        '
        Me.cmdOperDP_002.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOperDP_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOperDP_002.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOperDP_002.Location = New System.Drawing.Point(508, 180)
        Me.cmdOperDP_002.Name = "cmdOperDP_002"
        Me.cmdOperDP_002.Size = New System.Drawing.Size(73, 22)
        Me.cmdOperDP_002.TabIndex = 7
        Me.cmdOperDP_002.Text = "&Exclui"
        Me.cmdOperDP_002.UseVisualStyleBackColor = False
        '
        'lblDepSel
        '
        Me.lblDepSel.BackColor = System.Drawing.SystemColors.Control
        Me.lblDepSel.BorderStyle = VBLibrary.VB6BorderStyleConstants.vb6BSFixedSingle
        Me.lblDepSel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDepSel.ForeColor = System.Drawing.Color.Blue
        Me.lblDepSel.Location = New System.Drawing.Point(8, 182)
        Me.lblDepSel.Name = "lblDepSel"
        Me.lblDepSel.Size = New System.Drawing.Size(297, 17)
        Me.lblDepSel.TabIndex = 55
        '
        'SSTab1_TabPage1
        '
        Me.SSTab1_TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage1.Controls.Add(Me.Label17)
        Me.SSTab1_TabPage1.Controls.Add(Me.Label16)
        Me.SSTab1_TabPage1.Controls.Add(Me.Label15)
        Me.SSTab1_TabPage1.Controls.Add(Me.Label14)
        Me.SSTab1_TabPage1.Controls.Add(Me.Label13)
        Me.SSTab1_TabPage1.Controls.Add(Me.Label12)
        Me.SSTab1_TabPage1.Controls.Add(Me.Label11)
        Me.SSTab1_TabPage1.Controls.Add(Me.Label9)
        Me.SSTab1_TabPage1.Controls.Add(Me.Label8)
        Me.SSTab1_TabPage1.Controls.Add(Me.Label7)
        Me.SSTab1_TabPage1.Controls.Add(Me.Label10)
        Me.SSTab1_TabPage1.Controls.Add(Me.lblNacion)
        Me.SSTab1_TabPage1.Controls.Add(Me.Label3)
        Me.SSTab1_TabPage1.Controls.Add(Me.Label4)
        Me.SSTab1_TabPage1.Controls.Add(Me.txeDtReinSF)
        Me.SSTab1_TabPage1.Controls.Add(Me.txeDtSuspSF)
        Me.SSTab1_TabPage1.Controls.Add(Me.txeDtEntrCertidao)
        Me.SSTab1_TabPage1.Controls.Add(Me.txeDtBaixa)
        Me.SSTab1_TabPage1.Controls.Add(Me.txNroSeqlSF)
        Me.SSTab1_TabPage1.Controls.Add(Me.txNomeSF)
        Me.SSTab1_TabPage1.Controls.Add(Me.cmdCancel)
        Me.SSTab1_TabPage1.Controls.Add(Me.txNroFolhaRegistro)
        Me.SSTab1_TabPage1.Controls.Add(Me.txNroLivroRegistro)
        Me.SSTab1_TabPage1.Controls.Add(Me.txNroRegistro)
        Me.SSTab1_TabPage1.Controls.Add(Me.txCartorio)
        Me.SSTab1_TabPage1.Controls.Add(Me.txEstadoNascim)
        Me.SSTab1_TabPage1.Controls.Add(Me.txLocalNascim)
        Me.SSTab1_TabPage1.Controls.Add(Me.txNacionalidade)
        Me.SSTab1_TabPage1.Controls.Add(Me.cmdPLst1_003)
        Me.SSTab1_TabPage1.Controls.Add(Me.cmdPLst1_004)
        Me.SSTab1_TabPage1.Controls.Add(Me.cmdSalva)
        Me.SSTab1_TabPage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage1.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage1.Name = "SSTab1_TabPage1"
        Me.SSTab1_TabPage1.Size = New System.Drawing.Size(586, 206)
        Me.SSTab1_TabPage1.TabIndex = 1
        Me.SSTab1_TabPage1.Text = "Salário Família"
        '
        'Label17
        '
        Me.Label17.Appearance = VBLibrary.VB6AppearanceConstants.vb6APFlat
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.SystemColors.Window
        Me.Label17.BackStyle = VBLibrary.VB6BackStyleConstants.vb6BSTransparent
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label17.Location = New System.Drawing.Point(36, 11)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(89, 13)
        Me.Label17.TabIndex = 34
        Me.Label17.Text = "Nro. Dependente"
        '
        'Label16
        '
        Me.Label16.Appearance = VBLibrary.VB6AppearanceConstants.vb6APFlat
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.SystemColors.Window
        Me.Label16.BackStyle = VBLibrary.VB6BackStyleConstants.vb6BSTransparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label16.Location = New System.Drawing.Point(318, 131)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(59, 13)
        Me.Label16.TabIndex = 35
        Me.Label16.Text = "Data Baixa"
        '
        'Label15
        '
        Me.Label15.Appearance = VBLibrary.VB6AppearanceConstants.vb6APFlat
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.SystemColors.Window
        Me.Label15.BackStyle = VBLibrary.VB6BackStyleConstants.vb6BSTransparent
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label15.Location = New System.Drawing.Point(28, 131)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(97, 13)
        Me.Label15.TabIndex = 36
        Me.Label15.Text = "Data Entr. Certidão"
        '
        'Label14
        '
        Me.Label14.Appearance = VBLibrary.VB6AppearanceConstants.vb6APFlat
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.SystemColors.Window
        Me.Label14.BackStyle = VBLibrary.VB6BackStyleConstants.vb6BSTransparent
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label14.Location = New System.Drawing.Point(279, 107)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(98, 13)
        Me.Label14.TabIndex = 37
        Me.Label14.Text = "Nro. Folha Registro"
        '
        'Label13
        '
        Me.Label13.Appearance = VBLibrary.VB6AppearanceConstants.vb6APFlat
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.SystemColors.Window
        Me.Label13.BackStyle = VBLibrary.VB6BackStyleConstants.vb6BSTransparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label13.Location = New System.Drawing.Point(30, 107)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(95, 13)
        Me.Label13.TabIndex = 38
        Me.Label13.Text = "Nro. Livro Registro"
        '
        'Label12
        '
        Me.Label12.Appearance = VBLibrary.VB6AppearanceConstants.vb6APFlat
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.SystemColors.Window
        Me.Label12.BackStyle = VBLibrary.VB6BackStyleConstants.vb6BSTransparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label12.Location = New System.Drawing.Point(308, 83)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(69, 13)
        Me.Label12.TabIndex = 39
        Me.Label12.Text = "Nro. Registro"
        '
        'Label11
        '
        Me.Label11.Appearance = VBLibrary.VB6AppearanceConstants.vb6APFlat
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.SystemColors.Window
        Me.Label11.BackStyle = VBLibrary.VB6BackStyleConstants.vb6BSTransparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label11.Location = New System.Drawing.Point(82, 83)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(43, 13)
        Me.Label11.TabIndex = 40
        Me.Label11.Text = "Cartório"
        '
        'Label9
        '
        Me.Label9.Appearance = VBLibrary.VB6AppearanceConstants.vb6APFlat
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.SystemColors.Window
        Me.Label9.BackStyle = VBLibrary.VB6BackStyleConstants.vb6BSTransparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label9.Location = New System.Drawing.Point(18, 59)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(107, 13)
        Me.Label9.TabIndex = 41
        Me.Label9.Text = "Local de Nascimento"
        '
        'Label8
        '
        Me.Label8.Appearance = VBLibrary.VB6AppearanceConstants.vb6APFlat
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.SystemColors.Window
        Me.Label8.BackStyle = VBLibrary.VB6BackStyleConstants.vb6BSTransparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label8.Location = New System.Drawing.Point(50, 35)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(75, 13)
        Me.Label8.TabIndex = 42
        Me.Label8.Text = "Nacionalidade"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.BackStyle = VBLibrary.VB6BackStyleConstants.vb6BSTransparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(226, 11)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(35, 13)
        Me.Label7.TabIndex = 43
        Me.Label7.Text = "Nome"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.BackStyle = VBLibrary.VB6BackStyleConstants.vb6BSTransparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(356, 59)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(21, 13)
        Me.Label10.TabIndex = 44
        Me.Label10.Text = "UF"
        '
        'lblNacion
        '
        Me.lblNacion.BackColor = System.Drawing.SystemColors.Control
        Me.lblNacion.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNacion.ForeColor = System.Drawing.Color.Blue
        Me.lblNacion.Location = New System.Drawing.Point(204, 35)
        Me.lblNacion.Name = "lblNacion"
        Me.lblNacion.Size = New System.Drawing.Size(265, 13)
        Me.lblNacion.TabIndex = 46
        Me.lblNacion.Text = "Nacion"
        '
        'Label3
        '
        Me.Label3.Appearance = VBLibrary.VB6AppearanceConstants.vb6APFlat
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Window
        Me.Label3.BackStyle = VBLibrary.VB6BackStyleConstants.vb6BSTransparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label3.Location = New System.Drawing.Point(7, 155)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(118, 13)
        Me.Label3.TabIndex = 57
        Me.Label3.Text = "Suspensão Sal. Família"
        '
        'Label4
        '
        Me.Label4.Appearance = VBLibrary.VB6AppearanceConstants.vb6APFlat
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Window
        Me.Label4.BackStyle = VBLibrary.VB6BackStyleConstants.vb6BSTransparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label4.Location = New System.Drawing.Point(238, 155)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(139, 13)
        Me.Label4.TabIndex = 58
        Me.Label4.Text = "Reinício Pagto. Sal. Família"
        '
        'txeDtReinSF
        '
        Me.txeDtReinSF.AllowPromptAsInput = False
        Me.txeDtReinSF.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.txeDtReinSF.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeDtReinSF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeDtReinSF.HidePromptOnLeave = True
        Me.txeDtReinSF.Location = New System.Drawing.Point(380, 152)
        Me.txeDtReinSF.Name = "txeDtReinSF"
        Me.txeDtReinSF.ResetOnPrompt = False
        Me.txeDtReinSF.ResetOnSpace = False
        Me.txeDtReinSF.Size = New System.Drawing.Size(105, 20)
        Me.txeDtReinSF.TabIndex = 20
        Me.txeDtReinSF.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'txeDtSuspSF
        '
        Me.txeDtSuspSF.AllowPromptAsInput = False
        Me.txeDtSuspSF.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.txeDtSuspSF.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeDtSuspSF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeDtSuspSF.HidePromptOnLeave = True
        Me.txeDtSuspSF.Location = New System.Drawing.Point(128, 152)
        Me.txeDtSuspSF.Name = "txeDtSuspSF"
        Me.txeDtSuspSF.ResetOnPrompt = False
        Me.txeDtSuspSF.ResetOnSpace = False
        Me.txeDtSuspSF.Size = New System.Drawing.Size(97, 20)
        Me.txeDtSuspSF.TabIndex = 19
        Me.txeDtSuspSF.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'txeDtEntrCertidao
        '
        Me.txeDtEntrCertidao.AllowPromptAsInput = False
        Me.txeDtEntrCertidao.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.txeDtEntrCertidao.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeDtEntrCertidao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeDtEntrCertidao.HidePromptOnLeave = True
        Me.txeDtEntrCertidao.Location = New System.Drawing.Point(128, 128)
        Me.txeDtEntrCertidao.Name = "txeDtEntrCertidao"
        Me.txeDtEntrCertidao.ResetOnPrompt = False
        Me.txeDtEntrCertidao.ResetOnSpace = False
        Me.txeDtEntrCertidao.Size = New System.Drawing.Size(97, 20)
        Me.txeDtEntrCertidao.TabIndex = 17
        Me.txeDtEntrCertidao.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'txeDtBaixa
        '
        Me.txeDtBaixa.AllowPromptAsInput = False
        Me.txeDtBaixa.ClipMode = VBLibrary.MSMask.ClipModeConstants.mskExcludeLiterals
        Me.txeDtBaixa.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeDtBaixa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeDtBaixa.HidePromptOnLeave = True
        Me.txeDtBaixa.Location = New System.Drawing.Point(380, 128)
        Me.txeDtBaixa.Name = "txeDtBaixa"
        Me.txeDtBaixa.ResetOnPrompt = False
        Me.txeDtBaixa.ResetOnSpace = False
        Me.txeDtBaixa.Size = New System.Drawing.Size(105, 20)
        Me.txeDtBaixa.TabIndex = 18
        Me.txeDtBaixa.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'txNroSeqlSF
        '
        Me.txNroSeqlSF.Enabled = False
        Me.txNroSeqlSF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txNroSeqlSF.Location = New System.Drawing.Point(128, 8)
        Me.txNroSeqlSF.MaxLength = 5
        Me.txNroSeqlSF.Name = "txNroSeqlSF"
        Me.txNroSeqlSF.Size = New System.Drawing.Size(65, 20)
        Me.txNroSeqlSF.TabIndex = 8
        Me.txNroSeqlSF.TabStop = False
        '
        'txNomeSF
        '
        Me.txNomeSF.Enabled = False
        Me.txNomeSF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txNomeSF.Location = New System.Drawing.Point(264, 8)
        Me.txNomeSF.MaxLength = 40
        Me.txNomeSF.Name = "txNomeSF"
        Me.txNomeSF.Size = New System.Drawing.Size(294, 20)
        Me.txNomeSF.TabIndex = 9
        Me.txNomeSF.TabStop = False
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Enabled = False
        Me.cmdCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Location = New System.Drawing.Point(504, 180)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(73, 22)
        Me.cmdCancel.TabIndex = 22
        Me.cmdCancel.Text = "Cance&la"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'txNroFolhaRegistro
        '
        Me.txNroFolhaRegistro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txNroFolhaRegistro.Location = New System.Drawing.Point(380, 104)
        Me.txNroFolhaRegistro.MaxLength = 20
        Me.txNroFolhaRegistro.Name = "txNroFolhaRegistro"
        Me.txNroFolhaRegistro.Size = New System.Drawing.Size(105, 20)
        Me.txNroFolhaRegistro.TabIndex = 16
        '
        'txNroLivroRegistro
        '
        Me.txNroLivroRegistro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txNroLivroRegistro.Location = New System.Drawing.Point(128, 104)
        Me.txNroLivroRegistro.MaxLength = 20
        Me.txNroLivroRegistro.Name = "txNroLivroRegistro"
        Me.txNroLivroRegistro.Size = New System.Drawing.Size(97, 20)
        Me.txNroLivroRegistro.TabIndex = 15
        '
        'txNroRegistro
        '
        Me.txNroRegistro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txNroRegistro.Location = New System.Drawing.Point(380, 80)
        Me.txNroRegistro.MaxLength = 20
        Me.txNroRegistro.Name = "txNroRegistro"
        Me.txNroRegistro.Size = New System.Drawing.Size(177, 20)
        Me.txNroRegistro.TabIndex = 14
        '
        'txCartorio
        '
        Me.txCartorio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCartorio.Location = New System.Drawing.Point(128, 80)
        Me.txCartorio.MaxLength = 20
        Me.txCartorio.Name = "txCartorio"
        Me.txCartorio.Size = New System.Drawing.Size(177, 20)
        Me.txCartorio.TabIndex = 13
        '
        'txEstadoNascim
        '
        Me.txEstadoNascim.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txEstadoNascim.Location = New System.Drawing.Point(380, 56)
        Me.txEstadoNascim.Name = "txEstadoNascim"
        Me.txEstadoNascim.Size = New System.Drawing.Size(41, 20)
        Me.txEstadoNascim.TabIndex = 29
        '
        'txLocalNascim
        '
        Me.txLocalNascim.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txLocalNascim.Location = New System.Drawing.Point(128, 56)
        Me.txLocalNascim.MaxLength = 30
        Me.txLocalNascim.Name = "txLocalNascim"
        Me.txLocalNascim.Size = New System.Drawing.Size(177, 20)
        Me.txLocalNascim.TabIndex = 11
        '
        'txNacionalidade
        '
        Me.txNacionalidade.Enabled = False
        Me.txNacionalidade.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txNacionalidade.Location = New System.Drawing.Point(128, 32)
        Me.txNacionalidade.Name = "txNacionalidade"
        Me.txNacionalidade.Size = New System.Drawing.Size(45, 20)
        Me.txNacionalidade.TabIndex = 33
        Me.txNacionalidade.TabStop = False
        '
        'cmdPLst1_003
        '
        Me.cmdPLst1_003.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPLst1_003.DisabledPicture = CType(resources.GetObject("cmdPLst1_003.DisabledPicture"), System.Drawing.Image)
        Me.cmdPLst1_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPLst1_003.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPLst1_003.Location = New System.Drawing.Point(176, 31)
        Me.cmdPLst1_003.Name = "cmdPLst1_003"
        Me.cmdPLst1_003.Picture = CType(resources.GetObject("cmdPLst1_003.Picture"), System.Drawing.Image)
        Me.cmdPLst1_003.Size = New System.Drawing.Size(24, 22)
        Me.cmdPLst1_003.TabIndex = 10
        Me.cmdPLst1_003.Text = "..."
        Me.cmdPLst1_003.UseVisualStyleBackColor = False
        '
        'cmdPLst1_004
        '
        Me.cmdPLst1_004.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPLst1_004.DisabledPicture = CType(resources.GetObject("cmdPLst1_004.DisabledPicture"), System.Drawing.Image)
        Me.cmdPLst1_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPLst1_004.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPLst1_004.Location = New System.Drawing.Point(424, 55)
        Me.cmdPLst1_004.Name = "cmdPLst1_004"
        Me.cmdPLst1_004.Picture = CType(resources.GetObject("cmdPLst1_004.Picture"), System.Drawing.Image)
        Me.cmdPLst1_004.Size = New System.Drawing.Size(24, 22)
        Me.cmdPLst1_004.TabIndex = 12
        Me.cmdPLst1_004.Text = "..."
        Me.cmdPLst1_004.UseVisualStyleBackColor = False
        '
        'cmdSalva
        '
        Me.cmdSalva.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSalva.Enabled = False
        Me.cmdSalva.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSalva.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSalva.Location = New System.Drawing.Point(428, 180)
        Me.cmdSalva.Name = "cmdSalva"
        Me.cmdSalva.Size = New System.Drawing.Size(73, 22)
        Me.cmdSalva.TabIndex = 21
        Me.cmdSalva.Text = "Sal&va"
        Me.cmdSalva.UseVisualStyleBackColor = False
        '
        'SSTab1_TabPage2
        '
        Me.SSTab1_TabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.SSTab1_TabPage2.Controls.Add(Me.Label19)
        Me.SSTab1_TabPage2.Controls.Add(Me.Label20)
        Me.SSTab1_TabPage2.Controls.Add(Me.cmdCancVac)
        Me.SSTab1_TabPage2.Controls.Add(Me.cmdExclui)
        Me.SSTab1_TabPage2.Controls.Add(Me.cmdInclui)
        Me.SSTab1_TabPage2.Controls.Add(Me.cmdImpVac)
        Me.SSTab1_TabPage2.Controls.Add(Me.txNomeDepVc)
        Me.SSTab1_TabPage2.Controls.Add(Me.txNroDepVc)
        Me.SSTab1_TabPage2.Controls.Add(Me.grCot)
        Me.SSTab1_TabPage2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SSTab1_TabPage2.Location = New System.Drawing.Point(4, 24)
        Me.SSTab1_TabPage2.Name = "SSTab1_TabPage2"
        Me.SSTab1_TabPage2.Size = New System.Drawing.Size(586, 206)
        Me.SSTab1_TabPage2.TabIndex = 2
        Me.SSTab1_TabPage2.Text = "Vacinas"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.SystemColors.Control
        Me.Label19.BackStyle = VBLibrary.VB6BackStyleConstants.vb6BSTransparent
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(206, 11)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(35, 13)
        Me.Label19.TabIndex = 49
        Me.Label19.Text = "Nome"
        '
        'Label20
        '
        Me.Label20.Appearance = VBLibrary.VB6AppearanceConstants.vb6APFlat
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.SystemColors.Window
        Me.Label20.BackStyle = VBLibrary.VB6BackStyleConstants.vb6BSTransparent
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label20.Location = New System.Drawing.Point(8, 11)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(89, 13)
        Me.Label20.TabIndex = 50
        Me.Label20.Text = "Nro. Dependente"
        '
        'cmdCancVac
        '
        Me.cmdCancVac.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancVac.Enabled = False
        Me.cmdCancVac.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancVac.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancVac.Location = New System.Drawing.Point(488, 116)
        Me.cmdCancVac.Name = "cmdCancVac"
        Me.cmdCancVac.Size = New System.Drawing.Size(73, 22)
        Me.cmdCancVac.TabIndex = 25
        Me.cmdCancVac.Text = "&Cancela"
        Me.cmdCancVac.UseVisualStyleBackColor = False
        '
        'cmdExclui
        '
        Me.cmdExclui.BackColor = System.Drawing.SystemColors.Control
        Me.cmdExclui.Enabled = False
        Me.cmdExclui.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExclui.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExclui.Location = New System.Drawing.Point(488, 84)
        Me.cmdExclui.Name = "cmdExclui"
        Me.cmdExclui.Size = New System.Drawing.Size(73, 22)
        Me.cmdExclui.TabIndex = 24
        Me.cmdExclui.TabStop = False
        Me.cmdExclui.Text = "&Exclui"
        Me.cmdExclui.UseVisualStyleBackColor = False
        '
        'cmdInclui
        '
        Me.cmdInclui.BackColor = System.Drawing.SystemColors.Control
        Me.cmdInclui.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdInclui.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdInclui.Location = New System.Drawing.Point(488, 52)
        Me.cmdInclui.Name = "cmdInclui"
        Me.cmdInclui.Size = New System.Drawing.Size(73, 22)
        Me.cmdInclui.TabIndex = 23
        Me.cmdInclui.Text = "&Inclui"
        Me.cmdInclui.UseVisualStyleBackColor = False
        '
        'cmdImpVac
        '
        Me.cmdImpVac.BackColor = System.Drawing.SystemColors.Control
        Me.cmdImpVac.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdImpVac.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdImpVac.Location = New System.Drawing.Point(488, 148)
        Me.cmdImpVac.Name = "cmdImpVac"
        Me.cmdImpVac.Size = New System.Drawing.Size(73, 22)
        Me.cmdImpVac.TabIndex = 26
        Me.cmdImpVac.Text = "Im&prime"
        Me.cmdImpVac.UseVisualStyleBackColor = False
        '
        'txNomeDepVc
        '
        Me.txNomeDepVc.Enabled = False
        Me.txNomeDepVc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txNomeDepVc.Location = New System.Drawing.Point(244, 8)
        Me.txNomeDepVc.MaxLength = 40
        Me.txNomeDepVc.Name = "txNomeDepVc"
        Me.txNomeDepVc.Size = New System.Drawing.Size(266, 20)
        Me.txNomeDepVc.TabIndex = 47
        Me.txNomeDepVc.TabStop = False
        '
        'txNroDepVc
        '
        Me.txNroDepVc.Enabled = False
        Me.txNroDepVc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txNroDepVc.Location = New System.Drawing.Point(100, 8)
        Me.txNroDepVc.MaxLength = 5
        Me.txNroDepVc.Name = "txNroDepVc"
        Me.txNroDepVc.Size = New System.Drawing.Size(65, 20)
        Me.txNroDepVc.TabIndex = 48
        Me.txNroDepVc.TabStop = False
        '
        'grCot
        '
        Me.grCot.AllowBigSelection = False
        Me.grCot.AllowUserResizing = VBLibrary.MSFlexGridLib.AllowUserResizeSettings.flexResizeColumns
        Me.grCot.Appearance = VBLibrary.MSFlexGridLib.AppearanceSettings.flexFlat
        Me.grCot.BackColorBkg = System.Drawing.Color.Empty
        Me.grCot.BackColorFixed = System.Drawing.Color.Empty
        Me.grCot.BackColorSel = System.Drawing.Color.Empty
        Me.grCot.BorderStyle = VBLibrary.MSFlexGridLib.BorderStyleSettings.flexBorderNone
        Me.grCot.FocusRect = VBLibrary.MSFlexGridLib.FocusRectSettings.flexFocusNone
        Me.grCot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grCot.ForeColorFixed = System.Drawing.Color.Empty
        Me.grCot.ForeColorSel = System.Drawing.Color.Empty
        Me.grCot.FormatString = Nothing
        Me.grCot.GridColor = System.Drawing.Color.Empty
        Me.grCot.GridColorFixed = System.Drawing.Color.Empty
        Me.grCot.GridLines = VBLibrary.MSFlexGridLib.GridLineSettings.flexGridNone
        Me.grCot.GridLinesFixed = VBLibrary.MSFlexGridLib.GridLineSettings.flexGridNone
        Me.grCot.GridLineWidth = 0
        Me.grCot.HighLight = VBLibrary.MSFlexGridLib.HighLightSettings.flexHighlightNever
        Me.grCot.Location = New System.Drawing.Point(8, 32)
        Me.grCot.Name = "grCot"
        Me.grCot.Redraw = False
        Me.grCot.Size = New System.Drawing.Size(439, 169)
        Me.grCot.TabIndex = 53
        '
        'txNroMatric
        '
        Me.txNroMatric.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txNroMatric.Location = New System.Drawing.Point(104, 12)
        Me.txNroMatric.MaxLength = 10
        Me.txNroMatric.Name = "txNroMatric"
        Me.txNroMatric.Size = New System.Drawing.Size(81, 20)
        Me.txNroMatric.TabIndex = 1
        Me.txNroMatric.Text = " "
        '
        'cbFilial
        '
        Me.cbFilial.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFilial.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbFilial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFilial.Location = New System.Drawing.Point(290, 11)
        Me.cbFilial.Name = "cbFilial"
        Me.cbFilial.Size = New System.Drawing.Size(73, 21)
        Me.cbFilial.Style = VBLibrary.VBRUN.ComboBoxConstants.vbComboDropdownList
        Me.cbFilial.TabIndex = 4
        Me.cbFilial.Visible = False
        '
        'cbTpPess
        '
        Me.cbTpPess.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTpPess.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbTpPess.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTpPess.Location = New System.Drawing.Point(437, 13)
        Me.cbTpPess.Name = "cbTpPess"
        Me.cbTpPess.Size = New System.Drawing.Size(160, 21)
        Me.cbTpPess.Style = VBLibrary.VBRUN.ComboBoxConstants.vbComboDropdownList
        Me.cbTpPess.TabIndex = 5
        Me.cbTpPess.Visible = False
        '
        'cmdMostra
        '
        Me.cmdMostra.BackColor = System.Drawing.SystemColors.Control
        Me.cmdMostra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdMostra.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdMostra.Location = New System.Drawing.Point(213, 11)
        Me.cmdMostra.Name = "cmdMostra"
        Me.cmdMostra.Size = New System.Drawing.Size(73, 22)
        Me.cmdMostra.TabIndex = 3
        Me.cmdMostra.Text = "&Mostra"
        Me.cmdMostra.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(11, 312)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(152, 13)
        Me.Label2.TabIndex = 56
        Me.Label2.Text = "N*  = ultrapassou a idade limite"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.SystemColors.Control
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(343, 42)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(53, 13)
        Me.Label21.TabIndex = 52
        Me.Label21.Text = "Filial atual"
        '
        'lblFilial
        '
        Me.lblFilial.BackColor = System.Drawing.SystemColors.Control
        Me.lblFilial.BorderStyle = VBLibrary.VB6BorderStyleConstants.vb6BSFixedSingle
        Me.lblFilial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFilial.ForeColor = System.Drawing.Color.Blue
        Me.lblFilial.Location = New System.Drawing.Point(400, 40)
        Me.lblFilial.Name = "lblFilial"
        Me.lblFilial.Size = New System.Drawing.Size(53, 19)
        Me.lblFilial.TabIndex = 51
        Me.lblFilial.Text = "filial"
        '
        'txExibeNome
        '
        Me.txExibeNome.BackColor = System.Drawing.SystemColors.Control
        Me.txExibeNome.BorderStyle = VBLibrary.VB6BorderStyleConstants.vb6BSFixedSingle
        Me.txExibeNome.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txExibeNome.ForeColor = System.Drawing.Color.Blue
        Me.txExibeNome.Location = New System.Drawing.Point(8, 40)
        Me.txExibeNome.Name = "txExibeNome"
        Me.txExibeNome.Size = New System.Drawing.Size(317, 19)
        Me.txExibeNome.TabIndex = 45
        '
        'Label23
        '
        Me.Label23.Appearance = VBLibrary.VB6AppearanceConstants.vb6APFlat
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.SystemColors.Window
        Me.Label23.BackStyle = VBLibrary.VB6BackStyleConstants.vb6BSTransparent
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label23.Location = New System.Drawing.Point(8, 15)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(93, 13)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "Cód. Pre-Cadastro"
        '
        'Label22
        '
        Me.Label22.Appearance = VBLibrary.VB6AppearanceConstants.vb6APFlat
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.SystemColors.Window
        Me.Label22.BackStyle = VBLibrary.VB6BackStyleConstants.vb6BSTransparent
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label22.Location = New System.Drawing.Point(368, 15)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(66, 13)
        Me.Label22.TabIndex = 31
        Me.Label22.Text = "Tipo Pessoa"
        Me.Label22.Visible = False
        '
        'Label1
        '
        Me.Label1.Appearance = VBLibrary.VB6AppearanceConstants.vb6APFlat
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Window
        Me.Label1.BackStyle = VBLibrary.VB6BackStyleConstants.vb6BSTransparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label1.Location = New System.Drawing.Point(260, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(27, 13)
        Me.Label1.TabIndex = 30
        Me.Label1.Text = "Filial"
        Me.Label1.Visible = False
        '
        'sDepend
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
        Me.ClientSize = New System.Drawing.Size(607, 347)
        Me.Controls.Add(Me.cmdPLst1_005)
        Me.Controls.Add(Me.PL1)
        Me.Controls.Add(Me.cmdOperDP_000)
        Me.Controls.Add(Me.cmdOperDP_005)
        Me.Controls.Add(Me.SSTab1)
        Me.Controls.Add(Me.txNroMatric)
        Me.Controls.Add(Me.cbFilial)
        Me.Controls.Add(Me.cbTpPess)
        Me.Controls.Add(Me.cmdMostra)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.lblFilial)
        Me.Controls.Add(Me.txExibeNome)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label1)
        Me.HelpContextID = 308000
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(26, 73)
        Me.MaxButton = False
        Me.MDIChild = True
        Me.Name = "sDepend"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Tag = "4202000"
        Me.Text = "Dependente"
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SSTab1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SSTab1.ResumeLayout(False)
        Me.SSTab1_TabPage0.ResumeLayout(False)
        CType(Me.grDep, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SSTab1_TabPage1.ResumeLayout(False)
        Me.SSTab1_TabPage1.PerformLayout()
        Me.SSTab1_TabPage2.ResumeLayout(False)
        Me.SSTab1_TabPage2.PerformLayout()
        CType(Me.grCot, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public cmdPLst1 As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
    Public cmdOperDP As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
    Public WithEvents cmdPLst1_005 As VBLibrary.VB6CommandButton
	Public WithEvents PL1 As CRPLst80.PL
	Public WithEvents cmdOperDP_000 As VBLibrary.VB6CommandButton
	Public WithEvents cmdOperDP_005 As VBLibrary.VB6CommandButton
	Public WithEvents SSTab1 As VBLibrary.VB6SSTab
	Public WithEvents SSTab1_TabPage0 As System.Windows.Forms.TabPage
	Public WithEvents grDep As VBLibrary.VB6MSFlexGrid
	Public WithEvents cmdOperDP_001 As VBLibrary.VB6CommandButton
	Public WithEvents cmdOperDP_002 As VBLibrary.VB6CommandButton
	Public WithEvents lblDepSel As VBLibrary.VB6Label
	Public WithEvents SSTab1_TabPage1 As System.Windows.Forms.TabPage
	Public WithEvents Label17 As VBLibrary.VB6Label
	Public WithEvents Label16 As VBLibrary.VB6Label
	Public WithEvents Label15 As VBLibrary.VB6Label
	Public WithEvents Label14 As VBLibrary.VB6Label
	Public WithEvents Label13 As VBLibrary.VB6Label
	Public WithEvents Label12 As VBLibrary.VB6Label
	Public WithEvents Label11 As VBLibrary.VB6Label
	Public WithEvents Label9 As VBLibrary.VB6Label
	Public WithEvents Label8 As VBLibrary.VB6Label
	Public WithEvents Label7 As VBLibrary.VB6Label
	Public WithEvents Label10 As VBLibrary.VB6Label
	Public WithEvents lblNacion As VBLibrary.VB6Label
	Public WithEvents Label3 As VBLibrary.VB6Label
	Public WithEvents Label4 As VBLibrary.VB6Label
	Public WithEvents txeDtReinSF As VBLibrary.VB6MaskEdBox
	Public WithEvents txeDtSuspSF As VBLibrary.VB6MaskEdBox
	Public WithEvents txeDtEntrCertidao As VBLibrary.VB6MaskEdBox
	Public WithEvents txeDtBaixa As VBLibrary.VB6MaskEdBox
	Public WithEvents txNroSeqlSF As VBLibrary.VB6TextBox
	Public WithEvents txNomeSF As VBLibrary.VB6TextBox
	Public WithEvents cmdCancel As VBLibrary.VB6CommandButton
	Public WithEvents txNroFolhaRegistro As VBLibrary.VB6TextBox
	Public WithEvents txNroLivroRegistro As VBLibrary.VB6TextBox
	Public WithEvents txNroRegistro As VBLibrary.VB6TextBox
	Public WithEvents txCartorio As VBLibrary.VB6TextBox
	Public WithEvents txEstadoNascim As VBLibrary.VB6TextBox
	Public WithEvents txLocalNascim As VBLibrary.VB6TextBox
	Public WithEvents txNacionalidade As VBLibrary.VB6TextBox
	Public WithEvents cmdPLst1_003 As VBLibrary.VB6CommandButton
	Public WithEvents cmdPLst1_004 As VBLibrary.VB6CommandButton
	Public WithEvents cmdSalva As VBLibrary.VB6CommandButton
	Public WithEvents SSTab1_TabPage2 As System.Windows.Forms.TabPage
	Public WithEvents Label19 As VBLibrary.VB6Label
	Public WithEvents Label20 As VBLibrary.VB6Label
	Public WithEvents cmdCancVac As VBLibrary.VB6CommandButton
	Public WithEvents cmdExclui As VBLibrary.VB6CommandButton
	Public WithEvents cmdInclui As VBLibrary.VB6CommandButton
	Public WithEvents cmdImpVac As VBLibrary.VB6CommandButton
	Public WithEvents txNomeDepVc As VBLibrary.VB6TextBox
	Public WithEvents txNroDepVc As VBLibrary.VB6TextBox
	Public WithEvents grCot As VBLibrary.VB6MSFlexGrid
	Public WithEvents txNroMatric As VBLibrary.VB6TextBox
	Public WithEvents cbFilial As VBLibrary.VB6ComboBox
	Public WithEvents cbTpPess As VBLibrary.VB6ComboBox
	Public WithEvents cmdMostra As VBLibrary.VB6CommandButton
	Public WithEvents Label2 As VBLibrary.VB6Label
	Public WithEvents Label21 As VBLibrary.VB6Label
	Public WithEvents lblFilial As VBLibrary.VB6Label
	Public WithEvents txExibeNome As VBLibrary.VB6Label
	Public WithEvents Label23 As VBLibrary.VB6Label
	Public WithEvents Label22 As VBLibrary.VB6Label
	Public WithEvents Label1 As VBLibrary.VB6Label
#End Region 
End Class
