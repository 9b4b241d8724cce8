Option Strict Off
Option Explicit On
''' <summary>
''' Record class for GRATIF_PESSOA rows, keyed by person, table, effective date and gratification,
''' with value and denomination from GRATIF_VALOR for CodEmpresa. Salva checks the key itself, so
''' there is no BuscaChave step. Retorno codes: 0 success, 1 no row or end of set, 2 error, 15 key
''' conflict.
''' </summary>
Friend Class oGratIndiv
    Implements System.IDisposable

    '------------------------
    '--- Declara variáveis
    '------------------------
    '--- Cópias das variáveis de propriedade
    Private mvarCn As ADODB.Connection 'cópia local
    Private mvarDset As ADODB.Recordset 'cópia local

    Private mvarRetorno As Short
    ''' <summary>
    ''' True lists every gratification of the person, ordered by table and gratification. False
    ''' restricts MontaSet to the single key held in the properties.
    ''' </summary>
    Private mvarTotalSet As Boolean

    '--- Referentes à conexão de BD
    Private mvarTipoBanco As Short 'Variavel que representará na aplicação o RDO/DAO


    '--- Variáveis referentes a coluna(s) e chave do BD
    Private mgpsCodPessoa As Integer
    Private mgpsCodTabela As String
    Private mgpsDataVigencia As String
    Private mgpsCodGratificacao As String
    Private mgpsCodRubrica As Short

    '--- Variáveis recuperadas a partir de outras tabelas
    Private mgvlCodEmpresa As String
    Private mgvlValorGratif As Double
    Private mvarDenominacao As String


    Public Property CodPessoa() As Integer
        Get
            CodPessoa = mgpsCodPessoa
        End Get
        Set(ByVal Value As Integer)
            mgpsCodPessoa = Value
        End Set
    End Property

    '--- Variáveis recuperadas a partir de outras tabelas

    Public Property CodEmpresa() As String
        Get
            CodEmpresa = mgvlCodEmpresa
        End Get
        Set(ByVal Value As String)
            mgvlCodEmpresa = Value
        End Set
    End Property

    Public Property CodTabela() As String
        Get
            CodTabela = mgpsCodTabela
        End Get
        Set(ByVal Value As String)
            mgpsCodTabela = Value
        End Set
    End Property

    Public Property DataVigencia() As String
        Get
            DataVigencia = mgpsDataVigencia
        End Get
        Set(ByVal Value As String)
            mgpsDataVigencia = Value
        End Set
    End Property

    Public Property CodGratificacao() As String
        Get
            CodGratificacao = mgpsCodGratificacao
        End Get
        Set(ByVal Value As String)
            mgpsCodGratificacao = Value
        End Set
    End Property

    Public Property CodRubrica() As Short
        Get
            CodRubrica = mgpsCodRubrica
        End Get
        Set(ByVal Value As Short)
            mgpsCodRubrica = Value
        End Set
    End Property

    Public ReadOnly Property Valor() As Double
        Get
            Valor = mgvlValorGratif
        End Get
    End Property

    Public ReadOnly Property Denominacao() As String
        Get
            Denominacao = mvarDenominacao
        End Get
    End Property

    Public Property BD() As ADODB.Connection
        Get
            'cópia da propriedade
            BD = mvarCn
        End Get
        Set(ByVal Value As ADODB.Connection)
            'cópia da propriedade
            mvarCn = Value
            ' Setting BD forces full-set mode, so TotalSet = False must be assigned after BD, or
            ' the filter is lost.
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

    ''' <summary>
    ''' New does not set mvarTipoBanco, so it is 0 until this is assigned, and no method here checks
    ''' it before formatting dates.
    ''' </summary>
    Public WriteOnly Property TipoBanco() As Short
        Set(ByVal Value As Short)
            mvarTipoBanco = Value
        End Set
    End Property

    Public Sub MontaSet()
        Dim mstr As String

        mstr = ""

        'Verifica se o no Recordset foi recebido
        If mvarCn Is Nothing Then
            VBLibrary.VB6Methods.MsgBox6("oGratIndiv:Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: MontaSet")
            mvarRetorno = 2
            Exit Sub
        End If

        On Error GoTo MontaSet_Erro

        'Encerra o Set caso já exista
        If Not mvarDset Is Nothing Then
            ' The old set is closed but keeps its reference until the Execute below replaces it.
            mvarDset.Close()
        End If

        'Monta o SQL para pegar os dados da tabela no BD

        mstr = "SELECT * FROM GRATIF_PESSOA, GRATIF_VALOR "
        mstr = mstr & " WHERE gpsCodTabela=gvlCodTabela"
        mstr = mstr & " AND gpsDataVigencia=gvlDataVigencia"
        mstr = mstr & " AND gpsCodGratificacao=gvlCodGratificacao"
        mstr = mstr & " AND gpsCodPessoa=" & mgpsCodPessoa
        mstr = mstr & " AND gvlCodEmpresa='" & fSqlTexto(mgvlCodEmpresa) & "'"
        ' In single-key mode no ORDER BY is added.
        If Not mvarTotalSet Then
            mstr = mstr & " AND gpsCodTabela='" & fSqlTexto(mgpsCodTabela) & "'"
            mstr = mstr & " AND gpsDataVigencia=" & CR77Lib.oLib.CR_fFormatData(mgpsDataVigencia, mvarTipoBanco)
            mstr = mstr & " AND gpsCodGratificacao='" & fSqlTexto(mgpsCodGratificacao) & "'"
        Else
            mstr = mstr & " ORDER BY gpsCodTabela, gpsCodGratificacao"
        End If
        ' Forward-only, read-only result, so LeProximo cannot go back; call MontaSet again to
        ' restart.
        mvarDset = mvarCn.Execute(mstr, , 0)

        'Verifica se o recordset está vazio
        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If

        sMoveDados()
        Exit Sub

