Option Strict Off
Option Explicit On

Imports VBLibrary

''' <summary>
''' The people selected for the exit interview of a rescission month (SELECAO_RESCISAO), with their
''' registration number and name (MATRICULA_EXTERNA). MontaSet(company) lists, in registration order, the
''' non-candidates of the company selected for CompetRescisao (yyyymm), narrowed by NroFilial,
''' CodAgrupMatric, IdSelecao and CodPessoa when those are given (non-zero / not blank).
''' </summary>
Friend Class oSelecRescisao
    Implements IDisposable

    ''' <summary>
    ''' Connection set through BD. Each query passes it to fConexao, which supplies the connection
    ''' the query runs on.
    ''' </summary>
    Private mvarCn As ADODB.Connection
    ''' <summary>
    ''' MontaSet opens this set and LeProximo walks it. It stays open after the last row until the
    ''' next MontaSet or Dispose closes it.
    ''' </summary>
    Private mvarDset As ADODB.Recordset
    ''' <summary>
    ''' Status of the last read: 0 means a row was copied into the fields, 1 means there was no row,
    ''' and 2 means an error was reported through CR_TrataErros.
    ''' </summary>
    Private mvarRetorno As Short
    Private mvarTotalSet As Boolean
    Private mvarTipoBanco As Short = -1

    Private mNroFilial As Short
    Private mCodAgrupMatric As String = ""
    Private mCompetRescisao As String = ""
    Private mIdSelecao As String = ""
    ''' <summary>
    ''' This is both an optional filter of MontaSet and an output of each row read.
    ''' </summary>
    Private mCodPessoa As Integer
    Private mNroMatrExterno As Integer
    Private mNomeExtenso As String = ""


    Public Property NroFilial() As Short
        Get
            NroFilial = mNroFilial
        End Get
        Set(ByVal pValue As Short)
            mNroFilial = pValue
        End Set
    End Property

    Public Property CodAgrupMatric() As String
        Get
            CodAgrupMatric = mCodAgrupMatric
        End Get
        Set(ByVal pValue As String)
            mCodAgrupMatric = pValue
        End Set
    End Property

    Public Property CompetRescisao() As String
        Get
            CompetRescisao = mCompetRescisao
        End Get
        Set(ByVal pValue As String)
            mCompetRescisao = pValue
        End Set
    End Property

    Public Property IdSelecao() As String
        Get
            IdSelecao = mIdSelecao
        End Get
        Set(ByVal pValue As String)
            mIdSelecao = pValue
        End Set
    End Property

    Public Property CodPessoa() As Integer
        Get
            CodPessoa = mCodPessoa
        End Get
        Set(ByVal pValue As Integer)
            mCodPessoa = pValue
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

    Public Property NomeExtenso() As String
        Get
            NomeExtenso = mNomeExtenso
        End Get
        Set(ByVal pValue As String)
            mNomeExtenso = pValue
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

    ''' <summary>Kept for the callers; MontaSet always reads the whole selection that the filters give.</summary>
    Public WriteOnly Property TotalSet() As Boolean
        Set(ByVal pValue As Boolean)
            mvarTotalSet = pValue
        End Set
    End Property

    ''' <summary>
    ''' Calling this before MontaSet gives Retorno 1. After the last row Retorno is 1 and the fields
    ''' keep the values of that last row.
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

    ''' <summary>
    ''' Copies the current row by the column names of MontaSet's SELECT, so a column renamed there
    ''' must be renamed here too. Retorno becomes 0 only after all three values are copied.
    ''' </summary>
    Private Sub sMoveDados()
        On Error GoTo TrataErro
        mCodPessoa = fValorCampo(mvarDset.Fields("rscCodPessoa").Value, True)
        mNroMatrExterno = fValorCampo(mvarDset.Fields("mteNroMatrExterno").Value, True)
        ' The "" & prefix keeps the result a String even when the column holds no value.
        mNomeExtenso = "" & mvarDset.Fields("mteNomeExtenso").Value

        mvarRetorno = 0
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "oSelecRescisao: MoveDados")
        mvarRetorno = 2
    End Sub

    Public Sub MontaSet(ByVal pCodEmpresa As String)
        Dim xSQL As String
        Dim xValores As New List(Of Object)
        On Error GoTo TrataErro
        ' An earlier set is closed first, so calling MontaSet again replaces it instead of leaving
        ' it open.
        If Not mvarDset Is Nothing Then
            mvarDset.Close()
            mvarDset = Nothing
        End If
        xSQL = "SELECT rscCodPessoa, mteNroMatrExterno, mteNomeExtenso FROM SELECAO_RESCISAO, MATRICULA_EXTERNA"
        ' The ? marks are positional. Each condition is appended together with its value, so
        ' xValores keeps the order of the marks. With NroFilial 3 and the other filters empty, the
        ' values are the company, the competence and then 3.
        xSQL = xSQL & " WHERE mteCodPessoa = rscCodPessoa AND mteCandidato = 0 AND mteCodEmpresa = ? AND rscCompetRescisao = ?"
        xValores.Add(pCodEmpresa)
        ' Val turns the text into a number. Blank text gives 0, and text such as "12ab" gives 12.
        xValores.Add(Val(mCompetRescisao))
        If mNroFilial <> 0 Then
            xSQL = xSQL & " AND mteNroFilial = ?"
            xValores.Add(mNroFilial)
        End If
        If Trim(mCodAgrupMatric) <> "" Then
            xSQL = xSQL & " AND mteCodAgrupMatr = ?"
            xValores.Add(mCodAgrupMatric)
        End If
        If Trim(mIdSelecao) <> "" Then
            xSQL = xSQL & " AND rscIdSelecao = ?"
            xValores.Add(mIdSelecao)
        End If
        ' sMoveDados overwrites mCodPessoa with each row it reads. A later MontaSet on the same
        ' object is therefore narrowed to the last person read, unless CodPessoa is set to 0
        ' first.
        If mCodPessoa <> 0 Then
            xSQL = xSQL & " AND rscCodPessoa = ?"
            xValores.Add(mCodPessoa)
        End If
        mvarDset = fAbreParam(fConexao(mvarCn), xSQL & " ORDER BY mteNroMatrExterno", xValores.ToArray())
        ' With no rows, Retorno is 1 and the fields keep their earlier values.
        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If
        sMoveDados()
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "oSelecRescisao: MontaSet")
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

