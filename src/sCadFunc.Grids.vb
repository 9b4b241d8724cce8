' Fills one person's registration form from its data objects. sBuscaDadosCargo resolves a
' position's group and class, finds the salary table in force for that group and loads its levels
' into cbNiveis. sMostraGrDep, sMostraGrid and sMontaGrid fill the dependents, user-field and
' gratification grids: each query call is followed by a loop that runs while Retorno = 0 and
' advances with LeProximo or LeProximaDep. sMontaSqlPfuEsp writes the person query into the shared
' Sql field in the outer-join syntax for the current BDClasse. sLimpaCampos blanks the form, and
' sSetaFoco maps a field index to its SSTab1 tab before focusing it.
Imports VBLibrary

Partial Friend Class sCadFunc
    Inherits VBLibrary.VB6Form

    ''' <summary>
    ''' Controls are declared WithEvents so the form's event handlers can bind to them; sMontaGrid
    ''' fills grCot with one row per gratification.
    ''' </summary>
    Public WithEvents lblTpBenef As VB6Label
    Public WithEvents lblHistAdm As VB6Label
    Public WithEvents cbNiveis As VB6ComboBox
    Public WithEvents lblTabSalNome As VB6Label
    Public WithEvents lblTabSal As VB6Label
    Public WithEvents lblTabSalVig As VB6Label
    Public WithEvents lblGrupo As VB6Label
    Public WithEvents lblClasse As VB6Label
    Public WithEvents lblCargo As VB6Label
    Public WithEvents grCot As VB6MSFlexGrid
    Public WithEvents lblRacaCor As VB6Label
    Public WithEvents lblTpAdmRAIS As VB6Label
    Public WithEvents lblTpSalRAIS As VB6Label
    Public WithEvents lblVinculo As VB6Label

    ''' <summary>
    ''' Looks up position pCodCargo and stores its group and class in the form fields sCodGrupo and
    ''' sCodClasse. For that group it then reads the salary table in force, which sets sCodTabela
    ''' and dDataVigencia, and loads the table's levels. Runtime errors go to Erro, which reports
    ''' them and resumes at TrataErro, so the objects are always released and the cursor restored.
    ''' </summary>
    Private Sub sBuscaDadosCargo(ByVal pCodCargo As String, ByVal pCodGrupo As String)
        On Error GoTo Erro

        Dim oGCC As o76GrupoClasseCargo
        Dim oTabSal As o76TabelaSalarial

        Dim lFOk As Boolean

        ' Both data objects are created on each call and set to Nothing at TrataErro.
        oGCC = New o76GrupoClasseCargo
        oTabSal = New o76TabelaSalarial

        '---
        Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass

        '--- Executa o SetaConexao do métdodo de acesso a dados  pois a classe não herda
        '--- de objetos VBLibrary.VB6
        oGCC.TipoBanco = CR77LibLogin.HSIS.BDClasse
        ' The database class is assigned before the connection is attached to .BD; oTabSal repeats
        ' the same two steps below.
        With oGCC
            CR77LibLogin.SetaConexao(.BD)
        End With
        '---
        oTabSal.TipoBanco = CR77LibLogin.HSIS.BDClasse
        With oTabSal
            CR77LibLogin.SetaConexao(.BD)
        End With

        ' Every output and the shared codes are cleared first, so a blank code, a lookup miss or
        ' an error leaves nothing from the previous position on screen.
        cbNiveis.Clear()
        lblClasse.Caption = ""
        lblGrupo.Caption = ""
        lblTabSalVig.Caption = ""
        lblTabSal.Caption = ""
        lblTabSalNome.Caption = ""
        sCodGrupo = ""
        sCodClasse = ""
        ' A code that is empty or only spaces skips every lookup and leaves the form cleared.
        If Trim(pCodCargo) <> "" Then

            With oGCC
                .CodEmpresa = CR77Lib.P_EmpCargo
                .CodCargo = pCodCargo
                .CodGrupo = pCodGrupo
                .LocalizaCargo()

                ' Retorno 0 fills group and class; 2 jumps straight to cleanup. Any other value
                ' leaves sCodGrupo empty, so the flow ends in the "no group" branch below.
                If .Retorno = 0 Then
                    sCodGrupo = .CodGrupo
                    sCodClasse = .CodClasse
                    lblClasse.Caption = sCodClasse
                    lblGrupo.Caption = sCodGrupo & "-" & .Denominacao
                ElseIf .Retorno = 2 Then
                    GoTo TrataErro
                End If
            End With

            ' The levels combo stays disabled unless the levels load below returns 0.
            cbNiveis.Enabled = False
            If sCodGrupo <> "" Then
                ' sCodTabela and dDataVigencia are read after this call. If lFOk is False, the
                ' salary-table labels stay blank.
                lFOk = CR77Lib.oModObj.CR_fGetTabSalVigente(0, sCodGrupo, sCodTabela, dDataVigencia, CRObsoletas.P_tbsParGbl4, txCampo(10).Text)
                If lFOk Then
                    If sCodTabela = "" Then
                        lblTabSalVig.Caption = "Não há Tabela Salarial vigente para este Grupo"
                    Else
                        lblTabSalVig.Caption = "Vigência: " & dDataVigencia
                        With oTabSal
                            .CodEmpresa = CR77Lib.P_EmpCargo
                            .CodGrupo = sCodGrupo
                            .CodTabela = sCodTabela
                            .DataVigencia = dDataVigencia
                            .TotalSet = False
                            ' Loads the single table identified by company, group, table code and
                            ' vigency date, using the mode without dates.
                            .MontaSet(crEnumTBSModoMontaSet.e0tbsSemDatas)
                            If .Retorno = 0 Then
                                lblTabSal.Caption = sCodTabela
                                lblTabSalNome.Caption = .Denominacao
                                sCodSindicato = .CodSindicato
                                ' Fills cbNiveis with the levels for sCodClasse. Retorno 1 shows
                                ' message 253; 0 enables the combo and disables txCampo(21).
                                .CarregaNiveis(cbNiveis, sCodClasse)
                                If .Retorno = 1 Then
                                    Call CR77Lib.oErr.CR_ExibeErros(253, "", vbCritical, "Crítica", 1)
                                ElseIf .Retorno = 0 Then
                                    txCampo(21).Enabled = False
                                    cbNiveis.Enabled = True
                                    ' The saved level is reselected only if it lies strictly
                                    ' between 0 and ListCount. For example, with 4 entries,
                                    ' iNroNivel 3 selects index 3, while 0 or 4 falls back to
                                    ' index 0.
                                    If iNroNivel > 0 And iNroNivel < cbNiveis.ListCount Then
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
                ' When there is no group, txCampo(21) can be edited only if P_colPesFisCadastro is
                ' 1.
                If S_ZenbeTra.P_colPesFisCadastro = 1 Then
                    txCampo(21).Enabled = True
                Else
                    txCampo(21).Enabled = False
                End If
                lblGrupo.Caption = "Este Cargo não está associado a um Grupo de Atividades"
            End If
        End If

