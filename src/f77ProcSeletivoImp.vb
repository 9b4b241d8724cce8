' Lets the user pick companies, branches, workplaces, positions, selection processes, candidate
' statuses, requesters and responsible consultants in checked lists, plus opening and closing date
' ranges, and prints the selection-process report from those choices. Form_Load fills the company
' and status lists and then runs lstDados_Click(0), which reloads every visible list that depends
' on the company selection through sCarregaDados and sListaFilial. The display text of the list
' entries carries the data: each loader writes codes at fixed positions, between hyphens or inside
' parentheses, and sImprime parses those same positions back into a record selection formula. Tab
' visibility set in Form_Load, together with the customer ID, decides both which lists are loaded
' and which filters are added.
Imports VBLibrary

Partial Class f77ProcSeletivoImp
    Inherits VB6Form

    ''' <summary>
    ''' Report manager that receives the logon, selection formula, formulas and report file name in
    ''' sImprime; Form_Load replaces this instance with a fresh one before any print can run.
    ''' </summary>
    Dim Report1 As New CRRelMgr80.CRGerenciadorRelatorios
    Dim vtDtInicVigencia() As Object
    Dim vtDtFimVigencia() As Object
    Dim vtCaracFolha() As Short
    Dim vtTpFol() As Short
    Dim vtCodFolha() As String
    ''' <summary>
    ''' True while Form_Load fills the controls, so cbSituacao_Click does not reload the process
    ''' list while the status combo is being populated and positioned.
    ''' </summary>
    Dim lfLoading As Boolean
    ''' <summary>
    ''' Comma-separated list of quoted company codes, rebuilt from the company list by each loader
    ''' that needs it (processes, requesters, consultants, branches); it holds whatever the last
    ''' loader built.
    ''' </summary>
    Dim EmpSel As String = ""

    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        InitializeComponents()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub InitializeComponents()
        MyBase.ObjectIsInitializing = True
        InitializeComponent()
        fraIntervaloDatas = New VB6ControlArray(Of VB6Frame)(New VB6Frame() {fraIntervaloDatas_001, fraIntervaloDatas_000})
        mskDataFim = New VB6ControlArray(Of VB6MaskEdBox)(New VB6MaskEdBox() {mskDataFim_001, mskDataFim_000})
        mskDataIni = New VB6ControlArray(Of VB6MaskEdBox)(New VB6MaskEdBox() {mskDataIni_001, mskDataIni_000})
        lblDataIni = New VB6ControlArray(Of VB6Label)(New VB6Label() {lblDataIni_001, lblDataIni_000})
        lblDataFim = New VB6ControlArray(Of VB6Label)(New VB6Label() {lblDataFim_001, lblDataFim_000})
        lstDados = New VB6ControlArray(Of VB6CheckedListBox)(New VB6CheckedListBox() {lstDados_009, lstDados_008, lstDados_007, lstDados_003, lstDados_004, lstDados_005, lstDados_006, lstDados_000, lstDados_002, lstDados_001})
        cmdTodSel = New VB6ControlArray(Of VB6CommandButton)(New VB6CommandButton() {cmdTodSel_009, cmdTodSel_008, cmdTodSel_007, cmdTodSel_003, cmdTodSel_004, cmdTodSel_005, cmdTodSel_006, cmdTodSel_002, cmdTodSel_001, cmdTodSel_000})
        cmdTodDes = New VB6ControlArray(Of VB6CommandButton)(New VB6CommandButton() {cmdTodDes_009, cmdTodDes_008, cmdTodDes_007, cmdTodDes_003, cmdTodDes_004, cmdTodDes_005, cmdTodDes_006, cmdTodDes_002, cmdTodDes_001, cmdTodDes_000})
        lblDados = New VB6ControlArray(Of VB6Label)(New VB6Label() {lblDados_009, lblDados_008, lblDados_007, lblDados_003, lblDados_004, lblDados_005, lblDados_006, lblDados_002, lblDados_000, lblDados_001})
        MyBase.ObjectIsInitializing = False
    End Sub

    ''' <summary>
    ''' Changing the status filter reloads the selection-process list, but only after loading has
    ''' finished and only when that tab is shown.
    ''' </summary>
    Private Sub cbSituacao_Click() Handles cbSituacao.Click
        If Not lfLoading Then
            If SSTab1.TabVisible(6) Then
                sCarregaDados(6)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The select-all and clear-all buttons each act on the checked list with the same
    ''' control-array index.
    ''' </summary>
    Private Sub cmdTodSel_Click(ByRef Index As Short)
        sMarcaDesmarcaTodos(lstDados(Index), True)
    End Sub

    Private Sub cmdTodDes_Click(ByRef Index As Short)
        sMarcaDesmarcaTodos(lstDados(Index), False)
    End Sub

    ''' <summary>
    ''' Toolbar dispatch: "SAI" closes the form and "IMPRIME" validates the choices and prints;
    ''' other keys are ignored.
    ''' </summary>
    Private Sub CRTBAR1_Clicado(ByVal Button As VB6Button) Handles CRTBAR1.Clicado
        Select Case Button.Key
            Case "SAI"
                VB6Methods.Unload6(Me)
            Case "IMPRIME"
                sImprime()
        End Select
    End Sub

    Private Sub Form_Load() Handles MyBase.Load
        ' Help context and icon come from the shared library and the MDI parent, and the form is
        ' placed at a fixed position.
        Call CR77Lib.setaHelpContextID(Me)
        Me.Icon = CType(CR77LibView.FMDI, VB6Form).Icon
        Me.Top = 100
        Me.Left = 500

        '  Carrega o estado do Toolbar
        CRTBAR1.CR_MostraTitulo(CR77LibLogin.HSIS.MostraTituloTBar)
        CRTBAR1.CR_SetBarra("0000001")

        Report1 = New CRRelMgr80.CRGerenciadorRelatorios

        ' With this condition the grouping checkbox stays visible only when the customer ID is
        ' "CST0203"; sImprime reads it only on the path for customers other than "CST0027".
        If CR77LibLogin.HSIS.CustomID = "CST0027" Or CR77LibLogin.HSIS.CustomID <> "CST0203" Then
            chkAgrupaProcessosResp.Visible = False
        End If

        ' The pre-admitted checkbox is offered only to customers "CST0027" and "CST0203"; when it
        ' is checked, sImprime requires an approved admission date on the candidate.
        If CR77LibLogin.HSIS.CustomID = "CST0027" _
        Or CR77LibLogin.HSIS.CustomID = "CST0203" Then
            chkCandPreAdm.Visible = True
        Else
            chkCandPreAdm.Visible = False
        End If

        ' Raised before the combo items are added, so any Click fired while the combo is filled or
        ' positioned is ignored; it is cleared only at the end of Form_Load.
        lfLoading = True
        cbSituacao.AddItem("Todos", -1)
        cbSituacao.AddItem("Em aberto", -1)
        cbSituacao.AddItem("Encerrado", -1)
        cbSituacao.AddItem("Suspenso", -1)
        cbSituacao.AddItem("Cancelado", -1)

        cbSituacao.ListIndex = 0

        ' Tab visibility set here drives everything else: loaders run only for visible tabs and
        ' sImprime adds a filter only for visible tabs, so hidden tabs 3, 4, 10 and 11 never
        ' contribute.
        SSTab1.Tab = 0
        SSTab1.TabVisible(0) = True ' Empresa
        SSTab1.TabVisible(1) = True ' Filial
        SSTab1.TabVisible(2) = True ' Lotação
        SSTab1.TabVisible(3) = False ' GPS
        SSTab1.TabVisible(4) = False
        SSTab1.TabVisible(5) = True ' Cargo
        SSTab1.TabVisible(6) = True ' Processo Seletivo
        SSTab1.TabVisible(7) = True ' Situação do Candidato
        SSTab1.TabVisible(8) = True ' Requisitante
        SSTab1.TabVisible(10) = False ' Promoções
        SSTab1.TabVisible(11) = False ' Movimentações
        SSTab1.TabVisible(9) = False ' Consultor Responsável
        ' The responsible-consultant tab is shown only for customer IDs "CST0083" and "CST0203".
        Select Case CR77LibLogin.HSIS.CustomID
            Case "CST0083", "CST0203"
                SSTab1.TabVisible(9) = True ' Consultor Responsável
        End Select

        ' The company list must exist before any dependent list, because every dependent loader
        ' reads its checked entries; the status list (7) is fixed text and is loaded only here.
        If SSTab1.TabVisible(0) Then sCarregaDados(0)
        If SSTab1.TabVisible(7) Then sCarregaDados(7)
        ' This fills the lists that depend on the company selection, so it must run after the
        ' company list is loaded.
        lstDados_Click(0)

        lfLoading = False
    End Sub

    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
        Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
        On Error Resume Next

        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
    End Sub

    ''' <summary>
    ''' Only a click on the company list (index 0) has an effect: it refreshes each visible
    ''' dependent list (branches, workplaces, positions, processes, requesters, consultants) so
    ''' their contents match the companies now chosen. Clicks on other lists do nothing.
    ''' </summary>
    Private Sub lstDados_Click(ByRef Index As Short)
        Select Case Index
            Case 0
                ' Empresa
                If SSTab1.TabVisible(1) Then
                    Call sCarregaDados(1)
                End If

                If SSTab1.TabVisible(2) Then
                    Call sCarregaDados(2)
                End If

                If SSTab1.TabVisible(5) Then
                    Call sCarregaDados(5)
                End If

                If SSTab1.TabVisible(6) Then
                    Call sCarregaDados(6)
                End If

                If SSTab1.TabVisible(8) Then
                    Call sCarregaDados(8)
                End If

                If SSTab1.TabVisible(9) Then
                    Call sCarregaDados(9)
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Fills the checked list at pIndex from the database or from fixed text. Each entry's layout
    ''' lets sImprime cut codes back out of it, so changing a layout here needs the matching change
    ''' in sImprime. Errors go to L1, and every path through L0 closes the recordset and restores
    ''' the mouse pointer.
    ''' </summary>
    Private Sub sCarregaDados(ByRef pIndex As Short)

        On Error GoTo L1

        Dim rs As ADODB.Recordset
        Dim SQL As String = ""
        Dim i As Short
        Dim Empresas As String = ""
        Dim Cargos As String = ""
        Dim lErro As Short

        ' Hourglass during the query; L0 sets it back on success, on the no-company exit and after
        ' the error handler.
        Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass

        Select Case pIndex
            ' Company entries start with the company code followed by a hyphen; the loaders below
            ' take the code as the text before the first hyphen, while sImprime takes the first
            ' three characters.
            Case 0
                ' "Carrega Empresas"
                CR_sCarregaEmpresasLstBox(lstDados(0), CR77LibLogin.HSIS.UsrNome, CR77LibLogin.HSIS.UsrNivel, CR77LibLogin.HSIS.CodEmpresa)
            Case 1
                ' "Carrega Filiais"
                sListaFilial()
            ' Workplaces are filtered by company: a workplace parameter of "000" means the shared
            ' company '000', a hidden company tab means the logged company, otherwise the checked
            ' companies; with none checked it falls back to the logged company.
            Case 2
                ' "Carrega Lotação"
                ' Inclusão do parâmetro de lotação
                If CR77Lib.P_EmpLotac = "000" Then
                    Empresas = "'000'"
                    'Corrigido erro no parâmetro EmpLotac=000.
                ElseIf Not SSTab1.TabVisible(0) Then
                    Empresas = "'" & Replace(CR77LibLogin.HSIS.CodEmpresa, "'", "''") & "'"
                ElseIf lstDados(0).SelCount > 0 Then
                    For i = 0 To lstDados(0).ListCount - 1
                        If lstDados(0).Selected(i) Then
                            ' Company code is the trimmed text before the first hyphen, with
                            ' single quotes doubled so it stays inside the SQL literal; each code
                            ' ends with a comma that the Left call below removes.
                            Empresas = Empresas _
                                    & "'" _
                                    & Replace(Trim(Mid(lstDados(0).List(i), 1, InStr(1, lstDados(0).List(i), "-") - 1)), "'", "''") _
                                    & "',"
                        End If
                    Next i
                    ' Drops the trailing comma; this branch runs only when SelCount > 0, so at
                    ' least one code was added and the string is not empty here.
                    Empresas = Strings.Left(Empresas, VB6Methods.Len6(Empresas) - 1)
                    SQL = SQL + Empresas
                    SQL = SQL + ")"
                End If
                ' "assume empresa logada"
                If Empresas = "" Then
                    Empresas = "'" & Replace(CR77LibLogin.HSIS.CodEmpresa, "'", "''") & "'"
                End If

                ' Rows are ordered by company and then workplace code, so workplaces of the same
                ' company stay together in the list.
                SQL = "SELECT lotCodLotacao, lotDenominacao"
                SQL = SQL & " FROM "
                SQL = SQL & "LOTACAO"
                SQL = SQL & " WHERE "
                SQL = SQL + "lotCodEmpresa IN (" + Empresas + ")"
                SQL = SQL & " ORDER BY "
                SQL = SQL & "lotCodEmpresa ASC, lotCodLotacao ASC"

                ' Runs on the session connection; the recordset is closed at L0.
                rs = CR77LibLogin.HSIS.BDConexao.Execute(SQL, , 0)

                ' Clearing before refilling makes a reload after a company click replace the
                ' entries instead of appending to them.
                lstDados(pIndex).Clear()
                ' Each entry is the workplace code padded or cut to exactly 17 characters, then "
                ' - " and the name; e.g. code "A12" becomes "A12" plus 14 spaces, and sImprime
                ' recovers it with Trim(Left(entry, 17)).
                While Not rs.EOF
                    'completar o espaço para posicionar a denominação corretamente

                    lstDados(pIndex).AddItem( _
                    Strings.Left(rs.Fields("lotCodlotacao").Value & Space(17), 17) & " - " _
                    & rs.Fields("lotDenominacao").Value, -1)
                    rs.MoveNext()
                End While
            ' Same scheme as workplaces, driven by the position parameter and the CES_CARGO table;
            ' here the variable Cargos holds company codes, not position codes.
            Case 5
                ' "Carrega Cargo"
                ' Inclusão do parâmetro de Cargo
                If CR77Lib.P_EmpCargo = "000" Then
                    Cargos = "'000'"
                    'Corrigido erro no parâmetro EmpCargo=000.
                ElseIf Not SSTab1.TabVisible(0) Then
                    Cargos = "'" & Replace(CR77LibLogin.HSIS.CodEmpresa, "'", "''") & "'"
                ElseIf lstDados(0).SelCount > 0 Then
                    For i = 0 To lstDados(0).ListCount - 1
                        If lstDados(0).Selected(i) Then
                            Cargos = Cargos _
                                    & "'" _
                                    & Replace(Trim(Mid(lstDados(0).List(i), 1, InStr(1, lstDados(0).List(i), "-") - 1)), "'", "''") _
                                    & "',"
                        End If
                    Next i
                    Cargos = Strings.Left(Cargos, VB6Methods.Len6(Cargos) - 1)
                    SQL = SQL + Cargos
                    SQL = SQL + ")"
                End If
                ' "assume empresa logada"
                If Cargos = "" Then
                    Cargos = "'" & Replace(CR77LibLogin.HSIS.CodEmpresa, "'", "''") & "'"
                End If

                SQL = "SELECT CodCargo, Denominacao"
                SQL = SQL & " FROM "
                SQL = SQL & "CES_CARGO"
                SQL = SQL & " WHERE "
                SQL = SQL + "CodEmpresa IN (" + Cargos + ")"
                SQL = SQL & " ORDER BY "
                SQL = SQL & "CodEmpresa ASC, CodCargo ASC"

                rs = CR77LibLogin.HSIS.BDConexao.Execute(SQL, , 0)

                lstDados(pIndex).Clear()
                ' The position code is fixed at 8 characters before " - "; sImprime reads it back
                ' with Trim(Left(entry, 8)), so a longer code would be cut.
                While Not rs.EOF
                    'completar o espaço para posicionar a denominação corretamente

                    lstDados(pIndex).AddItem( _
                    Strings.Left(rs.Fields("CodCargo").Value & Space(8), 8) & " - " _
                    & rs.Fields("Denominacao").Value, -1)
                    rs.MoveNext()
                End While
            ' Selection processes of the chosen companies. With a restriction level of 2 or more
            ' every company in the list counts as chosen, checked or not.
            Case 6

                EmpSel = ""
                For i = 0 To lstDados(0).ListCount - 1
                    If lstDados(0).Selected(i) Or CR77Lib.oModObj.CR_TipoRestricao >= 2 Then
                        EmpSel = EmpSel _
                              & "'" _
                              & Replace(Trim(Strings.Left(lstDados(0).List(i), InStr(1, lstDados(0).List(i), "-") - 1)), "'", "''") _
                              & "',"
                    End If
                Next i
                ' No company chosen: message 816, return to the company tab and jump to cleanup
                ' without touching this list, so its previous entries stay.
                If EmpSel = "" Then
                    lErro = CR77Lib.oErr.CR_Msg(816, MsgBoxStyle.Critical, "Crítica")
                    SSTab1.Tab = 0
                    GoTo L0
                End If

                ' Removes the trailing comma; the empty check above guarantees at least one code.
                EmpSel = Strings.Left(EmpSel, VB6Methods.Len6(EmpSel) - 1)

                SQL = "SELECT pslCodEmpresa, pslCodProcSeletivo, pslDenominacao"
                SQL = SQL & " FROM "
                SQL = SQL & "RES_PROC_SELETIVO"
                SQL = SQL & " WHERE pslCodEmpresa  in (" & EmpSel & ")"

                'monta o where
                If cbSituacao.ListIndex <> 0 Then
                    SQL = SQL & " AND pslStatus = " & (cbSituacao.ListIndex - 1)
                End If

                SQL = SQL & " ORDER BY "
                SQL = SQL & "pslCodEmpresa ASC, pslCodProcSeletivo ASC"


                rs = CR77LibLogin.HSIS.BDConexao.Execute(SQL, , 0)

                lstDados(pIndex).Clear()
                ' Entry layout is company code, " - ", the process code right-aligned in 8
                ' characters, " - ", name; e.g. "001 -       45 - Vagas". sImprime takes the
                ' trimmed text between the first and second hyphen, giving "45".
                While Not rs.EOF
                    'completar o espaço para posicionar a denominação corretamente

                    lstDados(pIndex).AddItem(rs.Fields("pslCodEmpresa").Value & " - " _
                    & Strings.Right("        " & rs.Fields("pslCodProcSeletivo").Value, 8) & " - " _
                    & rs.Fields("pslDenominacao").Value, -1)

                    rs.MoveNext()
                End While
            ' Fixed candidate statuses; sImprime uses each entry's position as the status code, so
            ' "Em Seleção" is 0 and "Stand By" is 8. Only Form_Load requests this index, so the
            ' entries are added once.
            Case 7
                lstDados(pIndex).AddItem("Em Seleção", -1)
                lstDados(pIndex).AddItem("Selecionado", -1)
                lstDados(pIndex).AddItem("Dispensado", -1)
                lstDados(pIndex).AddItem("Ausente", -1)
                lstDados(pIndex).AddItem("Homologado", -1)
                lstDados(pIndex).AddItem("Não Homologado", -1)
                lstDados(pIndex).AddItem("Homolog. Não Realizada", -1)
                lstDados(pIndex).AddItem("Desistente", -1)
                lstDados(pIndex).AddItem("Stand By", -1)
            ' Requesters: external registrations of the chosen companies whose person is flagged
            ' as requester, excluding candidates and registrations whose last situation is '3'.
            Case 8

                EmpSel = ""
                For i = 0 To lstDados(0).ListCount - 1
                    If lstDados(0).Selected(i) Or CR77Lib.oModObj.CR_TipoRestricao >= 2 Then
                        EmpSel = EmpSel _
                              & "'" _
                              & Replace(Trim(Strings.Left(lstDados(0).List(i), InStr(1, lstDados(0).List(i), "-") - 1)), "'", "''") _
                              & "',"
                    End If
                Next i
                If EmpSel = "" Then
                    lErro = CR77Lib.oErr.CR_Msg(816, MsgBoxStyle.Critical, "Crítica")
                    SSTab1.Tab = 0
                    GoTo L0
                End If

                EmpSel = Strings.Left(EmpSel, VB6Methods.Len6(EmpSel) - 1)

                SQL = "SELECT mteNroMatrExterno, mteNomeExtenso, mteCodPessoa"
                SQL = SQL & " FROM MATRICULA_EXTERNA, PESSOA_FUNC"
                SQL = SQL & " WHERE mteCodEmpresa  in (" & EmpSel & ")"
                SQL = SQL & " AND mteCodPessoa = pfuCodPessoa"
                SQL = SQL & " AND mteCandidato =0"
                SQL = SQL & " AND  mteUltSituacao<>'3'"
                SQL = SQL & " AND pfuRequisVaga = 1"
                SQL = SQL & " ORDER BY mteNomeExtenso"

                rs = CR77LibLogin.HSIS.BDConexao.Execute(SQL, , 0)

                lstDados(pIndex).Clear()
                ' Entry is the registration number padded to 12 characters, " - ", the name and
                ' the person code in parentheses; sImprime filters on that parenthesized code,
                ' e.g. "1234        - Name (987)" yields 987.
                While Not rs.EOF
                    'completar o espaço para posicionar a denominação corretamente

                    lstDados(pIndex).AddItem( _
                    rs.Fields("mteNroMatrExterno").Value & Space(12 - VB6Methods.Len6(CStr(rs.Fields("mteNroMatrExterno").Value))) _
                    & " - " & rs.Fields("mteNomeExtenso").Value & " (" & rs.Fields("mteCodPessoa").Value & ")", -1)
                    rs.MoveNext()
                End While
            ' Consultants: distinct registrations referenced as responsible consultant by some
            ' selection process, limited to the chosen companies, non-candidates and last
            ' situation other than '3'.
            Case 9
                'CARREGAR SOMENTE OS CONSULTORES RESPONSAVEIS EXISTENTES NO PSL

                EmpSel = ""
                For i = 0 To lstDados(0).ListCount - 1
                    If lstDados(0).Selected(i) Or CR77Lib.oModObj.CR_TipoRestricao >= 2 Then
                        EmpSel = EmpSel _
                              & "'" _
                              & Replace(Trim(Strings.Left(lstDados(0).List(i), InStr(1, lstDados(0).List(i), "-") - 1)), "'", "''") _
                              & "',"
                    End If
                Next i
                If EmpSel = "" Then
                    lErro = CR77Lib.oErr.CR_Msg(816, MsgBoxStyle.Critical, "Crítica")
                    SSTab1.Tab = 0
                    GoTo L0
                End If

                EmpSel = Strings.Left(EmpSel, VB6Methods.Len6(EmpSel) - 1)

                SQL = "SELECT DISTINCT MATRICULA_EXTERNA.mteCodPessoa, MATRICULA_EXTERNA.mteNroMatrExterno, MATRICULA_EXTERNA.mteNomeExtenso"
                SQL = SQL & " FROM "
                'monta os joins
                SQL = SQL & "MATRICULA_EXTERNA INNER JOIN RES_PROC_SELETIVO ON "
                SQL = SQL & "MATRICULA_EXTERNA.mteCodPessoa = RES_PROC_SELETIVO.pslCodPessoaConsResp"

                'monta o where
                SQL = SQL & " WHERE "
                SQL = SQL & "MATRICULA_EXTERNA.mteCodEmpresa  IN (" & EmpSel & ")"
                SQL = SQL & " AND "
                SQL = SQL & "MATRICULA_EXTERNA.mteCandidato = 0"
                SQL = SQL & " AND "
                SQL = SQL & "MATRICULA_EXTERNA.mteUltSituacao <> '3'"

                'monta o order by
                SQL = SQL & " ORDER BY mteNomeExtenso ASC"

                rs = CR77LibLogin.HSIS.BDConexao.Execute(SQL, , 0)

                lstDados(pIndex).Clear()
                While Not rs.EOF
                    'completar o espaço para posicionar a denominação corretamente
                    lstDados(pIndex).AddItem( _
                    rs.Fields("mteNroMatrExterno").Value & Space(12 - VB6Methods.Len6(CStr(rs.Fields("mteNroMatrExterno").Value))) _
                    & " - " & rs.Fields("mteNomeExtenso").Value, -1)

                    ' The person code is kept in ItemData rather than in the text, and sImprime
                    ' reads it from there for the consultant filter.
                    lstDados(pIndex).ItemData(lstDados(pIndex).NewIndex) = rs.Fields("mteCodPessoa").Value

                    rs.MoveNext()
                End While
        End Select

