''' <summary>
''' Reads and maintains the question lines of an evaluation form in RES_ENTRDESL_FICHADET, joined
''' with the question and question-type tables to get text, group and answer type. MontaSet opens a
''' recordset and sMoveDados copies the current row into the fields; LeProximo advances it row by
''' row. Writing follows a fixed order: set CodFicha and CodQuestao, call BuscaChave to record
''' whether that key exists, then call Salva, which picks insert or update from that stored result.
''' TotalColunas works from the question type and answer type of the row last read. TipoBanco must
''' be set before MontaSet or BuscaChave.
''' </summary>
Friend Class o76EDFichaDetalhe
    Implements IDisposable
	'--------------------------------------------------------------------------------
	'VARIAVEIS LOCAIS PARA ARMAZENAR AS PROPRIEDADES DO AMBIENTE
	'--------------------------------------------------------------------------------
	Private mvarChaveExiste As Boolean = False
	''' <summary>
	''' Set only when BuscaChave ran without error. Salva refuses to run while it is False, and no
	''' method here clears it after a successful lookup, so Salva acts on the most recent
	''' BuscaChave.
	''' </summary>
	Private mvarBuscaChave As Boolean = False
	Private mvarCn As ADODB.Connection = Nothing
	Private mvarDset As ADODB.Recordset = Nothing
	Private mvarRetorno As Short
	Private mvarTotalSet As Boolean
	Private mvarOrdemSet As Short
	''' <summary>
	''' -1 marks that TipoBanco was never assigned. MontaSet and BuscaChave stop with a message in
	''' that case, and any other value is accepted.
	''' </summary>
	Private mvarTipoBanco As Short = -1

	'--------------------------------------------------------------------------------
	'VARIAVEIS LOCAIS PARA ARMAZENAR AS PROPRIEDADES
	'RES_ENTRDESL_FICHADET
	'--------------------------------------------------------------------------------
	Private mefdCodFicha As String = ""
	Private mefdOrdemQuestao As Short
	Private mefdCodQuestao As Short
	''' <summary>
	''' This field and the other eqs and etq fields are filled only from the joined tables in
	''' sMoveDados and have no setter.
	''' </summary>
	Private meqsTexto As String = ""
	Private meqsTipoQuestao As Short
	Private meqsCodGrupo As String = ""
	Private metqTipoResposta As Short
	Private meqsTexto1 As String = ""

	Public Property CodFicha() As String
		Get
			CodFicha = mefdCodFicha
		End Get
		Set(ByVal Value As String)
			mefdCodFicha = Value
		End Set
	End Property

	Public Property OrdemQuestao() As Short
		Get
			OrdemQuestao = mefdOrdemQuestao
		End Get
		Set(ByVal Value As Short)
			mefdOrdemQuestao = Value
		End Set
	End Property

	Public Property CodQuestao() As Short
		Get
			CodQuestao = mefdCodQuestao
		End Get
		Set(ByVal Value As Short)
			mefdCodQuestao = Value
		End Set
	End Property

	Public ReadOnly Property CodGrupo() As String
		Get
			CodGrupo = meqsCodGrupo
		End Get
	End Property

	Public ReadOnly Property TipoQuestao() As Short
		Get
			TipoQuestao = meqsTipoQuestao
		End Get
	End Property

	Public ReadOnly Property TipoResposta() As Short
		Get
			TipoResposta = metqTipoResposta
		End Get
	End Property

	Public ReadOnly Property texto() As String
		Get
			texto = meqsTexto
		End Get
	End Property

	Public ReadOnly Property texto1() As String
		Get
			texto1 = meqsTexto1
		End Get
	End Property

	Public Property BD() As ADODB.Connection
		Get
			BD = mvarCn
		End Get
		Set(ByVal Value As ADODB.Connection)
			mvarCn = Value
			' Assigning a connection switches to total mode, so TotalSet False must be set after
			' BD to read a single question.
			mvarTotalSet = True
		End Set
	End Property


	'--------------------------------------------------------------------------------
	'RETORNO DA EXECUCAO DE UM METODO
	'CR_Ok=0
	'CR_Eof=1
	'CR_Erro=2
	'--------------------------------------------------------------------------------
	Public ReadOnly Property Retorno() As Short
		Get
			Retorno = mvarRetorno
		End Get
	End Property

	'--------------------------------------------------------------------------------
	'MODO DE LEITURA DE DADOS
	'TRUE=TOTAL   '*
	'FALSE=PARCIAL
	'--------------------------------------------------------------------------------
	Public WriteOnly Property TotalSet() As Boolean
		Set(ByVal Value As Boolean)
			mvarTotalSet = Value
		End Set
	End Property

	'--------------------------------------------------------------------------------
	'TIPO DO BANCO DE DADOS 30/12/99
	'0 = ACCESS
	'1 = SQL-SERVER
	'--------------------------------------------------------------------------------
	Public WriteOnly Property TipoBanco() As Short
		Set(ByVal Value As Short)
			mvarTipoBanco = Value
		End Set
	End Property

	'--------------------------------------------------------------------------------
	'FORCA A ORDEM QUE OS DADOS SERAO LIDOS
	'VALE SOMENTE PARA O MONTASET()
	'[0] =  PADRAO BD 
	'--------------------------------------------------------------------------------
	Public WriteOnly Property OrdemSet() As Short
		Set(ByVal Value As Short)
			mvarOrdemSet = Value
		End Set
	End Property

	Public Sub MontaSet()
		'--------------------------------------------------------------------------------
		'MONTA UM RECORDSET COM OS DETALHES DA FICHA DE AVALICAO
		'--------------------------------------------------------------------------------
		Dim sSql As String

		sSql = ""

		If (mvarCn Is Nothing) Then
			VBLibrary.VB6Methods.MsgBox6("oEDFichaDetalhe:Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: MontaSet")
			mvarRetorno = 2
			Exit Sub
		End If
		' The field initializer leaves -1 here until TipoBanco is assigned. The error handler is
		' only installed after these checks, so they end with a message box.
		If (mvarTipoBanco = -1) Then
			VBLibrary.VB6Methods.MsgBox6("oEDFichaDetalhe:Tipo do Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: MontaSet")
			mvarRetorno = 2
			Exit Sub
		End If

		On Error GoTo trataerro

		If Not (mvarDset Is Nothing) Then
			mvarDset.Close()
			mvarDset = Nothing
		End If

		' The comma-separated table list with WHERE conditions acts as an inner join. A detail row
		' appears only if its question exists and that question's type exists too.
		sSql = "SELECT RES_ENTRDESL_FICHADET.*, eqsTipoQuestao,"
		sSql = sSql & " eqsTexto,eqsTexto1,eqsCodGrupo,etqTipoResposta"
		sSql = sSql & " FROM RES_ENTRDESL_FICHADET,RES_ENTRDESL_QUESTAO,"
		sSql = sSql & " RES_ENTRDESL_TPQUESTAO "

		sSql = sSql & " WHERE "
		sSql = sSql & " efdCodQuestao=eqsCodQuestao"
		sSql = sSql & " AND eqsTipoQuestao=etqTipoQuestao"
		sSql = sSql & " AND efdCodFicha ='" & Replace(mefdCodFicha, "'", "''") & "'"


		' Partial mode returns only the rows of one question, with no ORDER BY. Total mode lists
		' the whole form ordered by group, then position, then question code.
		If Not mvarTotalSet Then
			sSql = sSql & " AND efdCodQuestao = " & mefdCodQuestao
		Else

			sSql = sSql & " ORDER BY eqsCodGrupo,efdOrdemQuestao,efdCodQuestao ASC"

		End If

		'ABRE RECORDSET
		mvarDset = mvarCn.Execute(sSql, , 0)

		If mvarDset.EOF Then
			mvarRetorno = 1
			Exit Sub
		End If

		' Loads the first row into the fields; LeProximo supplies the rest.
		sMoveDados()

		Exit Sub

