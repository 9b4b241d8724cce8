' Generates, checks and reserves registration numbers whose last digit is a modulo-11 check digit.
' The check digit uses weights 2 to 9 and then 2 and 3, applied from the rightmost body digit
' leftward. The public functions query MATRICULA_EXTERNA, sometimes joined to PESSOA_PESS and
' TIPO_PESSOA, scoped by company, branch, grouping and candidate flag. They hand the highest
' number found to fGeraMatriculaDV, which searches upward for the next number whose check digit
' matches. CR_GetSetProxMatriculaDV also draws a person code from fGeraUID, which advances the
' CONTROLE_GLOBAL counter, and inserts the person rows in one transaction. Failures show a message
' through oErr and return -1.
Imports CRSql80.CRSql
Imports VBLibrary.VB6Methods

Module CR77GeraMatrDV

	''' <summary>
	''' Returns True only when the last character of the left-trimmed text equals the check digit
	''' computed from the characters before it. Example: for '124', 2*2 + 1*3 = 7, 7 Mod 11 = 7 and
	''' 11 - 7 = 4, so it is valid. Any conversion error, such as a non-digit character, ends in
	''' TrataErro with False.
	''' </summary>
	Public Function CR_fValidaMatriculaDV(ByVal pNroMatricula As String) As Boolean

		Dim i As Short
		Dim iPeso As Short
		Dim iCodigo() As Short
		Dim iSoma As Short
		Dim iResto As Short
		Dim sDigitoVerif As String
		Dim iTamMatricula As Short

		sDigitoVerif = ""

		On Error GoTo TrataErro

		CR_fValidaMatriculaDV = False

		iPeso = 2

		' Eleven slots exist but only indexes 0 to 9 are filled, so a 12th character from the
		' right gets weight 0. Anything longer raises an index error, which makes the result
		' False.
		ReDim iCodigo(10)

		' Produces weights 2,3,4,5,6,7,8,9 and then wraps to 2,3 for indexes 8 and 9.
		For i = 0 To 9
			If iPeso > 9 Then
				iPeso = 2
			End If
			iCodigo(i) = iPeso
			iPeso = iPeso + 1
		Next 

		iSoma = 0
		pNroMatricula = LTrim(pNroMatricula)
		iTamMatricula = Len6(pNroMatricula)
		'Multiplica os digitos
		For i = 2 To iTamMatricula
			' Index i - 2 pairs the character i places from the right with its weight, so the
			' check digit itself is skipped and the digit just before it gets weight 2.
			iSoma = CShort(iSoma + iCodigo(i - 2) * CDbl(Mid(pNroMatricula, Len6(pNroMatricula) + 1 - i, 1)))
		Next 

		iResto = CShort(iSoma Mod 11)

		sDigitoVerif = CStr(11 - iResto)
		' A remainder of 1 yields 10, stored as 0. A remainder of 0 yields '11', which can never
		' equal one character, so such numbers always fail.
		If CDbl(sDigitoVerif) = 10 Then sDigitoVerif = CStr(0)
		If sDigitoVerif = Right(pNroMatricula, 1) Then CR_fValidaMatriculaDV = True
		Exit Function

