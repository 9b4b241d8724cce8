''' <summary>
''' Reads, steps through, saves and deletes rows of the INTERESSE table for one person, joining AREA
''' to obtain the area's denomination. The caller assigns BD and the key properties (CodPessoa,
''' NroSequencial), optionally sets TotalSet, then calls MontaSet to open a recordset; LeProximo
''' advances it, and each time sMoveDados copies the current row into the same fields the properties
''' expose. Salva and Exclui build their SQL from those fields. Errors are not raised to the caller:
''' outcomes are reported through Retorno, where 0 is success, 1 means no row or end of data, 2
''' means an error was handled, and Salva adds 15 and 45. Dispose closes the open recordset but
''' leaves the connection, which belongs to the caller.
''' </summary>
Friend Class oAreaInteresse
    Implements IDisposable

    Private mvarCn As ADODB.Connection
    Private mvarDset As ADODB.Recordset
    Private mvarRetorno As Short
    ''' <summary>
    ''' When True, MontaSet returns every row of the person, ordered by area and sequence; when
    ''' False, it returns only the row matching NroSequencial.
    ''' </summary>
    Private mvarTotalSet As Boolean
    Private mintCodPessoa As Integer
    Private mintNroSequencial As Short
    Private mintCodArea As String
    Private mintCodCargo As Short
    Private mintObservacao As String
    ''' <summary>
    ''' Set only by sMoveDados from AREA.cadDenominacao, which is why Denominacao has no setter.
    ''' </summary>
    Private mvarDenominacao As String

    Public Property CodPessoa() As Integer
        Set(ByVal Value As Integer)
            mintCodPessoa = Value
        End Set
        Get
            CodPessoa = mintCodPessoa
        End Get
    End Property
    Public Property NroSequencial() As Short
        Set(ByVal Value As Short)
            mintNroSequencial = Value
        End Set
        Get
            NroSequencial = mintNroSequencial
        End Get
    End Property
    Public Property CodArea() As String
        Set(ByVal Value As String)
            mintCodArea = Value
        End Set
        Get
            CodArea = mintCodArea
        End Get
    End Property
    Public Property CodCargo() As Short
        Set(ByVal Value As Short)
            mintCodCargo = Value
        End Set
        Get
            CodCargo = mintCodCargo
        End Get
    End Property
    Public Property Observacao() As String
        Set(ByVal Value As String)
            mintObservacao = Value
        End Set
        Get
            Observacao = mintObservacao
        End Get
    End Property
    Public ReadOnly Property Denominacao() As String
        Get
            Denominacao = mvarDenominacao
        End Get
    End Property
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
    Public WriteOnly Property TotalSet() As Boolean
        Set(ByVal Value As Boolean)
            mvarTotalSet = Value
        End Set
    End Property
    Public Sub MontaSet()
        Dim strSQL As String
        strSQL = ""
        ' Without a connection, the method shows a message and returns 2 before anything else
        ' runs, so an open recordset stays as it was.
        If mvarCn Is Nothing Then
            VBLibrary.VB6Methods.MsgBox6("oAreaInteresse:Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: MontaSet")
            mvarRetorno = 2
            Exit Sub
        End If
        On Error GoTo Trata_Erro
        ' Closes the previous query's recordset before the reference is replaced.
        If Not (mvarDset Is Nothing) Then
            mvarDset.Close()
        End If
        strSQL = "SELECT * FROM INTERESSE, AREA"
        strSQL = strSQL & " WHERE intCodPessoa=" & mintCodPessoa
        ' Because of this inner join, an INTERESSE row whose area code has no matching AREA row is
        ' never returned.
        strSQL = strSQL & " AND intCodArea=AREA.cadCodDetAssunto"
        ' Example with CodPessoa 7, NroSequencial 3 and TotalSet False: "... WHERE intCodPessoa=7
        ' AND intCodArea=AREA.cadCodDetAssunto AND intNroSequencial=3".
        If Not mvarTotalSet Then
            strSQL = strSQL & " AND intNroSequencial=" & mintNroSequencial
        Else
            strSQL = strSQL & " ORDER BY intCodArea ASC, intNroSequencial ASC"
        End If

        mvarDset = mvarCn.Execute(strSQL, , 0)
        ' On an empty result, the fields keep the values they held before.
        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If
        Call sMoveDados()
        Exit Sub
Trata_Erro:
        Call CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: MontaSet")
        mvarRetorno = 2
    End Sub

    ''' <summary>
    ''' pModo 1 requests an insert and any other value an update. The existence lookup rejects an
    ''' insert on a key that already exists (Retorno 15) and an update on a missing key (Retorno
    ''' 45).
    ''' </summary>
    Public Sub Salva(ByVal pModo As Short)
        Dim strSQL As String
        Dim lNovo As Short
        Dim mvarRecordId As ADODB.Recordset
        strSQL = ""
        On Error GoTo Trata_Erro
        strSQL = "SELECT * FROM INTERESSE"
        strSQL = strSQL & " WHERE intCodPessoa=" & mintCodPessoa
        strSQL = strSQL & " AND intNroSequencial=" & mintNroSequencial
        mvarRecordId = mvarCn.Execute(strSQL, , 0)
        If mvarRecordId.EOF Then
            If pModo = 1 Then
                lNovo = 1
            Else
                mvarRetorno = 45
                GoTo Final
            End If
        Else
            If pModo = 1 Then
                mvarRetorno = 15
                GoTo Final
            Else
                lNovo = 0
            End If
        End If
        If lNovo = 1 Then
            strSQL = "INSERT INTO INTERESSE"
            strSQL = strSQL & "(intCodPessoa,intNroSequencial,intCodArea,intCodCargo,"
            strSQL = strSQL & "intObservacao) VALUES ("
            strSQL = strSQL & CStr(mintCodPessoa) & ","
            strSQL = strSQL & mintNroSequencial & ","
            ' Quotes inside the text fields are doubled so they can sit within the SQL literal.
            ' The numeric fields are appended as they are.
            strSQL = strSQL & "'" & Replace(mintCodArea, "'", "''") & "',"
            strSQL = strSQL & mintCodCargo & ","
            strSQL = strSQL & "'" & Replace(mintObservacao, "'", "''") & "')"
        Else
            strSQL = "UPDATE INTERESSE"
            strSQL = strSQL & " SET intCodArea='" & Replace(mintCodArea, "'", "''") & "',"
            strSQL = strSQL & " intCodCargo=" & mintCodCargo & ","
            strSQL = strSQL & " intObservacao='" & Replace(mintObservacao, "'", "''") & "'"
            strSQL = strSQL & " WHERE intCodPessoa=" & mintCodPessoa
            strSQL = strSQL & " AND intNroSequencial=" & mintNroSequencial
        End If
        mvarCn.Execute(strSQL)
        mvarRetorno = 0
' Reached after success, after a rejected mode and, through Resume, after an error, so the lookup
' recordset is closed on each of these paths.
Final:
        If Not mvarRecordId Is Nothing Then mvarRecordId.Close()
        mvarRecordId = Nothing
        Exit Sub
Trata_Erro:
        Call CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: Salva")
        mvarRetorno = 2
        Resume Final
    End Sub

    ''' <summary>
    ''' Copies the current row into the fields. cadDenominacao and intNroSequencial are read without
    ''' a DBNull check, so a null in either goes to Trata_Erro with Retorno 2. The other columns
    ''' fall back to 0 or an empty string.
    ''' </summary>
    Private Sub sMoveDados()
        On Error GoTo Trata_Erro
        If mvarDset Is Nothing Then
            mvarRetorno = 1
            Exit Sub
        End If
        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If
        mvarDenominacao = mvarDset.Fields("cadDenominacao").Value
        mintNroSequencial = mvarDset.Fields("intNroSequencial").Value
        If IsDBNull(mvarDset.Fields("intCodPessoa").Value) Then
            mintCodPessoa = 0
        Else
            mintCodPessoa = mvarDset.Fields("intCodPessoa").Value
        End If
        If IsDBNull(mvarDset.Fields("intCodArea").Value) Then
            mintCodArea = ""
        Else
            mintCodArea = mvarDset.Fields("intCodArea").Value
        End If
        If IsDBNull(mvarDset.Fields("intCodCargo").Value) Then
            mintCodCargo = 0
        Else
            mintCodCargo = mvarDset.Fields("intCodCargo").Value
        End If
        If IsDBNull(mvarDset.Fields("intObservacao").Value) Then
            mintObservacao = ""
        Else
            mintObservacao = mvarDset.Fields("intObservacao").Value
        End If
        mvarRetorno = 0
        Exit Sub
Trata_Erro:
        Call CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: MoveDados")
        mvarRetorno = 2
    End Sub

    ''' <summary>
    ''' Deletes by the key fields. Retorno is 0 even when no row matched, because the count of
    ''' affected rows is not examined.
    ''' </summary>
    Public Sub Exclui()
        Dim strSQL As String
        strSQL = ""
        On Error GoTo Trata_Erro
        strSQL = "DELETE FROM INTERESSE"
        strSQL = strSQL & " WHERE intCodPessoa=" & mintCodPessoa
        strSQL = strSQL & " AND intNroSequencial=" & mintNroSequencial
        mvarCn.Execute(strSQL)
        mvarRetorno = 0
        Exit Sub
Trata_Erro:
        Call CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: Exclui")
        mvarRetorno = 2
    End Sub

    Public Sub LeProximo()
        ' Any error from MoveNext is suppressed here. A typical loop calls MontaSet with TotalSet
        ' True and then calls LeProximo while Retorno stays 0.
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
        Exit Sub
    End Sub


    Private Sub Class_Initialize_VB6()
    End Sub

    ''' <summary>
    ''' Called only from Dispose. It closes and releases the recordset and ignores errors such as a
    ''' recordset that is already closed.
    ''' </summary>
    Private Sub Class_Terminate_VB6()
        On Error Resume Next
        If Not (mvarDset Is Nothing) Then
            mvarDset.Close()
        End If
        mvarDset = Nothing
    End Sub
    Public Sub New()
        MyBase.New()
        mvarCn = Nothing
        mvarDset = Nothing
        mintCodArea = ""
        mintObservacao = ""
        mvarDenominacao = ""
        Class_Initialize_VB6()
    End Sub
    ''' <summary>
    ''' Runs the cleanup and suppresses finalization, since the class defines no finalizer of its
    ''' own.
    ''' </summary>
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        Class_Terminate_VB6()
    End Sub
End Class
