''' <summary>
''' Holds one vaccination record of a person's dependent and reads and writes it in the CART_VACINA
''' table through an ADODB connection the caller supplies through BD. MontaSet opens a recordset and
''' copies its first row into the private fields through sMoveDados. LeProximo then advances the
''' recordset and copies each following row, so the properties show the row last read. Salva and
''' Exclui build their SQL from the same fields, so CodPessoa, NroDepend, TipoVacina and NroVacina
''' must hold the wanted key before either is called. MontaSet, Salva, Exclui and LeProximo report
''' their outcome through Retorno instead of letting errors escape.
''' </summary>
Friend Class o76DependVacina
    Implements IDisposable
	'--------------------------------------------------------------------------------
	'VARIAVEIS LOCAIS PARA ARMAZENAR AS PROPRIEDADES DO AMBIENTE
	'--------------------------------------------------------------------------------
	Private mvarCn As ADODB.Connection = Nothing
	''' <summary>
	''' Recordset opened by MontaSet and walked by LeProximo. It is replaced on each MontaSet and
	''' closed by Dispose.
	''' </summary>
	Private mvarDset As ADODB.Recordset = Nothing
	Private mvarRetorno As Short
	''' <summary>
	''' True reads or deletes more widely: all dependents in MontaSet, all vaccines of a dependent
	''' in Exclui. False narrows the query. Setting BD forces this to True, so TotalSet has to be
	''' assigned after BD.
	''' </summary>
	Private mvarTotalSet As Boolean
	''' <summary>
	''' Read only when Salva writes a date, where it is passed to oLib.CR_FormatDataEdit.
	''' </summary>
	Private mvarTipoBanco As Short
	'--------------------------------------------------------------------------------
	'VARIAVEIS LOCAIS PARA ARMAZENAR AS PROPRIEDADES
	'CADASTRO DE VACINA
	'--------------------------------------------------------------------------------
	Private mvacCodPessoa As Integer
	Private mvacNroDepend As Short
	Private mvacTipoVacina As String = ""
	Private mvacNroVacina As Short
	''' <summary>
	''' Kept as text. A blank value is written as NULL on insert, and on update any value IsDate6
	''' rejects becomes NULL.
	''' </summary>
	Private mvacDataVacina As String
	Private mvacReserva As String = ""

	Public Property CodPessoa() As Integer
		Get
			CodPessoa = mvacCodPessoa
		End Get
		Set(ByVal Value As Integer)
			mvacCodPessoa = Value
		End Set
	End Property

	Public Property NroDepend() As Short
		Get
			NroDepend = mvacNroDepend
		End Get
		Set(ByVal Value As Short)
			mvacNroDepend = Value
		End Set
	End Property

	Public Property TipoVacina() As String
		Get
			TipoVacina = mvacTipoVacina
		End Get
		Set(ByVal Value As String)
			mvacTipoVacina = Value
		End Set
	End Property

	Public Property NroVacina() As Short
		Get
			NroVacina = mvacNroVacina
		End Get
		Set(ByVal Value As Short)
			mvacNroVacina = Value
		End Set
	End Property

	Public Property DataVacina() As String
		Get
			DataVacina = mvacDataVacina
		End Get
		Set(ByVal Value As String)
			mvacDataVacina = Value
		End Set
	End Property

	Public Property Reserva() As String
		Get
			Reserva = mvacReserva
		End Get
		Set(ByVal Value As String)
			mvacReserva = Value
		End Set
	End Property
	Public Property BD() As ADODB.Connection
		Get
			BD = mvarCn
		End Get
		Set(ByVal Value As ADODB.Connection)
			mvarCn = Value
			' Assigning a connection resets the read mode to total, replacing any earlier TotalSet
			' value.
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


	Public Sub MontaSet()
		'--------------------------------------------------------------------------------
		'MONTA UM RECORDSET COM OS CADASTRO DE VACINA DA DEPENDENTE
		'OBS.:SE MVARTOTALSET=TRUE ENTAO LE TODAS AS VACINAS DO DEPENDENTE
		'SENAO LE DO CODPESSOA E NRODEPEND INFORMADOS
		'--------------------------------------------------------------------------------
		On Error GoTo TrataErro

		Dim sSql As String
		Dim nRetorno As Short

		' Without a connection no query can run, so the message is shown and Retorno becomes 2
		' before anything else is touched.
		If mvarCn Is Nothing Then
			nRetorno = oErr.CR_ExibeErros(1002, "", 16, "Método: MontaSet", 1)
			mvarRetorno = 2
			Exit Sub
		End If

		' Releases the recordset of an earlier MontaSet so repeated calls don't leave one open.
		' Close is called only when it is open.
		If Not (mvarDset Is Nothing) Then
			If mvarDset.State = ADODB.ObjectStateEnum.adStateOpen Then mvarDset.Close()
			mvarDset = Nothing
		End If

		sSql = "SELECT * FROM CART_VACINA "

		sSql = sSql & " WHERE vacCodPessoa = " & mvacCodPessoa

		' Partial mode adds the dependent to the filter. In total mode every dependent of the
		' person is returned: CodPessoa 10 with dependents 1 and 2 yields the vaccines of both.
		If Not mvarTotalSet Then
			sSql = sSql & " AND vacNroDepend = " & mvacNroDepend
		End If

		'ordena por tipo e nro da vacina
		sSql = sSql & " ORDER BY vacTipoVacina, vacNroVacina ASC"

		'ABRE RECORDSET
		mvarDset = mvarCn.Execute(sSql, , 0)

		' An empty result leaves the properties as they were and signals 1.
		If mvarDset.EOF Then
			mvarRetorno = 1
			Exit Sub
		End If

		' Copies the first row into the fields, overwriting the key values used to build the
		' query. On success sMoveDados sets Retorno to 0.
		sMoveDados()

		Exit Sub

TrataErro:
		nRetorno = oErr.CR_ExibeErros((Err.Number()), (Err.Description()), 16, "Método: MontaSet", 0)
		mvarRetorno = 2
	End Sub

	''' <summary>
	''' Looks up the row by its full four-part key first, then decides. If no row exists, pModo 1 or
	''' -1 inserts. If a row exists, any other pModo updates. The two mismatched cases show an oErr
	''' message with code 45 or 15 and set Retorno to 2 without writing.
	''' </summary>
	Public Sub Salva(ByVal pModo As Short)
		'--------------------------------------------------------------------------------
		'SALVA 1 NOVO REGISTRO NO BANCO DE DADOS OU ATUALIZA UM JA EXISTENTE
		'
		'PARAMETROS:
		'           pModo = CR_INSERT OU -1 ==> INCLUSAO
		'           pModo = CR_UPDATE OU -2 ==> ALTERACAO
		'--------------------------------------------------------------------------------
		On Error GoTo TrataErro

		Dim sSql As String
		Dim nModo As Short
		Dim oDset As ADODB.Recordset
		Dim vData As Object
		Dim nRetorno As Short


		sSql = "SELECT * FROM CART_VACINA"
		sSql = sSql & " WHERE vacCodPessoa = " & mvacCodPessoa
		sSql = sSql & " AND vacNroDepend = " & mvacNroDepend
		' Single quotes are doubled so a type text such as O'X stays inside the SQL literal.
		sSql = sSql & " AND vacTipoVacina ='" & Replace(mvacTipoVacina, "'", "''") & "'"
		sSql = sSql & " AND vacNroVacina = " & mvacNroVacina

		oDset = mvarCn.Execute(sSql, , 0)
		If oDset.EOF Then
			If pModo = 1 Or pModo = -1 Then
				nModo = 1
			Else
				nRetorno = oErr.CR_ExibeErros(45, "", 16, "Método: Salva", 1)
				mvarRetorno = 2
				GoTo Finish
			End If
		Else
			If pModo = 1 Or pModo = -1 Then
				nRetorno = oErr.CR_ExibeErros(15, "", 16, "Método: Salva", 1)
				mvarRetorno = 2
				GoTo Finish
			Else
				nModo = 0
			End If
		End If

		If nModo = 1 Then
			sSql = "INSERT INTO CART_VACINA("
			sSql = sSql & " vacCodPessoa,"
			sSql = sSql & " vacNroDepend,"
			sSql = sSql & " vacTipoVacina,"
			sSql = sSql & " vacNroVacina,"
			sSql = sSql & " vacDataVacina,"
			sSql = sSql & "vacReserva)"
			sSql = sSql & " VALUES ("

			sSql = sSql & mvacCodPessoa & ","
			sSql = sSql & mvacNroDepend & ","
			sSql = sSql & "'" & Replace(mvacTipoVacina, "'", "''") & "',"
			sSql = sSql & mvacNroVacina & ","

			' A blank date is stored as NULL. Otherwise its SQL form comes from
			' oLib.CR_FormatDataEdit, using the database type set through TipoBanco.
			If Trim(mvacDataVacina) = "" Then
				sSql = sSql & "NULL,"
			Else
				sSql = sSql & oLib.CR_FormatDataEdit(mvacDataVacina, mvarTipoBanco, "") & ","
			End If
			sSql = sSql & "'" & oLib.CR_fCheckTexto(mvacReserva) & "')"

		Else
			' Only the date and the reserve text change. The four key columns stay as they are and
			' select the row in the WHERE clause.
			sSql = "UPDATE CART_VACINA SET "

			'------------------------------------------------------------------------
			'	<DATA DE VACINA>
			'------------------------------------------------------------------------

			If Not VBLibrary.VB6Methods.IsDate6(mvacDataVacina) Then
				' The update branch tests with IsDate6, unlike the insert branch, which only tests
				' for blank. So text that is not a date becomes NULL here.
				sSql = sSql & "vacDataVacina = NULL,"
			Else
				sSql = sSql & "vacDataVacina = " & oLib.CR_FormatDataEdit(mvacDataVacina, mvarTipoBanco, "") & ","
			End If
			sSql = sSql & "vacReserva ='" & oLib.CR_fCheckTexto(mvacReserva) & "'"

			sSql = sSql & " WHERE vacCodPessoa = " & mvacCodPessoa
			sSql = sSql & " AND vacNroDepend = " & mvacNroDepend
			sSql = sSql & " AND vacTipoVacina ='" & Replace(mvacTipoVacina, "'", "''") & "'"
			sSql = sSql & " AND vacNroVacina = " & mvacNroVacina

		End If

		mvarCn.Execute(sSql, , -1)

		mvarRetorno = 0

