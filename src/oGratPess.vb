Option Strict Off
Option Explicit On
''' <summary>
''' Record class for GRATIF_PESSOA_ADM rows, keyed by pre-registration, lot, table, effective date
''' and gratification, with the value read from GRATIF_VALOR for CodEmpresa. Retorno codes: 0
''' success, 1 no row or end of set, 2 error, 15 key already exists on insert, 45 key missing on
''' update.
''' </summary>
Friend Class oGratPess
    Implements System.IDisposable

    '------------------------
    '--- Declara variáveis
    '------------------------
    '--- Variáveis Locais
    Private mvarChaveExiste As Boolean ' informa se o registro já existe no BD
    ''' <summary>
    ''' Salva refuses to write until BuscaChave has set this, and nothing here clears it again.
    ''' After changing any key property, run BuscaChave again, or Salva acts on the old result.
    ''' </summary>
    Private mvarBuscaChave As Boolean ' informa se foi efetuada a busca da chave antes de salvar

    '--- Cópias das variáveis de propriedade
    Private mvarCn As ADODB.Connection 'cópia local
    Private mvarDset As ADODB.Recordset 'cópia local

    Private mvarRetorno As Short
    Private mvarTotalSet As Boolean
    Private mvarOrdemSet As Short

    '--- Referentes à conexão de BDs
    Private mvarTipoBanco As Short 'Variavel que representará na aplicação o RDO/DAO
    Private mvarBDEsquema As String 'Indica o esquema do banco de dados

    '--- Variáveis referentes a coluna(s) e chave do BD
    Private mgpaCodPreCad As Integer ' key property  Código de identificação do pré-cadastro de submissão
    Private mgpaCodLote As String ' key property  Lote
    Private mgpaCodTabela As String ' Código da tabela
    Private mgpaDataVigencia As String ' Data que comprova a vigência
    Private mgpaCodGratificacao As String ' Código da gratificação
    Private mgpaCodRubrica As Short ' Item que divide o pagamento em conformidade com a tabela de atividade do grupo

    '--- Variáveis recuperadas a partir de outras tabelas
    Private mgvlCodEmpresa As String
    Private mgvlValorGratif As Double


    Public Property CodPreCad() As Integer
        Get
            CodPreCad = mgpaCodPreCad
        End Get
        Set(ByVal Value As Integer)
            mgpaCodPreCad = Value
        End Set
    End Property

    Public Property CodLote() As String
        Get
            CodLote = mgpaCodLote
        End Get
        Set(ByVal Value As String)
            mgpaCodLote = Value
        End Set
    End Property

    Public Property CodTabela() As String
        Get
            CodTabela = mgpaCodTabela
        End Get
        Set(ByVal Value As String)
            mgpaCodTabela = Value
        End Set
    End Property

    Public Property DataVigencia() As String
        Get
            DataVigencia = mgpaDataVigencia
        End Get
        Set(ByVal Value As String)
            mgpaDataVigencia = Value
        End Set
    End Property

    Public Property CodGratificacao() As String
        Get
            CodGratificacao = mgpaCodGratificacao
        End Get
        Set(ByVal Value As String)
            mgpaCodGratificacao = Value
        End Set
    End Property

    Public Property CodRubrica() As Short
        Get
            CodRubrica = mgpaCodRubrica
        End Get
        Set(ByVal Value As Short)
            mgpaCodRubrica = Value
        End Set
    End Property

    Public Property BD() As ADODB.Connection
        Get
            'cópia da propriedade
            BD = mvarCn
        End Get
        Set(ByVal Value As ADODB.Connection)
            'cópia da propriedade
            mvarCn = Value
            mvarTotalSet = True
        End Set
    End Property


    ReadOnly Property Retorno() As Short
        Get
            'cópia da propriedade
            Retorno = mvarRetorno
        End Get
    End Property


    Public WriteOnly Property TotalSet() As Boolean
        Set(ByVal Value As Boolean)
            mvarTotalSet = Value
        End Set
    End Property

    Public WriteOnly Property TipoBanco() As Short
        Set(ByVal Value As Short)
            mvarTipoBanco = Value
        End Set
    End Property

    Public WriteOnly Property OrdemSet() As Short
        Set(ByVal Value As Short)
            mvarOrdemSet = Value
        End Set
    End Property

    ''' <summary>
    ''' Loads every row of the pre-registration and lot that has a matching value for CodEmpresa, so
    ''' CodEmpresa must be set first. The first row is copied into the properties and LeProximo
    ''' walks the rest. Retorno is 1 when nothing matches, and 2 when the connection or database
    ''' type is missing or the query fails.
    ''' </summary>
    Public Sub MontaSet()
        Dim mstr As String

        mstr = ""

        'Verifica se o no Recordset foi recebido
        If mvarCn Is Nothing Then
            VBLibrary.VB6Methods.MsgBox6("oGratPess:Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: MontaSet")
            mvarRetorno = 2
            Exit Sub
        End If

        'Verifica se o tipo do banco de dados foi informado
        If mvarTipoBanco = -1 Then
            VBLibrary.VB6Methods.MsgBox6("oGratPess:Tipo do Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: MontaSet")
            mvarRetorno = 2
            Exit Sub
        End If

        On Error GoTo MontaSet_Erro

        'Encerra o Set caso já exista
        If Not mvarDset Is Nothing Then
            ' Closing the previous set lets MontaSet run again for another key without leaving the
            ' old cursor open.
            mvarDset.Close()
            mvarDset = Nothing
        End If

        'Monta o SQL para pegar os dados da tabela no BD
        mstr = "SELECT * FROM GRATIF_PESSOA_ADM, GRATIF_VALOR "
        mstr = mstr & " WHERE gpaCodPreCad=" & mgpaCodPreCad
        mstr = mstr & " AND gpaCodLote='" & fSqlTexto(mgpaCodLote) & "'"
        mstr = mstr & " AND gvlCodEmpresa='" & fSqlTexto(mgvlCodEmpresa) & "'"
        ' Each row is paired with its value by table, effective date and gratification. A row with
        ' no value for the company does not appear at all.
        mstr = mstr & " AND gpaCodTabela=gvlCodTabela"
        mstr = mstr & " AND gpaDataVigencia=gvlDataVigencia"
        mstr = mstr & " AND gpaCodGratificacao=gvlCodGratificacao"
        mstr = mstr & " ORDER BY gpaCodTabela, gpaCodGratificacao"
        ' Connection.Execute returns a forward-only, read-only recordset. LeProximo can only move
        ' ahead, so call MontaSet again to restart the list.
        mvarDset = mvarCn.Execute(mstr, , 0)

        'Verifica se o recordset está vazio
        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If

        Call sMoveDados()
        Exit Sub

