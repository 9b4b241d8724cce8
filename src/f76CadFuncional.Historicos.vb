' Writes dated history rows for the person in mCodPessoa in three tables: the GFIP code, the
' schedule code and the union. Each save function reads the change date from a form-level field
' (P_colDtAltGfip, P_colDtAltHor, P_colDtAltSind) and takes its values from txCampo controls and
' other form state. It checks whether a row already exists for that person and date, and then
' writes or replaces it. A pTpSalva of 1 first wipes all of the person's rows in that table. Each
' function returns 0 on success or skip and 1 after an error is reported through oErr. CR_Unload
' decides whether the form may close, based on the toolbar's Gravar button.
Imports VB = Microsoft.VisualBasic
Imports ADODB
Imports CR77Lib.clDados
Imports CR77Lib.oLib

Partial Friend Class f76CadFuncional
    Inherits VBLibrary.VB6Form

#Region "Procedimentos do CR"

    ' Variáveis Globais
#End Region

#Region "Funcoes de historicos"
    '---------------------------------------------------------------------------------------
    ' Procedure : fSalvaHistCodGfip
    ' Purpose   : Salva o Histórico do Código Gfip
    '---------------------------------------------------------------------------------------
    '
    Private Function fSalvaHistCodGfip(pTpSalva As Short) As Short
        Dim sSQL As String = ""
        Dim RsTmp As Recordset

        ' Any runtime error jumps to TrataErro, which reports it, sets the result to 1 and resumes
        ' at TrataSaida to release the recordset.
        On Error GoTo TrataErro

        ' Without a valid change date there is no key for a history row, so the function returns 0
        ' as if it had succeeded and touches nothing. RsTmp has not been opened yet, so exiting
        ' directly is enough.
        If Not IsDate(P_colDtAltGfip) Then
            fSalvaHistCodGfip = 0
            Exit Function
        End If

        ' With pTpSalva = 1, every GFIP history row for the person is deleted first. The table
        ' then ends up holding only the row for P_colDtAltGfip. Any other value keeps the older
        ' dated rows.
        If pTpSalva = 1 Then
            sSQL = "DELETE FROM HIST_COD_GFIP "
            sSQL = sSQL & " WHERE hcgCodPessoa = " & mCodPessoa

            CR77LibLogin.HSIS.BDConexao.Execute(sSQL)
        End If

        ' The person plus change date acts as the row key. This lookup decides between the INSERT
        ' and UPDATE branches, and the UPDATE's WHERE clause repeats the same two conditions.
        sSQL = "SELECT * FROM HIST_COD_GFIP WHERE hcgCodPessoa = " & mCodPessoa
        sSQL = sSQL & " AND hcgDataCodigo = " & oLib.CR_FormatData(P_colDtAltGfip, CR77LibLogin.HSIS.BDClasse)

        RsTmp = CR77LibLogin.HSIS.BDConexao.Execute(sSQL, , 0)

        If RsTmp.EOF Then
            sSQL = "INSERT INTO HIST_COD_GFIP "
            sSQL = sSQL & "(hcgCodPessoa,hcgDataCodigo,hcgCategTrab,hcgClasseContrib,hcgOcorrencia,"
            sSQL = sSQL & "hcgCodEmpresa,hcgNroFilial,hcgNroMatrExterno,hcgNroRegistro,hcgReserva, hcgESCodCateg, hcgESGrauExp"

            ' When CustomID is "CST0139", five document columns are appended. The VALUES list adds
            ' the same five in the same order further down, and the two lists must stay in step or
            ' the column count will not match.
            If CR77LibLogin.HSIS.CustomID = "CST0139" Then
                sSQL = sSQL & ", hcgNroDocumento, hcgTipoDocumento, hcgDataDocumento, "
                sSQL = sSQL & "hcgDataRetroatDocumento, hcgObservacaoDocumento"
            End If

            sSQL = sSQL & ") VALUES ("
            sSQL = sSQL & mCodPessoa & ","
            sSQL = sSQL & oLib.CR_FormatDataEdit(P_colDtAltGfip, CR77LibLogin.HSIS.BDClasse) & ","
            ' Single quotes in the typed text are doubled so the value stays inside its SQL string
            ' literal.
            sSQL = sSQL & "'" & Replace(txCampo(38).Text, "'", "''") & "',"
            sSQL = sSQL & "'" & Replace(txCampo(39).Text, "'", "''") & "',"
            sSQL = sSQL & "'" & Replace(txCampo(40).Text, "'", "''") & "',"
            ' Company and branch come from I_EmprSelec and I_FilSelec when I_AdmRecr is set.
            ' Otherwise they come from the logged-in company and mNroFilial. The UPDATE branch
            ' makes the same choice.
            If I_AdmRecr Then
                sSQL = sSQL & "'" & I_EmprSelec & "',"
            Else
                sSQL = sSQL & "'" & CR77LibLogin.HSIS.CodEmpresa & "',"
            End If
            If I_AdmRecr Then
                sSQL = sSQL & I_FilSelec & ","
            Else
                sSQL = sSQL & mNroFilial & ","
            End If
            sSQL = sSQL & mMatricula & ","
            ' A blank txCampo(8) is stored as NULL. Otherwise Val keeps the leading number, so
            ' "12a" stores 12 and "abc" stores 0.
            If Trim(txCampo(8).Text) = "" Then
                sSQL = sSQL & "NULL,"
            Else
                sSQL = sSQL & Val(txCampo(8).Text) & ","
            End If
            sSQL = sSQL & "'" & Replace(txCampo(5).Text, "'", "''") & "',"
            sSQL = sSQL & "'" & Replace(txCampo(48).Text, "'", "''") & "',"
            ' Unlike txCampo(8), this field has no blank check, so empty text goes through Val and
            ' stores 0 rather than NULL.
            sSQL = sSQL & Val(txCampo(49).Text)

            If CR77LibLogin.HSIS.CustomID = "CST0139" Then
                sSQL = sSQL & ",'" & Replace(P_gfpNroDocumento, "'", "''") & "'"
                sSQL = sSQL & ",'" & Replace(P_gfpTipoDocumento, "'", "''") & "'"

                ' Each document date is written only when IsDate6 accepts it; otherwise the column
                ' gets null.
                If IsDate6(P_gfpDataDocumento) Then
                    sSQL = sSQL & "," & oLib.CR_FormatData(P_gfpDataDocumento, CR77LibLogin.HSIS.BDClasse)
                Else
                    sSQL = sSQL & ", null"
                End If

                If IsDate6(P_gfpDataRetroatDocumento) Then
                    sSQL = sSQL & "," & oLib.CR_FormatData(P_gfpDataRetroatDocumento, CR77LibLogin.HSIS.BDClasse)
                Else
                    sSQL = sSQL & ", null"
                End If

                sSQL = sSQL & ",'" & oLib.CR_fCheckTexto(P_gfpObservacaoDocumento) & "'"
            End If
            sSQL = sSQL & ")"

            CR77LibLogin.HSIS.BDConexao.Execute(sSQL)
        Else
            ' An existing row for the same person and date has every non-key column overwritten
            ' with the current form values.
            sSQL = "UPDATE HIST_COD_GFIP "
            sSQL = sSQL & " SET hcgCategTrab='" & Replace(txCampo(38).Text, "'", "''") & "',"
            sSQL = sSQL & " hcgClasseContrib='" & Replace(txCampo(39).Text, "'", "''") & "',"
            sSQL = sSQL & " hcgOcorrencia='" & Replace(txCampo(40).Text, "'", "''") & "',"
            If I_AdmRecr Then
                sSQL = sSQL & " hcgCodEmpresa='" & I_EmprSelec & "',"
            Else
                sSQL = sSQL & " hcgCodEmpresa='" & CR77LibLogin.HSIS.CodEmpresa & "',"
            End If
            If I_AdmRecr Then
                sSQL = sSQL & " hcgNroFilial=" & I_FilSelec & ","
            Else
                sSQL = sSQL & " hcgNroFilial=" & mNroFilial & ","
            End If
            sSQL = sSQL & " hcgNroMatrExterno=" & mMatricula & ","
            If Trim(txCampo(8).Text) = "" Then
                sSQL = sSQL & " hcgNroRegistro=NULL,"
            Else
                sSQL = sSQL & " hcgNroRegistro=" & Val(txCampo(8).Text) & ","
            End If
            sSQL = sSQL & " hcgReserva='" & Replace(txCampo(5).Text, "'", "''") & "',"
            sSQL = sSQL & " hcgESCodCateg='" & Replace(txCampo(48).Text, "'", "''") & "',"
            sSQL = sSQL & " hcgESGrauExp = " & Val(txCampo(49).Text)

            If CR77LibLogin.HSIS.CustomID = "CST0139" Then
                sSQL = sSQL & ", hcgNroDocumento = '" & Replace(P_gfpNroDocumento, "'", "''") & "'"
                sSQL = sSQL & ", hcgTipoDocumento = '" & Replace(P_gfpTipoDocumento, "'", "''") & "'"

                If IsDate6(P_gfpDataDocumento) Then
                    sSQL = sSQL & ", hcgDataDocumento = " & oLib.CR_FormatData(P_gfpDataDocumento, CR77LibLogin.HSIS.BDClasse)
                Else
                    sSQL = sSQL & ", hcgDataDocumento = null"
                End If

                If IsDate6(P_gfpDataRetroatDocumento) Then
                    sSQL = sSQL & ", hcgDataRetroatDocumento = " & oLib.CR_FormatData(P_gfpDataRetroatDocumento, CR77LibLogin.HSIS.BDClasse)
                Else
                    sSQL = sSQL & ", hcgDataRetroatDocumento = null"
                End If

                sSQL = sSQL & ", hcgObservacaoDocumento = '" & Replace(P_gfpObservacaoDocumento, "'", "''") & "'"
            End If

            sSQL = sSQL & " WHERE hcgCodPessoa =" & mCodPessoa
            sSQL = sSQL & " AND hcgDataCodigo = " & oLib.CR_FormatData(P_colDtAltGfip, CR77LibLogin.HSIS.BDClasse)

            CR77LibLogin.HSIS.BDConexao.Execute(sSQL)
        End If

        ' On the normal path the result is 0. Exit Function at TrataSaida keeps execution from
        ' falling into the error handler.
        fSalvaHistCodGfip = 0

