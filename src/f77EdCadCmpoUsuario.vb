''' <summary>
''' Edits the single stored value of one user-defined field, keyed by S_ZenbeTra.P_CodPreCad,
''' P_colNroSeql and sCodLote. Form_Load asks oCmpUsuAdm for a stored value to choose edit or
''' include mode, then shows only the entry box that matches P_colTipoCampo: 1 is text, 3 is a date,
''' and any other value is numeric, where P_colDecimais of zero means integer. Toolbar clicks go to
''' sSalva, which validates, copies the value into S_ZenbeTra and oCmpUsuAdm and calls
''' SalvaValorCmpUsr, or to Exclui for deletion. The Change handlers mark the save button, and
''' QueryUnload reads that button to offer saving before the form closes.
''' </summary>
Friend Class f77EdCadCmpoUsuario
    ''' <summary>
    ''' Set while Form_Load fills the boxes, so that Change events raised by assigning Text do not
    ''' mark the save button; it is cleared only when loading succeeds.
    ''' </summary>
    Dim lfLoading As Short
    ''' <summary>
    ''' True except while txeData has focus, so only changes made while the user is in the date box
    ''' count as edits.
    ''' </summary>
    Dim lfLoadMask As Short
    ''' <summary>
    ''' Set only after SalvaValorCmpUsr returns zero; the SALVA click reads it to decide whether to
    ''' close the form.
    ''' </summary>
    Dim lfSalvou As Boolean

    Dim oEstCUs As New o76EstrutExtCadastro
    Dim oCmpUsuAdm As New oCmpUsuAdm

    Public optTipo As VBLibrary.VB6ControlArray(Of VBLibrary.VB6OptionButton)

    ''' <summary>
    ''' Each failed check shows a message, focuses the offending box and exits with lfSalvou False,
    ''' so the form stays open; for numeric fields optTipo(2) or optTipo(3), chosen in Form_Load,
    ''' picks which box is read.
    ''' </summary>
    Private Sub sSalva()
        Dim iRet As Short

        lfSalvou = False
        On Error GoTo Trata_Erro

        If S_ZenbeTra.P_colTipoCampo = 1 Then
            If VBLibrary.VB6Methods.Len6(txCadeia.Text) = 0 Then
                iRet = CR77Lib.oErr.CR_Msg(24, 16, "Crítica")
                txCadeia.SetFocus()
                Exit Sub
            End If
            S_ZenbeTra.P_colString = txCadeia.Text
        End If

        If S_ZenbeTra.P_colTipoCampo = 3 Then
            If Not VBLibrary.VB6Methods.IsDate6(txeData.Text) Then
                iRet = CR77Lib.oErr.CR_Msg(22, 16, "Crítica")
                txeData.SetFocus()
                Exit Sub
            End If
            S_ZenbeTra.P_colData = txeData.Text
        End If

        If S_ZenbeTra.P_colTipoCampo = 2 Then
            If optTipo(2).Value Then
                If Not VBLibrary.VB6Methods.IsNumeric6(txInteiro.Text) Then
                    iRet = CR77Lib.oErr.CR_Msg(24, 16, "Crítica")
                    txInteiro.SetFocus()
                    Exit Sub
                End If
                ' Fix truncates toward zero, so "12.9" stores 12 and "-3.7" stores -3, and the box
                ' is rewritten to show exactly what was stored.
                S_ZenbeTra.P_colValorInt = CInt(Fix(txInteiro.Text))
                txInteiro.Text = CStr(S_ZenbeTra.P_colValorInt)
            Else
                If optTipo(3).Value Then
                    If Not VBLibrary.VB6Methods.IsNumeric6(txNumero.Text) Then
                        iRet = CR77Lib.oErr.CR_Msg(24, 16, "Crítica")
                        txNumero.SetFocus()
                        Exit Sub
                    End If
                    ' The value is truncated to P_colDecimais places, and the pattern repeats "0"
                    ' that many times; with 2 decimals it is "#,##0.00", so 1234.567 becomes
                    ' 1234.56 and is shown with two places.
                    S_ZenbeTra.P_colValorDbl = CR77Lib.oLib.CR_fTrunca((txNumero.Text), S_ZenbeTra.P_colDecimais)
                    txNumero.Text = VBLibrary.VB6Methods.Format6(S_ZenbeTra.P_colValorDbl, "#,##0." & VBLibrary.VB6Methods.String6(S_ZenbeTra.P_colDecimais, "0"), 0, 0)
                End If
            End If
        End If

        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

        ' All four values are sent whatever the type, so the ones that do not apply carry whatever
        ' Form_Load loaded or reset.
        With Me.oCmpUsuAdm
            .UsuDecimais = S_ZenbeTra.P_colDecimais
            .UsuTipoCampo = S_ZenbeTra.P_colTipoCampo

            .VcuString = S_ZenbeTra.P_colString
            .VcuData = S_ZenbeTra.P_colData
            .VcuValorInt = S_ZenbeTra.P_colValorInt
            .VcuValorDbl = S_ZenbeTra.P_colValorDbl


            .SalvaValorCmpUsr(S_ZenbeTra.P_CodPreCad, S_ZenbeTra.P_colNroSeql, S_ZenbeTra.sCodLote)
            ' A nonzero Retorno skips the button change and leaves lfSalvou False, so SALVA keeps
            ' the form open.
            If .Retorno <> 0 Then
                GoTo exits
            End If

        End With

        ' setar modo para alteração
        CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.CRTB_SALVAR, CRToolBar80.crEnumTBBotaoStatus.CRTB_BOTAOLIGADO)
        ' Reached only when the save returned zero.
        lfSalvou = True

