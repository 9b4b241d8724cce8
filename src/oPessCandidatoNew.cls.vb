Imports VBLibrary.VB6Methods
Imports CR77Lib.oLib
Imports CR77Lib.oErr
Imports CR77Lib.oModObj

''' <summary>
''' Data access for PESSOA_CANDIDATO. Set BD, which the caller owns, and TipoBanco before any call.
''' After each call, read the outcome from Retorno. Only one recordset is open at a time; it is kept
''' in mvarDset and closed again by MontaSet, MontaSetCand or Dispose.
''' </summary>
Friend Class oPessCandidatoNew
    Implements IDisposable

    'local variable(s) to hold property value(s)
    Private mvarChaveExiste As Boolean = False 'local copy
    ''' <summary>
    ''' True after a BuscaChave without error. Only a later failing BuscaChave sets it back to
    ''' False.
    ''' </summary>
    Private mvarBuscaChave As Boolean = False 'local copy
    ''' <summary>
    ''' Connection that every query, write and delete runs on. The class never opens or closes it,
    ''' and only MontaSet and MontaSetCand test it for Nothing before use.
    ''' </summary>
    Private mvarCn As ADODB.Connection = Nothing 'local copy
    ''' <summary>
    ''' Holds the recordset that sMoveDados and sMoveDadosCand copy from and that LeProximo and
    ''' LeProximoCand advance. It is cleared to Nothing just before each new Execute, so a failed
    ''' query leaves it Nothing and the next LeProximo returns 1.
    ''' </summary>
    Private mvarDset As ADODB.Recordset = Nothing
    ''' <summary>
    ''' 0 success, 1 no row, 2 error or missing setup; Salva also uses 45 and 15.
    ''' </summary>
    Private mvarRetorno As Short
    ''' <summary>
    ''' Read only by MontaSet with pModo 0. No query resets it, so it keeps the last value given by
    ''' TotalSet or by the BD setter across any number of calls.
    ''' </summary>
    Private mvarTotalSet As Boolean
    Private mvarOrdemSet As Short
    ''' <summary>
    ''' -1 means not yet informed.
    ''' </summary>
    Private mvarTipoBanco As Short = -1
    'local variable(s) to hold property value(s)
    Private mpcaCodPessoa As Integer
    ''' <summary>
    ''' Written by Salva with single quotes doubled. When the column is NULL, sMoveDados sets it to
    ''' the text "0" rather than back to this empty default.
    ''' </summary>
    Private mpcaCodCargoPretend As String = ""
    Private mpcaCodCargoAltern As String = ""
    ''' <summary>
    ''' Read through CR_fFormataValor and written through CR_DesformatVlr(CStr(...)). RemMaxPretend,
    ''' NotaConcurso and Salario take the same route in both directions.
    ''' </summary>
    Private mpcaRemMinPretend As Double
    Private mpcaRemMaxPretend As Double
    ''' <summary>
    ''' The flags from here to TransfPais read NULL as 0 and are written as bare numbers through
    ''' CStr. A value of 1 appears in the SQL as 1, with no quotes.
    ''' </summary>
    Private mpcaEmpregado As Short
    Private mpcaDispViagem As Short
    Private mpcaTransfCidade As Short
    Private mpcaTransfEstado As Short
    Private mpcaTransfPais As Short
    ''' <summary>
    ''' Also serves as the cutoff date for MontaSet with pModo other than 0, CalcNroRegs with pModo
    ''' 1, and RemoveCandidato.
    ''' </summary>
    Private mpcaDtRegistro As String
    ''' <summary>
    ''' Free-text fields such as this one are passed through CR_fCheckTexto before quoting. Code
    ''' fields such as CodCargoPretend use Replace to double quotes instead.
    ''' </summary>
    Private mpcaRecomendPor As String = ""
    Private mpcaNroVaga As String = ""
    Private mpcaObservacao As String = ""
    Private mpcaReserva As String = ""
    ''' <summary>
    ''' Its database value controls the purge. RemoveCandidato selects a person only when this
    ''' column is 0 or NULL, so any other stored value keeps the row.
    ''' </summary>
    Private mpcaManterNoCadastro As Short
    Private mpcaVeiculoProprio As Short
    Private mvarCdCustom As String = "" 'local copy
    Private mpcaFonteRecrutamento As String = ""
    Private mpcaObservacao1 As String = ""
    Private mpcaObservacao2 As String = ""
    Private mpcaObservacao3 As String = ""
    ''' <summary>
    ''' Stored as a number column through CR_DesformatVlr, so its text form follows the same
    ''' regional conversion as the remuneration fields.
    ''' </summary>
    Private mpcaNotaConcurso As Double
    Private mpcaCodProcSeletivo As String = ""
    Private mpcaTipoSalario As String = ""
    Private mpcaCodHorario As String = ""
    Private mpcaSalario As Double
    ''' <summary>
    ''' Date fields are kept as text with no initial value. Salva writes NULL for any of them that
    ''' IsDate6 rejects, and sMoveDados turns a NULL back into empty text.
    ''' </summary>
    Private mpcaDataRecrutamento As String
    ''' <summary>
    ''' DireitoBaixada, RequisVaga and Alojar are Short flags. Unlike the other flags, sMoveDados
    ''' reads them through CR_fFormataValor.
    ''' </summary>
    Private mpcaDireitoBaixada As Short
    Private mpcaRequisVaga As Short
    Private mpcaAlojar As Short
    Private mpcaTipoAlojamento As String = ""
    Private mpcaCodAlojamento As String = ""
    ''' <summary>
    ''' Like the three fields above, sMoveDados reads it through CR_fFormataValor. Salva writes it
    ''' with a plain CStr.
    ''' </summary>
    Private mpcaSituacao As Short
    ''' <summary>
    ''' Each of the ten vacancy notes has its own column, pcaObservacaoVaga1 to 10. Each passes
    ''' through CR_fCheckTexto on write and becomes empty text when NULL on read.
    ''' </summary>
    Private mpcaObservacaoVaga1 As String = ""
    Private mpcaObservacaoVaga2 As String = ""
    Private mpcaObservacaoVaga3 As String = ""
    Private mpcaObservacaoVaga4 As String = ""
    Private mpcaObservacaoVaga5 As String = ""
    Private mpcaObservacaoVaga6 As String = ""
    Private mpcaObservacaoVaga7 As String = ""
    Private mpcaObservacaoVaga8 As String = ""
    Private mpcaObservacaoVaga9 As String = ""
    Private mpcaObservacaoVaga10 As String = ""
    ''' <summary>
    ''' The date fields from here to DataAdmAprovada follow the same NULL-or-formatted rule in
    ''' Salva. They are read back as text, or as empty text when the column is NULL.
    ''' </summary>
    Private mpcaDataSolicDoc As String
    Private mpcaDataRetDoc As String
    Private mpcaDataEncamExames As String
    Private mpcaCodClinica As String = ""
    Private mpcaDataChegadaPrevista As String
    Private mpcaDataRecAso As String
    Private mpcaDataRecAsoArea As String
    Private mpcaDataAdmAprovada As String
    ''' <summary>
    ''' Payment bank code and account digit are code fields. They are quoted with Replace, not
    ''' CR_fCheckTexto.
    ''' </summary>
    Private mpcaCodBancoPgto As String = ""
    Private mpcaNroDigCCorrente As String = ""
    Private mpcaObservacaoFase1 As String = ""
    Private mpcaObservacaoFase2 As String = ""
    Private mpcaObservacaoFase3 As String = ""
    Private mpcaObservacaoFase4 As String = ""
    Private mpcaObservacaoFase5 As String = ""
    Private mpcaObservacaoFase6 As String = ""
    Private mpcaObservacaoFase7 As String = ""
    Private mpcaObservacaoFase8 As String = ""
    Private mpcaObservacaoFase9 As String = ""
    Private mpcaObservacaoFase10 As String = ""
    Private mpcaNumeroIF As String = ""
    Private mpcaDataSolicCracha As String
    ''' <summary>
    ''' Cracha and AutorizDirigir are Short flags stored between the badge dates. NULL reads as 0.
    ''' </summary>
    Private mpcaCracha As Short
    Private mpcaAutorizDirigir As Short
    Private mpcaDataLibCracha As String
    Private mpcaDataEntrFuncArea As String
    Private mpcaDataProtocoloIF As String
    Private mpcaDataAssinContr As String
    ''' <summary>
    ''' The ten request notes are filled from the pcaObservacaoSolicIF columns by sMoveDados. They
    ''' are written back to the same columns in both INSERT and UPDATE.
    ''' </summary>
    Private mpcaObservacaoSolic1 As String = ""
    Private mpcaObservacaoSolic2 As String = ""
    Private mpcaObservacaoSolic3 As String = ""
    Private mpcaObservacaoSolic4 As String = ""
    Private mpcaObservacaoSolic5 As String = ""
    Private mpcaObservacaoSolic6 As String = ""
    Private mpcaObservacaoSolic7 As String = ""
    Private mpcaObservacaoSolic8 As String = ""
    Private mpcaObservacaoSolic9 As String = ""
    Private mpcaObservacaoSolic10 As String = ""
    ''' <summary>
    ''' Taken from the joined MATRICULA_EXTERNA row. Salva never writes this field or the name
    ''' below, so changes to them cannot reach the database through this class.
    ''' </summary>
    Private mmteNroMatrExterno As Integer
    ''' <summary>
    ''' Set from mteNomeExtenso, which is also the sort key of MontaSetCand. Consecutive
    ''' LeProximoCand calls therefore return names in ascending order.
    ''' </summary>
    Private mmteNomeExtenso As String = ""
    ''' <summary>
    ''' The six vehicle flags, PossuiCarro to HabRegulMoto, are mandatory columns. They close the
    ''' fixed part of every INSERT and UPDATE.
    ''' </summary>
    Private mpcaPossuiCarro As Short
    Private mpcaPossuiMoto As Short
    Private mpcaExerceAtivCarro As Short
    Private mpcaExerceAtivMoto As Short
    Private mpcaHabRegulCarro As Short
    Private mpcaHabRegulMoto As Short
    'local variable(s) to hold property value(s)
    Private mpcaPossuiTelefone As Short
    Private mpcaPossuiComputador As Short
    Private mpcaPossuiOutro As Short
    ''' <summary>
    ''' Declared without an initial value, unlike most text fields here. sMoveDados always assigns
    ''' it, either "" or the column text.
    ''' </summary>
    Private mpcaTxPossuiOutro As String
    ''' <summary>
    ''' Kept whole in memory. It is only split into four 250-character columns when Salva builds its
    ''' SQL, and only joined back when the pcaObjetivo1 column exists.
    ''' </summary>
    Private mpcaObjetivos As String

    ''' <summary>
    ''' Saved in four columns of 250 characters each; text past 1000 characters is lost on save.
    ''' </summary>
    Public Property Objetivos() As String
        Get
            Objetivos = mpcaObjetivos
        End Get
        Set(ByVal Value As String)
            ' No trimming happens on assignment. Text past 1000 characters stays readable through
            ' this property until the row is reloaded after a save.
            mpcaObjetivos = Value
        End Set
    End Property
    ''' <summary>
    ''' Saved only when the optional telephone columns exist. sMoveDados resets it to 0 before
    ''' reading, so a database without the column always reports 0.
    ''' </summary>
    Public Property PossuiTelefone() As Short
        Get
            PossuiTelefone = mpcaPossuiTelefone
        End Get
        Set(ByVal Value As Short)
            mpcaPossuiTelefone = Value
        End Set
    End Property
    ''' <summary>
    ''' Shares the pcaPossuiTelefone existence check, so its column must exist whenever that one
    ''' does. Otherwise the INSERT, the UPDATE and the read all name a missing column.
    ''' </summary>
    Public Property PossuiComputador() As Short
        Get
            PossuiComputador = mpcaPossuiComputador
        End Get
        Set(ByVal Value As Short)
            mpcaPossuiComputador = Value
        End Set
    End Property
    ''' <summary>
    ''' Written as a bare number in the optional block of Salva. A NULL column leaves the 0 set by
    ''' the reset in sMoveDados.
    ''' </summary>
    Public Property PossuiOutro() As Short
        Get
            PossuiOutro = mpcaPossuiOutro
        End Get
        Set(ByVal Value As Short)
            mpcaPossuiOutro = Value
        End Set
    End Property
    ''' <summary>
    ''' Free text written with quote doubling in the optional block. On read, "" &amp; Value turns a
    ''' NULL into empty text.
    ''' </summary>
    Public Property TxPossuiOutro() As String
        Get
            TxPossuiOutro = mpcaTxPossuiOutro
        End Get
        Set(ByVal Value As String)
            mpcaTxPossuiOutro = Value
        End Set
    End Property
    ''' <summary>
    ''' Mandatory column written as a bare number. A NULL column reads back as 0.
    ''' </summary>
    Public Property PossuiCarro() As Short
        Get
            PossuiCarro = mpcaPossuiCarro
        End Get
        Set(ByVal Value As Short)
            mpcaPossuiCarro = Value
        End Set
    End Property

    ''' <summary>
    ''' Same rule as PossuiCarro: a bare number on write and 0 for NULL on read.
    ''' </summary>
    Public Property PossuiMoto() As Short
        Get
            PossuiMoto = mpcaPossuiMoto
        End Get
        Set(ByVal Value As Short)
            mpcaPossuiMoto = Value
        End Set
    End Property

    ''' <summary>
    ''' Mandatory Short flag. Its value appears unquoted in both the INSERT value list and the
    ''' UPDATE SET list.
    ''' </summary>
    Public Property ExerceAtivCarro() As Short
        Get
            ExerceAtivCarro = mpcaExerceAtivCarro
        End Get
        Set(ByVal Value As Short)
            mpcaExerceAtivCarro = Value
        End Set
    End Property
    ''' <summary>
    ''' Paired with ExerceAtivCarro and follows the same read and write rules.
    ''' </summary>
    Public Property ExerceAtivMoto() As Short
        Get
            ExerceAtivMoto = mpcaExerceAtivMoto
        End Get
        Set(ByVal Value As Short)
            mpcaExerceAtivMoto = Value
        End Set
    End Property
    ''' <summary>
    ''' Mandatory flag. NULL in the database becomes 0 here.
    ''' </summary>
    Public Property HabRegulCarro() As Short
        Get
            HabRegulCarro = mpcaHabRegulCarro
        End Get
        Set(ByVal Value As Short)
            mpcaHabRegulCarro = Value
        End Set
    End Property
    ''' <summary>
    ''' The last mandatory column of Salva. Its value is written without a trailing comma, so the
    ''' optional groups begin with their own comma.
    ''' </summary>
    Public Property HabRegulMoto() As Short
        Get
            HabRegulMoto = mpcaHabRegulMoto
        End Get
        Set(ByVal Value As Short)
            mpcaHabRegulMoto = Value
        End Set
    End Property

    Public WriteOnly Property CdCustom() As String
        Set(ByVal Value As String)
            mvarCdCustom = Value
        End Set
    End Property

    ''' <summary>
    ''' A code field written with Replace quote doubling. A value O'Neil is sent as 'O''Neil'.
    ''' </summary>
    Public Property FonteRecrutamento() As String
        Get
            FonteRecrutamento = mpcaFonteRecrutamento
        End Get
        Set(ByVal Value As String)
            mpcaFonteRecrutamento = Value
        End Set
    End Property

    ''' <summary>
    ''' Key of the row. BuscaChave, Salva, Exclui and MontaSet with TotalSet False all put it
    ''' unquoted into WHERE. sMoveDados and sMoveDadosCand overwrite it, so after walking a list it
    ''' holds the code of the last row read.
    ''' </summary>
    Public Property CodPessoa() As Integer
        Get
            CodPessoa = mpcaCodPessoa
        End Get
        Set(ByVal Value As Integer)
            mpcaCodPessoa = Value
        End Set
    End Property
    ''' <summary>
    ''' Filled only by MontaSetCand and LeProximoCand.
    ''' </summary>
    Public ReadOnly Property NroMatrExterno() As Integer
        Get
            NroMatrExterno = mmteNroMatrExterno
        End Get
    End Property
    ''' <summary>
    ''' Reads back as the text "0" when the column is NULL. Writing it again therefore stores '0',
    ''' not an empty value.
    ''' </summary>
    Public Property CodCargoPretend() As String
        Get
            CodCargoPretend = mpcaCodCargoPretend
        End Get
        Set(ByVal Value As String)
            mpcaCodCargoPretend = Value
        End Set
    End Property

    ''' <summary>
    ''' Same NULL rule as CodCargoPretend: a NULL column comes back as "0".
    ''' </summary>
    Public Property CodCargoAltern() As String
        Get
            CodCargoAltern = mpcaCodCargoAltern
        End Get
        Set(ByVal Value As String)
            mpcaCodCargoAltern = Value
        End Set
    End Property

    ''' <summary>
    ''' Double value converted with CStr and then CR_DesformatVlr before it enters the SQL. The
    ''' database value is passed through CR_fFormataValor on the way back.
    ''' </summary>
    Public Property RemMinPretend() As Double
        Get
            RemMinPretend = mpcaRemMinPretend
        End Get
        Set(ByVal Value As Double)
            mpcaRemMinPretend = Value
        End Set
    End Property

    ''' <summary>
    ''' Same conversion pair as RemMinPretend in both directions.
    ''' </summary>
    Public Property RemMaxPretend() As Double
        Get
            RemMaxPretend = mpcaRemMaxPretend
        End Get
        Set(ByVal Value As Double)
            mpcaRemMaxPretend = Value
        End Set
    End Property
    ''' <summary>
    ''' Numeric column that follows the conversion rules of the remuneration fields.
    ''' </summary>
    Public Property NotaConcurso() As Double
        Get
            NotaConcurso = mpcaNotaConcurso
        End Get
        Set(ByVal Value As Double)
            mpcaNotaConcurso = Value
        End Set
    End Property

    ''' <summary>
    ''' Short flag written as a bare number. NULL reads as 0.
    ''' </summary>
    Public Property Empregado() As Short
        Get
            Empregado = mpcaEmpregado
        End Get
        Set(ByVal Value As Short)
            mpcaEmpregado = Value
        End Set
    End Property

    ''' <summary>
    ''' Short flag. Its NULL and write rules match Empregado.
    ''' </summary>
    Public Property DispViagem() As Short
        Get
            DispViagem = mpcaDispViagem
        End Get
        Set(ByVal Value As Short)
            mpcaDispViagem = Value
        End Set
    End Property
    ''' <summary>
    ''' Short flag written right after the keep flag in both statements.
    ''' </summary>
    Public Property VeiculoProprio() As Short
        Get
            VeiculoProprio = mpcaVeiculoProprio
        End Get
        Set(ByVal Value As Short)
            mpcaVeiculoProprio = Value
        End Set
    End Property

    ''' <summary>
    ''' TransfCidade, TransfEstado and TransfPais are read and written alike, as bare numbers with 0
    ''' for NULL.
    ''' </summary>
    Public Property TransfCidade() As Short
        Get
            TransfCidade = mpcaTransfCidade
        End Get
        Set(ByVal Value As Short)
            mpcaTransfCidade = Value
        End Set
    End Property

    ''' <summary>
    ''' Read through CR_fFormataValor into a Short field, so the result of that call must fit a
    ''' Short.
    ''' </summary>
    Public Property DireitoBaixada() As Short
        Get
            DireitoBaixada = mpcaDireitoBaixada
        End Get
        Set(ByVal Value As Short)
            mpcaDireitoBaixada = Value
        End Set
    End Property
    ''' <summary>
    ''' Read and written like DireitoBaixada.
    ''' </summary>
    Public Property RequisVaga() As Short
        Get
            RequisVaga = mpcaRequisVaga
        End Get
        Set(ByVal Value As Short)
            mpcaRequisVaga = Value
        End Set
    End Property

    ''' <summary>
    ''' Read and written like DireitoBaixada.
    ''' </summary>
    Public Property Alojar() As Short
        Get
            Alojar = mpcaAlojar
        End Get
        Set(ByVal Value As Short)
            mpcaAlojar = Value
        End Set
    End Property

    ''' <summary>
    ''' Read through CR_fFormataValor like DireitoBaixada. Written with plain CStr.
    ''' </summary>
    Public Property Situacao() As Short
        Get
            Situacao = mpcaSituacao
        End Get
        Set(ByVal Value As Short)
            mpcaSituacao = Value
        End Set
    End Property

    ''' <summary>
    ''' Short flag placed between the badge request date and AutorizDirigir in both statements.
    ''' </summary>
    Public Property Cracha() As Short
        Get
            Cracha = mpcaCracha
        End Get
        Set(ByVal Value As Short)
            mpcaCracha = Value
        End Set
    End Property

    ''' <summary>
    ''' Short flag. NULL reads as 0.
    ''' </summary>
    Public Property AutorizDirigir() As Short
        Get
            AutorizDirigir = mpcaAutorizDirigir
        End Get
        Set(ByVal Value As Short)
            mpcaAutorizDirigir = Value
        End Set
    End Property

    ''' <summary>
    ''' Read and written like TransfCidade.
    ''' </summary>
    Public Property TransfEstado() As Short
        Get
            TransfEstado = mpcaTransfEstado
        End Get
        Set(ByVal Value As Short)
            mpcaTransfEstado = Value
        End Set
    End Property

    ''' <summary>
    ''' Read and written like TransfCidade.
    ''' </summary>
    Public Property TransfPais() As Short
        Get
            TransfPais = mpcaTransfPais
        End Get
        Set(ByVal Value As Short)
            mpcaTransfPais = Value
        End Set
    End Property

    ''' <summary>
    ''' Date kept as text. Salva writes NULL unless IsDate6 accepts it, and formats accepted text
    ''' with CR_FormatDataEdit for TipoBanco.
    ''' </summary>
    Public Property DataRecrutamento() As String
        Get
            DataRecrutamento = mpcaDataRecrutamento
        End Get
        Set(ByVal Value As String)
            mpcaDataRecrutamento = Value
        End Set
    End Property

    ''' <summary>
    ''' This date and the ones up to DataAssinContr share the NULL-or-formatted rule. Clearing one
    ''' to empty text before Salva stores NULL, as long as IsDate6 rejects empty text.
    ''' </summary>
    Public Property DataSolicDoc() As String
        Get
            DataSolicDoc = mpcaDataSolicDoc
        End Get
        Set(ByVal Value As String)
            mpcaDataSolicDoc = Value
        End Set
    End Property
    Public Property DataRetDoc() As String
        Get
            DataRetDoc = mpcaDataRetDoc
        End Get
        Set(ByVal Value As String)
            mpcaDataRetDoc = Value
        End Set
    End Property
    Public Property DataEncamExames() As String
        Get
            DataEncamExames = mpcaDataEncamExames
        End Get
        Set(ByVal Value As String)
            mpcaDataEncamExames = Value
        End Set
    End Property
    Public Property DataChegadaPrevista() As String
        Get
            DataChegadaPrevista = mpcaDataChegadaPrevista
        End Get
        Set(ByVal Value As String)
            mpcaDataChegadaPrevista = Value
        End Set
    End Property
    Public Property DataRecAso() As String
        Get
            DataRecAso = mpcaDataRecAso
        End Get
        Set(ByVal Value As String)
            mpcaDataRecAso = Value
        End Set
    End Property
    Public Property DataRecAsoArea() As String
        Get
            DataRecAsoArea = mpcaDataRecAsoArea
        End Get
        Set(ByVal Value As String)
            mpcaDataRecAsoArea = Value
        End Set
    End Property
    ''' <summary>
    ''' MontaSetCand lists a candidate only when this column is not NULL. A value IsDate6 rejects is
    ''' saved as NULL and drops the person from that list.
    ''' </summary>
    Public Property DataAdmAprovada() As String
        Get
            DataAdmAprovada = mpcaDataAdmAprovada
        End Get
        Set(ByVal Value As String)
            mpcaDataAdmAprovada = Value
        End Set
    End Property
    Public Property DataSolicCracha() As String
        Get
            DataSolicCracha = mpcaDataSolicCracha
        End Get
        Set(ByVal Value As String)
            mpcaDataSolicCracha = Value
        End Set
    End Property
    Public Property DataLibCracha() As String
        Get
            DataLibCracha = mpcaDataLibCracha
        End Get
        Set(ByVal Value As String)
            mpcaDataLibCracha = Value
        End Set
    End Property
    Public Property DataEntrFuncArea() As String
        Get
            DataEntrFuncArea = mpcaDataEntrFuncArea
        End Get
        Set(ByVal Value As String)
            mpcaDataEntrFuncArea = Value
        End Set
    End Property
    Public Property DataProtocoloIF() As String
        Get
            DataProtocoloIF = mpcaDataProtocoloIF
        End Get
        Set(ByVal Value As String)
            mpcaDataProtocoloIF = Value
        End Set
    End Property
    Public Property DataAssinContr() As String
        Get
            DataAssinContr = mpcaDataAssinContr
        End Get
        Set(ByVal Value As String)
            mpcaDataAssinContr = Value
        End Set
    End Property

    ''' <summary>
    ''' Doubles as the cutoff for queries, which format it with CR_FormatData. Salva formats the
    ''' same text with CR_FormatDataEdit. When saved as NULL, the row never passes a pcaDtRegistro
    ''' &lt; cutoff test.
    ''' </summary>
    Public Property DtRegistro() As String

        Get
            DtRegistro = mpcaDtRegistro
        End Get
        Set(ByVal Value As String)
            mpcaDtRegistro = Value

        End Set
    End Property
    ''' <summary>
    ''' Free text passed through CR_fCheckTexto before it is quoted.
    ''' </summary>
    Public Property RecomendPor() As String

        Get
            RecomendPor = mpcaRecomendPor
        End Get
        Set(ByVal Value As String)
            mpcaRecomendPor = Value

        End Set
    End Property

    ''' <summary>
    ''' Free text with the same CR_fCheckTexto route as RecomendPor.
    ''' </summary>
    Public Property NroVaga() As String

        Get
            NroVaga = mpcaNroVaga
        End Get
        Set(ByVal Value As String)
            mpcaNroVaga = Value

        End Set
    End Property
    ''' <summary>
    ''' Numeric column that uses the same CR_DesformatVlr and CR_fFormataValor pair as the
    ''' remuneration fields.
    ''' </summary>
    Public Property Salario() As Double

        Get
            Salario = mpcaSalario
        End Get
        Set(ByVal Value As Double)
            mpcaSalario = Value
        End Set
    End Property


    ''' <summary>
    ''' General note passed through CR_fCheckTexto. Observacao1 to 3 are separate columns with the
    ''' same treatment.
    ''' </summary>
    Public Property Observacao() As String

        Get
            Observacao = mpcaObservacao
        End Get
        Set(ByVal Value As String)
            mpcaObservacao = Value
        End Set
    End Property
    Public Property Observacao1() As String
        Get
            Observacao1 = mpcaObservacao1
        End Get
        Set(ByVal Value As String)
            mpcaObservacao1 = Value
        End Set
    End Property
    Public Property Observacao2() As String
        Get
            Observacao2 = mpcaObservacao2
        End Get
        Set(ByVal Value As String)
            mpcaObservacao2 = Value
        End Set
    End Property
    Public Property Observacao3() As String
        Get
            Observacao3 = mpcaObservacao3
        End Get
        Set(ByVal Value As String)
            mpcaObservacao3 = Value
        End Set
    End Property
    ''' <summary>
    ''' Code quoted with Replace. MontaSetCand compares pcaCodProcSeletivo with its own parameter,
    ''' not with this property.
    ''' </summary>
    Public Property CodProcSeletivo() As String
        Get
            CodProcSeletivo = mpcaCodProcSeletivo
        End Get
        Set(ByVal Value As String)
            mpcaCodProcSeletivo = Value
        End Set
    End Property
    ''' <summary>
    ''' Code field quoted with Replace on save. NULL reads as empty text.
    ''' </summary>
    Public Property TipoSalario() As String
        Get
            TipoSalario = mpcaTipoSalario
        End Get
        Set(ByVal Value As String)
            mpcaTipoSalario = Value
        End Set
    End Property
    ''' <summary>
    ''' Code field quoted with Replace on save.
    ''' </summary>
    Public Property CodHorario() As String
        Get
            CodHorario = mpcaCodHorario
        End Get
        Set(ByVal Value As String)
            mpcaCodHorario = Value
        End Set
    End Property
    ''' <summary>
    ''' Code field quoted with Replace. It sits next to CodAlojamento in both statements.
    ''' </summary>
    Public Property TipoAlojamento() As String
        Get
            TipoAlojamento = mpcaTipoAlojamento
        End Get
        Set(ByVal Value As String)
            mpcaTipoAlojamento = Value
        End Set
    End Property
    ''' <summary>
    ''' Code field quoted with Replace.
    ''' </summary>
    Public Property CodAlojamento() As String
        Get
            CodAlojamento = mpcaCodAlojamento
        End Get
        Set(ByVal Value As String)
            mpcaCodAlojamento = Value
        End Set
    End Property
    ''' <summary>
    ''' Filled only by MontaSetCand and LeProximoCand.
    ''' </summary>
    Public ReadOnly Property NomeExtenso() As String
        Get
            NomeExtenso = mmteNomeExtenso
        End Get
    End Property
    ''' <summary>
    ''' First of ten vacancy notes. Each maps to pcaObservacaoVaga with the same number.
    ''' </summary>
    Public Property ObservacaoVaga1() As String
        Get
            ObservacaoVaga1 = mpcaObservacaoVaga1
        End Get
        Set(ByVal Value As String)
            mpcaObservacaoVaga1 = Value
        End Set
    End Property
    Public Property ObservacaoVaga2() As String
        Get
            ObservacaoVaga2 = mpcaObservacaoVaga2
        End Get
        Set(ByVal Value As String)
            mpcaObservacaoVaga2 = Value
        End Set
    End Property
    Public Property ObservacaoVaga3() As String
        Get
            ObservacaoVaga3 = mpcaObservacaoVaga3
        End Get
        Set(ByVal Value As String)
            mpcaObservacaoVaga3 = Value
        End Set
    End Property
    Public Property ObservacaoVaga4() As String
        Get
            ObservacaoVaga4 = mpcaObservacaoVaga4
        End Get
        Set(ByVal Value As String)
            mpcaObservacaoVaga4 = Value
        End Set
    End Property
    Public Property ObservacaoVaga5() As String
        Get
            ObservacaoVaga5 = mpcaObservacaoVaga5
        End Get
        Set(ByVal Value As String)
            mpcaObservacaoVaga5 = Value
        End Set
    End Property
    Public Property ObservacaoVaga6() As String
        Get
            ObservacaoVaga6 = mpcaObservacaoVaga6
        End Get
        Set(ByVal Value As String)
            mpcaObservacaoVaga6 = Value
        End Set
    End Property
    Public Property ObservacaoVaga7() As String
        Get
            ObservacaoVaga7 = mpcaObservacaoVaga7
        End Get
        Set(ByVal Value As String)
            mpcaObservacaoVaga7 = Value
        End Set
    End Property
    Public Property ObservacaoVaga8() As String
        Get
            ObservacaoVaga8 = mpcaObservacaoVaga8
        End Get
        Set(ByVal Value As String)
            mpcaObservacaoVaga8 = Value
        End Set
    End Property
    Public Property ObservacaoVaga9() As String
        Get
            ObservacaoVaga9 = mpcaObservacaoVaga9
        End Get
        Set(ByVal Value As String)
            mpcaObservacaoVaga9 = Value
        End Set
    End Property
    Public Property ObservacaoVaga10() As String
        Get
            ObservacaoVaga10 = mpcaObservacaoVaga10
        End Get
        Set(ByVal Value As String)
            mpcaObservacaoVaga10 = Value
        End Set
    End Property
    ''' <summary>
    ''' Code field quoted with Replace. It sits between the exam date and the expected arrival date
    ''' in both statements.
    ''' </summary>
    Public Property CodClinica() As String
        Get
            CodClinica = mpcaCodClinica
        End Get
        Set(ByVal Value As String)
            mpcaCodClinica = Value
        End Set
    End Property
    ''' <summary>
    ''' Code field quoted with Replace.
    ''' </summary>
    Public Property CodBancoPgto() As String
        Get
            CodBancoPgto = mpcaCodBancoPgto
        End Get
        Set(ByVal Value As String)
            mpcaCodBancoPgto = Value
        End Set
    End Property
    ''' <summary>
    ''' Code field quoted with Replace.
    ''' </summary>
    Public Property NroDigCCorrente() As String
        Get
            NroDigCCorrente = mpcaNroDigCCorrente
        End Get
        Set(ByVal Value As String)
            mpcaNroDigCCorrente = Value
        End Set
    End Property

    ''' <summary>
    ''' First of ten phase notes stored in pcaObservacaoFase1 to 10. Each is passed through
    ''' CR_fCheckTexto.
    ''' </summary>
    Public Property ObservacaoFase1() As String
        Get
            ObservacaoFase1 = mpcaObservacaoFase1
        End Get
        Set(ByVal Value As String)
            mpcaObservacaoFase1 = Value
        End Set
    End Property
    Public Property ObservacaoFase2() As String
        Get
            ObservacaoFase2 = mpcaObservacaoFase2
        End Get
        Set(ByVal Value As String)
            mpcaObservacaoFase2 = Value
        End Set
    End Property
    Public Property ObservacaoFase3() As String
        Get
            ObservacaoFase3 = mpcaObservacaoFase3
        End Get
        Set(ByVal Value As String)
            mpcaObservacaoFase3 = Value
        End Set
    End Property
    Public Property ObservacaoFase4() As String
        Get
            ObservacaoFase4 = mpcaObservacaoFase4
        End Get
        Set(ByVal Value As String)
            mpcaObservacaoFase4 = Value
        End Set
    End Property
    Public Property ObservacaoFase5() As String
        Get
            ObservacaoFase5 = mpcaObservacaoFase5
        End Get
        Set(ByVal Value As String)
            mpcaObservacaoFase5 = Value
        End Set
    End Property
    Public Property ObservacaoFase6() As String
        Get
            ObservacaoFase6 = mpcaObservacaoFase6
        End Get
        Set(ByVal Value As String)
            mpcaObservacaoFase6 = Value
        End Set
    End Property
    Public Property ObservacaoFase7() As String
        Get
            ObservacaoFase7 = mpcaObservacaoFase7
        End Get
        Set(ByVal Value As String)
            mpcaObservacaoFase7 = Value
        End Set
    End Property
    Public Property ObservacaoFase8() As String
        Get
            ObservacaoFase8 = mpcaObservacaoFase8
        End Get
        Set(ByVal Value As String)
            mpcaObservacaoFase8 = Value
        End Set
    End Property
    Public Property ObservacaoFase9() As String
        Get
            ObservacaoFase9 = mpcaObservacaoFase9
        End Get
        Set(ByVal Value As String)
            mpcaObservacaoFase9 = Value
        End Set
    End Property
    Public Property ObservacaoFase10() As String
        Get
            ObservacaoFase10 = mpcaObservacaoFase10
        End Get
        Set(ByVal Value As String)
            mpcaObservacaoFase10 = Value
        End Set
    End Property
    ''' <summary>
    ''' Code field quoted with Replace. It is written just before the badge request date.
    ''' </summary>
    Public Property NumeroIF() As String
        Get
            NumeroIF = mpcaNumeroIF
        End Get
        Set(ByVal Value As String)
            mpcaNumeroIF = Value
        End Set
    End Property
    ''' <summary>
    ''' Backs the column pcaObservacaoSolicIF1; properties 2 to 10 map the same way.
    ''' </summary>
    Public Property ObservacaoSolic1() As String
        Get
            ObservacaoSolic1 = mpcaObservacaoSolic1
        End Get
        Set(ByVal Value As String)
            mpcaObservacaoSolic1 = Value
        End Set
    End Property
    Public Property ObservacaoSolic2() As String
        Get
            ObservacaoSolic2 = mpcaObservacaoSolic2
        End Get
        Set(ByVal Value As String)
            mpcaObservacaoSolic2 = Value
        End Set
    End Property
    Public Property ObservacaoSolic3() As String
        Get
            ObservacaoSolic3 = mpcaObservacaoSolic3
        End Get
        Set(ByVal Value As String)
            mpcaObservacaoSolic3 = Value
        End Set
    End Property
    Public Property ObservacaoSolic4() As String
        Get
            ObservacaoSolic4 = mpcaObservacaoSolic4
        End Get
        Set(ByVal Value As String)
            mpcaObservacaoSolic4 = Value
        End Set
    End Property
    Public Property ObservacaoSolic5() As String
        Get
            ObservacaoSolic5 = mpcaObservacaoSolic5
        End Get
        Set(ByVal Value As String)
            mpcaObservacaoSolic5 = Value
        End Set
    End Property
    Public Property ObservacaoSolic6() As String
        Get
            ObservacaoSolic6 = mpcaObservacaoSolic6
        End Get
        Set(ByVal Value As String)
            mpcaObservacaoSolic6 = Value
        End Set
    End Property
    Public Property ObservacaoSolic7() As String
        Get
            ObservacaoSolic7 = mpcaObservacaoSolic7
        End Get
        Set(ByVal Value As String)
            mpcaObservacaoSolic7 = Value
        End Set
    End Property
    Public Property ObservacaoSolic8() As String
        Get
            ObservacaoSolic8 = mpcaObservacaoSolic8
        End Get
        Set(ByVal Value As String)
            mpcaObservacaoSolic8 = Value
        End Set
    End Property
    Public Property ObservacaoSolic9() As String
        Get
            ObservacaoSolic9 = mpcaObservacaoSolic9
        End Get
        Set(ByVal Value As String)
            mpcaObservacaoSolic9 = Value
        End Set
    End Property
    Public Property ObservacaoSolic10() As String
        Get
            ObservacaoSolic10 = mpcaObservacaoSolic10
        End Get
        Set(ByVal Value As String)
            mpcaObservacaoSolic10 = Value
        End Set
    End Property

    ''' <summary>
    ''' Free text passed through CR_fCheckTexto. It is the last of the four text fields that follow
    ''' the vacancy number.
    ''' </summary>
    Public Property Reserva() As String
        Get
            Reserva = mpcaReserva
        End Get
        Set(ByVal Value As String)
            mpcaReserva = Value
        End Set
    End Property
    ''' <summary>
    ''' Exposed as String over a Short field. The setter converts the text, so "1" stores 1 and
    ''' non-numeric text raises a conversion error. The getter returns the number as text.
    ''' </summary>
    Public Property ManterNoCadastro() As String
        Get
            ManterNoCadastro = mpcaManterNoCadastro
        End Get
        Set(ByVal Value As String)
            mpcaManterNoCadastro = Value
        End Set
    End Property
    ''' <summary>
    ''' Assigning a connection also sets TotalSet to True, which changes what MontaSet with pModo 0
    ''' reads.
    ''' </summary>
    Public Property BD() As ADODB.Connection

        Get
            ' Returns the same connection object the caller assigned, not a copy.
            BD = mvarCn
        End Get
        Set(ByVal Value As ADODB.Connection)
            mvarCn = Value
            ' Any TotalSet value assigned before BD is lost here.
            mvarTotalSet = True

        End Set
    End Property

    ''' <summary>
    ''' MontaSet, MontaSetCand, Salva, RemoveCandidato, Exclui, LeProximo, LeProximoCand and the two
    ''' loaders set it. BuscaChave and CalcNroRegs leave it as it was, so their outcome must be
    ''' taken from their return value.
    ''' </summary>
    Public ReadOnly Property Retorno() As Short

        Get
            'used when retrieving value of a property, on the right side of an assignment.
            'Syntax: Debug.Print X.Retorno
            Retorno = mvarRetorno
        End Get

    End Property


    ''' <summary>
    ''' Read only by MontaSet with pModo 0. False selects the single row of CodPessoa; True lists
    ''' all rows.
    ''' </summary>
    Public WriteOnly Property TotalSet() As Boolean

        Set(ByVal Value As Boolean)

            ' Takes effect on the next MontaSet with pModo 0 and stays until the next assignment
            ' here or to BD.
            mvarTotalSet = Value
        End Set

    End Property
    ''' <summary>
    ''' Must be set before querying. The default, -1, makes MontaSet, MontaSetCand, BuscaChave and
    ''' CalcNroRegs stop with a message. Type 2 also makes RemoveCandidato run without a
    ''' transaction.
    ''' </summary>
    Public WriteOnly Property TipoBanco() As Short

        Set(ByVal Value As Short)

            ' Passed to CR_FormatData and CR_FormatDataEdit whenever a date is put into SQL. The
            ' same value decides whether RemoveCandidato opens a transaction. Only -1 is rejected;
            ' any other value is accepted.
            mvarTipoBanco = Value
        End Set

    End Property
    Public WriteOnly Property OrdemSet() As Short

        Set(ByVal Value As Short)

            mvarOrdemSet = Value
        End Set

    End Property
    ''' <summary>
    ''' Opens PESSOA_CANDIDATO rows and loads the first one into the fields. pModo 0 with TotalSet
    ''' False reads the single row of CodPessoa. pModo 0 with TotalSet True reads all rows ordered
    ''' by code. Any other pModo reads the rows registered before DtRegistro. Retorno: 0 loaded, 1
    ''' no rows, 2 missing BD or TipoBanco, or an error.
    ''' </summary>
    Public Sub MontaSet(ByVal pModo As Short)
        '-----------------------------
        'monta dynaset na classe
        '-----------------------------
        Dim wSQL As String
        ' The SQL is built from scratch on each call, so nothing from an earlier query carries
        ' over.
        wSQL = ""
        ' Checked before the open recordset is touched. A missing BD therefore leaves the previous
        ' recordset and the loaded fields as they were.
        If (mvarCn Is Nothing) Then
            MsgBox6("oPessCandidato:Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: MontaSet")
            mvarRetorno = 2
            GoTo L1
        End If
        '-------------------------------------------------------------
        If (mvarTipoBanco = -1) Then
            ' Shown to the user through MsgBox6 as a critical message. The method then returns
            ' with Retorno 2 and runs no SQL.
            MsgBox6("oPessCandidato:Tipo do Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: MontaSet")
            mvarRetorno = 2
            GoTo L1
        End If

        ' From here every ADO failure jumps to L0. The two setup checks above never reach the
        ' error handler.
        On Error GoTo L0
        '-------------------------------------------------------------
        'Fecha para evitar erro de OBJETO já aberto (tipo forward only)
        '-------------------------------------------------------------
        If (Not mvarDset Is Nothing) Then
            ' Closed before reassignment because the Execute below returns a new recordset. The
            ' old one would otherwise stay open on the connection.
            mvarDset.Close()
            mvarDset = Nothing
        End If

        ' SELECT * returns every pca column, including the optional ones when present, which
        ' sMoveDados then reads by name.
        wSQL = "SELECT * FROM PESSOA_CANDIDATO"

        ' Only 0 is a special mode. Any other value, negative ones included, takes the date-cutoff
        ' branch.
        Select Case pModo

            Case 0

                ' Setting BD turns TotalSet on. Assign TotalSet = False after BD to fetch a single
                ' candidate.
                If (mvarTotalSet = False) Then
                    wSQL = wSQL & " WHERE "
                    ' The key goes in unquoted. CodPessoa 125 gives "SELECT * FROM
                    ' PESSOA_CANDIDATO WHERE  pcaCodPessoa = 125".
                    wSQL = wSQL & " pcaCodPessoa = " & CStr(mpcaCodPessoa)

                Else
                    ' Ascending order means the row loaded first is the lowest code, and LeProximo
                    ' walks upward from there.
                    wSQL = wSQL & " ORDER BY pcaCodPessoa ASC"
                End If
            Case Else

                ' This branch has no ORDER BY, so LeProximo returns rows in the order the database
                ' sends them.
                wSQL = wSQL & " WHERE "
                ' This path ignores TotalSet and reads every row older than DtRegistro.
                wSQL = wSQL & " pcaDtRegistro < " & CR_FormatData(mpcaDtRegistro, mvarTipoBanco)

        End Select

        ' Connection.Execute returns a forward-only, read-only recordset. Rows can be walked once
        ' with LeProximo; reading them again needs another MontaSet.
        mvarDset = mvarCn.Execute(wSQL, , 0)
        ' When there are no rows, the fields keep the values they held before the call.
        If mvarDset.EOF Then
            ' The empty recordset stays in mvarDset. A following LeProximo fails on MoveNext
            ' inside On Error Resume Next, sees EOF and also returns 1.
            mvarRetorno = 1
            GoTo L1

        End If
        ' sMoveDados sets Retorno to 0 or 2, so after a successful query Retorno comes from the
        ' loading step.
        Call sMoveDados()
' The two setup failures and the empty result all leave through here, without touching the error
' handler.
L1:
        Exit Sub

L0:

        ' CR_TrataErros receives the error number, description and a label naming the method.
        ' Nothing is retried.
        CR_TrataErros(Err.Number, Err.Description, 0, "Método: MontaSet")
        ' Fields keep whatever they held before the call. Retorno 2 is the only sign of the
        ' failure.
        mvarRetorno = 2

    End Sub

    ''' <summary>
    ''' Lists the candidates of company pCodEmpresa in process pCodProcSeletivo whose admission
    ''' approval date is filled, ordered by mteNomeExtenso. Each row fills only CodPessoa,
    ''' NroMatrExterno and NomeExtenso; walk the list with LeProximoCand. Retorno codes are the same
    ''' as in MontaSet.
    ''' </summary>
    Public Sub MontaSetCand(ByVal pCodEmpresa As String, ByVal pCodProcSeletivo As String)
        '-----------------------------
        'monta dynaset na classe
        '-----------------------------
        Dim wSQL As String
        ' The SQL starts empty; the setup checks below run before any statement is built.
        wSQL = ""
        If (mvarCn Is Nothing) Then
            ' The message and the error labels in this method name MontaSet, so a report with that
            ' label can come from either method.
            MsgBox6("oPessCandidato:Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: MontaSet")
            mvarRetorno = 2
            GoTo L1
        End If
        '-------------------------------------------------------------
        If (mvarTipoBanco = -1) Then
            MsgBox6("oPessCandidato:Tipo do Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: MontaSet")
            mvarRetorno = 2
            GoTo L1

        End If

        ' Errors from here on go to L0, which reports them and sets Retorno 2.
        On Error GoTo L0
        '-------------------------------------------------------------
        'Fecha para evitar erro de OBJETO já aberto (tipo forward only)
        '-------------------------------------------------------------
        If (Not mvarDset Is Nothing) Then
            ' Closes whatever was open, including a recordset left by MontaSet. The two lists
            ' cannot be walked side by side.
            mvarDset.Close()
            mvarDset = Nothing
        End If

        ' These are inner joins, so a candidate without a MATRICULA_EXTERNA row or a PESSOA_PESS
        ' row is left out.
        wSQL = "SELECT * FROM PESSOA_CANDIDATO, MATRICULA_EXTERNA, PESSOA_PESS"
        ' Links the candidate row to its external registration through the person code.
        wSQL = wSQL & " WHERE pcaCodPessoa = mteCodPessoa"
        ' Links to PESSOA_PESS through the same code. A person missing there is not listed, even
        ' with a registration.
        wSQL = wSQL & " AND pcaCodPessoa = pesCodPessoa"
        ' The company code is quoted with doubled single quotes, so a code with an apostrophe
        ' still yields valid SQL.
        wSQL = wSQL & " AND mteCodEmpresa ='" & Replace(pCodEmpresa, "'", "''") & "'"
        ' Only registrations flagged as candidate count. A person registered in the company under
        ' another flag is left out.
        wSQL = wSQL & " AND mteCandidato = 1"
        wSQL = wSQL & " AND pcaCodProcSeletivo ='" & Replace(pCodProcSeletivo, "'", "''") & "'"
        ' Drops candidates whose admission approval date is NULL, which is how Salva stores a date
        ' IsDate6 rejects.
        wSQL = wSQL & " AND pcaDataAdmAprovada Is Not Null"
        ' The order is by full name, so candidates sharing a name come back in an order the
        ' database picks.
        wSQL = wSQL & " ORDER BY mteNomeExtenso ASC"

        ' sMoveDadosCand reads pcaCodPessoa, mteNroMatrExterno and mteNomeExtenso by name. With
        ' SELECT * over three tables, each of those names must occur in only one of them.
        mvarDset = mvarCn.Execute(wSQL, , 0)
        If mvarDset.EOF Then
            mvarRetorno = 1
            GoTo L1

        End If
        ' Loads the first candidate. LeProximoCand moves on from here.
        Call sMoveDadosCand()
L1:
        Exit Sub

L0:

        ' The label names MontaSet although the failure happened in MontaSetCand.
        CR_TrataErros(Err.Number, Err.Description, 0, "Método: MontaSet")
        mvarRetorno = 2

    End Sub

    ''' <summary>
    ''' Checks whether a row exists for CodPessoa. It records the answer and the fact that the check
    ''' ran, and Salva depends on both. With TipoBanco unset it returns False and leaves both flags
    ''' unchanged. On a query error it clears mvarBuscaChave, so Salva refuses to write. Retorno is
    ''' not touched.
    ''' </summary>
    Public Function BuscaChave() As Boolean
        '------------------------------------------------------------
        'Monta SQL e acessa servidor para verificar se chave existe
        'Guarda status da chave na COLUMN mvarChaveExiste
        'Guarda sucesso ou não da operação na column mvarBuscaChave
        '------------------------------------------------------------

        Dim wAux As ADODB.Recordset
        ' The SQL is built in the same form MontaSet uses for a single candidate.
        Dim wSQL As String

        wSQL = ""
        ' Only TipoBanco is checked. BD is not, and the comment further down describes what
        ' happens without it.
        If (mvarTipoBanco = -1) Then
            MsgBox6("oPessCandidato:Tipo do Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: BuscaChave")

            ' Leaving here returns False, the default of the function, even though no query ran.
            Exit Function
        End If
        ' From here errors go to L1. L1 clears mvarBuscaChave and resumes at the cleanup in L0.
        On Error GoTo L1
        '---------------------------------------------
        'Monta SELECT e verifica se chave existe
        '---------------------------------------------

        wSQL = "SELECT * FROM PESSOA_CANDIDATO"
        wSQL = wSQL & " WHERE "
        ' The same unquoted key filter as MontaSet and Exclui. CodPessoa 0 looks up a row with
        ' code 0.
        wSQL = wSQL & " pcaCodPessoa = " & CStr(mpcaCodPessoa)

        ' mvarCn is used without a Nothing check; with BD unset the call fails and the error
        ' handler reports it.
        wAux = mvarCn.Execute(wSQL, , 0)
        If wAux.EOF Then
            ' No row means Salva will accept only pModo 1, an insert.
            mvarChaveExiste = False
            BuscaChave = False
        Else
            ' A row exists, so Salva will accept only an update; pModo 1 then gets Retorno 15.
            mvarChaveExiste = True
            BuscaChave = True
        End If
        ' Set only after the query ran and mvarChaveExiste holds a fresh answer. Salva relies on
        ' that pairing.
        mvarBuscaChave = True
L0:
        ' wAux is Nothing when Execute failed. Both the success path and Resume L0 pass through
        ' this cleanup, so it must tolerate that case.
        If (Not wAux Is Nothing) Then
            ' Closes the lookup recordset so it does not stay open beside mvarDset.
            wAux.Close()
        End If
        ' Released on every path, success or error.
        wAux = Nothing
        Exit Function
L1:
        ' Reports through the shared handler and then marks the lookup as failed.
        CR_TrataErros(Err.Number, Err.Description, 0, "Método: BuscaChave")
        mvarBuscaChave = False
        BuscaChave = False
        ' Resume L0 clears the error state and runs the cleanup before the function returns False.
        Resume L0

    End Function


    ''' <summary>
    ''' Writes the current fields as one INSERT or UPDATE. BuscaChave must have succeeded first. Its
    ''' flags stay set across calls, so call it again after changing CodPessoa or after an insert,
    ''' or mvarChaveExiste still describes the earlier state. Retorno: 0 written, 2 error or
    ''' BuscaChave not run, 45 update asked for a missing key, 15 insert asked for an existing key.
    ''' </summary>
    Public Sub Salva(ByVal pModo As Short)
        '------------------------------------------------------------
        'Salva informações corrente da PESSOA_CANDIDATO
        'pModo valido: 0 - salva apenas se a chave existir (UPDATE)
        '              1 - salva apenas se a chave não existir (INSERT)
        '------------------------------------------------------------
        Dim wSQL As String
        ' 1 selects the INSERT branch and 0 the UPDATE branch. It is set only after the key state
        ' and pModo agree.
        Dim wOper As Short


        ' The SQL is built fresh on each call; only one statement is built per call.
        wSQL = ""
        ' This only proves BuscaChave ran successfully at some point, not that it ran for the
        ' present CodPessoa.
        If mvarBuscaChave = False Then
            ' Shown to the user. Nothing is written and Retorno becomes 2.
            MsgBox6("oPessCandidato:Método BuscaChave não executado!", MsgBoxStyle.Critical, "Método: Salva")
            mvarRetorno = 2
            Exit Sub
        End If

        ' Errors from here on go to L2, which reports them and sets Retorno 2.
        On Error GoTo L2
        '-----------------------------------------------------
        'Monta SQL (UPDATE ou INSERT) de acordo com chave
        'Dependendo do pModo vai dar erro de UPDATE/INSERT
        '-----------------------------------------------------

        If mvarChaveExiste = False Then
            ' pModo 1 asks for an insert; any other value asks for an update.
            If (pModo = 1) Then
                ' Key absent and insert asked for: the INSERT branch below runs.
                wOper = 1
            Else

                ' Update asked for but the key is absent; nothing is written.
                mvarRetorno = 45
                ' Leaves without a message box, so the caller learns of the refusal only from
                ' Retorno 45.
                Exit Sub

            End If

        Else
            If (pModo = 1) Then
                ' Insert asked for but the key already exists; nothing is written.
                mvarRetorno = 15
                ' Leaves without a message box; Retorno 15 is the only signal.
                Exit Sub
            Else
                ' Key present and pModo other than 1: the UPDATE branch below runs.
                wOper = 0
            End If
        End If
        If wOper = 1 Then

            ' The column list and the VALUES list are built as two separate strings in one
            ' statement. Adding a column means adding it in both places, in the same position.
            wSQL = "INSERT INTO PESSOA_CANDIDATO("
            ' The key is listed only in the INSERT. The UPDATE never sets pcaCodPessoa.
            wSQL = wSQL & "pcaCodPessoa,"
            wSQL = wSQL & "pcaCodCargoPretend,"
            wSQL = wSQL & "pcaCodCargoAltern,"
            wSQL = wSQL & "pcaRemMinPretend,"
            wSQL = wSQL & "pcaRemMaxPretend,"
            wSQL = wSQL & "pcaEmpregado,"
            wSQL = wSQL & "pcaDispViagem,"
            wSQL = wSQL & "pcaTransfCidade,"
            wSQL = wSQL & "pcaTransfEstado,"
            wSQL = wSQL & "pcaTransfPais,"
            wSQL = wSQL & "pcaDtRegistro,"
            wSQL = wSQL & "pcaRecomendPor,"
            wSQL = wSQL & "pcaNroVaga,"
            wSQL = wSQL & "pcaObservacao,"
            wSQL = wSQL & "pcaReserva,"
            wSQL = wSQL & "pcaManterNoCadastro,"
            wSQL = wSQL & "pcaVeiculoProprio,"
            wSQL = wSQL & "pcaFonteRecrutamento,"
            wSQL = wSQL & "pcaObservacao1,"
            wSQL = wSQL & "pcaObservacao2,"
            wSQL = wSQL & "pcaObservacao3,"
            wSQL = wSQL & "pcaNotaConcurso,"
            wSQL = wSQL & "pcaCodProcSeletivo,"
            wSQL = wSQL & "pcaTipoSalario,"
            wSQL = wSQL & "pcaCodHorario,"
            wSQL = wSQL & "pcaSalario,"
            wSQL = wSQL & "pcaDataRecrutamento,"
            wSQL = wSQL & "pcaDireitoBaixada,"
            wSQL = wSQL & "pcaRequisVaga,"
            wSQL = wSQL & "pcaAlojar,"
            wSQL = wSQL & "pcaTipoAlojamento,"
            wSQL = wSQL & "pcaCodAlojamento,"
            wSQL = wSQL & "pcaSituacao,"
            wSQL = wSQL & "pcaObservacaoVaga1,"
            wSQL = wSQL & "pcaObservacaoVaga2,"
            wSQL = wSQL & "pcaObservacaoVaga3,"
            wSQL = wSQL & "pcaObservacaoVaga4,"
            wSQL = wSQL & "pcaObservacaoVaga5,"
            wSQL = wSQL & "pcaObservacaoVaga6,"
            wSQL = wSQL & "pcaObservacaoVaga7,"
            wSQL = wSQL & "pcaObservacaoVaga8,"
            wSQL = wSQL & "pcaObservacaoVaga9,"
            wSQL = wSQL & "pcaObservacaoVaga10,"
            wSQL = wSQL & "pcaDataSolicDoc,"
            wSQL = wSQL & "pcaDataRetDoc,"
            wSQL = wSQL & "pcaDataEncamExames,"
            wSQL = wSQL & "pcaCodClinica,"
            wSQL = wSQL & "pcaDataChegadaPrevista,"
            wSQL = wSQL & "pcaDataRecAso,"
            wSQL = wSQL & "pcaDataRecAsoArea,"
            wSQL = wSQL & "pcaDataAdmAprovada,"
            wSQL = wSQL & "pcaCodBancoPgto,"
            wSQL = wSQL & "pcaNroDigCCorrente,"
            wSQL = wSQL & "pcaObservacaoFase1,"
            wSQL = wSQL & "pcaObservacaoFase2,"
            wSQL = wSQL & "pcaObservacaoFase3,"
            wSQL = wSQL & "pcaObservacaoFase4,"
            wSQL = wSQL & "pcaObservacaoFase5,"
            wSQL = wSQL & "pcaObservacaoFase6,"
            wSQL = wSQL & "pcaObservacaoFase7,"
            wSQL = wSQL & "pcaObservacaoFase8,"
            wSQL = wSQL & "pcaObservacaoFase9,"
            wSQL = wSQL & "pcaObservacaoFase10,"
            wSQL = wSQL & "pcaNumeroIF,"
            wSQL = wSQL & "pcaDataSolicCracha,"
            wSQL = wSQL & "pcaCracha,"
            wSQL = wSQL & "pcaAutorizDirigir,"
            wSQL = wSQL & "pcaDataLibCracha,"
            wSQL = wSQL & "pcaDataEntrFuncArea,"
            wSQL = wSQL & "pcaDataProtocoloIF,"
            wSQL = wSQL & "pcaDataAssinContr,"
            ' The ObservacaoSolic1 to 10 properties are stored in the columns
            ' pcaObservacaoSolicIF1 to 10.
            wSQL = wSQL & "pcaObservacaoSolicIF1,"
            wSQL = wSQL & "pcaObservacaoSolicIF2,"
            wSQL = wSQL & "pcaObservacaoSolicIF3,"
            wSQL = wSQL & "pcaObservacaoSolicIF4,"
            wSQL = wSQL & "pcaObservacaoSolicIF5,"
            wSQL = wSQL & "pcaObservacaoSolicIF6,"
            wSQL = wSQL & "pcaObservacaoSolicIF7,"
            wSQL = wSQL & "pcaObservacaoSolicIF8,"
            wSQL = wSQL & "pcaObservacaoSolicIF9,"
            wSQL = wSQL & "pcaObservacaoSolicIF10,"
            wSQL = wSQL & "pcaPossuiCarro,"
            wSQL = wSQL & "pcaPossuiMoto,"
            wSQL = wSQL & "pcaExerceAtivCarro,"
            wSQL = wSQL & "pcaExerceAtivMoto,"
            wSQL = wSQL & "pcaHabRegulCarro,"
            ' No trailing comma after this column. The optional groups below supply their own
            ' leading comma.
            wSQL = wSQL & "pcaHabRegulMoto"
            ' Optional columns are checked at run time. The same existence check guards these
            ' names and their matching values further down, so both places must change together or
            ' the column and value counts differ.
            If CR_f77ExisteColunaTabela("PESSOA_CANDIDATO", "pcaPossuiTelefone") Then
                ' These four names must match, in order, the four values added under the same
                ' check in the VALUES part.
                wSQL = wSQL & ",pcaPossuiTelefone"
                wSQL = wSQL & ",pcaPossuiComputador"
                wSQL = wSQL & ",pcaPossuiOutro"
                wSQL = wSQL & ",pcaTxPossuiOutro"
            End If
            ' The four pcaObjetivo columns receive the four 250-character pieces in the VALUES
            ' part, in the same order.
            If CR_f77ExisteColunaTabela("PESSOA_CANDIDATO", "pcaObjetivo1") Then
                wSQL = wSQL & ",pcaObjetivo1"
                wSQL = wSQL & ",pcaObjetivo2"
                wSQL = wSQL & ",pcaObjetivo3"
                wSQL = wSQL & ",pcaObjetivo4"
            End If
            ' The values must follow the column list above one for one. Position is the only link
            ' between a column and its value.
            wSQL = wSQL & ") VALUES ("
            ' The key value goes in unquoted, matching the first column name.
            wSQL = wSQL & CStr(mpcaCodPessoa) & ","
            ' Text values are quoted by doubling single quotes, so it's is sent as 'it''s'.
            wSQL = wSQL & "'" & Replace(mpcaCodCargoPretend, "'", "''") & "','"
            wSQL = wSQL & Replace(mpcaCodCargoAltern, "'", "''") & "',"
            ' CStr formats the Double using the current culture, so the text handed to
            ' CR_DesformatVlr carries the regional decimal separator.
            wSQL = wSQL & CR_DesformatVlr(CStr(mpcaRemMinPretend)) & ","
            wSQL = wSQL & CR_DesformatVlr(CStr(mpcaRemMaxPretend)) & ","
            ' Flags are written as bare numbers, so 1 appears in the SQL as 1.
            wSQL = wSQL & CStr(mpcaEmpregado) & ","
            wSQL = wSQL & CStr(mpcaDispViagem) & ","
            wSQL = wSQL & CStr(mpcaTransfCidade) & ","
            wSQL = wSQL & CStr(mpcaTransfEstado) & ","
            wSQL = wSQL & CStr(mpcaTransfPais) & ","
            ' When IsDate6 rejects a date field, NULL is written. Otherwise the date is formatted
            ' for the database type held in mvarTipoBanco; every date column below follows the
            ' same rule.
            If Not IsDate6(mpcaDtRegistro) Then
                wSQL = wSQL & "NULL,"
            Else
                wSQL = wSQL & CR_FormatDataEdit(mpcaDtRegistro, mvarTipoBanco, "") & ","
            End If
            ' Free-text values pass through CR_fCheckTexto. Code values nearby use Replace
            ' instead.
            wSQL = wSQL & "'" & CR_fCheckTexto(mpcaRecomendPor) & "',"
            wSQL = wSQL & "'" & CR_fCheckTexto(mpcaNroVaga) & "',"
            wSQL = wSQL & "'" & CR_fCheckTexto(mpcaObservacao) & "',"
            wSQL = wSQL & "'" & CR_fCheckTexto(mpcaReserva) & "',"
            ' The keep flag decides whether RemoveCandidato may purge this person; 0 or NULL
            ' allows it.
            wSQL = wSQL & CStr(mpcaManterNoCadastro) & ","
            wSQL = wSQL & CStr(mpcaVeiculoProprio) & ","
            ' FonteRecrutamento is quoted with Replace, unlike the free-text notes around it.
            wSQL = wSQL & "'" & Replace(mpcaFonteRecrutamento, "'", "''") & "',"
            wSQL = wSQL & "'" & CR_fCheckTexto(mpcaObservacao1) & "',"
            wSQL = wSQL & "'" & CR_fCheckTexto(mpcaObservacao2) & "',"
            wSQL = wSQL & "'" & CR_fCheckTexto(mpcaObservacao3) & "',"
            ' NotaConcurso uses the same conversion pair as the remuneration fields.
            wSQL = wSQL & CR_DesformatVlr(CStr(mpcaNotaConcurso)) & ","
            wSQL = wSQL & "'" & Replace(mpcaCodProcSeletivo, "'", "''") & "',"
            wSQL = wSQL & "'" & Replace(mpcaTipoSalario, "'", "''") & "',"
            wSQL = wSQL & "'" & Replace(mpcaCodHorario, "'", "''") & "',"
            ' Salario follows the same numeric conversion.
            wSQL = wSQL & CR_DesformatVlr(CStr(mpcaSalario)) & ","
            ' DataRecrutamento follows the date rule stated above.
            If Not IsDate6(mpcaDataRecrutamento) Then
                wSQL = wSQL & "NULL,"
            Else
                wSQL = wSQL & CR_FormatDataEdit(mpcaDataRecrutamento, mvarTipoBanco, "") & ","
            End If
            ' DireitoBaixada, RequisVaga and Alojar are written as plain numbers, even though
            ' sMoveDados reads them through CR_fFormataValor.
            wSQL = wSQL & CStr(mpcaDireitoBaixada) & ","
            wSQL = wSQL & CStr(mpcaRequisVaga) & ","
            wSQL = wSQL & CStr(mpcaAlojar) & ","
            wSQL = wSQL & "'" & Replace(mpcaTipoAlojamento, "'", "''") & "',"
            wSQL = wSQL & "'" & Replace(mpcaCodAlojamento, "'", "''") & "',"
            ' Situacao is written as a bare number.
            wSQL = wSQL & CStr(mpcaSituacao) & ","
            ' Ten vacancy notes follow in column order, pcaObservacaoVaga1 to 10.
            wSQL = wSQL & "'" & CR_fCheckTexto(mpcaObservacaoVaga1) & "',"
            wSQL = wSQL & "'" & CR_fCheckTexto(mpcaObservacaoVaga2) & "',"
            wSQL = wSQL & "'" & CR_fCheckTexto(mpcaObservacaoVaga3) & "',"
            wSQL = wSQL & "'" & CR_fCheckTexto(mpcaObservacaoVaga4) & "',"
            wSQL = wSQL & "'" & CR_fCheckTexto(mpcaObservacaoVaga5) & "',"
            wSQL = wSQL & "'" & CR_fCheckTexto(mpcaObservacaoVaga6) & "',"
            wSQL = wSQL & "'" & CR_fCheckTexto(mpcaObservacaoVaga7) & "',"
            wSQL = wSQL & "'" & CR_fCheckTexto(mpcaObservacaoVaga8) & "',"
            wSQL = wSQL & "'" & CR_fCheckTexto(mpcaObservacaoVaga9) & "',"
            wSQL = wSQL & "'" & CR_fCheckTexto(mpcaObservacaoVaga10) & "',"

            If Not IsDate6(mpcaDataSolicDoc) Then
                wSQL = wSQL & "NULL,"
            Else
                wSQL = wSQL & CR_FormatDataEdit(mpcaDataSolicDoc, mvarTipoBanco, "") & ","
            End If
            If Not IsDate6(mpcaDataRetDoc) Then
                wSQL = wSQL & "NULL,"
            Else
                wSQL = wSQL & CR_FormatDataEdit(mpcaDataRetDoc, mvarTipoBanco, "") & ","
            End If
            If Not IsDate6(mpcaDataEncamExames) Then
                wSQL = wSQL & "NULL,"
            Else
                wSQL = wSQL & CR_FormatDataEdit(mpcaDataEncamExames, mvarTipoBanco, "") & ","
            End If

            ' CodClinica is a code value quoted with Replace.
            wSQL = wSQL & "'" & Replace(mpcaCodClinica, "'", "''") & "',"

            If Not IsDate6(mpcaDataChegadaPrevista) Then
                wSQL = wSQL & "NULL,"
            Else
                wSQL = wSQL & CR_FormatDataEdit(mpcaDataChegadaPrevista, mvarTipoBanco, "") & ","
            End If

            If Not IsDate6(mpcaDataRecAso) Then
                wSQL = wSQL & "NULL,"
            Else
                wSQL = wSQL & CR_FormatDataEdit(mpcaDataRecAso, mvarTipoBanco, "") & ","
            End If

            If Not IsDate6(mpcaDataRecAsoArea) Then
                wSQL = wSQL & "NULL,"
            Else
                wSQL = wSQL & CR_FormatDataEdit(mpcaDataRecAsoArea, mvarTipoBanco, "") & ","
            End If

            If Not IsDate6(mpcaDataAdmAprovada) Then
                wSQL = wSQL & "NULL,"
            Else
                wSQL = wSQL & CR_FormatDataEdit(mpcaDataAdmAprovada, mvarTipoBanco, "") & ","
            End If
            ' Bank code and account digit are code values quoted with Replace.
            wSQL = wSQL & "'" & Replace(mpcaCodBancoPgto, "'", "''") & "',"
            wSQL = wSQL & "'" & Replace(mpcaNroDigCCorrente, "'", "''") & "',"
            ' The ten phase notes follow in column order.
            wSQL = wSQL & "'" & CR_fCheckTexto(mpcaObservacaoFase1) & "',"
            wSQL = wSQL & "'" & CR_fCheckTexto(mpcaObservacaoFase2) & "',"
            wSQL = wSQL & "'" & CR_fCheckTexto(mpcaObservacaoFase3) & "',"
            wSQL = wSQL & "'" & CR_fCheckTexto(mpcaObservacaoFase4) & "',"
            wSQL = wSQL & "'" & CR_fCheckTexto(mpcaObservacaoFase5) & "',"
            wSQL = wSQL & "'" & CR_fCheckTexto(mpcaObservacaoFase6) & "',"
            wSQL = wSQL & "'" & CR_fCheckTexto(mpcaObservacaoFase7) & "',"
            wSQL = wSQL & "'" & CR_fCheckTexto(mpcaObservacaoFase8) & "',"
            wSQL = wSQL & "'" & CR_fCheckTexto(mpcaObservacaoFase9) & "',"
            wSQL = wSQL & "'" & CR_fCheckTexto(mpcaObservacaoFase10) & "',"

            ' NumeroIF is quoted with Replace. It precedes the badge request date in both lists.
            wSQL = wSQL & "'" & Replace(mpcaNumeroIF, "'", "''") & "',"
            If Not IsDate6(mpcaDataSolicCracha) Then
                wSQL = wSQL & "NULL,"
            Else
                wSQL = wSQL & CR_FormatDataEdit(mpcaDataSolicCracha, mvarTipoBanco, "") & ","
            End If
            ' Cracha and AutorizDirigir sit between two date values, matching the column list.
            wSQL = wSQL & CStr(mpcaCracha) & ","
            wSQL = wSQL & CStr(mpcaAutorizDirigir) & ","
            If Not IsDate6(mpcaDataLibCracha) Then
                wSQL = wSQL & "NULL,"
            Else
                wSQL = wSQL & CR_FormatDataEdit(mpcaDataLibCracha, mvarTipoBanco, "") & ","
            End If
            If Not IsDate6(mpcaDataEntrFuncArea) Then
                wSQL = wSQL & "NULL,"
            Else
                wSQL = wSQL & CR_FormatDataEdit(mpcaDataEntrFuncArea, mvarTipoBanco, "") & ","
            End If

            If Not IsDate6(mpcaDataProtocoloIF) Then
                wSQL = wSQL & "NULL,"
            Else
                wSQL = wSQL & CR_FormatDataEdit(mpcaDataProtocoloIF, mvarTipoBanco, "") & ","
            End If
            If Not IsDate6(mpcaDataAssinContr) Then
                wSQL = wSQL & "NULL,"
            Else
                wSQL = wSQL & CR_FormatDataEdit(mpcaDataAssinContr, mvarTipoBanco, "") & ","
            End If

            ' The ten request notes follow in column order, matching the pcaObservacaoSolicIF
            ' names.
            wSQL = wSQL & "'" & CR_fCheckTexto(mpcaObservacaoSolic1) & "',"
            wSQL = wSQL & "'" & CR_fCheckTexto(mpcaObservacaoSolic2) & "',"
            wSQL = wSQL & "'" & CR_fCheckTexto(mpcaObservacaoSolic3) & "',"
            wSQL = wSQL & "'" & CR_fCheckTexto(mpcaObservacaoSolic4) & "',"
            wSQL = wSQL & "'" & CR_fCheckTexto(mpcaObservacaoSolic5) & "',"
            wSQL = wSQL & "'" & CR_fCheckTexto(mpcaObservacaoSolic6) & "',"
            wSQL = wSQL & "'" & CR_fCheckTexto(mpcaObservacaoSolic7) & "',"
            wSQL = wSQL & "'" & CR_fCheckTexto(mpcaObservacaoSolic8) & "',"
            wSQL = wSQL & "'" & CR_fCheckTexto(mpcaObservacaoSolic9) & "',"
            wSQL = wSQL & "'" & CR_fCheckTexto(mpcaObservacaoSolic10) & "',"

            ' The six mandatory vehicle flags close the fixed part of the VALUES list.
            wSQL = wSQL & CStr(mpcaPossuiCarro) & ","
            wSQL = wSQL & CStr(mpcaPossuiMoto) & ","
            wSQL = wSQL & CStr(mpcaExerceAtivCarro) & ","
            wSQL = wSQL & CStr(mpcaExerceAtivMoto) & ","
            wSQL = wSQL & CStr(mpcaHabRegulCarro) & ","
            ' Last mandatory value, written without a trailing comma.
            wSQL = wSQL & CStr(mpcaHabRegulMoto)
            If CR_f77ExisteColunaTabela("PESSOA_CANDIDATO", "pcaPossuiTelefone") Then
                ' The leading comma follows the last mandatory value, which is written without a
                ' trailing comma.
                wSQL = wSQL & "," & CStr(mpcaPossuiTelefone) & ","
                wSQL = wSQL & CStr(mpcaPossuiComputador) & ","
                wSQL = wSQL & CStr(mpcaPossuiOutro) & ","
                wSQL = wSQL & "'" & Replace(mpcaTxPossuiOutro, "'", "''") & "'"
            End If
            ' Objetivos is saved as four pieces of 250 characters: characters 1-250, 251-500,
            ' 501-750 and 751-1000. A 600-character text gives pieces of 250, 250, 100 and empty
            ' text. Anything past character 1000 is not stored. Quote doubling runs on each piece
            ' after the split.
            If CR_f77ExisteColunaTabela("PESSOA_CANDIDATO", "pcaObjetivo1") Then
                ' The piece for pcaObjetivo1 is characters 1 to 250. Left on a shorter text
                ' returns the whole text.
                wSQL = wSQL & ",'" & Replace(Left(mpcaObjetivos, 250), "'", "''") & "',"
                wSQL = wSQL & "'" & Replace(Mid(mpcaObjetivos, 251, 250), "'", "''") & "',"
                wSQL = wSQL & "'" & Replace(Mid(mpcaObjetivos, 501, 250), "'", "''") & "',"
                wSQL = wSQL & "'" & Replace(Mid(mpcaObjetivos, 751, 250), "'", "''") & "'"
            End If
            ' Closes the VALUES list after the optional groups. Without them, the list ends at
            ' HabRegulMoto.
            wSQL = wSQL & ")"
        Else
            ' UPDATE rewrites every listed column from the in-memory fields. Load the row with
            ' MontaSet before changing a few properties, or any field not loaded overwrites the
            ' stored value.
            wSQL = "UPDATE PESSOA_CANDIDATO SET "
            ' The SET list starts with the first non-key column, because the key is only in the
            ' WHERE clause.
            wSQL = wSQL & "pcaCodCargoPretend = '" & Replace(mpcaCodCargoPretend, "'", "''") & "',"
            wSQL = wSQL & "pcaCodCargoAltern = '" & Replace(mpcaCodCargoAltern, "'", "''") & "',"
            wSQL = wSQL & "pcaRemMinPretend = " & CR_DesformatVlr(CStr(mpcaRemMinPretend)) & ","
            wSQL = wSQL & "pcaRemMaxPretend = " & CR_DesformatVlr(CStr(mpcaRemMaxPretend)) & ","
            wSQL = wSQL & "pcaEmpregado = " & CStr(mpcaEmpregado) & ","
            wSQL = wSQL & "pcaDispViagem = " & CStr(mpcaDispViagem) & ","
            wSQL = wSQL & "pcaTransfCidade = " & CStr(mpcaTransfCidade) & ","
            wSQL = wSQL & "pcaTransfEstado = " & CStr(mpcaTransfEstado) & ","
            wSQL = wSQL & "pcaTransfPais = " & CStr(mpcaTransfPais) & ","
            ' The same date rule as the INSERT: NULL unless IsDate6 accepts the text.
            If Not IsDate6(mpcaDtRegistro) Then
                wSQL = wSQL & "pcaDtRegistro = NULL,"
            Else
                wSQL = wSQL & "pcaDtRegistro = " & CR_FormatDataEdit(mpcaDtRegistro, mvarTipoBanco, "") & ","
            End If
            ' Free-text assignments use CR_fCheckTexto, as in the INSERT.
            wSQL = wSQL & "pcaRecomendPor ='" & CR_fCheckTexto(mpcaRecomendPor) & "',"
            wSQL = wSQL & "pcaNroVaga ='" & CR_fCheckTexto(mpcaNroVaga) & "',"
            wSQL = wSQL & "pcaObservacao ='" & CR_fCheckTexto(mpcaObservacao) & "',"
            wSQL = wSQL & "pcaReserva ='" & CR_fCheckTexto(mpcaReserva) & "',"
            ' Same keep flag as in the insert; 0 or NULL leaves the person open to
            ' RemoveCandidato.
            wSQL = wSQL & "pcaManterNoCadastro=" & CStr(mpcaManterNoCadastro) & ","
            wSQL = wSQL & "pcaVeiculoProprio=" & CStr(mpcaVeiculoProprio) & ","
            ' Code assignment with Replace quote doubling.
            wSQL = wSQL & "pcaFonteRecrutamento = '" & Replace(mpcaFonteRecrutamento, "'", "''") & "',"
            wSQL = wSQL & "pcaObservacao1 ='" & CR_fCheckTexto(mpcaObservacao1) & "',"
            wSQL = wSQL & "pcaObservacao2 ='" & CR_fCheckTexto(mpcaObservacao2) & "',"
            wSQL = wSQL & "pcaObservacao3 ='" & CR_fCheckTexto(mpcaObservacao3) & "',"

            ' Numeric assignment through CR_DesformatVlr, as in the INSERT.
            wSQL = wSQL & "pcaNotaConcurso = " & CR_DesformatVlr(CStr(mpcaNotaConcurso)) & ","
            wSQL = wSQL & "pcaCodProcSeletivo = '" & Replace(mpcaCodProcSeletivo, "'", "''") & "',"
            wSQL = wSQL & "pcaTipoSalario = '" & Replace(mpcaTipoSalario, "'", "''") & "',"
            wSQL = wSQL & "pcaCodHorario = '" & Replace(mpcaCodHorario, "'", "''") & "',"
            wSQL = wSQL & "pcaSalario = " & CR_DesformatVlr(CStr(mpcaSalario)) & ","
            ' Date assignment under the same NULL rule.
            If Not IsDate6(mpcaDataRecrutamento) Then
                wSQL = wSQL & "pcaDataRecrutamento = NULL,"
            Else
                wSQL = wSQL & "pcaDataRecrutamento = " & CR_FormatDataEdit(mpcaDataRecrutamento, mvarTipoBanco, "") & ","
            End If
            ' Plain numeric flags. Their order matches the INSERT, though only the column names
            ' matter here.
            wSQL = wSQL & "pcaDireitoBaixada = " & CStr(mpcaDireitoBaixada) & ","
            wSQL = wSQL & "pcaRequisVaga = " & CStr(mpcaRequisVaga) & ","
            wSQL = wSQL & "pcaAlojar = " & CStr(mpcaAlojar) & ","
            wSQL = wSQL & "pcaTipoAlojamento = '" & Replace(mpcaTipoAlojamento, "'", "''") & "',"
            wSQL = wSQL & "pcaCodAlojamento = '" & Replace(mpcaCodAlojamento, "'", "''") & "',"
            wSQL = wSQL & "pcaSituacao = " & CStr(mpcaSituacao) & ","
            ' Ten vacancy-note assignments, each naming its own column.
            wSQL = wSQL & "pcaObservacaoVaga1 = '" & CR_fCheckTexto(mpcaObservacaoVaga1) & "',"
            wSQL = wSQL & "pcaObservacaoVaga2 = '" & CR_fCheckTexto(mpcaObservacaoVaga2) & "',"
            wSQL = wSQL & "pcaObservacaoVaga3 = '" & CR_fCheckTexto(mpcaObservacaoVaga3) & "',"
            wSQL = wSQL & "pcaObservacaoVaga4 = '" & CR_fCheckTexto(mpcaObservacaoVaga4) & "',"
            wSQL = wSQL & "pcaObservacaoVaga5 = '" & CR_fCheckTexto(mpcaObservacaoVaga5) & "',"
            wSQL = wSQL & "pcaObservacaoVaga6 = '" & CR_fCheckTexto(mpcaObservacaoVaga6) & "',"
            wSQL = wSQL & "pcaObservacaoVaga7 = '" & CR_fCheckTexto(mpcaObservacaoVaga7) & "',"
            wSQL = wSQL & "pcaObservacaoVaga8 = '" & CR_fCheckTexto(mpcaObservacaoVaga8) & "',"
            wSQL = wSQL & "pcaObservacaoVaga9 = '" & CR_fCheckTexto(mpcaObservacaoVaga9) & "',"
            wSQL = wSQL & "pcaObservacaoVaga10 = '" & CR_fCheckTexto(mpcaObservacaoVaga10) & "',"
            If Not IsDate6(mpcaDataSolicDoc) Then
                wSQL = wSQL & "pcaDataSolicDoc = NULL,"
            Else
                wSQL = wSQL & "pcaDataSolicDoc = " & CR_FormatDataEdit(mpcaDataSolicDoc, mvarTipoBanco, "") & ","
            End If
            If Not IsDate6(mpcaDataRetDoc) Then
                wSQL = wSQL & "pcaDataRetDoc = NULL,"
            Else
                wSQL = wSQL & "pcaDataRetDoc = " & CR_FormatDataEdit(mpcaDataRetDoc, mvarTipoBanco, "") & ","
            End If
            If Not IsDate6(mpcaDataEncamExames) Then
                wSQL = wSQL & "pcaDataEncamExames = NULL,"
            Else
                wSQL = wSQL & "pcaDataEncamExames = " & CR_FormatDataEdit(mpcaDataEncamExames, mvarTipoBanco, "") & ","
            End If
            ' Code assignment with Replace.
            wSQL = wSQL & "pcaCodClinica = '" & Replace(mpcaCodClinica, "'", "''") & "',"
            If Not IsDate6(mpcaDataChegadaPrevista) Then
                wSQL = wSQL & "pcaDataChegadaPrevista = NULL,"
            Else
                wSQL = wSQL & "pcaDataChegadaPrevista = " & CR_FormatDataEdit(mpcaDataChegadaPrevista, mvarTipoBanco, "") & ","
            End If
            If Not IsDate6(mpcaDataRecAso) Then
                wSQL = wSQL & "pcaDataRecAso = NULL,"
            Else
                wSQL = wSQL & "pcaDataRecAso = " & CR_FormatDataEdit(mpcaDataRecAso, mvarTipoBanco, "") & ","
            End If
            If Not IsDate6(mpcaDataRecAsoArea) Then
                wSQL = wSQL & "pcaDataRecAsoArea = NULL,"
            Else
                wSQL = wSQL & "pcaDataRecAsoArea = " & CR_FormatDataEdit(mpcaDataRecAsoArea, mvarTipoBanco, "") & ","
            End If
            If Not IsDate6(mpcaDataAdmAprovada) Then
                wSQL = wSQL & "pcaDataAdmAprovada = NULL,"
            Else
                wSQL = wSQL & "pcaDataAdmAprovada = " & CR_FormatDataEdit(mpcaDataAdmAprovada, mvarTipoBanco, "") & ","
            End If
            ' Bank code and account digit are quoted with Replace.
            wSQL = wSQL & "pcaCodBancoPgto = '" & Replace(mpcaCodBancoPgto, "'", "''") & "',"
            wSQL = wSQL & "pcaNroDigCCorrente = '" & Replace(mpcaNroDigCCorrente, "'", "''") & "',"
            wSQL = wSQL & "pcaObservacaoFase1 = '" & CR_fCheckTexto(mpcaObservacaoFase1) & "',"
            wSQL = wSQL & "pcaObservacaoFase2 = '" & CR_fCheckTexto(mpcaObservacaoFase2) & "',"
            wSQL = wSQL & "pcaObservacaoFase3 = '" & CR_fCheckTexto(mpcaObservacaoFase3) & "',"
            wSQL = wSQL & "pcaObservacaoFase4 = '" & CR_fCheckTexto(mpcaObservacaoFase4) & "',"
            wSQL = wSQL & "pcaObservacaoFase5 = '" & CR_fCheckTexto(mpcaObservacaoFase5) & "',"
            wSQL = wSQL & "pcaObservacaoFase6 = '" & CR_fCheckTexto(mpcaObservacaoFase6) & "',"
            wSQL = wSQL & "pcaObservacaoFase7 = '" & CR_fCheckTexto(mpcaObservacaoFase7) & "',"
            wSQL = wSQL & "pcaObservacaoFase8 = '" & CR_fCheckTexto(mpcaObservacaoFase8) & "',"
            wSQL = wSQL & "pcaObservacaoFase9 = '" & CR_fCheckTexto(mpcaObservacaoFase9) & "',"
            wSQL = wSQL & "pcaObservacaoFase10 = '" & CR_fCheckTexto(mpcaObservacaoFase10) & "',"


            ' NumeroIF assignment with Replace.
            wSQL = wSQL & "pcaNumeroIF = '" & Replace(mpcaNumeroIF, "'", "''") & "',"
            If Not IsDate6(mpcaDataSolicCracha) Then
                wSQL = wSQL & "pcaDataSolicCracha = NULL,"
            Else
                wSQL = wSQL & "pcaDataSolicCracha = " & CR_FormatDataEdit(mpcaDataSolicCracha, mvarTipoBanco, "") & ","
            End If
            ' Badge flags written as bare numbers.
            wSQL = wSQL & "pcaCracha = " & CStr(mpcaCracha) & ","
            wSQL = wSQL & "pcaAutorizDirigir = " & CStr(mpcaAutorizDirigir) & ","

            If Not IsDate6(mpcaDataLibCracha) Then
                wSQL = wSQL & "pcaDataLibCracha = NULL,"
            Else
                wSQL = wSQL & "pcaDataLibCracha = " & CR_FormatDataEdit(mpcaDataLibCracha, mvarTipoBanco, "") & ","
            End If
            If Not IsDate6(mpcaDataEntrFuncArea) Then
                wSQL = wSQL & "pcaDataEntrFuncArea = NULL,"
            Else
                wSQL = wSQL & "pcaDataEntrFuncArea = " & CR_FormatDataEdit(mpcaDataEntrFuncArea, mvarTipoBanco, "") & ","
            End If

            If Not IsDate6(mpcaDataProtocoloIF) Then
                wSQL = wSQL & "pcaDataProtocoloIF = NULL,"
            Else
                wSQL = wSQL & "pcaDataProtocoloIF = " & CR_FormatDataEdit(mpcaDataProtocoloIF, mvarTipoBanco, "") & ","
            End If
            If Not IsDate6(mpcaDataAssinContr) Then
                wSQL = wSQL & "pcaDataAssinContr = NULL,"
            Else
                wSQL = wSQL & "pcaDataAssinContr = " & CR_FormatDataEdit(mpcaDataAssinContr, mvarTipoBanco, "") & ","
            End If

            ' The request notes are written to the columns with IF in their names, as on read.
            wSQL = wSQL & "pcaObservacaoSolicIF1 = '" & CR_fCheckTexto(mpcaObservacaoSolic1) & "',"
            wSQL = wSQL & "pcaObservacaoSolicIF2 = '" & CR_fCheckTexto(mpcaObservacaoSolic2) & "',"
            wSQL = wSQL & "pcaObservacaoSolicIF3 = '" & CR_fCheckTexto(mpcaObservacaoSolic3) & "',"
            wSQL = wSQL & "pcaObservacaoSolicIF4 = '" & CR_fCheckTexto(mpcaObservacaoSolic4) & "',"
            wSQL = wSQL & "pcaObservacaoSolicIF5 = '" & CR_fCheckTexto(mpcaObservacaoSolic5) & "',"
            wSQL = wSQL & "pcaObservacaoSolicIF6 = '" & CR_fCheckTexto(mpcaObservacaoSolic6) & "',"
            wSQL = wSQL & "pcaObservacaoSolicIF7 = '" & CR_fCheckTexto(mpcaObservacaoSolic7) & "',"
            wSQL = wSQL & "pcaObservacaoSolicIF8 = '" & CR_fCheckTexto(mpcaObservacaoSolic8) & "',"
            wSQL = wSQL & "pcaObservacaoSolicIF9 = '" & CR_fCheckTexto(mpcaObservacaoSolic9) & "',"
            wSQL = wSQL & "pcaObservacaoSolicIF10 = '" & CR_fCheckTexto(mpcaObservacaoSolic10) & "',"

            ' Mandatory vehicle flags. The last one carries no trailing comma.
            wSQL = wSQL & "pcaPossuiCarro = " & CStr(mpcaPossuiCarro) & ","
            wSQL = wSQL & "pcaPossuiMoto = " & CStr(mpcaPossuiMoto) & ","
            wSQL = wSQL & "pcaExerceAtivCarro = " & CStr(mpcaExerceAtivCarro) & ","
            wSQL = wSQL & "pcaExerceAtivMoto = " & CStr(mpcaExerceAtivMoto) & ","
            wSQL = wSQL & "pcaHabRegulCarro = " & CStr(mpcaHabRegulCarro) & ","
            wSQL = wSQL & "pcaHabRegulMoto = " & CStr(mpcaHabRegulMoto)

            ' The same existence check as the INSERT. When it is false these columns keep their
            ' stored values.
            If CR_f77ExisteColunaTabela("PESSOA_CANDIDATO", "pcaPossuiTelefone") Then
                wSQL = wSQL & ", pcaPossuiTelefone = " & CStr(mpcaPossuiTelefone)
                wSQL = wSQL & ", pcaPossuiComputador = " & CStr(mpcaPossuiComputador)
                wSQL = wSQL & ", pcaPossuiOutro = " & CStr(mpcaPossuiOutro)
                wSQL = wSQL & ", pcaTxPossuiOutro = '" & Replace(mpcaTxPossuiOutro, "'", "''") & "'"
            End If
            ' The same four-way split as the INSERT, written as named assignments.
            If CR_f77ExisteColunaTabela("PESSOA_CANDIDATO", "pcaObjetivo1") Then
                wSQL = wSQL & ", pcaObjetivo1 = '" & Replace(Left(mpcaObjetivos, 250), "'", "''") & "'"
                wSQL = wSQL & ", pcaObjetivo2 = '" & Replace(Mid(mpcaObjetivos, 251, 250), "'", "''") & "'"
                wSQL = wSQL & ", pcaObjetivo3 = '" & Replace(Mid(mpcaObjetivos, 501, 250), "'", "''") & "'"
                wSQL = wSQL & ", pcaObjetivo4 = '" & Replace(Mid(mpcaObjetivos, 751, 250), "'", "''") & "'"
            End If
            ' Only the row of CodPessoa changes; pcaCodPessoa itself is never updated.
            wSQL = wSQL & " WHERE "
            ' The key filter is unquoted. CodPessoa 125 updates only the row where pcaCodPessoa =
            ' 125.
            wSQL = wSQL & " pcaCodPessoa = " & CStr(mpcaCodPessoa)
        End If

        ' Runs the single statement built above; no transaction is opened. The affected-row count
        ' is not read, so Retorno 0 means the statement ran, not that a row changed.
        mvarCn.Execute(wSQL, , ADODB.CommandTypeEnum.adCmdUnspecified)
        ' Reached only when Execute raised no error.
        mvarRetorno = 0
L1:

        Exit Sub
L2:

        ' Reports the database error through the shared handler.
        CR_TrataErros(Err.Number, Err.Description, 0, "Método: Salva")
        mvarRetorno = 2
        ' Resume L1 clears the error and leaves through the normal exit.
        Resume L1

    End Sub
    ''' <summary>
    ''' Purges old candidates of company pEmp together with their related rows. Set DtRegistro first
    ''' as the cutoff; BD and TipoBanco must already be set, because this method does not check
    ''' them. Retorno is 0 when all statements ran and 2 on any error.
    ''' </summary>
    Public Sub RemoveCandidato(ByVal pEmp As String)
        '------------------------------------------------------------
        Dim wSQL As String
        ' Holds the shared subquery text that each delete below appends to its own statement.
        Dim wSQL2 As String

        wSQL = ""
        wSQL2 = ""
        ' Errors from here go to L0, which reports them, rolls back where a transaction was
        ' opened, and sets Retorno 2.
        On Error GoTo L0
        '---------------------------------------------
        If mvarTipoBanco <> 2 Then
            ' Database type 2 runs without a transaction. For it, a failure part way leaves the
            ' deletes already run in place. For every other type the whole purge is undone
            ' together.
            mvarCn.BeginTrans()
        End If
        ' Subquery shared by the child deletes below. It selects persons registered as candidates
        ' in company pEmp, registered before DtRegistro and not flagged to be kept. A NULL keep
        ' flag counts as 0. A NULL pcaDtRegistro fails the < comparison, so such persons are never
        ' selected.
        wSQL2 = " (SELECT pcaCodPessoa FROM PESSOA_CANDIDATO, MATRICULA_EXTERNA"
        ' Restricts the purge to registrations of company pEmp, quoted with doubled single quotes.
        wSQL2 = wSQL2 & " WHERE mteCodEmpresa='" & Replace(pEmp, "'", "''") & "'"
        ' Only registrations flagged as candidate count, so a person registered in pEmp under
        ' another flag is not purged.
        wSQL2 = wSQL2 & " AND mteCandidato=1"
        ' Joins the registration to its candidate row through the person code.
        wSQL2 = wSQL2 & " AND mteCodPessoa=pcaCodPessoa"
        ' The cutoff is formatted by CR_FormatData for TipoBanco, the same formatter MontaSet and
        ' CalcNroRegs use.
        wSQL2 = wSQL2 & " AND pcaDtRegistro < " & CR_FormatData(mpcaDtRegistro, mvarTipoBanco)
        ' Persons with any other keep value are spared, together with all their related rows.
        wSQL2 = wSQL2 & " AND (pcaManterNoCadastro=0"
        wSQL2 = wSQL2 & " OR pcaManterNoCadastro IS NULL))"

        ' Related tables are cleared here, each through its own person-code column. A new related
        ' table belongs in this block, before MATRICULA_EXTERNA is cleared, or the subquery will
        ' no longer find its persons.
        wSQL = "DELETE FROM CRL_FORMACAO_ESCOLAR"
        ' Appending wSQL2 gives "DELETE FROM CRL_FORMACAO_ESCOLAR WHERE CodPessoa IN (SELECT
        ' pcaCodPessoa FROM ...)". The space and parenthesis that begin wSQL2 complete the IN
        ' clause.
        wSQL = wSQL & " WHERE CodPessoa IN"
        ' Each Execute runs on its own. Where a transaction was opened, they are only made final
        ' by the CommitTrans below.
        mvarCn.Execute(wSQL & wSQL2, , ADODB.CommandTypeEnum.adCmdUnspecified)

        wSQL = "DELETE FROM CRL_CURSO"
        wSQL = wSQL & " WHERE CodPessoa IN"
        mvarCn.Execute(wSQL & wSQL2, , ADODB.CommandTypeEnum.adCmdUnspecified)

        wSQL = "DELETE FROM CRL_EXPERIENCIA"
        wSQL = wSQL & " WHERE CodPessoa IN"
        mvarCn.Execute(wSQL & wSQL2, , ADODB.CommandTypeEnum.adCmdUnspecified)

        wSQL = "DELETE FROM CRL_REFERENCIA"
        wSQL = wSQL & " WHERE CodPessoa IN"
        mvarCn.Execute(wSQL & wSQL2, , ADODB.CommandTypeEnum.adCmdUnspecified)

        wSQL = "DELETE FROM CRL_PESSOA_PERFIL"
        wSQL = wSQL & " WHERE CodPessoa IN"
        mvarCn.Execute(wSQL & wSQL2, , ADODB.CommandTypeEnum.adCmdUnspecified)

        wSQL = "DELETE FROM CRL_INTERESSE"
        wSQL = wSQL & " WHERE CodPessoa IN"
        mvarCn.Execute(wSQL & wSQL2, , ADODB.CommandTypeEnum.adCmdUnspecified)

        wSQL = "DELETE FROM CRL_TREINAMENTO"
        wSQL = wSQL & " WHERE CodPessoa IN"
        mvarCn.Execute(wSQL & wSQL2, , ADODB.CommandTypeEnum.adCmdUnspecified)

        ' This table names its person column cnpCodPessoa, not CodPessoa like the CRL tables
        ' above.
        wSQL = "DELETE FROM RES_PROC_CANDIDATO"
        wSQL = wSQL & " WHERE cnpCodPessoa IN"
        mvarCn.Execute(wSQL & wSQL2, , ADODB.CommandTypeEnum.adCmdUnspecified)

        ' Selection phases are keyed by fasCodPessoa.
        wSQL = "DELETE FROM RES_FASES_SELECAO"
        wSQL = wSQL & " WHERE fasCodPessoa IN"
        mvarCn.Execute(wSQL & wSQL2, , ADODB.CommandTypeEnum.adCmdUnspecified)

        ' PESQ_CAND is also filtered by company, so the rows a person has under other companies
        ' are kept.
        wSQL = "DELETE FROM PESQ_CAND"
        wSQL = wSQL & " WHERE psqCodEmpresa='" & Replace(pEmp, "'", "''") & "'"
        wSQL = wSQL & " AND psqCodPessoa IN"
        mvarCn.Execute(wSQL & wSQL2, , ADODB.CommandTypeEnum.adCmdUnspecified)

        ' The person tables are cleared here, still before MATRICULA_EXTERNA, so the subquery
        ' keeps finding these persons.
        wSQL = "DELETE FROM PESSOA_FISICA"
        wSQL = wSQL & " WHERE pfiCodPessoa IN"
        mvarCn.Execute(wSQL & wSQL2, , ADODB.CommandTypeEnum.adCmdUnspecified)

        ' After this delete MontaSetCand's join can no longer return these persons, as it needs a
        ' PESSOA_PESS row.
        wSQL = "DELETE FROM PESSOA_PESS"
        wSQL = wSQL & " WHERE pesCodPessoa IN"
        mvarCn.Execute(wSQL & wSQL2, , ADODB.CommandTypeEnum.adCmdUnspecified)

        wSQL = "DELETE FROM PESSOA_JURIDICA"
        wSQL = wSQL & " WHERE pjuCodPessoa IN"
        mvarCn.Execute(wSQL & wSQL2, , ADODB.CommandTypeEnum.adCmdUnspecified)

        ' The photo table uses pesCodPessoa, the same column name as PESSOA_PESS.
        wSQL = "DELETE FROM PESSOA_FOTO1"
        wSQL = wSQL & " WHERE pesCodPessoa IN"
        mvarCn.Execute(wSQL & wSQL2, , ADODB.CommandTypeEnum.adCmdUnspecified)

        ' The health tables from here use their own column prefixes: emp, sea, sav, saq and sac.
        wSQL = "DELETE FROM EXAME_MEDICO_PESSOA"
        wSQL = wSQL & " WHERE empCodPessoa IN"
        mvarCn.Execute(wSQL & wSQL2, , ADODB.CommandTypeEnum.adCmdUnspecified)

        wSQL = "DELETE FROM SAU_EXAME_AUDIOMETRICO"
        wSQL = wSQL & " WHERE seaCodPessoa IN"
        mvarCn.Execute(wSQL & wSQL2, , ADODB.CommandTypeEnum.adCmdUnspecified)

        wSQL = "DELETE FROM SAU_AVALIACAO"
        wSQL = wSQL & " WHERE savCodPessoa IN"
        mvarCn.Execute(wSQL & wSQL2, , ADODB.CommandTypeEnum.adCmdUnspecified)

        wSQL = "DELETE FROM SAU_AVALIACAO_QUISITOS"
        wSQL = wSQL & " WHERE saqCodPessoa IN"
        mvarCn.Execute(wSQL & wSQL2, , ADODB.CommandTypeEnum.adCmdUnspecified)

        wSQL = "DELETE FROM SAU_AVALIACAO_QUISITOS_COM"
        wSQL = wSQL & " WHERE sacCodPessoa IN"
        mvarCn.Execute(wSQL & wSQL2, , ADODB.CommandTypeEnum.adCmdUnspecified)

        ' This delete must stay after every statement that uses wSQL2, because the subquery joins
        ' MATRICULA_EXTERNA. Once these rows are gone the subquery returns nobody, and any child
        ' delete placed after it would match nothing.
        wSQL = "DELETE FROM MATRICULA_EXTERNA"
        ' Deletes only the company pEmp candidate registrations of the selected persons. Their
        ' registrations in other companies remain, and the final delete below relies on that.
        wSQL = wSQL & " WHERE mteCodEmpresa='" & Replace(pEmp, "'", "''") & "'"
        wSQL = wSQL & " AND mteCandidato=1"
        wSQL = wSQL & " AND mteCodPessoa IN"
        ' The subquery reads MATRICULA_EXTERNA inside the same statement that deletes from it, so
        ' it is evaluated for this one statement.
        mvarCn.Execute(wSQL & wSQL2, , ADODB.CommandTypeEnum.adCmdUnspecified)

        ' Once the MATRICULA_EXTERNA rows are gone, the last delete reaches wider than company
        ' pEmp. It removes any old, unkept PESSOA_CANDIDATO row that has no registration left in
        ' MATRICULA_EXTERNA under any company. A candidate still registered in another company
        ' survives, and rows left without a registration earlier are removed too.
        wSQL2 = " (SELECT mteCodPessoa FROM MATRICULA_EXTERNA)"
        ' The same age and keep filter as wSQL2, but without the company condition; the NOT IN
        ' test takes that role.
        wSQL = "DELETE FROM PESSOA_CANDIDATO"
        wSQL = wSQL & " WHERE "
        wSQL = wSQL & " pcaDtRegistro < " & CR_FormatData(mpcaDtRegistro, mvarTipoBanco)
        wSQL = wSQL & " AND (pcaManterNoCadastro=0"
        wSQL = wSQL & " OR pcaManterNoCadastro IS NULL)"
        wSQL = wSQL & " AND pcaCodPessoa NOT IN"
        ' pcaCodPessoa NOT IN the registered persons removes only candidate rows that no company
        ' still refers to.
        mvarCn.Execute(wSQL & wSQL2, , ADODB.CommandTypeEnum.adCmdUnspecified)

        If mvarTipoBanco <> 2 Then
            ' Commits every delete above at once, only where BeginTrans was called.
            mvarCn.CommitTrans()
        End If
        '---------------------------------------------

        mvarRetorno = 0
