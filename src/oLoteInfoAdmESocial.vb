' Maps one LOTE_INFO_ADM row, found by liaCodLote, onto private fields exposed as properties, and
' reads, inserts, updates and deletes it through an ADODB connection the caller supplies. The
' caller sets BD, TipoBanco and CodLote. MontaSet then runs a SELECT, sMoveDados copies the
' current record into the fields, and LeProximo advances that open recordset. Saving needs
' BuscaChave first, which records whether the code exists so Salva can choose between INSERT and
' UPDATE. All SQL is built as text with quotes doubled by fAspas, each outcome is left in Retorno,
' and OrigemLoteInfAdm decides whether the accommodation and ES columns take part.
Option Strict Off
Option Explicit On

Imports CR77Lib.oErr
Imports CR77Lib.oLib
Imports VBLibrary.VB6Methods

''' <summary>
''' Holds one record's state at a time. The connection and the open recordset live in fields for the
''' object's lifetime, and Dispose closes only the recordset.
''' </summary>
Friend Class oLoteInfoAdmESocial
	Implements IDisposable
    '------------------------------------------------------------------
    '  Resumo    : Geração automática de componente
    '------------------------------------------------------------------
    'local variable(s) to hold property value(s)
    Private mvarChaveExiste As Boolean
    ''' <summary>
    ''' A completed BuscaChave sets this to True, and Salva refuses to run until it is. The lookup
    ''' result itself is kept in mvarChaveExiste just above. Neither flag is cleared after a save,
    ''' so later Salva calls reuse the last lookup until BuscaChave runs again.
    ''' </summary>
    Private mvarBuscaChave As Boolean
    ''' <summary>
    ''' Connection received through BD. Every query and command in the class runs on it, and the
    ''' class never opens or closes it.
    ''' </summary>
    Private mvarCn As ADODB.Connection
    ''' <summary>
    ''' Recordset from the last MontaSet. It stays open after loading so that LeProximo can advance
    ''' it, and the next MontaSet or Dispose closes it.
    ''' </summary>
    Private mvarDset As ADODB.Recordset
    ''' <summary>
    ''' Status of the last operation, read through Retorno. The methods below put one of the xOK,
    ''' xNOK, xERR or xERRCHAVEEXISTENTE constants here instead of raising to the caller.
    ''' </summary>
    Private mvarRetorno As Short 'Variavel de retorno
    Private mvarTotalSet As Boolean
    Private mvarOrdemSet As Short
    ''' <summary>
    ''' The constructor sets -1, meaning not set. MontaSet and BuscaChave stop with a message while
    ''' it is -1, and the value is passed to CR_FormatDataEdit with every date.
    ''' </summary>
    Private mvarTipoBanco As Short '0-SQL; 1-Access; 2-Oracle
    ''' <summary>
    ''' Text placed directly before the table name in every statement, so any separator has to be
    ''' part of it. The constructor sets it empty and no member changes it, which leaves the bare
    ''' table name.
    ''' </summary>
    Private mvarBDEsquema As String

    'Variavel Local
    Private mliaCodLote As String 'Cod do Lote admissional
    ''' <summary>
    ''' From here each mliaName field matches the column liaName. sMoveDados turns NULL text into ""
    ''' and NULL numbers into 0 when loading, and Salva writes these fields back as a full set.
    ''' </summary>
    Private mliaDenomLote As String
    Private mliaCodEmpresa As String
    Private mliaNroFilial As Short
    Private mliaCodlotacao As String
    Private mliaGeraHistLot As String
    Private mliaTipoPessoa As String
    Private mliaCodSindicato As String
    Private mliaCodHorario As String
    Private mliaCodCargo As String
    Private mliaIdEnqTab As Short 'Cod Id de Enquadramento Tabela Salarial
    Private mliaCodTabSalarial As String 'Cod Tabela Salarial
    ''' <summary>
    ''' Dates are kept as text. Loading converts the column value to a string, and saving passes
    ''' non-blank text to CR_FormatDataEdit, so the string has to be one that function and IsDate6
    ''' accept.
    ''' </summary>
    Private mliaDtVigTabSal As String 'Data de Vigencia da Tabela
    Private mliaNivelSalarial As Short
    Private mliaCodClasse As String
    ''' <summary>
    ''' The only Double field. It is loaded through CR_fFormataValor and written unquoted after
    ''' CR_DesformatVlr.
    ''' </summary>
    Private mliaValorSalario As Double
    Private mliaMotivoHistSalario As String
    Private mliaTipoContrato As String
    Private mliaMotivoContrato As String
    Private mliaTipoSalario As String
    Private mliaCodRecebimento As String
    ''' <summary>
    ''' Short fields such as this one take the column value by implicit conversion. A stored number
    ''' outside -32768..32767 therefore raises an overflow inside sMoveDados.
    ''' </summary>
    Private mliaCodGRPS As Short
    Private mliaCodMaoObra As String
    Private mliaCodBancoPgto As String
    Private mliaDtInicioContrato As String
    Private mliaDtTerminoContrato As String
    Private mliaCategTrab As String
    Private mliaClasseContrib As String
    Private mliaOcorrencia As String
    Private mliaRAISComissao As Short
    Private mliaRAISTpVinculo As String
    Private mliaRAISTpAdmissao As String
    Private mliaRAISTpSalario As String
    Private mliaRAISPartcipa As Short
    Private mliaRacaCor As String
    Private mliaFGTSTpAdmissao As String
    Private mliaFGTSCodBanco As String
    Private mliaCAGEDTpAdmissao As String

    Private mliaEndRua As String
    Private mliaEndNumero As String
    Private mliaEndComplem As String
    Private mliaEndBairro As String
    Private mliaEndCidade As String
    Private mliaEndEstado As String
    Private mliaEndCEP As String
    Private mliaNacionalidade As String
    Private mliaEstadoCivil As String
    Private mliaSexo As String
    Private mliaGrauInstrucao As String
    Private mliaDiasVlTransp As Short
    Private mliaNroPontosBeneficio As Short
    ''' <summary>
    ''' The constructor does not set this field, so a new object starts at 0. Salva then writes 0
    ''' rather than NULL unless CodPessoaSuperv is set to -1 or a row has been loaded.
    ''' </summary>
    Private mliaCodPessoaSuperv As Integer

    'Variaveis usadas para salavaguardar os campos de Aquisição de Mão de Obra quando não for aquisição
    Private mvarOrigemLoteInfAdm As Short '0=Geral;1=Aquisição de Mão de Obra

    ''' <summary>
    ''' This field and those down to mliaESTpRegimeJor are written by Salva only when
    ''' mvarOrigemLoteInfAdm is not 0, and loaded by sMoveDados only when it is 1.
    ''' </summary>
    Private mliaDtTermProrrogContr As String
    Private mliaTipoBeneficiario As String

    Private mliaRequisVaga As Short
    Private mliaDireitoBaixada As Short
    Private mliaAlojar As Short
    Private mliaTipoAlojamento As String
    Private mliaCodAlojamento As String


    Private mliaCodSubcontratado As String

    ''' <summary>
    ''' The ES fields are Short except the category, logradouro and municipio codes. The Shorts go
    ''' into the SQL bare, and the three codes are quoted after fAspas.
    ''' </summary>
    Private mliaESEndTpLogradouro As String
    Private mliaESEndCodMunicipio As String
    Private mliaESIndMV As Short
    Private mliaESIndSimples As Short
    Private mliaESCodCateg As String
    Private mliaESGrauExp As Short
    Private mliaESTpContaBancaria As Short
    Private mliaESTpAdmissao As Short
    Private mliaESIndAdmissao As Short
    Private mliaESIndPrimeiroEmprego As Short
    Private mliaESTpRegimeTrab As Short
    Private mliaESTpRegimePrev As Short
    Private mliaESNatAtividade As Short
    Private mliaESTpRegimeJor As Short

    ''' <summary>
    ''' Accessor pairs like this one store the value without checks. Nothing reaches the database
    ''' until Salva runs.
    ''' </summary>
    Public Property ESIndMV() As Short
        Get
            ESIndMV = mliaESIndMV
        End Get
        Set(ByVal Value As Short)
            mliaESIndMV = Value
        End Set
    End Property

    ''' <summary>
    ''' Set -1 to have Salva write NULL for the supervisor. Any other value, 0 included, is written
    ''' as that number.
    ''' </summary>
    Public Property CodPessoaSuperv() As Integer
        Get
            CodPessoaSuperv = mliaCodPessoaSuperv
        End Get
        Set(ByVal Value As Integer)
            mliaCodPessoaSuperv = Value
        End Set
    End Property

    ''' <summary>
    ''' The only key the class uses. MontaSet, BuscaChave, the UPDATE and Exclui all filter on
    ''' liaCodLote equal to this value, and the INSERT writes it first. Changing it after BuscaChave
    ''' makes Salva act on a lookup made for another code.
    ''' </summary>
    Public Property CodLote() As String
        Get
            CodLote = mliaCodLote
        End Get
        Set(ByVal Value As String)
            mliaCodLote = Value
        End Set
    End Property

    Public Property DenomLote() As String
        Get
            DenomLote = mliaDenomLote
        End Get
        Set(ByVal Value As String)
            mliaDenomLote = Value
        End Set
    End Property

    Public Property CodEmpresa() As String
        Get
            CodEmpresa = mliaCodEmpresa
        End Get
        Set(ByVal Value As String)
            mliaCodEmpresa = Value

        End Set
    End Property

    ''' <summary>
    ''' Saved as bare digits. Branch 12, for example, adds 12 with no quotes to both the INSERT and
    ''' the UPDATE.
    ''' </summary>
    Public Property NroFilial() As Short
        Get
            NroFilial = mliaNroFilial
        End Get
        Set(ByVal Value As Short)
            mliaNroFilial = Value
        End Set
    End Property

    Public Property CodLotacao() As String
        Get
            CodLotacao = mliaCodlotacao
        End Get
        Set(ByVal Value As String)
            mliaCodlotacao = Value
        End Set
    End Property

    Public Property GeraHistLot() As String
        Get
            GeraHistLot = mliaGeraHistLot
        End Get
        Set(ByVal Value As String)
            mliaGeraHistLot = Value
        End Set
    End Property

    Public Property NroPontosBeneficio() As Short
        Get
            NroPontosBeneficio = mliaNroPontosBeneficio
        End Get
        Set(ByVal Value As Short)
            mliaNroPontosBeneficio = Value
        End Set
    End Property

    Public Property TipoPessoa() As String
        Get
            TipoPessoa = mliaTipoPessoa
        End Get
        Set(ByVal Value As String)
            mliaTipoPessoa = Value
        End Set
    End Property

    Public Property CodSindicato() As String
        Get
            CodSindicato = mliaCodSindicato
        End Get
        Set(ByVal Value As String)
            mliaCodSindicato = Value
        End Set
    End Property

    Public Property CodHorario() As String
        Get
            CodHorario = mliaCodHorario
        End Get
        Set(ByVal Value As String)
            mliaCodHorario = Value
        End Set
    End Property

    Public Property CodCargo() As String
        Get
            CodCargo = mliaCodCargo
        End Get
        Set(ByVal Value As String)
            mliaCodCargo = Value
        End Set
    End Property

    Public Property IdEnqTab() As Short
        Get
            IdEnqTab = mliaIdEnqTab
        End Get
        Set(ByVal Value As Short)
            mliaIdEnqTab = Value
        End Set
    End Property

    ''' <summary>
    ''' Like the other accommodation fields, this Short reaches the table only when OrigemLoteInfAdm
    ''' is not 0.
    ''' </summary>
    Public Property RequisVaga() As Short
        Get
            RequisVaga = mliaRequisVaga
        End Get
        Set(ByVal Value As Short)
            mliaRequisVaga = Value
        End Set
    End Property

    Public Property DireitoBaixada() As Short
        Get
            DireitoBaixada = mliaDireitoBaixada
        End Get
        Set(ByVal Value As Short)
            mliaDireitoBaixada = Value
        End Set
    End Property

    Public Property Alojar() As Short
        Get
            Alojar = mliaAlojar
        End Get
        Set(ByVal Value As Short)
            mliaAlojar = Value
        End Set
    End Property

    Public Property CodTabSalarial() As String
        Get
            CodTabSalarial = mliaCodTabSalarial
        End Get
        Set(ByVal Value As String)
            mliaCodTabSalarial = Value
        End Set
    End Property

    ''' <summary>
    ''' On insert, a blank or whitespace-only value is saved as NULL. On update, any text IsDate6
    ''' rejects is saved as NULL.
    ''' </summary>
    Public Property DtVigTabSal() As String
        Get
            DtVigTabSal = mliaDtVigTabSal
        End Get
        Set(ByVal Value As String)
            mliaDtVigTabSal = Value
        End Set
    End Property

    Public Property NivelSalarial() As Short
        Get
            NivelSalarial = mliaNivelSalarial
        End Get
        Set(ByVal Value As Short)
            mliaNivelSalarial = Value
        End Set
    End Property

    Public Property CodClasse() As String
        Get
            CodClasse = mliaCodClasse
        End Get
        Set(ByVal Value As String)
            mliaCodClasse = Value
        End Set
    End Property

    ''' <summary>
    ''' Written through CR_DesformatVlr after being turned into text with the current culture's
    ''' number format.
    ''' </summary>
    Public Property ValorSalario() As Double
        Get
            ValorSalario = mliaValorSalario
        End Get
        Set(ByVal Value As Double)
            mliaValorSalario = Value
        End Set
    End Property

    Public Property MotivoHistSalario() As String
        Get
            MotivoHistSalario = mliaMotivoHistSalario
        End Get
        Set(ByVal Value As String)
            mliaMotivoHistSalario = Value
        End Set
    End Property

    Public Property TipoContrato() As String
        Get
            TipoContrato = mliaTipoContrato
        End Get
        Set(ByVal Value As String)
            mliaTipoContrato = Value
        End Set
    End Property

    Public Property MotivoContrato() As String
        Get
            MotivoContrato = mliaMotivoContrato
        End Get
        Set(ByVal Value As String)
            mliaMotivoContrato = Value
        End Set
    End Property

    Public Property TipoSalario() As String
        Get
            TipoSalario = mliaTipoSalario
        End Get
        Set(ByVal Value As String)
            mliaTipoSalario = Value
        End Set
    End Property

    Public Property CodRecebimento() As String
        Get
            CodRecebimento = mliaCodRecebimento
        End Get
        Set(ByVal Value As String)
            mliaCodRecebimento = Value
        End Set
    End Property

    Public Property CodGRPS() As Short
        Get
            CodGRPS = mliaCodGRPS
        End Get
        Set(ByVal Value As Short)
            mliaCodGRPS = Value
        End Set
    End Property

    Public Property CodMaoObra() As String
        Get
            CodMaoObra = mliaCodMaoObra
        End Get
        Set(ByVal Value As String)
            mliaCodMaoObra = Value
        End Set
    End Property

    Public Property CodBancoPgto() As String
        Get
            CodBancoPgto = mliaCodBancoPgto
        End Get
        Set(ByVal Value As String)
            mliaCodBancoPgto = Value
        End Set
    End Property

    ''' <summary>
    ''' Follows the same NULL rules on insert and update as DtVigTabSal.
    ''' </summary>
    Public Property DtInicioContrato() As String
        Get
            DtInicioContrato = mliaDtInicioContrato
        End Get
        Set(ByVal Value As String)
            mliaDtInicioContrato = Value
        End Set
    End Property

    Public Property DtTerminoContrato() As String
        Get
            DtTerminoContrato = mliaDtTerminoContrato
        End Get
        Set(ByVal Value As String)
            mliaDtTerminoContrato = Value
        End Set
    End Property

    ''' <summary>
    ''' Saved only when OrigemLoteInfAdm is not 0, with the same NULL rules as the other dates.
    ''' </summary>
    Public Property DtTermProrrogContr() As String
        Get
            DtTermProrrogContr = mliaDtTermProrrogContr
        End Get
        Set(ByVal Value As String)
            mliaDtTermProrrogContr = Value
        End Set
    End Property

    Public Property CategTrab() As String
        Get
            CategTrab = mliaCategTrab
        End Get
        Set(ByVal Value As String)
            mliaCategTrab = Value
        End Set
    End Property

    Public Property ClasseContrib() As String
        Get
            ClasseContrib = mliaClasseContrib
        End Get
        Set(ByVal Value As String)
            mliaClasseContrib = Value
        End Set
    End Property

    Public Property Ocorrencia() As String
        Get
            Ocorrencia = mliaOcorrencia
        End Get
        Set(ByVal Value As String)
            mliaOcorrencia = Value
        End Set
    End Property

    Public Property RAISComissao() As Short
        Get
            RAISComissao = mliaRAISComissao
        End Get
        Set(ByVal Value As Short)
            mliaRAISComissao = Value
        End Set
    End Property

    Public Property RAISTpVinculo() As String
        Get
            RAISTpVinculo = mliaRAISTpVinculo
        End Get
        Set(ByVal Value As String)
            mliaRAISTpVinculo = Value
        End Set
    End Property

    Public Property RAISTpAdmissao() As String
        Get
            RAISTpAdmissao = mliaRAISTpAdmissao
        End Get
        Set(ByVal Value As String)
            mliaRAISTpAdmissao = Value
        End Set
    End Property

    Public Property RAISTpSalario() As String
        Get
            RAISTpSalario = mliaRAISTpSalario
        End Get
        Set(ByVal Value As String)
            mliaRAISTpSalario = Value
        End Set
    End Property

    Public Property RAISPartcipa() As Short
        Get
            RAISPartcipa = mliaRAISPartcipa
        End Get
        Set(ByVal Value As Short)
            mliaRAISPartcipa = Value
        End Set
    End Property

    Public Property RacaCor() As String
        Get
            RacaCor = mliaRacaCor
        End Get
        Set(ByVal Value As String)
            mliaRacaCor = Value
        End Set
    End Property

    Public Property FGTSTpAdmissao() As String
        Get
            FGTSTpAdmissao = mliaFGTSTpAdmissao
        End Get
        Set(ByVal Value As String)
            mliaFGTSTpAdmissao = Value
        End Set
    End Property

    Public Property FGTSCodBanco() As String
        Get
            FGTSCodBanco = mliaFGTSCodBanco
        End Get
        Set(ByVal Value As String)
            mliaFGTSCodBanco = Value
        End Set
    End Property

    Public Property CAGEDTpAdmissao() As String
        Get
            CAGEDTpAdmissao = mliaCAGEDTpAdmissao
        End Get
        Set(ByVal Value As String)
            mliaCAGEDTpAdmissao = Value
        End Set
    End Property

    Public Property TipoAlojamento() As String
        Get
            TipoAlojamento = mliaTipoAlojamento
        End Get
        Set(ByVal Value As String)
            mliaTipoAlojamento = Value
        End Set
    End Property
    Public Property CodAlojamento() As String
        Get
            CodAlojamento = mliaCodAlojamento
        End Get
        Set(ByVal Value As String)
            mliaCodAlojamento = Value
        End Set
    End Property
    Public Property CodSubcontratado() As String
        Get
            CodSubcontratado = mliaCodSubcontratado
        End Get
        Set(ByVal Value As String)
            mliaCodSubcontratado = Value
        End Set
    End Property

    ''' <summary>
    ''' Written only on the extended path of Salva, quoted through fAspas.
    ''' </summary>
    Public Property ESEndTpLogradouro() As String
        Get
            ESEndTpLogradouro = mliaESEndTpLogradouro
        End Get
        Set(ByVal Value As String)
            mliaESEndTpLogradouro = Value
        End Set
    End Property

    Public Property ESEndCodMunicipio() As String
        Get
            ESEndCodMunicipio = mliaESEndCodMunicipio
        End Get
        Set(ByVal Value As String)
            mliaESEndCodMunicipio = Value
        End Set
    End Property

    ''' <summary>
    ''' Street, district, city, lot name and lotação go through CR_fCheckTexto on both insert and
    ''' update. The remaining text columns use fAspas.
    ''' </summary>
    Public Property EndRua() As String
        Get
            EndRua = mliaEndRua
        End Get
        Set(ByVal Value As String)
            mliaEndRua = Value
        End Set
    End Property
    Public Property EndNumero() As String
        Get
            EndNumero = mliaEndNumero
        End Get
        Set(ByVal Value As String)
            mliaEndNumero = Value
        End Set
    End Property
    Public Property EndComplem() As String
        Get
            EndComplem = mliaEndComplem
        End Get
        Set(ByVal Value As String)
            mliaEndComplem = Value
        End Set
    End Property
    Public Property EndBairro() As String
        Get
            EndBairro = mliaEndBairro
        End Get
        Set(ByVal Value As String)
            mliaEndBairro = Value
        End Set
    End Property
    Public Property EndCidade() As String
        Get
            EndCidade = mliaEndCidade
        End Get
        Set(ByVal Value As String)
            mliaEndCidade = Value
        End Set
    End Property
    Public Property EndEstado() As String
        Get
            EndEstado = mliaEndEstado
        End Get
        Set(ByVal Value As String)
            mliaEndEstado = Value
        End Set
    End Property
    Public Property EndCEP() As String
        Get
            EndCEP = mliaEndCEP
        End Get
        Set(ByVal Value As String)
            mliaEndCEP = Value
        End Set
    End Property
    Public Property Nacionalidade() As String
        Get
            Nacionalidade = mliaNacionalidade
        End Get
        Set(ByVal Value As String)
            mliaNacionalidade = Value
        End Set
    End Property
    Public Property EstadoCivil() As String
        Get
            EstadoCivil = mliaEstadoCivil
        End Get
        Set(ByVal Value As String)
            mliaEstadoCivil = Value
        End Set
    End Property
    Public Property TipoBeneficiario() As String
        Get
            TipoBeneficiario = mliaTipoBeneficiario
        End Get
        Set(ByVal Value As String)
            mliaTipoBeneficiario = Value
        End Set
    End Property

    Public Property Sexo() As String
        Get
            Sexo = mliaSexo
        End Get
        Set(ByVal Value As String)
            mliaSexo = Value
        End Set
    End Property
    Public Property GrauInstrucao() As String
        Get
            GrauInstrucao = mliaGrauInstrucao
        End Get
        Set(ByVal Value As String)
            mliaGrauInstrucao = Value
        End Set
    End Property
    Public Property DiasVlTransp() As Short
        Get
            DiasVlTransp = mliaDiasVlTransp
        End Get
        Set(ByVal Value As Short)
            mliaDiasVlTransp = Value
        End Set
    End Property

    ''' <summary>
    ''' Setting the connection also sets mvarTotalSet. The connection must already be open before
    ''' MontaSet, BuscaChave, Salva or Exclui run, because each calls Execute on it.
    ''' </summary>
    Public Property BD() As ADODB.Connection
        Get
            'used when retrieving value of a property, on the right side of an assignment.
            'Syntax: Debug.Print X.BD
            BD = mvarCn
        End Get
        Set(ByVal Value As ADODB.Connection)
            'used when assigning a value to the property, on the left side of an assignment.
            'Syntax: X.BD = Form1
            mvarCn = Value
            mvarTotalSet = True
        End Set
    End Property

    ''' <summary>
    ''' Read this after each call. The methods report failure here, because their handlers catch
    ''' runtime errors and pass them to CR_TrataErros.
    ''' </summary>
    Public ReadOnly Property Retorno() As Short
        Get
            'used when retrieving value of a property, on the right side of an assignment.
            'Syntax: Debug.Print X.Retorno
            Retorno = mvarRetorno
        End Get
    End Property

    '----------------------------------------------------
    'Atribuição interna
    Public WriteOnly Property TotalSet() As Boolean
        Set(ByVal Value As Boolean)
            'used when assigning a value to the property, on the left side of an assignment.
            'Syntax: X.TotalSet = 5
            mvarTotalSet = Value
        End Set
    End Property

    ''' <summary>
    ''' Chooses the column set. At 0 the lists stop at liaCodPessoaSuperv. Any other value adds the
    ''' accommodation, subcontractor and ES columns on save, and only 1 also loads them in
    ''' sMoveDados. Set it before MontaSet and before Salva.
    ''' </summary>
    Public WriteOnly Property OrigemLoteInfAdm() As Short
        Set(ByVal Value As Short)
            mvarOrigemLoteInfAdm = Value
        End Set
    End Property

    ''' <summary>
    ''' Must be set to something other than -1 before MontaSet or BuscaChave. The value is also
    ''' handed to CR_FormatDataEdit with each date written.
    ''' </summary>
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
    ''' Loads the row for CodLote into the fields. A missing connection or database type gives xERR
    ''' with a message before any query runs. Otherwise any earlier recordset is closed, the SELECT
    ''' runs, and an empty result gives xNOK. If a row comes back, sMoveDados copies it and sets
    ''' xOK, or xERR if a column fails to convert.
    ''' </summary>
    Public Sub MontaSet()
        '------------------------------------------------------------------
        '  Resumo    : Montagem de Recordset
        '------------------------------------------------------------------
        Dim lstr As String

        lstr = ""


        If (mvarCn Is Nothing) Then
            ' The message names the class and the method. xERR here lets the caller tell a setup
            ' problem apart from a lot that does not exist (xNOK).
            MsgBox6("oLoteInfoAdm:Banco de Dados não informado!", MsgBoxStyle.OKOnly, "Método: MontaSet")
            mvarRetorno = xERR
            Exit Sub
        End If

        'Testando o Tipo do Banco informado 
        If mvarTipoBanco = -1 Then
            MsgBox6("oLoteInfoAdm:Tipo do Banco de Dados não informado!", MsgBoxStyle.OKOnly, "Método: MontaSet")
            mvarRetorno = xERR
            Exit Sub
        End If

        ' From here on, any runtime error, such as bad SQL or a lost connection, jumps to
        ' TrataErro, which reports it and sets xERR.
        On Error GoTo TrataErro

        ' Closing the previous recordset first keeps a repeated MontaSet from leaving an open
        ' cursor behind before mvarDset is replaced.
        If Not mvarDset Is Nothing Then
            mvarDset.Close()
            mvarDset = Nothing
        End If

        lstr = "SELECT * FROM " & mvarBDEsquema & "LOTE_INFO_ADM"
        lstr = lstr & " WHERE "
        ' fAspas doubles any quote in the code. A code such as a'b becomes 'a''b' in the WHERE
        ' clause instead of ending the literal early.
        lstr = lstr & " liaCodLote ='" & fAspas(mliaCodLote) & "'"

        'Criando o conjunto de registros 
        mvarDset = mvarCn.Execute(lstr)

        ' An empty result is not treated as an error. Retorno becomes xNOK, the message shows the
        ' whole SQL text, and the fields keep whatever values they held before.
        If mvarDset.EOF Then
            MsgBox6("Lote Inexistente: " & lstr, MsgBoxStyle.OKOnly, "Método: MontaSet")
            mvarRetorno = xNOK
            Exit Sub
        End If

        'Movendo os dados para as variaveis
        Call sMoveDados()
        ' Retorno at this point is whatever sMoveDados left.
        Exit Sub

' Reports the runtime error through CR_TrataErros and leaves xERR. The fields may be partly loaded
' if the error came from inside the copy.
TrataErro:
        CR_TrataErros(Err.Number, Err.Description, hDIS, "Método: MontaSet")
        mvarRetorno = xERR
    End Sub

    ''' <summary>
    ''' Runs the same SELECT as MontaSet, but only to learn whether a row exists. The recordset is
    ''' closed at once and no data field changes. A found code returns True with xOK, and an absent
    ''' one returns False with xNOK; the answer is kept for Salva. A missing database type returns
    ''' False with a message and leaves Retorno and both flags as they were.
    ''' </summary>
    Public Function BuscaChave() As Boolean
        '------------------------------------------------------------------
        '  Resumo    : Buscando valores das chaves para atualizar corretamente
        '------------------------------------------------------------------
        Dim lstr As String
        ' Local recordset, kept apart from mvarDset so that a lookup does not disturb a set
        ' already loaded by MontaSet.
        Dim lRst As ADODB.Recordset

        lstr = ""
        'Testando o Tipo do Banco informado 
        If mvarTipoBanco = -1 Then
            MsgBox6("oLoteInfoAdm:Tipo do Banco de Dados não informado!", MsgBoxStyle.OKOnly, "Método: BuscaChave")
            Exit Function
        End If

        ' Nothing checks for a missing connection here. If BD was never set, Execute raises and
        ' the handler below takes over.
        On Error GoTo TrataErro

        lstr = "SELECT * FROM " & mvarBDEsquema & "LOTE_INFO_ADM"
        lstr = lstr & " WHERE "
        lstr = lstr & " liaCodLote ='" & fAspas(mliaCodLote) & "'"

        'Criando o conjunto de registros 
        lRst = mvarCn.Execute(lstr)

        If lRst.EOF Then
            mvarRetorno = xNOK
            mvarChaveExiste = False
            BuscaChave = False
        Else
            mvarRetorno = xOK
            mvarChaveExiste = True
            BuscaChave = True
        End If

        mvarBuscaChave = True

' Shared exit for both paths. The recordset is closed only if Execute got far enough to assign it,
' so an error before the query still passes through here without a Close call.
TrataSaida:
        If Not lRst Is Nothing Then
            lRst.Close()
        End If
        lRst = Nothing
        Exit Function

' On error the function reports through CR_TrataErros, clears mvarBuscaChave so that Salva will
' refuse to run, returns False and leaves Retorno unchanged. Resume then moves to the
' close-and-exit block.
TrataErro:
        CR_TrataErros(Err.Number, Err.Description, hDIS, "Método: BuscaChave")
        mvarBuscaChave = False
        BuscaChave = False
        Resume TrataSaida
    End Function

    ''' <summary>
    ''' Writes the current field values as one INSERT or UPDATE, chosen from pModo and the last
    ''' BuscaChave result. With the code absent and pModo = xCHAVE it inserts; absent with any other
    ''' mode gives xERR; present with another mode updates; present with xCHAVE gives
    ''' xERRCHAVEEXISTENTE. In both refusal cases nothing is sent to the database.
    ''' </summary>
    Public Sub Salva(ByVal pModo As Short)
        '------------------------------------------------------------------
        '  Resumo    : Salva o registro na tabela
        '------------------------------------------------------------------
        Dim lstr As String
        Dim lINSERT As Short
        Dim lID As String
        Dim lCodPessoaSuperv As String

        lstr = ""
        ' Salva depends on mvarChaveExiste, which only BuscaChave fills, so it stops with xERR and
        ' a message if no lookup has completed.
        If mvarBuscaChave = False Then
            MsgBox6("oLoteInfoAdm:Método BuscaChave não executado!", MsgBoxStyle.OKOnly, "Método: Salva")
            mvarRetorno = xERR
            Exit Sub
        End If

        On Error GoTo TrataErro
        'Verificando se o registro deve ser inserido ou não 
        If mvarChaveExiste = False Then
            If pModo = xCHAVE Then
                lINSERT = xSIM
            Else
                mvarRetorno = xERR
                Exit Sub
            End If
        Else
            If pModo <> xCHAVE Then
                lINSERT = xNAO
            Else
                mvarRetorno = xERRCHAVEEXISTENTE
                Exit Sub
            End If
        End If


        ' Column names are added in the same order as the values further down. A new column needs
        ' to go at the same position in both lists, inside the matching OrigemLoteInfAdm branch as
        ' well.
        If lINSERT = xSIM Then
            ' Montando a SQL de insert 
            lstr = "INSERT INTO " & mvarBDEsquema & "LOTE_INFO_ADM("
            lstr = lstr & "liaCodLote,"
            lstr = lstr & "liaDenomLote,"
            lstr = lstr & "liaCodEmpresa,"
            lstr = lstr & "liaNroFilial,"
            lstr = lstr & "liaCodlotacao,"
            lstr = lstr & "liaGeraHistLot,"
            lstr = lstr & "liaTipoPessoa,"
            lstr = lstr & "liaCodSindicato,"
            lstr = lstr & "liaCodHorario,"
            lstr = lstr & "liaCodCargo,"
            lstr = lstr & "liaIdEnqTab,"
            lstr = lstr & "liaCodTabSalarial,"
            lstr = lstr & "liaDtVigTabSal,"
            lstr = lstr & "liaNivelSalarial,"
            lstr = lstr & "liaCodClasse,"
            lstr = lstr & "liaValorSalario,"
            lstr = lstr & "liaMotivoHistSalario,"
            lstr = lstr & "liaTipoContrato,"
            lstr = lstr & "liaMotivoContrato,"
            lstr = lstr & "liaTipoSalario,"
            lstr = lstr & "liaCodRecebimento,"
            lstr = lstr & "liaCodGRPS,"
            lstr = lstr & "liaCodMaoObra,"
            lstr = lstr & "liaCodBancoPgto,"
            lstr = lstr & "liaDtInicioContrato,"
            lstr = lstr & "liaDtTerminoContrato,"
            lstr = lstr & "liaCategTrab,"
            lstr = lstr & "liaClasseContrib,"
            lstr = lstr & "liaOcorrencia,"
            lstr = lstr & "liaRAISComissao,"
            lstr = lstr & "liaRAISTpVinculo,"
            lstr = lstr & "liaRAISTpAdmissao,"
            lstr = lstr & "liaRAISTpSalario,"
            lstr = lstr & "liaRAISPartcipa,"
            lstr = lstr & "liaRacaCor,"
            lstr = lstr & "liaFGTSTpAdmissao,"
            lstr = lstr & "liaFGTSCodBanco,"
            lstr = lstr & "liaCAGEDTpAdmissao,"
            lstr = lstr & "liaEndRua,"
            lstr = lstr & "liaEndNumero,"
            lstr = lstr & "liaEndComplem,"
            lstr = lstr & "liaEndBairro,"
            lstr = lstr & "liaEndCidade,"
            lstr = lstr & "liaEndEstado,"
            lstr = lstr & "liaEndCEP,"
            lstr = lstr & "liaNacionalidade,"
            lstr = lstr & "liaEstadoCivil,"
            lstr = lstr & "liaSexo,"
            lstr = lstr & "liaGrauInstrucao,"
            lstr = lstr & "liaDiasVlTransp,"
            lstr = lstr & "liaNroPontosBeneficio,"


            'Aquisição de Mão de Obra
            If mvarOrigemLoteInfAdm = 0 Then
                ' At origin 0 the supervisor column closes the list, and the value list below
                ' closes at the same point on the same test.
                lstr = lstr & "liaCodPessoaSuperv)"
            Else
                ' Any nonzero origin continues with 22 more columns, matched one for one by the
                ' values in the Else branch further down.
                lstr = lstr & "liaCodPessoaSuperv,"
                lstr = lstr & "liaTipoBeneficiario,"
                lstr = lstr & "liaDtTermProrrogContr,"
                lstr = lstr & "liaRequisVaga,"
                lstr = lstr & "liaDireitoBaixada,"
                lstr = lstr & "liaAlojar,"
                lstr = lstr & "liaTipoAlojamento,"
                lstr = lstr & "liaCodAlojamento, liaCodSubcontratado,"
                lstr = lstr & "liaESEndTpLogradouro, liaESEndCodMunicipio,"
                lstr = lstr & "liaESIndMV,liaESIndSimples,liaESCodCateg,liaESGrauExp,liaESTpContaBancaria,"
                lstr = lstr & "liaESTpAdmissao,"
                lstr = lstr & "liaESIndAdmissao,"
                lstr = lstr & "liaESIndPrimeiroEmprego,"
                lstr = lstr & "liaESTpRegimeTrab,"
                lstr = lstr & "liaESTpRegimePrev,"
                lstr = lstr & "liaESNatAtividade,"
                lstr = lstr & "liaESTpRegimeJor)"
            End If

            ' Text values are wrapped in single quotes after fAspas or CR_fCheckTexto, numbers go
            ' in bare, and blank dates become the keyword NULL.
            lstr = lstr & " VALUES ("
            lstr = lstr & "'" & fAspas(mliaCodLote) & "',"
            lstr = lstr & "'" & CR_fCheckTexto(mliaDenomLote) & "',"
            lstr = lstr & "'" & fAspas(mliaCodEmpresa) & "',"
            lstr = lstr & mliaNroFilial & ","
            lstr = lstr & "'" & CR_fCheckTexto(mliaCodlotacao) & "',"
            lstr = lstr & "'" & fAspas(mliaGeraHistLot) & "',"
            lstr = lstr & "'" & fAspas(mliaTipoPessoa) & "',"
            lstr = lstr & "'" & fAspas(mliaCodSindicato) & "',"
            lstr = lstr & "'" & fAspas(mliaCodHorario) & "',"
            lstr = lstr & "'" & fAspas(mliaCodCargo) & "',"
            lstr = lstr & mliaIdEnqTab & ","
            lstr = lstr & "'" & fAspas(mliaCodTabSalarial) & "',"
            ' Whatever CR_FormatDataEdit returns is placed with no quotes added around it.
            If Trim(mliaDtVigTabSal) = "" Then
                lstr = lstr & "NULL,"
            Else
                lstr = lstr & CR_FormatDataEdit(mliaDtVigTabSal, mvarTipoBanco, vbNullString) & ","
            End If

            lstr = lstr & mliaNivelSalarial & ","
            lstr = lstr & "'" & fAspas(mliaCodClasse) & "',"
            ' The Double is first made into text with "" & so that CR_DesformatVlr receives a
            ' string. Its result goes in unquoted as a number literal.
            lstr = lstr & CR_DesformatVlr("" & mliaValorSalario) & ","
            lstr = lstr & "'" & fAspas(mliaMotivoHistSalario) & "',"
            lstr = lstr & "'" & fAspas(mliaTipoContrato) & "',"
            lstr = lstr & "'" & fAspas(mliaMotivoContrato) & "',"
            lstr = lstr & "'" & fAspas(mliaTipoSalario) & "',"
            lstr = lstr & "'" & fAspas(mliaCodRecebimento) & "',"
            lstr = lstr & mliaCodGRPS & ","
            lstr = lstr & "'" & fAspas(mliaCodMaoObra) & "',"
            lstr = lstr & "'" & fAspas(mliaCodBancoPgto) & "',"

            ' On insert a blank date becomes NULL. Trim turns a Nothing string into an
            ' empty one, so a start date that was never set or loaded also gives NULL. Any other
            ' text goes to CR_FormatDataEdit as it stands.
            If Trim(mliaDtInicioContrato) = "" Then
                lstr = lstr & "NULL,"
            Else
                lstr = lstr & CR_FormatDataEdit(mliaDtInicioContrato, mvarTipoBanco, vbNullString) & ","
            End If
            If Trim(mliaDtTerminoContrato) = "" Then
                lstr = lstr & "NULL,"
            Else
                lstr = lstr & CR_FormatDataEdit(mliaDtTerminoContrato, mvarTipoBanco, vbNullString) & ","
            End If

            lstr = lstr & "'" & fAspas(mliaCategTrab) & "',"
            lstr = lstr & "'" & fAspas(mliaClasseContrib) & "',"
            lstr = lstr & "'" & fAspas(mliaOcorrencia) & "',"
            lstr = lstr & mliaRAISComissao & ","
            lstr = lstr & "'" & fAspas(mliaRAISTpVinculo) & "',"
            lstr = lstr & "'" & fAspas(mliaRAISTpAdmissao) & "',"
            lstr = lstr & "'" & fAspas(mliaRAISTpSalario) & "',"
            lstr = lstr & mliaRAISPartcipa & ","
            lstr = lstr & "'" & fAspas(mliaRacaCor) & "',"
            lstr = lstr & "'" & fAspas(mliaFGTSTpAdmissao) & "',"
            lstr = lstr & "'" & fAspas(mliaFGTSCodBanco) & "',"
            lstr = lstr & "'" & fAspas(mliaCAGEDTpAdmissao) & "',"
            lstr = lstr & "'" & CR_fCheckTexto(mliaEndRua) & "',"
            lstr = lstr & "'" & fAspas(mliaEndNumero) & "',"
            lstr = lstr & "'" & fAspas(mliaEndComplem) & "',"
            lstr = lstr & "'" & CR_fCheckTexto(mliaEndBairro) & "',"
            lstr = lstr & "'" & CR_fCheckTexto(mliaEndCidade) & "',"
            lstr = lstr & "'" & fAspas(mliaEndEstado) & "',"
            lstr = lstr & "'" & fAspas(mliaEndCEP) & "',"
            lstr = lstr & "'" & fAspas(mliaNacionalidade) & "',"
            lstr = lstr & "'" & fAspas(mliaEstadoCivil) & "',"
            lstr = lstr & "'" & fAspas(mliaSexo) & "',"
            lstr = lstr & "'" & fAspas(mliaGrauInstrucao) & "',"
            lstr = lstr & mliaDiasVlTransp & ","
            lstr = lstr & mliaNroPontosBeneficio & ","

            ' Builds the supervisor value for the end of the list. CDbl reads the digits back, and
            ' only -1 is swapped for NULL, so 0 or 57 go in as 0 or 57.
            If IsDBNull(mliaCodPessoaSuperv) Then
                lCodPessoaSuperv = "NULL"
            Else
                lCodPessoaSuperv = mliaCodPessoaSuperv.ToString
            End If
            If CDbl(lCodPessoaSuperv) = -1 Then
                lCodPessoaSuperv = "NULL"
            End If

            'Aquisição de Mão de Obra
            If mvarOrigemLoteInfAdm = 0 Then
                ' This closing parenthesis matches the one after liaCodPessoaSuperv in the column
                ' list.
                lstr = lstr & lCodPessoaSuperv & ")"
            Else
                ' Extended values, in the order of the extended column list. The date follows the
                ' blank-to-NULL rule, the flags and ES indicators are bare numbers, and the
                ' category code is quoted.
                lstr = lstr & lCodPessoaSuperv & ","
                lstr = lstr & "'" & fAspas(mliaTipoBeneficiario) & "',"
                If Trim(mliaDtTermProrrogContr) = "" Then
                    lstr = lstr & "NULL,"
                Else
                    lstr = lstr & CR_FormatDataEdit(mliaDtTermProrrogContr, mvarTipoBanco, vbNullString) & ","
                End If
                lstr = lstr & mliaRequisVaga & ","
                lstr = lstr & mliaDireitoBaixada & ","
                lstr = lstr & mliaAlojar & ","
                lstr = lstr & "'" & fAspas(mliaTipoAlojamento) & "',"
                lstr = lstr & "'" & fAspas(mliaCodAlojamento) & "',"
                lstr = lstr & "'" & fAspas(mliaCodSubcontratado) & "',"
                lstr = lstr & "'" & fAspas(mliaESEndTpLogradouro) & "',"
                ' From here the comma before each value is added at the start of the next line
                ' instead of at the end of this one.
                lstr = lstr & "'" & fAspas(mliaESEndCodMunicipio) & "'"

                lstr = lstr & "," & mliaESIndMV
                lstr = lstr & "," & mliaESIndSimples
                lstr = lstr & ",'" & fAspas(mliaESCodCateg) & "'"
                lstr = lstr & "," & mliaESGrauExp
                lstr = lstr & "," & mliaESTpContaBancaria
                lstr = lstr & "," & mliaESTpAdmissao
                lstr = lstr & "," & mliaESIndAdmissao
                lstr = lstr & "," & mliaESIndPrimeiroEmprego
                lstr = lstr & "," & mliaESTpRegimeTrab
                lstr = lstr & "," & mliaESTpRegimePrev
                lstr = lstr & "," & mliaESNatAtividade
                lstr = lstr & "," & mliaESTpRegimeJor & ")"
            End If

        Else
            ' Every non-key column is rewritten from the fields. A value that was never loaded or
            ' set replaces the stored one with its default, such as "" or 0. The key column
            ' appears only in the WHERE.
            lstr = "UPDATE " & mvarBDEsquema & "LOTE_INFO_ADM SET "
            'Case nao seja chave 
            lstr = lstr & "liaDenomLote ='" & CR_fCheckTexto(mliaDenomLote) & "',"
            lstr = lstr & "liaCodEmpresa ='" & fAspas(mliaCodEmpresa) & "',"
            lstr = lstr & "liaNroFilial = " & mliaNroFilial & ","
            lstr = lstr & "liaCodlotacao ='" & CR_fCheckTexto(mliaCodlotacao) & "',"
            lstr = lstr & "liaGeraHistLot ='" & fAspas(mliaGeraHistLot) & "',"
            lstr = lstr & "liaTipoPessoa ='" & fAspas(mliaTipoPessoa) & "',"
            lstr = lstr & "liaCodSindicato ='" & fAspas(mliaCodSindicato) & "',"
            lstr = lstr & "liaCodHorario = '" & fAspas(mliaCodHorario) & "',"
            lstr = lstr & "liaCodCargo = '" & fAspas(mliaCodCargo) & "',"
            lstr = lstr & "liaIdEnqTab = " & mliaIdEnqTab & ","
            lstr = lstr & "liaCodTabSalarial ='" & fAspas(mliaCodTabSalarial) & "',"
            ' The update tests dates with IsDate6 rather than a blank check. Any text IsDate6 does
            ' not accept, blank or not, sets the column to NULL.
            If Not IsDate6(mliaDtVigTabSal) Then
                lstr = lstr & "liaDtVigTabSal = NULL,"
            Else
                lstr = lstr & "liaDtVigTabSal = " & CR_FormatDataEdit(mliaDtVigTabSal, mvarTipoBanco, vbNullString) & ","
            End If
            lstr = lstr & "liaNivelSalarial = " & mliaNivelSalarial & ","
            lstr = lstr & "liaCodClasse = '" & fAspas(mliaCodClasse) & "',"
            lstr = lstr & "liaValorSalario = " & CR_DesformatVlr("" & mliaValorSalario) & ","
            lstr = lstr & "liaMotivoHistSalario ='" & fAspas(mliaMotivoHistSalario) & "',"
            lstr = lstr & "liaTipoContrato ='" & fAspas(mliaTipoContrato) & "',"
            lstr = lstr & "liaMotivoContrato ='" & fAspas(mliaMotivoContrato) & "',"
            lstr = lstr & "liaTipoSalario ='" & fAspas(mliaTipoSalario) & "',"
            lstr = lstr & "liaCodRecebimento ='" & fAspas(mliaCodRecebimento) & "',"
            lstr = lstr & "liaCodGRPS = " & mliaCodGRPS & ","
            lstr = lstr & "liaCodMaoObra ='" & fAspas(mliaCodMaoObra) & "',"
            lstr = lstr & "liaCodBancoPgto ='" & fAspas(mliaCodBancoPgto) & "',"

            ' A date loaded by sMoveDados comes back as the text its value converted to, and that
            ' text has to pass IsDate6 to survive the round trip.
            If Not IsDate6(mliaDtInicioContrato) Then
                lstr = lstr & "liaDtInicioContrato = NULL,"
            Else
                lstr = lstr & "liaDtInicioContrato = " & CR_FormatDataEdit(mliaDtInicioContrato, mvarTipoBanco, vbNullString) & ","
            End If
            If Not IsDate6(mliaDtTerminoContrato) Then
                lstr = lstr & "liaDtTerminoContrato = NULL,"
            Else
                lstr = lstr & "liaDtTerminoContrato = " & CR_FormatDataEdit(mliaDtTerminoContrato, mvarTipoBanco, vbNullString) & ","
            End If

            lstr = lstr & "liaCategTrab ='" & fAspas(mliaCategTrab) & "',"
            lstr = lstr & "liaClasseContrib ='" & fAspas(mliaClasseContrib) & "',"
            lstr = lstr & "liaOcorrencia ='" & fAspas(mliaOcorrencia) & "',"
            lstr = lstr & "liaRAISComissao = " & mliaRAISComissao & ","
            lstr = lstr & "liaRAISTpVinculo ='" & fAspas(mliaRAISTpVinculo) & "',"
            lstr = lstr & "liaRAISTpAdmissao ='" & fAspas(mliaRAISTpAdmissao) & "',"
            lstr = lstr & "liaRAISTpSalario ='" & fAspas(mliaRAISTpSalario) & "',"
            lstr = lstr & "liaRAISPartcipa = " & mliaRAISPartcipa & ","
            lstr = lstr & "liaRacaCor ='" & fAspas(mliaRacaCor) & "',"
            lstr = lstr & "liaFGTSTpAdmissao ='" & fAspas(mliaFGTSTpAdmissao) & "',"
            lstr = lstr & "liaFGTSCodBanco ='" & fAspas(mliaFGTSCodBanco) & "',"
            lstr = lstr & "liaCAGEDTpAdmissao ='" & fAspas(mliaCAGEDTpAdmissao) & "',"
            lstr = lstr & "liaEndRua ='" & CR_fCheckTexto(mliaEndRua) & "',"
            lstr = lstr & "liaEndNumero ='" & fAspas(mliaEndNumero) & "',"
            lstr = lstr & "liaEndComplem ='" & fAspas(mliaEndComplem) & "',"
            lstr = lstr & "liaEndBairro ='" & CR_fCheckTexto(mliaEndBairro) & "',"
            lstr = lstr & "liaEndCidade ='" & CR_fCheckTexto(mliaEndCidade) & "',"
            lstr = lstr & "liaEndEstado ='" & fAspas(mliaEndEstado) & "',"
            lstr = lstr & "liaEndCEP ='" & fAspas(mliaEndCEP) & "',"
            lstr = lstr & "liaNacionalidade ='" & fAspas(mliaNacionalidade) & "',"
            lstr = lstr & "liaEstadoCivil ='" & fAspas(mliaEstadoCivil) & "',"
            lstr = lstr & "liaSexo ='" & fAspas(mliaSexo) & "',"
            lstr = lstr & "liaGrauInstrucao ='" & fAspas(mliaGrauInstrucao) & "',"
            lstr = lstr & "liaDiasVlTransp = " & mliaDiasVlTransp & ","
            lstr = lstr & "liaNroPontosBeneficio = " & mliaNroPontosBeneficio & ","

            ' Same supervisor conversion as in the insert, so the UPDATE also treats -1 as NULL.
            If IsDBNull(mliaCodPessoaSuperv) Then
                lCodPessoaSuperv = "NULL"
            Else
                lCodPessoaSuperv = mliaCodPessoaSuperv.ToString
            End If
            If CDbl(lCodPessoaSuperv) = -1 Then
                lCodPessoaSuperv = "NULL"
            End If

            'Aquisição de Mão de Obra
            If mvarOrigemLoteInfAdm = 0 Then
                ' At origin 0 the SET list ends here, and the extended columns keep their stored
                ' values.
                lstr = lstr & "liaCodPessoaSuperv = " & lCodPessoaSuperv
            Else
                ' A nonzero origin also rewrites every extended column from the fields. sMoveDados
                ' fills them only at origin 1, so at other nonzero origins they hold the
                ' constructor defaults or what the caller set.
                lstr = lstr & "liaCodPessoaSuperv = " & lCodPessoaSuperv & ","
                lstr = lstr & "liaTipoBeneficiario ='" & fAspas(mliaTipoBeneficiario) & "',"
                If Not IsDate6(mliaDtTermProrrogContr) Then
                    lstr = lstr & "liaDtTermProrrogContr = NULL,"
                Else
                    lstr = lstr & "liaDtTermProrrogContr = " & CR_FormatDataEdit(mliaDtTermProrrogContr, mvarTipoBanco, vbNullString) & ","
                End If
                lstr = lstr & "liaRequisVaga = " & mliaRequisVaga & ","
                lstr = lstr & "liaDireitoBaixada = " & mliaDireitoBaixada & ","
                lstr = lstr & "liaAlojar = " & mliaAlojar & ","
                lstr = lstr & "liaTipoAlojamento ='" & fAspas(mliaTipoAlojamento) & "',"
                lstr = lstr & "liaCodAlojamento ='" & fAspas(mliaCodAlojamento) & "',"
                lstr = lstr & "liaCodSubcontratado ='" & fAspas(mliaCodSubcontratado) & "',"
                lstr = lstr & "liaESEndTpLogradouro ='" & fAspas(mliaESEndTpLogradouro) & "',"
                lstr = lstr & "liaESEndCodMunicipio ='" & fAspas(mliaESEndCodMunicipio) & "'"

                lstr = lstr & ",liaESIndMV =" & mliaESIndMV
                lstr = lstr & ",liaESIndSimples =" & mliaESIndSimples
                lstr = lstr & ",liaESCodCateg ='" & fAspas(mliaESCodCateg) & "'"
                lstr = lstr & ",liaESGrauExp =" & mliaESGrauExp
                lstr = lstr & ",liaESTpContaBancaria =" & mliaESTpContaBancaria
                lstr = lstr & ",liaESTpAdmissao =" & mliaESTpAdmissao
                lstr = lstr & ",liaESIndAdmissao =" & mliaESIndAdmissao
                lstr = lstr & ",liaESIndPrimeiroEmprego =" & mliaESIndPrimeiroEmprego
                lstr = lstr & ",liaESTpRegimeTrab =" & mliaESTpRegimeTrab
                lstr = lstr & ",liaESTpRegimePrev =" & mliaESTpRegimePrev
                lstr = lstr & ",liaESNatAtividade =" & mliaESNatAtividade
                lstr = lstr & ",liaESTpRegimeJor =" & mliaESTpRegimeJor
            End If


            ' The filter limits the UPDATE to rows whose liaCodLote equals the current CodLote.
            ' Without it every row in the table would be rewritten.
            lstr = lstr & " WHERE "
            lstr = lstr & " liaCodLote ='" & fAspas(mliaCodLote) & "'"
        End If

        ' adExecuteNoRecords tells ADO that no rows come back. The count of rows touched is not
        ' read, so an UPDATE that matches nothing still sets xOK.
        mvarCn.Execute(lstr, , ADODB.ExecuteOptionEnum.adExecuteNoRecords)
        mvarRetorno = xOK

TrataSaida:
        Exit Sub

' Database errors such as a rejected value end here. The error is reported, Retorno is set to
' xERR, and Resume leaves through TrataSaida.
TrataErro:
        CR_TrataErros(Err.Number, Err.Description, hDIS, "Método: Salva")
        mvarRetorno = xERR

        Resume TrataSaida
    End Sub

    ''' <summary>
    ''' Doubles each single quote so that the value can sit inside a '...' SQL literal; x'y becomes
    ''' x''y. Other characters pass through unchanged.
    ''' </summary>
    Private Function fAspas(ByVal pValor As String) As String
        fAspas = Replace(pValor, "'", "''")
    End Function

    ''' <summary>
    ''' Copies the current row of mvarDset into the fields, column by column. Option Strict Off lets
    ''' each Value convert implicitly to the field's type, so a value that does not fit raises and
    ''' jumps to TrataErro. Fields are overwritten in order, so a failure partway leaves earlier
    ''' fields from this row and later ones from before.
    ''' </summary>
    Private Sub sMoveDados()
        '------------------------------------------------------------------
        '  Resumo    : Retorne: 0=OK, 1=Lote Inexistente, 2=Erro 
        '------------------------------------------------------------------
        Dim lPasso As Short

        On Error GoTo TrataErro

        ' lPasso holds the last step started so that the error box can say where the copy stopped.
        ' A liaNroFilial of 40000, for example, overflows the Short at step 4 and the box ends
        ' with Linha:4.
        lPasso = 0
        ' MontaSet and LeProximo both check these cases too. Here they stop the copy with xNOK and
        ' leave every field untouched.
        If mvarDset Is Nothing Then
            MsgBox6("Lote Inexistente 1: ", MsgBoxStyle.OKOnly, "Método: MontaSet")
            mvarRetorno = xNOK
            Exit Sub
        End If
        If mvarDset.EOF Then
            mvarRetorno = xNOK
            MsgBox6("Lote Inexistente 2: ", MsgBoxStyle.OKOnly, "Método: MontaSet")
            Exit Sub
        End If

        lPasso = 1
        If IsDBNull(mvarDset.Fields("liaCodLote").Value) Then
            mliaCodLote = ""
        Else
            mliaCodLote = mvarDset.Fields("liaCodLote").Value
        End If

        lPasso = 2
        If IsDBNull(mvarDset.Fields("liaDenomLote").Value) Then
            mliaDenomLote = ""
        Else
            mliaDenomLote = mvarDset.Fields("liaDenomLote").Value
        End If

        lPasso = 3
        If IsDBNull(mvarDset.Fields("liaCodEmpresa").Value) Then
            mliaCodEmpresa = ""
        Else
            mliaCodEmpresa = mvarDset.Fields("liaCodEmpresa").Value
        End If

        lPasso = 4
        If IsDBNull(mvarDset.Fields("liaNroFilial").Value) Then
            mliaNroFilial = 0
        Else
            mliaNroFilial = mvarDset.Fields("liaNroFilial").Value
        End If

        lPasso = 5
        If IsDBNull(mvarDset.Fields("liaCodlotacao").Value) Then
            mliaCodlotacao = ""
        Else
            mliaCodlotacao = mvarDset.Fields("liaCodlotacao").Value
        End If

        lPasso = 6
        If IsDBNull(mvarDset.Fields("liaGeraHistLot").Value) Then
            mliaGeraHistLot = ""
        Else
            mliaGeraHistLot = mvarDset.Fields("liaGeraHistLot").Value
        End If

        lPasso = 7
        If IsDBNull(mvarDset.Fields("liaTipoPessoa").Value) Then
            mliaTipoPessoa = ""
        Else
            mliaTipoPessoa = mvarDset.Fields("liaTipoPessoa").Value
        End If

        lPasso = 8
        If IsDBNull(mvarDset.Fields("liaCodSindicato").Value) Then
            mliaCodSindicato = ""
        Else
            mliaCodSindicato = mvarDset.Fields("liaCodSindicato").Value
        End If

        lPasso = 9
        If IsDBNull(mvarDset.Fields("liaCodHorario").Value) Then
            mliaCodHorario = ""
        Else
            mliaCodHorario = mvarDset.Fields("liaCodHorario").Value
        End If

        ' Step 91 sits between 9 and 10, so a box showing 91 points at liaCodCargo.
        lPasso = 91
        If IsDBNull(mvarDset.Fields("liaCodCargo").Value) Then
            mliaCodCargo = ""
        Else
            mliaCodCargo = mvarDset.Fields("liaCodCargo").Value
        End If

        lPasso = 10
        If IsDBNull(mvarDset.Fields("liaIdEnqTab").Value) Then
            mliaIdEnqTab = 0
        Else
            mliaIdEnqTab = mvarDset.Fields("liaIdEnqTab").Value
        End If

        lPasso = 11
        If IsDBNull(mvarDset.Fields("liaCodTabSalarial").Value) Then
            mliaCodTabSalarial = ""
        Else
            mliaCodTabSalarial = mvarDset.Fields("liaCodTabSalarial").Value
        End If

        lPasso = 12
        ' Dates become strings through implicit conversion, so the stored text follows the current
        ' culture's date format rather than the database's.
        If IsDBNull(mvarDset.Fields("liaDtVigTabSal").Value) Then
            mliaDtVigTabSal = ""
        Else
            mliaDtVigTabSal = mvarDset.Fields("liaDtVigTabSal").Value
        End If

        lPasso = 13
        If IsDBNull(mvarDset.Fields("liaNivelSalarial").Value) Then
            mliaNivelSalarial = 0
        Else
            mliaNivelSalarial = mvarDset.Fields("liaNivelSalarial").Value
        End If

        lPasso = 14
        If IsDBNull(mvarDset.Fields("liaCodClasse").Value) Then
            mliaCodClasse = ""
        Else
            mliaCodClasse = mvarDset.Fields("liaCodClasse").Value
        End If

        lPasso = 15
        If IsDBNull(mvarDset.Fields("liaValorSalario").Value) Then
            mliaValorSalario = 0
        Else
            ' The salary goes through CR_fFormataValor and the result is converted to the Double
            ' field.
            mliaValorSalario = CR_fFormataValor(mvarDset.Fields("liaValorSalario").Value)
        End If

        lPasso = 16
        If IsDBNull(mvarDset.Fields("liaMotivoHistSalario").Value) Then
            mliaMotivoHistSalario = ""
        Else
            mliaMotivoHistSalario = mvarDset.Fields("liaMotivoHistSalario").Value
        End If

        lPasso = 17
        If IsDBNull(mvarDset.Fields("liaTipoContrato").Value) Then
            mliaTipoContrato = ""
        Else
            mliaTipoContrato = mvarDset.Fields("liaTipoContrato").Value
        End If

        lPasso = 18
        If IsDBNull(mvarDset.Fields("liaMotivoContrato").Value) Then
            mliaMotivoContrato = ""
        Else
            mliaMotivoContrato = mvarDset.Fields("liaMotivoContrato").Value
        End If

        lPasso = 19
        If IsDBNull(mvarDset.Fields("liaTipoSalario").Value) Then
            mliaTipoSalario = ""
        Else
            mliaTipoSalario = mvarDset.Fields("liaTipoSalario").Value
        End If

        lPasso = 20
        If IsDBNull(mvarDset.Fields("liaCodRecebimento").Value) Then
            mliaCodRecebimento = ""
        Else
            mliaCodRecebimento = mvarDset.Fields("liaCodRecebimento").Value
        End If

        lPasso = 21
        If IsDBNull(mvarDset.Fields("liaCodGRPS").Value) Then
            mliaCodGRPS = 0
        Else
            mliaCodGRPS = mvarDset.Fields("liaCodGRPS").Value
        End If

        lPasso = 22
        If IsDBNull(mvarDset.Fields("liaCodMaoObra").Value) Then
            mliaCodMaoObra = ""
        Else
            mliaCodMaoObra = mvarDset.Fields("liaCodMaoObra").Value
        End If

        lPasso = 23
        If IsDBNull(mvarDset.Fields("liaCodBancoPgto").Value) Then
            mliaCodBancoPgto = ""
        Else
            mliaCodBancoPgto = mvarDset.Fields("liaCodBancoPgto").Value
        End If

        lPasso = 24
        If IsDBNull(mvarDset.Fields("liaDtInicioContrato").Value) Then
            mliaDtInicioContrato = ""
        Else
            mliaDtInicioContrato = mvarDset.Fields("liaDtInicioContrato").Value
        End If

        lPasso = 25
        If IsDBNull(mvarDset.Fields("liaDtTerminoContrato").Value) Then
            mliaDtTerminoContrato = ""
        Else
            mliaDtTerminoContrato = mvarDset.Fields("liaDtTerminoContrato").Value
        End If

        lPasso = 26
        If IsDBNull(mvarDset.Fields("liaCategTrab").Value) Then
            mliaCategTrab = ""
        Else
            mliaCategTrab = mvarDset.Fields("liaCategTrab").Value
        End If

        lPasso = 27
        If IsDBNull(mvarDset.Fields("liaClasseContrib").Value) Then
            mliaClasseContrib = ""
        Else
            mliaClasseContrib = mvarDset.Fields("liaClasseContrib").Value
        End If

        lPasso = 28
        If IsDBNull(mvarDset.Fields("liaOcorrencia").Value) Then
            mliaOcorrencia = ""
        Else
            mliaOcorrencia = mvarDset.Fields("liaOcorrencia").Value
        End If

        lPasso = 29
        If IsDBNull(mvarDset.Fields("liaRAISComissao").Value) Then
            mliaRAISComissao = 0
        Else
            mliaRAISComissao = mvarDset.Fields("liaRAISComissao").Value
        End If

        lPasso = 30
        If IsDBNull(mvarDset.Fields("liaRAISTpVinculo").Value) Then
            mliaRAISTpVinculo = ""
        Else
            mliaRAISTpVinculo = mvarDset.Fields("liaRAISTpVinculo").Value
        End If

        lPasso = 31
        If IsDBNull(mvarDset.Fields("liaRAISTpAdmissao").Value) Then
            mliaRAISTpAdmissao = ""
        Else
            mliaRAISTpAdmissao = mvarDset.Fields("liaRAISTpAdmissao").Value
        End If

        lPasso = 32
        If IsDBNull(mvarDset.Fields("liaRAISTpSalario").Value) Then
            mliaRAISTpSalario = ""
        Else
            mliaRAISTpSalario = mvarDset.Fields("liaRAISTpSalario").Value
        End If

        lPasso = 33
        If IsDBNull(mvarDset.Fields("liaRAISPartcipa").Value) Then
            mliaRAISPartcipa = 0
        Else
            mliaRAISPartcipa = mvarDset.Fields("liaRAISPartcipa").Value
        End If

        lPasso = 34
        If IsDBNull(mvarDset.Fields("liaRacaCor").Value) Then
            mliaRacaCor = ""
        Else
            mliaRacaCor = mvarDset.Fields("liaRacaCor").Value
        End If

        lPasso = 35
        If IsDBNull(mvarDset.Fields("liaFGTSTpAdmissao").Value) Then
            mliaFGTSTpAdmissao = ""
        Else
            mliaFGTSTpAdmissao = mvarDset.Fields("liaFGTSTpAdmissao").Value
        End If

        lPasso = 36
        If IsDBNull(mvarDset.Fields("liaFGTSCodBanco").Value) Then
            mliaFGTSCodBanco = ""
        Else
            mliaFGTSCodBanco = mvarDset.Fields("liaFGTSCodBanco").Value
        End If

        lPasso = 37
        If IsDBNull(mvarDset.Fields("liaCAGEDTpAdmissao").Value) Then
            mliaCAGEDTpAdmissao = ""
        Else
            mliaCAGEDTpAdmissao = mvarDset.Fields("liaCAGEDTpAdmissao").Value
        End If

        lPasso = 38
        If IsDBNull(mvarDset.Fields("liaEndRua").Value) Then
            mliaEndRua = ""
        Else
            mliaEndRua = mvarDset.Fields("liaEndRua").Value
        End If

        lPasso = 39
        If IsDBNull(mvarDset.Fields("liaEndNumero").Value) Then
            mliaEndNumero = ""
        Else
            mliaEndNumero = mvarDset.Fields("liaEndNumero").Value
        End If

        lPasso = 40
        If IsDBNull(mvarDset.Fields("liaEndComplem").Value) Then
            mliaEndComplem = ""
        Else
            mliaEndComplem = mvarDset.Fields("liaEndComplem").Value
        End If

        lPasso = 41
        If IsDBNull(mvarDset.Fields("liaEndBairro").Value) Then
            mliaEndBairro = ""
        Else
            mliaEndBairro = mvarDset.Fields("liaEndBairro").Value
        End If

        lPasso = 42
        If IsDBNull(mvarDset.Fields("liaEndCidade").Value) Then
            mliaEndCidade = ""
        Else
            mliaEndCidade = mvarDset.Fields("liaEndCidade").Value
        End If

        lPasso = 43
        If IsDBNull(mvarDset.Fields("liaEndEstado").Value) Then
            mliaEndEstado = ""
        Else
            mliaEndEstado = mvarDset.Fields("liaEndEstado").Value
        End If

        lPasso = 44
        If IsDBNull(mvarDset.Fields("liaEndCEP").Value) Then
            mliaEndCEP = ""
        Else
            mliaEndCEP = mvarDset.Fields("liaEndCEP").Value
        End If

        lPasso = 45
        If IsDBNull(mvarDset.Fields("liaNacionalidade").Value) Then
            mliaNacionalidade = ""
        Else
            mliaNacionalidade = mvarDset.Fields("liaNacionalidade").Value
        End If

        lPasso = 46
        If IsDBNull(mvarDset.Fields("liaEstadoCivil").Value) Then
            mliaEstadoCivil = ""
        Else
            mliaEstadoCivil = mvarDset.Fields("liaEstadoCivil").Value
        End If

        lPasso = 47
        If IsDBNull(mvarDset.Fields("liaSexo").Value) Then
            mliaSexo = ""
        Else
            mliaSexo = mvarDset.Fields("liaSexo").Value
        End If

        lPasso = 48
        If IsDBNull(mvarDset.Fields("liaGrauInstrucao").Value) Then
            mliaGrauInstrucao = ""
        Else
            mliaGrauInstrucao = mvarDset.Fields("liaGrauInstrucao").Value
        End If

        lPasso = 49
        If IsDBNull(mvarDset.Fields("liaDiasVlTransp").Value) Then
            mliaDiasVlTransp = 0
        Else
            mliaDiasVlTransp = mvarDset.Fields("liaDiasVlTransp").Value
        End If

        lPasso = 50
        ' A NULL supervisor comes back as -1, so saving a loaded record without touching
        ' CodPessoaSuperv writes NULL back.
        If IsDBNull(mvarDset.Fields("liaCodPessoaSuperv").Value) Then
            mliaCodPessoaSuperv = -1
        Else
            mliaCodPessoaSuperv = mvarDset.Fields("liaCodPessoaSuperv").Value
        End If


        ' Every extended column below shares step 51, so an error anywhere in this block reports
        ' Linha:51. Only origin 1 loads them. For 0 or any other value they keep their previous
        ' contents.
        lPasso = 51
        If mvarOrigemLoteInfAdm = 1 Then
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

            If IsDBNull(mvarDset.Fields("liaESEndTpLogradouro").Value) Then
                mliaESEndTpLogradouro = ""
            Else
                mliaESEndTpLogradouro = mvarDset.Fields("liaESEndTpLogradouro").Value
            End If
            If IsDBNull(mvarDset.Fields("liaESEndCodMunicipio").Value) Then
                mliaESEndCodMunicipio = ""
            Else
                mliaESEndCodMunicipio = mvarDset.Fields("liaESEndCodMunicipio").Value
            End If

            If IsDBNull(mvarDset.Fields("liaESIndMV").Value) Then
                mliaESIndMV = 0
            Else
                mliaESIndMV = mvarDset.Fields("liaESIndMV").Value
            End If
            If IsDBNull(mvarDset.Fields("liaESIndSimples").Value) Then
                mliaESIndSimples = 0
            Else
                mliaESIndSimples = mvarDset.Fields("liaESIndSimples").Value
            End If
            If IsDBNull(mvarDset.Fields("liaESCodCateg").Value) Then
                mliaESCodCateg = ""
            Else
                mliaESCodCateg = mvarDset.Fields("liaESCodCateg").Value
            End If
            If IsDBNull(mvarDset.Fields("liaESGrauExp").Value) Then
                mliaESGrauExp = 0
            Else
                mliaESGrauExp = mvarDset.Fields("liaESGrauExp").Value
            End If
            If IsDBNull(mvarDset.Fields("liaESTpContaBancaria").Value) Then
                mliaESTpContaBancaria = 0
            Else
                mliaESTpContaBancaria = mvarDset.Fields("liaESTpContaBancaria").Value
            End If
            If IsDBNull(mvarDset.Fields("liaESTpAdmissao").Value) Then
                mliaESTpAdmissao = 0
            Else
                mliaESTpAdmissao = mvarDset.Fields("liaESTpAdmissao").Value
            End If
            If IsDBNull(mvarDset.Fields("liaESIndAdmissao").Value) Then
                mliaESIndAdmissao = 0
            Else
                mliaESIndAdmissao = mvarDset.Fields("liaESIndAdmissao").Value
            End If
            If IsDBNull(mvarDset.Fields("liaESIndPrimeiroEmprego").Value) Then
                mliaESIndPrimeiroEmprego = 0
            Else
                mliaESIndPrimeiroEmprego = mvarDset.Fields("liaESIndPrimeiroEmprego").Value
            End If
            If IsDBNull(mvarDset.Fields("liaESTpRegimeTrab").Value) Then
                mliaESTpRegimeTrab = 0
            Else
                mliaESTpRegimeTrab = mvarDset.Fields("liaESTpRegimeTrab").Value
            End If
            If IsDBNull(mvarDset.Fields("liaESTpRegimePrev").Value) Then
                mliaESTpRegimePrev = 0
            Else
                mliaESTpRegimePrev = mvarDset.Fields("liaESTpRegimePrev").Value
            End If
            If IsDBNull(mvarDset.Fields("liaESNatAtividade").Value) Then
                mliaESNatAtividade = 0
            Else
                mliaESNatAtividade = mvarDset.Fields("liaESNatAtividade").Value
            End If
            If IsDBNull(mvarDset.Fields("liaESTpRegimeJor").Value) Then
                mliaESTpRegimeJor = 0
            Else
                mliaESTpRegimeJor = mvarDset.Fields("liaESTpRegimeJor").Value
            End If
        End If
        ' Reached only when every column has been copied. In the load path this is where xOK is
        ' set.
        mvarRetorno = xOK
        Exit Sub

' An error produces two messages: the general report from CR_TrataErros and a box with the step
' number from lPasso.
TrataErro:
        CR_TrataErros(Err.Number, Err.Description, hDIS, "Método: MoveDados")
        MsgBox6("Lote Inexistente 3: Linha:" & lPasso, MsgBoxStyle.OKOnly, "Método: MontaSet")
        mvarRetorno = xERR
    End Sub

    ''' <summary>
    ''' These ES accessors, like the ones above, reach the table only on the extended path of Salva.
    ''' </summary>
    Public Property ESIndSimples() As Short
        Get
            ESIndSimples = mliaESIndSimples
        End Get
        Set(ByVal Value As Short)
            mliaESIndSimples = Value
        End Set
    End Property

    Public Property ESCodCateg() As String
        Get
            ESCodCateg = mliaESCodCateg
        End Get
        Set(ByVal Value As String)
            mliaESCodCateg = Value
        End Set
    End Property

    Public Property ESGrauExp() As Short
        Get
            ESGrauExp = mliaESGrauExp
        End Get
        Set(ByVal Value As Short)
            mliaESGrauExp = Value
        End Set
    End Property

    Public Property ESTpContaBancaria() As Short
        Get
            ESTpContaBancaria = mliaESTpContaBancaria
        End Get
        Set(ByVal Value As Short)
            mliaESTpContaBancaria = Value
        End Set
    End Property

    Public Property ESTpAdmissao() As Short
        Get
            ESTpAdmissao = mliaESTpAdmissao
        End Get
        Set(ByVal Value As Short)
            mliaESTpAdmissao = Value
        End Set
    End Property

    Public Property ESIndAdmissao() As Short
        Get
            ESIndAdmissao = mliaESIndAdmissao
        End Get
        Set(ByVal Value As Short)
            mliaESIndAdmissao = Value
        End Set
    End Property

    Public Property ESIndPrimeiroEmprego() As Short
        Get
            ESIndPrimeiroEmprego = mliaESIndPrimeiroEmprego
        End Get
        Set(ByVal Value As Short)
            mliaESIndPrimeiroEmprego = Value
        End Set
    End Property

    Public Property ESTpRegimeTrab() As Short
        Get
            ESTpRegimeTrab = mliaESTpRegimeTrab
        End Get
        Set(ByVal Value As Short)
            mliaESTpRegimeTrab = Value
        End Set
    End Property

    Public Property ESTpRegimeJor() As Short
        Get
            ESTpRegimeJor = mliaESTpRegimeJor
        End Get
        Set(ByVal Value As Short)
            mliaESTpRegimeJor = Value
        End Set
    End Property

    Public Property ESTpRegimePrev() As Short
        Get
            ESTpRegimePrev = mliaESTpRegimePrev
        End Get
        Set(ByVal Value As Short)
            mliaESTpRegimePrev = Value
        End Set
    End Property

    Public Property ESNatAtividade() As Short
        Get
            ESNatAtividade = mliaESNatAtividade
        End Get
        Set(ByVal Value As Short)
            mliaESNatAtividade = Value
        End Set
    End Property

    ''' <summary>
    ''' Deletes every row whose liaCodLote equals CodLote. It needs neither BuscaChave nor MontaSet,
    ''' and it sets xOK even when no row matched, since the affected count is not read. A missing
    ''' connection or a database error gives xERR.
    ''' </summary>
    Public Sub Exclui()
        Dim lstr As String

        lstr = ""

        On Error GoTo TrataErro

        ' Montando SQL de exclusão 
        lstr = "DELETE FROM " & mvarBDEsquema & "LOTE_INFO_ADM"
        lstr = lstr & " WHERE "
        lstr = lstr & " liaCodLote ='" & fAspas(mliaCodLote) & "'"

        ' Excluindo 
        mvarCn.Execute(lstr, , ADODB.ExecuteOptionEnum.adExecuteNoRecords)
        mvarRetorno = xOK

TrataSaida:
        Exit Sub

TrataErro:
        CR_TrataErros(Err.Number, Err.Description, hDIS, "Método: Exclui")
        mvarRetorno = xERR
    End Sub

    ''' <summary>
    ''' Advances the recordset opened by MontaSet and loads the next row. With the filter on
    ''' liaCodLote, only further rows carrying the same code can follow. At the end of the set
    ''' Retorno becomes xNOK and the fields keep the previous row.
    ''' </summary>
    Public Sub LeProximo()
        '------------------------------------------------------------------
        '  Resumo    : Avança o ponteiro do conjunto de registros para o próximo registro 
        '------------------------------------------------------------------
        On Error Resume Next

        ' Without an earlier MontaSet there is nothing to advance, so the call ends with xNOK.
        If mvarDset Is Nothing Then
            mvarRetorno = xNOK
            Exit Sub
        End If

        ' Movendo o ponteiro do conjunto de registros 
        mvarDset.MoveNext()
        If mvarDset.EOF Then
            mvarRetorno = xNOK
            Exit Sub
        End If

        ' sMoveDados installs its own handler, which takes over inside it, so a conversion error
        ' there still sets xERR despite Resume Next here.
        Call sMoveDados()
    End Sub

    Private Sub Class_Initialize_VB6()
    End Sub

    ''' <summary>
    ''' Closes the recordset only when its State is 1 (adStateOpen), then drops the reference. On
    ''' Error Resume Next keeps a failing Close from escaping. The connection from BD is left as it
    ''' is.
    ''' </summary>
    Private Sub Class_Terminate_VB6()
        On Error Resume Next
        If (Not mvarDset Is Nothing) Then
            If (mvarDset.State = 1) Then
                mvarDset.Close()
            End If
        End If
        mvarDset = Nothing
    End Sub

    ''' <summary>
    ''' Sets the defaults the rest of the class tests: -1 for the database type, both lookup flags
    ''' False, and empty strings for the text fields. The four date fields and all numeric fields
    ''' are not listed, so the dates start as Nothing and the numbers, the supervisor included,
    ''' start at 0.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        mvarChaveExiste = False
        mvarBuscaChave = False
        mvarCn = Nothing
        mvarDset = Nothing
        mvarTipoBanco = -1

        mvarBDEsquema = ""

        mliaCodLote = ""
        mliaDenomLote = ""
        mliaCodEmpresa = ""
        mliaCodlotacao = ""
        mliaGeraHistLot = ""
        mliaTipoPessoa = ""
        mliaCodSindicato = ""
        mliaCodHorario = ""
        mliaCodCargo = ""
        mliaCodTabSalarial = ""
        mliaCodClasse = ""
        mliaMotivoHistSalario = ""
        mliaTipoContrato = ""
        mliaMotivoContrato = ""
        mliaTipoSalario = ""
        mliaCodRecebimento = ""
        mliaCodMaoObra = ""
        mliaCodBancoPgto = ""
        mliaCategTrab = ""
        mliaClasseContrib = ""
        mliaOcorrencia = ""
        mliaRAISTpVinculo = ""
        mliaRAISTpAdmissao = ""
        mliaRAISTpSalario = ""
        mliaRacaCor = ""
        mliaFGTSTpAdmissao = ""
        mliaFGTSCodBanco = ""
        mliaCAGEDTpAdmissao = ""
        mliaEndRua = ""
        mliaEndNumero = ""
        mliaEndComplem = ""
        mliaEndBairro = ""
        mliaEndCidade = ""
        mliaEndEstado = ""
        mliaEndCEP = ""
        mliaNacionalidade = ""
        mliaEstadoCivil = ""
        mliaSexo = ""
        mliaGrauInstrucao = ""
        mliaTipoBeneficiario = ""
        mliaTipoAlojamento = ""
        mliaCodAlojamento = ""
        mliaCodSubcontratado = ""
        mliaESEndTpLogradouro = ""
        mliaESEndCodMunicipio = ""
        mliaESCodCateg = ""
        Class_Initialize_VB6()
    End Sub

    ''' <summary>
    ''' Public cleanup entry. A second call only repeats the recordset step, which finds no
    ''' recordset after the first.
    ''' </summary>
    Public Sub Dispose() Implements System.IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
    ''' <summary>
    ''' The disposing flag is not consulted. Both paths run the same recordset cleanup.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        Class_Terminate_VB6()
    End Sub
End Class
