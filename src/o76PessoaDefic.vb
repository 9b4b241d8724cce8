' Manages PESSOA_DEFICIENTE rows, each pairing a pdfCodPessoa with a pdfTipoAparelhoDefic value.
' The caller sets BDConexao, BDClasse and the two key properties. MontaSet then opens the matching
' rows and loads the first one into the properties, and LeProximo walks through the rest. Saving
' takes two steps: BuscaChave records whether the exact key pair exists, and Salva uses that
' result to allow either an insert or an update. Exclui deletes by person, or by the full pair
' when TotalSet is False, and every method except BuscaChave reports its outcome through Retorno.
Option Strict Off
Option Explicit On
Imports ADODB
Friend Class o76PessoaDefic
    Implements System.IDisposable

    Const ctObj As String = "o76PessoaDefic"
    ''' <summary>
    ''' mChaveExiste holds whether the last lookup found the key pair, and mBuscaChave holds whether
    ''' that lookup completed; Salva refuses to run while mBuscaChave is False.
    ''' </summary>
    Private mChaveExiste As Boolean
    Private mBuscaChave As Boolean
    Private mCnx As ADODB.Connection
    Private mDset As ADODB.Recordset
    Private mRetorno As Short
    ''' <summary>
    ''' Becomes True when BDConexao is set. While it is True, MontaSet and Exclui match on
    ''' pdfCodPessoa only, which covers all rows of the person.
    ''' </summary>
    Private mTotalSet As Boolean
    Private mOrdemSet As Short
    Private mTipoBanco As Short

    Private mpdfCodPessoa As Integer
    Private mpdfTipoAparelhoDefic As String

    Public Property CodPessoa() As Integer
        Get
            CodPessoa = mpdfCodPessoa
        End Get
        Set(ByVal Value As Integer)
            mpdfCodPessoa = Value
        End Set
    End Property
    Public Property TipoAparelhoDefic() As String
        Get
            TipoAparelhoDefic = mpdfTipoAparelhoDefic
        End Get
        Set(ByVal Value As String)
            mpdfTipoAparelhoDefic = Value
        End Set
    End Property
    Public Property BDConexao() As ADODB.Connection
        Get
            BDConexao = mCnx
        End Get
        Set(ByVal Value As ADODB.Connection)
            mCnx = New ADODB.Connection
            mCnx = Value
            ' Because this sets mTotalSet, TotalSet must be assigned False after the connection is
            ' set, not before, to filter by pdfTipoAparelhoDefic.
            mTotalSet = True
        End Set
    End Property
    Public ReadOnly Property Retorno() As Short
        Get
            Retorno = mRetorno
        End Get
    End Property
    Public WriteOnly Property TotalSet() As Boolean
        Set(ByVal Value As Boolean)
            mTotalSet = Value
        End Set
    End Property

    ''' <summary>
    ''' Stores the value in mTipoBanco, which starts at -1; MontaSet and BuscaChave fail with error
    ''' 1020 until it is set.
    ''' </summary>
    Public WriteOnly Property BDClasse() As Short
        Set(ByVal Value As Short)
            mTipoBanco = Value
        End Set
    End Property
    Public WriteOnly Property OrdemSet() As Short
        Set(ByVal Value As Short)
            mOrdemSet = Value
        End Set
    End Property

    '*******************************************************
    'Monta o Recordset de Pessoas
    '*******************************************************
    Public Sub MontaSet()

        On Error GoTo TrataErro

        Dim sSQL As String
        Dim oSql As CRSql80.CRSql
        sSQL = ""

        If mCnx Is Nothing Then
            Call CR77Lib.oErr.CR_ExibeErros(1002, "", 16, "Método: MontaSet", 1)
            mRetorno = 2
            Exit Sub
        End If

        If mTipoBanco = -1 Then
            Call CR77Lib.oErr.CR_ExibeErros(1020, "", 16, "Método: MontaSet", 1)
            mRetorno = 2
            Exit Sub
        End If

        ' Any open recordset from an earlier MontaSet is closed before the new one replaces it.
        If Not mDset Is Nothing Then
            If mDset.State = ADODB.ObjectStateEnum.adStateOpen Then mDset.Close()
        End If
        mDset = Nothing

        mDset = New ADODB.Recordset

        sSQL = "SELECT * FROM PESSOA_DEFICIENTE"
        sSQL = sSQL & " WHERE "

        ' Numbers follow a % marker and strings sit inside $[ ], and CR_Traduz turns the text into
        ' the SQL run from CR_SQLGerado. For example, person 7 with TotalSet True gives only
        ' pdfCodPessoa = %7.
        sSQL = sSQL & " pdfCodPessoa = %" & CStr(mpdfCodPessoa)
        If mTotalSet = False Then
            sSQL = sSQL & " AND pdfTipoAparelhoDefic =$[" & mpdfTipoAparelhoDefic & "]"
        End If

        oSql = CR77Lib.oSQL

        If oSql.CR_Traduz(sSQL, False) Then
            mDset = mCnx.Execute(oSql.CR_SQLGerado, , 0)
        Else
            Call CR77Lib.oErr.CR_ExibeErros(1019, oSql.CR_MsgErro & vbNewLine & oSql.CR_SQLGerado, 16, "Método: MontaSet", 0)
            mRetorno = 2
            Exit Sub
        End If

        oSql = Nothing

        ' EOF gives 1; otherwise sMoveDados loads the first row and sets Retorno.
        If mDset.EOF Then
            mRetorno = 1
            Exit Sub
        Else
            Call sMoveDados()
        End If

        Exit Sub

