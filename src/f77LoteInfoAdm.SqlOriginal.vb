' Builds the query that reads LOTE_INFO_ADM rows together with the descriptions of their coded
' fields, and resets the form's entry controls to their defaults. sMontaSqlOriginal picks one of
' three SQL spellings of the same query from CR77LibLogin.HSIS.BDClasse. It reads the form's
' sCodLote, P_EmpCargo and P_EmpLotac values and writes the finished text into Sql without running
' it. sLimpaCampos empties text boxes, masks and labels, re-enables tabs 0 to 9, restores default
' option and check values and resets CRMATR1.
Imports CR77Lib

Partial Friend Class f77LoteInfoAdm
    Inherits VBLibrary.VB6Form

    ''' <summary>
    ''' A pTipo of 1 limits the result to the batch in sCodLote, and any other value adds no batch
    ''' filter. Each call rebuilds Sql from scratch, so earlier text in it is lost.
    ''' </summary>
    Private Sub sMontaSqlOriginal(ByVal pTipo As Short)
        ' BDClasse 0 gets ANSI joins in nested parentheses, 1 gets the (+) outer-join notation,
        ' and any other value gets the *= outer-join notation.
        Select Case CR77LibLogin.HSIS.BDClasse
            ''''''''''''''''''''''''''''''' BDE
            Case 0
                ' Every lookup table shares the column name cadDenominacao, so each one gets its
                ' own alias (TAF, VIR, RCCO and the rest) to keep the descriptions apart in the
                ' result.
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
                ' Bank columns come from BANCO_AGENCIA, matched on liaCodBancoPgto alone, with no
                ' company condition.
                Sql = Sql & "BANCO_AGENCIA.bcoCodBancoAgencia,"
                Sql = Sql & "BANCO_AGENCIA.bcoNomeBanco,"
                Sql = Sql & "BANCO_AGENCIA.bcoTipoBancoAgencia,"
                Sql = Sql & "LOTACAO.lotDenominacao,"
                Sql = Sql & "EMPRESA.empRazaoSocial,"
                Sql = Sql & "FILIAL.filNomeFilial,"
                Sql = Sql & "TIPO_PESSOA.tppDenominacao "
                ' Twenty opening parentheses pair with the closing parenthesis that ends each of
                ' the first twenty joins, and the twenty-first join (TIPCONTR) closes nothing.
                ' Adding or removing a join means changing this count and that join's trailing
                ' parenthesis together, or the statement will not parse.
                Sql = Sql & "FROM (((((((((((((((((((("
                Sql = Sql & "LOTE_INFO_ADM "
                ' FILIAL, EMPRESA and TIPO_PESSOA are inner joins, so a batch row with no matching
                ' branch, company or person type is left out. Every later table is optional and
                ' yields NULL columns when unmatched.
                Sql = Sql & "INNER JOIN FILIAL ON (LOTE_INFO_ADM.liaNroFilial = FILIAL.filNroFilial) AND (LOTE_INFO_ADM.liaCodEmpresa = FILIAL.filCodEmpresa)) "
                Sql = Sql & "INNER JOIN EMPRESA ON FILIAL.filCodEmpresa = EMPRESA.empCodEmpresa)"
                Sql = Sql & "INNER JOIN TIPO_PESSOA ON LOTE_INFO_ADM.liaTipoPessoa = TIPO_PESSOA.tppCodTipoPessoa)"
                ' A cargo matches when it has no company or belongs to the company in P_EmpCargo.
                ' Doubling single quotes keeps a value such as O'B inside the literal as 'O''B'.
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
                ' Applies the same company rule as CES_CARGO, here using P_EmpLotac for LOTACAO.
                Sql = Sql & "LEFT OUTER JOIN LOTACAO  ON (LOTE_INFO_ADM.liaCodLotacao=LOTACAO.lotCodLotacao AND (LOTACAO.lotCodLotacao is NULL OR LOTACAO.lotCodEmpresa='" & Replace(P_EmpLotac, "'", "''") & "'))) "
                Sql = Sql & "LEFT OUTER JOIN TIPOSAL  ON LOTE_INFO_ADM.liaTipoSalario = TIPOSAL.cadCodDetAssunto)"
                Sql = Sql & "LEFT OUTER JOIN MAOOBRA  ON LOTE_INFO_ADM.liaCodMaoObra = MAOOBRA.cadCodDetAssunto)"
                Sql = Sql & "LEFT OUTER JOIN CODRECEB ON LOTE_INFO_ADM.liaCodRecebimento = CODRECEB.cadCodDetAssunto)"
                Sql = Sql & "LEFT OUTER JOIN MOTCONTR ON LOTE_INFO_ADM.liaMotivoContrato = MOTCONTR.cadCodDetAssunto)"
                Sql = Sql & "LEFT OUTER JOIN TIPCONTR ON LOTE_INFO_ADM.liaTipoContrato = TIPCONTR.cadCodDetAssunto"
                ' The filter comes after the whole FROM clause, so this branch needs its own
                ' WHERE, while the other branches already have one and append with AND. For
                ' sCodLote = A'1 the clause becomes liaCodLote ='A''1'.
                If pTipo = 1 Then
                    Sql = Sql & " WHERE "
                    Sql = Sql & " LOTE_INFO_ADM.liaCodLote ='" & Replace(sCodLote, "'", "''") & "'"
                End If
            Case 1
                ' Uses the same select list and aliases as the BDClasse 0 branch, so any change to
                ' the columns has to be made in all three branches for callers to see the same
                ' fields.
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
                ' Lists every table in FROM and writes all joins as WHERE conditions. A (+) marks
                ' the side that may be missing, which makes that table optional.
                Sql = Sql & "FROM LOTE_INFO_ADM,TPADFGTS,VINCRAIS,RACACOR,TPADCAGE,TPSLRAIS,TPADRAIS,"
                Sql = Sql & "CES_CARGO,ESTCIVIL,NACIONAL,GRAUINST,TIPOSAL,HSTSALAR,MAOOBRA,TIPCONTR,"
                Sql = Sql & "MOTCONTR,CODRECEB,BANCO_AGENCIA,LOTACAO,EMPRESA,FILIAL,TIPO_PESSOA "
                Sql = Sql & " WHERE "
                Sql = Sql & " liaNroFilial = filNroFilial "
                Sql = Sql & " AND liaCodEmpresa = filCodEmpresa "
                Sql = Sql & " AND filCodEmpresa = empCodEmpresa "
                ' In this branch TIPO_PESSOA is optional through (+), whereas the BDClasse 0
                ' branch requires it.
                Sql = Sql & " AND liaTipoPessoa = tppCodTipoPessoa(+)"
                ' Because the company test sits in WHERE, the Is Null alternative lets a row
                ' through when no cargo matched, since all CES_CARGO columns are then NULL. It
                ' also accepts cargos that have no company.
                Sql = Sql & " AND (liaCodCargo = CES_CARGO.CodCargo(+) AND (CES_CARGO.CodEmpresa Is Null OR CES_CARGO.CodEmpresa='" & Replace(P_EmpCargo, "'", "''") & "'))"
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
                ' The lotCodLotacao is NULL test plays the same role for LOTACAO when no row
                ' matched.
                Sql = Sql & " AND (liaCodLotacao=lotCodLotacao(+) AND (lotCodLotacao is NULL OR lotCodEmpresa='" & Replace(P_EmpLotac, "'", "''") & "')) "
                Sql = Sql & " AND liaTipoSalario = TIPOSAL.cadCodDetAssunto(+)"
                Sql = Sql & " AND liaCodMaoObra = MAOOBRA.cadCodDetAssunto(+)"
                Sql = Sql & " AND liaCodRecebimento = CODRECEB.cadCodDetAssunto(+)"
                Sql = Sql & " AND liaMotivoContrato = MOTCONTR.cadCodDetAssunto(+)"
                Sql = Sql & " AND liaTipoContrato = TIPCONTR.cadCodDetAssunto(+)"
                ' Appended with AND because the join conditions have already opened the WHERE.
                If pTipo = 1 Then
                    Sql = Sql & " AND LOTE_INFO_ADM.liaCodLote ='" & Replace(sCodLote, "'", "''") & "'"
                End If
            ''''''''''''''''' ADO COM SQL
            Case Else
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
                ' Uses the same table list and conditions as the previous branch, written with *=.
                ' The left-hand LOTE_INFO_ADM side is kept and the right-hand table is optional.
                Sql = Sql & "FROM LOTE_INFO_ADM,TPADFGTS,VINCRAIS,RACACOR,TPADCAGE,TPSLRAIS,TPADRAIS,"
                Sql = Sql & "CES_CARGO,ESTCIVIL,NACIONAL,GRAUINST,TIPOSAL,HSTSALAR,MAOOBRA,TIPCONTR,"
                Sql = Sql & "MOTCONTR,CODRECEB,BANCO_AGENCIA,LOTACAO,EMPRESA,FILIAL,TIPO_PESSOA "
                Sql = Sql & " WHERE "
                Sql = Sql & " liaNroFilial = filNroFilial "
                Sql = Sql & " AND liaCodEmpresa = filCodEmpresa "
                Sql = Sql & " AND filCodEmpresa = empCodEmpresa "
                ' TIPO_PESSOA is optional here as well, whereas the BDClasse 0 branch requires it.
                Sql = Sql & " AND liaTipoPessoa*= tppCodTipoPessoa"
                ' Same cargo company rule as the other branches. The Is Null alternative also
                ' keeps rows whose cargo did not match.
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
                Sql = Sql & " AND (liaCodLotacao*= lotCodLotacao AND (lotCodLotacao is NULL OR lotCodEmpresa='" & Replace(P_EmpLotac, "'", "''") & "')) "
                Sql = Sql & " AND liaTipoSalario*= TIPOSAL.cadCodDetAssunto"
                Sql = Sql & " AND liaCodMaoObra*= MAOOBRA.cadCodDetAssunto"
                Sql = Sql & " AND liaCodRecebimento*= CODRECEB.cadCodDetAssunto"
                Sql = Sql & " AND liaMotivoContrato*= MOTCONTR.cadCodDetAssunto"
                Sql = Sql & " AND liaTipoContrato*= TIPCONTR.cadCodDetAssunto"
                ' Same batch filter as the other branches, with quotes in sCodLote doubled.
                If pTipo = 1 Then
                    Sql = Sql & " AND LOTE_INFO_ADM.liaCodLote ='" & Replace(sCodLote, "'", "''") & "'"
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Empties the entry controls and restores their default selections. Sql and sCodLote are not
    ''' changed.
    ''' </summary>
    Private Sub sLimpaCampos()
        Dim i As Short
        ' Sets the hourglass cursor. This method does not set it back, so it is still shown when
        ' the method returns.
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        ' Clears txCampo 0 to 42 except index 32, whose text is kept as it was.
        For i = 0 To 42
            If i <> 32 Then txCampo(i).Text = ""
        Next i
        ' txRepasse and txUnNeg sit outside the txCampo array and are cleared on their own.
        txRepasse.Text = ""
        txUnNeg.Text = ""

        ' For each of the four masked boxes, sets its lfloadingMsk entry to -1 and removes the
        ' mask before emptying the text, so each box ends with no mask and no text.
        For i = 0 To 3
            lfloadingMsk(i) = -1
            txeCampo(i).Mask = ""
            txeCampo(i).Text = ""
        Next i

        ' Enables tabs 0 to 9 again, whatever state earlier code left them in.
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

        ' Clears the company, branch and lotação captions.
        lblEmpresa.Caption = ""
        lblFilial.Caption = ""
        lblLotac.Caption = ""
        ' Default selections: option 6 on, checks 0 and 2 ticked, check 1 cleared.
        opOpc(6).Value = True 'CLT
        chkOpc(0).Value = 1 'admitido
        chkOpc(1).Value = 0  '' conforme lote
        chkOpc(2).Value = 1  '' Glb.Enviado EMS

        ' Clears the description labels beside the coded fields, so no description from earlier
        ' data stays on screen.
        lblTipoPessoa.Caption = "" '' Tipo Pessoa
        lblEstCiv.Caption = "" '' Estado Civil
        lblNacion.Caption = "" '' Nacionalidade
        lblGrauInstr.Caption = "" ''Grau Instrução
        lblTpContr.Caption = "" ''Tipo de Contratação
        lblMotivo.Caption = "" ''Motivo da Contratação
        lblTpSal.Caption = "" ''Tipo de Salário(VarioDiversos)
        lblCdReceb.Caption = "" ''Código Recebimento
        lblCdGrps.Caption = "" ''Convênio
        lblMaoObra.Caption = "" ''Mão-de-Obra(Própria ou Térceros)
        lblBanco.Caption = "" ''Banco de Pagamento
        lblLotac.Caption = "" ''Lotação
        lblSind.Caption = "" ''Sindicato
        lblHorar.Caption = "" ''Horário
        ' RAIS
        lblTpAdmRAIS.Caption = "" ''Tipo de Admissão RAIS
        ' Clears the RAIS labels together with the race and colour label.
        lblTpSalRAIS.Caption = "" ''Tipo de Salário RAIS
        lblVinculo.Caption = "" ''Tipo de Vinculo Empregatício RAIS
        lblRacaCor.Caption = "" ''Raça e Cor
        ' FGTS
        lblTpAdmFGTS.Caption = "" ''Tipo de Admissão FGTS
        ' Clears the FGTS bank label and the CAGED admission type label.
        lblBancoFGTS.Caption = "" ''Banco FGTS
        lblTpAdmCAGED.Caption = ""
        lblHistAdm.Caption = "" ''Histórico de Admissões
        ' Clears the cargo, class, group and salary table labels as a set.
        lblCargo.Caption = ""  ''Cargo 
        lblClasse.Caption = "" '' Classe
        lblGrupo.Caption = "" ''Grupo
        lblTabSalVig.Caption = "" '' Vigência Salarial
        lblTabSal.Caption = "" '' Descrição Tabela Salarial
        lblTabSalNome.Caption = "" ''Descrição Doss. Salarial
        lblNivel.Caption = "" ''Nível
        lblTpBenef.Caption = ""
        ' Clears the subcontractor and lodging name labels.
        lblNomeSubContratado.Caption = ""  ''Nome Subcontratado
        lblNomeAlojamento.Caption = ""
        ' Checks 4, 5 and 6 always end unticked.
        chkOpc(4).Value = 0 'solicita laudo tecnico ?
        chkOpc(5).Value = 0
        chkOpc(6).Value = 0

        ' Zerando toda tabela
        CRMATR1.CR_Reset()

    End Sub
End Class
