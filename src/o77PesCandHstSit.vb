''' <summary>
''' Reads and writes rows of the PESSOA_CANDIDATO_HIST_SIT table, one row at a time, through four
''' key and value fields, using a connection the caller supplies through BDConexao. MontaSet or
''' MontaSet_14904 opens a recordset and loads its first row into the fields, and LeProximo then
''' steps through the rest. BuscaChave must run before Salva, which uses its result to choose
''' between INSERT and UPDATE; Exclui deletes by the same three-column key. Each statement is built
''' as a marker template, translated by oSQL.CR_Traduz and run on mCnx. The outcome is read from
''' Retorno: 0 for success, 1 for no row and 2 for an error.
''' </summary>
Friend Class o77PesCandHstSit
    Implements IDisposable

    Private Const ctObj As String = "o77PesCandHstSit"

    ''' <summary>
    ''' Both flags are written only by BuscaChave. Salva refuses to run unless mBuscaChave is True,
    ''' and then uses mChaveExiste to choose between insert and update.
    ''' </summary>
    Private mChaveExiste As Boolean = False
    Private mBuscaChave As Boolean = False

    Private mCnx As ADODB.Connection = Nothing
    Private mDset As ADODB.Recordset = Nothing

    Private mRetorno As Short
    ''' <summary>
    ''' When True, MontaSet returns every date for the person and process in date order; when False,
    ''' it also filters by DataSituacao. Setting BDConexao forces this flag to True.
    ''' </summary>
    Private mTotalSet As Boolean

    Private mOrdemSet As Short
    ''' <summary>
    ''' -1 means the database type was never set through BDClasse. MontaSet, MontaSet_14904 and
    ''' BuscaChave stop with an error while it keeps this value.
    ''' </summary>
    Private mTipoBanco As Short = -1

    Private mpchCodPessoa As Integer
    Private mpchCodProcSeletivo As String = ""
    ''' <summary>
    ''' Stored as text and placed after the @ marker. On insert, a blank value is written as NULL.
    ''' </summary>
    Private mpchDataSituacao As String
    Private mpchSituacao As Short

    Public Property CodPessoa() As Integer
        Get
            CodPessoa = mpchCodPessoa
        End Get
        Set(ByVal vNewValue As Integer)
            mpchCodPessoa = vNewValue
        End Set
    End Property

    Public Property CodProcSeletivo() As String
        Get
            CodProcSeletivo = mpchCodProcSeletivo
        End Get
        Set(ByVal vNewValue As String)
            mpchCodProcSeletivo = vNewValue
        End Set
    End Property

    Public Property DataSituacao() As String
        Get
            DataSituacao = mpchDataSituacao
        End Get
        Set(ByVal vNewValue As String)
            mpchDataSituacao = vNewValue
        End Set
    End Property

    Public Property Situacao() As Short
        Get
            Situacao = mpchSituacao
        End Get
        Set(ByVal vNewValue As Short)
            mpchSituacao = vNewValue
        End Set
    End Property

    Public Property BDConexao() As ADODB.Connection
        Get
            BDConexao = mCnx
        End Get
        Set(ByVal vCnxAtivo As ADODB.Connection)
            ' The connection object belongs to the caller. Because this setter also sets mTotalSet
            ' to True, a caller that wants MontaSet to filter by date must assign TotalSet = False
            ' after assigning BDConexao.
            mCnx = New ADODB.Connection
            mCnx = vCnxAtivo
            mTotalSet = True
        End Set
    End Property

    Public ReadOnly Property Retorno() As Short
        Get
            Retorno = mRetorno
        End Get
    End Property

    Public WriteOnly Property TotalSet() As Boolean
        Set(ByVal pTotalSet As Boolean)
            mTotalSet = pTotalSet
        End Set
    End Property

    Public WriteOnly Property BDClasse() As Short
        Set(ByVal pTipoBanco As Short)
            mTipoBanco = pTipoBanco
        End Set
    End Property

    Public WriteOnly Property OrdemSet() As Short
        Set(ByVal pOdrdemSet As Short)
            mOrdemSet = pOdrdemSet
        End Set
    End Property

    Public Sub MontaSet()
        On Error GoTo ErrHandler

        Dim vDB As String = ""


        If mCnx Is Nothing Then
            oErr.CR_ExibeErros(1002, "", vbCritical, "Método: MontaSet", 1)
            mRetorno = 2
            Exit Sub
        End If
        If mTipoBanco = -1 Then
            oErr.CR_ExibeErros(1020, "", vbCritical, "Método: MontaSet", 1)
            mRetorno = 2
            Exit Sub
        End If

        ' The earlier recordset is closed before it is replaced, so calling MontaSet again does
        ' not leave the old cursor open.
        If Not mDset Is Nothing Then
            If mDset.State <> ADODB.ObjectStateEnum.adStateClosed Then mDset.Close()
        End If
        mDset = Nothing
        mDset = New ADODB.Recordset

        vDB = "SELECT * FROM PESSOA_CANDIDATO_HIST_SIT"
        vDB = vDB & " WHERE "

        ' The %, $[ ] and @ prefixes are left for oSQL.CR_Traduz to rewrite. For example, with
        ' CodPessoa 15 and CodProcSeletivo "A1", the template reads "pchCodPessoa = %15 AND
        ' pchCodProcSeletivo =$[A1]".
        vDB = vDB & " pchCodPessoa = %" & mpchCodPessoa
        vDB = vDB & " AND pchCodProcSeletivo =$[" & mpchCodProcSeletivo & "]"
        ' When TotalSet is False, only the row for one date is matched and no ORDER BY is added.
        ' Otherwise, every date comes back in ascending order for LeProximo to walk through.
        If Not mTotalSet Then
            vDB = vDB & " AND pchDataSituacao = @" & mpchDataSituacao
        Else
            vDB = vDB & " ORDER BY pchDataSituacao ASC"
        End If


        With oSQL
            If .CR_Traduz(vDB, False) Then
                mDset = mCnx.Execute(.CR_SQLGerado, , 0)
            Else
                oErr.CR_ExibeErros(1019, .CR_MsgErro & vbNewLine & .CR_SQLGerado, vbCritical, "Método: MontaSet", 0)
                mRetorno = 2
                Exit Sub
            End If
        End With

        ' An empty result sets Retorno to 1 and leaves the fields holding the values used in the
        ' query.
        If mDset.EOF Then
            mRetorno = 1
            Exit Sub
        End If

        sMoveDados()

        Exit Sub