TrataErro:

        Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: MontaSet", 0)
        mRetorno = 2

    End Sub

    '***************************************************************
    'Verifica se a Chave existe
    '***************************************************************
    Public Function BuscaChave() As Boolean

        On Error GoTo TrataErro

        Dim sSQL As String
        Dim oSql As CRSql80.CRSql

        ' A separate local recordset is used so the lookup does not disturb the rows opened by
        ' MontaSet.
        Dim rs As ADODB.Recordset

        sSQL = ""
        ' Both flags start False, so any early exit leaves Salva blocked until a later lookup
        ' succeeds.
        mBuscaChave = False
        BuscaChave = False

        If mCnx Is Nothing Then
            Call CR77Lib.oErr.CR_ExibeErros(1002, "", 16, "Método: BuscaChave", 1)
            Exit Function
        End If

        If mTipoBanco = -1 Then
            Call CR77Lib.oErr.CR_ExibeErros(1020, "", 16, "Método: BuscaChave", 1)
            Exit Function
        End If

        sSQL = "SELECT * FROM PESSOA_DEFICIENTE"
        sSQL = sSQL & " WHERE "

        sSQL = sSQL & " pdfCodPessoa = %" & CStr(mpdfCodPessoa)

        ' Unlike MontaSet, the lookup always matches the full key pair, whatever value TotalSet
        ' holds.
        sSQL = sSQL & " AND pdfTipoAparelhoDefic =$[" & mpdfTipoAparelhoDefic & "]"

        oSql = CR77Lib.oSQL

        If oSql.CR_Traduz(sSQL, False) Then
            rs = mCnx.Execute(oSql.CR_SQLGerado, , 0)
        Else
            Call CR77Lib.oErr.CR_ExibeErros(1019, oSql.CR_MsgErro & vbNewLine & oSql.CR_SQLGerado, 16, "Método: BuscaChave", 0)
            GoTo L100
        End If

        oSql = Nothing

        If rs.EOF Then
            mChaveExiste = False
            BuscaChave = False
        Else
            mChaveExiste = True
            BuscaChave = True
        End If

        ' Set only after the query has run, so mChaveExiste reflects a completed lookup when Salva
        ' reads it.
        mBuscaChave = True

L100:

        rs = Nothing
        Exit Function

TrataErro:

        Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: BuscaChave", 0)
        mBuscaChave = False
        BuscaChave = False
        ' The jump to L100 releases the local recordset on both the error path and the normal
        ' path.
        Resume L100

    End Function

    Public Sub Salva(ByVal pModo As Short)

        On Error GoTo TrataErro

        Dim sSQL As String
        Dim oSql As CRSql80.CRSql

        Dim iModo As Short
        sSQL = ""

        'Antes de salcar os dados verifica se as chaves
        ' já foram verificadas - para saber se temos
        ' um update ou insert

        If mBuscaChave = False Then
            Call CR77Lib.oErr.CR_ExibeErros(1024, "", 16, "Método: Salva", 1)
            mRetorno = 2
            Exit Sub
        End If

        ' pModo 1 requests an insert, which is allowed only when the pair was not found (error 45
        ' otherwise). Any other pModo requests an update, which is allowed only when the pair was
        ' found (error 15 otherwise). The flags are not reset here, so a later Salva reuses the
        ' same lookup.
        If mChaveExiste = False Then
            If pModo = 1 Then
                iModo = 1
            Else
                Call CR77Lib.oErr.CR_ExibeErros(45, "", 16, "Método: Salva", 0)
                mRetorno = 2
                Exit Sub
            End If
        Else
            If pModo <> 1 Then
                iModo = 0
            Else
                Call CR77Lib.oErr.CR_ExibeErros(15, "", 16, "Método: Salva", 0)
                mRetorno = 2
                Exit Sub
            End If
        End If

' Retry point: the error handler resumes here, and the statement is rebuilt and run again.
L1:
        If iModo = 1 Then
            sSQL = "INSERT INTO PESSOA_DEFICIENTE("
            sSQL = sSQL & "pdfCodPessoa,"
            sSQL = sSQL & "pdfTipoAparelhoDefic)"
            sSQL = sSQL & " VALUES ("
            sSQL = sSQL & "%" & CStr(mpdfCodPessoa) & ","
            sSQL = sSQL & "$[" & mpdfTipoAparelhoDefic & "])"
        Else
            sSQL = "UPDATE PESSOA_DEFICIENTE SET "
            sSQL = sSQL & "pdfCodPessoa = %" & CStr(mpdfCodPessoa) & ","
            sSQL = sSQL & "pdfTipoAparelhoDefic =$[" & mpdfTipoAparelhoDefic & "]"
            sSQL = sSQL & " WHERE "
            sSQL = sSQL & " pdfCodPessoa = %" & CStr(mpdfCodPessoa)
            sSQL = sSQL & " AND pdfTipoAparelhoDefic =$[" & mpdfTipoAparelhoDefic & "]"
        End If

        oSql = CR77Lib.oSQL

        If oSql.CR_Traduz(sSQL, False) Then
            mCnx.Execute(oSql.CR_SQLGerado, , -1)
        Else
            Call CR77Lib.oErr.CR_ExibeErros(1019, oSql.CR_MsgErro & vbNewLine & oSql.CR_SQLGerado, 16, "Método: Salva", 0)
            mRetorno = 2
            Exit Sub
        End If

        oSql = Nothing

        mRetorno = 0

