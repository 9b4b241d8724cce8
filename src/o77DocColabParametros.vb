Option Strict Off
Option Explicit On

Imports VBLibrary

''' <summary>
''' The file types of the collaborator documents and the viewer program that opens each
''' (DOCUMENTO_PARAMETROS). MontaSet reads every type; the document screen tries them in that order.
''' </summary>
Friend Class o77DocColabParametros
    Implements IDisposable

    ''' <summary>
    ''' Connection handed to fConexao for each query; set through BD.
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
    ''' False unless TotalSet is set, so by default MontaSet asks only for the row of TipoArquivo.
    ''' </summary>
    Private mvarTotalSet As Boolean
    Private mvarTipoBanco As Short = -1

    ''' <summary>
    ''' Also the key of the single-row read, so set TipoArquivo before calling MontaSet with
    ''' TotalSet False.
    ''' </summary>
    Private mTipoArquivo As String = ""
    Private mProgramaVisualizador As String = ""


    Public Property TipoArquivo() As String
        Get
            TipoArquivo = mTipoArquivo
        End Get
        Set(ByVal pValue As String)
            mTipoArquivo = pValue
        End Set
    End Property

    Public Property ProgramaVisualizador() As String
        Get
            ProgramaVisualizador = mProgramaVisualizador
        End Get
        Set(ByVal pValue As String)
            mProgramaVisualizador = pValue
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
        If Not mvarDset Is Nothing Then
            mvarDset.Close()
            mvarDset = Nothing
        End If
        xSQL = "SELECT * FROM DOCUMENTO_PARAMETROS"
        ' With TotalSet True, every type comes back ordered by TipoArquivo. Otherwise the WHERE
        ' uses the current TipoArquivo as a parameter, so a blank TipoArquivo finds only a row
        ' whose type is blank.
        If mvarTotalSet Then
            xSQL = xSQL & " ORDER BY TipoArquivo"
            mvarDset = fAbreParam(fConexao(mvarCn), xSQL)
        Else
            xSQL = xSQL & " WHERE TipoArquivo = ?"
            mvarDset = fAbreParam(fConexao(mvarCn), xSQL, mTipoArquivo)
        End If
        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If
        sMoveDados()
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "o77DocColabParametros: MontaSet")
        mvarRetorno = 2
    End Sub

    Public Sub LeProximo()
        ' Errors here are dropped, not passed to CR_TrataErros.
        On Error Resume Next
        ' Before the first MontaSet there is no recordset; Retorno 1 ends the caller's loop.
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
    ''' Reads the SELECT * row by column name; "" &amp; turns a Null into a blank string.
    ''' </summary>
    Private Sub sMoveDados()
        On Error GoTo TrataErro
        mTipoArquivo = "" & mvarDset.Fields("TipoArquivo").Value
        mProgramaVisualizador = "" & mvarDset.Fields("programaVisualizador").Value

        mvarRetorno = 0
        Exit Sub
TrataErro:
        ' On failure, TipoArquivo may already hold the new row while ProgramaVisualizador keeps
        ' the previous one.
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "o77DocColabParametros: MoveDados")
        mvarRetorno = 2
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

