Option Strict Off
Option Explicit On

Imports VBLibrary

''' <summary>
''' One line of the occupational health certificate (ASO) report work table SAU_ASO: the person and exam,
''' and either a function (TipoReg 1), a risk of the risk map (TipoReg 2) or a complementary exam.
''' The report screen empties the table and fills it before printing; Salva(1) adds a line.
''' </summary>
Friend Class oSauASO
    Implements IDisposable

    ''' <summary>
    ''' Connection set through BD; every lookup and write of the class goes through it.
    ''' </summary>
    Private mvarCn As ADODB.Connection
    ''' <summary>
    ''' Closed by Dispose if set; BuscaChave uses its own local recordset instead.
    ''' </summary>
    Private mvarDset As ADODB.Recordset
    ''' <summary>
    ''' Status of the last Salva: 0 saved, 15 key already present in mode 1, 45 key absent in mode
    ''' 2, 2 error.
    ''' </summary>
    Private mvarRetorno As Short
    Private mvarTotalSet As Boolean
    Private mvarTipoBanco As Short = -1

    ''' <summary>
    ''' This field and CodPessoa, CodExameMedico, DataExame, TipoReg, CodFuncao, CodGrupoRisco,
    ''' CodRisco and CodExameMedicoCompl form the nine-column key that BuscaChave and the UPDATE
    ''' match on. All nine are always bound, so to find a function line again, its unused risk and
    ''' exam fields must hold the same values it was saved with, such as the defaults 0 and empty
    ''' string.
    ''' </summary>
    Private mCodEmpresa As String = ""
    Private mCodPessoa As Integer
    Private mCodExameMedico As String = ""
    ''' <summary>
    ''' Kept as text and passed through fDataParam each time it is bound, in the lookup and in both
    ''' writes alike.
    ''' </summary>
    Private mDataExame As String = ""
    ''' <summary>
    ''' Not part of the key, so an update can change it on an existing line.
    ''' </summary>
    Private mNroReg As Short
    Private mTipoReg As Short
    Private mTipo1 As Short
    Private mCodFuncao As String = ""
    Private mDenomFuncao As String = ""
    Private mTipo2 As Short
    Private mCodGrupoRisco As Short
    Private mCodRisco As Short
    Private mDenomRisco As String = ""
    Private mTipo3 As Short
    Private mCodExameMedicoCompl As String = ""
    Private mDenomExame As String = ""
    ''' <summary>
    ''' Bound through fDataParam like DataExame, but it is only stored and never matched on.
    ''' </summary>
    Private mDataExameCompl As String = ""


    Public Property CodEmpresa() As String
        Get
            CodEmpresa = mCodEmpresa
        End Get
        Set(ByVal pValue As String)
            mCodEmpresa = pValue
        End Set
    End Property

    Public Property CodPessoa() As Integer
        Get
            CodPessoa = mCodPessoa
        End Get
        Set(ByVal pValue As Integer)
            mCodPessoa = pValue
        End Set
    End Property

    Public Property CodExameMedico() As String
        Get
            CodExameMedico = mCodExameMedico
        End Get
        Set(ByVal pValue As String)
            mCodExameMedico = pValue
        End Set
    End Property

    Public Property DataExame() As String
        Get
            DataExame = mDataExame
        End Get
        Set(ByVal pValue As String)
            mDataExame = pValue
        End Set
    End Property

    Public Property NroReg() As Short
        Get
            NroReg = mNroReg
        End Get
        Set(ByVal pValue As Short)
            mNroReg = pValue
        End Set
    End Property

    Public Property TipoReg() As Short
        Get
            TipoReg = mTipoReg
        End Get
        Set(ByVal pValue As Short)
            mTipoReg = pValue
        End Set
    End Property

    Public Property Tipo1() As Short
        Get
            Tipo1 = mTipo1
        End Get
        Set(ByVal pValue As Short)
            mTipo1 = pValue
        End Set
    End Property

    Public Property CodFuncao() As String
        Get
            CodFuncao = mCodFuncao
        End Get
        Set(ByVal pValue As String)
            mCodFuncao = pValue
        End Set
    End Property

    Public Property DenomFuncao() As String
        Get
            DenomFuncao = mDenomFuncao
        End Get
        Set(ByVal pValue As String)
            mDenomFuncao = pValue
        End Set
    End Property

    Public Property Tipo2() As Short
        Get
            Tipo2 = mTipo2
        End Get
        Set(ByVal pValue As Short)
            mTipo2 = pValue
        End Set
    End Property

    Public Property CodGrupoRisco() As Short
        Get
            CodGrupoRisco = mCodGrupoRisco
        End Get
        Set(ByVal pValue As Short)
            mCodGrupoRisco = pValue
        End Set
    End Property

    Public Property CodRisco() As Short
        Get
            CodRisco = mCodRisco
        End Get
        Set(ByVal pValue As Short)
            mCodRisco = pValue
        End Set
    End Property

    Public Property DenomRisco() As String
        Get
            DenomRisco = mDenomRisco
        End Get
        Set(ByVal pValue As String)
            mDenomRisco = pValue
        End Set
    End Property

    Public Property Tipo3() As Short
        Get
            Tipo3 = mTipo3
        End Get
        Set(ByVal pValue As Short)
            mTipo3 = pValue
        End Set
    End Property

    Public Property CodExameMedicoCompl() As String
        Get
            CodExameMedicoCompl = mCodExameMedicoCompl
        End Get
        Set(ByVal pValue As String)
            mCodExameMedicoCompl = pValue
        End Set
    End Property

    Public Property DenomExame() As String
        Get
            DenomExame = mDenomExame
        End Get
        Set(ByVal pValue As String)
            mDenomExame = pValue
        End Set
    End Property

    Public Property DataExameCompl() As String
        Get
            DataExameCompl = mDataExameCompl
        End Get
        Set(ByVal pValue As String)
            mDataExameCompl = pValue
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
        Dim xDset As ADODB.Recordset
        On Error GoTo TrataErro
        ' Binds the nine key values in the order of the ? markers. Only EOF is examined
        ' afterwards, so the selected columns are never read.
        xDset = fAbreParam(fConexao(mvarCn), "SELECT CodEmpresa, CodPessoa, CodExameMedico, DataExame, TipoReg, CodFuncao, CodGrupoRisco, CodRisco, CodExameMedicoCompl FROM SAU_ASO WHERE CodEmpresa = ? AND CodPessoa = ? AND CodExameMedico = ? AND DataExame = ? AND TipoReg = ? AND CodFuncao = ? AND CodGrupoRisco = ? AND CodRisco = ? AND CodExameMedicoCompl = ?", mCodEmpresa, mCodPessoa, mCodExameMedico, fDataParam(mDataExame), mTipoReg, mCodFuncao, mCodGrupoRisco, mCodRisco, mCodExameMedicoCompl)
        ' Any matching row counts. The local recordset is closed straight away, so the lookup
        ' leaves no open set behind.
        BuscaChave = Not xDset.EOF
        xDset.Close()
        Exit Function
