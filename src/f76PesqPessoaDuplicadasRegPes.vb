' Checks a person's PIS, RG and CPF numbers for existing records and lets the operator decide
' whether registration goes on. A caller sets the three CR_ properties and then calls CR_Verifica,
' which queries oPesqDup. Depending on Retorno, it either settles the outcome without any screen
' or fills the grid and shows this form modally. The decision goes back to the caller through
' shared CR77Lib flags (I_fContinua and the I_fContinuaCadAnt group). Form_Load resets these flags
' and the button handlers set them before unloading.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Friend Class f76PesqPessoaDuplicadasRegPes
	Inherits VBLibrary.VB6Form
	
	'Objetos de outras LIBS
	
	Private oPesqDup As New o76PesqColDuplicado
	
	'Variáveis para cadastro externo ----------------------
	
	Private mNroPIS As String = ""
	''' <summary>
	''' The document fields start empty and are passed unchanged to MontaSet, so the properties must
	''' be set before CR_Verifica is called.
	''' </summary>
	Private mNroRG As String = ""
	Private mNroCPF As String = ""
	
	<System.Diagnostics.DebuggerNonUserCode()> _
	Public Sub New()
		MyBase.New()
		InitializeComponents()
	End Sub
	
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub InitializeComponents()
		MyBase.ObjectIsInitializing = True
		InitializeComponent()
		MyBase.ObjectIsInitializing = False
	End Sub
	
	Public WriteOnly Property CR_NroPIS() As String
		Set(ByVal Value As String)
			mNroPIS = Value
		End Set
	End Property
	
	Public WriteOnly Property CR_NroCPF() As String
		Set(ByVal Value As String)
			mNroCPF = Value
		End Set
	End Property
	
	Public WriteOnly Property CR_NroRG() As String
		Set(ByVal Value As String)
			mNroRG = Value
		End Set
	End Property
	
	''' <summary>
	''' Retorno 1 means continue and 2 means stop, both without showing the form; any other value
	''' shows the matches and waits for the operator.
	''' </summary>
	Public Sub CR_Verifica()
		'------------------------------------------------------------------------------------------------------
		'Função chamada externamente. Leva a ação de verificação do cadastro para dentro da Lib
		'------------------------------------------------------------------------------------------------------
		
		On Error GoTo TrataErro

        With oPesqDup
            .TotalSet = True
            .MontaSet(mNroPIS, mNroRG, mNroCPF)
            
            ' The GoTo skips the grid and Show, landing on TrataSaida, which unloads the form.
            If .Retorno = 1 Then
                CR77Lib.I_fContinua = True
                GoTo TrataSaida
            ElseIf .Retorno = 2 Then
                CR77Lib.I_fContinua = False
                GoTo TrataSaida
            End If
            
            ' Defaults to False, so closing the window without using a button leaves registration
            ' stopped.
            CR77Lib.I_fContinua = False
            sMostraGrid()
            
            ' The modal Show blocks until a button handler unloads the form, so the caller reads
            ' I_fContinua only after the operator has decided.
            Me.Show(1, Nothing)
            
        End With
        
SaidaSub: 
		Exit Sub
		
' Errors show a message and leave without unloading, so I_fContinua keeps whatever value it held.
TrataErro: 
		
		Call oErr.CR_ExibeErros(VB.Err.Number, VB.Err.Description, MsgBoxStyle.Critical, "Verificação", 0)
		Resume SaidaSub
		
