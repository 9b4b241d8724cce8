' Main MDI window of the module. On load it starts the session, connects the personnel object,
' reads module options from the database and loads the user's companies and customizations, and it
' unloads itself at the first step that fails. Menus and toolbar stay disabled until a company is
' picked in the picSelEmp panel. cbEmpresa_Click then passes the company code to the shared
' objects and enables the menus through sSetStatus, narrowed by S_fVerificaAcesso. Manual locking
' (mnuArqOpc index 3) and Timer1's automatic locking share the menu, status-bar and form-enabling
' state, and QueryUnload reads fModuloBloqueado to refuse closing while manually locked.
Imports CRCalUnv80.A_CCrl
Imports CRFatorMgr80
Imports CRCadPes80
Imports CRPLst80.A_PLst
Imports CRSegMgr80
Imports VBLibrary.VB6Methods
Imports VBLibrary.VBRUN

Partial Class MDIZenbeTra
    Inherits VBLibrary.VB6MdiForm

    ''' <summary>
    ''' True only between a manual lock through mnuArqOpc index 3 and the matching unlock, or an
    ''' unlock done from Timer1; while True, QueryUnload cancels closing the window.
    ''' </summary>
    Private fModuloBloqueado As Boolean
    ''' <summary>
    ''' Set when MDIForm_Load reaches its failure path, so that QueryUnload closes the window
    ''' without asking CR_f76ConfirmaEncerramento for confirmation.
    ''' </summary>
    Private fErroCargaMDI As Boolean

    ''' <summary>
    ''' The constructor only builds the controls and the menu control arrays; all session setup
    ''' waits for MDIForm_Load.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponents()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub InitializeComponents()
        MyBase.ObjectIsInitializing = True
        InitializeComponent()
        mnuArqOpc = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Menu)(New VBLibrary.VB6Menu() {mnuArqOpc_000, mnuArqOpc_002, mnuArqOpc_003, mnuArqOpc_004, mnuArqOpc_006})
        mnuCadOpc = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Menu)(New VBLibrary.VB6Menu() {mnuCadOpc_000, mnuCadOpc_002, mnuCadOpc_004, mnuCadOpc_006})
        mnuSelOpc = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Menu)(New VBLibrary.VB6Menu() {mnuSelOpc_000, mnuSelOpc_001, mnuSelOpc_003, mnuSelOpc_005, mnuSelOpc_007})
        mnuUtilidadeOpc = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Menu)(New VBLibrary.VB6Menu() {mnuUtilidadeOpc_000})
        mnuRelOpc = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Menu)(New VBLibrary.VB6Menu() {mnuRelOpc_000, mnuRelOpc_001, mnuRelOpc_002, mnuRelOpc_004, mnuRelOpc_005, mnuRelOpc_007, mnuRelOpc_009, mnuRelOpc_011, mnuRelOpc_013})
        mnuAdmMassaOpc = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Menu)(New VBLibrary.VB6Menu() {mnuAdmMassaOpc_000, mnuAdmMassaOpc_001, mnuAdmMassaOpc_002, mnuAdmMassaOpc_003, mnuAdmMassaOpc_005})
        mnuManutencao = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Menu)(New VBLibrary.VB6Menu() {mnuManutencao_000, mnuManutencao_001, mnuManutencao_002, mnuManutencao_003})
        mnuDesligOpc = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Menu)(New VBLibrary.VB6Menu() {mnuDesligOpc_000, mnuDesligOpc_001, mnuDesligOpc_002, mnuDesligOpc_004, mnuDesligOpc_006, mnuDesligOpc_008, mnuDesligOpc_009})
        mnuCustomOpc = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Menu)(New VBLibrary.VB6Menu() {mnuCustomOpc_000})
        mnuAjuOpc = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6Menu)(New VBLibrary.VB6Menu() {mnuAjuOpc_000, mnuAjuOpc_002})
        MyBase.ObjectIsInitializing = False
    End Sub

    ''' <summary>
    ''' Enables (True) or disables (False) the menus and toolbar that need a selected company and an
    ''' unlocked module. On Error Resume Next lets a missing array index be skipped without stopping
    ''' the rest of the updates.
    ''' </summary>
    Private Sub sSetStatus(ByVal pModo As Boolean)
        On Error Resume Next
        mnuArqOpc(2).Enabled = pModo
        mnuArqOpc(3).Enabled = pModo
        mnuArqOpc(5).Enabled = pModo
        mnuCadastros.Enabled = pModo
        mnuSelecao.Enabled = pModo
        mnuDesligamento.Enabled = pModo
        mnuRelat.Enabled = pModo
        mnuUtilidade.Enabled = pModo
        ' When disabling, the Admissão em Massa menu is hidden and its options and the maintenance
        ' options are re-enabled, so the next enable starts from a known state.
        If pModo = False Then
            mnuAdmMassa.Visible = False
            For iLoop As Short = 0 To 5
                mnuAdmMassaOpc(iLoop).Enabled = True
            Next
            For iLoop As Short = 0 To 3
                mnuManutencao(iLoop).Enabled = True
            Next
        Else
            ' The Admissão em Massa menu appears only for the listed CustomID values.
            Select Case HSIS.CustomID
                Case "CST0001", "CST0002", "CST0006", "CST0014", "CST0024", "CST0040", "CST0044", "DMS0000"
                    mnuAdmMassa.Visible = True
                Case Else
                    mnuAdmMassa.Visible = False
            End Select

            ' This list is the one above without CST0001, so option 3 stays visible only for
            ' CST0001 among the installations that see the menu.
            If HSIS.CustomID = "CST0002" Or HSIS.CustomID = "CST0006" Or HSIS.CustomID = "CST0014" _
            Or HSIS.CustomID = "CST0024" Or HSIS.CustomID = "CST0040" Or HSIS.CustomID = "CST0044" _
            Or HSIS.CustomID = "DMS0000" Then
                mnuAdmMassaOpc(3).Visible = False
            Else
                mnuAdmMassaOpc(3).Visible = True
            End If
        End If
        mnuCustom.Enabled = pModo
        ' Toolbar buttons are 1-based here, and a button whose Tag is 1 keeps its state whatever
        ' pModo is.
        For iLoop As Short = 1 To Toolbar.Buttons.Count
            If Toolbar.Buttons.Item(iLoop).Tag <> 1 Then Toolbar.Buttons.Item(iLoop).Enabled = pModo
        Next iLoop
    End Sub

    ''' <summary>
    ''' Runs when a company is picked in picSelEmp. On success it stores the choice, spreads it to
    ''' the shared objects, enables the menus and shows pending-item warnings. On failure picSelEmp
    ''' stays open and the menus stay as they were.
    ''' </summary>
    Private Sub cbEmpresa_Click() Handles cbEmpresa.Click
        Dim iResult As Short
        MousePointer = MousePointerConstants.vbHourglass
        stBar.Panels.Item(2).Text = ""
        cbEmpresa.ListIndex = cbEmpresa.SelectedIndex
        ' Entries are expected as "code - name". For example "001 - Matriz" gives CodEmpresa "001"
        ' and NomeEmpresa "Matriz", split at the first hyphen and trimmed on both sides.
        HSIS.CodEmpresa = Trim(Strings.Left(cbEmpresa.Text, InStr(cbEmpresa.Text, "-") - 1))
        HSIS.NomeEmpresa = Trim(Mid(cbEmpresa.Text, InStr(cbEmpresa.Text, "-") + 1))
        If CR_f77IniciaEmpresa() Then
            stBar.Panels.Item(2).Text = HSIS.CodEmpresa & "-" & HSIS.NomeEmpresa
            ' Writes the chosen company code to the local machine registry under SOFTWARE plus a
            ' subkey ending in HSIS.VERSAO, next to the names "UltimaSelecao" and "Empresa".
            With oRegistry
                .CR_HKEY = CRRegMgr80.crEnumTipoHKEY.crHKEYLocalMachine
                .CR_PermanentKey = "SOFTWARE"
                .CR_SubKey = "Mitadex\" & HSIS.VERSAO
                iResult = .CR_GravaValor("UltimaSelecao", "Empresa", HSIS.CodEmpresa)
            End With
            ' The company code is copied to each object that works per company before any menu is
            ' enabled. The restriction type read here is also used below for CST0085.
            With oModObj
                .CR_NroWSAtual = HSIS.NroEstacao
                .CR_CodEmpresa = HSIS.CodEmpresa
                .CR_TipoRestricao = oSegMgr.CR_TipoRestricao(HSIS.CodEmpresa)
            End With
            oAudit.CR_aCodEmpresa = HSIS.CodEmpresa
            oCadPes.CR_EEMCodEmpresa = HSIS.CodEmpresa
            ' The order matters: sSetStatus(True) first enables everything and sets the Admissão
            ' em Massa visibility, then a failed S_fVerificaAcesso disables it all again.
            Call sSetStatus(True)
            If Not S_fVerificaAcesso() Then Call sSetStatus(False)
            ' This warning appears only when personnel requisitions are mandatory (option 4/7 read
            ' at load) and the user has read privilege on them.
            If I_UtilObrigReqPessoal = 1 Then
                If CR_f76ChecaUsrPriv(S_Priv.RequiPes, CRSegMgr80.crEnumPrivilegios.crPRIVLeitura, 1) Then
                    If oModObj.CR_f77VagaQuadroVagasRequisAprov(HSIS.CodEmpresa) Then
                        MsgBox6("Existem requisições de pessoal aprovadas! " _
                           & "Verifique o cadastro de requisições.", MsgBoxStyle.Critical, "Aviso")
                    End If
                End If
            End If
            Select Case HSIS.CustomID

                Case "CST0085"
                    ' For CST0085 only, and only when the restriction type is 3, it warns about
                    ' open selection processes that have pending requisitions.
                    If (oModObj.CR_TipoRestricao = 3) AndAlso (oModObj.CR_f77VagaQuadroVagasBuscaVagasAbertas(HSIS.CodEmpresa)) Then
                        MsgBox6("Existem Processos Seletivos abertos com Requisições pendentes!", MsgBoxStyle.Critical, "Aviso")
                    End If

            End Select

            fVerificaChaveCripto()

            ' Applies to user level 0 or when the Processo Seletivo entry is enabled, and only if
            ' a day limit is set. Mode 1 of CR_fVerifTerminoProcSel only checks. Mode 2 is called
            ' only when the user answers Yes, and No is the default button.
            If (HSIS.UsrNivel = 0 Or FMDI.mnuCadOpc(2).Enabled = True) AndAlso A_Opcoes.DiasTerminoProcSel > 0 Then
                If oModObj.CR_fVerifTerminoProcSel(HSIS.CodEmpresa, A_Opcoes.DiasTerminoProcSel, 1) = vbOK Then
                    oAudit.CR_Registra("Aviso - Processos seletivos próximo ao término")
                    If MsgBox6("Há processos seletivos terminando dentro de " & A_Opcoes.DiasTerminoProcSel & " dias! " & _
                                "Você deseja verificar a lista agora?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Aviso") = _
                    vbYes Then
                        Call oModObj.CR_fVerifTerminoProcSel(HSIS.CodEmpresa, A_Opcoes.DiasTerminoProcSel, 2)
                    End If
                    DoEvents6()
                End If
            End If

            ' The panel closes only after CR_f77IniciaEmpresa succeeds.
            picSelEmp.Visible = False
        End If
        MousePointer = MousePointerConstants.vbDefault
    End Sub

    ''' <summary>
    ''' Closes the company panel without choosing a company. The menus keep the disabled state that
    ''' sSetStatus(False) gave them, and the toolbar's EMPRESA button is enabled so the panel can be
    ''' reopened.
    ''' </summary>
    Private Sub cmdFecha_Click() Handles cmdFecha.Click
        picSelEmp.Visible = False
        Toolbar.Buttons.Item("EMPRESA").Enabled = True
    End Sub

    ''' <summary>
    ''' Each setup step below jumps to Carga_MDI_Terminada when it fails, and an unexpected error
    ''' goes to Trata_Erro, which shows the error and then falls through to the same label. Either
    ''' way fErroCargaMDI is set and the form unloads.
    ''' </summary>
    Private Sub MDIForm_Load() Handles MyBase.Load
        On Error GoTo Trata_Erro
        Dim iRetorno As Short
        Dim piSQLVerOpcoes As String = ""
        Dim piSQLVerOpcoesSenha As String = ""
        CR_s76SetMDI(Me)
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        fErroCargaMDI = False
        mnuArqOpc(4).Checked = HSIS.MostraTituloTBar
        ' Everything starts disabled until a company is selected.
        Call sSetStatus(False)
        HSIS.IndCandidato = True
        If Not CR_f77Inicializa(CShort(VisualBasic6_Support.App6.PrevInstance), Command(), HSIS.NroModulo) Then GoTo Carga_MDI_Terminada

        ' Loading continues only when the update check returns 0 or 1. Any other value ends the
        ' load.
        iRetorno = CR_f77VerificaAtualizacao()
        If iRetorno < 0 Or iRetorno > 1 Then GoTo Carga_MDI_Terminada

        oCadPes = New CRCadastroDePessoal
        With oCadPes
            .CR_iDBClasse = HSIS.BDClasse
            .CR_iDBConectStr = HSIS.BDCnxString
            If Not .CR_Conecta() Then
                GoTo Carga_MDI_Terminada
            End If
        End With
        Dim oFAD As CRLibFAD80.CRFncAccessoDados = CR77Lib.oFAD
        ' Each CR_fGetOpcaoModulo call fills the string by reference from module options
        ' identified by the two numbers. The text "1" turns a flag on, and anything else turns it
        ' off.
        iRetorno = oFAD.CR_fGetOpcaoModulo(4, 0, piSQLVerOpcoes)
        If Trim(piSQLVerOpcoes) = "1" Then
            oCadPes.CR_iAprovAdmissao = 1
            CR77Lib.I_AprovAdmissao = 1
        Else
            oCadPes.CR_iAprovAdmissao = 0
            CR77Lib.I_AprovAdmissao = 0
        End If
        iRetorno = oFAD.CR_fGetOpcaoModulo(9, 1, piSQLVerOpcoesSenha)
        ' The minimum password length is kept within 6 to 10. For example "8" gives 8, while "12",
        ' "3" or an empty value (Val gives 0) fall back to 6.
        If Val(piSQLVerOpcoesSenha) < 6 Or Val(piSQLVerOpcoesSenha) > 10 Then
            A_Opcoes.TamMinSenha = 6
        Else
            A_Opcoes.TamMinSenha = CShort(Val(piSQLVerOpcoesSenha))
        End If
        iRetorno = oFAD.CR_fGetOpcaoModulo(9, 2, piSQLVerOpcoesSenha)
        ' The number of saved previous passwords must be 0 to 99, otherwise 0 is used.
        If Val(piSQLVerOpcoesSenha) < 0 Or Val(piSQLVerOpcoesSenha) > 99 Then
            A_Opcoes.SalvaUltNSenha = 0
        Else
            A_Opcoes.SalvaUltNSenha = CShort(Val(piSQLVerOpcoesSenha))
        End If

        iRetorno = oFAD.CR_fGetOpcaoModulo(4, 6, piSQLVerOpcoesSenha)
        If Trim(piSQLVerOpcoesSenha) = "1" Then
            I_VincMovimQuadroVagas = 1
        Else
            I_VincMovimQuadroVagas = 0
        End If

        iRetorno = oFAD.CR_fGetOpcaoModulo(4, 7, piSQLVerOpcoesSenha)
        If Trim(piSQLVerOpcoesSenha) = "1" Then
            I_UtilObrigReqPessoal = 1
            ' The requisition entry (mnuCadOpc index 6) is shown only when requisitions are
            ' mandatory. cbEmpresa_Click and mnuCadOpc_Click read the same flag.
            mnuCadOpc(6).Visible = True
        Else
            I_UtilObrigReqPessoal = 0
            mnuCadOpc(6).Visible = False
        End If

        '-------------------------------------------------

        Call S_sCarregaOpcoes()

        ' A user with no company to load ends the load here.
        If Not CR_f76CarregaEmpresasUsuario() Then GoTo Carga_MDI_Terminada

        ' verifica se essa instalação possui custotmização
        Call fBuscaChaveClienteNaMitadex()

        stBar.Panels.Item(4).Text = "Versão: " & gVersaoLicenca.Replace("777", "800")
        iRetorno = CR_f77CarregaCustomizacoes()

        ' The options manager gets the same connection and session values as the rest of the
        ' module before CR_Inicializa, and a failed initialization ends the load.
        With oOpcMgr
            SetaConexao(.CR_Conexao)
            .CR_NroModulo = HSIS.NroModulo
            .CR_ClasseBD = HSIS.BDClasse
            .CR_UserNivel = HSIS.UsrNivel
            .CR_MostraTitulo = HSIS.MostraTituloTBar
            .CR_NomeComputador = HSIS.NomeEstacao
            .CR_UserID = UCase(HSIS.UsrNome)
            .CR_AuditAtiva = HSIS.GeraTrilha
            If Not .CR_Inicializa() Then
                GoTo Carga_MDI_Terminada
            End If
        End With


        iRetorno = oFAD.CR_fGetOpcaoModulo(6, 13, piSQLVerOpcoesSenha)
        If Trim(piSQLVerOpcoesSenha) = "1" Then 'TRUE
            A_TipoRateioProjeto = 1
        Else
            A_TipoRateioProjeto = 0
        End If
        ' The project apportionment type read from option 6/13 is copied both to the shared
        ' A_TipoRateioProjeto and to oCadPes.
        oCadPes.CR_TipoRateioProjeto = A_TipoRateioProjeto


        fModuloBloqueado = False
        ' The Tag of mnuArqOpc index 3 selects what that option does next: "D" locks the module
        ' and "B" unlocks it.
        mnuArqOpc(3).Tag = "D"  'Field que indica próxima opção do menu (D=Desbloq; B=Bloq)
        stBar.Panels.Item(3).Text = "ATIVO"

        VisualBasic6_Support.App6.HelpFile = CR_f76SetCaminhoAjuda("CRRes77.chm")
        setaHelpContextID(Me)

        ' The Lotes de Informação entry follows the LoteInformacoes option loaded by
        ' S_sCarregaOpcoes, and report entry 7 is shown only for CST0027.
        If A_Opcoes.LoteInformacoes = 1 Then
            mnuCadOpc(4).Visible = True
        Else
            mnuCadOpc(4).Visible = False
        End If

        If HSIS.CustomID = "CST0027" Then
            mnuRelOpc(7).Visible = True
        Else
            mnuRelOpc(7).Visible = False
        End If

        fModuloBloqueado = False
        stBar.Panels.Item(3).Text = "ATIVO"
        mnuArqOpc(3).Tag = "D"

        ' When option 9/26 is "1", Toolbar_Button99 is hidden. Otherwise it keeps its designer
        ' visibility.
        iRetorno = oFAD.CR_fGetOpcaoModulo(9, 26, piSQLVerOpcoesSenha)
        If piSQLVerOpcoesSenha.Trim = "1" Then 'TRUE
            Toolbar_Button99.Visible = False
        End If

        oFator = New CRFatorMgr80.CRGerenciadorFatores
        With oFator
            .CR_BDClasse = HSIS.BDClasse
            SetaConexao(.CR_BDConexao)
            .CR_MostraTitulo = HSIS.MostraTituloTBar
            If Not .CR_Inicializa() Then
                GoTo Carga_MDI_Terminada
            End If
        End With

        ' The window is shown only after every step has succeeded.
        Me.Show()

        VisualBasic6_Support.Screen6.MousePointer = MousePointerConstants.vbDefault
        Exit Sub

Trata_Erro:     'Erro 01 - Trata Erros (Uso do próprio módulo no tratamento dos erros)
        iRetorno = oErr.CR_ExibeErros(Err.Number, Err.Description, MsgBoxStyle.Critical, "Carga da MDI", 0)
Carga_MDI_Terminada:
        fErroCargaMDI = True
        VisualBasic6_Support.Screen6.MousePointer = MousePointerConstants.vbDefault
        Unload6(Me)
    End Sub

    ''' <summary>
    ''' While manually locked the window refuses to close. After a failed load it closes without
    ''' confirmation. Otherwise CR_f76ConfirmaEncerramento decides, and a non-zero Cancel keeps the
    ''' window open.
    ''' </summary>
    Private Sub MDIForm_QueryUnload(ByRef Cancel As Short, ByRef UnloadMode As Short) Handles MyBase.QueryUnload
        If fModuloBloqueado Then
            MsgBox6("Desbloqueie o Módulo para encerrar!", MsgBoxStyle.Critical, "Aviso")
            Cancel = True
        Else
            If fErroCargaMDI = False Then
                Cancel = CR_f76ConfirmaEncerramento()
            End If
        End If
    End Sub

    ''' <summary>
    ''' On Error Resume Next lets the unload finish even if closing the customizations or the
    ''' connection raises an error, for example when load stopped before connecting.
    ''' </summary>
    Private Sub MDIForm_Unload(ByRef Cancel As Short) Handles MyBase.Unload
        On Error Resume Next
        MousePointer = MousePointerConstants.vbHourglass
        CR_s77FechaCustomizacoes()
        HSIS.BDConexao.Close()
        HSIS.BDConexao = Nothing
    End Sub

    ''' <summary>
    ''' Opens the mass-admission screens. Any error is reported through oErr under "Admissão em
    ''' Massa", and the cursor is restored on both paths.
    ''' </summary>
    Private Sub mnuAdmMassaOpc_Click(ByRef Index As Short)
        On Error GoTo Trata_Erro
        MousePointer = MousePointerConstants.vbHourglass
        Select Case Index
            Case 0
                sLoteInfoAdm.Show()
            Case 1
                sSelInativos.Show()
            Case 3
                s_ImpDoc.Show()
            Case 5
                sSelAdm.Show()
        End Select
        MousePointer = MousePointerConstants.vbDefault
        Exit Sub
