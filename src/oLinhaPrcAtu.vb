' Holds one row of LINHA_PRECO_ATUAL (company, line, price date and fare) and reads, inserts and
' deletes those rows. MontaSet opens every row with no filter and doesn't load any of them.
' MontaSet_13017 builds a filtered query, translates it through oSQL.CR_Traduz and loads the first
' row via sMoveDados, after which LeProximo walks the rest. Queries and writes run on
' HSIS.BDConexao, while the connection set through BD is only checked for Nothing. Retorno gives 0
' for success, 1 for no row or end of rows, and 2 for an error.
Option Strict Off
Option Explicit On
Imports CR77LibLogin
Imports VBLibrary.VB6Methods
Friend Class oLinhaPrcAtu
	Implements System.IDisposable
	'Local variable(s) to hold property value(s)
	Private mvarCn As ADODB.Connection 'local copy
	Private mvarDset As ADODB.Recordset 'local copy
	Private mvarRetorno As Short
	Private mvarTipoBanco As Short
	
	''' <summary>
	''' When True, MontaSet_13017 filters by company only; when False it also filters by line.
	''' </summary>
	Private mTotalSet As Boolean
	Private mOrdemSet As Short
	Private mlpaCodEmpresa As String
	Private mlpaCodLinha As String
	Private mlpaDataPreco As String
	Private mlpaValorPassagem As Double
	
	Public Property CodEmpresa() As String
		Get
			CodEmpresa = mlpaCodEmpresa
		End Get
		Set(ByVal Value As String)
			mlpaCodEmpresa = Value
		End Set
	End Property
	
	
	Public Property CodLinha() As String
		Get
			CodLinha = mlpaCodLinha
		End Get
		Set(ByVal Value As String)
			mlpaCodLinha = Value
		End Set
	End Property
	
	
	Public Property DataPreco() As String
		Get
			DataPreco = mlpaDataPreco
		End Get
		Set(ByVal Value As String)
			mlpaDataPreco = Value
		End Set
	End Property
	
	
	Public Property ValorPassagem() As Double
		Get
			ValorPassagem = mlpaValorPassagem
		End Get
		Set(ByVal Value As Double)
			mlpaValorPassagem = Value
		End Set
	End Property
	
	
	Public Property BD() As ADODB.Connection
		Get
			BD = mvarCn
		End Get
		Set(ByVal vdata As ADODB.Connection)
			mvarCn = vdata
		End Set
	End Property
	
	Public ReadOnly Property Retorno() As Short
		Get
			Retorno = mvarRetorno
		End Get
	End Property
	
	Public WriteOnly Property TipoBanco() As Short
		Set(ByVal vdata As Short)
			mvarTipoBanco = vdata
		End Set
	End Property
	
	Public Sub MontaSet()
		Dim sSQL As String
		sSQL = ""
		If mvarCn Is Nothing Then
			MsgBox6("oLinhaPrcAtu:Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: MontaSet")
			mvarRetorno = 2
		Else 
			On Error GoTo TrataErro
			If Not mvarDset Is Nothing Then
				mvarDset.Close()
				mvarDset = Nothing 
			End If 
			sSQL = "SELECT * FROM LINHA_PRECO_ATUAL"
			' Retorno becomes 0 whatever the query returns, and the fields are not loaded from the
			' result.
			mvarDset = HSIS.BDConexao.Execute(sSQL, , 0)
			
			mvarRetorno = 0
			
			GoTo Saida
TrataErro: 
			Call oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: MontaSet")
			mvarRetorno = 2
Saida: 
		End If 
	End Sub
	
	Public Sub MontaSet_13017(ByVal pOpcao As Short)
		On Error GoTo TrataErro
		
		Dim sSQL As String
		sSQL = ""
		
		If mvarCn Is Nothing Then
			Call oErr.CR_ExibeErros(1002, "", vbCritical, "Método: MontaSetMontaSet_13017", 1)
			mvarRetorno = 2
			Exit Sub
		End If 
		
		' A TipoBanco of -1 is rejected before any SQL is built.
		If mvarTipoBanco = -1 Then
			Call oErr.CR_ExibeErros(1020, "", vbCritical, "Método: MontaSetMontaSet_13017", 1)
			mvarRetorno = 2
			Exit Sub
		End If 
		
		sSQL = "SELECT *"
		sSQL = sSQL & " FROM "
		sSQL = sSQL & "LINHA_PRECO_ATUAL"
		' pOpcao 0 reads the whole table; any other value filters by CodEmpresa, plus CodLinha
		' unless TotalSet is True. For CodEmpresa 01 and CodLinha 7 with TotalSet False, the text
		' holds "lpaCodEmpresa = $[01] AND LINHA_PRECO_ATUAL.lpaCodLinha = $[7]" before
		' translation.
		If pOpcao <> 0 Then
			sSQL = sSQL & " WHERE "
			sSQL = sSQL & "LINHA_PRECO_ATUAL.lpaCodEmpresa = $[" & mlpaCodEmpresa & "]"
			If Not mTotalSet Then
				sSQL = sSQL & " AND "
				sSQL = sSQL & "LINHA_PRECO_ATUAL.lpaCodLinha = $[" & mlpaCodLinha & "]"
			End If 
		End If 
		
		With oSQL
			' Only when CR_Traduz returns True is the old recordset closed and CR_SQLGerado
			' executed. On False, the message and the generated SQL are shown and the old
			' recordset is kept.
			If .CR_Traduz(sSQL, False) Then
				If Not mvarDset Is Nothing Then
					mvarDset.Close()
					mvarDset = Nothing
				End If
				mvarDset = HSIS.BDConexao.Execute(.CR_SQLGerado, , 0)
				
			Else 
				Call oErr.CR_ExibeErros(1019, .CR_MsgErro & Chr(13) & Chr(10) & .CR_SQLGerado, vbCritical, "Método: MontaSet", 0)
				mvarRetorno = 2
				Exit Sub
			End If 
		End With
		
		' An empty result gives Retorno 1; otherwise the first row is loaded and sMoveDados sets
		' Retorno.
		If mvarDset.EOF Then
			mvarRetorno = 1
		Else 
			Call sMoveDados()
		End If 
		
Saida: 
		
		Exit Sub
TrataErro: 
		Call oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Método: MontaSetMontaSet_13017", 0)
		mvarRetorno = 2
		' Resume Saida clears the error before the routine exits.
		Resume Saida
	End Sub
	
	''' <summary>
	''' Inserts without looking for an existing row. With no error handler, a failing Execute raises
	''' to the caller and Retorno keeps its earlier value.
	''' </summary>
	Public Sub Salva()
		Dim sSQL As String
		sSQL = ""
		sSQL = "INSERT INTO LINHA_PRECO_ATUAL("
		sSQL = sSQL & " lpaCodEmpresa,"
		sSQL = sSQL & " lpaCodLinha,"
		sSQL = sSQL & " lpaDataPreco,"
		sSQL = sSQL & "lpaValorPassagem)"
		sSQL = sSQL & " VALUES ("
		sSQL = sSQL & "'" & Replace(mlpaCodEmpresa, "'", "''") & "',"
		sSQL = sSQL & "'" & Replace(mlpaCodLinha, "'", "''") & "',"
		If Trim(mlpaDataPreco) = "" Then
			sSQL = sSQL & "NULL,"
		Else 
			sSQL = sSQL & oLib.CR_FormatDataEdit((mlpaDataPreco), mvarTipoBanco, "") & ","
		End If 
		sSQL = sSQL & oLib.CR_DesformatVlr(CStr(mlpaValorPassagem)) & ")"
		HSIS.BDConexao.Execute(sSQL)
		mvarRetorno = 0
	End Sub
	
	''' <summary>
	''' Copies the current row into the fields, with NULL becoming "" or 0, and the fare passing
	''' through oLib.CR_fFormataValor and CDbl; Retorno is 1 with no current row and 2 on a read
	''' error.
	''' </summary>
	Private Sub sMoveDados()
		On Error GoTo TrataErro
		
		If mvarDset Is Nothing Then
			mvarRetorno = 1
			Exit Sub
		End If 
		
		If mvarDset.EOF Then
			mvarRetorno = 1
			Exit Sub
		End If 
		
		If IsDBNull(mvarDset.Fields("lpaCodEmpresa").Value) Then
			mlpaCodEmpresa = ""
		Else 
			mlpaCodEmpresa = mvarDset.Fields("lpaCodEmpresa").Value
		End If 
		
		If IsDBNull(mvarDset.Fields("lpaCodLinha").Value) Then
			mlpaCodLinha = ""
		Else 
			mlpaCodLinha = mvarDset.Fields("lpaCodLinha").Value
		End If 
		
		If IsDBNull(mvarDset.Fields("lpaDataPreco").Value) Then
			mlpaDataPreco = ""
		Else 
			mlpaDataPreco = mvarDset.Fields("lpaDataPreco").Value
		End If 
		
		If IsDBNull(mvarDset.Fields("lpaValorPassagem").Value) Then
			mlpaValorPassagem = 0
		Else 
			mlpaValorPassagem = CDbl(oLib.CR_fFormataValor(mvarDset.Fields("lpaValorPassagem").Value))
		End If 
		
		mvarRetorno = 0
		
		Exit Sub
