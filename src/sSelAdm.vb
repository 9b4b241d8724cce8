' Allocates external registration and record numbers from MATRICULA_EXTERNA, checks whether a
' given registration number is taken, and writes admission data into PESSOA_FUNC, HIST_LOTACAO and
' HIST_COD_GFIP. It also copies disability-aid rows from one person code to another and formats a
' plan value band label. The admission data comes from oPreCadAdm and the shared P_colCodPessoa,
' P_colNroMatric and P_colNroRegistro values, so these must be set before the save functions run.
' Each database routine builds SQL text, doubles single quotes in string values, runs it on
' HSIS.BDConexao and returns a status code. Error trapping is compiled only outside DEBUG builds,
' except in sSalvaAparDef, so in DEBUG builds errors reach the caller.
Option Strict Off
Option Explicit On

Imports ADODB
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Friend Class sSelAdm
	Inherits VBLibrary.VB6Form
	Dim liFilial As Short
	Dim iCondicao As Short
	Dim pCond1 As Short
	Dim pCond2 As Short
	Dim iAvosFV As Short
	Dim iAvosFP As Short
	Dim iAvos13 As Short
	Dim iTServico As Short
	Dim iDiasFimCtr As Short
	Dim llCompetResc As Integer
	
	Dim ldInIAqs As Object
	Dim ldFimAqs As Object
	
	''' <summary>
	''' Builds a display label for a value band. Band 0 gets a fixed label without a query.
	''' Otherwise the matching oPlanoValor row is looked up under P_EmpBenef. For example, band 3
	''' with Valor 1234.5 gives "Faixa: 3 (Valor: 1,234.50000)", with grouping and decimal marks set
	''' by the format call. On Error Resume Next makes any failure fall through silently.
	''' </summary>
	Private Function fGetStringFaixaVlr(ByVal pCdBnf As String, ByVal pCdPln As String, ByVal pTpBenef As String, ByVal pNroFax As Short) As String
		'---------------------------------------------------------------------
		On Error Resume Next
		
		' Stays empty when the band lookup finds nothing (Retorno not 0) or raises an error.
		fGetStringFaixaVlr = ""
		If pNroFax = 0 Then
			fGetStringFaixaVlr = "Faixa: 0 (Automática)"
		Else
			With oPlanoValor
				.CodEmpresa = P_EmpBenef
				.CodBeneficio = pCdBnf
				.CodPlano = pCdPln
				.TipoBeneficiario = pTpBenef
				.NroFaixa = pNroFax
				.MontaSet(2)
				If .Retorno = 0 Then
					'UPGRADE_WARNING: Couldn't resolve default property of object oPlanoValor.Valor. Click for more: 'ms-help://MS.VSCC.v10/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
					fGetStringFaixaVlr = "Faixa: " & pNroFax & " (Valor: " & VBLibrary.VB6Methods.Format6(.Valor, "#,##0.00000", 0, 0) & ")"
				End If
			End With
		End If
		'-------------------------------------------------------------------------------
	End Function
	
	''' <summary>
	''' Returns MAX(mteNroMatrExterno)+1 for the filtered scope. It returns 1 when nothing matches
	''' and -1 on a trapped error. For CustomID "CST0001" the loop runs again with the next upper
	''' bound whenever the result equals one of the listed bound values. For example, pass 1 uses a
	''' bound of 1250628. If it finds 1250627, the result is 1250628, so pass 2 repeats with a bound
	''' of 1266337.
	''' </summary>
	Function fBuscaProxMatricula(ByVal pCodEmp As String, ByVal pFilial As Short, Optional ByVal pCodAgrup As String = "", Optional ByVal pCand As Short = 0) As Integer
		'-----------------------------------------------------------------------------------------
		'UPGRADE_WARNING: Variables in an Optional parameter have an implicit initialization. Visual Basic must be restart to reset. Click for more: 'ms-help://MS.VSCC.v10/dv_commoner/local/redirect.htm?keyword="629979F3-FA1F-43C6-9FF6-A5237C3B32CF"'

        Dim lSql As String = ""
#If Not DEBUG Then
        On Error GoTo Errhand
#End If
        Dim ArqVersao As Short = 0
        Dim rSet As ADODB.Recordset
        Do
            ' Each pass starts from -1, so a pass that fails before assigning a result does not
            ' keep the previous pass's number.
            fBuscaProxMatricula = -1
            lSql = "SELECT Max(mteNroMatrExterno) as M FROM MATRICULA_EXTERNA"
            'UPGRADE_WARNING: Couldn't resolve default property of object P_InsControleMatricula. Click for more: 'ms-help://MS.VSCC.v10/dv_commoner/local/redirect.htm?keyword="FwA2A6BA-489B-485B-A938-69F9440BA0AD"'
            If P_InsControleMatricula = 1 Then
                lSql = lSql & " WHERE mteCodEmpresa='" & Replace(pCodEmp, "'", "''") & "' AND"
            Else
                lSql = lSql & " WHERE"
            End If
            'UPGRADE_WARNING: Couldn't resolve default property of object P_InsNumMatr. Click for more: 'ms-help://MS.VSCC.v10/dv_commoner/local/redirect.htm?keyword="FwA2A6BA-489B-485B-A938-69F9440BA0AD"'
            If P_InsNumMatr <> 1 Then
                lSql = lSql & " mteNroFilialChave=" & pFilial
            Else
                lSql = lSql & " mteNroFilialChave=0"
            End If
            If pCodAgrup <> "" Then
                ' TROCA PARA CODIGO DE AGRUPAMENTO
                lSql = lSql & " AND mteCodAgrupMatr='" & Replace(pCodAgrup, "'", "''") & "'"
            End If
            lSql = lSql & " AND mteCandidato=" & pCand
            ' Each pass adds one more specific bound, chosen by ArqVersao. After six passes the
            ' Select has no case left, and the query runs without an extra bound.
            If HSIS.CustomID = "CST0001" Then
                ' TRATAMENTO PARA BUSCAR MATRICULAS ABAIXO DE DETERMINADO NUMERO
                ArqVersao = ArqVersao + 1
                Select Case ArqVersao
                    Case 1
                        ' VERSAO 1 - ABAIXO DO NUMERO 1250628
                        lSql = lSql & " AND mteNroMatrExterno<1250628"
                    Case 2
                        ' VERSAO 1 - ABAIXO DO NUMERO 1266337
                        lSql = lSql & " AND mteNroMatrExterno<1266337"
                    Case 3
                        ' VERSAO 1 - ABAIXO DO NUMERO 1270372
                        lSql = lSql & " AND mteNroMatrExterno<1270372"
                    Case 4
                        ' VERSAO 1 - ABAIXO DO NUMERO 2101460 - NÃO ABRANGE GRUPO MATRICULAS BD CASO ANTIGO
                        lSql = lSql & " AND mteNroMatrExterno<2101460"
                    Case 5
                        ' VERSÃO 1 - ABAIXO DO NÚMERO 2101289
                        lSql = lSql & " AND mteNroMatrExterno<2101289"
                    Case 6
                        ' VERSAO 1 - ABAIXO DO NUMERO 2102534
                        lSql = lSql & " AND mteNroMatrExterno<2102534"
                End Select
            End If
            ' Closes the previous pass's recordset before requerying inside the loop.
            If Not rSet Is Nothing Then
                rSet.Close()
                rSet = Nothing
            End If
            rSet = HSIS.BDConexao.Execute(lSql, , 0)
            If rSet.EOF Then
                fBuscaProxMatricula = 1
                Exit Do
            End If
            ' MAX over zero matching rows returns one row holding NULL, so this is the usual path
            ' for an empty scope that yields 1.
            If IsDBNull(rSet.Fields("m").Value) Then
                fBuscaProxMatricula = 1
                Exit Do
            End If
            fBuscaProxMatricula = rSet.Fields("m").Value + 1

            ' Without the custom ID, a single pass is final. With it, the loop only ends once the
            ' result is not one of the six bound values.
            If HSIS.CustomID <> "CST0001" Then
                Exit Do
            ElseIf fBuscaProxMatricula <> 1250628 AndAlso fBuscaProxMatricula <> 1266337 AndAlso fBuscaProxMatricula <> 1270372 AndAlso fBuscaProxMatricula <> 2101289 AndAlso fBuscaProxMatricula <> 2101460 AndAlso fBuscaProxMatricula <> 2102534 Then
                Exit Do
            End If
        Loop

' Reached both on normal exit and via Resume from the handler, so the recordset is closed on both
' paths.
Fim_Sub:
        If Not rSet Is Nothing Then
            rSet.Close()
        End If
        rSet = Nothing
#If Not DEBUG Then
        Exit Function
Errhand:
		fBuscaProxMatricula = -1
		CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Próxima Matrícula")
		Resume Fim_Sub
#End If
    End Function
	
	''' <summary>
	''' Applies the same scope filters as fBuscaProxMatricula, plus an exact match on pCodPesq. It
	''' returns True when at least one row matches.
	''' </summary>
	Function fExisteMatricula(ByVal pCodEmp As String, ByVal pFilial As Short, Optional ByVal pCodAgrup As String = "", Optional ByVal pCand As Short = 0, Optional ByVal pCodPesq As Integer = 0) As Boolean
        '-----------------------------------------------------------------------------------------
		'UPGRADE_WARNING: Variables in an Optional parameter have an implicit initialization. Visual Basic must be restart to reset. Click for more: 'ms-help://MS.VSCC.v10/dv_commoner/local/redirect.htm?keyword="629979F3-FA1F-43C6-9FF6-A5237C3B32CF"'
		Dim lSql As String = ""
		Dim rSet As ADODB.Recordset
		
#If Not DEBUG Then
        On Error GoTo Errhand
#End If

            lSql = "SELECT mteNroMatrExterno as M FROM MATRICULA_EXTERNA"
			'UPGRADE_WARNING: Couldn't resolve default property of object P_InsControleMatricula. Click for more: 'ms-help://MS.VSCC.v10/dv_commoner/local/redirect.htm?keyword="FwA2A6BA-489B-485B-A938-69F9440BA0AD"'
			If P_InsControleMatricula = 1 Then
				lSql = lSql & " WHERE mteCodEmpresa='" & Replace(pCodEmp, "'", "''") & "' AND"
			Else
				lSql = lSql & " WHERE"
			End If
			'UPGRADE_WARNING: Couldn't resolve default property of object P_InsNumMatr. Click for more: 'ms-help://MS.VSCC.v10/dv_commoner/local/redirect.htm?keyword="FwA2A6BA-489B-485B-A938-69F9440BA0AD"'
			If P_InsNumMatr <> 1 Then
				lSql = lSql & " mteNroFilialChave=" & pFilial
			Else
				lSql = lSql & " mteNroFilialChave=0"
			End If
			If pCodAgrup <> "" Then
				' TROCA PARA CODIGO DE AGRUPAMENTO
				lSql = lSql & " AND mteCodAgrupMatr='" & Replace(pCodAgrup, "'", "''") & "'"
			End If
			lSql = lSql & " AND mteCandidato=" & pCand
            lSql = lSql & " and mteNroMatrExterno=" & pCodPesq

            ' Any returned row, even a single one, counts as existing. Only EOF gives False.
            rSet = HSIS.BDConexao.Execute(lSql, , 0)
            If rSet.EOF Then
                fExisteMatricula = False
            Else
                fExisteMatricula = True
            End If

Fim_Sub:
        If Not rSet Is Nothing Then
            rSet.Close()
        End If
        rSet = Nothing
#If Not DEBUG Then
        Exit Function
Errhand:
		' On error the number is reported as existing, so a failed check never lets the caller
		' treat the number as free.
		fExisteMatricula = True
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Verifica Existência Matrícula")
		Resume Fim_Sub
#End If
    End Function
	
''' <summary>
''' Returns the next record number, MAX(pffNroRegistro)+1, across people linked through
''' mteCodPessoa=pffCodPessoa. Unlike fBuscaProxMatricula, it always filters by company and uses the
''' real branch column mteNroFilial, not the branch key. It returns 1 when there is no row or the
''' maximum is NULL, and -1 on a trapped error.
''' </summary>
Private Function lfGetProxNrReg(ByVal pCodEmp As String, ByVal pFilial As Short, ByVal pCand As Short) As Integer
	Dim lSql As String = ""
	Dim rSet As ADODB.Recordset
	
#If Not DEBUG Then
    On Error GoTo Errhand
#End If

        lfGetProxNrReg = -1
        lSql = "SELECT Max(pffNroRegistro) as M FROM MATRICULA_EXTERNA,PESSOA_FIS_FUNC"
        lSql = lSql & " WHERE mteCodEmpresa='" & Replace(pCodEmp, "'", "''") & "'"
        lSql = lSql & " AND mteNroFilial=" & pFilial
        lSql = lSql & " AND mteCandidato=" & pCand
        lSql = lSql & " AND mteCodPessoa=pffCodPessoa"
        rSet = HSIS.BDConexao.Execute(lSql, , 0)
        If rSet.EOF Then
            lfGetProxNrReg = 1
        ElseIf IsDBNull(rSet.Fields("m").Value) Then
            lfGetProxNrReg = 1
        Else
            lfGetProxNrReg = rSet.Fields("m").Value + 1
        End If
Fim_Sub:
    If Not rSet Is Nothing Then
        rSet.Close()
    End If
    rSet = Nothing
#If Not DEBUG Then
    Exit Function
Errhand:
    lfGetProxNrReg = -1
    CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Próxima Matrícula")
    Resume Fim_Sub
#End If
End Function
''' <summary>
''' Copies each oPessoaDefic row of pCodPessoaAnt to pCodPessoa. The rows are walked with MontaSet
''' and LeProximo until Retorno is non-zero. A row is saved only when BuscaChave finds no existing
''' key, so running it again adds no duplicates. It returns 0 on completion and 1 on error, and this
''' trap is active in DEBUG builds too.
''' </summary>
Private Function sSalvaAparDef(ByVal pCodPessoaAnt As Integer, ByVal pCodPessoa As Integer) As Short
    On Error GoTo Errhand
        With oPessoaDefic
            .CodPessoa = pCodPessoaAnt
            .TotalSet = True
            .MontaSet()
            Do While .Retorno = 0
                .CodPessoa = pCodPessoa
				.TipoAparelhoDefic = .TipoAparelhoDefic
                If Not .BuscaChave Then
                    .Salva(1)
                End If
                ' Return codes above 2 are shown as messages, but the loop carries on to the next
                ' row.
                If .Retorno > 2 Then CR77Lib.oErr.CR_Msg(.Retorno, 16, "Salva")
                .LeProximo()
            Loop
        End With
        sSalvaAparDef = 0
Fim_Sub:
        Exit Function
Errhand:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Atualização Aparelhos")
        sSalvaAparDef = 1
        Resume Fim_Sub
End Function
''' <summary>
''' Inserts the PESSOA_FUNC row for P_colCodPessoa from oPreCadAdm when none exists yet. It returns
''' 0 on success and 1 on failure.
''' </summary>
Private Function sSalvaPfu() As Short
	Dim lSql As String = ""
	Dim iTemRegistro As Short
	
	Dim rSet As ADODB.Recordset
	
#If Not DEBUG Then
    On Error GoTo Errhand
#End If

        lSql = "SELECT * FROM PESSOA_FUNC WHERE pfuCodPessoa=" & P_colCodPessoa
        rSet = HSIS.BDConexao.Execute(lSql, , 0)
        If rSet.EOF Then
            iTemRegistro = 1
        Else
            iTemRegistro = 0
        End If
' Retry point. iTemRegistro was already decided, so a retry rebuilds the statement without
' querying again.
Grava:
        If iTemRegistro = 1 Then
            lSql = "INSERT INTO PESSOA_FUNC "
            lSql = lSql & "(pfuCodPessoa,pfuCodBancoPgto,pfuNroDigCCorrente,pfuTipoSalario,"
            lSql = lSql & "pfuCodRecebimento,pfuCodLotacao,pfuCodMaoObra,pfuDtInicioContrato,"
            lSql = lSql & "pfuTipoContrato,pfuMotivoContrato,pfuDtTerminoContrato,pfuCodGRPS,"
            lSql = lSql & "pfuCategTrab, pfuClasseContrib, pfuOcorrencia, pfuObservacao, pfuCodPessoaSuperv)"
            lSql = lSql & " VALUES ("
            lSql = lSql & P_colCodPessoa & ","
            lSql = lSql & "'" & Replace(Me.oPreCadAdm.CodBancoPgto, "'", "''") & "',"
            ' Optional values become SQL NULL: an empty account digit or end date, or a category,
            ' contribution class or occurrence code that is blank after Trim.
            If Me.oPreCadAdm.NroDigCCorrente <> "" Then
                lSql = lSql & "'" & Replace(Me.oPreCadAdm.NroDigCCorrente, "'", "''") & "',"
            Else
                lSql = lSql & "NULL,"
            End If
            lSql = lSql & "'" & Replace(Me.oPreCadAdm.TipoSalario, "'", "''") & "',"
            lSql = lSql & "'" & Replace(Me.oPreCadAdm.CodRecebimento, "'", "''") & "',"
            lSql = lSql & "'" & Replace(Me.oPreCadAdm.CodLotacao, "'", "''") & "',"
            lSql = lSql & "'" & Replace(Me.oPreCadAdm.CodMaoObra, "'", "''") & "',"
            lSql = lSql & oLib.CR_FormatDataEdit(Me.oPreCadAdm.DtInicioContrato, HSIS.BDClasse, "") & ","
            lSql = lSql & "'" & Replace(Me.oPreCadAdm.TipoContrato, "'", "''") & "',"
            lSql = lSql & "'" & Replace(Me.oPreCadAdm.MotivoContrato, "'", "''") & "',"
            If Me.oPreCadAdm.DtTerminoContrato <> "" Then
                lSql = lSql & oLib.CR_FormatDataEdit(Me.oPreCadAdm.DtTerminoContrato, HSIS.BDClasse, "") & ","
            Else
                lSql = lSql & "NULL,"
            End If
            ' CodGRPS is written without quotes, so it must already be numeric text.
            lSql = lSql & Me.oPreCadAdm.CodGRPS & ","
            If Trim(Me.oPreCadAdm.CategTrab) = "" Then
                lSql = lSql & "NULL,"
            Else
                lSql = lSql & "'" & Replace(Me.oPreCadAdm.CategTrab, "'", "''") & "',"
            End If
            If Trim(Me.oPreCadAdm.ClasseContrib) = "" Then
                lSql = lSql & "NULL,"
            Else
                lSql = lSql & "'" & Replace(Me.oPreCadAdm.ClasseContrib, "'", "''") & "',"
            End If
            If Trim(Me.oPreCadAdm.Ocorrencia) = "" Then
                lSql = lSql & "NULL,"
            Else
                lSql = lSql & "'" & Replace(Me.oPreCadAdm.Ocorrencia, "'", "''") & "',"
            End If
			' Observacao goes through CR_fCheckTexto instead of the quote-doubling Replace used
			' for the other text fields.
			lSql = lSql & "'" & oLib.CR_fCheckTexto(Me.oPreCadAdm.Observacao) & "',"
			Dim lCodPessoaSuperv As String
            ' A supervisor code of DBNull or -1 is both stored as NULL.
            If IsDBNull(Me.oPreCadAdm.CodPessoaSuperv) Then
                lCodPessoaSuperv = "NULL"
            Else
                lCodPessoaSuperv = CStr(Me.oPreCadAdm.CodPessoaSuperv)
            End If

            If lCodPessoaSuperv = "-1" Then
                lCodPessoaSuperv = "NULL"
            End If
            lSql = lSql & lCodPessoaSuperv & ")"
        End If
        HSIS.BDConexao.Execute(lSql, , -1)
        sSalvaPfu = 0
Fim_Sub:
    If Not rSet Is Nothing Then
        rSet.Close()
    End If
    rSet = Nothing
#If Not DEBUG Then
    Exit Function
Errhand:
    ' A handler result of 4 retries the write from Grava. Any other result ends with status 1.
    If CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Atualização") = 4 Then
        Resume Grava
    End If
    sSalvaPfu = 1
    Resume Fim_Sub
#End If
End Function
	
	''' <summary>
	''' Inserts one lotação history row for P_colCodPessoa, dated at the contract start. The insert
	''' happens only when no row exists with the same person, date and lotação code, so repeated
	''' saves add nothing. It returns 0 on success and 1 on error.
	''' </summary>
	Private Function sSalvaHistLotac() As Short
		Dim lSql As String = ""
		
		Dim rSet As ADODB.Recordset
		