exits:
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub

Trata_Erro:
        ' A result of 4 retries the failing statement with Resume; any other result goes to exits,
        ' which restores the pointer with lfSalvou still False.
        iRet = CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Atualização")
        If iRet = 4 Then
            Resume
        End If
        Resume exits
    End Sub

    ''' <summary>
    ''' EXCLUI copies the key fields onto oCmpUsuAdm, calls Exclui(0) and then unloads the form,
    ''' while SALVA unloads only when sSalva set lfSalvou; errors are shown and end at exits.
    ''' </summary>
    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
        On Error GoTo TRATA_ERRO


        Select Case Button.Key
            Case "SAI"
                VBLibrary.VB6Methods.Unload6(Me)
            Case "INCLUI", "EDITA"
                GoTo exits
            Case "EXCLUI"
                With Me.oCmpUsuAdm
                    .CodPreCad = S_ZenbeTra.P_CodPreCad
                    .CodLote = S_ZenbeTra.sCodLote
                    .UsuNroSeql = S_ZenbeTra.P_colNroSeql

                    .Exclui(0)
                End With

                VBLibrary.VB6Methods.Unload6(Me)
            Case "SALVA"
                sSalva()
                If lfSalvou Then
                    VBLibrary.VB6Methods.Unload6(Me)
                End If
            Case "CANCELA"
                VBLibrary.VB6Methods.Unload6(Me)
            Case Else
                GoTo exits

        End Select
        Exit Sub

exits:
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub
TRATA_ERRO:
        Dim iRet As Short
        iRet = CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)
        Resume exits
    End Sub

    Private Sub Form_Load() Handles MyBase.Load
        Call CR77Lib.setaHelpContextID(Me)
        Me.Icon = CR77LibView.FMDI.Icon
        Call CR77LibView.CR_s76CenterForm(Me)
        CRTBAR1.CR_MostraTitulo(CR77LibLogin.HSIS.MostraTituloTBar)
        CRTBAR1.CR_SetBarra("0000000")
        ' Both flags are raised before any box is filled, so the Text assignments below do not
        ' mark the save button.
        lfLoading = True
        lfLoadMask = True

        lblDec.Caption = ""
        txNroParam.Enabled = False
        ' The key fields are shown read-only.
        txNroParam.Text = CStr(S_ZenbeTra.P_colNroSeql)
        txDenom.Enabled = False
        txDenom.Text = S_ZenbeTra.P_colNomeParam

        On Error GoTo TrataErro
        With Me.oCmpUsuAdm
            ' The connection and database class must be set on oCmpUsuAdm before BuscaValorCmpUsr
            ' runs.
            Call CR77LibLogin.SetaConexao(.BD)
            .TipoBanco = CR77LibLogin.HSIS.BDClasse
            ' A stored value means edit mode. Otherwise it is include mode, and all four values
            ' are reset so nothing left in S_ZenbeTra from an earlier field shows.
            If .BuscaValorCmpUsr(S_ZenbeTra.P_CodPreCad, S_ZenbeTra.P_colNroSeql, S_ZenbeTra.sCodLote) Then
                CRTBAR1.CR_SetBarra("0012100")
                S_ZenbeTra.P_ModoOperacao = 0        ' edição
                stBar.Panels(1).Text = "Edição"
                If S_ZenbeTra.P_colTipoCampo = 1 Then
                    S_ZenbeTra.P_colString = .VcuString
                Else
                    If S_ZenbeTra.P_colTipoCampo = 3 Then
                        S_ZenbeTra.P_colData = .VcuData
                    Else
                        If S_ZenbeTra.P_colDecimais = 0 Then
                            S_ZenbeTra.P_colValorInt = .VcuValorInt
                        Else
                            S_ZenbeTra.P_colValorDbl = .VcuValorDbl
                        End If
                    End If
                End If
            Else
                CRTBAR1.CR_SetBarra("0001100")
                S_ZenbeTra.P_ModoOperacao = 1        ' inclusão
                stBar.Panels(1).Text = "Inclusão"
                S_ZenbeTra.P_colString = ""
                S_ZenbeTra.P_colData = ""
                S_ZenbeTra.P_colValorInt = 0
                S_ZenbeTra.P_colValorDbl = 0
            End If
        End With

        ' carrega os dados
        If S_ZenbeTra.P_colTipoCampo = 1 Then
            ' Index 1 is text, 0 is date, 2 is integer and 3 is decimal; sSalva reads indexes 2
            ' and 3 to choose which numeric box to validate.
            optTipo(1).Value = True
            txCadeia.Visible = True
            txCadeia.Text = S_ZenbeTra.P_colString
            ' P_colTamCampo caps how many characters the user can type.
            txCadeia.MaxLength = S_ZenbeTra.P_colTamCampo
            txeData.Visible = False
            txInteiro.Visible = False
            txNumero.Visible = False
        Else
            If S_ZenbeTra.P_colTipoCampo = 3 Then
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
                    ' For example, P_colDecimais of 2 shows "2 decimais".
                    lblDec.Caption = CStr(S_ZenbeTra.P_colDecimais) & " decimais"
                    txNumero.Visible = True
                    ' Same pattern as in sSalva, so a loaded value is shown with exactly
                    ' P_colDecimais places.
                    txNumero.Text = VBLibrary.VB6Methods.Format6(S_ZenbeTra.P_colValorDbl, "#,##0." & VBLibrary.VB6Methods.String6(S_ZenbeTra.P_colDecimais, "0"), 0, 0)
                    txeData.Visible = False
                    txInteiro.Visible = False
                    txCadeia.Visible = False
                End If
            End If
        End If

        lfLoading = False
        Exit Sub
