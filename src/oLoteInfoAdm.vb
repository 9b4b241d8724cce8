''' <summary>
''' Holds one LOTE_INFO_ADM row keyed by CodLote. Set BD and TipoBanco first. MontaSet loads a row.
''' BuscaChave followed by Salva inserts or updates it, and Exclui deletes it. Results are reported
''' through Retorno, not through exceptions.
''' </summary>
Class oLoteInfoAdm
    Implements IDisposable

    'VARIAVEIS LOCAIS COM AS PROPRIEDADES BASICAS
    Private mvarChaveExiste      As Boolean = False        'Flag indicando se a chave procurada já existe
    ''' <summary>
    ''' Salva refuses to run until a successful BuscaChave sets this, and Salva itself never clears
    ''' it.
    ''' </summary>
    Private mvarBuscaChave       As Boolean = False        'Flag indicando que o método de busca da chave foi executado
    ''' <summary>
    ''' Connection supplied by the caller through BD and used by every query in the class. Only
    ''' MontaSet tests it for Nothing. In BuscaChave, Salva and Exclui a missing connection makes
    ''' the call fail into the error handler, which sets Retorno 2 in Salva and Exclui, while
    ''' BuscaChave only returns False.
    ''' </summary>
    Private mvarCn               As ADODB.Connection = Nothing 'Conexão
    ''' <summary>
    ''' Recordset opened by MontaSet and kept open afterwards so that LeProximo can step through it,
    ''' while sMoveDados always reads its current row. The next MontaSet replaces it and
    ''' Class_Terminate_VB6 closes it. BuscaChave uses its own local recordset, so checking a key
    ''' never moves this cursor.
    ''' </summary>
    Private mvarDset             As ADODB.Recordset = Nothing  'Conjunto de dados de retorno da consulta
    ''' <summary>
    ''' Beyond the codes listed here, Salva sets 15 when inserting a key that already exists and 45
    ''' when updating one that does not. After BuscaChave, 1 means the key was found, not that the
    ''' lote is missing.
    ''' </summary>
    Private mvarRetorno          As Short         'Retorno da função   0: ok   1: Lote Inexistente   2:erro
    Private mvarTotalSet         As Boolean        'Indica se a chamada da procedure foi feita com a conexão como parametro.
    Private mvarOrdemSet         As Short         'Ordem do Set que está setada
    Private mvarTipoBanco        As Short = -1     'Tipo do Banco de Dados 
    Private mvarBDEsquema        As String = ""     'Indica se deve ser look para o SSDL
    ''' <summary>
    ''' Tested in two different ways. Salva's INSERT and UPDATE take 0 as the short column set and
    ''' any other value as the long one. sMoveDados reads the extra columns only when the value is
    ''' exactly 1. With the default 0, the eight contratação fields are neither loaded nor saved.
    ''' </summary>
    Private mvarOrigemLoteInfAdm As Short        'Origem da LotrInfoAdm (0=Lote Evento 1=Contratação)

    'VARIAVEIS LOCAIS COM AS PROPRIEDADES DA ABA 1 (identificação)
    Private mliaCodLote              As String = ""
    Private mliaDenomLote            As String = ""
    Private mliaCodEmpresa           As String = ""
    ''' <summary>
    ''' Like every Short field here, NroFilial goes into the SQL as unquoted digits and is never
    ''' NULL. An unset value is saved as 0, and a NULL column loads back as 0, so after a round trip
    ''' NULL and 0 cannot be told apart.
    ''' </summary>
    Private mliaNroFilial            As Short
    Private mliaCodlotacao           As String = ""
    Private mliaGeraHistLot          As String = ""
    Private mliaTipoPessoa           As String = ""
    Private mliaCodSindicato         As String = ""
    Private mliaCodHorario           As String = ""
    Private mliaCodCargo             As String = ""
    Private mliaIdEnqTab             As Short
    Private mliaCodTabSalarial       As String = ""
    Private mliaDtVigTabSal          As String
    Private mliaNivelSalarial        As Short
    Private mliaCodClasse            As String = ""
    ''' <summary>
    ''' Kept as a Double. To save it, Salva turns it into text with CStr and passes that to
    ''' CR_DesformatVlr. To load it, the column value goes through CR_fFormataValor first. A NULL
    ''' column loads as 0 and is saved back as the number 0, not as NULL.
    ''' </summary>
    Private mliaValorSalario         As Double
    Private mliaMotivoHistSalario    As String = ""
    Private mliaTipoContrato         As String = ""
    Private mliaMotivoContrato       As String = ""
    Private mliaTipoSalario          As String = ""
    Private mliaCodRecebimento       As String = ""
    Private mliaCodGRPS              As Short
    Private mliaCodMaoObra           As String = ""
    Private mliaCodBancoPgto         As String = ""
    Private mliaDtInicioContrato     As String    'Nao foi pedido campo
    Private mliaDtTerminoContrato    As String    'Nao foi pedido campo
    Private mliaCategTrab            As String = ""
    Private mliaClasseContrib        As String = ""
    Private mliaOcorrencia           As String = ""
    Private mliaRAISComissao         As Short
    Private mliaRAISTpVinculo        As String = ""
    Private mliaRAISTpAdmissao       As String = ""
    Private mliaRAISTpSalario        As String = ""
    Private mliaRAISPartcipa         As Short
    Private mliaRacaCor              As String = ""
    Private mliaFGTSTpAdmissao       As String = ""
    Private mliaFGTSCodBanco         As String = ""
    Private mliaCAGEDTpAdmissao      As String = ""
    Private mliaEndRua               As String = ""
    Private mliaEndNumero            As String = ""
    Private mliaEndComplem           As String = ""
    Private mliaEndBairro            As String = ""
    Private mliaEndCidade            As String = ""
    Private mliaEndEstado            As String = ""
    Private mliaEndCEP               As String = ""
    Private mliaNacionalidade        As String = ""
    Private mliaEstadoCivil          As String = ""
    Private mliaSexo                 As String = ""
    Private mliaGrauInstrucao        As String = ""
    Private mliaDiasVlTransp         As Short
    Private mliaNroPontosBeneficio   As Short
    ''' <summary>
    ''' An Integer with no initializer, so a newly created object holds 0, and Salva writes that as
    ''' the number 0. Only -1 becomes NULL, so a new row with no supervisor needs CodPessoaSuperv
    ''' set to -1 explicitly.
    ''' </summary>
    Private mliaCodPessoaSuperv      As Integer

    ''' <summary>
    ''' This field and the others down to mliaCodSubcontratado form the contratação set. Salva
    ''' writes them only when OrigemLoteInfAdm is not 0, and sMoveDados loads them only when it is
    ''' 1.
    ''' </summary>
    Private mliaDtTermProrrogContr   As String
    Private mliaTipoBeneficiario     As String = ""

    ''' <summary>
    ''' These three Short flags go into the SQL as unquoted numbers and load as 0 from NULL columns,
    ''' but only inside the contratação branch.
    ''' </summary>
    Private mliaRequisVaga           As Short
    Private mliaDireitoBaixada       As Short
    Private mliaAlojar               As Short

    Private mliaTipoAlojamento       As String = ""
    Private mliaCodAlojamento        As String = ""
    Private mliaCodSubcontratado     As String = ""

    ''' <summary>
    ''' -1 is saved as NULL by Salva.
    ''' </summary>
    Public Property CodPessoaSuperv() As Integer
        Get
            Return mliaCodPessoaSuperv
        End Get
        Set(ByVal Value As Integer)
            mliaCodPessoaSuperv = Value
        End Set
    End Property
    ''' <summary>
    ''' CodLote is the key for every statement: MontaSet, BuscaChave, the UPDATE and Exclui all
    ''' filter on liaCodLote, and the UPDATE never writes it. Setting it and calling Exclui deletes
    ''' that lote with no check beyond the WHERE clause.
    ''' </summary>
    Public Property CodLote() As String
        Get
            Return mliaCodLote
        End Get
        Set(ByVal Value As String)
            mliaCodLote = Value
        End Set
    End Property
    Public Property DenomLote() As String
        Get
            Return mliaDenomLote
        End Get
        Set(ByVal Value As String)
            mliaDenomLote = Value
        End Set
    End Property
    Public Property CodEmpresa() As String
        Get
            Return mliaCodEmpresa
        End Get
        Set(ByVal Value As String)
            mliaCodEmpresa = Value
        End Set
    End Property
    Public Property NroFilial() As Short
        Get
            Return mliaNroFilial
        End Get
        Set(ByVal Value As Short)
            mliaNroFilial = Value
        End Set
    End Property
    Public Property CodLotacao() As String
        Get
            Return mliaCodlotacao
        End Get
        Set(ByVal Value As String)
            mliaCodlotacao = Value
        End Set
    End Property
    Public Property GeraHistLot() As String
        Get
            Return mliaGeraHistLot
        End Get
        Set(ByVal Value As String)
            mliaGeraHistLot = Value
        End Set
    End Property
    Public Property NroPontosBeneficio() As Short
        Get
            Return mliaNroPontosBeneficio
        End Get
        Set(ByVal Value As Short)
            mliaNroPontosBeneficio = Value
        End Set
    End Property
    Public Property TipoPessoa() As String
        Get
            Return mliaTipoPessoa
        End Get
        Set(ByVal Value As String)
            mliaTipoPessoa = Value
        End Set
    End Property
    Public Property CodSindicato() As String
        Get
            Return mliaCodSindicato
        End Get
        Set(ByVal Value As String)
            mliaCodSindicato = Value
        End Set
    End Property
    Public Property CodHorario() As String
        Get
            Return mliaCodHorario
        End Get
        Set(ByVal Value As String)
            mliaCodHorario = Value
        End Set
    End Property
    Public Property CodCargo() As String
        Get
            Return mliaCodCargo
        End Get
        Set(ByVal Value As String)
            mliaCodCargo = Value
        End Set
    End Property
    Public Property IdEnqTab() As Short
        Get
            Return mliaIdEnqTab
        End Get
        Set(ByVal Value As Short)
            mliaIdEnqTab = Value
        End Set
    End Property
    ''' <summary>
    ''' Like the other contratação properties, a value set here has no effect on Salva while
    ''' OrigemLoteInfAdm is 0.
    ''' </summary>
    Public Property RequisVaga() As Short
        Get
            Return mliaRequisVaga
        End Get
        Set(ByVal Value As Short)
            mliaRequisVaga = Value
        End Set
    End Property
    Public Property DireitoBaixada() As Short
        Get
            Return mliaDireitoBaixada
        End Get
        Set(ByVal Value As Short)
            mliaDireitoBaixada = Value
        End Set
    End Property
    Public Property Alojar() As Short
        Get
            Return mliaAlojar
        End Get
        Set(ByVal Value As Short)
            mliaAlojar = Value
        End Set
    End Property
    Public Property CodTabSalarial() As String
        Get
            Return mliaCodTabSalarial
        End Get
        Set(ByVal Value As String)
            mliaCodTabSalarial = Value
        End Set
    End Property
    ''' <summary>
    ''' Dates are held as text. Text that is not a valid date is saved as NULL.
    ''' </summary>
    Public Property DtVigTabSal() As String
        Get
            Return mliaDtVigTabSal
        End Get
        Set(ByVal Value As String)
            mliaDtVigTabSal = Value
        End Set
    End Property
    Public Property NivelSalarial() As Short
        Get
            Return mliaNivelSalarial
        End Get
        Set(ByVal Value As Short)
            mliaNivelSalarial = Value
        End Set
    End Property
    Public Property CodClasse() As String
        Get
            Return mliaCodClasse
        End Get
        Set(ByVal Value As String)
            mliaCodClasse = Value
        End Set
    End Property
    Public Property ValorSalario() As Double
        Get
            Return mliaValorSalario
        End Get
        Set(ByVal Value As Double)
            mliaValorSalario = Value
        End Set
    End Property
    Public Property MotivoHistSalario() As String
        Get
            Return mliaMotivoHistSalario
        End Get
        Set(ByVal Value As String)
            mliaMotivoHistSalario = Value
        End Set
    End Property
    Public Property TipoContrato() As String
        Get
            Return mliaTipoContrato
        End Get
        Set(ByVal Value As String)
            mliaTipoContrato = Value
        End Set
    End Property
    Public Property MotivoContrato() As String
        Get
            Return mliaMotivoContrato
        End Get
        Set(ByVal Value As String)
            mliaMotivoContrato = Value
        End Set
    End Property
    Public Property TipoSalario() As String
        Get
            Return mliaTipoSalario
        End Get
        Set(ByVal Value As String)
            mliaTipoSalario = Value
        End Set
    End Property
    Public Property CodRecebimento() As String
        Get
            Return mliaCodRecebimento
        End Get
        Set(ByVal Value As String)
            mliaCodRecebimento = Value
        End Set
    End Property
    Public Property CodGRPS() As Short
        Get
            Return mliaCodGRPS
        End Get
        Set(ByVal Value As Short)
            mliaCodGRPS = Value
        End Set
    End Property
    Public Property CodMaoObra() As String
        Get
            Return mliaCodMaoObra
        End Get
        Set(ByVal Value As String)
            mliaCodMaoObra = Value
        End Set
    End Property
    Public Property CodBancoPgto() As String
        Get
            Return mliaCodBancoPgto
        End Get
        Set(ByVal Value As String)
            mliaCodBancoPgto = Value
        End Set
    End Property
    ''' <summary>
    ''' Kept as text. Salva tests it with IsDate on the INSERT path and with IsDate6 on the UPDATE
    ''' path, so a value that one test accepts and the other rejects is written on one path and
    ''' saved as NULL on the other.
    ''' </summary>
    Public Property DtInicioContrato() As String
        Get
            Return mliaDtInicioContrato
        End Get
        Set(ByVal Value As String)
            mliaDtInicioContrato = Value
        End Set
    End Property
    Public Property DtTerminoContrato() As String
        Get
            Return mliaDtTerminoContrato
        End Get
        Set(ByVal Value As String)
            mliaDtTerminoContrato = Value
        End Set
    End Property
    Public Property DtTermProrrogContr() As String
        Get
            Return mliaDtTermProrrogContr
        End Get
        Set(ByVal Value As String)
            mliaDtTermProrrogContr = Value
        End Set
    End Property
    Public Property CategTrab() As String
        Get
            Return mliaCategTrab
        End Get
        Set(ByVal Value As String)
            mliaCategTrab = Value
        End Set
    End Property
    Public Property ClasseContrib() As String
        Get
            Return mliaClasseContrib
        End Get
        Set(ByVal Value As String)
            mliaClasseContrib = Value
        End Set
    End Property
    Public Property Ocorrencia() As String
        Get
            Return mliaOcorrencia
        End Get
        Set(ByVal Value As String)
            mliaOcorrencia = Value
        End Set
    End Property
    Public Property RAISComissao() As Short
        Get
            Return mliaRAISComissao
        End Get
        Set(ByVal Value As Short)
            mliaRAISComissao = Value
        End Set
    End Property
    Public Property RAISTpVinculo() As String
        Get
            Return mliaRAISTpVinculo
        End Get
        Set(ByVal Value As String)
            mliaRAISTpVinculo = Value
        End Set
    End Property
    Public Property RAISTpAdmissao() As String
        Get
            Return mliaRAISTpAdmissao
        End Get
        Set(ByVal Value As String)
            mliaRAISTpAdmissao = Value
        End Set
    End Property
    Public Property RAISTpSalario() As String
        Get
            Return mliaRAISTpSalario
        End Get
        Set(ByVal Value As String)
            mliaRAISTpSalario = Value
        End Set
    End Property
    Public Property RAISPartcipa() As Short
        Get
            Return mliaRAISPartcipa
        End Get
        Set(ByVal Value As Short)
            mliaRAISPartcipa = Value
        End Set
    End Property
    Public Property RacaCor() As String
        Get
            Return mliaRacaCor
        End Get
        Set(ByVal Value As String)
            mliaRacaCor = Value
        End Set
    End Property
    Public Property FGTSTpAdmissao() As String
        Get
            Return mliaFGTSTpAdmissao
        End Get
        Set(ByVal Value As String)
            mliaFGTSTpAdmissao = Value
        End Set
    End Property
    Public Property FGTSCodBanco() As String
        Get
            Return mliaFGTSCodBanco
        End Get
        Set(ByVal Value As String)
            mliaFGTSCodBanco = Value
        End Set
    End Property
    Public Property CAGEDTpAdmissao() As String
        Get
            Return mliaCAGEDTpAdmissao
        End Get
        Set(ByVal Value As String)
            mliaCAGEDTpAdmissao = Value
        End Set
    End Property
    Public Property TipoAlojamento() As String
        Get
            Return mliaTipoAlojamento
        End Get
        Set(ByVal Value As String)
            mliaTipoAlojamento = Value
        End Set
    End Property
    Public Property CodAlojamento() As String
        Get
            Return mliaCodAlojamento
        End Get
        Set(ByVal Value As String)
            mliaCodAlojamento = Value
        End Set
    End Property
    Public Property CodSubcontratado() As String
        Get
            Return mliaCodSubcontratado
        End Get
        Set(ByVal Value As String)
            mliaCodSubcontratado = Value
        End Set
    End Property
    Public Property EndRua() As String
        Get
            Return mliaEndRua
        End Get
        Set(ByVal Value As String)
            mliaEndRua = Value
        End Set
    End Property
    Public Property EndNumero() As String
        Get
            Return mliaEndNumero
        End Get
        Set(ByVal Value As String)
            mliaEndNumero = Value
        End Set
    End Property
    Public Property EndComplem() As String
        Get
            Return mliaEndComplem
        End Get
        Set(ByVal Value As String)
            mliaEndComplem = Value
        End Set
    End Property
    Public Property EndBairro() As String
        Get
            Return mliaEndBairro
        End Get
        Set(ByVal Value As String)
            mliaEndBairro = Value
        End Set
    End Property
    Public Property EndCidade() As String
        Get
            Return mliaEndCidade
        End Get
        Set(ByVal Value As String)
            mliaEndCidade = Value
        End Set
    End Property
    Public Property EndEstado() As String
        Get
            Return mliaEndEstado
        End Get
        Set(ByVal Value As String)
            mliaEndEstado = Value
        End Set
    End Property
    Public Property EndCEP() As String
        Get
            Return mliaEndCEP
        End Get
        Set(ByVal Value As String)
            mliaEndCEP = Value
        End Set
    End Property
    Public Property Nacionalidade() As String
        Get
            Return mliaNacionalidade
        End Get
        Set(ByVal Value As String)
            mliaNacionalidade = Value
        End Set
    End Property
    Public Property EstadoCivil() As String
        Get
            Return mliaEstadoCivil
        End Get
        Set(ByVal Value As String)
            mliaEstadoCivil = Value
        End Set
    End Property
    Public Property TipoBeneficiario() As String
        Get
            Return mliaTipoBeneficiario
        End Get
        Set(ByVal Value As String)
            mliaTipoBeneficiario = Value
        End Set
    End Property
    Public Property Sexo() As String
        Get
            Return mliaSexo
        End Get
        Set(ByVal Value As String)
            mliaSexo = Value
        End Set
    End Property
    Public Property GrauInstrucao() As String
        Get
            Return mliaGrauInstrucao
        End Get
        Set(ByVal Value As String)
            mliaGrauInstrucao = Value
        End Set
    End Property
    Public Property DiasVlTransp() As Short
        Get
            Return mliaDiasVlTransp
        End Get
        Set(ByVal Value As Short)
            mliaDiasVlTransp = Value
        End Set
    End Property

    'Propriedades locais relacionadas a banco de dados
    Public Property BD() As ADODB.Connection
        Get
            BD = mvarCn
        End Get
        Set(ByVal vData As ADODB.Connection)
            ' Stores the caller's connection without opening, testing or closing it. Replacing it
            ' leaves any recordset from an earlier MontaSet in mvarDset as it was, so LeProximo
            ' keeps reading rows fetched through the previous connection.
            mvarCn = vData
            mvarTotalSet = True
        End Set
    End Property
    'Métodos para operação no Banco de Dados
    Public ReadOnly Property Retorno() As Short
        Get
            ' Every public operation writes this, with two exceptions in BuscaChave. When
            ' TipoBanco is missing, or when its query raises an error, Retorno keeps the value
            ' from the previous call, so in those cases the Boolean that BuscaChave returns is the
            ' result to check.
            Retorno = mvarRetorno
        End Get
    End Property
    Public WriteOnly Property TotalSet() As Boolean
        Set(ByVal Value As Boolean)
            mvarTotalSet = Value
        End Set
    End Property
    ''' <summary>
    ''' Set before MontaSet and Salva. It decides whether the extra contratação columns are read and
    ''' written, and it defaults to 0.
    ''' </summary>
    Public WriteOnly Property OrigemLoteInfAdm() As Short
        Set(ByVal Value As Short)
            ' Stored as given, with no range check. Values such as 2 or -1 reach Salva and
            ' sMoveDados, which test only for 0 and 1.
            mvarOrigemLoteInfAdm = Value
        End Set
    End Property
    ''' <summary>
    ''' Must be set to something other than -1 before MontaSet or BuscaChave. It is also passed to
    ''' CR_FormatDataEdit for every date literal.
    ''' </summary>
    Public WriteOnly Property TipoBanco() As Short
        Set(ByVal Value As Short)
            ' Only the value -1 is refused, and only by MontaSet and BuscaChave. Salva and Exclui
            ' never check it.
            mvarTipoBanco = Value
        End Set
    End Property
    Public WriteOnly Property OrdemSet() As Short
        Set(ByVal Value As Short)
            mvarOrdemSet = Value
        End Set
    End Property
    ''' <summary>
    ''' Loads the row for the current CodLote. After the two guards it drops any recordset from an
    ''' earlier call and runs SELECT * on liaCodLote. If a row comes back, sMoveDados copies it into
    ''' the fields, and that is what sets Retorno 0. MontaSet does not touch mvarBuscaChave, so
    ''' loading a row does not by itself allow Salva.
    ''' </summary>
    Public Sub MontaSet()
        Dim dSQL As String = ""
        '   ON   -   Erros desviados para rotina de tratamento
        If mvarCn Is Nothing Then
            ' A missing prerequisite is reported with a message box and Retorno 2, not with an
            ' exception. These exits come before On Error is set, so they never pass through
            ' TrataErro.
            VBLibrary.VB6Methods.MsgBox6("oLoteInfoAdm:Banco de Dados não informado!", CType(MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, MsgBoxStyle), "Método: MontaSet")
            Me.mvarRetorno = 2
            Exit Sub
        End If

        ' The SELECT below does not use TipoBanco, yet MontaSet still refuses to run while it
        ' holds the initial -1.
        If mvarTipoBanco = -1 Then
            VBLibrary.VB6Methods.MsgBox6("oLoteInfoAdm:Tipo do Banco de Dados não informado!", CType(MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, MsgBoxStyle), "Método: MontaSet")
            Me.mvarRetorno = 2
            Exit Sub
        End If


        On Error GoTo TrataErro
        'variavel dynaset
        If mvarDset IsNot Nothing Then
            Me.mvarDset.Close()
            Me.mvarDset = Nothing
        End If
        ' mvarBDEsquema is prepended directly to the table name, so any value it holds must end in
        ' its own separator.
        dSQL = "SELECT * FROM " & Me.mvarBDEsquema & "LOTE_INFO_ADM"
        dSQL = dSQL & " WHERE "
        ' For a CodLote of L'01 this line produces liaCodLote ='L''01', so a quote inside the key
        ' cannot end the literal early.
        dSQL = dSQL & " liaCodLote ='" & Replace(Me.mliaCodLote, "'", "''") & "'"

        ' If Execute raises an error, mvarDset stays Nothing because it was cleared above. A later
        ' LeProximo then returns 1 instead of reading old rows.
        Me.mvarDset = Me.mvarCn.Execute(dSQL, , 0)

        ' When no row matches, Retorno is 1 and the properties keep the values they held before
        ' the call.
        If Me.mvarDset.EOF Then
            ' Chave não encontrada
            VBLibrary.VB6Methods.MsgBox6("Lote Inexistente: " & dSQL, CType(MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, MsgBoxStyle), "Método: MontaSet")
            ' The recordset stays open at EOF, so a following LeProximo also reports 1.
            Me.mvarRetorno = 1
            Exit Sub
        End If
        ' Only the current row is loaded. LeProximo advances through any further rows the query
        ' returned.
        sMoveDados()
        Exit Sub

TrataErro:
        CR77Lib.oErr.CR_TrataErros(CInt(Err.Number), Err.Description, 0, "Método: MontaSet")
        mvarRetorno = 2
        Exit Sub
    End Sub
    ''' <summary>
    ''' Checks whether CodLote already exists and enables Salva. It runs the same SELECT as MontaSet
    ''' on a local recordset, so neither the properties nor the MontaSet cursor change. On success
    ''' it stores the answer in mvarChaveExiste and sets mvarBuscaChave, and Salva later uses both
    ''' to choose between INSERT and UPDATE.
    ''' </summary>
    Public Function BuscaChave() As Boolean
        'Método que verifica se a chave primária existe
        'Se ela existir seta mvarRetorno com valor 1, Caso Contrário, seta 0
        Dim dSql As String = ""
        Dim dset As ADODB.Recordset
        ' Without TipoBanco this returns False and leaves mvarBuscaChave and mvarChaveExiste as
        ' they were. A following Salva then acts on the flags from an earlier call, if there was
        ' one.
        If mvarTipoBanco = -1 Then
            VBLibrary.VB6Methods.MsgBox6("oLoteInfoAdm:Tipo do Banco de Dados não informado!", CType(MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, MsgBoxStyle), "Método: BuscaChave")
            Exit Function
        End If

        On Error GoTo TrataErro
        ' Built exactly as in MontaSet, so for a given CodLote both methods look at the same row.
        dSql = "SELECT * FROM " & Me.mvarBDEsquema & "LOTE_INFO_ADM"
        dSql = dSql & " WHERE "
        dSql = dSql & " liaCodLote ='" & Replace(Me.mliaCodLote, "'", "''") & "'"

        ' mvarCn is not checked here. A Nothing connection raises an error that ends in TrataErro.
        dset = Me.mvarCn.Execute(dSql, , 0)

        ' Only the presence of a row matters. The fields are never read, and the recordset is
        ' closed below.
        If dset.EOF Then
            ' Chave não encontrada
            mvarRetorno = 0
            mvarChaveExiste = False
            BuscaChave = False
        Else
            mvarRetorno = 1
            mvarChaveExiste = True
            BuscaChave = True
        End If
        ' Reached only when the query succeeded, so this flag means that mvarChaveExiste reflects
        ' the table for the CodLote used in this call.
        mvarBuscaChave = True

        ' Skips the handler, so the normal path and the error path end in the same cleanup.
        GoTo TerminaFuncao

TrataErro:
        CR77Lib.oErr.CR_TrataErros(CInt(Err.Number), Err.Description, 0, "Método: BuscaChave")
        ' Clearing mvarBuscaChave makes a following Salva refuse with Retorno 2 instead of acting
        ' on an unknown key state.
        mvarBuscaChave = False
        BuscaChave = False
        'quando o erro ocorrer no testaChave, não houve testeChave entao contaFK é falso (não há FK)
        Resume TerminaFuncao

TerminaFuncao:
        ' dset is still Nothing if the query itself failed, hence the test before Close.
        If dset IsNot Nothing Then dset.Close()
        ' Releasing the local reference after Close leaves mvarDset and the connection as they
        ' were before the call.
        dset = Nothing
    End Function
    ''' <summary>
    ''' Writes the fields to LOTE_INFO_ADM as an INSERT or an UPDATE, chosen from pModo and the key
    ''' state that BuscaChave found. Every value is joined into one SQL string and run on the
    ''' connection. Nothing is read back, and the call leaves the properties unchanged.
    ''' </summary>
    Public Sub Salva(ByVal pModo As Short)
        'Salva os dados da classe no banco de dados
        Dim dSql As String = ""
        ' Set only by the two matching combinations of pModo and key state, because the mismatches
        ' exit before any SQL is built.
        Dim iModo As Short                              'modo de execução (1-inclusao 0-alteração)
        ' Text form of the supervisor code. It is built separately because -1 must become the word
        ' NULL while any other value stays as digits.
        Dim iliaCodPessoaSuperv As String

        ' Salva relies on mvarChaveExiste from the last BuscaChave. If CodLote changes afterwards,
        ' BuscaChave must run again, or the insert/update choice is made for the old key.
        If Not mvarBuscaChave Then
            VBLibrary.VB6Methods.MsgBox6("oLoteInfoAdm:Método BuscaChave não executado!", CType(MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, MsgBoxStyle), "Método: Salva")
            mvarRetorno = 2
            Exit Sub
        End If

        'ON   -   Erros desviados para rotina de tratamento
        On Error GoTo TrataErro
        ' pModo 1 means insert and any other value means update. A missing key with insert
        ' inserts, and a found key with update updates. The two mismatches return 45 or 15 without
        ' touching the database.
        If Not mvarChaveExiste Then
            ' Example: if BuscaChave found no row, Salva(1) inserts and Salva(0) or Salva(2)
            ' returns 45. If it found the row, Salva(1) returns 15 and Salva(0) updates.
            If pModo = 1 Then
                iModo = 1     'modo de execução (1-inclusao 0-alteração)
            Else
                'se a chave nao existe e o modo é alteração, ERRO, não há o que alterar
                mvarRetorno = 45
                Exit Sub
            End If
        Else
            If pModo = 1 Then
                'se a chave já existe e o modo é inclusao, ERRO, não pode incluir (colisao de chave)
                mvarRetorno = 15
                Exit Sub
            Else
                iModo = 0
            End If
        End If
        'comando sql para insert ou update
        If iModo = 1 Then
            'comando sql para inserir os dados
            dSql = "INSERT INTO " & Me.mvarBDEsquema & "LOTE_INFO_ADM("
            ' The 51 fixed column names start here. With the supervisor column the INSERT names 52
            ' columns when OrigemLoteInfAdm is 0 and 60 otherwise, and the VALUES list below must
            ' yield the same count.
            dSql = dSql & "liaCodLote,"
            dSql = dSql & "liaDenomLote,"
            dSql = dSql & "liaCodEmpresa,"
            dSql = dSql & "liaNroFilial,"
            dSql = dSql & "liaCodlotacao,"
            dSql = dSql & "liaGeraHistLot,"
            dSql = dSql & "liaTipoPessoa,"
            dSql = dSql & "liaCodSindicato,"
            dSql = dSql & "liaCodHorario,"
            dSql = dSql & "liaCodCargo,"
            dSql = dSql & "liaIdEnqTab,"
            dSql = dSql & "liaCodTabSalarial,"
            dSql = dSql & "liaDtVigTabSal,"
            dSql = dSql & "liaNivelSalarial,"
            dSql = dSql & "liaCodClasse,"
            dSql = dSql & "liaValorSalario,"
            dSql = dSql & "liaMotivoHistSalario,"
            dSql = dSql & "liaTipoContrato,"
            dSql = dSql & "liaMotivoContrato,"
            dSql = dSql & "liaTipoSalario,"
            dSql = dSql & "liaCodRecebimento,"
            dSql = dSql & "liaCodGRPS,"
            dSql = dSql & "liaCodMaoObra,"
            dSql = dSql & "liaCodBancoPgto,"
            dSql = dSql & "liaDtInicioContrato,"
            dSql = dSql & "liaDtTerminoContrato,"
            dSql = dSql & "liaCategTrab,"
            dSql = dSql & "liaClasseContrib,"
            dSql = dSql & "liaOcorrencia,"
            dSql = dSql & "liaRAISComissao,"
            dSql = dSql & "liaRAISTpVinculo,"
            dSql = dSql & "liaRAISTpAdmissao,"
            dSql = dSql & "liaRAISTpSalario,"
            dSql = dSql & "liaRAISPartcipa,"
            dSql = dSql & "liaRacaCor,"
            dSql = dSql & "liaFGTSTpAdmissao,"
            dSql = dSql & "liaFGTSCodBanco,"
            dSql = dSql & "liaCAGEDTpAdmissao,"
            dSql = dSql & "liaEndRua,"
            dSql = dSql & "liaEndNumero,"
            dSql = dSql & "liaEndComplem,"
            dSql = dSql & "liaEndBairro,"
            dSql = dSql & "liaEndCidade,"
            dSql = dSql & "liaEndEstado,"
            dSql = dSql & "liaEndCEP,"
            dSql = dSql & "liaNacionalidade,"
            dSql = dSql & "liaEstadoCivil,"
            dSql = dSql & "liaSexo,"
            dSql = dSql & "liaGrauInstrucao,"
            dSql = dSql & "liaDiasVlTransp,"
            dSql = dSql & "liaNroPontosBeneficio,"

            ' The column list and the VALUES list are built in the same order and must stay
            ' aligned. A column added here needs its value at the same position below, under the
            ' same OrigemLoteInfAdm branch.
            If mvarOrigemLoteInfAdm = 0 Then
                ' Each branch adds the closing parenthesis of the column list itself, so both
                ' branches must end the list on their own.
                dSql = dSql & "liaCodPessoaSuperv" & ")"
            Else
                dSql = dSql & "liaCodPessoaSuperv,"
                dSql = dSql & "liaTipoBeneficiario,"
                dSql = dSql & "liaDtTermProrrogContr,"
                dSql = dSql & "liaRequisVaga,"
                dSql = dSql & "liaDireitoBaixada,"
                dSql = dSql & "liaAlojar,"
                dSql = dSql & "liaTipoAlojamento,"
                ' This line names two columns, which brings the extra names to eight. They line up
                ' with the eight values written in the same branch below.
                dSql = dSql & "liaCodAlojamento, liaCodSubcontratado" & ")"
            End If

            dSql = dSql & " VALUES ("
            ' Every value is embedded in the SQL text. Single quotes are doubled (a'b becomes
            ' a''b) so the literal is not cut short. The name, lotação and address text fields go
            ' through CR_fCheckTexto instead of Replace.
            dSql = dSql & "'" & Replace(Me.mliaCodLote, "'", "''") & "',"
            dSql = dSql & "'" & CR77Lib.oLib.CR_fCheckTexto(Me.mliaDenomLote) & "',"
            dSql = dSql & "'" & Replace(Me.mliaCodEmpresa, "'", "''") & "',"
            ' Numbers go in unquoted through CStr. A Short always formats as plain digits with an
            ' optional minus sign, so the culture does not affect it here, unlike the salary
            ' below.
            dSql = dSql & CStr(Me.mliaNroFilial) & ","
            dSql = dSql & "'" & CR77Lib.oLib.CR_fCheckTexto(Me.mliaCodlotacao) & "',"
            dSql = dSql & "'" & Replace(Me.mliaGeraHistLot, "'", "''") & "',"
            dSql = dSql & "'" & Replace(Me.mliaTipoPessoa, "'", "''") & "',"
            dSql = dSql & "'" & Replace(Me.mliaCodSindicato, "'", "''") & "',"
            dSql = dSql & "'" & Replace(Me.mliaCodHorario, "'", "''") & "',"
            dSql = dSql & "'" & Replace(Me.mliaCodCargo, "'", "''") & "',"
            dSql = dSql & CStr(Me.mliaIdEnqTab) & ","
            dSql = dSql & "'" & Replace(Me.mliaCodTabSalarial, "'", "''") & "',"
            ' Any text IsDate cannot parse, including "" and an unset string, is stored as NULL
            ' instead of failing the insert.
            If Not IsDate(Me.mliaDtVigTabSal) Then
                dSql = dSql & "NULL,"
            Else
                ' The helper receives the text and the database type, and its output is appended
                ' as it is. No quotes are added here, so any quoting of the date comes from what
                ' the helper returns.
                dSql = dSql & CR77Lib.oLib.CR_FormatDataEdit(Me.mliaDtVigTabSal, Me.mvarTipoBanco, "") & ","
            End If
            dSql = dSql & CStr(Me.mliaNivelSalarial) & ","
            dSql = dSql & "'" & Replace(Me.mliaCodClasse, "'", "''") & "',"
            ' CStr formats the Double with the current culture's decimal separator before it goes
            ' through CR_DesformatVlr into the SQL text. For example, 1234.5 becomes "1234,5"
            ' under a comma-decimal culture.
            dSql = dSql & CR77Lib.oLib.CR_DesformatVlr(CStr(Me.mliaValorSalario)) & ","
            dSql = dSql & "'" & Replace(Me.mliaMotivoHistSalario, "'", "''") & "',"
            dSql = dSql & "'" & Replace(Me.mliaTipoContrato, "'", "''") & "',"
            dSql = dSql & "'" & Replace(Me.mliaMotivoContrato, "'", "''") & "',"
            dSql = dSql & "'" & Replace(Me.mliaTipoSalario, "'", "''") & "',"
            dSql = dSql & "'" & Replace(Me.mliaCodRecebimento, "'", "''") & "',"
            dSql = dSql & CStr(Me.mliaCodGRPS) & ","
            dSql = dSql & "'" & Replace(Me.mliaCodMaoObra, "'", "''") & "',"
            dSql = dSql & "'" & Replace(Me.mliaCodBancoPgto, "'", "''") & "',"

            ' The start and end dates are checked separately and never compared. An end date can
            ' therefore be stored with a NULL start date, or with an earlier date than the start.
            If Not IsDate(Me.mliaDtInicioContrato) Then
                dSql = dSql & "NULL,"
            Else
                dSql = dSql & CR77Lib.oLib.CR_FormatDataEdit(Me.mliaDtInicioContrato, Me.mvarTipoBanco, "") & ","
            End If

            If Not IsDate(Me.mliaDtTerminoContrato) Then
                dSql = dSql & "NULL,"
            Else
                dSql = dSql & CR77Lib.oLib.CR_FormatDataEdit(Me.mliaDtTerminoContrato, Me.mvarTipoBanco, "") & ","
            End If

            dSql = dSql & "'" & Replace(Me.mliaCategTrab, "'", "''") & "',"
            dSql = dSql & "'" & Replace(Me.mliaClasseContrib, "'", "''") & "',"
            dSql = dSql & "'" & Replace(Me.mliaOcorrencia, "'", "''") & "',"
            dSql = dSql & CStr(Me.mliaRAISComissao) & ","
            dSql = dSql & "'" & Replace(Me.mliaRAISTpVinculo, "'", "''") & "',"
            dSql = dSql & "'" & Replace(Me.mliaRAISTpAdmissao, "'", "''") & "',"
            dSql = dSql & "'" & Replace(Me.mliaRAISTpSalario, "'", "''") & "',"
            dSql = dSql & CStr(Me.mliaRAISPartcipa) & ","
            dSql = dSql & "'" & Replace(Me.mliaRacaCor, "'", "''") & "',"
            dSql = dSql & "'" & Replace(Me.mliaFGTSTpAdmissao, "'", "''") & "',"
            dSql = dSql & "'" & Replace(Me.mliaFGTSCodBanco, "'", "''") & "',"
            dSql = dSql & "'" & Replace(Me.mliaCAGEDTpAdmissao, "'", "''") & "',"
            dSql = dSql & "'" & CR77Lib.oLib.CR_fCheckTexto(Me.mliaEndRua) & "',"
            dSql = dSql & "'" & Replace(Me.mliaEndNumero, "'", "''") & "',"
            dSql = dSql & "'" & Replace(Me.mliaEndComplem, "'", "''") & "',"
            dSql = dSql & "'" & CR77Lib.oLib.CR_fCheckTexto(Me.mliaEndBairro) & "',"
            dSql = dSql & "'" & CR77Lib.oLib.CR_fCheckTexto(Me.mliaEndCidade) & "',"
            dSql = dSql & "'" & Replace(Me.mliaEndEstado, "'", "''") & "',"
            dSql = dSql & "'" & Replace(Me.mliaEndCEP, "'", "''") & "',"
            dSql = dSql & "'" & Replace(Me.mliaNacionalidade, "'", "''") & "',"
            dSql = dSql & "'" & Replace(Me.mliaEstadoCivil, "'", "''") & "',"
            dSql = dSql & "'" & Replace(Me.mliaSexo, "'", "''") & "',"
            dSql = dSql & "'" & Replace(Me.mliaGrauInstrucao, "'", "''") & "',"
            dSql = dSql & CStr(Me.mliaDiasVlTransp) & ","
            dSql = dSql & CStr(Me.mliaNroPontosBeneficio) & ","
            If IsNothing(Me.mliaCodPessoaSuperv) Then
                iliaCodPessoaSuperv = "NULL"
            Else
                ' CStr of an Integer gives plain digits, so 4711 becomes "4711" and goes into
                ' VALUES unquoted.
                iliaCodPessoaSuperv = CStr(Me.mliaCodPessoaSuperv)
            End If
            ' -1 is written as NULL. Any other value, 0 included, is written as a number.
            If iliaCodPessoaSuperv = "-1" Then
                iliaCodPessoaSuperv = "NULL"
            End If

            ' Any OrigemLoteInfAdm other than 0 writes the eight extra columns. sMoveDados reads
            ' them back only when it is exactly 1.
            If mvarOrigemLoteInfAdm = 0 Then
                ' When OrigemLoteInfAdm is 0, VALUES closes after the supervisor code, matching
                ' the 52-column list.
                dSql = dSql & iliaCodPessoaSuperv & ")"
            Else
                ' The eight contratação values follow in the same order as their column names
                ' above: TipoBeneficiario, DtTermProrrogContr, RequisVaga, DireitoBaixada, Alojar,
                ' TipoAlojamento, CodAlojamento, CodSubcontratado.
                dSql = dSql & iliaCodPessoaSuperv & ","
                dSql = dSql & "'" & Replace(Me.mliaTipoBeneficiario, "'", "''") & "',"

                ' Same NULL rule as the other dates, tested with IsDate on this INSERT path.
                If Not IsDate(Me.mliaDtTermProrrogContr) Then
                    dSql = dSql & "NULL,"
                Else
                    dSql = dSql & CR77Lib.oLib.CR_FormatDataEdit(Me.mliaDtTermProrrogContr, Me.mvarTipoBanco, "") & ","
                End If

                dSql = dSql & CStr(Me.mliaRequisVaga) & ","
                dSql = dSql & CStr(Me.mliaDireitoBaixada) & ","
                dSql = dSql & CStr(Me.mliaAlojar) & ","
                dSql = dSql & "'" & Replace(Me.mliaTipoAlojamento, "'", "''") & "',"
                dSql = dSql & "'" & Replace(Me.mliaCodAlojamento, "'", "''") & "',"
                ' The last value carries the closing parenthesis instead of a comma.
                dSql = dSql & "'" & Replace(Me.mliaCodSubcontratado, "'", "''") & "')"
            End If
        Else
            'comando sql para atualizar os dados
            'Importante:Apenas os campos alteráveis podem ser colocados, no caso
            'os campos chaves não podem fazer parte do SET do dSql
            dSql = "UPDATE " & Me.mvarBDEsquema & "LOTE_INFO_ADM SET "
            ' The SET list leaves out liaCodLote, and the key appears only in WHERE, so an UPDATE
            ' can never move a row to another lote.
            dSql = dSql & "liaDenomLote ='" & CR77Lib.oLib.CR_fCheckTexto(Me.mliaDenomLote) & "',"
            dSql = dSql & "liaCodEmpresa ='" & Replace(Me.mliaCodEmpresa, "'", "''") & "',"
            ' Short values are joined with & here instead of CStr, and the text produced is the
            ' same digits as on the INSERT path.
            dSql = dSql & "liaNroFilial = " & Me.mliaNroFilial & ","
            dSql = dSql & "liaCodlotacao ='" & CR77Lib.oLib.CR_fCheckTexto(Me.mliaCodlotacao) & "',"
            dSql = dSql & "liaGeraHistLot ='" & Replace(Me.mliaGeraHistLot, "'", "''") & "',"
            dSql = dSql & "liaTipoPessoa ='" & Replace(Me.mliaTipoPessoa, "'", "''") & "',"
            dSql = dSql & "liaCodSindicato ='" & Replace(Me.mliaCodSindicato, "'", "''") & "',"
            dSql = dSql & "liaCodHorario = '" & Replace(Me.mliaCodHorario, "'", "''") & "',"
            dSql = dSql & "liaCodCargo = '" & Replace(Me.mliaCodCargo, "'", "''") & "',"
            dSql = dSql & "liaIdEnqTab = " & Me.mliaIdEnqTab & ","
            dSql = dSql & "liaCodTabSalarial ='" & Replace(Me.mliaCodTabSalarial, "'", "''") & "',"

            ' The update path tests dates with IsDate6 rather than IsDate. Text it rejects is
            ' stored as NULL.
            If Not VBLibrary.VB6Methods.IsDate6(Me.mliaDtVigTabSal) Then
                dSql = dSql & "liaDtVigTabSal = NULL,"
            Else
                dSql = dSql & "liaDtVigTabSal = " & CR77Lib.oLib.CR_FormatDataEdit(Me.mliaDtVigTabSal, Me.mvarTipoBanco, "") & ","
            End If

            dSql = dSql & "liaNivelSalarial = " & Me.mliaNivelSalarial & ","
            dSql = dSql & "liaCodClasse = '" & Replace(Me.mliaCodClasse, "'", "''") & "',"
            dSql = dSql & "liaValorSalario = " & CR77Lib.oLib.CR_DesformatVlr(CStr(Me.mliaValorSalario)) & ","
            dSql = dSql & "liaMotivoHistSalario ='" & Replace(Me.mliaMotivoHistSalario, "'", "''") & "',"
            dSql = dSql & "liaTipoContrato ='" & Replace(Me.mliaTipoContrato, "'", "''") & "',"
            dSql = dSql & "liaMotivoContrato ='" & Replace(Me.mliaMotivoContrato, "'", "''") & "',"
            dSql = dSql & "liaTipoSalario ='" & Replace(Me.mliaTipoSalario, "'", "''") & "',"
            dSql = dSql & "liaCodRecebimento ='" & Replace(Me.mliaCodRecebimento, "'", "''") & "',"
            dSql = dSql & "liaCodGRPS = " & Me.mliaCodGRPS & ","
            dSql = dSql & "liaCodMaoObra ='" & Replace(Me.mliaCodMaoObra, "'", "''") & "',"
            dSql = dSql & "liaCodBancoPgto ='" & Replace(Me.mliaCodBancoPgto, "'", "''") & "',"

            If Not VBLibrary.VB6Methods.IsDate6(Me.mliaDtInicioContrato) Then
                dSql = dSql & "liaDtInicioContrato = NULL,"
            Else
                dSql = dSql & "liaDtInicioContrato = " & CR77Lib.oLib.CR_FormatDataEdit(Me.mliaDtInicioContrato, Me.mvarTipoBanco, "") & ","
            End If

            If Not VBLibrary.VB6Methods.IsDate6(Me.mliaDtTerminoContrato) Then
                dSql = dSql & "liaDtTerminoContrato = NULL,"
            Else
                dSql = dSql & "liaDtTerminoContrato = " & CR77Lib.oLib.CR_FormatDataEdit(Me.mliaDtTerminoContrato, Me.mvarTipoBanco, "") & ","
            End If

            dSql = dSql & "liaCategTrab ='" & Replace(Me.mliaCategTrab, "'", "''") & "',"
            dSql = dSql & "liaClasseContrib ='" & Replace(Me.mliaClasseContrib, "'", "''") & "',"
            dSql = dSql & "liaOcorrencia ='" & Replace(Me.mliaOcorrencia, "'", "''") & "',"
            dSql = dSql & "liaRAISComissao = " & Me.mliaRAISComissao & ","
            dSql = dSql & "liaRAISTpVinculo ='" & Replace(Me.mliaRAISTpVinculo, "'", "''") & "',"
            dSql = dSql & "liaRAISTpAdmissao ='" & Replace(Me.mliaRAISTpAdmissao, "'", "''") & "',"
            dSql = dSql & "liaRAISTpSalario ='" & Replace(Me.mliaRAISTpSalario, "'", "''") & "',"
            dSql = dSql & "liaRAISPartcipa = " & Me.mliaRAISPartcipa & ","
            dSql = dSql & "liaRacaCor ='" & Replace(Me.mliaRacaCor, "'", "''") & "',"
            dSql = dSql & "liaFGTSTpAdmissao ='" & Replace(Me.mliaFGTSTpAdmissao, "'", "''") & "',"
            dSql = dSql & "liaFGTSCodBanco ='" & Replace(Me.mliaFGTSCodBanco, "'", "''") & "',"
            dSql = dSql & "liaCAGEDTpAdmissao ='" & Replace(Me.mliaCAGEDTpAdmissao, "'", "''") & "',"
            dSql = dSql & "liaEndRua ='" & CR77Lib.oLib.CR_fCheckTexto(Me.mliaEndRua) & "',"
            dSql = dSql & "liaEndNumero ='" & Replace(Me.mliaEndNumero, "'", "''") & "',"
            dSql = dSql & "liaEndComplem ='" & Replace(Me.mliaEndComplem, "'", "''") & "',"
            dSql = dSql & "liaEndBairro ='" & CR77Lib.oLib.CR_fCheckTexto(Me.mliaEndBairro) & "',"
            dSql = dSql & "liaEndCidade ='" & CR77Lib.oLib.CR_fCheckTexto(Me.mliaEndCidade) & "',"
            dSql = dSql & "liaEndEstado ='" & Replace(Me.mliaEndEstado, "'", "''") & "',"
            dSql = dSql & "liaEndCEP ='" & Replace(Me.mliaEndCEP, "'", "''") & "',"
            dSql = dSql & "liaNacionalidade ='" & Replace(Me.mliaNacionalidade, "'", "''") & "',"
            dSql = dSql & "liaEstadoCivil ='" & Replace(Me.mliaEstadoCivil, "'", "''") & "',"
            dSql = dSql & "liaSexo ='" & Replace(Me.mliaSexo, "'", "''") & "',"
            dSql = dSql & "liaGrauInstrucao ='" & Replace(Me.mliaGrauInstrucao, "'", "''") & "',"
            dSql = dSql & "liaDiasVlTransp = " & Me.mliaDiasVlTransp & ","
            dSql = dSql & "liaNroPontosBeneficio = " & Me.mliaNroPontosBeneficio & ","

            If IsNothing(Me.mliaCodPessoaSuperv) Then
                iliaCodPessoaSuperv = "NULL"
            Else
                iliaCodPessoaSuperv = CStr(Me.mliaCodPessoaSuperv)
            End If
            If iliaCodPessoaSuperv = "-1" Then
                iliaCodPessoaSuperv = "NULL"
            End If

            ' With OrigemLoteInfAdm 0 this is the last SET item, so it carries no trailing comma
            ' before WHERE. The other branch ends on liaCodSubcontratado without a comma for the
            ' same reason.
            If mvarOrigemLoteInfAdm = 0 Then
                dSql = dSql & "liaCodPessoaSuperv = " & iliaCodPessoaSuperv
            Else
                dSql = dSql & "liaCodPessoaSuperv = " & iliaCodPessoaSuperv & ","
                dSql = dSql & "liaTipoBeneficiario ='" & Replace(Me.mliaTipoBeneficiario, "'", "''") & "',"

                If Not VBLibrary.VB6Methods.IsDate6(Me.mliaDtTermProrrogContr) Then
                    dSql = dSql & "liaDtTermProrrogContr = NULL,"
                Else
                    dSql = dSql & "liaDtTermProrrogContr = " & CR77Lib.oLib.CR_FormatDataEdit(Me.mliaDtTermProrrogContr, Me.mvarTipoBanco, "") & ","
                End If

                dSql = dSql & "liaRequisVaga = " & CStr(Me.mliaRequisVaga) & ","
                dSql = dSql & "liaDireitoBaixada = " & CStr(Me.mliaDireitoBaixada) & ","
                dSql = dSql & "liaAlojar = " & CStr(Me.mliaAlojar) & ","
                dSql = dSql & "liaTipoAlojamento ='" & Replace(Me.mliaTipoAlojamento, "'", "''") & "',"
                dSql = dSql & "liaCodAlojamento ='" & Replace(Me.mliaCodAlojamento, "'", "''") & "',"
                dSql = dSql & "liaCodSubcontratado ='" & Replace(Me.mliaCodSubcontratado, "'", "''") & "'"
            End If
            dSql = dSql & " WHERE "
            dSql = dSql & " liaCodLote ='" & Replace(Me.mliaCodLote, "'", "''") & "'"
        End If

        ' The affected-row count is not read, so Retorno 0 only means that no error was raised.
        Me.mvarCn.Execute(dSql)
        ' Salva resets neither mvarBuscaChave nor mvarChaveExiste. After a successful INSERT, a
        ' second Salva(1) with no new BuscaChave still sees the key as missing and builds another
        ' INSERT for the same key.
        mvarRetorno = 0