L1:
        Exit Sub
L0:
        ' Reports the failing statement's error before rolling back.
        CR_TrataErros(Err.Number, Err.Description, 0, "Método: RemoveCandidato")
        ' Only the types that began a transaction above roll back, so RollbackTrans is never
        ' called without a matching BeginTrans.
        If mvarTipoBanco <> 2 Then
            mvarCn.RollbackTrans()
        End If
        ' The caller learns of the failure only through Retorno 2. For type 2, the deletes already
        ' run are not undone.
        mvarRetorno = 2

    End Sub
    ''' <summary>
    ''' Counts candidate rows. pModo 1 counts only those registered before DtRegistro; any other
    ''' value counts all. It returns 0 for an empty result, on error and when TipoBanco is unset, so
    ''' 0 alone does not show the table is empty.
    ''' </summary>
    Public Function CalcNroRegs(ByVal pModo As Short) As Integer

        ' Local recordset, closed in L0 whether or not the count succeeded.
        Dim wAux As ADODB.Recordset
        Dim wSQL As String

        ' The SQL is built from scratch; the count does not depend on TotalSet or CodPessoa.
        wSQL = ""
        If mvarTipoBanco = -1 Then
            ' Shown to the user. The function then returns its default of 0.
            MsgBox6("oPessCandidato:Tipo do Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: CalcNroRegs")

            Exit Function
        End If
        ' Errors go to L1, which reports them, returns 0 and resumes at the cleanup.
        On Error GoTo L1

        ' The alias C is read back below as "c". ADO matches field names regardless of case.
        wSQL = "SELECT count(pcaCodPessoa) as C FROM PESSOA_CANDIDATO"
        ' pModo 1 adds the registration-date cutoff; DtRegistro must hold a date the formatter
        ' accepts.
        If pModo = 1 Then
            wSQL = wSQL & " WHERE "
            ' Same cutoff expression as MontaSet's date branch, so both select the same rows.
            wSQL = wSQL & " pcaDtRegistro < " & CR_FormatData(mpcaDtRegistro, mvarTipoBanco)
        End If
        ' Opened as its own recordset, separate from mvarDset, so a list being walked with
        ' LeProximo is not disturbed.
        wAux = mvarCn.Execute(wSQL, , 0)
        ' COUNT without GROUP BY yields one row, so the else branch is the usual path.
        If wAux.EOF Then
            CalcNroRegs = 0
        Else

            ' 0 & value joins the two as text and then converts back to a number. A count of 37
            ' becomes "037" and returns 37; a NULL becomes "0" and returns 0.
            CalcNroRegs = 0 & wAux.Fields("c").Value

        End If
L0:
        ' Runs on success and after Resume L0, closing the count recordset when one was opened.
        If (Not wAux Is Nothing) Then
            wAux.Close()
        End If
        wAux = Nothing
        Exit Function
L1:
        ' Reports through the shared handler before returning 0.
        CR_TrataErros(Err.Number, Err.Description, 0, "Método: CalcNroRegs")
        CalcNroRegs = 0
        Resume L0
    End Function

    ''' <summary>
    ''' Copies the current recordset row into the fields. Retorno is 1 when there is no row, 0 on
    ''' success and 2 on a read error. After an error, fields assigned before it hold the new row
    ''' and later ones keep the old values.
    ''' </summary>
    Private Sub sMoveDados()
        'Passa para as variaveis publicas da classe
        'dados lidos via DYNASET da classe
        On Error GoTo L0
        ' Reached only through a direct call with no query open. MontaSet and LeProximo call it
        ' only after a successful Execute.
        If mvarDset Is Nothing Then
            mvarRetorno = 1
            Exit Sub
        End If
        ' Checked again here because LeProximo and MontaSet are not the only possible callers.
        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If

        ' A NULL key becomes 0. Salva and Exclui would then address code 0.
        If IsDBNull(mvarDset.Fields("pcaCodPessoa").Value) Then
            mpcaCodPessoa = 0
        Else
            mpcaCodPessoa = mvarDset.Fields("pcaCodPessoa").Value
        End If

        If IsDBNull(mvarDset.Fields("pcaCodCargoPretend").Value) Then
            ' A NULL code is stored as the string "0", not as empty text. CodCargoAltern below
            ' does the same.
            mpcaCodCargoPretend = 0
        Else
            mpcaCodCargoPretend = mvarDset.Fields("pcaCodCargoPretend").Value
        End If

        If IsDBNull(mvarDset.Fields("pcaCodCargoAltern").Value) Then
            mpcaCodCargoAltern = 0
        Else
            mpcaCodCargoAltern = mvarDset.Fields("pcaCodCargoAltern").Value
        End If

        If IsDBNull(mvarDset.Fields("pcaRemMinPretend").Value) Then
            mpcaRemMinPretend = 0
        Else
            ' The database value goes through CR_fFormataValor before it is stored as Double.
            mpcaRemMinPretend = CR_fFormataValor(mvarDset.Fields("pcaRemMinPretend").Value)
        End If

        If IsDBNull(mvarDset.Fields("pcaRemMaxPretend").Value) Then
            mpcaRemMaxPretend = 0
        Else
            mpcaRemMaxPretend = CR_fFormataValor(mvarDset.Fields("pcaRemMaxPretend").Value)
        End If
        ' Plain assignment converts the database value to Short. A value that does not convert
        ' raises and goes to L0.
        If IsDBNull(mvarDset.Fields("pcaEmpregado").Value) Then
            mpcaEmpregado = 0
        Else
            mpcaEmpregado = mvarDset.Fields("pcaEmpregado").Value
        End If

        If IsDBNull(mvarDset.Fields("pcaDispViagem").Value) Then
            mpcaDispViagem = 0
        Else
            mpcaDispViagem = mvarDset.Fields("pcaDispViagem").Value
        End If

        If IsDBNull(mvarDset.Fields("pcaTransfCidade").Value) Then
            mpcaTransfCidade = 0
        Else
            mpcaTransfCidade = mvarDset.Fields("pcaTransfCidade").Value
        End If

        If IsDBNull(mvarDset.Fields("pcaTransfEstado").Value) Then
            mpcaTransfEstado = 0
        Else
            mpcaTransfEstado = mvarDset.Fields("pcaTransfEstado").Value
        End If

        If IsDBNull(mvarDset.Fields("pcaTransfPais").Value) Then
            mpcaTransfPais = 0
        Else
            mpcaTransfPais = mvarDset.Fields("pcaTransfPais").Value
        End If

        If IsDBNull(mvarDset.Fields("pcaDtRegistro").Value) Then
            mpcaDtRegistro = ""
        Else
            ' Dates are read into String fields, so their text form comes from the conversion of
            ' the field value. Salva validates the same text again with IsDate6.
            mpcaDtRegistro = mvarDset.Fields("pcaDtRegistro").Value
        End If

        ' Text columns read as empty text when NULL, so Salva writes them back as '' rather than
        ' NULL.
        If IsDBNull(mvarDset.Fields("pcaRecomendPor").Value) Then
            mpcaRecomendPor = ""
        Else

            mpcaRecomendPor = mvarDset.Fields("pcaRecomendPor").Value
        End If

        If IsDBNull(mvarDset.Fields("pcaNroVaga").Value) Then
            mpcaNroVaga = ""
        Else

            mpcaNroVaga = mvarDset.Fields("pcaNroVaga").Value
        End If

        If IsDBNull(mvarDset.Fields("pcaObservacao").Value) Then
            mpcaObservacao = ""
        Else

            mpcaObservacao = mvarDset.Fields("pcaObservacao").Value
        End If

        If IsDBNull(mvarDset.Fields("pcaReserva").Value) Then
            mpcaReserva = ""
        Else

            mpcaReserva = mvarDset.Fields("pcaReserva").Value
        End If

        ' Same pattern as the count: "0" & 1 gives "01", stored as 1, and a NULL gives "0". The
        ' field is a Short, so the text is converted on assignment.
        mpcaManterNoCadastro = 0 & mvarDset.Fields("pcaManterNoCadastro").Value

        If IsDBNull(mvarDset.Fields("pcaVeiculoProprio").Value) Then
            mpcaVeiculoProprio = 0
        Else

            mpcaVeiculoProprio = mvarDset.Fields("pcaVeiculoProprio").Value
        End If
        ' Code and text fields from here on share the NULL-to-empty-text rule.
        If IsDBNull(mvarDset.Fields("pcaFonteRecrutamento").Value) Then
            mpcaFonteRecrutamento = ""
        Else

            mpcaFonteRecrutamento = mvarDset.Fields("pcaFonteRecrutamento").Value
        End If

        If IsDBNull(mvarDset.Fields("pcaObservacao1").Value) Then
            mpcaObservacao1 = ""
        Else

            mpcaObservacao1 = mvarDset.Fields("pcaObservacao1").Value
        End If

        If IsDBNull(mvarDset.Fields("pcaObservacao2").Value) Then
            mpcaObservacao2 = ""
        Else

            mpcaObservacao2 = mvarDset.Fields("pcaObservacao2").Value
        End If

        If IsDBNull(mvarDset.Fields("pcaObservacao3").Value) Then
            mpcaObservacao3 = ""
        Else

            mpcaObservacao3 = mvarDset.Fields("pcaObservacao3").Value
        End If
        ' NotaConcurso uses CR_fFormataValor like the other numeric columns.
        If IsDBNull(mvarDset.Fields("pcaNotaConcurso").Value) Then
            mpcaNotaConcurso = 0
        Else
            mpcaNotaConcurso = CR_fFormataValor(mvarDset.Fields("pcaNotaConcurso").Value)
        End If

        If IsDBNull(mvarDset.Fields("pcaCodProcSeletivo").Value) Then
            mpcaCodProcSeletivo = ""
        Else

            mpcaCodProcSeletivo = mvarDset.Fields("pcaCodProcSeletivo").Value
        End If

        If IsDBNull(mvarDset.Fields("pcaTipoSalario").Value) Then
            mpcaTipoSalario = ""
        Else

            mpcaTipoSalario = mvarDset.Fields("pcaTipoSalario").Value
        End If

        If IsDBNull(mvarDset.Fields("pcaCodHorario").Value) Then
            mpcaCodHorario = ""
        Else

            mpcaCodHorario = mvarDset.Fields("pcaCodHorario").Value
        End If
        If IsDBNull(mvarDset.Fields("pcaSalario").Value) Then
            mpcaSalario = 0
        Else
            mpcaSalario = CR_fFormataValor(mvarDset.Fields("pcaSalario").Value)
        End If

        If IsDBNull(mvarDset.Fields("pcaDataRecrutamento").Value) Then
            mpcaDataRecrutamento = ""
        Else

            mpcaDataRecrutamento = mvarDset.Fields("pcaDataRecrutamento").Value
        End If

        ' DireitoBaixada goes through CR_fFormataValor and is then converted to Short on
        ' assignment.
        If IsDBNull(mvarDset.Fields("pcaDireitoBaixada").Value) Then
            mpcaDireitoBaixada = 0
        Else
            mpcaDireitoBaixada = CR_fFormataValor(mvarDset.Fields("pcaDireitoBaixada").Value)
        End If

        If IsDBNull(mvarDset.Fields("pcaRequisVaga").Value) Then
            mpcaRequisVaga = 0
        Else
            mpcaRequisVaga = CR_fFormataValor(mvarDset.Fields("pcaRequisVaga").Value)
        End If

        If IsDBNull(mvarDset.Fields("pcaAlojar").Value) Then
            mpcaAlojar = 0
        Else
            mpcaAlojar = CR_fFormataValor(mvarDset.Fields("pcaAlojar").Value)
        End If

        If IsDBNull(mvarDset.Fields("pcaTipoAlojamento").Value) Then
            mpcaTipoAlojamento = ""
        Else

            mpcaTipoAlojamento = mvarDset.Fields("pcaTipoAlojamento").Value
        End If

        If IsDBNull(mvarDset.Fields("pcaCodAlojamento").Value) Then
            mpcaCodAlojamento = ""
        Else

            mpcaCodAlojamento = mvarDset.Fields("pcaCodAlojamento").Value
        End If

        ' Situacao is read through CR_fFormataValor.
        If IsDBNull(mvarDset.Fields("pcaSituacao").Value) Then
            mpcaSituacao = 0
        Else
            mpcaSituacao = CR_fFormataValor(mvarDset.Fields("pcaSituacao").Value)
        End If

        ' The vacancy notes read as empty text when NULL.
        If IsDBNull(mvarDset.Fields("pcaObservacaoVaga1").Value) Then
            mpcaObservacaoVaga1 = ""
        Else

            mpcaObservacaoVaga1 = mvarDset.Fields("pcaObservacaoVaga1").Value
        End If

        If IsDBNull(mvarDset.Fields("pcaObservacaoVaga2").Value) Then
            mpcaObservacaoVaga2 = ""
        Else

            mpcaObservacaoVaga2 = mvarDset.Fields("pcaObservacaoVaga2").Value
        End If

        If IsDBNull(mvarDset.Fields("pcaObservacaoVaga3").Value) Then
            mpcaObservacaoVaga3 = ""
        Else

            mpcaObservacaoVaga3 = mvarDset.Fields("pcaObservacaoVaga3").Value
        End If

        If IsDBNull(mvarDset.Fields("pcaObservacaoVaga4").Value) Then
            mpcaObservacaoVaga4 = ""
        Else

            mpcaObservacaoVaga4 = mvarDset.Fields("pcaObservacaoVaga4").Value
        End If

        If IsDBNull(mvarDset.Fields("pcaObservacaoVaga5").Value) Then
            mpcaObservacaoVaga5 = ""
        Else

            mpcaObservacaoVaga5 = mvarDset.Fields("pcaObservacaoVaga5").Value
        End If

        If IsDBNull(mvarDset.Fields("pcaObservacaoVaga6").Value) Then
            mpcaObservacaoVaga6 = ""
        Else

            mpcaObservacaoVaga6 = mvarDset.Fields("pcaObservacaoVaga6").Value
        End If

        If IsDBNull(mvarDset.Fields("pcaObservacaoVaga7").Value) Then
            mpcaObservacaoVaga7 = ""
        Else

            mpcaObservacaoVaga7 = mvarDset.Fields("pcaObservacaoVaga7").Value
        End If

        If IsDBNull(mvarDset.Fields("pcaObservacaoVaga8").Value) Then
            mpcaObservacaoVaga8 = ""
        Else

            mpcaObservacaoVaga8 = mvarDset.Fields("pcaObservacaoVaga8").Value
        End If

        If IsDBNull(mvarDset.Fields("pcaObservacaoVaga9").Value) Then
            mpcaObservacaoVaga9 = ""
        Else

            mpcaObservacaoVaga9 = mvarDset.Fields("pcaObservacaoVaga9").Value
        End If

        If IsDBNull(mvarDset.Fields("pcaObservacaoVaga10").Value) Then
            mpcaObservacaoVaga10 = ""
        Else

            mpcaObservacaoVaga10 = mvarDset.Fields("pcaObservacaoVaga10").Value
        End If

        ' The date columns from here follow the same read rule as pcaDtRegistro.
        If IsDBNull(mvarDset.Fields("pcaDataSolicDoc").Value) Then
            mpcaDataSolicDoc = ""
        Else

            mpcaDataSolicDoc = mvarDset.Fields("pcaDataSolicDoc").Value
        End If

        If IsDBNull(mvarDset.Fields("pcaDataRetDoc").Value) Then
            mpcaDataRetDoc = ""
        Else

            mpcaDataRetDoc = mvarDset.Fields("pcaDataRetDoc").Value
        End If

        If IsDBNull(mvarDset.Fields("pcaDataEncamExames").Value) Then
            mpcaDataEncamExames = ""
        Else

            mpcaDataEncamExames = mvarDset.Fields("pcaDataEncamExames").Value
        End If

        ' Code value read as empty text when NULL.
        If IsDBNull(mvarDset.Fields("pcaCodClinica").Value) Then
            mpcaCodClinica = ""
        Else

            mpcaCodClinica = mvarDset.Fields("pcaCodClinica").Value
        End If

        If IsDBNull(mvarDset.Fields("pcaDataChegadaPrevista").Value) Then
            mpcaDataChegadaPrevista = ""
        Else

            mpcaDataChegadaPrevista = mvarDset.Fields("pcaDataChegadaPrevista").Value
        End If

        If IsDBNull(mvarDset.Fields("pcaDataRecAso").Value) Then
            mpcaDataRecAso = ""
        Else

            mpcaDataRecAso = mvarDset.Fields("pcaDataRecAso").Value
        End If

        If IsDBNull(mvarDset.Fields("pcaDataRecAsoArea").Value) Then
            mpcaDataRecAsoArea = ""
        Else

            mpcaDataRecAsoArea = mvarDset.Fields("pcaDataRecAsoArea").Value
        End If

        If IsDBNull(mvarDset.Fields("pcaDataAdmAprovada").Value) Then
            mpcaDataAdmAprovada = ""
        Else

            mpcaDataAdmAprovada = mvarDset.Fields("pcaDataAdmAprovada").Value
        End If

        If IsDBNull(mvarDset.Fields("pcaCodBancoPgto").Value) Then
            mpcaCodBancoPgto = ""
        Else

            mpcaCodBancoPgto = mvarDset.Fields("pcaCodBancoPgto").Value
        End If

        If IsDBNull(mvarDset.Fields("pcaNroDigCCorrente").Value) Then
            mpcaNroDigCCorrente = ""
        Else

            mpcaNroDigCCorrente = mvarDset.Fields("pcaNroDigCCorrente").Value
        End If

        If IsDBNull(mvarDset.Fields("pcaObservacaoFase1").Value) Then
            mpcaObservacaoFase1 = ""
        Else

            mpcaObservacaoFase1 = mvarDset.Fields("pcaObservacaoFase1").Value
        End If

        If IsDBNull(mvarDset.Fields("pcaObservacaoFase2").Value) Then
            mpcaObservacaoFase2 = ""
        Else

            mpcaObservacaoFase2 = mvarDset.Fields("pcaObservacaoFase2").Value
        End If

        If IsDBNull(mvarDset.Fields("pcaObservacaoFase3").Value) Then
            mpcaObservacaoFase3 = ""
        Else

            mpcaObservacaoFase3 = mvarDset.Fields("pcaObservacaoFase3").Value
        End If

        If IsDBNull(mvarDset.Fields("pcaObservacaoFase4").Value) Then
            mpcaObservacaoFase4 = ""
        Else

            mpcaObservacaoFase4 = mvarDset.Fields("pcaObservacaoFase4").Value
        End If

        If IsDBNull(mvarDset.Fields("pcaObservacaoFase5").Value) Then
            mpcaObservacaoFase5 = ""
        Else

            mpcaObservacaoFase5 = mvarDset.Fields("pcaObservacaoFase5").Value
        End If

        If IsDBNull(mvarDset.Fields("pcaObservacaoFase6").Value) Then
            mpcaObservacaoFase6 = ""
        Else

            mpcaObservacaoFase6 = mvarDset.Fields("pcaObservacaoFase6").Value
        End If

        If IsDBNull(mvarDset.Fields("pcaObservacaoFase7").Value) Then
            mpcaObservacaoFase7 = ""
        Else

            mpcaObservacaoFase7 = mvarDset.Fields("pcaObservacaoFase7").Value
        End If

        If IsDBNull(mvarDset.Fields("pcaObservacaoFase8").Value) Then
            mpcaObservacaoFase8 = ""
        Else

            mpcaObservacaoFase8 = mvarDset.Fields("pcaObservacaoFase8").Value
        End If

        If IsDBNull(mvarDset.Fields("pcaObservacaoFase9").Value) Then
            mpcaObservacaoFase9 = ""
        Else

            mpcaObservacaoFase9 = mvarDset.Fields("pcaObservacaoFase9").Value
        End If

        If IsDBNull(mvarDset.Fields("pcaObservacaoFase10").Value) Then
            mpcaObservacaoFase10 = ""
        Else

            mpcaObservacaoFase10 = mvarDset.Fields("pcaObservacaoFase10").Value
        End If

        If IsDBNull(mvarDset.Fields("pcaNumeroIF").Value) Then
            mpcaNumeroIF = ""
        Else

            mpcaNumeroIF = mvarDset.Fields("pcaNumeroIF").Value
        End If

        If IsDBNull(mvarDset.Fields("pcaDataSolicCracha").Value) Then
            mpcaDataSolicCracha = ""
        Else

            mpcaDataSolicCracha = mvarDset.Fields("pcaDataSolicCracha").Value
        End If
        ' Badge flag read as 0 when NULL.
        If IsDBNull(mvarDset.Fields("pcaCracha").Value) Then
            mpcaCracha = 0
        Else
            mpcaCracha = mvarDset.Fields("pcaCracha").Value
        End If

        If IsDBNull(mvarDset.Fields("pcaAutorizDirigir").Value) Then
            mpcaAutorizDirigir = 0
        Else
            mpcaAutorizDirigir = mvarDset.Fields("pcaAutorizDirigir").Value
        End If

        If IsDBNull(mvarDset.Fields("pcaDataLibCracha").Value) Then
            mpcaDataLibCracha = ""
        Else

            mpcaDataLibCracha = mvarDset.Fields("pcaDataLibCracha").Value
        End If

        If IsDBNull(mvarDset.Fields("pcaDataEntrFuncArea").Value) Then
            mpcaDataEntrFuncArea = ""
        Else

            mpcaDataEntrFuncArea = mvarDset.Fields("pcaDataEntrFuncArea").Value
        End If

        If IsDBNull(mvarDset.Fields("pcaDataProtocoloIF").Value) Then
            mpcaDataProtocoloIF = ""
        Else

            mpcaDataProtocoloIF = mvarDset.Fields("pcaDataProtocoloIF").Value
        End If

        If IsDBNull(mvarDset.Fields("pcaDataAssinContr").Value) Then
            mpcaDataAssinContr = ""
        Else

            mpcaDataAssinContr = mvarDset.Fields("pcaDataAssinContr").Value
        End If

        ' The request notes are read from the columns with IF in their names.
        If IsDBNull(mvarDset.Fields("pcaObservacaoSolicIF1").Value) Then
            mpcaObservacaoSolic1 = ""
        Else

            mpcaObservacaoSolic1 = mvarDset.Fields("pcaObservacaoSolicIF1").Value
        End If

        If IsDBNull(mvarDset.Fields("pcaObservacaoSolicIF2").Value) Then
            mpcaObservacaoSolic2 = ""
        Else

            mpcaObservacaoSolic2 = mvarDset.Fields("pcaObservacaoSolicIF2").Value
        End If

        If IsDBNull(mvarDset.Fields("pcaObservacaoSolicIF3").Value) Then
            mpcaObservacaoSolic3 = ""
        Else

            mpcaObservacaoSolic3 = mvarDset.Fields("pcaObservacaoSolicIF3").Value
        End If

        If IsDBNull(mvarDset.Fields("pcaObservacaoSolicIF4").Value) Then
            mpcaObservacaoSolic4 = ""
        Else

            mpcaObservacaoSolic4 = mvarDset.Fields("pcaObservacaoSolicIF4").Value
        End If

        If IsDBNull(mvarDset.Fields("pcaObservacaoSolicIF5").Value) Then
            mpcaObservacaoSolic5 = ""
        Else

            mpcaObservacaoSolic5 = mvarDset.Fields("pcaObservacaoSolicIF5").Value
        End If

        If IsDBNull(mvarDset.Fields("pcaObservacaoSolicIF6").Value) Then
            mpcaObservacaoSolic6 = ""
        Else

            mpcaObservacaoSolic6 = mvarDset.Fields("pcaObservacaoSolicIF6").Value
        End If

        If IsDBNull(mvarDset.Fields("pcaObservacaoSolicIF7").Value) Then
            mpcaObservacaoSolic7 = ""
        Else

            mpcaObservacaoSolic7 = mvarDset.Fields("pcaObservacaoSolicIF7").Value
        End If

        If IsDBNull(mvarDset.Fields("pcaObservacaoSolicIF8").Value) Then
            mpcaObservacaoSolic8 = ""
        Else

            mpcaObservacaoSolic8 = mvarDset.Fields("pcaObservacaoSolicIF8").Value
        End If

        If IsDBNull(mvarDset.Fields("pcaObservacaoSolicIF9").Value) Then
            mpcaObservacaoSolic9 = ""
        Else

            mpcaObservacaoSolic9 = mvarDset.Fields("pcaObservacaoSolicIF9").Value
        End If

        If IsDBNull(mvarDset.Fields("pcaObservacaoSolicIF10").Value) Then
            mpcaObservacaoSolic10 = ""
        Else

            mpcaObservacaoSolic10 = mvarDset.Fields("pcaObservacaoSolicIF10").Value
        End If

        ' The vehicle flags are mandatory columns, read without an existence check.
        If IsDBNull(mvarDset.Fields("pcaPossuiCarro").Value) Then
            mpcaPossuiCarro = 0
        Else

            mpcaPossuiCarro = mvarDset.Fields("pcaPossuiCarro").Value
        End If
        If IsDBNull(mvarDset.Fields("pcaPossuiMoto").Value) Then
            mpcaPossuiMoto = 0
        Else

            mpcaPossuiMoto = mvarDset.Fields("pcaPossuiMoto").Value
        End If
        If IsDBNull(mvarDset.Fields("pcaExerceAtivCarro").Value) Then
            mpcaExerceAtivCarro = 0
        Else

            mpcaExerceAtivCarro = mvarDset.Fields("pcaExerceAtivCarro").Value
        End If

        If IsDBNull(mvarDset.Fields("pcaExerceAtivMoto").Value) Then
            mpcaExerceAtivMoto = 0
        Else

            mpcaExerceAtivMoto = mvarDset.Fields("pcaExerceAtivMoto").Value
        End If

        If IsDBNull(mvarDset.Fields("pcaHabRegulCarro").Value) Then
            mpcaHabRegulCarro = 0
        Else

            mpcaHabRegulCarro = mvarDset.Fields("pcaHabRegulCarro").Value
        End If

        If IsDBNull(mvarDset.Fields("pcaHabRegulMoto").Value) Then
            mpcaHabRegulMoto = 0
        Else

            mpcaHabRegulMoto = mvarDset.Fields("pcaHabRegulMoto").Value
        End If
        '-------------------
        mpcaPossuiTelefone = 0
        mpcaPossuiComputador = 0
        mpcaPossuiOutro = 0
        mpcaTxPossuiOutro = ""
        ' The four fields above are reset first, so a database without these columns gives 0 and
        ' empty text instead of values left from a previous row. The existence check runs for
        ' every row read, because naming a missing column in Fields raises an error.
        If CR_f77ExisteColunaTabela("PESSOA_CANDIDATO", "pcaPossuiTelefone") Then
            ' Each value replaces the reset 0 only when the column is not NULL.
            If Not IsDBNull(mvarDset.Fields("pcaPossuiTelefone").Value) Then
                mpcaPossuiTelefone = mvarDset.Fields("pcaPossuiTelefone").Value
            End If
            If Not IsDBNull(mvarDset.Fields("pcaPossuiComputador").Value) Then
                mpcaPossuiComputador = mvarDset.Fields("pcaPossuiComputador").Value
            End If
            If Not IsDBNull(mvarDset.Fields("pcaPossuiOutro").Value) Then
                mpcaPossuiOutro = mvarDset.Fields("pcaPossuiOutro").Value
            End If
            ' "" & Value turns a NULL into empty text.
            mpcaTxPossuiOutro = "" & mvarDset.Fields("pcaTxPossuiOutro").Value
        End If
        ' Rebuilds the text that Salva splits into four pieces. When these columns are absent,
        ' Objetivos keeps whatever it held before.
        If CR_f77ExisteColunaTabela("PESSOA_CANDIDATO", "pcaObjetivo1") Then
            ' A NULL piece adds nothing. Pieces of 250, 250, 100 characters and NULL rebuild a
            ' 600-character text, matching the split in Salva.
            mpcaObjetivos = "" & mvarDset.Fields("pcaObjetivo1").Value & _
                            "" & mvarDset.Fields("pcaObjetivo2").Value & _
                            "" & mvarDset.Fields("pcaObjetivo3").Value & _
                            "" & mvarDset.Fields("pcaObjetivo4").Value
        End If


        ' Reached only when every column was read. After an error, the handler sets 2 instead.
        mvarRetorno = 0
        Exit Sub
