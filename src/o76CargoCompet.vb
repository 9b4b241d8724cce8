Option Strict Off
Option Explicit On

Imports VBLibrary

''' <summary>
''' The competence factors (group, factor, grade) of the job groups (CES_GRUPO_COMPETENCIA).
''' With TotalSet True MontaSet reads every factor of CodEmpresa and CodGrupo; pTip 1 keeps only the
''' essential ones, 0 all kinds. BuscaChave sets Chave when the grade row exists.
''' </summary>
Friend Class o76CargoCompet
    Implements IDisposable

    ''' <summary>
    ''' Connection given through BDConexao and owned by the caller; Dispose closes only the
    ''' recordset.
    ''' </summary>
    Private mvarCn As ADODB.Connection
    Private mvarDset As ADODB.Recordset
    Private mvarRetorno As Short
    Private mvarTotalSet As Boolean
    Private mvarTipoBanco As Short = -1

    Private mCodEmpresa As String = ""
    Private mCodGrupo As String = ""
    Private mCodGrupoFator As String = ""
    Private mCodFator As String = ""
    ''' <summary>
    ''' Grade of the factor; BuscaChave looks for a row with this exact value, and sMoveDados
    ''' overwrites it with the grade of each row read.
    ''' </summary>
    Private mOrdemGrau As Short
    ''' <summary>
    ''' Read from each row in sMoveDados; MontaSet matches the TipoFator column against pTip, not
    ''' against this field.
    ''' </summary>
    Private mTipoFator As Short
    ''' <summary>
    ''' Result of the last BuscaChave only; MontaSet and LeProximo leave it untouched.
    ''' </summary>
    Private mvarChave As Boolean
    ''' <summary>
    ''' Zero means no TipoFator filter in a TotalSet read; any other value is passed as the
    ''' TipoFator wanted, so pTip 1 asks for rows whose TipoFator is 1.
    ''' </summary>
    Private mvarTip As Short

    Public Property CodEmpresa() As String
        Get
            CodEmpresa = mCodEmpresa
        End Get
        Set(ByVal pValue As String)
            mCodEmpresa = pValue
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

    Public Property CodGrupoFator() As String
        Get
            CodGrupoFator = mCodGrupoFator
        End Get
        Set(ByVal pValue As String)
            mCodGrupoFator = pValue
        End Set
    End Property

    Public Property CodFator() As String
        Get
            CodFator = mCodFator
        End Get
        Set(ByVal pValue As String)
            mCodFator = pValue
        End Set
    End Property

    Public Property OrdemGrau() As Short
        Get
            OrdemGrau = mOrdemGrau
        End Get
        Set(ByVal pValue As Short)
            mOrdemGrau = pValue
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

    ''' <summary>True: MontaSet reads every row of the set (CodEmpresa, CodGrupo, CodGrupoFator); False: only the row of the key.</summary>
    Public WriteOnly Property TotalSet() As Boolean
        Set(ByVal pValue As Boolean)
            mvarTotalSet = pValue
        End Set
    End Property

    Public Sub LeProximo()
        On Error Resume Next
        If mvarDset Is Nothing Then
            mvarRetorno = 1
            Exit Sub
        End If
        ' Errors here are passed over, so a MoveNext past the last row still falls to the EOF test
        ' and returns 1.
        mvarDset.MoveNext()
        If mvarDset.EOF Then
            mvarRetorno = 1
        Else
            sMoveDados()
        End If
    End Sub

    Private Sub sMoveDados()
        On Error GoTo TrataErro
        mCodEmpresa = "" & mvarDset.Fields("CodEmpresa").Value
        mCodGrupo = "" & mvarDset.Fields("CodGrupo").Value
        mCodGrupoFator = "" & mvarDset.Fields("CodGrupoFator").Value
        mCodFator = "" & mvarDset.Fields("CodFator").Value
        ' OrdemGrau and TipoFator are Short fields, so a stored value above 32767 fails here and
        ' sets Retorno to 2, with the string keys already replaced by the new row.
        mOrdemGrau = fValorCampo(mvarDset.Fields("OrdemGrau").Value, True)
        mTipoFator = fValorCampo(mvarDset.Fields("TipoFator").Value, True)

        mvarRetorno = 0
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "o76CargoCompet: MoveDados")
        mvarRetorno = 2
    End Sub

    Public Property pTip() As Short
        Get
            pTip = mvarTip
        End Get
        Set(ByVal pValue As Short)
            mvarTip = pValue
        End Set
    End Property

    ''' <summary>
    ''' False until BuscaChave runs; it is not cleared by a later change of the key properties.
    ''' </summary>
    Public ReadOnly Property Chave() As Boolean
        Get
            Chave = mvarChave
        End Get
    End Property

    Public Sub MontaSet()
        Dim xSQL As String
        On Error GoTo TrataErro
        If Not mvarDset Is Nothing Then
            mvarDset.Close()
            mvarDset = Nothing
        End If
        ' Both reading modes filter by CodEmpresa and CodGrupo; only the single-row mode adds
        ' CodGrupoFator and CodFator.
        xSQL = "SELECT * FROM CES_GRUPO_COMPETENCIA WHERE CodEmpresa = ? AND CodGrupo = ?"
        If mvarTotalSet Then
            ' The TipoFator condition and its argument are added under the same test, so the count
            ' of ? marks matches the count of values; changing one test without the other would
            ' break that.
            If mvarTip <> 0 Then
                xSQL = xSQL & " AND TipoFator = ?"
            End If
            ' Within the group the rows come by CodGrupoFator and then CodFator, so the factors of
            ' one factor group arrive together.
            xSQL = xSQL & " ORDER BY CodGrupoFator, CodFator"
            If mvarTip <> 0 Then
                mvarDset = fAbreParam(fConexao(mvarCn), xSQL, mCodEmpresa, mCodGrupo, mvarTip)
            Else
                mvarDset = fAbreParam(fConexao(mvarCn), xSQL, mCodEmpresa, mCodGrupo)
            End If
        Else
            xSQL = xSQL & " AND CodGrupoFator = ? AND CodFator = ?"
            ' Single-row mode needs all four string keys set; OrdemGrau and pTip play no part
            ' here.
            mvarDset = fAbreParam(fConexao(mvarCn), xSQL, mCodEmpresa, mCodGrupo, mCodGrupoFator, mCodFator)
        End If
        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If
        sMoveDados()
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "o76CargoCompet: MontaSet")
        mvarRetorno = 2
    End Sub

    ''' <summary>Chave is True when the group has this factor at grade OrdemGrau.</summary>
    Public Sub BuscaChave()
        Dim xDset As ADODB.Recordset
        On Error GoTo TrataErro
        ' A separate recordset is opened and closed here, so the cursor of MontaSet is left where
        ' it was.
        xDset = fAbreParam(fConexao(mvarCn), "SELECT CodFator FROM CES_GRUPO_COMPETENCIA WHERE CodEmpresa = ? AND CodGrupo = ? AND CodGrupoFator = ? AND CodFator = ? AND OrdemGrau = ?", mCodEmpresa, mCodGrupo, mCodGrupoFator, mCodFator, mOrdemGrau)
        ' Example: a factor stored at grade 2 while OrdemGrau is set to 3 gives no row, so Chave
        ' is False.
        mvarChave = Not xDset.EOF
        xDset.Close()
        Exit Sub
TrataErro:
        ' Any error is reported through CR_TrataErros and leaves Chave False; this method never
        ' touches Retorno.
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "o76CargoCompet: BuscaChave")
        mvarChave = False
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

