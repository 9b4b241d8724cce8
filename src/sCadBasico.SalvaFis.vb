Imports VBLibrary

Partial Friend Class sCadBasico

    ''' <summary>
    ''' Writes the demographic part (oPreCadAdm pTipo 2) of the pre-registration from the fields
    ''' sMostraTela fills, as sSalvaPessoaPes writes the personal part. Returns 1 when a runtime error
    ''' is trapped, otherwise 0.
    ''' </summary>
    Private Function sSalvaPessoaFis(ByVal pModo As Short, ByVal pTipo As Short) As Short

        ' Any runtime error here, including one raised inside fDataCampo or fValorCampo, jumps to
        ' vbErrorHandler. Properties already copied onto oPreCadAdm stay set, and the function
        ' returns 1.
        On Error GoTo vbErrorHandler

        With oPreCadAdm
            ' Every property, including this key, is assigned before BuscaChave runs at the end,
            ' so the lookup and the save both see the full record.
            .CodPreCad = lCodPreCad

            ' Every date goes through fDataCampo. A blank or invalid masked date is stored as ""
            ' and raises no error.
            .DataNascim = fDataCampo(txeCampo(0))
            .LocalNascim = txCampo(2).Text
            .EstadoNascim = txCampo(3).Text
            .EstadoCivil = txCampo(4).Text
            .Nacionalidade = txCampo(5).Text
            .GrauInstrucao = txCampo(6).Text
            ' opOpc(0) is Masculino (stored 1), opOpc(1) Feminino (stored 0).
            .Sexo = IIf(opOpc(0).Value, "1", "0")

            .Profissao = txCampo(7).Text
            .ProfisNomeConselho = txCampo(8).Text
            .NroRegProfis = txCampo(9).Text
            .ProfisRegiaoConselho = txCampo(10).Text
            .ProfisSiglaConselho = txCampo(11).Text
            .NomeMae = txCampo(16).Text
            .ProfissaoMae = txCampo(17).Text
            .NacionalMae = txCampo(18).Text
            .NomePai = txCampo(19).Text
            .ProfissaoPai = txCampo(20).Text
            .NacionalPai = txCampo(21).Text

            .DINumero = CStr(CRLib80.CRBiblioteca.GetTextBoxValue(txeCampo(7)))
            .DIDtEmissao = fDataCampo(txeCampo(8))
            .DIOrgaoEmissor = txCampo(30).Text
            .DIEstado = txCampo(31).Text
            .PISNumeroDigito = CStr(CRLib80.CRBiblioteca.GetTextBoxValue(txeCampo(12)))
            .PISDtCadastram = fDataCampo(txeCampo(13))
            .PISCodBanco = txCampo(43).Text
            .PISDescrBanco = txCampo(44).Text
            .CPFNumeroDigito = CStr(CRLib80.CRBiblioteca.GetTextBoxValue(txeCampo(20)))
            .CTPSNumero = txCampo(45).Text
            .CTPSSerie = txCampo(46).Text
            .CTPSDtEmissao = fDataCampo(txeCampo(14))
            .CTPSEstado = txCampo(47).Text
            .TENumero = txCampo(32).Text
            .TEZona = txCampo(33).Text
            .TESecao = txCampo(34).Text
            .TEDtEmissao = fDataCampo(txeCampo(9))
            .TEEstado = txCampo(35).Text
            .CMNumero = txCampo(36).Text
            .CMEspecie = txCampo(37).Text
            .CMCategoria = txCampo(38).Text
            .CMTpDispensa = txCampo(39).Text
            .CMDtEmissao = fDataCampo(txeCampo(10))
            .CMEstado = txCampo(40).Text
            .CNHNumero = txCampo(41).Text
            .CNHCategoria = txCampo(42).Text
            .CNHDtVencimento = fDataCampo(txeCampo(11))

            ' Non-numeric or blank text stores 0. CSng follows the current locale, so under a
            ' comma-decimal locale "1,75" becomes 1.75.
            .FisAltura = fValorCampo(txCampo(51).Text)
            .FisPeso = fValorCampo(txCampo(52).Text)
            .FisCorCabelo = txCampo(53).Text
            .FisCorOlhos = txCampo(54).Text
            .Manequim = fValorCampo(txCampo(55).Text)
            .NumeroCalcado = fValorCampo(txCampo(56).Text)
            .TpFtrSangue = txCampo(57).Text

            ' opOpc(4) is "Não" (0), opOpc(5) "Sim" (1); a non-donor has no last donation.
            .Doador = IIf(opOpc(4).Value, 0, 1)
            .DataUltimaDoacao = IIf(opOpc(4).Value, "", fDataCampo(txeCampo(19)))

            ' The reverse of sMostraTela's prcDeficFisico mapping.
            If chkOpc(2).Value = VBRUN.CheckBoxConstants.vbChecked Then
                ' For example, with the box checked and opOpc(9) selected the code is 6, and with
                ' it unchecked and no option selected it is 0. Checked gives 1 or 5-7, unchecked
                ' gives 0 or 2-4.
                .DeficFisico = IIf(opOpc(8).Value, 5, IIf(opOpc(9).Value, 6, IIf(opOpc(10).Value, 7, 1)))
            Else
                .DeficFisico = IIf(opOpc(8).Value, 2, IIf(opOpc(9).Value, 3, IIf(opOpc(10).Value, 4, 0)))
            End If

            .EstrangCartNro = txCampo(48).Text
            .EstrangRENro = txCampo(49).Text
            .Decreto = txCampo(50).Text
            ' The check box Value is copied unchanged, so these hold the control's 0/1 state
            ' rather than a Boolean.
            .Naturalizado = chkOpc(0).Value
            .CasadoBras = chkOpc(1).Value
            ' opOpc(2) is "Permanente" (1), opOpc(3) "Temporário".
            .TpVisto = IIf(opOpc(2).Value, 1, 2)
            .DtChegada = fDataCampo(txeCampo(15))
            .VenctoVisto = fDataCampo(txeCampo(16))
            .VenctoCTPS = fDataCampo(txeCampo(17))
            .VenctoDI = fDataCampo(txeCampo(18))

            ' Salva first runs in the caller's pModo. The retry below always uses mode 2 and runs
            ' only when the first attempt returns 15.
            .BuscaChave()
            .Salva(pModo, pTipo)

            'nao existe registro logo insira
            If .Retorno = 15 Then
                .Salva(2, pTipo)
            End If

            ' A Retorno above 2 from either attempt shows a message, but the function still
            ' returns 0. Only a trapped runtime error makes it return 1.
            If .Retorno > 2 Then
                Call oErr.CR_Msg(.Retorno, 16, "Salva")
            End If
        End With

        sSalvaPessoaFis = 0

vbExit:
        Exit Function

vbErrorHandler:
        ' The result of CR_TrataErros is not used. Resume vbExit clears the error and leaves with
        ' 1.
        oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Atualização")
        sSalvaPessoaFis = 1
        Resume vbExit

    End Function

    ' A date box's text when it holds a date, else "" (stored as NULL).
    Private Function fDataCampo(ByVal pCampo As Object) As String
        ' pCampo is late-bound. A control without FormattedText raises an error, and because this
        ' function has no handler, the error reaches sSalvaPessoaFis's handler.
        fDataCampo = IIf(VB6Methods.IsDate6(pCampo.FormattedText), pCampo.FormattedText, "")
    End Function

    ' A number typed in the screen's format ("1,75"), 0 when empty.
    Private Function fValorCampo(ByVal pTexto As String) As Single
        ' When IsNumeric fails, the function's default 0 is returned. Text that is numeric but
        ' beyond Single range, such as "1E40", makes CSng overflow, and that error propagates to
        ' the caller's handler.
        If IsNumeric(pTexto) Then fValorCampo = CSng(pTexto)
    End Function
End Class
