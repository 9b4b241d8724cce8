' Shows a form that prints a report on external enrollment rows. The caller sets the filter values
' through the write-only CR_ properties and then calls CR_Exibe. On load the form prepares a fresh
' report object and preselects the narrowest filter. The toolbar's print key runs sImprime, which
' logs on, builds the selection formula from the chosen option, and then runs the report.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Image
Imports VB6 = VBLibrary


Partial Friend Class f76CadDependSFImp
    Inherits VB6.VB6Form

    Private mCodPessoa As Integer
    Private mMatricula As Integer
    Private mNroFilial As Short
    Private mCodAgrupMatr As String = ""
    Private mCandidato As Short

    Private Report1 As New CRRelMgr80.CRGerenciadorRelatorios

    ''' <summary>
    ''' Index 0 holds optOpc_002, index 1 holds optOpc_001 and index 2 holds optOpc_000, so indices
    ''' run opposite to the control name suffixes.
    ''' </summary>
    Public optOpc As VB6.VB6ControlArray(Of VB6.VB6OptionButton)

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        InitializeComponents()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub InitializeComponents()
        MyBase.ObjectIsInitializing = True
        InitializeComponent()
        optOpc = New VB6.VB6ControlArray(Of VB6.VB6OptionButton)(New VB6.VB6OptionButton() {optOpc_002, optOpc_001, optOpc_000})
        MyBase.ObjectIsInitializing = False
    End Sub

    Public WriteOnly Property CR_Candidato() As Short
        Set(ByVal Value As Short)
            mCandidato = Value
        End Set
    End Property

    Public WriteOnly Property CR_CodPessoa() As Integer
        Set(ByVal Value As Integer)
            mCodPessoa = Value
        End Set
    End Property

    Public WriteOnly Property CR_Matricula() As Integer
        Set(ByVal Value As Integer)
            mMatricula = Value
        End Set
    End Property

    Public WriteOnly Property CR_NroFilial() As Short
        Set(ByVal Value As Short)
            mNroFilial = Value
        End Set
    End Property

    Public WriteOnly Property CR_CodAgrupMatr() As String
        Set(ByVal Value As String)
            mCodAgrupMatr = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns True once Show has run; if Show raises, the handler shows the error and the result
    ''' becomes False.
    ''' </summary>
    Public Function CR_Exibe() As Boolean
        On Error GoTo L1
        CR_Exibe = True
        Show(0, Nothing)

L0:
        Exit Function
L1:
        Dim x As Short = oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Exibição", 0)
        CR_Exibe = False
        Resume L0
    End Function


    ''' <summary>
    ''' The pointer is reset at L0 on both the success path and the error path, so a failure never
    ''' leaves the hourglass showing.
    ''' </summary>
    Private Sub sImprime()
        On Error GoTo L1
        MousePointer = VB6.VBRUN.MousePointerConstants.vbHourglass
        Report1.LogOnServer(CR_oRegConexao.FonteDados, CR_oRegConexao.UserID, CR_oRegConexao.UserPWD)

        'Seleção da Quebra
        If optOpc(0).Value Then
            ' Each option adds filters on top of the previous one: this one filters on company,
            ' grouping and candidate; the next adds the branch; the last also adds the enrollment
            ' number. String fields are quoted and numbers are not, so mNroFilial = 3 and
            ' mCandidato = 1 give "mteNroFilial} = 3 and ... mteCandidato} = 1".
            Report1.SelectionFormula = "{MATRICULA_EXTERNA.mteCodEmpresa} = '" & HSIS.CodEmpresa & "' and {MATRICULA_EXTERNA.mteCodAgrupMatr} = '" & mCodAgrupMatr & "' and {MATRICULA_EXTERNA.mteCandidato} = " & CStr(mCandidato)
        ElseIf optOpc(1).Value Then
            Report1.SelectionFormula = "{MATRICULA_EXTERNA.mteCodEmpresa} = '" & HSIS.CodEmpresa & "' and {MATRICULA_EXTERNA.mteNroFilial} = " & CStr(mNroFilial) & " and {MATRICULA_EXTERNA.mteCodAgrupMatr} = '" & mCodAgrupMatr & "' and {MATRICULA_EXTERNA.mteCandidato} = " & CStr(mCandidato)
        Else
            Report1.SelectionFormula = "{MATRICULA_EXTERNA.mteCodEmpresa} = '" & HSIS.CodEmpresa & "' and {MATRICULA_EXTERNA.mteNroFilial} = " & CStr(mNroFilial) & " and {MATRICULA_EXTERNA.mteCodAgrupMatr} = '" & mCodAgrupMatr & "' and {MATRICULA_EXTERNA.mteCandidato} = " & CStr(mCandidato) & " and {MATRICULA_EXTERNA.mteNroMatrExterno} = " & CStr(mMatricula)
        End If

        'Identificação da Empresa
        Call Report1.SetFormula("NomEmpr= '" & HSIS.NomeEmpresa & "'", 1)
        'Caminho do Report
        Report1.ReportFileName = CR_f76MontaNomeExterno("radevc", False, 0)
        ' A failed Action reports the report object's own error code and message rather than going
        ' through the Err handler.
        If Not Report1.Action(1) Then
            Dim y As Short = oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, 16, "Impressão", 0)
        End If
L0:
        MousePointer = VB6.VBRUN.MousePointerConstants.vbDefault
        Exit Sub
L1:
        Dim x As Short = oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Impressão", 0)
        Resume L0
    End Sub

    'Comandos disponíveis neste formulário
    Private Sub CRTBAR1_Clicado(ByVal Button As VB6.VB6Button) Handles CRTBAR1.Clicado
        On Error GoTo L3
        ' "SAI" exits right after unloading, so it skips the pointer reset at L2.
        Select Case Button.Key
            Case "SAI"
                VB6.VB6Methods.Unload6(Me)
                Exit Sub
            Case "IMPRIME"
                Call sImprime()
        End Select
L2:
        MousePointer = VB6.VBRUN.MousePointerConstants.vbDefault
        Exit Sub
L3:
        Dim x As Short = oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)
        Resume L2
    End Sub

    Private Sub Form_Load() Handles MyBase.Load
        Call setaHelpContextID(Me)
        MousePointer = VB6.VBRUN.MousePointerConstants.vbHourglass
        Call CR_s76CenterForm(Me)
        CRTBAR1.CR_MostraTitulo(HSIS.MostraTituloTBar)
        CRTBAR1.CR_SetBarra("0000001")

        'Objeto de impressão
        Report1 = New CRRelMgr80.CRGerenciadorRelatorios
        ' Preview settings are applied to the object created just above, and that is the instance
        ' sImprime later uses.
        Call CR_s77SetRPreviewDim(Report1, "Vacinas")

        ' Index 2 is the last branch in sImprime, so the default is the filter that includes the
        ' enrollment number.
        optOpc(2).Value = True
        MousePointer = VB6.VBRUN.MousePointerConstants.vbDefault
    End Sub

    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
    End Sub

End Class
