Option Strict Off
Option Explicit On

Imports VBLibrary

''' <summary>
''' A job of the job register (CES_CARGO): name and CBO occupation code. With TotalSet False MontaSet reads
''' the job CodCargo of CodEmpresa; with True every job of CodEmpresa in code order.
''' </summary>
Friend Class o76CadCargos
    Implements IDisposable

    ''' <summary>
    ''' Set from outside through BD; Dispose closes only mvarDset and never this connection, so the
    ''' caller keeps ownership of it.
    ''' </summary>
    Private mvarCn As ADODB.Connection
    ''' <summary>
    ''' Cursor shared by MontaSet, LeProximo and sMoveDados: MontaSet opens it, LeProximo walks it
    ''' and sMoveDados copies its current row into the fields below.
    ''' </summary>
    Private mvarDset As ADODB.Recordset
    Private mvarRetorno As Short
    Private mvarTotalSet As Boolean
    Private mvarTipoBanco As Short = -1

    Private mCodEmpresa As String = ""
    Private mCodCargo As String = ""
    Private mDenominacao As String = ""
    Private mCodCBO As String = ""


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

    Public Property Denominacao() As String
        Get
            Denominacao = mDenominacao
        End Get
        Set(ByVal pValue As String)
            mDenominacao = pValue
        End Set
    End Property

    Public Property CodCBO() As String
        Get
            CodCBO = mCodCBO
        End Get
        Set(ByVal pValue As String)
            mCodCBO = pValue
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
            ' Closing the previous set first lets the same object be reused for another company or
            ' job without leaving the earlier cursor open.
            mvarDset.Close()
            mvarDset = Nothing
        End If
        xSQL = "SELECT * FROM CES_CARGO"
        If mvarTotalSet Then
            xSQL = xSQL & " WHERE CodEmpresa = ?"
            ' CodEmpresa is fixed by the WHERE, so the rows come back in CodCargo order.
            xSQL = xSQL & " ORDER BY CodEmpresa, CodCargo"
            mvarDset = fAbreParam(fConexao(mvarCn), xSQL, mCodEmpresa)
        Else
            xSQL = xSQL & " WHERE CodEmpresa = ? AND CodCargo = ?"
            ' Each value after the SQL fills the next ? in turn, so reordering the WHERE terms
            ' means reordering these arguments too.
            mvarDset = fAbreParam(fConexao(mvarCn), xSQL, mCodEmpresa, mCodCargo)
        End If
        ' When no row matches, Retorno becomes 1 and the properties still hold the key that was
        ' searched and the values of any earlier row.
        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If
        ' Retorno 0 is set only inside sMoveDados, so a found row whose copy fails still ends with
        ' 2.
        sMoveDados()
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "o76CadCargos: MontaSet")
        mvarRetorno = 2
    End Sub

    Public Sub LeProximo()
        ' Errors are passed over here; when it is called after the last row, MoveNext at EOF
        ' raises, the next lines still run and Retorno stays 1.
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
        ' Concatenating with "" turns each value into a String, so a null column reads as an empty
        ' string.
        mCodEmpresa = "" & mvarDset.Fields("CodEmpresa").Value
        mCodCargo = "" & mvarDset.Fields("CodCargo").Value
        mDenominacao = "" & mvarDset.Fields("Denominacao").Value
        mCodCBO = "" & mvarDset.Fields("CodCBO").Value

        mvarRetorno = 0
        Exit Sub
' An error midway leaves the fields already copied from the new row and the rest from the previous
' one.
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "o76CadCargos: MoveDados")
        mvarRetorno = 2
    End Sub


    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        ' Errors are ignored so that a failing Close still lets the reference be dropped.
        On Error Resume Next
        If Not mvarDset Is Nothing Then
            mvarDset.Close()
        End If
        mvarDset = Nothing
        GC.SuppressFinalize(Me)
    End Sub
End Class

