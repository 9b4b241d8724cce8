' Fills this form's job-position labels and two grids for the current lot: the position's group,
' class and current salary table with its levels, the lot's benefit rows, and the lot's bonus
' rows. Each routine sets the mouse pointer to 11 on entry, reads its data through a business
' object that it keeps reading while Retorno stays 0, and resets the pointer to 0 on its normal
' exit. Both grid routines use sCodLote as the lot filter and share one pattern: cut the grid to
' its header row, size it to the control's height, then add a row whenever the next record would
' fall past the last row. sBuscaDadosCargo also writes the module fields sCodGrupo, sCodClasse and
' sCodSindicato.
Partial Friend Class f77LoteInfoAdm
    Inherits VBLibrary.VB6Form

    'Objetos de negócio
    'Variaveis de trabalho

    'Método para recuperar dados do Cargo e Grupo
    Private Sub sBuscaDadosCargo(ByVal pCodCargo As String, ByVal pCodGrupo As String)

        On Error GoTo TrataErro

        'Instanciar objeto de Classes e Grupos de Cargos
        Dim objCargoGrupo As New o76GrupoClasseCargo
        'Instanciar objeto de Tabela Salarial
        Dim objTab As New o76TabelaSalarial

        Me.MousePointer = 11

        ' Each business object gets the same database type and connection before any lookup runs.
        objCargoGrupo.TipoBanco = CR77LibLogin.HSIS.BDClasse
        CR77LibLogin.SetaConexao(objCargoGrupo.BD)

        objTab.TipoBanco = CR77LibLogin.HSIS.BDClasse
        CR77LibLogin.SetaConexao(objTab.BD)


        ' Everything is cleared first, so an empty position code, a failed lookup or an error all
        ' leave blank labels and empty sCodGrupo and sCodClasse.
        cbNiveis.Clear()
        lblClasse.Caption = ""
        lblGrupo.Caption = ""
        lblTabSalVig.Caption = ""
        lblTabSal.Caption = ""
        lblTabSalNome.Caption = ""
        sCodGrupo = ""
        sCodClasse = ""


        If Trim(pCodCargo) <> "" Then

            'Localizar o Cargo
            With objCargoGrupo
                .CodEmpresa = P_EmpCargo
                .CodCargo = pCodCargo
                .CodGrupo = pCodGrupo
                .LocalizaCargo()

                ' Retorno 0 fills the group and class. Retorno 2 skips straight to cleanup. Any
                ' other value falls through with sCodGrupo still empty, which leads to the "not
                ' associated" branch below.
                If .Retorno = 0 Then
                    sCodGrupo = .CodGrupo
                    sCodClasse = .CodClasse
                    lblClasse.Caption = sCodClasse
                    lblGrupo.Caption = sCodGrupo & "-" & .Denominacao

                ElseIf .Retorno = 2 Then
                    GoTo FinalizaDadosCargo

                End If

            End With

            'Buscar Tabela Salarial e Niveis da Classe
            cbNiveis.Enabled = False

            If sCodGrupo <> "" Then
                ' The code reads sCodTabela and dDataVigencia after this call as the current table
                ' and its start date. An empty table code means the group has no current salary
                ' table.
                If CR77Lib.oModObj.CR_fGetTabSalVigente(0, sCodGrupo, sCodTabela, dDataVigencia, P_tbsParGbl4, txCampo(25).Text) Then

                    If sCodTabela = "" Then
                        lblTabSalVig.Caption = "Não há Tabela Salarial vigente para este Grupo"

                    Else

                        lblTabSalVig.Caption = "Vigência: " & dDataVigencia

                        'Buscar Nome da Tabela Salarial
                        With objTab
                            .CodEmpresa = P_EmpCargo
                            .CodGrupo = sCodGrupo
                            .CodTabela = sCodTabela
                            .DataVigencia = CStr(dDataVigencia)
                            ' Both the table's name and its levels are read only when the lookup
                            ' returns Retorno 0.
                            .TotalSet = False
                            .MontaSet(crEnumTBSModoMontaSet.e0tbsSemDatas)
                            If .Retorno = 0 Then
                                lblTabSal.Caption = sCodTabela
                                lblTabSalNome.Caption = .Denominacao
                                sCodSindicato = .CodSindicato

                                .CarregaNiveis(cbNiveis, sCodClasse)

                                ' A Retorno of 1 after CarregaNiveis means the levels could not be
                                ' loaded. In that case the level list stays disabled.
                                If .Retorno = 1 Then
                                    'deu erro foi na recuperação dos níveis (Prioridade na orientação)
                                    CR77Lib.oErr.CR_ExibeErros(253, "", vbCritical, "Crítica", 1)

                                ElseIf .Retorno = 0 Then
                                    txCampo(33).Enabled = False
                                    cbNiveis.Enabled = True
                                    ' The stored level is kept only if it is between 1 and
                                    ' ListCount-1. For example, with 5 levels, iNroNivel 4 selects
                                    ' index 4, while 0 or 5 fall back to index 0.
                                    If iNroNivel > 0 And iNroNivel < cbNiveis.ListCount Then cbNiveis.ListIndex = iNroNivel Else cbNiveis.ListIndex = 0

                                End If

                            End If

                        End With

                    End If

                End If
            Else
                'Se o cargo é novo permite a classificação do tipo do emprego
                If P_colPesFisCadastro = 1 Then
                    txCampo(33).Enabled = True
                Else
                    txCampo(33).Enabled = False
                End If
                lblGrupo.Caption = "Este Cargo não está associado a um Grupo de Atividades"
            End If


        End If

