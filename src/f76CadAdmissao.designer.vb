<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class f76CadAdmissao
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

    Public cmdSubst As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f76CadAdmissao))
        Me.fraHistSubt = New VBLibrary.VB6Frame
        Me.cmdSubst_001 = New VBLibrary.VB6CommandButton
        Me.cmdSubst_000 = New VBLibrary.VB6CommandButton
        Me.CRMATR2 = New CRSelMat80.CRMATR
        Me.CRTBAR1 = New CRToolBar80.CRTBAR
        Me.Picture1 = New VBLibrary.VB6PictureBox
        Me.lblTitulo = New VBLibrary.VB6Label
        Me.Label96 = New VBLibrary.VB6Label
        Me.frDadoAdmis = New VBLibrary.VB6Frame
        Me.frVincQuadroLotacaoPrinc = New VBLibrary.VB6Frame
        Me.CRTPES1 = New CRTPes80.CRTPES
        Me.CRFILIAL1 = New CRSelFilial80.CRFILIAL
        Me.CREMP1 = New CREmp80.CREMP
        Me.Label5 = New VBLibrary.VB6Label
        Me.Label7 = New VBLibrary.VB6Label
        Me.Label2 = New VBLibrary.VB6Label
        Me.Frame1 = New VBLibrary.VB6Frame
        Me.chkAutomatica = New VBLibrary.VB6CheckBox
        Me.txMatricula = New VBLibrary.VB6TextBox
        Me.lblMatric = New VBLibrary.VB6Label
        Me.stBar = New VBLibrary.VB6StatusBar
        Me.stBar_Control = New System.Windows.Forms.StatusStrip
        Me.stBar_Panel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.stBar_Panel2 = New System.Windows.Forms.ToolStripStatusLabel
        Me.lblExisteRequisicao = New VBLibrary.VB6Label
        Me.fraHistSubt.SuspendLayout()
        CType(Me.CRMATR2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Picture1.SuspendLayout()
        Me.frDadoAdmis.SuspendLayout()
        Me.frVincQuadroLotacaoPrinc.SuspendLayout()
        CType(Me.CRTPES1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CRFILIAL1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CREMP1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame1.SuspendLayout()
        CType(Me.stBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.stBar_Control.SuspendLayout()
        Me.SuspendLayout()
        '
        'fraHistSubt
        '
        Me.fraHistSubt.BackColor = System.Drawing.SystemColors.Control
        Me.fraHistSubt.Controls.Add(Me.cmdSubst_001)
        Me.fraHistSubt.Controls.Add(Me.cmdSubst_000)
        Me.fraHistSubt.Controls.Add(Me.CRMATR2)
        Me.fraHistSubt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fraHistSubt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraHistSubt.Location = New System.Drawing.Point(5, 343)
        Me.fraHistSubt.Name = "fraHistSubt"
        Me.fraHistSubt.Size = New System.Drawing.Size(427, 141)
        Me.fraHistSubt.TabIndex = 10
        Me.fraHistSubt.TabStop = False
        Me.fraHistSubt.Text = "Verifica / Atualiza Substituição"
        '
        'cmdSubst_001
        '
        Me.cmdSubst_001.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSubst_001.Enabled = False
        Me.cmdSubst_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSubst_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSubst_001.Location = New System.Drawing.Point(305, 113)
        Me.cmdSubst_001.Name = "cmdSubst_001"
        Me.cmdSubst_001.Size = New System.Drawing.Size(110, 21)
        Me.cmdSubst_001.TabIndex = 13
        Me.cmdSubst_001.Text = "Atualiza Substituição"
        Me.cmdSubst_001.UseVisualStyleBackColor = False
        '
        'cmdSubst_000
        '
        Me.cmdSubst_000.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSubst_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSubst_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSubst_000.Location = New System.Drawing.Point(188, 113)
        Me.cmdSubst_000.Name = "cmdSubst_000"
        Me.cmdSubst_000.Size = New System.Drawing.Size(110, 21)
        Me.cmdSubst_000.TabIndex = 12
        Me.cmdSubst_000.Text = "Verifica Substituição"
        Me.cmdSubst_000.UseVisualStyleBackColor = False
        '
        'CRMATR2
        '
        Me.CRMATR2.BackColor = System.Drawing.SystemColors.Control
        Me.CRMATR2.BackStyle = VBLibrary.VB6BackStyleConstants.VB6BackTransparent_7
        Me.CRMATR2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRMATR2.Location = New System.Drawing.Point(9, 13)
        Me.CRMATR2.MaximumSize = New System.Drawing.Size(694, 98)
        Me.CRMATR2.MinimumSize = New System.Drawing.Size(414, 76)
        Me.CRMATR2.Name = "CRMATR2"
        Me.CRMATR2.ScaleMode = VBLibrary.VBRUN.ScaleModeConstants.vbPixels
        Me.CRMATR2.Size = New System.Drawing.Size(414, 98)
        Me.CRMATR2.TabIndex = 11
        '
        'CRTBAR1
        '
        Me.CRTBAR1.Align = VBLibrary.VBRUN.AlignConstants.vbAlignTop
        Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
        Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
        Me.CRTBAR1.Name = "CRTBAR1"
        Me.CRTBAR1.Size = New System.Drawing.Size(437, 39)
        Me.CRTBAR1.TabIndex = 9
        '
        'Picture1
        '
        Me.Picture1.AutoSize = True
        Me.Picture1.BackColor = System.Drawing.SystemColors.Window
        Me.Picture1.BorderStyle = VBLibrary.VB6BorderStyleConstants.VB6Solid_1
        Me.Picture1.Controls.Add(Me.lblTitulo)
        Me.Picture1.Controls.Add(Me.Label96)
        Me.Picture1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Picture1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(0, 0)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.Size = New System.Drawing.Size(437, 49)
        Me.Picture1.TabIndex = 1
        '
        'lblTitulo
        '
        Me.lblTitulo.AutoSize = True
        Me.lblTitulo.BackColor = System.Drawing.SystemColors.Control
        Me.lblTitulo.BackStyle = VBLibrary.VB6BackStyleConstants.VB6BackTransparent_7
        Me.lblTitulo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitulo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTitulo.Location = New System.Drawing.Point(8, 4)
        Me.lblTitulo.Name = "lblTitulo"
        Me.lblTitulo.Size = New System.Drawing.Size(150, 13)
        Me.lblTitulo.TabIndex = 3
        Me.lblTitulo.Text = "Candidato para Admissão"
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.BackColor = System.Drawing.SystemColors.Control
        Me.Label96.BackStyle = VBLibrary.VB6BackStyleConstants.VB6BackTransparent_7
        Me.Label96.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label96.Location = New System.Drawing.Point(28, 24)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(263, 13)
        Me.Label96.TabIndex = 2
        Me.Label96.Text = "Candidato pronto para ser admitido como Colaborador."
        '
        'frDadoAdmis
        '
        Me.frDadoAdmis.BackColor = System.Drawing.SystemColors.Control
        Me.frDadoAdmis.Controls.Add(Me.frVincQuadroLotacaoPrinc)
        Me.frDadoAdmis.Controls.Add(Me.Frame1)
        Me.frDadoAdmis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frDadoAdmis.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frDadoAdmis.Location = New System.Drawing.Point(5, 132)
        Me.frDadoAdmis.Name = "frDadoAdmis"
        Me.frDadoAdmis.Size = New System.Drawing.Size(427, 205)
        Me.frDadoAdmis.TabIndex = 0
        Me.frDadoAdmis.TabStop = False
        Me.frDadoAdmis.Text = "Dados para Admissão"
        '
        'frVincQuadroLotacaoPrinc
        '
        Me.frVincQuadroLotacaoPrinc.BackColor = System.Drawing.SystemColors.Control
        Me.frVincQuadroLotacaoPrinc.Controls.Add(Me.CRTPES1)
        Me.frVincQuadroLotacaoPrinc.Controls.Add(Me.CRFILIAL1)
        Me.frVincQuadroLotacaoPrinc.Controls.Add(Me.CREMP1)
        Me.frVincQuadroLotacaoPrinc.Controls.Add(Me.Label5)
        Me.frVincQuadroLotacaoPrinc.Controls.Add(Me.Label7)
        Me.frVincQuadroLotacaoPrinc.Controls.Add(Me.Label2)
        Me.frVincQuadroLotacaoPrinc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frVincQuadroLotacaoPrinc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.frVincQuadroLotacaoPrinc.Location = New System.Drawing.Point(12, 14)
        Me.frVincQuadroLotacaoPrinc.Name = "frVincQuadroLotacaoPrinc"
        Me.frVincQuadroLotacaoPrinc.Size = New System.Drawing.Size(401, 140)
        Me.frVincQuadroLotacaoPrinc.TabIndex = 15
        Me.frVincQuadroLotacaoPrinc.TabStop = False
        '
        'CRTPES1
        '
        Me.CRTPES1.BackColor = System.Drawing.SystemColors.Control
        Me.CRTPES1.CR_CodTipoPessoa = ""
        Me.CRTPES1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRTPES1.Location = New System.Drawing.Point(12, 111)
        Me.CRTPES1.MinimumSize = New System.Drawing.Size(150, 23)
        Me.CRTPES1.Name = "CRTPES1"
        Me.CRTPES1.Size = New System.Drawing.Size(365, 24)
        Me.CRTPES1.TabIndex = 16
        '
        'CRFILIAL1
        '
        Me.CRFILIAL1.BackColor = System.Drawing.SystemColors.Control
        Me.CRFILIAL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRFILIAL1.Location = New System.Drawing.Point(12, 70)
        Me.CRFILIAL1.MinimumSize = New System.Drawing.Size(150, 23)
        Me.CRFILIAL1.Name = "CRFILIAL1"
        Me.CRFILIAL1.Size = New System.Drawing.Size(365, 24)
        Me.CRFILIAL1.TabIndex = 17
        '
        'CREMP1
        '
        Me.CREMP1.BackColor = System.Drawing.SystemColors.Control
        Me.CREMP1.BackStyle = VBLibrary.VB6BackStyleConstants.VB6BackTransparent_7
        Me.CREMP1.CR_CodEmpresa = ""
        Me.CREMP1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CREMP1.Location = New System.Drawing.Point(12, 28)
        Me.CREMP1.MinimumSize = New System.Drawing.Size(150, 23)
        Me.CREMP1.Name = "CREMP1"
        Me.CREMP1.Size = New System.Drawing.Size(377, 24)
        Me.CREMP1.TabIndex = 18
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.BackStyle = VBLibrary.VB6BackStyleConstants.VB6BackTransparent_7
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(9, 54)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(66, 13)
        Me.Label5.TabIndex = 21
        Me.Label5.Text = "Filial Destino"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.BackStyle = VBLibrary.VB6BackStyleConstants.VB6BackTransparent_7
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(9, 95)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(120, 13)
        Me.Label7.TabIndex = 20
        Me.Label7.Text = "Tipo de Pessoa Destino"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(9, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(87, 13)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "Empresa Destino"
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.chkAutomatica)
        Me.Frame1.Controls.Add(Me.txMatricula)
        Me.Frame1.Controls.Add(Me.lblMatric)
        Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(12, 156)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(402, 41)
        Me.Frame1.TabIndex = 5
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Matrícula"
        '
        'chkAutomatica
        '
        Me.chkAutomatica.BackColor = System.Drawing.SystemColors.Control
        Me.chkAutomatica.Checked = True
        Me.chkAutomatica.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAutomatica.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAutomatica.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkAutomatica.Location = New System.Drawing.Point(20, 19)
        Me.chkAutomatica.Name = "chkAutomatica"
        Me.chkAutomatica.Size = New System.Drawing.Size(147, 16)
        Me.chkAutomatica.TabIndex = 7
        Me.chkAutomatica.Text = "Numeração automática"
        Me.chkAutomatica.UseVisualStyleBackColor = False
        '
        'txMatricula
        '
        Me.txMatricula.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txMatricula.Location = New System.Drawing.Point(240, 16)
        Me.txMatricula.Multiline = True
        Me.txMatricula.Name = "txMatricula"
        Me.txMatricula.Size = New System.Drawing.Size(109, 19)
        Me.txMatricula.TabIndex = 6
        Me.txMatricula.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblMatric
        '
        Me.lblMatric.AutoSize = True
        Me.lblMatric.BackColor = System.Drawing.SystemColors.Control
        Me.lblMatric.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMatric.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMatric.Location = New System.Drawing.Point(193, 19)
        Me.lblMatric.Name = "lblMatric"
        Me.lblMatric.Size = New System.Drawing.Size(44, 13)
        Me.lblMatric.TabIndex = 8
        Me.lblMatric.Text = "Número"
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
        Me.stBar_Control.Size = New System.Drawing.Size(437, 22)
        Me.stBar_Control.TabIndex = 4
        '
        'stBar_Panel1
        '
        Me.stBar_Panel1.AutoSize = False
        Me.stBar_Panel1.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.stBar_Panel1.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.stBar_Panel1.DoubleClickEnabled = True
        Me.stBar_Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stBar_Panel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.stBar_Panel1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.stBar_Panel1.Name = "stBar_Panel1"
        Me.stBar_Panel1.Size = New System.Drawing.Size(98, 17)
        Me.stBar_Panel1.Tag = "MinWidth" & Global.Microsoft.VisualBasic.ChrW(13) & "1215" & Global.Microsoft.VisualBasic.ChrW(10)
        Me.stBar_Panel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.stBar_Panel1.ToolTipText = "Inscrição do Candidato"
        '
        'stBar_Panel2
        '
        Me.stBar_Panel2.AutoSize = False
        Me.stBar_Panel2.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.stBar_Panel2.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
        Me.stBar_Panel2.DoubleClickEnabled = True
        Me.stBar_Panel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stBar_Panel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.stBar_Panel2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.stBar_Panel2.Name = "stBar_Panel2"
        Me.stBar_Panel2.Size = New System.Drawing.Size(98, 17)
        Me.stBar_Panel2.Tag = "AutoSize" & Global.Microsoft.VisualBasic.ChrW(13) & "1" & Global.Microsoft.VisualBasic.ChrW(10) & "MinWidth" & Global.Microsoft.VisualBasic.ChrW(13) & "500" & Global.Microsoft.VisualBasic.ChrW(10)
        Me.stBar_Panel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.stBar_Panel2.ToolTipText = "Nome do Candidato"
        '
        'lblExisteRequisicao
        '
        Me.lblExisteRequisicao.BackColor = System.Drawing.SystemColors.Control
        Me.lblExisteRequisicao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExisteRequisicao.ForeColor = System.Drawing.Color.Blue
        Me.lblExisteRequisicao.Location = New System.Drawing.Point(8, 112)
        Me.lblExisteRequisicao.Name = "lblExisteRequisicao"
        Me.lblExisteRequisicao.Size = New System.Drawing.Size(425, 15)
        Me.lblExisteRequisicao.TabIndex = 14
        Me.lblExisteRequisicao.Text = "Requisição"
        Me.lblExisteRequisicao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'f76CadAdmissao
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.FixedSingle_1
        Me.ClientSize = New System.Drawing.Size(437, 488)
        Me.Controls.Add(Me.stBar)
        Me.Controls.Add(Me.fraHistSubt)
        Me.Controls.Add(Me.frDadoAdmis)
        Me.Controls.Add(Me.lblExisteRequisicao)
        Me.Controls.Add(Me.stBar_Control)
        Me.Controls.Add(Me.CRTBAR1)
        Me.Controls.Add(Me.Picture1)
        Me.HelpContextID = 50205000
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(0, -3)
        Me.MaxButton = False
        Me.MDIChild = True
        Me.MinButton = False
        Me.MinimizeBox = False
        Me.Name = "f76CadAdmissao"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Cadastro"
        Me.fraHistSubt.ResumeLayout(False)
        CType(Me.CRMATR2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Picture1.ResumeLayout(False)
        Me.Picture1.PerformLayout()
        Me.frDadoAdmis.ResumeLayout(False)
        Me.frVincQuadroLotacaoPrinc.ResumeLayout(False)
        Me.frVincQuadroLotacaoPrinc.PerformLayout()
        CType(Me.CRTPES1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CRFILIAL1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CREMP1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        CType(Me.stBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.stBar_Control.ResumeLayout(False)
        Me.stBar_Control.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents fraHistSubt As VBLibrary.VB6Frame
    Public WithEvents cmdSubst_001 As VBLibrary.VB6CommandButton
    Public WithEvents cmdSubst_000 As VBLibrary.VB6CommandButton
    Public WithEvents CRMATR2 As CRSelMat80.CRMATR
    Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
    Public WithEvents Picture1 As VBLibrary.VB6PictureBox
    Public WithEvents lblTitulo As VBLibrary.VB6Label
    Public WithEvents Label96 As VBLibrary.VB6Label
    Public WithEvents frDadoAdmis As VBLibrary.VB6Frame
    Public WithEvents frVincQuadroLotacaoPrinc As VBLibrary.VB6Frame
    Public WithEvents CRTPES1 As CRTPes80.CRTPES
    Public WithEvents CRFILIAL1 As CRSelFilial80.CRFILIAL
    Public WithEvents CREMP1 As CREmp80.CREMP
    Public WithEvents Label5 As VBLibrary.VB6Label
    Public WithEvents Label7 As VBLibrary.VB6Label
    Public WithEvents Label2 As VBLibrary.VB6Label
    Public WithEvents Frame1 As VBLibrary.VB6Frame
    Public WithEvents chkAutomatica As VBLibrary.VB6CheckBox
    Public WithEvents txMatricula As VBLibrary.VB6TextBox
    Public WithEvents lblMatric As VBLibrary.VB6Label
    Public WithEvents stBar As VBLibrary.VB6StatusBar
    Public WithEvents lblExisteRequisicao As VBLibrary.VB6Label
    Public WithEvents stBar_Control As System.Windows.Forms.StatusStrip
    Public WithEvents stBar_Panel1 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents stBar_Panel2 As System.Windows.Forms.ToolStripStatusLabel
End Class
