' Reads and writes user-defined field definitions and their per-record values over an ADO
' connection that the caller assigns through BD. Two independent cursors are kept: mvarDset walks
' field definitions (ESTRUT_CAMPO_USUARIO) and reports through Retorno, while mvarDsetVcu walks
' stored values (CAMPO_USUARIO_ADM) and reports through RetornoVcu. A query method opens its
' cursor and loads the first row into the private fields, and the matching LeProx method advances
' and reloads, so callers read properties after each call until the status becomes 1. Status codes
' are 0 for success, 1 for no row or end of cursor and 2 for a missing connection or a trapped
' error, with Salva also using 15 and 45. SalvaValorCmpUsr chooses the value column from
' UsuTipoCampo and UsuDecimais, so a definition must already be loaded or assigned before values
' are saved.
Imports CR77Lib
Imports VBLibrary

Friend Class oCmpUsuAdm
    Implements IDisposable

    ''' <summary>
    ''' Must be assigned through BD before any other method runs; only the query methods test it for
    ''' Nothing, and they report that with a message box and status 2.
    ''' </summary>
    Private mvarCn As ADODB.Connection = Nothing
    ''' <summary>
    ''' Definition cursor shared by MontaSet, BuscaEstrut and BuscaEstrTpPessoa, which replace it,
    ''' and by LeProximo, which advances it.
    ''' </summary>
    Private mvarDset As ADODB.Recordset = Nothing
    ''' <summary>
    ''' Value cursor shared by MontaSetCmpUsuAdm and BuscaValorCmpUsr, which replace it, and by
    ''' LeProxCmpUsuAdm, which advances it.
    ''' </summary>
    Private mvarDsetVcu As ADODB.Recordset = Nothing
    ''' <summary>
    ''' Status of definition and write operations: 0 ok, 1 no row or end, 2 error; Salva also sets
    ''' 15 and 45.
    ''' </summary>
    Private mvarRetorno As Short
    Private mvarRetornoVcu As Short
    ''' <summary>
    ''' Passed to CR_FormatDataEdit whenever a date value is written, so it should be set before
    ''' SalvaValorCmpUsr saves a type 3 field.
    ''' </summary>
    Private mvarTipoBanco As Short

    ''' <summary>
    ''' Definition fields loaded by sMoveDados; the type and decimals values also decide which
    ''' column SalvaValorCmpUsr fills.
    ''' </summary>
    Private mecuUsuNroSeql As Short
    Private mecuUsuNomeCampo As String = ""
    Private mecuUsuTamanhoCampo As Short
    Private mecuUsuTipoCampo As Short
    Private mecuUsuDecimais As Short

    Private mcuaCodPreCad As Integer
    Private mcuaCodLote As String = ""
    Private mcuaString As String = ""
    ''' <summary>
    ''' Date held as text; the loaders store an empty string when the column is NULL.
    ''' </summary>
    Private mcuaData As String
    Private mcuaValorInt As Integer
    Private mcuaValorDbl As Double

    ''' <summary>
    ''' Opens the value cursor for the current CodPreCad and CodLote, ordered by sequence, and loads
    ''' its first row, so both properties must be set first.
    ''' </summary>
    Public Sub MontaSetCmpUsuAdm()

        Dim lSQL As String = ""

        If mvarCn Is Nothing Then
            VB6Methods.MsgBox6("oCmpUsuAdm:Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: MontaSetCmpUsuAdm")
            mvarRetornoVcu = 2
            Exit Sub
        End If

        On Error GoTo TrataErro

        ' Closing the previous cursor means a new call always restarts from the first row.
        If Not mvarDsetVcu Is Nothing Then
            mvarDsetVcu.Close()
            mvarDsetVcu = Nothing
        End If

        lSQL = "SELECT * FROM CAMPO_USUARIO_ADM WHERE"
        lSQL = lSQL & " cuaCodPreCad = " & mcuaCodPreCad
        ' Doubling quotes keeps the lote inside the SQL literal, e.g. A'B becomes 'A''B'.
        lSQL = lSQL & " AND cuaCodLote ='" & Replace(mcuaCodLote, "'", "''") & "'"
        lSQL = lSQL & " order by cuaUsuNroSeql ASC"

        mvarDsetVcu = mvarCn.Execute(lSQL, , 0)

        ' With no rows RetornoVcu is 1 and the value fields keep whatever they held before.
        If mvarDsetVcu.EOF Then
            mvarRetornoVcu = 1
            Exit Sub
        End If

        sMoveDadosCmpUsuAdm()

        Exit Sub
TrataErro:

        oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: MontaSetCmpUsuAdm")
        mvarRetornoVcu = 2

    End Sub
    ''' <summary>
    ''' Copies the current value row into the fields, mapping NULL to 0 or an empty string; CodLote
    ''' is not read, so it keeps the value that was used as the filter.
    ''' </summary>
    Private Sub sMoveDadosCmpUsuAdm()
        On Error GoTo TrataErro

        If mvarDsetVcu Is Nothing Then
            mvarRetornoVcu = 1
            Exit Sub
        End If

        If mvarDsetVcu.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If
        If IsDBNull(mvarDsetVcu.Fields("cuaCodPrecad").Value) Then
            mcuaCodPreCad = 0
        Else
            mcuaCodPreCad = mvarDsetVcu.Fields("cuaCodPrecad").Value
        End If
        If IsDBNull(mvarDsetVcu.Fields("cuaUsuNroSeql").Value) Then
            mecuUsuNroSeql = 0
        Else
            mecuUsuNroSeql = mvarDsetVcu.Fields("cuaUsuNroSeql").Value
        End If
        If IsDBNull(mvarDsetVcu.Fields("cuaString").Value) Then
            mcuaString = ""
        Else
            mcuaString = mvarDsetVcu.Fields("cuaString").Value
        End If

        If IsDBNull(mvarDsetVcu.Fields("cuaData").Value) Then
            mcuaData = ""
        Else
            mcuaData = mvarDsetVcu.Fields("cuaData").Value
        End If

        If IsDBNull(mvarDsetVcu.Fields("cuaValorInt").Value) Then
            mcuaValorInt = 0
        Else
            mcuaValorInt = mvarDsetVcu.Fields("cuaValorInt").Value
        End If

        If IsDBNull(mvarDsetVcu.Fields("cuaValorDbl").Value) Then
            mcuaValorDbl = 0
        Else
            ' The double value is passed through oLib.CR_fFormataValor before it is stored.
            mcuaValorDbl = oLib.CR_fFormataValor(mvarDsetVcu.Fields("cuaValorDbl").Value)
        End If

        mvarRetornoVcu = 0
        Exit Sub
TrataErro:

        oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: MoveDados")
        mvarRetornoVcu = 2


    End Sub

    Public Property CodLote() As String
        Get
            Return mcuaCodLote
        End Get
        Set(ByVal Value As String)
            mcuaCodLote = Value
        End Set
    End Property
    Public Property UsuNroSeql() As Short
        Get
            Return mecuUsuNroSeql
        End Get
        Set(ByVal Value As Short)
            mecuUsuNroSeql = Value
        End Set
    End Property

    Public Property UsuNomeCampo() As String
        Get
            Return mecuUsuNomeCampo
        End Get
        Set(ByVal Value As String)
            mecuUsuNomeCampo = Value
        End Set
    End Property

    Public Property UsuTamanhoCampo() As Short
        Get
            Return mecuUsuTamanhoCampo
        End Get
        Set(ByVal Value As Short)
            mecuUsuTamanhoCampo = Value
        End Set
    End Property

    Public Property UsuTipoCampo() As Short
        Get
            Return mecuUsuTipoCampo
        End Get
        Set(ByVal Value As Short)
            mecuUsuTipoCampo = Value
        End Set
    End Property

    Public Property UsuDecimais() As Short
        Get
            Return mecuUsuDecimais
        End Get
        Set(ByVal Value As Short)
            mecuUsuDecimais = Value
        End Set
    End Property

    Public Property CodPreCad() As Integer
        Get
            Return mcuaCodPreCad
        End Get
        Set(ByVal Value As Integer)
            mcuaCodPreCad = Value
        End Set
    End Property
    Public Property VcuString() As String
        Get
            Return mcuaString
        End Get
        Set(ByVal Value As String)
            mcuaString = Value
        End Set
    End Property
    Public Property VcuData() As String
        Get
            Return mcuaData
        End Get
        Set(ByVal Value As String)
            mcuaData = Value
        End Set
    End Property
    Public Property VcuValorInt() As Integer
        Get
            Return mcuaValorInt
        End Get
        Set(ByVal Value As Integer)
            mcuaValorInt = Value
        End Set
    End Property
    Public Property VcuValorDbl() As Double
        Get
            Return mcuaValorDbl
        End Get
        Set(ByVal Value As Double)
            mcuaValorDbl = Value
        End Set
    End Property

    ''' <summary>
    ''' Connection used by every query and command in the class.
    ''' </summary>
    Public Property BD() As ADODB.Connection
        Get
            Return mvarCn
        End Get
        Set(ByVal Value As ADODB.Connection)
            mvarCn = Value
        End Set
    End Property

    Public ReadOnly Property Retorno() As Short
        Get
            Return mvarRetorno
        End Get
    End Property

    Public ReadOnly Property RetornoVcu() As Short
        Get
            Return mvarRetornoVcu
        End Get
    End Property

    ''' <summary>
    ''' Write-only because its value is only consumed internally, when dates are formatted for SQL.
    ''' </summary>
    Public WriteOnly Property TipoBanco() As Short
        Set(ByVal value As Short)
            mvarTipoBanco = value
        End Set
    End Property

    ''' <summary>
    ''' Joins definitions with the person-type table, keeps those whose cmpUsuTipoPessoa equals
    ''' pTpPessoa, orders them by sequence and loads the first; continue with LeProximo.
    ''' </summary>
    Public Sub BuscaEstrTpPessoa(ByVal pTpPessoa As String)

        Dim lSQL As String = ""

        If mvarCn Is Nothing Then
            VB6Methods.MsgBox6("oEstrCmpUsr:Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: MontaSet")
            mvarRetorno = 2
            Exit Sub
        End If

        On Error GoTo TrataErro

        If Not mvarDset Is Nothing Then
            mvarDset.Close()
            mvarDset = Nothing
        End If

        lSQL = "SELECT * FROM ESTRUT_CAMPO_USUARIO, CAMPO_USUARIO_TIPOPESSOA"
        lSQL = lSQL & " WHERE ecuUsuNroSeql = cmpUsuNroSeql"
        lSQL = lSQL & " AND cmpUsuTipoPessoa = '" & Replace(pTpPessoa, "'", "''") & "'"
        ' SELECT * over the join returns columns from both tables, but sMoveDados reads only the
        ' ecu columns by name.
        lSQL = lSQL & " ORDER BY ESTRUT_CAMPO_USUARIO.ecuUsuNroSeql"

        mvarDset = mvarCn.Execute(lSQL, , 0)

        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If

        sMoveDados()

        Exit Sub
TrataErro:

        oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: BuscaEstTpPEssoa")
        mvarRetorno = 2

    End Sub

    ''' <summary>
    ''' Loads the single definition whose sequence is pNroSeql, with Retorno 1 when none exists; the
    ''' ByRef argument is not changed.
    ''' </summary>
    Public Sub BuscaEstrut(ByRef pNroSeql As Short)

        Dim lSQL As String = ""

        If mvarCn Is Nothing Then
            VB6Methods.MsgBox6("oEstrCmpUsr:Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: MontaSet")
            mvarRetorno = 2
            Exit Sub
        End If

        On Error GoTo TrataErro

        If Not mvarDset Is Nothing Then
            mvarDset.Close()
            mvarDset = Nothing
        End If

        lSQL = "SELECT * FROM ESTRUT_CAMPO_USUARIO WHERE"
        lSQL = lSQL & " ecuUsuNroSeql=" & CStr(pNroSeql)

        mvarDset = mvarCn.Execute(lSQL, , 0)

        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If

        sMoveDados()

        Exit Sub
TrataErro:

        oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: MontaSet")
        mvarRetorno = 2

    End Sub
    ''' <summary>
    ''' Opens every definition in ascending sequence and loads the first, for iteration with
    ''' LeProximo.
    ''' </summary>
    Public Sub MontaSet()

        Dim lSQL As String = ""

        If mvarCn Is Nothing Then
            VB6Methods.MsgBox6("oEstrCmpUsr:Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: MontaSet")
            mvarRetorno = 2
            Exit Sub
        End If

        On Error GoTo TrataErro

        If Not mvarDset Is Nothing Then
            mvarDset.Close()
            mvarDset = Nothing
        End If

        lSQL = "SELECT * FROM ESTRUT_CAMPO_USUARIO order by ecuUsuNroSeql ASC"

        mvarDset = mvarCn.Execute(lSQL, , 0)

        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If

        sMoveDados()

        Exit Sub
TrataErro:

        oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: MontaSet")
        mvarRetorno = 2

    End Sub

    ''' <summary>
    ''' pModo 1 inserts and any other value updates, keyed by UsuNroSeql. Example: pModo 1 with an
    ''' existing row gives Retorno 15 and writes nothing; pModo 2 with no row gives 45.
    ''' </summary>
    Public Sub Salva(ByVal pModo As Short)

        Dim lSQL As String = ""
        Dim lInsere As Short
        Dim lDset As ADODB.Recordset

        On Error GoTo TrataErro

        lSQL = "SELECT *  FROM ESTRUT_CAMPO_USUARIO "
        lSQL = lSQL & " WHERE ecuUsuNroSeql = " & CStr(mecuUsuNroSeql)

        ' This recordset only tests whether the row exists and is closed at Finaliza.
        lDset = mvarCn.Execute(lSQL, , 0)

        If lDset.EOF Then
            If pModo = 1 Then ' Inclusao
                lInsere = 1
            Else
                mvarRetorno = 45
                GoTo Finaliza
            End If
        Else
            If pModo = 1 Then ' Inclusao
                mvarRetorno = 15
                GoTo Finaliza
            Else
                lInsere = 0
            End If
        End If

        If lInsere = 1 Then ' Insert ...
            lSQL = "INSERT INTO ESTRUT_CAMPO_USUARIO "
            lSQL = lSQL & "(ecuUsuNroSeql,ecuUsuNomeCampo,ecuUsuTamanhoCampo,"
            lSQL = lSQL & "ecuUsuTipoCampo,ecuUsuDecimais) VALUES ("
            lSQL = lSQL & CStr(mecuUsuNroSeql) & ","
            ' Only the name is text and goes through CR_fCheckTexto inside quotes; the numeric
            ' fields are written with CStr.
            lSQL = lSQL & "'" & oLib.CR_fCheckTexto(mecuUsuNomeCampo) & "',"
            lSQL = lSQL & CStr(mecuUsuTamanhoCampo) & ","
            lSQL = lSQL & CStr(mecuUsuTipoCampo) & ","
            lSQL = lSQL & CStr(mecuUsuDecimais) & ")"
        Else ' UPDATE ...
            lSQL = "UPDATE ESTRUT_CAMPO_USUARIO "
            lSQL = lSQL & " SET ecuUsuNomeCampo='" & oLib.CR_fCheckTexto(mecuUsuNomeCampo) & "',"
            lSQL = lSQL & " ecuUsuTamanhoCampo=" & CStr(mecuUsuTamanhoCampo) & ","
            lSQL = lSQL & " ecuUsuTipoCampo=" & CStr(mecuUsuTipoCampo) & ","
            lSQL = lSQL & " ecuUsuDecimais=" & CStr(mecuUsuDecimais)
            lSQL = lSQL & " WHERE ecuUsuNroSeql = " & CStr(mecuUsuNroSeql)

        End If
        mvarCn.Execute(lSQL)

        mvarRetorno = 0
' Reached on success, on the 15 and 45 exits and through Resume after an error, so the lookup
' recordset is closed on every path.
Finaliza:
        If Not lDset Is Nothing Then
            lDset.Close()
        End If
        lDset = Nothing
        Exit Sub
TrataErro:

        oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: Salva")
        mvarRetorno = 2
        ' Resume clears the error and jumps to cleanup while keeping Retorno at 2.
        Resume Finaliza
    End Sub
    ''' <summary>
    ''' Copies the current definition row into the fields, trimming the name and mapping NULL to 0
    ''' or an empty string; Retorno becomes 0 only when a row was copied.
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


        If IsDBNull(mvarDset.Fields("ecuUsuNroSeql").Value) Then
            mecuUsuNroSeql = 0
        Else
            mecuUsuNroSeql = mvarDset.Fields("ecuUsuNroSeql").Value
        End If

        If IsDBNull(mvarDset.Fields("ecuUsuNomeCampo").Value) Then
            mecuUsuNomeCampo = ""
        Else
            mecuUsuNomeCampo = Trim(mvarDset.Fields("ecuUsuNomeCampo").Value)
        End If

        If IsDBNull(mvarDset.Fields("ecuUsuTamanhoCampo").Value) Then
            mecuUsuTamanhoCampo = 0
        Else
            mecuUsuTamanhoCampo = mvarDset.Fields("ecuUsuTamanhoCampo").Value
        End If

        If IsDBNull(mvarDset.Fields("ecuUsuTipoCampo").Value) Then
            mecuUsuTipoCampo = 0
        Else
            mecuUsuTipoCampo = mvarDset.Fields("ecuUsuTipoCampo").Value
        End If

        If IsDBNull(mvarDset.Fields("ecuUsuDecimais").Value) Then
            mecuUsuDecimais = 0
        Else
            mecuUsuDecimais = mvarDset.Fields("ecuUsuDecimais").Value
        End If

        mvarRetorno = 0
        Exit Sub
