' A maintenance form for a batch record (f77LoteInfoAdm). On load it connects its business objects
' to the shared database and reads options, a global parameter and an edit mask. It then opens a
' query whose result picks the first screen mode, and it builds and fills three flex grids.
' Clicking a grid row copies that row's cells into edit fields or into S_ZenbeTra fields, and a
' double-click opens a modal field editor and reloads the grid. State is shared through
' S_ZenbeTra.S_Filhacad(1).Modo and Status: option clicks set them, QueryUnload checks Modo before
' closing and Unload resets it. The lfLoading flag stops the code's own field loads from counting
' as user changes.
Partial Friend Class f77LoteInfoAdm
    Inherits VBLibrary.VB6Form

    '*********************************************************************************
    'Rotina: Form_Load
    '*********************************************************************************
    Private Sub Form_Load() Handles MyBase.Load
        Dim i As Short

        CR77Lib.setaHelpContextID(Me)
        Me.Icon = CType(CR77LibView.FMDI, VBLibrary.VB6Form).Icon
        ' The handler is set only after the help ID and the icon, so errors in those two lines go
        ' to the caller. From here on, any runtime error jumps to L0, which reports it under
        ' "Busca" and restores the cursor but leaves the form loaded.
        On Error GoTo L0
        CRTBAR1.CR_MostraTitulo(CR77LibLogin.HSIS.MostraTituloTBar)
        CRTBAR1.CR_SetBarra("1010000")
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        frBaixada.Visible = True
        ' lsUsrPrivInd is the privilege set that GrCua_DblClick checks before it opens the editor.
        ' When S_OrigemLoteInfAdm is 1, it comes from S_Priv.LoteInf, and option 0 and tab 1 are
        ' hidden.
        If S_ZenbeTra.S_OrigemLoteInfAdm = 1 Then
            lsUsrPrivInd = S_ZenbeTra.S_Priv.LoteInf
            chkOpc(0).Visible = False
            SSTab1.TabVisible(1) = False
        Else
            lsUsrPrivInd = S_ZenbeTra.P_colUsrPrivInd
        End If
        ' Each business object gets the shared connection and database class before anything
        ' queries through it. oGratPess and oPlanoValor are connected further down, just before
        ' the grids that use them are filled.
        CR77LibLogin.SetaConexao(oTpPess.BD)
        CR77LibLogin.SetaConexao(oLoteInfo.BD)
        oLoteInfo.TipoBanco = CR77LibLogin.HSIS.BDClasse
        oLoteInfo.OrigemLoteInfAdm = S_ZenbeTra.S_OrigemLoteInfAdm
        CR77LibLogin.SetaConexao(Me.oCmpUsuAdm.BD)
        Me.oCmpUsuAdm.TipoBanco = CR77LibLogin.HSIS.BDClasse
        CR77LibLogin.SetaConexao(Me.oBnfOpAdm.BD)
        Me.oBnfOpAdm.TipoBanco = CR77LibLogin.HSIS.BDClasse
        Me.Top = 45
        Me.Left = 45
        nroTab = 0
        VBLibrary.VB6Methods.DoEvents6()
        CR77Lib.oFAD.CR_fGetOpcaoModulo(3, 3, sVincMultplGRupoCargo)
        ' An empty result gives P_tbsParGbl4 = 0. Otherwise Val keeps the leading numeric part, so
        ' "12x" gives 12. CShort raises an overflow above 32767, which goes to L0.
        CR77Lib.oFAD.CR_fGetParametrosSistema(0, "", 0, 4, CR77Lib.I_sArgRet)
        If CR77Lib.I_sArgRet <> "" Then
            CRObsoletas.P_tbsParGbl4 = CShort(Val(CR77Lib.I_sArgRet))
        Else
            CRObsoletas.P_tbsParGbl4 = 0
        End If
        ' Mode 0 means no pending edit, so closing the form right after load skips the save prompt
        ' in Form_QueryUnload.
        S_ZenbeTra.S_Filhacad(1).Modo = 0
        lfTbVz = -1
        ' Each of the ten entries, indexes 0 to 9, starts at -1.
        For i = 0 To 9
            lfloadingMsk(i) = -1
        Next
        ' A positive return from the mask lookup shows a message, restores the cursor and unloads
        ' the form before any query runs. Exit Sub is needed because Unload6 returns, and the rest
        ' of the setup would otherwise run on the unloaded form.
        If CR77Lib.oModObj.CR_fGetMascEdicao(9, "global", LotacMask, Lotacformat) > 0 Then
            CR77Lib.oErr.CR_Msg(33, 16, "Crítica")
            Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
            VBLibrary.VB6Methods.Unload6(Me)
            Exit Sub
        End If
        ' These MATRIC settings must be in place before CR_fStartMATRIC starts the CRMATR1
        ' control.
        With CRLibMatric.MATRIC
            .Cadastro = 1
            .Pessoa = 1
            .Situacao = 0
            .Candidato = 0
            .PermiteSelecao = True
        End With
        CRLibMatric.CR_fStartMATRIC(CRMATR1)
        ' sMontaSql(0) writes the query into the form-level Sql field. The recordset stays open in
        ' LIA_ds until Form_Unload closes it.
        sMontaSql(0)
        LIA_ds = CR77LibLogin.HSIS.BDConexao.Execute(Sql, , 0)
        ' No row shows the screen in mode 2. Otherwise the batch code is kept in S_ZenbeTra for
        ' later use, and mode 3 is shown.
        If LIA_ds.EOF Then
            sMostraTela(2)
        Else
            S_ZenbeTra.sCodLote = CStr(LIA_ds.Fields("liaCodLote").Value)
            sMostraTela(3)
        End If
        S_ZenbeTra.S_Filhacad(1).Status = 0
        CR77LibLogin.SetaConexao(Me.oGratPess.BD)
        Me.oGratPess.TipoBanco = CR77LibLogin.HSIS.BDClasse
        grCot.SelectionMode = VBLibrary.MSFlexGridLib.SelectionModeSettings.flexSelectionByRow
        grCot.FixedCols = 0
        grCot.Cols = 5
        ' The row count comes from the grid height. For example, a grid 2850 twips high gets
        ' CInt(2850 / 285) = 10 rows, with the header row included.
        grCot.Rows = CInt(grCot.Height / 285)
        grCot.FixedAlignment(0) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
        grCot.FixedAlignment(1) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
        grCot.FixedAlignment(2) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
        grCot.FixedAlignment(3) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
        grCot.FixedAlignment(4) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
        grCot.ColWidth(0) = 960
        grCot.ColWidth(1) = 1500
        grCot.ColWidth(2) = 960
        grCot.ColWidth(3) = 1215
        grCot.ColWidth(4) = 600
        ' Text writes to the current cell, so each header is set by moving to row 0 and then to
        ' each column in turn.
        grCot.Row = 0
        grCot.Col = 0
        grCot.Text = "Gratif."
        grCot.Col = 1
        grCot.Text = "Valor"
        grCot.Col = 2
        grCot.Text = "Tabela"
        grCot.Col = 3
        grCot.Text = "Vigencia"
        grCot.Col = 4
        grCot.Text = "Rubr."
        sMontaGrid()
        grCua.SelectionMode = VBLibrary.MSFlexGridLib.SelectionModeSettings.flexSelectionByRow
        grCua.FixedCols = 0
        grCua.Cols = 3
        ' grCua uses a row pitch of 230 instead of 285, so the same height gives more rows. For
        ' example, 2300 twips gives 10 rows.
        grCua.Rows = CInt(grCua.Height / 230)
        grCua.FixedAlignment(0) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
        grCua.FixedAlignment(1) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
        grCua.FixedAlignment(2) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignLeftBottom
        grCua.ColWidth(0) = 750
        grCua.ColWidth(1) = 2500
        grCua.ColWidth(2) = 3900
        grCua.Row = 0
        grCua.Col = 0
        grCua.Text = "#"
        grCua.Col = 1
        grCua.Text = "Nome do Campo"
        grCua.Col = 2
        grCua.Text = "Conteúdo"
        sMostraGrid()
        ' For CustomID "CST0001", the repasse and negotiation fields and their pickers 33 and 34
        ' are shown. Both branches set visibility, so the state never depends on the designer
        ' defaults.
        If CR77LibLogin.HSIS.CustomID = "CST0001" Then
            txRepasse.Visible = True
            lblRepasse.Visible = True
            cmdPlist(33).Visible = True
            txUnNeg.Visible = True
            lblUnNeg.Visible = True
            cmdPlist(34).Visible = True
        Else
            txRepasse.Visible = False
            lblRepasse.Visible = False
            cmdPlist(33).Visible = False
            txUnNeg.Visible = False
            lblUnNeg.Visible = False
            cmdPlist(34).Visible = False
        End If
        ' Subcontractor field 31 and picker 36 are shown only for CustomID "CST0027".
        If CR77LibLogin.HSIS.CustomID = "CST0027" Then
            lblTitSubContratado.Visible = True
            txCampo(31).Visible = True
            cmdPlist(36).Visible = True
            lblNomeSubContratado.Visible = True
        Else
            lblTitSubContratado.Visible = False
            txCampo(31).Visible = False
            cmdPlist(36).Visible = False
            lblNomeSubContratado.Visible = False
        End If
        CR77LibLogin.SetaConexao(Me.oPlanoValor.BD)
        Me.oPlanoValor.TipoBanco = CR77LibLogin.HSIS.BDClasse
        ' grBnfDep_Click reads these columns by position: 6 is the range index, 7 and 8 fill the
        ' repasse and negotiation fields, and 9 must read "Sim" to check the box. If the columns
        ' are reordered, that handler must change too.
        With grBnfDep
            .Rows = CInt(.Height / 230)
            .Cols = 10
            .FixedRows = 1
            .FixedCols = 0
            .Row = 0
            .Col = 0
            .FixedAlignment(0) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
            .ColWidth(0) = 1000
            .Text = "Beneficiário"
            .Col = 1
            .FixedAlignment(1) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
            .ColWidth(1) = 2500
            .Text = "Denom. Beneficiario"
            .Col = 2
            .FixedAlignment(2) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
            .ColWidth(2) = 850
            .Text = "Cd. Benef."
            .Col = 3
            .FixedAlignment(3) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
            .ColWidth(3) = 2500
            .Text = "Denom. Benefício"
            .Col = 4
            .FixedAlignment(4) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
            .ColWidth(4) = 850
            .Text = "Plano"
            .Col = 5
            .FixedAlignment(5) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
            .ColWidth(5) = 2500
            .Text = "Denom. Plano"
            .Col = 6
            .FixedAlignment(6) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
            .ColWidth(6) = 850
            .Text = "Faixa(*)"
            .Col = 7
            .FixedAlignment(7) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
            .ColWidth(7) = 850
            .Text = "Repasse"
            .Col = 8
            .FixedAlignment(8) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
            .ColWidth(8) = 950
            .Text = "Negociação"
            .Col = 9
            .FixedAlignment(9) = VBLibrary.MSFlexGridLib.AlignmentSettings.flexAlignCenterCenter
            .ColWidth(9) = 850
            .Text = "Aut."
        End With
        sMostraGridBenef()
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        ' This exit keeps the normal path from falling into the error handler at L0.
        Exit Sub
