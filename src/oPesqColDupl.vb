' Searches people by PIS or identity number across PESSOA_FISICA, MATRICULA_EXTERNA and
' PESSOA_PESS, exposes the current match through properties, and inserts or updates a
' MATRICULA_EXTERNA row identified by five key columns. Callers assign BD and TipoBanco first;
' MontaSet runs the search, sMoveDados copies the current row into the fields, and LeProximo
' advances through the rest. When the loaded status is "3", MontaSetC fetches the termination date
' from PESSOA_FIS_FUNC for the person just loaded. Writing needs BuscaChave first, which records
' whether the key exists so Salva can choose INSERT or UPDATE. Every outcome is reported through
' Retorno.
Option Strict Off
Option Explicit On

Imports VBLibrary.VB6Methods

Friend Class oPesqColDupl
	Implements System.IDisposable
	''' <summary>
	''' Set by BuscaChave and read by Salva, so it reflects the key as it was at the last BuscaChave
	''' call; changing key properties afterwards does not refresh it.
	''' </summary>
	Private mvarChaveExiste As Boolean = False 'local copy
	''' <summary>
	''' Gate for Salva: becomes True only after BuscaChave's query succeeds, and an error in
	''' BuscaChave resets it to False.
	''' </summary>
	Private mvarBuscaChave As Boolean = False 'local copy
	Private mvarCn As ADODB.Connection = Nothing 'local copy
	''' <summary>
	''' Open search result that LeProximo walks; it is closed when MontaSet runs again and at
	''' teardown.
	''' </summary>
	Private mvarDset As ADODB.Recordset = Nothing 'local copy
	''' <summary>
	''' Separate recordset for the termination date, so loading it leaves the cursor in mvarDset
	''' where it was.
	''' </summary>
	Private mvarDsetC As ADODB.Recordset 'local copy
	''' <summary>
	''' Status codes set in this class: 0 success, 1 no row or end of set, 2 missing setup or error,
	''' and 15 or 45 from Salva's mode checks.
	''' </summary>
	Private mvarRetorno As Short 'local copy
	Private mvarTotalSet As Boolean 'local copy
	Private mvarOrdemSet As Short 'local copy
	''' <summary>
	''' -1 means the type was not informed; MontaSet, MontaSetC and BuscaChave stop until TipoBanco
	''' assigns another value, which is not otherwise read here.
	''' </summary>
	Private mvarTipoBanco As Short = -1 'local copy
	''' <summary>
	''' Concatenated directly before the table name in BuscaChave and Salva, so a non-empty value
	''' must carry its own separator.
	''' </summary>
	Private mvarBDEsquema As String = "" 'local copy
	
	''' <summary>
	''' CodEmpresa, NroFilialChave, CodAgrupMatr, Candidato and NroMatrExterno together form the key
	''' used by BuscaChave and by Salva's UPDATE; the remaining mte fields are data columns.
	''' </summary>
	Private mmteCodEmpresa As String = ""
	Private mmteNroFilialChave As Short
	Private mmteCodAgrupMatr As String = ""
	Private mmteCandidato As Short
	Private mmteNroMatrExterno As Integer
	Private mmteCodPessoa As Integer
	Private mmteNomeExtenso As String = ""
	Private mmteNroFilial As Short
	Private mmteUltSituacao As String = ""
	Private mmteReserva As String = ""
	
	''' <summary>
	''' Filled only by sMoveDadosC, and reset to "" when MontaSetC finds no employee row.
	''' </summary>
	Private mpffDtRescisao As String = ""
	
	Private mpesTipoPessoa As String = ""
	
	Public Property CodEmpresa() As String
		Get
			
			CodEmpresa = mmteCodEmpresa
			
		End Get
		Set(ByVal Value As String)
			
			mmteCodEmpresa = Value
			
		End Set
	End Property
	
	
	Public Property NroFilialChave() As Short 
		Get
			
			NroFilialChave = mmteNroFilialChave
			
		End Get
		Set(ByVal Value As Short)
			
			mmteNroFilialChave = Value
			
		End Set
	End Property
	
	
	Public Property CodAgrupMatr() As String
		Get
			
			CodAgrupMatr = mmteCodAgrupMatr
			
		End Get
		Set(ByVal Value As String)
			
			mmteCodAgrupMatr = Value
			
		End Set
	End Property
	
	
	Public Property Candidato() As Short 
		Get
			
			Candidato = mmteCandidato
			
		End Get
		Set(ByVal Value As Short)
			
			mmteCandidato = Value
			
		End Set
	End Property
	
	
	Public Property NroMatrExterno() As Integer
		Get
			
			NroMatrExterno = mmteNroMatrExterno
			
		End Get
		Set(ByVal Value As Integer)
			
			mmteNroMatrExterno = Value
			
		End Set
	End Property
	
	
	Public Property CodPessoa() As Integer
		Get
			
			CodPessoa = mmteCodPessoa
			
		End Get
		Set(ByVal Value As Integer)
			
			mmteCodPessoa = Value
			
		End Set
	End Property
	
	
	Public Property NomeExtenso() As String
		Get
			
			NomeExtenso = mmteNomeExtenso
			
		End Get
		Set(ByVal Value As String)
			
			mmteNomeExtenso = Value
			
		End Set
	End Property
	
	
	Public Property NroFilial() As Short 
		Get
			
			NroFilial = mmteNroFilial
			
		End Get
		Set(ByVal Value As Short)
			
			mmteNroFilial = Value
			
		End Set
	End Property
	
	
	''' <summary>
	''' A blank value is saved as "1" by Salva, and a loaded value of "3" triggers the termination
	''' date lookup.
	''' </summary>
	Public Property UltSituacao() As String
		Get
			
			UltSituacao = mmteUltSituacao
			
		End Get
		Set(ByVal Value As String)
			
			mmteUltSituacao = Value
			
		End Set
	End Property
	
	Public Property DtRescisao() As String
		Get
			
			DtRescisao = mpffDtRescisao
			
		End Get
		Set(ByVal Value As String)
			
			mpffDtRescisao = Value
			
		End Set
	End Property
	
	Public Property TipoPessoa() As String
		Get
			
			TipoPessoa = mpesTipoPessoa
			
		End Get
		Set(ByVal Value As String)
			
			mpesTipoPessoa = Value
			
		End Set
	End Property
	
	Public Property Reserva() As String
		Get
			
			Reserva = mmteReserva
			
		End Get
		Set(ByVal Value As String)
			
			mmteReserva = Value
			
		End Set
	End Property
	
	
	''' <summary>
	''' Assigning the connection also sets mvarTotalSet to True.
	''' </summary>
	Public Property BD() As ADODB.Connection
		Get
			
			BD = mvarCn
			
		End Get
		Set(ByVal Value As ADODB.Connection)
			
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
	''' Reads pffDtRescisao for the current CodPessoa into DtRescisao; called from sMoveDados, which
	''' afterwards overwrites Retorno with its own result.
	''' </summary>
	Public Sub MontaSetC()
		
		Dim mObjSql As String
		
		' These checks come before On Error, so setup problems are reported by message box and
		' Retorno 2 rather than through the error handler.
		If mvarCn Is Nothing Then
			MsgBox6("oPesqColDupl:Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: MontaSet")
			mvarRetorno = 2
			Exit Sub
		End If
		
		If mvarTipoBanco = - 1 Then
			MsgBox6("oPesqColDupl:Tipo do Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: MontaSet")
			mvarRetorno = 2
			Exit Sub
		End If
		
		On Error GoTo MontaSetErr
		
		'Fechamento à primeira instância do SET
		If Not mvarDsetC Is Nothing Then
			mvarDsetC.Close()
			mvarDsetC = Nothing
		End If
		
		mObjSql = "SELECT pffDtRescisao "
		mObjSql = mObjSql & " FROM PESSOA_FIS_FUNC WHERE "
		mObjSql = mObjSql & " pffCodPessoa = " & mmteCodPessoa
		
		mvarDsetC = mvarCn.Execute(mObjSql, , 0)
		' Clearing the date keeps a value loaded for an earlier person from showing for this one.
		If mvarDsetC.EOF Then
			mpffDtRescisao = ""
			mvarRetorno = 1
			Exit Sub
		End If
		
		sMoveDadosC()
		
		Exit Sub
		
MontaSetErr: 
		oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: MontaSet")
		mvarRetorno = 2
		
	End Sub
	
	''' <summary>
	''' Returns every matching row; the first is loaded here and LeProximo loads the others.
	''' </summary>
	Public Sub MontaSet()
		
		Dim mObjSql As String
		
		If mvarCn Is Nothing Then
			MsgBox6("oPesqColDupl:Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: MontaSet")
			mvarRetorno = 2
			Exit Sub
		End If
		
		If mvarTipoBanco = - 1 Then
			MsgBox6("oPesqColDupl:Tipo do Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: MontaSet")
			mvarRetorno = 2
			Exit Sub
		End If
		
		On Error GoTo MontaSetErr
		
		'Fechamento à primeira instância do SET
		If Not mvarDset Is Nothing Then
			mvarDset.Close()
			mvarDset = Nothing
		End If
		
		mObjSql = "SELECT mteCodPessoa, mteCodEmpresa, mteNroFilial, mteNroMatrExterno, mteUltSituacao, mteCandidato, pesTipoPessoa "
		mObjSql = mObjSql & " FROM PESSOA_FISICA, MATRICULA_EXTERNA, PESSOA_PESS WHERE "
		mObjSql = mObjSql & " pfiCodPessoa = mteCodPessoa"
		mObjSql = mObjSql & " AND pfiCodPessoa = pesCodPessoa"
		' Both numbers given: a row matches on either. One given: only that condition is added.
		' Neither: no filter, so every joined row is returned. Example: PIS "123" with an empty RG
		' adds only the PIS condition.
		If I_sCodPIS <> "" And I_sCodRG <> "" Then
			' Doubling single quotes keeps each value inside its SQL string literal.
			mObjSql = mObjSql & " AND (pfiPISNumeroDigito = '" & Replace(I_sCodPIS, "'", "''") & "' OR pfiDINumero = '" & Replace(I_sCodRG, "'", "''") & "')"
		Else
			If I_sCodPIS <> "" Then
				mObjSql = mObjSql & " AND pfiPISNumeroDigito = '" & Replace(I_sCodPIS, "'", "''") & "'"
			End If
			If I_sCodRG <> "" Then
				mObjSql = mObjSql & " AND pfiDINumero = '" & Replace(I_sCodRG, "'", "''") & "'"
			End If
		End If
		
		mvarDset = mvarCn.Execute(mObjSql, , 0)
		' On an empty result Retorno is 1 and the properties keep their previous values.
		If mvarDset.EOF Then
			mvarRetorno = 1
			Exit Sub
		End If
		
		sMoveDados()
		
		Exit Sub
		
