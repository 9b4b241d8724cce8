' Prints the dependents report for the whole company, one branch, one lotação or the single person
' whose keys the caller passed in. The caller sets the CR_ properties and then calls CR_Exibe,
' which shows the form modally. Form_Load fills the branch combo, sets up the toolbar and creates
' the report manager. The print toolbar button runs sImprime, which checks the competence and the
' chosen scope, turns stored edit formats into print masks, builds one selection formula and runs
' either the radepe or the radesf report. optOpc_Click keeps the break options in line with the
' scope, and the lotação picklist returns its pick through PL1_Change.
Imports VB = Microsoft.VisualBasic

Partial Friend Class f76CadDependImp
    Inherits VBLibrary.VB6Form

    Dim mCodPessoa As Integer
    ''' <summary>
    ''' Matricula, branch and grouping code of the current person. sImprime reads matricula and
    ''' branch only for scope option 3. mCodAgrupMatr is also added for every scope while
    ''' chkTpPessoa is unchecked.
    ''' </summary>
    Dim mMatricula As Integer
    Dim mNroFilial As Short
    Dim mCodAgrupMatr As String = ""
    ''' <summary>
    ''' Written into the selection formula unquoted, as a number, for every scope.
    ''' </summary>
    Dim mCandidato As Short

    ''' <summary>
    ''' Competence text copied from txeCompet on LostFocus. Empty means none was entered, which
    ''' skips the competence checks and the age filter in sImprime.
    ''' </summary>
    Dim lsDtCompet As String = ""
    Dim llCompetencia As Integer
    '-----------------------------------------------------------------------------------------
    'Public Properties     Description
    'CR_CodPessoa          Specifies the CodPessoa
    'CR_Matricula          Especifica a própria Matricula
    'CR_NroFilial          Especifica o Nro. em que a pessoa etsá lotada
    'CR_Candidato          Específica o código da pessoa (Candidato ou Pessoa Física) que 
    '                      será considerada na inclusão dos dependentes
    '-----------------------------------------------------------------------------------------
    Public WriteOnly Property CR_Candidato() As Short
        Set(ByVal Value As Short)
            ' These write-only inputs must be set before CR_Exibe, because Me.Show(1) blocks until
            ' the form closes and sImprime reads only the backing fields.
            mCandidato = Value
        End Set
    End Property
    Public WriteOnly Property CR_CodPessoa() As Integer
        Set(ByVal Value As Integer)
            mCodPessoa = Value
        End Set
    End Property
    Public WriteOnly Property CR_Matricula() As Integer
        Set(ByVal Value As Integer)
            mMatricula = Value
        End Set
    End Property
    Public WriteOnly Property CR_NroFilial() As Short
        Set(ByVal Value As Short)
            mNroFilial = Value
        End Set
    End Property
    Public WriteOnly Property CR_CodAgrupMatr() As String
        Set(ByVal Value As String)
            mCodAgrupMatr = Value
        End Set
    End Property
    '-----------------------------------------------------------------------------------------
    Public Function CR_Exibe() As Boolean
        ' Returns True once the modal form closes. Any error raised by showing it becomes a
        ' message and a False result.
        On Error GoTo Trata_Erro

        CR_Exibe = True
        ' Shown modally: its caller, the dependents screen, is modal, and a window shown modeless
        ' from it would stay disabled behind it.
        Me.Show(1)

        Exit Function

Trata_Erro:

        Call oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical + vbOKOnly, "Exibição", 0)
        CR_Exibe = False
        Resume Exit_Function

