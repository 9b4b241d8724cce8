Option Strict Off
Option Explicit On

Imports VBLibrary

''' <summary>
''' One medical exam of EXAME_MEDICO (per company), read for its name.
''' </summary>
Friend Class oExmMedicoPC
    Implements IDisposable

    ''' <summary>
    ''' The caller supplies the connection through BD, and every query passes it through fConexao.
    ''' Dispose does not close it, so the connection stays with whoever set it.
    ''' </summary>
    Private mvarCn As ADODB.Connection
    ''' <summary>
    ''' MontaSet opens this recordset and leaves it open so that LeProximo can walk the same rows
    ''' afterwards. The next MontaSet or Dispose closes it.
    ''' </summary>
    Private mvarDset As ADODB.Recordset
    ''' <summary>
    ''' Retorno is 0 when a row is loaded into the fields, 1 when there is no row or the last row
    ''' was passed, and 2 when an error was handled. Before any call it is 0, the same value as
    ''' success.
    ''' </summary>
    Private mvarRetorno As Short
    Private mvarTotalSet As Boolean
    Private mvarTipoBanco As Short = -1

    ''' <summary>
    ''' The key fields are inputs of MontaSet and outputs of sMoveDados, so after each read they
    ''' hold the loaded row's values in place of what the caller set.
    ''' </summary>
    Private mCodEmpresa As String = ""
    Private mCodExameMedico As String = ""
    Private mDenominacao As String = ""


    Public Property CodEmpresa() As String
        Get
            CodEmpresa = mCodEmpresa
        End Get
        Set(ByVal pValue As String)
            mCodEmpresa = pValue
        End Set
    End Property

    Public Property CodExameMedico() As String
        Get
            CodExameMedico = mCodExameMedico
        End Get
        Set(ByVal pValue As String)
            mCodExameMedico = pValue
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
        ' Closing the earlier set first lets MontaSet run again on the same object with new keys.
        If Not mvarDset Is Nothing Then
            mvarDset.Close()
            mvarDset = Nothing
        End If
        xSQL = "SELECT * FROM EXAME_MEDICO"
        ' With TotalSet only the company filters the rows, ordered by exam code; otherwise both
        ' key parts filter. For example, CodEmpresa "01" with TotalSet True returns every exam of
        ' company 01 in code order.
        If mvarTotalSet Then
            xSQL = xSQL & " WHERE exmCodEmpresa = ?"
            xSQL = xSQL & " ORDER BY exmCodEmpresa, exmCodExameMedico"
            mvarDset = fAbreParam(fConexao(mvarCn), xSQL, mCodEmpresa)
        Else
            xSQL = xSQL & " WHERE exmCodEmpresa = ? AND exmCodExameMedico = ?"
            mvarDset = fAbreParam(fConexao(mvarCn), xSQL, mCodEmpresa, mCodExameMedico)
        End If
        ' On an empty result the fields keep the values the caller set, and Retorno is 1.
        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If
        sMoveDados()
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "oExmMedicoPC: MontaSet")
        mvarRetorno = 2
    End Sub

    ''' <summary>
    ''' Call MontaSet first, then repeat LeProximo while Retorno is 0; it returns 1 when no set is
    ''' open or the last row was passed. Errors here are not sent to CR_TrataErros.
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
        ' Concatenating with "" turns a Null column into an empty string instead of raising an
        ' error.
        mCodEmpresa = "" & mvarDset.Fields("exmCodEmpresa").Value
        mCodExameMedico = "" & mvarDset.Fields("exmCodExameMedico").Value
        mDenominacao = "" & mvarDset.Fields("exmDenominacao").Value

        mvarRetorno = 0
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "oExmMedicoPC: MoveDados")
        mvarRetorno = 2
    End Sub


    ''' <summary>
    ''' Only the recordset is closed here; the connection from BD stays open for its owner.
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

