' Wraps one row of the DEPENDENTE_SAL_FAMILIA table for a person and dependent number: MontaSet
' reads rows, LeProximo walks them, Salva inserts or updates, and Exclui deletes. Every operation
' builds its SQL by concatenating the key fields and property values, then runs it on the
' connection passed in through BD. Results are reported through Retorno (0 ok, 1 no row or end of
' rows, 2 error) rather than by raising, so callers must check it after each call. CodPessoa and
' NroDepend must be set before MontaSet, Salva or Exclui, because they form the WHERE clause.
Imports VBLibrary.VB6Methods

Friend Class o76DependSalFam
    Implements IDisposable

    'local variable(s) to hold property value(s)

    '/// Propriedades para manipular a conexao
	Private mvarCn            As ADODB.Connection     'local copy
	''' <summary>
	''' Recordset left open by MontaSet and advanced by LeProximo; it stays Nothing until MontaSet
	''' runs its query.
	''' </summary>
	Private mvarDset       As ADODB.Recordset   'local copy
    ''' <summary>
    ''' Status of the last operation: 0 success, 1 no matching row or past the last row, 2 error
    ''' after oErr has been called.
    ''' </summary>
    Private mvarRetorno       As Short
    ''' <summary>
    ''' When True, MontaSet filters only by person and returns all of that person's dependents; when
    ''' False, it also filters by dependent number.
    ''' </summary>
    Private mvarTotalSet      As Boolean
    ''' <summary>
    ''' Passed unchanged to oLib.CR_FormatDataEdit so date literals are formatted for the database
    ''' in use.
    ''' </summary>
    Private mvarTipoBanco     As Short

    '/// Propriedades mapeadas de campos da tabela DEPENDENTE_SAL_FAMILIA
    Private mdsfCodPessoa As Integer
    ''' <summary>
    ''' Together with mdsfCodPessoa this is the row key used by every WHERE clause in the class.
    ''' </summary>
    Private mdsfNroDepend As Short
    Private mdsfNacionalidade As String = ""
    Private mdsfLocalNascim As String = ""
    Private mdsfEstadoNascim As String = ""
    Private mdsfCartorio As String = ""
    Private mdsfNroRegistroDep As String = ""
    Private mdsfNroLivroRegistro As String = ""
    Private mdsfNroFolhaRegistro As String = ""
    ''' <summary>
    ''' The date fields have no initializer, so they hold Nothing until a setter or sMoveDados
    ''' assigns them.
    ''' </summary>
    Private mdsfDtEntrCertidao As String
    Private mdsfDtBaixa As String
    Private mdsfReserva As String = ""
    Private mdsfDtSuspSF As String
    Private mdsfDtReinSF As String


	'<EhHeader>
	Public Property DtReinSF() As String
		'</EhHeader>
		Get
			DtReinSF = mdsfDtReinSF
		End Get
		Set(pDtReinSF As String)
			mdsfDtReinSF = pDtReinSF
		End Set
	End Property

	'<EhHeader>
	Public Property DtSuspSF() As String
		'</EhHeader>
		Get
			DtSuspSF = mdsfDtSuspSF
		End Get
		Set(pDtSuspSF As String)
			mdsfDtSuspSF = pDtSuspSF
		End Set
	End Property

	'<EhHeader>
	Public Property CodPessoa() As Integer
		'</EhHeader>
		Get
			CodPessoa = mdsfCodPessoa
		End Get
		Set(pCodPessoa As Integer)
			mdsfCodPessoa = pCodPessoa
		End Set
	End Property

	'<EhHeader>
	Public Property NroDepend() As Short
		'</EhHeader>
		Get
			NroDepend = mdsfNroDepend
		End Get
		Set(pNroDepend As Short)
			mdsfNroDepend = pNroDepend
		End Set
	End Property

	'<EhHeader>
	Public Property Nacionalidade() As String
		'</EhHeader>
		Get
			Nacionalidade = mdsfNacionalidade
		End Get
		Set(pNacionalidade As String)
			mdsfNacionalidade = pNacionalidade
		End Set
	End Property


	'<EhHeader>
	Public Property LocalNascim() As String
		'</EhHeader>
		Get
			LocalNascim = mdsfLocalNascim
		End Get
		Set(pLocalNascim As String)
			mdsfLocalNascim = pLocalNascim
		End Set
	End Property

	'<EhHeader>
	Public Property EstadoNascim() As String
		'</EhHeader>
		Get
			EstadoNascim = mdsfEstadoNascim
		End Get
		Set(pEstadoNascim As String)
			mdsfEstadoNascim = pEstadoNascim
		End Set
	End Property

	'<EhHeader>
	Public Property Cartorio() As String
		'</EhHeader>
		Get
			Cartorio = mdsfCartorio
		End Get
		Set(pCartorio As String)
			mdsfCartorio = pCartorio
		End Set
	End Property


	'<EhHeader>
	Public Property NroRegistroDep() As String
		'</EhHeader>
		Get
			NroRegistroDep = mdsfNroRegistroDep
		End Get
		Set(pNroRegistroDep As String)
			mdsfNroRegistroDep = pNroRegistroDep
		End Set
	End Property

	'<EhHeader>
	Public Property NroLivroRegistro() As String
		'</EhHeader>
		Get
			NroLivroRegistro = mdsfNroLivroRegistro
		End Get
		Set(pNroLivroRegistro As String)
			mdsfNroLivroRegistro = pNroLivroRegistro
		End Set
	End Property

	'<EhHeader>
	Public Property NroFolhaRegistro() As String
		'</EhHeader>
		Get
			NroFolhaRegistro = mdsfNroFolhaRegistro
		End Get
		Set(pNroFolhaRegistro As String)
			mdsfNroFolhaRegistro = pNroFolhaRegistro
		End Set
	End Property

	'<EhHeader>
	Public Property DtEntrCertidao() As String
		'</EhHeader>
		Get
			DtEntrCertidao = mdsfDtEntrCertidao
		End Get
		Set(pDtEntrCertidao As String)
			mdsfDtEntrCertidao = pDtEntrCertidao
		End Set
	End Property

	'<EhHeader>
	Public Property DtBaixa() As String
		'</EhHeader>
		Get
			DtBaixa = mdsfDtBaixa
		End Get
		Set(pDtBaixa As String)
			mdsfDtBaixa = pDtBaixa
		End Set
	End Property


	'<EhHeader>
	Public Property Reserva() As String
		'</EhHeader>
		Get
			Reserva = mdsfReserva
		End Get
		Set(pReserva As String)
			mdsfReserva = pReserva
		End Set
	End Property

	'<EhHeader>
	Public Property BD() As ADODB.Connection
		'</EhHeader>
		Get
			BD = mvarCn
		End Get
		Set(pBD As ADODB.Connection)
			mvarCn = pBD
			' Assigning a connection switches MontaSet to list mode; to fetch a single dependent,
			' set TotalSet = False after BD, not before.
			mvarTotalSet = True
		End Set
	End Property

	'<EhHeader>
	Public ReadOnly Property Retorno() As Short
		'</EhHeader>
		Get
			Retorno = mvarRetorno
		End Get
	End Property

	'<EhHeader>

	Public WriteOnly Property TotalSet() As Boolean
		'</EhHeader>
		Set(pTotalSet As Boolean)
			mvarTotalSet = pTotalSet
		End Set
	End Property

	'<EhHeader>
	Public WriteOnly Property TipoBanco() As Short
		'</EhHeader>
		Set(pTipoBanco As Short)
			mvarTipoBanco = pTipoBanco
		End Set
	End Property

	'<EhHeader>
	Public Sub MontaSet()
		'</EhHeader>
		On Error GoTo L0

		Dim vSQL As String = ""

		If mvarCn Is Nothing Then
            oErr.CR_ExibeErros(1002, "", 16, "Método: MontaSet", 1)
            mvarRetorno = 2
            Exit Sub
        End If

        ' Closes any recordset left by an earlier call, so repeated MontaSet calls do not leave
        ' old cursors open.
        If Not mvarDset Is Nothing AndAlso mvarDset.State <> ADODB.ObjectStateEnum.adStateClosed Then mvarDset.Close()
        mvarDset = Nothing

        vSQL = "SELECT * FROM DEPENDENTE_SAL_FAMILIA "
		vSQL = vSQL & " WHERE dsfCodPessoa =" & mdsfCodPessoa & " "
		' Example: CodPessoa 10, NroDepend 2 and TotalSet False give WHERE dsfCodPessoa =10 AND
		' dsfNroDepend = 2; with TotalSet True the second filter is dropped.
		If mvarTotalSet = False Then
			vSQL = vSQL & " AND dsfNroDepend = " & mdsfNroDepend
		End If
		vSQL = vSQL & " ORDER BY dsfNroDepend ASC"


		' The ORDER BY makes LeProximo visit dependents in ascending number order.
		mvarDset = mvarCn.Execute(vSQL, , 0)
		' No matching row sets Retorno 1 and leaves the property values from before the call
		' unchanged.
		If mvarDset.EOF Then
			mvarRetorno = 1
			Exit Sub
		End If

        ' Success is reported by sMoveDados, which sets Retorno to 0 after loading the first row.
        sMoveDados()

        Exit Sub
L0:
        ' Any runtime error, including one from the query, lands here with Retorno 2.
        oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: MontaSet", 0)
        mvarRetorno = 2
    End Sub

    ''' <summary>
    ''' pModo selects the write rule: 1 inserts only, -1 inserts or updates depending on whether the
    ''' key exists, and any other value updates only.
    ''' </summary>
    Public Sub Salva(ByVal pModo As Short)
		On Error GoTo L2

		Dim vSQL As [String]
		Dim mvarlInsert As Short
		Dim vRs As ADODB.Recordset
		Dim vEof As Boolean

		' Probes whether the key already exists; the recordset is closed at once because only its
		' EOF flag is needed.
		vSQL = "SELECT * FROM DEPENDENTE_SAL_FAMILIA"
		vSQL = vSQL & " WHERE dsfCodPessoa = " & mdsfCodPessoa
		vSQL = vSQL & " AND dsfNroDepend = " & mdsfNroDepend

		vRs = mvarCn.Execute(vSQL, , 0)
		vEof = vRs.EOF
		vRs.Close()
		If vEof Then
			' Example: pModo -1 with no existing row inserts; pModo 0 with no existing row reports
			' error 45 and Retorno 2 without writing.
			If pModo = 1 Or pModo = -1 Then
				mvarlInsert = 1
			Else
				oErr.CR_ExibeErros(45, "", 16, "Método: Salva", 1)
				mvarRetorno = 2
				Exit Sub
			End If
		Else
			' pModo 1 on a key that already exists reports error 15 and returns 2 instead of
			' overwriting the row.
			If pModo = 1 Then
                oErr.CR_ExibeErros(15, "", 16, "Método: Salva", 1)
                mvarRetorno = 2
                Exit Sub
            Else
                mvarlInsert = 0
            End If
        End If

        ' The INSERT column list and VALUES list must stay in the same order; adding a column
        ' means editing both.
        If mvarlInsert = 1 Then
            vSQL = "INSERT INTO DEPENDENTE_SAL_FAMILIA("
            vSQL = vSQL & " dsfCodPessoa,"
            vSQL = vSQL & " dsfNroDepend,"
            vSQL = vSQL & " dsfNacionalidade,"
            vSQL = vSQL & " dsfLocalNascim,"
            vSQL = vSQL & " dsfEstadoNascim,"
            vSQL = vSQL & " dsfCartorio,"
            vSQL = vSQL & " dsfNroRegistroDep,"
            vSQL = vSQL & " dsfNroLivroRegistro,"
            vSQL = vSQL & " dsfNroFolhaRegistro,"
            vSQL = vSQL & " dsfDtEntrCertidao,"
            vSQL = vSQL & " dsfDtBaixa,"
            vSQL = vSQL & "dsfReserva,"
            vSQL = vSQL & "dsfDtSuspSF,"
            vSQL = vSQL & "dsfDtReinSF)"

            vSQL = vSQL & " VALUES ("
            vSQL = vSQL & mdsfCodPessoa & ","
            vSQL = vSQL & mdsfNroDepend & ","
            ' Nationality and state double their single quotes here, while the other text fields
            ' go through oLib.CR_fCheckTexto.
            vSQL = vSQL & "'" & Replace(mdsfNacionalidade, "'", "''") & "',"
            vSQL = vSQL & "'" & oLib.CR_fCheckTexto(mdsfLocalNascim) & "',"
            vSQL = vSQL & "'" & Replace(mdsfEstadoNascim, "'", "''") & "',"
            vSQL = vSQL & "'" & oLib.CR_fCheckTexto(mdsfCartorio) & "',"
            vSQL = vSQL & "'" & oLib.CR_fCheckTexto(mdsfNroRegistroDep) & "',"
            vSQL = vSQL & "'" & oLib.CR_fCheckTexto(mdsfNroLivroRegistro) & "',"
            vSQL = vSQL & "'" & oLib.CR_fCheckTexto(mdsfNroFolhaRegistro) & "',"


            ' On insert, a date becomes NULL only when blank after trimming; any other text goes
            ' to CR_FormatDataEdit as is.
            If Trim(mdsfDtEntrCertidao) = "" Then
                vSQL = vSQL & "NULL,"
            Else
                vSQL = vSQL & oLib.CR_FormatDataEdit(mdsfDtEntrCertidao, mvarTipoBanco, "") & ","
            End If
            If Trim(mdsfDtBaixa) = "" Then
                vSQL = vSQL & "NULL,"
            Else
                vSQL = vSQL & oLib.CR_FormatDataEdit(mdsfDtBaixa, mvarTipoBanco, "") & ","
            End If

            vSQL = vSQL & "'" & oLib.CR_fCheckTexto(mdsfReserva) & "',"

            If Trim(mdsfDtSuspSF) = "" Then
                vSQL = vSQL & "NULL,"
            Else
                vSQL = vSQL & oLib.CR_FormatDataEdit(mdsfDtSuspSF, mvarTipoBanco, "") & ","
            End If

            If Trim(mdsfDtReinSF) = "" Then
                vSQL = vSQL & "NULL)"
            Else
                vSQL = vSQL & oLib.CR_FormatDataEdit(mdsfDtReinSF, mvarTipoBanco, "") & ")"
            End If
        Else
            ' The key columns are not in the SET list; they appear only in the WHERE clause, so an
            ' update cannot change a row's key.
            vSQL = "UPDATE DEPENDENTE_SAL_FAMILIA SET "
            vSQL = vSQL & "dsfNacionalidade ='" & Replace(mdsfNacionalidade, "'", "''") & "',"
            vSQL = vSQL & "dsfLocalNascim ='" & oLib.CR_fCheckTexto(mdsfLocalNascim) & "',"
            vSQL = vSQL & "dsfEstadoNascim ='" & Replace(mdsfEstadoNascim, "'", "''") & "',"
            vSQL = vSQL & "dsfCartorio ='" & oLib.CR_fCheckTexto(mdsfCartorio) & "',"
            vSQL = vSQL & "dsfNroRegistroDep ='" & oLib.CR_fCheckTexto(mdsfNroRegistroDep) & "',"
            vSQL = vSQL & "dsfNroLivroRegistro ='" & oLib.CR_fCheckTexto(mdsfNroLivroRegistro) & "',"
            vSQL = vSQL & "dsfNroFolhaRegistro ='" & oLib.CR_fCheckTexto(mdsfNroFolhaRegistro) & "',"

            ' On update the test differs from insert: any value IsDate6 rejects, not just a blank
            ' one, is written as NULL.
            If IsDate6(mdsfDtEntrCertidao) = False Then
                vSQL = vSQL & "dsfDtEntrCertidao = NULL,"
            Else
                vSQL = vSQL & "dsfDtEntrCertidao = " & oLib.CR_FormatDataEdit(mdsfDtEntrCertidao, mvarTipoBanco, "") & ","
            End If

            If IsDate6(mdsfDtBaixa) = False Then
                vSQL = vSQL & "dsfDtBaixa = NULL,"
            Else
                vSQL = vSQL & "dsfDtBaixa = " & oLib.CR_FormatDataEdit(mdsfDtBaixa, mvarTipoBanco, "") & ","
            End If

            vSQL = vSQL & "dsfReserva ='" & oLib.CR_fCheckTexto(mdsfReserva) & "',"

            If IsDate6(mdsfDtSuspSF) = False Then
                vSQL = vSQL & "dsfDtSuspSF = NULL,"
            Else
                vSQL = vSQL & "dsfDtSuspSF = " & oLib.CR_FormatDataEdit(mdsfDtSuspSF, mvarTipoBanco, "") & ","
            End If

            ' The last SET item has no trailing comma because the WHERE clause follows directly.
            If IsDate6(mdsfDtReinSF) = False Then
                vSQL = vSQL & "dsfDtReinSF = NULL"
            Else
                vSQL = vSQL & "dsfDtReinSF = " & oLib.CR_FormatDataEdit(mdsfDtReinSF, mvarTipoBanco, "")
            End If


            vSQL = vSQL & " WHERE "
            vSQL = vSQL & " dsfCodPessoa = " & mdsfCodPessoa
            vSQL = vSQL & " AND dsfNroDepend = " & mdsfNroDepend

        End If

			' Retorno becomes 0 only when this Execute returns without raising.
			mvarCn.Execute(vSQL)

		mvarRetorno = 0

L1:
		Exit Sub
L2:
		oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: Salva", 0)
		mvarRetorno = 2
		' Resume L1 clears the error state and leaves through the normal Exit Sub.
		Resume L1
	End Sub

	''' <summary>
	''' Copies the current recordset row into the fields, replacing NULLs with 0 for the key numbers
	''' and an empty string for text and dates, so the properties never return DBNull.
	''' </summary>
	Private Sub sMoveDados()
		On Error GoTo L0


		''' Dependente de Salário Família
        If IsDBNull(mvarDset.Fields("dsfCodPessoa").Value) Then
            mdsfCodPessoa = 0
        Else
            mdsfCodPessoa = mvarDset.Fields("dsfCodPessoa").Value
        End If

        If IsDBNull(mvarDset.Fields("dsfNroDepend").Value) Then
            mdsfNroDepend = 0
        Else
            mdsfNroDepend = mvarDset.Fields("dsfNroDepend").Value
        End If

        If IsDBNull(mvarDset.Fields("dsfNacionalidade").Value) Then
            mdsfNacionalidade = ""
        Else
            mdsfNacionalidade = mvarDset.Fields("dsfNacionalidade").Value
        End If

        If IsDBNull(mvarDset.Fields("dsfLocalNascim").Value) Then
            mdsfLocalNascim = ""
        Else
            mdsfLocalNascim = mvarDset.Fields("dsfLocalNascim").Value
        End If

        If IsDBNull(mvarDset.Fields("dsfEstadoNascim").Value) Then
            mdsfEstadoNascim = ""
        Else
            mdsfEstadoNascim = mvarDset.Fields("dsfEstadoNascim").Value
        End If

        If IsDBNull(mvarDset.Fields("dsfCartorio").Value) Then
            mdsfCartorio = ""
        Else
            mdsfCartorio = mvarDset.Fields("dsfCartorio").Value
        End If

        If IsDBNull(mvarDset.Fields("dsfNroRegistroDep").Value) Then
            mdsfNroRegistroDep = ""
        Else
            mdsfNroRegistroDep = mvarDset.Fields("dsfNroRegistroDep").Value
        End If

        If IsDBNull(mvarDset.Fields("dsfNroLivroRegistro").Value) Then
            mdsfNroLivroRegistro = ""
        Else
            mdsfNroLivroRegistro = mvarDset.Fields("dsfNroLivroRegistro").Value
        End If

        If IsDBNull(mvarDset.Fields("dsfNroFolhaRegistro").Value) Then
            mdsfNroFolhaRegistro = ""
        Else
            mdsfNroFolhaRegistro = mvarDset.Fields("dsfNroFolhaRegistro").Value
        End If

        ' Date columns are stored through implicit conversion to String; Salva later passes that
        ' text back to CR_FormatDataEdit.
        If IsDBNull(mvarDset.Fields("dsfDtEntrCertidao").Value) Then
            mdsfDtEntrCertidao = ""
        Else
            mdsfDtEntrCertidao = mvarDset.Fields("dsfDtEntrCertidao").Value
        End If

        If IsDBNull(mvarDset.Fields("dsfDtBaixa").Value) Then
            mdsfDtBaixa = ""
        Else
            mdsfDtBaixa = mvarDset.Fields("dsfDtBaixa").Value
        End If

        If IsDBNull(mvarDset.Fields("dsfReserva").Value) Then
            mdsfReserva = ""
        Else
            mdsfReserva = mvarDset.Fields("dsfReserva").Value
        End If

        If IsDBNull(mvarDset.Fields("dsfDtSuspSF").Value) Then
            mdsfDtSuspSF = ""
        Else
            mdsfDtSuspSF = mvarDset.Fields("dsfDtSuspSF").Value
        End If

        If IsDBNull(mvarDset.Fields("dsfDtReinSF").Value) Then
            mdsfDtReinSF = ""
        Else
            mdsfDtReinSF = mvarDset.Fields("dsfDtReinSF").Value
        End If

            ' This is where a successful MontaSet or LeProximo gets its Retorno 0.
            mvarRetorno = 0
            Exit Sub
