''' <summary>
''' Prints a candidate classification report, either for all candidates or filtered by one job
''' position or one selective process. The three opCargo option buttons pick that scope, and
''' opCargo_Click enables the matching picklist button while clearing the other filter.
''' cmdPList_Click sets up the shared picklist PL1 for positions or processes, and PL1_Change stores
''' the chosen code and shows "code - name" in the text box. When the toolbar's IMPRIME button is
''' clicked, sImprime checks the selection, builds a selection formula from the stored codes and
''' runs the report through Report1, which Form_Load creates and sizes.
''' </summary>
Friend Class f77ListaClassifCandImp
    Inherits VBLibrary.VB6Form

    ''' <summary>
    ''' Form_Load replaces this instance with a new one before setting its preview dimensions.
    ''' </summary>
    Dim Report1 As New CRRelMgr80.CRGerenciadorRelatorios
    ''' <summary>
    ''' Holds only the picked code (Retorno1), while txCargo shows "code - name", so the report
    ''' filter reads this field and not the text box.
    ''' </summary>
    Dim sCodCargo As String = ""
    Dim sCodProcesso As String = ""

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub InitializeComponents()
        MyBase.ObjectIsInitializing = True
        InitializeComponent()
        cmdPlist = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6CommandButton)(New VBLibrary.VB6CommandButton() {cmdPlist_001, cmdPlist_000})
        opCargo = New VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)(New VBLibrary.VB6OptionButton() {opCargo_002, opCargo_001, opCargo_000})
        MyBase.ObjectIsInitializing = False
    End Sub

    ''' <summary>
    ''' Validation uses the text boxes but the filter uses sCodCargo and sCodProcesso. They stay in
    ''' step because opCargo_Click and PL1_Change always set or clear each pair together.
    ''' </summary>
    Private Sub sImprime()
        On Error GoTo tratar
        Dim SelectionFormula As String = ""

        ' An empty filter for the chosen scope stops before the cursor or report is touched, and
        ' focus moves to that scope's picklist button.
        If opCargo(1).Value = True Then
            If Trim(txCargo.Text) = "" Then
                Call CR77Lib.oErr.CR_Msg(24, 0 + 16, "Crítica")

                Call cmdPlist(0).SetFocus()
                Exit Sub
            End If
        End If
        If opCargo(2).Value = True Then
            If Trim(txCdProcesso.Text) = "" Then
                Call CR77Lib.oErr.CR_Msg(24, 0 + 16, "Crítica")

                Call cmdPlist(1).SetFocus()
                Exit Sub
            End If
        End If

        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

        Report1.SubreportToChange = ""

        Report1.LogOnServer(CR77Lib.CR_oRegConexao.FonteDados, CR77Lib.CR_oRegConexao.UserID, CR77Lib.CR_oRegConexao.UserPWD)

        ' Example: with company "E1" and process "P5" selected, the formula becomes
        ' "{MATRICULA_EXTERNA.mteCodEmpresa} = 'E1' AND {MATRICULA_EXTERNA.mteCandidato} = 1 and
        ' {RES_PROC_SELETIVO.PSLCODPROCSELETIVO} = 'P5'".
        SelectionFormula = "{MATRICULA_EXTERNA.mteCodEmpresa} = '" & CR77LibLogin.HSIS.CodEmpresa & "'"

        SelectionFormula = SelectionFormula & " AND {MATRICULA_EXTERNA.mteCandidato} = 1"

        If (opCargo(1).Value = True) Then
            SelectionFormula = SelectionFormula & " and {CES_CARGO.CodCargo} = '" & sCodCargo & "'"
        End If
        If (opCargo(2).Value = True) Then
            SelectionFormula = SelectionFormula & " and {RES_PROC_SELETIVO.PSLCODPROCSELETIVO} = '" & sCodProcesso & "'"
        End If

        Report1.SelectionFormula = SelectionFormula

        '' Parâmetros
        Report1.SetFormula("NomEmpr= '" & CR77LibLogin.HSIS.NomeEmpresa & "'", 0)

        ' TpRel in formula slot 1 tells the report which scope was printed: 1 for all, 2 for
        ' position, 3 for process. The final Else covers option 2.
        If opCargo(0).Value = True Then
            Report1.SetFormula("TpRel= 1", 1)
        Else
            If opCargo(1).Value = True Then
                Report1.SetFormula("TpRel= 2", 1)
            Else
                Report1.SetFormula("TpRel= 3", 1)
            End If
        End If


        Report1.ReportFileName = CR77Lib.CR_f76MontaNomeExterno("rslcla", False, 0)

        ' A False result is a failure reported by the report engine, shown with its own code and
        ' message. Runtime errors go to tratar instead.
        If Report1.Action(1) = False Then
            Call CR77Lib.oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, 0 + 16, "Impressão", 0)
        End If

