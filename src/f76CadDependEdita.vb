' Lets the user view, add, edit, delete and print one dependent of a person, held in the oDep
' object. Toolbar clicks arrive at CRTBAR1_Clicado: save copies every control into oDep and calls
' Salva, delete confirms and calls Exclui, cancel redisplays, and print hands the person's keys to
' f76CadDependImp. sMostraTelaDP either prepares a blank insert screen with the next dependent
' number (pOper 1 or 2) or loads the record named by txNroSeqlDP through MontaSet into the
' controls. The field lfModoEdicao links the two methods: it is 1 while inserting and 0 after a
' load, and it decides the argument Salva receives. lfLoading is True while sMostraTelaDP fills
' the controls.
Imports System.ComponentModel

Imports VBLibrary

Partial Friend Class f76CadDependEdita
	Inherits VBLibrary.VB6Form
	'---------------------------------------------------------------------------------------
    ' Module    : f76CadDependEdita
    ' DateTime  : 07/02/2003 11:24
    '---------------------------------------------------------------------------------------


	Dim mNomePessoa As String = ""
	''' <summary>
	''' One dependent object serves load, save and delete; its key properties CodPessoa and
	''' NroDepend are set again before each of those calls.
	''' </summary>
	Dim oDep As New ZenbeTra.o76Dependente
	Dim lsUsrPrivInd As String = ""

    Dim CPFFormat As String = ""
    Dim CpfMask As String = ""

    Dim DocIdentmask As String = ""
    Dim DocIdentFormat As String = ""

    Dim RegIdentCivilmask As String = ""
    Dim RegIdentCivilFormat As String = ""

    'Required by the VB6 Form Designer

    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
        ' A runtime error in any branch jumps to Trata_Err, which reports it with the key of the
        ' button pressed.
        On Error GoTo Trata_Err
        Select Case Button.Key
            Case "SAI"
                VB6Methods.Unload6(Me)
            Case "CANCELA"
                ' Cancel passes the current mode: with 1 it rebuilds a blank insert screen and a
                ' new number, with 0 it reloads the stored record and discards the edits.
                sMostraTelaDP(lfModoEdicao)
            Case "SALVA"
                With oDep
                    .CodPessoa = mCodPessoa
                    ' Val yields 0 for blank text and stops at the first non-numeric character
                    ' ("12a" gives 12); CShort raises an overflow for values outside the Short
                    ' range, which goes to Trata_Err.
                    .NroDepend = CShort(Val(txNroSeqlDP.Text))
                    .NomeDepend = txNomeDP.Text
                    .NomeMae = txNomeMae.Text
                    .TipoDepend = txTipoDepend.Text
                    .DataNascDep = txeDataNascDep.Text
                    .DataNascMae = txeDataNascMae.Text
                    .CPFNumeroDigito = txeCPFNumeroDigito.Text
                    .DINumero = txeDINumero.Text
                    .DIDtEmissao = txeDiDtEmissao.Text
                    .DIOrgaoEmissor = txDIOrgaoEmissor.Text
                    .DIEstado = txDIEstado.Text
                    .NroCartNacSaude = txNroCartNacSaude.Text
                    .NroDeclNascVivo = txNroDeclNascVivo.Text
                    .NroRegIdentCivil = txeNroRegIdentCivil.Text
                    .ESTpDepESocial = txESTpDepESocial.Text
                    .ESRICOrgaoEmissor = txESRICOrgaoEmissor.Text
                    .ESRICDtExpedicao = txeESRICDtExpedicao.Text
                    ' Only option index 1 saves as 1, anything else as 0; on load the stored code
                    ' is used directly as the index into opSexo.
                    .SexoDepend = IIf(opSexo(1).Value, 1, 0)
                    .TipoBeneficiario = txTipoBeneficiario.Text
                    .Beneficiario = chkBenefFichReg.Value
                    .BenefPenJudic = chkBenefPensao.Value
                    .EstadoCivil = txEstadoCivil.Text
                    .Estudante = chkEstudante.Value
                    ' The CustomID CST0007 chooses which life-insurance fields are written:
                    ' IdPrevind from chkBenefSegVida, or otherwise IdSegVida and PercSegVida. Load
                    ' and clear follow the same split.
                    If CR77LibLogin.HSIS.CustomID = "CST0007" Then
                        .IdPrevind = chkBenefSegVida.Value
                    Else
                        .IdSegVida = chkBenefSegVidaPadrao.Value
                        ' The leading "0" keeps a blank field from failing in CDbl: "" becomes
                        ' "0", giving 0, and "15" becomes "015", giving 15.
                        .PercSegVida = CDbl("0" & Trim(txPercSegVidaPadrao.Text))
                    End If
                    .BenefAssMedica = chkBenefAssMedica.Value
                    .CartAssistMedica = txCartAssMedica.Text
                    .IdDep2 = chkIdAssOdonto.Value
                    .CartAssistOdonto = txCartAssOdonto.Text
                    .IdFalecimento = chkIdFalecimento.Value
                    .DtFalecimento = txeDtFalecimento.Text
                    ' Val returns 0 for blank or non-numeric text, so empty subgroup fields are
                    ' saved as 0.
                    .IdDep1 = Val(txNrSubGrupo.Text)
                    .IdDep3 = Val(txNrSubGrupoPAeSocial.Text)
                    .ESDepPrevid = chkDepRPPS.Value
                    .ESDepPrevidPermanente = chkdepRPPSPermanente.Value
                    .ESDepPrevidIdadeLim = Val(txLimDepRPPS.Text)
                    .DataExcAssMedDirf = mskDataExcAssMedDirf.Text
                    .ESPlanPrivSaude = chkPlanoSaudePrivado.Value
                    .ESIncapFisicaMental = chkIncapFisicaMental.Value
                    .depDtCasamento = txeCasamento.Text
                    .depDtTutela = txeTutela.Text
                    .depDtAdocao = txeAdocao.Text
                    ' Salva receives 1 when lfModoEdicao is 1 (a new record) and 2 otherwise. A
                    ' nonzero Retorno leaves the sub before the screen is reloaded, so the typed
                    ' values stay on screen.
                    .Salva(IIf(lfModoEdicao = 1, 1, 2))
                    If .Retorno <> 0 Then Exit Sub
                End With
                ' Runs only for CustomID CST0003 and only when editing a loaded record. It comes
                ' before the reload below, which calls sSalvaCamposCtrlTrilha again for the same
                ' CustomID.
                If CR77LibLogin.HSIS.CustomID = "CST0003" And lfModoEdicao = 0 Then sComparaCamposCtrlTrilha()
                ' After a successful save the record is read back by its number, which also sets
                ' the mode to 0 and locks the number field.
                sMostraTelaDP(0)
            Case "EXCLUI"
                ' Anything other than Yes in the confirmation leaves the record untouched.
                If oErr.CR_Msg(12, 292, "Confirmação") <> MsgBoxResult.Yes Then Exit Sub
                oDep.CodPessoa = mCodPessoa
                oDep.NroDepend = CShort(Val(txNroSeqlDP.Text))
                oDep.Exclui()
                ' The form unloads right after Exclui.
                VB6Methods.Unload6(Me)
            Case "IMPRIME"
                ' The print form gets the same person keys this form holds and is then shown.
                With f76CadDependImp
                    .CR_CodPessoa = mCodPessoa
                    .CR_Matricula = mMatricula
                    .CR_NroFilial = mNroFilial
                    .CR_CodAgrupMatr = mCodAgrupMatr
                    .CR_Exibe()
                End With
        End Select
        Exit Sub
