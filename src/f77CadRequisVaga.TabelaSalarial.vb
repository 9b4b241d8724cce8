' Handles the vacancy-requisition form's edit events, picklist results and salary-table logic.
' Once the form is not loading, most field-change handlers reset the toolbar through CR_SetBarra.
' Choosing a group in cbGrupos runs sBuscaDadosCargo, which looks up the cargo's group and class,
' loads the current salary table's levels into cbNiveis and loads the reference table through
' sBuscaTbSalRef. Typing a salary then runs sEnquadraNivel to select the matching level, and
' picking a level writes its value into the salary. The flags setaCB and bEnquadraNivel keep these
' combo handlers from re-entering one another.
Imports VB = Microsoft.VisualBasic
Imports VBLibrary
Imports VBLibrary.VB6Methods
Imports VBLibrary.VB6ArrayMethods

Partial Class f77CadRequisVaga
    Inherits VB6Form

    ''' <summary>
    ''' Form-level business objects shared by the handlers of this partial class.
    ''' </summary>
    Dim oCadRequis As New o77CadRequisVaga
    Dim oRequis As New o77RequisVaga
    Dim oCadVaga As New o77QuadroVagas
    Dim lUsrPriv As Integer
    Dim sUsrPrivInd As String = ""
    Dim Report1 As New CRRelMgr80.CRGerenciadorRelatorios '(NIMP)

#Region "Controles da toolbar"

    Private Sub opPerVaga_Click(ByRef Index As Short)

        If Not fLoading Then
            ' While fLoading is set, programmatic field filling leaves the toolbar alone. After
            ' loading, any user edit resets it with the pattern string that most edit handlers in
            ' this file share.
            CRTBAR1.CR_SetBarra("2221122")
        End If

    End Sub 'opPerVaga_Click

    Private Sub opTipoRequisicao_Click(ByRef Index As Short)

        If Not fLoading Then
            CRTBAR1.CR_SetBarra("2221122")
            ' A substitution type can only be chosen when the first requisition option is
            ' selected. Any other choice clears both substitution options and disables them, so no
            ' stale substitution value remains.
            If opTipoRequisicao.Item(0).Value = True Then
                opTipoSubstituicao.Item(0).Enabled = True
                opTipoSubstituicao.Item(1).Enabled = True
            Else
                opTipoSubstituicao.Item(0).Value = False
                opTipoSubstituicao.Item(1).Value = False
                opTipoSubstituicao.Item(0).Enabled = False
                opTipoSubstituicao.Item(1).Enabled = False


            End If

        End If

    End Sub 'opTipoRequisicao_Click

    Private Sub opTipoSubstituicao_Click(ByRef Index As Short)

        If Not fLoading Then
            CRTBAR1.CR_SetBarra("2221122")
        End If

    End Sub 'opTipoSubstituicao_Click

#End Region

#Region "PicList"

    ''' <summary>
    ''' Object for the selection process linked to the requisition.
    ''' </summary>
    Private oProcSelReqVaga As New o77ProcSeletRequis

    Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change

        ' Status False makes the handler blank the code field and its description for that
        ' picklist index and return. Indices 0 and 1 have nothing to clear, and index 3 is not
        ' handled at all.
        If Not Status Then

            Select Case Indice

                Case 2
                    txTipoSalario.Text = ""
                    lblTipoSalario.Caption = ""

                Case 4
                    txCodHorario.Text = ""
                    lblNomeHorario.Caption = ""

                Case 5
                    txCodProcSeletivo.Text = ""
                    lblProcessoSeletivo.Caption = ""

                Case 6
                    txTpContr.Text = ""
                    lblTpContr.Text = ""

                Case 7
                    txMotivoContr.Text = ""
                    lblMotivoContr.Text = ""

                Case 8
                    txCdReceb.Text = ""
                    lblCdReceb.Text = ""

                Case 9
                    txBancoPagto.Text = ""
                    lblBanco.Text = ""


                Case 10
                    txCodSind.Text = ""
                    lblSindicato.Caption = ""

                Case 0

                Case 1

            End Select

            ' The cursor is reset on this early-return path as well as at the end of the handler.
            Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
            Exit Sub

        End If

        ' Status True: Retorno1 goes into the code field and Retorno2 into its description label
        ' for each handled index.
        Select Case Indice

            Case 0

                txNroVaga.Text = PL1.Retorno1
                ' Index 0 fills the vacancy number and then reloads the vacancy through BuscaVaga.
                Call BuscaVaga()

            Case 2
                txTipoSalario.Text = PL1.Retorno1
                lblTipoSalario.Caption = PL1.Retorno2

            Case 4

                txCodHorario.Text = PL1.Retorno1
                lblNomeHorario.Caption = PL1.Retorno2

            Case 5

                txCodProcSeletivo.Text = PL1.Retorno1
                lblProcessoSeletivo.Caption = PL1.Retorno2

            Case 6

                txTpContr.Text = PL1.Retorno1
                lblTpContr.Text = PL1.Retorno2

            Case 7

                txMotivoContr.Text = PL1.Retorno1
                lblMotivoContr.Text = PL1.Retorno2

            Case 8

                txCdReceb.Text = PL1.Retorno1
                lblCdReceb.Text = PL1.Retorno2

            Case 9

                txBancoPagto.Text = PL1.Retorno1


                ' The bank label is built in pieces. With a bank number "001" it reads "Banco:
                ' 001-" followed by Retorno2. If CR_f76GetNroBanco returns an empty string, the
                ' label still equals "Banco: " and no dash is added.
                lblBanco.Text = "Banco: " & CR77Lib.oModObj.CR_f76GetNroBanco(txBancoPagto.Text)
                If lblBanco.Text <> "Banco: " Then
                    lblBanco.Text = lblBanco.Text & "-"
                End If
                lblBanco.Text = lblBanco.Text & PL1.Retorno2

                ' The agency part is appended only when the picklist returned one, as a tab, then
                ' "Ag.: ", Retorno3, a dash and Retorno4.
                If PL1.Retorno3 <> "" Then
                    lblBanco.Text = lblBanco.Text & _
                           vbTab & "Ag.: " & PL1.Retorno3 & "-" & PL1.Retorno4
                End If

            Case 10
                txCodSind.Text = PL1.Retorno1
                lblSindicato.Caption = PL1.Retorno2
                ' A newly chosen union goes through cbGrupos_Click, which reloads the cargo data
                ' only if setaCB is False and the group combo's text contains a "-".
                Call cbGrupos_Click()

            Case 1


        End Select

        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault

    End Sub 'PL1_Change

    Private Sub PL1_TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String) Handles PL1.TrapError

        ' Picklist errors go to the shared error handler, and the cursor is reset because the
        ' picklist may have left it busy.
        CR77Lib.oErr.CR_TrataErros(CodErro, Descricao, 16, "Picklist")
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault

    End Sub 'PL1_TrapError

