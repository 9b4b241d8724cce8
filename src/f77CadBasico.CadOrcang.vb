' Part of a form that loads and saves a person's visa and passport details, clears the screen, and
' sets which tabs the current record may use. fBuscaCadOrcang copies the CST_ORC_CADASTRO row for
' lCodPessoa into the opTpVistoOrc options and text boxes. fSalvaCadOrcang writes those controls
' back, either inserting or updating. fSalvaHistComplOrcang keeps one CST_ORC_HISTORICO row per
' person, visa expiry and visa type. The data functions return 0 on success and 1 after their
' error handler runs. Exibe and sLimpaTela hold lfLoading True while they fill or reset controls.
Partial Friend Class f77CadBasico
    Inherits VBLibrary.VB6Form

    Private Function fBuscaCadOrcang() As Short

        Const NomeDesteProc = "Busca Compl. Estrangeiro"

        Dim sSQL As String
        Dim rsBusca As ADODB.Recordset
        sSQL = ""

        On Error GoTo Trata_Erro

        ' lCodPessoa is concatenated as a bare number, so it must already hold the current
        ' person's code before this runs. Only the first row returned is read.
        sSQL = "SELECT * FROM CST_ORC_CADASTRO WHERE OCDCodPessoa = " & lCodPessoa
        rsBusca = HSIS.BDConexao.Execute(sSQL, , 0)

        ' With no stored row, every visa and passport control is reset so that values from a
        ' previous person do not stay on screen.
        If rsBusca.EOF Then
            opTpVistoOrc(0).Value = False
            opTpVistoOrc(1).Value = False
            opTpVistoOrc(2).Value = False
            txNroVisto.Text = ""
            txeVectoVisto.Text = ""
            txNroPassaporte.Text = ""
            txeDataEmissao.Text = ""
            txeVectoPassaporte.Text = ""
        Else
            ' Codes 1, 2 and 3 select options 0, 1 and 2. Any other stored code, including 0,
            ' leaves the options as they were.
            If rsBusca.Fields("ocdTpVisto").Value = 1 Then
                opTpVistoOrc(0).Value = True
            Else
                If rsBusca.Fields("ocdTpVisto").Value = 2 Then
                    opTpVistoOrc(1).Value = True
                Else
                    If rsBusca.Fields("ocdTpVisto").Value = 3 Then
                        opTpVistoOrc(2).Value = True
                    End If
                End If
            End If
            ' Prefixing with "" turns a null column into an empty string rather than failing the
            ' assignment to Text.
            txNroVisto.Text = "" & rsBusca.Fields("ocdNroVisto").Value
            txeVectoVisto.Text = "" & rsBusca.Fields("ocdVectoVisto").Value
            txNroPassaporte.Text = "" & rsBusca.Fields("ocdNroPassaporte").Value
            txeDataEmissao.Text = "" & rsBusca.Fields("ocdDataEmissao").Value
            txeVectoPassaporte.Text = "" & rsBusca.Fields("ocdVectoPassaporte").Value
        End If
        ' Success returns 0. The error handler returns 1 instead, and both paths end at
        ' Trata_Saida so the recordset is always closed.
        fBuscaCadOrcang = 0

Trata_Saida:
        ' The guard covers an error raised before Execute assigned the recordset.
        If Not rsBusca Is Nothing Then
            rsBusca.Close()
        End If
        rsBusca = Nothing
        Exit Function

