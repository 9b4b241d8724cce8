Option Strict Off
Option Explicit On

Imports VBLibrary

''' <summary>
''' The value of each bracket (faixa) of a benefit plan per beneficiary type (BNF_PLANO_VALOR).
''' MontaSet(1) reads every bracket of the plan and beneficiary type in bracket order; MontaSet(2) reads
''' only NroFaixa. Retorno 0 loaded, 1 none, 2 error.
''' </summary>
Friend Class oPlanoValor
    Implements IDisposable

    ''' <summary>
    ''' Connection used by every query of the class; it is set through BD before MontaSet is called,
    ''' and Dispose leaves it open for its owner.
    ''' </summary>
    Private mvarCn As ADODB.Connection
    ''' <summary>
    ''' Recordset opened by the last MontaSet; LeProximo moves through it, and sMoveDados copies its
    ''' current row into the fields below.
    ''' </summary>
    Private mvarDset As ADODB.Recordset
    ''' <summary>
    ''' Status of the last call, read through Retorno: 0 a row loaded, 1 nothing (more) to read, 2
    ''' error.
    ''' </summary>
    Private mvarRetorno As Short
    Private mvarTotalSet As Boolean
    Private mvarTipoBanco As Short = -1

    Private mCodEmpresa As String = ""
    Private mCodBeneficio As String = ""
    Private mCodPlano As String = ""
    Private mTipoBeneficiario As String = ""
    Private mNroFaixa As Short
    Private mValor As Double


    Public Property CodEmpresa() As String
        Get
            CodEmpresa = mCodEmpresa
        End Get
        Set(ByVal pValue As String)
            mCodEmpresa = pValue
        End Set
    End Property

    Public Property CodBeneficio() As String
        Get
            CodBeneficio = mCodBeneficio
        End Get
        Set(ByVal pValue As String)
            mCodBeneficio = pValue
        End Set
    End Property

    Public Property CodPlano() As String
        Get
            CodPlano = mCodPlano
        End Get
        Set(ByVal pValue As String)
            mCodPlano = pValue
        End Set
    End Property

    Public Property TipoBeneficiario() As String
        Get
            TipoBeneficiario = mTipoBeneficiario
        End Get
        Set(ByVal pValue As String)
            mTipoBeneficiario = pValue
        End Set
    End Property

    Public Property NroFaixa() As Short
        Get
            NroFaixa = mNroFaixa
        End Get
        Set(ByVal pValue As Short)
            mNroFaixa = pValue
        End Set
    End Property

    Public Property Valor() As Double
        Get
            Valor = mValor
        End Get
        Set(ByVal pValue As Double)
            mValor = pValue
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
    ''' Advances to the next bracket of the set MontaSet opened. A caller loops as MontaSet(1),
    ''' then, while Retorno is 0, reads the properties and calls LeProximo. Retorno becomes 1 when
    ''' no set was opened or the last row has been passed.
    ''' </summary>
    Public Sub LeProximo()
        ' Errors here are passed over rather than reported, so the EOF check still runs after a
        ' failed MoveNext.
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
        ' Concatenating with "" turns a Null column into an empty string instead of raising an
        ' error.
        mCodEmpresa = "" & mvarDset.Fields("pvlCodEmpresa").Value
        mCodBeneficio = "" & mvarDset.Fields("pvlCodBeneficio").Value
        mCodPlano = "" & mvarDset.Fields("pvlCodPlano").Value
        mTipoBeneficiario = "" & mvarDset.Fields("pvlTipoBeneficiario").Value
        ' Numeric columns go through fValorCampo rather than being assigned straight from the
        ' field value.
        mNroFaixa = fValorCampo(mvarDset.Fields("pvlNroFaixa").Value, True)
        mValor = fValorCampo(mvarDset.Fields("pvlValor").Value, True)

        ' Reached only when every column was copied. A failure part way jumps to TrataErro with
        ' Retorno 2, and the fields copied before the failing one already hold the new row.
        mvarRetorno = 0
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "oPlanoValor: MoveDados")
        mvarRetorno = 2
    End Sub

    ''' <summary>
    ''' Any pModo other than 2 takes the ordered read of every bracket. For example, MontaSet(2)
    ''' with NroFaixa 3 reads only bracket 3, while MontaSet(1) or MontaSet(0) reads brackets 1, 2,
    ''' 3… in order.
    ''' </summary>
    Public Sub MontaSet(ByVal pModo As Short)
        Dim xSQL As String
        On Error GoTo TrataErro
        ' Closes the previous set first, so a second MontaSet does not leave the first recordset
        ' open and LeProximo walks only the new one.
        If Not mvarDset Is Nothing Then
            mvarDset.Close()
            mvarDset = Nothing
        End If
        xSQL = "SELECT * FROM BNF_PLANO_VALOR WHERE pvlCodEmpresa = ? AND pvlCodBeneficio = ? AND pvlCodPlano = ? AND pvlTipoBeneficiario = ?"
        If pModo = 2 Then
            ' NroFaixa is passed last because its marker is appended after the four markers of the
            ' base query, and the values follow the order of the ? markers.
            mvarDset = fAbreParam(fConexao(mvarCn), xSQL & " AND pvlNroFaixa = ?", mCodEmpresa, mCodBeneficio, mCodPlano, mTipoBeneficiario, mNroFaixa)
        Else
            mvarDset = fAbreParam(fConexao(mvarCn), xSQL & " ORDER BY pvlNroFaixa", mCodEmpresa, mCodBeneficio, mCodPlano, mTipoBeneficiario)
        End If
        ' On an empty set the fields are not cleared: they keep whatever values they held before
        ' the call.
        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If
        sMoveDados()
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "oPlanoValor: MontaSet")
        mvarRetorno = 2
    End Sub

    ''' <summary>
    ''' Closes the recordset if one is open, with errors ignored; calling it twice does nothing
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

