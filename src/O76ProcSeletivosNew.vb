''' <summary>
''' Keeps one row of RES_PROC_SELETIVO in private fields, exposes them as properties, and lists,
''' saves and deletes those rows over an ADO connection the caller supplies. The caller assigns
''' BDConexao and BDClasse, sets the filter or key properties, then calls MontaSet, which builds a
''' SELECT, keeps the recordset in mvarDset and copies the first row into the fields through
''' sMoveDados. LeProximo advances that same recordset and copies the next row. Salva writes the
''' current field values back as an INSERT or an UPDATE, and Exclui deletes the process together
''' with its rows in RES_PROC_CANDIDATO and RES_FASES_SELECAO. Retorno carries the outcome: 0 for
''' success, 1 when no row was found, and 2 when an error was shown through
''' CR77Lib.oErr.CR_ExibeErros. Optional columns are checked with CR77Lib.f77ExisteColunaTabela on
''' every read and write, so the same code runs whether or not those columns exist.
''' </summary>
Class o76ProcSeletivosNew
    Implements IDisposable

    ''' <summary>
    ''' Connection assigned by the caller through BDConexao; it is never opened or closed here, and
    ''' Dispose leaves it alone.
    ''' </summary>
    Private mvarCn As ADODB.Connection
    ''' <summary>
    ''' Recordset from the last MontaSet, shared by sMoveDados and LeProximo as the cursor over the
    ''' result; Salva uses its own local recordset, so it does not move this cursor.
    ''' </summary>
    Private mvarDset As ADODB.Recordset
    ''' <summary>
    ''' Outcome code of the last operation: 0 success, 1 no row (empty result or end of cursor), 2
    ''' error already shown to the user.
    ''' </summary>
    Private mvarRetorno As Short
    ''' <summary>
    ''' True selects list mode in sMontaSet (filters by status, branch and responsible person,
    ''' ordered by code); False selects a lookup of the single code in mpslCodProcSeletivo.
    ''' Assigning BDConexao sets it to True.
    ''' </summary>
    Private mvarTotalSet As Boolean
    ''' <summary>
    ''' Dialect code set through BDClasse; it picks the ORDER BY expression, the date rendering
    ''' passed to CR_FormatDataEdit, and whether Exclui opens a transaction (it does not when the
    ''' code is 2).
    ''' </summary>
    Private mvarTipoBanco As Short

    Private mpslCodEmpresa As String
    Private mpslCodProcSeletivo As String
    Private mpslDenominacao As String
    Private mpslDataInicio As String
    Private mpslDataEncerramento As String
    Private mpslNroFilial As Short
    ''' <summary>
    ''' After a read this holds the stored pslStatus as is, but as a list-mode filter it is one
    ''' above the stored value; see sMontaSet.
    ''' </summary>
    Private mpslStatus As Short
    Private mpslObservacao1 As String
    Private mpslObservacao2 As String
    Private mpslObservacao3 As String
    Private mpslObservacao4 As String
    ''' <summary>
    ''' When 1, list mode orders by the code converted to a number, so "9" comes before "10"; any
    ''' other value sorts the code as text, where "10" comes before "9".
    ''' </summary>
    Private mvarProcSeletivoNumerico As Short
    Private mpslObservacao5 As String
    Private mpslObservacao6 As String
    Private mpslObservacao7 As String
    Private mpslObservacao8 As String
    Private mpslObservacao9 As String
    Private mpslObservacao10 As String
    Private mpslDiasLimite As Short
    Private mpslCodLotacao As String
    Private mpslTipoProcSeletivo As Short
    Private mpslCodCargo As String
    Private mpslNomeCliente As String
    Private mpslDataLimite As String
    Private mpslTotalVagas As Short
    Private mpslCodRequisitante As Integer
    Private mpslPeriodo As Short
    Private mpslTipoSalario As String
    Private mpslSalario As Double
    Private mpslCodHorario As String
    Private mpslVagasAdmitidas As Short
    Private mpslCandProcesso As Short
    Private mpslQtdeDisponivel As Short
    Private mpslCandPreAdm As Short
    Private mpslVagasDispCPreAdm As Short
    Private mpslCodPessoaConsResp As Integer
    Private mpslCodPessoaRespProcSel As Integer
    Private mpslReqIndepEmpLog As Short
    ''' <summary>
    ''' Maps to pslRequisitos, which is read and written only when that column exists in the table.
    ''' </summary>
    Private mRequisitos As String

    Public Property Requisitos() As String
        Get
            Requisitos = mRequisitos
        End Get
        Set(ByVal Value As String)
            mRequisitos = Value
        End Set
    End Property
    Public Property CodEmpresa() As String
        Get
            CodEmpresa = mpslCodEmpresa
        End Get
        Set(ByVal Value As String)
            mpslCodEmpresa = Value
        End Set
    End Property
    Public Property CodLotacao() As String
        Get
            CodLotacao = mpslCodLotacao
        End Get
        Set(ByVal Value As String)
            mpslCodLotacao = Value
        End Set
    End Property
    Public Property CodCargo() As String
        Get
            CodCargo = mpslCodCargo
        End Get
        Set(ByVal Value As String)
            mpslCodCargo = Value
        End Set
    End Property
    Public Property TipoSalario() As String
        Get
            TipoSalario = mpslTipoSalario
        End Get
        Set(ByVal Value As String)
            mpslTipoSalario = Value
        End Set
    End Property
    Public Property CodHorario() As String
        Get
            CodHorario = mpslCodHorario
        End Get
        Set(ByVal Value As String)
            mpslCodHorario = Value
        End Set
    End Property
    ''' <summary>
    ''' Has no setter, so only sMoveDados changes it; Salva writes back the value that was loaded,
    ''' or "" on a new object.
    ''' </summary>
    Public ReadOnly Property NomeCliente() As String 'nomecliente é derivado da empresa
        Get
            NomeCliente = mpslNomeCliente
        End Get
    End Property
    ''' <summary>
    ''' Write-only switch for numeric ordering in list mode; see mvarProcSeletivoNumerico.
    ''' </summary>
    Public WriteOnly Property ProcSeletivoNumerico() As Short
        Set(ByVal Value As Short)
            mvarProcSeletivoNumerico = Value
        End Set
    End Property
    Public Property Observacao1() As String
        Get
            Observacao1 = mpslObservacao1
        End Get
        Set(ByVal Value As String)
            mpslObservacao1 = Value
        End Set
    End Property
    Public Property Observacao2() As String
        Get
            Observacao2 = mpslObservacao2
        End Get
        Set(ByVal Value As String)
            mpslObservacao2 = Value
        End Set
    End Property
    Public Property Observacao3() As String
        Get
            Observacao3 = mpslObservacao3
        End Get
        Set(ByVal Value As String)
            mpslObservacao3 = Value
        End Set
    End Property
    Public Property Observacao4() As String
        Get
            Observacao4 = mpslObservacao4
        End Get
        Set(ByVal Value As String)
            mpslObservacao4 = Value
        End Set
    End Property
    Public Property Observacao5() As String
        Get
            Observacao5 = mpslObservacao5
        End Get
        Set(ByVal Value As String)
            mpslObservacao5 = Value
        End Set
    End Property
    Public Property Observacao6() As String
        Get
            Observacao6 = mpslObservacao6
        End Get
        Set(ByVal Value As String)
            mpslObservacao6 = Value
        End Set
    End Property
    Public Property Observacao7() As String
        Get
            Observacao7 = mpslObservacao7
        End Get
        Set(ByVal Value As String)
            mpslObservacao7 = Value
        End Set
    End Property

    Public Property Observacao8() As String
        Get
            Observacao8 = mpslObservacao8
        End Get
        Set(ByVal Value As String)
            mpslObservacao8 = Value
        End Set
    End Property
    Public Property Observacao9() As String
        Get
            Observacao9 = mpslObservacao9
        End Get
        Set(ByVal Value As String)
            mpslObservacao9 = Value
        End Set
    End Property
    Public Property Observacao10() As String
        Get
            Observacao10 = mpslObservacao10
        End Get
        Set(ByVal Value As String)
            mpslObservacao10 = Value
        End Set
    End Property

    Public Property CodProcSeletivo() As String
        Get
            CodProcSeletivo = mpslCodProcSeletivo
        End Get
        Set(ByVal Value As String)
            mpslCodProcSeletivo = Value
        End Set
    End Property
    Public Property Denominacao() As String
        Get
            Denominacao = mpslDenominacao
        End Get
        Set(ByVal Value As String)
            mpslDenominacao = Value
        End Set
    End Property
    ''' <summary>
    ''' Kept as text; a blank value is saved as NULL, and any other value goes through
    ''' CR_FormatDataEdit with the current dialect code.
    ''' </summary>
    Public Property DataInicio() As String
        Get
            DataInicio = mpslDataInicio
        End Get
        Set(ByVal Value As String)
            mpslDataInicio = Value
        End Set
    End Property
    Public Property DataEncerramento() As String
        Get
            DataEncerramento = mpslDataEncerramento
        End Get
        Set(ByVal Value As String)
            mpslDataEncerramento = Value
        End Set
    End Property
    Public Property DataLimite() As String
        Get
            DataLimite = mpslDataLimite
        End Get
        Set(ByVal Value As String)
            mpslDataLimite = Value
        End Set
    End Property
    ''' <summary>
    ''' In list mode a value above 0 limits the rows to that branch number; 0 adds no branch filter.
    ''' </summary>
    Public Property NroFilial() As Short
        Get
            NroFilial = mpslNroFilial
        End Get
        Set(ByVal Value As Short)
            mpslNroFilial = Value
        End Set
    End Property
    Public Property Periodo() As Short
        Get
            Periodo = mpslPeriodo
        End Get
        Set(ByVal Value As Short)
            mpslPeriodo = Value
        End Set
    End Property
    Public Property CodRequisitante() As Integer
        Get
            CodRequisitante = mpslCodRequisitante
        End Get
        Set(ByVal Value As Integer)
            mpslCodRequisitante = Value
        End Set
    End Property
    ''' <summary>
    ''' As a filter this is offset by one, but after a read it holds the stored value; e.g. setting
    ''' 2 lists rows with pslStatus=1, and a row read back with pslStatus=1 leaves 1 here.
    ''' </summary>
    Public Property Status() As Short
        Get
            Status = mpslStatus
        End Get
        Set(ByVal Value As Short)
            mpslStatus = Value
        End Set
    End Property
    Public Property Salario() As Double
        Get
            Salario = mpslSalario
        End Get
        Set(ByVal Value As Double)
            mpslSalario = Value
        End Set
    End Property
    Public Property DiasLimite() As Short
        Get
            DiasLimite = mpslDiasLimite
        End Get
        Set(ByVal Value As Short)
            mpslDiasLimite = Value
        End Set
    End Property
    Public Property TotalVagas() As Short
        Get
            TotalVagas = mpslTotalVagas
        End Get
        Set(ByVal Value As Short)
            mpslTotalVagas = Value
        End Set
    End Property
    Public Property VagasAdmitidas() As Short
        Get
            VagasAdmitidas = mpslVagasAdmitidas
        End Get
        Set(ByVal Value As Short)
            mpslVagasAdmitidas = Value
        End Set
    End Property
    Public Property CandProcesso() As Short
        Get
            CandProcesso = mpslCandProcesso
        End Get
        Set(ByVal Value As Short)
            mpslCandProcesso = Value
        End Set
    End Property
    Public Property QtdeDisponivel() As Short
        Get
            QtdeDisponivel = mpslQtdeDisponivel
        End Get
        Set(ByVal Value As Short)
            mpslQtdeDisponivel = Value
        End Set
    End Property
    Public Property CandPreAdm() As Short
        Get
            CandPreAdm = mpslCandPreAdm
        End Get
        Set(ByVal Value As Short)
            mpslCandPreAdm = Value
        End Set
    End Property
    Public Property VagasDispCPreAdm() As Short
        Get
            VagasDispCPreAdm = mpslVagasDispCPreAdm
        End Get
        Set(ByVal Value As Short)
            mpslVagasDispCPreAdm = Value
        End Set
    End Property
    Public Property TipoProcSeletivo() As Short
        Get
            TipoProcSeletivo = mpslTipoProcSeletivo
        End Get
        Set(ByVal Value As Short)
            mpslTipoProcSeletivo = Value
        End Set
    End Property
    Public Property CodPessoaConsResp() As Integer
        Get
            CodPessoaConsResp = mpslCodPessoaConsResp
        End Get
        Set(ByVal Value As Integer)
            mpslCodPessoaConsResp = Value
        End Set
    End Property

    ''' <summary>
    ''' The list-mode filter on this column comes from the argument of MontaSet, not from this
    ''' property.
    ''' </summary>
    Public Property CodPessoaRespProcSel() As Integer
        Get
            Return mpslCodPessoaRespProcSel
        End Get
        Set(ByVal Value As Integer)
            mpslCodPessoaRespProcSel = Value
        End Set
    End Property

    Public Property ReqIndepEmpLog() As Short
        Get
            ReqIndepEmpLog = mpslReqIndepEmpLog
        End Get
        Set(ByVal Value As Short)
            mpslReqIndepEmpLog = Value
        End Set
    End Property
    ''' <summary>
    ''' Assigning the connection also turns list mode on, so a caller who wants the single-code
    ''' lookup must set TotalSet to False after this property, not before it.
    ''' </summary>
    Public Property BDConexao() As ADODB.Connection
        Get
            BDConexao = mvarCn
        End Get
        Set(ByVal Value As ADODB.Connection)
            mvarCn = Value
            mvarTotalSet = True
        End Set
    End Property
    ''' <summary>
    ''' Read after every call; see mvarRetorno for what each code means.
    ''' </summary>
    Public ReadOnly Property Retorno() As Short
        Get
            Retorno = mvarRetorno
        End Get
    End Property
    ''' <summary>
    ''' False makes MontaSet look up the one process whose code is in CodProcSeletivo.
    ''' </summary>
    Public WriteOnly Property TotalSet() As Boolean
        Set(ByVal Value As Boolean)
            mvarTotalSet = Value
        End Set
    End Property
    ''' <summary>
    ''' Stored in mvarTipoBanco and used for ordering, dates and transactions.
    ''' </summary>
    Public WriteOnly Property BDClasse() As Short
        Set(ByVal value As Short)
            mvarTipoBanco = value
        End Set
    End Property
    ''' <summary>
    ''' Both parameterless entry points run the query with no responsible-person filter.
    ''' </summary>
    Public Sub MontaSet()
        sMontaSet("")
    End Sub
    ''' <summary>
    ''' Public twin of MontaSet() with the same effect; the overload that takes a filter is private.
    ''' </summary>
    Public Sub sMontaSet()
        sMontaSet("")
    End Sub

    ''' <summary>
    ''' The argument chooses the responsible-person filter in list mode: "" for none, "0" for rows
    ''' with no responsible person, and any other text for the number it parses to.
    ''' </summary>
    Public Sub MontaSet(ByVal pFiltroResponsaveis As String)
        sMontaSet(pFiltroResponsaveis)
    End Sub

    ''' <summary>
    ''' Doubles every single quote so the value can sit inside a quoted SQL literal; d'agua becomes
    ''' d''agua.
    ''' </summary>
    Private Function fTextoSql(ByVal pValor As String) As String
        fTextoSql = Replace(pValor, "'", "''")
    End Function

    ''' <summary>
    ''' Builds and runs the SELECT, keeps the recordset in mvarDset and loads its first row, leaving
    ''' Retorno at 0, 1 or 2.
    ''' </summary>
    Private Sub sMontaSet(ByVal pFiltroResponsaveis As String)

        On Error GoTo L0
        Dim mvarSql As String

        mvarSql = ""

        ' With no connection nothing runs; error 2002 is shown and Retorno becomes 2.
        If mvarCn Is Nothing Then
            Call CR77Lib.oErr.CR_ExibeErros(2002, "", 16, "Método: MontaSet", 1)
            mvarRetorno = 2
            Exit Sub
        End If

        ' Drops the previous cursor first, so if the query fails LeProximo finds Nothing and
        ' returns 1 instead of walking old rows.
        mvarDset = Nothing

        ' The always-true 1=1 gives every later clause a WHERE to join with AND, including the
        ' code lookup used when list mode is off.
        If Trim(mpslCodEmpresa) = "" Then
            mvarSql = "SELECT * FROM RES_PROC_SELETIVO WHERE 1=1"
        Else
            mvarSql = "SELECT * FROM RES_PROC_SELETIVO"
            ' A company code is matched exactly; a blank one lists every company.
            mvarSql = mvarSql & " WHERE pslCodEmpresa='" & fTextoSql(mpslCodEmpresa) & "'"
        End If

        If mvarTotalSet = True Then
            ' Status is matched at one below the property value, and 1 also takes NULL rows: 1
            ' gives pslStatus=0 OR NULL, 3 gives pslStatus=2, and 0 adds no filter.
            If mpslStatus > 0 Then
                If mpslStatus = 1 Then
                    mvarSql = mvarSql & " AND (pslStatus=" & CStr(mpslStatus - 1) & " OR pslStatus is null)"
                Else
                    mvarSql = mvarSql & " AND pslStatus=" & CStr(mpslStatus - 1)
                End If
            End If
            If mpslNroFilial > 0 Then
                mvarSql = mvarSql & " AND pslNroFilial=" & CStr(mpslNroFilial)
            End If
            ' "" skips this filter and "0" matches NULL or 0; other text goes through Val and
            ' CLng, so " 42 " gives = 42, and non-numeric text such as "abc" gives = 0, which
            ' unlike "0" does not take NULL rows.
            If pFiltroResponsaveis.Trim() <> "" Then
                If pFiltroResponsaveis.Trim() = "0" Then
                    mvarSql += " AND (pslCodPessoaRespProcSel Is Null OR pslCodPessoaRespProcSel = 0) "
                Else
                    mvarSql = mvarSql & " AND pslCodPessoaRespProcSel = " & CStr(CLng(Val(pFiltroResponsaveis.Trim())))
                End If
            End If
            ' The numeric ordering expression depends on the dialect code: 0 uses Val, 1 uses
            ' TO_NUMBER and 2 uses a CAST to int. The CAST branch is also taken when
            ' CR77LibLogin.HSIS.BDClasse is 3 or 4, and any other code falls back to TO_NUMBER.
            If mvarProcSeletivoNumerico = 1 Then
                If mvarTipoBanco = 0 Then
                    mvarSql = mvarSql & " ORDER BY Val(pslCodProcSeletivo) ASC"
                ElseIf mvarTipoBanco = 1 Then
                    mvarSql = mvarSql & " ORDER BY TO_NUMBER(pslCodProcSeletivo) ASC"
                ElseIf mvarTipoBanco = 2 Or CR77LibLogin.HSIS.BDClasse = 3 Or CR77LibLogin.HSIS.BDClasse = 4 Then
                    mvarSql = mvarSql & " ORDER BY Cast(pslCodProcSeletivo as int) ASC"
                Else
                    mvarSql = mvarSql & " ORDER BY TO_NUMBER(pslCodProcSeletivo) ASC"
                End If
            Else
                mvarSql = mvarSql & " ORDER BY pslCodProcSeletivo ASC"
            End If
        Else
            ' Lookup mode matches one code within the company filter built above, or across all
            ' companies when CodEmpresa is blank.
            mvarSql = mvarSql & " AND pslCodProcSeletivo='" & fTextoSql(mpslCodProcSeletivo) & "'"
        End If

        ' Runs the text as a query; the recordset it returns becomes the cursor for LeProximo.
        mvarDset = mvarCn.Execute(mvarSql, , 0)

        ' On an empty result the fields keep their previous values, and only Retorno shows that
        ' nothing was found.
        If mvarDset.EOF Then
            mvarRetorno = 1 'TABELA VAZIA
            Exit Sub
        End If

        ' Copies the first row into the fields and sets Retorno to 0, or to 2 if a field read
        ' fails.
        sMoveDados()
        Exit Sub

L0:
        ' The SQL text is added to the error description so the message shows what was sent.
        Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description & "Sql.: " & mvarSql, 16, "Método: MontaSet", 0)
        mvarRetorno = 2 'ERRO MANIPULAý├O DE DADOS
    End Sub

    ''' <summary>
    ''' pModo 1 means insert and requires that no row with this code exists; any other value means
    ''' update and requires that one does. Retorno is 0 on success and 2 otherwise.
    ''' </summary>
    Public Sub Salva(ByVal pModo As Short)
        'ModoSalve := 1 para inclusao
        Dim mvarSql As String
        Dim mvarModoSalve As Short

        On Error GoTo L2

        ' The existence check filters only by process code, while the UPDATE below also filters by
        ' company, so a code used under another company still counts as existing.
        mvarSql = "SELECT * FROM RES_PROC_SELETIVO"
        mvarSql = mvarSql & " WHERE pslCodProcSeletivo='" & fTextoSql(mpslCodProcSeletivo) & "'"

        ' This local recordset hides the field of the same name, so a save made inside a LeProximo
        ' loop does not move that loop's cursor.
        Dim mvarDset As ADODB.Recordset = mvarCn.Execute(mvarSql, , 0)

        If mvarDset.EOF() Then
            mvarDset.Close()
            If pModo = 1 Then
                mvarModoSalve = 1
            Else
                ' An update was requested for a code that is not in the table: error 45 is shown
                ' and nothing is written.
                Call CR77Lib.oErr.CR_ExibeErros(45, "", 16, "Método: Salva", 1)
                mvarRetorno = 2 'ERRO MANIPULAý├O DE DADOS
                Exit Sub
            End If

        Else
            mvarDset.Close()
            If pModo = 1 Then
                ' An insert was requested for a code that already exists: error 15 is shown and
                ' nothing is written.
                Call CR77Lib.oErr.CR_ExibeErros(15, "", 16, "Método: Salva", 1)
                mvarRetorno = 2 'ERRO MANIPULAý├O DE DADOS
                Exit Sub
            End If
            mvarModoSalve = 0
        End If

        If mvarModoSalve = 1 Then

            ' The column list here and the VALUES list below must keep the same order and the same
            ' column-existence checks; a column added to one must be added at the same position in
            ' the other.
            mvarSql = "INSERT INTO RES_PROC_SELETIVO"
            mvarSql = mvarSql & "(pslCodEmpresa,pslCodProcSeletivo,pslDenominacao,"
            mvarSql = mvarSql & "pslDataInicio,pslDataEncerramento,"
            mvarSql = mvarSql & "pslStatus,pslObservacao1,pslObservacao2,pslObservacao3,pslObservacao4,"
            mvarSql = mvarSql & "pslObservacao5,pslObservacao6,pslObservacao7,pslObservacao8,pslObservacao9,pslObservacao10,"
            mvarSql = mvarSql & "pslDiasLimite,pslNroFilial, pslCodLotacao,pslTipoProcSeletivo,pslCodCargo,"
            mvarSql = mvarSql & "pslNomeCliente,pslDataLimite,pslTotalVagas,"
            mvarSql = mvarSql & "pslCodRequisitante,pslPeriodo, pslTipoSalario,pslSalario,pslCodHorario,"
            mvarSql = mvarSql & "pslVagasAdmitidas,pslCandProcesso,pslQtdeDisponivel, pslCandPreAdm, "
            ' pslVagasDispCPreAdm ends the base list with no trailing comma when
            ' pslCodPessoaConsResp is absent, and each optional column after it brings its own
            ' leading comma, so any mix of existing columns still yields a valid list.
            If Not CR77Lib.f77ExisteColunaTabela("RES_PROC_SELETIVO", "pslCodPessoaConsResp") Then
                mvarSql = mvarSql & "pslVagasDispCPreAdm"
            Else
                mvarSql &= "pslVagasDispCPreAdm ,"
                mvarSql &= "pslCodPessoaConsResp"
            End If
            If CR77Lib.f77ExisteColunaTabela("RES_PROC_SELETIVO", "pslCodPessoaRespProcSel") Then
                mvarSql &= ", pslCodPessoaRespProcSel "
                mvarSql &= ", pslReqIndepEmpLog "
            End If
            If CR77Lib.f77ExisteColunaTabela("RES_PROC_SELETIVO", "pslRequisitos") Then
                mvarSql &= ", pslRequisitos"
            End If
            mvarSql = mvarSql & ")"
            mvarSql = mvarSql & " VALUES ("
            mvarSql = mvarSql & "'" & fTextoSql(mpslCodEmpresa) & "',"
            mvarSql = mvarSql & "'" & fTextoSql(mpslCodProcSeletivo) & "',"
            mvarSql = mvarSql & "'" & CR77Lib.oLib.CR_fCheckTexto(mpslDenominacao) & "',"
            ' A blank date becomes SQL NULL; otherwise CR_FormatDataEdit renders the literal for
            ' the dialect in mvarTipoBanco.
            If Trim(mpslDataInicio) = "" Then
                mvarSql = mvarSql & "NULL,"
            Else
                mvarSql = mvarSql & CR77Lib.oLib.CR_FormatDataEdit(mpslDataInicio, mvarTipoBanco, "") & ","
            End If
            If Trim(mpslDataEncerramento) = "" Then
                mvarSql = mvarSql & "NULL,"
            Else
                mvarSql = mvarSql & CR77Lib.oLib.CR_FormatDataEdit(mpslDataEncerramento, mvarTipoBanco, "") & ","
            End If

            ' Status is written as stored, without the minus-one offset that the list filter
            ' applies.
            mvarSql = mvarSql & CStr(mpslStatus) & ","
            mvarSql = mvarSql & "'" & CR77Lib.oLib.CR_fCheckTexto(mpslObservacao1) & "',"
            mvarSql = mvarSql & "'" & CR77Lib.oLib.CR_fCheckTexto(mpslObservacao2) & "',"
            mvarSql = mvarSql & "'" & CR77Lib.oLib.CR_fCheckTexto(mpslObservacao3) & "',"
            mvarSql = mvarSql & "'" & CR77Lib.oLib.CR_fCheckTexto(mpslObservacao4) & "',"
            mvarSql = mvarSql & "'" & CR77Lib.oLib.CR_fCheckTexto(mpslObservacao5) & "',"
            mvarSql = mvarSql & "'" & CR77Lib.oLib.CR_fCheckTexto(mpslObservacao6) & "',"
            mvarSql = mvarSql & "'" & CR77Lib.oLib.CR_fCheckTexto(mpslObservacao7) & "',"
            mvarSql = mvarSql & "'" & CR77Lib.oLib.CR_fCheckTexto(mpslObservacao8) & "',"
            mvarSql = mvarSql & "'" & CR77Lib.oLib.CR_fCheckTexto(mpslObservacao9) & "',"
            mvarSql = mvarSql & "'" & CR77Lib.oLib.CR_fCheckTexto(mpslObservacao10) & "',"
            mvarSql = mvarSql & CStr(mpslDiasLimite) & ","
            mvarSql = mvarSql & CStr(mpslNroFilial) & ","
            mvarSql = mvarSql & "'" & fTextoSql(mpslCodLotacao) & "',"
            mvarSql = mvarSql & CStr(mpslTipoProcSeletivo) & ","
            mvarSql = mvarSql & "'" & fTextoSql(mpslCodCargo) & "',"
            mvarSql = mvarSql & "'" & CR77Lib.oLib.CR_fCheckTexto(mpslNomeCliente) & "',"
            If Trim(mpslDataLimite) = "" Then
                mvarSql = mvarSql & "NULL,"
            Else
                mvarSql = mvarSql & CR77Lib.oLib.CR_FormatDataEdit(mpslDataLimite, mvarTipoBanco, "") & ","
            End If
            mvarSql = mvarSql & CStr(mpslTotalVagas) & ","
            mvarSql = mvarSql & CStr(mpslCodRequisitante) & ","
            mvarSql = mvarSql & CStr(mpslPeriodo) & ","
            mvarSql = mvarSql & "'" & fTextoSql(mpslTipoSalario) & "',"
            ' The salary passes through CStr and CR_DesformatVlr and is placed in the statement
            ' without quotes.
            mvarSql = mvarSql & CR77Lib.oLib.CR_DesformatVlr(CStr(mpslSalario)) & ","
            mvarSql = mvarSql & "'" & fTextoSql(mpslCodHorario) & "',"

            mvarSql = mvarSql & CStr(mpslVagasAdmitidas) & ","
            mvarSql = mvarSql & CStr(mpslCandProcesso) & ","
            mvarSql = mvarSql & CStr(mpslQtdeDisponivel) & ","
            mvarSql = mvarSql & CStr(mpslCandPreAdm) & ","
            ' Mirrors the column checks above value for value, including where the commas go.
            If Not CR77Lib.f77ExisteColunaTabela("RES_PROC_SELETIVO", "pslCodPessoaConsResp") Then
                mvarSql = mvarSql & CStr(mpslVagasDispCPreAdm)
            Else
                mvarSql &= CStr(mpslVagasDispCPreAdm) & ","
                mvarSql &= CStr(mpslCodPessoaConsResp)
            End If
            If CR77Lib.f77ExisteColunaTabela("RES_PROC_SELETIVO", "pslCodPessoaRespProcSel") Then
                ' The integer is joined with & and no CStr, which turns it into text in the same
                ' way.
                mvarSql &= "," & mpslCodPessoaRespProcSel
                mvarSql &= "," & mpslReqIndepEmpLog
            End If
            If CR77Lib.f77ExisteColunaTabela("RES_PROC_SELETIVO", "pslRequisitos") Then
                mvarSql &= ",'" & fTextoSql(mRequisitos) & "'"
            End If
            mvarSql = mvarSql & ")"
        Else
            ' The update sets every column except the key pair pslCodEmpresa and
            ' pslCodProcSeletivo, which pick the row in the WHERE clause.
            mvarSql = "UPDATE RES_PROC_SELETIVO"
            mvarSql = mvarSql & " SET pslDenominacao='" & CR77Lib.oLib.CR_fCheckTexto(mpslDenominacao) & "',"
            If Trim(mpslDataInicio) = "" Then
                mvarSql = mvarSql & "pslDataInicio=NULL,"
            Else
                mvarSql = mvarSql & "pslDataInicio=" & CR77Lib.oLib.CR_FormatDataEdit(mpslDataInicio, mvarTipoBanco, "") & ","
            End If
            If Trim(mpslDataEncerramento) = "" Then
                mvarSql = mvarSql & "pslDataEncerramento=NULL,"
            Else
                mvarSql = mvarSql & "pslDataEncerramento=" & CR77Lib.oLib.CR_FormatDataEdit(mpslDataEncerramento, mvarTipoBanco, "") & ","
            End If

            ' As with the insert, the status goes in without the list filter's offset.
            mvarSql = mvarSql & "pslStatus=" & CStr(mpslStatus) & ","
            mvarSql = mvarSql & "pslObservacao1 ='" & CR77Lib.oLib.CR_fCheckTexto(mpslObservacao1) & "',"
            mvarSql = mvarSql & "pslObservacao2 ='" & CR77Lib.oLib.CR_fCheckTexto(mpslObservacao2) & "',"
            mvarSql = mvarSql & "pslObservacao3 ='" & CR77Lib.oLib.CR_fCheckTexto(mpslObservacao3) & "',"
            mvarSql = mvarSql & "pslObservacao4 ='" & CR77Lib.oLib.CR_fCheckTexto(mpslObservacao4) & "',"
            mvarSql = mvarSql & "pslObservacao5 ='" & CR77Lib.oLib.CR_fCheckTexto(mpslObservacao5) & "',"
            mvarSql = mvarSql & "pslObservacao6 ='" & CR77Lib.oLib.CR_fCheckTexto(mpslObservacao6) & "',"
            mvarSql = mvarSql & "pslObservacao7 ='" & CR77Lib.oLib.CR_fCheckTexto(mpslObservacao7) & "',"
            mvarSql = mvarSql & "pslObservacao8 ='" & CR77Lib.oLib.CR_fCheckTexto(mpslObservacao8) & "',"
            mvarSql = mvarSql & "pslObservacao9 ='" & CR77Lib.oLib.CR_fCheckTexto(mpslObservacao9) & "',"
            mvarSql = mvarSql & "pslObservacao10 ='" & CR77Lib.oLib.CR_fCheckTexto(mpslObservacao10) & "',"
            mvarSql = mvarSql & "pslDiasLimite=" & CStr(mpslDiasLimite) & ","
            mvarSql = mvarSql & "pslNroFilial=" & CStr(mpslNroFilial) & ","

            mvarSql = mvarSql & "pslCodLotacao ='" & fTextoSql(mpslCodLotacao) & "',"
            mvarSql = mvarSql & "pslTipoProcSeletivo=" & CStr(mpslTipoProcSeletivo) & ","
            mvarSql = mvarSql & "pslCodCargo ='" & fTextoSql(mpslCodCargo) & "',"
            mvarSql = mvarSql & "pslNomeCliente ='" & CR77Lib.oLib.CR_fCheckTexto(mpslNomeCliente) & "',"
            If Trim(mpslDataLimite) = "" Then
                mvarSql = mvarSql & "pslDataLimite=NULL,"
            Else
                mvarSql = mvarSql & "pslDataLimite=" & CR77Lib.oLib.CR_FormatDataEdit(mpslDataLimite, mvarTipoBanco, "") & ","
            End If
            mvarSql = mvarSql & "pslTotalVagas=" & CStr(mpslTotalVagas) & ","
            mvarSql = mvarSql & "pslCodRequisitante=" & CStr(mpslCodRequisitante) & ","
            mvarSql = mvarSql & "pslPeriodo=" & CStr(mpslPeriodo) & ","
            mvarSql = mvarSql & "pslTipoSalario ='" & fTextoSql(mpslTipoSalario) & "',"
            mvarSql = mvarSql & "pslSalario = " & CR77Lib.oLib.CR_DesformatVlr(CStr(mpslSalario)) & ","
            mvarSql = mvarSql & "pslCodHorario ='" & fTextoSql(mpslCodHorario) & "',"

            mvarSql = mvarSql & "pslVagasAdmitidas=" & CStr(mpslVagasAdmitidas) & ","
            mvarSql = mvarSql & "pslCandProcesso=" & CStr(mpslCandProcesso) & ","
            mvarSql = mvarSql & "pslQtdeDisponivel=" & CStr(mpslQtdeDisponivel) & ","
            mvarSql = mvarSql & "pslCandPreAdm=" & CStr(mpslCandPreAdm) & ","
            ' Same comma rule as the INSERT: the last base assignment has no comma, and each
            ' optional assignment brings its own leading comma.
            If Not CR77Lib.f77ExisteColunaTabela("RES_PROC_SELETIVO", "pslCodPessoaConsResp") Then
                mvarSql = mvarSql & "pslVagasDispCPreAdm=" & CStr(mpslVagasDispCPreAdm)
            Else
                mvarSql &= "pslVagasDispCPreAdm=" & CStr(mpslVagasDispCPreAdm) & ","
                mvarSql &= "pslCodPessoaConsResp=" & CStr(mpslCodPessoaConsResp)
            End If
            If CR77Lib.f77ExisteColunaTabela("RES_PROC_SELETIVO", "pslCodPessoaRespProcSel") Then
                mvarSql &= ", pslCodPessoaRespProcSel = " & mpslCodPessoaRespProcSel
                mvarSql &= ", pslReqIndepEmpLog = " & mpslReqIndepEmpLog
            End If
            If CR77Lib.f77ExisteColunaTabela("RES_PROC_SELETIVO", "pslRequisitos") Then
                mvarSql &= ", pslRequisitos = '" & fTextoSql(mRequisitos) & "'"
            End If
            mvarSql = mvarSql & " WHERE pslCodEmpresa='" & fTextoSql(mpslCodEmpresa) & "'"
            mvarSql = mvarSql & " AND pslCodProcSeletivo='" & fTextoSql(mpslCodProcSeletivo) & "'"
        End If

        ' No transaction is opened; this single statement either succeeds or raises into L2.
        mvarCn.Execute(mvarSql)

        mvarRetorno = 0 'INCLUSAO/ALTERACAO EFETUADA

L1:
        Exit Sub
L2:
        ' Shows the error, sets Retorno to 2 and resumes at L1 to leave; this is also where a call
        ' made with no connection ends, because Execute on Nothing raises.
        Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: Salva", 0)
        mvarRetorno = 2 'ERRO MANIPULAý├O DE DADOS
        Resume L1
    End Sub

    ''' <summary>
    ''' Copies the current row of mvarDset into the fields, turning DBNull into "" for text and 0
    ''' for numbers; MontaSet and LeProximo call it after they position the cursor.
    ''' </summary>
    Private Sub sMoveDados()
        On Error GoTo L0

        ' Both guards leave every field untouched and only set Retorno to 1.
        If mvarDset Is Nothing Then
            mvarRetorno = 1 'nao ha este registro
            Exit Sub
        End If

        If mvarDset.EOF Then
            mvarRetorno = 1 'nao ha este registro
            Exit Sub
        End If

        mpslCodEmpresa = mvarDset.Fields("pslCodEmpresa").Value
        If IsDBNull(mvarDset.Fields("pslCodProcSeletivo").Value) Then
            mpslCodProcSeletivo = ""
        Else
            mpslCodProcSeletivo = mvarDset.Fields("pslCodProcSeletivo").Value
        End If
        If IsDBNull(mvarDset.Fields("pslDenominacao").Value) Then
            mpslDenominacao = ""
        Else
            mpslDenominacao = mvarDset.Fields("pslDenominacao").Value
        End If
        If IsDBNull(mvarDset.Fields("pslDataInicio").Value) Then
            mpslDataInicio = ""
        Else
            ' Date columns reach String fields through implicit conversion, so their text follows
            ' the current culture's date format.
            mpslDataInicio = mvarDset.Fields("pslDataInicio").Value
        End If
        If IsDBNull(mvarDset.Fields("pslDataEncerramento").Value) Then
            mpslDataEncerramento = ""
        Else
            mpslDataEncerramento = mvarDset.Fields("pslDataEncerramento").Value
        End If
        If IsDBNull(mvarDset.Fields("pslNroFilial").Value) Then
            mpslNroFilial = 0
        Else
            mpslNroFilial = mvarDset.Fields("pslNroFilial").Value
        End If
        If IsDBNull(mvarDset.Fields("pslStatus").Value) Then
            mpslStatus = 0
        Else
            mpslStatus = mvarDset.Fields("pslStatus").Value
        End If
        If IsDBNull(mvarDset.Fields("pslObservacao1").Value) Then
            mpslObservacao1 = ""
        Else
            mpslObservacao1 = mvarDset.Fields("pslObservacao1").Value
        End If
        If IsDBNull(mvarDset.Fields("pslObservacao2").Value) Then
            mpslObservacao2 = ""
        Else
            mpslObservacao2 = mvarDset.Fields("pslObservacao2").Value
        End If
        If IsDBNull(mvarDset.Fields("pslObservacao3").Value) Then
            mpslObservacao3 = ""
        Else
            mpslObservacao3 = mvarDset.Fields("pslObservacao3").Value
        End If
        If IsDBNull(mvarDset.Fields("pslObservacao4").Value) Then
            mpslObservacao4 = ""
        Else
            mpslObservacao4 = mvarDset.Fields("pslObservacao4").Value
        End If
        If IsDBNull(mvarDset.Fields("pslObservacao5").Value) Then
            mpslObservacao5 = ""
        Else
            mpslObservacao5 = mvarDset.Fields("pslObservacao5").Value
        End If
        If IsDBNull(mvarDset.Fields("pslObservacao6").Value) Then
            mpslObservacao6 = ""
        Else
            mpslObservacao6 = mvarDset.Fields("pslObservacao6").Value
        End If
        If IsDBNull(mvarDset.Fields("pslObservacao7").Value) Then
            mpslObservacao7 = ""
        Else
            mpslObservacao7 = mvarDset.Fields("pslObservacao7").Value
        End If
        If IsDBNull(mvarDset.Fields("pslObservacao8").Value) Then
            mpslObservacao8 = ""
        Else
            mpslObservacao8 = mvarDset.Fields("pslObservacao8").Value
        End If
        If IsDBNull(mvarDset.Fields("pslObservacao9").Value) Then
            mpslObservacao9 = ""
        Else
            mpslObservacao9 = mvarDset.Fields("pslObservacao9").Value
        End If
        If IsDBNull(mvarDset.Fields("pslObservacao10").Value) Then
            mpslObservacao10 = ""
        Else
            mpslObservacao10 = mvarDset.Fields("pslObservacao10").Value
        End If
        If IsDBNull(mvarDset.Fields("pslDiasLimite").Value) Then
            mpslDiasLimite = 0
        Else
            mpslDiasLimite = mvarDset.Fields("pslDiasLimite").Value
        End If
        If IsDBNull(mvarDset.Fields("pslCodLotacao").Value) Then
            mpslCodLotacao = ""
        Else
            mpslCodLotacao = mvarDset.Fields("pslCodLotacao").Value
        End If
        If IsDBNull(mvarDset.Fields("pslTipoProcSeletivo").Value) Then
            mpslTipoProcSeletivo = 0
        Else
            mpslTipoProcSeletivo = mvarDset.Fields("pslTipoProcSeletivo").Value
        End If
        If IsDBNull(mvarDset.Fields("pslCodCargo").Value) Then
            mpslCodCargo = ""
        Else
            mpslCodCargo = mvarDset.Fields("pslCodCargo").Value
        End If
        If IsDBNull(mvarDset.Fields("pslNomeCliente").Value) Then
            mpslNomeCliente = ""
        Else
            mpslNomeCliente = mvarDset.Fields("pslNomeCliente").Value
        End If
        If IsDBNull(mvarDset.Fields("pslDataLimite").Value) Then
            mpslDataLimite = ""
        Else
            mpslDataLimite = mvarDset.Fields("pslDataLimite").Value
        End If
        If IsDBNull(mvarDset.Fields("pslTotalVagas").Value) Then
            mpslTotalVagas = 0
        Else
            mpslTotalVagas = mvarDset.Fields("pslTotalVagas").Value
        End If
        If IsDBNull(mvarDset.Fields("pslCodRequisitante").Value) Then
            mpslCodRequisitante = 0
        Else
            mpslCodRequisitante = mvarDset.Fields("pslCodRequisitante").Value
        End If
        If IsDBNull(mvarDset.Fields("pslPeriodo").Value) Then
            mpslPeriodo = 0
        Else
            mpslPeriodo = mvarDset.Fields("pslPeriodo").Value
        End If
        If IsDBNull(mvarDset.Fields("pslTipoSalario").Value) Then
            mpslTipoSalario = ""
        Else
            mpslTipoSalario = mvarDset.Fields("pslTipoSalario").Value
        End If
        If IsDBNull(mvarDset.Fields("pslSalario").Value) Then
            mpslSalario = 0
        Else
            ' The stored salary passes through CR_fFormataValor before it lands in the Double
            ' field.
            mpslSalario = CR77Lib.oLib.CR_fFormataValor(mvarDset.Fields("pslSalario").Value)
        End If
        If IsDBNull(mvarDset.Fields("pslCodHorario").Value) Then
            mpslCodHorario = ""
        Else
            mpslCodHorario = mvarDset.Fields("pslCodHorario").Value
        End If

        If IsDBNull(mvarDset.Fields("pslVagasAdmitidas").Value) Then
            mpslVagasAdmitidas = 0
        Else
            mpslVagasAdmitidas = mvarDset.Fields("pslVagasAdmitidas").Value
        End If
        If IsDBNull(mvarDset.Fields("pslCandProcesso").Value) Then
            mpslCandProcesso = 0
        Else
            mpslCandProcesso = mvarDset.Fields("pslCandProcesso").Value
        End If
        If IsDBNull(mvarDset.Fields("pslQtdeDisponivel").Value) Then
            mpslQtdeDisponivel = 0
        Else
            mpslQtdeDisponivel = mvarDset.Fields("pslQtdeDisponivel").Value
        End If
        If IsDBNull(mvarDset.Fields("pslCandPreAdm").Value) Then
            mpslCandPreAdm = 0
        Else
            mpslCandPreAdm = mvarDset.Fields("pslCandPreAdm").Value
        End If
        If IsDBNull(mvarDset.Fields("pslVagasDispCPreAdm").Value) Then
            mpslVagasDispCPreAdm = 0
        Else
            mpslVagasDispCPreAdm = mvarDset.Fields("pslVagasDispCPreAdm").Value
        End If
        ' Each optional field is reset to its default first, so a value from an earlier row never
        ' survives when the column is missing.
        mpslCodPessoaConsResp = 0
        If CR77Lib.f77ExisteColunaTabela("RES_PROC_SELETIVO", "pslCodPessoaConsResp") Then
            ' Putting 0 in front turns a NULL into "0" and a value into text that converts back to
            ' the same number: 17 gives "017", then 17; NULL gives "0", then 0.
            mpslCodPessoaConsResp = 0 & mvarDset.Fields("pslCodPessoaConsResp").Value
        End If
        mpslCodPessoaRespProcSel = 0
        mpslReqIndepEmpLog = 0
        If CR77Lib.f77ExisteColunaTabela("RES_PROC_SELETIVO", "pslCodPessoaRespProcSel") Then
            mpslCodPessoaRespProcSel = 0 & mvarDset.Fields("pslCodPessoaRespProcSel").Value
            ' pslReqIndepEmpLog is read under the check for pslCodPessoaRespProcSel, so the two
            ' columns are handled as a pair, as in Salva.
            mpslReqIndepEmpLog = 0 & mvarDset.Fields("pslReqIndepEmpLog").Value
        End If
        mRequisitos = ""
        If CR77Lib.f77ExisteColunaTabela("RES_PROC_SELETIVO", "pslRequisitos") Then
            ' Putting "" in front turns a NULL into an empty string.
            mRequisitos = "" & mvarDset.Fields("pslRequisitos").Value
        End If

        mvarRetorno = 0 'REGISTRO OK
        Exit Sub

L0:
        ' When a field read fails, the error is shown and Retorno becomes 2; fields copied before
        ' the failure keep their new values, and later ones keep the old.
        Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: MoveDados", 0)
        mvarRetorno = 2 'ERRO MOVIATO DE DADOS
    End Sub

    ''' <summary>
    ''' Deletes the process row for the company and code, then its candidate and phase rows matched
    ''' by code, and sets Retorno to 0 or 2.
    ''' </summary>
    Public Sub Exclui()
        Dim mvarSql As String

        On Error GoTo L0

        mvarSql = ""
        ' With dialect code 2 the three deletes run without a transaction; with any other code
        ' they are grouped, so an error rolls all of them back.
        If mvarTipoBanco <> 2 Then
            mvarCn.BeginTrans()
        End If
        mvarSql = "DELETE FROM RES_PROC_SELETIVO"
        mvarSql = mvarSql & " WHERE pslCodEmpresa='" & fTextoSql(mpslCodEmpresa) & "'"
        mvarSql = mvarSql & " AND pslCodProcSeletivo='" & fTextoSql(mpslCodProcSeletivo) & "'"

        mvarCn.Execute(mvarSql)

        mvarSql = "DELETE FROM RES_PROC_CANDIDATO"
        ' Candidate and phase rows are matched by code alone, without the company filter used for
        ' the process row above.
        mvarSql = mvarSql & " WHERE cnpCodProcesso='" & fTextoSql(mpslCodProcSeletivo) & "'"

        mvarCn.Execute(mvarSql)

        mvarSql = "DELETE FROM RES_FASES_SELECAO"
        mvarSql = mvarSql & " WHERE fasCodProcSeletivo='" & fTextoSql(mpslCodProcSeletivo) & "'"

        mvarCn.Execute(mvarSql)

        If mvarTipoBanco <> 2 Then
            mvarCn.CommitTrans()
        End If
        mvarRetorno = 0 'EXCLUSAO COM ECESSO
        Exit Sub

L0:
        Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: Exclui", 0)
        mvarRetorno = 2 'ERRO MANIPULAý├O DE DADOS
        ' Rolls back only when a transaction was begun above; with code 2, deletes that ran before
        ' the error stay applied.
        If mvarTipoBanco <> 2 Then
            mvarCn.RollbackTrans()
        End If
    End Sub

    ''' <summary>
    ''' Advances the cursor left by MontaSet and loads the next row, so callers loop while Retorno
    ''' is 0. On Error Resume Next skips errors raised here, so a failing MoveNext does not set
    ''' Retorno to 2.
    ''' </summary>
    Public Sub LeProximo()
        On Error Resume Next
        If mvarDset Is Nothing Then
            mvarRetorno = 1 'nao ha este registro
            Exit Sub
        End If
        mvarDset.MoveNext()
        ' At the end of the cursor the fields keep the last row's values, and only Retorno changes
        ' to 1.
        If mvarDset.EOF Then
            mvarRetorno = 1 'nao ha mais registros
            Exit Sub
        End If
        sMoveDados()
    End Sub

    ''' <summary>
    ''' Has no statements, so calling it from New changes nothing.
    ''' </summary>
    Private Sub Class_Initialize_VB6()
        'Objetos:
        'Métodos:
        '        sMontaSet
        '        sMoveDados
        'Propriedades:
    End Sub

    ''' <summary>
    ''' Starts every text field at "" so Trim and concatenation in the SQL builders see empty text.
    ''' Date fields are not set here; a date left as Nothing is still saved as NULL because Trim
    ''' returns "" for it. Numeric fields start at 0 and mvarTotalSet at False, so lookup mode is
    ''' the default until BDConexao is assigned.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        mvarCn = Nothing
        mvarDset = Nothing
        mpslCodEmpresa = ""
        mpslCodProcSeletivo = ""
        mpslDenominacao = ""
        mpslObservacao1 = ""
        mpslObservacao2 = ""
        mpslObservacao3 = ""
        mpslObservacao4 = ""
        mpslObservacao5 = ""
        mpslObservacao6 = ""
        mpslObservacao7 = ""
        mpslObservacao8 = ""
        mpslObservacao9 = ""
        mpslObservacao10 = ""
        mpslCodLotacao = ""
        mpslCodCargo = ""
        mpslNomeCliente = ""
        mpslTipoSalario = ""
        mpslCodHorario = ""
        Class_Initialize_VB6()
    End Sub

    ''' <summary>
    ''' Releases only the recordset reference; the connection stays with the caller.
    ''' </summary>
    Private Sub Class_Terminate_VB6()
        On Error Resume Next
        mvarDset = Nothing
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' The disposing flag is not checked; both paths only drop the recordset reference.
    ''' </summary>
    Protected Overridable Sub Dispose(disposing As Boolean)
        Class_Terminate_VB6()
    End Sub
End Class
