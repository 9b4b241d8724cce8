Option Explicit On

Imports ADODB.Recordset
Imports ADODB.Connection

''' <summary>
''' Reads, adds and deletes rows of CST_DISCIPLINA_X_LOTACAO. Every public method reports through
''' Retorno: 0 for success, 1 when there is no set or no more rows, 2 after an error, and 15 from
''' Inclui for one specific database error.
''' </summary>
Friend Class o77CST_DISCIPLINA_X_LOTACAO
    Implements IDisposable

    '-------------------------------------------------------
    Const ctObj As String = "o77CST_DISCIPLINA_X_LOTACAO"

    '==================================================
    Private mCnx As ADODB.Connection   ' Conexão com o banco

    '==================================================
    Private mRst As ADODB.Recordset   ' Recordset de manipulação dos dados da classe

    '==================================================
    Private mRetorno As Short     ' Retorno dos métodos

    '==================================================
    Private mTotalSet As Boolean    ' Acesso ao conjunto completo

    '==================================================
    Private mOrdemSet As Short     ' Ordenacao do conjunto

    '==================================================
    Private mTipoBanco As Short    ' Deve ser definido pela classe

    '==================================================  Atributos da classe
    Private mP_EmpLotac As String
    Private mCodLotacao As String
    Private mcadCodDetAssunto As String
    '==================================================  Atributos da classe

    '==================================================
    Public Property P_EmpLotac() As String
        Get
            P_EmpLotac = mP_EmpLotac
        End Get
        Set(ByVal Value As String)
            mP_EmpLotac = Value
        End Set
    End Property

    Public Property CodLotacao() As String
        Get
            CodLotacao = mCodLotacao
        End Get
        Set(ByVal Value As String)
            mCodLotacao = Value
        End Set
    End Property

    Public Property cadCodDetAssunto() As String
        Get
            cadCodDetAssunto = mcadCodDetAssunto
        End Get
        Set(ByVal Value As String)
            mcadCodDetAssunto = Value
        End Set
    End Property

    '==================================================
    Public Property BDConexao() As ADODB.Connection
        Get
            BDConexao = mCnx
        End Get
        Set(ByVal Value As ADODB.Connection)
            ' Only the connection passed in is kept; it belongs to the caller and is never closed
            ' here.
            mCnx = New ADODB.Connection
            mCnx = Value
            ' Assigning a connection also selects the full table, so TotalSet = False must be set
            ' after BDConexao for MontaSet to filter.
            mTotalSet = True
        End Set
    End Property

    '==================================================
    Public ReadOnly Property Retorno() As Short
        Get
            Retorno = mRetorno
        End Get
    End Property

    '==================================================
    Public WriteOnly Property TotalSet() As Boolean
        Set(ByVal Value As Boolean)
            mTotalSet = Value
        End Set
    End Property


    '==================================================
    Public WriteOnly Property BDClasse() As Short
        Set(ByVal Value As Short)
            mTipoBanco = Value
        End Set
    End Property

    '==================================================
    Public WriteOnly Property OrdemSet() As Short
        Set(ByVal Value As Short)
            mOrdemSet = Value
        End Set
    End Property


    ' Atributos

    '====================================================
    ' Metodos
    Public Sub Exclui()
        On Error GoTo TrataErro

        Dim sSQL, sWh As String

        ' The filter uses the whole key, so only the link of this unit and subject is removed.
        sSQL = "DELETE FROM CST_DISCIPLINA_X_LOTACAO"
        sWh = " WHERE "
        ' Values go between $[ ] markers and are resolved by CR_Traduz; only its CR_SQLGerado
        ' output reaches the database.
        sWh = sWh & "P_EmpLotac = $[" & Me.P_EmpLotac & "] AND "
        sWh = sWh & "CodLotacao = $[" & Me.CodLotacao & "] AND "
        sWh = sWh & "cadCodDetAssunto = $[" & Me.cadCodDetAssunto & "]"
        sSQL = sSQL & sWh

        With CR77Lib.oSQL
            ' When translation fails nothing is executed; the message and the generated text are
            ' shown as error 1019 and Retorno becomes 2.
            If Not .CR_Traduz(sSQL, False) Then
                Call CR77Lib.oErr.CR_ExibeErros(1019, .CR_MsgErro & vbCrLf & .CR_SQLGerado, 16, "Método: Exclui", 0)
                mRetorno = 2
                Exit Sub
            End If

            mCnx.Execute(.CR_SQLGerado)
        End With

        mRetorno = 0

TrataSaida:
        Exit Sub

TrataErro:
        Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: Exclui", 0)
        mRetorno = 2
        Resume TrataSaida
    End Sub

    '---------------------------------------------------------
    Public Sub Inclui()
        On Error GoTo TrataErro
        ' Esta rotina efetua a inclusao no banco de dados

        Dim sSQL As String

        sSQL = "INSERT INTO CST_DISCIPLINA_X_LOTACAO "
        sSQL = sSQL & "("
        sSQL = sSQL & "P_EmpLotac,"
        sSQL = sSQL & "CodLotacao,"
        sSQL = sSQL & "cadCodDetAssunto"
        sSQL = sSQL & ")"
        sSQL = sSQL & " VALUES "
        sSQL = sSQL & "("
        sSQL = sSQL & "$[" & Me.P_EmpLotac & "],"
        sSQL = sSQL & "$[" & Me.CodLotacao & "],"
        sSQL = sSQL & "$[" & Me.cadCodDetAssunto & "]"
        sSQL = sSQL & ")"

        With CR77Lib.oSQL
            If Not .CR_Traduz(sSQL, False) Then
                Call CR77Lib.oErr.CR_ExibeErros(1019, .CR_MsgErro & vbCrLf & .CR_SQLGerado, 16, "Método: Inclui", 0)
                mRetorno = 2
                Exit Sub
            End If

            mCnx.Execute(.CR_SQLGerado)
        End With

        mRetorno = 0

TrataSaida:
        Exit Sub

TrataErro:
        ' This error number is not shown to the user; the caller gets Retorno 15 instead of 2 and
        ' decides what to do.
        If Err.Number = -2147217900 Then
            mRetorno = 15
            Resume TrataSaida
        End If

        Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: Inclui", 0)
        mRetorno = 2
        Resume TrataSaida
    End Sub

    '---------------------------------------------------------
    Public Sub LeProximo()
        ' Prepara a proxima leitura de conjunto
        On Error Resume Next

        ' Veja se existe conjunto
        ' de dados associado
        If mRst Is Nothing Then
            ' LeProximo only works after MontaSet has built a set. With Resume Next, an error from
            ' MoveNext is ignored and the EOF check decides the result.
            mRetorno = 1
            Exit Sub
        End If

        'move
        mRst.MoveNext()

        'veja se não é o final
        If mRst.EOF Then
            'sim, sinalize
            mRetorno = 1
        Else
            'Ainda nao e o fim do arquivo
            ' Leia os campos da tabela nas variaveis
            MoveDados()
        End If

    End Sub

    '---------------------------------------------------------
    Public Sub MontaSet()
        On Error GoTo TrataErro
        ' Monta o conjunto de dados,
        ' isto é, gera um Recordset a partir
        ' da tabela de acordo com a conexão
        ' estabelecida

        Dim sSQL As String = ""

        ' Verifique se existe
        ' alguma conexao conhecida
        If mCnx Is Nothing Then
            ' MontaSet needs BDConexao and BDClasse to be set first. The constructor leaves the
            ' database type at -1, so a missing BDClasse is caught here.
            Call CR77Lib.oErr.CR_ExibeErros(1002, "", 16, "Método: MontaSet", 1)
            mRetorno = 2
            Exit Sub
        End If

        ' Verifique o tipo do banco
        If mTipoBanco = -1 Then
            Call CR77Lib.oErr.CR_ExibeErros(1020, "", 16, "Método: MontaSet", 1)
            mRetorno = 2
            Exit Sub
        End If

        ' Crie o recordset
        If Not mRst Is Nothing AndAlso mRst.State <> 0 Then mRst.Close()
        mRst = Nothing
        ' The earlier recordset is replaced, so LeProximo after this call walks the new set from
        ' its first row.
        mRst = New ADODB.Recordset

        ' Veja se o usuario esta' restringindo
        ' o conjunto de dados de acordo com a chave primaria
        sSQL = "SELECT *"
        sSQL = sSQL & " FROM "
        sSQL = sSQL & "CST_DISCIPLINA_X_LOTACAO"

        ' Caso o conjunto a ser
        ' manipulado esteja restrito
        If Not mTotalSet Then
            ' The restricted set filters by P_EmpLotac and CodLotacao only, so it returns every
            ' subject linked to that unit.
            sSQL = sSQL & " WHERE "
            sSQL = sSQL & "P_EmpLotac = $[" & Me.P_EmpLotac & "]"
            sSQL = sSQL & " AND "
            sSQL = sSQL & "CodLotacao = $[" & Me.CodLotacao & "]"
        End If

        With CR77Lib.oSQL
            If Not .CR_Traduz(sSQL, False) Then
                Call CR77Lib.oErr.CR_ExibeErros(1019, .CR_MsgErro & vbCrLf & .CR_SQLGerado, 16, "Método: MontaSet", 0)
                mRetorno = 2
                Exit Sub
            End If

            mRst = mCnx.Execute(.CR_SQLGerado, , 0)
        End With

        ' Caso o conjunto esteja vazio
        ' sinalize, nao existe nada nele
        If mRst.EOF Then
            ' An empty result leaves the properties with their previous values.
            mRetorno = 1
            Exit Sub
        Else
            ' O arquivo tem dados,
            ' leia os dados da tabela
            ' nas variaveis correspondentes
            Me.MoveDados()
        End If
TrataSaida:
        Exit Sub
TrataErro:
        Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: MontaSet", 0)
        mRetorno = 2
        Resume TrataSaida
    End Sub


    '---------------------------------------------------------
    Private Sub MoveDados()
        ' Transfere os dados da tabela
        ' para as variaveis
        On Error GoTo TrataErro

        If mRst Is Nothing Then
            mRetorno = 1
            Exit Sub
        End If

        'Caso todos os registros ja tenham sido lidos
        ' o fim do arquivo é maior do que o numero total
        ' de registros, aborte a leitura de dados
        If mRst.EOF Then
            Me.mRetorno = 1
            Exit Sub
        End If

        ' Prefixing "" makes a NULL column come back as an empty string instead of raising an
        ' error.
        mP_EmpLotac = "" & mRst.Fields("P_EmpLotac").Value
        mCodLotacao = "" & mRst.Fields("CodLotacao").Value
        mcadCodDetAssunto = "" & mRst.Fields("cadCodDetAssunto").Value
        mRetorno = 0
TrataSaida:
        Exit Sub
TrataErro:
        Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: MoveDados", 0)
        mRetorno = 2
        Resume TrataSaida
    End Sub

#Region " Class Support Code "
    '---------------------------------------------------------
    ' O método Class_Initialize_VB6 replaces the Visual Basic 6.0 Class_Initialize
    ' event.  It is called when an instance of the class is created.
    Private Sub Class_Initialize_VB6()
    End Sub

    '---------------------------------------------------------
    ' O método Class_Terminate_VB6 replaces the Visual Basic 6.0 Class_Terminate
    ' event.  It is called when the instance is disposed.
    Private Sub Class_Terminate_VB6()
        ' Clear up any resource held by the class immediately
        ' before the class is destroyed.
        On Error Resume Next

        ' The recordset is closed and the references are dropped; the connection is not closed
        ' because it belongs to the caller.
        If Not mRst Is Nothing AndAlso mRst.State <> 0 Then mRst.Close()
        mRst = Nothing
        mCnx = Nothing

    End Sub

    '---------------------------------------------------------
    Public Sub New()
        MyBase.New()

        mCnx = Nothing
        mRst = Nothing
        mTipoBanco = -1

        '==================================================  Inicializações de Atributos da classe
        mP_EmpLotac = ""
        mCodLotacao = ""
        mcadCodDetAssunto = ""
        '==================================================  Inicializações de Atributos da classe

        Class_Initialize_VB6()
    End Sub

    Public Sub Dispose() Implements System.IDisposable.Dispose
        Dispose(True)
        ' Take yourself off the Finalization queue
        ' to prevent finalization code for this object
        ' from executing a second time.
        System.GC.SuppressFinalize(Me)
    End Sub

    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' Do not re-create Dispose clean-up code here.
        Class_Terminate_VB6()
    End Sub
#End Region
End Class
