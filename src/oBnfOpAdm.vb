''' <summary>
''' Reads and writes rows of BNF_OPCAO_PESSOA_ADM for one pre-registration code, and lists that
''' code's dependents from DEPENDENTE_ADM, by building SQL text and running it on an ADODB
''' connection supplied through BD. The key fields serve both as filter input and as output.
''' MontaSet and BuscaDependentes open a shared recordset and load its first row into those fields,
''' and LeProximo or LeProximaDep then advance it. BuscaChave records whether the current key exists
''' so that Salva can choose between INSERT and UPDATE. Most methods report their outcome through
''' Retorno rather than by raising: 0 for success, 1 for no row or end of set, 2 for an error, and
''' 15 or 45 when the Salva mode disagrees with the key's existence. Disposing closes the recordset
''' but leaves the connection open.
''' </summary>
Friend Class oBnfOpAdm
	Implements System.IDisposable

	''' <summary>
	''' Set by BuscaChave: True when a row with the full current key was found. Salva reads it to
	''' choose between INSERT and UPDATE.
	''' </summary>
	Private mvarChaveExiste As Boolean
	''' <summary>
	''' True once BuscaChave has finished without error, and Salva refuses to run until then. Salva
	''' never resets it, so a later Salva relies on the most recent lookup.
	''' </summary>
	Private mvarBuscaChave As Boolean

	Private mvarCn As ADODB.Connection
	''' <summary>
	''' Cursor shared by MontaSet and BuscaDependentes. Opening either one closes the other's
	''' cursor, so LeProximo must follow MontaSet and LeProximaDep must follow BuscaDependentes.
	''' </summary>
	Private mvarDset As ADODB.Recordset

	''' <summary>
	''' 0 means success, 1 means no row or end of set, 2 means error, and 15 or 45 means Salva was
	''' asked for a mode that does not match the key's existence.
	''' </summary>
	Private mvarRetorno As Short
	''' <summary>
	''' When True, MontaSet filters only by CodPreCad, CodLote and optionally the dependent, so it
	''' returns every benefit, plan and beneficiary type. Assigning BD sets this to True, so
	''' TotalSet = False must come after BD to narrow the query.
	''' </summary>
	Private mvarTotalSet As Boolean

	Private mvarOrdemSet As Short
	''' <summary>
	''' Stays -1 until TipoBanco is assigned, and BuscaChave refuses to query while it is -1.
	''' </summary>
	Private mvarTipoBanco As Short

	''' <summary>
	''' Prefix placed before the table name in the delete, lookup and save statements. It starts
	''' empty.
	''' </summary>
	Private mvarBDEsquema As String

	Private mvarNomeBeneficio As String
	Private mvarNomePlano As String
	Private mvarNomeBeneficiario As String

	''' <summary>
	''' Key and data fields of the current row. The caller sets them before a query or save, and
	''' sMoveDados or sMoveDadosDep overwrite them when a row is read. Reading rows therefore
	''' changes the filter that the next MontaSet or Salva will use.
	''' </summary>
	Private mbpaCodPreCad As Integer
	Private mbpaNroDependente As Short
	Private mbpaCodBeneficio As String
	Private mbpaCodPlano As String
	Private mbpaCodLote As String
	Private mbpaNroFaixa As Short
	Private mbpaTipoBeneficiario As String
	Private mbpaEnquadramento As Short
	Private mbpaLocalRepasse As String
	Private mbpaNegociacao As String
	
	Private mbpaNomeDependente As String
	Private mbpaTipoDepend As String

	''' <summary>
	''' Doubles each apostrophe so the text fits inside a quoted SQL literal; for example D'Agua
	''' becomes D''Agua.
	''' </summary>
	Private Function lfSqlTexto(ByVal pValor As String) As String
		lfSqlTexto = Replace(pValor, "'", "''")
	End Function

	Public Property Enquadramento() As Short
		Get
			Enquadramento = mbpaEnquadramento
		End Get
		Set(ByVal Value As Short)
			mbpaEnquadramento = Value
		End Set
	End Property

	''' <summary>
	''' Deletes every row for the current CodPreCad, benefit, plan and lot, across all dependent
	''' numbers and beneficiary types, then sets Retorno to 0 or, on error, 2.
	''' </summary>
	Public Sub ExcluiTodos()
		Dim wSql As String

		On Error GoTo Trata_Erro

		wSql = "DELETE FROM " & mvarBDEsquema & "BNF_OPCAO_PESSOA_ADM"
		wSql = wSql & " WHERE "
		wSql = wSql & " bpaCodPreCad = " & mbpaCodPreCad
		wSql = wSql & " AND bpaCodBeneficio ='" & lfSqlTexto(mbpaCodBeneficio) & "'"
		wSql = wSql & " AND bpaCodPlano ='" & lfSqlTexto(mbpaCodPlano) & "'"
		wSql = wSql & " AND bpaCodLote ='" & lfSqlTexto(mbpaCodLote) & "'"

		mvarCn.Execute(wSql, System.Reflection.Missing.Value, -1)

		mvarRetorno = 0
		Exit Sub