MontaSet_Erro:

        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: MontaSet")
        mvarRetorno = 2

    End Sub

    '--- Variáveis recuperadas a partir de outras tabelas

    Public Property CodEmpresa() As String
        Get
            CodEmpresa = mgvlCodEmpresa
        End Get
        Set(ByVal Value As String)
            mgvlCodEmpresa = Value
        End Set
    End Property


    Public ReadOnly Property Valor() As Double
        Get
            Valor = mgvlValorGratif
        End Get
    End Property


    '-----------------------------------------------------------------------------------------
    ' Função    : BuscaChave
    '
    ' Descrição : Busca a chave antes de salvar um registro novo no BD
    '
    '
    ' Retornos  : TRUE - tudo Ok
    '             FALSE - Erro
    '-----------------------------------------------------------------------------------------
    Public Function BuscaChave() As Boolean

        ' Checks whether the full five-part key exists and records the answer for Salva. A found
        ' row gives True and Retorno 0; no row gives False and Retorno 1. On an error
        ' mvarBuscaChave is cleared, so Salva stays blocked until a search succeeds.
        Dim mvarRec As ADODB.Recordset
        Dim mStr As String

        mStr = ""

        'Verifica se o tipo do banco de dados foi informado
        If mvarTipoBanco = -1 Then
            VBLibrary.VB6Methods.MsgBox6("oGratPess:Tipo do Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: BuscaChave")
            Exit Function
        End If

        On Error GoTo BuscaChave_Erro

        'Monta o SQL para buscar os dados da tabela no BD
        mStr = "SELECT * FROM " & mvarBDEsquema & "GRATIF_PESSOA_ADM"

        'Imprescindivel para uma unica consulta
        mStr = mStr & " WHERE "
        mStr = mStr & " gpaCodPreCad = " & mgpaCodPreCad
        mStr = mStr & " AND gpaCodLote ='" & fSqlTexto(mgpaCodLote) & "'"
        mStr = mStr & " AND gpaCodTabela ='" & fSqlTexto(mgpaCodTabela) & "'"
        ' The date is not quoted here; CR_FormatData builds the literal for the database type held
        ' in mvarTipoBanco.
        mStr = mStr & " AND gpaDataVigencia = " & CR77Lib.oLib.CR_FormatData(mgpaDataVigencia, mvarTipoBanco)
        mStr = mStr & " AND gpaCodGratificacao ='" & fSqlTexto(mgpaCodGratificacao) & "'"

        mvarRec = mvarCn.Execute(mStr, , 0)


        If mvarRec.EOF Then
            mvarRetorno = 1
            mvarChaveExiste = False
            BuscaChave = False
        Else
            mvarRetorno = 0
            mvarChaveExiste = True
            BuscaChave = True
        End If

        mvarBuscaChave = True