TerminaFuncao:
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(CInt(Err.Number), Err.Description, 0, "Método: Salva")
        mvarRetorno = 2
        ' Resume TerminaFuncao clears the error and leaves through the Exit Sub at that label.
        Resume TerminaFuncao
        Resume
    End Sub
    ''' <summary>
    ''' Copies the current row of mvarDset into the fields, one column at a time in a fixed order.
    ''' NULL becomes "" for text and dates, 0 for numbers and -1 for the supervisor. MontaSet calls
    ''' it for the first row and LeProximo for each later row, and it is the only code that sets
    ''' Retorno 0 after a read.
    ''' </summary>
    Private Sub sMoveDados()
        'Carrega valores das variaveis de instância com valores dos campos no dynaset
        On Error GoTo TrataErro
        ' Progress marker for the field reads, so that TrataErro can report which column failed.
        Dim iLinha As Short = 0

        If Me.mvarDset Is Nothing Then
            VBLibrary.VB6Methods.MsgBox6("Lote Inexistente 1: ", CType(MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, MsgBoxStyle), "Método: MontaSet")
            Me.mvarRetorno = 1
            Exit Sub
        End If

        If Me.mvarDset.EOF Then
            Me.mvarRetorno = 1
            ' Chave não encontrada
            VBLibrary.VB6Methods.MsgBox6("Lote Inexistente 2: ", CType(MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, MsgBoxStyle), "Método: MontaSet")
            Exit Sub
        End If
        ' iLinha records which field was being read, and its value appears in the error message.
        ' Numbers follow field order, with 91 for liaCodCargo between 9 and 10, and 51 covering
        ' all the extra contratação fields.
        iLinha = 1
        ' Each column is looked up by name on every access. A name missing from the SELECT *
        ' result raises an error, which stops the load at the current iLinha.
        If IsDBNull(mvarDset.Fields("liaCodLote").Value) Then
            mliaCodLote = ""
        Else
            mliaCodLote = mvarDset.Fields("liaCodLote").Value
        End If
        iLinha = 2
        If IsDBNull(mvarDset.Fields("liaDenomLote").Value) Then
            mliaDenomLote = ""
        Else
            mliaDenomLote = mvarDset.Fields("liaDenomLote").Value
        End If
        iLinha = 3
        If IsDBNull(mvarDset.Fields("liaCodEmpresa").Value) Then
            mliaCodEmpresa = ""
        Else
            mliaCodEmpresa = mvarDset.Fields("liaCodEmpresa").Value
        End If
        iLinha = 4
        ' Numeric columns are assigned to Short fields by implicit conversion. A stored value
        ' outside -32768..32767 raises an overflow that lands in TrataErro with the current
        ' iLinha.
        If IsDBNull(mvarDset.Fields("liaNroFilial").Value) Then
            mliaNroFilial = 0
        Else
            mliaNroFilial = mvarDset.Fields("liaNroFilial").Value
        End If
        iLinha = 5
        If IsDBNull(mvarDset.Fields("liaCodlotacao").Value) Then
            mliaCodlotacao = ""
        Else
            mliaCodlotacao = mvarDset.Fields("liaCodlotacao").Value
        End If
        iLinha = 6
        If IsDBNull(mvarDset.Fields("liaGeraHistLot").Value) Then
            mliaGeraHistLot = ""
        Else
            mliaGeraHistLot = mvarDset.Fields("liaGeraHistLot").Value
        End If
        iLinha = 7
        If IsDBNull(mvarDset.Fields("liaTipoPessoa").Value) Then
            mliaTipoPessoa = ""
        Else
            mliaTipoPessoa = mvarDset.Fields("liaTipoPessoa").Value
        End If
        iLinha = 8
        If IsDBNull(mvarDset.Fields("liaCodSindicato").Value) Then
            mliaCodSindicato = ""
        Else
            mliaCodSindicato = mvarDset.Fields("liaCodSindicato").Value
        End If
        iLinha = 9
        If IsDBNull(mvarDset.Fields("liaCodHorario").Value) Then
            mliaCodHorario = ""
        Else
            mliaCodHorario = mvarDset.Fields("liaCodHorario").Value
        End If
        iLinha = 91
        If IsDBNull(mvarDset.Fields("liaCodCargo").Value) Then
            mliaCodCargo = ""
        Else
            mliaCodCargo = mvarDset.Fields("liaCodCargo").Value
        End If
        iLinha = 10
        If IsDBNull(mvarDset.Fields("liaIdEnqTab").Value) Then
            mliaIdEnqTab = 0
        Else
            mliaIdEnqTab = mvarDset.Fields("liaIdEnqTab").Value
        End If
        iLinha = 11
        If IsDBNull(mvarDset.Fields("liaCodTabSalarial").Value) Then
            mliaCodTabSalarial = ""
        Else
            mliaCodTabSalarial = mvarDset.Fields("liaCodTabSalarial").Value
        End If
        iLinha = 12
        ' A date column becomes a String in the current culture's format, and Salva parses it back
        ' with IsDate. Load and save therefore need to run under the same culture.
        If IsDBNull(mvarDset.Fields("liaDtVigTabSal").Value) Then
            mliaDtVigTabSal = ""
        Else
            mliaDtVigTabSal = mvarDset.Fields("liaDtVigTabSal").Value
        End If
        iLinha = 13
        If IsDBNull(mvarDset.Fields("liaNivelSalarial").Value) Then
            mliaNivelSalarial = 0
        Else
            mliaNivelSalarial = mvarDset.Fields("liaNivelSalarial").Value
        End If
        iLinha = 14
        If IsDBNull(mvarDset.Fields("liaCodClasse").Value) Then
            mliaCodClasse = ""
        Else
            mliaCodClasse = mvarDset.Fields("liaCodClasse").Value
        End If
        iLinha = 15
        If IsDBNull(mvarDset.Fields("liaValorSalario").Value) Then
            mliaValorSalario = 0
        Else
            ' Unlike the other numeric columns, the salary passes through CR_fFormataValor first,
            ' and the result is then converted to the Double field.
            mliaValorSalario = CR77Lib.oLib.CR_fFormataValor(mvarDset.Fields("liaValorSalario").Value)
        End If
        iLinha = 16
        If IsDBNull(mvarDset.Fields("liaMotivoHistSalario").Value) Then
            mliaMotivoHistSalario = ""
        Else
            mliaMotivoHistSalario = mvarDset.Fields("liaMotivoHistSalario").Value
        End If
        iLinha = 17
        If IsDBNull(mvarDset.Fields("liaTipoContrato").Value) Then
            mliaTipoContrato = ""
        Else
            mliaTipoContrato = mvarDset.Fields("liaTipoContrato").Value
        End If
        iLinha = 18
        If IsDBNull(mvarDset.Fields("liaMotivoContrato").Value) Then
            mliaMotivoContrato = ""
        Else
            mliaMotivoContrato = mvarDset.Fields("liaMotivoContrato").Value
        End If
        iLinha = 19
        If IsDBNull(mvarDset.Fields("liaTipoSalario").Value) Then
            mliaTipoSalario = ""
        Else
            mliaTipoSalario = mvarDset.Fields("liaTipoSalario").Value
        End If
        iLinha = 20
        If IsDBNull(mvarDset.Fields("liaCodRecebimento").Value) Then
            mliaCodRecebimento = ""
        Else
            mliaCodRecebimento = mvarDset.Fields("liaCodRecebimento").Value
        End If
        iLinha = 21
        If IsDBNull(mvarDset.Fields("liaCodGRPS").Value) Then
            mliaCodGRPS = 0
        Else
            mliaCodGRPS = mvarDset.Fields("liaCodGRPS").Value
        End If
        iLinha = 22
        If IsDBNull(mvarDset.Fields("liaCodMaoObra").Value) Then
            mliaCodMaoObra = ""
        Else
            mliaCodMaoObra = mvarDset.Fields("liaCodMaoObra").Value
        End If
        iLinha = 23
        If IsDBNull(mvarDset.Fields("liaCodBancoPgto").Value) Then
            mliaCodBancoPgto = ""
        Else
            mliaCodBancoPgto = mvarDset.Fields("liaCodBancoPgto").Value
        End If
        iLinha = 24
        If IsDBNull(mvarDset.Fields("liaDtInicioContrato").Value) Then
            mliaDtInicioContrato = ""
        Else
            mliaDtInicioContrato = mvarDset.Fields("liaDtInicioContrato").Value
        End If
        iLinha = 25
        If IsDBNull(mvarDset.Fields("liaDtTerminoContrato").Value) Then
            mliaDtTerminoContrato = ""
        Else
            mliaDtTerminoContrato = mvarDset.Fields("liaDtTerminoContrato").Value
        End If
        iLinha = 26
        If IsDBNull(mvarDset.Fields("liaCategTrab").Value) Then
            mliaCategTrab = ""
        Else
            mliaCategTrab = mvarDset.Fields("liaCategTrab").Value
        End If
        iLinha = 27
        If IsDBNull(mvarDset.Fields("liaClasseContrib").Value) Then
            mliaClasseContrib = ""
        Else
            mliaClasseContrib = mvarDset.Fields("liaClasseContrib").Value
        End If
        iLinha = 28
        If IsDBNull(mvarDset.Fields("liaOcorrencia").Value) Then
            mliaOcorrencia = ""
        Else
            mliaOcorrencia = mvarDset.Fields("liaOcorrencia").Value
        End If
        iLinha = 29
        If IsDBNull(mvarDset.Fields("liaRAISComissao").Value) Then
            mliaRAISComissao = 0
        Else
            mliaRAISComissao = mvarDset.Fields("liaRAISComissao").Value
        End If
        iLinha = 30
        If IsDBNull(mvarDset.Fields("liaRAISTpVinculo").Value) Then
            mliaRAISTpVinculo = ""
        Else
            mliaRAISTpVinculo = mvarDset.Fields("liaRAISTpVinculo").Value
        End If
        iLinha = 31
        If IsDBNull(mvarDset.Fields("liaRAISTpAdmissao").Value) Then
            mliaRAISTpAdmissao = ""
        Else
            mliaRAISTpAdmissao = mvarDset.Fields("liaRAISTpAdmissao").Value
        End If
        iLinha = 32
        If IsDBNull(mvarDset.Fields("liaRAISTpSalario").Value) Then
            mliaRAISTpSalario = ""
        Else
            mliaRAISTpSalario = mvarDset.Fields("liaRAISTpSalario").Value
        End If
        iLinha = 33
        If IsDBNull(mvarDset.Fields("liaRAISPartcipa").Value) Then
            mliaRAISPartcipa = 0
        Else
            mliaRAISPartcipa = mvarDset.Fields("liaRAISPartcipa").Value
        End If
        iLinha = 34
        If IsDBNull(mvarDset.Fields("liaRacaCor").Value) Then
            mliaRacaCor = ""
        Else
            mliaRacaCor = mvarDset.Fields("liaRacaCor").Value
        End If
        iLinha = 35
        If IsDBNull(mvarDset.Fields("liaFGTSTpAdmissao").Value) Then
            mliaFGTSTpAdmissao = ""
        Else
            mliaFGTSTpAdmissao = mvarDset.Fields("liaFGTSTpAdmissao").Value
        End If
        iLinha = 36
        If IsDBNull(mvarDset.Fields("liaFGTSCodBanco").Value) Then
            mliaFGTSCodBanco = ""
        Else
            mliaFGTSCodBanco = mvarDset.Fields("liaFGTSCodBanco").Value
        End If
        iLinha = 37
        If IsDBNull(mvarDset.Fields("liaCAGEDTpAdmissao").Value) Then
            mliaCAGEDTpAdmissao = ""
        Else
            mliaCAGEDTpAdmissao = mvarDset.Fields("liaCAGEDTpAdmissao").Value
        End If
        iLinha = 38
        If IsDBNull(mvarDset.Fields("liaEndRua").Value) Then
            mliaEndRua = ""
        Else
            mliaEndRua = mvarDset.Fields("liaEndRua").Value
        End If
        iLinha = 39
        If IsDBNull(mvarDset.Fields("liaEndNumero").Value) Then
            mliaEndNumero = ""
        Else
            mliaEndNumero = mvarDset.Fields("liaEndNumero").Value
        End If
        iLinha = 40
        If IsDBNull(mvarDset.Fields("liaEndComplem").Value) Then
            mliaEndComplem = ""
        Else
            mliaEndComplem = mvarDset.Fields("liaEndComplem").Value
        End If
        iLinha = 41
        If IsDBNull(mvarDset.Fields("liaEndBairro").Value) Then
            mliaEndBairro = ""
        Else
            mliaEndBairro = mvarDset.Fields("liaEndBairro").Value
        End If
        iLinha = 42
        If IsDBNull(mvarDset.Fields("liaEndCidade").Value) Then
            mliaEndCidade = ""
        Else
            mliaEndCidade = mvarDset.Fields("liaEndCidade").Value
        End If
        iLinha = 43
        If IsDBNull(mvarDset.Fields("liaEndEstado").Value) Then
            mliaEndEstado = ""
        Else
            mliaEndEstado = mvarDset.Fields("liaEndEstado").Value
        End If
        iLinha = 44
        If IsDBNull(mvarDset.Fields("liaEndCEP").Value) Then
            mliaEndCEP = ""
        Else
            mliaEndCEP = mvarDset.Fields("liaEndCEP").Value
        End If
        iLinha = 45
        If IsDBNull(mvarDset.Fields("liaNacionalidade").Value) Then
            mliaNacionalidade = ""
        Else
            mliaNacionalidade = mvarDset.Fields("liaNacionalidade").Value
        End If
        iLinha = 46
        If IsDBNull(mvarDset.Fields("liaEstadoCivil").Value) Then
            mliaEstadoCivil = ""
        Else
            mliaEstadoCivil = mvarDset.Fields("liaEstadoCivil").Value
        End If
        iLinha = 47
        If IsDBNull(mvarDset.Fields("liaSexo").Value) Then
            mliaSexo = ""
        Else
            mliaSexo = mvarDset.Fields("liaSexo").Value
        End If
        iLinha = 48
        If IsDBNull(mvarDset.Fields("liaGrauInstrucao").Value) Then
            mliaGrauInstrucao = ""
        Else
            mliaGrauInstrucao = mvarDset.Fields("liaGrauInstrucao").Value
        End If
        iLinha = 49
        If IsDBNull(mvarDset.Fields("liaDiasVlTransp").Value) Then
            mliaDiasVlTransp = 0
        Else
            mliaDiasVlTransp = mvarDset.Fields("liaDiasVlTransp").Value
        End If
        iLinha = 50
        ' A NULL supervisor loads as -1, so saving the loaded object again writes NULL into
        ' the column.
        If IsDBNull(mvarDset.Fields("liaCodPessoaSuperv").Value) Then
            mliaCodPessoaSuperv = -1
        Else
            ' A non-null code is copied unchanged, so a stored -1 also loads as -1 and is saved
            ' back as NULL.
            mliaCodPessoaSuperv = mvarDset.Fields("liaCodPessoaSuperv").Value
        End If

        iLinha = 51
        ' The extra columns are read only when OrigemLoteInfAdm is 1. Otherwise these properties
        ' keep whatever they held before.
        If Me.mvarOrigemLoteInfAdm = 1 Then
            If IsDBNull(mvarDset.Fields("liaDtTermProrrogContr").Value) Then
                mliaDtTermProrrogContr = ""
            Else
                mliaDtTermProrrogContr = mvarDset.Fields("liaDtTermProrrogContr").Value
            End If
            If IsDBNull(mvarDset.Fields("liaTipoBeneficiario").Value) Then
                mliaTipoBeneficiario = ""
            Else
                mliaTipoBeneficiario = mvarDset.Fields("liaTipoBeneficiario").Value
            End If
            If IsDBNull(mvarDset.Fields("liaRequisVaga").Value) Then
                mliaRequisVaga = 0
            Else
                mliaRequisVaga = mvarDset.Fields("liaRequisVaga").Value
            End If
            If IsDBNull(mvarDset.Fields("liaDireitoBaixada").Value) Then
                mliaDireitoBaixada = 0
            Else
                mliaDireitoBaixada = mvarDset.Fields("liaDireitoBaixada").Value
            End If
            If IsDBNull(mvarDset.Fields("liaAlojar").Value) Then
                mliaAlojar = 0
            Else
                mliaAlojar = mvarDset.Fields("liaAlojar").Value
            End If
            If IsDBNull(mvarDset.Fields("liaTipoAlojamento").Value) Then
                mliaTipoAlojamento = ""
            Else
                mliaTipoAlojamento = mvarDset.Fields("liaTipoAlojamento").Value
            End If
            If IsDBNull(mvarDset.Fields("liaCodAlojamento").Value) Then
                mliaCodAlojamento = ""
            Else
                mliaCodAlojamento = mvarDset.Fields("liaCodAlojamento").Value
            End If
            If IsDBNull(mvarDset.Fields("liaCodSubcontratado").Value) Then
                mliaCodSubcontratado = ""
            Else
                mliaCodSubcontratado = mvarDset.Fields("liaCodSubcontratado").Value
            End If
        End If
        ' Reached only when every read succeeded. If a read fails partway, the fields before that
        ' iLinha already hold the new row, the rest keep their earlier values, and Retorno is 2.
        mvarRetorno = 0
        Exit Sub

