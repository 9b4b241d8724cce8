' Lets the user pick a selection process from a pick list, then shows its participants in a tree
' and maintains their status, phases and membership. A pick returned through PL1_Change stores the
' process code and company, looks up the process situation and calls sCarregaCandidatos, which
' rebuilds the tree from oCandProc and oFases rows filtered by cbSituacaoBusca. Clicking a
' participant node copies its person code, registration and name into S_ZenbeTra, which is also
' how the modal child forms receive input and return results. Edit buttons are enabled by
' SetaOperacoesProcesso only while the process situation is 0, and each status change, removal or
' inclusion that succeeds is audited and followed by a full tree reload.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Partial Friend Class f76AgendaSelecao
    Inherits VBLibrary.VB6Form
    ''' <summary>
    ''' One record object serves loading, status change, removal and inclusion; sCarregaCandidatos
    ''' leaves its properties on the last row read, so each action sets CodPessoa and CodProcesso
    ''' again before calling it.
    ''' </summary>
    Private oCandProc As New oCandProcSel
    ''' <summary>
    ''' Privilege string from S_Priv.AgendaSel, passed to the CR_f76ChecaUsrPriv checks on this form
    ''' and to the phases screen.
    ''' </summary>
    Private lsUsrPrivInd As String = ""
    ''' <summary>
    ''' Company code of the picked process, taken from the fourth pick-list column; it filters the
    ''' tree load and the situation lookup.
    ''' </summary>
    Private lsCodEmpresa As String = ""
    Private lsCdAgrupMatr As String = ""
    Private IndCand As Short
    ''' <summary>
    ''' True while Form_Load fills the combos, so the Click raised by setting
    ''' cbSituacaoBusca.ListIndex does not load a tree before any process is picked.
    ''' </summary>
    Private lfLoading As Boolean
    ''' <summary>
    ''' Phase reader, queried once per participant during the tree load.
    ''' </summary>
    Private oFases As New o76FasesSelecao
    ''' <summary>
    ''' Email configuration loader, used only in Form_Load and released there along with oCadEml.
    ''' </summary>
    Private oCadCadEml As New o77CadCadastroEmail(HSIS.BDConexao)
    Private oCadEml As o77CadastroEmail
    ''' <summary>
    ''' -1 before a process is picked or after the pick list closes without one; otherwise the code
    ''' returned by the situation lookup, where 0 means open.
    ''' </summary>
    Private mSituacaoProcessoSel As Short
    ''' <summary>
    ''' When True, SetaOperacoesProcesso enables the edit buttons and resets mSituacaoProcessoSel to
    ''' 0 whatever the process situation is.
    ''' </summary>
    Private mIgnoraSituacaoProcesso As Boolean
    ''' <summary>
    ''' Changing the status filter rebuilds the tree, except while Form_Load is filling the combo.
    ''' </summary>
    Private Sub cbSituacaoBusca_Click() Handles cbSituacaoBusca.Click
        If lfLoading = False Then
            sCarregaCandidatos()
        End If
    End Sub
    ''' <summary>
    ''' Saves the status chosen in cbSituacao for the current participant, reloads the tree and
    ''' tries to reselect that participant. On Error Resume Next keeps the cursor reset at the end
    ''' reachable and lets the node lookup below be tested through Err.Number.
    ''' </summary>
    Private Sub cmdAltSituacao_Click() Handles cmdAltSituacao.Click
        On Error Resume Next

        If CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crEnumPrivAlteracao, 0) = False Then
            Exit Sub
        End If

        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        With oCandProc
            .CodPessoa = S_ZenbeTra.P_cnpCodPessoa
            .CodProcesso = txCdProcesso.Text
            .Status = cbSituacao.ItemData(cbSituacao.ListIndex)
            ' Audit, reload and email happen only when MudaSituacao returns True; otherwise only
            ' the cursor is reset.
            If .MudaSituacao() Then
                oAudit.CR_Registra("Agenda Proc. Seletivos/Altera Situação/Processo: " & txCdProcesso.Text & "/Cand.: " & S_ZenbeTra.P_cnpMatrCand)
                sCarregaCandidatos()
                ' ItemData 2 is the Dispensado entry; the email goes out with True as fifth
                ' argument, while cmdEmail passes False for the same status.
                If cbSituacao.ItemData(cbSituacao.ListIndex) = 2 Then

                    CR77Email.CR_s77EnviaEmail(f76CadFuncional, S_ZenbeTra.P_cnpCodPessoa, 0, 2, True, "", "")

                End If
                ' The node is reselected by key, using the participant saved in
                ' TWCand_NodeClick. If the reload no longer lists it, no participant stays current.
                Err.Clear()
                ' Looking up a missing key raises an error; for example, with the filter on Em
                ' Seleção and the status changed to Selecionado, the reload drops the participant
                ' and this lookup fails.
                TWCand.SelectedItem = TWCand.Nodes.Item("P" & S_ZenbeTra.P_cnpCodPessoa)
                If Err.Number <> 0 Then
                    ' The handler is called directly so the detail labels, the combo and the
                    ' participant buttons are reset as for a click on Root.
                    TWCand.SelectedItem = TWCand.Nodes.Item("Root")
                    TWCand_NodeClick(TWCand.SelectedItem)
                    S_ZenbeTra.P_cnpCodPessoa = 0
                    ' The process's documents need no participant, as right after the process pick.
                    cmdImpDocs.Enabled = True
                End If
                TWCand.SetFocus()
            End If
        End With

        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

    End Sub

    ''' <summary>
    ''' Manual send of the email for status 2, the same call cmdAltSituacao makes but with False as
    ''' fifth argument. ListIndex is -1 after a click on a non-participant node and the person code
    ''' is 0 until a participant is clicked, so either guard stops a send with no target.
    ''' </summary>
    Private Sub cmdEmail_Click() Handles cmdEmail.Click
        If cbSituacao.ListIndex < 0 Or S_ZenbeTra.P_cnpCodPessoa = 0 Then Exit Sub
        If cbSituacao.ItemData(cbSituacao.ListIndex) = 2 Then
            CR77Email.CR_s77EnviaEmail(f76CadFuncional, S_ZenbeTra.P_cnpCodPessoa, 0, 2, False, "", "")
        End If
    End Sub
    ''' <summary>
    ''' Removes the current participant from the process after a privilege check and a Yes on the
    ''' confirmation message; Retorno 0 from Exclui means success and leads to audit and reload.
    ''' </summary>
    Private Sub cmdExcluiCand_Click() Handles cmdExcluiCand.Click
        On Error Resume Next

        If CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crEnumPrivExclusao, 0) = False Then
            Exit Sub
        End If

        If oErr.CR_Msg(12, 292, "Confirmação") <> vbYes Then Exit Sub

        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        With oCandProc
            .CodPessoa = S_ZenbeTra.P_cnpCodPessoa
            .CodProcesso = txCdProcesso.Text
            .Exclui()
            If .Retorno = 0 Then
                oAudit.CR_Registra("Agenda Proc. Seletivos/Remove Candidato/Inscr.:" & S_ZenbeTra.P_cnpMatrCand)
                sCarregaCandidatos()
            End If
        End With

        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

    End Sub

    Private Sub cmdFases_Click() Handles cmdFases.Click

        'Filho
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

        ' The phases screen reads its inputs from S_ZenbeTra, so these must be set before the modal
        ' Show. The tree is reloaded afterwards to show any phase changes.
        S_ZenbeTra.P_pslCodProcesso = txCdProcesso.Text
        S_ZenbeTra.P_pslUsrPriv = lsUsrPrivInd
        ' This is -1 when the pick list closed without a pick, or 0 when SetaOperacoesProcesso
        ' forced it.
        S_ZenbeTra.P_pslSituacao = mSituacaoProcessoSel

        ' Show(1) is modal, so the reload below waits until the phases screen is closed.
        f76AgendaFases.Show(1, Nothing)
        VBLibrary.VB6Methods.DoEvents6()
        sCarregaCandidatos()

        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

    End Sub

    ''' <summary>
    ''' Opens the document printing form non-modally (Show 0), so the code continues at once; the
    ''' remove button stays disabled until the next participant click runs SetaOperacoesProcesso on
    ''' an open process.
    ''' </summary>
    Private Sub cmdImpDocs_Click() Handles cmdImpDocs.Click
        If CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crEnumPrivAcesso, 0) = True Then

            cmdExcluiCand.Enabled = False
            MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
            f76DocumAdmissaoImprime.Show(0, Nothing)
            VBLibrary.VB6Methods.DoEvents6()
            Me.Refresh()
            MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

        End If
    End Sub

    ''' <summary>
    ''' Opens the participant selection screen modally with the process code and name placed in
    ''' S_ZenbeTra, then reloads the tree once it closes.
    ''' </summary>
    Private Sub cmdIncCandPart_Click() Handles cmdIncCandPart.Click

        If CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crEnumPrivAlteracao, 0) = True Then

            MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

            S_ZenbeTra.P_pslCodProcesso = txCdProcesso.Text
            S_ZenbeTra.P_pslDenominacao = lblProcesso.Caption
            fProcSelSelecao.Show(1, Nothing)
            VBLibrary.VB6Methods.DoEvents6()

            sCarregaCandidatos()

            MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

        End If

    End Sub

    ''' <summary>
    ''' Adds one person chosen in f76InclProcSeletivo with P_pslCandidato set to 1; cmdIncluiColab
    ''' runs the same flow with 0.
    ''' </summary>
    Private Sub cmdIncluiCand_Click() Handles cmdIncluiCand.Click

        If CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crEnumPrivAlteracao, 0) = True Then

            S_ZenbeTra.P_pslCodProcesso = txCdProcesso.Text
            S_ZenbeTra.P_pslModoOperacao = 1

            MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
            S_ZenbeTra.P_pslCandidato = 1
            f76InclProcSeletivo.Show(1, Nothing)
            VBLibrary.VB6Methods.DoEvents6()
            Me.Refresh()


            ' The inclusion form reports back through S_ZenbeTra: P_pslCodRetorno, P_pslCodProcesso,
            ' P_pslCodPessoa and P_pslMatricula are read after it closes.
            If S_ZenbeTra.P_pslCodRetorno Then
                ' The error handler is armed only after the modal form has closed; a failure in
                ' Salva jumps to Err_Inclui, which reports it and resets the cursor.
                On Error GoTo Err_Inclui
                With oCandProc
                    .CodEmpresa = HSIS.CodEmpresa
                    .CodProcesso = S_ZenbeTra.P_pslCodProcesso
                    .CodPessoa = S_ZenbeTra.P_pslCodPessoa
                    .Status = 0
                    .Salva(1)
                    ' A Retorno above 2 is shown as a message with that code and 0 is success; 1
                    ' and 2 leave the tree as it is with no message.
                    If .Retorno > 2 Then
                        oErr.CR_Msg(.Retorno, 16, "Inclusão")
                    ElseIf .Retorno = 0 Then
                        oAudit.CR_Registra("Agenda Proc. Seletivos/Registra Colaborador/Processo: " & S_ZenbeTra.P_pslCodProcesso & _
                            "  Matr.: " & S_ZenbeTra.P_pslMatricula)
                        sCarregaCandidatos()
                    End If
                End With
            End If
            MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
            ' Exit Sub keeps the normal path from falling into the error handler below.
            Exit Sub
Err_Inclui:
            oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Inclusão")
            MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

        End If


    End Sub
    ''' <summary>
    ''' Same flow as cmdIncluiCand except that P_pslCandidato is 0 and the audit text differs.
    ''' </summary>
    Private Sub cmdIncluiColab_Click() Handles cmdIncluiColab.Click
        If CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crEnumPrivAlteracao, 0) = True Then

            S_ZenbeTra.P_pslCodProcesso = txCdProcesso.Text
            S_ZenbeTra.P_pslModoOperacao = 1

            MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
            S_ZenbeTra.P_pslCandidato = 0
            f76InclProcSeletivo.Show(1, Nothing)
            VBLibrary.VB6Methods.DoEvents6()
            Me.Refresh()


            ' A false P_pslCodRetorno skips the save and only resets the cursor.
            If S_ZenbeTra.P_pslCodRetorno Then
                On Error GoTo Err_Inclui
                With oCandProc
                    .CodEmpresa = HSIS.CodEmpresa
                    .CodProcesso = S_ZenbeTra.P_pslCodProcesso
                    .CodPessoa = S_ZenbeTra.P_pslCodPessoa
                    .Status = 0
                    .Salva(1)
                    If .Retorno > 2 Then
                        oErr.CR_Msg(.Retorno, 16, "Inclusão")
                    ElseIf .Retorno = 0 Then
                        oAudit.CR_Registra("Agenda Proc. Seletivos/Registra Candidato/Processo: " & S_ZenbeTra.P_pslCodProcesso & _
                            "  Matr.: " & S_ZenbeTra.P_pslMatricula)
                        sCarregaCandidatos()
                    End If
                End With
            End If
            MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
            Exit Sub
