' Maps rows of RES_ENTRDESL_TPQUESTAO onto the object's fields and writes them back with SQL built
' from those fields. Each row holds a question type with its denomination, answer type and column
' count, and the connection comes through BD. A caller sets BD and TipoBanco, then calls MontaSet
' to load the first matching row and LeProximo to step through the rest. To write, it fills the
' properties, calls BuscaChave and then Salva to insert or update. Outcomes are reported through
' Retorno, and errors go to the shared error routine. TotalColunas counts, and Exclui also
' removes, the RES_TPQUESTAO_TITCOL rows of the same question type.
Imports VBLibrary

Friend Class o76EDTipoQuestao
    Implements IDisposable

    ''' <summary>
    ''' Both are set by BuscaChave: whether the key row exists, and whether the lookup ran
    ''' successfully. Salva refuses to work until the second is True and chooses insert or update
    ''' from the first.
    ''' </summary>
    Private mvarChaveExiste As Boolean, mvarBuscaChave As Boolean
    ''' <summary>
    ''' The recordset opened by MontaSet stays open so LeProximo can continue from it, until the
    ''' next MontaSet or Dispose closes it.
    ''' </summary>
    Private mvarCn As ADODB.Connection, mvarDset As ADODB.Recordset
    Private mvarRetorno As Short
    ''' <summary>
    ''' TotalSet chooses between loading every row and loading only the row for TipoQuestao.
    ''' TipoBanco starts at -1 and must be changed before MontaSet, BuscaChave or ProximoRegistro
    ''' will query.
    ''' </summary>
    Private mvarTotalSet As Boolean, mvarOrdemSet As Short, mvarTipoBanco As Short

    Private metqTipoQuestao As Short
    Private metqDenominacao As String
    Private metqTipoResposta As Short
    Private metqNroColunas As Short


    Public Property TipoQuestao() As Short
        Get
            TipoQuestao = metqTipoQuestao
        End Get
        Set(ByVal pValue As Short)
            metqTipoQuestao = pValue
        End Set
    End Property

    Public Property Denominacao() As String
        Get
            Denominacao = metqDenominacao
        End Get
        Set(ByVal pValue As String)
            metqDenominacao = pValue
        End Set
    End Property

    Public Property TipoResposta() As Short
        Get
            TipoResposta = metqTipoResposta
        End Get
        Set(ByVal pValue As Short)
            metqTipoResposta = pValue
        End Set
    End Property

    Public Property NroColunas() As Short
        Get
            NroColunas = metqNroColunas
        End Get
        Set(ByVal pValue As Short)
            metqNroColunas = pValue
        End Set
    End Property


    ''' <summary>
    ''' Assigning a connection also switches MontaSet to all-rows mode. A caller that wants a single
    ''' row must therefore set TotalSet to False after setting BD, not before.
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
    ''' Loads either the row whose key equals TipoQuestao or, in all-rows mode, every row ordered by
    ''' key, and copies the first row into the properties. Retorno ends as the error code when the
    ''' connection or database type is missing or a call fails. It ends as the no-rows code when
    ''' nothing matches, and otherwise as sMoveDados sets it.
    ''' </summary>
    Public Sub MontaSet()
        Dim xSQL As String
        xSQL = ""
        If mvarCn Is Nothing Then
            VB6Methods.MsgBox6("oEDTipoQuestao:Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: MontaSet")
            mvarRetorno = cp76EDErro
            Exit Sub
        End If

        If mvarTipoBanco = -1 Then
            VB6Methods.MsgBox6("oEDTipoQuestao:Tipo do Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: MontaSet")
            mvarRetorno = cp76EDErro
            Exit Sub
        End If

        On Error GoTo TrataErro
        'fecha o dataset caso ele esteja aberto
        If Not mvarDset Is Nothing Then
            ' Closes the previous recordset before the field is overwritten below.
            mvarDset.Close()
            mvarDset = Nothing
        End If

        xSQL = "SELECT * FROM RES_ENTRDESL_TPQUESTAO"
        If (Not mvarTotalSet) Then
            xSQL = xSQL & " WHERE "
            xSQL = xSQL & " etqTipoQuestao = " & metqTipoQuestao
        Else
            xSQL = xSQL & " ORDER BY etqTipoQuestao ASC"
        End If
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
    ''' Checks whether a row with the current TipoQuestao exists, records the answer for Salva and
    ''' returns it. Without a database type it returns False and leaves both flags as they were. A
    ''' query error clears the lookup flag, so Salva is blocked again.
    ''' </summary>
    Public Function BuscaChave() As Boolean
        'objetivo: buscar valor nas chaves
        Dim xDSet As ADODB.Recordset, xSQL As String
        xSQL = ""

        If mvarTipoBanco = -1 Then
            VB6Methods.MsgBox6("oEDTipoQuestao:Tipo do Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: BuscaChave")
            Exit Function
        End If

        On Error GoTo TrataErro

        xSQL = "SELECT * FROM RES_ENTRDESL_TPQUESTAO"

        xSQL = xSQL & " WHERE "
        xSQL = xSQL & " etqTipoQuestao = " & metqTipoQuestao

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
    ''' Returns 1 without querying when TipoResposta is 1. Otherwise it counts the title rows stored
    ''' for this question type, so three titles give 3 and none give 0. A missing row or a null
    ''' count yields 1, and any failure, including a missing connection, yields -1.
    ''' </summary>
    Public Function TotalColunas() As Short
        'objetivo: retornar total de respostas para um item de avaliacao
        Dim xDSet As ADODB.Recordset, xSQL As String
        xSQL = ""
        If metqTipoResposta = 1 Then
            TotalColunas = 1
            Exit Function
        End If

        On Error GoTo TrataErro

        xSQL = "SELECT Count(etcNroOrdem) as C FROM RES_TPQUESTAO_TITCOL"
        xSQL = xSQL & " WHERE "
        xSQL = xSQL & " etcTipoQuestao = " & metqTipoQuestao

        xDSet = mvarCn.Execute(xSQL, , 0)

        If xDSet.EOF Then
            TotalColunas = 1
        Else
            If Not IsDBNull(xDSet.Fields("c").Value) Then
                TotalColunas = xDSet.Fields("c").Value
            Else
                TotalColunas = 1
            End If
        End If