TrataSaida:
        ' Both the normal path and the handler (through Resume TrataSaida) pass here, so the
        ' recordset is closed either way.
        If Not RsTmp Is Nothing Then RsTmp.Close()
        RsTmp = Nothing
        Exit Function
TrataErro:
        oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Atualização Hist. Cód Gfip")
        fSalvaHistCodGfip = 1
        Resume TrataSaida
        Resume
    End Function
    '---------------------------------------------------------------------------------------
    ' Procedure : fSalvaHistCodHorario
    ' Purpose   : Salva o Histórico do Código de Horário
    '---------------------------------------------------------------------------------------
    '
    Private Function fSalvaHistCodHorario(pTpSalva As Short) As Short
        Dim sSQL As String = ""
        Dim RsTmp As Recordset
        Dim bHistAberto As Boolean = False

        On Error GoTo TrataErro

        ' A query over the whole table opens first, and bHistAberto records that it worked. If
        ' this query fails, the flag is still False and the handler returns 0 without reporting
        ' anything.
        sSQL = "SELECT * FROM RGL_HISTORICO_HORARIO"

        RsTmp = CR77LibLogin.HSIS.BDConexao.Execute(sSQL, , 0)
        bHistAberto = True

        ' The date check comes after the table query here, so the function leaves through
        ' TrataSaida to close that recordset instead of using Exit Function.
        If Not IsDate(P_colDtAltHor) Then
            fSalvaHistCodHorario = 0
            GoTo TrataSaida
        End If

        ' With pTpSalva = 1, all of the person's schedule history rows are removed before the
        ' dated row is written.
        If pTpSalva = 1 Then
            sSQL = "DELETE FROM RGL_HISTORICO_HORARIO "
            sSQL = sSQL & " WHERE CodPessoa = " & mCodPessoa

            CR77LibLogin.HSIS.BDConexao.Execute(sSQL)
        End If

        sSQL = "SELECT * FROM RGL_HISTORICO_HORARIO WHERE CodPessoa = " & mCodPessoa
        sSQL = sSQL & " AND DataAlteracao = " & oLib.CR_FormatData(P_colDtAltHor, CR77LibLogin.HSIS.BDClasse)

        ' The first recordset is closed before the variable is reused for the person-and-date
        ' lookup.
        RsTmp.Close()
        RsTmp = Nothing
        RsTmp = CR77LibLogin.HSIS.BDConexao.Execute(sSQL, , 0)

        ' No row for this date means a plain insert, with Observacao reading "Incluído via
        ' Registro de Pessoal" followed by today's date.
        If RsTmp.EOF Then
            sSQL = "INSERT INTO RGL_HISTORICO_HORARIO "
            sSQL = sSQL & "(CodPessoa,DataAlteracao,CodHorario,Observacao "
            ' When CustomID is "CST0139", four document columns are added: number, type, date and
            ' observation. Unlike the GFIP table, there is no retroactive date.
            If CR77LibLogin.HSIS.CustomID = "CST0139" Then
                sSQL = sSQL & ", NroDocumento"
                sSQL = sSQL & ", TipoDocumento"
                sSQL = sSQL & ", DataDocumento"
                sSQL = sSQL & ", ObservacaoDocumento"
            End If
            sSQL = sSQL & " ) VALUES ("
            sSQL = sSQL & mCodPessoa & ","
            sSQL = sSQL & oLib.CR_FormatDataEdit(P_colDtAltHor, CR77LibLogin.HSIS.BDClasse) & ","
            sSQL = sSQL & "'" & Replace(txCampo(11).Text, "'", "''") & "',"
            ' VB.Today is turned into text by string concatenation, so the date inside Observacao
            ' follows the current culture's format.
            sSQL = sSQL & "'Incluído via Registro de Pessoal " & VB.Today & "'"
            If CR77LibLogin.HSIS.CustomID = "CST0139" Then
                sSQL = sSQL & ",'" & Replace(P_colNroDocumentoAltHor, "'", "''") & "'"
                sSQL = sSQL & ",'" & Replace(P_colTipoDocumentoAltHor, "'", "''") & "'"

                If IsDate6(P_colDataDocumentoAltHor) Then
                    sSQL = sSQL & "," & oLib.CR_FormatData(P_colDataDocumentoAltHor, CR77LibLogin.HSIS.BDClasse)
                Else
                    sSQL = sSQL & ", null"
                End If

                sSQL = sSQL & ",'" & oLib.CR_fCheckTexto(P_colObservacaoDocumentoAltHor) & "'"
            End If
            sSQL = sSQL & ")"

            CR77LibLogin.HSIS.BDConexao.Execute(sSQL)
        Else
            ' An existing row for the same date is replaced by delete-then-insert rather than
            ' updated. The new row's Observacao then says "Alterado" instead of "Incluído".
            sSQL = "DELETE FROM RGL_HISTORICO_HORARIO "
            sSQL = sSQL & " WHERE CodPessoa = " & mCodPessoa
            sSQL = sSQL & " AND DataAlteracao = " & oLib.CR_FormatData(P_colDtAltHor, CR77LibLogin.HSIS.BDClasse)

            CR77LibLogin.HSIS.BDConexao.Execute(sSQL)

            sSQL = "INSERT INTO RGL_HISTORICO_HORARIO "
            sSQL = sSQL & "(CodPessoa,DataAlteracao,CodHorario,Observacao "
            If CR77LibLogin.HSIS.CustomID = "CST0139" Then
                sSQL = sSQL & ", NroDocumento"
                sSQL = sSQL & ", TipoDocumento"
                sSQL = sSQL & ", DataDocumento"
                sSQL = sSQL & ", ObservacaoDocumento"
            End If
            sSQL = sSQL & " ) VALUES ("
            sSQL = sSQL & mCodPessoa & ","
            sSQL = sSQL & oLib.CR_FormatDataEdit(P_colDtAltHor, CR77LibLogin.HSIS.BDClasse) & ","
            sSQL = sSQL & "'" & Replace(txCampo(11).Text, "'", "''") & "',"
            sSQL = sSQL & "'Alterado via Registro de Pessoal " & VB.Today & "'"
            If CR77LibLogin.HSIS.CustomID = "CST0139" Then
                sSQL = sSQL & ",'" & Replace(P_colNroDocumentoAltHor, "'", "''") & "'"
                sSQL = sSQL & ",'" & Replace(P_colTipoDocumentoAltHor, "'", "''") & "'"

                If IsDate6(P_colDataDocumentoAltHor) Then
                    sSQL = sSQL & "," & oLib.CR_FormatData(P_colDataDocumentoAltHor, CR77LibLogin.HSIS.BDClasse)
                Else
                    sSQL = sSQL & ", null"
                End If

                sSQL = sSQL & ",'" & oLib.CR_fCheckTexto(P_colObservacaoDocumentoAltHor) & "'"
            End If
            sSQL = sSQL & ")"

            CR77LibLogin.HSIS.BDConexao.Execute(sSQL)
        End If

        fSalvaHistCodHorario = 0

