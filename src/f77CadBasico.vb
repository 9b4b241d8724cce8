Imports System.Management
Imports VBLibrary

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Friend Class f77CadBasico

    Inherits VBLibrary.VB6Form

#Region "Variáveis"

    'Seleções
    Private oTpPess As o77TipoPessoa
    ''' <summary>
    ''' Starts as Nothing. It stays that way until an instance is assigned, so any member access
    ''' before then raises a NullReferenceException.
    ''' </summary>
    Private oPessoaDefic As o76PessoaDefic
    Private sCodTipoApar As String

    Private fPessoaFisica As Boolean
    Private fCadastroNormal As Boolean

    ''' <summary>
    ''' Starts at 0 on a new form, like the other Integer fields in this group. It keeps that
    ''' value until code assigns it.
    ''' </summary>
    Private lCodPessoa As Integer
    ''' <summary>
    ''' A separate field from lCodPessoa. Changing one never changes the other.
    ''' </summary>
    Private lCodPessoaSuperv As Integer
    Private lMatricula As Integer
    ''' <summary>
    ''' Starts as Nothing rather than an empty string. A test against "" with = still matches it
    ''' in Visual Basic, but calling a String method on it raises an error.
    ''' </summary>
    Private sCodAgrupMatr As String

    Private sCodEspAgrupMatr As String
    Private sNomePessoa As String
    ''' <summary>
    ''' Declared Short, so it holds only -32768 to 32767.
    ''' </summary>
    Private iCandidato As Short
    Private sTipoPessoa As String
    Private sDenomTpPessoa As String

    ''' <summary>
    ''' Declared Short, so it holds at most 32767. Assigning a larger number raises an overflow
    ''' error.
    ''' </summary>
    Private iNroFilial As Short
    Private sSenha As String

    'Dados de Controle da Janela
    Private iModoEdicao As Short

    'Flags de controle
    Private lfLoading As Boolean

    'Variaveis de Auxilio
    Private sFormat As String  'Sets format of date
    ''' <summary>
    ''' These mask and format strings all start as Nothing. They hold whatever value they were
    ''' last given until something reassigns them.
    ''' </summary>
    Private CgcMask As String
    Private CeiMask As String
    Private CpfMask As String
    Private InscrEstmask As String
    Private InscrMunmask As String
    Private DocIdentmask As String
    Private NroPismask As String
    Private CodMnIBGEmask As String
    Private CodMnIBGEformat As String
    ''' <summary>
    ''' Starts False on every new instance of the form.
    ''' </summary>
    Private AltNome As Boolean
    Private lsUsrPrivInd As String
    ''' <summary>
    ''' Starts False, and it is not reset on its own. Once set, it keeps its value for the life
    ''' of this form instance unless code sets it back.
    ''' </summary>
    Private AlterouSenha As Boolean

    'Controle para gerar a matricula automatica
    Private fMatriculaGerada As Boolean
    ''' <summary>
    ''' A separate flag from fMatriculaGerada above. Setting one leaves the other as it was.
    ''' </summary>
    Private fAdmissao As Boolean

    'Controle de Formulários abertos
    Private fCadFuncAberto As Boolean
    ''' <summary>
    ''' All of these open-window flags start False, so on a fresh form none of the related
    ''' windows counts as open. Each flag is a separate field from its form reference below, so
    ''' a flag and its form can disagree unless both are updated together.
    ''' </summary>
    Private fCadExtAberto As Boolean
    Private fCadDocAberto As Boolean
    Private fCadFoto As Boolean
    Private fCadCandAberto As Boolean
    Private fCadDependAberto As Boolean
    Private fCadAdmisAberto As Boolean
    Private fCadPreferAberto As Boolean

    'Controle do form de Cadastro de Funcionais

    'Controle do form de Cadastro de Extensão

    'Controle do form de Cadastro de Documentos

    'Controle do form de Cadastro de Candidato

    'Controle do form de Cadastro de Dependentes

    'Controle do form de Cadastro de Interesses

    'Controle do form de Cadastro de Preferências Relacionamento

    'Controle do form de Impressão de Dados Pessoais

    'Controle do form de fotos

    'Controle do form de Cadastro de Histórico de Substituição
    Private oHistSubs As oHist_Substituicao
    ''' <summary>
    ''' Starts at 0 until assigned. It is a separate field from lCodPessoa and lCodPessoaSuperv.
    ''' </summary>
    Private lCodPesDemHist As Integer
    ''' <summary>
    ''' Starts False on every new instance of the form.
    ''' </summary>
    Private fHistSubs As Boolean

    Private oExtensao As o76EstrutExtCadastro

    ''' <summary>
    ''' This is the only Public non-control field here. Other code in the same assembly can
    ''' change it at any time, because the Friend class limits how far Public reaches.
    ''' </summary>
    Public iNenhumColab As Short
    Private RegIdentCivilmask As String
    Private RegIdentCivilFormat As String
    ''' <summary>
    ''' Declared Short, so it holds only -32768 to 32767.
    ''' </summary>
    Private iMunicipioCorreios As Short

    ''' <summary>
    ''' These are separate from mNroRequisicao and mReqNroVaga below. Keeping one pair current
    ''' does not update the other pair.
    ''' </summary>
    Private lNroRequisicao As Integer
    Private lNroVaga As Integer
    ''' <summary>
    ''' Declared Short, so a count above 32767 raises an overflow error when it is assigned.
    ''' </summary>
    Private lNroRequisicoes As Short
    ''' <summary>
    ''' Declared Short, so a count above 32767 raises an overflow error when it is assigned.
    ''' </summary>
    Private lNroProcessos As Short
    Private sCodProcesso As String
    ''' <summary>
    ''' A form-level field, so its value carries over from one call to the next. Code that reads
    ''' it must first set it in the same flow, or it sees the last value left by an earlier
    ''' call.
    ''' </summary>
    Private bRet As Boolean
    ''' <summary>
    ''' Also form-level, so it keeps the last message set until it is overwritten. Before the
    ''' first assignment it is Nothing.
    ''' </summary>
    Private sMsg As String
    Private bDadosCadTrilha As Boolean

    ''' <summary>
    ''' Declared Short, so it holds only -32768 to 32767.
    ''' </summary>
    Private iMobilityId As Short
    ''' <summary>
    ''' These dates are kept as strings, not as Date values. If two of them are compared or
    ''' sorted, the result follows character order, not calendar order. An empty or Nothing
    ''' value is not a date.
    ''' </summary>
    Private dtMobilityInicio As String
    Private dtMobilityFinal As String
    Private sMobilityJob As String
    Private sMobilityPrograma As String
    Private sMobilityHome As String
    Private dtMobilityProgr1 As String
    Private dtMobilityProgr2 As String
    ''' <summary>
    ''' Plain text fields that start as Nothing. No format is enforced by their declaration.
    ''' </summary>
    Private sMobilityEmailHome As String
    Private sMobilityGpid As String
    Private sMobilitySapid As String
    Private sMobilityEscaninho As String

    ''' <summary>
    ''' Kept as a number, apart from the chkAcessaPortal box. Ticking or clearing the box does
    ''' not change this field unless code copies the state across.
    ''' </summary>
    Private iAcessaPortal As Short
    ''' <summary>
    ''' Kept as a number, apart from the chkAcessaPontoWeb box. The two stay in step only when
    ''' code copies one into the other.
    ''' </summary>
    Private iAcessaPontoWeb As Short
    ''' <summary>
    ''' Starts False on every new instance of the form.
    ''' </summary>
    Private bContatoEmerg As Boolean

    ''' <summary>
    ''' Declared Short, so it holds only -32768 to 32767. It starts at 0.
    ''' </summary>
    Private mUtilObrigReqPessoal As Short

    ''' <summary>
    ''' These fields hold a second, independent copy of the request and vacancy values. They are
    ''' separate from lNroRequisicao and lNroVaga, so the two sets can differ.
    ''' </summary>
    Private mReqVagaCodLotacao As String
    Private mReqVagaCodCargo As String
    Private mReqNroVaga As Integer
    Private mReqTipoPessoa As String
    ''' <summary>
    ''' Separate from lNroRequisicao, even though both hold a request number.
    ''' </summary>
    Private mNroRequisicao As Integer

    ''' <summary>
    ''' Each dependent-related object starts as Nothing until assigned.
    ''' </summary>
    Private oDep As o76Dependente
    Private oDepSF As o76DependSalFam
    Private oDepVacin As o76DependVacina

    ''' <summary>
    ''' Starts as Nothing.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These control-array fields are Nothing until assigned. Indexing one before then raises a
    ''' NullReferenceException. They are declared apart from the numbered control fields below,
    ''' so a control is reachable by index only once it has been put into its array.
    ''' </summary>
    Public txCampo As VB6ControlArray(Of VBLibrary.VB6TextBox)
    Public cmdPlist As VB6ControlArray(Of VB6CommandButton)
    Public opOpc As VB6ControlArray(Of VB6OptionButton)
    Public txeCampo As VB6ControlArray(Of VB6MaskEdBox)
    Public chkOpc As VB6ControlArray(Of VB6CheckBox)
    Public Frame1 As VB6ControlArray(Of VB6Frame)
    Public Label3 As VB6ControlArray(Of VBLibrary.VB6Label)
    Public optLogin As VB6ControlArray(Of VB6OptionButton)
    Public Label24 As VB6ControlArray(Of VBLibrary.VB6Label)
    Public opTpVistoOrc As VB6ControlArray(Of VB6OptionButton)
    Public opTmpResid As VB6ControlArray(Of VB6OptionButton)
    Public Line1 As VB6ControlArray(Of VB6Line)
    Public Label29 As VB6ControlArray(Of VBLibrary.VB6Label)
    Public opAprovacao As VB6ControlArray(Of VB6OptionButton)
    ''' <summary>
    ''' Holds option buttons, not check boxes, despite the prefix.
    ''' </summary>
    Public chkAcColab As VB6ControlArray(Of VB6OptionButton)
    Public cmdSubst As VB6ControlArray(Of VB6CommandButton)
    Public lblraca As VB6ControlArray(Of VBLibrary.VB6Label)

#End Region 'Variáveis

End Class