#End Region

    Private Sub SSTab1_Click(ByRef PreviousTab As Short) Handles SSTab1.Click

        ' Leaving tab 1 presses the toolbar's search button through code.
        If PreviousTab = 1 Then
            CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.e7tbPesquisar)
        End If
    End Sub

    Private Sub txCodHorario_Change() Handles txCodHorario.Change

        If Not fLoading Then
            ' Same toolbar reset as the other edit handlers, skipped during loading.
            CRTBAR1.CR_SetBarra("2221122")
        End If

    End Sub

    Private Sub txCodProcSeletivo_Change() Handles txCodProcSeletivo.Change

        If Not fLoading Then
            CRTBAR1.CR_SetBarra("2221122")
        End If

    End Sub

    Private Sub txeDataAcaoAprovador_Change() Handles txeDataAcaoAprovador.Change

        If Not fLoading Then
            CRTBAR1.CR_SetBarra("2221122")
        End If

    End Sub

    Private Sub txeDataInclusao_Change() Handles txeDataInclusao.Change

        If Not fLoading Then
            CRTBAR1.CR_SetBarra("2221122")
        End If

    End Sub

    Private Sub txJustificativa1_Change() Handles txJustificativa1.Change

        If Not fLoading Then
            CRTBAR1.CR_SetBarra("2221122")
        End If

    End Sub

    Private Sub txNroVaga_Change() Handles txNroVaga.Change

        If Not fLoading Then
            CRTBAR1.CR_SetBarra("2221122")
        End If

    End Sub

    Private Sub txObservacaoAprov1_Change() Handles txObservacaoAprov1.Change

        If Not fLoading Then
            ' This handler passes a pattern that differs from the other edit handlers only in its
            ' last character.
            CRTBAR1.CR_SetBarra("2221121")
        End If

    End Sub

    Private Sub txObservacaoRequis1_Change() Handles txObservacaoRequis1.Change

        If Not fLoading Then
            CRTBAR1.CR_SetBarra("2221122")
        End If

    End Sub

    Private Sub txSalario_Change() Handles txSalario.Change

        If Not fLoading Then
            CRTBAR1.CR_SetBarra("2221122")
        End If

    End Sub

    Private Sub txSalario_KeyPress(ByRef KeyAscii As Short) Handles txSalario.KeyPress

        ' Enter is swallowed and the salary is reformatted in place with two decimals and thousand
        ' separators.
        If KeyAscii = 13 Then 'Enter
            KeyAscii = 0
            txSalario.Text = Format6(txSalario.Text, "#,##0.00", 0, 0)
        End If
        ' A typed period becomes a comma, so the decimal separator always arrives as a comma.
        If KeyAscii = 46 Then
            KeyAscii = 44
        End If

    End Sub

    Private Sub txSalario_LostFocus() Handles txSalario.LostFocus

        ' Leaving the field applies the same two-decimal format as Enter does.
        txSalario.Text = Format6(txSalario.Text, "#,##0.00", 0, 0)

    End Sub

    Private Sub txTipoSalario_Change() Handles txTipoSalario.Change

        If Not fLoading Then
            CRTBAR1.CR_SetBarra("2221122")
        End If

    End Sub

    Private Sub txTpContr_Change() Handles txTpContr.Change

        If Not fLoading Then
            CRTBAR1.CR_SetBarra("2221122")
        End If

    End Sub

    Private Sub txMotivoContr_Change() Handles txMotivoContr.Change

        If Not fLoading Then
            CRTBAR1.CR_SetBarra("2221122")
        End If

    End Sub

    Private Sub txCdReceb_Change() Handles txCdReceb.Change

        If Not fLoading Then
            CRTBAR1.CR_SetBarra("2221122")
        End If

    End Sub

    Private Sub txBancoPagto_Change() Handles txBancoPagto.Change

        If Not fLoading Then
            CRTBAR1.CR_SetBarra("2221122")
        End If

    End Sub

    Private Sub txeDataAdmissao_Change() Handles txeDataAdmissao.Change

        If Not fLoading Then
            CRTBAR1.CR_SetBarra("2221122")
        End If

    End Sub