L0:

        ' The label says MoveDados, the same text sMoveDadosCand uses.
        CR_TrataErros(Err.Number, Err.Description, 0, "Método: MoveDados")
        ' The handler ends the sub without Resume; fields read before the error keep their new
        ' values.
        mvarRetorno = 2

        Exit Sub

    End Sub
    ''' <summary>
    ''' Reads only the three columns MontaSetCand needs. Every other field keeps its earlier value.
    ''' </summary>
    Private Sub sMoveDadosCand()
        '------------------------------------------------------------
        'Passa para as variaveis publicas da classe
        'dados lidos via DYNASET da classe
        '------------------------------------------------------------

        On Error GoTo L0
        ' Covers calls made when no list is open.
        If mvarDset Is Nothing Then
            mvarRetorno = 1
            Exit Sub
        End If
        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If

        ' Also moves CodPessoa, so BuscaChave, Salva and Exclui then act on this candidate.
        If IsDBNull(mvarDset.Fields("pcaCodPessoa").Value) Then
            mpcaCodPessoa = 0
        Else
            mpcaCodPessoa = mvarDset.Fields("pcaCodPessoa").Value
        End If

        ' A NULL registration number becomes 0.
        If IsDBNull(mvarDset.Fields("mteNroMatrExterno").Value) Then
            mmteNroMatrExterno = 0
        Else
            mmteNroMatrExterno = mvarDset.Fields("mteNroMatrExterno").Value
        End If

        ' A NULL name becomes empty text.
        If IsDBNull(mvarDset.Fields("mteNomeExtenso").Value) Then
            mmteNomeExtenso = ""
        Else
            mmteNomeExtenso = mvarDset.Fields("mteNomeExtenso").Value
        End If

        ' All three columns were read without error.
        mvarRetorno = 0
        Exit Sub
L0:

        ' Same label as sMoveDados, so the message does not tell the two loaders apart.
        CR_TrataErros(Err.Number, Err.Description, 0, "Método: MoveDados")
        mvarRetorno = 2

        Exit Sub
    End Sub

    ''' <summary>
    ''' Deletes only the PESSOA_CANDIDATO row of CodPessoa. The related tables that RemoveCandidato
    ''' clears are left untouched. Deleting a key that does not exist raises no error and still sets
    ''' Retorno to 0.
    ''' </summary>
    Public Sub Exclui()
        '------------------------------------------------------------
        Dim wSQL As String

        ' Built from scratch; only the key filter is added below.
        wSQL = ""

        ' There is no BD check. With BD unset the Execute fails and lands in L0 with Retorno 2.
        On Error GoTo L0
        '---------------------------------------------
        wSQL = "DELETE FROM PESSOA_CANDIDATO"
        wSQL = wSQL & " WHERE "
        ' Unquoted key, the same filter form as BuscaChave and the UPDATE in Salva.
        wSQL = wSQL & " pcaCodPessoa = " & CStr(mpcaCodPessoa)

        ' Runs on its own, with no transaction.
        mvarCn.Execute(wSQL, , ADODB.CommandTypeEnum.adCmdUnspecified)
        mvarRetorno = 0
