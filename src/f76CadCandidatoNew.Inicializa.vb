' Candidate registration form partial that keeps the form's business objects and working strings,
' and turns user edits on the possession checkboxes and the "other" text box into enabled
' observation and save toolbar buttons. Each edit handler does nothing while lfLoading is set. The
' constructor runs the designer setup and groups the individually named buttons, date pickers and
' option buttons into indexed control arrays.
Option Strict Off
Option Explicit On

Partial Friend Class f76CadCandidatoNew
    Inherits VBLibrary.VB6Form

    Dim mNomePessoa As String = ""

    ''' <summary>
    ''' Business objects are created when the form instance is constructed, before the constructor
    ''' body runs.
    ''' </summary>
    Dim oCandidato As New oPessCandidatoNew
    Dim oCandProc As New oCandProcSel
    Dim oFases As New o76FasesSelecao
    Dim oProcSel As New o76ProcSeletivosNew
    Dim oPesCandTrn As New o77PesCandTrein
    Dim oHstPSel As New o77PesCandHstSel
    Dim oHstPSitSel As New o77PesCandHstSit
    Dim CtaCorrmask As String = ""
    Dim sFormat As String = ""
    Dim lsUsrPrivInd As String = ""
    Dim sCodCargoProc As String = ""
    Dim oTrnCrg As New o76TreinDoCargo

    Private Sub ChkPossuiOutros_Click() Handles chkPossuiOutros.Click
        ' Changes made while the form is loading must not enable saving, so only user edits mark
        ' the record as changed.
        If Not lfLoading Then
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.btObservacao, CRToolBar80.crEnumTBBotaoStatus.tbEnabled)
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.btGravar, CRToolBar80.crEnumTBBotaoStatus.tbEnabled)
            If Me.chkPossuiOutros.Value = VBLibrary.VBRUN.CheckBoxConstants.vbChecked Then
                Me.txPossuiOutros.Enabled = True
            Else
                ' Clearing the text before disabling the box leaves no stale value, and it also
                ' raises TxPossuiOutros_Change, which enables the same two buttons again.
                Me.txPossuiOutros.Text = ""
                Me.txPossuiOutros.Enabled = False
            End If
        End If
    End Sub

    Private Sub ChkPossuiComputador_Click() Handles chkPossuiComputador.Click
        If Not lfLoading Then
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.btObservacao, CRToolBar80.crEnumTBBotaoStatus.tbEnabled)
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.btGravar, CRToolBar80.crEnumTBBotaoStatus.tbEnabled)
        End If
    End Sub

    Private Sub ChkPossuiTelefone_Click() Handles chkPossuiTelefone.Click
        If Not lfLoading Then
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.btObservacao, CRToolBar80.crEnumTBBotaoStatus.tbEnabled)
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.btGravar, CRToolBar80.crEnumTBBotaoStatus.tbEnabled)
        End If
    End Sub

    Private Sub TxPossuiOutros_Change() Handles txPossuiOutros.Change
        If Not lfLoading Then
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.btObservacao, CRToolBar80.crEnumTBBotaoStatus.tbEnabled)
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.btGravar, CRToolBar80.crEnumTBBotaoStatus.tbEnabled)
        End If
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        ' The base form is built before InitializeComponents creates the designer controls and the
        ' control arrays.
        MyBase.New()
        InitializeComponents()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub InitializeComponents()
        Me.ObjectIsInitializing = True
        Me.InitializeComponent()
        Me.cmdPlist = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {Me.cmdPlist_008, Me.cmdPlist_009, Me.cmdPlist_010, Me.cmdPlist_002, Me.cmdPlist_007, Me.cmdPlist_005, Me.cmdPlist_004, Me.cmdPlist_003, Me.cmdPlist_001, Me.cmdPlist_000})
        Me.CRDater1 = New VBLibrary.VB6ControlArray(Of CRDater80.CRDater)(New CRDater80.CRDater() {Me.CRDater1_010, Me.CRDater1_011, Me.CRDater1_002, Me.CRDater1_000, Me.CRDater1_001, Me.CRDater1_012, Me.CRDater1_013, Me.CRDater1_014, Me.CRDater1_015, Me.CRDater1_016, Me.CRDater1_003, Me.CRDater1_004, Me.CRDater1_005, Me.CRDater1_006, Me.CRDater1_007, Me.CRDater1_008, Me.CRDater1_009})
        Me.opTransfPais = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {Me.opTransfPais_000, Me.opTransfPais_001})
        Me.opTransfEstado = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {Me.opTransfEstado_000, Me.opTransfEstado_001})
        Me.opTransfCidade = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {Me.opTransfCidade_000, Me.opTransfCidade_001})
        Me.opSitAtual = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {Me.opSitAtual_000, Me.opSitAtual_001})
        Me.ObjectIsInitializing = False
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in Finally so the base form is disposed even if disposing components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
