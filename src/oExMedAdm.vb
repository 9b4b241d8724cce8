' Reads, inserts, updates and deletes rows of the EXAME_MEDICO_PESSOA_ADM table through an ADO
' connection that the caller supplies in BD, keyed on a pre-registration code, an exam code and an
' exam date. Callers set the key properties and then either call MontaSet and LeProximo to walk
' every row for one code, with each row copied into the fields, or call BuscaChave before Salva so
' Salva knows whether the key already exists. Most methods report their outcome in Retorno instead
' of raising, and errors go to the CR77Lib handler.
Option Strict Off
Option Explicit On
Friend Class oExMedAdm
	Implements IDisposable
	
	''' <summary>
	''' Set by BuscaChave and also set to True after Salva inserts, so a second Salva(1) on the same
	''' key returns 15 instead of inserting again.
	''' </summary>
	Private mvarChaveExiste As Boolean ' Indica se a chave já existe ou não
	Private mvarBuscaChave As Boolean ' Indica se o método Busca Chave foi executado. Aborta Salva se não
	
	Private mvarCn As ADODB.Connection ' Variável que recebe a conexão
	Private mvarDset As ADODB.Recordset ' Dynaset para localizar ou gravar os dados
	
	''' <summary>
	''' Salva also sets 15 when an insert finds the key already present and 45 when an update finds
	''' no row.
	''' </summary>
	Private mvarRetorno As Short ' Retorno do Set de dados. 0 = OK; 1 = Fim de arquivo; 2 = Erros diversos
	Private mvarTotalSet As Boolean ' Indica se o Set é Total ou Restrito
	Private mvarOrdemSet As Short ' 0 - Data de Exame (desc) / CodExameMedico (asc)
	''' <summary>
	''' Passed to the CR77Lib date formatters so the exam date fits the target database; BuscaChave
	''' refuses to run when it is -1.
	''' </summary>
	Private mvarTipoBanco As Short
	''' <summary>
	''' Concatenated straight before the table name in INSERT, UPDATE and DELETE, with no separator
	''' added, so a non-empty value must end with its own separator.
	''' </summary>
	Private mvarBDEsquema As String ' Nome/Esquema/Schema do Banco de Dados

	''' <summary>
	''' Reads the observation column from the database for the current three-part key, without using
	''' mvarDset or changing mepaObservacao; it returns an empty string when no row matches, the
	''' column is null or an error occurs.
	''' </summary>
	Public Function GetObserv() As String
		Dim strSQL As String = ""
		Dim rsObserv As ADODB.Recordset
		On Error GoTo TrataErro
		GetObserv = ""
		strSQL = "SELECT * FROM EXAME_MEDICO_PESSOA_ADM "
		strSQL = strSQL & " WHERE epaCodPreCad = " & mepaCodPreCad
		strSQL = strSQL & " AND epaDataExame=" & CR77Lib.oLib.CR_FormatData(mepaDataExame, mvarTipoBanco)
		strSQL = strSQL & " AND epaCodExameMedico='" & Replace(mepaCodExameMedico, "'", "''") & "'"
		rsObserv = mvarCn.Execute(strSQL, , 0)
		If Not rsObserv.EOF AndAlso Not IsDBNull(rsObserv.Fields("epaObservacao").Value) Then GetObserv = rsObserv.Fields("epaObservacao").Value
		
fim_funcao:
		' Reached on success and, through Resume, after an error, so the recordset is closed on
		' both paths.
		If Not rsObserv Is Nothing Then rsObserv.Close()
		rsObserv = Nothing
		Exit Function
		
TrataErro:
		Call CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: GetObserv")
		Resume fim_funcao
		
	End Function
	
	''' <summary>
	''' These three key fields form the composite key used in every WHERE clause except MontaSet's.
	''' The date is kept as a string and formatted only when the SQL is built.
	''' </summary>
	Private mepaCodPreCad As Integer
	Private mepaCodExameMedico As String
	Private mepaDataExame As String
	Private mepaParecer As String
	Private mepaObservacao As String

	Public Property CodPreCad() As Integer
		Get
			CodPreCad = mepaCodPreCad
		End Get
		Set(ByVal Value As Integer)
			' Changing any of the three key properties clears the BuscaChave flag, so Salva
			' refuses until BuscaChave runs for the new key; setting a value equal to the current
			' one, such as 10 over 10, leaves the flag as it was.
			If Value <> mepaCodPreCad Then mvarBuscaChave = False
			mepaCodPreCad = Value
		End Set
	End Property

	Public Property CodExameMedico() As String
		Get
			CodExameMedico = mepaCodExameMedico
		End Get
		Set(ByVal Value As String)
			If Value <> mepaCodExameMedico Then mvarBuscaChave = False
			mepaCodExameMedico = Value
		End Set
	End Property
	
	Public Property DataExame() As String
		Get
			DataExame = mepaDataExame
		End Get
		Set(ByVal Value As String)
			If Value <> mepaDataExame Then mvarBuscaChave = False
			mepaDataExame = Value
		End Set
	End Property
	
	Public Property Parecer() As String
		Get
			Parecer = mepaParecer
		End Get
		Set(ByVal Value As String)
			mepaParecer = Value
		End Set
	End Property
	
	Public Property Observacao() As String
		Get
			Observacao = mepaObservacao
		End Get
		Set(ByVal Value As String)
			mepaObservacao = Value
		End Set
	End Property
	
	Public Property BD() As ADODB.Connection
		Get
			BD = mvarCn
		End Get
		Set(ByVal Value As ADODB.Connection)
			' Assigning a connection also resets TotalSet to True.
			mvarCn = Value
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
	''' Closes any earlier recordset, then opens every row for the current CodPreCad, newest exam
	''' date first and then by exam code, and loads the first row into the fields. Retorno is 1 when
	''' there are no rows and 2 when there is no connection or the query fails.
	''' </summary>
	Public Sub MontaSet()
		Dim strSQL As String = ""
		
		If mvarCn Is Nothing Then
			VBLibrary.VB6Methods.MsgBox6("oExMdPessoa:Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: MontaSet")
			mvarRetorno = 2
			GoTo fim_funcao
		End If
		
		On Error GoTo TrataErro
		If Not mvarDset Is Nothing Then mvarDset.Close()
		
		strSQL = "SELECT * FROM EXAME_MEDICO_PESSOA_ADM "
		strSQL = strSQL & " WHERE epaCodPreCad = " & mepaCodPreCad
		strSQL = strSQL & " ORDER BY epaDataExame DESC, epaCodExameMedico  ASC"

		mvarDset = mvarCn.Execute(strSQL, , 0)
		If mvarDset.EOF Then
			mvarRetorno = 1
			GoTo fim_funcao
		Else
			' sMoveDados writes the fields directly, not through the property setters, so loading
			' a row does not clear the BuscaChave flag.
			Call sMoveDados()
		End If

fim_funcao:
		Exit Sub
		
TrataErro:
		Call CR77Lib.oErr.CR_TrataErros((Err.Number), (Err.Description), 0, "Método: MontaSet")
		mvarRetorno = 2
		
	End Sub

	''' <summary>
	''' Returns True only when a row matches all three key fields, stores that answer in
	''' mvarChaveExiste and sets the flag that Salva requires; after an error the flag is cleared
	''' and the result is False.
	''' </summary>
	Public Function BuscaChave() As Boolean

		Dim strSQL As String = ""
		Dim rsChave As ADODB.Recordset

		' In this case no query runs, the result is False, and the flag keeps its previous value.
		If mvarTipoBanco = -1 Then
			VBLibrary.VB6Methods.MsgBox6("oExaMedPess:Tipo do Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: BuscaChave")
			GoTo fim
		End If

		On Error GoTo TrataErro

		strSQL = "SELECT * FROM EXAME_MEDICO_PESSOA_ADM"
		strSQL = strSQL & " WHERE "

		strSQL = strSQL & " epaCodPreCad = " & mepaCodPreCad
		strSQL = strSQL & " AND epaCodExameMedico ='" & Replace(mepaCodExameMedico, "'", "''") & "'"
		strSQL = strSQL & " AND epaDataExame = " & CR77Lib.oLib.CR_FormatData(mepaDataExame, mvarTipoBanco)

		rsChave = mvarCn.Execute(strSQL, , 0)
		If rsChave.EOF Then
			mvarChaveExiste = False
			BuscaChave = False
		Else
			mvarChaveExiste = True
			BuscaChave = True
		End If

		mvarBuscaChave = True

