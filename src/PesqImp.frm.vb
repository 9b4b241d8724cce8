' Prints a candidate-list report for the current company through a report manager object.
' Form_Load sets up the exit and print toolbar, centers the form and, when there is no current
' search code, forces option 0 and disables option 1. The toolbar handler sends the print button
' to sImprime, which logs on, filters by the chosen option, sets the company name formula and runs
' the report.
Partial Friend Class fPesqImp
	
	Private Report1 As New CRRelMgr80.CRGerenciadorRelatorios
	
	Public optOpc As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)
	
'==============================================================================================
'
'   Rotina:        sImprime
'
'   Objetivo:      Renderiza a impressão do relatório depois de ter colocado os seus
'                    parâmetros
'
'==============================================================================================
	Private Sub sImprime()
		On Error GoTo vError
		
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
		
		Report1.LogOnServer(CR_oRegConexao.FonteDados, CR_oRegConexao.UserID, CR_oRegConexao.UserPWD)
		
		' Clearing the formula first means option 0 prints the whole list, even after an earlier
		' filtered print.
		Report1.SelectionFormula = ""
		
		'Seleciona parâmetros da impressão
		If optOpc(1).Value = True Then
			' Both values go between single quotes, so the filter matches company and current
			' search code as text.
			Report1.SelectionFormula = "{RES_IDENTIFICACAO.idsCodEmpresa} = '" & HSIS.CodEmpresa & "' and {RES_IDENTIFICACAO.idsCodIdent} = '" & S_ZenbeTra.P_pshCodPesq & "'"
		End If
		
		Report1.SetFormula("NomEmpr= '" & HSIS.NomeEmpresa & "'", 1)
		
		'Pega o arquivo
		Report1.ReportFileName = CR_f76MontaNomeExterno("rslspq", False, 0)
		'Indica que haverá impressão
		If Not Report1.Action(1) Then
			oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, 16, "Impressão", 0)
		End If
		
vFim: 
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
		Exit Sub
vError: 
		oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Impressão", 0)
		' Resuming at vFim restores the default pointer after an error too.
		Resume vFim
	End Sub
	
	Private Sub cmdTelaOK_Click()
		VBLibrary.VB6Methods.Unload6(Me)
	End Sub
	
	Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
		On Error GoTo vError
		
		Select Case Button.Key
			Case "SAI"
				VBLibrary.VB6Methods.Unload6(Me)
			Case "IMPRIME"
				Call sImprime()
			Case Else
		End Select
		
		Exit Sub
vError: 
		oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)
	End Sub
	
	Private Sub Form_Load() Handles MyBase.Load
		setaHelpContextID(Me)
		Me.Icon = FMDI.Icon
		
		'usa barra de ferramentas padrão
		CRTBAR1.CR_MostraTitulo(HSIS.MostraTituloTBar)
		CRTBAR1.CR_SetBarra("0000001") 'SAI e IMPRIME
		
		'   centraliza o form
		CR_s76CenterForm(Me)
		
		' With no search code, the filtered option has nothing to match, so whole-list printing is
		' forced.
		If S_ZenbeTra.P_pshCodPesq = "" Then
			optOpc(0).Value = True
			optOpc(1).Enabled = False
		End If
		
		'Cria Objeto de previa do relatorio
		Report1 = New CRRelMgr80.CRGerenciadorRelatorios
		
		' Report1 was just replaced, so the preview settings go to the instance that sImprime
		' uses.
		CR_s77SetRPreviewDim(Report1, "Lista de Candidatos")
	End Sub
	
	Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
	End Sub
	
	<System.Diagnostics.DebuggerNonUserCode()> _
	Public Sub New()
		MyBase.New()
		
		'This call is required by the Windows Form Designer.
		InitializeComponents()
	End Sub
	
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub InitializeComponents()
		Me.ObjectIsInitializing = True
		InitializeComponent()
		optOpc = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {optOpc_000, optOpc_001})
		Me.ObjectIsInitializing = False
	End Sub
	
End Class
