Option Strict Off
Option Explicit On

Imports VBLibrary

''' <summary>
''' The preliminary registration of a worker sent to eSocial before the admission (ESO_REG_PRELIMINAR):
''' per company, CPF and birth date, the eSocial registration number, admission and end dates and the
''' nature of the activity (1 urban, 2 rural). Without a connection from the caller the session's is used.
''' </summary>
Friend Class o77EsoRegPreliminar
    Implements IDisposable

    ''' <summary>
    ''' Connection handed to fConexao for each query; set through BD.
    ''' </summary>
    Private mvarCn As ADODB.Connection
    ''' <summary>
    ''' Recordset from MontaSetCpfNascim, advanced by LeProximo; it is closed by the next
    ''' MontaSetCpfNascim or by Dispose.
    ''' </summary>
    Private mvarDset As ADODB.Recordset
    ''' <summary>
    ''' 0 means a row was loaded, 1 means none or past the last row, 2 means an error was passed to
    ''' CR_TrataErros.
    ''' </summary>
    Private mvarRetorno As Short
    Private mvarTotalSet As Boolean
    Private mvarTipoBanco As Short = -1

    Private mCodEmpresa As String = ""
    Private mNroCPF As String = ""
    ''' <summary>
    ''' The dates are kept as text. sMoveDados converts the columns with fDataTexto, and
    ''' MontaSetCpfNascim converts DtNascimento back with fDataParam for the query.
    ''' </summary>
    Private mDtNascimento As String = ""
    Private mmatriculaESocial As String = ""
    Private mDtAdmissao As String = ""
    Private mdtTermino As String = ""
    ''' <summary>
    ''' A Short that stays 0 until a row is loaded.
    ''' </summary>
    Private mnatAtividade As Short


    Public Property CodEmpresa() As String
        Get
            CodEmpresa = mCodEmpresa
        End Get
        Set(ByVal pValue As String)
            mCodEmpresa = pValue
        End Set
    End Property

    Public Property NroCPF() As String
        Get
            NroCPF = mNroCPF
        End Get
        Set(ByVal pValue As String)
            mNroCPF = pValue
        End Set
    End Property

    Public Property DtNascimento() As String
        Get
            DtNascimento = mDtNascimento
        End Get
        Set(ByVal pValue As String)
            mDtNascimento = pValue
        End Set
    End Property

    Public Property matriculaESocial() As String
        Get
            matriculaESocial = mmatriculaESocial
        End Get
        Set(ByVal pValue As String)
            mmatriculaESocial = pValue
        End Set
    End Property

    Public Property DtAdmissao() As String
        Get
            DtAdmissao = mDtAdmissao
        End Get
        Set(ByVal pValue As String)
            mDtAdmissao = pValue
        End Set
    End Property

    Public Property dtTermino() As String
        Get
            dtTermino = mdtTermino
        End Get
        Set(ByVal pValue As String)
            mdtTermino = pValue
        End Set
    End Property

    Public Property natAtividade() As Short
        Get
            natAtividade = mnatAtividade
        End Get
        Set(ByVal pValue As Short)
            mnatAtividade = pValue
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

    ''' <summary>True with MontaSetCpfNascim(True): every registration of the company; otherwise the one of NroCPF and DtNascimento.</summary>
    Public WriteOnly Property TotalSet() As Boolean
        Set(ByVal pValue As Boolean)
            mvarTotalSet = pValue
        End Set
    End Property

    Public Sub LeProximo()
        ' Errors here are dropped, not passed to CR_TrataErros.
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

    ''' <summary>
    ''' Copies the row by column name. Text columns go through "" &amp;, so Null gives blank; dates
    ''' go through fDataTexto; natAtividade goes through fValorCampo and is stored into a Short.
    ''' </summary>
    Private Sub sMoveDados()
        On Error GoTo TrataErro
        mCodEmpresa = "" & mvarDset.Fields("CodEmpresa").Value
        mNroCPF = "" & mvarDset.Fields("NroCPF").Value
        mDtNascimento = fDataTexto(mvarDset.Fields("DtNascimento").Value)
        mmatriculaESocial = "" & mvarDset.Fields("matriculaESocial").Value
        mDtAdmissao = fDataTexto(mvarDset.Fields("DtAdmissao").Value)
        mdtTermino = fDataTexto(mvarDset.Fields("dtTermino").Value)
        ' With Option Strict Off the value is converted implicitly to Short. A value that does not
        ' fit, such as 40000, raises an error and Retorno becomes 2.
        mnatAtividade = fValorCampo(mvarDset.Fields("natAtividade").Value, True)

        mvarRetorno = 0
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "o77EsoRegPreliminar: MoveDados")
        mvarRetorno = 2
    End Sub

    ''' <summary>
    ''' Opens the preliminary registration of NroCPF and DtNascimento in CodEmpresa (every one of the
    ''' company, by CPF, when pTodos and TotalSet are True) and loads the first: Retorno 0 found, 1 none, 2 error.
    ''' </summary>
    Public Sub MontaSetCpfNascim(ByVal pTodos As Boolean)
        On Error GoTo TrataErro
        ' Closing the earlier set first means a repeated call leaves only one recordset open.
        If Not mvarDset Is Nothing Then
            mvarDset.Close()
            mvarDset = Nothing
        End If
        ' Both flags must be True, and And evaluates both. Example: pTodos True with TotalSet
        ' never set (False) falls through to the single-person query, using NroCPF and
        ' DtNascimento as they stand.
        If pTodos And mvarTotalSet Then
            ' CodEmpresa is the only parameter here, so NroCPF and DtNascimento play no part; the
            ' rows come back in CPF order.
            mvarDset = fAbreParam(fConexao(mvarCn), "SELECT * FROM ESO_REG_PRELIMINAR WHERE CodEmpresa = ? ORDER BY NroCPF", mCodEmpresa)
        Else
            ' DtAdmissao DESC puts the latest admission first, so the row loaded right away is the
            ' most recent registration for that CPF and birth date.
            mvarDset = fAbreParam(fConexao(mvarCn), "SELECT * FROM ESO_REG_PRELIMINAR WHERE CodEmpresa = ? AND NroCPF = ? AND DtNascimento = ? ORDER BY DtAdmissao DESC", mCodEmpresa, mNroCPF, fDataParam(mDtNascimento))
        End If
        ' With no match, the properties keep what the caller set, including the search keys.
        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If
        sMoveDados()
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "o77EsoRegPreliminar: MontaSetCpfNascim")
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