Err_Inclui:
            oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Inclusão")
            MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

        End If


    End Sub
    ''' <summary>
    ''' Opens the process pick list ordered by start date; the pick comes back through PL1_Change
    ''' with Indice 0, which also resets the hourglass set here.
    ''' </summary>
    Private Sub cmdOrdData_Click() Handles cmdOrdData.Click
        Dim lsSQL As String = ""

        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

        PL1.DBClasse = HSIS.BDClasse
        With PL1
            SetaConexao(.DBConexao)
            .Indice = 0
            .Tipo = CRPLst80.crEnumTipoPickList.crEnumPLSimples
            .Titulo = "Processos Seletivos"
            .Campo1 = "pslCodProcSeletivo" : .Campo2 = "pslDenominacao" : .Campo3 = "pslDataInicio"
            .Campo4 = "pslCodEmpresa"
            .TituloCol3 = "Data Início"
            .TituloCol4 = "Empresa"
            ' The joined query is used only when HSIS.CustomID is CST0049 and UsrNivel is not 0;
            ' it limits the list to processes whose company and branch match a branch tied to one
            ' of the current user's profiles.
            If HSIS.CustomID <> "CST0049" Or HSIS.UsrNivel = 0 Then
                .Sql = "RES_PROC_SELETIVO"
            Else
                lsSQL = "RES_PROC_SELETIVO, CST_SIS_PERFIL_FILIAL "
                lsSQL = lsSQL & " WHERE pslCodEmpresa = CodEmpresa"
                lsSQL = lsSQL & " AND pslNroFilial = NroFilial"
                lsSQL = lsSQL & " AND CodPerfil IN"
                lsSQL = lsSQL & " (SELECT CodPerfil FROM SIS_USUARIO_PERFIL"
                ' The user name is upper-cased and each single quote is doubled, so the name stays
                ' inside one SQL string literal.
                lsSQL = lsSQL & " WHERE CodUsuario = '" & Replace(UCase(HSIS.UsrNome), "'", "''") & "')"

                .Sql = lsSQL
            End If
            .SqlOrdCod = "ORDER BY pslDataInicio ASC"
            .Ativa()
        End With

    End Sub
    ''' <summary>
    ''' Same pick list as cmdOrdData, offering code and alphabetical orders instead of start date.
    ''' </summary>
    Private Sub cmdPList_Click() Handles cmdPList.Click
        Dim lsSQL As String = ""

        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        PL1.DBClasse = HSIS.BDClasse
        With PL1
            SetaConexao(.DBConexao)
            .Indice = 0
            .Tipo = CRPLst80.crEnumTipoPickList.crEnumPLSimples
            .Titulo = "Processos Seletivos"
            .Campo1 = "pslCodProcSeletivo" : .Campo2 = "pslDenominacao" : .Campo3 = "pslDataInicio"
            .Campo4 = "pslCodEmpresa"
            .TituloCol3 = "Data Início"
            .TituloCol4 = "Empresa"
            If HSIS.CustomID <> "CST0049" Or HSIS.UsrNivel = 0 Then
                .Sql = "RES_PROC_SELETIVO"
            Else
                lsSQL = "RES_PROC_SELETIVO, CST_SIS_PERFIL_FILIAL "
                lsSQL = lsSQL & " WHERE pslCodEmpresa = CodEmpresa"
                lsSQL = lsSQL & " AND pslNroFilial = NroFilial"
                lsSQL = lsSQL & " AND CodPerfil IN"
                lsSQL = lsSQL & " (SELECT CodPerfil FROM SIS_USUARIO_PERFIL"
                lsSQL = lsSQL & " WHERE CodUsuario = '" & Replace(UCase(HSIS.UsrNome), "'", "''") & "')"

                .Sql = lsSQL
            End If
            .SqlOrdCod = "ORDER BY pslCodProcSeletivo ASC"
            .SqlOrdAlfa = "ORDER BY pslDenominacao ASC"
            .Ativa()
        End With

    End Sub

    ''' <summary>
    ''' Focusing the pick-list button clears the tree, the process label and the process buttons, so
    ''' nothing from the previous process can be acted on while a new one is chosen.
    ''' </summary>
    Private Sub cmdPList_GotFocus() Handles cmdPList.GotFocus
        TWCand.Nodes.Clear()
        TWCand.Enabled = False
        cmdIncCandPart.Enabled = False
        cmdIncluiCand.Enabled = False
        cmdIncluiColab.Enabled = False
        cmdExcluiCand.Enabled = False
        cmdFases.Enabled = False
        cmdImpDocs.Enabled = False
        cmdEmail.Enabled = False
        lblProcesso.Caption = ""
    End Sub

    ''' <summary>
    ''' Only the SAI key acts, unloading the form. Errors are shown through CR_ExibeErros and
    ''' resumed at Fim_Tratamento, which resets the cursor; S_Dummy only receives that call's
    ''' result.
    ''' </summary>
    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
        Dim S_Dummy As Short

        On Error GoTo Trata_Erro

        Select Case Button.Key
            Case "SAI"
                VBLibrary.VB6Methods.Unload6(Me)
                Exit Sub
        End Select

