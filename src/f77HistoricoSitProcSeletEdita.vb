' Edits one entry in a person's situation history for a selection process. The caller fills the
' CR_ properties before the form loads. Form_Load then shows them, connects the shared oHstPSel
' object, fills the situation list and calls sMostraTela with 1 for a new entry or 0 to load the
' entry keyed by person, process and date. Toolbar clicks in CRTBAR1_Clicado save, cancel or
' close. While lfLoading is False, user edits switch the toolbar to pattern "00011", and load,
' save and cancel restore "00022".
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports ADODB


Friend Class f77HistoricoSitProcSeletEdita
	Inherits VBLibrary.VB6Form
	
	''' <summary>
	''' Shared by display and save, so its key fields are set again before each MontaSet or
	''' BuscaChave call.
	''' </summary>
	Dim oHstPSel As New o77PesCandHstSit
	
	''' <summary>
	''' 1 while a new entry is being typed, 0 otherwise; passed to Salva to choose the save mode.
	''' </summary>
	Private lfModoEdicao As Short
	''' <summary>
	''' True while code fills controls, so Change and Click handlers leave the toolbar state alone.
	''' </summary>
	Private lfLoading As Boolean
	
	''' <summary>
	''' Key date of the shown entry; after a save it takes the object's date so the redisplay reads
	''' the saved row.
	''' </summary>
	Private mDataSituacao As Object 'Date
	Private mCodPessoa As Integer
	Private mMatricula As Integer
	Private mNomePessoa As String = ""
	Private mNomeProcSeletivo As String = ""
	Private mCodProcSeletivo As String = ""
	Private lsUsrPrivInd As String = ""
	
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		InitializeComponents()
	End Sub
	
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub InitializeComponents()
		MyBase.ObjectIsInitializing = True
		'This call is required by the Windows Form Designer.
		InitializeComponent()
		CRDater1 = New VBLibrary.VB6ControlArray(Of CRDater80.CRDater)(New CRDater80.CRDater() {CRDater1_001})
		MyBase.ObjectIsInitializing = False
	End Sub
	
	''' <summary>
	''' These setters only store values; they must run before Form_Load, which reads them into the
	''' status bars.
	''' </summary>
	Public WriteOnly Property CR_NomeProcSeletivo() As String
		Set(ByVal Value As String)
			mNomeProcSeletivo = Value
		End Set
	End Property
	
	Public WriteOnly Property CR_CodProcSeletivo() As String
		Set(ByVal Value As String)
			mCodProcSeletivo = Value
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
	Public WriteOnly Property CR_NomePessoa() As String
		Set(ByVal Value As String)
			mNomePessoa = Value
		End Set
	End Property
	Public WriteOnly Property CR_DataSituacao() As Object 'Date
		Set(ByVal Value As Object) 'Date)
			mDataSituacao = Value
		End Set
	End Property
	''' <summary>
	''' pOper 1 clears the screen for a new entry; any other value loads the keyed record and locks
	''' the date so the key cannot be edited.
	''' </summary>
	Private Sub sMostraTela(ByVal pOper As Short)
		On Error GoTo Erro_sMostra
		
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
		
		Select Case pOper
			Case 1 'Novo
				lfModoEdicao = 1
				
				lfLoading = True
				Me.txeDataSituacao.Text = ""
				Me.cbSituacao.ListIndex = 0
				
				Me.txeDataSituacao.Enabled = True
				Me.CRDater1(1).Visible = True
				
				Me.txeDataSituacao.SetFocus()
				
				lfLoading = False
				Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
				Exit Sub
			Case Else 
				lfLoading = True
				
				With oHstPSel
					.CodPessoa = mCodPessoa
					.CodProcSeletivo = mCodProcSeletivo
					.DataSituacao = mDataSituacao
					.TotalSet = False
					' If Retorno is not 0, Exit Select skips the lock below, so the date field and
					' picker keep their earlier state.
					.MontaSet()
					
					If .Retorno = 0 Then
						Me.txeDataSituacao.Text = .DataSituacao
						Me.lblDataSituacao.Caption = CR77Lib.oModObj.CR_f76GetDiaSemana(CR77Lib.P_EmpHorar, Me.txeDataSituacao.FormattedText, 0)
						' The stored situation code is used directly as the list index, so it must
						' match the AddItem order in Form_Load, e.g. 1 shows "Selecionado".
						Me.cbSituacao.ListIndex = .Situacao
					Else 
						lfLoading = False
						Exit Select
					End If
				End With
				
				Me.txeDataSituacao.Enabled = False
				Me.CRDater1(1).Visible = False
				
				lfLoading = False
		End Select
		