' This point is reached on the normal end, on Retorno 2 and after an error is reported.
TrataErro:
        oGCC = Nothing
        oTabSal = Nothing

        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
        Exit Sub

Erro:
        Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Busca Dados do Cargo", 0)
        Resume TrataErro
    End Sub

    ''' <summary>
    ''' Row 1 always shows the holder: number 0, the name from P_colNomePessoa, beneficiary type 1
    ''' and the "Colaborador" label. Each dependent of P_CodPreCad follows from row 2 on.
    ''' </summary>
    Private Sub sMostraGrDep()
        On Error GoTo Erro

        Dim lcCod As Short

        Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass

        With grDepend
            ' Setting Rows to 1 drops the old data rows. The grid is then sized to its visible
            ' height at 230 units per row; for example, a height of 2300 gives 10 rows.
            .Rows = 1
            .Rows = .Height / 230

            grDepend.Row = 1
            grDepend.Col = 0
            grDepend.Text = 0
            grDepend.Col = 1
            grDepend.Text = S_ZenbeTra.P_colNomePessoa
            grDepend.Col = 2
            grDepend.Text = 1
            grDepend.Col = 3
            grDepend.Text = CR77Lib.oModObj.CR_fGetDescrCarac("TIPBENEF", 1)
            grDepend.Col = 4
            grDepend.Text = "Colaborador"

            With oBnfOpAdm
                .CodPreCad = S_ZenbeTra.P_CodPreCad
                .BuscaDependentes()
                ' Starts at 2 because row 1 holds the holder.
                lcCod = 2
                Do While .Retorno = 0
                    grDepend.Row = lcCod
                    grDepend.Col = 0
                    grDepend.Text = .NroDependente
                    grDepend.Col = 1
                    grDepend.Text = .NomeDependente
                    grDepend.Col = 2
                    grDepend.Text = .TipoBeneficiario
                    grDepend.Col = 3
                    grDepend.Text = CR77Lib.oModObj.CR_fGetDescrCarac("TIPBENEF", VB6SpecialMethods.ByVal6(.TipoBeneficiario))
                    grDepend.Col = 4
                    ' Looks up the dependent-type description for each dependent; if that lookup
                    ' fails, column 4 is left blank for that row.
                    oTipoDepend.TipoDepend = .TipoDependente
                    oTipoDepend.TotalSet = False
                    oTipoDepend.MontaSet()
                    If oTipoDepend.Retorno = 0 Then
                        grDepend.Text = oTipoDepend.DescTpDepend
                    Else
                        grDepend.Text = ""
                    End If
                    lcCod = lcCod + 1
                    ' The grid grows by one row whenever the next index passes the last row. With
                    ' Rows = 10 (indexes 0–9), writing row 9 makes lcCod 10, so Rows becomes 11.
                    If lcCod > grDepend.Rows - 1 Then
                        grDepend.Rows = lcCod + 1
                    End If
                    ' Moves to the next dependent; the loop ends as soon as Retorno is no longer
                    ' 0.
                    .LeProximaDep()
                Loop
            End With

        End With