Fim_Tratamento:
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub

Trata_Erro:
        S_Dummy = oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)
        Resume Fim_Tratamento

    End Sub

    ''' <summary>
    ''' Sets up the toolbar, connections and both status combos, then clears the current participant
    ''' and writes an audit entry; no tree is loaded until a process is picked.
    ''' </summary>
    Private Sub Form_Load() Handles MyBase.Load
        setaHelpContextID(Me)
        lsUsrPrivInd = S_Priv.AgendaSel

        Me.Top = 45
        Me.Left = 45

        CRTBAR1.CR_MostraTitulo(HSIS.MostraTituloTBar)
        CRTBAR1.CR_SetBarra("0000000")

        With oFases
            SetaConexao(.BD)
            .TipoBanco = HSIS.BDClasse
        End With

        lfLoading = True

        mSituacaoProcessoSel = -1

        With oCadCadEml
            ' With a setting whose Automatico is 1 the manual email button is hidden and the
            ' notice label is set; with no setting the button is hidden as well.
            oCadEml = .CarregaHabilitado(2)
        End With
        If Not oCadEml Is Nothing Then
            If oCadEml.Automatico = 1 Then
                cmdEmail.Visible = False
                lblAVisoEmail.Caption = "Email de Dispensa Automático"
            End If
        Else
            cmdEmail.Visible = False
        End If

        oCadCadEml = Nothing
        oCadEml = Nothing

        lblProcesso.Caption = ""

        With oCandProc
            SetaConexao(.BD)
            With cbSituacao
                ' Items are added so each ItemData equals its list position, 0 to 8;
                ' TWCand_NodeClick relies on this by setting ListIndex straight from the stored
                ' status, so status 5 selects position 5.
                .AddItem("Em Seleção", -1) : .ItemData(.NewIndex) = 0
                .AddItem("Selecionado", -1) : .ItemData(.NewIndex) = 1
                .AddItem("Dispensado", -1) : .ItemData(.NewIndex) = 2
                .AddItem("Ausente", -1) : .ItemData(.NewIndex) = 3
                ' Statuses 4 to 6 get a placeholder caption when BuscaStatusStatus returns False,
                ' but the item is still added so positions stay aligned with ItemData.
                If oCandProc.BuscaStatusStatus(4) = True Then
                    .AddItem("Homologado", -1)
                Else
                    .AddItem("----------", -1)
                End If
                .ItemData(.NewIndex) = 4
                If oCandProc.BuscaStatusStatus(5) = True Then
                    .AddItem("Não Homologado", -1)
                Else
                    .AddItem("----------", -1)
                End If
                .ItemData(.NewIndex) = 5
                If oCandProc.BuscaStatusStatus(6) = True Then
                    .AddItem("Homolog. Não Realizada", -1)
                Else
                    .AddItem("----------", -1)
                End If
                .ItemData(.NewIndex) = 6

                'Stand By
                .AddItem("Desistente", -1) : .ItemData(.NewIndex) = 7
                .AddItem("Stand By", -1) : .ItemData(.NewIndex) = 8

                .ListIndex = 0
            End With
            With cbSituacaoBusca
                .AddItem("Em Seleção", -1) : .ItemData(.NewIndex) = 0
                .AddItem("Selecionado", -1) : .ItemData(.NewIndex) = 1
                .AddItem("Dispensado", -1) : .ItemData(.NewIndex) = 2
                .AddItem("Ausente", -1) : .ItemData(.NewIndex) = 3
                If oCandProc.BuscaStatusStatus(4) = True Then
                    .AddItem("Homologado", -1)
                Else
                    .AddItem("----------", -1)
                End If
                .ItemData(.NewIndex) = 4
                If oCandProc.BuscaStatusStatus(5) = True Then
                    .AddItem("Não Homologado", -1)
                Else
                    .AddItem("----------", -1)
                End If
                .ItemData(.NewIndex) = 5
                If oCandProc.BuscaStatusStatus(6) = True Then
                    .AddItem("Homolog. Não Realizada", -1)
                Else
                    .AddItem("----------", -1)
                End If
                .ItemData(.NewIndex) = 6
                'Stand By
                .AddItem("Desistente", -1) : .ItemData(.NewIndex) = 7
                .AddItem("Stand By", -1) : .ItemData(.NewIndex) = 8

                .AddItem("Todos", -1) : .ItemData(.NewIndex) = 9
                ' Setting ListIndex raises Click; lfLoading being True keeps that from loading the
                ' tree here.
                .ListIndex = 0
            End With
        End With


        lfLoading = False
        ' No participant is current until a node is clicked.
        S_ZenbeTra.P_cnpCodPessoa = 0

        oAudit.CR_Registra("Agenda dos Processos Seletivos")
    End Sub

    ''' <summary>
    ''' Rebuilds TWCand for the current process and status filter: a Root node, one node per
    ''' participant keyed P plus the person code, then under it a situation node with S appended and
    ''' one node per phase with the phase code appended. For person 57 with phase 3 the keys are
    ''' P57, P57S and P57S3.
    ''' </summary>
    Private Sub sCarregaCandidatos()
        Dim lsKeyEmp As String = ""
        Dim lsKeySit As String = ""
        Dim lsSit As String = ""
        Dim lsFase As String = ""

        On Error GoTo Err_Carrega

        With TWCand
            .Nodes.Clear()
            .Indentation = 2
            .Style = VBLibrary.MSComctlLib.TreeStyleConstants.tvwTreelinesPlusMinusPictureText
            .ImageList = MDIZenbeTra.ImageList1
            .LabelEdit = VBLibrary.MSComctlLib.LabelEditConstants.tvwManual
            With .Nodes.Add(Nothing, 2, "Root", "Candidatos no Processo", 0, 0)
                .Expanded = True
                .Image = 9
            End With
            With oFases
                .TotalSet = True
            End With
        End With

        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        With oCandProc
            .CodEmpresa = lsCodEmpresa
            .CodProcesso = txCdProcesso.Text
            .Status = cbSituacaoBusca.ItemData(cbSituacaoBusca.ListIndex)
            .MontaSet()
            Do While .Retorno = 0
                ' Lets the form process pending messages between participants while a long set is
                ' read.
                VBLibrary.VB6Methods.DoEvents6()
                lsKeyEmp = "P" & .CodPessoa
                ' Tag holds the person code read back by TWCand_NodeClick, which also parses this
                ' text format, company/registration - name, so a change here must be matched
                ' there.
                With TWCand.Nodes.Add("Root", 4, lsKeyEmp, "Empresa: " & .CodEmpresa & "/" & .Matricula & " - " & .NomeCandidato & "  *  " & If(.Candidato = 1, "Candidato", "Colaborador") _
                                      , 0, 0)
                    .Tag = oCandProc.CodPessoa
                    .Expanded = True
                    .Image = 12
                End With
                Select Case .Status
                    Case 0
                        lsSit = "Em Seleção"
                    Case 1
                        lsSit = "Selecionado"
                    Case 2
                        lsSit = "Dispensado"
                    Case 3
                        lsSit = "Ausente"
                    Case 4
                        lsSit = "Homologado"
                    Case 5
                        lsSit = "Não Homologado"
                    Case 6
                        lsSit = "Homolog. Não Realizada"
                        'Stand By
                    Case 7
                        lsSit = "Desistente"
                    Case 8
                        lsSit = "Stand By"
                End Select
                lsKeySit = lsKeyEmp & "S"
                ' The situation node is the first child added, so Node.Child on a participant
                ' returns it; its Tag carries the status used to set cbSituacao.
                With TWCand.Nodes.Add(lsKeyEmp, 4, lsKeySit, "Situação: " & lsSit, 0, 0)
                    .Tag = oCandProc.Status
                    .Expanded = True
                    .Image = 11
                End With
                ' Phases are added as siblings after the situation node, not under it, which keeps
                ' the situation node as the participant's first child.
                With oFases
                    .CodPessoa = oCandProc.CodPessoa
                    .CodProcSeletivo = txCdProcesso.Text
                    .TotalSet = True
                    .MontaSet()
                    Do While .Retorno = 0
                        ' The phase status is turned into a description through the PARECMED
                        ' lookup.
                        lsFase = oModObj.CR_fGetDescrCarac("PARECMED", VBLibrary.VB6SpecialMethods.ByVal6(Of String)(.Status))
                        With TWCand.Nodes.Add(lsKeyEmp, 4, lsKeySit & .CodFase, .CodFase & " - " & .Denominacao & "  (" & lsFase & ")", 0, 0)
                            .Tag = oFases.CodFase
                            .Expanded = True
                            .Image = 11
                        End With
                        .LeProximo()
                    Loop
                End With
                'Popula o Treeview
                .LeProximo(0)
            Loop
        End With
        ' Node 1 is Root, so when any participant was loaded node 2 is the first one and becomes
        ' selected.
        If TWCand.Nodes.Count > 1 Then
            TWCand.SelectedItem = TWCand.Nodes.Item(2)
        End If
        TWCand.SetFocus()
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub

