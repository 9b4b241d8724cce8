' Holds one row of the GRATIF_HISTORICO table in private fields and moves it between those fields
' and the database through the ADODB connection set via BD. MontaSet queries every row for
' CodPessoa, newest ghsDataAlteracao first, and loads the first row into the fields through
' sMoveDados. LeProximo then steps the same open recordset forward. Salva and Exclui build SQL
' text from the current field values, keyed on person, change date, table code and bonus code.
' Each public operation reports its outcome in Retorno: 0 for success, 1 for no row or end of
' rows, 2 for an error, and 15 when an insert is asked for a row that already exists.
Option Strict Off
Option Explicit On
Imports VBLibrary.VB6Methods
Friend Class oHistGrat
	Implements System.IDisposable
	'Local variable(s) to hold property value(s)
	Private mvarCn As ADODB.Connection 'local copy
	''' <summary>
	''' Recordset opened by MontaSet and advanced by LeProximo; it stays open between calls and is
	''' closed on the next MontaSet or on Dispose.
	''' </summary>
	Private mvarDset As ADODB.Recordset 'local copy
	Private mvarRetorno As Short
	Private mvarTotalSet As Boolean
	''' <summary>
	''' Passed unchanged to oLib.CR_FormatData and CR_FormatDataEdit whenever a date is written into
	''' SQL.
	''' </summary>
	Private mvarTipoBanco As Short
	Private mghsCodPessoa As Integer
	''' <summary>
	''' Dates are kept as text; sMoveDados fills them from the date columns, and Salva and Exclui
	''' turn them back into SQL literals.
	''' </summary>
	Private mghsDataAlteracao As String
	Private mghsCodTabela As String
	Private mghsDataVigencia As String
	Private mghsCodGratificacao As String
	Private mghsDenominacao As String
	Private mghsValorGratificacao As Double
	Private mghsMotivoAlteracao As String
	Private mghsCodEmpresa As String
	Private mghsNroFilial As Short
	Private mghsNroMatricula As Integer
	Private mghsNroRegistro As Integer
	
	Public Property CodPessoa() As Integer
		Get
			CodPessoa = mghsCodPessoa
		End Get
		Set(ByVal Value As Integer)
			mghsCodPessoa = Value
		End Set
	End Property
	
	
	Public Property DataAlteracao() As String
		Get
			DataAlteracao = mghsDataAlteracao
		End Get
		Set(ByVal Value As String)
			mghsDataAlteracao = Value
		End Set
	End Property
	
	
	Public Property CodTabela() As String
		Get
			CodTabela = mghsCodTabela
		End Get
		Set(ByVal Value As String)
			mghsCodTabela = Value
		End Set
	End Property
	
	
	Public Property DataVigencia() As String
		Get
			DataVigencia = mghsDataVigencia
		End Get
		Set(ByVal Value As String)
			mghsDataVigencia = Value
		End Set
	End Property
	
	
	Public Property CodGratificacao() As String
		Get
			CodGratificacao = mghsCodGratificacao
		End Get
		Set(ByVal Value As String)
			mghsCodGratificacao = Value
		End Set
	End Property
	
	
	Public Property Denominacao() As String
		Get
			Denominacao = mghsDenominacao
		End Get
		Set(ByVal Value As String)
			mghsDenominacao = Value
		End Set
	End Property
	
	
	Public Property ValorGratificacao() As Double
		Get
			ValorGratificacao = mghsValorGratificacao
		End Get
		Set(ByVal Value As Double)
			mghsValorGratificacao = Value
		End Set
	End Property
	
	
	Public Property MotivoAlteracao() As String
		Get
			MotivoAlteracao = mghsMotivoAlteracao
		End Get
		Set(ByVal Value As String)
			mghsMotivoAlteracao = Value
		End Set
	End Property
	
	
	Public Property CodEmpresa() As String
		Get
			CodEmpresa = mghsCodEmpresa
		End Get
		Set(ByVal Value As String)
			mghsCodEmpresa = Value
		End Set
	End Property
	
	
	Public Property NroFilial() As Short
		Get
			NroFilial = mghsNroFilial
		End Get
		Set(ByVal Value As Short)
			mghsNroFilial = Value
		End Set
	End Property
	
	
	Public Property NroMatricula() As Integer
		Get
			NroMatricula = mghsNroMatricula
		End Get
		Set(ByVal Value As Integer)
			mghsNroMatricula = Value
		End Set
	End Property
	
	
	Public Property NroRegistro() As Integer
		Get
			NroRegistro = mghsNroRegistro
		End Get
		Set(ByVal Value As Integer)
			mghsNroRegistro = Value
		End Set
	End Property
	
	Public Property BD() As ADODB.Connection
		Get
			BD = mvarCn
		End Get
		Set(ByVal vdata As ADODB.Connection)
			mvarCn = vdata
			mvarTotalSet = True
		End Set
	End Property
	
	Public ReadOnly Property Retorno() As Short
		Get
			Retorno = mvarRetorno
		End Get
	End Property
	
	Public WriteOnly Property TotalSet() As Boolean
		Set(ByVal vdata As Boolean)
			mvarTotalSet = vdata
		End Set
	End Property
	
	Public WriteOnly Property TipoBanco() As Short
		Set(ByVal vdata As Short)
			mvarTipoBanco = vdata
		End Set
	End Property
	
	Public Sub MontaSet()
		Dim sSQL As String
		sSQL = ""
		' With no connection a message box is shown and Retorno becomes 2, without touching the
		' recordset.
		If mvarCn Is Nothing Then
			MsgBox6("oHistGrat:Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: MontaSet")
			mvarRetorno = 2
		Else 
			' The handler is armed only in this branch, so errors from the close, the query or
			' sMoveDados all land at TrataErro.
			On Error GoTo TrataErro
			' Closes the previous result so that repeated MontaSet calls don't leave recordsets
			' open.
			If Not mvarDset Is Nothing Then
				mvarDset.Close()
			End If 
			sSQL = "SELECT * FROM GRATIF_HISTORICO "
			' CodPessoa is concatenated as a number; for 42 the query ends "WHERE ghsCodPessoa =
			' 42 ORDER BY ghsDataAlteracao DESC", so the row loaded first is that person's latest
			' change.
			sSQL = sSQL & " WHERE ghsCodPessoa = " & mghsCodPessoa
			sSQL = sSQL & " ORDER BY ghsDataAlteracao DESC"
			mvarDset = mvarCn.Execute(sSQL, , 0)
			' An empty result sets Retorno to 1 and leaves the fields holding their previous
			' values.
			If mvarDset.EOF Then
				mvarRetorno = 1
			Else 
				Call sMoveDados()
			End If 
			' On success Retorno is whatever sMoveDados set, and the jump skips the handler.
			GoTo Saida
