Partial Class sCadBasico
	Inherits VBLibrary.VB6Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(sCadBasico))
		Me.opOpc_003.TabIndex = 89
		Me.opOpc_003.TabStop = True
		Me.opOpc_003.Text = "&Temporário"
		Me.opOpc_003.UseVisualStyleBackColor = False
		Me.opOpc_002.BackColor = System.Drawing.SystemColors.Control
		Me.opOpc_002.Checked = True
		Me.opOpc_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.opOpc_002.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opOpc_002.Location = New System.Drawing.Point(12, 20)
		Me.opOpc_002.Name = "opOpc_002"
		Me.opOpc_002.Size = New System.Drawing.Size(87, 18)
		Me.opOpc_002.TabIndex = 88
		Me.opOpc_002.TabStop = True
		Me.opOpc_002.Text = "&Permanente"
		Me.opOpc_002.UseVisualStyleBackColor = False
		Me.chkOpc_000.BackColor = System.Drawing.SystemColors.Control
		Me.chkOpc_000.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkOpc_000.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkOpc_000.Location = New System.Drawing.Point(276, 20)
		Me.chkOpc_000.Name = "chkOpc_000"
		Me.chkOpc_000.Size = New System.Drawing.Size(122, 17)
		Me.chkOpc_000.TabIndex = 85
		Me.chkOpc_000.Text = "&Naturalizado"
		Me.chkOpc_000.UseVisualStyleBackColor = False
		Me.chkOpc_001.BackColor = System.Drawing.SystemColors.Control
		Me.chkOpc_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.chkOpc_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkOpc_001.Location = New System.Drawing.Point(276, 88)
		Me.chkOpc_001.Name = "chkOpc_001"
		Me.chkOpc_001.Size = New System.Drawing.Size(180, 17)
		Me.chkOpc_001.TabIndex = 90
		Me.chkOpc_001.Text = "Casado(a) com brasileira(o)"
		Me.chkOpc_001.UseVisualStyleBackColor = False
		Me.CMDialog1_old.CancelError = True
		Me.CMDialog1_old.ColorDialog = Nothing
		Me.CMDialog1_old.FontDialog = Nothing
		Me.CMDialog1_old.FontSize = 8.0!
		Me.CMDialog1_old.Name = "CMDialog1"
		Me.CMDialog1_old.Name6 = "CMDialog1"
		Me.CMDialog1_old.OpenFileDialog = Nothing
		Me.CMDialog1_old.ParentForm = Me
		Me.CMDialog1_old.PrintDialog = Nothing
		Me.CMDialog1_old.SaveFileDialog = Nothing
		Me.Line1.Container = Me.SSTab1_TabPage0
		Me.Line1.Name = "Line1"
		Me.Line1.Name6 = "Line1"
		Me.Line1.ParentForm = Me
		Me.Line1.X1 = 120.0!
		Me.Line1.X2 = 8340.0!
		Me.Line1.Y1 = 484.5454!
		Me.Line1.Y2 = 484.5454!
		Me.cmdOper_001.BackColor = System.Drawing.SystemColors.Control
		Me.cmdOper_001.Enabled = False
		Me.cmdOper_001.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdOper_001.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdOper_001.Location = New System.Drawing.Point(426, 316)
		Me.cmdOper_001.Name = "cmdOper_001"
		Me.cmdOper_001.Size = New System.Drawing.Size(73, 22)
		Me.cmdOper_001.TabIndex = 207
		Me.cmdOper_001.Text = "Salva"
		Me.cmdOper_001.UseVisualStyleBackColor = False
		Me.cmdOper_002.BackColor = System.Drawing.SystemColors.Control
		Me.cmdOper_002.Enabled = False
		Me.cmdOper_002.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdOper_002.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdOper_002.Location = New System.Drawing.Point(502, 316)
		Me.cmdOper_002.Name = "cmdOper_002"
		Me.cmdOper_002.Size = New System.Drawing.Size(73, 22)
		Me.cmdOper_002.TabIndex = 208
		Me.cmdOper_002.Text = "&Cancela"
		Me.cmdOper_002.UseVisualStyleBackColor = False
		Me.stBar.Location = New System.Drawing.Point(0, 0)
		Me.stBar.Name = "stBar"
		Me.stBar.Size = New System.Drawing.Size(2, 2)
		Me.stBar.StatusStrip = Me.stBar_Control
		Me.stBar_Control.BackColor = System.Drawing.SystemColors.Control
		Me.stBar_Control.Dock = System.Windows.Forms.DockStyle.Top
		Me.stBar_Control.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.stBar_Control.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.stBar_Panel1, Me.stBar_Panel2, Me.stBar_Panel3, Me.stBar_Panel4, Me.stBar_Panel5})
		Me.stBar_Control.Location = New System.Drawing.Point(0, 0)
		Me.stBar_Control.Name = "stBar_Control"
		Me.stBar_Control.ShowItemToolTips = True
		Me.stBar_Control.Size = New System.Drawing.Size(582, 22)
		Me.stBar_Control.TabIndex = 213
		Me.stBar_Panel1.AutoSize = False
		Me.stBar_Panel1.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
		Me.stBar_Panel1.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
		Me.stBar_Panel1.DoubleClickEnabled = True
		Me.stBar_Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.stBar_Panel1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.stBar_Panel1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.stBar_Panel1.Name = "stBar_Panel1"
		Me.stBar_Panel1.Size = New System.Drawing.Size(98, 17)
		Me.stBar_Panel1.Tag = "MinWidth" & Global.Microsoft.VisualBasic.ChrW(13) & "1000" & Global.Microsoft.VisualBasic.ChrW(10)
		Me.stBar_Panel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.stBar_Panel1.ToolTipText = "Modo de operação da tela"
		Me.stBar_Panel2.AutoSize = False
		Me.stBar_Panel2.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
		Me.stBar_Panel2.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
		Me.stBar_Panel2.DoubleClickEnabled = True
		Me.stBar_Panel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.stBar_Panel2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.stBar_Panel2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.stBar_Panel2.Name = "stBar_Panel2"
		Me.stBar_Panel2.Size = New System.Drawing.Size(98, 17)
		Me.stBar_Panel2.Tag = "MinWidth" & Global.Microsoft.VisualBasic.ChrW(13) & "750" & Global.Microsoft.VisualBasic.ChrW(10)
		Me.stBar_Panel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.stBar_Panel2.ToolTipText = "Filial atual"
		Me.stBar_Panel3.AutoSize = False
		Me.stBar_Panel3.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
		Me.stBar_Panel3.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
		Me.stBar_Panel3.DoubleClickEnabled = True
		Me.stBar_Panel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.stBar_Panel3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.stBar_Panel3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.stBar_Panel3.Name = "stBar_Panel3"
		Me.stBar_Panel3.Size = New System.Drawing.Size(98, 17)
		Me.stBar_Panel3.Tag = "MinWidth" & Global.Microsoft.VisualBasic.ChrW(13) & "2000" & Global.Microsoft.VisualBasic.ChrW(10)
		Me.stBar_Panel3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.stBar_Panel3.ToolTipText = "Tipo de Pessoa"
		Me.stBar_Panel4.AutoSize = False
		Me.stBar_Panel4.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
		Me.stBar_Panel4.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
		Me.stBar_Panel4.DoubleClickEnabled = True
		Me.stBar_Panel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.stBar_Panel4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.stBar_Panel4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.stBar_Panel4.Name = "stBar_Panel4"
		Me.stBar_Panel4.Size = New System.Drawing.Size(98, 17)
		Me.stBar_Panel4.Tag = "MinWidth" & Global.Microsoft.VisualBasic.ChrW(13) & "1000" & Global.Microsoft.VisualBasic.ChrW(10)
		Me.stBar_Panel4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.stBar_Panel4.ToolTipText = "Natureza da Pessoa"
		Me.stBar_Panel5.AutoSize = False
		Me.stBar_Panel5.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
		Me.stBar_Panel5.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenOuter
		Me.stBar_Panel5.DoubleClickEnabled = True
		Me.stBar_Panel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.stBar_Panel5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.stBar_Panel5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.stBar_Panel5.Name = "stBar_Panel5"
		Me.stBar_Panel5.Size = New System.Drawing.Size(98, 17)
		Me.stBar_Panel5.Tag = "MinWidth" & Global.Microsoft.VisualBasic.ChrW(13) & "1000" & Global.Microsoft.VisualBasic.ChrW(10)
		Me.stBar_Panel5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.stBar_Panel5.ToolTipText = "Tipo de Cadastro"
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
		Me.AutoSize = True
		Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
		Me.BorderStyle = VBLibrary.VBRUN.FormBorderStyleConstants.vbFixedSingle
		Me.ClientSize = New System.Drawing.Size(582, 350)
		Me.Controls.Add(Me.stBar)
		Me.Controls.Add(Me.cmdOper_003)
		Me.Controls.Add(Me.cmdOper_000)
		Me.Controls.Add(Me.PL1)
		Me.Controls.Add(Me.SSTab1)
		Me.Controls.Add(Me.cmdOper_001)
		Me.Controls.Add(Me.cmdOper_002)
		Me.Controls.Add(Me.stBar_Control)
		Me.HelpContextID = 301005
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(76, 63)
		Me.MaxButton = False
		Me.MDIChild = True
		Me.Name = "sCadBasico"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Pré-Cadastro de"
		CType(Me.PL1,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.SSTab1,System.ComponentModel.ISupportInitialize).EndInit
		Me.SSTab1.ResumeLayout(false)
		Me.SSTab1_TabPage0.ResumeLayout(false)
		Me.SSTab1_TabPage0.PerformLayout
		Me.Frame2.ResumeLayout(false)
		Me.Frame2.PerformLayout
		Me.Frame1.ResumeLayout(false)
		CType(Me.cmdPLstCr_002,System.ComponentModel.ISupportInitialize).EndInit
		Me.SSTab1_TabPage1.ResumeLayout(false)
		Me.SSTab1_TabPage1.PerformLayout
		Me.Frame5.ResumeLayout(false)
		Me.SSTab1_TabPage2.ResumeLayout(false)
		Me.SSTab1_TabPage2.PerformLayout
		Me.SSTab1_TabPage3.ResumeLayout(false)
		Me.SSTab1_TabPage3.PerformLayout
		Me.frAcesso.ResumeLayout(false)
		Me.frAcesso.PerformLayout
		Me.SSTab1_TabPage4.ResumeLayout(false)
		Me.SSTab1_TabPage4.PerformLayout
		Me.SSTab1_TabPage5.ResumeLayout(false)
		Me.SSTab1_TabPage5.PerformLayout
		Me.SSTab1_TabPage6.ResumeLayout(false)
		Me.SSTab1_TabPage6.PerformLayout
		Me.Frame7.ResumeLayout(false)
		Me.Frame6.ResumeLayout(false)
		Me.Frame4.ResumeLayout(false)
		Me.Frame4.PerformLayout
		Me.SSTab1_TabPage7.ResumeLayout(false)
		Me.SSTab1_TabPage7.PerformLayout
		Me.Frame3.ResumeLayout(false)
		CType(Me.Line1,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.stBar,System.ComponentModel.ISupportInitialize).EndInit
		Me.stBar_Control.ResumeLayout(false)
		Me.stBar_Control.PerformLayout
		Me.ResumeLayout(false)
		Me.PerformLayout

End Sub
#End Region 
End Class
