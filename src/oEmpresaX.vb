' Loads, checks and saves rows of the EMPRESA table, and rebuilds a company's ESTACAO_TRABALHO
' rows, over an ADO connection given through BD. MontaSet opens a recordset of companies ordered
' by code, sMoveDados copies the current row into the fields behind the properties, and LeProximo
' steps forward, so callers loop while Retorno is 0. Salva writes the fields back as an INSERT or
' UPDATE chosen by its mode and by whether the code already exists. Setting BD also sets TotalSet
' to True, so TotalSet False must come after BD to restrict MontaSet to one company.
Option Strict Off
Option Explicit On

Friend Class oEmpresaX
	Implements System.IDisposable

	'------------------------------------------------------------
	'Data da última revisão: 03/07/2004
	'Versao: 8 (acompanhar a versão do aplicativo)
	'------------------------------------------------------------
	
	Dim mvarCn As ADODB.Connection 'local copy
	''' <summary>
	''' Recordset kept open between MontaSet and LeProximo; sMoveDados reads its current row.
	''' </summary>
	Dim mvarDset As ADODB.Recordset
	''' <summary>
	''' 0 done, 1 no row or end of recordset, 2 failure; Salva also returns 15 and 45 when its mode
	''' conflicts with whether the company exists.
	''' </summary>
	Dim mvarRetorno As Short 'guarda o valor de retorno ao chamador
	Dim mvarTotalSet As Boolean
	Dim mvarTipoBanco As Short
	Dim mvarNroRegs As Integer
	' Variáveis com os valores do objeto
	Dim mempCodEmpresa As String
	Dim mempRazaoSocial As String
	Dim mempNomeFantasia As String
	Dim mempTipoEmpresa As String
	Dim mempCodEmpresaMae As String
	Dim mempNroLicenca As Integer
    Dim mempNroEstacoes As Short
	Dim mempReserva As String
	
	'****************
	'Propriedades (funções de acesso a atributos do obj.)
	'****************

	'---------- CodEmpresa ------------
	Public Property CodEmpresa() As String
		Get 
			CodEmpresa = mempCodEmpresa
		End Get
		Set(Value As String)
			mempCodEmpresa = Value
		End Set
	End Property
	'------------------------------------

	'---------- RazaoSocial ------------
	Public Property RazaoSocial() As String
		Get 
			RazaoSocial = mempRazaoSocial
		End Get
		Set(Value As String)
			mempRazaoSocial = Value
		End Set
	End Property
	'------------------------------------

	'---------- NomeFantasia ------------
	Public Property NomeFantasia() As String
		Get 
			NomeFantasia = mempNomeFantasia
		End Get
		Set(Value As String)
			mempNomeFantasia = Value
		End Set
	End Property
	'------------------------------------

	'---------- TipoEmpresa ------------
	Public Property TipoEmpresa() As String
		Get 
			TipoEmpresa = mempTipoEmpresa
		End Get
		Set(Value As String)
			mempTipoEmpresa = Value
		End Set
	End Property
	'------------------------------------

	'---------- CodEmpresaMae ------------
	Public Property CodEmpresaMae() As String
		Get 
			CodEmpresaMae = mempCodEmpresaMae
		End Get
		Set(Value As String)
			mempCodEmpresaMae = Value
		End Set
	End Property
	'------------------------------------

	'---------- NroLicenca ------------
	Public Property NroLicenca() As Integer
		Get 
			NroLicenca = mempNroLicenca
		End Get
		Set(Value As Integer)
			mempNroLicenca = Value
		End Set
	End Property
	'------------------------------------

	'---------- NroEstacoes ------------
	Public Property NroEstacoes() As Short
        Get
            NroEstacoes = mempNroEstacoes
        End Get
        Set(ByVal value As Short)
            mempNroEstacoes = Value
        End Set
	End Property
	'------------------------------------

	'---------- Reserva ------------
	Public Property Reserva() As String
		Get 
			Reserva = mempReserva
		End Get
		Set(Value As String)
			mempReserva = Value
		End Set
	End Property
	'------------------------------------
	
	' ***************************************************************************
	'          PROPRIEDADES AUXILIARES: DE USO INTERNO DE CLASSE, PADRAO
	' ***************************************************************************
	
	Public Property BD() As ADODB.Connection
		
		Get 
			BD = mvarCn
		End Get
		Set (Value As ADODB.Connection)
			' Assigning a connection switches MontaSet to all companies; TotalSet False afterwards
			' restores the filter by CodEmpresa.
			mvarCn = Value
			mvarTotalSet = True
		End Set
	End Property
	Public ReadOnly Property Retorno() As Short
		
		Get 
			Retorno = mvarRetorno
		End Get
	End Property
	Public ReadOnly Property NroRegistros() As Integer
		
		Get 
			NroRegistros = mvarNroRegs
		End Get
	End Property
	Public WriteOnly Property TotalSet() As Boolean
		
		Set (Value As Boolean)
			mvarTotalSet = Value
		End Set
	End Property
	Public WriteOnly Property TipoBanco() As Short
		
		Set (Value As Short)
			mvarTipoBanco = Value
		End Set
	End Property
	
	
	
	''' <summary>
	''' Without BD a message box is shown and 2 returned before any error handler is active.
	''' </summary>
	Public Sub MontaSet()
		Dim mstrSQL As String
		
		mstrSQL = ""
		If mvarCn Is Nothing Then 
			VBLibrary.VB6Methods.MsgBox6("oEmpresa:Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: MontaSet")
			mvarRetorno = 2
			Exit Sub
		End If
		
		On Error GoTo TrataErro
        If Not mvarDset Is Nothing Then mvarDset.Close()
		
		mstrSQL = "SELECT * FROM EMPRESA WHERE "
		If Not mvarTotalSet Then
			' Replace doubles each single quote so the code stays one SQL literal, as A'B becomes
			' 'A''B'; the trailing AND joins it to the reserve condition, which is all the WHERE
			' holds when TotalSet is True.
			mstrSQL = mstrSQL & " empCodEmpresa='" & Replace(mempCodEmpresa, "'", "''") & "' AND "
		End If
		'A EMPRESA RESERVA NUNCA DEVERÁ SER CONSIDERADA
		mstrSQL = mstrSQL & " (empReserva Is Null Or empReserva <> '1')"
		' The condition above drops rows whose empReserva is '1' but keeps nulls; ordering by code
		' makes LeProximo walk the companies in code order.
		mstrSQL = mstrSQL & " ORDER BY EmpCodEmpresa"
		mvarDset = mvarCn.Execute(mstrSQL)
		' An empty result gives 1 and leaves the properties as they were; otherwise the first row
		' is loaded at once.
		If mvarDset.EOF Then
			mvarRetorno = 1
		Else
			sMoveDados()
		End If
		Exit Sub
		
