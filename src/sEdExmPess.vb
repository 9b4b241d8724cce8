' Edits or adds one medical-exam record for an employee through a dialog that exchanges its data
' with the shared S_ZenbeTra object. On load, P_ModoOperacao 0 fills the fields from S_ZenbeTra
' and locks the exam code and date; any other value clears them for a new entry. The PL1 pick list
' fills the exam or opinion fields through its Change event, keyed by the index the buttons set.
' On unload, the lfCancela flag decides whether the fields are copied back to S_ZenbeTra or only a
' zero return code is set.
Option Strict Off
Option Explicit On

Imports ADODB

Friend Class sEdExmPess
    Inherits VBLibrary.VB6Form
	'
	Private lfCancela As Short
	Public cmdPlist As VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)
	'
	<System.Diagnostics.DebuggerNonUserCode()> _
	Public Sub New()
		MyBase.New()
		InitializeComponents()
	End Sub
	'
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub InitializeComponents()
		Me.ObjectIsInitializing = True
		InitializeComponent()
		cmdPlist = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdPlist_001, cmdPlist_000})
		Me.ObjectIsInitializing = False
	End Sub
	'
	'
	'
	Private Sub cmdCancela_Click() Handles cmdCancela.Click
		
		lfCancela = True
		
		Call Unload6(Me)
		
	End Sub
	'
	'
	'
	Private Sub cmdOK_Click() Handles cmdOK.Click
    '
    If Trim(txCodExameMedico.Text) = "" Then
      ' Checks run as exam code, then date, then opinion, and each failure focuses the control
      ' that fixes that field.
      Call CR77Lib.oErr.CR_Msg(24, vbInformation, "Crítica")
      Call cmdPlist(0).SetFocus()
    Else
      If Not IsDate6(Trim(txeData.Text)) Then
        Call CR77Lib.oErr.CR_Msg(24, vbInformation, "Crítica")
        Call txeData.SetFocus()
      Else
        If Trim(txParecer.Text) = "" Then
          Call CR77Lib.oErr.CR_Msg(24, vbInformation, "Crítica")
          Call cmdPlist(1).SetFocus()
        Else
          ' lfCancela is still False here, so Form_Unload copies the fields back and sets a
          ' nonzero return code.
          Call Unload6(Me)
        End If
      End If
    End If
	End Sub
	'
	'
	'
	Private Sub cmdPList_Click(ByRef Index As Short)
    Dim s As String
    Dim Act As String
    Dim space As String
    '
    s = ""
    Act = ""
    space = ""
    Dim sql As String = ""
    '
    MousePointer = vbHourglass
    '
    With PL1
      .DBClasse = CR77LibLogin.HSIS.BDClasse
      Call SetaConexao(.DBConexao)
      '
      .Indice = Index
      Select Case Index
        Case 0
          .Tipo = CRPLst80.crEnumTipoPickList.crExamesMedicos
          .Titulo = "Exames Médicos"
          .Campo1 = "exmCodExameMedico"
          .Campo2 = "exmDenominacao"
          .Sql = "EXAME_MEDICO WHERE exmCodEmpresa='" & Replace(CR77Lib.P_EmpExMed, "'", "''") & "'"
          .SqlOrdCod = "ORDER BY exmCodExameMedico ASC"
        Case 1
          .Tipo = CRPLst80.crEnumTipoPickList.crTiposParecer
          .Titulo = "Tipos de Parecer"
          sql = "PARECMED "
          .Sql = sql
          s = ""
          ' s receives a comma list. For example, "A,B," loses its trailing comma and becomes the
          ' filter in ('A','B' ). An empty s leaves PARECMED unfiltered.
          Call CR77Lib.oFAD.CR_fGetOpcaoModulo(7, 6, s)
          If s <> "" Then
            If Strings.Right(s, 1) = "," Then
              s = Mid(s, 1, Len6(s) - 1)
            End If
            s = Replace(s, "'", "''")
            Act = ","
            space = "','"
            s = Replace(s, Act, space)
            s = "'" & s & "'"
            sql = sql & " WHERE cadCodDetAssunto in ("
            .Sql = sql & s & " )"
          End If
      End Select
      .Ativa()
    End With
  End Sub
	'
	'
	'
	Private Sub Form_Load() Handles MyBase.Load
		
		Call setaHelpContextID(Me)
		
		Me.Icon = FMDI.Icon
		
		Call CR_s76CenterForm(Me)
		
		If S_ZenbeTra.P_ModoOperacao = 0 Then ' Altera
			
			Me.Caption = "Edita Exames Médicos por Colaborador"
			cmdPlist(0).Enabled = False
			txeData.Enabled = False
			Me.txCodExameMedico.Text = S_ZenbeTra.P_epaCodStr1
			Me.txDenom.Text = S_ZenbeTra.P_epaDenominacao
			Me.txeData.Text = S_ZenbeTra.P_epaData
			Me.txParecer.Text = S_ZenbeTra.P_epaCodStr2
			Me.lblParecer.Caption = S_ZenbeTra.P_epaCmpStr1
			Me.txObservacao.Text = S_ZenbeTra.P_epaCmpStr2
			
		Else ' Inclusao
			
			Me.Caption = "Inclui Exames Médicos por Colaborador"
			cmdPlist(0).Enabled = True
			txeData.Enabled = True
			Me.txCodExameMedico.Text = ""
			Me.txDenom.Text = ""
			Me.txeData.Text = ""
			Me.txParecer.Text = ""
			Me.lblParecer.Caption = ""
			Me.txObservacao.Text = ""
			
		End If
		
		lfCancela = False
		'
	End Sub
	'
	Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
		
		
		If lfCancela Then
			S_ZenbeTra.P_CodRetorno = 0
			Me.txeData.Mask = ""
		Else
			S_ZenbeTra.P_epaCodStr1 = Me.txCodExameMedico.Text
			S_ZenbeTra.P_epaDenominacao = Me.txDenom.Text
			S_ZenbeTra.P_epaCodStr2 = Me.txParecer.Text
			S_ZenbeTra.P_epaCmpStr1 = Me.lblParecer.Caption
			' The date text is stored before the mask is cleared on the next line.
			S_ZenbeTra.P_epaData = Me.txeData.Text
			Me.txeData.Mask = ""
			S_ZenbeTra.P_epaCmpStr2 = Me.txObservacao.Text
			' True is nonzero in VB, so the caller can tell a confirm apart from the 0 set on
			' cancel.
			S_ZenbeTra.P_CodRetorno = True
		End If
		
	End Sub
	'
	Private Sub txeData_GotFocus() Handles txeData.GotFocus
			' The date mask is applied only once the field takes focus, and it is removed again on
			' unload.
			txeData.Mask = "##/##/####"
	End Sub
	'
	Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change
		With PL1
			
			' A False status leaves the fields untouched and only restores the cursor that
			' cmdPList_Click set to an hourglass.
			If Not Status Then
				Me.MousePointer = vbDefault
				Exit Sub
			End If
			
			Select Case Indice
				
				Case 0
					txCodExameMedico.Text = PL1.Retorno1
					txDenom.Text = PL1.Retorno2
					
				Case 1
					txParecer.Text = PL1.Retorno1
					lblParecer.Caption = PL1.Retorno2
					
			End Select
			Me.MousePointer = vbDefault
		End With
	End Sub
	'
	Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError
		CR77Lib.oErr.CR_TrataErros(CodErro, Descricao, 16, "Picklist")
		Me.MousePointer = vbDefault
	End Sub
End Class
