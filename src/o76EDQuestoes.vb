Option Strict Off
Option Explicit On

Imports VBLibrary

''' <summary>
''' One question of the exit interview (RES_ENTRDESL_QUESTAO): its group, answer type and text (two parts).
''' With TotalSet True MontaSet reads every question in code order.
''' </summary>
Friend Class o76EDQuestoes
    Implements IDisposable

    ''' <summary>
    ''' Connection supplied by the caller through BD; every query here goes through fConexao with
    ''' it, so BD has to be set before MontaSet, BuscaChave, Salva or Exclui is called.
    ''' </summary>
    Private mvarCn As ADODB.Connection
    ''' <summary>
    ''' Set kept open by MontaSet so that LeProximo can walk it row by row; the next MontaSet or
    ''' Dispose closes it.
    ''' </summary>
    Private mvarDset As ADODB.Recordset
    ''' <summary>
    ''' Status read through Retorno; MontaSet, LeProximo, Salva, Exclui and sMoveDados set it, while
    ''' BuscaChave reports only through its return value.
    ''' </summary>
    Private mvarRetorno As Short
    Private mvarTotalSet As Boolean
    Private mvarTipoBanco As Short = -1

    ''' <summary>
    ''' Key of the question: bound as the WHERE parameter by MontaSet (TotalSet False), BuscaChave,
    ''' Salva and Exclui, and overwritten by sMoveDados with each row read.
    ''' </summary>
    Private mCodQuestao As String = ""
    Private mCodGrupo As String = ""
    Private mTipoQuestao As Short
    Private mtexto As String = ""
    Private mtexto1 As String = ""


    Public Property CodQuestao() As String
        Get
            CodQuestao = mCodQuestao
        End Get
        Set(ByVal pValue As String)
            mCodQuestao = pValue
        End Set
    End Property

    Public Property CodGrupo() As String
        Get
            CodGrupo = mCodGrupo
        End Get
        Set(ByVal pValue As String)
            mCodGrupo = pValue
        End Set
    End Property

    Public Property TipoQuestao() As Short
        Get
            TipoQuestao = mTipoQuestao
        End Get
        Set(ByVal pValue As Short)
            mTipoQuestao = pValue
        End Set
    End Property

    Public Property texto() As String
        Get
            texto = mtexto
        End Get
        Set(ByVal pValue As String)
            mtexto = pValue
        End Set
    End Property

    Public Property texto1() As String
        Get
            texto1 = mtexto1
        End Get
        Set(ByVal pValue As String)
            mtexto1 = pValue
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

    ''' <summary>True: MontaSet reads every row of the set (all rows); False: only the row of the key.</summary>
    Public WriteOnly Property TotalSet() As Boolean
        Set(ByVal pValue As Boolean)
            mvarTotalSet = pValue
        End Set
    End Property

    ''' <summary>Opens the rows and loads the first; Retorno 0 loaded, 1 none, 2 error.</summary>
    Public Sub MontaSet()
        Dim xSQL As String
        On Error GoTo TrataErro
        ' A set left by an earlier call is closed first, so each MontaSet starts a fresh walk and
        ' LeProximo never continues over old rows.
        If Not mvarDset Is Nothing Then
            mvarDset.Close()
            mvarDset = Nothing
        End If
        xSQL = "SELECT * FROM RES_ENTRDESL_QUESTAO"
        ' With TotalSet True no key filter is added and rows come sorted by code; otherwise the
        ' single ? is bound to mCodQuestao, so at most the rows of that key are read.
        If mvarTotalSet Then
            xSQL = xSQL & " ORDER BY eqsCodQuestao"
            mvarDset = fAbreParam(fConexao(mvarCn), xSQL)
        Else
            xSQL = xSQL & " WHERE eqsCodQuestao = ?"
            mvarDset = fAbreParam(fConexao(mvarCn), xSQL, mCodQuestao)
        End If
        ' An empty result sets Retorno 1 and leaves the properties untouched, so they still hold
        ' whatever the caller or the previous row put there.
        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If
        ' sMoveDados copies the first row into the fields and sets Retorno 0, or 2 when a column
        ' read fails.
        sMoveDados()
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "o76EDQuestoes: MontaSet")
        mvarRetorno = 2
    End Sub

    ''' <summary>
    ''' Advances the set opened by MontaSet and loads the next row; On Error Resume Next keeps
    ''' errors from reaching the caller, and Retorno 1 marks the end of the set.
    ''' </summary>
    Public Sub LeProximo()
        On Error Resume Next
        ' Called before any MontaSet, or after an error left no set, it reports end of set instead
        ' of failing.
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
        ' Reads only the key column into a local set that is closed at once, so the set kept for
        ' LeProximo is not moved.
        xDset = fAbreParam(fConexao(mvarCn), "SELECT eqsCodQuestao FROM RES_ENTRDESL_QUESTAO WHERE eqsCodQuestao = ?", mCodQuestao)
        BuscaChave = Not xDset.EOF
        xDset.Close()
        Exit Function
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "o76EDQuestoes: BuscaChave")
        ' An error gives the same answer as a missing key.
        BuscaChave = False
    End Function

    ''' <summary>
    ''' pModo 1 inserts (Retorno 15 when the key already exists), 2 updates (Retorno 45 when it does
    ''' not); any other mode inserts or updates as the key is found. Retorno 0 saved, 2 error.
    ''' </summary>
    Public Sub Salva(ByVal pModo As Short)
        Dim xExiste As Boolean
        On Error GoTo TrataErro
        ' The key is looked up once, and that one result decides both the mode checks and the
        ' choice between UPDATE and INSERT.
        xExiste = BuscaChave()
        If pModo = 1 And xExiste Then
            mvarRetorno = 15
            Exit Sub
        End If
        If pModo = 2 And Not xExiste Then
            mvarRetorno = 45
            Exit Sub
        End If
        ' Past the checks, pModo 1 arrives only with xExiste False and pModo 2 only with True;
        ' e.g. pModo 0 with an existing key updates. Parameters bind by position, so the key comes
        ' last here to match its ? in the WHERE.
        If xExiste Then
            sExecParam(fConexao(mvarCn), "UPDATE RES_ENTRDESL_QUESTAO SET eqsCodGrupo = ?, eqsTipoQuestao = ?, eqsTexto = ?, eqsTexto1 = ? WHERE eqsCodQuestao = ?", mCodGrupo, mTipoQuestao, mtexto, mtexto1, mCodQuestao)
        Else
            ' Here the key comes first, matching its place in the column list.
            sExecParam(fConexao(mvarCn), "INSERT INTO RES_ENTRDESL_QUESTAO (eqsCodQuestao, eqsCodGrupo, eqsTipoQuestao, eqsTexto, eqsTexto1) VALUES (?, ?, ?, ?, ?)", mCodQuestao, mCodGrupo, mTipoQuestao, mtexto, mtexto1)
        End If
        mvarRetorno = 0
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "o76EDQuestoes: Salva")
        mvarRetorno = 2
    End Sub

    Public Sub Exclui()
        On Error GoTo TrataErro
        ' There is no existence check, so Retorno is 0 even when no row matched the key.
        sExecParam(fConexao(mvarCn), "DELETE FROM RES_ENTRDESL_QUESTAO WHERE eqsCodQuestao = ?", mCodQuestao)
        mvarRetorno = 0
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "o76EDQuestoes: Exclui")
        mvarRetorno = 2
    End Sub

    ''' <summary>
    ''' Copies the current row into the fields; the "" prefix turns a NULL text column into an empty
    ''' string.
    ''' </summary>
    Private Sub sMoveDados()
        On Error GoTo TrataErro
        mCodQuestao = "" & mvarDset.Fields("eqsCodQuestao").Value
        mCodGrupo = "" & mvarDset.Fields("eqsCodGrupo").Value
        ' The numeric type column goes through fValorCampo, not through the "" prefix used for the
        ' text columns.
        mTipoQuestao = fValorCampo(mvarDset.Fields("eqsTipoQuestao").Value, True)
        mtexto = "" & mvarDset.Fields("eqsTexto").Value
        mtexto1 = "" & mvarDset.Fields("eqsTexto1").Value

        ' Success is reported here, so MontaSet and LeProximo both get their Retorno 0 from this
        ' routine.
        mvarRetorno = 0
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "o76EDQuestoes: MoveDados")
        mvarRetorno = 2
    End Sub


    ''' <summary>
    ''' Closes the kept set if there is one; On Error Resume Next stops a failing Close from
    ''' interrupting Dispose. The connection is left open, since it belongs to the caller.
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

