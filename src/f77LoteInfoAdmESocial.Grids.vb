' Fills this form's fields from data objects: the first routine looks up a position's group and
' class, then the salary table in force for that group, and loads that table's levels into
' cbNiveis. The other two page through the current lot's benefit records and gratification records
' and write them into two flex grids. Both grid routines size the grid to its visible height,
' write one row per record while Retorno is 0, grow the grid as needed and call LeProximo to
' advance. The lot comes from S_ZenbeTra.sCodLote, and an hourglass pointer is shown while each
' routine works.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports VBLibrary
Imports VBLibrary.VB6Methods

Partial Friend Class f77LoteInfoAdmESocial
	Inherits VB6Form
    'área de dados da tela

    'domínio
    Public WithEvents grBnfDep As VB6MSFlexGrid

    '||   Subrotinas Locais  ||
    Private Sub sBuscaDadosCargo(ByVal pCodCargo As String, ByVal pCodGrupo As String)


        ' Any error jumps to L2, which reports it and resumes at L1, so the objects are still
        ' released and the pointer restored.
        On Error GoTo L2
        Dim sWhere As String
        Dim objGrupoClasseCargo As New o76GrupoClasseCargo
        Dim objTabSal As New o76TabelaSalarial

        Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass

        ' Each data object gets the bank type and a connection before it is queried.
        objGrupoClasseCargo.TipoBanco = CR77LibLogin.HSIS.BDClasse
        CR77LibLogin.SetaConexao(objGrupoClasseCargo.BD)
        objTabSal.TipoBanco = CR77LibLogin.HSIS.BDClasse
        CR77LibLogin.SetaConexao(objTabSal.BD)
        ' Screen fields and the group and class codes are cleared first, so a blank position or a
        ' failed lookup leaves them empty and later code sees sCodGrupo as "".
        cbNiveis.Clear()

        lblClasse.Caption = ""
        lblGrupo.Caption = ""
        lblTabSalVig.Caption = ""
        lblTabSal.Caption = ""
        lblTabSalNome.Caption = ""
        sCodGrupo = ""
        sCodClasse = ""

        ' A blank or whitespace-only position code skips every lookup.
        If Trim(pCodCargo) <> "" Then

            With objGrupoClasseCargo

                .CodEmpresa = P_EmpCargo
                .CodCargo = pCodCargo
                .CodGrupo = pCodGrupo

                .LocalizaCargo()

                ' Retorno 0 fills group and class, and 2 jumps straight to cleanup. Any other
                ' value falls through with sCodGrupo still "", so it is handled like a position
                ' without a group.
                If .Retorno = 0 Then
                    sCodGrupo = .CodGrupo
                    sCodClasse = .CodClasse
                    lblClasse.Caption = sCodClasse
                    lblGrupo.Caption = sCodGrupo & "-" & .Denominacao
                ElseIf .Retorno = 2 Then
                    GoTo L1
                End If


            End With

            ' The level combo and salary frame stay disabled unless the levels load successfully
            ' below.
            cbNiveis.Enabled = False
            frTabSalarial.Enabled = False

            'verificar se é carreira ou função (caso de função, sCodGrupo = "")
            If sCodGrupo <> "" Then

                ' The branch runs only when the call returns True. An empty sCodTabela afterwards
                ' is shown as no table in force for the group.
                If oModObj.CR_fGetTabSalVigente(0, sCodGrupo, sCodTabela, dDataVigencia, P_tbsParGbl4, txCampo(25).Text) Then
                    If sCodTabela = "" Then
                        lblTabSalVig.Caption = "Não há Tabela Salarial vigente para este Grupo"
                    Else
                        lblTabSalVig.Caption = "Vigência: " & dDataVigencia

                        With objTabSal
                            .CodEmpresa = P_EmpCargo
                            .CodGrupo = sCodGrupo
                            .CodTabela = sCodTabela
                            .DataVigencia = dDataVigencia
                            .TotalSet = False
                            .MontaSet(crEnumTBSModoMontaSet.e0tbsSemDatas)

                            If .Retorno = 0 Then
                                lblTabSal.Caption = sCodTabela
                                lblTabSalNome.Caption = .Denominacao
                                sCodSindicato = .CodSindicato

                                ' Levels are loaded into cbNiveis filtered by the class. Retorno 1
                                ' shows message 253, and only 0 enables level selection and locks
                                ' the class field.
                                .CarregaNiveis(cbNiveis, sCodClasse)

                                If .Retorno = 1 Then
                                    Call oErr.CR_ExibeErros(253, "", MsgBoxStyle.Critical, "Crítica", 1)
                                ElseIf .Retorno = 0 Then
                                    txCampo(33).Enabled = False
                                    cbNiveis.Enabled = True
                                    frTabSalarial.Enabled = True

                                    ' iNroNivel is used only if it is strictly between 0 and
                                    ' ListCount, otherwise the first item is selected. For
                                    ' example, with 5 items, 3 selects index 3, while 5 or 0
                                    ' selects index 0.
                                    If (iNroNivel > 0) And (iNroNivel < cbNiveis.ListCount) Then

                                        cbNiveis.ListIndex = iNroNivel
                                    Else
                                        cbNiveis.ListIndex = 0
                                    End If
                                End If
                            End If
                        End With
                    End If
                End If
            Else
                'habilita classe para preenchimento, caso esteja liberado
                If P_colPesFisCadastro = 1 Then
                    ' With no group, the class field is editable only when P_colPesFisCadastro is
                    ' 1.
                    txCampo(33).Enabled = True
                Else
                    txCampo(33).Enabled = False
                End If

                lblGrupo.Caption = "Este Cargo não está associado a um Grupo de Atividades"

            End If

        End If


