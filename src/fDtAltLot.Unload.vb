Partial Friend Class fDtAltLot

    ' Hands the dialog's answer back to the functional data screen (f76CadFuncional writes the
    ' workplace history with it).
    Private Sub Form_Unload(ByRef Cancel As Short)
        P_colRegAltLot = ckRegAltLot.Value
        P_colDtAltLot = txeData.Text
        P_colcodCnpjCei = txeCampo.Text
        P_colObservacao = txtObservacao.Text
        P_hltNroDocumento = txNumeroDocumento.Text
        P_hltTipoDocumento = txTipoDocumento.Text
        P_hltDataDocumento = txeDataDocumento.FormattedText
        P_hltObservacaoDocumento = txtObservacaoDoc.Text
    End Sub
End Class
