' Fills a result table for the current station with the people matched by the search stored under
' pIdPesq, in two phases. The attribute phase turns stored attribute conditions into a WHERE
' clause over MATRICULA_EXTERNA, PESSOA_PESS and each referenced table, then inserts each distinct
' match with the attribute flag set. The factor phase turns stored factor and grade conditions
' into tests on CRL_PESSOA_PERFIL, then inserts new people or sets the factor flag on people
' already present. The PFL functions write TRN_RESULT_PSQATR. The RES functions read RES_IDENT_ATR
' and RES_IDENT_FAT, write RES_RESULT_PESQ and share vtMatr. Each run first deletes the rows of
' the current station and company.
Option Strict Off
Option Explicit On

Imports CR77Lib
Imports CR77LibLogin
Imports VBLibrary

Module I_PERFIL

    Public C_FG As TD_FatorGrau
    '==================================================================================
    Public P_pflRetorno As Short
    Public P_pflModoOperacao As Short
    Public P_pflDenom As String = ""
    Public P_pflIdentif As String = ""
    Public P_pflDescricao As String = ""
    Public P_pflCodCurso As String = ""
    Public P_pflCodEvento As String = ""
    '=======================================
    Public P_praCodAtributo As Short
    Public P_praNroSeq As Short
    Public P_praTipoAtrib As Short
    Public P_praValor As String = ""
    Public P_praCondicao As Short
    Public P_praLigacao As Short
    Public P_praAbreParent As Short
    Public P_praFechaParent As Short
    '=======================================
    Public P_prfCodGrupoFator As String = ""
    Public P_prfCodFator As String = ""
    Public P_prfNroGrau As Short
    Public P_prfDenomFator As String = ""
    Public P_prfLigacao As Short
    Public P_prfModoEdicao As Short
    Public P_prfAbreParent As Short
    Public P_prfFechaParent As Short
    '=======================================
    Public P_dgnNroDiag As String = "", P_dgnResp As String = ""
    Public P_dgnDescricao As String = "", P_dgnUsrPriv As String = ""
    Public P_dgnData As Object
    '=======================================
    Public P_fdgCodFator As String = ""
    Public P_fdgNroGrau As Short
    Public P_fdgPontos As Single
    ''' <summary>
    ''' Holds the person codes that a RES function inserted in its attribute phase, at indexes 1 up
    ''' to 32001, with index 0 left unused. The factor phase searches this array instead of querying
    ''' the result table once per person. Each RES function shrinks it to one element on entry and
    ''' erases it at Sai, so no codes carry over from one call to the next.
    ''' </summary>
    Public vtMatr() As Integer
    '=================================================================================
    Public Function PFL_fExecSelecao(ByVal pEscopo As Short, ByVal pIdPesq As Object, ByVal pForma As Short, ByVal pCand As Short) As Object
        '=================================================================================
        'pForma: 0=consulta
        '        1=define pessoas dentro e fora do perfil
        '        2=Retorna ao chamarno o total de pessoas selecionadas
        '=================================================================================
        'pCand:
        '0=Sem considerar condição de candidato
        '1=So candidatos
        '2=So nao candidatos
        '3=So ex-candidatos
        '4=Nao ex-candidatos
        '5=Todos exceto excluidos
        '6=Todos exceto excluidos e nao candidatos
        '=================================================================================
        Dim tabSimb() As TD_tabSimb
        ' Runs the search into TRN_RESULT_PSQATR. pForma 1 runs only the factor phase. A value
        ' above 1 runs the attribute phase and then the factor phase, so factors can flag people
        ' that attributes already inserted. Zero or below runs only the attribute phase. The
        ' result is 1 when the run completes and -1 after Err_ has handled an error. stkRetorno
        ' records where to continue once the factor phase reaches fim; the only push happens at
        ' Zera.
        Dim stkRetorno As New Stack(Of Integer)
        Dim nRetorno As Integer
        On Error GoTo Err_
        Dim wSqlPesq As String = "DELETE FROM TRN_RESULT_PSQATR WHERE"
        Dim wSqlTab As String = "", wSqlWhere As String = "", wSqlFinal As String = "", wSqlAux As String = ""
        Dim i As Short, wi As Short, wEncTab As Boolean, wSqlFat As String = ""
        Dim wcont As Integer
        Dim rsPesq As ADODB.Recordset, rsAux As ADODB.Recordset, rsTemp As ADODB.Recordset
        Dim wPref As String = "", wSuf As String = ""
        '----> Apaga RESULT_PSQATR do terminal
        wSqlPesq = wSqlPesq & " setNroEstacao=" & CStr(HSIS.NroEstacao)
        wSqlPesq = wSqlPesq & " and setCodEmpresa='" & HSIS.CodEmpresa & "'"
        ' Deletes only the rows of this station and company, before either phase runs. Even pForma
        ' 1 therefore starts from an empty result, and the factor phase's existence check sees
        ' only rows written by this run.
        HSIS.BDConexao.Execute(wSqlPesq)
        '--->
        PFL_fExecSelecao = 1
        ' Set before any work, so that a normal exit through Sai yields 1. pForma 1 jumps straight
        ' to Zera, which starts the factor phase with no attribute rows present.
        If pForma = 1 Then GoTo Zera
        '----> Monta WHERE e FROM com a pesquisa
        wSqlFinal = "SELECT pesCodPessoa,pesNomeExtenso,mteNroMatrExterno,mteCodEmpresa "
        wSqlTab = " FROM MATRICULA_EXTERNA,PESSOA_PESS"
        wSqlWhere = " WHERE mteCodPessoa=pesCodPessoa "
        ' With pEscopo 0, only registrations of the current company match. Any other value
        ' searches every company, so one person can come back once per registration; the insert
        ' loop below collapses those repeats.
        If pEscopo = 0 Then
            wSqlWhere = wSqlWhere & " AND mteCodEmpresa='" & HSIS.CodEmpresa & "'"
        End If
        ' Each pCand value from 1 to 6 adds one fixed filter on mteCandidato and mteUltSituacao. A
        ' value of 0, or any other value, adds no filter. The factor phase repeats the same
        ' mapping.
        If pCand = 1 Then
            wSqlWhere = wSqlWhere & " AND mteCandidato=1"
        ElseIf pCand = 2 Then
            wSqlWhere = wSqlWhere & " AND mteCandidato=0"
        ElseIf pCand = 3 Then
            wSqlWhere = wSqlWhere & " AND mteCandidato=0 AND mteUltSituacao<>'3'"
        ElseIf pCand = 4 Then
            wSqlWhere = wSqlWhere & " AND mteCandidato=0 AND mteUltSituacao='3'"
        ElseIf pCand = 5 Then
            wSqlWhere = wSqlWhere & " AND mteUltSituacao<>'3'"
        ElseIf pCand = 6 Then
            wSqlWhere = wSqlWhere & " AND (mteCandidato=1 OR mteUltSituacao='3')"
        End If
        ' Loads the attribute conditions stored for pIdPesq in the current company. Each one is
        ' joined to its TRN_ATRIBUTO definition, which supplies the column name, source table, key
        ' column and value type. The identifier goes through fSqlTexto so that a quote inside it
        ' stays inside the literal.
        wSqlPesq = "SELECT * FROM TRN_IDENT_ATR,TRN_ATRIBUTO"
        wSqlPesq = wSqlPesq & " WHERE "
        wSqlPesq = wSqlPesq & " idaCodAtributo=atrCodAtributo"
        wSqlPesq = wSqlPesq & " AND idaCodEmpresa='" & HSIS.CodEmpresa & "'"
        wSqlPesq = wSqlPesq & " AND idaCodIdent='" & fSqlTexto(pIdPesq) & "'"
        rsPesq = HSIS.BDConexao.Execute(wSqlPesq, , 0)

        ' With no stored conditions, the attribute phase inserts nothing. Zera still starts the
        ' factor phase when pForma is above 0.
        If rsPesq.EOF Then GoTo Zera
        '----> Forma tabSimb() com as tabelas
        VB6ArrayMethods.Redim6(tabSimb, 0, 0)
        ' The condition text starts with " AND " because it is appended after the base WHERE
        ' clause built above.
        wSqlAux = " AND "
        wi = -1
        Do While Not rsPesq.EOF
            If wi < 0 Then
                tabSimb(0).tabela.Value = rsPesq.Fields("atrTabelaOrigem").Value
                tabSimb(0).Chave.Value = rsPesq.Fields("atrChave").Value
                wi = 0
            Else
                wEncTab = False
                For i = 0 To VB6ArrayMethods.UBound6(tabSimb, 1)
                    If Trim(tabSimb(i).tabela.Value) = rsPesq.Fields("atrTabelaOrigem").Value Then
                        wEncTab = True
                        Exit For
                    End If
                Next i
                If Not wEncTab Then
                    wi = wi + 1
                    VB6ArrayMethods.RedimPreserve6(tabSimb, 0, wi)
                    tabSimb(wi).tabela.Value = rsPesq.Fields("atrTabelaOrigem").Value
                    tabSimb(wi).Chave.Value = rsPesq.Fields("atrChave").Value
                End If
            End If
            ' A parenthesis flag of 1 opens or closes a group. Flags on different rows group
            ' several consecutive conditions, so the stored flags must balance for the statement
            ' to parse.
            If rsPesq.Fields("idaAbreParentese").Value = 1 Then
                wSqlAux = wSqlAux & "("
            End If
            ' The condition uses the bare column name from atrNomeInterno, without a table prefix.
            ' A name present in two joined tables would therefore be ambiguous to the database.
            wSqlAux = wSqlAux & rsPesq.Fields("atrNomeInterno").Value
            wPref = ""
            wSuf = ""
            ' idaCondicao 0 to 5 select a comparison operator. Codes 6 and 7 use LIKE with a
            ' trailing %, and 7 also adds a leading %. Any other code appends no operator.
            Select Case rsPesq.Fields("idaCondicao").Value
                Case 0 : wSqlAux = wSqlAux & " ="
                Case 1 : wSqlAux = wSqlAux & " >"
                Case 2 : wSqlAux = wSqlAux & " <"
                Case 3 : wSqlAux = wSqlAux & " >="
                Case 4 : wSqlAux = wSqlAux & " <="
                Case 5 : wSqlAux = wSqlAux & " <>"
                Case 6, 7
                    wSqlAux = wSqlAux & " LIKE "
                    If rsPesq.Fields("idaCondicao").Value = 7 Then
                        wPref = "%"
                    End If
                    wSuf = "%"
            End Select
            ' Type 0 values are quoted, escaped and wrapped in the wildcards chosen above. Types 1
            ' and 2 go through the library formatters and never get wildcards. Example: column X,
            ' condition 7, type 0 and value ab give X LIKE '%ab%'. With condition 6 the same row
            ' gives X LIKE 'ab%'.
            Select Case rsPesq.Fields("atrTipoAtributo").Value
                Case 0 'Alfanumerico
                    wSqlAux = wSqlAux & "'" & wPref & fSqlTexto(rsPesq.Fields("idaValorAtributo").Value) & wSuf & "'"
                Case 1 'Numerico
                    wSqlAux = wSqlAux & oLib.CR_DesformatVlr(rsPesq.Fields("idaValorAtributo").Value)
                Case 2 'Data
                    wSqlAux = wSqlAux & oLib.CR_FormatData(rsPesq.Fields("idaValorAtributo").Value, HSIS.BDClasse)
            End Select
            If rsPesq.Fields("idaFechaParentese").Value = 1 Then
                wSqlAux = wSqlAux & ")"
            End If
            ' Code 1 links the next condition with AND and code 2 with OR. Any other value adds
            ' nothing, which is how the last condition closes the list.
            Select Case rsPesq.Fields("idaLigacao").Value
                Case 1 : wSqlAux = wSqlAux & " AND "
                Case 2 : wSqlAux = wSqlAux & " OR "
            End Select
            rsPesq.MoveNext()
        Loop
        ' Adds each collected table to FROM together with its join. MATRICULA_EXTERNA and
        ' PESSOA_PESS are already in the base query, so they add nothing here.
        For i = 0 To VB6ArrayMethods.UBound6(tabSimb, 1)
            Select Case UCase(Trim(tabSimb(i).tabela.Value))
                Case "MATRICULA_EXTERNA"
                    'nada
                Case "PESSOA_PESS"
                    'nada
                Case "CES_CARGO"
                    ' CES_CARGO is reached through PESSOA_FIS_FUNC and EMPRESA_DESCRITOR. The
                    ' InStr check skips adding PESSOA_FIS_FUNC when an earlier table in this loop
                    ' already put it in the FROM list.
                    If InStr(1, wSqlTab, "PESSOA_FIS_FUNC") = 0 Then
                        wSqlTab = wSqlTab & ", PESSOA_FIS_FUNC"
                        wSqlWhere = wSqlWhere & " AND MATRICULA_EXTERNA.mteCodPessoa = PESSOA_FIS_FUNC.pffCodPessoa"
                    End If
                    wSqlTab = wSqlTab & ", EMPRESA_DESCRITOR, CES_CARGO"
                    wSqlWhere = wSqlWhere & " AND MATRICULA_EXTERNA.mteCodEmpresa = EMPRESA_DESCRITOR.dcrCodEmpresa"
                    wSqlWhere = wSqlWhere & " AND EMPRESA_DESCRITOR.dcrCodEmpCargo = CES_CARGO.CodEmpresa"
                    wSqlWhere = wSqlWhere & " AND PESSOA_FIS_FUNC.pffCodCargo = CES_CARGO.CodCargo"
                ' Any other table is joined by requiring its key column to equal mteCodPessoa.
                Case Else
                    wSqlTab = wSqlTab & "," & Trim(tabSimb(i).tabela.Value)
                    wSqlWhere = wSqlWhere & " AND mteCodPessoa=" & Trim(tabSimb(i).tabela.Value) & "." & Trim(tabSimb(i).Chave.Value)
            End Select
        Next i
        ' Example shape: SELECT ... FROM MATRICULA_EXTERNA,PESSOA_PESS,T WHERE
        ' mteCodPessoa=pesCodPessoa AND mteCodPessoa=T.K AND X LIKE 'ab%'. Sorting by person code
        ' is what lets the loop below drop repeated rows with a single comparison.
        wSqlFinal = wSqlFinal & wSqlTab & wSqlWhere & wSqlAux
        wSqlFinal = wSqlFinal & " ORDER BY pesCodPessoa ASC"
        rsTemp = HSIS.BDConexao.Execute(wSqlFinal, , 0)
        If Not rsTemp.EOF Then
            wcont = 0
            Do While Not rsTemp.EOF
                ' Joins can return a person several times, for example once per registration when
                ' pEscopo is not 0. Rows arrive sorted, so comparing each code with the last
                ' inserted code in wcont inserts every person once. Example: codes 7, 7, 9 give
                ' two inserts.
                If wcont <> rsTemp.Fields("pesCodPessoa").Value Then
                    wSqlPesq = "INSERT INTO TRN_RESULT_PSQATR"
                    wSqlPesq = wSqlPesq & "(setNroEstacao,setCodEmpresa,setCodPessoa,setNomePessoa,"
                    wSqlPesq = wSqlPesq & "setMatricula,setCodEmpPessoa,setOrigAtr,setOrigFat)"
                    wSqlPesq = wSqlPesq & " VALUES ("
                    wSqlPesq = wSqlPesq & CStr(HSIS.NroEstacao) & ","
                    wSqlPesq = wSqlPesq & "'" & HSIS.CodEmpresa & "',"
                    wSqlPesq = wSqlPesq & rsTemp.Fields("pesCodPessoa").Value & ","
                    wSqlPesq = wSqlPesq & "'" & oLib.CR_fCheckTexto(CStr(rsTemp.Fields("pesNomeExtenso").Value)) & "',"
                    wSqlPesq = wSqlPesq & rsTemp.Fields("mteNroMatrExterno").Value & ","
                    wSqlPesq = wSqlPesq & "'" & rsTemp.Fields("mteCodEmpresa").Value & "',"
                    ' setOrigAtr 1 and setOrigFat 0 mark the row as found by attributes only. The
                    ' factor phase may later set setOrigFat on the same row.
                    wSqlPesq = wSqlPesq & "1,0)"
                    HSIS.BDConexao.Execute(wSqlPesq)
                    wcont = CInt(rsTemp.Fields("pesCodPessoa").Value)
                End If
                rsTemp.MoveNext()
                VB6Methods.DoEvents6()
            Loop
        End If
        rsTemp = Nothing
