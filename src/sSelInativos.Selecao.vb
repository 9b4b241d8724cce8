' Lets the user keep a set of stored filter criteria and run them as one search for people whose
' last situation is '3', listing each match in List1. Each criterion is a field index (iCampo), a
' first operator and an optional second operator that closes a range. The two combo handlers
' enable, mask or clear the value boxes and pick-list buttons to fit that field and operator, and
' they depend on iCampo already holding the field index. cmdExecSelec_Click walks the criteria
' stored in oPesqAdm and turns each into an AND clause. It counts the matches through oSelInat to
' scale the progress bar, then reads the rows into List1 and keeps each person code in ItemData.
Partial Class sSelInativos
    Inherits VBLibrary.VB6Form



    Private Sub cbCond1_Click() Handles cbCond1.Click

        ' ListIndex is -1 when nothing is selected, so none of the branches below match and every
        ' control stays as it was.
        iCond1 = cbCond1.ListIndex

        ' Index 0 means no condition, so both value boxes and both pick buttons are cleared and
        ' disabled. A stored criterion whose first condition is 0 is skipped when the selection
        ' runs.
        If iCond1 = 0 Then
            txOpcao1.Mask = ""
            txOpcao1.Text = ""
            txOpcao1.Enabled = False
            cmdPList(0).Enabled = False

            cbCond2.Enabled = False
            txOpcao2.Mask = ""
            txOpcao2.Text = ""
            txOpcao2.Enabled = False
            cmdPList(1).Enabled = False

        End If
        If iCond1 = 1 Then
            Select Case iCampo
                ' These fields take their value from a list, so the text box stays disabled and
                ' cmdPList(0) gets focus. Fields 5 and 6 are dates and fields 7, 8 and 14 are
                ' typed freely. Field 13 matches no case, so its controls are left untouched.
                Case 0, 1, 2, 3, 4, 9, 10, 11, 12
                    cbCond1.Enabled = True
                    txOpcao1.Mask = ""
                    txOpcao1.Text = ""
                    txOpcao1.Enabled = False
                    cmdPList(0).Enabled = True
                    cmdPList(0).SetFocus()

                    ' Operator index 1 takes a single value, so the second half of the criterion
                    ' is cleared and disabled.
                    cbCond2.Enabled = False
                    txOpcao2.Mask = ""
                    txOpcao2.Text = ""
                    txOpcao2.Enabled = False
                    cmdPList(1).Enabled = False
                Case 5, 6
                    cbCond1.Enabled = True
                    ' The mask forces a day/month/year shape on the value, which the selection
                    ' later passes to CR_FormatData for fields 5 and 6.
                    txOpcao1.Mask = "##/##/####"
                    txOpcao1.Enabled = True
                    txOpcao1.SetFocus()
                    cmdPList(0).Enabled = False

                    cbCond2.Enabled = False
                    txOpcao2.Mask = ""
                    txOpcao2.Text = ""
                    txOpcao2.Enabled = False
                    cmdPList(1).Enabled = False
                Case 7, 8, 14
                    cbCond1.Enabled = True
                    txOpcao1.Mask = ""
                    txOpcao1.Text = ""
                    txOpcao1.Enabled = True
                    txOpcao1.SetFocus()
                    cmdPList(0).Enabled = False

                    cbCond2.Enabled = False
                    txOpcao2.Mask = ""
                    txOpcao2.Text = ""
                    txOpcao2.Enabled = False
                    cmdPList(1).Enabled = False
            End Select
        End If
        If iCond1 = 2 Then 'Maior
            ' The second combo is rebuilt on every pick, so its items never pile up. Its ItemData
            ' values 2 and 4 are the Condicao2 codes that the selection turns into < and <=.
            cbCond2.Clear()
            cbCond2.AddItem("Menor que")
            cbCond2.ItemData(cbCond2.NewIndex) = 2
            cbCond2.AddItem("Menor ou igual a")
            cbCond2.ItemData(cbCond2.NewIndex) = 4


            ' Index 2 opens a range, so each field type enables both halves. List fields get both
            ' pick buttons, dates get both masked boxes and free-text fields get both boxes.
            Select Case iCampo
                Case 0, 1, 2, 3, 4, 9, 10, 11, 12
                    cbCond1.Enabled = True
                    txOpcao1.Mask = ""
                    txOpcao1.Text = ""
                    txOpcao1.Enabled = False
                    cmdPList(0).Enabled = True
                    cmdPList(0).SetFocus()

                    cbCond2.Enabled = True
                    txOpcao2.Mask = ""
                    txOpcao2.Text = ""
                    txOpcao2.Enabled = False
                    cmdPList(1).Enabled = True
                Case 5, 6
                    txOpcao1.Mask = "##/##/####"
                    txOpcao1.Enabled = True
                    txOpcao1.SetFocus()
                    cbCond1.Enabled = True
                    cmdPList(0).Enabled = False

                    ' The upper bound of a date range uses the same mask, so both ends reach
                    ' CR_FormatData in the same shape.
                    txOpcao2.Mask = "##/##/####"
                    txOpcao2.Enabled = True
                    cbCond2.Enabled = True
                    cmdPList(1).Enabled = False
                Case 7, 8, 14
                    cbCond1.Enabled = True
                    txOpcao1.Mask = ""
                    txOpcao1.Text = ""
                    txOpcao1.Enabled = True
                    txOpcao1.SetFocus()
                    cmdPList(0).Enabled = False

                    cbCond2.Enabled = True
                    txOpcao2.Mask = ""
                    txOpcao2.Text = ""
                    txOpcao2.Enabled = True
                    cmdPList(1).Enabled = False
            End Select
        End If
        ' Indexes 3, 5 and 6 take a single bound, like index 1, so cbCond2 and the second value
        ' box are disabled for every field type.
        If iCond1 = 3 Then
            Select Case iCampo
                Case 0, 1, 2, 3, 4, 9, 10, 11, 12
                    cbCond1.Enabled = True
                    txOpcao1.Mask = ""
                    txOpcao1.Text = ""
                    txOpcao1.Enabled = False
                    cmdPList(0).Enabled = True
                    cmdPList(0).SetFocus()

                    cbCond2.Enabled = False
                    txOpcao2.Mask = ""
                    txOpcao2.Text = ""
                    txOpcao2.Enabled = False
                    cmdPList(1).Enabled = False
                Case 5, 6
                    cbCond1.Enabled = True
                    txOpcao1.Mask = "##/##/####"
                    txOpcao1.Enabled = True
                    txOpcao1.SetFocus()
                    cmdPList(0).Enabled = False

                    cbCond2.Enabled = False
                    txOpcao2.Mask = ""
                    txOpcao2.Enabled = False
                    cmdPList(1).Enabled = False
                Case 7, 8, 14
                    cbCond1.Enabled = True
                    txOpcao1.Mask = ""
                    txOpcao1.Text = ""
                    txOpcao1.Enabled = True
                    txOpcao1.SetFocus()
                    cmdPList(0).Enabled = False

                    cbCond2.Enabled = False
                    txOpcao2.Mask = ""
                    txOpcao2.Text = ""
                    txOpcao2.Enabled = False
                    cmdPList(1).Enabled = False
            End Select
        End If
        If iCond1 = 4 Then 'Maior

            ' Index 4 also opens a range. It rebuilds the same two upper-bound choices as index 2
            ' and enables controls field by field in the same way.
            cbCond2.Clear()
            cbCond2.AddItem("Menor que")
            cbCond2.ItemData(cbCond2.NewIndex) = 2
            cbCond2.AddItem("Menor ou igual a")
            cbCond2.ItemData(cbCond2.NewIndex) = 4

            Select Case iCampo
                Case 0, 1, 2, 3, 4, 9, 10, 11, 12
                    cbCond1.Enabled = True
                    txOpcao1.Mask = ""
                    txOpcao1.Text = ""
                    txOpcao1.Enabled = False
                    cmdPList(0).Enabled = True
                    cmdPList(0).SetFocus()

                    cbCond2.Enabled = True
                    txOpcao2.Mask = ""
                    txOpcao2.Text = ""
                    txOpcao2.Enabled = False
                    cmdPList(1).Enabled = True
                Case 5, 6
                    txOpcao1.Mask = "##/##/####"
                    txOpcao1.Enabled = True
                    txOpcao1.SetFocus()
                    cbCond1.Enabled = True
                    cmdPList(0).Enabled = False

                    txOpcao2.Mask = "##/##/####"
                    txOpcao2.Enabled = True
                    cbCond2.Enabled = True
                    cmdPList(1).Enabled = False
                Case 7, 8, 14
                    cbCond1.Enabled = True
                    txOpcao1.Mask = ""
                    txOpcao1.Text = ""
                    txOpcao1.Enabled = True
                    txOpcao1.SetFocus()
                    cmdPList(0).Enabled = False

                    cbCond2.Enabled = True
                    txOpcao2.Mask = ""
                    txOpcao2.Text = ""
                    txOpcao2.Enabled = True
                    cmdPList(1).Enabled = False
            End Select
        End If
        ' The value stays single, as for index 3, and only the first box or pick button is
        ' enabled.
        If iCond1 = 5 Then
            Select Case iCampo
                Case 0, 1, 2, 3, 4, 9, 10, 11, 12
                    cbCond1.Enabled = True
                    txOpcao1.Mask = ""
                    txOpcao1.Text = ""
                    txOpcao1.Enabled = False
                    cmdPList(0).Enabled = True
                    cmdPList(0).SetFocus()

                    cbCond2.Enabled = False
                    txOpcao2.Mask = ""
                    txOpcao2.Text = ""
                    txOpcao2.Enabled = False
                    cmdPList(1).Enabled = False
                Case 5, 6
                    cbCond1.Enabled = True
                    txOpcao1.Mask = "##/##/####"
                    txOpcao1.Enabled = True
                    txOpcao1.SetFocus()
                    cmdPList(0).Enabled = False

                    cbCond2.Enabled = False
                    txOpcao2.Mask = ""
                    txOpcao2.Text = ""
                    txOpcao2.Enabled = False
                    cmdPList(1).Enabled = False
                Case 7, 8, 14
                    cbCond1.Enabled = True
                    txOpcao1.Mask = ""
                    txOpcao1.Text = ""
                    txOpcao1.Enabled = True
                    txOpcao1.SetFocus()
                    cmdPList(0).Enabled = False

                    cbCond2.Enabled = False
                    txOpcao2.Mask = ""
                    txOpcao2.Text = ""
                    txOpcao2.Enabled = False
                    cmdPList(1).Enabled = False
            End Select
        End If
        ' Single value again, with the second half disabled for every field type.
        If iCond1 = 6 Then
            Select Case iCampo
                Case 0, 1, 2, 3, 4, 9, 10, 11, 12
                    cbCond1.Enabled = True
                    txOpcao1.Mask = ""
                    txOpcao1.Text = ""
                    txOpcao1.Enabled = False
                    cmdPList(0).Enabled = True
                    cmdPList(0).SetFocus()

                    cbCond2.Enabled = False
                    txOpcao2.Mask = ""
                    txOpcao2.Text = ""
                    txOpcao2.Enabled = False
                    cmdPList(1).Enabled = False
                Case 5, 6
                    cbCond1.Enabled = True
                    txOpcao1.Mask = "##/##/####"
                    txOpcao1.Enabled = True
                    txOpcao1.SetFocus()
                    cmdPList(0).Enabled = False

                    cbCond2.Enabled = False
                    txOpcao2.Mask = ""
                    txOpcao2.Text = ""
                    txOpcao2.Enabled = False
                    cmdPList(1).Enabled = False
                Case 7, 8, 14
                    cbCond1.Enabled = True
                    txOpcao1.Mask = ""
                    txOpcao1.Text = ""
                    txOpcao1.Enabled = True
                    txOpcao1.SetFocus()
                    cmdPList(0).Enabled = False

                    cbCond2.Enabled = False
                    txOpcao2.Mask = ""
                    txOpcao2.Text = ""
                    txOpcao2.Enabled = False
                    cmdPList(1).Enabled = False
            End Select
        End If
        ' Index 7 is the text pattern match and does not check iCampo. The selection emits SQL for
        ' it only when the field is 13.
        If iCond1 = 7 Then
            txOpcao1.Mask = ""
            txOpcao1.Text = ""
            txOpcao1.Enabled = True
            txOpcao1.SetFocus()
            cmdPList(0).Enabled = False

            cbCond2.Enabled = False
            txOpcao2.Mask = ""
            txOpcao2.Text = ""
            txOpcao2.Enabled = False
            cmdPList(1).Enabled = False

        End If


    End Sub

    Private Sub cbCond2_Click() Handles cbCond2.Click
        ' Only date fields react to the second operator here. For other fields, cbCond1_Click has
        ' already enabled the second half when a range operator was chosen.
        iCond2 = cbCond2.ListIndex
        'cond2 é intervalo
        If iCampo = 5 Or iCampo = 6 Then
            ' Any selected upper-bound operator enables the masked box and moves focus to it.
            ' Losing the selection (-1) blanks the mask and the text instead.
            If iCond2 > -1 Then
                txOpcao2.Mask = "##/##/####"
                txOpcao2.Enabled = True
                txOpcao2.SetFocus()
            Else
                txOpcao2.Mask = ""
                txOpcao2.Text = ""
            End If
        End If

    End Sub

    Private Sub cmdDesmarcaTodos_Click() Handles cmdDesmarcaTodos.Click
        Dim i As Integer

        ' Unticks every entry from 0 to ListCount - 1. When the list is empty the loop does not
        ' run.
        For i = 0 To List1.ListCount - 1
            List1.Selected(i) = False
        Next

    End Sub

    Private Sub cmdExclui_Click() Handles cmdExclui.Click

        With oPesqAdm
            ' TpPesq is set to 9 before Exclui is called on the same object, so the delete acts in
            ' that search mode.
            .TpPesq = 9
            .Exclui()

            ' Refreshes the grid of stored criteria, then resets the editor controls so the
            ' deleted criterion's values are not left on screen.
            sMostraGrid()

            cbCampo.ListIndex = -1

            cbCond1.ListIndex = -1
            txOpcao1.Text = ""

            cbCond2.ListIndex = -1
            txOpcao2.Text = ""

        End With
    End Sub

    Private Sub cmdExecSelec_Click() Handles cmdExecSelec.Click

        Dim sWhere2 As String = ""
        Dim sWhere As String = ""
        Dim sCampo As String = ""

        On Error GoTo Trata_Erro2

        ' These buttons stay disabled while the query runs. The normal path and the error path
        ' both end at Trata_erro, which enables them again.
        cmdOK.Enabled = False
        cmdPrograma.Enabled = False
        cmdDesmarcaTodos.Enabled = False
        cmdSelTodos.Enabled = False
        cmdInclui.Enabled = False
        cmdExclui.Enabled = False

        ' valores padrão da SELECT
        sWhere2 = "FROM MATRICULA_EXTERNA, PESSOA_FUNC, "
        ' Joins five tables on the person code from MATRICULA_EXTERNA. sWhere2 is then reused by
        ' both the count query and the row query, so both see the same filters.
        sWhere2 = sWhere2 & " PESSOA_FIS_FUNC, PESSOA_PESS, PESSOA_FISICA "
        sWhere2 = sWhere2 & " WHERE mtecodPessoa = pfuCodPessoa"
        sWhere2 = sWhere2 & " AND mteCodPessoa = pffCodPessoa"
        sWhere2 = sWhere2 & " AND mteCodPessoa = pesCodPessoa"
        sWhere2 = sWhere2 & " AND mteCodPessoa = pfiCodPessoa"

        With oPesqAdm
            ' TpPesq 0 and MontaSet open the stored criteria. Retorno stays 0 while a criterion is
            ' current, and LeProximo moves to the next one.
            .TpPesq = 0
            .MontaSet(crEnumModoBusca.cr0ModoNormal)

            'o oPesqAdm ja esta setado
            Do While .Retorno = 0

                ' The jump lands on PULA, which still calls LeProximo, so a skipped criterion does
                ' not stall the loop.
                If .Condicao1 = 0 Then GoTo PULA

                ' Maps the stored field index to its column, with the leading AND already
                ' attached. Field 13 is used only by the pattern branch further down.
                Select Case .Campo
                    Case 0
                        sCampo = " AND mteCodEmpresa "
                    Case 1
                        sCampo = " AND mteNroFilial "
                    Case 2
                        sCampo = " AND pfuCodLotacao "
                    Case 3
                        sCampo = " AND pffCodCargo "
                    Case 4
                        sCampo = " AND pesTipoPessoa "
                    Case 5
                        sCampo = " AND pffDtRescisao "
                    Case 6
                        sCampo = " AND pfiDataNascim "
                    Case 7
                        sCampo = " AND pfiPISNumeroDigito "
                    Case 8
                        sCampo = " AND pfiCPFNumeroDigito "
                    Case 9
                        sCampo = " AND pfiGrauInstrucao "
                    Case 10
                        sCampo = " AND pfiEstadoCivil "
                    Case 11
                        sCampo = " AND pfuTipoContrato "
                    Case 12
                        sCampo = " AND pffCodMotivoSaida "
                    Case 13
                        sCampo = " AND mteNomeExtenso "
                    Case 14
                        sCampo = " AND mteNroMatrExterno "    'retirado da matrícula interna
                End Select

                Select Case .Condicao1
                    'somente condição1
                    Case 1
                        ' Fields 1 and 14 go through sNumeroSQL and are written unquoted. Fields 5
                        ' and 6 are formatted as dates for the connected database class, and all
                        ' other fields are quoted strings. For example, field 0 with operator 1
                        ' and value 12 appends " AND mteCodEmpresa  = '12'".
                        If .Campo = 1 Or .Campo = 14 Then
                            sWhere2 = sWhere2 & sCampo & " = " & sNumeroSQL(.Opcao1)
                        ElseIf .Campo = 5 Or .Campo = 6 Then
                            sWhere2 = sWhere2 & sCampo & " = " & CR77Lib.oLib.CR_FormatData(.Opcao1, CR77LibLogin.HSIS.BDClasse)
                        Else
                            ' Doubling each single quote keeps the value inside its literal. For
                            ' example, O'Hara becomes 'O''Hara'.
                            sWhere2 = sWhere2 & sCampo & " = '" & Replace(.Opcao1, "'", "''") & "'"
                        End If
                    Case 2
                        If .Campo = 1 Or .Campo = 14 Then
                            sWhere2 = sWhere2 & sCampo & " > " & sNumeroSQL(.Opcao1)
                        ElseIf .Campo = 5 Or .Campo = 6 Then
                            sWhere2 = sWhere2 & sCampo & " > " & CR77Lib.oLib.CR_FormatData(.Opcao1, CR77LibLogin.HSIS.BDClasse)
                        Else
                            sWhere2 = sWhere2 & sCampo & " > '" & Replace(.Opcao1, "'", "''") & "'"
                        End If
                    Case 3
                        If .Campo = 1 Or .Campo = 14 Then
                            sWhere2 = sWhere2 & sCampo & " < " & sNumeroSQL(.Opcao1)
                        ElseIf .Campo = 5 Or .Campo = 6 Then
                            sWhere2 = sWhere2 & sCampo & " < " & CR77Lib.oLib.CR_FormatData(.Opcao1, CR77LibLogin.HSIS.BDClasse)
                        Else
                            sWhere2 = sWhere2 & sCampo & " < '" & Replace(.Opcao1, "'", "''") & "'"
                        End If
                    Case 4
                        If .Campo = 1 Or .Campo = 14 Then
                            sWhere2 = sWhere2 & sCampo & " >= " & sNumeroSQL(.Opcao1)
                        ElseIf .Campo = 5 Or .Campo = 6 Then
                            sWhere2 = sWhere2 & sCampo & " >= " & CR77Lib.oLib.CR_FormatData(.Opcao1, CR77LibLogin.HSIS.BDClasse)
                        Else
                            sWhere2 = sWhere2 & sCampo & " >= '" & Replace(.Opcao1, "'", "''") & "'"
                        End If
                    Case 5
                        If .Campo = 1 Or .Campo = 14 Then
                            sWhere2 = sWhere2 & sCampo & " <= " & sNumeroSQL(.Opcao1)
                        ElseIf .Campo = 5 Or .Campo = 6 Then
                            sWhere2 = sWhere2 & sCampo & " <= " & CR77Lib.oLib.CR_FormatData(.Opcao1, CR77LibLogin.HSIS.BDClasse)
                        Else
                            sWhere2 = sWhere2 & sCampo & " <= '" & Replace(.Opcao1, "'", "''") & "'"
                        End If
                    Case 6
                        If .Campo = 1 Or .Campo = 14 Then
                            sWhere2 = sWhere2 & sCampo & " <> " & sNumeroSQL(.Opcao1)
                        ElseIf .Campo = 5 Or .Campo = 6 Then
                            sWhere2 = sWhere2 & sCampo & " <> " & CR77Lib.oLib.CR_FormatData(.Opcao1, CR77LibLogin.HSIS.BDClasse)
                        Else
                            sWhere2 = sWhere2 & sCampo & " <> '" & Replace(.Opcao1, "'", "''") & "'"
                        End If
                    Case 7
                        If .Campo = 13 Then
                            ' The value is matched as a substring with both the * and the %
                            ' wildcard styles. The two LIKE tests are ORed inside parentheses so
                            ' the OR stays within this one AND clause. Any field other than 13
                            ' appends nothing for operator 7.
                            sWhere2 = sWhere2 & " AND (mteNomeExtenso like '*" & Replace(.Opcao1, "'", "''") & "*'"
                            sWhere2 = sWhere2 & " OR mteNomeExtenso like '%" & Replace(.Opcao1, "'", "''") & "%')"
                        End If
                End Select

                ' The second condition is the upper bound of a range and is joined to the first by
                ' AND, as in > 10 AND <= 20. Here fields 1 and 14 are written as numbers.
                Select Case .Condicao2
                    ' Only Condicao2 values 2 and 4 add a clause. Any other value, including 0 for
                    ' a single-value criterion, leaves sWhere2 unchanged.
                    Case 2
                        If .Campo = 1 Or .Campo = 14 Then
                            sWhere2 = sWhere2 & sCampo & " < " & sNumeroSQL(.Opcao2)
                        ElseIf .Campo = 5 Or .Campo = 6 Then
                            sWhere2 = sWhere2 & sCampo & " < " & CR77Lib.oLib.CR_FormatData(.Opcao2, CR77LibLogin.HSIS.BDClasse)
                        Else
                            sWhere2 = sWhere2 & sCampo & " < '" & Replace(.Opcao2, "'", "''") & "'"
                        End If
                    Case 4
                        If .Campo = 1 Or .Campo = 14 Then
                            sWhere2 = sWhere2 & sCampo & " <= " & sNumeroSQL(.Opcao2)
                        ElseIf .Campo = 5 Or .Campo = 6 Then
                            sWhere2 = sWhere2 & sCampo & " <= " & CR77Lib.oLib.CR_FormatData(.Opcao2, CR77LibLogin.HSIS.BDClasse)
                        Else
                            sWhere2 = sWhere2 & sCampo & " <= '" & Replace(.Opcao2, "'", "''") & "'"
                        End If
                End Select
