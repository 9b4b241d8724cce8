Option Strict Off
Option Explicit On

Imports VBLibrary

''' <summary>
''' The bonuses (gratificacoes) of a salary table in force from a date (GRATIF_VALOR). MontaSet reads the
''' bonuses of CodEmpresa, CodTabela and DataVigencia in code order and loads the first.
''' </summary>
Friend Class oGratValores
    Implements IDisposable

    ''' <summary>
    ''' The caller sets the connection through BD, and each query passes it through fConexao.
    ''' Dispose leaves it open.
    ''' </summary>
    Private mvarCn As ADODB.Connection
    ''' <summary>
    ''' MontaSet fills this recordset and LeProximo walks it, so it stays open between calls until
    ''' the next MontaSet or Dispose.
    ''' </summary>
    Private mvarDset As ADODB.Recordset
    ''' <summary>
    ''' Retorno is 0 when a bonus is loaded, 1 when there is none or the last one was passed, and 2
    ''' when an error was handled.
    ''' </summary>
    Private mvarRetorno As Short
    Private mvarTotalSet As Boolean
    Private mvarTipoBanco As Short = -1

    ''' <summary>
    ''' The three filter fields are inputs of MontaSet, and sMoveDados rewrites them from each row.
    ''' Because the query filters on them, they keep the same values for every row of one set.
    ''' </summary>
    Private mCodEmpresa As String = ""
    Private mCodTabela As String = ""
    ''' <summary>
    ''' The date is held as text: fDataParam converts it for the query, and fDataTexto converts the
    ''' column back when a row is read.
    ''' </summary>
    Private mDataVigencia As String = ""
    ''' <summary>
    ''' This is the ordering column of MontaSet, so each LeProximo moves to the next bonus code.
    ''' </summary>
    Private mCodGratificacao As String = ""
    Private mDenominacao As String = ""
    Private mValorGratificacao As Double


    Public Property CodEmpresa() As String
        Get
            CodEmpresa = mCodEmpresa
        End Get
        Set(ByVal pValue As String)
            mCodEmpresa = pValue
        End Set
    End Property

    Public Property CodTabela() As String
        Get
            CodTabela = mCodTabela
        End Get
        Set(ByVal pValue As String)
            mCodTabela = pValue
        End Set
    End Property

    Public Property DataVigencia() As String
        Get
            DataVigencia = mDataVigencia
        End Get
        Set(ByVal pValue As String)
            mDataVigencia = pValue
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

    Public Property ValorGratificacao() As Double
        Get
            ValorGratificacao = mValorGratificacao
        End Get
        Set(ByVal pValue As Double)
            mValorGratificacao = pValue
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

    ''' <summary>
    ''' Run MontaSet once, then call this while Retorno is 0. It returns 1 without error when
    ''' MontaSet was never run or the last bonus was passed.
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
        mCodEmpresa = "" & mvarDset.Fields("gvlCodEmpresa").Value
        mCodTabela = "" & mvarDset.Fields("gvlCodTabela").Value
        ' The column goes through fDataTexto so that DataVigencia keeps the same text form the
        ' caller uses for the filter.
        mDataVigencia = fDataTexto(mvarDset.Fields("gvlDataVigencia").Value)
        mCodGratificacao = "" & mvarDset.Fields("gvlCodGratificacao").Value
        mDenominacao = "" & mvarDset.Fields("gvlDenominacao").Value
        ' The amount is numeric, so it goes through fValorCampo rather than the "" concatenation
        ' used for the text columns.
        mValorGratificacao = fValorCampo(mvarDset.Fields("gvlValorGratificacao").Value, True)

        mvarRetorno = 0
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "oGratValores: MoveDados")
        mvarRetorno = 2
    End Sub

    Public Sub MontaSet()
        On Error GoTo TrataErro
        ' Closing the previous set lets the same object rerun MontaSet with other keys.
        If Not mvarDset Is Nothing Then
            mvarDset.Close()
            mvarDset = Nothing
        End If
        ' The values are passed in the order of the ? placeholders. For example, company "01",
        ' table "A" and one start date return that table's bonuses in code order; another start
        ' date of the same table gives a separate set.
        mvarDset = fAbreParam(fConexao(mvarCn), "SELECT * FROM GRATIF_VALOR WHERE gvlCodEmpresa = ? AND gvlCodTabela = ? AND gvlDataVigencia = ? ORDER BY gvlCodGratificacao", mCodEmpresa, mCodTabela, fDataParam(mDataVigencia))
        ' When the table has no bonuses for that date, Retorno is 1 and the fields keep the
        ' caller's filter values.
        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If
        sMoveDados()
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "oGratValores: MontaSet")
        mvarRetorno = 2
    End Sub

    ''' <summary>
    ''' Only the recordset is closed; the connection belongs to the caller.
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