Trata_Erro: 

		Call CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: Exclui")
		mvarRetorno = 2
		Exit Sub
	End Sub

	Public Property LocalRepasse() As String
		Get
			LocalRepasse = mbpaLocalRepasse
		End Get
		Set(ByVal Value As String)
			mbpaLocalRepasse = Value
		End Set
	End Property

	''' <summary>
	''' Filled only by the dependent listing methods.
	''' </summary>
	Public ReadOnly Property TipoDependente() As String
		Get
			TipoDependente = mbpaTipoDepend
		End Get
	End Property

	''' <summary>
	''' Opens the dependents of the current CodPreCad ordered by dependent number and loads the
	''' first one into NroDependente, NomeDependente, TipoDependente and TipoBeneficiario. Retorno
	''' becomes 1 when there are none.
	''' </summary>
	Public Sub BuscaDependentes()

		Dim wSql As String
		If mvarCn Is Nothing Then
			VBLibrary.VB6Methods.MsgBox6("oSalIndiv:Banco de Dados não informado!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Método: BuscaDependentes")
			mvarRetorno = 2
			Exit Sub
		End If

		On Error GoTo Trata_Erro

		' Closes any earlier cursor, including one left open by MontaSet, before replacing it.
		If Not mvarDset Is Nothing Then
			mvarDset.Close()
			mvarDset = Nothing
		End If

		wSql = "SELECT  * "
		wSql = wSql & " FROM DEPENDENTE_ADM"
		wSql = wSql & " WHERE dpaCodPreCad=" & mbpaCodPreCad

		wSql = wSql & " ORDER BY dpaNroDepend ASC"

		mvarDset = mvarCn.Execute(wSql, System.Reflection.Missing.Value, 0)

		If mvarDset.EOF Then
			mvarRetorno = 1
			Exit Sub
		Else
			Call sMoveDadosDep()
		End If
		Exit Sub

