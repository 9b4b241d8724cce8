Option Strict Off
Option Explicit On
Imports VBLibrary
Partial Friend Class sCadFunc

    ''' <summary>
    ''' Shows the functional part of the pre-registration read by sMontaSql into PFU_ds. pModo 2
    ''' (no row) clears the screen; any other mode loads the row (3 after a save, 4 after a cancel:
    ''' the save and cancel buttons go off). The field numbers are those the batch copy in Form_Load
    ''' and fSalvaPfu/fSalvaPff use.
    ''' </summary>
    Private Sub sMostraTela(ByVal pModo As Short)
        Dim i As Short
        On Error GoTo TrataErro

        ' Clearing first means mode 2 leaves an empty screen and any other mode fills only the
        ' fields this routine sets; the save and cancel buttons are disabled in every mode.
        Call sLimpaCampos()
        cmdOper(1).Enabled = False
        cmdOper(2).Enabled = False
        If pModo = 2 Then
            ' The loading flag and all nine mask flags are lowered here, just as on the normal
            ' exit after a load.
            lfLoading = 0
            For i = 0 To 8
                lfloadingMsk(i) = 0
            Next i
            Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
            Exit Sub
        End If

        ' The flag stays raised while the controls are filled from the row and is lowered again at
        ' each exit.
        lfLoading = True
        With PFU_ds
            ' This key is kept so that fSalvaPff can write back to the same pre-registration.
            lCodPreCad = .Fields("prcCodPreCad").Value
            'Geral
            lsCodLotac = "" & .Fields("prcCodLotacao").Value
            txCampo(0).Text = VB6Methods.Format6(lsCodLotac, "!" & Lotacformat, 0, 0)
            lblLotac.Caption = "" & .Fields("lotDenominacao").Value
            txCampo(1).Text = "" & .Fields("prcTipoContrato").Value
            lblTpContr.Caption = "" & .Fields("TPC").Value
            txCampo(2).Text = "" & .Fields("prcMotivoContrato").Value
            lblMotivo.Caption = "" & .Fields("MOC").Value
            txCampo(3).Text = "" & .Fields("prcTipoSalario").Value
            lblTpSal.Caption = "" & .Fields("TPS").Value
            txCampo(4).Text = "" & .Fields("prcCodRecebimento").Value
            lblCdReceb.Caption = "" & .Fields("CRB").Value
            txCampo(5).Text = "" & .Fields("prcCodGRPS").Value
            ' The GRPS name comes from the library using the code just shown, not from a column of
            ' the row.
            lblCdGrps.Caption = CR77Lib.oModObj.CR_fGetNomeGRPS(txCampo(5).Text)
            txCampo(6).Text = "" & .Fields("prcCodMaoObra").Value
            lblMaoObra.Caption = "" & .Fields("MAO").Value
            txCampo(7).Text = "" & .Fields("prcCodBancoPgto").Value
            lblBanco.Caption = "" & .Fields("bcoNomeBanco").Value
            txeCampo(0).Text = "" & .Fields("prcDtInicioContrato").Value
            txeCampo(1).Text = "" & .Fields("prcDtTerminoContrato").Value
            txeCampo(2).Text = "" & .Fields("prcNroDigCCorrente").Value
            txCampo(37).Text = "" & .Fields("prcObservacao").Value
            txCampo(38).Text = "" & .Fields("prcCategTrab").Value
            txCampo(39).Text = "" & .Fields("prcClasseContrib").Value
            txCampo(40).Text = "" & .Fields("prcOcorrencia").Value
            ' Val of an empty string gives 0, so a null supervisor becomes 0.
            lCodPessoaSup = Val("" & .Fields("prcCodPessoaSuperv").Value)

            'Empregado
            txeCampo(3).Text = "" & .Fields("prcPerAquisitivo").Value
            txeCampo(4).Text = "" & .Fields("prcDataInicioATS").Value
            txCampo(8).Text = "" & .Fields("prcNroRegistro").Value
            txCampo(13).Text = "" & .Fields("prcNroChapeira").Value
            txCampo(10).Text = "" & .Fields("prcCodSindicato").Value
            lblSind.Caption = CR77Lib.oModObj.CR_fGetNomeSind(txCampo(10).Text)
            txCampo(11).Text = "" & .Fields("prcCodHorario").Value
            lblHorar.Caption = CR77Lib.oModObj.CR_f76GetDescHorario(P_EmpHorar, txCampo(11).Text)
            txCampo(14).Text = "" & .Fields("prcDiasVlTransp").Value
            txCampo(41).Text = "" & .Fields("prcNroPontosBeneficio").Value

            'Cargo e salário
            txCampo(16).Text = "" & .Fields("prcCodCargo").Value
            lblCargo.Caption = "" & .Fields("Denominacao").Value
            iNroNivel = Val("" & .Fields("prcNivelSalarial").Value)
            ' The salary table code is passed only when the trimmed setting is "1"; otherwise an
            ' empty string goes to sBuscaDadosCargo.
            sCodGrupoCad = IIf(Trim(sVincMultplGRupoCargo) = "1", "" & .Fields("prcCodTabSalarial").Value, "")
            sBuscaDadosCargo(txCampo(16).Text, sCodGrupoCad)
            ' The salary is set after sBuscaDadosCargo, so the stored value replaces anything that
            ' call put in this field.
            txCampo(21).Text = "" & .Fields("prcValorSalario").Value
            txCampo(22).Text = "" & .Fields("prcMotivoHistSalario").Value
            lblHistAdm.Caption = "" & .Fields("HSL").Value

            'RAIS
            chkOpc(3).Value = IIf(Val("" & .Fields("prcRAISPartcipa").Value) = 1, VBRUN.CheckBoxConstants.vbChecked, VBRUN.CheckBoxConstants.vbUnchecked)
            Select Case Val("" & .Fields("prcRAISComissao").Value)
                Case 1 : opOpc(2).Value = True
                Case 2 : opOpc(3).Value = True
                Case 3 : opOpc(4).Value = True
            End Select
            txCampo(26).Text = "" & .Fields("prcRAISTpAdmissao").Value
            lblTpAdmRAIS.Caption = "" & .Fields("TAR").Value
            txCampo(27).Text = "" & .Fields("prcRAISTpSalario").Value
            lblTpSalRAIS.Caption = "" & .Fields("TSR").Value
            txCampo(28).Text = "" & .Fields("prcRAISTpVinculo").Value
            lblVinculo.Caption = "" & .Fields("VIR").Value
            txCampo(43).Text = "" & .Fields("prcRacaCor").Value
            lblRacaCor.Caption = "" & .Fields("RCCO").Value

            'FGTS
            txeCampo(5).Text = "" & .Fields("prcFGTSDtOpcao").Value
            txCampo(29).Text = "" & .Fields("prcFGTSTpAdmissao").Value
            lblTpAdmFGTS.Caption = "" & .Fields("TAF").Value
            txCampo(30).Text = "" & .Fields("prcFGTSCodBanco").Value
            txeCampo(6).Text = "" & .Fields("prcFGTSContaVinc").Value
            txCampo(31).Text = "" & .Fields("prcCAGEDTpAdmissao").Value
            lblTpAdmCAGED.Caption = "" & .Fields("TAC").Value
        End With

        lfTbVz = False
        lfLoading = 0
        For i = 0 To 8
            lfloadingMsk(i) = 0
        Next i
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
        Exit Sub