' When pForma is above 0, this pushes 1 and runs the factor phase; fim later pops the 1 and jumps
' to Sai. Otherwise the function ends here after the attribute phase.
Zera:
        If pForma > 0 Then
            stkRetorno.Push(1)
            GoTo Final_FAT
        End If
Sai:
        ' Common exit for every path, including the error path through Resume Sai. It drops the
        ' recordset references and erases tabSimb.
        rsPesq = Nothing : rsAux = Nothing : rsTemp = Nothing
        VB6ArrayMethods.Erase6(tabSimb)
        Exit Function
Err_:
        ' Reports the error through oErr, marks the call as failed with -1, then resumes at Sai
        ' for cleanup.
        oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Execução")
        PFL_fExecSelecao = -1
        Resume Sai
        Resume

Final_FAT:
        ' From here on, errors go to Err_, which reports them, returns -1 and leaves through Sai.
        ' Rows written before the error stay in the table.
        On Error GoTo Err_
        '----> Monta WHERE e FROM com o perfil
        wSqlPesq = "SELECT * FROM TRN_IDENT_FAT "
        wSqlPesq = wSqlPesq & " WHERE "
        wSqlPesq = wSqlPesq & " idfCodEmpresa='" & HSIS.CodEmpresa & "'"
        wSqlPesq = wSqlPesq & " AND idfCodIdent='" & fSqlTexto(pIdPesq) & "'"
        ' Factor conditions are sorted by group, factor and grade. Their parenthesis and connector
        ' flags are therefore combined in that sorted order.
        wSqlPesq = wSqlPesq & " ORDER BY idfCodGrupoFator, idfCodfator, idfCodGrau ASC"
        rsAux = HSIS.BDConexao.Execute(wSqlPesq, , 0)
        ' With no factor conditions, fim pops the pushed 1 and leaves through Sai, and the
        ' attribute results stay as written.
        If rsAux.EOF Then GoTo fim
        wSqlFat = ""
        Do While Not rsAux.EOF
            ' The opening parenthesis comes before the candidate and company filters, so a group
            ' wraps those filters as well as the subquery tests.
            If rsAux.Fields("idfAbreParentese").Value = 1 Then
                wSqlFat = wSqlFat & "("
            End If
            ' The candidate and company filters are repeated inside every term instead of once
            ' around the whole clause. This way each side of an OR still carries them, because the
            ' final WHERE uses wSqlFat without enclosing parentheses.
            If pCand = 1 Then
                wSqlFat = wSqlFat & " mteCandidato=1 AND "
            ElseIf pCand = 2 Then
                wSqlFat = wSqlFat & " mteCandidato=0 AND "
            ElseIf pCand = 3 Then
                wSqlFat = wSqlFat & " mteCandidato=0 AND mteUltSituacao<>'3' AND "
            ElseIf pCand = 4 Then
                wSqlFat = wSqlFat & " mteCandidato=0 AND mteUltSituacao='3' AND "
            ElseIf pCand = 5 Then
                wSqlFat = wSqlFat & " mteUltSituacao<>'3' AND "
            ElseIf pCand = 6 Then
                wSqlFat = wSqlFat & " (mteCandidato=1 OR mteUltSituacao='3') AND "
            End If
            If pEscopo = 0 Then
                wSqlFat = wSqlFat & " mteCodEmpresa='" & HSIS.CodEmpresa & "' AND "
            End If
            ' idfLigacao carries two codes. Divided by 3 it picks the test: 0 is IN at that grade,
            ' 1 is NOT IN at that grade, 2 is IN at any grade of the factor, 3 is NOT IN at any
            ' grade. The remainder picks the connector below: 0 none, 1 AND, 2 OR. Example: 4
            ' gives mteCodPessoa NOT IN the holders of that factor at that grade, followed by AND.
            ' Values above 11 add no test.
            Select Case rsAux.Fields("idfLigacao").Value
                Case 3, 4, 5
                    wSqlFat = wSqlFat & "mteCodPessoa NOT IN "
                    wSqlFat = wSqlFat & " (SELECT CodPessoa FROM CRL_PESSOA_PERFIL WHERE"
                    wSqlFat = wSqlFat & " CodGrupoFator='" & fSqlTexto(rsAux.Fields("idfCodGrupoFator").Value) & "'"
                    wSqlFat = wSqlFat & " AND CodFator='" & fSqlTexto(rsAux.Fields("idfCodFator").Value) & "'"
                    wSqlFat = wSqlFat & " AND OrdemGrau=" & rsAux.Fields("idfCodGrau").Value & ")"
                Case 0, 1, 2
                    wSqlFat = wSqlFat & "mteCodPessoa IN "
                    wSqlFat = wSqlFat & " (SELECT CodPessoa FROM CRL_PESSOA_PERFIL WHERE"
                    wSqlFat = wSqlFat & " CodGrupoFator='" & fSqlTexto(rsAux.Fields("idfCodGrupoFator").Value) & "'"
                    wSqlFat = wSqlFat & " AND CodFator='" & fSqlTexto(rsAux.Fields("idfCodFator").Value) & "'"
                    wSqlFat = wSqlFat & " AND OrdemGrau=" & rsAux.Fields("idfCodGrau").Value & ")"
                Case 9, 10, 11
                    wSqlFat = wSqlFat & "mteCodPessoa NOT IN "
                    wSqlFat = wSqlFat & " (SELECT CodPessoa FROM CRL_PESSOA_PERFIL WHERE"
                    wSqlFat = wSqlFat & " CodGrupoFator='" & fSqlTexto(rsAux.Fields("idfCodGrupoFator").Value) & "'"
                    wSqlFat = wSqlFat & " AND CodFator='" & fSqlTexto(rsAux.Fields("idfCodFator").Value) & "')"
                Case 6, 7, 8
                    wSqlFat = wSqlFat & "mteCodPessoa IN "
                    wSqlFat = wSqlFat & " (SELECT CodPessoa FROM CRL_PESSOA_PERFIL WHERE"
                    wSqlFat = wSqlFat & " CodGrupoFator='" & fSqlTexto(rsAux.Fields("idfCodGrupoFator").Value) & "'"
                    wSqlFat = wSqlFat & " AND CodFator='" & fSqlTexto(rsAux.Fields("idfCodFator").Value) & "')"
            End Select
            If rsAux.Fields("idfFechaParentese").Value = 1 Then
                wSqlFat = wSqlFat & ")"
            End If
            ' Reads the remainder part of the same code, so a row's test and its connector come
            ' from one value.
            Select Case rsAux.Fields("idfLigacao").Value
                Case 1, 4, 7, 10 : wSqlFat = wSqlFat & " AND "
                Case 2, 5, 8, 11 : wSqlFat = wSqlFat & " OR "
            End Select
            rsAux.MoveNext()
        Loop
        ' Selects registrations straight from MATRICULA_EXTERNA, so names here come from
        ' mteNomeExtenso, not from PESSOA_PESS as in the attribute phase.
        wSqlPesq = "SELECT mteCodEmpresa,mteNomeExtenso,mteNroMatrExterno, mteCodPessoa "
        wSqlPesq = wSqlPesq & " FROM MATRICULA_EXTERNA WHERE "
        If wSqlFat <> "" Then
            wSqlPesq = wSqlPesq & wSqlFat
        End If
        ' rsAux is closed before it is reused for the per-person existence checks below.
        rsAux.Close()
        rsAux = Nothing
        wSqlPesq = wSqlPesq & " ORDER BY mteCodPessoa ASC"
        rsTemp = HSIS.BDConexao.Execute(wSqlPesq, , 0)
        ' No registration passed the factor tests, so fim ends the run.
        If rsTemp.EOF Then GoTo fim

        Do While Not rsTemp.EOF
            '----> Verifica se a pessoa já está no arquivo
            wSqlPesq = "SELECT * FROM TRN_RESULT_PSQATR WHERE"
            ' There is no wcont check in this loop. Every row, including a second registration of
            ' the same person, is looked up in the result table, so repeats turn into updates
            ' instead of new rows.
            wSqlPesq = wSqlPesq & " setNroEstacao=" & CStr(HSIS.NroEstacao)
            wSqlPesq = wSqlPesq & " AND setCodEmpresa='" & HSIS.CodEmpresa & "'"
            wSqlPesq = wSqlPesq & " AND setCodPessoa=" & rsTemp.Fields("mteCodPessoa").Value
            rsAux = HSIS.BDConexao.Execute(wSqlPesq, , 0)
            ' A person missing from the results is inserted with flags 0 and 1. A person already
            ' there, from the attribute phase or an earlier row of this loop, only gets setOrigFat
            ' set to 1. Someone matched by both phases therefore ends with both flags at 1.
            If rsAux.EOF Then
                '----> Insere na TRN_RESULT_PSQATR
                wSqlPesq = "INSERT INTO TRN_RESULT_PSQATR"
                wSqlPesq = wSqlPesq & "(setNroEstacao,setCodEmpresa,setCodPessoa,setNomePessoa,"
                wSqlPesq = wSqlPesq & "setMatricula,setCodEmpPessoa,setOrigAtr,setOrigFat)"
                wSqlPesq = wSqlPesq & " VALUES ("
                wSqlPesq = wSqlPesq & CStr(HSIS.NroEstacao) & ","
                wSqlPesq = wSqlPesq & "'" & HSIS.CodEmpresa & "',"
                wSqlPesq = wSqlPesq & rsTemp.Fields("mteCodPessoa").Value & ","
                wSqlPesq = wSqlPesq & "'" & oLib.CR_fCheckTexto(CStr(rsTemp.Fields("mteNomeExtenso").Value)) & "',"
                wSqlPesq = wSqlPesq & rsTemp.Fields("mteNroMatrExterno").Value & ","
                wSqlPesq = wSqlPesq & "'" & rsTemp.Fields("mteCodEmpresa").Value & "',"
                wSqlPesq = wSqlPesq & "0,1)"
            Else
                wSqlPesq = "UPDATE TRN_RESULT_PSQATR"
                wSqlPesq = wSqlPesq & " SET setOrigFat = 1"
                wSqlPesq = wSqlPesq & " WHERE setNroEstacao=" & CStr(HSIS.NroEstacao)
                wSqlPesq = wSqlPesq & " AND setCodEmpresa='" & HSIS.CodEmpresa & "'"
                wSqlPesq = wSqlPesq & " AND setCodPessoa=" & rsTemp.Fields("mteCodPessoa").Value
            End If
            ' The lookup is closed before the write runs, so no recordset stays open from one
            ' person to the next.
            rsAux.Close()
            HSIS.BDConexao.Execute(wSqlPesq)
            rsTemp.MoveNext()
            VB6Methods.DoEvents6()
        Loop

        rsTemp = Nothing
        rsAux = Nothing

        On Error GoTo Err_
        GoTo fim

