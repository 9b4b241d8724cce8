Imports VBLibrary.VB6Methods

''' <summary>
''' Maps rows of the DEPENDENTE_SAL_FAMILIA_ADM table, keyed by dsaCodPreCad and dsaNroDepend, to
''' string and short properties, and reads, inserts, updates and deletes them through an ADO
''' connection supplied by the caller. The caller sets BD and TipoBanco, fills the key properties,
''' and then calls MontaSet to open a recordset and load its first row; LeProximo loads each further
''' row. Both go through sMoveDados, which copies the current row into the mdsa fields. Salva needs
''' a prior BuscaChave so it can choose between INSERT and UPDATE. Every operation reports its
''' outcome in Retorno: 0 for success, 1 for no row, 2 for an error, and 15 or 45 for a refused
''' save.
''' </summary>
Friend Class oDepSfAdm
	Implements System.IDisposable

    ''' <summary>
    ''' Set by BuscaChave to whether a row with the current key was found; Salva reads it to choose
    ''' between INSERT and UPDATE.
    ''' </summary>
    Private mvarChaveExiste As Boolean
	''' <summary>
	''' True only after BuscaChave finished its query without error; Salva refuses to run while it
	''' is False.
	''' </summary>
	Private mvarBuscaChave As Boolean

	Private mvarCn As ADODB.Connection
	''' <summary>
	''' Recordset opened by MontaSet and kept open so that LeProximo can step through it; it is
	''' closed on the next MontaSet or on Dispose.
	''' </summary>
	Private mvarDset As ADODB.Recordset

	''' <summary>
	''' Outcome code of the last operation, exposed through Retorno.
	''' </summary>
	Private mvarRetorno As Short

	Private mvarTotalSet As Boolean
	Private mvarOrdemSet As Short

	''' <summary>
	''' Starts at -1, meaning not set; it is passed to CR_FormatDataEdit to format date literals.
	''' </summary>
	Private mvarTipoBanco As Short
	''' <summary>
	''' Prefixed directly to the table name in every statement, so any non-empty value must already
	''' end with its separator; the constructor sets it empty.
	''' </summary>
	Private mvarBDEsquema As String


    ''' <summary>
    ''' First key column; every SELECT, UPDATE and DELETE filters on it.
    ''' </summary>
    Public Property CodPreCad() As String
        Get
            CodPreCad = mdsaCodPreCad
        End Get
        Set(ByVal Value As String)
            mdsaCodPreCad = Value
        End Set
    End Property
    ''' <summary>
    ''' Second key column; MontaSet treats 0 as "every dependent of CodPreCad".
    ''' </summary>
    Public Property NroDepend() As Short
        Get
            NroDepend = mdsaNroDepend
        End Get
        Set(ByVal Value As Short)
            mdsaNroDepend = Value
        End Set
    End Property
    Public Property Nacionalidade() As String
        Get
            Nacionalidade = mdsaNacionalidade
        End Get
        Set(ByVal Value As String)
            mdsaNacionalidade = Value
        End Set
    End Property
    Public Property LocalNascim() As String
        Get
            LocalNascim = mdsaLocalNascim
        End Get
        Set(ByVal Value As String)
            mdsaLocalNascim = Value
        End Set
    End Property
    Public Property EstadoNascim() As String
        Get
            EstadoNascim = mdsaEstadoNascim
        End Get
        Set(ByVal Value As String)
            mdsaEstadoNascim = Value
        End Set
    End Property
    Public Property Cartorio() As String
        Get
            Cartorio = mdsaCartorio
        End Get
        Set(ByVal Value As String)
            mdsaCartorio = Value
        End Set
    End Property
    Public Property NroRegistroDep() As String
        Get
            NroRegistroDep = mdsaNroRegistroDep
        End Get
        Set(ByVal Value As String)
            mdsaNroRegistroDep = Value
        End Set
    End Property
    Public Property NroLivroRegistro() As String
        Get
            NroLivroRegistro = mdsaNroLivroRegistro
        End Get
        Set(ByVal Value As String)
            mdsaNroLivroRegistro = Value
        End Set
    End Property
    Public Property NroFolhaRegistro() As String
        Get
            NroFolhaRegistro = mdsaNroFolhaRegistro
        End Get
        Set(ByVal Value As String)
            mdsaNroFolhaRegistro = Value
        End Set
    End Property
    ''' <summary>
    ''' Dates are held as strings: on insert, a blank value becomes NULL, and on update, any value
    ''' IsDate6 rejects becomes NULL.
    ''' </summary>
    Public Property DtEntrCertidao() As String
        Get
            DtEntrCertidao = mdsaDtEntrCertidao
        End Get
        Set(ByVal Value As String)
            mdsaDtEntrCertidao = Value
        End Set
    End Property
    Public Property DtBaixa() As String
        Get
            DtBaixa = mdsaDtBaixa
        End Get
        Set(ByVal Value As String)
            mdsaDtBaixa = Value
        End Set
    End Property
    Public Property Reserva() As String
        Get
            Reserva = mdsaReserva
        End Get
        Set(ByVal Value As String)
            mdsaReserva = Value
        End Set
    End Property
    Public Property DtSuspSF() As String
        Get
            DtSuspSF = mdsaDtSuspSF
        End Get
        Set(ByVal Value As String)
            mdsaDtSuspSF = Value
        End Set
    End Property
    Public Property DtReinSF() As String
        Get
            DtReinSF = mdsaDtReinSF
        End Get
        Set(ByVal Value As String)
            mdsaDtReinSF = Value
        End Set
    End Property
	''' <summary>
	''' Assigning a connection also sets mvarTotalSet to True.
	''' </summary>
	Public Property BD() As ADODB.Connection
		Get
			BD = mvarCn
		End Get
		Set(ByVal value As ADODB.Connection)
			mvarCn = value
			mvarTotalSet = True
		End Set
	End Property

	''' <summary>
	''' 0 success, 1 no row or end of set, 2 error or missing setup, 15 insert refused because the
	''' key exists, 45 update refused because the key is missing.
	''' </summary>
	Public ReadOnly Property Retorno() As Short
		Get
			Retorno = mvarRetorno
		End Get
	End Property

	''' <summary>
	''' Builds a text command on mvarCn with one positional parameter per value, so the values must
	''' be passed in the same order as the ? marks in pSql. Short values become adSmallInt; anything
	''' else is sent as adVarChar with Nothing turned into "". Its size is the text length but never
	''' below 1, e.g. "ABC" gives size 3 and Nothing gives size 1.
	''' </summary>
	Private Function fComando(ByVal pSql As String, ByVal ParamArray pValores() As Object) As ADODB.Command
		Dim mCmd As New ADODB.Command
		Dim mValor As Object
		Dim mTexto As String

		mCmd.ActiveConnection = mvarCn
		mCmd.CommandText = pSql
		mCmd.CommandType = ADODB.CommandTypeEnum.adCmdText
		For Each mValor In pValores
			If TypeOf mValor Is Short Then
				mCmd.Parameters.Append(mCmd.CreateParameter("", ADODB.DataTypeEnum.adSmallInt, ADODB.ParameterDirectionEnum.adParamInput, , mValor))
			Else
				If mValor Is Nothing Then
					mTexto = ""
				Else
					mTexto = CStr(mValor)
				End If
				mCmd.Parameters.Append(mCmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(mTexto)), mTexto))
			End If
		Next
		Return mCmd
	End Function

	''' <summary>
	''' Copies the current row of mvarDset into the mdsa fields, turning DBNull into "" for text and
	''' 0 for NroDepend. Reserva is not read here, so it keeps its previous value.
	''' </summary>
	Private Sub sMoveDados()

		On Error GoTo Erro_Move

		' With no recordset or past the last row, Retorno becomes 1 and the fields keep their
		' previous values.
		If mvarDset Is Nothing Then
			mvarRetorno = 1
			Exit Sub
		ElseIf mvarDset.EOF Then 
			mvarRetorno = 1
			Exit Sub
		End If

        If IsDbnull(mvarDset.Fields("dsaCodPreCad").Value) Then
            mdsaCodPreCad = ""
        Else
            mdsaCodPreCad = mvarDset.Fields("dsaCodPreCad").Value
        End If
        If IsDbnull(mvarDset.Fields("dsaNroDepend").Value) Then
            mdsaNroDepend = 0
        Else
            mdsaNroDepend = mvarDset.Fields("dsaNroDepend").Value
        End If
        If IsDbnull(mvarDset.Fields("dsaNacionalidade").Value) Then
            mdsaNacionalidade = ""
        Else
            mdsaNacionalidade = mvarDset.Fields("dsaNacionalidade").Value
        End If
        If IsDbnull(mvarDset.Fields("dsaLocalNascim").Value) Then
            mdsaLocalNascim = ""
        Else
            mdsaLocalNascim = mvarDset.Fields("dsaLocalNascim").Value
        End If
        If IsDbnull(mvarDset.Fields("dsaEstadoNascim").Value) Then
            mdsaEstadoNascim = ""
        Else
            mdsaEstadoNascim = mvarDset.Fields("dsaEstadoNascim").Value
        End If
        If IsDbnull(mvarDset.Fields("dsaCartorio").Value) Then
            mdsaCartorio = ""
        Else
            mdsaCartorio = mvarDset.Fields("dsaCartorio").Value
        End If
        If IsDbnull(mvarDset.Fields("dsaNroRegistroDep").Value) Then
            mdsaNroRegistroDep = ""
        Else
            mdsaNroRegistroDep = mvarDset.Fields("dsaNroRegistroDep").Value
        End If
        If IsDbnull(mvarDset.Fields("dsaNroLivroRegistro").Value) Then
            mdsaNroLivroRegistro = ""
        Else
            mdsaNroLivroRegistro = mvarDset.Fields("dsaNroLivroRegistro").Value
        End If
        If IsDbnull(mvarDset.Fields("dsaNroFolhaRegistro").Value) Then
            mdsaNroFolhaRegistro = ""
        Else
            mdsaNroFolhaRegistro = mvarDset.Fields("dsaNroFolhaRegistro").Value
        End If
        If IsDbnull(mvarDset.Fields("dsaDtEntrCertidao").Value) Then
            mdsaDtEntrCertidao = ""
        Else
            mdsaDtEntrCertidao = mvarDset.Fields("dsaDtEntrCertidao").Value
        End If
        If IsDbnull(mvarDset.Fields("dsaDtBaixa").Value) Then
            mdsaDtBaixa = ""
        Else
            mdsaDtBaixa = mvarDset.Fields("dsaDtBaixa").Value
        End If
        If IsDbnull(mvarDset.Fields("dsaDtSuspSF").Value) Then
            mdsaDtSuspSF = ""
        Else
            mdsaDtSuspSF = mvarDset.Fields("dsaDtSuspSF").Value
        End If
        If IsDbnull(mvarDset.Fields("dsaDtReinSF").Value) Then
            mdsaDtReinSF = ""
        Else
            mdsaDtReinSF = mvarDset.Fields("dsaDtReinSF").Value
        End If
		mvarRetorno = 0

		Exit Sub

' A failure part-way leaves earlier fields updated and later ones unchanged, with Retorno 2.
Erro_Move: 
		Call CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: MoveDados")
		mvarRetorno = 2

	End Sub

	''' <summary>
	''' Checks whether a row with the current CodPreCad and NroDepend exists, records the answer in
	''' mvarChaveExiste and marks mvarBuscaChave so that Salva may run.
	''' </summary>
	Public Function BuscaChave() As Boolean
		Dim mDs As ADODB.Recordset
		Dim mStrSql As String

		' With no database type set, the function returns False without touching either flag.
		If mvarTipoBanco = - 1 Then 
			MsgBox6("oDepSfAdm:Tipo do Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: BuscaChave")
			Exit Function
		End If

        On Error GoTo Erro_BuscaChave

        mStrSql = "SELECT * FROM " & mvarBDEsquema & "DEPENDENTE_SAL_FAMILIA_ADM"
        mStrSql = mStrSql & " WHERE "
        mStrSql = mStrSql & " dsaCodPreCad = ?"
        mStrSql = mStrSql & " AND dsaNroDepend = ?"

        ' The values are passed as key, then number, matching the two ? marks in that order.
        mDs = fComando(mStrSql, mdsaCodPreCad, mdsaNroDepend).Execute()

        If mDs.EOF Then
            mvarChaveExiste = False
            BuscaChave = False
        Else
            mvarChaveExiste = True
            BuscaChave = True
        End If

        mvarBuscaChave = True

' Reached on both success and error, so the recordset is always closed; if the error struck before
' mDs was assigned it is Nothing and Close is skipped.
Fim: 
		If Not (mDs Is Nothing) Then 
			mDs.Close()
		End If
		mDs = Nothing

		Exit Function

Erro_BuscaChave: 
		Call CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: BuscaChave")
		mvarBuscaChave = False
		BuscaChave = False
		Resume Fim

	End Function
	
	''' <summary>
	''' Opens mvarDset for the current CodPreCad and loads its first row. When NroDepend is 0 the
	''' filter covers all dependents of that CodPreCad; otherwise it covers only the one row.
	''' </summary>
	Public Sub MontaSet()
		Dim mStrSql As String

		'Verifica se a conexão foi informada

		If mvarCn Is Nothing Then 
			MsgBox6("oDepSfAdm:Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: MontaSet")
			mvarRetorno = 2
			Exit Sub
		End If

		If mvarTipoBanco = - 1 Then 
			MsgBox6("oDepSfAdm:Tipo do Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: MontaSet")
			mvarRetorno = 2
			Exit Sub
		End If

		On Error GoTo Erro_MontaSet

		' A recordset from an earlier call is closed before being replaced.
		If Not (mvarDset Is Nothing) Then 
			mvarDset.Close()
			mvarDset = Nothing
		End If

        mStrSql = "SELECT * FROM " & mvarBDEsquema & "DEPENDENTE_SAL_FAMILIA_ADM"
        mStrSql = mStrSql & " WHERE "
        mStrSql = mStrSql & " dsaCodPreCad = ?"
        ' Example: CodPreCad "A1" with NroDepend 0 sends one parameter; with NroDepend 3 it adds
        ' the second condition and sends "A1" and 3.
        If mdsaNroDepend <> 0 Then
            mStrSql = mStrSql & " AND dsaNroDepend = ?"
            mvarDset = fComando(mStrSql, mdsaCodPreCad, mdsaNroDepend).Execute()
        Else
            mvarDset = fComando(mStrSql, mdsaCodPreCad).Execute()
        End If

		If mvarDset.EOF Then 
			mvarRetorno = 1
			Exit Sub
		End If

		' sMoveDados sets Retorno to 0 on success.
		Call sMoveDados()

		Exit Sub

Erro_MontaSet: 
		Call CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: MontaSet")
		mvarRetorno = 2

	End Sub
	
	''' <summary>
	''' Advances the set opened by MontaSet and loads the next row; at the end Retorno becomes 1 and
	''' the fields keep the last row's values.
	''' </summary>
	Public Sub LeProximo()


		' Errors raised here are suppressed rather than sent to CR_TrataErros; sMoveDados has its
		' own handler.
		On Error Resume Next

		If mvarDset Is Nothing Then
			mvarRetorno = 1
			Exit Sub
		End If

		mvarDset.MoveNext()
		If mvarDset.EOF Then 
			mvarRetorno = 1
			Exit Sub
		End If

		Call sMoveDados()

	End Sub
	
	''' <summary>
	''' pModo 1 inserts only, pModo -1 inserts when the key is absent and updates otherwise, and any
	''' other value updates only. The choice rests on what the last BuscaChave found, not on a fresh
	''' query.
	''' </summary>
	Public Sub Salva(ByVal pModo As Short)
		Dim mStrSql As String
		Dim mInserir As Short
		Dim mCmd As ADODB.Command

		If Not mvarBuscaChave Then 
			MsgBox6("oDepSfAdm:Método BuscaChave não executado!", MsgBoxStyle.Critical, "Método: Salva")
			mvarRetorno = 2
			Exit Sub
		End If

		On Error GoTo Erro_Salva

		' Key absent with pModo 0 gives Retorno 45; key present with pModo 1 gives 15; neither
		' case touches the database.
		If Not mvarChaveExiste Then
			If (pModo = 1 Or pModo = - 1) Then
				mInserir = 1
			Else
				mvarRetorno = 45
				Exit Sub
			End If
		ElseIf pModo = 1 Then 
			mvarRetorno = 15
			Exit Sub
		Else
			mInserir = 0
		End If

		' Only CodPreCad, NroDepend, Nacionalidade and EstadoNascim are bound as parameters. The
		' other text columns are written as quoted literals after CR_fCheckTexto, so the ? order
		' must stay in step with the argument list given to fComando.
		If mInserir = 1 Then
			mStrSql = "INSERT INTO " & mvarBDEsquema & "DEPENDENTE_SAL_FAMILIA_ADM("
            mStrSql = mStrSql & "dsaCodPreCad,"
            mStrSql = mStrSql & "dsaNroDepend,"
            mStrSql = mStrSql & "dsaNacionalidade,"
            mStrSql = mStrSql & "dsaLocalNascim,"
            mStrSql = mStrSql & "dsaEstadoNascim,"
            mStrSql = mStrSql & "dsaCartorio,"
            mStrSql = mStrSql & "dsaNroRegistroDep,"
            mStrSql = mStrSql & "dsaNroLivroRegistro,"
            mStrSql = mStrSql & "dsaNroFolhaRegistro,"
            mStrSql = mStrSql & "dsaDtEntrCertidao,"
            mStrSql = mStrSql & "dsaDtBaixa,"
            mStrSql = mStrSql & "dsaDtSuspSF,"
            mStrSql = mStrSql & "dsaDtReinSF)"
            mStrSql = mStrSql & " VALUES ("
            mStrSql = mStrSql & "?,"
            mStrSql = mStrSql & "?,"
            mStrSql = mStrSql & "?,"
            mStrSql = mStrSql & "'" & CR77Lib.oLib.CR_fCheckTexto(mdsaLocalNascim) & "',"
            mStrSql = mStrSql & "?,"
            mStrSql = mStrSql & "'" & CR77Lib.oLib.CR_fCheckTexto(mdsaCartorio) & "',"
            mStrSql = mStrSql & "'" & CR77Lib.oLib.CR_fCheckTexto(mdsaNroRegistroDep) & "',"
            mStrSql = mStrSql & "'" & CR77Lib.oLib.CR_fCheckTexto(mdsaNroLivroRegistro) & "',"
            mStrSql = mStrSql & "'" & CR77Lib.oLib.CR_fCheckTexto(mdsaNroFolhaRegistro) & "',"
            ' A date that is blank after trimming becomes NULL. Otherwise, CR_FormatDataEdit's
            ' result for the current TipoBanco is placed in the SQL without added quotes, so it
            ' must be a complete literal.
            If Trim(mdsaDtEntrCertidao) = "" Then
                mStrSql = mStrSql & "NULL,"
            Else
                mStrSql = mStrSql & CR77Lib.oLib.CR_FormatDataEdit(mdsaDtEntrCertidao, mvarTipoBanco, "") & ","
            End If
            If Trim(mdsaDtBaixa) = "" Then
                mStrSql = mStrSql & "NULL,"
            Else
                mStrSql = mStrSql & CR77Lib.oLib.CR_FormatDataEdit(mdsaDtBaixa, mvarTipoBanco, "") & ","
            End If
            If Trim(mdsaDtSuspSF) = "" Then
                mStrSql = mStrSql & "NULL,"
            Else
                mStrSql = mStrSql & CR77Lib.oLib.CR_FormatDataEdit(mdsaDtSuspSF, mvarTipoBanco, "") & ","
            End If
            If Trim(mdsaDtReinSF) = "" Then
                mStrSql = mStrSql & "NULL)"
            Else
                mStrSql = mStrSql & CR77Lib.oLib.CR_FormatDataEdit(mdsaDtReinSF, mvarTipoBanco, "") & ")"
            End If
            ' Argument order is key, number, nationality, state, the same as the four ? marks
            ' above.
            mCmd = fComando(mStrSql, mdsaCodPreCad, mdsaNroDepend, mdsaNacionalidade, mdsaEstadoNascim)
		Else
			' The key columns are not in the SET list, so an update can never move a row to
			' another key.
			mStrSql = "UPDATE " & mvarBDEsquema & "DEPENDENTE_SAL_FAMILIA_ADM SET "
            mStrSql = mStrSql & "dsaNacionalidade = ?,"
            mStrSql = mStrSql & "dsaLocalNascim ='" & CR77Lib.oLib.CR_fCheckTexto(mdsaLocalNascim) & "',"
            mStrSql = mStrSql & "dsaEstadoNascim = ?,"
            mStrSql = mStrSql & "dsaCartorio ='" & CR77Lib.oLib.CR_fCheckTexto(mdsaCartorio) & "',"
            mStrSql = mStrSql & "dsaNroRegistroDep ='" & CR77Lib.oLib.CR_fCheckTexto(mdsaNroRegistroDep) & "',"
            mStrSql = mStrSql & "dsaNroLivroRegistro ='" & CR77Lib.oLib.CR_fCheckTexto(mdsaNroLivroRegistro) & "',"
            mStrSql = mStrSql & "dsaNroFolhaRegistro ='" & CR77Lib.oLib.CR_fCheckTexto(mdsaNroFolhaRegistro) & "',"
            ' Unlike the insert branch, a non-blank value that IsDate6 does not accept as a date
            ' is also stored as NULL.
            If Not IsDate6(mdsaDtEntrCertidao) Then
                mStrSql = mStrSql & "dsaDtEntrCertidao = NULL,"
            Else
                mStrSql = mStrSql & "dsaDtEntrCertidao = " & CR77Lib.oLib.CR_FormatDataEdit(mdsaDtEntrCertidao, mvarTipoBanco, "") & ","
            End If
            If Not IsDate6(mdsaDtBaixa) Then
                mStrSql = mStrSql & "dsaDtBaixa = NULL,"
            Else
                mStrSql = mStrSql & "dsaDtBaixa = " & CR77Lib.oLib.CR_FormatDataEdit(mdsaDtBaixa, mvarTipoBanco, "") & ","
            End If
            If Not IsDate6(mdsaDtSuspSF) Then
                mStrSql = mStrSql & "dsaDtSuspSF = NULL,"
            Else
                mStrSql = mStrSql & "dsaDtSuspSF = " & CR77Lib.oLib.CR_FormatDataEdit(mdsaDtSuspSF, mvarTipoBanco, "") & ","
            End If
            If Not IsDate6(mdsaDtReinSF) Then
                mStrSql = mStrSql & "dsaDtReinSF = NULL"
            Else
                mStrSql = mStrSql & "dsaDtReinSF = " & CR77Lib.oLib.CR_FormatDataEdit(mdsaDtReinSF, mvarTipoBanco, "")
            End If

            mStrSql = mStrSql & " WHERE "
            mStrSql = mStrSql & " dsaCodPreCad = ?"
            mStrSql = mStrSql & " AND dsaNroDepend = ?"
            ' The two SET parameters come first and the two WHERE parameters last, following the
            ' order of the ? marks.
            mCmd = fComando(mStrSql, mdsaNacionalidade, mdsaEstadoNascim, mdsaCodPreCad, mdsaNroDepend)
		End If

		mCmd.Execute()
		mvarRetorno = 0

