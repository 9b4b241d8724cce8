' Admits a candidate into the company as an employee. The caller first sets the candidate's code,
' inscription and name through the write-only properties, then calls CR_Exibe. CR_Exibe loads the
' shared S_ZenbeTra.oCadPes record, looks for a linked personnel requisition and shows the form.
' The user then picks a filial and a person type through CRFILIAL1 and CRTPES1, whose Resposta
' events keep the Nv* fields current, and either types a matricula or ticks automatic numbering.
' The toolbar's SALVA validates all of this, calls CR_AdmiteCandidato, raises Admissao and closes
' the form. Under CST0046 a substitution frame can also link the new employee to a dismissed one
' through oHistSubs.
Option Explicit On
Imports VBLibrary
Imports VBLibrary.VBRUN
Imports VBLibrary.VB6Methods
Imports VBLibrary.VB6Support
Imports VBLibrary.VB6VariantMethods
Imports VBLibrary.VB6SpecialMethods

Partial Friend Class f76CadAdmissao
    Inherits VBLibrary.VB6Form
    ''' <summary>
    ''' Set to True only while CR_Exibe runs, so that txMatricula_Change does not switch the toolbar
    ''' state while fields are being filled programmatically.
    ''' </summary>
    Private fLoading As Boolean
    ''' <summary>
    ''' Raised only after a successful admission, just before the form unloads; Efetuada is always
    ''' True there. The vaga lotação and cargo stay empty when no vaga was linked.
    ''' </summary>
    Public Event Admissao(ByVal Efetuada As Boolean, ByVal pUtilObrigReqPessoal As Short, ByVal sVagaCodLotacao As String, ByVal sVagaCodCargo As String, ByVal pNroVaga As Integer, ByVal pNvTipoPessoa As String, ByVal pNroRequisicao As Integer)

    ''' <summary>
    ''' Candidate data supplied by the caller through the write-only CR_* properties before
    ''' CR_Exibe; mCodPessoa and mNomePessoa are copied into S_ZenbeTra.oCadPes there, and
    ''' mInscricao goes to the status bar, the confirmation prompt and the audit text.
    ''' </summary>
    Private mCodPessoa As Integer
    Private mInscricao As Integer
    Private mNomePessoa As String = ""
    Private mNroFilial As Short
    Private mTipoPessoa As String = ""
    Private mCodAgrupMatr As String = ""
    ''' <summary>
    ''' mCadastroNormal and mPessoaFisica restrict which person types CRTPES1_Resposta accepts.
    ''' </summary>
    Private mCadastroNormal As Boolean
    Private mPessoaFisica As Boolean

    ''' <summary>
    ''' Current choices on the form: NvMatrAutomatica mirrors chkAutomatica, NvNroFilial comes from
    ''' CRFILIAL1 (0 means none selected), and the other Nv* fields come from CRTPES1. SALVA reads
    ''' all of them.
    ''' </summary>
    Private NvMatrAutomatica As Boolean
    Private NvNroFilial As Short
    Private NvCodAgrupMatr As String = ""
    Private NvCodEspAgrupMatr As String = ""
    Private NvTipoPessoa As String = ""
    ''' <summary>
    ''' Both flags use 1 for yes and 2 for no: NvPesFisJur is 1 for a physical person,
    ''' NvPesFisCadastro is 1 for a normal cadastro.
    ''' </summary>
    Private NvPesFisJur As Short
    Private NvPesFisCadastro As Short

    ''' <summary>
    ''' True only during Form_Load so that CREMP1_Resposta ignores the event fired by the initial
    ''' CR_Carrega and does not reload the filial list mid-setup.
    ''' </summary>
    Private CargaInicial As Boolean

    ''' <summary>
    ''' Data objects for the candidate record and its training records, read by fVerifFases;
    ''' sCodProcSeletivo holds the selection process found there.
    ''' </summary>
    Private oCandidato As New oPessCandidatoNew
    Private oPesCandTrn As New o77PesCandTrein
    Private sCodProcSeletivo As String = ""

    ''' <summary>
    ''' One flag per check in fVerifFases: 1 means the check failed, 0 means it passed. CR_Exibe
    ''' turns each 1 into a line of its confirmation message.
    ''' </summary>
    Private iIdProcSeletivo As Short
    Private iIdDataRetDoc As Short
    Private iIdDataRecAso As Short
    Private iIdDataRecAsoArea As Short
    Private iIdDataAdmAprovada As Short
    Private iIdCodBancoPgto As Short
    Private iIdNroDigCCorrente As Short
    Private iIdTreinCompleto As Short

    ''' <summary>
    ''' Substitution history access, created only under CST0046. lCodPesDemHist holds the person
    ''' code chosen in CRMATR2, or 0 when none is chosen.
    ''' </summary>
    Private oHistSubs As oHist_Substituicao
    Private lCodPesDemHist As Integer

    ''' <summary>
    ''' fHistSubs becomes True only when the user confirms the substitution with cmdSubst(1); SALVA
    ''' then writes the history record and clears the flag.
    ''' </summary>
    Private fHistSubs As Boolean
    Private WithEvents fCadRV As f77CadRequisVaga
    ''' <summary>
    ''' Requisition and vaga linked to this admission, filled by CR_Exibe or by fCadRV_Selecao; both
    ''' are 0 when there is no link.
    ''' </summary>
    Private lNroRequisicao As Integer
    Private lNroVaga As Integer
    Private oCadVaga As New o77QuadroVagas
    Private iSitAdm As Short 'Situação da Admissão parametro iSitAdm  0-Sem Requisição  1-Com vínculo de requisição   2-regerando sem vínculo
    ''' <summary>
    ''' Vaga details loaded by BuscaVaga; the filial and person type are pushed into the selectors,
    ''' and the lotação and cargo are passed on in the Admissao event.
    ''' </summary>
    Private iVagaNroFilial As Short
    Private sVagaCodLotacao As String = ""
    Private sVagaDenLotacao As String = ""
    Private sVagaCodCargo As String = ""
    Private sVagaDenCargo As String = ""
    Private sVagaTipoPessoa As String = ""

    ''' <summary>
    ''' Reads the vaga numbered lNroVaga for the current company into the sVaga* fields. When the
    ''' read returns a nonzero Retorno, the fields keep whatever they held before.
    ''' </summary>
    Private Sub BuscaVaga()

        On Error GoTo TrataErro

        With oCadVaga
            .CodEmpresa = HSIS.CodEmpresa
            .TotalSet = False
            .NroVaga = lNroVaga
            .MontaSet()

            If .Retorno = 0 Then

                iVagaNroFilial = .NroFilial
                sVagaCodLotacao = .CodLotacao
                sVagaDenLotacao = .DenomLotacao
                sVagaCodCargo = .CodCargo
                sVagaDenCargo = .DenomCargo
                sVagaTipoPessoa = .TipoPessoa

            End If
        End With

Sai:
        Me.MousePointer = MousePointerConstants.vbDefault

        Exit Sub
TrataErro:
        ' Errors are reported and control returns through Sai, so the caller continues with the
        ' sVaga* values unchanged.
        Call CR_s77ExibeMsg(Err, "Busca Vaga")
        Resume Sai

    End Sub
    ''' <summary>
    ''' Ticking automatic numbering clears and locks the matricula box, because SALVA then gets the
    ''' number from CR_PesquisaMatricula instead of txMatricula.
    ''' </summary>
    Private Sub chkAutomatica_Click() Handles chkAutomatica.Click

        If chkAutomatica.Value = 1 Then
            txMatricula.Enabled = False
            txMatricula.Text = ""
            lblMatric.Enabled = False
            NvMatrAutomatica = True
        Else
            txMatricula.Enabled = True
            lblMatric.Enabled = True
            NvMatrAutomatica = False
        End If

        Call CRTBAR1.CR_SetBarra("00011")

    End Sub

    ''' <summary>
    ''' Index 0 shows the chosen dismissed person and any existing substitute, then enables the
    ''' confirm button (index 1). Index 1 sets fHistSubs so the next successful save records the
    ''' substitution.
    ''' </summary>
    Private Sub cmdSubst_Click(ByRef Index As Short)

        Dim lRetVal As Integer
        Dim sCodEmp As String = ""
        Dim sNomeEmp As String = ""
        Dim sNroFilial As String = ""
        Dim sNomeFilial As String = ""
        Dim sTpPessoa As String = ""
        Dim sDenomTpPessoa As String = ""
        Dim sCodLot As String = ""
        Dim sCodSetor As String = ""
        Dim sNomeLotac As String = ""
        Dim sMatric As String = ""
        Dim sNomePessoa As String = ""
        Dim sSituac As String = ""
        Dim sDescrSit As String = ""
        Dim sMsg As String = ""
        Dim bDemitido As Boolean

        Select Case Index
            Case 0
                ' A person must first be picked in CRMATR2 (see CRMATR2_Resposta); otherwise focus
                ' returns there.
                If Me.lCodPesDemHist = 0 Then
                    Call oErr.CR_Msg(190, MsgBoxStyle.Critical, "Crítica")
                    Me.CRMATR2.SetFocus()
                    Exit Sub
                End If

                Me.fHistSubs = False
                ' A value below 0 skips all the display steps; 0 means the person has no
                ' substitute yet; any other value is used as the substitute's person code for the
                ' lookups below.
                lRetVal = Me.oHistSubs.VerificaSubstituido(Me.lCodPesDemHist)

                If lRetVal > -1 Then
                    oModObj.CR_CodEmpresa = HSIS.CodEmpresa

                    sCodEmp = HSIS.CodEmpresa
                    sNomeEmp = oModObj.CR_fBuscaEmpNome(sCodEmp)
                    sNroFilial = Me.CRMATR2.CR_oNroFilial
                    sNomeFilial = oModObj.CR_fGetNomeFilial(sNroFilial)
                    sCodLot = Me.CRMATR2.CR_oCodLotacao
                    ' When P_EmpLotac is "000", the lotação name is looked up under company "000"
                    ' instead of the current company; the same rule applies at the substitute
                    ' lookup further down.
                    sNomeLotac = oModObj.CR_fGetNomeLotacao(If(P_EmpLotac = "000", "000", HSIS.CodEmpresa), sCodLot)

                    sTpPessoa = Me.CRMATR2.CR_oTpPessoaCodigo
                    sDenomTpPessoa = Me.CRMATR2.CR_oTpPessoaDenom

                    sMatric = Me.CRMATR2.CR_oMatricula
                    sNomePessoa = Me.CRMATR2.CR_oNomePessoa
                    ' Pads the situation code to two digits, so "3" becomes "03" and an empty
                    ' value becomes "00", before the description lookup.
                    sSituac = Microsoft.VisualBasic.Right("00" & Me.CRMATR2.CR_oUltimaSituacao, 2)
                    sDescrSit = oModObj.CR_fGetDescrCarac("SITUACAO", sSituac)

                    ' Any situation code other than 3 sets bDemitido, which later turns the final
                    ' message into a Yes/No confirmation instead of a plain notice.
                    If Val(sSituac) <> 3 Then
                        bDemitido = True
                    End If

                    sMsg = "Matrícula do Colaborador Substituído"
                    sMsg = sMsg + vbCrLf & vbCrLf
                    sMsg = sMsg & "Empresa........: " + sCodEmp & " - " + sNomeEmp & vbCrLf
                    sMsg = sMsg & "Filial.............: " + sNroFilial & " - " + sNomeFilial & vbCrLf
                    sMsg = sMsg & "Lotação.........: " + sCodLot & " - " + sNomeLotac & vbCrLf
                    sMsg = sMsg & "Tipo de Pessoa: " + sTpPessoa & " - " + sDenomTpPessoa & vbCrLf
                    sMsg = sMsg & "Matrícula.......: " + sMatric & " - " + sNomePessoa & vbCrLf
                    sMsg = sMsg & "Situação........: " + sSituac & " - " + sDescrSit & vbCrLf
                    sMsg = sMsg & vbCrLf & vbCrLf & vbCrLf


                    If lRetVal = 0 Then
                        sMsg = sMsg + "Colaborador ainda NÃO tem substituto!"

                    Else
                        ' Clears the first person's values before reusing the same variables for
                        ' the substitute found by VerificaSubstituido.
                        sCodEmp = ""
                        sNomeEmp = ""
                        sNroFilial = ""
                        sNomeFilial = ""
                        sTpPessoa = ""
                        sDenomTpPessoa = ""
                        sNomePessoa = ""
                        sMatric = ""
                        sCodLot = ""
                        sNomeLotac = ""
                        sSituac = ""
                        sDescrSit = ""

                        sCodEmp = HSIS.CodEmpresa
                        sNomeEmp = oModObj.CR_fBuscaEmpNome(sCodEmp)
                        sNroFilial = oModObj.CR_fGetFilialPessoa(lRetVal)
                        sNomeFilial = oModObj.CR_fGetNomeFilial(sNroFilial)
                        sCodLot = oModObj.CR_fGetCodLotPessoa(lRetVal)
                        sNomeLotac = oModObj.CR_fGetNomeLotacao(If(P_EmpLotac = "000", "000", HSIS.CodEmpresa), sCodLot)
                        sTpPessoa = oModObj.CR_fGetTipoPessoa(lRetVal)
                        sDenomTpPessoa = oModObj.CR_fGetNomeTipoPessoa(sTpPessoa)
                        sNomePessoa = oModObj.CR_fGetNomePessoa(lRetVal)
                        ' Reads CR_retMatricula after CR_fGetNomePessoa, so the matricula comes
                        ' from state left on oModObj by the preceding lookups, not from a call
                        ' with lRetVal.
                        sMatric = oModObj.CR_retMatricula
                        sSituac = Microsoft.VisualBasic.Right("00" & oModObj.CR_fGetUltSitPessoa(lRetVal), 2)
                        sDescrSit = oModObj.CR_fGetDescrCarac("SITUACAO", sSituac)

                        sMsg = sMsg + "Matrícula já foi Substituída pelo Colaborador"
                        sMsg = sMsg + vbCrLf & vbCrLf
                        sMsg = sMsg & "Empresa........: " + sCodEmp & " - " + sNomeEmp & vbCrLf
                        sMsg = sMsg & "Filial.............: " + sNroFilial & " - " + sNomeFilial & vbCrLf
                        sMsg = sMsg & "Lotação.........: " + sCodLot & " - " + sNomeLotac & vbCrLf
                        sMsg = sMsg & "Tipo de Pessoa: " + sTpPessoa & " - " + sDenomTpPessoa & vbCrLf
                        sMsg = sMsg & "Matrícula.......: " + sMatric & " - " + sNomePessoa & vbCrLf

                        sMsg = sMsg & "Situação........: " + sSituac & " - " + sDescrSit
                    End If

                    If bDemitido = True Then
                        sMsg = sMsg & vbCrLf
                        sMsg = sMsg & vbCrLf
                        sMsg = sMsg & vbCrLf
                        sMsg = sMsg & "O colaborador a ser substituído não está demitido, deseja susbtituí-lo assim mesmo?"

                        ' Answering No leaves fHistSubs False, as set above, and keeps the confirm
                        ' button disabled, so no substitution is saved.
                        If MsgBox6(sMsg, MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Crítica") = MsgBoxResult.No Then
                            Me.cmdSubst(1).Enabled = False

                            Exit Sub
                        End If
                    Else
                        MsgBox6(sMsg, MsgBoxStyle.Information, "Aviso")
                    End If
                    Me.cmdSubst(1).Enabled = True
                End If
            Case 1
                Me.fHistSubs = True
                Me.cmdSubst(1).Enabled = False
        End Select

    End Sub


    Private Sub CREMP1_Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String, ByVal Tipo As Short) Handles CREMP1.Erro
        Dim lRetVal As Short

        lRetVal = CR77Lib.oErr.CR_ExibeErros(CodErro, Descricao, MsgBoxStyle.Critical, OndeOcorreu, Tipo)
    End Sub
    ''' <summary>
    ''' After the initial load, picking a company stores it in I_EmprSelec and reloads the filial
    ''' list for that company; SALVA uses I_EmprSelec for the matricula check and the admission.
    ''' </summary>
    Private Sub CREMP1_Resposta(ByVal pModo As Boolean) Handles CREMP1.Resposta

        If Not CargaInicial Then
            If pModo Then
                I_EmprSelec = Me.CREMP1.CR_CodEmpresa
                Me.CRFILIAL1.CR_CodEmpresa = I_EmprSelec
                Me.CRFILIAL1.CR_Carrega()


            End If
        End If
    End Sub


    Private Sub CRFILIAL1_Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String, ByVal Tipo As Short) Handles CRFILIAL1.Erro
        Dim lRetVal As Short

        lRetVal = CR77Lib.oErr.CR_ExibeErros(CodErro, Descricao, MsgBoxStyle.Critical, OndeOcorreu, Tipo)
    End Sub
    ''' <summary>
    ''' A filial selection that is cancelled or invalid resets NvNroFilial to 0, which SALVA
    ''' rejects.
    ''' </summary>
    Private Sub CRFILIAL1_Resposta(ByVal pModo As Boolean) Handles CRFILIAL1.Resposta
        If pModo Then
            NvNroFilial = CShort(CRFILIAL1.CR_NroFilial)
        Else
            NvNroFilial = 0
        End If


    End Sub

    Private Sub CRMATR2_Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal Onde As String, ByVal Tipo As Short) Handles CRMATR2.Erro
        Dim lRetVal As Short

        lRetVal = CR77Lib.oErr.CR_ExibeErros(CodErro, Descricao, MsgBoxStyle.Critical, Onde, Tipo)
    End Sub
    ''' <summary>
    ''' Each new matricula pick resets the substitution buttons: the check button is enabled and the
    ''' confirm button is disabled until cmdSubst(0) is run again.
    ''' </summary>
    Private Sub CRMATR2_Resposta(ByVal Status As Boolean) Handles CRMATR2.Resposta

        If Status = True Then
            With Me.CRMATR2
                Me.lCodPesDemHist = .CR_oCodPessoa
            End With
        Else
            Me.lCodPesDemHist = 0
        End If
        Me.cmdSubst(0).Enabled = True
        Me.cmdSubst(1).Enabled = False
    End Sub

    ''' <summary>
    ''' Handles the toolbar buttons SAI (close), CANCELA (reset the selections) and SALVA (admit).
    ''' </summary>
    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado

        Dim lRetVal As Short
        Dim sCodEmp As String = ""
        Dim sMatric As String = ""
        Dim lResp As Integer
        Dim sNomePessoa As String = ""
        Dim sMsg As String = ""
        Dim sNroFilial As String = ""
        Dim sTpPessoa As String = ""
        Dim lNmr As Integer
        Dim dDatAdm As Date
        Dim iParamGEF As Short
        Dim sListaNegra As String = ""

        On Error GoTo Trata_Erro

        Dim Lista As Collection
        Dim Tela As New f76CadFuncional


        Select Case Button.Key

            Case "SAI"
                Unload6(Me)
                Exit Sub
            Case "CANCELA"
                ' Resets automatic numbering, the filial and the person type back to the defaults;
                ' the selectors' Resposta events then update the Nv* fields.
                Me.chkAutomatica.Value = CheckBoxConstants.vbUnchecked
                CRFILIAL1.CR_ResetFilial()
                Me.CRTPES1.CR_SetTipoPessoa(HSIS.TipoPessoaPadrao)
                Call CRTBAR1.CR_SetBarra("00022")

            Case "SALVA"

                ' SALVA stops on the first missing or invalid input, each with its own message,
                ' before anything is written.
                If NvNroFilial = 0 Then
                    lRetVal = CR77Lib.oErr.CR_Msg(134, MsgBoxStyle.Critical, "Crítica")

                    Exit Sub
                End If

                If Trim(NvTipoPessoa) = "" Then
                    lRetVal = CR77Lib.oErr.CR_Msg(264, MsgBoxStyle.Critical, "Crítica")

                    Exit Sub
                End If

                ' Under CST0007 a special matricula grouping is derived from the person type;
                ' under any other customisation it stays empty, here and again when oCadPes is
                ' filled.
                If HSIS.CustomID = "CST0007" Then
                    NvCodEspAgrupMatr = oModObj.CR_fGetAgrupEspMatr(NvTipoPessoa)
                Else
                    NvCodEspAgrupMatr = ""
                End If

                oModObj.CR_CustomID = HSIS.CustomID

                ' verifica se a matrícula a ser usada na admissão já existe
                If Me.chkAutomatica.Value = 0 Then

                    If Not oLib.CR_fValidaMatricula(Me.txMatricula.Text) Then
                        lRetVal = CR77Lib.oErr.CR_Msg(466, MsgBoxStyle.Critical, "Crítica")

                        Exit Sub
                    End If

                    ' Looks up the typed matricula in the selected grouping; the filial key is 0
                    ' when P_InsNumMatr is 1, otherwise the chosen filial. A result equal to the
                    ' typed number means the matricula is already taken.
                    lResp = oModObj.CR_fGetMatrOuPessoa(I_EmprSelec, CShort(If(CR77Lib.P_InsNumMatr <> 1, NvNroFilial, 0)) _
                                                        , NvCodAgrupMatr, 0, CLng(Me.txMatricula.Text), 5, 1)
                    If lResp = CDbl(Me.txMatricula.Text) Then
                        Call CR77Lib.oErr.CR_Msg(15, MsgBoxStyle.Critical, "Inclusão")
                        Me.txMatricula.SetFocus()

                        Exit Sub
                    End If
                End If

                ' The value returned in sListaNegra is used as a count of business days. Admission
                ' is blocked when today falls within that many weekdays of the end of the current
                ' month.
                iParamGEF = oFAD.CR_fGetParamGEF(0, "", 0, 1200, sListaNegra)

                If Val(sListaNegra) > 0 Then
                    ' Starts at the last day of the current month. The date string is built
                    ' day/month/year, so CDate relies on a day-first date setting.
                    dDatAdm = CDate(CStr(oLib.CR_fUltimoDiaMes(Month(Today), Year(Today))) & "/" & Month(Today) & "/" & Year(Today))
                    ' Walks backwards, counting only Monday to Friday (Weekday 1 and 7 are Sunday
                    ' and Saturday), and steps one day past the last counted day. Example: with a
                    ' count of 2 and a month ending on Wednesday the 31st, Wednesday and Tuesday
                    ' are counted, the loop ends on Monday the 29th, and saving is refused on the
                    ' 30th and 31st.
                    While Val(sListaNegra) > 0
                        If Not Weekday6(CDate6(dDatAdm), FirstDayOfWeek.Sunday) = 1 And Not Weekday6(CDate6(dDatAdm), FirstDayOfWeek.Sunday) = 7 Then
                            sListaNegra = Val(sListaNegra) - 1
                        End If
                        dDatAdm = DateAdd6("d", -1, dDatAdm)
                    End While
                    If CDate6(dDatAdm) < Date.Today Then
                        MsgBox6("Admissões bloqueadas até o final do mês.", MsgBoxStyle.Information, "AVISO")
                        Exit Sub
                    End If
                End If

                ' Uses the shared S_ZenbeTra.oCadPes, which CR_Exibe has already loaded with the
                ' candidate's code and name. CR_Exibe must therefore run before any save.
                With S_ZenbeTra.oCadPes
                    ' Insere matricula no agrupamento correto antes de admitir
                    .CR_iMatriculasGlobais = (P_InsControleMatricula = 2)

                    ' The matricula flags are set again from the global parameters, because
                    ' CR_Exibe also sets them and the selections may have changed since.
                    .CR_iMatricPorAgrupamento = (P_InsMatriculaPorAgrupamento < 2)

                    .CR_EEMCodEmpresa = I_EmprSelec


                    .CR_EEMNroFilial = NvNroFilial

                    .CR_EEMCodAgrupMatr = NvCodAgrupMatr

                    ' The same filial-key rule as the duplicate check above: 0 when P_InsNumMatr
                    ' is 1.
                    .CR_EEMNroFilialChave = CShort(If(CR77Lib.P_InsNumMatr <> 1, NvNroFilial, 0))

                    If Not NvMatrAutomatica Then

                        ' A manual matricula is written here; with automatic numbering
                        ' CR_PesquisaMatricula supplies it and it is copied back into txMatricula
                        ' below.
                        .CR_EEMNroMatricula = CInt(Me.txMatricula.Text)
                    End If
                    .CR_PESTipoPessoa = NvTipoPessoa

                    .CR_EEMCustomID = HSIS.CustomID
                    .CR_EEMCandidatoEspecif = 2

                    If HSIS.CustomID = "CST0007" Then
                        .CR_EEMCodEspAgrupMatr = NvCodEspAgrupMatr
                    Else
                        .CR_EEMCodEspAgrupMatr = ""
                    End If

                    ' insere a pessoa com o próximo código da coluna
                    ' on-line do agrupamento ou se for matrícula livre
                    ' solicita o número da matrícula para admissão
                    lResp = .CR_PesquisaMatricula(NvMatrAutomatica)

                    Select Case lResp

                        Case -1 ' não houve seleção de pessoa
                        Case 1 ' a matrícula existe para um outro tipo de pessoa no agrupamento de matricula e há controle de matrícula para a empresa
                            Call CR77Lib.oErr.CR_Msg(686, MsgBoxStyle.Critical, "Inclusão")
                        Case Else
                            If NvMatrAutomatica Then
                                Me.txMatricula.Text = CStr(.CR_EEMNroMatricula)

                            End If

                            ' Asks for confirmation, passing the inscription and matricula as one
                            ' pipe-separated string such as "123|4567|". Style 36 is Question plus
                            ' YesNo; answering No keeps the form open.
                            If CR77Lib.oErr.CR_ExibeErros(733, CStr(mInscricao) & "|" & Me.txMatricula.Text & "|", 36, "Confirma Admissão", 1) = MsgBoxResult.No Then
                                Call CRTBAR1.CR_SetBarra("00022")
                                GoTo Sai
                            End If
                            ' The last situation is set to two blanks just before admission, after
                            ' CR_Exibe had set it to an empty string.
                            .CR_EEMUltimaSituacao = Space(2)

                            ' Under CST0002 the global parameter 1001 must hold a comma-separated
                            ' company list; an empty value stops the save.
                            If HSIS.CustomID = "CST0002" Then
                                sCodEmp = ""
                                sCodEmp = Trim(oModObj.CR_fGetParamGlobal(1001))

                                If sCodEmp = "" Then
                                    lRetVal = CR77Lib.oErr.CR_Msg(968, MsgBoxStyle.Critical, "Crítica")
                                    Call CRTBAR1.CR_SetBarra("00022")

                                    GoTo Sai
                                End If
                                ' Turns the list into a quoted list, so "01,02" becomes
                                ' "'01','02'", before passing it with the person's CPF and PIS to
                                ' CR_f77GetListaNegra. A True result cancels the admission.
                                sCodEmp = "'" + Replace(sCodEmp, ",", "','") + "'"

                                If oModObj.CR_f77GetListaNegra(sCodEmp, ByVal6(.CR_PFICPFNumeroDigito), ByVal6(.CR_PFIPISNumeroDigito)) Then
                                    MsgBox6("Conferir, Admissão Cancelada.", MsgBoxStyle.Information, "Crítica")
                                    Call CRTBAR1.CR_SetBarra("00022")
                                    GoTo Sai
                                End If
                            End If

                            ' efetua a admissão do candidato -> cria(atualiza) pessoa na empresa
                            .CR_AdmiteCandidato()

                            ' A CR_oRetorno of 0 means the admission succeeded. Any other value
                            ' falls through to Sai with the form still open, without raising
                            ' Admissao.
                            If .CR_oRetorno = 0 Then
                                ' Reloads the person so that CR_EEMCodPessoa holds the admitted
                                ' person's code, which the substitution record below needs.
                                .CR_BuscaPessoa()

                                Select Case HSIS.CustomID
                                    Case "CST0046"
                                        ' Writes the substitution history only when the user
                                        ' confirmed it with cmdSubst(1), then resets the
                                        ' substitution controls.
                                        If Me.fHistSubs = True Then
                                            With oHistSubs
                                                .CodPessoa = S_ZenbeTra.oCadPes.CR_EEMCodPessoa
                                                .CodPessoaDemitido = Me.lCodPesDemHist
                                                .TotalSet = False
                                                Call .Inclui()

                                                Me.fHistSubs = False
                                                Me.cmdSubst(1).Enabled = False
                                                Call Me.CRMATR2.CR_Reset()
                                            End With
                                        End If

                                End Select
                                Call CR77Lib.oAudit.CR_Registra("Admissão de Candidato/Inscr:" & CStr(mInscricao) & "/Matr:" & Me.txMatricula.Text)

                                Call CRTBAR1.CR_SetBarra("00022")

                                ' Publishes the admission and the filial through the shared
                                ' CR77Lib globals before raising the event, for code reacting to
                                ' the new admission.
                                CR77Lib.I_AdmRecr = True
                                CR77Lib.I_FilSelec = NvNroFilial


                                RaiseEvent Admissao(True, CR77Lib.I_UtilObrigReqPessoal, sVagaCodLotacao, sVagaCodCargo, lNroVaga, NvTipoPessoa, lNroRequisicao)
                                ' fecha a tela
                                Unload6(Me)
                                Exit Sub
                            End If
                    End Select
                End With
        End Select

Sai:
        Me.MousePointer = MousePointerConstants.vbDefault
        Exit Sub

Trata_Erro:
        ' Any runtime error in the handler is reported and control returns through Sai, leaving
        ' the form open.
        lRetVal = CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, MsgBoxStyle.Critical, "Operação", 0)
        Resume Sai
    End Sub

    Private Sub CRTPES1_Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String, ByVal Tipo As Short) Handles CRTPES1.Erro
        Dim lRetVal As Short

        lRetVal = CR77Lib.oErr.CR_ExibeErros(CodErro, Descricao, MsgBoxStyle.Critical, OndeOcorreu, Tipo)
    End Sub
    ''' <summary>
    ''' Maps the chosen person type to 1/2 flags; a legal person always counts as not a normal
    ''' cadastro. If the caller required a physical person or a normal cadastro and the choice does
    ''' not match, NvTipoPessoa is cleared, which blocks SALVA.
    ''' </summary>
    Private Sub CRTPES1_Resposta(ByVal pModo As Boolean) Handles CRTPES1.Resposta
        If pModo Then

            NvCodAgrupMatr = CRTPES1.CR_CodAgrupMatr
            NvTipoPessoa = CRTPES1.CR_CodTipoPessoa
            NvPesFisJur = CShort(If(CRTPES1.CR_PessoaFisica, 1, 2))
            NvPesFisCadastro = CShort(If(CRTPES1.CR_CadastroNormal, 1, 2))
            If NvPesFisJur = 2 Then NvPesFisCadastro = 2
            If Me.mPessoaFisica And NvPesFisJur <> 1 Then
                CR77Lib.oErr.CR_Msg(600, MsgBoxStyle.Critical, "Crítica")
                NvTipoPessoa = ""
            ElseIf Me.mCadastroNormal And NvPesFisCadastro <> 1 Then
                CR77Lib.oErr.CR_Msg(600, MsgBoxStyle.Critical, "Crítica")
                NvTipoPessoa = ""
            End If

        Else
            NvTipoPessoa = ""
        End If
    End Sub

    ''' <summary>
    ''' Wires each data object and selector control to the database connection and the user, then
    ''' sets up the substitution area only under CST0046. Any failure reports the error and unloads
    ''' the form.
    ''' </summary>
    Private Sub Form_Load() Handles MyBase.Load

        Dim fStartMatric As Boolean

        '----------------------------------------------------------------------
        ' HELPCONTEXTID
        Call CR77Lib.setaHelpContextID(Me)
        '----------------------------------------------------------------------
        ' ICONE HSIS
        On Error GoTo TrataErro
        '----------------------------------------------------------------------
        Me.Icon = FMDI.Icon

        ' posiciona a tela dentro do MdiForm
        Call CR_s76CenterForm(Me)
        Screen6.MousePointer = MousePointerConstants.vbHourglass

        Me.Left = 45

        Me.Top = 45
        ' This f77CadRequisVaga instance may be replaced in CR_Exibe; Form_Unload unloads
        ' whichever one is current.
        fCadRV = New f77CadRequisVaga


        Me.chkAutomatica.Value = CheckBoxConstants.vbUnchecked

        ' I_EmprSelec starts as the session company, and I_AdmRecr is False until a save succeeds.
        I_EmprSelec = HSIS.CodEmpresa
        I_AdmRecr = False

        ' Blocks CREMP1_Resposta until the CR_Carrega below has run.
        CargaInicial = True


        ' define a conexão dos objetos oCPF com o Banco de Dados
        ' do Cadastro de Pessoal
        oCandidato = New oPessCandidatoNew
        oCandidato.TipoBanco = HSIS.BDClasse
        SetaConexao(oCandidato.BD)

        oPesCandTrn = New o77PesCandTrein
        SetaConexao(oPesCandTrn.BDConexao)
        oPesCandTrn.BDClasse = HSIS.BDClasse

        ' define a conexão dos objetos de acesso a banco de dados
        Me.oCadVaga = New o77QuadroVagas
        Me.oCadVaga.BDClasse = HSIS.BDClasse
        SetaConexao(Me.oCadVaga.BDConexao)

        With CREMP1
            .CR_DBClasse = HSIS.BDClasse
            SetaConexao(.CR_DBConexao)

            .CR_UserID = HSIS.UsrNome
            .CR_UserNivel = HSIS.UsrNivel
            .CR_CodEmpresa = HSIS.CodEmpresa
            .CR_Carrega()
        End With

        With Me.CRFILIAL1
            .CR_CodEmpresa = I_EmprSelec
            .CR_DBClasse = HSIS.BDClasse
            SetaConexao(.CR_DBConexao)
            .CR_IncluiMsgSelecao = True
            .CR_ModoDeCarga = CRSelFilial80.crEnumFilialModoCarga.crFilModoComCadastro
            .CR_UsrNivel = HSIS.UsrNivel
            .CR_UsrNome = HSIS.UsrNome
            .CR_TipoRestricao = oModObj.CR_TipoRestricao
        End With

        With Me.CRTPES1
            .CR_DBClasse = HSIS.BDClasse
            SetaConexao(.CR_DBConexao)
            .CR_IncluiMsgSelecao = True
            .CR_ModoDeCarga = CRTPes80.crEnumTPESModoCarga.crTPEModoComTipoPessoa

            .CR_CodTpPessoaDefault = HSIS.TipoPessoaPadrao
        End With


        Select Case HSIS.CustomID
            Case "CST0046"

                ' The CRMATR2 search is limited to dismissed physical persons with a normal
                ' cadastro, for choosing whom the new employee replaces.
                With MATRIC

                    .Candidato = 0
                    .Cadastro = CRSelMat80.crEnumTipoCadastro.crCadastroNormal
                    .Pessoa = CRSelMat80.crEnumTipoPessoa.crTPESFisica
                    .Situacao = CRSelMat80.crEnumUltimaSituacao.crSituacaoDemitida
                    .PermiteSelecao = True

                End With

                ' inicia pesquisa de matrícula
                fStartMatric = CRLibMatric.CR_fStartMATRIC(CRMATR2)


                oHistSubs = New oHist_Substituicao
                SetaConexao(oHistSubs.BDConexao)
                oHistSubs.BDClasse = HSIS.BDClasse

            Case Else
                ' Other customisations hide the substitution frame and shrink the form to fit, so
                ' cmdSubst and oHistSubs are not used.
                fraHistSubt.Visible = False
                Me.Height = 5715
        End Select

        CargaInicial = False

        Screen6.MousePointer = MousePointerConstants.vbDefault

        Exit Sub
TrataErro:
        Screen6.MousePointer = MousePointerConstants.vbDefault
        Dim lRetVal As Short
        lRetVal = CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, MsgBoxStyle.Critical, "Carga da Tela", 0)
        Unload6(Me)
    End Sub

    ''' <summary>
    ''' If Save is still enabled when the form closes, a Yes answer cancels the close and runs the
    ''' save through the toolbar instead.
    ''' </summary>
    Private Sub Form_QueryUnload(ByRef Cancel As Short, ByRef UnloadMode As Short) Handles MyBase.QueryUnload
        On Error Resume Next

        If Me.CRTBAR1.CR_BotaoAtivo(CRToolBar80.crEnumTBBotoes.crTBBotaoSalva) Then
            If CR77Lib.oErr.CR_Msg(1, 36, "Saída") = MsgBoxResult.Yes Then
                Cancel = True
                Me.CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBBotaoSalva)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Errors are ignored so that the requisition/vaga form is always unloaded with this one.
    ''' </summary>
    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload

        On Error Resume Next
        Me.MousePointer = MousePointerConstants.vbHourglass
        Unload6(fCadRV)

        Me.MousePointer = MousePointerConstants.vbDefault
    End Sub

    ''' <summary>
    ''' Receives the requisition/vaga chosen in f77CadRequisVaga, opened from CR_Exibe. A nonzero
    ''' vaga links the admission and presets company, filial and person type from the vaga;
    ''' otherwise the outcome depends on I_UtilObrigReqPessoal, as in CR_Exibe.
    ''' </summary>
    Private Sub fCadRV_Selecao(ByVal RequiVaga As o77RequisVaga) Handles fCadRV.Selecao
        On Error GoTo TrataErro
        lNroRequisicao = RequiVaga.NroRequisicao
        lNroVaga = RequiVaga.NroVaga

        If lNroVaga <> 0 Then

            lblExisteRequisicao.Caption = "Admissão Vinculada à Requisição de Pessoal Requisição: " & CStr(lNroRequisicao) & "  Vaga: " & CStr(lNroVaga)
            BuscaVaga()
            CREMP1.CR_SetEmpresa(HSIS.CodEmpresa)

            CRFILIAL1.CR_SetFilial(iVagaNroFilial)

            CRTPES1.CR_SetTipoPessoa(sVagaTipoPessoa)


            iSitAdm = 1
            ' Once a vaga is linked, the lotação frame is locked so that its values come only from
            ' the vaga.
            frVincQuadroLotacaoPrinc.Enabled = False

        Else
            If CR77Lib.I_UtilObrigReqPessoal = 1 Then
                Call MsgBox6("Não há Processo Seletivo com Requisição de Pessoal vinculado a este candidato.", MsgBoxStyle.Critical, "Crítica")
                Call CRTBAR1.CR_SetBarra("00022")
                ' When a requisition is mandatory and none was chosen, the admission data frame is
                ' disabled and the toolbar reset, so saving is blocked.
                Me.frDadoAdmis.Enabled = False
                iSitAdm = 0
            Else
                Me.lblExisteRequisicao.Caption = "Admissão sem Vínculo comRequisição de Pessoal"
                iSitAdm = 2
            End If
        End If
Sai:
        Me.MousePointer = MousePointerConstants.vbDefault
        Exit Sub

TrataErro:
        Call CR_s77ExibeMsg(Err, "Operação")
        Resume Sai


    End Sub
    Private Sub txMatricula_Change() Handles txMatricula.Change
        If Me.fLoading Then Exit Sub
        Call CRTBAR1.CR_SetBarra("00011")
    End Sub
    Private Sub txMatricula_KeyPress(ByRef KeyAscii As Short) Handles txMatricula.KeyPress
        ' Enter and the comma are swallowed, so only digits and other characters reach the box and
        ' CLng/CInt in SALVA do not meet separators.
        If KeyAscii = Asc(vbCr) Then KeyAscii = 0

        If KeyAscii = Asc(",") Then
            KeyAscii = 0
        End If

        ' proíbe o ponto também
        If KeyAscii = Asc(".") Then
            KeyAscii = 0
        End If

    End Sub

    ''' <summary>
    ''' Set by the caller before the form is shown; when True, CRTPES1_Resposta accepts only person
    ''' types with a normal cadastro.
    ''' </summary>
    Public WriteOnly Property CR_CadastroNormal() As Boolean

        Set(ByVal Value As Boolean)
            mCadastroNormal = Value
        End Set

    End Property
    Public WriteOnly Property CR_CodAgrupMatricula() As String

        Set(ByVal Value As String)
            mCodAgrupMatr = Value
        End Set

    End Property
    ''' <summary>
    ''' Must be set before CR_Exibe, which copies it into S_ZenbeTra.oCadPes and uses it to look up
    ''' requisitions and candidate data.
    ''' </summary>
    Public WriteOnly Property CR_CodPessoa() As Integer

        Set(ByVal Value As Integer)
            mCodPessoa = Value
        End Set

    End Property
    ''' <summary>
    ''' Call after setting the CR_* properties. It loads the selectors, fills the shared
    ''' S_ZenbeTra.oCadPes, runs the CST0027 phase checks or the requisition lookup, and then shows
    ''' the form modelessly. It returns False only when an error is trapped.
    ''' </summary>
    Public Function CR_Exibe() As Boolean

        '----------------------------------------------------------------------
        '
        ' CR_Exibe        : LÓGICA           : Exibe a tela e inicializa campos
        '----------------------------------------------------------------------
        On Error GoTo TrataErro

        Dim sMsg As String = ""
        Dim lRetVal As Short
        Dim sCodProcSeletivo As String = ""
        Dim iTpCadast As Short

        Dim iTpFormt As Short

        Me.MousePointer = MousePointerConstants.vbHourglass
        CR_Exibe = True
        Me.fLoading = True

        Me.stBar.Panels(1).Text = CStr(mInscricao)
        Me.stBar.Panels(2).Text = mNomePessoa

        iSitAdm = 0
        Me.lblExisteRequisicao.Caption = ""
        CRFILIAL1.CR_Carrega()
        CRTPES1.CR_Carrega()

        ' The shared person object is filled with the company, the filial key, the candidate's
        ' code and name, and a non-candidate flag; SALVA later adds the filial, the type and the
        ' matricula.
        S_ZenbeTra.oCadPes.CR_iMatricPorAgrupamento = CR77Lib.P_InsMatriculaPorAgrupamento <> 2
        S_ZenbeTra.oCadPes.CR_iMatriculasGlobais = CR77Lib.P_InsControleMatricula = 2

        S_ZenbeTra.oCadPes.CR_EEMCodEmpresa = HSIS.CodEmpresa
        S_ZenbeTra.oCadPes.CR_EEMNroFilialChave = CShort(If(CR77Lib.P_InsNumMatr <> 1, NvNroFilial, 0))

        S_ZenbeTra.oCadPes.CR_EEMCodPessoa = mCodPessoa
        S_ZenbeTra.oCadPes.CR_EEMNomeExtenso = mNomePessoa
        S_ZenbeTra.oCadPes.CR_EEMUltimaSituacao = ""
        S_ZenbeTra.oCadPes.CR_EEMCandidato = 0


        ' Under CST0027 each failed fVerifFases check is listed. Answering No, or closing the
        ' prompt, clicks the toolbar's exit button and leaves without showing the form. No
        ' requisition lookup is done for CST0027, so iSitAdm becomes 2.
        If HSIS.CustomID = "CST0027" Then
            If Not fVerifFases() Then
                sMsg = "Foram encontradas as seguintes ocorrências:" & vbCrLf

                If iIdProcSeletivo = 1 Then sMsg = sMsg & "  - Candidato sem Processo Seletivo" & vbCrLf
                If iIdDataRetDoc = 1 Then sMsg = sMsg & "  - Sem Data de Retorno da Documentação" & vbCrLf
                If iIdDataRecAso = 1 Then sMsg = sMsg & "  - Sem Data de Recebimento do ASO" & vbCrLf
                If iIdDataRecAsoArea = 1 Then sMsg = sMsg & "  - Sem Data de Recebimento do ASO na Área" & vbCrLf
                If iIdDataAdmAprovada = 1 Then sMsg = sMsg & "  - Sem Data de Admissão Aprovada" & vbCrLf
                If iIdCodBancoPgto = 1 Then sMsg = sMsg & "  - Sem Informação de Banco de Pagamento" & vbCrLf
                If iIdNroDigCCorrente = 1 Then sMsg = sMsg & "  - Sem Informação de Conta Corrente" & vbCrLf
                If iIdTreinCompleto = 1 Then sMsg = sMsg & "  - Treinamentos sem Status de Aprovação" & vbCrLf

                sMsg = sMsg & vbCrLf & "         ADMITE CANDIDATO ?" & vbCrLf

                If MsgBox6(sMsg, MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, "Confirmação") <> MsgBoxResult.Yes Then
                    Call CRTBAR1.CR_SetBarra("00022")
                    Call CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBBotaoSaida)
                    Exit Function
                End If
            End If
        End If

        If HSIS.CustomID <> "CST0027" Then
            lNroRequisicao = 0
            lNroVaga = 0

            ' verifica se existe requisicao de pessoal/processo seletivo vinculando o
            ' candidato a ser admitido
            If Not oModObj.CR_f77BuscaRequisicao(HSIS.CodEmpresa _
                                               , mCodPessoa _
                                               , iTpCadast _
                                               , lNroRequisicao, lNroVaga _
                                               , lRetVal _
                                               , sCodProcSeletivo) Then

                If I_UtilObrigReqPessoal = 1 Then
                    sMsg = "Não há Processo Seletivo com Requisição de Pessoal vinculado a este candidato."
                    Call MsgBox6(sMsg, MsgBoxStyle.Critical, "Crítica")
                    Call CRTBAR1.CR_SetBarra("00022")
                    Me.frDadoAdmis.Enabled = False
                    iSitAdm = 0
                Else
                    Me.lblExisteRequisicao.Caption = "Admissão sem Vínculo com Requisição de Pessoal"
                    iSitAdm = 2
                End If

            Else
                ' More than one eligible process blocks the admission: the data frame is disabled
                ' until the user fixes the candidate's situation in the processes.
                If lRetVal > 1 Then
                    sMsg = "Este candidato está vinculado em condições de admissão a mais de um processo seletivo com"
                    sMsg = sMsg & " requisição de pessoal! Modifique a situação do candidato no processo seletivo"
                    sMsg = sMsg & " para que reste apenas um processo seletivo em condições de admissão."
                    Call MsgBox6(sMsg, MsgBoxStyle.Critical, "Crítica")

                    Call CRTBAR1.CR_SetBarra("00022")
                    Me.frDadoAdmis.Enabled = False

                    iSitAdm = 0
                Else
                    ' Type 1 links the admission directly to the returned requisition and vaga.
                    ' Any other type asks the user to choose one in f77CadRequisVaga, whose
                    ' Selecao event completes the setup through fCadRV_Selecao.
                    If iTpCadast = 1 Then
                        Me.lblExisteRequisicao.Caption = "Admissão Vinculada à Requisição de Pessoal  -  " _
                                                       & "Requisição: " & CStr(lNroRequisicao) _
                                                       & "  Vaga: " & CStr(lNroVaga)
                        Call BuscaVaga()
                        CREMP1.CR_SetEmpresa(HSIS.CodEmpresa)

                        CRFILIAL1.CR_SetFilial(iVagaNroFilial)

                        CRTPES1.CR_SetTipoPessoa(sVagaTipoPessoa)

                        iSitAdm = 1
                        frVincQuadroLotacaoPrinc.Enabled = False
                    Else
                        lNroRequisicao = 0
                        lNroVaga = 0
                        'pergunta se existe requisição/vaga a ser associada, se sim vincula
                        Call MsgBox6("Escolha a seguir a Requisição/Vaga a ser associada ao novo Colaborador.", MsgBoxStyle.Critical, "Seleção Requisição/Vaga")
                        fCadRV = New f77CadRequisVaga
                        Load6(fCadRV)
                        fCadRV.ExibeReqProcesso(True, sCodProcSeletivo)

                    End If
                End If
            End If
        Else
            iSitAdm = 2
        End If

        ' Pending events, including those raised by the selector loads above, are processed before
        ' the form is shown and brought to the front.
        DoEvents6()
        Me.Show(0, Nothing)
        Me.ZOrder(0)

