' Reads and writes rows of RES_ENTRDESL_INDIV, where each row is one person's answer to one
' question of a numbered form, over an ADO connection the caller supplies through BD. The key
' properties (company, person, form code, form number and question) drive the single-row calls.
' BuscaChave records whether the key exists and must run before Salva, which then inserts or
' updates; Exclui deletes, and MontaSet loads one row. The report calls keep only people whose
' resignation date falls in a given range. They either return a result directly (branch lists,
' form count) or fill one shared cursor, which the matching LeProximo method walks row by row,
' copying columns into the properties. Every outcome is reported as a code read through Retorno.
Imports CR77Lib
Imports VBLibrary

Class o76EDFichaIndiv : Implements IDisposable
    ''' <summary>
    ''' Set by BuscaChave to whether a row exists for the current key. Salva reads it to choose
    ''' between INSERT and UPDATE.
    ''' </summary>
    Private mvarChaveExiste As Boolean = False
    ''' <summary>
    ''' Becomes True only after a BuscaChave that ran without error, and Salva refuses to run while
    ''' it is False. Nothing resets it when the key properties change, so Salva uses the result of
    ''' the most recent BuscaChave; call BuscaChave again after changing the key.
    ''' </summary>
    Private mvarBuscaChave As Boolean = False
    Private mvarCn As ADODB.Connection = Nothing
    ''' <summary>
    ''' The single open cursor of the instance, shared by MontaSet, BuscaRespTextuais and
    ''' BuscaDadosTabulacao. Each of them closes the previous cursor before opening its own. The
    ''' LeProximo variant used afterwards must match the query that filled the cursor, because each
    ''' copy routine reads a different set of columns.
    ''' </summary>
    Private mvarDset As ADODB.Recordset = Nothing
    ''' <summary>
    ''' Result code of the last operation: 0 success, 1 no row or end of cursor, 2 error or missing
    ''' setup, 15 insert requested for a key that exists, 45 key missing and the mode does not allow
    ''' an insert.
    ''' </summary>
    Private mvarRetorno As Short
    ''' <summary>
    ''' When False, BuscaRespTextuais returns only the current question's text answers. When True,
    ''' it returns the text answers of every question. The BD setter forces this to True, so
    ''' TotalSet = False must be assigned after BD, not before.
    ''' </summary>
    Private mvarTotalSet As Boolean
    Private mvarOrdemSet As Short
    ''' <summary>
    ''' -1 means not informed. MontaSet, BuscaDadosTabulacao and BuscaChave stop with a message box
    ''' while it keeps that value. The report queries also pass it to oLib.CR_FormatData to format
    ''' the date bounds.
    ''' </summary>
    Private mvarTipoBanco As Short = -1

    Private meinCodEmpresa As String = ""

    Private meinCodPessoa As Integer
    Private meinCodFicha As String = ""
    Private meinNroFicha As Short
    Private meinCodQuestao As Short
    Private meinColunaResposta As Short
    Private meinTextoResposta1 As String = ""
    Private meinTextoResposta2 As String = ""
    Private meinTextoResposta3 As String = ""
    Private meinTextoResposta4 As String = ""
    Private meinTextoResposta5 As String = ""
    Private meinTextoResposta6 As String = ""
    ''' <summary>
    ''' Outputs of sMoveDadosTab. SomaRespostas holds how many answers chose the current question
    ''' and column, and the other three come from the question and question-type tables.
    ''' </summary>
    Private meinSomaRespostas As Short
    Private meqsTipoQuestao As Short
    Private metqNroColunas As Short
    Private metqTipoResposta As Short

    Private mvarMatricula As Integer
    Private mvarNomeColaborador As String = ""
    ''' <summary>
    ''' Only the value 9 changes anything: BuscaRespTextuais then restricts its rows to the current
    ''' CodPessoa.
    ''' </summary>
    Private mvarTipoBusca As Short
    ''' <summary>
    ''' Appended verbatim right after another condition in every report query, so it must be empty
    ''' or start with a space and a connector, for example " AND ...".
    ''' </summary>
    Private mvarSqlTpPess As String = ""
    ''' <summary>
    ''' 1 works with mteNroFilial only, and 2 works with mteNroFilial plus pfuCodLotacao.
    ''' BuscaFilialLotacao uses it to pick its columns, and the other report queries use it to
    ''' filter by NroFilialEsp and, for 2, also by CodLotacaoEsp.
    ''' </summary>
    Private mvarCodQuebra As Short
    ''' <summary>
    ''' Read only by BuscaFilialLotacao: 1 filters on NroFilialEsp, 2 also filters on CodLotacaoEsp,
    ''' and any other value adds no filter.
    ''' </summary>
    Private mvarGerEsp As Short
    Private mvarCodLotacaoEsp As String = ""
    Private mvarNroFilialEsp As Short

    ''' <summary>
    ''' Comma-terminated lists built by BuscaFilialLotacao. In break mode 2 the two lists run in
    ''' parallel, so position i of one belongs with position i of the other.
    ''' </summary>
    Private mvarListaFil As String = ""
    Private mvarListaFilLot As String = ""


    '''*************************************************************************************
    '''* parâmetros de entrada: data inicial e data final para filtro de pessoas rescindidas 
    '''*                        no RES_ENTRDESL_INDIV
    '''*************************************************************************************

    Public Function BuscaFilialLotacao(ByVal pDtIni As String, ByVal pDtFim As String) As Short
        ' Collects the distinct mteNroFilial values, or for CodQuebra 2 the
        ' mteNroFilial/pfuCodLotacao pairs, of people who have answers on the current form and a
        ' resignation date in the range. The results go into ListaFil and ListaFilLot. It returns
        ' and stores 0 on success and 2 on error. It does not use the shared cursor, so an open
        ' report cursor is left untouched.
        Dim strSQL As String = ""
        On Error GoTo TrataErro
        'Montando o SQL
        'Montando o SQL conforme Quebra programada
        If mvarCodQuebra = 1 Then
            ' Break mode 1 needs only the branch column. Any other mode also selects
            ' pfuCodLotacao, although only mode 2 reads it in the loop below.
            strSQL = "SELECT DISTINCT mteNroFilial"
        Else
            strSQL = "SELECT DISTINCT mteNroFilial, pfuCodLotacao"

        End If

        strSQL = strSQL & " FROM RES_ENTRDESL_INDIV, SELECAO_RESCISAO," &
                          " MATRICULA_EXTERNA, PESSOA_FUNC, PESSOA_PESS" &
                          " WHERE einCodPessoa=rscCodPessoa" &
                          " AND rscCodPessoa=mteCodPessoa" &
                          " AND mteCodPessoa=pfuCodPessoa" &
                          " AND pfuCodPessoa=pesCodPessoa" &
                          " AND mteCodEmpresa ='" & fSqlTexto(meinCodEmpresa) & "'" &
                          " AND einCodFicha ='" & fSqlTexto(meinCodFicha) & "'"
        'tratamento para gerencial especifico
        If mvarGerEsp = 1 Then
            ' Restricts the scan to the branch, or the branch and lotação, given in NroFilialEsp
            ' and CodLotacaoEsp.
            strSQL = strSQL & " AND mteNroFilial =" & mvarNroFilialEsp
        ElseIf mvarGerEsp = 2 Then
            strSQL = strSQL & " AND mteNroFilial =" & mvarNroFilialEsp &
                     " AND pfuCodLotacao ='" & fSqlTexto(mvarCodLotacaoEsp) & "'"
        End If

        strSQL = strSQL & mvarSqlTpPess

        ' BETWEEN includes both bounds, so people resigned exactly on pDtIni or pDtFim are kept.
        ' The bounds are text formatted by oLib.CR_FormatData for the database type in TipoBanco.
        strSQL = strSQL & " AND einCodPessoa IN" &
                          " (SELECT rscCodPessoa " &
                          "  FROM SELECAO_RESCISAO" &
                          "  WHERE " &
                          "  rscDataRescisao BETWEEN " & oLib.CR_FormatData(pDtIni, mvarTipoBanco) &
                          "  AND " & oLib.CR_FormatData(pDtFim, mvarTipoBanco) & ")"

        ' The ordering keeps the lists sorted by branch, and in mode 2 keeps each branch's
        ' lotações together, in the same order in both lists.
        If mvarCodQuebra = 1 Then
            strSQL = strSQL & "  ORDER BY mteNroFilial ASC"
        Else
            strSQL = strSQL & "  ORDER BY mteNroFilial, pfuCodLotacao asc"
        End If

        ' The lists are cleared before the query so a second or failed call does not keep or
        ' append to the first result. An empty result leaves both empty.
        mvarListaFil = ""
        mvarListaFilLot = ""
        Dim rs As ADODB.Recordset = mvarCn.Execute(strSQL, , 0)

        While Not rs.EOF
            'Busca filiais
            If mvarCodQuebra = 1 Then
                ' DISTINCT makes each branch appear once. For example, rows for branches 1 and 2
                ' give "1,2,", with a trailing comma the reader has to skip.
                mvarListaFil &= rs.Fields("mteNroFilial").Value & ","
            ElseIf mvarCodQuebra = 2 Then
                ' Mode 2 can repeat a branch once per lotação. For example, rows (1,A), (1,B),
                ' (2,A) give ListaFil "1,1,2," and ListaFilLot "A,B,A,". Any CodQuebra other than
                ' 1 or 2 leaves both lists empty even when rows come back.
                mvarListaFil &= rs.Fields("mteNroFilial").Value & ","
                mvarListaFilLot &= rs.Fields("pfuCodLotacao").Value & ","
            End If

            rs.MoveNext()

        End While

        mvarRetorno = 0
        BuscaFilialLotacao = 0

saida:
        ' On the error path rs may still be Nothing if Execute itself failed, so it is closed only
        ' when it exists.
        If Not rs Is Nothing Then
            rs.Close()
        End If
        rs = Nothing
        Exit Function

TrataErro:
        oErr.CR_TrataErros(Err.Number, Err.Description, vbNullString, "Método: BuscaFilialLotacao")
        mvarRetorno = 2
        BuscaFilialLotacao = 2
        Resume saida
    End Function

    Public Property CodEmpresa() As String
        Get
            CodEmpresa = meinCodEmpresa
        End Get
        Set(ByVal vdata As String)
            meinCodEmpresa = vdata
        End Set
    End Property

    Public ReadOnly Property NomeColaborador() As String
        Get
            NomeColaborador = mvarNomeColaborador
        End Get
    End Property


    ''' <summary>
    ''' Besides the caller, sMoveDados and sMoveDadosResptxt overwrite this value with the person of
    ''' the current cursor row. A later Salva, Exclui or BuscaChave therefore acts on that person.
    ''' </summary>
    Public Property CodPessoa() As Integer
        Get
            CodPessoa = meinCodPessoa
        End Get
        Set(ByVal vdata As Integer)

            meinCodPessoa = vdata

        End Set
    End Property

    Public ReadOnly Property Matricula() As Integer
        Get
            Matricula = mvarMatricula
        End Get
    End Property

    Public WriteOnly Property CodLotacaoEsp() As String
        Set(ByVal vdata As String)
            mvarCodLotacaoEsp = vdata
        End Set
    End Property
    
    Public WriteOnly Property SqlTpPess() As String
        Set(ByVal vdata As String)
            mvarSqlTpPess = vdata
        End Set
    End Property

    Public Property CodFicha() As String
        Get
            CodFicha = meinCodFicha
        End Get
        Set(ByVal vdata As String)
            meinCodFicha = vdata
        End Set
    End Property

    ''' <summary>
    ''' Valid only after a successful BuscaFilialLotacao; see the field comment for the format.
    ''' </summary>
    Public ReadOnly Property ListaFil() As String
        Get
            ListaFil = mvarListaFil
        End Get
    End Property

    Public ReadOnly Property ListaFilLot() As String
        Get
            ListaFilLot = mvarListaFilLot
        End Get
    End Property

    Public WriteOnly Property CodQuebra() As Short
        Set(ByVal vdata As Short)
            mvarCodQuebra = vdata
        End Set
    End Property


    Public WriteOnly Property GerEsp() As Short
        Set(ByVal vdata As Short)
            mvarGerEsp = vdata
        End Set
    End Property

    Public WriteOnly Property NroFilialEsp() As Short
        Set(ByVal vdata As Short)
            mvarNroFilialEsp = vdata
        End Set
    End Property

    Public Property NroFicha() As Short
        Get
            NroFicha = meinNroFicha
        End Get
        Set(ByVal vdata As Short)
            meinNroFicha = vdata
        End Set
    End Property

    Public Property CodQuestao() As Short
        Get
            CodQuestao = meinCodQuestao
        End Get
        Set(ByVal vdata As Short)
            meinCodQuestao = vdata
        End Set
    End Property

    Public Property ColunaResposta() As Short
        Get
            ColunaResposta = meinColunaResposta
        End Get
        Set(ByVal vdata As Short)
            meinColunaResposta = vdata
        End Set
    End Property

    Public Property TextoResposta1() As String
        Get
            TextoResposta1 = meinTextoResposta1
        End Get
        Set(ByVal vdata As String)
            meinTextoResposta1 = vdata
        End Set
    End Property

    Public Property TextoResposta2() As String
        Get
            TextoResposta2 = meinTextoResposta2
        End Get
        Set(ByVal vdata As String)
            meinTextoResposta2 = vdata
        End Set
    End Property

    Public Property TextoResposta3() As String
        Get
            TextoResposta3 = meinTextoResposta3
        End Get
        Set(ByVal vdata As String)
            meinTextoResposta3 = vdata
        End Set
    End Property

    Public Property TextoResposta4() As String
        Get
            TextoResposta4 = meinTextoResposta4
        End Get
        Set(ByVal vdata As String)
            meinTextoResposta4 = vdata
        End Set
    End Property

    Public Property TextoResposta5() As String
        Get
            TextoResposta5 = meinTextoResposta5
        End Get
        Set(ByVal vdata As String)
            meinTextoResposta5 = vdata
        End Set
    End Property

    Public Property TextoResposta6() As String
        Get
            TextoResposta6 = meinTextoResposta6
        End Get
        Set(ByVal vdata As String)
            meinTextoResposta6 = vdata
        End Set
    End Property

    Public ReadOnly Property TipoQuestao() As Short
        Get
            TipoQuestao = meqsTipoQuestao
        End Get
    End Property


    Public ReadOnly Property NroColunas() As Short
        Get
            NroColunas = metqNroColunas
        End Get
    End Property

    Public ReadOnly Property TipoResposta() As Short
        Get
            TipoResposta = metqTipoResposta
        End Get
    End Property

    Public ReadOnly Property SomaRespostas() As Short
        Get
            SomaRespostas = meinSomaRespostas
        End Get
    End Property

    ''' <summary>
    ''' Assigning a connection also sets mvarTotalSet to True, which affects how BuscaRespTextuais
    ''' filters by question.
    ''' </summary>
    Public Property BD() As ADODB.Connection
        Get
            BD = mvarCn
        End Get
        Set(ByVal vdata As ADODB.Connection)
            mvarCn = vdata
            mvarTotalSet = True
        End Set
    End Property

    Public ReadOnly Property Retorno() As Short
        Get
            Retorno = mvarRetorno
        End Get
    End Property
    ''' <summary>
    ''' Because the BD setter overwrites this flag, assign it after BD.
    ''' </summary>
    Public WriteOnly Property TotalSet() As Boolean
        Set(ByVal vdata As Boolean)
            mvarTotalSet = vdata
        End Set
    End Property

    Public WriteOnly Property TipoBanco() As Short
        Set(ByVal vdata As Short)
            mvarTipoBanco = vdata
        End Set
    End Property
    Public WriteOnly Property TipoBusca() As Short
        Set(ByVal vdata As Short)
            mvarTipoBusca = vdata
        End Set
    End Property

    Public WriteOnly Property OrdemSet() As Short
        Set(ByVal vdata As Short)
            mvarOrdemSet = vdata
        End Set
    End Property

    Public Sub MontaSet()
        ' Loads the row matching the full five-part key into the shared cursor and copies it into
        ' the properties through sMoveDados, or sets Retorno 1 if there is no such row. The
        ' connection and TipoBanco checks run before On Error, so a missing setup is shown in a
        ' message box rather than passed to oErr.
        Dim strSQL As String = ""

        If mvarCn Is Nothing Then
            VB6Methods.MsgBox6("oEDFichaIndiv:Banco de Dados não informado!", vbCritical, "Método: MontaSet")
            mvarRetorno = 2
            Exit Sub
        End If
        If mvarTipoBanco = -1 Then
            VB6Methods.MsgBox6("oEDFichaIndiv:Tipo do Banco de Dados não informado!", vbCritical, "Método: MontaSet")
            mvarRetorno = 2
            Exit Sub
        End If

        On Error GoTo TrataErro

        ' Closes any cursor left by an earlier query so the instance never holds two open cursors.
        If Not mvarDset Is Nothing Then
            mvarDset.Close()
            mvarDset = Nothing
        End If

        'Montando o SQL
        strSQL = "SELECT * FROM RES_ENTRDESL_INDIV"
        strSQL = strSQL & " WHERE "
        strSQL = strSQL & " einCodEmpresa ='" & fSqlTexto(meinCodEmpresa) & "'"
        strSQL = strSQL & " AND einCodpessoa =" & meinCodPessoa
        strSQL = strSQL & " AND einCodFicha ='" & fSqlTexto(meinCodFicha) & "'"
        strSQL = strSQL & " AND einNroFicha = " & meinNroFicha
        strSQL = strSQL & " AND einCodQuestao = " & meinCodQuestao


        mvarDset = mvarCn.Execute(strSQL, , 0)

        ' With no row, Retorno is 1 and every property keeps its previous value.
        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If
        sMoveDados()
        Exit Sub

TrataErro:
        oErr.CR_TrataErros(Err.Number, Err.Description, vbNullString, "Método: MontaSet")
        mvarRetorno = 2

    End Sub

    Public Sub BuscaRespTextuais(ByVal pDtIni As String, ByVal pDtFim As String)
        ' Fills the shared cursor with the text answers (etqTipoResposta 1) of the current form
        ' for people resigned within the range. Each row also carries the registration number and
        ' name, and the rows are ordered by name. The first row is copied through
        ' sMoveDadosResptxt, and LeProximaResp walks the rest.
        Dim strSQL As String = ""


        On Error GoTo TrataErro

        If Not mvarDset Is Nothing Then
            mvarDset.Close()
            mvarDset = Nothing
        End If

        'Montando o SQL
        strSQL = "SELECT einTextoResposta1, einTextoResposta2,einTextoResposta3,einTextoResposta4,"
        strSQL = strSQL & " einTextoResposta5,einTextoResposta6, mteNroMatrExterno, mteNomeExtenso, einCodPessoa"
        strSQL = strSQL & " FROM RES_ENTRDESL_INDIV, RES_ENTRDESL_QUESTAO,"
        strSQL = strSQL & " RES_ENTRDESL_TPQUESTAO, MATRICULA_EXTERNA, PESSOA_PESS, PESSOA_FUNC"
        strSQL = strSQL & " WHERE "
        strSQL = strSQL & " einCodQuestao=eqsCodQuestao"
        strSQL = strSQL & " AND eqsTipoQuestao=etqTipoQuestao"
        strSQL = strSQL & " AND einCodEmpresa ='" & fSqlTexto(meinCodEmpresa) & "'"
        strSQL = strSQL & " AND einCodFicha ='" & fSqlTexto(meinCodFicha) & "'"
        strSQL = strSQL & " AND einCodPessoa=mteCodPessoa"
        strSQL = strSQL & " AND einCodPessoa = pesCodPessoa"
        strSQL = strSQL & " AND mteCodPessoa=pfuCodPessoa"
        strSQL = strSQL & mvarSqlTpPess

        ' TotalSet False restricts the rows to the current CodQuestao; True returns every question
        ' of the form.
        If mvarTotalSet = False Then
            strSQL = strSQL & " AND einCodQuestao =" & meinCodQuestao
        End If

        If mvarTipoBusca = 9 Then
            strSQL = strSQL & " AND einCodPessoa =" & meinCodPessoa
        End If

        ' Uses the same NroFilialEsp and CodLotacaoEsp values that BuscaFilialLotacao filters on,
        ' but chooses the filter through CodQuebra instead of GerEsp.
        If mvarCodQuebra = 1 Then
            strSQL = strSQL & " AND mteNroFilial =" & mvarNroFilialEsp
        ElseIf mvarCodQuebra = 2 Then
            strSQL = strSQL & " AND mteNroFilial =" & mvarNroFilialEsp &
                    " AND pfuCodLotacao ='" & fSqlTexto(mvarCodLotacaoEsp) & "'"

        End If
        strSQL = strSQL & " AND etqTipoResposta=1" 'resposta textual
        strSQL = strSQL & " AND einCodPessoa IN" &
                          " (SELECT rscCodPessoa " &
                          "  FROM SELECAO_RESCISAO" &
                          "  WHERE " &
                          "  rscDataRescisao BETWEEN " & oLib.CR_FormatData(pDtIni, mvarTipoBanco) &
                          "  AND " & oLib.CR_FormatData(pDtFim, mvarTipoBanco) & ")"

        strSQL = strSQL & "  ORDER BY mteNomeExtenso"

        mvarDset = mvarCn.Execute(strSQL, , 0)

        ' With no rows, Retorno is 1 and the properties keep their earlier values.
        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If
        sMoveDadosResptxt()
        Exit Sub

TrataErro:
        oErr.CR_TrataErros(Err.Number, Err.Description, vbNullString, "Método: BuscaRespTextuais")
        mvarRetorno = 2


    End Sub

    '''*************************************************************************************
    '''* parâmetros de entrada: data inicial e data final para filtro de pessoas rescindidas 
    '''*                        no RES_ENTRDESL_INDIV
    '''*************************************************************************************

    Public Function CalcNroFichas(ByVal pDtIni As String, ByVal pDtFim As String) As Short
        ' Counts how many people answered the current form within the range. It returns that
        ' count, or -1 on error, and leaves Retorno unchanged. It also ignores NroFicha, so one
        ' person with answers under two form numbers is counted once.
        Dim strSQL As String = ""
        On Error GoTo TrataErro
        ''Montando o SQL

        strSQL = "SELECT einCodFicha,einCodPessoa"
        strSQL = strSQL & " FROM RES_ENTRDESL_INDIV, RES_ENTRDESL_QUESTAO,"
        strSQL = strSQL & " RES_ENTRDESL_TPQUESTAO, PESSOA_PESS, MATRICULA_EXTERNA, PESSOA_FUNC"
        strSQL = strSQL & " WHERE "
        strSQL = strSQL & " einCodQuestao=eqsCodQuestao"
        strSQL = strSQL & " AND eqsTipoQuestao=etqTipoQuestao"
        strSQL = strSQL & " AND einCodEmpresa ='" & fSqlTexto(meinCodEmpresa) & "'"
        strSQL = strSQL & " AND einCodFicha ='" & fSqlTexto(meinCodFicha) & "'"
        strSQL = strSQL & " AND einCodpESSOA = pesCodPessoa"
        strSQL = strSQL & " AND einCodPessoa=mteCodPessoa"
        strSQL = strSQL & " AND mteCodPessoa=pfuCodPessoa"
        strSQL = strSQL & mvarSqlTpPess

        If mvarCodQuebra = 1 Then
            strSQL = strSQL & " AND mteNroFilial =" & mvarNroFilialEsp
        ElseIf mvarCodQuebra = 2 Then
            strSQL = strSQL & " AND mteNroFilial =" & mvarNroFilialEsp &
                    " AND pfuCodLotacao ='" & fSqlTexto(mvarCodLotacaoEsp) & "'"
        End If

        strSQL = strSQL & " AND einCodPessoa IN" &
                          " (SELECT rscCodPessoa " &
                          "  FROM SELECAO_RESCISAO" &
                          "  WHERE " &
                          "  rscDataRescisao BETWEEN " & oLib.CR_FormatData(pDtIni, mvarTipoBanco) &
                          "  AND " & oLib.CR_FormatData(pDtFim, mvarTipoBanco) & ")"

        ' Because einCodFicha is fixed by the WHERE clause, grouping leaves one row per person.
        ' For example, 3 people answering 10 questions each produce 30 joined rows that collapse
        ' to 3, and the loop below returns 3.
        strSQL = strSQL & " GROUP BY einCodFicha,einCodPessoa"

        Dim rs As ADODB.Recordset = mvarCn.Execute(strSQL, , 0)
        Dim mNroFicha As Short = 0
        Dim NumFichasFinal As Short = 0

        While Not rs.EOF
            mNroFicha += 1
            rs.MoveNext()

        End While

        NumFichasFinal += mNroFicha
        CalcNroFichas = NumFichasFinal

saida:
        If Not rs Is Nothing Then
            rs.Close()
        End If
        rs = Nothing
        Exit Function

TrataErro:
        oErr.CR_TrataErros(Err.Number, Err.Description, vbNullString, "Método: CalcNroFichas")
        CalcNroFichas = -1
        Resume saida
    End Function

    Public Sub BuscaDadosTabulacao(ByVal pDtIni As String, ByVal pDtFim As String)
        ' Fills the shared cursor with one row per question and chosen column, each with the
        ' number of answers in that column, for people resigned within the range. It then copies
        ' the first row through sMoveDadosTab, and LeProximoTab walks the rest. Like MontaSet, it
        ' checks BD and TipoBanco before anything else.
        Dim strSQL As String = ""

        If mvarCn Is Nothing Then
            VB6Methods.MsgBox6("oEDFichaIndiv:Banco de Dados não informado!", vbCritical, "Método: BuscaDadosTabulacao")
            mvarRetorno = 2
            Exit Sub
        End If
        If mvarTipoBanco = -1 Then
            VB6Methods.MsgBox6("oEDFichaIndiv:Tipo do Banco de Dados não informado!", vbCritical, "Método: BuscaDadosTabulacao")
            mvarRetorno = 2
            Exit Sub
        End If

        On Error GoTo TrataErro

        If Not mvarDset Is Nothing Then
            mvarDset.Close()
            mvarDset = Nothing
        End If

        'Montando o SQL
        strSQL = "SELECT etqTipoResposta, einCodQuestao,eqsTipoQuestao,etqNroColunas,"
        ' C counts the answers that fall into each question/column group; sMoveDadosTab exposes it
        ' as SomaRespostas.
        strSQL += "einColunaResposta,count(einColunaResposta) as C"
        strSQL = strSQL & " FROM RES_ENTRDESL_INDIV, RES_ENTRDESL_QUESTAO,"
        strSQL = strSQL & " RES_ENTRDESL_TPQUESTAO, RES_ENTRDESL_FICHADET, PESSOA_PESS,"
        strSQL = strSQL & " MATRICULA_EXTERNA, PESSOA_FUNC"
        strSQL = strSQL & " WHERE einCodQuestao=eqsCodQuestao"
        strSQL = strSQL & " AND eqsTipoQuestao=etqTipoQuestao"
        ' The join with RES_ENTRDESL_FICHADET supplies eqsCodGrupo and efdOrdemQuestao for the
        ' grouping and ordering below.
        strSQL = strSQL & " AND einCodFicha=efdCodFicha"
        strSQL = strSQL & " AND einCodQuestao=efdCodQuestao"
        strSQL = strSQL & " AND einCodEmpresa ='" & fSqlTexto(meinCodEmpresa) & "'"
        strSQL = strSQL & " AND einCodFicha ='" & fSqlTexto(meinCodFicha) & "'"
        strSQL = strSQL & " AND einCodPessoa = pesCodPessoa"
        strSQL = strSQL & " AND einCodPessoa=mteCodPessoa"
        strSQL = strSQL & " AND mteCodPessoa=pfuCodPessoa"
        strSQL = strSQL & mvarSqlTpPess
        If mvarCodQuebra = 1 Then
            strSQL = strSQL & " AND mteNroFilial =" & mvarNroFilialEsp
        ElseIf mvarCodQuebra = 2 Then
            strSQL = strSQL & " AND mteNroFilial =" & mvarNroFilialEsp &
                    " AND pfuCodLotacao ='" & fSqlTexto(mvarCodLotacaoEsp) & "'"

        End If

        strSQL = strSQL & " AND einCodPessoa IN" &
                          " (SELECT rscCodPessoa " &
                          "  FROM SELECAO_RESCISAO" &
                          "  WHERE " &
                          "  rscDataRescisao BETWEEN " & oLib.CR_FormatData(pDtIni, mvarTipoBanco) &
                          "  AND " & oLib.CR_FormatData(pDtFim, mvarTipoBanco) & ")"

        ' Only combinations that occur produce a row. For example, if 4 people chose column 1 and
        ' 2 chose column 3 of question 7, the cursor holds (7,1,C=4) then (7,3,C=2), and column 2
        ' has no row at all.
        strSQL = strSQL & " GROUP BY etqTipoResposta, eqsCodGrupo, efdOrdemQuestao, einCodQuestao,eqsTipoQuestao,"
        strSQL = strSQL & " etqNroColunas,einColunaResposta"
        ' Rows arrive grouped by response type, then in form order (group, then question
        ' position), and within a question with the columns ascending.
        strSQL = strSQL & " ORDER BY etqTipoResposta, eqsCodGrupo, efdOrdemQuestao, einCodQuestao,eqsTipoQuestao,"
        strSQL = strSQL & " etqNroColunas DESC,  einColunaResposta ASC"


        mvarDset = mvarCn.Execute(strSQL, , 0)

        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If
        sMoveDadosTab()
        Exit Sub

TrataErro:
        oErr.CR_TrataErros(Err.Number, Err.Description, vbNullString, "Método: BuscaDadosTabulacao")
        mvarRetorno = 2

    End Sub

    Public Function BuscaChave() As Boolean
        ' Checks whether a row exists for the full key and records the result for Salva. It
        ' returns False both when the row is absent and on error, but only a check that ran
        ' cleanly sets mvarBuscaChave, so Salva refuses to run after a failed check.
        Dim strSQL As String = ""

        If mvarTipoBanco = -1 Then
            VB6Methods.MsgBox6("oEDFichaIndiv:Tipo do Banco de Dados não informado!", vbCritical, "Método: BuscaChave")
            Exit Function
        End If

        On Error GoTo TrataErro


        'Montando o SQL
        strSQL = "SELECT * FROM RES_ENTRDESL_INDIV"
        strSQL = strSQL & " WHERE "
        strSQL = strSQL & " einCodEmpresa ='" & fSqlTexto(meinCodEmpresa) & "'"
        strSQL = strSQL & " AND einCodPessoa =" & meinCodPessoa
        strSQL = strSQL & " AND einCodFicha ='" & fSqlTexto(meinCodFicha) & "'"
        strSQL = strSQL & " AND einNroFicha = " & meinNroFicha
        strSQL = strSQL & " AND einCodQuestao = " & meinCodQuestao


        Dim rs As ADODB.Recordset = mvarCn.Execute(strSQL, , 0)
        If rs.EOF Then
            mvarChaveExiste = False
            BuscaChave = False
        Else
            mvarChaveExiste = True
            BuscaChave = True
        End If

        mvarBuscaChave = True

saida:
        If Not rs Is Nothing Then
            rs.Close()
        End If
        rs = Nothing

        Exit Function

TrataErro:
        oErr.CR_TrataErros(Err.Number, Err.Description, vbNullString, "Método: BuscaChave")
        mvarBuscaChave = False
        BuscaChave = False
        Resume saida

    End Function

    Public Sub Salva(ByVal pModo As Short)
        ' Decides between insert and update from the result of BuscaChave and pModo. For a missing
        ' key, pModo 1 or -1 inserts and any other value gives Retorno 45. For an existing key,
        ' pModo 1 gives Retorno 15 and any other value updates. For example, -1 inserts or updates
        ' as needed, and 0 only updates.
        Dim strSQL As String = ""
        Dim Modo As Short

        If mvarBuscaChave = False Then
            VB6Methods.MsgBox6("oEDFichaIndiv:Método BuscaChave não executado!", vbCritical, "Método: Salva")
            mvarRetorno = 2
            Exit Sub
        End If

        On Error GoTo TrataErro

        If mvarChaveExiste = False Then
            If pModo = 1 Or pModo = -1 Then
                Modo = 1
            Else
                mvarRetorno = 45
                Exit Sub
            End If
        Else
            If pModo = 1 Then
                'Registro já existe e inclusão foi solicitada...retornar erro
                mvarRetorno = 15
                Exit Sub

            Else
                Modo = 0
            End If
        End If

        ' An insert writes the five key values, the chosen column and the six texts as one row.
        If Modo = 1 Then
            strSQL = "INSERT INTO RES_ENTRDESL_INDIV("
            strSQL = strSQL & "einCodEmpresa,"
            strSQL = strSQL & "einCodPessoa,"
            strSQL = strSQL & "einCodFicha,"
            strSQL = strSQL & "einNroFicha,"
            strSQL = strSQL & "einCodQuestao,"
            strSQL = strSQL & "einColunaResposta,"
            strSQL = strSQL & "einTextoResposta1,"
            strSQL = strSQL & "einTextoResposta2,"
            strSQL = strSQL & "einTextoResposta3,"
            strSQL = strSQL & "einTextoResposta4,"
            strSQL = strSQL & "einTextoResposta5,"
            strSQL = strSQL & "einTextoResposta6)"
            strSQL = strSQL & " VALUES ("
            strSQL = strSQL & "'" & fSqlTexto(meinCodEmpresa) & "',"
            strSQL = strSQL & meinCodPessoa & ","
            strSQL = strSQL & "'" & fSqlTexto(meinCodFicha) & "',"
            strSQL = strSQL & meinNroFicha & ","
            strSQL = strSQL & meinCodQuestao & ","
            strSQL = strSQL & meinColunaResposta & ","
            ' Answer texts go through oLib.CR_fCheckTexto, whereas key text goes through
            ' fSqlTexto.
            strSQL = strSQL & "'" & oLib.CR_fCheckTexto(meinTextoResposta1) & "',"
            strSQL = strSQL & "'" & oLib.CR_fCheckTexto(meinTextoResposta2) & "',"
            strSQL = strSQL & "'" & oLib.CR_fCheckTexto(meinTextoResposta3) & "',"
            strSQL = strSQL & "'" & oLib.CR_fCheckTexto(meinTextoResposta4) & "',"
            strSQL = strSQL & "'" & oLib.CR_fCheckTexto(meinTextoResposta5) & "',"
            strSQL = strSQL & "'" & oLib.CR_fCheckTexto(meinTextoResposta6) & "')"
        Else
            ' An update rewrites only the chosen column and the six texts; the key columns act
            ' purely as the WHERE filter.
            strSQL = "UPDATE RES_ENTRDESL_INDIV SET "

            strSQL = strSQL & "einColunaResposta = " & meinColunaResposta & ","
            strSQL = strSQL & "einTextoResposta1 ='" & oLib.CR_fCheckTexto(meinTextoResposta1) & "',"
            strSQL = strSQL & "einTextoResposta2 ='" & oLib.CR_fCheckTexto(meinTextoResposta2) & "',"
            strSQL = strSQL & "einTextoResposta3 ='" & oLib.CR_fCheckTexto(meinTextoResposta3) & "',"
            strSQL = strSQL & "einTextoResposta4 ='" & oLib.CR_fCheckTexto(meinTextoResposta4) & "',"
            strSQL = strSQL & "einTextoResposta5 ='" & oLib.CR_fCheckTexto(meinTextoResposta5) & "',"
            strSQL = strSQL & "einTextoResposta6 ='" & oLib.CR_fCheckTexto(meinTextoResposta6) & "'"
            strSQL = strSQL & " WHERE "
            strSQL = strSQL & " einCodEmpresa ='" & fSqlTexto(meinCodEmpresa) & "'"
            strSQL = strSQL & " AND einCodPessoa =" & meinCodPessoa
            strSQL = strSQL & " AND einCodFicha ='" & fSqlTexto(meinCodFicha) & "'"
            strSQL = strSQL & " AND einNroFicha = " & meinNroFicha
            strSQL = strSQL & " AND einCodQuestao = " & meinCodQuestao
        End If

        mvarCn.Execute(strSQL)

        mvarRetorno = 0

saida:
        Exit Sub

TrataErro:
        oErr.CR_TrataErros(Err.Number, Err.Description, vbNullString, "Método: Salva")
        mvarRetorno = 2
        Resume saida
    End Sub

    ''' <summary>
    ''' Copies the current row of a BuscaRespTextuais cursor into the properties, turning NULL into
    ''' 0 or "". It overwrites CodPessoa with the row's person and fills Matricula and
    ''' NomeColaborador.
    ''' </summary>
    Private Sub sMoveDadosResptxt()
        On Error GoTo TrataErro

        If mvarDset Is Nothing Then
            mvarRetorno = 1
            Exit Sub
        End If
        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If

        If IsDBNull(mvarDset.Fields("mteNroMatrExterno").Value) Then
            mvarMatricula = 0
        Else
            mvarMatricula = mvarDset.Fields("mteNroMatrExterno").Value
        End If

        If IsDBNull(mvarDset.Fields("mteNomeExtenso").Value) Then
            mvarNomeColaborador = ""
        Else
            mvarNomeColaborador = mvarDset.Fields("mteNomeExtenso").Value
        End If

        If IsDBNull(mvarDset.Fields("einCodPessoa").Value) Then
            meinCodPessoa = 0
        Else
            meinCodPessoa = mvarDset.Fields("einCodPessoa").Value
        End If

        If IsDBNull(mvarDset.Fields("einTextoResposta1").Value) Then
            meinTextoResposta1 = ""
        Else
            meinTextoResposta1 = mvarDset.Fields("einTextoResposta1").Value
        End If

        If IsDBNull(mvarDset.Fields("einTextoResposta2").Value) Then
            meinTextoResposta2 = ""
        Else
            meinTextoResposta2 = mvarDset.Fields("einTextoResposta2").Value
        End If

        If IsDBNull(mvarDset.Fields("einTextoResposta3").Value) Then
            meinTextoResposta3 = ""
        Else
            meinTextoResposta3 = mvarDset.Fields("einTextoResposta3").Value
        End If

        If IsDBNull(mvarDset.Fields("einTextoResposta4").Value) Then
            meinTextoResposta4 = ""
        Else
            meinTextoResposta4 = mvarDset.Fields("einTextoResposta4").Value
        End If

        If IsDBNull(mvarDset.Fields("einTextoResposta5").Value) Then
            meinTextoResposta5 = ""
        Else
            meinTextoResposta5 = mvarDset.Fields("einTextoResposta5").Value
        End If

        If IsDBNull(mvarDset.Fields("einTextoResposta6").Value) Then
            meinTextoResposta6 = ""
        Else
            meinTextoResposta6 = mvarDset.Fields("einTextoResposta6").Value
        End If

        mvarRetorno = 0
        Exit Sub

