' Reads, checks, inserts, updates and deletes rows of the RGL_HISTORICO_GRATIFICACAO table through
' an ADO connection, and keeps one row's columns in the properties. A caller first sets BD and
' TipoBanco, then fills the key properties. MontaSet opens a recordset and loads its first row
' through sMoveDados, and LeProximo walks the rest. Salva needs a prior BuscaChave, which records
' whether the full key already exists. Each operation reports its outcome in Retorno instead of
' raising: 0 means success, 1 means no row, 2 means error, and Salva also sets 15 or 45 when the
' mode conflicts with the key check.
Option Strict Off
Option Explicit On

Friend Class o76HistGratifcacao
	Implements System.IDisposable
	
	''' <summary>
	''' Set only by BuscaChave. Salva reads it to choose between INSERT and UPDATE.
	''' </summary>
	Private mvarChaveExiste As Boolean = False
	''' <summary>
	''' Salva refuses to run (error 1024, Retorno 2) until BuscaChave has completed without error.
	''' It is never reset after saving, so if the key properties change later, call BuscaChave again
	''' or Salva will act on the old result.
	''' </summary>
	Private mvarBuscaChave As Boolean = False
	Private mvarCn As ADODB.Connection = Nothing
	''' <summary>
	''' Recordset opened by MontaSet and advanced by LeProximo. sMoveDados copies its current row
	''' into the fields below.
	''' </summary>
	Private mDset As ADODB.Recordset = Nothing
	Private mvarRetorno As Short
	Private mvarTotalSet As Boolean
	Private mvarOrdemSet As Short
	''' <summary>
	''' -1 means the database type has not been set through TipoBanco. MontaSet and BuscaChave stop
	''' when they see it. Otherwise the value is passed to the oLib date formatters so date literals
	''' suit that database.
	''' </summary>
	Private mClasseBD As Short = -1
	Private mCodPessoa As Integer
	Private mDataAlteracao As String
	Private mCodMotivo As String = ""
	Private mCodEmpresaGratificacao As String = ""
	Private mCodTabela As String = ""
	Private mDataVigencia As String
	Private mCodGratificacao As String = ""
	Private mDenominacao As String = ""
	Private mValorGratificacao As Double
	Private mVariacaoPercentual As Double
	Private mCodEmpresa As String = ""
	Private mNroFilial As Short
	Private mNroRegistro As Integer
	Private mNroMatricula As Integer
	
	Public Property CodPessoa() As Integer
		Get
			CodPessoa = mCodPessoa
		End Get
		Set(Value As Integer)
			mCodPessoa = Value
		End Set
	End Property
	
	Public Property DataAlteracao() As String
		Get
			DataAlteracao = mDataAlteracao
		End Get
		Set(Value As String)
			mDataAlteracao = Value
		End Set
	End Property
	
	Public Property CodMotivo() As String
		Get
			CodMotivo = mCodMotivo
		End Get
		Set(Value As String)
			mCodMotivo = Value
		End Set
	End Property
	
	Public Property CodEmpresaGratificacao() As String
		Get
			CodEmpresaGratificacao = mCodEmpresaGratificacao
		End Get
		Set(Value As String)
			mCodEmpresaGratificacao = Value
		End Set
	End Property
	
	Public Property CodTabela() As String
		Get
			CodTabela = mCodTabela
		End Get
		Set(Value As String)
			mCodTabela = Value
		End Set
	End Property
	
	Public Property DataVigencia() As String
		Get
			DataVigencia = mDataVigencia
		End Get
		Set(Value As String)
			mDataVigencia = Value
		End Set
	End Property
	
	Public Property CodGratificacao() As String
		Get
			CodGratificacao = mCodGratificacao
		End Get
		Set(Value As String)
			mCodGratificacao = Value
		End Set
	End Property
	
	Public Property Denominacao() As String
		Get
			Denominacao = mDenominacao
		End Get
		Set(Value As String)
			mDenominacao = Value
		End Set
	End Property
	
	Public Property ValorGratificacao() As Double
		Get
			ValorGratificacao = mValorGratificacao
		End Get
		Set(Value As Double)
			mValorGratificacao = Value
		End Set
	End Property
	
	Public Property VariacaoPercentual() As Double
		Get
			VariacaoPercentual = mVariacaoPercentual
		End Get
		Set(Value As Double)
			mVariacaoPercentual = Value
		End Set
	End Property
	
	Public Property CodEmpresa() As String
		Get
			CodEmpresa = mCodEmpresa
		End Get
		Set(Value As String)
			mCodEmpresa = Value
		End Set
	End Property
	
	Public Property NroFilial() As Short
		Get
			NroFilial = mNroFilial
		End Get
		Set(Value As Short)
			mNroFilial = Value
		End Set
	End Property
	
	Public Property NroRegistro() As Integer
		Get
			NroRegistro = mNroRegistro
		End Get
		Set(Value As Integer)
			mNroRegistro = Value
		End Set
	End Property
	
	Public Property NroMatricula() As Integer
		Get
			NroMatricula = mNroMatricula
		End Get
		Set(Value As Integer)
			mNroMatricula = Value
		End Set
	End Property
	
	Public WriteOnly Property TotalSet() As Boolean
		Set(Value As Boolean)
			mvarTotalSet = Value
		End Set
	End Property
	
	Public WriteOnly Property TipoBanco() As Short
		Set(Value As Short)
			mClasseBD = Value
		End Set
	End Property
	
	Public WriteOnly Property OrdemSet() As Short
		Set(Value As Short)
			mvarOrdemSet = Value
		End Set
	End Property
	
	Public Property BD() As ADODB.Connection
		Get
			BD = mvarCn
		End Get
		Set(Value As ADODB.Connection)
			mvarCn = Value
			mvarTotalSet = True
		End Set
	End Property
	
	Public ReadOnly Property Retorno() As Short
		Get
			Retorno = mvarRetorno
		End Get
	End Property
	
	''' <summary>
	''' Filters only on CodPessoa, DataAlteracao and CodMotivo, not on the full six-column key, so
	''' several rows can match. Only the first is loaded here; LeProximo reaches the others.
	''' </summary>
	Public Sub MontaSet()
		On Error GoTo MontaSet_Erro
		
		Dim mSQL As String
		
		If mvarCn Is Nothing Then
			Call oErr.CR_ExibeErros(1002, "", 16, "Método: MontaSet", 1)
			mvarRetorno = 2
			Exit Sub
		End If
		
		If mClasseBD = -1 Then
			Call oErr.CR_ExibeErros(1020, "", 16, "Método: MontaSet", 1)
			mvarRetorno = 2
			Exit Sub
		End If
		
		' Closes any recordset left by an earlier call before replacing it, so repeated calls do
		' not leave cursors open.
		If Not mDset Is Nothing Then
			If mDset.State = ADODB.ObjectStateEnum.adStateOpen Then mDset.Close()
		End If
		mDset = Nothing
		mDset = New ADODB.Recordset
		
		mSQL = "SELECT *" & " FROM RGL_HISTORICO_GRATIFICACAO"
		mSQL = mSQL & " WHERE " & " CodPessoa = " & CStr(mCodPessoa)
		mSQL = mSQL & " AND DataAlteracao = " & oLib.CR_FormatData(mDataAlteracao, mClasseBD)
		mSQL = mSQL & " AND CodMotivo ='" & Replace(mCodMotivo, "'", "''") & "'"
		
		mDset = mvarCn.Execute(mSQL, , 0)
		
		' No match gives Retorno 1 and leaves the properties as the caller set them.
		If mDset.EOF Then
			mvarRetorno = 1
		Else
			sMoveDados()
		End If
		
		Exit Sub
		
MontaSet_Erro: 
		Call oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: MontaSet", 0)
		mvarRetorno = 2
	End Sub
	
	''' <summary>
	''' Checks the full key: the three MontaSet columns plus CodEmpresaGratificacao, CodTabela and
	''' CodGratificacao. The answer is stored in mvarChaveExiste for Salva. It uses its own local
	''' recordset, so mDset and the loaded properties are not touched.
	''' </summary>
	Public Function BuscaChave() As Boolean
		On Error GoTo BuscaChave_Erro
		
		Dim mSQL As String
		Dim lRs As ADODB.Recordset
		
		If mvarCn Is Nothing Then
			Call oErr.CR_ExibeErros(1002, "", 16, "Método: BuscaChave", 1)
			mvarRetorno = 2
			Exit Function
		End If
		
		' Unlike the connection check above, this exit sets neither Retorno nor mvarBuscaChave,
		' and the function returns its default False.
		If mClasseBD = -1 Then
			Call oErr.CR_ExibeErros(1020, "", 16, "Método: BuscaChave", 1)
			Exit Function
		End If
		
		mSQL = "SELECT *" & " FROM RGL_HISTORICO_GRATIFICACAO"
		mSQL = mSQL & " WHERE " & " CodPessoa = " & CStr(mCodPessoa)
		mSQL = mSQL & " AND DataAlteracao = " & oLib.CR_FormatData(mDataAlteracao, mClasseBD)
		mSQL = mSQL & " AND CodMotivo ='" & Replace(mCodMotivo, "'", "''") & "'"
		mSQL = mSQL & " AND CodEmpresaGratificacao ='" & Replace(mCodEmpresaGratificacao, "'", "''") & "'"
		mSQL = mSQL & " AND CodTabela ='" & Replace(mCodTabela, "'", "''") & "'"
		mSQL = mSQL & " AND CodGratificacao ='" & Replace(mCodGratificacao, "'", "''") & "'"
		
		lRs = mvarCn.Execute(mSQL, , 0)
		If lRs.EOF Then
			mvarChaveExiste = False
			BuscaChave = False
		Else
			mvarChaveExiste = True
			BuscaChave = True
		End If
		lRs.Close()
		
		mvarBuscaChave = True
		