' Any failure while loading is reported and then closes the form.
TrataErro:
        Call CR77Lib.oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Carga dos Dados")
        VBLibrary.VB6Methods.Unload6(Me)
        Exit Sub

    End Sub
    ''' <summary>
    ''' If the save button is active, the user is asked; a result of 6 cancels the close and clicks
    ''' save through the toolbar, which runs sSalva and unloads the form only if the save succeeded.
    ''' </summary>
    Private Sub Form_QueryUnload(ByRef Cancel As Short, ByRef UnloadMode As Short) Handles MyBase.QueryUnload
        Dim iRet As Short

        If CRTBAR1.CR_BotaoAtivo(CRToolBar80.crEnumTBBotoes.CRTB_SALVAR) Then
            iRet = CR77Lib.oErr.CR_Msg(1, 36, "Aviso")
            If iRet = 6 Then
                Cancel = True
                CRTBAR1.CR_ClicaBotao(CRToolBar80.crEnumTBBotoes.CRTB_SALVAR)
            End If
        End If
    End Sub

    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload
        On Error Resume Next
        ' Any error from clearing the My.Forms.sEdCadCmpus instance is ignored by On Error Resume
        ' Next.
        My.Forms.sEdCadCmpus = Nothing
    End Sub

    ''' <summary>
    ''' After loading, any edit marks the save button, which QueryUnload later checks.
    ''' </summary>
    Private Sub txCadeia_Change() Handles txCadeia.Change
        If Not lfLoading Then
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.CRTB_SALVAR, CRToolBar80.crEnumTBBotaoStatus.CRTB_BOTAOSEMLUZ)
        End If
    End Sub

    ''' <summary>
    ''' The mask is applied in GotFocus before lfLoadMask is cleared, so a Change raised by setting
    ''' it is ignored.
    ''' </summary>
    Private Sub txeData_Change() Handles txeData.Change
        If Not lfLoadMask Then
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.CRTB_SALVAR, CRToolBar80.crEnumTBBotaoStatus.CRTB_BOTAOSEMLUZ)
        End If
    End Sub

    Private Sub txeData_GotFocus() Handles txeData.GotFocus
        txeData.Mask = "##/##/####"
        lfLoadMask = False
    End Sub


    Private Sub txeData_LostFocus() Handles txeData.LostFocus
        lfLoadMask = True
    End Sub
    Private Sub txInteiro_Change() Handles txInteiro.Change
        If Not lfLoading Then
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.CRTB_SALVAR, CRToolBar80.crEnumTBBotaoStatus.CRTB_BOTAOSEMLUZ)
        End If
    End Sub
    Private Sub txNumero_Change() Handles txNumero.Change
        If Not lfLoading Then
            CRTBAR1.CR_SetBotao(CRToolBar80.crEnumTBBotoes.CRTB_SALVAR, CRToolBar80.crEnumTBBotaoStatus.CRTB_BOTAOSEMLUZ)
        End If
    End Sub


End Class
