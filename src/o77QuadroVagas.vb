Option Strict Off
Option Explicit On

Imports VBLibrary

''' <summary>
''' One vacancy of the staffing table (CES_QL_VAGA): branch, department (lotacao), job and person type,
''' with their names from FILIAL, LOTACAO, CES_CARGO and TIPO_PESSOA, and its creation and approval dates.
''' MontaSet reads the vacancy NroVaga of CodEmpresa (TotalSet False) or every vacancy of CodEmpresa.
''' </summary>
Friend Class o77QuadroVagas
    Implements IDisposable

    ''' <summary>
    ''' Connection handed to fConexao for each query; set through BDConexao.
    ''' </summary>
    Private mvarCn As ADODB.Connection
    ''' <summary>
    ''' Recordset from MontaSet, advanced by LeProximo; it is closed by the next MontaSet or by
    ''' Dispose.
    ''' </summary>
    Private mvarDset As ADODB.Recordset
    ''' <summary>
    ''' 0 means a row was loaded, 1 means none or past the last row, 2 means an error was passed to
    ''' CR_TrataErros.
    ''' </summary>
    Private mvarRetorno As Short
    ''' <summary>
    ''' False by default, so MontaSet reads one vacancy unless TotalSet is set True.
    ''' </summary>
    Private mvarTotalSet As Boolean
    Private mvarTipoBanco As Short = -1

    ''' <summary>
    ''' CodEmpresa is the query key in both cases, with NroVaga added for the single read.
    ''' sMoveDados overwrites both from each row it loads.
    ''' </summary>
    Private mCodEmpresa As String = ""
    Private mNroVaga As Short
    Private mNroFilial As Short
    Private mCodLotacao As String = ""
    Private mCodCargo As String = ""
    Private mTipoPessoa As String = ""
    ''' <summary>
    ''' Dates are held as text, produced from the columns by fDataTexto.
    ''' </summary>
    Private mDataCriacao As String = ""
    Private mDataAprovacao As String = ""
    ''' <summary>
    ''' Names come from the joined tables. They are blank when the vacancy's branch, department, job
    ''' or person type has no matching row, because the LEFT JOIN gives Null and "" &amp; turns it
    ''' into blank.
    ''' </summary>
    Private mDenomFilial As String = ""
    Private mDenomLotacao As String = ""
    Private mDenomCargo As String = ""
    Private mDenomTipoPessoa As String = ""


    Public Property CodEmpresa() As String
        Get
            CodEmpresa = mCodEmpresa
        End Get
        Set(ByVal pValue As String)
            mCodEmpresa = pValue
        End Set
    End Property

    Public Property NroVaga() As Short
        Get
            NroVaga = mNroVaga
        End Get
        Set(ByVal pValue As Short)
            mNroVaga = pValue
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

    Public Property TipoPessoa() As String
        Get
            TipoPessoa = mTipoPessoa
        End Get
        Set(ByVal pValue As String)
            mTipoPessoa = pValue
        End Set
    End Property

    Public Property DataCriacao() As String
        Get
            DataCriacao = mDataCriacao
        End Get
        Set(ByVal pValue As String)
            mDataCriacao = pValue
        End Set
    End Property

    Public Property DataAprovacao() As String
        Get
            DataAprovacao = mDataAprovacao
        End Get
        Set(ByVal pValue As String)
            mDataAprovacao = pValue
        End Set
    End Property

    Public Property DenomFilial() As String
        Get
            DenomFilial = mDenomFilial
        End Get
        Set(ByVal pValue As String)
            mDenomFilial = pValue
        End Set
    End Property

    Public Property DenomLotacao() As String
        Get
            DenomLotacao = mDenomLotacao
        End Get
        Set(ByVal pValue As String)
            mDenomLotacao = pValue
        End Set
    End Property

    Public Property DenomCargo() As String
        Get
            DenomCargo = mDenomCargo
        End Get
        Set(ByVal pValue As String)
            mDenomCargo = pValue
        End Set
    End Property

    Public Property DenomTipoPessoa() As String
        Get
            DenomTipoPessoa = mDenomTipoPessoa
        End Get
        Set(ByVal pValue As String)
            mDenomTipoPessoa = pValue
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

    ''' <summary>True: MontaSet reads every row of the set (CodEmpresa); False: only the row of the key.</summary>
    Public WriteOnly Property TotalSet() As Boolean
        Set(ByVal pValue As Boolean)
            mvarTotalSet = pValue
        End Set
    End Property

    ''' <summary>Opens the rows and loads the first; Retorno 0 loaded, 1 none, 2 error.</summary>
    Public Sub MontaSet()
        Dim xSQL As String
        On Error GoTo TrataErro
        If Not mvarDset Is Nothing Then
            mvarDset.Close()
            mvarDset = Nothing
        End If
        ' Each join uses its own company column: FILIAL by CodEmpresa, LOTACAO by CodEmpLotacao
        ' and CES_CARGO by CodEmpCargo, so the department and job can belong to a company other
        ' than the vacancy's. TIPO_PESSOA joins on the type alone. The LEFT JOINs keep the vacancy
        ' when a lookup row is absent.
        xSQL = "SELECT CES_QL_VAGA.*, filNomeFilial, lotDenominacao, CES_CARGO.Denominacao, tppDenominacao FROM CES_QL_VAGA LEFT JOIN FILIAL ON filCodEmpresa = CES_QL_VAGA.CodEmpresa AND filNroFilial = CES_QL_VAGA.NroFilial LEFT JOIN LOTACAO ON lotCodEmpresa = CES_QL_VAGA.CodEmpLotacao AND lotCodLotacao = CES_QL_VAGA.CodLotacao LEFT JOIN CES_CARGO ON CES_CARGO.CodEmpresa = CES_QL_VAGA.CodEmpCargo AND CES_CARGO.CodCargo = CES_QL_VAGA.CodCargo LEFT JOIN TIPO_PESSOA ON tppCodTipoPessoa = CES_QL_VAGA.TipoPessoa"
        ' With TotalSet True, all of CodEmpresa's vacancies come back in NroVaga order. Otherwise
        ' the vacancy of CodEmpresa and NroVaga is read, with no ORDER BY.
        If mvarTotalSet Then
            xSQL = xSQL & " WHERE CES_QL_VAGA.CodEmpresa = ?"
            xSQL = xSQL & " ORDER BY CES_QL_VAGA.CodEmpresa, CES_QL_VAGA.NroVaga"
            mvarDset = fAbreParam(fConexao(mvarCn), xSQL, mCodEmpresa)
        Else
            xSQL = xSQL & " WHERE CES_QL_VAGA.CodEmpresa = ? AND CES_QL_VAGA.NroVaga = ?"
            ' Both keys go in as parameters, so set CodEmpresa and NroVaga before calling.
            ' Example: CodEmpresa "01" with NroVaga never set asks for vacancy 0.
            mvarDset = fAbreParam(fConexao(mvarCn), xSQL, mCodEmpresa, mNroVaga)
        End If
        ' With no vacancy found, the properties keep the keys the caller set.
        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If
        sMoveDados()
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "o77QuadroVagas: MontaSet")
        mvarRetorno = 2
    End Sub

    Public Sub LeProximo()
        ' Errors here are dropped, not passed to CR_TrataErros.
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

    ''' <summary>
    ''' Reads by column name. The job name arrives as Denominacao from CES_CARGO.Denominacao, while
    ''' the branch, department and type names carry the fil, lot and tpp prefixes of their tables.
    ''' </summary>
    Private Sub sMoveDados()
        On Error GoTo TrataErro
        mCodEmpresa = "" & mvarDset.Fields("CodEmpresa").Value
        ' The result of fValorCampo goes into a Short by implicit conversion. A number over 32767
        ' raises an error here, Retorno becomes 2, and the remaining fields keep the previous
        ' row's values.
        mNroVaga = fValorCampo(mvarDset.Fields("NroVaga").Value, True)
        mNroFilial = fValorCampo(mvarDset.Fields("NroFilial").Value, True)
        mCodLotacao = "" & mvarDset.Fields("CodLotacao").Value
        mCodCargo = "" & mvarDset.Fields("CodCargo").Value
        mTipoPessoa = "" & mvarDset.Fields("TipoPessoa").Value
        mDataCriacao = fDataTexto(mvarDset.Fields("DataCriacao").Value)
        mDataAprovacao = fDataTexto(mvarDset.Fields("DataAprovacao").Value)
        mDenomFilial = "" & mvarDset.Fields("filNomeFilial").Value
        mDenomLotacao = "" & mvarDset.Fields("lotDenominacao").Value
        mDenomCargo = "" & mvarDset.Fields("Denominacao").Value
        mDenomTipoPessoa = "" & mvarDset.Fields("tppDenominacao").Value

        mvarRetorno = 0
        Exit Sub
TrataErro:
        ' Fields copied before the failure already hold the new row.
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "o77QuadroVagas: MoveDados")
        mvarRetorno = 2
    End Sub


    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        ' Errors while closing are ignored, and the recordset reference is cleared either way.
        On Error Resume Next
        If Not mvarDset Is Nothing Then
            mvarDset.Close()
        End If
        mvarDset = Nothing
        GC.SuppressFinalize(Me)
    End Sub
End Class

