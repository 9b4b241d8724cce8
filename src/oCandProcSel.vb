' Reads and changes RES_PROC_CANDIDATO rows, each keyed by person code and process code and
' carrying a status. MontaSet lists the candidates of one process joined with MATRICULA_EXTERNA,
' and BuscaProcSel lists one person's processes for one company joined with RES_PROC_SELETIVO;
' both keep the result in mvarDset and copy its current row with sMoveDados, mode 0 for MontaSet
' and mode 1 for BuscaProcSel, and LeProximo must be given the mode of the query that opened the
' set. Salva, MudaSituacao and Exclui insert, update and delete a single row using CodPessoa and
' CodProcesso. The connection must be assigned through BD first.
Option Strict Off
Option Explicit On
Imports VBLibrary.VB6Methods
Friend Class oCandProcSel
	
	Implements IDisposable
	
	Private mvarCn As ADODB.Connection 'local copy
	''' <summary>
	''' Shared by MontaSet, BuscaProcSel and BuscaStatusStatus; each closes and replaces it, so only
	''' the latest query can be walked with LeProximo.
	''' </summary>
	Private mvarDset As ADODB.Recordset 'local copy
	''' <summary>
	''' Read through Retorno: 0 on success, 1 when no row is found or the set has ended, 2 after an
	''' error; Salva also uses 15 and 45.
	''' </summary>
	Private mvarRetorno As Short 'local copy
	
	'=========================================================
	'Propriedades mapeadas
	'==========================================================
	Private mcnpCodPessoa As Integer
	''' <summary>
	''' Used in quotes, with apostrophes doubled, by every statement that filters or writes by
	''' process.
	''' </summary>
	Private mcnpCodProcesso As String
	''' <summary>
	''' Filter for MontaSet, value written by MudaSituacao and Salva, and overwritten from cnpStatus
	''' by sMoveDados.
	''' </summary>
	Private mcnpStatus As Short
	''' <summary>
	''' Filter for BuscaProcSel; in mode 0 sMoveDados refills it from mteCodEmpresa of each row.
	''' </summary>
	Private mvarCodEmpresa As String
	''' <summary>
	''' This field, NomeCandidato and Candidato are filled only in mode 0 of sMoveDados; Denominacao
	''' only in mode 1.
	''' </summary>
	Private mvarMatricula As Integer
	Private mvarNomeCandidato As String
	Private mpslDenominacao As String
	Private mvarCandidato As Short
	'*************************************************************************
	'*           Código relacionado ao Objeto do Registro                    *
	'*************************************************************************
	'**********************************************************
	'* Propriedade que mapeia o campo da tabela RES_PROC_CANDIDATO
	'* no objeto
	'*********************************************************
	Public Property CodPessoa() As Integer
		Get
			CodPessoa = mcnpCodPessoa
		End Get
		Set(ByVal Value As Integer)
			mcnpCodPessoa = Value
		End Set
	End Property
	
	'**********************************************************
	'* Propriedade que mapeia o campo da tabela RES_PROC_CANDIDATO
	'* no objeto
	'*********************************************************
	Public Property CodProcesso() As String
		Get
			CodProcesso = mcnpCodProcesso
		End Get
		Set(ByVal Value As String)
			mcnpCodProcesso = Value
		End Set
	End Property
	
	'**********************************************************
	'* Propriedade que mapeia o campo da tabela RES_PROC_CANDIDATO
	'* no objeto
	'*********************************************************
	Public Property Status() As Short
		Get
			Status = mcnpStatus
		End Get
		Set(ByVal Value As Short)
			mcnpStatus = Value
		End Set
	End Property
	
	'**********************************************************
	'* Read Only que devolve o Candidato
	'*********************************************************
	Public ReadOnly Property Candidato() As Short
		Get
			Candidato = mvarCandidato
		End Get
	End Property
	
	Public Property CodEmpresa() As String
		Get
			'pega o valor da mvarCodEmpresa para a propriedade CodEmpresa
			CodEmpresa = mvarCodEmpresa
		End Get
		Set(ByVal Value As String)
			'altera o valor da mvarCodEmpresa para o valor recebido em CodEmpresa
			mvarCodEmpresa = Value
		End Set
	End Property
	
	
	'**********************************************************
	'* Read Only que devolve o Nome do Candidato
	'*********************************************************
	Public ReadOnly Property NomeCandidato() As String
		Get
			NomeCandidato = mvarNomeCandidato
		End Get
	End Property
	
	'*********************************************************
	'* Read Only que devolve a Matricula
	'*********************************************************
	Public ReadOnly Property Matricula() As Integer
		Get
			Matricula = mvarMatricula
		End Get
	End Property
	
	'*********************************************************
	'* Read Only que devolve a denominação do Processo Seletivo
	'*********************************************************
	Public ReadOnly Property Denominacao() As String
		Get
			Denominacao = mpslDenominacao
		End Get
	End Property
	
	'*********************************************************
	'* Propriedade para receber o banco de dados
	'*********************************************************
	Public Property BD() As ADODB.Connection
		Get
			BD = mvarCn
		End Get
		Set(ByVal Value As ADODB.Connection)
			mvarCn = Value
		End Set
	End Property
	
	'*********************************************************
	'* Propriedade para informar erros
	'*********************************************************
	Public ReadOnly Property Retorno() As Short
		Get
			Retorno = mvarRetorno
		End Get
	End Property
	'=========================================================
	'Método que salva o Objeto no Banco de Dados
	'==========================================================
	Public Function MudaSituacao() As Boolean
        ' Returns True unless an error occurs; Retorno is not touched, and an UPDATE that matches
        ' no row still counts as True.
        Dim sSQL As String = ""

		On Error GoTo Error_Handler
		
		MudaSituacao = True
		
		sSQL = "UPDATE RES_PROC_CANDIDATO"
		sSQL = sSQL & " SET cnpStatus=" & mcnpStatus
		sSQL = sSQL & " WHERE cnpCodPessoa=" & mcnpCodPessoa
		sSQL = sSQL & " AND cnpCodProcesso='" & Replace(mcnpCodProcesso, "'", "''") & "'"
		mvarCn.Execute(sSQL)
		
		Exit Function
		
Error_Handler: 
		
		Call CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: MudaSituação")
		
		MudaSituacao = False
	End Function
	
	'-------------------------------------------------------------------
	'-- MONTASET
	'-------------------------------------------------------------------
	Public Sub MontaSet()
        ' Needs CodProcesso and Status set; lists that process's candidates ordered by
        ' mteCodEmpresa and then mteNomeExtenso, loading the first row in mode 0.
        Dim sSQL As String = ""

		If mvarCn Is Nothing Then
			MsgBox6("oCandProcSel:Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: MontaSet")
			mvarRetorno = 2
			Exit Sub
		End If
		
		On Error GoTo Error_Handler
		
		If Not mvarDset Is Nothing Then
			mvarDset.Close()
			mvarDset = Nothing
		End If
		
		sSQL = "SELECT * FROM MATRICULA_EXTERNA, RES_PROC_CANDIDATO"
		sSQL = sSQL & " WHERE cnpCodProcesso='" & Replace(mcnpCodProcesso, "'", "''") & "'"
		sSQL = sSQL & " AND mteCodPessoa=cnpCodPessoa"
		' Statuses 0 through 8 each add an equality filter; any other value adds none, so for
		' example Status 9 or -1 lists the candidates of every status in the process.
		If mcnpStatus = 0 Then
			sSQL = sSQL & " AND cnpStatus=0"
		ElseIf mcnpStatus = 1 Then
			sSQL = sSQL & " AND cnpStatus=1"
		ElseIf mcnpStatus = 2 Then
			sSQL = sSQL & " AND cnpStatus=2"
		ElseIf mcnpStatus = 3 Then
			sSQL = sSQL & " AND cnpStatus=3"
		ElseIf mcnpStatus = 4 Then
			sSQL = sSQL & " AND cnpStatus=4"
		ElseIf mcnpStatus = 5 Then
			sSQL = sSQL & " AND cnpStatus=5"
		ElseIf mcnpStatus = 6 Then
			sSQL = sSQL & " AND cnpStatus=6"
		ElseIf mcnpStatus = 7 Then
			sSQL = sSQL & " AND cnpStatus=7"
		ElseIf mcnpStatus = 8 Then
			sSQL = sSQL & " AND cnpStatus=8"
		End If
		sSQL = sSQL & " ORDER BY mteCodEmpresa, mteNomeExtenso ASC"
		
		mvarDset = mvarCn.Execute(sSQL, , 0)
		
		' No row gives Retorno 1 and leaves the fields as they were.
		If mvarDset.EOF Then
			mvarRetorno = 1
			Exit Sub
		End If
		
		Call sMoveDados(0)
		
		Exit Sub
		
Error_Handler: 
		
		Call CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: MontaSet")
		
		mvarRetorno = 2
	End Sub
	
	'-------------------------------------------------------------------
	'-- BuscaProcSel
	'-------------------------------------------------------------------
	Public Sub BuscaProcSel()
        ' Needs CodEmpresa and CodPessoa; lists that person's processes whose pslCodEmpresa is the
        ' company, adding pslDenominacao to each candidate row.
        Dim sSQL As String = ""

		If mvarCn Is Nothing Then
			MsgBox6("oCandProcSel:Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: BuscaProcSel")
			mvarRetorno = 2
			Exit Sub
		End If
		
		On Error GoTo Error_Handler
		
		If Not mvarDset Is Nothing Then
			mvarDset.Close()
			mvarDset = Nothing
		End If
		
		'Processos Seletivos onde o candidato se candidatou numa AS da empresa do usurio
		'que efetuou o login
		
		sSQL = "SELECT RES_PROC_CANDIDATO.* ,pslDenominacao"
		sSQL = sSQL & " FROM RES_PROC_CANDIDATO, RES_PROC_SELETIVO"
		sSQL = sSQL & " WHERE cnpCodProcesso=pslCodProcSeletivo"
		sSQL = sSQL & " AND pslCodEmpresa='" & Replace(mvarCodEmpresa, "'", "''") & "'"
		sSQL = sSQL & " AND cnpCodPessoa=" & mcnpCodPessoa
		sSQL = sSQL & " ORDER BY cnpCodProcesso ASC"
		
		mvarDset = mvarCn.Execute(sSQL, , 0)
		
		If mvarDset.EOF Then
			mvarRetorno = 1
			Exit Sub
		End If
		
		' Mode 1 because this result has no MATRICULA_EXTERNA columns; mode 0 would fail reading
		' mteNomeExtenso and set Retorno to 2.
		Call sMoveDados(1)
		
		Exit Sub
		
Error_Handler: 
		
		Call CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: BuscaProcSel")
		
		mvarRetorno = 2
	End Sub
	
	'-------------------------------------------------------------------
	'-- BuscaStatus
	'-------------------------------------------------------------------
	Public Function BuscaStatusStatus(ByVal pStatus As Short) As Boolean
        ' Returns True when any row in RES_PROC_CANDIDATO has pStatus, across all persons and
        ' processes. The result replaces mvarDset but no fields are loaded, and Retorno changes
        ' only when there is no connection; an error reports through CR_TrataErros and returns
        ' False.
        Dim sSQL As String = ""

		If mvarCn Is Nothing Then
			MsgBox6("oCandProcSel:Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: BuscaStatusStatus")
			mvarRetorno = 2
			Exit Function
		End If
		
		On Error GoTo Error_Handler
		
		If Not mvarDset Is Nothing Then
			mvarDset.Close()
			mvarDset = Nothing
		End If
		
		BuscaStatusStatus = False
		
		sSQL = "SELECT RES_PROC_CANDIDATO.* "
		sSQL = sSQL & " FROM RES_PROC_CANDIDATO"
		sSQL = sSQL & " WHERE cnpStatus=" & pStatus
		
		mvarDset = mvarCn.Execute(sSQL, , 0)
		
		If mvarDset.EOF Then
			Exit Function
		End If
		
		BuscaStatusStatus = True
		
		Exit Function
		
Error_Handler: 
		
		Call CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: BuscaStatusStatus")
		
	End Function
	
	'-------------------------------------------------------------------
	'-- SALVA
	'-------------------------------------------------------------------
	Public Sub Salva(ByVal pModo As Short)
        ' Only inserts: it first looks up CodPessoa plus CodProcesso. An existing row sets Retorno
        ' 15 and writes nothing; a missing row is inserted only when pModo is 1, and with any
        ' other pModo Retorno becomes 45. For example pModo 1 with a new pair inserts it with
        ' Status and gives 0.
        Dim sSQL As String = ""
        Dim nAux As Short = 0
        Dim RstAux As ADODB.Recordset = Nothing
		
		On Error GoTo Error_Handler
		
		''verifica se o codigo passado ja existe na tabela
		sSQL = "SELECT * FROM RES_PROC_CANDIDATO"
		sSQL = sSQL & " WHERE cnpCodPessoa=" & mcnpCodPessoa
		sSQL = sSQL & " AND cnpCodProcesso='" & Replace(mcnpCodProcesso, "'", "''") & "'"
		
		' A separate recordset is used so the set in mvarDset is not disturbed.
		RstAux = mvarCn.Execute(sSQL, , 0)
		
		If RstAux.EOF Then
			If pModo = 1 Then
				nAux = 1
			Else
				mvarRetorno = 45
				GoTo Error_Handler_Exit
			End If
		Else
			mvarRetorno = 15
			GoTo Error_Handler_Exit
		End If
		
		'define sSQL
		If nAux = 1 Then
			
			sSQL = "INSERT INTO RES_PROC_CANDIDATO"
			sSQL = sSQL & "(cnpCodPessoa,cnpCodProcesso, cnpStatus) VALUES ("
			'codigo do Candidato
			sSQL = sSQL & mcnpCodPessoa & ","
			sSQL = sSQL & "'" & Replace(mcnpCodProcesso, "'", "''") & "',"
			sSQL = sSQL & mcnpStatus & ")"
			mvarCn.Execute(sSQL)
		End If
		
		
		
		mvarRetorno = 0 'altera o valor da mvarRetorno para 0=ok
		
' Reached on success, on the 15 and 45 exits and after an error, so RstAux is released on every
' path.
Error_Handler_Exit: 
		
		If Not RstAux Is Nothing Then
			RstAux.Close()
		End If
		
		RstAux = Nothing
		
		
		Exit Sub
		
Error_Handler: 
		
		Call CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: Salva")
		
		mvarRetorno = 2
		' Resume clears the error and continues at the cleanup, so a failure still closes RstAux.
		Resume Error_Handler_Exit
	End Sub
	
	'*************************************************************************
	'*                Método para movimentação                               *
	'*************************************************************************
	'-------------------------------------------------------------------
	'-- MOVEDADOS
	'-------------------------------------------------------------------
	Private Sub sMoveDados(ByVal pModo As Short)
		
		' Mode 0 reads the MATRICULA_EXTERNA columns and mode 1 only pslDenominacao; both read
		' cnpCodProcesso and cnpStatus. mteNomeExtenso, mteNroMatrExterno, mteCandidato and
		' pslDenominacao are read without NULL checks, so a NULL there ends in Error_Handler with
		' Retorno 2.
		On Error GoTo Error_Handler
		
		If mvarDset Is Nothing Then
			mvarRetorno = 1
			Exit Sub
		End If
		
		If mvarDset.EOF Then
			mvarRetorno = 1
			Exit Sub
		End If
		
		If pModo = 0 Then
			'tabela Matricula_Externa
			mvarNomeCandidato = mvarDset.Fields("mteNomeExtenso").Value
			mvarMatricula = mvarDset.Fields("mteNroMatrExterno").Value
			If IsDBNull(mvarDset.Fields("cnpCodPessoa").Value) Then
				mcnpCodPessoa = 0
			Else
				mcnpCodPessoa = mvarDset.Fields("cnpCodPessoa").Value
			End If
			mvarCodEmpresa = "" & mvarDset.Fields("mteCodEmpresa").Value
			mvarCandidato = mvarDset.Fields("mteCandidato").Value
		Else
			mpslDenominacao = mvarDset.Fields("pslDenominacao").Value
		End If
		
		' Read in both modes; NULL gives an empty code and status 0.
		If IsDBNull(mvarDset.Fields("cnpCodProcesso").Value) Then
			mcnpCodProcesso = ""
		Else
			mcnpCodProcesso = mvarDset.Fields("cnpCodProcesso").Value
		End If
		
		If IsDBNull(mvarDset.Fields("cnpStatus").Value) Then
			mcnpStatus = 0
		Else
			mcnpStatus = mvarDset.Fields("cnpStatus").Value
		End If
		
		mvarRetorno = 0 'altera o valor da mvarRetorno para 0=ok
		
		Exit Sub
		
Error_Handler: 
		
		Call CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: MoveDados")
		
		mvarRetorno = 2 'altera o valor da mvarRetorno para 2=erro do sistema
	End Sub
	
	
	'-------------------------------------------------------------------
	'-- Exclui
	'-------------------------------------------------------------------
	Public Sub Exclui()
        ' Deletes the single row keyed by CodPessoa and CodProcesso; a key matching nothing still
        ' leaves Retorno 0.
        Dim sSQL As String = ""

		On Error GoTo Error_Handler
		
		sSQL = "DELETE FROM RES_PROC_CANDIDATO"
		sSQL = sSQL & " WHERE cnpCodPessoa=" & mcnpCodPessoa
		sSQL = sSQL & " AND cnpCodProcesso='" & Replace(mcnpCodProcesso, "'", "''") & "'"
		mvarCn.Execute(sSQL)
		
		
		mvarRetorno = 0 'altera o valor da mvarRetorno para 0=ok
		
		Exit Sub
		
Error_Handler: 
		
		Call CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: Exclui")
		
		mvarRetorno = 2 'altera o valor da mvarRetorno para 2=erro do sistema
	End Sub
	
	'-------------------------------------------------------------------
	'-- LEPROXIMO
	'-------------------------------------------------------------------
	Public Sub LeProximo(ByVal pModo As Short)
		
		' pModo must match the query that filled mvarDset, 0 after MontaSet and 1 after
		' BuscaProcSel; errors are skipped, so a failing MoveNext falls through to the EOF test.
		On Error Resume Next
		
		If mvarDset Is Nothing Then
			mvarRetorno = 1
			Exit Sub
		End If
		
		mvarDset.MoveNext()
		
		If mvarDset.EOF Then
			mvarRetorno = 1
			Exit Sub
		End If
		
		Call sMoveDados(pModo)
	End Sub
	
	'=========================================================
	'*************************************************************************
	'*                              CONSTRUTOR                               *
	'*************************************************************************
	Private Sub Class_Initialize_VB6()
		' Inicialização de Dados
		' OBS: Evite qualquer inclusão de código que possa causar erro ao carregar
		'      o componente
	End Sub
	Public Sub New()
		MyBase.New()
		mvarCn = Nothing
		mvarDset = Nothing
		' Text fields start as empty strings so their properties return empty, not Nothing, before
		' a row is loaded.
		mcnpCodProcesso = ""
		mvarCodEmpresa = ""
		mvarNomeCandidato = ""
		mpslDenominacao = ""
		Class_Initialize_VB6()
	End Sub
	
	'*************************************************************************
	'*                              DESTRUTOR                                *
	'*************************************************************************
	Private Sub Class_Terminate_VB6()
		' Finalização de memória
		
		On Error Resume Next
		
		If Not mvarDset Is Nothing Then
			mvarDset.Close()
		End If
		
		mvarDset = Nothing
	End Sub
	
	Public Overloads Sub Dispose() Implements IDisposable.Dispose
		Dispose(True)
		System.GC.SuppressFinalize(Me)
	End Sub
	
	''' <summary>
	''' Disposing is not consulted; Class_Terminate_VB6 runs the same way from Dispose.
	''' </summary>
	Protected Overridable Overloads Sub Dispose(ByVal Disposing As Boolean)
		Call Class_Terminate_VB6()
	End Sub
End Class