L_ErrRes:
        On Error GoTo Err_
fim:
        ' Every route into the factor phase passes through Zera, so the stack holds the 1 pushed
        ' there. fim pops it and jumps to Sai. An empty stack would raise an error, which Err_
        ' handles.
        If stkRetorno.Count = 0 Then Err.Raise(3)
        nRetorno = stkRetorno.Pop()
        If nRetorno = 1 Then GoTo Sai
    End Function

    ''' <summary>
    ''' Same two phases as PFL_fExecSelecao, but it reads RES_IDENT_ATR and RES_IDENT_FAT and writes
    ''' RES_RESULT_PESQ. It adds four things: an optional registration-date filter from pDtRegistro,
    ''' an optional row cap for one CustomID, a fixed rewrite of pfiDeficFisico conditions, and a
    ''' record in vtMatr of the people inserted by attributes. The factor phase uses that record to
    ''' choose between insert and update without a query per person. The result is 1, or -1 after
    ''' Err_.
    ''' </summary>
    Public Function RES_fExecSelecao(ByVal pEscopo As Short, ByVal pIdPesq As String, ByVal pForma As Short, ByVal pCand As Short, ByVal pDtRegistro As String) As Short
        'pForma: 0=consulta
        '        1=define pessoas dentro e fora do perfil
        '        2=Retorna ao chamarno o total de pessoas selecionadas
        '=================================================================================
        'pCand:
        '0=Sem considerar condição de candidato
        '1=So candidatos
        '2=So nao candidatos
        '3=So ex-candidatos
        '4=Nao ex-candidatos
        '5=Todos exceto excluidos
        '6=Todos exceto excluidos e nao candidatos
        Dim tabSimb() As TD_tabSimb
        ' nContMatr counts the distinct people inserted by the attribute phase. It stays 0 when
        ' that phase is skipped or finds nothing.
        Dim nContMatr As Integer, wHaPessoa As Boolean
        Dim stkRetorno As New Stack(Of Integer)
        Dim nRetorno As Integer

        On Error GoTo Err_
        Dim nAux As Short
        Dim wSqlAtr As String = "", wSqlCond As String = "", wLinX As String = "", wLiny As String = "", wLinAux As String = ""
        Dim i As Short, wi As Short, wEncTab As Boolean, wSqlFat As String = ""
        Dim wcont As Integer
        Dim rsAtr As ADODB.Recordset, rsAux As ADODB.Recordset, rsFat As ADODB.Recordset
        Dim s_Top As String = ""
        Dim wPref As String = "", wSuf As String = ""

        ' Starts vtMatr with only index 0, discarding any codes left by an earlier call.
        ReDim Preserve vtMatr(0)

        ' For this CustomID only, the value left in s_Top decides the cap. When it is numeric, for
        ' example 50, it becomes " TOP 50 ", which is placed after SELECT in both phase queries
        ' and limits how many rows each returns. For every other CustomID, s_Top stays empty and
        ' adds nothing.
        If HSIS.CustomID = "CST0049" Then
            'Pegar parametrização
            oFAD.CR_fGetParamGEF(0, "", 0, 39, s_Top)
            If VB6Methods.IsNumeric6(s_Top) Then
                s_Top = " TOP " & s_Top & " "
            End If
        End If

        '----> Apaga RESULT_PSQATR do terminal
        wSqlAtr = "DELETE FROM RES_RESULT_PESQ WHERE"
        wSqlAtr = wSqlAtr & " rrpNroEstacao=" & CStr(HSIS.NroEstacao)
        wSqlAtr = wSqlAtr & " and rrpCodEmpresa='" & HSIS.CodEmpresa & "'"
        ' Clears this station's rows for the current company, so both phases start from an empty
        ' result.
        HSIS.BDConexao.Execute(wSqlAtr)
        '--->
        RES_fExecSelecao = 1
        If pForma = 1 Then GoTo Zera
        '----> Monta WHERE e FROM com a pesquisa
        'Altera no sentido de garantir que o a pessoa seja identificada naum  só pela (codigo da) MATRICULA EXTERNA e agora tb pelo (codigo da) PESSOA
        wLinAux = "SELECT " & s_Top & " pesCodPessoa,pesNomeExtenso,mteNroMatrExterno,mteCodEmpresa "
        wLiny = " FROM MATRICULA_EXTERNA,PESSOA_PESS"

        ' A valid date in pDtRegistro joins PESSOA_CANDIDATO and keeps only people whose
        ' pcaDtRegistro is on or after it. The factor query applies the same filter. The table
        ' loop below then skips PESSOA_CANDIDATO so it is not joined twice.
        If VB6Methods.IsDate6(pDtRegistro) Then
            wLiny = wLiny & ",PESSOA_CANDIDATO"
        End If
        wLinX = " WHERE mteCodPessoa=pesCodPessoa "
        If VB6Methods.IsDate6(pDtRegistro) Then
            wLinX = wLinX & " AND mteCodPessoa=pcaCodPessoa "
            wLinX = wLinX & " AND pcaDtRegistro >=" & oLib.CR_FormatData(pDtRegistro, HSIS.BDClasse)
        End If
        If pEscopo = 0 Then
            wLinX = wLinX & " AND mteCodEmpresa='" & HSIS.CodEmpresa & "'"
        End If

        If pCand = 1 Then
            wLinX = wLinX & " AND mteCandidato=1"
        ElseIf pCand = 2 Then
            wLinX = wLinX & " AND mteCandidato=0"
        ElseIf pCand = 3 Then
            wLinX = wLinX & " AND mteCandidato=0 AND mteUltSituacao<>'3'"
        ElseIf pCand = 4 Then
            wLinX = wLinX & " AND mteCandidato=0 AND mteUltSituacao='3'"
        ElseIf pCand = 5 Then
            wLinX = wLinX & " AND mteUltSituacao<>'3'"
        ElseIf pCand = 6 Then
            wLinX = wLinX & " AND (mteCandidato=1 OR mteUltSituacao='3')"
        End If

        wSqlAtr = "SELECT * FROM RES_IDENT_ATR,TRN_ATRIBUTO"
        wSqlAtr = wSqlAtr & " WHERE "
        wSqlAtr = wSqlAtr & " iasCodAtributo=atrCodAtributo"
        wSqlAtr = wSqlAtr & " AND iasCodEmpresa='" & HSIS.CodEmpresa & "'"
        wSqlAtr = wSqlAtr & " AND iasCodIdent='" & fSqlTexto(pIdPesq) & "'"

        rsAtr = HSIS.BDConexao.Execute(wSqlAtr, , 0)

        If rsAtr.EOF Then GoTo Zera
        '----> Forma tabSimb() com as tabelas
        VB6ArrayMethods.Redim6(tabSimb, 0, 0)
        wSqlCond = " AND "
        wi = -1
        Do While Not rsAtr.EOF
            If wi < 0 Then
                tabSimb(0).tabela.Value = rsAtr.Fields("atrTabelaOrigem").Value
                tabSimb(0).Chave.Value = rsAtr.Fields("atrChave").Value
                wi = 0
            Else
                wEncTab = False
                For i = 0 To VB6ArrayMethods.UBound6(tabSimb, 1)
                    If Trim(tabSimb(i).tabela.Value) = rsAtr.Fields("atrTabelaOrigem").Value Then
                        wEncTab = True
                        Exit For
                    End If
                Next i
                If Not wEncTab Then
                    wi = wi + 1
                    VB6ArrayMethods.RedimPreserve6(tabSimb, 0, wi)
                    tabSimb(wi).tabela.Value = rsAtr.Fields("atrTabelaOrigem").Value
                    tabSimb(wi).Chave.Value = rsAtr.Fields("atrChave").Value
                End If
            End If
            If rsAtr.Fields("iasAbreParentese").Value = 1 Then
                wSqlCond = wSqlCond & "("
            End If
            ' Unlike PFL_fExecSelecao, each column is qualified with its source table, for example
            ' T.X. This keeps a column name that exists in two joined tables from being ambiguous.
            wSqlCond = wSqlCond & rsAtr.Fields("atrTabelaOrigem").Value & "." & rsAtr.Fields("atrNomeInterno").Value
            'verificando se é atributo deficiencia
            If rsAtr.Fields("atrNomeInterno").Value = "pfiDeficFisico" And (rsAtr.Fields("iasCondicao").Value = 0 Or rsAtr.Fields("iasCondicao").Value = 5) Then
                If rsAtr.Fields("iasCondicao").Value = 0 Then
                    wSqlCond = wSqlCond & " IN "
                Else
                    wSqlCond = wSqlCond & " Not IN "
                End If
                If rsAtr.Fields("iasValorAtributo").Value = 0 Then
                    wSqlCond = wSqlCond & "(0,2,3,4)"
                Else
                    wSqlCond = wSqlCond & "(1,5,6,7)"
                End If
            Else
                wPref = ""
                wSuf = ""
                Select Case rsAtr.Fields("iasCondicao").Value
                    Case 0 : wSqlCond = wSqlCond & "="
                    Case 1 : wSqlCond = wSqlCond & ">"
                    Case 2 : wSqlCond = wSqlCond & "<"
                    Case 3 : wSqlCond = wSqlCond & ">="
                    Case 4 : wSqlCond = wSqlCond & "<="
                    Case 5 : wSqlCond = wSqlCond & "<>"
                    Case 6, 7
                        wSqlCond = wSqlCond & " LIKE "
                        If rsAtr.Fields("iasCondicao").Value = 7 Then
                            wPref = "%"
                        End If
                        wSuf = "%"
                End Select
                Select Case rsAtr.Fields("atrTipoAtributo").Value
                    Case 0 'Alfanumerico
                        wSqlCond = wSqlCond & "'" & wPref & fSqlTexto(rsAtr.Fields("iasValorAtributo").Value) & wSuf & "'"
                    Case 1 'Numerico
                        wSqlCond = wSqlCond & oLib.CR_DesformatVlr(rsAtr.Fields("iasValorAtributo").Value)
                    Case 2 'Data
                        wSqlCond = wSqlCond & oLib.CR_FormatData(rsAtr.Fields("iasValorAtributo").Value, HSIS.BDClasse)
                End Select
            End If
            If rsAtr.Fields("iasFechaParentese").Value = 1 Then
                wSqlCond = wSqlCond & ")"
            End If
            Select Case rsAtr.Fields("iasLigacao").Value
                Case 1 : wSqlCond = wSqlCond & " AND "
                Case 2 : wSqlCond = wSqlCond & " OR "
            End Select
            rsAtr.MoveNext()
            VB6Methods.DoEvents6()
        Loop
        For i = 0 To VB6ArrayMethods.UBound6(tabSimb, 1)
            Select Case UCase(Trim(tabSimb(i).tabela.Value))
                Case "MATRICULA_EXTERNA"
                    'nada
                Case "PESSOA_PESS"
                    'nada
                Case "PESSOA_CANDIDATO"
                    ' When a date was given, PESSOA_CANDIDATO is already in FROM with its join. It
                    ' is added here only when no date was given.
                    If Not VB6Methods.IsDate6(pDtRegistro) Then
                        wLiny = wLiny & "," & Trim(tabSimb(i).tabela.Value)
                        wLinX = wLinX & " AND mteCodPessoa=" & Trim(tabSimb(i).tabela.Value) & "." & Trim(tabSimb(i).Chave.Value)
                    Else
                        'nada, pois já foi tratada noa caso acima
                    End If
                Case "CES_CARGO"
                    If InStr(1, wLiny, "PESSOA_FIS_FUNC") = 0 Then
                        wLiny = wLiny & ", PESSOA_FIS_FUNC"
                        wLinX = wLinX & " AND MATRICULA_EXTERNA.mteCodPessoa = PESSOA_FIS_FUNC.pffCodPessoa"
                    End If
                    wLiny = wLiny & ", EMPRESA_DESCRITOR, CES_CARGO"
                    wLinX = wLinX & " AND MATRICULA_EXTERNA.mteCodEmpresa = EMPRESA_DESCRITOR.dcrCodEmpresa"
                    wLinX = wLinX & " AND EMPRESA_DESCRITOR.dcrCodEmpCargo = CES_CARGO.CodEmpresa"
                    wLinX = wLinX & " AND PESSOA_FIS_FUNC.pffCodCargo = CES_CARGO.CodCargo"
                Case Else
                    wLiny = wLiny & "," & Trim(tabSimb(i).tabela.Value)
                    wLinX = wLinX & " AND mteCodPessoa=" & Trim(tabSimb(i).tabela.Value) & "." & Trim(tabSimb(i).Chave.Value)
            End Select
        Next i

        ' Same assembly as in PFL_fExecSelecao, but the TOP text follows SELECT, and the optional
        ' PESSOA_CANDIDATO join is already part of wLiny and wLinX.
        wLinAux = wLinAux & wLiny & wLinX & wSqlCond
        wLinAux = wLinAux & " ORDER BY pesCodPessoa ASC"
        rsAux = HSIS.BDConexao.Execute(wLinAux, , 0)
        wcont = 0
        nContMatr = 0
        If Not rsAux.EOF Then

            Do While Not rsAux.EOF
                If wcont <> rsAux.Fields("pesCodPessoa").Value Then
                    wSqlAtr = "INSERT INTO RES_RESULT_PESQ"
                    wSqlAtr = wSqlAtr & "(rrpNroEstacao,rrpCodEmpresa,rrpCodPessoa,rrpNomePessoa,"
                    wSqlAtr = wSqlAtr & "rrpMatricula,rrpCodEmpPessoa,rrpOrigAtr,rrpOrigFat)"
                    wSqlAtr = wSqlAtr & " VALUES ("
                    wSqlAtr = wSqlAtr & CStr(HSIS.NroEstacao) & ","
                    wSqlAtr = wSqlAtr & "'" & HSIS.CodEmpresa & "',"
                    wSqlAtr = wSqlAtr & rsAux.Fields("pesCodPessoa").Value & ","
                    wSqlAtr = wSqlAtr & "'" & oLib.CR_fCheckTexto(CStr(rsAux.Fields("pesNomeExtenso").Value)) & "',"
                    wSqlAtr = wSqlAtr & rsAux.Fields("mteNroMatrExterno").Value & ","
                    wSqlAtr = wSqlAtr & "'" & rsAux.Fields("mteCodEmpresa").Value & "',"
                    wSqlAtr = wSqlAtr & "1,0)"
                    HSIS.BDConexao.Execute(wSqlAtr)
                    wcont = CInt(rsAux.Fields("pesCodPessoa").Value)
                    ' nContMatr rises once per distinct person inserted, and each code is stored
                    ' at the index equal to the new count.
                    nContMatr = nContMatr + 1
                    ' Past 32001 the array stops growing while the counter keeps rising, and the
                    ' factor phase uses this to tell whether the array still holds every inserted
                    ' person. Example: 40000 inserts leave 32001 codes in vtMatr and nContMatr at
                    ' 40000.
                    If nContMatr <= 32001 Then
                        ReDim Preserve vtMatr(nContMatr)
                        vtMatr(nContMatr) = wcont
                    End If
                End If
                rsAux.MoveNext()
                VB6Methods.DoEvents6()
            Loop
        End If
        rsAux = Nothing