Trata_Erro:     'Erro 01 - Trata Erros (Uso deste módulo no tratamento dos erros)
        oErr.CR_TrataErros(Err.Number, ErrorToString, 0, "Admissão em Massa")
        MousePointer = MousePointerConstants.vbDefault
    End Sub

    ''' <summary>
    ''' Help entry 0 opens the help file set in MDIForm_Load. Entry 2 shows the session information
    ''' form, called with 1.
    ''' </summary>
    Private Sub mnuAjuOpc_click(ByRef Index As Short)
        On Error Resume Next
        picSelEmp.Visible = False

        Select Case Index
            Case 0 'Procurar ajuda sobre...
                CR_s77ObtemAjuda(VisualBasic6_Support.App6.HelpFile)
            Case 2 'Sobre o Recrutamento
                f77InfoSessao.Show(1)
        End Select
    End Sub

    ''' <summary>
    ''' Indexes follow the mnuArqOpc control-array suffixes, and the toolbar reuses this handler for
    ''' EMPRESA (0) and SAI (6).
    ''' </summary>
    Private Sub mnuArqOpc_click(ByRef Index As Short)
        Select Case Index
            Case 0 'Seleção de Empresa
                ' A company can be changed only while no child window is open. Showing the panel
                ' disables the menus until cbEmpresa_Click succeeds.
                If ActiveForm Is Nothing Then
                    picSelEmp.Visible = True
                    Call sSetStatus(False)
                Else
                    MsgBox6("Feche todas as telas para selecionar Empresa!", MsgBoxStyle.Critical, "Seleção")
                End If

            Case 2 'Troca de Senha
                If oLogin.CR_TrocaSenha(HSIS.UsrNome) Then
                    oAudit.CR_Registra("Troca de Senha")
                End If

            Case 3 'Desbloquear / Bloquear Módulo. Campo option do menu identifica o botão que será executado.
                Dim oPerfil As CRLgnMgr80.CRPerfil
                ' Locking requires that no child window be open. It then leaves only the
                ' lock/unlock entry enabled, relabels it as unlock, sets Tag "B" and sets
                ' fModuloBloqueado so that closing is refused.
                If FMDI.mnuArqOpc(3).Tag = "D" Then
                    If FMDI.ActiveForm Is Nothing Then
                        Call sSetStatus(False)
                        FMDI.mnuArqOpc(0).Enabled = False
                        FMDI.mnuArqOpc(3).Enabled = True
                        FMDI.mnuArqOpc(2).Enabled = False
                        FMDI.mnuArqOpc(4).Enabled = False
                        FMDI.mnuArqOpc(3).Caption = "&Desbloqueia Módulo..."
                        FMDI.mnuArqOpc(3).Tag = "B"
                        picSelEmp.Visible = False
                        Toolbar.Buttons.Item("EMPRESA").Enabled = False
                        stBar.Panels.Item(3).Text = "BLOQUEADO"
                        fModuloBloqueado = True
                    Else
                        MsgBox6("Feche todas as telas para bloquear o Módulo!", MsgBoxStyle.Critical, "Seleção")
                    End If
                Else
                    ' Unlocking requires an internal login that returns a profile with a non-empty
                    ' user ID. Otherwise nothing changes and the module stays locked. On success
                    ' the menus are re-enabled and then narrowed by S_fVerificaAcesso, as in
                    ' cbEmpresa_Click.
                    oPerfil = oLogin.CR_LoginInterno(HSIS.UsrNome)
                    If Not oPerfil Is Nothing AndAlso Not oPerfil.CR_UserID = "" Then
                        Call sSetStatus(True)
                        If Not S_fVerificaAcesso() Then Call sSetStatus(False)
                        FMDI.mnuArqOpc(3).Caption = "&Bloqueia Módulo..."
                        FMDI.mnuArqOpc(3).Tag = "D"
                        FMDI.mnuArqOpc(0).Enabled = True
                        FMDI.mnuArqOpc(3).Enabled = True
                        FMDI.mnuArqOpc(2).Enabled = True
                        FMDI.mnuArqOpc(4).Enabled = True
                        fModuloBloqueado = False
                        stBar.Panels.Item(3).Text = "ATIVO"
                    End If
                End If

            Case 4 'Mostra títulos Toolbar
                ' Toggles the check mark and stores the new value in HSIS.MostraTituloTBar, which
                ' later managers read as CR_MostraTitulo.
                mnuArqOpc(4).Checked = Not mnuArqOpc(4).Checked
                HSIS.MostraTituloTBar = mnuArqOpc(4).Checked

            Case 6 'Sair
                Unload6(Me)
        End Select
    End Sub

    ''' <summary>
    ''' All five form objects are created on every click, but at most one of them is shown,
    ''' depending on Index.
    ''' </summary>
    Private Sub mnuCadOpc_Click(ByRef Index As Short)
        ' Variaveis para verificar sobre a forma de cadastro a ser utilizada
        Dim oProcSelCadastroNewRequis As New f77ProcSelCadastroNewRequis
        Dim oProcSelCadastroNew As New f76ProcSelCadastroNew

        Dim oLoteInfoAdm As New f77LoteInfoAdm ' Cadastro do MÓDULO SISTEMA
        Dim oLoteInfoAdmESocial As New f77LoteInfoAdmESocial ' Cadastro do MÓDULO SISTEMA

        Dim oCadReqVaga As New f77CadRequisVaga
        On Error GoTo Trata_Erro
        MousePointer = MousePointerConstants.vbHourglass
        picSelEmp.Visible = False
        Select Case Index
            Case 0 'Candidatos
                ' When P_colControle is 1, candidate registration is refused with message 447 and
                ' the cursor is restored before the early exit.
                If P_colControle = 1 Then
                    Call oErr.CR_Msg(447, MsgBoxStyle.Information, "Controle")
                    MousePointer = MousePointerConstants.vbDefault ' desativa cursor de espera
                    Exit Sub
                Else
                    RgQuadalio = 1
                    f77CadBasico.Show()
                End If

            Case 2 ' Processo Seletivo
                ' A requisition-aware version of the Processo Seletivo screen is used when
                ' requisitions are mandatory.
                If CR77Lib.I_UtilObrigReqPessoal = 1 Then ' Utiliza requisição de pessoal ?
                    oProcSelCadastroNewRequis.Show()
                Else
                    oProcSelCadastroNew.Show()
                End If

            Case 4 'Lotes de Informação
                S_OrigemLoteInfAdm = 1

                ' The eSocial variant of the information-batch form is opened only when
                ' LOTE_INFO_ADM has the column liaESIndMV.
                If Not oModObj.CR_f77ExisteColunaTabela("LOTE_INFO_ADM", "liaESIndMV") Then
                    oLoteInfoAdm.Show()
                Else
                    oLoteInfoAdmESocial.Show()
                End If

            Case 6 ' Requisição de vagas
                ' The requisition form is loaded explicitly before Exibe, which is called with
                ' False and 0.
                Load6(oCadReqVaga)
                oCadReqVaga.Exibe(False, 0)
        End Select
        MousePointer = MousePointerConstants.vbDefault
        Exit Sub
