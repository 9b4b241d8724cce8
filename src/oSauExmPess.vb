Option Strict Off
Option Explicit On

Imports VBLibrary

''' <summary>
''' One medical exam taken by a person (EXAME_MEDICO_PESSOA), with its verdict and the person's post
''' at the time. Exclui removes every exam of the person dated DataExame.
''' </summary>
Friend Class oSauExmPess
    Implements IDisposable

    ''' <summary>
    ''' Connection set through BD and used by BuscaChave, Salva and Exclui.
    ''' </summary>
    Private mvarCn As ADODB.Connection
    Private mvarDset As ADODB.Recordset
    ''' <summary>
    ''' Status of the last Salva or Exclui: 0 done, 15 key present in mode 1, 45 key absent in mode
    ''' 2, 2 error.
    ''' </summary>
    Private mvarRetorno As Short
    Private mvarTotalSet As Boolean
    Private mvarTipoBanco As Short = -1

    ''' <summary>
    ''' CodPessoa, DataExame and CodExameMedico are the three columns that BuscaChave and the UPDATE
    ''' match on. A person can therefore hold several exams on the same date, one per
    ''' CodExameMedico.
    ''' </summary>
    Private mCodPessoa As Integer
    ''' <summary>
    ''' Kept as text and bound through fDataParam in the lookup, both writes and the delete, so
    ''' every statement compares the same form of the date.
    ''' </summary>
    Private mDataExame As String = ""
    Private mCodExameMedico As String = ""
    ''' <summary>
    ''' This field and the six that follow are the non-key columns. An update overwrites all seven,
    ''' so fields left empty or zero replace what was stored.
    ''' </summary>
    Private mParecer As String = ""
    Private mObservacao As String = ""
    ''' <summary>
    ''' Stored with the exam, apart from the key, and changed by an update like the other non-key
    ''' columns.
    ''' </summary>
    Private mCodEmpresa As String = ""
    Private mNroFilial As Short
    Private mCodLotacao As String = ""
    Private mNroMatrExterno As Integer
    Private mNroRegistro As Integer


    Public Property CodPessoa() As Integer
        Get
            CodPessoa = mCodPessoa
        End Get
        Set(ByVal pValue As Integer)
            mCodPessoa = pValue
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

    Public Property CodExameMedico() As String
        Get
            CodExameMedico = mCodExameMedico
        End Get
        Set(ByVal pValue As String)
            mCodExameMedico = pValue
        End Set
    End Property

    Public Property Parecer() As String
        Get
            Parecer = mParecer
        End Get
        Set(ByVal pValue As String)
            mParecer = pValue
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

    Public Property CodLotacao() As String
        Get
            CodLotacao = mCodLotacao
        End Get
        Set(ByVal pValue As String)
            mCodLotacao = pValue
        End Set
    End Property

    Public Property NroMatrExterno() As Integer
        Get
            NroMatrExterno = mNroMatrExterno
        End Get
        Set(ByVal pValue As Integer)
            mNroMatrExterno = pValue
        End Set
    End Property

    Public Property NroRegistro() As Integer
        Get
            NroRegistro = mNroRegistro
        End Get
        Set(ByVal pValue As Integer)
            mNroRegistro = pValue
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
        ' Binds the three key values in the order of the ? markers. Only EOF is used, and the
        ' local recordset is closed right after.
        xDset = fAbreParam(fConexao(mvarCn), "SELECT empCodPessoa, empDataExame, empCodExameMedico FROM EXAME_MEDICO_PESSOA WHERE empCodPessoa = ? AND empDataExame = ? AND empCodExameMedico = ?", mCodPessoa, fDataParam(mDataExame), mCodExameMedico)
        BuscaChave = Not xDset.EOF
        xDset.Close()
        Exit Function
' On an error the key reads as absent. Salva(1) then inserts, and Salva(2) gives Retorno 45.
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "oSauExmPess: BuscaChave")
        BuscaChave = False
    End Function

    ''' <summary>
    ''' pModo 1 inserts (Retorno 15 when the key already exists), 2 updates (Retorno 45 when it does
    ''' not); any other mode inserts or updates as the key is found. Retorno 0 saved, 2 error.
    ''' </summary>
    Public Sub Salva(ByVal pModo As Short)
        Dim xExiste As Boolean
        On Error GoTo TrataErro
        ' The lookup decides both the mode checks and whether the row is updated or inserted.
        xExiste = BuscaChave()
        ' Example: Salva(1) for an exam already recorded on that date gives Retorno 15, and
        ' nothing is written.
        If pModo = 1 And xExiste Then
            mvarRetorno = 15
            Exit Sub
        End If
        ' Example: Salva(2) for an exam not recorded gives Retorno 45, and nothing is written.
        If pModo = 2 And Not xExiste Then
            mvarRetorno = 45
            Exit Sub
        End If
        ' With any mode other than 1 or 2, the row is updated when found and inserted when not.
        If xExiste Then
            ' Binds the seven non-key values first, then the three key values, following the order
            ' of the ? markers in SET and WHERE.
            sExecParam(fConexao(mvarCn), "UPDATE EXAME_MEDICO_PESSOA SET empParecer = ?, empObservacao = ?, empCodEmpresa = ?, empNroFilial = ?, empCodLotacao = ?, empNroMatrExterno = ?, empNroRegistro = ? WHERE empCodPessoa = ? AND empDataExame = ? AND empCodExameMedico = ?", mParecer, mObservacao, mCodEmpresa, mNroFilial, mCodLotacao, mNroMatrExterno, mNroRegistro, mCodPessoa, fDataParam(mDataExame), mCodExameMedico)
        Else
            ' Binds all ten columns in the order of the column list, starting with the three key
            ' columns.
            sExecParam(fConexao(mvarCn), "INSERT INTO EXAME_MEDICO_PESSOA (empCodPessoa, empDataExame, empCodExameMedico, empParecer, empObservacao, empCodEmpresa, empNroFilial, empCodLotacao, empNroMatrExterno, empNroRegistro) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", mCodPessoa, fDataParam(mDataExame), mCodExameMedico, mParecer, mObservacao, mCodEmpresa, mNroFilial, mCodLotacao, mNroMatrExterno, mNroRegistro)
        End If
        mvarRetorno = 0
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "oSauExmPess: Salva")
        mvarRetorno = 2
    End Sub

    ''' <summary>
    ''' Matches on person and date only, so CodExameMedico plays no part. With exams A and B both
    ''' dated DataExame, one call removes both rows.
    ''' </summary>
    Public Sub Exclui()
        On Error GoTo TrataErro
        ' No existence check is made: a delete that matches nothing still ends with Retorno 0.
        sExecParam(fConexao(mvarCn), "DELETE FROM EXAME_MEDICO_PESSOA WHERE empCodPessoa = ? AND empDataExame = ?", mCodPessoa, fDataParam(mDataExame))
        mvarRetorno = 0
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "oSauExmPess: Exclui")
        mvarRetorno = 2
    End Sub


    ''' <summary>
    ''' Closes mvarDset only if one is open, ignores errors, and leaves the connection to its owner.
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

