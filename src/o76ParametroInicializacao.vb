' Reads and appends rows of the PARAMETRO_INSTALACAO table, where each row holds a sequence
' number, a parameter name and its content. Abre runs a query ordered by parInsNroSequencial and
' copies the first row into the NroParam, NomeParam and Conteudo properties. LeProximo then
' advances the same recordset, so Abre must run before it. Salva inserts whatever those properties
' currently hold. Every call reports its outcome through Retorno instead of raising errors.
Option Strict Off
Option Explicit On

Imports ADODB
Friend Class o76ParametroInicializacao
    Implements System.IDisposable

    ''' <summary>
    ''' Exposed through BDConexao, but Salva, Abre and LeProximo do not read it: Salva and Abre run
    ''' on CR77LibLogin.HSIS.BDConexao, and LeProximo uses the recordset that Abre opened.
    ''' </summary>
    Private mvarCn As ADODB.Connection 'local copy
    Private mvarDset As ADODB.Recordset
    Private mvarBDClasse As Short

    Private mvarParNroSeq As Short
    Private mvarNomeParam As String
    Private mvarParConteudo As String
    ''' <summary>
    ''' Outcome of the last call: 0 for success, 1 when Abre or LeProximo find no row, 2 for an
    ''' error in Salva or Abre, and -1 for an error in LeProximo.
    ''' </summary>
    Private mvarRetorno As Short

    Public Property BDConexao() As ADODB.Connection
        Get
            BDConexao = mvarCn
        End Get
        Set(ByVal Value As ADODB.Connection)
            mvarCn = Value
        End Set
    End Property

    Public WriteOnly Property BDClasse() As Short
        Set(ByVal Value As Short)
            mvarBDClasse = Value
        End Set
    End Property

    Public ReadOnly Property Retorno() As Short
        Get
            Retorno = mvarRetorno
        End Get
    End Property


    Public Property NomeParam() As String
        Get
            NomeParam = mvarNomeParam
        End Get
        Set(ByVal Value As String)
            mvarNomeParam = Value
        End Set
    End Property


    Public Property NroParam() As Short
        Get
            NroParam = mvarParNroSeq
        End Get
        Set(ByVal Value As Short)
            mvarParNroSeq = Value
        End Set
    End Property


    Public Property Conteudo() As String
        Get
            Conteudo = mvarParConteudo
        End Get
        Set(ByVal Value As String)
            mvarParConteudo = Value
        End Set
    End Property

    '*******************************************************
    ' Salva o registro atual no banco de dados (incluindo)
    '*******************************************************
    Public Sub Salva()

        On Error GoTo TrataErro

        Dim sSQL As String

        sSQL = "INSERT INTO PARAMETRO_INSTALACAO"
        sSQL = sSQL & "(parInsNroSequencial,parInsNomeParametro,parInsConteudoParam)"
        sSQL = sSQL & "VALUES("
        sSQL = sSQL & CStr(Me.mvarParNroSeq) & ","
        ' Single quotes are doubled so each value stays inside its SQL literal; for example, a
        ' name of a'b is written as 'a''b'.
        sSQL = sSQL & "'" & Replace(Me.mvarNomeParam, "'", "''") & "',"
        sSQL = sSQL & "'" & Replace(Me.mvarParConteudo, "'", "''") & "')"

        CR77LibLogin.HSIS.BDConexao.Execute(sSQL)

        mvarRetorno = 0

        Exit Sub

TrataErro:

        Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: Salva", 0)

        mvarRetorno = 2

    End Sub

    '*******************************************************
    ' Abre o DataSet com os dados do Parameteroo
    '*******************************************************
    Public Sub Abre()
        On Error GoTo TrataErro

        Dim sSQL As String

        sSQL = "SELECT * FROM PARAMETRO_INSTALACAO "
        sSQL = sSQL & " ORDER BY parInsNroSequencial"

        ' A recordset left open by an earlier Abre is closed before it is replaced, so calling
        ' Abre again restarts reading from the first row.
        If Not mvarDset Is Nothing AndAlso mvarDset.State <> ObjectStateEnum.adStateClosed Then mvarDset.Close()

        mvarDset = CR77LibLogin.HSIS.BDConexao.Execute(sSQL, , 0)

        If mvarDset.EOF Then

            mvarRetorno = 1

            Exit Sub

        Else

            mvarParNroSeq = mvarDset.Fields("parInsNroSequencial").Value

            ' Concatenating with an empty string turns a DBNull column into an empty string; the
            ' content is also trimmed, but the name is not.
            mvarNomeParam = "" & mvarDset.Fields("parInsNomeParametro").Value

            mvarParConteudo = Trim("" & mvarDset.Fields("parInsConteudoParam").Value)

            mvarRetorno = 0

        End If

        Exit Sub

TrataErro:

        ' Unlike in Salva, errors here are not shown to the user, so the caller must check
        ' Retorno.
        mvarRetorno = 2

    End Sub
    '*******************************************************
    ' Lê o próximo registro do DataSet
    '*******************************************************    
    Public Sub LeProximo()

        On Error GoTo TrataErro

        ' Relies on mvarDset having been opened by Abre; if Abre was never called, MoveNext raises
        ' an error and Retorno becomes -1.
        mvarDset.MoveNext()

        If mvarDset.EOF Then

            mvarRetorno = 1

        Else

            mvarParNroSeq = mvarDset.Fields("parInsNroSequencial").Value

            mvarNomeParam = "" & mvarDset.Fields("parInsNomeParametro").Value

            mvarParConteudo = Trim("" & mvarDset.Fields("parInsConteudoParam").Value)

            mvarRetorno = 0

        End If

        Exit Sub

TrataErro:

        mvarRetorno = -1

    End Sub
    Private Sub Class_Initialize_VB6()
        On Error Resume Next

        mvarDset = Nothing

    End Sub
    Private Sub Class_Terminate_VB6()
        On Error Resume Next

        ' On Error Resume Next lets this run even when mvarDset is Nothing or already closed.
        mvarDset.Close()

        mvarDset = Nothing

    End Sub
    Public Sub New()
        MyBase.New()
        mvarNomeParam = ""
        mvarParConteudo = ""
        Class_Initialize_VB6()
    End Sub
    Protected Overrides Sub Finalize()
        Class_Terminate_VB6()
        MyBase.Finalize()
    End Sub

    Public Overloads Sub Dispose() Implements System.IDisposable.Dispose
        Dispose(False)
        ' Dispose has already run Class_Terminate_VB6, so the finalizer is suppressed to keep it
        ' from running a second time.
        GC.SuppressFinalize(Me)
    End Sub

    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        Class_Terminate_VB6()
    End Sub
End Class
