' Edits one dependent of the pre-registration whose code is in S_ZenbeTra.P_CodPreCad, either
' showing an existing dependent or preparing a blank one for inclusion. Form_Load gives the data
' objects their connection and then calls sMostraTelaDP, which fills or clears the controls while
' lfLoading and lfloadingMsk hold back the Change and Click handlers. Those handlers share one
' rule: touching a loaded record (mode 0) sets lfModoEdicao to 2 and enables save and cancel,
' while mode 1 (new record) already has both enabled. PickList choices come back through
' PL1_Change, and closing in any mode other than 0 first offers to save.
Option Strict Off
Imports VBLibrary
Partial Friend Class sEdDependente
    Inherits VBLibrary.VB6Form

    'objeto de visualização do arquivo "DEPENDENTE.DBF"
    Private oDepAdm As New oDepAdm

    'objeto de visualização do arquivo "BENEFOPC.DBF"
    Private oBnfOpAdm As New oBnfOpAdm

    'objeto de visualização do arquivo "PRE_CADA.DBF"
    Private oPreCadAdm As New oPreCadAdm

    'indicador de privilégios
    Private lsUsrPrivInd As String = ""

    '********** Flags de Preenchimento e Modo de Edição **********
    'flag que indica estar em processo de "loading" (evitar os eventos Change dos controles)
    Private lfLoading As Short

    'flag que indica modo de edição do formulário
    Private lfModoEdicao As Short

    'flags que indicam que a PickList está sendo carregada (Máscaras)
    Private lfloadingMsk(1) As Short
    '**************************************************************

    'variáveis de controle de formatação de Data e Valor Monetário
    Private CPFFormat As String = ""
    ''' <summary>
    ''' CpfMask goes on the CPF box only while it has focus, for typing; CPFFormat goes with an
    ''' empty mask when a value is only displayed. Both are passed to CR_fGetMascEdicao in Form_Load
    ''' before they are used.
    ''' </summary>
    Private CpfMask As String = ""

    Private Sub chkBenefAssMedica_Click() Handles chkBenefAssMedica.Click
        '-----------------------------------------------------------------
        'evento de liberação de gravação
        '-----------------------------------------------------------------
        If lfLoading = False And lfModoEdicao <> 1 Then
            ' Mode 2 marks a loaded record as changed. Mode 1 is skipped because a new record
            ' already has save and cancel enabled, and lfLoading skips clicks caused by
            ' sMostraTelaDP filling the controls.
            lfModoEdicao = 2
            cmdSalva.Enabled = True
            cmdCancela.Enabled = True
        End If
    End Sub

    Private Sub chkBenefFichReg_Click() Handles chkBenefFichReg.Click
        '-----------------------------------------------------------------
        'evento de liberação de gravação
        '-----------------------------------------------------------------
        If lfLoading = False And lfModoEdicao <> 1 Then
            lfModoEdicao = 2
            cmdSalva.Enabled = True
            cmdCancela.Enabled = True
        End If
    End Sub

    Private Sub chkBenefPensao_Click() Handles chkBenefPensao.Click
        '-----------------------------------------------------------------
        'evento de liberação de gravação
        '-----------------------------------------------------------------
        If lfLoading = False And lfModoEdicao <> 1 Then
            lfModoEdicao = 2
            cmdSalva.Enabled = True
            cmdCancela.Enabled = True
        End If
    End Sub

    Private Sub chkEstudante_Click() Handles chkEstudante.Click
        '-----------------------------------------------------------------
        'evento de liberação de gravação
        '-----------------------------------------------------------------
        If lfLoading = False And lfModoEdicao <> 1 Then
            lfModoEdicao = 2
            cmdSalva.Enabled = True
            cmdCancela.Enabled = True
        End If
    End Sub

    Private Sub cmdCancela_Click() Handles cmdCancela.Click
        '-----------------------------------------------------------------
        'evento de mudança de tela
        '-----------------------------------------------------------------
        If lfModoEdicao = 1 Then
            ' In mode 1 there is no stored record to return to, so cancelling closes the form;
            ' this still passes through Form_QueryUnload, which asks about saving because the mode
            ' is not 0.
            VB6Methods.Unload6(Me)
        Else
            ' Otherwise the dependent whose number is in txNroSeqlDP is read again, which discards
            ' the edits and returns to mode 0.
            sMostraTelaDP((0))
        End If
    End Sub

    ''' <summary>
    ''' Clears the controls and proposes the next dependent number, entering mode 1.
    ''' </summary>
    Private Sub cmdInclui_Click() Handles cmdInclui.Click
        '-----------------------------------------------------------------
        'Evento de Inclusão de Novo Dependente
        '-----------------------------------------------------------------

        sMostraTelaDP((1))
    End Sub

    Private Sub cmdOK_Click() Handles cmdOK.Click
        '-----------------------------------------------------------------
        'Descarrega o formulário
        '-----------------------------------------------------------------

        VB6Methods.Unload6(Me)
    End Sub

    ''' <summary>
    ''' Index selects which list PL1 shows, and PL1 reports back with the same Index, so these cases
    ''' must match those in PL1_Change. Tipo 0 lists two named columns from a table, for Index 0
    ''' limited to the current pre-registration; Tipo 1 is given only a name in Sql and a title.
    ''' </summary>
    Private Sub cmdPLst1_Click(ByRef Index As Short)
        '-----------------------------------------------------------------
        'botão que aciona o formulário do "PickList"
        '-----------------------------------------------------------------
        With PL1
            .DBClasse = HSIS.BDClasse
            SetaConexao(.DBConexao)
            .Indice = Index
            Select Case Index
                Case 0
                    .Tipo = 0
                    .Titulo = "Dependentes"
                    .Campo1 = "dpaNroDepend"
                    .Campo2 = "dpaNomeDepend"
                    .TituloCol1 = "Nro."
                    .TituloCol2 = "Nome Dependente"
                    ' P_CodPreCad is concatenated into the WHERE clause as is, without quotes.
                    .Sql = "DEPENDENTE_ADM WHERE dpACodPreCad = " & S_ZenbeTra.P_CodPreCad
                    .SqlOrdCod = "ORDER BY  dpaNroDepend ASC"
                    .SqlOrdAlfa = "ORDER BY  dpaNomeDepend ASC"
                Case 1
                    .Tipo = 0
                    .Titulo = "Tipos de Dependente"
                    .Campo1 = "tdpTipoDepend"
                    .Campo2 = "tdpDescTpDepend"
                    .Sql = "TIPO_DEPEND"
                    .SqlOrdCod = "ORDER BY tdpTipoDepend ASC"
                    .SqlOrdAlfa = "ORDER BY tdpDescTpDepend ASC"
                Case 2
                    .Tipo = 1
                    .Sql = "TIPBENEF"
                    .Titulo = "Tipos de Beneficiário"
                Case 3
                    .Tipo = 1
                    .Sql = "ESTCIVIL"
                    .Titulo = "Estado Civil"
            End Select
            .Ativa()
        End With
    End Sub

    ''' <summary>
    ''' A mode other than 0 means edits or a new record not yet saved. Answering yes sets Cancel so
    ''' the form stays open and runs cmdSalva_Click; any other answer lets the unload go on without
    ''' calling the save handler.
    ''' </summary>
    Private Sub Form_QueryUnload(ByRef Cancel As Short, ByRef UnloadMode As Short) Handles MyBase.QueryUnload
        '-----------------------------------------------------------------
        'salva registro na saída do campo
        '-----------------------------------------------------------------
        If lfModoEdicao <> 0 Then
            If oErr.CR_Msg((1), (36), "Saída") = vbYes Then
                Cancel = True
                cmdSalva_Click()
            End If
        End If
    End Sub
    Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change
        '-----------------------------------------------------------------
        'recebe dados do PickList
        '-----------------------------------------------------------------
        If Status = False Then
            Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
            Exit Sub
        End If
        Select Case Indice
            ' Choosing a dependent puts its number in txNroSeqlDP and reloads the whole screen for
            ' it. The other cases copy the code into the box and its description into the label
            ' beside it, which also raises that box's own Change handler.
            Case 0
                txNroSeqlDP.Text = PL1.Retorno1
                Call sMostraTelaDP((0))
            Case 1
                txTipoDepend.Text = PL1.Retorno1
                lblTpDep.Caption = PL1.Retorno2
            Case 2
                txTipoBeneficiario.Text = PL1.Retorno1
                lblTpBenef.Caption = PL1.Retorno2
            Case 3
                txEstadoCivil.Text = PL1.Retorno1
                lblEstCiv.Caption = PL1.Retorno2
        End Select
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
    End Sub

    Private Sub txeCPFNumeroDigito_Change() Handles txeCPFNumeroDigito.Change
        '-----------------------------------------------------------------
        'evento de liberação de gravação
        '-----------------------------------------------------------------
        If lfloadingMsk(1) = 0 And lfModoEdicao <> 1 Then
            lfModoEdicao = 2
            cmdSalva.Enabled = True
            cmdCancela.Enabled = True
        End If
    End Sub

    Private Sub txeCPFNumeroDigito_GotFocus() Handles txeCPFNumeroDigito.GotFocus

        '-----------------------------------------------------------------
        '-----------------------------------------------------------------

        lfloadingMsk(1) = 0
        ' On focus the edit mask replaces the display format so digits can be typed; sMostraTelaDP
        ' reverses this each time it refills the box.
        With txeCPFNumeroDigito
            .Mask = CpfMask
            .Format = ""
        End With
    End Sub
    Private Sub txeCPFNumeroDigito_KeyDown(ByRef KeyCode As Short, ByRef Shift As Short) Handles txeCPFNumeroDigito.KeyDown

        '-----------------------------------------------------------------
        '-----------------------------------------------------------------

        Dim vlCpf As String = ""
        ' Checking happens only when Enter is pressed. The raw value must be exactly 11 characters
        ' and pass CR_fCalcDgCPF; for example a 10-digit entry fails the length test and gets the
        ' same message 275 as a wrong check digit, and focus is put back on the box.
        If KeyCode = Keys.Return Then
            vlCpf = CRLib80.CRBiblioteca.GetTextBoxValue(txeCPFNumeroDigito)
            If VB6Methods.Len6(vlCpf) = 11 Then
                If oLib.CR_fCalcDgCPF(vlCpf) = False Then
                    Call oErr.CR_Msg((275), (64), "Crítica")
                    txeCPFNumeroDigito.SetFocus()
                    Exit Sub
                End If
            Else
                Call oErr.CR_Msg((275), (64), "Crítica")
                txeCPFNumeroDigito.SetFocus()
                Exit Sub
            End If
        End If
    End Sub
    Private Sub txeDataNascDep_Change() Handles txeDataNascDep.Change
        '-----------------------------------------------------------------
        'evento de liberação de gravação
        '-----------------------------------------------------------------
        If lfloadingMsk(0) = 0 And lfModoEdicao <> 1 Then
            lfModoEdicao = 2
            cmdSalva.Enabled = True
            cmdCancela.Enabled = True
        End If
    End Sub

    Private Sub txeDataNascDep_GotFocus() Handles txeDataNascDep.GotFocus

        '-----------------------------------------------------------------
        '-----------------------------------------------------------------

        lfloadingMsk(0) = 0
        With txeDataNascDep
            ' After loading, the date box has no mask; the ##/##/#### pattern is applied only once
            ' it gets focus.
            .Mask = "##/##/####"
        End With
    End Sub
    ''' <summary>
    ''' pOper 1 or 2 prepares a new dependent; any other value reads the dependent whose number is
    ''' in txNroSeqlDP. Both paths first raise lfLoading and both mask flags so that filling the
    ''' controls does not count as an edit.
    ''' </summary>
    Private Sub sMostraTelaDP(ByRef pOper As Short)
        '-----------------------------------------------------------------
        '-----------------------------------------------------------------

        On Error GoTo L1
        Dim vlRetVal As Short
        MousePointer = VBRUN.MousePointerConstants.vbHourglass
        Select Case pOper
            Case 1, 2
                lfLoading = True
                lfloadingMsk(0) = True
                lfloadingMsk(1) = True

                With oDepAdm
                    .CodPreCad = S_ZenbeTra.P_CodPreCad
                    ' ProximoRegistro supplies the number proposed for the new dependent under the
                    ' current CodPreCad; the number box is enabled so the user can still change
                    ' it.
                    txNroSeqlDP.Text = oDepAdm.ProximoRegistro()
                End With

                txNomeDP.Text = ""
                lblNomeDP.Caption = ""
                txNomeMae.Text = ""
                txEstadoCivil.Text = ""
                txTipoDepend.Text = ""
                txeDataNascDep.Mask = ""
                txeDataNascDep.Text = ""
                ' Empty mask plus CPFFormat is the display state of the CPF box, the same state
                ' the load path below sets and GotFocus undoes.
                txeCPFNumeroDigito.Mask = ""
                txeCPFNumeroDigito.Format = CPFFormat
                txeCPFNumeroDigito.Text = ""
                opSexo(0).Refresh()
                opSexo(1).Refresh()
                txTipoBeneficiario.Text = ""
                chkBenefPensao.Value = VBRUN.CheckBoxConstants.vbUnchecked
                chkBenefFichReg.Value = VBRUN.CheckBoxConstants.vbUnchecked
                chkEstudante.Value = VBRUN.CheckBoxConstants.vbUnchecked
                chkBenefAssMedica.Value = VBRUN.CheckBoxConstants.vbUnchecked
                lblTpDep.Caption = ""
                lblTpBenef.Caption = ""
                lblEstCiv.Caption = ""

                txNroSeqlDP.Enabled = True
                txNroSeqlDP.SetFocus()
                cmdSalva.Enabled = True
                cmdCancela.Enabled = True
                ' Mode 1 is set before lfLoading is released, and the change handlers never
                ' overwrite mode 1, so edits to a new record keep it in inclusion mode.
                lfModoEdicao = 1
                lfLoading = False

            Case Else
                lfLoading = True
                lfloadingMsk(0) = True
                lfloadingMsk(1) = True

                With oDepAdm
                    .CodPreCad = S_ZenbeTra.P_CodPreCad
                    ' CShort raises an error on empty or non-numeric text, and that error goes to
                    ' L1.
                    .NroDepend = CShort(txNroSeqlDP.Text)
                    .TotalSet = False
                    .MontaSet()

                    ' Retorno 0 means the dependent was found. Otherwise no control is refilled
                    ' and lfModoEdicao keeps its previous value.
                    If .Retorno = 0 Then
                        txNroSeqlDP.Text = .NroDepend
                        txNomeDP.Text = .NomeDepend
                        lblNomeDP.Caption = .NomeDepend
                        txNomeMae.Text = .NomeMae
                        txTipoDepend.Text = .TipoDepend
                        lblTpDep.Caption = .TipoDepExt
                        txeDataNascDep.Mask = ""
                        txeDataNascDep.Text = .DataNascDep
                        txeCPFNumeroDigito.Mask = ""
                        txeCPFNumeroDigito.Format = CPFFormat
                        txeCPFNumeroDigito.Text = .CPFNumeroDigito
                        ' SexoDepend is used directly as the index into the opSexo option array,
                        ' so it must be a valid index of that array.
                        opSexo(.SexoDepend).Value = True
                        txTipoBeneficiario.Text = .TipoBeneficiario
                        lblTpBenef.Caption = .TpBenefExt
                        chkBenefFichReg.Value = .Beneficiario
                        chkBenefPensao.Value = .BenefPenJudic
                        chkEstudante.Value = .Estudante
                        chkBenefAssMedica.Value = .BenefAssMedica
                        txEstadoCivil.Text = .EstadoCivil
                        ' The marital status description is looked up by code through oModObj
                        ' instead of being read from the record.
                        lblEstCiv.Caption = oModObj.CR_fGetDescrCarac(("ESTCIVIL"), (txEstadoCivil.Text))

                        ' A displayed record cannot have its number edited; save and cancel stay
                        ' disabled until a control changes and sets mode 2.
                        txNroSeqlDP.Enabled = False
                        cmdSalva.Enabled = False
                        cmdCancela.Enabled = False
                        lfLoading = False
                        lfModoEdicao = 0
                    End If
                End With
        End Select
L0:
        MousePointer = VBRUN.MousePointerConstants.vbDefault
        Exit Sub
L1:
        ' CR_TrataErros decides how to go on: a result of 5 resumes at the statement after the one
        ' that failed, anything else jumps to L0 so the pointer is restored and the routine ends.
        vlRetVal = oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Exibição da Tela")
        If vlRetVal = 5 Then
            Resume Next
        Else
            Resume L0
        End If
    End Sub

    Private Sub txEstadoCivil_Change() Handles txEstadoCivil.Change
        '-----------------------------------------------------------------
        '-----------------------------------------------------------------
        If lfLoading = False And lfModoEdicao <> 1 Then
            lfModoEdicao = 2
            cmdSalva.Enabled = True
            cmdCancela.Enabled = True
        End If
    End Sub
    Private Sub txNomeDP_Change() Handles txNomeDP.Change
        '-----------------------------------------------------------------
        '-----------------------------------------------------------------
        If lfLoading = False And lfModoEdicao <> 1 Then
            lfModoEdicao = 2
            cmdSalva.Enabled = True
            cmdCancela.Enabled = True
        End If
    End Sub

    Private Sub txNomeMae_Change() Handles txNomeMae.Change
        '-----------------------------------------------------------------
        '-----------------------------------------------------------------
        If lfLoading = False And lfModoEdicao <> 1 Then
            lfModoEdicao = 2
            cmdSalva.Enabled = True
            cmdCancela.Enabled = True
        End If
    End Sub

    Private Sub txTipoBeneficiario_Change() Handles txTipoBeneficiario.Change
        '-----------------------------------------------------------------
        '-----------------------------------------------------------------
        If lfLoading = False And lfModoEdicao <> 1 Then
            lfModoEdicao = 2
            cmdSalva.Enabled = True
            cmdCancela.Enabled = True
        End If
    End Sub

    Private Sub txTipoDepend_Change() Handles txTipoDepend.Change
        '-----------------------------------------------------------------
        '-----------------------------------------------------------------
        If lfLoading = False And lfModoEdicao <> 1 Then
            lfModoEdicao = 2
            cmdSalva.Enabled = True
            cmdCancela.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Must finish its setup before sMostraTelaDP runs: it gives each data object the shared
    ''' connection and database type, and loads the CPF mask and format that sMostraTelaDP applies.
    ''' </summary>
    Private Sub Form_Load() Handles MyBase.Load
        '-----------------------------------------------------------------
        'carrega o formulário
        '-----------------------------------------------------------------

        setaHelpContextID(Me)

        Me.Icon = FMDI.Icon

        CR_s76CenterForm(Me)

        With oDepAdm
            SetaConexao(.BD)
            .TipoBanco = HSIS.BDClasse
        End With
        With oBnfOpAdm
            SetaConexao(.BD)
            .TipoBanco = HSIS.BDClasse
        End With
        With oPreCadAdm
            SetaConexao(.BD)
            .TipoBanco = HSIS.BDClasse
        End With

        ' For customization CST0001 the dependent name is limited to 30 characters.
        If HSIS.CustomID = "CST0001" Then
            txNomeDP.MaxLength = 30
        End If

        'limpa a descrição dos códigos
        lblTpDep.Caption = ""
        lblTpBenef.Caption = ""
        lblEstCiv.Caption = ""

        'carrega a máscara do campo CPF (somente leitura)
        If oModObj.CR_fGetMascEdicao((6), "global", CpfMask, CPFFormat) > 0 Then
            ' A result above zero from the mask lookup is treated as failure: message 32 is shown
            ' and CPFFormat is not applied to the CPF box here.
            Call oErr.CR_Msg((32), (16), "Crítica")
        Else
            txeCPFNumeroDigito.Format = CPFFormat
        End If
        ' ---------  prepara barra de status --------
        With stBar
            ' The status bar shows the pre-registration code and the collaborator name passed in
            ' through S_ZenbeTra.
            .Panels(1).Text = S_ZenbeTra.P_CodPreCad
            .Panels(2).Text = S_ZenbeTra.P_dpaNomeColab
        End With

        ' ---------  prepara botões --------
        S_ZenbeTra.P_dpaAlterou = False

        ' P_dpaAlterou is reset just before this. P_dpaModoEdicao 1 opens on a blank new dependent
        ' with inclusion allowed; any other value shows the dependent numbered P_dpaNroDepend with
        ' inclusion disabled.
        If S_ZenbeTra.P_dpaModoEdicao = 1 Then
            cmdInclui.Enabled = True
            Call sMostraTelaDP((1))
        Else
            cmdInclui.Enabled = False
            txNroSeqlDP.Text = S_ZenbeTra.P_dpaNroDepend
            Call sMostraTelaDP((0))
        End If

    End Sub

    ''' <summary>
    ''' Same release rule as the check boxes; Index tells which option was clicked but does not
    ''' affect the result.
    ''' </summary>
    Private Sub opSexo_Click(ByRef Index As Short)
        '-----------------------------------------------------------------
        'evento de liberação de gravação
        '-----------------------------------------------------------------
        If lfLoading = False And lfModoEdicao <> 1 Then
            lfModoEdicao = 2
            cmdSalva.Enabled = True
            cmdCancela.Enabled = True
        End If
    End Sub

End Class
