Partial Friend Class fDtAltGfip

    ' Hands the dialog's answer back to the functional data screen (f76CadFuncional writes the
    ' GFIP history with it) and marks the dialog closed, so a later change asks again.
    Private Sub Form_Unload(ByRef Cancel As Short)
        P_colRegAltGfip = ckRegAltGfip.Value
        P_colDtAltGfip = txeData.FormattedText
        P_gfpNroDocumento = txNumeroDocumento.Text
        P_gfpTipoDocumento = txTipoDocumento.Text
        P_gfpDataDocumento = txeDataDocumento.FormattedText
        P_gfpObservacaoDocumento = txtObservacaoDoc.Text
        P_iTelaHstGfipCarregada = 0
    End Sub
End Class
