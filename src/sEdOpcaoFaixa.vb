' Maintains the list of benefit and plan records for one beneficiary number held in S_ZenbeTra.
' The records are shown in grBnfDep and edited one at a time in the frEdicao area. Form_Load
' connects oBnfOpAdm and oPlnVlr, then calls sMostraGridBenef. A grid click loads a row for change
' (lfModoEdicao 0), and cmdAtribui starts an insert (lfModoEdicao 1). Benefit, plan, repasse and
' negociação values come back from PL1 through PL1_Change, and the cbFaixa list is filled from
' oPlnVlr. cmdSalva and cmdExclui write through oBnfOpAdm and reload the grid when Retorno is 0,
' while lfLoading keeps programmatic control changes from enabling Save and Cancel.
Option Strict Off
Option Explicit On

Imports VBLibrary

Partial Friend Class sEdOpcaoFaixa
    Inherits VBLibrary.VB6Form
    ''' <summary>
    ''' Set True around code that fills or clears controls, so the Change and Click handlers below
    ''' do not mistake it for a user edit and enable cmdSalva and cmdCancela.
    ''' </summary>
    Dim lfLoading As Boolean
    ''' <summary>
    ''' Passed to oBnfOpAdm.Salva. It also decides in txCodBenef_Change whether the plan picker may
    ''' be enabled, and it is 0 until cmdAtribui sets 1.
    ''' </summary>
    Dim lfModoEdicao As Short '0 Alteracao/1 Inclusao

    ''' <summary>
    ''' Shared by the grid load, save and delete paths, so each path assigns every key property it
    ''' needs before calling MontaSet, Exclui, Salva or BuscaChave. A Retorno of 0 is the only value
    ''' read as success.
    ''' </summary>
    Private oBnfOpAdm As New oBnfOpAdm
    ''' <summary>
    ''' Source of the cbFaixa items, loaded both from a grid click and after a plan is picked.
    ''' </summary>
    Private oPlnVlr As New oPlanoValor

    ''' <summary>
    ''' Copied from S_ZenbeTra in Form_Load and passed to every privilege check on this form.
    ''' </summary>
    Dim lsUsrPrivInd As String = ""
    ''' <summary>
    ''' Set to 1 on load and recomputed from chkGeraHist at the start of every save.
    ''' </summary>
    Dim lfGeraHist As Short

    Private Sub cbFaixa_Click() Handles cbFaixa.Click


        ' Only a user click counts as a pending change; the checkbox and text-box handlers below
        ' follow the same rule.
        If Not lfLoading Then
            cmdSalva.Enabled = True
            cmdCancela.Enabled = True
        End If


    End Sub


    Private Sub chkEnquadramento_Click() Handles chkEnquadramento.Click


        If Not lfLoading Then
            cmdSalva.Enabled = True
            cmdCancela.Enabled = True
        End If


    End Sub


    Private Sub chkGeraHist_Click() Handles chkGeraHist.Click
        If Not lfLoading Then
            cmdSalva.Enabled = True
            cmdCancela.Enabled = True
        End If
    End Sub


    Private Sub cmdAtribui_Click() Handles cmdAtribui.Click


        ' Inserting requires the Incluir privilege; when the check fails, nothing on the form
        ' changes.
        If CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.cr_Incluir, 0) = False Then Exit Sub

        ' sLimpaTela and the text clears below would otherwise fire the Change handlers and enable
        ' Save before anything was chosen.
        lfLoading = True
        sLimpaTela(True)
        frEdicao.Caption = "Inclusão"
        frEdicao.Enabled = True

        lfModoEdicao = 1 '1 = Inclusao

        ' Only the benefit picker is enabled here; the plan picker is enabled later by
        ' txCodBenef_Change once PL1 fills the benefit code in insert mode.
        cmdPlst(0).Enabled = True

        txCodBenef.Text = ""
        txCodPlano.Text = ""
        txRepasse.Text = ""
        txUnNeg.Text = ""

        ' sLimpaTela(True) enabled the list, but it stays disabled while empty; PL1_Change case 1
        ' enables it after a plan is chosen.
        cbFaixa.Enabled = False

        lfLoading = False


    End Sub


    Private Sub cmdCancela_Click() Handles cmdCancela.Click


        ' Save is disabled here because sLimpaTela disables only cmdExclui and cmdCancela.
        lfLoading = True
        sLimpaTela(False)
        cmdSalva.Enabled = False
        cmdCancela.Enabled = False
        lfLoading = False

    End Sub

    ''' <summary>
    ''' An unchecked box (0) gives 0, and any other checkbox value, checked or grayed, gives 1.
    ''' </summary>
    Private Function fGeraHistorico() As Short

        If chkGeraHist.Value = 0 Then
            fGeraHistorico = 0
        Else
            fGeraHistorico = 1
        End If

    End Function


    Private Sub cmdExclui_Click() Handles cmdExclui.Click

        Dim lResp As Short

        ' Errors from messages or oBnfOpAdm calls do not stop the handler; execution still reaches
        ' FimExclui, which restores the pointer.
        On Error Resume Next

        If CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.cr_Excluir, 0) = False Then Exit Sub

        ' For CustomID "CST0001" with beneficiary type "1", deletion warns that the other
        ' beneficiaries go too, then calls ExcluiTodos keyed only on CodPreCad, benefit, plan and
        ' CodLote 0. All other cases confirm through CR_Msg and delete a single record for this
        ' NroDependente.
        If (CR77LibLogin.HSIS.CustomID = "CST0001") Then

            If S_ZenbeTra.P_opcTipoBeneficiario = "1" Then

                lResp = VB6Methods.MsgBox6("A exclusão do titular implicará na exclusão dos demais beneficiários para este benefício" & ControlChars.Lf & ControlChars.Lf & "Confirma?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, Nothing)
                If lResp = MsgBoxResult.No Then
                    sMostraGridBenef()
                    ' Reloading the grid also clears the edit area, so the selected row is dropped
                    ' even though nothing was deleted.
                    GoTo FimExclui
                Else

                    With oBnfOpAdm
                        .CodPreCad = S_ZenbeTra.P_CodPreCad
                        .CodBeneficio = txCodBenef.Text
                        .CodPlano = txCodPlano.Text
                        .CodLote = 0
                        .ExcluiTodos()
                        ' Only when ExcluiTodos returns 0 is the single-record Exclui below
                        ' skipped; any other Retorno falls through to it.
                        If .Retorno = 0 Then
                            sMostraGridBenef()
                            GoTo FimExclui
                        End If
                    End With

                End If

            Else

                ' Any answer other than Yes leaves the handler before the hourglass is set, so no
                ' pointer reset is needed.
                lResp = CR77Lib.oErr.CR_Msg(12, 292, "Confirmação")
                If lResp <> MsgBoxResult.Yes Then Exit Sub

            End If

        Else

            lResp = CR77Lib.oErr.CR_Msg(12, 292, "Confirmação")
            If lResp <> MsgBoxResult.Yes Then Exit Sub

        End If

        Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass

        With oBnfOpAdm
            .CodPreCad = S_ZenbeTra.P_CodPreCad
            .NroDependente = S_ZenbeTra.P_opcNroBeneficiario
            .CodBeneficio = txCodBenef.Text
            .CodPlano = txCodPlano.Text
            ' The grid is refreshed only when Retorno is 0, so a failed delete leaves the current
            ' grid and edit area unchanged.
            .Exclui(0)
            If .Retorno = 0 Then
                sMostraGridBenef()
            End If

        End With

FimExclui:
        ' The delete button is disabled whatever the outcome, and only a new grid click on a
        ' filled row enables it again.
        cmdExclui.Enabled = False

        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault

    End Sub



    Private Sub cmdOK_Click() Handles cmdOK.Click

        ' Unloading raises Form_QueryUnload, which offers to save when cmdSalva is still enabled.
        VB6Methods.Unload6(Me)

    End Sub

    ''' <summary>
    ''' Index picks the lookup: 0 lists benefits of the company, 1 lists plans of the benefit in
    ''' txCodBenef, and 2 and 3 list rows filtered by that benefit. The choice arrives in PL1_Change
    ''' with the same Index as Indice.
    ''' </summary>
    Private Sub cmdPlst_Click(ByRef Index As Short)
        Dim sSql As String = ""

        On Error Resume Next
        ' The hourglass is not reset here; PL1_Change or PL1_TrapError restores the default
        ' pointer.
        MousePointer = VBRUN.MousePointerConstants.vbHourglass
        With PL1
            .DBClasse = CR77LibLogin.HSIS.BDClasse
            CR77LibLogin.SetaConexao(.DBConexao)
            .Tipo = CRPLst80.crEnumTipoPickList.crtplstPadrao
            .Indice = Index

            Select Case Index

                Case 0

                    With PL1
                        .Titulo = "Benefícios"
                        .Campo1 = "bnfCodBeneficio"
                        .Campo2 = "bnfDenominacao"
                        ' Single quotes are doubled so the value stays inside the SQL literal; for
                        ' example O'X becomes 'O''X'. Sql holds only the table and WHERE part, and
                        ' the ordering goes in SqlOrdCod.
                        .Sql = "BENEFICIO WHERE bnfCodEmpresa='" & Replace(CR77Lib.P_EmpBenef, "'", "''") & "'"
                        .SqlOrdCod = "bnfCodbeneficio ASC"
                    End With

                Case 1

                    With PL1
                        .Titulo = "Planos de Benefícios"
                        .Campo1 = "bnpCodPlano"
                        .Campo2 = "bnpDenominacao"
                        sSql = "BNF_BENEFICIO_PLANO WHERE bnpCodEmpresa='" & Replace(CR77Lib.P_EmpBenef, "'", "''") & "'"
                        sSql = sSql & " AND bnpCodBeneficio='" & Replace(txCodBenef.Text, "'", "''") & "'"
                        .Sql = sSql
                        .SqlOrdCod = "bnpCodPlano ASC"
                    End With

                Case 2

                    With PL1
                        .Tipo = CRPLst80.crEnumTipoPickList.crtplstPadrao
                        .Campo1 = "blrCodBeneficio"
                        .Campo2 = "blrCodLocalRepasse"
                        .Campo3 = "blrDescricao"
                        .Titulo = "Locais de Repasse"
                        ' Cases 2 and 3 put ORDER BY inside Sql, set no SqlOrdCod and show three
                        ' fields.
                        .Sql = "CST_BNF_LOCAL_REPASSE WHERE BLRCODBENEFICIO='" & Replace(txCodBenef.Text, "'", "''") & "' ORDER BY BLRCODBENEFICIO,BLRCODLOCALREPASSE"
                    End With

                Case 3

                    With PL1
                        .Tipo = CRPLst80.crEnumTipoPickList.crtplstPadrao
                        .Campo1 = "bunCodBeneficio"
                        .Campo2 = "bunNegociacao"
                        .Campo3 = "bunDescricao"
                        .Titulo = "Unidades de Negociação"
                        .Sql = "CST_BNF_NEGOCIACAO WHERE BUNCODBENEFICIO='" & Replace(txCodBenef.Text, "'", "''") & "' ORDER BY bunCodBeneficio,bunNegociacao"
                    End With

            End Select

            .Ativa()

        End With

    End Sub

    Private Sub cmdSalva_Click() Handles cmdSalva.Click

        On Error Resume Next

        ' A failed privilege check also discards the pending edit through cmdCancela_Click.
        If CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.cr_Incluir, 0) = False Then
            cmdCancela_Click()
            Exit Sub
        End If

        If Trim(txCodBenef.Text) = "" Then

            ' Each failed check moves focus to the picker button that supplies the missing value.
            CR77Lib.oErr.CR_Msg(475, vbCritical, "Crítica")
            cmdPlst(0).SetFocus()
            Exit Sub

        End If

        If Trim(txCodPlano.Text) = "" Then

            CR77Lib.oErr.CR_Msg(476, vbCritical, "Crítica")
            cmdPlst(1).SetFocus()
            Exit Sub

        End If

        ' This is an exact comparison without Trim; only benefit codes "001" and "015" require a
        ' Local Repasse.
        If txCodBenef.Text = "001" Or txCodBenef.Text = "015" Then
            If Trim(txRepasse.Text) = "" Then
                VB6Methods.MsgBox6("Local Repasse deve ser selecionado!", MsgBoxStyle.Critical, Nothing)
                cmdPlst(2).SetFocus()
                Exit Sub
            End If
        End If

        lfGeraHist = fGeraHistorico()

        If lfGeraHist = -1 Then
            cmdCancela_Click()
            Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
            Exit Sub
        End If

        ' The checks above run under On Error Resume Next, so a failing call in the oBnfOpAdm
        ' block below does not stop the handler either.
        Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass

        With oBnfOpAdm

            If CR77LibLogin.HSIS.CustomID = "CST0001" Then
                '#####################################################################################
                '|                                                                                   |
                '| --> Será permitida a alteração do benef.titular para os demais beneficiários,     |
                '|     sendo necessário antes disso confirmar a existência deste registro.           |
                '|                                                                                   | 
                '#####################################################################################
                If S_ZenbeTra.P_opcTipoBeneficiario <> "1" Then

                    ' Looks up the titular record for the same benefit and plan, using
                    ' NroDependente 0 and type "1". When BuscaChave returns False, the edit is
                    ' dropped and the grid is reloaded, which also resets the pointer.
                    .CodPreCad = S_ZenbeTra.P_CodPreCad
                    .NroDependente = 0
                    .CodBeneficio = txCodBenef.Text
                    .CodPlano = txCodPlano.Text
                    .CodLote = 0
                    .TipoBeneficiario = "1"
                    ' Enquadramento is stored inverted: a checked box (1) saves 0 and an unchecked
                    ' box saves 1.
                    .Enquadramento = If(chkEnquadramento.Value = 1, 0, 1)

                    If Not .BuscaChave Then
                        VB6Methods.MsgBox6("Titular ainda não foi configurado para este Benefício/Plano", MsgBoxStyle.Critical, Nothing)
                        Me.cmdSalva.Enabled = False
                        Me.cmdCancela.Enabled = False
                        sMostraGridBenef()
                        Exit Sub
                    End If
                End If

            End If

            .CodPreCad = S_ZenbeTra.P_CodPreCad
            .CodBeneficio = txCodBenef.Text
            .CodPlano = txCodPlano.Text
            .NroDependente = S_ZenbeTra.P_opcNroBeneficiario
            ' The zero-based combo position is saved. For example, the third item saves 2, and
            ' grBnfDep_Click later uses column 4 directly as ListIndex, so the order of
            ' oPlnVlr.MontaSet(1) rows must stay the same.
            .NroFaixa = cbFaixa.ListIndex
            .TipoBeneficiario = S_ZenbeTra.P_opcTipoBeneficiario
            .LocalRepasse = txRepasse.Text
            .Negociacao = txUnNeg.Text
            .Enquadramento = If(chkEnquadramento.Value = 1, 0, 1)
            ' The BuscaChave result is not checked; it is called after all fields are set and
            ' before Salva.
            .BuscaChave()
            .Salva(lfModoEdicao)

            ' When Salva returns 15, the save is repeated with mode 2, and the grid refresh below
            ' depends on the Retorno of that last call.
            If .Retorno = 15 Then
                .Salva(2)
            End If

            ' Both buttons are disabled whether or not the save succeeded.
            cmdSalva.Enabled = False
            cmdCancela.Enabled = False
            If .Retorno = 0 Then
                sMostraGridBenef()
            End If
        End With

        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault

    End Sub


    ''' <summary>
    ''' Rebuilds the grid from oBnfOpAdm's record set for the current beneficiary and clears the
    ''' edit area. Rows start at 1 below the header, and reading continues with LeProximo until
    ''' Retorno is not 0. Any error is reported and then jumps to SaidadaSub, so lfLoading and the
    ''' pointer are reset.
    ''' </summary>
    Private Sub sMostraGridBenef()

        Dim lnLinha As Short

        On Error GoTo Err_sMostraGridBenef

        Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass

        With grBnfDep
            ' Dropping to 1 row discards old data rows; the grid is then resized to fill its
            ' height, for example Height 2300 gives 10 rows.
            .Rows = 1
            .Rows = .Height / 230

            With S_ZenbeTra.P_BnfAlt
                .CodBenef = ""
                .DenomBnf = ""
                .CodPlano = ""
                .DenomPln = ""
                .CodFaixa = 0
                .TitFaixa = ""
                .NroDepend = 0
            End With

        End With

        ' Keeps the control clears in sLimpaTela from enabling Save; it is reset at SaidadaSub.
        lfLoading = True

        sLimpaTela(False)

        With oBnfOpAdm
            .CodPreCad = S_ZenbeTra.P_CodPreCad
            .NroDependente = S_ZenbeTra.P_opcNroBeneficiario
            'Pejotização - CODLOTE
            .CodLote = 0
            .TotalSet = True
            .MontaSet()

            lnLinha = 1

            Do While .Retorno = 0
                grBnfDep.Row = lnLinha

                grBnfDep.Col = 0
                grBnfDep.CellAlignment = 2
                grBnfDep.Text = .CodBeneficio


                grBnfDep.Col = 1

                ' The last argument selects the lookup: after 0, NomeBeneficio is read, and after
                ' 1 with the plan code, NomePlano is read.
                .GetNome(CR77Lib.P_EmpBenef, .CodBeneficio, "", 0)

                grBnfDep.Text = .NomeBeneficio


                grBnfDep.Col = 2
                grBnfDep.CellAlignment = 2
                grBnfDep.Text = .CodPlano

                grBnfDep.Col = 3

                .GetNome(CR77Lib.P_EmpBenef, .CodBeneficio, .CodPlano, 1)

                grBnfDep.Text = .NomePlano

                grBnfDep.Col = 4
                grBnfDep.Text = CStr(.NroFaixa)
                grBnfDep.Col = 5
                grBnfDep.Text = .LocalRepasse
                'Acrescentando Unidade de Negociacao
                grBnfDep.Col = 6
                grBnfDep.Text = .Negociacao

                grBnfDep.Col = 7
                grBnfDep.CellAlignment = 4
                ' The stored 1 shows as "Não" and any other value as "Sim"; grBnfDep_Click maps
                ' "Sim" back to a checked box.
                grBnfDep.Text = If(.Enquadramento = 1, "Não", "Sim")

                lnLinha = lnLinha + 1

                ' The grid grows one row at a time past the written rows. For example, with Rows
                ' 10, writing row 9 makes lnLinha 10 and Rows 11, so a blank row follows the data.
                If lnLinha > grBnfDep.Rows - 1 Then
                    grBnfDep.Rows = lnLinha + 1
                End If

                .LeProximo()

            Loop

        End With