' Both the skip path and the normal path reach this label, so every criterion is read exactly
' once.
PULA:
                .LeProximo()
            Loop

        End With

        ' sWhere2 already holds the WHERE clause, so the situation filter is added with AND. The
        ' rows are sorted by name.
        sWhere = "SELECT MATRICULA_EXTERNA.* " & sWhere2 & " and mteUltSituacao='3' " & "Order by mtenomeextenso"

        '6- Envia codigo para as rotinas

        CR77LibView.CR_fSetProgresso("Seleção de Inativos", 0, "Pesquisando Inativos...", "", 0)

        ' The list is emptied before the query, so results from an earlier run never remain, even
        ' when nothing matches.
        List1.Clear()

        Dim iCont As Integer

        Dim dDimensão As Single

        With oSelInat

            ' The count query uses the same joins, filters and situation test as the row query but
            ' without ORDER BY, so its total matches the number of rows read below.
            .CalcNroRegs("SELECT count(mteCodPessoa) AS C " & sWhere2 & " and mteUltSituacao='3'")

            If .NroRegs > 0 Then
                ' dDimensão is the percentage share of each row. For 400 rows it is 0.25, so row
                ' 200 shows 50.
                dDimensão = 100 / .NroRegs
                iCont = 0
            End If

            .MontaSetSelColet(sWhere, 0)

            ' A nonzero Retorno right after opening means there is no first row, so the message is
            ' shown and List1 stays empty.
            If .Retorno Then
                VBLibrary.VB6Methods.MsgBox6("Não há Colaboradores que satisfaçam os filtros de pesquisa", vbInformation, "Admissão em Massa")
            Else

                List1.Visible = False

                Do While .Retorno = 0

                    iCont = iCont + 1

                    ' iCont * dDimensão rises from one row's share up to 100 on the last row.
                    ' CShort rounds it to a whole percentage.
                    CR77LibView.CR_fSetProgresso("Seleção de Inativos", 1, "Selecionando...", "", CShort(iCont * dDimensão))

                    ' Each entry reads company/branch/external number - name. ItemData keeps
                    ' CodPessoa, which links a ticked entry back to its person, and every entry
                    ' starts unticked.
                    List1.AddItem(.CodEmpresa & "/" & .NroFilial & "/" & .NroMatrExterno & " - " & .NomeExtenso)
                    List1.ItemData(List1.NewIndex) = .CodPessoa
                    List1.Selected(List1.NewIndex) = False

                    ' The mode passed in is oPesqAdm.TpPesq, which was set to 0 above.
                    .LeProximoSelColet(oPesqAdm.TpPesq)
                Loop

                List1.Visible = True

            End If

        End With