TrataErro:
        ' After the shared handler a box reports iLinha. For example, a failed salary read gives
        ' "Lote Inexistente 3: Linha:15".
        CR77Lib.oErr.CR_TrataErros(CInt(Err.Number), Err.Description, 0, "Método: MoveDados")
        VBLibrary.VB6Methods.MsgBox6("Lote Inexistente 3: Linha:" & iLinha, CType(MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, MsgBoxStyle), "Método: MontaSet")
        mvarRetorno = 2
        Exit Sub
    End Sub
    ''' <summary>
    ''' Deletes every row with this CodLote and needs no BuscaChave first. Retorno is 0 even when no
    ''' row matched.
    ''' </summary>
    Public Sub Exclui()
        'comando sql para excluir os dados da tabela
        Dim dSql As String = ""
        On Error GoTo TrataErro
        dSql = "DELETE FROM " & Me.mvarBDEsquema & "LOTE_INFO_ADM"
        dSql = dSql & " WHERE "
        dSql = dSql & " liaCodLote ='" & Replace(Me.mliaCodLote, "'", "''") & "'"

        ' Exclui leaves mvarBuscaChave and mvarChaveExiste as they were. After deleting a row that
        ' BuscaChave had found, Salva(0) still builds an UPDATE, which matches no row and sets
        ' Retorno 0.
        Me.mvarCn.Execute(dSql)
        mvarRetorno = 0
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(CInt(Err.Number), Err.Description, 0, "Método: Exclui")
        mvarRetorno = 2
        Exit Sub
    End Sub
    ''' <summary>
    ''' Retorno 1 means there is no recordset or no further row. Otherwise sMoveDados loads the row
    ''' and sets Retorno itself.
    ''' </summary>
    Public Sub LeProximo()
        'move para o proximo registro do dynaset retornado
        On Error Resume Next
        If Me.mvarDset Is Nothing Then
            ' Nao Existe dynaset: erro de uso da classe
            mvarRetorno = 1
            Exit Sub
        End If

        ' Under On Error Resume Next, an error from MoveNext, such as moving past a recordset
        ' already at EOF, is skipped, and the EOF test below then decides the result.
        mvarDset.MoveNext()

        If Me.mvarDset.EOF Then
            mvarRetorno = 1
        Else
            ' sMoveDados sets up its own handler, so a failed read is reported there with Retorno
            ' 2 instead of being skipped by this method's Resume Next.
            sMoveDados()
        End If
    End Sub
