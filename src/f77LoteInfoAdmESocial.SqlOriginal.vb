' Builds the SQL text that reads lot admission records together with the descriptions from their
' lookup tables, and resets the form's input controls to their defaults. sMontaSqlOriginal does
' not run the query. It writes it into the shared Sql field and reads the shared values sCodLote,
' P_EmpCargo and P_EmpLotac. HSIS.BDClasse picks one of three join syntaxes: ANSI nested joins,
' Oracle (+) outer joins, or legacy Transact-SQL *= outer joins. All three return the same column
' list and aliases, so code that reads the result does not depend on the branch taken.
' sLimpaCampos clears text boxes, labels and masks, re-enables every tab and sets the default
' choices.
Imports VBLibrary

Partial Friend Class f77LoteInfoAdmESocial
	Inherits VB6Form
    ''' <summary>
    ''' Overwrites Sql with a complete statement. When pTipo is 1, the statement is restricted to
    ''' the lot in sCodLote; any other value returns every lot. Every literal taken from a variable
    ''' has each single quote doubled, so a value such as O'Neil becomes 'O''Neil' and stays one
    ''' literal.
    ''' </summary>
    Private Sub sMontaSqlOriginal(ByVal pTipo As Short)
        ' The three branches must keep the same select list and aliases (TAF, VIR, RCCO and the
        ' rest), because the result is read by those names whichever branch built it.
        If HSIS.BDClasse = 0 Then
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
            ' There are twenty opening parentheses for twenty-one joins: each join except the last
            ' closes one level with a trailing ")". Adding or removing a join means changing this
            ' count to match, or the statement will not parse.
            Sql = Sql & "FROM (((((((((((((((((((("
            Sql = Sql & "LOTE_INFO_ADM "
            ' FILIAL and EMPRESA are inner joins here and in the other branches, so a lot row with
            ' no matching branch and company is left out of the result.
            Sql = Sql & "INNER JOIN FILIAL ON (LOTE_INFO_ADM.liaNroFilial = FILIAL.filNroFilial) AND (LOTE_INFO_ADM.liaCodEmpresa = FILIAL.filCodEmpresa)) "
            Sql = Sql & "INNER JOIN EMPRESA ON FILIAL.filCodEmpresa = EMPRESA.empCodEmpresa)"
            ' In this branch TIPO_PESSOA is an inner join, so a row whose person type has no match
            ' is dropped. The other two branches join it as an outer join.
            Sql = Sql & "INNER JOIN TIPO_PESSOA ON LOTE_INFO_ADM.liaTipoPessoa = TIPO_PESSOA.tppCodTipoPessoa)"
            ' A position matches when its CodEmpresa is null or equals P_EmpCargo. If nothing
            ' matches, the lot row is kept and the CES_CARGO columns come back null.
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
            ' The extra spaces before ON do not matter. The condition keeps the outer join, so
            ' lots with no matching lotação still appear with a null lotDenominacao.
            Sql = Sql & "LEFT OUTER JOIN LOTACAO  ON (LOTE_INFO_ADM.liaCodLotacao=LOTACAO.lotCodLotacao AND (LOTACAO.lotCodLotacao is NULL OR LOTACAO.lotCodEmpresa='" & Replace(P_EmpLotac, "'", "''") & "'))) "
            Sql = Sql & "LEFT OUTER JOIN TIPOSAL  ON LOTE_INFO_ADM.liaTipoSalario = TIPOSAL.cadCodDetAssunto)"
            Sql = Sql & "LEFT OUTER JOIN MAOOBRA  ON LOTE_INFO_ADM.liaCodMaoObra = MAOOBRA.cadCodDetAssunto)"
            Sql = Sql & "LEFT OUTER JOIN CODRECEB ON LOTE_INFO_ADM.liaCodRecebimento = CODRECEB.cadCodDetAssunto)"
            Sql = Sql & "LEFT OUTER JOIN MOTCONTR ON LOTE_INFO_ADM.liaMotivoContrato = MOTCONTR.cadCodDetAssunto)"
            ' The last join has no closing parenthesis because it pairs with the outermost level
            ' opened after FROM.
            Sql = Sql & "LEFT OUTER JOIN TIPCONTR ON LOTE_INFO_ADM.liaTipoContrato = TIPCONTR.cadCodDetAssunto"

            ' WHERE is added only here because this branch has no other WHERE clause. The other
            ' branches append the lot filter with AND instead.
            If pTipo = 1 Then
                Sql = Sql & " WHERE "
                Sql = Sql & " LOTE_INFO_ADM.liaCodLote ='" & Replace(sCodLote, "'", "''") & "'"
            End If
        ElseIf HSIS.BDClasse = 1 Then
            ' Same select list as the ANSI branch. The joins move into the WHERE clause, and (+)
            ' marks the optional side of each outer join.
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
            ' Tables are listed with commas, so every join condition below is required to stop the
            ' result becoming a cross product of all twenty-two tables.
            Sql = Sql & "FROM LOTE_INFO_ADM,TPADFGTS,VINCRAIS,RACACOR,TPADCAGE,TPSLRAIS,TPADRAIS,"
            Sql = Sql & "CES_CARGO,ESTCIVIL,NACIONAL,GRAUINST,TIPOSAL,HSTSALAR,MAOOBRA,TIPCONTR,"
            Sql = Sql & "MOTCONTR,CODRECEB,BANCO_AGENCIA,LOTACAO,EMPRESA,FILIAL,TIPO_PESSOA "
            Sql = Sql & " WHERE "
            ' These three equalities have no (+), so the lot, branch and company rows must all
            ' match, as with the inner joins of the ANSI branch.
            Sql = Sql & " liaNroFilial = filNroFilial "
            Sql = Sql & " AND liaCodEmpresa = filCodEmpresa "
            Sql = Sql & " AND filCodEmpresa = empCodEmpresa "
            Sql = Sql & " AND liaTipoPessoa = tppCodTipoPessoa(+)"
            ' NVL turns a missing or null CodEmpresa into P_EmpCargo itself, so the comparison
            ' holds. For example, with P_EmpCargo = 'A', a position with null company gives
            ' 'A'='A' and is kept, while one with company 'B' gives 'B'='A' and is not matched.
            Sql = Sql & " AND (liaCodCargo = CES_CARGO.CodCargo(+) AND NVL(CES_CARGO.CodEmpresa(+),'" & Replace(P_EmpCargo, "'", "''") & "')='" & Replace(P_EmpCargo, "'", "''") & "')"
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
            ' Here the position filter is only lotCodEmpresa(+) equal to P_EmpLotac, with no null
            ' alternative as in the ANSI branch.
            Sql = Sql & " AND (liaCodLotacao=lotCodLotacao(+) AND lotCodEmpresa(+)='" & Replace(P_EmpLotac, "'", "''") & "') "
            Sql = Sql & " AND liaTipoSalario = TIPOSAL.cadCodDetAssunto(+)"
            Sql = Sql & " AND liaCodMaoObra = MAOOBRA.cadCodDetAssunto(+)"
            Sql = Sql & " AND liaCodRecebimento = CODRECEB.cadCodDetAssunto(+)"
            Sql = Sql & " AND liaMotivoContrato = MOTCONTR.cadCodDetAssunto(+)"
            Sql = Sql & " AND liaTipoContrato = TIPCONTR.cadCodDetAssunto(+)"
            ' The lot filter joins the existing WHERE with AND, since the join conditions already
            ' opened it.
            If pTipo = 1 Then
                Sql = Sql & " AND LOTE_INFO_ADM.liaCodLote ='" & Replace(sCodLote, "'", "''") & "'"
            End If
        Else
            ' The statement is the same as in the Oracle branch, but *= marks the lot table as the
            ' preserved side of each outer join.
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
            Sql = Sql & " liaNroFilial = filNroFilial "
            Sql = Sql & " AND liaCodEmpresa = filCodEmpresa "
            Sql = Sql & " AND filCodEmpresa = empCodEmpresa "
            Sql = Sql & " AND liaTipoPessoa*= tppCodTipoPessoa"
            ' The null-or-equal test on CodEmpresa is inside the parentheses with the *=
            ' condition, matching the rule used in the ANSI branch.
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
            ' As in the ANSI branch, a null lotCodLotacao or a company equal to P_EmpLotac
            ' satisfies the lotação filter.
            Sql = Sql & " AND (liaCodLotacao*= lotCodLotacao AND (lotCodLotacao is NULL OR lotCodEmpresa='" & Replace(P_EmpLotac, "'", "''") & "')) "
            Sql = Sql & " AND liaTipoSalario*= TIPOSAL.cadCodDetAssunto"
            Sql = Sql & " AND liaCodMaoObra*= MAOOBRA.cadCodDetAssunto"
            Sql = Sql & " AND liaCodRecebimento*= CODRECEB.cadCodDetAssunto"
            Sql = Sql & " AND liaMotivoContrato*= MOTCONTR.cadCodDetAssunto"
            Sql = Sql & " AND liaTipoContrato*= TIPCONTR.cadCodDetAssunto"
            ' The quote doubling is the same as in the other branches, so a lot code containing an
            ' apostrophe still compares as one literal.
            If pTipo = 1 Then
                Sql = Sql & " AND LOTE_INFO_ADM.liaCodLote ='" & Replace(sCodLote, "'", "''") & "'"
            End If
        End If
    End Sub
    ''' <summary>
    ''' Puts every input back to the state used for a new, empty record. Text controls get an empty
    ''' string and selections get their default index or option, so after this call no value from
    ''' the previous record remains on screen.
    ''' </summary>
    Private Sub sLimpaCampos()
        Dim iCont As Short

        Me.MousePointer = VBRUN.MousePointerConstants.vbHourglass

        ' Indexes 0 through 42 are cleared here. Index 32 is skipped, so its text survives the
        ' reset, and 48, 49 and 72 are cleared separately further down.
        For iCont = 0 To 42
            If iCont <> 32 Then
                txCampo(iCont).Text = ""
            End If
        Next
        txRepasse.Text = ""
        txUnNeg.Text = ""

        For iCont = 0 To 3
            ' The flag for each index is set before its Mask and Text are changed, so it is
            ' already True when those assignments run.
            lfloadingMsk(iCont) = True
            txeCampo(iCont).Mask = ""
            txeCampo(iCont).Text = ""
        Next

        ' All ten tabs, 0 through 9, are enabled so that none stays disabled from the previous
        ' record.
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

        opOpc(6).Value = True '*Vazio*

        chkOpc(0).Value = VBRUN.CheckBoxConstants.vbChecked 'Ativo
        chkOpc(1).Value = VBRUN.CheckBoxConstants.vbUnchecked 'Ativo Empresa
        chkOpc(2).Value = VBRUN.CheckBoxConstants.vbChecked 'Ativo Filial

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
        lblTpBenef.Caption = ""
        lblNomeSubContratado.Caption = ""
        lblNomeAlojamento.Caption = ""

        chkOpc(4).Value = VBRUN.CheckBoxConstants.vbUnchecked
        chkOpc(5).Value = VBRUN.CheckBoxConstants.vbUnchecked

        chkOpc(6).Value = VBRUN.CheckBoxConstants.vbUnchecked
        ' Index 72 lies outside the 0 to 42 loop, so it and its label are cleared here by hand.
        txCampo(72).Text = ""
        lblTxCampo72.Caption = ""

        txeCampo(30).Text = ""

        cbESIndSimples.ListIndex = 0 'Não
        cbESIndMV.ListIndex = 0 'Não

        ' Setting all three options to False leaves no account type selected, unlike the other
        ' option groups, which get a default.
        opESTpContaBancaria(0).Value = False
        opESTpContaBancaria(1).Value = False
        opESTpContaBancaria(2).Value = False

        ' Index 1 is chosen instead of 0 for these combos, so their defaults depend on the order
        ' in which their lists were filled.
        cbESTpAdmissao.ListIndex = 1         'Admissão (1)
        cbESIndAdmissao.ListIndex = 1        'Normal (1)
        chkOpc(7).Value = VBRUN.CheckBoxConstants.vbUnchecked 'Consigna Transp.Vt (N)
        opESTpRegimeTrab(0).Value = True        'CLT
        opEStpRegimeJor(0).Value = True
        cbESTpRegimePrev.ListIndex = 1       'RGPS

        opESNatAtividade(0).Value = True

        ' These indexes are also outside the first loop and need their own assignments.
        txCampo(48).Text = ""      'nivel/cat
        txCampo(49).Text = ""      'grau de instrução até data
        lblESCodCateg.Caption = "" 'Cod. Categoria
        lblESGrauExp.Caption = ""  'Grau de Exposição ao Agente Nocivo

        ' Called last, after every control on the form has been reset.
        CRMATR1.CR_Reset()
    End Sub

End Class