#Region "Tabela Salarial"

    Private Sub sBuscaDadosCargo()

        Dim iResult As Short
        'ANTES DE BUSCAR: REGRA PARA VER QUAL CODIGO DE GRUPO P/ CARGOS MULTIPLOS VINC.
        'Caso nao ache grupo cadastrado para cargo, sCodGrupo fica branco e apresenta warning
        'Existe qdo tem 2 cargos com mesmo cod. mas grupo diferente.
        On Error GoTo Trata_Erro
        ' The hourglass is cleared at Sai_Funcao, which every exit path reaches, the error path
        ' included.
        Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass

        ' Group and class are cleared first, so a failed lookup leaves them empty and takes the
        ' no-group branch below.
        sCodGrupo = ""
        sCodClasse = ""

        With oCargoClasse
            .CodEmpresa = P_EmpCargo
            .CodCargo = mCodCargo
            ' An explicit group is passed only when mMultiplosVinculos is 1 and a group was
            ' picked. Otherwise the lookup runs with an empty group.
            If mMultiplosVinculos = 1 And P_crgCodGrupoCd1 <> "" Then
                .CodGrupo = P_crgCodGrupoCd1
            Else
                .CodGrupo = ""
            End If
            .LocalizaCargo()

            ' Retorno 0 takes the found group and class. Retorno 2 leaves at once. Other values
            ' fall through with both still empty.
            Select Case .Retorno
                Case 0
                    sCodGrupo = .CodGrupo
                    sCodClasse = .CodClasse

                    lblClasse.Caption = sCodClasse

                Case 2
                    GoTo Sai_Funcao
            End Select

        End With 'oCargoClasse

        ' Combo items have the form "code - name", so the code is the trimmed text before the
        ' first "-". setaCB is raised around each ListIndex change so that cbGrupos_Click, which
        ' calls this method, does not run again.
        If cbGrupos.ListCount > 0 Then

            If sCodGrupo <> "" Then
                'busca qual item eh o codigo do grupo
                setaCB = True
                cbGrupos.ListIndex = 0
                setaCB = False

                For iResult = 0 To cbGrupos.ListCount - 1
                    If sCodGrupo = Trim(VB.Left(cbGrupos.List(iResult), InStr(cbGrupos.List(iResult), "-") - 1)) Then
                        setaCB = True
                        cbGrupos.ListIndex = iResult
                        setaCB = False
                        Exit For
                    End If
                Next
            Else
                setaCB = True
                cbGrupos.ListIndex = 0
                setaCB = False
            End If
        Else
                ' With no groups loaded, the combo is disabled.
                cbGrupos.Enabled = False
        End If

        ' Levels stay disabled unless a salary table loads its levels successfully below.
        cbNiveis.Enabled = False

        If sCodGrupo <> "" Then

            'CR_fGetTabSalVigente : retorna True/False
            '   Se True => monta sCodTabela/dDataVigencia a partir do sCodGrupo
            With CR77Lib.oModObj
                ' When CR_fGetTabSalVigente returns True, the code reads sCodTabela and
                ' dDataVigencia for this group. An empty table code means there is no current
                ' table: the label shows NENHUMA, the reference table is still loaded, and free
                ' salary entry is allowed.
                If .CR_fGetTabSalVigente(0, sCodGrupo, sCodTabela, dDataVigencia, P_tbsParGbl4, lsCodSind) Then

                    If sCodTabela = "" Then
                        lblTabSal.Text = "NENHUMA"
                        Call sBuscaTbSalRef()
                        txSalario.Enabled = True
                        GoTo Sai_Funcao
                    End If

                    With oTabSal
                        .CodEmpresa = P_EmpCargo
                        .CodGrupo = sCodGrupo

                        'se oTabSal.CodGrupo carrega a TB definida como Grupo/Data Hist
                        '  senao, eh obsoleta
                        .CodTabela = sCodTabela

                        'necessário para localizar ObtemValor (TB por dDataVigencia)
                        .DataVigencia = dDataVigencia

                        .TotalSet = False
                        ' The table set is built without dates. The empty sCodTabela case was
                        ' already handled above.
                        .MontaSet(crEnumTBSModoMontaSet.e0tbsSemDatas)

                        If .Retorno = 0 Then

                            'carrega TbSal e dados correspondentes
                            lblTabSal.Caption = sCodTabela
                            ' The levels of the current class are loaded into cbNiveis. Retorno 1
                            ' shows error 253 and leaves the levels disabled.
                            .CarregaNiveis(cbNiveis, sCodClasse)

                            If .Retorno = 1 Then
                                iResult = CR77Lib.oErr.CR_ExibeErros(253, "", 16, "Crítica", 1)

                            ElseIf .Retorno = 0 Then

                                cbNiveis.Enabled = True

                                ' The level remembered from cbNiveis_Click is restored only if it
                                ' is in the range 1 to ListCount-1. Otherwise entry 0 is shown.
                                ' The current salary is then matched to a level.
                                If iNroNivel > 0 And iNroNivel < cbNiveis.ListCount Then
                                    cbNiveis.ListIndex = iNroNivel
                                Else
                                    cbNiveis.ListIndex = 0
                                End If

                                Call sEnquadraNivel(txSalario.Text)

                            End If

                        End If
                    End With

                End If
            End With    'CR77Lib.oModObj

            ' The reference table is loaded whether or not CR_fGetTabSalVigente succeeded.
            Call sBuscaTbSalRef()

        Else
            Call sBuscaTbSalRef()

            txSalario.Enabled = True

            ' The no-group message is shown only if sBuscaTbSalRef left the reference label empty.
            If lblTabSalRef.Text.Trim = "" Then lblTabSalRef.Text = "Este Cargo não está associado a um Grupo de Atividades"

        End If

        ' The step type shows "Fixo" unless bStepVariavel is set. A variable step always enables
        ' salary entry.
        lblTipoStep.Text = "Fixo"
        If bStepVariavel Then
            lblTipoStep.Text = "Variável"
            txSalario.Enabled = True
            bStepVariavel = True
        End If

