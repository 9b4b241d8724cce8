Option Strict Off
Option Explicit On

Imports VBLibrary

''' <summary>
''' One dependant type of TIPO_DEPEND and its rules: whether it counts for income tax (IRRF) and for
''' family allowance (salario-familia, SF), and the age limit of each (0 = no limit).
''' </summary>
Friend Class oTipoDepend
    Implements IDisposable

    ''' <summary>
    ''' Connection set through BD. Each query passes it to fConexao.
    ''' </summary>
    Private mvarCn As ADODB.Connection
    ''' <summary>
    ''' MontaSet opens this set and LeProximo walks it. BuscaChave opens its own recordset, so a key
    ''' check never moves this one.
    ''' </summary>
    Private mvarDset As ADODB.Recordset
    ''' <summary>
    ''' Status of the last call: 0 means done, 1 means no row, and 2 means error. Salva also sets 15
    ''' and 45.
    ''' </summary>
    Private mvarRetorno As Short
    Private mvarTotalSet As Boolean
    Private mvarTipoBanco As Short = -1

    ''' <summary>
    ''' Key of TIPO_DEPEND. The single-row MontaSet, BuscaChave and Salva all search by this value,
    ''' and each row read overwrites it.
    ''' </summary>
    Private mTipoDepend As String = ""
    Private mDescTpDepend As String = ""
    ''' <summary>
    ''' The two Valido flags are copied and saved as numbers exactly as the table holds them; no
    ''' value is checked here.
    ''' </summary>
    Private mValidoIRRF As Short
    Private mIRRFLimiteIdade As Short
    Private mValidoSF As Short
    Private mSFLimiteIdade As Short


    Public Property TipoDepend() As String
        Get
            TipoDepend = mTipoDepend
        End Get
        Set(ByVal pValue As String)
            mTipoDepend = pValue
        End Set
    End Property

    Public Property DescTpDepend() As String
        Get
            DescTpDepend = mDescTpDepend
        End Get
        Set(ByVal pValue As String)
            mDescTpDepend = pValue
        End Set
    End Property

    Public Property ValidoIRRF() As Short
        Get
            ValidoIRRF = mValidoIRRF
        End Get
        Set(ByVal pValue As Short)
            mValidoIRRF = pValue
        End Set
    End Property

    Public Property IRRFLimiteIdade() As Short
        Get
            IRRFLimiteIdade = mIRRFLimiteIdade
        End Get
        Set(ByVal pValue As Short)
            mIRRFLimiteIdade = pValue
        End Set
    End Property

    Public Property ValidoSF() As Short
        Get
            ValidoSF = mValidoSF
        End Get
        Set(ByVal pValue As Short)
            mValidoSF = pValue
        End Set
    End Property

    Public Property SFLimiteIdade() As Short
        Get
            SFLimiteIdade = mSFLimiteIdade
        End Get
        Set(ByVal pValue As Short)
            mSFLimiteIdade = pValue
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
        ' Closing the earlier set first means a repeated MontaSet replaces it rather than leaving
        ' it open.
        If Not mvarDset Is Nothing Then
            mvarDset.Close()
            mvarDset = Nothing
        End If
        xSQL = "SELECT * FROM TIPO_DEPEND"
        ' With TotalSet the whole table is read in key order and mTipoDepend is not used.
        ' Otherwise at most the one row of that key is read.
        If mvarTotalSet Then
            xSQL = xSQL & " ORDER BY tdpTipoDepend"
            mvarDset = fAbreParam(fConexao(mvarCn), xSQL)
        Else
            xSQL = xSQL & " WHERE tdpTipoDepend = ?"
            ' When the key is not in the table, the set is empty and Retorno becomes 1.
            mvarDset = fAbreParam(fConexao(mvarCn), xSQL, mTipoDepend)
        End If
        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If
        sMoveDados()
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "oTipoDepend: MontaSet")
        mvarRetorno = 2
    End Sub

    ''' <summary>
    ''' After the last row Retorno is 1 and the fields keep that row's values. In single-key mode
    ''' the first call already gives 1.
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

    ''' <summary>True when the row of the key exists.</summary>
    Public Function BuscaChave() As Boolean
        Dim xDset As ADODB.Recordset
        On Error GoTo TrataErro
        ' Only the key column is fetched, because only whether a row exists matters here.
        xDset = fAbreParam(fConexao(mvarCn), "SELECT tdpTipoDepend FROM TIPO_DEPEND WHERE tdpTipoDepend = ?", mTipoDepend)
        BuscaChave = Not xDset.EOF
        xDset.Close()
        Exit Function
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "oTipoDepend: BuscaChave")
        ' An error reads as not found, so Salva then answers 45 in mode 2 and attempts an insert
        ' in any other mode.
        BuscaChave = False
    End Function

    ''' <summary>
    ''' pModo 1 inserts (Retorno 15 when the key already exists), 2 updates (Retorno 45 when it does
    ''' not); any other mode inserts or updates as the key is found. Retorno 0 saved, 2 error.
    ''' </summary>
    Public Sub Salva(ByVal pModo As Short)
        Dim xExiste As Boolean
        On Error GoTo TrataErro
        ' The existence check runs before any write. For example, pModo 1 with the key found gives
        ' 15 and writes nothing, while pModo 0 with the key found runs the UPDATE.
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
            ' The key is passed last because its ? comes after the five SET marks. All six values
            ' follow the order of the marks.
            sExecParam(fConexao(mvarCn), "UPDATE TIPO_DEPEND SET tdpDescTpDepend = ?, tdpValidoIRRF = ?, tdpIRRFLimiteIdade = ?, tdpValidoSF = ?, tdpSFLimiteIdade = ? WHERE tdpTipoDepend = ?", mDescTpDepend, mValidoIRRF, mIRRFLimiteIdade, mValidoSF, mSFLimiteIdade, mTipoDepend)
        Else
            ' The values follow the order of the column list, with the key first.
            sExecParam(fConexao(mvarCn), "INSERT INTO TIPO_DEPEND (tdpTipoDepend, tdpDescTpDepend, tdpValidoIRRF, tdpIRRFLimiteIdade, tdpValidoSF, tdpSFLimiteIdade) VALUES (?, ?, ?, ?, ?, ?)", mTipoDepend, mDescTpDepend, mValidoIRRF, mIRRFLimiteIdade, mValidoSF, mSFLimiteIdade)
        End If
        mvarRetorno = 0
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "oTipoDepend: Salva")
        mvarRetorno = 2
    End Sub

    ''' <summary>
    ''' Reads by column name from the SELECT * of MontaSet, so TIPO_DEPEND must keep these six
    ''' names. Retorno becomes 0 only after all of them are copied.
    ''' </summary>
    Private Sub sMoveDados()
        On Error GoTo TrataErro
        ' The "" & prefix keeps the result a String even when the column holds no value.
        mTipoDepend = "" & mvarDset.Fields("tdpTipoDepend").Value
        mDescTpDepend = "" & mvarDset.Fields("tdpDescTpDepend").Value
        mValidoIRRF = fValorCampo(mvarDset.Fields("tdpValidoIRRF").Value, True)
        mIRRFLimiteIdade = fValorCampo(mvarDset.Fields("tdpIRRFLimiteIdade").Value, True)
        mValidoSF = fValorCampo(mvarDset.Fields("tdpValidoSF").Value, True)
        mSFLimiteIdade = fValorCampo(mvarDset.Fields("tdpSFLimiteIdade").Value, True)

        mvarRetorno = 0
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "oTipoDepend: MoveDados")
        mvarRetorno = 2
    End Sub


    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        ' Errors are ignored so that the reference is still cleared when Close fails.
        On Error Resume Next
        If Not mvarDset Is Nothing Then
            mvarDset.Close()
        End If
        mvarDset = Nothing
        GC.SuppressFinalize(Me)
    End Sub
End Class

