' Prepares the registration form for a given mode. Mode 2 clears it for a new entry, and every
' other mode loads the current row of COL_ds into the text boxes, masked boxes, option buttons and
' check boxes. Both paths set lfLoading and the 21 lfloadingMsk flags to True before changing the
' controls, and set lfLoading back to False when done. The person type read from the row is
' resolved through oTpPess and copied into S_ZenbeTra. The status bar panels, lfModoEdicao, lfTbVz
' and cmdFoto then show which mode the form ended in.
Partial Friend Class sCadBasico
    Inherits VBLibrary.VB6Form

#Region "Bas_Show"
    ''' <summary>
    ''' pModo 2 clears the form and returns early. The Select has no Case Else, so every other
    ''' value, including 3 and 4, goes on to load the record.
    ''' </summary>
    Private Sub sMostraTela(ByVal pModo As Short)
        Dim MaxFields As Short
        Dim lngIndex As Short

        Select Case pModo
            Case 2
                'MODO INCLUSAO
                lfModoEdicao = 1
                stBar.Panels.Item(1).Text = "Inclusão"

                ' lfTbVz stays True while no record is loaded; the loading path sets it to False
                ' at the end.
                lfTbVz = True

                Me.cmdOper.Item(1).Enabled = True
                Me.cmdOper.Item(2).Enabled = True

                ' Set before the masks and boxes are cleared and reset after the access frame is
                ' decided, so it covers every change this branch makes to the controls.
                lfLoading = True
                ' inicaliza variaveis de loading
                For MaxFields = 0 To 20
                    lfloadingMsk(MaxFields) = True
                Next MaxFields

                'desabilita o campo
                sLimpaMasc()
                ' Clears txCampo 1 to 66. Index 0 keeps the name Form_Load set from P_colNomePessoa.
                For lngIndex = 1 To 66
                    txCampo.Item(lngIndex).Text = ""
                Next lngIndex

                ' The photo button stays off during insertion; only a completed load enables it.
                cmdFoto.Enabled = False

                Me.txUsrID.Text = ""
                Me.txUsrPwd.Text = ""

                ' When inserting, only level 0 users get the access frame. The loading path also
                ' enables it for the user whose name matches the record's user ID.
                If HSIS.UsrNivel = 0 Then
                    frAcesso.Enabled = True
                Else
                    frAcesso.Enabled = False
                End If

                AlterouSenha = False

                lfLoading = False


                ' For the CST0001 customer setting, tab 1 opens only when P_colPesFisJur is 2, and
                ' tabs 2 to 7 are closed. Boxes 0 to 7, 63, 64 and 66, masked box 0 and several
                ' lookup buttons are disabled. This branch does not refresh P_colPesFisJur, so it
                ' holds whatever an earlier load left in S_ZenbeTra.
                If HSIS.CustomID = "CST0001" Then
                    If S_ZenbeTra.P_colPesFisJur = 2 Then
                        SSTab1.set_TabEnabled(1, True)
                    Else
                        SSTab1.set_TabEnabled(1, False)
                    End If
                    SSTab1.set_TabEnabled(2, False)
                    SSTab1.set_TabEnabled(3, False)
                    SSTab1.set_TabEnabled(4, False)
                    SSTab1.set_TabEnabled(5, False)
                    SSTab1.set_TabEnabled(6, False)
                    SSTab1.set_TabEnabled(7, False)
                    txCampo.Item(63).Enabled = False
                    txCampo.Item(64).Enabled = False
                    txCampo.Item(66).Enabled = False
                    txCampo.Item(0).Enabled = False
                    txCampo.Item(1).Enabled = False
                    txCampo.Item(2).Enabled = False
                    txCampo.Item(3).Enabled = False
                    txCampo.Item(4).Enabled = False
                    txCampo.Item(5).Enabled = False
                    txCampo.Item(6).Enabled = False
                    txCampo.Item(7).Enabled = False
                    txeCampo.Item(0).Enabled = False
                    cmdPlist.Item(13).Enabled = False
                    cmdPlist.Item(14).Enabled = False
                    cmdPlist.Item(16).Enabled = False
                    cmdPlist.Item(3).Enabled = False
                    cmdPlist.Item(0).Enabled = False
                    cmdPlist.Item(1).Enabled = False
                    cmdPlist.Item(2).Enabled = False

                End If
                Exit Sub

            Case 3
                'MODO ALTERACAO
                Me.cmdOper.Item(1).Enabled = False 'desabilita botao de exclusao
                Me.cmdOper.Item(2).Enabled = False 'desabilita botao de alteracao
            ' Consultation also disables cmdOper 1 and 2. lfModoEdicao keeps 1 if it is already 1
            ' and otherwise becomes 0 before loading continues.
            Case 4
                Me.cmdOper.Item(1).Enabled = False 'desabilita botao de exclusao
                Me.cmdOper.Item(2).Enabled = False 'desabilita botao de alteracao
                'MODO CONSULTA -> OBRIGATORIO HABILITACAO DO BOTAO DE ATUALIZACAO DE FOTO
                If lfModoEdicao <> 1 Then lfModoEdicao = 0
        End Select
        ' Set only after the Select, so errors raised in the insertion branch or in the cmdOper
        ' lines above are not routed to TrataErro.
        On Error GoTo TrataErro
        Me.MousePointer = vbHourglass

        ' Desliga Rotina de Validação
        lfLoading = True
        ' Flags 0 to 20 are set one by one, so the array must have at least 21 entries.
        For MaxFields = 0 To 20
            lfloadingMsk(MaxFields) = True
        Next MaxFields

        'desabilita o campo
        sLimpaMasc()
        'faz o load do campo tipo pessoa
        oTpPess.SetTotal = False
        ' The person type code comes from the current row, so COL_ds must be positioned on a
        ' record before this call.
        oTpPess.CodTipoPessoa = Me.COL_ds.Fields("prcTipoPessoa").Value
        oTpPess.MontaSet()
        ' A nonzero Retorno stops the load. The message is shown, and the pointer and lfLoading
        ' are restored by hand because this exit skips TrataExit. Controls already cleared by
        ' sLimpaMasc stay cleared, and the status bar keeps its previous text.
        If oTpPess.Retorno <> 0 Then
            ' ERRO AO ABRIR TP. PESSOA
            lngIndex = oErr.CR_Msg(45, vbCritical, "Tipo de Pessoa")
            Me.MousePointer = vbDefault
            lfLoading = False
            Exit Sub
        End If

        ' Copies the resolved type into S_ZenbeTra; the CST0001 check in the insertion branch
        ' reads P_colPesFisJur from these values.
        S_ZenbeTra.P_colCodAgrupMatr = oTpPess.CodAgrupMatr
        S_ZenbeTra.P_colTipoPessoa = oTpPess.CodTipoPessoa
        S_ZenbeTra.P_colPesFisJur = oTpPess.TipoFisJur
        S_ZenbeTra.P_colPesFisCadastro = oTpPess.PesFisCadastro
        ' A kind of 2 forces the reduced registration. For example, TipoFisJur 2 with
        ' PesFisCadastro 1 makes P_colPesFisCadastro 2, and panel 5 then shows Reduzido.
        If S_ZenbeTra.P_colPesFisJur = 2 Then S_ZenbeTra.P_colPesFisCadastro = 2
        ' Joins code and denomination with a dash: code 3 with denomination X gives "3-X", which
        ' panel 3 shows.
        S_ZenbeTra.P_colTpPesExt = oTpPess.CodTipoPessoa & "-" & oTpPess.Denominacao

        stBar.Panels.Item(2).Text = Me.COL_ds.Fields("prcNroFilial").Value ' CODIGO DA FILIAL
        stBar.Panels.Item(3).Text = S_ZenbeTra.P_colTpPesExt ' TIPO DE PESSOA
        ' Panel 4 is set to Fisica whatever the person kind.
        stBar.Panels.Item(4).Text = "Fisica"  ' MATRIZ
        If S_ZenbeTra.P_colPesFisCadastro = 2 Then 'FISICA REDUZIDO
            stBar.Panels.Item(5).Text = "Reduzido"
        Else
            stBar.Panels.Item(5).Text = "Normal"
        End If

        ' The record key is kept both in lCodPreCad and in S_ZenbeTra.P_CodPreCad.
        lCodPreCad = Me.COL_ds.Fields("prccodprecad").Value
        S_ZenbeTra.P_CodPreCad = lCodPreCad

        ' All six captions are blanked first. Five are then refilled from the row's lookup
        ' columns, while lblEsp stays blank here.
        Me.lblEsp.Caption = ""
        Me.lblEstCiv.Caption = ""
        Me.lblNacion.Caption = ""
        Me.lblGrauInstr.Caption = ""
        Me.lblNacMae.Caption = ""
        Me.lblNacPai.Caption = ""

        ' Each column value is prefixed with "" so that the Text property receives it as a string.
        ' Almost all boxes below follow the same pattern.
        Me.txCampo.Item(22).Text = "" & Me.COL_ds.Fields("prcEndRua").Value
        Me.txCampo.Item(23).Text = "" & Me.COL_ds.Fields("prcEndNumero").Value
        Me.txCampo.Item(24).Text = "" & Me.COL_ds.Fields("prcEndComplem").Value
        Me.txCampo.Item(58).Text = "" & Me.COL_ds.Fields("prcEndBairro").Value
        Me.txCampo.Item(25).Text = "" & Me.COL_ds.Fields("prcEndCidade").Value
        Me.txCampo.Item(26).Text = "" & Me.COL_ds.Fields("prcEndEstado").Value
        Me.txeCampo.Item(6).Text = "" & Me.COL_ds.Fields("prcEndCEP").Value
        Me.txCampo.Item(27).Text = "" & Me.COL_ds.Fields("prcTelefone").Value
        Me.txCampo.Item(28).Text = "" & Me.COL_ds.Fields("prcRamal").Value
        Me.txCampo.Item(29).Text = "" & Me.COL_ds.Fields("prcFax").Value
        Me.txCampo.Item(59).Text = "" & Me.COL_ds.Fields("prcEmail").Value
        Me.txCampo.Item(60).Text = "" & Me.COL_ds.Fields("prcLocalizacao").Value
        Me.txCampo.Item(61).Text = "" & Me.COL_ds.Fields("prcTelComercial").Value

        Me.txCampo.Item(62).Text = "" & Me.COL_ds.Fields("prcTelCelular").Value

        Me.txCampo.Item(63).Text = "" & Me.COL_ds.Fields("prcCodEmpresa").Value
        Me.txCampo.Item(64).Text = "" & Me.COL_ds.Fields("prcNroFilial").Value
        Me.txCampo.Item(65).Text = "" & Me.COL_ds.Fields("prcCodLote").Value
        Me.txCampo.Item(66).Text = "" & Me.COL_ds.Fields("prcTipoPessoa").Value

        Me.txUsrID.Text = "" & Me.COL_ds.Fields("prcUserID").Value
        Me.txUsrPwd.Text = "" & Me.COL_ds.Fields("prcUserPwd").Value

        ' The access frame is enabled for level 0, or when the loaded user ID equals the signed-in
        ' user name. A user whose name matches the record therefore gets the frame without level
        ' 0.
        If (HSIS.UsrNivel = 0) Or (Me.txUsrID.Text = HSIS.UsrNome) Then
            frAcesso.Enabled = True
        Else
            frAcesso.Enabled = False
        End If


        ' Unlike the lines around them, the full name and the birth date are assigned without the
        ' "" prefix, so the raw column value goes straight to the control.
        Me.txCampo.Item(0).Text = Me.COL_ds.Fields("prcNomeExtenso").Value
        Me.txCampo.Item(1).Text = "" & Me.COL_ds.Fields("prcNomeReduzido").Value
        Me.txeCampo.Item(0).Text = Me.COL_ds.Fields("prcDataNascim").Value
        Me.txCampo.Item(2).Text = "" & Me.COL_ds.Fields("prcLocalNascim").Value
        Me.txCampo.Item(3).Text = "" & Me.COL_ds.Fields("prcEstadoNascim").Value
        Me.txCampo.Item(4).Text = "" & Me.COL_ds.Fields("prcEstadoCivil").Value
        Me.txCampo.Item(5).Text = "" & Me.COL_ds.Fields("prcNacionalidade").Value
        Me.txCampo.Item(6).Text = "" & Me.COL_ds.Fields("prcGrauInstrucao").Value

        Me.lblEstCiv.Caption = "" & Me.COL_ds.Fields("ECV").Value
        Me.lblNacion.Caption = "" & Me.COL_ds.Fields("NAC").Value
        Me.lblGrauInstr.Caption = "" & Me.COL_ds.Fields("GRI").Value

        ' Sex code "0" selects option 1; any other value selects option 0.
        If Me.COL_ds.Fields("prcSexo").Value = "0" Then
            Me.opOpc.Item(1).Value = True
        Else
            Me.opOpc.Item(0).Value = True
        End If
        Me.txCampo.Item(7).Text = "" & Me.COL_ds.Fields("prcProfissao").Value
        Me.txCampo.Item(9).Text = "" & Me.COL_ds.Fields("prcNroRegProfis").Value
        Me.txCampo.Item(8).Text = "" & Me.COL_ds.Fields("prcProfisNomeConselho").Value
        Me.txCampo.Item(11).Text = "" & Me.COL_ds.Fields("prcProfisSiglaConselho").Value
        Me.txCampo.Item(10).Text = "" & Me.COL_ds.Fields("prcProfisRegiaoConselho").Value
        Me.txCampo.Item(16).Text = "" & Me.COL_ds.Fields("prcNomeMae").Value
        Me.txCampo.Item(17).Text = "" & Me.COL_ds.Fields("prcProfissaoMae").Value
        Me.txCampo.Item(18).Text = "" & Me.COL_ds.Fields("prcNacionalMae").Value
        Me.txCampo.Item(19).Text = "" & Me.COL_ds.Fields("prcNomePai").Value
        Me.txCampo.Item(20).Text = "" & Me.COL_ds.Fields("prcProfissaoPai").Value
        Me.txCampo.Item(21).Text = "" & Me.COL_ds.Fields("prcNacionalPai").Value

        Me.lblNacMae.Caption = "" & Me.COL_ds.Fields("NacMae").Value
        Me.lblNacPai.Caption = "" & Me.COL_ds.Fields("NacPai").Value

        Me.txeCampo.Item(7).Text = "" & Me.COL_ds.Fields("prcDINumero").Value
        Me.txeCampo.Item(8).Text = "" & Me.COL_ds.Fields("prcDIDtEmissao").Value
        Me.txCampo.Item(30).Text = "" & Me.COL_ds.Fields("prcDIOrgaoEmissor").Value
        Me.txCampo.Item(31).Text = "" & Me.COL_ds.Fields("prcDIEstado").Value
        Me.txeCampo.Item(12).Text = "" & Me.COL_ds.Fields("prcPISNumeroDigito").Value
        Me.txeCampo.Item(13).Text = "" & Me.COL_ds.Fields("prcPISDtCadastram").Value
        Me.txCampo.Item(43).Text = "" & Me.COL_ds.Fields("prcPISCodBanco").Value
        Me.txCampo.Item(44).Text = "" & Me.COL_ds.Fields("prcPISDescrBanco").Value
        Me.txeCampo.Item(20).Text = "" & Me.COL_ds.Fields("prcCPFNumeroDigito").Value
        Me.txCampo.Item(45).Text = "" & Me.COL_ds.Fields("prcCTPSNumero").Value
        Me.txCampo.Item(46).Text = "" & Me.COL_ds.Fields("prcCTPSSerie").Value
        Me.txeCampo.Item(14).Text = "" & Me.COL_ds.Fields("prcCTPSDtEmissao").Value
        Me.txCampo.Item(47).Text = "" & Me.COL_ds.Fields("prcCTPSEstado").Value
        Me.txCampo.Item(32).Text = "" & Me.COL_ds.Fields("prcTENumero").Value
        Me.txCampo.Item(33).Text = "" & Me.COL_ds.Fields("prcTEZona").Value
        Me.txCampo.Item(34).Text = "" & Me.COL_ds.Fields("prcTESecao").Value
        Me.txeCampo.Item(9).Text = "" & Me.COL_ds.Fields("prcTEDtEmissao").Value
        Me.txCampo.Item(35).Text = "" & Me.COL_ds.Fields("prcTEEstado").Value
        Me.txCampo.Item(36).Text = "" & Me.COL_ds.Fields("prcCMNumero").Value
        Me.txCampo.Item(37).Text = "" & Me.COL_ds.Fields("prcCMEspecie").Value
        Me.txCampo.Item(38).Text = "" & Me.COL_ds.Fields("prcCMCategoria").Value
        Me.txCampo.Item(39).Text = "" & Me.COL_ds.Fields("prcCMTpDispensa").Value
        Me.txeCampo.Item(10).Text = "" & Me.COL_ds.Fields("prcCMDtEmissao").Value
        Me.txCampo.Item(40).Text = "" & Me.COL_ds.Fields("prcCMEstado").Value
        Me.txCampo.Item(41).Text = "" & Me.COL_ds.Fields("prcCNHNumero").Value
        Me.txCampo.Item(42).Text = "" & Me.COL_ds.Fields("prcCNHCategoria").Value
        Me.txeCampo.Item(11).Text = "" & Me.COL_ds.Fields("prcCNHDtVencimento").Value

        ' The 0 prefix turns an empty value into "0" and 72 into "072", a leading zero that keeps
        ' the number, before CR_fFormataValor formats it. Height, weight and shoe size use this;
        ' the other physical fields are plain text.
        Me.txCampo.Item(51).Text = oLib.CR_fFormataValor(0 & Me.COL_ds.Fields("prcFisAltura").Value)
        Me.txCampo.Item(52).Text = oLib.CR_fFormataValor(0 & Me.COL_ds.Fields("prcFisPeso").Value)
        Me.txCampo.Item(53).Text = "" & Me.COL_ds.Fields("prcFisCorCabelo").Value
        Me.txCampo.Item(54).Text = "" & Me.COL_ds.Fields("prcFisCorOlhos").Value
        Me.txCampo.Item(55).Text = "" & Me.COL_ds.Fields("prcManequim").Value
        Me.txCampo.Item(56).Text = oLib.CR_fFormataValor(0 & Me.COL_ds.Fields("prcNumeroCalcado").Value)
        Me.txCampo.Item(57).Text = "" & Me.COL_ds.Fields("prcTpFtrSangue").Value

        ' Zero selects option 4; any other value selects option 5.
        If Me.COL_ds.Fields("prcDoador").Value = 0 Then
            Me.opOpc.Item(4).Value = True
        Else
            Me.opOpc.Item(5).Value = True
        End If

        ' Tests the option just set, not the column. For non-donors the last donation date is
        ' cleared and locked; otherwise it is enabled and loaded.
        If Me.opOpc.Item(4).Value Then
            Me.txeCampo.Item(19).Text = ""
            Me.txeCampo.Item(19).Enabled = False

        Else
            Me.txeCampo.Item(19).Enabled = True
            Me.txeCampo.Item(19).Text = "" & Me.COL_ds.Fields("prcDataUltimaDoacao").Value
        End If


        ' Null is tested first so the comparisons below never see it, and a null code gets the
        ' same result as code 0.
        If Not IsDBNull(Me.COL_ds.Fields("prcDeficFisico").Value) Then
            ' Codes 5 to 7 check box 2 and select option 8, 9 or 10. Code 1 checks the box with no
            ' option selected, codes 2 to 4 select the same options with the box unchecked, and
            ' code 0 unchecks the box and clears all three. Any other code, such as 8, leaves the
            ' controls as they were.
            If Me.COL_ds.Fields("prcDeficFisico").Value = 5 Then 'deficiente fisico
                Me.chkOpc.Item(2).Value = VBLibrary.VBRUN.CheckBoxConstants.vbChecked
                Me.opOpc.Item(8).Value = True
            ElseIf Me.COL_ds.Fields("prcDeficFisico").Value = 6 Then 'deficiente auditivo
                Me.chkOpc.Item(2).Value = VBLibrary.VBRUN.CheckBoxConstants.vbChecked
                Me.opOpc.Item(9).Value = True
            ElseIf Me.COL_ds.Fields("prcDeficFisico").Value = 7 Then 'deficiente visual
                Me.chkOpc.Item(2).Value = VBLibrary.VBRUN.CheckBoxConstants.vbChecked
                Me.opOpc.Item(10).Value = True
            ElseIf Me.COL_ds.Fields("prcDeficFisico").Value = 1 Then
                Me.chkOpc.Item(2).Value = VBLibrary.VBRUN.CheckBoxConstants.vbChecked
                Me.opOpc.Item(8).Value = False
                Me.opOpc.Item(9).Value = False
                Me.opOpc.Item(10).Value = False
            ElseIf Me.COL_ds.Fields("prcDeficFisico").Value = 2 Then
                Me.chkOpc.Item(2).Value = VBLibrary.VBRUN.CheckBoxConstants.vbUnchecked
                Me.opOpc.Item(8).Value = True
            ElseIf Me.COL_ds.Fields("prcDeficFisico").Value = 3 Then 'auditivo
                Me.chkOpc.Item(2).Value = VBLibrary.VBRUN.CheckBoxConstants.vbUnchecked
                Me.opOpc.Item(9).Value = True
            ElseIf Me.COL_ds.Fields("prcDeficFisico").Value = 4 Then 'visual
                Me.chkOpc.Item(2).Value = VBLibrary.VBRUN.CheckBoxConstants.vbUnchecked
                Me.opOpc.Item(10).Value = True
            ElseIf Me.COL_ds.Fields("prcDeficFisico").Value = 0 Then 'nao possui
                Me.chkOpc.Item(2).Value = VBLibrary.VBRUN.CheckBoxConstants.vbUnchecked
                Me.opOpc.Item(8).Value = False
                Me.opOpc.Item(9).Value = False
                Me.opOpc.Item(10).Value = False
            End If

        Else
            Me.chkOpc.Item(2).Value = VBLibrary.VBRUN.CheckBoxConstants.vbUnchecked
            Me.opOpc.Item(8).Value = False
            Me.opOpc.Item(9).Value = False
            Me.opOpc.Item(10).Value = False
        End If

        Me.txCampo.Item(48).Text = "" & Me.COL_ds.Fields("prcEstrangCartNro").Value
        Me.txCampo.Item(49).Text = "" & Me.COL_ds.Fields("prcEstrangRENro").Value
        Me.txCampo.Item(50).Text = "" & Me.COL_ds.Fields("prcDecreto").Value

        ' Both check boxes take the column value directly, with no null test or conversion.
        Me.chkOpc.Item(0).Value = Me.COL_ds.Fields("prcNaturalizado").Value
        Me.chkOpc.Item(1).Value = Me.COL_ds.Fields("prcCasadoBras").Value
        ' Visa type 1 selects option 2; any other value selects option 3.
        If Me.COL_ds.Fields("prcTpVisto").Value = 1 Then
            Me.opOpc.Item(2).Value = True
        Else
            Me.opOpc.Item(3).Value = True
        End If

        Me.txeCampo.Item(15).Text = "" & Me.COL_ds.Fields("prcDtChegada").Value
        Me.txeCampo.Item(16).Text = "" & Me.COL_ds.Fields("prcVenctoVisto").Value
        Me.txeCampo.Item(17).Text = "" & Me.COL_ds.Fields("prcVenctoCTPS").Value
        Me.txeCampo.Item(18).Text = "" & Me.COL_ds.Fields("prcVenctoDI").Value


        ' The photo button is enabled only after every field above has loaded.
        cmdFoto.Enabled = True


        stBar.Panels.Item(1).Text = "Edição"
        ' Reaching this point sets lfModoEdicao to 0 in every mode but insertion, whatever Case 4
        ' left there.
        lfModoEdicao = 0

        lfLoading = False
        lfTbVz = False

' A normal finish also passes through here, so the pointer and lfLoading are restored both on
' success and after a handled error.
TrataExit:
        Me.MousePointer = vbDefault
        lfLoading = False
        Exit Sub

TrataErro:
        ' CR_TrataErros decides the outcome. vbIgnore resumes at the statement after the failing
        ' one, so loading goes on with the next field; any other answer ends the load through
        ' TrataExit. lngIndex only holds that answer here.
        lngIndex = oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Exibição da Tela")
        If lngIndex = vbIgnore Then Resume Next
        Resume TrataExit
    End Sub
#End Region
End Class
