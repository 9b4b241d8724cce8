Imports VBLibrary.VB6Methods
Imports CR77Lib.oErr
Imports CR77Lib.oLib
''' <summary>
''' Reads and writes PESQ_ADM rows keyed by TpPesq and Campo. Each row holds up to two default
''' conditions and option texts for one field of one search type. Results come back through Retorno:
''' 0 success, 1 no data or end of set, 2 error; Salva adds 15 and 45.
''' </summary>
Friend Class oPesqAdm
    
    Implements IDisposable
    
    ''' <summary>
    ''' BuscaChave sets this flag; Salva reads it and sets it after an insert. Salva refuses to run until a BuscaChave call
    ''' has finished without error.
    ''' </summary>
    Private mvarChaveExiste As Boolean = False
    Private mvarBuscaChave As Boolean = False

    'local variable(s) to hold property value(s)
    Private mvarCn As ADODB.Connection = Nothing 'Banco de dados
    'local variable(s) to hold property value(s)
    Private mvarDset As ADODB.Recordset = Nothing 'local copy
    'local variable(s) to hold property value(s)
    Private mvarpCond1 As Short 'local copy
    Private mvarRetorno As Short
    Private mvarTotalSet As Boolean
    Private mvarOrdemSet As Short
    ''' <summary>
    ''' -1 means not informed. Busca_Condicao, MontaSet, BuscaChave and CalcNroRegs show a message
    ''' and stop while it stays -1.
    ''' </summary>
    Private mvarTipoBanco As Short = -1 'local copy 0 SQL Server, 1 Access
    ''' <summary>
    ''' This value is concatenated directly before the table name, so a non-empty value must carry
    ''' its own trailing separator.
    ''' </summary>
    Private mvarBDEsquema As String = "" 'local copy
    Private mpsaTpPesq As Short
    Private mpsaCampo As Short
    Private mpsaCondicao1 As Short
    Private mpsaOpcao1 As String = ""
    Private mpsaCondicao2 As Short
    Private mpsaOpcao2 As String = ""
    '--------------------------------------------------------'
    Public Function Busca_Condicao(ByVal pCampo As Integer) As Object
        ' Objetivo : Retornar a condição de pesquisa padrao atribuida ao campo
        ' Entrada  : pCampo-Código do campo da tabela 'pesquisa' que serve
        '            para limitar o resultado de uma pesquisa
        ' Retorno  : Uma das condições abaixo
        '              <> 0  então passou a condição
        '                    se não encontrar "<>0" retorna -1
        '           Caso ocorra erro ou o campo informado não conste na 'pesquisa'
        '           , retorna o valor -1
        Dim mSQL As String = ""
        Dim mRs As ADODB.Recordset

        '---------------------------------------------------------'
        If mvarTipoBanco = -1 Then
            MsgBox6("oPesqAdm:Tipo do Banco de Dados não informado!", _
                   MsgBoxStyle.Critical, _
                   "Método: BuscaChave")
            Exit Function
        End If
        '---------------------------------------------------------'
        On Error GoTo Trata_Erro

        '-Troca "Parametro(s)" do CabecSQL por valor(es)
        mSQL = "SELECT * FROM " & mvarBDEsquema & "PESQ_ADM"
        ' Only psaCampo is filtered, so rows of every search type match. When several match, the
        ' condition of the first row returned is used.
        mSQL = mSQL & " WHERE psaCampo=" & (pCampo)

        '--------------------------------------------------------------------------'
        mRs = mvarCn.Execute(mSQL)
        '--------------------------------------------------------------------------'
        If mRs.EOF Then
            ' The caller reads the result through pCond1, which is -1 here when the field has no
            ' row. After the early exit or an error, pCond1 keeps its previous value.
            mvarpCond1 = -1
        Else
            mvarpCond1 = mRs.Fields("psaCondicao1").Value
        End If


PROC_END:
        ' Both the success path and the error path, through Resume PROC_END, pass here. mRs is
        ' Nothing if Execute failed, hence the check.
        If Not mRs Is Nothing Then mRs.Close()
        mRs = Nothing

        Exit Function

Trata_Erro:
        '----------------------------------'
        ' Chamada da função para tratamento de erros
        CR_TrataErros(Err.Number, Err.Description, 0, _
                      "Método: BuscaCondicao")
        '----------------------------------'
        Resume PROC_END
        '----------------------------------'
    End Function
    'local variable(s) to hold property value(s)
    Public Property Campo() As Short
        Get
            Campo = Me.mpsaCampo
        End Get
        Set(ByVal value As Short)
            Me.mpsaCampo = value
        End Set
    End Property
    Public Property Condicao1() As Short
        Get
            Condicao1 = Me.mpsaCondicao1
        End Get
        Set(ByVal value As Short)
            Me.mpsaCondicao1 = value
        End Set
    End Property
    Public Property Opcao1() As String
        Get
            Opcao1 = Me.mpsaOpcao1
        End Get
        Set(ByVal value As String)
            Me.mpsaOpcao1 = value
        End Set
    End Property
    Public Property Condicao2() As Short
        Get
            Condicao2 = Me.mpsaCondicao2
        End Get
        Set(ByVal value As Short)
            Me.mpsaCondicao2 = value
        End Set
    End Property
    Public Property Opcao2() As String
        Get
            Opcao2 = Me.mpsaOpcao2
        End Get
        Set(ByVal value As String)
            Me.mpsaOpcao2 = value
        End Set
    End Property

    Public Property BD() As ADODB.Connection
        Get
            BD = mvarCn
        End Get
        Set(ByVal vData As ADODB.Connection)
            mvarCn = vData
            mvarTotalSet = True
        End Set
    End Property


    Public ReadOnly Property pCond1() As Short
        Get
            pCond1 = mvarpCond1
        End Get
    End Property
    Public ReadOnly Property Retorno() As Short
        Get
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
    ''' Opens the rows of the current TpPesq ordered by Campo and loads the first row into the
    ''' properties. LeProximo then walks the rest in ascending Campo order.
    ''' </summary>
    Public Sub MontaSet(Optional ByVal pModo As crEnumModoBusca = crEnumModoBusca.cr0ModoNormal)
        ' Objetivo : Retornar uma coleçao de registros
        ' Entrada  : pModo - informação do filtro para montar a SET
        '                    Caso seja _EXCLUSIVO, filtra também pelo campo
        '                    atribuido na propriedade "Campo"
        ' Saída    : mvarRetorno - zero sucesso
        '                          1 sem dados
        '                          2 erro
        Dim mSQL As String = ""
        '--------------------------------------------------------------------------'
        If mvarCn Is Nothing Then
            MsgBox6("oPesqAdm:Banco de Dados não informado!", _
                   MsgBoxStyle.Critical, _
                   "Método: MontaSet")
            mvarRetorno = 2
            Exit Sub
        End If
        If mvarTipoBanco = -1 Then
            MsgBox6("oPesqAdm:Tipo do Banco de Dados não informado!", _
                   MsgBoxStyle.Critical, _
                   "Método: MontaSet")
            mvarRetorno = 2
            Exit Sub
        End If
        '--------------------------------------------------------------------------'
        On Error GoTo Trata_Erro

        ' inicializa o dataset
        If Not (mvarDset Is Nothing) Then
            ' The previous set is closed first so the same object can be listed again without
            ' leaving the old recordset open.
            mvarDset.Close()
            mvarDset = Nothing
        End If
        '-Troca "Parametro(s)" do CabecSQL por valor(es)
        mSQL = "SELECT * FROM " & mvarBDEsquema & "PESQ_ADM"
        mSQL = mSQL & " WHERE psaTpPesq=" & (mpsaTpPesq)
        ' In exclusive mode the set holds at most the one row matching the full key.
        If pModo = crEnumModoBusca.cr1ModoExclusivo Then
            mSQL = mSQL & "   AND psaCampo=" & (mpsaCampo)
        End If
        ' Módulo de seleção :
        mSQL = mSQL & " order by psaCampo"

        '-Executa a query para montagem do dataset
        '--------------------------------------------------------------------------'
        mvarDset = mvarCn.Execute(mSQL)  ' para Access e SQL Server
        '--------------------------------------------------------------------------'
        If mvarDset.EOF Then    ' se nao existem dados
            ' With no rows, the properties keep whatever values they held before the call.
            mvarRetorno = 1
            Exit Sub
        Else
            sMoveDados()
        End If
        Exit Sub