TrataErro:
		CR_fValidaMatriculaDV = False

	End Function

	''' <summary>
	''' Obtains a registration number and creates the person rows that own it, returning the number
	''' or -1. In manual mode pNovaMatricula is taken as given once a query shows it is absent from
	''' the scope. In automatic mode the next check-digit number above the scope's maximum is
	''' generated.
	''' </summary>
	Public Function CR_GetSetProxMatriculaDV(ByVal pPessoaFisica As Short, ByVal pAprovAdmissao As Short, ByVal pCodEspAgrupMatr As String, ByRef pInsControleMatricula As Short, ByRef pMatricPorAgrupamento As Short, ByVal pCadPes As CRCadPes80.CRCadastroDePessoal, ByVal pAutomatica As Boolean, ByVal pNovaMatricula As Integer) As Integer
		Dim fStrSQL As String
		Dim fNovaMatriculaDV As String
		Dim fProxMatricula As Integer
		Dim fTrans As Boolean
		Dim fRecordSet As ADODB.Recordset
		Dim fWhereNaoGerarMatrAut As Boolean
		Dim fWhereMatriculaPorAgrupamento As Boolean

		On Error GoTo TrataErro

		'    Monta cláusula WHERE
		fWhereNaoGerarMatrAut = pInsControleMatricula = 2
		' pInsControleMatricula = 2 drops the company and branch filter. Any pMatricPorAgrupamento
		' below 2 adds the grouping filter.
		fWhereMatriculaPorAgrupamento = pMatricPorAgrupamento < 2

		' Stays -1 on every early exit; only the committed path overwrites it.
		CR_GetSetProxMatriculaDV = -1

		If Not pAutomatica Then
			' A manual number below 1 is refused with message 466.
			If pNovaMatricula < 1 Then
				Dim retorno As Short = oErr.CR_ExibeErros(466, "", 16, "f77CadBasico (GetProxMatriculaDV)", 1)
				GoTo TerminaGetProxNovaMatricula
			End If

			' With a specific grouping code, the query joins the person and person-type tables so
			' grouping can be filtered on tppCodEspAgrupMatr instead of mteCodAgrupMatr.
			If pCodEspAgrupMatr = "" Then
				fStrSQL = "SELECT mteNroMatrExterno as M FROM MATRICULA_EXTERNA"
			Else
				fStrSQL = "SELECT mteNroMatrExterno as M FROM MATRICULA_EXTERNA, PESSOA_PESS, TIPO_PESSOA"
			End If

			' Each fragment ends in ' AND ' so the next can follow, and the candidate clause,
			' which never ends that way, is always appended last. Values sit inside $[...] or
			' after %, markers left for CR_Traduz to turn into the statement in CR_SQLGerado.
			If Not fWhereNaoGerarMatrAut Then
				fStrSQL = fStrSQL & " WHERE mteCodEmpresa=$[" & pCadPes.CR_EEMCodEmpresa
				fStrSQL = fStrSQL & "] AND mteNroFilialChave=%" & pCadPes.CR_EEMNroFilialChave & " AND "
			Else
				fStrSQL = fStrSQL & " WHERE"
			End If

			If pCodEspAgrupMatr <> "" Then
				fStrSQL = fStrSQL & " mteCodPessoa = pesCodPessoa"
				fStrSQL = fStrSQL & " AND pesTipoPessoa = tppCodTipoPessoa AND "
			End If

			If fWhereMatriculaPorAgrupamento Then
				If pCodEspAgrupMatr = "" Then
					fStrSQL = fStrSQL & " mteCodAgrupMatr=$[" & pCadPes.CR_EEMCodAgrupMatr & "] AND "
				Else
					fStrSQL = fStrSQL & " tppCodEspAgrupMatr=$[" & pCodEspAgrupMatr & "] AND "
				End If
			End If

			' When approving an admission, a candidate searches only candidate numbers and anyone
			' else searches every non-candidate number. Otherwise the candidate flag must match
			' exactly.
			If pAprovAdmissao = 1 Then
				If pCadPes.CR_EEMCandidato = 1 Then
					fStrSQL = fStrSQL & " mteCandidato=%" & pCadPes.CR_EEMCandidato
				Else
					fStrSQL = fStrSQL & " mteCandidato <> %1"
				End If
			Else
				fStrSQL = fStrSQL & " mteCandidato=%" & pCadPes.CR_EEMCandidato
			End If

			fStrSQL = fStrSQL & " AND mteNroMatrExterno=%" & pNovaMatricula

			With oSQL
				If .CR_Traduz(fStrSQL, False) = True Then
					fRecordSet = CR77LibLogin.HSIS.BDConexao.Execute(.CR_SQLGerado, , 0)
				Else
					Dim retorno As Short = oErr.CR_ExibeErros(1019, .CR_MsgErro & vbCrLf & .CR_SQLGerado, 16, "f77CadBasico (GetProxMatriculaDV)", 1)
					GoTo TerminaGetProxNovaMatricula
				End If
			End With

			' No row means the requested number is free, so it is used as is without generating a
			' check digit. A row means it is already used, reported with message 686.
			If fRecordSet.EOF Then
				fProxMatricula = pNovaMatricula
				GoTo TerminaGetProx
			Else
				Dim retorno As Short = oErr.CR_ExibeErros(686, "", 16, "f77CadBasico (GetProxMatriculaDV)", 1)
				fRecordSet.Close()
				GoTo TerminaGetProxNovaMatricula
			End If
		Else

			' Automatic mode applies the same scope filters but asks for the highest number
			' instead of one exact number.
			If pCodEspAgrupMatr = "" Then
				fStrSQL = "SELECT Max(mteNroMatrExterno) as M FROM MATRICULA_EXTERNA"
			Else
				fStrSQL = "SELECT Max(mteNroMatrExterno) as M FROM MATRICULA_EXTERNA, PESSOA_PESS, TIPO_PESSOA"
			End If

			If Not fWhereNaoGerarMatrAut Then
				fStrSQL = fStrSQL & " WHERE mteCodEmpresa=$[" & pCadPes.CR_EEMCodEmpresa
				fStrSQL = fStrSQL & "] AND mteNroFilialChave=%" & pCadPes.CR_EEMNroFilialChave & " AND "
			Else
				fStrSQL = fStrSQL & " WHERE"
			End If

			If pCodEspAgrupMatr <> "" Then
				fStrSQL = fStrSQL & " mteCodPessoa = pesCodPessoa"
				fStrSQL = fStrSQL & " AND pesTipoPessoa = tppCodTipoPessoa AND "
			End If

			If fWhereMatriculaPorAgrupamento Then
				If pCodEspAgrupMatr = "" Then
					fStrSQL = fStrSQL & " mteCodAgrupMatr=$[" & pCadPes.CR_EEMCodAgrupMatr & "] AND "
				Else
					fStrSQL = fStrSQL & " tppCodEspAgrupMatr=$[" & pCodEspAgrupMatr & "] AND "
				End If
			End If

			If pAprovAdmissao = 1 Then
				If pCadPes.CR_EEMCandidato = 1 Then
					fStrSQL = fStrSQL & " mteCandidato=%" & pCadPes.CR_EEMCandidato
				Else
					fStrSQL = fStrSQL & " mteCandidato <> %1"
				End If
			Else
				fStrSQL = fStrSQL & " mteCandidato=%" & pCadPes.CR_EEMCandidato
			End If

			With oSQL
				If .CR_Traduz(fStrSQL, False) = True Then
					fRecordSet = CR77LibLogin.HSIS.BDConexao.Execute(.CR_SQLGerado, , 0)
				Else
					Dim retorno As Short = oErr.CR_ExibeErros(1019, .CR_MsgErro & vbCrLf & .CR_SQLGerado, 16, "f77CadBasico (GetProxMatriculaDV)", 1)
					GoTo TerminaGetProxNovaMatricula
				End If
			End With
		End If

		' An empty scope, a NULL maximum or a maximum of 10 or less all pass a blank, which
		' fGeraMatriculaDV turns into 19. Otherwise the maximum plus one is passed and
		' fGeraMatriculaDV adds one more before searching. For a maximum of 19 the search starts
		' at 21 and stops at 27, the only number in the 20s whose check digit matches.
		If fRecordSet.EOF Then
			fNovaMatriculaDV = ""
			fProxMatricula = fGeraMatriculaDV(fNovaMatriculaDV)

		ElseIf IsDBNull(fRecordSet.Fields("m").Value) Then
			fNovaMatriculaDV = ""
			fProxMatricula = fGeraMatriculaDV(fNovaMatriculaDV)

		Else
			If fRecordSet.Fields("m").Value > 10 Then
				fNovaMatriculaDV = fRecordSet.Fields("m").Value + 1
				fProxMatricula = fGeraMatriculaDV(fNovaMatriculaDV)
			Else
				fNovaMatriculaDV = ""
				fProxMatricula = fGeraMatriculaDV(fNovaMatriculaDV)
			End If
		End If

