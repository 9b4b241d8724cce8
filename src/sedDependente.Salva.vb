Option Strict Off
Imports VBLibrary
Partial Friend Class sEdDependente

    ''' <summary>
    ''' Writes the dependent shown (insert in mode 1, else update) to DEPENDENTE_ADM through oDepAdm,
    ''' tells sDepend to reload its list (P_dpaAlterou) and shows the saved record.
    ''' </summary>
    Private Sub cmdSalva_Click()
        Dim vlRetVal As Short
        On Error GoTo L1

        ' The dependent's name and its type are required. If either is blank after trimming,
        ' message 14 is shown, focus goes to that field and nothing is saved.
        If Trim(txNomeDP.Text) = "" Then
            Call oErr.CR_Msg((14), (16), "Crítica")
            txNomeDP.SetFocus()
            Exit Sub
        End If
        If Trim(txTipoDepend.Text) = "" Then
            Call oErr.CR_Msg((14), (16), "Crítica")
            txTipoDepend.SetFocus()
            Exit Sub
        End If
        ' The birth date is optional. Only a date that is filled in and rejected by IsDate6 stops
        ' the save, with message 22.
        If Trim(txeDataNascDep.FormattedText) <> "" And Not IsDate6(txeDataNascDep.FormattedText) Then
            Call oErr.CR_Msg((22), (16), "Crítica")
            txeDataNascDep.SetFocus()
            Exit Sub
        End If

        MousePointer = VBRUN.MousePointerConstants.vbHourglass
        With oDepAdm
            .CodPreCad = S_ZenbeTra.P_CodPreCad
            ' Non-numeric sequence text makes CShort raise an error, which goes to L1 and is
            ' reported as a "Gravação" failure.
            .NroDepend = CShort(txNroSeqlDP.Text)
            .NomeDepend = txNomeDP.Text
            .NomeMae = txNomeMae.Text
            .TipoDepend = txTipoDepend.Text
            .DataNascDep = txeDataNascDep.FormattedText
            .CPFNumeroDigito = CStr(CRLib80.CRBiblioteca.GetTextBoxValue(txeCPFNumeroDigito))
            .SexoDepend = IIf(opSexo(1).Value, "1", "0")
            .TipoBeneficiario = txTipoBeneficiario.Text
            .Beneficiario = chkBenefFichReg.Value
            .BenefPenJudic = chkBenefPensao.Value
            .Estudante = chkEstudante.Value
            .BenefAssMedica = chkBenefAssMedica.Value
            .EstadoCivil = txEstadoCivil.Text
            .BuscaChave()
            ' Edit mode 1 passes 1 to Salva and any other mode passes 0.
            .Salva(IIf(lfModoEdicao = 1, 1, 0))
            ' On a nonzero Retorno the code skips the reload flag and the mode reset, so edit mode
            ' is kept for a retry.
            If .Retorno <> 0 Then
                Call oErr.CR_Msg(.Retorno, 16, "Salva")
                GoTo L0
            End If
        End With

        S_ZenbeTra.P_dpaAlterou = True
        ' The mode is reset to 0, so the next save of this record takes the update path rather
        ' than inserting again.
        lfModoEdicao = 0
        Call sMostraTelaDP((0))
L0:
        MousePointer = VBRUN.MousePointerConstants.vbDefault
        Exit Sub
L1:
        vlRetVal = oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Gravação")
        ' Resume clears the error and goes through L0, so the hourglass pointer is always
        ' restored.
        Resume L0
    End Sub
End Class
