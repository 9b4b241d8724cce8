' Edits the description of a job (cargo) and its factor/grade requirements in a tabbed form backed
' by data objects for descriptions, requirements, competencies and skills. A caller sets
' CR_CodCargo, and optionally CR_ModoConsulta for read-only use, then calls CR_Exibe, which clears
' the form, loads the cargo header and description through sMostraTela and shows it. Tab 0 saves
' the description text. The other tabs list requirements through sMontaGrid, which splits them
' into essential and specific grids and adds red rows for essential competencies of the cargo's
' group that have no requirement yet. Toolbar keys dispatched in CRTBAR1_Clicado drive including,
' editing, deleting, saving, cancelling and printing. The shared fields iOperacao, liModoEdicao,
' sGrupo and sGrupoFatores carry state between those handlers.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class f76CargoDescricaoNovo
	Inherits VBLibrary.VB6Form

	''' <summary>
	''' Cargo code handed in through CR_CodCargo. CR_Exibe copies it into txCodigo, and from then on
	''' every lookup reads txCodigo rather than this field.
	''' </summary>
	Private mCodCargo As String = ""
	''' <summary>
	''' When True the form is read-only. CR_Exibe locks the three description boxes, sMostraTela
	''' disables the cargo picker and the date, and the grid and text handlers skip toolbar changes
	''' and editing.
	''' </summary>
	Private mModoConsulta As Boolean
	''' <summary>
	''' The code only ever stores 0 (update) or 1 (insert) here and passes it straight to the Salva
	''' methods. SALVA also switches it to 1 when the requirement key search returns 0.
	''' </summary>
	Private liModoEdicao As Short 'controla o modo da edicao do grid: 1-incl,2-edita
	''' <summary>
	''' Raised while the code itself fills controls, so the Change and option Click handlers do not
	''' enable toolbar buttons 6 and 7 for programmatic edits.
	''' </summary>
	Private lfLoading As Boolean
	''' <summary>
	''' Privilege string passed to CR_f76ChecaUsrPriv before include, edit, delete, save and print.
	''' Form_Load fills it only for module 15 and leaves it empty otherwise.
	''' </summary>
	Private lsUsrPrivInd As String = ""
	''' <summary>
	''' Mask and format read once in Form_Load through CR_fGetMascEdicao. Only the format is used,
	''' to display the CBO code in sBuscaDadosCargo.
	''' </summary>
	Private sCBOmask As String = ""
	Private sCBOFormat As String = ""

    ''' <summary>
    ''' 0 while the description tab is active and 1 on any requirements tab. SSTab1_Click sets it,
    ''' and sLimpaTela, SALVA and CANCELA use it to decide which set of fields they act on.
    ''' </summary>
    Dim iOperacao As Short
	''' <summary>
	''' Factor group currently in use. It comes from the stored description, from the group
	''' competencies as a fallback, from a grid row or from the picklist. EDITA and EXCLUI refuse to
	''' run while it is empty.
	''' </summary>
	Dim sGrupoFatores As String = ""
	''' <summary>
	''' Group of the cargo found by LocalizaCargo. It filters the competency lookups that decide
	''' whether a requirement counts as essential.
	''' </summary>
	Dim sGrupo As String = ""
	''' <summary>
	''' Running point total and current weight fraction used by sMontaGrid. The total is a Short, so
	''' a sum above 32767 raises an overflow, which sMontaGrid's handler reports.
	''' </summary>
	Dim iPontos As Short
    Dim Peso As Double

    ''' <summary>
    ''' These persistence objects share the connection assigned in Form_Load. oCrgCompet classifies
    ''' and lists group competencies in sMontaGrid. oCompet is a separate instance used only for the
    ''' fallback factor group in sMostraTela, so the two lookups keep separate state.
    ''' </summary>
    Private oCrgDesc As New o76CargoDescricao
    Private oReqCargo As New o76CargoRequisitos
    Private oCrgCompet As New o76CargoCompet
    Private oCompet As New o76CargoCompet
    Private oHabil As New o76HabilPorCargo

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponents()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub InitializeComponents()
        MyBase.ObjectIsInitializing = True
        InitializeComponent()
        cmdPList = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdPList_000, cmdPList_001})
        opDescr = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opDescr_000, opDescr_001})
        optExige = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {optExige_000, optExige_001})
        MyBase.ObjectIsInitializing = False
    End Sub

    ''' <summary>
    ''' Must be set before CR_Exibe, which copies the value into txCodigo.
    ''' </summary>
    Public WriteOnly Property CR_CodCargo() As String
        Set(ByVal Value As String)
            mCodCargo = Value
        End Set
    End Property
    'utilizado para CRIAR no MODO Consulta
    Public WriteOnly Property CR_ModoConsulta() As Boolean
        Set(ByVal Value As Boolean)
            mModoConsulta = Value
        End Set
    End Property

    ''' <summary>
    ''' Entry point for callers. Locking happens before loading, so the read-only state is already
    ''' in place when sMostraTela fills the boxes. sLimpaTela runs first to wipe the previous cargo,
    ''' and the form is shown only after its data is loaded, with an hourglass pointer meanwhile.
    ''' </summary>
    Public Sub CR_Exibe()
        'exibe a tela em modo NORMAL (edicao)
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        If mModoConsulta Then
            Me.txDescrSum.Locked = True
            ' Only the text boxes are locked here. The remaining read-only rules are applied
            ' through mModoConsulta checks in the handlers.
            Me.txDescrDet.Locked = True
            Me.txDescrReq.Locked = True
        End If
        'Limpa a tela:
        sLimpaTela()
        'Passa como parametro
        Me.txCodigo.Text = mCodCargo
        'PARTE VISUAL NA TELA
        'carrega dados da tela
        Call sMostraTela()
        Me.Show(0, Nothing)
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub

    End Sub

    ''' <summary>
    ''' Fills the cargo header labels from two lookups. o76CadCargos gives the name and the CBO
    ''' code, formatted with sCBOFormat; o76GrupoClasseCargo gives class and group and sets sGrupo.
    ''' A nonzero Retorno from the cargo lookup jumps straight to Sair and skips the group lookup,
    ''' so sGrupo keeps its earlier value. The group lookup clears sGrupo only when Retorno is 2,
    ''' and any runtime error is reported before ending at Sair.
    ''' </summary>
    Private Sub sBuscaDadosCargo()
        On Error GoTo TrataErro
        Dim oGrupo As New o76GrupoClasseCargo
        Dim oCargo As New o76CadCargos
        '
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        '
        If Me.txCodigo.Text = "" Then
            Exit Sub
        End If
        '
        With oCargo
            .TipoBanco = HSIS.BDClasse
            .BD = HSIS.BDConexao
            .CodEmpresa = P_EmpCargo
            .CodCargo = Me.txCodigo.Text
            .TotalSet = False
            .MontaSet()
            If .Retorno = 0 Then
                Me.lblCargo.Caption = .Denominacao
                Me.lblCBO.Caption = Format6(.CodCBO, Me.sCBOFormat, 0, 0)
            Else 'retorno=3: nao existe cargo
                GoTo Sair
            End If
        End With
        With oGrupo
            .TipoBanco = HSIS.BDClasse
            .BD = HSIS.BDConexao
            .CodEmpresa = P_EmpCargo
            .CodCargo = Me.txCodigo.Text
            '
            .LocalizaCargo()
            If .Retorno = 0 Then
                Me.lblClasse.Caption = .CodClasse
                Me.lblGrupo.Caption = .CodGrupo & "-" & .Denominacao
                sGrupo = .CodGrupo
            ElseIf .Retorno = 2 Then
                sGrupo = ""
            End If
        End With
        '
Sair:
        oGrupo = Nothing
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub
        '
