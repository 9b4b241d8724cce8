' Maps rows of RES_TPQUESTAO_TITCOL onto the object's fields and writes them back over the
' connection given through BD. Each row is a column title of a question type, keyed by type and
' order number. The call order matches the question-type class: set BD and TipoBanco, then use
' MontaSet and LeProximo to read, or fill the properties and call BuscaChave and Salva to write.
' Every read here is limited to one question type, so all-rows mode returns all titles of that
' type. Outcomes are reported through Retorno.
Imports VBLibrary

Friend Class o76EDTituloColuna
    Implements IDisposable

    ''' <summary>
    ''' Lookup result and lookup-done flag, both set by BuscaChave; Salva requires the second and
    ''' branches on the first.
    ''' </summary>
    Private mvarChaveExiste As Boolean, mvarBuscaChave As Boolean
    Private mvarCn As ADODB.Connection, mvarDset As ADODB.Recordset
    Private mvarRetorno As Short
    ''' <summary>
    ''' TipoBanco starts at -1 and blocks MontaSet, BuscaChave and ProximoRegistro until it is set.
    ''' </summary>
    Private mvarTotalSet As Boolean, mvarOrdemSet As Short, mvarTipoBanco As Short
    Private metcTipoQuestao As Short
    Private metcNroOrdem As Short
    Private metcTituloColuna As String


    Public Property TipoQuestao() As Short
        Get
            TipoQuestao = metcTipoQuestao
        End Get
        Set(ByVal pValue As Short)
            metcTipoQuestao = pValue
        End Set
    End Property

    Public Property NroOrdem() As Short
        Get
            NroOrdem = metcNroOrdem
        End Get
        Set(ByVal pValue As Short)
            metcNroOrdem = pValue
        End Set
    End Property

    Public Property TituloColuna() As String
        Get
            TituloColuna = metcTituloColuna
        End Get
        Set(ByVal pValue As String)
            metcTituloColuna = pValue
        End Set
    End Property

    ''' <summary>
    ''' Setting the connection turns on all-rows mode, so TotalSet must be set to False afterwards
    ''' to read one title.
    ''' </summary>
    Public Property BD() As ADODB.Connection
        Get
            BD = mvarCn
        End Get
        Set(ByVal pValue As ADODB.Connection)
            mvarCn = pValue
            mvarTotalSet = True

        End Set
    End Property

    Public ReadOnly Property Retorno() As Short
        Get
            Retorno = mvarRetorno
        End Get
    End Property

    Public WriteOnly Property TotalSet() As Boolean
        Set(ByVal pValue As Boolean)
            mvarTotalSet = pValue
        End Set
    End Property

    Public WriteOnly Property TipoBanco() As Short
        Set(ByVal pValue As Short)
            mvarTipoBanco = pValue
        End Set
    End Property

    Public WriteOnly Property OrdemSet() As Short
        Set(ByVal pValue As Short)
            mvarOrdemSet = pValue
        End Set
    End Property

    ''' <summary>
    ''' Loads the titles of TipoQuestao and copies the first into the properties; unless all-rows
    ''' mode is on, the query is narrowed to NroOrdem. No order is requested, so the database
    ''' decides the sequence that LeProximo follows. A missing connection or database type, or a
    ''' failing call, leaves the error code in Retorno.
    ''' </summary>
    Public Sub MontaSet()
        Dim xSQL As String
        xSQL = ""
        If mvarCn Is Nothing Then
            VB6Methods.MsgBox6("oEDTituloColuna:Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: MontaSet")
            mvarRetorno = cp76EDErro
            Exit Sub
        End If

        If mvarTipoBanco = -1 Then
            VB6Methods.MsgBox6("oEDTituloColuna:Tipo do Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: MontaSet")
            mvarRetorno = cp76EDErro
            Exit Sub
        End If

        On Error GoTo TrataErro
        'fecha o dataset caso ele esteja aberto
        If Not mvarDset Is Nothing Then
            mvarDset.Close()
            ' The old recordset is closed and released before the field receives the new one.
            mvarDset = Nothing
        End If

        xSQL = "SELECT * FROM RES_TPQUESTAO_TITCOL"
        xSQL = xSQL & " WHERE "
        xSQL = xSQL & " etcTipoQuestao = " & metcTipoQuestao
        If (Not mvarTotalSet) Then xSQL = xSQL & " AND etcNroOrdem = " & metcNroOrdem
        mvarDset = mvarCn.Execute(xSQL, , 0)

        If mvarDset.EOF Then
            mvarRetorno = cp76EDNenhum
            Exit Sub
        End If

        Call sMoveDados()
        Exit Sub

TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, CR_LOGERROS, "Método: MontaSet")
        mvarRetorno = cp76EDErro
    End Sub

    ''' <summary>
    ''' Returns the next order number within the current TipoQuestao, so titles 1, 2 and 4 give 5.
    ''' For a type with no titles MAX is null, so it returns 1. Errors give -1, and an unset
    ''' database type gives 0.
    ''' </summary>
    Public Function ProximoRegistro() As Short
        Dim xDSet As ADODB.Recordset, xSQL As String
        xSQL = ""
        If mvarTipoBanco = -1 Then
            VB6Methods.MsgBox6("oARQuestoes:Tipo do Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: ProximoRegistro")
            Exit Function
        End If

        On Error GoTo TrataErro

        xSQL = "SELECT Max(etcNroOrdem) as M "
        xSQL = xSQL & " FROM RES_TPQUESTAO_TITCOL"
        xSQL = xSQL & " WHERE "
        xSQL = xSQL & " etcTipoQuestao = " & metcTipoQuestao

        xDSet = mvarCn.Execute(xSQL, , 0)

        If xDSet.EOF Then
            ProximoRegistro = 1
        Else
            If IsDBNull(xDSet.Fields("M").Value) Then
                ProximoRegistro = 1
            Else
                ProximoRegistro = xDSet.Fields("M").Value + 1
            End If
        End If
