' Editing logic for the lot screen: focus routing for invalid fields, handlers that mark the open
' child record as changed, a small edit frame for beneficiary, plan and band values, and adding or
' deleting oGratPess records with rollback on failure. lfLoading is the shared guard: code that
' fills or clears controls sets it to -1 first and back to 0 afterwards, so change handlers do not
' treat the update as a user edit. The handlers set S_Filhacad(1).Modo to 2, unless it is 1, and
' set the CRTBAR1 toolbar buttons to match. After adding or deleting a record, sMontaGrid is
' called to refresh the list, and sMostraGrid fills grCua with user-field values.
Option Strict Off
Option Explicit On

Imports VBLibrary
Imports VBLibrary.VB6Methods
Partial Friend Class f77LoteInfoAdmESocial
	Inherits VBLibrary.VB6Form
	'
	' Declaracao
	'
	'

    Public WithEvents txRepasse As VBLibrary.VB6TextBox
    ''' <summary>
    ''' sLimpaTela blanks all five text boxes and all three labels below, so any new control added
    ''' to the edit frame needs clearing there as well.
    ''' </summary>
    Public WithEvents txUnNeg As VBLibrary.VB6TextBox
    Public WithEvents txBeneficiario As VBLibrary.VB6TextBox
    Public WithEvents cbFaixa As VBLibrary.VB6ComboBox
    Public WithEvents txCodPlano As VBLibrary.VB6TextBox
    Public WithEvents txCodBenef As VBLibrary.VB6TextBox
    Public WithEvents cmdSalva As VBLibrary.VB6CommandButton
    Public WithEvents cmdCancela As VBLibrary.VB6CommandButton
    Public WithEvents lblBeneficiario As VBLibrary.VB6Label
    Public WithEvents lblBenef As VBLibrary.VB6Label
    Public WithEvents lblPlano As VBLibrary.VB6Label
	'
	Private Sub sSetaFoco(pGrupo As Short, pCampo As Short, pNMsg As Short)
		' If a SetFocus or control index fails, it is skipped silently, so a message already shown
		' is never followed by a runtime error.
		On Error Resume Next
		'
		If pNMsg > 0 Then oErr.CR_Msg(pNMsg, 16, "Crítica")
		' Group 0 addresses the txCampo array; any other group addresses txeCampo.
		If pGrupo = 0 Then
			' Picks the tab that holds the field. And binds tighter than Or, so 24 goes to tab 2.
			' Field 29 is caught by its own branch before the 28–34 range, so it goes to tab 3
			' while 28 and 30–34 go to tab 4. Field 23 and anything above 42 leave the tab
			' unchanged.
			If pCampo <= 5 Then
				SSTab1.Tab = 0
            ElseIf pCampo >= 6 And pCampo <= 14 Then
                SSTab1.Tab = 1
            ElseIf pCampo >= 15 And pCampo <= 22 Or pCampo = 24 Then
                SSTab1.Tab = 2
            ElseIf pCampo >= 25 And pCampo <= 27 Then
                SSTab1.Tab = 3
            ElseIf pCampo = 29 Then
                SSTab1.Tab = 3
            ElseIf pCampo >= 28 And pCampo <= 34 Then
                SSTab1.Tab = 4
            ElseIf pCampo >= 35 And pCampo <= 38 Then
                SSTab1.Tab = 6
            ElseIf pCampo >= 39 And pCampo <= 41 Then
                SSTab1.Tab = 7
            ElseIf pCampo = 42 Then
                SSTab1.Tab = 3
            End If
			' A disabled text box gets its focus moved to its lookup button in cmdPlist. Fields
			' with no Case here, such as 1, 9–13 or 33, get no focus at all.
			If txCampo(pCampo).Enabled Then
				txCampo(pCampo).SetFocus
			Else
                'Inserir aqui tambem; Caso adicionar um campo c/ botão;
                Select Case pCampo
                    Case 0
                        cmdPlist.Item(13).SetFocus()
                    Case 2
                        cmdPlist.Item(22).SetFocus()
                    Case 3
                        cmdPlist.Item(23).SetFocus()
                    Case 4
                        cmdPlist.Item(0).SetFocus()
                    Case 5
                        cmdPlist.Item(24).SetFocus()
                    Case 6
                        cmdPlist.Item(27).SetFocus()
                    Case 7
                        cmdPlist.Item(26).SetFocus()
                    Case 8
                        cmdPlist.Item(25).SetFocus()
                    Case 14
                        cmdPlist.Item(12).SetFocus()
                    Case 15, 16, 17, 18, 19, 20, 21
                        ' Consecutive fields map by offset: 15 gives button 1 and 21 gives button
                        ' 7.
                        cmdPlist.Item(pCampo - 14).SetFocus()
                    Case 22
                        cmdPlist.Item(28).SetFocus()
                    Case 24
                        cmdPlist.Item(29).SetFocus()
                    Case 25
                        cmdPlist.Item(10).SetFocus()
                    Case 26
                        cmdPlist.Item(11).SetFocus()
                    Case 28
                        cmdPlist.Item(14).SetFocus()
                    Case 32
                        cmdPlist.Item(9).SetFocus()
                    Case 34
                        cmdPlist.Item(15).SetFocus()
                    Case 35, 36, 37
                        ' Offset 19: 35 gives button 16 and 37 gives button 18.
                        cmdPlist.Item(pCampo - 19).SetFocus()
                    Case 38
                        cmdPlist.Item(8).SetFocus()
                    Case 39, 40, 41
                        ' Offset 20: 39 gives button 19 and 41 gives button 21.
                        cmdPlist.Item(pCampo - 20).SetFocus()

                End Select
			End If
		Else
			' For the second group, field 0 is on tab 1 and fields 1–3 are on tab 2; other fields
			' keep the current tab.
			If pCampo = 0 Then
				SSTab1.Tab = 1
			ElseIf pCampo >= 1 And pCampo <= 3 Then
				SSTab1.Tab = 2
			End If
			txeCampo(pCampo).SetFocus
		End If
	End Sub
	'-- Handles de Componentes ------------------------------------------------------------------------------------------------------------------------------------------------------------------------------    


    Private Sub cbESIndAdmissao_Change() Handles cbESIndAdmissao.Change
        ' Ignored while loading or when lfTbVz is set, and a record in Modo 1 keeps its mode.
        ' Otherwise the record becomes Modo 2, with Inclui and Reseta enabled and Exclui and
        ' Altera disabled. The next four handlers repeat this rule.
        If lfLoading Or lfTbVz Then Exit Sub
        If S_Filhacad(1).Modo = 1 Then Exit Sub
        S_Filhacad(1).Modo = 2
        CRTBAR1.CR_SetBotao(crTBBTExclui, CR_DESABILITADO)
        CRTBAR1.CR_SetBotao(crTBBTInclui, CR_ABILITADO)
        CRTBAR1.CR_SetBotao(crTBBTReseta, CR_ABILITADO)
        CRTBAR1.CR_SetBotao(crTBBTAltera, CR_DESABILITADO)
    End Sub


    ''' <summary>
    ''' Same rule as cbESIndAdmissao_Change, raised on Click instead of Change.
    ''' </summary>
    Private Sub cbESIndMV_Click() Handles cbESIndMV.Click
        If lfLoading Or lfTbVz Then Exit Sub
        If S_Filhacad(1).Modo = 1 Then Exit Sub
        S_Filhacad(1).Modo = 2
        CRTBAR1.CR_SetBotao(crTBBTExclui, CR_DESABILITADO)
        CRTBAR1.CR_SetBotao(crTBBTInclui, CR_ABILITADO)
        CRTBAR1.CR_SetBotao(crTBBTReseta, CR_ABILITADO)
        CRTBAR1.CR_SetBotao(crTBBTAltera, CR_DESABILITADO)
    End Sub


    Private Sub cbESIndSimples_Change() Handles cbESIndSimples.Change
        If lfLoading Or lfTbVz Then Exit Sub
        If S_Filhacad(1).Modo = 1 Then Exit Sub
        S_Filhacad(1).Modo = 2
        CRTBAR1.CR_SetBotao(crTBBTExclui, CR_DESABILITADO)
        CRTBAR1.CR_SetBotao(crTBBTInclui, CR_ABILITADO)
        CRTBAR1.CR_SetBotao(crTBBTReseta, CR_ABILITADO)
        CRTBAR1.CR_SetBotao(crTBBTAltera, CR_DESABILITADO)
    End Sub


    Private Sub cbESTpAdmissao_Change() Handles cbESTpAdmissao.Change
        If lfLoading Or lfTbVz Then Exit Sub
        If S_Filhacad(1).Modo = 1 Then Exit Sub
        S_Filhacad(1).Modo = 2
        CRTBAR1.CR_SetBotao(crTBBTExclui, CR_DESABILITADO)
        CRTBAR1.CR_SetBotao(crTBBTInclui, CR_ABILITADO)
        CRTBAR1.CR_SetBotao(crTBBTReseta, CR_ABILITADO)
        CRTBAR1.CR_SetBotao(crTBBTAltera, CR_DESABILITADO)
    End Sub


    Private Sub cbESTpRegimePrev_Change() Handles cbESTpRegimePrev.Change
        If lfLoading Or lfTbVz Then Exit Sub
        If S_Filhacad(1).Modo = 1 Then Exit Sub
        S_Filhacad(1).Modo = 2
        CRTBAR1.CR_SetBotao(crTBBTExclui, CR_DESABILITADO)
        CRTBAR1.CR_SetBotao(crTBBTInclui, CR_ABILITADO)
        CRTBAR1.CR_SetBotao(crTBBTReseta, CR_ABILITADO)
        CRTBAR1.CR_SetBotao(crTBBTAltera, CR_DESABILITADO)
    End Sub


    ''' <summary>
    ''' Only user changes enable saving; sLimpaTela and cmdAtribui_Click hold lfLoading at -1 while
    ''' they touch cbFaixa.
    ''' </summary>
    Private Sub cbFaixa_Click() Handles cbFaixa.Click
        If Not lfLoading Then
            cmdSalva.Enabled = True
            cmdCancela.Enabled = True
        End If
    End Sub

    Private Sub cbNiveis_Click() Handles cbNiveis.Click
        ' Selecting list item 0 does nothing, not even a mode change. Selecting item 2 sets
        ' iNroNivel to 2.
        If cbNiveis.ListIndex <> 0 Then
            iNroNivel = cbNiveis.ListIndex
            lblNivel.Caption = iNroNivel

            ' This runs before the loading check, so txCampo(33) follows the list even while the
            ' screen is being filled.
            txCampo.Item(33).Text = Format6(cbNiveis.Text)
            If lfLoading Or lfTbVz Then Exit Sub
            If S_Filhacad(1).Modo = 1 Then Exit Sub
            S_Filhacad(1).Modo = 2
            CRTBAR1.CR_SetBotao(crTBBTExclui, CR_DESABILITADO)
            CRTBAR1.CR_SetBotao(crTBBTInclui, CR_ABILITADO)
            CRTBAR1.CR_SetBotao(crTBBTReseta, CR_ABILITADO)
            CRTBAR1.CR_SetBotao(crTBBTAltera, CR_DESABILITADO)
        End If
    End Sub


    Private Sub chkEnquadramento_Click() Handles chkEnquadramento.Click
        If Not lfLoading Then
            cmdSalva.Enabled = True
            cmdCancela.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Box 1 controls FrSexo and both opOpc buttons, whichever box raised the event; unchecking it
    ''' also clears both options.
    ''' </summary>
    Private Sub chkOpc_Click(ByRef Index As Short)
        '
        If chkOpc(1).Value = 0 Then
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
        '
        Select Case Index
            Case 6
                ' Box 6 enables lookup button 35. Unchecking it clears the field and label that
                ' button fills.
                If chkOpc(6).Value = 1 Then
                    Me.cmdPlist.Item(35).Enabled = True
                Else
                    Me.cmdPlist.Item(35).Enabled = False
                    Me.txCampo.Item(30).Text = ""
                    Me.lblNomeAlojamento.Caption = ""
                End If

        End Select
        '
        If lfLoading = 0 Then
            ' Habilita descongela
            CRTBAR1.CR_SetBotao(crTBBTInclui, CR_ABILITADO)
            CRTBAR1.CR_SetBotao(crTBBTReseta, CR_ABILITADO)
            ' Unlike the combo handlers, this also runs when lfTbVz is set, and it marks Status
            ' -1. In Modo 1 only Inclui and Reseta change; the other buttons keep their state.
            S_Filhacad(1).Status = -1
            If S_Filhacad(1).Modo <> 1 Then
                S_Filhacad(1).Modo = 2
                CRTBAR1.CR_SetBotao(crTBBTExclui, CR_DESABILITADO)
                CRTBAR1.CR_SetBotao(crTBBTInclui, CR_ABILITADO)
                CRTBAR1.CR_SetBotao(crTBBTAltera, CR_DESABILITADO)
                CRTBAR1.CR_SetBotao(crTBBTReseta, CR_ABILITADO)
            End If
        End If
    End Sub

    Private Sub cmdAtribui_Click() Handles cmdAtribui.Click

        ' Requires the save privilege and a non-blank lot code in txCampo(0); otherwise it shows
        ' message 13 on tab 0.
        If CR_f76ChecaUsrPriv(lsUsrPrivInd, crPrivGrava, 0) = False Then Exit Sub
        If Trim(txCampo.Item(0).Text) = "" Then
            oErr.CR_Msg(13, 64, "Crítica")
            SSTab1.Tab = 0 ' Expandido
            txCampo.Item(0).SetFocus()
            Exit Sub
        End If
        '
        lfLoading = -1
        ' sLimpaTela(True) opens the frame and enables cbFaixa, but inclusion then leaves cbFaixa
        ' disabled.
        Call sLimpaTela(True)
        frEdicao.Caption = "Inclusão"
        frEdicao.Enabled = True
        lfModoEdicao = 1 ' inclusao
        Me.cmdPlist.Item(32).Enabled = True
        txBeneficiario.Text = ""
        txCodBenef.Text = ""
        txCodPlano.Text = ""
        txRepasse.Text = ""
        txUnNeg.Text = ""
        cbFaixa.Enabled = False
        '
        lfLoading = 0
    End Sub
    ''' <summary>
    ''' True opens the edit frame and False closes it, disabling its three lookup buttons. Both
    ''' modes clear the combo, texts, labels, checkbox and the P_BnfAlt record, and disable
    ''' cmdExclui and cmdCancela. cmdSalva is left as it is.
    ''' </summary>
    Private Sub sLimpaTela(pModo As Boolean)

        cbFaixa.Clear()
        cbFaixa.ListIndex = -1
        If pModo = False Then
            frEdicao.Enabled = False
            frEdicao.Caption = "<<não selecionado>>"
            cmdPlist.Item(30).Enabled = False
            cmdPlist.Item(31).Enabled = False
            cmdPlist.Item(32).Enabled = False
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
        chkEnquadramento.Value = VBRUN.CheckBoxConstants.vbUnchecked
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
    Private Sub cmdCancela_Click() Handles cmdCancela.Click

        ' cmdSalva is disabled here because sLimpaTela does not touch it.
        lfLoading = -1
        Call sLimpaTela(False)
        cmdSalva.Enabled = False
        cmdCancela.Enabled = False
        lfLoading = 0
    End Sub
    Private Sub cmdExclui_Click() Handles cmdExclui.Click

        ' Needs the delete privilege and a lot code, and deletes only after a Yes to message 12.
        If CR_f76ChecaUsrPriv(lsUsrPrivInd, crPrivExclui, 0) = False Then Exit Sub
        Dim sErr As Short
        If Trim(txCampo.Item(0).Text) = "" Then
            oErr.CR_Msg(13, 64, "Crítica")
            SSTab1.Tab = 0 ' Expandido
            txCampo.Item(0).SetFocus()
        Else
            If oErr.CR_Msg(12, 292, "Exclusão") = MsgBoxResult.Yes Then
                On Error GoTo err_Exclui_1
                Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
                ' sErr tells err_Exclui_1 whether to roll back. It is -1 from just before the
                ' record is set up until the delete has returned without error.
                sErr = 0
                DoEvents6()
                sErr = -1
                With oGratPess
                    .CodPreCad = 0
                    .CodLote = txCampo.Item(0).Text
                    .CodTabela = P_gpsCodTabGtf
                    .CodGratificacao = P_gpsCodGratif
                    .DataVigencia = P_gpsDtCompetencia
                    ' The key is the lot code plus the P_gps table, gratification and competence
                    ' values set outside this form.
                    .Exclui(1)
                    If .Retorno Then
                        GoTo err_Exclui_2
                    End If
                    cmdExclui.Enabled = False
                    sErr = 0
                    ' A successful delete refreshes the list through sMontaGrid.
                    Call sMontaGrid()
                End With
