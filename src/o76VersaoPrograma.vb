' Reads and writes one row of SIS_VERSAO_PROGRAMA per program name, holding its version, size and
' timestamp in four properties. The caller sets BD and NomePrograma and calls MontaSet, which
' loads the matching row into the properties through sMoveDados. Alternatively the caller fills
' the properties and calls Salva, which updates the row if one exists and inserts one otherwise.
' Each of these calls reports its outcome in Retorno: 0 for success, 1 when no row matched, 2 on
' error. The recordset opened by MontaSet stays open in the object until the next MontaSet or
' finalization closes it.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports ADODB
Imports CR77Lib
Imports VBLibrary
Friend Class o76VersaoPrograma
	
	
	Dim mvarCn As ADODB.Connection
	Dim mvarDset As ADODB.Recordset
	Dim mvarRetorno As Short
	Dim mvarTotalSet As Boolean
	Dim mvarOrdemSet As Short
	
	Dim mvarTipoBanco As Short
	
	Dim mvpgNomePrograma As String
	Dim mvpgVersao As String
	Dim mvpgTamanho As Integer
	Dim mvpgDataHora As String
	
	Public Property NomePrograma() As String
		Get
			NomePrograma = mvpgNomePrograma
		End Get
		Set(ByVal Value As String)
			mvpgNomePrograma = Value
		End Set
	End Property
	
	Public Property VERSAO() As String
		Get
			VERSAO = mvpgVersao
		End Get
		Set(ByVal Value As String)
			mvpgVersao = Value
		End Set
	End Property
	
	Public Property Tamanho() As Integer
		Get
			Tamanho = mvpgTamanho
		End Get
		Set(ByVal Value As Integer)
			mvpgTamanho = Value
		End Set
	End Property
	
	Public Property DataHora() As String
		Get
			DataHora = mvpgDataHora
		End Get
		Set(ByVal Value As String)
			mvpgDataHora = Value
		End Set
	End Property
	
	Public Property BD() As ADODB.Connection
		Get
			BD = mvarCn
		End Get
		Set(ByVal value As ADODB.Connection)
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
		Set(ByVal value As Boolean)
			mvarTotalSet = Value
		End Set
	End Property
	
	Public WriteOnly Property TipoBanco() As Short
		Set(ByVal value As Short)
			mvarTipoBanco = Value
		End Set
	End Property
	
	Public WriteOnly Property OrdemSet() As Short
		Set(ByVal value As Short)
			mvarOrdemSet = Value
		End Set
	End Property
	
	Public Sub MontaSet()
		On Error GoTo TrataErro
		Dim vSQL As String
		
		If mvarCn Is Nothing Then
			VB6Methods.MsgBox6("oVersaoPrograma:Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: MontaSet")
			mvarRetorno = 2
			Exit Sub
		End If
		
		' Closes a recordset left open by an earlier MontaSet before replacing it, so repeated
		' loads do not keep old cursors open.
		If Not mvarDset Is Nothing AndAlso mvarDset.State = ADODB.ObjectStateEnum.adStateOpen Then
			mvarDset.Close()
		End If
		mvarDset = Nothing
		mvarDset = New ADODB.Recordset
		
		vSQL = "SELECT * FROM SIS_VERSAO_PROGRAMA"
		' Quotes are doubled so a name such as A'B stays one literal. The match uses the whole
		' NomePrograma, while Salva stores only its first 8 characters, so a longer name is found
		' here only when it is passed already cut to 8.
		vSQL = vSQL & " WHERE vpgNomePrograma ='" & Replace(mvpgNomePrograma, "'", "''") & "'"
		
		mvarDset = mvarCn.Execute(vSQL, , 0)
		
		If mvarDset.EOF Then
			mvarRetorno = 1
			Exit Sub
		End If
		
		' Success sets Retorno to 0 inside sMoveDados, which also overwrites NomePrograma with the
		' value stored in the row.
		sMoveDados()
		Exit Sub
		
