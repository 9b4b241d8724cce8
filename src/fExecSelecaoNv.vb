' Runs a keyword-filtered candidate search for the current selection profile and saves the people
' the user picks into a search list. cmdExecuta_Click splits seven comma-separated keyword boxes
' into the vtXX/vtIdXX arrays and IdXX modes, then calls I_PERFIL.RES_fExecSelecao. It reads
' RES_RESULT_PESQ joined with MATRICULA_EXTERNA and keeps a person only if every filled category
' accepts them through its fBuscaPalChaveXX function. Accepted people go into List1, with their
' codes in vlCodPessoa at the same index; List1_Click uses that index to show documents and
' phones, and cmdRegistra_Click uses it to rewrite PESQ_CAND. Form_Load must run first because it
' connects the five record readers and loads the CPF and RG formats.
Option Strict Off
Option Explicit On

Imports VBLibrary
Imports VB = Microsoft.VisualBasic
Partial Friend Class fExecSelecaoNv
	Inherits VBLibrary.VB6Form
	
	''' <summary>
	''' Scope passed to RES_fExecSelecao: 0 when OptEmp(0) is chosen and 1 otherwise, set in
	''' OptEmp_Click.
	''' </summary>
	Private liEscopo As Short
	''' <summary>
	''' Index (0 to 3) of the first checked optAval button, set in optAval_Click and passed to
	''' RES_fExecSelecao.
	''' </summary>
	Private FormaAval As Short
	''' <summary>
	''' Code from 0 to 6 that cmdExecuta_Click builds from the chkCand, chkAtivo and chkDesligado
	''' combination and passes to RES_fExecSelecao.
	''' </summary>
	Private lfCand As Short
	''' <summary>
	''' Person codes of accepted rows, stored at the same index as their List1 entry; List1_Click
	''' and cmdRegistra_Click depend on that alignment.
	''' </summary>
	Private vlCodPessoa() As Integer
	
	''' <summary>
	''' Record readers used by the fBuscaPalChave functions: set CodPessoa and TotalSet, call
	''' MontaSet, then read Observacao and call LeProximo while Retorno is 0. Form_Load assigns
	''' their connections.
	''' </summary>
	Private oCurso As New o76CVCurso
	Private oEscolar As New o76CVFormacao
	Private oExper As New o76CVExperiencia
	Private oRefer As New o76CVReferencia
	Private oAreaInt As New o76CVInteresse
	
	''' <summary>
	''' Keyword lists per category, rebuilt from the txXX boxes on each run; element 0 is unused and
	''' words start at index 1.
	''' </summary>
	Private vtFE() As String
	Private vtCR() As String
	Private vtEX() As String
	Private vtRF() As String
	Private vtIN() As String
	Private vtCA() As String
	Private vtCL() As String

	''' <summary>
	''' Match flags parallel to the vtXX lists; 1 means the keyword at that index was found for the
	''' person being tested.
	''' </summary>
	Private vtIdFE() As Short
	Private vtIdCR() As Short
	Private vtIdEX() As Short
	Private vtIdRF() As Short
	Private vtIdIN() As Short
	Private vtIdCA() As Short
	Private vtIdCL() As Short

	''' <summary>
	''' Mode per category: 0 when its box is empty, so the category is not filtered; 1 when opXX(0)
	''' is chosen, so every keyword is required; 2 otherwise, so any one keyword is enough.
	''' </summary>
	Private IdFE As Short
	Private IdCR As Short
	Private IdEX As Short
	Private IdRF As Short
	Private IdIN As Short
	Private IdCA As Short
	Private IdCL As Short

	''' <summary>
	''' True while cmdExecuta_Click fills List1, so List1_Click skips its per-person lookups during
	''' loading.
	''' </summary>
	Private lfLoading As Boolean
	
	
	
	''' <summary>
	''' Display formats loaded by CR_fGetMascEdicao in Form_Load and used by List1_Click to format
	''' CPF and RG.
	''' </summary>
	Private CPFFormat As String = ""
	Private CpfMask As String = ""
	
	Private DocIdentFormat As String = ""
	Private DocIdentmask As String = ""
	''' <summary>
	''' Tests the candidate observation text against the CA keywords, case-insensitively. The result
	''' is True when every keyword is found and False when none is found; with a partial match it is
	''' True only in mode 2. Example: for keywords java and sql, text that mentions only java gives
	''' 1 of 2, so the result is True if IdCA is 2 and False if it is 1. After an error the handler
	''' reports it and the default False is returned, so the person is dropped.
	''' </summary>
	Private Function fBuscaPalChaveCA(ByVal pCodPessoa As Integer) As Boolean
		Dim i As Short
		Dim iPos As Short
		Dim lfResultado As Short
		Dim ObsCand As String = ""
		
		On Error GoTo TrataErro
		
		' The flags are shared across people, so they must be cleared before each person is
		' tested.
		For i = 1 To VB6ArrayMethods.UBound6(vtIdCA, 1)
			vtIdCA(i) = 0
		Next 
		ObsCand = CR77Lib.oModObj.CR_fGetObsCandidato(pCodPessoa)
		
		For i = 1 To VB6ArrayMethods.UBound6(vtCA, 1)
			iPos = InStr(1, UCase(ObsCand), UCase(vtCA(i)))
			' Once a flag is set it stays set; the later count reads only these flags.
			If vtIdCA(i) = 0 And iPos <> 0 Then
				vtIdCA(i) = 1
			End If
		Next 
		
		lfResultado = 0
		For i = 1 To VB6ArrayMethods.UBound6(vtIdCA, 1)
			If vtIdCA(i) = 1 Then
				lfResultado = lfResultado + 1
			End If
		Next 
		
		' The number of keywords is the upper bound of the flag array, which cmdExecuta_Click
		' sizes to match vtCA.
		If lfResultado = VB6ArrayMethods.UBound6(vtIdCA, 1) Then
			fBuscaPalChaveCA = True
		ElseIf lfResultado = 0 Then 
			fBuscaPalChaveCA = False
		ElseIf IdCA = 2 Then 
			fBuscaPalChaveCA = True
		Else
			fBuscaPalChaveCA = False
		End If
		
TrataSai: 

		
		Exit Function
