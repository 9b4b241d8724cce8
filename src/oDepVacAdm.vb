' Reads, checks, inserts, updates and deletes rows of the CART_VACINA_ADM table through an ADODB
' connection passed in via BD. One row's key and date are held in private fields. MontaSet opens a
' recordset for a pre-registration code and copies the first row into the fields through
' sMoveDados, and LeProximo then walks the remaining rows. Salva depends on BuscaChave having run
' first: BuscaChave records whether the four-part key exists, and Salva combines that flag with
' its mode to choose INSERT or UPDATE. Results are reported through Retorno rather than by raising
' errors.
Imports CR77Lib
Imports VBLibrary

Friend Class oDepVacAdm
    Implements System.IDisposable

'Variáveis para Controle de Erro
    Private mvarChaveExiste As Boolean = False
    ''' <summary>
    ''' Guard for Salva: becomes True only when BuscaChave's query completes, and is cleared only by
    ''' a BuscaChave error.
    ''' </summary>
    Private mvarBuscaChave As Boolean = False
    Private mvarCn As ADODB.Connection = Nothing
    Private mvarDset As ADODB.Recordset = Nothing
    ''' <summary>
    ''' Status read through Retorno: 0 success, 1 no row or no more rows, 2 error or missing
    ''' connection, 45 update requested for a missing key, 15 insert requested for an existing key.
    ''' </summary>
    Private mvarRetorno As Short
    ''' <summary>
    ''' When True, MontaSet returns every dependant of the pre-registration code. Assigning BD turns
    ''' it on, so TotalSet must be set False after BD to filter by NroDepend.
    ''' </summary>
    Private mvarTotalSet As Boolean
    Private mvarOrdemSet As Short
    ''' <summary>
    ''' -1 means the database type was never supplied. BuscaChave refuses to run in that state, and
    ''' Salva passes the value to CR_FormatDataEdit.
    ''' </summary>
    Private mvarTipoBanco As Short = -1
    Private mvarBDEsquema As String = ""

'Atributo do objeto
    Private mvcaCodPreCad As Integer
    Private mvcaNroDepend As Short
    Private mvcaTipoVacina As String = ""
    Private mvcaNroVacina As Short
    ''' <summary>
    ''' Kept as text. A blank value is written as NULL on insert, and any non-date text is written
    ''' as NULL on update.
    ''' </summary>
    Private mvcaDataVacina As String
    Private mvcaReserva As String = ""

