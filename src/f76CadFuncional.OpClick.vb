' Handles the click and double-click events of the form's option-button arrays. Unless lfLoading
' is set, the handlers that touch the toolbar disable its Cancel and Save buttons through
' CRTBAR1.CR_SetBotao. Double-click handlers clear the clicked option, so a group can be left with
' nothing chosen. Where a group feeds a form-level code (iTipoInclusaoContrato,
' iTipoEmpresaAprendiz, iTipoEmpresaTemporario), that code drops back to 0 once no option remains
' set. The employer-type groups switch a txeCampo field's mask between CgcMask and CpfMask after
' calling CR77Lib.oModObj.CR_fGetMascEdicao, and the vehicle group enables or clears fields 28 and
' 29.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports VBLibrary
Imports CRToolBar80
Partial Class f76CadFuncional
    Inherits VB6Form
    '----------------------------------------------------------------------------------------------
    'FORMATOS DE DOCUMENTOS
    '----------------------------------------------------------------------------------------------
    'P/CGC

    'P/CPF

    'Possui carro?

    'Tipo de Empresa ( Aprendiz)

    'Tipo de Empresa ( Temporario)

    'Tipo de Inclusao de Contrato

    Private Sub opESTpRegimeTrab_DblClick(ByRef Index As Short)
        ' While lfLoading is set, option changes skip the toolbar update; the same guard opens
        ' most handlers below.
        If lfLoading Then
            Exit Sub
        End If

        ' Any user change to this group sets both Cancel and Save to disabled status; the same
        ' pair of calls repeats in every guarded handler in this file.
        Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.TBCANCELAR, crEnumTBBotaoStatus.crTBBotaoStatusDisabled)
        Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.TBGRAVAR, crEnumTBBotaoStatus.crTBBotaoStatusDisabled)
        ' Setting the option to False on double-click lets the user leave the whole group empty,
        ' which a single click on an option button cannot do.
        opESTpRegimeTrab(Index).Value = False
    End Sub

    Private Sub opmotivoContratacao_Click(ByRef Index As Short)
        If lfLoading Then
            Exit Sub
        End If

        Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.TBCANCELAR, crEnumTBBotaoStatus.crTBBotaoStatusDisabled)
        Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.TBGRAVAR, crEnumTBBotaoStatus.crTBBotaoStatusDisabled)
    End Sub

    Private Sub opmotivoContratacao_DblClick(ByRef Index As Short)
        If lfLoading Then
            Exit Sub
        End If

        Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.TBCANCELAR, crEnumTBBotaoStatus.crTBBotaoStatusDisabled)
        Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.TBGRAVAR, crEnumTBBotaoStatus.crTBBotaoStatusDisabled)
        opmotivoContratacao(Index).Value = False
    End Sub

    Private Sub opNRESindNIF_Click(ByRef Index As Short)
        If lfLoading Then
            Exit Sub
        End If

        Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.TBCANCELAR, crEnumTBBotaoStatus.crTBBotaoStatusDisabled)
        Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.TBGRAVAR, crEnumTBBotaoStatus.crTBBotaoStatusDisabled)
    End Sub

    Private Sub opNRESindNIF_DblClick(ByRef Index As Short)
        If lfLoading Then
            Exit Sub
        End If

        Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.TBCANCELAR, crEnumTBBotaoStatus.crTBBotaoStatusDisabled)
        Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.TBGRAVAR, crEnumTBBotaoStatus.crTBBotaoStatusDisabled)
        opNRESindNIF(Index).Value = False
    End Sub

    Private Sub opPossuiCarro_Click(ByRef Index As Short)

        If lfLoading Then
            Exit Sub
        End If

        Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.TBCANCELAR, crEnumTBBotaoStatus.crTBBotaoStatusDisabled)
        Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.TBGRAVAR, crEnumTBBotaoStatus.crTBBotaoStatusDisabled)

        ' Index 1 is the no-vehicle option: fields 28 and 29 are disabled and emptied and
        ' lPossuiCarro becomes 2. Any other index enables both fields, sets lPossuiCarro to 1 and
        ' keeps whatever text they already held.
        If (Index = 1) Then 'NAO POSSUI VEICULO
            txeCampo(28).Enabled = False
            txeCampo(29).Enabled = False
            txeCampo(28).Text = ""
            txeCampo(29).Text = ""
            lPossuiCarro = 2
        Else 'POSSUI VEICULO
            txeCampo(28).Enabled = True
            txeCampo(29).Enabled = True
            lPossuiCarro = 1
        End If

    End Sub

    Private Sub opOpc_Click(ByRef Index As Short)

        If lfLoading Then Exit Sub

        ' opOpc stores no state; a click only changes the toolbar.
        Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.TBCANCELAR, crEnumTBBotaoStatus.crTBBotaoStatusDisabled)
        Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.TBGRAVAR, crEnumTBBotaoStatus.crTBBotaoStatusDisabled)

    End Sub

    Private Sub opReinPagtoJuizo_Click(ByRef Index As Short)
        If lfLoading Then Exit Sub

        Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.TBCANCELAR, crEnumTBBotaoStatus.crTBBotaoStatusDisabled)
        Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.TBGRAVAR, crEnumTBBotaoStatus.crTBBotaoStatusDisabled)
    End Sub

    Private Sub opReinPagtoJuizo_DblClick(ByRef Index As Short)
        If lfLoading Then Exit Sub

        Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.TBCANCELAR, crEnumTBBotaoStatus.crTBBotaoStatusDisabled)
        Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.TBGRAVAR, crEnumTBBotaoStatus.crTBBotaoStatusDisabled)
        opReinPagtoJuizo(Index).Value = False
    End Sub

    Private Sub OptionTPI_Click(ByRef Index As Short)

        ' The options are tested in order 0, 1, 2 and the first one set wins, giving codes 1 to 3;
        ' selecting option 1, for example, stores 2. If none is set, the previous code is kept.
        If OptionTPI(0).Value Then
            iTipoInclusaoContrato = 1
        ElseIf OptionTPI(1).Value Then
            iTipoInclusaoContrato = 2
        ElseIf OptionTPI(2).Value Then
            iTipoInclusaoContrato = 3
        End If

        ' The code is recorded before the lfLoading check, so selections made while loading still
        ' reach iTipoInclusaoContrato.
        If lfLoading Then Exit Sub

        Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.TBCANCELAR, crEnumTBBotaoStatus.crTBBotaoStatusDisabled)
        Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.TBGRAVAR, crEnumTBBotaoStatus.crTBBotaoStatusDisabled)

    End Sub

    Private Sub OptionTPI_DblClick(ByRef Index As Short)

        If lfLoading Then Exit Sub

        Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.TBCANCELAR, crEnumTBBotaoStatus.crTBBotaoStatusDisabled)
        Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.TBGRAVAR, crEnumTBBotaoStatus.crTBBotaoStatusDisabled)
        OptionTPI(Index).Value = False

        ' The code returns to 0 only when all three options are clear, so double-clicking an
        ' option that was not selected leaves the current code alone.
        If Not OptionTPI(0).Value And Not OptionTPI(1).Value And Not OptionTPI(2).Value Then
            iTipoInclusaoContrato = 0
        End If

    End Sub

    Private Sub opTpEmpAprendiz_Click(ByRef Index As Short)

        Dim ret As String
        ' Option 0 calls the mask routine with 4 and applies CgcMask to field 34, recording type
        ' 1. Option 1 calls it with 6 and applies CpfMask, recording type 2. The field takes the
        ' mask variable passed to that call, so the call comes first. With neither option set, the
        ' mask and type stay as they were.
        If opTpEmpAprendiz(0).Value Then

            ret = CR77Lib.oModObj.CR_fGetMascEdicao(4, "global", CgcMask, CgcFormat)

            txeCampo(34).Mask = CgcMask
            iTipoEmpresaAprendiz = 1

        ElseIf opTpEmpAprendiz(1).Value Then

            ret = CR77Lib.oModObj.CR_fGetMascEdicao(6, "global", CpfMask, CPFFormat)

            txeCampo(34).Mask = CpfMask
            iTipoEmpresaAprendiz = 2
        End If

        ' As with the inclusion type, the mask and type are set even while loading; only the
        ' toolbar change is skipped.
        If lfLoading Then Exit Sub
        Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.TBCANCELAR, crEnumTBBotaoStatus.crTBBotaoStatusDisabled)
        Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.TBGRAVAR, crEnumTBBotaoStatus.crTBBotaoStatusDisabled)

    End Sub

    Private Sub opTpEmpAprendiz_DblClick(ByRef Index As Short)

        If lfLoading Then Exit Sub

        Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.TBCANCELAR, crEnumTBBotaoStatus.crTBBotaoStatusDisabled)
        Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.TBGRAVAR, crEnumTBBotaoStatus.crTBBotaoStatusDisabled)
        opTpEmpAprendiz(Index).Value = False

        If Not opTpEmpAprendiz(0).Value And Not opTpEmpAprendiz(1).Value Then
            iTipoEmpresaAprendiz = 0
        End If

    End Sub

    Private Sub opTpEmpEmpregAnt_Click(ByRef Index As Short)

        ' Field 20 gets the same CgcMask/CpfMask switch, but no type code is stored, and there is
        ' no lfLoading guard or toolbar change.
        If opTpEmpEmpregAnt(0).Value Then

            Call CR77Lib.oModObj.CR_fGetMascEdicao(4, "global", CgcMask, CgcFormat)

            txeCampo(20).Mask = CgcMask

        ElseIf opTpEmpEmpregAnt(1).Value Then

            Call CR77Lib.oModObj.CR_fGetMascEdicao(6, "global", CpfMask, CPFFormat)

            txeCampo(20).Mask = CpfMask

        End If
    End Sub

    Private Sub opTpEmpSindical_Click(ByRef Index As Short)

        ' Field 14 gets the same mask switch as field 20, again without a stored type code or
        ' toolbar change.
        If opTpEmpSindical(0).Value Then

            Call CR77Lib.oModObj.CR_fGetMascEdicao(4, "global", CgcMask, CgcFormat)

            txeCampo(14).Mask = CgcMask

        ElseIf opTpEmpSindical(1).Value Then

            Call CR77Lib.oModObj.CR_fGetMascEdicao(6, "global", CpfMask, CPFFormat)

            txeCampo(14).Mask = CpfMask

        End If
    End Sub

    Private Sub opTpEmpEmpregAnt_DblClick(ByRef Index As Short)
        ' This handler runs even while lfLoading is set and leaves the toolbar untouched.
        opTpEmpEmpregAnt(Index).Value = False

        ' Once both options are clear, field 20 is emptied together with fields 51, 11 and 52.
        If Not opTpEmpEmpregAnt(0).Value And Not opTpEmpEmpregAnt(1).Value Then
            txeCampo(20).Text = ""
            txCampo(51).Text = ""
            txeCampo(11).Text = ""
            txCampo(52).Text = ""
        End If
    End Sub

    Private Sub opTpEmpSindical_DblClick(ByRef Index As Short)
        opTpEmpSindical(Index).Value = False

        ' Once both options are clear, field 14 is emptied together with fields 55, 15 and 54.
        If Not opTpEmpSindical(0).Value And Not opTpEmpSindical(1).Value Then
            txeCampo(14).Text = ""
            txCampo(55).Text = ""
            txeCampo(15).Text = ""
            txCampo(54).Text = ""
        End If
    End Sub

    Private Sub opTpEmpTemporario_Click(ByRef Index As Short)

        Dim ret As String
        ' Field 35 follows the apprentice pattern: option 0 gives CgcMask and type 1, option 1
        ' gives CpfMask and type 2.
        If opTpEmpTemporario(0).Value Then

            ret = CR77Lib.oModObj.CR_fGetMascEdicao(4, "global", CgcMask, CgcFormat)

            txeCampo(35).Mask = CgcMask
            iTipoEmpresaTemporario = 1

        ElseIf opTpEmpTemporario(1).Value Then

            ret = CR77Lib.oModObj.CR_fGetMascEdicao(6, "global", CpfMask, CPFFormat)

            txeCampo(35).Mask = CpfMask
            iTipoEmpresaTemporario = 2
        End If

        If lfLoading Then Exit Sub

        Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.TBCANCELAR, crEnumTBBotaoStatus.crTBBotaoStatusDisabled)
        Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.TBGRAVAR, crEnumTBBotaoStatus.crTBBotaoStatusDisabled)

    End Sub

    Private Sub opTpEmpTemporario_DblClick(ByRef Index As Short)

        If lfLoading Then Exit Sub

        Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.TBCANCELAR, crEnumTBBotaoStatus.crTBBotaoStatusDisabled)
        Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.TBGRAVAR, crEnumTBBotaoStatus.crTBBotaoStatusDisabled)
        opTpEmpTemporario(Index).Value = False

        ' The type returns to 0 only when neither option remains set.
        If Not opTpEmpTemporario(0).Value And Not opTpEmpTemporario(1).Value Then
            iTipoEmpresaTemporario = 0
        End If

    End Sub

    Private Sub opTpRegPrev_Click(ByRef Index As Short)

        ' The regime groups below hold no form-level code; their handlers only disable the toolbar
        ' buttons and, on double-click, clear the option.
        If lfLoading Then
            Exit Sub
        End If

        Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.TBCANCELAR, crEnumTBBotaoStatus.crTBBotaoStatusDisabled)
        Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.TBGRAVAR, crEnumTBBotaoStatus.crTBBotaoStatusDisabled)
    End Sub

    Private Sub opTpRegPrev_DblClick(ByRef Index As Short)

        If lfLoading Then
            Exit Sub
        End If

        Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.TBCANCELAR, crEnumTBBotaoStatus.crTBBotaoStatusDisabled)
        Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.TBGRAVAR, crEnumTBBotaoStatus.crTBBotaoStatusDisabled)
        opTpRegPrev(Index).Value = False
    End Sub

    Private Sub opTpRegTrab_Click(ByRef Index As Short)

        If lfLoading Then Exit Sub

        Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.TBCANCELAR, crEnumTBBotaoStatus.crTBBotaoStatusDisabled)
        Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.TBGRAVAR, crEnumTBBotaoStatus.crTBBotaoStatusDisabled)

    End Sub

    Private Sub opTpRegTrab_DblClick(ByRef Index As Short)
        If lfLoading Then Exit Sub

        Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.TBCANCELAR, crEnumTBBotaoStatus.crTBBotaoStatusDisabled)
        Call CRTBAR1.CR_SetBotao(crEnumTBBotoes.TBGRAVAR, crEnumTBBotaoStatus.crTBBotaoStatusDisabled)

        opTpRegTrab(Index).Value = False
    End Sub

End Class