' Reached after a normal search and through Resume from the handler, so the search recordset is
' closed on either path.
BuscaChave_Sair:

        ' encerra o recordset de busca
        If Not mvarRec Is Nothing Then mvarRec.Close()
        mvarRec = Nothing
        Exit Function

BuscaChave_Erro:

        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: BuscaChave")
        mvarBuscaChave = False
        BuscaChave = False
        Resume BuscaChave_Sair

    End Function

    '-----------------------------------------------------------------------------------------
    ' Função    : Salva
    '
    ' Descrição : Salva os dados na classe
    '
    ' Paramentros : pModo - modo de gravação (1-Inclusão, 2-Alteração)
    '-----------------------------------------------------------------------------------------
    Public Sub Salva(ByVal pModo As Short)

        ' Insert (pModo 1) needs the key absent, otherwise Retorno is 15. Any other pModo is an
        ' update and needs the key present, otherwise Retorno is 45. For example, pModo 2 after a
        ' search that found nothing gives 45 and writes nothing.
        Dim mfInsere As Short
        Dim mStr As String

        mStr = ""

        If Not mvarBuscaChave Then
            VBLibrary.VB6Methods.MsgBox6("oGratPess:Método BuscaChave não executado!", MsgBoxStyle.Critical, "Método: Salva")
            mvarRetorno = 2
            Exit Sub
        End If

        On Error GoTo Salva_Erro

        'Verifica se a chave existe para sair com erro
        If Not mvarChaveExiste Then
            If pModo = 1 Then
                mfInsere = 1
            Else
                mvarRetorno = 45
                Exit Sub
            End If
        Else
            If pModo = 1 Then
                mvarRetorno = 15
                Exit Sub
            Else
                mfInsere = 0
            End If
        End If


        'Verifica se é inclusão ou alteração e monta o SQL adequado
        If mfInsere = 1 Then
            'Monta o SQL para inserir um novo registro
            mStr = "INSERT INTO " & mvarBDEsquema & "GRATIF_PESSOA_ADM("

            'Campos
            mStr = mStr & "gpaCodPreCad,"
            mStr = mStr & "gpaCodLote,"
            mStr = mStr & "gpaCodTabela,"
            mStr = mStr & "gpaDataVigencia,"
            mStr = mStr & "gpaCodGratificacao,"
            mStr = mStr & "gpaCodRubrica)"

            'Valores
            mStr = mStr & " VALUES ("
            mStr = mStr & mgpaCodPreCad & ","
            mStr = mStr & "'" & fSqlTexto(mgpaCodLote) & "',"
            mStr = mStr & "'" & fSqlTexto(mgpaCodTabela) & "',"

            ' A blank effective date is written as NULL instead of going through the date
            ' formatter.
            If Trim(mgpaDataVigencia) = "" Then
                mStr = mStr & "NULL,"
            Else
                mStr = mStr & CR77Lib.oLib.CR_FormatDataEdit(mgpaDataVigencia, mvarTipoBanco, "") & ","
            End If

            mStr = mStr & "'" & fSqlTexto(mgpaCodGratificacao) & "',"
            mStr = mStr & mgpaCodRubrica & ")"
        Else

            'Monta o SQL para efetuar um update no registro
            mStr = "UPDATE " & mvarBDEsquema & "GRATIF_PESSOA_ADM SET "
            'Valores
            mStr = mStr & "gpaCodRubrica = " & mgpaCodRubrica

            'Condição
            mStr = mStr & " WHERE "
            ' These key columns only select the row, and the SET changes gpaCodRubrica alone.
            ' Moving an entry to another key takes Exclui followed by a new insert.
            mStr = mStr & " gpaCodPreCad = " & mgpaCodPreCad
            mStr = mStr & " AND gpaCodLote ='" & fSqlTexto(mgpaCodLote) & "'"
            mStr = mStr & " AND gpaCodTabela ='" & fSqlTexto(mgpaCodTabela) & "'"
            mStr = mStr & " AND gpaDataVigencia = " & CR77Lib.oLib.CR_FormatData(mgpaDataVigencia, mvarTipoBanco)
            mStr = mStr & " AND gpaCodGratificacao ='" & fSqlTexto(mgpaCodGratificacao) & "'"
        End If

        'Executa Update via SQL
        mvarCn.Execute(mStr)

        mvarRetorno = 0

