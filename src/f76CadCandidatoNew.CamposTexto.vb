' Event handlers for the text fields of the f76CadCandidatoNew form, keeping the toolbar, a few
' labels and numeric formats in step with what the user types. Nearly every Change handler enables
' the CR_TBSALVARINCLUIR and CR_TBSALVAREDITAR toolbar buttons, but only while lfLoading is False.
' Date fields share one pattern: F2 replaces the text with the result of
' CR77Lib.oCalend.CR_GetData, Enter fills a companion label from CR_f76GetDiaSemana, and emptying
' the field clears that label. Money and score fields swallow Enter, turn '.' into ',' and are
' reformatted as "#,##0.00" when they lose focus.
Imports CR77Lib.oFncPesq
Imports CR77Lib.oModObj
Imports CR77Lib.oBiblioteca
Imports CR77Lib.oCriacao
Imports CR77Lib.oFake
Imports CR77Lib.oCalend

Imports CRLib80.CRBiblioteca
Imports VBLibrary

Partial Friend Class f76CadCandidatoNew
	Inherits VBLibrary.VB6Form

    ''' <summary>
    ''' Change handler for txeDataEntrFuncArea, the template that most date-field Change handlers
    ''' below repeat with only the control and label names swapped.
    ''' </summary>
    Private Sub txeDataEntrFuncArea_Change() Handles txeDataEntrFuncArea.Change

        ' While lfLoading is True the toolbar is left as it is and the label is not cleared, so
        ' values filled in by code do not enable the save buttons the way a user edit does.
        If Not lfLoading Then
            ' Both the include-save and edit-save buttons are enabled together, so whichever save
            ' mode the form is in has its button ready after any edit.
            CRTBAR1.CR_SetBotao(CR_TBSALVARINCLUIR, CR_TBENABLED)
            CRTBAR1.CR_SetBotao(CR_TBSALVAREDITAR, CR_TBENABLED)
            ' An emptied field blanks the label, so text set earlier by the KeyPress handler does
            ' not stay beside a date that is no longer there.
            If CR77Lib.oModObj.GetTextBoxValue((txeDataEntrFuncArea)) = "" Then
                lblDataEntrFuncArea.Caption = ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' On F2 the field's text is replaced by whatever CR_GetData returns, seeded with the current
    ''' date when that date is valid.
    ''' </summary>
    Private Sub txeDataEntrFuncArea_KeyDown(ByRef KeyCode As Short, ByRef Shift As Short) Handles txeDataEntrFuncArea.KeyDown
        ' Declared As Object because it holds either the formatted date text or an empty string
        ' before being passed to CR_GetData.
        Dim lsData As Object
        If KeyCode = Keys.F2 Then
            ' The check uses FormattedText, so an incomplete entry fails IsDate6 and CR_GetData
            ' receives "" instead of a partial date.
            If Not VB6Methods.IsDate6(txeDataEntrFuncArea.FormattedText) Then
                lsData = ""
            Else
                lsData = txeDataEntrFuncArea.FormattedText
            End If
            ' Assigning Text raises the Change event, which, when lfLoading is False, enables the
            ' save buttons like a typed edit.
            txeDataEntrFuncArea.Text = CR77Lib.oCalend.CR_GetData(lsData)
        End If
    End Sub

    ''' <summary>
    ''' Enter (KeyAscii 13) is the only key that updates the label; other keys pass through
    ''' untouched and the label stays as it was until Enter is pressed again.
    ''' </summary>
    Private Sub txeDataEntrFuncArea_KeyPress(ByRef KeyAscii As Short) Handles txeDataEntrFuncArea.KeyPress
        If KeyAscii = 13 Then
            ' An invalid or partly typed date leaves the label as it is instead of writing a
            ' result for it.
            If VB6Methods.IsDate6(txeDataEntrFuncArea.FormattedText) Then
                ' CR77Lib.P_EmpHorar and the literal 0 are passed the same way in every date
                ' field's KeyPress handler in this form.
                lblDataEntrFuncArea.Caption = CR77Lib.oModObj.CR_f76GetDiaSemana(CR77Lib.P_EmpHorar, txeDataEntrFuncArea.FormattedText, 0)
            End If
        End If

    End Sub 'txeDataEntrFuncArea_KeyPress

    ''' <summary>
    ''' Same Change pattern as txeDataEntrFuncArea, clearing lblDataLibCracha when the field is
    ''' emptied.
    ''' </summary>
    Private Sub txeDataLibCracha_Change() Handles txeDataLibCracha.Change

        If Not lfLoading Then
            CRTBAR1.CR_SetBotao(CR_TBSALVARINCLUIR, CR_TBENABLED)
            CRTBAR1.CR_SetBotao(CR_TBSALVAREDITAR, CR_TBENABLED)
            If CR77Lib.oModObj.GetTextBoxValue((txeDataLibCracha)) = "" Then
                lblDataLibCracha.Caption = ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' F2 handling identical to the other date fields, applied to txeDataLibCracha.
    ''' </summary>
    Private Sub txeDataLibCracha_KeyDown(ByRef KeyCode As Short, ByRef Shift As Short) Handles txeDataLibCracha.KeyDown
        Dim lsData As Object
        If KeyCode = Keys.F2 Then
            If Not VB6Methods.IsDate6(txeDataLibCracha.FormattedText) Then
                lsData = ""
            Else
                lsData = txeDataLibCracha.FormattedText
            End If
            txeDataLibCracha.Text = CR77Lib.oCalend.CR_GetData(lsData)
        End If
    End Sub

    ''' <summary>
    ''' Enter writes the CR_f76GetDiaSemana result for a valid date into lblDataLibCracha.
    ''' </summary>
    Private Sub txeDataLibCracha_KeyPress(ByRef KeyAscii As Short) Handles txeDataLibCracha.KeyPress
        If KeyAscii = 13 Then
            If VB6Methods.IsDate6(txeDataLibCracha.FormattedText) Then
                lblDataLibCracha.Caption = CR77Lib.oModObj.CR_f76GetDiaSemana(CR77Lib.P_EmpHorar, txeDataLibCracha.FormattedText, 0)
            End If
        End If

    End Sub 'txeDataLibCracha_KeyPress

    ''' <summary>
    ''' Same Change pattern, paired with lblDataProtIF.
    ''' </summary>
    Private Sub txeDataProtIF_Change() Handles txeDataProtIF.Change

        If Not lfLoading Then
            CRTBAR1.CR_SetBotao(CR_TBSALVARINCLUIR, CR_TBENABLED)
            CRTBAR1.CR_SetBotao(CR_TBSALVAREDITAR, CR_TBENABLED)
            If CR77Lib.oModObj.GetTextBoxValue((txeDataProtIF)) = "" Then
                lblDataProtIF.Caption = ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' F2 handling for txeDataProtIF, seeding CR_GetData with "" when the current text is not a
    ''' valid date.
    ''' </summary>
    Private Sub txeDataProtIF_KeyDown(ByRef KeyCode As Short, ByRef Shift As Short) Handles txeDataProtIF.KeyDown
        Dim lsData As Object
        If KeyCode = Keys.F2 Then
            If Not VB6Methods.IsDate6(txeDataProtIF.FormattedText) Then
                lsData = ""
            Else
                lsData = txeDataProtIF.FormattedText
            End If
            txeDataProtIF.Text = CR77Lib.oCalend.CR_GetData(lsData)
        End If
    End Sub

    ''' <summary>
    ''' Enter fills lblDataProtIF only when the formatted text is a valid date.
    ''' </summary>
    Private Sub txeDataProtIF_KeyPress(ByRef KeyAscii As Short) Handles txeDataProtIF.KeyPress
        If KeyAscii = 13 Then
            If VB6Methods.IsDate6(txeDataProtIF.FormattedText) Then
                lblDataProtIF.Caption = CR77Lib.oModObj.CR_f76GetDiaSemana(CR77Lib.P_EmpHorar, txeDataProtIF.FormattedText, 0)
            End If
        End If

    End Sub 'txeDataProtIF_KeyPress

    ''' <summary>
    ''' Same Change pattern, paired with lblDataRecASO.
    ''' </summary>
    Private Sub txeDataRecASO_Change() Handles txeDataRecASO.Change

        If Not lfLoading Then
            CRTBAR1.CR_SetBotao(CR_TBSALVARINCLUIR, CR_TBENABLED)
            CRTBAR1.CR_SetBotao(CR_TBSALVAREDITAR, CR_TBENABLED)
            If CR77Lib.oModObj.GetTextBoxValue((txeDataRecASO)) = "" Then
                lblDataRecASO.Caption = ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' F2 handling for txeDataRecASO.
    ''' </summary>
    Private Sub txeDataRecASO_KeyDown(ByRef KeyCode As Short, ByRef Shift As Short) Handles txeDataRecASO.KeyDown
        Dim lsData As Object
        If KeyCode = Keys.F2 Then
            If Not VB6Methods.IsDate6(txeDataRecASO.FormattedText) Then
                lsData = ""
            Else
                lsData = txeDataRecASO.FormattedText
            End If
            txeDataRecASO.Text = CR77Lib.oCalend.CR_GetData(lsData)
        End If
    End Sub

    ''' <summary>
    ''' Enter fills lblDataRecASO for a valid date.
    ''' </summary>
    Private Sub txeDataRecASO_KeyPress(ByRef KeyAscii As Short) Handles txeDataRecASO.KeyPress
        If KeyAscii = 13 Then
            If VB6Methods.IsDate6(txeDataRecASO.FormattedText) Then
                lblDataRecASO.Caption = CR77Lib.oModObj.CR_f76GetDiaSemana(CR77Lib.P_EmpHorar, txeDataRecASO.FormattedText, 0)
            End If
        End If

    End Sub 'txeDataRecASO_KeyPress

    ''' <summary>
    ''' Same Change pattern, paired with lblDataRecASOArea.
    ''' </summary>
    Private Sub txeDataRecASOArea_Change() Handles txeDataRecASOArea.Change

        If Not lfLoading Then
            CRTBAR1.CR_SetBotao(CR_TBSALVARINCLUIR, CR_TBENABLED)
            CRTBAR1.CR_SetBotao(CR_TBSALVAREDITAR, CR_TBENABLED)
            If CR77Lib.oModObj.GetTextBoxValue((txeDataRecASOArea)) = "" Then
                lblDataRecASOArea.Caption = ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' F2 handling for txeDataRecASOArea.
    ''' </summary>
    Private Sub txeDataRecASOArea_KeyDown(ByRef KeyCode As Short, ByRef Shift As Short) Handles txeDataRecASOArea.KeyDown
        Dim lsData As Object
        If KeyCode = Keys.F2 Then
            If Not VB6Methods.IsDate6(txeDataRecASOArea.FormattedText) Then
                lsData = ""
            Else
                lsData = txeDataRecASOArea.FormattedText
            End If
            txeDataRecASOArea.Text = CR77Lib.oCalend.CR_GetData(lsData)
        End If
    End Sub

    ''' <summary>
    ''' Enter fills lblDataRecASOArea for a valid date.
    ''' </summary>
    Private Sub txeDataRecASOArea_KeyPress(ByRef KeyAscii As Short) Handles txeDataRecASOArea.KeyPress
        If KeyAscii = 13 Then
            If VB6Methods.IsDate6(txeDataRecASOArea.FormattedText) Then
                lblDataRecASOArea.Caption = CR77Lib.oModObj.CR_f76GetDiaSemana(CR77Lib.P_EmpHorar, txeDataRecASOArea.FormattedText, 0)
            End If
        End If

    End Sub 'txeDataRecASOArea_KeyPress

    ''' <summary>
    ''' Unlike the other date fields, this one has no label; instead a change can copy the date into
    ''' txeDataAltSit.
    ''' </summary>
    Private Sub txeDataRecrutamento_Change() Handles txeDataRecrutamento.Change
        If Not lfLoading Then
            CRTBAR1.CR_SetBotao(CR_TBSALVARINCLUIR, CR_TBENABLED)
            CRTBAR1.CR_SetBotao(CR_TBSALVAREDITAR, CR_TBENABLED)
            ' All three tests must hold: a valid formatted date, an unformatted value of exactly 8
            ' characters, and lfModoEdicao equal to 1. With VB's non-short-circuit And, every
            ' operand is evaluated even when an earlier one is False.
            If VB6Methods.IsDate6(txeDataRecrutamento.FormattedText) And (VB6Methods.Len6(CR77Lib.oModObj.GetTextBoxValue(txeDataRecrutamento)) = 8) And lfModoEdicao = 1 Then
                ' The value is read with CRLib80.CRBiblioteca.GetTextBoxValue rather than the
                ' CR77Lib version used in the length test above, and written as txeDataAltSit's
                ' Text.
                txeDataAltSit.Text = CRLib80.CRBiblioteca.GetTextBoxValue(txeDataRecrutamento)
            End If
        End If
    End Sub

    ''' <summary>
    ''' F2 handling for txeDataRecrutamento; the new Text goes through the Change handler above, so
    ''' it may also be copied to txeDataAltSit.
    ''' </summary>
    Private Sub txeDataRecrutamento_KeyDown(ByRef KeyCode As Short, ByRef Shift As Short) Handles txeDataRecrutamento.KeyDown
        Dim lsData As Object
        If KeyCode = Keys.F2 Then
            If Not VB6Methods.IsDate6(txeDataRecrutamento.FormattedText) Then
                lsData = ""
            Else
                lsData = txeDataRecrutamento.FormattedText
            End If
            txeDataRecrutamento.Text = CR77Lib.oCalend.CR_GetData(lsData)
        End If
    End Sub

    ''' <summary>
    ''' Same Change pattern; note the paired label here is lblDataRetDoc, not a name built from the
    ''' field's.
    ''' </summary>
    Private Sub txeDataRetDocum_Change() Handles txeDataRetDocum.Change
        If Not lfLoading Then
            CRTBAR1.CR_SetBotao(CR_TBSALVARINCLUIR, CR_TBENABLED)
            CRTBAR1.CR_SetBotao(CR_TBSALVAREDITAR, CR_TBENABLED)
            If CR77Lib.oModObj.GetTextBoxValue((txeDataRetDocum)) = "" Then
                lblDataRetDoc.Caption = ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' F2 handling for txeDataRetDocum.
    ''' </summary>
    Private Sub txeDataRetDocum_KeyDown(ByRef KeyCode As Short, ByRef Shift As Short) Handles txeDataRetDocum.KeyDown
        Dim lsData As Object
        If KeyCode = Keys.F2 Then
            If (Not VB6Methods.IsDate6(txeDataRetDocum.FormattedText)) Then
                lsData = ""
            Else
                lsData = txeDataRetDocum.FormattedText
            End If
            txeDataRetDocum.Text = CR77Lib.oCalend.CR_GetData(lsData)
        End If
    End Sub

    ''' <summary>
    ''' Enter fills lblDataRetDoc for a valid date.
    ''' </summary>
    Private Sub txeDataRetDocum_KeyPress(ByRef KeyAscii As Short) Handles txeDataRetDocum.KeyPress
        If KeyAscii = 13 Then
            If VB6Methods.IsDate6(txeDataRetDocum.FormattedText) Then
                lblDataRetDoc.Caption = CR77Lib.oModObj.CR_f76GetDiaSemana(CR77Lib.P_EmpHorar, txeDataRetDocum.FormattedText, 0)
            End If
        End If

    End Sub 'txeDataRetDocum_KeyPress

    ''' <summary>
    ''' Same Change pattern, paired with lblDataSolicCracha.
    ''' </summary>
    Private Sub txeDataSolicCracha_Change() Handles txeDataSolicCracha.Change
        If Not lfLoading Then
            CRTBAR1.CR_SetBotao(CR_TBSALVARINCLUIR, CR_TBENABLED)
            CRTBAR1.CR_SetBotao(CR_TBSALVAREDITAR, CR_TBENABLED)
            If CR77Lib.oModObj.GetTextBoxValue((txeDataSolicCracha)) = "" Then
                lblDataSolicCracha.Caption = ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' F2 handling for txeDataSolicCracha.
    ''' </summary>
    Private Sub txeDataSolicCracha_KeyDown(ByRef KeyCode As Short, ByRef Shift As Short) Handles txeDataSolicCracha.KeyDown
        Dim lsData As Object
        If KeyCode = Keys.F2 Then
            If Not VB6Methods.IsDate6(txeDataSolicCracha.FormattedText) Then
                lsData = ""
            Else
                lsData = txeDataSolicCracha.FormattedText
            End If
            txeDataSolicCracha.Text = CR77Lib.oCalend.CR_GetData(lsData)
        End If
    End Sub

    ''' <summary>
    ''' Enter fills lblDataSolicCracha for a valid date.
    ''' </summary>
    Private Sub txeDataSolicCracha_KeyPress(ByRef KeyAscii As Short) Handles txeDataSolicCracha.KeyPress
        If KeyAscii = 13 Then
            If VB6Methods.IsDate6(txeDataSolicCracha.FormattedText) Then
                lblDataSolicCracha.Caption = CR77Lib.oModObj.CR_f76GetDiaSemana(CR77Lib.P_EmpHorar, txeDataSolicCracha.FormattedText, 0)
            End If
        End If

    End Sub 'txeDataSolicCracha_KeyPress

    ''' <summary>
    ''' Same Change pattern; this field's label is lblDataSolicDoc.
    ''' </summary>
    Private Sub txeDataSolicitacao_Change() Handles txeDataSolicitacao.Change
        If Not lfLoading Then
            CRTBAR1.CR_SetBotao(CR_TBSALVARINCLUIR, CR_TBENABLED)
            CRTBAR1.CR_SetBotao(CR_TBSALVAREDITAR, CR_TBENABLED)
            If CR77Lib.oModObj.GetTextBoxValue((txeDataSolicitacao)) = "" Then
                lblDataSolicDoc.Caption = ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' F2 handling for txeDataSolicitacao.
    ''' </summary>
    Private Sub txeDataSolicitacao_KeyDown(ByRef KeyCode As Short, ByRef Shift As Short) Handles txeDataSolicitacao.KeyDown
        Dim lsData As Object
        If KeyCode = Keys.F2 Then
            If Not VB6Methods.IsDate6(txeDataSolicitacao.FormattedText) Then
                lsData = ""
            Else
                lsData = txeDataSolicitacao.FormattedText
            End If
            txeDataSolicitacao.Text = CR77Lib.oCalend.CR_GetData(lsData)
        End If
    End Sub

    ''' <summary>
    ''' Enter fills lblDataSolicDoc for a valid date.
    ''' </summary>
    Private Sub txeDataSolicitacao_KeyPress(ByRef KeyAscii As Short) Handles txeDataSolicitacao.KeyPress
        If KeyAscii = 13 Then
            If VB6Methods.IsDate6(txeDataSolicitacao.FormattedText) Then
                lblDataSolicDoc.Caption = CR77Lib.oModObj.CR_f76GetDiaSemana(CR77Lib.P_EmpHorar, txeDataSolicitacao.FormattedText, 0)
            End If
        End If

    End Sub 'txeDataSolicitacao_KeyPress

    ''' <summary>
    ''' Date field with no companion label, so its Change handler only enables the save buttons and
    ''' no Enter handler exists for it.
    ''' </summary>
    Private Sub txeDtRegistro_Change() Handles txeDtRegistro.Change

        If Not lfLoading Then
            CRTBAR1.CR_SetBotao(CR_TBSALVARINCLUIR, CR_TBENABLED)
            CRTBAR1.CR_SetBotao(CR_TBSALVAREDITAR, CR_TBENABLED)
        End If
    End Sub

    ''' <summary>
    ''' F2 handling for txeDtRegistro, same as the other date fields.
    ''' </summary>
    Private Sub txeDtRegistro_KeyDown(ByRef KeyCode As Short, ByRef Shift As Short) Handles txeDtRegistro.KeyDown
        Dim lsData As Object
        If KeyCode = Keys.F2 Then
            If Not VB6Methods.IsDate6(txeDtRegistro.FormattedText) Then
                lsData = ""
            Else
                lsData = txeDtRegistro.FormattedText
            End If
            txeDtRegistro.Text = CR77Lib.oCalend.CR_GetData(lsData)
        End If
    End Sub

    ''' <summary>
    ''' Unlike the other date fields, this Change handler has no lfLoading test and leaves the
    ''' toolbar alone; it only clears lblPrimDia when the field is emptied.
    ''' </summary>
    Private Sub txePrimDia_Change() Handles txePrimDia.Change
        If CR77Lib.oModObj.GetTextBoxValue((txePrimDia)) = "" Then
            lblPrimDia.Caption = ""
        End If

    End Sub

    ''' <summary>
    ''' F2 handling for txePrimDia.
    ''' </summary>
    Private Sub txePrimDia_KeyDown(ByRef KeyCode As Short, ByRef Shift As Short) Handles txePrimDia.KeyDown
        Dim lsData As Object
        If KeyCode = Keys.F2 Then
            If Not VB6Methods.IsDate6(txePrimDia.FormattedText) Then
                lsData = ""
            Else
                lsData = txePrimDia.FormattedText
            End If
            txePrimDia.Text = CR77Lib.oCalend.CR_GetData(lsData)
        End If
    End Sub

    ''' <summary>
    ''' Enter fills lblPrimDia for a valid date.
    ''' </summary>
    Private Sub txePrimDia_KeyPress(ByRef KeyAscii As Short) Handles txePrimDia.KeyPress
        If KeyAscii = 13 Then
            If VB6Methods.IsDate6(txePrimDia.FormattedText) Then
                lblPrimDia.Caption = CR77Lib.oModObj.CR_f76GetDiaSemana(CR77Lib.P_EmpHorar, txePrimDia.FormattedText, 0)
            End If
        End If
    End Sub 'txePrimDia_KeyPress

    ''' <summary>
    ''' Same as txePrimDia_Change: no toolbar update, only clears lblSegDia on an empty value, even
    ''' during loading.
    ''' </summary>
    Private Sub txeSegDia_Change() Handles txeSegDia.Change
        If CR77Lib.oModObj.GetTextBoxValue((txeSegDia)) = "" Then
            lblSegDia.Caption = ""
        End If
    End Sub

    ''' <summary>
    ''' F2 handling for txeSegDia.
    ''' </summary>
    Private Sub txeSegDia_KeyDown(ByRef KeyCode As Short, ByRef Shift As Short) Handles txeSegDia.KeyDown
        Dim lsData As Object
        If KeyCode = Keys.F2 Then
            If Not VB6Methods.IsDate6(txeSegDia.FormattedText) Then
                lsData = ""
            Else
                lsData = txeSegDia.FormattedText
            End If
            txeSegDia.Text = CR77Lib.oCalend.CR_GetData(lsData)
        End If
    End Sub

    ''' <summary>
    ''' Enter fills lblSegDia for a valid date.
    ''' </summary>
    Private Sub txeSegDia_KeyPress(ByRef KeyAscii As Short) Handles txeSegDia.KeyPress
        If KeyAscii = 13 Then
            If VB6Methods.IsDate6(txeSegDia.FormattedText) Then
                lblSegDia.Caption = CR77Lib.oModObj.CR_f76GetDiaSemana(CR77Lib.P_EmpHorar, txeSegDia.FormattedText, 0)
            End If
        End If
    End Sub 'txeSegDia_KeyPress

    ''' <summary>
    ''' Plain text field: any user edit outside loading enables the save buttons.
    ''' </summary>
    Private Sub txFonteRecrutamento_Change() Handles txFonteRecrutamento.Change
        If Not lfLoading Then
            CRTBAR1.CR_SetBotao(CR_TBSALVARINCLUIR, CR_TBENABLED)
            CRTBAR1.CR_SetBotao(CR_TBSALVAREDITAR, CR_TBENABLED)
        End If
    End Sub

    ''' <summary>
    ''' Toolbar-only Change handler for the score field; formatting is done in KeyPress and
    ''' LostFocus below.
    ''' </summary>
    Private Sub txNotaConcurso_Change() Handles txNotaConcurso.Change

        If Not lfLoading Then
            CRTBAR1.CR_SetBotao(CR_TBSALVARINCLUIR, CR_TBENABLED)
            CRTBAR1.CR_SetBotao(CR_TBSALVAREDITAR, CR_TBENABLED)
        End If
    End Sub

    ''' <summary>
    ''' Keystroke filter for the score field, shared in form with the two pretended-pay fields
    ''' further down.
    ''' </summary>
    Private Sub txNotaConcurso_KeyPress(ByRef KeyAscii As Short) Handles txNotaConcurso.KeyPress

        If KeyAscii = 13 Then
            ' Setting KeyAscii to 0 through the ByRef parameter cancels the keystroke, so Enter
            ' never reaches the control.
            KeyAscii = 0
        End If
        'Substitui o . do teclado numérico pela a , que é aceito pelo HoraFieldString
        If KeyAscii = 46 Then
            ' ASCII 46 is '.', replaced with 44, ','. Typing 7.5 on the keypad therefore enters
            ' "7,5".
            KeyAscii = 44
        End If

    End Sub 'txNotaConcurso_KeyPress

    Private Sub txNotaConcurso_LostFocus() Handles txNotaConcurso.LostFocus
        ' Reformats the text with thousands grouping and two decimals; under a locale whose
        ' decimal separator is a comma, "1234,5" becomes "1.234,50". Setting Text here raises
        ' Change, which enables the save buttons if lfLoading is False.
        txNotaConcurso.Text = VB6Methods.Format6(txNotaConcurso.Text, "#,##0.00", 0, 0)

    End Sub 'txNotaConcurso_LostFocus

    ''' <summary>
    ''' Toolbar-only Change handler.
    ''' </summary>
    Private Sub txNroVaga_Change() Handles txNroVaga.Change
        If Not lfLoading Then
            CRTBAR1.CR_SetBotao(CR_TBSALVARINCLUIR, CR_TBENABLED)
            CRTBAR1.CR_SetBotao(CR_TBSALVAREDITAR, CR_TBENABLED)
        End If
    End Sub

    ''' <summary>
    ''' Toolbar-only Change handler.
    ''' </summary>
    Private Sub txNumeroIF_Change() Handles txNumeroIF.Change
        If Not lfLoading Then
            CRTBAR1.CR_SetBotao(CR_TBSALVARINCLUIR, CR_TBENABLED)
            CRTBAR1.CR_SetBotao(CR_TBSALVAREDITAR, CR_TBENABLED)
        End If

    End Sub

    ''' <summary>
    ''' Toolbar-only Change handler.
    ''' </summary>
    Private Sub txObservacao_Change() Handles txObservacao.Change
        If Not lfLoading Then
            CRTBAR1.CR_SetBotao(CR_TBSALVARINCLUIR, CR_TBENABLED)
            CRTBAR1.CR_SetBotao(CR_TBSALVAREDITAR, CR_TBENABLED)

        End If

    End Sub

    ''' <summary>
    ''' Handles the .NET TextChanged event with the sender/EventArgs signature instead of the
    ''' VB6-style Change used elsewhere, but does the same toolbar update.
    ''' </summary>
    Private Sub txObjetivos_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txObjetivos.TextChanged
        If Not lfLoading Then
            CRTBAR1.CR_SetBotao(CR_TBSALVARINCLUIR, CR_TBENABLED)
            CRTBAR1.CR_SetBotao(CR_TBSALVAREDITAR, CR_TBENABLED)
        End If
    End Sub

    ''' <summary>
    ''' Toolbar-only Change handler.
    ''' </summary>
    Private Sub txObservacaoFase_Change() Handles txObservacaoFase.Change

        If Not lfLoading Then
            CRTBAR1.CR_SetBotao(CR_TBSALVARINCLUIR, CR_TBENABLED)
            CRTBAR1.CR_SetBotao(CR_TBSALVAREDITAR, CR_TBENABLED)
        End If

    End Sub

    ''' <summary>
    ''' Toolbar-only Change handler.
    ''' </summary>
    Private Sub txObservacaoVaga_Change() Handles txObservacaoVaga.Change
        If Not lfLoading Then
            CRTBAR1.CR_SetBotao(CR_TBSALVARINCLUIR, CR_TBENABLED)
            CRTBAR1.CR_SetBotao(CR_TBSALVAREDITAR, CR_TBENABLED)
        End If
    End Sub

    ''' <summary>
    ''' Toolbar-only Change handler.
    ''' </summary>
    Private Sub txRecomend_Change() Handles txRecomend.Change
        If Not lfLoading Then
            CRTBAR1.CR_SetBotao(CR_TBSALVARINCLUIR, CR_TBENABLED)
            CRTBAR1.CR_SetBotao(CR_TBSALVAREDITAR, CR_TBENABLED)
        End If
    End Sub

    ''' <summary>
    ''' Toolbar-only Change handler; numeric input rules come from the KeyPress and LostFocus
    ''' handlers.
    ''' </summary>
    Private Sub txRemMaxPretend_Change() Handles txRemMaxPretend.Change

        If Not lfLoading Then
            CRTBAR1.CR_SetBotao(CR_TBSALVARINCLUIR, CR_TBENABLED)
            CRTBAR1.CR_SetBotao(CR_TBSALVAREDITAR, CR_TBENABLED)
        End If
    End Sub

    ''' <summary>
    ''' Same filter as txNotaConcurso_KeyPress: Enter is swallowed and '.' becomes ','.
    ''' </summary>
    Private Sub txRemMaxPretend_KeyPress(ByRef KeyAscii As Short) Handles txRemMaxPretend.KeyPress

        If KeyAscii = 13 Then
            KeyAscii = 0
        End If
        'Substitui o . do teclado numérico pela a , que é aceito pelo HoraFieldString
        If KeyAscii = 46 Then
            KeyAscii = 44
        End If

    End Sub 'txRemMaxPretend_KeyPress

    ''' <summary>
    ''' Same "#,##0.00" reformat on leaving the field as the score field.
    ''' </summary>
    Private Sub txRemMaxPretend_LostFocus() Handles txRemMaxPretend.LostFocus
        txRemMaxPretend.Text = VB6Methods.Format6(txRemMaxPretend.Text, "#,##0.00", 0, 0)

    End Sub 'txRemMaxPretend_LostFocus

    ''' <summary>
    ''' Toolbar-only Change handler.
    ''' </summary>
    Private Sub txRemMinPretend_Change() Handles txRemMinPretend.Change

        If Not lfLoading Then
            CRTBAR1.CR_SetBotao(CR_TBSALVARINCLUIR, CR_TBENABLED)
            CRTBAR1.CR_SetBotao(CR_TBSALVAREDITAR, CR_TBENABLED)
        End If
    End Sub

    ''' <summary>
    ''' Same Enter-swallowing and '.'-to-',' filter for the minimum pretended pay.
    ''' </summary>
    Private Sub txRemMinPretend_KeyPress(ByRef KeyAscii As Short) Handles txRemMinPretend.KeyPress

        If KeyAscii = 13 Then
            KeyAscii = 0
        End If
        'Substitui o . do teclado numérico pela a , que é aceito pelo HoraFieldString
        If KeyAscii = 46 Then
            KeyAscii = 44
        End If

    End Sub 'txRemMinPretend_KeyPress

    ''' <summary>
    ''' Same "#,##0.00" reformat on leaving the field.
    ''' </summary>
    Private Sub txRemMinPretend_LostFocus() Handles txRemMinPretend.LostFocus
        txRemMinPretend.Text = VB6Methods.Format6(txRemMinPretend.Text, "#,##0.00", 0, 0)
    End Sub 'txRemMinPretend_LostFocus

    ''' <summary>
    ''' Toolbar-only Change handler; unlike the pretended-pay fields, this field gets no keystroke
    ''' filter or reformat.
    ''' </summary>
    Private Sub txSalario_Change() Handles txSalario.Change
        If Not lfLoading Then
            CRTBAR1.CR_SetBotao(CR_TBSALVARINCLUIR, CR_TBENABLED)
            CRTBAR1.CR_SetBotao(CR_TBSALVAREDITAR, CR_TBENABLED)
        End If
    End Sub

    ''' <summary>
    ''' Toolbar-only Change handler.
    ''' </summary>
    Private Sub txTipoSalario_Change() Handles txTipoSalario.Change
        If Not lfLoading Then
            CRTBAR1.CR_SetBotao(CR_TBSALVARINCLUIR, CR_TBENABLED)
            CRTBAR1.CR_SetBotao(CR_TBSALVAREDITAR, CR_TBENABLED)
        End If
    End Sub

End Class