TrataErro: 
		CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString, 0, "BuscaPalabraChaveCandidato")
		
		Resume TrataSai
	End Function
	
	''' <summary>
	''' Applies the same all, none or partial rule as fBuscaPalChaveCA, but to the text returned by
	''' CR_fGetObsPFU for the person.
	''' </summary>
	Private Function fBuscaPalChaveCL(ByVal pCodPessoa As Integer) As Boolean
		Dim i As Short
		Dim iPos As Short
		Dim lfResultado As Short
		Dim ObsCol As String = ""
		
		On Error GoTo TrataErro
		
		For i = 1 To VB6ArrayMethods.UBound6(vtIdCL, 1)
			vtIdCL(i) = 0
		Next 
		ObsCol = CR77Lib.oModObj.CR_fGetObsPFU(pCodPessoa)
		
		For i = 1 To VB6ArrayMethods.UBound6(vtCL, 1)
			iPos = InStr(1, UCase(ObsCol), UCase(vtCL(i)))
			If vtIdCL(i) = 0 And iPos <> 0 Then
				vtIdCL(i) = 1
			End If
		Next 
		
		lfResultado = 0
		For i = 1 To VB6ArrayMethods.UBound6(vtIdCL, 1)
			If vtIdCL(i) = 1 Then
				lfResultado = lfResultado + 1
			End If
		Next 
		
		If lfResultado = VB6ArrayMethods.UBound6(vtIdCL, 1) Then
			fBuscaPalChaveCL = True
		ElseIf lfResultado = 0 Then 
			fBuscaPalChaveCL = False
		ElseIf IdCL = 2 Then 
			fBuscaPalChaveCL = True
		Else
			fBuscaPalChaveCL = False
		End If
		
TrataSai: 

		
		Exit Function
TrataErro: 
		CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString, 0, "BuscaPalabraChaveColaborador")
		
		Resume TrataSai
	End Function
	
	''' <summary>
	''' Scans every course record of the person, so a keyword counts as found if any record's
	''' Observacao contains it. Keywords may therefore be spread across different records. The all,
	''' none or partial rule and the False result after an error work as in fBuscaPalChaveCA, with
	''' IdCR as the mode.
	''' </summary>
	Private Function fBuscaPalChaveCR(ByVal pCodPessoa As Integer) As Boolean
		Dim i As Short
		Dim iPos As Short
		Dim lfResultado As Short
		
		On Error GoTo TrataErro
		
		For i = 1 To VB6ArrayMethods.UBound6(vtIdCR, 1)
			vtIdCR(i) = 0
		Next 
		' CodPessoa and TotalSet must be set before MontaSet, which opens the record set the loop
		' reads until Retorno is not 0.
		With oCurso
			.CodPessoa = pCodPessoa
			.TotalSet = True
			.MontaSet()
			Do While .Retorno = 0
				For i = 1 To VB6ArrayMethods.UBound6(vtCR, 1)
					iPos = InStr(1, UCase(.Observacao), UCase(vtCR(i)))
					If vtIdCR(i) = 0 And iPos <> 0 Then
						vtIdCR(i) = 1
					End If
				Next 
				.LeProximo()
			Loop 
		End With
		
		lfResultado = 0
		For i = 1 To VB6ArrayMethods.UBound6(vtIdCR, 1)
			If vtIdCR(i) = 1 Then
				lfResultado = lfResultado + 1
			End If
		Next 
		
		If lfResultado = VB6ArrayMethods.UBound6(vtIdCR, 1) Then
			fBuscaPalChaveCR = True
		ElseIf lfResultado = 0 Then 
			fBuscaPalChaveCR = False
		ElseIf IdCR = 2 Then 
			fBuscaPalChaveCR = True
		Else
			fBuscaPalChaveCR = False
		End If
		
TrataSai: 

		
		Exit Function
TrataErro: 
		CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString, 0, "BuscaPalabraChaveCursos")
		
		Resume TrataSai
	End Function
	
	''' <summary>
	''' Applies the same record-by-record matching as fBuscaPalChaveCR to the oExper records, with
	''' IdEX deciding partial matches.
	''' </summary>
	Private Function fBuscaPalChaveEX(ByVal pCodPessoa As Integer) As Boolean
		Dim i As Short
		Dim iPos As Short
		Dim lfResultado As Short
		
		On Error GoTo TrataErro
		
		For i = 1 To VB6ArrayMethods.UBound6(vtIdEX, 1)
			vtIdEX(i) = 0
		Next 
		With oExper
			.CodPessoa = pCodPessoa
			.TotalSet = True
			.MontaSet()
			Do While .Retorno = 0
				For i = 1 To VB6ArrayMethods.UBound6(vtEX, 1)
					iPos = InStr(1, UCase(.Observacao), UCase(vtEX(i)))
					If vtIdEX(i) = 0 And iPos <> 0 Then
						vtIdEX(i) = 1
					End If
				Next 
				.LeProximo()
			Loop 
		End With
		
		lfResultado = 0
		For i = 1 To VB6ArrayMethods.UBound6(vtIdEX, 1)
			If vtIdEX(i) = 1 Then
				lfResultado = lfResultado + 1
			End If
		Next 
		
		If lfResultado = VB6ArrayMethods.UBound6(vtIdEX, 1) Then
			fBuscaPalChaveEX = True
		ElseIf lfResultado = 0 Then 
			fBuscaPalChaveEX = False
		ElseIf IdEX = 2 Then 
			fBuscaPalChaveEX = True
		Else
			fBuscaPalChaveEX = False
		End If
		
TrataSai: 

		
		Exit Function
