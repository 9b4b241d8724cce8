Option Strict Off
Option Explicit On

Imports VBLibrary

''' <summary>
''' The lines of one part of a candidate's curriculum (a table PESSOA_CV_*, columns <prefix>CodPessoa,
''' <prefix>NroSeql, <prefix>Observacao), kept as free text. With TotalSet True MontaSet reads every
''' line of CodPessoa in order. Each part (o76CVCurso, o76CVFormacao …) names its table and prefix.
''' </summary>
Friend MustInherit Class o76CVLinhas
    Implements IDisposable

    ''' <summary>
    ''' Table name and column prefix are fixed for each subclass and are spliced into the SQL text
    ''' itself, while key values go in as ? parameters; with o76CVCurso the prefix "cvc" gives the
    ''' columns cvcCodPessoa, cvcNroSeql and cvcObservacao.
    ''' </summary>
    Private ReadOnly mTabela As String
    Private ReadOnly mPrefixo As String
    ''' <summary>
    ''' Class name put into the error messages, so a failure reads for example "o76CVCurso:
    ''' MontaSet".
    ''' </summary>
    Private ReadOnly mNomeClasse As String

    ''' <summary>
    ''' The connection comes from the caller through BDConexao and Dispose leaves it open; only
    ''' mvarDset belongs to this object, and it stays open between MontaSet and the LeProximo calls
    ''' that walk it.
    ''' </summary>
    Private mvarCn As ADODB.Connection
    Private mvarDset As ADODB.Recordset
    Private mvarRetorno As Short
    Private mvarTotalSet As Boolean
    Private mvarTipoBanco As Short = -1

    Private mCodPessoa As Integer
    ''' <summary>
    ''' Held as Short, so a stored sequence above 32767 fails the conversion in sMoveDados and sets
    ''' Retorno to 2.
    ''' </summary>
    Private mNroSeql As Short
    Private mObservacao As String = ""

    Protected Sub New(ByVal pTabela As String, ByVal pPrefixo As String, ByVal pNomeClasse As String)
        mTabela = pTabela
        mPrefixo = pPrefixo
        mNomeClasse = pNomeClasse
    End Sub


    Public Property CodPessoa() As Integer
        Get
            CodPessoa = mCodPessoa
        End Get
        Set(ByVal pValue As Integer)
            mCodPessoa = pValue
        End Set
    End Property

    Public Property NroSeql() As Short
        Get
            NroSeql = mNroSeql
        End Get
        Set(ByVal pValue As Short)
            mNroSeql = pValue
        End Set
    End Property

    Public Property Observacao() As String
        Get
            Observacao = mObservacao
        End Get
        Set(ByVal pValue As String)
            mObservacao = pValue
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

    ''' <summary>True: MontaSet reads every row of the set (CodPessoa); False: only the row of the key.</summary>
    Public WriteOnly Property TotalSet() As Boolean
        Set(ByVal pValue As Boolean)
            mvarTotalSet = pValue
        End Set
    End Property

    ''' <summary>Opens the rows and loads the first; Retorno 0 loaded, 1 none, 2 error.</summary>
    Public Sub MontaSet()
        Dim xSQL As String
        On Error GoTo TrataErro
        ' A new MontaSet first closes the set left by the previous call, so one object can be
        ' reused for another person or key.
        If Not mvarDset Is Nothing Then
            mvarDset.Close()
            mvarDset = Nothing
        End If
        xSQL = "SELECT * FROM " & mTabela
        If mvarTotalSet Then
            xSQL = xSQL & " WHERE " & mPrefixo & "CodPessoa = ?"
            xSQL = xSQL & " ORDER BY " & mPrefixo & "CodPessoa, " & mPrefixo & "NroSeql"
            mvarDset = fAbreParam(fConexao(mvarCn), xSQL, mCodPessoa)
        Else
            xSQL = xSQL & " WHERE " & mPrefixo & "CodPessoa = ? AND " & mPrefixo & "NroSeql = ?"
            ' The values after the SQL fill the ? marks in the order they appear, so this
            ' single-row read needs both CodPessoa and NroSeql set beforehand.
            mvarDset = fAbreParam(fConexao(mvarCn), xSQL, mCodPessoa, mNroSeql)
        End If
        ' On an empty result the properties keep the values they had before, including the key
        ' that was searched; Retorno 1 is the only sign that nothing loaded.
        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If
        sMoveDados()
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, mNomeClasse & ": MontaSet")
        mvarRetorno = 2
    End Sub

    Public Sub LeProximo()
        ' Errors here are passed over: after MontaSet found nothing the set is already at EOF,
        ' MoveNext raises, execution goes on and the EOF test still gives Retorno 1.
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
        mCodPessoa = fValorCampo(mvarDset.Fields(mPrefixo & "CodPessoa").Value, True)
        mNroSeql = fValorCampo(mvarDset.Fields(mPrefixo & "NroSeql").Value, True)
        ' Concatenating with "" turns the value into a String, so a null note reads as an empty
        ' one.
        mObservacao = "" & mvarDset.Fields(mPrefixo & "Observacao").Value

        mvarRetorno = 0
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, mNomeClasse & ": MoveDados")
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