TrataSaida:
        If Not xDSet Is Nothing Then
            xDSet.Close()
        End If
        xDSet = Nothing
        Exit Function

TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, CR_LOGERROS, "Método: ProximoRegistro")
        ProximoRegistro = -1
        Resume TrataSaida
    End Function

    ''' <summary>
    ''' Checks whether the pair TipoQuestao and NroOrdem exists and stores the answer for Salva. A
    ''' query error clears the lookup flag. A missing database type returns False without touching
    ''' either flag.
    ''' </summary>
    Public Function BuscaChave() As Boolean
        'objetivo: buscar valor nas chaves
        Dim xDSet As ADODB.Recordset, xSQL As String
        xSQL = ""

        If mvarTipoBanco = -1 Then
            VB6Methods.MsgBox6("oEDTituloColuna:Tipo do Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: BuscaChave")
            Exit Function
        End If

        On Error GoTo TrataErro

        xSQL = "SELECT * FROM RES_TPQUESTAO_TITCOL"

        xSQL = xSQL & " WHERE "
        xSQL = xSQL & " etcTipoQuestao = " & metcTipoQuestao
        xSQL = xSQL & " AND etcNroOrdem = " & metcNroOrdem

        xDSet = mvarCn.Execute(xSQL, , 0)

        If xDSet.EOF Then
            mvarChaveExiste = False
            BuscaChave = False
        Else
            mvarChaveExiste = True
            BuscaChave = True
        End If
        mvarBuscaChave = True
TrataSaida:
        If Not xDSet Is Nothing Then
            xDSet.Close()
        End If
        xDSet = Nothing
        Exit Function

TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, CR_LOGERROS, "Método: BuscaChave")
        mvarBuscaChave = False
        BuscaChave = False
        Resume TrataSaida
    End Function

    ''' <summary>
    ''' Follows the same decision as the question-type class. A missing key in include mode inserts,
    ''' and an existing key in any other mode updates. The two remaining cases only set Retorno to
    ''' the exists or not-exists code. The flags stay set afterwards.
    ''' </summary>
    Public Sub Salva(ByVal pModo As Short)
        Dim xSQL As String, xInsert As Short
        xSQL = ""
        If (Not mvarBuscaChave) Then
            VB6Methods.MsgBox6("oEDTituloColuna:Método BuscaChave não executado!", MsgBoxStyle.Critical, "Método: Salva")
            mvarRetorno = cp76EDErro
            Exit Sub
        End If

        On Error GoTo TrataErro
        If Not mvarChaveExiste Then
            If pModo = cpIncluir Then
                xInsert = 1
            Else
                mvarRetorno = cp76EDNaoExiste
                Exit Sub
            End If
        Else
            If pModo = cpIncluir Then
                mvarRetorno = cp76EDExiste
                Exit Sub
            Else
                xInsert = 0
            End If
        End If

        If xInsert = 1 Then
            xSQL = "INSERT INTO RES_TPQUESTAO_TITCOL("
            xSQL = xSQL & "etcTipoQuestao,"
            xSQL = xSQL & "etcNroOrdem,"
            xSQL = xSQL & "etcTituloColuna)"
            xSQL = xSQL & " VALUES ("
            xSQL = xSQL & metcTipoQuestao & ","
            xSQL = xSQL & metcNroOrdem & ","
            ' Single quotes are doubled so the title stays inside its SQL literal; it's is sent as
            ' 'it''s'.
            xSQL = xSQL & "'" & Replace(metcTituloColuna, "'", "''") & "')"
        Else
            ' An update changes only the title; the two key columns select the row.
            xSQL = "UPDATE RES_TPQUESTAO_TITCOL SET "
            xSQL = xSQL & "etcTituloColuna ='" & Replace(metcTituloColuna, "'", "''") & "'"
            xSQL = xSQL & " WHERE "
            xSQL = xSQL & " etcTipoQuestao = " & metcTipoQuestao
            xSQL = xSQL & " AND etcNroOrdem = " & metcNroOrdem
        End If

        mvarCn.Execute(xSQL, , -1)
        mvarRetorno = cp76EDOK

