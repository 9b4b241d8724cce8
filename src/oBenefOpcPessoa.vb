Option Strict Off
Option Explicit On

Imports VBLibrary

''' <summary>
''' One benefit option of a person or dependant (BNF_OPCAO_PESSOA): benefit, plan, bracket and
''' beneficiary type, as the admission copies them from BNF_OPCAO_PESSOA_ADM. Exclui removes every option
''' of CodPessoa. GetNome reads the benefit (pTipo 0) or plan (pTipo 1) name.
''' </summary>
Friend Class oBenefOpcPessoa
    Implements IDisposable

    Private mvarCn As ADODB.Connection
    Private mvarDset As ADODB.Recordset
    Private mvarRetorno As Short
    Private mvarTotalSet As Boolean
    Private mvarTipoBanco As Short = -1

    ''' <summary>
    ''' CodPessoa, NroDependente and CodBeneficio form the key that BuscaChave and Salva bind, in
    ''' that order. Exclui uses CodPessoa alone.
    ''' </summary>
    Private mCodPessoa As Integer
    Private mNroDependente As Short
    Private mCodBeneficio As String = ""
    Private mCodPlano As String = ""
    Private mNroFaixa As Short
    Private mTipoBeneficiario As String = ""
    Private mEnquadramento As Short
    ''' <summary>
    ''' Only GetNome fills the two names, so they read "" until it runs.
    ''' </summary>
    Private mvarNomeBeneficio As String = ""
    Private mvarNomePlano As String = ""

    Public Property CodPessoa() As Integer
        Get
            CodPessoa = mCodPessoa
        End Get
        Set(ByVal pValue As Integer)
            mCodPessoa = pValue
        End Set
    End Property

    Public Property NroDependente() As Short
        Get
            NroDependente = mNroDependente
        End Get
        Set(ByVal pValue As Short)
            mNroDependente = pValue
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

    Public Property NroFaixa() As Short
        Get
            NroFaixa = mNroFaixa
        End Get
        Set(ByVal pValue As Short)
            mNroFaixa = pValue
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

    Public Property Enquadramento() As Short
        Get
            Enquadramento = mEnquadramento
        End Get
        Set(ByVal pValue As Short)
            mEnquadramento = pValue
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
        ' This selects only the key columns, since the caller needs to know whether the row exists
        ' and not its contents.
        xDset = fAbreParam(fConexao(mvarCn), "SELECT bopCodPessoa, bopNroDependente, bopCodBeneficio FROM BNF_OPCAO_PESSOA WHERE bopCodPessoa = ? AND bopNroDependente = ? AND bopCodBeneficio = ?", mCodPessoa, mNroDependente, mCodBeneficio)
        BuscaChave = Not xDset.EOF
        xDset.Close()
        Exit Function
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "oBenefOpcPessoa: BuscaChave")
        ' An error reads as "not found". For example, Salva(0) after a failed lookup goes on to
        ' the INSERT branch.
        BuscaChave = False
    End Function

    ''' <summary>
    ''' pModo 1 inserts (Retorno 15 when the key already exists), 2 updates (Retorno 45 when it does
    ''' not); any other mode inserts or updates as the key is found. Retorno 0 saved, 2 error.
    ''' </summary>
    Public Sub Salva(ByVal pModo As Short)
        Dim xExiste As Boolean
        On Error GoTo TrataErro
        ' Existence is checked once and that answer picks the action. For example, pModo 1 with an
        ' existing row gives 15 and nothing is written; pModo 2 with a missing row gives 45; pModo
        ' 0 with an existing row updates.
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
            ' Only the non-key columns change. The key values come last so that they fill the
            ' WHERE placeholders, and the parameter order must follow the order of the ? marks.
            sExecParam(fConexao(mvarCn), "UPDATE BNF_OPCAO_PESSOA SET bopCodPlano = ?, bopNroFaixa = ?, bopTipoBeneficiario = ?, bopEnquadramento = ? WHERE bopCodPessoa = ? AND bopNroDependente = ? AND bopCodBeneficio = ?", mCodPlano, mNroFaixa, mTipoBeneficiario, mEnquadramento, mCodPessoa, mNroDependente, mCodBeneficio)
        Else
            ' The insert's values follow its column list one for one, key first.
            sExecParam(fConexao(mvarCn), "INSERT INTO BNF_OPCAO_PESSOA (bopCodPessoa, bopNroDependente, bopCodBeneficio, bopCodPlano, bopNroFaixa, bopTipoBeneficiario, bopEnquadramento) VALUES (?, ?, ?, ?, ?, ?, ?)", mCodPessoa, mNroDependente, mCodBeneficio, mCodPlano, mNroFaixa, mTipoBeneficiario, mEnquadramento)
        End If
        mvarRetorno = 0
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "oBenefOpcPessoa: Salva")
        mvarRetorno = 2
    End Sub

    Public Sub Exclui()
        On Error GoTo TrataErro
        ' This removes every option of the person, for all dependants and benefits, because
        ' NroDependente and CodBeneficio are not in the condition.
        sExecParam(fConexao(mvarCn), "DELETE FROM BNF_OPCAO_PESSOA WHERE bopCodPessoa = ?", mCodPessoa)
        mvarRetorno = 0
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "oBenefOpcPessoa: Exclui")
        mvarRetorno = 2
    End Sub

    Public ReadOnly Property NomeBeneficio() As String
        Get
            NomeBeneficio = mvarNomeBeneficio
        End Get
    End Property

    Public ReadOnly Property NomePlano() As String
        Get
            NomePlano = mvarNomePlano
        End Get
    End Property

    ''' <summary>pTipo 0 reads the benefit name (BENEFICIO), 1 the plan name (BNF_BENEFICIO_PLANO); the other is cleared.</summary>
    Public Sub GetNome(ByVal pEmp As String, ByVal pCodBnf As String, ByVal pCodPln As String, ByVal pTipo As Short)
        Dim xDset As ADODB.Recordset
        On Error GoTo TrataErro
        ' Both names are cleared first, so the one not asked for reads "" afterwards.
        mvarNomeBeneficio = ""
        mvarNomePlano = ""
        If pTipo = 0 Then
            xDset = fAbreParam(fConexao(mvarCn), "SELECT bnfDenominacao FROM BENEFICIO WHERE bnfCodEmpresa = ? AND bnfCodBeneficio = ?", pEmp, pCodBnf)
            ' When no benefit matches, the name stays "".
            If Not xDset.EOF Then mvarNomeBeneficio = "" & xDset.Fields("bnfDenominacao").Value
        Else
            xDset = fAbreParam(fConexao(mvarCn), "SELECT bnpDenominacao FROM BNF_BENEFICIO_PLANO WHERE bnpCodEmpresa = ? AND bnpCodBeneficio = ? AND bnpCodPlano = ?", pEmp, pCodBnf, pCodPln)
            If Not xDset.EOF Then mvarNomePlano = "" & xDset.Fields("bnpDenominacao").Value
        End If
        ' Both branches assign xDset, so this single Close covers either query.
        xDset.Close()
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "oBenefOpcPessoa: GetNome")
        ' On error both names are emptied and Retorno is left as it was.
        mvarNomeBeneficio = ""
        mvarNomePlano = ""
    End Sub

    ''' <summary>
    ''' Dispose closes the shared recordset when one is open, and errors are swallowed, so a second
    ''' call does no harm.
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