' The success path and the error path both end here, so the hourglass set above is reset either
' way.
tratar2:
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

        Exit Sub

tratar:
        Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 0 + 16, "Impressão", 0)
        Resume tratar2
    End Sub


    ''' <summary>
    ''' PL1.Indice records which button opened the list, so PL1_Change knows which filter to fill.
    ''' The hourglass stays on until PL1_Change or PL1_TrapError resets it.
    ''' </summary>
    Private Sub cmdPList_Click(ByRef Index As Short)
        Dim sSql As String = ""

        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

        PL1.DBClasse = CR77LibLogin.HSIS.BDClasse
        CR77LibLogin.SetaConexao(PL1.DBConexao)
        PL1.Indice = Index

        Select Case Index
            Case 0
                With PL1
                    .Tipo = CRPLst80.crEnumTipoPickList.pltPadrao
                    .Titulo = "Cargos"
                    .Campo1 = "CodCargo"
                    .Campo2 = "Denominacao"
                    ' Quotes in the company code are doubled, and only positions with Habilitado=0
                    ' are listed.
                    .Sql = "CES_CARGO WHERE CodEmpresa='" & Replace(CR77Lib.P_EmpCargo, "'", "''") & "'" & " AND Habilitado=0"
                    ' When position codes are numeric, the code ordering casts to a number in each
                    ' database's own syntax, so "10" sorts after "9". Any other database falls
                    ' back to TO_NUMBER.
                    If CR77Lib.oModObj.CR_f76CodCargoNumerico = True Then
                        If CR77LibLogin.HSIS.BDClasse = CRDater80.crEnumBDs.srSQLServer Then
                            .SqlOrdCod = "ORDER BY Val(Codcargo) ASC"
                        ElseIf CR77LibLogin.HSIS.BDClasse = CRDater80.crEnumBDs.srOracle Then
                            .SqlOrdCod = "ORDER BY TO_NUMBER(Codcargo) ASC"
                            'RES00061 INICIO
                        ElseIf CR77LibLogin.HSIS.BDClasse = CRDater80.crEnumBDs.srMySQL _
                        Or CR77LibLogin.HSIS.BDClasse = CRDater80.crEnumBDs.srMariaDB _
                        Or CR77LibLogin.HSIS.BDClasse = CRDater80.crEnumBDs.srPostgreSQL _
                        Then
                            .SqlOrdCod = "ORDER BY Cast(Codcargo as int) ASC"
                        Else
                            .SqlOrdCod = "ORDER BY TO_NUMBER(Codcargo) ASC"
                            'RES00061 FIM
                        End If
                    Else
                        .SqlOrdCod = "ORDER BY Codcargo ASC"
                    End If
                    .SqlOrdAlfa = "ORDER BY Denominacao ASC"
                End With

            Case 1
                With PL1
                    .Tipo = CRPLst80.crEnumTipoPickList.pltPadrao
                    .Titulo = "Processos Seletivos"
                    .Campo1 = "pslCodProcSeletivo"
                    .Campo2 = "pslDenominacao"
                    .Campo3 = "pslDataInicio"
                    .Campo4 = "pslCodEmpresa"
                    .TituloCol3 = "Data Início"
                    .TituloCol4 = "Empresa"
                    ' The list is unrestricted unless CustomID is "CST0049" and the user level is
                    ' nonzero. In that case it is limited to processes whose company and branch
                    ' match a profile of the current user, whose name is uppercased and
                    ' quote-escaped.
                    If CR77LibLogin.HSIS.CustomID <> "CST0049" Or CR77LibLogin.HSIS.UsrNivel = 0 Then
                        .Sql = "RES_PROC_SELETIVO"
                    Else
                        sSql = "RES_PROC_SELETIVO, CST_SIS_PERFIL_FILIAL "
                        sSql = sSql & " WHERE pslCodEmpresa = CodEmpresa"
                        sSql = sSql & " AND pslNroFilial = NroFilial"
                        sSql = sSql & " AND CodPerfil IN"
                        sSql = sSql & " (SELECT CodPerfil FROM SIS_USUARIO_PERFIL"
                        sSql = sSql & " WHERE CodUsuario = '" & Replace(UCase(CR77LibLogin.HSIS.UsrNome), "'", "''") & "')"
                        .Sql = sSql
                    End If
                    .SqlOrdCod = "ORDER BY pslCodProcSeletivo ASC"
                    .SqlOrdAlfa = "ORDER BY pslDenominacao ASC"
                End With

        End Select
        PL1.Ativa()
    End Sub


    ''' <summary>
    ''' sImprime handles its own errors. This handler catches failures from other steps, such as the
    ''' unload.
    ''' </summary>
    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
        On Error GoTo tratar
        Select Case Button.Key
            Case "SAI"
                Call VBLibrary.VB6Methods.Unload6(Me)
            Case "IMPRIME"
                Call sImprime()
        End Select
        Exit Sub

