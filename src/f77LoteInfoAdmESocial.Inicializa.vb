' Runs the edit behaviour of a VB6-style form for administrative eSocial info lots, and builds the
' arrays that group its indexed controls. Change handlers turn on Save and Cancel, or a list
' button, once loading has ended. Typing a start date in the masked date fields fills the two
' dependent dates from the entries of vetPrazoCnt. The per-index lfloadingMsk flags gate that
' work, and txeCampo_GotFocus clears them.
Imports VBLibrary
Imports CRLib80

Partial Friend Class f77LoteInfoAdmESocial
	Inherits VBLibrary.VB6Form
	''' <summary>
	''' One flag per masked-field index (0 to 99). txeCampo_Change acts only while its entry is 0,
	''' and txeCampo_GotFocus sets it back to 0.
	''' </summary>
	Private lfloadingMsk(99) As Short

	Private Sql As String = ""
	Private LotacMask As String = ""
	Private Lotacformat As String = ""
	Private lsCodLotac As String = ""
	Private CtaCorrformat As String = ""
	Private CtaCorrmask As String = ""
	Private CtaFGTSformat As String = ""
	Private CtaFGTSmask As String = ""
	Private CodMnIBGEmask As String = ""
	Private CodMnIBGEformat As String = ""

	Private lsUsrPrivInd As String = "" 'local copy
	Private oGratPess As New oGratPess
	Private oTpPess As New o77TipoPessoa
	Private oLoteInfo As New oLoteInfoAdmESocial
	Private oCmpUsuAdm As New oCmpUsuAdm
	Private oPlanoValor As New oPlanoValor
	Private oBnfOpAdm As New oBnfOpAdm
	Dim sCodGrupo As String = ""
	Dim sCodClasse As String = ""
	Dim sCodTabela As String = ""
	Dim sCodSindicato As String = ""
	Dim sCodCargo As String = ""
	Dim sVincMultplGRupoCargo As String = ""
	Dim sCodGrupoCad As String = ""

	Public WithEvents cmdPlist_033 As VBLibrary.VB6CommandButton
	Public WithEvents cmdPlist_034 As VBLibrary.VB6CommandButton
	Public WithEvents cmdPlist_032 As VBLibrary.VB6CommandButton
	Public WithEvents cmdPlist_031 As VBLibrary.VB6CommandButton
	Public WithEvents cmdPlist_030 As VBLibrary.VB6CommandButton
	Public WithEvents opEStpRegimeJor_000 As VBLibrary.VB6OptionButton
	Public WithEvents opEStpRegimeJor_001 As VBLibrary.VB6OptionButton
	Public WithEvents opEStpRegimeJor_002 As VBLibrary.VB6OptionButton
	Public WithEvents opESTpRegimeTrab_000 As VBLibrary.VB6OptionButton
	Public WithEvents opESTpRegimeTrab_001 As VBLibrary.VB6OptionButton
	Public WithEvents opESNatAtividade_000 As VBLibrary.VB6OptionButton
	Public WithEvents opESNatAtividade_001 As VBLibrary.VB6OptionButton
	Public WithEvents chkOpc_007 As VBLibrary.VB6CheckBox
	Public WithEvents txCampo_048 As VBLibrary.VB6TextBox
	Public WithEvents cmdPlist_039 As VBLibrary.VB6CommandButton
	Public WithEvents txCampo_049 As VBLibrary.VB6TextBox
	Public WithEvents cmdPlist_040 As VBLibrary.VB6CommandButton
	Public WithEvents opESTpContaBancaria_000 As VBLibrary.VB6OptionButton
	Public WithEvents opESTpContaBancaria_001 As VBLibrary.VB6OptionButton
	Public WithEvents opESTpContaBancaria_002 As VBLibrary.VB6OptionButton

	Private Sub txCodBenef_Change() Handles txCodBenef.Change
		If Not lfLoading And lfModoEdicao = 1 Then cmdPlist(31).Enabled = True
		'Ao informar o cód do benefício deverá trazer automaticamente o cód do repasse.
		If txCodBenef.Text = "001" Then
			txRepasse.Text = "272"
		End If
		If (txCodBenef.Text = "013" Or txCodBenef.Text = "015") Then
			txRepasse.Text = txCodBenef.Text
		End If
	End Sub

	''' <summary>
	''' Edits made during loading are ignored, so filling the form does not enable Save or Cancel.
	''' </summary>
	Private Sub txCodPlano_Change() Handles txCodPlano.Change
		If Not lfLoading Then
			cmdSalva.Enabled = True
			cmdCancela.Enabled = True
		End If
	End Sub

	Private Sub txeCampo_Change(ByRef Index As Short)
		Dim liResp As Short
		Dim lsdias As String
		Dim lsdias2 As String
		lsdias = ""
		lsdias2 = ""

		'Prazos de contratação do benef.
		If lfloadingMsk(Index) = 0 Then
			' Only when the child record is not in mode 1 does the handler switch it to mode 2 and
			' reset toolbar buttons 3, 5, 6 and 7. Status becomes -1 on every accepted change.
			If S_ZenbeTra.S_Filhacad(1).Modo <> 1 Then
				S_ZenbeTra.S_Filhacad(1).Modo = 2
				CRTBAR1.CR_SetBotao(5, 2)
				CRTBAR1.CR_SetBotao(6, 1)
				CRTBAR1.CR_SetBotao(3, 2)
				CRTBAR1.CR_SetBotao(7, 1)
			End If
			S_ZenbeTra.S_Filhacad(1).Status = -1

			' Reapplies the same masks as txeCampo_GotFocus, so the format holds while typing.
			Select Case Index
				Case 0
					txeCampo(Index).Mask = "#####-###"
				Case 1, 2, 3 'Data estavel,abono,desli
					txeCampo(Index).Mask = "##/##/####"
			End Select

			' Runs only for index 1, and only when its formatted text is a valid date and the
			' value read from it has 8 characters.
			If Index = 1 AndAlso (VB6Methods.IsDate6(txeCampo(1).FormattedText) And VB6Methods.Len6(CRBiblioteca.GetTextBoxValue(txeCampo(1))) = 8) Then
				' Starts at 1, so element 0 of vetPrazoCnt is never read.
				For liResp = 1 To VB6ArrayMethods.UBound6(vetPrazoCnt, 1)
					' For an entry such as "X-045090", lsPrazo is "X", lsdias is 45 - 1 = 44 and
					' lsdias2 is 44 + 90 = 134.
					Dim lsPrazo As String = Mid(vetPrazoCnt(liResp), 1, InStr(vetPrazoCnt(liResp), "-") - 1)
					lsdias = CShort(Mid(vetPrazoCnt(liResp), InStr(vetPrazoCnt(liResp), "-") + 1, 3)) - 1
					lsdias2 = CDbl(lsdias) + CShort(Mid(vetPrazoCnt(liResp), InStr(vetPrazoCnt(liResp), "-") + 4, 3))
					' Only the entry whose prefix equals txCampo(15) sets the dates. Both are
					' counted in days from the date in txeCampo(1).
					If lsPrazo = txCampo(15).Text Then
						' Fills only empty fields, so dates already entered are kept.
						If CShort(lsdias) > 0 AndAlso CRBiblioteca.GetTextBoxValue(txeCampo(2)) = "" Then
							txeCampo(2).Text = CStr(VB6VariantMethods.DateAdd6("d", Val(lsdias), txeCampo(1).FormattedText))
						End If
						If CShort(lsdias2) > CDbl(lsdias) AndAlso CRBiblioteca.GetTextBoxValue(txeCampo(3)) = "" Then
							txeCampo(3).Text = CStr(VB6VariantMethods.DateAdd6("d", Val(lsdias2), txeCampo(1).FormattedText))
						End If
					End If
				Next liResp
			End If
		End If

	End Sub

	''' <summary>
	''' Clearing the flag lets later typing in this field run the logic in txeCampo_Change.
	''' </summary>
	Private Sub txeCampo_GotFocus(ByRef Index As Short)
		lfloadingMsk(Index) = 0
		Select Case Index
			Case 0
				txeCampo(Index).Mask = "#####-###"
			Case 1, 2, 3 'Data estavel,abono,desli
				txeCampo(Index).Mask = "##/##/####"
		End Select

	End Sub

	Private Sub txRepasse_Change() Handles txRepasse.Change
		If Not lfLoading Then
			cmdSalva.Enabled = True
			cmdCancela.Enabled = True
		End If
	End Sub

	Private Sub txUnNeg_Change() Handles txUnNeg.Change
		If Not lfLoading Then
			cmdSalva.Enabled = True
			cmdCancela.Enabled = True
		End If
	End Sub

	''' <summary>
	''' Builds the designer controls and the control arrays through InitializeComponents.
	''' </summary>
	<System.Diagnostics.DebuggerNonUserCode()>
	Public Sub New()
		MyBase.New()
		InitializeComponents()
	End Sub

	<System.Diagnostics.DebuggerNonUserCode()>
	Protected Overrides Sub InitializeComponents()
		MyBase.ObjectIsInitializing = True
		InitializeComponent()
		opEStpRegimeJor = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opEStpRegimeJor_000, opEStpRegimeJor_001, opEStpRegimeJor_002})
		opESTpRegimeTrab = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opESTpRegimeTrab_000, opESTpRegimeTrab_001})
		opESNatAtividade = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opESNatAtividade_000, opESNatAtividade_001})
		chkOpc = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CheckBox)(New VBLibrary.VB6CheckBox() {chkOpc_007, chkOpc_004, chkOpc_006, chkOpc_005, chkOpc_001, chkOpc_002, chkOpc_000})
		txCampo = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6TextBox)(New VBLibrary.VB6TextBox() {txCampo_048, txCampo_049, txCampo_031, txCampo_030, txCampo_027, txCampo_042, txCampo_029, txCampo_028, txCampo_033, txCampo_072, txCampo_009, txCampo_010, txCampo_011, txCampo_012, txCampo_013, txCampo_014, txCampo_008, txCampo_007, txCampo_006, txCampo_038, txCampo_036, txCampo_035, txCampo_037, txCampo_041, txCampo_040, txCampo_039, txCampo_024, txCampo_023, txCampo_022, txCampo_017, txCampo_018, txCampo_020, txCampo_015, txCampo_016, txCampo_021, txCampo_019, txCampo_005, txCampo_004, txCampo_003, txCampo_002, txCampo_001, txCampo_000, txCampo_026, txCampo_025, txCampo_034})
		cmdPlist = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdPlist_039, cmdPlist_040, cmdPlist_036, cmdPlist_035, cmdPlist_009, cmdPlist_014, cmdPlist_033, cmdPlist_034, cmdPlist_032, cmdPlist_031, cmdPlist_030, cmdPlist_037, cmdPlist_012, cmdPlist_027, cmdPlist_026, cmdPlist_025, cmdPlist_008, cmdPlist_016, cmdPlist_017, cmdPlist_018, cmdPlist_019, cmdPlist_020, cmdPlist_021, cmdPlist_029, cmdPlist_028, cmdPlist_007, cmdPlist_006, cmdPlist_005, cmdPlist_004, cmdPlist_003, cmdPlist_002, cmdPlist_001, cmdPlist_024, cmdPlist_000, cmdPlist_023, cmdPlist_022, cmdPlist_013, cmdPlist_010, cmdPlist_011, cmdPlist_015})
		opESTpContaBancaria = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opESTpContaBancaria_000, opESTpContaBancaria_001, opESTpContaBancaria_002})
		txeCampo = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6MaskEdBox)(New VBLibrary.VB6MaskEdBox() {txeCampo_000, txeCampo_030, txeCampo_002, txeCampo_001, txeCampo_003})
		opOpc = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opOpc_000, opOpc_001, opOpc_004, opOpc_005, opOpc_006})
		MyBase.ObjectIsInitializing = False
	End Sub

	<System.Diagnostics.DebuggerNonUserCode()>
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		' The Finally block makes sure the base form is disposed even if disposing the components
		' throws.
		Try
			If disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			MyBase.Dispose(disposing)
		End Try
	End Sub

End Class
