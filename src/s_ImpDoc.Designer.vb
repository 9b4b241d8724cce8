<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class s_ImpDoc

    Public cmdPlist As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponents()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub InitializeComponents()
        Me.ObjectIsInitializing = True
        InitializeComponent()

        'Initialize our VB6 ControlArray 
        Me.cmdPlist = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdPlist_003, cmdPlist_002, cmdPlist_001, cmdPlist_000, cmdPlist_004, cmdPlist_005})
        Me.ObjectIsInitializing = False
    End Sub


    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub


    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public WithEvents Frame2 As VBLibrary.VB6Frame
    Public WithEvents txTpPess As VBLibrary.VB6TextBox
    Public WithEvents cmdPlist_003 As VBLibrary.VB6CommandButton
    Public WithEvents txFil As VBLibrary.VB6TextBox
    Public WithEvents cmdPlist_002 As VBLibrary.VB6CommandButton
    Public WithEvents txEmp As VBLibrary.VB6TextBox
    Public WithEvents cmdPlist_001 As VBLibrary.VB6CommandButton
    Public WithEvents txLote As VBLibrary.VB6TextBox
    Public WithEvents cmdPlist_000 As VBLibrary.VB6CommandButton
    Public WithEvents txMatric As VBLibrary.VB6TextBox
    Public WithEvents cmdPlist_004 As VBLibrary.VB6CommandButton
    Public WithEvents Frame1 As VBLibrary.VB6Frame
    Public WithEvents txeDataInicio As VBLibrary.VB6MaskEdBox
    Public WithEvents txeDataFinal As VBLibrary.VB6MaskEdBox
    Public WithEvents Label2 As VBLibrary.VB6Label
    Public WithEvents Label4 As VBLibrary.VB6Label
    Public WithEvents PL1 As CRPLst80.PL
    Public WithEvents Label97 As VBLibrary.VB6Label
    Public WithEvents Label95 As VBLibrary.VB6Label
    Public WithEvents Label94 As VBLibrary.VB6Label
    Public WithEvents Label96 As VBLibrary.VB6Label
    Public WithEvents Label3 As VBLibrary.VB6Label
    Public WithEvents txCodAssunto As VBLibrary.VB6TextBox
    Public WithEvents cmdPlist_005 As VBLibrary.VB6CommandButton
    Public WithEvents Frame3 As VBLibrary.VB6Frame
    Public WithEvents cmdDesmTodos As VBLibrary.VB6CommandButton
    Public WithEvents cmdSelTodos As VBLibrary.VB6CommandButton
    Public WithEvents lstRelDocUsu As VBLibrary.VB6ListBox
    Public WithEvents ComdOK As VBLibrary.VB6CommandButton
    Public WithEvents cmdImprime As VBLibrary.VB6CommandButton
    Public WithEvents Label1 As VBLibrary.VB6Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(s_ImpDoc))
        Me.Frame2 = New VBLibrary.VB6Frame()
        Me.txTpPess = New VBLibrary.VB6TextBox()
        Me.cmdPlist_003 = New VBLibrary.VB6CommandButton()
        Me.txFil = New VBLibrary.VB6TextBox()
        Me.cmdPlist_002 = New VBLibrary.VB6CommandButton()
        Me.txEmp = New VBLibrary.VB6TextBox()
        Me.cmdPlist_001 = New VBLibrary.VB6CommandButton()
        Me.txLote = New VBLibrary.VB6TextBox()
        Me.cmdPlist_000 = New VBLibrary.VB6CommandButton()
        Me.txMatric = New VBLibrary.VB6TextBox()
        Me.cmdPlist_004 = New VBLibrary.VB6CommandButton()
        Me.Frame1 = New VBLibrary.VB6Frame()
        Me.txeDataInicio = New VBLibrary.VB6MaskEdBox()
        Me.txeDataFinal = New VBLibrary.VB6MaskEdBox()
        Me.Label2 = New VBLibrary.VB6Label()
        Me.Label4 = New VBLibrary.VB6Label()
        Me.PL1 = New CRPLst80.PL()
        Me.Label97 = New VBLibrary.VB6Label()
        Me.Label95 = New VBLibrary.VB6Label()
        Me.Label94 = New VBLibrary.VB6Label()
        Me.Label96 = New VBLibrary.VB6Label()
        Me.Label3 = New VBLibrary.VB6Label()
        Me.txCodAssunto = New VBLibrary.VB6TextBox()
        Me.cmdPlist_005 = New VBLibrary.VB6CommandButton()
        Me.Frame3 = New VBLibrary.VB6Frame()
        Me.cmdDesmTodos = New VBLibrary.VB6CommandButton()
        Me.cmdSelTodos = New VBLibrary.VB6CommandButton()
        Me.lstRelDocUsu = New VBLibrary.VB6ListBox()
        Me.ComdOK = New VBLibrary.VB6CommandButton()
        Me.cmdImprime = New VBLibrary.VB6CommandButton()
        Me.Label1 = New VBLibrary.VB6Label()
        Me.Frame2.SuspendLayout()
        Me.Frame1.SuspendLayout()
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Frame2
        '
        Me.Frame2.Controls.Add(Me.txTpPess)
        Me.Frame2.Controls.Add(Me.cmdPlist_003)
        Me.Frame2.Controls.Add(Me.txFil)
        Me.Frame2.Controls.Add(Me.cmdPlist_002)
        Me.Frame2.Controls.Add(Me.txEmp)
        Me.Frame2.Controls.Add(Me.cmdPlist_001)
        Me.Frame2.Controls.Add(Me.txLote)
        Me.Frame2.Controls.Add(Me.cmdPlist_000)
        Me.Frame2.Controls.Add(Me.txMatric)
        Me.Frame2.Controls.Add(Me.cmdPlist_004)
        Me.Frame2.Controls.Add(Me.Frame1)
        Me.Frame2.Controls.Add(Me.PL1)
        Me.Frame2.Controls.Add(Me.Label97)
        Me.Frame2.Controls.Add(Me.Label95)
        Me.Frame2.Controls.Add(Me.Label94)
        Me.Frame2.Controls.Add(Me.Label96)
        Me.Frame2.Controls.Add(Me.Label3)
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(8, 40)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(265, 189)
        Me.Frame2.TabIndex = 9
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Seleção para Emissão"
        '
        'txTpPess
        '
        Me.txTpPess.Enabled = False
        Me.txTpPess.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txTpPess.Multiline = True
        Me.txTpPess.Location = New System.Drawing.Point(80, 87)
        Me.txTpPess.Name = "txTpPess"
        Me.txTpPess.Size = New System.Drawing.Size(53, 19)
        Me.txTpPess.TabIndex = 24
        '
        'cmdPlist_003
        '
        Me.cmdPlist_003.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_003.DisabledPicture = CType(resources.GetObject("cmdPlist_003.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_003.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_003.Location = New System.Drawing.Point(136, 86)
        Me.cmdPlist_003.Name = "cmdPlist_003"
        Me.cmdPlist_003.Picture = CType(resources.GetObject("cmdPlist_003.Picture"), System.Drawing.Image)
        Me.cmdPlist_003.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_003.TabIndex = 23
        Me.cmdPlist_003.Text = "..."
        Me.cmdPlist_003.UseVisualStyleBackColor = False
        '
        'txFil
        '
        Me.txFil.Enabled = False
        Me.txFil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txFil.Multiline = True
        Me.txFil.Location = New System.Drawing.Point(80, 65)
        Me.txFil.Name = "txFil"
        Me.txFil.Size = New System.Drawing.Size(53, 19)
        Me.txFil.TabIndex = 22
        '
        'cmdPlist_002
        '
        Me.cmdPlist_002.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_002.DisabledPicture = CType(resources.GetObject("cmdPlist_002.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_002.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_002.Location = New System.Drawing.Point(136, 64)
        Me.cmdPlist_002.Name = "cmdPlist_002"
        Me.cmdPlist_002.Picture = CType(resources.GetObject("cmdPlist_002.Picture"), System.Drawing.Image)
        Me.cmdPlist_002.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_002.TabIndex = 21
        Me.cmdPlist_002.Text = "..."
        Me.cmdPlist_002.UseVisualStyleBackColor = False
        '
        'txEmp
        '
        Me.txEmp.Enabled = False
        Me.txEmp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txEmp.Multiline = True
        Me.txEmp.Location = New System.Drawing.Point(80, 43)
        Me.txEmp.Name = "txEmp"
        Me.txEmp.Size = New System.Drawing.Size(53, 19)
        Me.txEmp.TabIndex = 20
        '
        'cmdPlist_001
        '
        Me.cmdPlist_001.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_001.DisabledPicture = CType(resources.GetObject("cmdPlist_001.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_001.Location = New System.Drawing.Point(136, 42)
        Me.cmdPlist_001.Name = "cmdPlist_001"
        Me.cmdPlist_001.Picture = CType(resources.GetObject("cmdPlist_001.Picture"), System.Drawing.Image)
        Me.cmdPlist_001.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_001.TabIndex = 19
        Me.cmdPlist_001.Text = "..."
        Me.cmdPlist_001.UseVisualStyleBackColor = False
        '
        'txLote
        '
        Me.txLote.Enabled = False
        Me.txLote.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txLote.Multiline = True
        Me.txLote.Location = New System.Drawing.Point(80, 21)
        Me.txLote.Name = "txLote"
        Me.txLote.Size = New System.Drawing.Size(117, 19)
        Me.txLote.TabIndex = 18
        '
        'cmdPlist_000
        '
        Me.cmdPlist_000.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_000.DisabledPicture = CType(resources.GetObject("cmdPlist_000.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_000.Location = New System.Drawing.Point(200, 20)
        Me.cmdPlist_000.Name = "cmdPlist_000"
        Me.cmdPlist_000.Picture = CType(resources.GetObject("cmdPlist_000.Picture"), System.Drawing.Image)
        Me.cmdPlist_000.Size = New System.Drawing.Size(24, 21)
        Me.cmdPlist_000.TabIndex = 17
        Me.cmdPlist_000.Text = "..."
        Me.cmdPlist_000.UseVisualStyleBackColor = False
        '
        'txMatric
        '
        Me.txMatric.Enabled = False
        Me.txMatric.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txMatric.Location = New System.Drawing.Point(80, 109)
        Me.txMatric.Name = "txMatric"
        Me.txMatric.Size = New System.Drawing.Size(105, 20)
        Me.txMatric.TabIndex = 16
        '
        'cmdPlist_004
        '
        Me.cmdPlist_004.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_004.DisabledPicture = CType(resources.GetObject("cmdPlist_004.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_004.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_004.Location = New System.Drawing.Point(188, 108)
        Me.cmdPlist_004.Name = "cmdPlist_004"
        Me.cmdPlist_004.Picture = CType(resources.GetObject("cmdPlist_004.Picture"), System.Drawing.Image)
        Me.cmdPlist_004.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_004.TabIndex = 15
        Me.cmdPlist_004.Text = "..."
        Me.cmdPlist_004.UseVisualStyleBackColor = False
        '
        'Frame1
        '
        Me.Frame1.Controls.Add(Me.txeDataInicio)
        Me.Frame1.Controls.Add(Me.txeDataFinal)
        Me.Frame1.Controls.Add(Me.Label2)
        Me.Frame1.Controls.Add(Me.Label4)
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(15, 132)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(238, 45)
        Me.Frame1.TabIndex = 10
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Admissão"
        '
        'txeDataInicio
        '
        Me.txeDataInicio.AllowPromptAsInput = False
        Me.txeDataInicio.ClipMode = VBLibrary.MSMask.ClipModeConstants.ClipLiterals
        Me.txeDataInicio.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeDataInicio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeDataInicio.HidePromptOnLeave = True
        Me.txeDataInicio.Location = New System.Drawing.Point(46, 16)
        Me.txeDataInicio.Name = "txeDataInicio"
        Me.txeDataInicio.ResetOnPrompt = False
        Me.txeDataInicio.ResetOnSpace = False
        Me.txeDataInicio.Size = New System.Drawing.Size(73, 20)
        Me.txeDataInicio.TabIndex = 11
        Me.txeDataInicio.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'txeDataFinal
        '
        Me.txeDataFinal.AllowPromptAsInput = False
        Me.txeDataFinal.ClipMode = VBLibrary.MSMask.ClipModeConstants.ClipLiterals
        Me.txeDataFinal.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeDataFinal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeDataFinal.HidePromptOnLeave = True
        Me.txeDataFinal.Location = New System.Drawing.Point(157, 16)
        Me.txeDataFinal.Name = "txeDataFinal"
        Me.txeDataFinal.ResetOnPrompt = False
        Me.txeDataFinal.ResetOnSpace = False
        Me.txeDataFinal.Size = New System.Drawing.Size(73, 20)
        Me.txeDataFinal.TabIndex = 12
        Me.txeDataFinal.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(9, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(34, 13)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Inicial"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(125, 19)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 13)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "Final"
        '
        'PL1
        '
        Me.PL1.BackColor = System.Drawing.SystemColors.Control
        Me.PL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PL1.InvisibleAtRuntime = True
        Me.PL1.KeyPreview = True
        Me.PL1.Location = New System.Drawing.Point(188, 64)
        Me.PL1.Name = "PL1"
        Me.PL1.Size = New System.Drawing.Size(22, 22)
        Me.PL1.TabIndex = 25
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.BackColor = System.Drawing.SystemColors.Control
        Me.Label97.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label97.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label97.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label97.Location = New System.Drawing.Point(11, 90)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(66, 13)
        Me.Label97.TabIndex = 29
        Me.Label97.Text = "Tipo Pessoa"
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.BackColor = System.Drawing.SystemColors.Control
        Me.Label95.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label95.Location = New System.Drawing.Point(50, 68)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(27, 13)
        Me.Label95.TabIndex = 28
        Me.Label95.Text = "Filial"
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.BackColor = System.Drawing.SystemColors.Control
        Me.Label94.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label94.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label94.Location = New System.Drawing.Point(29, 45)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(48, 13)
        Me.Label94.TabIndex = 27
        Me.Label94.Text = "Empresa"
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.BackColor = System.Drawing.SystemColors.Control
        Me.Label96.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label96.Location = New System.Drawing.Point(49, 24)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(28, 13)
        Me.Label96.TabIndex = 26
        Me.Label96.Text = "Lote"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(9, 112)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(68, 13)
        Me.Label3.TabIndex = 25
        Me.Label3.Text = "Pré-Cadastro"
        '
        'txCodAssunto
        '
        Me.txCodAssunto.Enabled = False
        Me.txCodAssunto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCodAssunto.Location = New System.Drawing.Point(284, 20)
        Me.txCodAssunto.MaxLength = 30
        Me.txCodAssunto.Name = "txCodAssunto"
        Me.txCodAssunto.Size = New System.Drawing.Size(273, 20)
        Me.txCodAssunto.TabIndex = 7
        Me.txCodAssunto.TabStop = False
        '
        'cmdPlist_005
        '
        Me.cmdPlist_005.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_005.DisabledPicture = CType(resources.GetObject("cmdPlist_005.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_005.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_005.Location = New System.Drawing.Point(562, 19)
        Me.cmdPlist_005.Name = "cmdPlist_005"
        Me.cmdPlist_005.Picture = CType(resources.GetObject("cmdPlist_005.Picture"), System.Drawing.Image)
        Me.cmdPlist_005.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_005.TabIndex = 6
        Me.cmdPlist_005.Text = "..."
        Me.cmdPlist_005.UseVisualStyleBackColor = False
        '
        'Frame3
        '
        Me.Frame3.Controls.Add(Me.cmdDesmTodos)
        Me.Frame3.Controls.Add(Me.cmdSelTodos)
        Me.Frame3.Controls.Add(Me.lstRelDocUsu)
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(284, 44)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Size = New System.Drawing.Size(301, 185)
        Me.Frame3.TabIndex = 2
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "Relatórios/Documentos Usuário"
        '
        'cmdDesmTodos
        '
        Me.cmdDesmTodos.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDesmTodos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDesmTodos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDesmTodos.Location = New System.Drawing.Point(160, 152)
        Me.cmdDesmTodos.Name = "cmdDesmTodos"
        Me.cmdDesmTodos.Size = New System.Drawing.Size(109, 22)
        Me.cmdDesmTodos.TabIndex = 5
        Me.cmdDesmTodos.Text = "&Desmarca Todos"
        Me.cmdDesmTodos.UseVisualStyleBackColor = False
        '
        'cmdSelTodos
        '
        Me.cmdSelTodos.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSelTodos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSelTodos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSelTodos.Location = New System.Drawing.Point(40, 152)
        Me.cmdSelTodos.Name = "cmdSelTodos"
        Me.cmdSelTodos.Size = New System.Drawing.Size(109, 22)
        Me.cmdSelTodos.TabIndex = 4
        Me.cmdSelTodos.Text = "&Seleciona Todos"
        Me.cmdSelTodos.UseVisualStyleBackColor = False
        '
        'lstRelDocUsu
        '
        Me.lstRelDocUsu.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstRelDocUsu.Location = New System.Drawing.Point(12, 20)
        Me.lstRelDocUsu.Name = "lstRelDocUsu"
        Me.lstRelDocUsu.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lstRelDocUsu.Size = New System.Drawing.Size(277, 121)
        Me.lstRelDocUsu.TabIndex = 3
        '
        'ComdOK
        '
        Me.ComdOK.BackColor = System.Drawing.SystemColors.Control
        Me.ComdOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ComdOK.Location = New System.Drawing.Point(438, 240)
        Me.ComdOK.Name = "ComdOK"
        Me.ComdOK.Size = New System.Drawing.Size(73, 22)
        Me.ComdOK.TabIndex = 1
        Me.ComdOK.Text = "&Sai"
        Me.ComdOK.UseVisualStyleBackColor = False
        '
        'cmdImprime
        '
        Me.cmdImprime.BackColor = System.Drawing.SystemColors.Control
        Me.cmdImprime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdImprime.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdImprime.Location = New System.Drawing.Point(514, 240)
        Me.cmdImprime.Name = "cmdImprime"
        Me.cmdImprime.Size = New System.Drawing.Size(73, 22)
        Me.cmdImprime.TabIndex = 0
        Me.cmdImprime.Text = "&Imprime"
        Me.cmdImprime.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(281, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(112, 13)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Categoria do Relatório"
        '
        's_ImpDoc
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ClientSize = New System.Drawing.Size(594, 271)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.txCodAssunto)
        Me.Controls.Add(Me.cmdPlist_005)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.ComdOK)
        Me.Controls.Add(Me.cmdImprime)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(-4, -7)
        Me.MDIChild = True
        Me.Name = "s_ImpDoc"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Emissão de Documentos"
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