Trata_Erro:
        '--------------------------------------------------------------------------'
        ' chamada da função para tratamento de erros
        CR_TrataErros(Err.Number, Err.Description, 0, _
                      "Método: MontaSet")
        mvarRetorno = 2
        Exit Sub
        '--------------------------------------------------------------------------'
    End Sub
    Public Function BuscaChave() As Boolean
        ' Objetivo : Buscar uma linha na tabela com base nos propriedades
        '            que compoem a chave primaria
        ' Entrada  : Propriedades -> [TpPesq],[Campo]
        ' Saída    : True-Sucesso
        '            False-Erro, Chave nao existente ou ocorrencia de erro de SQL
        Dim mSQL As String = ""
        Dim mRs As ADODB.Recordset
        '---------------------------------------------------------'
        If mvarTipoBanco = -1 Then
            MsgBox6("oPesqAdm:Tipo do Banco de Dados não informado!", _
                   MsgBoxStyle.Critical, _
                   "Método: BuscaChave")
            ' This early exit returns False and leaves both flags as they were.
            Exit Function
        End If
        '---------------------------------------------------------'
        On Error GoTo Trata_Erro

        '-Troca "Parametro(s)" do CabecSQL por valor(es)
        mSQL = "SELECT * FROM " & mvarBDEsquema & "PESQ_ADM"
        mSQL = mSQL & " WHERE psaTpPesq=" & (mpsaTpPesq)
        mSQL = mSQL & " AND   psaCampo=" & (mpsaCampo)
        '--------------------------------------------------------------------------'
        mRs = mvarCn.Execute(mSQL)
        '--------------------------------------------------------------------------'
        If mRs.EOF Then
            mvarChaveExiste = False
            BuscaChave = False
        Else
            mvarChaveExiste = True
            BuscaChave = True
        End If
        ' This line is reached only when the query ran, so mVarChaveExiste reflects the TpPesq and
        ' Campo used in this call.
        mvarBuscaChave = True