'Propriedades da Pre-Matricula
    Public Property CodPreCad As String
        Get
            CodPreCad = mvcaCodPreCad
        End Get
        Set(vNewValue As String)
            mvcaCodPreCad = vNewValue
        End Set
    End Property
    Public Property NroDepend As Short
        Get
            NroDepend = mvcaNroDepend
        End Get
        Set(vNewValue As Short)
            mvcaNroDepend = vNewValue
        End Set
    End Property
    Public Property TipoVacina As String
        Get
            TipoVacina = mvcaTipoVacina
        End Get
        Set(vNewValue As String)
            mvcaTipoVacina = vNewValue
        End Set
    End Property
    Public Property NroVacina As Short
        Get
            NroVacina = mvcaNroVacina
        End Get
        Set(vNewValue As Short)
            mvcaNroVacina = vNewValue
        End Set
    End Property
    Public Property DataVacina As String
        Get
            DataVacina = mvcaDataVacina
        End Get
        Set(vNewValue As String)
            mvcaDataVacina = vNewValue
        End Set
    End Property
    Public Property Reserva As String
        Get
            Reserva = mvcaReserva
        End Get
        Set(vNewValue As String)
            mvcaReserva = vNewValue
        End Set
    End Property
    ''' <summary>
    ''' Assigning a connection also resets the full-set flag to True.
    ''' </summary>
    Public Property BD() As ADODB.Connection
        Get
            BD = mvarCn
        End Get
        Set(vNewValue As ADODB.Connection)
            mvarCn = vNewValue
            mvarTotalSet = True
        End Set
    End Property
    Public ReadOnly Property Retorno() As Short
        Get
            Retorno = mvarRetorno
        End Get
    End Property
    Public WriteOnly Property TotalSet() As Boolean
        Set(vNewValue As Boolean)
            mvarTotalSet = vNewValue
        End Set
    End Property
    Public WriteOnly Property TipoBanco As Short
        Set(vNewValue As Short)
            mvarTipoBanco = vNewValue
        End Set
    End Property
    Public WriteOnly Property OrdemSet As Short
        Set(vNewValue As Short)
            mvarOrdemSet = vNewValue
        End Set
    End Property

    Public Sub MontaSet()
        Dim vcCommand As String = ""
        If mvarCn Is Nothing Then
            VB6Methods.MsgBox6("oDepVacina:Banco de Dados não informado!",
            MsgBoxStyle.Critical, "Método: MontaSet")
            mvarRetorno = 2
            Exit Sub
        End If
        On Error GoTo TrataErro

        ' Closes the previous recordset so that repeated MontaSet calls do not leave it open.
        If Not mvarDset Is Nothing Then
            mvarDset.Close()
        End If

        'Montagem Dinamica do Sql
        vcCommand = "SELECT * FROM CART_VACINA_ADM "
        ' The pre-registration code and dependant number are numeric and are concatenated without
        ' quotes.
        vcCommand = vcCommand & " WHERE vcaCodPreCad = " & mvcaCodPreCad
        If Not mvarTotalSet Then
            vcCommand = vcCommand & " AND vcaNroDepend = " & mvcaNroDepend
        End If
        ' This ordering makes LeProximo return doses grouped by vaccine type, then by dose number.
        vcCommand = vcCommand & " ORDER BY vcaTipoVacina, vcaNroVacina ASC"

        mvarDset = mvarCn.Execute(vcCommand, , 0)

        ' An empty result sets Retorno to 1 and leaves the fields as they were; otherwise the
        ' first row is loaded into them.
        If mvarDset.EOF Then
            mvarRetorno = 1
        Else
            Call sMoveDados()
        End If
        Exit Sub

TrataErro:
        CR_TrataErros(Err.Number, Err.Description, 0, "Método: MontaSet")
        mvarRetorno = 2
        Exit Sub

    End Sub
    ''' <summary>
    ''' Returns True when a row matches all four key parts. For example, code 10, dependant 2, type
    ''' A and dose 1 produce WHERE vcaCodPreCad =10 AND vcaNroDepend = 2 AND vcaTipoVacina ='A' AND
    ''' vcaNroVacina = 1.
    ''' </summary>
    Public Function BuscaChave() As Boolean
        Dim vcCommand As String = ""
        Dim rds As ADODB.Recordset

        ' Exits returning False without touching mvarBuscaChave, so Salva stays blocked.
        If mvarTipoBanco = -1 Then
            VB6Methods.MsgBox6("oCartVacAdm:Tipo do Banco de Dados não informado!",
            MsgBoxStyle.Critical, "Método: BuscaChave")
            Exit Function
        End If

        On Error GoTo TrataErro

        'Montagem Dinamica do Sql
        vcCommand = "SELECT * FROM " & mvarBDEsquema & "CART_VACINA_ADM"
        vcCommand = vcCommand & " WHERE "
        vcCommand = vcCommand & " vcaCodPreCad =" & mvcaCodPreCad
        vcCommand = vcCommand & " AND vcaNroDepend = " & mvcaNroDepend
        ' Single quotes are doubled, so a type of O'X becomes 'O''X' in the statement.
        vcCommand = vcCommand & " AND vcaTipoVacina =" & "'" & Replace(mvcaTipoVacina, "'", "''") & "'"
        vcCommand = vcCommand & " AND vcaNroVacina = " & mvcaNroVacina

        rds = mvarCn.Execute(vcCommand, , 0)

        If rds.EOF Then
            mvarChaveExiste = False
            BuscaChave = False
        Else
            mvarChaveExiste = True
            BuscaChave = True
        End If

        mvarBuscaChave = True

' Shared exit point that closes the lookup recordset on both the success path and the error path.
TrataSaida:
        If Not rds Is Nothing Then
            rds.Close()
        End If
        rds = Nothing
        Exit Function