Sai_Funcao:
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault

        Exit Sub

Trata_Erro:

        ' The error is shown, and Resume sends control to Sai_Funcao so the cursor is restored.
        iResult = CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Busca Dados do Cargo", 0)

        Resume Sai_Funcao

    End Sub

    Private Sub sCarregaGrupos(ByVal pCodCargo As String)

        Dim Ret As ADODB.Recordset
        Dim sSql As String
        On Error GoTo Trata_Erro

        sSql = ""

        ' Lists each distinct group linked to the given cargo, with its name. Single quotes in the
        ' company and cargo codes are doubled before being put into the SQL text.
        sSql = "SELECT DISTINCT CC.CodGrupo" & _
               ", CG.Denominacao "

        sSql = sSql & _
               " FROM CES_CARGO C, CES_CLASSE_CARGO CC, CES_GRUPO_ATIVIDADE CG" & _
               " WHERE C.CodEmpresa='" & Replace(P_EmpCargo, "'", "''") & "'" & _
               " AND C.Habilitado=0"

        sSql = sSql & _
               " AND C.CodEmpresa=CC.CodEmpresa" & _
               " AND C.CodCargo=CC.CodCargo" & _
                " AND CC.CodGrupo = CG.CodGrupo" & _
               " AND CC.CodCargo = '" & Replace(pCodCargo, "'", "''") & "'"

        sSql = sSql & "ORDER BY CC.CodGrupo ASC"
        Ret = HSIS.BDConexao.Execute(sSql, , 0)

        cbGrupos.Clear()

        While Not Ret.EOF
            ' Each item is written as "CodGrupo - Denominacao". sBuscaDadosCargo and
            ' cbGrupos_Click depend on this format, since they take the code from the text before
            ' the first "-".
            cbGrupos.AddItem(Ret.Fields("CodGrupo").Value & " - " & Ret.Fields("Denominacao").Value, -1)
            Ret.MoveNext()

            ' Yields to the message loop for each row so the form stays responsive during a long
            ' load.
            DoEvents6()

        End While

        Ret.Close()

        If cbGrupos.ListIndex > 0 Then
            cbGrupos.ListIndex = 0
        End If

        Exit Sub