MontaSetErr: 
		oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: MontaSet")
		mvarRetorno = 2
		
	End Sub
	
	
	''' <summary>
	''' Checks whether a MATRICULA_EXTERNA row with the five key values exists and records the
	''' answer for Salva.
	''' </summary>
	Public Function BuscaChave() As Boolean
		
		Dim mObjSql As String
		Dim mDset As ADODB.Recordset
		
		'Testa se o Banco foi definido
		If mvarTipoBanco = - 1 Then
			MsgBox6("oPesqColDupl:Tipo do Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: BuscaChave")
			Exit Function
		End If
		
		On Error GoTo BuscaChaveErr
		
		'--- Define o Objeto SQL
		
		mObjSql = "SELECT * FROM " & mvarBDEsquema & "MATRICULA_EXTERNA"
		
		'--- Monta o WHERE para a pesquisa
		mObjSql = mObjSql & " WHERE "
		
		mObjSql = mObjSql & " mteCodEmpresa ='" & Replace(mmteCodEmpresa, "'", "''") & "'"
		mObjSql = mObjSql & " AND mteNroFilialChave = " & mmteNroFilialChave
		mObjSql = mObjSql & " AND mteCodAgrupMatr ='" & Replace(mmteCodAgrupMatr, "'", "''") & "'"
		mObjSql = mObjSql & " AND mteCandidato = " & mmteCandidato
		mObjSql = mObjSql & " AND mteNroMatrExterno = " & mmteNroMatrExterno
		
		' The recordset is local and is closed at BuscaChaveFim on both the success and error
		' paths, since the handler resumes there.
		mDset = mvarCn.Execute(mObjSql, , 0)
		If mDset.EOF Then
			mvarChaveExiste = False
			BuscaChave = False
		Else
			mvarChaveExiste = True
			BuscaChave = True
		End If
		
		mvarBuscaChave = True
		