TerminaGetProx:
		fRecordSet.Close()
		fRecordSet = Nothing

		' The person code is drawn before the transaction starts, so a later rollback leaves the
		' CONTROLE_GLOBAL counter advanced. A negative code means fGeraUID failed and has already
		' shown its message.
		pCadPes.CR_EEMCodPessoa = fGeraUID()

		If pCadPes.CR_EEMCodPessoa < 0 Then
			GoTo TerminaGetProxNovaMatricula
		End If

		' With BDClasse 2 no BeginTrans, CommitTrans or RollbackTrans is issued. fTrans is set
		' either way, so every rollback also checks BDClasse.
		If CR77LibLogin.HSIS.BDClasse <> 2 Then
			CR77LibLogin.HSIS.BDConexao.BeginTrans()
		End If
		fTrans = True

		' Inserts run in a fixed order, all keyed by the new person code: MATRICULA_EXTERNA,
		' PESSOA_PESS, PESSOA_FISICA or PESSOA_JURIDICA, PESSOA_FUNC, and PESSOA_FIS_FUNC for a
		' physical person. Any translation failure jumps to the rollback label.
		fStrSQL = "INSERT INTO MATRICULA_EXTERNA "
		fStrSQL = fStrSQL & "(mteCodEmpresa,mteNroFilialChave,mteCodAgrupMatr,"
		fStrSQL = fStrSQL & "mteCandidato,mteNroMatrExterno,mteCodPessoa,"
		fStrSQL = fStrSQL & "mteNomeExtenso,mteNroFilial,mteUltSituacao,"
		fStrSQL = fStrSQL & "mteReserva) VALUES ("
		fStrSQL = fStrSQL & " $[" & pCadPes.CR_EEMCodEmpresa
		fStrSQL = fStrSQL & "],%" & pCadPes.CR_EEMNroFilialChave
		fStrSQL = fStrSQL & ",$[" & pCadPes.CR_EEMCodAgrupMatr
		' For an approved admission of a non-candidate, the stored flag comes from
		' CR_EEMCandidatoEspecif instead of CR_EEMCandidato. The PESSOA_PESS insert repeats this
		' rule.
		If pAprovAdmissao = 1 And pCadPes.CR_EEMCandidato = 0 Then
			fStrSQL = fStrSQL & "],%" & pCadPes.CR_EEMCandidatoEspecif
		Else
			fStrSQL = fStrSQL & "],%" & pCadPes.CR_EEMCandidato
		End If
		fStrSQL = fStrSQL & ",%" & fProxMatricula
		fStrSQL = fStrSQL & ",%" & pCadPes.CR_EEMCodPessoa
		fStrSQL = fStrSQL & ",$[" & pCadPes.CR_EEMNomeExtenso
		fStrSQL = fStrSQL & "],%" & pCadPes.CR_EEMNroFilial
		' mteUltSituacao is written as the text value 1 and mteReserva as NULL.
		fStrSQL = fStrSQL & ",$[1],NULL)"

		With oSQL
			If .CR_Traduz(fStrSQL, False) = True Then
				CR77LibLogin.HSIS.BDConexao.Execute(.CR_SQLGerado, , -1)
			Else
				Dim retorno As Short = oErr.CR_ExibeErros(1019, .CR_MsgErro & vbCrLf & .CR_SQLGerado, 16, "f77CadBasico (GetProxMatriculaDV)", 1)
				GoTo TerminaGetProxNovaMatriculaRollBack
			End If
		End With

		fStrSQL = "INSERT INTO PESSOA_PESS (pesCodPessoa,pesNomeExtenso,pesTipoPessoa,pesNroFilial, pesMatrExterna, pesCandidato)"
		fStrSQL = fStrSQL & " VALUES (" & "%" & pCadPes.CR_EEMCodPessoa
		fStrSQL = fStrSQL & ",$[" & pCadPes.CR_EEMNomeExtenso
		fStrSQL = fStrSQL & "], $[" & pCadPes.CR_PESTipoPessoa
		fStrSQL = fStrSQL & "], %" & pCadPes.CR_EEMNroFilial
		fStrSQL = fStrSQL & ",%" & fProxMatricula
		If pAprovAdmissao = 1 And pCadPes.CR_EEMCandidato = 0 Then
			fStrSQL = fStrSQL & ",%" & pCadPes.CR_EEMCandidatoEspecif & ")"
		Else
			fStrSQL = fStrSQL & ",%" & pCadPes.CR_EEMCandidato & ")"
		End If


		With oSQL
			If .CR_Traduz(fStrSQL, False) = True Then
				CR77LibLogin.HSIS.BDConexao.Execute(.CR_SQLGerado, , -1)
			Else
				Dim retorno As Short = oErr.CR_ExibeErros(1019, .CR_MsgErro & vbCrLf & .CR_SQLGerado, 16, "f77CadBasico (GetProxMatriculaDV)", 1)
				GoTo TerminaGetProxNovaMatriculaRollBack
			End If
		End With

		'    Cria Pessoa_Fisica ou Pessoa_Juridica:
		If pPessoaFisica Then
			' pPessoaFisica is a Short used as a condition, so any non-zero value selects
			' PESSOA_FISICA.
			fStrSQL = "INSERT INTO PESSOA_FISICA (pfiCodPessoa) VALUES (%" & pCadPes.CR_EEMCodPessoa & ")"
		Else
			fStrSQL = "INSERT INTO PESSOA_JURIDICA (pjuCodPessoa) VALUES (%" & pCadPes.CR_EEMCodPessoa & ")"
		End If

		With oSQL
			If .CR_Traduz(fStrSQL, False) = True Then
				CR77LibLogin.HSIS.BDConexao.Execute(.CR_SQLGerado, , -1)
			Else
				Dim retorno As Short = oErr.CR_ExibeErros(1019, .CR_MsgErro & vbCrLf & .CR_SQLGerado, 16, "f77CadBasico (GetProxMatriculaDV)", 1)
				GoTo TerminaGetProxNovaMatriculaRollBack
			End If
		End With

		fStrSQL = "INSERT INTO PESSOA_FUNC (pfuCodPessoa) VALUES (%" & pCadPes.CR_EEMCodPessoa & ")"

		With oSQL
			If .CR_Traduz(fStrSQL, False) = True Then
				CR77LibLogin.HSIS.BDConexao.Execute(.CR_SQLGerado, , -1)
			Else
				Dim retorno As Short = oErr.CR_ExibeErros(1019, .CR_MsgErro & vbCrLf & .CR_SQLGerado, 16, "f77CadBasico (GetProxMatriculaDV)", 1)
				GoTo TerminaGetProxNovaMatriculaRollBack
			End If
		End With

		If pPessoaFisica Then
			fStrSQL = "INSERT INTO PESSOA_FIS_FUNC(pffCodPessoa) VALUES (%" & pCadPes.CR_EEMCodPessoa & ")"

			With oSQL
				If .CR_Traduz(fStrSQL, False) = True Then
					CR77LibLogin.HSIS.BDConexao.Execute(.CR_SQLGerado, , -1)
				Else
					Dim retorno As Short = oErr.CR_ExibeErros(1019, .CR_MsgErro & vbCrLf & .CR_SQLGerado, 16, "f77CadBasico (GetProxMatriculaDV)", 1)
					GoTo TerminaGetProxNovaMatriculaRollBack
				End If
			End With
		End If


		If CR77LibLogin.HSIS.BDClasse <> 2 Then
			CR77LibLogin.HSIS.BDConexao.CommitTrans()
		End If
		fTrans = False

		' Only this path, reached after every insert and the commit, returns the number.
		CR_GetSetProxMatriculaDV = fProxMatricula