Zera:
        If pForma > 0 Then
            stkRetorno.Push(1)
            GoTo Final_FAT
        End If
Sai:
        ' Besides dropping the recordsets and tabSimb, this exit erases vtMatr, so the codes are
        ' valid only within this call.
        rsAtr = Nothing : rsAux = Nothing : rsFat = Nothing
        VB6ArrayMethods.Erase6(tabSimb)
        VB6ArrayMethods.Erase6(vtMatr)
        Exit Function
Err_:
        nAux = oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Execução")
        RES_fExecSelecao = -1
        Resume Sai
        Resume

Final_FAT:
        ' Errors in the factor phase go to Err_, which reports them and returns -1.
        On Error GoTo Err_
        '----> Monta WHERE e FROM com o perfil
        wSqlAtr = "SELECT * FROM RES_IDENT_FAT "
        wSqlAtr = wSqlAtr & " WHERE "
        wSqlAtr = wSqlAtr & " ifsCodEmpresa='" & HSIS.CodEmpresa & "'"
        wSqlAtr = wSqlAtr & " AND ifsCodIdent='" & fSqlTexto(pIdPesq) & "'"
        wSqlAtr = wSqlAtr & " ORDER BY ifsCodGrupoFator, ifsCodfator, ifsCodGrau ASC"
        rsFat = HSIS.BDConexao.Execute(wSqlAtr, , 0)
        ' With no stored factor conditions, fim ends the run through Sai and only the attribute
        ' results remain.
        If rsFat.EOF Then GoTo fim

        wSqlFat = ""
        Do While Not rsFat.EOF
            If rsFat.Fields("ifsAbreParentese").Value = 1 Then
                wSqlFat = wSqlFat & "("
            End If
            If pCand = 1 Then
                wSqlFat = wSqlFat & " mteCandidato=1 AND "
            ElseIf pCand = 2 Then
                wSqlFat = wSqlFat & " mteCandidato=0 AND "
            ElseIf pCand = 3 Then
                wSqlFat = wSqlFat & " mteCandidato=0 AND mteUltSituacao<>'3' AND "
            ElseIf pCand = 4 Then
                wSqlFat = wSqlFat & " mteCandidato=0 AND mteUltSituacao='3' AND "
            ElseIf pCand = 5 Then
                wSqlFat = wSqlFat & " mteUltSituacao<>'3' AND "
            ElseIf pCand = 6 Then
                wSqlFat = wSqlFat & " (mteCandidato=1 OR mteUltSituacao='3') AND "
            End If
            If pEscopo = 0 Then
                wSqlFat = wSqlFat & " mteCodEmpresa='" & HSIS.CodEmpresa & "' AND "
            End If
            ' Same code scheme as in PFL_fExecSelecao. The value divided by 3 picks IN or NOT IN,
            ' with or without the grade, and the remainder picks the connector below.
            Select Case rsFat.Fields("ifsLigacao").Value
                Case 3, 4, 5
                    wSqlFat = wSqlFat & "mteCodPessoa NOT IN "
                    wSqlFat = wSqlFat & " (SELECT CodPessoa FROM CRL_PESSOA_PERFIL WHERE"
                    wSqlFat = wSqlFat & " CodGrupoFator='" & fSqlTexto(rsFat.Fields("ifsCodGrupoFator").Value) & "'"
                    wSqlFat = wSqlFat & " AND CodFator='" & fSqlTexto(rsFat.Fields("ifsCodFator").Value) & "'"
                    wSqlFat = wSqlFat & " AND OrdemGrau=" & rsFat.Fields("ifsCodGrau").Value & ")"
                Case 0, 1, 2
                    wSqlFat = wSqlFat & "mteCodPessoa IN "
                    wSqlFat = wSqlFat & " (SELECT CodPessoa FROM CRL_PESSOA_PERFIL WHERE"
                    wSqlFat = wSqlFat & " CodGrupoFator='" & fSqlTexto(rsFat.Fields("ifsCodGrupoFator").Value) & "'"
                    wSqlFat = wSqlFat & " AND CodFator='" & fSqlTexto(rsFat.Fields("ifsCodFator").Value) & "'"
                    wSqlFat = wSqlFat & " AND OrdemGrau=" & rsFat.Fields("ifsCodGrau").Value & ")"
                Case 9, 10, 11
                    wSqlFat = wSqlFat & "mteCodPessoa NOT IN "
                    wSqlFat = wSqlFat & " (SELECT CodPessoa FROM CRL_PESSOA_PERFIL WHERE"
                    wSqlFat = wSqlFat & " CodGrupoFator='" & fSqlTexto(rsFat.Fields("ifsCodGrupoFator").Value) & "'"
                    wSqlFat = wSqlFat & " AND CodFator='" & fSqlTexto(rsFat.Fields("ifsCodFator").Value) & "')"
                Case 6, 7, 8
                    wSqlFat = wSqlFat & "mteCodPessoa IN "
                    wSqlFat = wSqlFat & " (SELECT CodPessoa FROM CRL_PESSOA_PERFIL WHERE"
                    wSqlFat = wSqlFat & " CodGrupoFator='" & fSqlTexto(rsFat.Fields("ifsCodGrupoFator").Value) & "'"
                    wSqlFat = wSqlFat & " AND CodFator='" & fSqlTexto(rsFat.Fields("ifsCodFator").Value) & "')"
            End Select
            If rsFat.Fields("ifsFechaParentese").Value = 1 Then
                wSqlFat = wSqlFat & ")"
            End If
            Select Case rsFat.Fields("ifsLigacao").Value
                Case 1, 4, 7, 10 : wSqlFat = wSqlFat & " AND "
                Case 2, 5, 8, 11 : wSqlFat = wSqlFat & " OR "
            End Select
            rsFat.MoveNext()
        Loop

        ' The factor query also gets the TOP text. When a date was given, it also gets the same
        ' PESSOA_CANDIDATO join and date filter.
        wSqlAtr = "SELECT " & s_Top & " mteCodEmpresa,mteNomeExtenso,mteNroMatrExterno, mteCodPessoa "

        If VB6Methods.IsDate6(pDtRegistro) Then
            wSqlAtr = wSqlAtr & " FROM MATRICULA_EXTERNA,PESSOA_CANDIDATO WHERE "
            wSqlAtr = wSqlAtr & " mteCodPessoa=pcaCodPessoa "
            wSqlAtr = wSqlAtr & " AND pcaDtRegistro >=" & oLib.CR_FormatData(pDtRegistro, HSIS.BDClasse)
            wSqlAtr = wSqlAtr & " AND "

        Else
            wSqlAtr = wSqlAtr & " FROM MATRICULA_EXTERNA WHERE "

        End If


        If wSqlFat <> "" Then
            ' wSqlFat is wrapped in parentheses so that its OR connectors cannot get around the
            ' date filter placed before it.
            wSqlAtr = wSqlAtr & "(" & wSqlFat & ")"
        End If
        ' rsFat is closed here and reused only for the per-person lookups further down.
        rsFat.Close() : rsFat = Nothing
        wSqlAtr = wSqlAtr & " ORDER BY mteCodPessoa ASC"
        rsAux = HSIS.BDConexao.Execute(wSqlAtr, , 0)
        If rsAux.EOF Then GoTo fim
        wcont = 0
        Do While Not rsAux.EOF
            ' Rows come sorted by mteCodPessoa, so wcont skips repeated registrations of the same
            ' person within this loop.
            If wcont <> rsAux.Fields("mteCodPessoa").Value Then

                ' Below 32001, the array holds every person the attribute phase inserted, so a
                ' linear search over indexes 1 to nContMatr decides between update and insert. At
                ' 32001 or more, the array may miss people, so each person is looked up in
                ' RES_RESULT_PESQ instead.
                If nContMatr < 32001 Then
                    'Nao pode dar erro de unbounded de array
                    wHaPessoa = False
                    ' With nContMatr 0, as when pForma is 1, this loop does not run and every
                    ' person found by factors is inserted.
                    For nAux = 1 To nContMatr
                        If vtMatr(nAux) = rsAux.Fields("mteCodPessoa").Value Then
                            wSqlAtr = "UPDATE RES_RESULT_PESQ"
                            wSqlAtr = wSqlAtr & " SET rrpOrigFat = 1"
                            wSqlAtr = wSqlAtr & " WHERE rrpNroEstacao=" & CStr(HSIS.NroEstacao)
                            wSqlAtr = wSqlAtr & " AND rrpCodEmpresa='" & HSIS.CodEmpresa & "'"
                            wSqlAtr = wSqlAtr & " AND rrpCodPessoa=" & rsAux.Fields("mteCodPessoa").Value
                            wHaPessoa = True
                            Exit For
                        End If
                    Next nAux

                    ' People found only by factors get flags 0 and 1. People from the attribute
                    ' phase only get rrpOrigFat set, and their rrpOrigAtr stays 1.
                    If Not wHaPessoa Then
                        '----> Insere pessoa na RES_RESULT_PESQ
                        wSqlAtr = "INSERT INTO RES_RESULT_PESQ"
                        wSqlAtr = wSqlAtr & "(rrpNroEstacao,rrpCodEmpresa,rrpCodPessoa,rrpNomePessoa,"
                        wSqlAtr = wSqlAtr & "rrpMatricula,rrpCodEmpPessoa,rrpOrigAtr,rrpOrigFat)"

                        wSqlAtr = wSqlAtr & " VALUES ("
                        wSqlAtr = wSqlAtr & CStr(HSIS.NroEstacao) & ","
                        wSqlAtr = wSqlAtr & "'" & HSIS.CodEmpresa & "',"
                        wSqlAtr = wSqlAtr & rsAux.Fields("mteCodPessoa").Value & ","
                        wSqlAtr = wSqlAtr & "'" & oLib.CR_fCheckTexto(CStr(rsAux.Fields("mteNomeExtenso").Value)) & "',"
                        wSqlAtr = wSqlAtr & rsAux.Fields("mteNroMatrExterno").Value & ","
                        wSqlAtr = wSqlAtr & "'" & rsAux.Fields("mteCodEmpresa").Value & "',"
                        wSqlAtr = wSqlAtr & "0,1)"

                    End If
                Else

                    wSqlAtr = "SELECT * FROM RES_RESULT_PESQ "
                    wSqlAtr = wSqlAtr & " WHERE rrpNroEstacao=" & CStr(HSIS.NroEstacao)
                    wSqlAtr = wSqlAtr & " AND rrpCodEmpresa='" & HSIS.CodEmpresa & "'"
                    wSqlAtr = wSqlAtr & " AND rrpCodPessoa=" & rsAux.Fields("mteCodPessoa").Value
                    ' This path runs one SELECT per person against this station's rows, so it
                    ' stays correct whatever vtMatr holds.
                    rsFat = HSIS.BDConexao.Execute(wSqlAtr, , 0)
                    If rsFat.EOF Then
                        '----> Insere pessoa na RES_RESULT_PESQ
                        wSqlAtr = "INSERT INTO RES_RESULT_PESQ"
                        wSqlAtr = wSqlAtr & "(rrpNroEstacao,rrpCodEmpresa,rrpCodPessoa,rrpNomePessoa,"
                        wSqlAtr = wSqlAtr & "rrpMatricula,rrpCodEmpPessoa,rrpOrigAtr,rrpOrigFat)"

                        wSqlAtr = wSqlAtr & " VALUES ("
                        wSqlAtr = wSqlAtr & CStr(HSIS.NroEstacao) & ","
                        wSqlAtr = wSqlAtr & "'" & HSIS.CodEmpresa & "',"
                        wSqlAtr = wSqlAtr & rsAux.Fields("mteCodPessoa").Value & ","
                        wSqlAtr = wSqlAtr & "'" & oLib.CR_fCheckTexto(CStr(rsAux.Fields("mteNomeExtenso").Value)) & "',"
                        wSqlAtr = wSqlAtr & rsAux.Fields("mteNroMatrExterno").Value & ","
                        wSqlAtr = wSqlAtr & "'" & rsAux.Fields("mteCodEmpresa").Value & "',"
                        wSqlAtr = wSqlAtr & "0,1)"
                    Else
                        wSqlAtr = "UPDATE RES_RESULT_PESQ"
                        wSqlAtr = wSqlAtr & " SET rrpOrigFat = 1"
                        wSqlAtr = wSqlAtr & " WHERE rrpNroEstacao=" & CStr(HSIS.NroEstacao)
                        wSqlAtr = wSqlAtr & " AND rrpCodEmpresa='" & HSIS.CodEmpresa & "'"
                        wSqlAtr = wSqlAtr & " AND rrpCodPessoa=" & rsAux.Fields("mteCodPessoa").Value
                    End If
                End If
                ' Executes the single UPDATE or INSERT chosen in either branch above, once for
                ' each distinct person.
                HSIS.BDConexao.Execute(wSqlAtr)
                wcont = CInt(rsAux.Fields("mteCodPessoa").Value)
            End If
            rsAux.MoveNext()
        Loop

        If Not (rsAux Is Nothing) Then rsAux.Close()
        rsAux = Nothing
        ' rsFat is non-Nothing here only when the per-person lookup branch ran.
        If Not (rsFat Is Nothing) Then rsFat.Close()
        rsFat = Nothing

        On Error GoTo Err_
        GoTo fim