Trata_Erro:     'Erro 01 - Trata Erros (Uso deste módulo no tratamento dos erros)
        oErr.CR_TrataErros(Err.Number, ErrorToString, 0, "Cadastros")
        MousePointer = MousePointerConstants.vbDefault
    End Sub

    ''' <summary>
    ''' Each custom menu item keeps its customization identifier in its Tag, and that identifier is
    ''' passed with the module number to CR_s77ExecutaCustomizacao.
    ''' </summary>
    Private Sub mnuCustomOpc_Click(ByRef Index As Short)
        picSelEmp.Visible = False
        Call CR_s77ExecutaCustomizacao(HSIS.NroModulo, CType(mnuCustomOpc(Index).Tag, String))
    End Sub

    ''' <summary>
    ''' Opens the exit-interview screens by index. The gaps in the numbering follow the
    ''' control-array suffixes.
    ''' </summary>
    Private Sub mnuDesligOpc_Click(ByRef Index As Short)
        On Error GoTo Trata_Erro
        MousePointer = MousePointerConstants.vbHourglass
        Select Case Index
            Case 0 'Tipos de Questões
                f76EDTpQuestao.Show()
            Case 1 'Grupos de Questões
                f76EDGrpQuestao.Show()
            Case 2 'Cadastro de Questões
                f76EDQuestoes.Show()
            Case 4 'Montagem da Ficha de Entrevista
                f76EDFichaHeader.Show()
            Case 6 'Emissão da Ficha de Entrevista
                f76EDFichaImp.Show()
            Case 8 'Seleção de Entrevistas de Desligamento para Emissão de Guia
                f76EDSelRescisaoGuia.Show()
            Case 9 'Tabulação das Questões Marcadas
                f76EDFichaTabulacao.Show()
        End Select
        MousePointer = MousePointerConstants.vbDefault
        Exit Sub