trataerro:
		oErr.CR_TrataErros((Err.Number()), (Err.Description()), 0, "Método: MontaSet")
		mvarRetorno = 2
	End Sub

	''' <summary>
	''' Returns True when a row with CodFicha and CodQuestao exists and records that for Salva.
	''' Without TipoBanco, it shows a message and returns False, leaving both flags and Retorno
	''' unchanged. On a query error, it returns False and clears mvarBuscaChave, so a following
	''' Salva is refused.
	''' </summary>
	Public Function BuscaChave() As Boolean
		'----------------------------------------------------------------
		'VERIFICA SE A CHAVE EXISTE NA BASE DE DADOS
		'OBS.:O METODO SALVA SO PODE SER UTILIZADO APOS O METODO BUSCACHAVE
		'----------------------------------------------------------------
		Dim sSql As String
		Dim nTotalRegistros As Integer
		Dim oDset As ADODB.Recordset

		sSql = ""

		If (mvarTipoBanco = -1) Then
			VBLibrary.VB6Methods.MsgBox6("oEDFichaDetalhe:Tipo do Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: BuscaChave")
			Exit Function
		End If

		On Error GoTo trataerro

		sSql = "SELECT * FROM RES_ENTRDESL_FICHADET"

		sSql = sSql & " WHERE "

		sSql = sSql & " efdCodFicha ='" & Replace(mefdCodFicha, "'", "''") & "'"
		sSql = sSql & " AND efdCodQuestao = " & mefdCodQuestao


		oDset = mvarCn.Execute(sSql, , 0)

		If oDset.EOF Then
			mvarChaveExiste = False
			BuscaChave = False
		Else
			mvarChaveExiste = True
			BuscaChave = True
		End If

		mvarBuscaChave = True