FinalizaDadosCargo:
        ' Cleanup runs on success, on Retorno 2 and after an error. In every case it releases both
        ' objects and restores the pointer.
        objCargoGrupo = Nothing
        objTab = Nothing

        Me.MousePointer = 0
        Exit Sub

TrataErro:
        ' After the error is shown, Resume jumps to cleanup, so the labels stay in whatever
        ' partial state they had reached.
        CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Busca Dados do Cargo", 0)
        Resume FinalizaDadosCargo

    End Sub

    Private Sub sMostraGridBenef()

        On Error GoTo TrataErro

        Me.MousePointer = 11

        With grBnfDep
            ' Setting Rows to 1 first drops the old data rows. The grid is then refilled to one
            ' row per 230 height units, for example 10 rows for a height of 2300.
            .Rows = 1
            .Rows = .Height / 230
        End With

        ' The selected benefit in P_BnfAlt is reset, because the grid is about to be rebuilt.
        With P_BnfAlt
            .CodBenef = ""
            .DenomBnf = ""
            .CodPlano = ""
            .DenomPln = ""
            .CodFaixa = 0
            .TitFaixa = ""
            .NroDepend = 0
        End With

        ' lfLoading stays True while the grid is filled. It is set back to False on both the
        ' normal exit and the error path.
        lfLoading = True
        sLimpaTela(False)

        'Mostrar os Benefícios na tela Modal
        Dim iCont As Short

        With oBnfOpAdm
            .CodPreCad = 0
            .CodLote = sCodLote
            .NroDependente = 0
            .TotalSet = True
            .MontaSet()

            iCont = 1
            Do While .Retorno = 0

                grBnfDep.Row = iCont

                'Tipo de Beneficiário
                grBnfDep.Col = 0
                grBnfDep.CellAlignment = 2
                grBnfDep.Text = .TipoBeneficiario

                'Nome do Beneficiário
                grBnfDep.Col = 1
                grBnfDep.CellAlignment = 2
                ' Each GetNome call must come before reading the name property it fills. The last
                ' argument picks which name is loaded: 2 for the beneficiary, 0 for the benefit, 1
                ' for the plan.
                .GetNome(0, .TipoBeneficiario, "", 2)
                grBnfDep.Text = .NomeBeneficiario

                'Código do Benefício
                grBnfDep.Col = 2
                grBnfDep.CellAlignment = 2
                grBnfDep.Text = .CodBeneficio

                'Nome do Benefício
                grBnfDep.Col = 3
                .GetNome(P_EmpBenef, .CodBeneficio, "", 0)
                grBnfDep.Text = .NomeBeneficio

                'Código do Plano
                grBnfDep.Col = 4
                grBnfDep.CellAlignment = 2
                grBnfDep.Text = .CodPlano

                'Nome do Plano
                grBnfDep.Col = 5
                .GetNome(P_EmpBenef, .CodBeneficio, .CodPlano, 1)
                grBnfDep.Text = .NomePlano

                'Faixa do Plano
                grBnfDep.Col = 6
                grBnfDep.Text = .NroFaixa


                'Local de Repasse
                grBnfDep.Col = 7
                grBnfDep.Text = .LocalRepasse

                'Negociação
                grBnfDep.Col = 8
                grBnfDep.Text = .Negociacao


                'Enquadramento comprovado
                grBnfDep.Col = 9
                grBnfDep.set_ColAlignment(9, 4)
                ' Only 1 shows "Não". Every other value, including 0, shows "Sim".
                Select Case .Enquadramento
                    Case 1
                        grBnfDep.Text = "Não"
                    Case Else
                        grBnfDep.Text = "Sim"
                End Select


                iCont = iCont + 1
                ' When the next row index would pass the last row, one row is added. For example,
                ' with Rows 10 and iCont now 10, Rows becomes 11.
                If iCont > (grBnfDep.Rows - 1) Then
                    grBnfDep.Rows = iCont + 1
                End If

                .LeProximo()
            Loop
        End With

