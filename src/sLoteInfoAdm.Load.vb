Imports VBLibrary
Imports VBLibrary.MSFlexGridLib

Partial Friend Class sLoteInfoAdm
	Inherits VBLibrary.VB6Form

	Private Sub cmdExcBen_Click() Handles cmdExcBen.Click
		' Runtime errors are ignored here, so the outcome of a delete is known only through
		' Retorno.
		On Error Resume Next

        ' Without the delete privilege the handler returns before any prompt. The button stays
        ' enabled and the cursor is untouched.
        If Not CR_f76ChecaUsrPriv(lsUsrPrivInd, P_excluir, 0) Then Exit Sub

        Dim rst As Short

        ' This compares HSIS.CustomID, the same property Form_Load uses to decide field
        ' visibility.
        If HSIS.CustomID = "CST0001" Then
                ' Type "1" is the holder. Per the message, deleting it removes every beneficiary
                ' of this benefit, so it gets its own confirmation and bulk deletion.
                If txBeneficiario.Text = "1" Then
                    rst = VBLibrary.VB6Methods.MsgBox6("A exclusão do titular implicará na exclusão dos demais beneficiários para este benefício" & Chr(10) & Chr(10) & "Confirma?", _
                               MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, Nothing)
                    ' Declining refreshes the grid and still passes through NormalExit, so the row
                    ' must be selected again.
                    If rst = MsgBoxResult.No Then
                        sMostraGridBenef()
                        GoTo NormalExit
                    End If
                    'UPGRADE_NOTE: Object oBnfOpAdm may not be destroyed until it is garbage collected. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6E35BFF6-CD74-4B09-9689-3E1A43DF8969"'
                    With oBnfOpAdm
                        .CodPreCad = 0
                        .NroDependente = 0
                        .CodBeneficio = txCodBenef.Text
                        .CodLote = sCodLote
                        ' Exclui(2) is called with only the benefit and the lot set and the
                        ' pre-registration and dependent numbers at 0. If Retorno is nonzero,
                        ' execution continues to the single-row Exclui(0) below without asking
                        ' again.
                        .Exclui(2)
                        If .Retorno = 0 Then
                            sMostraGridBenef()
                            GoTo NormalExit
                        End If
                    End With
                Else
                    ' Declining here exits before the hourglass is set, so neither the cursor nor
                    ' the button state changes.
                    If oErr.CR_Msg(12, 292, "Confirmação") = MsgBoxResult.Yes Then
                    Else
                        Exit Sub
                    End If
                End If
            Else
                If oErr.CR_Msg(12, 292, "Confirmação") = MsgBoxResult.Yes Then
                Else
                    Exit Sub
                End If
            End If

        MousePointer = VBRUN.MousePointerConstants.vbHourglass
        'UPGRADE_NOTE: Object oBnfOpAdm may not be destroyed until it is garbage collected. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6E35BFF6-CD74-4B09-9689-3E1A43DF8969"'
        With oBnfOpAdm
            ' Exclui(0) takes every key from the edit fields filled by grBnfDep_Click. The fields
            ' must therefore still reflect the row that was clicked, which is why cmdExcBen is
            ' enabled only there.
            .CodPreCad = 0
            .NroDependente = 0
            .CodBeneficio = txCodBenef.Text
            .CodPlano = txCodPlano.Text
            .LocalRepasse = txRepasse.Text
            .Negociacao = txUnNeg.Text
            .CodLote = sCodLote
            .TipoBeneficiario = txBeneficiario.Text
            .Exclui(0)
            ' The grid is reloaded only when Retorno is 0. On failure the old rows stay visible,
            ' but the button is still disabled below.
            If .Retorno = 0 Then sMostraGridBenef()
        End With

