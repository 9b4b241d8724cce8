' Handles clicks on the cmdOper button array: index 0 closes the form, 2 either re-runs the query
' or discards a pending pre-registration, 1 validates and saves the person, and 3 opens the print
' form. Saving first runs every field check and leaves on the first failure, with focus moved by
' sSetaFoco. It then encrypts a changed password and writes through sSalvaPessoaPes and, for
' P_colPesFisJur = 1, sSalvaPessoaFis, each in its own transaction. The local lTpSaida records
' whether a transaction is open, so the error handler and the ResumeTrans label roll back only in
' that case. After saving, sMontaSql and sMostraTela(3) reload and redisplay the record.
Imports VBLibrary
Imports VBLibrary.VB6Methods
Imports CRLib80
Imports CRSegMgr80

Partial Friend Class sCadBasico
	Inherits VB6Form

	''' <summary>
	''' Index is the button's position in the cmdOper array, and any index not listed below does
	''' nothing. lfRtn holds the answer to every message and the result of the error handler.
	''' </summary>
	Private Sub cmdOper_Click(ByRef Index As Short)
		Dim lIncVet As Short
		Dim lfRtn As Short
		Dim l_Cpf As String = ""
		Dim lTpSaida As Short
		Dim lsListaNegra As String = ""

		' Any runtime error below jumps to Trata_Erro, which may resume at the next statement or
		' roll back an open transaction.
		On Error GoTo Trata_Erro

		Select Case Index
			Case 0
				Unload6(Me)
			Case 2
				' When P_Incluir is 0, the query is rebuilt and run, and screen mode 2 is chosen
				' when it returns no rows, 4 otherwise. Any other value (-1 marks an insert
				' further down) deletes pre-registration P_CodPreCad, clears the fields of the
				' sPessAcesso form and closes this one.
				If P_Incluir = 0 Then
					sMontaSql()
					COL_ds = CR77LibLogin.HSIS.BDConexao.Execute(Sql, , 0)
					If COL_ds.EOF Then
						sMostraTela(2)
					Else
						sMostraTela(4)
					End If
				Else
					With oPreCadAdm
						.CodPreCad = P_CodPreCad
						.Exclui()
						sPessAcesso.txMatric.Text = ""
						sPessAcesso.txNome.Text = ""
					End With
					cmdOper.Item(1).Enabled = False
					CPes.Status = 0
					Unload6(Me)
				End If
				' Runs after either branch, including after the delete path has unloaded the form.
				S_Filhacad(0).Status = 0
			Case 1
				' Saving needs the include privilege; without it the click does nothing more.
				If Not CR_f76ChecaUsrPriv(lsUsrPrivInd, crEnumPrivilegios.crIncluir, 0) Then Exit Sub

				' Code fields are checked by looking up their description in a named table
				' (ESTADO, ESTCIVIL, NACIONAL, GRAUINST, ESPECIAL), and an empty description
				' rejects the code. In sSetaFoco calls the first argument picks txCampo (0) or
				' txeCampo (1) and the second gives the field index.
				If Trim(txCampo(26).Text) <> "" Then
					If oModObj.CR_fGetDescrCarac("ESTADO", txCampo(26).Text) = "" Then
						sSetaFoco(0, 26, 24)
						Exit Sub
					End If
				End If

				' The password is only checked here. It is encrypted into the text box after every
				' later check has passed.
				If AlterouSenha Then
					If Trim(txUsrID.Text) <> "" Then
						If Trim(txUsrPwd.Text) = "" Then
							lfRtn = oErr.CR_Msg(518, vbCritical, "Salva")
							sSetFocusIdent(1)
							Exit Sub
						Else
							If Len6(txUsrPwd.Text) < 6 Then
								lfRtn = oErr.CR_Msg(520, vbCritical, "Salva")
								sSetFocusIdent(1)
								Exit Sub
							End If
						End If
					Else
						lfRtn = oErr.CR_Msg(517, vbCritical, "Salva")
						sSetFocusIdent(0)
						Exit Sub
					End If
				End If

				' These four fields are required whatever the person type.
				If txCampo(65).Text = "" Then
					sSetaFoco(0, 65, 24)
					Exit Sub
				End If
				If txCampo(63).Text = "" Then
					sSetaFoco(0, 63, 24)
					Exit Sub
				End If
				If txCampo(64).Text = "" Then
					sSetaFoco(0, 64, 24)
					Exit Sub
				End If
				If txCampo(66).Text = "" Then
					sSetaFoco(0, 66, 24)
					Exit Sub
				End If

				' One of the two sex options must be selected; on failure the first tab is brought
				' forward.
				If Not opOpc.Item(0).Value And Not opOpc.Item(1).Value Then
					MsgBox6("Sexo deve ser informado", MsgBoxStyle.Critical)
					SSTab1.Tab = 0
					Exit Sub
				End If

				' P_colPesFisJur = 1 runs the full set of personal-data checks. Any other value
				' takes the shorter Else branch, which uses txCampo(12), txeCampo(1) or
				' txeCampo(2), and txeCampo(3).
				If P_colPesFisJur = 1 Then
					If Trim(txCampo(0).Text) = "" Then
						sSetaFoco(0, 0, 14)
						Exit Sub
					End If
					If Not IsDate6(txeCampo(0).Text) Then
						sSetaFoco(1, 0, 22)
						Exit Sub
					End If
					If Trim(txCampo(1).Text) = "" Then
						sSetaFoco(0, 1, 24)
						Exit Sub
					End If
					If Trim(txCampo(2).Text) = "" Then
						sSetaFoco(0, 2, 24)
						Exit Sub
					End If
					If Trim(txCampo(3).Text) <> "" Then
						If oModObj.CR_fGetDescrCarac("ESTADO", txCampo(3).Text) = "" Then
							sSetaFoco(0, 3, 24)
							Exit Sub
						End If
					End If
					' Unlike the optional ESTADO and NACIONAL checks, these three lookups run even
					' when the field is blank.
					If oModObj.CR_fGetDescrCarac("ESTCIVIL", txCampo(4).Text) = "" Then
						sSetaFoco(0, 4, 24)
						Exit Sub
					End If
					If oModObj.CR_fGetDescrCarac("NACIONAL", txCampo(5).Text) = "" Then
						sSetaFoco(0, 5, 24)
						Exit Sub
					End If
					If oModObj.CR_fGetDescrCarac("GRAUINST", txCampo(6).Text) = "" Then
						sSetaFoco(0, 6, 24)
						Exit Sub
					End If
					If txCampo(18).Text <> "" Then
						If oModObj.CR_fGetDescrCarac("NACIONAL", txCampo(18).Text) = "" Then
							sSetaFoco(0, 18, 24)
							Exit Sub
						End If
					End If
					If Trim(txCampo(21).Text) <> "" Then
						If oModObj.CR_fGetDescrCarac("NACIONAL", txCampo(21).Text) = "" Then
							sSetaFoco(0, 21, 24)
							Exit Sub
						End If
					End If

					' Date pattern used below: a field with a value must hold a valid date, with
					' focus code 22 on failure. A field with no value has its mask removed and its
					' text cleared, so no mask text is left in it for the save.
					If CRBiblioteca.GetTextBoxValue(txeCampo(8)) <> "" Then
						If Not IsDate6(txeCampo(8).Text) Then
							sSetaFoco(1, 8, 22)
							Exit Sub
						End If
					Else
						txeCampo(8).Mask = ""
						txeCampo(8).Text = ""
					End If

					If CRBiblioteca.GetTextBoxValue(txeCampo(13)) <> "" Then
						If Not IsDate6(txeCampo(13).Text) Then
							sSetaFoco(1, 13, 22)
							Exit Sub
						End If
					Else
						txeCampo(13).Mask = ""
						txeCampo(13).Text = ""
					End If

					If CRBiblioteca.GetTextBoxValue(txeCampo(14)) <> "" Then
						If Not IsDate6(txeCampo(14).Text) Then
							sSetaFoco(1, 14, 22)
							Exit Sub
						End If
					Else
						txeCampo(14).Mask = ""
						txeCampo(14).Text = ""
					End If

					If Trim(txCampo(31).Text) <> "" Then
						If oModObj.CR_fGetDescrCarac("ESTADO", txCampo(31).Text) = "" Then
							sSetaFoco(0, 31, 24)
							Exit Sub
						End If
					End If

					If Trim(txCampo(47).Text) <> "" Then
						If oModObj.CR_fGetDescrCarac("ESTADO", txCampo(47).Text) = "" Then
							sSetaFoco(0, 47, 24)
							Exit Sub
						End If
					End If

					'Verificar CPF e N° PIS

					l_Cpf = CRBiblioteca.GetTextBoxValue(txeCampo(12))

					' A PIS of exactly 11 characters has its check digits tested. A wrong digit or
					' any other length asks for confirmation, and only a Yes answer lets the save
					' go on.
					If Len6(l_Cpf) = 11 Then

						lIncVet = oLib.CR_fCalcDgPIS(l_Cpf)
						If Not lIncVet Then
							lfRtn = oErr.CR_Msg(278, 292, "Confirmação")

							If lfRtn <> vbYes Then
								sSetaFoco(1, 12, 0)
								Exit Sub
							End If
						End If

					Else
						lfRtn = oErr.CR_Msg(278, 292, "Confirmação")
						If lfRtn <> vbYes Then
							sSetaFoco(1, 12, 0)
							Exit Sub
						End If

					End If

					' The CPF in txeCampo(20) follows the same rule with message 276; a 10-digit
					' entry, for example, always reaches the confirmation.
					l_Cpf = CRBiblioteca.GetTextBoxValue(txeCampo(20))

					If Len6(l_Cpf) = 11 Then

						If oLib.CR_fCalcDgCPF(l_Cpf) = False Then

							lfRtn = oErr.CR_Msg(276, 292, "Confirmação")
							If lfRtn <> vbYes Then
								sSetaFoco(1, 20, 0)
								Exit Sub
							End If

						End If

					Else
						lfRtn = oErr.CR_Msg(276, 292, "Confirmação")

						If lfRtn <> vbYes Then
							sSetaFoco(1, 20, 0)
							Exit Sub
						End If

					End If

					' bListaNegra is reset on each save attempt in this branch and set only when
					' the blacklist lookup finds a match.
					bListaNegra = False
					' Only the CST0002 installation checks the list, and a blank global parameter
					' 1001 aborts the save.
					If CR77LibLogin.HSIS.CustomID = "CST0002" Then
						lsListaNegra = ""
						lsListaNegra = Trim(oModObj.CR_fGetParamGlobal(1001))
						If lsListaNegra = "" Then
							lfRtn = oErr.CR_Msg(968, vbCritical, "Crítica")
							Exit Sub
						End If
						' Turns the comma list into a quoted SQL list, so A,B,C becomes
						' 'A','B','C'.
						lsListaNegra = Replace(lsListaNegra, ",", "','")
						lsListaNegra = "'" & lsListaNegra & "'"

						' The lookup receives the quoted list, the CPF and the PIS. A match
						' cancels the admission before anything is written.
						If oModObj.CR_f77GetListaNegra(lsListaNegra, CStr(VB6SpecialMethods.ByVal6(CRBiblioteca.GetTextBoxValue(txeCampo(20)))), CStr(VB6SpecialMethods.ByVal6(CRBiblioteca.GetTextBoxValue(txeCampo(12))))) Then
							MsgBox6("Conferir, Admissão Cancelada.", MsgBoxStyle.Information, "Crítica")
							bListaNegra = True
							Exit Sub
						End If
					End If

					If CRBiblioteca.GetTextBoxValue(txeCampo(9)) <> "" Then
						If Not IsDate6(txeCampo(9).Text) Then
							sSetaFoco(1, 9, 22)
							Exit Sub
						End If
					Else
						txeCampo(9).Mask = ""
						txeCampo(9).Text = ""
					End If

					If CRBiblioteca.GetTextBoxValue(txeCampo(10)) <> "" Then
						If Not IsDate6(txeCampo(10).Text) Then
							sSetaFoco(1, 10, 22)
							Exit Sub
						End If
					Else
						txeCampo(10).Mask = ""
						txeCampo(10).Text = ""
					End If

					If CRBiblioteca.GetTextBoxValue(txeCampo(11)) <> "" Then
						If Not IsDate6(txeCampo(11).Text) Then
							sSetaFoco(1, 11, 22)
							Exit Sub
						End If
					Else
						txeCampo(11).Mask = ""
						txeCampo(11).Text = ""
					End If

					If Trim(txCampo(35).Text) <> "" Then
						If oModObj.CR_fGetDescrCarac("ESTADO", txCampo(35).Text) = "" Then
							sSetaFoco(0, 35, 24)
							Exit Sub
						End If
					End If

					If Trim(txCampo(40).Text) <> "" Then
						If oModObj.CR_fGetDescrCarac("ESTADO", txCampo(40).Text) = "" Then
							sSetaFoco(0, 40, 24)
							Exit Sub
						End If
					End If

					If CRBiblioteca.GetTextBoxValue(txeCampo(15)) <> "" Then
						If Not IsDate6(txeCampo(15).Text) Then
							sSetaFoco(1, 15, 22)
							Exit Sub
						End If
					Else
						txeCampo(15).Mask = ""
						txeCampo(15).Text = ""
					End If

					If CRBiblioteca.GetTextBoxValue(txeCampo(16)) <> "" Then
						If Not IsDate6(txeCampo(16).Text) Then
							sSetaFoco(1, 16, 22)
							Exit Sub
						End If
					Else
						txeCampo(16).Mask = ""
						txeCampo(16).Text = ""
					End If

					If CRBiblioteca.GetTextBoxValue(txeCampo(17)) <> "" Then
						If Not IsDate6(txeCampo(17).Text) Then
							sSetaFoco(1, 17, 22)
							Exit Sub
						End If
					Else
						txeCampo(17).Mask = ""
						txeCampo(17).Text = ""
					End If

					If CRBiblioteca.GetTextBoxValue(txeCampo(18)) <> "" Then
						If Not IsDate6(txeCampo(18).Text) Then
							sSetaFoco(1, 18, 22)
							Exit Sub
						End If
					Else
						txeCampo(18).Mask = ""
						txeCampo(18).Text = ""
					End If

					If CRBiblioteca.GetTextBoxValue(txeCampo(19)) <> "" Then
						If Not IsDate6(txeCampo(19).Text) Then
							sSetaFoco(1, 19, 22)
							Exit Sub
						End If
					Else
						txeCampo(19).Mask = ""
						txeCampo(19).Text = ""
					End If

					If CRBiblioteca.GetTextBoxValue(txeCampo(15)) <> "" Then
						If Not IsDate6(txeCampo(15).Text) Then
							sSetaFoco(1, 15, 22)
							Exit Sub
						End If
					Else
						txeCampo(15).Mask = ""
						txeCampo(15).Text = ""
					End If

					If CRBiblioteca.GetTextBoxValue(txeCampo(16)) <> "" Then
						If Not IsDate6(txeCampo(16).Text) Then
							sSetaFoco(1, 16, 22)
							Exit Sub
						End If
					Else
						txeCampo(16).Mask = ""
						txeCampo(16).Text = ""
					End If

					If CRBiblioteca.GetTextBoxValue(txeCampo(17)) <> "" Then
						If Not IsDate6(txeCampo(17).Text) Then
							sSetaFoco(1, 17, 22)
							Exit Sub
						End If
					Else
						txeCampo(17).Mask = ""
						txeCampo(17).Text = ""
					End If

					If CRBiblioteca.GetTextBoxValue(txeCampo(18)) <> "" Then
						If Not IsDate6(txeCampo(18).Text) Then
							sSetaFoco(1, 18, 22)
							Exit Sub
						End If
					Else
						txeCampo(18).Mask = ""
						txeCampo(18).Text = ""
					End If

					' These four fields accept blank or numeric text.
					If txCampo(51).Text <> "" Then
						If Not IsNumeric6(txCampo(51).Text) Then
							sSetaFoco(0, 51, 24)
							Exit Sub
						End If
					End If

					If txCampo(52).Text <> "" Then
						If Not IsNumeric6(txCampo(52).Text) Then
							sSetaFoco(0, 52, 24)
							Exit Sub
						End If
					End If

					If txCampo(55).Text <> "" Then
						If Not IsNumeric6(txCampo(55).Text) Then
							sSetaFoco(0, 55, 24)
							Exit Sub
						End If
					End If

					If txCampo(56).Text <> "" Then
						If Not IsNumeric6(txCampo(56).Text) Then
							sSetaFoco(0, 56, 24)
							Exit Sub
						End If
					End If

					If CRBiblioteca.GetTextBoxValue(txeCampo(19)) <> "" Then
						If Not IsDate6(txeCampo(19).Text) Then
							sSetaFoco(1, 19, 22)
							Exit Sub
						End If
					Else
						txeCampo(19).Mask = ""
						txeCampo(19).Text = ""
					End If

				Else
					' Other person types require txCampo(12) and a name: txeCampo(1) when opOpc(6)
					' is set, txeCampo(2) otherwise.
					If Trim(txCampo(12).Text) = "" Then
						sSetaFoco(0, 12, 24)
						Exit Sub
					End If
					If opOpc(6).Value Then 'Nao Tem Nome Identificacao
						If Trim(CRBiblioteca.GetTextBoxValue(txeCampo(1))) = "" Then
							sSetaFoco(1, 1, 24)
							Exit Sub
						End If
					Else
						If Trim(CRBiblioteca.GetTextBoxValue(txeCampo(2))) = "" Then
							sSetaFoco(1, 2, 24)
							Exit Sub
						End If
					End If
					If oModObj.CR_fGetDescrCarac("ESPECIAL", txCampo(14).Text) = "" Then
						sSetaFoco(0, 14, 24)
						Exit Sub
					End If

					' The CPF in txeCampo(3) is checked with the same length and check-digit rule
					' as above.
					l_Cpf = CRBiblioteca.GetTextBoxValue(txeCampo(3))

					If Len6(l_Cpf) = 11 Then

						If oLib.CR_fCalcDgCPF(l_Cpf) = False Then

							lfRtn = oErr.CR_Msg(276, 292, "Confirmação")
							If lfRtn <> vbYes Then
								sSetaFoco(1, 3, 0)
								Exit Sub
							End If

						End If

					Else
						lfRtn = oErr.CR_Msg(276, 292, "Confirmação")

						If lfRtn <> vbYes Then
							sSetaFoco(1, 3, 0)
							Exit Sub
						End If

					End If

					' Empty masked name fields are cleared the same way as the empty date fields.
					If CRBiblioteca.GetTextBoxValue(txeCampo(1)) = "" Then
						txeCampo(1).Mask = ""
						txeCampo(1).Text = ""
					End If
					If CRBiblioteca.GetTextBoxValue(txeCampo(2)) = "" Then
						txeCampo(2).Mask = ""
						txeCampo(2).Text = ""
					End If
				End If

				' All checks are done by this point, so none of the early exits above has to
				' restore the cursor.
				MousePointer = VBRUN.MousePointerConstants.vbHourglass

				If P_Incluir = -1 Then 'Incluir
					P_CodPreCad = P_CodPreCad
					' A negative code jumps to ResumeTrans while lTpSaida is still 0, so nothing
					' is rolled back and only the cursor is reset.
					If P_CodPreCad < 0 Then
						GoTo ResumeTrans
					End If
					lCodPreCad = P_CodPreCad
				Else
					If P_colPesFisJur = 2 Then
						l_Cpf = txCampo(12).Text

					Else
						l_Cpf = txCampo(0).Text
					End If

				End If
				If AlterouSenha Then
					txUsrPwd.Text = oLogin.CR_EncriptaSenha(txUsrPwd.Text)
					' The text change above sets the flag again; it is cleared so that a later save does
					' not encrypt the encrypted value once more.
					AlterouSenha = False
				End If
				' With BDClasse = 2 no transaction is begun, committed or rolled back, so the save
				' runs directly on the connection.
				If CR77LibLogin.HSIS.BDClasse <> 2 Then CR77LibLogin.HSIS.BDConexao.BeginTrans()
				' lTpSaida = -1 marks an open transaction. A True result from sSalvaPessoaPes
				' counts as failure and rolls that transaction back.
				lTpSaida = -1
				If sSalvaPessoaPes(lfModoEdicao, 1) Then GoTo ResumeTrans
				If CR77LibLogin.HSIS.BDClasse <> 2 Then CR77LibLogin.HSIS.BDConexao.CommitTrans()
				lTpSaida = 0

				' The second save has its own transaction, begun only after the first is
				' committed. A failure here rolls back only the work of sSalvaPessoaFis, and the
				' first save stays in place.
				If P_colPesFisJur = 1 Then
					l_Cpf = txCampo(0).Text

					If CR77LibLogin.HSIS.BDClasse <> 2 Then CR77LibLogin.HSIS.BDConexao.BeginTrans()
					lTpSaida = -1
					If sSalvaPessoaFis(2, 2) Then GoTo ResumeTrans
					If CR77LibLogin.HSIS.BDClasse <> 2 Then CR77LibLogin.HSIS.BDConexao.CommitTrans()
					lTpSaida = 0

				End If

				S_Filhacad(0).Status = 0

				' Re-reads the record so the form shows what was stored; an empty result only
				' shows a message before mode 3 is displayed.
				sMontaSql()
				COL_ds = CR77LibLogin.HSIS.BDConexao.Execute(Sql, , 0)
				If COL_ds.EOF Then MsgBox6("Registro não encontrado!")

				MousePointer = VBRUN.MousePointerConstants.vbDefault
				sMostraTela(3)

			Case 3
				If Not CR_f76ChecaUsrPriv(lsUsrPrivInd, crEnumPrivilegios.crImprimir, 0) Then Exit Sub

				MousePointer = VBRUN.MousePointerConstants.vbHourglass
				' The print form is shown modeless, and DoEvents6 and Refresh let it paint before
				' the cursor is restored.
				f76CadPessoalImp.Show(0)
				DoEvents6()
				Refresh()
				MousePointer = VBRUN.MousePointerConstants.vbDefault
		End Select
		Exit Sub

Trata_Erro:
		' A result of 5 resumes at the statement after the one that failed and leaves any open
		' transaction as it is.
		lfRtn = oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Operação")
		If lfRtn = 5 Then Resume Next
		' Any other result rolls back only when a transaction is open, that is, between BeginTrans
		' and CommitTrans.
		If lTpSaida Then
			If CR77LibLogin.HSIS.BDClasse <> 2 Then CR77LibLogin.HSIS.BDConexao.RollbackTrans()
		End If
		lTpSaida = 0
		MousePointer = VBRUN.MousePointerConstants.vbDefault
		Exit Sub

ResumeTrans:  'Desfazer todas as transações abertas.
		' Reached by a failed save or a negative pre-registration code, and it falls through to
		' the end of the procedure.
		If lTpSaida Then
			If CR77LibLogin.HSIS.BDClasse <> 2 Then CR77LibLogin.HSIS.BDConexao.RollbackTrans()
		End If
		lTpSaida = 0
		MousePointer = VBRUN.MousePointerConstants.vbDefault

	End Sub

End Class