#If Not DEBUG Then
        On Error GoTo Errhand
#End If

            lSql = "SELECT * FROM HIST_LOTACAO WHERE hltCodPessoa = " & P_colCodPessoa
            ' The lookup formats the date with CR_FormatData, while the insert uses
            ' CR_FormatDataEdit with an empty default.
            lSql = lSql & " AND hltDataEntrada = " & oLib.CR_FormatData(Me.oPreCadAdm.DtInicioContrato, HSIS.BDClasse)
            lSql = lSql & " AND hltCodLotacao = '" & Replace(Me.oPreCadAdm.CodLotacao, "'", "''") & "'"
            rSet = HSIS.BDConexao.Execute(lSql, , 0)
            If rSet.EOF Then
                lSql = "INSERT INTO HIST_LOTACAO "
                lSql = lSql & "(hltCodPessoa,hltDataEntrada,hltCodLotacao,hltCodEmpresa,"
                lSql = lSql & "hltNroFilial,hltNroMatrExterno,hltNroRegistro) VALUES ("
                lSql = lSql & P_colCodPessoa & ","
                lSql = lSql & oLib.CR_FormatDataEdit(Me.oPreCadAdm.DtInicioContrato, HSIS.BDClasse, "") & ","
                lSql = lSql & "'" & Replace(Me.oPreCadAdm.CodLotacao, "'", "''") & "',"
                lSql = lSql & "'" & Replace(Me.oPreCadAdm.CodEmpresa, "'", "''") & "',"
                lSql = lSql & Me.oPreCadAdm.NroFilial & ","
                lSql = lSql & P_colNroMatric & ","
                ' P_colNroRegistro is inserted as it is, including 0. fSalvaHistCodGfip instead
                ' stores NULL for 0.
                lSql = lSql & P_colNroRegistro & ")"
                HSIS.BDConexao.Execute(lSql, , -1)
            End If
            sSalvaHistLotac = 0
