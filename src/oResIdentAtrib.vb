' Reads, inserts, updates and deletes rows of RES_IDENT_ATR for one company and identifier pair,
' with each row keyed further by a sequence number. MontaSet opens a recordset of those rows,
' joined with TRN_ATRIBUTO and ordered by sequence, and sMoveDados copies the current row into the
' private fields. LeProximo walks the remaining rows, so a caller sets BD, CodEmpresa and
' CodIdent, calls MontaSet, then repeats LeProximo until Retorno is 1. Salva and Exclui write the
' current field values back by key. Errors go to CR_TrataErros instead of being raised, so callers
' must check Retorno after every call.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports CR77Lib
Imports CR77Lib.oErr
Imports VBLibrary.VB6Methods
Friend Class oResIdentAtrib
	Implements System.IDisposable
	
	Private mvarCn As ADODB.Connection
	''' <summary>
	''' Holds the open result of MontaSet between calls, and is the cursor that LeProximo advances.
	''' </summary>
	Private mvarDset As ADODB.Recordset
	''' <summary>
	''' Status of the last call: 0 means success, 1 means no row or end of the set, and 2 means an
	''' error was handled; Salva can also return 15 or 45.
	''' </summary>
	Private mvarRetorno As Short

	Private miasCodEmpresa As String
	Private miasCodIdent As String
	Private miasNroSequencial As Short
	Private miasAbreParentese As Short
	Private miasCodAtributo As Short
	Private miasCondicao As Short
	Private miasValorAtributo As String
	Private miasFechaParentese As Short
	Private miasLigacao As Short
	''' <summary>
	''' This field and TipoAtributo come only from the TRN_ATRIBUTO side of the join, so Salva never
	''' writes them.
	''' </summary>
	Private matrDenominacao As String
	Private matrTipoAtributo As Short
	
	Public Property CodEmpresa() As String
		Get
			CodEmpresa = miasCodEmpresa
		End Get
		Set(ByVal Value As String)
			miasCodEmpresa = Value
		End Set
	End Property
	
	Public Property CodIdent() As String
		Get
			CodIdent = miasCodIdent
		End Get
		Set(ByVal Value As String)
			miasCodIdent = Value
		End Set
	End Property
	
	Public Property NroSequencial() As Short
		Get
			NroSequencial = miasNroSequencial
		End Get
		Set(ByVal Value As Short)
			miasNroSequencial = Value
		End Set
	End Property
	
	Public Property AbreParentese() As Short
		Get
			AbreParentese = miasAbreParentese
		End Get
		Set(ByVal Value As Short)
			miasAbreParentese = Value
		End Set
	End Property
	
	Public Property CodAtributo() As Short
		Get
			CodAtributo = miasCodAtributo
		End Get
		Set(ByVal Value As Short)
			miasCodAtributo = Value
		End Set
	End Property
	
	Public Property Condicao() As Short
		Get
			Condicao = miasCondicao
		End Get
		Set(ByVal Value As Short)
			miasCondicao = Value
		End Set
	End Property
	
	Public Property ValorAtributo() As String
		Get
			ValorAtributo = miasValorAtributo
		End Get
		Set(ByVal Value As String)
			miasValorAtributo = Value
		End Set
	End Property
	
	Public Property FechaParentese() As Short
		Get
			FechaParentese = miasFechaParentese
		End Get
		Set(ByVal Value As Short)
			miasFechaParentese = Value
		End Set
	End Property
	
	Public Property Ligacao() As Short
		Get
			Ligacao = miasLigacao
		End Get
		Set(ByVal Value As Short)
			miasLigacao = Value
		End Set
	End Property
	
	Public ReadOnly Property Denominacao() As String
		Get
			Denominacao = matrDenominacao
		End Get
	End Property
	
	Public ReadOnly Property TipoAtributo() As Short
		Get
			TipoAtributo = matrTipoAtributo
		End Get
	End Property
	
	''' <summary>
	''' The caller owns this connection; Dispose closes only the recordset and leaves the connection
	''' open.
	''' </summary>
	Public Property BD() As ADODB.Connection
		Get
			BD = mvarCn
		End Get
		Set(ByVal Value As ADODB.Connection)
			mvarCn = Value
		End Set
	End Property
	
	Public ReadOnly Property Retorno() As Short
		Get
			Retorno = mvarRetorno
		End Get
	End Property
	
	Public Sub MontaSet()
		
		Dim mvarSQL As String
		
		' Salva and Exclui do not repeat this check, so there a missing connection surfaces
		' through their error handlers as Retorno 2.
		If mvarCn Is Nothing Then
			MsgBox6("oResIdentAtrib:Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: MontaSet")
			mvarRetorno = 2
			Exit Sub
		End If
		
		On Error GoTo TrataErro
		
		'Inicializando a String do SQL
		mvarSQL = ""
		
		' Closes the previous result before replacing it, so calling MontaSet again restarts from
		' the first row without leaving the old cursor open.
		If Not mvarDset Is Nothing Then mvarDset.Close()
		mvarDset = Nothing
		mvarSQL = "SELECT *"
		mvarSQL = mvarSQL & " FROM RES_IDENT_ATR,TRN_ATRIBUTO"
		' Each single quote is doubled to keep the value inside the SQL literal, so A'B is sent as
		' 'A''B'.
		mvarSQL = mvarSQL & " WHERE iasCodEmpresa='" & Replace(miasCodEmpresa, "'", "''") & "'"
		mvarSQL = mvarSQL & " AND iasCodIdent='" & Replace(miasCodIdent, "'", "''") & "'"
		' The join keeps only rows whose attribute code exists in TRN_ATRIBUTO, so an orphan row
		' is never loaded.
		mvarSQL = mvarSQL & " AND iasCodAtributo=atrCodAtributo"
		mvarSQL = mvarSQL & " ORDER BY iasNroSequencial ASC"
		mvarDset = mvarCn.Execute(mvarSQL, , 0)
		
		' With no matching rows Retorno becomes 1 and the fields keep their earlier values;
		' otherwise the first row is copied in.
		If mvarDset.EOF Then
			mvarRetorno = 1
		Else
			sMoveDados()
		End If
		
Exit Sub

TrataErro: 
		CR_TrataErros(Err.Number, Err.Description, 0, "Método: MontaSet")
		mvarRetorno = 2
		
	End Sub
	
	''' <summary>
	''' pModo 1 inserts, and any other value updates. Salva first probes the key (company,
	''' identifier, sequence): mode 1 on an existing row gives 15, and any other mode on a missing
	''' row gives 45. In both of those cases nothing is written.
	''' </summary>
	Public Sub Salva(ByVal pModo As Short)

        'Este método armazena os dados do objeto fora da cls. para o banco de dados
        Dim mvarSQL As String
		Dim mvarRsInc As ADODB.Recordset
		Dim BSqlInc As Short
		
		On Error GoTo TrataErro
		
		'Inicializando a String do SQL
		mvarSQL = ""
		
		mvarSQL = "SELECT *"
		mvarSQL = mvarSQL & " FROM RES_IDENT_ATR"
		mvarSQL = mvarSQL & " WHERE iasCodEmpresa='" & Replace(miasCodEmpresa, "'", "''") & "'"
		mvarSQL = mvarSQL & " AND iasCodIdent='" & Replace(miasCodIdent, "'", "''") & "'"
		mvarSQL = mvarSQL & " AND iasNroSequencial=" & miasNroSequencial
		
		mvarRsInc = mvarCn.Execute(mvarSQL, , 0)
		
		If mvarRsInc.EOF Then
			If pModo <> 1 Then
				mvarRetorno = 45
				GoTo BDFim
			Else
				' BSqlInc records the choice made here: 1 builds the INSERT below, and 0 builds
				' the UPDATE.
				BSqlInc = 1
			End If
		Else
			If pModo <> 1 Then
				BSqlInc = 0
			Else
				mvarRetorno = 15
				GoTo BDFim
			End If
		End If
				
		If BSqlInc = 1 Then
			mvarSQL = "INSERT INTO RES_IDENT_ATR "
			mvarSQL = mvarSQL & "(iasCodEmpresa,iasCodIdent,iasCodAtributo,iasAbreParentese, "
			mvarSQL = mvarSQL & "iasNroSequencial,iasCondicao,iasValorAtributo,iasFechaParentese,iasLigacao)"
			mvarSQL = mvarSQL & " VALUES ("
			mvarSQL = mvarSQL & "'" & Replace(miasCodEmpresa, "'", "''") & "',"
			mvarSQL = mvarSQL & "'" & Replace(miasCodIdent, "'", "''") & "',"
			mvarSQL = mvarSQL & miasCodAtributo & ","
			mvarSQL = mvarSQL & miasAbreParentese & ","
			mvarSQL = mvarSQL & miasNroSequencial & ","
			mvarSQL = mvarSQL & miasCondicao & ","
			mvarSQL = mvarSQL & "'" & Replace(miasValorAtributo, "'", "''") & "',"
			mvarSQL = mvarSQL & miasFechaParentese & ","
			mvarSQL = mvarSQL & miasLigacao & ")"
		Else
			' The update changes only the bracket, condition, value and link columns; the key
			' columns and iasCodAtributo stay as stored.
			mvarSQL = "UPDATE RES_IDENT_ATR "
			mvarSQL = mvarSQL & " SET"
			mvarSQL = mvarSQL & " iasAbreParentese=" & miasAbreParentese & ","
			mvarSQL = mvarSQL & " iasCondicao=" & miasCondicao & ","
			mvarSQL = mvarSQL & " iasValorAtributo='" & Replace(miasValorAtributo, "'", "''") & "',"
			mvarSQL = mvarSQL & " iasFechaParentese=" & miasFechaParentese & ","
			mvarSQL = mvarSQL & " iasLigacao=" & miasLigacao
			mvarSQL = mvarSQL & " WHERE "
			mvarSQL = mvarSQL & " iasCodEmpresa='" & Replace(miasCodEmpresa, "'", "''") & "'"
			mvarSQL = mvarSQL & " AND iasCodIdent='" & Replace(miasCodIdent, "'", "''") & "'"
			mvarSQL = mvarSQL & " AND iasNroSequencial=" & miasNroSequencial
		End If
		
		mvarCn.Execute(mvarSQL)
		mvarRetorno = 0
		
