Partial Friend Class f76CadFuncional
	Inherits VBLibrary.VB6Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart11()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f76CadFuncional))
		Me.cmdPlist_035.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPlist_035.Location = New System.Drawing.Point(268, 103)
		Me.cmdPlist_035.Name = "cmdPlist_035"
		Me.cmdPlist_035.Picture = CType(resources.GetObject("cmdPlist_035.Picture"), System.Drawing.Image)
		Me.cmdPlist_035.Size = New System.Drawing.Size(24, 22)
		Me.cmdPlist_035.TabIndex = 302
		Me.cmdPlist_035.TabStop = False
		Me.cmdPlist_035.Text = "..."
		Me.cmdPlist_035.UseVisualStyleBackColor = False
		Me.cmdPlist_034.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPlist_034.DisabledPicture = CType(resources.GetObject("cmdPlist_034.DisabledPicture"), System.Drawing.Image)
		Me.cmdPlist_034.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPlist_034.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPlist_034.Location = New System.Drawing.Point(268, 71)
		Me.cmdPlist_034.Name = "cmdPlist_034"
		Me.cmdPlist_034.Picture = CType(resources.GetObject("cmdPlist_034.Picture"), System.Drawing.Image)
		Me.cmdPlist_034.Size = New System.Drawing.Size(24, 22)
		Me.cmdPlist_034.TabIndex = 301
		Me.cmdPlist_034.TabStop = False
		Me.cmdPlist_034.Text = "..."
		Me.cmdPlist_034.UseVisualStyleBackColor = False
		Me.cmdPlist_033.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPlist_033.DisabledPicture = CType(resources.GetObject("cmdPlist_033.DisabledPicture"), System.Drawing.Image)
		Me.cmdPlist_033.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdPlist_033.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPlist_033.Location = New System.Drawing.Point(268, 39)
		Me.cmdPlist_033.Name = "cmdPlist_033"
		Me.cmdPlist_033.Picture = CType(resources.GetObject("cmdPlist_033.Picture"), System.Drawing.Image)
		Me.cmdPlist_033.Size = New System.Drawing.Size(24, 22)
		Me.cmdPlist_033.TabIndex = 300
		Me.cmdPlist_033.TabStop = False
		Me.cmdPlist_033.Text = "..."
		Me.cmdPlist_033.UseVisualStyleBackColor = False
		Me.txCampo_047.Enabled = False
		Me.txCampo_047.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCampo_047.Location = New System.Drawing.Point(184, 168)
		Me.txCampo_047.MaxLength = 10
		Me.txCampo_047.Name = "txCampo_047"
		Me.txCampo_047.Size = New System.Drawing.Size(80, 20)
		Me.txCampo_047.TabIndex = 150
		Me.txCampo_046.Enabled = False
		Me.txCampo_046.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCampo_046.Location = New System.Drawing.Point(184, 136)
		Me.txCampo_046.MaxLength = 10
		Me.txCampo_046.Name = "txCampo_046"
		Me.txCampo_046.Size = New System.Drawing.Size(80, 20)
		Me.txCampo_046.TabIndex = 149
		Me.txCampo_045.Enabled = False
		Me.txCampo_045.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCampo_045.Location = New System.Drawing.Point(184, 104)
		Me.txCampo_045.MaxLength = 10
		Me.txCampo_045.Name = "txCampo_045"
		Me.txCampo_045.Size = New System.Drawing.Size(80, 20)
		Me.txCampo_045.TabIndex = 148
		Me.txCampo_044.Enabled = False
		Me.txCampo_044.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCampo_044.Location = New System.Drawing.Point(184, 72)
		Me.txCampo_044.MaxLength = 10
		Me.txCampo_044.Name = "txCampo_044"
		Me.txCampo_044.Size = New System.Drawing.Size(80, 20)
		Me.txCampo_044.TabIndex = 147
		Me.txCampo_043.Enabled = False
		Me.txCampo_043.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txCampo_043.Location = New System.Drawing.Point(184, 40)
		Me.txCampo_043.MaxLength = 10
		Me.txCampo_043.Name = "txCampo_043"
		Me.txCampo_043.Size = New System.Drawing.Size(80, 20)
		Me.txCampo_043.TabIndex = 146
		Me.lblCPMDesc_004.BackColor = System.Drawing.SystemColors.Control
		Me.lblCPMDesc_004.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.lblCPMDesc_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblCPMDesc_004.ForeColor = System.Drawing.Color.Blue
		Me.lblCPMDesc_004.Location = New System.Drawing.Point(296, 171)
		Me.lblCPMDesc_004.Name = "lblCPMDesc_004"
		Me.lblCPMDesc_004.Size = New System.Drawing.Size(273, 13)
		Me.lblCPMDesc_004.TabIndex = 312
		Me.lblCPMDesc_004.Text = "Classificação de Cargo"
		Me.lblCPMDesc_003.BackColor = System.Drawing.SystemColors.Control
		Me.lblCPMDesc_003.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.lblCPMDesc_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblCPMDesc_003.ForeColor = System.Drawing.Color.Blue
		Me.lblCPMDesc_003.Location = New System.Drawing.Point(296, 139)
		Me.lblCPMDesc_003.Name = "lblCPMDesc_003"
		Me.lblCPMDesc_003.Size = New System.Drawing.Size(273, 13)
		Me.lblCPMDesc_003.TabIndex = 311
		Me.lblCPMDesc_003.Text = "Classificação de Departamento 02"
		Me.lblCPMDesc_002.BackColor = System.Drawing.SystemColors.Control
		Me.lblCPMDesc_002.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.lblCPMDesc_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblCPMDesc_002.ForeColor = System.Drawing.Color.Blue
		Me.lblCPMDesc_002.Location = New System.Drawing.Point(296, 107)
		Me.lblCPMDesc_002.Name = "lblCPMDesc_002"
		Me.lblCPMDesc_002.Size = New System.Drawing.Size(273, 13)
		Me.lblCPMDesc_002.TabIndex = 310
		Me.lblCPMDesc_002.Text = "Classificação de Departamento 01"
		Me.lblCPMDesc_001.BackColor = System.Drawing.SystemColors.Control
		Me.lblCPMDesc_001.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.lblCPMDesc_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblCPMDesc_001.ForeColor = System.Drawing.Color.Blue
		Me.lblCPMDesc_001.Location = New System.Drawing.Point(296, 75)
		Me.lblCPMDesc_001.Name = "lblCPMDesc_001"
		Me.lblCPMDesc_001.Size = New System.Drawing.Size(273, 13)
		Me.lblCPMDesc_001.TabIndex = 309
		Me.lblCPMDesc_001.Text = "Departamento"
		Me.lblCPMDesc_000.BackColor = System.Drawing.SystemColors.Control
		Me.lblCPMDesc_000.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.lblCPMDesc_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblCPMDesc_000.ForeColor = System.Drawing.Color.Blue
		Me.lblCPMDesc_000.Location = New System.Drawing.Point(296, 43)
		Me.lblCPMDesc_000.Name = "lblCPMDesc_000"
		Me.lblCPMDesc_000.Size = New System.Drawing.Size(273, 13)
		Me.lblCPMDesc_000.TabIndex = 308
		Me.lblCPMDesc_000.Text = "Local de Trabalho"
		Me.lblCmp_004.AutoSize = True
		Me.lblCmp_004.BackColor = System.Drawing.SystemColors.Control
		Me.lblCmp_004.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.lblCmp_004.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblCmp_004.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblCmp_004.Location = New System.Drawing.Point(64, 171)
		Me.lblCmp_004.Name = "lblCmp_004"
		Me.lblCmp_004.Size = New System.Drawing.Size(115, 13)
		Me.lblCmp_004.TabIndex = 307
		Me.lblCmp_004.Text = "Classificação de Cargo"
		Me.lblCmp_003.AutoSize = True
		Me.lblCmp_003.BackColor = System.Drawing.SystemColors.Control
		Me.lblCmp_003.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.lblCmp_003.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblCmp_003.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblCmp_003.Location = New System.Drawing.Point(16, 139)
		Me.lblCmp_003.Name = "lblCmp_003"
		Me.lblCmp_003.Size = New System.Drawing.Size(163, 13)
		Me.lblCmp_003.TabIndex = 306
		Me.lblCmp_003.Text = "Classificação de Departamento II"
		Me.lblCmp_002.AutoSize = True
		Me.lblCmp_002.BackColor = System.Drawing.SystemColors.Control
		Me.lblCmp_002.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.lblCmp_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblCmp_002.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblCmp_002.Location = New System.Drawing.Point(19, 107)
		Me.lblCmp_002.Name = "lblCmp_002"
		Me.lblCmp_002.Size = New System.Drawing.Size(160, 13)
		Me.lblCmp_002.TabIndex = 305
		Me.lblCmp_002.Text = "Classificação de Departamento I"
		Me.lblCmp_001.AutoSize = True
		Me.lblCmp_001.BackColor = System.Drawing.SystemColors.Control
		Me.lblCmp_001.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.lblCmp_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblCmp_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblCmp_001.Location = New System.Drawing.Point(105, 75)
		Me.lblCmp_001.Name = "lblCmp_001"
		Me.lblCmp_001.Size = New System.Drawing.Size(74, 13)
		Me.lblCmp_001.TabIndex = 299
		Me.lblCmp_001.Text = "Departamento"
		Me.lblCmp_000.AutoSize = True
		Me.lblCmp_000.BackColor = System.Drawing.SystemColors.Control
		Me.lblCmp_000.BackStyle = VBLibrary.VB6BackStyleConstants.vb6Transparent
		Me.lblCmp_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblCmp_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblCmp_000.Location = New System.Drawing.Point(86, 43)
		Me.lblCmp_000.Name = "lblCmp_000"
		Me.lblCmp_000.Size = New System.Drawing.Size(93, 13)
		Me.lblCmp_000.TabIndex = 298
		Me.lblCmp_000.Text = "Local de Trabalho"
		Me.stBar.Location = New System.Drawing.Point(0, 88)
		Me.stBar.Name = "stBar"
		Me.stBar.Size = New System.Drawing.Size(2, 2)
		Me.stBar.StatusStrip = Me.stBar_Control
		Me.stBar_Control.BackColor = System.Drawing.SystemColors.Control
		Me.stBar_Control.Dock = System.Windows.Forms.DockStyle.Top
		Me.stBar_Control.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.stBar_Control.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.stBar_Panel1, Me.stBar_Panel2, Me.stBar_Panel3, Me.stBar_Panel4, Me.stBar_Panel5, Me.stBar_Panel6})
		Me.stBar_Control.Location = New System.Drawing.Point(0, 88)
		Me.stBar_Control.Name = "stBar_Control"
		Me.stBar_Control.ShowItemToolTips = True
		Me.stBar_Control.Size = New System.Drawing.Size(828, 22)
		Me.stBar_Control.TabIndex = 172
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
		Me.stBar_Panel1.Tag = "MinWidth" & Global.Microsoft.VisualBasic.ChrW(13) & "1095" & Global.Microsoft.VisualBasic.ChrW(10)
		Me.stBar_Panel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.stBar_Panel1.ToolTipText = "Modo de Operação"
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
		Me.stBar_Panel2.Tag = "MinWidth" & Global.Microsoft.VisualBasic.ChrW(13) & "800" & Global.Microsoft.VisualBasic.ChrW(10)
		Me.stBar_Panel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.stBar_Panel2.ToolTipText = "Número da Filial"
		Me.stBar_Panel3.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
		Me.stBar_Panel3.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
		Me.stBar_Panel3.DoubleClickEnabled = True
		Me.stBar_Panel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.stBar_Panel3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.stBar_Panel3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.stBar_Panel3.Name = "stBar_Panel3"
		Me.stBar_Panel3.Size = New System.Drawing.Size(4, 17)
		Me.stBar_Panel3.Tag = "AutoSize" & Global.Microsoft.VisualBasic.ChrW(13) & "2" & Global.Microsoft.VisualBasic.ChrW(10) & "MinWidth" & Global.Microsoft.VisualBasic.ChrW(13) & "500" & Global.Microsoft.VisualBasic.ChrW(10)
		Me.stBar_Panel3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.stBar_Panel3.ToolTipText = "Tipo de Pessoa"
		Me.stBar_Panel4.AutoSize = False
		Me.stBar_Panel4.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
		Me.stBar_Panel4.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
		Me.stBar_Panel4.DoubleClickEnabled = True
		Me.stBar_Panel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.stBar_Panel4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.stBar_Panel4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.stBar_Panel4.Name = "stBar_Panel4"
		Me.stBar_Panel4.Size = New System.Drawing.Size(98, 17)
		Me.stBar_Panel4.Tag = "MinWidth" & Global.Microsoft.VisualBasic.ChrW(13) & "1000" & Global.Microsoft.VisualBasic.ChrW(10)
		Me.stBar_Panel4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.stBar_Panel4.ToolTipText = "Natureza da Pessoa (Física/Jurídica)"
		Me.stBar_Panel5.AutoSize = False
		Me.stBar_Panel5.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
		Me.stBar_Panel5.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
		Me.stBar_Panel5.DoubleClickEnabled = True
		Me.stBar_Panel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.stBar_Panel5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.stBar_Panel5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.stBar_Panel5.Name = "stBar_Panel5"
		Me.stBar_Panel5.Size = New System.Drawing.Size(98, 17)
		Me.stBar_Panel5.Tag = "MinWidth" & Global.Microsoft.VisualBasic.ChrW(13) & "1095" & Global.Microsoft.VisualBasic.ChrW(10)
		Me.stBar_Panel5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.stBar_Panel5.ToolTipText = "Tipo de Cadastro"
		Me.stBar_Panel6.AutoSize = False
		Me.stBar_Panel6.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
		Me.stBar_Panel6.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
		Me.stBar_Panel6.DoubleClickEnabled = True
		Me.stBar_Panel6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.stBar_Panel6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.stBar_Panel6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.stBar_Panel6.Name = "stBar_Panel6"
		Me.stBar_Panel6.Size = New System.Drawing.Size(98, 17)
		Me.stBar_Panel6.Tag = "AutoSize" & Global.Microsoft.VisualBasic.ChrW(13) & "1" & Global.Microsoft.VisualBasic.ChrW(10)
		Me.stBar_Panel6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.stBar_Panel6.ToolTipText = "Nome do Colaborador"
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
		Me.AutoSize = True
		Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
		Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.FixedSingle
		Me.ClientSize = New System.Drawing.Size(828, 656)
		Me.Controls.Add(Me.stBar)
		Me.Controls.Add(Me.frLoteInfor)
		Me.Controls.Add(Me.SSTab1)
		Me.Controls.Add(Me.stBar_Control)
		Me.Controls.Add(Me.CRTBAR1)
		Me.Controls.Add(Me.Picture1)
		Me.HelpContextID = 40101100
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(241, 90)
		Me.MaxButton = False
		Me.MDIChild = True
		Me.Name = "f76CadFuncional"
		Me.Padding = New System.Windows.Forms.Padding(0, 0, 0, 15)
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Cadastro de Pessoal"
		Me.frLoteInfor.ResumeLayout(False)
		Me.frLoteInfor.PerformLayout()
		CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Picture1.ResumeLayout(False)
		Me.Picture1.PerformLayout()
		CType(Me.SSTab1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.SSTab1.ResumeLayout(False)
		Me.SSTab1_TabPage0.ResumeLayout(False)
		Me.SSTab1_TabPage0.PerformLayout()
		Me.frExpense.ResumeLayout(False)
		Me.frExpense.PerformLayout()
		Me.frESocial.ResumeLayout(False)
		Me.frESocial.PerformLayout()
		Me.Frame3.ResumeLayout(False)
		Me.Frame3.PerformLayout()
		CType(Me.PL1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.SSTab1_TabPage1.ResumeLayout(False)
		Me.SSTab1_TabPage1.PerformLayout()
		Me.frEmprEsp.ResumeLayout(False)
		Me.frEmprEsp.PerformLayout()
		Me.Frame1_000.ResumeLayout(False)
		Me.Frame1_000.PerformLayout()
		Me.SSTab1_TabPage2.ResumeLayout(False)
		Me.frEmprGer.ResumeLayout(False)
		Me.frEmprGer.PerformLayout()
		Me.frESMatrESocial.ResumeLayout(False)
		Me.frESMatrESocial.PerformLayout()
		CType(Me.grCot, System.ComponentModel.ISupportInitialize).EndInit()
		Me.SSTab1_TabPage3.ResumeLayout(False)
		Me.frIndRTG.ResumeLayout(False)
		Me.frIndRTG.PerformLayout()
		Me.frTabSalarial.ResumeLayout(False)
		Me.frNiveis.ResumeLayout(False)
		Me.frNiveis.PerformLayout()
		Me.frCargo.ResumeLayout(False)
		Me.frCargo.PerformLayout()
		Me.frGrade.ResumeLayout(False)
		Me.frHistSal.ResumeLayout(False)
		Me.frHistSal.PerformLayout()
		Me.Frame2.ResumeLayout(False)
		Me.Frame2.PerformLayout()
		Me.Frame4.ResumeLayout(False)
		Me.Frame4.PerformLayout()
		Me.SSTab1_TabPage4.ResumeLayout(False)
		Me.frCaged.ResumeLayout(False)
		Me.frCaged.PerformLayout()
		Me.frFGTS.ResumeLayout(False)
		Me.frFGTS.PerformLayout()
		Me.frRAIS.ResumeLayout(False)
		Me.frRAIS.PerformLayout()
		Me.Frame6.ResumeLayout(False)
		Me.SSTab1_TabPage5.ResumeLayout(False)
		Me.SSTab1_TabPage5.PerformLayout()
		CType(Me.SSTab2, System.ComponentModel.ISupportInitialize).EndInit()
		Me.SSTab2.ResumeLayout(False)
		Me.SSTab2_TabPage0.ResumeLayout(False)
		Me.frEmpresaCedente.ResumeLayout(False)
		Me.frEmpresaCedente.PerformLayout()
		Me.frESInfoOnusCedente.ResumeLayout(False)
		Me.frRegPrevCedido.ResumeLayout(False)
		Me.frRegTrabCedido.ResumeLayout(False)
		Me.frEmpregoAnterior.ResumeLayout(False)
		Me.frEmpregoAnterior.PerformLayout()
		Me.SSTab2_TabPage1.ResumeLayout(False)
		Me.frMandatoSindical.ResumeLayout(False)
		Me.frMandatoSindical.PerformLayout()
		Me.frReintegracao.ResumeLayout(False)
		Me.frReintegracao.PerformLayout()
		Me.Frame7.ResumeLayout(False)
		Me.SSTab2_TabPage2.ResumeLayout(False)
		Me.frEstagio1.ResumeLayout(False)
		Me.frEstagio1.PerformLayout()
		Me.frNivelEstagio.ResumeLayout(False)
		Me.frNaturezaEstagio.ResumeLayout(False)
		Me.SSTab2_TabPage3.ResumeLayout(False)
		Me.frEstagio2.ResumeLayout(False)
		Me.frEstagio2.PerformLayout()
		Me.frCoordEstagio.ResumeLayout(False)
		Me.frCoordEstagio.PerformLayout()
		Me.SSTab2_TabPage4.ResumeLayout(False)
		CType(Me.SSTab4, System.ComponentModel.ISupportInitialize).EndInit()
		Me.SSTab4.ResumeLayout(False)
		Me.SSTab4_TabPage0.ResumeLayout(False)
		Me.Frame13.ResumeLayout(False)
		Me.Frame13.PerformLayout()
		Me.SSTab4_TabPage1.ResumeLayout(False)
		Me.Frame15.ResumeLayout(False)
		Me.Frame15.PerformLayout()
		Me.Frame14.ResumeLayout(False)
		Me.Frame14.PerformLayout()
		Me.SSTab2_TabPage5.ResumeLayout(False)
		CType(Me.SSTab, System.ComponentModel.ISupportInitialize).EndInit()
		Me.SSTab.ResumeLayout(False)
		Me.SSTab_TabPage0.ResumeLayout(False)
		Me.Frame1_003.ResumeLayout(False)
		Me.frmotivoContratacao.ResumeLayout(False)
		Me.SSTab_TabPage1.ResumeLayout(False)
		Me.Frame8.ResumeLayout(False)
		Me.Frame8.PerformLayout()
		Me.SSTab_TabPage2.ResumeLayout(False)
		Me.Frame1_002.ResumeLayout(False)
		Me.Frame1_002.PerformLayout()
		Me.Frame1_004.ResumeLayout(False)
		Me.Frame1_004.PerformLayout()
		Me.SSTab_TabPage3.ResumeLayout(False)
		Me.Frame10.ResumeLayout(False)
		Me.Frame10.PerformLayout()
		Me.SSTab2_TabPage6.ResumeLayout(False)
		Me.VB6Frame1.ResumeLayout(False)
		Me.Frame12.ResumeLayout(False)
		Me.Frame12.PerformLayout()
		Me.SSTab2_TabPage7.ResumeLayout(False)
		Me.Frame16.ResumeLayout(False)
		Me.Frame16.PerformLayout()
		Me.Frame1_001.ResumeLayout(False)
		Me.Frame1_001.PerformLayout()
		CType(Me.SSTab3, System.ComponentModel.ISupportInitialize).EndInit()
		Me.SSTab3.ResumeLayout(False)
		Me.SSTab3_TabPage0.ResumeLayout(False)
		Me.SSTab3_TabPage0.PerformLayout()
		Me.frESNatAtividade.ResumeLayout(False)
		Me.frRegimeJor.ResumeLayout(False)
		Me.SSTab3_TabPage1.ResumeLayout(False)
		Me.SSTab3_TabPage1.PerformLayout()
		Me.SSTab3_TabPage2.ResumeLayout(False)
		Me.SSTab3_TabPage2.PerformLayout()
		Me.Frame11.ResumeLayout(False)
		Me.frAlvaraJudicial.ResumeLayout(False)
		Me.frAlvaraJudicial.PerformLayout()
		Me.frSalarioVariavel.ResumeLayout(False)
		Me.frSalarioVariavel.PerformLayout()
		Me.frRegimeTrab.ResumeLayout(False)
		Me.SSTab1_TabPage6.ResumeLayout(False)
		Me.FrameResc.ResumeLayout(False)
		Me.FrameResc.PerformLayout()
		Me.SSTab1_TabPage7.ResumeLayout(False)
		Me.SSTab1_TabPage7.PerformLayout()
		CType(Me.CRMATR2, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Frame9.ResumeLayout(False)
		Me.Frame9.PerformLayout()
		Me.Frame5.ResumeLayout(False)
		Me.Frame5.PerformLayout()
		Me.frBaixada.ResumeLayout(False)
		Me.frBaixada.PerformLayout()
		CType(Me.CRMATR1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.SSTab1_TabPage8.ResumeLayout(False)
		Me.SSTab1_TabPage8.PerformLayout()
		CType(Me.CRAssinatura1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.SSTab1_TabPage9.ResumeLayout(False)
		Me.fraCPM.ResumeLayout(False)
		Me.fraCPM.PerformLayout()
		CType(Me.stBar, System.ComponentModel.ISupportInitialize).EndInit()
		Me.stBar_Control.ResumeLayout(False)
		Me.stBar_Control.PerformLayout()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 

End Class
