' Click handlers of the form mark it as edited and keep dependent controls in step with the
' checkboxes and combos. Whenever lfLoading is False, each handler enables the toolbar's include
' and save buttons, so the change can be stored. The handler for the optional checkboxes (chkOpc)
' enables or disables a paired text field or picklist button, and often clears the text when the
' box is unchecked. The level combo copies its level number and salary into the form. The two
' secretary checkboxes exclude each other, and each one clears the other's text field, picklist
' button and code (lCodSecr1 or lCodSecr2).
Partial Friend Class f76CadFuncional
	Inherits VBLibrary.VB6Form
	
	Private Sub cbESTpRegimePrev_Click() Handles cbESTpRegimePrev.Click
		If lfLoading = False Then
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crtbInclui, CRToolBar80.crEnumTBBotaoStatus.crtbHabilitado)
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crtbGrava, CRToolBar80.crEnumTBBotaoStatus.crtbHabilitado)
		End If
	End Sub
	
	Private Sub cbESTpReintegracao_Click() Handles cbESTpReintegracao.Click
		If lfLoading = False Then
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crtbInclui, CRToolBar80.crEnumTBBotaoStatus.crtbHabilitado)
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crtbGrava, CRToolBar80.crEnumTBBotaoStatus.crtbHabilitado)
		End If
	End Sub
	
	
	
	Public Sub cbNiveis_Click() Handles cbNiveis.Click
		If lfLoading = False Then
			' Index 0 is treated the same as no selection (-1), so picking the first entry leaves
			' the level, label and salary unchanged.
			If cbNiveis.ListIndex = 0 Or cbNiveis.ListIndex = -1 Then Exit Sub
            iNroNivel = cbNiveis.ItemData(cbNiveis.ListIndex)
			lblNivel.Caption = CStr(iNroNivel)
			' The salary is the text after the first hyphen, trimmed. For "3 - 1500" the length is
			' 8 and the hyphen is at 3, so the last 5 characters " 1500" become "1500". With no
			' hyphen, InStr returns 0 and the whole text is taken.
			txSalario.Text = VBLibrary.VB6Methods.Format6(Trim(Strings.Right(cbNiveis.Text, VBLibrary.VB6Methods.Len6(cbNiveis.Text) - InStr(cbNiveis.Text, "-"))), Nothing, 0, 0)
            If lfLoading = False Then
                ' Here the toolbar is set as a whole bar from a pattern string, rather than
                ' through the two single-button calls used by the other handlers.
                CRTBAR1.CR_SetBarra("0001100")
            End If
		End If
	End Sub
	
	Private Sub cbTipoConta_Click() Handles cbTipoConta.Click
		If lfLoading = False Then
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crtbInclui, CRToolBar80.crEnumTBBotaoStatus.crtbHabilitado)
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crtbGrava, CRToolBar80.crEnumTBBotaoStatus.crtbHabilitado)
		End If
	End Sub
	
	Private Sub chkActingManager_Click() Handles chkActingManager.Click
		If lfLoading = False Then
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crtbInclui, CRToolBar80.crEnumTBBotaoStatus.crtbHabilitado)
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crtbGrava, CRToolBar80.crEnumTBBotaoStatus.crtbHabilitado)
		End If
	End Sub

    Private Sub chkMandTimeRep_Click() Handles chkMandTimeRep.Click
        If lfLoading = False Then
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crtbInclui, CRToolBar80.crEnumTBBotaoStatus.crtbHabilitado)
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crtbGrava, CRToolBar80.crEnumTBBotaoStatus.crtbHabilitado)
        End If
    End Sub
	''' <summary>
	''' Index says which optional checkbox changed. The enable and clear steps run even while
	''' lfLoading is True, so a loaded record still gets matching field states; only the toolbar
	''' update is gated.
	''' </summary>
	Private Sub chkOpc_Click(ByRef Index As Short)
		'->Rotina para abrir ou nao os autopass e campos opcionais
		
		Select Case Index
			Case 0 'Processa Local de Trabalho
				' Only Value 1 counts as checked, and any other value falls to the disabling
				' branch.
				If chkOpc.Item(0).Value = 1 Then
					 cmdPlist.Item(27).Enabled = True
					 txCampo.Item(12).Enabled = True
                Else
					 cmdPlist.Item(27).Enabled = False
					txCampo.Item(12).Enabled = False
                    ' Clearing the field keeps a disabled field from holding a stale value.
                    txCampo.Item(12).Text = ""
                End If
                
            ' Unchecking only disables picklist button 31 and clears no field.
            Case 6 'Processa Equipamentos
				If chkOpc.Item(6).Value = 1 Then
					cmdPlist.Item(31).Enabled = True
                  Else
					cmdPlist.Item(31).Enabled = False
                End If
            
            
            Case 8 'Tipo de Admissao
                If chkOpc.Item(8).Value = 1 Then
                    txCampo.Item(63).Enabled = True
                Else
                    txCampo.Item(63).Enabled = False
                    txCampo.Item(63).Text = ""
                End If
            Case 9 'Tipo de Contrato de Trabalho
                If chkOpc.Item(9).Value = 1 Then
                    txCampo.Item(64).Enabled = True
                Else
                    txCampo.Item(64).Enabled = False
                    txCampo.Item(64).Text = ""
                End If
            Case 12 'CBO
                If chkOpc.Item(12).Value = 1 Then
                    txCampo.Item(79).Enabled = True
                Else
                    txCampo.Item(79).Enabled = False
                    txCampo.Item(79).Text = ""
                End If
            ' Box 14 depends on box 11, so unchecking 11 also disables and unchecks 14.
            Case 11 'Usa lotacao para rubrica
                If chkOpc.Item(11).Value = 1 Then
                    chkOpc.Item(14).Enabled = True
                Else
                    chkOpc.Item(14).Enabled = False
                    chkOpc.Item(14).Value = 0
                End If
            Case 13 'Cod Esocial
                If chkOpc.Item(13).Value = 1 Then
                    txCampo.Item(80).Enabled = True
                Else
                    txCampo.Item(80).Enabled = False
                    txCampo.Item(80).Text = ""
                End If
            ' The cases are matched by value, not by order. Boxes 13, 15, 16, 17 and 18 map to
            ' fields 80, 81, 82, 83 and 84.
            Case 16 'Cod Esocial
                If chkOpc.Item(16).Value = 1 Then
                    txCampo.Item(82).Enabled = True
                Else
                    txCampo.Item(82).Enabled = False
                    txCampo.Item(82).Text = ""
                End If
            Case 15 'Cod Esocial
                If chkOpc.Item(15).Value = 1 Then
                    txCampo.Item(81).Enabled = True
                Else
                    txCampo.Item(81).Enabled = False
                    txCampo.Item(81).Text = ""
                End If
            Case 18 'Cod Esocial
                If chkOpc.Item(18).Value = 1 Then
                    txCampo.Item(84).Enabled = True
                Else
                    txCampo.Item(84).Enabled = False
                    txCampo.Item(84).Text = ""
                End If
            Case 17 'Cod Esocial
                If chkOpc.Item(17).Value = 1 Then
                    txCampo.Item(83).Enabled = True
                Else
                    txCampo.Item(83).Enabled = False
                    txCampo.Item(83).Text = ""
                End If
            ' This case works on the txeCampo array, not txCampo.
            Case 20
                If chkOpc.Item(20).Value = 1 Then
                    txeCampo.Item(36).Enabled = True
                Else
                    txeCampo.Item(36).Enabled = False
                    txeCampo.Item(36).Text = ""
                End If
        End Select
		
		If lfLoading = False Then
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crtbInclui, CRToolBar80.crEnumTBBotaoStatus.crtbHabilitado)
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crtbGrava, CRToolBar80.crEnumTBBotaoStatus.crtbHabilitado)
		End If
	End Sub
	
	''' <summary>
	''' Unlike chkOpc, all state changes here are skipped while lfLoading is True.
	''' </summary>
	Private Sub chkSecretaria1_Click() Handles chkSecretaria1.Click
		If lfLoading = False Then
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crtbInclui, CRToolBar80.crEnumTBBotaoStatus.crtbHabilitado)
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crtbGrava, CRToolBar80.crEnumTBBotaoStatus.crtbHabilitado)
			If chkSecretaria1.Value = 1 Then
				' Selecting the first secretary drops the second: its box, text, picklist button
				' 49 and code lCodSecr2 are all reset.
				chkSecretaria2.Value = 0
				txCampo.Item(69).Text = ""
                cmdPlist.Item(49).Enabled = False
				lCodSecr2 = 0
                cmdPlist.Item(48).Enabled = True
				' When CR77Lib.I_AdmRecr is set, the lookup uses the selected company and branch;
				' otherwise it uses the login company and mNroFilial. The text of field 0 is
				' passed along with them.
				lCodSecr1 = CR77Lib.oModObj.CR_f77BuscaSecretaria(If(CR77Lib.I_AdmRecr, CR77Lib.I_EmprSelec, CR77LibLogin.HSIS.CodEmpresa), If(CR77Lib.I_AdmRecr, CR77Lib.I_FilSelec, mNroFilial), txCampo.Item(0).Text)
				' A nonzero code counts as found. Zero leaves field 68 unchanged.
				If lCodSecr1 Then
					Call CR77Lib.oModObj.CR_fGetNomePessoa(lCodSecr1)
					' The display is registration and name joined by a hyphen, for example
					' "123-Name".
					txCampo.Item(68).Text = CR77Lib.oModObj.CR_retMatricula & "-" & CR77Lib.oModObj.CR_retNomePessoa
				End If
			Else
                ' Unchecking clears the first secretary's text, button and code together.
                txCampo.Item(68).Text = ""
                cmdPlist.Item(48).Enabled = False
                lCodSecr1 = 0
			End If
		End If
	End Sub
	
	Private Sub chkSecretaria2_Click() Handles chkSecretaria2.Click
		If lfLoading = False Then
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crtbInclui, CRToolBar80.crEnumTBBotaoStatus.crtbHabilitado)
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crtbGrava, CRToolBar80.crEnumTBBotaoStatus.crtbHabilitado)
			' Unlike the first box, no lookup runs here. Only picklist button 49 is enabled, and
			' lCodSecr2 is left as it is.
			If chkSecretaria2.Value = 1 Then
				chkSecretaria1.Value = 0
				txCampo.Item(68).Text = ""
                cmdPlist.Item(48).Enabled = False
				lCodSecr1 = 0
                cmdPlist.Item(49).Enabled = True
			Else
				' Unchecking resets the second secretary's field, button and code.
				txCampo.Item(69).Text = ""
                cmdPlist.Item(49).Enabled = False
                lCodSecr2 = 0
			End If
		End If
	End Sub
End Class
