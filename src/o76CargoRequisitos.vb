Option Strict Off
Option Explicit On

Imports VBLibrary

''' <summary>
''' The competence factors a job requires (CES_CARGO_REQUISITOS): factor group, factor, grade, weight,
''' points, whether it is demanded and the gap accepted. MontaSet: TotalSet True reads every factor of
''' the job (TotalGrp True: only those of CodGrupoFator); TotalSet False reads the factor CodFator of
''' CodGrupoFator (TotalGrp True: only at grade NroGrau). Setting BDConexao turns TotalSet on.
''' </summary>
Friend Class o76CargoRequisitos
    Implements IDisposable

    ''' <summary>
    ''' Connection that every query and statement of the class goes through, via fConexao. The class
    ''' only stores it and never opens or closes it.
    ''' </summary>
    Private mvarCn As ADODB.Connection
    ''' <summary>
    ''' Recordset opened by MontaSet and walked by LeProximo. It stays open between calls until
    ''' MontaSet or Dispose closes it.
    ''' </summary>
    Private mvarDset As ADODB.Recordset
    ''' <summary>
    ''' Result of the last operation, read through Retorno: 0 done, 1 no row or no more rows, 2
    ''' error, 15 insert refused because the key exists, 45 update refused because the key is
    ''' missing.
    ''' </summary>
    Private mvarRetorno As Short
    ''' <summary>
    ''' Chooses in MontaSet between reading a whole set and reading a single key. The BDConexao
    ''' setter also turns it on.
    ''' </summary>
    Private mvarTotalSet As Boolean
    Private mvarTipoBanco As Short = -1

    ''' <summary>
    ''' The four key columns of CES_CARGO_REQUISITOS. CodEmpresa, CodCargo, CodGrupoFator and
    ''' CodFator together identify the one row that BuscaChave, Salva and Exclui work on.
    ''' </summary>
    Private mCodEmpresa As String = ""
    Private mCodCargo As String = ""
    Private mCodGrupoFator As String = ""
    Private mCodFator As String = ""
    ''' <summary>
    ''' Non-key columns, filled by sMoveDados from the current row and written back by Salva.
    ''' NroGrau is also a MontaSet filter when TotalSet is False and TotalGrp is True.
    ''' </summary>
    Private mNroGrau As Short
    Private mPesoFator As Double
    Private mNroPontosGrau As Double
    Private mExigivel As Short
    Private mGapAceito As Short
    ''' <summary>
    ''' Narrows MontaSet: with TotalSet True it adds the CodGrupoFator filter, and with TotalSet
    ''' False it adds the NroGrau filter.
    ''' </summary>
    Private mvarTotalGrp As Boolean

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

    Public Property NroGrau() As Short
        Get
            NroGrau = mNroGrau
        End Get
        Set(ByVal pValue As Short)
            mNroGrau = pValue
        End Set
    End Property

    Public Property PesoFator() As Double
        Get
            PesoFator = mPesoFator
        End Get
        Set(ByVal pValue As Double)
            mPesoFator = pValue
        End Set
    End Property

    Public Property NroPontosGrau() As Double
        Get
            NroPontosGrau = mNroPontosGrau
        End Get
        Set(ByVal pValue As Double)
            mNroPontosGrau = pValue
        End Set
    End Property

    Public Property Exigivel() As Short
        Get
            Exigivel = mExigivel
        End Get
        Set(ByVal pValue As Short)
            mExigivel = pValue
        End Set
    End Property

    Public Property GapAceito() As Short
        Get
            GapAceito = mGapAceito
        End Get
        Set(ByVal pValue As Short)
            mGapAceito = pValue
        End Set
    End Property

    Public Property BDConexao() As ADODB.Connection
        Get
            BDConexao = mvarCn
        End Get
        Set(ByVal pValue As ADODB.Connection)
            ' Order matters here: assigning a connection sets TotalSet to True. A caller wanting a
            ' single-key read must set TotalSet False after BDConexao, not before.
            mvarCn = pValue
            mvarTotalSet = True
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

    ''' <summary>True: MontaSet reads every row of the set (CodEmpresa, CodCargo, CodGrupoFator); False: only the row of the key.</summary>
    Public WriteOnly Property TotalSet() As Boolean
        Set(ByVal pValue As Boolean)
            mvarTotalSet = pValue
        End Set
    End Property

    Public Sub LeProximo()
        On Error Resume Next
        ' Called before any MontaSet, or after a MontaSet whose query failed to open, this reports
        ' 1 instead of raising.
        If mvarDset Is Nothing Then
            mvarRetorno = 1
            Exit Sub
        End If
        mvarDset.MoveNext()
        ' Retorno only becomes 0 through sMoveDados. At the end of the set the fields keep the
        ' values of the last row read.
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
        ' Only the key columns are selected, since only existence is tested. The parameters follow
        ' the placeholder order CodEmpresa, CodCargo, CodGrupoFator, CodFator.
        xDset = fAbreParam(fConexao(mvarCn), "SELECT CodEmpresa, CodCargo, CodGrupoFator, CodFator FROM CES_CARGO_REQUISITOS WHERE CodEmpresa = ? AND CodCargo = ? AND CodGrupoFator = ? AND CodFator = ?", mCodEmpresa, mCodCargo, mCodGrupoFator, mCodFator)
        BuscaChave = Not xDset.EOF
        xDset.Close()
        Exit Function
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "o76CargoRequisitos: BuscaChave")
        ' An error yields False, which Salva then treats as a missing key.
        BuscaChave = False
    End Function

    ''' <summary>
    ''' pModo 1 inserts (Retorno 15 when the key already exists), 2 updates (Retorno 45 when it does
    ''' not); any other mode inserts or updates as the key is found. Retorno 0 saved, 2 error.
    ''' </summary>
    Public Sub Salva(ByVal pModo As Short)
        Dim xExiste As Boolean
        On Error GoTo TrataErro
        ' Example: pModo 1 with the key present gives 15 and writes nothing, and pModo 2 with it
        ' absent gives 45. pModo 0 runs the UPDATE when the key is present and the INSERT when it
        ' is absent.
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
            ' The five column values come first and the four keys last, matching the SET
            ' placeholders and then the WHERE placeholders. An update never changes the key
            ' columns themselves.
            sExecParam(fConexao(mvarCn), "UPDATE CES_CARGO_REQUISITOS SET NroGrau = ?, PesoFator = ?, NroPontosGrau = ?, Exigivel = ?, GapAceito = ? WHERE CodEmpresa = ? AND CodCargo = ? AND CodGrupoFator = ? AND CodFator = ?", mNroGrau, mPesoFator, mNroPontosGrau, mExigivel, mGapAceito, mCodEmpresa, mCodCargo, mCodGrupoFator, mCodFator)
        Else
            sExecParam(fConexao(mvarCn), "INSERT INTO CES_CARGO_REQUISITOS (CodEmpresa, CodCargo, CodGrupoFator, CodFator, NroGrau, PesoFator, NroPontosGrau, Exigivel, GapAceito) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?)", mCodEmpresa, mCodCargo, mCodGrupoFator, mCodFator, mNroGrau, mPesoFator, mNroPontosGrau, mExigivel, mGapAceito)
        End If
        mvarRetorno = 0
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "o76CargoRequisitos: Salva")
        mvarRetorno = 2
    End Sub

    Public Sub Exclui()
        On Error GoTo TrataErro
        ' Removes at most the one row of the full four-part key; other factors of the same job
        ' stay.
        sExecParam(fConexao(mvarCn), "DELETE FROM CES_CARGO_REQUISITOS WHERE CodEmpresa = ? AND CodCargo = ? AND CodGrupoFator = ? AND CodFator = ?", mCodEmpresa, mCodCargo, mCodGrupoFator, mCodFator)
        mvarRetorno = 0
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "o76CargoRequisitos: Exclui")
        mvarRetorno = 2
    End Sub

    Private Sub sMoveDados()
        On Error GoTo TrataErro
        ' Prefixing "" turns a Null text column into an empty string instead of raising.
        mCodEmpresa = "" & mvarDset.Fields("CodEmpresa").Value
        mCodCargo = "" & mvarDset.Fields("CodCargo").Value
        mCodGrupoFator = "" & mvarDset.Fields("CodGrupoFator").Value
        mCodFator = "" & mvarDset.Fields("CodFator").Value
        mNroGrau = fValorCampo(mvarDset.Fields("NroGrau").Value, True)
        mPesoFator = fValorCampo(mvarDset.Fields("PesoFator").Value, True)
        mNroPontosGrau = fValorCampo(mvarDset.Fields("NroPontosGrau").Value, True)
        mExigivel = fValorCampo(mvarDset.Fields("Exigivel").Value, True)
        mGapAceito = fValorCampo(mvarDset.Fields("GapAceito").Value, True)

        ' Reached only when every column was read. A failure part way leaves the earlier fields
        ' already overwritten with the new row, with Retorno 2.
        mvarRetorno = 0
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "o76CargoRequisitos: MoveDados")
        mvarRetorno = 2
    End Sub

    Public WriteOnly Property TotalGrp() As Boolean
        Set(ByVal pValue As Boolean)
            mvarTotalGrp = pValue
        End Set
    End Property

    Public Sub MontaSet()
        Dim xSQL As String
        On Error GoTo TrataErro
        ' Any set from an earlier call is closed first, so each MontaSet starts the walk again
        ' from the first matching row.
        If Not mvarDset Is Nothing Then
            mvarDset.Close()
            mvarDset = Nothing
        End If
        xSQL = "SELECT * FROM CES_CARGO_REQUISITOS WHERE CodEmpresa = ? AND CodCargo = ?"
        ' Example: TotalSet True with TotalGrp False reads every factor of CodEmpresa and
        ' CodCargo, ordered by group then factor. TotalSet True with TotalGrp True keeps only
        ' CodGrupoFator. TotalSet False returns the CodFator row, and with TotalGrp True only when
        ' its NroGrau equals the NroGrau field.
        If mvarTotalSet Then
            If mvarTotalGrp Then
                mvarDset = fAbreParam(fConexao(mvarCn), xSQL & " AND CodGrupoFator = ? ORDER BY CodGrupoFator, CodFator", mCodEmpresa, mCodCargo, mCodGrupoFator)
            Else
                mvarDset = fAbreParam(fConexao(mvarCn), xSQL & " ORDER BY CodGrupoFator, CodFator", mCodEmpresa, mCodCargo)
            End If
        Else
            xSQL = xSQL & " AND CodGrupoFator = ? AND CodFator = ?"
            If mvarTotalGrp Then
                mvarDset = fAbreParam(fConexao(mvarCn), xSQL & " AND NroGrau = ?", mCodEmpresa, mCodCargo, mCodGrupoFator, mCodFator, mNroGrau)
            Else
                mvarDset = fAbreParam(fConexao(mvarCn), xSQL, mCodEmpresa, mCodCargo, mCodGrupoFator, mCodFator)
            End If
        End If
        ' With no match Retorno is 1 and the fields keep whatever the caller set, so the key
        ' values are not cleared.
        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If
        sMoveDados()
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "o76CargoRequisitos: MontaSet")
        mvarRetorno = 2
    End Sub

    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        On Error Resume Next
        ' Only the recordset is released; the connection given through BDConexao stays open for
        ' the caller.
        If Not mvarDset Is Nothing Then
            mvarDset.Close()
        End If
        mvarDset = Nothing
        GC.SuppressFinalize(Me)
    End Sub
End Class

