' Writes a new hire's pre-admission data into the database as plain SQL text. sSalvaPff inserts
' the employee row into PESSOA_FIS_FUNC, and sSalvaHistSalar adds the first salary-history row
' dated at the contract start. Both call sBuscaDadosCargo, which fills form-level fields (group,
' class, salary table, effective date, union) that the callers then read back. Each save returns 0
' on success and 1 after its error handler has run.
Option Strict Off
Option Explicit On

Partial Friend Class sSelAdm
	Inherits VBLibrary.VB6Form

    ''' <summary>
    ''' Effective date of the salary table found by sBuscaDadosCargo. It is blank when none was
    ''' found, and sSalvaHistSalar then writes NULL.
    ''' </summary>
    Private dDataVigencia As String
    Private iNroNivel As Short

    '******************Retorna 1 - Erro
    Private Function sSalvaHistSalar() As Short

        Dim tblHistSalar As ADODB.Recordset
        Dim sSQL As String
        Dim sNomeCargo As String

        On Error GoTo Trata_Erro

        'VERIFICA SE EXISTE PESSOA , UTILIZA ESTE PADRAO PARA NAO INDUZIR O USUARIO.

        sSQL = "SELECT * FROM RGL_HISTORICO_SALARIAL "
        ' The existence check matches on person and contract start date, so a second call for the
        ' same hire adds no duplicate history row.
        sSQL = sSQL & " WHERE CodPessoa = " & CStr(P_colCodPessoa)
        sSQL = sSQL & " AND DataAlteracao = " & oLib.CR_FormatData(oPreCadAdm.DtInicioContrato, HSIS.BDClasse)

        tblHistSalar = HSIS.BDConexao.Execute(sSQL, , 0)

        If tblHistSalar.EOF Then
            'INICIO INCLUSAO DO HISTORICO DE SALARIO
            sSQL = "INSERT INTO RGL_HISTORICO_SALARIAL "
            sSQL = sSQL & "(CodPessoa,DataAlteracao,CodMotivo,CodEmpresaCargo, CodCargo, Denominacao, ValorSalario,"
            sSQL = sSQL & "VariacaoPercentual, CodGrupo, CodClasse, CodTabela, DataVigencia, NroNivel, CodEmpresa,"
            sSQL = sSQL & "NroFilial,NroRegistro, NroMatricula)"
            sSQL = sSQL & " VALUES ("
            sSQL = sSQL & CStr(P_colCodPessoa) & ","
            ' Text values below are quoted with embedded quotes doubled, so a name like O'Brien
            ' becomes 'O''Brien'.
            sSQL = sSQL & oLib.CR_FormatDataEdit(oPreCadAdm.DtInicioContrato, HSIS.BDClasse, "") & ","
            sSQL = sSQL & "'" & Replace(oPreCadAdm.MotivoHistSalario, "'", "''") & "',"
            sSQL = sSQL & "'" & Replace(P_EmpCargo, "'", "''") & "',"
            sSQL = sSQL & "'" & Replace(oPreCadAdm.CodCargo, "'", "''") & "',"
            sNomeCargo = oModObj.CR_f76GetNomeCargo(P_EmpCargo, oPreCadAdm.CodCargo)
            sSQL = sSQL & "'" & Replace(sNomeCargo, "'", "''") & "',"
            ' The salary is written after CR_DesformatVlr, and the fixed 0 after it fills the
            ' VariacaoPercentual column.
            sSQL = sSQL & oLib.CR_DesformatVlr(CStr(oPreCadAdm.ValorSalario)) & ",0," '0 -- Variacao Percentual
            ' Fills sCodGrupo, sCodClasse, sCodTabela and dDataVigencia, which the next columns
            ' read. The table code passed in is used as the group filter.
            sBuscaDadosCargo(oPreCadAdm.CodCargo, oPreCadAdm.CodTabSalarial)
            sSQL = sSQL & "'" & Replace(sCodGrupo, "'", "''") & "',"
            ' With no salary table, class, table, effective date and level are written as '', '',
            ' NULL and 0, but the group found above is still written.
            If sCodTabela <> "" Then
                sSQL = sSQL & "'" & Replace(sCodClasse, "'", "''") & "',"
                sSQL = sSQL & "'" & Replace(sCodTabela, "'", "''") & "',"
                If Trim(dDataVigencia) = "" Then
                    sSQL = sSQL & "NULL,"
                Else
                    sSQL = sSQL & oLib.CR_FormatDataEdit(dDataVigencia, HSIS.BDClasse, "") & ","
                End If
                sSQL = sSQL & oPreCadAdm.NivelSalarial & ","
            Else
                sSQL = sSQL & "'','',NULL,0,"
            End If
            sSQL = sSQL & "'" & Replace(P_colCodEmpresa, "'", "''") & "',"
            sSQL = sSQL & CStr(P_colNroFilial) & ","
            sSQL = sSQL & CStr(P_colNroRegistro) & ","
            sSQL = sSQL & CStr(P_colNroMatric) & ")"

            HSIS.BDConexao.Execute(sSQL, , -1)

        End If

        sSalvaHistSalar = 0

