' Reads and writes rows of the CST_VINCTRANSF table, each keyed by a source company, branch and
' unit and a destination company, branch and unit, with a TransfHabilitada value. The caller sets
' BDConexao and BDClasse and fills the key properties. It then calls MontaSet and LeProximo to
' walk a recordset, BuscaChave followed by Salva to insert or update, or Exclui to delete. Each
' statement is written with $[ ] around text values and % before numbers, passed to
' CR77Lib.oSQL.CR_Traduz, and the resulting CR_SQLGerado is run on the connection. Most methods
' report through Retorno: 0 for success, 1 for no row or the end of the set, and 2 for failure.
Option Explicit On

Imports ADODB.Recordset
Imports ADODB.Connection

Friend Class o77CstVincTrasnf
    Implements IDisposable

    '-------------------------------------------------------
    Const ctObj As String = "o77CstVincTrasnf"

    '==================================================
    Private mChaveExiste As Boolean    ' Informa se a chave existe
    ''' <summary>
    ''' Set to True only after BuscaChave completes its query. Salva refuses to run while it is
    ''' False, and mChaveExiste is meaningful only when it is True.
    ''' </summary>
    Private mBuscaChave As Boolean     ' Informa se a chave já foi buscada
    Private mCnx As ADODB.Connection   ' Conexão com o banco

    '==================================================
    Private mDset As ADODB.Recordset   ' Recordset de manipulação dos dados da classe

    '==================================================
    Private mRetorno As Short     ' Retorno dos metodos

    '==================================================
    Private mTotalSet As Boolean    ' Acesso ao conjunto completo

    '==================================================
    Private mOrdemSet As Short     ' Ordenacao do conjunto

    '==================================================
    Private mTipoBanco As Short    ' Deve ser definido pela classe

    '==================================================  Atributos da classe
    Private mCodEmpresaOrigem As String
    ''' <summary>
    ''' The branch numbers are Short, so they are written into SQL after % without the $[ ] wrapper
    ''' used for the text key parts.
    ''' </summary>
    Private mNroFilialOrigem As Short
    Private mCodEmpresaDestino As String
    Private mNroFilialDestino As Short
    ''' <summary>
    ''' This is the only non-key column, and it is the only value Salva's update changes.
    ''' </summary>
    Private mTransfHabilitada As Short
    Private mCodLotacaoOrigem As String
    Private mCodLotacaoDestino As String
    '==================================================  Atributos da classe

    '==================================================
    Public Property CodEmpresaOrigem() As String
        Get
            CodEmpresaOrigem = mCodEmpresaOrigem
        End Get
        Set(ByVal Value As String)
            mCodEmpresaOrigem = Value
        End Set
    End Property

    Public Property NroFilialOrigem() As Short
        Get
            NroFilialOrigem = mNroFilialOrigem
        End Get
        Set(ByVal Value As Short)
            mNroFilialOrigem = Value
        End Set
    End Property

    Public Property CodLotacaoDestino() As String
        Get
            CodLotacaoDestino = mCodLotacaoDestino
        End Get
        Set(ByVal Value As String)
            mCodLotacaoDestino = Value
        End Set
    End Property

    Public Property CodEmpresaDestino() As String
        Get
            CodEmpresaDestino = mCodEmpresaDestino
        End Get
        Set(ByVal Value As String)
            mCodEmpresaDestino = Value
        End Set
    End Property

    Public Property CodLotacaoOrigem() As String
        Get
            CodLotacaoOrigem = mCodLotacaoOrigem
        End Get
        Set(ByVal Value As String)
            mCodLotacaoOrigem = Value
        End Set
    End Property

    Public Property NroFilialDestino() As Short
        Get
            NroFilialDestino = mNroFilialDestino
        End Get
        Set(ByVal Value As Short)
            mNroFilialDestino = Value
        End Set
    End Property
    Public Property TransfHabilitada() As Short
        Get
            TransfHabilitada = mTransfHabilitada
        End Get
        Set(ByVal Value As Short)
            mTransfHabilitada = Value
        End Set
    End Property

    '==================================================
    Public Property BDConexao() As ADODB.Connection
        Get
            BDConexao = mCnx
        End Get
        Set(ByVal Value As ADODB.Connection)
            mCnx = New ADODB.Connection
            mCnx = Value
            ' Assigning a connection forces mTotalSet back to True. TotalSet = False must
            ' therefore be set after BDConexao, or MontaSet reads the whole table.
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
            ' False makes MontaSet filter by all six key properties; True reads every row, sorted
            ' by key.
            mTotalSet = Value
        End Set
    End Property


    '==================================================
    Public WriteOnly Property BDClasse() As Short
        Set(ByVal Value As Short)
            ' MontaSet and BuscaChave refuse to run while this is still -1, the value New gives
            ' it.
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
    Public Sub MontaSet()
        ' Opens mDset and loads its first row into the properties. Retorno is 1 when no row
        ' matches, and 2 when the connection or database type is missing, translation fails or the
        ' query raises an error.
        On Error GoTo TrataErro
        ' Monta o conjunto de dados,
        ' isto é, gera um Recordset a partir
        ' da tabela de acordo com a conexão
        ' estabelecida

        Dim sSQL As String = ""

        ' Verifique se existe
        ' alguma conexao conhecida
        If mCnx Is Nothing Then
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
        If Not mDset Is Nothing AndAlso (mDset.State And ADODB.ObjectStateEnum.adStateOpen) <> 0 Then mDset.Close()
        mDset = Nothing
        mDset = New ADODB.Recordset

        ' Veja se o usuario esta' restringindo
        ' o conjunto de dados de acordo com a chave primaria
        sSQL = "SELECT * FROM CST_VINCTRANSF"

        ' Caso o conjunto a ser
        ' manipulado esteja restrito
        If Not mTotalSet Then
            ' The filter uses every key column, so the set holds only rows whose six key columns
            ' equal the current properties.
            sSQL = sSQL & " WHERE "
            sSQL = sSQL & " CodEmpresaOrigem =$[" & Me.CodEmpresaOrigem & "]"
            sSQL = sSQL & " AND NroFilialOrigem = %" & Me.NroFilialOrigem & ""
            sSQL = sSQL & " AND CodLotacaoOrigem =$[" & Me.CodLotacaoOrigem & "]"
            sSQL = sSQL & " AND CodEmpresaDestino =$[" & Me.CodEmpresaDestino & "]"
            sSQL = sSQL & " AND NroFilialDestino = %" & Me.NroFilialDestino & ""
            sSQL = sSQL & " AND CodLotacaoDestino =$[" & Me.CodLotacaoDestino & "]"
        Else
            ' The sort applies only to the full set, so LeProximo walks rows ordered by the source
            ' key, then the destination key.
            sSQL = sSQL & " order by CodEmpresaOrigem,NroFilialOrigem,CodLotacaoOrigem," & " CodEmpresaDestino,NroFilialDestino, CodLotacaoDestino ASC"
        End If

        With CR77Lib.oSQL
            If Not .CR_Traduz(sSQL, False) Then
                Call CR77Lib.oErr.CR_ExibeErros(1019, .CR_MsgErro & vbCrLf & .CR_SQLGerado, 16, "Método: MontaSet", 0)
                mRetorno = 2
                Exit Sub
            End If

            ' Execute returns the recordset that replaces the empty one created above.
            mDset = mCnx.Execute(.CR_SQLGerado, , 0)
        End With

        ' Caso o conjunto esteja vazio
        ' sinalize, nao existe nada nele
        If mDset.EOF Then
            mRetorno = 1
            Exit Sub
        Else
            ' O arquivo tem dados,
            ' leia os dados da tabela
            ' nas variaveis correspondentes
            Call sMoveDados()
        End If
        Exit Sub

' The error path does not resume, so any values already loaded stay in the properties while
' Retorno becomes 2.
TrataErro:
        Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: MontaSet", 0)
        mRetorno = 2
    End Sub


    ''' <summary>
    ''' Checks whether a row with the current six-column key exists and records the answer for
    ''' Salva. It does not set Retorno. False is returned both for a missing row and for any
    ''' failure, and only a completed query sets mBuscaChave to True.
    ''' </summary>
    Public Function BuscaChave() As Boolean
        On Error GoTo TrataErro

        Dim sSQL As String = ""
        Dim rst As ADODB.Recordset

        ' Inicialize os indicadores
        mBuscaChave = False
        BuscaChave = False


        ' Without a connection it returns False and leaves mBuscaChave False, so a following Salva
        ' also refuses.
        If mCnx Is Nothing Then
            Call CR77Lib.oErr.CR_ExibeErros(1002, "", 16, "Método: BuscaChave", 1)
            Exit Function
        End If


        If mTipoBanco = -1 Then
            Call CR77Lib.oErr.CR_ExibeErros(1020, "", 16, "Método: BuscaChave", 1)
            Exit Function
        End If

        sSQL = "SELECT * FROM CST_VINCTRANSF"
        sSQL = sSQL & " WHERE "
        sSQL = sSQL & " CodEmpresaOrigem =$[" & Me.CodEmpresaOrigem & "]"
        sSQL = sSQL & " AND NroFilialOrigem = %" & Me.NroFilialOrigem & ""
        sSQL = sSQL & " AND CodLotacaoOrigem =$[" & Me.CodLotacaoOrigem & "]"
        sSQL = sSQL & " AND CodEmpresaDestino =$[" & Me.CodEmpresaDestino & "]"
        sSQL = sSQL & " AND NroFilialDestino = %" & Me.NroFilialDestino & ""
        sSQL = sSQL & " AND CodLotacaoDestino =$[" & Me.CodLotacaoDestino & "]"

        With CR77Lib.oSQL
            If Not .CR_Traduz(sSQL, False) Then
                Call CR77Lib.oErr.CR_ExibeErros(1019, .CR_MsgErro & vbCrLf & .CR_SQLGerado, 16, "Método: BuscaChave", 0)
                ' Skips the result flags, so mBuscaChave stays False and Salva will not save on a
                ' failed translation.
                GoTo SaidaComErro
            End If

            rst = mCnx.Execute(.CR_SQLGerado, , 0)
        End With


        ' Only the presence of a row matters; no field is read from rst.
        If rst.EOF Then
            mChaveExiste = False
            BuscaChave = False
        Else
            mChaveExiste = True
            BuscaChave = True
        End If

        'Sinaliza que fez uma busca pela chave primaria
        mBuscaChave = True