TrataSaida:
        Exit Sub

TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, CR_LOGERROS, "Método: Salva")
        mvarRetorno = cp76EDErro
        Resume TrataSaida
    End Sub

    ''' <summary>
    ''' Copies the current row into the fields, mapping nulls to 0 or an empty string. It sets
    ''' Retorno to OK, or to the no-rows code when the recordset is missing or past its end.
    ''' </summary>
    Private Sub sMoveDados()
        'objetivo: mover do dataset para a classe

        On Error GoTo TrataErro
        If mvarDset Is Nothing Then
            mvarRetorno = cp76EDNenhum
            Exit Sub
        End If

        If mvarDset.EOF Then
            mvarRetorno = cp76EDNenhum
            Exit Sub
        End If

        If IsDBNull(mvarDset.Fields("etcTipoQuestao").Value) Then
            metcTipoQuestao = 0
        Else
            metcTipoQuestao = mvarDset.Fields("etcTipoQuestao").Value
        End If

        If IsDBNull(mvarDset.Fields("etcNroOrdem").Value) Then
            metcNroOrdem = 0
        Else
            metcNroOrdem = mvarDset.Fields("etcNroOrdem").Value
        End If

        If IsDBNull(mvarDset.Fields("etcTituloColuna").Value) Then
            metcTituloColuna = ""
        Else
            metcTituloColuna = mvarDset.Fields("etcTituloColuna").Value
        End If

        mvarRetorno = cp76EDOK
        Exit Sub

TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, CR_LOGERROS, "Método: MoveDados")
        mvarRetorno = cp76EDErro
    End Sub

    ''' <summary>
    ''' With cpExcluirChave only the title at NroOrdem is deleted; any other mode removes every
    ''' title of the question type.
    ''' </summary>
    Public Sub Exclui(ByVal pModo As Short)
        Dim xSQL As String
        xSQL = ""

        On Error GoTo TrataErro

        xSQL = "DELETE FROM RES_TPQUESTAO_TITCOL"
        xSQL = xSQL & " WHERE "
        xSQL = xSQL & " etcTipoQuestao = " & metcTipoQuestao

        If pModo = cpExcluirChave Then xSQL = xSQL & " AND etcNroOrdem = " & metcNroOrdem

        mvarCn.Execute(xSQL, , -1)
        mvarRetorno = cp76EDOK

        Exit Sub

TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, CR_LOGERROS, "Método: Exclui")
        mvarRetorno = cp76EDErro
    End Sub

    ''' <summary>
    ''' Moves to the next row of the MontaSet recordset and loads it, or sets the no-rows code at
    ''' the end or when no recordset is open. Errors are ignored.
    ''' </summary>
    Public Sub LeProximo()

        On Error Resume Next
        If mvarDset Is Nothing Then
            mvarRetorno = cp76EDNenhum
            Exit Sub
        End If

        mvarDset.MoveNext()
        If mvarDset.EOF Then
            mvarRetorno = cp76EDNenhum
        Else
            sMoveDados()
        End If

    End Sub

    Private Sub Class_Initialize_VB6()
    End Sub

    ''' <summary>
    ''' Closes the recordset kept open for LeProximo, ignoring errors.
    ''' </summary>
    Private Sub Class_Terminate_VB6()

        On Error Resume Next
        If Not mvarDset Is Nothing Then
            mvarDset.Close()
        End If
        mvarDset = Nothing

    End Sub

    ''' <summary>
    ''' Starts with no connection, both flags cleared, an empty title and TipoBanco at -1.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        mvarChaveExiste = False
        mvarBuscaChave = False
        mvarCn = Nothing
        mvarDset = Nothing
        mvarTipoBanco = -1
        metcTituloColuna = ""
        Class_Initialize_VB6()
    End Sub

    ''' <summary>
    ''' Runs the cleanup whatever the value of disposing.
    ''' </summary>
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        Class_Terminate_VB6()
    End Sub

    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
End Class
