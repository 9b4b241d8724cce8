' Loads the rows of an ADO query one at a time into private fields and exposes the current row
' through properties. A caller first assigns BD an open connection. It then calls MontaSetSelColet
' with a SQL string and a type flag, reads the properties, and calls LeProximoSelColet with the
' same flag until Retorno is nonzero. Both entry points pass the current row to
' sMoveDadosSelColet, which reads the "mte" columns when the flag is 0 and the "prc" columns
' otherwise. CalcNroRegs runs a separate count query on its own recordset and does not touch the
' main cursor.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports VB6 = VBLibrary.VB6Methods

Friend Class oSelInativos
	Implements System.IDisposable
	
	''' <summary>
	''' Connection supplied through BD; MontaSetSelColet and CalcNroRegs run their SQL on it.
	''' </summary>
	Private mvarCn As ADODB.Connection 'local copy
	''' <summary>
	''' Cursor shared by MontaSetSelColet, LeProximoSelColet and sMoveDadosSelColet; it is closed
	''' when a new query replaces it and when the object is disposed.
	''' </summary>
	Private mvarDset As ADODB.Recordset 'local copy
	''' <summary>
	''' Status read through Retorno: 0 means a row was loaded, 1 means no row was available (no
	''' recordset, or end reached), 2 means an error.
	''' </summary>
	Private mvarRetorno As Short 'Flag de retorno de leitura
    Private mvarChaveExiste As Short 'Flag pra verificar se a chave ja existe
    Private mvarBuscaChave As Short 'Flag pra verificar pelo q deve ser buscado o arquivo pela chave primaria
	Private mvarTotalSet As Boolean
	''' <summary>
	''' Starts at -1 from New; CalcNroRegs refuses to run until TipoBanco is given another value.
	''' </summary>
	Private mvarTipoBanco As Short 'Flag que define o banco: (1) Access ou (2) SQL Server
	Private mvarNroRegs As Integer
	Private mvarCodPessoa As Integer
	Private mvarCodPreCad As Integer
	Private mvarNroFilial As Short
	Private mvarCodEmpresa As String
	Private mvarNroMatrExterno As Integer
	Private mvarNomeExtenso As String
	Private mvarCodAgrupMatr As String
	Private mvarDataAdmissao As String
	Private mvarCondicao As Short
	Private mvarDtAdmissao As String
	Private mvarTpContrato As String
	Private mvarLotacI As String
	Private mvarLotacF As String
	Private mvarCargoI As Short
	Private mvarCargoF As Short
	Private mvarUltSituacao As String
	Private mvarTipoPessoa As String
	
	Public ReadOnly Property CodEmpresa() As String
		Get 
			CodEmpresa = mvarCodEmpresa
		End Get
	End Property
	
	Public Property CodPessoa() As Integer
		Get 
			CodPessoa = mvarCodPessoa
		End Get
		Set(ByVal Value As Integer)
			mvarCodPessoa = Value
		End Set
	End Property
	
	''' <summary>
	''' Moves to the next row and loads it. pTipo selects which column names are read, so passing a
	''' different value from the one given to MontaSetSelColet makes the field lookups target the
	''' other column set. Under Resume Next a failing MoveNext does not stop the sub.
	''' </summary>
	Public Sub LeProximoSelColet(ByVal pTipo As Short)
		On Error Resume Next
		
		' If no query has been opened yet, this reports 1 without moving.
		If mvarDset Is Nothing Then
			mvarRetorno = 1
			Exit Sub
		End If
		
		' MontaSetSelColet already loaded the first row, so the cursor has to step forward before
		' the read.
		mvarDset.MoveNext()
		If mvarDset.EOF Then
			mvarRetorno = 1
		Else
			Call sMoveDadosSelColet(pTipo)
		End If
		
		Exit Sub
		
	End Sub
	
	''' <summary>
	''' Runs the query and loads its first row. Without a connection it shows a message and sets
	''' Retorno to 2 without querying.
	''' </summary>
	Public Sub MontaSetSelColet(ByVal pSql As String, ByVal pTipo As Short)
		
		If mvarCn Is Nothing Then
			VB6.MsgBox6("oSelecRescisao:Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: MontaSet")
			mvarRetorno = 2
			Exit Sub
		End If
		
		On Error GoTo TrataErro
		' Any cursor left from an earlier call is closed before its reference is replaced, so only
		' one stays open.
		If Not mvarDset Is Nothing Then
			If mvarDset.State <> ADODB.ObjectStateEnum.adStateClosed Then mvarDset.Close()
		End If
		mvarDset = mvarCn.Execute(pSql)
		
		' An empty result starts at EOF, so Retorno becomes 1 and the fields keep their previous
		' values.
		Call sMoveDadosSelColet(pTipo)
		
		Exit Sub
		
		' Failures from Execute are reported and flagged as 2, and the properties keep their
		' earlier values.
		TrataErro: 
		Call CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: MontaSetSelColet")
		mvarRetorno = 2
	End Sub
	
	Public WriteOnly Property CargoI() As Short
		Set(ByVal Value As Short)
			mvarCargoI = Value
		End Set
	End Property
	
	Public WriteOnly Property CargoF() As Short
		Set(ByVal Value As Short)
			mvarCargoF = Value
		End Set
	End Property
	
	Public WriteOnly Property Condicao() As Short
		Set(ByVal Value As Short)
			mvarCondicao = Value
		End Set
	End Property
	
	''' <summary>
	''' Writes the same field as CargoI; CrgoF likewise shares CargoF's field.
	''' </summary>
	Public WriteOnly Property CrgoI() As Short
		Set(ByVal Value As Short)
			mvarCargoI = Value
		End Set
	End Property
	
	Public WriteOnly Property CrgoF() As Short
		Set(ByVal Value As Short)
			mvarCargoF = Value
		End Set
	End Property
	
	Public ReadOnly Property NroRegs() As Integer
		Get 
			NroRegs = mvarNroRegs
		End Get
	End Property
	
	' Move info P/ as propriedades  Méotod
	Private Sub sMoveDadosSelColet(ByVal pTpPesq As Short)
		
		' Copies the current row into the fields. Each column is tested for DBNull first, so a
		' null becomes "" for text fields or 0 for numeric fields instead of failing the
		' assignment.
		On Error GoTo TrataErro
		
		If mvarDset Is Nothing Then
			mvarRetorno = 1
			Exit Sub
		End If
		
		If mvarDset.EOF Then
			mvarRetorno = 1
			Exit Sub
		End If
		
		' Flag 0 reads the mte columns, which include CodPessoa, NroMatrExterno and UltSituacao.
		' Any other value reads the prc columns, which include CodPreCad and TipoPessoa. Fields
		' that belong only to the other set keep whatever they held before.
		If pTpPesq = 0 Then
			
			If VB.IsDBNull(mvarDset.Fields("mteCodEmpresa").Value) Then
				mvarCodEmpresa = ""
			Else
				mvarCodEmpresa = mvarDset.Fields("mteCodEmpresa").Value
			End If
			
			If VB.IsDBNull(mvarDset.Fields("mteNroFilial").Value) Then
				mvarNroFilial = 0
			Else
				mvarNroFilial = mvarDset.Fields("mteNroFilial").Value
			End If
			
			If VB.IsDBNull(mvarDset.Fields("mteNroMatrExterno").Value) Then
				mvarNroMatrExterno = 0
			Else
				mvarNroMatrExterno = mvarDset.Fields("mteNroMatrExterno").Value
			End If
			
			If VB.IsDBNull(mvarDset.Fields("mteNomeExtenso").Value) Then
				mvarNomeExtenso = ""
			Else
				mvarNomeExtenso = mvarDset.Fields("mteNomeExtenso").Value
			End If
			
			If VB.IsDBNull(mvarDset.Fields("mteUltSituacao").Value) Then
				mvarUltSituacao = ""
			Else
				mvarUltSituacao = mvarDset.Fields("mteUltSituacao").Value
			End If
			
			If VB.IsDBNull(mvarDset.Fields("mteCodPessoa").Value) Then
				mvarCodPessoa = 0
			Else
				mvarCodPessoa = mvarDset.Fields("mteCodPessoa").Value
			End If
			
		Else
			
			If VB.IsDBNull(mvarDset.Fields("prcCodEmpresa").Value) Then
				mvarCodEmpresa = ""
			Else
				mvarCodEmpresa = mvarDset.Fields("prcCodEmpresa").Value
			End If
			
			If VB.IsDBNull(mvarDset.Fields("prcNroFilial").Value) Then
				mvarNroFilial = 0
			Else
				mvarNroFilial = mvarDset.Fields("prcNroFilial").Value
			End If
			
			If VB.IsDBNull(mvarDset.Fields("prccodprecad").Value) Then
				mvarCodPreCad = 0
			Else
				mvarCodPreCad = mvarDset.Fields("prccodprecad").Value
			End If
			
			If VB.IsDBNull(mvarDset.Fields("prcNomeExtenso").Value) Then
				mvarNomeExtenso = ""
			Else
				mvarNomeExtenso = mvarDset.Fields("prcNomeExtenso").Value
			End If
			
			If VB.IsDBNull(mvarDset.Fields("prcTipoPessoa").Value) Then
				mvarTipoPessoa = ""
			Else
				mvarTipoPessoa = mvarDset.Fields("prcTipoPessoa").Value
			End If
			
		End If
		
		' Reached only after every column of the chosen set has been copied.
		mvarRetorno = 0
		Exit Sub
		
		' A missing column, or a value too large for its field (such as a number beyond Short
		' range for NroFilial), lands here with Retorno 2. Fields assigned before the failure keep
		' their new values.
		TrataErro: 
		Call CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: MoveDadosSelColet")
		mvarRetorno = 2
	End Sub
	
	Public Property CodPreCad() As Integer
		Get 
			CodPreCad = mvarCodPreCad
		End Get
		Set(ByVal Value As Integer)
			mvarCodPreCad = Value
		End Set
	End Property
	
	Public Property NroMatrExterno() As Integer
		Get 
			NroMatrExterno = mvarNroMatrExterno
		End Get
		Set(ByVal Value As Integer)
			mvarNroMatrExterno = Value
		End Set
	End Property
	
	Public Property NroFilial() As Short
		Get 
			NroFilial = mvarNroFilial
		End Get
		Set(ByVal Value As Short)
			mvarNroFilial = Value
		End Set
	End Property
	
	Public WriteOnly Property DtAdmissaoCol() As String
		Set(ByVal Value As String)
			mvarDtAdmissao = Value
		End Set
	End Property
	
	Public Property TipoPessoa() As String
		Get 
			TipoPessoa = mvarTipoPessoa
		End Get
		Set(ByVal Value As String)
			mvarTipoPessoa = Value
		End Set
	End Property
	
	Public WriteOnly Property TpContrato() As String
		Set(ByVal Value As String)
			mvarTpContrato = Value
		End Set
	End Property
	
	Public WriteOnly Property LotacI() As String
		Set(ByVal Value As String)
			mvarLotacI = Value
		End Set
	End Property
	
	Public WriteOnly Property LotacF() As String
		Set(ByVal Value As String)
			mvarLotacF = Value
		End Set
	End Property
	
	Public ReadOnly Property UltSituacao() As String
		Get 
			UltSituacao = mvarUltSituacao
		End Get
	End Property
	
	Public ReadOnly Property NomeExtenso() As String
		Get 
			NomeExtenso = mvarNomeExtenso
		End Get
	End Property
	
	Public WriteOnly Property CodAgrupMatric() As String
		Set(ByVal Value As String)
			mvarCodAgrupMatr = Value
		End Set
	End Property
	
	Public Property BD() As ADODB.Connection
		Get 
			BD = mvarCn
		End Get
		Set(ByVal Value As ADODB.Connection)
			' Assigning a connection also sets mvarTotalSet to True.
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
	
	''' <summary>
	''' Runs pSql, which must return a column named "c" in its first row, and stores that value as
	''' NroRegs; an empty result gives 0. For example, a query whose single row has c = 42 leaves
	''' NroRegs at 42.
	''' </summary>
	Public Sub CalcNroRegs(ByVal pSql As String)
		
		Dim rs As ADODB.Recordset
		
		If mvarTipoBanco = -1 Then
			VB6.MsgBox6("oPesqAdm:Tipo do Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: CalcNroRegs")
			Exit Sub
		End If
		
		On Error GoTo TrataErro
		
		rs = mvarCn.Execute(pSql)
		
		If rs.EOF Then
			mvarNroRegs = 0
		Else
			mvarNroRegs = rs.Fields("c").Value
		End If
		
		' Reached both normally and through Resume from TrataErro, so the local recordset is
		' closed on either path.
		Finaliza: 
		If Not rs Is Nothing Then
			rs.Close()
		End If
		rs = Nothing
		Exit Sub
		
		
		TrataErro: 
		Call CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: CalcNroRegs")
		' After an error NroRegs is set to 0 rather than left with an earlier count.
		mvarNroRegs = 0
		Resume Finaliza
	End Sub
	
	
	Private Sub Class_Initialize_VB6()
	End Sub
	
	Private Sub Class_Terminate_VB6()
		' Resume Next lets the close be attempted even if the cursor is already closed, and the
		' reference is cleared either way.
		On Error Resume Next
		If Not mvarDset Is Nothing Then
			mvarDset.Close()
		End If
		mvarDset = Nothing
	End Sub
	
	''' <summary>
	''' Starting state: no connection or cursor, TipoBanco at -1 to mark it as unset, and string
	''' fields empty rather than Nothing.
	''' </summary>
	Public Sub New()
		MyBase.New()
		mvarCn = Nothing
		mvarDset = Nothing
		mvarChaveExiste = 0
		mvarBuscaChave = 0
		mvarTipoBanco = -1
		mvarCodEmpresa = ""
		mvarNomeExtenso = ""
		mvarCodAgrupMatr = ""
		mvarTpContrato = ""
		mvarLotacI = ""
		mvarLotacF = ""
		mvarUltSituacao = ""
		mvarTipoPessoa = ""
		Class_Initialize_VB6()
	End Sub
	Public Overloads Sub Dispose() Implements System.IDisposable.Dispose
		Dispose(True)
		System.GC.SuppressFinalize(Me)
	End Sub
	
	''' <summary>
	''' Closes the cursor whatever the value of disposing; the connection in mvarCn came from the
	''' caller and is not closed here.
	''' </summary>
	Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
		Class_Terminate_VB6()
	End Sub
End Class