fim:
		If Not rsChave Is Nothing Then rsChave.Close()
		rsChave = Nothing
		Exit Function

TrataErro:
		Call CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: BuscaChave")
		mvarBuscaChave = False
		BuscaChave = False
		Resume fim

	End Function
	
	''' <summary>
	''' pModo 1 asks for an insert and any other value asks for an update. Key missing with 1
	''' inserts; key missing with another value gives 45; key present with 1 gives 15; key present
	''' with another value updates. For example, after BuscaChave finds a row, Salva(1) sets Retorno
	''' to 15 and writes nothing.
	''' </summary>
	Public Sub Salva(ByVal pModo As Short)
		Dim strSQL As String = ""
		' mvarBuscaChave is set only by a successful BuscaChave and is cleared when a key
		' property changes, so BuscaChave must run again for a new key.
		If mvarBuscaChave = False Then
			VBLibrary.VB6Methods.MsgBox6("oExaMedPess:Método BuscaChave não executado!", MsgBoxStyle.Critical, "Método: Salva")
			mvarRetorno = 2
			GoTo fim_funcao
		End If
		
		On Error GoTo TrataErro
		
		Dim iExecut As Short
		' Verificação se considera insert ou update:
		If mvarChaveExiste = False Then
			If pModo = 1 Then
				iExecut = 1
			Else
				mvarRetorno = 45
				GoTo fim_funcao
			End If
		Else
			If pModo = 1 Then
				mvarRetorno = 15 ' A chave já existe
				GoTo fim_funcao
			Else
				iExecut = 0
			End If
		End If
		
		If iExecut = 1 Then ' Insert na tabela EXAME_MEDICO_PESSOA_ADM
			strSQL = "INSERT INTO " & mvarBDEsquema & "EXAME_MEDICO_PESSOA_ADM("
			strSQL = strSQL & "epaCodPreCad,"
			strSQL = strSQL & "epaCodExameMedico,"
			strSQL = strSQL & "epaDataExame,"
			strSQL = strSQL & "epaParecer,"
			strSQL = strSQL & "epaObservacao)"
			strSQL = strSQL & " VALUES ("
			strSQL = strSQL & mepaCodPreCad & ","
			strSQL = strSQL & "'" & Replace(mepaCodExameMedico, "'", "''") & "',"
			' A blank or whitespace-only date is inserted as NULL instead of a formatted date.
			If Trim(mepaDataExame) = "" Then
				strSQL = strSQL & "NULL,"
			Else
				strSQL = strSQL & CR77Lib.oLib.CR_FormatDataEdit(mepaDataExame, mvarTipoBanco, "") & ","
			End If
			strSQL = strSQL & "'" & Replace(mepaParecer, "'", "''") & "',"
			strSQL = strSQL & "'" & CR77Lib.oLib.CR_fCheckTexto(mepaObservacao) & "')"
		Else
			' Only the opinion and observation columns change; the key columns are never
			' rewritten, so moving a row to a new key means Exclui followed by an insert.
			strSQL = "UPDATE " & mvarBDEsquema & "EXAME_MEDICO_PESSOA_ADM SET "
			strSQL = strSQL & "epaParecer ='" & Replace(mepaParecer, "'", "''") & "',"
			strSQL = strSQL & "epaObservacao ='" & CR77Lib.oLib.CR_fCheckTexto(mepaObservacao) & "'"
			strSQL = strSQL & " WHERE "
			strSQL = strSQL & " epaCodPrecad = " & mepaCodPreCad
			strSQL = strSQL & " AND epaCodExameMedico ='" & Replace(mepaCodExameMedico, "'", "''") & "'"
			strSQL = strSQL & " AND epaDataExame = " & CR77Lib.oLib.CR_FormatData(mepaDataExame, mvarTipoBanco)
		End If
		' Realiza o Insert/Update da EXAME_MEDICO_PESSOA_ADM
		
		mvarCn.Execute(strSQL)
		' Marking the key as present lets a later Salva with another mode update this same row
		' instead of returning 45.
		If iExecut = 1 Then mvarChaveExiste = True
		mvarRetorno = 0
		