Trata_Erro:
        ' The error is reported through CR_TrataErros with this procedure's label, and Resume then
        ' jumps to the shared cleanup.
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, NomeDesteProc)
        fBuscaCadOrcang = 1
        Resume Trata_Saida
    End Function

    Private Function fSalvaCadOrcang() As Short

        Const NomeDesteProc = "Atualização Compl. Estrangeiro"

        Dim sSQL As String
        Dim rsAtuCad As ADODB.Recordset
        sSQL = ""

        On Error GoTo Trata_Erro

        ' The recordset is read only to check EOF. Whether a row exists decides between INSERT and
        ' UPDATE, so a person gets at most one row from this code.
        sSQL = "SELECT * FROM CST_ORC_CADASTRO WHERE ocdCodPessoa = " & lCodPessoa
        rsAtuCad = HSIS.BDConexao.Execute(sSQL, , 0)

        If rsAtuCad.EOF Then
            sSQL = "INSERT INTO CST_ORC_CADASTRO "
            sSQL = sSQL & "(ocdCodPessoa,ocdTpVisto,ocdNroVisto,ocdVectoVisto,ocdNroPassaporte,"
            sSQL = sSQL & "ocdDataEmissao,ocdVectoPassaporte) VALUES ("
            sSQL = sSQL & lCodPessoa & ","
            ' The selected option becomes code 1, 2 or 3, and 0 is written when no option is
            ' chosen. This is the same mapping fBuscaCadOrcang reverses on load.
            If opTpVistoOrc(0).Value = True Then
                sSQL = sSQL & 1 & ","
            Else
                If opTpVistoOrc(1).Value = True Then
                    sSQL = sSQL & 2 & ","
                Else
                    If opTpVistoOrc(2).Value = True Then
                        sSQL = sSQL & 3 & ","
                    Else
                        sSQL = sSQL & 0 & ","
                    End If
                End If
            End If
            ' Free text is passed through CR_fCheckTexto before it goes inside the single quotes
            ' of the literal.
            sSQL = sSQL & "'" & CR77Lib.oLib.CR_fCheckTexto(txNroVisto.Text) & "',"
            ' An empty date box is written as SQL NULL. Otherwise CR_FormatDataEdit builds the
            ' date literal from FormattedText for the database kind in HSIS.BDClasse.
            If txeVectoVisto.Text <> "" Then
                sSQL = sSQL & CR77Lib.oLib.CR_FormatDataEdit(txeVectoVisto.FormattedText, HSIS.BDClasse, "") & ","
            Else
                sSQL = sSQL & "NULL,"
            End If
            sSQL = sSQL & "'" & CR77Lib.oLib.CR_fCheckTexto(txNroPassaporte.Text) & "',"
            If txeDataEmissao.Text <> "" Then
                sSQL = sSQL & CR77Lib.oLib.CR_FormatDataEdit(txeDataEmissao.FormattedText, HSIS.BDClasse, "") & ","
            Else
                sSQL = sSQL & "NULL,"
            End If
            If txeVectoPassaporte.Text <> "" Then
                ' The last value closes the VALUES list, so this branch and the NULL branch each
                ' append ")" instead of a comma.
                sSQL = sSQL & CR77Lib.oLib.CR_FormatDataEdit(txeVectoPassaporte.FormattedText, HSIS.BDClasse, "") & ")"
            Else
                sSQL = sSQL & "NULL)"
            End If
            HSIS.BDConexao.Execute(sSQL)
        Else
            sSQL = "UPDATE CST_ORC_CADASTRO "
            ' ocdCodPessoa is set to the value it already has. This lets every following
            ' assignment begin with a comma-free column name after a trailing comma.
            sSQL = sSQL & " SET ocdCodPessoa=" & lCodPessoa & ","
            If opTpVistoOrc(0).Value = True Then
                sSQL = sSQL & " ocdTpvisto= 1,"
            Else
                If opTpVistoOrc(1).Value = True Then
                    sSQL = sSQL & " ocdTpvisto= 2,"
                Else
                    If opTpVistoOrc(2).Value = True Then
                        sSQL = sSQL & " ocdTpvisto= 3,"
                    Else
                        sSQL = sSQL & " ocdTpvisto= 0,"
                    End If
                End If
            End If
            sSQL = sSQL & " ocdNroVisto='" & CR77Lib.oLib.CR_fCheckTexto(txNroVisto.Text) & "',"
            If txeVectoVisto.Text <> "" Then
                sSQL = sSQL & " ocdVectoVisto= " & CR77Lib.oLib.CR_FormatDataEdit(txeVectoVisto.FormattedText, HSIS.BDClasse, "") & ","
            Else
                sSQL = sSQL & "ocdVectoVisto=" & "NULL,"
            End If
            sSQL = sSQL & " ocdNroPassaporte='" & CR77Lib.oLib.CR_fCheckTexto(txNroPassaporte.Text) & "',"
            If txeDataEmissao.Text <> "" Then
                sSQL = sSQL & " ocdDataEmissao= " & CR77Lib.oLib.CR_FormatDataEdit(txeDataEmissao.FormattedText, HSIS.BDClasse, "") & ","
            Else
                sSQL = sSQL & "ocdDataEmissao=" & "NULL,"
            End If
            If txeVectoPassaporte.Text <> "" Then
                ' No trailing comma is added here because the WHERE clause follows directly.
                sSQL = sSQL & " ocdVectoPassaporte= " & CR77Lib.oLib.CR_FormatDataEdit(txeVectoPassaporte.FormattedText, HSIS.BDClasse, "")
            Else
                sSQL = sSQL & "ocdVectoPassaporte=" & "NULL"
            End If
            sSQL = sSQL & " WHERE ocdCodPessoa =" & lCodPessoa

            HSIS.BDConexao.Execute(sSQL)
        End If
        fSalvaCadOrcang = 0