L0:
        ' A failure part way through leaves the fields already copied from this row mixed with
        ' values from the previous row.
        oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: MoveDados", 0)
        mvarRetorno = 2
    End Sub

    ''' <summary>
    ''' Deletes by the full key only; Retorno 0 means the statement ran, not that a row matched.
    ''' </summary>
    Public Sub Exclui()
		On Error GoTo L0


		Dim vSQL As [String]

		vSQL = "DELETE FROM DEPENDENTE_SAL_FAMILIA"
		vSQL = vSQL & " WHERE dsfCodPessoa=" & mdsfCodPessoa

		vSQL = vSQL & " AND dsfNroDepend=" & mdsfNroDepend

		' A statement that matches no row does not raise, so a missing dependent still returns 0.
		mvarCn.Execute(vSQL)

		mvarRetorno = 0

		Exit Sub
L0:
		oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: Exclui", 0)
		mvarRetorno = 2
	End Sub


	'<EhHeader>
	Public Sub LeProximo()
		'</EhHeader>
		On Error Resume Next

		' LeProximo before any MontaSet is treated as end of rows, not as an error.
		If mvarDset Is Nothing Then
			mvarRetorno = 1
			Exit Sub
		End If
		' With On Error Resume Next in effect, the error number has to be checked by hand right
		' after the move.
		mvarDset.MoveNext()
		If Err.Number <> 0 Then
			mvarRetorno = 2
			Exit Sub
		End If
		' At the end of the rows Retorno becomes 1 and the properties keep the last row read, so
		' loops must stop on Retorno <> 0 before using them.
		If mvarDset.EOF Then
			mvarRetorno = 1
		Else
            sMoveDados()
        End If

    End Sub


#Region "Inicializa/Termina Classes Filhas"
    '//// Inicializacao ///////	

    Private Sub Class_Initialize_VB6()
    End Sub

    '//// Termino ///////	
    Private Sub Class_Terminate_VB6()
        ' Errors while closing are ignored so that disposal always completes.
        On Error Resume Next

        ' Only the recordset is closed and dropped. The connection comes in through BD, is never
        ' opened or closed here, and stays open.
        If Not mvarDset Is Nothing AndAlso mvarDset.State <> ADODB.ObjectStateEnum.adStateClosed Then mvarDset.Close()
        mvarDset = Nothing

    End Sub

    Public Sub New()
        MyBase.New()
        ' The VB6-style initializer is empty; construction leaves every field at its declared
        ' default.
        Class_Initialize_VB6()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Finalization is suppressed because all cleanup runs here; the class defines no finalizer
        ' of its own.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    Protected Overridable Sub Dispose(disposing As Boolean)
        ' The disposing flag is ignored; both paths do the same recordset cleanup.
        Class_Terminate_VB6()
    End Sub
#End Region


End Class
