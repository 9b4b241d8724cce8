' Builds a selection screen for a selective-process report: a set of tabbed checked lists
' (companies, branches, lotações, person types, cargos, processes, candidate situations,
' candidates, courses) whose contents are loaded by sCarregaDados according to each tab's
' visibility. Form_Load fills the lists that do not depend on a company choice. Each click in the
' company list (lstDados(0)) reloads the lists that do depend on it. The process list also reloads
' when the situation combo changes. The lfLoading flag keeps the combo's click handler quiet while
' Form_Load is still building the screen.
Imports VBLibrary
Imports VB = Microsoft.VisualBasic

Partial Friend Class f77RelatProcSeletivo
    Inherits VBLibrary.VB6Form

    Private Sub cbSituacao_Click() Handles cbSituacao.Click
        ' While Form_Load is filling and positioning the combo, the companies are not loaded yet,
        ' so reloading processes here would find no selection.
        If lfLoading Then Exit Sub

        With Me.SSTab1
            ' Tab 6 is the process list, whose query filters on the combo's ListIndex, so it must
            ' be reloaded whenever the situation changes.
            If .get_TabVisible(6) Then Call sCarregaDados(6)
        End With
    End Sub

    Private Sub cmdTodSel_Click(ByRef Index As Short)
        ' Index picks which of the lstDados lists gets every item checked.
        Call sMarcaDesmarcaTodos(Me.lstDados.Item(Index), True)
    End Sub

    Private Sub cmdTodDes_Click(ByRef Index As Short)
        Call sMarcaDesmarcaTodos(Me.lstDados.Item(Index), False)
    End Sub

    Private Sub CRTBAR1_Clicado(ByVal Button As VB6Button) Handles CRTBAR1.Clicado

        ' Only the two keys handled here act; any other toolbar key does nothing in this form.
        Select Case Button.Key

            Case "IMPRIME"
                Call sImprime()

            Case "SAI"
                VB6Methods.Unload6(Me)

        End Select

    End Sub

    Private Sub Form_Load() Handles MyBase.Load

        CR77Lib.setaHelpContextID(Me)
        Me.Icon = CR77LibView.FMDI.Icon '** Icon da Tela (Relacionamento com Icone do MDI)
        Me.Top = 100
        Me.Left = 500

        Me.CRTBAR1.CR_MostraTitulo(CR77LibLogin.HSIS.MostraTituloTBar)
        Me.CRTBAR1.CR_SetBarra("0000001") '** Função que "Seta" a barra com os botões disponíveis

        ' The report manager object is created once per form load and kept in Report1 for
        ' printing.
        Report1 = New CRRelMgr80.CRGerenciadorRelatorios


        ' Set before the combo is filled and positioned so cbSituacao_Click ignores this initial
        ' selection.
        lfLoading = True
        ' The position of each entry is the value compared with pslStatus in the process query: Em
        ' aberto = 0, Encerrado = 1, Suspenso = 2, Cancelado = 3.
        Me.cbSituacao.AddItem("Em aberto", -1)
        Me.cbSituacao.AddItem("Encerrado", -1)
        Me.cbSituacao.AddItem("Suspenso", -1)
        Me.cbSituacao.AddItem("Cancelado", -1)
        Me.cbSituacao.ListIndex = 0

        'Inicializa as Orelas

        With Me.SSTab1
            ' Visibility set here decides which lists sCarregaDados and lstDados_Click will ever
            ' fill; hidden tabs (3, 9, 11) are skipped everywhere.
            .Tab = 0
            .set_TabVisible(0, True)
            .set_TabVisible(1, True)
            .set_TabVisible(2, True)
            .set_TabVisible(3, False)
            .set_TabVisible(4, True) 'Tipos de Pessoa
            .set_TabVisible(5, True)
            .set_TabVisible(6, True) 'Processos
            .set_TabVisible(7, True) 'Sit. de Candidatos
            .set_TabVisible(8, True) 'Candidatos
            .set_TabVisible(9, False) 'Atividades
            .set_TabVisible(10, True) 'Cursos
            .set_TabVisible(11, False)
        End With

        'Inicializa os dados das Orelhas
        With Me.SSTab1
            ' Only lists independent of the company choice are loaded here; branch, lotação,
            ' cargo, process and candidate lists wait for a click in the company list.
            If .get_TabVisible(0) Then
                Call sCarregaDados(0) 'CARREGA EMPRESAS
            End If

            If .get_TabVisible(4) Then
                Call sCarregaDados(4) 'TIPOS DE PESSOA
            End If

            If .get_TabVisible(7) Then
                Call sCarregaDados(7) 'SITUAÇÕES DE CANDIDATOS
            End If

            If .get_TabVisible(9) Then
                Call sCarregaDados(9) 'Atividades
            End If

            ' When P_EmpCurso is not "000" and no company is checked yet, this load shows message
            ' 816 and returns to tab 0 instead of listing courses.
            If .get_TabVisible(10) Then
                Call sCarregaDados(10) 'Cursos
            End If

        End With

        ' Done while lfLoading is still True, so any handler that checks the flag ignores this
        ' change.
        Me.optRel(0).Value = True

        lfLoading = False

    End Sub

    Private Sub Form_Unload(ByRef Cancel As Short) Handles Me.Unload

        Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass

        On Error Resume Next


        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault

    End Sub

    Private Sub lstDados_Click(ByRef Index As Short)

        Select Case Index
            Case 0 'EMPRESA

                With Me.SSTab1
                    ' The branch, lotação, cargo, process, candidate and course lists depend on the
                    ' selected companies, so they are rebuilt on every click in the company list.
                    If .get_TabVisible(1) Then Call sCarregaDados(1) 'CARREGA FILIAIS
                    ' Inside sCarregaDados, lotações and cargos fall back to the logged company
                    ' when nothing is checked, while branches, processes and candidates show
                    ' message 816 (only when not on tab 0) and switch to tab 0.
                    If .get_TabVisible(2) Then Call sCarregaDados(2) 'CARREGAR LOTAÇÕES
                    If .get_TabVisible(5) Then Call sCarregaDados(5) 'CARGOS
                    If .get_TabVisible(6) Then Call sCarregaDados(6) 'Processos Seletivos
                    If .get_TabVisible(8) Then Call sCarregaDados(8) 'Candidatos
                    ' With P_EmpCurso = "000" courses are shared by all companies and were already
                    ' loaded in Form_Load, so they are only reloaded per company when at least one
                    ' is checked.
                    If CR77Lib.P_EmpCurso <> "000" AndAlso lstDados(0).SelCount > 0 Then Call sCarregaDados(10) 'Cursos
                End With

        End Select

    End Sub

    ''' <summary>
    ''' Turns a stored characteristic code into its label: for types 1, 3, 4 and 5, 0 gives "Normal"
    ''' and anything else "Compl."; for type 2, 3 gives "Normal" and anything else "Colet.". Other
    ''' pTipo values assign nothing.
    ''' </summary>
    Public Function F_fCaracFolhaLit(ByRef pCarac As Object, ByRef pTipo As Short) As String
        Select Case pTipo
            Case Is = 1, 3, 4, 5 'carac Folha
                If pCarac = 0 Then
                    F_fCaracFolhaLit = "Normal"
                Else
                    F_fCaracFolhaLit = "Compl."
                End If
            Case Is = 2 'carac Folha
                If pCarac = 3 Then
                    F_fCaracFolhaLit = "Normal"
                Else
                    F_fCaracFolhaLit = "Colet."
                End If
        End Select
    End Function

    ''' <summary>
    ''' Inverse of F_fCaracFolhaLit: "Normal" maps to 0 for types 1, 3, 4 and 5 and to 3 for type 2,
    ''' while any other label maps to 1 or 4. Unknown types give 0.
    ''' </summary>
    Public Function F_fCaracFolhaNum(ByRef pCarac As Object, ByRef pTipo As Short) As Short
        Select Case pTipo
            Case Is = 1, 3, 4, 5 'carac Folha
                If pCarac = "Normal" Then
                    F_fCaracFolhaNum = 0
                Else
                    F_fCaracFolhaNum = 1
                End If
            Case Is = 2 'carac Folha
                If pCarac = "Normal" Then
                    F_fCaracFolhaNum = 3
                Else
                    F_fCaracFolhaNum = 4
                End If
            Case Else
                F_fCaracFolhaNum = 0
        End Select
    End Function

    ''' <summary>
    ''' Fills lstDados(pIndex) for one tab: builds the company filter when needed, runs the query on
    ''' the shared connection, clears the list and adds one formatted line per row.
    ''' </summary>
    Private Sub sCarregaDados(ByRef pIndex As Short)

        On Error GoTo Erro_Carrega

        Dim xSQL As String
        Dim RecVarredura As ADODB.Recordset
        Dim x As Short
        Dim X1, lErr As Short

        Dim EmpM As String
        Dim EmpC As String

        EmpM = ""
        EmpC = ""
        xSQL = ""

        Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass

        Select Case pIndex
            Case 0
                Call CRObsoletas.CR_sCarregaEmpresasLstBox(lstDados(0), CR77LibLogin.HSIS.UsrNome, CR77LibLogin.HSIS.UsrNivel, CR77LibLogin.HSIS.CodEmpresa)

            Case 1
                Call sListaFilial()

            Case 2 'Lotação
                ' Lotações are shared when P_EmpLotac is "000"; if the company tab is hidden the
                ' logged company is used; otherwise the checked companies are used.
                If CR77Lib.P_EmpLotac = "000" Then
                    EmpM = "'000'"
                ElseIf Not Me.SSTab1.get_TabVisible(0) Then
                    'EMPRESA NÃO ESTÁ SENDO LISTADA, ENTAO DEVE USAR A EMPRESA LOGADA
                    EmpM = "'" & Replace(CR77LibLogin.HSIS.CodEmpresa, "'", "''") & "'"
                Else

                    If lstDados(0).SelCount > 0 Then
                        For X1 = 0 To lstDados(0).ListCount - 1
                            If lstDados(0).Selected(X1) Then
                                ' Company items read "code - name": the text before the first
                                ' hyphen is trimmed and quoted, with quotes doubled for SQL. For
                                ' example, "001 - Matriz" becomes '001', and two checked items
                                ' give "'001','002',".
                                EmpM = EmpM & "'" & Replace(VB.Trim(VB.Mid(lstDados(0).List(X1), 1, InStr(1, lstDados(0).List(X1), "-") - 1)), "'", "''") & "',"
                            End If
                        Next X1
                        ' Drops the trailing comma, so "'001','002'," becomes "'001','002'".
                        EmpM = VB.Left(EmpM, VB6Methods.Len6(EmpM) - 1)


                        xSQL = xSQL & EmpM
                        xSQL = xSQL & ")"

                    End If
                End If

                ' No company checked leaves EmpM empty, so the logged company is used and the IN
                ' list is never empty.
                If EmpM = "" Then
                    EmpM = "'" & Replace(CR77LibLogin.HSIS.CodEmpresa, "'", "''") & "'" 'LOGADA
                End If

                xSQL = "SELECT lotCodLotacao, lotDenominacao"
                xSQL = xSQL & " FROM "
                xSQL = xSQL & "LOTACAO"

                xSQL = xSQL & " WHERE "
                xSQL = xSQL & "lotCodEmpresa IN (" & EmpM & ")"

                xSQL = xSQL & " ORDER BY "
                xSQL = xSQL & "lotCodEmpresa ASC, lotCodLotacao ASC"

                RecVarredura = CR77LibLogin.HSIS.BDConexao.Execute(xSQL, , 0)

                lstDados(pIndex).Clear()

                While Not RecVarredura.EOF
                    ' Pads or cuts the code to 17 characters so names line up. For example, code
                    ' "12" is followed by 15 spaces, then " - " and the name.
                    lstDados(pIndex).AddItem(VB.Left(RecVarredura.Fields("lotCodlotacao").Value & Space(17), 17) & " - " & RecVarredura.Fields("lotDenominacao").Value)
                    RecVarredura.MoveNext()
                End While
            Case 4 'Tipos de Pessoa
                xSQL = "SELECT tppCodTipoPessoa, tppDenominacao"
                xSQL = xSQL & " FROM "
                xSQL = xSQL & "TIPO_PESSOA"
                xSQL = xSQL & " ORDER BY "
                xSQL = xSQL & "tppCodTipoPessoa ASC"

                RecVarredura = CR77LibLogin.HSIS.BDConexao.Execute(xSQL, , 0)

                lstDados(pIndex).Clear()

                While Not RecVarredura.EOF
                    lstDados(pIndex).AddItem(RecVarredura.Fields("tppCodTipoPessoa").Value & " - " & RecVarredura.Fields("tppDenominacao").Value)
                    RecVarredura.MoveNext()
                End While
            Case 5 'Cargos
                ' Same company rule as lotações, but driven by P_EmpCargo; codes are padded to 8
                ' characters.
                If CR77Lib.P_EmpCargo = "000" Then
                    EmpC = "'000'"
                ElseIf Not Me.SSTab1.get_TabVisible(0) Then
                    'EMPRESA NÃO ESTÁ SENDO LISTADA, ENTAO DEVE USAR A EMPRESA LOGADA
                    EmpC = "'" & Replace(CR77LibLogin.HSIS.CodEmpresa, "'", "''") & "'"
                Else
                    If lstDados(0).SelCount > 0 Then
                        For X1 = 0 To lstDados(0).ListCount - 1
                            If lstDados(0).Selected(X1) Then
                                EmpC = EmpC & "'" & Replace(VB.Trim(VB.Mid(lstDados(0).List(X1), 1, InStr(1, lstDados(0).List(X1), "-") - 1)), "'", "''") & "',"
                            End If
                        Next X1
                        EmpC = VB.Left(EmpC, VB6Methods.Len6(EmpC) - 1)
                        xSQL = xSQL & EmpC
                        xSQL = xSQL & ")"
                    End If
                End If

                If EmpC = "" Then
                    EmpC = "'" & Replace(CR77LibLogin.HSIS.CodEmpresa, "'", "''") & "'" 'LOGADA
                End If

                xSQL = "SELECT CodCargo, Denominacao"
                xSQL = xSQL & " FROM "
                xSQL = xSQL & "CES_CARGO"
                xSQL = xSQL & " WHERE "
                xSQL = xSQL & "CodEmpresa IN (" & EmpC & ")"
                xSQL = xSQL & " ORDER BY "
                xSQL = xSQL & "CodEmpresa ASC, CodCargo ASC"

                RecVarredura = CR77LibLogin.HSIS.BDConexao.Execute(xSQL, , 0)

                lstDados(pIndex).Clear()

                While Not RecVarredura.EOF
                    lstDados(pIndex).AddItem(Strings.Left(RecVarredura.Fields("CodCargo").Value & Space(8), 8) & " - " & RecVarredura.Fields("Denominacao").Value)
                    RecVarredura.MoveNext()
                End While
            Case 6 'Processos Seletivos
                EmpSel = ""
                For x = 0 To lstDados(0).ListCount - 1
                    ' A CR_TipoRestricao of 2 or more takes every listed company, checked or not.
                    If lstDados(0).Selected(x) Or CR77Lib.oModObj.CR_TipoRestricao >= 2 Then
                        EmpSel = EmpSel & "'" & Replace(Trim(VB.Left(lstDados(0).List(x), InStr(1, lstDados(0).List(x), "-") - 1)), "'", "''") & "',"
                    End If
                Next

                ' An empty filter means no company applies; the message appears only when the user
                ' is on another tab, and the exit resets the pointer itself because it skips
                ' Sai_Carregar.
                If EmpSel = "" Then
                    If Me.SSTab1.Tab <> 0 Then
                        lErr = CR77Lib.oErr.CR_Msg(816, 16, "Crítica")
                    End If
                    SSTab1.Tab = 0
                    Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
                    Exit Sub
                Else
                    EmpSel = VB.Left(EmpSel, VB6Methods.Len6(EmpSel) - 1)
                End If

                xSQL = "SELECT pslCodEmpresa, pslCodProcSeletivo, pslDenominacao"
                xSQL = xSQL & " FROM "
                xSQL = xSQL & "RES_PROC_SELETIVO"

                xSQL = xSQL & " WHERE pslCodEmpresa  in (" & EmpSel & ")"
                ' ListIndex is the combo position, so "Suspenso" (index 2) gives pslStatus = 2.
                xSQL = xSQL & " AND pslStatus = " & Me.cbSituacao.ListIndex

                xSQL = xSQL & " ORDER BY "
                xSQL = xSQL & "pslCodEmpresa ASC, pslCodProcSeletivo ASC"

                RecVarredura = CR77LibLogin.HSIS.BDConexao.Execute(xSQL, , 0)

                lstDados(pIndex).Clear()

                While Not RecVarredura.EOF
                    ' The process code is right-aligned in 8 characters, e.g. 15 becomes six
                    ' spaces then "15", so "001 -       15 - name".
                    lstDados(pIndex).AddItem(RecVarredura.Fields("pslCodEmpresa").Value & " - " & VB.Right("        " & RecVarredura.Fields("pslCodProcSeletivo").Value, 8) & " - " & RecVarredura.Fields("pslDenominacao").Value)
                    RecVarredura.MoveNext()
                End While
            Case 7 'Situação dos Candidatos
                ' A fixed list with no query; it is loaded only from Form_Load.
                lstDados(pIndex).AddItem("Em Seleção", -1)
                lstDados(pIndex).AddItem("Selecionado", -1)
                lstDados(pIndex).AddItem("Dispensado", -1)
                lstDados(pIndex).AddItem("Ausente", -1)
                lstDados(pIndex).AddItem("Homologado", -1)
                lstDados(pIndex).AddItem("Não Homologado", -1)
                lstDados(pIndex).AddItem("Homolog. Não Realizada", -1)
                lstDados(pIndex).AddItem("Desistente", -1)
                lstDados(pIndex).AddItem("Stand By", -1)

            Case 8 'EFETIVOS
                EmpSel = ""

                For x = 0 To lstDados(0).ListCount - 1
                    If lstDados(0).Selected(x) Or CR77Lib.oModObj.CR_TipoRestricao >= 2 Then
                        EmpSel = EmpSel & "'" & Replace(Trim(VB.Left(lstDados(0).List(x), InStr(1, lstDados(0).List(x), "-") - 1)), "'", "''") & "',"
                    End If
                Next x

                If EmpSel = "" Then
                    If Me.SSTab1.Tab <> 0 Then
                        lErr = CR77Lib.oErr.CR_Msg(816, 16, "Crítica")
                    End If

                    SSTab1.Tab = 0
                    Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
                    Exit Sub
                Else
                    EmpSel = VB.Left(EmpSel, VB6Methods.Len6(EmpSel) - 1)
                End If

                'mteCandidato ->
                '0 = Efetivo
                '1 = Candidato a Emprego

                'mteUltSituacao <> 3 -> FOLHA VIGENTE

                xSQL = "SELECT mteNroMatrExterno, mteNomeExtenso, mteCodPessoa"
                xSQL = xSQL & " FROM MATRICULA_EXTERNA, PESSOA_FUNC"

                xSQL = xSQL & " WHERE mteCodEmpresa  in (" & EmpSel & ")"
                xSQL = xSQL & " AND mteCodPessoa = pfuCodPessoa"
                ' Keeps external registrations flagged 0 whose last situation is not '3' and whose
                ' person has pfuRequisVaga = 1, joined on the person code.
                xSQL = xSQL & " AND mteCandidato =0"
                xSQL = xSQL & " AND  mteUltSituacao<>'3'"
                xSQL = xSQL & " AND pfuRequisVaga = 1"
                xSQL = xSQL & " ORDER BY mteNomeExtenso"

                RecVarredura = CR77LibLogin.HSIS.BDConexao.Execute(xSQL, , 0)
                lstDados(pIndex).Clear()

                While Not RecVarredura.EOF
                    ' The registration number is padded to 12 characters, e.g. "A123" gets 8
                    ' spaces, and the person code is shown in parentheses after the name.
                    lstDados(pIndex).AddItem(RecVarredura.Fields("mteNroMatrExterno").Value & Space(12 - VB6Methods.Len6(RecVarredura.Fields("mteNroMatrExterno").Value)) & " - " _
                        & RecVarredura.Fields("mteNomeExtenso").Value & " (" & RecVarredura.Fields("mteCodPessoa").Value & ")")
                    RecVarredura.MoveNext()
                End While

            Case 9 'Atividades
                xSQL = "SELECT cadCodDetAssunto, cadDenominacao"
                xSQL = xSQL & " FROM "
                xSQL = xSQL & "MAOOBRA"
                xSQL = xSQL & " ORDER BY "
                xSQL = xSQL & "cadCodDetAssunto ASC"

                RecVarredura = CR77LibLogin.HSIS.BDConexao.Execute(xSQL, , 0)

                lstDados(pIndex).Clear()

                While Not RecVarredura.EOF
                    lstDados(pIndex).AddItem(RecVarredura.Fields("cadCodDetAssunto").Value & " - " & RecVarredura.Fields("cadDenominacao").Value)
                    RecVarredura.MoveNext()
                End While

            Case 10 'Cursos
                ' Unlike lotações and cargos, courses have no logged-company fallback: with
                ' per-company courses and nothing checked the user always gets message 816.
                If CR77Lib.P_EmpCurso = "000" Then
                    EmpSel = "'000'"
                Else
                    EmpSel = ""
                    For x = 0 To lstDados(0).ListCount - 1
                        If lstDados(0).Selected(x) Then
                            EmpSel = EmpSel & "'" & Replace(Trim(VB.Left(lstDados(0).List(x), InStr(1, lstDados(0).List(x), "-") - 1)), "'", "''") & "',"
                        End If
                    Next

                    'Checando se foi selecionado empresas
                    If EmpSel = "" Then
                        lErr = CR77Lib.oErr.CR_Msg(816, 16, "Crítica")
                        Me.SSTab1.Tab = 0
                        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
                        Exit Sub
                    Else
                        EmpSel = VB.Left(EmpSel, VB6Methods.Len6(EmpSel) - 1)
                    End If

                End If

                xSQL = "SELECT crsCodCurso, crsTituloCurso"
                xSQL = xSQL & " FROM TRN_CURSO"
                xSQL = xSQL & " WHERE crsCodEmpresa  in (" & EmpSel & ")"
                xSQL = xSQL & " AND crsExigido = 1"
                xSQL = xSQL & " ORDER BY crsCodCurso ASC"

                RecVarredura = CR77LibLogin.HSIS.BDConexao.Execute(xSQL, , 0)

                lstDados(pIndex).Clear()

                While Not RecVarredura.EOF
                    lstDados(pIndex).AddItem(Strings.Left(RecVarredura.Fields("crsCodCurso").Value & Space(8), 8) & " - " & RecVarredura.Fields("crsTituloCurso").Value)

                    RecVarredura.MoveNext()
                End While

        End Select
' Also reached by Resume from the handler. Cases 0, 1 and 7 never open a recordset here, so the
' Nothing check avoids closing one that does not exist.
Sai_Carregar:
        If Not RecVarredura Is Nothing Then RecVarredura.Close()
        RecVarredura = Nothing
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
        Exit Sub
Erro_Carrega:
        lErr = CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Sub: sCarregaDados")
        ' A handler result of 5 resumes at the statement after the failing one; any other result
        ' goes to cleanup.
        If lErr = 5 Then Resume Next
        Resume Sai_Carregar

    End Sub

    ''' <summary>
    ''' Fills lstDados(1) with the branches of the checked companies (or every listed company under
    ''' restriction 2 or more), keeping only those with filHabilitado 0 or null.
    ''' </summary>
    Private Sub sListaFilial()

        On Error GoTo Erro_Listar

        Dim RecVarredura As ADODB.Recordset
        Dim X, lErr As Short
        Dim sSql As String
        sSql = ""
        EmpSel = ""
        For X = 0 To lstDados(0).ListCount - 1
            If lstDados(0).Selected(X) Or CR77Lib.oModObj.CR_TipoRestricao >= 2 Then
                EmpSel = EmpSel & "'" & Replace(Trim(VB.Left(lstDados(0).List(X), InStr(1, lstDados(0).List(X), "-") - 1)), "'", "''") & "',"
            End If
        Next
        If EmpSel = "" Then
            If Me.SSTab1.Tab <> 0 Then
                lErr = CR77Lib.oErr.CR_Msg(816, 16, "Crítica")
            End If
            SSTab1.Tab = 0
            Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
            Exit Sub
        Else
            EmpSel = VB.Left(EmpSel, VB6Methods.Len6(EmpSel) - 1)
            ' The list is cleared only once a filter exists, so an empty selection leaves the
            ' previous branches visible.
            lstDados(1).Clear()

            sSql = "SELECT DISTINCT F.filCodEmpresa,F.filNroFilial,F.filNomeFilial "

            ' Users above level 0 under restriction above 1 see only branches linked to one of
            ' their profiles. DISTINCT removes repeats when a branch is reached through several
            ' profiles.
            If (CR77LibLogin.HSIS.UsrNivel) > 0 And CR77Lib.oModObj.CR_TipoRestricao > 1 Then

                sSql = sSql & " FROM FILIAL F,SIS_PERFIL_FILIAL PF"
                sSql = sSql & " WHERE F.filCodEmpresa = PF.CodEmpresa"
                sSql = sSql & " AND F.filNroFilial = PF.NroFilial"

                sSql = sSql & " AND F.filCodEmpresa  in (" & EmpSel & ")"
                sSql = sSql & " AND (F.filHabilitado = 0 OR F.filHabilitado Is Null) "
                sSql = sSql & " AND PF.CodPerfil IN "
                sSql = sSql & " (SELECT UP.CodPerfil FROM SIS_USUARIO_PERFIL UP"
                ' The user name is uppercased before matching CodUsuario, and its quotes are
                ' doubled.
                sSql = sSql & " WHERE UP.CodUsuario='" & Replace(UCase(CR77LibLogin.HSIS.UsrNome), "'", "''") & "')"

            Else

                sSql = sSql & " FROM FILIAL F"
                sSql = sSql & " WHERE F.filCodEmpresa  in (" & EmpSel & ")"
                sSql = sSql & " AND (F.filHabilitado = 0 OR F.filHabilitado Is Null) "

            End If
            sSql = sSql & " ORDER BY F.filCodEmpresa, F.filNroFilial ASC"

            RecVarredura = CR77LibLogin.HSIS.BDConexao.Execute(sSql, , 0)

            While Not RecVarredura.EOF
                ' The branch number is zero-filled to 4 digits, e.g. 7 becomes "0007", giving "001
                ' - 0007 - name".
                lstDados(1).AddItem(RecVarredura.Fields("filCodEmpresa").Value & " - " & VB.Right("0000" & RecVarredura.Fields("filNroFilial").Value, 4) & " - " & RecVarredura.Fields("filNomeFilial").Value)
                RecVarredura.MoveNext()
            End While
        End If
Sai_Listar:
        If Not RecVarredura Is Nothing Then RecVarredura.Close()
        RecVarredura = Nothing
        Exit Sub

Erro_Listar:
        lErr = CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Carrega Filiais")
        If lErr = 5 Then Resume Next
        Resume Sai_Listar
    End Sub

    ''' <summary>
    ''' Checks or unchecks every item of pList, then selects the first item when the list has any.
    ''' </summary>
    Public Sub sMarcaDesmarcaTodos(ByRef pList As VB6CheckedListBox, ByRef pSel As Boolean)

        Dim i As Short

        With pList
            ' The list is hidden while each item is set and shown again afterwards.
            .Visible = False
            For i = 0 To .ListCount - 1
                .Selected(i) = pSel
            Next i
            .Visible = True
            If .ListCount > 0 Then
                .ListIndex = 0
            End If
        End With

    End Sub

End Class