BuscaChaveFim: 
		
		If Not mDset Is Nothing Then
			mDset.Close()
		End If
		mDset = Nothing
		
		Exit Function
		
BuscaChaveErr: 
		oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: BuscaChave")
		mvarBuscaChave = False
		BuscaChave = False
		Resume BuscaChaveFim
		
	End Function
	
	''' <summary>
	''' pModo 1 requests an insert; any other value requests an update.
	''' </summary>
	Public Sub Salva(ByVal pModo As Short)
		
		Dim mObjSql As String
		Dim mModo As Short
		
		If mvarBuscaChave = False Then
			MsgBox6("oPesqColDupl:Método BuscaChave não executado!", MsgBoxStyle.Critical, "Método: Salva")
			mvarRetorno = 2
			Exit Sub
		End If
		
		On Error GoTo SalvaErr
		
		' Key absent and pModo 1 inserts; absent with another mode sets Retorno 45 without SQL;
		' present and pModo 1 sets 15; present otherwise updates. Example: BuscaChave returned
		' True, then Salva(1) gives 15.
		If mvarChaveExiste = False Then
			If pModo = 1 Then
				mModo = 1
			Else
				'Se o registro não existe e o MODO for update
				mvarRetorno = 45
				Exit Sub
			End If
		Else
			If pModo = 1 Then
				'Se o registro já existe e o MODO for insert
				mvarRetorno = 15
				Exit Sub
			Else
				mModo = 0
			End If
		End If
		
		' The default also changes what UltSituacao returns afterwards.
		If Trim(mmteUltSituacao) = "" Then
			mmteUltSituacao = "1"
		End If
		
		If mModo = 1 Then
			mObjSql = "INSERT INTO " & mvarBDEsquema & "MATRICULA_EXTERNA("
			
			mObjSql = mObjSql & "mteCodEmpresa,"
			mObjSql = mObjSql & "mteNroFilialChave,"
			mObjSql = mObjSql & "mteCodAgrupMatr,"
			mObjSql = mObjSql & "mteCandidato,"
			mObjSql = mObjSql & "mteNroMatrExterno,"
			mObjSql = mObjSql & "mteCodPessoa,"
			mObjSql = mObjSql & "mteNomeExtenso,"
			mObjSql = mObjSql & "mteNroFilial,"
			mObjSql = mObjSql & "mteUltSituacao,"
			mObjSql = mObjSql & "mteReserva)"
			
			mObjSql = mObjSql & " VALUES ("
			
			mObjSql = mObjSql & "'" & Replace(mmteCodEmpresa, "'", "''") & "',"
			mObjSql = mObjSql & mmteNroFilialChave & ","
			mObjSql = mObjSql & "'" & Replace(mmteCodAgrupMatr, "'", "''") & "',"
			mObjSql = mObjSql & mmteCandidato & ","
			mObjSql = mObjSql & mmteNroMatrExterno & ","
			mObjSql = mObjSql & mmteCodPessoa & ","
			' Name and Reserva go through oLib.CR_fCheckTexto rather than the quote-doubling
			' Replace used for the other text columns.
			mObjSql = mObjSql & "'" & oLib.CR_fCheckTexto(mmteNomeExtenso) & "',"
			mObjSql = mObjSql & mmteNroFilial & ","
			mObjSql = mObjSql & "'" & Replace(mmteUltSituacao, "'", "''") & "',"
			mObjSql = mObjSql & "'" & oLib.CR_fCheckTexto(mmteReserva) & "')"
		Else
			' Only the non-key columns are changed; the five key values just locate the row.
			mObjSql = "UPDATE " & mvarBDEsquema & "MATRICULA_EXTERNA SET "
			mObjSql = mObjSql & "mteCodPessoa = " & mmteCodPessoa & ","
			mObjSql = mObjSql & "mteNomeExtenso ='" & oLib.CR_fCheckTexto(mmteNomeExtenso) & "',"
			mObjSql = mObjSql & "mteNroFilial = " & mmteNroFilial & ","
			mObjSql = mObjSql & "mteUltSituacao ='" & Replace(mmteUltSituacao, "'", "''") & "',"
			mObjSql = mObjSql & "mteReserva ='" & oLib.CR_fCheckTexto(mmteReserva) & "'"
			mObjSql = mObjSql & " WHERE "
			
			mObjSql = mObjSql & " mteCodEmpresa ='" & Replace(mmteCodEmpresa, "'", "''") & "'"
			mObjSql = mObjSql & " AND mteNroFilialChave = " & mmteNroFilialChave
			mObjSql = mObjSql & " AND mteCodAgrupMatr ='" & Replace(mmteCodAgrupMatr, "'", "''") & "'"
			mObjSql = mObjSql & " AND mteCandidato = " & mmteCandidato
			mObjSql = mObjSql & " AND mteNroMatrExterno = " & mmteNroMatrExterno
		End If
		
		' Retorno becomes 0 only after Execute completes; mvarChaveExiste is not updated after an
		' insert, so another Salva(1) without a new BuscaChave still takes the insert path.
		mvarCn.Execute(mObjSql)
		mvarRetorno = 0
SalvaFim: 
		
		Exit Sub
		
SalvaErr: 
		oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: Salva")
		mvarRetorno = 2
		Resume SalvaFim
		
	End Sub
	
	''' <summary>
	''' Copies the termination date from the current row of mvarDsetC, mapping NULL to "".
	''' </summary>
	Private Sub sMoveDadosC()
		
		On Error GoTo MoveDadosErr1
		
		'Verifica se o SET está vazio
		If mvarDsetC Is Nothing Then
			mvarRetorno = 1
			Exit Sub
		End If
		
		If mvarDsetC.EOF Then
			mvarRetorno = 1
			Exit Sub
		End If
		
		If IsDBNull(mvarDsetC.Fields("pffDtRescisao").Value) Then
			mpffDtRescisao = ""
		Else
			' With Option Strict Off the field value is converted implicitly to String, so a date
			' takes the current culture's text format.
			mpffDtRescisao = mvarDsetC.Fields("pffDtRescisao").Value
		End If
		
		mvarRetorno = 0
		
		Exit Sub
		
