' Dialog that edits a date and, for one custom installation, also picks a movement-reason type
' through a lookup control. Loading copies a shared date into the input and sets a shared flag.
' The lookup fills the code and description fields when it finishes. OK closes the form unless the
' date fails its check.
Friend Partial Class fDtAltHor

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        InitializeComponents()
        AddHandler MyBase.Unload, AddressOf Form_Unload
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub InitializeComponents()
        Me.ObjectIsInitializing = True
        InitializeComponent()
        Me.ObjectIsInitializing = False
    End Sub

    Private Sub cmdOK_Click() Handles cmdOK.Click
        If ckRegAltHor.Value = 1 Then
            ' The date is validated only when the checkbox is ticked; an invalid date keeps the
            ' form open with focus on the input.
            If Not VBLibrary.VB6Methods.IsDate6(txeData.FormattedText) Then
                oErr.CR_Msg(22, 16, "Crítica")
                txeData.SetFocus()
                Exit Sub
            End If
        End If
        VBLibrary.VB6Methods.Unload6(Me)
    End Sub
    Private Sub cmdPList_Click() Handles cmdPList.Click
        ' The wait cursor set here is reset in PL1_Change when the lookup reports back.
        Me.MousePointer = 11
        PL1.DBClasse = HSIS.BDClasse
        SetaConexao(PL1.DBConexao)
        PL1.Indice = 0
        PL1.Tipo = 1
        PL1.Titulo = "Tipos de Motivos de Movimentação"
        PL1.Sql = "TPMOTMOV"
        PL1.Ativa()
    End Sub
    Private Sub Form_Load() Handles MyBase.Load
        Call setaHelpContextID(Me)
        Me.Width = 3225
        Me.Height = 2055
        lblTipoDocumento.Caption = ""
        '--- 13/02/09-CST0139 ---
        If HSIS.CustomID = "CST0139" Then fraDocumento.Visible = True
        P_iTelaHstHorCarregada = 1
        txeData.Text = P_colDtAltHor
        Me.ZOrder(0)
    End Sub

    Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change
        Me.MousePointer = 0
        ' When Status is false, both code and description are cleared so that no earlier choice
        ' remains.
        If Not Status Then
            txTipoDocumento.Text = ""
            lblTipoDocumento.Caption = ""
        Else
            txTipoDocumento.Text = PL1.Retorno1
            lblTipoDocumento.Caption = PL1.Retorno2
        End If
    End Sub
End Class