TrataErro:
        CR_TrataErros(Err.Number, Err.Description, 0, "Método: BuscaChave")
        mvarBuscaChave = False
        BuscaChave = False
        Resume TrataSaida

    End Function
    ''' <summary>
    ''' pModo 1 inserts only when the key is absent, -1 inserts or updates as needed, and 0 updates
    ''' only when the key exists. For example, a missing key with pModo 0 sets Retorno 45 and an
    ''' existing key with pModo 1 sets 15; in both cases no SQL runs.
    ''' </summary>
    Public Sub Salva(pModo As Short)

        Dim vcCommand As String = ""
        Dim vcModo As Short

        If mvarBuscaChave = False Then
            VB6Methods.MsgBox6("oCartVacAdm:Método BuscaChave não executado!",
            MsgBoxStyle.Critical, "Método: Salva")
            mvarRetorno = 2
            Exit Sub
        End If

        On Error GoTo TrataErro

        If mvarChaveExiste = False Then        'Chave não Encontrada - Provável Insert
            If pModo = 1 Or pModo = -1 Then   'Forca o Insert = -1, Check Insert = 1
                vcModo = 1
            Else                              'Check Update = 0
                mvarRetorno = 45
                Exit Sub
            End If
        Else                                  'Chave Encontrada - Provável Update
            If pModo = 1 Then                 'Força o Insert = 1
                mvarRetorno = 15
                Exit Sub
            Else                              'Check Update - Force Update = 0, -1
                vcModo = 0
            End If
        End If


        ' The insert writes the four key columns and the date; Reserva is not part of the
        ' statement.
        If vcModo = 1 Then                               'É um novo Read
            'Montagem Dinamica do Sql
            vcCommand = "INSERT INTO " & mvarBDEsquema & "CART_VACINA_ADM("
            vcCommand = vcCommand & "vcaCodPreCad,"
            vcCommand = vcCommand & "vcaNroDepend,"
            vcCommand = vcCommand & "vcaTipoVacina,"
            vcCommand = vcCommand & "vcaNroVacina,"
            vcCommand = vcCommand & "vcaDataVacina)"
            vcCommand = vcCommand & " VALUES ("
            vcCommand = vcCommand & mvcaCodPreCad & ","
            vcCommand = vcCommand & mvcaNroDepend & ","
            vcCommand = vcCommand & "'" & Replace(mvcaTipoVacina, "'", "''") & "',"
            vcCommand = vcCommand & mvcaNroVacina & ","
            ' Blank dates become NULL. Otherwise CR_FormatDataEdit formats the date according to
            ' mvarTipoBanco.
            If Trim(mvcaDataVacina) = "" Then
                vcCommand = vcCommand & "NULL)"
            Else
                vcCommand = vcCommand & CR_FormatDataEdit(mvcaDataVacina, mvarTipoBanco, "") & ")"
            End If
        Else
            'Montagem Dinamica do Sql
            vcCommand = "UPDATE " & mvarBDEsquema & "CART_VACINA_ADM SET "
            ' Only the date column is changed. The four key columns identify the row in the WHERE
            ' clause.
            If Not VB6Methods.IsDate6(mvcaDataVacina) Then
                vcCommand = vcCommand & "vcaDataVacina = NULL"
            Else
                vcCommand = vcCommand & "vcaDataVacina = " & CR_FormatDataEdit(mvcaDataVacina, mvarTipoBanco, "")
            End If

            vcCommand = vcCommand & " WHERE "
            vcCommand = vcCommand & " vcaCodPreCad =" & mvcaCodPreCad
            vcCommand = vcCommand & " AND vcaNroDepend = " & mvcaNroDepend
            vcCommand = vcCommand & " AND vcaTipoVacina =" & "'" & Replace(mvcaTipoVacina, "'", "''") & "'"
            vcCommand = vcCommand & " AND vcaNroVacina = " & mvcaNroVacina
        End If

        ' Once the statement succeeds the key is known to exist, so a later Salva with pModo 0 or
        ' -1 becomes an update.
        Call mvarCn.Execute(vcCommand, , -1)
        mvarChaveExiste = True

        mvarRetorno = 0

TrataSaida:
        Exit Sub

TrataErro:
        CR_TrataErros(Err.Number, Err.Description, 0, "Método: Salva")
        mvarRetorno = 2
        Resume TrataSaida

    End Sub
    ''' <summary>
    ''' Copies the recordset's current row into the fields, turning database nulls into empty text
    ''' or zero.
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

        If IsDBNull(mvarDset.Fields("vcaCodPreCad").Value) Then
            mvcaCodPreCad = ""
        Else
            mvcaCodPreCad = mvarDset.Fields("vcaCodPreCad").Value
        End If

        If IsDBNull(mvarDset.Fields("vcaNroDepend").Value) Then
            mvcaNroDepend = 0
        Else
            mvcaNroDepend = mvarDset.Fields("vcaNroDepend").Value
        End If

        If IsDBNull(mvarDset.Fields("vcaTipoVacina").Value) Then
            mvcaTipoVacina = ""
        Else
            mvcaTipoVacina = mvarDset.Fields("vcaTipoVacina").Value
        End If

        If IsDBNull(mvarDset.Fields("vcaNroVacina").Value) Then
            mvcaNroVacina = 0
        Else
            mvcaNroVacina = mvarDset.Fields("vcaNroVacina").Value
        End If

        If IsDBNull(mvarDset.Fields("vcaDataVacina").Value) Then
            mvcaDataVacina = ""
        Else
            mvcaDataVacina = mvarDset.Fields("vcaDataVacina").Value
        End If

        mvarRetorno = 0

