Option Strict Off
Option Explicit On

Imports VBLibrary

''' <summary>
''' The risk map: the occupational risks (group and risk, SAU_MAPA_RISCO) of a branch, department (lotacao)
''' and job, with the risk names from SAU_RISCO and whether the risk was eliminated. ExclExRsc 1 leaves out
''' the risks not followed on the ASO. TotalSet False reads the entries of CodCargo only; True those of
''' every job of the department.
''' </summary>
Friend Class oSauMapRisco
    Implements IDisposable

    ''' <summary>
    ''' Connection set through BD and used by MontaSet.
    ''' </summary>
    Private mvarCn As ADODB.Connection
    ''' <summary>
    ''' Recordset opened by MontaSet; LeProximo moves through it, and sMoveDados copies the current
    ''' row into the fields.
    ''' </summary>
    Private mvarDset As ADODB.Recordset
    ''' <summary>
    ''' Status of the last call: 0 a row loaded, 1 nothing (more) to read, 2 error.
    ''' </summary>
    Private mvarRetorno As Short
    ''' <summary>
    ''' False by default, so MontaSet filters on CodCargo unless TotalSet is set to True.
    ''' </summary>
    Private mvarTotalSet As Boolean
    Private mvarTipoBanco As Short = -1

    Private mCodEmpresa As String = ""
    Private mNroFilial As Short
    Private mCodLotacao As String = ""
    Private mCodCargo As String = ""
    Private mCodGrupoRisco As Short
    Private mCodRisco As Short
    Private mGerRiscoEliminado As Short
    ''' <summary>
    ''' Loaded from the AcompanhaASO column. MontaSet filters on this column equalling 1 when
    ''' ExclExRsc is 1.
    ''' </summary>
    Private mAcompanhaASO As Short
    ''' <summary>
    ''' Filled from the joined risk name, which is Null when no risk row matches, and then becomes
    ''' an empty string.
    ''' </summary>
    Private mDenomRisco As String = ""
    ''' <summary>
    ''' Only the value 1 adds the AcompanhaASO filter; the default 0, or any other value, reads
    ''' every risk.
    ''' </summary>
    Private mvarExclExRsc As Short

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

    Public Property CodCargo() As String
        Get
            CodCargo = mCodCargo
        End Get
        Set(ByVal pValue As String)
            mCodCargo = pValue
        End Set
    End Property

    Public Property CodGrupoRisco() As Short
        Get
            CodGrupoRisco = mCodGrupoRisco
        End Get
        Set(ByVal pValue As Short)
            mCodGrupoRisco = pValue
        End Set
    End Property

    Public Property CodRisco() As Short
        Get
            CodRisco = mCodRisco
        End Get
        Set(ByVal pValue As Short)
            mCodRisco = pValue
        End Set
    End Property

    Public Property GerRiscoEliminado() As Short
        Get
            GerRiscoEliminado = mGerRiscoEliminado
        End Get
        Set(ByVal pValue As Short)
            mGerRiscoEliminado = pValue
        End Set
    End Property

    Public Property DenomRisco() As String
        Get
            DenomRisco = mDenomRisco
        End Get
        Set(ByVal pValue As String)
            mDenomRisco = pValue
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

    ''' <summary>True: MontaSet reads every row of the set (CodEmpresa, NroFilial, CodLotacao, CodCargo, CodGrupoRisco); False: only the row of the key.</summary>
    Public WriteOnly Property TotalSet() As Boolean
        Set(ByVal pValue As Boolean)
            ' In MontaSet, True drops the M.CodCargo condition and sorts by CodCargo first, so the
            ' risks of every job of the department come back grouped by job. CodGrupoRisco is not
            ' used as a filter in either case.
            mvarTotalSet = pValue
        End Set
    End Property

    ''' <summary>
    ''' Moves to the next risk of the open set. Retorno 1 means there is no set or the last row has
    ''' been passed; errors are passed over.
    ''' </summary>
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

    Private Sub sMoveDados()
        On Error GoTo TrataErro
        ' CodEmpresa is taken from the map row, which matches pEmpLotac since the query filters on
        ' it.
        mCodEmpresa = "" & mvarDset.Fields("CodEmpresa").Value
        mNroFilial = fValorCampo(mvarDset.Fields("NroFilial").Value, True)
        mCodLotacao = "" & mvarDset.Fields("CodLotacao").Value
        mCodCargo = "" & mvarDset.Fields("CodCargo").Value
        mCodGrupoRisco = fValorCampo(mvarDset.Fields("CodGrupoRisco").Value, True)
        mCodRisco = fValorCampo(mvarDset.Fields("CodRisco").Value, True)
        mGerRiscoEliminado = fValorCampo(mvarDset.Fields("GerRiscoEliminado").Value, True)
        mAcompanhaASO = fValorCampo(mvarDset.Fields("AcompanhaASO").Value, True)
        ' DenomRisco is the alias given to R.Denominacao in the query, so the alias and this field
        ' name must change together.
        mDenomRisco = "" & mvarDset.Fields("DenomRisco").Value

        mvarRetorno = 0
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "oSauMapRisco: MoveDados")
        mvarRetorno = 2
    End Sub

    Public WriteOnly Property ExclExRsc() As Short
        Set(ByVal pValue As Short)
            mvarExclExRsc = pValue
        End Set
    End Property

    ''' <summary>
    ''' Opens the risks of CodEmpresa/NroFilial/CodLotacao (and CodCargo unless TotalSet), with their
    ''' names from the risk table of company pEmpExMed, and loads the first. pEmpLotac is the company of
    ''' the departments.
    ''' </summary>
    Public Sub MontaSet(ByVal pEmpLotac As String, ByVal pEmpExMed As String)
        Dim xSQL As String
        On Error GoTo TrataErro
        If Not mvarDset Is Nothing Then
            mvarDset.Close()
            mvarDset = Nothing
        End If
        ' Overwrites CodEmpresa with pEmpLotac before the query runs, so after the call the
        ' property holds pEmpLotac even when no row is found.
        mCodEmpresa = pEmpLotac
        xSQL = "SELECT M.*, R.Denominacao AS DenomRisco FROM SAU_MAPA_RISCO M LEFT JOIN SAU_RISCO R"
        ' The risk-table company is a condition of the LEFT JOIN, not of WHERE. A map entry with
        ' no named risk in company pEmpExMed is therefore still returned, with DenomRisco Null,
        ' rather than dropped.
        xSQL = xSQL & " ON R.CodEmpresa = ? AND R.CodGrupoRisco = M.CodGrupoRisco AND R.CodRisco = M.CodRisco"
        ' pEmpExMed is bound first because the ON marker comes before the three WHERE markers.
        xSQL = xSQL & " WHERE M.CodEmpresa = ? AND M.NroFilial = ? AND M.CodLotacao = ?"
        If mvarExclExRsc = 1 Then
            xSQL = xSQL & " AND M.AcompanhaASO = 1"
        End If
        If mvarTotalSet Then
            ' Four values are bound, with no job filter.
            mvarDset = fAbreParam(fConexao(mvarCn), xSQL & " ORDER BY M.CodCargo, M.CodGrupoRisco, M.CodRisco", pEmpExMed, mCodEmpresa, mNroFilial, mCodLotacao)
        Else
            ' Example: with TotalSet False and ExclExRsc 1, this returns only the risks of
            ' CodCargo that have AcompanhaASO 1, in group then risk order; CodCargo is bound as
            ' the fifth value.
            mvarDset = fAbreParam(fConexao(mvarCn), xSQL & " AND M.CodCargo = ? ORDER BY M.CodGrupoRisco, M.CodRisco", pEmpExMed, mCodEmpresa, mNroFilial, mCodLotacao, mCodCargo)
        End If
        ' On an empty set the fields other than CodEmpresa keep their earlier values.
        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If
        sMoveDados()
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "oSauMapRisco: MontaSet")
        mvarRetorno = 2
    End Sub

    ''' <summary>
    ''' Closes the recordset only if one is open, with errors ignored; the connection stays open for
    ''' its owner.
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

