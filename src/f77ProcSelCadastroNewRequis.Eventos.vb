' Event handlers for a form that edits selection processes. Clicking a leaf node in TWProcSel
' loads that process into oProcSel through MontaSet and copies its properties into the edit
' fields, vacancy counts and linked-requisition grid. Picklist results from PL1 fill code and name
' pairs, and also set the requester's person state. The lfLoading flag is raised while the fields
' are filled. Each field's Change handler checks it, so CRTBAR1 receives its edit pattern only for
' user edits. iModoEdicao blocks switching to another node while an edit is pending.
Option Strict Off
Option Explicit On

Imports CR77Lib.o77CRLib
Imports VBLibrary.VB6Constants
Imports VBLibrary.VB6Declares
Imports VBLibrary.VB6SpecialMethods

Partial Class f77ProcSelCadastroNewRequis
    Inherits VBLibrary.VB6Form

    ''' <summary>
    ''' Reused on every node click: CodEmpresa, CodProcSeletivo and TotalSet are assigned, MontaSet
    ''' is called, and the filled properties are read back when Retorno is 0.
    ''' </summary>
    Private oProcSel As o77ProcSeletivosNewRequis = New o77ProcSeletivosNewRequis
    Private lsUsrPrivInd As String = ""
    ''' <summary>
    ''' Passed as oProcSel.CodEmpresa on every load and starts empty.
    ''' </summary>
    Private lsCodEmpresa As String = ""
    Private sCodProcesso As String = ""
    Private Report1 As CRRelMgr80.CRGerenciadorRelatorios = New CRRelMgr80.CRGerenciadorRelatorios
    ''' <summary>
    ''' Set with sCodAgrupamento when picklist index 1 returns a person, and cleared when it returns
    ''' nothing; sCodAgrupamento is derived from this value.
    ''' </summary>
    Private sTipoPessoa As String = ""
    Private sCodAgrupamento As String = ""
    Private oProcSelReqVaga As o77ProcSeletRequis = New o77ProcSeletRequis
    Dim oCadRequis As o77CadRequisVaga = New o77CadRequisVaga
    Dim oRequis As o77RequisVaga = New o77RequisVaga
    Dim oCadVaga As o77QuadroVagas = New o77QuadroVagas

    'Exigido pelo VB6Form

    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
        ' Errors are ignored so that a failure disposing one form neither skips the other nor
        ' blocks the unload.
        On Error Resume Next
        If Not (IsNothing(fCadRV)) Then
            fCadRV.Dispose()
        End If
        If Not (IsNothing(f76CargoDescricaoNovo)) Then
            f76CargoDescricaoNovo.Dispose()
        End If
    End Sub


    Private Sub grGrid_Click() Handles grGrid.Click

        With grGrid
            ' Column 18 holds the requisition number. An empty cell gives the -1 sentinel and
            ' leaves the delete button disabled.
            .Col = 18
            If .Text = "" Then
                lNroRequisicao = -1
                cmdExclui.Enabled = False
            Else
                lNroRequisicao = CShort(.Text)
                ' Highlights the whole row, from column 0 to the last column, as the current
                ' selection.
                .Col = 0
                .ColSel = .Cols - 1
                cmdExclui.Enabled = True
            End If
        End With
    End Sub

    Private Sub opLimite_Click(ByRef Index As Short)
        ' Only one limit input is editable at a time: index 0 uses a date limit and clears the day
        ' count, and index 1 does the reverse.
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

        ' Ignored during a load, so filling the option buttons does not mark the record as edited.
        If lfLoading Then Exit Sub
        CRTBAR1.CR_SetBarra("2221102")
    End Sub

    Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change

        ' A false Status means the picklist closed without a choice, so the code and name for that
        ' index are cleared, along with any state derived from them.
        If Not Status Then
            Select Case Indice
                Case 0
                    txCodLotacao.Text = ""
                    lblNomeLotacao.Caption = ""
                Case 1
                    txMatrRequisitante.Text = ""
                    lblNomeRequisitante.Caption = ""
                    ' The requester's matricula, branch, type, grouping and person code are reset
                    ' together, so a stale person code cannot outlive its cleared fields.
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
            ' The pointer is restored here because the early exit skips the reset at the end.
            Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
            Exit Sub
        End If
        Select Case Indice
            Case 0
                txCodLotacao.Text = PL1.Retorno1
                lblNomeLotacao.Caption = PL1.Retorno2
            Case 1
                ' For index 1 the return slots differ from the other indexes. Retorno3 and
                ' Retorno4 carry matricula and name, Retorno1 the branch and Retorno2 the person
                ' type; the CInt and CShort conversions expect numeric text.
                txMatrRequisitante.Text = PL1.Retorno3
                lblNomeRequisitante.Caption = PL1.Retorno4
                lMatricula = CInt(txMatrRequisitante.Text)
                sTipoPessoa = PL1.Retorno2
                lNroFilial = CShort(PL1.Retorno1)
                sCodAgrupamento = oModObj.CR_f77GetAgrupMatr(sTipoPessoa)
                ' When P_InsNumMatr is 1 the branch is passed as 0. With branch 3 and P_InsNumMatr
                ' 1 the lookup receives 0; otherwise it receives 3.
                lCodPessoa = oModObj.CR_fGetMatrOuPessoa(HSIS.CodEmpresa, If(P_InsNumMatr = 1, 0, lNroFilial), sCodAgrupamento, 0, lMatricula, 1, 2) '(106804)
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
                ' The consultant's person code comes from Retorno3 and is kept for saving.
                lCodPessoaConsResp = CInt(PL1.Retorno3) '20100503 103637
        End Select
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
    End Sub

    Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError

        ' Picklist errors are shown through oErr with style 16 under the caption "Picklist", and
        ' the pointer is returned to normal.
        oErr.CR_TrataErros(CodErro, Descricao, 16, "Picklist")
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
    End Sub

    Private Sub TWProcSel_NodeClick(ByVal Node As VBLibrary.VB6Node) Handles TWProcSel.NodeClick

        Dim lCont As Short
        Dim oMatrExterna As oMatrExterna

        On Error GoTo Montagem_Tree_NodeClick

        ' A pending edit blocks loading another process; message 202 is shown and the screen is
        ' kept as it is.
        If iModoEdicao = eModoEdicao.edTrue Then
            oErr.CR_Msg(202, 16, "Crítica")
            Exit Sub
        End If

        ' The toolbar is set and the screen cleared before the node checks, so clicking a root or
        ' non-leaf node leaves an empty form.
        CRTBAR1.CR_SetBarra("1022202")
        sLimpaTela()

        ' Only leaf nodes that have a parent load a record, and the process code is read from the
        ' parent's Tag.
        If Node.Parent Is Nothing Then
            Exit Sub
        Else
            If Not Node.Child Is Nothing Then
                Exit Sub
            End If
        End If

        txCdProcesso.Text = CStr(Node.Parent.Tag)

        iModoEdicao = eModoEdicao.edUpdate
        With oProcSel
            .CodEmpresa = lsCodEmpresa
            .CodProcSeletivo = txCdProcesso.Text
            ' TotalSet is reset before each MontaSet call. A Retorno of 0 means the process was
            ' found; otherwise none of the fields are filled.
            .TotalSet = False
            .MontaSet()
            If .Retorno = 0 Then

                frEdicao.Enabled = True
                frEdicao.Caption = "Edição"

                ' Suppresses every Change handler until the fill is done. It is cleared again at
                ' the end and in the error handler.
                lfLoading = True

                txNomeProcesso.Text = .Denominacao
                txeDataInicio.Text = .DataInicio
                txeDataFim.Text = .DataEncerramento
                cbSituacao.ListIndex = CShort(.Status)
                ' The observation is stored in ten parts and is rebuilt here by concatenating them
                ' in order.
                txObservacao.Text = .Observacao1 & .Observacao2 & .Observacao3 & .Observacao4 & .Observacao5 & .Observacao6
                txObservacao.AppendText(.Observacao7 & .Observacao8 & .Observacao9 & .Observacao10)
                cbTipoProcSeletivo.ListIndex = CShort(.TipoProcSeletivo)
                txeDataLimite.Text = .DataLimite
                txDiasLimite.Text = CStr(.DiasLimite)
                ' A nonzero day count selects the days option; zero selects the date option.
                If .DiasLimite <> 0 Then
                    opLimite(1).Value = True
                Else
                    opLimite(0).Value = True
                End If
                txTotalVagas.Text = CStr(.TotalVagas)
                If .NroFilial > 0 Then
                    ' Linear search of ItemData for the branch number. If nothing matches,
                    ' ListIndex is left unchanged.
                    For lCont = 0 To cbFilial.ListCount - 1
                        If cbFilial.ItemData(lCont) = .NroFilial Then
                            cbFilial.ListIndex = lCont
                            Exit For
                        End If
                    Next
                Else
                    cbFilial.ListIndex = -1
                End If
                txCodLotacao.Text = .CodLotacao
                lblNomeLotacao.Caption = oModObj.CR_fGetNomeLotacao(P_EmpLotac, .CodLotacao)
                txCodCargo.Text = .CodCargo
                lblNomeCargo.Caption = oModObj.CR_f76GetNomeCargo(P_EmpCargo, .CodCargo)
                If .CodRequisitante > 0 Then
                    ' CR_retMatricula is read right after the name lookup, so these two calls must
                    ' stay in this order.
                    lblNomeRequisitante.Caption = oModObj.CR_fGetNomePessoa(.CodRequisitante)
                    txMatrRequisitante.Text = oModObj.CR_retMatricula
                    lCodPessoa = .CodRequisitante
                Else
                    txMatrRequisitante.Text = ""
                    lblNomeRequisitante.Caption = ""
                    lCodPessoa = .CodRequisitante
                End If
                ' Periodo 0 clears both options, 1 selects the first, and any other value selects
                ' the second.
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
                lblTipoSalario.Caption = oModObj.CR_fGetDescrCarac("TIPOSAL", ByVal6(.TipoSalario))
                ' Shown with thousands grouping and two decimals, e.g. 1234.5 becomes 1,234.50.
                txSalario.Text = VBLibrary.VB6Methods.Format6(.Salario, "#,##0.00", 0, 0)
                txCodHorario.Text = .CodHorario
                lblNomeHorario.Caption = oModObj.CR_f76GetDescHorario(P_EmpHorar, txCodHorario.Text)
                txVagasAdmitidas.Text = CStr(.VagasAdmitidas)
                txCandProcesso.Text = CStr(oModObj.CR_f77CandProcSeletivo(.CodProcSeletivo))
                ' Available vacancies are total minus admitted, e.g. 10 total and 4 admitted gives
                ' 6.
                txQtdeDisponivel.Text = CStr(.TotalVagas - .VagasAdmitidas)
                txCandPreAdm.Text = CStr(oModObj.CR_f77CandPreAdmProcSeletivo(.CodProcSeletivo))
                ' Pre-admitted candidates are also subtracted: with 10, 4 and 2 the result is 4.
                ' Val treats empty text as 0.
                txVagasDispCPreAdm.Text = CStr(.TotalVagas - (.VagasAdmitidas +
                                            Val(txCandPreAdm.Text)))
                chkVincRequisVaga.Value = .VincRequisVaga
                ' If(...) turns a Nothing Requisitos into an empty string.
                If mExisteRequisitos Then txRequisitos.Text = If(.Requisitos, "")

                ' The consultant is looked up separately by oProcSel.CodPessoaConsResp. On a
                ' nonzero Retorno the consultant fields keep their cleared values.
                oMatrExterna = New oMatrExterna
                With oMatrExterna
                    SetaConexao(.BD)
                    .TipoBanco = HSIS.BDClasse
                    .CodPessoa = oProcSel.CodPessoaConsResp
                    .BuscaPessoa()
                    If .Retorno = 0 Then
                        ' Appending "" forces a string result even when the value is empty.
                        txtConsultorResponsavel.Text = CStr(.NroMatrExterno) & ""
                        lblConsultorResponsavel.Caption = .NomeExtenso & ""
                    End If
                End With
                oMatrExterna = Nothing

                ' The grid is always cleared, but it is reloaded only when the process is linked
                ' to requisitions.
                grGrid.Clear()
                If chkVincRequisVaga.Value = VBLibrary.VBRUN.CheckBoxConstants.vbChecked Then
                    sCarregaGrade()
                End If
                lfLoading = False

            End If
        End With

        ' Se possuir requisição, exibir a aba
        If chkVincRequisVaga.Value = VBLibrary.VBRUN.CheckBoxConstants.vbChecked And HSIS.CustomID <> "CST0027" Then
            ' Linked processes open on tab 3, except under custom ID CST0027; all others open on
            ' tab 0.
            SSTab1.Tab = 3
        Else
            SSTab1.Tab = 0
        End If

        ' Sets the toolbar pattern for a record that has been loaded and is unchanged.
        CRTBAR1.CR_SetBarra("2012101")
        Exit Sub

Montagem_Tree_NodeClick:
        ' Clears the loading flag so that later edits still update the toolbar, then shows the
        ' error under "Montagem da Lista".
        lfLoading = False
        CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Montagem da Lista", 0)
        Exit Sub
        Resume
    End Sub

    Private Sub txCandPreAdm_Change() Handles txCandPreAdm.Change

        ' Like every Change handler below, this skips updates during a load and otherwise switches
        ' the toolbar to its edited-record pattern.
        If lfLoading Then Exit Sub
        CRTBAR1.CR_SetBarra("2221102")
    End Sub

    Private Sub txCandProcesso_Change() Handles txCandProcesso.Change

        If lfLoading Then Exit Sub
        CRTBAR1.CR_SetBarra("2221102")
    End Sub

    Private Sub txCodCargo_Change() Handles txCodCargo.Change

        If lfLoading Then Exit Sub
        CRTBAR1.CR_SetBarra("2221102")
    End Sub

    Private Sub txCodHorario_Change() Handles txCodHorario.Change

        If lfLoading Then Exit Sub
        CRTBAR1.CR_SetBarra("2221102")
    End Sub

    Private Sub txCodLotacao_Change() Handles txCodLotacao.Change

        If lfLoading Then Exit Sub
        CRTBAR1.CR_SetBarra("2221102")
    End Sub

    Private Sub txDiasLimite_Change() Handles txDiasLimite.Change

        If lfLoading Then Exit Sub
        CRTBAR1.CR_SetBarra("2221102")
    End Sub

    Private Sub txeDataFim_Change() Handles txeDataFim.Change

        If lfLoading Then Exit Sub
        CRTBAR1.CR_SetBarra("2221102")
    End Sub

    Private Sub txeDataInicio_Change() Handles txeDataInicio.Change

        If lfLoading Then Exit Sub
        CRTBAR1.CR_SetBarra("2221102")
    End Sub

    Private Sub txeDataLimite_Change() Handles txeDataLimite.Change

        If lfLoading Then Exit Sub
        CRTBAR1.CR_SetBarra("2221102")
    End Sub

    Private Sub txMatrRequisitante_Change() Handles txMatrRequisitante.Change

        If lfLoading Then Exit Sub
        CRTBAR1.CR_SetBarra("2221102")
    End Sub

    Private Sub txNomeProcesso_Change() Handles txNomeProcesso.Change

        If lfLoading Then Exit Sub
        CRTBAR1.CR_SetBarra("2221102")
    End Sub

    Private Sub txObservacao_Change() Handles txObservacao.Change

        If lfLoading Then Exit Sub
        CRTBAR1.CR_SetBarra("2221102")
    End Sub

    Private Sub txQtdeDisponivel_Change() Handles txQtdeDisponivel.Change

        If lfLoading Then Exit Sub
        CRTBAR1.CR_SetBarra("2221102")
    End Sub

    Private Sub txSalario_Change() Handles txSalario.Change

        If lfLoading Then Exit Sub
        CRTBAR1.CR_SetBarra("2221102")
    End Sub

    Private Sub txSalario_KeyPress(ByRef KeyAscii As Short) Handles txSalario.KeyPress

        ' Enter (13) is swallowed so it adds nothing to the salary text.
        If KeyAscii = 13 Then
            KeyAscii = 0
        End If

        ' A typed period (46) is entered as a comma, so the decimal key gives a comma separator.
        If KeyAscii = 46 Then
            KeyAscii = Asc(",")
        End If
    End Sub

    Private Sub txSalario_LostFocus() Handles txSalario.LostFocus

        ' Reformats whatever was typed with the same pattern used on load when focus leaves the
        ' field.
        txSalario.Text = VBLibrary.VB6Methods.Format6(txSalario.Text, "#,##0.00", 0, 0)
    End Sub

    Private Sub txtConsultorResponsavel_Change() Handles txtConsultorResponsavel.Change

        If lfLoading Then Exit Sub
        CRTBAR1.CR_SetBarra("2221102")
    End Sub

    Private Sub txTipoSalario_Change() Handles txTipoSalario.Change

        If lfLoading Then Exit Sub
        CRTBAR1.CR_SetBarra("2221102")
    End Sub

    Private Sub txTotalVagas_Change() Handles txTotalVagas.Change

        If lfLoading Then Exit Sub
        CRTBAR1.CR_SetBarra("2221102")
    End Sub

    Private Sub txVagasAdmitidas_Change() Handles txVagasAdmitidas.Change

        If lfLoading Then Exit Sub
        CRTBAR1.CR_SetBarra("2221102")
    End Sub

    Private Sub txVagasDispCPreAdm_Change() Handles txVagasDispCPreAdm.Change

        If lfLoading Then Exit Sub
        CRTBAR1.CR_SetBarra("2221102")
    End Sub

    Private Sub txRequisitos_Change() Handles txRequisitos.Change
        ' Same guard as the other fields: no toolbar change while a record is being filled.
        If lfLoading Then Exit Sub
        CRTBAR1.CR_SetBarra("2221102")
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        ' After the base constructor, InitializeComponents builds the opLimite, cmdPlst and
        ' opPerVaga control arrays from the individual controls, with ObjectIsInitializing set to
        ' True during the build.
        MyBase.New()
        InitializeComponents()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub InitializeComponents()
        Me.ObjectIsInitializing = True
        InitializeComponent()
        opLimite = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opLimite_001, opLimite_000})
        cmdPlst = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdPlst_005, cmdPlst_004, cmdPlst_002, cmdPlst_001, cmdPlst_003, cmdPlst_000})
        opPerVaga = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opPerVaga_000, opPerVaga_001})
        Me.ObjectIsInitializing = False
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The component container is disposed only on an explicit dispose, and the base
            ' Dispose in Finally runs even if that call throws.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