Trata_Erro:
        Dim iResp As Short

        ' The recordset is closed on failure only if it was opened, and the error is then shown.
        If Not Ret Is Nothing AndAlso Ret.State = ADODB.ObjectStateEnum.adStateOpen Then Ret.Close()
        iResp = CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Carrega Grupos", 0)
        Exit Sub

    End Sub

    ' #TabelaSalarial
    '(i) - 13/09/2000 - Na busca de Grupo - cbGrupos.Click e quando por Vincjob
    '    - a propriedade sCodGrupoCb eh atribuida a partir da Carga do CB Grupo.
    '    - quando eh selecionado "Todos" segundo separador do txSalario, sCodGrupoCb
    '    - eh zerada, como esta ok em Cadh3001.

    Private Sub cbGrupos_Click() Handles cbGrupos.Click

        Dim iSepara As Short

        ' Ignored while setaCB is True, meaning the selection was made by code in
        ' sBuscaDadosCargo.
        If setaCB = False Then

            iSepara = InStr(cbGrupos.Text, "-")
            If cbGrupos.Text <> "" And iSepara <> 0 Then

                sCodGrupoCb = Trim(VB.Left(cbGrupos.Text, iSepara - 1))
                'Localiza Classe 1 e Cargos/Grupos/Classes 2+
                P_crgCodGrupoCd1 = sCodGrupoCb
                Call sBuscaDadosCargo()
                txSalario.Text = ""

                If cbNiveis.ListCount > 0 Then
                    cbNiveis.ListIndex = 0 'Torna visível 1o Nível do cbNiveis ao Click
                End If

            Else
                ' Empty text or text with no "-" clears the remembered group.
                sCodGrupoCb = ""
            End If

        End If

    End Sub 'cbGrupos_Click

    ' #TabelaSalarial
    Private Sub txSalario_KeyUp(ByRef keyCode As Short, ByRef shift As Short) Handles txSalario.KeyUp

        ' The salary is rematched to a level on each key release, but only when the level combo is
        ' enabled and has items.
        If cbNiveis.Enabled Then
            If cbNiveis.Items.Count > 0 Then
                Call sEnquadraNivel(txSalario.Text)
            End If
        End If

    End Sub


    Private Sub sEnquadraNivel(ByVal pValor As String)

        Dim iCont As Short
        Dim iNivel As Short

        iCont = 0
        iNivel = 0
        ' bEnquadraNivel stays True while the selection changes, so cbNiveis_Click does not copy
        ' the level value back into txSalario. The non-numeric early exit clears the flag first.
        bEnquadraNivel = True

        If pValor.Trim = "" Then pValor = "0"
        ' An empty value counts as 0, and a leading separator gets a 0, so ",5" becomes "0,5".
        If pValor.Trim.Substring(0, 1) = "." Or pValor.Trim.Substring(0, 1) = "," Then pValor = "0" & pValor
        If Not IsNumeric(pValor) Then
            bEnquadraNivel = False
            Exit Sub
        End If

        ' Entry 0 is skipped. Each level value is the text after the item's first "-".
        For iCont = 1 To cbNiveis.Items.Count - 1

            If CDbl(pValor) = CDbl((Trim(VB.Right(cbNiveis.Items.Item(iCont).ToString, Len6(cbNiveis.Items.Item(iCont).ToString) - InStr(cbNiveis.Items.Item(iCont).ToString, "-"))))) _
            Then
                iNivel = iCont
                Exit For
            ElseIf bStepVariavel Then   'se não achar, procura pelo acima valor a ser encontrado

                ' Example with levels 1000, 1200 and 1400 at indices 1 to 3. A value of 1200
                ' matches index 2. With a variable step, 1300 passes 1000 and 1200 and stops at
                ' index 2, while 1500 exceeds the last level and gives index 0. A fixed step with
                ' no exact match also gives 0.
                If CDbl(pValor) > CDbl((Trim(VB.Right(cbNiveis.Items.Item(iCont).ToString, Len6(cbNiveis.Items.Item(iCont).ToString) - InStr(cbNiveis.Items.Item(iCont).ToString, "-"))))) Then

                    If iCont = cbNiveis.Items.Count - 1 Then 'se for o ultimo item e entrrontrou valor maior que o step
                        iNivel = 0
                        Exit For
                    Else
                        iNivel = iCont
                    End If
                End If
            End If
        Next

        cbNiveis.SelectedIndex = iNivel

        bEnquadraNivel = False

    End Sub

    Private Sub sBuscaTbSalRef()

        Dim iResult As Short

        On Error GoTo Trata_Erro

        ' The label is cleared first. With no cargo code or class shown, the method leaves with
        ' the label empty.
        lblTabSalRef.Text = ""

        If mCodCargo = "" OrElse lblClasse.Caption = "" Then
            Exit Sub
        End If

        With CR77Lib.oModObj

            ' Mode 1 asks CR_fGetTabSalVigente for the reference table and fills sCodTabRef and
            ' dDataVigRef.
            If .CR_fGetTabSalVigente(1, sCodGrupo, sCodTabRef, dDataVigRef, 0, "") Then

                If sCodTabRef = "" Then
                    lblTabSalRef.Text = "Não há Tabela Salarial de Ref. vigente"
                Else
                    With oTabRef
                        .CodEmpresa = P_EmpCargo

                        .CodGrupo = sCodGrupo
                        .CodTabela = sCodTabRef

                        .DataVigencia = dDataVigRef
                        .TotalSet = False
                        .MontaSet(crEnumTBRModoMontaSet.e0tbrSemDatas)

                        If .Retorno = 0 Then
                            'carrega TbSal e dados correspondentes
                            lblTabSalRef.Text = "Tab. Sal. Ref.: " & .CodTabela & .Denominacao
                            ' CarregaNiveis fills vFaixa and returns the number of levels. The
                            ' label warns when that number is 0 or differs from the upper bound of
                            ' vFaixa.
                            iNroNiveisRef = .CarregaNiveis(vFaixa, sCodClasse)
                            If Not UBound6(vFaixa, 1) = iNroNiveisRef Or iNroNiveisRef = 0 Then
                                lblTabSalRef.Text = "Número de níveis incompatível com faixas"
                            End If
                        Else
                            lblTabSalRef.Text = "Não há Tabela Salarial de Ref. vigente"
                        End If

                    End With

                End If

            End If
        End With