TrataErro: 
			Call oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: MontaSet")
			mvarRetorno = 2
Saida: 
		End If 
	End Sub
	
	Public Sub Salva(ByVal pModo As Short)
		Dim sSQL As String
		Dim oRs As ADODB.Recordset
		Dim sModo As Short
		'    sModo = 1 (INSERT)
		'    sModo = 0 (UPDATE)
		
		sSQL = ""
		' The lookup matches the same four key columns that the UPDATE and Exclui use, and its
		' result decides between the INSERT and UPDATE branches.
		On Error GoTo TrataErro
		sSQL = "SELECT * FROM GRATIF_HISTORICO"
		sSQL = sSQL & " WHERE "
		sSQL = sSQL & " ghsCodPessoa = " & mghsCodPessoa
		' For the key match the change date goes through CR_FormatData, while the INSERT uses
		' CR_FormatDataEdit; both receive mvarTipoBanco.
		sSQL = sSQL & " AND ghsDataAlteracao = " & oLib.CR_FormatData((mghsDataAlteracao), mvarTipoBanco)
		' Single quotes are doubled, so a code such as O'B becomes 'O''B' inside the literal.
		sSQL = sSQL & " AND ghsCodTabela ='" & Replace(mghsCodTabela, "'", "''") & "'"
		sSQL = sSQL & " AND ghsCodGratificacao ='" & Replace(mghsCodGratificacao, "'", "''") & "'"
		oRs = mvarCn.Execute(sSQL, , 0)
		' A missing row sends the save to the INSERT branch.
		If oRs.EOF Then
			If pModo = 1 Or True Then
				sModo = 1
			Else 
				mvarRetorno = 45
				GoTo Saida
			End If 
		Else 
			' An existing row is updated unless pModo is 1, in which case Retorno becomes 15 and
			' nothing is written.
			If pModo <> 1 Then
				sModo = 0
			Else 
				mvarRetorno = 15
				GoTo Saida
			End If 
		End If 
		
		If sModo = 1 Then
			sSQL = "INSERT INTO GRATIF_HISTORICO("
			sSQL = sSQL & " ghsCodPessoa,"
			sSQL = sSQL & " ghsDataAlteracao,"
			sSQL = sSQL & " ghsCodTabela,"
			sSQL = sSQL & " ghsDataVigencia,"
			sSQL = sSQL & " ghsCodGratificacao,"
			sSQL = sSQL & " ghsDenominacao,"
			sSQL = sSQL & " ghsValorGratificacao,"
			sSQL = sSQL & " ghsMotivoAlteracao,"
			sSQL = sSQL & " ghsCodEmpresa,"
			sSQL = sSQL & " ghsNroFilial,"
			sSQL = sSQL & " ghsNroMatricula,"
			sSQL = sSQL & "ghsNroRegistro)"
			sSQL = sSQL & " VALUES ("
			sSQL = sSQL & mghsCodPessoa & ","
			' A blank or all-space date is written as NULL instead of being formatted.
			If Trim(mghsDataAlteracao) = "" Then
				sSQL = sSQL & "NULL,"
			Else 
				sSQL = sSQL & oLib.CR_FormatDataEdit((mghsDataAlteracao), mvarTipoBanco, "") & ","
			End If 
			sSQL = sSQL & "'" & Replace(mghsCodTabela, "'", "''") & "',"
			If Trim(mghsDataVigencia) = "" Then
				sSQL = sSQL & "NULL,"
			Else 
				sSQL = sSQL & oLib.CR_FormatDataEdit((mghsDataVigencia), mvarTipoBanco, "") & ","
			End If 
			sSQL = sSQL & "'" & Replace(mghsCodGratificacao, "'", "''") & "',"
			' Denominacao passes through oLib.CR_fCheckTexto rather than the quote doubling used
			' for the other text fields.
			sSQL = sSQL & "'" & oLib.CR_fCheckTexto(mghsDenominacao) & "',"
			' The Double goes through CStr and oLib.CR_DesformatVlr and is placed unquoted in the
			' SQL.
			sSQL = sSQL & oLib.CR_DesformatVlr(CStr(mghsValorGratificacao)) & ","
			sSQL = sSQL & "'" & Replace(mghsMotivoAlteracao, "'", "''") & "',"
			sSQL = sSQL & "'" & Replace(mghsCodEmpresa, "'", "''") & "',"
			sSQL = sSQL & mghsNroFilial & ","
			sSQL = sSQL & mghsNroMatricula & ","
			sSQL = sSQL & mghsNroRegistro & ")"
		Else 
			' The key columns stay out of SET and appear only in WHERE, so an update never moves a
			' row to another key.
			sSQL = "UPDATE GRATIF_HISTORICO SET "
			' Here DataVigencia becomes NULL whenever it isn't a valid date, a wider test than the
			' blank check used by the INSERT.
			If Not IsDate6(mghsDataVigencia) Then
				sSQL = sSQL & "ghsDataVigencia = NULL,"
			Else 
				sSQL = sSQL & "ghsDataVigencia = " & oLib.CR_FormatDataEdit((mghsDataVigencia), mvarTipoBanco, "") & ","
			End If 
			sSQL = sSQL & "ghsDenominacao ='" & oLib.CR_fCheckTexto(mghsDenominacao) & "',"
			sSQL = sSQL & "ghsValorGratificacao = " & oLib.CR_DesformatVlr(CStr(mghsValorGratificacao)) & ","
			sSQL = sSQL & "ghsMotivoAlteracao ='" & Replace(mghsMotivoAlteracao, "'", "''") & "',"
			sSQL = sSQL & "ghsCodEmpresa ='" & Replace(mghsCodEmpresa, "'", "''") & "',"
			sSQL = sSQL & "ghsNroFilial = " & mghsNroFilial & ","
			sSQL = sSQL & "ghsNroMatricula = " & mghsNroMatricula & ","
			sSQL = sSQL & "ghsNroRegistro = " & mghsNroRegistro
			sSQL = sSQL & " WHERE "
			sSQL = sSQL & " ghsCodPessoa = " & mghsCodPessoa
			sSQL = sSQL & " AND ghsDataAlteracao = " & oLib.CR_FormatData((mghsDataAlteracao), mvarTipoBanco)
			sSQL = sSQL & " AND ghsCodTabela ='" & Replace(mghsCodTabela, "'", "''") & "'"
			sSQL = sSQL & " AND ghsCodGratificacao ='" & Replace(mghsCodGratificacao, "'", "''") & "'"
		End If 
		mvarCn.Execute(sSQL)
		' Retorno is set to 0 only after the INSERT or UPDATE has run without raising.
		mvarRetorno = 0
		
		GoTo Saida