Trata_Saida:
        If Not rsAtuCad Is Nothing Then
            rsAtuCad.Close()
        End If
        rsAtuCad = Nothing
        Exit Function

Trata_Erro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, NomeDesteProc)
        fSalvaCadOrcang = 1
        Resume Trata_Saida
    End Function

    Private Function fSalvaHistComplOrcang() As Short

        Const NomeDesteProc = "Atualização Hist. Compl. Estrangeiro"

        Dim sSQL As String
        Dim rsAtuCad As ADODB.Recordset
        sSQL = ""

        On Error GoTo Trata_Erro

        ' The visa expiry is part of the history key, so with no expiry nothing is recorded and
        ' the function still returns 0. rsAtuCad is Nothing at this jump, and the cleanup guard
        ' skips Close.
        If txeVectoVisto.Text = "" Then
            fSalvaHistComplOrcang = 0
            GoTo Trata_Saida
        End If

        sSQL = "SELECT * FROM CST_ORC_HISTORICO WHERE ohsCodPessoa = " & lCodPessoa
        ' The lookup key is person, visa expiry date and visa type. For example, person 12 with
        ' type option 1 and an expiry matches only rows with ohsTpVisto = 2 and that date.
        sSQL = sSQL & " AND ohsVectoVisto = " & CR77Lib.oLib.CR_FormatData(txeVectoVisto.FormattedText, HSIS.BDClasse)
        ' When no option is selected, no type filter is added, so a row of any type with the same
        ' person and expiry counts as existing.
        If opTpVistoOrc(0).Value = True Then
            sSQL = sSQL & " AND ohsTpVisto = 1"
        Else
            If opTpVistoOrc(1).Value = True Then
                sSQL = sSQL & " AND ohsTpVisto = 2"
            Else
                If opTpVistoOrc(2).Value = True Then
                    sSQL = sSQL & " AND ohsTpVisto = 3"
                End If
            End If
        End If
        rsAtuCad = HSIS.BDConexao.Execute(sSQL, , 0)

        ' A new combination inserts a row. When none of the options was selected, that row is
        ' stored with type 0.
        If rsAtuCad.EOF Then
            sSQL = "INSERT INTO CST_ORC_HISTORICO "
            sSQL = sSQL & "(ohsCodPessoa,ohsVectoVisto,ohsTpVisto,ohsNroVisto)"
            sSQL = sSQL & " VALUES ("
            sSQL = sSQL & lCodPessoa & ","
            If txeVectoVisto.Text <> "" Then
                sSQL = sSQL & CR77Lib.oLib.CR_FormatDataEdit(txeVectoVisto.FormattedText, HSIS.BDClasse, "") & ","
            Else
                sSQL = sSQL & "NULL,"
            End If
            If opTpVistoOrc(0).Value = True Then
                sSQL = sSQL & 1 & ","
            Else
                If opTpVistoOrc(1).Value = True Then
                    sSQL = sSQL & 2 & ","
                Else
                    If opTpVistoOrc(2).Value = True Then
                        sSQL = sSQL & 3 & ","
                    Else
                        sSQL = sSQL & 0 & ","
                    End If
                End If
            End If
            sSQL = sSQL & "'" & CR77Lib.oLib.CR_fCheckTexto(txNroVisto.Text) & "')"
            HSIS.BDConexao.Execute(sSQL)
        Else
            ' An existing combination only has its visa number replaced. The WHERE clause repeats
            ' the key used in the lookup above.
            sSQL = "UPDATE CST_ORC_HISTORICO "
            sSQL = sSQL & " SET ohsNroVisto='" & CR77Lib.oLib.CR_fCheckTexto(txNroVisto.Text) & "'"
            sSQL = sSQL & " WHERE ohsCodPessoa =" & lCodPessoa
            sSQL = sSQL & " AND ohsVectoVisto = " & CR77Lib.oLib.CR_FormatData(txeVectoVisto.FormattedText, HSIS.BDClasse)
            If opTpVistoOrc(0).Value = True Then
                sSQL = sSQL & " AND ohsTpvisto= 1"
            Else
                If opTpVistoOrc(1).Value = True Then
                    sSQL = sSQL & " AND ohsTpvisto= 2"
                Else
                    If opTpVistoOrc(2).Value = True Then
                        sSQL = sSQL & " AND ohsTpvisto= 3"
                    End If
                End If
            End If
            HSIS.BDConexao.Execute(sSQL)
        End If
        fSalvaHistComplOrcang = 0