MontaSet_Erro:

        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: MontaSet")
        mvarRetorno = 2

    End Sub

    ''' <summary>
    ''' Reads the key first. pModo 1 inserts only when no row exists; any other pModo updates only
    ''' when one does. Both conflicts, an existing key on insert and a missing key on update, give
    ''' Retorno 15 with nothing written.
    ''' </summary>
    Public Sub Salva(ByVal pModo As Short)

        Dim mvarRec As ADODB.Recordset
        Dim mfInsere As Short
        Dim mStr As String

        mStr = ""

        On Error GoTo Salva_Erro

        'Monta o SQL para buscar os dados da tabela no BD
        mStr = "SELECT * FROM GRATIF_PESSOA "
        'Imprescindivel para uma unica consulta
        mStr = mStr & " WHERE gpsCodPessoa = " & mgpsCodPessoa
        mStr = mStr & " AND gpsCodTabela='" & fSqlTexto(mgpsCodTabela) & "'"
        mStr = mStr & " AND gpsDataVigencia=" & CR77Lib.oLib.CR_FormatData(mgpsDataVigencia, mvarTipoBanco)
        mStr = mStr & " AND gpsCodGratificacao='" & fSqlTexto(mgpsCodGratificacao) & "'"

        mvarRec = mvarCn.Execute(mStr, , 0)


        'Verifica se a chave existe para sair com erro
        If mvarRec.EOF Then
            If pModo = 1 Then
                mfInsere = 1
            Else
                mvarRetorno = 15
                ' GoTo instead of Exit Sub, so the search recordset is still closed.
                GoTo Salva_Sair
            End If
        Else
            If pModo = 1 Then
                mvarRetorno = 15
                GoTo Salva_Sair
            Else
                mfInsere = 0
            End If
        End If


        'Verifica se é inclusão ou alteração e monta o SQL adequado
        If mfInsere = 1 Then
            'Monta o SQL para inserir um novo registro
            mStr = "INSERT INTO GRATIF_PESSOA"

            'Campos
            mStr = mStr & "(gpsCodPessoa,gpsCodTabela,gpsDataVigencia,gpsCodGratificacao,"
            mStr = mStr & "gpsCodRubrica) VALUES ("
            'Valores
            mStr = mStr & mgpsCodPessoa & ","
            mStr = mStr & "'" & fSqlTexto(mgpsCodTabela) & "',"
            ' The effective date always goes through CR_FormatDataEdit, blank or not.
            mStr = mStr & CR77Lib.oLib.CR_FormatDataEdit(mgpsDataVigencia, mvarTipoBanco, "") & ","
            mStr = mStr & "'" & fSqlTexto(mgpsCodGratificacao) & "',"
            mStr = mStr & mgpsCodRubrica & ")"
        Else

            'Monta o SQL para efetuar um update no registro
            mStr = "UPDATE GRATIF_PESSOA"

            'Valores
            mStr = mStr & " SET gpsCodRubrica=" & mgpsCodRubrica
            'Condição
            mStr = mStr & " WHERE gpsCodPessoa = " & mgpsCodPessoa
            ' These key columns only select the row; the SET changes gpsCodRubrica alone.
            mStr = mStr & " AND gpsCodTabela='" & fSqlTexto(mgpsCodTabela) & "'"
            mStr = mStr & " AND gpsDataVigencia=" & CR77Lib.oLib.CR_FormatData(mgpsDataVigencia, mvarTipoBanco)
            mStr = mStr & " AND gpsCodGratificacao='" & fSqlTexto(mgpsCodGratificacao) & "'"
        End If

        'Executa Update via SQL
        mvarCn.Execute(mStr)

        mvarRetorno = 0

' Shared by success, both conflicts and the Resume from the handler. mvarRec is still Nothing when
' the search itself failed, hence the check.
Salva_Sair:

        'encerra o recordset de busca
        If Not mvarRec Is Nothing Then mvarRec.Close()
        mvarRec = Nothing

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
        ' Null key columns load as 0 or empty text. An error sets Retorno 2 and leaves the fields
        ' read so far from the new row.
        On Error GoTo sMoveDados_Erro

        If mvarDset Is Nothing Then
            mvarRetorno = 1
            Exit Sub
        End If

        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If

        If IsDBNull(mvarDset.Fields("gpsCodPessoa").Value) Then
            mgpsCodPessoa = 0
        Else
            mgpsCodPessoa = CInt(mvarDset.Fields("gpsCodPessoa").Value)
        End If
        If IsDBNull(mvarDset.Fields("gpsCodTabela").Value) Then
            mgpsCodTabela = ""
        Else
            mgpsCodTabela = CStr(mvarDset.Fields("gpsCodTabela").Value)
        End If
        If IsDBNull(mvarDset.Fields("gpsDataVigencia").Value) Then
            mgpsDataVigencia = ""
        Else
            mgpsDataVigencia = CStr(mvarDset.Fields("gpsDataVigencia").Value)
        End If
        If IsDBNull(mvarDset.Fields("gpsCodGratificacao").Value) Then
            mgpsCodGratificacao = ""
        Else
            mgpsCodGratificacao = CStr(mvarDset.Fields("gpsCodGratificacao").Value)
        End If
        If IsDBNull(mvarDset.Fields("gpsCodRubrica").Value) Then
            mgpsCodRubrica = 0
        Else
            mgpsCodRubrica = CShort(mvarDset.Fields("gpsCodRubrica").Value)
        End If

        mgvlValorGratif = CDbl(CR77Lib.oLib.CR_fFormataValor(mvarDset.Fields("gvlValorGratificacao").Value))

        ' Concatenating with "" turns a null denomination into an empty string instead of failing.
        mvarDenominacao = "" & mvarDset.Fields("gvlDenominacao").Value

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
    Public Sub Exclui()

        ' Deletes only the row matching all four key parts; LimpaGratificação removes all of the
        ' person's rows.
        Dim mStr As String

        mStr = ""

        On Error GoTo Exclui_Erro

        'Monta o SQL para apagar um item no BD
        mStr = "DELETE FROM GRATIF_PESSOA WHERE"
        'Imprescindivel para uma unica consulta
        mStr = mStr & " gpsCodPessoa = " & mgpsCodPessoa
        mStr = mStr & " AND gpsCodTabela='" & fSqlTexto(mgpsCodTabela) & "'"
        mStr = mStr & " AND gpsDataVigencia=" & CR77Lib.oLib.CR_FormatData(mgpsDataVigencia, mvarTipoBanco)
        mStr = mStr & " AND gpsCodGratificacao='" & fSqlTexto(mgpsCodGratificacao) & "'"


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

    ''' <summary>
    ''' Deletes every gratification of the person, whatever the table, date or gratification. Only
    ''' CodPessoa needs to be set.
    ''' </summary>
    Public Sub LimpaGratificação()

        Dim mStr As String

        mStr = ""

        On Error GoTo LimpaGratificação_Erro

        'Monta o SQL para apagar um item no BD
        mStr = "DELETE FROM GRATIF_PESSOA WHERE"
        'Imprescindivel para uma unica consulta
        mStr = mStr & " gpsCodPessoa = " & mgpsCodPessoa
        'Executa o SQL
        mvarCn.Execute(mStr)
        mvarRetorno = 0


LimpaGratificação_Sair:
        Exit Sub

LimpaGratificação_Erro:

        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: Limpa Gratificação")
        mvarRetorno = 2
        Resume LimpaGratificação_Sair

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

        ' Callers loop while Retorno stays 0; 1 marks the end or a missing set. Errors here are
        ' skipped.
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
        ' Only for values between single quotes; a'b becomes a''b. Numbers are appended without
        ' it.
        fSqlTexto = Replace(pValor, "'", "''")
    End Function


    Public Sub New()
        MyBase.New()
        mvarCn = Nothing
        mvarDset = Nothing
        mgpsCodTabela = ""
        mgpsCodGratificacao = ""
        mgvlCodEmpresa = ""
        mvarDenominacao = ""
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
        mvarDset = Nothing

    End Sub

    '--- Criado para IDisposable

    '-----------------------------------------------------------------------------------------
    ' Função    : Dispose
    '
    ' Descrição : Método para IDisposable para classes COM+
    '
    ' Parametros: Nenhum
    '
    ' Retornos  : Nenhum
    '-----------------------------------------------------------------------------------------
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
        ' Closes the set once and suppresses the finalizer; without Dispose, Finalize performs the
        ' same close.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    Protected Overrides Sub Finalize()
        Class_Terminate_VB6()
        MyBase.Finalize()
    End Sub
#End Region

End Class
