Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports ADODB
Imports VBLibrary
''' <summary>
''' Maps one row of the PRE_CADASTRO_ADM table onto private fields exposed as properties, and reads,
''' lists, numbers, saves and deletes those rows through an ADODB connection that the caller
''' supplies. The caller first assigns BD and TipoBanco. MontaSet, MontaSetEsp or MontaSetAlfa then
''' open a recordset held in mvarDset and copy its current row into the fields through sMoveDados,
''' and LeProximo steps forward through later rows. Before a write, BuscaChave must run for the
''' current CodPreCad, because Salva chooses between INSERT and UPDATE from the flags it leaves.
''' Outcomes are reported through Retorno rather than raised, and errors are also handed to
''' CR77Lib.oErr.CR_TrataErros.
''' </summary>
Friend Class oPreCadAdm
    Implements IDisposable

    ''' <summary>
    ''' Result of the last BuscaChave: True when a row with the then-current CodPreCad was found.
    ''' Salva reads it to choose between INSERT, which needs False, and UPDATE, which needs True. It
    ''' is not refreshed when CodPreCad changes or when Exclui deletes the row, so BuscaChave has to
    ''' be called again for each key before Salva.
    ''' </summary>
    Private mvarChaveExiste As Boolean = False
    ''' <summary>
    ''' Becomes True once BuscaChave finishes its query without error, and stays True after that.
    ''' Salva refuses to run, with Retorno 2, while it is False. A BuscaChave that fails resets it
    ''' to False, and Class_Initialize_VB6 starts it at False.
    ''' </summary>
    Private mvarBuscaChave As Boolean = False

    ''' <summary>
    ''' Connection assigned through BD and owned by the caller: nothing in this class opens or
    ''' closes it. The three MontaSet variants stop with Retorno 2 when it is Nothing. BuscaChave,
    ''' Salva, Exclui and BuscaProxChave use it without that test, so a missing connection reaches
    ''' their error handlers instead.
    ''' </summary>
    Private mvarCn As ADODB.Connection = Nothing
    ''' <summary>
    ''' Recordset behind the current listing or single-row read. Each MontaSet variant closes and
    ''' replaces it, LeProximo advances it, and sMoveDados copies its current row into the mprc
    ''' fields. It stays open between calls until the next MontaSet variant runs or Dispose closes
    ''' it.
    ''' </summary>
    Private mvarDset As ADODB.Recordset = Nothing

    ''' <summary>
    ''' Status code of the last operation, read through Retorno: 0 success, 1 no row found or end of
    ''' the recordset, 2 error or missing setup, 15 when Salva is asked to insert a key that exists,
    ''' 45 when Salva is asked to update a key that does not exist. BuscaChave gives its own
    ''' meaning: 0 not found, 1 found.
    ''' </summary>
    Private mvarRetorno As Short

    ''' <summary>
    ''' Set to True whenever a connection is assigned through BD, and otherwise written only through
    ''' the TotalSet property.
    ''' </summary>
    Private mvarTotalSet As Boolean
    ''' <summary>
    ''' Sort order for MontaSetEsp and MontaSetAlfa: 1 orders by prcNomeExtenso, while any other
    ''' value, including the default 0, orders by the key prcCodPreCad. MontaSet does not use it
    ''' because it selects by key alone.
    ''' </summary>
    Private mvarOrdemSet As Short
    ''' <summary>
    ''' Database type code. It is passed to CR77Lib.oLib.CR_FormatDataEdit whenever Salva writes a
    ''' date, and MontaSetAlfa uses it to pick the LIKE form. -1 means not set yet: MontaSet,
    ''' BuscaChave and BuscaProxChave show a message and stop while it holds -1. In MontaSetAlfa, 0
    ''' selects the '*' wildcard form and every other value, -1 included, selects the '%' form.
    ''' </summary>
    Private mvarTipoBanco As Short = -1

    ''' <summary>
    ''' Prefix placed directly before the table name in MontaSet, BuscaChave, BuscaProxChave, Salva
    ''' and Exclui, with no separator added, so a non-empty value would have to carry its own.
    ''' Within this class it is only ever assigned an empty string, which leaves the table name
    ''' unqualified.
    ''' </summary>
    Private mvarBDEsquema As String = ""

    ''' <summary>
    ''' Key of the row. MontaSet, BuscaChave, Exclui and the UPDATE branch of Salva match it with
    ''' '='. MontaSetEsp and MontaSetAlfa use it as a lower bound (&gt;=) unless pModo is 2.
    ''' sMoveDados overwrites it with the key of each row it loads, so after a listing call it holds
    ''' the current row's key, not the value passed in.
    ''' </summary>
    Private mprcCodPreCad As Integer
    ''' <summary>
    ''' Lot filter for the listing methods. When non-empty it becomes the first WHERE condition,
    ''' compared as quoted text. sMoveDados overwrites it with the loaded row's value, so a filter
    ''' left empty before a listing is no longer empty afterwards unless the caller resets it before
    ''' the next listing.
    ''' </summary>
    Private mprcCodLote As String = ""
    ''' <summary>
    ''' Company filter for the listing methods. It opens the WHERE clause when no lot filter did,
    ''' and is joined with 'and' otherwise. Like the lot filter, it is replaced by each loaded row's
    ''' value.
    ''' </summary>
    Private mprcCodEmpresa As String = ""
    ''' <summary>
    ''' Branch filter for the listing methods, applied only when greater than 0, so 0 or a negative
    ''' value means no filter. It is concatenated as an unquoted number. A NULL column loads as 0.
    ''' </summary>
    Private mprcNroFilial As Short
    Private mprcCodAgrupMatr As String = ""
    ''' <summary>
    ''' Last of the optional listing filters, compared as quoted text. An empty value adds no
    ''' condition. It is also saved and updated with the personal group (pTipo 0 or 1).
    ''' </summary>
    Private mprcTipoPessoa As String = ""
    ''' <summary>
    ''' Saved only with the Historico 2 group (pTipo 0 or 4), as an unquoted number. A NULL column
    ''' loads as 0, so a NULL read and then saved comes back as 0.
    ''' </summary>
    Private mprcCodPessoaAnt As Integer
    Private mprcNomeExtenso As String = ""
    Private mprcNomeReduzido As String = ""
    Private mprcEndRua As String = ""
    Private mprcEndNumero As String = ""
    Private mprcEndComplem As String = ""
    Private mprcEndBairro As String = ""
    Private mprcEndCidade As String = ""
    Private mprcEndEstado As String = ""
    Private mprcEndCEP As String = ""
    Private mprcTelefone As String = ""
    Private mprcRamal As String = ""
    Private mprcFax As String = ""
    Private mprcEmail As String = ""
    Private mprcUserID As String = ""
    ''' <summary>
    ''' Written by Salva with each apostrophe doubled through Replace rather than passed through
    ''' CR_fCheckTexto. It is read back exactly as the column holds it.
    ''' </summary>
    Private mprcUserPwd As String = ""
    Private mprcTelComercial As String = ""
    Private mprcTelCelular As String = ""
    Private mprcLocalizacao As String = ""
    Private mprcNomeMae As String = ""
    Private mprcProfissaoMae As String = ""
    Private mprcNacionalMae As String = ""
    Private mprcNomePai As String = ""
    Private mprcProfissaoPai As String = ""
    Private mprcNacionalPai As String = ""
    ''' <summary>
    ''' Date fields are kept as String. On insert, blank text becomes SQL NULL; on update, any text
    ''' IsDate6 rejects becomes NULL; otherwise CR77Lib.oLib.CR_FormatDataEdit builds the literal
    ''' for mvarTipoBanco. A NULL column loads back as an empty string. This field has no
    ''' initializer and starts as Nothing, and Trim turns Nothing into an empty string, so an unset
    ''' date still goes in as NULL on insert.
    ''' </summary>
    Private mprcDataNascim As String
    Private mprcLocalNascim As String = ""
    Private mprcEstadoNascim As String = ""
    Private mprcSexo As String = ""
    Private mprcEstadoCivil As String = ""
    Private mprcNacionalidade As String = ""
    Private mprcDINumero As String = ""
    Private mprcDIDtEmissao As String
    Private mprcDIOrgaoEmissor As String = ""
    Private mprcDIEstado As String = ""
    Private mprcCPFNumeroDigito As String = ""
    Private mprcTENumero As String = ""
    Private mprcTEZona As String = ""
    Private mprcTESecao As String = ""
    Private mprcTEDtEmissao As String
    Private mprcTEEstado As String = ""
    Private mprcCMNumero As String = ""
    Private mprcCMEspecie As String = ""
    Private mprcCMCategoria As String = ""
    Private mprcCMTpDispensa As String = ""
    Private mprcCMDtEmissao As String
    Private mprcCMEstado As String = ""
    Private mprcProfissao As String = ""
    Private mprcProfisNomeConselho As String = ""
    Private mprcProfisRegiaoConselho As String = ""
    Private mprcProfisSiglaConselho As String = ""
    Private mprcNroRegProfis As String = ""
    Private mprcPISNumeroDigito As String = ""
    Private mprcPISDtCadastram As String
    Private mprcPISCodBanco As String = ""
    Private mprcPISDescrBanco As String = ""
    Private mprcCTPSNumero As String = ""
    Private mprcCTPSSerie As String = ""
    Private mprcCTPSDtEmissao As String
    Private mprcCTPSEstado As String = ""
    Private mprcGrauInstrucao As String = ""
    Private mprcCNHNumero As String = ""
    Private mprcCNHCategoria As String = ""
    Private mprcCNHDtVencimento As String
    Private mprcTpFtrSangue As String = ""
    ''' <summary>
    ''' Short flags and codes such as this one are written as bare numbers without quotes. A NULL
    ''' column loads as 0, so NULL and 0 cannot be told apart after a load.
    ''' </summary>
    Private mprcDoador As Short
    Private mprcDataUltimaDoacao As String
    Private mprcEstrangCartNro As String = ""
    Private mprcEstrangRENro As String = ""
    Private mprcNaturalizado As Short
    Private mprcDecreto As String = ""
    Private mprcTpVisto As Short
    Private mprcVenctoVisto As String
    Private mprcVenctoCTPS As String
    Private mprcVenctoDI As String
    Private mprcCasadoBras As Short
    Private mprcDtChegada As String
    ''' <summary>
    ''' Single and Double measurements pass through CR_DesformatVlr when written and through
    ''' CR_fFormataValor when read, instead of the default numeric-to-text conversion. A NULL column
    ''' loads as 0.
    ''' </summary>
    Private mprcFisAltura As Single
    Private mprcFisPeso As Single
    Private mprcFisCorCabelo As String = ""
    Private mprcFisCorOlhos As String = ""
    Private mprcManequim As Short
    Private mprcNumeroCalcado As Single
    Private mprcDeficFisico As Short
    Private mprcCodSindicato As String = ""
    Private mprcCodCargo As String = ""
    Private mprcCodTabSalarial As String = ""
    Private mprcDtVigTabSal As String
    Private mprcNivelSalarial As Short
    Private mprcCodClasse As String = ""
    ''' <summary>
    ''' Salary amount, handled like the other non-integer values: CR_DesformatVlr on write,
    ''' CR_fFormataValor on read, 0 when the column is NULL.
    ''' </summary>
    Private mprcValorSalario As Double
    Private mprcMotivoHistSalario As String = ""
    Private mprcCodHorario As String = ""
    Private mprcNroRegistro As Integer
    Private mprcNroChapeira As String = ""
    ''' <summary>
    ''' Kept as a date string. On insert only blankness is tested before CR_FormatDataEdit is
    ''' called. On update IsDate6 decides, so non-date text is sent as NULL there.
    ''' </summary>
    Private mprcPerAquisitivo As String
    Private mprcDataInicioATS As String
    Private mprcRAISComissao As Short
    Private mprcRAISTpVinculo As String = ""
    Private mprcRAISTpAdmissao As String = ""
    Private mprcRAISTpSalario As String = ""
    Private mprcRAISPartcipa As Short
    Private mprcFGTSTpAdmissao As String = ""
    Private mprcFGTSCodBanco As String = ""
    Private mprcFGTSContaVinc As String = ""
    Private mprcFGTSDtOpcao As String
    Private mprcCAGEDTpAdmissao As String = ""
    Private mprcDiasVlTransp As Short
    Private mprcNroPontosBeneficio As Short
    Private mprcRacaCor As String = ""
    Private mprcCodBancoPgto As String = ""
    Private mprcNroDigCCorrente As String = ""
    Private mprcTipoSalario As String = ""
    Private mprcCodRecebimento As String = ""
    Private mprcCodLotacao As String = ""
    Private mprcDataHistLotacao As String
    Private mprcCodMaoObra As String = ""
    Private mprcDtInicioContrato As String
    Private mprcTipoContrato As String = ""
    Private mprcMotivoContrato As String = ""
    Private mprcDtTerminoContrato As String
    Private mprcCodGRPS As Short
    Private mprcCategTrab As String = ""
    Private mprcClasseContrib As String = ""
    Private mprcOcorrencia As String = ""
    Private mprcObservacao As String = ""
    ''' <summary>
    ''' -1 marks "no supervisor". sMoveDados loads a NULL column as -1, and Salva writes -1 back as
    ''' SQL NULL, so NULL survives a load-and-save round trip. The Integer default is 0, which Salva
    ''' writes as the number 0 rather than NULL, so a freshly created instance must be given -1 to
    ''' save a NULL.
    ''' </summary>
    Private mprcCodPessoaSuperv As Integer

    ''' <summary>
    ''' Assign -1 to store NULL. Any other value, 0 included, is written as that number in the
    ''' Historico 2 group.
    ''' </summary>
    Public Property CodPessoaSuperv() As Integer
        Get
            CodPessoaSuperv = mprcCodPessoaSuperv
        End Get
        Set(ByVal Value As Integer)
            mprcCodPessoaSuperv = Value
        End Set
    End Property

    ''' <summary>
    ''' Part of the Historico 1 group, so Salva writes it only when pTipo is 0 or 3. It is compared
    ''' nowhere and is saved as quoted text.
    ''' </summary>
    Public Property FGTSContaVinc() As String
        Get
            FGTSContaVinc = mprcFGTSContaVinc
        End Get
        Set(ByVal Value As String)
            mprcFGTSContaVinc = Value
        End Set
    End Property

    ''' <summary>
    ''' Opens a forward-only recordset of at most pTamBloco rows, filtered by whichever filter
    ''' fields are set and by the key, then loads the first row through sMoveDados. pModo 2 matches
    ''' CodPreCad exactly; any other pModo returns keys from CodPreCad upward. Retorno ends as 1
    ''' when nothing matches, 2 when the connection is missing or an error occurs, and otherwise
    ''' whatever sMoveDados sets. Unlike MontaSet, it does not check TipoBanco.
    ''' </summary>
    Public Sub MontaSetEsp(ByVal pTamBloco As Short, ByVal pModo As Short)

        Dim vSQL As String
        ' Flag recording whether WHERE has been written, so later conditions start with AND
        ' instead. Assigning True stores -1 in the Short, and each comparison with True converts
        ' back to -1, so the test holds. The default 0 means no WHERE has been written yet.
        Dim vWHERE As Short

        vSQL = ""

        If mvarCn Is Nothing Then
            VB6Methods.MsgBox6("oPreCadastroAdm:Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: MontaSet")
            mvarRetorno = 2
            Exit Sub
        Else
            ' The handler is armed only after the connection check, so the message path above
            ' returns without calling CR_TrataErros.
            On Error GoTo Trata_Erro
            ' A previous listing's recordset is closed before it is replaced. The State test
            ' avoids calling Close on a recordset that is already closed, which would raise.
            If Not mvarDset Is Nothing Then
                If mvarDset.State <> ADODB.ObjectStateEnum.adStateClosed Then mvarDset.Close()
            End If
            mvarDset = Nothing
            mvarDset = New ADODB.Recordset

            vSQL = "SELECT * FROM PRE_CADASTRO_ADM "

            ' Worked example: CodLote 'L1', CodEmpresa empty, NroFilial 3, TipoPessoa empty, pModo
            ' 1, CodPreCad 100 and OrdemSet 1 give SELECT * FROM PRE_CADASTRO_ADM  WHERE
            ' prcCodLote = 'L1' and prcNroFilial = 3 AND prccodprecad >= 100 ORDER BY
            ' prcNomeExtenso ASC.
            If mprcCodLote <> "" Then
                vWHERE = True
                vSQL = vSQL & " WHERE prcCodLote = '" & mprcCodLote & "'"
            End If
            If mprcCodEmpresa <> "" Then
                If vWHERE = True Then
                    vSQL = vSQL & " and prcCodEmpresa = '" & mprcCodEmpresa & "'"
                Else
                    vWHERE = True
                    vSQL = vSQL & " WHERE prcCodEmpresa = '" & mprcCodEmpresa & "'"
                End If
            End If
            If mprcNroFilial > 0 Then
                If vWHERE = True Then
                    vSQL = vSQL & " and prcNroFilial = " & mprcNroFilial
                Else
                    vWHERE = True
                    vSQL = vSQL & " WHERE prcNroFilial = " & mprcNroFilial
                End If
            End If
            If mprcTipoPessoa <> "" Then
                If vWHERE = True Then
                    vSQL = vSQL & " AND prcTipoPessoa = '" & mprcTipoPessoa & "'"
                Else
                    vWHERE = True
                    vSQL = vSQL & " WHERE prcTipoPessoa = '" & mprcTipoPessoa & "'"
                End If
            End If
            ' The key condition is always appended, so the statement always has a WHERE clause.
            ' With pModo other than 2 and CodPreCad 0, every row with a key of 0 or more that
            ' passes the other filters is listed.
            If pModo = 2 Then
                If vWHERE = True Then
                    vSQL = vSQL & " AND prcCodPrecad = " & mprcCodPreCad
                Else
                    vWHERE = True
                    vSQL = vSQL & " WHERE prcCodPrecad = " & mprcCodPreCad
                End If
            Else
                If vWHERE = True Then
                    vSQL = vSQL & " AND prccodprecad >= " & mprcCodPreCad
                Else
                    vWHERE = True
                    vSQL = vSQL & " WHERE prccodprecad >= " & mprcCodPreCad
                End If
            End If
            ' With OrdemSet 1 the rows come in name order even though the key acts as a lower
            ' bound, so the block is not a contiguous key range in that case.
            If mvarOrdemSet = 1 Then
                vSQL = vSQL & " ORDER BY prcNomeExtenso ASC"
            Else
                vSQL = vSQL & " ORDER BY prcCodPrecad ASC"
            End If

            With mvarDset
                ' MaxRecords caps the number of fetched rows at pTamBloco; under ADO's rules 0
                ' imposes no limit. The forward-only cursor can only move ahead, which is all
                ' LeProximo needs. -1 is passed as the lock type, leaving it to the provider
                ' default.
                .MaxRecords = pTamBloco
                .Open(vSQL, mvarCn, ADODB.CursorTypeEnum.adOpenForwardOnly, -1)
                ' An empty result sets Retorno 1 and leaves every field holding the values from
                ' before the call.
                If .EOF Then
                    mvarRetorno = 1
                    Exit Sub
                End If
                ' sMoveDados sets Retorno to 0 on success, or to 2 if a column cannot be read.
                Call sMoveDados()
            End With
        End If

        Exit Sub
