Partial Friend Class fDtAltSind

    ' Hands the dialog's answer back to the functional data screen and marks the dialog closed,
    ' so a later union change asks again.
    Private Sub fDtAltSind_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        P_colRegAltSind = ckRegAltSind.Value
        P_colDtAltSind = txeData.FormattedText
        P_iTelaHstSindCarregada = 0
    End Sub
End Class
