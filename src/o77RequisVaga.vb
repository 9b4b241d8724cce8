Option Strict Off
Option Explicit On

''' <summary>
''' One staff requisition (CES_QL_REQUISICAO_PESSOAL) as o77CadRequisVaga loads and saves it:
''' the vacancy asked for, who asked and approved, the pay offered and the selection process it feeds.
''' </summary>
Friend Class o77RequisVaga

    ''' <summary>
    ''' The company code is a String that starts as "", like every String field of this class, so a
    ''' getter returns "" and never Nothing before a value is set.
    ''' </summary>
    Private mCodEmpresa As String = ""
    ''' <summary>
    ''' The requisition number is 0 until it is set. This class never assigns or checks it, so any
    ''' numbering comes from whoever fills the object.
    ''' </summary>
    Private mNroRequisicao As Integer
    ''' <summary>
    ''' The inclusion date is kept as text. This class does no parsing or format check, so the
    ''' getter returns exactly the last string set, or "" on a new object.
    ''' </summary>
    Private mDataInclusao As String = ""
    ''' <summary>
    ''' The requisition kind is a Short code. A new object reads 0, which is the value of
    ''' crTipoRequisicao.crSubstituicao and of ENUM_REQREQ_SUBSTITUICAO below.
    ''' </summary>
    Private mTipoRequisicao As Short
    ''' <summary>
    ''' The replacement kind defaults to 0, the value of crTipoSubstituicao.crDesligamento. Nothing
    ''' here ties it to TipoRequisicao, so it keeps whatever was set even when the requisition is
    ''' not a replacement.
    ''' </summary>
    Private mTipoSubstituicao As Short
    ''' <summary>
    ''' The code of the replaced person is 0 until set; this class does not clear it when
    ''' TipoRequisicao changes.
    ''' </summary>
    Private mCodPessoaSubstituido As Integer
    ''' <summary>
    ''' The justification is held as four separate strings, 1 to 4. This class neither joins them
    ''' nor limits their length, so the caller splits and reassembles any long text.
    ''' </summary>
    Private mJustificativa1 As String = ""
    Private mJustificativa2 As String = ""
    Private mJustificativa3 As String = ""
    Private mJustificativa4 As String = ""
    ''' <summary>
    ''' NroVaga is a Short that starts at 0; no lower or upper bound is enforced here.
    ''' </summary>
    Private mNroVaga As Short
    ''' <summary>
    ''' The origin defaults to 0, the value of crOrigemRequisicao.crDeptoRecursosHumanos and of
    ''' ENUM_REQORIGEM_RH.
    ''' </summary>
    Private mOrigemRequisicao As Short
    Private mCodRequisitante As Integer
    ''' <summary>
    ''' Unlike the other codes, the shift's default of 0 matches no crEnumPeriodo member, because
    ''' that enum starts at 1 (crDiurno) and 2 (crNoturno). An unset shift can therefore be told
    ''' apart from a chosen one.
    ''' </summary>
    Private mTurno As Short
    ''' <summary>
    ''' TipoSalario is text and Salario is a Double. The class keeps them independent and checks
    ''' nothing about how one relates to the other.
    ''' </summary>
    Private mTipoSalario As String = ""
    ''' <summary>
    ''' The pay is stored exactly as set, with no rounding or sign check.
    ''' </summary>
    Private mSalario As Double
    Private mCodHorario As String = ""
    ''' <summary>
    ''' The requester's observation is split over four strings, in the same way as the
    ''' justification.
    ''' </summary>
    Private mObservacaoRequis1 As String = ""
    Private mObservacaoRequis2 As String = ""
    Private mObservacaoRequis3 As String = ""
    Private mObservacaoRequis4 As String = ""
    ''' <summary>
    ''' The approver code and DataAprovacao stay 0 and "" until set. This class does not relate them
    ''' to Situacao.
    ''' </summary>
    Private mCodAprovador As Integer
    Private mDataAprovacao As String = ""
    Private mObservacaoAprov1 As String = ""
    Private mObservacaoAprov2 As String = ""
    Private mObservacaoAprov3 As String = ""
    Private mObservacaoAprov4 As String = ""
    ''' <summary>
    ''' The selection process is identified here by two strings, a company code and a process code,
    ''' which the class stores side by side without checking them.
    ''' </summary>
    Private mCodEmpProcSeletivo As String = ""
    Private mCodProcSeletivo As String = ""
    ''' <summary>
    ''' The situation defaults to 0, which equals ENUM_REQSIT_ABERTA in M_RequisVaga.
    ''' </summary>
    Private mSituacao As Short
    ''' <summary>
    ''' CodRequisitado is an Integer code that reads 0 until set, like the other person codes here.
    ''' </summary>
    Private mCodRequisitado As Integer
    Private mTipoContrato As String = ""
    Private mMotivoContrato As String = ""
    ''' <summary>
    ''' CodRecebimento, CodBancoPagamento and the contract fields are free text; the class validates
    ''' none of them.
    ''' </summary>
    Private mCodRecebimento As String = ""
    Private mCodBancoPagamento As String = ""
    ''' <summary>
    ''' The admission date is text like the other dates, so any conversion to a date happens outside
    ''' this class.
    ''' </summary>
    Private mDataAdmissao As String = ""

    ''' <summary>
    ''' Each getter assigns the property name, which in VB sets the value returned; the setter
    ''' stores the value with no check.
    ''' </summary>
    Public Property CodEmpresa() As String
        Get
            CodEmpresa = mCodEmpresa
        End Get
        Set(ByVal pValue As String)
            mCodEmpresa = pValue
        End Set
    End Property

    Public Property NroRequisicao() As Integer
        Get
            NroRequisicao = mNroRequisicao
        End Get
        Set(ByVal pValue As Integer)
            mNroRequisicao = pValue
        End Set
    End Property

    Public Property DataInclusao() As String
        Get
            DataInclusao = mDataInclusao
        End Get
        Set(ByVal pValue As String)
            mDataInclusao = pValue
        End Set
    End Property

    Public Property TipoRequisicao() As Short
        Get
            TipoRequisicao = mTipoRequisicao
        End Get
        Set(ByVal pValue As Short)
            mTipoRequisicao = pValue
        End Set
    End Property

    Public Property TipoSubstituicao() As Short
        Get
            TipoSubstituicao = mTipoSubstituicao
        End Get
        Set(ByVal pValue As Short)
            mTipoSubstituicao = pValue
        End Set
    End Property

    Public Property CodPessoaSubstituido() As Integer
        Get
            CodPessoaSubstituido = mCodPessoaSubstituido
        End Get
        Set(ByVal pValue As Integer)
            mCodPessoaSubstituido = pValue
        End Set
    End Property

    Public Property Justificativa1() As String
        Get
            Justificativa1 = mJustificativa1
        End Get
        Set(ByVal pValue As String)
            mJustificativa1 = pValue
        End Set
    End Property

    Public Property Justificativa2() As String
        Get
            Justificativa2 = mJustificativa2
        End Get
        Set(ByVal pValue As String)
            mJustificativa2 = pValue
        End Set
    End Property

    Public Property Justificativa3() As String
        Get
            Justificativa3 = mJustificativa3
        End Get
        Set(ByVal pValue As String)
            mJustificativa3 = pValue
        End Set
    End Property

    Public Property Justificativa4() As String
        Get
            Justificativa4 = mJustificativa4
        End Get
        Set(ByVal pValue As String)
            mJustificativa4 = pValue
        End Set
    End Property

    Public Property NroVaga() As Short
        Get
            NroVaga = mNroVaga
        End Get
        Set(ByVal pValue As Short)
            mNroVaga = pValue
        End Set
    End Property

    Public Property OrigemRequisicao() As Short
        Get
            OrigemRequisicao = mOrigemRequisicao
        End Get
        Set(ByVal pValue As Short)
            mOrigemRequisicao = pValue
        End Set
    End Property

    Public Property CodRequisitante() As Integer
        Get
            CodRequisitante = mCodRequisitante
        End Get
        Set(ByVal pValue As Integer)
            mCodRequisitante = pValue
        End Set
    End Property

    Public Property Turno() As Short
        Get
            Turno = mTurno
        End Get
        Set(ByVal pValue As Short)
            mTurno = pValue
        End Set
    End Property

    Public Property TipoSalario() As String
        Get
            TipoSalario = mTipoSalario
        End Get
        Set(ByVal pValue As String)
            mTipoSalario = pValue
        End Set
    End Property

    ''' <summary>
    ''' Salario is a plain pass-through, so a negative or zero value is kept as given.
    ''' </summary>
    Public Property Salario() As Double
        Get
            Salario = mSalario
        End Get
        Set(ByVal pValue As Double)
            mSalario = pValue
        End Set
    End Property

    Public Property CodHorario() As String
        Get
            CodHorario = mCodHorario
        End Get
        Set(ByVal pValue As String)
            mCodHorario = pValue
        End Set
    End Property

    Public Property ObservacaoRequis1() As String
        Get
            ObservacaoRequis1 = mObservacaoRequis1
        End Get
        Set(ByVal pValue As String)
            mObservacaoRequis1 = pValue
        End Set
    End Property

    Public Property ObservacaoRequis2() As String
        Get
            ObservacaoRequis2 = mObservacaoRequis2
        End Get
        Set(ByVal pValue As String)
            mObservacaoRequis2 = pValue
        End Set
    End Property

    Public Property ObservacaoRequis3() As String
        Get
            ObservacaoRequis3 = mObservacaoRequis3
        End Get
        Set(ByVal pValue As String)
            mObservacaoRequis3 = pValue
        End Set
    End Property

    Public Property ObservacaoRequis4() As String
        Get
            ObservacaoRequis4 = mObservacaoRequis4
        End Get
        Set(ByVal pValue As String)
            mObservacaoRequis4 = pValue
        End Set
    End Property

    Public Property CodAprovador() As Integer
        Get
            CodAprovador = mCodAprovador
        End Get
        Set(ByVal pValue As Integer)
            mCodAprovador = pValue
        End Set
    End Property

    Public Property DataAprovacao() As String
        Get
            DataAprovacao = mDataAprovacao
        End Get
        Set(ByVal pValue As String)
            mDataAprovacao = pValue
        End Set
    End Property

    Public Property ObservacaoAprov1() As String
        Get
            ObservacaoAprov1 = mObservacaoAprov1
        End Get
        Set(ByVal pValue As String)
            mObservacaoAprov1 = pValue
        End Set
    End Property

    Public Property ObservacaoAprov2() As String
        Get
            ObservacaoAprov2 = mObservacaoAprov2
        End Get
        Set(ByVal pValue As String)
            mObservacaoAprov2 = pValue
        End Set
    End Property

    Public Property ObservacaoAprov3() As String
        Get
            ObservacaoAprov3 = mObservacaoAprov3
        End Get
        Set(ByVal pValue As String)
            mObservacaoAprov3 = pValue
        End Set
    End Property

    Public Property ObservacaoAprov4() As String
        Get
            ObservacaoAprov4 = mObservacaoAprov4
        End Get
        Set(ByVal pValue As String)
            mObservacaoAprov4 = pValue
        End Set
    End Property

    Public Property CodEmpProcSeletivo() As String
        Get
            CodEmpProcSeletivo = mCodEmpProcSeletivo
        End Get
        Set(ByVal pValue As String)
            mCodEmpProcSeletivo = pValue
        End Set
    End Property

    Public Property CodProcSeletivo() As String
        Get
            CodProcSeletivo = mCodProcSeletivo
        End Get
        Set(ByVal pValue As String)
            mCodProcSeletivo = pValue
        End Set
    End Property

    ''' <summary>
    ''' Situacao accepts any Short, including values outside the 0 to 5 constants of M_RequisVaga.
    ''' </summary>
    Public Property Situacao() As Short
        Get
            Situacao = mSituacao
        End Get
        Set(ByVal pValue As Short)
            mSituacao = pValue
        End Set
    End Property

    Public Property CodRequisitado() As Integer
        Get
            CodRequisitado = mCodRequisitado
        End Get
        Set(ByVal pValue As Integer)
            mCodRequisitado = pValue
        End Set
    End Property

    Public Property TipoContrato() As String
        Get
            TipoContrato = mTipoContrato
        End Get
        Set(ByVal pValue As String)
            mTipoContrato = pValue
        End Set
    End Property

    Public Property MotivoContrato() As String
        Get
            MotivoContrato = mMotivoContrato
        End Get
        Set(ByVal pValue As String)
            mMotivoContrato = pValue
        End Set
    End Property

    Public Property CodRecebimento() As String
        Get
            CodRecebimento = mCodRecebimento
        End Get
        Set(ByVal pValue As String)
            mCodRecebimento = pValue
        End Set
    End Property

    Public Property CodBancoPagamento() As String
        Get
            CodBancoPagamento = mCodBancoPagamento
        End Get
        Set(ByVal pValue As String)
            mCodBancoPagamento = pValue
        End Set
    End Property

    Public Property DataAdmissao() As String
        Get
            DataAdmissao = mDataAdmissao
        End Get
        Set(ByVal pValue As String)
            mDataAdmissao = pValue
        End Set
    End Property