Trata_erro:

        cmdOK.Enabled = True
        cmdPrograma.Enabled = True
        cmdDesmarcaTodos.Enabled = True
        cmdSelTodos.Enabled = True
        cmdInclui.Enabled = True
        cmdExclui.Enabled = True

        ' The progress display is reset on both the normal path and the error path.
        CR77Lib.CR_sResetProgresso()


        ' Without this exit, a successful run would fall through into the error report below.
        Exit Sub

Trata_Erro2:

        ' Errors raised anywhere after On Error, including a value that sNumeroSQL cannot parse,
        ' are reported under this title.
        CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Executa Seleção Coletiva")

        ' Resume clears the error and continues at Trata_erro, so the buttons and progress display
        ' are restored after a failure too.
        Resume Trata_erro


    End Sub

    ''' <summary>
    ''' Parses with the invariant culture under NumberStyles.Integer, which allows only surrounding
    ''' white space, a leading sign and digits. The value is then written back without quotes. For
    ''' example, " 042 " becomes 42, while "1.5" or an empty value raises an exception that the
    ''' caller's error handler reports.
    ''' </summary>
    Private Function sNumeroSQL(ByVal sValor As String) As String
        Return Decimal.Parse(sValor, Globalization.NumberStyles.Integer, Globalization.CultureInfo.InvariantCulture).ToString(Globalization.CultureInfo.InvariantCulture)
    End Function


End Class