TrataErro: 
		Call oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: MontaSet")
		mvarRetorno = 2
		
	End Sub
	
	''' <summary>
	''' True when EMPRESA holds any row at all, reserve rows included, since no filter is applied;
	''' on an error the answer is also True.
	''' </summary>
	Public Function ExisteEmpresa() As Boolean
		Dim mstrSQL As String
		Dim mRst As ADODB.Recordset
		
		On Error GoTo TrataErro
		ExisteEmpresa = False
		
		mstrSQL = ""
		
		mstrSQL = "SELECT * FROM EMPRESA "
		mRst = mvarCn.Execute(mstrSQL)
		
		If mRst.EOF Then
			ExisteEmpresa = False
		Else
			ExisteEmpresa = True
		End If
		
Final: 
		' The local recordset is closed only when open, on both the normal path and the error path
		' through Resume Final.
		If Not mRst Is Nothing Then If mRst.State = ADODB.ObjectStateEnum.adStateOpen Then mRst.Close()
		mRst = Nothing
		Exit Function
		
TrataErro: 
		Call oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: ExisteEmpresa")
		ExisteEmpresa = True
		Resume Final
		
	End Function
	
	''' <summary>
	''' Replaces the workstation rows of pCodEmp by deleting every row for that code and then
	''' inserting pNroEst new ones; it does not use the loaded fields.
	''' </summary>
	Public Sub SetTabEstacoes(ByVal pCodEmp As String, ByVal pNroEst As Short)
		Dim mstrSQL As String
		Dim i As Short
		
		mstrSQL = ""
		
		On Error GoTo TrataErro
		
		mstrSQL = "DELETE FROM ESTACAO_TRABALHO WHERE etbCodEmpresa='" & Replace(pCodEmp, "'", "''") & "'"
		mvarCn.Execute(mstrSQL,  , ADODB.CommandTypeEnum.adCmdText Or ADODB.ExecuteOptionEnum.adExecuteNoRecords)
		
		' Stations are numbered 1 to pNroEst, each with etbLogin 0 and etbLogout -1; pNroEst 3
		' gives stations 1, 2 and 3, while 0 or a negative count inserts none and leaves the
		' company with no rows.
		For i = 1 To pNroEst
			mstrSQL = "INSERT INTO ESTACAO_TRABALHO"
			mstrSQL = mstrSQL & "(etbCodEmpresa,etbNroEstacao,etbLogin,etbLogout)"
			mstrSQL = mstrSQL & "VALUES ("
			mstrSQL = mstrSQL & "'" & Replace(pCodEmp, "'", "''") & "',"
			mstrSQL = mstrSQL & CStr(i) & ",0,-1)"
			mvarCn.Execute(mstrSQL,  , ADODB.CommandTypeEnum.adCmdText Or ADODB.ExecuteOptionEnum.adExecuteNoRecords)
		Next 
		
		mvarRetorno = 0
		Exit Sub
		
