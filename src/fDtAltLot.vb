' Dialog that collects a date, an identifier typed under one of two edit masks, a document type
' picked from a list and, for some installations, an observation. Form_Load loads both mask/format
' pairs into form fields, which the option buttons and the identifier box's focus handlers swap
' in. cmdPList opens the pick list with an hourglass cursor, and PL1_Change restores the cursor
' and copies the chosen code and description. OK closes the form, checking the date first when the
' checkbox is ticked.
Imports VB = Microsoft.VisualBasic
Friend Class fDtAltLot
	Inherits VBLibrary.VB6Form
    ''' <summary>
    ''' The Cgc pair comes from mask definition 4 and the CEI pair from definition 5; they stay
    ''' empty when Form_Load stops early.
    ''' </summary>
    Dim CgcFormat As String = ""
    Dim CgcMask As String = ""
    Dim CEIFormat As String = ""
    Dim CeiMask As String = ""

    Public opOpc As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)

    Private Sub cmdOK_Click() Handles cmdOK.Click
        If ckRegAltLot.Value = VBLibrary.VBRUN.CheckBoxConstants.vbChecked Then
            ' When the box is unchecked, the date is not validated and any text in txeData is
            ' accepted.
            If Not VBLibrary.VB6Methods.IsDate6(txeData.Text) Then
                Call CR77Lib.oErr.CR_Msg(22, 16, "Crítica")
                txeData.SetFocus()
                Exit Sub
            End If
        End If

        VBLibrary.VB6Methods.Unload6(Me)
    End Sub

    Private Sub cmdPList_Click() Handles cmdPList.Click
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        With PL1
            .DBClasse = HSIS.BDClasse
            SetaConexao(.DBConexao)
            .Indice = 0
            .Tipo = CRPLst80.crEnumTipoPickList.crTLisFix
            .Titulo = "Tipos de Motivo de Movimentação"
            .Sql = "TPMOTMOV"
            .Ativa()
        End With
    End Sub

    Private Sub Form_Load() Handles MyBase.Load
        setaHelpContextID(Me)
        Me.txeData.Text = S_ZenbeTra.P_colDtAltLot

        ' A nonzero result stops the load, so opOpc is left unselected and the compact layout
        ' below is never applied.
        If CR77Lib.oModObj.CR_fGetMascEdicao(4, "global", CgcMask, CgcFormat) > 0 Then Call CR77Lib.oErr.CR_Msg(30, 16, "Crítica") : Exit Sub
        If CR77Lib.oModObj.CR_fGetMascEdicao(5, "global", CeiMask, CEIFormat) > 0 Then Call CR77Lib.oErr.CR_Msg(31, 16, "Crítica") : Exit Sub
        opOpc(0).Value = True

        Me.Height = 3840
        Me.cmdOK.Top = 2640
        Me.Width = 3750
        Me.cmdOK.Left = 2280

        Me.Label1.Visible = False
        Me.txtObservacao.Visible = False
        Me.lblTipoDocumento.Caption = ""

        ' Only these two CustomID values get the taller form with the observation box and the
        ' document frame; any other value exits before fraDocumento is shown.
        Select Case HSIS.CustomID
            Case "CST0068", "CST0139"
                Me.Height = 10815
                Me.cmdOK.Top = 3960
                Me.Label1.Visible = True
                Me.txtObservacao.Visible = True
            Case Else
                Exit Sub
        End Select

        Me.fraDocumento.Visible = True
    End Sub

    Private Sub opOpc_Click(ByRef Index As Short)
        If Index = 0 Then
            txeCampo.Format = CgcFormat
        Else
            txeCampo.Format = CEIFormat
        End If
    End Sub

    Private Sub PL1_Change(ByVal Indice As Short, ByVal Status As Boolean) Handles PL1.Change
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        If Not Status Then
            Me.txTipoDocumento.Text = ""
            Me.lblTipoDocumento.Caption = ""
        Else
            Me.txTipoDocumento.Text = PL1.Retorno1
            Me.lblTipoDocumento.Caption = PL1.Retorno2
        End If
    End Sub

    ''' <summary>
    ''' While editing, the raw mask is shown and the display format is cleared; only opOpc_Click
    ''' sets a format again.
    ''' </summary>
    Private Sub txeCampo_GotFocus() Handles txeCampo.GotFocus
        If opOpc(0).Value = True Then
            txeCampo.Mask = CgcMask
        Else
            txeCampo.Mask = CeiMask
        End If
        txeCampo.Format = ""
    End Sub

    Private Sub txeCampo_LostFocus() Handles txeCampo.LostFocus
        ' An empty value drops the mask so the box shows blank instead of mask placeholders.
        If CR77Lib.oModObj.GetTextBoxValue(txeCampo) = "" Then
            txeCampo.Mask = ""
            txeCampo.Text = ""
        End If
    End Sub

    Private Sub txeData_GotFocus() Handles txeData.GotFocus
        txeData.Mask = "##/##/####"
    End Sub
End Class
