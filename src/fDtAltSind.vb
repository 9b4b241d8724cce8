' Dialog that fills its date field from a shared value on load, and on OK closes only if the
' checkbox is unchecked or the typed date is valid.
Option Strict Off
Option Explicit On

Imports VBLibrary

Partial Friend Class fDtAltSind
	Inherits VB6Form
	
	
    Private Sub cmdOK_Click() Handles cmdOK.Click
        If ckRegAltSind.Value = 1 Then
            ' An invalid date shows message 22, refocuses the field and leaves the form open.
            If Not VB6Methods.IsDate6(txeData.FormattedText) Then
                oErr.CR_Msg(22, 16, "Crítica")
                txeData.SetFocus()
                Exit Sub
            End If
        End If
        Me.Close()
	End Sub
	
	
    Private Sub Form_Load() Handles MyBase.Load

        setaHelpContextID(Me)
        P_iTelaHstSindCarregada = 1

        txeData.Text = P_colDtAltSind

    End Sub
End Class