PROC_END:
        If Not mRs Is Nothing Then mRs.Close()
        mRs = Nothing

        Exit Function

Trata_Erro:
        '----------------------------------'
        ' Chamada da função para tratamento de erros
        CR_TrataErros(Err.Number, Err.Description, 0, _
                      "Método: BuscaChave")
        mvarBuscaChave = False
        BuscaChave = False
        '----------------------------------'
        Resume PROC_END
        '----------------------------------'
    End Function

    ''' <summary>
    ''' pModo 1 inserts and any other value updates. Retorno is 0 when done, 15 for an insert on an
    ''' existing key, 45 for an update on a missing key, and 2 on an SQL error or when BuscaChave
    ''' was not run.
    ''' </summary>
    Public Sub Salva(ByVal pModo As Short)
        ' Objetivo : Atualizar/Inserir linhas na tabela
        ' Entrada  : pModo - 0 update, 1 - insert

        Dim mInsert As Short
        Dim mSQL As String = ""

        If Not mvarBuscaChave Then
            MsgBox6("oPesqAdm:Método BuscaChave não executado!", _
                   MsgBoxStyle.Critical, _
                   "Método: Salva")
            mvarRetorno = 2
            Exit Sub
        End If

        '------------------------------------------'
        On Error GoTo Trata_Erro
        ' The decision uses the flag left by the last BuscaChave or insert, not a fresh query. Changing
        ' TpPesq or Campo after BuscaChave is therefore not rechecked.
        If Not mvarChaveExiste Then  'Se a chave n existe, so podera inserir
            If pModo = 1 Then
                mInsert = 1
            Else
                mvarRetorno = 45 'Linha nao existe
                Exit Sub
            End If
        Else
            If pModo = 1 Then    'insert
                mvarRetorno = 15 'linha ja existente
                Exit Sub
            Else                 'update
                mInsert = 0
            End If
        End If

        If mInsert = 1 Then 'insert

            mSQL = "INSERT INTO " & mvarBDEsquema & "PESQ_ADM("
            mSQL = mSQL & "psaTpPesq,"
            mSQL = mSQL & "psaCampo,"
            mSQL = mSQL & "psaCondicao1,"
            mSQL = mSQL & "psaOpcao1,"
            mSQL = mSQL & "psaCondicao2,"
            mSQL = mSQL & "psaOpcao2)"
            mSQL = mSQL & " VALUES ("

            mSQL = mSQL & mpsaTpPesq & ","
            mSQL = mSQL & mpsaCampo & ","
            mSQL = mSQL & mpsaCondicao1 & ","
            mSQL = mSQL & "'" & CR_fCheckTexto(mpsaOpcao1) & "',"
            mSQL = mSQL & mpsaCondicao2 & ","
            mSQL = mSQL & "'" & CR_fCheckTexto(mpsaOpcao2) & "')"

        Else ' update

            ' TpPesq and Campo form the key, so an update rewrites only the two conditions and the
            ' two option texts.
            mSQL = "UPDATE " & mvarBDEsquema & "PESQ_ADM SET "
            mSQL = mSQL & "psaCondicao1 = " & mpsaCondicao1 & ","
            mSQL = mSQL & "psaOpcao1 ='" & CR_fCheckTexto(mpsaOpcao1) & "',"
            mSQL = mSQL & "psaCondicao2 =" & mpsaCondicao2 & ","
            mSQL = mSQL & "psaOpcao2 ='" & CR_fCheckTexto(mpsaOpcao2) & "'"
            mSQL = mSQL & " WHERE "
            mSQL = mSQL & "psaTpPesq = " & mpsaTpPesq
            mSQL = mSQL & " and psaCampo = " & mpsaCampo

        End If

        '--------------------------------------------'
        mvarCn.Execute(mSQL)
        mvarChaveExiste = True
        mvarRetorno = 0

PROC_END:
        Exit Sub
Trata_Erro:
        '--------------------------------------------'
        ' Chamada da função para tratamento de erros
        CR_TrataErros(Err.Number, Err.Description, 0, "Método: Salva")
        mvarRetorno = 2    'erro
        '--------------------------------------------'
        Resume PROC_END
    End Sub
    Public Function CalcNroRegs() As Integer
        'Objetivo: Calcular o nro de registros com base nas
        '          propriedades de filtro
        Dim mSQL As String = ""
        Dim mSet As ADODB.Recordset
        '------------------------------------------------------'
        If mvarTipoBanco = -1 Then
            MsgBox6("oPesqAdm:Tipo do Banco de Dados não informado!", _
                   MsgBoxStyle.Critical, _
                   "Método: CalcNroRegs")
            Exit Function
        End If
        '------------------------------------------------------'
        On Error GoTo Trata_Erro
        mSQL = ""
        '------------------------------------------------------'
        mSet = mvarCn.Execute(mSQL)
        '------------------------------------------------------'
        If mSet.EOF Then ' Zero
            CalcNroRegs = 0
        Else
            CalcNroRegs = mSet.Fields("c").Value
        End If
PROC_END:
        If Not mSet Is Nothing Then mSet.Close()
        mSet = Nothing
        Exit Function
Trata_Erro:
        '----------------------------------'
        ' Chamada da função para tratamento de erros
        CR_TrataErros(Err.Number, Err.Description, 0, _
                      "Método: CalcNroRegs")
        CalcNroRegs = 0
        '----------------------------------'
        Resume PROC_END
        '----------------------------------'
    End Function
    ''' <summary>
    ''' Copies the current row into the properties. TpPesq is not read back, so it keeps the value
    ''' used as the filter.
    ''' </summary>
    Private Sub sMoveDados()
        ' Função utilizada para mover os dados do dataset
        ' para as propriedades correspondentes

        On Error GoTo Trata_Erro

        If mvarDset Is Nothing Then
            mvarRetorno = 1
            Exit Sub
        Else
            If mvarDset.EOF Then
                mvarRetorno = 1
                Exit Sub
            End If
        End If

        If IsDBNull(mvarDset.Fields("psaCampo").Value) Then
            mpsaCampo = 0
        Else
            mpsaCampo = mvarDset.Fields("psaCampo").Value
        End If
        If IsDBNull(mvarDset.Fields("psaCondicao1").Value) Then
            mpsaCondicao1 = 0
        Else
            mpsaCondicao1 = mvarDset.Fields("psaCondicao1").Value
        End If
        If IsDBNull(mvarDset.Fields("psaOpcao1").Value) Then
            mpsaOpcao1 = ""
        Else
            mpsaOpcao1 = mvarDset.Fields("psaOpcao1").Value
        End If
        If IsDBNull(mvarDset.Fields("psaCondicao2").Value) Then
            ' A null second condition becomes -1, while a null first condition becomes 0. Callers
            ' therefore see -1, not 0, when this column is null.
            mpsaCondicao2 = -1
        Else
            mpsaCondicao2 = mvarDset.Fields("psaCondicao2").Value
        End If
        If IsDBNull(mvarDset.Fields("psaOpcao2").Value) Then
            mpsaOpcao2 = ""
        Else
            mpsaOpcao2 = mvarDset.Fields("psaOpcao2").Value
        End If
        mvarRetorno = 0

PROC_END:
        Exit Sub
Trata_Erro:
        '----------------------------------------------'
        ' Chamada da função para tratamento de erros
        CR_TrataErros(Err.Number, Err.Description, 0, _
                      "Método: MoveDados")
        mvarRetorno = 2
        '----------------------------------------------'
        GoTo PROC_END
        '----------------------------------------------'
    End Sub
    Public Sub Exclui()
        ' Objetivo : Excluir uma linha na tabela
        ' Entrada  : Propriedades -> TpPesq,Campo
        Dim mSQL As String = ""
        On Error GoTo Trata_Erro
        mSQL = "DELETE FROM " & mvarBDEsquema & "PESQ_ADM"
        ' When TpPesq is 9, no WHERE clause is added, so every row of PESQ_ADM is deleted
        ' regardless of Campo.
        If mpsaTpPesq <> 9 Then
            mSQL = mSQL & " WHERE psaTpPesq=" & (mpsaTpPesq)
            mSQL = mSQL & " AND psaCampo=" & (mpsaCampo)
        End If
        mvarCn.Execute(mSQL)
        ' ADO raises no error when the DELETE matches no row, so Retorno is 0 in that case too.
        mvarRetorno = 0

PROC_END:
        Exit Sub
Trata_Erro:
        'seta retorno 2                 ' erro

        ' Chamada da função para tratamento de erros
        CR_TrataErros(Err.Number, Err.Description, 0, _
                      "Método: Exclui")

        mvarRetorno = 2
        Exit Sub
                
    End Sub

    Public Sub LeProximo()
        ' Objetivo : Navegar no dataset
        ' mvarRetorno 1 - fim do arquivo
        '             0 - sucesso
        ' A mvarDset já foi criado!
        On Error Resume Next
        If mvarDset Is Nothing Then
            mvarRetorno = 1
            Exit Sub
        End If
        ' Errors are ignored here. At end of set Retorno becomes 1 and the properties keep the
        ' last row read.
        mvarDset.MoveNext()
        If mvarDset.EOF Then    ' Fim de arquivo
            mvarRetorno = 1
        Else
            sMoveDados()    'move os dados do dataset para as propriedades
        End If
        Exit Sub
    End Sub
    'local variable(s) to hold property value(s)
    Public Property TpPesq() As Short
        Get
            TpPesq = Me.mpsaTpPesq
        End Get
        Set(ByVal value As Short)
            Me.mpsaTpPesq = value
        End Set
    End Property
    Private Sub Class_Initialize_VB6()
    End Sub
    ''' <summary>
    ''' Only the recordset opened by this object is closed. The connection given through BD stays
    ''' open for its owner.
    ''' </summary>
    Private Sub Class_Terminate_VB6()
        ' libera a cn, dset
        On Error Resume Next ' nao é critico se não liberar a memória
        If Not mvarDset Is Nothing Then
            mvarDset.Close()
        End If
        mvarDset = Nothing
        Exit Sub
    End Sub

    Public Sub New()
        MyBase.New()
        Class_Initialize_VB6()
    End Sub

    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        Class_Terminate_VB6()
    End Sub
End Class
