' Lets the user pick a survey from a picklist, shows the people linked to it in a tree, and adds,
' edits, deletes, prints or previews a curriculum report for them. PL1_Change stores the chosen
' survey and calls sCarregaCandidatos, which walks oPesqCand as a record cursor to fill TWCand. A
' node click copies the selected person into the shared S_ZenbeTra fields, and the edit, delete
' and curriculum actions read them from there. The modal dialogs fVincListPesq and fEdListPesq
' also answer through S_ZenbeTra, with P_CodRetorno set when the user confirms.
Option Strict Off
Option Explicit On
Imports VBLibrary
Friend Class fListaPesq
    Inherits VBLibrary.VB6Form
    ''' <summary>
    ''' One data object serves as both record cursor and save/delete target, so each operation sets
    ''' its key properties (company, survey, person) before calling it.
    ''' </summary>
    Dim oPesqCand As New oPesqCandidato
    ''' <summary>
    ''' -1 while Form_Load runs and 0 afterwards; CREMP1_Resposta reloads the tree only when it is
    ''' 0.
    ''' </summary>
    Dim lfLoading As Short
    ''' <summary>
    ''' Company code used for every load, save and delete; starts as the login company and is
    ''' replaced when CREMP1 reports a choice.
    ''' </summary>
    Dim lsCdEmp As String = ""
    ''' <summary>
    ''' Privilege list taken from S_Priv.ListaPesq in Form_Load and checked before each include,
    ''' edit, delete or print.
    ''' </summary>
    Dim lsUsrPrivInd As String = ""

    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponents()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub InitializeComponents()
        Me.ObjectIsInitializing = True
        InitializeComponent()
        cmdPlist = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdPlist_000})
        Me.ObjectIsInitializing = False
    End Sub

    ''' <summary>
    ''' Previews the curriculum report for the person last stored in S_ZenbeTra.P_psqCodPessoa,
    ''' logging on with the shared connection settings before setting the selection formula and
    ''' report file.
    ''' </summary>
    Private Sub cmdCurriculo_Click() Handles cmdCurriculo.Click
        On Error GoTo TrataErro

        Dim oRel As New CRRelMgr80.CRGerenciadorRelatorios
        Dim Resultado As Short
        Dim sFormula As String = ""

        CR77LibRelats.CR_s77SetRPreviewDim(oRel, Me.Caption)

        ' The person code is appended without quotes, so code 123 gives the formula
        ' {MATRICULA_EXTERNA.MTECODPESSOA} = 123.
        sFormula = sFormula & "{MATRICULA_EXTERNA.MTECODPESSOA} = " & S_ZenbeTra.P_psqCodPessoa

        oRel.LogOnServer(CR77Lib.CR_oRegConexao.FonteDados, CR77Lib.CR_oRegConexao.UserID, CR77Lib.CR_oRegConexao.UserPWD)

        oRel.SelectionFormula = sFormula
        oRel.SetFormula("Titulo = 'Currículo'", 0)
        oRel.ReportFileName = CR77Lib.CR_f76MontaNomeExterno("rsccdt_o.rpt", True)

        ' Action(1) returning False shows the report's own error code and message instead of
        ' raising an error.
        If Not oRel.Action(1) Then
            Resultado = CR77Lib.oErr.CR_ExibeErros(oRel.CodErro, oRel.MsgErro, 16, "Impressão")
        End If

FuncSaida:
        oRel = Nothing

        Exit Sub

TrataErro:
        'Se o usuário cancelou operação sai sem mensagem
        Resultado = CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, , "cmdCurriculo_Click")

        ' A result of 5 from CR_TrataErros resumes at the statement after the failing one; any
        ' other value goes to FuncSaida, which releases the report object.
        If Resultado = 5 Then Resume Next
        Resume FuncSaida
    End Sub

    ''' <summary>
    ''' Links a new person to the current survey with P_psqCandidato = 1; it needs the crAlt
    ''' privilege and leaves without any change if the dialog is cancelled.
    ''' </summary>
    Private Sub cmdIncluiCand_Click() Handles cmdIncluiCand.Click
        If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crAlt) Then Exit Sub

        S_ZenbeTra.P_ModoOperacao = 1
        Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass

        txObserv.Text = ""
        S_ZenbeTra.P_psqCandidato = 1 'SIM

        ' The dialog is modal and reports through S_ZenbeTra. P_CodRetorno true means the user
        ' confirmed, and the P_psq fields then hold the person to save.
        fVincListPesq.Show(1, Nothing)
        VB6Methods.DoEvents6()
        Me.Refresh()

        If S_ZenbeTra.P_CodRetorno Then
            ' Errors raised while saving go to TrataErro, which reports them and restores the
            ' default pointer.
            On Error GoTo TrataErro
            With oPesqCand
                .CodEmpresa = lsCdEmp
                .CodPesq = txCdPesquisa.Text
                .CodPessoa = S_ZenbeTra.P_psqCodPessoa
                .MatrExterna = S_ZenbeTra.P_psqMatrExterna
                .NomePessoa = S_ZenbeTra.P_psqNomePessoa
                .Observacao = S_ZenbeTra.P_psqObservacao
                .Salva(1)
                ' Retorno above 2 is shown as a message, 0 reloads the tree, and 1 or 2 leave the
                ' tree as it is.
                If .Retorno > 2 Then
                    CR77Lib.oErr.CR_Msg(.Retorno, 16, "Inclusão")
                ElseIf .Retorno = 0 Then
                    Call sCarregaCandidatos()
                End If
            End With
        End If

        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault

        Exit Sub

TrataErro:
        Call CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, , "Inclusão")
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
    End Sub

    ''' <summary>
    ''' Same flow as cmdIncluiCand_Click, but P_psqCandidato = 0 tells the dialog the person is not
    ''' a candidate; keep the two handlers in step when changing either.
    ''' </summary>
    Private Sub cmdIncluiColab_Click() Handles cmdIncluiColab.Click
        If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crAlt) Then Exit Sub

        S_ZenbeTra.P_ModoOperacao = 1
        Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass

        txObserv.Text = ""
        S_ZenbeTra.P_psqCandidato = 0 'NAO

        fVincListPesq.Show(1, Nothing)
        VB6Methods.DoEvents6()
        Me.Refresh()

        ' On confirmation the dialog has filled the P_psq fields, and Salva(1) saves them as a new
        ' link.
        If S_ZenbeTra.P_CodRetorno Then
            On Error GoTo TrataErro
            With oPesqCand
                .CodEmpresa = lsCdEmp
                .CodPesq = txCdPesquisa.Text
                .CodPessoa = S_ZenbeTra.P_psqCodPessoa
                .MatrExterna = S_ZenbeTra.P_psqMatrExterna
                .NomePessoa = S_ZenbeTra.P_psqNomePessoa
                .Observacao = S_ZenbeTra.P_psqObservacao
                .Salva(1)
                If .Retorno > 2 Then
                    CR77Lib.oErr.CR_Msg(.Retorno, 16, "Inclusão")
                ElseIf .Retorno = 0 Then
                    Call sCarregaCandidatos()
                End If
            End With
        End If

        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault

        Exit Sub

TrataErro:
        Call CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, , "Inclusão")
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
    End Sub

    ''' <summary>
    ''' Clears the tree and configures PL1 to list the identification rows of the login company,
    ''' code and description; Ativa opens it, and the choice returns through PL1_Change or
    ''' PL1_TrapError, which restore the pointer.
    ''' </summary>
    Private Sub cmdPlist_Click(ByRef Index As Short)
        Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass

        TWCand.Nodes.Clear()

        cmdCurriculo.Enabled = False

        PL1.DBClasse = CR77LibLogin.HSIS.BDClasse
        CR77LibLogin.SetaConexao(PL1.DBConexao)
        PL1.Tipo = 0
        PL1.Titulo = "Pesquisas"
        PL1.Campo1 = "idsCodIdent"
        PL1.Campo2 = "idsDescricao"
        ' Single quotes in the company code are doubled so it stays one SQL string literal, e.g.
        ' O'X becomes 'O''X'.
        PL1.Sql = "RES_IDENTIFICACAO WHERE idsCodEmpresa='" & Replace(CR77LibLogin.HSIS.CodEmpresa, "'", "''") & "'"
        PL1.SqlOrdCod = "ORDER BY idsCodIdent ASC"
        PL1.SqlOrdAlfa = "ORDER BY idsDescricao ASC"
        PL1.Ativa()

    End Sub

    Private Sub CREMP1_Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String, ByVal Tipo As Short) Handles CREMP1.Erro
        Dim Resultado As Short
        Resultado = CR77Lib.oErr.CR_ExibeErros(CodErro, Descricao, 16, OndeOcorreu, Tipo)
    End Sub

    ''' <summary>
    ''' pModo True means a company was chosen; its code replaces lsCdEmp so the next load, save or
    ''' delete uses it.
    ''' </summary>
    Private Sub CREMP1_Resposta(ByVal pModo As Boolean) Handles CREMP1.Resposta
        If pModo Then
            lsCdEmp = CREMP1.CR_CodEmpresa
            ' Skipped while lfLoading is -1, so a response that arrives during Form_Load does not
            ' reload the tree.
            If lfLoading = 0 Then
                Call sCarregaCandidatos()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Dispatches toolbar buttons by key; edit and delete act on the person stored by the last node
    ''' click, and any error is shown and then ends at TrataSai with the default pointer.
    ''' </summary>
    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
        On Error GoTo TrataErro
        Select Case Button.Key
            Case "SAI"
                VB6Methods.Unload6(Me)
                Exit Sub

            Case "INCLUI" 'não usado

            Case "EDITA"
                If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crAlt) Then Exit Sub

                ' Mode 0 is used for editing, while the include handlers use 1; the current
                ' observation is handed to the dialog through P_psqObservacao.
                S_ZenbeTra.P_ModoOperacao = 0
                S_ZenbeTra.P_psqObservacao = txObserv.Text

                fEdListPesq.Show(1, Nothing)
                VB6Methods.DoEvents6()
                Me.Refresh()
                If S_ZenbeTra.P_CodRetorno Then
                    Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass

                    With oPesqCand
                        .CodEmpresa = lsCdEmp
                        .CodPesq = txCdPesquisa.Text
                        .CodPessoa = S_ZenbeTra.P_psqCodPessoa
                        .Observacao = S_ZenbeTra.P_psqObservacao
                        ' Salva(0) saves only the observation change for the existing link, keyed
                        ' by company, survey and person code.
                        .Salva(0)
                        If .Retorno > 2 Then
                            CR77Lib.oErr.CR_Msg(.Retorno, 16, "Atualização")
                        ElseIf .Retorno = 0 Then
                            Call sCarregaCandidatos()
                        End If
                    End With
                End If

                ' Edit is disabled and the observation cleared whether or not the dialog was
                ' confirmed; the next click on a child node enables it again.
                CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBEdita, CRToolBar80.crEnumTBBotaoStatus.crTBStatusDesabilitado)
                txObserv.Text = ""

            Case "EXCLUI"
                If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crExc) Then Exit Sub

                'Confirmação da exclusão
                If CR77Lib.oErr.CR_Msg(12, 292, "Exclusão") = vbYes Then
                    Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
                    With oPesqCand
                        .CodEmpresa = lsCdEmp
                        .CodPesq = txCdPesquisa.Text
                        .CodPessoa = S_ZenbeTra.P_psqCodPessoa
                        .Exclui()
                        If .Retorno = 0 Then
                            Call sCarregaCandidatos()
                        End If
                    End With
                    Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
                End If

            ' Puts the toolbar back to its state with nothing selected: delete, cancel and edit
            ' off, include and search on.
            Case "CANCELA"
                CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBExclui, CRToolBar80.crEnumTBBotaoStatus.crTBStatusDesabilitado)
                CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBCancela, CRToolBar80.crEnumTBBotaoStatus.crTBStatusDesabilitado)
                CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBEdita, CRToolBar80.crEnumTBBotaoStatus.crTBStatusDesabilitado)
                CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBInclui, CRToolBar80.crEnumTBBotaoStatus.crTBStatusHabilitado)
                CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBPesquisa, CRToolBar80.crEnumTBBotaoStatus.crTBStatusHabilitado)

            Case "IMPRIME"
                If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crImp) Then Exit Sub

                Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
                ' Show(0) opens the print form without waiting, so the pointer is restored right
                ' away.
                fPesqImp.Show(0, Nothing)
                VB6Methods.DoEvents6()
                Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
        End Select