' Any error raised while building or opening the query ends here with Retorno 2. mvarDset keeps
' whatever state it reached.
Trata_Erro:
        Call CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: MontaSet")
        mvarRetorno = 2
        Exit Sub

    End Sub

    ''' <summary>
    ''' Same block query as MontaSetEsp, with one more condition: when pArg is not empty, it filters
    ''' on the full name. Filters, pModo, ordering, MaxRecords and the Retorno codes behave as in
    ''' MontaSetEsp. Here the error handler is armed before the connection check.
    ''' </summary>
    Public Sub MontaSetAlfa(ByVal pTamBloco As Short, ByVal pArg As String, ByVal pModo As Short)

        Dim vSQL As String
        Dim vWHERE As Short

        On Error GoTo Trata_Erro

        vSQL = ""

        If mvarCn Is Nothing Then
            VB6Methods.MsgBox6("oPreCadAdm:Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: MontaSet")
            mvarRetorno = 2
            Exit Sub
        Else
            If Not mvarDset Is Nothing Then
                If mvarDset.State <> ADODB.ObjectStateEnum.adStateClosed Then mvarDset.Close()
            End If
            mvarDset = Nothing
            mvarDset = New ADODB.Recordset

            vSQL = "SELECT * FROM PRE_CADASTRO_ADM "

            If mprcCodLote <> "" Then
                vWHERE = True
                vSQL = vSQL & " WHERE prcCodLote = '" & mprcCodLote & "'"
            End If
            If mprcCodEmpresa <> "" Then
                If vWHERE = True Then
                    vSQL = vSQL & " and prcCodEmpresa = '" & mprcCodEmpresa & "'"
                Else
                    vWHERE = True
                    vSQL = vSQL & " WHERE prcCodEmpresa = '" & mprcCodEmpresa & "'"
                End If
            End If
            If mprcNroFilial > 0 Then
                If vWHERE = True Then
                    vSQL = vSQL & " and prcNroFilial = " & mprcNroFilial
                Else
                    vWHERE = True
                    vSQL = vSQL & " WHERE prcNroFilial = " & mprcNroFilial
                End If
            End If
            If mprcTipoPessoa <> "" Then
                If vWHERE = True Then
                    vSQL = vSQL & " AND prcTipoPessoa = '" & mprcTipoPessoa & "'"
                Else
                    vWHERE = True
                    vSQL = vSQL & " WHERE prcTipoPessoa = '" & mprcTipoPessoa & "'"
                End If
            End If
            If pModo = 2 Then
                If vWHERE = True Then
                    vSQL = vSQL & " AND prcCodPrecad = " & mprcCodPreCad
                Else
                    vWHERE = True
                    vSQL = vSQL & " WHERE prcCodPrecad = " & mprcCodPreCad
                End If
            Else
                If vWHERE = True Then
                    vSQL = vSQL & " AND prccodprecad >= " & mprcCodPreCad
                Else
                    vWHERE = True
                    vSQL = vSQL & " WHERE prccodprecad >= " & mprcCodPreCad
                End If
            End If
            ' pArg is upper-cased and its apostrophes are doubled. For TipoBanco 0 the name must
            ' start with that text, uses '*' as the wildcard, and is compared as stored. Any other
            ' type, -1 included, matches the text anywhere and upper-cases the column too.
            ' Example: pArg d'ar gives prcNomeExtenso like 'D''AR*' for type 0 and
            ' UPPER(prcNomeExtenso)  like '%D''AR%' otherwise. The leading AND is valid because
            ' the key condition above always opened WHERE.
            If pArg <> "" Then
                If mvarTipoBanco = 0 Then
                    vSQL = vSQL & " AND prcNomeExtenso like '" & Replace(UCase(pArg), "'", "''") & "*'"
                Else
                    vSQL = vSQL & " AND UPPER(prcNomeExtenso)  like '%" & Replace(UCase(pArg), "'", "''") & "%'"
                End If
            End If
            ' The ORDER BY is added after the name filter so the condition stays inside the WHERE
            ' clause.
            If mvarOrdemSet = 1 Then
                vSQL = vSQL & " ORDER BY prcNomeExtenso ASC"
            Else
                vSQL = vSQL & " ORDER BY prcCodPreCad ASC"
            End If

            With mvarDset
                .MaxRecords = pTamBloco
                .Open(vSQL, mvarCn, ADODB.CursorTypeEnum.adOpenForwardOnly, -1)
                If .EOF Then
                    mvarRetorno = 1
                    Exit Sub
                End If
                Call sMoveDados()
            End With
        End If

        Exit Sub
Trata_Erro:
        Call CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: MontaSetAlfa")
        mvarRetorno = 2
        Exit Sub

    End Sub

    ''' <summary>
    ''' Returns the key to use for a new row. It does not touch CodPreCad; the caller has to assign
    ''' the result. It returns 0 after showing a message when TipoBanco is unset, and 0 after any
    ''' database error, so callers can tell failure from a key of 1 or more.
    ''' </summary>
    Public Function BuscaProxChave() As Integer

        Dim vSQL As String
        Dim rs As ADODB.Recordset

        Dim vProxPreCad As Integer

        vSQL = ""

        On Error GoTo TrataERRO2

        If mvarTipoBanco = -1 Then
            VB6Methods.MsgBox6("oPreCadAdm:Tipo do Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: BuscaProxChave")
            Exit Function
        End If

        On Error GoTo TrataERRO2

        ' For this CustomID the counter is kept in CST_CONTROLE_GLOBAL and advanced on each call.
        ' For every other installation it is derived from the current maximum key.
        If CR77LibLogin.HSIS.CustomID = "CST0001" Then
            vSQL = "SELECT * FROM CST_CONTROLE_GLOBAL"
            rs = mvarCn.Execute(vSQL, , 0)
            ' First use: with no counter row, 1 is returned and inserted as the starting value.
            If rs.EOF Then
                vProxPreCad = 1
                vSQL = "INSERT INTO CST_CONTROLE_GLOBAL "
                vSQL = vSQL & "(ctlUltPreCad) VALUES (" & vProxPreCad & ")"
                mvarCn.Execute(vSQL, , -1)
            Else
                ' Example: a stored ctlUltPreCad of 41 returns 42 and stores 42. The UPDATE has no
                ' WHERE clause, so it rewrites ctlUltPreCad on every row of that table. Each call
                ' advances the counter whether or not the key is later saved.
                vProxPreCad = CInt(rs.Fields("ctlUltPreCad").Value + 1)
                vSQL = "UPDATE CST_CONTROLE_GLOBAL "
                vSQL = vSQL & " SET ctlUltPreCad = " & vProxPreCad
                mvarCn.Execute(vSQL, , -1)
            End If
            ' rs is closed and cleared here so that the shared cleanup at TrataErro skips it.
            rs.Close()
            rs = Nothing
            BuscaProxChave = vProxPreCad
        Else
            ' Otherwise the next key is one above the highest existing prcCodPreCad. Example: a
            ' highest key of 41 gives 42. Because nothing is stored, two calls before a save
            ' return the same number, and deleting the top row with Exclui lets its key be handed
            ' out again.
            vSQL = "SELECT MAX(prcCodPreCad) as Prox FROM " & mvarBDEsquema & "PRE_CADASTRO_ADM"
            rs = mvarCn.Execute(vSQL, , 0)
            ' An aggregate normally returns one row even on an empty table, with a NULL value.
            ' Both that NULL and a missing row give 1.
            If rs.EOF Then
                BuscaProxChave = 1
            Else
                If IsDBNull(rs.Fields("prox").Value) Then
                    BuscaProxChave = 1
                Else
                    BuscaProxChave = CInt(rs.Fields("prox").Value + 1)
                End If
            End If
        End If

' Reached both by falling through after success and by Resume from TrataERRO2, so the recordset is
' released on every path that opened one.
TrataErro:
        If Not rs Is Nothing Then
            rs.Close()
        End If

        rs = Nothing

        Exit Function