Trata_Saida:
        If Not rsAtuCad Is Nothing Then
            rsAtuCad.Close()
        End If
        rsAtuCad = Nothing
        Exit Function

Trata_Erro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, NomeDesteProc)
        fSalvaHistComplOrcang = 1
        Resume Trata_Saida
    End Function

    Private Sub Exibe()
        Const NomeDestaProc As String = "Método: CR_Exibe"
        On Error GoTo Trata_Erro

        ' The hourglass stays until Trata_Saida restores the default pointer, on success and on
        ' error alike.
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass
        ' lfLoading stays True while the tabs and fields are being set, and it is cleared only
        ' after the pending events have been processed.
        lfLoading = True
        ' A record that is not an individual (fPessoaFisica False) keeps only tab 1 of the tabs
        ' set here and opens on it. An individual gets tabs 0, 2 and 4 to 8 and opens on tab 0.
        ' Tab 3 is not changed in either case.
        If fPessoaFisica = False Then
            stBar.Panels(2).Text = "Jurídica"
            SSTab1.TabEnabled(0) = False
            SSTab1.TabEnabled(1) = True
            SSTab1.TabEnabled(2) = False
            SSTab1.TabEnabled(4) = False
            SSTab1.TabEnabled(5) = False
            SSTab1.TabEnabled(6) = False
            SSTab1.TabEnabled(7) = False
            SSTab1.TabEnabled(8) = False
            SSTab1.Tab = 1
        Else
            stBar.Panels(2).Text = "Física"
            SSTab1.TabEnabled(0) = True
            SSTab1.TabEnabled(1) = False
            SSTab1.TabEnabled(2) = True
            SSTab1.TabEnabled(4) = True
            SSTab1.TabEnabled(5) = True
            SSTab1.TabEnabled(6) = True
            SSTab1.TabEnabled(7) = True
            SSTab1.TabEnabled(8) = True
            SSTab1.Tab = 0
        End If
        If fCadastroNormal = True Then
            stBar.Panels(3).Text = "Normal"
        Else
            stBar.Panels(3).Text = "Reduzido"
        End If

        ' As when the screen is cleared, tab 8 stays enabled only on an individual record that is not
        ' a candidate (iCandidato <> 1), and only for a user of level 0.
        If fPessoaFisica = True And HSIS.UsrNivel = 0 And iCandidato <> 1 Then
            SSTab1.TabEnabled(8) = True
        Else
            SSTab1.TabEnabled(8) = False
        End If

        ' The record's fields are drawn by sMostraTela only when iModoEdicao is 0.
        If iModoEdicao = 0 Then
            sMostraTela()
        End If
        ' DoEvents lets queued control events run while lfLoading is still True, before the flag
        ' is cleared.
        VBLibrary.VB6Methods.DoEvents6()
        lfLoading = False