Trata_Erro: 

		Call CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: BuscaDependentes")
		mvarRetorno = 2

		Exit Sub

	End Sub

	''' <summary>
	''' Advances the dependent cursor. Under On Error Resume Next a failing MoveNext is ignored, and
	''' the EOF test that follows decides the result.
	''' </summary>
	Public Sub LeProximaDep()
		On Error Resume Next

		If mvarDset Is Nothing Then
			mvarRetorno = 1
			Exit Sub
		End If

		mvarDset.MoveNext()
		If mvarDset.EOF Then
			mvarRetorno = 1
		Else
			Call sMoveDadosDep()
		End If

	End Sub

	''' <summary>
	''' Copies the current DEPENDENTE_ADM row into the fields and sets Retorno to 0. Because it
	''' overwrites NroDependente and TipoBeneficiario, a following BuscaChave or Salva works on the
	''' dependent just read.
	''' </summary>
	Private Sub sMoveDadosDep()
		On Error GoTo Trata_Erro

		If mvarDset Is Nothing Then
			mvarRetorno = 1
			Exit Sub
		End If
		If mvarDset.EOF Then
			mvarRetorno = 1
			Exit Sub
		End If

		
		mbpaNroDependente = mvarDset.Fields("dpaNrodepend").Value
		mbpaNomeDependente = mvarDset.Fields("dpaNomedepend").Value
		mbpaTipoDepend = mvarDset.Fields("dpaTipodepend").Value
		mbpaTipoBeneficiario = mvarDset.Fields("dpaTipoBeneficiario").Value

		mvarRetorno = 0
		Exit Sub

Trata_Erro: 

		Call CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: MoveDados")
		mvarRetorno = 2
		Exit Sub
	End Sub

	Public ReadOnly Property NomeDependente() As String
		Get
			NomeDependente = mbpaNomeDependente
		End Get
	End Property

	Public Property CodPreCad() As Integer
		Get
			CodPreCad = mbpaCodPreCad
		End Get
		Set(ByVal Value As Integer)
			mbpaCodPreCad = Value
		End Set
	End Property

	Public Property NroDependente() As Short
		Get
			NroDependente = mbpaNroDependente
		End Get
		Set(ByVal Value As Short)
			mbpaNroDependente = Value
		End Set
	End Property

	Public Property CodBeneficio() As String
		Get
			CodBeneficio = mbpaCodBeneficio
		End Get
		Set(ByVal Value As String)
			mbpaCodBeneficio = Value
		End Set
	End Property

	Public Property CodPlano() As String
		Get
			CodPlano = mbpaCodPlano
		End Get
		Set(ByVal Value As String)
			mbpaCodPlano = Value
		End Set
	End Property

	Public Property CodLote() As String
		Get
			CodLote = mbpaCodLote
		End Get
		Set(ByVal Value As String)
			mbpaCodLote = Value
		End Set
	End Property

	Public Property NroFaixa() As Short
		Get
			NroFaixa = mbpaNroFaixa
		End Get
		Set(ByVal Value As Short)
			mbpaNroFaixa = Value
		End Set
	End Property

	Public Property TipoBeneficiario() As String
		Get
			TipoBeneficiario = mbpaTipoBeneficiario
		End Get
		Set(ByVal Value As String)
			mbpaTipoBeneficiario = Value
		End Set
	End Property

	Public Property BD() As ADODB.Connection
		Get
			BD = mvarCn
		End Get
		Set(ByVal Value As ADODB.Connection)
			mvarCn = Value
			' Supplying a connection also switches MontaSet to its wide query. Set TotalSet to
			' False afterwards to filter by benefit, plan and beneficiary type.
			mvarTotalSet = True
		End Set
	End Property

	Public ReadOnly Property Retorno() As Short
		Get
			Retorno = mvarRetorno
		End Get
	End Property

	Public WriteOnly Property TotalSet() As Boolean
		Set(ByVal Value As Boolean)
			mvarTotalSet = Value
		End Set
	End Property

	Public WriteOnly Property TipoBanco() As Short
		Set(ByVal Value As Short)
			mvarTipoBanco = Value
		End Set
	End Property

	Public WriteOnly Property OrdemSet() As Short
		Set(ByVal Value As Short)
			mvarOrdemSet = Value
		End Set
	End Property

	''' <summary>
	''' Opens the option rows for CodPreCad and CodLote, ordered by beneficiary type and then
	''' benefit, and loads the first row into the fields.
	''' </summary>
	Public Sub MontaSet()

		Dim wSql As String

		If mvarCn Is Nothing Then
			VBLibrary.VB6Methods.MsgBox6("oBnfOpAdm:Banco de Dados não informado!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Método: MontaSet")
			mvarRetorno = 2
			Exit Sub
		End If

		On Error GoTo Trata_Erro

		If Not mvarDset Is Nothing Then
			mvarDset.Close()
			mvarDset = Nothing
		End If

		wSql = "SELECT * FROM BNF_OPCAO_PESSOA_ADM"
		wSql = wSql & " WHERE "
		wSql = wSql & " bpaCodPrecad = " & mbpaCodPreCad
		wSql = wSql & " AND bpaCodLote = '" & lfSqlTexto(mbpaCodLote) & "'"

		' NroDependente -1 means all dependents. The constructor leaves it at 0, which filters on
		' dependent number 0.
		If mbpaNroDependente <> -1 Then
			wSql = wSql & " AND bpaNroDependente = " & mbpaNroDependente
		End If
		' The query is narrowed to the exact benefit, plan and beneficiary type only when TotalSet
		' is False.
		If Not mvarTotalSet Then
			wSql = wSql & " AND bpaCodBeneficio ='" & lfSqlTexto(mbpaCodBeneficio) & "'"
			wSql = wSql & " AND bpaCodPlano ='" & lfSqlTexto(mbpaCodPlano) & "'"
			wSql = wSql & " AND bpatipoBeneficiario = '" & lfSqlTexto(mbpaTipoBeneficiario) & "'"
		End If
		
		wSql = wSql & " ORDER BY bpatipoBeneficiario,bpaCodBeneficio ASC"

		mvarDset = mvarCn.Execute(wSql, System.Reflection.Missing.Value, 0)

		If mvarDset.EOF Then
			mvarRetorno = 1
			Exit Sub
		Else
			Call sMoveDados()
		End If
		Exit Sub

Trata_Erro: 

		Call CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: MontaSet")
		mvarRetorno = 2
		Exit Sub

	End Sub

	''' <summary>
	''' Checks whether a row with the full six-part key exists and records the answer for Salva.
	''' While TipoBanco is -1 it returns False without querying and without marking the lookup as
	''' done.
	''' </summary>
	Public Function BuscaChave() As Boolean

		Dim wSql As String
		Dim wResultSet As ADODB.Recordset

		If mvarTipoBanco = -1 Then
			VBLibrary.VB6Methods.MsgBox6("oBnfOpAdm:Tipo do Banco de Dados não informado!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Método: BuscaChave")
			Exit Function
		End If

		On Error GoTo Trata_Erro

		wSql = "SELECT * FROM " & mvarBDEsquema & "BNF_OPCAO_PESSOA_ADM"
		wSql = wSql & " WHERE "
		wSql = wSql & " bpaCodPreCad = " & mbpaCodPreCad

		wSql = wSql & " AND bpaNroDependente = " & mbpaNroDependente
		wSql = wSql & " AND bpaCodBeneficio ='" & lfSqlTexto(mbpaCodBeneficio) & "'"
		wSql = wSql & " AND bpaCodPlano ='" & lfSqlTexto(mbpaCodPlano) & "'"
		wSql = wSql & " AND bpaCodLote ='" & lfSqlTexto(mbpaCodLote) & "'"
		wSql = wSql & " AND bpaTipoBeneficiario='" & lfSqlTexto(mbpaTipoBeneficiario) & "'"

		wResultSet = mvarCn.Execute(wSql, System.Reflection.Missing.Value, 0)

		If wResultSet.EOF Then
			mvarChaveExiste = False
			BuscaChave = False
		Else
			mvarChaveExiste = True
			BuscaChave = True
		End If

		mvarBuscaChave = True