TrataErro:
        Call oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Busca Dados do Cargo", 0)
        Resume Sair
    End Sub

    ''' <summary>
    ''' Opens the PL1 picklist. Index 0 lists the enabled cargos of company P_EmpCargo, and Index 1
    ''' lists factor groups. The choice comes back through PL1_Change, which receives this same
    ''' index as Indice.
    ''' </summary>
    Private Sub cmdPList_Click(ByRef Index As Short)
        Dim sCrit As String = ""
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        With PL1
            .Tipo = 0
            .Indice = Index
            If Index = 0 Then 'Cargo
                .Titulo = "Cadastro de Cargos"
                .Campo1 = "CodCargo"
                .Campo2 = "Denominacao"
                ' Single quotes in the company code are doubled, so the value stays inside its SQL
                ' string literal.
                sCrit = "CES_CARGO WHERE CodEmpresa='" & Replace(P_EmpCargo, "'", "''") & "' AND Habilitado=0"
                .Sql = sCrit
                '
                If oModObj.CR_f76CodCargoNumerico() Then
                    If HSIS.BDClasse = 0 Then ' Access
                        Me.PL1.SqlOrdCod = "ORDER BY Val(Codcargo) ASC"
                    ElseIf HSIS.BDClasse = 1 Then 'Oracle
                        Me.PL1.SqlOrdCod = "ORDER BY TO_NUMBER(Codcargo) ASC"
                    ElseIf (HSIS.BDClasse = 2) Or (HSIS.BDClasse = 3) Or (HSIS.BDClasse = 4) Then '.BD = Sql Server
                        Me.PL1.SqlOrdCod = "ORDER BY Cast(Codcargo as int) ASC"
                    Else
                        Me.PL1.SqlOrdCod = "ORDER BY TO_NUMBER(Codcargo) ASC"
                    End If
                Else
                    Me.PL1.SqlOrdCod = "ORDER BY Codcargo ASC"
                End If
                Me.PL1.SqlOrdAlfa = "ORDER BY Denominacao ASC"
            Else 'Bloco de Fatores
                .Titulo = "Grupos de Fatores"
                .Campo1 = "CodGrupoFator"
                .Campo2 = "DenominacaoGrupo"
                .Sql = "CAD_GRUPO_FATOR"
                .SqlOrdCod = "ORDER BY CodGrupoFator ASC"
                .SqlOrdAlfa = "ORDER BY DenominacaoGrupo ASC"
            End If
            .Ativa()
        End With
    End Sub

    ''' <summary>
    ''' Opens the factor selector restricted to the current sGrupoFatores. Factor code, name, grade
    ''' order and points are copied into the edit boxes only when CR_Exibe reports a selection.
    ''' </summary>
    Private Sub cmdBuscaFator_Click() Handles cmdBuscaFator.Click
        With oFator
            .CR_ModoOperacao = 1 ' OPE_SELECIONAR
            .CR_CodGrupoFator = sGrupoFatores
            If .CR_Exibe() Then
                Me.txFator.Text = .CR_CodFator
                Me.txDescFator.Text = .CR_DenominacaoFator
                Me.txNroGrau.Text = .CR_OrdemGrau
                Me.txPontosGrau.Text = .CR_NumeroPontos
            End If
        End With
    End Sub

    ''' <summary>
    ''' Prepares the form once: toolbar, privilege string, position of the edit frame, connections
    ''' for every data object and the picklist, the CBO format and both grid layouts. SSTab1 starts
    ''' disabled with iOperacao 0, and sMostraTela enables the tabs later.
    ''' </summary>
    Private Sub Form_Load() Handles MyBase.Load
        Call setaHelpContextID(Me)
        Me.Icon = FMDI.Icon
        Me.Top = 45
        Me.Left = 45
        'inicia as barras de botoes
        CRTBAR1.CR_MostraTitulo(HSIS.MostraTituloTBar)
        CRTBAR1.CR_SetBarra("0")
        '
        If HSIS.NroModulo = 15 Then
            'RECRUTAMENTO
            lsUsrPrivInd = D_Priv.CargoDescr
        Else
            lsUsrPrivInd = ""
        End If
        '
        frEdicao.Top = 5500
        frEdicao.Left = 2700
        '
        Me.SSTab1.Tab = 0
        Me.SSTab1.Enabled = False
        iOperacao = 0
        Me.lblGrupoFatores.Caption = ""
        With oCrgDesc 'atribuicao propriedades
            .TipoBanco = HSIS.BDClasse
            .BD = HSIS.BDConexao
        End With
        With oCrgCompet 'atribuicao propriedades
            .BDClasse = HSIS.BDClasse
            .BDConexao = HSIS.BDConexao
        End With
        With oReqCargo
            .BDClasse = HSIS.BDClasse
            .BDConexao = HSIS.BDConexao
        End With
        '
        With oHabil
            .BD = HSIS.BDConexao
            .TipoBanco = HSIS.BDClasse
        End With

        '
        With oCompet
            .BDConexao = HSIS.BDConexao
            .BDClasse = HSIS.BDClasse
        End With
        '
        With Me.PL1
            .DBClasse = HSIS.BDClasse
            .DBConexao = HSIS.BDConexao
        End With
        '
        'leitura inicial da variavel sCBOFormat
        Call oModObj.CR_fGetMascEdicao(11, "global", sCBOmask, sCBOFormat)
        '
        opDescr(0).Value = True
        '
        If HSIS.CustomID = "CST0015" Then
            ' The option buttons for detailed text versus requirements text are shown only for
            ' this one CustomID. Everywhere else they stay hidden with option 0 selected.
            Me.opDescr(0).Visible = True
            Me.opDescr(1).Visible = True
        Else
            Me.opDescr(0).Visible = False
            Me.opDescr(1).Visible = False
        End If

        'monta da Grid Essenciais
        Call sGridEssenciais()
        Call sGridEspecificas()

        'Traz o form pra frente
        Me.ZOrder(0)

    End Sub

    ''' <summary>
    ''' The Change handlers enable toolbar button 6 after any user edit. If it is still enabled at
    ''' close, the user is asked to confirm; a Yes keeps the form open and clicks button 6 instead
    ''' of closing.
    ''' </summary>
    Private Sub Form_QueryUnload(ByRef Cancel As Short, ByRef UnloadMode As Short) Handles MyBase.QueryUnload
        On Error Resume Next
        If Me.CRTBAR1.CR_BotaoAtivo(6) Then
            If oErr.CR_ExibeErros(1, "", 36, "Confirmação", 1) = MsgBoxResult.Yes Then
                Cancel = True
                Me.CRTBAR1.CR_ClicaBotao(6)
            End If
        End If
    End Sub

    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
        On Error Resume Next
    End Sub

    ''' <summary>
    ''' Loads the description of the cargo in txCodigo. sLimpaTela must run before lfLoading is
    ''' raised, because it clears the flag on exit. Retorno 0 means a description exists: the text
    ''' pieces are joined back, the stored point total fills both point boxes, the requirement tabs
    ''' are enabled and liModoEdicao becomes 0. Retorno 1 switches to insert mode with the tabs
    ''' disabled until the first successful save. Any other value leaves the mode unchanged.
    ''' </summary>
    Private Sub sMostraTela()
        On Error GoTo TrataErro
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        Call sLimpaTela()
        '
        If mModoConsulta Then
            Me.cmdPList(0).Enabled = False
            Me.txeData.Enabled = False
        End If
        'libera a tela
        Me.SSTab1.Enabled = True
        '
        Call sBuscaDadosCargo()
        '
        Me.lfLoading = True
        With oCrgDesc
            .CodEmpresa = P_EmpCargo
            .CodCargo = Me.txCodigo.Text
            .MontaSet()
            ' Summary and requirements are stored in four pieces each, and joining them here
            ' restores the text that SALVA split up.
            If .Retorno = 0 Then
                Me.txeData.Text = Format6(.DataDescricao, "dd/mm/yyyy", 0, 0)
                Me.txDescrSum.Text = .DescrSumaria & .DescrSumaria1 & .DescrSumaria2 & .DescrSumaria3
                Me.txDescrReq.Text = .DescrRequis1 & .DescrRequis2 & .DescrRequis3 & .DescrRequis4
                Me.txDescrDet.Text = .DescrDetalhada
                Me.TxPontosEsp.Text = .Pontuacao 'Competencias Especificas
                Me.TxPontosEssen.Text = .Pontuacao 'Competencias Essenciais
                sGrupoFatores = .GrupoFatores
                '
                If sGrupoFatores = "" Then
                    ' Without a stored group, the factor group of the competency record this
                    ' lookup returns for the cargo's group (sGrupo) is used, across all competency
                    ' types. That is why sBuscaDadosCargo has to run before this block.
                    With oCompet
                        .CodEmpresa = P_EmpCargo
                        .CodGrupo = sGrupo
                        .TotalSet = True
                        .pTip = 0 'todos os tipos de codigo(Espec.,gernc, etc...)
                        .MontaSet()
                        If .Retorno = 0 Then
                            sGrupoFatores = .CodGrupoFator
                        End If
                    End With
                End If
                'monta a tela para exibir, alterar, excluir
                Me.SSTab1.set_TabEnabled(1, True) 'disponibiliza as abas de requisitos
                Me.SSTab1.set_TabEnabled(2, True) 'disponibiliza as abas de requisitos
                'informa o modo inclusao ATUALIZACAO
                liModoEdicao = 0
                'informa a barra de botoes
                Me.CRTBAR1.CR_SetBarra("000221")
            ' Insert mode clears the point boxes and the group, so the first save starts with no
            ' factor group.
            ElseIf .Retorno = 1 Then
                'descricao ainda nao existe
                'informa o modo INCLUSAO
                liModoEdicao = 1
                sGrupoFatores = ""
                Me.TxPontosEsp.Text = ""
                Me.TxPontosEssen.Text = ""
                'so disponibiliza a aba "descricao"
                Me.SSTab1.set_TabEnabled(1, False) 'desabilita as abas de requisitos
                Me.SSTab1.set_TabEnabled(2, False) 'desabilita as abas de requisitos
                'informa a barra de botoes
                Me.CRTBAR1.CR_SetBarra("000221")
            End If
        End With
        '
        Me.SSTab1.Tab = 0
        '