TerminaGetProxNovaMatricula:
		fRecordSet = Nothing
		Exit Function

TrataErro:
		CR_GetSetProxMatriculaDV = -1
		' Erl adds the failing line label to the message. A rollback runs only if inserts may have
		' started, and the function then leaves through the common exit with -1.
		Dim retorno2 As Short = oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "f77CadBasico (GetProxMatriculaDV) - Linha: " & Erl, 0)
		If fTrans And CR77LibLogin.HSIS.BDClasse <> 2 Then
			CR77LibLogin.HSIS.BDConexao.RollbackTrans()
		End If
		fTrans = False
		Resume TerminaGetProxNovaMatricula
		Resume

' Reached after the transaction opened when a statement fails translation; the result remains -1.
TerminaGetProxNovaMatriculaRollBack:
		fTrans = False
		If CR77LibLogin.HSIS.BDClasse <> 2 Then
			CR77LibLogin.HSIS.BDConexao.RollbackTrans()
		End If
		GoTo TerminaGetProxNovaMatricula

	End Function

	''' <summary>
	''' Returns the next person code, ctlUltColab plus one, and stores it back, or returns -1. The
	''' counter must stay above every existing pesCodPessoa. With a maximum of 120 and a counter of
	''' 150 it returns and stores 151. A counter of 119 gives 120, which is not above 120, so
	''' message 827 is shown and nothing is updated.
	''' </summary>
	Private Function fGeraUID() As Integer
		Dim fStrSQL As String
		Dim fProxPessoa As Integer
		Dim fUltPessoa As Integer
		Dim fRecordSet As ADODB.Recordset

		On Error GoTo TrataErro

		fStrSQL = "SELECT Max(pesCodPessoa) AS M "
		fGeraUID = -1

		fStrSQL = fStrSQL & " FROM PESSOA_PESS"

		With oSQL
			If .CR_Traduz(fStrSQL, False) = True Then
				fRecordSet = CR77LibLogin.HSIS.BDConexao.Execute(.CR_SQLGerado, , 0)
			Else
				Dim retorno As Short = oErr.CR_ExibeErros(1019, .CR_MsgErro & vbCrLf & .CR_SQLGerado, 16, "f77CadBasico (GeraIUD)", 1)
				GoTo TerminaGeraUID
			End If
		End With

		' No rows or a NULL maximum counts as 0.
		If fRecordSet.EOF Then
			fUltPessoa = 0
		ElseIf IsDBNull(fRecordSet.Fields("m").Value) Then 
			fUltPessoa = 0

		Else
			fUltPessoa = fRecordSet.Fields("m").Value
		End If
	
		fRecordSet.Close()
		fStrSQL = "SELECT * FROM CONTROLE_GLOBAL"

		With oSQL
			If .CR_Traduz(fStrSQL, False) = True Then
				fRecordSet = CR77LibLogin.HSIS.BDConexao.Execute(.CR_SQLGerado, , 0)
			Else
				Dim retorno As Short = oErr.CR_ExibeErros(1019, .CR_MsgErro & vbCrLf & .CR_SQLGerado, 16, "f77CadBasico (GeraIUD)", 1)
				GoTo TerminaGeraUID
			End If
		End With

		' Only the first row of CONTROLE_GLOBAL is read.
		fProxPessoa = fRecordSet.Fields("ctlUltColab").Value + 1

		fRecordSet.Close()
		fRecordSet = Nothing

		If fUltPessoa >= fProxPessoa Then
			Dim retorno As Short = oErr.CR_ExibeErros(827, "", 16, "f77CadBasico (GeraIUD)", 1)
			GoTo TerminaGeraUID
		End If

		' The UPDATE has no WHERE, so ctlUltColab is set on every row of CONTROLE_GLOBAL.
		fStrSQL = "UPDATE CONTROLE_GLOBAL "
		fStrSQL = fStrSQL & " SET ctlUltColab = %" & fProxPessoa

		With oSQL
			If .CR_Traduz(fStrSQL, False) = True Then
				CR77LibLogin.HSIS.BDConexao.Execute(.CR_SQLGerado, , -1)
			Else
				Dim retorno As Short = oErr.CR_ExibeErros(1019, .CR_MsgErro & vbCrLf & .CR_SQLGerado, 16, "f77CadBasico (GeraIUD)", 1)
				GoTo TerminaGeraUID
			End If
		End With

		fGeraUID = fProxPessoa

