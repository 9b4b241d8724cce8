' Queues changes to the ADO_INT_FUNCAO table by appending rows to it, never by updating or
' deleting existing ones. Each row carries an operation code, today's date as the operation date,
' a Null processing date, and the FNC_ST_ALTERNATIVO and FNC_ST_DESCRICAO values held in the
' properties. Salva chooses between 'I' and 'U' by looking the key up on the shared
' CR77LibLogin.HSIS connection. Exclui takes the code from the INT_ST_OPERACAO property. Both
' methods write through the connection assigned to BDConexao, so that must be set before either is
' called, and both report the outcome in Retorno.
Option Strict Off
Option Explicit On
Imports ADODB
Friend Class o77ADOFuncao
	Implements IDisposable
	
	Const ctObj As String = "o77ADOFuncao"
	
	''' <summary>
	''' Connection that receives the inserts; it starts as Nothing and changes only through
	''' BDConexao.
	''' </summary>
	Private mCnx As ADODB.Connection 
	Private mDset As ADODB.Recordset 
	
	''' <summary>
	''' Outcome code read through Retorno: 0 after a successful insert, 2 after a runtime error.
	''' </summary>
	Private mRetorno As Short
	
	Private mTipoBanco As Short
	
	Private mINT_ST_OPERACAO As String
	Private mINT_DT_OPERACAO As String
	Private mINT_DT_PROCESSAMENTO As String
	Private mFNC_ST_ALTERNATIVO As String
	Private mFNC_ST_DESCRICAO As String
	
	
	Public Property INT_ST_OPERACAO() As String
		Get
			INT_ST_OPERACAO = mINT_ST_OPERACAO
		End Get
		Set(ByVal Value As String)
			mINT_ST_OPERACAO = Value
		End Set
	End Property
	
	
	Public Property INT_DT_OPERACAO() As String
		Get
			INT_DT_OPERACAO = mINT_DT_OPERACAO
		End Get
		Set(ByVal Value As String)
			mINT_DT_OPERACAO = Value
		End Set
	End Property
	
	
	Public Property INT_DT_PROCESSAMENTO() As String
		Get
			INT_DT_PROCESSAMENTO = mINT_DT_PROCESSAMENTO
		End Get
		Set(ByVal Value As String)
			mINT_DT_PROCESSAMENTO = Value
		End Set
	End Property
	
	
	Public Property FNC_ST_ALTERNATIVO() As String
		Get
			FNC_ST_ALTERNATIVO = mFNC_ST_ALTERNATIVO
		End Get
		Set(ByVal Value As String)
			mFNC_ST_ALTERNATIVO = Value
		End Set
	End Property
	
	
	Public Property FNC_ST_DESCRICAO() As String
		Get
			FNC_ST_DESCRICAO = mFNC_ST_DESCRICAO
		End Get
		Set(ByVal Value As String)
			mFNC_ST_DESCRICAO = Value
		End Set
	End Property
	
	
	''' <summary>
	''' The setter keeps the caller's connection, so Salva and Exclui execute on whatever object was
	''' assigned last.
	''' </summary>
	Public Property BDConexao() As ADODB.Connection
		Get
			BDConexao = mCnx
		End Get
		Set(ByVal Value As ADODB.Connection)
			' cria uma conexao
			mCnx = New ADODB.Connection
			mCnx = Value
		End Set
	End Property
	
	
	Public ReadOnly Property Retorno() As Short
		Get
			Retorno = mRetorno
		End Get
	End Property
	
	
	Public WriteOnly Property BDClasse() As Short
		Set(ByVal Value As Short)
			mTipoBanco = Value
		End Set
	End Property
	
	
	''' <summary>
	''' Appends one row whose operation code depends on whether FNC_ST_ALTERNATIVO already exists in
	''' the table, then sets Retorno.
	''' </summary>
	Public Sub Salva()
	On Error GoTo TrataErro
		
		Dim sSQL As String
		Dim rst As ADODB.Recordset 
		Dim sINT_ST_OPERACAO As String
		
		
		' Single quotes are doubled before quoting, so a key A'B becomes 'A''B'. This lookup runs
		' on the HSIS connection, while the insert below runs on mCnx.
		sSQL = "Select * from " & S_ZenbeTra.sOwner & "ADO_INT_FUNCAO where FNC_ST_ALTERNATIVO = '" & Replace(mFNC_ST_ALTERNATIVO, "'", "''") & "'"
		rst = CR77LibLogin.HSIS.BDConexao.Execute(sSQL)
		sINT_ST_OPERACAO = ""
		
		' No matching row gives 'I', and an existing row gives 'U'. The surrounding quotes are
		' part of the value because the token is pasted directly into VALUES.
		If rst.EOF Then
			sINT_ST_OPERACAO = "'I'"
		Else
			sINT_ST_OPERACAO = "'U'"
		End If
		rst.Close()
		rst = Nothing
		
		sSQL = "Insert into " & S_ZenbeTra.sOwner & "ADO_INT_FUNCAO(INT_ST_OPERACAO,INT_DT_OPERACAO,INT_DT_PROCESSAMENTO,FNC_ST_ALTERNATIVO,FNC_ST_DESCRICAO) values("
		sSQL = sSQL & sINT_ST_OPERACAO & ","
		' The operation date is today, formatted for the database class reported by HSIS.BDClasse
		' rather than mTipoBanco. The processing date is written as Null.
		sSQL = sSQL & CR77Lib.oLib.CR_fFormatDataEdit(Today, CR77LibLogin.HSIS.BDClasse, "") & ","
		sSQL = sSQL & "Null" & ","
		sSQL = sSQL & "'" & Replace(mFNC_ST_ALTERNATIVO, "'", "''") & "'"
		sSQL = sSQL & ",'" & Replace(mFNC_ST_DESCRICAO, "'", "''") & "')"
		
		mCnx.Execute(sSQL)
		
		mRetorno = 0
TrataSaida: 
		Exit Sub
		
' Any runtime error, including a failed lookup or insert, is shown to the user and leaves Retorno
' at 2.
TrataErro: 
		CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: Salva", 0)
		mRetorno = 2
		Resume TrataSaida
	End Sub
	
	
	''' <summary>
	''' Appends a row without any lookup, using the INT_ST_OPERACAO property as the operation code.
	''' That code is escaped and quoted, so its default "" is written as ''.
	''' </summary>
	Public Sub Exclui()
	On Error GoTo TrataErro
		
		Dim sSQL As String
		sSQL = "Insert into " & S_ZenbeTra.sOwner & "ADO_INT_FUNCAO(INT_ST_OPERACAO,INT_DT_OPERACAO,INT_DT_PROCESSAMENTO,FNC_ST_ALTERNATIVO,FNC_ST_DESCRICAO) values("
		sSQL = sSQL & "'" & Replace(mINT_ST_OPERACAO, "'", "''") & "',"
		sSQL = sSQL & CR77Lib.oLib.CR_fFormatDataEdit(Today, CR77LibLogin.HSIS.BDClasse, "") & ","
		sSQL = sSQL & "Null" & ","
		
		sSQL = sSQL & "'" & Replace(mFNC_ST_ALTERNATIVO, "'", "''") & "'"
		sSQL = sSQL & ",'" & Replace(mFNC_ST_DESCRICAO, "'", "''") & "')"
		
		mCnx.Execute(sSQL)
		
		mRetorno = 0
		Exit Sub
		
' With no Resume here, the method ends as soon as Retorno is set to 2.
TrataErro: 
		CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: Exclui", 0)
		mRetorno = 2
	End Sub
	
	
	Private Sub Class_Initialize_VB6()
	End Sub
	
	Private Sub Class_Terminate_VB6()
		On Error Resume Next
		mDset = Nothing
		mCnx = Nothing
	End Sub
	
	Public Sub New()
		MyBase.New()
		mCnx = Nothing
		mDset = Nothing
		' -1 marks the database class as not yet assigned through BDClasse.
		mTipoBanco = -1
		mINT_ST_OPERACAO = ""
		mFNC_ST_ALTERNATIVO = ""
		mFNC_ST_DESCRICAO = ""
		Class_Initialize_VB6()
	End Sub
	
	Public Overloads Sub Dispose() Implements IDisposable.Dispose
		Dispose(True)
		GC.SuppressFinalize(Me)
	End Sub

	Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
		Class_Terminate_VB6()
	End Sub
End Class
