Option Strict Off
Option Explicit On

Imports VBLibrary

''' <summary>
''' The training courses a job asks for (CES_CARGO_TREINAMENTO), with each course's title and kind
''' (lecture, induction ...) from TRN_CURSO. MontaSetEsp reads every course of CodEmpresa and CodCargo
''' (TotalSet True) or only the course CodEmpCurso/CodCurso.
''' </summary>
Friend Class o76TreinDoCargo
    Implements IDisposable

    ''' <summary>
    ''' Connection set through BD. MontaSetEsp opens its query on it through fConexao.
    ''' </summary>
    Private mvarCn As ADODB.Connection
    ''' <summary>
    ''' The set that MontaSetEsp opens and LeProximo walks. sMoveDados copies its current row into
    ''' the fields.
    ''' </summary>
    Private mvarDset As ADODB.Recordset
    ''' <summary>
    ''' 0 when a course was loaded, 1 when there is no course or the set has ended, 2 on error.
    ''' </summary>
    Private mvarRetorno As Short
    ''' <summary>
    ''' It starts False, so unless TotalSet is set, MontaSetEsp looks up only the single course
    ''' CodEmpCurso/CodCurso.
    ''' </summary>
    Private mvarTotalSet As Boolean
    Private mvarTipoBanco As Short = -1

    Private mCodEmpresa As String = ""
    Private mCodCargo As String = ""
    Private mCodEmpCurso As String = ""
    Private mCodCurso As String = ""
    Private mTituloCurso As String = ""
    Private mTreinamento As Short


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

    Public Property CodEmpCurso() As String
        Get
            CodEmpCurso = mCodEmpCurso
        End Get
        Set(ByVal pValue As String)
            mCodEmpCurso = pValue
        End Set
    End Property

    Public Property CodCurso() As String
        Get
            CodCurso = mCodCurso
        End Get
        Set(ByVal pValue As String)
            mCodCurso = pValue
        End Set
    End Property

    Public Property TituloCurso() As String
        Get
            TituloCurso = mTituloCurso
        End Get
        Set(ByVal pValue As String)
            mTituloCurso = pValue
        End Set
    End Property

    Public Property Treinamento() As Short
        Get
            Treinamento = mTreinamento
        End Get
        Set(ByVal pValue As Short)
            mTreinamento = pValue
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

    ''' <summary>True: MontaSet reads every row of the set (CodEmpresa, CodCargo, CodEmpCurso); False: only the row of the key.</summary>
    Public WriteOnly Property TotalSet() As Boolean
        Set(ByVal pValue As Boolean)
            mvarTotalSet = pValue
        End Set
    End Property

    Public Sub LeProximo()
        ' Once EOF is reached, a further MoveNext raises an error. Resume Next skips it and
        ' Retorno stays 1, so a loop that runs while Retorno is 0 ends cleanly.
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
        mCodEmpresa = "" & mvarDset.Fields("CodEmpresa").Value
        mCodCargo = "" & mvarDset.Fields("CodCargo").Value
        mCodEmpCurso = "" & mvarDset.Fields("CodEmpCurso").Value
        mCodCurso = "" & mvarDset.Fields("CodCurso").Value
        ' Title and kind come from the joined TRN_CURSO columns, read under their crs names.
        mTituloCurso = "" & mvarDset.Fields("crsTituloCurso").Value
        mTreinamento = fValorCampo(mvarDset.Fields("crsTreinamento").Value, True)

        mvarRetorno = 0
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "o76TreinDoCargo: MoveDados")
        mvarRetorno = 2
    End Sub

    Public Sub MontaSetEsp()
        Dim xSQL As String
        On Error GoTo TrataErro
        If Not mvarDset Is Nothing Then
            mvarDset.Close()
            mvarDset = Nothing
        End If
        ' The LEFT JOIN keeps a course of the job even when TRN_CURSO has no matching entry; its
        ' crs columns are then null. Both branches extend this shared base and bind CodEmpresa and
        ' CodCargo first.
        xSQL = "SELECT CES_CARGO_TREINAMENTO.*, crsTituloCurso, crsTreinamento FROM CES_CARGO_TREINAMENTO LEFT JOIN TRN_CURSO ON crsCodEmpresa = CodEmpCurso AND crsCodCurso = CodCurso WHERE CodEmpresa = ? AND CodCargo = ?"
        If Not mvarTotalSet Then
            ' The course filter follows the job filter, so the parameters run company, job, course
            ' company, course. No ORDER BY is added for the single-course lookup.
            mvarDset = fAbreParam(fConexao(mvarCn), xSQL & " AND CodEmpCurso = ? AND CodCurso = ?", mCodEmpresa, mCodCargo, mCodEmpCurso, mCodCurso)
        Else
            ' The whole list is sorted by course company and then course, so LeProximo returns the
            ' courses in that order.
            mvarDset = fAbreParam(fConexao(mvarCn), xSQL & " ORDER BY CodEmpCurso, CodCurso", mCodEmpresa, mCodCargo)
        End If
        ' When nothing is found, the fields keep their previous values and Retorno is 1.
        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If
        sMoveDados()
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "o76TreinDoCargo: MontaSetEsp")
        mvarRetorno = 2
    End Sub

    ''' <summary>
    ''' Closes only the recordset field; the connection set through BD is not closed.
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