Fim: 
		Exit Sub


Erro_Salva: 
		Call CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: Salva")
		mvarRetorno = 2
		Resume Fim
		
	End Sub

    ''' <summary>
    ''' Deletes without consulting BuscaChave. When pTipo is greater than 0 only the row for
    ''' CodPreCad and NroDepend goes; with 0 or a negative value every row with that CodPreCad is
    ''' removed. For example, pTipo 1 with "A1" and 3 deletes one dependent, while pTipo 0 with "A1"
    ''' deletes all of them.
    ''' </summary>
    Public Sub Exclui(Optional ByRef pTipo As Short = 0)
        Dim mStrSql As String

        'Constrói string Sql
        '-----------------------------------------------------------------------
        'Postgres, incluindo nome de esquema
        On Error GoTo Erro_Exclui

        mStrSql = "DELETE FROM " & mvarBDEsquema & "DEPENDENTE_SAL_FAMILIA_ADM"
        mStrSql = mStrSql & " WHERE "
        mStrSql = mStrSql & " dsaCodPreCad = ?"
        If pTipo > 0 Then
            mStrSql = mStrSql & " AND dsaNroDepend = ?"
            fComando(mStrSql, mdsaCodPreCad, mdsaNroDepend).Execute()
        Else
            fComando(mStrSql, mdsaCodPreCad).Execute()
        End If
        ' Retorno is 0 even when no row matched, since the affected count is not checked.
        mvarRetorno = 0

        Exit Sub