TerminaGeraUID:
		fRecordSet = Nothing
		Exit Function

TrataErro:
		Dim retorno2 As Short = oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "f77CadBasico (GeraIUD)", 0)
		fGeraUID = -1

		Resume TerminaGeraUID
	End Function

	''' <summary>
	''' Returns, as text, the smallest number above Val(pNroMatr) whose last digit matches the check
	''' digit of the digits before it, using the same weights as CR_fValidaMatriculaDV. A blank
	''' argument starts the search at 10 instead, giving 19. On error it shows the message and
	''' returns an empty string.
	''' </summary>
	Private Function fGeraMatriculaDV(ByRef pNroMatr As String) As String
		Dim Pesos(10) As Short
		Dim Peso As Short
		Dim i As Short
		Dim Soma As Short
		Dim Resto As Short
		Dim nroMatrDV As String
		Dim DigitoVerifFinal As String

		Peso = 2
		nroMatrDV = ""
		DigitoVerifFinal = ""

		On Error GoTo TrataErro

		fGeraMatriculaDV = ""

		For i = 0 To 9
			If Peso > 9 Then
				Peso = 2
			End If
			Pesos(i) = Peso
			Peso = Peso + 1
		Next 

		' Val of non-numeric text is 0, so the search starts at 1. One-digit values have no body
		' digits, so their sum is 0 and the '11' digit never matches, which pushes the search up
		' to 19.
		nroMatrDV = CStr(Val(pNroMatr) + 1)
    
		If Trim(pNroMatr) = "" Then
			nroMatrDV = "10"
		End If

		' Each pass tests one number. While the body stays fixed the last digit cycles 0 to 9, so
		' a body whose check digit is 0 to 9 matches within ten steps. A body with remainder 0 is
		' passed over.
		Do 
			Soma = 0
			For i = 2 To Len6(nroMatrDV)
				Soma = Soma + Pesos(i - 2) * CDbl(Mid(nroMatrDV, Len6(nroMatrDV) + 1 - i, 1))
			Next 

			Resto = Soma Mod 11

			'Verifica o Digito verificador
			DigitoVerifFinal = CStr(11 - Resto)
			If CDbl(DigitoVerifFinal) = 10 Then
				DigitoVerifFinal = CStr(0)
			End If
			If DigitoVerifFinal = Right(nroMatrDV, 1) Then Exit Do

			nroMatrDV = CStr(CInt(nroMatrDV) + 1)
		Loop 

		' CInt strips any leading zeros; the String result is stored by callers in Integer values.
		fGeraMatriculaDV = CStr(CInt(nroMatrDV))