TrataErro:

        oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: MoveDados")
        mvarRetorno = 2

    End Sub

    ''' <summary>
    ''' With pTipo 0 (the default) or negative, deletes every value row of CodPreCad across all
    ''' lotes and sequences; a positive pTipo restricts the delete to the current UsuNroSeql and
    ''' CodLote.
    ''' </summary>
    Public Sub Exclui(Optional ByRef pTipo As Short = 0)

        Dim lSQL As String = ""

        On Error GoTo TrataErro


        lSQL = "DELETE FROM CAMPO_USUARIO_ADM WHERE "
        lSQL = lSQL & " cuaCodPreCad = " & mcuaCodPreCad
        If pTipo > 0 Then
            lSQL = lSQL & " and cuaUsuNroSeql = " & CStr(mecuUsuNroSeql)
            lSQL = lSQL & " and cuaCodLote='" & Replace(mcuaCodLote, "'", "''") & "'"
        End If

        mvarCn.Execute(lSQL)

        mvarRetorno = 0
        Exit Sub
TrataErro:

        oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: Exclui")
        mvarRetorno = 2

    End Sub

    ''' <summary>
    ''' Advances the definition cursor and reloads the fields. Errors are suppressed, and at the end
    ''' Retorno becomes 1 while the fields keep the last row, so a loop reads while Retorno is 0 and
    ''' then calls this.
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
        sMoveDados()
    End Sub

    ''' <summary>
    ''' Same advance-and-reload pattern for the value cursor, reported through RetornoVcu.
    ''' </summary>
    Public Sub LeProxCmpUsuAdm()
        On Error Resume Next
        If mvarDsetVcu Is Nothing Then
            mvarRetornoVcu = 1
            Exit Sub
        End If
        mvarDsetVcu.MoveNext()
        If mvarDsetVcu.EOF Then
            mvarRetornoVcu = 1
            Exit Sub
        End If
        sMoveDadosCmpUsuAdm()
    End Sub

    ''' <summary>
    ''' Sets the four value columns of CAMPO_USUARIO to NULL on every row with the current
    ''' UsuNroSeql, emptying that field for all records; it does not touch CAMPO_USUARIO_ADM.
    ''' </summary>
    Public Sub AltGeral()

        Dim lSQL As String = ""

        On Error GoTo TrataErro


        lSQL = "UPDATE CAMPO_USUARIO SET "
        lSQL = lSQL & "cusString = Null,"
        lSQL = lSQL & "cusData = Null,"
        lSQL = lSQL & "cusValorInt = Null,"
        lSQL = lSQL & "cusValorDbl = Null"
        lSQL = lSQL & " WHERE cusUsuNroSeql=" & CStr(mecuUsuNroSeql)

        mvarCn.Execute(lSQL)

        mvarRetorno = 0
        Exit Sub
