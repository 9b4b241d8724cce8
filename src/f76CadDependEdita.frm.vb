' Edits one dependent record of a person. Each edit handler switches the toolbar to the same state
' string, unless lfLoading is set. Coded fields are checked on Enter through table lookups, or
' filled from the PL1 pick list, whose Indice routes each result in PL1_Change. Form_Load sets
' per-customer visibility, edit masks and database connections. CR_Exibe then picks a mode from
' mModoEdicao, fills the screen through sMostraTelaDP and shows the form modally.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Friend Class f76CadDependEdita
	Inherits VBLibrary.VB6Form

	''' <summary>
	''' The odontological card number can be typed only while the box is checked. Unchecking also
	''' clears the text, so no card number is left behind for an unchecked dependent.
	''' </summary>
	Private Sub chkIdAssOdonto_Click() Handles chkIdAssOdonto.Click
		' While lfLoading is set, changes are not user edits, so the handler returns before
		' touching the toolbar state.
		If lfLoading Then Exit Sub

        CRTBAR1.CR_SetBarra("00011")

        If chkIdAssOdonto.Value = 1 Then
            txCartAssOdonto.Enabled = True
        Else
            txCartAssOdonto.Text = ""
            txCartAssOdonto.Enabled = False
        End If

    End Sub
    ''' <summary>
    ''' The death date is editable only while this box is checked. On uncheck the field is disabled
    ''' and then emptied, so a hidden date cannot stay in the record.
    ''' </summary>
    Private Sub chkIdFalecimento_Click() Handles chkIdFalecimento.Click
        If lfLoading Then Exit Sub

        CRTBAR1.CR_SetBarra("00011")

        If chkIdFalecimento.Value = 1 Then
            txeDtFalecimento.Enabled = True
        Else

            txeDtFalecimento.Enabled = False
            txeDtFalecimento.Text = ""
        End If


    End Sub

    Private Sub chkIncapFisicaMental_Click() Handles chkIncapFisicaMental.Click
		If lfLoading Then Exit Sub

		CRTBAR1.CR_SetBarra("00011")

	End Sub


	Private Sub chkPlanoSaudePrivado_Click() Handles chkPlanoSaudePrivado.Click
		If lfLoading Then Exit Sub

		CRTBAR1.CR_SetBarra("00011")

	End Sub
	''' <summary>
	''' Calls sMostraTelaDP with 1, the same argument CR_Exibe uses for include modes 1 and 3. This
	''' prepares the screen for another new dependent without reopening the form.
	''' </summary>
	Private Sub cmdIncluiProximo_Click() Handles cmdIncluiProximo.Click
		sMostraTelaDP(1)
	End Sub

	''' <summary>
	''' There is no Handles clause, so this runs only when wired or called elsewhere. Index picks
	''' the list, and storing it in PL1.Indice lets PL1_Change route the chosen row back to the
	''' matching field.
	''' </summary>
	Private Sub cmdPLst1_Click(ByRef Index As Short)
		PL1.Indice = Index

		Select Case Index
			Case 0
				PL1.Tipo = CRPLst80.crEnumTipoPickList.crPlListSQL
				PL1.Titulo = "Dependentes"
				PL1.Campo1 = "depNroDepend"
				PL1.Campo2 = "depNomeDepend"
				PL1.TituloCol1 = "Nro."
				PL1.TituloCol2 = "Nome Dependente"
				' List 0 offers only the current person's dependents, filtered by mCodPessoa.
				PL1.Sql = "DEPENDENTE WHERE depCodPessoa = " & CStr(mCodPessoa)
				PL1.SqlOrdCod = "ORDER BY  depNroDepend ASC"
				PL1.SqlOrdAlfa = "ORDER BY  depNomeDepend ASC"
			Case 1
                PL1.Tipo = CRPLst80.crEnumTipoPickList.crPlListSQL
                PL1.Titulo = "Tipos de Dependente"
				PL1.Campo1 = "tdpTipoDepend"
				PL1.Campo2 = "tdpDescTpDepend"
				PL1.Sql = "TIPO_DEPEND"
				PL1.SqlOrdCod = "ORDER BY tdpTipoDepend ASC"
				PL1.SqlOrdAlfa = "ORDER BY tdpDescTpDepend ASC"
			Case 2
				' Lists 2 to 5 use the character-table list type. Their Sql holds a table code,
				' the same code CR_fGetDescrCarac receives when the matching field is validated on
				' Enter.
				PL1.Tipo = CRPLst80.crEnumTipoPickList.crPLlstCaracTodos
				PL1.Sql = "TIPBENEF"
				PL1.Titulo = "Tipos de Beneficiário"
			Case 3
				PL1.Tipo = CRPLst80.crEnumTipoPickList.crPLlstCaracTodos
				PL1.Sql = "ESTCIVIL"
				PL1.Titulo = "Estado Civil"
			Case 4
				PL1.Tipo = CRPLst80.crEnumTipoPickList.crPLlstCaracTodos
				PL1.Sql = "ESTADO"
				PL1.Titulo = "Unidades da Federação"
			Case 5
				PL1.Tipo = CRPLst80.crEnumTipoPickList.crPLlstCaracTodos
				PL1.Sql = "TPDPESOC"
				PL1.Titulo = "Tipos de Dependente eSocial"
		End Select

		' For an Index outside 0 to 5, Ativa runs with whatever settings PL1 still holds from its
		' last use.
		PL1.Ativa()

	End Sub
	''' <summary>
	''' Errors in the confirmation are ignored because of On Error Resume Next. If the exit button
	''' is active and the user answers Yes, the close is cancelled and routed through the toolbar's
	''' exit click instead. Any other answer leaves Cancel unchanged, and the unload goes on.
	''' </summary>
	Private Sub Form_QueryUnload(ByRef Cancel As Short, ByRef UnloadMode As Short) Handles Me.QueryUnload

		' DESATIVA TRATAMENTO DE ERROS
		On Error Resume Next

		If CRTBAR1.CR_BotaoAtivo(CRToolBar80.crEnumTBBotoes.crTBSaida) Then
			If oErr.CR_Msg(1, 36, "Saída") = MsgBoxResult.Yes Then
				Cancel = True
                CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBSaida)
            End If
		End If


	End Sub

	Private Sub mskDataExcAssMedDirf_Change() Handles mskDataExcAssMedDirf.Change
		If lfLoading Then Exit Sub

		CRTBAR1.CR_SetBarra("00011")

	End Sub

	Private Sub txCartAssMedica_Change() Handles txCartAssMedica.Change
		If lfLoading Then Exit Sub

		CRTBAR1.CR_SetBarra("00011")

	End Sub

	Private Sub txCartAssOdonto_Change() Handles txCartAssOdonto.Change
		If lfLoading Then Exit Sub

		CRTBAR1.CR_SetBarra("00011")

    End Sub

	Private Sub txDIEstado_Change() Handles txDIEstado.Change
		If lfLoading Then Exit Sub

		CRTBAR1.CR_SetBarra("00011")

	End Sub


    ''' <summary>
    ''' On Enter (key code 13) a non-blank state code is upper-cased and then looked up in the
    ''' ESTADO table. An empty description means the code is unknown, so a message is shown and
    ''' focus returns to the field. Blank input is not checked.
    ''' </summary>
    Private Sub txDIEstado_KeyDown(ByRef KeyCode As Short, ByRef Shift As Short) Handles txDIEstado.KeyDown

        If KeyCode = 13 Then
            If VB.Trim(txDIEstado.Text) <> "" Then

                txDIEstado.Text = UCase(txDIEstado.Text)

                If oModObj.CR_fGetDescrCarac("ESTADO", txDIEstado.Text) = "" Then
                    oErr.CR_Msg(24, 64, "Crítica")
                    txDIEstado.SetFocus()
                End If

            End If


        End If


    End Sub

    Private Sub txDIOrgaoEmissor_Change() Handles txDIOrgaoEmissor.Change
		If lfLoading Then Exit Sub

		CRTBAR1.CR_SetBarra("00011")

    End Sub

    Private Sub txeDataNascMae_Change() Handles txeDataNascMae.Change
		If lfLoading Then Exit Sub

		CRTBAR1.CR_SetBarra("00011")

	End Sub

	Private Sub txeDiDtEmissao_Change() Handles txeDiDtEmissao.Change
		If lfLoading Then Exit Sub


		CRTBAR1.CR_SetBarra("00011")

	End Sub

	Private Sub txeDINumero_Change() Handles txeDINumero.Change
		If lfLoading Then Exit Sub

		CRTBAR1.CR_SetBarra("00011")

	End Sub

	Private Sub txeDtFalecimento_Change() Handles txeDtFalecimento.Change
		If lfLoading Then Exit Sub


		CRTBAR1.CR_SetBarra("00011")

    End Sub

    Private Sub txeCasamento_Change() Handles txeCasamento.Change
        If lfLoading Then Exit Sub


        CRTBAR1.CR_SetBarra("00011")

    End Sub

    Private Sub txeTutela_Change() Handles txeTutela.Change
        If lfLoading Then Exit Sub


        CRTBAR1.CR_SetBarra("00011")

    End Sub

    Private Sub txeAdocao_Change() Handles txeAdocao.Change
        If lfLoading Then Exit Sub

        CRTBAR1.CR_SetBarra("00011")

    End Sub


    Private Sub txeESRICDtExpedicao_Change() Handles txeESRICDtExpedicao.Change
		If lfLoading Then Exit Sub

		CRTBAR1.CR_SetBarra("00011")

	End Sub

	Private Sub txeNroRegIdentCivil_Change() Handles txeNroRegIdentCivil.Change
		If lfLoading Then Exit Sub

		CRTBAR1.CR_SetBarra("00011")

	End Sub

	Private Sub txESRICOrgaoEmissor_Change() Handles txESRICOrgaoEmissor.Change
		If lfLoading Then Exit Sub

		CRTBAR1.CR_SetBarra("00011")

	End Sub

	''' <summary>
	''' On Enter the code is upper-cased and its ESTCIVIL description goes straight into the label.
	''' An empty result is treated as an invalid code.
	''' </summary>
	Private Sub txEstadoCivil_KeyPress(ByRef KeyAscii As Short) Handles txEstadoCivil.KeyPress
		If KeyAscii = 13 Then
			txEstadoCivil.Text = UCase(txEstadoCivil.Text)
            lblEstCiv.Caption = oModObj.CR_fGetDescrCarac("ESTCIVIL", txEstadoCivil.Text)
			If lblEstCiv.Caption = "" Then
				oErr.CR_Msg(24, 16, "Crítica")
				txEstadoCivil.SetFocus()
			End If
		End If

	End Sub

	Private Sub txESTpDepESocial_Change() Handles txESTpDepESocial.Change
		If lfLoading Then Exit Sub


		CRTBAR1.CR_SetBarra("00011")

        ' Clearing the code also clears its description label, so no stale description stays
        ' beside an empty field.
        If VB.Trim(txESTpDepESocial.Text) = "" Then

            lblESTpDepESocial.Caption = ""

        End If


    End Sub

    ''' <summary>
    ''' Same validation as marital status, but against the TPDPESOC table.
    ''' </summary>
    Private Sub txESTpDepESocial_KeyPress(ByRef KeyAscii As Short) Handles txESTpDepESocial.KeyPress
        If KeyAscii = 13 Then
            txESTpDepESocial.Text = UCase(txESTpDepESocial.Text)
            lblESTpDepESocial.Caption = oModObj.CR_fGetDescrCarac("TPDPESOC", txESTpDepESocial.Text)
            If lblESTpDepESocial.Caption = "" Then
                oErr.CR_Msg(24, 16, "Crítica")
                txESTpDepESocial.SetFocus()
            End If
        End If


    End Sub

    Private Sub txLimDepRPPS_Change() Handles txLimDepRPPS.Change
		If lfLoading Then Exit Sub

		CRTBAR1.CR_SetBarra("00011")

	End Sub

	Private Sub txNroCartNacSaude_Change() Handles txNroCartNacSaude.Change
		If lfLoading Then Exit Sub

		CRTBAR1.CR_SetBarra("00011")

	End Sub

	Private Sub txNroDeclNascVivo_Change() Handles txNroDeclNascVivo.Change
		If lfLoading Then Exit Sub

		CRTBAR1.CR_SetBarra("00011")

	End Sub

	Private Sub txNrSubGrupo_Change() Handles txNrSubGrupo.Change
		If lfLoading Then Exit Sub

		CRTBAR1.CR_SetBarra("00011")

	End Sub

	Private Sub txNrSubGrupoPAeSocial_Change() Handles txNrSubGrupoPAeSocial.Change
		If lfLoading Then Exit Sub

		CRTBAR1.CR_SetBarra("00011")

	End Sub

	Private Sub txPercSegVidaPadrao_Change() Handles txPercSegVidaPadrao.Change
		If lfLoading Then Exit Sub

		CRTBAR1.CR_SetBarra("00011")

	End Sub


    ''' <summary>
    ''' Enter is swallowed by setting KeyAscii to 0, and a typed point (46) is turned into a comma
    ''' (44). For example, typing 12.5 enters 12,5.
    ''' </summary>
    Private Sub txPercSegVidaPadrao_KeyPress(ByRef KeyAscii As Short) Handles txPercSegVidaPadrao.KeyPress

        If KeyAscii = 13 Then
            KeyAscii = 0
        End If

        If KeyAscii = 46 Then
            KeyAscii = 44
        End If


    End Sub

    ''' <summary>
    ''' On leaving the field, the text is reformatted with thousands grouping and two decimals using
    ''' the pattern "#,##0.00".
    ''' </summary>
    Private Sub txPercSegVidaPadrao_LostFocus() Handles txPercSegVidaPadrao.LostFocus

		txPercSegVidaPadrao.Text = VBLibrary.VB6Methods.Format6(txPercSegVidaPadrao.Text, "#,##0.00", 0, 0)

	End Sub
	''' <summary>
	''' A False Status means the pick list closed without a choice, so only the mouse pointer is
	''' reset. Setting a field's Text here fires that field's Change handler, which also updates the
	''' toolbar state.
	''' </summary>
	Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change

		Dim lsTpDependESocial As String
		Dim lsTpDependDescrESocial As String

        ' Both locals are filled by CR_fGetTpDepESocial through its arguments, so they start empty
        ' in case no mapping is returned.
        lsTpDependESocial = ""
        lsTpDependDescrESocial = ""

        If Status = False Then
			MousePointer = 0
			Exit Sub
		End If

		Select Case Indice
            Case 0 'código do dependente

                ' Choosing a dependent number loads that record through sMostraTelaDP(0), the same
                ' path CR_Exibe uses for a given mNroDependente.
                txNroSeqlDP.Text = PL1.Retorno1

				Call sMostraTelaDP(0)

			Case 1 'tipo de dependente

				txTipoDepend.Text = PL1.Retorno1
				lblTpDep.Caption = PL1.Retorno2

                ' The eSocial type is derived from the chosen dependent type only when that field
                ' is blank. An eSocial type the user already chose is never overwritten.
                If VB.Trim(txESTpDepESocial.Text) = "" Then
                    Call oModObj.CR_fGetTpDepESocial(txTipoDepend.Text, lsTpDependESocial, lsTpDependDescrESocial)
                    txESTpDepESocial.Text = lsTpDependESocial
                    lblESTpDepESocial.Caption = lsTpDependDescrESocial
                End If


            Case 2 'tipo de beneficiário

                txTipoBeneficiario.Text = PL1.Retorno1
                lblTpBenef.Caption = PL1.Retorno2


            Case 3 'estado civil

                txEstadoCivil.Text = PL1.Retorno1

                lblEstCiv.Caption = PL1.Retorno2

            Case 4 'UF doc identidade

                ' Only the text is set here because the state field has no description label.
                txDIEstado.Text = PL1.Retorno1


            Case 5 'Tipo de dependente eSocial

                txESTpDepESocial.Text = PL1.Retorno1
                lblESTpDepESocial.Caption = PL1.Retorno2


        End Select

		MousePointer = 0

    End Sub

	Private Sub txeCPFNumeroDigito_Change() Handles txeCPFNumeroDigito.Change
		If lfLoading Then Exit Sub

		CRTBAR1.CR_SetBarra("00011")

    End Sub
    ''' <summary>
    ''' On Enter the CPF value must be exactly 11 characters and pass CR_fCalcDgCPF. A 10-character
    ''' value gets message 275 without the digit check, and a wrong check digit gets the same
    ''' message. In both cases focus goes back to the field.
    ''' </summary>
    Private Sub txeCPFNumeroDigito_KeyDown(ByRef KeyCode As Short, ByRef Shift As Short) Handles txeCPFNumeroDigito.KeyDown

        Dim lsCPF As String

        lsCPF = ""

        If KeyCode = 13 Then

            lsCPF = oModObj.GetTextBoxValue(txeCPFNumeroDigito)

            If VBLibrary.VB6Methods.Len6(lsCPF) = 11 Then

                If oLib.CR_fCalcDgCPF(lsCPF) = False Then
                    oErr.CR_Msg(275, 64, "Crítica")
                    txeCPFNumeroDigito.SetFocus()
                    Exit Sub
                End If

            Else
                oErr.CR_Msg(275, 64, "Crítica")
                txeCPFNumeroDigito.SetFocus()
                Exit Sub

            End If

        End If

    End Sub

    Private Sub txeDataNascDep_Change() Handles txeDataNascDep.Change
		If lfLoading Then Exit Sub

		CRTBAR1.CR_SetBarra("00011")

	End Sub

	Private Sub txEstadoCivil_Change() Handles txEstadoCivil.Change
		If lfLoading Then Exit Sub

		CRTBAR1.CR_SetBarra("00011")

        ' An emptied code also clears its description label.
        If VB.Trim(txEstadoCivil.Text) = "" Then
            lblEstCiv.Caption = ""
        End If

    End Sub

	Private Sub txNomeDP_Change() Handles txNomeDP.Change
		If lfLoading Then Exit Sub

		CRTBAR1.CR_SetBarra("00011")

	End Sub

	Private Sub txNomeMae_Change() Handles txNomeMae.Change
		If lfLoading Then Exit Sub

		CRTBAR1.CR_SetBarra("00011")

	End Sub

	Private Sub txTipoBeneficiario_Change() Handles txTipoBeneficiario.Change
		If lfLoading Then Exit Sub

		CRTBAR1.CR_SetBarra("00011")

        If VB.Trim(txTipoBeneficiario.Text) = "" Then
            lblTpBenef.Caption = ""
        End If


    End Sub

    Private Sub txTipoBeneficiario_KeyPress(ByRef KeyAscii As Short) Handles txTipoBeneficiario.KeyPress

        If KeyAscii = 13 Then
            txTipoBeneficiario.Text = UCase(txTipoBeneficiario.Text)
            lblTpBenef.Caption = oModObj.CR_fGetDescrCarac("TIPBENEF", txTipoBeneficiario.Text)
            If lblTpBenef.Caption = "" Then
                oErr.CR_Msg(24, 16, "Crítica")
                txTipoBeneficiario.SetFocus()
            End If

        End If

    End Sub

    Private Sub txTipoDepend_Change() Handles txTipoDepend.Change
		If lfLoading Then Exit Sub

        CRTBAR1.CR_SetBarra("00011")

        If VB.Trim(txTipoDepend.Text) = "" Then
            lblTpDep.Caption = ""
        End If

    End Sub

	''' <summary>
	''' lfLoading is set before any field is filled, so changes made during setup do not trigger the
	''' edit handlers' toolbar update.
	''' </summary>
	Private Sub Form_Load() Handles MyBase.Load

		setaHelpContextID(Me)
		CR_s76CenterForm(Me)
		lsUsrPrivInd = I_PrivCad

		CRTBAR1.CR_SetBarra("0002200")

		lfLoading = True

		' Customer CST0007 shows a single life-insurance checkbox. Every other customer gets the
		' default-beneficiary checkbox plus the percentage field and its label.
		If HSIS.CustomID = "CST0007" Then
            chkBenefSegVida.Visible = True
            chkBenefSegVidaPadrao.Visible = False
            txPercSegVidaPadrao.Visible = False
            lblPercSegVida.Visible = False
        Else
            chkBenefSegVida.Visible = False
            chkBenefSegVidaPadrao.Visible = True
            txPercSegVidaPadrao.Visible = True
            lblPercSegVida.Visible = True
        End If

        lblTpDep.Caption = ""
        lblTpBenef.Caption = ""
        lblEstCiv.Caption = ""
        lblESTpDepESocial.Caption = ""

        ' PL1 and oDep receive the connection from SetaConexao and the database class from
        ' HSIS.BDClasse.
        With PL1
			.DBClasse = HSIS.BDClasse
            SetaConexao(.DBConexao)
        End With

        With oDep
            SetaConexao(.BD)
            .TipoBanco = HSIS.BDClasse
        End With

        ' A return above 0 is treated as a failure to read the mask. A message is shown and the
        ' field keeps whatever mask it already had. The CPF, identity document and civil registry
        ' masks are handled the same way.
        If oModObj.CR_fGetMascEdicao(6, "global", CpfMask, CPFFormat) > 0 Then
            oErr.CR_Msg(32, 16, "Crítica")
        Else
            txeCPFNumeroDigito.Mask = CpfMask
        End If

        If oModObj.CR_fGetMascEdicao(13, "global", DocIdentmask, DocIdentFormat) > 0 Then
            oErr.CR_Msg(34, 16, "Crítica")
        Else
            txeDINumero.Mask = DocIdentmask
        End If

        If oModObj.CR_fGetMascEdicao(19, "global", RegIdentCivilmask, RegIdentCivilFormat) > 0 Then
            oErr.CR_Msg(754, 16, "Crítica")
        Else
            txeNroRegIdentCivil.Mask = RegIdentCivilmask
        End If

        If HSIS.IndCandidato = False Then
            Me.HelpContextID = 40101310
        Else
            Me.HelpContextID = 50101310
        End If

        Select Case HSIS.CustomID

            Case "CST0088"

                Label15.Visible = True
                mskDataExcAssMedDirf.Visible = True

        End Select


        ' For these four customers the health-plan checkbox is shown and given an eSocial caption.
        If HSIS.CustomID = "CST0057" Or HSIS.CustomID = "CST0073" Or HSIS.CustomID = "CST0193" Or HSIS.CustomID = "CST0038" Then

            chkPlanoSaudePrivado.Visible = True
            chkPlanoSaudePrivado.Caption = "Dependente não Beneficiário de Plano de Saúde para o eSocial"

        End If


        'DADOS DA FALECIMENTO
        If oModObj.CR_f77ExisteColunaTabela("DEPENDENTE", "depIdFalecimento") = False Then
            ' The death-date controls appear only when DEPENDENTE has the depIdFalecimento column.
            ' The result is kept in I_IdExisteDtFalecDepend.
            I_IdExisteDtFalecDepend = False
            chkIdFalecimento.Visible = False
            frDtFalecimento.Visible = False
            lblDtFalecimento.Visible = False
            txeDtFalecimento.Visible = False

        Else
            I_IdExisteDtFalecDepend = True
            chkIdFalecimento.Visible = True
            txeDtFalecimento.Visible = True
            frDtFalecimento.Visible = True
            lblDtFalecimento.Visible = True

        End If

    End Sub

    ''' <summary>
    ''' There is no Handles clause, so this runs only when wired or called elsewhere. Otherwise it
    ''' behaves like the other edit handlers.
    ''' </summary>
    Private Sub opSexo_Click(ByRef Index As Short)

        If lfLoading Then Exit Sub

        CRTBAR1.CR_SetBarra("00011")

    End Sub

	''' <summary>
	''' Uses CR_fGetNomeTipoDependente instead of the character-table lookup, matching pick list 1,
	''' which reads TIPO_DEPEND.
	''' </summary>
	Private Sub txTipoDepend_KeyPress(ByRef KeyAscii As Short) Handles txTipoDepend.KeyPress
		If KeyAscii = 13 Then
			txTipoDepend.Text = UCase(txTipoDepend.Text)
			lblTpDep.Caption = oModObj.CR_fGetNomeTipoDependente(txTipoDepend.Text)
			If lblTpDep.Caption = "" Then
				oErr.CR_Msg(24, 16, "Crítica")
				txTipoDepend.SetFocus()
			End If
		End If

	End Sub

	''' <summary>
	''' Returns True unless an error is trapped. In that case the error is shown and False is
	''' returned. Me.Show(1, Nothing) is modal, so the function returns only after the form closes.
	''' </summary>
	Public Function CR_Exibe() As Boolean

        Dim liNroDep As Short

        On Error GoTo TrataErro

		Me.MousePointer = 11

		CR_Exibe = True

        With stBar

            ' Status bar panels 1 and 2 show the person's registration and name.
            .Panels.Item(1).Text = mMatricula
            .Panels.Item(2).Text = mNomePessoa

        End With

        ' Mode 1 opens a blank screen with include-next enabled. Mode 3 also opens blank but
        ' disables include-next. Any other mode loads dependent mNroDependente for editing.
        If mModoEdicao = 1 Then 'Modo incluir

            cmdIncluiProximo.Enabled = True

            Call sMostraTelaDP(1)

        Else
            If mModoEdicao = 3 Then

                cmdIncluiProximo.Enabled = False

                Call sMostraTelaDP(1)

            Else
                cmdIncluiProximo.Enabled = False

                txNroSeqlDP.Text = mNroDependente
                Call sMostraTelaDP(0)

            End If

        End If

        Me.Show(1, Nothing)

Saida:
        Exit Function

TrataErro:
        liNroDep = oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Exibição", 0)

        CR_Exibe = False
        Resume Saida


    End Function


End Class
