' Holds a form's helper objects and state, and handles its salary input, loading, signature tab
' and toolbar. On load it copies global values into form-level copies, fetches three edit masks
' and loads contract periods. Text typed in the salary box is filtered to digits and one comma,
' then used to choose an entry in the levels combo. The toolbar's save button validates the data,
' runs five save routines in a fixed order, writes an audit entry and redisplays the record.
Option Strict Off
Option Explicit On
Imports System.Text.RegularExpressions
Imports VB = Microsoft.VisualBasic
          
Partial Class f76CadFuncional
    Inherits VBLibrary.VB6Form
    Dim oHistSal As CRHstSal80.CRHistoricoSalarial = New CRHstSal80.CRHistoricoSalarial
    Dim mCodAgrupMatr As String = ""
    Dim mNomePessoa As String = ""
    Dim mTipoPessoa As String = ""

    Dim oBnfOpPes As oBenefOpcPessoa = New oBenefOpcPessoa

    Dim oBnfOpAdm As oBnfOpAdm = New oBnfOpAdm 'esta rotina so e utilizada na inclusao inicialmente
    Dim oHstBnf As oHistBenefIndiv = New oHistBenefIndiv

    Dim oPlanoValor As oPlanoValor = New oPlanoValor
    Dim oCmpUsuAdm As oCmpUsuAdm = New oCmpUsuAdm
    Dim oCampoUsuar As oCampoUsuar = New oCampoUsuar
    Dim oEstrCmpUsr As o76EstrutExtCadastro = New o76EstrutExtCadastro

    Dim oGratPess As oGratPess = New oGratPess
    Dim oGratIndiv As oGratIndiv = New oGratIndiv
    Dim oGratValores As oGratValores = New oGratValores
    Dim oHistGrat As o76HistGratifcacao = New o76HistGratifcacao
    ''' <summary>
    ''' Shared, so a single instance serves every instance of the form, unlike the per-form helper
    ''' objects around it.
    ''' </summary>
    Shared oRegPrelim As o77EsoRegPreliminar = New o77EsoRegPreliminar
    Dim oProcSel As o76ProcSeletivosNew = New o76ProcSeletivosNew
    Dim oCandidato As oPessCandidatoNew = New oPessCandidatoNew

    Dim sCodGrupoVinc As String = ""
    Dim mReqVagaCodLotacao As String = "", mReqVagaCodCargo As String = ""
    Dim mReqTipoPessoa As String = "" ' testar depois para usar uma variavel geral de modulo
    Dim oEstrChefia As o77EstrutChefias = New o77EstrutChefias
    Dim oHistChefias As o77HistChefias = New o77HistChefias
    ''' <summary>
    ''' Filled by Form_Load from CR_fGetMascEdicao, and empty until the form has loaded.
    ''' </summary>
    Dim CgcFormat As String = "", CgcMask As String = ""
    Dim CpfMask As String = "", CPFFormat As String = ""

    Dim oEmlCtrAvs As o77EmlControleAviso = New o77EmlControleAviso
    Dim sCodUsrCtrAvs As String = ""

    Dim lDtInicioCarro As String = ""
    Dim lDtFimCarro As String = ""
    Dim sPesAqsLicPremio As String = ""
    ''' <summary>
    ''' When True, leaving the salary box opens fDtAltSal once and then clears the flag.
    ''' </summary>
    Dim bAltInfSal As Boolean

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        InitializeComponents()
    End Sub

    ''' <summary>
    ''' Any change made outside loading enables the toolbar's restore button.
    ''' </summary>
    Private Sub txValorBolsa_Change() Handles txValorBolsa.Change
        If Not lfLoading Then
            CRTBAR1.CR_SetBotao(CRTB_Restaurar, CRTB_Ativo)
        End If
    End Sub
    Private Sub txSalario_KeyUp(ByRef keyCode As Short, ByRef shift As Short) Handles txSalario.KeyUp
        Dim sb0Array As String()
        ' The split is taken before filtering, so UBound > 1 means the raw text had two or more
        ' commas. For example, "1,2,3" splits into three parts (UBound 2), and the last character
        ' of the filtered text is then removed.
        sb0Array = txSalario.Text.Split(CChar(","))
        ' Splitting on every character that is not a digit or comma and joining with "" removes
        ' those characters, so "1.500,00" becomes "1500,00".
        txSalario.Text = String.Join("", Regex.Split(txSalario.Text, "[^\d,]"))

        If UBound(sb0Array) > 1 Then txSalario.Text = txSalario.Text.Substring(0, txSalario.Text.Length - 1)
        ' The caret jumps to the end unless Home, Left or Right was pressed, so those keys can
        ' still move within the text.
        If keyCode <> vbKeyHome And keyCode <> vbKeyLeft And keyCode <> vbKeyRight Then txSalario.SelStart = txSalario.Text.Length

        Dim sb0ArraySal As String()
        sb0ArraySal = txSalario.Text.Split(CChar(","))
        ' While True, handlers that test lfLoading, as txValorBolsa_Change does, treat the combo
        ' change as not coming from the user.
        lfLoading = True
        ' If more than one comma remains after trimming, the first level is selected. Otherwise
        ' the level is chosen from the salary text.
        If UBound(sb0ArraySal) > 1 Then
            If cbNiveis.Enabled = True And cbNiveis.Items.Count > 0 Then cbNiveis.SelectedIndex = 0
        Else
            If cbNiveis.Enabled = True And cbNiveis.Items.Count > 0 Then Call sEnquadraNivel(txSalario.Text)
        End If
        lfLoading = False
    End Sub

    ''' <summary>
    ''' A salary typed by the user asks, on leaving the field, for the document of the salary
    ''' history change, as the schedule, union and GFIP fields do for theirs.
    ''' </summary>
    Private Sub txSalario_LostFocus() Handles txSalario.LostFocus
        If bAltInfSal Then
            bAltInfSal = False
            ' Mode 1 shows the form modally, so this handler waits until it closes.
            fDtAltSal.Show(1, Nothing)
        End If
    End Sub

    Private Sub Form_Load() Handles MyBase.Load
        CR77Lib.setaHelpContextID(Me)
        Me.Icon = FMDI.Icon
        Me.Top = 45
        Me.Left = 45
        lsUsrPrivInd = S_ZenbeTra.P_colUsrPrivInd
        P_EmpLotac_T = P_EmpLotac
        P_EmpCargo_T = P_EmpCargo
        P_EmpHorar_T = P_EmpHorar
        P_EmpBenef_T = P_EmpBenef
        P_EmpCCusto_T = P_EmpCCusto
        ' A failed mask fetch shows a critical message, but loading continues.
        If oModObj.CR_fGetMascEdicao(4, "global", CgcMask, CgcFormat) > 0 Then oErr.CR_Msg(30, 16, "Crítica")
        If oModObj.CR_fGetMascEdicao(6, "global", CpfMask, CPFFormat) > 0 Then oErr.CR_Msg(32, 16, "Crítica")
        If oModObj.CR_fGetMascEdicao(9, "global", LotacMask, sFormat) > 0 Then oErr.CR_Msg(33, 16, "Crítica")
        sCarregaPrazosContrato()
        CRTBAR1.CR_MostraTitulo(HSIS.MostraTituloTBar)
    End Sub

    ''' <summary>
    ''' The signature is read when its tab is shown, and can then be captured again.
    ''' </summary>
    Private Sub SSTab1_Click(ByRef PreviousTab As Short) Handles SSTab1.Click
        ' The signature is read only for tab 8 and only when a person is loaded, meaning
        ' mCodPessoa is nonzero.
        If SSTab1.Tab = 8 And mCodPessoa <> 0 Then
            CRAssinatura1.CR_iCodPessoa = mCodPessoa
            CRAssinatura1.CR_BuscaAssinatura()
            cmdAssinatura.Enabled = True
        End If
    End Sub

    Private Sub cmdAssinatura_Click() Handles cmdAssinatura.Click
        With CRAssinatura1
            .CR_iCodPessoa = mCodPessoa
            .CR_CapturaAssinatura()
            ' Reading the signature again after capture displays the new one.
            .CR_BuscaAssinatura()
        End With
    End Sub

    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
        Dim lTpSalva As Short
        On Error GoTo Trata_Erro
        Select Case Button.Key
            Case "SAI"
                VB6Methods.Unload6(Me)
            Case "CANCELA"
                CR_Exibe()
            Case "SALVA"
                If Not fValidaDadosFuncionaisObr() Then
                    oErr.CR_Msg(24, 16, "Crítica")
                    Exit Sub
                End If
                If mUtilObrigReqPessoal = 1 Then sTratamentoVagas()
                ' The value is 1 when iModoEdicao is 1 and 2 otherwise, and it is passed to all
                ' four history saves.
                lTpSalva = IIf(iModoEdicao = 1, 1, 2)
                ' Functional data is saved first, then the histories. Any nonzero result stops the
                ' chain, which skips the audit entry and the redisplay.
                If fSalvaDadosFuncionais() <> 0 Then Exit Sub
                If fSalvaHistLotac(lTpSalva) <> 0 Then Exit Sub
                If fSalvaHistCodHorario(lTpSalva) <> 0 Then Exit Sub
                If fSalvaHistSindicato(lTpSalva) <> 0 Then Exit Sub
                If fSalvaHistCodGfip(lTpSalva) <> 0 Then Exit Sub
                If iModoEdicao = 0 And bDadosCadTrilha Then sComparaCamposCtrlTrilha()
                ' For example, with mode 1 and registration 123 this records "Cadastro
                ' Funcional/Inclui/Matr: 123".
                oAudit.CR_Registra("Cadastro Funcional/" & IIf(iModoEdicao = 1, "Inclui", "Edita") & "/Matr: " & mMatricula)
                CR_Exibe()
        End Select
        Exit Sub
Trata_Erro:
        ' Any runtime error in the handler ends up here, and the steps after the failing one are
        ' skipped.
        oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)
    End Sub

End Class