' Reached on success, on the 15 and 45 outcomes, and after an error through Resume, so the probe
' recordset is closed on every path.
BDFim: 
		If Not mvarRsInc Is Nothing Then mvarRsInc.Close()
		mvarRsInc = Nothing
		Exit Sub
		
TrataErro: 
		CR_TrataErros(Err.Number, Err.Description, 0, "Método: Salva")
        mvarRetorno = 2

        Resume BDFim

    End Sub
	
	''' <summary>
	''' Shared by MontaSet and LeProximo to copy the row under the cursor. Null ias columns become
	''' an empty string or 0, while the two TRN_ATRIBUTO columns are assigned directly.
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
		
		matrDenominacao = mvarDset.Fields("atrDenominacao").Value
		matrTipoAtributo = mvarDset.Fields("atrTipoAtributo").Value
		
		If IsDBNull(mvarDset.Fields("iasCodEmpresa").Value) Then
			miasCodEmpresa = ""
		Else
			miasCodEmpresa = mvarDset.Fields("iasCodEmpresa").Value
		End If
		
		If IsDBNull(mvarDset.Fields("iasCodIdent").Value) Then
			miasCodIdent = ""
		Else
			miasCodIdent = mvarDset.Fields("iasCodIdent").Value
		End If
		
		If IsDBNull(mvarDset.Fields("iasNroSequencial").Value) Then
			miasNroSequencial = 0
		Else
			miasNroSequencial = mvarDset.Fields("iasNroSequencial").Value
		End If
		
		If IsDBNull(mvarDset.Fields("iasAbreParentese").Value) Then
			miasAbreParentese = 0
		Else
			miasAbreParentese = mvarDset.Fields("iasAbreParentese").Value
		End If
		
		If IsDBNull(mvarDset.Fields("iasCodAtributo").Value) Then
			miasCodAtributo = 0
		Else
			miasCodAtributo = mvarDset.Fields("iasCodAtributo").Value
		End If
		
		If IsDBNull(mvarDset.Fields("iasCondicao").Value) Then
			miasCondicao = 0
		Else
			miasCondicao = mvarDset.Fields("iasCondicao").Value
		End If
		
		If IsDBNull(mvarDset.Fields("iasValorAtributo").Value) Then
			miasValorAtributo = ""
		Else
			miasValorAtributo = mvarDset.Fields("iasValorAtributo").Value
		End If
		
		If IsDBNull(mvarDset.Fields("iasFechaParentese").Value) Then
			miasFechaParentese = 0
		Else
			miasFechaParentese = mvarDset.Fields("iasFechaParentese").Value
		End If
		
		If IsDBNull(mvarDset.Fields("iasLigacao").Value) Then
			miasLigacao = 0
		Else
			miasLigacao = mvarDset.Fields("iasLigacao").Value
		End If
		
		mvarRetorno = 0
		
Exit Sub

TrataErro: 
		CR_TrataErros(Err.Number, Err.Description, 0, "Método: MoveDados")
		mvarRetorno = 2
		
	End Sub
	
	''' <summary>
	''' Deletes the single row with the current key. A key that matches nothing still leaves Retorno
	''' at 0, because the DELETE runs without error.
	''' </summary>
	Public Sub Exclui()
		
		Dim mvarSQL As String
		
		On Error GoTo TrataErro
		
		'Inicializando a String do SQL
		mvarSQL = ""
		
		mvarSQL = "DELETE FROM RES_IDENT_ATR "
		mvarSQL = mvarSQL & " WHERE iasCodEmpresa='" & Replace(miasCodEmpresa, "'", "''") & "'"
		mvarSQL = mvarSQL & " AND iasCodIdent='" & Replace(miasCodIdent, "'", "''") & "'"
		mvarSQL = mvarSQL & " AND iasNroSequencial=" & miasNroSequencial
		
		mvarCn.Execute(mvarSQL)
		
		mvarRetorno = 0
		
Exit Sub

TrataErro: 
		CR_TrataErros(Err.Number, Err.Description, 0, "Método: Exclui")
		mvarRetorno = 2
		
	End Sub
	
	''' <summary>
	''' Under Resume Next any error is skipped, so Retorno is set only by the two checks below or by
	''' sMoveDados.
	''' </summary>
	Public Sub LeProximo()
		
		On Error Resume Next
		
		If mvarDset Is Nothing Then
			mvarRetorno = 1
			Exit Sub
		End If
		
		mvarDset.MoveNext()
		' Moving past the last row sets Retorno to 1, which is the caller's signal to stop
		' looping.
		If mvarDset.EOF Then
			mvarRetorno = 1
			Exit Sub
		End If
		
		sMoveDados()
		
	End Sub
	
	Private Sub Class_Initialize_VB6()
		
	End Sub
	
	''' <summary>
	''' Closes only the recordset opened by MontaSet; errors such as closing an already closed
	''' recordset are ignored.
	''' </summary>
	Private Sub Class_Terminate_VB6()
		
		On Error Resume Next
		
		If Not mvarDset Is Nothing Then
			mvarDset.Close()
		End If
		
		mvarDset = Nothing
		
	End Sub
	
	Public Sub New()
		MyBase.New()
		mvarCn = Nothing
		mvarDset = Nothing
		miasCodEmpresa = ""
		miasCodIdent = ""
		miasValorAtributo = ""
		matrDenominacao = ""
		Class_Initialize_VB6()
	End Sub
	
	Public Sub Dispose() Implements System.IDisposable.Dispose
		Dispose(True)
		GC.SuppressFinalize(Me)
	End Sub
	
	''' <summary>
	''' The disposing flag is not consulted, so calling Dispose always runs the same cleanup.
	''' </summary>
	Protected Overridable Sub Dispose(ByVal disposing As Boolean)
		Class_Terminate_VB6()
	End Sub
End Class