TrataErro: 
		
		Call oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: MoveDados")
		mvarRetorno = 2
	End Sub
	
	Public Sub Exclui()
		Dim sSQL As String
		sSQL = ""
		On Error GoTo TrataErro
		' Deletes every row for CodEmpresa, whatever CodLinha or DataPreco hold.
		sSQL = "DELETE FROM LINHA_PRECO_ATUAL WHERE lpaCodEmpresa = '" & Replace(mlpaCodEmpresa, "'", "''") & "'"
		HSIS.BDConexao.Execute(sSQL)
		mvarRetorno = 0
		Exit Sub
TrataErro: 
		Call oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: Exclui")
		mvarRetorno = 2
	End Sub
	
	''' <summary>
	''' Moves the recordset from MontaSet or MontaSet_13017 forward one row and loads it. Retorno 1
	''' marks the end, and Resume Next lets the EOF test run even if MoveNext fails.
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
	
	Public WriteOnly Property OrdemSet() As Short
		Set(ByVal Value As Short)
			mOrdemSet = Value
		End Set
	End Property
	
	Public WriteOnly Property TotalSet() As Boolean
		Set(ByVal Value As Boolean)
			mTotalSet = Value
		End Set
	End Property
	
	Private Sub Class_Initialize_VB6()
		mvarCn = Nothing
		mvarDset = Nothing
	End Sub
	
	''' <summary>
	''' Closes only the recordset; neither BD nor HSIS.BDConexao is closed here.
	''' </summary>
	Private Sub Class_Terminate_VB6()
		On Error Resume Next
		If Not mvarDset Is Nothing Then
			mvarDset.Close()
		End If 
		mvarDset = Nothing 
		
	End Sub
	
	''' <summary>
	''' The codes start as "" and DataPreco as Nothing, which Trim in Salva treats as blank, so a
	''' new object inserts a NULL date.
	''' </summary>
	Public Sub New()
		MyBase.New()
		mlpaCodEmpresa = ""
		mlpaCodLinha = ""
		Class_Initialize_VB6()
	End Sub
	Public Overloads Sub Dispose() Implements System.IDisposable.Dispose
		Dispose(False)
		GC.SuppressFinalize(Me)
	End Sub
	Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
		Class_Terminate_VB6()
	End Sub
End Class
