<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class sIniSafra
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(sIniSafra))
        Me.ComdOK = New VBLibrary.VB6CommandButton()
        Me.cmdExecuta = New VBLibrary.VB6CommandButton()
        Me.Frame5 = New VBLibrary.VB6Frame()
        Me.Frame4 = New VBLibrary.VB6Frame()
        Me.txEmp = New VBLibrary.VB6TextBox()
        Me.cmdPlist_000 = New VBLibrary.VB6CommandButton()
        Me.txFil = New VBLibrary.VB6TextBox()
        Me.cmdPlist_001 = New VBLibrary.VB6CommandButton()
        Me.Label94 = New VBLibrary.VB6Label()
        Me.Label95 = New VBLibrary.VB6Label()
        Me.Frame3 = New VBLibrary.VB6Frame()
        Me.txMatricInicio = New VBLibrary.VB6TextBox()
        Me.cmdPlist_002 = New VBLibrary.VB6CommandButton()
        Me.cmdPlist_003 = New VBLibrary.VB6CommandButton()
        Me.txMatricFinal = New VBLibrary.VB6TextBox()
        Me.Label6 = New VBLibrary.VB6Label()
        Me.Label7 = New VBLibrary.VB6Label()
        Me.Frame2 = New VBLibrary.VB6Frame()
        Me.txLoteInicio = New VBLibrary.VB6TextBox()
        Me.cmdPlist_004 = New VBLibrary.VB6CommandButton()
        Me.cmdPlist_005 = New VBLibrary.VB6CommandButton()
        Me.txLoteFinal = New VBLibrary.VB6TextBox()
        Me.Label1 = New VBLibrary.VB6Label()
        Me.Label5 = New VBLibrary.VB6Label()
        Me.Frame1 = New VBLibrary.VB6Frame()
        Me.txeDataInicio = New VBLibrary.VB6MaskEdBox()
        Me.txeDataFinal = New VBLibrary.VB6MaskEdBox()
        Me.Label4 = New VBLibrary.VB6Label()
        Me.Label2 = New VBLibrary.VB6Label()
        Me.txeDataNova = New VBLibrary.VB6MaskEdBox()
        Me.Label3 = New VBLibrary.VB6Label()
        Me.PL1 = New CRPLst80.PL()
        Me.Frame5.SuspendLayout()
        Me.Frame4.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.Frame1.SuspendLayout()
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ComdOK
        '
        Me.ComdOK.BackColor = System.Drawing.SystemColors.Control
        Me.ComdOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ComdOK.Location = New System.Drawing.Point(252, 260)
        Me.ComdOK.Name = "ComdOK"
        Me.ComdOK.Size = New System.Drawing.Size(73, 22)
        Me.ComdOK.TabIndex = 16
        Me.ComdOK.Text = "&Sai"
        Me.ComdOK.UseVisualStyleBackColor = False
        '
        'cmdExecuta
        '
        Me.cmdExecuta.BackColor = System.Drawing.SystemColors.Control
        Me.cmdExecuta.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExecuta.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExecuta.Location = New System.Drawing.Point(328, 260)
        Me.cmdExecuta.Name = "cmdExecuta"
        Me.cmdExecuta.Size = New System.Drawing.Size(73, 22)
        Me.cmdExecuta.TabIndex = 15
        Me.cmdExecuta.Text = "&Executa"
        Me.cmdExecuta.UseVisualStyleBackColor = False
        '
        'Frame5
        '
        Me.Frame5.BackColor = System.Drawing.SystemColors.Control
        Me.Frame5.Controls.Add(Me.Frame4)
        Me.Frame5.Controls.Add(Me.Frame3)
        Me.Frame5.Controls.Add(Me.Frame2)
        Me.Frame5.Controls.Add(Me.Frame1)
        Me.Frame5.Controls.Add(Me.txeDataNova)
        Me.Frame5.Controls.Add(Me.Label3)
        Me.Frame5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame5.Location = New System.Drawing.Point(8, 12)
        Me.Frame5.Name = "Frame5"
        Me.Frame5.Size = New System.Drawing.Size(393, 233)
        Me.Frame5.TabIndex = 17
        Me.Frame5.TabStop = False
        Me.Frame5.Text = "Critérios de Seleção"
        '
        'Frame4
        '
        Me.Frame4.BackColor = System.Drawing.SystemColors.Control
        Me.Frame4.Controls.Add(Me.txEmp)
        Me.Frame4.Controls.Add(Me.cmdPlist_000)
        Me.Frame4.Controls.Add(Me.txFil)
        Me.Frame4.Controls.Add(Me.cmdPlist_001)
        Me.Frame4.Controls.Add(Me.Label94)
        Me.Frame4.Controls.Add(Me.Label95)
        Me.Frame4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame4.Location = New System.Drawing.Point(12, 16)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.Size = New System.Drawing.Size(365, 41)
        Me.Frame4.TabIndex = 27
        Me.Frame4.TabStop = False
        Me.Frame4.Text = "Empresa / Filial"
        '
        'txEmp
        '
        Me.txEmp.Enabled = False
        Me.txEmp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txEmp.Location = New System.Drawing.Point(104, 16)
        Me.txEmp.Multiline = True
        Me.txEmp.Name = "txEmp"
        Me.txEmp.Size = New System.Drawing.Size(53, 19)
        Me.txEmp.TabIndex = 0
        '
        'cmdPlist_000
        '
        Me.cmdPlist_000.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_000.DisabledPicture = CType(resources.GetObject("cmdPlist_000.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_000.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_000.Location = New System.Drawing.Point(160, 15)
        Me.cmdPlist_000.Name = "cmdPlist_000"
        Me.cmdPlist_000.Picture = CType(resources.GetObject("cmdPlist_000.Picture"), System.Drawing.Image)
        Me.cmdPlist_000.Size = New System.Drawing.Size(24, 21)
        Me.cmdPlist_000.TabIndex = 1
        Me.cmdPlist_000.Text = "..."
        Me.cmdPlist_000.UseVisualStyleBackColor = False
        '
        'txFil
        '
        Me.txFil.Enabled = False
        Me.txFil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txFil.Location = New System.Drawing.Point(216, 16)
        Me.txFil.Multiline = True
        Me.txFil.Name = "txFil"
        Me.txFil.Size = New System.Drawing.Size(53, 19)
        Me.txFil.TabIndex = 2
        '
        'cmdPlist_001
        '
        Me.cmdPlist_001.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_001.DisabledPicture = CType(resources.GetObject("cmdPlist_001.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_001.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_001.Location = New System.Drawing.Point(272, 15)
        Me.cmdPlist_001.Name = "cmdPlist_001"
        Me.cmdPlist_001.Picture = CType(resources.GetObject("cmdPlist_001.Picture"), System.Drawing.Image)
        Me.cmdPlist_001.Size = New System.Drawing.Size(24, 21)
        Me.cmdPlist_001.TabIndex = 3
        Me.cmdPlist_001.Text = "..."
        Me.cmdPlist_001.UseVisualStyleBackColor = False
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.BackColor = System.Drawing.SystemColors.Control
        Me.Label94.BackStyle = VBLibrary.VB6BackStyleConstants.VB6_TRANSPARENT
        Me.Label94.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label94.Location = New System.Drawing.Point(53, 19)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(48, 13)
        Me.Label94.TabIndex = 29
        Me.Label94.Text = "Empresa"
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.BackColor = System.Drawing.SystemColors.Control
        Me.Label95.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label95.Location = New System.Drawing.Point(186, 19)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(27, 13)
        Me.Label95.TabIndex = 28
        Me.Label95.Text = "Filial"
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me.txMatricInicio)
        Me.Frame3.Controls.Add(Me.cmdPlist_002)
        Me.Frame3.Controls.Add(Me.cmdPlist_003)
        Me.Frame3.Controls.Add(Me.txMatricFinal)
        Me.Frame3.Controls.Add(Me.Label6)
        Me.Frame3.Controls.Add(Me.Label7)
        Me.Frame3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(12, 60)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Size = New System.Drawing.Size(365, 41)
        Me.Frame3.TabIndex = 24
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "Pré-Cadastro"
        '
        'txMatricInicio
        '
        Me.txMatricInicio.Enabled = False
        Me.txMatricInicio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txMatricInicio.Location = New System.Drawing.Point(40, 16)
        Me.txMatricInicio.Name = "txMatricInicio"
        Me.txMatricInicio.Size = New System.Drawing.Size(117, 20)
        Me.txMatricInicio.TabIndex = 4
        '
        'cmdPlist_002
        '
        Me.cmdPlist_002.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_002.DisabledPicture = CType(resources.GetObject("cmdPlist_002.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_002.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_002.Location = New System.Drawing.Point(160, 15)
        Me.cmdPlist_002.Name = "cmdPlist_002"
        Me.cmdPlist_002.Picture = CType(resources.GetObject("cmdPlist_002.Picture"), System.Drawing.Image)
        Me.cmdPlist_002.Size = New System.Drawing.Size(24, 21)
        Me.cmdPlist_002.TabIndex = 5
        Me.cmdPlist_002.Text = "..."
        Me.cmdPlist_002.UseVisualStyleBackColor = False
        '
        'cmdPlist_003
        '
        Me.cmdPlist_003.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_003.DisabledPicture = CType(resources.GetObject("cmdPlist_003.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_003.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_003.Location = New System.Drawing.Point(336, 15)
        Me.cmdPlist_003.Name = "cmdPlist_003"
        Me.cmdPlist_003.Picture = CType(resources.GetObject("cmdPlist_003.Picture"), System.Drawing.Image)
        Me.cmdPlist_003.Size = New System.Drawing.Size(24, 21)
        Me.cmdPlist_003.TabIndex = 7
        Me.cmdPlist_003.Text = "..."
        Me.cmdPlist_003.UseVisualStyleBackColor = False
        '
        'txMatricFinal
        '
        Me.txMatricFinal.Enabled = False
        Me.txMatricFinal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txMatricFinal.Location = New System.Drawing.Point(216, 16)
        Me.txMatricFinal.Name = "txMatricFinal"
        Me.txMatricFinal.Size = New System.Drawing.Size(117, 20)
        Me.txMatricFinal.TabIndex = 6
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(3, 19)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(34, 13)
        Me.Label6.TabIndex = 26
        Me.Label6.Text = "Inicial"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(184, 19)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(29, 13)
        Me.Label7.TabIndex = 25
        Me.Label7.Text = "Final"
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.txLoteInicio)
        Me.Frame2.Controls.Add(Me.cmdPlist_004)
        Me.Frame2.Controls.Add(Me.cmdPlist_005)
        Me.Frame2.Controls.Add(Me.txLoteFinal)
        Me.Frame2.Controls.Add(Me.Label1)
        Me.Frame2.Controls.Add(Me.Label5)
        Me.Frame2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(12, 104)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Size = New System.Drawing.Size(365, 41)
        Me.Frame2.TabIndex = 21
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Lote"
        '
        'txLoteInicio
        '
        Me.txLoteInicio.Enabled = False
        Me.txLoteInicio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txLoteInicio.Location = New System.Drawing.Point(40, 16)
        Me.txLoteInicio.Multiline = True
        Me.txLoteInicio.Name = "txLoteInicio"
        Me.txLoteInicio.Size = New System.Drawing.Size(117, 19)
        Me.txLoteInicio.TabIndex = 8
        '
        'cmdPlist_004
        '
        Me.cmdPlist_004.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_004.DisabledPicture = CType(resources.GetObject("cmdPlist_004.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_004.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_004.Location = New System.Drawing.Point(160, 15)
        Me.cmdPlist_004.Name = "cmdPlist_004"
        Me.cmdPlist_004.Picture = CType(resources.GetObject("cmdPlist_004.Picture"), System.Drawing.Image)
        Me.cmdPlist_004.Size = New System.Drawing.Size(24, 21)
        Me.cmdPlist_004.TabIndex = 9
        Me.cmdPlist_004.Text = "..."
        Me.cmdPlist_004.UseVisualStyleBackColor = False
        '
        'cmdPlist_005
        '
        Me.cmdPlist_005.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPlist_005.DisabledPicture = CType(resources.GetObject("cmdPlist_005.DisabledPicture"), System.Drawing.Image)
        Me.cmdPlist_005.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlist_005.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPlist_005.Location = New System.Drawing.Point(336, 15)
        Me.cmdPlist_005.Name = "cmdPlist_005"
        Me.cmdPlist_005.Picture = CType(resources.GetObject("cmdPlist_005.Picture"), System.Drawing.Image)
        Me.cmdPlist_005.Size = New System.Drawing.Size(24, 21)
        Me.cmdPlist_005.TabIndex = 11
        Me.cmdPlist_005.Text = "..."
        Me.cmdPlist_005.UseVisualStyleBackColor = False
        '
        'txLoteFinal
        '
        Me.txLoteFinal.Enabled = False
        Me.txLoteFinal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txLoteFinal.Location = New System.Drawing.Point(216, 16)
        Me.txLoteFinal.Multiline = True
        Me.txLoteFinal.Name = "txLoteFinal"
        Me.txLoteFinal.Size = New System.Drawing.Size(117, 19)
        Me.txLoteFinal.TabIndex = 10
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(3, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(34, 13)
        Me.Label1.TabIndex = 23
        Me.Label1.Text = "Inicial"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(184, 19)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(29, 13)
        Me.Label5.TabIndex = 22
        Me.Label5.Text = "Final"
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.txeDataInicio)
        Me.Frame1.Controls.Add(Me.txeDataFinal)
        Me.Frame1.Controls.Add(Me.Label4)
        Me.Frame1.Controls.Add(Me.Label2)
        Me.Frame1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(12, 148)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Size = New System.Drawing.Size(365, 41)
        Me.Frame1.TabIndex = 18
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Admissão"
        '
        'txeDataInicio
        '
        Me.txeDataInicio.AllowPromptAsInput = False
        Me.txeDataInicio.ClipMode = VBLibrary.MSMask.ClipModeConstants.VB6_EXTENDED
        Me.txeDataInicio.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeDataInicio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeDataInicio.HidePromptOnLeave = True
        Me.txeDataInicio.Location = New System.Drawing.Point(84, 16)
        Me.txeDataInicio.Name = "txeDataInicio"
        Me.txeDataInicio.ResetOnPrompt = False
        Me.txeDataInicio.ResetOnSpace = False
        Me.txeDataInicio.Size = New System.Drawing.Size(73, 20)
        Me.txeDataInicio.TabIndex = 12
        Me.txeDataInicio.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'txeDataFinal
        '
        Me.txeDataFinal.AllowPromptAsInput = False
        Me.txeDataFinal.ClipMode = VBLibrary.MSMask.ClipModeConstants.VB6_EXTENDED
        Me.txeDataFinal.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeDataFinal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeDataFinal.HidePromptOnLeave = True
        Me.txeDataFinal.Location = New System.Drawing.Point(216, 16)
        Me.txeDataFinal.Name = "txeDataFinal"
        Me.txeDataFinal.ResetOnPrompt = False
        Me.txeDataFinal.ResetOnSpace = False
        Me.txeDataFinal.Size = New System.Drawing.Size(73, 20)
        Me.txeDataFinal.TabIndex = 13
        Me.txeDataFinal.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(184, 19)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 13)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "Final"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(47, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(34, 13)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "Inicial"
        '
        'txeDataNova
        '
        Me.txeDataNova.AllowPromptAsInput = False
        Me.txeDataNova.ClipMode = VBLibrary.MSMask.ClipModeConstants.VB6_EXTENDED
        Me.txeDataNova.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        Me.txeDataNova.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txeDataNova.HidePromptOnLeave = True
        Me.txeDataNova.Location = New System.Drawing.Point(228, 200)
        Me.txeDataNova.Name = "txeDataNova"
        Me.txeDataNova.ResetOnPrompt = False
        Me.txeDataNova.ResetOnSpace = False
        Me.txeDataNova.Size = New System.Drawing.Size(73, 20)
        Me.txeDataNova.TabIndex = 14
        Me.txeDataNova.TextMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(60, 203)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(165, 13)
        Me.Label3.TabIndex = 30
        Me.Label3.Text = "Nova Data Inicio Safra/Admissão"
        '
        'PL1
        '
        Me.PL1.BackColor = System.Drawing.SystemColors.Control
        Me.PL1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PL1.InvisibleAtRuntime = True
        Me.PL1.KeyPreview = True
        Me.PL1.Location = New System.Drawing.Point(72, 264)
        Me.PL1.Name = "PL1"
        Me.PL1.Size = New System.Drawing.Size(22, 22)
        Me.PL1.TabIndex = 18
        '
        'sIniSafra
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ClientSize = New System.Drawing.Size(410, 294)
        Me.Controls.Add(Me.ComdOK)
        Me.Controls.Add(Me.cmdExecuta)
        Me.Controls.Add(Me.Frame5)
        Me.Controls.Add(Me.PL1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(-4, -7)
        Me.MDIChild = True
        Me.Name = "sIniSafra"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Manutenção Inicio Safra (Data Admissão)"
        Me.Frame5.ResumeLayout(False)
        Me.Frame5.PerformLayout()
        Me.Frame4.ResumeLayout(False)
        Me.Frame4.PerformLayout()
        Me.Frame3.ResumeLayout(False)
        Me.Frame3.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public cmdPlist As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
    Public WithEvents ComdOK As VBLibrary.VB6CommandButton
    Public WithEvents cmdExecuta As VBLibrary.VB6CommandButton
    Public WithEvents Frame5 As VBLibrary.VB6Frame
    Public WithEvents Frame4 As VBLibrary.VB6Frame
    Public WithEvents txEmp As VBLibrary.VB6TextBox
    Public WithEvents cmdPlist_000 As VBLibrary.VB6CommandButton
    Public WithEvents txFil As VBLibrary.VB6TextBox
    Public WithEvents cmdPlist_001 As VBLibrary.VB6CommandButton
    Public WithEvents Label94 As VBLibrary.VB6Label
    Public WithEvents Label95 As VBLibrary.VB6Label
    Public WithEvents Frame3 As VBLibrary.VB6Frame
    Public WithEvents txMatricInicio As VBLibrary.VB6TextBox
    Public WithEvents cmdPlist_002 As VBLibrary.VB6CommandButton
    Public WithEvents cmdPlist_003 As VBLibrary.VB6CommandButton
    Public WithEvents txMatricFinal As VBLibrary.VB6TextBox
    Public WithEvents Label6 As VBLibrary.VB6Label
    Public WithEvents Label7 As VBLibrary.VB6Label
    Public WithEvents Frame2 As VBLibrary.VB6Frame
    Public WithEvents txLoteInicio As VBLibrary.VB6TextBox
    Public WithEvents cmdPlist_004 As VBLibrary.VB6CommandButton
    Public WithEvents cmdPlist_005 As VBLibrary.VB6CommandButton
    Public WithEvents txLoteFinal As VBLibrary.VB6TextBox
    Public WithEvents Label1 As VBLibrary.VB6Label
    Public WithEvents Label5 As VBLibrary.VB6Label
    Public WithEvents Frame1 As VBLibrary.VB6Frame
    Public WithEvents txeDataInicio As VBLibrary.VB6MaskEdBox
    Public WithEvents txeDataFinal As VBLibrary.VB6MaskEdBox
    Public WithEvents Label4 As VBLibrary.VB6Label
    Public WithEvents Label2 As VBLibrary.VB6Label
    Public WithEvents txeDataNova As VBLibrary.VB6MaskEdBox
    Public WithEvents Label3 As VBLibrary.VB6Label
    Public WithEvents PL1 As CRPLst80.PL
End Class