TrataErro:

        oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: Exclui")
        mvarRetorno = 2

    End Sub

    ''' <summary>
    ''' Returns True and loads the four value fields when a row matches all three keys. It returns
    ''' False when no row matches, on a trapped error (the result stays at its default) and when the
    ''' connection is missing, which also sets Retorno to 2. RetornoVcu is not changed.
    ''' </summary>
    Public Function BuscaValorCmpUsr(ByVal pCodPreCad As Integer, _
                                     ByVal pNroSeql As Short, _
                                     ByRef pCodLote As String) As Boolean

        Dim lSQL As String = ""

        If mvarCn Is Nothing Then
            VB6Methods.MsgBox6("oCmpUsuAdm:Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: BuscaValor")
            mvarRetorno = 2
            Exit Function
        End If

        On Error GoTo TrataErro

        ' Replacing the value cursor here abandons any LeProxCmpUsuAdm iteration in progress.
        If Not mvarDsetVcu Is Nothing Then
            mvarDsetVcu.Close()
            mvarDsetVcu = Nothing
        End If

        lSQL = "SELECT * FROM CAMPO_USUARIO_ADM "
        lSQL = lSQL & " WHERE cuaCodPreCad = " & pCodPreCad
        lSQL = lSQL & " AND cuaUsuNroSeql =  " & CStr(pNroSeql)
        lSQL = lSQL & " AND cuaCodLote='" & Replace(pCodLote, "'", "''") & "'"

        mvarDsetVcu = mvarCn.Execute(lSQL, , 0)

        If mvarDsetVcu.EOF Then
            BuscaValorCmpUsr = False
            Exit Function
        End If

        If IsDBNull(mvarDsetVcu.Fields("cuaString").Value) Then
            mcuaString = ""
        Else
            mcuaString = mvarDsetVcu.Fields("cuaString").Value
        End If
        If IsDBNull(mvarDsetVcu.Fields("cuaData").Value) Then
            mcuaData = ""
        Else
            mcuaData = mvarDsetVcu.Fields("cuaData").Value
        End If

        If IsDBNull(mvarDsetVcu.Fields("cuaValorInt").Value) Then
            mcuaValorInt = 0
        Else
            mcuaValorInt = mvarDsetVcu.Fields("cuaValorInt").Value
        End If

        If IsDBNull(mvarDsetVcu.Fields("cuaValorDbl").Value) Then
            mcuaValorDbl = 0
        Else
            mcuaValorDbl = oLib.CR_fFormataValor(mvarDsetVcu.Fields("cuaValorDbl").Value)
        End If

        BuscaValorCmpUsr = True
        Exit Function
TrataErro:

        oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: MontaSet")

    End Function

    ''' <summary>
    ''' Inserts the value row when the three keys find none, otherwise updates it. Only the column
    ''' matching the loaded definition is filled and the other three are set to NULL. Example:
    ''' UsuTipoCampo 2, UsuDecimais 0, VcuValorInt 15 and lote L1 insert
    ''' (pre,seq,'L1',NULL,NULL,15,NULL).
    ''' </summary>
    Public Sub SalvaValorCmpUsr(ByVal pCodPreCad As Integer, _
                                ByVal pNroSeql As Short, _
                                ByVal pCodLote As String)

        Dim lSQL As String = ""
        Dim lInsere As Short
        Dim lDset As ADODB.Recordset

        On Error GoTo TrataErro

        lSQL = "SELECT * FROM CAMPO_USUARIO_ADM "
        lSQL = lSQL & " WHERE cuaCodPreCad = " & pCodPreCad
        lSQL = lSQL & " AND cuaUsuNroSeql = " & CStr(pNroSeql)
        lSQL = lSQL & " AND cuaCodLote = '" & Replace(pCodLote, "'", "''") & "'"

        lDset = mvarCn.Execute(lSQL, , 0)

        If lDset.EOF Then
            lInsere = 1
        Else
            lInsere = 0
        End If

        If lInsere = 1 Then ' Insert ...
            lSQL = "INSERT INTO CAMPO_USUARIO_ADM "
            lSQL = lSQL & "(cuaCodPreCad,cuaUsuNroSeql,cuaCodLote,cuaString,cuaData,"
            lSQL = lSQL & "cuaValorInt,cuaValorDbl) VALUES ("
            lSQL = lSQL & CStr(pCodPreCad) & ","
            lSQL = lSQL & CStr(pNroSeql) & ","
            lSQL = lSQL & "'" & Replace(pCodLote, "'", "''") & "',"
            ' Type 1 stores text, type 3 stores a date, and any other type stores a number whose
            ' column depends on UsuDecimais.
            If mecuUsuTipoCampo = 1 Then
                lSQL = lSQL & "'" & Replace(mcuaString, "'", "''") & "',NULL,NULL,NULL)"
            ElseIf mecuUsuTipoCampo = 3 Then
                lSQL = lSQL & "NULL,"
                ' The date text is formatted for the database kind held in TipoBanco and placed in
                ' the statement unquoted.
                lSQL = lSQL & oLib.CR_FormatDataEdit(mcuaData, mvarTipoBanco, "") & ",NULL,NULL)"
            Else
                If mecuUsuDecimais = 0 Then
                    lSQL = lSQL & "NULL,NULL,"
                    lSQL = lSQL & CStr(mcuaValorInt) & ",NULL)"
                Else
                    lSQL = lSQL & "NULL,NULL,NULL,"
                    ' Decimal values are converted to text and passed through CR_DesformatVlr
                    ' before being placed in the SQL.
                    lSQL = lSQL & oLib.CR_DesformatVlr(CStr(mcuaValorDbl)) & ")"
                End If
            End If
        Else ' UPDATE ...
            lSQL = "UPDATE CAMPO_USUARIO_ADM"
            If mecuUsuTipoCampo = 1 Then
                lSQL = lSQL & " SET cuaString ='" & Replace(mcuaString, "'", "''") & "',"
                lSQL = lSQL & " cuaData=NULL,"
                lSQL = lSQL & " cuaValorInt=NULL,"
                lSQL = lSQL & " cuaValorDbl=NULL"
            ElseIf mecuUsuTipoCampo = 3 Then
                lSQL = lSQL & " SET cuaString =NULL,"
                If IsDBNull(mcuaData) Then
                    lSQL = lSQL & " cuaData= NULL,"
                Else
                    lSQL = lSQL & " cuaData=" & oLib.CR_FormatDataEdit(mcuaData, mvarTipoBanco, "") & ","
                End If
                lSQL = lSQL & " cuaValorInt=NULL,"
                lSQL = lSQL & " cuaValorDbl=NULL"
            Else
                lSQL = lSQL & " SET cuaString =NULL,"
                lSQL = lSQL & " cuaData=NULL,"
                If mecuUsuDecimais = 0 Then
                    lSQL = lSQL & " cuaValorInt=" & CStr(mcuaValorInt) & ","
                    lSQL = lSQL & " cuaValorDbl=NULL"
                Else
                    lSQL = lSQL & " cuaValorInt=NULL,"
                    lSQL = lSQL & " cuaValorDbl=" & oLib.CR_DesformatVlr(CStr(mcuaValorDbl))
                End If
            End If
            ' The update uses the same three keys as the existence check, so it changes at most
            ' the rows that check found.
            lSQL = lSQL & " WHERE cuaCodPreCad = " & pCodPreCad
            lSQL = lSQL & " AND cuaUsuNroSeql = " & CStr(pNroSeql)
            lSQL = lSQL & " AND cuaCodLote = '" & Replace(pCodLote, "'", "''") & "'"


        End If
        mvarCn.Execute(lSQL)

        mvarRetorno = 0
' Shared cleanup reached on success and after an error through Resume.
Finaliza:
        If Not lDset Is Nothing Then
            lDset.Close()
        End If
        lDset = Nothing
        Exit Sub
TrataErro:

        oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: SalvaValorCmpUsr")
        mvarRetorno = 2
        Resume Finaliza
    End Sub
    ''' <summary>
    ''' Empty hook that the constructor still calls.
    ''' </summary>
    Private Sub Class_Initialize_VB6()
    End Sub

    ''' <summary>
    ''' Closes both cursors with errors suppressed, so a cursor that was never opened or is already
    ''' closed does not raise.
    ''' </summary>
    Private Sub Class_Terminate_VB6()
        On Error Resume Next
        If Not mvarDset Is Nothing Then
            mvarDset.Close()
        End If

        mvarDset = Nothing
        If Not mvarDsetVcu Is Nothing Then
            mvarDsetVcu.Close()
        End If
        mvarDsetVcu = Nothing

    End Sub
    Public Sub New()
        MyBase.New()
        Class_Initialize_VB6()
    End Sub

    ''' <summary>
    ''' Runs the cursor cleanup and tells the garbage collector to skip finalization for this
    ''' instance.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' The disposing flag is ignored; both paths run the same cleanup.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        Class_Terminate_VB6()
    End Sub
End Class