fim:
		' Reached after success and, through Resume fim, after an error, so the lookup recordset
		' is closed either way.
		If Not (oDset Is Nothing) Then
			oDset.Close()
		End If

		oDset = Nothing


		Exit Function

trataerro:
		oErr.CR_TrataErros((Err.Number()), (Err.Description()), 0, "Método: BuscaChave")
		mvarBuscaChave = False
		BuscaChave = False

		Resume fim
	End Function

	''' <summary>
	''' Uses the stored BuscaChave result instead of querying again. Only pModo = 1 selects insert;
	''' every other value is treated as an update. Mismatches return without writing: Retorno 45
	''' when no key exists for an update, and 15 when the key already exists for an insert. For
	''' example, after BuscaChave finds form 'A1' question 3, Salva(1) gives 15 and Salva(2) runs
	''' the update.
	''' </summary>
	Public Sub Salva(ByVal pModo As Short)
		'--------------------------------------------------------------------------------
		'ATUALIZA OS DADOS DE UM CONTRATO JA EXISTENTE
		'
		'PARAMETROS:
		'           pModo = CR_INSERT OU -1 ==> INCLUSAO
		'           pModo = CR_UPDATE OU -2 ==> ALTERACAO
		'--------------------------------------------------------------------------------

		Dim sSql As String
		Dim nModo As Short

		sSql = ""

		If Not mvarBuscaChave Then
			VBLibrary.VB6Methods.MsgBox6("oEDFichaDetalhe:Método BuscaChave não executado!", MsgBoxStyle.Critical, "Método: Salva")
			mvarRetorno = 2
			Exit Sub
		End If

		On Error GoTo trataerro

		If Not mvarChaveExiste Then
			If pModo = 1 Then
				nModo = 1
			Else
				mvarRetorno = 45
				Exit Sub
			End If
		Else
			If pModo = 1 Then
				mvarRetorno = 15
				Exit Sub
			Else
				nModo = 0
			End If
		End If


		If nModo = 1 Then
			sSql = "INSERT INTO RES_ENTRDESL_FICHADET("

			sSql = sSql & "efdCodFicha,"
			sSql = sSql & "efdCodQuestao,"
			sSql = sSql & "efdOrdemQuestao)"
			sSql = sSql & " VALUES ("

			sSql = sSql & "'" & Replace(mefdCodFicha, "'", "''") & "',"
			sSql = sSql & mefdCodQuestao & ","
			sSql = sSql & mefdOrdemQuestao & ")"

		Else

			' Only the question's position in the form can change. Form and question codes are the
			' key.
			sSql = "UPDATE RES_ENTRDESL_FICHADET "

			sSql = sSql & " SET efdOrdemQuestao=" & mefdOrdemQuestao

			sSql = sSql & " WHERE efdCodFicha ='" & Replace(mefdCodFicha, "'", "''") & "'"
			sSql = sSql & " AND efdCodQuestao = " & mefdCodQuestao

		End If

		mvarCn.Execute(sSql, , -1)

		mvarRetorno = 0

fim:
		Exit Sub

trataerro:
		oErr.CR_TrataErros((Err.Number()), (Err.Description()), 0, "Método: Salva")
		mvarRetorno = 2
		Resume fim

	End Sub

	''' <summary>
	''' Depends on metqTipoResposta and meqsTipoQuestao from the last row read, so call it after
	''' MontaSet or LeProximo. Answer type 1 gives 1 without a query. Otherwise it returns the
	''' number of column titles of the question type, or 1 when the result is empty or NULL, and -1
	''' on error. A type with 4 title rows gives 4, and one with none gives the count 0.
	''' </summary>
	Public Function TotalColunas() As Short
		'----------------------------------------------------------------
		'BUSCA O NRO TOTAL DE COLUNAS DE UMA FICHA DE AVALIACAO
		'A PARTIR DE 1 TIPO DE QUESTAO E UMA QUESTAO
		'----------------------------------------------------------------
		Dim sSql As String
		Dim oDset As ADODB.Recordset

		If (metqTipoResposta = 1) Then
			TotalColunas = 1
			Exit Function
		End If

		sSql = ""
		On Error GoTo trataerro

		sSql = "SELECT Count(etcNroOrdem)as C FROM RES_TPQUESTAO_TITCOL"
		sSql = sSql & " WHERE "
		sSql = sSql & " etcTipoQuestao = " & meqsTipoQuestao

		oDset = mvarCn.Execute(sSql, , 0)

		If oDset.EOF Then
			TotalColunas = 1
		Else
			If Not IsDBNull(oDset.Fields("c").Value) Then
				TotalColunas = oDset.Fields("c").Value
			Else
				TotalColunas = 1
			End If
		End If

fim:
		If Not (oDset Is Nothing) Then
			oDset.Close()
		End If

		oDset = Nothing

		Exit Function

trataerro:
		oErr.CR_TrataErros((Err.Number()), (Err.Description()), 0, "Método: TotalColunas")
		TotalColunas = -1

		Resume fim

	End Function

	''' <summary>
	''' Sets Retorno to 1 and leaves the fields unchanged when there is no recordset or it is at
	''' EOF. Otherwise it copies the row and sets 0.
	''' </summary>
	Private Sub sMoveDados()
		On Error GoTo trataerro

		If Not mvarDset Is Nothing Then
		Else

			mvarRetorno = 1
			Exit Sub

		End If

		If mvarDset.EOF Then
			mvarRetorno = 1
			Exit Sub
		End If

		If IsDBNull(mvarDset.Fields("efdCodFicha").Value) Then
			mefdCodFicha = ""
		Else
			mefdCodFicha = mvarDset.Fields("efdCodFicha").Value
		End If

		' Concatenating with 0 turns NULL into the text "0" and a value such as 7 into "07". Both
		' convert back to numbers (0 and 7) when assigned to a Short.
		mefdOrdemQuestao = 0 & mvarDset.Fields("efdOrdemQuestao").Value

		If IsDBNull(mvarDset.Fields("efdCodQuestao").Value) Then
			mefdCodQuestao = 0
		Else
			mefdCodQuestao = mvarDset.Fields("efdCodQuestao").Value
		End If

		' Concatenating with an empty string turns a NULL column into empty text without an
		' IsDBNull test.
		meqsTexto = "" & mvarDset.Fields("eqsTexto").Value
		meqsTexto1 = "" & mvarDset.Fields("eqsTexto1").Value
		metqTipoResposta = 0 & mvarDset.Fields("etqTipoResposta").Value
		meqsTipoQuestao = 0 & mvarDset.Fields("eqsTipoQuestao").Value
		meqsCodGrupo = "" & mvarDset.Fields("eqsCodGrupo").Value

		mvarRetorno = 0

		Exit Sub

trataerro:
		oErr.CR_TrataErros((Err.Number()), (Err.Description()), 0, "Método: MoveDados")
		mvarRetorno = 2

	End Sub


    ''' <summary>
    ''' Deletes the question from the form, then the RES_ENTRDESL_INDIV rows of company pEmp with
    ''' the same form and question. They run as two separate statements: if the second fails, the
    ''' first has already taken effect and Retorno is 2. TotalSet has no effect here.
    ''' </summary>
    Public Sub Exclui(ByVal pEmp As String)
        '----------------------------------------------------------------
        'EXCLUI 1 DETALHE
        '----------------------------------------------------------------
        Dim sSql As String
        sSql = ""
        On Error GoTo trataerro

        sSql = "DELETE FROM RES_ENTRDESL_FICHADET"
        sSql = sSql & " WHERE "
        sSql = sSql & " efdCodFicha ='" & Replace(mefdCodFicha, "'", "''") & "'"
        sSql = sSql & " AND efdCodQuestao = " & mefdCodQuestao

        mvarCn.Execute(sSql, , -1)

        sSql = "DELETE FROM RES_ENTRDESL_INDIV"
        sSql = sSql & " WHERE einCodEmpresa ='" & pEmp & "'"
        sSql = sSql & " AND einCodFicha='" & Replace(mefdCodFicha, "'", "''") & "'"
        sSql = sSql & " AND einCodQuestao=" & mefdCodQuestao

        mvarCn.Execute(sSql, , -1)

        mvarRetorno = 0
        Exit Sub


