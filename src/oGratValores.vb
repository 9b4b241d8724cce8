Option Strict Off
Option Explicit On

Imports VBLibrary

''' <summary>
''' The bonuses (gratificacoes) of one salary table and effective date in GRATIF_VALOR. MontaSet reads
''' every bonus of CodEmpresa, CodTabela and DataVigencia in code order.
''' </summary>
Friend Class oGratValores
    Implements IDisposable

    Private mvarCn As ADODB.Connection
    Private mvarDset As ADODB.Recordset
    Private mvarRetorno As Short
    Private mvarTotalSet As Boolean
    Private mvarTipoBanco As Short = -1

    Private mCodEmpresa As String = ""
    Private mCodTabela As String = ""
    Private mDataVigencia As String = ""
    Private mCodGratificacao As String = ""
    Private mDenominacao As String = ""
    Private mValorGratificacao As Double


    Public Property CodEmpresa() As String
        Get
            CodEmpresa = mCodEmpresa
        End Get
        Set(ByVal pValue As String)
            mCodEmpresa = pValue
        End Set
    End Property

    Public Property CodTabela() As String
        Get
            CodTabela = mCodTabela
        End Get
        Set(ByVal pValue As String)
            mCodTabela = pValue
        End Set
    End Property

    Public Property DataVigencia() As String
        Get
            DataVigencia = mDataVigencia
        End Get
        Set(ByVal pValue As String)
            mDataVigencia = pValue
        End Set
    End Property

    Public Property CodGratificacao() As String
        Get
            CodGratificacao = mCodGratificacao
        End Get
        Set(ByVal pValue As String)
            mCodGratificacao = pValue
        End Set
    End Property

    Public Property Denominacao() As String
        Get
            Denominacao = mDenominacao
        End Get
        Set(ByVal pValue As String)
            mDenominacao = pValue
        End Set
    End Property

    Public Property ValorGratificacao() As Double
        Get
            ValorGratificacao = mValorGratificacao
        End Get
        Set(ByVal pValue As Double)
            mValorGratificacao = pValue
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

    ''' <summary>Opens the rows and loads the first; Retorno 0 loaded, 1 none, 2 error.</summary>
    Public Sub MontaSet()
        Dim xSQL As String
        On Error GoTo TrataErro
        If Not mvarDset Is Nothing Then
            mvarDset.Close()
            mvarDset = Nothing
        End If
        xSQL = "SELECT * FROM GRATIF_VALOR"
        If mvarTotalSet Then
            xSQL = xSQL & " WHERE gvlCodEmpresa = ? AND gvlCodTabela = ? AND gvlDataVigencia = ?"
            xSQL = xSQL & " ORDER BY gvlCodEmpresa, gvlCodTabela, gvlDataVigencia, gvlCodGratificacao"
            mvarDset = fAbreParam(mvarCn, xSQL, mCodEmpresa, mCodTabela, fDataParam(mDataVigencia))
        Else
            xSQL = xSQL & " WHERE gvlCodEmpresa = ? AND gvlCodTabela = ? AND gvlDataVigencia = ? AND gvlCodGratificacao = ?"
            mvarDset = fAbreParam(mvarCn, xSQL, mCodEmpresa, mCodTabela, fDataParam(mDataVigencia), mCodGratificacao)
        End If
        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If
        sMoveDados()
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "oGratValores: MontaSet")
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
        mCodEmpresa = "" & mvarDset.Fields("gvlCodEmpresa").Value
        mCodTabela = "" & mvarDset.Fields("gvlCodTabela").Value
        mDataVigencia = fDataTexto(mvarDset.Fields("gvlDataVigencia").Value)
        mCodGratificacao = "" & mvarDset.Fields("gvlCodGratificacao").Value
        mDenominacao = "" & mvarDset.Fields("gvlDenominacao").Value
        mValorGratificacao = fValorCampo(mvarDset.Fields("gvlValorGratificacao").Value, True)

        mvarRetorno = 0
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "oGratValores: MoveDados")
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