L_ErrRes:
        On Error GoTo Err_
fim:
        ' As in PFL_fExecSelecao, fim pops the 1 pushed at Zera and leaves through Sai.
        If stkRetorno.Count = 0 Then Err.Raise(3)
        nRetorno = stkRetorno.Pop()
        If nRetorno = 1 Then GoTo Sai
    End Function

    ''' <summary>
    ''' A simpler variant of PFL_fExecSelecao that writes the same TRN_RESULT_PSQATR table.
    ''' Attribute conditions support only the six comparison operators. The factor phase joins
    ''' CRL_PESSOA_PERFIL directly under the aliases A and B instead of using IN subqueries. pForma,
    ''' the attribute-phase errors and the return value follow the same rules. An error in the
    ''' factor phase, however, reaches fim through L_ErrRes without passing Err_, so the call still
    ''' returns 1.
    ''' </summary>
    Public Function PFL_fExecSelecaoPadrao(ByVal pEscopo As Short, ByVal pIdPesq As Object, ByVal pForma As Short, ByVal pCand As Short) As Short
        '=================================================================================
        'pForma: 0=consulta
        '        1=define pessoas dentro e fora do perfil
        '        2=Retorna ao chamarno o total de pessoas selecionadas
        '=================================================================================
        'pCand:
        '0=Sem considerar condição de candidato
        '1=So candidatos
        '2=So nao candidatos
        '3=So ex-candidatos
        '4=Nao ex-candidatos
        '5=Todos exceto excluidos
        '6=Todos exceto excluidos e nao candidatos
        '=================================================================================
        Dim tabSimb() As TD_tabSimb
        Dim stkRetorno As New Stack(Of Integer)
        Dim nRetorno As Integer
        On Error GoTo Err_
        Dim wSqlPesq As String = "DELETE FROM TRN_RESULT_PSQATR WHERE"
        Dim wSqlTab As String = "", wSqlWhere As String = "", wSqlFinal As String = "", wSqlAux As String = ""
        Dim i As Short, wi As Short, wEncTab As Boolean
        Dim wPesRep As Short, wcont As Integer
        Dim wSqlPF As String = "", rsPesq As ADODB.Recordset, rsAux As ADODB.Recordset, rsTemp As ADODB.Recordset
        Dim wSimbolo As String = ""
        '----> Apaga RESULT_PSQATR do terminal
        wSqlPesq = wSqlPesq & " setNroEstacao=" & CStr(HSIS.NroEstacao)
        wSqlPesq = wSqlPesq & " and setCodEmpresa='" & HSIS.CodEmpresa & "'"
        HSIS.BDConexao.Execute(wSqlPesq)
        '--->
        PFL_fExecSelecaoPadrao = 1
        If pForma = 1 Then GoTo Zera
        '----> Monta WHERE e FROM com a pesquisa
        wSqlFinal = "SELECT pesCodPessoa,pesNomeExtenso,mteNroMatrExterno,mteCodEmpresa "
        wSqlTab = " FROM MATRICULA_EXTERNA,PESSOA_PESS"
        wSqlWhere = " WHERE mteCodPessoa=pesCodPessoa "
        If pEscopo = 0 Then
            wSqlWhere = wSqlWhere & " AND mteCodEmpresa='" & HSIS.CodEmpresa & "'"
        End If
        If pCand = 1 Then
            wSqlWhere = wSqlWhere & " AND mteCandidato=1"
        ElseIf pCand = 2 Then
            wSqlWhere = wSqlWhere & " AND mteCandidato=0"
        ElseIf pCand = 3 Then
            wSqlWhere = wSqlWhere & " AND mteCandidato=0 AND mteUltSituacao<>'3'"
        ElseIf pCand = 4 Then
            wSqlWhere = wSqlWhere & " AND mteCandidato=0 AND mteUltSituacao='3'"
        ElseIf pCand = 5 Then
            wSqlWhere = wSqlWhere & " AND mteUltSituacao<>'3'"
        ElseIf pCand = 6 Then
            wSqlWhere = wSqlWhere & " AND (mteCandidato=1 OR mteUltSituacao='3')"
        End If
        wSqlPesq = "SELECT * FROM TRN_IDENT_ATR,TRN_ATRIBUTO"
        wSqlPesq = wSqlPesq & " WHERE "
        wSqlPesq = wSqlPesq & " idaCodAtributo=atrCodAtributo"
        wSqlPesq = wSqlPesq & " AND idaCodEmpresa='" & HSIS.CodEmpresa & "'"
        wSqlPesq = wSqlPesq & " AND idaCodIdent='" & fSqlTexto(pIdPesq) & "'"
        rsPesq = HSIS.BDConexao.Execute(wSqlPesq, , 0)
        If rsPesq.EOF Then GoTo Zera
        '----> Forma tabSimb() com as tabelas
        VB6ArrayMethods.Redim6(tabSimb, 0, 0)
        wSqlAux = " AND "
        wi = -1
        Do While Not rsPesq.EOF
            If wi < 0 Then
                tabSimb(0).tabela.Value = rsPesq.Fields("atrTabelaOrigem").Value
                tabSimb(0).Chave.Value = rsPesq.Fields("atrChave").Value
                wi = 0
            Else
                wEncTab = False
                For i = 0 To VB6ArrayMethods.UBound6(tabSimb, 1)
                    If Trim(tabSimb(i).tabela.Value) = rsPesq.Fields("atrTabelaOrigem").Value Then
                        wEncTab = True
                        Exit For
                    End If
                Next i
                If Not wEncTab Then
                    wi = wi + 1
                    VB6ArrayMethods.RedimPreserve6(tabSimb, 0, wi)
                    tabSimb(wi).tabela.Value = rsPesq.Fields("atrTabelaOrigem").Value
                    tabSimb(wi).Chave.Value = rsPesq.Fields("atrChave").Value
                End If
            End If
            If rsPesq.Fields("idaAbreParentese").Value = 1 Then
                wSqlAux = wSqlAux & "("
            End If
            wSqlAux = wSqlAux & rsPesq.Fields("atrNomeInterno").Value
            ' Only condition codes 0 to 5 are handled here, and text values below are quoted
            ' without wildcards.
            Select Case rsPesq.Fields("idaCondicao").Value
                Case 0 : wSqlAux = wSqlAux & " ="
                Case 1 : wSqlAux = wSqlAux & " >"
                Case 2 : wSqlAux = wSqlAux & " <"
                Case 3 : wSqlAux = wSqlAux & " >="
                Case 4 : wSqlAux = wSqlAux & " <="
                Case 5 : wSqlAux = wSqlAux & " <>"
            End Select

            Select Case rsPesq.Fields("atrTipoAtributo").Value
                Case 0 'Alfanumerico
                    wSqlAux = wSqlAux & "'" & fSqlTexto(rsPesq.Fields("idaValorAtributo").Value) & "'"
                Case 1 'Numerico
                    wSqlAux = wSqlAux & oLib.CR_DesformatVlr(rsPesq.Fields("idaValorAtributo").Value)
                Case 2 'Data
                    wSqlAux = wSqlAux & oLib.CR_FormatData(rsPesq.Fields("idaValorAtributo").Value, HSIS.BDClasse)
            End Select
            If rsPesq.Fields("idaFechaParentese").Value = 1 Then
                wSqlAux = wSqlAux & ")"
            End If
            Select Case rsPesq.Fields("idaLigacao").Value
                Case 1 : wSqlAux = wSqlAux & " AND "
                Case 2 : wSqlAux = wSqlAux & " OR "
            End Select
            rsPesq.MoveNext()
        Loop
        For i = 0 To VB6ArrayMethods.UBound6(tabSimb, 1)
            ' Tables other than the two base tables are joined by comparing mteCodPessoa with the
            ' bare key column name, without the table prefix that PFL_fExecSelecao uses.
            If (UCase(Trim(tabSimb(i).tabela.Value)) <> "MATRICULA_EXTERNA") And (UCase(Trim(tabSimb(i).tabela.Value)) <> "PESSOA_PESS") Then
                wSqlTab = wSqlTab & "," & Trim(tabSimb(i).tabela.Value)
                wSqlWhere = wSqlWhere & " AND mteCodPessoa=" & Trim(tabSimb(i).Chave.Value)
            End If
        Next i
        wSqlFinal = wSqlFinal & wSqlTab & wSqlWhere & wSqlAux
        wSqlFinal = wSqlFinal & " ORDER BY pesCodPessoa ASC"
        rsTemp = HSIS.BDConexao.Execute(wSqlFinal, , 0)
        If Not rsTemp.EOF Then
            wcont = 0
            Do While Not rsTemp.EOF
                If wcont <> rsTemp.Fields("pesCodPessoa").Value Then
                    wSqlPesq = "INSERT INTO TRN_RESULT_PSQATR"
                    wSqlPesq = wSqlPesq & "(setNroEstacao,setCodEmpresa,setCodPessoa,setNomePessoa,"
                    wSqlPesq = wSqlPesq & "setMatricula,setCodEmpPessoa,setOrigAtr,setOrigFat)"
                    wSqlPesq = wSqlPesq & " VALUES ("
                    wSqlPesq = wSqlPesq & CStr(HSIS.NroEstacao) & ","
                    wSqlPesq = wSqlPesq & "'" & HSIS.CodEmpresa & "',"
                    wSqlPesq = wSqlPesq & rsTemp.Fields("pesCodPessoa").Value & ","
                    wSqlPesq = wSqlPesq & "'" & oLib.CR_fCheckTexto(CStr(rsTemp.Fields("pesNomeExtenso").Value)) & "',"
                    wSqlPesq = wSqlPesq & rsTemp.Fields("mteNroMatrExterno").Value & ","
                    wSqlPesq = wSqlPesq & "'" & rsTemp.Fields("mteCodEmpresa").Value & "',"
                    wSqlPesq = wSqlPesq & "1,0)"
                    HSIS.BDConexao.Execute(wSqlPesq)
                    wcont = CInt(rsTemp.Fields("pesCodPessoa").Value)
                End If
                rsTemp.MoveNext()
                VB6Methods.DoEvents6()
            Loop
        End If
        rsTemp = Nothing