TrataSaida:
        If Not RsTmp Is Nothing Then RsTmp.Close()
        RsTmp = Nothing
        Exit Function
TrataErro:
        ' Errors raised before the table query succeeded return 0 silently. Later errors are
        ' reported and return 1.
        If Not bHistAberto Then
            fSalvaHistCodHorario = 0
            Resume TrataSaida
        End If

        oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Atualização Hist. Cód Horário")
        fSalvaHistCodHorario = 1
        Resume TrataSaida
    End Function
    '---------------------------------------------------------------------------------------
    ' Procedure : fSalvaHistSindicato
    ' Purpose   : Salva o Histórico do Sindicato
    '---------------------------------------------------------------------------------------
    '
    Private Function fSalvaHistSindicato(pTpSalva As Short) As Short
        Dim sSQL As String = ""
        Dim RsTmp As Recordset

        On Error GoTo TrataErro

        ' This check runs before any query, so leaving directly has nothing to close.
        If Not IsDate(P_colDtAltSind) Then
            fSalvaHistSindicato = 0
            Exit Function
        End If

        ' The flag starts False, so an error while opening the table query below sends the handler
        ' down its silent path, which returns 0.
        Dim bHistAberto As Boolean = False

        ' Like the schedule version, the whole table is queried first; this only affects how the
        ' handler treats a later error.
        sSQL = "SELECT * FROM RGL_HISTORICO_SINDICATO"

        RsTmp = CR77LibLogin.HSIS.BDConexao.Execute(sSQL, , 0)
        bHistAberto = True

        If pTpSalva = 1 Then
            sSQL = "DELETE FROM RGL_HISTORICO_SINDICATO "
            sSQL = sSQL & " WHERE CodPessoa = " & mCodPessoa

            CR77LibLogin.HSIS.BDConexao.Execute(sSQL)
        End If

        sSQL = "SELECT * FROM RGL_HISTORICO_SINDICATO WHERE CodPessoa = " & mCodPessoa
        sSQL = sSQL & " AND DataAlteracao = " & oLib.CR_FormatData(P_colDtAltSind, CR77LibLogin.HSIS.BDClasse)

        RsTmp.Close()
        RsTmp = Nothing
        RsTmp = CR77LibLogin.HSIS.BDConexao.Execute(sSQL, , 0)

        ' This branch inserts when the date is new. The Else branch deletes and re-inserts when a
        ' row exists. There are no customer-specific columns in this table.
        If RsTmp.EOF Then
            sSQL = "INSERT INTO RGL_HISTORICO_SINDICATO "
            sSQL = sSQL & "(CodPessoa,DataAlteracao,CodSindicato,Observacao "
            sSQL = sSQL & " ) VALUES ("
            sSQL = sSQL & mCodPessoa & ","
            sSQL = sSQL & oLib.CR_FormatDataEdit(P_colDtAltSind, CR77LibLogin.HSIS.BDClasse) & ","
            ' The text of txCampo(10) is stored as CodSindicato, with quotes doubled.
            sSQL = sSQL & "'" & Replace(txCampo(10).Text, "'", "''") & "',"
            sSQL = sSQL & "'Incluído via Registro de Pessoal " & VB.Today & "'"
            sSQL = sSQL & ")"

            CR77LibLogin.HSIS.BDConexao.Execute(sSQL)
        Else
            sSQL = "DELETE FROM RGL_HISTORICO_SINDICATO "
            sSQL = sSQL & " WHERE CodPessoa = " & mCodPessoa
            sSQL = sSQL & " AND DataAlteracao = " & oLib.CR_FormatData(P_colDtAltSind, CR77LibLogin.HSIS.BDClasse)

            CR77LibLogin.HSIS.BDConexao.Execute(sSQL)

            sSQL = "INSERT INTO RGL_HISTORICO_SINDICATO "
            sSQL = sSQL & "(CodPessoa,DataAlteracao,CodSindicato,Observacao "
            sSQL = sSQL & " ) VALUES ("
            sSQL = sSQL & mCodPessoa & ","
            sSQL = sSQL & oLib.CR_FormatDataEdit(P_colDtAltSind, CR77LibLogin.HSIS.BDClasse) & ","
            sSQL = sSQL & "'" & Replace(txCampo(10).Text, "'", "''") & "',"
            sSQL = sSQL & "'Alterado via Registro de Pessoal " & VB.Today & "'"
            sSQL = sSQL & ")"

            CR77LibLogin.HSIS.BDConexao.Execute(sSQL)
        End If

        fSalvaHistSindicato = 0

TrataSaida:
        If Not RsTmp Is Nothing Then RsTmp.Close()
        RsTmp = Nothing
        Exit Function
TrataErro:
        ' Errors raised before the table query opened return 0 without a message. Errors after it
        ' are reported and return 1.
        If Not bHistAberto Then
            fSalvaHistSindicato = 0
            Resume TrataSaida
        End If

        oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Atualização Hist. Sindicato")
        fSalvaHistSindicato = 1
        Resume TrataSaida
    End Function
#End Region

    ''' <summary>
    ''' Autorizado is passed by reference back to the caller. It is set to False while the toolbar's
    ''' Gravar button is active, and True otherwise.
    ''' </summary>
    Public Sub CR_Unload(ByRef Autorizado As Boolean)
        If CRTBAR1.CR_BotaoAtivo(CRToolBar80.crEnumTBBotoes.crTBGravar) Then
            Autorizado = False
            Exit Sub
        End If
        Autorizado = True
    End Sub
End Class