Trata_Erro:     'Erro 01 - Trata Erros (Uso deste módulo no tratamento dos erros)
        oErr.CR_TrataErros(Err.Number, ErrorToString, 0, "Entrevista de Desligamento")
        MousePointer = MousePointerConstants.vbDefault
    End Sub

    ''' <summary>
    ''' Opens one maintenance screen for indexes 0 to 3, and any other index only toggles the
    ''' cursor.
    ''' </summary>
    Private Sub mnuManutencao_Click(ByRef Index As Short)
        On Error GoTo Trata_Erro
        MousePointer = MousePointerConstants.vbHourglass
        If Index = 0 Then
            sPessAcesso.Show()
        End If
        If Index = 1 Then
            sDepend.Show()
        End If
        If Index = 2 Then
            sExmPess.Show()
        End If
        If Index = 3 Then
            sIniSafra.Show()
        End If
        MousePointer = MousePointerConstants.vbDefault
        Exit Sub
Trata_Erro:     'Erro 01 - Trata Erros (Uso deste módulo no tratamento dos erros)
        oErr.CR_TrataErros(Err.Number, ErrorToString, 0, "Manutenção")
        MousePointer = MousePointerConstants.vbDefault
    End Sub

    ''' <summary>
    ''' S_sCarregaOpcoes runs again after the options dialog so that changed options take effect at
    ''' once. Errors are ignored.
    ''' </summary>
    Private Sub mnuOpcoes_Click() Handles mnuOpcoes.Click
        On Error Resume Next
        Dim iResult As Short
        MousePointer = MousePointerConstants.vbHourglass
        With oOpcMgr
            .CR_MostraTitulo = HSIS.MostraTituloTBar
            iResult = .CR_Exibe()
        End With
        Call S_sCarregaOpcoes()
        MousePointer = MousePointerConstants.vbDefault
    End Sub

    ''' <summary>
    ''' Opens one report form per index. Errors are reported under "Cadastros", like the other menu
    ''' handlers.
    ''' </summary>
    Private Sub mnuRelOpc_Click(ByRef Index As Short)
        On Error GoTo Trata_Erro
        MousePointer = MousePointerConstants.vbHourglass
        picSelEmp.Visible = False
        Select Case Index
            Case 0 'Candidatos por Cargo
                fCandCargoImp.Show()
            Case 1 'Lista de Colaboradores por Cargo(Cargos de Interesse)
                fClbCargoImp.Show()
            Case 2 'Lista de Classificação de Candidatos
                f77ListaClassifCandImp.Show()
            Case 4 'Gráficos Desligamentos/Rescisões
                f77GrafRescisao.Show()
            Case 5 'Gráficos de Fontes de Recrutamento
                f77GrafTipoRecrutamento.Show()
            Case 7 'Processos Seletivos
                f77RelatProcSeletivo.Show()
            Case 11 'Requisições
                F77RelRequisicao.Show()
            Case 13 'Especiais
                f77DlgRelatEspecial.Show()
        End Select
        MousePointer = MousePointerConstants.vbDefault
        Exit Sub
