' Builds the SQL that reads LOTE_INFO_ADM rows together with the description columns of their
' related tables, clears the form's entry fields, and moves focus to a given field after an
' optional message. sMontaSql returns nothing: it writes the query into the shared Sql field,
' reading P_EmpCargo, P_EmpLotac and sCodLote, so those must be set before the call and the caller
' must run Sql afterwards. It picks one of three join syntaxes by HSIS.BDClasse. sLimpaCampos
' returns the text boxes, masked fields, tabs, captions and option defaults to their starting
' state. sSetaFoco switches SSTab1 to the tab that holds a field and focuses that field, or a
' cmdPlist button when the field is disabled.
Partial Friend Class sLoteInfoAdm
    Inherits VBLibrary.VB6Form

    ''' <summary>
    ''' With pTipo = 1 the query is limited to the single code in sCodLote; any other value adds no
    ''' filter, so every row that passes the joins is returned. All three branches select the same
    ''' columns under the same aliases (TAF, VIR, RCCO and so on), so code that reads the result
    ''' does not depend on which branch ran.
    ''' </summary>
    Private Sub sMontaSql(ByVal pTipo As Short)

        ' Classes 0, 2 and 3 get ANSI JOIN syntax, class 1 gets Oracle-style (+) outer joins with
        ' NVL, and any other value falls to the older Transact-SQL *= outer-join form.
        If (HSIS.BDClasse = 0) Or (HSIS.BDClasse = 2) Or (HSIS.BDClasse = 3) Then
            Sql = "SELECT LOTE_INFO_ADM.*, "
            Sql = Sql & "TPADFGTS.cadDenominacao As TAF,"
            Sql = Sql & "VINCRAIS.cadDenominacao As VIR,"
            Sql = Sql & "RACACOR.cadDenominacao As RCCO,"
            Sql = Sql & "TPADCAGE.cadDenominacao As TAC,"
            Sql = Sql & "TPSLRAIS.cadDenominacao As TSR,"
            Sql = Sql & "TPADRAIS.cadDenominacao As TAR,"
            Sql = Sql & "CES_CARGO.CodCargo,"
            Sql = Sql & "CES_CARGO.Denominacao,"
            Sql = Sql & "ESTCIVIL.cadDenominacao AS ECV,"
            Sql = Sql & "NACIONAL.cadDenominacao as NAC,"
            Sql = Sql & "GRAUINST.cadDenominacao as GRI,"
            Sql = Sql & "TIPOSAL.cadDenominacao As TPS,"
            Sql = Sql & "HSTSALAR.cadDenominacao as HSL,"
            Sql = Sql & "MAOOBRA.cadDenominacao As MAO,"
            Sql = Sql & "TIPCONTR.cadDenominacao As TPC,"
            Sql = Sql & "MOTCONTR.cadDenominacao As MOC,"
            Sql = Sql & "CODRECEB.cadDenominacao As CRB,"
            Sql = Sql & "BANCO_AGENCIA.bcoCodBancoAgencia,"
            Sql = Sql & "BANCO_AGENCIA.bcoNomeBanco,"
            Sql = Sql & "BANCO_AGENCIA.bcoTipoBancoAgencia,"
            Sql = Sql & "LOTACAO.lotDenominacao,"
            Sql = Sql & "EMPRESA.empRazaoSocial,"
            Sql = Sql & "FILIAL.filNomeFilial,"
            Sql = Sql & "TIPO_PESSOA.tppDenominacao "
            ' Twenty opening parentheses, one for each join from FILIAL through MOTCONTR, each of
            ' which closes one; the final TIPCONTR join closes none. Adding or removing a join
            ' means changing this count as well, or the statement no longer parses.
            Sql = Sql & "FROM (((((((((((((((((((("
            Sql = Sql & "LOTE_INFO_ADM "
            ' FILIAL and EMPRESA are inner joins, so a row whose branch or company has no match is
            ' dropped. Every other table is a left outer join, so a missing code only yields Null
            ' in that description column.
            Sql = Sql & "INNER JOIN FILIAL ON (LOTE_INFO_ADM.liaNroFilial = FILIAL.filNroFilial) AND (LOTE_INFO_ADM.liaCodEmpresa = FILIAL.filCodEmpresa)) "
            Sql = Sql & "INNER JOIN EMPRESA ON FILIAL.filCodEmpresa = EMPRESA.empCodEmpresa)"
            Sql = Sql & "LEFT OUTER JOIN TIPO_PESSOA ON LOTE_INFO_ADM.liaTipoPessoa = TIPO_PESSOA.tppCodTipoPessoa)"
            ' The company test is part of the ON clause, so a job of another company simply fails
            ' to match and the row is kept with Null job columns. Jobs whose CodEmpresa is Null
            ' match under any company. Replace doubles single quotes so the value stays inside its
            ' literal.
            Sql = Sql & "LEFT OUTER JOIN CES_CARGO ON (LOTE_INFO_ADM.liaCodCargo = CES_CARGO.CodCargo AND (CES_CARGO.CodEmpresa Is Null OR CES_CARGO.CodEmpresa='" & Replace(P_EmpCargo, "'", "''") & "')))"
            Sql = Sql & "LEFT OUTER JOIN TPADCAGE ON LOTE_INFO_ADM.liaCAGEDTpAdmissao = TPADCAGE.cadCodDetAssunto)"
            Sql = Sql & "LEFT OUTER JOIN ESTCIVIL ON LOTE_INFO_ADM.liaEstadoCivil = ESTCIVIL.cadCodDetAssunto)"
            Sql = Sql & "LEFT OUTER JOIN NACIONAL ON LOTE_INFO_ADM.liaNacionalidade = NACIONAL.cadCodDetAssunto)"
            Sql = Sql & "LEFT OUTER JOIN GRAUINST ON LOTE_INFO_ADM.liaGrauinstrucao = GRAUINST.cadCodDetAssunto)"
            Sql = Sql & "LEFT OUTER JOIN HSTSALAR ON LOTE_INFO_ADM.liaMotivoHistSalario = HSTSALAR.cadCodDetAssunto)"
            Sql = Sql & "LEFT OUTER JOIN TPSLRAIS ON LOTE_INFO_ADM.liaRAISTpSalario = TPSLRAIS.cadCodDetAssunto)"
            Sql = Sql & "LEFT OUTER JOIN TPADRAIS ON LOTE_INFO_ADM.liaRAISTpAdmissao = TPADRAIS.cadCodDetAssunto)"
            Sql = Sql & "LEFT OUTER JOIN TPADFGTS ON LOTE_INFO_ADM.liaFGTSTpAdmissao = TPADFGTS.cadCodDetAssunto)"
            Sql = Sql & "LEFT OUTER JOIN VINCRAIS ON LOTE_INFO_ADM.liaRAISTpVinculo = VINCRAIS.cadCodDetAssunto)"
            Sql = Sql & "LEFT OUTER JOIN RACACOR ON LOTE_INFO_ADM.liaRacaCor = RACACOR.cadCodDetAssunto)"
            Sql = Sql & "LEFT OUTER JOIN BANCO_AGENCIA ON LOTE_INFO_ADM.liaCodBancoPgto = BANCO_AGENCIA.bcoCodBancoAgencia)"
            ' Same rule as the job join, applied to LOTACAO with P_EmpLotac: entries with no
            ' company, or with the given company, can match.
            Sql = Sql & "LEFT OUTER JOIN LOTACAO  ON (LOTE_INFO_ADM.liaCodLotacao=LOTACAO.lotCodLotacao AND (LOTACAO.lotCodEmpresa is NULL OR LOTACAO.lotCodEmpresa='" & Replace(P_EmpLotac, "'", "''") & "'))) "
            Sql = Sql & "LEFT OUTER JOIN TIPOSAL  ON LOTE_INFO_ADM.liaTipoSalario = TIPOSAL.cadCodDetAssunto)"
            Sql = Sql & "LEFT OUTER JOIN MAOOBRA  ON LOTE_INFO_ADM.liaCodMaoObra = MAOOBRA.cadCodDetAssunto)"
            Sql = Sql & "LEFT OUTER JOIN CODRECEB ON LOTE_INFO_ADM.liaCodRecebimento = CODRECEB.cadCodDetAssunto)"
            Sql = Sql & "LEFT OUTER JOIN MOTCONTR ON LOTE_INFO_ADM.liaMotivoContrato = MOTCONTR.cadCodDetAssunto)"
            Sql = Sql & "LEFT OUTER JOIN TIPCONTR ON LOTE_INFO_ADM.liaTipoContrato = TIPCONTR.cadCodDetAssunto"

            ' This branch has no WHERE yet, so the code filter has to open one. The doubled quotes
            ' keep a code such as O'B from ending the literal early.
            If pTipo = 1 Then ' codigo
                Sql = Sql & " WHERE "
                Sql = Sql & " LOTE_INFO_ADM.liaCodLote ='" & Replace(sCodLote, "'", "''") & "'"
            End If
        ElseIf (HSIS.BDClasse = 1) Then
            Sql = "SELECT LOTE_INFO_ADM.*, "
            Sql = Sql & "TPADFGTS.cadDenominacao As TAF,"
            Sql = Sql & "VINCRAIS.cadDenominacao As VIR,"
            Sql = Sql & "RACACOR.cadDenominacao As RCCO,"
            Sql = Sql & "TPADCAGE.cadDenominacao As TAC,"
            Sql = Sql & "TPSLRAIS.cadDenominacao As TSR,"
            Sql = Sql & "TPADRAIS.cadDenominacao As TAR,"
            Sql = Sql & "CES_CARGO.CodCargo,"
            Sql = Sql & "CES_CARGO.Denominacao,"
            Sql = Sql & "ESTCIVIL.cadDenominacao AS ECV,"
            Sql = Sql & "NACIONAL.cadDenominacao as NAC,"
            Sql = Sql & "GRAUINST.cadDenominacao as GRI,"
            Sql = Sql & "TIPOSAL.cadDenominacao As TPS,"
            Sql = Sql & "HSTSALAR.cadDenominacao as HSL,"
            Sql = Sql & "MAOOBRA.cadDenominacao As MAO,"
            Sql = Sql & "TIPCONTR.cadDenominacao As TPC,"
            Sql = Sql & "MOTCONTR.cadDenominacao As MOC,"
            Sql = Sql & "CODRECEB.cadDenominacao As CRB,"
            Sql = Sql & "BANCO_AGENCIA.bcoCodBancoAgencia,"
            Sql = Sql & "BANCO_AGENCIA.bcoNomeBanco,"
            Sql = Sql & "BANCO_AGENCIA.bcoTipoBancoAgencia,"
            Sql = Sql & "LOTACAO.lotDenominacao,"
            Sql = Sql & "EMPRESA.empRazaoSocial,"
            Sql = Sql & "FILIAL.filNomeFilial,"
            Sql = Sql & "TIPO_PESSOA.tppDenominacao "
            ' The tables are listed with commas and every join condition goes in WHERE. The order
            ' of the list does not affect which rows match.
            Sql = Sql & "FROM LOTE_INFO_ADM,TPADFGTS,VINCRAIS,RACACOR,TPADCAGE,TPSLRAIS,TPADRAIS,"
            Sql = Sql & "CES_CARGO,ESTCIVIL,NACIONAL,GRAUINST,TIPOSAL,HSTSALAR,MAOOBRA,TIPCONTR,"
            Sql = Sql & "MOTCONTR,CODRECEB,BANCO_AGENCIA,LOTACAO,EMPRESA,FILIAL,TIPO_PESSOA "
            Sql = Sql & " WHERE "
            ' Branch, company and branch-to-company are plain equalities, the inner-join
            ' counterpart of the first branch.
            Sql = Sql & " liaNroFilial = filNroFilial "
            Sql = Sql & " AND liaCodEmpresa = filCodEmpresa "
            Sql = Sql & " AND filCodEmpresa = empCodEmpresa "
            ' (+) marks the side that may be missing, so a row whose person-type code has no match
            ' is still returned, with Null tppDenominacao.
            Sql = Sql & " AND liaTipoPessoa = tppCodTipoPessoa(+)"
            ' The company test carries (+), so it limits the outer match as the ON clause does in
            ' the first branch: a batch whose job belongs to another company is kept.
            Sql = Sql & " AND (liaCodCargo = CES_CARGO.CodCargo(+) AND (NVL(CES_CARGO.CodEmpresa(+),'" & Replace(P_EmpCargo, "'", "''") & "')='" & Replace(P_EmpCargo, "'", "''") & "'))"
            ' Each (+) test below repeats the left outer join of the first branch for one
            ' description table, joined on cadCodDetAssunto.
            Sql = Sql & " AND liaCAGEDTpAdmissao = TPADCAGE.cadCodDetAssunto(+)"
            Sql = Sql & " AND liaEstadoCivil = ESTCIVIL.cadCodDetAssunto(+)"
            Sql = Sql & " AND liaNacionalidade = NACIONAL.cadCodDetAssunto(+)"
            Sql = Sql & " AND liaGrauinstrucao = GRAUINST.cadCodDetAssunto(+)"
            Sql = Sql & " AND liaMotivoHistSalario = HSTSALAR.cadCodDetAssunto(+)"
            Sql = Sql & " AND liaRAISTpSalario = TPSLRAIS.cadCodDetAssunto(+)"
            Sql = Sql & " AND liaRAISTpAdmissao = TPADRAIS.cadCodDetAssunto(+)"
            Sql = Sql & " AND liaFGTSTpAdmissao = TPADFGTS.cadCodDetAssunto(+)"
            Sql = Sql & " AND liaRAISTpVinculo = VINCRAIS.cadCodDetAssunto(+)"
            Sql = Sql & " AND liaRacaCor = RACACOR.cadCodDetAssunto(+)"
            Sql = Sql & " AND liaCodBancoPgto = bcoCodBancoAgencia(+)"
            ' NVL turns a Null company into P_EmpLotac itself, so the comparison holds. With
            ' P_EmpLotac '01', a Null company becomes '01' = '01' and matches, '01' matches, and
            ' '02' fails, so that LOTACAO entry is treated as unmatched rather than dropping the
            ' row.
            Sql = Sql & " AND (liaCodLotacao=lotCodLotacao(+) AND (NVL(lotCodEmpresa(+),'" & Replace(P_EmpLotac, "'", "''") & "')='" & Replace(P_EmpLotac, "'", "''") & "')) "
            Sql = Sql & " AND liaTipoSalario = TIPOSAL.cadCodDetAssunto(+)"
            Sql = Sql & " AND liaCodMaoObra = MAOOBRA.cadCodDetAssunto(+)"
            Sql = Sql & " AND liaCodRecebimento = CODRECEB.cadCodDetAssunto(+)"
            Sql = Sql & " AND liaMotivoContrato = MOTCONTR.cadCodDetAssunto(+)"
            Sql = Sql & " AND liaTipoContrato = TIPCONTR.cadCodDetAssunto(+)"

            ' WHERE is already open here, so the code filter is joined with AND.
            If pTipo = 1 Then ' codigo
                Sql = Sql & " AND LOTE_INFO_ADM.liaCodLote ='" & Replace(sCodLote, "'", "''") & "'"
            End If
        Else
            ' Fallback for any BDClasse other than 0 to 3. *= keeps the left-hand LOTE_INFO_ADM
            ' row when the right-hand table has no match.
            Sql = "SELECT LOTE_INFO_ADM.*, "
            Sql = Sql & "TPADFGTS.cadDenominacao As TAF,"
            Sql = Sql & "VINCRAIS.cadDenominacao As VIR,"
            Sql = Sql & "RACACOR.cadDenominacao As RCCO,"
            Sql = Sql & "TPADCAGE.cadDenominacao As TAC,"
            Sql = Sql & "TPSLRAIS.cadDenominacao As TSR,"
            Sql = Sql & "TPADRAIS.cadDenominacao As TAR,"
            Sql = Sql & "CES_CARGO.CodCargo,"
            Sql = Sql & "CES_CARGO.Denominacao,"
            Sql = Sql & "ESTCIVIL.cadDenominacao AS ECV,"
            Sql = Sql & "NACIONAL.cadDenominacao as NAC,"
            Sql = Sql & "GRAUINST.cadDenominacao as GRI,"
            Sql = Sql & "TIPOSAL.cadDenominacao As TPS,"
            Sql = Sql & "HSTSALAR.cadDenominacao as HSL,"
            Sql = Sql & "MAOOBRA.cadDenominacao As MAO,"
            Sql = Sql & "TIPCONTR.cadDenominacao As TPC,"
            Sql = Sql & "MOTCONTR.cadDenominacao As MOC,"
            Sql = Sql & "CODRECEB.cadDenominacao As CRB,"
            Sql = Sql & "BANCO_AGENCIA.bcoCodBancoAgencia,"
            Sql = Sql & "BANCO_AGENCIA.bcoNomeBanco,"
            Sql = Sql & "BANCO_AGENCIA.bcoTipoBancoAgencia,"
            Sql = Sql & "LOTACAO.lotDenominacao,"
            Sql = Sql & "EMPRESA.empRazaoSocial,"
            Sql = Sql & "FILIAL.filNomeFilial,"
            Sql = Sql & "TIPO_PESSOA.tppDenominacao "
            Sql = Sql & "FROM LOTE_INFO_ADM,TPADFGTS,VINCRAIS,RACACOR,TPADCAGE,TPSLRAIS,TPADRAIS,"
            Sql = Sql & "CES_CARGO,ESTCIVIL,NACIONAL,GRAUINST,TIPOSAL,HSTSALAR,MAOOBRA,TIPCONTR,"
            Sql = Sql & "MOTCONTR,CODRECEB,BANCO_AGENCIA,LOTACAO,EMPRESA,FILIAL,TIPO_PESSOA "
            Sql = Sql & " WHERE "
            ' Branch and company are still joined by plain equality, so these two stay inner joins
            ' in this syntax too.
            Sql = Sql & " liaNroFilial = filNroFilial "
            Sql = Sql & " AND liaCodEmpresa = filCodEmpresa "
            Sql = Sql & " AND filCodEmpresa = empCodEmpresa "
            Sql = Sql & " AND liaTipoPessoa*= tppCodTipoPessoa"
            ' Company rule for jobs written as a plain condition beside the *= join, using the
            ' same Is Null test as the first branch.
            Sql = Sql & " AND (liaCodCargo*= CES_CARGO.CodCargo AND (CES_CARGO.CodEmpresa Is Null OR CES_CARGO.CodEmpresa='" & Replace(P_EmpCargo, "'", "''") & "'))"
            Sql = Sql & " AND liaCAGEDTpAdmissao*= TPADCAGE.cadCodDetAssunto"
            Sql = Sql & " AND liaEstadoCivil*= ESTCIVIL.cadCodDetAssunto"
            Sql = Sql & " AND liaNacionalidade*= NACIONAL.cadCodDetAssunto"
            Sql = Sql & " AND liaGrauinstrucao*= GRAUINST.cadCodDetAssunto"
            Sql = Sql & " AND liaMotivoHistSalario*= HSTSALAR.cadCodDetAssunto"
            Sql = Sql & " AND liaRAISTpSalario*= TPSLRAIS.cadCodDetAssunto"
            Sql = Sql & " AND liaRAISTpAdmissao*= TPADRAIS.cadCodDetAssunto"
            Sql = Sql & " AND liaFGTSTpAdmissao*= TPADFGTS.cadCodDetAssunto"
            Sql = Sql & " AND liaRAISTpVinculo*= VINCRAIS.cadCodDetAssunto"
            Sql = Sql & " AND liaRacaCor*= RACACOR.cadCodDetAssunto"
            Sql = Sql & " AND liaCodBancoPgto*= bcoCodBancoAgencia"
            ' This one tests lotCodLotacao is NULL, not lotCodEmpresa. A row whose lotação found
            ' no match passes, while a matched entry has to carry P_EmpLotac as its company.
            Sql = Sql & " AND (liaCodLotacao*= lotCodLotacao AND (lotCodLotacao is NULL OR lotCodEmpresa='" & Replace(P_EmpLotac, "'", "''") & "')) "
            Sql = Sql & " AND liaTipoSalario*= TIPOSAL.cadCodDetAssunto"
            Sql = Sql & " AND liaCodMaoObra*= MAOOBRA.cadCodDetAssunto"
            Sql = Sql & " AND liaCodRecebimento*= CODRECEB.cadCodDetAssunto"
            Sql = Sql & " AND liaMotivoContrato*= MOTCONTR.cadCodDetAssunto"
            Sql = Sql & " AND liaTipoContrato*= TIPCONTR.cadCodDetAssunto"

            ' The code filter is added with AND, the same as in the (+) branch.
            If pTipo = 1 Then ' codigo
                Sql = Sql & " AND LOTE_INFO_ADM.liaCodLote ='" & Replace(sCodLote, "'", "''") & "'"
            End If
        End If

    End Sub

    ''' <summary>
    ''' Takes no arguments and reads nothing from the database; it only resets controls, with the
    ''' hourglass pointer shown while it runs.
    ''' </summary>
    Private Sub sLimpaCampos()

        Dim lngCont As Integer

        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

        ' txCampo indexes 0 to 42 are emptied except 29, 30, 31 and 32, which keep whatever text
        ' they hold.
        For lngCont = 0 To 42
            If (lngCont <> 29) And (lngCont <> 30) And (lngCont <> 31) And (lngCont <> 32) Then
                txCampo(lngCont).Text = ""
            End If
        Next lngCont

        txRepasse.Text = ""
        txUnNeg.Text = ""

        ' For each of the three masked fields, -1 goes into the matching lfloadingMsk slot and the
        ' mask is removed before the text is cleared.
        For lngCont = 0 To 2
            lfloadingMsk(lngCont) = -1
            txeCampo(lngCont).Mask = ""
            txeCampo(lngCont).Text = ""
        Next lngCont

        ' All ten tabs, 0 to 9, are enabled again, whatever state earlier code left them in.
        SSTab1.TabEnabled(0) = True
        SSTab1.TabEnabled(1) = True
        SSTab1.TabEnabled(2) = True
        SSTab1.TabEnabled(3) = True
        SSTab1.TabEnabled(4) = True
        SSTab1.TabEnabled(5) = True
        SSTab1.TabEnabled(6) = True
        SSTab1.TabEnabled(7) = True
        SSTab1.TabEnabled(8) = True
        SSTab1.TabEnabled(9) = True

        lblEmpresa.Caption = ""
        lblFilial.Caption = ""
        lblLotac.Caption = ""
        ' Defaults after a reset: option button 6 selected, check boxes 0 and 2 checked, check box
        ' 1 unchecked.
        opOpc(6).Value = True
        chkOpc(0).Value = VBLibrary.VBRUN.CheckBoxConstants.vbChecked
        chkOpc(1).Value = VBLibrary.VBRUN.CheckBoxConstants.vbUnchecked
        chkOpc(2).Value = VBLibrary.VBRUN.CheckBoxConstants.vbChecked
        lblTipoPessoa.Caption = ""
        lblEstCiv.Caption = ""
        lblNacion.Caption = ""
        lblGrauInstr.Caption = ""
        lblTpContr.Caption = ""
        lblMotivo.Caption = ""
        lblTpSal.Caption = ""
        lblCdReceb.Caption = ""
        lblCdGrps.Caption = ""
        lblMaoObra.Caption = ""
        lblBanco.Caption = ""
        lblLotac.Caption = ""
        lblSind.Caption = ""
        lblHorar.Caption = ""
        lblTpAdmRAIS.Caption = ""
        lblTpSalRAIS.Caption = ""
        lblVinculo.Caption = ""
        lblRacaCor.Caption = ""
        lblTpAdmFGTS.Caption = ""
        lblBancoFGTS.Caption = ""
        lblTpAdmCAGED.Caption = ""
        lblHistAdm.Caption = ""
        lblCargo.Caption = ""
        lblClasse.Caption = ""
        lblGrupo.Caption = ""
        lblTabSalVig.Caption = ""
        lblTabSal.Caption = ""
        lblTabSalNome.Caption = ""
        lblNivel.Caption = ""

        ' There is no error handler in this method, so the pointer goes back to default only if
        ' every reset above succeeded.
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

    End Sub

    ''' <summary>
    ''' pGrupo 0 means pCampo indexes txCampo; any other pGrupo means it indexes txeCampo. A
    ''' positive pNMsg shows that message through oErr.CR_Msg before focus moves; zero or a negative
    ''' number shows none.
    ''' </summary>
    Private Sub sSetaFoco(ByVal pGrupo As Short, ByVal pCampo As Short, ByVal pNMsg As Short)

        ' Any failure is ignored, including SetFocus on a control that cannot take focus or an
        ' index with no control, so the method never raises and focus stays where it was.
        On Error Resume Next

        If pNMsg > 0 Then
            oErr.CR_Msg(pNMsg, 16, "Crítica")
        End If

        ' Maps a txCampo index to its tab. For example, 30 falls in 28 to 34 and gives tab 4, and
        ' 42 goes back to tab 3. Index 23 and anything above 42 match no range and leave the
        ' current tab; tab 5 is never chosen here.
        If pGrupo = 0 Then
            If (pCampo >= 0) And (pCampo <= 5) Then
                SSTab1.Tab = 0
            ElseIf (pCampo >= 6) And (pCampo <= 14) Then
                SSTab1.Tab = 1
            ElseIf (((pCampo >= 15) And (pCampo <= 22)) Or (pCampo = 24)) Then
                SSTab1.Tab = 2
            ElseIf (pCampo >= 25) And (pCampo <= 27) Then
                SSTab1.Tab = 3
            ElseIf (pCampo >= 28) And (pCampo <= 34) Then
                SSTab1.Tab = 4
            ElseIf (pCampo >= 35) And (pCampo <= 38) Then
                SSTab1.Tab = 6
            ElseIf (pCampo >= 39) And (pCampo <= 41) Then
                SSTab1.Tab = 7
            ElseIf (pCampo = 42) Then
                SSTab1.Tab = 3
            End If

            ' A disabled text box cannot take focus, so its cmdPlist button gets focus instead.
            ' For example, 17 gives cmdPlist(3), 36 gives cmdPlist(17) and 40 gives cmdPlist(20).
            ' Indexes with no case (1, 9 to 13, 23, 27, 29 to 31, 33 and 42) only change the tab.
            If Not txCampo(pCampo).Enabled Then
                Select Case pCampo
                    Case 0
                        cmdPlist(13).SetFocus()
                    Case 2
                        cmdPlist(22).SetFocus()
                    Case 3
                        cmdPlist(23).SetFocus()
                    Case 4
                        cmdPlist(0).SetFocus()
                    Case 5
                        cmdPlist(24).SetFocus()
                    Case 6
                        cmdPlist(27).SetFocus()
                    Case 7
                        cmdPlist(26).SetFocus()
                    Case 8
                        cmdPlist(25).SetFocus()
                    Case 14
                        cmdPlist(12).SetFocus()
                    Case 15, 16, 17, 18, 19, 20, 21
                        ' Fields 15 to 21 map to buttons 1 to 7 by subtracting 14.
                        cmdPlist(pCampo - 14).SetFocus()
                    Case 22
                        cmdPlist(28).SetFocus()
                    Case 24
                        cmdPlist(29).SetFocus()
                    Case 25
                        cmdPlist(10).SetFocus()
                    Case 26
                        cmdPlist(11).SetFocus()
                    Case 28
                        cmdPlist(14).SetFocus()
                    Case 32
                        cmdPlist(9).SetFocus()
                    Case 34
                        cmdPlist(15).SetFocus()
                    Case 35, 36, 37
                        ' Fields 35 to 37 map to buttons 16 to 18 by subtracting 19.
                        cmdPlist(pCampo - 19).SetFocus()
                    Case 38
                        cmdPlist(8).SetFocus()
                    Case 39, 40, 41
                        ' Fields 39 to 41 map to buttons 19 to 21 by subtracting 20.
                        cmdPlist(pCampo - 20).SetFocus()
                End Select
            Else
                txCampo(pCampo).SetFocus()
            End If

        Else

            ' Masked field 0 sits on tab 1 and fields 1 and 2 sit on tab 2, which matches the
            ' three txeCampo indexes that sLimpaCampos resets. Any other index leaves the tab
            ' unchanged.
            If pCampo = 0 Then
                SSTab1.Tab = 1
            ElseIf (pCampo >= 1) And (pCampo <= 2) Then
                SSTab1.Tab = 2
            End If

            ' If the index has no control or the field cannot take focus, the error is swallowed
            ' by On Error Resume Next.
            txeCampo(pCampo).SetFocus()

        End If

    End Sub

End Class