Trata_Fim: 

		' Both the success path and the error path end here, so the temporary recordset is closed
		' either way.
		If Not wResultSet Is Nothing Then wResultSet.Close()
		wResultSet = Nothing

		Exit Function

Trata_Erro: 

		Call CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: BuscaChave")
		mvarBuscaChave = False
		BuscaChave = False
		Resume Trata_Fim

	End Function

	''' <summary>
	''' pModo 1 requests an insert and any other value requests an update. The request must agree
	''' with the last BuscaChave result.
	''' </summary>
	Public Sub Salva(ByVal pModo As Short)

		Dim wSql As String
		Dim wModo As Short

		If Not mvarBuscaChave Then
			VBLibrary.VB6Methods.MsgBox6("oBnfOpAdm:Método BuscaChave não executado!", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Método: Salva")
			mvarRetorno = 2
			Exit Sub
		End If

		On Error GoTo Trata_Erro

		' Example: key absent with pModo 1 gives INSERT, and key absent with pModo 0 gives Retorno
		' 45 with no SQL run. Key present with pModo 1 gives Retorno 15, and key present with
		' pModo 0 gives UPDATE.
		If (Not mvarChaveExiste) Then
			If (pModo = 1) Then
				wModo = 1
			Else
				mvarRetorno = 45
				Exit Sub
			End If
		Else
			If (pModo = 1) Then
				mvarRetorno = 15
				Exit Sub
			Else
				wModo = 0
			End If
		End If

		If (wModo = 1) Then
			wSql = "INSERT INTO " & mvarBDEsquema & "BNF_OPCAO_PESSOA_ADM("
			wSql = wSql & "bpaCodPreCad,"
			wSql = wSql & "bpaNroDependente,"
			wSql = wSql & "bpaCodBeneficio,"
			wSql = wSql & "bpaCodPlano,"
			wSql = wSql & "bpaCodLote,"
			wSql = wSql & "bpaNroFaixa,"
			wSql = wSql & "bpaTipoBeneficiario,"
			wSql = wSql & "bpaLocalRepasse,"
			wSql = wSql & "bpaNegociacao,"
			wSql = wSql & "bpaEnquadramento)"
			wSql = wSql & " VALUES ("
			wSql = wSql & mbpaCodPreCad & ","
			wSql = wSql & mbpaNroDependente & ","
			wSql = wSql & "'" & lfSqlTexto(mbpaCodBeneficio) & "',"
			wSql = wSql & "'" & lfSqlTexto(mbpaCodPlano) & "',"
			wSql = wSql & "'" & lfSqlTexto(mbpaCodLote) & "',"
			wSql = wSql & mbpaNroFaixa & ","
			wSql = wSql & "'" & lfSqlTexto(mbpaTipoBeneficiario) & "',"
			wSql = wSql & "'" & lfSqlTexto(mbpaLocalRepasse) & "',"
			wSql = wSql & "'" & lfSqlTexto(mbpaNegociacao) & "',"
			wSql = wSql & mbpaEnquadramento & ")"
		Else
			' The update changes only the four non-key columns, and the six key columns select the
			' row.
			wSql = "UPDATE " & mvarBDEsquema & "BNF_OPCAO_PESSOA_ADM SET "

			wSql = wSql & "bpaNroFaixa = " & mbpaNroFaixa & ","
			wSql = wSql & "bpaLocalRepasse = '" & lfSqlTexto(mbpaLocalRepasse) & "',"
			wSql = wSql & "bpaNegociacao = '" & lfSqlTexto(mbpaNegociacao) & "'"
			wSql = wSql & ",bpaEnquadramento=" & mbpaEnquadramento

			wSql = wSql & " WHERE "
			wSql = wSql & " bpaCodPreCad = " & mbpaCodPreCad
			wSql = wSql & " AND bpaNroDependente = " & mbpaNroDependente
			wSql = wSql & " AND bpaCodBeneficio ='" & lfSqlTexto(mbpaCodBeneficio) & "'"
			wSql = wSql & " AND bpaCodPlano ='" & lfSqlTexto(mbpaCodPlano) & "'"
			wSql = wSql & " AND bpaCodLote ='" & lfSqlTexto(mbpaCodLote) & "'"
			wSql = wSql & " AND bpaTipoBeneficiario ='" & lfSqlTexto(mbpaTipoBeneficiario) & "'"

		End If

		mvarCn.Execute(wSql, System.Reflection.Missing.Value, -1)

		mvarRetorno = 0

Trata_Fim: 
		Exit Sub

Trata_Erro: 

		Call CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: Salva")
		mvarRetorno = 2
		Resume Trata_Fim

	End Sub

	''' <summary>
	''' Looks up a display name. pTipo 0 reads a benefit name by company and benefit, 1 reads a plan
	''' name by company, benefit and plan, and any other value reads a beneficiary-type name by
	''' pCodBnf alone.
	''' </summary>
	Public Sub GetNome(ByVal pEmp As String, ByVal pCodBnf As String, ByVal pCodPln As String, ByVal pTipo As Short)

		Dim wSql As String
		Dim wResultSet As ADODB.Recordset

		On Error GoTo Trata_Erro

		' NomeBeneficiario is not cleared here, so with pTipo 0 or 1 it keeps any value from an
		' earlier call. All three names are cleared on error.
		mvarNomeBeneficio = ""
		mvarNomePlano = ""

		If pTipo = 0 Then
			wSql = "SELECT bnfDenominacao FROM BENEFICIO "
			wSql = wSql & " WHERE bnfCodEmpresa='" & lfSqlTexto(pEmp) & "'"
			wSql = wSql & " AND bnfCodBeneficio='" & lfSqlTexto(pCodBnf) & "'"
		ElseIf pTipo = 1 Then
			wSql = "SELECT bnpDenominacao FROM BNF_BENEFICIO_PLANO"
			wSql = wSql & " WHERE bnpCodEmpresa='" & lfSqlTexto(pEmp) & "'"
			wSql = wSql & " AND bnpCodBeneficio='" & lfSqlTexto(pCodBnf) & "'"
			wSql = wSql & " AND bnpCodPlano='" & lfSqlTexto(pCodPln) & "'"
		Else
			wSql = "SELECT cadDenominacao FROM TIPBENEF"
			wSql = wSql & " WHERE cadCodDetAssunto='" & lfSqlTexto(pCodBnf) & "'"
		End If

		wResultSet = mvarCn.Execute(wSql, System.Reflection.Missing.Value, 0)

		' When no row matches, the names stay empty as cleared above.
		If Not wResultSet.EOF Then
			If pTipo = 0 Then
				mvarNomeBeneficio = wResultSet.Fields("bnfDenominacao").Value
				mvarNomePlano = ""
			ElseIf pTipo = 1 Then
				mvarNomeBeneficio = ""
				mvarNomePlano = wResultSet.Fields("bnpDenominacao").Value
			Else
				mvarNomeBeneficiario = wResultSet.Fields("cadDenominacao").Value
				mvarNomePlano = ""
				mvarNomeBeneficio = ""
			End If
		End If

Trata_Fim: 

		If Not wResultSet Is Nothing Then wResultSet.Close()
		wResultSet = Nothing

		Exit Sub

Trata_Erro: 

		Call CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: GetNome")
		mvarNomeBeneficio = ""
		mvarNomePlano = ""
		mvarNomeBeneficiario = ""
		Resume Trata_Fim

	End Sub

	''' <summary>
	''' Returns a dependent's name from DEPENDENTE by person code and dependent number. It returns
	''' an empty string when no row matches or when any error occurs, because the handler reports
	''' nothing.
	''' </summary>
	Public Function lfGetNomeDependente(ByVal pCodPreCad As Integer, ByVal pNroDep As Short) As String

		Dim wSql As String
		Dim wResultSet As ADODB.Recordset

		On Error GoTo Trata_Erro

		lfGetNomeDependente = ""

		wSql = "SELECT * FROM DEPENDENTE "
		wSql = wSql & " WHERE depCodPessoa=" & pCodPreCad
		wSql = wSql & " AND depNroDepend=" & pNroDep

		wResultSet = mvarCn.Execute(wSql, System.Reflection.Missing.Value, 0)

		If Not wResultSet.EOF Then
			lfGetNomeDependente = wResultSet.Fields("depNomeDepend").Value
		End If

Trata_Fim: 

		If Not wResultSet Is Nothing Then wResultSet.Close()
		wResultSet = Nothing

		Exit Function

Trata_Erro: 
		Resume Trata_Fim

	End Function

	Public ReadOnly Property NomeBeneficio() As String
		Get
			NomeBeneficio = mvarNomeBeneficio
		End Get
	End Property

	Public ReadOnly Property NomeBeneficiario() As String
		Get
			NomeBeneficiario = mvarNomeBeneficiario
		End Get
	End Property

	Public ReadOnly Property NomePlano() As String
		Get
			NomePlano = mvarNomePlano
		End Get
	End Property

	''' <summary>
	''' Copies the current option row into the fields, turning each DBNull into 0 or an empty
	''' string.
	''' </summary>
	Private Sub sMoveDados()

		On Error GoTo Trata_Erro

		If mvarDset Is Nothing Then
			mvarRetorno = 1
			Exit Sub
		End If
		If mvarDset.EOF Then
			mvarRetorno = 1
			Exit Sub
		End If

		If IsDBNull(mvarDset.Fields("bpaCodPreCad").Value) Then
			mbpaCodPreCad = 0
		Else
			mbpaCodPreCad = mvarDset.Fields("bpaCodPreCad").Value
		End If

		If IsDBNull(mvarDset.Fields("bpaNroDependente").Value) Then
			mbpaNroDependente = 0
		Else
			mbpaNroDependente = mvarDset.Fields("bpaNroDependente").Value
		End If

		If IsDBNull(mvarDset.Fields("bpaCodBeneficio").Value) Then
			mbpaCodBeneficio = ""
		Else
			mbpaCodBeneficio = mvarDset.Fields("bpaCodBeneficio").Value
		End If

		If IsDBNull(mvarDset.Fields("bpaCodPlano").Value) Then
			mbpaCodPlano = ""
		Else
			mbpaCodPlano = mvarDset.Fields("bpaCodPlano").Value
		End If

		If IsDBNull(mvarDset.Fields("bpaCodLote").Value) Then
			mbpaCodLote = ""
		Else
			mbpaCodLote = mvarDset.Fields("bpaCodLote").Value
		End If

		If IsDBNull(mvarDset.Fields("bpaNroFaixa").Value) Then
			mbpaNroFaixa = 0
		Else
			mbpaNroFaixa = mvarDset.Fields("bpaNroFaixa").Value
		End If

		If IsDBNull(mvarDset.Fields("bpaTipoBeneficiario").Value) Then
			mbpaTipoBeneficiario = ""
		Else
			mbpaTipoBeneficiario = mvarDset.Fields("bpaTipoBeneficiario").Value
		End If

		If IsDBNull(mvarDset.Fields("bpalocalrepasse").Value) Then
			mbpaLocalRepasse = ""
		Else
			mbpaLocalRepasse = mvarDset.Fields("bpalocalrepasse").Value
		End If

		If IsDBNull(mvarDset.Fields("bpaNegociacao").Value) Then
			mbpaNegociacao = ""
		Else
			mbpaNegociacao = mvarDset.Fields("bpaNegociacao").Value
		End If

		' Prefixing "0" turns the column into text, for example "03" for 3, which converts back to
		' 3 when stored in the Short field.
		mbpaEnquadramento = 0 & mvarDset.Fields("bpaEnquadramento").Value

		mvarRetorno = 0
		Exit Sub

Trata_Erro: 

		Call CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: MoveDados")
		mvarRetorno = 2
		Exit Sub
	End Sub
	
	Public Property Negociacao() As String
		Get
			Negociacao = mbpaNegociacao
		End Get
		Set(ByVal Value As String)
			mbpaNegociacao = Value
		End Set
	End Property

	
	''' <summary>
	''' pTipo 0 deletes every option row of CodPreCad, across all dependents, benefits and lots. A
	''' positive pTipo deletes only the row that matches the full key.
	''' </summary>
	Public Sub Exclui(Optional ByRef pTipo As Short = 0)

		Dim wSql As String

		On Error GoTo Trata_Erro

		wSql = "DELETE FROM " & mvarBDEsquema & "BNF_OPCAO_PESSOA_ADM"
		wSql = wSql & " WHERE "
		wSql = wSql & " bpaCodPreCad = " & mbpaCodPreCad

		If pTipo > 0 Then
			wSql = wSql & " AND bpaNroDependente = " & mbpaNroDependente
			wSql = wSql & " AND bpaCodBeneficio ='" & lfSqlTexto(mbpaCodBeneficio) & "'"
			wSql = wSql & " AND bpaCodPlano ='" & lfSqlTexto(mbpaCodPlano) & "'"
			wSql = wSql & " AND bpaCodLote ='" & lfSqlTexto(mbpaCodLote) & "'"

			wSql = wSql & " and bpaTipoBeneficiario='" & lfSqlTexto(mbpaTipoBeneficiario) & "'"
		End If

		mvarCn.Execute(wSql, System.Reflection.Missing.Value, -1)

		mvarRetorno = 0
		Exit Sub

Trata_Erro: 

		Call CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: Exclui")
		mvarRetorno = 2
		Exit Sub
	End Sub

	''' <summary>
	''' Advances the option cursor and loads the next row. Errors from MoveNext are ignored under On
	''' Error Resume Next. At EOF the fields keep the last row's values and Retorno becomes 1.
	''' </summary>
	Public Sub LeProximo()
		On Error Resume Next

		If mvarDset Is Nothing Then
			mvarRetorno = 1
			Exit Sub
		End If

		mvarDset.MoveNext()
		If mvarDset.EOF Then
			mvarRetorno = 1
		Else
			Call sMoveDados()
		End If
	End Sub

	Private Sub Class_Initialize_VB6()
	End Sub

	''' <summary>
	''' Closes the shared recordset. The connection supplied through BD is left open.
	''' </summary>
	Private Sub Class_Terminate_VB6()
		On Error Resume Next

		If Not mvarDset Is Nothing Then
			mvarDset.Close()
		End If

		mvarDset = Nothing

	End Sub

	''' <summary>
	''' Starts with no connection, no cursor, no completed lookup and TipoBanco -1. The numeric key
	''' fields keep their default of 0.
	''' </summary>
	Public Sub New()
		MyBase.New()
		mvarChaveExiste = False

		mvarBuscaChave = False
		mvarCn = Nothing
		mvarDset = Nothing
		mvarTipoBanco = -1

		mvarBDEsquema = ""
		mvarNomeBeneficio = ""
		mvarNomePlano = ""
		mvarNomeBeneficiario = ""

		mbpaCodBeneficio = ""
		mbpaCodPlano = ""
		mbpaCodLote = ""
		mbpaTipoBeneficiario = ""
		mbpaLocalRepasse = ""
		mbpaNegociacao = ""
		mbpaNomeDependente = ""
		mbpaTipoDepend = ""
		Class_Initialize_VB6()
	End Sub

	''' <summary>
	''' Both Dispose paths only close the recordset, whatever the disposing flag says.
	''' </summary>
	Public Sub Dispose() Implements System.IDisposable.Dispose
		Dispose(True)
		GC.SuppressFinalize(Me)
	End Sub

	Protected Overridable Sub Dispose(ByVal disposing As Boolean)
		Class_Terminate_VB6()
	End Sub

End Class