SaidaComErro:
        ' Both the normal and the error path reach this point, so the temporary recordset is
        ' closed either way. rst is still Nothing when translation failed.
        If Not rst Is Nothing AndAlso (rst.State And ADODB.ObjectStateEnum.adStateOpen) <> 0 Then rst.Close()
        rst = Nothing
        Exit Function
TrataErro:
        Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: BuscaChave", 0)
        mBuscaChave = False
        BuscaChave = False
        Resume SaidaComErro
    End Function


    ''' <summary>
    ''' pModo 1 asks for an insert and any other value asks for an update, and the choice must agree
    ''' with the last BuscaChave. For example, pModo 1 with an existing key shows error 15 and pModo
    ''' 0 with a missing key shows error 45, both giving Retorno 2. The two matching cases set iModo
    ''' to 1 for an insert or 0 for an update.
    ''' </summary>
    Public Sub Salva(ByVal pModo As Short)
        On Error GoTo TrataErro
        ' Esta rotina efetua tanto a inclusao
        ' quanto a Alteracao de registros
        ' de acordo com o resultado de uma
        ' busca anterior

        Dim sSQL As String = ""
        Dim iModo As Short

        ' A prior BuscaChave is required. The flags it set are not cleared here, so a later Salva
        ' reuses the same lookup result until BuscaChave runs again.
        If Not mBuscaChave Then
            Call CR77Lib.oErr.CR_ExibeErros(1024, "", 16, "Método: Salva", 1)
            mRetorno = 2
            Exit Sub
        End If

        If mChaveExiste Then
            If pModo = 1 Then
                ' Tentativa de inclusao
                ' quando a chave ja existe
                ' Avise o usuario
                Call CR77Lib.oErr.CR_ExibeErros(15, "", 16, "Método: Salva", 1)
                mRetorno = 2
                Exit Sub
            Else
                ' Alteracao de dados, apos confirmacao
                iModo = 0
            End If
        Else
            ' Inclusao de dados
            If pModo = 1 Then
                iModo = 1
            Else
                ' Nao permite a alteracao sem
                ' a confirmacao da existencia do dado
                ' Avise o usuario
                Call CR77Lib.oErr.CR_ExibeErros(45, "", 16, "Método: Salva", 1)
                mRetorno = 2
                Exit Sub
            End If
        End If