ErrHandler:
        oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Método: MontaSet", 0)
        mRetorno = 2
    End Sub

    ''' <summary>
    ''' Filters by person only. mTotalSet and the process code are ignored, and with no ORDER BY,
    ''' the rows arrive in whatever order the database returns them.
    ''' </summary>
    Public Sub MontaSet_14904()
        On Error GoTo ErrHandler

        Dim vDB As String = ""


        If mCnx Is Nothing Then
            oErr.CR_ExibeErros(1002, "", vbCritical, "Método: MontaSet_14904", 1)
            mRetorno = 2
            Exit Sub
        End If
        If mTipoBanco = -1 Then
            oErr.CR_ExibeErros(1020, "", vbCritical, "Método: MontaSet_14904", 1)
            mRetorno = 2
            Exit Sub
        End If

        If Not mDset Is Nothing Then
            If mDset.State <> ADODB.ObjectStateEnum.adStateClosed Then mDset.Close()
        End If
        mDset = Nothing
        mDset = New ADODB.Recordset

        vDB = "SELECT * FROM PESSOA_CANDIDATO_HIST_SIT"
        vDB = vDB & " WHERE "

        vDB = vDB & " pchCodPessoa = %" & mpchCodPessoa


        With oSQL
            If .CR_Traduz(vDB, False) Then
                mDset = mCnx.Execute(.CR_SQLGerado, , 0)
            Else
                oErr.CR_ExibeErros(1019, .CR_MsgErro & vbNewLine & .CR_SQLGerado, vbCritical, "Método: MontaSet_14904", 0)
                mRetorno = 2
                Exit Sub
            End If
        End With

        If mDset.EOF Then
            mRetorno = 1
            Exit Sub
        End If

        sMoveDados()

        Exit Sub