TerminaGeraMatriculaDV:
		Exit Function

TrataErro:
		Call MsgBox6(Err.Description)
		Resume TerminaGeraMatriculaDV
		Resume

	End Function

	''' <summary>
	''' Read-only counterpart of CR_GetSetProxMatriculaDV with the same scope filters. In manual
	''' mode it returns 1 if CR_EEMNroMatricula already exists and 0 if not, because fProxMatricula
	''' is never assigned on that path. In automatic mode it returns the next check-digit number
	''' without reserving it. -1 means invalid input or an error.
	''' </summary>
	Public Function CR_PesquisaMatriculaDV(ByVal pCodEspAgrupMatr As String, ByVal pInsControleMatricula As Short, ByVal pMatricPorAgrupamento As Short, ByVal pAutomatica As Boolean, ByVal pAprovAdmissao As Short, ByVal pCadPes As CRCadPes80.CRCadastroDePessoal) As Integer
		Dim fStrSQL As String
		Dim fNovaMatriculaDV As String
		Dim fProxMatricula As Integer
		Dim fRecordSet As ADODB.Recordset
		Dim fWhereNaoGerarMatrAut As Boolean
		Dim fWhereMatriculaPorAgrupamento As Boolean

		On Error GoTo TrataErro

		fStrSQL = ""
		CR_PesquisaMatriculaDV = -1

		'    Monta cláusula WHERE
		fWhereNaoGerarMatrAut = pInsControleMatricula = 2
		fWhereMatriculaPorAgrupamento = pMatricPorAgrupamento < 2

		If Not pAutomatica Then
			If pCadPes.CR_EEMNroMatricula < 1 Then
				Dim retorno As Short = oErr.CR_ExibeErros(466, "", 16, "CR77GeraMatrDV (PesquisaMatriculaDV)", 1)
				GoTo TerminaGetProxNovaMatricula
			End If

			If pCodEspAgrupMatr = "" Then
				fStrSQL = "SELECT mteNroMatrExterno as M FROM MATRICULA_EXTERNA"
			Else
				fStrSQL = "SELECT mteNroMatrExterno as M FROM MATRICULA_EXTERNA, PESSOA_PESS, TIPO_PESSOA"
			End If

			If Not fWhereNaoGerarMatrAut Then
				fStrSQL = fStrSQL & " WHERE mteCodEmpresa=$[" & pCadPes.CR_EEMCodEmpresa
				fStrSQL = fStrSQL & "] AND mteNroFilialChave=%" & pCadPes.CR_EEMNroFilialChave & " AND "
			Else
				fStrSQL = fStrSQL & " WHERE"
			End If

			If pCodEspAgrupMatr <> "" Then
				fStrSQL = fStrSQL & " mteCodPessoa = pesCodPessoa"
				fStrSQL = fStrSQL & " AND pesTipoPessoa = tppCodTipoPessoa AND "
			End If

			If fWhereMatriculaPorAgrupamento Then
				If pCodEspAgrupMatr = "" Then
					fStrSQL = fStrSQL & " mteCodAgrupMatr=$[" & pCadPes.CR_EEMCodAgrupMatr & "] AND "
				Else
					fStrSQL = fStrSQL & " tppCodEspAgrupMatr=$[" & pCodEspAgrupMatr & "] AND "
				End If
			End If

			If pAprovAdmissao = 1 Then
				If pCadPes.CR_EEMCandidato = 1 Then
					fStrSQL = fStrSQL & " mteCandidato=%" & pCadPes.CR_EEMCandidato
				Else
					fStrSQL = fStrSQL & " mteCandidato <> %1"
				End If
			Else
				fStrSQL = fStrSQL & " mteCandidato=%" & pCadPes.CR_EEMCandidato
			End If

			fStrSQL = fStrSQL & " AND mteNroMatrExterno=%" & pCadPes.CR_EEMNroMatricula

			With oSQL
				If .CR_Traduz(fStrSQL, False) = True Then
					fRecordSet = CR77LibLogin.HSIS.BDConexao.Execute(.CR_SQLGerado, , 0)
				Else
					Dim retorno As Short = oErr.CR_ExibeErros(1019, .CR_MsgErro & vbCrLf & .CR_SQLGerado, 16, "CR77GeraMatrDV (PesquisaMatriculaDV)", 1)
					GoTo TerminaGetProxNovaMatricula
				End If
			End With


			' TerminaGetProx returns fProxMatricula, which is still 0 here.
			If fRecordSet.EOF Then
				GoTo TerminaGetProx
			Else
				CR_PesquisaMatriculaDV = 1
				GoTo TerminaGetProxNovaMatricula
			End If
		Else
			If pCodEspAgrupMatr = "" Then
				fStrSQL = "SELECT Max(mteNroMatrExterno) as M FROM MATRICULA_EXTERNA"
			Else
				fStrSQL = "SELECT Max(mteNroMatrExterno) as M FROM MATRICULA_EXTERNA, PESSOA_PESS, TIPO_PESSOA"
			End If

			If Not fWhereNaoGerarMatrAut Then
				fStrSQL = fStrSQL & " WHERE mteCodEmpresa=$[" & pCadPes.CR_EEMCodEmpresa
				fStrSQL = fStrSQL & "] AND mteNroFilialChave=%" & pCadPes.CR_EEMNroFilialChave & " AND "
			Else
				fStrSQL = fStrSQL & " WHERE"
			End If

			If pCodEspAgrupMatr <> "" Then
				fStrSQL = fStrSQL & " mteCodPessoa = pesCodPessoa"
				fStrSQL = fStrSQL & " AND pesTipoPessoa = tppCodTipoPessoa AND "
			End If

			If fWhereMatriculaPorAgrupamento Then
				If pCodEspAgrupMatr = "" Then
					fStrSQL = fStrSQL & " mteCodAgrupMatr=$[" & pCadPes.CR_EEMCodAgrupMatr & "] AND "
				Else
					fStrSQL = fStrSQL & " tppCodEspAgrupMatr=$[" & pCodEspAgrupMatr & "] AND "
				End If
			End If

			If pAprovAdmissao = 1 Then
				If pCadPes.CR_EEMCandidato = 1 Then
					fStrSQL = fStrSQL & " mteCandidato=%" & pCadPes.CR_EEMCandidato
				Else
					fStrSQL = fStrSQL & " mteCandidato <> %1"
				End If
			Else
				fStrSQL = fStrSQL & " mteCandidato=%" & pCadPes.CR_EEMCandidato
			End If

			With oSQL
				If .CR_Traduz(fStrSQL, False) = True Then
					fRecordSet = CR77LibLogin.HSIS.BDConexao.Execute(.CR_SQLGerado, , 0)
				Else
					Dim retorno As Short = oErr.CR_ExibeErros(1019, .CR_MsgErro & vbCrLf & .CR_SQLGerado, 16, "CR77GeraMatrDV (PesquisaMatriculaDV)", 1)
					GoTo TerminaGetProxNovaMatricula
				End If
			End With

			If fRecordSet.EOF Then
				fNovaMatriculaDV = ""
				fProxMatricula = fGeraMatriculaDV(fNovaMatriculaDV)

			ElseIf IsDBNull(fRecordSet.Fields("m").Value) Then 
				fNovaMatriculaDV = ""
				fProxMatricula = fGeraMatriculaDV(fNovaMatriculaDV)
	
			Else
				' Same start rule as the reserving function: maxima of 10 or less restart from 19.
				If fRecordSet.Fields("m").Value > 10 Then
					fNovaMatriculaDV = fRecordSet.Fields("m").Value + 1
					fProxMatricula = fGeraMatriculaDV(fNovaMatriculaDV)
				Else
					fNovaMatriculaDV = ""
					fProxMatricula = fGeraMatriculaDV(fNovaMatriculaDV)
				End If
			End If
		End If