' Reports the error, sets the result to 0 and resumes at the cleanup label so rs is still closed.
TrataERRO2:
        Call CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: BuscaChave")
        BuscaProxChave = 0
        Resume TrataErro

    End Function

    ''' <summary>
    ''' Key used by every read, write and delete. Set it before BuscaChave and Salva. Listing
    ''' methods overwrite it with each loaded row's key.
    ''' </summary>
    Public Property CodPreCad() As Integer
        Get
            CodPreCad = mprcCodPreCad
        End Get
        Set(ByVal Value As Integer)
            mprcCodPreCad = Value
        End Set
    End Property

    ''' <summary>
    ''' Company code. It filters the listings when non-empty and is saved with the personal group.
    ''' </summary>
    Public Property CodEmpresa() As String
        Get
            CodEmpresa = mprcCodEmpresa
        End Get
        Set(ByVal Value As String)
            mprcCodEmpresa = Value
        End Set
    End Property

    ''' <summary>
    ''' Branch number. It filters the listings only when greater than 0 and is saved with the
    ''' personal group.
    ''' </summary>
    Public Property NroFilial() As Short
        Get
            NroFilial = mprcNroFilial
        End Get
        Set(ByVal Value As Short)
            mprcNroFilial = Value
        End Set
    End Property

    ''' <summary>
    ''' Saved with the personal group as quoted text. It never filters a listing.
    ''' </summary>
    Public Property CodAgrupMatr() As String
        Get
            CodAgrupMatr = mprcCodAgrupMatr
        End Get
        Set(ByVal Value As String)
            mprcCodAgrupMatr = Value
        End Set
    End Property

    ''' <summary>
    ''' Saved with the Historico 1 group as an unquoted number. NULL loads as 0.
    ''' </summary>
    Public Property NroPontosBeneficio() As Short
        Get
            NroPontosBeneficio = mprcNroPontosBeneficio
        End Get
        Set(ByVal Value As Short)
            mprcNroPontosBeneficio = Value
        End Set
    End Property

    ''' <summary>
    ''' Type filter for the listings. An empty value adds no condition.
    ''' </summary>
    Public Property TipoPessoa() As String
        Get
            TipoPessoa = mprcTipoPessoa
        End Get
        Set(ByVal Value As String)
            mprcTipoPessoa = Value
        End Set
    End Property

    ''' <summary>
    ''' Lot filter for the listings. It is the first condition added to WHERE when set.
    ''' </summary>
    Public Property CodLote() As String
        Get
            CodLote = mprcCodLote
        End Get
        Set(ByVal Value As String)
            mprcCodLote = Value
        End Set
    End Property

    ''' <summary>
    ''' Saved only with the Historico 2 group (pTipo 0 or 4).
    ''' </summary>
    Public Property CodPessoaAnt() As Integer
        Get
            CodPessoaAnt = mprcCodPessoaAnt
        End Get
        Set(ByVal Value As Integer)
            mprcCodPessoaAnt = Value
        End Set
    End Property

    ''' <summary>
    ''' Drives the order when OrdemSet is 1, and is matched by MontaSetAlfa's pArg. Salva writes it
    ''' through CR_fCheckTexto inside single quotes.
    ''' </summary>
    Public Property NomeExtenso() As String
        Get
            NomeExtenso = mprcNomeExtenso
        End Get
        Set(ByVal Value As String)
            mprcNomeExtenso = Value
        End Set
    End Property

    Public Property NomeReduzido() As String
        Get
            NomeReduzido = mprcNomeReduzido
        End Get
        Set(ByVal Value As String)
            mprcNomeReduzido = Value
        End Set
    End Property

    Public Property EndRua() As String
        Get
            EndRua = mprcEndRua
        End Get
        Set(ByVal Value As String)
            mprcEndRua = Value
        End Set
    End Property

    ''' <summary>
    ''' Written with each apostrophe doubled, so 12'A is stored from the literal '12''A'.
    ''' </summary>
    Public Property EndNumero() As String
        Get
            EndNumero = mprcEndNumero
        End Get
        Set(ByVal Value As String)
            mprcEndNumero = Value
        End Set
    End Property

    Public Property EndComplem() As String
        Get
            EndComplem = mprcEndComplem
        End Get
        Set(ByVal Value As String)
            mprcEndComplem = Value
        End Set
    End Property

    Public Property EndBairro() As String
        Get
            EndBairro = mprcEndBairro
        End Get
        Set(ByVal Value As String)
            mprcEndBairro = Value
        End Set
    End Property

    Public Property EndCidade() As String
        Get
            EndCidade = mprcEndCidade
        End Get
        Set(ByVal Value As String)
            mprcEndCidade = Value
        End Set
    End Property

    Public Property EndEstado() As String
        Get
            EndEstado = mprcEndEstado
        End Get
        Set(ByVal Value As String)
            mprcEndEstado = Value
        End Set
    End Property

    Public Property EndCEP() As String
        Get
            EndCEP = mprcEndCEP
        End Get
        Set(ByVal Value As String)
            mprcEndCEP = Value
        End Set
    End Property

    Public Property Telefone() As String
        Get
            Telefone = mprcTelefone
        End Get
        Set(ByVal Value As String)
            mprcTelefone = Value
        End Set
    End Property

    Public Property Ramal() As String
        Get
            Ramal = mprcRamal
        End Get
        Set(ByVal Value As String)
            mprcRamal = Value
        End Set
    End Property

    Public Property Fax() As String
        Get
            Fax = mprcFax
        End Get
        Set(ByVal Value As String)
            mprcFax = Value
        End Set
    End Property

    Public Property Email() As String
        Get
            Email = mprcEmail
        End Get
        Set(ByVal Value As String)
            mprcEmail = Value
        End Set
    End Property

    Public Property UserID() As String
        Get
            UserID = mprcUserID
        End Get
        Set(ByVal Value As String)
            mprcUserID = Value
        End Set
    End Property

    ''' <summary>
    ''' Saved and updated with the personal group. Its apostrophes are doubled before quoting.
    ''' </summary>
    Public Property UserPWD() As String
        Get
            UserPWD = mprcUserPwd
        End Get
        Set(ByVal Value As String)
            mprcUserPwd = Value
        End Set
    End Property

    Public Property TelComercial() As String
        Get
            TelComercial = mprcTelComercial
        End Get
        Set(ByVal Value As String)
            mprcTelComercial = Value
        End Set
    End Property

    Public Property TelCelular() As String
        Get
            TelCelular = mprcTelCelular
        End Get
        Set(ByVal Value As String)
            mprcTelCelular = Value
        End Set
    End Property

    Public Property Localizacao() As String
        Get
            Localizacao = mprcLocalizacao
        End Get
        Set(ByVal Value As String)
            mprcLocalizacao = Value
        End Set
    End Property

    Public Property NomeMae() As String
        Get
            NomeMae = mprcNomeMae
        End Get
        Set(ByVal Value As String)
            mprcNomeMae = Value
        End Set
    End Property

    Public Property ProfissaoMae() As String
        Get
            ProfissaoMae = mprcProfissaoMae
        End Get
        Set(ByVal Value As String)
            mprcProfissaoMae = Value
        End Set
    End Property

    Public Property NacionalMae() As String
        Get
            NacionalMae = mprcNacionalMae
        End Get
        Set(ByVal Value As String)
            mprcNacionalMae = Value
        End Set
    End Property

    Public Property NomePai() As String
        Get
            NomePai = mprcNomePai
        End Get
        Set(ByVal Value As String)
            mprcNomePai = Value
        End Set
    End Property

    Public Property ProfissaoPai() As String
        Get
            ProfissaoPai = mprcProfissaoPai
        End Get
        Set(ByVal Value As String)
            mprcProfissaoPai = Value
        End Set
    End Property

    Public Property NacionalPai() As String
        Get
            NacionalPai = mprcNacionalPai
        End Get
        Set(ByVal Value As String)
            mprcNacionalPai = Value
        End Set
    End Property

    ''' <summary>
    ''' Date as text. Leave it blank for NULL on insert. On update, any value IsDate6 rejects also
    ''' becomes NULL, and valid values are formatted by CR_FormatDataEdit for the current TipoBanco.
    ''' </summary>
    Public Property DataNascim() As String
        Get
            DataNascim = mprcDataNascim
        End Get
        Set(ByVal Value As String)
            mprcDataNascim = Value
        End Set
    End Property

    Public Property LocalNascim() As String
        Get
            LocalNascim = mprcLocalNascim
        End Get
        Set(ByVal Value As String)
            mprcLocalNascim = Value
        End Set
    End Property

    Public Property EstadoNascim() As String
        Get
            EstadoNascim = mprcEstadoNascim
        End Get
        Set(ByVal Value As String)
            mprcEstadoNascim = Value
        End Set
    End Property

    Public Property Sexo() As String
        Get
            Sexo = mprcSexo
        End Get
        Set(ByVal Value As String)
            mprcSexo = Value
        End Set
    End Property

    Public Property EstadoCivil() As String
        Get
            EstadoCivil = mprcEstadoCivil
        End Get
        Set(ByVal Value As String)
            mprcEstadoCivil = Value
        End Set
    End Property

    Public Property Nacionalidade() As String
        Get
            Nacionalidade = mprcNacionalidade
        End Get
        Set(ByVal Value As String)
            mprcNacionalidade = Value
        End Set
    End Property

    Public Property DINumero() As String
        Get
            DINumero = mprcDINumero
        End Get
        Set(ByVal Value As String)
            mprcDINumero = Value
        End Set
    End Property

    Public Property DIDtEmissao() As String
        Get
            DIDtEmissao = mprcDIDtEmissao
        End Get
        Set(ByVal Value As String)
            mprcDIDtEmissao = Value
        End Set
    End Property

    Public Property DIOrgaoEmissor() As String
        Get
            DIOrgaoEmissor = mprcDIOrgaoEmissor
        End Get
        Set(ByVal Value As String)
            mprcDIOrgaoEmissor = Value
        End Set
    End Property

    Public Property DIEstado() As String
        Get
            DIEstado = mprcDIEstado
        End Get
        Set(ByVal Value As String)
            mprcDIEstado = Value
        End Set
    End Property

    ''' <summary>
    ''' Saved with the demographic group through CR_fCheckTexto. No format or check digit is
    ''' verified in this class.
    ''' </summary>
    Public Property CPFNumeroDigito() As String
        Get
            CPFNumeroDigito = mprcCPFNumeroDigito
        End Get
        Set(ByVal Value As String)
            mprcCPFNumeroDigito = Value
        End Set
    End Property

    Public Property TENumero() As String
        Get
            TENumero = mprcTENumero
        End Get
        Set(ByVal Value As String)
            mprcTENumero = Value
        End Set
    End Property

    Public Property TEZona() As String
        Get
            TEZona = mprcTEZona
        End Get
        Set(ByVal Value As String)
            mprcTEZona = Value
        End Set
    End Property

    Public Property TESecao() As String
        Get
            TESecao = mprcTESecao
        End Get
        Set(ByVal Value As String)
            mprcTESecao = Value
        End Set
    End Property

    Public Property TEDtEmissao() As String
        Get
            TEDtEmissao = mprcTEDtEmissao
        End Get
        Set(ByVal Value As String)
            mprcTEDtEmissao = Value
        End Set
    End Property

    Public Property TEEstado() As String
        Get
            TEEstado = mprcTEEstado
        End Get
        Set(ByVal Value As String)
            mprcTEEstado = Value
        End Set
    End Property

    Public Property CMNumero() As String
        Get
            CMNumero = mprcCMNumero
        End Get
        Set(ByVal Value As String)
            mprcCMNumero = Value
        End Set
    End Property

    Public Property CMEspecie() As String
        Get
            CMEspecie = mprcCMEspecie
        End Get
        Set(ByVal Value As String)
            mprcCMEspecie = Value
        End Set
    End Property

    Public Property CMCategoria() As String
        Get
            CMCategoria = mprcCMCategoria
        End Get
        Set(ByVal Value As String)
            mprcCMCategoria = Value
        End Set
    End Property

    Public Property CMTpDispensa() As String
        Get
            CMTpDispensa = mprcCMTpDispensa
        End Get
        Set(ByVal Value As String)
            mprcCMTpDispensa = Value
        End Set
    End Property

    Public Property CMDtEmissao() As String
        Get
            CMDtEmissao = mprcCMDtEmissao
        End Get
        Set(ByVal Value As String)
            mprcCMDtEmissao = Value
        End Set
    End Property

    Public Property CMEstado() As String
        Get
            CMEstado = mprcCMEstado
        End Get
        Set(ByVal Value As String)
            mprcCMEstado = Value
        End Set
    End Property

    Public Property Profissao() As String
        Get
            Profissao = mprcProfissao
        End Get
        Set(ByVal Value As String)
            mprcProfissao = Value
        End Set
    End Property

    Public Property ProfisNomeConselho() As String
        Get
            ProfisNomeConselho = mprcProfisNomeConselho
        End Get
        Set(ByVal Value As String)
            mprcProfisNomeConselho = Value
        End Set
    End Property

    Public Property ProfisRegiaoConselho() As String
        Get
            ProfisRegiaoConselho = mprcProfisRegiaoConselho
        End Get
        Set(ByVal Value As String)
            mprcProfisRegiaoConselho = Value
        End Set
    End Property

    Public Property ProfisSiglaConselho() As String
        Get
            ProfisSiglaConselho = mprcProfisSiglaConselho
        End Get
        Set(ByVal Value As String)
            mprcProfisSiglaConselho = Value
        End Set
    End Property

    Public Property NroRegProfis() As String
        Get
            NroRegProfis = mprcNroRegProfis
        End Get
        Set(ByVal Value As String)
            mprcNroRegProfis = Value
        End Set
    End Property

    Public Property PISNumeroDigito() As String
        Get
            PISNumeroDigito = mprcPISNumeroDigito
        End Get
        Set(ByVal Value As String)
            mprcPISNumeroDigito = Value
        End Set
    End Property

    Public Property PISDtCadastram() As String
        Get
            PISDtCadastram = mprcPISDtCadastram
        End Get
        Set(ByVal Value As String)
            mprcPISDtCadastram = Value
        End Set
    End Property

    Public Property PISCodBanco() As String
        Get
            PISCodBanco = mprcPISCodBanco
        End Get
        Set(ByVal Value As String)
            mprcPISCodBanco = Value
        End Set
    End Property

    Public Property PISDescrBanco() As String
        Get
            PISDescrBanco = mprcPISDescrBanco
        End Get
        Set(ByVal Value As String)
            mprcPISDescrBanco = Value
        End Set
    End Property

    Public Property CTPSNumero() As String
        Get
            CTPSNumero = mprcCTPSNumero
        End Get
        Set(ByVal Value As String)
            mprcCTPSNumero = Value
        End Set
    End Property

    Public Property CTPSSerie() As String
        Get
            CTPSSerie = mprcCTPSSerie
        End Get
        Set(ByVal Value As String)
            mprcCTPSSerie = Value
        End Set
    End Property

    Public Property CTPSDtEmissao() As String
        Get
            CTPSDtEmissao = mprcCTPSDtEmissao
        End Get
        Set(ByVal Value As String)
            mprcCTPSDtEmissao = Value
        End Set
    End Property

    Public Property CTPSEstado() As String
        Get
            CTPSEstado = mprcCTPSEstado
        End Get
        Set(ByVal Value As String)
            mprcCTPSEstado = Value
        End Set
    End Property

    Public Property GrauInstrucao() As String
        Get
            GrauInstrucao = mprcGrauInstrucao
        End Get
        Set(ByVal Value As String)
            mprcGrauInstrucao = Value
        End Set
    End Property

    Public Property CNHNumero() As String
        Get
            CNHNumero = mprcCNHNumero
        End Get
        Set(ByVal Value As String)
            mprcCNHNumero = Value
        End Set
    End Property

    Public Property CNHCategoria() As String
        Get
            CNHCategoria = mprcCNHCategoria
        End Get
        Set(ByVal Value As String)
            mprcCNHCategoria = Value
        End Set
    End Property

    Public Property CNHDtVencimento() As String
        Get
            CNHDtVencimento = mprcCNHDtVencimento
        End Get
        Set(ByVal Value As String)
            mprcCNHDtVencimento = Value
        End Set
    End Property

    Public Property TpFtrSangue() As String
        Get
            TpFtrSangue = mprcTpFtrSangue
        End Get
        Set(ByVal Value As String)
            mprcTpFtrSangue = Value
        End Set
    End Property

    ''' <summary>
    ''' Flag stored as an unquoted Short with the demographic group. NULL loads as 0.
    ''' </summary>
    Public Property Doador() As Short
        Get
            Doador = mprcDoador
        End Get
        Set(ByVal Value As Short)
            mprcDoador = Value
        End Set
    End Property

    Public Property DataUltimaDoacao() As String
        Get
            DataUltimaDoacao = mprcDataUltimaDoacao
        End Get
        Set(ByVal Value As String)
            mprcDataUltimaDoacao = Value
        End Set
    End Property

    Public Property EstrangCartNro() As String
        Get
            EstrangCartNro = mprcEstrangCartNro
        End Get
        Set(ByVal Value As String)
            mprcEstrangCartNro = Value
        End Set
    End Property

    Public Property EstrangRENro() As String
        Get
            EstrangRENro = mprcEstrangRENro
        End Get
        Set(ByVal Value As String)
            mprcEstrangRENro = Value
        End Set
    End Property

    Public Property Naturalizado() As Short
        Get
            Naturalizado = mprcNaturalizado
        End Get
        Set(ByVal Value As Short)
            mprcNaturalizado = Value
        End Set
    End Property

    Public Property Decreto() As String
        Get
            Decreto = mprcDecreto
        End Get
        Set(ByVal Value As String)
            mprcDecreto = Value
        End Set
    End Property

    Public Property TpVisto() As Short
        Get
            TpVisto = mprcTpVisto
        End Get
        Set(ByVal Value As Short)
            mprcTpVisto = Value
        End Set
    End Property

    Public Property VenctoVisto() As String
        Get
            VenctoVisto = mprcVenctoVisto
        End Get
        Set(ByVal Value As String)
            mprcVenctoVisto = Value
        End Set
    End Property

    Public Property VenctoCTPS() As String
        Get
            VenctoCTPS = mprcVenctoCTPS
        End Get
        Set(ByVal Value As String)
            mprcVenctoCTPS = Value
        End Set
    End Property

    Public Property VenctoDI() As String
        Get
            VenctoDI = mprcVenctoDI
        End Get
        Set(ByVal Value As String)
            mprcVenctoDI = Value
        End Set
    End Property

    Public Property CasadoBras() As Short
        Get
            CasadoBras = mprcCasadoBras
        End Get
        Set(ByVal Value As Short)
            mprcCasadoBras = Value
        End Set
    End Property

    Public Property DtChegada() As String
        Get
            DtChegada = mprcDtChegada
        End Get
        Set(ByVal Value As String)
            mprcDtChegada = Value
        End Set
    End Property

    ''' <summary>
    ''' Converted through CR_DesformatVlr before being written, and through CR_fFormataValor when
    ''' loaded.
    ''' </summary>
    Public Property FisAltura() As Single
        Get
            FisAltura = mprcFisAltura
        End Get
        Set(ByVal Value As Single)
            mprcFisAltura = Value
        End Set
    End Property

    Public Property FisPeso() As Single
        Get
            FisPeso = mprcFisPeso
        End Get
        Set(ByVal Value As Single)
            mprcFisPeso = Value
        End Set
    End Property

    Public Property FisCorCabelo() As String
        Get
            FisCorCabelo = mprcFisCorCabelo
        End Get
        Set(ByVal Value As String)
            mprcFisCorCabelo = Value
        End Set
    End Property

    Public Property FisCorOlhos() As String
        Get
            FisCorOlhos = mprcFisCorOlhos
        End Get
        Set(ByVal Value As String)
            mprcFisCorOlhos = Value
        End Set
    End Property

    Public Property Manequim() As Short
        Get
            Manequim = mprcManequim
        End Get
        Set(ByVal Value As Short)
            mprcManequim = Value
        End Set
    End Property

    Public Property NumeroCalcado() As Single
        Get
            NumeroCalcado = mprcNumeroCalcado
        End Get
        Set(ByVal Value As Single)
            mprcNumeroCalcado = Value
        End Set
    End Property

    Public Property DeficFisico() As Short
        Get
            DeficFisico = mprcDeficFisico
        End Get
        Set(ByVal Value As Short)
            mprcDeficFisico = Value
        End Set
    End Property

    Public Property CodSindicato() As String
        Get
            CodSindicato = mprcCodSindicato
        End Get
        Set(ByVal Value As String)
            mprcCodSindicato = Value
        End Set
    End Property

    Public Property CodCargo() As String
        Get
            CodCargo = mprcCodCargo
        End Get
        Set(ByVal Value As String)
            mprcCodCargo = Value
        End Set
    End Property

    Public Property CodTabSalarial() As String
        Get
            CodTabSalarial = mprcCodTabSalarial
        End Get
        Set(ByVal Value As String)
            mprcCodTabSalarial = Value
        End Set
    End Property

    Public Property DtVigTabSal() As String
        Get
            DtVigTabSal = mprcDtVigTabSal
        End Get
        Set(ByVal Value As String)
            mprcDtVigTabSal = Value
        End Set
    End Property

    Public Property NivelSalarial() As Short
        Get
            NivelSalarial = mprcNivelSalarial
        End Get
        Set(ByVal Value As Short)
            mprcNivelSalarial = Value
        End Set
    End Property

    Public Property CodClasse() As String
        Get
            CodClasse = mprcCodClasse
        End Get
        Set(ByVal Value As String)
            mprcCodClasse = Value
        End Set
    End Property

    ''' <summary>
    ''' Converted through CR_DesformatVlr before being written with the Historico 1 group. NULL
    ''' loads as 0.
    ''' </summary>
    Public Property ValorSalario() As Double
        Get
            ValorSalario = mprcValorSalario
        End Get
        Set(ByVal Value As Double)
            mprcValorSalario = Value
        End Set
    End Property

    Public Property MotivoHistSalario() As String
        Get
            MotivoHistSalario = mprcMotivoHistSalario
        End Get
        Set(ByVal Value As String)
            mprcMotivoHistSalario = Value
        End Set
    End Property

    Public Property CodHorario() As String
        Get
            CodHorario = mprcCodHorario
        End Get
        Set(ByVal Value As String)
            mprcCodHorario = Value
        End Set
    End Property

    ''' <summary>
    ''' Written as an unquoted Integer with the Historico 1 group. NULL loads as 0.
    ''' </summary>
    Public Property NroRegistro() As Integer
        Get
            NroRegistro = mprcNroRegistro
        End Get
        Set(ByVal Value As Integer)
            mprcNroRegistro = Value
        End Set
    End Property

    Public Property NroChapeira() As String
        Get
            NroChapeira = mprcNroChapeira
        End Get
        Set(ByVal Value As String)
            mprcNroChapeira = Value
        End Set
    End Property

    Public Property PerAquisitivo() As String
        Get
            PerAquisitivo = mprcPerAquisitivo
        End Get
        Set(ByVal Value As String)
            mprcPerAquisitivo = Value
        End Set
    End Property

    Public Property DataInicioATS() As String
        Get
            DataInicioATS = mprcDataInicioATS
        End Get
        Set(ByVal Value As String)
            mprcDataInicioATS = Value
        End Set
    End Property

    Public Property RAISComissao() As Short
        Get
            RAISComissao = mprcRAISComissao
        End Get
        Set(ByVal Value As Short)
            mprcRAISComissao = Value
        End Set
    End Property

    Public Property RAISTpVinculo() As String
        Get
            RAISTpVinculo = mprcRAISTpVinculo
        End Get
        Set(ByVal Value As String)
            mprcRAISTpVinculo = Value
        End Set
    End Property

    Public Property RAISTpAdmissao() As String
        Get
            RAISTpAdmissao = mprcRAISTpAdmissao
        End Get
        Set(ByVal Value As String)
            mprcRAISTpAdmissao = Value
        End Set
    End Property

    Public Property RAISTpSalario() As String
        Get
            RAISTpSalario = mprcRAISTpSalario
        End Get
        Set(ByVal Value As String)
            mprcRAISTpSalario = Value
        End Set
    End Property

    Public Property RAISPartcipa() As Short
        Get
            RAISPartcipa = mprcRAISPartcipa
        End Get
        Set(ByVal Value As Short)
            mprcRAISPartcipa = Value
        End Set
    End Property

    Public Property FGTSTpAdmissao() As String
        Get
            FGTSTpAdmissao = mprcFGTSTpAdmissao
        End Get
        Set(ByVal Value As String)
            mprcFGTSTpAdmissao = Value
        End Set
    End Property

    Public Property FGTSCodBanco() As String
        Get
            FGTSCodBanco = mprcFGTSCodBanco
        End Get
        Set(ByVal Value As String)
            mprcFGTSCodBanco = Value
        End Set
    End Property

    Public Property FGTSDtOpcao() As String
        Get
            FGTSDtOpcao = mprcFGTSDtOpcao
        End Get
        Set(ByVal Value As String)
            mprcFGTSDtOpcao = Value
        End Set
    End Property

    Public Property CAGEDTpAdmissao() As String
        Get
            CAGEDTpAdmissao = mprcCAGEDTpAdmissao
        End Get
        Set(ByVal Value As String)
            mprcCAGEDTpAdmissao = Value
        End Set
    End Property

    Public Property DiasVlTransp() As Short
        Get
            DiasVlTransp = mprcDiasVlTransp
        End Get
        Set(ByVal Value As Short)
            mprcDiasVlTransp = Value
        End Set
    End Property

    Public Property RacaCor() As String
        Get
            RacaCor = mprcRacaCor
        End Get
        Set(ByVal Value As String)
            mprcRacaCor = Value
        End Set
    End Property

    Public Property CodBancoPgto() As String
        Get
            CodBancoPgto = mprcCodBancoPgto
        End Get
        Set(ByVal Value As String)
            mprcCodBancoPgto = Value
        End Set
    End Property

    Public Property NroDigCCorrente() As String
        Get
            NroDigCCorrente = mprcNroDigCCorrente
        End Get
        Set(ByVal Value As String)
            mprcNroDigCCorrente = Value
        End Set
    End Property

    Public Property TipoSalario() As String
        Get
            TipoSalario = mprcTipoSalario
        End Get
        Set(ByVal Value As String)
            mprcTipoSalario = Value
        End Set
    End Property

    Public Property CodRecebimento() As String
        Get
            CodRecebimento = mprcCodRecebimento
        End Get
        Set(ByVal Value As String)
            mprcCodRecebimento = Value
        End Set
    End Property

    Public Property CodLotacao() As String
        Get
            CodLotacao = mprcCodLotacao
        End Get
        Set(ByVal Value As String)
            mprcCodLotacao = Value
        End Set
    End Property

    Public Property DataHistLotacao() As String
        Get
            DataHistLotacao = mprcDataHistLotacao
        End Get
        Set(ByVal Value As String)
            mprcDataHistLotacao = Value
        End Set
    End Property

    Public Property CodMaoObra() As String
        Get
            CodMaoObra = mprcCodMaoObra
        End Get
        Set(ByVal Value As String)
            mprcCodMaoObra = Value
        End Set
    End Property

    Public Property DtInicioContrato() As String
        Get
            DtInicioContrato = mprcDtInicioContrato
        End Get
        Set(ByVal Value As String)
            mprcDtInicioContrato = Value
        End Set
    End Property

    Public Property TipoContrato() As String
        Get
            TipoContrato = mprcTipoContrato
        End Get
        Set(ByVal Value As String)
            mprcTipoContrato = Value
        End Set
    End Property

    Public Property MotivoContrato() As String
        Get
            MotivoContrato = mprcMotivoContrato
        End Get
        Set(ByVal Value As String)
            mprcMotivoContrato = Value
        End Set
    End Property

    Public Property DtTerminoContrato() As String
        Get
            DtTerminoContrato = mprcDtTerminoContrato
        End Get
        Set(ByVal Value As String)
            mprcDtTerminoContrato = Value
        End Set
    End Property

    Public Property CodGRPS() As Short
        Get
            CodGRPS = mprcCodGRPS
        End Get
        Set(ByVal Value As Short)
            mprcCodGRPS = Value
        End Set
    End Property

    Public Property CategTrab() As String
        Get
            CategTrab = mprcCategTrab
        End Get
        Set(ByVal Value As String)
            mprcCategTrab = Value
        End Set
    End Property

    Public Property ClasseContrib() As String
        Get
            ClasseContrib = mprcClasseContrib
        End Get
        Set(ByVal Value As String)
            mprcClasseContrib = Value
        End Set
    End Property

    Public Property Ocorrencia() As String
        Get
            Ocorrencia = mprcOcorrencia
        End Get
        Set(ByVal Value As String)
            mprcOcorrencia = Value
        End Set
    End Property

    Public Property Observacao() As String
        Get
            Observacao = mprcObservacao
        End Get
        Set(ByVal Value As String)
            mprcObservacao = Value
        End Set
    End Property

    ''' <summary>
    ''' Assigning a connection also sets mvarTotalSet to True. The getter returns the same
    ''' connection object, so closing it through this property affects this instance and any others
    ''' sharing it.
    ''' </summary>
    Public Property BD() As ADODB.Connection
        Get
            BD = mvarCn
        End Get
        Set(ByVal Value As ADODB.Connection)
            mvarCn = Value
            mvarTotalSet = True
        End Set
    End Property

    ''' <summary>
    ''' Only way to read the status code; see mvarRetorno for the meanings. Read it after every
    ''' call, because failures do not raise.
    ''' </summary>
    Public ReadOnly Property Retorno() As Short
        Get
            Retorno = mvarRetorno
        End Get
    End Property

    ''' <summary>
    ''' Write-only counterpart of the flag that BD sets.
    ''' </summary>
    Public WriteOnly Property TotalSet() As Boolean
        Set(ByVal Value As Boolean)
            mvarTotalSet = Value
        End Set
    End Property

    ''' <summary>
    ''' Must be set before MontaSet, BuscaChave and BuscaProxChave, which stop while it is -1. Salva
    ''' also passes it to CR_FormatDataEdit for every date it writes.
    ''' </summary>
    Public WriteOnly Property TipoBanco() As Short
        Set(ByVal Value As Short)
            mvarTipoBanco = Value
        End Set
    End Property

    ''' <summary>
    ''' 1 orders the listings by name; anything else orders them by key.
    ''' </summary>
    Public WriteOnly Property OrdemSet() As Short
        Set(ByVal Value As Short)
            mvarOrdemSet = Value
        End Set
    End Property

    ''' <summary>
    ''' Loads the row whose prcCodPreCad equals CodPreCad into the fields. Retorno ends as 1 when no
    ''' row matches, 2 when the connection or TipoBanco is missing or an error occurs, and otherwise
    ''' what sMoveDados sets. Both prerequisites are checked before any query, so a failed
    ''' precondition leaves mvarDset untouched.
    ''' </summary>
    Public Sub MontaSet()

        Dim vSQL As String

        vSQL = ""

        If mvarCn Is Nothing Then
            VB6Methods.MsgBox6("oPreCadAdm:Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: MontaSet")
            mvarRetorno = 2
            Exit Sub
        End If

        If mvarTipoBanco = -1 Then
            VB6Methods.MsgBox6("oPreCadAdm:Tipo do Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: MontaSet")
            mvarRetorno = 2
            Exit Sub
        End If

        ' Resume Next lets Close fail silently when the previous recordset is already closed or
        ' was never opened. The reference is dropped either way.
        On Error Resume Next
        If Not mvarDset Is Nothing Then
            mvarDset.Close()
            mvarDset = Nothing
        End If

        ' From here on, errors go to the handler instead of being skipped.
        On Error GoTo Trata_Erro

        vSQL = "SELECT * FROM " & mvarBDEsquema & "PRE_CADASTRO_ADM"
        vSQL = vSQL & " WHERE "
        vSQL = vSQL & " prcCodPreCad = " & mprcCodPreCad

        ' Execute returns a new recordset with the connection's default cursor, and it replaces
        ' mvarDset. A following LeProximo therefore moves past this row and sets Retorno 1 unless
        ' more rows share the key.
        mvarDset = mvarCn.Execute(vSQL, , 0)
        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        Else
            Call sMoveDados()
        End If

        Exit Sub
Trata_Erro:
        Call CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: MontaSet")
        mvarRetorno = 2
        Exit Sub

    End Sub

    ''' <summary>
    ''' Checks whether a row with the current CodPreCad exists, returns that as a Boolean, and
    ''' records it for Salva in mvarChaveExiste and mvarBuscaChave. Retorno becomes 1 when found and
    ''' 0 when not. When TipoBanco is unset it returns False without touching either flag. Call it
    ''' after setting CodPreCad and before each Salva.
    ''' </summary>
    Public Function BuscaChave() As Boolean

        Dim vSQL As String
        Dim mvarCursor As ADODB.Recordset

        vSQL = ""

        If mvarTipoBanco = -1 Then
            VB6Methods.MsgBox6("oPreCadAdm:Tipo do Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: BuscaChave")
            Exit Function
        End If

        On Error GoTo Trata_Erro2

        vSQL = "SELECT * FROM " & mvarBDEsquema & "PRE_CADASTRO_ADM"
        vSQL = vSQL & " WHERE "
        vSQL = vSQL & " prcCodPreCad = " & mprcCodPreCad

        ' A missing connection raises here and is handled below, because this method has no
        ' Nothing test of its own.
        mvarCursor = mvarCn.Execute(vSQL, , 0)
        If mvarCursor.EOF Then
            mvarRetorno = 0
            mvarChaveExiste = False
            BuscaChave = False
        Else
            mvarRetorno = 1
            mvarChaveExiste = True
            BuscaChave = True
        End If

        ' Reached only after the query ran. This flag is what unlocks Salva.
        mvarBuscaChave = True

' Shared cleanup for success and error: the local recordset is closed before returning.
Trata_Erro:

        If Not mvarCursor Is Nothing Then
            mvarCursor.Close()
        End If
        mvarCursor = Nothing

        Exit Function

' On error both the result and the flag that unlocks Salva are cleared, and mvarChaveExiste keeps
' its earlier value.
Trata_Erro2:
        Call CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: BuscaChave")
        mvarBuscaChave = False
        BuscaChave = False
        Resume Trata_Erro

    End Function

    ''' <summary>
    ''' Writes the fields to PRE_CADASTRO_ADM. pModo 1 asks for an insert; any other value asks for
    ''' an update. pTipo chooses the columns: 0 all four groups, 1 personal, 2 demographic, 3
    ''' Historico 1, 4 Historico 2. The insert-or-update choice is checked against the last
    ''' BuscaChave result. Retorno ends as 0 when the statement ran, 2 on error or when BuscaChave
    ''' never ran, and 15 or 45 on a mismatch.
    ''' </summary>
    Public Sub Salva(ByVal pModo As Short, ByVal pTipo As Short)

        Dim vSQL As String
        Dim vADM As Short
        ' Object so it can hold either the supervisor number or the text NULL before being
        ' concatenated.
        Dim vCodSupervisor As Object

        vSQL = ""

        ' Guard: BuscaChave must have succeeded at least once, otherwise mvarChaveExiste has no
        ' meaning for the current key.
        If mvarBuscaChave = False Then
            VB6Methods.MsgBox6("oPreCadAdm:Método BuscaChave não executado!", MsgBoxStyle.Critical, "Método: Salva")
            mvarRetorno = 2
            Exit Sub
        End If

        On Error GoTo Trata_Erro

        ' Decision table. pModo 1 with no existing row inserts (vADM 1); pModo 1 with an existing
        ' row stops with Retorno 15. Any other pModo updates an existing row (vADM 0), or stops
        ' with Retorno 45 when the row is missing. In both stop cases nothing is written.
        If mvarChaveExiste = False Then
            If pModo = 1 Then
                vADM = 1
            Else
                mvarRetorno = 45
                Exit Sub
            End If
        Else
            If pModo = 1 Then
                mvarRetorno = 15
                Exit Sub
            Else
                vADM = 0
            End If
        End If


        If vADM = 1 Then
            vSQL = "INSERT INTO " & mvarBDEsquema & "PRE_CADASTRO_ADM("
            ' The column list and the VALUES list are built by parallel blocks that must keep the
            ' same order and count: adding a column means editing both the column block and the
            ' value block of that group. Each group ends with a comma when pTipo is 0, so the next
            ' group can follow, and with ')' when it is the only group.
            If pTipo = 0 Or pTipo = 1 Then
                'Pessoais
                vSQL = vSQL & "prcCodPreCad,"
                vSQL = vSQL & "prcCodLote,"
                vSQL = vSQL & "prcCodEmpresa,"
                vSQL = vSQL & "prcNroFilial,"
                vSQL = vSQL & "prcTipoPessoa,"
                vSQL = vSQL & "prcCodAgrupMatr,"
                vSQL = vSQL & "prcNomeExtenso,"
                vSQL = vSQL & "prcNomeReduzido,"
                vSQL = vSQL & "prcEndRua,"
                vSQL = vSQL & "prcEndNumero,"
                vSQL = vSQL & "prcEndComplem,"
                vSQL = vSQL & "prcEndBairro,"
                vSQL = vSQL & "prcEndCidade,"
                vSQL = vSQL & "prcEndEstado,"
                vSQL = vSQL & "prcEndCEP,"
                vSQL = vSQL & "prcTelefone,"
                vSQL = vSQL & "prcRamal,"
                vSQL = vSQL & "prcFax,"
                vSQL = vSQL & "prcEmail,"
                vSQL = vSQL & "prcUserID,"
                vSQL = vSQL & "prcUserPwd,"
                vSQL = vSQL & "prcTelComercial,"
                vSQL = vSQL & "prcTelCelular,"
                vSQL = vSQL & "prcLocalizacao"
                ' Separator rule shared by the groups: with pTipo 0 a comma leads into the next
                ' group, and with a single group the list is closed here.
                If pTipo = 0 Then
                    vSQL = vSQL & ","
                Else
                    vSQL = vSQL & ")"
                End If
            End If

            ' An insert with pTipo 2, 3 or 4 creates a row holding only the key and that group's
            ' columns. Other columns are left to their database defaults.
            If pTipo = 0 Or pTipo = 2 Then
                'Demograficos
                If pTipo = 2 Then
                    ' The key is added by the group itself only when the group is saved alone;
                    ' with pTipo 0 it already came from the personal group.
                    vSQL = vSQL & "prcCodPreCad,"
                End If
                vSQL = vSQL & "prcNomeMae,"
                vSQL = vSQL & "prcProfissaoMae,"
                vSQL = vSQL & "prcNacionalMae,"
                vSQL = vSQL & "prcNomePai,"
                vSQL = vSQL & "prcProfissaoPai,"
                vSQL = vSQL & "prcNacionalPai,"
                vSQL = vSQL & "prcDataNascim,"
                vSQL = vSQL & "prcLocalNascim,"
                vSQL = vSQL & "prcEstadoNascim,"
                vSQL = vSQL & "prcSexo,"
                vSQL = vSQL & "prcEstadoCivil,"
                vSQL = vSQL & "prcNacionalidade,"
                vSQL = vSQL & "prcDINumero,"
                vSQL = vSQL & "prcDIDtEmissao,"
                vSQL = vSQL & "prcDIOrgaoEmissor,"
                vSQL = vSQL & "prcDIEstado,"
                vSQL = vSQL & "prcCPFNumeroDigito,"
                vSQL = vSQL & "prcTENumero,"
                vSQL = vSQL & "prcTEZona,"
                vSQL = vSQL & "prcTESecao,"
                vSQL = vSQL & "prcTEDtEmissao,"
                vSQL = vSQL & "prcTEEstado,"
                vSQL = vSQL & "prcCMNumero,"
                vSQL = vSQL & "prcCMEspecie,"
                vSQL = vSQL & "prcCMCategoria,"
                vSQL = vSQL & "prcCMTpDispensa,"
                vSQL = vSQL & "prcCMDtEmissao,"
                vSQL = vSQL & "prcCMEstado,"
                vSQL = vSQL & "prcProfissao,"
                vSQL = vSQL & "prcProfisNomeConselho,"
                vSQL = vSQL & "prcProfisRegiaoConselho,"
                vSQL = vSQL & "prcProfisSiglaConselho,"
                vSQL = vSQL & "prcNroRegProfis,"
                vSQL = vSQL & "prcPISNumeroDigito,"
                vSQL = vSQL & "prcPISDtCadastram,"
                vSQL = vSQL & "prcPISCodBanco,"
                vSQL = vSQL & "prcPISDescrBanco,"
                vSQL = vSQL & "prcCTPSNumero,"
                vSQL = vSQL & "prcCTPSSerie,"
                vSQL = vSQL & "prcCTPSDtEmissao,"
                vSQL = vSQL & "prcCTPSEstado,"
                vSQL = vSQL & "prcGrauInstrucao,"
                vSQL = vSQL & "prcCNHNumero,"
                vSQL = vSQL & "prcCNHCategoria,"
                vSQL = vSQL & "prcCNHDtVencimento,"
                vSQL = vSQL & "prcTpFtrSangue,"
                vSQL = vSQL & "prcDoador,"
                vSQL = vSQL & "prcDataUltimaDoacao,"
                vSQL = vSQL & "prcEstrangCartNro,"
                vSQL = vSQL & "prcEstrangRENro,"
                vSQL = vSQL & "prcNaturalizado,"
                vSQL = vSQL & "prcDecreto,"
                vSQL = vSQL & "prcTpVisto,"
                vSQL = vSQL & "prcVenctoVisto,"
                vSQL = vSQL & "prcVenctoCTPS,"
                vSQL = vSQL & "prcVenctoDI,"
                vSQL = vSQL & "prcCasadoBras,"
                vSQL = vSQL & "prcDtChegada,"
                vSQL = vSQL & "prcFisAltura,"
                vSQL = vSQL & "prcFisPeso,"
                vSQL = vSQL & "prcFisCorCabelo,"
                vSQL = vSQL & "prcFisCorOlhos,"
                vSQL = vSQL & "prcManequim,"
                vSQL = vSQL & "prcNumeroCalcado,"
                ' The last demographic column carries no comma; the separator rule below supplies
                ' it.
                vSQL = vSQL & "prcDeficFisico"
                If pTipo = 0 Then
                    vSQL = vSQL & ","
                Else
                    vSQL = vSQL & ")"
                End If
            End If

            If pTipo = 0 Or pTipo = 3 Then
                'Historico 1
                If pTipo = 3 Then
                    vSQL = vSQL & "prcCodPreCad,"
                End If
                vSQL = vSQL & "prcCodSindicato,"
                vSQL = vSQL & "prcCodCargo,"
                vSQL = vSQL & "prcCodTabSalarial,"
                vSQL = vSQL & "prcDtVigTabSal,"
                vSQL = vSQL & "prcNivelSalarial,"
                vSQL = vSQL & "prcCodClasse,"
                vSQL = vSQL & "prcValorSalario,"
                vSQL = vSQL & "prcMotivoHistSalario,"
                vSQL = vSQL & "prcCodHorario,"
                vSQL = vSQL & "prcNroRegistro,"
                vSQL = vSQL & "prcNroChapeira,"
                vSQL = vSQL & "prcDiasVlTransp,"
                vSQL = vSQL & "prcNroPontosBeneficio,"
                vSQL = vSQL & "prcPerAquisitivo,"
                vSQL = vSQL & "prcDataInicioATS,"
                vSQL = vSQL & "prcRAISComissao,"
                vSQL = vSQL & "prcRAISTpVinculo,"
                vSQL = vSQL & "prcRAISTpAdmissao,"
                vSQL = vSQL & "prcRAISTpSalario,"
                vSQL = vSQL & "prcRAISPartcipa,"
                vSQL = vSQL & "prcFGTSTpAdmissao,"
                vSQL = vSQL & "prcFGTSCodBanco,"
                vSQL = vSQL & "prcFGTSContaVinc,"
                vSQL = vSQL & "prcFGTSDtOpcao,"
                vSQL = vSQL & "prcCAGEDTpAdmissao,"
                vSQL = vSQL & "prcRacaCor"
                If pTipo = 0 Then
                    vSQL = vSQL & ","
                Else
                    vSQL = vSQL & ")"
                End If
            End If

            If pTipo = 0 Or pTipo = 4 Then
                'Historico 2
                If pTipo = 4 Then
                    vSQL = vSQL & "prcCodPreCad,"
                End If
                vSQL = vSQL & "prcCodPessoaAnt,"
                vSQL = vSQL & "prcCodBancoPgto,"
                vSQL = vSQL & "prcNroDigCCorrente,"
                vSQL = vSQL & "prcTipoSalario,"
                vSQL = vSQL & "prcCodRecebimento,"
                vSQL = vSQL & "prcCodLotacao,"
                vSQL = vSQL & "prcDataHistLotacao,"
                vSQL = vSQL & "prcCodMaoObra,"
                vSQL = vSQL & "prcDtInicioContrato,"
                vSQL = vSQL & "prcTipoContrato,"
                vSQL = vSQL & "prcMotivoContrato,"
                vSQL = vSQL & "prcDtTerminoContrato,"
                vSQL = vSQL & "prcCodGRPS,"
                vSQL = vSQL & "prcCategTrab,"
                vSQL = vSQL & "prcClasseContrib,"
                vSQL = vSQL & "prcOcorrencia,"
                vSQL = vSQL & "prcObservacao,"
                ' The Historico 2 group always closes the column list, since no other group can
                ' follow it.
                vSQL = vSQL & "prcCodPessoaSuperv)"
            End If

            ' Values start here in exactly the order of the column blocks above.
            vSQL = vSQL & " VALUES ("

            ' Text goes inside single quotes. Free-text values pass through CR_fCheckTexto, a few
            ' go through Replace, which doubles apostrophes, and code fields are concatenated as
            ' they are.
            If pTipo = 0 Or pTipo = 1 Then
                'Dados Pessoais
                vSQL = vSQL & mprcCodPreCad & ","
                vSQL = vSQL & "'" & mprcCodLote & "',"
                vSQL = vSQL & "'" & mprcCodEmpresa & "',"
                vSQL = vSQL & mprcNroFilial & ","
                vSQL = vSQL & "'" & mprcTipoPessoa & "',"
                vSQL = vSQL & "'" & mprcCodAgrupMatr & "',"
                vSQL = vSQL & "'" & CR77Lib.oLib.CR_fCheckTexto(mprcNomeExtenso) & "',"
                vSQL = vSQL & "'" & CR77Lib.oLib.CR_fCheckTexto(mprcNomeReduzido) & "',"
                vSQL = vSQL & "'" & CR77Lib.oLib.CR_fCheckTexto(mprcEndRua) & "',"
                vSQL = vSQL & "'" & Replace(mprcEndNumero, "'", "''") & "',"
                vSQL = vSQL & "'" & Replace(mprcEndComplem, "'", "''") & "',"
                vSQL = vSQL & "'" & CR77Lib.oLib.CR_fCheckTexto(mprcEndBairro) & "',"
                vSQL = vSQL & "'" & CR77Lib.oLib.CR_fCheckTexto(mprcEndCidade) & "',"
                vSQL = vSQL & "'" & mprcEndEstado & "',"
                vSQL = vSQL & "'" & mprcEndCEP & "',"
                vSQL = vSQL & "'" & CR77Lib.oLib.CR_fCheckTexto(mprcTelefone) & "',"
                vSQL = vSQL & "'" & mprcRamal & "',"
                vSQL = vSQL & "'" & CR77Lib.oLib.CR_fCheckTexto(mprcFax) & "',"
                vSQL = vSQL & "'" & CR77Lib.oLib.CR_fCheckTexto(mprcEmail) & "',"
                vSQL = vSQL & "'" & CR77Lib.oLib.CR_fCheckTexto(mprcUserID) & "',"
                vSQL = vSQL & "'" & Replace(mprcUserPwd, "'", "''") & "',"
                vSQL = vSQL & "'" & CR77Lib.oLib.CR_fCheckTexto(mprcTelComercial) & "',"
                vSQL = vSQL & "'" & CR77Lib.oLib.CR_fCheckTexto(mprcTelCelular) & "',"
                vSQL = vSQL & "'" & CR77Lib.oLib.CR_fCheckTexto(mprcLocalizacao) & "'"
                If pTipo = 0 Then
                    vSQL = vSQL & ","
                Else
                    vSQL = vSQL & ")"
                End If
            End If

            If pTipo = 0 Or pTipo = 2 Then
                'Dados Demograficos'
                If pTipo = 2 Then
                    vSQL = vSQL & mprcCodPreCad & ","
                End If
                vSQL = vSQL & "'" & CR77Lib.oLib.CR_fCheckTexto(mprcNomeMae) & "',"
                vSQL = vSQL & "'" & CR77Lib.oLib.CR_fCheckTexto(mprcProfissaoMae) & "',"
                vSQL = vSQL & "'" & mprcNacionalMae & "',"
                vSQL = vSQL & "'" & CR77Lib.oLib.CR_fCheckTexto(mprcNomePai) & "',"
                vSQL = vSQL & "'" & CR77Lib.oLib.CR_fCheckTexto(mprcProfissaoPai) & "',"
                vSQL = vSQL & "'" & mprcNacionalPai & "',"
                ' Insert-side date rule: the Trim test decides, because IsDBNull is False for any
                ' String variable. Blank or all-space text becomes NULL; anything else is handed
                ' to CR_FormatDataEdit with mvarTipoBanco, which supplies the whole literal
                ' including any delimiters.
                If Trim(mprcDataNascim) = "" Or IsDBNull(mprcDataNascim) = True Then
                    vSQL = vSQL & "NULL,"
                Else
                    vSQL = vSQL & CR77Lib.oLib.CR_FormatDataEdit(mprcDataNascim, mvarTipoBanco, "") & ","
                End If
                vSQL = vSQL & "'" & CR77Lib.oLib.CR_fCheckTexto(mprcLocalNascim) & "',"
                vSQL = vSQL & "'" & mprcEstadoNascim & "',"
                vSQL = vSQL & "'" & mprcSexo & "',"
                vSQL = vSQL & "'" & mprcEstadoCivil & "',"
                vSQL = vSQL & "'" & mprcNacionalidade & "',"
                vSQL = vSQL & "'" & CR77Lib.oLib.CR_fCheckTexto(mprcDINumero) & "',"
                If Trim(mprcDIDtEmissao) = "" Or IsDBNull(mprcDIDtEmissao) = True Then
                    vSQL = vSQL & "NULL,"
                Else
                    vSQL = vSQL & CR77Lib.oLib.CR_FormatDataEdit(mprcDIDtEmissao, mvarTipoBanco, "") & ","
                End If
                vSQL = vSQL & "'" & mprcDIOrgaoEmissor & "',"
                vSQL = vSQL & "'" & mprcDIEstado & "',"
                vSQL = vSQL & "'" & CR77Lib.oLib.CR_fCheckTexto(mprcCPFNumeroDigito) & "',"
                vSQL = vSQL & "'" & CR77Lib.oLib.CR_fCheckTexto(mprcTENumero) & "',"
                vSQL = vSQL & "'" & mprcTEZona & "',"
                vSQL = vSQL & "'" & mprcTESecao & "',"
                If Trim(mprcTEDtEmissao) = "" Or IsDBNull(mprcTEDtEmissao) = True Then
                    vSQL = vSQL & "NULL,"
                Else
                    vSQL = vSQL & CR77Lib.oLib.CR_FormatDataEdit(mprcTEDtEmissao, mvarTipoBanco, "") & ","
                End If
                vSQL = vSQL & "'" & mprcTEEstado & "',"
                vSQL = vSQL & "'" & CR77Lib.oLib.CR_fCheckTexto(mprcCMNumero) & "',"
                vSQL = vSQL & "'" & mprcCMEspecie & "',"
                vSQL = vSQL & "'" & mprcCMCategoria & "',"
                vSQL = vSQL & "'" & mprcCMTpDispensa & "',"
                If Trim(mprcCMDtEmissao) = "" Or IsDBNull(mprcCMDtEmissao) = True Then
                    vSQL = vSQL & "NULL,"
                Else
                    vSQL = vSQL & CR77Lib.oLib.CR_FormatDataEdit(mprcCMDtEmissao, mvarTipoBanco, "") & ","
                End If
                vSQL = vSQL & "'" & mprcCMEstado & "',"
                vSQL = vSQL & "'" & CR77Lib.oLib.CR_fCheckTexto(mprcProfissao) & "',"
                vSQL = vSQL & "'" & CR77Lib.oLib.CR_fCheckTexto(mprcProfisNomeConselho) & "',"
                vSQL = vSQL & "'" & CR77Lib.oLib.CR_fCheckTexto(mprcProfisRegiaoConselho) & "',"
                vSQL = vSQL & "'" & mprcProfisSiglaConselho & "',"
                vSQL = vSQL & "'" & CR77Lib.oLib.CR_fCheckTexto(mprcNroRegProfis) & "',"
                vSQL = vSQL & "'" & CR77Lib.oLib.CR_fCheckTexto(mprcPISNumeroDigito) & "',"
                If Trim(mprcPISDtCadastram) = "" Or IsDBNull(mprcPISDtCadastram) = True Then
                    vSQL = vSQL & "NULL,"
                Else
                    vSQL = vSQL & CR77Lib.oLib.CR_FormatDataEdit(mprcPISDtCadastram, mvarTipoBanco, "") & ","
                End If
                vSQL = vSQL & "'" & mprcPISCodBanco & "',"
                vSQL = vSQL & "'" & CR77Lib.oLib.CR_fCheckTexto(mprcPISDescrBanco) & "',"
                vSQL = vSQL & "'" & CR77Lib.oLib.CR_fCheckTexto(mprcCTPSNumero) & "',"
                vSQL = vSQL & "'" & mprcCTPSSerie & "',"
                If Trim(mprcCTPSDtEmissao) = "" Or IsDBNull(mprcCTPSDtEmissao) = True Then
                    vSQL = vSQL & "NULL,"
                Else
                    vSQL = vSQL & CR77Lib.oLib.CR_FormatDataEdit(mprcCTPSDtEmissao, mvarTipoBanco, "") & ","
                End If
                vSQL = vSQL & "'" & mprcCTPSEstado & "',"
                vSQL = vSQL & "'" & mprcGrauInstrucao & "',"
                vSQL = vSQL & "'" & CR77Lib.oLib.CR_fCheckTexto(mprcCNHNumero) & "',"
                vSQL = vSQL & "'" & mprcCNHCategoria & "',"
                If Trim(mprcCNHDtVencimento) = "" Or IsDBNull(mprcCNHDtVencimento) = True Then
                    vSQL = vSQL & "NULL,"
                Else
                    vSQL = vSQL & CR77Lib.oLib.CR_FormatDataEdit(mprcCNHDtVencimento, mvarTipoBanco, "") & ","
                End If
                vSQL = vSQL & "'" & mprcTpFtrSangue & "',"
                ' Short values are concatenated unquoted. Whole numbers carry no decimal
                ' separator, so their text form does not depend on locale.
                vSQL = vSQL & mprcDoador & ","
                If Trim(mprcDataUltimaDoacao) = "" Or IsDBNull(mprcDataUltimaDoacao) = True Then
                    vSQL = vSQL & "NULL,"
                Else
                    vSQL = vSQL & CR77Lib.oLib.CR_FormatDataEdit(mprcDataUltimaDoacao, mvarTipoBanco, "") & ","
                End If
                vSQL = vSQL & "'" & CR77Lib.oLib.CR_fCheckTexto(mprcEstrangCartNro) & "',"
                vSQL = vSQL & "'" & CR77Lib.oLib.CR_fCheckTexto(mprcEstrangRENro) & "',"
                vSQL = vSQL & mprcNaturalizado & ","
                vSQL = vSQL & "'" & CR77Lib.oLib.CR_fCheckTexto(mprcDecreto) & "',"
                vSQL = vSQL & mprcTpVisto & ","
                If Trim(mprcVenctoVisto) = "" Or IsDBNull(mprcVenctoVisto) = True Then
                    vSQL = vSQL & "NULL,"
                Else
                    vSQL = vSQL & CR77Lib.oLib.CR_FormatDataEdit(mprcVenctoVisto, mvarTipoBanco, "") & ","
                End If
                If Trim(mprcVenctoCTPS) = "" Or IsDBNull(mprcVenctoCTPS) = True Then
                    vSQL = vSQL & "NULL,"
                Else
                    vSQL = vSQL & CR77Lib.oLib.CR_FormatDataEdit(mprcVenctoCTPS, mvarTipoBanco, "") & ","
                End If
                If Trim(mprcVenctoDI) = "" Or IsDBNull(mprcVenctoDI) = True Then
                    vSQL = vSQL & "NULL,"
                Else
                    vSQL = vSQL & CR77Lib.oLib.CR_FormatDataEdit(mprcVenctoDI, mvarTipoBanco, "") & ","
                End If
                vSQL = vSQL & mprcCasadoBras & ","
                If Trim(mprcDtChegada) = "" Or IsDBNull(mprcDtChegada) = True Then
                    vSQL = vSQL & "NULL,"
                Else
                    vSQL = vSQL & CR77Lib.oLib.CR_FormatDataEdit(mprcDtChegada, mvarTipoBanco, "") & ","
                End If
                ' Single values pass through CR_DesformatVlr rather than the default conversion
                ' before being placed unquoted in the statement.
                vSQL = vSQL & CR77Lib.oLib.CR_DesformatVlr(mprcFisAltura) & ","
                vSQL = vSQL & CR77Lib.oLib.CR_DesformatVlr(mprcFisPeso) & ","
                vSQL = vSQL & "'" & CR77Lib.oLib.CR_fCheckTexto(mprcFisCorCabelo) & "',"
                vSQL = vSQL & "'" & CR77Lib.oLib.CR_fCheckTexto(mprcFisCorOlhos) & "',"
                vSQL = vSQL & mprcManequim & ","
                vSQL = vSQL & CR77Lib.oLib.CR_DesformatVlr(mprcNumeroCalcado) & ","
                vSQL = vSQL & mprcDeficFisico
                If pTipo = 0 Then
                    vSQL = vSQL & ","
                Else
                    vSQL = vSQL & ")"
                End If
            End If

            If pTipo = 0 Or pTipo = 3 Then
                'Historico 1
                If pTipo = 3 Then
                    vSQL = vSQL & mprcCodPreCad & ","
                End If
                vSQL = vSQL & "'" & mprcCodSindicato & "',"
                vSQL = vSQL & "'" & mprcCodCargo & "',"
                vSQL = vSQL & "'" & mprcCodTabSalarial & "',"
                If Trim(mprcDtVigTabSal) = "" Or IsDBNull(mprcDtVigTabSal) = True Then
                    vSQL = vSQL & "NULL,"
                Else
                    vSQL = vSQL & CR77Lib.oLib.CR_FormatDataEdit(mprcDtVigTabSal, mvarTipoBanco, "") & ","
                End If
                vSQL = vSQL & mprcNivelSalarial & ","
                vSQL = vSQL & "'" & mprcCodClasse & "',"
                vSQL = vSQL & CR77Lib.oLib.CR_DesformatVlr(mprcValorSalario) & ","
                vSQL = vSQL & "'" & Replace(mprcMotivoHistSalario, "'", "''") & "',"
                vSQL = vSQL & "'" & mprcCodHorario & "',"
                vSQL = vSQL & mprcNroRegistro & ","
                vSQL = vSQL & "'" & mprcNroChapeira & "',"
                vSQL = vSQL & mprcDiasVlTransp & ","
                vSQL = vSQL & mprcNroPontosBeneficio & ","
                ' This date and FGTSDtOpcao and DtInicioContrato test only Trim, which gives the
                ' same result as the other date fields since IsDBNull is always False on a String.
                If Trim(mprcPerAquisitivo) = "" Then
                    vSQL = vSQL & "NULL,"
                Else
                    vSQL = vSQL & CR77Lib.oLib.CR_FormatDataEdit(mprcPerAquisitivo, mvarTipoBanco, "") & ","
                End If
                If Trim(mprcDataInicioATS) = "" Or IsDBNull(mprcDataInicioATS) = True Then
                    vSQL = vSQL & "NULL,"
                Else
                    vSQL = vSQL & CR77Lib.oLib.CR_FormatDataEdit(mprcDataInicioATS, mvarTipoBanco, "") & ","
                End If
                vSQL = vSQL & mprcRAISComissao & ","
                vSQL = vSQL & "'" & mprcRAISTpVinculo & "',"
                vSQL = vSQL & "'" & mprcRAISTpAdmissao & "',"
                vSQL = vSQL & "'" & mprcRAISTpSalario & "',"
                vSQL = vSQL & mprcRAISPartcipa & ","
                vSQL = vSQL & "'" & mprcFGTSTpAdmissao & "',"
                vSQL = vSQL & "'" & mprcFGTSCodBanco & "',"
                vSQL = vSQL & "'" & mprcFGTSContaVinc & "',"
                If Trim(mprcFGTSDtOpcao) = "" Then
                    vSQL = vSQL & "NULL,"
                Else
                    vSQL = vSQL & CR77Lib.oLib.CR_FormatDataEdit(mprcFGTSDtOpcao, mvarTipoBanco, "") & ","
                End If
                vSQL = vSQL & "'" & mprcCAGEDTpAdmissao & "',"
                vSQL = vSQL & "'" & mprcRacaCor & "'"
                If pTipo = 0 Then
                    vSQL = vSQL & ","
                Else
                    vSQL = vSQL & ")"
                End If
            End If

            If pTipo = 0 Or pTipo = 4 Then
                'Historico 2
                If pTipo = 4 Then
                    ' Added only when Historico 2 is saved alone, matching the column block.
                    vSQL = vSQL & mprcCodPreCad & ","
                End If
                vSQL = vSQL & mprcCodPessoaAnt & ","
                vSQL = vSQL & "'" & mprcCodBancoPgto & "',"
                vSQL = vSQL & "'" & mprcNroDigCCorrente & "',"
                vSQL = vSQL & "'" & mprcTipoSalario & "',"
                vSQL = vSQL & "'" & mprcCodRecebimento & "',"
                vSQL = vSQL & "'" & CR77Lib.oLib.CR_fCheckTexto(mprcCodLotacao) & "',"
                If Trim(mprcDataHistLotacao) = "" Or IsDBNull(mprcDataHistLotacao) = True Then
                    vSQL = vSQL & "NULL,"
                Else
                    vSQL = vSQL & CR77Lib.oLib.CR_FormatDataEdit(mprcDataHistLotacao, mvarTipoBanco, "") & ","
                End If
                vSQL = vSQL & "'" & mprcCodMaoObra & "',"
                If Trim(mprcDtInicioContrato) = "" Then
                    vSQL = vSQL & "NULL,"
                Else
                    vSQL = vSQL & CR77Lib.oLib.CR_FormatDataEdit(mprcDtInicioContrato, mvarTipoBanco, "") & ","
                End If
                vSQL = vSQL & "'" & mprcTipoContrato & "',"
                vSQL = vSQL & "'" & mprcMotivoContrato & "',"
                If Trim(mprcDtTerminoContrato) = "" Or IsDBNull(mprcDtTerminoContrato) = True Then
                    vSQL = vSQL & "NULL,"
                Else
                    vSQL = vSQL & CR77Lib.oLib.CR_FormatDataEdit(mprcDtTerminoContrato, mvarTipoBanco, "") & ","
                End If
                vSQL = vSQL & mprcCodGRPS & ","
                vSQL = vSQL & "'" & mprcCategTrab & "',"
                vSQL = vSQL & "'" & mprcClasseContrib & "',"
                vSQL = vSQL & "'" & Replace(mprcOcorrencia, "'", "''") & "',"
                vSQL = vSQL & "'" & CR77Lib.oLib.CR_fCheckTexto(mprcObservacao) & "',"
                ' IsDBNull is always False for an Integer, so the next line decides alone.
                ' Example: a supervisor loaded as NULL holds -1 and is written as NULL; 57 is
                ' written as 57; an untouched default of 0 is written as 0.
                If IsDBNull(mprcCodPessoaSuperv) Then
                    vCodSupervisor = "NULL"
                Else
                    vCodSupervisor = mprcCodPessoaSuperv
                End If
                If vCodSupervisor = -1 Then vCodSupervisor = "NULL"
                vSQL = vSQL & vCodSupervisor & ")"
            End If
        Else
            ' The update sets only the columns of the chosen group, so columns of other groups
            ' keep their stored values. The key appears only in the WHERE clause, except with
            ' pTipo 2, which also sets prcCodPreCad to its own value.
            vSQL = "UPDATE " & mvarBDEsquema & "PRE_CADASTRO_ADM SET "

            ' The personal group begins the SET list and leads with the lot, company and branch,
            ' which are the listing filters.
            If pTipo = 0 Or pTipo = 1 Then
                'Dados Pessoais
                vSQL = vSQL & "prcCodLote ='" & mprcCodLote & "',"
                vSQL = vSQL & "prcCodEmpresa ='" & mprcCodEmpresa & "',"
                vSQL = vSQL & "prcNroFilial = " & mprcNroFilial & ","
                vSQL = vSQL & "prcNomeExtenso ='" & CR77Lib.oLib.CR_fCheckTexto(mprcNomeExtenso) & "',"
                vSQL = vSQL & "prcNomeReduzido ='" & CR77Lib.oLib.CR_fCheckTexto(mprcNomeReduzido) & "',"
                vSQL = vSQL & "prcEndRua ='" & CR77Lib.oLib.CR_fCheckTexto(mprcEndRua) & "',"
                vSQL = vSQL & "prcEndNumero ='" & Replace(mprcEndNumero, "'", "''") & "',"
                vSQL = vSQL & "prcEndComplem ='" & Replace(mprcEndComplem, "'", "''") & "',"
                vSQL = vSQL & "prcEndBairro ='" & CR77Lib.oLib.CR_fCheckTexto(mprcEndBairro) & "',"
                vSQL = vSQL & "prcEndCidade ='" & CR77Lib.oLib.CR_fCheckTexto(mprcEndCidade) & "',"
                vSQL = vSQL & "prcEndEstado ='" & mprcEndEstado & "',"
                vSQL = vSQL & "prcEndCEP ='" & mprcEndCEP & "',"
                vSQL = vSQL & "prcTelefone ='" & CR77Lib.oLib.CR_fCheckTexto(mprcTelefone) & "',"
                vSQL = vSQL & "prcRamal ='" & mprcRamal & "',"
                vSQL = vSQL & "prcFax ='" & CR77Lib.oLib.CR_fCheckTexto(mprcFax) & "',"
                vSQL = vSQL & "prcEmail ='" & CR77Lib.oLib.CR_fCheckTexto(mprcEmail) & "',"
                vSQL = vSQL & "prcTipoPessoa ='" & mprcTipoPessoa & "',"
                vSQL = vSQL & "prcCodAgrupMatr ='" & mprcCodAgrupMatr & "',"
                vSQL = vSQL & "prcUserID ='" & CR77Lib.oLib.CR_fCheckTexto(mprcUserID) & "',"
                vSQL = vSQL & "prcUserPwd ='" & Replace(mprcUserPwd, "'", "''") & "',"
                vSQL = vSQL & "prcTelComercial ='" & CR77Lib.oLib.CR_fCheckTexto(mprcTelComercial) & "',"
                vSQL = vSQL & "prcTelCelular ='" & CR77Lib.oLib.CR_fCheckTexto(mprcTelCelular) & "',"
                vSQL = vSQL & "prcLocalizacao ='" & CR77Lib.oLib.CR_fCheckTexto(mprcLocalizacao) & "'"
                ' Only pTipo 0 adds a separator. A lone group ends without one, so WHERE follows
                ' directly.
                If pTipo = 0 Then
                    vSQL = vSQL & ","
                End If
            End If

            If pTipo = 0 Or pTipo = 2 Then
                ' Setting the key to its own value changes nothing in the row.
                If pTipo = 2 Then
                    'Dados Demograficos
                    vSQL = vSQL & "prcCodPreCad =" & mprcCodPreCad & ","
                End If
                vSQL = vSQL & "prcNomeMae ='" & CR77Lib.oLib.CR_fCheckTexto(mprcNomeMae) & "',"
                vSQL = vSQL & "prcProfissaoMae ='" & CR77Lib.oLib.CR_fCheckTexto(mprcProfissaoMae) & "',"
                vSQL = vSQL & "prcNacionalMae ='" & mprcNacionalMae & "',"
                vSQL = vSQL & "prcNomePai ='" & CR77Lib.oLib.CR_fCheckTexto(mprcNomePai) & "',"
                vSQL = vSQL & "prcProfissaoPai ='" & CR77Lib.oLib.CR_fCheckTexto(mprcProfissaoPai) & "',"
                vSQL = vSQL & "prcNacionalPai ='" & mprcNacionalPai & "',"
                ' Update-side date rule: any text IsDate6 rejects, empty text included, becomes
                ' NULL, and only accepted dates reach CR_FormatDataEdit. Text that the insert
                ' branch would pass to CR_FormatDataEdit can therefore become NULL here.
                If Not VB6Methods.IsDate6(mprcDataNascim) Then
                    vSQL = vSQL & "prcDataNascim = NULL,"
                Else
                    vSQL = vSQL & "prcDataNascim = " & CR77Lib.oLib.CR_FormatDataEdit(mprcDataNascim, mvarTipoBanco, "") & ","
                End If
                vSQL = vSQL & "prcLocalNascim ='" & CR77Lib.oLib.CR_fCheckTexto(mprcLocalNascim) & "',"
                vSQL = vSQL & "prcEstadoNascim ='" & mprcEstadoNascim & "',"
                vSQL = vSQL & "prcSexo ='" & mprcSexo & "',"
                vSQL = vSQL & "prcEstadoCivil ='" & mprcEstadoCivil & "',"
                vSQL = vSQL & "prcNacionalidade ='" & mprcNacionalidade & "',"
                vSQL = vSQL & "prcDINumero ='" & CR77Lib.oLib.CR_fCheckTexto(mprcDINumero) & "',"
                If Not VB6Methods.IsDate6(mprcDIDtEmissao) Then
                    vSQL = vSQL & "prcDIDtEmissao = NULL,"
                Else
                    vSQL = vSQL & "prcDIDtEmissao = " & CR77Lib.oLib.CR_FormatDataEdit(mprcDIDtEmissao, mvarTipoBanco, "") & ","
                End If
                vSQL = vSQL & "prcDIOrgaoEmissor ='" & mprcDIOrgaoEmissor & "',"
                vSQL = vSQL & "prcDIEstado ='" & mprcDIEstado & "',"
                vSQL = vSQL & "prcCPFNumeroDigito ='" & CR77Lib.oLib.CR_fCheckTexto(mprcCPFNumeroDigito) & "',"
                vSQL = vSQL & "prcTENumero ='" & CR77Lib.oLib.CR_fCheckTexto(mprcTENumero) & "',"
                vSQL = vSQL & "prcTEZona ='" & mprcTEZona & "',"
                vSQL = vSQL & "prcTESecao ='" & mprcTESecao & "',"
                If Not VB6Methods.IsDate6(mprcTEDtEmissao) Then
                    vSQL = vSQL & "prcTEDtEmissao = NULL,"
                Else
                    vSQL = vSQL & "prcTEDtEmissao = " & CR77Lib.oLib.CR_FormatDataEdit(mprcTEDtEmissao, mvarTipoBanco, "") & ","
                End If
                vSQL = vSQL & "prcTEEstado ='" & mprcTEEstado & "',"
                vSQL = vSQL & "prcCMNumero ='" & CR77Lib.oLib.CR_fCheckTexto(mprcCMNumero) & "',"
                vSQL = vSQL & "prcCMEspecie ='" & mprcCMEspecie & "',"
                vSQL = vSQL & "prcCMCategoria ='" & mprcCMCategoria & "',"
                vSQL = vSQL & "prcCMTpDispensa ='" & mprcCMTpDispensa & "',"
                If Not VB6Methods.IsDate6(mprcCMDtEmissao) Then
                    vSQL = vSQL & "prcCMDtEmissao = NULL,"
                Else
                    vSQL = vSQL & "prcCMDtEmissao = " & CR77Lib.oLib.CR_FormatDataEdit(mprcCMDtEmissao, mvarTipoBanco, "") & ","
                End If
                vSQL = vSQL & "prcCMEstado ='" & mprcCMEstado & "',"
                vSQL = vSQL & "prcProfissao ='" & CR77Lib.oLib.CR_fCheckTexto(mprcProfissao) & "',"
                vSQL = vSQL & "prcProfisNomeConselho ='" & CR77Lib.oLib.CR_fCheckTexto(mprcProfisNomeConselho) & "',"
                vSQL = vSQL & "prcProfisRegiaoConselho ='" & CR77Lib.oLib.CR_fCheckTexto(mprcProfisRegiaoConselho) & "',"
                vSQL = vSQL & "prcProfisSiglaConselho ='" & mprcProfisSiglaConselho & "',"
                vSQL = vSQL & "prcNroRegProfis ='" & CR77Lib.oLib.CR_fCheckTexto(mprcNroRegProfis) & "',"
                vSQL = vSQL & "prcPISNumeroDigito ='" & CR77Lib.oLib.CR_fCheckTexto(mprcPISNumeroDigito) & "',"
                If Not VB6Methods.IsDate6(mprcPISDtCadastram) Then
                    vSQL = vSQL & "prcPISDtCadastram = NULL,"
                Else
                    vSQL = vSQL & "prcPISDtCadastram = " & CR77Lib.oLib.CR_FormatDataEdit(mprcPISDtCadastram, mvarTipoBanco, "") & ","
                End If
                vSQL = vSQL & "prcPISCodBanco ='" & mprcPISCodBanco & "',"
                vSQL = vSQL & "prcPISDescrBanco ='" & CR77Lib.oLib.CR_fCheckTexto(mprcPISDescrBanco) & "',"
                vSQL = vSQL & "prcCTPSNumero ='" & CR77Lib.oLib.CR_fCheckTexto(mprcCTPSNumero) & "',"
                vSQL = vSQL & "prcCTPSSerie ='" & mprcCTPSSerie & "',"
                If Not VB6Methods.IsDate6(mprcCTPSDtEmissao) Then
                    vSQL = vSQL & "prcCTPSDtEmissao = NULL,"
                Else
                    vSQL = vSQL & "prcCTPSDtEmissao = " & CR77Lib.oLib.CR_FormatDataEdit(mprcCTPSDtEmissao, mvarTipoBanco, "") & ","
                End If
                vSQL = vSQL & "prcCTPSEstado ='" & mprcCTPSEstado & "',"
                vSQL = vSQL & "prcGrauInstrucao ='" & mprcGrauInstrucao & "',"
                vSQL = vSQL & "prcCNHNumero ='" & CR77Lib.oLib.CR_fCheckTexto(mprcCNHNumero) & "',"
                vSQL = vSQL & "prcCNHCategoria ='" & mprcCNHCategoria & "',"
                If Not VB6Methods.IsDate6(mprcCNHDtVencimento) Then
                    vSQL = vSQL & "prcCNHDtVencimento = NULL,"
                Else
                    vSQL = vSQL & "prcCNHDtVencimento = " & CR77Lib.oLib.CR_FormatDataEdit(mprcCNHDtVencimento, mvarTipoBanco, "") & ","
                End If
                vSQL = vSQL & "prcTpFtrSangue ='" & mprcTpFtrSangue & "',"
                vSQL = vSQL & "prcDoador = " & mprcDoador & ","
                If Not VB6Methods.IsDate6(mprcDataUltimaDoacao) Then
                    vSQL = vSQL & "prcDataUltimaDoacao = NULL,"
                Else
                    vSQL = vSQL & "prcDataUltimaDoacao = " & CR77Lib.oLib.CR_FormatDataEdit(mprcDataUltimaDoacao, mvarTipoBanco, "") & ","
                End If
                vSQL = vSQL & "prcEstrangCartNro ='" & CR77Lib.oLib.CR_fCheckTexto(mprcEstrangCartNro) & "',"
                vSQL = vSQL & "prcEstrangRENro ='" & CR77Lib.oLib.CR_fCheckTexto(mprcEstrangRENro) & "',"
                vSQL = vSQL & "prcNaturalizado = " & mprcNaturalizado & ","
                vSQL = vSQL & "prcDecreto ='" & CR77Lib.oLib.CR_fCheckTexto(mprcDecreto) & "',"
                vSQL = vSQL & "prcTpVisto = " & mprcTpVisto & ","
                If Not VB6Methods.IsDate6(mprcVenctoVisto) Then
                    vSQL = vSQL & "prcVenctoVisto = NULL,"
                Else
                    vSQL = vSQL & "prcVenctoVisto = " & CR77Lib.oLib.CR_FormatDataEdit(mprcVenctoVisto, mvarTipoBanco, "") & ","
                End If
                If Not VB6Methods.IsDate6(mprcVenctoCTPS) Then
                    vSQL = vSQL & "prcVenctoCTPS = NULL,"
                Else
                    vSQL = vSQL & "prcVenctoCTPS = " & CR77Lib.oLib.CR_FormatDataEdit(mprcVenctoCTPS, mvarTipoBanco, "") & ","
                End If
                If Not VB6Methods.IsDate6(mprcVenctoDI) Then
                    vSQL = vSQL & "prcVenctoDI = NULL,"
                Else
                    vSQL = vSQL & "prcVenctoDI = " & CR77Lib.oLib.CR_FormatDataEdit(mprcVenctoDI, mvarTipoBanco, "") & ","
                End If
                vSQL = vSQL & "prcCasadoBras = " & mprcCasadoBras & ","
                If Not VB6Methods.IsDate6(mprcDtChegada) Then
                    vSQL = vSQL & "prcDtChegada = NULL,"
                Else
                    vSQL = vSQL & "prcDtChegada = " & CR77Lib.oLib.CR_FormatDataEdit(mprcDtChegada, mvarTipoBanco, "") & ","
                End If
                ' Same numeric conversion as the insert branch, so both statements give these
                ' columns the same text form.
                vSQL = vSQL & "prcFisAltura = " & CR77Lib.oLib.CR_DesformatVlr(mprcFisAltura) & ","
                vSQL = vSQL & "prcFisPeso = " & CR77Lib.oLib.CR_DesformatVlr(mprcFisPeso) & ","
                vSQL = vSQL & "prcFisCorCabelo ='" & CR77Lib.oLib.CR_fCheckTexto(mprcFisCorCabelo) & "',"
                vSQL = vSQL & "prcFisCorOlhos ='" & CR77Lib.oLib.CR_fCheckTexto(mprcFisCorOlhos) & "',"
                vSQL = vSQL & "prcManequim = " & mprcManequim & ","
                vSQL = vSQL & "prcNumeroCalcado = " & CR77Lib.oLib.CR_DesformatVlr(mprcNumeroCalcado) & ","
                vSQL = vSQL & "prcDeficFisico = " & mprcDeficFisico
                If pTipo = 0 Then
                    vSQL = vSQL & ","
                End If
            End If

            ' Historico 1 update. It has no key assignment, even when saved alone.
            If pTipo = 0 Or pTipo = 3 Then
                'Historico 1
                vSQL = vSQL & "prcCodSindicato ='" & mprcCodSindicato & "',"
                vSQL = vSQL & "prcCodCargo = '" & mprcCodCargo & "',"
                vSQL = vSQL & "prcCodTabSalarial ='" & mprcCodTabSalarial & "',"
                If Not VB6Methods.IsDate6(mprcDtVigTabSal) Then
                    vSQL = vSQL & "prcDtVigTabSal = NULL,"
                Else
                    vSQL = vSQL & "prcDtVigTabSal = " & CR77Lib.oLib.CR_FormatDataEdit(mprcDtVigTabSal, mvarTipoBanco, "") & ","
                End If
                vSQL = vSQL & "prcNivelSalarial = " & mprcNivelSalarial & ","
                vSQL = vSQL & "prcCodClasse = '" & mprcCodClasse & "',"
                vSQL = vSQL & "prcValorSalario = " & CR77Lib.oLib.CR_DesformatVlr(mprcValorSalario) & ","
                vSQL = vSQL & "prcMotivoHistSalario ='" & Replace(mprcMotivoHistSalario, "'", "''") & "',"
                vSQL = vSQL & "prcCodHorario = '" & mprcCodHorario & "',"
                vSQL = vSQL & "prcNroRegistro = " & mprcNroRegistro & ","
                vSQL = vSQL & "prcNroChapeira ='" & mprcNroChapeira & "',"
                vSQL = vSQL & "prcDiasVlTransp = " & mprcDiasVlTransp & ","
                vSQL = vSQL & "prcNroPontosBeneficio =" & mprcNroPontosBeneficio & ","
                ' Unlike the insert branch, this date and FGTSDtOpcao are validated with IsDate6
                ' here.
                If Not VB6Methods.IsDate6(mprcPerAquisitivo) Then
                    vSQL = vSQL & "prcPerAquisitivo = NULL,"
                Else
                    vSQL = vSQL & "prcPerAquisitivo = " & CR77Lib.oLib.CR_FormatDataEdit(mprcPerAquisitivo, mvarTipoBanco, "") & ","
                End If
                If Not VB6Methods.IsDate6(mprcDataInicioATS) Then
                    vSQL = vSQL & "prcDataInicioATS = NULL,"
                Else
                    vSQL = vSQL & "prcDataInicioATS = " & CR77Lib.oLib.CR_FormatDataEdit(mprcDataInicioATS, mvarTipoBanco, "") & ","
                End If
                vSQL = vSQL & "prcRAISComissao = " & mprcRAISComissao & ","
                vSQL = vSQL & "prcRAISTpVinculo ='" & mprcRAISTpVinculo & "',"
                vSQL = vSQL & "prcRAISTpAdmissao ='" & mprcRAISTpAdmissao & "',"
                vSQL = vSQL & "prcRAISTpSalario ='" & mprcRAISTpSalario & "',"
                vSQL = vSQL & "prcRAISPartcipa = " & mprcRAISPartcipa & ","
                vSQL = vSQL & "prcFGTSTpAdmissao ='" & mprcFGTSTpAdmissao & "',"
                vSQL = vSQL & "prcFGTSCodBanco ='" & mprcFGTSCodBanco & "',"
                vSQL = vSQL & "prcFGTSContaVinc ='" & mprcFGTSContaVinc & "',"
                If Not VB6Methods.IsDate6(mprcFGTSDtOpcao) Then
                    vSQL = vSQL & "prcFGTSDtOpcao = NULL,"
                Else
                    vSQL = vSQL & "prcFGTSDtOpcao = " & CR77Lib.oLib.CR_FormatDataEdit(mprcFGTSDtOpcao, mvarTipoBanco, "") & ","
                End If
                vSQL = vSQL & "prcCAGEDTpAdmissao ='" & mprcCAGEDTpAdmissao & "',"
                vSQL = vSQL & "prcRacaCor ='" & mprcRacaCor & "'"
                If pTipo = 0 Then
                    vSQL = vSQL & ","
                End If
            End If

            ' Historico 2 update. It ends with the supervisor column and no separator, because
            ' WHERE follows.
            If pTipo = 0 Or pTipo = 4 Then
                'Historico 2
                vSQL = vSQL & "prcCodPessoaAnt = " & mprcCodPessoaAnt & ","
                vSQL = vSQL & "prcCodBancoPgto ='" & mprcCodBancoPgto & "',"
                vSQL = vSQL & "prcNroDigCCorrente ='" & mprcNroDigCCorrente & "',"
                vSQL = vSQL & "prcTipoSalario ='" & mprcTipoSalario & "',"
                vSQL = vSQL & "prcCodRecebimento ='" & mprcCodRecebimento & "',"
                vSQL = vSQL & "prcCodLotacao ='" & CR77Lib.oLib.CR_fCheckTexto(mprcCodLotacao) & "',"
                If Not VB6Methods.IsDate6(mprcDataHistLotacao) Then
                    vSQL = vSQL & "prcDataHistLotacao = NULL,"
                Else
                    vSQL = vSQL & "prcDataHistLotacao = " & CR77Lib.oLib.CR_FormatDataEdit(mprcDataHistLotacao, mvarTipoBanco, "") & ","
                End If
                vSQL = vSQL & "prcCodMaoObra ='" & mprcCodMaoObra & "',"
                If Not VB6Methods.IsDate6(mprcDtInicioContrato) Then
                    vSQL = vSQL & "prcDtInicioContrato = NULL,"
                Else
                    vSQL = vSQL & "prcDtInicioContrato = " & CR77Lib.oLib.CR_FormatDataEdit(mprcDtInicioContrato, mvarTipoBanco, "") & ","
                End If
                vSQL = vSQL & "prcTipoContrato ='" & mprcTipoContrato & "',"
                vSQL = vSQL & "prcMotivoContrato ='" & mprcMotivoContrato & "',"
                If Not VB6Methods.IsDate6(mprcDtTerminoContrato) Then
                    vSQL = vSQL & "prcDtTerminoContrato = NULL,"
                Else
                    vSQL = vSQL & "prcDtTerminoContrato = " & CR77Lib.oLib.CR_FormatDataEdit(mprcDtTerminoContrato, mvarTipoBanco, "") & ","
                End If
                vSQL = vSQL & "prcCodGRPS = " & mprcCodGRPS & ","
                vSQL = vSQL & "prcCategTrab ='" & mprcCategTrab & "',"
                vSQL = vSQL & "prcClasseContrib ='" & mprcClasseContrib & "',"
                vSQL = vSQL & "prcOcorrencia ='" & Replace(mprcOcorrencia, "'", "''") & "',"
                vSQL = vSQL & "prcObservacao ='" & CR77Lib.oLib.CR_fCheckTexto(mprcObservacao) & "',"
                If IsDBNull(mprcCodPessoaSuperv) Then
                    vCodSupervisor = "NULL"
                Else
                    vCodSupervisor = mprcCodPessoaSuperv
                End If
                ' -1 becomes NULL; every other value, 0 included, is written as that number.
                If vCodSupervisor = -1 Then vCodSupervisor = "NULL"
                vSQL = vSQL & "prcCodPessoaSuperv = " & vCodSupervisor
            End If
            ' Every update targets the rows whose prcCodPreCad equals CodPreCad, the key
            ' BuscaChave was asked to check.
            vSQL = vSQL & " WHERE "
            vSQL = vSQL & " prcCodPreCad = " & mprcCodPreCad
        End If

        ' No rows-affected count is requested, so Retorno 0 means only that the statement ran, not
        ' that a row changed.
        mvarCn.Execute(vSQL, , -1)

        mvarRetorno = 0