ErrHandler:
        oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Método: MontaSet_14904", 0)
        mRetorno = 2
    End Sub

    ''' <summary>
    ''' Runs an exact lookup on all three key columns and returns whether the row exists.
    ''' mBuscaChave becomes True only after the query has actually run. Unlike the other methods,
    ''' this one does not change Retorno.
    ''' </summary>
    Public Function BuscaChave() As Boolean
        On Error GoTo ErrHandler

        Dim vDB As String = ""
        Dim vRs As ADODB.Recordset

        mBuscaChave = False
        BuscaChave = False

        If mCnx Is Nothing Then
            oErr.CR_ExibeErros(1002, "", vbCritical, "Método: BuscaChave", 1)
            Exit Function
        End If
        If mTipoBanco = -1 Then
            oErr.CR_ExibeErros(1020, "", vbCritical, "Método: BuscaChave", 1)
            Exit Function
        End If

        vDB = "SELECT * FROM PESSOA_CANDIDATO_HIST_SIT"
        vDB = vDB & " WHERE "

        vDB = vDB & " pchCodPessoa = %" & mpchCodPessoa
        vDB = vDB & " AND pchCodProcSeletivo =$[" & mpchCodProcSeletivo & "]"
        vDB = vDB & " AND pchDataSituacao = @" & mpchDataSituacao

        With oSQL
            If .CR_Traduz(vDB, False) Then
                vRs = mCnx.Execute(.CR_SQLGerado, , 0)
            Else
                oErr.CR_ExibeErros(1019, .CR_MsgErro & vbNewLine & .CR_SQLGerado, vbCritical, "Método: BuscaChave", 0)
                ' Jumps to the cleanup with mBuscaChave still False, so a later Salva is refused.
                GoTo SaiFunc
            End If
        End With

        If vRs.EOF Then
            mChaveExiste = False
            BuscaChave = False
        Else
            mChaveExiste = True
            BuscaChave = True
        End If
        mBuscaChave = True

' Reached after success, after a failed translation, and from the error handler through Resume.
' vRs may still be Nothing here, and the check covers that case.
SaiFunc:
        If Not vRs Is Nothing Then
            If vRs.State <> ADODB.ObjectStateEnum.adStateClosed Then vRs.Close()
        End If
        vRs = Nothing

        Exit Function

ErrHandler:
        oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Método: BuscaChave", 0)
        mBuscaChave = False
        BuscaChave = False

        Resume SaiFunc
    End Function

    ''' <summary>
    ''' pModo 1 asks for an insert and any other value asks for an update. A missing key with pModo
    ''' 1 inserts; a missing key otherwise reports error 45; an existing key with pModo 1 reports
    ''' error 15; an existing key otherwise updates.
    ''' </summary>
    Public Sub Salva(ByVal pModo As Short)
        On Error GoTo ErrHandler
        Dim vDB As String = ""
        Dim vModo As Short

        If Not mBuscaChave Then
            oErr.CR_ExibeErros(1024, "", vbCritical, "Método: Salva", 1)
            mRetorno = 2
            Exit Sub
        End If

        If Not mChaveExiste Then
            If pModo = 1 Then
                vModo = 1
            Else
                oErr.CR_ExibeErros(45, "", vbCritical, "Método: Salva", 0)
                mRetorno = 2
                Exit Sub
            End If
        Else
            If pModo = 1 Then
                oErr.CR_ExibeErros(15, "", vbCritical, "Método: Salva", 0)
                mRetorno = 2
                Exit Sub
            Else
                vModo = 0
            End If
        End If

' The error handler resumes at this label when CR_ExibeErros returns 4, which rebuilds the
' statement and runs it again.
MontaSQL:
        If vModo = 1 Then
            vDB = "INSERT INTO PESSOA_CANDIDATO_HIST_SIT("
            vDB = vDB & "pchCodPessoa,"
            vDB = vDB & "pchCodProcSeletivo,"
            vDB = vDB & "pchDataSituacao,"
            vDB = vDB & "pchSituacao)"
            vDB = vDB & " VALUES ("

            vDB = vDB & "%" & mpchCodPessoa & ","
            vDB = vDB & "$[" & mpchCodProcSeletivo & "],"
            If Trim(mpchDataSituacao) = "" Then
                vDB = vDB & "NULL,"
            Else
                vDB = vDB & "@" & mpchDataSituacao & ","
            End If
            vDB = vDB & "%" & mpchSituacao & ")"
        Else
            ' Only pchSituacao is updated, because the three key columns form the WHERE clause. To
            ' change a key value, delete the row with Exclui and then insert a new one.
            vDB = "UPDATE PESSOA_CANDIDATO_HIST_SIT SET "

            vDB = vDB & "pchSituacao = %" & mpchSituacao

            vDB = vDB & " WHERE "
            vDB = vDB & " pchCodPessoa = %" & mpchCodPessoa
            vDB = vDB & " AND pchCodProcSeletivo =$[" & mpchCodProcSeletivo & "]"
            vDB = vDB & " AND pchDataSituacao = @" & mpchDataSituacao
        End If

        With oSQL
            If .CR_Traduz(vDB, False) Then
                mCnx.Execute(.CR_SQLGerado)
            Else
                oErr.CR_ExibeErros(1019, .CR_MsgErro & vbNewLine & .CR_SQLGerado, vbCritical, "Método: Salva", 0)
                mRetorno = 2
                Exit Sub
            End If
        End With

        mRetorno = 0

