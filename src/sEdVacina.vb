' Dialog that collects a vaccine type, number and date. The type comes from a SQL pick list whose
' Change event stores the chosen code and shows its description. OK validates the three fields and
' closes the form; Cancel sets a flag and unloads it. On unload that flag decides whether the
' values and return code -1 go to S_ZenbeTra, or only return code 0.
Partial Friend Class sEdVacina
	Inherits VBLibrary.VB6Form
	
	
	Private lfCancela As Short
	Private vrTipoVacina As String = ""
	
	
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
	
	
	Private Sub cmdCancela_Click() Handles cmdCancela.Click
		
		' A nonzero flag makes Form_Unload skip copying the fields and report return code 0.
		lfCancela = -1
		VBLibrary.VB6Methods.Unload6(Me)
		
	End Sub


    Private Sub cmdOK_Click() Handles cmdOK.Click

        ' Focus goes to the pick-list button because the type is filled only by picking.
        If Trim(txTipoVacina.Text) = "" Then
            CR77Lib.oErr.CR_Msg(124, vbExclamation, "Crítica")
            cmdPlst1.SetFocus()
            Exit Sub
        End If

        If Not IsNumeric(txNroVacina.Text) Then
            CR77Lib.oErr.CR_Msg(124, vbCritical, "Crítica")
            txNroVacina.SetFocus()
            Exit Sub
        ElseIf Val(txNroVacina.Text) < 1 Then
            CR77Lib.oErr.CR_Msg(124, vbCritical, "Crítica")
            txNroVacina.SetFocus()
            Exit Sub
        End If

        If Not IsDate(txeData.Text) Then
            CR77Lib.oErr.CR_Msg(118, vbCritical, "Crítica")
            txeData.SetFocus()
            Exit Sub
        End If
        ' Closing runs Form_Unload, which publishes the values because the flag is still 0.
        Me.Close()

    End Sub

	
	Private Sub cmdPLst1_Click() Handles cmdPlst1.Click
		
		
		PL1.DBClasse = CR77LibLogin.HSIS.BDClasse
		Call CR77LibLogin.SetaConexao(PL1.DBConexao)
		PL1.Tipo = CRPLst80.crEnumTipoPickList.Sql
		
		PL1.Titulo = "Tipos vacina"
		
		PL1.Sql = "TIPVACIN"
		
		PL1.Ativa()
		
	End Sub
	
	
	Private Sub Form_Load() Handles MyBase.Load
		
		
		Call CR77Lib.setaHelpContextID(Me)
		Me.Icon = CR77LibView.FMDI.Icon
		
		Call CR77LibView.CR_s76CenterForm(Me)
		Me.Caption = "Inclui Vacinas"
		txTipoVacina.Text = ""
		txNroVacina.Text = ""
		txeData.Text = ""
		lblVacina.Caption = ""
		
		lfCancela = 0
		
	End Sub
	
	
	Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
		
		
		If lfCancela Then
			S_ZenbeTra.P_CodRetorno = 0
			Exit Sub
		End If
		
		' The stored pick-list code is sent, not the text box contents.
		S_ZenbeTra.P_dpaTipoVacina = vrTipoVacina
		S_ZenbeTra.P_dpaNroVacina = txNroVacina.Text
		S_ZenbeTra.P_dpaData = txeData.Text
		S_ZenbeTra.P_CodRetorno = -1
		
	End Sub
	
	
	Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change
		
		' Only a confirmed pick replaces the previous selection.
		If Status Then
			vrTipoVacina = PL1.Retorno1
			txTipoVacina.Text = vrTipoVacina
			lblVacina.Caption = PL1.Retorno2
		End If
		
	End Sub


    Private Sub txeData_GotFocus() Handles txeData.GotFocus
        txeData.Mask = "##/##/####"
    End Sub
End Class