TrataErro:
        oErr.CR_TrataErros(Err.Number, Err.Description, vbNullString, "Método: MoveDados")
        mvarRetorno = 2
    End Sub

    ''' <summary>
    ''' Copies the current row of a BuscaDadosTabulacao cursor into CodQuestao, ColunaResposta and
    ''' the four tabulation outputs.
    ''' </summary>
    Private Sub sMoveDadosTab()

        On Error GoTo TrataErro

        If mvarDset Is Nothing Then
            mvarRetorno = 1
            Exit Sub
        End If

        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If


        If IsDBNull(mvarDset.Fields("einCodQuestao").Value) Then
            meinCodQuestao = 0
        Else
            meinCodQuestao = mvarDset.Fields("einCodQuestao").Value
        End If


        If IsDBNull(mvarDset.Fields("einColunaResposta").Value) Then
            meinColunaResposta = 0
        Else
            meinColunaResposta = mvarDset.Fields("einColunaResposta").Value
        End If

        ' These four columns are copied without a NULL check. A NULL cannot go into a Short, so it
        ' would raise an error that the handler below turns into Retorno 2.
        meqsTipoQuestao = mvarDset.Fields("eqsTipoQuestao").Value
        metqNroColunas = mvarDset.Fields("etqNroColunas").Value
        metqTipoResposta = mvarDset.Fields("etqTipoResposta").Value
        ' Reads the count column aliased C in the query.
        meinSomaRespostas = mvarDset.Fields("c").Value

        mvarRetorno = 0
        Exit Sub