TrataErro: 
		CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString, 0, "BuscaPalabraChaveExperiência")
		
		Resume TrataSai
	End Function
	
	''' <summary>
	''' Applies the same record-by-record matching as fBuscaPalChaveCR to the oEscolar records, with
	''' IdFE deciding partial matches.
	''' </summary>
	Private Function fBuscaPalChaveFE(ByVal pCodPessoa As Integer) As Boolean
		Dim i As Short
		Dim iPos As Short
		Dim lfResultado As Short
		
		On Error GoTo TrataErro
		
		For i = 1 To VB6ArrayMethods.UBound6(vtIdFE, 1)
			vtIdFE(i) = 0
		Next 
		With oEscolar
			.CodPessoa = pCodPessoa
			.TotalSet = True
			.MontaSet()
			Do While .Retorno = 0
				For i = 1 To VB6ArrayMethods.UBound6(vtFE, 1)
					iPos = InStr(1, UCase(.Observacao), UCase(vtFE(i)))
					If vtIdFE(i) = 0 And iPos <> 0 Then
						vtIdFE(i) = 1
					End If
				Next 
				.LeProximo()
			Loop 
		End With
		
		lfResultado = 0
		For i = 1 To VB6ArrayMethods.UBound6(vtIdFE, 1)
			If vtIdFE(i) = 1 Then
				lfResultado = lfResultado + 1
			End If
		Next 
		
		If lfResultado = VB6ArrayMethods.UBound6(vtIdFE, 1) Then
			fBuscaPalChaveFE = True
		ElseIf lfResultado = 0 Then 
			fBuscaPalChaveFE = False
		ElseIf IdFE = 2 Then 
			fBuscaPalChaveFE = True
		Else
			fBuscaPalChaveFE = False
		End If
		
TrataSai: 

		
		Exit Function
TrataErro: 
		CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString, 0, "BuscaPalabraChaveFormEscolar")
		
		Resume TrataSai
	End Function
	
	''' <summary>
	''' Applies the same record-by-record matching as fBuscaPalChaveCR to the oAreaInt records, with
	''' IdIN deciding partial matches.
	''' </summary>
	Private Function fBuscaPalChaveIN(ByVal pCodPessoa As Integer) As Boolean
		Dim i As Short
		Dim iPos As Short
		Dim lfResultado As Short
		
		On Error GoTo TrataErro
		
		For i = 1 To VB6ArrayMethods.UBound6(vtIdIN, 1)
			vtIdIN(i) = 0
		Next 
		With oAreaInt
			.CodPessoa = pCodPessoa
			.TotalSet = True
			.MontaSet()
			Do While .Retorno = 0
				For i = 1 To VB6ArrayMethods.UBound6(vtIN, 1)
					iPos = InStr(1, UCase(.Observacao), UCase(vtIN(i)))
					If vtIdIN(i) = 0 And iPos <> 0 Then
						vtIdIN(i) = 1
					End If
				Next 
				.LeProximo()
			Loop 
		End With
		
		lfResultado = 0
		For i = 1 To VB6ArrayMethods.UBound6(vtIdIN, 1)
			If vtIdIN(i) = 1 Then
				lfResultado = lfResultado + 1
			End If
		Next 
		
		If lfResultado = VB6ArrayMethods.UBound6(vtIdIN, 1) Then
			fBuscaPalChaveIN = True
		ElseIf lfResultado = 0 Then 
			fBuscaPalChaveIN = False
		ElseIf IdIN = 2 Then 
			fBuscaPalChaveIN = True
		Else
			fBuscaPalChaveIN = False
		End If
		
TrataSai: 

		
		Exit Function
TrataErro: 
		CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString, 0, "BuscaPalabraChaveInteresse")
		
		Resume TrataSai
	End Function
	
	''' <summary>
	''' Applies the same record-by-record matching as fBuscaPalChaveCR to the oRefer records, with
	''' IdRF deciding partial matches.
	''' </summary>
	Private Function fBuscaPalChaveRF(ByVal pCodPessoa As Integer) As Boolean
		Dim i As Short
		Dim iPos As Short
		Dim lfResultado As Short
		
		On Error GoTo TrataErro
		
		For i = 1 To VB6ArrayMethods.UBound6(vtIdRF, 1)
			vtIdRF(i) = 0
		Next 
		With oRefer
			.CodPessoa = pCodPessoa
			.TotalSet = True
			.MontaSet()
			Do While .Retorno = 0
				For i = 1 To VB6ArrayMethods.UBound6(vtRF, 1)
					iPos = InStr(1, UCase(.Observacao), UCase(vtRF(i)))
					If vtIdRF(i) = 0 And iPos <> 0 Then
						vtIdRF(i) = 1
					End If
				Next 
				.LeProximo()
			Loop 
		End With
		
		lfResultado = 0
		For i = 1 To VB6ArrayMethods.UBound6(vtIdRF, 1)
			If vtIdRF(i) = 1 Then
				lfResultado = lfResultado + 1
			End If
		Next 
		
		If lfResultado = VB6ArrayMethods.UBound6(vtIdRF, 1) Then
			fBuscaPalChaveRF = True
		ElseIf lfResultado = 0 Then 
			fBuscaPalChaveRF = False
		ElseIf IdRF = 2 Then 
			fBuscaPalChaveRF = True
		Else
			fBuscaPalChaveRF = False
		End If
		
TrataSai: 

		
		Exit Function