TrataSai:
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
        Exit Sub

TrataErro:
        Dim Resultado As Short
        Resultado = CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação")
        Resume TrataSai
    End Sub

    ''' <summary>
    ''' The privilege list and the data object's connection are set first; lfLoading stays -1 while
    ''' CREMP1 is configured and loaded, so its response cannot trigger a reload, and drops to 0
    ''' after the audit entry.
    ''' </summary>
    Private Sub Form_Load() Handles MyBase.Load
        CR77Lib.setaHelpContextID(Me)
        Me.Icon = CR77LibView.FMDI.Icon
        Me.Top = 45
        Me.Left = 45

        'ARRUMA TB
        CRTBAR1.CR_MostraTitulo(CR77LibLogin.HSIS.MostraTituloTBar)
        CRTBAR1.CR_SetBarra("2222201")

        lsUsrPrivInd = S_ZenbeTra.S_Priv.ListaPesq

        CR77LibLogin.SetaConexao(oPesqCand.BD)

        lsCdEmp = CR77LibLogin.HSIS.CodEmpresa
        lfLoading = -1

        With CREMP1
            .CR_DBClasse = CR77LibLogin.HSIS.BDClasse
            CR77LibLogin.SetaConexao(.CR_DBConexao)
            .CR_UserID = CR77LibLogin.HSIS.UsrNome
            .CR_UserNivel = CR77LibLogin.HSIS.UsrNivel
            .CR_CodEmpresa = CR77LibLogin.HSIS.CodEmpresa
            .CR_Carrega()
        End With

        'trilha auditoria
        CR77Lib.oAudit.CR_Registra("Lista de Candidatos")

        lfLoading = 0
    End Sub

    ''' <summary>
    ''' Errors are ignored here; the handler only cycles the pointer and leaves Cancel unchanged.
    ''' </summary>
    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
        On Error Resume Next
        Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
    End Sub

    ''' <summary>
    ''' Status True means a row was chosen: Retorno1 is its code and Retorno2 its description, and
    ''' both go to the text boxes before the tree is reloaded. Status False only restores the
    ''' pointer, leaving the tree that cmdPlist_Click cleared empty.
    ''' </summary>
    Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change
        If Status Then
            cmdIncluiCand.Enabled = True
            cmdIncluiColab.Enabled = True

            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBExclui, CRToolBar80.crEnumTBBotaoStatus.crTBStatusDesabilitado)
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBEdita, CRToolBar80.crEnumTBBotaoStatus.crTBStatusDesabilitado)

            txCdPesquisa.Text = PL1.Retorno1
            txDenom.Text = PL1.Retorno2
            ' The chosen survey is also stored in S_ZenbeTra, outside this form.
            S_ZenbeTra.P_pshCodPesq = txCdPesquisa.Text
            S_ZenbeTra.P_pshDenomPesq = txDenom.Text

            Call sCarregaCandidatos()
        Else
            Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
        End If
    End Sub

    Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError
        Call CR77Lib.oErr.CR_TrataErros(CodErro, Descricao, 16, "Picklist")
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
    End Sub

    ''' <summary>
    ''' Runs the same path as the toolbar Edit button.
    ''' </summary>
    Private Sub TWCand_DblClick() Handles TWCand.DblClick
        CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.crTBEdita)
    End Sub

    ''' <summary>
    ''' The root node has no parent and clears the selection; a child node is parsed back from the
    ''' text built in sCarregaCandidatos.
    ''' </summary>
    Private Sub TWCand_NodeClick(ByVal Node As VBLibrary.VB6Node) Handles TWCand.NodeClick
        Dim iInStr As Short

        cmdIncluiCand.Enabled = True
        cmdIncluiColab.Enabled = True

        If Node.Parent Is Nothing Then
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBExclui, CRToolBar80.crEnumTBBotaoStatus.crTBStatusDesabilitado)
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBEdita, CRToolBar80.crEnumTBBotaoStatus.crTBStatusDesabilitado)

            lblMatric.Caption = ""
            lblNome.Caption = ""
            cmdCurriculo.Enabled = False
        Else
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBExclui, CRToolBar80.crEnumTBBotaoStatus.crTBStatusHabilitado)
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBEdita, CRToolBar80.crEnumTBBotaoStatus.crTBStatusHabilitado)

            S_ZenbeTra.P_psqCodPessoa = Node.Tag
            ' For the text "1042 - Ana", InStr finds "-" at 6, Left gives "1042 " which CInt turns
            ' into 1042, and Mid from 7 gives " Ana" with its leading space.
            iInStr = CShort(InStr(Node.Text, "-"))
            S_ZenbeTra.P_psqMatrExterna = CInt(Strings.Left(Node.Text, iInStr - 1))
            S_ZenbeTra.P_psqNomePessoa = Mid(Node.Text, iInStr + 1)
            ' The observation is read from the database for this company, survey and person, not
            ' kept in the tree.
            txObserv.Text = oPesqCand.BuscaObserv(lsCdEmp, txCdPesquisa.Text, S_ZenbeTra.P_psqCodPessoa)

            lblMatric.Caption = S_ZenbeTra.P_psqMatrExterna
            lblNome.Caption = S_ZenbeTra.P_psqNomePessoa
            cmdCurriculo.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the tree for the current company and survey: a root node keyed "Root", then one
    ''' child per record from MontaSet and LeProximo, read until Retorno is not 0. Errors with
    ''' result 5 resume after the failing statement; others restore the pointer and stop.
    ''' </summary>
    Private Sub sCarregaCandidatos()
        On Error GoTo TrataErro
        Dim root As VBLibrary.VB6Node


        Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
        cmdIncluiCand.Enabled = False
        cmdIncluiColab.Enabled = False

        CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBExclui, CRToolBar80.crEnumTBBotaoStatus.crTBStatusDesabilitado)
        CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.crTBEdita, CRToolBar80.crEnumTBBotaoStatus.crTBStatusDesabilitado)

        cmdCurriculo.Enabled = False

        With TWCand
            .Nodes.Clear()
            .Style = 7 ' 7 vbTreeStylePlusMinusPictureText
            .Indentation = 2
            .LabelEdit = 1 ' vbTVLabelEdit Manual
            .ImageList = MDIZenbeTra.ImageList1
            ' Relationship 2 adds the root as a sibling of Nothing; each child at 390 uses parent
            ' key "Root" with relationship 4, the TreeView child relation.
            root = .Nodes.Add(Nothing, 2, "Root", "Lista de Candidatos", 0, 0)
            root.Image = 7
            root.Expanded = True
        End With

        cmdIncluiCand.Enabled = True
        cmdIncluiColab.Enabled = True

        With oPesqCand
            .CodEmpresa = lsCdEmp
            .CodPesq = txCdPesquisa.Text
            .MontaSet()
            ' A non-zero Retorno right after MontaSet means no rows, so only the root remains and
            ' the include buttons stay enabled.
            If .Retorno Then
                Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
                Exit Sub
            End If
            Do While .Retorno = 0
                ' The "F" prefix keeps the key from being purely numeric, which TreeView keys
                ' cannot be; a repeated person code raises a duplicate-key error that goes to
                ' TrataErro.
                root = TWCand.Nodes.Add("Root", 4, "F" & .CodPessoa, .MatrExterna & " - " & .NomePessoa, 0, 0)
                root.Tag = .CodPessoa
                root.Image = 12
                root.Expanded = True
                .LeProximo()
            Loop
        End With
        cmdIncluiCand.Enabled = True
        cmdIncluiColab.Enabled = True
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault

        Exit Sub

TrataErro:
        Dim Resposta As Short

        Resposta = CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, , "Exibição da Tela")
        If Resposta = 5 Then Resume Next

        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
    End Sub
End Class