TrataErro: 
		CR_TrataErros(Err.Number, Err.Description, 0, "Método: MontaSet")
		mvarRetorno = 2
	End Sub
	
	''' <summary>
	''' Salva keys on only the first 8 characters of NomePrograma, for example "ZENBETRA2024" is
	''' matched and stored as "ZENBETRA20". The lookup and both writes must use the same truncation to
	''' hit the same row.
	''' </summary>
	Public Sub Salva()
		On Error GoTo TrataErro
		Dim vsql As String
		Dim vRs As ADODB.Recordset
		Dim vExiste As Short
		
		vsql = "SELECT * FROM SIS_VERSAO_PROGRAMA"
		' Left keeps at most 8 characters: a 10-character name such as PROGRAMA01 becomes
		' PROGRAMA, and a name shorter than 8 is used whole.
		vsql = vsql & " WHERE vpgNomePrograma ='" & Replace(Left(mvpgNomePrograma, 8), "'", "''") & "'"
		
		vRs = mvarCn.Execute(vsql, , 0)
		
		' No row for the cut name means insert (vExiste 1); an existing row means update (vExiste
		' 0).
		If vRs.EOF Then
			vExiste = 1
		Else
			vExiste = 0
		End If
' Target of the error handler's retry, which rebuilds the write from the current vExiste. If the
' SELECT itself failed, vExiste is still its default 0, so the retry takes the UPDATE branch.
TrataInsert: 
		If vExiste = 1 Then
			vsql = "INSERT INTO SIS_VERSAO_PROGRAMA("
			vsql = vsql & "vpgNomePrograma,"
			vsql = vsql & "vpgVersao,"
			vsql = vsql & "vpgTamanho,"
			vsql = vsql & "vpgDataHora)"
			
			
			vsql = vsql & " VALUES ("
			vsql = vsql & "'" & Replace(Left(mvpgNomePrograma, 8), "'", "''") & "',"
			vsql = vsql & "'" & Replace(mvpgVersao, "'", "''") & "',"
			vsql = vsql & mvpgTamanho & ","
			' DataHora goes through CR_fCheckTexto rather than the quote doubling used for the
			' other text columns; Tamanho is spliced in unquoted as a number.
			vsql = vsql & "'" & CR_fCheckTexto(mvpgDataHora) & "')"
			
		Else
			vsql = "UPDATE SIS_VERSAO_PROGRAMA SET "
			vsql = vsql & "vpgVersao ='" & Replace(mvpgVersao, "'", "''") & "',"
			vsql = vsql & "vpgTamanho = " & mvpgTamanho & ","
			vsql = vsql & "vpgDataHora ='" & CR_fCheckTexto(mvpgDataHora) & "'"
			
			vsql = vsql & " WHERE "
			vsql = vsql & " vpgNomePrograma ='" & Replace(Left(mvpgNomePrograma, 8), "'", "''") & "'"
		End If
		
		mvarCn.Execute(vsql, , -1)
		
		mvarRetorno = 0
' Both success and the error path end here. The IsNothing test covers a SELECT that failed before
' vRs was assigned.
TrataFim: 
		If Not IsNothing(vRs) Then
			vRs.Close()
		End If
		vRs = Nothing
		Exit Sub
		
TrataErro: 
		' A return of 4 from CR_TrataErros retries the write; any other value sets Retorno to 2
		' and goes to cleanup.
		If CR_TrataErros(Err.Number, Err.Description, 0, "Método: Salva Programa: " & mvpgNomePrograma) = 4 Then
			Resume TrataInsert
		End If
		
		mvarRetorno = 2
		
		Resume TrataFim
		
	End Sub
	
	Private Sub sMoveDados()
		On Error GoTo TrataErro
		
		'Verifica se ha dados no recordset
		If mvarDset Is Nothing Then
			mvarRetorno = 1
			Exit Sub
		End If
		
		'Se não existe
		If mvarDset.EOF Then
			mvarRetorno = 1
			Exit Sub
		End If
		
		' Null columns become an empty string, or 0 for Tamanho, so the properties never hold
		' DBNull.
		If IsDBNull(mvarDset.Fields("vpgNomePrograma").Value) Then
			mvpgNomePrograma = ""
		Else
			mvpgNomePrograma = mvarDset.Fields("vpgNomePrograma").Value
		End If
		If IsDBNull(mvarDset.Fields("vpgVersao").Value) Then
			mvpgVersao = ""
		Else
			mvpgVersao = mvarDset.Fields("vpgVersao").Value
		End If
		If IsDBNull(mvarDset.Fields("vpgTamanho").Value) Then
			mvpgTamanho = 0
		Else
			mvpgTamanho = mvarDset.Fields("vpgTamanho").Value
		End If
		If IsDBNull(mvarDset.Fields("vpgDataHora").Value) Then
			mvpgDataHora = ""
		Else
			mvpgDataHora = mvarDset.Fields("vpgDataHora").Value
		End If
		
		mvarRetorno = 0
		
		Exit Sub
		
TrataErro: 
		CR_TrataErros(Err.Number, Err.Description, 0, "Método: MoveDados")
		mvarRetorno = 2
	End Sub
	
	
	Private Sub Class_Initialize_VB6()
		mvarCn = Nothing
		mvarDset = Nothing
		mvarTipoBanco = -1
	End Sub
	
	Private Sub Class_Terminate_VB6()
		On Error Resume Next
		' On Error Resume Next lets finalization continue if the recordset cannot be checked or
		' closed.
		If Not IsNothing(mvarDset) And mvarDset.State = ADODB.ObjectStateEnum.adStateOpen Then
			mvarDset.Close()
		End If
		
		mvarDset = Nothing
		
	End Sub
	
	Public Sub New()
		mvarTipoBanco = -1
		
		mvpgNomePrograma = ""
		mvpgVersao = ""
		mvpgDataHora = ""
		
		Class_Initialize_VB6()
	End Sub
	Protected Overrides Sub Finalize()
		Class_Terminate_VB6()
		MyBase.Finalize()
	End Sub
End Class