Fim_Sub:
        If Not rSet Is Nothing Then
            rSet.Close()
        End If
        rSet = Nothing
#If Not DEBUG Then
        Exit Function
Errhand:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Atualização Hist. Lotacao")
        sSalvaHistLotac = 1
        Resume Fim_Sub
#End If
	End Function
	
	''' <summary>
	''' Inserts the GFIP code history row for the person at the contract start date. The existence
	''' check uses only the person and the date, so a different category on the same date is not
	''' added. It returns 0 on success and 1 on error.
	''' </summary>
	Private Function fSalvaHistCodGfip() As Short
		Dim lSql As String = ""
		
		Dim rSet As ADODB.Recordset
		
#If Not DEBUG Then
        On Error GoTo Errhand
#End If

            lSql = "SELECT * FROM HIST_COD_GFIP WHERE hcgCodPessoa = " & P_colCodPessoa
            lSql = lSql & " AND hcgDataCodigo = " & oLib.CR_FormatData(Me.oPreCadAdm.DtInicioContrato, HSIS.BDClasse)
            rSet = HSIS.BDConexao.Execute(lSql, , 0)
            If rSet.EOF Then
                lSql = "INSERT INTO HIST_COD_GFIP "
                lSql = lSql & "(hcgCodPessoa,hcgDataCodigo,hcgCategTrab,hcgClasseContrib,hcgOcorrencia,"
                lSql = lSql & "hcgCodEmpresa,hcgNroFilial,hcgNroMatrExterno,hcgNroRegistro) VALUES ("
                lSql = lSql & P_colCodPessoa & ","
                lSql = lSql & oLib.CR_FormatDataEdit(Me.oPreCadAdm.DtInicioContrato, HSIS.BDClasse, "") & ","
                lSql = lSql & "'" & Replace(Me.oPreCadAdm.CategTrab, "'", "''") & "',"
                lSql = lSql & "'" & Replace(Me.oPreCadAdm.ClasseContrib, "'", "''") & "',"
                lSql = lSql & "'" & Replace(Me.oPreCadAdm.Ocorrencia, "'", "''") & "',"
                lSql = lSql & "'" & Replace(Me.oPreCadAdm.CodEmpresa, "'", "''") & "',"
                lSql = lSql & Me.oPreCadAdm.NroFilial & ","
                lSql = lSql & P_colNroMatric & ","
                ' A record number of 0 is stored as NULL here.
                If P_colNroRegistro = 0 Then
                    lSql = lSql & "NULL)"
                Else
                    lSql = lSql & P_colNroRegistro & ")"
                End If
                HSIS.BDConexao.Execute(lSql, , -1)
            End If
            fSalvaHistCodGfip = 0
Fim_Sub:
        If Not rSet Is Nothing Then
            rSet.Close()
        End If
        rSet = Nothing
#If Not DEBUG Then
        Exit Function
Errhand:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Atualização Hist. Cód Gfip")
        fSalvaHistCodGfip = 1
        Resume Fim_Sub
#End If
	End Function
End Class