Zera:
        If pForma > 0 Then
            stkRetorno.Push(1)
            GoTo Final_FAT
        End If
Sai:
        rsPesq = Nothing : rsAux = Nothing : rsTemp = Nothing
        VB6ArrayMethods.Erase6(tabSimb)
        Exit Function
Err_:
        oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Execução")
        PFL_fExecSelecaoPadrao = -1
        Resume Sai
Final_FAT:
        ' From here, an error jumps to L_ErrRes, which resets handling to Err_ and falls into fim.
        ' fim pops the 1 from Zera and leaves through Sai, so the function keeps the 1 set at the
        ' start and does not call the error reporter.
        On Error GoTo L_ErrRes
        wSqlPesq = "SELECT * FROM TRN_IDENT_FAT "
        wSqlPesq = wSqlPesq & " WHERE "
        wSqlPesq = wSqlPesq & " idfCodEmpresa='" & HSIS.CodEmpresa & "'"
        wSqlPesq = wSqlPesq & " AND idfCodIdent='" & fSqlTexto(pIdPesq) & "'"
        ' The factor rows are read without a sort, so their parentheses and connectors are applied
        ' in the order this query returns them.
        rsPesq = HSIS.BDConexao.Execute(wSqlPesq, , 0)
        ' wSimbolo chooses which alias, A or B, the next term tests, and each term checks factor,
        ' grade and group on one profile row. Example: rows with connectors AND, OR and none give
        ' (A...) AND (B...) OR (A...).
        wSimbolo = "A."
        wPesRep = 0 : wSqlPF = ""
        Do While Not rsPesq.EOF
            If rsPesq.Fields("idfAbreParentese").Value = 1 Then
                wSqlPF = wSqlPF & "("
            End If
            wSqlPF = wSqlPF & "(" & wSimbolo & "CodFator='" & fSqlTexto(rsPesq.Fields("idfCodFator").Value) & "'"
            wSqlPF = wSqlPF & " AND " & wSimbolo & "OrdemGrau=" & rsPesq.Fields("idfCodGrau").Value
            wSqlPF = wSqlPF & " AND " & wSimbolo & "CodGrupoFator='" & fSqlTexto(rsPesq.Fields("idfCodGrupoFator").Value) & "')"
            If rsPesq.Fields("idfFechaParentese").Value = 1 Then
                wSqlPF = wSqlPF & ")"
            End If
            ' An AND moves the following terms to alias B and sets wPesRep so the query joins B.
            ' An OR moves them back to A. Any other code adds no connector and leaves the alias
            ' unchanged.
            Select Case rsPesq.Fields("idfLigacao").Value
                Case 1
                    wSqlPF = wSqlPF & " AND "
                    wSimbolo = "B."
                    wPesRep = 1
                Case 2
                    wSqlPF = wSqlPF & " OR "
                    wSimbolo = "A."
            End Select
            rsPesq.MoveNext()
            VB6Methods.DoEvents6()
        Loop
        ' A and B are two profile rows of the same person, tied by B.CodPessoa=A.CodPessoa, so an
        ' AND between terms can require two different factors at once. One row comes back for each
        ' matching combination of A and B rows.
        wSqlPesq = "SELECT A.*, mteCodEmpresa,mteNomeExtenso,mteNroMatrExterno "
        wSqlPesq = wSqlPesq & " FROM MATRICULA_EXTERNA, CRL_PESSOA_PERFIL A "
        If wPesRep <> 0 Then
            wSqlPesq = wSqlPesq & ",CRL_PESSOA_PERFIL B"
        End If
        wSqlPesq = wSqlPesq & " WHERE mteCodPessoa=A.CodPessoa "
        If wPesRep <> 0 Then
            wSqlPesq = wSqlPesq & " AND B.CodPessoa=A.CodPessoa "
        End If
        If pEscopo = 0 Then
            wSqlPesq = wSqlPesq & " AND mteCodEmpresa='" & HSIS.CodEmpresa & "'"
        End If
        If pCand = 1 Then
            wSqlPesq = wSqlPesq & " AND mteCandidato=1"
        ElseIf pCand = 2 Then
            wSqlPesq = wSqlPesq & " AND mteCandidato=0"
        ElseIf pCand = 3 Then
            wSqlPesq = wSqlPesq & " AND mteCandidato=0 AND mteUltSituacao<>'3'"
        ElseIf pCand = 4 Then
            wSqlPesq = wSqlPesq & " AND mteCandidato=0 AND mteUltSituacao='3'"
        ElseIf pCand = 5 Then
            wSqlPesq = wSqlPesq & " AND mteUltSituacao<>'3'"
        ElseIf pCand = 6 Then
            wSqlPesq = wSqlPesq & " AND (mteCandidato=1 OR mteUltSituacao='3')"
        End If
        ' wSqlPF is wrapped in parentheses so that its OR connectors stay inside the person,
        ' candidate and company filters.
        wSqlPesq = wSqlPesq & " AND (" & wSqlPF & ")"
        rsPesq.Close() : rsPesq = Nothing
        rsAux = HSIS.BDConexao.Execute(wSqlPesq, , 0)
        If rsAux.EOF Then GoTo fim
        ' There is no sort and no wcont check here. Each result row is looked up in
        ' TRN_RESULT_PSQATR, so a person returned several times is inserted once and then only
        ' updated.
        Do While Not rsAux.EOF
            wSqlPesq = "SELECT * FROM TRN_RESULT_PSQATR WHERE"
            wSqlPesq = wSqlPesq & " setNroEstacao=" & CStr(HSIS.NroEstacao)
            wSqlPesq = wSqlPesq & " AND setCodEmpresa='" & HSIS.CodEmpresa & "'"
            wSqlPesq = wSqlPesq & " AND setCodPessoa=" & rsAux.Fields("CodPessoa").Value
            rsTemp = HSIS.BDConexao.Execute(wSqlPesq, , 0)
            ' A missing person is inserted with flags 0 and 1. An existing one only gets
            ' setOrigFat set to 1, keeping whatever setOrigAtr the attribute phase wrote.
            If rsTemp.EOF Then
                wSqlPesq = "INSERT INTO TRN_RESULT_PSQATR"
                wSqlPesq = wSqlPesq & "(setNroEstacao,setCodEmpresa,setCodPessoa,setNomePessoa,"
                wSqlPesq = wSqlPesq & "setMatricula,setCodEmpPessoa,setOrigAtr,setOrigFat)"
                wSqlPesq = wSqlPesq & " VALUES ("
                wSqlPesq = wSqlPesq & CStr(HSIS.NroEstacao) & ","
                wSqlPesq = wSqlPesq & "'" & HSIS.CodEmpresa & "',"
                wSqlPesq = wSqlPesq & rsAux.Fields("CodPessoa").Value & ","
                wSqlPesq = wSqlPesq & "'" & oLib.CR_fCheckTexto(rsAux.Fields("mteNomeExtenso").Value & "") & "',"
                wSqlPesq = wSqlPesq & rsAux.Fields("mteNroMatrExterno").Value & ","
                wSqlPesq = wSqlPesq & "'" & rsAux.Fields("mteCodEmpresa").Value & "',"
                wSqlPesq = wSqlPesq & "0,1)"
            Else
                wSqlPesq = "UPDATE TRN_RESULT_PSQATR"
                wSqlPesq = wSqlPesq & " SET setOrigFat = 1"
                wSqlPesq = wSqlPesq & " WHERE setNroEstacao=" & CStr(HSIS.NroEstacao)
                wSqlPesq = wSqlPesq & " AND setCodEmpresa='" & HSIS.CodEmpresa & "'"
                wSqlPesq = wSqlPesq & " AND setCodPessoa=" & rsAux.Fields("CodPessoa").Value
            End If
            HSIS.BDConexao.Execute(wSqlPesq)
            rsAux.MoveNext()
            VB6Methods.DoEvents6()
        Loop
        rsAux = Nothing : rsTemp = Nothing
        On Error GoTo Err_
        GoTo fim
