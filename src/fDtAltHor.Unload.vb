Partial Friend Class fDtAltHor

    ' Hands the dialog's answer back to the functional data screen (f76CadFuncional writes the
    ' schedule history with it) and marks the dialog closed, so a later change asks again.
    Private Sub Form_Unload(ByRef Cancel As Short)
        P_colRegAltHor = ckRegAltHor.Value
        P_colDtAltHor = txeData.FormattedText
        P_colNroDocumentoAltHor = txNumeroDocumento.Text
        P_colTipoDocumentoAltHor = txTipoDocumento.Text
        P_colDataDocumentoAltHor = txeDataDocumento.FormattedText
        P_colObservacaoDocumentoAltHor = txtObservacaoDoc.Text
        P_iTelaHstHorCarregada = 0
    End Sub
End Class