Trata_Saida:
        Me.MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub

Trata_Erro:
        Dim lResult As Short
        ' Errors are shown to the user as a critical, application-modal OK box labelled with this
        ' procedure's name.
        lResult = CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical + vbOKOnly + vbApplicationModal + vbDefaultButton1, NomeDestaProc, 0)
        Resume Trata_Saida
    End Sub

    Private Sub sLimpaTela()
        ' With Resume Next, any assignment that fails is skipped and clearing continues with the
        ' next control.
        On Error Resume Next
        Dim iCont As Short

        lfLoading = True
        ' The edit-box array is cleared for indexes 0 to 40 and the text-box array for 1 to 96,
        ' inclusive.
        For iCont = 0 To 40
            txeCampo(iCont).Text = ""
        Next
        For iCont = 1 To 96
            txCampo(iCont).Text = ""
        Next
        cbESClassTrabEstrangeiro.ListIndex = 0
        chkAdminPortal.Value = VBLibrary.VBRUN.CheckBoxConstants.vbUnchecked
        chkAdminTrabConosco.Value = VBLibrary.VBRUN.CheckBoxConstants.vbUnchecked
        txtEmailPessoal.Text = ""
        chkAprovaVaga1.Value = VBLibrary.VBRUN.CheckBoxConstants.vbUnchecked
        chkAprovaAQ.Value = VBLibrary.VBRUN.CheckBoxConstants.vbUnchecked
        chkAdminDash.Value = VBLibrary.VBRUN.CheckBoxConstants.vbUnchecked
        chkOpc(0).Value = VBLibrary.VBRUN.CheckBoxConstants.vbUnchecked
        chkOpc(1).Value = VBLibrary.VBRUN.CheckBoxConstants.vbUnchecked
        chkOpc(2).Value = VBLibrary.VBRUN.CheckBoxConstants.vbUnchecked
        chkOpc(3).Value = VBLibrary.VBRUN.CheckBoxConstants.vbUnchecked
        chkOpc(4).Value = VBLibrary.VBRUN.CheckBoxConstants.vbUnchecked
        chkOpc(5).Value = VBLibrary.VBRUN.CheckBoxConstants.vbUnchecked
        chkOpc(6).Value = VBLibrary.VBRUN.CheckBoxConstants.vbUnchecked
        chkOpc(7).Value = VBLibrary.VBRUN.CheckBoxConstants.vbUnchecked
        chkOpc(8).Value = VBLibrary.VBRUN.CheckBoxConstants.vbUnchecked
        chkOpc(9).Value = VBLibrary.VBRUN.CheckBoxConstants.vbUnchecked
        chkOpc(10).Value = VBLibrary.VBRUN.CheckBoxConstants.vbUnchecked
        chkOpc(11).Value = VBLibrary.VBRUN.CheckBoxConstants.vbUnchecked
        chkOpc(12).Value = VBLibrary.VBRUN.CheckBoxConstants.vbUnchecked
        chkOpc(15).Value = VBLibrary.VBRUN.CheckBoxConstants.vbUnchecked
        ' Setting these three options to True selects their default choice in each option group.
        opOpc(12).Value = True
        opOpc(14).Value = True
        opOpc(16).Value = True
        opTmpResid(0).Value = False
        opTmpResid(1).Value = False
        opTmpResid(2).Value = False
        lblEsp.Caption = ""
        lblEstCiv.Caption = ""
        lblNacion.Caption = ""
        lblGrauInstr.Caption = ""
        lblPaisRFB.Caption = ""
        lblNacMae.Caption = ""
        lblNacPai.Caption = ""
        lblSindicato.Caption = ""
        ' The visa and passport controls are reset only when HSIS.CustomID equals this one
        ' installation code.
        If HSIS.CustomID = "CST0034" Then
            opTpVistoOrc(0).Value = False
            opTpVistoOrc(1).Value = False
            opTpVistoOrc(2).Value = False
            txNroVisto.Text = ""
            txeVectoVisto.Text = ""
            txNroPassaporte.Text = ""
            txeDataEmissao.Text = ""
            txeVectoPassaporte.Text = ""
        End If
        txCampo(72).Text = ""
        lblTxCampo72.Text = ""

        'Initialize default values for controls w/o index control arrays
        CRFoto1.CR_LimpaFoto()
        cmdFoto.Enabled = False

        ' The login choice goes back to option 0. Tab 8 is then set by the same user-level and
        ' iCandidato rule that Exibe uses, without the individual-record check.
        optLogin(0).Value = True
        If HSIS.UsrNivel = 0 Then
            If iCandidato <> 1 Then
                SSTab1.TabEnabled(8) = True
            Else
                SSTab1.TabEnabled(8) = False
            End If
        Else
            SSTab1.TabEnabled(8) = False
        End If

        With stBar
            .Panels(1).Text = ""
            .Panels(2).Text = ""
            .Panels(3).Text = ""
        End With

        ' Buttons that act on a loaded record stay disabled until a record is shown again.
        cmdDadosFuncionais.Enabled = False
        cmdDadosCandidato.Enabled = False
        cmdExtensao.Enabled = False
        cmdDependentes.Enabled = False
        cmdAdmissao.Enabled = False
        cmdDocumentos.Enabled = False
        cmdCurriculo.Enabled = False

        ' AlterouSenha goes back to False so that a password change flag from the previous record
        ' does not carry over.
        AlterouSenha = False

        frAprovacao.Visible = False

        lfLoading = False
    End Sub

    ''' <summary>
    ''' Converts a hex byte string to its value using only its first and last characters. For
    ''' example, "1F" gives 16 × 1 + (70 − 55) = 31. A one-character "A" gives 16 × 10 + 10 = 170,
    ''' and an empty string gives 0.
    ''' </summary>
    Private Function HexToDec(ByVal pNro As String) As Short
        Dim part1 As String
        Dim part2 As String
        Dim part3 As Short
        Dim part4 As Short
        part1 = ""
        part2 = ""
        If pNro = "" Then
            HexToDec = 0
        Else
            part1 = UCase(Strings.Left(pNro, 1))
            part2 = UCase(Strings.Right(pNro, 1))
            ' Characters above "@" (code 64) are treated as letters, so "A" (65) becomes 10.
            ' Letters after "F" give values above 15, and a non-digit at or below code 64 makes
            ' CShort raise an error.
            If Asc(part1) > 64 Then
                part3 = Asc(part1) - 55
            Else
                part3 = CShort(part1)
            End If
            If Asc(part2) > 64 Then
                part4 = Asc(part2) - 55
            Else
                part4 = CShort(part2)
            End If
            HexToDec = CShort(16 * part3 + part4)
        End If
    End Function

End Class