Finish:
		' Reached after success and, through Resume Finish, after an error. The lookup recordset
		' is therefore closed on both paths.
		If Not (oDset Is Nothing) AndAlso oDset.State = ADODB.ObjectStateEnum.adStateOpen Then oDset.Close()
		Exit Sub

TrataErro:
		nRetorno = oErr.CR_ExibeErros((Err.Number()), (Err.Description()), 16, "Método: Salva", 0)
		mvarRetorno = 2
		Resume Finish
	End Sub

	''' <summary>
	''' Copies the current row of mvarDset into the fields, turning each NULL into 0 or an empty
	''' string. It expects an open recordset not at EOF, which both MontaSet and LeProximo check
	''' first.
	''' </summary>
	Private Sub sMoveDados()
		'--------------------------------------------------------------------------------
		'MOVE OS DADOS DO RECORDSET PARA AS VARIAVEIS
		'--------------------------------------------------------------------------------
		On Error GoTo TrataErro

		Dim nRetorno As Short

		If IsDBNull(mvarDset.Fields("vacCodPessoa").Value) Then
			mvacCodPessoa = 0
		Else
			mvacCodPessoa = mvarDset.Fields("vacCodPessoa").Value
		End If

		'------------------------------------------------------------------------
		'<NRO DEPENDENTE>
		'------------------------------------------------------------------------
		If IsDBNull(mvarDset.Fields("vacNroDepend").Value) Then
			mvacNroDepend = 0
		Else
			mvacNroDepend = mvarDset.Fields("vacNroDepend").Value
		End If

		'------------------------------------------------------------------------
		'<TIPO DA VACINA>
		'------------------------------------------------------------------------
		If IsDBNull(mvarDset.Fields("vacTipoVacina").Value) Then
			mvacTipoVacina = ""
		Else
			mvacTipoVacina = mvarDset.Fields("vacTipoVacina").Value
		End If

		'------------------------------------------------------------------------
		'	<SEQUENCIA DE VACINAS>
		'------------------------------------------------------------------------
		If IsDBNull(mvarDset.Fields("vacNroVacina").Value) Then
			mvacNroVacina = 0
		Else
			mvacNroVacina = mvarDset.Fields("vacNroVacina").Value
		End If

		'------------------------------------------------------------------------
		'	<DATA DE VACINA>
		'------------------------------------------------------------------------
		If IsDBNull(mvarDset.Fields("vacDataVacina").Value) Then
			mvacDataVacina = ""
		Else
			mvacDataVacina = mvarDset.Fields("vacDataVacina").Value
		End If

		'------------------------------------------------------------------------
		'	<RESERVADO O.S.>
		'------------------------------------------------------------------------
		If IsDBNull(mvarDset.Fields("vacReserva").Value) Then
			mvacReserva = ""
		Else
			mvacReserva = mvarDset.Fields("vacReserva").Value
		End If

		mvarRetorno = 0

		Exit Sub

TrataErro:
		nRetorno = oErr.CR_ExibeErros((Err.Number()), (Err.Description()), 16, "Método: MoveDados", 0)
		mvarRetorno = 2

	End Sub

	''' <summary>
	''' With TotalSet False, one vaccine is deleted by its full key. With TotalSet True, which is
	''' the state right after BD is set, every vaccine of that dependent is deleted. Affected rows
	''' aren't counted, so deleting nothing still gives 0.
	''' </summary>
	Public Sub Exclui()
		'----------------------------------------------------------------
		'EXCLUI 1 VACINA DA DEPENDENTE
		'----------------------------------------------------------------
		On Error GoTo TrataErro

		Dim sSql As String
		Dim nRetorno As Short

		sSql = "DELETE FROM CART_VACINA"
		sSql = sSql & " WHERE vacCodPessoa=" & mvacCodPessoa
		sSql = sSql & " AND vacNroDepend=" & mvacNroDepend

		If Not mvarTotalSet Then
			sSql = sSql & " AND vacTipoVacina='" & Replace(mvacTipoVacina, "'", "''") & "'"
			sSql = sSql & " AND vacNroVacina=" & mvacNroVacina
		End If

		mvarCn.Execute(sSql, , -1)

		mvarRetorno = 0
		Exit Sub


TrataErro:
		nRetorno = oErr.CR_ExibeErros((Err.Number()), (Err.Description()), 16, "Método: Exclui", 0)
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
		'* Class_Initialize
	End Sub


	Private Sub Class_Terminate_VB6()
		' * Class_Terminate
		On Error Resume Next
		' Closes only an open recordset, since ADO raises an error on closing one that is already
		' closed.
		If Not (mvarDset Is Nothing) AndAlso mvarDset.State = ADODB.ObjectStateEnum.adStateOpen Then mvarDset.Close()
		mvarDset = Nothing
	End Sub
	''' <summary>
	''' Runs the empty initialization hook. Nothing can be read or written until BD is assigned.
	''' </summary>
	Public Sub New()
		MyBase.New()
		Class_Initialize_VB6()
	End Sub

    Public Sub Dispose() Implements System.IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
    ''' <summary>
    ''' The recordset is closed and released. The connection belongs to the caller and is never
    ''' closed here.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        Class_Terminate_VB6()
    End Sub
End Class
