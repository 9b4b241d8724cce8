Option Strict Off
Option Explicit On

Imports VBLibrary

''' <summary>
''' The complement that customer CST0068 keeps for each change of department (HIST_LOTACAO): the
''' observation of the change, per person, entry date and department. Inclui writes it (replacing the
''' observation when the change already has one).
''' </summary>
Friend Class o76HistoricoLotacaoCompelementar
    Implements IDisposable

    ''' <summary>
    ''' Connection given through BDConexao. It must be set before BuscaChave, Salva or Inclui, since
    ''' each of them passes it to fConexao.
    ''' </summary>
    Private mvarCn As ADODB.Connection
    Private mvarDset As ADODB.Recordset
    ''' <summary>
    ''' Result of the last Salva or Inclui: 0 when written, 2 on error. It is 15 or 45 when pModo 1
    ''' or 2 meets a key that already exists or does not.
    ''' </summary>
    Private mvarRetorno As Short
    Private mvarTotalSet As Boolean
    Private mvarTipoBanco As Short = -1

    ''' <summary>
    ''' Person, entry date and department form the key of HIST_LOTACAO_COMPL. mObservacao01 is the
    ''' one column written besides the key.
    ''' </summary>
    Private mCodPessoa As Integer
    ''' <summary>
    ''' The entry date is kept as text. Every statement passes it through fDataParam, so the search,
    ''' update and insert all bind the date the same way.
    ''' </summary>
    Private mDataEntrada As String = ""
    Private mCodLotacao As String = ""
    Private mObservacao01 As String = ""
    Private mCustomID As String = ""


    Public Property CodPessoa() As Integer
        Get
            CodPessoa = mCodPessoa
        End Get
        Set(ByVal pValue As Integer)
            mCodPessoa = pValue
        End Set
    End Property

    Public Property DataEntrada() As String
        Get
            DataEntrada = mDataEntrada
        End Get
        Set(ByVal pValue As String)
            mDataEntrada = pValue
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

    Public Property Observacao01() As String
        Get
            Observacao01 = mObservacao01
        End Get
        Set(ByVal pValue As String)
            mObservacao01 = pValue
        End Set
    End Property

    Public Property CustomID() As String
        Get
            CustomID = mCustomID
        End Get
        Set(ByVal pValue As String)
            mCustomID = pValue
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

    ''' <summary>True when the row of the key exists.</summary>
    Public Function BuscaChave() As Boolean
        Dim xDset As ADODB.Recordset
        On Error GoTo TrataErro
        ' Parameters follow the placeholder order: person, converted entry date, department. If
        ' the query fails, the error is reported and False is returned, which Salva reads as no
        ' row.
        xDset = fAbreParam(fConexao(mvarCn), "SELECT hlcCodPessoa, hlcDataEntrada, hlcCodLotacao FROM HIST_LOTACAO_COMPL WHERE hlcCodPessoa = ? AND hlcDataEntrada = ? AND hlcCodLotacao = ?", mCodPessoa, fDataParam(mDataEntrada), mCodLotacao)
        BuscaChave = Not xDset.EOF
        xDset.Close()
        Exit Function
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "o76HistoricoLotacaoCompelementar: BuscaChave")
        BuscaChave = False
    End Function

    ''' <summary>
    ''' pModo 1 inserts (Retorno 15 when the key already exists), 2 updates (Retorno 45 when it does
    ''' not); any other mode inserts or updates as the key is found. Retorno 0 saved, 2 error.
    ''' </summary>
    Public Sub Salva(ByVal pModo As Short)
        Dim xExiste As Boolean
        On Error GoTo TrataErro
        xExiste = BuscaChave()
        ' The mode checks come before any write. pModo 1 for a change already recorded yields 15,
        ' pModo 2 for one not recorded yields 45, and neither case touches the table.
        If pModo = 1 And xExiste Then
            mvarRetorno = 15
            Exit Sub
        End If
        If pModo = 2 And Not xExiste Then
            mvarRetorno = 45
            Exit Sub
        End If
        ' Other modes update only the observation of an existing row, or insert all four columns
        ' when the key is absent.
        If xExiste Then
            sExecParam(fConexao(mvarCn), "UPDATE HIST_LOTACAO_COMPL SET hlcObservacao01 = ? WHERE hlcCodPessoa = ? AND hlcDataEntrada = ? AND hlcCodLotacao = ?", mObservacao01, mCodPessoa, fDataParam(mDataEntrada), mCodLotacao)
        Else
            sExecParam(fConexao(mvarCn), "INSERT INTO HIST_LOTACAO_COMPL (hlcCodPessoa, hlcDataEntrada, hlcCodLotacao, hlcObservacao01) VALUES (?, ?, ?, ?)", mCodPessoa, fDataParam(mDataEntrada), mCodLotacao, mObservacao01)
        End If
        mvarRetorno = 0
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "o76HistoricoLotacaoCompelementar: Salva")
        mvarRetorno = 2
    End Sub

    Public Sub Inclui()
        ' Mode 0 matches neither check in Salva, so Inclui never yields 15 or 45. It inserts a new
        ' complement or replaces the observation of an existing one, leaving Retorno 0 or 2.
        Salva(0)
    End Sub

    ''' <summary>
    ''' Closes only the recordset field; the connection from BDConexao stays open. Resume Next
    ''' swallows any failure of Close.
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