L1:

        Exit Sub
L0:

        ' Reports the error; the fields keep their values.
        CR_TrataErros(Err.Number, Err.Description, 0, "Método: Exclui")
        mvarRetorno = 2

    End Sub

    ''' <summary>
    ''' Advances the recordset opened by MontaSet and loads the next row. Errors are suppressed
    ''' here. At end of data Retorno is 1; otherwise sMoveDados sets it.
    ''' </summary>
    Public Sub LeProximo()
        '------------------------------------------------------------
        'Lê próximo registro do dynaset no SERVIDOR
        '------------------------------------------------------------
        On Error Resume Next
        ' Without an open recordset there is nothing to advance, and Retorno becomes 1.
        If mvarDset Is Nothing Then
            mvarRetorno = 1
            Exit Sub
        End If
        ' Under Resume Next, a MoveNext that fails, for example past EOF, is skipped and the EOF
        ' test below decides.
        mvarDset.MoveNext()
        ' The recordset stays open after EOF until the next MontaSet, MontaSetCand or Dispose.
        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If
        ' sMoveDados has its own handler, so errors while reading fields set Retorno 2 there.
        Call sMoveDados()

    End Sub
    ''' <summary>
    ''' Same as LeProximo for the list opened by MontaSetCand. Only the three fields read by
    ''' sMoveDadosCand change.
    ''' </summary>
    Public Sub LeProximoCand()
        '------------------------------------------------------------
        'Lê próximo registro do dynaset no SERVIDOR
        '------------------------------------------------------------
        On Error Resume Next
        ' Same guard as LeProximo.
        If mvarDset Is Nothing Then
            mvarRetorno = 1
            Exit Sub
        End If
        ' Advances the list opened by MontaSetCand, ordered by name.
        mvarDset.MoveNext()
        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If
        ' Loads only the three list fields.
        Call sMoveDadosCand()

    End Sub

    Private Sub Class_Initialize_VB6()
        '------------------------------------------------------------
        'Procedimentos de inicialização da classe
        'Executado apenas uma vez
        '------------------------------------------------------------


    End Sub

    ''' <summary>
    ''' Closes the recordset but not the connection given through BD, which belongs to the caller.
    ''' On Error Resume Next covers a recordset that is already closed.
    ''' </summary>
    Private Sub Class_Terminate_VB6()
        '------------------------------------------------------------
        'Procedimentos de término da classe
        'Executado apenas uma vez
        '------------------------------------------------------------

        On Error Resume Next
        ' Closes only when a recordset is held. Resume Next covers a Close on one that is already
        ' closed.
        If mvarDset Is Nothing = False Then
            mvarDset.Close()
        End If
        ' Setting Nothing makes a second Dispose find nothing to close.
        mvarDset = Nothing

    End Sub


    ' initialise instance variables
    Public Sub New()
        MyBase.New()
        Class_Initialize_VB6()
    End Sub
    ''' <summary>
    ''' Calling Dispose is what closes the open recordset. The disposing flag is not consulted.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Passes True, though the overload below closes the recordset either way.
        Dispose(True)
        ' Tells the runtime not to run a finalizer for this instance once Dispose has run.
        GC.SuppressFinalize(Me)
    End Sub

    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' Closes the recordset through Class_Terminate_VB6. The BD connection stays open for its
        ' owner.
        Class_Terminate_VB6()
    End Sub


End Class