err_Exclui_0:
                Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
                Exit Sub
err_Exclui_1:
                ' A runtime error rolls back only while sErr is set, then jumps to restore the
                ' pointer.
                If sErr Then
                    HSIS.BDConexao.RollbackTrans()
                End If
                sErr = 0
                Resume err_Exclui_0
err_Exclui_2:
                ' A nonzero Retorno always rolls back.
                HSIS.BDConexao.RollbackTrans()
                sErr = 0
                Resume err_Exclui_0
            End If
        End If
    End Sub
    ''' <summary>
    ''' Fills grCua with one row per oCmpUsuAdm field for the person-type code in txCampo(5):
    ''' sequence, field name and this lot's stored value.
    ''' </summary>
    Private Sub sMostraGrid()

        On Error GoTo err_Mostra_01
        Dim sCol As Short
        Dim sRow As Short
        Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
        '
        grCua.Rows = 1
        ' First cut to the header row, then sized to the visible height: a height of 2300 gives 10
        ' rows.
        grCua.Rows = CInt(grCua.Height / 230)
        With oCmpUsuAdm
            .BuscaEstrTpPessoa(txCampo.Item(5).Text)
            sRow = 1
            ' Retorno stays 0 while records remain; LeProximo moves to the next one.
            Do While .Retorno = 0
                grCua.Row = sRow
                sCol = ccColSeql
                grCua.Col = sCol
                grCua.ColAlignment(sCol) = MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
                grCua.Text = CStr(.UsuNroSeql)
                sCol = ccColDescr
                grCua.Col = sCol
                grCua.ColAlignment(sCol) = MSFlexGridLib.AlignmentSettings.flexAlignLeftTop
                grCua.Text = .UsuNomeCampo
                sCol = ccColConteudo
                grCua.Col = sCol
                grCua.ColAlignment(sCol) = MSFlexGridLib.AlignmentSettings.flexAlignLeftTop
                ' If no value is stored, the cell stays blank. Type 1 is text and type 3 is a
                ' dd/mm/yyyy date. Other types are numeric: with UsuDecimais 2 the mask is
                ' "#,##0.00", so 1234.5 shows as 1,234.50 under period-decimal settings.
                If .BuscaValorCmpUsr(0, .UsuNroSeql, sCodLote) = True Then
                    If .UsuTipoCampo = 1 Then
                        grCua.Text = .VcuString
                    ElseIf .UsuTipoCampo = 3 Then
                        grCua.Text = Format6(.VcuData, "dd/mm/yyyy")
                    Else
                        If .UsuDecimais = 0 Then
                            grCua.Text = CStr(.VcuValorInt)
                        Else
                            grCua.Text = Format6(.VcuValorDbl, "#,##0." & String6(.UsuDecimais, "0")) & ""
                        End If
                    End If
                Else
                    grCua.Text = ""
                End If
                sRow = sRow + 1
                ' Keeps a spare row. With 10 rows, after filling row 9 sRow becomes 10, so Rows
                ' grows to 11.
                If sRow > grCua.Rows - 1 Then grCua.Rows = sRow + 1
                .LeProximo()
            Loop
        End With
        '