BuscaChave_Fim: 
		Exit Function
		
BuscaChave_Erro: 
		Call oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: BuscaChave", 0)
		' A failed lookup clears the check flag, so a following Salva is refused rather than
		' acting on an unknown key state.
		mvarBuscaChave = False
		BuscaChave = False
		Resume BuscaChave_Fim
	End Function
	
	''' <summary>
	''' pModo 1 means insert; any other value means update. Example: if BuscaChave found the row and
	''' pModo is 2, this runs an UPDATE. If it found the row and pModo is 1, Retorno becomes 15 and
	''' nothing is written. If the row is missing and pModo is not 1, Retorno becomes 45.
	''' </summary>
	Public Sub Salva(ByVal pModo As Short)
		On Error GoTo Salva_Erro
		
		Dim mSQL As String
		Dim lExisteChave As Short
		
		If Not mvarBuscaChave Then
			Call oErr.CR_ExibeErros(1024, "", 16, "Método: Salva", 1)
			mvarRetorno = 2
			Exit Sub
		End If
		
		If mvarChaveExiste Then
			If pModo = 1 Then
				mvarRetorno = 15
				Exit Sub
			Else
				lExisteChave = 0
			End If
		Else
			If pModo = 1 Then
				lExisteChave = 1
			Else
				mvarRetorno = 45
				Exit Sub
			End If
		End If
		
' Target of the retry in the error handler. The statement is rebuilt from the current fields and
' executed again, and lExisteChave keeps the branch already chosen.
Salva_Grava: 
		If lExisteChave = 1 Then
			mSQL = "INSERT INTO RGL_HISTORICO_GRATIFICACAO("
			mSQL = mSQL & "CodPessoa,"
			mSQL = mSQL & "DataAlteracao,"
			mSQL = mSQL & "CodMotivo,"
			mSQL = mSQL & "CodEmpresaGratificacao,"
			mSQL = mSQL & "CodTabela,"
			mSQL = mSQL & "DataVigencia,"
			mSQL = mSQL & "CodGratificacao,"
			mSQL = mSQL & "Denominacao,"
			mSQL = mSQL & "ValorGratificacao,"
			mSQL = mSQL & "VariacaoPercentual,"
			mSQL = mSQL & "CodEmpresa,"
			mSQL = mSQL & "NroFilial,"
			mSQL = mSQL & "NroRegistro,"
			mSQL = mSQL & "NroMatricula)"
			mSQL = mSQL & " VALUES ("
			mSQL = mSQL & CStr(mCodPessoa) & ","
			
			' A blank or whitespace-only date is written as SQL NULL and is not passed to the
			' formatter.
			If Trim(mDataAlteracao) = "" Then
				mSQL = mSQL & "NULL,"
			Else
				mSQL = mSQL & oLib.CR_FormatDataEdit(mDataAlteracao, mClasseBD, "") & ","
			End If
			
			mSQL = mSQL & "'" & Replace(mCodMotivo, "'", "''") & "',"
			mSQL = mSQL & "'" & Replace(mCodEmpresaGratificacao, "'", "''") & "',"
			mSQL = mSQL & "'" & Replace(mCodTabela, "'", "''") & "',"
			
			If Trim(mDataVigencia) = "" Then
				mSQL = mSQL & "NULL,"
			Else
				mSQL = mSQL & oLib.CR_FormatDataEdit(mDataVigencia, mClasseBD, "") & ","
			End If
			
			mSQL = mSQL & "'" & Replace(mCodGratificacao, "'", "''") & "',"
			' Denominacao is passed through CR_fCheckTexto, while the other text columns only have
			' single quotes doubled by Replace.
			mSQL = mSQL & "'" & oLib.CR_fCheckTexto(mDenominacao) & "',"
			' Numbers are turned into text with CStr and then passed through CR_DesformatVlr
			' before being placed unquoted in the statement.
			mSQL = mSQL & oLib.CR_DesformatVlr(CStr(mValorGratificacao)) & ","
			mSQL = mSQL & oLib.CR_DesformatVlr(CStr(mVariacaoPercentual)) & ","
			mSQL = mSQL & "'" & Replace(mCodEmpresa, "'", "''") & "',"
			mSQL = mSQL & CStr(mNroFilial) & ","
			mSQL = mSQL & CStr(mNroRegistro) & ","
			mSQL = mSQL & CStr(mNroMatricula) & ")"
			
		Else 
			
			' Only the non-key columns are updated. To change a key column, delete the row with
			' Exclui and insert a new one.
			mSQL = "UPDATE RGL_HISTORICO_GRATIFICACAO SET "
			
			' The UPDATE uses an IsDate6 test, while the INSERT only checks for blank text. So a
			' non-blank value that is not a date becomes NULL here, but is passed to the formatter
			' on insert.
			If Not VBLibrary.VB6Methods.IsDate6(mDataVigencia) Then
				mSQL = mSQL & "DataVigencia = NULL,"
			Else
				mSQL = mSQL & "DataVigencia = " & oLib.CR_FormatDataEdit(mDataVigencia, mClasseBD, "") & ","
			End If
			
			mSQL = mSQL & "Denominacao ='" & oLib.CR_fCheckTexto(mDenominacao) & "',"
			mSQL = mSQL & "ValorGratificacao = " & oLib.CR_DesformatVlr(CStr(mValorGratificacao)) & ","
			mSQL = mSQL & "VariacaoPercentual = " & oLib.CR_DesformatVlr(CStr(mVariacaoPercentual)) & ","
			mSQL = mSQL & "CodEmpresa ='" & Replace(mCodEmpresa, "'", "''") & "',"
			mSQL = mSQL & "NroFilial = " & CStr(mNroFilial) & ","
			mSQL = mSQL & "NroRegistro = " & CStr(mNroRegistro) & ","
			mSQL = mSQL & "NroMatricula = " & CStr(mNroMatricula)
			
			mSQL = mSQL & " WHERE " & " CodPessoa = " & CStr(mCodPessoa)
			' Key dates in WHERE clauses go through CR_FormatData, while inserted and updated
			' values go through CR_FormatDataEdit.
			mSQL = mSQL & " AND DataAlteracao = " & oLib.CR_FormatData(mDataAlteracao, mClasseBD)
			mSQL = mSQL & " AND CodMotivo ='" & Replace(mCodMotivo, "'", "''") & "'"
			mSQL = mSQL & " AND CodEmpresaGratificacao ='" & Replace(mCodEmpresaGratificacao, "'", "''") & "'"
			mSQL = mSQL & " AND CodTabela ='" & Replace(mCodTabela, "'", "''") & "'"
			mSQL = mSQL & " AND CodGratificacao ='" & Replace(mCodGratificacao, "'", "''") & "'"
			
		End If
		mvarCn.Execute(mSQL)
		mvarRetorno = 0
		
Salva_Fim: 
		Exit Sub
		
Salva_Erro: 
		' If the error dialog returns 4, the statement is rebuilt and retried from Salva_Grava.
		' Any other answer ends the call with Retorno 2.
		If oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: Salva", 0) = 4 Then
			Resume Salva_Grava
		End If
		mvarRetorno = 2
		Resume Salva_Fim
	End Sub
	
	''' <summary>
	''' Copies the current row of mDset into the fields. A NULL column becomes "" for text and 0 for
	''' numbers, and Retorno is 0 on success. Under Option Strict Off, date columns are converted
	''' implicitly to String, so the text read back may not match the text originally assigned.
	''' </summary>
	Private Sub sMoveDados()
		On Error GoTo MoveDados_Erro
		
		If mDset Is Nothing Then
			mvarRetorno = 1
			Exit Sub
		End If
		
		If mDset.EOF Then
			mvarRetorno = 1
			Exit Sub
		End If
		
		If IsDBNull(mDset.Fields("CodPessoa").Value) Then
			mCodPessoa = 0
		Else
			mCodPessoa = mDset.Fields("CodPessoa").Value
		End If
		
		If IsDBNull(mDset.Fields("DataAlteracao").Value) Then
			mDataAlteracao = ""
		Else
			mDataAlteracao = mDset.Fields("DataAlteracao").Value
		End If
		
		If IsDBNull(mDset.Fields("CodMotivo").Value) Then
			mCodMotivo = ""
		Else
			mCodMotivo = mDset.Fields("CodMotivo").Value
		End If
		
		If IsDBNull(mDset.Fields("CodEmpresaGratificacao").Value) Then
			mCodEmpresaGratificacao = ""
		Else
			mCodEmpresaGratificacao = mDset.Fields("CodEmpresaGratificacao").Value
		End If
		
		If IsDBNull(mDset.Fields("CodTabela").Value) Then
			mCodTabela = ""
		Else
			mCodTabela = mDset.Fields("CodTabela").Value
		End If
		
		If IsDBNull(mDset.Fields("DataVigencia").Value) Then
			mDataVigencia = ""
		Else
			mDataVigencia = mDset.Fields("DataVigencia").Value
		End If
		
		If IsDBNull(mDset.Fields("CodGratificacao").Value) Then
			mCodGratificacao = ""
		Else
			mCodGratificacao = mDset.Fields("CodGratificacao").Value
		End If
		
		If IsDBNull(mDset.Fields("Denominacao").Value) Then
			mDenominacao = ""
		Else
			mDenominacao = mDset.Fields("Denominacao").Value
		End If
		
		If IsDBNull(mDset.Fields("ValorGratificacao").Value) Then
			mValorGratificacao = 0
		Else
			' Both numeric columns pass through CR_fFormataValor before being stored as Double.
			mValorGratificacao = oLib.CR_fFormataValor(mDset.Fields("ValorGratificacao").Value)
		End If
		
		If IsDBNull(mDset.Fields("VariacaoPercentual").Value) Then
			mVariacaoPercentual = 0
		Else
			mVariacaoPercentual = oLib.CR_fFormataValor(mDset.Fields("VariacaoPercentual").Value)
		End If
		
		If IsDBNull(mDset.Fields("CodEmpresa").Value) Then
			mCodEmpresa = ""
		Else
			mCodEmpresa = mDset.Fields("CodEmpresa").Value
		End If
		
		If IsDBNull(mDset.Fields("NroFilial").Value) Then
			mNroFilial = 0
		Else
			mNroFilial = mDset.Fields("NroFilial").Value
		End If
		
		If IsDBNull(mDset.Fields("NroRegistro").Value) Then
			mNroRegistro = 0
		Else
			mNroRegistro = mDset.Fields("NroRegistro").Value
		End If
		
		If IsDBNull(mDset.Fields("NroMatricula").Value) Then
			mNroMatricula = 0
		Else
			mNroMatricula = mDset.Fields("NroMatricula").Value
		End If
		
		mvarRetorno = 0
		
		Exit Sub
		