SaidadaSub:
        lfLoading = False
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault

        Exit Sub

Err_sMostraGridBenef:

        ' Resuming at SaidadaSub clears lfLoading and the hourglass even after a failure partway
        ' through the loop.
        CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Mostra Benefícios")
        Resume SaidadaSub

    End Sub

    Private Sub Form_Load() Handles MyBase.Load

        CR77Lib.setaHelpContextID(Me)
        Icon = CR77LibView.FMDI.Icon
        CR77LibView.CR_s76CenterForm(Me)

        ' Both objects need their connections before sMostraGridBenef runs at the end of this
        ' handler.
        CR77LibLogin.SetaConexao(oBnfOpAdm.BD)
        oBnfOpAdm.TipoBanco = CR77LibLogin.HSIS.BDClasse

        CR77LibLogin.SetaConexao(oPlnVlr.BD)

        stBar.Panels(1).Text = S_ZenbeTra.P_opcNroBeneficiario
        stBar.Panels(2).Text = S_ZenbeTra.P_opcNomeBenef
        stBar.Panels(3).Text = S_ZenbeTra.P_opcDescrTpBenef

        lsUsrPrivInd = S_ZenbeTra.P_UsrPrivInd
        ' Stays True while chkGeraHist is set below, so that no Save is enabled; sMostraGridBenef
        ' clears it at its end.
        lfLoading = True
        chkGeraHist.Value = VBRUN.CheckBoxConstants.vbChecked
        lfGeraHist = 1
        lblBenef.Caption = ""
        lblPlano.Caption = ""

        ' The repasse and negociação controls are shown only for CustomID "CST0001", but the grid
        ' keeps columns 5 and 6 for every customer.
        If CR77LibLogin.HSIS.CustomID = "CST0001" Then
            txRepasse.Visible = True
            lblRepasse.Visible = True
            cmdPlst(2).Visible = True

            txUnNeg.Visible = True
            lblUnNeg.Visible = True
            cmdPlst(3).Visible = True
        Else
            txRepasse.Visible = False
            lblRepasse.Visible = False
            cmdPlst(2).Visible = False

            txUnNeg.Visible = False
            lblUnNeg.Visible = False
            cmdPlst(3).Visible = False
        End If

        With grBnfDep

            ' The column order set here (code, benefit name, plan, plan name, faixa, repasse,
            ' negociação, enquadramento) must match the column indices used in sMostraGridBenef
            ' and grBnfDep_Click.
            .Rows = .Height / 230
            .Cols = 8
            .FixedRows = 1
            .FixedCols = 0

            .Row = 0
            .Col = 0
            .FixedAlignment(0) = 4
            .ColWidth(0) = 850
            .Text = "Cd. Benef."

            .Col = 1
            .FixedAlignment(1) = 4
            .ColWidth(1) = 2500
            .Text = "Denom. Benefício"

            .Col = 2
            .FixedAlignment(2) = 4
            .ColWidth(2) = 850
            .Text = "Plano"

            .Col = 3
            .FixedAlignment(3) = 4
            .ColWidth(3) = 2500
            .Text = "Denom. Plano"

            .Col = 4
            .FixedAlignment(4) = 4
            .ColWidth(4) = 850
            .Text = "Faixa(*)"
            .Col = 5
            .FixedAlignment(5) = 4
            .ColWidth(5) = 850
            .Text = "Repasse"
            'Acrescentando a Unidade de Negociacao
            .Col = 6
            .FixedAlignment(6) = 4
            .ColWidth(6) = 950
            .Text = "Negociacao"

            .Col = 7
            .FixedAlignment(7) = 4
            .ColWidth(7) = 850
            .Text = "Aut."
        End With

        sMostraGridBenef()

    End Sub

    Private Sub Form_QueryUnload(ByRef Cancel As Short, ByRef UnloadMode As Short) Handles MyBase.QueryUnload

        Dim lResp As Short

        ' An enabled Save means unsaved edits. On Yes, Cancel -1 keeps the form open and the save
        ' runs; on any other answer, P_CodRetorno is set to 0 and the unload goes ahead.
        If cmdSalva.Enabled = True Then
            lResp = CR77Lib.oErr.CR_Msg(1, 36, "Saída")

            If lResp = MsgBoxResult.Yes Then
                Cancel = -1
                cmdSalva_Click()
            Else
                S_ZenbeTra.P_CodRetorno = 0
            End If

        End If

    End Sub

    ''' <summary>
    ''' pModo False locks the edit frame, the two main pickers and cbFaixa. pModo True unlocks only
    ''' the frame and cbFaixa, leaving the picker buttons to the caller. Both modes empty the fields
    ''' and P_BnfAlt and disable Delete and Cancel but not Save, and callers set lfLoading first
    ''' because the clears fire Change handlers.
    ''' </summary>
    Private Sub sLimpaTela(ByVal pModo As Boolean)


        cbFaixa.Clear()
        ' -1 leaves the combo with no selection.
        cbFaixa.ListIndex = -1


        If pModo = False Then

            frEdicao.Enabled = False
            frEdicao.Caption = "<<não selecionado>>"
            cmdPlst(0).Enabled = False
            cmdPlst(1).Enabled = False
            cbFaixa.Enabled = False

        Else

            frEdicao.Enabled = True
            cbFaixa.Enabled = True

        End If

        txCodBenef.Text = ""
        txCodPlano.Text = ""

        txRepasse.Text = ""
        txUnNeg.Text = ""

        lblBenef.Caption = ""
        lblPlano.Caption = ""

        chkEnquadramento.Value = 0


        With S_ZenbeTra.P_BnfAlt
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
    ''' Copies the clicked row into the edit area by moving grBnfDep.Col across the current row. An
    ''' empty code cell, such as the blank rows past the data, clears the edit area instead.
    ''' </summary>
    Private Sub grBnfDep_Click() Handles grBnfDep.Click

        lfLoading = True

        grBnfDep.Col = 0

        If grBnfDep.Text = "" Then
            cmdExclui.Enabled = False
            sLimpaTela(False)
            lfLoading = False
            Exit Sub
        End If

        Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass

        sLimpaTela(True)

        frEdicao.Enabled = True
        frEdicao.Caption = "Edição"

        ' Change mode: the benefit picker is disabled so the benefit code of the loaded row is not
        ' replaced through it.
        lfModoEdicao = 0 'Alteracao

        cmdPlst(0).Enabled = False

        cbFaixa.Clear()

        ' With lfLoading True, txCodBenef_Change does not enable the plan picker, but it still
        ' pre-fills txRepasse; that value is replaced from column 5 below.
        txCodBenef.Text = grBnfDep.Text
        grBnfDep.Col = 1
        lblBenef.Caption = grBnfDep.Text
        grBnfDep.Col = 2
        txCodPlano.Text = grBnfDep.Text
        grBnfDep.Col = 3
        lblPlano.Caption = grBnfDep.Text
        ' Col is left at 4 while the faixa list loads, so Val(grBnfDep.Text) below reads the
        ' stored faixa number.
        grBnfDep.Col = 4

        With oPlnVlr
            .CodEmpresa = CR77Lib.P_EmpBenef
            .CodBeneficio = txCodBenef.Text
            .CodPlano = txCodPlano.Text
            .TipoBeneficiario = S_ZenbeTra.P_opcTipoBeneficiario
            .MontaSet(1)

            Do While .Retorno = 0

                cbFaixa.AddItem("Faixa " & CStr(.NroFaixa) & " - (Valor: " & VB6Methods.Format6(.Valor, "#,##0.00000", 0, 0) & ")", -1)
                .LeProximo()

            Loop

        End With

        If cbFaixa.ListCount > 0 Then
            ' The stored number is used as a zero-based position; for example, "2" selects the
            ' third item.
            cbFaixa.ListIndex = Val(grBnfDep.Text)
        End If


        ' This is a snapshot of the selected row kept in S_ZenbeTra. sLimpaTela and sMostraGridBenef
        ' reset it.
        With S_ZenbeTra.P_BnfAlt
            .CodBenef = txCodBenef.Text
            .DenomBnf = lblBenef.Caption
            .CodPlano = txCodPlano.Text
            .DenomPln = lblPlano.Caption
            ' Taken after the selection above, so the snapshot holds the chosen position and its
            ' display text.
            .CodFaixa = cbFaixa.ListIndex
            .TitFaixa = cbFaixa.Text
            .NroDepend = S_ZenbeTra.P_opcNroBeneficiario
        End With
        grBnfDep.Col = 5
        txRepasse.Text = grBnfDep.Text
        'Acrescentado Unidade de Negociacao
        grBnfDep.Col = 6
        txUnNeg.Text = grBnfDep.Text

        grBnfDep.Col = 7
        If grBnfDep.Text = "Sim" Then
            chkEnquadramento.Value = VBRUN.CheckBoxConstants.vbChecked
        Else
            chkEnquadramento.Value = VBRUN.CheckBoxConstants.vbUnchecked
        End If


        cmdExclui.Enabled = True

        lfLoading = False

        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault


    End Sub


    ''' <summary>
    ''' When Status is False, only Indice 3 copies Retorno2 into txUnNeg; the other lookups change
    ''' nothing. When Status is True, each Indice fills its own fields.
    ''' </summary>
    Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change
        If Status = False Then

            If Indice = 3 Then
                txUnNeg.Text = PL1.Retorno2
            End If

            Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
            Exit Sub

        End If

        Select Case Indice
            Case 0
                ' Setting the code fires txCodBenef_Change, which enables the plan picker in
                ' insert mode and may pre-fill txRepasse.
                txCodBenef.Text = PL1.Retorno1
                lblBenef.Caption = PL1.Retorno2

            Case 1
                txCodPlano.Text = PL1.Retorno1
                lblPlano.Caption = PL1.Retorno2

                cbFaixa.Enabled = True

                cbFaixa.Clear()

                With oPlnVlr
                    .CodEmpresa = CR77Lib.P_EmpBenef
                    .CodBeneficio = txCodBenef.Text
                    .CodPlano = txCodPlano.Text
                    .TipoBeneficiario = S_ZenbeTra.P_opcTipoBeneficiario
                    .MontaSet(1)

                    ' A Retorno of 1 right after MontaSet is handled as an error: message 540 is
                    ' shown, the edit area is cleared and Save is disabled.
                    If .Retorno = 1 Then
                        CR77Lib.oErr.CR_Msg(540, vbCritical, "Crítica")
                        lfLoading = True
                        sLimpaTela(False)
                        cmdSalva.Enabled = False
                        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
                        Exit Sub
                    End If

                    Do While .Retorno = 0

                        cbFaixa.AddItem("Faixa " & CStr(.NroFaixa) & " - (Valor: " & VB6Methods.Format6(.Valor, "#,##0.00000", 0, 0) & ")", -1)
                        .LeProximo()

                    Loop

                    If cbFaixa.ListCount > 0 Then
                        ' The first item is preselected, so faixa position 0 is saved unless the
                        ' user picks another one.
                        cbFaixa.ListIndex = 0
                    End If

                End With
            Case 2
                ' Cases 2 and 3 take Retorno2 rather than Retorno1.
                txRepasse.Text = PL1.Retorno2
            Case 3
                txUnNeg.Text = PL1.Retorno2
        End Select

        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
    End Sub


    Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError

        ' Resets the pointer left as an hourglass by cmdPlst_Click.
        CR77Lib.oErr.CR_TrataErros(CodErro, Descricao, 16, "Picklist")
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault

    End Sub

    Private Sub txCodBenef_Change() Handles txCodBenef.Change
        ' This runs only in insert mode for changes made outside the lfLoading sections, which in
        ' practice means the benefit returned by PL1.
        If Not lfLoading And lfModoEdicao = 1 Then
            cmdPlst(1).Enabled = True
        End If

        'Carga automsc do Local Repasse
        If txCodBenef.Text = "001" Then
            ' This pre-fill runs even while lfLoading is True: "001" sets the fixed value "272",
            ' and "013" or "015" copy the benefit code. Outside loading, the change to txRepasse
            ' also enables Save.
            txRepasse.Text = "272"
        End If
        If txCodBenef.Text = "013" Or txCodBenef.Text = "015" Then
            txRepasse.Text = txCodBenef.Text
        End If

    End Sub

    Private Sub txCodPlano_Change() Handles txCodPlano.Change

        If Not lfLoading Then
            cmdSalva.Enabled = True
            cmdCancela.Enabled = True
        End If

    End Sub

    Private Sub txRepasse_Change() Handles txRepasse.Change

        If Not lfLoading Then
            cmdSalva.Enabled = True
            cmdCancela.Enabled = True
        End If

    End Sub

    Private Sub txUnNeg_Change() Handles txUnNeg.Change

        If Not lfLoading Then
            cmdSalva.Enabled = True
            cmdCancela.Enabled = True
        End If

    End Sub

    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload

    End Sub
End Class
