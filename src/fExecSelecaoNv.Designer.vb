<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fExecSelecaoNv
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponents()
    End Sub
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub InitializeComponents()
        Me.ObjectIsInitializing = True
        InitializeComponent()
        opEX = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opEX_000, opEX_001})
        opRF = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opRF_000, opRF_001})
        opCL = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opCL_000, opCL_001})
        opCR = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opCR_000, opCR_001})
        opCA = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opCA_000, opCA_001})
        opIN = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opIN_000, opIN_001})
        opFE = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opFE_000, opFE_001})
        chkCand = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CheckBox)(New VBLibrary.VB6CheckBox() {chkCand_001, chkCand_000})
        OptEmp = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {OptEmp_000, OptEmp_001})
        optAval = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {optAval_000, optAval_001, optAval_002, optAval_003})
        Me.ObjectIsInitializing = False
    End Sub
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
    '
    '     NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fExecSelecaoNv))
        Me.cmdDesmTodos = New VBLibrary.VB6CommandButton()
        Me.cmdSelTodos = New VBLibrary.VB6CommandButton()
        Me.Picture2 = New VBLibrary.VB6PictureBox()
        Me.Label13 = New VBLibrary.VB6Label()
        Me.Label12 = New VBLibrary.VB6Label()
        Me.Frame12 = New VBLibrary.VB6Frame()
        Me.txeDataRegistro = New VBLibrary.VB6MaskEdBox()
        Me.Label11 = New VBLibrary.VB6Label()
        Me.Label10 = New VBLibrary.VB6Label()
        Me.Frame4 = New VBLibrary.VB6Frame()
        Me.Frame10 = New VBLibrary.VB6Frame()
        Me.opEX_000 = New VBLibrary.VB6OptionButton()
        Me.opEX_001 = New VBLibrary.VB6OptionButton()
        Me.Frame11 = New VBLibrary.VB6Frame()
        Me.opRF_000 = New VBLibrary.VB6OptionButton()
        Me.opRF_001 = New VBLibrary.VB6OptionButton()
        Me.Frame8 = New VBLibrary.VB6Frame()
        Me.opCL_000 = New VBLibrary.VB6OptionButton()
        Me.opCL_001 = New VBLibrary.VB6OptionButton()
        Me.Frame9 = New VBLibrary.VB6Frame()
        Me.opCR_000 = New VBLibrary.VB6OptionButton()
        Me.opCR_001 = New VBLibrary.VB6OptionButton()
        Me.Frame7 = New VBLibrary.VB6Frame()
        Me.opCA_000 = New VBLibrary.VB6OptionButton()
        Me.opCA_001 = New VBLibrary.VB6OptionButton()
        Me.Frame6 = New VBLibrary.VB6Frame()
        Me.opIN_000 = New VBLibrary.VB6OptionButton()
        Me.opIN_001 = New VBLibrary.VB6OptionButton()
        Me.Frame5 = New VBLibrary.VB6Frame()
        Me.opFE_000 = New VBLibrary.VB6OptionButton()
        Me.opFE_001 = New VBLibrary.VB6OptionButton()
        Me.txCL = New VBLibrary.VB6TextBox()
        Me.txCA = New VBLibrary.VB6TextBox()
        Me.txIN = New VBLibrary.VB6TextBox()
        Me.txRF = New VBLibrary.VB6TextBox()
        Me.txEX = New VBLibrary.VB6TextBox()
        Me.txCR = New VBLibrary.VB6TextBox()
        Me.txFE = New VBLibrary.VB6TextBox()
        Me.Label1 = New VBLibrary.VB6Label()
        Me.Label9 = New VBLibrary.VB6Label()
        Me.Label8 = New VBLibrary.VB6Label()
        Me.Label7 = New VBLibrary.VB6Label()
        Me.Label6 = New VBLibrary.VB6Label()
        Me.Label5 = New VBLibrary.VB6Label()
        Me.Label4 = New VBLibrary.VB6Label()
        Me.Label3 = New VBLibrary.VB6Label()
        Me.cmdRegistra = New VBLibrary.VB6CommandButton()
        Me.Picture1 = New VBLibrary.VB6PictureBox()
        Me.Frame3 = New VBLibrary.VB6Frame()
        Me.chkDesligado = New VBLibrary.VB6CheckBox()
        Me.chkAtivo = New VBLibrary.VB6CheckBox()
        Me.chkCand_001 = New VBLibrary.VB6CheckBox()
        Me.chkCand_000 = New VBLibrary.VB6CheckBox()
        Me.cmdExecuta = New VBLibrary.VB6CommandButton()
        Me.txDescr = New VBLibrary.VB6TextBox()
        Me.txCdIdent = New VBLibrary.VB6TextBox()
        Me.List1 = New VBLibrary.VB6CheckedListBox()
        Me.Frame1 = New VBLibrary.VB6Frame()
        Me.OptEmp_000 = New VBLibrary.VB6OptionButton()
        Me.OptEmp_001 = New VBLibrary.VB6OptionButton()
        Me.Frame2 = New VBLibrary.VB6Frame()
        Me.optAval_000 = New VBLibrary.VB6OptionButton()
        Me.optAval_001 = New VBLibrary.VB6OptionButton()
        Me.optAval_002 = New VBLibrary.VB6OptionButton()
        Me.optAval_003 = New VBLibrary.VB6OptionButton()
        Me.CRTBAR1 = New CRToolBar80.CRTBAR()
        Me.lblTelCol = New VBLibrary.VB6Label()
        Me.lblDocCol = New VBLibrary.VB6Label()
        Me.lblNomeCol = New VBLibrary.VB6Label()
        Me.Line2 = New VBLibrary.VB6Line()
        Me.Label2 = New VBLibrary.VB6Label()
        Me.Line1 = New VBLibrary.VB6Line()
        CType(Me.Picture2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Picture2.SuspendLayout()
        Me.Frame12.SuspendLayout()
        Me.Frame4.SuspendLayout()
        Me.Frame10.SuspendLayout()
        Me.Frame11.SuspendLayout()
        Me.Frame8.SuspendLayout()
        Me.Frame9.SuspendLayout()
        Me.Frame7.SuspendLayout()
        Me.Frame6.SuspendLayout()
        Me.Frame5.SuspendLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame3.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.Frame2.SuspendLayout()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Line2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Line1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdDesmTodos
        '
        Me.cmdDesmTodos.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDesmTodos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDesmTodos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDesmTodos.Location = New System.Drawing.Point(208, 534)
        Me.cmdDesmTodos.Name = "cmdDesmTodos"
        Me.cmdDesmTodos.Size = New System.Drawing.Size(101, 21)
        Me.cmdDesmTodos.TabIndex = 69
        Me.cmdDesmTodos.Text = "&Desmarca Todos"
        Me.cmdDesmTodos.UseVisualStyleBackColor = False
        '
        'cmdSelTodos
        '
        Me.cmdSelTodos.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSelTodos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSelTodos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSelTodos.Location = New System.Drawing.Point(88, 534)
        Me.cmdSelTodos.Name = "cmdSelTodos"
        Me.cmdSelTodos.Size = New System.Drawing.Size(101, 21)
        Me.cmdSelTodos.TabIndex = 68
        Me.cmdSelTodos.Text = "&Seleciona Todos"
        Me.cmdSelTodos.UseVisualStyleBackColor = False
        '
        'Picture2
        '
        Me.Picture2.AutoRedraw = True
        Me.Picture2.AutoSize = True
        Me.Picture2.BackColor = System.Drawing.SystemColors.Window
        Me.Picture2.BorderStyle = VBLibrary.VB6BorderStyleConstants.FixedSingle
        Me.Picture2.Controls.Add(Me.Label13)
        Me.Picture2.Controls.Add(Me.Label12)
        Me.Picture2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Picture2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture2.Location = New System.Drawing.Point(0, 0)
        Me.Picture2.Name = "Picture2"
        Me.Picture2.Size = New System.Drawing.Size(797, 49)
        Me.Picture2.TabIndex = 64
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(8, 4)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(176, 13)
        Me.Label13.TabIndex = 66
        Me.Label13.Text = "Executa Pesquisa de Seleção"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(24, 24)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(221, 13)
        Me.Label12.TabIndex = 65
        Me.Label12.Text = "Rotina de execução da pesquisa de seleção."
        '
        'Frame12
        '
        Me.Frame12.BackColor = System.Drawing.SystemColors.Control
        Me.Frame12.Controls.Add(Me.txeDataRegistro)
        Me.Frame12.Controls.Add(Me.Label11)
        Me.Frame12.Controls.Add(Me.Label10)
        Me.Frame12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame12.Location = New System.Drawing.Point(528, 88)
        Me.Frame12.Name = "Frame12"
        Me.Frame12.Size = New System.Drawing.Size(261, 92)
        Me.Frame12.TabIndex = 60
        Me.Frame12.TabStop = False
        '
        'txeDataRegistro
        '
        Me.txeDataRegistro.ClipMode = VBLibrary.MSMask.ClipModeConstants.ExcludeLiterals
        Me.txeDataRegistro.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeDataRegistro.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeDataRegistro.HidePromptOnLeave = True
        Me.txeDataRegistro.Location = New System.Drawing.Point(160, 20)
        Me.txeDataRegistro.Mask = "##/##/####"
        Me.txeDataRegistro.Name = "txeDataRegistro"
        Me.txeDataRegistro.ResetOnPrompt = False
        Me.txeDataRegistro.ResetOnSpace = False
        Me.txeDataRegistro.Size = New System.Drawing.Size(81, 20)
        Me.txeDataRegistro.TabIndex = 61
        Me.txeDataRegistro.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Blue
        Me.Label11.Location = New System.Drawing.Point(8, 52)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(247, 33)
        Me.Label11.TabIndex = 63
        Me.Label11.Text = "Quando informado pesquisa somente os candidatos registrados a partir da data acima" & _
            "."
        '
        'Label10
        '
        Me.Label10.Appearance = VBLibrary.VB6AppearanceConstants.vb2D
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.SystemColors.Window
        Me.Label10.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label10.Location = New System.Drawing.Point(3, 23)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(153, 13)
        Me.Label10.TabIndex = 62
        Me.Label10.Text = "Data de Registro do Candidato"
        '
        'Frame4
        '
        Me.Frame4.BackColor = System.Drawing.SystemColors.Control
        Me.Frame4.Controls.Add(Me.Frame10)
        Me.Frame4.Controls.Add(Me.Frame11)
        Me.Frame4.Controls.Add(Me.Frame8)
        Me.Frame4.Controls.Add(Me.Frame9)
        Me.Frame4.Controls.Add(Me.Frame7)
        Me.Frame4.Controls.Add(Me.Frame6)
        Me.Frame4.Controls.Add(Me.Frame5)
        Me.Frame4.Controls.Add(Me.txCL)
        Me.Frame4.Controls.Add(Me.txCA)
        Me.Frame4.Controls.Add(Me.txIN)
        Me.Frame4.Controls.Add(Me.txRF)
        Me.Frame4.Controls.Add(Me.txEX)
        Me.Frame4.Controls.Add(Me.txCR)
        Me.Frame4.Controls.Add(Me.txFE)
        Me.Frame4.Controls.Add(Me.Label1)
        Me.Frame4.Controls.Add(Me.Label9)
        Me.Frame4.Controls.Add(Me.Label8)
        Me.Frame4.Controls.Add(Me.Label7)
        Me.Frame4.Controls.Add(Me.Label6)
        Me.Frame4.Controls.Add(Me.Label5)
        Me.Frame4.Controls.Add(Me.Label4)
        Me.Frame4.Controls.Add(Me.Label3)
        Me.Frame4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame4.Location = New System.Drawing.Point(396, 228)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.Size = New System.Drawing.Size(393, 301)
        Me.Frame4.TabIndex = 20
        Me.Frame4.TabStop = False
        Me.Frame4.Text = "Pesquisa Palavras-Chave"
        '
        'Frame10
        '
        Me.Frame10.BackColor = System.Drawing.SystemColors.Control
        Me.Frame10.Controls.Add(Me.opEX_000)
        Me.Frame10.Controls.Add(Me.opEX_001)
        Me.Frame10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame10.Location = New System.Drawing.Point(304, 73)
        Me.Frame10.Name = "Frame10"
        Me.Frame10.Size = New System.Drawing.Size(82, 30)
        Me.Frame10.TabIndex = 54
        Me.Frame10.TabStop = False
        '
        'opEX_000
        '
        Me.opEX_000.BackColor = System.Drawing.SystemColors.Control
        Me.opEX_000.Checked = True
        Me.opEX_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opEX_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opEX_000.Location = New System.Drawing.Point(4, 11)
        Me.opEX_000.Name = "opEX_000"
        Me.opEX_000.Size = New System.Drawing.Size(29, 17)
        Me.opEX_000.TabIndex = 56
        Me.opEX_000.TabStop = True
        Me.opEX_000.Text = "E"
        Me.opEX_000.UseVisualStyleBackColor = False
        '
        'opEX_001
        '
        Me.opEX_001.BackColor = System.Drawing.SystemColors.Control
        Me.opEX_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opEX_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opEX_001.Location = New System.Drawing.Point(38, 11)
        Me.opEX_001.Name = "opEX_001"
        Me.opEX_001.Size = New System.Drawing.Size(42, 17)
        Me.opEX_001.TabIndex = 55
        Me.opEX_001.TabStop = True
        Me.opEX_001.Text = "OU"
        Me.opEX_001.UseVisualStyleBackColor = False
        '
        'Frame11
        '
        Me.Frame11.BackColor = System.Drawing.SystemColors.Control
        Me.Frame11.Controls.Add(Me.opRF_000)
        Me.Frame11.Controls.Add(Me.opRF_001)
        Me.Frame11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame11.Location = New System.Drawing.Point(304, 105)
        Me.Frame11.Name = "Frame11"
        Me.Frame11.Size = New System.Drawing.Size(82, 30)
        Me.Frame11.TabIndex = 51
        Me.Frame11.TabStop = False
        '
        'opRF_000
        '
        Me.opRF_000.BackColor = System.Drawing.SystemColors.Control
        Me.opRF_000.Checked = True
        Me.opRF_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opRF_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opRF_000.Location = New System.Drawing.Point(4, 11)
        Me.opRF_000.Name = "opRF_000"
        Me.opRF_000.Size = New System.Drawing.Size(29, 17)
        Me.opRF_000.TabIndex = 53
        Me.opRF_000.TabStop = True
        Me.opRF_000.Text = "E"
        Me.opRF_000.UseVisualStyleBackColor = False
        '
        'opRF_001
        '
        Me.opRF_001.BackColor = System.Drawing.SystemColors.Control
        Me.opRF_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opRF_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opRF_001.Location = New System.Drawing.Point(38, 11)
        Me.opRF_001.Name = "opRF_001"
        Me.opRF_001.Size = New System.Drawing.Size(42, 17)
        Me.opRF_001.TabIndex = 52
        Me.opRF_001.TabStop = True
        Me.opRF_001.Text = "OU"
        Me.opRF_001.UseVisualStyleBackColor = False
        '
        'Frame8
        '
        Me.Frame8.BackColor = System.Drawing.SystemColors.Control
        Me.Frame8.Controls.Add(Me.opCL_000)
        Me.Frame8.Controls.Add(Me.opCL_001)
        Me.Frame8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame8.Location = New System.Drawing.Point(304, 201)
        Me.Frame8.Name = "Frame8"
        Me.Frame8.Size = New System.Drawing.Size(82, 30)
        Me.Frame8.TabIndex = 48
        Me.Frame8.TabStop = False
        '
        'opCL_000
        '
        Me.opCL_000.BackColor = System.Drawing.SystemColors.Control
        Me.opCL_000.Checked = True
        Me.opCL_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opCL_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opCL_000.Location = New System.Drawing.Point(4, 11)
        Me.opCL_000.Name = "opCL_000"
        Me.opCL_000.Size = New System.Drawing.Size(29, 17)
        Me.opCL_000.TabIndex = 50
        Me.opCL_000.TabStop = True
        Me.opCL_000.Text = "E"
        Me.opCL_000.UseVisualStyleBackColor = False
        '
        'opCL_001
        '
        Me.opCL_001.BackColor = System.Drawing.SystemColors.Control
        Me.opCL_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opCL_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opCL_001.Location = New System.Drawing.Point(38, 11)
        Me.opCL_001.Name = "opCL_001"
        Me.opCL_001.Size = New System.Drawing.Size(42, 17)
        Me.opCL_001.TabIndex = 49
        Me.opCL_001.TabStop = True
        Me.opCL_001.Text = "OU"
        Me.opCL_001.UseVisualStyleBackColor = False
        '
        'Frame9
        '
        Me.Frame9.BackColor = System.Drawing.SystemColors.Control
        Me.Frame9.Controls.Add(Me.opCR_000)
        Me.Frame9.Controls.Add(Me.opCR_001)
        Me.Frame9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame9.Location = New System.Drawing.Point(304, 41)
        Me.Frame9.Name = "Frame9"
        Me.Frame9.Size = New System.Drawing.Size(82, 30)
        Me.Frame9.TabIndex = 45
        Me.Frame9.TabStop = False
        '
        'opCR_000
        '
        Me.opCR_000.BackColor = System.Drawing.SystemColors.Control
        Me.opCR_000.Checked = True
        Me.opCR_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opCR_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opCR_000.Location = New System.Drawing.Point(4, 12)
        Me.opCR_000.Name = "opCR_000"
        Me.opCR_000.Size = New System.Drawing.Size(29, 17)
        Me.opCR_000.TabIndex = 47
        Me.opCR_000.TabStop = True
        Me.opCR_000.Text = "E"
        Me.opCR_000.UseVisualStyleBackColor = False
        '
        'opCR_001
        '
        Me.opCR_001.BackColor = System.Drawing.SystemColors.Control
        Me.opCR_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opCR_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opCR_001.Location = New System.Drawing.Point(39, 11)
        Me.opCR_001.Name = "opCR_001"
        Me.opCR_001.Size = New System.Drawing.Size(42, 17)
        Me.opCR_001.TabIndex = 46
        Me.opCR_001.TabStop = True
        Me.opCR_001.Text = "OU"
        Me.opCR_001.UseVisualStyleBackColor = False
        '
        'Frame7
        '
        Me.Frame7.BackColor = System.Drawing.SystemColors.Control
        Me.Frame7.Controls.Add(Me.opCA_000)
        Me.Frame7.Controls.Add(Me.opCA_001)
        Me.Frame7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame7.Location = New System.Drawing.Point(304, 169)
        Me.Frame7.Name = "Frame7"
        Me.Frame7.Size = New System.Drawing.Size(82, 30)
        Me.Frame7.TabIndex = 42
        Me.Frame7.TabStop = False
        '
        'opCA_000
        '
        Me.opCA_000.BackColor = System.Drawing.SystemColors.Control
        Me.opCA_000.Checked = True
        Me.opCA_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opCA_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opCA_000.Location = New System.Drawing.Point(4, 11)
        Me.opCA_000.Name = "opCA_000"
        Me.opCA_000.Size = New System.Drawing.Size(29, 17)
        Me.opCA_000.TabIndex = 44
        Me.opCA_000.TabStop = True
        Me.opCA_000.Text = "E"
        Me.opCA_000.UseVisualStyleBackColor = False
        '
        'opCA_001
        '
        Me.opCA_001.BackColor = System.Drawing.SystemColors.Control
        Me.opCA_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opCA_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opCA_001.Location = New System.Drawing.Point(38, 11)
        Me.opCA_001.Name = "opCA_001"
        Me.opCA_001.Size = New System.Drawing.Size(42, 17)
        Me.opCA_001.TabIndex = 43
        Me.opCA_001.TabStop = True
        Me.opCA_001.Text = "OU"
        Me.opCA_001.UseVisualStyleBackColor = False
        '
        'Frame6
        '
        Me.Frame6.BackColor = System.Drawing.SystemColors.Control
        Me.Frame6.Controls.Add(Me.opIN_000)
        Me.Frame6.Controls.Add(Me.opIN_001)
        Me.Frame6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame6.Location = New System.Drawing.Point(304, 137)
        Me.Frame6.Name = "Frame6"
        Me.Frame6.Size = New System.Drawing.Size(82, 30)
        Me.Frame6.TabIndex = 39
        Me.Frame6.TabStop = False
        '
        'opIN_000
        '
        Me.opIN_000.BackColor = System.Drawing.SystemColors.Control
        Me.opIN_000.Checked = True
        Me.opIN_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opIN_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opIN_000.Location = New System.Drawing.Point(4, 11)
        Me.opIN_000.Name = "opIN_000"
        Me.opIN_000.Size = New System.Drawing.Size(29, 17)
        Me.opIN_000.TabIndex = 41
        Me.opIN_000.TabStop = True
        Me.opIN_000.Text = "E"
        Me.opIN_000.UseVisualStyleBackColor = False
        '
        'opIN_001
        '
        Me.opIN_001.BackColor = System.Drawing.SystemColors.Control
        Me.opIN_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opIN_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opIN_001.Location = New System.Drawing.Point(38, 11)
        Me.opIN_001.Name = "opIN_001"
        Me.opIN_001.Size = New System.Drawing.Size(42, 17)
        Me.opIN_001.TabIndex = 40
        Me.opIN_001.TabStop = True
        Me.opIN_001.Text = "OU"
        Me.opIN_001.UseVisualStyleBackColor = False
        '
        'Frame5
        '
        Me.Frame5.BackColor = System.Drawing.SystemColors.Control
        Me.Frame5.Controls.Add(Me.opFE_000)
        Me.Frame5.Controls.Add(Me.opFE_001)
        Me.Frame5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame5.Location = New System.Drawing.Point(304, 9)
        Me.Frame5.Name = "Frame5"
        Me.Frame5.Size = New System.Drawing.Size(81, 30)
        Me.Frame5.TabIndex = 36
        Me.Frame5.TabStop = False
        '
        'opFE_000
        '
        Me.opFE_000.BackColor = System.Drawing.SystemColors.Control
        Me.opFE_000.Checked = True
        Me.opFE_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opFE_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opFE_000.Location = New System.Drawing.Point(4, 11)
        Me.opFE_000.Name = "opFE_000"
        Me.opFE_000.Size = New System.Drawing.Size(29, 17)
        Me.opFE_000.TabIndex = 38
        Me.opFE_000.TabStop = True
        Me.opFE_000.Text = "E"
        Me.opFE_000.UseVisualStyleBackColor = False
        '
        'opFE_001
        '
        Me.opFE_001.BackColor = System.Drawing.SystemColors.Control
        Me.opFE_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opFE_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opFE_001.Location = New System.Drawing.Point(39, 11)
        Me.opFE_001.Name = "opFE_001"
        Me.opFE_001.Size = New System.Drawing.Size(41, 17)
        Me.opFE_001.TabIndex = 37
        Me.opFE_001.TabStop = True
        Me.opFE_001.Text = "OU"
        Me.opFE_001.UseVisualStyleBackColor = False
        '
        'txCL
        '
        Me.txCL.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCL.Location = New System.Drawing.Point(108, 208)
        Me.txCL.MaxLength = 50
        Me.txCL.Name = "txCL"
        Me.txCL.Size = New System.Drawing.Size(189, 20)
        Me.txCL.TabIndex = 34
        Me.txCL.TabStop = False
        '
        'txCA
        '
        Me.txCA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCA.Location = New System.Drawing.Point(108, 176)
        Me.txCA.MaxLength = 50
        Me.txCA.Name = "txCA"
        Me.txCA.Size = New System.Drawing.Size(189, 20)
        Me.txCA.TabIndex = 33
        Me.txCA.TabStop = False
        '
        'txIN
        '
        Me.txIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txIN.Location = New System.Drawing.Point(108, 144)
        Me.txIN.MaxLength = 50
        Me.txIN.Name = "txIN"
        Me.txIN.Size = New System.Drawing.Size(189, 20)
        Me.txIN.TabIndex = 32
        Me.txIN.TabStop = False
        '
        'txRF
        '
        Me.txRF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txRF.Location = New System.Drawing.Point(108, 112)
        Me.txRF.MaxLength = 50
        Me.txRF.Name = "txRF"
        Me.txRF.Size = New System.Drawing.Size(189, 20)
        Me.txRF.TabIndex = 30
        Me.txRF.TabStop = False
        '
        'txEX
        '
        Me.txEX.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txEX.Location = New System.Drawing.Point(108, 80)
        Me.txEX.MaxLength = 50
        Me.txEX.Name = "txEX"
        Me.txEX.Size = New System.Drawing.Size(189, 20)
        Me.txEX.TabIndex = 29
        Me.txEX.TabStop = False
        '
        'txCR
        '
        Me.txCR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCR.Location = New System.Drawing.Point(108, 48)
        Me.txCR.MaxLength = 50
        Me.txCR.Name = "txCR"
        Me.txCR.Size = New System.Drawing.Size(189, 20)
        Me.txCR.TabIndex = 28
        Me.txCR.TabStop = False
        '
        'txFE
        '
        Me.txFE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txFE.Location = New System.Drawing.Point(108, 16)
        Me.txFE.MaxLength = 50
        Me.txFE.Name = "txFE"
        Me.txFE.Size = New System.Drawing.Size(189, 20)
        Me.txFE.TabIndex = 21
        Me.txFE.TabStop = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(4, 232)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(384, 65)
        Me.Label1.TabIndex = 35
        Me.Label1.Text = resources.GetString("Label1.Text")
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(41, 211)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(64, 13)
        Me.Label9.TabIndex = 31
        Me.Label9.Text = "Colaborador"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(46, 115)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(59, 13)
        Me.Label8.TabIndex = 27
        Me.Label8.Text = "Referência"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(50, 179)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(55, 13)
        Me.Label7.TabIndex = 26
        Me.Label7.Text = "Candidato"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(10, 147)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(95, 13)
        Me.Label6.TabIndex = 25
        Me.Label6.Text = "Áreas de Interesse"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(13, 19)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(92, 13)
        Me.Label5.TabIndex = 24
        Me.Label5.Text = "Formação Escolar"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(43, 83)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(62, 13)
        Me.Label4.TabIndex = 23
        Me.Label4.Text = "Experiência"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(71, 51)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(34, 13)
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "Curso"
        '
        'cmdRegistra
        '
        Me.cmdRegistra.BackColor = System.Drawing.SystemColors.Control
        Me.cmdRegistra.Enabled = False
        Me.cmdRegistra.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRegistra.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdRegistra.Location = New System.Drawing.Point(636, 532)
        Me.cmdRegistra.Name = "cmdRegistra"
        Me.cmdRegistra.Size = New System.Drawing.Size(73, 22)
        Me.cmdRegistra.TabIndex = 17
        Me.cmdRegistra.Text = "&Registra"
        Me.ToolTip1.SetToolTip(Me.cmdRegistra, "Transfere pessoas para a Lista de Pesquisa")
        Me.cmdRegistra.UseVisualStyleBackColor = False
        '
        'Picture1
        '
        Me.Picture1.AutoSize = True
        Me.Picture1.BackColor = System.Drawing.SystemColors.Control
        Me.Picture1.BackgroundImage = CType(resources.GetObject("Picture1.BackgroundImage"), System.Drawing.Image)
        Me.Picture1.BorderStyle = VBLibrary.VB6BorderStyleConstants.FixedSingle
        Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(468, 128)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(36, 36)
        Me.Picture1.TabIndex = 16
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me.chkDesligado)
        Me.Frame3.Controls.Add(Me.chkAtivo)
        Me.Frame3.Controls.Add(Me.chkCand_001)
        Me.Frame3.Controls.Add(Me.chkCand_000)
        Me.Frame3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(284, 112)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Size = New System.Drawing.Size(169, 68)
        Me.Frame3.TabIndex = 13
        Me.Frame3.TabStop = False
        '
        'chkDesligado
        '
        Me.chkDesligado.BackColor = System.Drawing.SystemColors.Control
        Me.chkDesligado.Enabled = False
        Me.chkDesligado.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDesligado.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDesligado.Location = New System.Drawing.Point(82, 48)
        Me.chkDesligado.Name = "chkDesligado"
        Me.chkDesligado.Size = New System.Drawing.Size(79, 17)
        Me.chkDesligado.TabIndex = 19
        Me.chkDesligado.Text = "Desligados"
        Me.chkDesligado.UseVisualStyleBackColor = False
        '
        'chkAtivo
        '
        Me.chkAtivo.BackColor = System.Drawing.SystemColors.Control
        Me.chkAtivo.Enabled = False
        Me.chkAtivo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAtivo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkAtivo.Location = New System.Drawing.Point(22, 48)
        Me.chkAtivo.Name = "chkAtivo"
        Me.chkAtivo.Size = New System.Drawing.Size(55, 16)
        Me.chkAtivo.TabIndex = 18
        Me.chkAtivo.Text = "Ativos"
        Me.chkAtivo.UseVisualStyleBackColor = False
        '
        'chkCand_001
        '
        Me.chkCand_001.BackColor = System.Drawing.SystemColors.Control
        Me.chkCand_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCand_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkCand_001.Location = New System.Drawing.Point(12, 29)
        Me.chkCand_001.Name = "chkCand_001"
        Me.chkCand_001.Size = New System.Drawing.Size(127, 15)
        Me.chkCand_001.TabIndex = 15
        Me.chkCand_001.Text = "Colaborador"
        Me.chkCand_001.UseVisualStyleBackColor = False
        '
        'chkCand_000
        '
        Me.chkCand_000.BackColor = System.Drawing.SystemColors.Control
        Me.chkCand_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCand_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkCand_000.Location = New System.Drawing.Point(12, 9)
        Me.chkCand_000.Name = "chkCand_000"
        Me.chkCand_000.Size = New System.Drawing.Size(123, 15)
        Me.chkCand_000.TabIndex = 14
        Me.chkCand_000.Text = "Candidato"
        Me.chkCand_000.UseVisualStyleBackColor = False
        '
        'cmdExecuta
        '
        Me.cmdExecuta.BackColor = System.Drawing.SystemColors.Control
        Me.cmdExecuta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExecuta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExecuta.Location = New System.Drawing.Point(716, 532)
        Me.cmdExecuta.Name = "cmdExecuta"
        Me.cmdExecuta.Size = New System.Drawing.Size(73, 22)
        Me.cmdExecuta.TabIndex = 11
        Me.cmdExecuta.Text = "&Seleciona"
        Me.ToolTip1.SetToolTip(Me.cmdExecuta, "Executa a pesquisa conforme especificação da ficha")
        Me.cmdExecuta.UseVisualStyleBackColor = False
        '
        'txDescr
        '
        Me.txDescr.Enabled = False
        Me.txDescr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txDescr.Location = New System.Drawing.Point(152, 88)
        Me.txDescr.Name = "txDescr"
        Me.txDescr.Size = New System.Drawing.Size(301, 20)
        Me.txDescr.TabIndex = 10
        '
        'txCdIdent
        '
        Me.txCdIdent.Enabled = False
        Me.txCdIdent.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCdIdent.Location = New System.Drawing.Point(80, 88)
        Me.txCdIdent.Name = "txCdIdent"
        Me.txCdIdent.Size = New System.Drawing.Size(65, 20)
        Me.txCdIdent.TabIndex = 9
        '
        'List1
        '
        Me.List1.CheckOnClick = True
        Me.List1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.List1.Location = New System.Drawing.Point(8, 196)
        Me.List1.Name = "List1"
        Me.List1.Size = New System.Drawing.Size(381, 334)
        Me.List1.TabIndex = 8
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.OptEmp_000)
        Me.Frame1.Controls.Add(Me.OptEmp_001)
        Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(8, 112)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(268, 68)
        Me.Frame1.TabIndex = 5
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Abrangência"
        '
        'OptEmp_000
        '
        Me.OptEmp_000.BackColor = System.Drawing.SystemColors.Control
        Me.OptEmp_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptEmp_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptEmp_000.Location = New System.Drawing.Point(8, 20)
        Me.OptEmp_000.Name = "OptEmp_000"
        Me.OptEmp_000.Size = New System.Drawing.Size(235, 17)
        Me.OptEmp_000.TabIndex = 7
        Me.OptEmp_000.TabStop = True
        Me.OptEmp_000.Text = "Seleciona para a empresa atual (corrente)"
        Me.OptEmp_000.UseVisualStyleBackColor = False
        '
        'OptEmp_001
        '
        Me.OptEmp_001.BackColor = System.Drawing.SystemColors.Control
        Me.OptEmp_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OptEmp_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptEmp_001.Location = New System.Drawing.Point(8, 40)
        Me.OptEmp_001.Name = "OptEmp_001"
        Me.OptEmp_001.Size = New System.Drawing.Size(254, 17)
        Me.OptEmp_001.TabIndex = 6
        Me.OptEmp_001.TabStop = True
        Me.OptEmp_001.Text = "Seleciona entre todas as empresas cadastradas"
        Me.OptEmp_001.UseVisualStyleBackColor = False
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.optAval_000)
        Me.Frame2.Controls.Add(Me.optAval_001)
        Me.Frame2.Controls.Add(Me.optAval_002)
        Me.Frame2.Controls.Add(Me.optAval_003)
        Me.Frame2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(396, 188)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(393, 41)
        Me.Frame2.TabIndex = 0
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Para a avaliação deve considerar:"
        '
        'optAval_000
        '
        Me.optAval_000.BackColor = System.Drawing.SystemColors.Control
        Me.optAval_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optAval_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optAval_000.Location = New System.Drawing.Point(12, 17)
        Me.optAval_000.Name = "optAval_000"
        Me.optAval_000.Size = New System.Drawing.Size(87, 16)
        Me.optAval_000.TabIndex = 4
        Me.optAval_000.TabStop = True
        Me.optAval_000.Text = "Só Atributos"
        Me.optAval_000.UseVisualStyleBackColor = False
        '
        'optAval_001
        '
        Me.optAval_001.BackColor = System.Drawing.SystemColors.Control
        Me.optAval_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optAval_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optAval_001.Location = New System.Drawing.Point(104, 17)
        Me.optAval_001.Name = "optAval_001"
        Me.optAval_001.Size = New System.Drawing.Size(83, 16)
        Me.optAval_001.TabIndex = 3
        Me.optAval_001.TabStop = True
        Me.optAval_001.Text = "Só Fatores"
        Me.optAval_001.UseVisualStyleBackColor = False
        '
        'optAval_002
        '
        Me.optAval_002.BackColor = System.Drawing.SystemColors.Control
        Me.optAval_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optAval_002.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optAval_002.Location = New System.Drawing.Point(196, 17)
        Me.optAval_002.Name = "optAval_002"
        Me.optAval_002.Size = New System.Drawing.Size(99, 16)
        Me.optAval_002.TabIndex = 2
        Me.optAval_002.TabStop = True
        Me.optAval_002.Text = "Um  OU outro"
        Me.optAval_002.UseVisualStyleBackColor = False
        '
        'optAval_003
        '
        Me.optAval_003.BackColor = System.Drawing.SystemColors.Control
        Me.optAval_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optAval_003.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optAval_003.Location = New System.Drawing.Point(300, 17)
        Me.optAval_003.Name = "optAval_003"
        Me.optAval_003.Size = New System.Drawing.Size(87, 16)
        Me.optAval_003.TabIndex = 1
        Me.optAval_003.TabStop = True
        Me.optAval_003.Text = "Um E outro"
        Me.optAval_003.UseVisualStyleBackColor = False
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
        Me.CRTBAR1.Size = New System.Drawing.Size(797, 39)
        Me.CRTBAR1.TabIndex = 67
        '
        'lblTelCol
        '
        Me.lblTelCol.BackColor = System.Drawing.SystemColors.Control
        Me.lblTelCol.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.lblTelCol.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTelCol.ForeColor = System.Drawing.Color.Blue
        Me.lblTelCol.Location = New System.Drawing.Point(12, 602)
        Me.lblTelCol.Name = "lblTelCol"
        Me.lblTelCol.Size = New System.Drawing.Size(773, 13)
        Me.lblTelCol.TabIndex = 59
        Me.lblTelCol.Text = "lblTelCol"
        '
        'lblDocCol
        '
        Me.lblDocCol.BackColor = System.Drawing.SystemColors.Control
        Me.lblDocCol.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.lblDocCol.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDocCol.ForeColor = System.Drawing.Color.Blue
        Me.lblDocCol.Location = New System.Drawing.Point(12, 586)
        Me.lblDocCol.Name = "lblDocCol"
        Me.lblDocCol.Size = New System.Drawing.Size(773, 13)
        Me.lblDocCol.TabIndex = 58
        Me.lblDocCol.Text = "lblDocCol"
        '
        'lblNomeCol
        '
        Me.lblNomeCol.BackColor = System.Drawing.SystemColors.Control
        Me.lblNomeCol.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.lblNomeCol.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNomeCol.ForeColor = System.Drawing.Color.Blue
        Me.lblNomeCol.Location = New System.Drawing.Point(12, 570)
        Me.lblNomeCol.Name = "lblNomeCol"
        Me.lblNomeCol.Size = New System.Drawing.Size(773, 13)
        Me.lblNomeCol.TabIndex = 57
        Me.lblNomeCol.Text = "lblNomeCol"
        '
        'Line2
        '
        Me.Line2.BorderWidth = CType(2, Short)
        Me.Line2.Container = Me
        Me.Line2.Name = "Line2"
        Me.Line2.Name6 = "Line2"
        Me.Line2.ParentForm = Me
        Me.Line2.X1 = 180.0!
        Me.Line2.X2 = 11835.0!
        Me.Line2.Y1 = 8400.0!
        Me.Line2.Y2 = 8415.0!
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.BackStyle = VBLibrary.VB6BackStyleConstants.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(9, 91)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 13)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "Identificação"
        '
        'Line1
        '
        Me.Line1.BorderWidth = CType(2, Short)
        Me.Line1.Container = Me
        Me.Line1.Name = "Line1"
        Me.Line1.Name6 = "Line1"
        Me.Line1.ParentForm = Me
        Me.Line1.X1 = 120.0!
        Me.Line1.X2 = 11820.0!
        Me.Line1.Y1 = 2760.0!
        Me.Line1.Y2 = 2760.0!
        '
        'fExecSelecaoNv
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.FixedSingle
        Me.ClientSize = New System.Drawing.Size(797, 620)
        Me.Controls.Add(Me.CRTBAR1)
        Me.Controls.Add(Me.Picture2)
        Me.Controls.Add(Me.cmdDesmTodos)
        Me.Controls.Add(Me.cmdSelTodos)
        Me.Controls.Add(Me.Frame12)
        Me.Controls.Add(Me.Frame4)
        Me.Controls.Add(Me.cmdRegistra)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.cmdExecuta)
        Me.Controls.Add(Me.txDescr)
        Me.Controls.Add(Me.txCdIdent)
        Me.Controls.Add(Me.List1)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.lblTelCol)
        Me.Controls.Add(Me.lblDocCol)
        Me.Controls.Add(Me.lblNomeCol)
        Me.Controls.Add(Me.Label2)
        Me.HelpContextID = 50201100
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(0, -3)
        Me.MaxButton = False
        Me.Name = "fExecSelecaoNv"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Executa Pesquisa de Seleção"
        CType(Me.Picture2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Picture2.ResumeLayout(False)
        Me.Picture2.PerformLayout()
        Me.Frame12.ResumeLayout(False)
        Me.Frame12.PerformLayout()
        Me.Frame4.ResumeLayout(False)
        Me.Frame4.PerformLayout()
        Me.Frame10.ResumeLayout(False)
        Me.Frame11.ResumeLayout(False)
        Me.Frame8.ResumeLayout(False)
        Me.Frame9.ResumeLayout(False)
        Me.Frame7.ResumeLayout(False)
        Me.Frame6.ResumeLayout(False)
        Me.Frame5.ResumeLayout(False)
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame3.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        Me.Frame2.ResumeLayout(False)
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Line2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Line1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public opEX As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public opRF As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public opCL As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public opCR As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public opCA As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public opIN As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public opFE As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public chkCand As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CheckBox)
    Public OptEmp As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public optAval As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public WithEvents cmdDesmTodos As VBLibrary.VB6CommandButton
    Public WithEvents cmdSelTodos As VBLibrary.VB6CommandButton
    Public WithEvents Picture2 As VBLibrary.VB6PictureBox
    Public WithEvents Label13 As VBLibrary.VB6Label
    Public WithEvents Label12 As VBLibrary.VB6Label
    Public WithEvents Frame12 As VBLibrary.VB6Frame
    Public WithEvents txeDataRegistro As VBLibrary.VB6MaskEdBox
    Public WithEvents Label11 As VBLibrary.VB6Label
    Public WithEvents Label10 As VBLibrary.VB6Label
    Public WithEvents Frame4 As VBLibrary.VB6Frame
    Public WithEvents Frame10 As VBLibrary.VB6Frame
    Public WithEvents opEX_000 As VBLibrary.VB6OptionButton
    Public WithEvents opEX_001 As VBLibrary.VB6OptionButton
    Public WithEvents Frame11 As VBLibrary.VB6Frame
    Public WithEvents opRF_000 As VBLibrary.VB6OptionButton
    Public WithEvents opRF_001 As VBLibrary.VB6OptionButton
    Public WithEvents Frame8 As VBLibrary.VB6Frame
    Public WithEvents opCL_000 As VBLibrary.VB6OptionButton
    Public WithEvents opCL_001 As VBLibrary.VB6OptionButton
    Public WithEvents Frame9 As VBLibrary.VB6Frame
    Public WithEvents opCR_000 As VBLibrary.VB6OptionButton
    Public WithEvents opCR_001 As VBLibrary.VB6OptionButton
    Public WithEvents Frame7 As VBLibrary.VB6Frame
    Public WithEvents opCA_000 As VBLibrary.VB6OptionButton
    Public WithEvents opCA_001 As VBLibrary.VB6OptionButton
    Public WithEvents Frame6 As VBLibrary.VB6Frame
    Public WithEvents opIN_000 As VBLibrary.VB6OptionButton
    Public WithEvents opIN_001 As VBLibrary.VB6OptionButton
    Public WithEvents Frame5 As VBLibrary.VB6Frame
    Public WithEvents opFE_000 As VBLibrary.VB6OptionButton
    Public WithEvents opFE_001 As VBLibrary.VB6OptionButton
    Public WithEvents txCL As VBLibrary.VB6TextBox
    Public WithEvents txCA As VBLibrary.VB6TextBox
    Public WithEvents txIN As VBLibrary.VB6TextBox
    Public WithEvents txRF As VBLibrary.VB6TextBox
    Public WithEvents txEX As VBLibrary.VB6TextBox
    Public WithEvents txCR As VBLibrary.VB6TextBox
    Public WithEvents txFE As VBLibrary.VB6TextBox
    Public WithEvents Label1 As VBLibrary.VB6Label
    Public WithEvents Label9 As VBLibrary.VB6Label
    Public WithEvents Label8 As VBLibrary.VB6Label
    Public WithEvents Label7 As VBLibrary.VB6Label
    Public WithEvents Label6 As VBLibrary.VB6Label
    Public WithEvents Label5 As VBLibrary.VB6Label
    Public WithEvents Label4 As VBLibrary.VB6Label
    Public WithEvents Label3 As VBLibrary.VB6Label
    Public WithEvents cmdRegistra As VBLibrary.VB6CommandButton
    Public WithEvents Picture1 As VBLibrary.VB6PictureBox
    Public WithEvents Frame3 As VBLibrary.VB6Frame
    Public WithEvents chkDesligado As VBLibrary.VB6CheckBox
    Public WithEvents chkAtivo As VBLibrary.VB6CheckBox
    Public WithEvents chkCand_001 As VBLibrary.VB6CheckBox
    Public WithEvents chkCand_000 As VBLibrary.VB6CheckBox
    Public WithEvents cmdExecuta As VBLibrary.VB6CommandButton
    Public WithEvents txDescr As VBLibrary.VB6TextBox
    Public WithEvents txCdIdent As VBLibrary.VB6TextBox
    Public WithEvents List1 As VBLibrary.VB6CheckedListBox
    Public WithEvents Frame1 As VBLibrary.VB6Frame
    Public WithEvents OptEmp_000 As VBLibrary.VB6OptionButton
    Public WithEvents OptEmp_001 As VBLibrary.VB6OptionButton
    Public WithEvents Frame2 As VBLibrary.VB6Frame
    Public WithEvents optAval_000 As VBLibrary.VB6OptionButton
    Public WithEvents optAval_001 As VBLibrary.VB6OptionButton
    Public WithEvents optAval_002 As VBLibrary.VB6OptionButton
    Public WithEvents optAval_003 As VBLibrary.VB6OptionButton
    Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
    Public WithEvents lblTelCol As VBLibrary.VB6Label
    Public WithEvents lblDocCol As VBLibrary.VB6Label
    Public WithEvents lblNomeCol As VBLibrary.VB6Label
    Public WithEvents Line2 As VBLibrary.VB6Line
    Public WithEvents Label2 As VBLibrary.VB6Label
    Public WithEvents Line1 As VBLibrary.VB6Line
#End Region
End Class