#Region "IDisposable Support"
    ' Esse código foi adicionado pelo Visual Basic para implementar corretamente o padrão descartável.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Não altere esse código. Coloque o código de limpeza em Dispose(ByVal disposing As Boolean).
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' Only the recordset is released here. The connection assigned through BD is never closed
        ' by this class and stays with the caller.
        Class_Terminate_VB6()
    End Sub
#End Region

    ''' <summary>
    ''' Called from New and does no work, so every field starts from its declaration initializer or
    ''' the type default.
    ''' </summary>
    Private Sub Class_Initialize_VB6()
        'Inicializações de Classe
    End Sub
    ''' <summary>
    ''' Runs on every Dispose call, whatever the value of disposing. The Nothing test and the reset
    ''' below mean a second run does nothing.
    ''' </summary>
    Private Sub Class_Terminate_VB6()
        'Finalizações de Classe
        On Error Resume Next
        If Me.mvarDset IsNot Nothing Then
            ' On Error Resume Next skips any error from Close, and the reference is cleared on the
            ' next line either way.
            Me.mvarDset.Close()
        End If
        Me.mvarDset = Nothing
    End Sub
    ''' <summary>
    ''' Takes no arguments. BD, TipoBanco and CodLote have to be set afterwards, before MontaSet or
    ''' BuscaChave is called.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Class_Initialize_VB6()
    End Sub
End Class