Trata_Err:
        oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "CRTBAR1_Clicado - Botão: " & Button.Key)
    End Sub

    ''' <summary>
    ''' pOper 1 or 2 prepares an insert, and any other value loads the record whose number is in
    ''' txNroSeqlDP. The hourglass set below is reset on every exit path, including the early insert
    ''' exit and the error path.
    ''' </summary>
    Private Sub sMostraTelaDP(ByRef pOper As Short)
        Dim lsTpDepESocial As String = ""
        Dim lsESTpDepESocialDescr As String = ""
        On Error GoTo Trata_Err1
        Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass

        ' Set during a load only when the eSocial dependent type had to be derived. It adds a
        ' toolbar change after the regular load mask.
        Dim lfTpDepESocialSetado As Boolean

        Select Case pOper
            Case 1, 2
                ' MontaSet desabilitado para inserção...
                lfLoading = True
                With oDep
                    .CodPessoa = mCodPessoa
                    ' The next free dependent number for the person is shown before the
                    ' mModoEdicao test, so both insert paths display it.
                    txNroSeqlDP.Text = CStr(oDep.ProximoRegistro())
                End With
                ' The value 3 is a one-time shortcut: it is turned into 1 at once, so only the
                ' first call skips clearing the fields and sets the "0001000" mask.
                If mModoEdicao = 3 Then
                    mModoEdicao = 1
                    Me.CRTBAR1.CR_SetBarra("0001000")
                    lfModoEdicao = 1
                    lfLoading = False
                    Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
                    Exit Sub
                End If

                'Se era inserir, limpa a tela...
                txNomeDP.Text = ""
                txNomeMae.Text = ""
                txTipoDepend.Text = ""
                txEstadoCivil.Text = ""
                txeDataNascDep.Text = ""
                txeDataNascMae.Text = ""
                txeCPFNumeroDigito.Text = ""
                txeDINumero.Text = ""
                txeDiDtEmissao.Text = ""
                txDIOrgaoEmissor.Text = ""
                txDIEstado.Text = ""
                txNroCartNacSaude.Text = ""
                txNroDeclNascVivo.Text = ""
                txeNroRegIdentCivil.Text = ""

                txESTpDepESocial.Text = ""
                lblESTpDepESocial.Caption = ""

                txESRICOrgaoEmissor.Text = ""
                txeESRICDtExpedicao.Text = ""

                txeCasamento.Text = ""
                txeTutela.Text = ""
                txeAdocao.Text = ""

                ' The sex options are only refreshed, not reset, so the previous choice stays
                ' selected on the blank screen.
                opSexo(0).Refresh()
                opSexo(1).Refresh()

                txTipoBeneficiario.Text = ""
                chkBenefPensao.Value = VBRUN.CheckBoxConstants.vbUnchecked
                chkBenefFichReg.Value = VBRUN.CheckBoxConstants.vbUnchecked
                chkEstudante.Value = VBRUN.CheckBoxConstants.vbUnchecked
                chkBenefAssMedica.Value = VBRUN.CheckBoxConstants.vbUnchecked
                ' chkBenefSegVida is cleared only under CST0007, the same condition under which it
                ' is saved.
                If CR77LibLogin.HSIS.CustomID = "CST0007" Then
                    chkBenefSegVida.Value = VBRUN.CheckBoxConstants.vbUnchecked
                End If
                lblTpDep.Caption = ""
                lblTpBenef.Caption = ""
                lblEstCiv.Caption = ""

                chkBenefSegVidaPadrao.Value = VBRUN.CheckBoxConstants.vbUnchecked
                ' The integer 0 is converted to the text "0".
                txPercSegVidaPadrao.Text = 0
                txCartAssMedica.Text = ""
                chkIdAssOdonto.Value = VBRUN.CheckBoxConstants.vbUnchecked
                txCartAssOdonto.Text = ""
                txNrSubGrupo.Text = ""
                txNrSubGrupoPAeSocial.Text = ""

                chkDepRPPS.Value = VBRUN.CheckBoxConstants.vbUnchecked
                chkdepRPPSPermanente.Value = VBRUN.CheckBoxConstants.vbUnchecked
                chkIdFalecimento.Value = VBRUN.CheckBoxConstants.vbUnchecked
                txeDtFalecimento.Text = ""
                txLimDepRPPS.Text = ""
                mskDataExcAssMedDirf.Text = ""
                chkPlanoSaudePrivado.Value = VBRUN.CheckBoxConstants.vbUnchecked
                chkIncapFisicaMental.Value = VBRUN.CheckBoxConstants.vbUnchecked

                ' The number can be typed only while inserting; after a load it is disabled, so an
                ' existing record's key cannot be changed from this screen.
                txNroSeqlDP.Enabled = True
                txNroSeqlDP.SetFocus()
                Me.CRTBAR1.CR_SetBarra("0002101")
                lfModoEdicao = 1
                lfLoading = False

                Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
                Exit Sub

            Case Else
                lfLoading = True

                With oDep
                    .CodPessoa = mCodPessoa
                    ' The text is converted implicitly; non-numeric or blank text raises a
                    ' conversion error, which is handled at Trata_Err1.
                    .NroDepend = txNroSeqlDP.Text
                    .TotalSet = False
                    .MontaSet()
                    ' A true Retorno means the load failed. The fields are not filled; the
                    ' loading flag is cleared and the pointer is reset on the way out.
                    If .Retorno Then
                        lfModoEdicao = 0
                        GoTo Trata_Erro
                    End If

                    txNomeDP.Text = .NomeDepend
                    txNroSeqlDP.Text = CStr(.NroDepend)
                    txNomeMae.Text = .NomeMae
                    txTipoDepend.Text = .TipoDepend
                    lblTpDep.Caption = .TipoDepExt
                    txeDataNascDep.Text = .DataNascDep
                    txeDataNascMae.Text = .DataNascMae
                    txeCPFNumeroDigito.Text = .CPFNumeroDigito
                    txeDINumero.Text = .DINumero
                    txeDiDtEmissao.Text = .DIDtEmissao
                    txDIOrgaoEmissor.Text = .DIOrgaoEmissor
                    txDIEstado.Text = .DIEstado
                    txNroCartNacSaude.Text = .NroCartNacSaude
                    txNroDeclNascVivo.Text = .NroDeclNascVivo
                    txeNroRegIdentCivil.Text = .NroRegIdentCivil

                    txESTpDepESocial.Text = .ESTpDepESocial
                    ' The description label comes from the TPDPESOC lookup of the loaded code.
                    lblESTpDepESocial.Caption = CR77Lib.oModObj.CR_fGetDescrCarac("TPDPESOC", txESTpDepESocial.Text)

                    txESRICOrgaoEmissor.Text = .ESRICOrgaoEmissor
                    txeESRICDtExpedicao.Text = .ESRICDtExpedicao

                    lfTpDepESocialSetado = False
                    ' When the stored record has no eSocial dependent type, one is derived from
                    ' the dependent type. The flag records that a value was filled in rather
                    ' than read (none when the dependent type names no eSocial type).
                    If txESTpDepESocial.Text = "" Then
                        CR77Lib.oModObj.CR_fGetTpDepESocial(txTipoDepend.Text, lsTpDepESocial, lsESTpDepESocialDescr)
                        txESTpDepESocial.Text = lsTpDepESocial
                        lblESTpDepESocial.Caption = lsESTpDepESocialDescr
                        lfTpDepESocialSetado = (lsTpDepESocial <> "")
                    End If

                    ' The stored sex code picks the option to select; a code outside the array
                    ' raises an error handled at Trata_Err1.
                    opSexo(.SexoDepend).Value = True
                    txTipoBeneficiario.Text = .TipoBeneficiario
                    lblTpBenef.Caption = .TpBenefExt
                    chkBenefFichReg.Value = .Beneficiario
                    chkBenefPensao.Value = .BenefPenJudic
                    txEstadoCivil.Text = .EstadoCivil
                    lblEstCiv.Caption = CR77Lib.oModObj.CR_fGetDescrCarac("ESTCIVIL", txEstadoCivil.Text)

                    chkEstudante.Value = .Estudante
                    If CR77LibLogin.HSIS.CustomID = "CST0007" Then
                        chkBenefSegVida.Value = .IdPrevind
                    Else
                        chkBenefSegVidaPadrao.Value = .IdSegVida
                        ' The percentage field is enabled and filled only when the box is checked.
                        ' It is formatted with "#,##0.00", so 1234.5 shows as 1,234.50 with the
                        ' current culture's separators.
                        If chkBenefSegVidaPadrao.Value = VBRUN.CheckBoxConstants.vbChecked Then
                            txPercSegVidaPadrao.Enabled = True
                            txPercSegVidaPadrao.Text = VB6Methods.Format6(.PercSegVida, "#,##0.00", 0, 0)
                        Else
                            txPercSegVidaPadrao.Enabled = False
                            txPercSegVidaPadrao.Text = ""
                        End If
                    End If

                    chkBenefAssMedica.Value = .BenefAssMedica
                    ' Medical card, dental card and date of death follow the same rule: the detail
                    ' field is enabled and filled only when its box is checked, otherwise it is
                    ' emptied and disabled.
                    If chkBenefAssMedica.Value = VBRUN.CheckBoxConstants.vbChecked Then
                        txCartAssMedica.Enabled = True
                        txCartAssMedica.Text = .CartAssistMedica
                    Else
                        txCartAssMedica.Enabled = False
                        txCartAssMedica.Text = ""
                    End If
                    chkIdAssOdonto.Value = .IdDep2
                    If chkIdAssOdonto.Value = VBRUN.CheckBoxConstants.vbChecked Then
                        txCartAssOdonto.Enabled = True
                        txCartAssOdonto.Text = .CartAssistOdonto
                    Else
                        txCartAssOdonto.Enabled = False
                        txCartAssOdonto.Text = ""
                    End If

                    chkIdFalecimento.Value = .IdFalecimento
                    If chkIdFalecimento.Value = VBRUN.CheckBoxConstants.vbChecked Then
                        txeDtFalecimento.Enabled = True
                        txeDtFalecimento.Text = .DtFalecimento
                    Else
                        txeDtFalecimento.Enabled = False
                        txeDtFalecimento.Text = ""
                    End If

                    txNrSubGrupo.Text = CStr(.IdDep1)
                    txNrSubGrupoPAeSocial.Text = CStr(.IdDep3)

                    chkDepRPPS.Value = .ESDepPrevid
                    chkdepRPPSPermanente.Value = .ESDepPrevidPermanente
                    ' Here the rule is inverted: a permanent RPPS dependent has no age limit, so
                    ' the limit field is emptied and disabled.
                    If chkdepRPPSPermanente.Value = VBRUN.CheckBoxConstants.vbChecked Then
                        txLimDepRPPS.Text = ""
                        txLimDepRPPS.Enabled = False
                    Else
                        txLimDepRPPS.Text = CStr(.ESDepPrevidIdadeLim)
                        txLimDepRPPS.Enabled = True
                    End If
                    mskDataExcAssMedDirf.Text = .DataExcAssMedDirf

                    chkPlanoSaudePrivado.Value = .ESPlanPrivSaude
                    chkIncapFisicaMental.Value = .ESIncapFisicaMental

                    txeCasamento.Text = .depDtCasamento
                    txeTutela.Text = .depDtTutela
                    txeAdocao.Text = .depDtAdocao

                    ' Runs after every control is filled, including any derived eSocial type, so
                    ' that derived value is part of what sSalvaCamposCtrlTrilha sees.
                    If CR77LibLogin.HSIS.CustomID = "CST0003" Then
                        sSalvaCamposCtrlTrilha()
                    End If


                End With
                txNroSeqlDP.Enabled = False
                Me.CRTBAR1.CR_SetBarra("0002201")

                ' Applied after the regular load mask only when the eSocial type was derived
                ' rather than read.
                If lfTpDepESocialSetado Then
                    CRTBAR1.CR_SetBarra("00011")
                    lfTpDepESocialSetado = False
                End If

                lfLoading = False
                ' Mode 0 marks the record as loaded, so the next save passes 2 to Salva and the
                ' cancel button reloads it.
                lfModoEdicao = 0

        End Select
' Reached by falling through after a load, by the jump on a failed MontaSet, and by Resume from
' the handler, so lfLoading and the pointer are always restored.
Trata_Erro:
        lfLoading = False
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
        Exit Sub
Trata_Err1:
        Dim lErrNumber As Short
        ' When the error handler returns 5, execution resumes at the statement after the one that
        ' failed; any other result ends the sub through Trata_Erro.
        lErrNumber = CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Exibição da Tela")
        If lErrNumber = 5 Then Resume Next
        Resume Trata_Erro

    End Sub

    ''' <summary>
    ''' Builds the form and then its controls and control arrays through InitializeComponents.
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
        cmdPlst1 = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdPlst1_004, cmdPlst1_005, cmdPlst1_003, cmdPlst1_001, cmdPlst1_002})
        opSexo = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opSexo_001, opSexo_000})
        Me.ObjectIsInitializing = False
    End Sub

    'NOTE: The following procedure is required by the VB6 Form Designer
    'It can be modified using the VB6 Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container is disposed only on an explicit dispose, and the base class is
        ' disposed even if that step throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
