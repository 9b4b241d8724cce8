<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class MDIZenbeTra
    Inherits VBLibrary.VB6MdiForm

    'Descartar substituições de formulário para limpar a lista de componentes.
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

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public mnuArqOpc As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Menu)
    Public mnuCadOpc As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Menu)
    Public mnuSelOpc As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Menu)
    Public mnuUtilidadeOpc As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Menu)
    Public mnuRelOpc As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Menu)
    Public mnuAdmMassaOpc As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Menu)
    Public mnuManutencao As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Menu)
    Public mnuDesligOpc As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Menu)
    Public mnuCustomOpc As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Menu)
    Public mnuAjuOpc As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Menu)
    Public WithEvents ImageList1 As VBLibrary.VB6ImageList
    Public WithEvents ImageList2 As VBLibrary.VB6ImageList
    Public WithEvents Timer1 As VBLibrary.VB6Timer
    Public WithEvents Toolbar As VBLibrary.VB6Toolbar
    Public WithEvents picSelEmp As VBLibrary.VB6PictureBox
    Public WithEvents cmdFecha As VBLibrary.VB6CommandButton
    Public WithEvents cbEmpresa As VBLibrary.VB6ComboBox
    Public WithEvents Label1 As VBLibrary.VB6Label
    Public WithEvents stBar As VBLibrary.VB6StatusBar
    Public WithEvents MenuStrip1 As VBLibrary.VB6MainMenu
    Public WithEvents mnuArquivo As VBLibrary.VB6Menu
    Public WithEvents mnuArqOpc_000 As VBLibrary.VB6Menu
    Public WithEvents mnuArqOpc_001 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuArqOpc_002 As VBLibrary.VB6Menu
    Public WithEvents mnuArqOpc_003 As VBLibrary.VB6Menu
    Public WithEvents mnuArqOpc_004 As VBLibrary.VB6Menu
    Public WithEvents mnuArqOpc_005 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuArqOpc_006 As VBLibrary.VB6Menu
    Public WithEvents mnuCadastros As VBLibrary.VB6Menu
    Public WithEvents mnuCadOpc_000 As VBLibrary.VB6Menu
    Public WithEvents mnuCadOpc_001 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuCadOpc_002 As VBLibrary.VB6Menu
    Public WithEvents mnuCadOpc_003 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuCadOpc_004 As VBLibrary.VB6Menu
    Public WithEvents mnuCadOpc_005 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuCadOpc_006 As VBLibrary.VB6Menu
    Public WithEvents mnuSelecao As VBLibrary.VB6Menu
    Public WithEvents mnuSelOpc_000 As VBLibrary.VB6Menu
    Public WithEvents mnuSelOpc_001 As VBLibrary.VB6Menu
    Public WithEvents mnuSelOpc_002 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuSelOpc_003 As VBLibrary.VB6Menu
    Public WithEvents mnuSelOpc_004 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuSelOpc_005 As VBLibrary.VB6Menu
    Public WithEvents mnuSelOpc_006 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuSelOpc_007 As VBLibrary.VB6Menu
    Public WithEvents mnuUtilidade As VBLibrary.VB6Menu
    Public WithEvents mnuUtilidadeOpc_000 As VBLibrary.VB6Menu
    Public WithEvents mnuOpcoes As VBLibrary.VB6Menu
    Public WithEvents mnuRelat As VBLibrary.VB6Menu
    Public WithEvents mnuRelOpc_000 As VBLibrary.VB6Menu
    Public WithEvents mnuRelOpc_001 As VBLibrary.VB6Menu
    Public WithEvents mnuRelOpc_002 As VBLibrary.VB6Menu
    Public WithEvents mnuRelOpc_003 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuRelOpc_004 As VBLibrary.VB6Menu
    Public WithEvents mnuRelOpc_005 As VBLibrary.VB6Menu
    Public WithEvents mnuRelOpc_006 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuRelOpc_007 As VBLibrary.VB6Menu
    Public WithEvents mnuRelOpc_008 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuRelOpc_009 As VBLibrary.VB6Menu
    Public WithEvents mnuRelOpc_010 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuRelOpc_011 As VBLibrary.VB6Menu
    Public WithEvents mnuRelOpc_012 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuRelOpc_013 As VBLibrary.VB6Menu
    Public WithEvents mnuAdmMassa As VBLibrary.VB6Menu
    Public WithEvents mnuAdmMassaOpc_000 As VBLibrary.VB6Menu
    Public WithEvents mnuAdmMassaOpc_001 As VBLibrary.VB6Menu
    Public WithEvents mnuAdmMassaOpc_002 As VBLibrary.VB6Menu
    Public WithEvents mnuManutencao_000 As VBLibrary.VB6Menu
    Public WithEvents mnuManutencao_001 As VBLibrary.VB6Menu
    Public WithEvents mnuManutencao_002 As VBLibrary.VB6Menu
    Public WithEvents mnuManutencao_003 As VBLibrary.VB6Menu
    Public WithEvents mnuAdmMassaOpc_003 As VBLibrary.VB6Menu
    Public WithEvents mnuAdmMassaOpc_004 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuAdmMassaOpc_005 As VBLibrary.VB6Menu
    Public WithEvents mnuDesligamento As VBLibrary.VB6Menu
    Public WithEvents mnuDesligOpc_000 As VBLibrary.VB6Menu
    Public WithEvents mnuDesligOpc_001 As VBLibrary.VB6Menu
    Public WithEvents mnuDesligOpc_002 As VBLibrary.VB6Menu
    Public WithEvents mnuDesligOpc_003 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuDesligOpc_004 As VBLibrary.VB6Menu
    Public WithEvents mnuDesligOpc_005 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuDesligOpc_006 As VBLibrary.VB6Menu
    Public WithEvents mnuDesligOpc_007 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuDesligOpc_008 As VBLibrary.VB6Menu
    Public WithEvents mnuDesligOpc_009 As VBLibrary.VB6Menu
    Public WithEvents mnuCustom As VBLibrary.VB6Menu
    Public WithEvents mnuCustomOpc_000 As VBLibrary.VB6Menu
    Public WithEvents mnuAjuda As VBLibrary.VB6Menu
    Public WithEvents mnuAjuOpc_000 As VBLibrary.VB6Menu
    Public WithEvents mnuAjuOpc_001 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuAjuOpc_002 As VBLibrary.VB6Menu
    Public WithEvents CRFoto1 As VBLibrary.VB6PictureBox
    Public WithEvents Toolbar_Control As System.Windows.Forms.ToolStrip
    Public WithEvents Toolbar_Button1 As System.Windows.Forms.ToolStripButton
    Public WithEvents Toolbar_Button2 As System.Windows.Forms.ToolStripButton
    Public WithEvents Toolbar_Button3 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents Toolbar_Button4 As System.Windows.Forms.ToolStripButton
    Public WithEvents Toolbar_Button5 As System.Windows.Forms.ToolStripButton
    Public WithEvents Toolbar_Button6 As System.Windows.Forms.ToolStripButton
    Public WithEvents Toolbar_Button7 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents Toolbar_Button8 As System.Windows.Forms.ToolStripButton
    Public WithEvents Toolbar_Button9 As System.Windows.Forms.ToolStripButton
    Public WithEvents Toolbar_Button10 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents Toolbar_Button11 As System.Windows.Forms.ToolStripButton
    Public WithEvents Toolbar_Button12 As System.Windows.Forms.ToolStripButton
    Public WithEvents Toolbar_Button13 As System.Windows.Forms.ToolStripButton
    Public WithEvents Toolbar_Button14 As System.Windows.Forms.ToolStripButton
    Public WithEvents Toolbar_Button99 As System.Windows.Forms.ToolStripButton
    Public WithEvents stBar_Control As System.Windows.Forms.StatusStrip
    Public WithEvents stBar_Panel1 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents stBar_Panel2 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents stBar_Panel3 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents ImageList2_Control As System.Windows.Forms.ImageList
    Public WithEvents ImageList1_Control As System.Windows.Forms.ImageList
    Public WithEvents stBar_Panel4 As System.Windows.Forms.ToolStripStatusLabel
    'OBSERVAÇÃO: O procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado no Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MDIZenbeTra))
        Me.ImageList1 = New VBLibrary.VB6ImageList()
        Me.ImageList1_Control = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList2 = New VBLibrary.VB6ImageList()
        Me.ImageList2_Control = New System.Windows.Forms.ImageList(Me.components)
        Me.Timer1 = New VBLibrary.VB6Timer(Me.components)
        Me.Toolbar = New VBLibrary.VB6Toolbar()
        Me.Toolbar_Control = New System.Windows.Forms.ToolStrip()
        Me.Toolbar_Button1 = New System.Windows.Forms.ToolStripButton()
        Me.Toolbar_Button2 = New System.Windows.Forms.ToolStripButton()
        Me.Toolbar_Button3 = New System.Windows.Forms.ToolStripSeparator()
        Me.Toolbar_Button4 = New System.Windows.Forms.ToolStripButton()
        Me.Toolbar_Button5 = New System.Windows.Forms.ToolStripButton()
        Me.Toolbar_Button6 = New System.Windows.Forms.ToolStripButton()
        Me.Toolbar_Button7 = New System.Windows.Forms.ToolStripSeparator()
        Me.Toolbar_Button8 = New System.Windows.Forms.ToolStripButton()
        Me.Toolbar_Button9 = New System.Windows.Forms.ToolStripButton()
        Me.Toolbar_Button10 = New System.Windows.Forms.ToolStripSeparator()
        Me.Toolbar_Button11 = New System.Windows.Forms.ToolStripButton()
        Me.Toolbar_Button12 = New System.Windows.Forms.ToolStripButton()
        Me.Toolbar_Button13 = New System.Windows.Forms.ToolStripButton()
        Me.Toolbar_Button14 = New System.Windows.Forms.ToolStripButton()
        Me.Toolbar_Button99 = New System.Windows.Forms.ToolStripButton()
        Me.picSelEmp = New VBLibrary.VB6PictureBox()
        Me.cbEmpresa = New VBLibrary.VB6ComboBox()
        Me.cmdFecha = New VBLibrary.VB6CommandButton()
        Me.Label1 = New VBLibrary.VB6Label()
        Me.stBar = New VBLibrary.VB6StatusBar()
        Me.stBar_Control = New System.Windows.Forms.StatusStrip()
        Me.stBar_Panel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.stBar_Panel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.stBar_Panel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.stBar_Panel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.MenuStrip1 = New VBLibrary.VB6MainMenu()
        Me.mnuArquivo = New VBLibrary.VB6Menu()
        Me.mnuArqOpc_000 = New VBLibrary.VB6Menu()
        Me.mnuArqOpc_001 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuArqOpc_002 = New VBLibrary.VB6Menu()
        Me.mnuArqOpc_003 = New VBLibrary.VB6Menu()
        Me.mnuArqOpc_004 = New VBLibrary.VB6Menu()
        Me.mnuArqOpc_005 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuArqOpc_006 = New VBLibrary.VB6Menu()
        Me.mnuCadastros = New VBLibrary.VB6Menu()
        Me.mnuCadOpc_000 = New VBLibrary.VB6Menu()
        Me.mnuCadOpc_001 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuCadOpc_002 = New VBLibrary.VB6Menu()
        Me.mnuCadOpc_003 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuCadOpc_004 = New VBLibrary.VB6Menu()
        Me.mnuCadOpc_005 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuCadOpc_006 = New VBLibrary.VB6Menu()
        Me.mnuSelecao = New VBLibrary.VB6Menu()
        Me.mnuSelOpc_000 = New VBLibrary.VB6Menu()
        Me.mnuSelOpc_001 = New VBLibrary.VB6Menu()
        Me.mnuSelOpc_002 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuSelOpc_003 = New VBLibrary.VB6Menu()
        Me.mnuSelOpc_004 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuSelOpc_005 = New VBLibrary.VB6Menu()
        Me.mnuSelOpc_006 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuSelOpc_007 = New VBLibrary.VB6Menu()
        Me.mnuUtilidade = New VBLibrary.VB6Menu()
        Me.mnuUtilidadeOpc_000 = New VBLibrary.VB6Menu()
        Me.mnuOpcoes = New VBLibrary.VB6Menu()
        Me.mnuRelat = New VBLibrary.VB6Menu()
        Me.mnuRelOpc_000 = New VBLibrary.VB6Menu()
        Me.mnuRelOpc_001 = New VBLibrary.VB6Menu()
        Me.mnuRelOpc_002 = New VBLibrary.VB6Menu()
        Me.mnuRelOpc_003 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuRelOpc_004 = New VBLibrary.VB6Menu()
        Me.mnuRelOpc_005 = New VBLibrary.VB6Menu()
        Me.mnuRelOpc_006 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuRelOpc_007 = New VBLibrary.VB6Menu()
        Me.mnuRelOpc_008 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuRelOpc_009 = New VBLibrary.VB6Menu()
        Me.mnuRelOpc_010 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuRelOpc_011 = New VBLibrary.VB6Menu()
        Me.mnuRelOpc_012 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuRelOpc_013 = New VBLibrary.VB6Menu()
        Me.mnuAdmMassa = New VBLibrary.VB6Menu()
        Me.mnuAdmMassaOpc_000 = New VBLibrary.VB6Menu()
        Me.mnuAdmMassaOpc_001 = New VBLibrary.VB6Menu()
        Me.mnuAdmMassaOpc_002 = New VBLibrary.VB6Menu()
        Me.mnuManutencao_000 = New VBLibrary.VB6Menu()
        Me.mnuManutencao_001 = New VBLibrary.VB6Menu()
        Me.mnuManutencao_002 = New VBLibrary.VB6Menu()
        Me.mnuManutencao_003 = New VBLibrary.VB6Menu()
        Me.mnuAdmMassaOpc_003 = New VBLibrary.VB6Menu()
        Me.mnuAdmMassaOpc_004 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuAdmMassaOpc_005 = New VBLibrary.VB6Menu()
        Me.mnuDesligamento = New VBLibrary.VB6Menu()
        Me.mnuDesligOpc_000 = New VBLibrary.VB6Menu()
        Me.mnuDesligOpc_001 = New VBLibrary.VB6Menu()
        Me.mnuDesligOpc_002 = New VBLibrary.VB6Menu()
        Me.mnuDesligOpc_003 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuDesligOpc_004 = New VBLibrary.VB6Menu()
        Me.mnuDesligOpc_005 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuDesligOpc_006 = New VBLibrary.VB6Menu()
        Me.mnuDesligOpc_007 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuDesligOpc_008 = New VBLibrary.VB6Menu()
        Me.mnuDesligOpc_009 = New VBLibrary.VB6Menu()
        Me.mnuCustom = New VBLibrary.VB6Menu()
        Me.mnuCustomOpc_000 = New VBLibrary.VB6Menu()
        Me.mnuAjuda = New VBLibrary.VB6Menu()
        Me.mnuAjuOpc_000 = New VBLibrary.VB6Menu()
        Me.mnuAjuOpc_001 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuAjuOpc_002 = New VBLibrary.VB6Menu()
        Me.CRFoto1 = New VBLibrary.VB6PictureBox()
        CType(Me.ImageList1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageList2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Toolbar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Toolbar_Control.SuspendLayout()
        CType(Me.picSelEmp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.picSelEmp.SuspendLayout()
        CType(Me.stBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.stBar_Control.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.CRFoto1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ImageList1
        '
        Me.ImageList1.ImageList = Me.ImageList1_Control
        Me.ImageList1.MaskColor = System.Drawing.Color.Silver
        Me.ImageList1.Name = "ImageList1"
        Me.ImageList1.Name6 = "ImageList1"
        Me.ImageList1.ParentForm = Me
        Me.ImageList1_Control.ImageStream = CType(resources.GetObject("ImageList1_Control.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1_Control.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1_Control.Images.SetKeyName(0, "")
        Me.ImageList1_Control.Images.SetKeyName(1, "")
        Me.ImageList1_Control.Images.SetKeyName(2, "")
        Me.ImageList1_Control.Images.SetKeyName(3, "")
        Me.ImageList1_Control.Images.SetKeyName(4, "")
        Me.ImageList1_Control.Images.SetKeyName(5, "")
        Me.ImageList1_Control.Images.SetKeyName(6, "")
        Me.ImageList1_Control.Images.SetKeyName(7, "")
        Me.ImageList1_Control.Images.SetKeyName(8, "")
        Me.ImageList1_Control.Images.SetKeyName(9, "")
        Me.ImageList1_Control.Images.SetKeyName(10, "")
        Me.ImageList1_Control.Images.SetKeyName(11, "")
        Me.ImageList1_Control.Images.SetKeyName(12, "")
        Me.ImageList1_Control.Images.SetKeyName(13, "")
        Me.ImageList1_Control.Images.SetKeyName(14, "")
        Me.ImageList1_Control.Images.SetKeyName(15, "")
        Me.ImageList1_Control.Images.SetKeyName(16, "")
        '
        'ImageList2
        '
        Me.ImageList2.ImageList = Me.ImageList2_Control
        Me.ImageList2.MaskColor = System.Drawing.Color.Silver
        Me.ImageList2.Name = "ImageList2"
        Me.ImageList2.Name6 = "ImageList2"
        Me.ImageList2.ParentForm = Me
        Me.ImageList2_Control.ImageStream = CType(resources.GetObject("ImageList2_Control.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2_Control.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2_Control.Images.SetKeyName(0, "")
        Me.ImageList2_Control.Images.SetKeyName(1, "")
        Me.ImageList2_Control.Images.SetKeyName(2, "")
        Me.ImageList2_Control.Images.SetKeyName(3, "")
        Me.ImageList2_Control.Images.SetKeyName(4, "")
        Me.ImageList2_Control.Images.SetKeyName(5, "")
        Me.ImageList2_Control.Images.SetKeyName(6, "")
        Me.ImageList2_Control.Images.SetKeyName(7, "")
        Me.ImageList2_Control.Images.SetKeyName(8, "")
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        Me.Timer1.Name6 = "Timer1"
        Me.Timer1.ParentForm = Me
        '
        'Toolbar
        '
        Me.Toolbar.ButtonHeight = 329.7451!
        Me.Toolbar.ButtonWidth = 345.0425!
        Me.Toolbar.ImageList = Me.ImageList1
        Me.Toolbar.Location = New System.Drawing.Point(0, 24)
        Me.Toolbar.Name = "Toolbar"
        Me.Toolbar.Size = New System.Drawing.Size(2, 2)
        Me.Toolbar.ToolStrip = Me.Toolbar_Control
        '
        'Toolbar_Control
        '
        Me.Toolbar_Control.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Toolbar_Control.ImageList = Me.ImageList1.ImageList
        Me.Toolbar_Control.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Toolbar_Button1, Me.Toolbar_Button2, Me.Toolbar_Button3, Me.Toolbar_Button4, Me.Toolbar_Button5, Me.Toolbar_Button6, Me.Toolbar_Button7, Me.Toolbar_Button8, Me.Toolbar_Button9, Me.Toolbar_Button10, Me.Toolbar_Button11, Me.Toolbar_Button12, Me.Toolbar_Button13, Me.Toolbar_Button14, Me.Toolbar_Button99})
        Me.Toolbar_Control.Location = New System.Drawing.Point(0, 24)
        Me.Toolbar_Control.Name = "Toolbar_Control"
        Me.Toolbar_Control.Size = New System.Drawing.Size(985, 25)
        Me.Toolbar_Control.TabIndex = 5
        '
        'Toolbar_Button1
        '
        Me.Toolbar_Button1.AutoSize = False
        Me.Toolbar_Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Toolbar_Button1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Toolbar_Button1.ImageIndex = 0
        Me.Toolbar_Button1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Toolbar_Button1.ImageTransparentColor = System.Drawing.Color.Silver
        Me.Toolbar_Button1.Name = "Toolbar_Button1"
        Me.Toolbar_Button1.Size = New System.Drawing.Size(23, 22)
        Me.Toolbar_Button1.Tag = "Key" & Global.Microsoft.VisualBasic.ChrW(13) & "SAI" & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Toolbar_Button1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Toolbar_Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Toolbar_Button1.ToolTipText = "Encerra o Programa"
        '
        'Toolbar_Button2
        '
        Me.Toolbar_Button2.AutoSize = False
        Me.Toolbar_Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Toolbar_Button2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Toolbar_Button2.ImageIndex = 13
        Me.Toolbar_Button2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Toolbar_Button2.ImageTransparentColor = System.Drawing.Color.Silver
        Me.Toolbar_Button2.Name = "Toolbar_Button2"
        Me.Toolbar_Button2.Size = New System.Drawing.Size(23, 22)
        Me.Toolbar_Button2.Tag = "Key" & Global.Microsoft.VisualBasic.ChrW(13) & "EMPRESA" & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Toolbar_Button2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Toolbar_Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Toolbar_Button2.ToolTipText = "Seleciona Empresa"
        '
        'Toolbar_Button3
        '
        Me.Toolbar_Button3.AutoSize = False
        Me.Toolbar_Button3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Toolbar_Button3.Name = "Toolbar_Button3"
        Me.Toolbar_Button3.Size = New System.Drawing.Size(7, 22)
        Me.Toolbar_Button3.Tag = "Style" & Global.Microsoft.VisualBasic.ChrW(13) & "3" & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Toolbar_Button4
        '
        Me.Toolbar_Button4.AutoSize = False
        Me.Toolbar_Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Toolbar_Button4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Toolbar_Button4.ImageIndex = 2
        Me.Toolbar_Button4.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Toolbar_Button4.ImageTransparentColor = System.Drawing.Color.Silver
        Me.Toolbar_Button4.Name = "Toolbar_Button4"
        Me.Toolbar_Button4.Size = New System.Drawing.Size(23, 22)
        Me.Toolbar_Button4.Tag = "Key" & Global.Microsoft.VisualBasic.ChrW(13) & "CALENDAR" & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Toolbar_Button4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Toolbar_Button4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Toolbar_Button4.ToolTipText = "Abre o Calendário"
        '
        'Toolbar_Button5
        '
        Me.Toolbar_Button5.AutoSize = False
        Me.Toolbar_Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Toolbar_Button5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Toolbar_Button5.ImageIndex = 3
        Me.Toolbar_Button5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Toolbar_Button5.ImageTransparentColor = System.Drawing.Color.Silver
        Me.Toolbar_Button5.Name = "Toolbar_Button5"
        Me.Toolbar_Button5.Size = New System.Drawing.Size(23, 22)
        Me.Toolbar_Button5.Tag = "Key" & Global.Microsoft.VisualBasic.ChrW(13) & "CALC" & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Toolbar_Button5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Toolbar_Button5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Toolbar_Button5.ToolTipText = "Abre a Calculadora do Windows"
        '
        'Toolbar_Button6
        '
        Me.Toolbar_Button6.AutoSize = False
        Me.Toolbar_Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Toolbar_Button6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Toolbar_Button6.ImageIndex = 4
        Me.Toolbar_Button6.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Toolbar_Button6.ImageTransparentColor = System.Drawing.Color.Silver
        Me.Toolbar_Button6.Name = "Toolbar_Button6"
        Me.Toolbar_Button6.Size = New System.Drawing.Size(23, 22)
        Me.Toolbar_Button6.Tag = "Key" & Global.Microsoft.VisualBasic.ChrW(13) & "AJUDA" & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Toolbar_Button6.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Toolbar_Button6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Toolbar_Button6.ToolTipText = "Abre a Ajuda on-line"
        '
        'Toolbar_Button7
        '
        Me.Toolbar_Button7.AutoSize = False
        Me.Toolbar_Button7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Toolbar_Button7.Name = "Toolbar_Button7"
        Me.Toolbar_Button7.Size = New System.Drawing.Size(7, 22)
        Me.Toolbar_Button7.Tag = "Style" & Global.Microsoft.VisualBasic.ChrW(13) & "3" & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Toolbar_Button8
        '
        Me.Toolbar_Button8.AutoSize = False
        Me.Toolbar_Button8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Toolbar_Button8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Toolbar_Button8.ImageIndex = 11
        Me.Toolbar_Button8.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Toolbar_Button8.ImageTransparentColor = System.Drawing.Color.Silver
        Me.Toolbar_Button8.Name = "Toolbar_Button8"
        Me.Toolbar_Button8.Size = New System.Drawing.Size(23, 22)
        Me.Toolbar_Button8.Tag = "Key" & Global.Microsoft.VisualBasic.ChrW(13) & "CANDIDATOS" & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Toolbar_Button8.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Toolbar_Button8.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Toolbar_Button8.ToolTipText = "Cadastro de Candidatos"
        '
        'Toolbar_Button9
        '
        Me.Toolbar_Button9.AutoSize = False
        Me.Toolbar_Button9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Toolbar_Button9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Toolbar_Button9.ImageIndex = 9
        Me.Toolbar_Button9.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Toolbar_Button9.ImageTransparentColor = System.Drawing.Color.Silver
        Me.Toolbar_Button9.Name = "Toolbar_Button9"
        Me.Toolbar_Button9.Size = New System.Drawing.Size(23, 22)
        Me.Toolbar_Button9.Tag = "Key" & Global.Microsoft.VisualBasic.ChrW(13) & "PROCSEL" & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Toolbar_Button9.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Toolbar_Button9.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Toolbar_Button9.ToolTipText = "Cadastro de Processos Seletivos"
        '
        'Toolbar_Button10
        '
        Me.Toolbar_Button10.AutoSize = False
        Me.Toolbar_Button10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Toolbar_Button10.Name = "Toolbar_Button10"
        Me.Toolbar_Button10.Size = New System.Drawing.Size(7, 22)
        Me.Toolbar_Button10.Tag = "Style" & Global.Microsoft.VisualBasic.ChrW(13) & "3" & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Toolbar_Button11
        '
        Me.Toolbar_Button11.AutoSize = False
        Me.Toolbar_Button11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Toolbar_Button11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Toolbar_Button11.ImageIndex = 7
        Me.Toolbar_Button11.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Toolbar_Button11.ImageTransparentColor = System.Drawing.Color.Silver
        Me.Toolbar_Button11.Name = "Toolbar_Button11"
        Me.Toolbar_Button11.Size = New System.Drawing.Size(23, 22)
        Me.Toolbar_Button11.Tag = "Key" & Global.Microsoft.VisualBasic.ChrW(13) & "SELECAO" & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Toolbar_Button11.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Toolbar_Button11.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Toolbar_Button11.ToolTipText = "Seleção/Identificação de Candidato"
        '
        'Toolbar_Button12
        '
        Me.Toolbar_Button12.AutoSize = False
        Me.Toolbar_Button12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Toolbar_Button12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Toolbar_Button12.ImageIndex = 6
        Me.Toolbar_Button12.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Toolbar_Button12.ImageTransparentColor = System.Drawing.Color.Silver
        Me.Toolbar_Button12.Name = "Toolbar_Button12"
        Me.Toolbar_Button12.Size = New System.Drawing.Size(23, 22)
        Me.Toolbar_Button12.Tag = "Key" & Global.Microsoft.VisualBasic.ChrW(13) & "LISTACAND" & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Toolbar_Button12.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Toolbar_Button12.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Toolbar_Button12.ToolTipText = "Lista de Candidatos"
        '
        'Toolbar_Button13
        '
        Me.Toolbar_Button13.AutoSize = False
        Me.Toolbar_Button13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Toolbar_Button13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Toolbar_Button13.ImageIndex = 8
        Me.Toolbar_Button13.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Toolbar_Button13.ImageTransparentColor = System.Drawing.Color.Silver
        Me.Toolbar_Button13.Name = "Toolbar_Button13"
        Me.Toolbar_Button13.Size = New System.Drawing.Size(23, 22)
        Me.Toolbar_Button13.Tag = "Key" & Global.Microsoft.VisualBasic.ChrW(13) & "AGENDA" & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Toolbar_Button13.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Toolbar_Button13.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Toolbar_Button13.ToolTipText = "Agenda dos Processos Seletivos"
        '
        'Toolbar_Button14
        '
        Me.Toolbar_Button14.AutoSize = False
        Me.Toolbar_Button14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Toolbar_Button14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Toolbar_Button14.ImageIndex = 5
        Me.Toolbar_Button14.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Toolbar_Button14.ImageTransparentColor = System.Drawing.Color.Silver
        Me.Toolbar_Button14.Name = "Toolbar_Button14"
        Me.Toolbar_Button14.Size = New System.Drawing.Size(23, 22)
        Me.Toolbar_Button14.Tag = "Key" & Global.Microsoft.VisualBasic.ChrW(13) & "ADMIN" & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Toolbar_Button14.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Toolbar_Button14.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Toolbar_Button14.ToolTipText = "Admissão de Candidato"
        '
        'Toolbar_Button99
        '
        Me.Toolbar_Button99.AutoSize = False
        Me.Toolbar_Button99.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Toolbar_Button99.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Toolbar_Button99.Image = CType(resources.GetObject("Toolbar_Button99.Image"), System.Drawing.Image)
        Me.Toolbar_Button99.ImageTransparentColor = System.Drawing.Color.Silver
        Me.Toolbar_Button99.Name = "Toolbar_Button99"
        Me.Toolbar_Button99.Size = New System.Drawing.Size(23, 22)
        Me.Toolbar_Button99.Tag = "Key" & Global.Microsoft.VisualBasic.ChrW(13) & "GRAVATELA" & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Toolbar_Button99.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Toolbar_Button99.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Toolbar_Button99.ToolTipText = "Grava a tela"
        '
        'picSelEmp
        '
        Me.picSelEmp.BackColor = System.Drawing.SystemColors.Control
        Me.picSelEmp.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbBSSingle
        Me.picSelEmp.Controls.Add(Me.cbEmpresa)
        Me.picSelEmp.Controls.Add(Me.cmdFecha)
        Me.picSelEmp.Controls.Add(Me.Label1)
        Me.picSelEmp.Dock = System.Windows.Forms.DockStyle.Top
        Me.picSelEmp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picSelEmp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picSelEmp.Location = New System.Drawing.Point(0, 49)
        Me.picSelEmp.Name = "picSelEmp"
        Me.picSelEmp.Size = New System.Drawing.Size(985, 29)
        Me.picSelEmp.TabIndex = 1
        '
        'cbEmpresa
        '
        Me.cbEmpresa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEmpresa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbEmpresa.Location = New System.Drawing.Point(111, 2)
        Me.cbEmpresa.Name = "cbEmpresa"
        Me.cbEmpresa.Size = New System.Drawing.Size(441, 21)
        Me.cbEmpresa.Style = VBLibrary.VBRUN.ComboBoxConstants.vbComboDropdownList
        Me.cbEmpresa.TabIndex = 2
        '
        'cmdFecha
        '
        Me.cmdFecha.BackColor = System.Drawing.SystemColors.Control
        Me.cmdFecha.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFecha.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdFecha.Location = New System.Drawing.Point(556, 1)
        Me.cmdFecha.Name = "cmdFecha"
        Me.cmdFecha.Size = New System.Drawing.Size(52, 23)
        Me.cmdFecha.TabIndex = 3
        Me.cmdFecha.Text = "&Fecha"
        Me.cmdFecha.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(8, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(98, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Selecione Empresa"
        '
        'stBar
        '
        Me.stBar.Location = New System.Drawing.Point(0, 333)
        Me.stBar.Name = "stBar"
        Me.stBar.Size = New System.Drawing.Size(2, 2)
        Me.stBar.StatusStrip = Me.stBar_Control
        '
        'stBar_Control
        '
        Me.stBar_Control.BackColor = System.Drawing.SystemColors.Control
        Me.stBar_Control.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stBar_Control.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.stBar_Panel1, Me.stBar_Panel2, Me.stBar_Panel3, Me.stBar_Panel4})
        Me.stBar_Control.Location = New System.Drawing.Point(0, 333)
        Me.stBar_Control.Name = "stBar_Control"
        Me.stBar_Control.ShowItemToolTips = True
        Me.stBar_Control.Size = New System.Drawing.Size(985, 22)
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
        Me.stBar_Panel1.Tag = "MinWidth" & Global.Microsoft.VisualBasic.ChrW(13) & "2000" & Global.Microsoft.VisualBasic.ChrW(10)
        Me.stBar_Panel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.stBar_Panel1.ToolTipText = "DSN (BD) em uso"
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
        Me.stBar_Panel2.Tag = "AutoSize" & Global.Microsoft.VisualBasic.ChrW(13) & "1" & Global.Microsoft.VisualBasic.ChrW(10)
        Me.stBar_Panel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.stBar_Panel2.ToolTipText = "Empresa correntemente selecionada"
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
        Me.stBar_Panel3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.stBar_Panel3.ToolTipText = "Status do Módulo"
        '
        'stBar_Panel4
        '
        Me.stBar_Panel4.AutoSize = False
        Me.stBar_Panel4.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.stBar_Panel4.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.stBar_Panel4.DoubleClickEnabled = True
        Me.stBar_Panel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stBar_Panel4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.stBar_Panel4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.stBar_Panel4.Name = "stBar_Panel4"
        Me.stBar_Panel4.Size = New System.Drawing.Size(98, 17)
        Me.stBar_Panel4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.stBar_Panel4.ToolTipText = "Versão do Módulo"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuArquivo, Me.mnuCadastros, Me.mnuSelecao, Me.mnuUtilidade, Me.mnuOpcoes, Me.mnuRelat, Me.mnuAdmMassa, Me.mnuDesligamento, Me.mnuCustom, Me.mnuAjuda})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(985, 24)
        Me.MenuStrip1.TabIndex = 3
        '
        'mnuArquivo
        '
        Me.mnuArquivo.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuArqOpc_000, Me.mnuArqOpc_001, Me.mnuArqOpc_002, Me.mnuArqOpc_003, Me.mnuArqOpc_004, Me.mnuArqOpc_005, Me.mnuArqOpc_006})
        Me.mnuArquivo.Name = "mnuArquivo"
        Me.mnuArquivo.Size = New System.Drawing.Size(55, 20)
        Me.mnuArquivo.Text = "&Arquivo"
        '
        'mnuArqOpc_000
        '
        Me.mnuArqOpc_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuArqOpc_000.Name = "mnuArqOpc_000"
        Me.mnuArqOpc_000.Size = New System.Drawing.Size(193, 22)
        Me.mnuArqOpc_000.Text = "Seleção de &Empresa..."
        '
        'mnuArqOpc_001
        '
        Me.mnuArqOpc_001.Name = "mnuArqOpc_001"
        Me.mnuArqOpc_001.Size = New System.Drawing.Size(190, 6)
        '
        'mnuArqOpc_002
        '
        Me.mnuArqOpc_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuArqOpc_002.Name = "mnuArqOpc_002"
        Me.mnuArqOpc_002.Size = New System.Drawing.Size(193, 22)
        Me.mnuArqOpc_002.Text = "&Altera a Senha..."
        '
        'mnuArqOpc_003
        '
        Me.mnuArqOpc_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuArqOpc_003.Name = "mnuArqOpc_003"
        Me.mnuArqOpc_003.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F2), System.Windows.Forms.Keys)
        Me.mnuArqOpc_003.Size = New System.Drawing.Size(193, 22)
        Me.mnuArqOpc_003.Text = "Bloqueia Módulo"
        '
        'mnuArqOpc_004
        '
        Me.mnuArqOpc_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuArqOpc_004.Name = "mnuArqOpc_004"
        Me.mnuArqOpc_004.Size = New System.Drawing.Size(193, 22)
        Me.mnuArqOpc_004.Text = "&Mostra títulos Toolbar"
        '
        'mnuArqOpc_005
        '
        Me.mnuArqOpc_005.Name = "mnuArqOpc_005"
        Me.mnuArqOpc_005.Size = New System.Drawing.Size(190, 6)
        '
        'mnuArqOpc_006
        '
        Me.mnuArqOpc_006.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuArqOpc_006.Name = "mnuArqOpc_006"
        Me.mnuArqOpc_006.Size = New System.Drawing.Size(193, 22)
        Me.mnuArqOpc_006.Text = "&Sair"
        '
        'mnuCadastros
        '
        Me.mnuCadastros.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCadOpc_000, Me.mnuCadOpc_001, Me.mnuCadOpc_002, Me.mnuCadOpc_003, Me.mnuCadOpc_004, Me.mnuCadOpc_005, Me.mnuCadOpc_006})
        Me.mnuCadastros.HelpContextID = 50100000
        Me.mnuCadastros.Name = "mnuCadastros"
        Me.mnuCadastros.Size = New System.Drawing.Size(66, 20)
        Me.mnuCadastros.Text = "&Cadastros"
        '
        'mnuCadOpc_000
        '
        Me.mnuCadOpc_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuCadOpc_000.Name = "mnuCadOpc_000"
        Me.mnuCadOpc_000.Size = New System.Drawing.Size(175, 22)
        Me.mnuCadOpc_000.Text = "&Candidatos"
        '
        'mnuCadOpc_001
        '
        Me.mnuCadOpc_001.Name = "mnuCadOpc_001"
        Me.mnuCadOpc_001.Size = New System.Drawing.Size(172, 6)
        '
        'mnuCadOpc_002
        '
        Me.mnuCadOpc_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuCadOpc_002.Name = "mnuCadOpc_002"
        Me.mnuCadOpc_002.Size = New System.Drawing.Size(175, 22)
        Me.mnuCadOpc_002.Text = "&Processos Seletivos"
        '
        'mnuCadOpc_003
        '
        Me.mnuCadOpc_003.Name = "mnuCadOpc_003"
        Me.mnuCadOpc_003.Size = New System.Drawing.Size(172, 6)
        '
        'mnuCadOpc_004
        '
        Me.mnuCadOpc_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuCadOpc_004.Name = "mnuCadOpc_004"
        Me.mnuCadOpc_004.Size = New System.Drawing.Size(175, 22)
        Me.mnuCadOpc_004.Text = "&Lotes de Informação"
        '
        'mnuCadOpc_005
        '
        Me.mnuCadOpc_005.Name = "mnuCadOpc_005"
        Me.mnuCadOpc_005.Size = New System.Drawing.Size(172, 6)
        '
        'mnuCadOpc_006
        '
        Me.mnuCadOpc_006.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuCadOpc_006.Name = "mnuCadOpc_006"
        Me.mnuCadOpc_006.Size = New System.Drawing.Size(175, 22)
        Me.mnuCadOpc_006.Text = "&Requisição de Vagas"
        '
        'mnuSelecao
        '
        Me.mnuSelecao.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSelOpc_000, Me.mnuSelOpc_001, Me.mnuSelOpc_002, Me.mnuSelOpc_003, Me.mnuSelOpc_004, Me.mnuSelOpc_005, Me.mnuSelOpc_006, Me.mnuSelOpc_007})
        Me.mnuSelecao.HelpContextID = 50200000
        Me.mnuSelecao.Name = "mnuSelecao"
        Me.mnuSelecao.Size = New System.Drawing.Size(58, 20)
        Me.mnuSelecao.Text = "&Seleção"
        '
        'mnuSelOpc_000
        '
        Me.mnuSelOpc_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuSelOpc_000.Name = "mnuSelOpc_000"
        Me.mnuSelOpc_000.Size = New System.Drawing.Size(218, 22)
        Me.mnuSelOpc_000.Text = "&Identificação"
        '
        'mnuSelOpc_001
        '
        Me.mnuSelOpc_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuSelOpc_001.Name = "mnuSelOpc_001"
        Me.mnuSelOpc_001.Size = New System.Drawing.Size(218, 22)
        Me.mnuSelOpc_001.Text = "&Listas de Candidatos"
        '
        'mnuSelOpc_002
        '
        Me.mnuSelOpc_002.Name = "mnuSelOpc_002"
        Me.mnuSelOpc_002.Size = New System.Drawing.Size(215, 6)
        '
        'mnuSelOpc_003
        '
        Me.mnuSelOpc_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuSelOpc_003.Name = "mnuSelOpc_003"
        Me.mnuSelOpc_003.Size = New System.Drawing.Size(218, 22)
        Me.mnuSelOpc_003.Text = "Agenda de &Seleção"
        '
        'mnuSelOpc_004
        '
        Me.mnuSelOpc_004.Name = "mnuSelOpc_004"
        Me.mnuSelOpc_004.Size = New System.Drawing.Size(215, 6)
        '
        'mnuSelOpc_005
        '
        Me.mnuSelOpc_005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuSelOpc_005.Name = "mnuSelOpc_005"
        Me.mnuSelOpc_005.Size = New System.Drawing.Size(218, 22)
        Me.mnuSelOpc_005.Text = "&Cargos para Seleção via WEB"
        '
        'mnuSelOpc_006
        '
        Me.mnuSelOpc_006.Name = "mnuSelOpc_006"
        Me.mnuSelOpc_006.Size = New System.Drawing.Size(215, 6)
        '
        'mnuSelOpc_007
        '
        Me.mnuSelOpc_007.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuSelOpc_007.Name = "mnuSelOpc_007"
        Me.mnuSelOpc_007.Size = New System.Drawing.Size(218, 22)
        Me.mnuSelOpc_007.Text = "&Emissão de Documentos"
        '
        'mnuUtilidade
        '
        Me.mnuUtilidade.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuUtilidadeOpc_000})
        Me.mnuUtilidade.HelpContextID = 50400000
        Me.mnuUtilidade.Name = "mnuUtilidade"
        Me.mnuUtilidade.Size = New System.Drawing.Size(65, 20)
        Me.mnuUtilidade.Text = "&Utilidades"
        '
        'mnuUtilidadeOpc_000
        '
        Me.mnuUtilidadeOpc_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuUtilidadeOpc_000.Name = "mnuUtilidadeOpc_000"
        Me.mnuUtilidadeOpc_000.Size = New System.Drawing.Size(218, 22)
        Me.mnuUtilidadeOpc_000.Text = "&Limpa Cadastro de Candidatos"
        '
        'mnuOpcoes
        '
        Me.mnuOpcoes.Name = "mnuOpcoes"
        Me.mnuOpcoes.Size = New System.Drawing.Size(56, 20)
        Me.mnuOpcoes.Text = "&Opções"
        Me.mnuOpcoes.Visible = False
        '
        'mnuRelat
        '
        Me.mnuRelat.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuRelOpc_000, Me.mnuRelOpc_001, Me.mnuRelOpc_002, Me.mnuRelOpc_003, Me.mnuRelOpc_004, Me.mnuRelOpc_005, Me.mnuRelOpc_006, Me.mnuRelOpc_007, Me.mnuRelOpc_008, Me.mnuRelOpc_009, Me.mnuRelOpc_010, Me.mnuRelOpc_011, Me.mnuRelOpc_012, Me.mnuRelOpc_013})
        Me.mnuRelat.Name = "mnuRelat"
        Me.mnuRelat.Size = New System.Drawing.Size(66, 20)
        Me.mnuRelat.Text = "&Relatórios"
        '
        'mnuRelOpc_000
        '
        Me.mnuRelOpc_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuRelOpc_000.Name = "mnuRelOpc_000"
        Me.mnuRelOpc_000.Size = New System.Drawing.Size(252, 22)
        Me.mnuRelOpc_000.Text = "&Candidatos por Cargo"
        '
        'mnuRelOpc_001
        '
        Me.mnuRelOpc_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuRelOpc_001.Name = "mnuRelOpc_001"
        Me.mnuRelOpc_001.Size = New System.Drawing.Size(252, 22)
        Me.mnuRelOpc_001.Text = "Colaboradores por Cargo de &Interesse"
        '
        'mnuRelOpc_002
        '
        Me.mnuRelOpc_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuRelOpc_002.Name = "mnuRelOpc_002"
        Me.mnuRelOpc_002.Size = New System.Drawing.Size(252, 22)
        Me.mnuRelOpc_002.Text = "&Lista de Classificação de Candidatos"
        '
        'mnuRelOpc_003
        '
        Me.mnuRelOpc_003.Name = "mnuRelOpc_003"
        Me.mnuRelOpc_003.Size = New System.Drawing.Size(249, 6)
        '
        'mnuRelOpc_004
        '
        Me.mnuRelOpc_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuRelOpc_004.Name = "mnuRelOpc_004"
        Me.mnuRelOpc_004.Size = New System.Drawing.Size(252, 22)
        Me.mnuRelOpc_004.Text = "&Gráficos Desligamentos/Rescisões"
        '
        'mnuRelOpc_005
        '
        Me.mnuRelOpc_005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuRelOpc_005.Name = "mnuRelOpc_005"
        Me.mnuRelOpc_005.Size = New System.Drawing.Size(252, 22)
        Me.mnuRelOpc_005.Text = "&Gráficos de Fontes de Recrutamento"
        '
        'mnuRelOpc_006
        '
        Me.mnuRelOpc_006.Name = "mnuRelOpc_006"
        Me.mnuRelOpc_006.Size = New System.Drawing.Size(249, 6)
        '
        'mnuRelOpc_007
        '
        Me.mnuRelOpc_007.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuRelOpc_007.Name = "mnuRelOpc_007"
        Me.mnuRelOpc_007.Size = New System.Drawing.Size(252, 22)
        Me.mnuRelOpc_007.Text = "&Processos Seletivos"
        '
        'mnuRelOpc_008
        '
        Me.mnuRelOpc_008.Name = "mnuRelOpc_008"
        Me.mnuRelOpc_008.Size = New System.Drawing.Size(249, 6)
        '
        'mnuRelOpc_009
        '
        Me.mnuRelOpc_009.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuRelOpc_009.Name = "mnuRelOpc_009"
        Me.mnuRelOpc_009.Size = New System.Drawing.Size(252, 22)
        Me.mnuRelOpc_009.Text = "&Do Usuário..."
        Me.mnuRelOpc_009.Visible = False
        '
        'mnuRelOpc_010
        '
        Me.mnuRelOpc_010.Name = "mnuRelOpc_010"
        Me.mnuRelOpc_010.Size = New System.Drawing.Size(249, 6)
        '
        'mnuRelOpc_011
        '
        Me.mnuRelOpc_011.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuRelOpc_011.Name = "mnuRelOpc_011"
        Me.mnuRelOpc_011.Size = New System.Drawing.Size(252, 22)
        Me.mnuRelOpc_011.Text = "Requisições"
        '
        'mnuRelOpc_012
        '
        Me.mnuRelOpc_012.Name = "mnuRelOpc_012"
        Me.mnuRelOpc_012.Size = New System.Drawing.Size(249, 6)
        '
        'mnuRelOpc_013
        '
        Me.mnuRelOpc_013.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuRelOpc_013.Name = "mnuRelOpc_013"
        Me.mnuRelOpc_013.Size = New System.Drawing.Size(252, 22)
        Me.mnuRelOpc_013.Text = "&Especiais..."
        '
        'mnuAdmMassa
        '
        Me.mnuAdmMassa.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAdmMassaOpc_000, Me.mnuAdmMassaOpc_001, Me.mnuAdmMassaOpc_002, Me.mnuAdmMassaOpc_003, Me.mnuAdmMassaOpc_004, Me.mnuAdmMassaOpc_005})
        Me.mnuAdmMassa.Name = "mnuAdmMassa"
        Me.mnuAdmMassa.Size = New System.Drawing.Size(105, 20)
        Me.mnuAdmMassa.Text = "A&dmissão Coletiva"
        '
        'mnuAdmMassaOpc_000
        '
        Me.mnuAdmMassaOpc_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuAdmMassaOpc_000.Name = "mnuAdmMassaOpc_000"
        Me.mnuAdmMassaOpc_000.Size = New System.Drawing.Size(191, 22)
        Me.mnuAdmMassaOpc_000.Text = "&Lotes de Informação"
        '
        'mnuAdmMassaOpc_001
        '
        Me.mnuAdmMassaOpc_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuAdmMassaOpc_001.Name = "mnuAdmMassaOpc_001"
        Me.mnuAdmMassaOpc_001.Size = New System.Drawing.Size(191, 22)
        Me.mnuAdmMassaOpc_001.Text = "&Seleção de Inativos"
        '
        'mnuAdmMassaOpc_002
        '
        Me.mnuAdmMassaOpc_002.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuManutencao_000, Me.mnuManutencao_001, Me.mnuManutencao_002, Me.mnuManutencao_003})
        Me.mnuAdmMassaOpc_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuAdmMassaOpc_002.Name = "mnuAdmMassaOpc_002"
        Me.mnuAdmMassaOpc_002.Size = New System.Drawing.Size(191, 22)
        Me.mnuAdmMassaOpc_002.Text = "&Manutenção"
        '
        'mnuManutencao_000
        '
        Me.mnuManutencao_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuManutencao_000.Name = "mnuManutencao_000"
        Me.mnuManutencao_000.Size = New System.Drawing.Size(209, 22)
        Me.mnuManutencao_000.Text = "&Pré-Cadastro"
        '
        'mnuManutencao_001
        '
        Me.mnuManutencao_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuManutencao_001.Name = "mnuManutencao_001"
        Me.mnuManutencao_001.Size = New System.Drawing.Size(209, 22)
        Me.mnuManutencao_001.Text = "&Dependentes"
        '
        'mnuManutencao_002
        '
        Me.mnuManutencao_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuManutencao_002.Name = "mnuManutencao_002"
        Me.mnuManutencao_002.Size = New System.Drawing.Size(209, 22)
        Me.mnuManutencao_002.Text = "&Exames Médicos"
        '
        'mnuManutencao_003
        '
        Me.mnuManutencao_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuManutencao_003.Name = "mnuManutencao_003"
        Me.mnuManutencao_003.Size = New System.Drawing.Size(209, 22)
        Me.mnuManutencao_003.Text = "&Início Safra (Data Admissão)"
        '
        'mnuAdmMassaOpc_003
        '
        Me.mnuAdmMassaOpc_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuAdmMassaOpc_003.Name = "mnuAdmMassaOpc_003"
        Me.mnuAdmMassaOpc_003.Size = New System.Drawing.Size(191, 22)
        Me.mnuAdmMassaOpc_003.Text = "&Emissão de Documentos"
        '
        'mnuAdmMassaOpc_004
        '
        Me.mnuAdmMassaOpc_004.Name = "mnuAdmMassaOpc_004"
        Me.mnuAdmMassaOpc_004.Size = New System.Drawing.Size(188, 6)
        '
        'mnuAdmMassaOpc_005
        '
        Me.mnuAdmMassaOpc_005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuAdmMassaOpc_005.Name = "mnuAdmMassaOpc_005"
        Me.mnuAdmMassaOpc_005.Size = New System.Drawing.Size(191, 22)
        Me.mnuAdmMassaOpc_005.Text = "&Admissão Coletiva"
        '
        'mnuDesligamento
        '
        Me.mnuDesligamento.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDesligOpc_000, Me.mnuDesligOpc_001, Me.mnuDesligOpc_002, Me.mnuDesligOpc_003, Me.mnuDesligOpc_004, Me.mnuDesligOpc_005, Me.mnuDesligOpc_006, Me.mnuDesligOpc_007, Me.mnuDesligOpc_008, Me.mnuDesligOpc_009})
        Me.mnuDesligamento.HelpContextID = 50300000
        Me.mnuDesligamento.Name = "mnuDesligamento"
        Me.mnuDesligamento.Size = New System.Drawing.Size(148, 20)
        Me.mnuDesligamento.Text = "&Entrevista de Desligamento"
        '
        'mnuDesligOpc_000
        '
        Me.mnuDesligOpc_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuDesligOpc_000.Name = "mnuDesligOpc_000"
        Me.mnuDesligOpc_000.Size = New System.Drawing.Size(233, 22)
        Me.mnuDesligOpc_000.Text = "&Tipos de Questões"
        '
        'mnuDesligOpc_001
        '
        Me.mnuDesligOpc_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuDesligOpc_001.Name = "mnuDesligOpc_001"
        Me.mnuDesligOpc_001.Size = New System.Drawing.Size(233, 22)
        Me.mnuDesligOpc_001.Text = "&Grupos de Questões"
        '
        'mnuDesligOpc_002
        '
        Me.mnuDesligOpc_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuDesligOpc_002.Name = "mnuDesligOpc_002"
        Me.mnuDesligOpc_002.Size = New System.Drawing.Size(233, 22)
        Me.mnuDesligOpc_002.Text = "&Cadastro de Questões"
        '
        'mnuDesligOpc_003
        '
        Me.mnuDesligOpc_003.Name = "mnuDesligOpc_003"
        Me.mnuDesligOpc_003.Size = New System.Drawing.Size(230, 6)
        '
        'mnuDesligOpc_004
        '
        Me.mnuDesligOpc_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuDesligOpc_004.Name = "mnuDesligOpc_004"
        Me.mnuDesligOpc_004.Size = New System.Drawing.Size(233, 22)
        Me.mnuDesligOpc_004.Text = "&Montagem da Ficha de Entrevista"
        '
        'mnuDesligOpc_005
        '
        Me.mnuDesligOpc_005.Name = "mnuDesligOpc_005"
        Me.mnuDesligOpc_005.Size = New System.Drawing.Size(230, 6)
        '
        'mnuDesligOpc_006
        '
        Me.mnuDesligOpc_006.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuDesligOpc_006.Name = "mnuDesligOpc_006"
        Me.mnuDesligOpc_006.Size = New System.Drawing.Size(233, 22)
        Me.mnuDesligOpc_006.Text = "&Emissão da Ficha de Entrevista"
        '
        'mnuDesligOpc_007
        '
        Me.mnuDesligOpc_007.Name = "mnuDesligOpc_007"
        Me.mnuDesligOpc_007.Size = New System.Drawing.Size(230, 6)
        '
        'mnuDesligOpc_008
        '
        Me.mnuDesligOpc_008.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuDesligOpc_008.Name = "mnuDesligOpc_008"
        Me.mnuDesligOpc_008.Size = New System.Drawing.Size(233, 22)
        Me.mnuDesligOpc_008.Text = "Tabulação &Individual"
        '
        'mnuDesligOpc_009
        '
        Me.mnuDesligOpc_009.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuDesligOpc_009.Name = "mnuDesligOpc_009"
        Me.mnuDesligOpc_009.Size = New System.Drawing.Size(233, 22)
        Me.mnuDesligOpc_009.Text = "&Tabulação dos Resultados"
        '
        'mnuCustom
        '
        Me.mnuCustom.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCustomOpc_000})
        Me.mnuCustom.Name = "mnuCustom"
        Me.mnuCustom.Size = New System.Drawing.Size(85, 20)
        Me.mnuCustom.Text = "Customi&zação"
        '
        'mnuCustomOpc_000
        '
        Me.mnuCustomOpc_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuCustomOpc_000.Name = "mnuCustomOpc_000"
        Me.mnuCustomOpc_000.Size = New System.Drawing.Size(132, 22)
        Me.mnuCustomOpc_000.Text = "<lista vazia>"
        '
        'mnuAjuda
        '
        Me.mnuAjuda.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAjuOpc_000, Me.mnuAjuOpc_001, Me.mnuAjuOpc_002})
        Me.mnuAjuda.Name = "mnuAjuda"
        Me.mnuAjuda.Size = New System.Drawing.Size(46, 20)
        Me.mnuAjuda.Text = "Aj&uda"
        '
        'mnuAjuOpc_000
        '
        Me.mnuAjuOpc_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuAjuOpc_000.Name = "mnuAjuOpc_000"
        Me.mnuAjuOpc_000.Size = New System.Drawing.Size(181, 22)
        Me.mnuAjuOpc_000.Text = "&Procurar ajuda sobre..."
        '
        'mnuAjuOpc_001
        '
        Me.mnuAjuOpc_001.Name = "mnuAjuOpc_001"
        Me.mnuAjuOpc_001.Size = New System.Drawing.Size(178, 6)
        '
        'mnuAjuOpc_002
        '
        Me.mnuAjuOpc_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuAjuOpc_002.Name = "mnuAjuOpc_002"
        Me.mnuAjuOpc_002.Size = New System.Drawing.Size(181, 22)
        Me.mnuAjuOpc_002.Text = "&Sobre o Mitadex..."
        '
        'CRFoto1
        '
        Me.CRFoto1.BackColor = System.Drawing.SystemColors.Control
        Me.CRFoto1.BorderStyle = VBLibrary.VB6BorderStyleConstants.vbBSSingle
        Me.CRFoto1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRFoto1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CRFoto1.Location = New System.Drawing.Point(368, 36)
        Me.CRFoto1.Name = "CRFoto1"
        Me.CRFoto1.Size = New System.Drawing.Size(2, 5)
        Me.CRFoto1.TabIndex = 6
        '
        'MDIZenbeTra
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(985, 355)
        Me.Controls.Add(Me.CRFoto1)
        Me.Controls.Add(Me.stBar)
        Me.Controls.Add(Me.picSelEmp)
        Me.Controls.Add(Me.Toolbar_Control)
        Me.Controls.Add(Me.Toolbar)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.stBar_Control)
        Me.HelpContextID = 50000000
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(103, 130)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MinimumSize = New System.Drawing.Size(636, 394)
        Me.Name = "MDIZenbeTra"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Tag = "MOD_ZenbeTra"
        Me.Text = "CR Recrutamento e Seleção V.8.0"
        Me.Controls.SetChildIndex(Me.stBar_Control, 0)
        Me.Controls.SetChildIndex(Me.MenuStrip1, 0)
        Me.Controls.SetChildIndex(Me.Toolbar, 0)
        Me.Controls.SetChildIndex(Me.Toolbar_Control, 0)
        Me.Controls.SetChildIndex(Me.picSelEmp, 0)
        Me.Controls.SetChildIndex(Me.stBar, 0)
        Me.Controls.SetChildIndex(Me.CRFoto1, 0)
        CType(Me.ImageList1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageList2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Toolbar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Toolbar_Control.ResumeLayout(False)
        Me.Toolbar_Control.PerformLayout()
        CType(Me.picSelEmp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.picSelEmp.ResumeLayout(False)
        Me.picSelEmp.PerformLayout()
        CType(Me.stBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.stBar_Control.ResumeLayout(False)
        Me.stBar_Control.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.CRFoto1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
