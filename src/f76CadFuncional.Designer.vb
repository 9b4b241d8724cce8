Option Explicit On
Option Strict On
Partial Class f76CadFuncional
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
    Dim components As System.ComponentModel.Container

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer. 
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub InitializeComponents()
        Me.ObjectIsInitializing = True

        InitializeComponent()

        Me.cmdPlist = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {Me.cmdPlist_030, Me.cmdPlist_050, Me.cmdPlist_049, Me.cmdPlist_048, Me.cmdPlist_047, Me.cmdPlist_046, Me.cmdPlist_057, Me.cmdPlist_056, Me.cmdPlist_054, Me.cmdPlist_053, Me.cmdPlist_055, Me.cmdPlist_041, Me.cmdPlist_043, Me.cmdPlist_042, Me.cmdPlist_044, Me.cmdPlist_051, Me.cmdPlist_052, Me.cmdPlist_045, Me.cmdPlist_021, Me.cmdPlist_020, Me.cmdPlist_019, Me.cmdPlist_008, Me.cmdPlist_018, Me.cmdPlist_017, Me.cmdPlist_016, Me.cmdPlist_040, Me.cmdPlist_039, Me.cmdPlist_037, Me.cmdPlist_036, Me.cmdPlist_035, Me.cmdPlist_034, Me.cmdPlist_033, Me.cmdPlist_032, Me.cmdPlist_022, Me.cmdPlist_023, Me.cmdPlist_024, Me.cmdPlist_025, Me.cmdPlist_026, Me.cmdPlist_031, Me.cmdPlist_013, Me.cmdPlist_006, Me.cmdPlist_005, Me.cmdPlist_009, Me.cmdPlist_027, Me.cmdPlist_012, Me.cmdPlist_015, Me.cmdPlist_014, Me.cmdPlist_000, Me.cmdPlist_011, Me.cmdPlist_010, Me.cmdPlist_029, Me.cmdPlist_028, Me.cmdPlist_007, Me.cmdPlist_004, Me.cmdPlist_003, Me.cmdPlist_002, Me.cmdPlist_001})
        Me.Label52 = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)(New VBLibrary.VB6Label() {Me.Label52_000, Me.Label52_001})
        Me.Label12 = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)(New VBLibrary.VB6Label() {Me.Label12_014, Me.Label12_018, Me.Label12_017, Me.Label12_013, Me.Label12_012, Me.Label12_015, Me.Label12_016, Me.Label12_011, Me.Label12_010, Me.Label12_009, Me.Label12_008, Me.Label12_002, Me.Label12_003, Me.Label12_006, Me.Label12_000, Me.Label12_001, Me.Label12_007, Me.Label12_004, Me.Label12_005})
        Me.chkOpc = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CheckBox)(New VBLibrary.VB6CheckBox() {Me.chkOpc_010, Me.chkOpc_007, Me.chkOpc_020, Me.chkOpc_019, Me.chkOpc_018, Me.chkOpc_017, Me.chkOpc_016, Me.chkOpc_015, Me.chkOpc_012, Me.chkOpc_008, Me.chkOpc_013, Me.chkOpc_009, Me.chkOpc_022, Me.chkOpc_014, Me.chkOpc_011, Me.chkOpc_003, Me.chkOpc_002, Me.chkOpc_004, Me.chkOpc_005, Me.chkOpc_006, Me.chkOpc_000})
        Me.Frame1 = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Frame)(New VBLibrary.VB6Frame() {Me.Frame1_003, Me.Frame1_004, Me.Frame1_002, Me.Frame1_000})
        Me.txCampo = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6TextBox)(New VBLibrary.VB6TextBox() {Me.txCampo_078, Me.txCampo_086, Me.txCampo_085, Me.txCampo_073, Me.txCampo_071, Me.txCampo_070, Me.txCampo_069, Me.txCampo_068, Me.txCampo_067, Me.txCampo_066, Me.txCampo_088, Me.txCampo_087, Me.txCampo_084, Me.txCampo_083, Me.txCampo_082, Me.txCampo_081, Me.txCampo_079, Me.txCampo_063, Me.txCampo_080, Me.txCampo_064, Me.txCampo_075, Me.txCampo_062, Me.txCampo_065, Me.txCampo_076, Me.txCampo_061, Me.txCampo_054, Me.txCampo_055, Me.txCampo_060, Me.txCampo_059, Me.txCampo_058, Me.txCampo_057, Me.txCampo_056, Me.txCampo_072, Me.txCampo_053, Me.txCampo_052, Me.txCampo_051, Me.txCampo_050, Me.txCampo_021, Me.txCampo_031, Me.txCampo_030, Me.txCampo_029, Me.txCampo_025, Me.txCampo_024, Me.txCampo_023, Me.txCampo_042, Me.txCampo_028, Me.txCampo_027, Me.txCampo_026, Me.txCampo_049, Me.txCampo_048, Me.txCampo_047, Me.txCampo_046, Me.txCampo_045, Me.txCampo_044, Me.txCampo_043, Me.txCampo_020, Me.txCampo_032, Me.txCampo_033, Me.txCampo_034, Me.txCampo_035, Me.txCampo_036, Me.txCampo_019, Me.txCampo_017, Me.txCampo_006, Me.txCampo_005, Me.txCampo_037, Me.txCampo_018, Me.txCampo_015, Me.txCampo_041, Me.txCampo_014, Me.txCampo_009, Me.txCampo_012, Me.txCampo_022, Me.txCampo_016, Me.txCampo_000, Me.txCampo_074, Me.txCampo_010, Me.txCampo_011, Me.txCampo_008, Me.txCampo_013, Me.txCampo_040, Me.txCampo_039, Me.txCampo_038, Me.txCampo_003, Me.txCampo_004, Me.txCampo_001, Me.txCampo_002, Me.txCampo_007})
        Me.opNRESindNIF = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {Me.opNRESindNIF_000, Me.opNRESindNIF_001, Me.opNRESindNIF_002})
        Me.opESNatAtividade = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {Me.opESNatAtividade_000, Me.opESNatAtividade_001})
        Me.opEStpRegimeJor = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {Me.opEStpRegimeJor_000, Me.opEStpRegimeJor_001, Me.opEStpRegimeJor_002, Me.opEStpRegimeJor_003})
        Me.txeCampo = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6MaskEdBox)(New VBLibrary.VB6MaskEdBox() {Me.txeCampo_032, Me.txeCampo_037, Me.txeCampo_036, Me.txeCampo_028, Me.txeCampo_029, Me.txeCampo_023, Me.txeCampo_039, Me.txeCampo_040, Me.txeCampo_034, Me.txeCampo_035, Me.txeCampo_021, Me.txeCampo_018, Me.txeCampo_019, Me.txeCampo_014, Me.txeCampo_015, Me.txeCampo_017, Me.txeCampo_016, Me.txeCampo_012, Me.txeCampo_013, Me.txeCampo_020, Me.txeCampo_011, Me.txeCampo_022, Me.txeCampo_005, Me.txeCampo_006, Me.txeCampo_008, Me.txeCampo_007, Me.txeCampo_003, Me.txeCampo_004, Me.txeCampo_033, Me.txeCampo_002, Me.txeCampo_001, Me.txeCampo_000, Me.txeCampo_009, Me.txeCampo_010})
        Me.opPossuiCarro = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {Me.opPossuiCarro_000, Me.opPossuiCarro_001})
        Me.Label8 = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)(New VBLibrary.VB6Label() {Me.Label8_009, Me.Label8_008, Me.Label8_007, Me.Label8_004, Me.Label8_006, Me.Label8_005, Me.Label8_003, Me.Label8_002, Me.Label8_001, Me.Label8_000})
        Me.opTpEmpAprendiz = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {Me.opTpEmpAprendiz_001, Me.opTpEmpAprendiz_000})
        Me.opTpRegTrab = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {Me.opTpRegTrab_001, Me.opTpRegTrab_000, Me.opTpRegTrab_002})
        Me.OptionTPI = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {Me.OptionTPI_000, Me.OptionTPI_001, Me.OptionTPI_002})
        Me.opTpEmpEmpregAnt = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {Me.opTpEmpEmpregAnt_001, Me.opTpEmpEmpregAnt_000})
        Me.opTpEmpTemporario = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {Me.opTpEmpTemporario_001, Me.opTpEmpTemporario_000})
        Me.opTpEmpSindical = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {Me.opTpEmpSindical_001, Me.opTpEmpSindical_000})
        Me.opTpRegPrev = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {Me.opTpRegPrev_002, Me.opTpRegPrev_001, Me.opTpRegPrev_000, Me.opTpRegPrev_003})
        Me.opmotivoContratacao = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {Me.opmotivoContratacao_001, Me.opmotivoContratacao_000})
        Me.opReinPagtoJuizo = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {Me.opReinPagtoJuizo_001, Me.opReinPagtoJuizo_000})
        Me.opESESNivEstagio = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {Me.opESESNivEstagio_003, Me.opESESNivEstagio_002, Me.opESESNivEstagio_001, Me.opESESNivEstagio_000, Me.opESESNivEstagio_004, Me.opESESNivEstagio_005})
        Me.opESESNatEstagio = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {Me.opESESNatEstagio_001, Me.opESESNatEstagio_000})
        Me.opESInfoOnusCedente = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {Me.opESInfoOnusCedente_002, Me.opESInfoOnusCedente_001, Me.opESInfoOnusCedente_000, Me.opESInfoOnusCedente_003})
        Me.opESTpRegimeTrab = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {Me.opESTpRegimeTrab_001, Me.opESTpRegimeTrab_000})
        Me.Label29 = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)(New VBLibrary.VB6Label() {Me.Label29_010, Me.Label29_008, Me.Label29_009, Me.Label29_007, Me.Label29_006, Me.Label29_005, Me.Label29_004, Me.Label29_003, Me.Label29_002, Me.Label29_001, Me.Label29_000})
        Me.opOpc = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {Me.opOpc_004, Me.opOpc_003, Me.opOpc_002})
        Me.lblCPMDesc = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)(New VBLibrary.VB6Label() {Me.lblCPMDesc_004, Me.lblCPMDesc_003, Me.lblCPMDesc_002, Me.lblCPMDesc_001, Me.lblCPMDesc_000})
        Me.lblCmp = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)(New VBLibrary.VB6Label() {Me.lblCmp_004, Me.lblCmp_003, Me.lblCmp_002, Me.lblCmp_001, Me.lblCmp_000})
        Me.Label4 = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)(New VBLibrary.VB6Label() {Me.Label4_001, Me.Label4_000, Me.Label4_002, Me.Label4_003, Me.Label4_004, Me.Label4_005, Me.Label4_006})
        Me.Label17 = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)(New VBLibrary.VB6Label() {Me.Label17_003, Me.Label17_006, Me.Label17_001, Me.Label17_002, Me.Label17_007, Me.Label17_000, Me.Label17_005, Me.Label17_004})
        Me.Label24 = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)(New VBLibrary.VB6Label() {Me.Label24_004, Me.Label24_006, Me.Label24_007, Me.Label24_002, Me.Label24_003, Me.Label24_005, Me.Label24_000, Me.Label24_001})

        Me.ObjectIsInitializing = False
    End Sub
End Class
