Imports ADODB
Imports CRCfgMgr80.cCfgMgr
Imports VB = Microsoft.VisualBasic
Imports CRCnxMgr80.cCnxMgr
Imports CRSql80.cSql
Imports VBLibrary

Partial Friend Class sCadBasico
    Inherits VB6Form

    ' nome da tabela
    Dim tabela As String = ""
    ''' <summary>
    ''' Filled by sMontaSql, and each call replaces it completely.
    ''' </summary>
    Dim Sql As String = ""

    ''' <summary>
    ''' An upper bound of 21 gives 22 elements, 0 to 21. txeCampo holds 21 masked boxes, at indices
    ''' 0 to 20.
    ''' </summary>
    Dim lfloadingMsk(21) As Short

    ' OBS: UTILIZAREI A DEFINIÇÃO DO MODELO 3
    '      POIS DESEJO UM CADASTRO MUITO RÁPIDO ESCALONADO EM VÁRIAS JANELAS
    '      E TROCA DE VALORES

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' tudo formatado
    Dim CgcFormat As String = ""    ' tipo formatação do CNPJ
    ''' <summary>
    ''' Each format and mask pair starts empty. Until values are assigned, no formatting applies to
    ''' CNPJ, CEI, CPF, state or municipal registration, identity document or PIS numbers.
    ''' </summary>
    Dim CgcMask As String = ""      ' mascara de formatação
    Dim CEIFormat As String = ""    ' tipo formatação do CEI
    Dim CeiMask As String = ""      ' mascara de formatação
    Dim CPFFormat As String = ""    ' tipo formatação do CPF
    Dim CpfMask As String = ""      ' mascara de formatação
    Dim InscrEstFormat As String = ""    ' tipo formatação de inscrição estadual
    Dim InscrEstmask As String = ""      ' mascara de formatação
    Dim InscrMunFormat As String = ""    ' tipo formatação de inscrição municipal
    Dim InscrMunmask As String = ""      ' mascara de formatação
    Dim DocIdentFormat As String = ""    ' tipo formatação de inscrição 
    Dim DocIdentmask As String = ""      ' mascara de formatação
    Dim NroPisFormat As String = ""    ' tipo formatação de inscrição 
    Dim NroPismask As String = ""      ' mascara de formatação

    Dim lsUsrPrivInd As String = "" ' VAR PARA USAR O INDICADOR DE USUARIOS QUE ASSINARAM O TERMO DE
    '                                 PRIVACIDADE
    ' --------------------------------------------------------------------------
    ' objeto principal para salvar informações do Cadastro: Pessoa
    Dim oPes As New oPesPes
    ''' <summary>
    ''' Like oPes, these objects are created together with the form, so all three exist before any
    ''' control event runs.
    ''' </summary>
    Dim oPreCadAdm As New oPreCadAdm
    Dim oLoteInfoAdm As New oLoteInfoAdm

    ' instanciando a classe com uma camada acima de manipulação de dados
    Dim oTpPess As New o77TipoPessoa

    'Exigido pelo Windows Form Designer

    ''' <summary>
    ''' The base constructor runs first and InitializeComponents runs second. The controls are built
    ''' only once the VB6Form base is ready.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        ' This must stay ahead of InitializeComponents because the array setup uses
        ' ObjectIsInitializing from the base form.
        MyBase.New()
        InitializeComponents()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub InitializeComponents()
        MyBase.ObjectIsInitializing = True
        InitializeComponent()
        cmdOper = New VB6ControlArray(Of VB6CommandButton)(New VB6CommandButton() {cmdOper_003, cmdOper_000, cmdOper_001, cmdOper_002})
        opOpc = New VB6ControlArray(Of VB6OptionButton)(New VB6OptionButton() {opOpc_008, opOpc_009, opOpc_010, opOpc_007, opOpc_006, opOpc_005, opOpc_004, opOpc_003, opOpc_002, opOpc_001, opOpc_000})
        cmdPlist = New VB6ControlArray(Of VB6CommandButton)(New VB6CommandButton() {cmdPlist_016, cmdPlist_015, cmdPlist_014, cmdPlist_013, cmdPlist_012, cmdPlist_011, cmdPlist_010, cmdPlist_009, cmdPlist_008, cmdPlist_007, cmdPlist_006, cmdPlist_005, cmdPlist_004, cmdPlist_002, cmdPlist_001, cmdPlist_000, cmdPlist_003})
        txCampo = New VB6ControlArray(Of VB6TextBox)(New VB6TextBox() {txCampo_066, txCampo_065, txCampo_064, txCampo_063, txCampo_060, txCampo_062, txCampo_061, txCampo_059, txCampo_057, txCampo_051, txCampo_052, txCampo_053, txCampo_054, txCampo_055, txCampo_056, txCampo_048, txCampo_049, txCampo_050, txCampo_041, txCampo_042, txCampo_036, txCampo_037, txCampo_039, txCampo_040, txCampo_038, txCampo_035, txCampo_033, txCampo_032, txCampo_034, txCampo_030, txCampo_031, txCampo_045, txCampo_046, txCampo_047, txCampo_044, txCampo_043, txCampo_028, txCampo_026, txCampo_025, txCampo_058, txCampo_024, txCampo_023, txCampo_022, txCampo_027, txCampo_029, txCampo_016, txCampo_017, txCampo_018, txCampo_019, txCampo_020, txCampo_021, txCampo_014, txCampo_015, txCampo_012, txCampo_013, txCampo_002, txCampo_003, txCampo_011, txCampo_008, txCampo_010, txCampo_009, txCampo_007, txCampo_001, txCampo_004, txCampo_005, txCampo_006, txCampo_000})
        chkOpc = New VB6ControlArray(Of VB6CheckBox)(New VB6CheckBox() {chkOpc_002, chkOpc_001, chkOpc_000})
        txeCampo = New VB6ControlArray(Of VB6MaskEdBox)(New VB6MaskEdBox() {txeCampo_019, txeCampo_000, txeCampo_001, txeCampo_002, txeCampo_003, txeCampo_004, txeCampo_005, txeCampo_006, txeCampo_020, txeCampo_013, txeCampo_012, txeCampo_014, txeCampo_008, txeCampo_007, txeCampo_009, txeCampo_010, txeCampo_011, txeCampo_015, txeCampo_018, txeCampo_017, txeCampo_016})
        cmdPLstCr = New VB6ControlArray(Of VB6PictureBox)(New VB6PictureBox() {cmdPLstCr_002})
        MyBase.ObjectIsInitializing = False
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base Dispose still runs when disposing the component
        ' list throws.
        Try
            ' The component list is only disposed on an explicit Dispose call. It stays Nothing
            ' when the designer added nothing to it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This call releases the form and its controls. It is always reached, whatever
            ' happened to the component list.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
