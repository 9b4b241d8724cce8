' Handles the buttons, pick lists and check boxes of a form that edits an administrative
' information lot: benefit and plan assignments saved through oBnfOpAdm, gratification entries
' added or removed through oGratPess, and a grid of user-defined field values. The lfLoading flag
' is set to -1 around code that clears or fills controls, so the click handlers only mark the
' record as changed for user actions. The usual path is cmdAtribui to open an inclusion, cmdPList
' to fill codes, then cmdSalva to validate, save and refresh the benefit grid. Gratification
' changes run inside a transaction on HSIS.BDConexao: they commit and rebuild the grid, or roll
' back when an error occurs or Retorno is nonzero.
Imports VBLibrary.VB6Methods
Imports VBLibrary.VBRUN
Imports VBLibrary.MSFlexGridLib

Partial Class sLoteInfoAdm
    Inherits VBLibrary.VB6Form

    ' Verificação de Privilégios

    Private Sub cbFaixa_Click() Handles cbFaixa.Click

        ' Only user changes enable Save and Cancel. While cmdAtribui_Click or cmdCancela_Click
        ' hold lfLoading at -1, clearing cbFaixa fires this handler without marking the form as
        ' changed.
        If Not lfLoading Then
            cmdSalva.Enabled = True
            cmdCancela.Enabled = True
        End If

    End Sub

    Private Sub cbNiveis_Click() Handles cbNiveis.Click

        ' Item 0 is ignored, so picking it leaves iNroNivel, the level label and field 33
        ' unchanged.
        If cbNiveis.ListIndex <> 0 Then

            iNroNivel = CShort(cbNiveis.ListIndex)
            lblNivel.Caption = CStr(iNroNivel)
            ' Keeps the trimmed text after the first hyphen. For "2 - Gerência" (12 characters,
            ' hyphen at 3) Right returns the last 9, and the result is "Gerência". With no hyphen
            ' InStr gives 0 and the whole text is kept.
            txCampo(33).Text = Trim(Strings.Right(cbNiveis.Text, Len6(cbNiveis.Text) - InStr(cbNiveis.Text, "-")))

            ' The record is switched into edit mode only when both flags are zero, not during
            ' loading.
            If lfLoading = 0 And lfTbVz = 0 Then

                ' Mode 1 is left untouched. Any other mode becomes 2, buttons 1 and 2 are hidden
                ' and buttons 3 and 4 are shown.
                If S_Filhacad(1).Modo <> 1 Then

                    S_Filhacad(1).Modo = 2
                    cmdoper(2).Visible = False
                    cmdoper(4).Visible = True
                    cmdoper(1).Visible = False
                    cmdoper(3).Visible = True

                End If

            End If

        End If

    End Sub

    Private Sub chkEnquadramento_Click() Handles chkEnquadramento.Click

        If Not lfLoading Then

            cmdSalva.Enabled = True
            cmdCancela.Enabled = True

        End If

    End Sub

    ''' <summary>
    ''' Whatever Index is clicked, only the state of chkOpc(1) decides whether the FrSexo frame and
    ''' its two options are usable.
    ''' </summary>
    Private Sub chkOpc_Click(ByRef Index As Short)

        ' Unchecking both clears and disables the two options, so no earlier choice remains.
        ' Checking again enables them but restores no value.
        If chkOpc(1).Value = CheckBoxConstants.vbUnchecked Then

            FrSexo.Enabled = False
            opOpc(0).Value = False
            opOpc(0).Enabled = False
            opOpc(1).Value = False
            opOpc(1).Enabled = False

        Else

            FrSexo.Enabled = True
            opOpc(0).Enabled = True
            opOpc(1).Enabled = True

        End If

        If lfLoading = 0 Then

            cmdoper(4).Enabled = True
            cmdoper(3).Enabled = True

            ' Marks S_Filhacad(1) with Status -1 and applies the same mode switch as
            ' cbNiveis_Click.
            S_Filhacad(1).Status = -1

            If S_Filhacad(1).Modo <> 1 Then

                S_Filhacad(1).Modo = 2
                cmdoper(2).Visible = False
                cmdoper(4).Visible = True
                cmdoper(1).Visible = False
                cmdoper(3).Visible = True

            End If

        End If

    End Sub

    Private Sub cmdAtribui_Click() Handles cmdAtribui.Click

        ' Without the crINC privilege the click does nothing.
        If CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crINC, 0) Then

            ' Suppresses the dirty-marking handlers while sLimpaTela clears cbFaixa and the other
            ' controls.
            lfLoading = -1
            sLimpaTela(True)

            frEdicao.Caption = "Inclusão"
            frEdicao.Enabled = True
            ' Mode 1 is later passed to oBnfOpAdm.Salva by cmdSalva_Click.
            lfModoEdicao = 1

            ' Only pick list 32 (beneficiary type) is enabled here.
            cmdPlist(32).Enabled = True

            txBeneficiario.Text = ""
            txCodBenef.Text = ""
            txCodPlano.Text = ""
            txRepasse.Text = ""
            txUnNeg.Text = ""

            ' cbFaixa ends disabled during inclusion even though sLimpaTela(True) enabled it.
            cbFaixa.Enabled = False

            lfLoading = 0

        End If

    End Sub

    ''' <summary>
    ''' pModo True prepares the edit frame for input. False closes it, sets its caption and disables
    ''' pick lists 30 to 32. Both paths empty cbFaixa, the text boxes, labels and check box, reset
    ''' P_BnfAlt, and disable Exclui and Cancela.
    ''' </summary>
    Private Sub sLimpaTela(ByVal pModo As Boolean)

        cbFaixa.Clear()
        ' With the list emptied, ListIndex stays -1 until the user picks a range, and
        ' cmdSalva_Click then saves NroFaixa as -1.
        cbFaixa.ListIndex = -1

        If pModo = False Then

            'Desabilita a Edição
            frEdicao.Enabled = False
            frEdicao.Caption = "<<não selecionado>>"

            'Desabilita as PL's
            cmdPlist(30).Enabled = False
            cmdPlist(31).Enabled = False
            cmdPlist(32).Enabled = False

            cbFaixa.Enabled = False

        Else

            frEdicao.Enabled = True
            cbFaixa.Enabled = True

        End If

        txBeneficiario.Text = ""
        txCodBenef.Text = ""
        txCodPlano.Text = ""
        txRepasse.Text = ""
        txUnNeg.Text = ""

        lblBeneficiario.Caption = ""
        lblBenef.Caption = ""
        lblPlano.Caption = ""

        chkEnquadramento.Value = CheckBoxConstants.vbUnchecked

        ' Codes and names go back to empty strings, and the range and dependent numbers go back to
        ' 0.
        With P_BnfAlt

            .CodBenef = ""
            .DenomBnf = ""

            .CodPlano = ""
            .DenomPln = ""

            .CodFaixa = 0

            .TitFaixa = ""

            .NroDepend = 0

        End With

        cmdExclui.Enabled = False
        cmdCancela.Enabled = False

    End Sub

    ''' <summary>
    ''' Only resets button states. cmdCancel is separate from cmdCancela, which clears the edit
    ''' area.
    ''' </summary>
    Private Sub cmdCancel_Click() Handles cmdCancel.Click

        cmdExclui.Enabled = False
        cmdCancel.Enabled = False
        cmdInclui.Enabled = True

    End Sub

    Private Sub cmdCancela_Click() Handles cmdCancela.Click

        ' lfLoading wraps the reset so the change handlers fired by sLimpaTela do not re-enable
        ' Save.
        lfLoading = -1

        sLimpaTela(False)

        cmdSalva.Enabled = False
        cmdCancela.Enabled = False

        lfLoading = 0

    End Sub

    ''' <summary>
    ''' Deletes the gratification of the current lot (txCampo(0)) identified by the P_gps table,
    ''' gratification and competence values, in one transaction.
    ''' </summary>
    Private Sub cmdExclui_Click() Handles cmdExclui.Click

        On Error GoTo TrataErro

        Me.MousePointer = MousePointerConstants.vbHourglass
        ' lfTrans becomes -1 once BeginTrans has run. The error handler uses it to roll back only
        ' when a transaction is really open.
        Dim lfTrans As Short = 0

        DoEvents6()

        HSIS.BDConexao.BeginTrans()

        lfTrans = True

        With oGratPess

            .CodPreCad = 0
            .CodLote = txCampo(0).Text
            .CodTabela = P_gpsCodTabGtf
            .CodGratificacao = P_gpsCodGratif
            .DataVigencia = P_gpsDtCompetencia

            ' Any nonzero Retorno from Exclui is treated as a failure and undoes the transaction.
            .Exclui(1)

            If .Retorno Then GoTo TrataRollback

        End With

        HSIS.BDConexao.CommitTrans()

        lfTrans = False

        ' The grid is rebuilt only after a successful commit.
        sMontaGrid()

TrataFim:

        Me.MousePointer = MousePointerConstants.vbDefault
        Exit Sub

TrataErro:

        ' An error raised before BeginTrans leaves lfTrans at 0, so nothing is rolled back.
        If lfTrans Then HSIS.BDConexao.RollbackTrans()

        lfTrans = False

        ' Resume clears the pending error and goes through TrataFim, which restores the mouse
        ' pointer.
        Resume TrataFim

TrataRollback:

        HSIS.BDConexao.RollbackTrans()

        lfTrans = False

        Resume TrataFim

    End Sub

    '
    Private Sub sMostraGrid()

        ' Fills grCua with one row per user field of the person type in txCampo(5), showing each
        ' field's value for sCodLote.
        On Error GoTo TrataErro

        Me.MousePointer = MousePointerConstants.vbHourglass

        ' Setting Rows to 1 drops the old data rows. The grid is then sized to the rows its height
        ' can show, e.g. a Height of 2300 gives 10 rows.
        grCua.Rows = 1
        grCua.Rows = grCua.Height / 230

        Dim liRow As Short, liRetorno As Short

        With oCmpUsuAdm

            .BuscaEstrTpPessoa(txCampo(5).Text)
            ' Row 0 is the header, so data starts at row 1.
            liRow = 1

            ' BuscaEstrTpPessoa and each LeProximo set Retorno. The loop stops at the first
            ' nonzero value.
            While .Retorno = 0

                grCua.Row = liRow

                grCua.Col = 0
                grCua.ColAlignment(0) = AlignmentSettings.flexAlignLeftBottom
                grCua.Text = CStr(.UsuNroSeql)

                grCua.Col = 1
                grCua.ColAlignment(1) = AlignmentSettings.flexAlignLeftTop
                grCua.Text = .UsuNomeCampo

                grCua.Col = 2
                grCua.ColAlignment(2) = AlignmentSettings.flexAlignLeftTop

                ' A field with no stored value for this lot gets an empty cell.
                If .BuscaValorCmpUsr(0, .UsuNroSeql, sCodLote) Then

                    ' Type 1 is shown as text and type 3 as a dd/mm/yyyy date. Anything else is
                    ' numeric: an integer when UsuDecimais is 0, otherwise a mask with that many
                    ' zeros, e.g. 2 decimals builds "#,##0.00".
                    If .UsuTipoCampo = 1 Then

                        grCua.Text = .VcuString

                    ElseIf .UsuTipoCampo = 3 Then

                        grCua.Text = Format6(.VcuData, "dd/mm/yyyy", 0, 0)

                    Else

                        If .UsuDecimais = 0 Then

                            grCua.Text = CStr(.VcuValorInt)

                        Else

                            grCua.Text = Format6(.VcuValorDbl, "#,##0." & String6(.UsuDecimais, "0"), 0, 0) & ""

                        End If

                    End If

                Else

                    grCua.Text = ""

                End If

                liRow = liRow + 1

                ' Keeps one row beyond the last written one. With 10 rows, after row 9 is filled
                ' liRow is 10, which exceeds 9, so Rows becomes 11.
                If liRow > grCua.Rows - 1 Then
                    grCua.Rows = liRow + 1
                End If

                .LeProximo()

            End While

        End With

TrataFim:

        Me.MousePointer = MousePointerConstants.vbDefault

        Exit Sub

TrataErro:

        ' CR_TrataErros decides the outcome. A return of 5 continues with the statement after the
        ' failing one; anything else restores the pointer and leaves.
        liRetorno = oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Exibição da tela")

        If liRetorno = 5 Then
            Resume Next
        End If

        Me.MousePointer = MousePointerConstants.vbDefault

    End Sub

    ''' <summary>
    ''' Opens sGratPess modally and, when it returns a nonzero P_CodRetorno, saves a gratification
    ''' for the current lot from the P_gps values it left.
    ''' </summary>
    Private Sub cmdInclui_Click() Handles cmdInclui.Click

        Dim lfTrans As Short

        Me.MousePointer = MousePointerConstants.vbHourglass

        sGratPess.Show(1, Nothing)

        DoEvents6()

        Refresh()

        If P_CodRetorno <> 0 Then

            ' The error handler is installed only after the dialog closes, so errors before this
            ' point are not trapped here.
            On Error GoTo TrataErro

            lfTrans = 0

            DoEvents6()
            HSIS.BDConexao.BeginTrans()
            lfTrans = True

            With oGratPess

                .CodPreCad = 0
                .CodLote = txCampo(0).Text
                .CodTabela = P_gpsCodTabGtf
                .CodGratificacao = P_gpsCodGratif
                .DataVigencia = P_gpsDtCompetencia
                .CodRubrica = P_gpsCodRub

                ' BuscaChave runs before Salva(1). Its result is not checked.
                .BuscaChave()

                .Salva(1)
                ' A Retorno above 2 is shown as a critical message with that code before rolling
                ' back. A Retorno of 1 or 2 rolls back with no message.
                If .Retorno > 2 Then
                    oErr.CR_Msg(.Retorno, vbCritical, "Salva")
                    GoTo TrataRollBack
                ElseIf .Retorno <> 0 Then
                    GoTo TrataRollBack
                End If

            End With

            HSIS.BDConexao.CommitTrans()
            lfTrans = 0

            sMontaGrid()

        End If

TrataFim:

        Me.MousePointer = MousePointerConstants.vbDefault

        Exit Sub

TrataErro:

        If lfTrans Then HSIS.BDConexao.RollbackTrans()

        lfTrans = 0

        Resume TrataFim

TrataRollBack:

        HSIS.BDConexao.RollbackTrans()

        ' This label is reached by GoTo with no error pending, so it jumps to TrataFim instead of
        ' using Resume.
        GoTo TrataFim

    End Sub

    ''' <summary>
    ''' Checks that field 33 is numeric and field 34 is not blank. The first failing check calls
    ''' sSetaFoco with its message code and stops. Nothing is returned to the caller.
    ''' </summary>
    Private Sub Salario()

        If Not IsNumeric6(txCampo(33).Text) Then
            sSetaFoco(0, 33, 349)
            Exit Sub
        End If

        If Trim(txCampo(34).Text) = "" Then
            sSetaFoco(0, 34, 24)
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Configures the shared pick list PL1 for the button at Index and opens it with Ativa. Indice
    ''' records which button asked.
    ''' </summary>
    Private Sub cmdPList_Click(ByRef Index As Short)

        Dim Temp As String = ""

        Me.MousePointer = MousePointerConstants.vbHourglass

        PL1.DBClasse = HSIS.BDClasse
        SetaConexao(PL1.DBConexao)
        ' Discreta is the default. Cases that set only Sql and Titulo pass a bare table name,
        ' while restricted cases also name the code and description columns, a WHERE filter and
        ' the sort orders.
        PL1.Tipo = CRPLst80.crEnumTipoPickList.crDISCRETA
        PL1.Indice = Index

        ' An Index with no Case, such as 9, opens PL1 with only the defaults set above.
        Select Case Index

            Case 0 'lotações

                PL1.Tipo = CRPLst80.crEnumTipoPickList.crRESTRITA
                PL1.Titulo = "Lotações"
                PL1.Campo1 = "lotCodLotacao"
                PL1.Campo2 = "lotDenominacao"
                ' Single quotes in the company code are doubled so the literal stays closed, e.g.
                ' A'B becomes A''B.
                PL1.Sql = "LOTACAO WHERE lotCodEmpresa='" & Replace(P_EmpLotac, "'", "''") & "' AND lotHabilitado=0"
                PL1.SqlOrdCod = "ORDER BY lotCodLotacao ASC"
                PL1.SqlOrdAlfa = "ORDER BY lotDenominacao ASC"

            Case 1 'tipos de contrato

                PL1.Sql = "TIPCONTR"
                PL1.Titulo = "Tipos de Contrato"

            Case 2 'motivos de contrato

                PL1.Sql = "MOTCONTR"
                PL1.Titulo = "Motivos de Contrato"

            Case 3 'tipos de salário

                PL1.Sql = "TIPOSAL"
                PL1.Titulo = "Tipos de Salário"

            Case 4 'códigos de recebimento

                PL1.Sql = "CODRECEB"
                PL1.Titulo = "Códigos de Recebimento"

            Case 5 'códigos GRPS

                PL1.Tipo = CRPLst80.crEnumTipoPickList.crRESTRITA
                PL1.Titulo = "Cód. GRPS"
                PL1.Campo1 = "grpCodGRPS"
                PL1.Campo2 = "grpDenominacao"
                PL1.Sql = "GPRS WHERE grpCodEmpresa='" & Replace(HSIS.CodEmpresa, "'", "''") & "' AND (grpHabilitado = 0 OR grpHabilitado Is Null)"
                PL1.SqlOrdCod = "ORDER BY grpCodGRPS ASC"
                PL1.SqlOrdAlfa = "ORDER BY grpDenominacao ASC"

            Case 6 ' Mão de Obra

                PL1.Sql = "MAOOBRA"
                PL1.Titulo = "Cód. Mão de Obra"

            Case 7, 20 'bancos

                PL1.Tipo = CRPLst80.crEnumTipoPickList.crRESTRITA
                PL1.Titulo = "Bancos"
                PL1.Campo1 = "bcoCodBancoAgencia"
                PL1.Campo2 = "bcoNomeBanco"
                PL1.Sql = "BANCO_AGENCIA WHERE (bcoHabilitado = 0 OR bcoHabilitado Is Null)"
                PL1.SqlOrdCod = "ORDER BY bcoCodBancoAgencia ASC"
                PL1.SqlOrdAlfa = "ORDER BY bcoNomeBanco ASC"

            Case 8 'Raça/Cor 

                PL1.Sql = "RACACOR"
                PL1.Titulo = "Raça/Cor"

            Case 10 'sindicatos

                PL1.Tipo = CRPLst80.crEnumTipoPickList.crRESTRITA
                PL1.Titulo = "Sindicatos"
                PL1.Campo1 = "sinCodSindicato"
                PL1.Campo2 = "sinNomeSindicato"
                PL1.Sql = "SINDICATO WHERE (sinHabilitado Is Null or sinHabilitado = 0)"
                PL1.SqlOrdCod = "ORDER BY sinCodSindicato ASC"
                PL1.SqlOrdAlfa = "ORDER BY sinNomeSindicato ASC"

            Case 11 'horários

                PL1.Tipo = CRPLst80.crEnumTipoPickList.crRESTRITA
                PL1.Titulo = "Horários"
                PL1.Campo1 = "CodHorario"
                PL1.Campo2 = "Descricao"
                PL1.Sql = "RGL_HORARIO WHERE CodEmpresa='" & Replace(P_EmpHorar, "'", "''") & "'"
                PL1.SqlOrdCod = "ORDER BY CodHorario ASC"
                PL1.SqlOrdAlfa = "ORDER BY Descricao ASC"

            Case 12 'estados

                PL1.Sql = "ESTADO"
                PL1.Titulo = "Estados"

            Case 13 ' cadastro de lotes de informacao predefinidos

                ' The lot list is refused while S_Filhacad(1).Modo is not 0. The pointer is
                ' restored before leaving because Ativa is never reached.
                If S_Filhacad(1).Modo <> 0 Then

                    oErr.CR_Msg(202, vbInformation, "Crítica")
                    Me.MousePointer = MousePointerConstants.vbDefault
                    Exit Sub

                End If

                PL1.Tipo = CRPLst80.crEnumTipoPickList.crRESTRITA
                PL1.Titulo = "Lotes de Informação"
                PL1.Campo1 = "liaCodLote"
                PL1.Campo2 = "liaDenomLote"
                PL1.Sql = "LOTE_INFO_ADM"
                PL1.SqlOrdAlfa = "ORDER BY liaDenomLote ASC"
                PL1.SqlOrdCod = "ORDER BY liaCodLote ASC"

            Case 14 'cargos

                Dim lfCdg As Boolean

                PL1.Tipo = CRPLst80.crEnumTipoPickList.crRESTRITA
                PL1.Titulo = "Cargos"

                ' When sVincMultplGRupoCargo is "1", cargos are joined to their class and activity
                ' group, adding group code and name as columns 3 and 4, so one cargo can appear
                ' once per group.
                If Trim(sVincMultplGRupoCargo) <> "1" Then

                    PL1.Campo1 = "C.CodCargo"
                    PL1.Campo2 = "C.Denominacao"
                    PL1.Sql = "CES_CARGO C WHERE C.CodEmpresa='" & Replace(P_EmpCargo, "'", "''") & "' AND C.Habilitado=0"

                Else

                    PL1.Campo1 = "C.CodCargo"
                    PL1.Campo2 = "C.Denominacao"
                    PL1.Campo3 = "CC.CodGrupo"
                    PL1.Campo4 = "GA.Denominacao"

                    Temp = "CES_CARGO C, CES_CLASSE_CARGO CC, CES_GRUPO_ATIVIDADE GA WHERE C.CodEmpresa='" & Replace(P_EmpCargo, "'", "''") & "'"
                    Temp = Temp & " AND C.Habilitado=0 AND C.CodEmpresa=CC.CodEmpresa AND C.CodCargo=CC.CodCargo"
                    Temp = Temp & " AND CC.CodGrupo = GA.CodGrupo AND CC.CodEmpresa = GA.CodEmpresa"

                    PL1.Sql = Temp

                End If

                ' When cargo codes are numeric, ordering converts them so "10" sorts after "9".
                ' The conversion follows HSIS.BDClasse: 0 uses Val, 2 to 4 use Cast, and 1 or any
                ' other value uses TO_NUMBER.
                lfCdg = oModObj.CR_f76CodCargoNumerico()

                If Trim(sVincMultplGRupoCargo) <> "1" Then

                    If lfCdg Then

                        If HSIS.BDClasse = 0 Then 'Acces

                            PL1.SqlOrdCod = "ORDER BY Val(C.Codcargo) ASC"

                        ElseIf HSIS.BDClasse = 1 Then 'SQLServer

                            PL1.SqlOrdCod = "ORDER BY TO_NUMBER(C.Codcargo) ASC"

                        ElseIf HSIS.BDClasse = 2 Or HSIS.BDClasse = 3 Or HSIS.BDClasse = 4 Then  'Oracle  7 / 8 /8i

                            PL1.SqlOrdCod = "ORDER BY Cast(C.Codcargo as int) ASC"

                        Else
                            PL1.SqlOrdCod = "ORDER BY TO_NUMBER(C.Codcargo) ASC"

                        End If

                    Else
                        PL1.SqlOrdCod = "ORDER BY C.Codcargo ASC"
                    End If

                    PL1.SqlOrdAlfa = "ORDER BY C.Denominacao ASC"

                    ' 1 = Multiplos Grupos para cada Cargo
                Else

                    If lfCdg Then
                        If HSIS.BDClasse = 0 Then 'Acces
                            PL1.SqlOrdCod = "ORDER BY Val(C.Codcargo) ASC, CC.CodGrupo ASC"
                        ElseIf HSIS.BDClasse = 1 Then 'SQLServer
                            PL1.SqlOrdCod = "ORDER BY TO_NUMBER(C.Codcargo) ASC, CC.CodGrupo ASC"
                        ElseIf HSIS.BDClasse = 2 Or HSIS.BDClasse = 3 Or HSIS.BDClasse = 4 Then  'Oracle  7 / 8 /8i
                            PL1.SqlOrdCod = "ORDER BY Cast(C.Codcargo as int) ASC, CC.CodGrupo ASC"
                        Else
                            PL1.SqlOrdCod = "ORDER BY TO_NUMBER(C.Codcargo) ASC, CC.CodGrupo ASC"
                        End If
                    Else
                        PL1.SqlOrdCod = "ORDER BY C.Codcargo ASC, CC.CodGrupo ASC"
                    End If

                    ' The group code breaks ties between rows of the same cargo.
                    PL1.SqlOrdAlfa = "ORDER BY C.Denominacao ASC, CC.CodGrupo ASC"

                End If

            Case 15 'históricos salariais

                PL1.Sql = "HSTSALAR"
                PL1.Titulo = "Históricos Salariais"

            Case 16 'tipos admissão AdmTpAdmRAIS 

                PL1.Sql = "TPADRAIS"
                PL1.Titulo = "Tipos de Admissão RAIS"

            Case 17 ' Tipos de salário RAIS

                PL1.Sql = "TPSLRAIS"
                PL1.Titulo = "Tipos de Salário RAIS"

            Case 18 'vínculos RAIS

                PL1.Sql = "VINCRAIS"
                PL1.Titulo = "Tipos de Vínculo"

            Case 19 'tipos admissão FGTS

                PL1.Sql = "TPADFGTS"
                PL1.Titulo = "Tipos de Admissão FGTS"

            Case 21 'tipos admissão CAGED

                PL1.Sql = "TPADCAGE"
                PL1.Titulo = "Tipo de Admissao CAGED"


            Case 22 'Empresas

                PL1.Tipo = CRPLst80.crEnumTipoPickList.crRESTRITA
                PL1.Titulo = "Empresas"
                PL1.Sql = "EMPRESA"


            Case 23  'filiais

                PL1.Tipo = CRPLst80.crEnumTipoPickList.crRESTRITA
                PL1.Campo1 = "filNroFilial"
                PL1.Campo2 = "filNomeFilial"
                PL1.TituloCol1 = "Filial"
                PL1.TituloCol2 = "Nome da Filial"
                ' Branches are filtered by the company code typed in txCampo(2), not by
                ' HSIS.CodEmpresa.
                PL1.Sql = "FILIAL WHERE FILCODEMPRESA='" & Replace(txCampo(2).Text, "'", "''") & "' AND (filHabilitado Is Null OR filHabilitado = 0)"
                PL1.Titulo = "Filial"


            Case 24  ' Tipo Pessoa

                PL1.Tipo = CRPLst80.crEnumTipoPickList.crRESTRITA
                PL1.Titulo = "Tipo Pessoa"
                PL1.Sql = "TIPO_PESSOA"


            Case 25 'Grau Instrução

                PL1.Sql = "GRAUINST"
                PL1.Titulo = "Grau Instrução"

            Case 26 'Nacionalidade

                PL1.Sql = "NACIONAL"
                PL1.Titulo = "Nacionalidade"

            Case 27 'Estado Civil

                PL1.Sql = "ESTCIVIL"
                PL1.Titulo = "Estado Civil"

            Case 28 'Categoria do Trabalhador

                PL1.Sql = "CATEGTRA"
                PL1.Titulo = "Categoria do Trabalhador"

            Case 29 ' Tabela de Ocorrências

                PL1.Sql = "TABOCOR"
                PL1.Titulo = "Tabela de Ocorrências"

            Case 30 ' Beneficio

                With PL1

                    .Tipo = CRPLst80.crEnumTipoPickList.crRESTRITA
                    .Titulo = "Benefícios"
                    .Campo1 = "bnfCodBeneficio"
                    .Campo2 = "bnfDenominacao"
                    .Sql = "BENEFICIO WHERE bnfCodEmpresa='" & Replace(P_EmpBenef, "'", "''") & "'"
                    .SqlOrdCod = "ORDER BY bnfCodbeneficio ASC"

                End With

            Case 31 ' Plano Beneficio

                With PL1

                    .Tipo = CRPLst80.crEnumTipoPickList.crRESTRITA
                    .Titulo = "Planos de Benefícios"
                    .Campo1 = "bnpCodPlano"
                    .Campo2 = "bnpDenominacao"

                    ' Plans are limited to the benefit in txCodBenef, so that code must be filled
                    ' before this list is useful.
                    Temp = "BNF_BENEFICIO_PLANO WHERE bnpCodEmpresa='" & Replace(P_EmpBenef, "'", "''") & "'"
                    Temp = Temp + " AND bnpCodBeneficio='" & Replace(txCodBenef.Text, "'", "''") & "'"

                    .Sql = Temp
                    .SqlOrdCod = "ORDER BY bnpCodPlano ASC"

                End With

            Case 32 ' Tipo Beneficiario

                PL1.Sql = "TIPBENEF"
                PL1.Titulo = "Tipos de Beneficiários"

            Case 33 ' Local Repasse

                With PL1

                    .Tipo = CRPLst80.crEnumTipoPickList.crRESTRITA

                    .TituloCol1 = "Benefício"
                    .TituloCol2 = "Local Repasse"
                    .TituloCol3 = "Descrição"

                    .Campo1 = "blrCodBeneficio"
                    .Campo2 = "blrCodLocalRepasse"
                    .Campo3 = "blrDescricao"

                    .Titulo = "Locais de Repasse"

                    ' Sorting is written into Sql itself here, and SqlOrdCod is not set.
                    .Sql = "CST_BNF_LOCAL_REPASSE WHERE BLRCODBENEFICIO='" & Replace(txCodBenef.Text, "'", "''") & "' ORDER BY BLRCODBENEFICIO,BLRCODLOCALREPASSE"

                End With

            Case 34 ' Unidade de Negociação

                With PL1

                    .Tipo = CRPLst80.crEnumTipoPickList.crRESTRITA
                    .TituloCol1 = "Benefício"
                    .TituloCol2 = "Unidade Negociação"
                    .TituloCol3 = "Descrição"
                    .Campo1 = "bunCodBeneficio"
                    .Campo2 = "bunNegociacao"
                    .Campo3 = "bunDescricao"
                    .Titulo = "Unidades de Negociação"
                    .Sql = "CST_BNF_NEGOCIACAO WHERE BUNCODBENEFICIO='" & Replace(txCodBenef.Text, "'", "''") & "' ORDER BY bunCodBeneficio,bunNegociacao"

                End With

        End Select

        PL1.Ativa()

    End Sub


    ''' <summary>
    ''' On Error Resume Next means a failing statement below is skipped and execution continues with
    ''' the next one.
    ''' </summary>
    Private Sub cmdSalva_Click() Handles cmdSalva.Click

        On Error Resume Next

        ' Without the crINC privilege the edit is discarded exactly as the Cancela button does.
        If CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crINC, 0) = False Then

            cmdCancela_Click()
            Exit Sub

        End If

        ' Benefit and plan are mandatory. Focus goes to their pick list buttons (30 and 31).
        If Trim(txCodBenef.Text) = "" Then

            oErr.CR_Msg(475, vbCritical, "Crítica")
            cmdPlist(30).SetFocus()
            Exit Sub

        End If

        If Trim(txCodPlano.Text) = "" Then

            oErr.CR_Msg(476, vbCritical, "Crítica")
            cmdPlist(31).SetFocus()
            Exit Sub

        End If

        ' For benefit codes 001 and 015 a local repasse must also be chosen, through pick list 33.
        If txCodBenef.Text = "001" Or txCodBenef.Text = "015" Then

            If Trim(txRepasse.Text) = "" Then

                MsgBox6("Local Repasse deve ser selecionado!", MsgBoxStyle.Critical, Nothing)
                cmdPlist(33).SetFocus()
                Exit Sub

            End If

        End If

        Me.MousePointer = MousePointerConstants.vbHourglass

        With oBnfOpAdm

            ' Under CustomID CST0001, saving a non-titular first looks up the titular (type "1")
            ' of the same lot, benefit and plan. If none exists the save is refused and the grid
            ' is refreshed.
            If HSIS.CustomID = "CST0001" Then

                If txBeneficiario.Text <> "1" Then

                    'TITULARES DE TODOS OS PLANOS DEVEM ESTAR PREVIAMENTE CADASTRADOS

                    .CodPreCad = 0
                    .NroDependente = 0

                    .CodBeneficio = txCodBenef.Text
                    .CodPlano = txCodPlano.Text

                    .LocalRepasse = txRepasse.Text
                    .Negociacao = txUnNeg.Text

                    .CodLote = txCampo(0).Text
                    'Essa verificação só é feita para titulares
                    .TipoBeneficiario = "1"

                    ' ListIndex is saved as-is, so -1 is stored when no range is selected.
                    .NroFaixa = cbFaixa.ListIndex
                    ' The flag is inverted: checked stores 0 and unchecked stores 1.
                    .Enquadramento = If(chkEnquadramento.Value = CheckBoxConstants.vbChecked, 0, 1)

                    If .BuscaChave() = False Then

                        MsgBox6("Titular ainda não foi configurado para este Benefício/Plano", MsgBoxStyle.Critical, Nothing)
                        cmdSalva.Enabled = False
                        cmdCancela.Enabled = False
                        sMostraGridBenef()
                        Me.MousePointer = MousePointerConstants.vbDefault
                        Exit Sub

                    End If

                End If

            End If

            ' Every key is assigned again because the titular check above may have left
            ' TipoBeneficiario at "1".
            .CodPreCad = 0
            .NroDependente = 0

            .CodBeneficio = txCodBenef.Text
            .CodPlano = txCodPlano.Text

            .LocalRepasse = txRepasse.Text
            .Negociacao = txUnNeg.Text

            .CodLote = txCampo(0).Text

            .TipoBeneficiario = txBeneficiario.Text

            .NroFaixa = cbFaixa.ListIndex

            .Enquadramento = If(chkEnquadramento.Value = CheckBoxConstants.vbChecked, 0, 1)

            .BuscaChave()

            ' Saves with the mode set by cmdAtribui_Click. A Retorno of 15 retries with mode 2.
            .Salva(lfModoEdicao)
            If .Retorno = 15 Then
                .Salva(2)
            End If

            ' Save and Cancel are disabled whatever the outcome. The benefit grid is refreshed
            ' only when the final Retorno is 0.
            cmdSalva.Enabled = False
            cmdCancela.Enabled = False

            If .Retorno = 0 Then sMostraGridBenef()

        End With

        Me.MousePointer = MousePointerConstants.vbDefault

    End Sub
End Class