' The error handler may resume here, which rebuilds the statement for the same iModo and runs it
' again.
TrataReentrada:
        If iModo = 1 Then
            ' Monte a instrução SQL para
            ' a inclusao
            sSQL = "INSERT INTO CST_VINCTRANSF("
            sSQL = sSQL & "CodEmpresaOrigem,"
            sSQL = sSQL & "NroFilialOrigem,"
            sSQL = sSQL & "CodLotacaoOrigem,"
            sSQL = sSQL & "CodEmpresaDestino,"
            sSQL = sSQL & "NroFilialDestino,"
            sSQL = sSQL & "CodLotacaoDestino,"
            sSQL = sSQL & "TransfHabilitada)"
            sSQL = sSQL & " VALUES ("
            sSQL = sSQL & "$[" & Me.CodEmpresaOrigem & "],"
            sSQL = sSQL & "%" & Me.NroFilialOrigem & ","
            sSQL = sSQL & "$[" & Me.CodLotacaoOrigem & "],"
            sSQL = sSQL & "$[" & Me.CodEmpresaDestino & "],"
            sSQL = sSQL & "%" & Me.NroFilialDestino & ","
            sSQL = sSQL & "$[" & Me.CodLotacaoDestino & "],"
            sSQL = sSQL & "%" & Me.TransfHabilitada & ")"
        Else
            ' Monte a instrução SQL para
            ' a alteracao
            sSQL = "UPDATE CST_VINCTRANSF SET"
            ' Only TransfHabilitada is changed; the six key columns serve just to find the row.
            sSQL = sSQL & " TransfHabilitada = %" & Me.TransfHabilitada
            sSQL = sSQL & " WHERE "
            sSQL = sSQL & " CodEmpresaOrigem =$[" & Me.CodEmpresaOrigem & "]"
            sSQL = sSQL & " AND NroFilialOrigem = %" & Me.NroFilialOrigem & ""
            sSQL = sSQL & " AND CodLotacaoOrigem =$[" & Me.CodLotacaoOrigem & "]"
            sSQL = sSQL & " AND CodEmpresaDestino =$[" & Me.CodEmpresaDestino & "]"
            sSQL = sSQL & " AND NroFilialDestino = %" & Me.NroFilialDestino & ""
            sSQL = sSQL & " AND CodLotacaoDestino =$[" & Me.CodLotacaoDestino & "]"
        End If

        With CR77Lib.oSQL
            If Not .CR_Traduz(sSQL, False) Then
                Call CR77Lib.oErr.CR_ExibeErros(1019, .CR_MsgErro & vbCrLf & .CR_SQLGerado, 16, "Método: Salva", 0)
                mRetorno = 2
                Exit Sub
            End If

            ' The statement is run for its effect only and no affected-row count is checked, so an
            ' update that matches no row still ends with Retorno 0.
            mCnx.Execute(.CR_SQLGerado)
        End With

        mRetorno = 0
