' Form that lists requisitions in a grid and is opened through one of two entry points, Exibe or
' ExibeReqProcesso. Each entry point configures the toolbar and selection mode, then raises
' lfLoading and builds the screen. It then presets the situation filter, fills the grid, clears
' lfLoading and finally shows the form. The two entry points differ in the filter they set and the
' data they load the grid from.
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Friend Class f77CadRequisVaga
    Inherits VBLibrary.VB6Form

    Public Event Selecao As SelecaoEventHandler

    Private fLoading As Boolean
    Private fInclusao As Boolean
    Private fModoExibe As Boolean
    Private lCodPessoaRequisitante As Integer
    Private lCodPessoaSubstituido As Integer
    Private lCodPessoaAprovador As Integer
    Private lCodPessoaRequisitado As Integer
    Private mCodProcesso As String
    Private fModoSelecao As Boolean
    Private bStepVariavel As Boolean
    Private bEnquadraNivel As Boolean
    Private sCodGrupo As String
    Private sCodTabela As String
    Private sCodClasse As String
    Private dDataVigencia As Object
    Private iNroNivel As Short
    Private sCodGrupoCb As String
    Private setaCB As Boolean
    Private mMultiplosVinculos As Short
    Private P_crgCodGrupoCd1 As String
    Private lsCodSind As String
    Private mCodCargo As String
    Private oCargoClasse As New o76GrupoClasseCargo
    Private sCodTabRef As String
    Private dDataVigRef As Object
    Private iNroNiveisRef As Short
    Private vFaixa() As Double
    Private oTabRef As New o76TabSalRef
    Private oTabSal As New o76TabelaSalarial
    ''' <summary>
    ''' Held True only between the start of screen setup and the end of grid loading in both entry
    ''' points.
    ''' </summary>
    Private lfLoading As Boolean

#Region "Windows Form Designer generated code "
    Public fraIntervaloDatas As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Frame)
    Public mskDataFim As VBLibrary.VB6ControlArray(Of VBLibrary.VB6MaskEdBox)
    Public mskDataIni As VBLibrary.VB6ControlArray(Of VBLibrary.VB6MaskEdBox)
    Public lblDataFim As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)
    Public lblDataIni As VBLibrary.VB6ControlArray(Of VBLibrary.VB6Label)
    Public opTipoSubstituicao As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public opTipoRequisicao As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public cmdPlst As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
    Public opPerVaga As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    Public opOrigem As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
    'Required by the Visual Basic Form Designer
    Private components As System.ComponentModel.IContainer
#End Region

    ''' <summary>
    ''' Passes the flag straight to the toolbar; both entry points override it with the login
    ''' setting when they run.
    ''' </summary>
    Public Sub MostraTituloTBar(ByVal Mostra As Boolean)
        CRTBAR1.CR_MostraTitulo(Mostra)
    End Sub

    ''' <summary>
    ''' The code is placed in txCodRequisicao before sMontaTela runs. In selection mode the
    ''' situation filter is fixed at index 1 and locked; otherwise it starts at index 0 and stays
    ''' editable.
    ''' </summary>
    Public Sub Exibe(ByVal ModoSelecao As Boolean, ByVal pCodigo As Short)
        CRTBAR1.CR_MostraTitulo(CR77LibLogin.HSIS.MostraTituloTBar)
        CRTBAR1.CR_PermiteSelecao = ModoSelecao
        fModoSelecao = ModoSelecao
        CRTBAR1.CR_SetBarra("2222221")
        fModoExibe = ModoSelecao
        txCodRequisicao.Text = CStr(pCodigo)
        lfLoading = True
        ' Set only here, before sMontaTela; ExibeReqProcesso leaves it unchanged.
        sUsrPrivInd = S_ZenbeTra.S_Priv.RequiPes
        sMontaTela()
        If ModoSelecao Then
            cbSelSituacao.ListIndex = 1
            cbSelSituacao.Enabled = False
        Else
            cbSelSituacao.ListIndex = 0
        End If
        ' Runs after the situation index is chosen, so the grid loads with that filter.
        sCarregaGrade()
        lfLoading = False
        MyBase.Show(0, Nothing)
    End Sub

    ''' <summary>
    ''' Always uses situation index 2 and disables the situation frame and the first date-interval
    ''' frame. The grid is loaded from the process code rather than the requisition box, which this
    ''' method does not fill.
    ''' </summary>
    Public Sub ExibeReqProcesso(ByVal ModoSelecao As Boolean, ByVal pCodigo As String)
        CRTBAR1.CR_MostraTitulo(CR77LibLogin.HSIS.MostraTituloTBar)
        CRTBAR1.CR_PermiteSelecao = ModoSelecao
        fModoSelecao = ModoSelecao
        CRTBAR1.CR_SetBarra("1222221")
        fModoExibe = ModoSelecao
        lfLoading = True
        sMontaTela()
        cbSelSituacao.ListIndex = 2
        frFiltroSituacao.Enabled = False
        fraIntervaloDatas(0).Enabled = False
        sCarregaGradeReqProcesso(pCodigo)
        lfLoading = False
        MyBase.Show(0, Nothing)
    End Sub
End Class