TrataSaida: 
		VBLibrary.VB6Methods.Unload6(Me)
		
	End Sub
	
	Private Sub cmdCancela_Click() Handles cmdCancela.Click
		
		CR77Lib.I_fContinua = False
		VBLibrary.VB6Methods.Unload6(Me)
		
	End Sub
	
	Private Sub cmdContinua_Click() Handles cmdContinua.Click
		
		CR77Lib.I_fContinua = True
		VBLibrary.VB6Methods.Unload6(Me)
		
	End Sub
	
	''' <summary>
	''' Prepares the grid layout and the query connection, and clears every decision flag before the
	''' operator acts.
	''' </summary>
	Private Sub Form_Load() Handles MyBase.Load
		
		Call CR77Lib.setaHelpContextID(Me)
		
		Me.Icon = CR77LibView.FMDI.Icon
		
		Call CR77LibView.CR_s76CenterForm(Me)
		
		With oPesqDup
			Call CR77LibLogin.SetaConexao(.BD)
			.TipoBanco = CR77LibLogin.HSIS.BDClasse
		End With
		
		'Ajusta tamanho do grid com função já desenvolvida
		With grGrid
			.Cols = 8
			' Estimates visible rows at 230 units each; sMostraGrid adds rows when there are more
			' results.
			.Rows = .Height / 230
			.set_FixedAlignment(0, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
			.set_FixedAlignment(1, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
			.set_FixedAlignment(2, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
			.set_FixedAlignment(3, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
			.set_FixedAlignment(4, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
			.set_FixedAlignment(5, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
			.set_FixedAlignment(6, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
			.set_FixedAlignment(7, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
			.set_ColWidth(0, 600)
			.set_ColWidth(1, 500)
			.set_ColWidth(2, 1200)
			.set_ColWidth(3, 1000)
			.set_ColWidth(4, 800)
			.set_ColWidth(5, 400)
			.set_ColWidth(6, 6800)
			' Width 0 hides the person-code column, which cmdContinuaCadAnt_Click reads back from
			' the selected row.
			.set_ColWidth(7, 0) 
			
			.Row = 0
			.Col = 0
			.Text = "Empresa"
			.Col = 1
			.Text = "Filial"
			.Col = 2
			.Text = "Matrícula"
			.Col = 3
			.Text = "Tipo Pessoa"
			.Col = 4
			.Text = "Situação"
			.Col = 5
			' Column 5 holds the check picture that grGrid_Click toggles to mark a row as
			' selected.
			.Text = "  ?"
			.Col = 6
			.Text = "Observação"
			.Col = 7
			.Text = ""
		End With
		
		' Clearing the flags here stops values from an earlier check reaching the caller.
		CR77Lib.I_fContinua = False
		CR77Lib.I_fContinuaCadAnt = False
		CR77Lib.I_fContinuaCadAntCdPes = 0
		CR77Lib.I_fContinuaCadAntDP = False
		CR77Lib.I_fContinuaCadAntDF = False
		
	End Sub
	
	''' <summary>
	''' Runs the query again and writes one row per result, starting at row 1 below the header, for
	''' as long as Retorno stays 0.
	''' </summary>
	Private Sub sMostraGrid()
		On Error GoTo TrataErro
		
		Dim LinDigitada As Short
        Dim qtdDias As Short
        Dim blnTemCandidato As Boolean = False
		
		grGrid.Enabled = True
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.VbHourglass
		
		With oPesqDup
			.TotalSet = True
			.MontaSet(mNroPIS, mNroRG, mNroCPF)
			
			If .Retorno = 0 Then
				LinDigitada = 1
				
				Do While .Retorno = 0
					With grGrid
						.Row = LinDigitada
						'Empresa
						.Col = 0
						.set_ColAlignment(0, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom)
						.Text = oPesqDup.CodEmpresa
						
						'Filial
						.Col = 1
						.set_ColAlignment(1, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom)
                        .Text = CStr(oPesqDup.NroFilial)
						
						'Matrícula
						.Col = 2
						.set_ColAlignment(2, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom)
                        .Text = CStr(oPesqDup.NroMatrExterno)
						
						'Tipo Pessoa
						.Col = 3
						.set_ColAlignment(3, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom)
						.Text = oPesqDup.TipoPessoa
						
						'Situação
						.Col = 4
						.set_ColAlignment(4, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom)
						' UltSituacao "3" means Desligado; any other value counts as Ativo and
						' sets blnTemCandidato.
						If oPesqDup.UltSituacao = "3" Then 'Desligado
							.Text = "Desligado"
						Else 
							.Text = "Ativo"
                            blnTemCandidato = True
						End If
						
						'Descrição
						.Col = 6
						.set_ColAlignment(6, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom)
						If oPesqDup.UltSituacao = "3" Then 'Desligado
							If oPesqDup.DtRescisao = "" Then
								.Text = ""
							Else
								' A termination ten days before today gives qtdDias = 10, shown as
								' "(10 dias)" after the formatted date.
								qtdDias = VBLibrary.VB6VariantMethods.DateDiff6("d", oPesqDup.DtRescisao, Now, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
                                .Text = "Desligado em " & VBLibrary.VB6Methods.Format6(oPesqDup.DtRescisao, "dd/mm/yyyy", 0, 0) & " - (" & CStr(qtdDias) & " dias)"
							End If
							
							If oPesqDup.CodMotivoSaida <> "" Then
								.Text = .Text & " Motivo: " & oPesqDup.CodMotivoSaida & "-" & oModObj.CR_fGetDescrCarac("MOTVOSAI", oPesqDup.CodMotivoSaida)
							End If
						End If
						
						' A candidate overwrites the column 6 text, dropping any termination
						' details written above.
						If oPesqDup.Candidato = 1 Then
							.Text = "Candidato"
						End If
						
						'Código da Pessoa
						.Col = 7
                        .Text = CStr(oPesqDup.CodPessoa)
						
						LinDigitada = LinDigitada + 1
						' Example: with Rows = 5 (0 to 4), after row 4 is written LinDigitada
						' becomes 5, so Rows grows to 6 and there is room for the next result.
						If LinDigitada > (grGrid.Rows - 1) Then
							grGrid.Rows = LinDigitada + 1
						End If
					End With
					' Moves to the next result; the loop ends once Retorno is no longer 0.
					' DoEvents keeps the form responsive during long result sets.
					.LeProximo()
					VBLibrary.VB6Methods.DoEvents6()
				Loop 
				
			End If
		End With
		
SaidaSub: 
		
        ' Runs after both a normal fill and an error. For this CustomID, any active record
        ' disables Continue.
        If CR77LibLogin.HSIS.CustomID = "CST0042" Then
            'Só permite utilizar um dado se o cpf não constar em nenhum cadastro ativo
            If blnTemCandidato Then
                VBLibrary.VB6Methods.MsgBox6("CPF já ativo na base de dados!", MsgBoxStyle.Critical, "Crítica")
                cmdContinua.Enabled = False
            End If
        End If

		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.VbDefault
		Exit Sub
		
TrataErro: 
		Call oErr.CR_ExibeErros(VB.Err.Number, VB.Err.Description, MsgBoxStyle.Critical, "Exibição da Tela", 0)
		Resume SaidaSub
	End Sub
	
	''' <summary>
	''' Releases the query object when the form closes.
	''' </summary>
	Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
		'--------------------------------------------------------------
		'Rotinas DESCARREGAR
		
		On Error Resume Next
		
		oPesqDup = Nothing
		
	End Sub
	
	
	''' <summary>
	''' Toggles the check mark in column 5 of the clicked row, ignoring unfilled rows whose Empresa
	''' cell is empty. It then counts checks across all rows and warns when more than one is set,
	''' without undoing the click.
	''' </summary>
	Private Sub grGrid_Click() Handles grGrid.Click
		'--------------------------------------------------------------------------------------
		'Valida click de quadradinho
		
		Dim linha As Short
		Dim Cnt As Short
		
		grGrid.Col = 0
		If grGrid.Text = "" Then
			Exit Sub
		End If
		
		grGrid.Col = 5
		' Is compares object references, so only pictures set from picOk count as checked.
		If grGrid.CellPicture Is picOk.Picture Then
			grGrid.CellPicture = VBLibrary.VB6Methods.LoadPicture6(Nothing, Nothing, Nothing, Nothing, Nothing)
		Else
			grGrid.CellPicture = picOk.Picture
		End If
		
		' Verifica se Mais de uma opção foi Clicada
		For linha = 1 To grGrid.Rows - 1 Step 1
			grGrid.Row = linha
			grGrid.Col = 5
			If grGrid.CellPicture Is picOk.Picture Then
				Cnt = Cnt + 1
			End If
		Next 
		
		If Cnt > 1 Then
			oErr.CR_Msg(272, MsgBoxStyle.Critical, "Crítica")
		End If
		
	End Sub
	
	''' <summary>
	''' Requires exactly one checked row and at least one data checkbox. It then passes that row's
	''' person code and the chosen options through CR77Lib and closes the form.
	''' </summary>
	Private Sub cmdContinuaCadAnt_Click() Handles cmdContinuaCadAnt.Click
		Dim linha As Short
        Dim Cnt As Short
        Dim cntAuxCadAnt As Short
		
		For linha = 1 To grGrid.Rows - 1 Step 1
			grGrid.Row = linha
			grGrid.Col = 5
			If grGrid.CellPicture Is picOk.Picture Then
				Cnt = Cnt + 1
			End If
		Next 
		
		If Cnt = 0 Then
			oErr.CR_Msg(190, MsgBoxStyle.Critical, "Crítica")
			Exit Sub
		Else
			If Cnt > 1 Then
                VBLibrary.VB6Methods.MsgBox6("Somente uma matrícula deve ser selecionada!", MsgBoxStyle.Critical, "Crítica")
                Exit Sub
			End If
		End If
        cntAuxCadAnt = 0
        For linha = 1 To grGrid.Rows - 1 Step 1
            grGrid.Row = linha
            grGrid.Col = 5
            If grGrid.CellPicture Is picOk.Picture Then
                grGrid.Col = 7 'coluna com o código cdpes
                ' The hidden column always holds a number for checked rows, because grGrid_Click
                ' only lets filled rows be checked.
                CR77Lib.I_fContinuaCadAntCdPes = CInt(grGrid.Text)
                cntAuxCadAnt = cntAuxCadAnt + 1
            End If
            VBLibrary.VB6Methods.DoEvents6()
        Next

        If cntAuxCadAnt = 0 Then
            oErr.CR_Msg(190, MsgBoxStyle.Critical, "Crítica")
            Exit Sub
        End If

        ' With both boxes unchecked there is no earlier data to copy, so the action is blocked.
        If Me.chkDadosPessoais.Value = VBLibrary.VBRUN.CheckBoxConstants.vbUnchecked And Me.chkDadosFuncionais.Value = VBLibrary.VBRUN.CheckBoxConstants.vbUnchecked Then
            VBLibrary.VB6Methods.MsgBox6("Selecione ao menos uma forma de busca de dados anteriores!", MsgBoxStyle.Critical, "Crítica")
            Exit Sub
        End If

        CR77Lib.I_fContinuaCadAnt = True
        If (Me.chkDadosPessoais.Value = VBLibrary.VBRUN.CheckBoxConstants.vbChecked) Then
            CR77Lib.I_fContinuaCadAntDP = True
        Else
            CR77Lib.I_fContinuaCadAntDP = False
        End If
        If (Me.chkDadosFuncionais.Value = VBLibrary.VBRUN.CheckBoxConstants.vbChecked) Then
            CR77Lib.I_fContinuaCadAntDF = True
        Else
            CR77Lib.I_fContinuaCadAntDF = False
        End If
		
		' Continue is also set so the caller carries on, now using the earlier record.
		CR77Lib.I_fContinua = True
		VBLibrary.VB6Methods.Unload6(Me)
		
    End Sub
End Class
