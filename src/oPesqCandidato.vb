' Maps rows of the PESQ_CAND table onto an object over an ADO connection supplied through BD. The
' key properties CodEmpresa, CodPesq and CodPessoa select a row. MontaSet opens a recordset and
' copies its first row into the private fields through sMoveDados; LeProximo advances it and
' copies again, so callers loop while Retorno is 0. Salva and Exclui build SQL from the current
' field values, and BuscaObserv reads one observation without touching the object's state.
' MontaSet, Salva, Exclui and LeProximo report status through Retorno, and errors caught by a
' handler go to CR_TrataErros.
Imports VBLibrary.VB6Methods
Imports CR77Lib.oErr
Imports CR77Lib.oLib
Friend Class oPesqCandidato
Implements IDisposable

    'local variable(s) to hold property value(s)
    Private mvarCn As ADODB.Connection = Nothing 'Banco de dados
    ''' <summary>
    ''' Holds the current recordset from MontaSet; LeProximo moves through it and sMoveDados reads
    ''' its current row. It stays open between calls until the next MontaSet or Dispose closes it.
    ''' </summary>
    Private mvarDset As ADODB.Recordset = Nothing 'local copy
    ''' <summary>
    ''' Status of the last operation: 0 success, 1 no rows or end of the recordset, 2 error, 15
    ''' insert refused because the key exists, 45 update refused because the key is missing.
    ''' </summary>
    Private mvarRetorno As Short
    ' Desnormalização para agilidade de sistema
    '-- à mudando o CPF para PessoaCod, p/ tornar a aplicação
    '   + portavel.
    Private mpsqCodEmpresa As String = ""
    Private mpsqCodPesq As String = ""
    Private mpsqCodPessoa As Integer
    Private mpsqNomePessoa As String = ""
    Private mpsqMatrExterna As Integer
    Private mpsqObservacao As String = ""
    Private mpsqReserva As String = ""
    ''' <summary>
    ''' Only the value 2 changes behaviour: MontaSet then ignores CodEmpresa and lists the survey
    ''' across all companies. The field starts at 0, so by default the company filter applies.
    ''' </summary>
    Private mvarOpcEmp As Short

    Public Property CodEmpresa() As String
        Get
            CodEmpresa = Me.mpsqCodEmpresa
        End Get
        Set(ByVal value As String)
            Me.mpsqCodEmpresa = value
        End Set
    End Property

    Public Property CodPesq() As String
        Get
            CodPesq = Me.mpsqCodPesq
        End Get
        Set(ByVal value As String)
            Me.mpsqCodPesq = value
        End Set
    End Property
   
    Public Property CodPessoa() As Integer
        Get
            CodPessoa = Me.mpsqCodPessoa
        End Get
        Set(ByVal value As Integer)
            Me.mpsqCodPessoa = value
        End Set
    End Property

    ''' <summary>
    ''' CShort raises an overflow error for values outside the Short range, e.g. 40000, before the
    ''' field is set.
    ''' </summary>
    Public WriteOnly Property OpcEmp() As Integer
        Set(ByVal Value As Integer)
            mvarOpcEmp = CShort(Value)
        End Set
    End Property

    Public Property NomePessoa() As String
        Get
            NomePessoa = Me.mpsqNomePessoa
        End Get
        Set(ByVal value As String)
            Me.mpsqNomePessoa = value
        End Set
    End Property

    Public Property MatrExterna() As Integer
        Get
            MatrExterna = Me.mpsqMatrExterna
        End Get
        Set(ByVal value As Integer)
            Me.mpsqMatrExterna = value
        End Set
    End Property
    Public Property Observacao() As String
        Get
            Observacao = Me.mpsqObservacao
        End Get
        Set(ByVal value As String)
            Me.mpsqObservacao = value
        End Set
    End Property
    Public Property Reserva() As String
        Get
            Reserva = Me.mpsqReserva
        End Get
        Set(ByVal value As String)
            Me.mpsqReserva = value
        End Set
    End Property
    ''' <summary>
    ''' The connection belongs to the caller: Class_Terminate_VB6 closes only the recordset, never
    ''' this connection. Only MontaSet checks it for Nothing; the other database methods use it
    ''' directly.
    ''' </summary>
    Public Property BD() As ADODB.Connection
        Get
            BD = mvarCn
        End Get
        Set(ByVal vData As ADODB.Connection)
            mvarCn = vData
        End Set
    End Property
     Public ReadOnly Property Retorno() As Short
        Get
            Retorno = mvarRetorno
        End Get
    End Property

    ''' <summary>
    ''' Used on key values placed between quotes in the SQL; e.g. a'b becomes a''b, so the embedded
    ''' quote does not end the literal early.
    ''' </summary>
    Private Function fSqlTexto(ByVal pTexto As String) As String
        ' Duplica os apóstrofos para uso do texto em comandos SQL
        fSqlTexto = Replace(pTexto, "'", "''")
    End Function

    ''' <summary>
    ''' Looks up the observation for the given company, survey and person without changing the
    ''' object's fields or Retorno; an unknown key or any error returns an empty string.
    ''' </summary>
    Public Function BuscaObserv(ByVal pEmp As String, ByVal pPesq As String, _
                                ByVal pPessoa As Integer) As String
        Dim mSQL As String = ""
        Dim mRs As ADODB.Recordset
        '---------------------------------------------------------'
        On Error GoTo Trata_Erro
        BuscaObserv = ""
        '-Troca "Parametro(s)" do CabecSQL por valor(es)
        mSQL = "SELECT * FROM PESQ_CAND "
        mSQL = mSQL & " WHERE psqCodEmpresa = '" & fSqlTexto(pEmp) & "'"
        mSQL = mSQL & " AND psqCodPesq = '" & fSqlTexto(pPesq) & "'"
        ' The person code is numeric and goes into the SQL unquoted; only the two text key parts
        ' pass through fSqlTexto.
        mSQL = mSQL & " AND psqCodPessoa=" & pPessoa
        '--------------------------------------------------------------------------'
        mRs = mvarCn.Execute(mSQL)
        '--------------------------------------------------------------------------'
        If Not mRs.EOF Then
            ' Concatenating with an empty string turns a database null into an empty string
            ' instead of failing on the conversion.
            BuscaObserv = "" & mRs.Fields("psqObservacao").Value
        End If
  
PROC_END:
        ' Reached on success and, through Resume, after an error, so the lookup recordset is
        ' closed on both paths.
        If Not mRs Is Nothing Then mRs.Close()
        mRs = Nothing
        Exit Function

Trata_Erro:
        '----------------------------------'
        ' Chamada da função para tratamento de erros
        CR_TrataErros(Err.Number, Err.Description, 0, _
                      "Método: BuscaObserv")
        BuscaObserv = ""
        '----------------------------------'
        Resume PROC_END
        '----------------------------------'
    End Function
    
    ''' <summary>
    ''' Calling this again discards the previous recordset, so a loop over LeProximo restarts from
    ''' the first row of the new query.
    ''' </summary>
    Public Sub MontaSet()
        ' Objetivo : Retornar uma coleçao de registros
        ' Entrada  : OpcEmp - 2 todas as empresas
        ' Saída    : mvarRetorno - zero sucesso
        '                          1 sem dados
        '                          2 erro
        Dim mSQL As String = ""
        '--------------------------------------------------------------------------'
        If mvarCn Is Nothing Then
            MsgBox6("oPesqCandidato:Banco de Dados não informado!", _
                   MsgBoxStyle.Critical, _
                   "Método: MontaSet")
            mvarRetorno = 2
            Exit Sub
        End If
        '--------------------------------------------------------------------------'
        On Error GoTo Trata_Erro

        ' inicializa o dataset
        If Not (mvarDset Is Nothing) Then
            ' Releases the old recordset before the new query replaces the reference.
            mvarDset.Close()
            mvarDset = Nothing
        End If
        '-Troca "Parametro(s)" do CabecSQL por valor(es)
        mSQL = "SELECT * FROM PESQ_CAND "
        ' Example: OpcEmp 2 with CodPesq P1 lists every company's candidates for P1, grouped by
        ' company then name; any other value also restricts to CodEmpresa.
        If mvarOpcEmp <> 2 Then
            mSQL = mSQL & " WHERE psqCodEmpresa = '" & fSqlTexto(mpsqCodEmpresa) & "'"
            mSQL = mSQL & " AND psqCodPesq = '" & fSqlTexto(mpsqCodPesq) & "'"
            ' ordenaçao
            mSQL = mSQL & " ORDER BY psqNomePessoa ASC"
        Else
            mSQL = mSQL & " WHERE psqCodPesq = '" & fSqlTexto(mpsqCodPesq) & "'"
            ' ordenaçao
            mSQL = mSQL & " ORDER BY psqCodEmpresa, psqNomePessoa ASC"
        End If

        '-Executa a query para montagem do dataset
        '--------------------------------------------------------------------------'
        mvarDset = mvarCn.Execute(mSQL)
        '--------------------------------------------------------------------------'
        If mvarDset.EOF Then    ' se nao existem dados
            mvarRetorno = 1
            Exit Sub
        Else
            ' Loads the first row into the properties; sMoveDados sets Retorno to 0, or to 2 if
            ' reading a column fails.
            Call sMoveDados()
        End If
        Exit Sub
Trata_Erro:
        '--------------------------------------------------------------------------'
        ' chamada da função para tratamento de erros
        CR_TrataErros(Err.Number, Err.Description, 0, _
                      "Método: MontaSet")
        mvarRetorno = 2
        '--------------------------------------------------------------------------'
    End Sub


    ''' <summary>
    ''' pModo 1 means insert and any other value means update. Unlike oPesqAdm, existence is checked
    ''' here with a fresh query, so no prior lookup call is needed.
    ''' </summary>
    Public Sub Salva(ByVal pModo As Short)
        ' Objetivo : Atualizar/Inserir linhas na tabela
        Dim mSQL As String = ""
        On Error GoTo Trata_Erro
        ' -- Monta o SQL para ver se já existe a chave primária
        mSQL = "SELECT * FROM PESQ_CAND "
        mSQL = mSQL & " WHERE psqCodEmpresa = '" & fSqlTexto(mpsqCodEmpresa) & "'"
        mSQL = mSQL & " AND psqCodPesq = '" & fSqlTexto(mpsqCodPesq) & "'"
        mSQL = mSQL & " AND psqCodPessoa=" & (mpsqCodPessoa)
        '--------------------------------------------------------------------------'
        Dim mInsert As Short
        Dim mRs As ADODB.Recordset

        ' The key check runs on every call; its recordset is used only for EOF and is closed at
        ' PROC_END.
        mRs = mvarCn.Execute(mSQL)
        '--------------------------------------------------------------------------'
        If mRs.EOF Then ' se nao existe
            If pModo = 1 Then
                mInsert = 1
            Else
                ' Update of a missing key: nothing is written and Retorno is 45.
                mvarRetorno = 45
                GoTo PROC_END
            End If
        Else 'Se existe chave primária do registro no banco
            If pModo = 1 Then
                ' Insert of an existing key: nothing is written and Retorno is 15.
                mvarRetorno = 15
                GoTo PROC_END
            Else
                mInsert = 0
            End If
        End If
        '--------------------------------------------------------------------------'
        If mInsert = 1 Then
            ' psqReserva is left out of the column list, so the Reserva property is never written
            ' by an insert.
            mSQL = "INSERT INTO PESQ_CAND"
            mSQL = mSQL & "(psqCodEmpresa,psqCodPesq,psqCodPessoa,"
            mSQL = mSQL & "psqNomePessoa,psqMatrExterna,psqObservacao)"
            mSQL = mSQL & " VALUES ("
            mSQL = mSQL & "'" & fSqlTexto(mpsqCodEmpresa) & "',"
            mSQL = mSQL & "'" & fSqlTexto(mpsqCodPesq) & "',"
            mSQL = mSQL & mpsqCodPessoa & ","
            mSQL = mSQL & "'" & CR_fCheckTexto(mpsqNomePessoa) & "',"
            mSQL = mSQL & mpsqMatrExterna & ","
            mSQL = mSQL & "'" & CR_fCheckTexto(mpsqObservacao) & "')"
        Else
            ' Only psqObservacao changes on update; name and external registration stay as stored
            ' even if those properties were changed.
            mSQL = "UPDATE PESQ_CAND"
            mSQL = mSQL & " SET psqObservacao='" & CR_fCheckTexto(mpsqObservacao) & "'"
            mSQL = mSQL & " WHERE psqCodEmpresa = '" & fSqlTexto(mpsqCodEmpresa) & "'"
            mSQL = mSQL & " AND psqCodPesq = '" & fSqlTexto(mpsqCodPesq) & "'"
            mSQL = mSQL & " AND psqCodPessoa=" & (mpsqCodPessoa)
        End If
        '--------------------------------------------------------------------------'
        mvarCn.Execute(mSQL)
        '--------------------------------------------------------------------------'
        mvarRetorno = 0
PROC_END:
        If Not mRs Is Nothing Then mRs.Close()
        mRs = Nothing
        Exit Sub
Trata_Erro:
        '--------------------------------------------'
        ' Chamada da função para tratamento de erros
        CR_TrataErros(Err.Number, Err.Description, 0, "Método: Salva")
        mvarRetorno = 2    'erro
        '--------------------------------------------'
        Resume PROC_END
        '--------------------------------------------'
    End Sub

    ''' <summary>
    ''' Copies the recordset's current row into the fields, replacing nulls with an empty string or
    ''' 0; with no current row it sets Retorno to 1 and leaves the fields as they were.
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
        If IsDBNull(mvarDset.Fields("psqCodEmpresa").Value) Then
            mpsqCodEmpresa = ""
        Else
            mpsqCodEmpresa = mvarDset.Fields("psqCodEmpresa").Value
        End If

        If IsDBNull(mvarDset.Fields("psqCodPesq").Value) Then
            mpsqCodPesq = ""
        Else
            mpsqCodPesq = mvarDset.Fields("psqCodPesq").Value
        End If

        If IsDBNull(mvarDset.Fields("PsqCodPessoa").Value) Then
            mpsqCodPessoa = 0
        Else
            mpsqCodPessoa = mvarDset.Fields("PsqCodPessoa").Value
        End If

        If IsDBNull(mvarDset.Fields("psqNomePessoa").Value) Then
            mpsqNomePessoa = ""
        Else
            mpsqNomePessoa = mvarDset.Fields("psqNomePessoa").Value
        End If
        If IsDBNull(mvarDset.Fields("psqMatrExterna").Value) Then
            mpsqMatrExterna = 0
        Else
            mpsqMatrExterna = mvarDset.Fields("psqMatrExterna").Value
        End If
        If IsDBNull(mvarDset.Fields("psqObservacao").Value) Then
            mpsqObservacao = ""
        Else
            mpsqObservacao = mvarDset.Fields("psqObservacao").Value
        End If
        If IsDBNull(mvarDset.Fields("psqReserva").Value) Then
            mpsqReserva = ""
        Else
            mpsqReserva = mvarDset.Fields("psqReserva").Value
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
    ''' <summary>
    ''' Deletes by the full three-part key; a key that matches no row raises no error and still
    ''' gives Retorno 0.
    ''' </summary>
    Public Sub Exclui()
        ' Objetivo : Excluir uma linha na tabela
        Dim mSQL As String = ""
        On Error GoTo Trata_Erro
        mSQL = "DELETE FROM PESQ_CAND "
        mSQL = mSQL & " WHERE psqCodEmpresa = '" & fSqlTexto(mpsqCodEmpresa) & "'"
        mSQL = mSQL & " AND psqCodPesq = '" & fSqlTexto(mpsqCodPesq) & "'"
        mSQL = mSQL & " AND psqCodPessoa=" & (mpsqCodPessoa)

        mvarCn.Execute(mSQL)
        mvarRetorno = 0