TerminaGetProx:

		CR_PesquisaMatriculaDV = fProxMatricula
TerminaGetProxNovaMatricula:
		' The recordset is Nothing when translation failed before any query ran, hence the check.
		If Not fRecordSet Is Nothing Then
			fRecordSet.Close()
		End If
		fRecordSet = Nothing
		Exit Function

TrataErro:
		Dim retorno2 As Short = oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "CR77GeraMatrDV (PesquisaMatriculaDV)", 0)
		Resume TerminaGetProxNovaMatricula

	End Function

	''' <summary>
	''' Returns the next number for a company, branch, grouping and candidate flag, reading the
	''' scope settings from CR77Lib. The SQL is literal text with quotes doubled, run directly
	''' without CR_Traduz. For CustomID CST0139 the result follows the check-digit rule. Otherwise
	''' it is the plain maximum plus one, or 1 for an empty scope.
	''' </summary>
	Public Function CR_fGetProxMatriculaDV(ByVal pCodEmp As String, ByVal pFilial As Short, ByVal pCodAgrup As String, ByVal pCand As Short) As Integer
		Dim fStrSQL As String

		Dim fRecordSet As ADODB.Recordset

		On Error GoTo TrataErro

		CR_fGetProxMatriculaDV = -1

		' CST0007 filters grouping through the person type's tppCodEspAgrupMatr, which needs the
		' joins. Other installations filter mteCodAgrupMatr directly.
		If CR77LibLogin.HSIS.CustomID = "CST0007" Then
			fStrSQL = "SELECT Max(mteNroMatrExterno) as M FROM MATRICULA_EXTERNA, PESSOA_PESS, TIPO_PESSOA"

			'        Where condição
			If CR77Lib.P_InsControleMatricula = 1 Then
				fStrSQL = fStrSQL & " WHERE mteCodEmpresa='" & Replace(pCodEmp, "'", "''") & "' AND"
			Else
				fStrSQL = fStrSQL & " WHERE"
			End If

			fStrSQL = fStrSQL & " mteCodPessoa = pesCodPessoa"
			fStrSQL = fStrSQL & " AND pesTipoPessoa = tppCodTipoPessoa"

			' When P_InsNumMatr is 1 the branch argument is ignored and only rows with branch key
			' 0 are counted.
			If CR77Lib.P_InsNumMatr <> 1 Then
				fStrSQL = fStrSQL & " AND mteNroFilialChave=" & pFilial
			Else
				fStrSQL = fStrSQL & " AND mteNroFilialChave=0"
			End If

			If CR77Lib.P_InsMatriculaPorAgrupamento = 1 Then
				fStrSQL = fStrSQL & " AND tppCodEspAgrupMatr='" & Replace(pCodAgrup, "'", "''") & "'"
			End If

			fStrSQL = fStrSQL & " AND mteCandidato=" & pCand

		Else
			fStrSQL = "SELECT Max(mteNroMatrExterno) as M FROM MATRICULA_EXTERNA"

			' The company clause ends in AND because the branch clause that follows has no leading
			' AND.
			If CR77Lib.P_InsControleMatricula = 1 Then
				fStrSQL = fStrSQL & " WHERE mteCodEmpresa='" & Replace(pCodEmp, "'", "''") & "' AND"
			Else
				fStrSQL = fStrSQL & " WHERE"
			End If

			If CR77Lib.P_InsNumMatr <> 1 Then
				fStrSQL = fStrSQL & " mteNroFilialChave=" & pFilial
			Else
				fStrSQL = fStrSQL & " mteNroFilialChave=0"
			End If

			If CR77Lib.P_InsMatriculaPorAgrupamento = 1 Then
				fStrSQL = fStrSQL & " AND mteCodAgrupMatr='" & Replace(pCodAgrup, "'", "''") & "'"
			End If

			fStrSQL = fStrSQL & " AND mteCandidato=" & pCand
		End If

		fRecordSet = CR77LibLogin.HSIS.BDConexao.Execute(fStrSQL, , 0)

		' This branch has no 10-or-less check. A maximum of 5 therefore passes '6', the search
		' starts at 7, and it stops at 19.
		If CR77LibLogin.HSIS.CustomID = "CST0139" Then
			Dim fNovaMatriculaDV As String

			If fRecordSet.EOF Then
				fNovaMatriculaDV = ""
				CR_fGetProxMatriculaDV = fGeraMatriculaDV(fNovaMatriculaDV)
			ElseIf IsDBNull(fRecordSet.Fields("m").Value) Then 
				fNovaMatriculaDV = ""
				CR_fGetProxMatriculaDV = fGeraMatriculaDV(fNovaMatriculaDV)
  
			Else
				fNovaMatriculaDV = fRecordSet.Fields("m").Value + 1
				CR_fGetProxMatriculaDV = fGeraMatriculaDV(fNovaMatriculaDV)
			End If
		Else
			If fRecordSet.EOF Then
				CR_fGetProxMatriculaDV = 1
			ElseIf IsDBNull(fRecordSet.Fields("m").Value) Then 
				CR_fGetProxMatriculaDV = 1
			Else
				CR_fGetProxMatriculaDV = fRecordSet.Fields("m").Value + 1
			End If
		End If
