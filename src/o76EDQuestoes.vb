Option Strict Off
Option Explicit On

Imports VBLibrary

''' <summary>
''' One question of RES_ENTRDESL_QUESTAO (its text and type), read by code.
''' </summary>
Friend Class o76EDQuestoes
    Implements IDisposable

    Private mvarCn As ADODB.Connection
    Private mvarDset As ADODB.Recordset
    Private mvarRetorno As Short
    Private mvarTotalSet As Boolean
    Private mvarTipoBanco As Short = -1

    Private mCodQuestao As String = ""
    Private mTipoQuestao As Short
    Private mtexto As String = ""


    Public Property CodQuestao() As String
        Get
            CodQuestao = mCodQuestao
        End Get
        Set(ByVal pValue As String)
            mCodQuestao = pValue
        End Set
    End Property

    Public Property TipoQuestao() As Short
        Get
            TipoQuestao = mTipoQuestao
        End Get
        Set(ByVal pValue As Short)
            mTipoQuestao = pValue
        End Set
    End Property

    Public Property texto() As String
        Get
            texto = mtexto
        End Get
        Set(ByVal pValue As String)
            mtexto = pValue
        End Set
    End Property

    Public Property BD() As ADODB.Connection
        Get
            BD = mvarCn
        End Get
        Set(ByVal pValue As ADODB.Connection)
            mvarCn = pValue
        End Set
    End Property

    Public WriteOnly Property TipoBanco() As Short
        Set(ByVal pValue As Short)
            mvarTipoBanco = pValue
        End Set
    End Property

    Public ReadOnly Property Retorno() As Short
        Get
            Retorno = mvarRetorno
        End Get
    End Property

    ''' <summary>True: MontaSet reads every row of the set (all rows); False: only the row of the key.</summary>
    Public WriteOnly Property TotalSet() As Boolean
        Set(ByVal pValue As Boolean)
            mvarTotalSet = pValue
        End Set
    End Property

    ''' <summary>Opens the rows and loads the first; Retorno 0 loaded, 1 none, 2 error.</summary>
    Public Sub MontaSet()
        Dim xSQL As String
        On Error GoTo TrataErro
        If Not mvarDset Is Nothing Then
            mvarDset.Close()
            mvarDset = Nothing
        End If
        xSQL = "SELECT * FROM RES_ENTRDESL_QUESTAO"
        If mvarTotalSet Then
            xSQL = xSQL & " ORDER BY eqsCodQuestao"
            mvarDset = fAbreParam(mvarCn, xSQL)
        Else
            xSQL = xSQL & " WHERE eqsCodQuestao = ?"
            mvarDset = fAbreParam(mvarCn, xSQL, mCodQuestao)
        End If
        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If
        sMoveDados()
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "o76EDQuestoes: MontaSet")
        mvarRetorno = 2
    End Sub

    Public Sub LeProximo()
        On Error Resume Next
        If mvarDset Is Nothing Then
            mvarRetorno = 1
            Exit Sub
        End If
        mvarDset.MoveNext()
        If mvarDset.EOF Then
            mvarRetorno = 1
        Else
            sMoveDados()
        End If
    End Sub

    Private Sub sMoveDados()
        On Error GoTo TrataErro
        mCodQuestao = "" & mvarDset.Fields("eqsCodQuestao").Value
        mTipoQuestao = fValorCampo(mvarDset.Fields("eqsTipoQuestao").Value, True)
        mtexto = "" & mvarDset.Fields("eqsTexto").Value

        mvarRetorno = 0
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "o76EDQuestoes: MoveDados")
        mvarRetorno = 2
    End Sub


    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        On Error Resume Next
        If Not mvarDset Is Nothing Then
            mvarDset.Close()
        End If
        mvarDset = Nothing
        GC.SuppressFinalize(Me)
    End Sub
End Class