TrataErro: 
		Call oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: Salva")
		mvarRetorno = 2
		' Resume Saida clears the error state before the cleanup below runs.
		Resume Saida
Saida: 
		' oRs is still Nothing when the failure came before the lookup returned, so the close is
		' guarded.
		If Not oRs Is Nothing Then
			oRs.Close()
		End If 
		oRs = Nothing 
	End Sub
	
	''' <summary>
	''' Copies the current recordset row into the fields, turning each NULL into "" for text or 0
	''' for numbers. Retorno is 1 when there is no current row and 0 after a full copy. It is 2 if a
	''' read fails part way, which leaves some fields from the new row and some from before.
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
		
		If IsDBNull(mvarDset.Fields("ghsCodPessoa").Value) Then
			mghsCodPessoa = 0
		Else 
			mghsCodPessoa = mvarDset.Fields("ghsCodPessoa").Value
		End If 
		
		If IsDBNull(mvarDset.Fields("ghsDataAlteracao").Value) Then
			mghsDataAlteracao = ""
		Else 
			mghsDataAlteracao = mvarDset.Fields("ghsDataAlteracao").Value
		End If 
		
		If IsDBNull(mvarDset.Fields("ghsCodTabela").Value) Then
			mghsCodTabela = ""
		Else 
			mghsCodTabela = mvarDset.Fields("ghsCodTabela").Value
		End If 
		
		If IsDBNull(mvarDset.Fields("ghsDataVigencia").Value) Then
			mghsDataVigencia = ""
		Else 
			mghsDataVigencia = mvarDset.Fields("ghsDataVigencia").Value
		End If 
		
		If IsDBNull(mvarDset.Fields("ghsCodGratificacao").Value) Then
			mghsCodGratificacao = ""
		Else 
			mghsCodGratificacao = mvarDset.Fields("ghsCodGratificacao").Value
		End If 
		
		If IsDBNull(mvarDset.Fields("ghsDenominacao").Value) Then
			mghsDenominacao = ""
		Else 
			mghsDenominacao = mvarDset.Fields("ghsDenominacao").Value
		End If 
		
		If IsDBNull(mvarDset.Fields("ghsValorGratificacao").Value) Then
			mghsValorGratificacao = 0
		Else 
			' The stored amount passes through oLib.CR_fFormataValor before CDbl converts it.
			mghsValorGratificacao = CDbl(oLib.CR_fFormataValor(mvarDset.Fields("ghsValorGratificacao").Value))
		End If 
		
		If IsDBNull(mvarDset.Fields("ghsMotivoAlteracao").Value) Then
			mghsMotivoAlteracao = ""
		Else 
			mghsMotivoAlteracao = mvarDset.Fields("ghsMotivoAlteracao").Value
		End If 
		
		If IsDBNull(mvarDset.Fields("ghsCodEmpresa").Value) Then
			mghsCodEmpresa = ""
		Else 
			mghsCodEmpresa = mvarDset.Fields("ghsCodEmpresa").Value
		End If 
		
		If IsDBNull(mvarDset.Fields("ghsNroFilial").Value) Then
			mghsNroFilial = 0
		Else 
			mghsNroFilial = mvarDset.Fields("ghsNroFilial").Value
		End If 
		
		If IsDBNull(mvarDset.Fields("ghsNroMatricula").Value) Then
			mghsNroMatricula = 0
		Else 
			mghsNroMatricula = mvarDset.Fields("ghsNroMatricula").Value
		End If 
		
		If IsDBNull(mvarDset.Fields("ghsNroRegistro").Value) Then
			mghsNroRegistro = 0
		Else 
			mghsNroRegistro = mvarDset.Fields("ghsNroRegistro").Value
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
		' Deletes the row that matches the four key fields currently held, so all four must be
		' loaded or set first; a key that matches no row still gives Retorno 0.
		sSQL = "DELETE FROM GRATIF_HISTORICO "
		sSQL = sSQL & " WHERE ghsCodPessoa = " & mghsCodPessoa
		sSQL = sSQL & " AND ghsCodTabela='" & Replace(mghsCodTabela, "'", "''") & "'"
		sSQL = sSQL & " AND ghsCodGratificacao='" & Replace(mghsCodGratificacao, "'", "''") & "'"
		sSQL = sSQL & " AND ghsDataAlteracao = " & oLib.CR_FormatData(mghsDataAlteracao, mvarTipoBanco)
		mvarCn.Execute(sSQL)
		mvarRetorno = 0
		
		Exit Sub