trataerro:
        oErr.CR_TrataErros(Err.Number(), Err.Description(), 0, "Método: Exclui")
        mvarRetorno = 2

    End Sub


    ''' <summary>
    ''' Errors are suppressed here. After a successful move, Retorno comes from sMoveDados (0 or 2).
    ''' A value of 1 means there was no recordset or the end was reached.
    ''' </summary>
    Public Sub LeProximo()
        '--------------------------------------------------------------------------------
        'MOVE O LEITOR PARA O PROXIMO REGISTRO DO SET
        '--------------------------------------------------------------------------------

        On Error Resume Next

        If mvarDset Is Nothing Then
            mvarRetorno = 1
            Exit Sub
        End If

        mvarDset.MoveNext()


        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If

        sMoveDados()

    End Sub

	Private Sub Class_Initialize_VB6()

	End Sub


	''' <summary>
	''' Close is called without checking the state; On Error Resume Next absorbs the error ADO
	''' raises for a recordset that is already closed.
	''' </summary>
	Private Sub Class_Terminate_VB6()
		On Error Resume Next
		If Not (mvarDset Is Nothing) Then
			mvarDset.Close()
		End If
		mvarDset = Nothing
	End Sub
	Public Sub New()
		MyBase.New()
		Class_Initialize_VB6()
	End Sub

    Public Sub Dispose() Implements System.IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
    ''' <summary>
    ''' Releases the recordset. The connection assigned through BD is left open for its owner.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        Class_Terminate_VB6()
    End Sub
End Class
