Option Strict Off
Option Explicit On

Imports VBLibrary

''' <summary>
''' The function (job in the health register) of a department and job, as the ASO report writes it on a
''' function line (TipoReg 1).
''' </summary>
Friend Class oSauLotacCargo
    Implements IDisposable

    ''' <summary>
    ''' Connection set through BD; Dispose does not close it.
    ''' </summary>
    Private mvarCn As ADODB.Connection
    Private mvarDset As ADODB.Recordset
    ''' <summary>
    ''' Status value read through Retorno.
    ''' </summary>
    Private mvarRetorno As Short
    Private mvarTotalSet As Boolean
    Private mvarTipoBanco As Short = -1

    ''' <summary>
    ''' The function code and name are held as plain values, set and read only through the
    ''' properties below.
    ''' </summary>
    Private mCodFuncao As String = ""
    Private mDenominacaoFuncao As String = ""


    Public Property CodFuncao() As String
        Get
            CodFuncao = mCodFuncao
        End Get
        Set(ByVal pValue As String)
            mCodFuncao = pValue
        End Set
    End Property

    Public Property DenominacaoFuncao() As String
        Get
            DenominacaoFuncao = mDenominacaoFuncao
        End Get
        Set(ByVal pValue As String)
            mDenominacaoFuncao = pValue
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


    ''' <summary>
    ''' Closes the recordset only if one is open, with errors ignored. A second call does nothing
    ''' more, since mvarDset is then Nothing.
    ''' </summary>
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        On Error Resume Next
        If Not mvarDset Is Nothing Then
            mvarDset.Close()
        End If
        mvarDset = Nothing
        GC.SuppressFinalize(Me)
    End Sub
End Class

