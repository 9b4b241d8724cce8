' Runs the form for registering selection processes. On load it adapts the layout to the customer
' ID, connects the process object and the company selector, and fills the situation, type and
' branch lists. Clicking a leaf in the tree loads that process into the edit fields through
' oProcSel.MontaSet, and picklist results fill code/name pairs. Each edit field's Change handler
' switches the toolbar layout, and the shared lfLoading flag must stay True while code fills
' controls so those fills are not treated as user edits. A tree click is refused while iModoEdicao
' is 1.
Partial Friend Class f76ProcSelCadastroNew
    Inherits VBLibrary.VB6Form

    ''' <summary>
    ''' Process object: MontaSet fills its properties for one process code, and the tree handler
    ''' copies them into the controls; Form_Load gives it its connection first.
    ''' </summary>
    Private oProcSel As New o76ProcSeletivosNew
    ''' <summary>
    ''' Privilege value read from S_ZenbeTra when the form loads.
    ''' </summary>
    Private lsUsrPrivInd As String = ""
    ''' <summary>
    ''' Company code handed to oProcSel before each MontaSet call in the tree handler.
    ''' </summary>
    Private lsCodEmpresa As String = ""
    Private sCodProcesso As String = ""
    ''' <summary>
    ''' Report manager, recreated in Form_Load and sized for preview with the form caption.
    ''' </summary>
    Private Report1 As New CRRelMgr80.CRGerenciadorRelatorios
    ''' <summary>
    ''' Person type returned by the requisitante picklist; sCodAgrupamento is derived from it, and
    ''' both are cleared together when that picklist is cleared.
    ''' </summary>
    Private sTipoPessoa As String = ""
    Private sCodAgrupamento As String = ""

    Private Sub Form_Load() Handles MyBase.Load

        ' Help context IDs are set before any control is shown.
        CR77Lib.setaHelpContextID(Me)
        lsUsrPrivInd = S_ZenbeTra.S_Priv.ProcSelet
        Top = 45
        Left = 45
        lfLoading = True

        ' For database class 0 the observation text is capped at 1900 characters.
        If HSIS.BDClasse = 0 Then
            txObservacao.MaxLength = 1900 'Ogs 1970
        End If

        ' Only these two customer IDs get the consultant field, its label and picklist button 5,
        ' and the requisitante name label is narrowed to make room.
        If HSIS.CustomID = "CST0083" Or HSIS.CustomID = "CST0203" Then
            lblNomeRequisitante.Width = 2100
            Label17.Visible = True
            txtConsultorResponsavel.Visible = True
            lblConsultorResponsavel.Visible = True
            lblConsultorResponsavel.Caption = ""
            cmdPlst(5).Visible = True
        End If

        If HSIS.CustomID = "CST0027" Then
            SSTab1.TabVisible(2) = True
        Else
            SSTab1.TabVisible(2) = False
        End If

        ' Setando a barra
        If HSIS.CustomID = "CST0049" Then
            ' The string passed to CR_SetBarra sets the toolbar's button layout; this customer
            ' gets its own layout.
            CRTBAR1.CR_SetBarra("2022202")
        Else
            CRTBAR1.CR_SetBarra("2022201")
        End If

        ' Records whether the requisites column exists; when it does not, tab 4 is hidden and the
        ' tree handler never writes txRequisitos.
        mExisteRequisitos = True
        If Not CR77Lib.f77ExisteColunaTabela("RES_PROC_SELETIVO", "pslRequisitos") Then
            SSTab1.TabVisible(4) = False
            mExisteRequisitos = False
        End If

        lblNomeRequisitante.Caption = ""
        lblTipoSalario.Caption = ""
        lblNomeHorario.Caption = ""
        Report1 = New CRRelMgr80.CRGerenciadorRelatorios
        CR77LibRelats.CR_s77SetRPreviewDim(Report1, Caption)
        CodProcSeletivoNumerico = False

        ' oProcSel must get its connection and database class here, before any MontaSet call in
        ' the tree handler.
        With oProcSel
            CR77LibLogin.SetaConexao(.BDConexao)
            .BDClasse = HSIS.BDClasse
        End With

        ' The form is shown and DoEvents is run before the company selector loads, so the window
        ' paints first.
        Me.Show()

        Dim iRestricao As Short
        '    Com restrição de empresa
        iRestricao = CR77Lib.oModObj.CR_TipoRestricao

        ' Selecionando uma Empresa
        VBLibrary.VB6Methods.DoEvents6()

        ' The company selector receives database class, connection, user, level and current
        ' company, then loads in RH mode.
        With CREMP1
            .CR_DBClasse = HSIS.BDClasse
            CR77LibLogin.SetaConexao(.CR_DBConexao)
            .CR_UserID = HSIS.UsrNome
            .CR_UserNivel = HSIS.UsrNivel
            .CR_CodEmpresa = HSIS.CodEmpresa
            .CR_Carrega(CRSelEmp80.crEnumModoCargaDeEmpresa.RH)
        End With

        ' The order matters: the tree handler sets ListIndex straight from .Status, so index 0 to
        ' 3 must follow the stored status values.
        cbSituacao.AddItem("Em aberto")
        cbSituacao.AddItem("Encerrado")
        cbSituacao.AddItem("Suspenso")
        cbSituacao.AddItem("Cancelado")

        cbSelSituacao.AddItem("Todos")
        cbSelSituacao.AddItem("Em aberto")
        cbSelSituacao.AddItem("Encerrado")
        cbSelSituacao.AddItem("Suspenso")
        cbSelSituacao.AddItem("Cancelado")
        cbSelSituacao.ListIndex = 1

        lfLoading = True
        ' ListIndex is later set directly from .TipoProcSeletivo, so 0 Interno, 1 Externo, 2
        ' Interno/Externo must keep this order.
        cbTipoProcSeletivo.AddItem("Interno")
        cbTipoProcSeletivo.AddItem("Externo")
        cbTipoProcSeletivo.AddItem("Interno/Externo")

        ' This customer uses a separate branch loader. lfLoading is set to True again after each
        ' loader call, so the flag stays set through the remaining fills whatever a loader left it
        ' at.
        If HSIS.CustomID = "CST0049" Then
            CR77Lib.oModObj.CR_sCarregaFiliaisVincEsp(cbFilial, 2)
            lfLoading = True
            CR77Lib.oModObj.CR_sCarregaFiliaisVincEsp(cbSelFilial, 3)
            lfLoading = True
        Else
            CR77Lib.oModObj.CR_sCarregaFiliais(cbFilial, 2)
            lfLoading = True

            CR77Lib.oModObj.CR_sCarregaFiliais(cbSelFilial, 3)
            lfLoading = True
        End If

        ' No branch is preselected in the edit combo.
        cbFilial.ListIndex = -1

        ' The flag is cleared only after every list is filled, so Change handlers react from here
        ' on.
        lfLoading = False

    End Sub

    Private Sub Form_QueryUnload(ByRef Cancel As Short, ByRef UnloadMode As Short) Handles MyBase.QueryUnload

        ' Errors in the exit prompt are ignored so closing never stops on an error.
        On Error Resume Next

        ' When the toolbar's exit button is active, message 1 asks for confirmation. On Yes this
        ' unload is cancelled and the exit is left to the toolbar's button; on any other answer
        ' Cancel is left as received.
        If CRTBAR1.CR_BotaoAtivo(CRToolBar80.crEnumTBBotoes.CR_TBBTNSair) Then
            Select Case CR77Lib.oErr.CR_Msg(1, vbYesNo + vbQuestion, "Saída")
                Case MsgBoxResult.Yes
                    Cancel = vbTrue
                    CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.CR_TBBTNSair)
            End Select
        End If

    End Sub

    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
        On Error Resume Next
        ' Unloads the cargo description form along with this one, ignoring errors.
        VBLibrary.VB6Methods.Unload6(My.Forms.f76CargoDescricaoNovo)
    End Sub

    Private Sub opLimite_Click(ByRef Index As Short)
        ' The two limit options exclude each other: index 0 keeps only the date limit and clears
        ' and disables the days box, and any other index keeps only the days limit and clears the
        ' date.
        If Index = 0 Then
            txDiasLimite.Text = ""
            txDiasLimite.Enabled = False
            txeDataLimite.Enabled = True
        Else
            txDiasLimite.Enabled = True
            txeDataLimite.Text = ""
            txeDataLimite.Enabled = False
        End If
    End Sub

    Private Sub opPerVaga_Click(ByRef Index As Short)
        If Not lfLoading Then CRTBAR1.CR_SetBarra("2221102")
    End Sub

    Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change

        ' Status False means the picklist was cleared. Each Indice empties its own code/name pair:
        ' 0 lotação, 1 requisitante plus every value derived from it, 2 tipo salário, 3 cargo, 4
        ' horário, 5 consultant.
        If Status = False Then
            Select Case Indice
                Case 0
                    txCodLotacao.Text = ""
                    lblNomeLotacao.Caption = ""
                Case 1
                    txMatrRequisitante.Text = ""
                    lblNomeRequisitante.Caption = ""
                    lMatricula = 0
                    sTipoPessoa = ""
                    lNroFilial = 0
                    sCodAgrupamento = ""
                    lCodPessoa = 0
                Case 2
                    txTipoSalario.Text = ""
                    lblTipoSalario.Caption = ""
                Case 3
                    txCodCargo.Text = ""
                    lblNomeCargo.Caption = ""
                Case 4
                    txCodHorario.Text = ""
                    lblNomeHorario.Caption = ""
                Case 5
                    txtConsultorResponsavel.Text = ""
                    lblConsultorResponsavel.Caption = ""
                    lCodPessoaConsResp = 0
            End Select
            MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
            Exit Sub
        End If

        Select Case Indice
            Case 0
                txCodLotacao.Text = PL1.Retorno1
                lblNomeLotacao.Caption = PL1.Retorno2

            Case 1
                txMatrRequisitante.Text = PL1.Retorno3
                lblNomeRequisitante.Caption = PL1.Retorno4
                ' CInt on the returned matrícula throws if the text is not numeric.
                lMatricula = CInt(txMatrRequisitante.Text)
                sTipoPessoa = PL1.Retorno2
                lNroFilial = CShort(PL1.Retorno1)
                sCodAgrupamento = CR77Lib.oModObj.CR_f77GetAgrupMatr(sTipoPessoa)
                ' The person code is looked up by company, branch, grouping and matrícula. When
                ' P_InsNumMatr is 1 the branch is passed as 0, so picking branch 3 still sends 0.
                lCodPessoa = CR77Lib.oModObj.CR_fGetMatrOuPessoa(HSIS.CodEmpresa, If(CR77Lib.P_InsNumMatr = 1, 0, lNroFilial), sCodAgrupamento, 0, lMatricula, 1, 2)

            Case 2
                txTipoSalario.Text = PL1.Retorno1
                lblTipoSalario.Caption = PL1.Retorno2

            Case 3
                txCodCargo.Text = PL1.Retorno1
                lblNomeCargo.Caption = PL1.Retorno2

            Case 4
                txCodHorario.Text = PL1.Retorno1
                lblNomeHorario.Caption = PL1.Retorno2

            Case 5
                txtConsultorResponsavel.Text = PL1.Retorno1
                lblConsultorResponsavel.Caption = PL1.Retorno2
                ' The consultant's person code comes from Retorno3, while the visible code and
                ' name come from Retorno1 and Retorno2.
                lCodPessoaConsResp = CInt(PL1.Retorno3)
        End Select

        ' The mouse pointer is reset on both the clear and the fill paths.
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

    End Sub

    Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError
        ' Picklist errors are reported under the "Picklist" title, and the pointer is reset in
        ' case a lookup had set it busy.
        CR77Lib.oErr.CR_TrataErros(CodErro, Descricao, vbCritical, "Picklist")
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
    End Sub

    Private Sub TWProcSel_NodeClick(ByVal Node As VBLibrary.VB6Node) Handles TWProcSel.NodeClick

        On Error GoTo L1

        Dim iItem As Short

        ' While iModoEdicao is 1, message 202 is shown and the click is refused, so unsaved input
        ' is not overwritten.
        If iModoEdicao = 1 Then
            CR77Lib.oErr.CR_Msg(202, vbCritical, "Crítica")
            Exit Sub
        End If

        CRTBAR1.CR_SetBarra("1022202")
        sLimpaTela()

        ' Caso tenha-se clicado no Root, Filial(Não existe vaga por filial),Código de Cargo ou Título: retorna
        If Node.Parent Is Nothing Then Exit Sub
        ' Only leaves load a process, and the process code is taken from the leaf's parent Tag,
        ' not from the leaf.
        If Node.Child IsNot Nothing Then Exit Sub

        txCdProcesso.Text = Node.Parent.Tag
        iModoEdicao = 2

        With oProcSel
            .CodEmpresa = lsCodEmpresa
            .CodProcSeletivo = txCdProcesso.Text
            ' MontaSet fills the properties for CodEmpresa/CodProcSeletivo; Retorno 0 means it
            ' succeeded. On any other value the fields stay as sLimpaTela left them, yet the tab
            ' and toolbar below are still set.
            .TotalSet = False
            .MontaSet()
            If .Retorno = 0 Then
                frEdicao.Enabled = True
                frEdicao.Caption = "Edição"
                ' Set before filling so the Change handlers do not switch the toolbar while data
                ' loads.
                lfLoading = True
                txNomeProcesso.Text = .Denominacao
                txeDataInicio.Text = .DataInicio
                txeDataFim.Text = .DataEncerramento
                cbSituacao.ListIndex = .Status
                ' The observation is stored in ten pieces, joined in order 1 to 10 into the single
                ' text box.
                txObservacao.Text = .Observacao1 & .Observacao2 & .Observacao3 & .Observacao4 & .Observacao5 & .Observacao6
                txObservacao.AppendText(.Observacao7 & .Observacao8 & .Observacao9 & .Observacao10)
                cbTipoProcSeletivo.ListIndex = .TipoProcSeletivo
                txeDataLimite.Text = .DataLimite
                txDiasLimite.Text = .DiasLimite

                ' A nonzero DiasLimite selects the days option (index 1); zero selects the date
                ' option (index 0).
                If .DiasLimite Then
                    opLimite(1).Value = True
                Else
                    opLimite(0).Value = True
                End If

                txTotalVagas.Text = .TotalVagas

                ' The branch is found by ItemData; if no item matches, the combo keeps whatever
                ' selection it already had.
                If .NroFilial > 0 Then
                    For iItem = 0 To cbFilial.ListCount - 1
                        If cbFilial.ItemData(iItem) = .NroFilial Then
                            cbFilial.ListIndex = iItem
                            Exit For
                        End If
                    Next
                Else
                    cbFilial.ListIndex = -1
                End If

                txCodLotacao.Text = .CodLotacao
                lblNomeLotacao.Caption = CR77Lib.oModObj.CR_fGetNomeLotacao(P_EmpLotac, .CodLotacao)
                txCodCargo.Text = .CodCargo
                lblNomeCargo.Caption = CR77Lib.oModObj.CR_f76GetNomeCargo(P_EmpCargo, .CodCargo)

                ' The matrícula is read from CR_retMatricula right after the name lookup for the
                ' same person; a code of 0 or less leaves both fields empty.
                If .CodRequisitante > 0 Then
                    lblNomeRequisitante.Caption = CR77Lib.oModObj.CR_fGetNomePessoa(.CodRequisitante)
                    txMatrRequisitante.Text = CR77Lib.oModObj.CR_retMatricula
                    lCodPessoa = .CodRequisitante
                Else
                    txMatrRequisitante.Text = ""
                    lblNomeRequisitante.Caption = ""
                    lCodPessoa = .CodRequisitante
                End If

                ' Periodo 0 clears both options, 1 selects option 0, and any other value selects
                ' option 1.
                If .Periodo = 0 Then
                    opPerVaga(0).Value = False
                    opPerVaga(1).Value = False
                ElseIf .Periodo = 1 Then
                    opPerVaga(0).Value = True
                    opPerVaga(1).Value = False
                Else
                    opPerVaga(0).Value = False
                    opPerVaga(1).Value = True
                End If

                txTipoSalario.Text = .TipoSalario
                lblTipoSalario.Caption = CR77Lib.oModObj.CR_fGetDescrCarac("TIPOSAL", VBLibrary.VB6SpecialMethods.ByVal6(.TipoSalario))
                txSalario.Text = VBLibrary.VB6Methods.Format6(.Salario, "#,##0.00", 0, 0)
                txCodHorario.Text = .CodHorario
                lblNomeHorario.Caption = CR77Lib.oModObj.CR_f76GetDescHorario(P_EmpHorar, txCodHorario.Text)
                txVagasAdmitidas.Text = .VagasAdmitidas
                txCandProcesso.Text = CR77Lib.oModObj.CR_f77CandProcSeletivo(.CodProcSeletivo)
                ' Available vacancies are total minus admitted: 10 total with 4 admitted shows 6.
                txQtdeDisponivel.Text = .TotalVagas - .VagasAdmitidas
                txCandPreAdm.Text = CR77Lib.oModObj.CR_f77CandPreAdmProcSeletivo(.CodProcSeletivo)
                ' Pre-admission candidates are subtracted too: 10 - (4 + 2) = 4. Val of an empty
                ' count gives 0.
                txVagasDispCPreAdm.Text = .TotalVagas - (.VagasAdmitidas + Val(txCandPreAdm.Text))

                If mExisteRequisitos Then txRequisitos.Text = If(.Requisitos, "")

                ' The consultant is looked up through oMatrExterna by CodPessoaConsResp; if the
                ' lookup fails, the consultant fields are left as they were.
                Dim oMat As New oMatrExterna
                With oMat
                    CR77LibLogin.SetaConexao(.BD)
                    .TipoBanco = HSIS.BDClasse
                    .CodPessoa = oProcSel.CodPessoaConsResp
                    .BuscaPessoa()
                    If .Retorno = 0 Then
                        txtConsultorResponsavel.Text = If(CStr(.NroMatrExterno), "")
                        lblConsultorResponsavel.Caption = If(.NomeExtenso, "")
                    End If
                End With
                oMat = Nothing

                ' Cleared only on the success path; the error handler below clears it on failure.
                lfLoading = False

            End If

        End With

        ' The first tab is shown and the toolbar switched whether or not MontaSet succeeded.
        SSTab1.Tab = 0

        CRTBAR1.CR_SetBarra("2012101")

        Exit Sub

L1:

        ' Clears the flag so that after an error the fields again report user edits to the
        ' toolbar.
        lfLoading = False
        CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Montagem da Lista", 0)
        Exit Sub
        Resume

    End Sub

    ''' <summary>
    ''' Like every Change handler in this file, this switches the toolbar layout only for user
    ''' edits, never while lfLoading is set.
    ''' </summary>
    Private Sub txCandPreAdm_Change() Handles txCandPreAdm.Change
        If Not lfLoading Then CRTBAR1.CR_SetBarra("2221102")
    End Sub

    Private Sub txCandProcesso_Change() Handles txCandProcesso.Change
        If Not lfLoading Then CRTBAR1.CR_SetBarra("2221102")
    End Sub

    Private Sub txCodCargo_Change() Handles txCodCargo.Change
        If Not lfLoading Then CRTBAR1.CR_SetBarra("2221102")
    End Sub

    Private Sub txCodHorario_Change() Handles txCodHorario.Change
        If Not lfLoading Then CRTBAR1.CR_SetBarra("2221102")
    End Sub

    Private Sub txCodLotacao_Change() Handles txCodLotacao.Change
        If Not lfLoading Then CRTBAR1.CR_SetBarra("2221102")
    End Sub

    Private Sub txDiasLimite_Change() Handles txDiasLimite.Change
        If Not lfLoading Then CRTBAR1.CR_SetBarra("2221102")
    End Sub

    Private Sub txeDataFim_Change() Handles txeDataFim.Change
        If Not lfLoading Then CRTBAR1.CR_SetBarra("2221102")
    End Sub

    Private Sub txeDataInicio_Change() Handles txeDataInicio.Change
        If Not lfLoading Then CRTBAR1.CR_SetBarra("2221102")
    End Sub

    Private Sub txeDataLimite_Change() Handles txeDataLimite.Change
        If Not lfLoading Then CRTBAR1.CR_SetBarra("2221102")
    End Sub

    Private Sub txMatrRequisitante_Change() Handles txMatrRequisitante.Change
        If Not lfLoading Then CRTBAR1.CR_SetBarra("2221102")
    End Sub

    Private Sub txNomeProcesso_Change() Handles txNomeProcesso.Change
        If Not lfLoading Then CRTBAR1.CR_SetBarra("2221102")
    End Sub

    Private Sub txObservacao_Change() Handles txObservacao.Change
        If Not lfLoading Then CRTBAR1.CR_SetBarra("2221102")
    End Sub

    Private Sub txQtdeDisponivel_Change() Handles txQtdeDisponivel.Change
        If Not lfLoading Then CRTBAR1.CR_SetBarra("2221102")
    End Sub

    Private Sub txSalario_Change() Handles txSalario.Change
        If Not lfLoading Then CRTBAR1.CR_SetBarra("2221102")
    End Sub

    Private Sub txSalario_KeyPress(ByRef KeyAscii As Short) Handles txSalario.KeyPress
        ' Enter is swallowed, and a typed period becomes a comma, so typing "1.5" gives "1,5".
        If KeyAscii = 13 Then KeyAscii = 0
        If KeyAscii = 46 Then KeyAscii = 44
    End Sub

    Private Sub txSalario_LostFocus() Handles txSalario.LostFocus
        ' On leaving the field the text is reformatted with thousands grouping and two decimals,
        ' the same format the tree handler uses when loading.
        txSalario.Text = VBLibrary.VB6Methods.Format6(txSalario.Text, "#,##0.00", 0, 0)
    End Sub

    Private Sub txtConsultorResponsavel_Change() Handles txtConsultorResponsavel.Change
        If Not lfLoading Then CRTBAR1.CR_SetBarra("2221102")
    End Sub

    Private Sub txTipoSalario_Change() Handles txTipoSalario.Change
        If Not lfLoading Then CRTBAR1.CR_SetBarra("2221102")
    End Sub

    Private Sub txTotalVagas_Change() Handles txTotalVagas.Change
        If Not lfLoading Then CRTBAR1.CR_SetBarra("2221102")
    End Sub

    Private Sub txVagasAdmitidas_Change() Handles txVagasAdmitidas.Change
        If Not lfLoading Then CRTBAR1.CR_SetBarra("2221102")
    End Sub

    Private Sub txVagasDispCPreAdm_Change() Handles txVagasDispCPreAdm.Change
        If Not lfLoading Then CRTBAR1.CR_SetBarra("2221102")
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        InitializeComponents()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub InitializeComponents()
        MyBase.ObjectIsInitializing = True
        InitializeComponent()
        opLimite = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opLimite_001, opLimite_000})
        cmdPlst = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdPlst_005, cmdPlst_004, cmdPlst_002, cmdPlst_001, cmdPlst_003, cmdPlst_000})
        opPerVaga = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opPerVaga_000, opPerVaga_001})
        MyBase.ObjectIsInitializing = False
    End Sub

    ''' <summary>
    ''' The component container is disposed only when disposing, and the base Dispose always runs
    ''' through Finally, even if that call throws.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
