<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class f77DocumentoUsrImprime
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

    Public opOrdemColab As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public opOrdemGeral As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public cmdPlist As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)

    Public WithEvents chkOrdemOriginal As VBLibrary.VB6CheckBox
    Public WithEvents frOrdImpressaoColab As VBLibrary.VB6Frame
    Public WithEvents opOrdemColab_001 As VBLibrary.VB6OptionButton
    Public WithEvents opOrdemColab_000 As VBLibrary.VB6OptionButton
    Public WithEvents frOrdImpressaoGeral As VBLibrary.VB6Frame
    Public WithEvents opOrdemGeral_002 As VBLibrary.VB6OptionButton
    Public WithEvents opOrdemGeral_001 As VBLibrary.VB6OptionButton
    Public WithEvents opOrdemGeral_000 As VBLibrary.VB6OptionButton
    Public WithEvents PL1 As CRPLst80.PL
    Public WithEvents Picture1 As VBLibrary.VB6PictureBox
    Public WithEvents lblTitulo As VBLibrary.VB6Label
    Public WithEvents Label96 As VBLibrary.VB6Label
    Public WithEvents Frame3 As VBLibrary.VB6Frame
    Public WithEvents lstRelDocUsu As VBLibrary.VB6ListBox
    Public WithEvents cmdSelTodos As VBLibrary.VB6CommandButton
    Public WithEvents cmdDesmTodos As VBLibrary.VB6CommandButton
    Public WithEvents cmdPlist_000 As VBLibrary.VB6CommandButton
    Public WithEvents txCodAssunto As VBLibrary.VB6TextBox
    Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
    Public WithEvents ckImagemRel As VBLibrary.VB6CheckBox
    Public WithEvents Label2 As VBLibrary.VB6Label
    Public WithEvents Label1 As VBLibrary.VB6Label

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f77DocumentoUsrImprime))
        Me.chkOrdemOriginal = New VBLibrary.VB6CheckBox()
        Me.frOrdImpressaoColab = New VBLibrary.VB6Frame()
        Me.opOrdemColab_001 = New VBLibrary.VB6OptionButton()
        Me.opOrdemColab_000 = New VBLibrary.VB6OptionButton()
        Me.frOrdImpressaoGeral = New VBLibrary.VB6Frame()
        Me.opOrdemGeral_002 = New VBLibrary.VB6OptionButton()
        Me.opOrdemGeral_001 = New VBLibrary.VB6OptionButton()
        Me.opOrdemGeral_000 = New VBLibrary.VB6OptionButton()
        Me.PL1 = New CRPLst80.PL()
        Me.Picture1 = New VBLibrary.VB6PictureBox()
        Me.lblTitulo = New VBLibrary.VB6Label()
        Me.Label96 = New VBLibrary.VB6Label()
        Me.Frame3 = New VBLibrary.VB6Frame()
        Me.lstRelDocUsu = New VBLibrary.VB6ListBox()
        Me.cmdSelTodos = New VBLibrary.VB6CommandButton()
        Me.cmdDesmTodos = New VBLibrary.VB6CommandButton()
        Me.cmdPlist_000 = New VBLibrary.VB6CommandButton()
        Me.txCodAssunto = New VBLibrary.VB6TextBox()
        Me.CRTBAR1 = New CRToolBar80.CRTBAR()
        Me.ckImagemRel = New VBLibrary.VB6CheckBox()
        Me.Label2 = New VBLibrary.VB6Label()
        Me.Label1 = New VBLibrary.VB6Label()
        Me.frOrdImpressaoColab.SuspendLayout()
        Me.frOrdImpressaoGeral.SuspendLayout()
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Picture1.SuspendLayout()
        Me.Frame3.SuspendLayout()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chkOrdemOriginal
        '
        Me.chkOrdemOriginal.BackColor = System.Drawing.SystemColors.Control
        Me.chkOrdemOriginal.Enabled = False
        Me.chkOrdemOriginal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOrdemOriginal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkOrdemOriginal.Location = New System.Drawing.Point(8, 460)
        Me.chkOrdemOriginal.Name = "chkOrdemOriginal"
        Me.chkOrdemOriginal.Size = New System.Drawing.Size(308, 18)
        Me.chkOrdemOriginal.TabIndex = 20
        Me.chkOrdemOriginal.Text = "Preserva sequência original de informação das matrículas."
        Me.chkOrdemOriginal.UseVisualStyleBackColor = False
        '
        'frOrdImpressaoColab
        '
        Me.frOrdImpressaoColab.BackColor = System.Drawing.SystemColors.Control
        Me.frOrdImpressaoColab.Controls.Add(Me.opOrdemColab_001)
        Me.frOrdImpressaoColab.Controls.Add(Me.opOrdemColab_000)
        Me.frOrdImpressaoColab.Enabled = False
        Me.frOrdImpressaoColab.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frOrdImpressaoColab.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frOrdImpressaoColab.Location = New System.Drawing.Point(8, 414)
        Me.frOrdImpressaoColab.Name = "frOrdImpressaoColab"
        Me.frOrdImpressaoColab.Size = New System.Drawing.Size(305, 41)
        Me.frOrdImpressaoColab.TabIndex = 16
        Me.frOrdImpressaoColab.TabStop = False
        Me.frOrdImpressaoColab.Text = "Ordem de Impressão Colaborador/Candidato"
        '
        'opOrdemColab_001
        '
        Me.opOrdemColab_001.BackColor = System.Drawing.SystemColors.Control
        Me.opOrdemColab_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opOrdemColab_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opOrdemColab_001.Location = New System.Drawing.Point(184, 18)
        Me.opOrdemColab_001.Name = "opOrdemColab_001"
        Me.opOrdemColab_001.Size = New System.Drawing.Size(73, 17)
        Me.opOrdemColab_001.TabIndex = 18
        Me.opOrdemColab_001.TabStop = True
        Me.opOrdemColab_001.Text = "Matrícula"
        Me.opOrdemColab_001.UseVisualStyleBackColor = False
        '
        'opOrdemColab_000
        '
        Me.opOrdemColab_000.BackColor = System.Drawing.SystemColors.Control
        Me.opOrdemColab_000.Checked = True
        Me.opOrdemColab_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opOrdemColab_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opOrdemColab_000.Location = New System.Drawing.Point(16, 18)
        Me.opOrdemColab_000.Name = "opOrdemColab_000"
        Me.opOrdemColab_000.Size = New System.Drawing.Size(117, 17)
        Me.opOrdemColab_000.TabIndex = 17
        Me.opOrdemColab_000.TabStop = True
        Me.opOrdemColab_000.Text = "Alfabética (Nome)"
        Me.opOrdemColab_000.UseVisualStyleBackColor = False
        '
        'frOrdImpressaoGeral
        '
        Me.frOrdImpressaoGeral.BackColor = System.Drawing.SystemColors.Control
        Me.frOrdImpressaoGeral.Controls.Add(Me.opOrdemGeral_002)
        Me.frOrdImpressaoGeral.Controls.Add(Me.opOrdemGeral_001)
        Me.frOrdImpressaoGeral.Controls.Add(Me.opOrdemGeral_000)
        Me.frOrdImpressaoGeral.Enabled = False
        Me.frOrdImpressaoGeral.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frOrdImpressaoGeral.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frOrdImpressaoGeral.Location = New System.Drawing.Point(8, 366)
        Me.frOrdImpressaoGeral.Name = "frOrdImpressaoGeral"
        Me.frOrdImpressaoGeral.Size = New System.Drawing.Size(305, 41)
        Me.frOrdImpressaoGeral.TabIndex = 12
        Me.frOrdImpressaoGeral.TabStop = False
        Me.frOrdImpressaoGeral.Text = "Ordem de Impressão Geral"
        '
        'opOrdemGeral_002
        '
        Me.opOrdemGeral_002.BackColor = System.Drawing.SystemColors.Control
        Me.opOrdemGeral_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opOrdemGeral_002.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opOrdemGeral_002.Location = New System.Drawing.Point(212, 18)
        Me.opOrdemGeral_002.Name = "opOrdemGeral_002"
        Me.opOrdemGeral_002.Size = New System.Drawing.Size(69, 17)
        Me.opOrdemGeral_002.TabIndex = 15
        Me.opOrdemGeral_002.TabStop = True
        Me.opOrdemGeral_002.Text = "Lotação"
        Me.opOrdemGeral_002.UseVisualStyleBackColor = False
        '
        'opOrdemGeral_001
        '
        Me.opOrdemGeral_001.BackColor = System.Drawing.SystemColors.Control
        Me.opOrdemGeral_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opOrdemGeral_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opOrdemGeral_001.Location = New System.Drawing.Point(112, 18)
        Me.opOrdemGeral_001.Name = "opOrdemGeral_001"
        Me.opOrdemGeral_001.Size = New System.Drawing.Size(53, 17)
        Me.opOrdemGeral_001.TabIndex = 14
        Me.opOrdemGeral_001.TabStop = True
        Me.opOrdemGeral_001.Text = "Filial"
        Me.opOrdemGeral_001.UseVisualStyleBackColor = False
        '
        'opOrdemGeral_000
        '
        Me.opOrdemGeral_000.BackColor = System.Drawing.SystemColors.Control
        Me.opOrdemGeral_000.Checked = True
        Me.opOrdemGeral_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.opOrdemGeral_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opOrdemGeral_000.Location = New System.Drawing.Point(12, 18)
        Me.opOrdemGeral_000.Name = "opOrdemGeral_000"
        Me.opOrdemGeral_000.Size = New System.Drawing.Size(73, 17)
        Me.opOrdemGeral_000.TabIndex = 13
        Me.opOrdemGeral_000.TabStop = True
        Me.opOrdemGeral_000.Text = "Empresa"
        Me.opOrdemGeral_000.UseVisualStyleBackColor = False
        '
        'PL1
        '
        Me.PL1.BackColor = System.Drawing.SystemColors.Control
        Me.PL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PL1.InvisibleAtRuntime = True
        Me.PL1.KeyPreview = True
        Me.PL1.Location = New System.Drawing.Point(280, 92)
        Me.PL1.Name = "PL1"
        Me.PL1.Size = New System.Drawing.Size(22, 22)
        Me.PL1.TabIndex = 21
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
        Me.Picture1.Size = New System.Drawing.Size(320, 49)
        Me.Picture1.TabIndex = 8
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
        Me.lblTitulo.TabIndex = 10
        Me.lblTitulo.Text = "Impressão"
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.BackColor = System.Drawing.SystemColors.Control
        Me.Label96.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label96.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label96.Location = New System.Drawing.Point(28, 24)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(202, 13)
        Me.Label96.TabIndex = 9
        Me.Label96.Text = "Emissão de Documentos do Colaborador."
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me.lstRelDocUsu)
        Me.Frame3.Controls.Add(Me.cmdSelTodos)
        Me.Frame3.Controls.Add(Me.cmdDesmTodos)
        Me.Frame3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(8, 140)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Size = New System.Drawing.Size(304, 185)
        Me.Frame3.TabIndex = 3
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "Relatórios/Documentos Usuário"
        '
        'lstRelDocUsu
        '
        Me.lstRelDocUsu.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstRelDocUsu.Location = New System.Drawing.Point(12, 20)
        Me.lstRelDocUsu.Name = "lstRelDocUsu"
        Me.lstRelDocUsu.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lstRelDocUsu.Size = New System.Drawing.Size(277, 121)
        Me.lstRelDocUsu.TabIndex = 6
        '
        'cmdSelTodos
        '
        Me.cmdSelTodos.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSelTodos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSelTodos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSelTodos.Location = New System.Drawing.Point(40, 152)
        Me.cmdSelTodos.Name = "cmdSelTodos"
        Me.cmdSelTodos.Size = New System.Drawing.Size(109, 22)
        Me.cmdSelTodos.TabIndex = 5
        Me.cmdSelTodos.Text = "&Seleciona Todos"
        Me.cmdSelTodos.UseVisualStyleBackColor = False
        '
        'cmdDesmTodos
        '
        Me.cmdDesmTodos.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDesmTodos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDesmTodos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDesmTodos.Location = New System.Drawing.Point(160, 152)
        Me.cmdDesmTodos.Name = "cmdDesmTodos"
        Me.cmdDesmTodos.Size = New System.Drawing.Size(109, 22)
        Me.cmdDesmTodos.TabIndex = 4
        Me.cmdDesmTodos.Text = "&Desmarca Todos"
        Me.cmdDesmTodos.UseVisualStyleBackColor = False
        '
        'cmdPlist_000
        '
        Me.cmdPlist_000.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_000.DisabledPicture = CType(resources.GetObject("cmdPlist_000.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_000.Location = New System.Drawing.Point(289, 111)
        Me.cmdPlist_000.Name = "cmdPlist_000"
        Me.cmdPlist_000.Picture = CType(resources.GetObject("cmdPlist_000.Picture"), System.Drawing.Image)
        Me.cmdPlist_000.Size = New System.Drawing.Size(24, 22)
        Me.cmdPlist_000.TabIndex = 2
        Me.cmdPlist_000.Text = "..."
        Me.cmdPlist_000.UseVisualStyleBackColor = False
        '
        'txCodAssunto
        '
        Me.txCodAssunto.Enabled = False
        Me.txCodAssunto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txCodAssunto.Location = New System.Drawing.Point(8, 112)
        Me.txCodAssunto.MaxLength = 30
        Me.txCodAssunto.Name = "txCodAssunto"
        Me.txCodAssunto.Size = New System.Drawing.Size(278, 20)
        Me.txCodAssunto.TabIndex = 0
        Me.txCodAssunto.TabStop = False
        '
        'CRTBAR1
        '
        Me.CRTBAR1.Align = VBLibrary.VBRUN.AlignConstants.vbAlignTop
        Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
        Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
        Me.CRTBAR1.Name = "CRTBAR1"
        Me.CRTBAR1.Size = New System.Drawing.Size(320, 39)
        Me.CRTBAR1.TabIndex = 11
        '
        'ckImagemRel
        '
        Me.ckImagemRel.BackColor = System.Drawing.SystemColors.Control
        Me.ckImagemRel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckImagemRel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ckImagemRel.Location = New System.Drawing.Point(8, 333)
        Me.ckImagemRel.Name = "ckImagemRel"
        Me.ckImagemRel.Size = New System.Drawing.Size(305, 31)
        Me.ckImagemRel.TabIndex = 7
        Me.ckImagemRel.Text = "Envia relatórios direto à impressora agrupando documentos por colaborador/candidato.   (Ver explicação abaixo.)"
        Me.ckImagemRel.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(2, 480)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(316, 61)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = resources.GetString("Label2.Text")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.BackStyle = VBLibrary.VB6BackStyleConstants.vbTransparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(5, 96)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(112, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Categoria do Relatório"
        '
        'f77DocumentoUsrImprime
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
        Me.ClientSize = New System.Drawing.Size(320, 544)
        Me.Controls.Add(Me.CRTBAR1)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.chkOrdemOriginal)
        Me.Controls.Add(Me.frOrdImpressaoColab)
        Me.Controls.Add(Me.frOrdImpressaoGeral)
        Me.Controls.Add(Me.PL1)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.cmdPlist_000)
        Me.Controls.Add(Me.txCodAssunto)
        Me.Controls.Add(Me.ckImagemRel)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.HelpContextID = 316100
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(175, 113)
        Me.MaxButton = False
        Me.MDIChild = True
        Me.MinButton = False
        Me.MinimizeBox = False
        Me.Name = "f77DocumentoUsrImprime"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Emissão de Documentos"
        Me.frOrdImpressaoColab.ResumeLayout(False)
        Me.frOrdImpressaoGeral.ResumeLayout(False)
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Picture1.ResumeLayout(False)
        Me.Picture1.PerformLayout()
        Me.Frame3.ResumeLayout(False)
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
