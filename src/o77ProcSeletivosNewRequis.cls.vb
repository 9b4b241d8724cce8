''' <summary>
''' Maps rows of RES_PROC_SELETIVO onto properties and back, through an ADODB connection supplied by
''' the caller. MontaSet, or fBuscaPessoaVincProcSel, which builds the same query and also returns a
''' Boolean, opens a recordset either for one process or for a filtered, ordered full set. It loads
''' the first row through sMoveDados and keeps the recordset so LeProximo can step through the rest.
''' Salva inserts or updates from the current property values, Exclui deletes a process with its
''' candidates and phases, and every operation reports through Retorno. Assign BDConexao before
''' TotalSet, because assigning the connection switches full-set mode back on.
''' </summary>
Friend Class o77ProcSeletivosNewRequis
		Implements System.IDisposable

    ''' <summary>
    ''' Connection supplied through BDConexao. Every statement in the class runs on it, and the
    ''' class neither opens nor closes it.
    ''' </summary>
    Private mvarCn As ADODB.Connection 'local copy
    ''' <summary>
    ''' Recordset opened by MontaSet or fBuscaPessoaVincProcSel. It stays open so LeProximo can
    ''' advance it, and sMoveDados always reads the current row from it.
    ''' </summary>
    Private mvarDset As ADODB.Recordset 'local copy
    ''' <summary>
    ''' Outcome of the last operation: 0 for success, 1 for no matching row or end of the set, 2 for
    ''' an error that oErr has already shown. Nothing is raised to the caller, so this is the only
    ''' failure signal.
    ''' </summary>
    Private mvarRetorno As Short 'local copy
    ''' <summary>
    ''' True builds the full filtered and ordered set. False narrows the query to the single row
    ''' keyed by CodEmpresa and CodProcSeletivo. Assigning BDConexao sets it back to True.
    ''' </summary>
    Private mvarTotalSet As Boolean 'local copy
    ''' <summary>
    ''' Set through BDClasse. It chooses how Salva formats dates and which numeric ORDER BY form is
    ''' used. It also decides whether Exclui opens a transaction; no transaction is opened when the
    ''' value is 2.
    ''' </summary>
    Private mvarTipoBanco As Short 'local copy
    Private mpslCodEmpresa As String
    Private mpslCodProcSeletivo As String
    Private mpslDenominacao As String
    ''' <summary>
    ''' Dates are held as text. A blank value is written as NULL, and a NULL column loads back as an
    ''' empty string.
    ''' </summary>
    Private mpslDataInicio As String
    Private mpslDataEncerramento As String
    Private mpslNroFilial As Short
    Private mpslStatus As Short
    Private mpslObservacao1 As String
    Private mpslObservacao2 As String
    Private mpslObservacao3 As String
    Private mpslObservacao4 As String
    ''' <summary>
    ''' Write-only flag. A value of 1 makes full-set queries sort pslCodProcSeletivo as a number
    ''' instead of as text. Nothing resets it, so it stays in effect for every later query on this
    ''' instance.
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
	''' <summary>
	''' Stored as a number. Salva passes it through oLib.CR_DesFormatVlr before inlining it in the
	''' SQL, and sMoveDados passes the column value through oLib.CR_fFormataValor.
	''' </summary>
	Private mpslSalario As Double
	Private mpslCodHorario As String
	Private mpslVagasAdmitidas As Short
	Private mpslCandProcesso As Short
	Private mpslQtdeDisponivel As Short
	Private mpslCandPreAdm As Short
	Private mpslVagasDispCPreAdm As Short
	Private mpslVincRequisVaga As Short
    Private mpslCodPessoaConsResp As Integer
    ''' <summary>
    ''' Read and written only when the table has a pslRequisitos column. Otherwise it is empty after
    ''' every load.
    ''' </summary>
    Private mRequisitos As String
    Public Property Requisitos As String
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
    ''' Filled only from pslNomeCliente by sMoveDados. Salva still writes it back, so an update
    ''' stores whatever value was loaded last.
    ''' </summary>
    Public ReadOnly Property NomeCliente() As String
        Get
            NomeCliente = mpslNomeCliente
        End Get
    End Property

	Public WriteOnly Property ProcSeletivoNumerico() As Short
		
		' ----- fBTS-9302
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


	''' <summary>
	''' Together with CodEmpresa it keys the row. In single-record mode it selects the row, and
	''' Exclui also uses it alone to match candidates and phases.
	''' </summary>
	Public Property CodProcSeletivo() As String
		
		' ----- fBTS-9302
		Get
			
			CodProcSeletivo = mpslCodProcSeletivo
		End Get
		Set(ByVal Value As String)
			mpslCodProcSeletivo = Value
		End Set
	End Property

	Public Property Denominacao() As String
		
		' ----- fBTS-9302
		Get
			
			Denominacao = mpslDenominacao
		End Get
		Set(ByVal Value As String)
			mpslDenominacao = Value
		End Set
	End Property

	Public Property DataInicio() As String
		
		' ----- fBTS-9302
		Get
			
			DataInicio = mpslDataInicio
		End Get
		Set(ByVal Value As String)
			mpslDataInicio = Value
		End Set
	End Property

	Public Property DataEncerramento() As String
		
		' ----- fBTS-9302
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
	''' Acts as a filter only in the generic full-set query, and only when it is greater than zero.
	''' </summary>
	Public Property NroFilial() As Short
		
		' ----- fBTS-9302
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

	Public Property CodRequisitante() As Short
		Get
			CodRequisitante = mpslCodRequisitante
		End Get
		Set(ByVal Value As Short)
			mpslCodRequisitante = Value
		End Set
	End Property

	''' <summary>
	''' This field has two meanings. Before a full-set query it is a filter shifted by one (see
	''' MontaSet). After a row loads it holds the raw pslStatus, which Salva writes back unchanged.
	''' </summary>
	Public Property Status() As Short
		
		' ----- fBTS-9302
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
		
		' ----- fBTS-9302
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
		
		' ----- 454
		Get
			
			CandPreAdm = mpslCandPreAdm
		End Get
		Set(ByVal Value As Short)
			mpslCandPreAdm = Value
	    End Set
    End Property


	Public Property VincRequisVaga() As Short
		
		' ----- 454
		Get
			
			VincRequisVaga = mpslVincRequisVaga
		End Get
		Set(ByVal Value As Short)
			mpslVincRequisVaga = Value
	    End Set
    End Property


	Public Property VagasDispCPreAdm() As Short
		
		' --- PR005-21 Candidatos Pré-admitidos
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

	''' <summary>
	''' Saved and loaded only when the table has a pslCodPessoaConsResp column.
	''' </summary>
	Public Property CodPessoaConsResp() As Integer
		Get
			CodPessoaConsResp = mpslCodPessoaConsResp
		End Get
		Set(ByVal Value As Integer)
			mpslCodPessoaConsResp = Value
		End Set
	End Property
	
' ----- Conexão com o banco de dados
	Public Property BDConexao() As ADODB.Connection
		Get
			
			BDConexao = mvarCn
		End Get
		Set(ByVal Value As ADODB.Connection)
			
			mvarCn = Value
			' Assigning a connection resets the class to full-set mode. Setting TotalSet = False
			' therefore has to come after this assignment, or it is silently undone.
			mvarTotalSet = True
		End Set
	End Property
	
' ----- Retorno das funções da classe
	Public ReadOnly Property Retorno() As Short
		Get
			
			' Check this after every call. Errors are shown by oErr and turned into 2 instead of
			' being raised.
			Retorno = mvarRetorno
		End Get
	End Property
	
' ----- Flag indicando se o Set é para todos os registros ou apenas um
	Public WriteOnly Property TotalSet() As Boolean
		
		' ----- CR Flex
		Set(ByVal Value As Boolean)
			
			' False makes MontaSet and fBuscaPessoaVincProcSel fetch only the row keyed by
			' CodEmpresa and CodProcSeletivo, with no restriction, status or ordering clauses.
			mvarTotalSet = Value
	    End Set
    End Property

    ''' <summary>
    ''' The value goes into mvarTipoBanco. This is separate from the global HSIS.BDClasse, which the
    ''' query builders also check in places.
    ''' </summary>
    Public WriteOnly Property BDClasse() As Short
        Set(ByVal Value As Short)

            mvarTipoBanco = Value
        End Set
    End Property

    ''' <summary>
    ''' Builds the select, runs it, and loads the first row. Retorno is 1 when nothing matches;
    ''' otherwise sMoveDados sets it. The recordset stays in mvarDset so LeProximo can read the
    ''' remaining rows.
    ''' </summary>
    Public Sub MontaSet()


		' ----- Variáveis auxiliares
		Dim mvarSql As String
		Dim mvarSqlComp As String
		' Values for the ? placeholders, in the order they appear in the SQL text. fExecutaSql
		' binds them by position, so adding a placeholder means adding its value at the same
		' point.
		Dim mvarParams As New System.Collections.Generic.List(Of String)

		' Any runtime error jumps to L0. L0 shows the error together with the SQL text and sets
		' Retorno to 2.
		On Error GoTo L0

		' ----- Verifica a existência de conexão
		If mvarCn Is Nothing Then
			
			' Without a connection nothing can run. The method reports this and returns 2 before
			' the old recordset is touched.
			oErr.CR_ExibeErros(2002, "", 16, "Método: MontaSet", 1)
			mvarRetorno = 2
			Exit Sub
		End If
		
		' ----- Inicializa
		mvarDset = Nothing

        ' ----- Prepara o select no banco
        'pcl 5408
        Select Case HSIS.CustomID
            ' These two custom IDs join the process through requisitions to vacancies, so access
            ' restrictions can be applied to the vacancy's branch and location. Every other
            ' installation takes the Case Else path and queries the process table alone.
            Case "CST0085", "CST0131"
                mvarSql = ""
                ' In full-set mode the joined query is wrapped as a derived table so the outer
                ' select can be ordered. The closing ')' is appended after the filters, and only
                ' in this mode.
                If mvarTotalSet Then
                    mvarSql = "SELECT *"
                    mvarSql = mvarSql & " FROM "
                    mvarSql = mvarSql & "("
                End If
                ' DISTINCT folds together the copies of a process row that the left joins produce
                ' when a process has several requisitions or vacancies.
                mvarSql = mvarSql & "SELECT DISTINCT RES_PROC_SELETIVO.*"
                mvarSql = mvarSql & " FROM "
                mvarSql = mvarSql & "("
                mvarSql = mvarSql & "("
                mvarSql = mvarSql & "RES_PROC_SELETIVO LEFT JOIN CES_QL_REQUISICAO_PESSOAL ON RES_PROC_SELETIVO.pslCodEmpresa = CES_QL_REQUISICAO_PESSOAL.CodEmpresa"
                mvarSql = mvarSql & " AND RES_PROC_SELETIVO.pslCodProcSeletivo = CES_QL_REQUISICAO_PESSOAL.CodProcSeletivo"
                mvarSql = mvarSql & ") "

                mvarSql = mvarSql & "LEFT JOIN CES_QL_VAGA ON CES_QL_REQUISICAO_PESSOAL.CodEmpresa = CES_QL_VAGA.CodEmpresa"
                mvarSql = mvarSql & " AND CES_QL_REQUISICAO_PESSOAL.NroVaga = CES_QL_VAGA.NroVaga"
                mvarSql = mvarSql & ") "

                ' ----- Verifica se é pra montar o set total
                ' ----- ou apenas pra um registro
                If Trim(mpslCodEmpresa) <> "" Then
                    mvarSql = mvarSql & " WHERE pslCodEmpresa=?"
                    mvarParams.Add(mpslCodEmpresa)
                Else
                    mvarSql = mvarSql & " WHERE 1=1"
                End If

                ' Single-record mode filters by process code only. It skips the restriction,
                ' status and ordering clauses, and since no outer wrapper was opened, no ')' is
                ' added.
                If Not mvarTotalSet Then
                    'BEGIN PCL 7749 
                    mvarSql = mvarSql & " AND pslCodProcSeletivo=?"
                    mvarParams.Add(mpslCodProcSeletivo)

                Else


                    ' Builds the restriction clause for the current restriction type, pointed at
                    ' the vacancy's branch and location columns. Its PESTIPOPESSOA token is then
                    ' rewritten to the vacancy's person-type column.
                    mvarSqlComp = CR_GetSqlAplRestricao(mpslCodEmpresa, "CES_QL_VAGA.NroFilial", "CES_QL_VAGA.CodLotacao", oModObj.CR_TipoRestricao)
                    mvarSqlComp = Replace(mvarSqlComp, "PESTIPOPESSOA", "CES_QL_VAGA.TipoPessoa")

                    mvarSql = mvarSql & mvarSqlComp

                    ' The status filter is shifted by one. A value of 0 or less adds no filter. A
                    ' value of 1 matches a stored 0 or NULL, and a value of 3, for example, adds
                    ' pslStatus=2.
                    If Not (mpslStatus <= 0) Then
                        If mpslStatus = 1 Then
                            mvarSql = mvarSql & " AND (pslStatus=" & mpslStatus - 1 & " OR pslStatus is null)"
                        Else
                            mvarSql = mvarSql & " AND pslStatus=" & mpslStatus - 1
                        End If
                    End If
                    ' Closes the derived table opened at the start of full-set mode.
                    mvarSql = mvarSql & ")"
                    'FIM PCL 7749 

                    'SE MYSQL ENTÃO COLOCA "AS TAB"
                    If HSIS.BDClasse = 2 Then
                        mvarSql = mvarSql & " AS Tab"
                    End If

                    ' -----8715 - Sort alterado porque os outros conflitam com seqselproccandidato PR005
                    If (mvarProcSeletivoNumerico = 1) Then
                        If (mvarTipoBanco = 0) Then
                            mvarSql = mvarSql & " ORDER BY Val(pslCodProcSeletivo) ASC"
                        ElseIf (mvarTipoBanco = 1) Then
                            mvarSql = mvarSql & " ORDER BY TO_NUMBER(pslCodProcSeletivo) ASC"
                        ElseIf (mvarTipoBanco = 2 Or HSIS.BDClasse = 3 Or HSIS.BDClasse = 4) Then
                            mvarSql = mvarSql & " ORDER BY Cast(pslCodProcSeletivo as int) ASC"
                        Else
                            ' Any other mvarTipoBanco value falls back to TO_NUMBER.
                            mvarSql = mvarSql & " ORDER BY TO_NUMBER(pslCodProcSeletivo) ASC"
                        End If
                    Else
                        mvarSql = mvarSql & " ORDER BY pslCodProcSeletivo ASC"
                    End If

                End If
            Case Else
                ' The generic query reads the table directly. The company code is bound as a
                ' parameter only when one is given.
                If Trim(mpslCodEmpresa) = "" Then
                    mvarSql = "SELECT * FROM RES_PROC_SELETIVO WHERE 1=1"
                Else
                    mvarSql = "SELECT * FROM RES_PROC_SELETIVO"
                    mvarSql = mvarSql & " WHERE pslCodEmpresa=?"
                    mvarParams.Add(mpslCodEmpresa)
                End If

                ' ----- Verifica se é pra montar o set total
                ' ----- ou apenas pra um registro
                If Not mvarTotalSet Then
                    mvarSql = mvarSql & " AND pslCodProcSeletivo=?"
                    mvarParams.Add(mpslCodProcSeletivo)
                Else
                    If Not (mpslStatus <= 0) Then
                        If mpslStatus = 1 Then
                            mvarSql = mvarSql & " AND (pslStatus=" & mpslStatus - 1 & " OR pslStatus is null)"
                        Else
                            mvarSql = mvarSql & " AND pslStatus=" & mpslStatus - 1
                        End If
                    End If

                    ' The branch filter exists only in this generic path, and only for a positive
                    ' NroFilial. The custom path relies on the restriction clause instead.
                    If Not (mpslNroFilial <= 0) Then
                        mvarSql = mvarSql & " AND pslNroFilial=" & mpslNroFilial
                    End If

                    ' -----8715 - Sort alterado porque os outros conflitam com seqselproccandidato PR005
                    If (mvarProcSeletivoNumerico = 1) Then
                        If (mvarTipoBanco = 0) Then
                            mvarSql = mvarSql & " ORDER BY Val(pslCodProcSeletivo) ASC"
                        ElseIf (mvarTipoBanco = 1) Then
                            mvarSql = mvarSql & " ORDER BY TO_NUMBER(pslCodProcSeletivo) ASC"
                        ElseIf (mvarTipoBanco = 2 Or HSIS.BDClasse = 3 Or HSIS.BDClasse = 4) Then
                            mvarSql = mvarSql & " ORDER BY Cast(pslCodProcSeletivo as int) ASC"
                        Else
                            mvarSql = mvarSql & " ORDER BY TO_NUMBER(pslCodProcSeletivo) ASC"
                        End If
                    Else
                        ' Without the flag, codes sort as plain text.
                        mvarSql = mvarSql & " ORDER BY pslCodProcSeletivo ASC"
                    End If

                End If
        End Select

        ' ----- Monta o Recordset
        mvarDset = fExecutaSql(mvarSql, mvarParams)
        ' ----- Verifica se deu certo
        If mvarDset.EOF Then
            ' An empty result leaves all properties holding their previous values.
            mvarRetorno = 1
        Else
			' Copies the first row into the fields. sMoveDados sets Retorno to 0, or to 2 if a
			' column read fails.
			sMoveDados()
		End If
		
		Exit Sub
		
