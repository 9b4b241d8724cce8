' A form that prints a report of user-defined extension fields for external registrations. A
' caller sets the write-only CR_ properties and then calls CR_Exibe to show the form. The
' toolbar's IMPRIME button runs sImprime, which builds a selection formula from those stored
' values and the chosen options, picks one of two report files and runs it through the shared
' Report1 manager.
Option Strict Off
Option Explicit On


Imports VB = Microsoft.VisualBasic
Imports VBLibrary

Friend Class fCmpUsImp
	Inherits VB6Form
	
	
	''' <summary>
	''' These values come only from the CR_ properties and are read by sImprime, so the caller must
	''' set them before the user prints.
	''' </summary>
	Private mMatricula As Integer
	Private mCodAgrupMatr As String = ""
	Private mCandidato As Short
	Private mNroFilial As Short
	Private mNroSeql As Short
	Private mNomeParam As String = ""
	Private CgcFormat As String = ""
	Private CgcMask As String = ""
	Private CEIFormat As String = ""
	Private CeiMask As String = ""
	Private CPFFormat As String = ""
	Private CpfMask As String = ""
	Private InscrEstFormat As String = ""
	Private InscrEstmask As String = ""
	Private InscrMunFormat As String = ""
	Private InscrMunmask As String = ""

	''' <summary>
	''' Form_Load replaces this instance with a new one, so any setup done on it before the form
	''' loads does not carry over.
	''' </summary>
	Dim Report1 As New CRRelMgr80.CRGerenciadorRelatorios
	Private sNomeParametro As String = ""

	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		InitializeComponents()
	End Sub

	<System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub InitializeComponents()
		MyBase.ObjectIsInitializing = True
		InitializeComponent()
		OptRelat = New VB6ControlArray(Of VB6OptionButton)(New VB6OptionButton() {OptRelat_001, OptRelat_000})
		optOpc = New VB6ControlArray(Of VB6OptionButton)(New VB6OptionButton() {optOpc_000, optOpc_001, optOpc_002})
		MyBase.ObjectIsInitializing = False
	End Sub
	
	''' <summary>
	''' Returns True unless showing the form raises an error. CR_Candidato must be set first,
	''' because when it is 1 the third option is relabelled and the active-only checkbox is hidden.
	''' </summary>
	Public Function CR_Exibe() As Boolean
		
		On Error GoTo Trata_Erro
		
		CR_Exibe = True
		
		If (mCandidato = 1) Then
			' -> Alteração para ser impresso o relatório pertinete a Candidato.
			Me.optOpc(2).Caption = "Candidato Corrente"
			chkAtivos.Visible = False
		End If
		
		Me.Show(0, Nothing)
		
NORMAL: 
		
		Exit Function