TrataErro: 
		CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString, 0, "BuscaPalabraChaveReferência")
		
		Resume TrataSai
	End Function
	
	''' <summary>
	''' When both status boxes are cleared, chkCand(1) is cleared too, so it never stays checked
	''' with no status chosen.
	''' </summary>
	Private Sub chkAtivo_Click() Handles chkAtivo.Click
		If chkAtivo.Value = VBRUN.CheckBoxConstants.vbUnchecked And chkDesligado.Value = VBRUN.CheckBoxConstants.vbUnchecked Then
			chkCand _
				(1).Value = VBRUN.CheckBoxConstants.vbUnchecked
		End If
	End Sub
	
	''' <summary>
	''' Keeps at least one chkCand box checked and makes chkAtivo and chkDesligado follow
	''' chkCand(1), since lfCand only reads them alongside that box.
	''' </summary>
	Private Sub chkCand_Click(ByRef Index As Short)
		Select Case Index
			Case 0
				' Clearing box 0 while box 1 is also clear re-checks box 1 and turns both statuses
				' on and enables them.
				If chkCand(0).Value = VBRUN.CheckBoxConstants.vbUnchecked And chkCand(1).Value = VBRUN.CheckBoxConstants.vbUnchecked Then
					chkCand _
						(1).Value = VBRUN.CheckBoxConstants.vbChecked
					chkAtivo.Value = VBRUN.CheckBoxConstants.vbChecked
					chkDesligado.Value = VBRUN.CheckBoxConstants.vbChecked
					chkAtivo.Enabled = True
					chkDesligado.Enabled = True
				End If
			Case 1
				' Clearing box 1 while box 0 is also clear re-checks box 0; the statuses are
				' cleared and disabled because box 1 is now off.
				If chkCand(1).Value = VBRUN.CheckBoxConstants.vbUnchecked And chkCand(0).Value = VBRUN.CheckBoxConstants.vbUnchecked Then
					chkCand(0).Value = VBRUN.CheckBoxConstants.vbChecked
					chkAtivo.Value = VBRUN.CheckBoxConstants.vbUnchecked
					chkDesligado.Value = VBRUN.CheckBoxConstants.vbUnchecked
					chkAtivo.Enabled = False
					chkDesligado.Enabled = False
				Else
					' Otherwise the status boxes are cleared and disabled, or checked and enabled,
					' to mirror chkCand(1).
					If chkCand(1).Value = VBRUN.CheckBoxConstants.vbUnchecked Then
						chkAtivo.Value = VBRUN.CheckBoxConstants.vbUnchecked
						chkDesligado.Value = VBRUN.CheckBoxConstants.vbUnchecked
						chkAtivo.Enabled = False
						chkDesligado.Enabled = False
					ElseIf chkCand(1).Value = VBRUN.CheckBoxConstants.vbChecked Then 
						chkAtivo.Value = VBRUN.CheckBoxConstants.vbChecked
						chkDesligado.Value = VBRUN.CheckBoxConstants.vbChecked
						chkAtivo.Enabled = True
						chkDesligado.Enabled = True
					End If
				End If
		End Select
	End Sub
	
	Private Sub chkDesligado_Click() Handles chkDesligado.Click
		If chkAtivo.Value = VBRUN.CheckBoxConstants.vbUnchecked And chkDesligado.Value = VBRUN.CheckBoxConstants.vbUnchecked Then
			chkCand _
				(1).Value = VBRUN.CheckBoxConstants.vbUnchecked
		End If
	End Sub
	
	''' <summary>
	''' The detail labels are cleared because they describe a single clicked entry.
	''' </summary>
	Private Sub cmdDesmTodos_Click() Handles cmdDesmTodos.Click
		Dim i As Short
		
		For i = 0 To List1.ListCount - 1
			List1.Selected(i) = False
		Next 
		lblNomeCol.Caption = ""
		lblDocCol.Caption = ""
		lblTelCol.Caption = ""
	End Sub
	
	''' <summary>
	''' Parses the keyword boxes, computes lfCand, and runs the profile search, then fills List1
	''' with the people who pass every active keyword category. Any error is reported and the
	''' handler still restores the cursor and the button state.
	''' </summary>
	Private Sub cmdExecuta_Click() Handles cmdExecuta.Click
		Dim lsMontaSql As String = ""
		Dim i As Integer
		Dim rResultado As ADODB.Recordset
		Dim cmdConsulta As ADODB.Command
		Dim lsNomeCandidato As String = ""
		
		Dim lsPalavras As String = ""
		Dim liInicio As Short
		Dim liVirgula As Short
		Dim liPalavra As Short
		
		On Error GoTo L_Erro
		
		'Verifica se a data de registro do candidato é valida
		If txeDataRegistro.Text <> "" Then
			' The date is validated only when the field has text; an empty field is passed through
			' to RES_fExecSelecao.
			If Not VB6Methods.IsDate6(txeDataRegistro.FormattedText) Then
				CR77Lib.oErr.CR_Msg(22, MsgBoxStyle.Critical, "Crítica")
				txeDataRegistro.SetFocus()
				Exit Sub
			End If
		End If
		
		MousePointer = VBRUN.MousePointerConstants.vbHourglass
		lblNomeCol.Caption = ""
		lblDocCol.Caption = ""
		lblTelCol.Caption = ""
		
		' The button is disabled during the run to prevent a second start, and L_Sai re-enables it
		' on every path.
		cmdExecuta.Enabled = False
		' Each array is reset to a single unused element so that a box left blank keeps no words
		' from the previous run.
		ReDim vtFE(0)
		ReDim vtCR(0)
		ReDim vtEX(0)
		ReDim vtRF(0)
		ReDim vtIN(0)
		ReDim vtCA(0)
		ReDim vtCL(0)
		
		ReDim vtIdFE(0)
		ReDim vtIdCR(0)
		ReDim vtIdEX(0)
		ReDim vtIdRF(0)
		ReDim vtIdIN(0)
		ReDim vtIdCA(0)
		ReDim vtIdCL(0)
		
		' Parsing example: "java, sql" becomes "java, sql,". The first comma at position 5 yields
		' "java" and the next search starts at 6; the comma at 10 yields " sql", leading space
		' included; the search from 11 finds nothing and the loop ends. The loop works the same
		' way for all seven boxes.
		If Trim(txFE.Text) <> "" Then
			lsPalavras = Trim(txFE.Text)
			If VB.Right(lsPalavras, 1) <> "," Then
				lsPalavras = lsPalavras & ","
			End If
			liInicio = 1
			liPalavra = 0
			Do 
				liPalavra = liPalavra + 1
				' After the last comma InStr returns 0, which ends the loop, so the arrays hold
				' exactly one slot per word.
				liVirgula = InStr(CInt(liInicio), lsPalavras, ",")
				If liVirgula = 0 Then
					Exit Do
				End If
				ReDim Preserve vtIdFE(liPalavra)
				ReDim Preserve vtFE(liPalavra)
				' The length is liVirgula minus liInicio, so two commas in a row produce an empty
				' word.
				vtFE(liPalavra) = Mid(lsPalavras, liInicio, liVirgula - 1 - liInicio + 1)
				liInicio = liVirgula + 1
			Loop 
			
			' The mode is set only when there are keywords; an empty box leaves the category at 0
			' so it is skipped.
			If opFE(0).Value = True Then
				IdFE = 1
			Else
				IdFE = 2
			End If
		Else
			IdFE = 0
		End If
		
		If Trim(txCR.Text) <> "" Then
			lsPalavras = Trim(txCR.Text)
			If VB.Right(lsPalavras, 1) <> "," Then
				lsPalavras = lsPalavras & ","
			End If
			liInicio = 1
			liPalavra = 0
			Do 
				liPalavra = liPalavra + 1
				liVirgula = InStr(CInt(liInicio), lsPalavras, ",")
				If liVirgula = 0 Then
					Exit Do
				End If
				ReDim Preserve vtIdCR(liPalavra)
				ReDim Preserve vtCR(liPalavra)
				vtCR(liPalavra) = Mid(lsPalavras, liInicio, liVirgula - 1 - liInicio + 1)
				liInicio = liVirgula + 1
			Loop 
			
			If opCR(0).Value = True Then
				IdCR = 1
			Else
				IdCR = 2
			End If
		Else
			IdCR = 0
		End If
		
		If Trim(txEX.Text) <> "" Then
			lsPalavras = Trim(txEX.Text)
			If VB.Right(lsPalavras, 1) <> "," Then
				lsPalavras = lsPalavras & ","
			End If
			liInicio = 1
			liPalavra = 0
			Do 
				liPalavra = liPalavra + 1
				liVirgula = InStr(CInt(liInicio), lsPalavras, ",")
				If liVirgula = 0 Then
					Exit Do
				End If
				ReDim Preserve vtIdEX(liPalavra)
				ReDim Preserve vtEX(liPalavra)
				vtEX(liPalavra) = Mid(lsPalavras, liInicio, liVirgula - 1 - liInicio + 1)
				liInicio = liVirgula + 1
			Loop 
			
			If opEX(0).Value = True Then
				IdEX = 1
			Else
				IdEX = 2
			End If
		Else
			IdEX = 0
		End If
		
		If Trim(txRF.Text) <> "" Then
			lsPalavras = Trim(txRF.Text)
			If VB.Right(lsPalavras, 1) <> "," Then
				lsPalavras = lsPalavras & ","
			End If
			liInicio = 1
			liPalavra = 0
			Do 
				liPalavra = liPalavra + 1
				liVirgula = InStr(CInt(liInicio), lsPalavras, ",")
				If liVirgula = 0 Then
					Exit Do
				End If
				ReDim Preserve vtIdRF(liPalavra)
				ReDim Preserve vtRF(liPalavra)
				vtRF(liPalavra) = Mid(lsPalavras, liInicio, liVirgula - 1 - liInicio + 1)
				liInicio = liVirgula + 1
			Loop 
			
			If opRF(0).Value = True Then
				IdRF = 1
			Else
				IdRF = 2
			End If
		Else
			IdRF = 0
		End If
		
		If Trim(txIN.Text) <> "" Then
			lsPalavras = Trim(txIN.Text)
			If VB.Right(lsPalavras, 1) <> "," Then
				lsPalavras = lsPalavras & ","
			End If
			liInicio = 1
			liPalavra = 0
			Do 
				liPalavra = liPalavra + 1
				liVirgula = InStr(CInt(liInicio), lsPalavras, ",")
				If liVirgula = 0 Then
					Exit Do
				End If
				ReDim Preserve vtIdIN(liPalavra)
				ReDim Preserve vtIN(liPalavra)
				vtIN(liPalavra) = Mid(lsPalavras, liInicio, liVirgula - 1 - liInicio + 1)
				liInicio = liVirgula + 1
			Loop 
			
			If opIN(0).Value = True Then
				IdIN = 1
			Else
				IdIN = 2
			End If
		Else
			IdIN = 0
		End If
		
		If Trim(txCA.Text) <> "" Then
			lsPalavras = Trim(txCA.Text)
			If VB.Right(lsPalavras, 1) <> "," Then
				lsPalavras = lsPalavras & ","
			End If
			liInicio = 1
			liPalavra = 0
			Do 
				liPalavra = liPalavra + 1
				liVirgula = InStr(CInt(liInicio), lsPalavras, ",")
				If liVirgula = 0 Then
					Exit Do
				End If
				ReDim Preserve vtIdCA(liPalavra)
				ReDim Preserve vtCA(liPalavra)
				vtCA(liPalavra) = Mid(lsPalavras, liInicio, liVirgula - 1 - liInicio + 1)
				liInicio = liVirgula + 1
			Loop 
			
			If opCA(0).Value = True Then
				IdCA = 1
			Else
				IdCA = 2
			End If
		Else
			IdCA = 0
		End If
		
		If Trim(txCL.Text) <> "" Then
			lsPalavras = Trim(txCL.Text)
			If VB.Right(lsPalavras, 1) <> "," Then
				lsPalavras = lsPalavras & ","
			End If
			liInicio = 1
			liPalavra = 0
			Do 
				liPalavra = liPalavra + 1
				liVirgula = InStr(CInt(liInicio), lsPalavras, ",")
				If liVirgula = 0 Then
					Exit Do
				End If
				ReDim Preserve vtIdCL(liPalavra)
				ReDim Preserve vtCL(liPalavra)
				vtCL(liPalavra) = Mid(lsPalavras, liInicio, liVirgula - 1 - liInicio + 1)
				liInicio = liVirgula + 1
			Loop 
			
			If opCL(0).Value = True Then
				IdCL = 1
			Else
				IdCL = 2
			End If
		Else
			IdCL = 0
		End If
		
		' Mapping: with both chkCand boxes checked, both statuses give 0, only Ativo gives 5, and
		' otherwise 6. Box 0 alone gives 1. Box 1 alone gives 2 with both statuses, 3 with only
		' Ativo, and 4 otherwise.
		If chkCand(0).Value = VBRUN.CheckBoxConstants.vbChecked Then
			If chkCand(1).Value = VBRUN.CheckBoxConstants.vbChecked Then
				If chkAtivo.Value = 1 And chkDesligado.Value = 1 Then
					lfCand = 0
				ElseIf chkAtivo.Value = 1 Then 
					lfCand = 5
				Else
					lfCand = 6
				End If
			Else
				lfCand = 1
			End If
		ElseIf chkAtivo.Value = 1 And chkDesligado.Value = 1 Then 
			lfCand = 2
		ElseIf chkAtivo.Value = 1 Then 
			lfCand = 3
		Else
			lfCand = 4
		End If
		
		' The list is emptied and cmdRegistra stays disabled until a non-empty result has been
		' loaded.
		List1.Clear()
		cmdRegistra.Enabled = False
		' Results are read only when RES_fExecSelecao returns a positive value; otherwise
		' rResultado stays Nothing and the list stays empty.
		If I_PERFIL.RES_fExecSelecao(liEscopo, txCdIdent.Text, FormaAval, lfCand, txeDataRegistro.FormattedText) > 0 Then
			lsMontaSql = "SELECT *"
			lsMontaSql = lsMontaSql & " FROM RES_RESULT_PESQ, MATRICULA_EXTERNA WHERE"
			' The two placeholders are bound in order, first the station number and then the
			' company code.
			lsMontaSql = lsMontaSql & " rrpNroEstacao=?"
			lsMontaSql = lsMontaSql & " and rrpCodEmpresa=?"
			lsMontaSql = lsMontaSql & " and rrpCodPessoa = mteCodPessoa"
			' optAval(2) keeps rows flagged by either origin field, and optAval(3) requires both;
			' the other choices add no filter.
			If optAval(2).Value = True Then 
				lsMontaSql = lsMontaSql & " and (rrpOrigAtr=1 OR rrpOrigFat=1)"
			ElseIf optAval(3).Value = True Then 
				lsMontaSql = lsMontaSql & " and rrpOrigAtr=1 AND rrpOrigFat=1"
			End If
			
			lsMontaSql = lsMontaSql & " ORDER BY rrpMatricula ASC"
			With CR77LibLogin.HSIS
				cmdConsulta = New ADODB.Command
				cmdConsulta.ActiveConnection = .BDConexao
				cmdConsulta.CommandText = lsMontaSql
				cmdConsulta.Parameters.Append(cmdConsulta.CreateParameter("", ADODB.DataTypeEnum.adInteger, ADODB.ParameterDirectionEnum.adParamInput, 0, CInt(.NroEstacao)))
				cmdConsulta.Parameters.Append(cmdConsulta.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Len(.CodEmpresa) + 1, .CodEmpresa))
				rResultado = cmdConsulta.Execute()
			End With
			If rResultado.EOF Then 
				VB6Methods.MsgBox6("Resultado vazio!", MsgBoxStyle.Information, "Resultado")
			Else
				lfLoading = True
				' i starts at -1, so the first accepted person goes into the existing slot 0, and
				' each later person grows the array by one.
				ReDim vlCodPessoa(0)
				i = -1
				Do While Not rResultado.EOF 
					' OrElse stops at a category with mode 0, and the nested Ifs stop at the first
					' category that rejects the person, so later lookups are not run for that
					' person.
					If (IDFE = 0) OrElse (fBuscaPalChaveFE(rResultado.Fields("rrpcodpessoa").Value) = True) Then 'FormaçãoE
						If (IDCR = 0) OrElse (fBuscaPalChaveCR(rResultado.Fields("rrpcodpessoa").Value) = True) Then 'Curso
							If (IDEX = 0) OrElse (fBuscaPalChaveEX(rResultado.Fields("rrpcodpessoa").Value) = True) Then 'Experiência
								If (IDRF = 0) OrElse (fBuscaPalChaveRF(rResultado.Fields("rrpcodpessoa").Value) = True) Then 'Referência
									If (IDIN = 0) OrElse (fBuscaPalChaveIN(rResultado.Fields("rrpcodpessoa").Value) = True) Then 'InteresseArea
										If (IDCA = 0) OrElse (fBuscaPalChaveCA(rResultado.Fields("rrpcodpessoa").Value) = True) Then 'ObservacoesCand
											If (IDCL = 0) OrElse (fBuscaPalChaveCL(rResultado.Fields("rrpcodpessoa").Value) = True) Then 'Observações Colab
												lsNomeCandidato = "Ativo"
												' The status text is Candidato when mteCandidato is
												' 1; otherwise it is Desligado when the trimmed
												' mteUltSituacao equals 3, and Ativo in every other
												' case.
												If rResultado.Fields("mteCandidato").Value = 1 Then
													lsNomeCandidato = "Candidato"
												Else
													If VB.Trim(rResultado.Fields("mteUltSituacao").Value) = 3 Then
														lsNomeCandidato = "Desligado"
													Else
														lsNomeCandidato = "Ativo"
													End If
												End If
												'03/08/2017 - Inserindo o codEmpPessoa
												List1.AddItem(VB6Methods.Format6("(" & rResultado.Fields("rrpCodEmpPessoa").Value & ") " & rResultado.Fields("rrpMatricula").Value, "000000", 0, 0) & " - " & rResultado.Fields("rrpNomePessoa").Value & "   * " & lsNomeCandidato, -1)
												' List1_Click and cmdRegistra_Click parse the added
												' text: the company code sits between the leading
												' "(" and ")", the matricula between ")" and the
												' first "-", and the name after that "-". ItemData
												' starts at 0.
												List1.ItemData(List1.NewIndex) = 0
												List1.Selected(List1.NewIndex) = True
												i = i + 1
												If i > 0 Then
													ReDim Preserve vlCodPessoa(i)
												End If
												vlCodPessoa(i) = rResultado.Fields("rrpcodpessoa").Value
											End If
										End If
									End If
								End If
							End If
						End If
					End If
					
					rResultado.MoveNext()
				Loop 
				lfLoading = False
				cmdRegistra.Enabled = True
			End If
		End If
		
