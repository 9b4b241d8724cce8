' Configures the options of a selection-process report form. Each option click (optRel_Click)
' clears or keeps the date fields, enables the date-range frames, shows or hides tab 10, renames
' the second date frame and sets chkOpcaoRel(1). The constructor calls InitializeComponents, which
' builds the control arrays whose indices this handler uses.
Partial Friend Class f77RelatProcSeletivo
    Inherits VBLibrary.VB6Form

  Private Report1 As New CRRelMgr80.CRGerenciadorRelatorios

  Private EmpSel As String = ""

  Private Sub optRel_Click(ByRef Index As Short)

    ' Indices 0–2 clear both date ranges, and only 3 shows tab 10; every other option hides it and
    ' calls cmdTodDes_Click(10).
    Select Case Index
      Case 0
        Me.mskDataIni(2).Text = ""
        Me.mskDataFim(2).Text = ""
        Me.mskDataIni(3).Text = ""
        Me.mskDataFim(3).Text = ""
        Me.fraIntervaloDatas(2).Enabled = False
        Me.fraIntervaloDatas(3).Enabled = False
        Me.SSTab1.TabVisible(10) = False
        Call cmdTodDes_Click(10)
      Case 1
        Me.mskDataIni(2).Text = ""
        Me.mskDataFim(2).Text = ""
        Me.mskDataIni(3).Text = ""
        Me.mskDataFim(3).Text = ""
        Me.fraIntervaloDatas(2).Enabled = False
        Me.fraIntervaloDatas(3).Enabled = False
        Me.SSTab1.TabVisible(10) = False
        Call cmdTodDes_Click(10)
      Case 2
        Me.mskDataIni(2).Text = ""
        Me.mskDataFim(2).Text = ""
        Me.mskDataIni(3).Text = ""
        Me.mskDataFim(3).Text = ""
        Me.fraIntervaloDatas(2).Enabled = True
        Me.fraIntervaloDatas(3).Enabled = False
        Me.SSTab1.TabVisible(10) = False
        Call cmdTodDes_Click(10)
      Case 3
        Me.fraIntervaloDatas(2).Enabled = True
        Me.fraIntervaloDatas(3).Enabled = True
        Me.SSTab1.TabVisible(10) = True

      Case 4
        Me.fraIntervaloDatas(2).Enabled = True
        Me.fraIntervaloDatas(3).Enabled = True
        Me.SSTab1.TabVisible(10) = False
        Call cmdTodDes_Click(10)
      Case 5
        Me.fraIntervaloDatas(2).Enabled = True
        Me.fraIntervaloDatas(3).Enabled = True
        Me.SSTab1.TabVisible(10) = False
        Call cmdTodDes_Click(10)
    End Select

    ' Only index 2 renames frame 2, so choosing any other option restores the training caption.
    If Index <> 2 Then
      Me.fraIntervaloDatas(2).Caption = "Intervalo de Data de Treinamento"
    Else
      Me.fraIntervaloDatas(2).Caption = "Intervalo de Data de Reprovação"
    End If

    ' Option 5 forces chkOpcaoRel(1) checked and locks it; any other option unchecks and unlocks
    ' it.
    If Index <> 5 Then
      Me.chkOpcaoRel(1).Value = VBLibrary.VBRUN.CheckBoxConstants.vbUnchecked
      Me.chkOpcaoRel(1).Enabled = True
    Else
      Me.chkOpcaoRel(1).Value = VBLibrary.VBRUN.CheckBoxConstants.vbChecked
      Me.chkOpcaoRel(1).Enabled = False
    End If

  End Sub

  ''' <summary>
  ''' Array position sets the index, not the name suffix: optRel(0) is optRel_001 and
  ''' fraIntervaloDatas(2) is fraIntervaloDatas_001.
  ''' </summary>
  <System.Diagnostics.DebuggerNonUserCode()>
  Public Sub New()
    InitializeComponents()
  End Sub

  <System.Diagnostics.DebuggerNonUserCode()>
  Protected Overrides Sub InitializeComponents()
    MyBase.ObjectIsInitializing = True
    InitializeComponent()
    chkOpcaoRel = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CheckBox)(New VBLibrary.VB6CheckBox() {chkOpcaoRel_001, chkOpcaoRel_002})
    fraIntervaloDatas = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Frame)(New VBLibrary.VB6Frame() {fraIntervaloDatas_003, fraIntervaloDatas_002, fraIntervaloDatas_001, fraIntervaloDatas_000})
    mskDataFim = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6MaskEdBox)(New VBLibrary.VB6MaskEdBox() {mskDataFim_003, mskDataFim_002, mskDataFim_001, mskDataFim_000})
    mskDataIni = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6MaskEdBox)(New VBLibrary.VB6MaskEdBox() {mskDataIni_003, mskDataIni_002, mskDataIni_001, mskDataIni_000})
    lblDataIni = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)(New VBLibrary.VB6Label() {lblDataIni_003, lblDataIni_002, lblDataIni_001, lblDataIni_000})
    lblDataFim = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)(New VBLibrary.VB6Label() {lblDataFim_003, lblDataFim_002, lblDataFim_001, lblDataFim_000})
    optRel = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {optRel_001, optRel_000, optRel_003, optRel_002, optRel_004, optRel_005})
    optQuebra = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {optQuebra_002, optQuebra_000, optQuebra_001})
    cmdTodSel = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdTodSel_010, cmdTodSel_009, cmdTodSel_008, cmdTodSel_007, cmdTodSel_003, cmdTodSel_004, cmdTodSel_005, cmdTodSel_006, cmdTodSel_002, cmdTodSel_001, cmdTodSel_000})
    cmdTodDes = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdTodDes_010, cmdTodDes_009, cmdTodDes_008, cmdTodDes_007, cmdTodDes_003, cmdTodDes_004, cmdTodDes_005, cmdTodDes_006, cmdTodDes_002, cmdTodDes_001, cmdTodDes_000})
    lstDados = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CheckedListBox)(New VBLibrary.VB6CheckedListBox() {lstDados_010, lstDados_009, lstDados_008, lstDados_007, lstDados_003, lstDados_004, lstDados_005, lstDados_006, lstDados_000, lstDados_002, lstDados_001})
    lblDados = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)(New VBLibrary.VB6Label() {lblDados_010, lblDados_009, lblDados_008, lblDados_007, lblDados_003, lblDados_004, lblDados_005, lblDados_006, lblDados_002, lblDados_000, lblDados_001})
    MyBase.ObjectIsInitializing = False
  End Sub

  <System.Diagnostics.DebuggerNonUserCode()>
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    ' The Finally block runs the base Dispose even if components.Dispose throws.
    Try
      If disposing AndAlso components IsNot Nothing Then
        components.Dispose()
      End If
    Finally
      MyBase.Dispose(disposing)
    End Try
  End Sub

End Class