Sair:
        Me.lfLoading = False
        '
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub
        '
TrataErro:
        Call oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Exibição da Tela", 0)
        Resume Sair
    End Sub

    ''' <summary>
    ''' Clears either the description fields (iOperacao 0) or the requirement edit boxes (iOperacao
    ''' 1), with lfLoading raised so the clears do not enable saving. On the description side it
    ''' also empties D_crgCodCargo, the value IMPRIME passes to the print form, and disables the
    ''' requirement tabs.
    ''' </summary>
    Private Sub sLimpaTela()
        Me.lfLoading = True
        '
        If iOperacao = 0 Then
            D_crgCodCargo = ""
            Me.lblCargo.Caption = ""
            Me.txeData.Text = ""
            Me.txDescrSum.Text = ""
            Me.txDescrDet.Text = ""
            Me.txDescrReq.Text = ""
            Me.lblGrupo.Caption = ""
            Me.lblClasse.Caption = ""
            Me.lblCBO.Caption = ""
            Me.SSTab1.set_TabEnabled(1, False) 'desabilita as abas de requisitos
            Me.SSTab1.set_TabEnabled(2, False) 'desabilita as abas de requisitos
        Else
            Me.txFator.Text = ""
            Me.txDescFator.Text = ""
            Me.txNroGrau.Text = ""
            Me.txPeso.Text = ""
            Me.TxGapAceito.Text = ""
            Me.txPontosGrau.Text = ""
            Me.optExige(0).Value = True
        End If
        Me.lfLoading = False
    End Sub

    ''' <summary>
    ''' Selecting a row copies its group code (column 0), group name (1), factor (2) and grade (5)
    ''' into the edit fields and into the shared sGrupoFatores. It also fetches the factor and grade
    ''' texts using those same three keys. The whole row, columns 0 to 8, is then highlighted.
    ''' </summary>
    Private Sub GridEspecificas_Click() Handles GridEspecificas.Click
        With Me.GridEspecificas
            ' A blank row has no requirement behind it, so the descriptions are cleared and
            ' toolbar button 7 is clicked instead.
            If .get_TextMatrix(.RowSel, 0) = "" Then
                Me.CRTBAR1.CR_ClicaBotao(7)
                Me.TxDescFatorEsp.Text = ""
                Me.TxDescGrauEsp.Text = ""
                Exit Sub
            End If
            'monta descricao do fator e grau
            Me.TxDescFatorEsp.Text = oModObj.CR_f76GetDescrFator(.get_TextMatrix(.RowSel, 0), .get_TextMatrix(.RowSel, 2), .get_TextMatrix(.RowSel, 5))
            Me.TxDescGrauEsp.Text = oModObj.CR_f76GetDescrGrau(.get_TextMatrix(.RowSel, 0), .get_TextMatrix(.RowSel, 2), .get_TextMatrix(.RowSel, 5))
            '
            sGrupoFatores = .get_TextMatrix(.RowSel, 0)
            Me.txCodGrupoFatores.Text = .get_TextMatrix(.RowSel, 0)
            Me.lblGrupoFatores.Caption = .get_TextMatrix(.RowSel, 1)
            Me.txFator.Text = .get_TextMatrix(.RowSel, 2)
            Me.txNroGrau.Text = .get_TextMatrix(.RowSel, 5)
            '
            If Not mModoConsulta Then
                Me.CRTBAR1.CR_SetBarra("201212")
            End If

            .HighLight = 2
            .Col = 0
            .ColSel = 8
            .Refresh()
        End With
    End Sub

    ''' <summary>
    ''' A double-click edits the selected requirement. It needs edit mode, a factor in column 2 of
    ''' the current row and privilege level 2; it then copies the row keys and presses toolbar
    ''' button 4.
    ''' </summary>
    Private Sub GridEspecificas_DblClick() Handles GridEspecificas.DblClick
        If mModoConsulta Then
            Exit Sub
        End If
        '
        With Me.GridEspecificas
            .Col = 2
            ' Col is set to 2 first because .Text reads the current cell, which holds the factor
            ' code.
            If .Text = "" Then
                Exit Sub
            End If
            If Not CR_f76ChecaUsrPriv(lsUsrPrivInd, 2, 0) Then
                Exit Sub
            End If

            sGrupoFatores = .get_TextMatrix(.RowSel, 0)
            Me.txCodGrupoFatores.Text = .get_TextMatrix(.RowSel, 0)
            Me.lblGrupoFatores.Caption = .get_TextMatrix(.RowSel, 1)
            Me.txFator.Text = .get_TextMatrix(.RowSel, 2)
            Me.txNroGrau.Text = .get_TextMatrix(.RowSel, 5)
            '
            Me.CRTBAR1.CR_ClicaBotao(4)
            '
            .HighLight = 2
            .Col = 0
            .ColSel = 8
        End With
    End Sub

    ''' <summary>
    ''' Behaves like GridEspecificas_Click for the essential-competency grid, writing to the
    ''' essential description boxes.
    ''' </summary>
    Private Sub GridEssenciais_Click() Handles GridEssenciais.Click
        With Me.GridEssenciais
            If .get_TextMatrix(.RowSel, 0) = "" Then
                Me.CRTBAR1.CR_ClicaBotao(7)
                Me.TxDescFatorEssen.Text = ""
                Me.TxDescGrauEssen.Text = ""
                Exit Sub
            End If
            'monta descricao do fator e grau
            Me.TxDescFatorEssen.Text = oModObj.CR_f76GetDescrFator(.get_TextMatrix(.RowSel, 0), .get_TextMatrix(.RowSel, 2), .get_TextMatrix(.RowSel, 5))
            Me.TxDescGrauEssen.Text = oModObj.CR_f76GetDescrGrau(.get_TextMatrix(.RowSel, 0), .get_TextMatrix(.RowSel, 2), .get_TextMatrix(.RowSel, 5))
            '
            sGrupoFatores = .get_TextMatrix(.RowSel, 0)
            Me.txCodGrupoFatores.Text = .get_TextMatrix(.RowSel, 0)
            Me.lblGrupoFatores.Caption = .get_TextMatrix(.RowSel, 1)
            Me.txFator.Text = .get_TextMatrix(.RowSel, 2)
            Me.txNroGrau.Text = .get_TextMatrix(.RowSel, 5)
            '
            If Not mModoConsulta Then
                Me.CRTBAR1.CR_SetBarra("201212")
            End If

            .HighLight = 2
            .Col = 0
            .ColSel = 8
            .Refresh()
        End With
    End Sub

    ''' <summary>
    ''' Runs the same checks and copy as GridEspecificas_DblClick, for the essential grid.
    ''' </summary>
    Private Sub GridEssenciais_DblClick() Handles GridEssenciais.DblClick
        If mModoConsulta Then
            Exit Sub
        End If
        '
        With Me.GridEssenciais
            .Col = 2
            If .Text = "" Then
                Exit Sub
            End If
            If Not CR_f76ChecaUsrPriv(lsUsrPrivInd, 2, 0) Then
                Exit Sub
            End If

            sGrupoFatores = .get_TextMatrix(.RowSel, 0)
            Me.txCodGrupoFatores.Text = .get_TextMatrix(.RowSel, 0)
            Me.lblGrupoFatores.Caption = .get_TextMatrix(.RowSel, 1)
            Me.txFator.Text = .get_TextMatrix(.RowSel, 2)
            Me.txNroGrau.Text = .get_TextMatrix(.RowSel, 5)
            '
            Me.CRTBAR1.CR_ClicaBotao(4)
            '
            .HighLight = 2
            .Col = 0
            .ColSel = 8
        End With
    End Sub

    ''' <summary>
    ''' Only one of the two long text boxes is visible at a time. Option 0 shows the detailed
    ''' description, option 1 shows the requirements text, and the label follows.
    ''' </summary>
    Private Sub opDescr_Click(ByRef Index As Short)
        If Index = 0 Then
            Me.txDescrReq.Visible = False
            Me.txDescrDet.Visible = True
            Me.lblDescr.Caption = "Descrição Detalhada"
        Else
            Me.txDescrReq.Visible = True
            Me.txDescrDet.Visible = False
            Me.lblDescr.Caption = "Descrição Requisitos"
        End If
    End Sub

    ''' <summary>
    ''' A user change of the exigible option enables buttons 6 and 7, unless the form is loading or
    ''' read-only.
    ''' </summary>
    Private Sub optExige_Click(ByRef Index As Short)
        If Me.lfLoading Or mModoConsulta Then
            Exit Sub
        End If
        'disponibiliza a gravacao
        Me.CRTBAR1.CR_SetBotao(6, CR_TB_HABILITADO)
        Me.CRTBAR1.CR_SetBotao(7, CR_TB_HABILITADO)
    End Sub

    ''' <summary>
    ''' Receives the picklist result. Status False means nothing was chosen, so only the pointer is
    ''' reset. Indice 0 loads the chosen cargo through sMostraTela; any other index sets the factor
    ''' group and shows its name.
    ''' </summary>
    Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change
        If Status Then
            If Indice = 0 Then
                Me.txCodigo.Text = Me.PL1.Retorno1
                Me.lblCargo.Caption = Me.PL1.Retorno2
                'Chama rotina que atualiza tela
                Call sMostraTela()
            Else
                sGrupoFatores = Me.PL1.Retorno1
                Me.txCodGrupoFatores.Text = sGrupoFatores
                With oFator
                    .CR_CodGrupoFator = sGrupoFatores
                    Me.lblGrupoFatores.Caption = .CR_GetNomeGrupo()
                End With
            End If
        End If
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
    End Sub

    ''' <summary>
    ''' Picklist errors are reported as they arrive, and the pointer is reset because cmdPList_Click
    ''' left it as an hourglass.
    ''' </summary>
    Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError
        Call oErr.CR_TrataErros(CodErro, Descricao, 16, "Picklist")
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
    End Sub

    ''' <summary>
    ''' Tab 0 returns to description mode. Any other tab sets requirement mode and rebuilds both
    ''' grids; when a group is already known it also locks the group picker, keeping new
    ''' requirements in that group.
    ''' </summary>
    Private Sub SSTab1_Click(ByRef PreviousTab As Short) Handles SSTab1.Click
        If Me.SSTab1.Tab = 0 Then 'Aba de descricao
            iOperacao = 0
            If Not mModoConsulta Then
                Me.CRTBAR1.CR_SetBarra("000221") 'Barra de botoes
            End If
        Else ' aba de especificacao
            iOperacao = 1
            '
            If sGrupoFatores <> "" Then
                Me.txCodGrupoFatores.Text = sGrupoFatores
                With oFator
                    .CR_CodGrupoFator = Me.txCodGrupoFatores.Text
                    Me.lblGrupoFatores.Caption = .CR_GetNomeGrupo()
                End With
                Me.cmdPList(1).Enabled = False
            End If
            '
            sMontaGrid() 'Monta a Grid de Requisitos
            If Not mModoConsulta Then
                Me.CRTBAR1.CR_SetBarra("102221") 'Barra de botoes
            End If
        End If

    End Sub

    ''' <summary>
    ''' Dispatches toolbar buttons by key. Paths that set the hourglass reach Sair, which restores
    ''' the pointer. Runtime errors, such as CShort on an empty grade box, are reported under
    ''' Operação before reaching Sair.
    ''' </summary>
    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
        On Error GoTo TrataErro
        '
        Select Case Button.Key
            Case "SAI"
                VBLibrary.VB6Methods.Unload6(Me)
                Exit Sub
            ' INCLUI opens the edit frame empty in insert mode. With the tabs disabled, the user
            ' must save or cancel before leaving. sLimpaTela clears the boxes that match
            ' iOperacao.
            Case "INCLUI"
                If Not CR_f76ChecaUsrPriv(lsUsrPrivInd, 2, 0) Then
                    Exit Sub
                End If
                'evita que o usuario saia desta aba deixando o registro em branco
                Me.SSTab1.Enabled = False
                Me.frEdicao.Visible = True
                Me.frEdicao.Caption = "Inclusão"
                Me.frEdicao.ZOrder(0)
                Me.cmdPList(1).Enabled = True
                Me.cmdBuscaFator.Enabled = True
                Call sLimpaTela()
                'informa o modo edicao
                liModoEdicao = 1
                'informa a barra de botoes
                Me.CRTBAR1.CR_SetBarra("202212")
            ' EDITA reloads the requirement keyed by company, cargo, group, factor and grade, so
            ' the boxes show stored values rather than grid text. When Retorno is 1, the values
            ' are taken from the selected row of GridEssenciais instead and copied into oReqCargo.
            Case "EDITA"
                'informa o modo edicao
                If sGrupoFatores = "" Then
                    oErr.CR_ExibeErros(695, "", 16, "Crítica", 1)
                    Exit Sub
                End If
                'Exibe o ponto no balao
                Me.frEdicao.Visible = True
                Me.frEdicao.Caption = "Edição"
                Me.frEdicao.ZOrder(0)
                'evita que o usuario saia desta aba deixando o registro em branco
                Me.SSTab1.Enabled = False
                Me.cmdBuscaFator.Enabled = False
                liModoEdicao = 0
                'Chama o modulo de requisitos de cargos:
                With Me.oReqCargo
                    .CodEmpresa = P_EmpCargo
                    .CodCargo = Me.txCodigo.Text
                    .CodGrupoFator = sGrupoFatores
                    .CodFator = Me.txFator.Text
                    .NroGrau = CShort(Me.txNroGrau.Text)
                    .TotalSet = False
                    .TotalGrp = True
                    .MontaSet()
                    If .Retorno = 0 Then
                        Me.txFator.Text = .CodFator
                        With oFator
                            .CR_CodGrupoFator = sGrupoFatores
                            If .CR_GetFator(Me.txFator.Text) Then
                                Me.txDescFator.Text = .CR_DenominacaoFator
                            End If
                        End With
                        Me.txNroGrau.Text = .NroGrau
                        Me.txPeso.Text = .PesoFator
                        Me.txPontosGrau.Text = .NroPontosGrau
                        ' Exigivel 1 maps to option 0 and anything else to option 1, the same
                        ' mapping SALVA uses when writing back.
                        If .Exigivel = 1 Then
                            Me.optExige(0).Value = True
                        Else
                            Me.optExige(1).Value = True
                        End If
                        Me.TxGapAceito.Text = .GapAceito
                    ElseIf .Retorno = 1 Then
                        'fator nao encontrado
                        With Me.GridEssenciais
                            Me.txCodGrupoFatores.Text = .get_TextMatrix(.RowSel, 0)
                            Me.lblGrupoFatores.Caption = .get_TextMatrix(.RowSel, 1)
                            Me.txFator.Text = .get_TextMatrix(.RowSel, 2)
                            Me.txDescFator.Text = .get_TextMatrix(.RowSel, 3)
                            Me.txNroGrau.Text = .get_TextMatrix(.RowSel, 5)
                            Me.txPeso.Text = .get_TextMatrix(.RowSel, 6)
                            Me.txPontosGrau.Text = .get_TextMatrix(.RowSel, 7)
                            ' A grid value of "S" in column 8, in any case, means exigible.
                            If UCase(.get_TextMatrix(.RowSel, 8)) = "S" Then
                                Me.optExige(0).Value = True
                            Else
                                Me.optExige(1).Value = True
                            End If
                            Me.TxGapAceito.Text = .get_TextMatrix(.RowSel, 4)
                            'Atualiza a tabela de requisitos de cargo:
                            With Me.oReqCargo
                                .CodEmpresa = P_EmpCargo
                                .CodCargo = Me.txCodigo.Text
                                .CodGrupoFator = Me.txCodGrupoFatores.Text
                                .CodFator = Me.txFator.Text
                                .NroGrau = CShort(Me.txNroGrau.Text)
                                .PesoFator = Me.txPeso.Text
                                .NroPontosGrau = Me.txPontosGrau.Text
                                .Exigivel = If(Me.optExige(0).Value, 1, 0)
                                .GapAceito = CShort(Me.TxGapAceito.Text)
                            End With
                        End With
                    End If
                End With
                'informa a barra de botoes
                Me.CRTBAR1.CR_SetBarra("202212")
            ' EXCLUI needs privilege 3 and a group. Red rows in GridEssenciais are competencies
            ' without a stored requirement, painted by PintaLinha, so deletion stops there. After
            ' confirmation, a successful delete is audited, the grids are rebuilt, and the skill
            ' record linked to the same factor for this cargo is deleted as well.
            Case "EXCLUI" 'exclui a descricao do cargo
                'informa ao usuario da destruicao dos dados:
                If Not CR_f76ChecaUsrPriv(lsUsrPrivInd, 3, 0) Then 'exclusao
                    Exit Sub
                End If
                If sGrupoFatores = "" Then
                    oErr.CR_ExibeErros(695, "", 16, "Crítica", 1)
                    Exit Sub
                End If
                'Me.SSTab1.Tab será 1 e cor da linha será vermelha, ou se for Caracteristica específica
                If (Me.SSTab1.Tab = 1) And Me.GridEssenciais.CellBackColor.Equals(System.Drawing.Color.Red) Then
                    Exit Sub
                End If
                If oErr.CR_ExibeErros(12, "", 292, "Confirmação", 1) = MsgBoxResult.No Then
                    Exit Sub
                End If
                Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
                With Me.oReqCargo
                    .CodEmpresa = P_EmpCargo
                    .CodCargo = Me.txCodigo.Text
                    .CodGrupoFator = sGrupoFatores
                    .CodFator = Me.txFator.Text
                    .NroGrau = CShort(Me.txNroGrau.Text)
                    .Exclui()
                    If .Retorno = 0 Then
                        oAudit.CR_Registra("Especificação do Cargo/Exclui/Cargo: " & Me.txCodigo.Text)

                        Me.CRTBAR1.CR_ClicaBotao(7)
                        sMontaGrid()

                        With oHabil
                            .CodEmpresa = P_EmpCargo
                            .CodCargo = Me.txCodigo.Text
                            .CodHabilConhecimento = txFator.Text
                            .Exclui()
                        End With
                    End If
                End With
            ' SALVA needs privilege 2 and saves whichever side iOperacao selects.
            Case "SALVA"
                'verificacao para seguranca
                If Not CR_f76ChecaUsrPriv(lsUsrPrivInd, 2, 0) Then
                    Exit Sub
                End If

                ' For the description, the date is optional but must be valid when typed, and the
                ' summary is required.
                If iOperacao = 0 Then
                    If CRLib80.CRBiblioteca.GetTextBoxValue(Me.txeData) <> "" Then
                        If Not (oLib.CR_fIsDate(Me.txeData.FormattedText)) Then
                            Call oErr.CR_Msg(22, 16, "Data da Descrição")
                            Me.txeData.SetFocus()
                            Exit Sub
                        End If
                    End If
                    If VBLibrary.VB6Methods.Len6(Me.txDescrSum.Text) = 0 Then
                        Call oErr.CR_Msg(152, 16, "Descrição Sumária")
                        Me.txDescrSum.SetFocus()
                        Exit Sub
                    End If
                    '
                    Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
                    With oCrgDesc
                        .CodEmpresa = P_EmpCargo
                        .CodCargo = Me.txCodigo.Text
                        If CRLib80.CRBiblioteca.GetTextBoxValue(Me.txeData) = "" Then
                            .DataDescricao = ""
                        Else
                            .DataDescricao = Me.txeData.FormattedText
                        End If
                        ' Each long text is cut into 250-character pieces, with the last piece
                        ' taking the rest. A 900-character summary gives 250, 250, 250 and 150,
                        ' and a shorter text leaves the later pieces empty.
                        .DescrSumaria = Strings.Left(Me.txDescrSum.Text, 250)
                        .DescrSumaria1 = Mid(Me.txDescrSum.Text, 251, 250)
                        .DescrSumaria2 = Mid(Me.txDescrSum.Text, 501, 250)
                        .DescrSumaria3 = Mid(Me.txDescrSum.Text, 751)
                        .DescrRequis1 = Strings.Left(Me.txDescrReq.Text, 250)
                        .DescrRequis2 = Mid(Me.txDescrReq.Text, 251, 250)
                        .DescrRequis3 = Mid(Me.txDescrReq.Text, 501, 250)
                        .DescrRequis4 = Mid(Me.txDescrReq.Text, 751)
                        .DescrDetalhada = Me.txDescrDet.Text
                        ' The point total stored with the description comes from the essential
                        ' points box, which sMontaGrid fills with the overall total.
                        .Pontuacao = Val(Me.TxPontosEssen.Text)
                        .GrupoFatores = sGrupoFatores

                        Dim iAchou As Short
                        iAchou = .BuscaChave
                        ' liModoEdicao decides between insert and update, and the audit text
                        ' follows the same value. On success the requirement tabs open, so
                        ' requirements can now be added.
                        .Salva(liModoEdicao)
                        If .Retorno = 0 Then
                            If liModoEdicao = 1 Then
                                oAudit.CR_Registra("Descrição do Cargo/Inclui/Cargo: " & Me.txCodigo.Text)
                            Else
                                oAudit.CR_Registra("Descrição do Cargo/Edita/Cargo: " & Me.txCodigo.Text)
                            End If
                            'emite mensagem de "registro gravado corretamente"
                            Me.CRTBAR1.CR_ClicaBotao(7)
                            'Habilita o acesso as proximas abas do construtor:
                            Me.SSTab1.set_TabEnabled(1, True) 'disponibiliza as abas de requisitos
                            Me.SSTab1.set_TabEnabled(2, True) 'disponibiliza as abas de requisitos
                        End If
                    End With
                Else
                    ' For a requirement, a factor is required and the grade may not be blank or 0.
                    ' An empty point box is treated as 0.
                    If VBLibrary.VB6Methods.Len6(Me.txFator.Text) = 0 Then
                        Call oErr.CR_Msg(13, 16, "Crítica: Fator")
                        Exit Sub
                    End If

                    If (Trim(Me.txNroGrau.Text) = "") Or (Me.txNroGrau.Text = "0") Then
                        Call oErr.CR_Msg(692, 16, "Crítica: Grau")
                        Exit Sub
                    End If

                    ' A non-numeric weight becomes 100 before the range check. So "abc" saves as
                    ' 100, while 0 or 150 stop with a message.
                    If Not IsNumeric6(Me.txPeso.Text) Then
                        Me.txPeso.Text = CStr(100)
                    End If

                    If Val(Me.txPeso.Text) < 1 Or Val(Me.txPeso.Text) > 100 Then
                        Call oErr.CR_Msg(697, 16, "Crítica: Peso")
                        Me.txPeso.SetFocus()
                        Exit Sub
                    End If

                    If Me.TxPontosEssen.Text = "" Then
                        Me.TxPontosEssen.Text = CStr(0)
                        Me.TxPontosEsp.Text = CStr(0)
                    End If

                    If Not IsNumeric6(Me.TxPontosEssen.Text) Then
                        Call oErr.CR_Msg(168, 16, "Crítica: Peso")
                        Me.TxPontosEssen.SetFocus()
                        Exit Sub
                    End If

                    With oReqCargo
                        .CodEmpresa = P_EmpCargo
                        .CodCargo = Me.txCodigo.Text
                        .CodGrupoFator = Me.txCodGrupoFatores.Text
                        .CodFator = Me.txFator.Text
                        .PesoFator = Val(Me.txPeso.Text)
                        .NroGrau = CShort(Me.txNroGrau.Text)
                        .NroPontosGrau = Val(Me.txPontosGrau.Text)
                        .Exigivel = If(Me.optExige(0).Value, 1, 0)
                        .GapAceito = Val(Me.TxGapAceito.Text)

                        Dim sVar As Short
                        ' When BuscaChave returns 0, the save runs as an insertion whatever mode
                        ' was set. A Retorno above 2 is shown as a message, and 1 or 2 end
                        ' silently.
                        sVar = .BuscaChave()
                        If sVar = 0 Then
                            liModoEdicao = 1
                        End If

                        .Salva(liModoEdicao)

                        If .Retorno > 2 Then
                            Call oErr.CR_Msg(.Retorno, 16, "Salva")
                        ElseIf .Retorno = 0 Then
                            ' sMontaGrid runs before AlteraPontos, so the total written back to
                            ' the description already includes the requirement just saved.
                            Call sMontaGrid()
                            With oCrgDesc 'grava sem criticas
                                .CodEmpresa = P_EmpCargo
                                .CodCargo = Me.txCodigo.Text
                                .AlteraPontos(Val(Me.TxPontosEssen.Text))
                            End With


                            ' Only insertions add a matching skill record for the cargo, keyed by
                            ' the factor code with Origem 1.
                            If liModoEdicao = 1 Then
                                With Me.oHabil
                                    .CodEmpresa = P_EmpCargo
                                    .CodCargo = Me.txCodigo.Text
                                    .CodHabilConhecimento = Me.txFator.Text
                                    .Origem = 1
                                    Dim sVar1 As Short
                                    sVar1 = .BuscaChave
                                    .Salva(1)
                                End With
                            End If

                            Me.CRTBAR1.CR_ClicaBotao(7)
                        End If
                    End With
                End If
            ' CANCELA leaves edit mode and re-enables the tabs. On the requirement side it also
            ' hides the edit frame, locks the group picker and removes row highlighting.
            Case "CANCELA"
                liModoEdicao = 0
                'Cancela a edição do Requisito de Cargo
                Me.SSTab1.Enabled = True
                If iOperacao = 0 Then
                    Me.CRTBAR1.CR_SetBarra("000221")
                Else
                    Me.frEdicao.Visible = False
                    Me.cmdPList(1).Enabled = False
                    Me.CRTBAR1.CR_SetBarra("102221")
                    'remove a marca de selecao dos requisitos do cargo
                    Me.GridEssenciais.HighLight = VBLibrary.MSFlexGridLib.HighLightSettings.flexHighlightNever
                    Me.GridEspecificas.HighLight = VBLibrary.MSFlexGridLib.HighLightSettings.flexHighlightNever
                End If
            ' IMPRIME needs privilege 4 and hands the cargo code to the print form through the
            ' global D_crgCodCargo before showing it.
            Case "IMPRIME"
                If Not CR_f76ChecaUsrPriv(lsUsrPrivInd, 4, 0) Then 'impressao
                    Exit Sub
                End If
                D_crgCodCargo = Me.txCodigo.Text
                Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
                f77CargoDescricaoImprime.Show(0, Nothing)
        End Select

Sair:
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        '
        Exit Sub

TrataErro:
        Call oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)
        Resume Sair
    End Sub

    ''' <summary>
    ''' Rebuilds both grids from the cargo's requirements. A requirement goes to GridEssenciais when
    ''' the group competency lookup finds its group, factor and grade key, and to GridEspecificas
    ''' otherwise. Points from every row, essential or specific, add to one total shown in both
    ''' boxes. A second pass, run only on tab 1, appends zero-weighted red rows for the essential
    ''' competencies of sGrupo that the cargo lacks.
    ''' </summary>
    Private Sub sMontaGrid()
        'monta a Grid para todas as conpetencias requeridas
        Dim Pilha As New Stack(Of Integer)
        Dim i, indice As Integer
        On Error GoTo TrataErro
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        With Me.GridEssenciais
            ' Rows is set to 1 before resizing so rows from the previous cargo disappear. The grid
            ' then gets as many empty rows as fit its height; for example, a height of 2400 gives
            ' 2400/235, about 10.2, stored as 10.
            .Rows = 1
            .Rows = (.Height / 235)
        End With
        'Grid de Competencias Especificas
        With Me.GridEspecificas
            .Rows = 1
            .Rows = (.Height / 235)
        End With
        '
        iPontos = 0
        '
        Dim lIdFator As Short
        Dim lIdGrau As Short
        lIdFator = 1
        lIdGrau = 1
        Dim iCntFator As Short
        iCntFator = 1
        '
        With Me.oReqCargo
            .CodEmpresa = P_EmpCargo
            .CodCargo = Me.txCodigo.Text
            .TotalSet = True
            .TotalGrp = False
            .MontaSet()
            ' With no requirements, both point boxes show 0, and the essential-competency pass
            ' below still runs on tab 1.
            If .Retorno <> 0 Then
                Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
                Me.TxPontosEssen.Text = CStr(iPontos)
                Me.TxPontosEsp.Text = CStr(iPontos)
            Else
                '
                With Me.oReqCargo
                    Do While .Retorno = 0
                        'pesquisar no oCrgCompet
                        'filtrando pelo codigo do grupo
                        'pelo codigo do fator
                        'e pela ordem do grau
                        With Me.oCrgCompet
                            .CodEmpresa = P_EmpCargo
                            .CodGrupo = sGrupo
                            .CodGrupoFator = Me.oReqCargo.CodGrupoFator
                            .CodFator = Me.oReqCargo.CodFator
                            .OrdemGrau = Me.oReqCargo.NroGrau
                            Call .BuscaChave()
                            ' Chave set by BuscaChave means the key exists among the group's
                            ' competencies, which makes the requirement essential.
                            If .Chave Then
                                'eh fator compeencia essencial
                                'blanqueia as variaveis antes de popula-las
                                Me.TxDescFatorEssen.Text = ""
                                Me.TxDescGrauEssen.Text = ""
                                '
                                With Me.GridEssenciais
                                    ' linha
                                    .Row = iCntFator
                                    .Col = 0
                                    .Text = Me.oReqCargo.CodGrupoFator
                                    .Col = 1
                                    .Text = oModObj.CR_f76GetNomeGrupoFator(Me.oReqCargo.CodGrupoFator)
                                    .Col = 2
                                    .Text = Me.oReqCargo.CodFator
                                    .Col = 3
                                    .Text = fGetDescrFator(Me.oReqCargo.CodGrupoFator, Me.oReqCargo.CodFator)
                                    .Col = 4
                                    .set_ColAlignment(4, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
                                    .Text = CStr(Me.oReqCargo.GapAceito)
                                    .Col = 5
                                    .Text = CStr(Me.oReqCargo.NroGrau)
                                    .Col = 6
                                    .Text = CStr(Me.oReqCargo.PesoFator)
                                    ' Weight is a percentage, so 80 becomes 0.8, and 25 grade
                                    ' points then add Fix(20)=20. Fractions are cut rather than
                                    ' rounded, so 25 points at 50 adds 12.
                                    Peso = Val(.Text) / 100
                                    .Col = 7
                                    .Text = CStr(Me.oReqCargo.NroPontosGrau)
                                    iPontos = iPontos + Fix(Val(.Text) * Peso)
                                    .Col = 8
                                    .set_ColAlignment(8, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
                                    If Me.oReqCargo.Exigivel = 1 Then
                                        .Text = "S"
                                    Else
                                        .Text = "N"
                                    End If
                                    '
                                    iCntFator = iCntFator + 1
                                    ' linha
                                    If iCntFator > .Rows - 1 Then
                                        ' The grid grows one row past the counter so the next
                                        ' record always has a free row. With 10 rows, filling row
                                        ' 9 sets the counter to 10 and Rows to 11.
                                        .Rows = iCntFator + 1
                                    End If
                                End With
                            Else
                                'eh fator compeencia especifica
                                'blanqueia as variaveis antes de popula-las
                                Me.TxDescFatorEsp.Text = ""
                                Me.TxDescGrauEsp.Text = ""
                                '
                                With Me.GridEspecificas
                                    ' linha
                                    .Row = lIdGrau
                                    .Col = 0
                                    .Text = Me.oReqCargo.CodGrupoFator
                                    .Col = 1
                                    .Text = oModObj.CR_f76GetNomeGrupoFator(Me.oReqCargo.CodGrupoFator)
                                    .Col = 2
                                    .Text = Me.oReqCargo.CodFator
                                    .Col = 3
                                    .Text = fGetDescrFator(Me.oReqCargo.CodGrupoFator, Me.oReqCargo.CodFator)
                                    .Col = 4
                                    .set_ColAlignment(4, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
                                    .Text = CStr(Me.oReqCargo.GapAceito)
                                    .Col = 5
                                    .Text = CStr(Me.oReqCargo.NroGrau)
                                    .Col = 6
                                    .Text = CStr(Me.oReqCargo.PesoFator)
                                    Peso = Val(.Text) / 100
                                    .Col = 7
                                    .Text = CStr(Me.oReqCargo.NroPontosGrau)
                                    iPontos = iPontos + Fix(Val(.Text) * Peso)
                                    .Col = 8
                                    .set_ColAlignment(8, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
                                    If Me.oReqCargo.Exigivel = 1 Then
                                        .Text = "S"
                                    Else
                                        .Text = "N"
                                    End If
                                    '
                                    lIdGrau = lIdGrau + 1
                                    ' linha
                                    If lIdGrau > .Rows - 1 Then
                                        .Rows = lIdGrau + 1
                                    End If
                                End With
                            End If
                        End With
                        '
                        Call Me.oReqCargo.LeProximo()
                        ' Lets the form repaint and process input while a long requirement list
                        ' loads.
                        Call VBLibrary.VB6Methods.DoEvents6()
                        '
                    Loop
                    '
                End With
                ' The totals are written here when the job has requirements. Otherwise both boxes
                ' are set to zero above.
                Me.TxPontosEssen.Text = CStr(iPontos)
                Me.TxPontosEsp.Text = CStr(iPontos)
            End If

        End With

        '
        If Me.SSTab1.Tab = 1 Then
            'mostrar as competencias do fator:
            With Me.oCrgCompet
                ' Only on tab 1 are missing essential competencies added, using pTip 1 for the
                ' cargo's group and an empty factor group filter.
                .CodEmpresa = P_EmpCargo
                .CodGrupo = sGrupo
                .CodGrupoFator = ""
                .pTip = 1   'FatorEssen
                .MontaSet()
                ' If the group has no essential competencies, the method leaves early, resetting
                ' the pointer itself because Sair is skipped.
                If .Retorno <> 0 Then
                    Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
                    Exit Sub
                End If
                Do While .Retorno = 0
                    'pesquisar no oReqCargo
                    'filtrando pelo codigo do grupo
                    'pelo codigo do fator
                    'e pela ordem do grau
                    With Me.oReqCargo
                        .CodEmpresa = P_EmpCargo
                        .CodCargo = Me.txCodigo.Text
                        .CodGrupoFator = Me.oCrgCompet.CodGrupoFator
                        .CodFator = Me.oCrgCompet.CodFator
                        .NroGrau = Me.oCrgCompet.OrdemGrau
                        .TotalSet = False
                        .TotalGrp = True
                        ' A key lookup in the requirements decides whether the competency is
                        ' already shown. Only misses are appended after the existing essential
                        ' rows, continuing iCntFator.
                        .MontaSet()
                        If .Retorno = 0 Then
                            'fator existe em REQUISITOS DO CARGO
                            'Nao faz nada, pois encontrou o fator na IF anterior
                        Else
                            'fator nao està na tabela de requisitos do cargo
                            'blanqueia as variaveis antes de popula-las
                            Me.TxDescFatorEssen.Text = ""
                            Me.TxDescGrauEssen.Text = ""
                            ' Rows appended here get zero gap, weight and points, and PintaLinha
                            ' paints them red to mark that they have no stored requirement; EXCLUI
                            ' checks this colour.
                            With Me.GridEssenciais
                                ' linha
                                .Row = iCntFator
                                .Col = 0
                                .Text = Me.oCrgCompet.CodGrupoFator
                                .Col = 1
                                .Text = oModObj.CR_f76GetNomeGrupoFator(Me.oCrgCompet.CodGrupoFator)
                                .Col = 2
                                .Text = Me.oCrgCompet.CodFator
                                .Col = 3
                                .Text = fGetDescrFator(Me.oCrgCompet.CodGrupoFator, Me.oCrgCompet.CodFator)
                                .Col = 4
                                .Text = "0"
                                .Col = 5
                                .Text = CStr(Me.oCrgCompet.OrdemGrau)
                                .Col = 6
                                .Text = "0"
                                .Col = 7
                                .Text = "0"
                                .Col = 8
                                .set_ColAlignment(8, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
                                If Me.oReqCargo.Exigivel = 1 Then
                                    .Text = "S"
                                Else
                                    .Text = "N"
                                End If
                                'pintar a linha
                                Call PintaLinha()
                                ' linha
                                iCntFator = iCntFator + 1
                                If iCntFator > .Rows - 1 Then
                                    .Rows = iCntFator + 1
                                End If
                            End With
                        End If
                    End With
                    '
                    Call .LeProximo()
                    '
                Loop
                '
            End With
        End If
        '
Sair:
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub

TrataErro:
        Call oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Exibição da Tela", 0)
        Resume Sair
    End Sub

    ''' <summary>
    ''' Paints every column of the current Row of GridEssenciais red and leaves Col on the last
    ''' column, so callers must set Row first.
    ''' </summary>
    Private Sub PintaLinha()
        ' pintura da linha
        Dim pCol As Integer
        With Me.GridEssenciais
            For pCol = 0 To .Cols - 1
                .Col = pCol
                .CellBackColor = System.Drawing.Color.Red
            Next pCol
        End With
    End Sub

    ''' <summary>
    ''' User edits enable toolbar buttons 6 and 7, which Form_QueryUnload checks before closing.
    ''' lfLoading and mModoConsulta keep programmatic fills and read-only mode from enabling them.
    ''' </summary>
    Private Sub txDescrDet_Change() Handles txDescrDet.Change
        If Me.lfLoading Or mModoConsulta Then
            Exit Sub
        End If
        'disponibiliza a gravacao
        Me.CRTBAR1.CR_SetBotao(6, CR_TB_HABILITADO)
        Me.CRTBAR1.CR_SetBotao(7, CR_TB_HABILITADO)
    End Sub

    ''' <summary>
    ''' Same rule as txDescrDet_Change, for the requirements text.
    ''' </summary>
    Private Sub txDescrReq_Change() Handles txDescrReq.Change
        If Me.lfLoading Or mModoConsulta Then
            Exit Sub
        End If
        'disponibiliza a gravacao
        Me.CRTBAR1.CR_SetBotao(6, CR_TB_HABILITADO)
        Me.CRTBAR1.CR_SetBotao(7, CR_TB_HABILITADO)
    End Sub

    Private Sub txDescrSum_Change() Handles txDescrSum.Change
        If Me.lfLoading Or mModoConsulta Then
            Exit Sub
        End If
        'disponibiliza a gravacao
        Me.CRTBAR1.CR_SetBotao(6, CR_TB_HABILITADO)
        Me.CRTBAR1.CR_SetBotao(7, CR_TB_HABILITADO)
    End Sub

    Private Sub txeData_Change() Handles txeData.Change
        If Me.lfLoading Or mModoConsulta Then
            Exit Sub
        End If
        'disponibiliza a gravacao
        Me.CRTBAR1.CR_SetBotao(6, CR_TB_HABILITADO)
        Me.CRTBAR1.CR_SetBotao(7, CR_TB_HABILITADO)
    End Sub

    Private Sub TxGapAceito_Change() Handles TxGapAceito.Change
        If Me.lfLoading Or mModoConsulta Then
            Exit Sub
        End If
        'disponibiliza a gravacao
        Me.CRTBAR1.CR_SetBotao(6, CR_TB_HABILITADO)
        Me.CRTBAR1.CR_SetBotao(7, CR_TB_HABILITADO)
    End Sub

    Private Sub txPeso_Change() Handles txPeso.Change
        If Me.lfLoading Or mModoConsulta Then
            Exit Sub
        End If
        'disponibiliza a gravacao
        Me.CRTBAR1.CR_SetBotao(6, CR_TB_HABILITADO)
        Me.CRTBAR1.CR_SetBotao(7, CR_TB_HABILITADO)
    End Sub

    ''' <summary>
    ''' Discards Enter, comma and full stop, so the weight cannot hold a decimal separator. Val and
    ''' the 1 to 100 check in SALVA handle the remaining input.
    ''' </summary>
    Private Sub txPeso_KeyPress(ByRef KeyAscii As Short) Handles txPeso.KeyPress
        '
        If KeyAscii = 13 Then
            KeyAscii = 0
        End If
        If KeyAscii = 44 Then
            KeyAscii = 0
        End If
        If KeyAscii = 46 Then
            KeyAscii = 0
        End If
    End Sub

    Private Sub txPontosGrau_Change() Handles txPontosGrau.Change
        If Me.lfLoading Or mModoConsulta Then
            Exit Sub
        End If
        'disponibiliza a gravacao
        Me.CRTBAR1.CR_SetBotao(6, CR_TB_HABILITADO)
        Me.CRTBAR1.CR_SetBotao(7, CR_TB_HABILITADO)
    End Sub

    ''' <summary>
    ''' Same key filter as txPeso_KeyPress, for the grade points.
    ''' </summary>
    Private Sub txPontosGrau_KeyPress(ByRef KeyAscii As Short) Handles txPontosGrau.KeyPress
        '
        If KeyAscii = 13 Then
            KeyAscii = 0
        End If
        If KeyAscii = 44 Then
            KeyAscii = 0
        End If
        If KeyAscii = 46 Then
            KeyAscii = 0
        End If
    End Sub

    ''' <summary>
    ''' Lays out the nine columns filled by sMontaGrid: group code, group name, factor code, factor
    ''' description, accepted gap, grade, weight, points and S/N exigible. Row 0 is the header. The
    ''' initial row count divides the height by 230, while sMontaGrid divides by 235.
    ''' </summary>
    Public Sub sGridEssenciais()
        With Me.GridEssenciais
            .Clear()
            .Cols = 9
            .Rows = .Height / 230
            '
            .set_FixedAlignment(0, 2)
            .set_FixedAlignment(1, 2)
            .set_FixedAlignment(2, 2)
            .set_FixedAlignment(3, 2)
            .set_FixedAlignment(4, 2)
            .set_FixedAlignment(5, 2)
            .set_FixedAlignment(6, 2)
            .set_FixedAlignment(7, 2)
            .set_FixedAlignment(8, 2)
            '
            .set_ColWidth(0, 950)
            .set_ColWidth(1, 2900)
            .set_ColWidth(2, 900)
            .set_ColWidth(3, 2900)
            .set_ColWidth(4, 950)
            .set_ColWidth(5, 500)
            .set_ColWidth(6, 500)
            .set_ColWidth(7, 700)
            .set_ColWidth(8, 550)
            '
            .Row = 0
            .Col = 0
            .Text = "#"
            .Col = 1
            .Text = "Grupo de Competências"
            .Col = 2
            .Text = "#"
            .Col = 3
            .Text = "Descrição Habilidade/Conhecimentos"
            .Col = 4
            .Text = "GAP Aceito"
            .Col = 5
            .Text = "Grau"
            .Col = 6
            .Text = "Peso"
            .Col = 7
            .Text = "Pontos"
            .Col = 8
            .Text = "Exige"
        End With
    End Sub

    ''' <summary>
    ''' Same layout as sGridEssenciais with a shorter heading for column 3. The columns must match,
    ''' because the click handlers read the same indices from both grids.
    ''' </summary>
    Public Sub sGridEspecificas()
        With Me.GridEspecificas
            .Clear()
            .Cols = 9
            .Rows = .Height / 230
            '
            .set_FixedAlignment(0, 2)
            .set_FixedAlignment(1, 2)
            .set_FixedAlignment(2, 2)
            .set_FixedAlignment(3, 2)
            .set_FixedAlignment(4, 2)
            .set_FixedAlignment(5, 2)
            .set_FixedAlignment(6, 2)
            .set_FixedAlignment(7, 2)
            .set_FixedAlignment(8, 2)
            '
            .set_ColWidth(0, 950)
            .set_ColWidth(1, 2900)
            .set_ColWidth(2, 900)
            .set_ColWidth(3, 2900)
            .set_ColWidth(4, 950)
            .set_ColWidth(5, 500)
            .set_ColWidth(6, 500)
            .set_ColWidth(7, 700)
            .set_ColWidth(8, 550)
            '
            .Row = 0
            .Col = 0
            .Text = "#"
            .Col = 1
            .Text = "Grupo de Competências"
            .Col = 2
            .Text = "#"
            .Col = 3
            .Text = "Descr. Habilidade/Conhec."
            .Col = 4
            .Text = "GAP Aceito"
            .Col = 5
            .Text = "Grau"
            .Col = 6
            .Text = "Peso"
            .Col = 7
            .Text = "Pontos"
            .Col = 8
            .Text = "Exige"
        End With
    End Sub

    ''' <summary>
    ''' Returns the factor name from CAD_FATOR for a group and factor, binding both codes as
    ''' parameters instead of placing them in the SQL text. No record, a null name or any error all
    ''' give an empty string, since Err_Software resumes into the cleanup that closes the recordset.
    ''' </summary>
    Function fGetDescrFator(ByVal pCodGrupo As String, ByVal pCdFator As String) As String
        ' retorna a descricao do fator
        ' entrada: codigo do grupo de fator
        Dim sSql As String
        Dim bdSet As ADODB.Recordset
        Dim sDenominacaoFator As String
        Dim oCmd As ADODB.Command
        '
        On Error GoTo Err_Software
        sSql = "SELECT * FROM CAD_FATOR "
        sDenominacaoFator = ""
        '
        fGetDescrFator = ""
        '
        sSql = sSql & " WHERE CodGrupoFator=?"
        sSql = sSql & " AND CodFator=?"
        oCmd = New ADODB.Command
        oCmd.ActiveConnection = HSIS.BDConexao
        oCmd.CommandText = sSql
        ' Appending an empty string turns a Nothing argument into an empty value before binding.
        oCmd.Parameters.Append(oCmd.CreateParameter("CodGrupoFator", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, pCodGrupo & ""))
        oCmd.Parameters.Append(oCmd.CreateParameter("CodFator", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, pCdFator & ""))
        bdSet = oCmd.Execute()
        ' Only the first matching record is read. An empty result leaves the function's initial
        ' empty string.
        If Not bdSet.EOF Then
            If Not IsDBNull(bdSet.Fields("DenominacaoFator").Value) Then
                sDenominacaoFator = bdSet.Fields("DenominacaoFator").Value
            End If
            fGetDescrFator = sDenominacaoFator & ""
        End If

TrataErro:
        '
        On Error Resume Next
        If bdSet IsNot Nothing AndAlso bdSet.State = ADODB.ObjectStateEnum.adStateOpen Then bdSet.Close()
        bdSet = Nothing
        '
        Exit Function

Err_Software:
        Resume TrataErro
    End Function

End Class