L_ErrRes:
        On Error GoTo Err_
fim:
        If stkRetorno.Count = 0 Then Err.Raise(3)
        nRetorno = stkRetorno.Pop()
        If nRetorno = 1 Then GoTo Sai

    End Function

    ''' <summary>
    ''' The RES counterpart of PFL_fExecSelecaoPadrao, writing RES_RESULT_PESQ. Its attribute phase
    ''' qualifies columns by table, rewrites pfiDeficFisico as RES_fExecSelecao does, and records
    ''' inserted people in vtMatr. Its factor phase uses the aliases A and B, and for ifsLigacao
    ''' above 2 it tests for a different grade instead of the same one. As in
    ''' PFL_fExecSelecaoPadrao, an error in the factor phase leaves through L_ErrRes and fim with
    ''' the return value still 1.
    ''' </summary>
    Public Function RES_fExecSelecaoPadrao(ByVal pEscopo As Short, ByVal pIdPesq As Object, ByVal pForma As Short, ByVal pCand As Short) As Short
        '=================================================================================
        'pForma: 0=consulta
        '        1=define pessoas dentro e fora do perfil
        '        2=Retorna ao chamarno o total de pessoas selecionadas
        '=================================================================================
        'pCand:
        '0=Sem considerar condição de candidato
        '1=So candidatos
        '2=So nao candidatos
        '3=So ex-candidatos
        '4=Nao ex-candidatos
        '5=Todos exceto excluidos
        '6=Todos exceto excluidos e nao candidatos
        '=================================================================================
        Dim tabSimb() As TD_tabSimb
        Dim wCont2 As Integer, wHaPessoa As Boolean
        Dim stkRetorno As New Stack(Of Integer)
        Dim nRetorno As Integer
        On Error GoTo Err_
        Dim wwCont As Short
        Dim wSqlPesq As String = "DELETE FROM RES_RESULT_PESQ WHERE"
        Dim wSqlTab As String = "", wSqlWhere As String = "", wSqlFinal As String = "", wSqlAux As String = ""
        Dim i As Short, wi As Short, wEncTab As Boolean
        Dim wPesRep As Short, wcont As Integer
        Dim wSqlPF As String = "", rsPesq As ADODB.Recordset, rsAux As ADODB.Recordset, rsTemp As ADODB.Recordset
        Dim wSimbolo As String = ""
        ' Discards codes from any earlier call. The attribute phase refills the array from index
        ' 1.
        ReDim Preserve vtMatr(0)
        '----> Apaga RESULT_PSQATR do terminal
        wSqlPesq = wSqlPesq & " rrpNroEstacao=" & CStr(HSIS.NroEstacao)
        wSqlPesq = wSqlPesq & " and rrpCodEmpresa='" & HSIS.CodEmpresa & "'"
        HSIS.BDConexao.Execute(wSqlPesq)
        '--->
        RES_fExecSelecaoPadrao = 1
        If pForma = 1 Then GoTo Zera
        '----> Monta WHERE e FROM com a pesquisa
        wSqlFinal = "SELECT pesCodPessoa,pesNomeExtenso,mteNroMatrExterno,mteCodEmpresa "
        wSqlTab = " FROM MATRICULA_EXTERNA,PESSOA_PESS"
        wSqlWhere = " WHERE mteCodPessoa=pesCodPessoa "
        If pEscopo = 0 Then
            wSqlWhere = wSqlWhere & " AND mteCodEmpresa='" & HSIS.CodEmpresa & "'"
        End If
        If pCand = 1 Then
            wSqlWhere = wSqlWhere & " AND mteCandidato=1"
        ElseIf pCand = 2 Then
            wSqlWhere = wSqlWhere & " AND mteCandidato=0"
        ElseIf pCand = 3 Then
            wSqlWhere = wSqlWhere & " AND mteCandidato=0 AND mteUltSituacao<>'3'"
        ElseIf pCand = 4 Then
            wSqlWhere = wSqlWhere & " AND mteCandidato=0 AND mteUltSituacao='3'"
        ElseIf pCand = 5 Then
            wSqlWhere = wSqlWhere & " AND mteUltSituacao<>'3'"
        ElseIf pCand = 6 Then
            wSqlWhere = wSqlWhere & " AND (mteCandidato=1 OR mteUltSituacao='3')"
        End If
        wSqlPesq = "SELECT * FROM RES_IDENT_ATR,TRN_ATRIBUTO"
        wSqlPesq = wSqlPesq & " WHERE "
        wSqlPesq = wSqlPesq & " iasCodAtributo=atrCodAtributo"
        wSqlPesq = wSqlPesq & " AND iasCodEmpresa='" & HSIS.CodEmpresa & "'"
        wSqlPesq = wSqlPesq & " AND iasCodIdent='" & fSqlTexto(pIdPesq) & "'"
        rsPesq = HSIS.BDConexao.Execute(wSqlPesq, , 0)
        If rsPesq.EOF Then GoTo Zera
        '----> Forma tabSimb() com as tabelas
        VB6ArrayMethods.Redim6(tabSimb, 0, 0)
        wSqlAux = " AND "
        wi = -1
        Do While Not rsPesq.EOF
            If wi < 0 Then
                tabSimb(0).tabela.Value = rsPesq.Fields("atrTabelaOrigem").Value
                tabSimb(0).Chave.Value = rsPesq.Fields("atrChave").Value
                wi = 0
            Else
                wEncTab = False
                For i = 0 To VB6ArrayMethods.UBound6(tabSimb, 1)
                    If Trim(tabSimb(i).tabela.Value) = rsPesq.Fields("atrTabelaOrigem").Value Then
                        wEncTab = True
                        Exit For
                    End If
                Next i
                If Not wEncTab Then
                    wi = wi + 1
                    VB6ArrayMethods.RedimPreserve6(tabSimb, 0, wi)
                    tabSimb(wi).tabela.Value = rsPesq.Fields("atrTabelaOrigem").Value
                    tabSimb(wi).Chave.Value = rsPesq.Fields("atrChave").Value
                End If
            End If
            If rsPesq.Fields("iasAbreParentese").Value = 1 Then
                wSqlAux = wSqlAux & "("
            End If
            ' Columns are qualified with their source table here, as in RES_fExecSelecao.
            wSqlAux = wSqlAux & rsPesq.Fields("atrTabelaOrigem").Value & "." & rsPesq.Fields("atrNomeInterno").Value
            'verificando se é atributo deficiencia
            If rsPesq.Fields("atrNomeInterno").Value = "pfiDeficFisico" And (rsPesq.Fields("iasCondicao").Value = 0 Or rsPesq.Fields("iasCondicao").Value = 5) Then
                If rsPesq.Fields("iasCondicao").Value = 0 Then
                    wSqlAux = wSqlAux & " IN "
                Else
                    wSqlAux = wSqlAux & " Not IN "
                End If
                If rsPesq.Fields("iasValorAtributo").Value = 0 Then
                    wSqlAux = wSqlAux & "(0,2,3,4)"
                Else
                    wSqlAux = wSqlAux & "(1,5,6,7)"
                End If
            Else
                Select Case rsPesq.Fields("iasCondicao").Value
                    Case 0 : wSqlAux = wSqlAux & "="
                    Case 1 : wSqlAux = wSqlAux & ">"
                    Case 2 : wSqlAux = wSqlAux & "<"
                    Case 3 : wSqlAux = wSqlAux & ">="
                    Case 4 : wSqlAux = wSqlAux & "<="
                    Case 5 : wSqlAux = wSqlAux & "<>"
                End Select
                Select Case rsPesq.Fields("atrTipoAtributo").Value
                    Case 0 'Alfanumerico
                        wSqlAux = wSqlAux & "'" & fSqlTexto(rsPesq.Fields("iasValorAtributo").Value) & "'"
                    Case 1 'Numerico
                        wSqlAux = wSqlAux & oLib.CR_DesformatVlr(rsPesq.Fields("iasValorAtributo").Value)
                    Case 2 'Data
                        wSqlAux = wSqlAux & oLib.CR_FormatData(rsPesq.Fields("iasValorAtributo").Value, HSIS.BDClasse)
                End Select
            End If
            If rsPesq.Fields("iasFechaParentese").Value = 1 Then
                wSqlAux = wSqlAux & ")"
            End If
            Select Case rsPesq.Fields("iasLigacao").Value
                Case 1 : wSqlAux = wSqlAux & " AND "
                Case 2 : wSqlAux = wSqlAux & " OR "
            End Select
            rsPesq.MoveNext()
            VB6Methods.DoEvents6()
        Loop
        For i = 0 To VB6ArrayMethods.UBound6(tabSimb, 1)
            If (UCase(Trim(tabSimb(i).tabela.Value)) <> "MATRICULA_EXTERNA") And (UCase(Trim(tabSimb(i).tabela.Value)) <> "PESSOA_PESS") Then
                wSqlTab = wSqlTab & "," & Trim(tabSimb(i).tabela.Value)
                ' The join uses table.key, unlike the bare key in PFL_fExecSelecaoPadrao.
                wSqlWhere = wSqlWhere & " AND mteCodPessoa=" & Trim(tabSimb(i).tabela.Value) & "." & Trim(tabSimb(i).Chave.Value)
            End If
        Next i
        wSqlFinal = wSqlFinal & wSqlTab & wSqlWhere & wSqlAux
        wSqlFinal = wSqlFinal & " ORDER BY pesCodPessoa ASC"
        rsTemp = HSIS.BDConexao.Execute(wSqlFinal, , 0)
        wcont = 0 : wCont2 = 0
        If Not rsTemp.EOF Then
            Do While Not rsTemp.EOF
                If wcont <> rsTemp.Fields("pesCodPessoa").Value Then
                    wSqlPesq = "INSERT INTO RES_RESULT_PESQ"
                    wSqlPesq = wSqlPesq & "(rrpNroEstacao,rrpCodEmpresa,rrpCodPessoa,rrpNomePessoa,"
                    wSqlPesq = wSqlPesq & "rrpMatricula,rrpCodEmpPessoa,rrpOrigAtr,rrpOrigFat)"
                    wSqlPesq = wSqlPesq & " VALUES ("
                    wSqlPesq = wSqlPesq & CStr(HSIS.NroEstacao) & ","
                    wSqlPesq = wSqlPesq & "'" & HSIS.CodEmpresa & "',"
                    wSqlPesq = wSqlPesq & rsTemp.Fields("pesCodPessoa").Value & ","
                    wSqlPesq = wSqlPesq & "'" & oLib.CR_fCheckTexto(CStr(rsTemp.Fields("pesNomeExtenso").Value)) & "',"
                    wSqlPesq = wSqlPesq & rsTemp.Fields("mteNroMatrExterno").Value & ","
                    wSqlPesq = wSqlPesq & "'" & rsTemp.Fields("mteCodEmpresa").Value & "',"
                    wSqlPesq = wSqlPesq & "1,0)"
                    HSIS.BDConexao.Execute(wSqlPesq)
                    wcont = CInt(rsTemp.Fields("pesCodPessoa").Value)
                    ' wCont2 counts distinct people inserted. As in RES_fExecSelecao, only the
                    ' first 32001 codes are kept in vtMatr, starting at index 1.
                    wCont2 = wCont2 + 1
                    If wCont2 <= 32001 Then
                        ReDim Preserve vtMatr(wCont2)
                        vtMatr(wCont2) = wcont
                    End If
                End If
                rsTemp.MoveNext()
                VB6Methods.DoEvents6()
            Loop
        End If
        rsTemp = Nothing