MoveDados_Erro: 
		
		Call oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: MoveDados", 0)
		mvarRetorno = 2
	End Sub
	
	''' <summary>
	''' Deletes by the same six-column key that BuscaChave uses, and does not need a prior
	''' BuscaChave. Retorno is 0 whenever the statement runs, even if no row matched.
	''' </summary>
	Public Sub Exclui()
		
		Dim mSQL As String
		
		On Error GoTo Delete_Erro
		
		mSQL = "DELETE FROM RGL_HISTORICO_GRATIFICACAO"
		mSQL = mSQL & " WHERE " & " CodPessoa = " & CStr(mCodPessoa)
		mSQL = mSQL & " AND DataAlteracao = " & oLib.CR_FormatData(mDataAlteracao, mClasseBD)
		mSQL = mSQL & " AND CodMotivo ='" & Replace(mCodMotivo, "'", "''") & "'"
		mSQL = mSQL & " AND CodEmpresaGratificacao ='" & Replace(mCodEmpresaGratificacao, "'", "''") & "'"
		mSQL = mSQL & " AND CodTabela ='" & Replace(mCodTabela, "'", "''") & "'"
		mSQL = mSQL & " AND CodGratificacao ='" & Replace(mCodGratificacao, "'", "''") & "'"
		
		mvarCn.Execute(mSQL)
		
		mvarRetorno = 0
		
		Exit Sub
		
