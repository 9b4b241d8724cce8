' Lists the day-by-day schedule records of the company in P_EmpHorar in a grid, and lets the user
' pick one. Form_Load connects oHorarDia to the database, sets up the columns and headers, then
' calls sMostraGrid. sMostraGrid opens the record set with MontaSetGeral and reads it with
' LeProximo until Retorno is nonzero, writing one grid row per record. Clicking a filled row
' copies that row's hidden code and description into P_lstCodHorario and P_lstDescricao, then
' closes the form.
Option Strict Off
Option Explicit On
Friend Class f76HorDiaLista
	Inherits VBLibrary.VB6Form
	''' <summary>
	''' Serves as a cursor over the schedule records: MontaSetGeral opens the set, the data
	''' properties hold the current record, LeProximo advances, and Retorno = 0 means a record is
	''' available.
	''' </summary>
	Dim oHorarDia As New o76HorarioDia
	Dim lsUsrPrivInd As String = ""
	
	<System.Diagnostics.DebuggerNonUserCode()> _
	Public Sub New()
		MyBase.New()
		InitializeComponents()
	End Sub
	
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub InitializeComponents()
		Me.ObjectIsInitializing = True
		InitializeComponent()
		Me.ObjectIsInitializing = False
	End Sub
	
	Private Sub Form_Load() Handles MyBase.Load
		setaHelpContextID(Me)
		
		' The connection and BDClasse must be set before sMostraGrid runs at the end of Form_Load,
		' since it queries through this object.
		SetaConexao(oHorarDia.BDConexao)
		oHorarDia.BDClasse = HSIS.BDClasse
		
		CR_s76CenterForm(Me)
		
		grCot.Cols = 11
		' Fits as many rows as the grid height allows at 230 per row; for example, a height of
		' 2300 gives 10 rows, with row 0 as the header.
		grCot.Rows = CInt(grCot.Height / 230)
		grCot.FixedAlignment(0) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
		grCot.FixedAlignment(1) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
		grCot.FixedAlignment(2) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
		grCot.FixedAlignment(3) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
		grCot.FixedAlignment(4) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
		grCot.FixedAlignment(5) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
		grCot.FixedAlignment(6) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
		grCot.FixedAlignment(7) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
		grCot.FixedAlignment(8) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
		grCot.FixedAlignment(9) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
		grCot.FixedAlignment(10) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
		grCot.ColWidth(0) = 1000
		grCot.ColWidth(1) = 2980
		grCot.ColWidth(2) = 960
		grCot.ColWidth(3) = 930
		grCot.ColWidth(4) = 940
		grCot.ColWidth(5) = 930
		grCot.ColWidth(6) = 940
		grCot.ColWidth(7) = 920
		grCot.ColWidth(8) = 920
		' Columns 9 and 10 are kept 1 wide so they stay hidden. They hold the full code and
		' description on every row, while columns 0 and 1 are blanked on repeated codes.
		grCot.ColWidth(9) = 1
		grCot.ColWidth(10) = 1
		grCot.Row = 0
		grCot.Col = 0
		grCot.Text = "Código"
		grCot.Col = 1
		grCot.Text = "Descrição"
		grCot.Col = 2
		grCot.Text = "Dia"
		grCot.Col = 3
		grCot.Text = "In. Turno 1"
		grCot.Col = 4
		grCot.Text = "Fim Turno 1"
		grCot.Col = 5
		grCot.Text = "In. Turno 2"
		grCot.Col = 6
		grCot.Text = "Fim Turno 2"
		grCot.Col = 7
		grCot.Text = "Descanso"
		grCot.Col = 8
		grCot.Text = "Horas Dia"
		
		Call sMostraGrid()
	End Sub
	
	Private Sub Form_Paint() Handles MyBase.Paint
		CR_sOutline(grCot, Me)
	End Sub
	
	Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
		On Error Resume Next
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
	End Sub
	
	Private Sub grCot_Click() Handles grCot.Click
		' Only column 9 is tested because it is never set on the header row or on unused rows, so
		' clicks there do nothing.
		grCot.Col = 9
		If Trim(grCot.Text) <> "" Then
			grCot.Col = 9
			P_lstCodHorario = grCot.Text
			grCot.Col = 10
			P_lstDescricao = grCot.Text
			
			VBLibrary.VB6Methods.Unload6(Me)
		End If
	End Sub
	
	Private Sub sMostraGrid()
		Dim liIndice, ictTrs, liRetorno As Short
		Dim licCodHorario As Short = 0
		
		' Runs before the error handler is set, so a failure while clearing is not handled by
		' Trata_Erro.
		Call CR_sLimpaGrid(grCot)
		On Error GoTo Trata_Erro
		
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
		
		With oHorarDia
			.CodEmpresa = P_EmpHorar
			
			Call .MontaSetGeral()
		End With
		' A nonzero Retorno right after opening means there are no records, so the grid stays
		' empty.
		If oHorarDia.Retorno Then
			Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
			Exit Sub
		End If
		
		liIndice = 1
		' When a record lands past the last row, the grid grows by one row. With Rows = 10,
		' filling row 9 makes liIndice 10, and Rows becomes 11.
		ictTrs = grCot.Rows - 1
		With oHorarDia
			Do While .Retorno = 0
				grCot.Row = liIndice
				grCot.Col = 0
				grCot.ColAlignment(0) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
				' Shows the code and description only when the code changes from the previous
				' record, which groups the days under one heading. licCodHorario starts at 0, so a
				' first record with code 0 would show blank.
				If .CodHorario <> licCodHorario Then
					grCot.Text = .CodHorario
				Else
					grCot.Text = ""
				End If
				grCot.Col = 1
				grCot.ColAlignment(1) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
				If .CodHorario <> licCodHorario Then
					grCot.Text = oModObj.CR_f76GetDescHorario(P_EmpHorar, .CodHorario)
				Else
					grCot.Text = ""
				End If
				licCodHorario = .CodHorario
				grCot.Col = 2
				grCot.ColAlignment(2) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
				' Values 1 to 7 map Sunday to Saturday; any other value leaves the cell as it was.
				Select Case .DiaSemana
					Case 1
						grCot.Text = "Domingo"
					Case 2
						grCot.Text = "Segunda"
					Case 3
						grCot.Text = "Terça"
					Case 4
						grCot.Text = "Quarta"
					Case 5
						grCot.Text = "Quinta"
					Case 6
						grCot.Text = "Sexta"
					Case 7
						grCot.Text = "Sábado"
				End Select
				grCot.Col = 3
				grCot.ColAlignment(3) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
				grCot.Text = VBLibrary.VB6Methods.Format6(.HoraInicioTurno1, "00:00", 0, 0)
				grCot.Col = 4
				grCot.ColAlignment(4) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
				grCot.Text = VBLibrary.VB6Methods.Format6(.HoraFimTurno1, "00:00", 0, 0)
				grCot.Col = 5
				grCot.ColAlignment(5) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
				grCot.Text = VBLibrary.VB6Methods.Format6(.HoraInicioTurno2, "00:00", 0, 0)
				grCot.Col = 6
				grCot.ColAlignment(6) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
				grCot.Text = VBLibrary.VB6Methods.Format6(.HoraFimTurno2, "00:00", 0, 0)
				grCot.Col = 7
				grCot.ColAlignment(7) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
				' Zero shows "Não" and any other value shows "Sim".
				grCot.Text = If(.Descanso = 0, "Não", "Sim")
				grCot.Col = 8
				grCot.ColAlignment(8) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
				grCot.Text = VBLibrary.VB6Methods.Format6(.HorasDia, "###,##0.0000", 0, 0)
				
				grCot.Col = 9
				grCot.Text = .CodHorario
				grCot.Col = 10
				grCot.Text = oModObj.CR_f76GetDescHorario(P_EmpHorar, .CodHorario)
				
				liIndice = liIndice + 1
				If liIndice > ictTrs Then
					ictTrs = liIndice
					grCot.Rows = ictTrs + 1
				End If
				
				.LeProximo()
			Loop 
		End With
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
		Exit Sub
		
Trata_Erro: 
		liRetorno = oErr.CR_TrataErros(Err.Number, ErrorToString, 0, "Exibição da Tela")
		' A result of 5 resumes after the failing statement and keeps filling the grid. Any other
		' result restores the pointer and leaves the grid partly filled.
		If liRetorno = 5 Then
			Resume Next
		End If
		
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
		Exit Sub
		Resume 
	End Sub
End Class