TrataErro: 
		mvarRetorno = 2
		Call oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Método: SetTabEstacoes")
		
	End Sub
	
	''' <summary>
	''' pModo 1 asks for an insert and any other value for an update; the lookup by code decides
	''' whether the request fits, so pModo 1 for an existing code returns 15 and an update of a
	''' missing code returns 45, both writing nothing.
	''' </summary>
	Public Sub Salva(ByVal pModo As Short)
		Dim mstrSQL As String
		Dim mRst As ADODB.Recordset
		' Ends as 1 to insert and 0 to update.
		Dim mvarTem As Short
		'0-a empresa ainda não existe logo,deve ser incluída
		'1-a empresa já existe
		
		mstrSQL = ""
		
		On Error GoTo TrataErro
		
		mstrSQL = "SELECT empCodEmpresa FROM EMPRESA"
		mstrSQL = mstrSQL & " WHERE empCodEmpresa='" & Replace(mempCodEmpresa, "'", "''") & "'"
		mRst = mvarCn.Execute(mstrSQL)
		
		If mRst.EOF Then 'empCodEmpresa não existe
			If pModo = 1 Then
				mvarTem = 1
			Else
				mvarRetorno = 45
				GoTo Final
			End If
		Else 'a empresa já existe
			If pModo = 1 Then
				mvarRetorno = 15
				GoTo Final
			Else
				mvarTem = 0
			End If
		End If
		
		If mvarTem = 1 Then
			mstrSQL = "INSERT INTO EMPRESA "
			mstrSQL = mstrSQL & "(empCodEmpresa,empRazaoSocial,empNomeFantasia,"
			mstrSQL = mstrSQL & "empTipoEmpresa,empCodEmpresaMae,empNroLicenca,"
			mstrSQL = mstrSQL & "empNroEstacoes) VALUES ("
			mstrSQL = mstrSQL & "'" & Replace(mempCodEmpresa, "'", "''") & "',"
			' Razão social and nome fantasia go through oLib.CR_fCheckTexto while the other text
			' columns only have their quotes doubled; Reserva is not written.
			mstrSQL = mstrSQL & "'" & oLib.CR_fCheckTexto(mempRazaoSocial) & "',"
			mstrSQL = mstrSQL & "'" & oLib.CR_fCheckTexto(mempNomeFantasia) & "',"
			mstrSQL = mstrSQL & "'" & Replace(mempTipoEmpresa, "'", "''") & "',"
			mstrSQL = mstrSQL & "'" & Replace(mempCodEmpresaMae, "'", "''") & "',"
			mstrSQL = mstrSQL & CStr(mempNroLicenca) & ","
			mstrSQL = mstrSQL & CStr(mempNroEstacoes) & ")"
		Else
			' The code appears only in the WHERE, so an update cannot change a company's code.
			mstrSQL = "UPDATE EMPRESA "
			mstrSQL = mstrSQL & " SET empRazaoSocial='" & oLib.CR_fCheckTexto(mempRazaoSocial) & "',"
			mstrSQL = mstrSQL & "empNomeFantasia='" & oLib.CR_fCheckTexto(mempNomeFantasia) & "',"
			mstrSQL = mstrSQL & "empTipoEmpresa='" & Replace(mempTipoEmpresa, "'", "''") & "',"
			mstrSQL = mstrSQL & "empCodEmpresaMae='" & Replace(mempCodEmpresaMae, "'", "''") & "',"
			mstrSQL = mstrSQL & "empNroLicenca=" & CStr(mempNroLicenca) & ","
			mstrSQL = mstrSQL & "empNroEstacoes=" & CStr(mempNroEstacoes)
			mstrSQL = mstrSQL & " WHERE empCodEmpresa='" & Replace(mempCodEmpresa, "'", "''") & "'"
		End If
		mvarCn.Execute(mstrSQL,  , ADODB.CommandTypeEnum.adCmdText Or ADODB.ExecuteOptionEnum.adExecuteNoRecords)
		
		mvarRetorno = 0
		
Final: 
		' Both the GoTo Final exits and the error path close the lookup recordset here.
		If Not mRst Is Nothing Then If mRst.State = ADODB.ObjectStateEnum.adStateOpen Then mRst.Close()
		mRst = Nothing
		Exit Sub
		
TrataErro: 
		Call oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: Salva")
		mvarRetorno = 2
		Resume Final
		
	End Sub
	
	''' <summary>
	''' Copies the current row into the fields, turning each null into "" for text or 0 for numbers;
	''' other values convert implicitly to the field types under Option Strict Off.
	''' </summary>
	Private Sub sMoveDados()
		
		On Error GoTo TrataErro
		
		'Se não há registro associado...
		If mvarDset Is Nothing Then
			mvarRetorno = 1
			Exit Sub
		ElseIf mvarDset.EOF Then 
			mvarRetorno = 1
			Exit Sub
		End If
		
		'[1.1] > Cod da Empresa
		If IsDBNull(mvarDset.Fields("EmpCodEmpresa").Value) Then
			mempCodEmpresa = ""
		Else
			mempCodEmpresa = mvarDset.Fields("EmpCodEmpresa").Value
		End If
		'[1.2] > Razao Social
		If IsDBNull(mvarDset.Fields("empRazaoSocial").Value) Then
			mempRazaoSocial = ""
		Else
			mempRazaoSocial = mvarDset.Fields("empRazaoSocial").Value
		End If
		'[1.3] > Nome Fantasia
		If IsDBNull(mvarDset.Fields("empNomeFantasia").Value) Then
			mempNomeFantasia = ""
		Else
			mempNomeFantasia = mvarDset.Fields("empNomeFantasia").Value
		End If
		'[1.4] > Tipo Empresa
		If IsDBNull(mvarDset.Fields("empTipoEmpresa").Value) Then
			mempTipoEmpresa = ""
		Else
			mempTipoEmpresa = mvarDset.Fields("empTipoEmpresa").Value
		End If
		'[1.5] > Cod Empresa Mae
		If IsDBNull(mvarDset.Fields("empCodEmpresaMae").Value) Then
			mempCodEmpresaMae = ""
		Else
			mempCodEmpresaMae = mvarDset.Fields("empCodEmpresaMae").Value
		End If
		'[1.6] > Numero de Licenca
		If IsDBNull(mvarDset.Fields("empNroLicenca").Value) Then
			mempNroLicenca = 0
		Else
			mempNroLicenca = mvarDset.Fields("empNroLicenca").Value
		End If
		'[1.7] > Numero de Estacoes
		If IsDBNull(mvarDset.Fields("empNroEstacoes").Value) Then
			mempNroEstacoes = 0
		Else
			mempNroEstacoes = mvarDset.Fields("empNroEstacoes").Value
		End If
		'[1.8] > Reserva
		If IsDBNull(mvarDset.Fields("empReserva").Value) Then
			mempReserva = ""
		Else
			mempReserva = mvarDset.Fields("empReserva").Value
		End If
		mvarRetorno = 0
		Exit Sub
		
' Without Resume, a failure leaves the fields before the failing column with the new row and the
' later ones with old values.
TrataErro: 
		Call oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: MoveDados")
		mvarRetorno = 2
		
	End Sub
	
	Public Sub Exclui()
		
		On Error GoTo TrataErro
		mvarRetorno = 0
		Exit Sub
		
TrataErro: 
		Call oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: Exclui")
		mvarRetorno = 2
		
	End Sub
	
	Public Sub LeProximo()
		
		' Errors are skipped statement by statement, so a failed MoveNext goes on to the EOF test.
		On Error Resume Next
		
		' Without a prior MontaSet there is no recordset, giving the same 1 as the end of the
		' recordset.
		If mvarDset Is Nothing Then
			mvarRetorno = 1
		Else
			mvarDset.MoveNext()
			If mvarDset.EOF Then
				mvarRetorno = 1
			Else
				sMoveDados()
			End If
		End If
		
	End Sub
	

	Private Sub Class_Initialize_VB6()
	End Sub
	
	''' <summary>
	''' Only the recordset is closed; the connection given through BD is neither closed nor released
	''' here.
	''' </summary>
	Private Sub Class_Terminate_VB6()
		
		On Error Resume Next
		If Not mvarDset Is Nothing Then mvarDset.Close()
		mvarDset = Nothing
		
		'------------------------------------------------------------
		
	End Sub

    'Evento Initialize de classe foi atualizado para New.
    Public Sub New()
        MyBase.New()
		' Numeric fields stay at 0 and TotalSet at False until set; assigning BD turns TotalSet to
		' True.
		mvarCn = Nothing
		mvarDset = Nothing
		'Inicializa as variaveis
		mempCodEmpresa = ""
		mempRazaoSocial = ""
		mempNomeFantasia = ""
		mempTipoEmpresa = ""
		mempCodEmpresaMae = ""
		mempReserva = ""
        Class_Initialize_VB6()
    End Sub
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
	
	'Terminate substituído por Dispose.
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        ' The disposing flag is not read; the cleanup runs on every call and ignores its own
        ' errors.
        Class_Terminate_VB6()
    End Sub
End Class