Trata_Erro:     'Erro 01 - Trata Erros (Uso deste módulo no tratamento dos erros)
        oErr.CR_TrataErros(Err.Number, ErrorToString, 0, "Cadastros")
        MousePointer = MousePointerConstants.vbDefault
    End Sub

    ''' <summary>
    ''' Opens the selection screens. Indexes 0, 1, 3 and 5 are also reachable from the toolbar keys
    ''' SELECAO, LISTACAND, AGENDA and ADMIN.
    ''' </summary>
    Private Sub mnuSelOpc_Click(ByRef Index As Short)
        On Error GoTo Trata_Erro
        MousePointer = MousePointerConstants.vbHourglass
        picSelEmp.Visible = False
        Select Case Index
            Case 0 'Identificação
                f76SelecaoNovo.Show()
            Case 1 'Lista de Candidatos
                fListaPesq.Show()
            Case 3 'Agenda de Seleção
                f76AgendaSelecao.Show()
            Case 5 'Cargos para Seleção via WEB
                f76CargoParaSelecao.Show()
            Case 7 'Emissão de Documentos
                fEmissDocum.Show()
        End Select
        MousePointer = MousePointerConstants.vbDefault
        Exit Sub
Trata_Erro:     'Erro 01 - Trata Erros (Uso deste módulo no tratamento dos erros)
        oErr.CR_TrataErros(Err.Number, ErrorToString, 0, "Cadastros")
        MousePointer = MousePointerConstants.vbDefault
    End Sub

    ''' <summary>
    ''' The Utilidades menu has a single entry, so Index is not checked.
    ''' </summary>
    Private Sub mnuUtilidadeOpc_Click(ByRef Index As Short)
        On Error Resume Next
        picSelEmp.Visible = False
        f76LimpaCadCandidato.Show()
    End Sub

    ''' <summary>
    ''' Periodic check for inactivity and restricted hours. While the module is not locked by this
    ''' timer, it may lock the module and disable the other open forms. It then offers a re-login
    ''' that unlocks everything, under the condition noted below. A tick that finds no reason to
    ''' lock jumps straight to the end.
    ''' </summary>
    Private Sub Timer1_Timer() Handles Timer1.Timer
        Dim lTempoInativo As Short
        Dim itm As VBLibrary.VB6Form
        Dim oPerfil As CRLgnMgr80.CRPerfil

        Dim lii As LASTINPUTINFO
        lii.cbSize = Len6(lii)
        GetLastInputInfo(lii)
        ' Idle seconds since the last keyboard or mouse input, rounded, e.g. 125400 ms gives 125.
        ' Above 32767 s, about 9 hours, the value is held at 32767 so that it fits in a Short.
        lTempoInativo = CShort(FormatNumber(Math.Min(32767, (GetTickCount - lii.dwTime) / 1000), 0))

        'se o bloqueio do modulo não está ativo
        If Not I_ModBloqInatRestAcesso Then

            ' Saving the idle time on every unlocked tick lets the unlock test below compare later
            ' ticks against the idle time at the moment of locking.
            I_TempoAnterior = lTempoInativo

            ' For users with a level other than 0, when restricted hours are enabled, a True
            ' result from the restriction check locks the module at once. Otherwise only
            ' inactivity can lock it. For example, I_TempoMaxInatividade 10 locks after 600 idle
            ' seconds, and 0 turns the inactivity lock off.
            If I_RestricaoHorario = 1 And HSIS.UsrNivel <> 0 Then
                If Not oModObj.CR_f77VerificaRestrHorario(HSIS.UsrNome, I_ProcGeracaoAtivo) Then
                    If I_TempoMaxInatividade > 0 Then
                        If lTempoInativo >= I_TempoMaxInatividade * 60 Then
                            oAudit.CR_Registra("Módulo bloqueado por limite do tempo de inatividade")
                        Else
                            GoTo Sai_da_rotina
                        End If
                    Else
                        GoTo Sai_da_rotina
                    End If
                Else
                    oAudit.CR_Registra("Módulo bloqueado por entrada em horário restrito")
                End If
            Else
                If I_TempoMaxInatividade > 0 Then
                    If lTempoInativo >= I_TempoMaxInatividade * 60 Then
                        oAudit.CR_Registra("Módulo bloqueado por limite do tempo de inatividade")
                    Else
                        GoTo Sai_da_rotina
                    End If
                Else
                    GoTo Sai_da_rotina
                End If
            End If

            FMDI.Timer1.Interval = 1000

            ' I_ModBloqInatRestAcesso marks the timer lock, which is kept apart from the
            ' manual-lock flag fModuloBloqueado, so later ticks skip the lock checks and go
            ' straight to the unlock test.
            I_ModBloqInatRestAcesso = True

            Call sSetStatus(False)

            FMDI.mnuArqOpc(0).Enabled = False
            FMDI.mnuArqOpc(2).Enabled = False
            FMDI.mnuArqOpc(3).Enabled = False
            FMDI.mnuArqOpc(4).Enabled = False
            FMDI.mnuArqOpc(6).Enabled = False
            picSelEmp.Visible = False

            Toolbar.Buttons("EMPRESA").Enabled = False
            stBar.Panels.Item(3).Text = "BLOQUEADO"
            ' Every other visible form is disabled so that no work can continue behind the lock.
            ' The unlock below re-enables any disabled form.
            For Each itm In VisualBasic6_Support.Forms6
                If itm.Visible And itm.Name <> Me.Name Then
                    itm.Enabled = False
                End If
            Next
        End If


        ' The re-login is skipped only while I_ProcGeracaoAtivo is positive and there has been no
        ' input since locking. For example, locked at 600 s, a tick at 601 s skips it, while a
        ' tick after a mouse move (2 s) asks for it. With I_ProcGeracaoAtivo at 0 it is asked for
        ' on every tick, including the tick that locked.
        If Not (I_ProcGeracaoAtivo > 0 And lTempoInativo >= I_TempoAnterior) Then
            oPerfil = oLogin.CR_LoginInternoFlexivel(HSIS.UsrNome)
            If Not oPerfil Is Nothing AndAlso Not oPerfil.CR_UserID = "" Then
                ' A successful login may be a different user, so the session user, level and
                ' privileges and the audit user are replaced before S_fVerificaAcesso filters the
                ' menus again.
                HSIS.UsrNivel = oPerfil.CR_UserNivel
                HSIS.UsrNome = oPerfil.CR_UserID
                HSIS.UsrNomeNivel = oPerfil.CR_UserNomeNivel
                HSIS.UsrPrivilegioNivel = oPerfil.CR_UserPrivilegioNivel
                oAudit.CR_aUserID = UCase(HSIS.UsrNome)
                Call sSetStatus(True)
                If Not S_fVerificaAcesso() Then Call sSetStatus(False)
                FMDI.mnuArqOpc(0).Enabled = True
                FMDI.mnuArqOpc(3).Enabled = True
                FMDI.mnuArqOpc(2).Enabled = True
                FMDI.mnuArqOpc(4).Enabled = True
                FMDI.mnuArqOpc(6).Enabled = True
                ' A manual lock that was active is also cleared, so the lock entry goes back to
                ' "Bloqueia" with Tag "D".
                If fModuloBloqueado Then
                    FMDI.mnuArqOpc(3).Caption = "&Bloqueia Módulo..."
                    FMDI.mnuArqOpc(3).Tag = "D"
                    fModuloBloqueado = False
                End If
                stBar.Panels.Item(3).Text = "ATIVO"
                For Each itm In VisualBasic6_Support.Forms6
                    If Not itm.Enabled Then
                        itm.Enabled = True
                    End If
                Next
                I_ModBloqInatRestAcesso = False
                FMDI.Timer1.Interval = 1000
                I_TempoAnterior = lTempoInativo
                oAudit.CR_Registra("Módulo desbloqueado")
            End If
        End If
Sai_da_rotina:
    End Sub

    ''' <summary>
    ''' Maps toolbar keys to the matching menu handlers and indexes. CALENDAR, CALC and GRAVATELA
    ''' are handled directly, and unknown keys do nothing.
    ''' </summary>
    Private Sub Toolbar_ButtonClick(ByVal Button As VBLibrary.VB6Button) Handles Toolbar.ButtonClick
        Select Case Button.Key
            Case "SAI"
                mnuArqOpc_click(6)
            Case "EMPRESA"
                mnuArqOpc_click(0)
            Case "CALENDAR"
                MousePointer = MousePointerConstants.vbHourglass
                I_dArgRet = oCalend.CR_GetData("")
                MousePointer = MousePointerConstants.vbDefault
            Case "CALC"
                MousePointer = MousePointerConstants.vbHourglass
                ' The calculator is started only when CR_f76Executando reports that none is
                ' already running.
                If Not CR_f76Executando("Calculadora") Then
                    Shell("calc.exe", AppWinStyle.NormalFocus, False)
                End If
                MousePointer = MousePointerConstants.vbDefault
            Case "AJUDA"
                mnuAjuOpc_click(0)
            Case "CANDIDATOS"
                mnuCadOpc_Click(0)
            Case "PROCSEL"
                mnuCadOpc_Click(2)
            Case "SELECAO"
                mnuSelOpc_Click(0)
            Case "LISTACAND"
                mnuSelOpc_Click(1)
            Case "ADMIN"
                mnuSelOpc_Click(5)
            Case "AGENDA"
                mnuSelOpc_Click(3)
            Case "GRAVATELA"
                sAbreGravador()

        End Select
    End Sub

#Region "controle de posição"

    ''' <summary>
    ''' FMDINroTela is recomputed after each move or resize, so it always reflects the window's
    ''' current position.
    ''' </summary>
    Private Sub MDIZenbeTra_LocationChanged(sender As Object, e As EventArgs) Handles Me.LocationChanged
        GetPosMonitor()
    End Sub

    ''' <summary>
    ''' Besides the screen number, the background image is applied again on every resize, chosen by
    ''' HSIS.CustomID.
    ''' </summary>
    Private Sub MDIZenbeTra_Resize() Handles MyBase.Resize
        GetPosMonitor()
        'Define se a imagem de fundo será exibida com customização ou genérica
        CR_s76SetaImgFundo(HSIS.CustomID)
    End Sub

    ''' <summary>
    ''' With two or more screens, the window counts as being on screen 1 when its horizontal centre
    ''' lies past the width of the first screen in AllScreens. For example, with a width of 1920, X
    ''' 1500 and width 1000, the centre 2000 gives 1. A single screen always gives 0.
    ''' </summary>
    Private Sub GetPosMonitor()
        If Screen.AllScreens.Count() >= 2 Then
            If Me.Location.X + (Me.Size.Width \ 2) > Screen.AllScreens(0).Bounds.Width Then
                FMDINroTela = 1
            Else
                FMDINroTela = 0
            End If
        Else
            FMDINroTela = 0
        End If
    End Sub

    Private Sub mnuAdmMassa_Click() Handles mnuAdmMassa.Click

    End Sub
#End Region

End Class