' The error handler resumes here so the routine leaves through a single exit.
Sair:
        Exit Sub

' Errors from building or executing the statement are reported, and Retorno becomes 2. The row may
' be unchanged, since the whole statement is sent as one command.
Trata_Erro:
        Call CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: Salva")
        mvarRetorno = 2
        Resume Sair
        Resume
    End Sub

    ''' <summary>
    ''' Copies every column of the current mvarDset row into the fields. NULL becomes '' for text
    ''' and dates, 0 for numbers, and -1 for the supervisor code. Each column must exist in the
    ''' SELECT * result. A missing or unconvertible column raises and Retorno becomes 2, and fields
    ''' copied before it keep their new values while the rest keep their old ones. With no
    ''' recordset, or at EOF, it only sets Retorno 1.
    ''' </summary>
    Private Sub sMoveDados()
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

        ' CInt rounds fractional values. A value outside Integer range raises and ends in Retorno
        ' 2.
        If IsDBNull(mvarDset.Fields("prccodprecad").Value) Then
            mprcCodPreCad = 0
        Else
            mprcCodPreCad = CInt(mvarDset.Fields("prccodprecad").Value)
        End If
        If IsDBNull(mvarDset.Fields("prcCodLote").Value) Then
            mprcCodLote = ""
        Else
            ' With Option Strict Off, the field Value is assigned to String, Short and the other
            ' field types by implicit conversion. A value that does not convert raises to the
            ' handler.
            mprcCodLote = mvarDset.Fields("prcCodLote").Value
        End If
        If IsDBNull(mvarDset.Fields("prcCodEmpresa").Value) Then
            mprcCodEmpresa = ""
        Else
            mprcCodEmpresa = mvarDset.Fields("prcCodEmpresa").Value
        End If
        If IsDBNull(mvarDset.Fields("prcNroFilial").Value) Then
            mprcNroFilial = 0
        Else
            ' A branch number outside Short range raises here and ends in Retorno 2.
            mprcNroFilial = mvarDset.Fields("prcNroFilial").Value
        End If
        If IsDBNull(mvarDset.Fields("prcCodAgrupMatr").Value) Then
            mprcCodAgrupMatr = ""
        Else
            mprcCodAgrupMatr = mvarDset.Fields("prcCodAgrupMatr").Value
        End If
        If IsDBNull(mvarDset.Fields("prcTipoPessoa").Value) Then
            mprcTipoPessoa = ""
        Else
            mprcTipoPessoa = mvarDset.Fields("prcTipoPessoa").Value
        End If
        If IsDBNull(mvarDset.Fields("prcCodPessoaAnt").Value) Then
            mprcCodPessoaAnt = 0
        Else
            mprcCodPessoaAnt = CInt(mvarDset.Fields("prcCodPessoaAnt").Value)
        End If
        If IsDBNull(mvarDset.Fields("prcNomeExtenso").Value) Then
            mprcNomeExtenso = ""
        Else
            mprcNomeExtenso = mvarDset.Fields("prcNomeExtenso").Value
        End If
        If IsDBNull(mvarDset.Fields("prcNomeReduzido").Value) Then
            mprcNomeReduzido = ""
        Else
            mprcNomeReduzido = mvarDset.Fields("prcNomeReduzido").Value
        End If
        If IsDBNull(mvarDset.Fields("prcEndRua").Value) Then
            mprcEndRua = ""
        Else
            mprcEndRua = mvarDset.Fields("prcEndRua").Value
        End If
        If IsDBNull(mvarDset.Fields("prcEndNumero").Value) Then
            mprcEndNumero = ""
        Else
            mprcEndNumero = mvarDset.Fields("prcEndNumero").Value
        End If
        If IsDBNull(mvarDset.Fields("prcEndComplem").Value) Then
            mprcEndComplem = ""
        Else
            mprcEndComplem = mvarDset.Fields("prcEndComplem").Value
        End If
        If IsDBNull(mvarDset.Fields("prcEndBairro").Value) Then
            mprcEndBairro = ""
        Else
            mprcEndBairro = mvarDset.Fields("prcEndBairro").Value
        End If
        If IsDBNull(mvarDset.Fields("prcEndCidade").Value) Then
            mprcEndCidade = ""
        Else
            mprcEndCidade = mvarDset.Fields("prcEndCidade").Value
        End If
        If IsDBNull(mvarDset.Fields("prcEndEstado").Value) Then
            mprcEndEstado = ""
        Else
            mprcEndEstado = mvarDset.Fields("prcEndEstado").Value
        End If
        If IsDBNull(mvarDset.Fields("prcEndCEP").Value) Then
            mprcEndCEP = ""
        Else
            mprcEndCEP = mvarDset.Fields("prcEndCEP").Value
        End If
        If IsDBNull(mvarDset.Fields("prcTelefone").Value) Then
            mprcTelefone = ""
        Else
            mprcTelefone = mvarDset.Fields("prcTelefone").Value
        End If
        If IsDBNull(mvarDset.Fields("prcRamal").Value) Then
            mprcRamal = ""
        Else
            mprcRamal = mvarDset.Fields("prcRamal").Value
        End If
        If IsDBNull(mvarDset.Fields("prcFax").Value) Then
            mprcFax = ""
        Else
            mprcFax = mvarDset.Fields("prcFax").Value
        End If
        If IsDBNull(mvarDset.Fields("prcEmail").Value) Then
            mprcEmail = ""
        Else
            mprcEmail = mvarDset.Fields("prcEmail").Value
        End If
        If IsDBNull(mvarDset.Fields("prcUserID").Value) Then
            mprcUserID = ""
        Else
            mprcUserID = mvarDset.Fields("prcUserID").Value
        End If
        If IsDBNull(mvarDset.Fields("prcUserPwd").Value) Then
            mprcUserPwd = ""
        Else
            mprcUserPwd = mvarDset.Fields("prcUserPwd").Value
        End If
        If IsDBNull(mvarDset.Fields("prcTelComercial").Value) Then
            mprcTelComercial = ""
        Else
            mprcTelComercial = mvarDset.Fields("prcTelComercial").Value
        End If
        If IsDBNull(mvarDset.Fields("prcTelCelular").Value) Then
            mprcTelCelular = ""
        Else
            mprcTelCelular = mvarDset.Fields("prcTelCelular").Value
        End If
        If IsDBNull(mvarDset.Fields("prcLocalizacao").Value) Then
            mprcLocalizacao = ""
        Else
            mprcLocalizacao = mvarDset.Fields("prcLocalizacao").Value
        End If
        If IsDBNull(mvarDset.Fields("prcNomeMae").Value) Then
            mprcNomeMae = ""
        Else
            mprcNomeMae = mvarDset.Fields("prcNomeMae").Value
        End If
        If IsDBNull(mvarDset.Fields("prcProfissaoMae").Value) Then
            mprcProfissaoMae = ""
        Else
            mprcProfissaoMae = mvarDset.Fields("prcProfissaoMae").Value
        End If
        If IsDBNull(mvarDset.Fields("prcNacionalMae").Value) Then
            mprcNacionalMae = ""
        Else
            mprcNacionalMae = mvarDset.Fields("prcNacionalMae").Value
        End If
        If IsDBNull(mvarDset.Fields("prcNomePai").Value) Then
            mprcNomePai = ""
        Else
            mprcNomePai = mvarDset.Fields("prcNomePai").Value
        End If
        If IsDBNull(mvarDset.Fields("prcProfissaoPai").Value) Then
            mprcProfissaoPai = ""
        Else
            mprcProfissaoPai = mvarDset.Fields("prcProfissaoPai").Value
        End If
        If IsDBNull(mvarDset.Fields("prcNacionalPai").Value) Then
            mprcNacionalPai = ""
        Else
            mprcNacionalPai = mvarDset.Fields("prcNacionalPai").Value
        End If
        If IsDBNull(mvarDset.Fields("prcDataNascim").Value) Then
            mprcDataNascim = ""
        Else
            ' Date columns arrive as date values and are turned into text by implicit conversion
            ' in the current culture's format. Salva later feeds this text to IsDate6 and
            ' CR_FormatDataEdit, so loading and saving must run under a culture both accept.
            mprcDataNascim = mvarDset.Fields("prcDataNascim").Value
        End If
        If IsDBNull(mvarDset.Fields("prcLocalNascim").Value) Then
            mprcLocalNascim = ""
        Else
            mprcLocalNascim = mvarDset.Fields("prcLocalNascim").Value
        End If
        If IsDBNull(mvarDset.Fields("prcEstadoNascim").Value) Then
            mprcEstadoNascim = ""
        Else
            mprcEstadoNascim = mvarDset.Fields("prcEstadoNascim").Value
        End If
        If IsDBNull(mvarDset.Fields("prcSexo").Value) Then
            mprcSexo = ""
        Else
            mprcSexo = mvarDset.Fields("prcSexo").Value
        End If
        If IsDBNull(mvarDset.Fields("prcEstadoCivil").Value) Then
            mprcEstadoCivil = ""
        Else
            mprcEstadoCivil = mvarDset.Fields("prcEstadoCivil").Value
        End If
        If IsDBNull(mvarDset.Fields("prcNacionalidade").Value) Then
            mprcNacionalidade = ""
        Else
            mprcNacionalidade = mvarDset.Fields("prcNacionalidade").Value
        End If
        If IsDBNull(mvarDset.Fields("prcDINumero").Value) Then
            mprcDINumero = ""
        Else
            mprcDINumero = mvarDset.Fields("prcDINumero").Value
        End If
        If IsDBNull(mvarDset.Fields("prcDIDtEmissao").Value) Then
            mprcDIDtEmissao = ""
        Else
            mprcDIDtEmissao = mvarDset.Fields("prcDIDtEmissao").Value
        End If
        If IsDBNull(mvarDset.Fields("prcDIOrgaoEmissor").Value) Then
            mprcDIOrgaoEmissor = ""
        Else
            mprcDIOrgaoEmissor = mvarDset.Fields("prcDIOrgaoEmissor").Value
        End If
        If IsDBNull(mvarDset.Fields("prcDIEstado").Value) Then
            mprcDIEstado = ""
        Else
            mprcDIEstado = mvarDset.Fields("prcDIEstado").Value
        End If
        If IsDBNull(mvarDset.Fields("prcCPFNumeroDigito").Value) Then
            mprcCPFNumeroDigito = ""
        Else
            mprcCPFNumeroDigito = mvarDset.Fields("prcCPFNumeroDigito").Value
        End If
        If IsDBNull(mvarDset.Fields("prcTENumero").Value) Then
            mprcTENumero = ""
        Else
            mprcTENumero = mvarDset.Fields("prcTENumero").Value
        End If
        If IsDBNull(mvarDset.Fields("prcTEZona").Value) Then
            mprcTEZona = ""
        Else
            mprcTEZona = mvarDset.Fields("prcTEZona").Value
        End If
        If IsDBNull(mvarDset.Fields("prcTESecao").Value) Then
            mprcTESecao = ""
        Else
            mprcTESecao = mvarDset.Fields("prcTESecao").Value
        End If
        If IsDBNull(mvarDset.Fields("prcTEDtEmissao").Value) Then
            mprcTEDtEmissao = ""
        Else
            mprcTEDtEmissao = mvarDset.Fields("prcTEDtEmissao").Value
        End If
        If IsDBNull(mvarDset.Fields("prcTEEstado").Value) Then
            mprcTEEstado = ""
        Else
            mprcTEEstado = mvarDset.Fields("prcTEEstado").Value
        End If
        If IsDBNull(mvarDset.Fields("prcCMNumero").Value) Then
            mprcCMNumero = ""
        Else
            mprcCMNumero = mvarDset.Fields("prcCMNumero").Value
        End If
        If IsDBNull(mvarDset.Fields("prcCMEspecie").Value) Then
            mprcCMEspecie = ""
        Else
            mprcCMEspecie = mvarDset.Fields("prcCMEspecie").Value
        End If
        If IsDBNull(mvarDset.Fields("prcCMCategoria").Value) Then
            mprcCMCategoria = ""
        Else
            mprcCMCategoria = mvarDset.Fields("prcCMCategoria").Value
        End If
        If IsDBNull(mvarDset.Fields("prcCMTpDispensa").Value) Then
            mprcCMTpDispensa = ""
        Else
            mprcCMTpDispensa = mvarDset.Fields("prcCMTpDispensa").Value
        End If
        If IsDBNull(mvarDset.Fields("prcCMDtEmissao").Value) Then
            mprcCMDtEmissao = ""
        Else
            mprcCMDtEmissao = mvarDset.Fields("prcCMDtEmissao").Value
        End If
        If IsDBNull(mvarDset.Fields("prcCMEstado").Value) Then
            mprcCMEstado = ""
        Else
            mprcCMEstado = mvarDset.Fields("prcCMEstado").Value
        End If
        If IsDBNull(mvarDset.Fields("prcProfissao").Value) Then
            mprcProfissao = ""
        Else
            mprcProfissao = mvarDset.Fields("prcProfissao").Value
        End If
        If IsDBNull(mvarDset.Fields("prcProfisNomeConselho").Value) Then
            mprcProfisNomeConselho = ""
        Else
            mprcProfisNomeConselho = mvarDset.Fields("prcProfisNomeConselho").Value
        End If
        If IsDBNull(mvarDset.Fields("prcProfisRegiaoConselho").Value) Then
            mprcProfisRegiaoConselho = ""
        Else
            mprcProfisRegiaoConselho = mvarDset.Fields("prcProfisRegiaoConselho").Value
        End If
        If IsDBNull(mvarDset.Fields("prcProfisSiglaConselho").Value) Then
            mprcProfisSiglaConselho = ""
        Else
            mprcProfisSiglaConselho = mvarDset.Fields("prcProfisSiglaConselho").Value
        End If
        If IsDBNull(mvarDset.Fields("prcNroRegProfis").Value) Then
            mprcNroRegProfis = ""
        Else
            mprcNroRegProfis = mvarDset.Fields("prcNroRegProfis").Value
        End If
        If IsDBNull(mvarDset.Fields("prcPISNumeroDigito").Value) Then
            mprcPISNumeroDigito = ""
        Else
            mprcPISNumeroDigito = mvarDset.Fields("prcPISNumeroDigito").Value
        End If
        If IsDBNull(mvarDset.Fields("prcPISDtCadastram").Value) Then
            mprcPISDtCadastram = ""
        Else
            mprcPISDtCadastram = mvarDset.Fields("prcPISDtCadastram").Value
        End If
        If IsDBNull(mvarDset.Fields("prcPISCodBanco").Value) Then
            mprcPISCodBanco = ""
        Else
            mprcPISCodBanco = mvarDset.Fields("prcPISCodBanco").Value
        End If
        If IsDBNull(mvarDset.Fields("prcPISDescrBanco").Value) Then
            mprcPISDescrBanco = ""
        Else
            mprcPISDescrBanco = mvarDset.Fields("prcPISDescrBanco").Value
        End If
        If IsDBNull(mvarDset.Fields("prcCTPSNumero").Value) Then
            mprcCTPSNumero = ""
        Else
            mprcCTPSNumero = mvarDset.Fields("prcCTPSNumero").Value
        End If
        If IsDBNull(mvarDset.Fields("prcCTPSSerie").Value) Then
            mprcCTPSSerie = ""
        Else
            mprcCTPSSerie = mvarDset.Fields("prcCTPSSerie").Value
        End If
        If IsDBNull(mvarDset.Fields("prcCTPSDtEmissao").Value) Then
            mprcCTPSDtEmissao = ""
        Else
            mprcCTPSDtEmissao = mvarDset.Fields("prcCTPSDtEmissao").Value
        End If
        If IsDBNull(mvarDset.Fields("prcCTPSEstado").Value) Then
            mprcCTPSEstado = ""
        Else
            mprcCTPSEstado = mvarDset.Fields("prcCTPSEstado").Value
        End If
        If IsDBNull(mvarDset.Fields("prcGrauInstrucao").Value) Then
            mprcGrauInstrucao = ""
        Else
            mprcGrauInstrucao = mvarDset.Fields("prcGrauInstrucao").Value
        End If
        If IsDBNull(mvarDset.Fields("prcCNHNumero").Value) Then
            mprcCNHNumero = ""
        Else
            mprcCNHNumero = mvarDset.Fields("prcCNHNumero").Value
        End If
        If IsDBNull(mvarDset.Fields("prcCNHCategoria").Value) Then
            mprcCNHCategoria = ""
        Else
            mprcCNHCategoria = mvarDset.Fields("prcCNHCategoria").Value
        End If
        If IsDBNull(mvarDset.Fields("prcCNHDtVencimento").Value) Then
            mprcCNHDtVencimento = ""
        Else
            mprcCNHDtVencimento = mvarDset.Fields("prcCNHDtVencimento").Value
        End If
        If IsDBNull(mvarDset.Fields("prcTpFtrSangue").Value) Then
            mprcTpFtrSangue = ""
        Else
            mprcTpFtrSangue = mvarDset.Fields("prcTpFtrSangue").Value
        End If
        If IsDBNull(mvarDset.Fields("prcDoador").Value) Then
            mprcDoador = 0
        Else
            mprcDoador = mvarDset.Fields("prcDoador").Value
        End If
        If IsDBNull(mvarDset.Fields("prcDataUltimaDoacao").Value) Then
            mprcDataUltimaDoacao = ""
        Else
            mprcDataUltimaDoacao = mvarDset.Fields("prcDataUltimaDoacao").Value
        End If
        If IsDBNull(mvarDset.Fields("prcEstrangCartNro").Value) Then
            mprcEstrangCartNro = ""
        Else
            mprcEstrangCartNro = mvarDset.Fields("prcEstrangCartNro").Value
        End If
        If IsDBNull(mvarDset.Fields("prcEstrangRENro").Value) Then
            mprcEstrangRENro = ""
        Else
            mprcEstrangRENro = mvarDset.Fields("prcEstrangRENro").Value
        End If
        If IsDBNull(mvarDset.Fields("prcNaturalizado").Value) Then
            mprcNaturalizado = 0
        Else
            mprcNaturalizado = mvarDset.Fields("prcNaturalizado").Value
        End If
        If IsDBNull(mvarDset.Fields("prcDecreto").Value) Then
            mprcDecreto = ""
        Else
            mprcDecreto = mvarDset.Fields("prcDecreto").Value
        End If
        If IsDBNull(mvarDset.Fields("prcTpVisto").Value) Then
            mprcTpVisto = 0
        Else
            mprcTpVisto = mvarDset.Fields("prcTpVisto").Value
        End If
        If IsDBNull(mvarDset.Fields("prcVenctoVisto").Value) Then
            mprcVenctoVisto = ""
        Else
            mprcVenctoVisto = mvarDset.Fields("prcVenctoVisto").Value
        End If
        If IsDBNull(mvarDset.Fields("prcVenctoCTPS").Value) Then
            mprcVenctoCTPS = ""
        Else
            mprcVenctoCTPS = mvarDset.Fields("prcVenctoCTPS").Value
        End If
        If IsDBNull(mvarDset.Fields("prcVenctoDI").Value) Then
            mprcVenctoDI = ""
        Else
            mprcVenctoDI = mvarDset.Fields("prcVenctoDI").Value
        End If
        If IsDBNull(mvarDset.Fields("prcCasadoBras").Value) Then
            mprcCasadoBras = 0
        Else
            mprcCasadoBras = mvarDset.Fields("prcCasadoBras").Value
        End If
        If IsDBNull(mvarDset.Fields("prcDtChegada").Value) Then
            mprcDtChegada = ""
        Else
            mprcDtChegada = mvarDset.Fields("prcDtChegada").Value
        End If
        If IsDBNull(mvarDset.Fields("prcFisAltura").Value) Then
            mprcFisAltura = 0
        Else
            ' Measurements go through CR_fFormataValor before landing in the Single field,
            ' mirroring CR_DesformatVlr on write.
            mprcFisAltura = CR77Lib.oLib.CR_fFormataValor(mvarDset.Fields("prcFisAltura").Value)
        End If
        If IsDBNull(mvarDset.Fields("prcFisPeso").Value) Then
            mprcFisPeso = 0
        Else
            mprcFisPeso = CR77Lib.oLib.CR_fFormataValor(mvarDset.Fields("prcFisPeso").Value)
        End If
        If IsDBNull(mvarDset.Fields("prcFisCorCabelo").Value) Then
            mprcFisCorCabelo = ""
        Else
            mprcFisCorCabelo = mvarDset.Fields("prcFisCorCabelo").Value
        End If
        If IsDBNull(mvarDset.Fields("prcFisCorOlhos").Value) Then
            mprcFisCorOlhos = ""
        Else
            mprcFisCorOlhos = mvarDset.Fields("prcFisCorOlhos").Value
        End If
        If IsDBNull(mvarDset.Fields("prcManequim").Value) Then
            mprcManequim = 0
        Else
            mprcManequim = mvarDset.Fields("prcManequim").Value
        End If
        If IsDBNull(mvarDset.Fields("prcNumeroCalcado").Value) Then
            mprcNumeroCalcado = 0
        Else
            mprcNumeroCalcado = CR77Lib.oLib.CR_fFormataValor(mvarDset.Fields("prcNumeroCalcado").Value)
        End If
        If IsDBNull(mvarDset.Fields("prcDeficFisico").Value) Then
            mprcDeficFisico = 0
        Else
            mprcDeficFisico = mvarDset.Fields("prcDeficFisico").Value
        End If
        If IsDBNull(mvarDset.Fields("prcCodSindicato").Value) Then
            mprcCodSindicato = ""
        Else
            mprcCodSindicato = mvarDset.Fields("prcCodSindicato").Value
        End If
        If IsDBNull(mvarDset.Fields("prcCodCargo").Value) Then
            mprcCodCargo = ""
        Else
            mprcCodCargo = mvarDset.Fields("prcCodCargo").Value
        End If
        If IsDBNull(mvarDset.Fields("prcCodTabSalarial").Value) Then
            mprcCodTabSalarial = ""
        Else
            mprcCodTabSalarial = mvarDset.Fields("prcCodTabSalarial").Value
        End If
        If IsDBNull(mvarDset.Fields("prcDtVigTabSal").Value) Then
            mprcDtVigTabSal = ""
        Else
            mprcDtVigTabSal = mvarDset.Fields("prcDtVigTabSal").Value
        End If
        If IsDBNull(mvarDset.Fields("prcNivelSalarial").Value) Then
            mprcNivelSalarial = 0
        Else
            mprcNivelSalarial = mvarDset.Fields("prcNivelSalarial").Value
        End If
        If IsDBNull(mvarDset.Fields("prcCodClasse").Value) Then
            mprcCodClasse = ""
        Else
            mprcCodClasse = mvarDset.Fields("prcCodClasse").Value
        End If
        If IsDBNull(mvarDset.Fields("prcValorSalario").Value) Then
            mprcValorSalario = 0
        Else
            ' Salary goes through the same formatter. A NULL amount loads as 0 and is saved back
            ' as 0, not NULL.
            mprcValorSalario = CR77Lib.oLib.CR_fFormataValor(mvarDset.Fields("prcValorSalario").Value)
        End If
        If IsDBNull(mvarDset.Fields("prcMotivoHistSalario").Value) Then
            mprcMotivoHistSalario = ""
        Else
            mprcMotivoHistSalario = mvarDset.Fields("prcMotivoHistSalario").Value
        End If
        If IsDBNull(mvarDset.Fields("prcCodHorario").Value) Then
            mprcCodHorario = ""
        Else
            mprcCodHorario = mvarDset.Fields("prcCodHorario").Value
        End If
        If IsDBNull(mvarDset.Fields("prcNroRegistro").Value) Then
            mprcNroRegistro = 0
        Else
            mprcNroRegistro = mvarDset.Fields("prcNroRegistro").Value
        End If
        If IsDBNull(mvarDset.Fields("prcNroChapeira").Value) Then
            mprcNroChapeira = ""
        Else
            mprcNroChapeira = mvarDset.Fields("prcNroChapeira").Value
        End If
        If IsDBNull(mvarDset.Fields("prcPerAquisitivo").Value) Then
            mprcPerAquisitivo = ""
        Else
            mprcPerAquisitivo = mvarDset.Fields("prcPerAquisitivo").Value
        End If
        If IsDBNull(mvarDset.Fields("prcDataInicioATS").Value) Then
            mprcDataInicioATS = ""
        Else
            mprcDataInicioATS = mvarDset.Fields("prcDataInicioATS").Value
        End If
        If IsDBNull(mvarDset.Fields("prcRAISComissao").Value) Then
            mprcRAISComissao = 0
        Else
            mprcRAISComissao = mvarDset.Fields("prcRAISComissao").Value
        End If
        If IsDBNull(mvarDset.Fields("prcRAISTpVinculo").Value) Then
            mprcRAISTpVinculo = ""
        Else
            mprcRAISTpVinculo = mvarDset.Fields("prcRAISTpVinculo").Value
        End If
        If IsDBNull(mvarDset.Fields("prcRAISTpAdmissao").Value) Then
            mprcRAISTpAdmissao = ""
        Else
            mprcRAISTpAdmissao = mvarDset.Fields("prcRAISTpAdmissao").Value
        End If
        If IsDBNull(mvarDset.Fields("prcRAISTpSalario").Value) Then
            mprcRAISTpSalario = ""
        Else
            mprcRAISTpSalario = mvarDset.Fields("prcRAISTpSalario").Value
        End If
        If IsDBNull(mvarDset.Fields("prcRAISPartcipa").Value) Then
            mprcRAISPartcipa = 0
        Else
            mprcRAISPartcipa = mvarDset.Fields("prcRAISPartcipa").Value
        End If
        If IsDBNull(mvarDset.Fields("prcFGTSTpAdmissao").Value) Then
            mprcFGTSTpAdmissao = ""
        Else
            mprcFGTSTpAdmissao = mvarDset.Fields("prcFGTSTpAdmissao").Value
        End If
        If IsDBNull(mvarDset.Fields("prcFGTSCodBanco").Value) Then
            mprcFGTSCodBanco = ""
        Else
            mprcFGTSCodBanco = mvarDset.Fields("prcFGTSCodBanco").Value
        End If
        If IsDBNull(mvarDset.Fields("prcFGTSContaVinc").Value) Then
            mprcFGTSContaVinc = ""
        Else
            mprcFGTSContaVinc = mvarDset.Fields("prcFGTSContaVinc").Value
        End If
        If IsDBNull(mvarDset.Fields("prcFGTSDtOpcao").Value) Then
            mprcFGTSDtOpcao = ""
        Else
            mprcFGTSDtOpcao = mvarDset.Fields("prcFGTSDtOpcao").Value
        End If
        If IsDBNull(mvarDset.Fields("prcCAGEDTpAdmissao").Value) Then
            mprcCAGEDTpAdmissao = ""
        Else
            mprcCAGEDTpAdmissao = mvarDset.Fields("prcCAGEDTpAdmissao").Value
        End If
        If IsDBNull(mvarDset.Fields("prcDiasVlTransp").Value) Then
            mprcDiasVlTransp = 0
        Else
            mprcDiasVlTransp = mvarDset.Fields("prcDiasVlTransp").Value
        End If
        If IsDBNull(mvarDset.Fields("prcNroPontosBeneficio").Value) Then
            mprcNroPontosBeneficio = 0
        Else
            mprcNroPontosBeneficio = mvarDset.Fields("prcNroPontosBeneficio").Value
        End If
        If IsDBNull(mvarDset.Fields("prcRacaCor").Value) Then
            mprcRacaCor = ""
        Else
            mprcRacaCor = mvarDset.Fields("prcRacaCor").Value
        End If
        If IsDBNull(mvarDset.Fields("prcCodBancoPgto").Value) Then
            mprcCodBancoPgto = ""
        Else
            mprcCodBancoPgto = mvarDset.Fields("prcCodBancoPgto").Value
        End If
        If IsDBNull(mvarDset.Fields("prcNroDigCCorrente").Value) Then
            mprcNroDigCCorrente = ""
        Else
            mprcNroDigCCorrente = mvarDset.Fields("prcNroDigCCorrente").Value
        End If
        If IsDBNull(mvarDset.Fields("prcTipoSalario").Value) Then
            mprcTipoSalario = ""
        Else
            mprcTipoSalario = mvarDset.Fields("prcTipoSalario").Value
        End If
        If IsDBNull(mvarDset.Fields("prcCodRecebimento").Value) Then
            mprcCodRecebimento = ""
        Else
            mprcCodRecebimento = mvarDset.Fields("prcCodRecebimento").Value
        End If
        If IsDBNull(mvarDset.Fields("prcCodLotacao").Value) Then
            mprcCodLotacao = ""
        Else
            mprcCodLotacao = mvarDset.Fields("prcCodLotacao").Value
        End If
        If IsDBNull(mvarDset.Fields("prcDataHistLotacao").Value) Then
            mprcDataHistLotacao = ""
        Else
            mprcDataHistLotacao = mvarDset.Fields("prcDataHistLotacao").Value
        End If
        If IsDBNull(mvarDset.Fields("prcCodMaoObra").Value) Then
            mprcCodMaoObra = ""
        Else
            mprcCodMaoObra = mvarDset.Fields("prcCodMaoObra").Value
        End If
        If IsDBNull(mvarDset.Fields("prcDtInicioContrato").Value) Then
            mprcDtInicioContrato = ""
        Else
            mprcDtInicioContrato = mvarDset.Fields("prcDtInicioContrato").Value
        End If
        If IsDBNull(mvarDset.Fields("prcTipoContrato").Value) Then
            mprcTipoContrato = ""
        Else
            mprcTipoContrato = mvarDset.Fields("prcTipoContrato").Value
        End If
        If IsDBNull(mvarDset.Fields("prcMotivoContrato").Value) Then
            mprcMotivoContrato = ""
        Else
            mprcMotivoContrato = mvarDset.Fields("prcMotivoContrato").Value
        End If
        If IsDBNull(mvarDset.Fields("prcDtTerminoContrato").Value) Then
            mprcDtTerminoContrato = ""
        Else
            mprcDtTerminoContrato = mvarDset.Fields("prcDtTerminoContrato").Value
        End If
        If IsDBNull(mvarDset.Fields("prcCodGRPS").Value) Then
            mprcCodGRPS = 0
        Else
            mprcCodGRPS = mvarDset.Fields("prcCodGRPS").Value
        End If
        If IsDBNull(mvarDset.Fields("prcCategTrab").Value) Then
            mprcCategTrab = ""
        Else
            mprcCategTrab = mvarDset.Fields("prcCategTrab").Value
        End If
        If IsDBNull(mvarDset.Fields("prcClasseContrib").Value) Then
            mprcClasseContrib = ""
        Else
            mprcClasseContrib = mvarDset.Fields("prcClasseContrib").Value
        End If
        If IsDBNull(mvarDset.Fields("prcOcorrencia").Value) Then
            mprcOcorrencia = ""
        Else
            mprcOcorrencia = mvarDset.Fields("prcOcorrencia").Value
        End If
        If IsDBNull(mvarDset.Fields("prcObservacao").Value) Then
            mprcObservacao = ""
        Else
            mprcObservacao = mvarDset.Fields("prcObservacao").Value
        End If
        ' The supervisor is the only column whose NULL maps to -1. Salva turns -1 back into NULL.
        If IsDBNull(mvarDset.Fields("prcCodPessoaSuperv").Value) Then
            mprcCodPessoaSuperv = -1
        Else
            mprcCodPessoaSuperv = mvarDset.Fields("prcCodPessoaSuperv").Value
        End If

        ' Set only after every column was copied, so 0 means the whole row is loaded.
        mvarRetorno = 0

        Exit Sub

' Any conversion or missing-column error ends here with Retorno 2 and the fields partly updated.
Trata_Erro:
        Call CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: MoveDados")
        mvarRetorno = 2
        Exit Sub
        Resume

    End Sub

    ''' <summary>
    ''' Deletes the rows whose prcCodPreCad equals CodPreCad. It does not check that the row exists
    ''' or that a connection is set, and Retorno is 0 even when nothing matched. mvarChaveExiste is
    ''' left as it was, so BuscaChave must run again before a Salva for that key.
    ''' </summary>
    Public Sub Exclui()
        Dim vSQL As String

        On Error GoTo Trata_Erro

        vSQL = "DELETE FROM " & mvarBDEsquema & "PRE_CADASTRO_ADM"
        vSQL = vSQL & " WHERE "
        ' The key is concatenated unquoted. CodPreCad 0 deletes rows whose key is 0.
        vSQL = vSQL & " prcCodPreCad = " & mprcCodPreCad

        ' No rows-affected count is requested, so an unmatched key is not reported.
        mvarCn.Execute(vSQL, , -1)

        mvarRetorno = 0
        Exit Sub