L0: 
		
		' ----- Exibe o erro
		oErr.CR_ExibeErros(Err.Number, Err.Description & "Sql.: " & mvarSql, 16, "Método: MontaSet", 0)
		mvarRetorno = 2
		Exit Sub
	End Sub
	
	
	
    ''' <summary>
    ''' Runs the same query and row load as MontaSet. It returns True only when a first row was
    ''' found and loaded with Retorno 0. False covers a missing connection, no rows, and errors, and
    ''' Retorno tells these cases apart.
    ''' </summary>
    Public Function fBuscaPessoaVincProcSel() As Boolean


        ' ----- Variáveis auxiliares
        Dim mvarSql As String
        Dim mvarSqlComp As String
        Dim mvarParams As New System.Collections.Generic.List(Of String)

        On Error GoTo L0

        ' ----- Verifica a existência de conexão
        If mvarCn Is Nothing Then
            oErr.CR_ExibeErros(2002, "", 16, "Método: BuscaPessoaVincProcSel", 1)
            mvarRetorno = 2
            Return False
        End If

        ' ----- Inicializa
        mvarDset = Nothing

        ' ----- Prepara o select no banco
        'pcl 5408
        Select Case HSIS.CustomID
            ' Same join, filters and ordering as MontaSet, so a change to either query must be
            ' repeated in the other to keep them returning the same rows.
            Case "CST0085", "CST0131"
                mvarSql = ""
                If mvarTotalSet Then
                    mvarSql = "SELECT *"
                    mvarSql = mvarSql & " FROM "
                    mvarSql = mvarSql & "("
                End If
                mvarSql = mvarSql & "SELECT DISTINCT RES_PROC_SELETIVO.*"
                mvarSql = mvarSql & " FROM "
                mvarSql = mvarSql & "("
                mvarSql = mvarSql & "("
                mvarSql = mvarSql & "RES_PROC_SELETIVO LEFT JOIN CES_QL_REQUISICAO_PESSOAL ON RES_PROC_SELETIVO.pslCodEmpresa = CES_QL_REQUISICAO_PESSOAL.CodEmpresa"
                mvarSql = mvarSql & " AND RES_PROC_SELETIVO.pslCodProcSeletivo = CES_QL_REQUISICAO_PESSOAL.CodProcSeletivo"
                mvarSql = mvarSql & ") "

                mvarSql = mvarSql & "LEFT JOIN CES_QL_VAGA ON CES_QL_REQUISICAO_PESSOAL.CodEmpresa = CES_QL_VAGA.CodEmpresa"
                mvarSql = mvarSql & " AND CES_QL_REQUISICAO_PESSOAL.NroVaga = CES_QL_VAGA.NroVaga"
                mvarSql = mvarSql & ") "

                ' ----- Verifica se é pra montar o set total
                ' ----- ou apenas pra um registro
                If Trim(mpslCodEmpresa) <> "" Then
                    mvarSql = mvarSql & " WHERE pslCodEmpresa=?"
                    mvarParams.Add(mpslCodEmpresa)
                Else
                    mvarSql = mvarSql & " WHERE 1=1"
                End If

                If Not mvarTotalSet Then
                    mvarSql = mvarSql & " AND pslCodProcSeletivo=?"
                    mvarParams.Add(mpslCodProcSeletivo)
                Else


                    mvarSqlComp = CR_GetSqlAplRestricao(mpslCodEmpresa, "CES_QL_VAGA.NroFilial", "CES_QL_VAGA.CodLotacao", oModObj.CR_TipoRestricao)
                    mvarSqlComp = Replace(mvarSqlComp, "PESTIPOPESSOA", "CES_QL_VAGA.TipoPessoa")

                    mvarSql = mvarSql & mvarSqlComp
                    If Not (mpslStatus <= 0) Then
                        If mpslStatus = 1 Then
                            mvarSql = mvarSql & " AND (pslStatus=" & mpslStatus - 1 & " OR pslStatus is null)"
                        Else
                            mvarSql = mvarSql & " AND pslStatus=" & mpslStatus - 1
                        End If
                    End If
                    mvarSql = mvarSql & ")"

                    'SE MYSQL ENTÃO COLOCA "AS TAB"
                    If HSIS.BDClasse = 2 Then
                        mvarSql = mvarSql & " AS Tab"
                    End If

                    ' -----8715 - Sort alterado porque os outros conflitam com seqselproccandidato PR005
                    If (mvarProcSeletivoNumerico = 1) Then
                        If (mvarTipoBanco = 0) Then
                            mvarSql = mvarSql & " ORDER BY Val(pslCodProcSeletivo) ASC"
                        ElseIf (mvarTipoBanco = 1) Then
                            mvarSql = mvarSql & " ORDER BY TO_NUMBER(pslCodProcSeletivo) ASC"
                        ElseIf (mvarTipoBanco = 2 Or HSIS.BDClasse = 3 Or HSIS.BDClasse = 4) Then
                            mvarSql = mvarSql & " ORDER BY Cast(pslCodProcSeletivo as int) ASC"
                        Else
                            mvarSql = mvarSql & " ORDER BY TO_NUMBER(pslCodProcSeletivo) ASC"
                        End If
                    Else
                        mvarSql = mvarSql & " ORDER BY pslCodProcSeletivo ASC"
                    End If

                End If

            Case Else

                If Trim(mpslCodEmpresa) = "" Then
                    mvarSql = "SELECT * FROM RES_PROC_SELETIVO WHERE 1=1"
                Else
                    mvarSql = "SELECT * FROM RES_PROC_SELETIVO"
                    mvarSql = mvarSql & " WHERE pslCodEmpresa=?"
                    mvarParams.Add(mpslCodEmpresa)
                End If

                ' ----- Verifica se é pra montar o set total
                ' ----- ou apenas pra um registro
                If Not mvarTotalSet Then
                    mvarSql = mvarSql & " AND pslCodProcSeletivo=?"
                    mvarParams.Add(mpslCodProcSeletivo)
                Else
                    If Not (mpslStatus <= 0) Then
                        If mpslStatus = 1 Then
                            mvarSql = mvarSql & " AND (pslStatus=" & mpslStatus - 1 & " OR pslStatus is null)"
                        Else
                            mvarSql = mvarSql & " AND pslStatus=" & mpslStatus - 1
                        End If
                    End If

                    If Not (mpslNroFilial <= 0) Then
                        mvarSql = mvarSql & " AND pslNroFilial=" & mpslNroFilial
                    End If

                    ' -----8715 - Sort alterado porque os outros conflitam com seqselproccandidato PR005
                    If (mvarProcSeletivoNumerico = 1) Then
                        If (mvarTipoBanco = 0) Then
                            mvarSql = mvarSql & " ORDER BY Val(pslCodProcSeletivo) ASC"
                        ElseIf (mvarTipoBanco = 1) Then
                            mvarSql = mvarSql & " ORDER BY TO_NUMBER(pslCodProcSeletivo) ASC"
                        ElseIf (mvarTipoBanco = 2 Or HSIS.BDClasse = 3 Or HSIS.BDClasse = 4) Then
                            mvarSql = mvarSql & " ORDER BY Cast(pslCodProcSeletivo as int) ASC"
                        Else
                            mvarSql = mvarSql & " ORDER BY TO_NUMBER(pslCodProcSeletivo) ASC"
                        End If
                    Else
                        mvarSql = mvarSql & " ORDER BY pslCodProcSeletivo ASC"
                    End If

                End If
        End Select

        ' ----- Monta o Recordset
        mvarDset = fExecutaSql(mvarSql, mvarParams)
        ' ----- Verifica se deu certo
        If mvarDset.EOF Then
            mvarRetorno = 1
            Return False
        Else
            sMoveDados()
        End If
        ' sMoveDados leaves Retorno at 0 on success or 2 if a field read failed. A row that exists
        ' but cannot be loaded still returns False.
        Return (mvarRetorno = 0)

L0:

        ' ----- Exibe o erro
        oErr.CR_ExibeErros(Err.Number, Err.Description & "Sql.: " & mvarSql, 16, "Método: BuscaPessoaVincProcSel", 0)
        mvarRetorno = 2
        Return False
    End Function

    ''' <summary>
    ''' pModo 1 inserts, and the row must not exist yet. Any other value updates, and the row must
    ''' already exist. Either mismatch is reported, sets Retorno to 2, and writes nothing.
    ''' </summary>
    Public Sub Salva(ByVal pModo As Short)


        ' ----- Variáveis auxiliares
        Dim mvarSql As String
        ' This local recordset hides the field of the same name, so the existence check leaves the
        ' set opened by MontaSet in place for LeProximo.
        Dim mvarDset As ADODB.Recordset
        Dim mvarExiste As Short
        Dim mvarParams As New System.Collections.Generic.List(Of String)

        On Error GoTo L2

        ' ----- Confere se já existe o registro
        mvarSql = "SELECT * FROM RES_PROC_SELETIVO"
        mvarSql = mvarSql & " WHERE pslCodEmpresa=?"
        mvarSql = mvarSql & " AND pslCodProcSeletivo=?"
        mvarParams.Add(mpslCodEmpresa)
        mvarParams.Add(mpslCodProcSeletivo)

        
        ' ----- Monta o dset
        mvarDset = fExecutaSql(mvarSql, mvarParams)
        ' EOF is read before Close, because a closed ADO recordset cannot report its position.
        Dim mvarSemRegistro As Boolean = mvarDset.EOF
        mvarDset.Close()
        If mvarSemRegistro Then
            If pModo = 1 Then
                ' ----- Incluir e não existe
                mvarExiste = 1
            Else
                ' ----- Alterar e não existe
                Call oErr.CR_ExibeErros(45, "", 16, "Método: Salva", 1)
                mvarRetorno = 2
                Exit Sub
            End If
        Else
            If pModo = 1 Then
                ' ----- Incuir e já existe
                Call oErr.CR_ExibeErros(15, "", 16, "Método: Salva", 1)
                mvarRetorno = 2
                Exit Sub
            Else
                mvarExiste = 0
            End If
        End If

        ' The list still holds the two key values from the existence check. Clearing it keeps the
        ' positional binding of the write statement correct.
        mvarParams.Clear()
        If mvarExiste = 1 Then
            ' The insert mixes ? placeholders with inline literals. The six bound values must be
            ' added in column order: company, process, location, job, salary type, schedule.
            mvarSql = "INSERT INTO RES_PROC_SELETIVO"
            mvarSql = mvarSql & "(pslCodEmpresa,pslCodProcSeletivo,pslDenominacao,"
            mvarSql = mvarSql & "pslDataInicio,pslDataEncerramento,"
            mvarSql = mvarSql & "pslStatus,pslObservacao1,pslObservacao2,pslObservacao3,pslObservacao4,"
			mvarSql = mvarSql & "pslObservacao5,pslObservacao6,pslObservacao7,pslObservacao8,pslObservacao9,pslObservacao10,"
			mvarSql = mvarSql & "pslDiasLimite,pslNroFilial, pslCodLotacao,pslTipoProcSeletivo,pslCodCargo,"
			mvarSql = mvarSql & "pslNomeCliente,pslDataLimite,pslTotalVagas,"
			mvarSql = mvarSql & "pslCodRequisitante,pslPeriodo, pslTipoSalario,pslSalario,pslCodHorario,"
			mvarSql = mvarSql & "pslVagasAdmitidas,pslCandProcesso,pslQtdeDisponivel, pslCandPreAdm, pslVagasDispCPreAdm, "

			'' pcl 9375
			If Not f77ExisteColunaTabela("RES_PROC_SELETIVO", "pslCodPessoaConsResp") Then
				mvarSql = mvarSql & "pslVincRequisVaga "
			Else
				mvarSql = mvarSql & "pslVincRequisVaga, "
				mvarSql = mvarSql & "pslCodPessoaConsResp"
			End If
            ' pslRequisitos carries its own leading comma, so it can follow either ending of the
            ' list.
            If f77ExisteColunaTabela("RES_PROC_SELETIVO", "pslRequisitos") Then 'PCL-12326
                mvarSql = mvarSql & ", pslRequisitos"
            End If
            '' pcl 9375
			mvarSql = mvarSql & ")"
			
			mvarSql = mvarSql & " VALUES ("
			mvarSql = mvarSql & "?,"
			mvarSql = mvarSql & "?,"
			mvarParams.Add(mpslCodEmpresa)
			mvarParams.Add(mpslCodProcSeletivo)
			' Free-text fields pass through oLib.CR_fCheckTexto and are inlined inside quotes
			' rather than bound as parameters.
			mvarSql = mvarSql & "'" & oLib.CR_fCheckTexto(mpslDenominacao) & "',"
			
			' A blank date becomes NULL. Any other date is formatted by oLib.CR_FormatDataEdit for
			' the database kind held in mvarTipoBanco.
			If Trim(mpslDataInicio) = "" Then
				mvarSql = mvarSql & "NULL,"
			Else
				mvarSql = mvarSql & oLib.CR_FormatDataEdit(mpslDataInicio, mvarTipoBanco, "") & ","
			End If
			
			If Trim(mpslDataEncerramento) = "" Then
				mvarSql = mvarSql & "NULL,"
			Else
				mvarSql = mvarSql & oLib.CR_FormatDataEdit(mpslDataEncerramento, mvarTipoBanco, "") & ","
			End If
			
			mvarSql = mvarSql & mpslStatus & ","
            mvarSql = mvarSql & "'" & oLib.CR_fCheckTexto(mpslObservacao1) & "',"
            mvarSql = mvarSql & "'" & oLib.CR_fCheckTexto(mpslObservacao2) & "',"
            mvarSql = mvarSql & "'" & oLib.CR_fCheckTexto(mpslObservacao3) & "',"
            mvarSql = mvarSql & "'" & oLib.CR_fCheckTexto(mpslObservacao4) & "',"

            mvarSql = mvarSql & "'" & oLib.CR_fCheckTexto(mpslObservacao5) & "',"
            mvarSql = mvarSql & "'" & oLib.CR_fCheckTexto(mpslObservacao6) & "',"
            mvarSql = mvarSql & "'" & oLib.CR_fCheckTexto(mpslObservacao7) & "',"
            mvarSql = mvarSql & "'" & oLib.CR_fCheckTexto(mpslObservacao8) & "',"
            mvarSql = mvarSql & "'" & oLib.CR_fCheckTexto(mpslObservacao9) & "',"
            mvarSql = mvarSql & "'" & oLib.CR_fCheckTexto(mpslObservacao10) & "',"

            mvarSql = mvarSql & mpslDiasLimite & ","
            mvarSql = mvarSql & mpslNroFilial & ","
            mvarSql = mvarSql & "?,"
            mvarParams.Add(mpslCodLotacao)
            mvarSql = mvarSql & mpslTipoProcSeletivo & ","
            mvarSql = mvarSql & "?,"
            mvarParams.Add(mpslCodCargo)
            mvarSql = mvarSql & "'" & oLib.CR_fCheckTexto(mpslNomeCliente) & "',"
            If Trim(mpslDataLimite) = "" Then
                mvarSql = mvarSql & "NULL,"
            Else
                mvarSql = mvarSql & oLib.CR_FormatDataEdit(mpslDataLimite, mvarTipoBanco, "") & ","
            End If
            mvarSql = mvarSql & mpslTotalVagas & ","
            mvarSql = mvarSql & mpslCodRequisitante & ","
            mvarSql = mvarSql & mpslPeriodo & ","
            mvarSql = mvarSql & "?,"
            mvarParams.Add(mpslTipoSalario)
            ' The salary is unformatted to a plain number before it is inlined.
            mvarSql = mvarSql & oLib.CR_DesFormatVlr(mpslSalario) & ","
            mvarSql = mvarSql & "?,"
            mvarParams.Add(mpslCodHorario)
			mvarSql = mvarSql & mpslVagasAdmitidas & ","
			mvarSql = mvarSql & mpslCandProcesso & ","
			mvarSql = mvarSql & mpslQtdeDisponivel & ","
			mvarSql = mvarSql & mpslCandPreAdm & ","
			mvarSql = mvarSql & mpslVagasDispCPreAdm & ","
			
			' ' pcl 9375
			If Not f77ExisteColunaTabela("RES_PROC_SELETIVO", "pslCodPessoaConsResp") Then
				mvarSql = mvarSql & mpslVincRequisVaga
			Else
				mvarSql = mvarSql & mpslVincRequisVaga & ","
				mvarSql = mvarSql & mpslCodPessoaConsResp
            End If
            If f77ExisteColunaTabela("RES_PROC_SELETIVO", "pslRequisitos") Then 'PCL-12326
                ' Requisitos is quoted here by doubling single quotes; for example, it's becomes
                ' 'it''s'.
                mvarSql = mvarSql & ",'" & Replace(mRequisitos, "'", "''") & "'"
            End If
            '' pcl 9375
            mvarSql = mvarSql & ")"

        Else
            ' The update sets every column from the current properties, so fields not meant to
            ' change must still hold their loaded values. The two key values are the last
            ' parameters added.
            mvarSql = "UPDATE RES_PROC_SELETIVO"

            mvarSql = mvarSql & " SET pslDenominacao='" & oLib.CR_fCheckTexto(mpslDenominacao) & "',"
            If Trim(mpslDataInicio) = "" Then
                mvarSql = mvarSql & "pslDataInicio=NULL,"
            Else
                mvarSql = mvarSql & "pslDataInicio=" & oLib.CR_FormatDataEdit(mpslDataInicio, mvarTipoBanco, "") & ","
            End If
            If Trim(mpslDataEncerramento) = "" Then
                mvarSql = mvarSql & "pslDataEncerramento=NULL,"
            Else
                mvarSql = mvarSql & "pslDataEncerramento=" & oLib.CR_FormatDataEdit(mpslDataEncerramento, mvarTipoBanco, "") & ","
            End If
            ' Status is written as held, without the one-step shift that MontaSet applies when
            ' filtering.
            mvarSql = mvarSql & "pslStatus=" & mpslStatus & ","
            mvarSql = mvarSql & "pslObservacao1 ='" & oLib.CR_fCheckTexto(mpslObservacao1) & "',"
            mvarSql = mvarSql & "pslObservacao2 ='" & oLib.CR_fCheckTexto(mpslObservacao2) & "',"
            mvarSql = mvarSql & "pslObservacao3 ='" & oLib.CR_fCheckTexto(mpslObservacao3) & "',"
            mvarSql = mvarSql & "pslObservacao4 ='" & oLib.CR_fCheckTexto(mpslObservacao4) & "',"
            mvarSql = mvarSql & "pslObservacao5 ='" & oLib.CR_fCheckTexto(mpslObservacao5) & "',"
            mvarSql = mvarSql & "pslObservacao6 ='" & oLib.CR_fCheckTexto(mpslObservacao6) & "',"
            mvarSql = mvarSql & "pslObservacao7 ='" & oLib.CR_fCheckTexto(mpslObservacao7) & "',"
            mvarSql = mvarSql & "pslObservacao8 ='" & oLib.CR_fCheckTexto(mpslObservacao8) & "',"
            mvarSql = mvarSql & "pslObservacao9 ='" & oLib.CR_fCheckTexto(mpslObservacao9) & "',"
            mvarSql = mvarSql & "pslObservacao10 ='" & oLib.CR_fCheckTexto(mpslObservacao10) & "',"
            mvarSql = mvarSql & "pslDiasLimite=" & mpslDiasLimite & ","
            mvarSql = mvarSql & "pslNroFilial=" & mpslNroFilial & ","
            mvarSql = mvarSql & "pslCodLotacao =?,"
            mvarParams.Add(mpslCodLotacao)
            mvarSql = mvarSql & "pslTipoProcSeletivo=" & mpslTipoProcSeletivo & ","
            mvarSql = mvarSql & "pslCodCargo =?,"
            mvarParams.Add(mpslCodCargo)
            mvarSql = mvarSql & "pslNomeCliente ='" & oLib.CR_fCheckTexto(mpslNomeCliente) & "',"
            If Trim(mpslDataLimite) = "" Then
                mvarSql = mvarSql & "pslDataLimite=NULL,"
            Else
                mvarSql = mvarSql & "pslDataLimite=" & oLib.CR_FormatDataEdit(mpslDataLimite, mvarTipoBanco, "") & ","
            End If
            mvarSql = mvarSql & "pslTotalVagas=" & mpslTotalVagas & ","
            mvarSql = mvarSql & "pslCodRequisitante=" & mpslCodRequisitante & ","
            mvarSql = mvarSql & "pslPeriodo=" & mpslPeriodo & ","
            mvarSql = mvarSql & "pslTipoSalario =?,"
            mvarParams.Add(mpslTipoSalario)
            mvarSql = mvarSql & "pslSalario = " & oLib.CR_DesFormatVlr(mpslSalario) & ","
            mvarSql = mvarSql & "pslCodHorario =?,"
            mvarParams.Add(mpslCodHorario)
            mvarSql = mvarSql & "pslVagasAdmitidas=" & mpslVagasAdmitidas & ","
            mvarSql = mvarSql & "pslCandProcesso=" & mpslCandProcesso & ","
            mvarSql = mvarSql & "pslQtdeDisponivel=" & mpslQtdeDisponivel & ","
            mvarSql = mvarSql & "pslCandPreAdm=" & mpslCandPreAdm & ","
            mvarSql = mvarSql & "pslVagasDispCPreAdm=" & mpslVagasDispCPreAdm & ","

            'pcl - 9329
            If Not f77ExisteColunaTabela("RES_PROC_SELETIVO", "pslCodPessoaConsResp") Then
                mvarSql = mvarSql & "pslVincRequisVaga=" & mpslVincRequisVaga
            Else
                mvarSql = mvarSql & "pslVincRequisVaga=" & mpslVincRequisVaga & ","
                mvarSql = mvarSql & "pslCodPessoaConsResp=" & mpslCodPessoaConsResp
            End If
            If f77ExisteColunaTabela("RES_PROC_SELETIVO", "pslRequisitos") Then 'PCL-12326
                mvarSql = mvarSql & ", pslRequisitos = '" & Replace(mRequisitos, "'", "''") & "'"
            End If
            '' pcl 9329
            mvarSql = mvarSql & " WHERE pslCodEmpresa=?"
            mvarSql = mvarSql & " AND pslCodProcSeletivo=?"
            mvarParams.Add(mpslCodEmpresa)
            mvarParams.Add(mpslCodProcSeletivo)

        End If

        ' The returned recordset is not read. The write counts as done once no error has been
        ' raised.
        fExecutaSql(mvarSql, mvarParams)

        mvarRetorno = 0

L1:
        Exit Sub

L2:

        ' Shows the error and sets Retorno to 2. Resume L1 clears the error state before the
        ' method leaves.
        oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: Salva", 0)
        mvarRetorno = 2
        Resume L1

    End Sub

    ''' <summary>
    ''' Runs SQL text through an ADODB.Command on mvarCn and returns the resulting recordset. Each
    ''' list value is bound in order to the next ? as an input Unicode string. Errors are not
    ''' handled here; they reach the caller's handler.
    ''' </summary>
    Private Function fExecutaSql(ByVal pSql As String, ByVal pValores As System.Collections.Generic.List(Of String)) As ADODB.Recordset
        Dim mvarCmd As New ADODB.Command
        Dim mvarValor As String

        mvarCmd.ActiveConnection = mvarCn
        ' Uses the connection's own timeout, so commands wait as long as the connection is
        ' configured to.
        mvarCmd.CommandTimeout = mvarCn.CommandTimeout
        mvarCmd.CommandText = pSql
        mvarCmd.CommandType = ADODB.CommandTypeEnum.adCmdText
        For Each mvarItem As String In pValores
            ' Concatenating with an empty string turns a Nothing item into an empty string before
            ' it is bound.
            mvarValor = "" & mvarItem
            ' The parameter size is the value's length, but never less than 1, so an empty value
            ' does not get size 0. For example, '' gets size 1 and 'ABC' gets size 3.
            mvarCmd.Parameters.Append(mvarCmd.CreateParameter("", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(mvarValor)), mvarValor))
        Next
        fExecutaSql = mvarCmd.Execute()
    End Function

    ''' <summary>
    ''' Copies the current row of mvarDset into the backing fields, turning NULL text into empty
    ''' strings and NULL numbers into 0. Sets Retorno to 0 when done and 1 when there is no set or
    ''' no row. On a read error it sets 2, and fields copied before the error keep their new values.
    ''' </summary>
    Private Sub sMoveDados()

        On Error GoTo L0

        ' ----- Verifica se há registros
        If mvarDset Is Nothing Then
            ' ----- Nao há registros
            mvarRetorno = 1
            Exit Sub
        End If

        If mvarDset.EOF Then
            ' ----- Nao há registros
            mvarRetorno = 1
            Exit Sub
        End If

        ' ----- Atualiza as propriedades
        mpslCodEmpresa = mvarDset.Fields("pslCodEmpresa").Value

        If IsDBNull(mvarDset.Fields("pslCodProcSeletivo").Value) = True Then
            mpslCodProcSeletivo = ""
        Else
            mpslCodProcSeletivo = mvarDset.Fields("pslCodProcSeletivo").Value
        End If

        If IsDBNull(mvarDset.Fields("pslDenominacao").Value) = True Then
            mpslDenominacao = ""
        Else
            mpslDenominacao = mvarDset.Fields("pslDenominacao").Value
        End If

        If IsDBNull(mvarDset.Fields("pslDataInicio").Value) = True Then
            mpslDataInicio = ""
        Else
            ' A date column arrives as a date value and is stored as its text form.
            mpslDataInicio = mvarDset.Fields("pslDataInicio").Value
        End If

        If IsDBNull(mvarDset.Fields("pslDataEncerramento").Value) = True Then
            mpslDataEncerramento = ""
        Else
            mpslDataEncerramento = mvarDset.Fields("pslDataEncerramento").Value
        End If

        If IsDBNull(mvarDset.Fields("pslNroFilial").Value) = True Then
            mpslNroFilial = 0
        Else
            mpslNroFilial = mvarDset.Fields("pslNroFilial").Value
        End If

        If IsDBNull(mvarDset.Fields("pslStatus").Value) = True Then
            mpslStatus = 0
        Else
            mpslStatus = mvarDset.Fields("pslStatus").Value
        End If

        If IsDBNull(mvarDset.Fields("pslObservacao1").Value) = True Then
            mpslObservacao1 = ""
        Else
            mpslObservacao1 = mvarDset.Fields("pslObservacao1").Value
        End If

        If IsDBNull(mvarDset.Fields("pslObservacao2").Value) = True Then
            mpslObservacao2 = ""
        Else
            mpslObservacao2 = mvarDset.Fields("pslObservacao2").Value
        End If

        If IsDBNull(mvarDset.Fields("pslObservacao3").Value) = True Then
            mpslObservacao3 = ""
        Else
            mpslObservacao3 = mvarDset.Fields("pslObservacao3").Value
        End If

        If IsDBNull(mvarDset.Fields("pslObservacao4").Value) = True Then
            mpslObservacao4 = ""
        Else
            mpslObservacao4 = mvarDset.Fields("pslObservacao4").Value
        End If


        If IsDBNull(mvarDset.Fields("pslObservacao5").Value) = True Then
            mpslObservacao5 = ""
        Else
            mpslObservacao5 = mvarDset.Fields("pslObservacao5").Value
        End If

        If IsDBNull(mvarDset.Fields("pslObservacao6").Value) = True Then
            mpslObservacao6 = ""
        Else
            mpslObservacao6 = mvarDset.Fields("pslObservacao6").Value
        End If

        If IsDBNull(mvarDset.Fields("pslObservacao7").Value) = True Then
            mpslObservacao7 = ""
        Else
            mpslObservacao7 = mvarDset.Fields("pslObservacao7").Value
        End If

        If IsDBNull(mvarDset.Fields("pslObservacao8").Value) = True Then
            mpslObservacao8 = ""
        Else
            mpslObservacao8 = mvarDset.Fields("pslObservacao8").Value
        End If

        If IsDBNull(mvarDset.Fields("pslObservacao9").Value) = True Then
            mpslObservacao9 = ""
        Else
            mpslObservacao9 = mvarDset.Fields("pslObservacao9").Value
        End If

        If IsDBNull(mvarDset.Fields("pslObservacao10").Value) = True Then
            mpslObservacao10 = ""
        Else
            mpslObservacao10 = mvarDset.Fields("pslObservacao10").Value
        End If

        If IsDBNull(mvarDset.Fields("pslDiasLimite").Value) = True Then
            mpslDiasLimite = 0
        Else
            mpslDiasLimite = mvarDset.Fields("pslDiasLimite").Value
        End If

        If IsDBNull(mvarDset.Fields("pslCodLotacao").Value) = True Then
            mpslCodLotacao = ""
        Else
            mpslCodLotacao = mvarDset.Fields("pslCodLotacao").Value
        End If

        If IsDBNull(mvarDset.Fields("pslTipoProcSeletivo").Value) = True Then
            mpslTipoProcSeletivo = 0
        Else
            mpslTipoProcSeletivo = mvarDset.Fields("pslTipoProcSeletivo").Value
        End If

        If IsDBNull(mvarDset.Fields("pslCodCargo").Value) = True Then
            mpslCodCargo = ""
        Else
            mpslCodCargo = mvarDset.Fields("pslCodCargo").Value
        End If

        If IsDBNull(mvarDset.Fields("pslNomeCliente").Value) = True Then
            mpslNomeCliente = ""
        Else
            mpslNomeCliente = mvarDset.Fields("pslNomeCliente").Value
        End If

        If IsDBNull(mvarDset.Fields("pslDataLimite").Value) = True Then
            mpslDataLimite = ""
        Else
            mpslDataLimite = mvarDset.Fields("pslDataLimite").Value
        End If

        If IsDBNull(mvarDset.Fields("pslTotalVagas").Value) = True Then
            mpslTotalVagas = 0
        Else
            mpslTotalVagas = mvarDset.Fields("pslTotalVagas").Value
        End If

        If IsDBNull(mvarDset.Fields("pslCodRequisitante").Value) = True Then
            mpslCodRequisitante = 0
        Else
            mpslCodRequisitante = mvarDset.Fields("pslCodRequisitante").Value
        End If
        If IsDBNull(mvarDset.Fields("pslPeriodo").Value) = True Then
            mpslPeriodo = 0
        Else
            mpslPeriodo = mvarDset.Fields("pslPeriodo").Value
        End If

        If IsDBNull(mvarDset.Fields("pslTipoSalario").Value) = True Then
            mpslTipoSalario = ""
        Else
            mpslTipoSalario = mvarDset.Fields("pslTipoSalario").Value
        End If

        If IsDBNull(mvarDset.Fields("pslSalario").Value) = True Then
            mpslSalario = 0
        Else
            mpslSalario = oLib.CR_fFormataValor(mvarDset.Fields("pslSalario").Value)
        End If

        If IsDBNull(mvarDset.Fields("pslCodHorario").Value) = True Then
            mpslCodHorario = ""
        Else
            mpslCodHorario = mvarDset.Fields("pslCodHorario").Value
        End If

        If IsDBNull(mvarDset.Fields("pslVagasAdmitidas").Value) = True Then
            mpslVagasAdmitidas = 0
        Else
            mpslVagasAdmitidas = mvarDset.Fields("pslVagasAdmitidas").Value
        End If

        If IsDBNull(mvarDset.Fields("pslCandProcesso").Value) = True Then
            mpslCandProcesso = 0
        Else
            mpslCandProcesso = mvarDset.Fields("pslCandProcesso").Value
        End If

        If IsDBNull(mvarDset.Fields("pslQtdeDisponivel").Value) = True Then
            mpslQtdeDisponivel = 0
        Else
            mpslQtdeDisponivel = mvarDset.Fields("pslQtdeDisponivel").Value
        End If

        If IsDBNull(mvarDset.Fields("pslCandPreAdm").Value) = True Then
            mpslCandPreAdm = 0
        Else
            mpslCandPreAdm = mvarDset.Fields("pslCandPreAdm").Value
        End If

        If IsDBNull(mvarDset.Fields("pslVagasDispCPreAdm").Value) = True Then
            mpslVagasDispCPreAdm = 0
        Else
            mpslVagasDispCPreAdm = mvarDset.Fields("pslVagasDispCPreAdm").Value
        End If

        If IsDBNull(mvarDset.Fields("pslVincRequisVaga").Value) = True Then
            mpslVincRequisVaga = 0
        Else
            mpslVincRequisVaga = mvarDset.Fields("pslVincRequisVaga").Value
        End If

        'pcl 9375
        If f77ExisteColunaTabela("RES_PROC_SELETIVO", "pslCodPessoaConsResp") Then
            ' Prefixing '0' yields a numeric string even for NULL. NULL becomes '0', which
            ' converts to 0, and 57 becomes '057', which converts to 57.
            mpslCodPessoaConsResp = 0 & mvarDset.Fields("pslCodPessoaConsResp").Value
        End If

        'pcl 12326 - Variável Requisitos não havia sido iniciada
        mRequisitos = ""
        ' Requisitos was cleared just above, so without the column it stays empty instead of
        ' keeping the previous row's text. The "" & prefix turns NULL into an empty string.
        If f77ExisteColunaTabela("RES_PROC_SELETIVO", "pslRequisitos") Then
            mRequisitos = "" & mvarDset.Fields("pslRequisitos").Value
        End If

        mvarRetorno = 0

        Exit Sub

L0:

        ' ----- Exibe o erro
        oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: MoveDados", 0)
        mvarRetorno = 2
        Exit Sub

    End Sub

    '
    Public Sub Exclui()

        ' ----- Variáveis auxiliares
        Dim mvarSql As String
        ' Deletes the process row, then the candidates and selection phases that reference its
        ' process code.
        Dim mvarParams As New System.Collections.Generic.List(Of String)

        On Error GoTo L0

        ' ----- Verifica modo de controle
        If mvarTipoBanco <> 2 Then
            ' One transaction spans all three deletes, so a failure rolls them back together. When
            ' mvarTipoBanco is 2, no transaction is opened and each delete stands alone.
            mvarCn.BeginTrans()
        End If

        ' ----- Exclui
        mvarSql = "DELETE FROM RES_PROC_SELETIVO"
        mvarSql = mvarSql & " WHERE pslCodEmpresa=?"
        mvarSql = mvarSql & " AND pslCodProcSeletivo=?"
        mvarParams.Add(mpslCodEmpresa)
        mvarParams.Add(mpslCodProcSeletivo)
        fExecutaSql(mvarSql, mvarParams)

        ' Candidates and phases are matched on the process code only, so only that one value is
        ' bound.
        mvarSql = "DELETE FROM RES_PROC_CANDIDATO"
        mvarSql = mvarSql & " WHERE cnpCodProcesso=?"
        mvarParams.Clear()
        mvarParams.Add(mpslCodProcSeletivo)
        fExecutaSql(mvarSql, mvarParams)

        mvarSql = "DELETE FROM RES_FASES_SELECAO"
        mvarSql = mvarSql & " WHERE fasCodProcSeletivo=?"
        ' Reuses the list from the previous delete, which already holds just the process code.
        fExecutaSql(mvarSql, mvarParams)

        ' ----- Verifica o modo de controle
        If mvarTipoBanco <> 2 Then
            ' Commits only when a transaction was begun, using the same test as above.
            mvarCn.CommitTrans()
        End If

        mvarRetorno = 0

        Exit Sub

L0:

        oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: Exclui", 0)
        mvarRetorno = 2
        If mvarTipoBanco <> 2 Then
            ' Rolls back only when a transaction was begun, mirroring the check at the start.
            mvarCn.RollbackTrans()
        End If

        Exit Sub

    End Sub
    '
    Public Sub LeProximo()

        ' Errors here do not stop the method and are not reported. Retorno is changed only by the
        ' checks below and by sMoveDados.
        On Error Resume Next

        ' ----- Verifica a existência de set
        If mvarDset Is Nothing Then
            ' Before any MontaSet, or after one that failed early, there is no set to advance.
            mvarRetorno = 1
            Exit Sub
        End If

        ' ----- Le o próximo
        mvarDset.MoveNext()
        ' ----- Verifica se chegou ou não no final
        If mvarDset.EOF Then
            ' Past the last row, 1 marks the end of the set and the properties keep the last row's
            ' values.
            mvarRetorno = 1
        Else
            ' Loads the new current row and sets Retorno through sMoveDados.
            sMoveDados()
        End If

        Exit Sub

    End Sub

    ''' <summary>
    ''' Called by New after the defaults are set. It contains no code.
    ''' </summary>
    Private Sub Class_Initialize_VB6()
        ' ----- Inicializacao

    End Sub

    ' ----- Terminação
    Private Sub Class_Terminate_VB6()
        ' Drops only the recordset reference. The connection belongs to whoever assigned BDConexao
        ' and is left as it is.
        On Error Resume Next

		' ----- Limpa o recordset 
		mvarDset = Nothing

    End Sub
	
    ''' <summary>
    ''' Starts with no connection and no set. Key, code and free-text fields start empty, so the
    ''' Trim tests and concatenation in the query builders see "" rather than Nothing. TotalSet
    ''' stays False until BDConexao is assigned.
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

#Region "IDisposable Support"

    ' IDisposable
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        ' Whatever the value of disposing, cleanup only releases the recordset reference.
        Class_Terminate_VB6()
    End Sub

    ' Do not change or add Overridable to these methods.
    ' Put cleanup code in Dispose(ByVal disposing As Boolean).
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Não alterar. Inserir código de limpeza em Dispose(ByVal disposing As Boolean).
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