' Reached on normal completion, on Retorno 2 and after an error report.
L1:
        objGrupoClasseCargo = Nothing
        objTabSal = Nothing

        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
        Exit Sub
L2:
        Call oErr.CR_ExibeErros(Err.Number, Err.Description, MsgBoxStyle.Critical, "Busca Dados do Cargo", 0)
        Resume L1
    End Sub
    Private Sub sMostraGridBenef()

        ' Errors are passed to CR_TrataErros and execution resumes at L0, which clears lfLoading
        ' and the pointer.
        On Error GoTo L1

        Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass

        With grBnfDep

            ' Setting Rows to 1 drops the previous data rows. The grid is then resized to fit its
            ' height at 230 units per row, so a height of 2300 gives 10 rows.
            .Rows = 1
            .Rows = .Height / 230


        End With

        '=== iniciando o controle de processamento
        With S_ZenbeTra.P_BnfAlt
            ' The altered-benefit selection is reset before the grid is reloaded.
            .CodBenef = ""
            .DenomBnf = ""
            .CodPlano = ""
            .DenomPln = ""
            .CodFaixa = 0
            .TitFaixa = ""
            .NroDepend = 0
        End With

        ' lfLoading stays True while the grid is filled and is cleared at L0, including after an
        ' error.
        lfLoading = True

        sLimpaTela(False)

        Dim iNroLinha As Short
        With oBnfOpAdm
            ' Records are selected for the current lot with pre-registration and dependent number
            ' both 0.
            .CodPreCad = 0
            .CodLote = S_ZenbeTra.sCodLote
            .NroDependente = 0
            .TotalSet = True
            .MontaSet()

            ' Filling starts at row 1, leaving row 0 untouched.
            iNroLinha = 1

            'preenchendo o grid com o setget
            Do While .Retorno = 0
                '=== Mostrando os Benefícios
                grBnfDep.Row = iNroLinha
                'codigo tipo beneficiario
                grBnfDep.Col = ccColCodBnf
                grBnfDep.CellAlignment = MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
                grBnfDep.Text = .TipoBeneficiario
                'nome do tipo beneficiario
                grBnfDep.Col = ccColDescrBnf
                grBnfDep.CellAlignment = MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
                ' The last GetNome argument picks the lookup: 2 for beneficiary type, 0 for
                ' benefit and 1 for plan. Each fills a different name property read right after.
                .GetNome(0, .TipoBeneficiario, "", 2)
                grBnfDep.Text = .NomeBeneficiario
                'codigo beneficio
                grBnfDep.Col = ccColCodBnfcio
                grBnfDep.CellAlignment = MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
                grBnfDep.Text = .CodBeneficio
                'denominacao beneficio
                grBnfDep.Col = ccColDescrBnfcio
                .GetNome(P_EmpBenef, .CodBeneficio, "", 0)
                grBnfDep.Text = .NomeBeneficio
                'codigo plano
                grBnfDep.Col = ccColCodPlano
                grBnfDep.CellAlignment = MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
                grBnfDep.Text = .CodPlano
                'denominacao plano()
                grBnfDep.Col = ccColDescrPlano
                .GetNome(P_EmpBenef, .CodBeneficio, .CodPlano, 1)
                grBnfDep.Text = .NomePlano
                'codigo faixa()
                grBnfDep.Col = ccColFaixa
                grBnfDep.Text = CStr(.NroFaixa)
                'area atuação()
                grBnfDep.Col = ccColRepasse
                grBnfDep.Text = .LocalRepasse
                'Motivos
                grBnfDep.Col = ccColNegociacao
                grBnfDep.Text = .Negociacao

                grBnfDep.Col = ccColIndEnquad
                grBnfDep.ColAlignment(ccColIndEnquad) = MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
                ' Enquadramento 1 is shown as "Não" and any other value as "Sim".
                grBnfDep.Text = If(.Enquadramento = 1, "Não", "Sim")

                iNroLinha = iNroLinha + 1
                ' The grid grows one row at a time once it is full. For example, with 10 rows,
                ' filling row 9 makes iNroLinha 10, which exceeds 9, so Rows becomes 11.
                If iNroLinha > grBnfDep.Rows - 1 Then
                    grBnfDep.Rows = iNroLinha + 1
                End If
                ' LeProximo moves to the next record and updates Retorno, which ends the loop when
                ' it is not 0.
                .LeProximo()

            Loop

        End With