Trata_Erro:
        Call CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: Exclui")
        mvarRetorno = 2
        Exit Sub

    End Sub

    ''' <summary>
    ''' Advances mvarDset one row and loads it. Retorno becomes 1 at the end or with no recordset;
    ''' otherwise sMoveDados sets it. Because the cursor is forward-only after MontaSetEsp or
    ''' MontaSetAlfa, earlier rows cannot be revisited without another MontaSet call. At most
    ''' pTamBloco rows are available before EOF.
    ''' </summary>
    Public Sub LeProximo()

        ' Errors here are suppressed by Resume Next rather than reported through CR_TrataErros,
        ' while sMoveDados still uses its own handler.
        On Error Resume Next

        If mvarDset Is Nothing Then
            mvarRetorno = 1
            Exit Sub
        End If

        mvarDset.MoveNext()

        ' Checked after the move, so the last row of a block is loaded normally and the following
        ' call returns 1.
        If mvarDset.EOF Then
            mvarRetorno = 1
        Else
            Call sMoveDados()
        End If
    End Sub

    ''' <summary>
    ''' Resets the key-check flags, drops both ADO references, marks TipoBanco unset and clears the
    ''' schema prefix. The mprc fields keep their declared initial values. It runs only from New.
    ''' </summary>
    Private Sub Class_Initialize_VB6()
        On Error Resume Next
        mvarChaveExiste = False

        mvarBuscaChave = False

        mvarCn = Nothing

        mvarDset = Nothing

        mvarTipoBanco = -1

        mvarBDEsquema = ""

    End Sub
    ''' <summary>
    ''' Runs the initial reset so every new instance starts with TipoBanco -1 and no connection,
    ''' which makes the precondition checks in MontaSet and BuscaChave fire until the caller
    ''' supplies both.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Class_Initialize_VB6()
    End Sub

    ''' <summary>
    ''' Closes the recordset but leaves the connection open, since that was supplied through BD.
    ''' Resume Next lets Close fail silently when the recordset is already closed.
    ''' </summary>
    Private Sub Class_Terminate_VB6()
        On Error Resume Next
        If Not mvarDset Is Nothing Then
            mvarDset.Close()
        End If
        mvarDset = Nothing

    End Sub

#Region "IDisposable Support"

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        ' Runs the same cleanup whether it is called with True or False. No class finalizer is
        ' declared here.
        Class_Terminate_VB6()
    End Sub

#Region " IDisposable Support "
    ' Do not change or add Overridable to these methods.
    ' Put cleanup code in Dispose(ByVal disposing As Boolean).
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Releases the recordset through the overridable Dispose.
        Dispose(True)
        ' Tells the runtime that no finalizer needs to run for this instance after explicit
        ' disposal.
        GC.SuppressFinalize(Me)
    End Sub
#End Region
#End Region
End Class