Sai_sMostra: 
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
		Exit Sub
		
Erro_sMostra: 
		Dim wRetorno As Short = CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Exibição da Tela", 0)
		Resume Sai_sMostra
		
	End Sub
	
	Private Sub cbSituacao_Click() Handles cbSituacao.Click
		
		If Not lfLoading Then
			Me.CRTBAR1.CR_SetBarra("00011")
		End If
		
	End Sub
	
	''' <summary>
	''' Only index 1 exists; the picked date is copied and the weekday is shown only when the text
	''' parses as a date.
	''' </summary>
	Private Sub CRDater1_Click(ByRef Index As Short)
		
		Dim lstDate As String
		
		lstDate = CRDater1(Index).Data
		
		Select Case Index
			Case 1
				Me.txeDataSituacao.Text = lstDate
				
				'Coloca o dia da semana...
				If VBLibrary.VB6Methods.IsDate6(Me.txeDataSituacao.FormattedText) Then
					Me.lblDataSituacao.Caption = CR77Lib.oModObj.CR_f76GetDiaSemana(CR77Lib.P_EmpHorar, Me.txeDataSituacao.FormattedText, 0)
				End If
		End Select
	End Sub
	
	
	Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
		On Error GoTo Erro_Operacao
		
		With Button
			
			
			Select Case .Key
				Case "SAI"
					Call VBLibrary.VB6Methods.Unload6(Me)
					' Set after Unload6 so the caller can read -1 as a plain exit.
					P_CodRetorno = -1
					Exit Sub
				Case "CANCELA"
					' In new mode cancel clicks the crTBProximo button; otherwise it reloads the
					' stored entry, discarding the user's edits.
					If lfModoEdicao = 1 Then
						lfModoEdicao = 0
						
						Me.CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBProximo)
					Else
						Me.CRTBAR1.CR_SetBarra("00022")
						Call sMostraTela(0)
						lfModoEdicao = 0
					End If
				Case "SALVA"
					' Needs the write privilege for the indicator stored in Form_Load.
					If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crGrava, 0) Then
						Exit Sub
					End If
					
					'Critica...
					If Not VBLibrary.VB6Methods.IsDate6(Trim(Me.txeDataSituacao.FormattedText)) Then
						CR77Lib.oErr.CR_Msg(22, 64, "Crítica")
						Me.txeDataSituacao.SetFocus()
						Exit Sub
					End If
					
					Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
					
					With oHstPSel
						.CodPessoa = mCodPessoa
						.CodProcSeletivo = mCodProcSeletivo
						.DataSituacao = Me.txeDataSituacao.FormattedText
						.Situacao = Me.cbSituacao.ListIndex
						
						' The key fields above are set before BuscaChave, and Salva then runs in
						' the current edit mode.
						.BuscaChave()
						
						.Salva(lfModoEdicao)
						
						' Codes above 2 show a message; 1 and 2 show nothing, and only 0 writes
						' the audit and refreshes.
						If .Retorno > 2 Then
							CR77Lib.oErr.CR_Msg(.Retorno, 16, "Salva")
						End If
						
						' Copied whatever Retorno is, so a later cancel in edit mode reloads by
						' this date.
						mDataSituacao = .DataSituacao
						
						If .Retorno = 0 Then
							CR77Lib.oAudit.CR_Registra("Hist. SituaçãoProc.Seletivo/Manutenção/Matr.: " & mMatricula & "/" & mCodProcSeletivo & "/" & mDataSituacao)
							
							lfModoEdicao = 0
							' Any value other than 1 takes the load path, redisplaying the saved
							' row read-only.
							Call sMostraTela(3)
							Me.CRTBAR1.CR_SetBarra("00022")
						End If
					End With
			End Select
			
		End With
		