MoveDadosErr1: 
		oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: MoveDados")
		mvarRetorno = 2
		
	End Sub
	
	''' <summary>
	''' Copies the current mvarDset row into the fields; NroFilialChave, CodAgrupMatr, NomeExtenso
	''' and Reserva are not in the query and keep earlier values.
	''' </summary>
	Private Sub sMoveDados()
		
		On Error GoTo MoveDadosErr1
		
		'Verifica se o SET está vazio
		If mvarDset Is Nothing Then
			mvarRetorno = 1
			Exit Sub
		End If
		
		If mvarDset.EOF Then
			mvarRetorno = 1
			Exit Sub
		End If
		
		If IsDBNull(mvarDset.Fields("MteCodPessoa").Value) Then
			mmteCodPessoa = CInt("")
		Else
			mmteCodPessoa = mvarDset.Fields("MteCodPessoa").Value
		End If
		If IsDBNull(mvarDset.Fields("mteCodEmpresa").Value) Then
			mmteCodEmpresa = ""
		Else
			mmteCodEmpresa = mvarDset.Fields("mteCodEmpresa").Value
		End If
		If IsDBNull(mvarDset.Fields("mteCandidato").Value) Then
			mmteCandidato = 0
		Else
			mmteCandidato = mvarDset.Fields("mteCandidato").Value
		End If
		If IsDBNull(mvarDset.Fields("mteNroMatrExterno").Value) Then
			mmteNroMatrExterno = 0
		Else
			mmteNroMatrExterno = mvarDset.Fields("mteNroMatrExterno").Value
		End If
		If IsDBNull(mvarDset.Fields("mteNroFilial").Value) Then
			mmteNroFilial = 0
		Else
			mmteNroFilial = mvarDset.Fields("mteNroFilial").Value
		End If
		If IsDBNull(mvarDset.Fields("mteUltSituacao").Value) Then
			mmteUltSituacao = ""
		Else
			mmteUltSituacao = mvarDset.Fields("mteUltSituacao").Value
		End If
		
		' Runs after CodPessoa is assigned because MontaSetC filters on it; for other statuses
		' DtRescisao keeps whatever it held before.
		If mmteUltSituacao = "3" Then
			Call MontaSetC()
		End If
		
		If IsDBNull(mvarDset.Fields("pesTipoPessoa").Value) Then
			mpesTipoPessoa = ""
		Else
			mpesTipoPessoa = mvarDset.Fields("pesTipoPessoa").Value
		End If
		
		' Overwrites any Retorno that MontaSetC set, including 1 for a missing employee row.
		mvarRetorno = 0
		
		Exit Sub
		