' On an error the key reads as absent. Salva(1) then goes on to insert, and Salva(2) stops with
' Retorno 45.
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "oSauASO: BuscaChave")
        BuscaChave = False
    End Function

    ''' <summary>
    ''' pModo 1 inserts (Retorno 15 when the key already exists), 2 updates (Retorno 45 when it does
    ''' not); any other mode inserts or updates as the key is found. Retorno 0 saved, 2 error.
    ''' </summary>
    Public Sub Salva(ByVal pModo As Short)
        Dim xExiste As Boolean
        On Error GoTo TrataErro
        ' The key is looked up first, because both the mode checks and the choice between UPDATE
        ' and INSERT depend on it.
        xExiste = BuscaChave()
        ' Example: pModo 1 with the line already present gives Retorno 15, and nothing is written.
        If pModo = 1 And xExiste Then
            mvarRetorno = 15
            Exit Sub
        End If
        ' Example: pModo 2 with no such line gives Retorno 45, and nothing is written.
        If pModo = 2 And Not xExiste Then
            mvarRetorno = 45
            Exit Sub
        End If
        ' Here pModo 1 has found nothing, pModo 2 has found the line, and any other mode (0, 3…)
        ' goes whichever way the lookup went.
        If xExiste Then
            ' Overwrites the eight non-key columns with the current field values, empty ones
            ' included. The 17 values are these eight, followed by the nine key values in the same
            ' order as in BuscaChave.
            sExecParam(fConexao(mvarCn), "UPDATE SAU_ASO SET NroReg = ?, Tipo1 = ?, DenomFuncao = ?, Tipo2 = ?, DenomRisco = ?, Tipo3 = ?, DenomExame = ?, DataExameCompl = ? WHERE CodEmpresa = ? AND CodPessoa = ? AND CodExameMedico = ? AND DataExame = ? AND TipoReg = ? AND CodFuncao = ? AND CodGrupoRisco = ? AND CodRisco = ? AND CodExameMedicoCompl = ?", mNroReg, mTipo1, mDenomFuncao, mTipo2, mDenomRisco, mTipo3, mDenomExame, fDataParam(mDataExameCompl), mCodEmpresa, mCodPessoa, mCodExameMedico, fDataParam(mDataExame), mTipoReg, mCodFuncao, mCodGrupoRisco, mCodRisco, mCodExameMedicoCompl)
        Else
            ' The values follow the INSERT column list, which interleaves key and non-key columns.
            ' Any change to that list must move the matching value to the same position.
            sExecParam(fConexao(mvarCn), "INSERT INTO SAU_ASO (CodEmpresa, CodPessoa, CodExameMedico, DataExame, NroReg, TipoReg, Tipo1, CodFuncao, DenomFuncao, Tipo2, CodGrupoRisco, CodRisco, DenomRisco, Tipo3, CodExameMedicoCompl, DenomExame, DataExameCompl) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", mCodEmpresa, mCodPessoa, mCodExameMedico, fDataParam(mDataExame), mNroReg, mTipoReg, mTipo1, mCodFuncao, mDenomFuncao, mTipo2, mCodGrupoRisco, mCodRisco, mDenomRisco, mTipo3, mCodExameMedicoCompl, mDenomExame, fDataParam(mDataExameCompl))
        End If
        ' Set only after the statement ran without raising an error.
        mvarRetorno = 0
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "oSauASO: Salva")
        mvarRetorno = 2
    End Sub


    ''' <summary>
    ''' Closes mvarDset only if one is open, ignores errors, and does not touch the connection.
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