Zera:
        If pForma > 0 Then
            stkRetorno.Push(1)
            GoTo Final_FAT
        End If
Sai:
        rsPesq = Nothing : rsAux = Nothing : rsTemp = Nothing
        VB6ArrayMethods.Erase6(tabSimb)
        VB6ArrayMethods.Erase6(vtMatr)
        Exit Function
Err_:
        wwCont = oErr.CR_TrataErros(Err.Number, ErrorToString(), 0, "Execução")
        RES_fExecSelecaoPadrao = -1
        Resume Sai
Final_FAT:
        ' As in PFL_fExecSelecaoPadrao, errors from here go to L_ErrRes and end through fim and
        ' Sai with the result still 1.
        On Error GoTo L_ErrRes
        wSqlPesq = "SELECT * FROM RES_IDENT_FAT "
        wSqlPesq = wSqlPesq & " WHERE "
        wSqlPesq = wSqlPesq & " ifsCodEmpresa='" & HSIS.CodEmpresa & "'"
        wSqlPesq = wSqlPesq & " AND ifsCodIdent='" & fSqlTexto(pIdPesq) & "'"
        wSqlPesq = wSqlPesq & " ORDER BY ifsCodGrupoFator, ifsCodfator, ifsCodGrau ASC"
        rsPesq = HSIS.BDConexao.Execute(wSqlPesq, , 0)
        ' With no factor conditions the run ends at fim before wSqlPF is used, so wSqlPF is never
        ' empty when the query below is built. Rows are sorted by group, factor and grade.
        If rsPesq.EOF Then GoTo fim
        wSimbolo = "A."
        wPesRep = 0 : wSqlPF = ""
        Do While Not rsPesq.EOF
            If rsPesq.Fields("ifsAbreParentese").Value = 1 Then
                wSqlPF = wSqlPF & "("
            End If
            wSqlPF = wSqlPF & "(" & wSimbolo & "CodFator='" & fSqlTexto(rsPesq.Fields("ifsCodFator").Value) & "'"
            ' An ifsLigacao above 2 turns the grade test into OrdemGrau<>n, meaning the person
            ' holds the factor at some other grade. Example: code 4 on the first term gives
            ' (A.CodFator='f' AND A.OrdemGrau<>2 AND A.CodGrupoFator='g') followed by AND.
            If rsPesq.Fields("ifsLigacao").Value > 2 Then
                wSqlPF = wSqlPF & " AND " & wSimbolo & "OrdemGrau<>" & rsPesq.Fields("ifsCodGrau").Value
            Else
                wSqlPF = wSqlPF & " AND " & wSimbolo & "OrdemGrau=" & rsPesq.Fields("ifsCodGrau").Value
            End If

            wSqlPF = wSqlPF & " AND " & wSimbolo & "CodGrupoFator='" & fSqlTexto(rsPesq.Fields("ifsCodGrupoFator").Value) & "')"

            If rsPesq.Fields("ifsFechaParentese").Value = 1 Then
                wSqlPF = wSqlPF & ")"
            End If
            ' Codes 1 and 4 connect with AND and move the following terms to alias B. Codes 2 and
            ' 5 connect with OR and move them back to A. Any other code, including 3, adds no
            ' connector.
            Select Case rsPesq.Fields("ifsLigacao").Value
                Case 1, 4
                    wSqlPF = wSqlPF & " AND "
                    wSimbolo = "B."
                    wPesRep = 1
                Case 2, 5
                    wSqlPF = wSqlPF & " OR "
                    wSimbolo = "A."
            End Select
            rsPesq.MoveNext()
        Loop
        ' Also selects mteCodPessoa so rows can be sorted and then deduplicated by person through
        ' wcont.
        wSqlPesq = "SELECT A.*,mteCodEmpresa,mteNomeExtenso,mteNroMatrExterno, mteCodPessoa "
        wSqlPesq = wSqlPesq & " FROM MATRICULA_EXTERNA, CRL_PESSOA_PERFIL A "
        If wPesRep <> 0 Then
            wSqlPesq = wSqlPesq & ",CRL_PESSOA_PERFIL B"
        End If
        wSqlPesq = wSqlPesq & " WHERE mteCodPessoa=A.CodPessoa "
        If wPesRep <> 0 Then
            wSqlPesq = wSqlPesq & " AND B.CodPessoa=A.CodPessoa "
        End If
        If pEscopo = 0 Then
            wSqlPesq = wSqlPesq & " AND mteCodEmpresa='" & HSIS.CodEmpresa & "'"
        End If
        If pCand = 1 Then
            wSqlPesq = wSqlPesq & " AND mteCandidato=1"
        ElseIf pCand = 2 Then
            wSqlPesq = wSqlPesq & " AND mteCandidato=0"
        ElseIf pCand = 3 Then
            wSqlPesq = wSqlPesq & " AND mteCandidato=0 AND mteUltSituacao<>'3'"
        ElseIf pCand = 4 Then
            wSqlPesq = wSqlPesq & " AND mteCandidato=0 AND mteUltSituacao='3'"
        ElseIf pCand = 5 Then
            wSqlPesq = wSqlPesq & " AND mteUltSituacao<>'3'"
        ElseIf pCand = 6 Then
            wSqlPesq = wSqlPesq & " AND (mteCandidato=1 OR mteUltSituacao='3')"
        End If
        If wSqlPF <> "" Then
            wSqlPesq = wSqlPesq & " AND (" & wSqlPF & ")"
        End If
        rsPesq.Close() : rsPesq = Nothing
        wSqlPesq = wSqlPesq & " ORDER BY mteCodPessoa ASC"
        rsAux = HSIS.BDConexao.Execute(wSqlPesq, , 0)
        If rsAux.EOF Then GoTo fim
        wcont = 0
        Do While Not rsAux.EOF
            If wcont <> rsAux.Fields("mteCodPessoa").Value Then
                ' Same choice as in RES_fExecSelecao. Below 32001 people the array is complete and
                ' is searched in memory; otherwise each person is checked with a query.
                If (wCont2 < 32001) Then
                    wHaPessoa = False
                    'fazendo quando array estiver com unbounded
                    For wwCont = 1 To wCont2
                        If vtMatr(wwCont) = rsAux.Fields("mteCodPessoa").Value Then
                            wSqlPesq = "UPDATE RES_RESULT_PESQ"
                            wSqlPesq = wSqlPesq & " SET rrpOrigFat = 1"
                            wSqlPesq = wSqlPesq & " WHERE rrpNroEstacao=" & CStr(HSIS.NroEstacao)
                            wSqlPesq = wSqlPesq & " AND rrpCodEmpresa='" & HSIS.CodEmpresa & "'"
                            ' CodPessoa comes from alias A and equals mteCodPessoa through the
                            ' join, so either field identifies the person.
                            wSqlPesq = wSqlPesq & " AND rrpCodPessoa=" & rsAux.Fields("CodPessoa").Value
                            wHaPessoa = True
                            Exit For
                        End If
                    Next wwCont
                    If Not wHaPessoa Then
                        wSqlPesq = "INSERT INTO RES_RESULT_PESQ"
                        wSqlPesq = wSqlPesq & "(rrpNroEstacao,rrpCodEmpresa,rrpCodPessoa,rrpNomePessoa,"
                        wSqlPesq = wSqlPesq & "rrpMatricula,rrpCodEmpPessoa,rrpOrigAtr,rrpOrigFat)"
                        wSqlPesq = wSqlPesq & " VALUES ("
                        wSqlPesq = wSqlPesq & CStr(HSIS.NroEstacao) & ","
                        wSqlPesq = wSqlPesq & "'" & HSIS.CodEmpresa & "',"
                        wSqlPesq = wSqlPesq & rsAux.Fields("CodPessoa").Value & ","
                        wSqlPesq = wSqlPesq & "'" & oLib.CR_fCheckTexto(rsAux.Fields("mteNomeExtenso").Value & "") & "',"
                        wSqlPesq = wSqlPesq & rsAux.Fields("mteNroMatrExterno").Value & ","
                        wSqlPesq = wSqlPesq & "'" & rsAux.Fields("mteCodEmpresa").Value & "',"
                        wSqlPesq = wSqlPesq & "0,1)"
                    End If
                Else
                    'Caso arrray tenha maior que 32000 só faz essa verificação
                    wSqlPesq = "SELECT * FROM RES_RESULT_PESQ "
                    wSqlPesq = wSqlPesq & " WHERE rrpNroEstacao=" & CStr(HSIS.NroEstacao)
                    wSqlPesq = wSqlPesq & " AND rrpCodEmpresa='" & HSIS.CodEmpresa & "'"
                    wSqlPesq = wSqlPesq & " AND rrpCodPessoa=" & rsAux.Fields("CodPessoa").Value
                    rsTemp = HSIS.BDConexao.Execute(wSqlPesq, , 0)
                    If rsTemp.EOF Then
                        wSqlPesq = "INSERT INTO RES_RESULT_PESQ"
                        wSqlPesq = wSqlPesq & "(rrpNroEstacao,rrpCodEmpresa,rrpCodPessoa,rrpNomePessoa,"
                        wSqlPesq = wSqlPesq & "rrpMatricula,rrpCodEmpPessoa,rrpOrigAtr,rrpOrigFat)"
                        wSqlPesq = wSqlPesq & " VALUES ("
                        wSqlPesq = wSqlPesq & CStr(HSIS.NroEstacao) & ","
                        wSqlPesq = wSqlPesq & "'" & HSIS.CodEmpresa & "',"
                        wSqlPesq = wSqlPesq & rsAux.Fields("CodPessoa").Value & ","
                        wSqlPesq = wSqlPesq & "'" & oLib.CR_fCheckTexto(rsAux.Fields("mteNomeExtenso").Value & "") & "',"
                        wSqlPesq = wSqlPesq & rsAux.Fields("mteNroMatrExterno").Value & ","
                        wSqlPesq = wSqlPesq & "'" & rsAux.Fields("mteCodEmpresa").Value & "',"
                        wSqlPesq = wSqlPesq & "0,1)"
                    Else
                        wSqlPesq = "UPDATE RES_RESULT_PESQ"
                        wSqlPesq = wSqlPesq & " SET rrpOrigFat = 1"
                        wSqlPesq = wSqlPesq & " WHERE rrpNroEstacao=" & CStr(HSIS.NroEstacao)
                        wSqlPesq = wSqlPesq & " AND rrpCodEmpresa='" & HSIS.CodEmpresa & "'"
                        wSqlPesq = wSqlPesq & " AND rrpCodPessoa=" & rsAux.Fields("CodPessoa").Value
                    End If
                End If
                ' Runs whichever UPDATE or INSERT was built. wcont then records the person so that
                ' further rows for them are skipped.
                HSIS.BDConexao.Execute(wSqlPesq)
                wcont = CInt(rsAux.Fields("mteCodPessoa").Value)
            End If
            rsAux.MoveNext()
        Loop

        If Not (rsAux Is Nothing) Then rsAux.Close()
        rsAux = Nothing
        ' rsTemp is only set when the per-person query branch ran.
        If Not (rsTemp Is Nothing) Then rsTemp.Close()
        rsTemp = Nothing
        On Error GoTo Err_
        GoTo fim
L_ErrRes:
        On Error GoTo Err_
fim:
        If stkRetorno.Count = 0 Then Err.Raise(3)
        nRetorno = stkRetorno.Pop()
        If nRetorno = 1 Then GoTo Sai

    End Function

    ''' <summary>
    ''' Prepares a value for embedding between single quotes in the statements above.
    ''' </summary>
    Private Function fSqlTexto(ByVal pValor As Object) As String
        ' Appending an empty string turns Nothing into an empty string before conversion. Each
        ' single quote is then doubled, for example d'agua becomes d''agua, so the value stays
        ' inside its literal.
        Return Replace(CStr(pValor & ""), "'", "''")
    End Function

End Module
