Option Strict Off
Option Explicit On

Imports VBLibrary

''' <summary>
''' The description of a job (CES_CARGO_DESCRICAO): summary and requirements in 250-character parts, the
''' detailed text, the points of its essential competences and the factor group they come from.
''' MontaSet reads the description of CodEmpresa/CodCargo; AlteraPontos rewrites only the points.
''' </summary>
Friend Class o76CargoDescricao
    Implements IDisposable

    ''' <summary>
    ''' Connection given through BD and left to the caller; only mvarDset is closed by Dispose.
    ''' </summary>
    Private mvarCn As ADODB.Connection
    Private mvarDset As ADODB.Recordset
    Private mvarRetorno As Short
    Private mvarTotalSet As Boolean
    Private mvarTipoBanco As Short = -1

    Private mCodEmpresa As String = ""
    Private mCodCargo As String = ""
    ''' <summary>
    ''' Date kept as text; it goes through fDataParam when written and comes from fDataTexto when
    ''' read.
    ''' </summary>
    Private mDataDescricao As String = ""
    Private mDescrSumaria As String = ""
    ''' <summary>
    ''' The summary is kept both whole in DescrSumaria and as the parts DescrSumaria1 to 3; each is
    ''' its own column, and Salva writes all of them as they stand, with no split or join in this
    ''' class.
    ''' </summary>
    Private mDescrSumaria1 As String = ""
    Private mDescrSumaria2 As String = ""
    Private mDescrSumaria3 As String = ""
    ''' <summary>
    ''' Requirements exist only as four parts, with no whole-text column.
    ''' </summary>
    Private mDescrRequis1 As String = ""
    Private mDescrRequis2 As String = ""
    Private mDescrRequis3 As String = ""
    Private mDescrRequis4 As String = ""
    Private mDescrDetalhada As String = ""
    ''' <summary>
    ''' Double, written by Salva along with the rest and on its own by AlteraPontos.
    ''' </summary>
    Private mPontuacao As Double
    Private mGrupoFatores As String = ""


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

    Public Property DataDescricao() As String
        Get
            DataDescricao = mDataDescricao
        End Get
        Set(ByVal pValue As String)
            mDataDescricao = pValue
        End Set
    End Property

    Public Property DescrSumaria() As String
        Get
            DescrSumaria = mDescrSumaria
        End Get
        Set(ByVal pValue As String)
            mDescrSumaria = pValue
        End Set
    End Property

    Public Property DescrSumaria1() As String
        Get
            DescrSumaria1 = mDescrSumaria1
        End Get
        Set(ByVal pValue As String)
            mDescrSumaria1 = pValue
        End Set
    End Property

    Public Property DescrSumaria2() As String
        Get
            DescrSumaria2 = mDescrSumaria2
        End Get
        Set(ByVal pValue As String)
            mDescrSumaria2 = pValue
        End Set
    End Property

    Public Property DescrSumaria3() As String
        Get
            DescrSumaria3 = mDescrSumaria3
        End Get
        Set(ByVal pValue As String)
            mDescrSumaria3 = pValue
        End Set
    End Property

    Public Property DescrRequis1() As String
        Get
            DescrRequis1 = mDescrRequis1
        End Get
        Set(ByVal pValue As String)
            mDescrRequis1 = pValue
        End Set
    End Property

    Public Property DescrRequis2() As String
        Get
            DescrRequis2 = mDescrRequis2
        End Get
        Set(ByVal pValue As String)
            mDescrRequis2 = pValue
        End Set
    End Property

    Public Property DescrRequis3() As String
        Get
            DescrRequis3 = mDescrRequis3
        End Get
        Set(ByVal pValue As String)
            mDescrRequis3 = pValue
        End Set
    End Property

    Public Property DescrRequis4() As String
        Get
            DescrRequis4 = mDescrRequis4
        End Get
        Set(ByVal pValue As String)
            mDescrRequis4 = pValue
        End Set
    End Property

    Public Property DescrDetalhada() As String
        Get
            DescrDetalhada = mDescrDetalhada
        End Get
        Set(ByVal pValue As String)
            mDescrDetalhada = pValue
        End Set
    End Property

    Public Property Pontuacao() As Double
        Get
            Pontuacao = mPontuacao
        End Get
        Set(ByVal pValue As Double)
            mPontuacao = pValue
        End Set
    End Property

    Public Property GrupoFatores() As String
        Get
            GrupoFatores = mGrupoFatores
        End Get
        Set(ByVal pValue As String)
            mGrupoFatores = pValue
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

    ''' <summary>Opens the rows and loads the first; Retorno 0 loaded, 1 none, 2 error.</summary>
    Public Sub MontaSet()
        Dim xSQL As String
        On Error GoTo TrataErro
        If Not mvarDset Is Nothing Then
            ' Closing the earlier set first lets the object reload another job.
            mvarDset.Close()
            mvarDset = Nothing
        End If
        xSQL = "SELECT * FROM CES_CARGO_DESCRICAO"
        If mvarTotalSet Then
            xSQL = xSQL & " WHERE CodEmpresa = ?"
            xSQL = xSQL & " ORDER BY CodEmpresa, CodCargo"
            mvarDset = fAbreParam(fConexao(mvarCn), xSQL, mCodEmpresa)
        Else
            xSQL = xSQL & " WHERE CodEmpresa = ? AND CodCargo = ?"
            ' The two values after the SQL fill the two ? marks in order.
            mvarDset = fAbreParam(fConexao(mvarCn), xSQL, mCodEmpresa, mCodCargo)
        End If
        ' When the job has no description, Retorno is 1 and the text properties keep their earlier
        ' values, so the caller must test Retorno before using them.
        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If
        ' Retorno 0 comes only from sMoveDados.
        sMoveDados()
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "o76CargoDescricao: MontaSet")
        mvarRetorno = 2
    End Sub

    ''' <summary>True when the row of the key exists.</summary>
    Public Function BuscaChave() As Boolean
        Dim xDset As ADODB.Recordset
        On Error GoTo TrataErro
        ' Uses its own recordset, so calling it, and calling Salva, which calls it, leaves the
        ' MontaSet cursor and the loaded fields untouched.
        xDset = fAbreParam(fConexao(mvarCn), "SELECT CodEmpresa, CodCargo FROM CES_CARGO_DESCRICAO WHERE CodEmpresa = ? AND CodCargo = ?", mCodEmpresa, mCodCargo)
        BuscaChave = Not xDset.EOF
        xDset.Close()
        Exit Function
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "o76CargoDescricao: BuscaChave")
        ' An error in the lookup is reported through CR_TrataErros and answers False, which Salva
        ' then treats as a missing row.
        BuscaChave = False
    End Function

    ''' <summary>
    ''' pModo 1 inserts (Retorno 15 when the key already exists), 2 updates (Retorno 45 when it does
    ''' not); any other mode inserts or updates as the key is found. Retorno 0 saved, 2 error.
    ''' </summary>
    Public Sub Salva(ByVal pModo As Short)
        Dim xExiste As Boolean
        On Error GoTo TrataErro
        ' Both the mode checks and the choice between UPDATE and INSERT rest on this one lookup;
        ' for example pModo 3 with the row present passes both checks and updates it.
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
            ' The key columns stay out of the SET list and are bound last, after the twelve data
            ' values, to match the two ? marks of the WHERE.
            sExecParam(fConexao(mvarCn), "UPDATE CES_CARGO_DESCRICAO SET DataDescricao = ?, DescrSumaria = ?, DescrSumaria1 = ?, DescrSumaria2 = ?, DescrSumaria3 = ?, DescrRequis1 = ?, DescrRequis2 = ?, DescrRequis3 = ?, DescrRequis4 = ?, DescrDetalhada = ?, Pontuacao = ?, GrupoFatores = ? WHERE CodEmpresa = ? AND CodCargo = ?", fDataParam(mDataDescricao), mDescrSumaria, mDescrSumaria1, mDescrSumaria2, mDescrSumaria3, mDescrRequis1, mDescrRequis2, mDescrRequis3, mDescrRequis4, mDescrDetalhada, mPontuacao, mGrupoFatores, mCodEmpresa, mCodCargo)
        Else
            ' Fourteen columns, fourteen ? marks and fourteen values in the same order; adding a
            ' column means changing all three together.
            sExecParam(fConexao(mvarCn), "INSERT INTO CES_CARGO_DESCRICAO (CodEmpresa, CodCargo, DataDescricao, DescrSumaria, DescrSumaria1, DescrSumaria2, DescrSumaria3, DescrRequis1, DescrRequis2, DescrRequis3, DescrRequis4, DescrDetalhada, Pontuacao, GrupoFatores) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", mCodEmpresa, mCodCargo, fDataParam(mDataDescricao), mDescrSumaria, mDescrSumaria1, mDescrSumaria2, mDescrSumaria3, mDescrRequis1, mDescrRequis2, mDescrRequis3, mDescrRequis4, mDescrDetalhada, mPontuacao, mGrupoFatores)
        End If
        ' Set only when sExecParam returns without raising.
        mvarRetorno = 0
        Exit Sub
TrataErro:
        ' The properties keep the values the caller set; only Retorno shows the failure.
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "o76CargoDescricao: Salva")
        mvarRetorno = 2
    End Sub

    ''' <summary>
    ''' Copies the current row of mvarDset into the fields; MontaSet calls it for the first row
    ''' found.
    ''' </summary>
    Private Sub sMoveDados()
        On Error GoTo TrataErro
        mCodEmpresa = "" & mvarDset.Fields("CodEmpresa").Value
        mCodCargo = "" & mvarDset.Fields("CodCargo").Value
        ' The date comes through fDataTexto, while the other text columns use the "" prefix, which
        ' turns a null column into an empty string.
        mDataDescricao = fDataTexto(mvarDset.Fields("DataDescricao").Value)
        mDescrSumaria = "" & mvarDset.Fields("DescrSumaria").Value
        mDescrSumaria1 = "" & mvarDset.Fields("DescrSumaria1").Value
        mDescrSumaria2 = "" & mvarDset.Fields("DescrSumaria2").Value
        mDescrSumaria3 = "" & mvarDset.Fields("DescrSumaria3").Value
        mDescrRequis1 = "" & mvarDset.Fields("DescrRequis1").Value
        mDescrRequis2 = "" & mvarDset.Fields("DescrRequis2").Value
        mDescrRequis3 = "" & mvarDset.Fields("DescrRequis3").Value
        mDescrRequis4 = "" & mvarDset.Fields("DescrRequis4").Value
        mDescrDetalhada = "" & mvarDset.Fields("DescrDetalhada").Value
        ' An error on any field leaves the earlier fields from the new row and the later ones from
        ' before, with Retorno 2.
        mPontuacao = fValorCampo(mvarDset.Fields("Pontuacao").Value, True)
        mGrupoFatores = "" & mvarDset.Fields("GrupoFatores").Value

        mvarRetorno = 0
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "o76CargoDescricao: MoveDados")
        mvarRetorno = 2
    End Sub

    ''' <summary>Writes pPontos as the points of the job's description.</summary>
    Public Sub AlteraPontos(ByVal pPontos As Double)
        On Error GoTo TrataErro
        ' The UPDATE runs without a prior lookup, so for a job with no description it changes no
        ' row and still sets Retorno 0: a CodCargo never saved gives Retorno 0 and nothing in the
        ' table.
        sExecParam(fConexao(mvarCn), "UPDATE CES_CARGO_DESCRICAO SET Pontuacao = ? WHERE CodEmpresa = ? AND CodCargo = ?", pPontos, mCodEmpresa, mCodCargo)
        ' Reached only after the statement returns without error, since a failure jumps straight
        ' to TrataErro; in that case the field keeps the old points.
        mPontuacao = pPontos
        mvarRetorno = 0
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "o76CargoDescricao: AlteraPontos")
        mvarRetorno = 2
    End Sub

    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        ' Errors are skipped so the reference is dropped even if Close fails.
        On Error Resume Next
        If Not mvarDset Is Nothing Then
            mvarDset.Close()
        End If
        mvarDset = Nothing
        GC.SuppressFinalize(Me)
    End Sub
End Class