TrataErro:
        oErr.CR_TrataErros(Err.Number, Err.Description, vbNullString, "Método: MoveDados")
        mvarRetorno = 2
    End Sub

    ''' <summary>
    ''' Copies every column of the current row, key columns included, so after MontaSet or LeProximo
    ''' the key properties describe that row.
    ''' </summary>
    Private Sub sMoveDados()
        On Error GoTo TrataErro

        If mvarDset Is Nothing Then
            mvarRetorno = 1
            Exit Sub
        End If
        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If

        If IsDBNull(mvarDset.Fields("einCodEmpresa").Value) Then
            meinCodEmpresa = ""
        Else
            meinCodEmpresa = mvarDset.Fields("einCodEmpresa").Value
        End If

        If IsDBNull(mvarDset.Fields("einCodPessoa").Value) Then
            meinCodPessoa = 0
        Else
            meinCodPessoa = mvarDset.Fields("einCodPessoa").Value
        End If


        If IsDBNull(mvarDset.Fields("einCodFicha").Value) Then
            meinCodFicha = ""
        Else
            meinCodFicha = mvarDset.Fields("einCodFicha").Value
        End If

        If IsDBNull(mvarDset.Fields("einNroFicha").Value) Then
            meinNroFicha = 0
        Else
            meinNroFicha = mvarDset.Fields("einNroFicha").Value
        End If

        If IsDBNull(mvarDset.Fields("einCodQuestao").Value) Then
            meinCodQuestao = 0
        Else
            meinCodQuestao = mvarDset.Fields("einCodQuestao").Value
        End If


        If IsDBNull(mvarDset.Fields("einColunaResposta").Value) Then
            meinColunaResposta = 0
        Else
            meinColunaResposta = mvarDset.Fields("einColunaResposta").Value
        End If

        If IsDBNull(mvarDset.Fields("einTextoResposta1").Value) Then
            meinTextoResposta1 = ""
        Else
            meinTextoResposta1 = mvarDset.Fields("einTextoResposta1").Value
        End If

        If IsDBNull(mvarDset.Fields("einTextoResposta2").Value) Then
            meinTextoResposta2 = ""
        Else
            meinTextoResposta2 = mvarDset.Fields("einTextoResposta2").Value
        End If

        If IsDBNull(mvarDset.Fields("einTextoResposta3").Value) Then
            meinTextoResposta3 = ""
        Else
            meinTextoResposta3 = mvarDset.Fields("einTextoResposta3").Value
        End If

        If IsDBNull(mvarDset.Fields("einTextoResposta4").Value) Then
            meinTextoResposta4 = ""
        Else
            meinTextoResposta4 = mvarDset.Fields("einTextoResposta4").Value
        End If

        If IsDBNull(mvarDset.Fields("einTextoResposta5").Value) Then
            meinTextoResposta5 = ""
        Else
            meinTextoResposta5 = mvarDset.Fields("einTextoResposta5").Value
        End If

        If IsDBNull(mvarDset.Fields("einTextoResposta6").Value) Then
            meinTextoResposta6 = ""
        Else
            meinTextoResposta6 = mvarDset.Fields("einTextoResposta6").Value
        End If


        mvarRetorno = 0
        Exit Sub