' Common exit: closes the recordset if one was opened and restores the pointer.
L0:
        If Not rs Is Nothing Then rs.Close()
        rs = Nothing

        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
        Exit Sub
' The shared handler decides the outcome: a return of 5 resumes at the statement after the
' failure, anything else jumps to cleanup.
L1:
        lErro = CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString, 0, "Sub: sCarregaDados")
        Select Case lErro
            Case 5
                Resume Next
        End Select
        Resume L0
    End Sub
    ''' <summary>
    ''' Validates the date fields, turns the checked entries of each visible tab into value lists,
    ''' builds a record selection formula joined with AND, picks the report file by customer ID and
    ''' runs the report. Any validation failure shows a message, moves focus and jumps to L1 without
    ''' printing.
    ''' </summary>
    Private Sub sImprime()

        On Error GoTo L2

        Dim rs As ADODB.Recordset
        Dim i As Short
        Dim lErro As Short
        Dim PosTrac1 As Short
        Dim PosTrac2 As Short
        Dim FilSel As String = ""
        Dim Empresas As String = ""
        Dim Lotacoes As String = ""
        Dim Cargos As String = ""
        Dim ProcSeletivo As String = ""
        Dim Requisitante As String = ""
        Dim Situacao As String = ""
        Dim ConsultorResp As String = ""
        Dim Filtro As String = ""

        ' A blank date is allowed; a non-blank one that is not a valid date shows message 22 and
        ' focuses the field.
        If CRLib80.CRBiblioteca.GetTextBoxValue(mskDataIni(0)) <> "" Then
            If Not VB6Methods.IsDate6(mskDataIni(0).FormattedText) Then
                lErro = CR77Lib.oErr.CR_Msg(22, MsgBoxStyle.Critical, "Crítica")
                mskDataIni(0).SetFocus()
                GoTo L1
            End If
        End If
        If CRLib80.CRBiblioteca.GetTextBoxValue(mskDataFim(0)) <> "" Then
            If Not VB6Methods.IsDate6(mskDataFim(0).FormattedText) Then
                lErro = CR77Lib.oErr.CR_Msg(22, MsgBoxStyle.Critical, "Crítica")
                mskDataFim(0).SetFocus()
                GoTo L1
            End If
        End If

        ' When both dates of the opening range are filled, the initial date may not be later than
        ' the final date (message 238).
        If CRLib80.CRBiblioteca.GetTextBoxValue(mskDataIni(0)) <> "" _
        And CRLib80.CRBiblioteca.GetTextBoxValue(mskDataFim(0)) <> "" Then
            ' DateDiff in days from start to end; a negative result means the start is later, e.g.
            ' a start nine days after the end gives -9.
            If VB6VariantMethods.DateDiff6("d", mskDataIni(0).FormattedText, mskDataFim(0).FormattedText) < 0 Then
                lErro = CR77Lib.oErr.CR_Msg(238, MsgBoxStyle.Critical, "Crítica")
                mskDataIni(0).SetFocus()
                GoTo L1
            End If
        End If

        'data de fechamento
        If CRLib80.CRBiblioteca.GetTextBoxValue(mskDataIni(1)) <> "" Then
            If Not VB6Methods.IsDate6(mskDataIni(1).FormattedText) Then
                lErro = CR77Lib.oErr.CR_Msg(22, MsgBoxStyle.Critical, "Crítica")
                mskDataIni(1).SetFocus()
                GoTo L1
            End If
        End If
        If CRLib80.CRBiblioteca.GetTextBoxValue(mskDataFim(1)) <> "" Then
            If Not VB6Methods.IsDate6(mskDataFim(1).FormattedText) Then
                lErro = CR77Lib.oErr.CR_Msg(22, MsgBoxStyle.Critical, "Crítica")
                mskDataFim(1).SetFocus()
                GoTo L1
            End If
        End If

        ' Order check for the closing range, mirroring the opening range; a single filled date is
        ' validated but adds no condition to the formula on its own.
        If CRLib80.CRBiblioteca.GetTextBoxValue(mskDataIni(1)) <> "" _
        And CRLib80.CRBiblioteca.GetTextBoxValue(mskDataFim(1)) <> "" Then
            If VB6VariantMethods.DateDiff6("d", mskDataIni(1).FormattedText, mskDataFim(1).FormattedText) < 0 Then
                lErro = CR77Lib.oErr.CR_Msg(238, MsgBoxStyle.Critical, "Crítica")
                mskDataIni(1).SetFocus()
                GoTo L1
            End If
        End If

        ' Company list: with the company tab hidden the logged company code is used; otherwise at
        ' least one company must be checked. Here the code is the first three characters of the
        ' entry, while the loaders take the text before the first hyphen.
        If Not SSTab1.TabVisible(0) Then
            Empresas = CR77LibLogin.HSIS.CodEmpresa
        ElseIf lstDados(0).SelCount > 0 Then
            For i = 0 To lstDados(0).ListCount - 1
                If lstDados(0).Selected(i) Then
                    Empresas = Empresas _
                            & "'" _
                            & Trim(Strings.Left(lstDados(0).List(i), 3)) _
                            & "',"

                End If
            Next i
            Empresas = Strings.Left(Empresas, VB6Methods.Len6(Empresas) - 1)
        Else
            VB6Methods.MsgBox6("Selecione a Empresa!", MsgBoxStyle.Critical, "Crítica")
            SSTab1.Tab = 0
            lstDados(0).SetFocus()
            GoTo L1
        End If


        ' Carrega a seleção de "filial"
        If SSTab1.TabVisible(1) Then
            ' The branch number is read from the text after the first hyphen, trimmed, cut to four
            ' characters and converted with Val; e.g. "001 - 0007 - Centro" yields 7. With no
            ' branch checked, a restriction level of 2 or more adds every listed branch; otherwise
            ' there is no branch condition.
            If lstDados(1).SelCount > 0 Then
                For i = 0 To lstDados(1).ListCount - 1
                    If lstDados(1).Selected(i) Then
                        FilSel = FilSel & _
                                  Val(Strings.Left(Trim(Mid(lstDados(1).List(i), InStr(1, lstDados(1).List(i), "-") + 1, VB6Methods.Len6(lstDados(1).List(i)))), 4)) & _
                                  ","

                    End If
                Next i
                FilSel = Strings.Left(FilSel, VB6Methods.Len6(FilSel) - 1)
            Else
                If CR77Lib.oModObj.CR_TipoRestricao >= 2 Then
                    For i = 0 To lstDados(1).ListCount - 1
                        FilSel = FilSel _
                                & Val(Strings.Left(Trim(Mid(lstDados(1).List(i), InStr(1, lstDados(1).List(i), "-") + 1, _
                                    VB6Methods.Len6(lstDados(1).List(i)))), 4)) _
                                & ","
                    Next i
                    ' Guards the empty-list case, where there is no trailing comma to remove.
                    If FilSel <> "" Then
                        FilSel = Strings.Left(FilSel, VB6Methods.Len6(FilSel) - 1)
                    End If
                End If
            End If
        End If

        ' Carrega a seleção de "Lotação"
        If SSTab1.TabVisible(2) Then
            ' Workplaces and positions are optional filters; with nothing checked no condition is
            ' added.
            If lstDados(2).SelCount > 0 Then
                For i = 0 To lstDados(2).ListCount - 1
                    If lstDados(2).Selected(i) Then
                        Lotacoes = Lotacoes _
                            & "'" _
                            & Trim(Strings.Left(lstDados(2).List(i), 17)) _
                            & "',"
                    End If
                Next i
                Lotacoes = Strings.Left(Lotacoes, VB6Methods.Len6(Lotacoes) - 1)
            End If
        End If

        ' Carrega a seleção de "Cargo"
        If SSTab1.TabVisible(5) Then
            If lstDados(5).SelCount > 0 Then
                For i = 0 To lstDados(5).ListCount - 1
                    If lstDados(5).Selected(i) Then
                        Cargos = Cargos _
                        & "'" _
                        & Trim(Strings.Left(lstDados(5).List(i), 8)) _
                        & "',"
                    End If
                Next i
                Cargos = Strings.Left(Cargos, VB6Methods.Len6(Cargos) - 1)
            End If
        End If

        ' Carrega a seleção de "ProcSeletivo"
        If SSTab1.TabVisible(6) Then
            ' The selection process is mandatory while its tab is visible: each code is the
            ' trimmed text between the first two hyphens of the entry, and an empty result stops
            ' the print on the process tab.
            If lstDados(6).SelCount > 0 Then
                For i = 0 To lstDados(6).ListCount - 1
                    If lstDados(6).Selected(i) Then
                        PosTrac1 = InStr(1, lstDados(6).List(i), "-")
                        PosTrac2 = InStr(PosTrac1 + 1, lstDados(6).List(i), "-")
                        ProcSeletivo = ProcSeletivo _
                            & "'" _
                            & Trim(Mid(lstDados(6).List(i), PosTrac1 + 1, PosTrac2 - (PosTrac1 + 1))) _
                            & "',"
                    End If
                Next i
                ProcSeletivo = Strings.Left(ProcSeletivo, VB6Methods.Len6(ProcSeletivo) - 1)
            End If
            If Trim(ProcSeletivo) = "" Then
                VB6Methods.MsgBox6("Selecione ao menos um Processo Seletivo!", MsgBoxStyle.Critical, "Crítica")
                SSTab1.Tab = 6
                GoTo L1
            End If
        End If

        ' Carrega a seleção de "Situação do Candidato"
        If SSTab1.TabVisible(7) Then
            ' Status codes are the zero-based positions of the checked entries, e.g. checking
            ' "Selecionado" and "Desistente" gives "1,7".
            If lstDados(7).SelCount > 0 Then
                For i = 0 To lstDados(7).ListCount - 1
                    If lstDados(7).Selected(i) Then
                        Situacao = Situacao & CStr(i) & ","
                    End If
                Next i
                Situacao = Strings.Left(Situacao, VB6Methods.Len6(Situacao) - 1)
            End If
        End If

        ' Carrega a seleção de "Requisitante"
        If SSTab1.TabVisible(8) Then
            If lstDados(8).SelCount > 0 Then
                For i = 0 To lstDados(8).ListCount - 1
                    If lstDados(8).Selected(i) Then
                        ' Entries without both parentheses are skipped, so only the person code
                        ' inside them reaches the filter.
                        PosTrac1 = InStr(lstDados(8).List(i), "(")
                        If PosTrac1 Then
                            PosTrac2 = InStr(lstDados(8).List(i), ")")

                            If PosTrac2 Then
                                'A partir do parêntesis ( obtém o número encontrado até o parêntesis )
                                Requisitante = Requisitante & Mid(lstDados(8).List(i), PosTrac1 + 1, PosTrac2 - (PosTrac1 + 1)) & ","
                            End If
                        End If
                    End If
                Next i
                Requisitante = Strings.Left(Requisitante, VB6Methods.Len6(Requisitante) - 1)
            End If
        End If

        ' Carrega a seleção de "ConsultorResp"
        If SSTab1.TabVisible(9) Then
            ' The consultant filter applies only when some but not all entries are checked;
            ' checking all is treated like checking none, and no consultant condition is added.
            If lstDados(9).SelCount > 0 And (lstDados(9).SelCount <> lstDados(9).ListCount) Then
                'marcaram mas não selecionaram todos
                For i = 0 To lstDados(9).ListCount - 1
                    If lstDados(9).Selected(i) Then
                        ConsultorResp = ConsultorResp & Val(lstDados(9).ItemData(i)) & ","
                    End If
                Next i
                ConsultorResp = Strings.Left(ConsultorResp, VB6Methods.Len6(ConsultorResp) - 1)
            End If
        End If

        ' The pointer turns to hourglass only after validation, so early exits leave it unchanged;
        ' L1 restores it either way.
        Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass

        ' Preview is set up with the form caption, then the report logs on with the stored
        ' connection data before the formula is assigned.
        Call CR77LibRelats.CR_s77SetRPreviewDim(Report1, Me.Caption)

        'seleção de campos
        ' --------------------------------------------------------------------------------
        Report1.LogOnServer(CR77Lib.CR_oRegConexao.FonteDados, CR77Lib.CR_oRegConexao.UserID, CR77Lib.CR_oRegConexao.UserPWD)

        'monta a fórmula de seleção do report
        Filtro = "{RES_PROC_SELETIVO.PSLCODEMPRESA} IN [" & Empresas & "]"
        'monta o filtro da filial
        If Trim(FilSel) <> "" Then
            ' Each optional filter is appended with AND only when its list is non-blank; the
            ' company condition always comes first, so the formula never starts with AND.
            Filtro = Filtro & " AND "
            Filtro = Filtro & "{RES_PROC_SELETIVO.PSLNROFILIAL} IN [" & FilSel & "]"
        End If

        'monta o filtro da lotacao
        If Trim(Lotacoes) <> "" Then
            Filtro = Filtro & " AND "
            Filtro = Filtro & "{RES_PROC_SELETIVO.PSLCODLOTACAO} IN [" & Lotacoes & "]"
        End If

        'monta o filtro do cargo
        If Trim(Cargos) <> "" Then
            Filtro = Filtro & " AND "
            Filtro = Filtro & "{RES_PROC_SELETIVO.PSLCODCARGO} IN [" & Cargos & "]"
        End If

        'monta o filtro do processo seletivo
        If Trim(ProcSeletivo) <> "" Then
            Filtro = Filtro & " AND "
            Filtro = Filtro & "{RES_PROC_SELETIVO.PSLCODPROCSELETIVO} IN [" & ProcSeletivo & "]"
        End If

        'monta o filtro da situação dos candidatos
        If Trim(Situacao) <> "" Then
            Filtro = Filtro & " AND "
            ' Customer "CST0027" filters on the candidate's own situation field; other customers
            ' filter on the candidate's status within the process.
            If CR77LibLogin.HSIS.CustomID = "CST0027" Then
                Filtro = Filtro & "{PESSOA_CANDIDATO.PCASITUACAO} IN [" & Situacao & "]"
            Else
                Filtro = Filtro & "{RES_PROC_CANDIDATO.CNPSTATUS} IN [" & Situacao & "]"
            End If
        End If

        'monta o filtro do requisitante
        If Trim(Requisitante) <> "" Then
            Filtro = Filtro & " AND "
            Filtro = Filtro & "{RES_PROC_SELETIVO.PSLCODREQUISITANTE} IN [" & Requisitante & "]"
        End If

        'monta o filtro do consultor responsável
        If Trim(ConsultorResp) <> "" Then
            Filtro = Filtro & " AND "
            Filtro = Filtro & "{RES_PROC_SELETIVO.PSLCODPESSOACONSRESP} IN [" & ConsultorResp & "]"
        End If

        'Inclui restrição no campo Dt.AdmAprovada apenas para Candidatos Pré_Admitidos
        If chkCandPreAdm.Value = 1 Then
            'apenas os candidatos pré_admitidos é que constam como aprovados no Proc.Seletivo
            Filtro = Filtro & " AND "
            'somente filtra quando habilitado o Chk.Box
            Filtro = Filtro & "Not IsNull({PESSOA_CANDIDATO.pcaDataAdmAprovada})"
        End If

        'monta o filtro da data de abertura
        If VB6Methods.IsDate6(mskDataIni(0).FormattedText) And VB6Methods.IsDate6(mskDataFim(0).FormattedText) Then
            ' The opening range is added only when both dates parse. Both ends go in as
            ' Date(year, month, day).
            Filtro = Filtro & " and {RES_PROC_SELETIVO.pslDataInicio} In " _
            & "Date(" & Year(mskDataIni(0).FormattedText) _
            & "," & Month(mskDataIni(0).FormattedText) _
            & "," & DateAndTime.Day(mskDataIni(0).FormattedText) _
            & ")" _
            & " To " _
            & "Date(" & Year(mskDataFim(0).FormattedText) _
            & "," & Month(mskDataFim(0).FormattedText) _
            & "," & DateAndTime.Day(mskDataFim(0).FormattedText) _
            & ")"
        End If
        'monta o filtro da data de fechamento
        If VB6Methods.IsDate6(mskDataIni(1).FormattedText) And VB6Methods.IsDate6(mskDataFim(1).FormattedText) Then
            ' The closing range is added only when both dates parse.
            Filtro = Filtro & " and {RES_PROC_SELETIVO.pslDataEncerramento} In " _
            & "Date(" & Year(mskDataIni(1).FormattedText) _
            & "," & Month(mskDataIni(1).FormattedText) _
            & "," & DateAndTime.Day(mskDataIni(1).FormattedText) _
            & ")" _
            & " To " _
            & "Date(" & Year(mskDataFim(1).FormattedText) _
            & "," & Month(mskDataFim(1).FormattedText) _
            & "," & DateAndTime.Day(mskDataFim(1).FormattedText) _
            & ")"
        End If

        ' Example formula: {RES_PROC_SELETIVO.PSLCODEMPRESA} IN ['001'] AND
        ' {RES_PROC_SELETIVO.PSLCODPROCSELETIVO} IN ['45'] AND {RES_PROC_CANDIDATO.CNPSTATUS} IN
        ' [1,7].
        Report1.SelectionFormula = Filtro

        'specific CST0027
        If CR77LibLogin.HSIS.CustomID = "CST0027" Then
            ' Customer "CST0027" uses its own report and gets no CustomID formula; other customers
            ' pass their ID to the report and choose between the grouped and plain layouts with
            ' the grouping checkbox.
            Report1.ReportFileName = CR77Lib.CR_f76MontaNomeExterno("rsprsm", False, 0)
        Else
            Report1.SetFormula("CustomID ='" & CR77LibLogin.HSIS.CustomID & "'", 0)
            If chkAgrupaProcessosResp.Value = 1 Then
                Report1.ReportFileName = CR77Lib.CR_f76MontaNomeExterno("rsprsr", False, 0)
            Else
                Report1.ReportFileName = CR77Lib.CR_f76MontaNomeExterno("rsprsl", False, 0)
            End If
        End If
        ' Action(1) runs the report; a false result shows the manager's own error code and
        ' message.
        If Not Report1.Action(1) Then
            lErro = CR77Lib.oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, MsgBoxStyle.Critical, "Impressão", 0)
        End If