SaiProc:
        Exit Sub

ErrHandler:
        ' A return value of 4 retries from MontaSQL. Any other value ends with Retorno set to 2.
        If oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Método: Salva", 0) = 4 Then
            Resume MontaSQL
        End If
        mRetorno = 2
        Resume SaiProc
    End Sub

    ''' <summary>
    ''' Copies the current row into the fields, turning DBNull into 0 or "". The key fields are
    ''' overwritten as well, so a later Exclui or BuscaChave targets the row that was just loaded.
    ''' </summary>
    Private Sub sMoveDados()
        On Error GoTo ErrHandler

        If mDset Is Nothing Then
            mRetorno = 1
            Exit Sub
        Else
            If mDset.EOF Then
                mRetorno = 1
                Exit Sub
            End If
        End If

        If IsDBNull(mDset.Fields("pchCodPessoa").Value) Then
            mpchCodPessoa = 0
        Else
            mpchCodPessoa = CInt(mDset.Fields("pchCodPessoa").Value)
        End If

        If IsDBNull(mDset.Fields("pchCodProcSeletivo").Value) Then
            mpchCodProcSeletivo = ""
        Else
            mpchCodProcSeletivo = CStr(mDset.Fields("pchCodProcSeletivo").Value)
        End If

        If IsDBNull(mDset.Fields("pchDataSituacao").Value) Then
            mpchDataSituacao = ""
        Else
            mpchDataSituacao = CStr(mDset.Fields("pchDataSituacao").Value)
        End If

        If IsDBNull(mDset.Fields("pchSituacao").Value) Then
            mpchSituacao = 0
        Else
            mpchSituacao = CShort(mDset.Fields("pchSituacao").Value)
        End If

        mRetorno = 0

        Exit Sub

ErrHandler:
        oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Método: MoveDados", 0)
        mRetorno = 2
    End Sub

    ''' <summary>
    ''' Unlike the other methods, Exclui checks neither mCnx nor BDClasse, and it does not need
    ''' BuscaChave first. Retorno is set to 0 once the statement runs, whether or not any row
    ''' matched.
    ''' </summary>
    Public Sub Exclui()
        On Error GoTo ErrHandler
        Dim vDB As String


        vDB = "DELETE FROM PESSOA_CANDIDATO_HIST_SIT"
        vDB = vDB & " WHERE "

        vDB = vDB & " pchCodPessoa = %" & mpchCodPessoa
        vDB = vDB & " AND pchCodProcSeletivo =$[" & mpchCodProcSeletivo & "]"
        vDB = vDB & " AND pchDataSituacao = @" & mpchDataSituacao

        With oSQL
            If .CR_Traduz(vDB, False) Then
                mCnx.Execute(.CR_SQLGerado)
            Else
                oErr.CR_ExibeErros(1019, .CR_MsgErro & vbNewLine & .CR_SQLGerado, vbCritical, "Método: Exclui", 0)
                mRetorno = 2
                Exit Sub
            End If
        End With

        mRetorno = 0

        Exit Sub

ErrHandler:
        oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Método: Exclui", 0)
        mRetorno = 2
    End Sub

    ''' <summary>
    ''' Works only after MontaSet or MontaSet_14904 has opened mDset. Past the last row, Retorno
    ''' becomes 1 and the fields keep the last row's values.
    ''' </summary>
    Public Sub LeProximo()
        On Error GoTo ErrHandler

        If mDset Is Nothing Then
            mRetorno = 1
            Exit Sub
        End If

        mDset.MoveNext()

        If mDset.EOF Then
            mRetorno = 1
            Exit Sub
        Else
            sMoveDados()
        End If

        Exit Sub

ErrHandler:
        oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Método: LeProximo", 0)
        mRetorno = 2
    End Sub

    Private Sub Class_Initialize_VB6()
    End Sub

    ''' <summary>
    ''' The recordset this object opened is closed here. The connection reference is only dropped,
    ''' not closed, because the caller owns it.
    ''' </summary>
    Private Sub Class_Terminate_VB6()
        On Error Resume Next
        If Not mDset Is Nothing Then
            If mDset.State <> ADODB.ObjectStateEnum.adStateClosed Then mDset.Close()
        End If
        mDset = Nothing
        mCnx = Nothing
    End Sub

    Public Sub New()
        MyBase.New()
        Class_Initialize_VB6()
    End Sub

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' The disposing flag is not checked, so every call runs the same cleanup.
        Class_Terminate_VB6()
    End Sub

#Region " IDisposable Support "
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
