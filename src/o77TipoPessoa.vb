Option Strict Off
Option Explicit On

Imports VBLibrary

''' <summary>
''' One person type of TIPO_PESSOA (code, name, registration grouping, natural/legal person flags).
''' SetTotal True lists every type in code order; False reads only CodTipoPessoa.
''' </summary>
Friend Class o77TipoPessoa
    Implements IDisposable

    ''' <summary>
    ''' BD sets this connection; MontaSet passes it through fConexao for its query, so BD is set
    ''' before MontaSet is called.
    ''' </summary>
    Private mvarCn As ADODB.Connection
    ''' <summary>
    ''' One open recordset is shared by MontaSet, LeProximo and sMoveDados. It stays open between
    ''' calls until the next MontaSet or Dispose closes it.
    ''' </summary>
    Private mvarDset As ADODB.Recordset
    Private mvarRetorno As Short
    Private mvarTotalSet As Boolean
    Private mvarTipoBanco As Short = -1

    Private mCodTipoPessoa As String = ""
    Private mDenominacao As String = ""
    Private mCodAgrupMatr As String = ""
    Private mTipoFisJur As Short
    Private mPesFisCadastro As Short
    Private mDVAtivo As Short


    Public Property CodTipoPessoa() As String
        Get
            CodTipoPessoa = mCodTipoPessoa
        End Get
        Set(ByVal pValue As String)
            mCodTipoPessoa = pValue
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

    Public Property CodAgrupMatr() As String
        Get
            CodAgrupMatr = mCodAgrupMatr
        End Get
        Set(ByVal pValue As String)
            mCodAgrupMatr = pValue
        End Set
    End Property

    Public Property TipoFisJur() As Short
        Get
            TipoFisJur = mTipoFisJur
        End Get
        Set(ByVal pValue As Short)
            mTipoFisJur = pValue
        End Set
    End Property

    Public Property PesFisCadastro() As Short
        Get
            PesFisCadastro = mPesFisCadastro
        End Get
        Set(ByVal pValue As Short)
            mPesFisCadastro = pValue
        End Set
    End Property

    Public Property DVAtivo() As Short
        Get
            DVAtivo = mDVAtivo
        End Get
        Set(ByVal pValue As Short)
            mDVAtivo = pValue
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
    Public WriteOnly Property SetTotal() As Boolean
        Set(ByVal pValue As Boolean)
            mvarTotalSet = pValue
        End Set
    End Property

    ''' <summary>Opens the rows and loads the first; Retorno 0 loaded, 1 none, 2 error.</summary>
    Public Sub MontaSet()
        Dim xSQL As String
        On Error GoTo TrataErro
        ' Closing the previous set first keeps repeated MontaSet calls from leaving recordsets
        ' open.
        If Not mvarDset Is Nothing Then
            mvarDset.Close()
            mvarDset = Nothing
        End If
        xSQL = "SELECT * FROM TIPO_PESSOA"
        ' With True the query binds no parameter. With False, mCodTipoPessoa is the only
        ' parameter, so CodTipoPessoa is set before the call.
        If mvarTotalSet Then
            xSQL = xSQL & " ORDER BY tppCodTipoPessoa"
            mvarDset = fAbreParam(fConexao(mvarCn), xSQL)
        Else
            xSQL = xSQL & " WHERE tppCodTipoPessoa = ?"
            mvarDset = fAbreParam(fConexao(mvarCn), xSQL, mCodTipoPessoa)
        End If
        ' On an empty result Retorno is 1 and no field is overwritten, so the properties keep
        ' their previous values.
        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If
        sMoveDados()
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "o77TipoPessoa: MontaSet")
        mvarRetorno = 2
    End Sub

    Public Sub LeProximo()
        ' Errors are not raised here; Retorno comes from the EOF test or from sMoveDados.
        On Error Resume Next
        ' Calling LeProximo before any MontaSet gives Retorno 1, the same as end of data.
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
        ' Joining "" & a Null field gives "" in VB, so an empty column becomes "" rather than
        ' raising an error.
        mCodTipoPessoa = "" & mvarDset.Fields("tppCodTipoPessoa").Value
        mDenominacao = "" & mvarDset.Fields("tppDenominacao").Value
        mCodAgrupMatr = "" & mvarDset.Fields("tppCodAgrupMatr").Value
        ' The TipoFisJur property is filled from column tppPesFisJur.
        mTipoFisJur = fValorCampo(mvarDset.Fields("tppPesFisJur").Value, True)
        mPesFisCadastro = fValorCampo(mvarDset.Fields("tppPesFisCadastro").Value, True)
        mDVAtivo = fValorCampo(mvarDset.Fields("tppDVAtivo").Value, True)

        ' Retorno 0 is set only after every field is copied. An error partway through leaves some
        ' fields from the new row and some from the old, with Retorno 2.
        mvarRetorno = 0
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "o77TipoPessoa: MoveDados")
        mvarRetorno = 2
    End Sub


    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        ' On Error Resume Next lets Dispose run twice, or after a failed MontaSet, without
        ' raising.
        On Error Resume Next
        If Not mvarDset Is Nothing Then
            mvarDset.Close()
        End If
        mvarDset = Nothing
        GC.SuppressFinalize(Me)
    End Sub
End Class