' Shared exit for success, validation failures and handled errors: closes any recordset, restores
' the pointer and repaints the form.
L1:

        If Not rs Is Nothing Then rs.Close()
        rs = Nothing

        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
        Me.Refresh()
        Exit Sub

L2:
        ' Error 32755 goes straight to cleanup without the shared error dialog.
        If Err.Number = 32755 Then
            Resume L1
        End If

        ' Other errors go to the shared handler; a return of 5 resumes after the failing
        ' statement, anything else ends at L1.
        lErro = CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString, 0, "Impressão")
        Select Case lErro
            Case 5
                Resume Next
        End Select
        Resume L1
    End Sub
    ''' <summary>
    ''' Reloads the branch list for the chosen companies, using the same choice rule as the other
    ''' loaders (checked companies, or all of them when the restriction level is 2 or more).
    ''' </summary>
    Private Sub sListaFilial()


        On Error GoTo L1

        Dim rs As ADODB.Recordset
        Dim i As Short
        Dim SQL As String = ""
        Dim lErro As Short

        'Corrigir a lista de filial para assumir somente as filiais
        'de empresas existentes no PSL em questão.
        EmpSel = ""
        For i = 0 To lstDados(0).ListCount - 1
            If lstDados(0).Selected(i) Or CR77Lib.oModObj.CR_TipoRestricao >= 2 Then
                EmpSel = EmpSel _
                      & "'" _
                      & Replace(Trim(Strings.Left(lstDados(0).List(i), InStr(1, lstDados(0).List(i), "-") - 1)), "'", "''") _
                      & "',"
            End If
        Next i
        ' No company chosen: message 816 and an immediate exit before the list is cleared, so the
        ' branches already listed remain.
        If EmpSel = "" Then
            lErro = CR77Lib.oErr.CR_Msg(816, MsgBoxStyle.Critical, "Crítica")
            SSTab1.Tab = 0
            Exit Sub
        End If

        EmpSel = Strings.Left(EmpSel, VB6Methods.Len6(EmpSel) - 1)

        'Limpa a coleção
        lstDados(1).Clear()

        SQL = "SELECT DISTINCT F.filCodEmpresa,F.filNroFilial,F.filNomeFilial "
        'INCLUSAO DA TABELA SIS_PERFIL_FILIAL NO "FROM" DA QUERIE
        If CR77LibLogin.HSIS.UsrNivel > 0 And CR77Lib.oModObj.CR_TipoRestricao > 1 Then
            SQL = SQL & " FROM FILIAL F,SIS_PERFIL_FILIAL PF"

            SQL = SQL & " WHERE F.filCodEmpresa = PF.CodEmpresa"
            SQL = SQL & " AND F.filNroFilial = PF.NroFilial"
            SQL = SQL & " AND F.filCodEmpresa  in (" & EmpSel & ")"
            SQL = SQL & " AND (F.filHabilitado = 0 OR filHabilitado Is Null) "
            SQL = SQL & " AND PF.CodPerfil IN "
            SQL = SQL & " (SELECT UP.CodPerfil FROM SIS_USUARIO_PERFIL UP"
            SQL = SQL & " WHERE UP.CodUsuario='" & Replace(UCase(CR77LibLogin.HSIS.UsrNome), "'", "''") & "')"
        Else
            SQL = SQL & " FROM FILIAL F"
            'Corrigir a lista de filial para assumir somente as filiais
            'de empresas existentes no PSL em questão.
            SQL = SQL & " WHERE F.filCodEmpresa  in (" & EmpSel & ")"
            SQL = SQL & " AND (filHabilitado = 0 OR filHabilitado Is Null) "
        End If

        SQL = SQL + " ORDER BY F.filCodEmpresa, F.filNroFilial ASC"

        rs = CR77LibLogin.HSIS.BDConexao.Execute(SQL, , 0)
        While Not rs.EOF
            ' Entry is company code, " - ", the branch number left-padded with zeros to four
            ' digits, " - ", name; e.g. branch 7 becomes "0007", which sImprime reads back as 7.
            lstDados(1).AddItem( _
                rs.Fields("filCodEmpresa").Value _
                & " - " _
                & Strings.Right("0000" & rs.Fields("filNroFilial").Value, 4) _
                & " - " _
                & rs.Fields("filNomeFilial").Value, -1)
            rs.MoveNext()
        End While
L0:
        If Not rs Is Nothing Then rs.Close()
        rs = Nothing
        Exit Sub
L1:
        lErro = CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString, 0, "Carrega Filiais")
        Select Case lErro
            Case 5
                Resume Next
        End Select
        Resume L0
    End Sub
    ''' <summary>
    ''' Checks or unchecks every entry of the given list, then puts the cursor on the first entry
    ''' when there is one. Hiding the list while the loop runs avoids a repaint for each item.
    ''' </summary>
    Sub sMarcaDesmarcaTodos(ByRef pList As VB6CheckedListBox, ByRef pSel As Boolean)
        Dim i As Short

        pList.Visible = False

        For i = 0 To pList.ListCount - 1
            pList.Selected(i) = pSel
        Next i

        pList.Visible = True

        ' An empty list has no index 0, so the cursor is set only when entries exist.
        If pList.ListCount > 0 Then
            pList.ListIndex = 0
        End If

    End Sub

End Class