Sai_Funcao:
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault

        Exit Sub

Trata_Erro:

        iResult = CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Busca Tabela Referência", 0)

        Resume Sai_Funcao

    End Sub

    Private Sub cbNiveis_Click() Handles cbNiveis.Click

        ' Runs only for user selections. During loading or sEnquadraNivel, the change is ignored.
        If Not lfLoading And Not bEnquadraNivel Then

            If cbNiveis.ListIndex > 0 Then
                ' ItemData of the chosen entry is stored in iNroNivel, and sBuscaDadosCargo uses
                ' it to restore this level later. The salary is set to the level value taken after
                ' the first "-". Entry 0 changes nothing.
                iNroNivel = cbNiveis.ItemData(cbNiveis.ListIndex)

                'Colocado correcao para setar nivel minimo no campo txSalario.
                txSalario.Text = Trim(VB.Right(cbNiveis.Text, Len6(cbNiveis.Text) - InStr(cbNiveis.Text, "-")))

                If Not lfLoading Then
                    CRTBAR1.CR_SetBarra("000110")
                End If
            End If

        End If

    End Sub

#End Region

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        ' InitializeComponents wraps designer controls into control arrays. The Index each handler
        ' receives is the position in the array, not the name suffix, so
        ' opTipoSubstituicao.Item(0) is the _001 button and opTipoRequisicao.Item(0) is _000.
        MyBase.New()
        InitializeComponents()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub InitializeComponents()
        MyBase.ObjectIsInitializing = True
        InitializeComponent()
        fraIntervaloDatas = New VB6ControlArray(Of VB6Frame)(New VB6Frame() {fraIntervaloDatas_000})
        mskDataFim = New VB6ControlArray(Of VB6MaskEdBox)(New VB6MaskEdBox() {mskDataFim_000})
        mskDataIni = New VB6ControlArray(Of VB6MaskEdBox)(New VB6MaskEdBox() {mskDataIni_000})
        lblDataFim = New VB6ControlArray(Of VB6Label)(New VB6Label() {lblDataFim_000})
        lblDataIni = New VB6ControlArray(Of VB6Label)(New VB6Label() {lblDataIni_000})
        opTipoSubstituicao = New VB6ControlArray(Of VB6OptionButton)(New VB6OptionButton() {opTipoSubstituicao_001, opTipoSubstituicao_000})
        opTipoRequisicao = New VB6ControlArray(Of VB6OptionButton)(New VB6OptionButton() {opTipoRequisicao_000, opTipoRequisicao_001})
        cmdPlst = New VB6ControlArray(Of VB6CommandButton)(New VB6CommandButton() {cmdPlst_000, cmdPlst_004, cmdPlst_002, cmdPlst_005, cmdPlst_006, cmdPlst_007, cmdPlst_008, cmdPlst_009})
        opPerVaga = New VB6ControlArray(Of VB6OptionButton)(New VB6OptionButton() {opPerVaga_001, opPerVaga_000})
        opOrigem = New VB6ControlArray(Of VB6OptionButton)(New VB6OptionButton() {opOrigem_002, opOrigem_000, opOrigem_001})
        MyBase.ObjectIsInitializing = False
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Owned components are released only on explicit disposal, and Finally lets the base
            ' class dispose even if that step throws.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
