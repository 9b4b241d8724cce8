Option Strict Off
Option Explicit On

Imports VBLibrary

''' <summary>
''' One skill or knowledge required by a job (CES_CARGO_HABILIDADE), with where it came from (Origem 1:
''' from a competence factor of the job description). Exclui removes that skill of the job.
''' </summary>
Friend Class o76HabilPorCargo
    Implements IDisposable

    ''' <summary>
    ''' Connection supplied through BD. BuscaChave, Salva and Exclui each pass it to fConexao, so BD
    ''' must be set before any of them is called.
    ''' </summary>
    Private mvarCn As ADODB.Connection
    Private mvarDset As ADODB.Recordset
    ''' <summary>
    ''' Status of the last Salva or Exclui: 0 when written, 2 on error. Salva can also leave 15 or
    ''' 45 when pModo does not agree with whether the key exists.
    ''' </summary>
    Private mvarRetorno As Short
    Private mvarTotalSet As Boolean
    Private mvarTipoBanco As Short = -1

    ''' <summary>
    ''' CodEmpresa, CodCargo and CodHabilConhecimento together are the key of the row. mOrigem is
    ''' the only column Salva changes on an existing row.
    ''' </summary>
    Private mCodEmpresa As String = ""
    Private mCodCargo As String = ""
    Private mCodHabilConhecimento As String = ""
    Private mOrigem As Short


    Public Property CodEmpresa() As String
        Get
            CodEmpresa = mCodEmpresa
        End Get
        Set(ByVal pValue As String)
            mCodEmpresa = pValue
        End Set
    End Property

    Public Property CodCargo() As String
        Get
            CodCargo = mCodCargo
        End Get
        Set(ByVal pValue As String)
            mCodCargo = pValue
        End Set
    End Property

    Public Property CodHabilConhecimento() As String
        Get
            CodHabilConhecimento = mCodHabilConhecimento
        End Get
        Set(ByVal pValue As String)
            mCodHabilConhecimento = pValue
        End Set
    End Property

    Public Property Origem() As Short
        Get
            Origem = mOrigem
        End Get
        Set(ByVal pValue As Short)
            mOrigem = pValue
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
        ' The three key fields are bound in placeholder order, and any row found means the key is
        ' taken. If the query fails, the error is reported and False comes back, so Salva then
        ' treats the key as absent.
        xDset = fAbreParam(fConexao(mvarCn), "SELECT CodEmpresa, CodCargo, CodHabilConhecimento FROM CES_CARGO_HABILIDADE WHERE CodEmpresa = ? AND CodCargo = ? AND CodHabilConhecimento = ?", mCodEmpresa, mCodCargo, mCodHabilConhecimento)
        BuscaChave = Not xDset.EOF
        xDset.Close()
        Exit Function
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "o76HabilPorCargo: BuscaChave")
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
        ' Both mode checks run before any write and leave the table untouched. Example: pModo 1
        ' for a skill the job already has gives Retorno 15, and its Origem stays as it was.
        If pModo = 1 And xExiste Then
            mvarRetorno = 15
            Exit Sub
        End If
        If pModo = 2 And Not xExiste Then
            mvarRetorno = 45
            Exit Sub
        End If
        ' Any other mode, 0 for example, writes either way. It updates Origem in place when the
        ' key was found, or inserts the full row when it was not.
        If xExiste Then
            sExecParam(fConexao(mvarCn), "UPDATE CES_CARGO_HABILIDADE SET Origem = ? WHERE CodEmpresa = ? AND CodCargo = ? AND CodHabilConhecimento = ?", mOrigem, mCodEmpresa, mCodCargo, mCodHabilConhecimento)
        Else
            sExecParam(fConexao(mvarCn), "INSERT INTO CES_CARGO_HABILIDADE (CodEmpresa, CodCargo, CodHabilConhecimento, Origem) VALUES (?, ?, ?, ?)", mCodEmpresa, mCodCargo, mCodHabilConhecimento, mOrigem)
        End If
        mvarRetorno = 0
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "o76HabilPorCargo: Salva")
        mvarRetorno = 2
    End Sub

    Public Sub Exclui()
        On Error GoTo TrataErro
        ' The code does not check whether a row matched the key, so removing a skill the job lacks
        ' still ends with Retorno 0.
        sExecParam(fConexao(mvarCn), "DELETE FROM CES_CARGO_HABILIDADE WHERE CodEmpresa = ? AND CodCargo = ? AND CodHabilConhecimento = ?", mCodEmpresa, mCodCargo, mCodHabilConhecimento)
        mvarRetorno = 0
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "o76HabilPorCargo: Exclui")
        mvarRetorno = 2
    End Sub


    ''' <summary>
    ''' Only the recordset field is closed; the connection set through BD is left open. Resume Next
    ''' keeps a failing Close from escaping Dispose.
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