TrataErro: 
		Call oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: Exclui")
		mvarRetorno = 2
	End Sub
	
	Public Sub LeProximo()
		' With Resume Next, a failing MoveNext doesn't stop the routine, and the EOF test still
		' decides Retorno.
		On Error Resume Next
		If mvarDset Is Nothing Then
			mvarRetorno = 1
		Else 
			mvarDset.MoveNext()
			' Reaching the end sets Retorno to 1, which ends a loop of MontaSet followed by
			' repeated LeProximo calls.
			If mvarDset.EOF Then
				mvarRetorno = 1
			Else 
				Call sMoveDados()
			End If 
		End If 
	End Sub
	
	Private Sub Class_Initialize_VB6()
	End Sub
	
	''' <summary>
	''' Closes only the recordset; the connection set through BD is left open.
	''' </summary>
	Private Sub Class_Terminate_VB6()
		On Error Resume Next
		If Not mvarDset Is Nothing Then
			mvarDset.Close()
		End If 
		mvarDset = Nothing 
	End Sub
	
	''' <summary>
	''' The text fields start as "", while the two date strings are left as Nothing.
	''' </summary>
	Public Sub New()
		MyBase.New()
		mvarCn = Nothing
		mvarDset = Nothing
		mghsCodTabela = ""
		mghsCodGratificacao = ""
		mghsDenominacao = ""
		mghsMotivoAlteracao = ""
		mghsCodEmpresa = ""
		Class_Initialize_VB6()
	End Sub
	Public Overloads Sub Dispose() Implements System.IDisposable.Dispose
		Dispose(True)
		GC.SuppressFinalize(Me)
	End Sub
	Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
		Class_Terminate_VB6()
	End Sub
End Class