TrataErro:
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
        Exit Sub

Erro:
        ' Reports the error and resumes at TrataErro, which only restores the cursor.
        Call CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Carrega Dependentes")
        Resume TrataErro
    End Sub

    ''' <summary>
    ''' Lists the user-defined fields for the person's type, one row each: sequence, field name and
    ''' the stored value for P_CodPreCad. The value is formatted by UsuTipoCampo: 1 as text, 3 as a
    ''' dd/mm/yyyy date, and anything else as a number.
    ''' </summary>
    Private Sub sMostraGrid()
        On Error GoTo TrataErro

        Dim liRetorno As Short

        Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass

        Dim lcCod As Short

        grCua.Rows = 1
        ' Same reset-and-size rule as the dependents grid: 230 units per row, starting at row 1
        ' under the header.
        grCua.Rows = grCua.Height / 230

        With oCmpUsuAdm

            .BuscaEstrTpPessoa(S_ZenbeTra.P_colTipoPessoa)

            lcCod = 1
            Do While .Retorno = 0

                grCua.Row = lcCod
                grCua.Col = 0
                grCua.set_ColAlignment(0, MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
                grCua.Text = CStr(.UsuNroSeql)

                grCua.Col = 1
                grCua.set_ColAlignment(1, MSFlexGridLib.AlignmentSettings.flexAlignLeftCenter)
                grCua.Text = .UsuNomeCampo

                grCua.Col = 2
                grCua.set_ColAlignment(2, MSFlexGridLib.AlignmentSettings.flexAlignLeftCenter)
                ' When no value is stored for this field and pre-registration, the cell is left
                ' empty.
                If .BuscaValorCmpUsr(S_ZenbeTra.P_CodPreCad, .UsuNroSeql, 0) Then
                    If .UsuTipoCampo = 1 Then
                        grCua.Text = .VcuString
                    ElseIf .UsuTipoCampo = 3 Then
                        grCua.Text = VB6Methods.Format6(.VcuData, "dd/mm/yyyy", 0, 0)
                    Else
                        ' Numbers with no decimals are shown as the integer value. Otherwise the
                        ' mask gets one 0 per decimal place, so UsuDecimais 2 builds "#,##0.00".
                        If .UsuDecimais = 0 Then
                            grCua.Text = CStr(.VcuValorInt)
                        Else
                            grCua.Text = VB6Methods.Format6(.VcuValorDbl, "#,##0." & VB6Methods.String6(.UsuDecimais, "0"), 0, 0) & ""
                        End If
                    End If
                Else
                    grCua.Text = ""
                End If

                lcCod = lcCod + 1
                If lcCod > grCua.Rows - 1 Then
                    grCua.Rows = lcCod + 1
                End If

                ' Advances to the next field; the loop ends when Retorno is no longer 0.
                .LeProximo()
            Loop

        End With

        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
        Exit Sub

' If CR_TrataErros returns 5, execution resumes at the statement after the failing one and the
' grid keeps filling. Any other result restores the cursor and leaves.
TrataErro:
        liRetorno = CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Exibição da tela")
        If liRetorno = 5 Then
            Resume Next
        End If
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
    End Sub

    ''' <summary>
    ''' Lists the gratifications of P_CodPreCad for lot 0 and company P_EmpTabSalar. Each row shows
    ''' the code, the value as "#,##0.00", the table, the vigency date as dd/mm/yyyy and the rubric
    ''' code.
    ''' </summary>
    Private Sub sMontaGrid()
        On Error GoTo TrataErro

        Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass

        Dim lcCod As Short

        grCot.Rows = 1
        ' Rows are sized here at 285 units each, not 230 as in the other two grids.
        grCot.Rows = grCot.Height / 285


        With oGratPess
            .CodPreCad = S_ZenbeTra.P_CodPreCad
            .CodLote = 0
            .CodEmpresa = CR77Lib.P_EmpTabSalar
            .MontaSet()
            lcCod = 1
            Do While .Retorno = 0
                grCot.Row = lcCod
                grCot.Col = 0
                grCot.set_ColAlignment(0, MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
                grCot.Text = .CodGratificacao
                grCot.Col = 1
                grCot.set_ColAlignment(1, MSFlexGridLib.AlignmentSettings.flexAlignRightCenter)
                grCot.Text = VB6Methods.Format6(.Valor, "#,##0.00", 0, 0)
                grCot.Col = 2
                grCot.set_ColAlignment(2, MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
                grCot.Text = .CodTabela
                grCot.Col = 3
                grCot.set_ColAlignment(3, MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
                grCot.Text = VB6Methods.Format6(.DataVigencia, "dd/mm/yyyy", 0, 0)
                grCot.Col = 4
                grCot.set_ColAlignment(4, MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter)
                grCot.Text = .CodRubrica

                lcCod = lcCod + 1
                ' Grows the grid one row past the last written index, as in the other grids.
                If lcCod > grCot.Rows - 1 Then
                    grCot.Rows = lcCod + 1
                End If
                .LeProximo()
            Loop
        End With
' The normal path falls through to this label, and the error handler also jumps here; it only
' restores the cursor and exits.
Erro:
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
        Exit Sub

TrataErro:
        Dim liConta As Short
        liConta = CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Exibição da Tela")

        ' A result of 5 resumes after the failing statement; anything else goes to Erro.
        If liConta = 5 Then
            Resume Next
        Else
            GoTo Erro
        End If
    End Sub

    ''' <summary>
    ''' Writes into the form field Sql a query for the PESSOA_FUNC row of P_colCodPessoa. The query
    ''' adds descriptions from the salary-type, labour, contract, contract-reason, receipt, bank and
    ''' lotação tables, all outer-joined so that missing codes still return the person. BDClasse 0,
    ''' 2 and 3 use ANSI LEFT JOIN, 1 uses Oracle's (+) marker and any other value uses the *=
    ''' operator.
    ''' </summary>
    Private Sub sMontaSqlPfuEsp()

        If CR77LibLogin.HSIS.BDClasse = 0 Or CR77LibLogin.HSIS.BDClasse = 2 Or CR77LibLogin.HSIS.BDClasse = 3 Then
        Sql = "SELECT "
        Sql = Sql & "PESSOA_FUNC.*,"             '--- PESSOA_FUNC
        Sql = Sql & "TIPOSAL.cadDenominacao As TPS,"
        Sql = Sql & "MAOOBRA.cadDenominacao As MAO,"
        Sql = Sql & "TIPCONTR.cadDenominacao As TPC,"
        Sql = Sql & "MOTCONTR.cadDenominacao As MOC,"
        Sql = Sql & "CODRECEB.cadDenominacao As CRB,"
        Sql = Sql & "BANCO_AGENCIA.bcoCodBancoAgencia,"
        Sql = Sql & "BANCO_AGENCIA.bcoNomeBanco,"
        Sql = Sql & "BANCO_AGENCIA.bcoTipoBancoAgencia,"
        Sql = Sql & "LOTACAO.lotDenominacao"
        Sql = Sql & " FROM "
        Sql = Sql & " PESSOA_FUNC,BANCO_AGENCIA,LOTACAO,TIPOSAL,MAOOBRA,CODRECEB,MOTCONTR,TIPCONTR,"
        Sql = Sql & "PESSOA_FUNC LEFT  JOIN BANCO_AGENCIA ON PESSOA_FUNC.pfuCodBancoPgto = BANCO_AGENCIA.bcoCodBancoAgencia,"
        ' Apostrophes in P_EmpLotac are doubled, so the value stays one string literal.
        ' P_colCodPessoa is concatenated without quotes in all three branches.
        Sql = Sql & "PESSOA_FUNC LEFT  JOIN  LOTACAO ON ((PESSOA_FUNC.pfuCodLotacao=LOTACAO.lotCodLotacao AND LOTACAO.lotCodEmpresa='" & Replace(CR77Lib.P_EmpLotac, "'", "''") & "') "
        ' The OR keeps a person whose pfuCodLotacao is NULL.
        Sql = Sql & "   OR PESSOA_FUNC.pfuCodLotacao is NULL),"
        Sql = Sql & "PESSOA_FUNC LEFT  JOIN  TIPOSAL ON PESSOA_FUNC.pfuTipoSalario = TIPOSAL.cadCodDetAssunto,"
        Sql = Sql & "PESSOA_FUNC LEFT  JOIN  MAOOBRA ON PESSOA_FUNC.pfuCodMaoObra = MAOOBRA.cadCodDetAssunto,"
        Sql = Sql & "PESSOA_FUNC LEFT  JOIN  CODRECEB ON PESSOA_FUNC.pfuCodRecebimento = CODRECEB.cadCodDetAssunto,"
        Sql = Sql & "PESSOA_FUNC LEFT  JOIN  MOTCONTR ON PESSOA_FUNC.pfuMotivoContrato = MOTCONTR.cadCodDetAssunto,"
        Sql = Sql & "PESSOA_FUNC LEFT  JOIN  TIPCONTR ON PESSOA_FUNC.pfuTipoContrato = TIPCONTR.cadCodDetAssunto"
        Sql = Sql & " WHERE PESSOA_FUNC.pfuCodPessoa=" & S_ZenbeTra.P_colCodPessoa

        ElseIf CR77LibLogin.HSIS.BDClasse = 1 Then
        Sql = "SELECT "
        Sql = Sql & "PESSOA_FUNC.*,"             '--- PESSOA_FUNC
        Sql = Sql & "TIPOSAL.cadDenominacao As TPS,"
        Sql = Sql & "MAOOBRA.cadDenominacao As MAO,"
        Sql = Sql & "TIPCONTR.cadDenominacao As TPC,"
        Sql = Sql & "MOTCONTR.cadDenominacao As MOC,"
        Sql = Sql & "CODRECEB.cadDenominacao As CRB,"
        Sql = Sql & "BANCO_AGENCIA.bcoCodBancoAgencia,"
        Sql = Sql & "BANCO_AGENCIA.bcoNomeBanco,"
        Sql = Sql & "BANCO_AGENCIA.bcoTipoBancoAgencia,"
        Sql = Sql & "LOTACAO.lotDenominacao"
        Sql = Sql & " FROM "
        Sql = Sql & " PESSOA_FUNC,BANCO_AGENCIA,LOTACAO,TIPOSAL,MAOOBRA,CODRECEB,MOTCONTR,TIPCONTR"
        Sql = Sql & " WHERE PESSOA_FUNC.pfuCodPessoa=" & S_ZenbeTra.P_colCodPessoa
        Sql = Sql & " AND pfuCodBancoPgto = BANCO_AGENCIA.bcoCodBancoAgencia(+)"
        ' The company condition also carries (+), so it applies inside the outer join and does not
        ' drop a person without a matching lotação.
        Sql = Sql & " AND pfuCodLotacao=LOTACAO.lotCodLotacao(+) AND LOTACAO.lotCodEmpresa(+)='" & Replace(CR77Lib.P_EmpLotac, "'", "''") & "'"
        Sql = Sql & " AND pfuTipoSalario = TIPOSAL.cadCodDetAssunto(+)"
        Sql = Sql & " AND pfuCodMaoObra = MAOOBRA.cadCodDetAssunto(+)"
        Sql = Sql & " AND pfuCodRecebimento = CODRECEB.cadCodDetAssunto(+)"
        Sql = Sql & " AND pfuMotivoContrato = MOTCONTR.cadCodDetAssunto(+)"
        Sql = Sql & " AND pfuTipoContrato = TIPCONTR.cadCodDetAssunto(+)"
        Else
        Sql = "SELECT "
        Sql = Sql & "PESSOA_FUNC.*,"             '--- PESSOA_FUNC
        Sql = Sql & "TIPOSAL.cadDenominacao As TPS,"
        Sql = Sql & "MAOOBRA.cadDenominacao As MAO,"
        Sql = Sql & "TIPCONTR.cadDenominacao As TPC,"
        Sql = Sql & "MOTCONTR.cadDenominacao As MOC,"
        Sql = Sql & "CODRECEB.cadDenominacao As CRB,"
        Sql = Sql & "BANCO_AGENCIA.bcoCodBancoAgencia,"
        Sql = Sql & "BANCO_AGENCIA.bcoNomeBanco,"
        Sql = Sql & "BANCO_AGENCIA.bcoTipoBancoAgencia,"
        Sql = Sql & "LOTACAO.lotDenominacao"
        Sql = Sql & " FROM "
        Sql = Sql & " PESSOA_FUNC,BANCO_AGENCIA,LOTACAO,TIPOSAL,MAOOBRA,CODRECEB,MOTCONTR,TIPCONTR"
        Sql = Sql & " WHERE PESSOA_FUNC.pfuCodPessoa=" & S_ZenbeTra.P_colCodPessoa
        Sql = Sql & " AND pfuCodBancoPgto*= BANCO_AGENCIA.bcoCodBancoAgencia"
        Sql = Sql & " AND pfuCodLotacao*=LOTACAO.lotCodLotacao AND LOTACAO.lotCodEmpresa='" & Replace(CR77Lib.P_EmpLotac, "'", "''") & "'"
        Sql = Sql & " AND pfuTipoSalario*= TIPOSAL.cadCodDetAssunto"
        Sql = Sql & " AND pfuCodMaoObra*= MAOOBRA.cadCodDetAssunto"
        Sql = Sql & " AND pfuCodRecebimento*= CODRECEB.cadCodDetAssunto"
        Sql = Sql & " AND pfuMotivoContrato*= MOTCONTR.cadCodDetAssunto"
        Sql = Sql & " AND pfuTipoContrato*= TIPCONTR.cadCodDetAssunto"
        End If
    End Sub

    ''' <summary>
    ''' Blanks the text boxes, masked boxes and description labels. lfLoading and each lfloadingMsk
    ''' flag stay True when this returns, and the hourglass cursor is not reset here.
    ''' </summary>
    Private Sub sLimpaCampos()
        Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass
        lfLoading = True

        Dim i As Short
        ' txCampo entries 15, 17 to 20 and 42 keep their text; every other index from 0 to 43 is
        ' emptied.
        For i = 0 To 43
            Select Case i
                Case 15, 17 To 20, 42
                Case Else
                    txCampo(i).Text = ""
            End Select
        Next i

        For i = 0 To 8
            lfloadingMsk(i) = True
            ' The mask is removed before Text is emptied, so the empty string is not checked
            ' against the old mask.
            txeCampo(i).Mask = ""
            txeCampo(i).Text = ""
        Next i

        lblTpContr.Caption = ""
        lblMotivo.Caption = ""
        lblTpSal.Caption = ""
        lblCdReceb.Caption = ""
        lblCdGrps.Caption = ""
        lblMaoObra.Caption = ""
        lblBanco.Caption = ""
        lblLotac.Caption = ""
        lblSind.Caption = ""
        lblTpBenef.Caption = ""
        lblHorar.Caption = ""
        lblCargo.Caption = ""

        lblTpAdmRAIS.Caption = ""
        lblTpSalRAIS.Caption = ""
        lblVinculo.Caption = ""
        lblRacaCor.Caption = ""
        lblTpAdmFGTS.Caption = ""
        lblBancoFGTS.Caption = ""
        lblTpAdmCAGED.Caption = ""
        lblHistAdm.Caption = ""
    End Sub

    ''' <summary>
    ''' Shows message pNMsg when it is positive, switches SSTab1 to the tab holding the field, then
    ''' focuses it. pGrupo 0 refers to txCampo and any other value to txeCampo. On Error Resume Next
    ''' makes a failed tab switch or SetFocus end silently.
    ''' </summary>
    Private Sub sSetaFoco(ByVal pGrupo As Short, ByVal pCampo As Short, ByVal pNMsg As Short)
        On Error Resume Next

        If pNMsg > 0 Then
            Call CR77Lib.oErr.CR_Msg(pNMsg, vbCritical, "Crítica")
        End If

        If pGrupo = 0 Then

            ' Tab mapping for txCampo: 0 goes to tab 1; 1–7, 38 and 40 to 0; 8–14 to 2; 15 to 7;
            ' 16–22 to 3; 24–28 and 43 to 5; 29–36 to 6. Anything else, such as 23, 37, 39, 41 or
            ' 42, goes to tab 7.
            If pCampo = 0 Then
                SSTab1.Tab = 1
            ElseIf pCampo <= 7 Or pCampo = 38 Or pCampo = 40 Then
                SSTab1.Tab = 0
            ElseIf pCampo > 7 And pCampo <= 14 Then
                SSTab1.Tab = 2
            ElseIf pCampo = 15 Then
                SSTab1.Tab = 7
            ElseIf pCampo > 15 And pCampo <= 22 Then
                SSTab1.Tab = 3
            ElseIf pCampo > 23 And pCampo <= 28 Then
                SSTab1.Tab = 5
            ElseIf pCampo >= 29 And pCampo <= 31 Then
                SSTab1.Tab = 6
            ElseIf pCampo >= 32 And pCampo <= 36 Then
                SSTab1.Tab = 6
            ElseIf pCampo = 43 Then ' Desativa aba campos cliente qdo desabilita acesso a ela
                SSTab1.Tab = 5
            Else
                SSTab1.Tab = 7
            End If
            ' If the text box is disabled, focus goes to its cmdPlist button. Indexes mostly
            ' differ: for example, field 20 maps to button 9 and field 9 to button 12, and
            ' unlisted fields receive no focus.
            If txCampo(pCampo).Enabled = True Then
                txCampo(pCampo).SetFocus()
            Else
                Select Case pCampo
                    Case 0 To 7
                        cmdPlist(pCampo).SetFocus()
                    Case 20
                        cmdPlist(9).SetFocus()
                    Case 10
                        cmdPlist(10).SetFocus()
                    Case 11
                        cmdPlist(11).SetFocus()
                    Case 9
                        cmdPlist(12).SetFocus()
                    Case 15
                        cmdPlist(13).SetFocus()
                    Case 16
                        cmdPlist(14).SetFocus()
                    Case 22
                        cmdPlist(15).SetFocus()
                    Case 26
                        cmdPlist(16).SetFocus()
                    Case 27
                        cmdPlist(17).SetFocus()
                    Case 28
                        cmdPlist(18).SetFocus()
                    Case 29
                        cmdPlist(19).SetFocus()
                    Case 30
                        cmdPlist(20).SetFocus()
                    Case 31
                        cmdPlist(21).SetFocus()
                    Case 32
                        cmdPlist(22).SetFocus()
                    Case 33
                        cmdPlist(23).SetFocus()
                    Case 34
                        cmdPlist(24).SetFocus()
                    Case 35
                        cmdPlist(25).SetFocus()
                    Case 36
                        cmdPlist(26).SetFocus()
                    Case 12
                        cmdPlist(27).SetFocus()
                    Case 43
                        cmdPlist(8).SetFocus()
                End Select
            End If
        Else
            ' Tab mapping for txeCampo: 0–2 go to tab 0, 3–4 to tab 2, and everything above 4 to
            ' tab 6.
            If pCampo <= 2 Then
                SSTab1.Tab = 0
            ElseIf pCampo > 2 And pCampo <= 4 Then
                SSTab1.Tab = 2
            ElseIf pCampo > 4 And pCampo <= 6 Then
                SSTab1.Tab = 6
            Else
                SSTab1.Tab = 6
            End If
            txeCampo(pCampo).SetFocus()
        End If

    End Sub

End Class