Sai:
        Me.MousePointer = MousePointerConstants.vbDefault
        Me.fLoading = False
        Exit Function

TrataErro:
        Dim iRet As Short
        iRet = CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, MsgBoxStyle.Critical, "Exibição", 0)
        CR_Exibe = False
        Resume Sai

    End Function
    Public WriteOnly Property CR_Inscricao() As Integer

        Set(ByVal Value As Integer)
            mInscricao = Value
        End Set

    End Property
    Public WriteOnly Property CR_NomePessoa() As String

        Set(ByVal Value As String)
            mNomePessoa = Value
        End Set

    End Property
    Public WriteOnly Property CR_NroFilial() As Short

        Set(ByVal Value As Short)
            mNroFilial = Value
        End Set

    End Property
    Public WriteOnly Property CR_PessoaFisica() As Boolean

        Set(ByVal Value As Boolean)
            mPessoaFisica = Value
        End Set

    End Property
    Public WriteOnly Property CR_TipoPessoa() As String

        Set(ByVal Value As String)
            mTipoPessoa = Value
        End Set

    End Property
    ''' <summary>
    ''' Lets a caller ask whether the form may close: Autorizado is False while the Save button is
    ''' enabled, meaning unsaved changes.
    ''' </summary>
    Public Sub CR_Unload(ByRef Autorizado As Boolean)


        If CRTBAR1.CR_BotaoAtivo(CRToolBar80.crEnumTBBotoes.crTBBotaoSalva) Then
            Autorizado = False
        Else
            Autorizado = True
        End If
    End Sub

    ''' <summary>
    ''' Checks that the candidate record is complete and sets one iId* flag per missing item, using
    ''' the same reset-then-check pattern for each. It returns False when any check fails. If the
    ''' candidate record is not found, no check runs and sCodProcSeletivo stays empty, so the result
    ''' is True.
    ''' </summary>
    Private Function fVerifFases() As Boolean
        Dim iRetorno As Boolean = True
        Dim sCodEmpresa As String
        Dim iCodEmpresa As Short
        Dim oCadPessoa As o07PessSubTab

        sCodProcSeletivo = ""
        iIdProcSeletivo = 0
        iIdDataRetDoc = 0
        iIdDataRecAso = 0
        iIdDataRecAsoArea = 0
        iIdDataAdmAprovada = 0
        iIdCodBancoPgto = 0
        iIdNroDigCCorrente = 0
        iIdTreinCompleto = 0

        With oCandidato
            .CodPessoa = mCodPessoa
            .TotalSet = False
            .MontaSet(0)

            If .Retorno = 0 Then

                sCodProcSeletivo = .CodProcSeletivo

                'Consistencia: Candidato sem Processo Seletivo
                If Trim(sCodProcSeletivo) = "" Then
                    iIdProcSeletivo = 1
                    iRetorno = False
                End If

                'Consistencia: Sem Data de Retorno da Documentação
                If Not IsDate6(.DataRetDoc) Then
                    iIdDataRetDoc = 1
                    iRetorno = False
                End If

                'Consistencia: Sem Data de Recebimento do ASO
                If Not IsDate6(.DataRecAso) Then
                    iIdDataRecAso = 1
                    iRetorno = False
                End If

                'Consistencia: Sem Data de Recebimento do ASO na Área
                If Not IsDate6(.DataRecAsoArea) Then
                    iIdDataRecAsoArea = 1
                    iRetorno = False
                End If

                'Consistencia: Sem Data de Admissão Aprovada
                If Not IsDate6(.DataAdmAprovada) Then
                    iIdDataAdmAprovada = 1
                    iRetorno = False
                End If

                'Consistencia: Sem Informação de Banco de Pagamento
                If Trim(.CodBancoPgto) = "" Then
                    iIdCodBancoPgto = 1
                    iRetorno = False
                End If

                'Consistencia: Sem Informação de Conta Corrente
                If Trim(.NroDigCCorrente) = "" Then
                    iIdNroDigCCorrente = 1
                    iRetorno = False
                End If

            End If
        End With

        ' Training is checked only when a selection process is known. Every training record must
        ' have Situacao 1, and having no training records at all also sets the flag.
        If Trim(sCodProcSeletivo) <> "" Then

            'Consistencia: Treinamentos Não Concluídos
            With Me.oPesCandTrn
                .CodPessoa = mCodPessoa
                .CodProcSeletivo = sCodProcSeletivo
                .TotalSet = True
                .MontaSet()

                If .Retorno = 0 Then

                    ' Stops at the first record whose situation is not 1, because one failure is
                    ' enough to set the flag.
                    Do While .Retorno = 0

                        'Se situação de treinamento diferente de APROVADO
                        If .Situacao <> 1 Then
                            iIdTreinCompleto = 1
                            iRetorno = False
                            Exit Do
                        End If

                        .LeProximo()

                    Loop
                Else
                    iIdTreinCompleto = 1
                    iRetorno = False
                End If
            End With
        End If

        Me.MousePointer = MousePointerConstants.vbDefault

        Return iRetorno

    End Function

    ''' <summary>
    ''' Builds the designer controls, then wraps the two substitution buttons in the cmdSubst
    ''' control array that the handlers index as cmdSubst(0) and cmdSubst(1).
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        InitializeComponents()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub InitializeComponents()
        Me.ObjectIsInitializing = True
        InitializeComponent()
        cmdSubst = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdSubst_001, cmdSubst_000})
        Me.ObjectIsInitializing = False
    End Sub
End Class