Salva_Sair:
        Exit Sub

Salva_Erro:

        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: Salva")
        mvarRetorno = 2
        Resume Salva_Sair

    End Sub

    '-----------------------------------------------------------------------------------------
    ' Função    : sMoveDados
    '
    ' Descrição : Coloca os dados do DSet nas variáveis públicas da classe
    '
    ' Parametros: Nenhum
    '
    ' Retornos  : Nenhum
    '-----------------------------------------------------------------------------------------
    Private Sub sMoveDados()

        ' Null key columns load as 0 or an empty string instead of failing the conversion. An
        ' error sets Retorno 2 and stops at that field, leaving the earlier fields already taken
        ' from the new row.
        On Error GoTo sMoveDados_Erro

        If mvarDset Is Nothing Then
            mvarRetorno = 1
            Exit Sub
        End If

        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If

        If IsDBNull(mvarDset.Fields("gpaCodPreCad").Value) Then
            mgpaCodPreCad = 0
        Else
            mgpaCodPreCad = CInt(mvarDset.Fields("gpaCodPreCad").Value)
        End If
        If IsDBNull(mvarDset.Fields("gpaCodLote").Value) Then
            mgpaCodLote = ""
        Else
            mgpaCodLote = CStr(mvarDset.Fields("gpaCodLote").Value)
        End If
        If IsDBNull(mvarDset.Fields("gpaCodTabela").Value) Then
            mgpaCodTabela = ""
        Else
            mgpaCodTabela = CStr(mvarDset.Fields("gpaCodTabela").Value)
        End If
        If IsDBNull(mvarDset.Fields("gpaDataVigencia").Value) Then
            mgpaDataVigencia = ""
        Else
            mgpaDataVigencia = CStr(mvarDset.Fields("gpaDataVigencia").Value)
        End If
        If IsDBNull(mvarDset.Fields("gpaCodGratificacao").Value) Then
            mgpaCodGratificacao = ""
        Else
            mgpaCodGratificacao = CStr(mvarDset.Fields("gpaCodGratificacao").Value)
        End If
        If IsDBNull(mvarDset.Fields("gpaCodRubrica").Value) Then
            mgpaCodRubrica = 0
        Else
            mgpaCodRubrica = CShort(mvarDset.Fields("gpaCodRubrica").Value)
        End If

        ' The value column has no null check. It passes through CR_fFormataValor and then CDbl,
        ' and a failed conversion ends in the handler with Retorno 2.
        mgvlValorGratif = CDbl(CR77Lib.oLib.CR_fFormataValor(mvarDset.Fields("gvlValorGratificacao").Value))

        mvarRetorno = 0

sMoveDados_Sair:
        Exit Sub

sMoveDados_Erro:

        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: MoveDados")
        mvarRetorno = 2
        Resume sMoveDados_Sair

    End Sub


    '-----------------------------------------------------------------------------------------
    ' Função    : Exclui
    '
    ' Descrição : Exclui um item no BD
    '-----------------------------------------------------------------------------------------
    Public Sub Exclui(Optional ByRef pTipo As Short = 0)

        Dim mStr As String

        mStr = ""

        On Error GoTo Exclui_Erro

        'Monta o SQL para apagar um item no BD
        mStr = "DELETE FROM " & mvarBDEsquema & "GRATIF_PESSOA_ADM"

        'Imprescindivel para uma unica consulta
        mStr = mStr & " WHERE "
        ' With the default pTipo 0 only gpaCodPreCad is matched, so every row of the
        ' pre-registration is deleted, across all lots, tables and dates. Any pTipo above 0
        ' narrows the delete to the full five-part key.
        mStr = mStr & " gpaCodPreCad = " & mgpaCodPreCad

        'Se tem a tabela,lote e data de vigencia exclui somente este
        If pTipo > 0 Then
            mStr = mStr & " AND gpaCodLote ='" & fSqlTexto(mgpaCodLote) & "'"
            mStr = mStr & " AND gpaCodTabela ='" & fSqlTexto(mgpaCodTabela) & "'"
            mStr = mStr & " AND gpaDataVigencia = " & CR77Lib.oLib.CR_FormatData(mgpaDataVigencia, mvarTipoBanco)
            mStr = mStr & " AND gpaCodGratificacao ='" & fSqlTexto(mgpaCodGratificacao) & "'"
        End If

        'Executa o SQL
        mvarCn.Execute(mStr)
        mvarRetorno = 0


