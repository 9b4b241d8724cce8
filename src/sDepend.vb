' Maintains the dependents of a pre-registered person. After a registration code is looked up, a
' grid lists each dependent with IRRF, family-allowance, benefit and student flags, followed by a
' totals row. Selecting a dependent enables two more tabs: one edits family-allowance
' civil-registry data through oDepSfAdm, and one lists vaccinations through oDepVacAdm. Adding or
' changing dependents and vaccines happens in modal forms that exchange values through shared P_
' variables. The admin objects all follow one pattern: set the key properties, call MontaSet, then
' read fields and call LeProximo while Retorno is 0. The flags lfAlterou and lfModoEdicao block
' lookups, picklists and closing while edits are pending, and lfLoadingSF stops programmatic field
' loads from counting as edits.
Option Strict Off
Option Explicit On
Imports ADODB
Friend Class sDepend
	Inherits VBLibrary.VB6Form
	
	''' <summary>
	''' Checked together with lfAlterou by every guard. Form_Load sets it to 0, and cmdPLst1_Click
	''' refuses picklists 0 and 5 when it equals 2.
	''' </summary>
	Private lfModoEdicao As Short
	''' <summary>
	''' Dirty flag for the family-allowance fields. The Change handlers store True (-1 in a Short),
	''' and save, cancel and lookup reset it to 0. Guards combine it with lfModoEdicao by bitwise
	''' Or, so any nonzero value in either counts as pending.
	''' </summary>
	Private lfAlterou As Short
	Private lfLoading As Short
	''' <summary>
	''' Raised while sMostraTelaSF fills the family-allowance fields, so their Change handlers
	''' neither set lfAlterou nor enable Save and Cancel.
	''' </summary>
	Private lfLoadingSF As Short
	Private lfloadingMsk(2) As Short
	Private lCodPessoa As Integer
	Private vrTipoDepend As String = ""
	Private vrTipoBeneficiario As String = ""
	Private vrNacionalidade As String = ""
	Private lsUsrPrivInd As String = ""
	Private liNroFilial As Short
	
	''' <summary>
	''' Indexed directly by the dependent number read from oDepAdm, so grDep_Click can find the
	''' validity flags from the number shown in grid column 0.
	''' </summary>
	Private vDep() As TD_Depend 'Vetor de Dependentes
	
	''' <summary>
	''' Dependent number of the row last chosen in grDep. It keys every family-allowance, vaccine
	''' and delete operation.
	''' </summary>
	Private liNroSeqlDP As Short
	Private lsNomeDP As String = ""
	
	Private oDepAdm As New oDepAdm
	Private oBnfOpAdm As New oBnfOpAdm
	Private oDepSfAdm As New oDepSfAdm
	Private oDepVacAdm As New oDepVacAdm
	Private oPreCadAdm As New oPreCadAdm
	
	''' <summary>
	''' Reloads grDep from oDepAdm for P_CodPreCad. Each record fills one row from row 1 down, and
	''' the counts of S marks in columns 5 to 8 go into the row just after the last dependent. It
	''' also leaves only the list tab active and disables delete until a row is picked again.
	''' </summary>
	Private Sub sMostraTelaDP()
		Dim liCont As Short
		Dim liRet As Short
		Dim liIdadeLimite As Short
		Dim ldDtLimite As Object
		Dim ldDtNasc As Object
		Dim liContSF As Short
		Dim liContIRRF As Short
		Dim liContBenef As Short
		Dim liContEstud As Short
		
		On Error GoTo TrataErro
		
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
		
		A_sLimpaGridFlex(grDep)
		lblDepSel.Caption = ""
		' Starts with indexes 0 and 1; records with higher numbers grow the array below.
		ReDim vDep(1)
		
		With Me.oDepAdm
			.CodPreCad = P_CodPreCad
			.TotalSet = True
			.MontaSet()
			liCont = 1
			liContSF = 0
			liContIRRF = 0
			liContBenef = 0
			liContEstud = 0
			' MontaSet positions on the first record and LeProximo advances. Any Retorno other
			' than 0 ends the loop, so an empty set leaves the grid blank.
			While .Retorno = 0
				With grDep
					.Row = liCont
					.Col = 0
					.set_ColAlignment(0, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
					.Text = CStr(Me.oDepAdm.NroDepend)
					' An empty birth date leaves ldDtNasc as an empty string for the age
					' comparisons below.
					If Me.oDepAdm.DataNascDep = "" Then
						liIdadeLimite = 0
						ldDtNasc = ""
					Else
						ldDtNasc = Me.oDepAdm.DataNascDep
					End If
					.Col = 1
					.Text = Me.oDepAdm.TipoDepExt
					.Col = 2
					' Preserve keeps the flags already stored for lower numbers while the array
					' grows to fit this dependent's number.
					If Me.oDepAdm.NroDepend > 1 Then
						ReDim Preserve vDep(Me.oDepAdm.NroDepend)
					End If
					.Text = Me.oDepAdm.NomeDepend
					.Col = 3
					.set_ColAlignment(3, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
					If Me.oDepAdm.SexoDepend = 0 Then
						.Text = "M"
					Else
						.Text = "F"
					End If
					.Col = 4
					.set_ColAlignment(4, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
					.Text = VBLibrary.VB6Methods.Format6(Me.oDepAdm.DataNascDep, "dd/mm/yyyy", 0, 0)
					.Col = 5
					.set_ColAlignment(5, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
					vDep(Me.oDepAdm.NroDepend).ValidoIRRF = Me.oDepAdm.ValidoIRRF
					If Me.oDepAdm.ValidoIRRF Then
						If Me.oDepAdm.IdadeLimiteIRRF > 0 Then
							liIdadeLimite = Me.oDepAdm.IdadeLimiteIRRF
							' The cutoff is today moved back by the age limit. For example, with a
							' limit of 21, a dependent born on or after the day exactly 21 years
							' ago gets S, and anyone older gets N* instead.
							ldDtLimite = VBLibrary.VB6VariantMethods.DateAdd6("yyyy", liIdadeLimite * -1, Today)
							' Both dates are compared as zero-padded yyyy/mm/dd strings, whose
							' text order matches date order, so >= means born on or after the
							' cutoff.
							If VBLibrary.VB6Methods.Format6(ldDtNasc, "yyyy/mm/dd", 0, 0) >= VBLibrary.VB6Methods.Format6(ldDtLimite, "yyyy/mm/dd", 0, 0) Then
								.Text = "S"
								liContIRRF = liContIRRF + 1
							Else
								.Text = "N*"
							End If
						Else
							' A limit of 0 or less means no age cutoff, so every dependent flagged
							' valid for IRRF counts.
							.Text = "S"
							liContIRRF = liContIRRF + 1
						End If
					Else
						.Text = "N"
					End If
					.Col = 6
					.set_ColAlignment(6, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
					vDep(Me.oDepAdm.NroDepend).ValidoSF = Me.oDepAdm.ValidoSalFam
					' Same age test as the IRRF column, using the family-allowance limit. The
					' stored ValidoSF is the raw flag, not the age-checked result, and it alone
					' decides whether grDep_Click enables the allowance and vaccine tabs.
					If Me.oDepAdm.ValidoSalFam Then
						If Me.oDepAdm.IdadeLimiteSF > 0 Then
							liIdadeLimite = Me.oDepAdm.IdadeLimiteSF
							ldDtLimite = VBLibrary.VB6VariantMethods.DateAdd6("yyyy", liIdadeLimite * -1, Today)
							If VBLibrary.VB6Methods.Format6(ldDtNasc, "yyyy/mm/dd", 0, 0) >= VBLibrary.VB6Methods.Format6(ldDtLimite, "yyyy/mm/dd", 0, 0) Then
								.Text = "S"
								liContSF = liContSF + 1
							Else
								.Text = "N*"
							End If
						Else
							.Text = "S"
							liContSF = liContSF + 1
						End If
					Else
						.Text = "N"
					End If
					.Col = 7
					.set_ColAlignment(7, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
					If Me.oDepAdm.BenefAssMedica = 1 Then
						.Text = "S"
						liContBenef = liContBenef + 1
					Else
						.Text = "N"
					End If
					.Col = 8
					.set_ColAlignment(8, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
					If Me.oDepAdm.Estudante = 1 Then
						.Text = "S"
						liContEstud = liContEstud + 1
					Else
						.Text = "N"
					End If
					liCont = liCont + 1
					' Adds a row whenever the next index would pass the last one, so a free row
					' always exists for the next record or for the totals.
					If liCont > .Rows - 1 Then .Rows = liCont + 1
				End With
				.LeProximo()
			End While
		End With
		
		' Runs only when at least one dependent was listed; liCont then points at the first free
		' row, which receives the totals.
		If liCont > 1 Then
			With grDep
				.Row = liCont
				.Col = 5
				.set_ColAlignment(5, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
				.Text = CStr(liContIRRF)
				.Col = 6
				.set_ColAlignment(6, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
				.Text = CStr(liContSF)
				.Col = 7
				.set_ColAlignment(7, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
				.Text = CStr(liContBenef)
				.Col = 8
				.set_ColAlignment(8, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
				.Text = CStr(liContEstud)
			End With
		End If
		
		' Tabs 1 and 2 stay off until a dependent row is clicked.
		With SSTab1
			.Enabled = True
			.set_TabEnabled(0, True)
			.set_TabEnabled(1, False)
			.set_TabEnabled(2, False)
		End With
		cmdOperDP(2).Enabled = False
		
Sai: 
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
		Exit Sub
		
TrataErro: 
		' A result of 5 from the error handler resumes after the failing statement; any other
		' result jumps to Sai to restore the cursor.
		liRet = CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Exibição da Tela")
		If liRet = 5 Then
			Resume Next
		End If
		Resume Sai
	End Sub
	
	''' <summary>
	''' Blanks every cell below the fixed header row 0 and keeps the row and column counts, so
	''' refills overwrite from row 1.
	''' </summary>
	Public Sub A_sLimpaGridFlex(ByRef pGrid As VBLibrary.VB6MSFlexGrid)
		Dim liUltLinha As Short = pGrid.Rows - 1
		Dim liLinha, liColuna As Short
		Dim liUltColuna As Short = pGrid.Cols - 1
		
		For liLinha = 1 To liUltLinha
			For liColuna = 0 To liUltColuna
				pGrid.Row = liLinha
				pGrid.Col = liColuna
				pGrid.Text = ""
			Next liColuna
		Next liLinha
	End Sub
	
	Private Sub cbFilial_Click() Handles cbFilial.Click
		If cbFilial.Text = "TODOS" Then
			liNroFilial = 0
		Else
			liNroFilial = CShort(Val(cbFilial.Text))
		End If
		
	End Sub
	
	Private Sub cbFilial_GotFocus() Handles cbFilial.GotFocus
		' Only warns; focus still moves to the combo.
		If lfModoEdicao Or lfAlterou Then
			CR77Lib.oErr.CR_Msg(202, 64, "Crítica")
		End If
	End Sub
	
	Private Sub cbTpPess_GotFocus() Handles cbTpPess.GotFocus
		If lfModoEdicao Or lfAlterou Then
			CR77Lib.oErr.CR_Msg(202, 64, "Crítica")
		End If
		
	End Sub
	
	''' <summary>
	''' Discards edits by re-reading the family-allowance record. A nonzero Retorno from MontaSet
	''' blanks the form for a new entry; otherwise sMostraTelaSF(0) reloads the stored values. With
	''' no dependent number set, only the flag and buttons are reset.
	''' </summary>
	Private Sub cmdCancel_Click() Handles cmdCancel.Click
		If Me.oDepSfAdm.NroDepend Then
			With Me.oDepSfAdm
				.TotalSet = False
				.MontaSet()
				If .Retorno Then
					sMostraTelaSF((1))
				Else
					sMostraTelaSF((0))
				End If
			End With
		End If
		lfAlterou = 0
		cmdSalva.Enabled = (False)
		cmdCancel.Enabled = (False)
	End Sub
	
	
	''' <summary>
	''' Returns the vaccine buttons to their state with no row selected.
	''' </summary>
	Private Sub cmdCancVac_Click() Handles cmdCancVac.Click
		cmdExclui.Enabled = (False)
		cmdCancVac.Enabled = (False)
		cmdInclui.Enabled = (True)
	End Sub
	
	''' <summary>
	''' Deletes the vaccine in the current grCot row after a privilege check and confirmation. The
	''' buttons are reset first, so a declined confirmation still leaves only Include enabled.
	''' </summary>
	Private Sub cmdExclui_Click() Handles cmdExclui.Click
		
		If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crPrivilExcluir, 0) Then
			cmdCancVac_Click()
			Exit Sub
		End If
		
		cmdExclui.Enabled = (False)
		cmdCancVac.Enabled = (False)
		cmdInclui.Enabled = (True)
		
		If CR77Lib.oErr.CR_Msg(12, 292, "Exclusão") <> System.Windows.Forms.DialogResult.Yes Then Exit Sub
		' From here on, errors are ignored, and a nonzero Retorno leaves the grid as it was.
		On Error Resume Next
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
		
		' The delete key comes from the selected row: the type from column 0 and the number from
		' column 2.
		grCot.Col = 0
		P_dpaTipoVacina = grCot.Text
		grCot.Col = 2
		P_dpaNroVacina = grCot.Text
		
		With Me.oDepVacAdm
			.CodPreCad = P_CodPreCad
			.NroDepend = liNroSeqlDP
			.TipoVacina = P_dpaTipoVacina
			.NroVacina = P_dpaNroVacina
			.TotalSet = False
			.Exclui(0)
			If .Retorno = 0 Then
				.TotalSet = False
				' Re-querying positions oDepVacAdm on the first vaccine, which sMostraGrid then
				' reads to the end.
				.MontaSet()
				sMostraGrid()
			End If
		End With
		
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
	End Sub
	
	Private Sub cmdImpVac_Click() Handles cmdImpVac.Click
		With f76CadDependSFImp
			' The pre-registered person shown: its code (the matrícula typed), branch and grouping.
			.CR_Candidato = 0
			.CR_CodPessoa = lCodPessoa
			.CR_Matricula = P_CodPreCad
			.CR_NroFilial = oPreCadAdm.NroFilial
			.CR_CodAgrupMatr = oPreCadAdm.CodAgrupMatr
			.CR_Exibe()
		End With
	End Sub
	
	''' <summary>
	''' Adds a vaccine through the modal sEdVacina form. Its result is read back from P_CodRetorno
	''' and the P_dpa vaccine values, and a zero P_CodRetorno means nothing is saved.
	''' </summary>
	Private Sub cmdInclui_Click() Handles cmdInclui.Click
		
		If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crPrivilIncluir, 0) Then Exit Sub
		
		P_ModoOperacao = 1
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
		
		sEdVacina.Show(1, Nothing)
		VBLibrary.VB6Methods.DoEvents6()
		Me.Refresh()
		
		If Not (P_CodRetorno = 0) Then
			On Error GoTo TrataErro
			With Me.oDepVacAdm
				.CodPreCad = P_CodPreCad
				.NroDepend = liNroSeqlDP
				.TipoVacina = P_dpaTipoVacina
				.NroVacina = P_dpaNroVacina
				.DataVacina = P_dpaData
				.TotalSet = False
				' BuscaChave runs on the key and date already set on the object, before Salva
				' writes it.
				.BuscaChave()
				.Salva(-1)
				If .Retorno = 0 Then
					.CodPreCad = P_CodPreCad
					.NroDepend = liNroSeqlDP
					.TotalSet = False
					.MontaSet()
					sMostraGrid()
				End If
			End With
		End If
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
		Exit Sub
		
TrataErro: 
		CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Atualização")
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
	End Sub
	
	''' <summary>
	''' Looks up the code typed in txNroMatric and loads its dependents. A non-numeric entry raises
	''' an error in CInt and ends in the handler without touching the grid.
	''' </summary>
	Private Sub cmdMostra_Click() Handles cmdMostra.Click
		
		
		If lfModoEdicao Or lfAlterou Then
			CR77Lib.oErr.CR_Msg(202, 64, "Crítica")
			Exit Sub
		End If
		
		SSTab1.Tab = (0)
		
		On Error GoTo TrataErro
		
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
		P_CodPreCad = CInt(txNroMatric.Text)
		
		' Negative codes are refused with message 128, and the name and person code are cleared.
		If P_CodPreCad < 0 Then 'Pre-Cadastrado, recem-contratado
			CR77Lib.oErr.CR_Msg(128, 16, "Matrícula")
			lCodPessoa = 0
			txExibeNome.Caption = ""
			Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
			txNroMatric.SetFocus()
			Exit Sub
		End If
		
		With Me.oPreCadAdm
			.CodPreCad = P_CodPreCad
			.MontaSet()
			' If the person is not found, the name caption keeps its current text, but the
			' dependent list is still loaded for the code.
			If .Retorno = 0 Then
				txExibeNome.Caption = .NomeExtenso
			End If
		End With
		
		P_dpaNroMatric = CInt(txNroMatric.Text)
		P_dpaNomeColab = txExibeNome.Caption
		
		sMostraTelaDP()
		cmdOperDP(1).Enabled = (True)
		lfAlterou = 0
		Me.Refresh()
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
		Exit Sub
		
TrataErro: 
		MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
		CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Busca")
	End Sub
	
	Private Sub cmdMostra_GotFocus() Handles cmdMostra.GotFocus
		If lfModoEdicao Or lfAlterou Then
			CR77Lib.oErr.CR_Msg(202, 64, "Crítica")
		End If
	End Sub
	
	''' <summary>
	''' Control-array handler: index 0 closes the form, 1 adds a dependent through the modal
	''' sEdDependente, and 2 deletes the selected dependent.
	''' </summary>
	Private Sub cmdOperDP_Click(ByRef Index As Short)
		
		On Error GoTo TrataErro
		
		Select Case Index
			Case 0
				' Sai ' Verificar se existem alterações pendentes
				If lfModoEdicao Or lfAlterou Then
					CR77Lib.oErr.CR_Msg(202, 64, "Crítica")
					Exit Sub
				End If
				VBLibrary.VB6Methods.Unload6(Me)
			Case 1
				If CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crPrivilIncluir, 0) Then
					P_dpaModoEdicao = 1
					' P_dpaModoEdicao is set to 1 here and to 0 in grDep_DblClick, which separates
					' an inclusion from an edit of P_dpaNroDepend. P_dpaAlterou afterwards decides
					' whether the list is reloaded.
					Call sEdDependente.Show(1, Nothing)
					If P_dpaAlterou Then
						Call sMostraTelaDP()
					End If
				End If
			Case 2
				If CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crPrivilExcluir, 0) Then
					If CR77Lib.oErr.CR_Msg(12, 292, "Exclusão") = System.Windows.Forms.DialogResult.Yes Then
						Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
						With Me.oDepAdm
							.CodPreCad = P_CodPreCad
							.NroDepend = liNroSeqlDP
							' If the dependent delete returns a nonzero Retorno, the benefit
							' options are left alone and the list is not reloaded.
							.Exclui(0)
							If .Retorno Then
								Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
								Exit Sub
							End If
						End With
						With Me.oBnfOpAdm
							' oBnfOpAdm gets its connection here, just before use, unlike the
							' objects connected in Form_Load.
							CR77LibLogin.SetaConexao(.BD)
							.TipoBanco = CR77LibLogin.HSIS.BDClasse
							.CodPreCad = P_CodPreCad
							.NroDependente = liNroSeqlDP
							.Exclui(3)
						End With
						Call sMostraTelaDP()
						Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
					End If
				End If
		End Select
		
		Exit Sub
TrataErro: 
		' Errors are reported only for deletion; for the other indexes the handler just restores
		' the cursor.
		If Index = 2 Then
			CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Exclusão")
		End If
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
	End Sub
	
	''' <summary>
	''' Opens the PL1 picklist for the clicked index. The choice comes back later through
	''' PL1_Change, with the same index in Indice.
	''' </summary>
	Private Sub cmdPLst1_Click(ByRef Index As Short)
		
		PL1.DBClasse = (CR77LibLogin.HSIS.BDClasse)
		CR77LibLogin.SetaConexao(PL1.DBConexao)
		
		' Index 0 and the person picklist (5) are refused while an edit is pending, since choosing
		' a person reloads the whole screen.
		If (Index = 0 Or Index = 5) AndAlso (lfModoEdicao = 2 Or lfAlterou <> 0) Then
			CR77Lib.oErr.CR_Msg(202, 64, "Crítica")
			Exit Sub
		Else
			lblFilial.Caption = ""
		End If
		With PL1
			.Indice = Index
			Select Case Index
				Case 3
					.Tipo = (CRPLst80.crEnumTipoPickList.crPLSQL)
					.Sql = "NACIONAL"
					.Titulo = "Nacionalidades"
				Case 4
					.Tipo = (CRPLst80.crEnumTipoPickList.crPLSQL)
					.Sql = "ESTADO"
					.Titulo = "Estados"
				Case 5
					.Tipo = (CRPLst80.crEnumTipoPickList.crPLTabl8)
					.Titulo = "Pre-Cadastros"
					.Campo1 = "prcCodPreCad"
					.Campo2 = "prcNomeExtenso"
					.Sql = "pre_Cadastro_adm"
					.SqlOrdCod = "ORDER BY prcCodPreCad ASC"
					.SqlOrdAlfa = "ORDER BY prcNomeExtenso ASC"
			End Select
			.Ativa()
		End With
	End Sub
	
	''' <summary>
	''' Validates the family-allowance form in this order: nationality required, state checked
	''' against the ESTADO table, each date field either empty or a valid date, then the
	''' suspension/reinstatement pair. The first failure shows a message, focuses the field and
	''' saves nothing.
	''' </summary>
	Private Sub cmdSalva_Click() Handles cmdSalva.Click
		
		' Without the include privilege, pending edits are thrown away by reloading the stored
		' record.
		If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crPrivilIncluir, 0) Then
			cmdCancel_Click()
			Exit Sub
		End If
		
		If Trim(txNacionalidade.Text) = "" Then
			CR77Lib.oErr.CR_Msg(24, 64, "Crítica")
			cmdPLst1(3).SetFocus()
			Exit Sub
		End If
		
		If Trim(txEstadoNascim.Text) <> "" Then
			txEstadoNascim.Text = UCase(txEstadoNascim.Text)
			If CR77Lib.oModObj.CR_fGetDescrCarac("ESTADO", txEstadoNascim.Text) = "" Then
				CR77Lib.oErr.CR_Msg(24, 64, "Crítica")
				txEstadoNascim.SetFocus()
				Exit Sub
			End If
		End If
		
		If CRLib80.CRBiblioteca.GetTextBoxValue(txeDtEntrCertidao) <> "" Then
			If Not VBLibrary.VB6Methods.IsDate6(txeDtEntrCertidao.Text) Then
				CR77Lib.oErr.CR_Msg(22, 64, "Crítica")
				txeDtEntrCertidao.SetFocus()
				Exit Sub
			End If
		Else
			' Clearing the mask before the text leaves an empty date field unmasked until it next
			' gets focus, when its GotFocus handler applies the date mask again.
			txeDtEntrCertidao.Mask = ""
			txeDtEntrCertidao.Text = ""
		End If
		
		If CRLib80.CRBiblioteca.GetTextBoxValue(txeDtBaixa) <> "" Then
			If Not VBLibrary.VB6Methods.IsDate6(txeDtBaixa.Text) Then
				CR77Lib.oErr.CR_Msg(22, 64, "Crítica")
				txeDtBaixa.SetFocus()
				Exit Sub
			End If
		Else
			txeDtBaixa.Mask = ""
			txeDtBaixa.Text = ""
		End If
		
		If CRLib80.CRBiblioteca.GetTextBoxValue(txeDtSuspSF) <> "" Then
			If Not VBLibrary.VB6Methods.IsDate6(txeDtSuspSF.Text) Then
				CR77Lib.oErr.CR_Msg(22, 64, "Crítica")
				txeDtSuspSF.SetFocus()
				Exit Sub
			End If
		Else
			txeDtSuspSF.Mask = ""
			txeDtSuspSF.Text = ""
		End If
		
		If CRLib80.CRBiblioteca.GetTextBoxValue(txeDtReinSF) <> "" Then
			If Not VBLibrary.VB6Methods.IsDate6(txeDtReinSF.Text) Then
				CR77Lib.oErr.CR_Msg(22, 64, "Crítica")
				txeDtReinSF.SetFocus()
				Exit Sub
			End If
		Else
			txeDtReinSF.Mask = ""
			txeDtReinSF.Text = ""
		End If
		
		' A reinstatement date requires a suspension date.
		If (CRLib80.CRBiblioteca.GetTextBoxValue(txeDtSuspSF) = "") And (CRLib80.CRBiblioteca.GetTextBoxValue(txeDtReinSF) <> "") Then
			CR77Lib.oErr.CR_Msg(22, 64, "Crítica")
			txeDtSuspSF.SetFocus()
			Exit Sub
		End If
		
		If CRLib80.CRBiblioteca.GetTextBoxValue(txeDtReinSF) <> "" Then
			' A reinstatement before the suspension gives a negative day count and is refused with
			' 238; for example, suspension on the 20th and reinstatement on the 5th of the same
			' month gives -15. The next check refuses both dates in the same month and year with
			' 283, so reinstatement must fall in a later month.
			If VBLibrary.VB6VariantMethods.DateDiff6("d", txeDtSuspSF.Text, txeDtReinSF.Text, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) < 0 Then
				'      Limite deve ser maior que data inicial.
				CR77Lib.oErr.CR_Msg(238, 64, "Crítica")
				txeDtSuspSF.SetFocus()
				Exit Sub
			End If
			If (Year(CDate(txeDtSuspSF.Text)) = Year(CDate(txeDtReinSF.Text))) And (Month(CDate(txeDtSuspSF.Text)) = Month(CDate(txeDtReinSF.Text))) Then
				CR77Lib.oErr.CR_Msg(283, 64, "Crítica")
				txeDtSuspSF.SetFocus()
				Exit Sub
			End If
		End If
		
		On Error GoTo TrataErro
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
		
		' The buttons go off before saving. On an error, the handler calls cmdCancel_Click, which
		' reloads the stored record.
		cmdSalva.Enabled = (False)
		cmdCancel.Enabled = (False)
		
		With Me.oDepSfAdm
			.CodPreCad = P_CodPreCad
			.NroDepend = liNroSeqlDP
			.Nacionalidade = txNacionalidade.Text
			.LocalNascim = txLocalNascim.Text
			.EstadoNascim = txEstadoNascim.Text
			.Cartorio = txCartorio.Text
			.NroRegistroDep = txNroRegistro.Text
			.NroLivroRegistro = txNroLivroRegistro.Text
			.NroFolhaRegistro = txNroFolhaRegistro.Text
			
			If CRLib80.CRBiblioteca.GetTextBoxValue(txeDtEntrCertidao) = "" Then
				.DtEntrCertidao = ""
			Else
				.DtEntrCertidao = txeDtEntrCertidao.Text
			End If
			
			If CRLib80.CRBiblioteca.GetTextBoxValue(txeDtBaixa) = "" Then
				.DtBaixa = ""
			Else
				.DtBaixa = txeDtBaixa.Text
			End If
			
			If CRLib80.CRBiblioteca.GetTextBoxValue(txeDtSuspSF) = "" Then
				.DtSuspSF = ""
			Else
				.DtSuspSF = txeDtSuspSF.Text
			End If
			
			If CRLib80.CRBiblioteca.GetTextBoxValue(txeDtReinSF) = "" Then
				.DtReinSF = ""
			Else
				.DtReinSF = txeDtReinSF.Text
			End If
			
			' BuscaChave positions on the key set above before Salva writes the values.
			.BuscaChave()
			.Salva(-1)
		End With
		lfAlterou = 0
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
		Exit Sub
		
TrataErro: 
		CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Atualização")
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
		cmdCancel_Click()
	End Sub
	
	''' <summary>
	''' Connects each admin object to the session database and sets up the headers and widths of
	''' both grids. The tabs and dependent buttons stay disabled until a person is looked up.
	''' </summary>
	Private Sub Form_Load() Handles MyBase.Load
		
		CR77Lib.setaHelpContextID(Me)
		
		Me.Icon = CR77LibView.FMDI.Icon
		
		CR77LibLogin.SetaConexao(Me.oDepAdm.BD)
		Me.oDepAdm.TipoBanco = CR77LibLogin.HSIS.BDClasse
		
		CR77LibLogin.SetaConexao(Me.oDepSfAdm.BD)
		Me.oDepSfAdm.TipoBanco = CR77LibLogin.HSIS.BDClasse
		
		CR77LibLogin.SetaConexao(Me.oDepVacAdm.BD)
		Me.oDepVacAdm.TipoBanco = CR77LibLogin.HSIS.BDClasse
		
		CR77LibLogin.SetaConexao(Me.oPreCadAdm.BD)
		Me.oPreCadAdm.TipoBanco = CR77LibLogin.HSIS.BDClasse
		
		Me.Top = 45
		Me.Left = 45
		
		lblDepSel.Caption = ""
		
		On Error GoTo TrataErro
		
		lfModoEdicao = 0 ' sem entrar no sub Form_activate pela 1a vez
		
		SSTab1.Enabled = (False)
		cmdOperDP(1).Enabled = (False)
		cmdOperDP(2).Enabled = (False)
		
		lfLoading = True
		
		lfloadingMsk(0) = True
		lfloadingMsk(1) = True
		lfloadingMsk(2) = True
		
		lblNacion.Caption = ""
		lblFilial.Caption = ""
		
		' P_InsNumMatr chooses the second argument used when filling the branch combo.
		If CR77Lib.P_InsNumMatr = 1 Then
			CR77Lib.oModObj.CR_sCarregaFiliais(cbFilial, 1)
		Else
			CR77Lib.oModObj.CR_sCarregaFiliais(cbFilial, 0)
		End If
		
		With grDep
			.Cols = 9
			' The initial row count is the control height divided by 230; sMostraTelaDP and
			' sMostraGrid add rows as needed.
			.Rows = .Height / 230
			.set_FixedAlignment(0, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
			.set_FixedAlignment(1, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
			.set_FixedAlignment(2, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
			.set_FixedAlignment(3, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
			.set_FixedAlignment(4, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
			.set_FixedAlignment(5, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
			.set_FixedAlignment(6, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
			.set_FixedAlignment(7, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
			.set_FixedAlignment(8, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
			
			.set_ColWidth(0, 450)
			.set_ColWidth(1, 2500)
			.set_ColWidth(2, 3000)
			.set_ColWidth(3, 450)
			.set_ColWidth(4, 1215)
			.set_ColWidth(5, 450)
			.set_ColWidth(6, 450)
			.set_ColWidth(7, 850)
			.set_ColWidth(8, 850)
			
			.Row = 0
			.Col = 0
			.Text = "#"
			.Col = 1
			.Text = "Tipo"
			.Col = 2
			.Text = "Nome"
			.Col = 3
			.Text = "Sexo"
			.Col = 4
			.Text = "Dt. Nasc."
			.Col = 5
			.Text = "IRRF"
			.Col = 6
			.Text = "S.F."
			.Col = 7
			.Text = "Benef."
			.Col = 8
			.Text = "Estudante"
		End With
		
		With grCot
			.Cols = 4
			.Rows = .Height / 230
			
			.set_FixedAlignment(0, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom)
			.set_FixedAlignment(1, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom)
			.set_FixedAlignment(2, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom)
			.set_FixedAlignment(3, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom)
			
			.set_ColWidth(0, 625)
			.set_ColWidth(1, 3750)
			.set_ColWidth(2, 625)
			.set_ColWidth(3, 1250)
			
			.Row = 0
			.Col = 0
			.Text = "Tipo"
			.Col = 1
			.Text = "Denominação"
			.Col = 2
			.Text = "Nro."
			.Col = 3
			.Text = "Data"
			
		End With
		
		Exit Sub
' Any setup failure is reported and the form is unloaded.
TrataErro: 
		CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Busca")
		VBLibrary.VB6Methods.Unload6(Me)
	End Sub
	
	Private Sub Form_QueryUnload(ByRef Cancel As Short, ByRef UnloadMode As Short) Handles MyBase.QueryUnload
		
		If lfModoEdicao Or lfAlterou Then
			' Message 202 is shown and the unload is cancelled while edits are pending.
			CR77Lib.oErr.CR_Msg(202, 64, "Encerramento")
			Cancel = True
		End If
		
	End Sub
	
	Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
		On Error Resume Next
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
	End Sub
	
	''' <summary>
	''' A row with an empty type column enables only Include; a filled row enables Delete and
	''' Cancel.
	''' </summary>
	Private Sub grCot_Click() Handles grCot.Click
		With grCot
			.Col = 0
			If Trim(.Text) = "" Then
				cmdExclui.Enabled = (False)
				cmdInclui.Enabled = (True)
				cmdCancVac.Enabled = (False)
			Else
				cmdExclui.Enabled = (True)
				cmdInclui.Enabled = (False)
				cmdCancVac.Enabled = (True)
			End If
		End With
	End Sub
	
	''' <summary>
	''' pOper 1 blanks the family-allowance fields for a dependent with no record and focuses the
	''' nationality picklist. Any other value falls through and reloads the fields from oDepSfAdm.
	''' </summary>
	Private Sub sMostraTelaSF(ByRef pOper As Short)
		
		On Error GoTo TrataErro
		
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
		
		Select Case pOper
			Case 1
				lfLoadingSF = True
				
				txNroSeqlSF.Text = CStr(liNroSeqlDP)
				txNomeSF.Text = lsNomeDP
				
				txNacionalidade.Text = ""
				lblNacion.Caption = ""
				txLocalNascim.Text = ""
				txEstadoNascim.Text = ""
				txCartorio.Text = ""
				txNroRegistro.Text = ""
				txNroLivroRegistro.Text = ""
				txNroFolhaRegistro.Text = ""
				txeDtEntrCertidao.Mask = ""
				txeDtEntrCertidao.Text = ""
				txeDtBaixa.Mask = ""
				txeDtBaixa.Text = ""
				txeDtSuspSF.Mask = ""
				txeDtSuspSF.Text = ""
				txeDtReinSF.Mask = ""
				txeDtReinSF.Text = ""
				cmdPLst1(3).SetFocus()
				lfLoadingSF = False
				Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
				
				Exit Sub
			Case 0
		End Select
		
		lfloadingMsk(1) = True
		lfloadingMsk(2) = True
		' Set before touching the fields, so the Change events fired by these assignments do not
		' mark the form as changed.
		lfLoadingSF = True
		txNroSeqlSF.Text = CStr(liNroSeqlDP)
		txNomeSF.Text = lsNomeDP
		
		' Masks are removed before each assignment, so a date field shows exactly the stored text
		' until it gets focus.
		txeDtEntrCertidao.Mask = ""
		txeDtEntrCertidao.Text = ""
		txeDtBaixa.Mask = ""
		txeDtBaixa.Text = ""
		txeDtSuspSF.Mask = ""
		txeDtSuspSF.Text = ""
		txeDtReinSF.Mask = ""
		txeDtReinSF.Text = ""
		
		' MontaSet runs again even when the caller has just run it, so the fields always reflect a
		' fresh read. If nothing is found, only the number and name are shown.
		With Me.oDepSfAdm
			.CodPreCad = P_CodPreCad
			.NroDepend = liNroSeqlDP
			.TotalSet = False
			.MontaSet()
			If .Retorno = 0 Then
				txNacionalidade.Text = .Nacionalidade
				lblNacion.Caption = CR77Lib.oModObj.CR_fGetDescrCarac("NACIONAL", txNacionalidade.Text)
				txLocalNascim.Text = .LocalNascim
				txEstadoNascim.Text = .EstadoNascim
				txCartorio.Text = .Cartorio
				txNroRegistro.Text = .NroRegistroDep
				txNroLivroRegistro.Text = .NroLivroRegistro
				txNroFolhaRegistro.Text = .NroFolhaRegistro
				txeDtEntrCertidao.Text = .DtEntrCertidao
				txeDtBaixa.Text = .DtBaixa
				txeDtSuspSF.Text = .DtSuspSF
				txeDtReinSF.Text = .DtReinSF
			End If
		End With
		
		lfLoadingSF = False
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
		Exit Sub
		
TrataErro: 
		' Result 5 resumes after the failing statement; otherwise only the cursor is restored.
		Select Case CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Exibição da Tela")
			Case 5
				Resume Next
		End Select
		
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
	End Sub
	
	''' <summary>
	''' Fills grCot from the record set already opened on oDepVacAdm, so callers must set the key
	''' and call MontaSet first. The type description is looked up in the TIPVACIN table.
	''' </summary>
	Private Sub sMostraGrid()
		Dim liCont As Short
		
		On Error GoTo TrataErro
		
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
		
		A_sLimpaGridFlex(grCot)
		' The header of column 3 is rewritten after the clear, which only blanks the rows below
		' row 0.
		grCot.Row = 0
		grCot.Col = 3
		grCot.Text = "Data"
		
		txNroDepVc.Text = CStr(liNroSeqlDP)
		txNomeDepVc.Text = lsNomeDP
		
		liCont = 1
		
		With Me.oDepVacAdm
			While Me.oDepVacAdm.Retorno = 0
				grCot.Row = liCont
				grCot.Col = 0
				grCot.set_ColAlignment(0, 2)
				grCot.Text = .TipoVacina
				
				grCot.Col = 1
				grCot.set_ColAlignment(1, 0)
				grCot.Text = CR77Lib.oModObj.CR_fGetDescrCarac("TIPVACIN", VBLibrary.VB6SpecialMethods.ByVal6(Of String)(.TipoVacina))
				
				grCot.Col = 2
				grCot.set_ColAlignment(2, 2)
				grCot.Text = CStr(.NroVacina)
				
				grCot.Col = 3
				grCot.set_ColAlignment(3, 2)
				grCot.Text = VBLibrary.VB6Methods.Format6(.DataVacina, "dd/mm/yyyy", 0, 0) & ""
				
				liCont = liCont + 1
				If liCont > grCot.Rows - 1 Then grCot.Rows = liCont + 1
				.LeProximo()
			End While
		End With
		
Sai: 
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
		Exit Sub
		
TrataErro: 
		Select Case CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Exibição da Tela")
			Case 5
				Resume Next
		End Select
		Resume Sai
		
	End Sub
	
	''' <summary>
	''' Selecting a row stores its dependent number and name for the tabs and for delete; a blank
	''' row disables them.
	''' </summary>
	Private Sub grDep_Click() Handles grDep.Click
		
		With grDep
			.Col = 0
			If .Text = "" Then
				cmdOperDP(2).Enabled = False
				With SSTab1
					.set_TabEnabled(1, False)
					.set_TabEnabled(2, False)
				End With
				lblDepSel.Caption = ""
			Else
				liNroSeqlDP = CShort(.Text)
				P_dpaNroDepend = liNroSeqlDP
				.Col = 2
				lsNomeDP = .Text
				lblDepSel.Caption = lsNomeDP
				
				' Both the allowance tab and the vaccine tab depend on the raw ValidoSF flag that
				' sMostraTelaDP stored in vDep.
				If vDep(liNroSeqlDP).ValidoSF Then
					With SSTab1
						.set_TabEnabled(1, True)
						.set_TabEnabled(2, True)
					End With
				Else
					With SSTab1
						.set_TabEnabled(1, False)
						.set_TabEnabled(2, False)
					End With
				End If
				cmdOperDP(2).Enabled = (True)
				.Col = 0
				' Extends the selection across every column so the whole row is highlighted.
				.ColSel = .Cols - 1
			End If
		End With
	End Sub
	
	''' <summary>
	''' Opens the modal sEdDependente for the double-clicked dependent with P_dpaModoEdicao 0, and
	''' reloads the list if the editor set P_dpaAlterou.
	''' </summary>
	Private Sub grDep_DblClick() Handles grDep.DblClick
		
		With grDep
			.Col = 0
			If .Text = "" Then
				cmdOperDP(2).Enabled = (False)
				With SSTab1
					.set_TabEnabled(1, False)
					.set_TabEnabled(2, False)
				End With
			Else
				liNroSeqlDP = CShort(.Text)
				P_dpaNroDepend = liNroSeqlDP
				.Col = 2
				lsNomeDP = .Text
				lblDepSel.Caption = lsNomeDP
				P_dpaModoEdicao = 0
				Call sEdDependente.Show(1, Nothing)
				If P_dpaAlterou Then
					Call sMostraTelaDP()
				End If
			End If
		End With
		
	End Sub
	
	''' <summary>
	''' Receives the picklist choice. Status False means no selection, and only the cursor is
	''' restored.
	''' </summary>
	Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change
		
		If Status = False Then
			Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
			Exit Sub
		End If
		
		Select Case Indice
			Case 3
				txNacionalidade.Text = PL1.Retorno1
				lblNacion.Caption = PL1.Retorno2
			Case 4
				txEstadoNascim.Text = PL1.Retorno1
			Case 5
				' Setting txNroMatric.Text fires its Change handler, which clears the name
				' caption, so the caption is filled afterwards; cmdMostra_Click then loads the
				' chosen person.
				lfLoading = True
				txNroMatric.Text = PL1.Retorno1
				txExibeNome.Caption = PL1.Retorno2
				P_dpaNomeColab = txExibeNome.Caption
				cmdMostra_Click()
				lfLoading = False
		End Select
		
		VBLibrary.VB6Methods.DoEvents6()
		Me.Refresh()
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
	End Sub
	
	Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError
		CR77Lib.oErr.CR_TrataErros(CodErro, Descricao, 16, "Picklist")
	End Sub
	
	''' <summary>
	''' Tab 1 opens the family-allowance record of the selected dependent, blank when MontaSet
	''' reports 1. Tab 2 opens the vaccine set and hands it to sMostraGrid to read.
	''' </summary>
	Private Sub SSTab1_Click(ByRef PreviusTab As Short) Handles SSTab1.Click
		On Error GoTo TrataErro
		
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
		
		Select Case SSTab1.Tab
			Case 1 ' Salario Familia
				With Me.oDepSfAdm
					.CodPreCad = P_CodPreCad
					.NroDepend = liNroSeqlDP
					.TotalSet = False
					.MontaSet()
					If .Retorno = 1 Then ' not found
						sMostraTelaSF((1))
					Else
						sMostraTelaSF((0))
					End If
				End With
			Case 2 ' Vacinas
				With Me.oDepVacAdm
					.CodPreCad = P_CodPreCad
					.NroDepend = liNroSeqlDP
					.TotalSet = False
					.MontaSet()
					sMostraGrid()
				End With
		End Select
		
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
		Exit Sub
TrataErro: 
		Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
		CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Dependente/Salário Família")
	End Sub
	
	''' <summary>
	''' Every field's Change handler follows the same pattern: outside a programmatic load, a change
	''' marks the form dirty and enables Save and Cancel.
	''' </summary>
	Private Sub txCartorio_Change() Handles txCartorio.Change
		If Not lfLoadingSF Then
			lfAlterou = True
			cmdSalva.Enabled = (True)
			cmdCancel.Enabled = (True)
		End If
	End Sub
	
	Private Sub txeDtBaixa_Change() Handles txeDtBaixa.Change
		If Not lfLoadingSF Then
			lfAlterou = True
			cmdSalva.Enabled = (True)
			cmdCancel.Enabled = (True)
		End If
	End Sub
	
	''' <summary>
	''' The date mask is applied on focus because loads and saves clear it.
	''' </summary>
	Private Sub txeDtBaixa_GotFocus() Handles txeDtBaixa.GotFocus
		txeDtBaixa.Mask = ("##/##/####")
	End Sub
	
	Private Sub txeDtEntrCertidao_Change() Handles txeDtEntrCertidao.Change
		If Not lfLoadingSF Then
			lfAlterou = True
			cmdSalva.Enabled = (True)
			cmdCancel.Enabled = (True)
		End If
	End Sub
	
	Private Sub txeDtEntrCertidao_GotFocus() Handles txeDtEntrCertidao.GotFocus
		txeDtEntrCertidao.Mask = "##/##/####"
	End Sub
	
	Private Sub txeDtReinSF_Change() Handles txeDtReinSF.Change
		If Not lfLoadingSF Then
			lfAlterou = True
			cmdSalva.Enabled = (True)
			cmdCancel.Enabled = (True)
		End If
	End Sub
	
	Private Sub txeDtReinSF_GotFocus() Handles txeDtReinSF.GotFocus
		txeDtReinSF.Mask = ("##/##/####")
	End Sub
	
	Private Sub txeDtSuspSF_Change() Handles txeDtSuspSF.Change
		If Not lfLoadingSF Then
			lfAlterou = True
			cmdSalva.Enabled = (True)
			cmdCancel.Enabled = (True)
		End If
	End Sub
	
	Private Sub txeDtSuspSF_GotFocus() Handles txeDtSuspSF.GotFocus
		txeDtSuspSF.Mask = ("##/##/####")
	End Sub
	
	Private Sub txEstadoNascim_Change() Handles txEstadoNascim.Change
		If Not lfLoadingSF Then
			lfAlterou = True
			cmdSalva.Enabled = (True)
			cmdCancel.Enabled = (True)
		End If
	End Sub
	
	''' <summary>
	''' Enter (key code 13) runs the same state check as cmdSalva_Click, uppercasing the text first
	''' so the lookup matches.
	''' </summary>
	Private Sub txEstadoNascim_KeyDown(ByRef KeyCode As Short, ByRef Shift As Short) Handles txEstadoNascim.KeyDown
		If KeyCode = 13 Then
			If Trim(txEstadoNascim.Text) <> "" Then
				txEstadoNascim.Text = UCase(txEstadoNascim.Text)
				If CR77Lib.oModObj.CR_fGetDescrCarac("ESTADO", txEstadoNascim.Text) = "" Then
					CR77Lib.oErr.CR_Msg(24, 64, "Crítica")
					txEstadoNascim.SetFocus()
				End If
			End If
		End If
	End Sub
	
	Private Sub txLocalNascim_Change() Handles txLocalNascim.Change
		If Not lfLoadingSF Then
			lfAlterou = True
			cmdSalva.Enabled = (True)
			cmdCancel.Enabled = (True)
		End If
	End Sub
	
	Private Sub txNacionalidade_Change() Handles txNacionalidade.Change
		If Not lfLoadingSF Then
			lfAlterou = True
			cmdSalva.Enabled = (True)
			cmdCancel.Enabled = (True)
		End If
	End Sub
	
	Private Sub txNroFolhaRegistro_Change() Handles txNroFolhaRegistro.Change
		If Not lfLoadingSF Then
			lfAlterou = True
			cmdSalva.Enabled = (True)
			cmdCancel.Enabled = (True)
		End If
	End Sub
	
	Private Sub txNroLivroRegistro_Change() Handles txNroLivroRegistro.Change
		If Not lfLoadingSF Then
			lfAlterou = True
			cmdSalva.Enabled = (True)
			cmdCancel.Enabled = (True)
		End If
	End Sub
	
	''' <summary>
	''' A typed code clears the shown name and disables the tabs until cmdMostra_Click runs again.
	''' While edits are pending it only warns, and the text change itself stays.
	''' </summary>
	Private Sub txNroMatric_Change() Handles txNroMatric.Change
		
		If lfModoEdicao Or lfAlterou Then
			CR77Lib.oErr.CR_Msg(202, 64, "Crítica")
			Exit Sub
		End If
		
		txExibeNome.Caption = ""
		lblFilial.Caption = ""
		SSTab1.Enabled = (False)
	End Sub
	
	Private Sub txNroMatric_KeyPress(ByRef KeyAscii As Short) Handles txNroMatric.KeyPress
		
		' Enter (key code 13) starts the lookup.
		If KeyAscii = 13 Then
			Call cmdMostra_Click()
		End If
	End Sub
	
	Private Sub txNroRegistro_Change() Handles txNroRegistro.Change
		If Not lfLoadingSF Then
			lfAlterou = True
			cmdSalva.Enabled = (True)
			cmdCancel.Enabled = (True)
		End If
	End Sub
End Class
