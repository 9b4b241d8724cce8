Option Strict Off
Option Explicit On

Imports VBLibrary

''' <summary>
''' The health-plan card of a person or dependant for customer CST0001 (CST_BNF_DOCUMENTO): the
''' 15-character identification (unit 3, contract 4, family sequence 6, dependant 2), contract, transfer
''' place and negotiation. The contract and unit come from CST_BNF_CONTRATOS for the person's company and
''' contract type; a family keeps one sequence for the holder and all dependants.
''' MontaSet(False) reads the card of CodPessoa/NroDependente/CodBeneficio: Retorno 0 found, 1 none, 2 error.
''' </summary>
Friend Class oCstBnfDoc
    Implements IDisposable

    Private mvarCn As ADODB.Connection
    Private mvarDset As ADODB.Recordset
    Private mvarRetorno As Short
    Private mvarTotalSet As Boolean
    Private mvarTipoBanco As Short = -1

    ''' <summary>
    ''' CodPessoa, NroDependente and CodBeneficio are the card's key for BuscaChave, Salva,
    ''' MontaSet(False) and fCriticaIdentificacao.
    ''' </summary>
    Private mCodPessoa As Integer
    Private mNroDependente As Short
    Private mCodBeneficio As String = ""
    Private mCodPlano As String = ""
    Private mIdentificacao As String = ""
    ''' <summary>
    ''' The family sequence is stored as text; fGeraCodigo reads it back through SQL as a number.
    ''' </summary>
    Private mSeqIdentificacao As String = ""
    Private mNroContrato As String = ""
    Private mLocalRepasse As String = ""
    Private mNegociacao As String = ""
    ''' <summary>
    ''' DataInclusao is text. It goes through fDataParam when saved and comes back through
    ''' fDataTexto when read.
    ''' </summary>
    Private mDataInclusao As String = ""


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

    Public Property Identificacao() As String
        Get
            Identificacao = mIdentificacao
        End Get
        Set(ByVal pValue As String)
            mIdentificacao = pValue
        End Set
    End Property

    Public Property SeqIdentificacao() As String
        Get
            SeqIdentificacao = mSeqIdentificacao
        End Get
        Set(ByVal pValue As String)
            mSeqIdentificacao = pValue
        End Set
    End Property

    Public Property NroContrato() As String
        Get
            NroContrato = mNroContrato
        End Get
        Set(ByVal pValue As String)
            mNroContrato = pValue
        End Set
    End Property

    Public Property LocalRepasse() As String
        Get
            LocalRepasse = mLocalRepasse
        End Get
        Set(ByVal pValue As String)
            mLocalRepasse = pValue
        End Set
    End Property

    Public Property Negociacao() As String
        Get
            Negociacao = mNegociacao
        End Get
        Set(ByVal pValue As String)
            mNegociacao = pValue
        End Set
    End Property

    Public Property DataInclusao() As String
        Get
            DataInclusao = mDataInclusao
        End Get
        Set(ByVal pValue As String)
            mDataInclusao = pValue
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

    ''' <summary>True when the row of the key exists.</summary>
    Public Function BuscaChave() As Boolean
        Dim xDset As ADODB.Recordset
        On Error GoTo TrataErro
        ' Only the presence of the key is tested; no column is loaded into the fields.
        xDset = fAbreParam(fConexao(mvarCn), "SELECT bdoCodPessoa, bdoNroDependente, bdoCodBeneficio FROM CST_BNF_DOCUMENTO WHERE bdoCodPessoa = ? AND bdoNroDependente = ? AND bdoCodBeneficio = ?", mCodPessoa, mNroDependente, mCodBeneficio)
        BuscaChave = Not xDset.EOF
        xDset.Close()
        Exit Function
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "oCstBnfDoc: BuscaChave")
        ' An error answers "not found", so Salva with a mode other than 1 or 2 would then try an
        ' insert.
        BuscaChave = False
    End Function

    ''' <summary>
    ''' pModo 1 inserts (Retorno 15 when the key already exists), 2 updates (Retorno 45 when it does
    ''' not); any other mode inserts or updates as the key is found. Retorno 0 saved, 2 error.
    ''' </summary>
    Public Sub Salva(ByVal pModo As Short)
        Dim xExiste As Boolean
        On Error GoTo TrataErro
        ' One lookup decides the action. Mode 1 stops with 15 on an existing card, mode 2 stops
        ' with 45 on a missing one, and any other mode writes either way.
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
            ' The date is converted by fDataParam before binding, and the key values go last to
            ' fill the WHERE placeholders.
            sExecParam(fConexao(mvarCn), "UPDATE CST_BNF_DOCUMENTO SET bdoCodPlano = ?, bdoIdentificacao = ?, bdoSeqIdentificacao = ?, bdoNroContrato = ?, bdoLocalRepasse = ?, bdoNegociacao = ?, bdoDataInclusao = ? WHERE bdoCodPessoa = ? AND bdoNroDependente = ? AND bdoCodBeneficio = ?", mCodPlano, mIdentificacao, mSeqIdentificacao, mNroContrato, mLocalRepasse, mNegociacao, fDataParam(mDataInclusao), mCodPessoa, mNroDependente, mCodBeneficio)
        Else
            sExecParam(fConexao(mvarCn), "INSERT INTO CST_BNF_DOCUMENTO (bdoCodPessoa, bdoNroDependente, bdoCodBeneficio, bdoCodPlano, bdoIdentificacao, bdoSeqIdentificacao, bdoNroContrato, bdoLocalRepasse, bdoNegociacao, bdoDataInclusao) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", mCodPessoa, mNroDependente, mCodBeneficio, mCodPlano, mIdentificacao, mSeqIdentificacao, mNroContrato, mLocalRepasse, mNegociacao, fDataParam(mDataInclusao))
        End If
        mvarRetorno = 0
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "oCstBnfDoc: Salva")
        mvarRetorno = 2
    End Sub

    Private Sub sMoveDados()
        On Error GoTo TrataErro
        ' The numeric key fields go through fValorCampo, while the text columns use "" & Value so
        ' that a Null column becomes "".
        mCodPessoa = fValorCampo(mvarDset.Fields("bdoCodPessoa").Value, True)
        mNroDependente = fValorCampo(mvarDset.Fields("bdoNroDependente").Value, True)
        mCodBeneficio = "" & mvarDset.Fields("bdoCodBeneficio").Value
        mCodPlano = "" & mvarDset.Fields("bdoCodPlano").Value
        mIdentificacao = "" & mvarDset.Fields("bdoIdentificacao").Value
        mSeqIdentificacao = "" & mvarDset.Fields("bdoSeqIdentificacao").Value
        mNroContrato = "" & mvarDset.Fields("bdoNroContrato").Value
        mLocalRepasse = "" & mvarDset.Fields("bdoLocalRepasse").Value
        mNegociacao = "" & mvarDset.Fields("bdoNegociacao").Value
        ' fDataTexto turns the stored date back into the text form that Salva later passes to
        ' fDataParam.
        mDataInclusao = fDataTexto(mvarDset.Fields("bdoDataInclusao").Value)

        mvarRetorno = 0
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "oCstBnfDoc: MoveDados")
        mvarRetorno = 2
    End Sub

    ''' <summary>pTotal True reads every card of CodPessoa; False only that of NroDependente and CodBeneficio.</summary>
    Public Sub MontaSet(ByVal pTotal As Boolean)
        On Error GoTo TrataErro
        If Not mvarDset Is Nothing Then
            mvarDset.Close()
            mvarDset = Nothing
        End If
        ' With True, NroDependente and CodBeneficio are ignored, then overwritten by the first
        ' row. The order by benefit and then dependant lets LeProximo walk one benefit at a time.
        If pTotal Then
            mvarDset = fAbreParam(fConexao(mvarCn), "SELECT * FROM CST_BNF_DOCUMENTO WHERE bdoCodPessoa = ? ORDER BY bdoCodBeneficio, bdoNroDependente", mCodPessoa)
        Else
            mvarDset = fAbreParam(fConexao(mvarCn), "SELECT * FROM CST_BNF_DOCUMENTO WHERE bdoCodPessoa = ? AND bdoNroDependente = ? AND bdoCodBeneficio = ?", mCodPessoa, mNroDependente, mCodBeneficio)
        End If
        ' When no card matches, Retorno is 1 and the fields keep what the caller set.
        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If
        sMoveDados()
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "oCstBnfDoc: MontaSet")
        mvarRetorno = 2
    End Sub

    ''' <summary>
    ''' The contract row of the benefit for the company and contract type of CodPessoa (its
    ''' registration and functional record); Nothing when there is none.
    ''' </summary>
    Private Function fBuscaContrato(ByVal pCodBeneficio As String) As ADODB.Recordset
        Dim xDset As ADODB.Recordset
        ' The person's company comes from MATRICULA_EXTERNA and the contract type from
        ' PESSOA_FUNC, and together they select the benefit's contract. When several rows match,
        ' callers read only the first in mteCandidato order.
        xDset = fAbreParam(fConexao(mvarCn), "SELECT cntNroContrato, cntCodUnidade FROM CST_BNF_CONTRATOS, MATRICULA_EXTERNA, PESSOA_FUNC WHERE mteCodPessoa = ? AND pfuCodPessoa = mteCodPessoa AND cntCodEmpresa = mteCodEmpresa AND cntTipoContrato = pfuTipoContrato AND cntCodBeneficio = ? ORDER BY mteCandidato", mCodPessoa, pCodBeneficio)
        ' An empty set is closed here, so callers only need to test for Nothing. A returned set
        ' belongs to the caller, who closes it. With no handler of its own, any error goes to the
        ' caller's TrataErro.
        If xDset.EOF Then
            xDset.Close()
            fBuscaContrato = Nothing
        Else
            fBuscaContrato = xDset
        End If
    End Function

    ''' <summary>The contract number of CodBeneficio for the person ("" when there is none).</summary>
    Public Function fBuscaNroContrato() As String
        Dim xDset As ADODB.Recordset
        On Error GoTo TrataErro
        fBuscaNroContrato = ""
        xDset = fBuscaContrato(mCodBeneficio)
        If Not xDset Is Nothing Then
            ' The value comes from the first matching row, with surrounding spaces trimmed.
            fBuscaNroContrato = Trim("" & xDset.Fields("cntNroContrato").Value)
            xDset.Close()
        End If
        Exit Function
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "oCstBnfDoc: fBuscaNroContrato")
        fBuscaNroContrato = ""
    End Function

    ''' <summary>
    ''' A new identification for NroDependente of CodPessoa in benefit pCodBeneficio: unit (3) and
    ''' contract (4) of the person's contract, the family sequence (6) - the one the family already has
    ''' in this benefit, else the contract's highest plus one - and the dependant number (2).
    ''' "" when the person has no contract for the benefit.
    ''' </summary>
    Public Function fGeraCodigo(ByVal pCodBeneficio As String) As String
        Dim xDset As ADODB.Recordset
        Dim xUnidade As String, xContrato As String, xSeq As String
        On Error GoTo TrataErro
        fGeraCodigo = ""
        xDset = fBuscaContrato(pCodBeneficio)
        If xDset Is Nothing Then Exit Function
        ' Padding and then taking the right end fixes the width. For example, unit "7" becomes
        ' "0007" and then "007", and "1234" keeps "234". Contract "58" becomes "0058".
        xUnidade = Right("000" & Trim("" & xDset.Fields("cntCodUnidade").Value), 3)
        xContrato = Right("0000" & Trim("" & xDset.Fields("cntNroContrato").Value), 4)
        xDset.Close()

        ' A sequence already on any card of this person in this benefit is reused. The holder and
        ' the dependants share CodPessoa, so they get the same family sequence.
        xDset = fAbreParam(fConexao(mvarCn), "SELECT bdoSeqIdentificacao FROM CST_BNF_DOCUMENTO WHERE bdoCodPessoa = ? AND bdoCodBeneficio = ? AND bdoSeqIdentificacao <> ''", mCodPessoa, pCodBeneficio)
        If Not xDset.EOF Then
            xSeq = "" & xDset.Fields("bdoSeqIdentificacao").Value
            xDset.Close()
        Else
            xDset.Close()
            ' Otherwise the next number follows the highest sequence among cards of this benefit
            ' whose contract equals the 4-character padded value, for example "0058".
            xDset = fAbreParam(fConexao(mvarCn), "SELECT MAX(CAST(bdoSeqIdentificacao AS INT)) AS M FROM CST_BNF_DOCUMENTO WHERE bdoCodBeneficio = ? AND bdoNroContrato = ? AND bdoSeqIdentificacao <> ''", pCodBeneficio, xContrato)
            ' When no numbered card exists the sequence is "1"; for example, a highest value of 41
            ' gives "42".
            If xDset.EOF OrElse IsDBNull(xDset.Fields("M").Value) Then
                xSeq = "1"
            Else
                xSeq = CStr(CLng(xDset.Fields("M").Value) + 1)
            End If
            xDset.Close()
        End If
        ' Unit "007", contract "0058", sequence "42" and dependant 3 give "007" & "0058" &
        ' "000042" & "03" = "007005800004203", which is 15 characters. The result is only
        ' returned; Identificacao and SeqIdentificacao are not set here.
        fGeraCodigo = xUnidade & xContrato & Right("000000" & xSeq, 6) & Right("00" & CStr(mNroDependente), 2)
        Exit Function
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "oCstBnfDoc: fGeraCodigo")
        fGeraCodigo = ""
    End Function

    ''' <summary>-1 when Identificacao is not 15 characters or another card already has it; 0 when it may be used.</summary>
    Public Function fCriticaIdentificacao() As Short
        Dim xDset As ADODB.Recordset
        On Error GoTo TrataErro
        ' The length is checked before any query, so "" or a 14-character value gives -1 at once.
        If Len(mIdentificacao) <> 15 Then
            fCriticaIdentificacao = -1
            Exit Function
        End If
        ' The card's own key is excluded, so saving the same card again does not count as a
        ' duplicate of itself.
        xDset = fAbreParam(fConexao(mvarCn), "SELECT bdoCodPessoa FROM CST_BNF_DOCUMENTO WHERE bdoIdentificacao = ? AND NOT (bdoCodPessoa = ? AND bdoNroDependente = ? AND bdoCodBeneficio = ?)", mIdentificacao, mCodPessoa, mNroDependente, mCodBeneficio)
        fCriticaIdentificacao = IIf(xDset.EOF, 0, -1)
        xDset.Close()
        Exit Function
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "oCstBnfDoc: fCriticaIdentificacao")
        ' An error also gives -1, so a failed check blocks the identification just as a duplicate
        ' does.
        fCriticaIdentificacao = -1
    End Function

    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        On Error Resume Next
        If Not mvarDset Is Nothing Then
            mvarDset.Close()
        End If
        mvarDset = Nothing
        GC.SuppressFinalize(Me)
    End Sub
End Class