L_Sai: 
		
		' rResultado is Nothing when the search returned no rows or an error came before Execute,
		' hence the check before Close.
		If Not rResultado Is Nothing Then
			rResultado.Close()
		End If
		rResultado = Nothing
		MousePointer = VBRUN.MousePointerConstants.vbDefault
		cmdExecuta.Enabled = True
		' lfLoading is also reset here so an error during loading does not leave List1_Click
		' disabled.
		lfLoading = False
		Exit Sub
		
L_Erro: 
		CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString, 0, "Resultado")
		
		Resume L_Sai
		
	End Sub
	
	
	Private Sub cmdOK_Click()
		VB6Methods.Unload6(Me)
	End Sub
	
    ''' <summary>
    ''' After confirmation, deletes every PESQ_CAND row for the profile code in txCdIdent and
    ''' inserts one row for each list entry whose ItemData is -1. The company code, matricula and
    ''' name are taken from the entry text.
    ''' </summary>
    Private Sub cmdRegistra_Click() Handles cmdRegistra.Click
        Dim i As Integer
        Dim lsSql As String = ""
        Dim lsNome As String = ""
        Dim lsMtrExterna As String = ""
        Dim cmdSql As ADODB.Command

        If VB6Methods.MsgBox6("A Lista de Pesquisa atual será limpa! Continua?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Confirmação") = MsgBoxResult.Yes Then
            On Error GoTo L_Erro

            MousePointer = VBRUN.MousePointerConstants.vbHourglass
            lblNomeCol.Caption = ""
            lblDocCol.Caption = ""
            lblTelCol.Caption = ""

            ' Deleting first makes the saved list replace the previous one rather than add to it.
            lsSql = "DELETE FROM PESQ_CAND"
            lsSql = lsSql & " WHERE psqCodPesq=?"
            cmdSql = New ADODB.Command
            cmdSql.ActiveConnection = CR77LibLogin.HSIS.BDConexao
            cmdSql.CommandText = lsSql
            cmdSql.Parameters.Append(cmdSql.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Len(txCdIdent.Text) + 1, txCdIdent.Text))
            cmdSql.Execute()

            For i = 0 To List1.ListCount - 1
                ' Only entries that List1_ItemCheck has flipped to -1 are saved.
                If List1.ItemData(i) = -1 Then

                    'Pega o codEmpPessoa contido na lista de pessoas entre parênteses
                    Dim j As Short
                    Dim codEmpresaPessoa As String
                    j = InStr(List1.List(i), ")")
                    ' For "(12) 000345 - ANA", the ")" is at 4, so Mid(2, 2) yields "12".
                    codEmpresaPessoa = Mid(List1.List(i), 2, j - 1 - 2 + 1)

                    'Pega o nome da pessoa
                    j = InStr(List1.List(i), "-")
                    ' The name is everything after the first "-", including its leading space and
                    ' the "* status" suffix.
                    lsNome = Mid(List1.List(i), j + 1)

                    Dim k As Short
                    k = InStr(List1.List(i), ")")
                    ' For the same example, ")" is at 4 and "-" at 13, so Mid(5, 7) yields "
                    ' 000345".
                    lsMtrExterna = Mid(List1.List(i), k + 1, j - 1 - (k + 1))

                    lsSql = "INSERT INTO PESQ_CAND"
                    lsSql = lsSql & "(psqCodEmpresa,psqCodPesq,psqCodPessoa,"
                    lsSql = lsSql & "psqNomePessoa,psqMatrExterna,psqObservacao)"
                    lsSql = lsSql & " VALUES ("
                    lsSql = lsSql & "?,"
                    lsSql = lsSql & "?,"
                    lsSql = lsSql & "?,"
                    ' The name goes into the SQL text after passing through CR_fCheckTexto; the
                    ' other values are bound to the "?" markers in column order.
                    lsSql = lsSql & "'" & CR77Lib.oLib.CR_fCheckTexto(lsNome) & "',"
                    lsSql = lsSql & "?,"
                    lsSql = lsSql & "'')"
                    cmdSql = New ADODB.Command
                    cmdSql.ActiveConnection = CR77LibLogin.HSIS.BDConexao
                    cmdSql.CommandText = lsSql
                    cmdSql.Parameters.Append(cmdSql.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Len(codEmpresaPessoa) + 1, codEmpresaPessoa))
                    cmdSql.Parameters.Append(cmdSql.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Len(txCdIdent.Text) + 1, txCdIdent.Text))
                    ' This lookup uses the list index, relying on vlCodPessoa having been filled
                    ' in the same order as List1.
                    cmdSql.Parameters.Append(cmdSql.CreateParameter("", ADODB.DataTypeEnum.adInteger, ADODB.ParameterDirectionEnum.adParamInput, 0, vlCodPessoa(i)))
                    cmdSql.Parameters.Append(cmdSql.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Len(lsMtrExterna) + 1, lsMtrExterna))
                    cmdSql.Execute()
                End If
            Next
            MousePointer = VBRUN.MousePointerConstants.vbDefault
        End If

        Exit Sub

L_Erro:
        ' Reports the error and restores the cursor; the loop does not resume.
        CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString, 0, "Registro da Pesquisa")
        MousePointer = VBRUN.MousePointerConstants.vbDefault

    End Sub




	Private Sub cmdSelTodos_Click() Handles cmdSelTodos.Click
		Dim i As Short
		
		For i = 0 To List1.ListCount - 1
			List1.Selected(i) = True
		Next 
		lblNomeCol.Caption = ""
		lblDocCol.Caption = ""
		lblTelCol.Caption = ""
	End Sub
	
	''' <summary>
	''' SAI and CANCELA close the form; INCLUI, EDITA, EXCLUI and SALVA do nothing here.
	''' </summary>
	Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
		On Error GoTo TrataErro
		
		Select Case Button.Key
			Case "SAI"
				VB6Methods.Unload6(Me)
				Exit Sub
			Case "INCLUI", "EDITA", "EXCLUI", "SALVA"
				
			Case "CANCELA"
				VB6Methods.Unload6(Me)
				Exit Sub
		End Select
		
