' Removes candidate records using a user-entered date and audits the removal. Form_Load must first
' bind the shared oCandidatos object to the database connection and type. The clean button then
' checks the date, asks for confirmation, and runs RemoveCandidato for the current company. It
' writes an audit entry only when Retorno is 0. Any error restores the mouse pointer and is shown
' through oErr.
Partial Friend Class f76LimpaCadCandidato
    Inherits VBLibrary.VB6Form
    Private oCandidatos As New oPessCandidatoNew

    Private Sub cmdLimpa_Click() Handles cmdLimpa.Click
        ' An invalid date returns focus to the field before the confirmation prompt, so nothing is
        ' removed.
        If Not IsDate6(Me.txeDataLimpeza.Text) Then
            oErr.CR_Msg(22, 16, "Crítica")
            Me.txeDataLimpeza.SetFocus()
            Exit Sub
        End If
        If oErr.CR_Msg(12, 292, "Confirmação") <> vbYes Then Exit Sub
        ' Error trapping starts only after validation and confirmation, so only the removal and
        ' audit steps reach TrataErro.
        On Error GoTo TrataErro
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        With oCandidatos
            .DtRegistro = Me.txeDataLimpeza.Text
            .RemoveCandidato(HSIS.CodEmpresa)
            ' RemoveCandidato reports its own failures and sets Retorno to 2; only a removal that
            ' ran to the end is audited.
            If .Retorno = 0 Then
                oAudit.CR_Registra("Remoção de Candidatos c/ data < que: " & Format6(Me.txeDataLimpeza.Text, "dd/mm/yyyy", 0, 0))
            End If
        End With
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub
TrataErro:
        ' The hourglass set earlier must be cleared here too, because an error jumps past the
        ' normal reset.
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Call oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)
    End Sub

    Private Sub cmdOK_Click()
        Unload6(Me)
    End Sub

    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
        On Error GoTo TrataErro
        Select Case Button.Key
            Case "SAI"
                Unload6(Me)
        End Select
        Exit Sub
TrataErro:
        Call oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)
    End Sub

    Private Sub Form_Load() Handles Me.Load
        Call setaHelpContextID(Me)
        Me.Icon = FMDI.Icon
        Me.Top = 45
        Me.Left = 45
        Me.CRTBAR1.CR_MostraTitulo(HSIS.MostraTituloTBar)
        Me.CRTBAR1.CR_SetBarra("000000")

        With oCandidatos
            ' The connection and database type must be set before cmdLimpa_Click calls
            ' RemoveCandidato on this object.
            SetaConexao(.BD)
            .TipoBanco = HSIS.BDClasse
        End With
    End Sub
End Class