Erro_Exclui:
        Call CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: Exclui")
        mvarRetorno = 2
    End Sub
	Public WriteOnly Property TotalSet() As Boolean
		Set(ByVal value As Boolean)
			mvarTotalSet = value
		End Set
	End Property
	
	Public WriteOnly Property TipoBanco() As Short
		Set(ByVal value As Short)
			mvarTipoBanco = value
		End Set
	End Property
	
	Public WriteOnly Property OrdemSet() As Short
		Set(ByVal value As Short)
			mvarOrdemSet = value
		End Set
	End Property
	
	''' <summary>
	''' TipoBanco starts at -1 so that BuscaChave and MontaSet can detect it was never set; the date
	''' fields are not initialised here and stay Nothing until assigned or loaded.
	''' </summary>
	Public Sub New()
		MyBase.New()
		mvarChaveExiste = False
		mvarBuscaChave = False
		mvarCn = Nothing
		mvarDset = Nothing
		mvarTipoBanco = -1
		mvarBDEsquema = ""
        mdsaCodPreCad = ""
        mdsaNacionalidade = ""
        mdsaLocalNascim = ""
        mdsaEstadoNascim = ""
        mdsaCartorio = ""
        mdsaNroRegistroDep = ""
        mdsaNroLivroRegistro = ""
        mdsaNroFolhaRegistro = ""
        mdsaReserva = ""
		Class_Initialize_VB6()
	End Sub
	
	Private Sub Class_Initialize_VB6()
		
	End Sub

	''' <summary>
	''' Only the recordset is closed; the connection given through BD is left as it is. Errors are
	''' ignored so that an already closed recordset does not make Dispose fail.
	''' </summary>
	Private Sub Class_Terminate_VB6()
		
		'Termino da Classe
		On Error Resume Next
		If Not (mvarDset Is Nothing) Then 
			mvarDset.Close()
		End If
		mvarDset = Nothing
		
	End Sub
	

#Region "IDisposable Support"
	' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
		Dispose(True)
		GC.SuppressFinalize(Me)
	End Sub

    ''' <summary>
    ''' The cleanup runs whatever the value of disposing.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
		Class_Terminate_VB6()
	End Sub

#End Region 
#Region "Variable declarations"
    ''' <summary>
    ''' Backing fields for the data properties, filled by sMoveDados and read when building the SQL.
    ''' </summary>
    Private mdsaCodPreCad As String
    Private mdsaNroDepend As Short
    Private mdsaNacionalidade As String
    Private mdsaLocalNascim As String
    Private mdsaEstadoNascim As String
    Private mdsaCartorio As String
    Private mdsaNroRegistroDep As String
    Private mdsaNroLivroRegistro As String
    Private mdsaNroFolhaRegistro As String
    Private mdsaDtEntrCertidao As String
    Private mdsaDtBaixa As String
    Private mdsaReserva As String
    Private mdsaDtSuspSF As String
    Private mdsaDtReinSF As String
#End Region 
End Class
