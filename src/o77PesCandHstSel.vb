Option Strict Off
Option Explicit On

Imports ADODB

''' <summary>
''' Maps one row of the PESSOA_CANDIDATO_HIST_SEL table, keyed by person code and selection-process
''' code, onto properties, and reads, inserts, updates and deletes that row through an ADODB
''' connection. The caller assigns BDConexao and BDClasse and fills the key properties, then reads
''' with MontaSet and LeProximo, writes with BuscaChave followed by Salva, or deletes with Exclui.
''' Each statement is built as text with type markers (% before integers, $[...] around strings, @
''' before the date, # before the salary) and handed to CR77Lib.oSQL, whose CR_SQLGerado output is
''' what gets executed. Outcomes are reported through Retorno: 0 for success, 1 for no row or end of
''' rows, 2 for any error. The read recordset mDset persists between MontaSet and LeProximo, and the
''' flags set by BuscaChave decide what Salva may do.
''' </summary>
Friend Class o77PesCandHstSel
	Implements IDisposable
	
	Private Const ctObj As String = "o77PesCandHstSel"
	
	''' <summary>
	''' Set by BuscaChave: True when a row with the current key was found. Salva uses it to choose
	''' between INSERT and UPDATE.
	''' </summary>
	Private mChaveExiste As Boolean = False
	''' <summary>
	''' True only after a BuscaChave whose query ran to completion. Salva refuses to run while it is
	''' False. It is not cleared by Salva or by changing the key properties, only by the next
	''' BuscaChave.
	''' </summary>
	Private mBuscaChave As Boolean = False
	Private mCnx As ADODB.Connection = Nothing
	Private mDset As ADODB.Recordset = Nothing
	
	''' <summary>
	''' Result code read through Retorno: 0 for success, 1 for no row or past the last row, 2 for an
	''' error that was already shown through CR_ExibeErros.
	''' </summary>
	Private mRetorno As Short
	''' <summary>
	''' When True, MontaSet selects every row of the person ordered by process code. When False, it
	''' selects only the row matching both key values.
	''' </summary>
	Private mTotalSet As Boolean
	Private mOrdemSet As Short
	''' <summary>
	''' -1 means no database type has been assigned yet. MontaSet and BuscaChave stop with error
	''' 1020 until BDClasse stores another value.
	''' </summary>
	Private mTipoBanco As Short = -1
	
	Private mpcpCodPessoa As Integer
	Private mpcpCodProcSeletivo As String = ""
	''' <summary>
	''' Has no initializer, so it starts as Nothing. Trim(Nothing) gives "", so an unset date is
	''' written as NULL by Salva.
	''' </summary>
	Private mpcpDataRecrutamento As String
	Private mpcpTipoSalario As String = ""
	Private mpcpCodHorario As String = ""
	Private mpcpSalario As Double
	Private mpcpDireitoBaixada As Short
	Private mpcpRequisVaga As Short
	Private mpcpAlojar As Short
	Private mpcpTipoAlojamento As String = ""
	Private mpcpCodAlojamento As String = ""
	Private mpcpSituacao As Short
	Private mpcpObservacaoVaga1 As String = ""
	Private mpcpObservacaoVaga2 As String = ""
	Private mpcpObservacaoVaga3 As String = ""
	Private mpcpObservacaoVaga4 As String = ""
	Private mpcpObservacaoVaga5 As String = ""
	Private mpcpObservacaoVaga6 As String = ""
	Private mpcpObservacaoVaga7 As String = ""
	Private mpcpObservacaoVaga8 As String = ""
	Private mpcpObservacaoVaga9 As String = ""
	Private mpcpObservacaoVaga10 As String = ""
	
	Public Property CodPessoa() As Integer
		Get
			CodPessoa = mpcpCodPessoa
		End Get
		Set(ByVal Value As Integer)
			mpcpCodPessoa = Value
		End Set
	End Property
	
	Public Property CodProcSeletivo() As String
		Get
			CodProcSeletivo = mpcpCodProcSeletivo
		End Get
		Set(ByVal Value As String)
			mpcpCodProcSeletivo = Value
		End Set
	End Property
	
	Public Property DataRecrutamento() As String
		Get
			DataRecrutamento = mpcpDataRecrutamento
		End Get
		Set(ByVal Value As String)
			mpcpDataRecrutamento = Value
		End Set
	End Property
	
	Public Property TipoSalario() As String
		Get
			TipoSalario = mpcpTipoSalario
		End Get
		Set(ByVal Value As String)
			mpcpTipoSalario = Value
		End Set
	End Property
	
	Public Property CodHorario() As String
		Get
			CodHorario = mpcpCodHorario
		End Get
		Set(ByVal Value As String)
			mpcpCodHorario = Value
		End Set
	End Property
	
	Public Property Salario() As Double
		Get
			Salario = mpcpSalario
		End Get
		Set(ByVal Value As Double)
			mpcpSalario = Value
		End Set
	End Property
	
	Public Property DireitoBaixada() As Short
		Get
			DireitoBaixada = mpcpDireitoBaixada
		End Get
		Set(ByVal Value As Short)
			mpcpDireitoBaixada = Value
		End Set
	End Property
	
	Public Property RequisVaga() As Short
		Get
			RequisVaga = mpcpRequisVaga
		End Get
		Set(ByVal Value As Short)
			mpcpRequisVaga = Value
		End Set
	End Property
	
	Public Property Alojar() As Short
		Get
			Alojar = mpcpAlojar
		End Get
		Set(ByVal Value As Short)
			mpcpAlojar = Value
		End Set
	End Property
	
	Public Property TipoAlojamento() As String
		Get
			TipoAlojamento = mpcpTipoAlojamento
		End Get
		Set(ByVal Value As String)
			mpcpTipoAlojamento = Value
		End Set
	End Property
	
	Public Property CodAlojamento() As String
		Get
			CodAlojamento = mpcpCodAlojamento
		End Get
		Set(ByVal Value As String)
			mpcpCodAlojamento = Value
		End Set
	End Property
	
	Public Property Situacao() As Short
		Get
			Situacao = mpcpSituacao
		End Get
		Set(ByVal Value As Short)
			mpcpSituacao = Value
		End Set
	End Property
	
	Public Property ObservacaoVaga1() As String
		Get
			ObservacaoVaga1 = mpcpObservacaoVaga1
		End Get
		Set(ByVal Value As String)
			mpcpObservacaoVaga1 = Value
		End Set
	End Property
	
	Public Property ObservacaoVaga2() As String
		Get
			ObservacaoVaga2 = mpcpObservacaoVaga2
		End Get
		Set(ByVal Value As String)
			mpcpObservacaoVaga2 = Value
		End Set
	End Property
	
	Public Property ObservacaoVaga3() As String
		Get
			ObservacaoVaga3 = mpcpObservacaoVaga3
		End Get
		Set(ByVal Value As String)
			mpcpObservacaoVaga3 = Value
		End Set
	End Property
	
	Public Property ObservacaoVaga4() As String
		Get
			ObservacaoVaga4 = mpcpObservacaoVaga4
		End Get
		Set(ByVal Value As String)
			mpcpObservacaoVaga4 = Value
		End Set
	End Property
	
	Public Property ObservacaoVaga5() As String
		Get
			ObservacaoVaga5 = mpcpObservacaoVaga5
		End Get
		Set(ByVal Value As String)
			mpcpObservacaoVaga5 = Value
		End Set
	End Property
	
	Public Property ObservacaoVaga6() As String
		Get
			ObservacaoVaga6 = mpcpObservacaoVaga6
		End Get
		Set(ByVal Value As String)
			mpcpObservacaoVaga6 = Value
		End Set
	End Property
	
	Public Property ObservacaoVaga7() As String
		Get
			ObservacaoVaga7 = mpcpObservacaoVaga7
		End Get
		Set(ByVal Value As String)
			mpcpObservacaoVaga7 = Value
		End Set
	End Property
	
	Public Property ObservacaoVaga8() As String
		Get
			ObservacaoVaga8 = mpcpObservacaoVaga8
		End Get
		Set(ByVal Value As String)
			mpcpObservacaoVaga8 = Value
		End Set
	End Property
	
	Public Property ObservacaoVaga9() As String
		Get
			ObservacaoVaga9 = mpcpObservacaoVaga9
		End Get
		Set(ByVal Value As String)
			mpcpObservacaoVaga9 = Value
		End Set
	End Property
	
	Public Property ObservacaoVaga10() As String
		Get
			ObservacaoVaga10 = mpcpObservacaoVaga10
		End Get
		Set(ByVal Value As String)
			mpcpObservacaoVaga10 = Value
		End Set
	End Property
	
	Public Property BDConexao() As ADODB.Connection
		Get
			BDConexao = mCnx
		End Get
		Set(ByVal Value As ADODB.Connection)
			mCnx = New ADODB.Connection
			' mCnx ends up referencing the caller's connection. Class_Terminate_VB6 only drops
			' this reference and never closes the connection.
			mCnx = Value
			' Assigning a connection also switches MontaSet to whole-person mode, so TotalSet =
			' False must be set after BDConexao to query a single key.
			mTotalSet = True
		End Set
	End Property
	
	Public ReadOnly Property Retorno() As Short
		Get
			Retorno = mRetorno
		End Get
	End Property
	
	Public WriteOnly Property TotalSet() As Boolean
		Set(ByVal Value As Boolean)
			mTotalSet = Value
		End Set
	End Property
	
	Public WriteOnly Property BDClasse() As Short
		Set(ByVal Value As Short)
			mTipoBanco = Value
		End Set
	End Property
	
	Public WriteOnly Property OrdemSet() As Short
		Set(ByVal Value As Short)
			mOrdemSet = Value
		End Set
	End Property
	
	''' <summary>
	''' Opens the recordset for the current CodPessoa and loads its first row into the properties.
	''' Following rows are reached with LeProximo.
	''' </summary>
	Public Sub MontaSet()
		
		On Error GoTo Trata_erro
		
		Dim sSql As String = ""
		Dim oSql As CRSql80.CRSql
		
		If mCnx Is Nothing Then
			' Missing connection: the error is shown, Retorno is set to 2, and no query runs.
			Call CR77Lib.oErr.CR_ExibeErros(1002, "", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Método: MontaSet", 1)
			mRetorno = 2
			Exit Sub
		End If
		
		If mTipoBanco = -1 Then
			Call CR77Lib.oErr.CR_ExibeErros(1020, "", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Método: MontaSet", 1)
			mRetorno = 2
			Exit Sub
		End If
		
		' Any recordset left open by an earlier MontaSet is closed before it is replaced, so
		' repeated calls don't leave cursors open.
		If Not mDset Is Nothing AndAlso mDset.State <> ADODB.ObjectStateEnum.adStateClosed Then mDset.Close()
		mDset = Nothing
		mDset = New ADODB.Recordset
		sSql = "SELECT * FROM PESSOA_CANDIDATO_HIST_SEL"
		sSql = sSql & " WHERE "
		' Example: CodPessoa 15 produces " pcpCodPessoa = %15" before translation.
		sSql = sSql & " pcpCodPessoa = %" & CStr(mpcpCodPessoa)
		
		' With TotalSet False and CodProcSeletivo "A1", the text gains " AND pcpCodProcSeletivo
		' =$[A1]". Otherwise the rows are ordered by process code instead.
		If mTotalSet = False Then
			sSql = sSql & " AND pcpCodProcSeletivo =$[" & mpcpCodProcSeletivo & "]"
		Else
			sSql = sSql & " ORDER BY pcpCodProcSeletivo ASC"
		End If
		
		oSql = CR77Lib.oSQL
		
		' When translation fails, the translator's message and the SQL it produced are shown
		' together under error 1019, and nothing is executed.
		If oSql.CR_Traduz(sSql, False) Then
			mDset = mCnx.Execute(oSql.CR_SQLGerado, , 0)
		Else
			Call CR77Lib.oErr.CR_ExibeErros(1019, oSql.CR_MsgErro & vbNewLine & oSql.CR_SQLGerado, MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Método: MontaSet", 0)
			mRetorno = 2
			Exit Sub
		End If
		oSql = Nothing
		
		' An empty result sets Retorno 1 and leaves every property as it was, including the key
		' values the caller set.
		If mDset.EOF Then
			mRetorno = 1
			Exit Sub
		End If
		
		' sMoveDados sets Retorno to 0 once all columns are copied, or to 2 if a conversion fails.
		sMoveDados()
		
		Exit Sub
		
Trata_erro: 
		
		Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Método: MontaSet", 0)
		mRetorno = 2
		
	End Sub
	
	''' <summary>
	''' Checks whether a row with the current CodPessoa and CodProcSeletivo exists. It uses a local
	''' recordset, so the read position of mDset is not disturbed. Retorno is not touched here; only
	''' the return value and the two flags report the outcome.
	''' </summary>
	Public Function BuscaChave() As Boolean
		
		On Error GoTo Trata_erro
		
		Dim sSql As String = ""
		Dim mDset1 As ADODB.Recordset
		
		' Both flags are reset first, so a lookup that fails part-way leaves Salva blocked rather
		' than acting on a stale result.
		mBuscaChave = False
		BuscaChave = False
		
		If mCnx Is Nothing Then
			Call CR77Lib.oErr.CR_ExibeErros(1002, "", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Método: BuscaChave", 1)
			Exit Function
		End If
		
		If mTipoBanco = -1 Then
			Call CR77Lib.oErr.CR_ExibeErros(1020, "", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Método: BuscaChave", 1)
			Exit Function
		End If
		
		sSql = "SELECT * FROM PESSOA_CANDIDATO_HIST_SEL"
		sSql = sSql & " WHERE "
		sSql = sSql & " pcpCodPessoa = %" & CStr(mpcpCodPessoa)
		sSql = sSql & " AND pcpCodProcSeletivo =$[" & mpcpCodProcSeletivo & "]"
		
		Dim oSql As CRSql80.CRSql
		oSql = CR77Lib.oSQL
		
		If oSql.CR_Traduz(sSql, False) Then
			mDset1 = mCnx.Execute(oSql.CR_SQLGerado, , 0)
		Else
			Call CR77Lib.oErr.CR_ExibeErros(1019, oSql.CR_MsgErro & vbNewLine & oSql.CR_SQLGerado, MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Método: BuscaChave", 0)
			' Jumps to cleanup while mDset1 is still Nothing, which the Nothing test at Done
			' allows for.
			GoTo Done
		End If
		oSql = Nothing
		
		' A freshly opened recordset at EOF means no row matched the key.
		If mDset1.EOF Then
			mChaveExiste = False
			BuscaChave = False
		Else
			mChaveExiste = True
			BuscaChave = True
		End If
		
		mBuscaChave = True
		
' Cleanup is shared by the success path, the translation-failure path and the error handler, so
' the local recordset is always closed.
Done: 
		If Not mDset1 Is Nothing AndAlso mDset1.State <> ADODB.ObjectStateEnum.adStateClosed Then mDset1.Close()
		mDset1 = Nothing
		Exit Function
		
Trata_erro: 
		
		Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Método: BuscaChave", 0)
		mBuscaChave = False
		BuscaChave = False
		' Resume Done clears the pending error and still runs the recordset cleanup.
		Resume Done
		
	End Function
	
	''' <summary>
	''' pModo 1 requests an insert and any other value requests an update. BuscaChave must have been
	''' called for the same key beforehand.
	''' </summary>
	Public Sub Salva(ByVal pModo As Short)
		
		On Error GoTo Trata_erro
		
		Dim sSql As String = ""
		
		If mBuscaChave = False Then
			Call CR77Lib.oErr.CR_ExibeErros(1024, "", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Método: Salva", 1)
			mRetorno = 2
			Exit Sub
		End If
		
		Dim iModo As Short
		' Case table: key absent with pModo 1 inserts, key absent with other values gives error
		' 45, key present with other values updates, key present with pModo 1 gives error 15. The
		' rejected cases set Retorno 2.
		If mChaveExiste = False Then
			If pModo = 1 Then
				iModo = 1
			Else
				Call CR77Lib.oErr.CR_ExibeErros(45, "", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Método: Salva", 1)
				mRetorno = 2
				Exit Sub
			End If
		Else
			If pModo <> 1 Then
				iModo = 0
			Else
				Call CR77Lib.oErr.CR_ExibeErros(15, "", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Método: Salva", 1)
				mRetorno = 2
				Exit Sub
			End If
		End If
		
' The error handler resumes here when CR_ExibeErros returns 4, so the statement is rebuilt from
' the current field values and executed again.
Grava: 
		If iModo = 1 Then
			
			sSql = "INSERT INTO PESSOA_CANDIDATO_HIST_SEL("
			sSql = sSql & "pcpCodPessoa,"
			sSql = sSql & "pcpCodProcSeletivo,"
			sSql = sSql & "pcpDataRecrutamento,"
			sSql = sSql & "pcpTipoSalario,"
			sSql = sSql & "pcpCodHorario,"
			sSql = sSql & "pcpSalario,"
			sSql = sSql & "pcpDireitoBaixada,"
			sSql = sSql & "pcpRequisVaga,"
			sSql = sSql & "pcpAlojar,"
			sSql = sSql & "pcpTipoAlojamento,"
			sSql = sSql & "pcpCodAlojamento,"
			sSql = sSql & "pcpSituacao,"
			sSql = sSql & "pcpObservacaoVaga1,"
			sSql = sSql & "pcpObservacaoVaga2,"
			sSql = sSql & "pcpObservacaoVaga3,"
			sSql = sSql & "pcpObservacaoVaga4,"
			sSql = sSql & "pcpObservacaoVaga5,"
			sSql = sSql & "pcpObservacaoVaga6,"
			sSql = sSql & "pcpObservacaoVaga7,"
			sSql = sSql & "pcpObservacaoVaga8,"
			sSql = sSql & "pcpObservacaoVaga9,"
			sSql = sSql & "pcpObservacaoVaga10)"
			sSql = sSql & " VALUES ("
			sSql = sSql & "%" & CStr(mpcpCodPessoa) & ","
			sSql = sSql & "$[" & mpcpCodProcSeletivo & "],"
			
			' A blank date, or one never set, is written as NULL. Any other text is passed after
			' the @ marker exactly as stored.
			If Trim(mpcpDataRecrutamento) = "" Then
				sSql = sSql & "NULL,"
			Else
				sSql = sSql & "@" & mpcpDataRecrutamento & ","
			End If
			
			sSql = sSql & "$[" & mpcpTipoSalario & "],"
			sSql = sSql & "$[" & mpcpCodHorario & "],"
			' The Double is turned into text with CStr, so the text that follows # depends on the
			' current culture's number format.
			sSql = sSql & "#" & CStr(mpcpSalario) & ","
			sSql = sSql & "%" & CStr(mpcpDireitoBaixada) & ","
			sSql = sSql & "%" & CStr(mpcpRequisVaga) & ","
			sSql = sSql & "%" & CStr(mpcpAlojar) & ","
			sSql = sSql & "$[" & mpcpTipoAlojamento & "],"
			sSql = sSql & "$[" & mpcpCodAlojamento & "],"
			sSql = sSql & "%" & CStr(mpcpSituacao) & ","
			sSql = sSql & "$[" & mpcpObservacaoVaga1 & "],"
			sSql = sSql & "$[" & mpcpObservacaoVaga2 & "],"
			sSql = sSql & "$[" & mpcpObservacaoVaga3 & "],"
			sSql = sSql & "$[" & mpcpObservacaoVaga4 & "],"
			sSql = sSql & "$[" & mpcpObservacaoVaga5 & "],"
			sSql = sSql & "$[" & mpcpObservacaoVaga6 & "],"
			sSql = sSql & "$[" & mpcpObservacaoVaga7 & "],"
			sSql = sSql & "$[" & mpcpObservacaoVaga8 & "],"
			sSql = sSql & "$[" & mpcpObservacaoVaga9 & "],"
			sSql = sSql & "$[" & mpcpObservacaoVaga10 & "])"
			
		Else
			
			' The key columns are not in the SET list. The row is found through the WHERE clause
			' on both key columns, so Salva cannot change a row's key.
			sSql = "UPDATE PESSOA_CANDIDATO_HIST_SEL SET "
			If Trim(mpcpDataRecrutamento) = "" Then
				sSql = sSql & "pcpDataRecrutamento = NULL,"
			Else
				sSql = sSql & "pcpDataRecrutamento = @" & mpcpDataRecrutamento & ","
			End If
			sSql = sSql & "pcpTipoSalario =$[" & mpcpTipoSalario & "],"
			sSql = sSql & "pcpCodHorario =$[" & mpcpCodHorario & "],"
			sSql = sSql & "pcpSalario = #" & CStr(mpcpSalario) & ","
			sSql = sSql & "pcpDireitoBaixada = %" & CStr(mpcpDireitoBaixada) & ","
			sSql = sSql & "pcpRequisVaga = %" & CStr(mpcpRequisVaga) & ","
			sSql = sSql & "pcpAlojar = %" & CStr(mpcpAlojar) & ","
			sSql = sSql & "pcpTipoAlojamento =$[" & mpcpTipoAlojamento & "],"
			sSql = sSql & "pcpCodAlojamento =$[" & mpcpCodAlojamento & "],"
			sSql = sSql & "pcpSituacao = %" & CStr(mpcpSituacao) & ","
			sSql = sSql & "pcpObservacaoVaga1 =$[" & mpcpObservacaoVaga1 & "],"
			sSql = sSql & "pcpObservacaoVaga2 =$[" & mpcpObservacaoVaga2 & "],"
			sSql = sSql & "pcpObservacaoVaga3 =$[" & mpcpObservacaoVaga3 & "],"
			sSql = sSql & "pcpObservacaoVaga4 =$[" & mpcpObservacaoVaga4 & "],"
			sSql = sSql & "pcpObservacaoVaga5 =$[" & mpcpObservacaoVaga5 & "],"
			sSql = sSql & "pcpObservacaoVaga6 =$[" & mpcpObservacaoVaga6 & "],"
			sSql = sSql & "pcpObservacaoVaga7 =$[" & mpcpObservacaoVaga7 & "],"
			sSql = sSql & "pcpObservacaoVaga8 =$[" & mpcpObservacaoVaga8 & "],"
			sSql = sSql & "pcpObservacaoVaga9 =$[" & mpcpObservacaoVaga9 & "],"
			sSql = sSql & "pcpObservacaoVaga10 =$[" & mpcpObservacaoVaga10 & "]"
			sSql = sSql & " WHERE "
			sSql = sSql & " pcpCodPessoa = %" & CStr(mpcpCodPessoa)
			sSql = sSql & " AND pcpCodProcSeletivo =$[" & mpcpCodProcSeletivo & "]"
			
		End If
		
		Dim oSql As CRSql80.CRSql
		oSql = CR77Lib.oSQL
		
		If oSql.CR_Traduz(sSql, False) Then
			' Retorno is set to 0 only after this Execute returns without raising an error.
			mCnx.Execute(oSql.CR_SQLGerado, , -1)
		Else
			Call CR77Lib.oErr.CR_ExibeErros(1019, oSql.CR_MsgErro & vbNewLine & oSql.CR_SQLGerado, MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Método: Salva", 0)
			mRetorno = 2
			Exit Sub
		End If
		oSql = Nothing
		
		mRetorno = 0
		
Done: 
		
		Exit Sub
		
Trata_erro: 
		
		' Every error is shown. Only a return value of 4 leads to a retry at Grava; any other
		' value sets Retorno 2 and ends the call.
		If CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Método: Salva", 0) = 4 Then
			Resume Grava
		End If
		mRetorno = 2
		Resume Done
		
	End Sub
	
	''' <summary>
	''' Copies the current mDset row into the fields, substituting "" or 0 for database nulls. It is
	''' called by MontaSet and LeProximo.
	''' </summary>
	Private Sub sMoveDados()
		
		On Error GoTo Trata_Erro
		
		' Without a recordset, or at its end, nothing is copied and Retorno becomes 1.
		If mDset Is Nothing Then
			mRetorno = 1
			Exit Sub
		End If
		
		If mDset.EOF Then
			mRetorno = 1
			Exit Sub
		End If
		
		If IsDBNull(mDset.Fields("pcpCodPessoa").Value) Then
			mpcpCodPessoa = 0
		Else
			mpcpCodPessoa = mDset.Fields("pcpCodPessoa").Value
		End If
		
		If IsDBNull(mDset.Fields("pcpCodProcSeletivo").Value) Then
			mpcpCodProcSeletivo = ""
		Else
			mpcpCodProcSeletivo = mDset.Fields("pcpCodProcSeletivo").Value
		End If
		
		If IsDBNull(mDset.Fields("pcpDataRecrutamento").Value) Then
			mpcpDataRecrutamento = ""
		Else
			' The date column is converted implicitly to String under Option Strict Off. That text
			' is what Salva later writes back after the @ marker.
			mpcpDataRecrutamento = mDset.Fields("pcpDataRecrutamento").Value
		End If
		
		If IsDBNull(mDset.Fields("pcpTipoSalario").Value) Then
			mpcpTipoSalario = ""
		Else
			mpcpTipoSalario = mDset.Fields("pcpTipoSalario").Value
		End If
		
		If IsDBNull(mDset.Fields("pcpCodHorario").Value) Then
			mpcpCodHorario = ""
		Else
			mpcpCodHorario = mDset.Fields("pcpCodHorario").Value
		End If
		
		If IsDBNull(mDset.Fields("pcpSalario").Value) Then
			mpcpSalario = 0
		Else
			' The salary passes through CR77Lib.oLib.CR_fFormataValor before being stored in the
			' Double.
			mpcpSalario = CR77Lib.oLib.CR_fFormataValor(mDset.Fields("pcpSalario").Value)
		End If
		
		If IsDBNull(mDset.Fields("pcpDireitoBaixada").Value) Then
			mpcpDireitoBaixada = 0
		Else
			' Implicit narrowing to Short: a value outside -32768..32767 raises an overflow. The
			' handler then sets Retorno 2, and the fields already copied keep their new values.
			mpcpDireitoBaixada = mDset.Fields("pcpDireitoBaixada").Value
		End If
		
		If IsDBNull(mDset.Fields("pcpRequisVaga").Value) Then
			mpcpRequisVaga = 0
		Else
			mpcpRequisVaga = mDset.Fields("pcpRequisVaga").Value
		End If
		
		If IsDBNull(mDset.Fields("pcpAlojar").Value) Then
			mpcpAlojar = 0
		Else
			mpcpAlojar = mDset.Fields("pcpAlojar").Value
		End If
		
		If IsDBNull(mDset.Fields("pcpTipoAlojamento").Value) Then
			mpcpTipoAlojamento = ""
		Else
			mpcpTipoAlojamento = mDset.Fields("pcpTipoAlojamento").Value
		End If
		
		If IsDBNull(mDset.Fields("pcpCodAlojamento").Value) Then
			mpcpCodAlojamento = ""
		Else
			mpcpCodAlojamento = mDset.Fields("pcpCodAlojamento").Value
		End If
		
		If IsDBNull(mDset.Fields("pcpSituacao").Value) Then
			mpcpSituacao = 0
		Else
			mpcpSituacao = mDset.Fields("pcpSituacao").Value
		End If
		
		If IsDBNull(mDset.Fields("pcpObservacaoVaga1").Value) Then
			mpcpObservacaoVaga1 = ""
		Else
			mpcpObservacaoVaga1 = mDset.Fields("pcpObservacaoVaga1").Value
		End If
		
		If IsDBNull(mDset.Fields("pcpObservacaoVaga2").Value) Then
			mpcpObservacaoVaga2 = ""
		Else
			mpcpObservacaoVaga2 = mDset.Fields("pcpObservacaoVaga2").Value
		End If
		
		If IsDBNull(mDset.Fields("pcpObservacaoVaga3").Value) Then
			mpcpObservacaoVaga3 = ""
		Else
			mpcpObservacaoVaga3 = mDset.Fields("pcpObservacaoVaga3").Value
		End If
		
		If IsDBNull(mDset.Fields("pcpObservacaoVaga4").Value) Then
			mpcpObservacaoVaga4 = ""
		Else
			mpcpObservacaoVaga4 = mDset.Fields("pcpObservacaoVaga4").Value
		End If
		
		If IsDBNull(mDset.Fields("pcpObservacaoVaga5").Value) Then
			mpcpObservacaoVaga5 = ""
		Else
			mpcpObservacaoVaga5 = mDset.Fields("pcpObservacaoVaga5").Value
		End If
		
		If IsDBNull(mDset.Fields("pcpObservacaoVaga6").Value) Then
			mpcpObservacaoVaga6 = ""
		Else
			mpcpObservacaoVaga6 = mDset.Fields("pcpObservacaoVaga6").Value
		End If
		
		If IsDBNull(mDset.Fields("pcpObservacaoVaga7").Value) Then
			mpcpObservacaoVaga7 = ""
		Else
			mpcpObservacaoVaga7 = mDset.Fields("pcpObservacaoVaga7").Value
		End If
		
		If IsDBNull(mDset.Fields("pcpObservacaoVaga8").Value) Then
			mpcpObservacaoVaga8 = ""
		Else
			mpcpObservacaoVaga8 = mDset.Fields("pcpObservacaoVaga8").Value
		End If
		
		If IsDBNull(mDset.Fields("pcpObservacaoVaga9").Value) Then
			mpcpObservacaoVaga9 = ""
		Else
			mpcpObservacaoVaga9 = mDset.Fields("pcpObservacaoVaga9").Value
		End If
		
		If IsDBNull(mDset.Fields("pcpObservacaoVaga10").Value) Then
			mpcpObservacaoVaga10 = ""
		Else
			mpcpObservacaoVaga10 = mDset.Fields("pcpObservacaoVaga10").Value
		End If
		
		mRetorno = 0
		Exit Sub
		
Trata_Erro: 
		
		' The message names the method as MoveDados, not sMoveDados.
		Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Método: MoveDados", 0)
		mRetorno = 2
		
	End Sub
	
	''' <summary>
	''' Deletes the row matching the current key. It does not check the connection, the database
	''' type or BuscaChave. A missing connection surfaces as an error from Execute, which gives
	''' Retorno 2.
	''' </summary>
	Public Sub Exclui()
		
		On Error GoTo Trata_erro
		
		Dim sSql As String = "DELETE FROM PESSOA_CANDIDATO_HIST_SEL"
		sSql = sSql & " WHERE "
		sSql = sSql & " pcpCodPessoa = %" & CStr(mpcpCodPessoa)
		sSql = sSql & " AND pcpCodProcSeletivo =$[" & mpcpCodProcSeletivo & "]"
		
		Dim oSql As CRSql80.CRSql
		oSql = CR77Lib.oSQL
		
		If oSql.CR_Traduz(sSql, False) Then
			mCnx.Execute(oSql.CR_SQLGerado, , -1)
		Else
			Call CR77Lib.oErr.CR_ExibeErros(1019, oSql.CR_MsgErro & vbNewLine & oSql.CR_SQLGerado, MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Método: Exclui", 0)
			mRetorno = 2
			Exit Sub
		End If
		oSql = Nothing
		
		' Retorno 0 means the DELETE ran. The number of affected rows is not checked, so a key
		' with no matching row also gives 0.
		mRetorno = 0
		
		Exit Sub
		
Trata_erro: 
		
		Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "Método: Exclui", 0)
		mRetorno = 2
		
	End Sub
	
	''' <summary>
	''' Advances mDset and loads the next row. A read loop calls MontaSet, then, while Retorno is 0,
	''' reads the properties and calls LeProximo.
	''' </summary>
	Public Sub LeProximo()
		
		' Errors in this method are suppressed instead of being shown, so it never sets Retorno 2
		' itself.
		On Error Resume Next
		
		If mDset Is Nothing Then
			mRetorno = 1
			Exit Sub
		End If
		
		mDset.MoveNext()
		
		' Reaching the end sets Retorno 1 and leaves the properties holding the last row that was
		' read.
		If mDset.EOF Then
			mRetorno = 1
		Else
			sMoveDados()
		End If
		
	End Sub
	
	Private Sub Class_Initialize_VB6()
	End Sub
	
	''' <summary>
	''' Closes the read recordset and drops both references. The connection is left open for its
	''' owner.
	''' </summary>
	Private Sub Class_Terminate_VB6()
		
		On Error Resume Next
		
		If Not mDset Is Nothing AndAlso mDset.State <> ADODB.ObjectStateEnum.adStateClosed Then mDset.Close()
		mDset = Nothing
		mCnx = Nothing
		
	End Sub
	
	''' <summary>
	''' Runs the empty initializer kept alongside the terminate routine.
	''' </summary>
	Public Sub New()
		MyBase.New()
		Class_Initialize_VB6()
	End Sub
	
	Public Sub Dispose() Implements IDisposable.Dispose
		Dispose(True)
		GC.SuppressFinalize(Me)
	End Sub
	
	''' <summary>
	''' Runs Class_Terminate_VB6 whatever the value of disposing. The class has no finalizer, so
	''' this cleanup happens only when Dispose is called.
	''' </summary>
	Protected Overridable Sub Dispose(ByVal disposing As Boolean)
		Class_Terminate_VB6()
	End Sub
	
End Class