TrataErro:
        oErr.CR_TrataErros(Err.Number, Err.Description, vbNullString, "Método: MoveDados")
        mvarRetorno = 2
    End Sub

    ''' <summary>
    ''' pModo 1 deletes the single answer for the current question. Any other value drops the
    ''' question filter and deletes every answer of that person, form code and form number.
    ''' </summary>
    Public Sub Exclui(ByVal pModo As Short)
        Dim strSQL As String = ""

        On Error GoTo TrataErro

        'Montando o SQL
        strSQL = "DELETE FROM RES_ENTRDESL_INDIV"
        strSQL = strSQL & " WHERE "
        strSQL = strSQL & " einCodEmpresa ='" & fSqlTexto(meinCodEmpresa) & "'"
        strSQL = strSQL & " AND einCodPessoa =" & meinCodPessoa
        strSQL = strSQL & " AND einCodFicha ='" & fSqlTexto(meinCodFicha) & "'"
        strSQL = strSQL & " AND einNroFicha = " & meinNroFicha
        If pModo = 1 Then
            strSQL = strSQL & " AND einCodQuestao = " & meinCodQuestao
        End If

        mvarCn.Execute(strSQL)

        mvarRetorno = 0

        Exit Sub

TrataErro:
        oErr.CR_TrataErros(Err.Number, Err.Description, vbNullString, "Método: Exclui")
        mvarRetorno = 2
    End Sub

    ''' <summary>
    ''' Advances the tabulation cursor and copies the new row, or sets Retorno 1 at the end. On
    ''' Error Resume Next skips errors raised here, while sMoveDadosTab reports its own through
    ''' Retorno 2.
    ''' </summary>
    Public Sub LeProximoTab()
        On Error Resume Next
        If mvarDset Is Nothing Then
            mvarRetorno = 1
            Exit Sub
        End If
        mvarDset.MoveNext()
        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If
        sMoveDadosTab()
    End Sub

    ''' <summary>
    ''' Same walk as LeProximoTab for the text-answer cursor filled by BuscaRespTextuais.
    ''' </summary>
    Public Sub LeProximaResp()
        On Error Resume Next
        If mvarDset Is Nothing Then
            mvarRetorno = 1
            Exit Sub
        End If
        mvarDset.MoveNext()
        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If
        sMoveDadosResptxt()
    End Sub

    ''' <summary>
    ''' Same walk for the full-row cursor filled by MontaSet, using sMoveDados.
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
            Exit Sub
        End If
        sMoveDados()
    End Sub

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a quoted SQL literal; for example, a'b
    ''' becomes a''b.
    ''' </summary>
    Private Function fSqlTexto(ByVal pTexto As String) As String
        fSqlTexto = Replace(pTexto, "'", "''")
    End Function

    Private Sub Class_Initialize_VB6()

    End Sub

    ''' <summary>
    ''' Closes the shared cursor if one is open. Resume Next stops an error from Close, for example
    ''' on a cursor that is already closed, from escaping disposal.
    ''' </summary>
    Private Sub Class_Terminate_VB6()
        On Error Resume Next
        If Not mvarDset Is Nothing Then
            mvarDset.Close()
        End If
        mvarDset = Nothing
    End Sub

    Public Sub New()
        MyBase.New()
        Class_Initialize_VB6()
    End Sub

    ''' <summary>
    ''' Closes the shared cursor through Dispose(True). The connection belongs to the caller and is
    ''' not closed here.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' The disposing flag is ignored; both paths release only the cursor.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        Class_Terminate_VB6()

    End Sub

End Class