err_Mostra_END:
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
        Exit Sub
        '-- Tratamento de erros de retorno ------------------------------------------------------------------------------------------------------------------------------------------------------------------
err_Mostra_01:
        ' Error 5 resumes at the next statement; any other error ends the fill.
        Select Case oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Exibição da tela")
            Case 5
                Resume Next
        End Select
        GoTo err_Mostra_END
    End Sub
    Private Sub cmdInclui_Click() Handles cmdInclui.Click
        If CR_f76ChecaUsrPriv(lsUsrPrivInd, crPrivGrava, 0) = False Then Exit Sub
        Dim sErr As Short
        If Trim(txCampo.Item(0).Text) = "" Then
            oErr.CR_Msg(13, 64, "Crítica")
            SSTab1.Tab = 0
            ' Here the focus goes to lookup button 13 instead of the lot text box.
            cmdPlist.Item(13).SetFocus()
        Else
            Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
            ' The modal dialog sets P_CodRetorno, and only a nonzero value goes on to save.
            f77GratifPessoa.Show(1, Nothing)

            DoEvents6()
            Refresh()
            If P_CodRetorno <> 0 Then
                On Error GoTo err_Inclui_1
                sErr = 0
                DoEvents6()
                sErr = -1
                With oGratPess
                    .CodPreCad = 0
                    .CodLote = txCampo.Item(0).Text
                    .CodTabela = P_gpsCodTabGtf
                    .CodGratificacao = P_gpsCodGratif
                    .DataVigencia = P_gpsDtCompetencia
                    .CodRubrica = P_gpsCodRub
                    ' BuscaChave runs on the assembled key before Salva(1).
                    .BuscaChave()
                    .Salva(1)
                    ' Returns above 2 are shown as message numbers before the rollback. Returns 1
                    ' and 2 roll back without a message.
                    If .Retorno > 2 Then
                        oErr.CR_Msg(.Retorno, 16, "Salva")
                        GoTo err_Inclui_2
                    End If
                    If .Retorno <> 0 Then
                        GoTo err_Inclui_2
                    End If
                    '
                End With
                sErr = 0
                Call sMontaGrid()
            End If
err_Inclui_0:
            Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
            Exit Sub
err_Inclui_1:
            If sErr Then
                HSIS.BDConexao.RollbackTrans()
            End If
            sErr = 0
            Resume err_Inclui_0
err_Inclui_2:
            ' This path reaches cleanup with GoTo instead of Resume.
            HSIS.BDConexao.RollbackTrans()
            GoTo err_Inclui_0
        End If
    End Sub
    ''' <summary>
    ''' A blank txCampo(33) becomes 0. Non-numeric text calls sSetaFoco with message 349, which
    ''' switches to tab 4 because 33 is in the 28–34 range.
    ''' </summary>
    Private Sub Salario()

        If Trim(txCampo.Item(33).Text) = "" Then
            txCampo.Item(33).Text = 0
        End If
        If Not IsNumeric6(txCampo.Item(33).Text) Then
            sSetaFoco(0, 33, 349)
        End If
    End Sub
End Class