PROC_END:
        Exit Sub
Trata_Erro:
        '----------------------------------'
        ' Chamada da função para tratamento de erros
        CR_TrataErros(Err.Number, Err.Description, 0, _
                      "Método: Exclui")
        mvarRetorno = 2 'erro
        '----------------------------------'
        GoTo PROC_END
        '----------------------------------'
    End Sub

    ''' <summary>
    ''' Callers run MontaSet first, then call this until Retorno becomes non-zero. Because of On
    ''' Error Resume Next, a failure here never reaches CR_TrataErros.
    ''' </summary>
    Public Sub LeProximo()
        ' Objetivo : Navegar no dataset
        ' mvarRetorno 1 - fim do arquivo
        '             0 - sucesso
        '
        ' A mvarDset já foi criado!
        On Error Resume Next
        If mvarDset Is Nothing Then
            mvarRetorno = 1
            Exit Sub
        End If
        mvarDset.MoveNext()
        If mvarDset.EOF Then    ' Fim de arquivo
            mvarRetorno = 1
        Else
            Call sMoveDados()    'move os dados do dataset para as propriedades
        End If
        Exit Sub
    End Sub
    Private Sub Class_Initialize_VB6()
    End Sub
    ''' <summary>
    ''' Errors while closing are ignored; the connection from BD is left to its owner.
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

    ''' <summary>
    ''' The disposing flag is not checked, so both paths run the same cleanup; a second Dispose does
    ''' nothing more because the recordset reference was cleared after closing.
    ''' </summary>
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        Class_Terminate_VB6()
    End Sub
End Class
