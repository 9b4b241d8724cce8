Option Strict Off
Option Explicit On

Partial Friend Class sExmPess
	Inherits VBLibrary.VB6Form

	Private lfLoading As Short 'Usada para indicar se o form esta sendo carregado

    Private llCodPessoa As Integer

    Private oExMedAdm As New ZenbeTra.oExMedAdm
    Private oExmMed As New oExmMedicoPC
    Private lsUsrPrivInd As String = ""
    Private oPreCadAdm As New ZenbeTra.oPreCadAdm

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        InitializeComponents()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub InitializeComponents()
        MyBase.ObjectIsInitializing = True
        InitializeComponent()
        MyBase.ObjectIsInitializing = False
    End Sub

    Private Sub cbFilial_GotFocus()
        ' Acts only when lfLoading is not -1, and Form_Load leaves it at 0.
        If lfLoading <> -1 Then
            'UPGRADE_WARNING: Propriedade do Enabled do(s) controle(s) agora tem uma interpretação diferente. Clique aqui para obter mais informações: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="3EFFF029-3D84-46D3-BBCA-357AB16EDD87"'
            cmdInclui.Enabled = False
            'UPGRADE_WARNING: Propriedade do Enabled do(s) controle(s) agora tem uma interpretação diferente. Clique aqui para obter mais informações: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="3EFFF029-3D84-46D3-BBCA-357AB16EDD87"'
            cmdExclui.Enabled = False
            'UPGRADE_WARNING: Propriedade do Enabled do(s) controle(s) agora tem uma interpretação diferente. Clique aqui para obter mais informações: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="3EFFF029-3D84-46D3-BBCA-357AB16EDD87"'
            cmdCancel.Enabled = False
            With grCot
                .Rows = 1
                ' Rows = 1 drops every data row and keeps the header. The second assignment adds
                ' blank rows to fill the visible height, so a Height of 2175 gives CInt(9.26) = 9
                ' rows.
                .Rows = CInt(.Height / 235)
            End With
            'UPGRADE_WARNING: Propriedade do Enabled do(s) controle(s) agora tem uma interpretação diferente. Clique aqui para obter mais informações: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="3EFFF029-3D84-46D3-BBCA-357AB16EDD87"'
            grCot.Enabled = False
            txExibeNome.Text = ""
        End If
    End Sub

    Private Sub cbTpPess_GotFocus()
        If lfLoading <> -1 Then
            'UPGRADE_WARNING: Propriedade do Enabled do(s) controle(s) agora tem uma interpretação diferente. Clique aqui para obter mais informações: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="3EFFF029-3D84-46D3-BBCA-357AB16EDD87"'
            cmdInclui.Enabled = False
            'UPGRADE_WARNING: Propriedade do Enabled do(s) controle(s) agora tem uma interpretação diferente. Clique aqui para obter mais informações: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="3EFFF029-3D84-46D3-BBCA-357AB16EDD87"'
            cmdExclui.Enabled = False
            'UPGRADE_WARNING: Propriedade do Enabled do(s) controle(s) agora tem uma interpretação diferente. Clique aqui para obter mais informações: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="3EFFF029-3D84-46D3-BBCA-357AB16EDD87"'
            cmdCancel.Enabled = False
            With grCot
                .Rows = 1
                .Rows = CInt(.Height / 235)
            End With
            'UPGRADE_WARNING: Propriedade do Enabled do(s) controle(s) agora tem uma interpretação diferente. Clique aqui para obter mais informações: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="3EFFF029-3D84-46D3-BBCA-357AB16EDD87"'
            grCot.Enabled = False
            txExibeNome.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Returns to the no-row-selected state, where only Inclui is enabled.
    ''' </summary>
    Private Sub cmdCancel_Click() Handles cmdCancel.Click
        'UPGRADE_WARNING: Propriedade do Enabled do(s) controle(s) agora tem uma interpretação diferente. Clique aqui para obter mais informações: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="3EFFF029-3D84-46D3-BBCA-357AB16EDD87"'
        cmdExclui.Enabled = False
        'UPGRADE_WARNING: Propriedade do Enabled do(s) controle(s) agora tem uma interpretação diferente. Clique aqui para obter mais informações: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="3EFFF029-3D84-46D3-BBCA-357AB16EDD87"'
        cmdCancel.Enabled = False
        'UPGRADE_WARNING: Propriedade do Enabled do(s) controle(s) agora tem uma interpretação diferente. Clique aqui para obter mais informações: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="3EFFF029-3D84-46D3-BBCA-357AB16EDD87"'
        cmdInclui.Enabled = True

    End Sub
    Private Sub cmdExclui_Click() Handles cmdExclui.Click
        ' A denied privilege leaves the buttons untouched.
        If CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crPrivExclusao, 0) = False Then
            Exit Sub
        End If
        'UPGRADE_WARNING: Propriedade do Enabled do(s) controle(s) agora tem uma interpretação diferente. Clique aqui para obter mais informações: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="3EFFF029-3D84-46D3-BBCA-357AB16EDD87"'
        cmdExclui.Enabled = False
        'UPGRADE_WARNING: Propriedade do Enabled do(s) controle(s) agora tem uma interpretação diferente. Clique aqui para obter mais informações: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="3EFFF029-3D84-46D3-BBCA-357AB16EDD87"'
        cmdCancel.Enabled = False
        'UPGRADE_WARNING: Propriedade do Enabled do(s) controle(s) agora tem uma interpretação diferente. Clique aqui para obter mais informações: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="3EFFF029-3D84-46D3-BBCA-357AB16EDD87"'
        cmdInclui.Enabled = True
        ' The buttons were reset before this question, so answering No still leaves Exclui
        ' disabled and Inclui enabled.
        If oErr.CR_Msg(12, 292, "Exclusão") = MsgBoxResult.Yes Then
            ' From here errors are reported with a message, and the pointer is still restored at
            ' the end.
            On Error GoTo TrataErro
            Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
            With grCot
                ' The delete key is the pre-registration code plus the exam code and date of the
                ' selected row, read from columns 0 and 2.
                .Col = 0
                P_epaCodStr1 = .Text
                .Col = 2
                P_epaData = .Text
            End With
            With oExMedAdm
                .CodPreCad = ZenbeTra.P_CodPreCad
                .DataExame = CStr(P_epaData)
                .CodExameMedico = P_epaCodStr1
                .Exclui(0)
                If .Retorno = 0 Then
                    sMostraGrid()
                End If

            End With
            Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        End If
        Exit Sub

TrataErro:
        oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Exclusão")
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
    End Sub

    Private Sub cmdImprime_Click() Handles cmdImprime.Click
        'UPGRADE_WARNING: Carregando um novo formulário. Clique aqui para obter mais informações: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="804243DF-A3BC-417B-BBAB-8D67C272A401"'
        s_ImpASO.Show(0, Nothing)
    End Sub
    Private Sub cmdInclui_Click() Handles cmdInclui.Click

        If CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crPrivInclusao, 0) = False Then
            Exit Sub
        End If

        'Seta o modo de operação para inclusão
        P_ModoOperacao = 1

        'Format the screen to input state
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        'UPGRADE_WARNING: Carregando um novo formulário. Clique aqui para obter mais informações: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="804243DF-A3BC-417B-BBAB-8D67C272A401"'
        sEdExmPess.Show(1, Nothing)
        ' Show(1) is modal and returns when the editor closes. DoEvents and Refresh repaint this
        ' form before the database work starts.
        VBLibrary.VB6Methods.DoEvents6()
        Me.Refresh()

        ' Only a nonzero P_CodRetorno leads to a save. The saved fields come from the P_epa module
        ' variables.
        If P_CodRetorno <> 0 Then
            On Error GoTo TrataErro
            With oExMedAdm

                .CodPreCad = ZenbeTra.P_CodPreCad
                .DataExame = CStr(P_epaData)
                .CodExameMedico = P_epaCodStr1
                .Parecer = P_epaCodStr2
                .Observacao = P_epaCmpStr2
                .BuscaChave()
                .Salva(1)
                ' Inclusion and editing share this path. Salva(1) is tried first, and Salva(0) is
                ' called with the same fields only when it returns 15. The grid reloads only when
                ' the final Retorno is 0.
                If .Retorno = 15 Then
                    .Salva(0)
                End If
                If .Retorno = 0 Then
                    sMostraGrid()
                End If
            End With
        End If
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub

TrataErro:
        oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Atualização")
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

    End Sub

    Private Sub cmdMostra_Click() Handles cmdMostra.Click
        Dim liCodMsg As Short
        Dim liTipoMsg As Short
        Dim lsNomeMsg As String
        ' Both checks show the same message. The second branch swaps the variable names but still
        ' passes 13 and 64 in the same order.
        If VBLibrary.VB6Methods.IsNumeric6(Trim(txNroMatric.Text)) = False Then

            liTipoMsg = 13
            liCodMsg = 64
            lsNomeMsg = "Crítica"
            oErr.CR_Msg(liTipoMsg, liCodMsg, lsNomeMsg)
            txNroMatric.SetFocus()
        ElseIf Val(txNroMatric.Text) = 0 Then
            liCodMsg = 13
            liTipoMsg = 64
            lsNomeMsg = "Crítica"
            oErr.CR_Msg(liCodMsg, liTipoMsg, lsNomeMsg)
            txNroMatric.SetFocus()

        Else
            On Error GoTo TrataErro
            Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
            With oExMedAdm
                ' Reads the module variable, not the text box. KeyPress, LostFocus and PL1_Change
                ' set it from txNroMatric before this runs.
                .CodPreCad = ZenbeTra.P_CodPreCad
                .MontaSet()
            End With


            With oPreCadAdm
                .CodPreCad = ZenbeTra.P_CodPreCad
                .TotalSet = False
                .MontaSet()
                ' With no pre-registration found, the name is cleared and the method leaves before
                ' Inclui is enabled and before the grid is refilled.
                If .Retorno <> 0 Then
                    liCodMsg = 45
                    liTipoMsg = 16
                    lsNomeMsg = "Crítica"
                    oErr.CR_Msg(liCodMsg, liTipoMsg, lsNomeMsg)
                    txExibeNome.Text = ""
                    txNroMatric.SetFocus()
                    Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
                    Exit Sub
                End If
                txExibeNome.Text = .NomeExtenso
            End With

            'UPGRADE_WARNING: Propriedade do Enabled do(s) controle(s) agora tem uma interpretação diferente. Clique aqui para obter mais informações: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="3EFFF029-3D84-46D3-BBCA-357AB16EDD87"'
            cmdInclui.Enabled = True
            sMostraGrid()
            'UPGRADE_WARNING: Propriedade do Enabled do(s) controle(s) agora tem uma interpretação diferente. Clique aqui para obter mais informações: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="3EFFF029-3D84-46D3-BBCA-357AB16EDD87"'
            grCot.Enabled = True

            Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
            Exit Sub

TrataErro:
            oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Busca")
            Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        End If

    End Sub
    Private Sub cmdOK_Click() Handles cmdOK.Click
        VBLibrary.VB6Methods.Unload6(Me)
    End Sub

    Private Sub cmdPList_Click() Handles cmdPlist.Click
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        'setando propriedades de picklist

        PL1.DBClasse = HSIS.BDClasse
        SetaConexao(PL1.DBConexao)

        PL1.Tipo = CRPLst80.crEnumTipoPickList.crEnumtipoPickListNormal
        PL1.Campo1 = "prcCodPreCad"
        PL1.Campo2 = "prcNomeExtenso"

        ' Sql holds only the table name, and ordering comes from SqlOrdCod and SqlOrdAlfa.
        PL1.Sql = "PRE_CADASTRO_ADM"
        PL1.Titulo = "Pré-Cadastro"

        PL1.SqlOrdCod = "ORDER BY prcCodPreCad ASC"
        PL1.SqlOrdAlfa = "ORDER BY prcNomeExtenso ASC"
        'disparando picklist
        PL1.Ativa()

    End Sub
    ''' <summary>
    ''' Clears the grid rows and disables the buttons like txNroMatric_GotFocus, but leaves the grid
    ''' enabled and the name shown.
    ''' </summary>
    Private Sub cmdPList_GotFocus() Handles cmdPlist.GotFocus
        'UPGRADE_WARNING: Propriedade do Enabled do(s) controle(s) agora tem uma interpretação diferente. Clique aqui para obter mais informações: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="3EFFF029-3D84-46D3-BBCA-357AB16EDD87"'
        cmdInclui.Enabled = False
        'UPGRADE_WARNING: Propriedade do Enabled do(s) controle(s) agora tem uma interpretação diferente. Clique aqui para obter mais informações: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="3EFFF029-3D84-46D3-BBCA-357AB16EDD87"'
        cmdExclui.Enabled = False
        'UPGRADE_WARNING: Propriedade do Enabled do(s) controle(s) agora tem uma interpretação diferente. Clique aqui para obter mais informações: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="3EFFF029-3D84-46D3-BBCA-357AB16EDD87"'
        cmdCancel.Enabled = False
        With grCot
            .Rows = 1
            .Rows = CInt(.Height / 235)
        End With

    End Sub

    Private Sub Form_Load() Handles MyBase.Load
        setaHelpContextID(Me)
        Me.Icon = FMDI.Icon
        ' From here failures in connection setup and grid layout are skipped without a message.
        On Error Resume Next
        ' P_CodPreCad lives in the ZenbeTra module, so it is cleared here to start without a value
        ' left by earlier use.
        P_CodPreCad = 0
        'configurando manager de bd

        SetaConexao(oExMedAdm.BD)
        oExMedAdm.TipoBanco = HSIS.BDClasse

        SetaConexao(oExmMed.BD)
        oExmMed.TipoBanco = HSIS.BDClasse

        SetaConexao(oPreCadAdm.BD)
        oPreCadAdm.TipoBanco = HSIS.BDClasse


        Me.Left = 45
        Me.Top = 45

        ' Five columns, filled by sMostraGrid in this order: exam code, exam name, date, verdict
        ' code, verdict description.
        grCot.Cols = 5
        ' Load divides by 230 while the resets elsewhere divide by 235, so the row count at load
        ' can differ from the count after a reset.
        grCot.Rows = CInt(grCot.Height / 230)

        grCot.set_FixedAlignment(0, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom)
        grCot.set_FixedAlignment(1, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom)
        grCot.set_FixedAlignment(2, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom)
        grCot.set_FixedAlignment(3, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom)
        grCot.set_FixedAlignment(4, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom)

        grCot.set_ColWidth(0, 750)
        grCot.set_ColWidth(1, 3125)
        grCot.set_ColWidth(2, 1250)
        grCot.set_ColWidth(3, 875)
        grCot.set_ColWidth(4, 2500)

        grCot.Row = 0
        grCot.Col = 0
        grCot.Text = "Código"
        grCot.Col = 1
        grCot.Text = "Denominação"
        grCot.Col = 2
        grCot.Text = "Data"
        grCot.Col = 3
        grCot.Text = "Parecer"
        grCot.Col = 4
        grCot.Text = "Denominação"
        ' Ends at 0, so the lfLoading <> -1 tests in the GotFocus handlers pass after load.
        lfLoading = -1
        lfLoading = 0
    End Sub
    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
        On Error Resume Next
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
    End Sub
    Private Sub grCot_Click() Handles grCot.Click
        grCot.Col = 0
        ' An empty code cell marks one of the blank filler rows, and that click is treated as a
        ' cancel.
        If Trim(grCot.Text) = "" Then
            cmdCancel_Click()
        Else
            'UPGRADE_WARNING: Propriedade do Enabled do(s) controle(s) agora tem uma interpretação diferente. Clique aqui para obter mais informações: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="3EFFF029-3D84-46D3-BBCA-357AB16EDD87"'
            cmdExclui.Enabled = True
            'UPGRADE_WARNING: Propriedade do Enabled do(s) controle(s) agora tem uma interpretação diferente. Clique aqui para obter mais informações: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="3EFFF029-3D84-46D3-BBCA-357AB16EDD87"'
            cmdInclui.Enabled = False
            'UPGRADE_WARNING: Propriedade do Enabled do(s) controle(s) agora tem uma interpretação diferente. Clique aqui para obter mais informações: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="3EFFF029-3D84-46D3-BBCA-357AB16EDD87"'
            cmdCancel.Enabled = True
            P_epaCodStr1 = grCot.Text
            grCot.Col = 2
            P_epaData = grCot.Text

            With oExMedAdm
                .CodPreCad = ZenbeTra.P_CodPreCad
                .DataExame = CStr(P_epaData)
                .CodExameMedico = P_epaCodStr1

                ' The observation is fetched again by key because the grid has no column for it.
                txObserv.Text = .GetObserv()
            End With

            ' With Col 0 and ColSel on the last column, the whole row shows as selected.
            grCot.Col = 0
            grCot.ColSel = grCot.Cols - 1
        End If

    End Sub
    Private Sub grCot_DblClick() Handles grCot.DblClick
        ' Column 0 stays current through the privilege check, so .Text below reads the exam code.
        grCot.Col = 0
        If Trim(grCot.Text) = "" Then
            Exit Sub
        End If

        ' Editing asks for the inclusion privilege, the same one cmdInclui_Click checks.
        If CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crPrivInclusao, 0) = False Then
            Exit Sub
        End If

        'UPGRADE_WARNING: Propriedade do Enabled do(s) controle(s) agora tem uma interpretação diferente. Clique aqui para obter mais informações: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="3EFFF029-3D84-46D3-BBCA-357AB16EDD87"'
        cmdExclui.Enabled = False
        'UPGRADE_WARNING: Propriedade do Enabled do(s) controle(s) agora tem uma interpretação diferente. Clique aqui para obter mais informações: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="3EFFF029-3D84-46D3-BBCA-357AB16EDD87"'
        cmdInclui.Enabled = True
        'UPGRADE_WARNING: Propriedade do Enabled do(s) controle(s) agora tem uma interpretação diferente. Clique aqui para obter mais informações: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="3EFFF029-3D84-46D3-BBCA-357AB16EDD87"'
        cmdCancel.Enabled = False
        On Error GoTo TrataErro
        With grCot
            P_epaCodStr1 = .Text
            .Col = 1
            P_epaDenominacao = .Text
            .Col = 2
            P_epaData = .Text
            .Col = 3
            P_epaCodStr2 = .Text
            .Col = 4
            P_epaCmpStr1 = .Text
        End With
        With oExMedAdm
            .CodPreCad = ZenbeTra.P_CodPreCad
            .DataExame = CStr(P_epaData)
            .CodExameMedico = P_epaCodStr1

            ' P_epaCmpStr2 is later saved as Observacao, so it starts with the stored text.
            P_epaCmpStr2 = .GetObserv()
        End With

        ' Set to 0 here and to 1 in cmdInclui_Click, always before sEdExmPess opens.
        P_ModoOperacao = 0

        'Format the screen to input state
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        'UPGRADE_WARNING: Carregando um novo formulário. Clique aqui para obter mais informações: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="804243DF-A3BC-417B-BBAB-8D67C272A401"'
        sEdExmPess.Show(1, Nothing)
        VBLibrary.VB6Methods.DoEvents6()
        Me.Refresh()

        If P_CodRetorno <> 0 Then
            With oExMedAdm
                .CodPreCad = ZenbeTra.P_CodPreCad
                .DataExame = CStr(P_epaData)
                .CodExameMedico = P_epaCodStr1
                .Parecer = P_epaCodStr2
                .Observacao = P_epaCmpStr2
                .BuscaChave()
                .Salva(1)
                ' Same two-step save as in cmdInclui_Click: Salva(1) first, then Salva(0) when it
                ' returns 15.
                If .Retorno = 15 Then
                    .Salva(0)
                End If
                If .Retorno = 0 Then
                    sMostraGrid()
                End If
            End With
        End If
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub

TrataErro:
        oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Atualização")
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

    End Sub
    Private Sub sMostraGrid()
        On Error GoTo TrataErro
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        With grCot
            .Rows = 1
            .Rows = CInt(.Height / 235)
        End With
        txObserv.Text = ""

        With oExMedAdm
            .CodPreCad = ZenbeTra.P_CodPreCad
            .MontaSet()
            ' With no exams found, the grid keeps only the blank rows from the reset above.
            If .Retorno <> 0 Then
                Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
                Exit Sub
            End If
        End With
        Dim i As Short
        i = 1
        ' Row 0 is the header, so filling starts at row 1 with the record MontaSet already
        ' positioned. LeProximo ends the loop on any nonzero Retorno.
        Do
            grCot.Row = i
            grCot.Col = 0
            grCot.set_ColAlignment(0, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom)
            'UPGRADE_WARNING: Não foi possível resolver a propriedade padrão do objeto oExMedAdm.CodExameMedico. Clique aqui para obter mais informações: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
            grCot.Text = oExMedAdm.CodExameMedico
            grCot.Col = 1
            grCot.set_ColAlignment(1, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftTop)

            ' A failed lookup of the exam name leaves the cell blank instead of stopping the fill.
            With oExmMed
                .CodEmpresa = P_EmpExMed
                .CodExameMedico = oExMedAdm.CodExameMedico
                .TotalSet = False
                .MontaSet()
                If .Retorno <> 0 Then
                    grCot.Text = ""
                Else
                    grCot.Text = .Denominacao
                End If
            End With

            grCot.Col = 2
            grCot.set_ColAlignment(2, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom)
            'UPGRADE_WARNING: Não foi possível resolver a propriedade padrão do objeto oExMedAdm.DataExame. Clique aqui para obter mais informações: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
            grCot.Text = VBLibrary.VB6Methods.Format6(oExMedAdm.DataExame, "dd/mm/yyyy", 0, 0)
            grCot.Col = 3
            grCot.set_ColAlignment(3, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom)
            'UPGRADE_WARNING: Não foi possível resolver a propriedade padrão do objeto oExMedAdm.Parecer. Clique aqui para obter mais informações: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
            grCot.Text = oExMedAdm.Parecer
            grCot.Col = 4
            grCot.set_ColAlignment(4, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftTop)
            'UPGRADE_WARNING: Não foi possível resolver a propriedade padrão do objeto oExMedAdm.Parecer. Clique aqui para obter mais informações: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
            If IsDBNull(oExMedAdm.Parecer) = False Then
                'UPGRADE_WARNING: Não foi possível resolver a propriedade padrão do objeto oExMedAdm.Parecer. Clique aqui para obter mais informações: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
                grCot.Text = oModObj.CR_fGetDescrCarac("PARECMED", VBLibrary.VB6SpecialMethods.ByVal6(oExMedAdm.Parecer))
            Else
                grCot.Text = ""
            End If

            ' Overwritten on each row, so the box ends with the last record's observation.
            txObserv.Text = oExMedAdm.Observacao
            i = i + 1
            ' Keeps one spare row past the last filled one. With 9 rows (indexes 0 to 8), filling
            ' row 8 makes i 9, so Rows becomes 10 before the next record is read.
            If i > grCot.Rows - 1 Then
                grCot.Rows = i + 1
            End If
            With oExMedAdm
                .LeProximo()
                If .Retorno <> 0 Then
                    Exit Do
                End If
            End With
        Loop
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub

TrataErro:
        ' A return of 5 resumes at the statement after the one that failed, so one bad cell does
        ' not stop the fill. Any other value abandons the remaining records.
        If oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Exibição da Tela") = 5 Then
            Resume Next
        End If
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
    End Sub
    Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change
        If Status Then
            txNroMatric.Text = PL1.Retorno1
            ' cmdMostra_Click reads P_CodPreCad rather than the box, so it is set before the call.
            ZenbeTra.P_CodPreCad = Val(txNroMatric.Text)
            cmdMostra_Click()
        End If
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
    End Sub
    Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError
        oErr.CR_TrataErros(CodErro, Descricao, 16, "Picklist")
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
    End Sub
    ''' <summary>
    ''' Typing a new number discards the previous result. Buttons and grid stay disabled until
    ''' Mostra finds the person.
    ''' </summary>
    Private Sub txNroMatric_GotFocus() Handles txNroMatric.GotFocus
        'UPGRADE_WARNING: Propriedade do Enabled do(s) controle(s) agora tem uma interpretação diferente. Clique aqui para obter mais informações: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="3EFFF029-3D84-46D3-BBCA-357AB16EDD87"'
        cmdInclui.Enabled = False
        'UPGRADE_WARNING: Propriedade do Enabled do(s) controle(s) agora tem uma interpretação diferente. Clique aqui para obter mais informações: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="3EFFF029-3D84-46D3-BBCA-357AB16EDD87"'
        cmdExclui.Enabled = False
        'UPGRADE_WARNING: Propriedade do Enabled do(s) controle(s) agora tem uma interpretação diferente. Clique aqui para obter mais informações: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="3EFFF029-3D84-46D3-BBCA-357AB16EDD87"'
        cmdCancel.Enabled = False
        With grCot
            .Rows = 1
            .Rows = CInt(.Height / 235)
        End With
        'UPGRADE_WARNING: Propriedade do Enabled do(s) controle(s) agora tem uma interpretação diferente. Clique aqui para obter mais informações: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="3EFFF029-3D84-46D3-BBCA-357AB16EDD87"'
        grCot.Enabled = False
        txExibeNome.Text = ""
    End Sub
    Private Sub txNroMatric_KeyPress(ByRef KeyAscii As Short) Handles txNroMatric.KeyPress
        If KeyAscii = 13 Then
            ' Enter does not move focus, so LostFocus has not updated P_CodPreCad yet. It is set
            ' here first.
            ZenbeTra.P_CodPreCad = Val(txNroMatric.Text)
            cmdMostra_Click()
        End If
    End Sub
    Private Sub txNroMatric_LostFocus() Handles txNroMatric.LostFocus
        ' Keeps P_CodPreCad in step with the typed value, so clicking Mostra, which takes focus
        ' from this box, searches that number. Val stops at the first non-numeric character, so
        ' "12a" gives 12.
        ZenbeTra.P_CodPreCad = Val(txNroMatric.Text)
    End Sub
End Class