TrataSaida:
        Exit Sub

TrataErro:
        CR_TrataErros(Err.Number, Err.Description, 0, "Método: MoveDados")
        mvarRetorno = 2
        GoTo TrataSaida

    End Sub
    ''' <summary>
    ''' With pTipo 0 (the default), every row of the pre-registration code is deleted, whatever the
    ''' dependant. A positive pTipo limits the delete to the exact four-part key. BuscaChave does
    ''' not need to run first.
    ''' </summary>
    Public Sub Exclui(Optional ByRef pTipo As Short = 0)
        Dim vcCommand As String = ""
        On Error GoTo TrataErro

        'Montagem Dinamica do Sql
        vcCommand = "DELETE FROM " & mvarBDEsquema & "CART_VACINA_ADM"
        vcCommand = vcCommand & " WHERE "
        vcCommand = vcCommand & " vcaCodPreCad =" & mvcaCodPreCad
        If pTipo > 0 Then
            vcCommand = vcCommand & " AND vcaNroDepend = " & mvcaNroDepend
            vcCommand = vcCommand & " AND vcaTipoVacina =" & "'" & Replace(mvcaTipoVacina, "'", "''") & "'"
            vcCommand = vcCommand & " AND vcaNroVacina = " & mvcaNroVacina
        End If

        Call mvarCn.Execute(vcCommand, , -1)

        mvarRetorno = 0

TrataSaida:
        Exit Sub

TrataErro:
        CR_TrataErros(Err.Number, Err.Description, 0, "Método: Exclui")
        mvarRetorno = 2
        GoTo TrataSaida


    End Sub
    ''' <summary>
    ''' MontaSet must be called first. Errors here are ignored, and reaching the end of the
    ''' recordset sets Retorno to 1 without changing the fields.
    ''' </summary>
    Public Sub LeProximo()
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
    Private Sub Class_Initialize_VB6()  'substitui Class_Initialize
    End Sub

    ''' <summary>
    ''' Errors are ignored, so disposing twice or disposing after the recordset has failed still
    ''' finishes.
    ''' </summary>
    Private Sub Class_Terminate_VB6()  'substitui Class_Terminate
        On Error Resume Next
        If Not mvarDset Is Nothing Then
            mvarDset.Close()
        End If
        mvarDset = Nothing
    End Sub

    Sub New()
        MyBase.New()
        Class_Initialize_VB6()
    End Sub

    ''' <summary>
    ''' Releases the recordset and suppresses finalization, since cleanup has already been done
    ''' here.
    ''' </summary>
    Public Sub Dispose() Implements System.IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' The disposing flag is not consulted; both paths close the recordset.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        Class_Terminate_VB6()
    End Sub

End Class