Exit_Function:

    End Function

    '-----------------------------------------------------------------------------------------
    Private Sub sImprime()

        Dim iPos As Short
        Dim sChar As String = ""
        Dim sMaskEmpresa As String = ""
        Dim sMaskEmpresaF As String = ""
        Dim sMaskPessoaF As String = ""
        Dim sMaskPessoa As String = ""
        Dim sCPFMask As String = ""
        Dim sCheckCPFMask As String = ""
        Dim sRegIdentCivilMask As String = ""
        Dim lnAnoCompet As Short
        Dim lnMesCompet As Short
        Dim lnUltDiaMesCompet As Short

        On Error GoTo Trata_Erro

        Dim lsFormula As String = ""

        ' With no competence, lnAnoCompet and lnMesCompet stay 0. That causes no harm, because
        ' they are read again only under the same test at the age filter.
        If lsDtCompet <> "" Then

            ' The first four characters are taken as the year. Val stops at the first non-digit,
            ' so text such as 'ab12' gives 0 and fails the 1900 bound. Every early exit here
            ' happens before the hourglass is set, so no pointer reset is needed.
            If (Val(VB.Left(lsDtCompet, 4)) < 1900) Or (Val(VB.Left(lsDtCompet, 4)) > 9999) Then
                Call CR77Lib.oErr.CR_Msg(130, vbCritical + vbOKOnly, "Crítica")
                txeCompet.SetFocus()
                Exit Sub
            End If

            ' The last two characters are the month, compared as text, so '00' and '13' fall
            ' outside '01'..'12' and are rejected.
            If (VB.Right(lsDtCompet, 2) < "01") Or VB.Right(lsDtCompet, 2) > "12" Then
                Call oErr.CR_Msg(21, vbCritical + vbOKOnly, "Crítica")
                txeCompet.SetFocus()
                Exit Sub
            End If

            ' For '202405' this gives year 2024 and month 5.
            lnAnoCompet = Val(VB.Left(lsDtCompet, 4))
            lnMesCompet = Val(VB.Right(lsDtCompet, 2))

            lnUltDiaMesCompet = oLib.CR_fUltimoDiaMes(lnMesCompet, lnAnoCompet)

            lnUltDiaMesCompet = 1

            Dim lsCompeAtual As String = VBLibrary.VB6Methods.Format6(lnUltDiaMesCompet, "00", 0, 0) & "/" & _
                                VBLibrary.VB6Methods.Format6(lnMesCompet, "00", 0, 0) & "/" & _
                                VBLibrary.VB6Methods.Format6(lnAnoCompet, "0000", 0, 0)

            Call VBLibrary.VB6Methods.Format6(lsCompeAtual, "dd/mm/yyyy", 0, 0)

        End If

        ' Lotação scope needs a code picked first, so focus goes to the picklist button that fills
        ' txLotacao.
        If optOpc(2).Value = True Then
            If Trim(txLotacao.Text) = "" Then
                Call VBLibrary.VB6Methods.MsgBox6("Informe a Lotação!", vbInformation + vbOKOnly, "Crítica")
                cmdPLst(0).SetFocus()
                Exit Sub
            End If
        End If

        ' Collaborator scope needs the matricula passed through CR_Matricula. A value of 0 means
        ' none was passed.
        If optOpc(3).Value = True And mMatricula = 0 Then
            Call VBLibrary.VB6Methods.MsgBox6("Informe uma matrícula!", vbCritical + vbOKOnly, "Impressão")
            Exit Sub
        End If

        ' Each lookup fills a mask and a format string by reference and returns a value above 0 on
        ' failure. A failure stops printing with its own message before the hourglass is shown.
        If oModObj.CR_fGetMascEdicao(6, "global", sMaskEmpresa, sMaskEmpresaF) > 0 Then
            Call oErr.CR_Msg(32, vbCritical + vbOKOnly, "Crítica")
            Exit Sub
        End If

        If oModObj.CR_fGetMascEdicao(13, "global", sMaskPessoa, sMaskPessoaF) > 0 Then
            Call oErr.CR_Msg(34, vbCritical + vbOKOnly, "Crítica")
            Exit Sub
        End If

        If oModObj.CR_fGetMascEdicao(19, "global", RegIdentCivilmask, RegIdentCivilFormat) > 0 Then
            Call oErr.CR_Msg(754, vbCritical + vbOKOnly, "Crítica")
            Exit Sub
        End If

        ' From here on, every exit, normal or through Trata_Erro, passes Exit_Sub, which restores
        ' the pointer.
        Me.MousePointer = vbHourglass

        '--- Máscara para imprimir o CPF ---
        For iPos = 1 To 30
            ' Reads at most 30 characters of the format and stops at the first space. It turns
            ' each '@' into 'X', drops each '\' and copies anything else. For example,
            ' '@@@\.@@@-@@' becomes 'XXX.XXX-XX'. Past the end of a shorter format, Mid returns an
            ' empty string, which adds nothing.
            sChar = Mid(sMaskEmpresaF, iPos, 1)
            If sChar = " " Then
                Exit For
            ElseIf sChar = "@" Then
                sCPFMask = sCPFMask & "X"
            ElseIf sChar = "\" Then
            Else
                sCPFMask = sCPFMask & Mid(sMaskEmpresaF, iPos, 1)
            End If
        Next

        '--- Máscara para imprimir a Identidade ---

        For iPos = 1 To 30
            ' Same conversion applied to the second lookup's format. The result fills the
            ' maskImpIdentidade slot.
            sChar = Mid(sMaskPessoaF, iPos, 1)
            If sChar = " " Then
                Exit For
            ElseIf sChar = "@" Then
                sCheckCPFMask = sCheckCPFMask & "X"
            ElseIf sChar = "\" Then
            Else
                sCheckCPFMask = sCheckCPFMask & Mid(sMaskPessoaF, iPos, 1)
            End If
        Next

        '--- Máscara para imprimir a Registro de Identificação Civil (RIC) ---
        For iPos = 1 To 30
            ' Same conversion for the format the third lookup stored in the class fields. The
            ' result fills maskImpRIC.
            sChar = Mid(RegIdentCivilFormat, iPos, 1)
            If sChar = " " Then
                Exit For
            ElseIf sChar = "@" Then
                sRegIdentCivilMask = sRegIdentCivilMask & "X"
            ElseIf sChar = "\" Then
            Else
                sRegIdentCivilMask = sRegIdentCivilMask & Mid(RegIdentCivilFormat, iPos, 1)
            End If
        Next

        ' Preview window geometry is applied again before each print, as in Form_Load.
        Call CR77LibRelats.CR_s77SetRPreviewDim(Report1, "Cadastro de Dependentes")

        ' Logs the report onto the database with the data source and credentials held in the
        ' connection registry.
        Report1.LogOnServer(CR77Lib.CR_oRegConexao.FonteDados, CR77Lib.CR_oRegConexao.UserID, CR77Lib.CR_oRegConexao.UserPWD)

        ' The company clause is always first. Every later clause begins with its own ' and ', so
        ' the remaining appends can come in any order.
        lsFormula = "{MATRICULA_EXTERNA.mteCodEmpresa} = '" & CR77LibLogin.HSIS.CodEmpresa & "'"

        ' With chkTpPessoa unchecked, the grouping code filters every scope. When it is checked,
        ' the code is added only for scope 3 below.
        If chkTpPessoa.Value = VBLibrary.VBRUN.CheckBoxConstants.vbUnchecked Then
            lsFormula = lsFormula & " and {MATRICULA_EXTERNA.mteCodAgrupMatr} = '" & mCodAgrupMatr & "'"
        End If

        lsFormula = lsFormula & " and {MATRICULA_EXTERNA.mteCandidato} = " & CStr(mCandidato)

        ' Scope 0 adds no branch clause, so the whole company is selected. Scopes 1 and 2 take the
        ' branch number from the combo text through Val, so '12 - Centro' gives 12.
        If optOpc(1).Value = True Then
            lsFormula = lsFormula & " and {MATRICULA_EXTERNA.mteNroFilial} = " & Val(cbFilial.Text)

        ElseIf optOpc(2).Value = True Then
            lsFormula = lsFormula & " and {MATRICULA_EXTERNA.mteNroFilial} = " & Val(cbFilial.Text)
            lsFormula = lsFormula & " and {PESSOA_FUNC.pfuCodLotacao} = '" & txLotacao.Text & "'"

        ElseIf optOpc(3).Value = True Then
            ' Scope 3 uses the branch and matricula passed in by the caller, not the combo
            ' selection.
            lsFormula = lsFormula & " and {MATRICULA_EXTERNA.mteNroFilial} = " & mNroFilial
            If chkTpPessoa.Value = VBLibrary.VBRUN.CheckBoxConstants.vbChecked Then
                lsFormula = lsFormula & " and {MATRICULA_EXTERNA.mteCodAgrupMatr} = '" & mCodAgrupMatr & "'"
            End If
            lsFormula = lsFormula & " and {MATRICULA_EXTERNA.mteNroMatrExterno} = " & mMatricula
        End If

        If optOpc(3).Value <> True Then
            'Colaborador não selecionado, daí verifica a inclusão de colaboradores rescindidos.
            If Check1.Value = 0 Then
                ' Outside scope 3, rows with situation '3' are left out unless Check1 is ticked.
                ' In scope 3 the chosen person is printed regardless of Check1.
                lsFormula = lsFormula & " AND {MATRICULA_EXTERNA.mteUltSituacao} <> '3'"
            End If
        End If

        ' Restriction text for the user's branch and lotação fields. It is appended unchanged,
        ' with no connector added here.
        Dim lsRestricao As String = CR77Lib.CR_GetSqlRelRestricao(CR77LibLogin.HSIS.CodEmpresa, _
                                             "{MATRICULA_EXTERNA.mteNroFilial}", "{PESSOA_FUNC.pfuCodLotacao}", _
                                             CType(CR77Lib.oModObj.CR_TipoRestricao, crEnumTipoRestricao))

        lsFormula = lsFormula & lsRestricao

        ' Formula slots are numbered: 0 holds the company name, 1 the break type, and 2 to 5 the
        ' masks and CustomID used by radepe.
        Report1.SetFormula("NomEmpr= '" & CR77LibLogin.HSIS.NomeEmpresa & "'", 0)

        '---------
        '--- tipos de Quebra ---
        If opRes(0).Value = True Then
            ' TpQbr 1, 2 or 3 follows the selected opRes option. optOpc_Click keeps the break from
            ' being coarser than the scope.
            Report1.SetFormula("TpQbr= 1", 1)

        ElseIf opRes(1).Value = True Then
            Report1.SetFormula("TpQbr= 2", 1)

        Else
            Report1.SetFormula("TpQbr= 3", 1)

        End If

        '---------
        If optAfast(0).Value = True Then
            ' optAfast(0) selects the radepe report, which alone receives the masks built above.
            Report1.ReportFileName = CR77Lib.CR_f76MontaNomeExterno("radepe", False, 0)

            Report1.SetFormula("maskImpCPF= '" & sCPFMask & "'", 2)
            Report1.SetFormula("CustomID= '" & CR77LibLogin.HSIS.CustomID & "'", 3)
            Report1.SetFormula("maskImpIdentidade= '" & sCheckCPFMask & "'", 4)
            Report1.SetFormula("maskImpRIC= '" & sRegIdentCivilMask & "'", 5)

        Else

            ' Keeps a dependent when its type has no age limit (0), or when it was born on or
            ' after the date limit years before the competence. For competence 2024/05 and limit
            ' 14, the bound is date(2010, 5, lnUltDiaMesCompet).
            If lsDtCompet <> "" Then
                lsFormula = lsFormula & " AND ({TIPO_DEPEND.tdpSFLimiteIdade}=0"
                lsFormula = lsFormula _
                            & " OR {DEPENDENTE.depDataNascDep} >= date(" & CStr(lnAnoCompet) & _
                            " - {TIPO_DEPEND.tdpSFLimiteIdade}," & CStr(lnMesCompet) & "," & CStr(lnUltDiaMesCompet) & "))"
            End If

            ' The family-allowance report gets slots 2 to 5 emptied.
            Report1.ReportFileName = CR77Lib.CR_f76MontaNomeExterno("radesf", False, 0)
            Report1.SetFormula("", 2)
            Report1.SetFormula("", 3)
            Report1.SetFormula("", 4)
            Report1.SetFormula("", 5)
        End If

        ' Assigned only after every clause, including the age filter, has been appended.
        Report1.SelectionFormula = lsFormula

        ' Action(1) returns False when the report fails. The manager's own code and message are
        ' shown, and the sub then falls through to Exit_Sub.
        If Report1.Action(1) = False Then
            Call oErr.CR_ExibeErros(Report1.CodErro, Report1.MsgErro, vbCritical + vbOKOnly, "Impressão", 0)
        End If