Exclui_Sair:
        Exit Sub

Exclui_Erro:

        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: Exclui")
        mvarRetorno = 2
        Resume Exclui_Sair

    End Sub


    '-----------------------------------------------------------------------------------------
    ' Função    : LeProximo
    '
    ' Descrição : Lê o próximo elemento do Set e carrega as propriedades
    '
    ' Parametros: Nenhum
    '
    ' Retornos  : mvarRetorno - indica se existe erro
    '-----------------------------------------------------------------------------------------
    Public Sub LeProximo()

        ' Callers keep reading while Retorno stays 0; 1 marks the end of the set, or no set at
        ' all. Errors raised here are skipped rather than reported.
        On Error Resume Next
        'Abre uma exceção, isto é, possível erro poderá ser ignorado e não tratado como erro

        If mvarDset Is Nothing Then
            mvarRetorno = 1
        Else
            mvarDset.MoveNext()
            If mvarDset.EOF Then
                mvarRetorno = 1
            Else
                sMoveDados()
            End If

        End If

    End Sub

    '-----------------------------------------------------------------------------------------
    ' Função    : fSqlTexto
    '
    ' Descrição : Duplica os apóstrofos de um texto para uso entre aspas simples no SQL
    '-----------------------------------------------------------------------------------------
    Private Function fSqlTexto(ByVal pValor As String) As String
        ' Only for values placed between single quotes; for example a'b becomes a''b. Numeric
        ' fields are appended without it.
        fSqlTexto = Replace(pValor, "'", "''")
    End Function


    Public Sub New()
        MyBase.New()
        'Inicializa a propriedade como false
        mvarChaveExiste = False
        mvarBuscaChave = False
        mvarCn = Nothing
        mvarDset = Nothing
        ' -1 means no database type yet. MontaSet and BuscaChave stop with a message while it
        ' stays -1.
        mvarTipoBanco = -1 ' Inicializa sem banco de dados valido
        ' With an empty prefix, the table names in BuscaChave, Salva and Exclui go unqualified.
        mvarBDEsquema = "" ' Se não for SQLServer não necessita de Owner para a tabela
        mgpaCodLote = ""
        mgpaCodTabela = ""
        mgpaCodGratificacao = ""
        mgvlCodEmpresa = ""
        Class_Initialize_VB6()
    End Sub

    Private Sub Class_Initialize_VB6()
    End Sub

    '--- Quando a classe é finalizada

    '-----------------------------------------------------------------------------------------
    ' Função    : Class_Terminate
    '
    ' Descrição : Quando a classe é descarregada libera o objeto Recordset
    '
    ' Parametros: Nenhum
    '
    ' Retornos  : Nenhum
    '-----------------------------------------------------------------------------------------
    Private Sub Class_Terminate_VB6()

        On Error Resume Next
        'Abre uma exceção, isto é, possível erro poderá ser ignorado e não tratado como erro

        'encerra Recordset
        If Not mvarDset Is Nothing Then
            mvarDset.Close()
        End If
        ' Cleared even when Close failed, so a second call finds nothing to close.
        mvarDset = Nothing

    End Sub

#Region "IDisposable Support"
    '----------------------------------------
    ' Não altere o código neste método.
    ' Coloque o código de limpeza no método Class_Terminate_VB6) acima. 
    '------------------------------------
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)

        Class_Terminate_VB6()

    End Sub

    '--- Acrescentado pelo Visual Basic para implementar IDisposable
    Public Overloads Sub Dispose() Implements System.IDisposable.Dispose
        ' Dispose closes the set and then suppresses the finalizer, so the close runs once.
        ' Without Dispose, Finalize does it instead.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    Protected Overrides Sub Finalize()
        Class_Terminate_VB6()
        MyBase.Finalize()
    End Sub
#End Region

End Class