L0:
        CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Busca")
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
    End Sub

    ''' <summary>
    ''' A non-zero Modo means an unsaved edit. If the user answers Yes, toolbar button 6 is clicked
    ''' and Cancel = -1 keeps the form open. Any other answer lets the close go ahead. Errors here
    ''' are ignored.
    ''' </summary>
    Private Sub Form_QueryUnload(ByRef Cancel As Short, ByRef UnloadMode As Short) Handles Me.QueryUnload
        On Error Resume Next
        If S_ZenbeTra.S_Filhacad(1).Modo <> 0 Then
            If CR77Lib.oErr.CR_Msg(1, 36, "Aviso") = vbYes Then
                CRTBAR1.CR_ClicaBotao(6)
                Cancel = -1
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closes the recordset if one is open and resets Modo to 0, so the next load starts with no
    ''' pending edit. Err is cleared because Resume Next may have left an error set.
    ''' </summary>
    Private Sub Form_Unload(ByRef Cancel As Short) Handles Me.Unload
        On Error Resume Next
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        If Not LIA_ds Is Nothing Then
            LIA_ds.Close()
        End If
        LIA_ds = Nothing
        Sql = ""
        S_ZenbeTra.S_Filhacad(1).Modo = 0
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Err.Number = 0
    End Sub

    Private Sub grBnfDep_Click() Handles grBnfDep.Click
        ' lfLoading stays -1 while the fields are filled by code, so handlers such as opOpc_Click
        ' do not mark the record as changed. Both exits set it back to 0.
        lfLoading = -1
        grBnfDep.Col = 0
        ' An empty first cell means a blank row: the edit area is cleared and deleting is
        ' disabled.
        If grBnfDep.Text = "" Then
            cmdExcBen.Enabled = False
            sLimpaTela(False)
            lfLoading = 0
            Exit Sub
        End If
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        sLimpaTela(True)
        frEdicao.Enabled = True
        frEdicao.Caption = "Edição"
        lfModoEdicao = 0
        cmdPlist(30).Enabled = False
        cbFaixa.Clear()
        grBnfDep.Col = 0
        txBeneficiario.Text = grBnfDep.Text
        grBnfDep.Col = 1
        lblBeneficiario.Caption = grBnfDep.Text
        grBnfDep.Col = 2
        txCodBenef.Text = grBnfDep.Text
        grBnfDep.Col = 3
        lblBenef.Caption = grBnfDep.Text
        grBnfDep.Col = 4
        txCodPlano.Text = grBnfDep.Text
        grBnfDep.Col = 5
        lblPlano.Caption = grBnfDep.Text
        ' Column 6 is left as the current cell on purpose. The later Val(grBnfDep.Text) reads the
        ' range index from it.
        grBnfDep.Col = 6
        ' Lists the value ranges for company, benefit, plan and beneficiary type, reading until
        ' Retorno is non-zero. For example, NroFaixa 2 with Valor 1234.5 adds "Faixa 2 - (Valor:
        ' 1,234.50000)", with separators set by the locale.
        With Me.oPlanoValor
            .CodEmpresa = CR77Lib.P_EmpBenef
            .CodBeneficio = txCodBenef.Text
            .CodPlano = txCodPlano.Text
            .TipoBeneficiario = txBeneficiario.Text
            .MontaSet(1)
            Do While .Retorno = 0
                cbFaixa.AddItem("Faixa " & CStr(.NroFaixa) & " - (Valor: " & VBLibrary.VB6Methods.Format6(.Valor, "#,##0.00000", 0, 0) & ")", -1)
                .LeProximo()
            Loop
        End With
        ' The stored range is used directly as a list index, so "2" selects the third entry. The
        ' check skips setting an index on an empty list.
        If cbFaixa.ListCount > 0 Then
            cbFaixa.ListIndex = CInt(Val(grBnfDep.Text))
        End If
        ' P_BnfAlt keeps a copy of the selected row. CodFaixa is the combo index, which is -1 when
        ' no range was listed.
        With S_ZenbeTra.P_BnfAlt
            .CodBenef = txCodBenef.Text
            .DenomBnf = lblBenef.Caption
            .CodPlano = txCodPlano.Text
            .DenomPln = lblPlano.Caption
            .CodFaixa = CShort(cbFaixa.ListIndex)
            .TitFaixa = cbFaixa.Text
            .NroDepend = S_ZenbeTra.P_opcNroBeneficiario
        End With
        grBnfDep.Col = 7
        txRepasse.Text = grBnfDep.Text
        grBnfDep.Col = 8
        txUnNeg.Text = grBnfDep.Text
        grBnfDep.Col = 9
        ' Only the exact text "Sim" checks the box; any other value unchecks it.
        If grBnfDep.Text = "Sim" Then
            chkEnquadramento.Value = VBLibrary.VBRUN.CheckBoxConstants.vbChecked
        Else
            chkEnquadramento.Value = VBLibrary.VBRUN.CheckBoxConstants.vbUnchecked
        End If
        cmdExcBen.Enabled = True
        lfLoading = 0
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
    End Sub

    ''' <summary>
    ''' A blank row is ignored. Otherwise the first four columns are copied into the gps fields in
    ''' S_ZenbeTra and deleting is enabled. Column 4 is not copied.
    ''' </summary>
    Private Sub grCot_Click() Handles grCot.Click
        grCot.Col = 0
        If grCot.Text <> "" Then
            S_ZenbeTra.P_gpsCodGratif = grCot.Text
            grCot.Col = 1
            S_ZenbeTra.P_gpsValor = CDbl(grCot.Text)
            grCot.Col = 2
            S_ZenbeTra.P_gpsCodTabGtf = grCot.Text
            grCot.Col = 3
            S_ZenbeTra.P_gpsDtCompetencia = grCot.Text
            cmdExclui.Enabled = True
        End If
    End Sub

    Private Sub GrCua_DblClick() Handles grCua.DblClick
        grCua.Col = 0
        If Trim(grCua.Text) = "" Then Exit Sub
        On Error GoTo L0
        ' Without the privilege the handler exits without a message.
        If Not CR77Lib.CR_f76ChecaUsrPriv(lsUsrPrivInd, 2, 0) Then
            Exit Sub
        End If
        ' The batch code in txCampo(0) must be filled first. Otherwise a message is shown, tab 0
        ' is selected and the field gets focus.
        If Trim(txCampo(0).Text) = "" Then
            CR77Lib.oErr.CR_Msg(13, 64, "Crítica")
            SSTab1.Tab = 0
            txCampo(0).SetFocus()
            Exit Sub
        End If
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        ' The sequence number from column 0 and the name from column 1 go into S_ZenbeTra, which
        ' the editor form then reads.
        S_ZenbeTra.P_colNroSeql = CShort(grCua.Text)
        grCua.Col = 1
        S_ZenbeTra.P_colNomeParam = grCua.Text
        grCua.Col = 2
        Me.oCmpUsuAdm.BuscaEstrut((S_ZenbeTra.P_colNroSeql))
        S_ZenbeTra.P_colTipoCampo = Me.oCmpUsuAdm.UsuTipoCampo
        S_ZenbeTra.P_colTamCampo = Me.oCmpUsuAdm.UsuTamanhoCampo
        ' Decimal places are kept only when the field type is 2; for any other type they are 0.
        If Me.oCmpUsuAdm.UsuTipoCampo = 2 Then
            S_ZenbeTra.P_colDecimais = Me.oCmpUsuAdm.UsuDecimais
        Else
            S_ZenbeTra.P_colDecimais = 0
        End If
        S_ZenbeTra.P_CodPreCad = 0
        ' Show(1) opens the editor modally, so sMostraGrid reloads the grid only after the editor
        ' has closed.
        My.Forms.f77EdCadCmpoUsuario.Show(1, Nothing)
        VBLibrary.VB6Methods.DoEvents6()
        Me.Refresh()
        sMostraGrid()
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub
L0:
        CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Atualização")
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
    End Sub

    Private Sub opOpc_Click(ByRef Index As Short)
        ' Clicks are ignored while lfLoading is non-zero. Otherwise Status becomes -1, and unless
        ' the mode is already 1 it becomes 2 and the toolbar buttons are set. A non-zero mode
        ' makes Form_QueryUnload ask before the form closes.
        If lfLoading = 0 Then
            CRTBAR1.CR_SetBotao(6, 1)
            CRTBAR1.CR_SetBotao(7, 1)
            S_ZenbeTra.S_Filhacad(1).Status = -1
            If S_ZenbeTra.S_Filhacad(1).Modo <> 1 Then
                S_ZenbeTra.S_Filhacad(1).Modo = 2
                CRTBAR1.CR_SetBotao(5, 2)
                CRTBAR1.CR_SetBotao(6, 1)
                CRTBAR1.CR_SetBotao(3, 2)
                CRTBAR1.CR_SetBotao(7, 1)
            End If
        End If
    End Sub

End Class