TrataSai: 
		
		MousePointer = VBRUN.MousePointerConstants.vbDefault
		Exit Sub
		
TrataErro: 
		Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, MsgBoxStyle.Critical, "Operação", 0)
		
		Resume TrataSai
	End Sub
	
	Private Sub Form_Load() Handles MyBase.Load
		CR77Lib.setaHelpContextID(Me)
		Me.Icon = CR77LibView.FMDI.Icon
		' Centers the form inside MDIZenbeTra.
		Top = (MDIZenbeTra.Height - Height) / 2
		Left = (MDIZenbeTra.Width - Width) / 2
		
		' A shared counter, incremented here and decremented in Form_Unload, so it counts how many
		' of these forms are open.
		CR77Lib.I_ProcGeracaoAtivo = CR77Lib.I_ProcGeracaoAtivo + 1
		
		CRTBAR1.CR_MostraTitulo((CR77LibLogin.HSIS.MostraTituloTBar))
        CRTBAR1.CR_SetBarra("0000000")
		
		'Preenchimento das informações da Pesquisa de Seleção
		txCdIdent.Text = I_PERFIL.P_pflIdentif
		' The profile identifier set here is the value cmdExecuta_Click and cmdRegistra_Click send
		' to the search and to PESQ_CAND.
		txDescr.Text = I_PERFIL.P_pflDescricao
		
		lblNomeCol.Caption = ""
		lblDocCol.Caption = ""
		lblTelCol.Caption = ""
		
		' The readers must get the shared connection and class before any fBuscaPalChave call uses
		' them.
		With oEscolar
			CR77LibLogin.SetaConexao(.BDConexao)
			.BDClasse = CR77LibLogin.HSIS.BDClasse
		End With
		With oCurso
			CR77LibLogin.SetaConexao(.BDConexao)
			.BDClasse = CR77LibLogin.HSIS.BDClasse
		End With
		With oExper
			CR77LibLogin.SetaConexao(.BDConexao)
			.BDClasse = CR77LibLogin.HSIS.BDClasse
		End With
		With oRefer
			CR77LibLogin.SetaConexao(.BDConexao)
			.BDClasse = CR77LibLogin.HSIS.BDClasse
		End With
		With oAreaInt
			CR77LibLogin.SetaConexao(.BDConexao)
			.BDClasse = CR77LibLogin.HSIS.BDClasse
		End With
		
		
		' A positive return means the mask could not be loaded; an error message is shown and the
		' format stays empty.
		If CR77Lib.oModObj.CR_fGetMascEdicao(6, "global", CpfMask, CPFFormat) > 0 Then
			CR77Lib.oErr.CR_Msg(32, MsgBoxStyle.Critical, "Crítica")
		End If
		
		If CR77Lib.oModObj.CR_fGetMascEdicao(13, "global", DocIdentmask, DocIdentFormat) > 0 Then
			CR77Lib.oErr.CR_Msg(34, MsgBoxStyle.Critical, "Crítica")
		End If
		
		
		' Default choices: the first scope option, evaluation option 2 and candidate box 0.
		OptEmp(0).Value = True
		optAval(2).Value = True
		chkCand(0).Value = VBRUN.CheckBoxConstants.vbChecked
		
	End Sub
	
	Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
		CR77Lib.I_ProcGeracaoAtivo = CR77Lib.I_ProcGeracaoAtivo - 1
	End Sub
	
	''' <summary>
	''' Splits the clicked entry into company, matricula and name using the same text layout as
	''' cmdRegistra_Click. It then looks up CPF, RG and phones by vlCodPessoa at ListIndex and shows
	''' them in the three labels. Nothing happens while lfLoading is True.
	''' </summary>
	Private Sub List1_Click() Handles List1.Click
		
		Dim j As Short
		Dim lsNome As String = ""
		Dim lsMatricula As String = ""
		Dim lsEmpresa As String = ""
		Dim lsDocCPF As String = ""
		Dim lsDocRG As String = ""
		Dim lsTelRes As String = ""
		Dim lsTelCell As String = ""
		Dim lsTelCom As String = ""
		
		If Not lfLoading Then
			j = InStr(List1.Text, ")")
			lsEmpresa = Mid(List1.Text, 2, j - 1 - 2 + 1)
			j = InStr(List1.Text, "-")
			lsNome = Mid(List1.Text, j + 1)
			Dim k As Short
			k = InStr(List1.Text, ")")
			lsMatricula = Mid(List1.Text, k + 1, j - 1 - (k + 1))
			lblNomeCol.Caption = "Nome: " & lsMatricula & " - " & lsNome & "        (Empresa: " & lsEmpresa & ")"
			lsDocCPF = CR77Lib.oModObj.CR_fBuscaCPF(vlCodPessoa(List1.ListIndex))
			lsDocRG = CR77Lib.oModObj.CR_fBuscaRG(vlCodPessoa(List1.ListIndex))
			lblDocCol.Caption = "CPF: " & VB6Methods.Format6(lsDocCPF, CPFFormat, 0, 0) & "               RG: " & VB6Methods.Format6(lsDocRG, DocIdentFormat, 0, 0)
			CR77Lib.oModObj.CR_fGetTelefones((vlCodPessoa(List1.ListIndex)), lsTelRes, lsTelCell, lsTelCom)
			lblTelCol.Caption = "Telefone Residencial: " & lsTelRes & "               Telefone Celular: " & lsTelCell & "               Telefone Comercial: " & lsTelCom
			
            ' When HSIS.CustomID equals this code, the unformatted CPF is also copied to the
            ' clipboard.
            If CR77LibLogin.HSIS.CustomID = "CST0049" Then
                VB6Methods.Clipboard6.Clear()
                VB6Methods.Clipboard6.SetText(lsDocCPF, 1)
            End If
        End If
	End Sub
	
    ''' <summary>
    ''' Each check event flips ItemData between 0 and -1, and cmdRegistra_Click saves only the
    ''' entries at -1.
    ''' </summary>
    Private Sub List1_ItemCheck(ByRef Item As Short) Handles List1.ItemCheck
        If List1.ItemData(Item) = -1 Then
            List1.ItemData(Item) = 0
        Else
            List1.ItemData(Item) = -1
        End If
    End Sub

	''' <summary>
	''' FormaAval is set to the lowest checked index from 0 to 3; if no button is checked, it keeps
	''' its previous value.
	''' </summary>
	Private Sub optAval_Click(ByRef Index As Short)
		Dim i As Short
		
		For i = 0 To 3
			If optAval(i).Value = True Then
				FormaAval = i
				Exit Sub
			End If
		Next 
		
	End Sub
	
	
	''' <summary>
	''' Sets liEscopo from the scope option: 0 when OptEmp(0) is chosen and 1 for any other choice.
	''' </summary>
	Private Sub OptEmp_Click(ByRef Index As Short)
		If OptEmp(0).Value = True Then 
			liEscopo = 0
		Else
			liEscopo = 1
		End If
	End Sub
End Class