Sair:

        ' Runs on both normal and error exits, so the recordset is always closed once it was
        ' opened.
        If Not tblHistSalar Is Nothing Then
            tblHistSalar.Close()
        End If
        tblHistSalar = Nothing
        Exit Function

Trata_Erro:

        Call oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Atualização Hist. Salarial")
        ' Returns 1 after the error is reported, then leaves through Sair so cleanup still
        ' happens.
        sSalvaHistSalar = 1
        Resume Sair
    End Function
    ''' <summary>
    ''' Resolves a job's group and class, the current salary table with its effective date, and that
    ''' table's union. The results go into form-level fields that callers read after the call. Any
    ''' step that finds nothing ends the search early, and the fields keep their cleared values.
    ''' </summary>
    Private Sub sBuscaDadosCargo(ByVal pCodCargo As String, ByVal pCodGrupo As String)

        On Error GoTo Trata_Erro

        Dim oGrupoClasseCargo As New o76GrupoClasseCargo
        Dim oTabelaSalarial As New o76TabelaSalarial

        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbHourglass

        'ABRE CONEXAO COM O BANCO : CRHSTSAL80
        oGrupoClasseCargo.TipoBanco = HSIS.BDClasse
        ' Each lookup object gets its own connection setup before use, matched to the database
        ' type set on the line above.
        SetaConexao(oGrupoClasseCargo.BD)
        oTabelaSalarial.TipoBanco = HSIS.BDClasse
        SetaConexao(oTabelaSalarial.BD)

        'Zera Variaveis
        sCodGrupo = ""
        sCodClasse = ""
        sCodTabela = ""
        dDataVigencia = ""
        iNroNivel = 0
        sCodSindicato = ""
        sCodCargo = ""

        'BUSCA CODIGO DO GRUPO (NA GRUPO/CLASSE X CARGO) PELO CODIGO DA CLASSE
        If Trim(pCodCargo) = "" Then GoTo Sair

        With oGrupoClasseCargo
            .CodEmpresa = P_EmpCargo
            .CodCargo = pCodCargo
            .CodGrupo = pCodGrupo
            .LocalizaCargo()
            ' Retorno 2 stops at once. Any value other than 0 leaves sCodGrupo empty, so the check
            ' below also stops. For example, Retorno 1 exits there.
            If .Retorno = 2 Then GoTo Sair
            If .Retorno = 0 Then
                sCodGrupo = .CodGrupo
                sCodClasse = .CodClasse
            End If
        End With

        'BUSCA CODIGO TABELA SALARIAL E DATA VIGENCIA
        If sCodGrupo = "" Then
            GoTo Sair
        End If
        ' The table lookup uses the group and the admission's union code. If it returns False, the
        ' search ends before the union lookup.
        If Not oModObj.CR_fGetTabSalVigente(0, sCodGrupo, sCodTabela, dDataVigencia, P_tbsParGbl4, oPreCadAdm.CodSindicato) Then GoTo Sair

        'BUSCA SINDICATO (DADOS DA TABELA SALARIAL CORRETA)
        If sCodTabela = "" Then GoTo Sair
        With oTabelaSalarial
            .CodEmpresa = P_EmpCargo
            .CodGrupo = sCodGrupo
            .CodTabela = sCodTabela
            .DataVigencia = dDataVigencia
            .TotalSet = False
            ' Loads the salary table row without its date columns, keyed by company, group, table
            ' code and effective date. Only a Retorno of 0 copies the union code.
            .MontaSet(crEnumTBSModoMontaSet.e0tbsSemDatas)
            If .Retorno = 0 Then
                sCodSindicato = .CodSindicato
            End If
        End With

Sair:
        ' The hourglass set on entry is restored here on every normal exit. The error path
        ' restores it separately before raising.
        oGrupoClasseCargo = Nothing
        oTabelaSalarial = Nothing
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Exit Sub

Trata_Erro:

        ' The error is shown to the user and then raised again, so the caller's own error
        ' handling stops it from saving with incomplete fields.
        Dim lErrNro As Integer = Err.Number
        Dim sErrDesc As String = Err.Description
        ' The error is shown first, and its number and description were saved above so the
        ' re-raise carries the original values.
        Select Case oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Busca Dados do Cargo", 0)
        End Select
        MousePointer = VBLibrary.VBRUN.MousePointerConstants.vbDefault
        Err.Raise(lErrNro, , sErrDesc)
    End Sub

    '*****************************************************************************
    '**********************Salva e Atualiza a PreCadAdm******Cod.Pessoa***********
    '*****************************************************************************
    Private Function sSalvaPff() As Short
        Dim tblPff As ADODB.Recordset
        Dim sSQL As String
        ' 1 means no PESSOA_FIS_FUNC row exists for the person yet, so the insert text is built. 0
        ' skips building it.
        Dim sTemPff As Short
        Dim dVlrSalario As Double
        On Error GoTo Trata_Erro

        'VERIFICA SE EXISTE PESSOA , UTILIZA ESTE PADRAO PARA NAO INDUZIR O USUARIO.
        sSQL = "SELECT * FROM PESSOA_FIS_FUNC WHERE pffCodPessoa=" & CStr(P_colCodPessoa)
        tblPff = HSIS.BDConexao.Execute(sSQL, , 0)
        If tblPff.EOF Then
            sTemPff = 1
        Else
            sTemPff = 0
        End If
' The error handler's retry comes back here. The insert text is rebuilt from oPreCadAdm without
' running the existence query again.
TENTA_NOVAMENTE:

        If sTemPff = 1 Then
            ' Inserir o Pessoa Fisica 
            sSQL = "INSERT INTO PESSOA_FIS_FUNC"
            sSQL = sSQL & "(pffCodPessoa,pffTipoBeneficiario,pffCodSindicato,pffCodCargo,pffCodTabSalarial,pffNivelSalarial,"
            sSQL = sSQL & "pffCodClasse,pffCodHorario,pffNroRegistro,"

            sSQL = sSQL & "pffNroChapeira,pffPerAquisitivo,pffDataInicioATS,pffMultiContrato,pffNroMltContr,"
            sSQL = sSQL & "pffIdDirigSindic,pffCodCargoSindic,pffIdIntegrCipa,pffRAISComissao,"
            sSQL = sSQL & "pffRAISTpVinculo,pffRAISTpAdmissao,pffRAISTpSalario,pffRAISMes13Sal,"
            sSQL = sSQL & "pffRAISMesAdt13Sal,pffRAISNroMeses,pffRAISPartcipa,pffFGTSTpAdmissao,"
            sSQL = sSQL & "pffFGTSCodBanco,pffFGTSContaVinc,pffFGTSDtOpcao,pffCAGEDTpAdmissao,"
            sSQL = sSQL & "pffDtRescisao,pffDtAvisoPrevio,pffAvisoIndenizado,pffCausaResc,"
            sSQL = sSQL & "pffCodMotivoSaida,pffRAISCausaResc,pffFGTSCausaResc,pffCAGEDCausaResc,"
            sSQL = sSQL & "pffValorSalario,pffDiasVlTransp,pffNroPontosBeneficio,pffRacaCor)"
            sSQL = sSQL & " VALUES ("
            sSQL = sSQL & CStr(P_colCodPessoa) & ","
            sSQL = sSQL & "'1',"
            sSQL = sSQL & "'" & Replace(oPreCadAdm.CodSindicato, "'", "''") & "',"
            sSQL = sSQL & "'" & Replace(oPreCadAdm.CodCargo, "'", "''") & "',"


            ' Unless multiple group links per job are enabled (flag "1"), the salary table code is
            ' cleared on oPreCadAdm itself. Any later reader of that object sees the empty value.
            If Trim(sVincMultplGRupoCargo) <> "1" Then
                oPreCadAdm.CodTabSalarial = ""
            End If
            sSQL = sSQL & "'" & Replace(oPreCadAdm.CodTabSalarial, "'", "''") & "',"
            sSQL = sSQL & oPreCadAdm.NivelSalarial & ","

            sSQL = sSQL & "'" & Replace(oPreCadAdm.CodClasse, "'", "''") & "',"
            sSQL = sSQL & "'" & Replace(oPreCadAdm.CodHorario, "'", "''") & "',"

            ' A negative registration number is stored as NULL. For example, -1 writes NULL, while
            ' 0 is written as 0.
            If P_colNroRegistro > -1 Then
                sSQL = sSQL & CStr(P_colNroRegistro) & ","
            Else
                sSQL = sSQL & "NULL,"
            End If

            sSQL = sSQL & "'" & Replace(oPreCadAdm.NroChapeira, "'", "''") & "',"

            If oPreCadAdm.PerAquisitivo <> "" Then
                sSQL = sSQL & oLib.CR_FormatDataEdit(oPreCadAdm.PerAquisitivo, HSIS.BDClasse, "") & ","
            Else
                sSQL = sSQL & "NULL,"
            End If

            ' The fixed values from here fill the unused ATS, multi-contract, union-officer and
            ' CIPA columns with NULL or 0, in the same order as the column list.
            sSQL = sSQL & "NULL,"
            sSQL = sSQL & "0,"
            sSQL = sSQL & "NULL,"
            sSQL = sSQL & "0,NULL,"
            sSQL = sSQL & "0,"
            sSQL = sSQL & CStr(oPreCadAdm.RAISComissao) & ","

            If oPreCadAdm.RAISTpVinculo = "" Then
                sSQL = sSQL & "NULL,"
            Else

                sSQL = sSQL & "'" & Replace(oPreCadAdm.RAISTpVinculo, "'", "''") & "',"
            End If
            If oPreCadAdm.RAISTpAdmissao = "" Then
                sSQL = sSQL & "NULL,"
            Else
                sSQL = sSQL & "'" & Replace(oPreCadAdm.RAISTpAdmissao, "'", "''") & "',"
            End If
            If oPreCadAdm.RAISTpSalario = "" Then
                sSQL = sSQL & "NULL,"
            Else
                sSQL = sSQL & "'" & Replace(oPreCadAdm.RAISTpSalario, "'", "''") & "',"
            End If

            ' The NULLs here stand for the RAIS 13th-salary months and the RAIS month count, which
            ' are not known at admission.
            sSQL = sSQL & "NULL,"
            sSQL = sSQL & "NULL,"
            sSQL = sSQL & "NULL,"

            sSQL = sSQL & CStr(oPreCadAdm.RAISPartcipa) & ","
            If oPreCadAdm.FGTSTpAdmissao = "" Then
                sSQL = sSQL & "NULL,"
            Else
                sSQL = sSQL & "'" & Replace(oPreCadAdm.FGTSTpAdmissao, "'", "''") & "',"
            End If
            sSQL = sSQL & "'" & Replace(oPreCadAdm.FGTSCodBanco, "'", "''") & "',"
            If oPreCadAdm.FGTSContaVinc <> "" Then
                sSQL = sSQL & "'" & Replace(oPreCadAdm.FGTSContaVinc, "'", "''") & "',"
            Else
                sSQL = sSQL & "NULL,"
            End If
            If oPreCadAdm.FGTSDtOpcao <> "" Then
                sSQL = sSQL & oLib.CR_FormatDataEdit(oPreCadAdm.FGTSDtOpcao, HSIS.BDClasse, "") & ","
            Else
                sSQL = sSQL & "NULL,"
            End If

            If oPreCadAdm.CAGEDTpAdmissao = "" Then
                sSQL = sSQL & "NULL,"
            Else
                sSQL = sSQL & "'" & Replace(oPreCadAdm.CAGEDTpAdmissao, "'", "''") & "',"
            End If
            ' Termination-related columns, such as the termination date, notice date, notice
            ' indemnity flag and the termination causes, start empty or 0 for a new hire.
            sSQL = sSQL & "NULL,"
            sSQL = sSQL & "NULL,"
            sSQL = sSQL & "0,"


            sSQL = sSQL & "NULL,"
            sSQL = sSQL & "NULL,"

            sSQL = sSQL & "NULL,"
            sSQL = sSQL & "NULL,"
            sSQL = sSQL & "NULL,"


            ' The same flag as above chooses the group filter. With the flag off, an empty group
            ' lets the job lookup find its own group. With it on, the salary table code is used as
            ' the group.
            If Trim(sVincMultplGRupoCargo) <> "1" Then
                sCodGrupoCad = ""
                sBuscaDadosCargo(oPreCadAdm.CodCargo, sCodGrupoCad)
            Else
                sCodGrupoCad = oPreCadAdm.CodTabSalarial & ""
                sBuscaDadosCargo(oPreCadAdm.CodCargo, sCodGrupoCad)
            End If

            dVlrSalario = 0
            ' The level value is looked up only when a salary table was found. It uses the group,
            ' class, effective date and level set by sBuscaDadosCargo.
            If sCodTabela <> "" Then
                oModObj.CR_f76GetValorNivel(sCodGrupo, sCodTabela, dDataVigencia, sCodClasse, oPreCadAdm.NivelSalarial, dVlrSalario, P_tbsParGbl4, oPreCadAdm.CodSindicato)
            End If

            ' A table value replaces the entered salary. For example, a table value of 1500
            ' overwrites a typed 1400. If nothing is found, dVlrSalario stays 0 and the typed
            ' value is kept. If both are 0, NULL is written.
            If dVlrSalario <> 0 Then
                oPreCadAdm.ValorSalario = dVlrSalario
            End If

            If oPreCadAdm.ValorSalario <> 0 Then
                sSQL = sSQL & oLib.CR_DesformatVlr(CStr(oPreCadAdm.ValorSalario)) & ","
            Else
                sSQL = sSQL & "NULL,"
            End If

            ' Zero transport days is stored as NULL instead of 0.
            If oPreCadAdm.DiasVlTransp = 0 Then
                sSQL = sSQL & "NULL,"
            Else
                sSQL = sSQL & oPreCadAdm.DiasVlTransp & ","
            End If

            sSQL = sSQL & CStr(oPreCadAdm.NroPontosBeneficio) & ","

            If oPreCadAdm.RacaCor = "" Then
                sSQL = sSQL & "NULL)"
            Else
                sSQL = sSQL & "'" & Replace(oPreCadAdm.RacaCor, "'", "''") & "')"
            End If

        End If

        HSIS.BDConexao.Execute(sSQL, , -1)

        sSalvaPff = 0

sair:

        If Not tblPff Is Nothing Then
            tblPff.Close()
        End If
        tblPff = Nothing
        Exit Function
Trata_Erro:
        ' When the user picks Retry in the error dialog, the insert is rebuilt and run again. Any
        ' other choice returns 1 and goes through cleanup.
        If oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Atualização") = vbRetry Then
            Resume TENTA_NOVAMENTE
        End If
        sSalvaPff = 1
        Resume sair
    End Function

End Class
