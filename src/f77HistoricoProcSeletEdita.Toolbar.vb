Partial Friend Class f77HistoricoProcSeletEdita

    ' Toolbar of the selection-process history entry, as its sibling f77HistoricoSitProcSeletEdita:
    ' SALVA writes the entry (new with lfModoEdicao 1, else the loaded one), CANCELA drops the
    ' edits, SAI closes.
    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button)
        Dim i As Short
        On Error GoTo Erro_Operacao

        Select Case Button.Key
            Case "SAI"
                VBLibrary.VB6Methods.Unload6(Me)
                ' Only this path sets P_CodRetorno, to -1; SALVA and CANCELA leave it as it was.
                P_CodRetorno = -1
                Exit Sub
            Case "CANCELA"
                ' A new entry (lfModoEdicao 1) is redrawn blank in mode 1, and a loaded one is
                ' redrawn in mode 0. lfLoading is cleared only after the redraw.
                If lfModoEdicao = 1 Then
                    Call sMostraTela(1)
                Else
                    Call sMostraTela(0)
                End If
                lfLoading = False
                CRTBAR1.CR_SetBarra("00022")
            Case "SALVA"
                ' Without write privilege the save stops here and this method shows no message.
                If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crGrava, 0) Then Exit Sub
                If Trim(txCdProcesso.Text) = "" Then
                    CR77Lib.oErr.CR_Msg(14, 64, "Crítica")
                    Exit Sub
                End If
                If Not VBLibrary.VB6Methods.IsDate6(Trim(txeDataRecrutamento.FormattedText)) Then
                    CR77Lib.oErr.CR_Msg(22, 64, "Crítica")
                    txeDataRecrutamento.SetFocus()
                    Exit Sub
                End If

                ' No Exit Sub follows this point, so every path, errors included, reaches
                ' Sai_Operacao and the hourglass is reset.
                Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
                With oHstPSel
                    .CodPessoa = mCodPessoa
                    .CodProcSeletivo = txCdProcesso.Text
                    .DataRecrutamento = txeDataRecrutamento.FormattedText
                    .TipoSalario = txTipoSalario.Text
                    ' Dots are dropped and the comma becomes the decimal point, so "1.234,56"
                    ' becomes "1234.56" and Val gives 1234.56.
                    .Salario = Val(Replace(Replace(txSalario.Text, ".", ""), ",", "."))
                    .CodHorario = txCodHorario.Text
                    .DireitoBaixada = chkDireitoBaixada.Value
                    .RequisVaga = chkRequisVaga.Value
                    .Alojar = chkAlojar.Value
                    .TipoAlojamento = txTipoAlojamento.Text
                    .CodAlojamento = txCodAlojamento.Text
                    .Situacao = cbSituacao.ListIndex
                    ' The note is kept in ten parts of 250 characters (the box takes 2500).
                    For i = 1 To 10
                        ' For a 300-character note, part 1 gets characters 1 to 250, part 2 gets
                        ' 251 to 300, and parts 3 to 10 are empty. The & "" turns Nothing into an
                        ' empty string.
                        CallByName(oHstPSel, "ObservacaoVaga" & i, CallType.Let, Mid(txObservacaoVaga.Text & "", (i - 1) * 250 + 1, 250))
                    Next i

                    .BuscaChave()
                    .Salva(lfModoEdicao)
                    ' Retorno 1 and 2 show no message here. Only Retorno 0 leads to the audit and
                    ' the redraw below.
                    If .Retorno > 2 Then
                        CR77Lib.oErr.CR_Msg(.Retorno, 16, "Salva")
                    End If
                    If .Retorno = 0 Then
                        CR77Lib.oAudit.CR_Registra("Hist. Proc.Seletivo/Manutenção/Matr.: " & mMatricula & "/" & .CodProcSeletivo & "/" & .DataRecrutamento)
                        ' The saved key becomes the loaded one and the mode drops to 0, so a later
                        ' CANCELA reloads this entry.
                        mProcSeletivo = .CodProcSeletivo
                        mDataRecrutamento = .DataRecrutamento
                        lfModoEdicao = 0
                        Call sMostraTela(0)
                        CRTBAR1.CR_SetBarra("00022")
                    End If
                End With
        End Select

Sai_Operacao:
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub

Erro_Operacao:
        ' Resume clears the error and goes to Sai_Operacao.
        Dim wRetorno As Short = CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)
        Resume Sai_Operacao
    End Sub
End Class