Delete_Erro: 
		
		Call oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: Exclui", 0)
		mvarRetorno = 2
	End Sub
	
	''' <summary>
	''' Removes every history row for CodPessoa, whatever the other key columns hold.
	''' </summary>
	Public Sub LimpaHistGratificacao()
		
		Dim mSQL As String
		
		On Error GoTo LimpaHist_Erro
		
		mSQL = "DELETE FROM RGL_HISTORICO_GRATIFICACAO"
		mSQL = mSQL & " WHERE " & " CodPessoa = " & CStr(mCodPessoa)
		mvarCn.Execute(mSQL)
		
		mvarRetorno = 0
		
		Exit Sub
		
LimpaHist_Erro: 
		
		Call oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: Limpa Histórico Gratificação", 0)
		mvarRetorno = 2
	End Sub
	
	''' <summary>
	''' Meant to follow MontaSet. Each successful step loads the next row into the properties, and
	''' Retorno 1 marks the end of the rows.
	''' </summary>
	Public Sub LeProximo()
		
		' Errors here are ignored, except that a failed MoveNext is reported and sets Retorno to 2.
		On Error Resume Next
		
		If mDset Is Nothing Then
			mvarRetorno = 1
		Else
			Err.Clear()
			mDset.MoveNext()
			If Err.Number <> 0 Then
				Call oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: LeProximo", 0)
				mvarRetorno = 2
			ElseIf mDset.EOF Then
				mvarRetorno = 1
			Else
				sMoveDados()
			End If
		End If
	End Sub
	
	Private Sub Class_Initialize_VB6()
	End Sub
	
	
	''' <summary>
	''' Releases only the recordset. The connection assigned through BD is left open for its owner
	''' to close.
	''' </summary>
	Private Sub Class_Terminate_VB6()
		On Error Resume Next
		If Not mDset Is Nothing Then
			If mDset.State = ADODB.ObjectStateEnum.adStateOpen Then mDset.Close()
		End If
		mDset = Nothing
	End Sub
	
	Public Sub New()
		MyBase.New()
		Class_Initialize_VB6()
	End Sub
	
	Public Sub Dispose() Implements System.IDisposable.Dispose
		Dispose(True)
		System.GC.SuppressFinalize(Me)
	End Sub
	
	''' <summary>
	''' The disposing flag is ignored. Both calling paths do the same cleanup as
	''' Class_Terminate_VB6.
	''' </summary>
	Protected Overridable Sub Dispose(ByVal disposing As Boolean)
		Class_Terminate_VB6()
	End Sub
End Class