Sai_Operacao: 
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
		Exit Sub
		
Erro_Operacao: 
		Dim wRetorno As Short = CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)
		Resume Sai_Operacao
		Resume 
		
	End Sub
	
	Private Sub Form_Load() Handles MyBase.Load
		
		CR77Lib.setaHelpContextID(Me)
		
		On Error GoTo Erro_Carga
		
		Me.Icon = CR77LibView.FMDI.Icon
		
		Call CR77LibView.CR_s76CenterForm(Me)
		lsUsrPrivInd = CR77Lib.I_PrivCad
		
		Me.StatusBar2.Panels(1).Text = "Proc.Seletivo: " & Me.mCodProcSeletivo & "-" & Me.mNomeProcSeletivo
		
		Me.StatusBar1.Panels(1).Text = "Matrícula: " & Me.mMatricula
		Me.StatusBar1.Panels(2).Text = Me.mNomePessoa
		
		Me.CRTBAR1.CR_SetBarra("00022")
		
		' The connection must be set before sMostraTela(0) calls MontaSet.
		Call CR77LibLogin.SetaConexao(oHstPSel.BDConexao)
		oHstPSel.BDClasse = CR77LibLogin.HSIS.BDClasse
		
		Me.lblDataSituacao.Caption = ""
		
		lfLoading = True
		
		Me.cbSituacao.AddItem("Em Seleção", -1)
		Me.cbSituacao.AddItem("Selecionado", -1)
		Me.cbSituacao.AddItem("Dispensado", -1)
		Me.cbSituacao.AddItem("Ausente", -1)
		Me.cbSituacao.AddItem("Homologado", -1)
		Me.cbSituacao.AddItem("Não Homologado", -1)
		Me.cbSituacao.AddItem("Homolog. Não Realizada", -1)
		Me.cbSituacao.AddItem("Desistente", -1)
		Me.cbSituacao.AddItem("Stand By", -1)
		
		' The list must be filled before any stored situation is applied as an index.
		Me.cbSituacao.ListIndex = 0
		
		' P_ModoOperacao 1 opens the form in new-entry mode; anything else loads the existing
		' entry.
		If P_ModoOperacao = 1 Then
			Call sMostraTela(1)
		Else
			Call sMostraTela(0)
		End If
		
		lfLoading = False
		Exit Sub
		
Erro_Carga: 
		' Any load failure shows the error and closes the form.
		Dim wRetorno As Short = CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Abertura", 0)
		Call VBLibrary.VB6Methods.Unload6(Me)
	End Sub
	
	Private Sub Form_QueryUnload(ByRef Cancel As Short, ByRef UnloadMode As Short) Handles MyBase.QueryUnload
		' An active cancel button means there are unsaved edits. Answering Yes keeps the form open
		' and runs the cancel action instead.
		If CRTBAR1.CR_BotaoAtivo(CRToolBar80.crEnumTBBotoes.crTBCancela) Then
			If CR77Lib.oErr.CR_ExibeErros(1, "", 36, "Confirmação", 1) = MsgBoxResult.Yes Then
				Cancel = -1
				Me.CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBCancela)
			End If
		End If
	End Sub
	
	Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
		
		On Error Resume Next
		
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
		
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
		
	End Sub
	
	Private Sub txeDataSituacao_Change() Handles txeDataSituacao.Change
		
		If Not lfLoading Then
			' Any typed change marks the screen as edited so save and cancel become available.
			Me.CRTBAR1.CR_SetBarra("00011")
		End If
	End Sub
End Class