End Class

''' <summary>Kind of requisition: replacing someone or a headcount increase.</summary>
Friend Enum crTipoRequisicao
    ''' <summary>
    ''' Being 0, this member is what an unassigned TipoRequisicao already holds.
    ''' </summary>
    crSubstituicao = 0
    crAumentoQuadro = 1
End Enum

''' <summary>Why the replaced person left the post: dismissal or internal move.</summary>
Friend Enum crTipoSubstituicao
    crDesligamento = 0
    crMovimentoInterno = 1
End Enum

''' <summary>Who raised the requisition: HR, a manager on the portal, or a subordinate on the portal.</summary>
Friend Enum crOrigemRequisicao
    crDeptoRecursosHumanos = 0
    crGestorViaPortal = 1
    crSubordViaPortal = 2
End Enum

''' <summary>Shift of the vacancy (Turno).</summary>
Friend Enum crEnumPeriodo
    ''' <summary>
    ''' The numbering starts at 1, which leaves 0 free to mean that no shift was set.
    ''' </summary>
    crDiurno = 1
    crNoturno = 2
End Enum

''' <summary>
''' The requisition codes as the selection-process screens name them: the type, the replacement kind,
''' the origin, and the situation (0 open, 1 approved, 2 in selection, 3 filled, 4 not approved,
''' 5 cancelled, the order of the requisition screen's list).
''' </summary>
Friend Module M_RequisVaga
    ''' <summary>
    ''' Assigning an enum member to a Short constant converts it at compile time. The constant is 0,
    ''' so it compares directly with the Short fields of o77RequisVaga.
    ''' </summary>
    Friend Const ENUM_REQREQ_SUBSTITUICAO As Short = crTipoRequisicao.crSubstituicao
    Friend Const ENUM_SUBSTITUICAO_DESLIGAMENTO As Short = crTipoSubstituicao.crDesligamento
    Friend Const ENUM_REQORIGEM_RH As Short = crOrigemRequisicao.crDeptoRecursosHumanos
    ''' <summary>
    ''' The situation values are plain literals rather than an enum. They run from 0 to 5 in steps
    ''' of one.
    ''' </summary>
    Friend Const ENUM_REQSIT_ABERTA As Short = 0
    Friend Const ENUM_REQSIT_APROVADA As Short = 1
    Friend Const ENUM_REQSIT_EM_SELECAO As Short = 2
    Friend Const ENUM_REQSIT_PREENCHIDA As Short = 3
    Friend Const ENUM_REQSIT_NAO_APROVADA As Short = 4
    Friend Const ENUM_REQSIT_CANCELADA As Short = 5
End Module