fim_funcao:
		sFimSub:
		Exit Sub
		
TrataErro:
		Call CR77Lib.oErr.CR_TrataErros((Err.Number), (Err.Description), 0, "Método: Salva")
		mvarRetorno = 2
		Resume sFimSub
		
	End Sub
	
	''' <summary>
	''' Copies the current recordset row into the fields, turning null columns into 0 or an empty
	''' string. Retorno is 0 on success and 1 when there is no recordset or it is at end of file.
	''' </summary>
	Private Sub sMoveDados()
		On Error GoTo TrataErro
		If mvarDset Is Nothing Then
			mvarRetorno = 1
			GoTo fim_funcao
		End If
		
		If mvarDset.EOF Then
			mvarRetorno = 1
			GoTo fim_funcao
		End If
		
		If IsDBNull(mvarDset.Fields("epaCodPrecad").Value) Then
			mepaCodPreCad = 0
		Else
			mepaCodPreCad = mvarDset.Fields("epaCodPrecad").Value
		End If
		
		If IsDBNull(mvarDset.Fields("epaCodExameMedico").Value) Then
			mepaCodExameMedico = ""
		Else
			mepaCodExameMedico = mvarDset.Fields("epaCodExameMedico").Value
		End If
		
		If IsDBNull(mvarDset.Fields("epaDataExame").Value) Then
			mepaDataExame = ""
		Else
			mepaDataExame = mvarDset.Fields("epaDataExame").Value
		End If
		
		If IsDBNull(mvarDset.Fields("epaParecer").Value) Then
			mepaParecer = ""
		Else
			mepaParecer = mvarDset.Fields("epaParecer").Value
		End If
		
		If IsDBNull(mvarDset.Fields("epaObservacao").Value) Then
			mepaObservacao = ""
		Else
			mepaObservacao = mvarDset.Fields("epaObservacao").Value
		End If
		
		mvarRetorno = 0
		