' Any error, including a duplicate node key, ends the load here; nodes already added stay in the
' tree.
Err_Carrega:
        oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Montagem da Lista")
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

    End Sub

    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
        On Error Resume Next

    End Sub


    ''' <summary>
    ''' Status False resets the situation to -1 and its label; a pick with Indice 0 stores process
    ''' code, name and company, looks up the situation, enables the process buttons, clears the
    ''' current participant and loads the tree.
    ''' </summary>
    Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change
        If Status = False Then
            'Feche
            MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
            mSituacaoProcessoSel = -1
            lblSitProcesso.Text = "Situação do processo seletivo: -"
        Else
            Select Case Indice
                Case 0
                    ' Setting the text also raises txCdProcesso_Change.
                    txCdProcesso.Text = PL1.Retorno1
                    lblProcesso.Caption = PL1.Retorno2
                    lsCodEmpresa = PL1.Retorno4
                    ' BuscaSituacaoProcessoSel reads lsCodEmpresa and txCdProcesso, so both must
                    ' be set first; it also stores the situation code in mSituacaoProcessoSel.
                    lblSitProcesso.Text = "Situação do processo seletivo: " & Me.BuscaSituacaoProcessoSel
                    cmdIncCandPart.Enabled = True
                    cmdIncluiCand.Enabled = True
                    cmdIncluiColab.Enabled = True
                    TWCand.Enabled = True
                    cmdImpDocs.Enabled = True
                    cmdEmail.Enabled = True
                    S_ZenbeTra.P_cnpCodPessoa = 0
                    Call sCarregaCandidatos()
            End Select
            ' Runs after the enables above, so for a process that is not open the edit buttons end
            ' disabled; situation 1, Encerrado, leaves only the tree, documents and email buttons
            ' active.
            SetaOperacoesProcesso()
            MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        End If
    End Sub

    ''' <summary>
    ''' Maps the situation code to a caption, 0 Em aberto through 3 Cancelado and - for anything
    ''' else; the raw code is stored in mSituacaoProcessoSel whatever its value, so
    ''' SetaOperacoesProcesso sees it, e.g. 2 shows Suspenso and later disables the edit buttons.
    ''' </summary>
    Private Function BuscaSituacaoProcessoSel() As String
        Dim mSituacao As Short = oModObj.CR_f77GetSituacaoProcSeletivo(lsCodEmpresa, txCdProcesso.Text)
        Dim Retorno As String = ""
        Select Case mSituacao
            Case 0
                Retorno = "Em aberto"
            Case 1
                Retorno = "Encerrado"
            Case 2
                Retorno = "Suspenso"
            Case 3
                Retorno = "Cancelado"
            Case Else
                Retorno = "-"
        End Select
        Me.mSituacaoProcessoSel = mSituacao
        Return Retorno
    End Function

    ''' <summary>
    ''' Enables the five edit buttons only when the process is open or the ignore flag is set, and
    ''' disables them otherwise; it runs after a pick and after each participant click.
    ''' </summary>
    Private Sub SetaOperacoesProcesso()
        'Se for a situação de " EM ABERTO "
        If Me.mSituacaoProcessoSel = 0 Or Me.mIgnoraSituacaoProcesso Then
            mSituacaoProcessoSel = 0
            Me.cmdIncluiCand.Enabled = True
            Me.cmdIncCandPart.Enabled = True
            Me.cmdIncluiColab.Enabled = True
            Me.cmdAltSituacao.Enabled = True
            Me.cmdExcluiCand.Enabled = True
        Else
            Me.cmdIncluiCand.Enabled = False
            Me.cmdIncCandPart.Enabled = False
            Me.cmdIncluiColab.Enabled = False
            Me.cmdAltSituacao.Enabled = False
            Me.cmdExcluiCand.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Pick-list errors go to the common handler and the cursor is reset, since the pick-list
    ''' buttons left it as an hourglass.
    ''' </summary>
    Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError
        oErr.CR_TrataErros(CodErro, Descricao, 16, "Picklist")
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
    End Sub

    ''' <summary>
    ''' Root has no parent and situation and phase nodes have no children, so only participant nodes
    ''' get past this test; any other node clears the details and disables the participant buttons.
    ''' </summary>
    Private Sub TWCand_NodeClick(ByVal Node As VBLibrary.VB6Node) Handles TWCand.NodeClick
        If Node.Parent Is Nothing Or Node.Child Is Nothing Then
            cmdExcluiCand.Enabled = False
            cmdFases.Enabled = False
            cmdImpDocs.Enabled = False
            cmdAltSituacao.Enabled = False
            cmdEmail.Enabled = False
            cbSituacao.ListIndex = -1
            lblMatric.Caption = ""
            lblNome.Caption = ""
            Exit Sub
        End If
        ' This keeps the index of the clicked participant node.
        IndCand = Node.Index

        S_ZenbeTra.P_cnpCodPessoa = CInt(Node.Tag)

        Dim lnPos1 As Short = VB.InStr(Node.Text, "/")
        Dim lnPos2 As Short = VB.InStr(Node.Text, "-")
        ' For the text Empresa: 1/345 - name, the slash is at 11 and the hyphen at 16, so Mid
        ' takes (16 - 2) - 11 = 3 characters from position 12, giving 345.
        S_ZenbeTra.P_cnpMatrCand = CInt(VB.Mid(Node.Text, lnPos1 + 1, (lnPos2 - 2) - lnPos1))
        ' The name is everything after the first hyphen, so it keeps the leading space and the
        ' Candidato or Colaborador suffix.
        S_ZenbeTra.P_cnpNomeCand = VB.Mid(Node.Text, VB.InStr(Node.Text, "-") + 1)

        ' Node.Child is the situation node, and its Tag status doubles as the cbSituacao position.
        cbSituacao.ListIndex = CInt(Node.Child.Tag)
        lblMatric.Caption = CStr(S_ZenbeTra.P_cnpMatrCand)
        lblNome.Caption = S_ZenbeTra.P_cnpNomeCand

        ' Recomputes the edit buttons from the process situation before the phases button is
        ' enabled.
        Me.SetaOperacoesProcesso()

        cmdFases.Enabled = True

    End Sub

    ''' <summary>
    ''' An empty code disables inclusion and removal and clears the tree; a non-empty one enables
    ''' inclusion and the tree but not removal, which waits for a participant click.
    ''' </summary>
    Private Sub txCdProcesso_Change() Handles txCdProcesso.Change

        If txCdProcesso.Text <> "" Then
            cmdIncCandPart.Enabled = True
            cmdIncluiCand.Enabled = True
            cmdIncluiColab.Enabled = True
            TWCand.Enabled = True
        Else
            cmdIncCandPart.Enabled = False
            cmdIncluiCand.Enabled = False
            cmdIncluiColab.Enabled = False
            cmdExcluiCand.Enabled = False
            TWCand.Nodes.Clear()
            TWCand.Enabled = False
        End If
    End Sub
End Class
