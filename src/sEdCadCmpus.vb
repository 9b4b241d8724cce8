' Edits one user-defined field value, keyed by S_ZenbeTra's P_CodPreCad, P_colNroSeql and
' sCodLote. On load, oCmpUsuAdm.BuscaValorCmpUsr decides between edit and insert mode and copies
' any stored value into S_ZenbeTra. P_colTipoCampo then picks the visible input: 1 is text, 3 is
' date, and any other value is integer or decimal, depending on P_colDecimais. Edits made after
' loading enable the save button. Saving validates the input, copies it through S_ZenbeTra into
' oCmpUsuAdm and calls SalvaValorCmpUsr before closing. Closing with the save button enabled asks
' whether to save first.
Imports VB6 = VBLibrary
Imports ADODB

Partial Friend Class sEdCadCmpus
    Inherits VB6.VB6Form

    ''' <summary>
    ''' Set to -1 (True) while Form_Load fills the controls, so the Change handlers ignore those
    ''' programmatic edits. It is reset only when loading succeeds.
    ''' </summary>
    Private lfLoading As Short
    ''' <summary>
    ''' Gates txeData_Change. It is cleared on GotFocus after the mask is set and raised again on
    ''' LostFocus, so only edits made while the date box has focus enable saving.
    ''' </summary>
    Private lfLoadMask As Short
    Private oEstCUs As New o76EstrutExtCadastro
    ''' <summary>
    ''' Carries key and value properties both ways for the lookup, save and delete calls.
    ''' </summary>
    Private oCmpUsuAdm As New oCmpUsuAdm

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        InitializeComponents()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub InitializeComponents()
        MyBase.ObjectIsInitializing = True
        InitializeComponent()
        optTipo = New VB6.VB6ControlArray(Of VB6.VB6OptionButton)(New VB6.VB6OptionButton() {optTipo_003, optTipo_002, optTipo_001, optTipo_000})
        MyBase.ObjectIsInitializing = False
    End Sub

    ''' <summary>
    ''' The three key properties must be set before Exclui. After deleting, the form closes through
    ''' cmdOK_Click.
    ''' </summary>
    Private Sub cmdExc_Click() Handles cmdExc.Click
        'Inicio Rotina de Exclusão
        With oCmpUsuAdm
            .CodPreCad = S_ZenbeTra.P_CodPreCad
            .CodLote = S_ZenbeTra.sCodLote
            .UsuNroSeql = S_ZenbeTra.P_colNroSeql
            .Exclui(0)
        End With
        'Fim Rotina de Exclusão

        cmdOK_Click()

    End Sub

    Private Sub cmdOK_Click() Handles cmdOK.Click

        ' Unloading raises Form_QueryUnload, which may prompt to save if cmdSalva is still
        ' enabled.
        VB6.VB6Methods.Unload6(Me)

    End Sub


    Private Sub cmdSalva_Click() Handles cmdSalva.Click

        On Error GoTo L1

        Dim lRetorno As Short
        Dim lFuncRetorno As Short

        ' Each type check stops on invalid input: it shows a message, focuses the field and does
        ' not save.
        If S_ZenbeTra.P_colTipoCampo = 1 Then
            If VB6.VB6Methods.Len6(txCadeia.Text) = 0 Then
                lFuncRetorno = oErr.CR_Msg(24, vbCritical, "Crítica")
                txCadeia.SetFocus()
                Exit Sub
            Else
                S_ZenbeTra.P_colString = txCadeia.Text
            End If
        End If

        If S_ZenbeTra.P_colTipoCampo = 3 Then
            If Not VB6.VB6Methods.IsDate6(txeData.Text) Then
                lFuncRetorno = oErr.CR_Msg(22, vbCritical, "Crítica")
                txeData.SetFocus()
                Exit Sub
            Else
                S_ZenbeTra.P_colData = txeData.Text
            End If
        End If

        If S_ZenbeTra.P_colTipoCampo = 2 Then
            ' Which option is set was fixed in Form_Load by P_colDecimais, so only one of these
            ' branches applies.
            If optTipo(2).Value Then
                If Not VB6.VB6Methods.IsNumeric6(txInteiro.Text) Then
                    lFuncRetorno = oErr.CR_Msg(24, vbCritical, "Crítica")
                    txInteiro.SetFocus()
                    Exit Sub
                Else
                    ' Fix truncates toward zero, so "12.9" becomes 12 and "-3.7" becomes -3. The
                    ' box is rewritten with the stored integer.
                    S_ZenbeTra.P_colValorInt = CInt(Fix(CObj(txInteiro.Text)))
                    txInteiro.Text = CStr(S_ZenbeTra.P_colValorInt)
                End If
            ElseIf optTipo(3).Value Then
                If Not VB6.VB6Methods.IsNumeric6(txNumero.Text) Then
                    lFuncRetorno = oErr.CR_Msg(24, vbCritical, "Crítica")
                    txNumero.SetFocus()
                    Exit Sub
                Else
                    S_ZenbeTra.P_colValorDbl = oLib.CR_fTrunca(VB6.VB6SpecialMethods.ByVal6(Of String)(txNumero.Text), S_ZenbeTra.P_colDecimais)
                    ' The decimal count builds the mask. For example, 2 decimals gives
                    ' String6(2,"0") = "00", so the mask is "#,##0.00", the same one Form_Load
                    ' uses.
                    txNumero.Text = VB6.VB6Methods.Format6(S_ZenbeTra.P_colValorDbl, "#,##0." & VB6.VB6Methods.String6(S_ZenbeTra.P_colDecimais, "0"), 0, 0)
                End If
            End If
        End If

        MousePointer = VB6.VBRUN.MousePointerConstants.vbHourglass

        'Início Rotina Alteração
        With oCmpUsuAdm
            ' All four value properties are sent whatever the type. The unused ones carry whatever
            ' S_ZenbeTra holds, which insert mode cleared.
            .UsuDecimais = S_ZenbeTra.P_colDecimais
            .UsuTipoCampo = S_ZenbeTra.P_colTipoCampo

            .VcuString = S_ZenbeTra.P_colString
            .VcuData = S_ZenbeTra.P_colData
            .VcuValorInt = S_ZenbeTra.P_colValorInt
            .VcuValorDbl = S_ZenbeTra.P_colValorDbl

            .SalvaValorCmpUsr( _
                    S_ZenbeTra.P_CodPreCad, _
                    S_ZenbeTra.P_colNroSeql, _
                    S_ZenbeTra.sCodLote)

            ' When Retorno is set, the save button stays enabled and the form stays open; only the
            ' mouse pointer is restored.
            If .Retorno Then GoTo L0

        End With
        'Fim Rotina Alteração

        cmdSalva.Enabled = False

        ' Save is disabled just before this, so the QueryUnload prompt does not fire again for the
        ' values just written.
        cmdOK_Click()

L0:     MousePointer = VB6.VBRUN.MousePointerConstants.vbDefault

        Exit Sub

' A return of 4 retries the failing statement. Any other return resumes at L0 to restore the
' pointer.
L1:     lRetorno = oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Atualização")
        If lRetorno = 4 Then Resume
        Resume L0

    End Sub


    Private Sub Form_Load() Handles MyBase.Load

        Call setaHelpContextID(Me)
        Icon = FMDI.Icon
        Call CR_s76CenterForm(Me)

        ' Both flags are set before any control is filled, so loading does not enable saving.
        lfLoading = -1
        lfLoadMask = -1

        lblDec.Caption = ""

        txNroParam.Enabled = False
        txNroParam.Text = CStr(S_ZenbeTra.P_colNroSeql)
        txDenom.Enabled = False
        txDenom.Text = S_ZenbeTra.P_colNomeParam


        ' From here on, any error is reported and the form is unloaded.
        On Error GoTo L0

        With oCmpUsuAdm
            ' The connection and database type must be set before the lookup.
            Call SetaConexao(.BD)
            .TipoBanco = HSIS.BDClasse
            ' A found record gives edit mode (0). Otherwise insert mode (1) resets all four
            ' values.
            If .BuscaValorCmpUsr(S_ZenbeTra.P_CodPreCad, S_ZenbeTra.P_colNroSeql, S_ZenbeTra.sCodLote) Then
                S_ZenbeTra.P_ModoOperacao = 0
                stBar.Panels(1).Text = "Edição"
                If S_ZenbeTra.P_colTipoCampo = 1 Then
                    S_ZenbeTra.P_colString = .VcuString
                ElseIf S_ZenbeTra.P_colTipoCampo = 3 Then
                    S_ZenbeTra.P_colData = .VcuData
                Else
                    ' Numbers are kept in P_colValorInt when there are no decimals and in
                    ' P_colValorDbl otherwise, matching the box shown below.
                    If S_ZenbeTra.P_colDecimais = 0 Then
                        S_ZenbeTra.P_colValorInt = .VcuValorInt
                    Else
                        S_ZenbeTra.P_colValorDbl = .VcuValorDbl
                    End If
                End If
            Else
                S_ZenbeTra.P_ModoOperacao = 1
                stBar.Panels(1).Text = "Inclusão"
                S_ZenbeTra.P_colString = ""
                S_ZenbeTra.P_colData = ""
                S_ZenbeTra.P_colValorInt = 0
                S_ZenbeTra.P_colValorDbl = 0
            End If
        End With

        If S_ZenbeTra.P_colTipoCampo = 1 Then
            optTipo(1).Value = True
            txCadeia.Visible = True
            txCadeia.Text = S_ZenbeTra.P_colString
            ' The text length is limited to P_colTamCampo.
            txCadeia.MaxLength = S_ZenbeTra.P_colTamCampo
            txeData.Visible = False
            txInteiro.Visible = False
            txNumero.Visible = False
        ElseIf S_ZenbeTra.P_colTipoCampo = 3 Then
            optTipo(0).Value = True
            txeData.Visible = True
            txeData.Text = CStr(S_ZenbeTra.P_colData)
            txCadeia.Visible = False
            txInteiro.Visible = False
            txNumero.Visible = False
        Else
            If S_ZenbeTra.P_colDecimais = 0 Then
                optTipo(2).Value = True
                txInteiro.Visible = True
                txInteiro.Text = CStr(S_ZenbeTra.P_colValorInt)
                txeData.Visible = False
                txCadeia.Visible = False
                txNumero.Visible = False
            Else
                optTipo(3).Value = True
                lblDec.Caption = CStr(S_ZenbeTra.P_colDecimais) & " decimais"
                txNumero.Visible = True
                txNumero.Text = VB6.VB6Methods.Format6(S_ZenbeTra.P_colValorDbl, "#,##0." & VB6.VB6Methods.String6(S_ZenbeTra.P_colDecimais, "0"), 0, 0)
                txeData.Visible = False
                txInteiro.Visible = False
                txCadeia.Visible = False
            End If
        End If

        ' Reached only when loading succeeds; on an error, lfLoading stays set but the form is
        ' unloaded.
        lfLoading = False

        Exit Sub

L0:     Call oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Carga dos Dados")
        VB6.VB6Methods.Unload6(Me)


    End Sub


    ''' <summary>
    ''' On a Yes answer, the unload is cancelled and the save runs. A successful save closes the
    ''' form itself with the button disabled. Any other answer lets the form close without saving.
    ''' </summary>
    Private Sub Form_QueryUnload(ByRef Cancel As Short, ByRef UnloadMode As Short) Handles MyBase.QueryUnload

        If cmdSalva.Enabled Then
            If oErr.CR_Msg(1, 36, "Aviso") = vbYes Then
                Cancel = True
                cmdSalva_Click()
            End If
        End If

    End Sub

    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload

        On Error Resume Next


    End Sub


    Private Sub txCadeia_Change() Handles txCadeia.Change
        If Not lfLoading Then
            cmdSalva.Enabled = True
        End If
    End Sub


    Private Sub txeData_Change() Handles txeData.Change
        If Not lfLoadMask Then
            cmdSalva.Enabled = True
        End If
    End Sub


    Private Sub txeData_GotFocus() Handles txeData.GotFocus

        With txeData
            ' The mask is applied while lfLoadMask is still set, so any Change raised here does
            ' not enable saving.
            .Mask = "##/##/####"
        End With

        lfLoadMask = False

    End Sub


    Private Sub txeData_LostFocus() Handles txeData.LostFocus

        lfLoadMask = True

    End Sub


    Private Sub txInteiro_Change() Handles txInteiro.Change
        If Not lfLoading Then
            cmdSalva.Enabled = True
        End If
    End Sub


    Private Sub txNumero_Change() Handles txNumero.Change
        If Not lfLoading Then
            cmdSalva.Enabled = True
        End If
    End Sub

End Class
