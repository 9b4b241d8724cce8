' Fills the functional registration form from a person's selection process. sBuscaProcSeletivo
' chooses where lotação and cargo come from: a PESSOA_CANDIDATO lookup through oProcSel when
' CustomID is "CST0027", otherwise the requisition values followed by fAlimentaCamposProcSel. It
' then loads salary type, schedule, bank and flags from oCandidato. fAlimentaCamposProcSel reads
' the joined selection-process and requisition row for mCodPessoa and mNroRequisicao, and may pass
' the salary to sEnquadraNivel, which selects a level in cbNiveis. Steps write to the same text
' boxes, labels and account mask (CtaCorrmask, sFormat), so a later step overwrites what an
' earlier one set.
Imports VB = Microsoft.VisualBasic
Imports VBLibrary
Imports VBLibrary.VBRUN
Imports ADODB
Imports System.Math
Imports CR77Lib
Imports CR77LibLogin
Imports AForge.Video.DirectShow
Imports System.Windows.Forms
Imports System.Drawing

Partial Friend Class f76CadFuncional
	Inherits VB6Form

    ''' <summary>
    ''' Any runtime error goes to TrataErro. If CR_TrataErros returns 5, execution resumes at the
    ''' line after the failing one. Otherwise it resumes at fimProcSel, which closes the recordset
    ''' and restores the cursor.
    ''' </summary>
    Private Sub sBuscaProcSeletivo(ByVal pCodPessoa As Integer)
        Dim Rst As ADODB.Recordset
        Dim iRetorno As Short
        Dim mSQL As String
        Dim sProcSeletivo As String
        On Error GoTo TrataErro
        Me.MousePointer = MousePointerConstants.vbHourglass
        mSQL = ""
        sProcSeletivo = ""
        ' Rst is assigned only in this branch. On the other path it stays Nothing, so the cleanup
        ' skips Close.
        If CR77LibLogin.HSIS.CustomID = "CST0027" Then
            mSQL = "SELECT pcaCodProcSeletivo FROM PESSOA_CANDIDATO"
            mSQL = mSQL & " WHERE pcaCodPessoa = " & pCodPessoa
            Rst = CR77LibLogin.HSIS.BDConexao.Execute(mSQL, , 0)
            ' With no candidate row, or a null process code, the method jumps straight to cleanup,
            ' and the oCandidato load below is skipped as well.
            If Rst.EOF Then GoTo fimProcSel
            If IsDBNull(Rst.Fields("pcaCodProcSeletivo").Value) Then GoTo fimProcSel
            sProcSeletivo = Rst.Fields("pcaCodProcSeletivo").Value
            With oProcSel
                .CodEmpresa = CR77LibLogin.HSIS.CodEmpresa
                .CodProcSeletivo = sProcSeletivo
                .TotalSet = False
                .MontaSet()
                ' Lotação and cargo are applied only when MontaSet leaves Retorno at 0.
                If .Retorno = 0 Then
                    lsCodLotac = .CodLotacao & ""
                    ' A blank lotação keeps whatever txCampo(0) already holds, but the label is
                    ' still refreshed from that box.
                    If Trim(lsCodLotac) <> "" Then
                        txCampo(0).Text = lsCodLotac
                    End If
                    lblLotac.Caption = CR_fGetNomeLotacao(P_EmpLotac_T, txCampo(0).Text)

                    txCampo(16).Text = .CodCargo
                    lblCargo.Caption = CR_f76GetNomeCargo(P_EmpCargo_T, txCampo(16).Text)
                    ' The level is reset to 0 whenever a cargo is applied, and lblNivel shows that
                    ' value.
                    iNroNivel = 0
                    lblNivel.Caption = CStr(iNroNivel)

                    ' When sVincMultplGRupoCargo is not "1", the group code is cleared before
                    ' sBuscaDadosCargo runs. With "1", this branch does not call sBuscaDadosCargo
                    ' at all.
                    If Trim(sVincMultplGRupoCargo) <> "1" Then
                        sCodGrupoCad = ""
                        sBuscaDadosCargo(txCampo(16).Text, sCodGrupoCad)
                    End If
                    P_crgDenominacao = lblCargo.Caption
                End If
            End With
        Else
            ' Appending "" turns a Nothing field into an empty string before Trim.
            lsCodLotac = mReqVagaCodLotacao & ""
            If Trim(lsCodLotac) <> "" Then
                txCampo(0).Text = lsCodLotac
            End If
            lblLotac.Caption = CR_fGetNomeLotacao(P_EmpLotac_T, txCampo(0).Text)
            txCampo(16).Text = mReqVagaCodCargo & ""
            lblCargo.Caption = CR_f76GetNomeCargo(P_EmpCargo_T, txCampo(16).Text)
            iNroNivel = 0
            lblNivel.Caption = CStr(iNroNivel)
            If Trim(sVincMultplGRupoCargo) <> "1" Then
                sCodGrupoCad = ""
                ' An empty cargo is skipped only when the setting is not "1". With "1",
                ' sBuscaDadosCargo is called with the current sCodGrupoCad, even for a blank
                ' cargo.
                If txCampo(16).Text.Trim <> "" Then
                    sBuscaDadosCargo(txCampo(16).Text, sCodGrupoCad)
                End If
            Else
                sBuscaDadosCargo(txCampo(16).Text, sCodGrupoCad)
            End If
            P_crgDenominacao = lblCargo.Caption
            ' Runs only on the non-CST0027 path and may fill schedule, salary and bank. The
            ' oCandidato block below can overwrite those fields again.
            fAlimentaCamposProcSel()
        End If
        ' The connection and database type must be set before MontaSet(0) reads the candidate.
        SetaConexao(oCandidato.BD)
        oCandidato.TipoBanco = HSIS.BDClasse
        With oCandidato
            .CodPessoa = pCodPessoa
            .TotalSet = False
            .MontaSet(0)
            If .Retorno = 0 Then
                ' Each candidate value overwrites the form only when it is not blank, so blank
                ' candidate fields keep what earlier steps set.
                If .TipoSalario.Trim <> "" Then
                    txCampo(3).Text = .TipoSalario
                    lblTpSal.Caption = CR_fGetDescrCarac("TIPOSAL", VB6SpecialMethods.ByVal6(Of String)(.TipoSalario))
                End If
                If .CodHorario.Trim <> "" Then
                    txCampo(11).Text = .CodHorario
                    lblHorar.Caption = CR_f76GetDescHorario(P_EmpHorar_T, txCampo(11).Text)
                    sCodGrupoHor = CR_f76GetCodGrupoHorario(P_EmpHorar, txCampo(11).Text)
                    lblGrupoHorar.Caption = "*** Grupo de Horário: " & sCodGrupoHor & " - " & CR_f76GetNomeGrupoHorario(P_EmpHorar, sCodGrupoHor)
                End If
                If Trim(.CodBancoPgto) <> "" Then
                    txCampo(7).Text = .CodBancoPgto
                    lblBanco.Caption = CR_fGetNomeBanco(txCampo(7).Text)
                    lblBanco.Caption = lblBanco.Caption & " - " & CR_fGetNomeAgencia(txCampo(7).Text)


                    ' The bank-specific mask is looked up first and the "global" mask second. If
                    ' both return nonzero, a message is shown and control jumps to cleanup, which
                    ' skips salary, flags and alojamento.
                    If CR_f76GetTipoBanco(.CodBancoPgto) = 1 Then  'CONTA BANCÁRIA
                        txeCampo(2).Enabled = True
                        If CR_fGetMascEdicao(3, .CodBancoPgto, CtaCorrmask, sFormat) <> 0 Then
                            If CR_fGetMascEdicao(3, "global", CtaCorrmask, sFormat) <> 0 Then
                                iRetorno = oErr.CR_Msg(mCdMsg0028, vbInformation + vbOKOnly, "Crítica")
                                GoTo fimProcSel
                            End If
                        End If
                    End If

                    If CR_f76GetTipoBanco(.CodBancoPgto) = 1 Then  'CONTA BANCÁRIA
                        Me.txeCampo(2).Enabled = True
                        'aplica máscara de Conta Corrente
                        Dim SMask As String = Me.CtaCorrmask.Replace("D", "C").Replace("N", "C").Replace("L", "C").Replace("A", "C").Replace("E", "C").Replace("F", "C").Replace("#", "9")
                        ' In SMask the mask letters D, N, L, A, E and F become C, and # becomes 9,
                        ' so "###-D" turns into "999-C".
                        txeCampo(2).Mask = SMask
                        ' For the format pattern, C and 9 are turned into @, so "999-C" gives
                        ' "@@@-@" and the stored account digits are laid into the mask positions.
                        txeCampo(2).Text = VB6Methods.Format6(.NroDigCCorrente, SMask.Replace("C", "@").Replace("9", "@"), 0, 0)
                        txeCampo(2).BackColor = System.Drawing.Color.White
                    Else
                        ' For any bank type other than 1, the account box is disabled, greyed and
                        ' emptied.
                        Me.txeCampo(2).Enabled = False
                        Me.txeCampo(2).BackColor = Color.Silver
                        Me.txeCampo(2).Text = ""
                    End If
                End If
                ' A salary of zero or less leaves txSalario unchanged.
                If .Salario > 0 Then txSalario.Text = VB6Methods.Format6(oLib.CR_fFormataValor(.Salario), "#,##0.00", 0, 0)
                ' Each flag is checked only when its value is exactly 1; any other value unchecks
                ' it.
                If .RequisVaga = 1 Then chkOpc(4).Value = CheckBoxConstants.vbChecked Else chkOpc(4).Value = CheckBoxConstants.vbUnchecked
                If .DireitoBaixada = 1 Then chkOpc(5).Value = CheckBoxConstants.vbChecked Else chkOpc(5).Value = CheckBoxConstants.vbUnchecked
                If .Alojar = 1 Then chkOpc(6).Value = CheckBoxConstants.vbChecked Else chkOpc(6).Value = CheckBoxConstants.vbUnchecked
                txCampo(19).Text = CR_f77GetCodAlojamento(HSIS.CodEmpresa, mCodPessoa)
                lblNomeAlojamento.Caption = CR_f77GetNomeAlojamento(HSIS.CodEmpresa, Me.txCampo(19).Text)

            End If
        End With
fimProcSel:
        If Not Rst Is Nothing Then
            Rst.Close()
        End If
        Rst = Nothing
        Me.MousePointer = MousePointerConstants.vbDefault
        Exit Sub
TrataErro:
        iRetorno = oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Busca Processo Seletivo")
        If iRetorno = 5 Then Resume Next
        Resume fimProcSel
    End Sub
    ''' <summary>
    ''' Returns True only when the query and field loading finish. After an exception, or after the
    ''' mask failure jump, the result keeps its default of False. The Finally block closes the
    ''' recordset in every case.
    ''' </summary>
    Private Function fAlimentaCamposProcSel() As Boolean
        Dim sSqlFAP As String = ""
        Dim rstProcSel As ADODB.Recordset = Nothing
        Dim sCodHorario As String = ""
        Dim dSalario As Double = 0
        Try
            ' Only candidates with cnpStatus = 1 are matched, for this person and requisition
            ' number. Both values are inserted into the text by String.Format.
            sSqlFAP = String.Format("SELECT DISTINCT RES_PROC_SELETIVO.*, CES_QL_REQUISICAO_PESSOAL.*
                FROM (((
                RES_PROC_SELETIVO LEFT JOIN CES_QL_REQUISICAO_PESSOAL ON RES_PROC_SELETIVO.pslCodEmpresa = CES_QL_REQUISICAO_PESSOAL.CodEmpresa
                AND RES_PROC_SELETIVO.pslCodProcSeletivo = CES_QL_REQUISICAO_PESSOAL.CodProcSeletivo) 
                LEFT JOIN CES_QL_VAGA ON CES_QL_REQUISICAO_PESSOAL.CodEmpresa = CES_QL_VAGA.CodEmpresa
                AND CES_QL_REQUISICAO_PESSOAL.NroVaga = CES_QL_VAGA.NroVaga) 
                LEFT JOIN RES_PROC_CANDIDATO ON 
                RES_PROC_SELETIVO.pslCodProcSeletivo = RES_PROC_CANDIDATO.cnpCodProcesso)
                WHERE RES_PROC_CANDIDATO.cnpStatus = 1
                AND RES_PROC_CANDIDATO.cnpCodPessoa = {0}
                AND CES_QL_REQUISICAO_PESSOAL.NroRequisicao = {1}", mCodPessoa, mNroRequisicao)
            rstProcSel = CR77LibLogin.HSIS.BDConexao.Execute(sSqlFAP, , 0)
            ' When no row is found, no field changes, but the function still returns True.
            If rstProcSel.EOF = False Then

                'data admissao
                'PRI-867 (2020.05.12) - Inibicao de campos na corrida eleicoes (inicio)
                'Vem somente pelo relatorio, caminho CES_QL_REQUISICAO
                If CR77Lib.CR_f77ExisteColunaTabela("CES_QL_REQUISICAO_PESSOAL", "DataAdmissao") Then
                    ' Admission date, contract type, contract reason, salary type, receipt code
                    ' and bank are loaded only when the DataAdmissao column exists in
                    ' CES_QL_REQUISICAO_PESSOAL.
                    txeCampo(0).Text = "" & rstProcSel.Fields("DataAdmissao").Value
                    'tipo de contrato
                    txCampo(1).Text = "" & rstProcSel.Fields("TipoContrato").Value
                    lblTpContr.Text = CR_fGetDescrCarac("TIPCONTR", txCampo(1).Text) & ""
                    'motivo contrato
                    txCampo(2).Text = "" & rstProcSel.Fields("MotivoContrato").Value
                    lblMotivo.Text = CR_fGetDescrCarac("MOTCONTR", txCampo(2).Text)
                    'tipo salario
                    txCampo(3).Text = "" & rstProcSel.Fields("TipoSalario").Value
                    lblTpSal.Text = CR_fGetDescrCarac("TIPOSAL", txCampo(3).Text)
                    'carac recebimento pagamento
                    txCampo(4).Text = "" & rstProcSel.Fields("CodRecebimento").Value
                    lblCdReceb.Text = CR_fGetDescrCarac("CODRECEB", txCampo(4).Text) & ""
                    'cod agencia bancária
                    txCampo(7).Text = "" & rstProcSel.Fields("CodBancoPagamento").Value
                    'PRI-867 (2020.05.12) - Inibicao de campos na corrida eleicoes (fim)
                End If

                'codigo de horario
                sCodHorario = "" & rstProcSel.Fields("CodHorario").Value
                'PRI-919 HORARIO (2020.09.17)
                If CR77LibLogin.HSIS.CustomID <> "CST0076" Or ExibeHorario = True Then
                    ' Applied when CustomID is not "CST0076" or ExibeHorario is True, and only for
                    ' a non-blank schedule code.
                    If sCodHorario.Trim <> "" Then
                        txCampo(11).Text = sCodHorario
                        lblHorar.Caption = CR_f76GetDescHorario(P_EmpHorar, sCodHorario)
                        sCodGrupoHor = CR_f76GetCodGrupoHorario(P_EmpHorar, txCampo(11).Text)
                        lblGrupoHorar.Caption = "*** Grupo de Horário: " & sCodGrupoHor & " - " & CR_f76GetNomeGrupoHorario(P_EmpHorar, sCodGrupoHor)
                        sMostraGridCHSem()
                        ' If the schedule history screen is not yet loaded, fDtAltHor opens
                        ' modally. In edit mode (iModoEdicao = 1) it receives the admission date
                        ' through P_colDtAltHor; otherwise it receives an empty string.
                        If P_iTelaHstHorCarregada = 0 Then
                            If Me.iModoEdicao = 1 Then
                                P_colDtAltHor = Me.txeCampo(0).FormattedText
                            Else
                                P_colDtAltHor = ""
                            End If
                            fDtAltHor.Show(1, Nothing)
                            bAltInfHor = False
                            VB6Methods.DoEvents6()
                            Me.Refresh()
                        End If
                    End If
                End If
                'tabela salarial
                dSalario = CR77Lib.IsDBNullToDouble(rstProcSel.Fields("Salario").Value)
                ' An enabled salary box receives the formatted value. Otherwise, when levels are
                ' listed, the salary is matched to a level instead.
                If Me.txSalario.Enabled = True Then
                    Me.txSalario.Text = VB6Methods.Format6(oLib.CR_fFormataValor(dSalario), "#,##0.00", 0, 0) & ""
                ElseIf Me.cbNiveis.ListCount > 0 Then
                    'aqui, pode enquadrar o nivel
                    Me.sEnquadraNivel(dSalario)
                End If
                'cod agencia bancaria
                Dim sCodBanco As String = "" & rstProcSel.Fields("CodBancoPagamento").Value
                ' A blank bank code clears both the bank field and its label.
                If Trim(sCodBanco) <> "" Then
                    txCampo(7).Text = sCodBanco
                    lblBanco.Caption = CR_fGetNomeBanco(txCampo(7).Text)
                    lblBanco.Caption = lblBanco.Caption & " - " & CR_fGetNomeAgencia(txCampo(7).Text)
                    If CR_f76GetTipoBanco(sCodBanco) = 1 Then  'CONTA BANCÁRIA
                        Me.txeCampo(2).Enabled = True
                        If CR_fGetMascEdicao(3, sCodBanco, CtaCorrmask, sFormat) <> 0 Then
                            If CR_fGetMascEdicao(3, "global", CtaCorrmask, sFormat) <> 0 Then
                                oErr.CR_Msg(mCdMsg0028, vbInformation + vbOKOnly, "Crítica")
                                GoTo ExitFunction
                            End If
                        End If
                    End If
                    If CR_f76GetTipoBanco(sCodBanco) = 1 Then  'CONTA BANCÁRIA
                        Me.txeCampo(2).Enabled = True
                        'aplica máscara de Conta Corrente
                        Dim SMask As String = Me.CtaCorrmask.Replace("D", "C").Replace("N", "C").Replace("L", "C").Replace("A", "C").Replace("E", "C").Replace("F", "C").Replace("#", "9")
                        ' The mask is applied, but unlike sBuscaProcSeletivo, the existing account
                        ' text is not reformatted.
                        txeCampo(2).Mask = SMask
                        txeCampo(2).BackColor = System.Drawing.Color.White
                    Else
                        Me.txeCampo(2).Enabled = False
                        Me.txeCampo(2).BackColor = Color.Silver
                        Me.txeCampo(2).Text = ""
                    End If
                Else
                    txCampo(7).Text = ""
                    lblBanco.Caption = ""
                End If
            End If
            fAlimentaCamposProcSel = True
        Catch ex As Exception
            oErr.CR_TrataErros(Err.Number, ex.Message, 0, "Busca Processo Seletivo")
        Finally
            If rstProcSel IsNot Nothing AndAlso rstProcSel.State = ObjectStateEnum.adStateOpen Then
                rstProcSel.Close()
            End If
        End Try
ExitFunction:
        Exit Function
    End Function
    ''' <summary>
    ''' Each cbNiveis item's value is the trimmed text after its first "-", so "3 - 1500" gives
    ''' "1500". Items are compared numerically from index 1, and the chosen index is written to both
    ''' the combo and lblNivel. bEnquadraNivel is True while the selection changes.
    ''' </summary>
    Private Sub sEnquadraNivel(ByVal pValor As String)
        Dim j As Short = 0
        Dim iCombo As Short = 0
        bEnquadraNivel = True
        ' Empty input becomes "0", and a leading separator gets a zero, so ".5" becomes "0.5"
        ' before CDbl.
        If pValor.Trim = "" Then
            pValor = "0"
        End If
        If pValor.Trim.Substring(0, 1) = "." Or pValor.Trim.Substring(0, 1) = "," Then
            pValor = "0" & pValor
        End If
        For j = 1 To cbNiveis.Items.Count - 1
            If CDbl(pValor) = Trim((Microsoft.VisualBasic.Strings.Right(cbNiveis.Items(j).ToString, VB6Methods.Len6(cbNiveis.Items(j).ToString) - InStr(cbNiveis.Items(j).ToString, "-")))) Then
                iCombo = j
                Exit For
            Else
                ' With a variable step, every level below the value moves iCombo forward. For
                ' levels 1000, 2000, 3000 and a value of 2500, the result is index 2. For 3500,
                ' the last level is also below, so the result is 0.
                If bStepVariavel = True Then
                    txSalario.Enabled = True
                    If CDbl(pValor) > Trim((Microsoft.VisualBasic.Strings.Right(cbNiveis.Items(j).ToString, VB6Methods.Len6(cbNiveis.Items(j).ToString) - InStr(cbNiveis.Items(j).ToString, "-")))) Then
                        'Se o último nível possuir valor menor que o existente na base, não será
                        'enquadrado
                        If j = cbNiveis.Items.Count - 1 Then
                            iCombo = 0
                            Exit For
                        Else
                            iCombo = j
                        End If
                    End If
                End If
            End If
        Next
        ' Without an exact match and without a variable step, iCombo stays 0.
        cbNiveis.SelectedIndex = iCombo
        lblNivel.Text = CStr(iCombo)
        bEnquadraNivel = False
    End Sub
    ''' <summary>
    ''' Builds the range label for a benefit plan. Range 0 returns the fixed automatic text. Any
    ''' other range is looked up in oPlanoValor through MontaSet(2) and shown with five decimals, so
    ''' range 2 with value 150.5 gives "Faixa: 2 (Valor: 150.50000)". A failed lookup or any error,
    ''' ignored by On Error Resume Next, leaves an empty string.
    ''' </summary>
    Private Function fGetStringFaixaVlr(ByVal pCdBnf As String, ByVal pCdPln As String, ByVal pTpBenef As String, ByVal pNroFax As Short) As String
        On Error Resume Next
        fGetStringFaixaVlr = ""
        If pNroFax = 0 Then
            fGetStringFaixaVlr = "Faixa: 0 (Automática)"
            Exit Function
        Else
            With oPlanoValor
                .CodEmpresa = P_EmpBenef
                .CodBeneficio = pCdBnf
                .CodPlano = pCdPln
                .TipoBeneficiario = pTpBenef
                .NroFaixa = pNroFax
                .MontaSet(2)
                If .Retorno = 0 Then
                    fGetStringFaixaVlr = "Faixa: " & CStr(pNroFax) & " (Valor: " & VB6Methods.Format6(.Valor, "#,##0.00000", 0, 0) & ")"
                End If
            End With
        End If
    End Function

End Class