MoveDadosErr1: 
		oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: MoveDados")
		mvarRetorno = 2
		
	End Sub
	
	
	''' <summary>
	''' With On Error Resume Next, failures do not raise and execution continues, so callers must
	''' read Retorno to know whether a row was loaded.
	''' </summary>
	Public Sub LeProximo()
		
		On Error Resume Next
		
		'Se o SET estiver vazio
		If mvarDset Is Nothing Then
			mvarRetorno = 1
			Exit Sub
		End If
		
		'Lê o próximo
		mvarDset.MoveNext()
		
		'Se for fim do conjunto sai
		If mvarDset.EOF Then
			mvarRetorno = 1
			Exit Sub
		End If
		
		Call sMoveDados()
		
	End Sub
	
	
	Private Sub Class_Initialize_VB6()
		
	End Sub
	
	
	''' <summary>
	''' Closes both recordsets; the connection assigned through BD is left open.
	''' </summary>
	Private Sub Class_Terminate_VB6()
		
		On Error Resume Next
		
		'Destrói o objeto SET
		If Not mvarDset Is Nothing Then
			mvarDset.Close()
		End If
		mvarDset = Nothing
		
		If Not mvarDsetC Is Nothing Then
			mvarDsetC.Close()
		End If
		mvarDsetC = Nothing
		
	End Sub
	
	Public Sub New()
		MyBase.New()
		Class_Initialize_VB6()
	End Sub
	Public Overloads Sub Dispose() Implements System.IDisposable.Dispose
		Dispose(True)
		System.GC.SuppressFinalize(Me)
	End Sub
	''' <summary>
	''' The disposing flag is not consulted; the same cleanup runs either way.
	''' </summary>
	Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
		Class_Terminate_VB6()
	End Sub
End Class
