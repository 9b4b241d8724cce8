' Dialog that captures a date and, for one custom ID, a document type chosen from a picklist.
' Form_Load marks the screen as loaded and seeds the date from a shared value. cmdOK checks the
' date only when the checkbox is ticked, then unloads the form. cmdPList sets up and opens the
' picklist, and its Change event fills the document code and description.
Partial Friend Class fDtAltGfip
    Inherits VBLibrary.VB6Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponents()
        AddHandler MyBase.Unload, AddressOf Form_Unload
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub InitializeComponents()
        MyBase.ObjectIsInitializing = True
        InitializeComponent()
        MyBase.ObjectIsInitializing = False
    End Sub

    Private Sub cmdOK_Click() Handles cmdOK.Click
        ' The date is required only when the checkbox is ticked; otherwise OK closes the form
        ' without checking it.
        If ckRegAltGfip.Value = VBLibrary.VBRUN.CheckBoxConstants.vbChecked Then
            If VBLibrary.VB6Methods.IsDate6(txeData.FormattedText) = False Then
                oErr.CR_Msg(22, 16, "Crítica")
                txeData.SetFocus()
                Exit Sub
            End If
        End If

        VBLibrary.VB6Methods.Unload6(Me)
    End Sub
    Private Sub cmdPList_Click() Handles cmdPList.Click
        ' PL1_Change restores this pointer to the default whichever status the picklist returns.
        Me.MousePointer = 11

        With PL1
            .DBClasse = CR77LibLogin.HSIS.BDClasse
            SetaConexao(.DBConexao)
            .Indice = 0
            .Tipo = CRPLst80.crEnumTipoPickList.tpPLDefault
            .Titulo = "Tipos de Motivos de Movimentação"
            .Sql = "TPMOTMOV"
            .Ativa()
        End With
    End Sub
    Private Sub Form_Load() Handles MyBase.Load
        setaHelpContextID(Me)

        P_iTelaHstGfipCarregada = 1
        lblTipoDocumento.Caption = ""

        txeData.Text = S_ZenbeTra.P_colDtAltGfip
        ' The document frame is shown only for this custom ID; otherwise it keeps its designer
        ' visibility.
        If HSIS.CustomID = "CST0139" Then
            fraDocumento.Visible = True
        End If
        Me.ZOrder(0)
    End Sub

    Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault

        ' A false status clears both the code and the description so no stale value stays on
        ' screen.
        If Status = False Then
            txTipoDocumento.Text = ""
            lblTipoDocumento.Caption = ""

            Exit Sub
        End If

        txTipoDocumento.Text = PL1.Retorno1
        lblTipoDocumento.Caption = PL1.Retorno2
    End Sub
End Class