NormalExit:
        ' Every path that reaches this label disables deletion until another row is clicked,
        ' because the edit fields may no longer match a row.
        cmdExcBen.Enabled = False
        MousePointer = VBRUN.MousePointerConstants.vbDefault

    End Sub

	'UPGRADE_WARNING: Event CRMATR1.Erro may fire when form is initialized. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="88B12AE1-6DE0-48A0-86F1-60C0686C026A"'
	Private Sub CRMATR1_Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal Onde As String, ByVal Tipo As Short) Handles CRMATR1.Erro
        'UPGRADE_NOTE: The return value of function oerr.Cr_ExibeErros is not used and was removed. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="EF7F40F4-D4A3-44FD-A84C-4FCCA26E5B56"'
        oErr.CR_ExibeErros(CodErro, Descricao, vbCritical, "Seleção de Matrícula", Tipo)
		MousePointer = VBRUN.MousePointerConstants.vbDefault
	End Sub


    Private Sub CRMATR1_Resposta(ByVal Status As Boolean) Handles CRMATR1.Resposta
        VBLibrary.VB6Methods.DoEvents6()
        If Status Then
            lCodPessoaSup = CRMATR1.CR_oCodPessoa
        Else
            ' -1 marks "no person selected" for lCodPessoaSup.
            lCodPessoaSup = -1
        End If

        'configurar os botões quando tiver nova resposta do Matric
        If (lfLoading Or lfTbVz) Then Exit Sub
        If S_Filhacad(1).Modo = 1 Then Exit Sub

        ' Modo 1 is kept as it is. Otherwise the screen switches to mode 2 and swaps the visible
        ' command buttons, the same way opOpc_Click does.
        S_Filhacad(1).Modo = 2

        cmdoper(2).Visible = False
        cmdoper(4).Visible = True
        cmdoper(1).Visible = False
        cmdoper(3).Visible = True

    End Sub

	Private Sub Form_Activate() Handles Me.Activate
		On Error Resume Next

        SSTab1.Tab = nroTab
        MousePointer = VBRUN.MousePointerConstants.vbDefault
    End Sub

	Private Sub Form_Load() Handles MyBase.Load
		Dim lindex As Short

        setaHelpContextID(Me)
        'UPGRADE_WARNING: Couldn't resolve default property of object MDIiSFrm.Icon. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
        Icon = FMDI.Icon

		' The handler is installed only after the icon is set, so failures before this line are
		' not routed to Trata_Erro.
		On Error GoTo Trata_Erro
		MousePointer = VBRUN.MousePointerConstants.vbHourglass

		'UPGRADE_NOTE: Object oTpPess may not be destroyed until it is garbage collected. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6E35BFF6-CD74-4B09-9689-3E1A43DF8969"'
		With oTpPess
            'UPGRADE_WARNING: Couldn't resolve default property of object oTpPess.BD. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
            SetaConexao(.BD)

        End With

        '--- Privado
        'UPGRADE_NOTE: Object oLoteInfo may not be destroyed until it is garbage collected. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6E35BFF6-CD74-4B09-9689-3E1A43DF8969"'
        With oLoteInfo
            'UPGRADE_WARNING: Couldn't resolve default property of object oLoteInfo.BD. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
            SetaConexao(.BD)

        End With

        'UPGRADE_WARNING: Couldn't resolve default property of object oLoteInfo.TipoBanco. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
        oLoteInfo.TipoBanco = HSIS.BDClasse
        'UPGRADE_NOTE: Object oCmpUsuAdm may not be destroyed until it is garbage collected. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6E35BFF6-CD74-4B09-9689-3E1A43DF8969"'
        With oCmpUsuAdm
            'UPGRADE_WARNING: Couldn't resolve default property of object oCmpUsuAdm.BD. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
            SetaConexao(.BD)

        End With
        'UPGRADE_WARNING: Couldn't resolve default property of object oCmpUsuAdm.TipoBanco. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
        oCmpUsuAdm.TipoBanco = HSIS.BDClasse

        'UPGRADE_NOTE: Object oBnfOpAdm may not be destroyed until it is garbage collected. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6E35BFF6-CD74-4B09-9689-3E1A43DF8969"'
        With oBnfOpAdm
            'UPGRADE_WARNING: Couldn't resolve default property of object oBnfOpAdm.BD. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
            SetaConexao(.BD)

        End With
        'UPGRADE_WARNING: Couldn't resolve default property of object oBnfOpAdm.TipoBanco. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
        oBnfOpAdm.TipoBanco = HSIS.BDClasse


        'UPGRADE_WARNING: Form property Form.Top was upgraded to vb6Form.Top which has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="0EED2493-6D0D-4D1B-BDD3-0741EE06EFF7"'
        Top = 45
        'UPGRADE_WARNING: Form property Form.Left was upgraded to vb6Form.Left which has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="0EED2493-6D0D-4D1B-BDD3-0741EE06EFF7"'
        Left = 45

        nroTab = 0


        VBLibrary.VB6Methods.DoEvents6()

        'UPGRADE_WARNING: Couldn't resolve default property of object oFAD.CR_fGetOpcaoModulo(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
        ' *** Quantos grupos multiplos há?
        If CR77Lib.oFAD.CR_fGetOpcaoModulo(3, 3, sVincMultplGRupoCargo) Then
        End If

        If CR77Lib.oFAD.CR_fGetParametrosSistema(0, "", 0, 4, CR77Lib.I_sArgRet) Then
        End If

        ' An empty result defaults to 0. Val also yields 0 for non-numeric text and keeps only a
        ' leading number, so "12abc" gives 12.
        If CR77Lib.I_sArgRet <> "" Then P_tbsParGbl4 = Val(CR77Lib.I_sArgRet) Else P_tbsParGbl4 = 0
        S_Filhacad(1).Modo = 0
        ' This is set so that CRMATR1_Resposta ignores responses fired while the form is still
        ' being built.
        lfTbVz = True
        For lindex = 0 To 9
            lfloadingMsk(lindex) = True
        Next

        '--- Matricula
        If oModObj.CR_fGetMascEdicao(9, "global", LotacMask, Lotacformat) > 0 Then
            oErr.CR_Msg(33, vbCritical, "Crítica")
            cmdoper(0).Enabled = False
            GoTo NormalExit
        Else
            cmdoper(0).Enabled = True
        End If

        With MATRIC
            .Cadastro = 1
            .Pessoa = 1
            .Situacao = 0
            .Candidato = 0
            .PermiteSelecao = True
        End With

        'UPGRADE_WARNING: Couldn't resolve default property of object CRMATR1. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
        If CR_fStartMATRIC(CRMATR1) Then

        End If

        sMontaSql(0)

        'UPGRADE_NOTE: Object LIA_ds may not be destroyed until it is garbage collected. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6E35BFF6-CD74-4B09-9689-3E1A43DF8969"'
        LIA_ds = HSIS.BDConexao.Execute(Sql)

        ' With no rows, sCodLote is not assigned here. Otherwise it comes from the first row, and
        ' both deletion paths send it as the lot key.
        If LIA_ds.EOF Then
            sMostraTela((2))
        Else
            sCodLote = LIA_ds.Fields("liaCodLote").Value
            sMostraTela((3))
        End If
        S_Filhacad(1).Status = 0
        'UPGRADE_NOTE: Object oGratPess may not be destroyed until it is garbage collected. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6E35BFF6-CD74-4B09-9689-3E1A43DF8969"'
        With oGratPess
            'UPGRADE_WARNING: Couldn't resolve default property of object oGratPess.BD. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
            SetaConexao(.BD)

        End With

        'UPGRADE_WARNING: Couldn't resolve default property of object oGratPess.TipoBanco. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
        oGratPess.TipoBanco = HSIS.BDClasse

        '------------------------------
        '-- MONTAGEM DO GRID DE COTACAO

        'UPGRADE_WARNING: Couldn't resolve default property of object grCot.SelectionMode. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
        grCot.SelectionMode = 1

        grCot.FixedCols = 0
        grCot.Cols = 5
        ' The number of rows is derived from the control height. For example, 3000 / 285 = 10.53
        ' gives 11 rows after conversion.
        grCot.Rows = grCot.Height / 285

        grCot.set_FixedAlignment(0, AlignmentSettings.flexAlignLeftBottom)
        grCot.set_FixedAlignment(1, AlignmentSettings.flexAlignLeftBottom)
        grCot.set_FixedAlignment(2, AlignmentSettings.flexAlignLeftBottom)
        grCot.set_FixedAlignment(3, AlignmentSettings.flexAlignLeftBottom)
        grCot.set_FixedAlignment(4, AlignmentSettings.flexAlignLeftBottom)

        grCot.set_ColWidth(0, 960)
        grCot.set_ColWidth(1, 1500)
        grCot.set_ColWidth(2, 960)
        grCot.set_ColWidth(3, 1215)
        grCot.set_ColWidth(4, 600)

        grCot.Row = 0
        grCot.Col = 0
        grCot.Text = "Gratif."
        grCot.Col = 1
        grCot.Text = "Valor"
        grCot.Col = 2
        grCot.Text = "Tabela"
        grCot.Col = 3
        grCot.Text = "Vigencia"
        grCot.Col = 4
        grCot.Text = "Rubr."

        sMontaGrid()

        '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
        '---------------------------------- FIXO PRIVADO -------------------------------------------------------

        '----- Fixo do Privado ------------------------------------------------
        'UPGRADE_WARNING: Couldn't resolve default property of object grCua.SelectionMode. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
        grCua.SelectionMode = 1
        grCua.FixedCols = 0
        ' Both privilege checks read lsUsrPrivInd. It is assigned only here, so an earlier failure
        ' leaves it unset.
        lsUsrPrivInd = P_colUsrPrivInd

        grCua.Cols = 3
        grCua.Rows = grCua.Height / 230

        grCua.set_FixedAlignment(0, AlignmentSettings.flexAlignLeftBottom)
        grCua.set_FixedAlignment(1, AlignmentSettings.flexAlignLeftBottom)
        grCua.set_FixedAlignment(2, AlignmentSettings.flexAlignLeftBottom)
        grCua.set_ColWidth(0, 750)
        grCua.set_ColWidth(1, 2500)
        grCua.set_ColWidth(2, 3750)

        grCua.Row = 0
        grCua.Col = 0
        grCua.Text = "#"
        grCua.Col = 1
        grCua.Text = "Nome do Campo"
        grCua.Col = 2
        grCua.Text = "Conteúdo"

        sMostraGrid()

        ' Only for this CustomID are the transfer and negotiation fields and their pick buttons
        ' cmdPlist(33) and (34) shown.
        If HSIS.CustomID = "CST0001" Then
            'UPGRADE_WARNING: Couldn't resolve default property of object txRepasse.Visible. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
            txRepasse.Visible = True
            'UPGRADE_WARNING: Couldn't resolve default property of object lblRepasse.Visible. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
            lblRepasse.Visible = True
            'UPGRADE_WARNING: Couldn't resolve default property of object cmdPlist.Visible. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
            cmdPlist(33).Visible = True 'Repasse
            'UPGRADE_WARNING: Couldn't resolve default property of object txUnNeg.Visible. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
            txUnNeg.Visible = True
            'UPGRADE_WARNING: Couldn't resolve default property of object lblUnNeg.Visible. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
            lblUnNeg.Visible = True
            'UPGRADE_WARNING: Couldn't resolve default property of object cmdPlist.Visible. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
            cmdPlist(34).Visible = True 'Negociação
        Else
            'UPGRADE_WARNING: Couldn't resolve default property of object txRepasse.Visible. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
            txRepasse.Visible = False
            'UPGRADE_WARNING: Couldn't resolve default property of object lblRepasse.Visible. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
            lblRepasse.Visible = False
            'UPGRADE_WARNING: Couldn't resolve default property of object cmdPlist.Visible. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
            cmdPlist(33).Visible = False 'Repasse
            'UPGRADE_WARNING: Couldn't resolve default property of object txUnNeg.Visible. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
            txUnNeg.Visible = False
            'UPGRADE_WARNING: Couldn't resolve default property of object lblUnNeg.Visible. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
            lblUnNeg.Visible = False
            'UPGRADE_WARNING: Couldn't resolve default property of object cmdPlist.Visible. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
            cmdPlist(34).Visible = False 'Negociação
        End If

        'UPGRADE_NOTE: Object oPlanoValor may not be destroyed until it is garbage collected. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6E35BFF6-CD74-4B09-9689-3E1A43DF8969"'
        With oPlanoValor
            'UPGRADE_WARNING: Couldn't resolve default property of object oPlanoValor.BD. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
            SetaConexao(.BD)

        End With
        'UPGRADE_WARNING: Couldn't resolve default property of object oPlanoValor.TipoBanco. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
        oPlanoValor.TipoBanco = HSIS.BDClasse


        With grBnfDep
            'UPGRADE_WARNING: Couldn't resolve default property of object grBnfDep.Rows. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
            .Rows = .Height / 230
            ' grBnfDep_Click reads columns 0 to 9 by position, so the column order here must match
            ' what it expects.
            .Cols = 10
            .FixedRows = 1
            .FixedCols = 0
            .Row = 0
            .Col = 0
            .set_FixedAlignment(0, AlignmentSettings.flexAlignCenterCenter)
            .set_ColWidth(0, 1000)
            .Text = "Beneficiário"
            .Col = 1
            .set_FixedAlignment(1, AlignmentSettings.flexAlignCenterCenter)
            .set_ColWidth(1, 2500)
            .Text = "Denom. Beneficiario"
            .Col = 2
            .set_FixedAlignment(2, AlignmentSettings.flexAlignCenterCenter)
            .set_ColWidth(2, 850)
            .Text = "Cd. Benef."
            .Col = 3
            .set_FixedAlignment(3, AlignmentSettings.flexAlignCenterCenter)
            .set_ColWidth(3, 2500)
            .Text = "Denom. Benefício"
            .Col = 4
            .set_FixedAlignment(4, AlignmentSettings.flexAlignCenterCenter)
            .set_ColWidth(4, 850)
            .Text = "Plano"
            .Col = 5
            .set_FixedAlignment(5, AlignmentSettings.flexAlignCenterCenter)
            .set_ColWidth(5, 2500)
            .Text = "Denom. Plano"
            .Col = 6
            .set_FixedAlignment(6, AlignmentSettings.flexAlignCenterCenter)
            .set_ColWidth(6, 850)
            .Text = "Faixa(*)"
            .Col = 7
            .set_FixedAlignment(7, AlignmentSettings.flexAlignCenterCenter)
            .set_ColWidth(7, 850)
            .Text = "Repasse"
            .Col = 8
            .set_FixedAlignment(8, AlignmentSettings.flexAlignCenterCenter)
            .set_ColWidth(8, 950)
            .Text = "Negociação"
            .Col = 9
            .set_FixedAlignment(9, AlignmentSettings.flexAlignCenterCenter)
            .set_ColWidth(9, 850)
            .Text = "Aut."
        End With

        sMostraGridBenef()

        MousePointer = VBRUN.MousePointerConstants.vbDefault

        Exit Sub

' Errors are reported and the form stays open, possibly only partly initialised.
Trata_Erro:
        oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Busca")
        MousePointer = VBRUN.MousePointerConstants.vbDefault
        Exit Sub

' This is reached only when the edit mask fails, and it closes the form.
NormalExit:
        MousePointer = VBRUN.MousePointerConstants.vbDefault
        VBLibrary.VB6Methods.Unload6(Me)
        Exit Sub
        Resume
    End Sub


    Private Sub Form_QueryUnload(ByRef Cancel As Short, ByRef UnloadMode As Short) Handles Me.QueryUnload
        On Error Resume Next

        ' A nonzero Modo means an edit is pending. Answering Yes runs cmdOper_Click(4) and cancels
        ' the close. Any other answer lets the form close without it.
        If S_Filhacad(1).Modo <> 0 Then
            If oErr.CR_Msg(1, 36, "Aviso") = vbYes Then
                cmdOper_Click((4))
                Cancel = True
            End If
        End If

    End Sub


    Private Sub Form_Unload(ByRef Cancel As Short) Handles Me.Unload
        On Error Resume Next

        MousePointer = VBRUN.MousePointerConstants.vbHourglass

        ' The recordset is closed only if Form_Load got as far as opening it.
        If LIA_ds IsNot Nothing Then LIA_ds.Close()
        'UPGRADE_NOTE: Object LIA_ds may not be destroyed until it is garbage collected. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6E35BFF6-CD74-4B09-9689-3E1A43DF8969"'
        LIA_ds = Nothing
        Sql = ""
        S_Filhacad(1).Modo = 0

        MousePointer = VBRUN.MousePointerConstants.vbDefault

        ' This clears any error left behind by On Error Resume Next above.
        Err.Number = 0

    End Sub


    Private Sub grBnfDep_Click() Handles grBnfDep.Click

        ' This blocks opOpc_Click while controls are filled programmatically, so loading a row is
        ' not counted as a user edit. Every exit path below must reset it.
        lfLoading = True

        With grBnfDep
            .Col = 0
            ' An empty column 0 means a blank filler row, because the grid has more rows than
            ' data. The fields are cleared and deletion is disabled.
            If .Text = "" Then
                cmdExcBen.Enabled = False
                sLimpaTela(False)
                lfLoading = False
                Exit Sub
            End If
        End With

        MousePointer = VBRUN.MousePointerConstants.vbHourglass

        sLimpaTela(True)
        frEdicao.Enabled = True
        frEdicao.Caption = "Edição"


        lfModoEdicao = 0
        cmdPlist(30).Enabled = False 'sBeneficiarios

        cbFaixa.Clear()

        With grBnfDep
            .Col = 0
            txBeneficiario.Text = .Text
            .Col = 1
            lblBeneficiario.Caption = .Text
            .Col = 2
            txCodBenef.Text = .Text
            .Col = 3
            lblBenef.Caption = .Text
            .Col = 4
            txCodPlano.Text = .Text
            .Col = 5
            lblPlano.Caption = .Text

            ' Column 6 is selected before the inner With so that the later .Text at the ListIndex
            ' step reads the band cell of grBnfDep, not a property of oPlanoValor.
            .Col = 6
            'UPGRADE_NOTE: Object oPlanoValor may not be destroyed until it is garbage collected. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6E35BFF6-CD74-4B09-9689-3E1A43DF8969"'
            With oPlanoValor
                .CodEmpresa = P_EmpBenef ' empresa da faixa de valor
                .CodBeneficio = txCodBenef.Text
                .CodPlano = txCodPlano.Text
                .TipoBeneficiario = txBeneficiario.Text
                .MontaSet(1) ' Busca recordset com todas as faixas (edição)


                ' The loop ends when Retorno is nonzero. If there are no bands, the combo stays
                ' empty and ListIndex is not set.
                While .Retorno = 0
                    ' For example, a value of 1234.5 is shown as "1,234.50000", with the
                    ' separators taken from the current culture.
                    cbFaixa.AddItem("Faixa " & .NroFaixa & " - (Valor: " & VBLibrary.VB6Methods.Format6(.Valor, "#,##0.00000", 0, 0) & ")", -1)
                    .LeProximo()
                End While
            End With

            If cbFaixa.ListCount > 0 Then
                ' The grid's column 6 holds the band, which is used directly as a zero-based
                ' ListIndex. It must match the order in which MontaSet(1) returns bands. For
                ' example, a cell of "2" selects the third item.
                cbFaixa.ListIndex = Val(.Text)
            End If
            '        &&&&&&& Beneficiário para Alteração =================================================================
            With P_BnfAlt
                .CodBenef = txCodBenef.Text
                .DenomBnf = lblBenef.Caption
                .CodPlano = txCodPlano.Text
                .DenomPln = lblPlano.Caption
                .CodFaixa = cbFaixa.ListIndex
                .TitFaixa = cbFaixa.Text
                .NroDepend = P_opcNroBeneficiario
            End With

            .Col = 7
            txRepasse.Text = .Text

            .Col = 8
            txUnNeg.Text = .Text

            .Col = 9
            If .Text = "Sim" Then
                chkEnquadramento.Value = VBRUN.CheckBoxConstants.vbChecked
            Else
                chkEnquadramento.Value = VBRUN.CheckBoxConstants.vbUnchecked
            End If

            ' Deletion is enabled only after all key fields are filled, because cmdExcBen_Click
            ' reads them.
            cmdExcBen.Enabled = True

            lfLoading = False

            MousePointer = VBRUN.MousePointerConstants.vbDefault

            ' selecionar a linha toda
            .Col = 0
            ' Extending ColSel to the last column highlights the whole row.
            .ColSel = .Cols - 1
        End With

    End Sub

    Private Sub grCot_Click() Handles grCot.Click

        With grCot
            'se clicar fora da area (independentemente da coluna)
            '... essa condição nunca ocorrerá, pois quando a área está vazia (em branco)
            '... não permite o acesso as colunas

            .Col = 0
            If .Text = "" Then cmdCancel_Click() : Exit Sub

            P_gpsCodGratif = .Text

            .Col = 1
            ' CDbl parses the value using the current culture's separators.
            P_gpsValor = CDbl(.Text)

            .Col = 2
            P_gpsCodTabGtf = .Text

            .Col = 3
            P_gpsDtCompetencia = .Text
        End With

        ' Selecting a quotation row enables removal and cancel and disables insertion until
        ' cancel.
        cmdExclui.Enabled = True
        cmdCancel.Enabled = True
        cmdInclui.Enabled = False

        With grCot
            .Col = 0
            .ColSel = .Cols - 1
        End With
    End Sub

    Private Sub GrCua_DblClick() Handles grCua.DblClick

        With grCua
            .Col = 0
            ' Blank rows are ignored before the privilege check, so clicking empty space triggers
            ' no privilege message.
            If Trim(.Text) = "" Then
                Exit Sub
            End If
        End With

        On Error GoTo Trata_Erro

        If Not CR_f76ChecaUsrPriv(lsUsrPrivInd, P_alterar, 0) Then
            Exit Sub
        End If

        MousePointer = VBRUN.MousePointerConstants.vbHourglass

        With grCua
            .Col = 0
            ' The sequence must fit a Short. Larger or non-numeric text raises an error, which
            ' goes to Trata_Erro.
            P_colNroSeql = CShort(.Text)
            .Col = 1
            P_colNomeParam = .Text
            .Col = 2
        End With

        'UPGRADE_NOTE: Object oCmpUsuAdm may not be destroyed until it is garbage collected. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6E35BFF6-CD74-4B09-9689-3E1A43DF8969"'
        With oCmpUsuAdm
            .BuscaEstrut(P_colNroSeql)
            P_colTipoCampo = oCmpUsuAdm.UsuTipoCampo
            P_colTamCampo = oCmpUsuAdm.UsuTamanhoCampo
            ' Only field type 2 carries decimals. Every other type passes 0.
            If oCmpUsuAdm.UsuTipoCampo = 2 Then
                P_colDecimais = oCmpUsuAdm.UsuDecimais
            Else
                P_colDecimais = 0
            End If
        End With
        P_CodPreCad = 0

        ' The editor is modal, so the grid is reloaded only after it closes, to show the saved
        ' value.
        sEdCadCmpus.Show(1, Nothing)

        VBLibrary.VB6Methods.DoEvents6()

        Me.Refresh()
        sMostraGrid()


        MousePointer = VBRUN.MousePointerConstants.vbDefault


        Exit Sub

Trata_Erro:
        oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Atualização")

        MousePointer = VBRUN.MousePointerConstants.vbDefault


    End Sub

	Private Sub opOpc_Click(ByRef Index As Short)
		If lfLoading Then Exit Sub

        cmdoper(4).Enabled = True
        cmdoper(3).Enabled = True
        S_Filhacad(1).Status = -1

        ' Status and the enabled buttons are updated even in Modo 1. Only the visibility swap is
        ' skipped.
        If S_Filhacad(1).Modo = 1 Then Exit Sub

        S_Filhacad(1).Modo = 2

        ' ---- Modo de Edição ----------

        cmdoper(2).Visible = False
        cmdoper(4).Visible = True

        cmdoper(1).Visible = False
        cmdoper(3).Visible = True

    End Sub
End Class
