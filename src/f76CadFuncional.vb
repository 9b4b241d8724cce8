' Declares, for a form derived from VBLibrary.VB6Form, the private state it keeps between calls
' and the public control arrays its designer layout fills. Fields are grouped under comments by
' concern: control flags, masks, contract control, requisition and vacancy control, and e-Social
' choices. Two public events, Fechado and AprovaAdmissao, let outside code react to the form.
' iCandidato is the only public member that is neither an event nor a control array.
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class f76CadFuncional
    Inherits VBLibrary.VB6Form
    ''' <summary>
    ''' A Dim at class level makes this a private field. As an enum field it starts at the numeric
    ''' value 0, whether or not CRHstSal80.crEnumHSTipoRetorno names that value.
    ''' </summary>
    Dim iGeraHist As CRHstSal80.crEnumHSTipoRetorno
    ''' <summary>
    ''' Declared without bounds, so the array is Nothing until it is sized with ReDim or assigned.
    ''' Indexing it before then throws a NullReferenceException.
    ''' </summary>
    Dim vetPrazoCnt() As Object

    'Flags de controle
    Private mPessoaFisica As Boolean
    Private mCadastroNormal As Boolean
    Private mCodPessoa As Integer
    Private mMatricula As Integer
    ''' <summary>
    ''' Typed Short, so it holds only -32768 to 32767, a narrower range than the Integer fields
    ''' around it.
    ''' </summary>
    Private mCandidato As Short
    Private mNroFilial As Short
    Private mAprovacaoFinal As Boolean
    Private lfLoading As Boolean
    Private lCodPessoa As Integer
    Private lCodPessoaSup As Integer
    Private lCodPessoaSupAux As Integer
    ''' <summary>
    ''' Typed Object, so it starts as Nothing and can hold any boxed value rather than only a date.
    ''' </summary>
    Private dtResAnt As Object
    Private iModoEdicao As Short
    Private lsCodLotac As String
    Private lsUsrPrivInd As String
    Private sCodCargo As String
    Private nLimValorHora As Double

    'Mascara da Lotacao no Posicionador
    Private sFormat As String
    Private LotacMask As String
    Private CtaCorrmask As String
    Private CtaFGTSmask As String

    Private sCodGrupoHor As String

    'Controle do Contrato
    Private lfTemMltCont As Boolean
    Private llNroMltCOnt As Integer

    Private sCodGrupo As String
    Private sCodClasse As String
    Private sCodTabela As String
    ''' <summary>
    ''' Like dtResAnt, this starts as Nothing and not as a Date default.
    ''' </summary>
    Private dDataVigencia As Object
    Private iNroNivel As Short
    Private sCodSindicato As String
    ''' <summary>
    ''' Public, unlike the private mCandidato above, so code outside the form can read or set it
    ''' directly.
    ''' </summary>
    Public iCandidato As Short

    ''' <summary>
    ''' Outside code subscribes with AddHandler or WithEvents. The handler signature comes from
    ''' FechadoEventHandler.
    ''' </summary>
    Public Event Fechado As FechadoEventHandler
    ''' <summary>
    ''' In VB.NET the trailing As String applies to every name in the list, so all four are String
    ''' fields that start as Nothing.
    ''' </summary>
    Dim sCodEmp, P_EmpBenef_T, P_EmpCargo_T, P_EmpHorar_T As String
    ''' <summary>
    ''' Both names are String for the same reason.
    ''' </summary>
    Dim P_EmpLotac_T, P_EmpCCusto_T As String
    Dim sVincMultplGRupoCargo As String
    Dim sCodGrupoCad As String
    Dim lfVerificaSalNovo As Boolean

    Dim bExRegPrelim As Boolean
    Dim bVincLotacGps As Boolean
    Dim bVincLotacTime As Boolean
    Dim bVincLotacMDO As Boolean
    Dim bVincLotacCCusto As Boolean

    Dim RtgDecimal As Boolean

    'Objetos

    Dim ExibeHorario As Boolean
    Dim o77CST_PESSOA_CPM As o77CST_PESSOA_CPM

    'Controle de obrigatoriedade de requisicao e vinculo com plano de carreiras (nao permite exceder quadro de vagas)
    Private mUtilObrigReqPessoal As Short
    Private mNroRequisicao As Integer
    Private mReqNroVaga As Integer
    Private mMovPessVincQdrVagas As Short
    Private bAltInfPrev As Boolean
    Private bAltInfHor As Boolean
    Private bAltInfSind As Boolean
    Private bExisteTabEstrChefia As Boolean
    Private idAltSuperv As Short

    Private oVincTransf As o77CstVincTrasnf

    Dim bExisteComplCAGED As Boolean
    ''' <summary>
    ''' Both names are Integer fields that start at 0.
    ''' </summary>
    Dim lCodSecr1, lCodSecr2 As Integer
    Dim lPossuiCarro As Short
    Dim lValorReembolsoCarro As Double
    Dim bDadosCadTrilha As Boolean

    '' QUESTOES DO E-SOCIAL
    Dim idESMatrESocial4 As Boolean
    Dim iTipoEmpresaAprendiz As Short
    Dim iTipoEmpresaTemporario As Short
    Dim iTipoInclusaoContrato As Short
    Dim iTipoPlano As Short
    Dim fload As Short

    'PA-I48131 - Verificar se a admissão será aprovada automaticamente
    Private mAprovaAdmissaoAuto As Boolean
    ''' <summary>
    ''' Raised with RaiseEvent using the parameters of AprovaAdmissaoEventHandler. Raising it with
    ''' no handler attached does nothing.
    ''' </summary>
    Public Event AprovaAdmissao As AprovaAdmissaoEventHandler

    'I-49829 - Indica se e uma carga de funcionario ou alteracao carga de funcionario (ao abrir e fechar com alteracao, ja retorna os dados para gerar os eventos)
    Dim bStepVariavel As Boolean
    '' 26/09/2013 - verifica se o enquadramento é ou nao manual
    Dim bEnquadraNivel As Boolean

#Region "Windows Form Designer generated code "
    'Required by the Windows Form Designer

    Public Label52 As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)
    ''' <summary>
    ''' Each VB6ControlArray groups controls of one type so code can reach them by index instead of
    ''' one field per control.
    ''' </summary>
    Public cmdPlist As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
    Public Label12 As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)
    Public chkOpc As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CheckBox)
    Public Frame1 As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Frame)
    Public OptionPlano As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public txCampo As VBLibrary.VB6ControlArray(Of VBLibrary.VB6TextBox)
    Public opNRESindNIF As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public opESNatAtividade As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public opTpRegPrev As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public opEStpRegimeJor As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public txeCampo As VBLibrary.VB6ControlArray(Of VBLibrary.VB6MaskEdBox)
    Public opPossuiCarro As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public Label8 As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)
    Public opTpEmpEmpregAnt As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public opTpEmpSindical As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public opTpEmpAprendiz As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public OptionTPI As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public opTpEmpTemporario As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public opmotivoContratacao As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public opReinPagtoJuizo As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public opESESNivEstagio As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public opESESNatEstagio As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public opESInfoOnusCedente As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public opESTpRegimeTrab As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public Label29 As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)
    Public opOpc As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public lblCPMDesc As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)
    Public lblCmp As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)
    Public Label4 As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)
    Public Label17 As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)
    Public opTpRegTrab As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public Label24 As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)

#End Region
End Class