L100:
        Exit Sub

TrataErro:
        ' When CR_ExibeErros returns 4, the statement is tried again from L1; any other answer
        ' sets Retorno to 2.
        If CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: Salva", 0) = 4 Then
            Resume L1
        End If
        mRetorno = 2
        Resume L100

    End Sub

    '*******************************************************
    ' Move os dados do registro corrente para as variaveis
    '*******************************************************
    Private Sub sMoveDados()

        On Error GoTo TrataErro

        If mDset Is Nothing Then
            mRetorno = 1
            Exit Sub
        End If

        If mDset.EOF Then
            mRetorno = 1
            Exit Sub
        End If

        ' Null columns become 0 or an empty string, so the properties never hold DBNull.
        If IsDBNull(mDset.Fields("pdfCodPessoa").Value) Then
            mpdfCodPessoa = 0
        Else
            mpdfCodPessoa = mDset.Fields("pdfCodPessoa").Value
        End If

        If IsDBNull(mDset.Fields("pdfTipoAparelhoDefic").Value) Then
            mpdfTipoAparelhoDefic = ""
        Else
            mpdfTipoAparelhoDefic = mDset.Fields("pdfTipoAparelhoDefic").Value
        End If

        mRetorno = 0

        Exit Sub

TrataErro:

        Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: MoveDados", 0)
        mRetorno = 2

    End Sub

    'Elimina a pessoa do banco de dados
    Public Sub Exclui()

        On Error GoTo TrataErro

        Dim sSQL As String
        Dim oSql As CRSql80.CRSql
        sSQL = ""

        sSQL = "DELETE FROM PESSOA_DEFICIENTE"
        sSQL = sSQL & " WHERE "

        sSQL = sSQL & " pdfCodPessoa = %" & CStr(mpdfCodPessoa)
        ' With TotalSet True, as it is right after BDConexao is set, every row of the person is
        ' deleted; with False, only the row with this pdfTipoAparelhoDefic is deleted.
        If mTotalSet = False Then
            sSQL = sSQL & " AND pdfTipoAparelhoDefic =$[" & mpdfTipoAparelhoDefic & "]"
        End If

        oSql = CR77Lib.oSQL

        If oSql.CR_Traduz(sSQL, False) Then
            mCnx.Execute(oSql.CR_SQLGerado, , -1)
        Else
            Call CR77Lib.oErr.CR_ExibeErros(1019, oSql.CR_MsgErro & vbNewLine & oSql.CR_SQLGerado, 16, "Método: Exclui", 0)
            mRetorno = 2
            Exit Sub
        End If

        oSql = Nothing

        mRetorno = 0

        Exit Sub

TrataErro:

        Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: Exclui", 0)
        mRetorno = 2

    End Sub

    '*******************************************************
    ' Lê o próximo registro do DataSet
    '*******************************************************
    Public Sub LeProximo()

        ' Errors in MoveNext do not reach the caller, while sMoveDados reports its own errors
        ' through its handler.
        On Error Resume Next

        If mDset Is Nothing Then
            mRetorno = 1
            Exit Sub
        Else
            mDset.MoveNext()
            If mDset.EOF Then
                mRetorno = 1
            Else
                Call sMoveDados()
            End If
        End If

    End Sub

    Private Sub Class_Initialize_VB6()

    End Sub

    Private Sub Class_Terminate_VB6()

        On Error Resume Next

        ' Only the recordset is closed; the connection supplied through BDConexao is just
        ' dereferenced.
        If Not mDset Is Nothing Then
            If mDset.State = ADODB.ObjectStateEnum.adStateOpen Then mDset.Close()
        End If
        mDset = Nothing
        mCnx = Nothing

    End Sub
    Public Sub New()
        MyBase.New()
        mChaveExiste = False
        mBuscaChave = False
        mCnx = Nothing
        mDset = Nothing
        mTipoBanco = -1
        mpdfTipoAparelhoDefic = ""
        Class_Initialize_VB6()
    End Sub
    Protected Overrides Sub Finalize()
        Class_Terminate_VB6()
        MyBase.Finalize()
    End Sub

    Public Overloads Sub Dispose() Implements System.IDisposable.Dispose
        Dispose(True)
        ' Clean-up has already run, so the finalizer is suppressed to keep it from running again.
        GC.SuppressFinalize(Me)
    End Sub

    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        Class_Terminate_VB6()
    End Sub
End Class