TrataSaida:
        If Not xDSet Is Nothing Then
            xDSet.Close()
        End If
        xDSet = Nothing
        Exit Function

TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, CR_LOGERROS, "Método: TotalColunas")
        TotalColunas = -1
        Resume TrataSaida
    End Function

    ''' <summary>
    ''' Uses only its arguments, so the object's fields, NroColunas included, stay unchanged.
    ''' Retorno is not set either.
    ''' </summary>
    Public Sub AtualizaNroColunas(ByVal pTipo As Short, ByVal pNroColunas As Short)
        Dim xSQL As String
        xSQL = ""

        On Error GoTo TrataErro

        xSQL = "UPDATE RES_ENTRDESL_TPQUESTAO "
        xSQL = xSQL & " SET etqNroColunas = " & pNroColunas
        xSQL = xSQL & " WHERE "
        xSQL = xSQL & " etqTipoQuestao = " & pTipo
        mvarCn.Execute(xSQL, , -1)

        Exit Sub

TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, CR_LOGERROS, "Método: AtualizaNroColunas")
    End Sub


    ''' <summary>
    ''' Proposes the next key as the largest stored TipoQuestao plus one, so a maximum of 7 gives 8.
    ''' On an empty table MAX is null, so it returns 1. A query error gives -1, and an unset
    ''' database type gives 0, the Short default.
    ''' </summary>
    Public Function ProximoRegistro() As Short
        Dim xDSet As ADODB.Recordset, xSQL As String
        xSQL = ""
        If mvarTipoBanco = -1 Then
            VB6Methods.MsgBox6("oARQuestoes:Tipo do Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: ProximoRegistro")
            Exit Function
        End If

        On Error GoTo TrataErro

        xSQL = "SELECT Max(etqTipoQuestao) as M "
        xSQL = xSQL & " FROM RES_ENTRDESL_TPQUESTAO"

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
    ''' Decides from the last BuscaChave result and pModo. A missing key inserts in include mode and
    ''' gives the not-exists code in any other mode. An existing key gives the exists code in
    ''' include mode and is updated otherwise. The flags are not cleared afterwards, so a later call
    ''' reuses the same lookup result.
    ''' </summary>
    Public Sub Salva(ByVal pModo As Short)
        Dim xSQL As String, xInsert As Short
        xSQL = ""
        If (Not mvarBuscaChave) Then
            VB6Methods.MsgBox6("oEDTipoQuestao:Método BuscaChave não executado!", MsgBoxStyle.Critical, "Método: Salva")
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
            xSQL = "INSERT INTO RES_ENTRDESL_TPQUESTAO("
            xSQL = xSQL & "etqTipoQuestao,"
            xSQL = xSQL & "etqDenominacao,"
            xSQL = xSQL & "etqTipoResposta,"
            xSQL = xSQL & "etqNroColunas)"
            xSQL = xSQL & " VALUES ("
            xSQL = xSQL & metqTipoQuestao & ","
            ' The denomination is the only text value and passes through the library's text check
            ' before being quoted; the numbers are appended as they are.
            xSQL = xSQL & "'" & CR77Lib.oLib.CR_fCheckTexto(metqDenominacao) & "',"
            xSQL = xSQL & metqTipoResposta & ","
            xSQL = xSQL & metqNroColunas & ")"
        Else
            xSQL = "UPDATE RES_ENTRDESL_TPQUESTAO SET "
            xSQL = xSQL & "etqDenominacao='" & CR77Lib.oLib.CR_fCheckTexto(metqDenominacao) & "',"
            xSQL = xSQL & "etqTipoResposta = " & metqTipoResposta & ","
            xSQL = xSQL & "etqNroColunas=" & metqNroColunas
            xSQL = xSQL & " WHERE "
            xSQL = xSQL & " etqTipoQuestao = " & metqTipoQuestao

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
    ''' Copies the current recordset row into the fields and sets Retorno to OK, or to the no-rows
    ''' code when there is no current row.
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

        If IsDBNull(mvarDset.Fields("etqTipoQuestao").Value) Then
            metqTipoQuestao = 0
        Else
            metqTipoQuestao = mvarDset.Fields("etqTipoQuestao").Value
        End If


        ' Concatenating with an empty string turns a database null into an empty string.
        metqDenominacao = "" & mvarDset.Fields("etqDenominacao").Value


        If IsDBNull(mvarDset.Fields("etqTipoResposta").Value) Then
            metqTipoResposta = 0
        Else
            metqTipoResposta = (mvarDset.Fields("etqTipoResposta").Value)
        End If

        ' A null or negative column count is stored as 0.
        If IsDBNull(mvarDset.Fields("etqNroColunas").Value) OrElse mvarDset.Fields("etqNroColunas").Value < 0 Then
            metqNroColunas = 0
        Else
            ' Prefixing 0 to the text and converting back keeps the number: a stored 3 becomes
            ' "03" and then 3.
            metqNroColunas = (0 & mvarDset.Fields("etqNroColunas").Value)
        End If


        mvarRetorno = cp76EDOK
        Exit Sub

TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, CR_LOGERROS, "Método: MoveDados")
        mvarRetorno = cp76EDErro
    End Sub

    ''' <summary>
    ''' Deletes the question type row, then all of its column titles. If the first statement raises
    ''' an error the handler runs at once, and the title rows are left in place.
    ''' </summary>
    Public Sub Exclui()
        Dim xSQL As String
        xSQL = ""

        On Error GoTo TrataErro

        xSQL = "DELETE FROM RES_ENTRDESL_TPQUESTAO"
        xSQL = xSQL & " WHERE "
        xSQL = xSQL & " etqTipoQuestao = " & metqTipoQuestao

        mvarCn.Execute(xSQL, , -1)

        xSQL = "DELETE FROM RES_TPQUESTAO_TITCOL"
        xSQL = xSQL & " WHERE "
        xSQL = xSQL & " etcTipoQuestao = " & metqTipoQuestao
        mvarCn.Execute(xSQL, , -1)

        mvarRetorno = cp76EDOK

        Exit Sub

TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, CR_LOGERROS, "Método: Exclui")
        mvarRetorno = cp76EDErro
    End Sub

    ''' <summary>
    ''' With no recordset this only sets the no-rows code; otherwise it moves forward and loads the
    ''' new row, or sets the no-rows code past the end. Errors are ignored.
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
    ''' Called from Dispose; closes the recordset kept open for LeProximo, with errors ignored.
    ''' </summary>
    Private Sub Class_Terminate_VB6()

        On Error Resume Next
        If Not mvarDset Is Nothing Then
            mvarDset.Close()
        End If
        mvarDset = Nothing

    End Sub

    ''' <summary>
    ''' Starts with no connection or recordset, both lookup flags cleared and TipoBanco at -1, which
    ''' the query methods reject.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        mvarChaveExiste = False
        mvarBuscaChave = False
        mvarCn = Nothing
        mvarDset = Nothing
        mvarTipoBanco = -1
        metqDenominacao = ""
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