Trata_Erro: 
		Call oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Exibição", 0)
		CR_Exibe = False
		Resume NORMAL
	End Function
	
	Public WriteOnly Property CR_CodAgrupMatricula() As String
		Set(ByVal Value As String)
			mCodAgrupMatr = Value
		End Set
	End Property
	
	Public WriteOnly Property CR_NomeParametro() As String
		Set(ByVal Value As String)
			mNomeParam = Value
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
	
	Public WriteOnly Property CR_NroSeql() As Short
		Set(ByVal Value As Short)
			mNroSeql = Value
		End Set
	End Property
	
	Public WriteOnly Property CR_Candidato() As Short
		Set(ByVal Value As Short)
			mCandidato = Value
		End Set
	End Property

    Private Sub sImprime()

        Dim sExpRegPad As String = ""
        Dim sExpRegSelecTela As String = ""

        On Error GoTo Trata_Erro

        ' The NORMAL label restores the cursor on both the success and the error path.
        Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass

        CR77LibRelats.CR_s77SetRPreviewDim(Report1, "Extensão - Campos de Usuário")
        Report1.LogOnServer(CR77Lib.CR_oRegConexao.FonteDados, CR77Lib.CR_oRegConexao.UserID, CR77Lib.CR_oRegConexao.UserPWD)

        ' Each further option narrows the scope. Option 0 filters by company, grouping and
        ' candidate flag, option 1 adds the branch, and any other choice also adds the
        ' registration number. For example, with mNroFilial=3 and mCandidato=0, option 1 yields
        ' "... mteNroFilial} = 3 and ... mteCandidato} = 0".
        If (optOpc(0).Value) Then

            ' Single quotes are doubled so the formula's string literals stay intact, so O'Brien
            ' becomes O''Brien.
            sExpRegSelecTela = "{MATRICULA_EXTERNA.mteCodEmpresa} = '" & Replace(HSIS.CodEmpresa, "'", "''") & "' and " & _
                               "{MATRICULA_EXTERNA.mteCodAgrupMatr} = '" & Replace(mCodAgrupMatr, "'", "''") & "' and " & _
                               "{MATRICULA_EXTERNA.mteCandidato} = " & CStr(mCandidato)

        ElseIf (optOpc(1).Value) Then

            sExpRegSelecTela = "{MATRICULA_EXTERNA.mteCodEmpresa} = '" & Replace(HSIS.CodEmpresa, "'", "''") & "' and " & _
                               "{MATRICULA_EXTERNA.mteNroFilial} = " & CStr(mNroFilial) & " and " & _
                               "{MATRICULA_EXTERNA.mteCodAgrupMatr} = '" & Replace(mCodAgrupMatr, "'", "''") & "' and " & _
                               "{MATRICULA_EXTERNA.mteCandidato} = " & CStr(mCandidato)

        Else

            sExpRegSelecTela = "{MATRICULA_EXTERNA.mteCodEmpresa} = '" & Replace(HSIS.CodEmpresa, "'", "''") & "' and " & _
                               "{MATRICULA_EXTERNA.mteNroFilial} = " & CStr(mNroFilial) & " and " & _
                               "{MATRICULA_EXTERNA.mteCodAgrupMatr} = '" & Replace(mCodAgrupMatr, "'", "''") & "' and " & _
                               "{MATRICULA_EXTERNA.mteCandidato} = " & CStr(mCandidato) & " and " & _
                               "{MATRICULA_EXTERNA.mteNroMatrExterno} = " & CStr(mMatricula)

        End If

        ' Records with status '3' are excluded only for the group scopes. A single-registration
        ' print ignores the checkbox, and so does candidate mode, where the box is hidden.
        If chkAtivos.Value = VBRUN.CheckBoxConstants.vbChecked And Not optOpc(2).Value Then
            sExpRegSelecTela = sExpRegSelecTela & " AND {MATRICULA_EXTERNA.mteUltSituacao} <> '3'"
        End If

        ' The restriction text is appended with no connector added here, so it must bring its own
        ' leading operator or be empty.
        If (mCandidato = 0) Then
            sExpRegPad = CR77Lib.CR_GetSqlRelRestricao(HSIS.CodEmpresa, "{MATRICULA_EXTERNA.mteNroFilial}", "{PESSOA_FUNC.pfuCodLotacao}", CR77Lib.oModObj.CR_TipoRestricao)
            sExpRegSelecTela = sExpRegSelecTela & sExpRegPad
        End If

        Report1.SelectionFormula = sExpRegSelecTela

        Report1.SetFormula("NomEmpr= '" & Replace(HSIS.NomeEmpresa, "'", "''") & "'", 0)

        ' Option 0 uses "rscpus" with only the company name. Otherwise "rscusc" also gets the
        ' field label and sequence, e.g. mNroSeql=5 and mNomeParam="Cargo" give "5 - Cargo".
        If (OptRelat(0).Value) Then

            Report1.ReportFileName = CR77Lib.CR_f76MontaNomeExterno("rscpus", False, 0)

        Else

            sNomeParametro = CStr(mNroSeql) & " - " & mNomeParam
            Report1.SetFormula("UsuNomeCampo= '" & Replace(sNomeParametro, "'", "''") & "'", 1)
            Report1.SetFormula("NroSeq= " & CStr(mNroSeql), 2)
            Report1.ReportFileName = CR77Lib.CR_f76MontaNomeExterno("rscusc", False, 0)

        End If

        ' A failed run is reported with the report manager's own code and message instead of going
        ' through the error handler.
        If Report1.Action(1) = False Then
            Call oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, 16, "Impressão", 0)
        End If

NORMAL:

        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault

        Exit Sub

Trata_Erro:

        Call oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Impressão", 0)

        Resume NORMAL

    End Sub

    ''' <summary>
    ''' sImprime handles its own errors, so this handler only catches failures from unloading or
    ''' dispatch, and it exits without resuming.
    ''' </summary>
    Private Sub CRTBAR1_Clicado(ByVal Button As VB6Button) Handles CRTBAR1.Clicado

        On Error GoTo Trata_Erro

        Select Case Button.Key

            Case "SAI"

                Call VB6Methods.Unload6(Me)

            Case "IMPRIME"

                Call sImprime()

        End Select

        Exit Sub

Trata_Erro:

        Call oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)

    End Sub

    Private Sub Form_Load() Handles MyBase.Load
        Call CR77Lib.setaHelpContextID(Me)

        Me.Icon = FMDI.Icon

        CR77LibView.CR_s76CenterForm(Me)

        CRTBAR1.CR_MostraTitulo(HSIS.MostraTituloTBar)
        CRTBAR1.CR_SetBarra("0000001")

        'Inicializa Relatorio
        Report1 = New CRRelMgr80.CRGerenciadorRelatorios

        CR77LibRelats.CR_s77SetRPreviewDim(Report1, "Extensão - Campos de Usuário")

    End Sub

    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload

    End Sub

    Private Sub OptRelat_Click(ByRef Index As Short)

    End Sub
End Class
