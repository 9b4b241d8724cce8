Option Strict Off
Option Explicit On

Imports VBLibrary

''' <summary>
''' One event of a person's benefit history (BNF_HISTORICO_INDIV): joining, change or leaving of a
''' benefit plan by the holder or a dependant (NroBeneficiario 0 = holder).
''' </summary>
Friend Class oHistBenefIndiv
    Implements IDisposable

    ''' <summary>
    ''' The connection comes from BD and reaches each statement through fConexao; Dispose does not
    ''' close it.
    ''' </summary>
    Private mvarCn As ADODB.Connection
    Private mvarDset As ADODB.Recordset
    ''' <summary>
    ''' Retorno is 0 when saved, 2 on error, 15 when Salva(1) finds the key, and 45 when Salva(2)
    ''' does not. BuscaChave does not change it, and before any Salva it is 0.
    ''' </summary>
    Private mvarRetorno As Short
    Private mvarTotalSet As Boolean
    Private mvarTipoBanco As Short = -1

    ''' <summary>
    ''' CodPessoa, NroBeneficiario, CodBeneficio and DataOcorrencia together are the key that
    ''' BuscaChave looks up and that the UPDATE matches. All other fields are data written as they
    ''' stand.
    ''' </summary>
    Private mCodPessoa As Integer
    Private mNroBeneficiario As Short
    Private mCodBeneficio As String = ""
    ''' <summary>
    ''' The date is held as text and goes through fDataParam each time it is sent, both in the
    ''' lookup and in either write, so all three compare the same form.
    ''' </summary>
    Private mDataOcorrencia As String = ""
    Private mTipoOcorrencia As Short
    Private mCodPlano As String = ""
    Private mNroFaixa As String = ""
    Private mNroPontos As Double
    Private mNroPontosUsados As Double
    Private mObservacao As String = ""
    Private mDenomBenef As String = ""
    Private mDenomPlano As String = ""


    Public Property CodPessoa() As Integer
        Get
            CodPessoa = mCodPessoa
        End Get
        Set(ByVal pValue As Integer)
            mCodPessoa = pValue
        End Set
    End Property

    Public Property NroBeneficiario() As Short
        Get
            NroBeneficiario = mNroBeneficiario
        End Get
        Set(ByVal pValue As Short)
            mNroBeneficiario = pValue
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

    Public Property DataOcorrencia() As String
        Get
            DataOcorrencia = mDataOcorrencia
        End Get
        Set(ByVal pValue As String)
            mDataOcorrencia = pValue
        End Set
    End Property

    Public Property TipoOcorrencia() As Short
        Get
            TipoOcorrencia = mTipoOcorrencia
        End Get
        Set(ByVal pValue As Short)
            mTipoOcorrencia = pValue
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

    Public Property NroFaixa() As String
        Get
            NroFaixa = mNroFaixa
        End Get
        Set(ByVal pValue As String)
            mNroFaixa = pValue
        End Set
    End Property

    Public Property NroPontos() As Double
        Get
            NroPontos = mNroPontos
        End Get
        Set(ByVal pValue As Double)
            mNroPontos = pValue
        End Set
    End Property

    Public Property NroPontosUsados() As Double
        Get
            NroPontosUsados = mNroPontosUsados
        End Get
        Set(ByVal pValue As Double)
            mNroPontosUsados = pValue
        End Set
    End Property

    Public Property Observacao() As String
        Get
            Observacao = mObservacao
        End Get
        Set(ByVal pValue As String)
            mObservacao = pValue
        End Set
    End Property

    Public Property DenomBenef() As String
        Get
            DenomBenef = mDenomBenef
        End Get
        Set(ByVal pValue As String)
            mDenomBenef = pValue
        End Set
    End Property

    Public Property DenomPlano() As String
        Get
            DenomPlano = mDenomPlano
        End Get
        Set(ByVal pValue As String)
            mDenomPlano = pValue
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

    ''' <summary>True when the row of the key exists.</summary>
    Public Function BuscaChave() As Boolean
        ' The recordset is local and closed before return, so a lookup leaves the object's own
        ' recordset untouched.
        Dim xDset As ADODB.Recordset
        On Error GoTo TrataErro
        ' Only key columns are selected because only existence matters. The four values follow the
        ' order of the ? placeholders.
        xDset = fAbreParam(fConexao(mvarCn), "SELECT hbiCodPessoa, hbiNroBeneficiario, hbiCodBeneficio, hbiDataOcorrencia FROM BNF_HISTORICO_INDIV WHERE hbiCodPessoa = ? AND hbiNroBeneficiario = ? AND hbiCodBeneficio = ? AND hbiDataOcorrencia = ?", mCodPessoa, mNroBeneficiario, mCodBeneficio, fDataParam(mDataOcorrencia))
        ' Any row at all means the key exists.
        BuscaChave = Not xDset.EOF
        xDset.Close()
        Exit Function
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "oHistBenefIndiv: BuscaChave")
        ' A failed lookup returns False, so Salva treats it as a missing key: mode 2 then gives
        ' 45, and other modes attempt the INSERT.
        BuscaChave = False
    End Function

    ''' <summary>
    ''' pModo 1 inserts (Retorno 15 when the key already exists), 2 updates (Retorno 45 when it does
    ''' not); any other mode inserts or updates as the key is found. Retorno 0 saved, 2 error.
    ''' </summary>
    Public Sub Salva(ByVal pModo As Short)
        ' One lookup result drives both the mode checks and the choice between UPDATE and INSERT.
        Dim xExiste As Boolean
        On Error GoTo TrataErro
        ' The mode checks come before any write and exit at once, so Retorno 15 or 45 means the
        ' table was not changed.
        xExiste = BuscaChave()
        If pModo = 1 And xExiste Then
            mvarRetorno = 15
            Exit Sub
        End If
        If pModo = 2 And Not xExiste Then
            mvarRetorno = 45
            Exit Sub
        End If
        If xExiste Then
            ' Every non-key column is overwritten from the fields, so a field left at its default
            ' ("" or 0) replaces the stored value. Set all of them before saving over an existing
            ' key.
            sExecParam(fConexao(mvarCn), "UPDATE BNF_HISTORICO_INDIV SET hbiTipoOcorrencia = ?, hbiCodPlano = ?, hbiNroFaixa = ?, hbiNroPontos = ?, hbiNroPontosUsados = ?, hbiObservacao = ?, hbiDenomBenef = ?, hbiDenomPlano = ? WHERE hbiCodPessoa = ? AND hbiNroBeneficiario = ? AND hbiCodBeneficio = ? AND hbiDataOcorrencia = ?", mTipoOcorrencia, mCodPlano, mNroFaixa, mNroPontos, mNroPontosUsados, mObservacao, mDenomBenef, mDenomPlano, mCodPessoa, mNroBeneficiario, mCodBeneficio, fDataParam(mDataOcorrencia))
        Else
            ' The values follow the column list with the four key columns first; a new column
            ' needs a ? and an argument at the same position.
            sExecParam(fConexao(mvarCn), "INSERT INTO BNF_HISTORICO_INDIV (hbiCodPessoa, hbiNroBeneficiario, hbiCodBeneficio, hbiDataOcorrencia, hbiTipoOcorrencia, hbiCodPlano, hbiNroFaixa, hbiNroPontos, hbiNroPontosUsados, hbiObservacao, hbiDenomBenef, hbiDenomPlano) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", mCodPessoa, mNroBeneficiario, mCodBeneficio, fDataParam(mDataOcorrencia), mTipoOcorrencia, mCodPlano, mNroFaixa, mNroPontos, mNroPontosUsados, mObservacao, mDenomBenef, mDenomPlano)
        End If
        ' Reached only when the write returned without raising an error.
        mvarRetorno = 0
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "oHistBenefIndiv: Salva")
        mvarRetorno = 2
    End Sub


    ''' <summary>
    ''' Only the recordset is closed here; the connection from BD stays with the caller.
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