TerminaProxMatricula:
		If Not fRecordSet Is Nothing Then
			fRecordSet.Close()
		End If
		fRecordSet = Nothing
		Exit Function
TrataErro:
		CR_fGetProxMatriculaDV = -1
		CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Próxima Matrícula")
		Resume TerminaProxMatricula
	End Function

	''' <summary>
	''' Computes the next check-digit value of pffNroRegistro for a company, counting only
	''' non-candidates, across all branches unless pTipo is 2. It only reads, writing nothing. An
	''' empty or NULL maximum yields 19; otherwise the search starts two above the maximum.
	''' </summary>
	Public Function lfGetSetProxNrRegDV(ByVal pCodEmp As String, ByVal pFilial As Short, ByVal pTipo As Short) As Integer

		Dim fStrSQL As String

		On Error GoTo TrataErro

		lfGetSetProxNrRegDV = -1

		fStrSQL = "SELECT Max(pffNroRegistro) as M FROM MATRICULA_EXTERNA,PESSOA_FIS_FUNC"
		fStrSQL = fStrSQL & " WHERE mteCodEmpresa='" & Replace(pCodEmp, "'", "''") & "'"
		If pTipo = 2 Then
			fStrSQL = fStrSQL & " AND mteNroFilial=" & pFilial
		End If
		fStrSQL = fStrSQL & " AND mteCandidato <> 1"
		fStrSQL = fStrSQL & " AND mteCodPessoa=pffCodPessoa"

		Dim fRecordSet As ADODB.Recordset
		fRecordSet = CR77LibLogin.HSIS.BDConexao.Execute(fStrSQL, , 0)

		Dim fNovaNroRegDV As String

		If fRecordSet.EOF Then
			fNovaNroRegDV = ""
			lfGetSetProxNrRegDV = fGeraMatriculaDV(fNovaNroRegDV)
		ElseIf IsDBNull(fRecordSet.Fields("m").Value) Then 
			fNovaNroRegDV = ""
			lfGetSetProxNrRegDV = fGeraMatriculaDV(fNovaNroRegDV)
  
		Else
			fNovaNroRegDV = fRecordSet.Fields("m").Value + 1
			lfGetSetProxNrRegDV = fGeraMatriculaDV(fNovaNroRegDV)
		End If

TerminaProxNrReg:
		If Not fRecordSet Is Nothing Then
			fRecordSet.Close()
		End If
		fRecordSet = Nothing
		Exit Function

TrataErro:
		lfGetSetProxNrRegDV = -1
		CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Próximo Nro. de Registro")
		Resume TerminaProxNrReg
	End Function

End Module
