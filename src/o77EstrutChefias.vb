Option Strict Off
Option Explicit On

Imports VBLibrary

''' <summary>
''' The place of a person in the chain of supervisors (ESTRUT_CHEFIAS): the chain upwards from the person
''' (EstrutEspecifica) and downwards from the top (EstrutNavegacao), each as 20 slots of 12 digits, the level,
''' the top supervisor (CodGPS), the person's company, branch and department, and whether the person
''' manages others (Gestor). The supervisors come from the latest change in HIST_CHEFIAS. Without a
''' connection from the caller the session's is used.
''' </summary>
Friend Class o77EstrutChefias
    Implements IDisposable

    Private mvarCn As ADODB.Connection
    Private mvarDset As ADODB.Recordset
    Private mvarRetorno As Short
    Private mvarTotalSet As Boolean
    Private mvarTipoBanco As Short = -1

    Private mCodPessoa As Integer
    Private mCodEmpresa As String = ""
    Private mNroFilial As Short
    Private mCodEmpLotac As String = ""
    Private mCodLotacao As String = ""
    Private mNivelChefia As Short
    Private mCodGPS As Integer
    Private mEstrutEspecifica As String = ""
    Private mEstrutNavegacao As String = ""


    Public Property CodPessoa() As Integer
        Get
            CodPessoa = mCodPessoa
        End Get
        Set(ByVal pValue As Integer)
            mCodPessoa = pValue
        End Set
    End Property

    Public Property CodEmpresa() As String
        Get
            CodEmpresa = mCodEmpresa
        End Get
        Set(ByVal pValue As String)
            mCodEmpresa = pValue
        End Set
    End Property

    Public Property NroFilial() As Short
        Get
            NroFilial = mNroFilial
        End Get
        Set(ByVal pValue As Short)
            mNroFilial = pValue
        End Set
    End Property

    Public Property CodEmpLotac() As String
        Get
            CodEmpLotac = mCodEmpLotac
        End Get
        Set(ByVal pValue As String)
            mCodEmpLotac = pValue
        End Set
    End Property

    Public Property CodLotacao() As String
        Get
            CodLotacao = mCodLotacao
        End Get
        Set(ByVal pValue As String)
            mCodLotacao = pValue
        End Set
    End Property

    Public Property NivelChefia() As Short
        Get
            NivelChefia = mNivelChefia
        End Get
        Set(ByVal pValue As Short)
            mNivelChefia = pValue
        End Set
    End Property

    Public Property CodGPS() As Integer
        Get
            CodGPS = mCodGPS
        End Get
        Set(ByVal pValue As Integer)
            mCodGPS = pValue
        End Set
    End Property

    Public Property EstrutEspecifica() As String
        Get
            EstrutEspecifica = mEstrutEspecifica
        End Get
        Set(ByVal pValue As String)
            mEstrutEspecifica = pValue
        End Set
    End Property

    Public Property EstrutNavegacao() As String
        Get
            EstrutNavegacao = mEstrutNavegacao
        End Get
        Set(ByVal pValue As String)
            mEstrutNavegacao = pValue
        End Set
    End Property

    Public Property BDConexao() As ADODB.Connection
        Get
            BDConexao = mvarCn
        End Get
        Set(ByVal pValue As ADODB.Connection)
            mvarCn = pValue
        End Set
    End Property

    Public WriteOnly Property BDClasse() As Short
        Set(ByVal pValue As Short)
            mvarTipoBanco = pValue
        End Set
    End Property

    Public ReadOnly Property Retorno() As Short
        Get
            Retorno = mvarRetorno
        End Get
    End Property

    ''' <summary>Removes the person's place in the structure.</summary>
    Public Sub ExcluiPessoa()
        On Error GoTo TrataErro
        sExecParam(fConexao(mvarCn), "DELETE FROM ESTRUT_CHEFIAS WHERE CodPessoa = ?", mCodPessoa)
        mvarRetorno = 0
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "o77EstrutChefias: ExcluiPessoa")
        mvarRetorno = 2
    End Sub

    ''' <summary>
    ''' Adds the person's place as the properties hold it (run ExcluiPessoa first); Gestor starts as 1
    ''' when someone has had the person as supervisor.
    ''' </summary>
    Public Sub Salva()
        On Error GoTo TrataErro
        sExecParam(fConexao(mvarCn), "INSERT INTO ESTRUT_CHEFIAS (CodPessoa, CodEmpresa, NroFilial, CodEmpLotac, CodLotacao, NivelChefia, CodGPS, EstrutEspecifica, EstrutNavegacao, Gestor) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, CASE WHEN EXISTS (SELECT * FROM HIST_CHEFIAS H WHERE H.CodPessoaSuperv = ?) THEN 1 ELSE 0 END)", _
            mCodPessoa, mCodEmpresa, mNroFilial, mCodEmpLotac, mCodLotacao, mNivelChefia, mCodGPS, mEstrutEspecifica, mEstrutNavegacao, mCodPessoa)
        mvarRetorno = 0
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "o77EstrutChefias: Salva")
        mvarRetorno = 2
    End Sub

    ''' <summary>The supervisor of pCodPessoa in the latest change of HIST_CHEFIAS; 0 when the person has none.</summary>
    Public Function BuscaSupervisor(ByVal pCodPessoa As Integer) As Integer
        Dim xDset As ADODB.Recordset
        On Error GoTo TrataErro
        BuscaSupervisor = 0
        xDset = fAbreParam(fConexao(mvarCn), "SELECT CodPessoaSuperv FROM HIST_CHEFIAS WHERE CodPessoa = ? ORDER BY DataAlteracao DESC", pCodPessoa)
        If Not xDset.EOF Then
            BuscaSupervisor = fValorCampo(xDset.Fields("CodPessoaSuperv").Value, True)
        End If
        xDset.Close()
        Exit Function
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "o77EstrutChefias: BuscaSupervisor")
        BuscaSupervisor = 0
    End Function

    ''' <summary>
    ''' The top supervisor over pCodPessoa (the person itself when it has no supervisor), following at
    ''' most 20 levels.
    ''' </summary>
    Public Function VerifSupervisorGeral(ByVal pCodPessoa As Integer) As Integer
        Dim xAtual As Integer, xSuperv As Integer, xNivel As Short
        xAtual = pCodPessoa
        For xNivel = 1 To 20
            xSuperv = BuscaSupervisor(xAtual)
            If xSuperv = 0 Or xSuperv = pCodPessoa Then Exit For
            xAtual = xSuperv
        Next
        VerifSupervisorGeral = xAtual
    End Function

    ''' <summary>Marks pCodPessoa as managing others (pGestor 1) or not (0); person 0 is ignored.</summary>
    Public Sub SetaGestor(ByVal pCodPessoa As Integer, ByVal pGestor As Short)
        On Error GoTo TrataErro
        If pCodPessoa = 0 Then Exit Sub
        sExecParam(fConexao(mvarCn), "UPDATE ESTRUT_CHEFIAS SET Gestor = ? WHERE CodPessoa = ?", pGestor, pCodPessoa)
        mvarRetorno = 0
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "o77EstrutChefias: SetaGestor")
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