Exit_Sub:

        Me.MousePointer = vbDefault
        Exit Sub

Trata_Erro:

        ' Runtime errors are shown and then resume at Exit_Sub, so the pointer is still restored.
        Call oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical + vbOKOnly, "Impressão", 0)
        Resume Exit_Sub

    End Sub

    ''' <summary>
    ''' Sets up the shared picklist PL1 for the button's Index and opens it. The pick comes back
    ''' through PL1_Change with the same Index, and only Index 0 (lotação) is handled on both sides.
    ''' </summary>
    Private Sub cmdPLst_Click(ByRef Index As Short)

        PL1.DBClasse = CR77LibLogin.HSIS.BDClasse
        Call CR77LibLogin.SetaConexao(PL1.DBConexao)

        PL1.Tipo = CRPLst80.crEnumTipoPickList.crPListLookUp '-- Padrão
        PL1.Indice = Index

        Select Case Index

            Case 0
                PL1.Titulo = "Lotação"
                PL1.Campo1 = "lotCodLotacao"
                PL1.Campo2 = "lotDenominacao"

                ' Lists only lotações of the company in P_EmpLotac with lotHabilitado = 0.
                PL1.Sql = "LOTACAO WHERE lotCodEmpresa='" & CR77Lib.P_EmpLotac & "'" & _
                            " AND lotHabilitado=0"

                ' Two orderings are supplied, one by code and one by denomination.
                PL1.SqlOrdCod = "ORDER BY lotCodLotacao ASC"
                PL1.SqlOrdAlfa = "ORDER BY lotDenominacao ASC"

        End Select

        PL1.Ativa()

    End Sub

    ''' <summary>
    ''' Only the SAI and IMPRIME keys act. SAI unloads at once, and IMPRIME leaves its own error
    ''' handling to sImprime.
    ''' </summary>
    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado

        On Error GoTo Trata_Erro

        Select Case Button.Key

            Case "SAI"
                Call VBLibrary.VB6Methods.Unload6(Me)
                Exit Sub

            Case "IMPRIME"
                Call sImprime()
        End Select

