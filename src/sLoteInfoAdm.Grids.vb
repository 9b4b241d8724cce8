' Fills the form's position and salary fields and two grids for the current lot. sBuscaDadosCargo
' looks up a position's group and class. It then finds the salary table in force for that group
' and loads that table's levels into cbNiveis. The grid routines list the lot's benefits and
' gratifications from record sets keyed by S_ZenbeTra.sCodLote, reading with LeProximo until
' Retorno is non-zero. Each routine shows an hourglass while working and restores the default
' pointer on the way out. sBuscaDadosCargo also sets the form fields sCodGrupo, sCodClasse,
' sCodTabela, dDataVigencia and sCodSindicato, which are shared with the rest of the class.
Option Strict Off
Option Explicit On

Imports CRAdmP
Imports CRAudit80
Imports CRCnx80
Imports CRFCNT.crFcnt
Imports CRLib80
Imports CRRegMgr80
Imports CRResMgr80
Imports CRSegMgr80
Imports adodb


Partial Class sLoteInfoAdm
    Inherits VBLibrary.VB6Form

    ''' <summary>
    ''' Clears the labels, the levels combo, sCodGrupo and sCodClasse first, so a blank pCodCargo
    ''' leaves the form empty; otherwise it looks up the position, then the salary table in force
    ''' for its group.
    ''' </summary>
    Private Sub sBuscaDadosCargo(ByVal pCodCargo As String, ByVal pCodGrupo As String)

        ' Any runtime error jumps to L2, which shows the error and resumes at L1, so both objects
        ' are still released and the pointer restored.
        On Error GoTo L2

        Dim oCargo As CRAdmP.o76GrupoClasseCargo
        oCargo = New o76GrupoClasseCargo
        Dim oTabSal As CRAdmP.o76TabelaSalarial
        oTabSal = New CRAdmP.o76TabelaSalarial

        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

        ' Both lookup objects get the class database type and a connection before any lookup runs.
        With oCargo
            .TipoBanco = CR77LibLogin.HSIS.BDClasse
            SetaConexao(.BD)
        End With

        With oTabSal
            .TipoBanco = CR77LibLogin.HSIS.BDClasse
            SetaConexao(.BD)
        End With

        Me.cbNiveis.Clear()
        Me.lblClasse.Caption = ""
        Me.lblGrupo.Caption = ""
        Me.lblTabSalVig.Caption = ""
        Me.lblTabSal.Caption = ""
        Me.lblTabSalNome.Caption = ""

        sCodGrupo = ""
        sCodClasse = ""

        If Trim(pCodCargo) <> "" Then

            With oCargo
                .CodEmpresa = P_EmpCargo
                .CodCargo = pCodCargo
                .CodGrupo = pCodGrupo
                .LocalizaCargo()

                ' Retorno 0 means the position was found; 2 skips straight to cleanup at L1; any
                ' other value falls through with sCodGrupo still empty, which leads to the "no
                ' group" branch below.
                If .Retorno = 0 Then

                    sCodGrupo = .CodGrupo
                    sCodClasse = .CodClasse

                    Me.lblClasse.Caption = sCodClasse
                    Me.lblGrupo.Caption = sCodGrupo & "-" & .Denominacao

                ElseIf .Retorno = 2 Then
                    GoTo L1
                End If
            End With

            ' Stays disabled unless the levels load with Retorno 0 further down.
            Me.cbNiveis.Enabled = False

            If sCodGrupo <> "" Then

                With CR77Lib.oModObj
                    ' When the call returns True, an empty sCodTabela is taken to mean that no
                    ' table is in force for the group.
                    If .CR_fGetTabSalVigente(0, sCodGrupo, sCodTabela, dDataVigencia, P_tbsParGbl4, Me.txCampo(25).Text) Then

                        If sCodTabela = "" Then

                            Me.lblTabSalVig.Caption = "Não há Tabela Salarial vigente para este Grupo"

                        Else

                            Me.lblTabSalVig.Caption = "Vigência: " & dDataVigencia

                            With oTabSal
                                .CodEmpresa = P_EmpCargo
                                .CodGrupo = sCodGrupo
                                .CodTabela = sCodTabela
                                .DataVigencia = dDataVigencia
                                .TotalSet = False
                                ' Retorno 0 after MontaSet is taken as the table being found; its
                                ' name and union code are then kept and its levels for sCodClasse
                                ' are loaded into cbNiveis.
                                .MontaSet(crEnumTBSModoMontaSet.e0tbsSemDatas)

                                If .Retorno = 0 Then

                                    Me.lblTabSal.Caption = sCodTabela
                                    Me.lblTabSalNome.Caption = .Denominacao
                                    sCodSindicato = .CodSindicato

                                    .CarregaNiveis(Me.cbNiveis, sCodClasse)

                                    ' Retorno 1 from CarregaNiveis shows message 253; 0 locks
                                    ' txCampo(33) and enables the combo.
                                    If .Retorno = 1 Then

                                        CR77Lib.oErr.CR_ExibeErros(253, "", 16, "Crítica", 1)

                                    ElseIf .Retorno = 0 Then

                                        Me.txCampo(33).Enabled = False

                                        Me.cbNiveis.Enabled = True

                                        ' Keeps iNroNivel only when it is a valid index above the
                                        ' first. For example, 3 with 5 entries selects index 3,
                                        ' while 0, a negative value, or 5 with 5 entries falls
                                        ' back to index 0.
                                        If iNroNivel > 0 And iNroNivel < Me.cbNiveis.ListCount Then
                                            'Posiciona no nível existente
                                            Me.cbNiveis.ListIndex = iNroNivel
                                        Else
                                            'Posiciona no nível 1
                                            Me.cbNiveis.ListIndex = 0
                                        End If

                                    End If

                                End If
                            End With
                        End If
                    End If
                End With
            Else
                ' With no group found, txCampo(33) is editable only when P_colPesFisCadastro is 1.
                If P_colPesFisCadastro = 1 Then
                    Me.txCampo(33).Enabled = True
                Else
                    Me.txCampo(33).Enabled = False
                End If
                Me.lblGrupo.Caption = "Este Cargo não está associado a um Grupo de Atividades"

            End If

        End If

L1:
        oCargo = Nothing
        oTabSal = Nothing
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

        Exit Sub
L2:
        CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Busca Dados do Cargo", 0)
        Resume L1

    End Sub

    ''' <summary>
    ''' Lists the lot's benefits one row per record. Each name is looked up with GetNome, whose last
    ''' argument 2, 0 or 1 precedes reading NomeBeneficiario, NomeBeneficio or NomePlano.
    ''' </summary>
    Private Sub sMostraGridBenef()

        On Error GoTo L1

        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

        ' Cuts the grid back to one row, then sizes it to the visible height at 230 units per row;
        ' for example, Height 2300 gives 10 rows.
        With Me.grBnfDep
            .Rows = 1
            .Rows = .Height / 230
        End With

        ' Clears the altered-benefit selection before the grid is reloaded.
        With S_ZenbeTra.P_BnfAlt
            .CodBenef = ""
            .DenomBnf = ""
            .CodPlano = ""
            .DenomPln = ""
            .CodFaixa = 0
            .TitFaixa = ""
            .NroDepend = 0
        End With

        ' lfLoading stays True while the grid fills and is cleared at L0, on both the normal path
        ' and the error path.
        lfLoading = True

        Call sLimpaTela(False)

        Dim i As Short
        With Me.oBnfOpAdm
            .CodPreCad = 0
            .CodLote = S_ZenbeTra.sCodLote
            .NroDependente = 0
            .TotalSet = True
            .MontaSet()
            i = 1
            Do While .Retorno = 0

                Me.grBnfDep.Row = i

                Me.grBnfDep.Col = 0
                Me.grBnfDep.CellAlignment = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
                Me.grBnfDep.Text = .TipoBeneficiario

                Me.grBnfDep.Col = 1
                Me.grBnfDep.CellAlignment = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
                .GetNome(0, .TipoBeneficiario, "", 2)
                Me.grBnfDep.Text = .NomeBeneficiario

                Me.grBnfDep.Col = 2
                Me.grBnfDep.CellAlignment = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
                Me.grBnfDep.Text = .CodBeneficio

                Me.grBnfDep.Col = 3
                .GetNome(P_EmpBenef, .CodBeneficio, "", 0)
                Me.grBnfDep.Text = .NomeBeneficio

                Me.grBnfDep.Col = 4
                Me.grBnfDep.CellAlignment = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
                Me.grBnfDep.Text = .CodPlano

                Me.grBnfDep.Col = 5
                .GetNome(P_EmpBenef, .CodBeneficio, .CodPlano, 1)
                Me.grBnfDep.Text = .NomePlano

                Me.grBnfDep.Col = 6
                Me.grBnfDep.Text = .NroFaixa

                Me.grBnfDep.Col = 7
                Me.grBnfDep.Text = .LocalRepasse

                Me.grBnfDep.Col = 8
                Me.grBnfDep.Text = .Negociacao

                Me.grBnfDep.Col = 9
                Me.grBnfDep.set_ColAlignment(9, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
                ' Enquadramento 1 shows "Não"; any other value shows "Sim".
                If .Enquadramento = 1 Then
                    Me.grBnfDep.Text = "Não"
                Else
                    Me.grBnfDep.Text = "Sim"
                End If

                i = i + 1

                ' Adds one row whenever the next write would fall past the last row. For example,
                ' with Rows at 10, filling row 9 makes i 10 and Rows 11.
                If i > Me.grBnfDep.Rows - 1 Then
                    Me.grBnfDep.Rows = i + 1

                End If

                .LeProximo()

            Loop
        End With

L0:
        lfLoading = False
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub

L1:
        CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Mostra Benefícios")
        Resume L0

    End Sub

    ''' <summary>
    ''' Lists the lot's gratifications for company P_EmpTabSalar. Values are formatted as "#,##0.00"
    ''' and dates as "dd/mm/yyyy", with rows sized at 285 units each.
    ''' </summary>
    Private Sub sMontaGrid()

        On Error GoTo L0

        Dim iResult As Short
        Dim I As Short

        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

        With Me.grCot
            .Rows = 1
            .Rows = .Height / 285
        End With

        With Me.oGratPess
            .CodPreCad = 0
            .CodLote = S_ZenbeTra.sCodLote
            .CodEmpresa = P_EmpTabSalar
            .MontaSet()

            I = 1

            Do While .Retorno = 0

                Me.grCot.Row = I

                Me.grCot.Col = 0
                Me.grCot.set_ColAlignment(0, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom)
                Me.grCot.Text = .CodGratificacao

                Me.grCot.Col = 1
                Me.grCot.set_ColAlignment(1, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftCenter)
                Me.grCot.Text = VBLibrary.VB6Methods.Format6(.Valor, "#,##0.00", 0, 0)

                Me.grCot.Col = 2
                Me.grCot.set_ColAlignment(2, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom)
                Me.grCot.Text = .CodTabela

                Me.grCot.Col = 3
                Me.grCot.set_ColAlignment(3, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom)
                Me.grCot.Text = VBLibrary.VB6Methods.Format6(.DataVigencia, "dd/mm/yyyy", 0, 0)

                Me.grCot.Col = 4
                Me.grCot.set_ColAlignment(4, VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom)
                Me.grCot.Text = .CodRubrica

                I = I + 1

                If I > Me.grCot.Rows - 1 Then
                    Me.grCot.Rows = I + 1
                End If

                .LeProximo()
            Loop

        End With

        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

        Exit Sub
' Errors go to CR_TrataErros. If it returns vbIgnore, execution resumes at the statement after the
' one that failed; otherwise the pointer is reset and the routine ends.
L0:

        iResult = CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Exibição da Tela")
        If iResult = vbIgnore Then
            Resume Next
        End If

        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

    End Sub

End Class