FinalizaExibGrid:
        lfLoading = False
        Me.MousePointer = 0
        Exit Sub

TrataErro:
        ' The error handler resumes at the exit label, so a failure mid-loop leaves the rows
        ' already written on screen.
        CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), vbOKOnly, "Mostra Benefícios")
        Resume FinalizaExibGrid

    End Sub


    Private Sub sMontaGrid()
        On Error GoTo TrataErro

        Dim i, s As Short

        Me.MousePointer = 11

        With grCot
            .Rows = 1
            ' This grid uses 285 height units per row when it pre-sizes itself to the visible
            ' area.
            .Rows = .Height / 285
        End With

        With oGratPess
            .CodPreCad = 0
            .CodLote = sCodLote
            .CodEmpresa = P_EmpTabSalar
            .MontaSet()

            i = 1
            Do While .Retorno = 0
                grCot.Row = i

                grCot.Col = 0
                grCot.set_ColAlignment(0, 2)
                grCot.Text = .CodGratificacao

                grCot.Col = 1
                grCot.set_ColAlignment(1, 1)
                ' The value is shown with thousands grouping and two decimals. The date in column
                ' 3 uses day/month/year.
                grCot.Text = VBLibrary.VB6Methods.Format6(.Valor, "#,##0.00", 0, 0)

                grCot.Col = 2
                grCot.set_ColAlignment(2, 2)
                grCot.Text = .CodTabela

                grCot.Col = 3
                grCot.set_ColAlignment(3, 2)
                grCot.Text = VBLibrary.VB6Methods.Format6(.DataVigencia, "dd/mm/yyyy", 0, 0)

                grCot.Col = 4
                grCot.set_ColAlignment(4, 2)
                grCot.Text = .CodRubrica

                i = i + 1
                ' This uses the same growth rule as the benefit grid, so there is always one spare
                ' row past the last record.
                If i > (grCot.Rows - 1) Then
                    grCot.Rows = i + 1
                End If

                .LeProximo()
            Loop
        End With

FinalizaLancaGrid:
        Me.MousePointer = 0
        Exit Sub

TrataErro:
        s = CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), vbOKOnly, "Exibição da Tela")
        ' If the user picks Ignore, execution continues at the statement after the one that
        ' failed. Otherwise the pointer is reset and the routine ends, leaving the grid partly
        ' filled.
        If s = vbIgnore Then
            Resume Next
        Else
            Me.MousePointer = 0
        End If


    End Sub

End Class