Exit_Sub:

        Me.MousePointer = vbDefault
        Exit Sub

Trata_Erro:

        Call oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical + vbOKOnly, "Operação", 0)
        Resume Exit_Sub

    End Sub
    '--------------------------------------------------------------------------------------'
    Private Sub Form_Load() Handles MyBase.Load

        '--------------------------------------------------------------------------------------
        'Configura o ArquivoHelp de Uso desta tela
        '--------------------------------------------------------------------------------------
        Call CR77Lib.setaHelpContextID(Me)
        '--------------------------------------------------------------------------------------
        Me.MousePointer = vbHourglass
        '--------------------------------------------------------------------------------------
        'Centraliza o formulário e controla o tamanho máximo do mesmo
        '--------------------------------------------------------------------------------------
        Call CR77LibView.CR_s76CenterForm(Me)
        '--------------------------------------------------------------------------------------
        'Funcoes disponives para este Form
        '--------------------------------------------------------------------------------------
        CRTBAR1.CR_MostraTitulo(CR77LibLogin.HSIS.MostraTituloTBar)
        ' Toolbar clicks arrive in CRTBAR1_Clicado.
        CRTBAR1.CR_SetBarra("0000001")
        '--------------------------------------------------------------------------------------
        'Popula combo de Filiais
        '--------------------------------------------------------------------------------------
        CR77Lib.oModObj.CR_sCarregaFiliais(cbFilial, 0)
        '--------------------------------------------------------------------------------------
        'Abre o Objeto do Relatório
        '--------------------------------------------------------------------------------------
        Report1 = New CRRelMgr80.CRGerenciadorRelatorios

        '------------------------------------------------------------------------------------------------------------------------------------
        'Define a posição e tamanho da janela do Relatório
        '------------------------------------------------------------------------------------------------------------------------------------
        Call CR77LibRelats.CR_s77SetRPreviewDim(Report1, "Cadastro de Dependentes")
        '----------------------------------------------------------------------------------------------------
        optOpc(1).Value = True
        '----------------------------------------------------------------------------------------------------
        'Finaliza
        '----------------------------------------------------------------------------------------------------

        Me.MousePointer = vbDefault

    End Sub

    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload


    End Sub

    ''' <summary>
    ''' Break options may not be coarser than the scope. Company scope allows all three, branch
    ''' scope drops the company break, and lotação or collaborator scope leaves only the lotação
    ''' break.
    ''' </summary>
    Private Sub optOpc_Click(ByRef Index As Short)

        Select Case Index

            Case 0 '--- Empresa

                'Habilita os 3 tipos de quebra de página
                opRes(0).Enabled = True
                opRes(1).Enabled = True
                opRes(2).Enabled = True

            Case 1 '--- Filial

                'Se o tipo de quebra 'Empresa' estiver selecionado, seleciona 'Filial'.
                If opRes(0).Value = True Then
                    ' The selection moves before the option is disabled, so a disabled break is
                    ' never left selected.
                    opRes(1).Value = True
                End If
                'Desabilita 'Empresa'
                opRes(0).Enabled = False
                'Habilita ' Filial' e 'Lotação'
                opRes(1).Enabled = True
                opRes(2).Enabled = True

            Case 2 '--- Lotação

                'Se o tipo de quebra 'Empresa' ou 'Filial' estiver selecionado, seleciona 'Lotação'.
                If opRes(0).Value = True Or opRes(1).Value = True Then
                    opRes(2).Value = True
                End If
                'Desabilita 'Empresa' e 'Filial'
                opRes(0).Enabled = False
                opRes(1).Enabled = False
                'Habilita 'Lotação'
                opRes(2).Enabled = True

            Case 3 '--- Colaborador Corrente

                'Se o tipo de quebra 'Empresa' ou 'Filial' estiver selecionado, seleciona 'Lotação'.
                If opRes(0).Value = True Or opRes(1).Value = True Then
                    opRes(2).Value = True
                End If
                'Desabilita 'Empresa' e 'Filial'
                opRes(0).Enabled = False
                opRes(1).Enabled = False
                'Habilita 'Lotação'
                opRes(2).Enabled = True
        End Select
    End Sub

    ''' <summary>
    ''' A cancelled or empty pick (Status False) clears txLotacao. A successful pick for Indice 0
    ''' copies Retorno1 into it, which sImprime then requires in lotação scope.
    ''' </summary>
    Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change

        If Status = False Then

            Select Case Indice

                Case 0
                    txLotacao.Text = ""
            End Select

        ElseIf Indice = 0 Then
            txLotacao.Text = PL1.Retorno1
        End If

        Me.MousePointer = vbDefault
    End Sub

    ''' <summary>
    ''' Picklist errors go to the common error display with the caption 'Picklist'.
    ''' </summary>
    Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError

        Call CR77Lib.oErr.CR_TrataErros(CodErro, Descricao, vbCritical + vbOKOnly, "Picklist")

    End Sub


    ''' <summary>
    ''' Both competence fields change together. Clearing the box clears both, which turns off the
    ''' competence checks and the age filter at print time.
    ''' </summary>
    Private Sub txeCompet_LostFocus() Handles txeCompet.LostFocus
        If CR77Lib.oModObj.GetTextBoxValue(txeCompet) <> "" Then
            llCompetencia = CInt(CR77Lib.oModObj.GetTextBoxValue(txeCompet))
            lsDtCompet = CR77Lib.oModObj.GetTextBoxValue(txeCompet)
        Else
            llCompetencia = 0
            lsDtCompet = ""
        End If
    End Sub
    ' -- Relatório
    Private Report1 As New CRRelMgr80.CRGerenciadorRelatorios
    ''' <summary>
    ''' Filled by the third lookup in sImprime. RegIdentCivilFormat is the field read to build the
    ''' RIC print mask.
    ''' </summary>
    Private RegIdentCivilmask As String = ""
    Private RegIdentCivilFormat As String = ""
End Class