tratar:
        Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 0 + 16, "Operação", 0)
        Exit Sub
    End Sub

    Private Sub Form_Load() Handles MyBase.Load
        Call CR77Lib.setaHelpContextID(Me)
        Me.Icon = CR77LibView.FMDI.Icon
        CRTBAR1.CR_MostraTitulo(CR77LibLogin.HSIS.MostraTituloTBar)
        CRTBAR1.CR_SetBarra("0000001")

        Me.Left = 100 : Me.Top = 100

        Report1 = New CRRelMgr80.CRGerenciadorRelatorios
        Call CR77LibRelats.CR_s77SetRPreviewDim(Report1, Me.Caption)
        ' Selecting option 2 makes the process filter the default scope when the form opens.
        opCargo(2).Value = True
    End Sub

    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
        On Error Resume Next
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
    End Sub


    ''' <summary>
    ''' Index is not used; the branch is chosen by reading each button's Value. Each branch clears
    ''' the filter that is not in use, so an old code cannot reach sImprime's selection formula.
    ''' </summary>
    Private Sub opCargo_Click(ByRef Index As Short)

        If opCargo.Item(0).Value = True Then
            txCargo.Text = ""
            sCodCargo = ""
            cmdPlist.Item(0).Enabled = False
            txCdProcesso.Text = ""
            sCodProcesso = ""
            cmdPlist.Item(1).Enabled = False
        Else
            If opCargo.Item(1).Value = True Then
                cmdPlist.Item(0).Enabled = True
                txCdProcesso.Text = ""
                sCodProcesso = ""
                cmdPlist.Item(1).Enabled = False
            Else
                If opCargo.Item(2).Value = True Then
                    txCargo.Text = ""
                    sCodCargo = ""
                    cmdPlist.Item(0).Enabled = False
                    cmdPlist.Item(1).Enabled = True
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Status False means no item was returned, so the stored codes are left as they were and only
    ''' the cursor is reset.
    ''' </summary>
    Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change
        If Status = False Then
            MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
            Exit Sub
        End If

        Select Case Indice
            Case 0
                sCodCargo = PL1.Retorno1
                txCargo.Text = PL1.Retorno1 & " - " & PL1.Retorno2
            Case 1
                sCodProcesso = PL1.Retorno1
                txCdProcesso.Text = PL1.Retorno1 & " - " & PL1.Retorno2
        End Select

        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
    End Sub


    ''' <summary>
    ''' The cursor is reset here because cmdPList_Click left it as an hourglass.
    ''' </summary>
    Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError
        Call CR77Lib.oErr.CR_TrataErros(CodErro, Descricao, 0 + 16, "Picklist")
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
    End Sub
End Class