TrataSaida:
        Exit Sub

TrataErro:
        ' When CR_ExibeErros returns 4, the statement is rebuilt and retried from TrataReentrada;
        ' any other result ends with Retorno 2.
        Select Case CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: Salva", 0)
            Case 4
                Resume TrataReentrada
            Case Else
                mRetorno = 2
                Resume TrataSaida
        End Select
    End Sub


    ''' <summary>
    ''' Copies the current mDset row into the fields, turning database nulls into "" for text and 0
    ''' for numbers. A value too large for Short makes CShort raise an error, which sets Retorno 2
    ''' after the earlier fields have already been copied.
    ''' </summary>
    Private Sub sMoveDados()
        ' Transfere os dados da tabela
        ' para as variaveis
        On Error GoTo TrataErro

        If mDset Is Nothing Then
            mRetorno = 1
            Exit Sub
        End If

        'Caso todos os registros ja tenham sido lidos
        ' o fim do arquivo é maior do que o numero total
        ' de registros, aborte a leitura de dados
        If mDset.EOF Then
            mRetorno = 1
            Exit Sub
        End If

        If IsDBNull(mDset.Fields("CodEmpresaOrigem").Value) Then
            mCodEmpresaOrigem = ""
        Else
            mCodEmpresaOrigem = CStr(mDset.Fields("CodEmpresaOrigem").Value)
        End If


        If IsDBNull(mDset.Fields("NroFilialOrigem").Value) Then
            mNroFilialOrigem = 0
        Else
            mNroFilialOrigem = CShort(mDset.Fields("NroFilialOrigem").Value)
        End If

        If IsDBNull(mDset.Fields("CodLotacaoOrigem").Value) Then
            mCodLotacaoOrigem = ""
        Else
            mCodLotacaoOrigem = CStr(mDset.Fields("CodLotacaoOrigem").Value)
        End If


        If IsDBNull(mDset.Fields("CodEmpresaDestino").Value) Then
            mCodEmpresaDestino = ""
        Else
            mCodEmpresaDestino = CStr(mDset.Fields("CodEmpresaDestino").Value)
        End If


        If IsDBNull(mDset.Fields("NroFilialDestino").Value) Then
            mNroFilialDestino = 0
        Else
            mNroFilialDestino = CShort(mDset.Fields("NroFilialDestino").Value)
        End If

        If IsDBNull(mDset.Fields("CodLotacaoDestino").Value) Then
            mCodLotacaoDestino = ""
        Else
            mCodLotacaoDestino = CStr(mDset.Fields("CodLotacaoDestino").Value)
        End If

        If IsDBNull(mDset.Fields("TransfHabilitada").Value) Then
            mTransfHabilitada = 0
        Else
            mTransfHabilitada = CShort(mDset.Fields("TransfHabilitada").Value)
        End If

        mRetorno = 0
        Exit Sub
TrataErro:
        Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: MoveDados", 0)
        mRetorno = 2
    End Sub


    ''' <summary>
    ''' Deletes the rows that match all six key properties, and TransfHabilitada plays no part. With
    ''' no connection set, the Execute call raises an error that is handled as Retorno 2.
    ''' </summary>
    Public Sub Exclui()
        On Error GoTo TrataErro

        Dim sSQL, sWh As String

        sSQL = "DELETE FROM CST_VINCTRANSF"
        sWh = " WHERE "
        sSQL = sSQL & sWh & " CodEmpresaOrigem =$[" & Me.CodEmpresaOrigem & "]"
        sSQL = sSQL & " AND NroFilialOrigem = %" & Me.NroFilialOrigem & ""
        sSQL = sSQL & " AND CodLotacaoOrigem =$[" & Me.CodLotacaoOrigem & "]"
        sSQL = sSQL & " AND CodEmpresaDestino =$[" & Me.CodEmpresaDestino & "]"
        sSQL = sSQL & " AND NroFilialDestino = %" & Me.NroFilialDestino & ""
        sSQL = sSQL & " AND CodLotacaoDestino =$[" & Me.CodLotacaoDestino & "]"

        With CR77Lib.oSQL
            If Not .CR_Traduz(sSQL, False) Then
                Call CR77Lib.oErr.CR_ExibeErros(1019, .CR_MsgErro & vbCrLf & .CR_SQLGerado, 16, "Método: Exclui", 0)
                mRetorno = 2
                Exit Sub
            End If

            mCnx.Execute(.CR_SQLGerado)
        End With

        mRetorno = 0

        Exit Sub

TrataErro:
        Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: Exclui", 0)
        mRetorno = 2
    End Sub


    ''' <summary>
    ''' Advances the set opened by MontaSet and loads the next row. Errors from MoveNext are skipped
    ''' by Resume Next, so Retorno reports only the end of the set (1) or the outcome of sMoveDados.
    ''' Called before MontaSet, it returns 1.
    ''' </summary>
    Public Sub LeProximo()
        ' Prepara a proxima leitura de conjunto
        On Error Resume Next

        ' Veja se existe conjunto
        ' de dados associado
        If mDset Is Nothing Then
            mRetorno = 1
            Exit Sub
        End If

        'move
        mDset.MoveNext()

        'veja se não é o final
        If mDset.EOF Then
            'sim, sinalize
            mRetorno = 1
        Else
            'Ainda nao e o fim do arquivo
            ' Leia os campos da tabela nas variaveis
            Call sMoveDados()
        End If
    End Sub

