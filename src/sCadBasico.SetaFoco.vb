' Moves keyboard focus to a numbered field on the tabbed form, first switching SSTab1 to the page
' that holds it, and marks the form as edited when an option box is clicked. Field numbers map to
' tab pages by range: group 0 uses txCampo, plus cmdPlist buttons for 63–66, and any other group
' uses txeCampo.
Partial Class sCadBasico
    Inherits VBLibrary.VB6Form

    '    Variaveis de estado

#Region "Controles adicionados pelo DesignerCR"
#End Region

    Private Sub sSetFocusIdent(ByVal pCampo As Short)
        ' Any error, such as focusing a control that can't take focus, is skipped, so the tab
        ' change still stands.
        On Error Resume Next
        SSTab1.Tab = 3
        If frAcesso.Enabled Then
            If pCampo = 0 Then
                txUsrID.SetFocus()
            Else
                txUsrPwd.SetFocus()
            End If
        End If
    End Sub

    Private Sub sSetaFoco(ByVal pGrupo As Short, ByVal pCampo As Short, ByVal pNMsg As Short)
        On Error Resume Next

        ' The message is shown before focus moves, only when pNMsg is positive; 16 is the critical
        ' icon with an OK button.
        If pNMsg > 0 Then oErr.CR_Msg(pNMsg, vbOKOnly + 16, "Crítica")
        '    Verificando se foco é dado Pessoais ou Dados Filha
        If pGrupo = 0 Then
            '  Se for dado de Pessoa...
            If pCampo = 63 Then
                SSTab1.Tab = 0
                cmdPlist(13).SetFocus()
            ElseIf pCampo = 64 Then
                SSTab1.Tab = 0
                cmdPlist(14).SetFocus()
            ElseIf pCampo = 65 Then
                SSTab1.Tab = 0
                cmdPlist(15).SetFocus()
            ElseIf pCampo = 66 Then
                SSTab1.Tab = 0
                cmdPlist(16).SetFocus()
            Else
                ' Ranges not listed fall to tab 6; for example 45 goes to tab 5, 55 to tab 6, 60
                ' to tab 3.
                Select Case pCampo
                    Case Is <= 7
                        SSTab1.Tab = 0
                    Case 8 To 11, 43 To 47
                        SSTab1.Tab = 5
                    Case 12 To 15
                        SSTab1.Tab = 1
                    Case 16 To 21
                        SSTab1.Tab = 2
                    Case 22 To 29
                        SSTab1.Tab = 3
                    Case 30 To 42
                        SSTab1.Tab = 4
                    Case 48 To 50
                        SSTab1.Tab = 7
                    Case 58 To 62
                        SSTab1.Tab = 3
                    Case Else
                        SSTab1.Tab = 6
                End Select
                txCampo(pCampo).SetFocus()
            End If
        Else
            If pCampo = 0 Then
                SSTab1.Tab = 0
            ElseIf pCampo > 0 And pCampo <= 5 Then
                SSTab1.Tab = 1
            ElseIf pCampo = 6 Then
                SSTab1.Tab = 3
            ElseIf pCampo > 6 And pCampo <= 11 Then
                SSTab1.Tab = 4
            ElseIf pCampo = 20 Then
                SSTab1.Tab = 4
            ElseIf pCampo > 11 And pCampo <= 14 Then
                SSTab1.Tab = 5
            ElseIf pCampo > 14 And pCampo <= 18 Then
                SSTab1.Tab = 7
            Else
                SSTab1.Tab = 6
            End If
            txeCampo(pCampo).SetFocus()
        End If

    End Sub

    Private Sub chkOpc_Click(ByRef Index As Short)
        ' Clicks while lfLoading is nonzero change nothing.
        If lfLoading = 0 Then
            ' Mode 1 is kept; any other mode becomes 2 and enables cmdOper 1 and 2.
            If Me.lfModoEdicao <> 1 Then
                Me.lfModoEdicao = 2
                cmdOper(1).Enabled = True
                cmdOper(2).Enabled = True
            End If
            S_Filhacad(0).Status = -1
        End If
    End Sub

End Class