fim_funcao:
		Exit Sub
		
TrataErro:
		Call CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: MoveDados")
		mvarRetorno = 2
		
	End Sub
	
	''' <summary>
	''' With pTipo 0 or less, every row for CodPreCad is deleted; with a positive value, only the
	''' row that matches all three keys is deleted. mvarChaveExiste is not changed here, so
	''' BuscaChave should run again before a Salva on a deleted key.
	''' </summary>
	Public Sub Exclui(Optional ByRef pTipo As Short = 0)
		Dim strSQL As String = ""
		
		On Error GoTo TrataErro
		strSQL = "DELETE FROM " & mvarBDEsquema & "EXAME_MEDICO_PESSOA_ADM"
		strSQL = strSQL & " WHERE "
		strSQL = strSQL & " epaCodPrecad = " & mepaCodPreCad
		
		If pTipo > 0 Then
			strSQL = strSQL & " AND epaCodExameMedico ='" & Replace(mepaCodExameMedico, "'", "''") & "'"
			strSQL = strSQL & " AND epaDataExame = " & CR77Lib.oLib.CR_FormatData(mepaDataExame, mvarTipoBanco)
		End If
		
		mvarCn.Execute(strSQL)
		mvarRetorno = 0
		
		Exit Sub
		
TrataErro:
		Call CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: Exclui")
		mvarRetorno = 2
		
	End Sub
	
	''' <summary>
	''' Errors are ignored here, so a failed MoveNext shows up only through the EOF check that
	''' follows, which sets Retorno to 1 when the end is reached.
	''' </summary>
	Public Sub LeProximo()
		On Error Resume Next
		If mvarDset Is Nothing Then
			mvarRetorno = 1
		Else
			mvarDset.MoveNext()
			If mvarDset.EOF Then
				mvarRetorno = 1
			Else
				Call sMoveDados()
			End If
		End If
	End Sub
	
	Private Sub Class_Initialize_VB6()
	End Sub

	Public Sub New()
		MyBase.New()
		mvarCn = Nothing
		mvarDset = Nothing
		mvarBDEsquema = ""
		mepaCodExameMedico = ""
		mepaParecer = ""
		mepaObservacao = ""
		Class_Initialize_VB6()
	End Sub
	
	''' <summary>
	''' Closes only the recordset and ignores errors; the connection came from the caller through BD
	''' and is left open.
	''' </summary>
	Private Sub Class_Terminate_VB6()
		On Error Resume Next
		If Not mvarDset Is Nothing Then mvarDset.Close()
		mvarDset = Nothing
	End Sub

#Region "IDisposable Support"

	Public Sub Dispose() Implements IDisposable.Dispose
		' Não altere esse código. Coloque o código de limpeza em Dispose(Boolean disposing).
		Dispose(True)
		GC.SuppressFinalize(Me)
	End Sub

	''' <summary>
	''' The same cleanup runs whether disposing is True or False.
	''' </summary>
	Protected Overridable Sub Dispose(ByVal disposing As Boolean)
		Class_Terminate_VB6()
	End Sub
#End Region
End Class
