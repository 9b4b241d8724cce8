' Dialog that collects the document details for a salary change: its number, type, date and notes.
' The OK button closes the form through Unload6, but not while the register box is ticked and the
' date fails IsDate6. On unload, the entries are copied into the shared P_HistSal_* variables, or
' those variables are cleared when the box is unticked. The document type comes from the PL1 pick
' list, whose Change event fills the code and its description.
Partial Class fDtAltSal

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponents()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub InitializeComponents()
        Me.ObjectIsInitializing = True
        InitializeComponent()
        Me.ObjectIsInitializing = False
    End Sub

    Private Sub cmdOK_Click() Handles cmdOK.Click

        ' A ticked box (Value 1) with an invalid date keeps the form open. When the box is
        ' unticked, the date is not checked.
        If ckRegAltSal.Value = 1 And Not IsDate6(txeDataDocumento.FormattedText) Then
            oErr.CR_Msg(22, 16, "Crítica")
            txeDataDocumento.SetFocus()
        Else
            Unload6(Me)
        End If

    End Sub

    Private Sub cmdPList_Click() Handles cmdPList.Click

        ' The hourglass cursor stays on until PL1_Change sets it back to 0.
        Me.MousePointer = 11

        Me.PL1.DBClasse = CR77LibLogin.HSIS.BDClasse
        SetaConexao(Me.PL1.DBConexao)
        Me.PL1.Indice = 0
        Me.PL1.Tipo = CRPLst80.crEnumTipoPickList.crPListSimples
        Me.PL1.Titulo = "Tipos de Documento"
        Me.PL1.Sql = "TPDOCUM"
        Me.PL1.Ativa()

    End Sub

    Private Sub Form_Load() Handles MyBase.Load

        setaHelpContextID(Me)

        lblTipoDocumento.Caption = ""

        '-----------------------------------------
        'CUSTOMIZACAO ESPECIAL PARA O CLIENTE: CST0139
        '-----------------------------------------
        If CR77LibLogin.HSIS.CustomID <> "CST0139" Then
            ' For any other custom ID, the document frame is hidden and the form is shortened.
            Me.Height = 2025
            cmdOK.Top = 960
            Frame2.Visible = False
        End If

        Me.ZOrder(0)

    End Sub

    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload

        If Me.ckRegAltSal.Value = 1 Then

            ' For other custom IDs, a ticked box leaves the P_HistSal values unchanged.
            If CR77LibLogin.HSIS.CustomID = "CST0139" Then

                P_HistSal_NroDocumento = Me.txNumeroDocumento.Text & ""
                P_HistSal_TipoDocumento = Me.txTipoDocumento.Text & ""

                ' An empty or invalid date keeps the previous P_HistSal_DataDocumento.
                If oModObj.GetTextBoxValue(txeDataDocumento) <> "" Then
                    If oLib.CR_fIsDate(Me.txeDataDocumento.FormattedText) Then
                        P_HistSal_DataDocumento = Me.txeDataDocumento.FormattedText & ""
                    End If
                End If
                P_HistSal_ObservacaoDocumento = Me.txtObservacaoDoc.Text & ""
            End If

        Else
            P_HistSal_NroDocumento = ""
            P_HistSal_TipoDocumento = ""
            P_HistSal_DataDocumento = ""
            P_HistSal_ObservacaoDocumento = ""
        End If

    End Sub

    Private Sub PL1_Change(Indice As Short, Status As Boolean) Handles PL1.Change

        Me.MousePointer = 0

        ' A False status clears both the type code and its description.
        If Not Status Then

            Me.txTipoDocumento.Text = ""
            Me.lblTipoDocumento.Caption = ""

            Exit Sub

        End If

        Me.txTipoDocumento.Text = Me.PL1.Retorno1
        Me.lblTipoDocumento.Caption = Me.PL1.Retorno2

    End Sub

End Class
