Partial Friend Class f77LoteInfoAdm
  Inherits VBLibrary.VB6Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(f77LoteInfoAdm))
        '
        'lblBenef
        '
        Me.lblBenef.AutoSize = True
        Me.lblBenef.BackColor = System.Drawing.SystemColors.Control
        Me.lblBenef.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBenef.ForeColor = System.Drawing.Color.Blue
        Me.lblBenef.Location = New System.Drawing.Point(160, 40)
        Me.lblBenef.Name = "lblBenef"
        Me.lblBenef.Size = New System.Drawing.Size(35, 13)
        Me.lblBenef.TabIndex = 162
        Me.lblBenef.Text = "Benef"
        '
        'lblPlano
        '
        Me.lblPlano.AutoSize = True
        Me.lblPlano.BackColor = System.Drawing.SystemColors.Control
        Me.lblPlano.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlano.ForeColor = System.Drawing.Color.Blue
        Me.lblPlano.Location = New System.Drawing.Point(160, 64)
        Me.lblPlano.Name = "lblPlano"
        Me.lblPlano.Size = New System.Drawing.Size(34, 13)
        Me.lblPlano.TabIndex = 161
        Me.lblPlano.Text = "Plano"
        '
        'cmdExcBen
        '
        Me.cmdExcBen.BackColor = System.Drawing.SystemColors.Control
        Me.cmdExcBen.Enabled = False
        Me.cmdExcBen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExcBen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExcBen.Location = New System.Drawing.Point(464, 168)
        Me.cmdExcBen.Name = "cmdExcBen"
        Me.cmdExcBen.Size = New System.Drawing.Size(82, 22)
        Me.cmdExcBen.TabIndex = 154
        Me.cmdExcBen.Text = "&Exclui"
        Me.cmdExcBen.UseVisualStyleBackColor = False
        '
        'cmdAtribui
        '
        Me.cmdAtribui.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAtribui.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAtribui.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAtribui.Location = New System.Drawing.Point(464, 140)
        Me.cmdAtribui.Name = "cmdAtribui"
        Me.cmdAtribui.Size = New System.Drawing.Size(82, 22)
        Me.cmdAtribui.TabIndex = 153
        Me.cmdAtribui.Text = "Atri&bui"
        Me.cmdAtribui.UseVisualStyleBackColor = False
        '
        'grBnfDep
        '
        Me.grBnfDep.AllowBigSelection = False
        Me.grBnfDep.AllowUserResizing = CType(1, VBLibrary.MSFlexGridLib.AllowUserResizeSettings)
        Me.grBnfDep.Appearance = CType(0, VBLibrary.MSFlexGridLib.AppearanceSettings)
        Me.grBnfDep.BackColorBkg = System.Drawing.Color.Empty
        Me.grBnfDep.BackColorFixed = System.Drawing.Color.Empty
        Me.grBnfDep.BackColorSel = System.Drawing.Color.Empty
        Me.grBnfDep.BorderStyle = CType(0, VBLibrary.MSFlexGridLib.BorderStyleSettings)
        Me.grBnfDep.FocusRect = CType(0, VBLibrary.MSFlexGridLib.FocusRectSettings)
        Me.grBnfDep.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grBnfDep.ForeColorFixed = System.Drawing.Color.Empty
        Me.grBnfDep.ForeColorSel = System.Drawing.Color.Empty
        Me.grBnfDep.FormatString = Nothing
        Me.grBnfDep.GridColor = System.Drawing.Color.Empty
        Me.grBnfDep.GridColorFixed = System.Drawing.Color.Empty
        Me.grBnfDep.GridLines = CType(0, VBLibrary.MSFlexGridLib.GridLineSettings)
        Me.grBnfDep.GridLinesFixed = CType(0, VBLibrary.MSFlexGridLib.GridLineSettings)
        Me.grBnfDep.GridLineWidth = CType(0, Short)
        Me.grBnfDep.HighLight = CType(0, VBLibrary.MSFlexGridLib.HighLightSettings)
        Me.grBnfDep.Location = New System.Drawing.Point(16, 8)
        Me.grBnfDep.Name = "grBnfDep"
        Me.grBnfDep.Redraw = False
        Me.grBnfDep.Size = New System.Drawing.Size(527, 93)
        Me.grBnfDep.TabIndex = 152
        '
        'Line2
        '
        Me.Line2.Container = Me.SSTab1_TabPage0
        Me.Line2.Name = "Line2"
        Me.Line2.Name6 = "Line2"
        Me.Line2.ParentForm = Me
        Me.Line2.X1 = 300.0!
        Me.Line2.X2 = 8820.0!
        Me.Line2.Y1 = 784.5454!
        Me.Line2.Y2 = 784.5454!
        '
        'Line1
        '
        Me.Line1.Container = Me.SSTab1_TabPage7
        Me.Line1.Name = "Line1"
        Me.Line1.Name6 = "Line1"
        Me.Line1.ParentForm = Me
        Me.Line1.X1 = 300.0!
        Me.Line1.X2 = 8100.0!
        Me.Line1.Y1 = 1744.545!
        Me.Line1.Y2 = 1744.545!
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
        Me.stBar_Control.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.stBar_Panel1, Me.stBar_Panel2, Me.stBar_Panel3})
        Me.stBar_Control.Location = New System.Drawing.Point(0, 88)
        Me.stBar_Control.Name = "stBar_Control"
        Me.stBar_Control.ShowItemToolTips = True
        Me.stBar_Control.Size = New System.Drawing.Size(619, 22)
        Me.stBar_Control.TabIndex = 151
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
        Me.stBar_Panel1.Tag = "MinWidth" & Global.Microsoft.VisualBasic.ChrW(13) & "1000" & Global.Microsoft.VisualBasic.ChrW(10)
        Me.stBar_Panel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.stBar_Panel1.ToolTipText = "Modo de operação da tela"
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
        Me.stBar_Panel2.Tag = "MinWidth" & Global.Microsoft.VisualBasic.ChrW(13) & "2250" & Global.Microsoft.VisualBasic.ChrW(10)
        Me.stBar_Panel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.stBar_Panel2.ToolTipText = "Código Lote"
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
        Me.stBar_Panel3.Tag = "MinWidth" & Global.Microsoft.VisualBasic.ChrW(13) & "5200" & Global.Microsoft.VisualBasic.ChrW(10)
        Me.stBar_Panel3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.stBar_Panel3.ToolTipText = "Descrição Lote"
        '
        'CRTBAR1
        '
        Me.CRTBAR1.Align = CType(1, VBLibrary.VBRUN.AlignConstants)
        Me.CRTBAR1.BackColor = System.Drawing.SystemColors.Control
        Me.CRTBAR1.Dock = System.Windows.Forms.DockStyle.Top
        Me.CRTBAR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CRTBAR1.Location = New System.Drawing.Point(0, 49)
        Me.CRTBAR1.Name = "CRTBAR1"
        Me.CRTBAR1.Size = New System.Drawing.Size(619, 39)
        Me.CRTBAR1.TabIndex = 207
        '
        'f77LoteInfoAdm
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BorderStyle = CType(1, VBLibrary.VBRUN.FormBorderStyleConstants)
        Me.ClientSize = New System.Drawing.Size(619, 414)
        Me.Controls.Add(Me.stBar)
        Me.Controls.Add(Me.PL1)
        Me.Controls.Add(Me.SSTab1)
        Me.Controls.Add(Me.stBar_Control)
        Me.Controls.Add(Me.CRTBAR1)
        Me.Controls.Add(Me.Picture1)
        Me.HelpContextID = 50103000
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(0, -3)
        Me.MaxButton = False
        Me.MDIChild = True
        Me.Name = "f77LoteInfoAdm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Cadastros"
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Picture1.ResumeLayout(False)
        Me.Picture1.PerformLayout()
        CType(Me.PL1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SSTab1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SSTab1.ResumeLayout(False)
        Me.SSTab1_TabPage0.ResumeLayout(False)
        Me.SSTab1_TabPage0.PerformLayout()
        Me.SSTab1_TabPage1.ResumeLayout(False)
        Me.SSTab1_TabPage1.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.FrSexo.ResumeLayout(False)
        Me.SSTab1_TabPage2.ResumeLayout(False)
        Me.SSTab1_TabPage2.PerformLayout()
        Me.Frame3.ResumeLayout(False)
        Me.Frame3.PerformLayout()
        Me.SSTab1_TabPage3.ResumeLayout(False)
        Me.SSTab1_TabPage3.PerformLayout()
        Me.frEmprGer.ResumeLayout(False)
        Me.frEmprGer.PerformLayout()
        CType(Me.CRMATR1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SSTab1_TabPage4.ResumeLayout(False)
        Me.frTabSalarial.ResumeLayout(False)
        Me.frNiveis.ResumeLayout(False)
        Me.frNiveis.PerformLayout()
        Me.frCargo.ResumeLayout(False)
        Me.frCargo.PerformLayout()
        Me.frHistSal.ResumeLayout(False)
        Me.frHistSal.PerformLayout()
        Me.SSTab1_TabPage5.ResumeLayout(False)
        CType(Me.grCot, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SSTab1_TabPage6.ResumeLayout(False)
        Me.SSTab1_TabPage6.PerformLayout()
        Me.Frame6.ResumeLayout(False)
        Me.SSTab1_TabPage7.ResumeLayout(False)
        Me.SSTab1_TabPage7.PerformLayout()
        Me.SSTab1_TabPage8.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.frBaixada.ResumeLayout(False)
        Me.frBaixada.PerformLayout()
        CType(Me.grCua, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SSTab1_TabPage9.ResumeLayout(False)
        Me.frEdicao.ResumeLayout(False)
        Me.frEdicao.PerformLayout()
        CType(Me.grBnfDep, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Line2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Line1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.stBar_Control.ResumeLayout(False)
        Me.stBar_Control.PerformLayout()
        CType(Me.CRTBAR1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents lblBenef As VBLibrary.VB6Label
    Public WithEvents lblPlano As VBLibrary.VB6Label
    Public WithEvents cmdExcBen As VBLibrary.VB6CommandButton
    Public WithEvents cmdAtribui As VBLibrary.VB6CommandButton
    Public WithEvents grBnfDep As VBLibrary.VB6MSFlexGrid
    Public WithEvents Line2 As VBLibrary.VB6Line
    Public WithEvents Line1 As VBLibrary.VB6Line
    Public WithEvents stBar As VBLibrary.VB6StatusBar
    Public WithEvents stBar_Control As System.Windows.Forms.StatusStrip
    Public WithEvents stBar_Panel1 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents stBar_Panel2 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents stBar_Panel3 As System.Windows.Forms.ToolStripStatusLabel
    Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
End Class