#Region " Class Support Code "

    Private Sub Class_Initialize_VB6()
    End Sub

    Private Sub Class_Terminate_VB6()
        'libera execucao
        On Error Resume Next
        ' Resume Next keeps the cleanup going if closing the recordset fails, so the references
        ' are still dropped.
        If Not mDset Is Nothing AndAlso (mDset.State And ADODB.ObjectStateEnum.adStateOpen) <> 0 Then mDset.Close()
        mDset = Nothing
        ' Only the connection reference is dropped; the connection belongs to the caller and is
        ' not closed.
        mCnx = Nothing
    End Sub

    ''' <summary>
    ''' mTipoBanco starts at -1, so queries are refused until BDClasse is set. The branch numbers
    ''' and TransfHabilitada keep the Short default of 0.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        mChaveExiste = False
        mBuscaChave = False
        mCnx = Nothing
        mDset = Nothing
        mTipoBanco = -1

        '==================================================  Inicializações de Atributos da classe
        mCodEmpresaOrigem = ""
        mCodEmpresaDestino = ""
        mCodLotacaoOrigem = ""
        mCodLotacaoDestino = ""
        '==================================================  Inicializações de Atributos da classe

        Class_Initialize_VB6()
    End Sub

    Public Sub Dispose() Implements System.IDisposable.Dispose
        Dispose(True)
        ' Take yourself off the Finalization queue
        System.GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' The disposing flag is not examined, so the explicit Dispose and this overload both end in
    ''' the same Class_Terminate_VB6 cleanup.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' Do not re-create Dispose clean-up code here.
        Class_Terminate_VB6()
    End Sub
#End Region
End Class