TrataErro:
        lfLoading = 0
        Me.MousePointer = VBRUN.MousePointerConstants.vbDefault
        ' On vbIgnore, Resume Next continues with the next assignment, so one bad field does not
        ' stop the rest. The loading flag is already 0 by then, so the remaining fields are filled
        ' with it lowered.
        If CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Exibição da Tela") = vbIgnore Then Resume Next
    End Sub

    ''' <summary>
    ''' Writes the employee part of the pre-registration (oPreCadAdm pTipo 3: union, job, salary,
    ''' schedule, registration, RAIS, FGTS, CAGED), as fSalvaPfu writes pTipo 4. Returns 0 when
    ''' saved and 1 after an error has been reported.
    ''' </summary>
    Private Function fSalvaPff() As Short
        On Error GoTo L1

        With oPreCadAdm
            ' This uses the key that sMostraTela kept from the loaded row.
            .CodPreCad = lCodPreCad
            .CodSindicato = txCampo(10).Text
            .CodCargo = txCampo(16).Text
            ' The table code written is sCodTabela, not the sCodGrupoCad used while loading.
            .CodTabSalarial = sCodTabela
            .DtVigTabSal = IIf(VB6Methods.IsDate6(dDataVigencia), dDataVigencia, "")
            ' A level is saved only when the combo is enabled and an entry past the first is
            ' chosen. For example, index 3 saves 3, while index 0 or a disabled combo saves 0.
            .NivelSalarial = IIf(cbNiveis.Enabled And cbNiveis.ListIndex > 0, cbNiveis.ListIndex, 0)
            .CodClasse = sCodClasse
            ' Text that is not numeric, including an empty field, is saved as 0.
            .ValorSalario = IIf(IsNumeric(txCampo(21).Text), txCampo(21).Text, 0)
            .MotivoHistSalario = txCampo(22).Text
            .CodHorario = txCampo(11).Text
            ' Val reads leading digits, so "12a" becomes 12 and an empty field becomes 0.
            .NroRegistro = Val(txCampo(8).Text)
            .NroChapeira = txCampo(13).Text
            .DiasVlTransp = Val(txCampo(14).Text)
            .NroPontosBeneficio = Val(txCampo(41).Text)
            ' A masked date that does not form a valid date, such as an unfilled mask, is saved as
            ' an empty string.
            .PerAquisitivo = IIf(VB6Methods.IsDate6(txeCampo(3).FormattedText), txeCampo(3).FormattedText, "")
            .DataInicioATS = IIf(VB6Methods.IsDate6(txeCampo(4).FormattedText), txeCampo(4).FormattedText, "")
            ' This is the inverse of the mapping in sMostraTela: option 2 gives 1, 3 gives 2, 4
            ' gives 3, and 0 is saved when none is chosen.
            .RAISComissao = IIf(opOpc(2).Value, 1, IIf(opOpc(3).Value, 2, IIf(opOpc(4).Value, 3, 0)))
            .RAISPartcipa = IIf(chkOpc(3).Value = VBRUN.CheckBoxConstants.vbChecked, 1, 0)
            .RAISTpAdmissao = txCampo(26).Text
            .RAISTpSalario = txCampo(27).Text
            .RAISTpVinculo = txCampo(28).Text
            .RacaCor = txCampo(43).Text
            .FGTSDtOpcao = IIf(VB6Methods.IsDate6(txeCampo(5).FormattedText), txeCampo(5).FormattedText, "")
            .FGTSTpAdmissao = txCampo(29).Text
            .FGTSCodBanco = txCampo(30).Text
            .FGTSContaVinc = CStr(CRLib80.CRBiblioteca.GetTextBoxValue(txeCampo(6)))
            .CAGEDTpAdmissao = txCampo(31).Text

            ' BuscaChave is called before Salva, on the object already filled with the key and the
            ' fields above.
            .BuscaChave()
            .Salva(0, 3)
            ' Return codes above 2 are shown as a message. On this path the function still returns
            ' 0; it returns 1 only from the handler at L1.
            If .Retorno > 2 Then
                Call CR77Lib.oErr.CR_Msg(.Retorno, 16, "Salva")
            End If
        End With

L0:
        Exit Function

L1:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Atualização")
        fSalvaPff = 1
        ' Resume L0 clears the error state before the function exits, leaving 1 as its result.
        Resume L0
    End Function
End Class