L0:
        lfLoading = False
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
        Exit Sub
L1:
        Call oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Mostra Benefícios")
        Resume L0

    End Sub
    Private Sub sMontaGrid()

        On Error GoTo L0
        Dim lcErro As Short

        Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass

        ' Same reset and height-based sizing as the benefit grid.
        grCot.Rows = 1
        grCot.Rows = grCot.Height / 230

        Dim iNroLinha As Short

        With oGratPess
            .CodPreCad = 0
            .CodLote = S_ZenbeTra.sCodLote
            ' Gratifications are selected for the current lot and the salary-table company.
            .CodEmpresa = P_EmpTabSalar
            .MontaSet()

            iNroLinha = 1
            Do While .Retorno = 0
                grCot.Row = iNroLinha
                grCot.Col = 0
                grCot.ColAlignment(0) = MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
                grCot.Text = .CodGratificacao

                grCot.Col = 1
                grCot.ColAlignment(1) = MSFlexGridLib.AlignmentSettings.flexAlignRightCenter
                ' The value is shown with thousands separators and two decimals, and the date
                ' column uses dd/mm/yyyy.
                grCot.Text = Format6(.Valor, "#,##0.00", 0, 0)

                grCot.Col = 2
                grCot.ColAlignment(2) = MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
                grCot.Text = .CodTabela

                grCot.Col = 3
                grCot.ColAlignment(3) = MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
                grCot.Text = Format6(.DataVigencia, "dd/mm/yyyy", 0, 0)

                grCot.Col = 4
                grCot.ColAlignment(4) = MSFlexGridLib.AlignmentSettings.flexAlignCenterBottom
                grCot.Text = CStr(.CodRubrica)

                iNroLinha = iNroLinha + 1
                If iNroLinha > grCot.Rows - 1 Then
                    grCot.Rows = iNroLinha + 1
                End If

                .LeProximo()

            Loop

        End With

        ' The pointer is restored here on success, or in the handler when the error is not
        ' resumed.
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault

        Exit Sub

L0:

        lcErro = oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Exibição da Tela")
        ' If CR_TrataErros returns 5, execution continues after the failing statement, so the loop
        ' can keep filling rows. Any other result ends the routine.
        If lcErro = 5 Then Resume Next

        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault

        Exit Sub

    End Sub

End Class
