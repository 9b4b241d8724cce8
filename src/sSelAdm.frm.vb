' Validates a pending admission record and drives the filter controls and delete action of a
' search screen. Choosing a field in cbCampo resets both conditions. Choosing a condition in
' cbCond1 then enables, for each of the two values, either a pick-list button, a date-masked box
' or a free-text box, based on the shared iCampo and iCond1 indices. lfCriticaAdmissao checks
' oPreCadAdm against existing external registrations and customer-specific rules, writing each
' rejection reason to ArqMsg and setting FlagErro. Deleting through oPesqAdm redraws the grid and
' clears every filter control.
Partial Class sSelAdm
     Inherits VBLibrary.VB6Form

    ''' <summary>
    ''' Holds the ListIndex of cbCond2, set on each click; -1 means no second condition is selected.
    ''' </summary>
    Dim iCond2 As Short

    ''' <summary>
    ''' Returns -1 when the admission may proceed and 0 when it must be rejected. Every rejection
    ''' path except the error handler first writes a reason line to ArqMsg and sets FlagErro.
    ''' </summary>
    Private Function lfCriticaAdmissao() As Short
        Dim lNro As Integer
        Dim sSQL As String, sNome As String
        Dim rr As ADODB.Recordset
        Dim sStr As String, sCuston As String

        On Error GoTo Trata_Erro
        ' Both are cleared so that later messages never carry text from a previous call.
        sNome = ""
        sCuston = ""
        ' Finds external registrations whose person shares any identity document with oPreCadAdm,
        ' skipping rows with mteUltSituacao '3' or mteCandidato other than 0. The resulting filter
        ' is CPF OR PIS OR DI OR (CTPS number AND CTPS series).
        sSQL = "SELECT mteNroMatrExterno,mteNomeExtenso"
        sSQL = sSQL & " FROM PESSOA_FISICA,MATRICULA_EXTERNA"
        sSQL = sSQL & " WHERE (pfiCodPessoa=mteCodPessoa"
        sSQL = sSQL & "   AND  mteUltSituacao<>'3'"
        sSQL = sSQL & "   AND  mteCandidato=0"
        ' A blank document number is replaced by a fixed literal, so an empty value is never
        ' compared as an empty string against the table.
        If Trim(oPreCadAdm.CPFNumeroDigito) = "" Then
            sSQL = sSQL & "   AND (pfiCPFNumeroDigito='999999999999999'"
        Else
            ' Single quotes are doubled because the value is concatenated straight into the SQL
            ' text; O'Neil becomes O''Neil.
            sSQL = sSQL & "   AND (pfiCPFNumeroDigito='" & Replace(oPreCadAdm.CPFNumeroDigito, "'", "''") & "'"
        End If
        If Trim(oPreCadAdm.PISNumeroDigito) = "" Then
            sSQL = sSQL & "    OR  pfiPISNumeroDigito='999999999999999'"
        Else
            sSQL = sSQL & "    OR  pfiPISNumeroDigito='" & Replace(oPreCadAdm.PISNumeroDigito, "'", "''") & "'"
        End If
        If Trim(oPreCadAdm.DINumero) = "" Then
            sSQL = sSQL & "    OR  pfiDINumero='99999999999999999999'"
        Else
            sSQL = sSQL & "    OR  pfiDINumero='" & Replace(oPreCadAdm.DINumero, "'", "''") & "'"
        End If
        ' The CTPS number and series share one inner parenthesis, so a CTPS match counts only when
        ' both agree. The triple closing parenthesis in the series branch ends this group, the OR
        ' group and the outer WHERE group.
        If Trim(oPreCadAdm.CTPSNumero) = "" Then
            sSQL = sSQL & "    OR  (pfiCTPSNumero='999999999999999'"
        Else
            sSQL = sSQL & "    OR  (pfiCTPSNumero='" & Replace(oPreCadAdm.CTPSNumero, "'", "''") & "'"
        End If
        If Trim(oPreCadAdm.CTPSSerie) = "" Then
            sSQL = sSQL & "   AND   pfiCTPSSerie='9999999999')))"
        Else
            sSQL = sSQL & "   AND   pfiCTPSSerie='" & Replace(oPreCadAdm.CTPSSerie, "'", "''") & "')))"
        End If
        rr = CR77LibLogin.HSIS.BDConexao.Execute(sSQL)
        ' An empty result means no person with these documents is registered yet. The record is
        ' still subject to the customer-specific checks below.
        If rr.EOF = True Then
            rr.Close()
            sStr = ""
            ' These checks run only when the logged-in installation's CustomID is exactly CST0002.
            If CR77LibLogin.HSIS.CustomID = "CST0002" Then
                sStr = ""
                sStr = Trim(CR77Lib.oModObj.CR_fGetParamGlobal(1001))
                ' An empty global parameter 1001 rejects the admission instead of skipping the
                ' check.
                If sStr = "" Then
                    sMens = "Parâmetro Global 1001 não informado, Admissão Cancelada."
                    FlagErro = True
                    VBLibrary.VB6FileMethods.FilePrintLine6(ArqMsg, sMens)
                    lfCriticaAdmissao = 0
                    Return lfCriticaAdmissao
                End If
                ' Turns a comma list into a quoted SQL list; for example A,B becomes 'A','B'.
                sStr = "'" & Replace(sStr, ",", "','") & "'"
                ' Rejects the admission when CR_f77GetListaNegra returns True for this list with
                ' the candidate's CPF and PIS.
                If CR77Lib.oModObj.CR_f77GetListaNegra(sStr, VBLibrary.VB6SpecialMethods.ByVal6(oPreCadAdm.CPFNumeroDigito), VBLibrary.VB6SpecialMethods.ByVal6(oPreCadAdm.PISNumeroDigito)) = True Then
                    sMens = "Conferir, Admissão Cancelada. Nome :" & oPreCadAdm.NomeExtenso & " CPF: " & oPreCadAdm.CPFNumeroDigito & " PIS: " & oPreCadAdm.PISNumeroDigito
                    FlagErro = True
                    VBLibrary.VB6FileMethods.FilePrintLine6(ArqMsg, sMens)
                    lfCriticaAdmissao = 0
                    Return lfCriticaAdmissao
                End If
            End If
            ' For CST0001, the admission is accepted only if at least one exam record exists for
            ' CodPreCad and every one has Parecer equal to 1.
            If CR77LibLogin.HSIS.CustomID = "CST0001" Then
                sCuston = "Apto"
                With oExMedAdm
                    .CodPreCad = oPreCadAdm.CodPreCad
                    .MontaSet()
                    ' A Retorno of 0 after MontaSet means a record was found. LeProximo keeps
                    ' Retorno at 0 while records remain.
                    If .Retorno = 0 Then
                        Do While .Retorno = 0
                            If .Parecer <> 1 Then
                                ' The first exam whose Parecer is not 1 stops the scan, because
                                ' one failing exam is enough to reject.
                                sCuston = "Inapto"
                                Exit Do
                            End If
                            .LeProximo()
                        Loop
                    Else
                        ' Without any exam record the candidate is rejected as well, even though
                        ' no exam failed.
                        sCuston = "Não Examinado"
                    End If

                End With
                If sCuston <> "Apto" Then
                    sMens = CStr(lNroMatric) & "-" & sNomeColab & " ->Colaborador Inapto ou Não Examinado"
                    FlagErro = True
                    VBLibrary.VB6FileMethods.FilePrintLine6(ArqMsg, sMens)
                    lfCriticaAdmissao = 0
                    Return lfCriticaAdmissao
                End If
            End If
            ' -1 is reached only when no registration conflicts and every customer check that
            ' applies has passed.
            lfCriticaAdmissao = -1
            Return lfCriticaAdmissao
        Else
            ' Scans every conflicting registration. A name match ends the scan early with an
            ' already-admitted message; otherwise the loop remembers the last row for the
            ' duplicate-document message.
            Do While rr.EOF = False
                ' An exact name equality with sNomeColab is treated as the same person already
                ' admitted, not as a document clash.
                If sNomeColab = rr.Fields("mteNomeExtenso").Value Then
                    sMens = rr.Fields("mteNroMatrExterno").Value & " - " & rr.Fields("mteNomeExtenso").Value & " ->Colaborador já Admitido"
                    rr.Close()
                    FlagErro = True
                    VBLibrary.VB6FileMethods.FilePrintLine6(ArqMsg, sMens)
                    lfCriticaAdmissao = 0
                    Return lfCriticaAdmissao
                End If
                ' Only the last row read survives the loop. With several conflicting rows, the
                ' message names just that one.
                sNome = rr.Fields("mteNomeExtenso").Value
                lNro = rr.Fields("mteNroMatrExterno").Value
                rr.MoveNext()
            Loop
            rr.Close()
            ' Reports the candidate beside the last conflicting registration, for example 120-Ana
            ' <-> 87-Bia.
            sMens = lNroMatric & "-" & sNomeColab & " <-> " & lNro & "-" & sNome & " ->Colaboradores com mesmo CPF/PIS/RG/CTPS!"
            FlagErro = True
            VBLibrary.VB6FileMethods.FilePrintLine6(ArqMsg, sMens)
            lfCriticaAdmissao = 0
            Return lfCriticaAdmissao
        End If
        Exit Function
' Any runtime error closes the recordset if it is still open and returns 0 without writing to
' ArqMsg or setting FlagErro.
Trata_Erro:
        If Not rr Is Nothing AndAlso rr.State = ADODB.ObjectStateEnum.adStateOpen Then rr.Close()
        lfCriticaAdmissao = 0
    End Function
    ''' <summary>
    ''' Stores the chosen field in iCampo and clears both conditions and both value boxes, so no
    ''' mask or value from the previous field remains.
    ''' </summary>
    Private Sub cbCampo_Click() Handles cbCampo.Click
        iCampo = CShort(cbCampo.ListIndex)
        cbCond1.ListIndex = -1
        txOpcao1.Mask = ""
        txOpcao1.Text = ""
        cbCond2.ListIndex = -1
        txOpcao2.Mask = ""
        txOpcao2.Text = ""
        ' Field 13 is locked to condition 7 and field 15 to condition 1. The other fields reopen
        ' cbCond1 for a free choice.
        If iCampo = 13 Then
            cbCond1.ListIndex = 7
            cbCond1.Enabled = False
        ElseIf iCampo = 15 Then
            cbCond1.ListIndex = 1
            cbCond1.Enabled = False
        Else
            cbCond1.ListIndex = -1
            cbCond1.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Configures the value inputs for the chosen condition. Field groups 0-4, 9-12 and 15 use the
    ''' pick-list buttons. Fields 5 and 6 use a dd/mm/yyyy mask. Fields 7, 8 and 14 use free text.
    ''' </summary>
    Private Sub cbCond1_Click() Handles cbCond1.Click
        iCond1 = CShort(cbCond1.ListIndex)
        ' Condition 0 needs no value, so every value input and both pick-list buttons are
        ' disabled.
        If iCond1 = 0 Then
            txOpcao1.Mask = ""
            txOpcao1.Text = ""
            txOpcao1.Enabled = False
            cmdPList.Item(0).Enabled = False
            cbCond2.Enabled = False
            txOpcao2.Mask = ""
            txOpcao2.Text = ""
            txOpcao2.Enabled = False
            cmdPList.Item(1).Enabled = False
        End If
        ' A field index outside the listed cases leaves the controls as they were.
        If iCond1 = 1 Then
            Select Case iCampo
                Case 0, 1, 2, 3, 4, 9, 10, 11, 12, 15
                    cbCond1.Enabled = True
                    txOpcao1.Mask = ""
                    txOpcao1.Text = ""
                    txOpcao1.Enabled = False
                    cmdPList.Item(0).Enabled = True
                    cmdPList.Item(0).SetFocus()
                    cbCond2.Enabled = False
                    txOpcao2.Mask = ""
                    txOpcao2.Text = ""
                    txOpcao2.Enabled = False
                    cmdPList.Item(1).Enabled = False
                Case 5, 6
                    cbCond1.Enabled = True
                    txOpcao1.Mask = "##/##/####"
                    txOpcao1.Enabled = True
                    txOpcao1.SetFocus()
                    cmdPList.Item(0).Enabled = False
                    cbCond2.Enabled = False
                    txOpcao2.Mask = ""
                    txOpcao2.Text = ""
                    txOpcao2.Enabled = False
                    cmdPList.Item(1).Enabled = False
                Case 7, 8, 14
                    cbCond1.Enabled = True
                    txOpcao1.Mask = ""
                    txOpcao1.Text = ""
                    txOpcao1.Enabled = True
                    txOpcao1.SetFocus()
                    cmdPList.Item(0).Enabled = False
                    cbCond2.Enabled = False
                    txOpcao2.Mask = ""
                    txOpcao2.Text = ""
                    txOpcao2.Enabled = False
                    cmdPList.Item(1).Enabled = False
            End Select
        End If
        ' Conditions 2 and 4 take a second bound. cbCond2 is refilled with two entries whose
        ' ItemData are 2 and 4, and the second value inputs are enabled.
        If iCond1 = 2 Then
            cbCond2.Clear()
            cbCond2.AddItem("Menor que")
            cbCond2.ItemData(cbCond2.NewIndex) = 2
            cbCond2.AddItem("Menor ou igual a")
            cbCond2.ItemData(cbCond2.NewIndex) = 4
            Select Case iCampo
                Case 0, 1, 2, 3, 4, 9, 10, 11, 12, 15
                    cbCond1.Enabled = True
                    txOpcao1.Mask = ""
                    txOpcao1.Text = ""
                    txOpcao1.Enabled = False
                    cmdPList.Item(0).Enabled = True
                    cmdPList.Item(0).SetFocus()
                    cbCond2.Enabled = True
                    txOpcao2.Mask = ""
                    txOpcao2.Text = ""
                    txOpcao2.Enabled = False
                    cmdPList.Item(1).Enabled = True
                ' For date fields under condition 2, txOpcao2 gets no mask here; cbCond2_Click
                ' applies it once a second condition is picked.
                Case 5, 6
                    txOpcao1.Mask = "##/##/####"
                    txOpcao1.Enabled = True
                    txOpcao1.SetFocus()
                    cbCond1.Enabled = True
                    cmdPList.Item(0).Enabled = False
                    cbCond2.Enabled = True
                Case 7, 8, 14
                    cbCond1.Enabled = True
                    txOpcao1.Mask = ""
                    txOpcao1.Text = ""
                    txOpcao1.Enabled = True
                    txOpcao1.SetFocus()
                    cmdPList.Item(0).Enabled = False
                    cbCond2.Enabled = True
                    txOpcao2.Mask = ""
                    txOpcao2.Text = ""
                    txOpcao2.Enabled = True
                    cmdPList.Item(1).Enabled = False
            End Select
        End If
        If iCond1 = 3 Then
            Select Case iCampo
                Case 0, 1, 2, 3, 4, 9, 10, 11, 12, 15
                    cbCond1.Enabled = True
                    txOpcao1.Mask = ""
                    txOpcao1.Text = ""
                    txOpcao1.Enabled = False
                    cmdPList.Item(0).Enabled = True
                    cmdPList.Item(0).SetFocus()
                    cbCond2.Enabled = False
                    txOpcao2.Mask = ""
                    txOpcao2.Text = ""
                    txOpcao2.Enabled = False
                    cmdPList.Item(1).Enabled = False
                Case 5, 6
                    cbCond1.Enabled = True
                    txOpcao1.Mask = "##/##/####"
                    txOpcao1.Enabled = True
                    txOpcao1.SetFocus()
                    cmdPList.Item(0).Enabled = False
                    cbCond2.Enabled = False
                    txOpcao2.Mask = ""
                    txOpcao2.Enabled = False
                    cmdPList.Item(1).Enabled = False
                Case 7, 8, 14
                    cbCond1.Enabled = True
                    txOpcao1.Mask = ""
                    txOpcao1.Text = ""
                    txOpcao1.Enabled = True
                    txOpcao1.SetFocus()
                    cmdPList.Item(0).Enabled = False
                    cbCond2.Enabled = False
                    txOpcao2.Mask = ""
                    txOpcao2.Text = ""
                    txOpcao2.Enabled = False
                    cmdPList.Item(1).Enabled = False
            End Select
        End If
        If iCond1 = 4 Then
            cbCond2.Clear()
            cbCond2.AddItem("Menor que")
            cbCond2.ItemData(cbCond2.NewIndex) = 2
            cbCond2.AddItem("Menor ou igual a")
            cbCond2.ItemData(cbCond2.NewIndex) = 4
            Select Case iCampo
                Case 0, 1, 2, 3, 4, 9, 10, 11, 12, 15
                    cbCond1.Enabled = True
                    txOpcao1.Mask = ""
                    txOpcao1.Text = ""
                    txOpcao1.Enabled = False
                    cmdPList.Item(0).Enabled = True
                    cmdPList.Item(0).SetFocus()
                    cbCond2.Enabled = True
                    txOpcao2.Mask = ""
                    txOpcao2.Text = ""
                    txOpcao2.Enabled = False
                    cmdPList.Item(1).Enabled = True
                Case 5, 6
                    txOpcao1.Mask = "##/##/####"
                    txOpcao1.Enabled = True
                    txOpcao1.SetFocus()
                    cbCond1.Enabled = True
                    cmdPList.Item(0).Enabled = False
                    ' Unlike condition 2, condition 4 gives txOpcao2 the date mask at once for
                    ' date fields.
                    txOpcao2.Mask = "##/##/####"
                    txOpcao2.Enabled = True
                    cbCond2.Enabled = True
                    cmdPList.Item(1).Enabled = False
                Case 7, 8, 14
                    cbCond1.Enabled = True
                    txOpcao1.Mask = ""
                    txOpcao1.Text = ""
                    txOpcao1.Enabled = True
                    txOpcao1.SetFocus()
                    cmdPList.Item(0).Enabled = False
                    cbCond2.Enabled = True
                    txOpcao2.Mask = ""
                    txOpcao2.Text = ""
                    txOpcao2.Enabled = True
                    cmdPList.Item(1).Enabled = False
            End Select
        End If
        If iCond1 = 5 Then
            Select Case iCampo
                Case 0, 1, 2, 3, 4, 9, 10, 11, 12, 15
                    cbCond1.Enabled = True
                    txOpcao1.Mask = ""
                    txOpcao1.Text = ""
                    txOpcao1.Enabled = False
                    cmdPList.Item(0).Enabled = True
                    cmdPList.Item(0).SetFocus()
                    cbCond2.Enabled = False
                    txOpcao2.Mask = ""
                    txOpcao2.Text = ""
                    txOpcao2.Enabled = False
                    cmdPList.Item(1).Enabled = False
                Case 5, 6
                    cbCond1.Enabled = True
                    txOpcao1.Mask = "##/##/####"
                    txOpcao1.Enabled = True
                    txOpcao1.SetFocus()
                    cmdPList.Item(0).Enabled = False
                    cbCond2.Enabled = False
                    txOpcao2.Mask = ""
                    txOpcao2.Text = ""
                    txOpcao2.Enabled = False
                    cmdPList.Item(1).Enabled = False
                Case 7, 8, 14
                    cbCond1.Enabled = True
                    txOpcao1.Mask = ""
                    txOpcao1.Text = ""
                    txOpcao1.Enabled = True
                    txOpcao1.SetFocus()
                    cmdPList.Item(0).Enabled = False
                    cbCond2.Enabled = False
                    txOpcao2.Mask = ""
                    txOpcao2.Text = ""
                    txOpcao2.Enabled = False
                    cmdPList.Item(1).Enabled = False
            End Select
        End If
        If iCond1 = 6 Then
            Select Case iCampo
                Case 0, 1, 2, 3, 4, 9, 10, 11, 12, 15
                    cbCond1.Enabled = True
                    txOpcao1.Mask = ""
                    txOpcao1.Text = ""
                    txOpcao1.Enabled = False
                    cmdPList.Item(0).Enabled = True
                    cmdPList.Item(0).SetFocus()
                    cbCond2.Enabled = False
                    txOpcao2.Mask = ""
                    txOpcao2.Text = ""
                    txOpcao2.Enabled = False
                    cmdPList.Item(1).Enabled = False
                Case 5, 6
                    cbCond1.Enabled = True
                    txOpcao1.Mask = "##/##/####"
                    txOpcao1.Enabled = True
                    txOpcao1.SetFocus()
                    cmdPList.Item(0).Enabled = False
                    cbCond2.Enabled = False
                    txOpcao2.Mask = ""
                    txOpcao2.Text = ""
                    txOpcao2.Enabled = False
                    cmdPList.Item(1).Enabled = False
                Case 7, 8, 14
                    cbCond1.Enabled = True
                    txOpcao1.Mask = ""
                    txOpcao1.Text = ""
                    txOpcao1.Enabled = True
                    txOpcao1.SetFocus()
                    cmdPList.Item(0).Enabled = False
                    cbCond2.Enabled = False
                    txOpcao2.Mask = ""
                    txOpcao2.Text = ""
                    txOpcao2.Enabled = False
                    cmdPList.Item(1).Enabled = False
            End Select
        End If
        ' Condition 7 always takes one free-text value whatever the field, which matches the lock
        ' applied for field 13.
        If iCond1 = 7 Then
            txOpcao1.Mask = ""
            txOpcao1.Text = ""
            txOpcao1.Enabled = True
            txOpcao1.SetFocus()
            cmdPList.Item(0).Enabled = False
            cbCond2.Enabled = False
            txOpcao2.Mask = ""
            txOpcao2.Text = ""
            txOpcao2.Enabled = False
            cmdPList.Item(1).Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Only the date fields react. Choosing a second condition enables a masked txOpcao2; clearing
    ''' it, ListIndex -1, removes the mask and text.
    ''' </summary>
    Private Sub cbCond2_Click() Handles cbCond2.Click
        iCond2 = CShort(cbCond2.ListIndex)
        If (iCampo = 5 Or iCampo = 6) Then
            If iCond2 > -1 Then
                txOpcao2.Mask = "##/##/####"
                txOpcao2.Enabled = True
                txOpcao2.SetFocus()
            Else
                txOpcao2.Mask = ""
                txOpcao2.Text = ""
            End If
        End If
    End Sub
    ''' <summary>
    ''' Deselects every entry of List1, from index 0 to ListCount - 1; an empty list does nothing.
    ''' </summary>
    Private Sub cmdDesmarcaTodos_Click() Handles cmdDesmarcaTodos.Click
        Dim i As Integer
        For i = 0 To List1.ListCount - 1
            List1.Selected(i) = False
        Next i
    End Sub
    ''' <summary>
    ''' Runs the delete through oPesqAdm with TpPesq 9, then redraws the grid and clears the field,
    ''' both conditions and both value boxes, so the next filter starts from an empty state.
    ''' </summary>
    Private Sub cmdExclui_Click() Handles cmdExclui.Click
        With oPesqAdm
            .TpPesq = 9
            .Exclui()
        End With
        sMostraGrid()
        cbCampo.ListIndex = -1
        cbCond1.ListIndex = -1
        txOpcao1.Text = ""
        cbCond2.ListIndex = -1
        txOpcao2.Text = ""
    End Sub
End Class
