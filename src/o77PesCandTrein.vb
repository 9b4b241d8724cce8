Option Strict Off
Option Explicit On

''' <summary>
''' Maps one PESSOA_CANDIDATO_TREIN row onto properties and reads, inserts, updates and deletes it
''' through an ADODB connection supplied by the caller. Each SQL text is built with markers and
''' passed to oSQL.CR_Traduz, and only the translated CR_SQLGerado is executed; failures are shown
''' through oErr.CR_ExibeErros and leave Retorno at 2. A caller first sets BDConexao and BDClasse
''' and fills the key properties. From there it can open a row set with MontaSet or MontaSet_14904
''' and walk it with LeProximo, call BuscaChave and then Salva, or call Exclui. The open recordset
''' mDset and the two lookup flags are state shared between these calls, and sMoveDados copies the
''' current row, including course columns from TRN_CURSO, into the fields.
''' </summary>
Friend Class o77PesCandTrein
	Implements System.IDisposable
	
	'
	'---------------------------------------------------------------------------------------
	' Módulo....: PESSOA_CANDIDATO_TREIN.CLS
	' Descrição.: Implementar a classe de persistência da tabela
	'             PESSOA_CANDIDATO_TREIN
	'
	' OBSERVAÇÕES:
	'           1. Gerado em: 13/02/2007 15:52:57
	'---------------------------------------------------------------------------------------
	'

    '''''''''''''''''''''''''''''''''
    ' Constantes Internas do Objeto '
    '''''''''''''''''''''''''''''''''
    Private Const ctObj As String = "o77PesCandTrein"

    '''''''''''''''''''''''''''
    ' Variaveis Internas do Objeto '
    '''''''''''''''''''''''''''
    Private mChaveExiste As Boolean ' Buscou e encontrou
    ''' <summary>
    ''' Salva refuses to run until BuscaChave has set this. Every BuscaChave clears it at its start
    ''' and on errors, and Salva leaves it untouched, so one lookup serves any later Salva calls.
    ''' </summary>
    Private mBuscaChave As Boolean ' Já buscou a pelo menos uma vez
    Private mCnx As ADODB.Connection ' Objeto de conexão com banco de dados
    ''' <summary>
    ''' Only MontaSet and MontaSet_14904 assign this, and LeProximo and sMoveDados read from it;
    ''' BuscaChave works on its own local recordset and never moves this cursor.
    ''' </summary>
    Private mDset As ADODB.Recordset ' Objeto DataSet de trabalho
    Private mRetorno As Short ' Codigo de retorno do método/função
    ''' <summary>
    ''' When True, MontaSet filters only on person and selective process and sorts the rows; when
    ''' False it also filters on course company, course and first day. Assigning BDConexao forces it
    ''' back to True.
    ''' </summary>
    Private mTotalSet As Boolean ' IND se o SET é total ou parcial
    Private mOrdemSet As Short ' Ordenação do SET
    ''' <summary>
    ''' New sets this to -1, and MontaSet, MontaSet_14904 and BuscaChave stop with error 1020 until
    ''' BDClasse gives any other value.
    ''' </summary>
    Private mTipoBanco As Short ' Tipo do Banco de dados (ACCESS/SQLSERVER/etc...)

    ' Colunas da Tabela
    Private mpctCodPessoa As Integer
    Private mpctCodProcSeletivo As String
    Private mpctCodEmpresaCurso As String
    Private mpctCodCurso As String 
    ''' <summary>
    ''' Dates are held as strings and spliced into SQL after a marker. This one is the last part of
    ''' the five-column key used by BuscaChave, the UPDATE and Exclui.
    ''' </summary>
    Private mpctDataPriDiaTrein As String
    Private mpctDataSegDiaTrein As String
    Private mpctSituacao As Short
    Private mpctObservacao1 As String
    Private mpctObservacao2 As String
    Private mpctObservacao3 As String
    Private mpctObservacao4 As String
    Private mpctObservacao5 As String
    Private mpctObservacao6 As String
    Private mpctObservacao7 As String
    Private mpctObservacao8 As String
    Private mpctObservacao9 As String
    Private mpctObservacao10 As String
    ''' <summary>
    ''' This and the next two fields come from TRN_CURSO, are filled only by sMoveDados from the
    ''' joined MontaSet queries, and are never written by Salva.
    ''' </summary>
    Private mcrsTituloCurso As String
	Private mcrsCategoria As String
	Private mcrsTreinamento As Short

    '''''''''''''''''''''''''''''''''''''''''
    ' Campos de PESSOA_CANDIDATO_TREIN '
    '''''''''''''''''''''''''''''''''''''''''
    Public Property CodPessoa() As Integer
        Get
            CodPessoa = mpctCodPessoa
        End Get
        Set(ByVal pValor As Integer)
            mpctCodPessoa = pValor
        End Set
    End Property

    Public Property CodProcSeletivo() As String
        Get
            CodProcSeletivo = mpctCodProcSeletivo
        End Get
        Set(ByVal pValor As String)
            mpctCodProcSeletivo = pValor
        End Set
    End Property

    Public Property CodEmpresaCurso() As String
        Get
            CodEmpresaCurso = mpctCodEmpresaCurso
        End Get
        Set(ByVal pValor As String)
            mpctCodEmpresaCurso = pValor
        End Set
    End Property

    Public Property CodCurso() As String
        Get
            CodCurso = mpctCodCurso
        End Get
        Set(ByVal pValor As String)
            mpctCodCurso = pValor
        End Set
    End Property

    Public Property DataPriDiaTrein() As String
        Get
            DataPriDiaTrein = mpctDataPriDiaTrein
        End Get
        Set(ByVal pValor As String)
            mpctDataPriDiaTrein = pValor
        End Set
    End Property

	''' <summary>
	''' Read-only because it is only loaded from the joined course row in sMoveDados.
	''' </summary>
	Public ReadOnly Property Categoria() As String
		Get
			Categoria = mcrsCategoria
		End Get
	End Property


    Public Property DataSegDiaTrein() As String
        Get
            DataSegDiaTrein = mpctDataSegDiaTrein
        End Get
        Set(ByVal pValor As String)
            mpctDataSegDiaTrein = pValor
        End Set
    End Property

    Public Property Situacao() As Short
        Get
            Situacao = mpctSituacao
        End Get
        Set(ByVal pValor As Short)
            mpctSituacao = pValor
        End Set
    End Property

	''' <summary>
	''' Can be set, but Salva writes no TRN_CURSO column, so a value set here lasts only until the
	''' next sMoveDados.
	''' </summary>
	Public Property Treinamento() As Short
		Get
			Treinamento = mcrsTreinamento
		End Get
		Set(ByVal Value As Short)
			mcrsTreinamento = Value
		End Set
	End Property

 ''' <summary>
 ''' The ten observation fields are written by Salva in order 1 to 10, both on insert and on update,
 ''' so an empty string here replaces a stored observation.
 ''' </summary>
 Public Property Observacao1() As String
        Get
            Observacao1 = mpctObservacao1
        End Get
        Set(ByVal pValor As String)
            mpctObservacao1 = pValor
        End Set
    End Property

    Public Property Observacao2() As String
        Get
            Observacao2 = mpctObservacao2
        End Get
        Set(ByVal pValor As String)
            mpctObservacao2 = pValor
        End Set
    End Property

    Public Property Observacao3() As String
        Get
            Observacao3 = mpctObservacao3
        End Get
        Set(ByVal pValor As String)
            mpctObservacao3 = pValor
        End Set
    End Property

    Public Property Observacao4() As String
        Get
            Observacao4 = mpctObservacao4
        End Get
        Set(ByVal pValor As String)
            mpctObservacao4 = pValor
        End Set
    End Property

    Public Property Observacao5() As String
        Get
            Observacao5 = mpctObservacao5
        End Get
        Set(ByVal pValor As String)
            mpctObservacao5 = pValor
        End Set
    End Property

    Public Property Observacao6() As String
        Get
            Observacao6 = mpctObservacao6
        End Get
        Set(ByVal pValor As String)
            mpctObservacao6 = pValor
        End Set
    End Property

    Public Property Observacao7() As String
        Get
            Observacao7 = mpctObservacao7
        End Get
        Set(ByVal pValor As String)
            mpctObservacao7 = pValor
        End Set
    End Property

    Public Property Observacao8() As String
        Get
            Observacao8 = mpctObservacao8
        End Get
        Set(ByVal pValor As String)
            mpctObservacao8 = pValor
        End Set
    End Property

    Public Property Observacao9() As String
        Get
            Observacao9 = mpctObservacao9
        End Get
        Set(ByVal pValor As String)
            mpctObservacao9 = pValor
        End Set
    End Property

    Public Property Observacao10() As String
        Get
            Observacao10 = mpctObservacao10
        End Get
        Set(ByVal pValor As String)
            mpctObservacao10 = pValor
        End Set
    End Property

    '''''''''''''''''''''''''''''''''''
    ' Tratamento do Banco de Dados '
    '''''''''''''''''''''''''''''''''''
    Public Property BDConexao() As ADODB.Connection
        Get
            BDConexao = mCnx
        End Get
        Set(ByVal pConexao As ADODB.Connection)
            mCnx = New ADODB.Connection
            mCnx = pConexao
            ' Because this resets mTotalSet, a caller that wants the filtered MontaSet must set
            ' TotalSet to False after assigning BDConexao, not before.
            mTotalSet = True
        End Set
    End Property

    Public ReadOnly Property Retorno() As Short
        Get
            ' Tipos de retorno:
            ' 0 = OK
            ' 1 = Fim dos Recs (EOF)
            ' 2 = Erro
            Retorno = mRetorno
        End Get
    End Property
    Public WriteOnly Property TotalSet() As Boolean
        Set(ByVal pInd As Boolean)
            mTotalSet = pInd
        End Set
    End Property

    Public WriteOnly Property BDClasse() As Short
        Set(ByVal pTipo As Short)
            ' The only test on this value is the comparison with -1 in the query methods, so any
            ' other number lets them run.
            mTipoBanco = pTipo
        End Set
    End Property
    Public WriteOnly Property OrdemSet() As Short
        Set(ByVal pTipo As Short)
            mOrdemSet = pTipo
        End Set
    End Property

    '''''''''''''''''''''''''''''''''''''
    '''''''''''''''''''''''''''''''''''''
    ' INICIO Rotinas de acesso ao banco 
    '''''''''''''''''''''''''''''''''''''
    '''''''''''''''''''''''''''''''''''''
    Public Sub MontaSet()
        On Error GoTo Aviso
        Dim SQL As String = ""

        ' The guards run before the old recordset is touched, so a failed guard leaves a
        ' previously opened set and its position in place.
        If mCnx Is Nothing Then
            Call oErr.CR_ExibeErros(1002, "", 16, "Método: MontaSet", 1)
            mRetorno = 2
            Exit Sub
        End If

        If mTipoBanco = -1 Then
            Call oErr.CR_ExibeErros(1020, "", 16, "Método: MontaSet", 1)
            mRetorno = 2
            Exit Sub
        End If


        ' The previous recordset goes to sFechaRs before a new one is opened, so each MontaSet
        ' call restarts from the first row.
        Call sFechaRs(mDset)
        mDset = New ADODB.Recordset

        ' Monta o SELECT de montagem do SET
        SQL = "SELECT * FROM PESSOA_CANDIDATO_TREIN, TRN_CURSO"
        SQL += " WHERE "
        SQL = SQL & " pctCodPessoa = %" & mpctCodPessoa
        ' The join matches pctCodEmpresaCurso to crsCodEmpresa and pctCodCurso to crsCodCurso, so
        ' a candidate row whose course has no TRN_CURSO row is not returned.
        SQL += " AND pctCodEmpresaCurso =crsCodEmpresa"
        SQL += " AND pctCodCurso =crsCodCurso"
        SQL = SQL & " AND pctCodProcSeletivo =$[" & mpctCodProcSeletivo & "]"
        ' Example: with TotalSet True the set holds every course of the person in that selective
        ' process, sorted by course title and then first day; with False it narrows to the single
        ' key row and has no ORDER BY.
        If Not mTotalSet Then
            SQL = SQL & " AND pctCodEmpresaCurso =$[" & mpctCodEmpresaCurso & "]"
            SQL = SQL & " AND pctCodCurso =$[" & mpctCodCurso & "]"
            SQL = SQL & " AND pctDataPriDiaTrein = @" & mpctDataPriDiaTrein
        Else
            SQL += " ORDER BY crsTituloCurso, pctDataPriDiaTrein ASC"
        End If


        ' The translated text in CR_SQLGerado is executed only when CR_Traduz returns True; on
        ' False, CR_MsgErro and the generated text are shown with code 1019.
        With oSQL
            If .CR_Traduz(SQL, False) Then
                ' ABRE O DATASET 
                mDset = mCnx.Execute(.CR_SQLGerado, , 0)
            Else
                Call oErr.CR_ExibeErros(1019, .CR_MsgErro + vbCrLf + .CR_SQLGerado, 16, "Método: MontaSet", 0)
                mRetorno = 2
                Exit Sub
            End If
        End With

        ' Verifica se Encontrou Registros
        If mDset.EOF Then
            ' An empty set is not treated as an error: Retorno becomes 1 and the property fields
            ' keep whatever values they held before.
            mRetorno = 1
        Else
            ' transfere para as variaveis de propriedade
            Call sMoveDados()
        End If

        ' On success Retorno is 0 only because sMoveDados sets it; this method assigns no zero
        ' itself.
        Exit Sub

Aviso:
        ' Any runtime error, including a failing Execute, ends here with Retorno 2.
        Call oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: MontaSet", 0)
        mRetorno = 2
        Exit Sub

    End Sub


    ''' <summary>
    ''' Differs from MontaSet only in its filter: it returns every TRN_CURSO-joined row of the
    ''' person across all selective processes, ignores TotalSet and has no ORDER BY, so row order is
    ''' left to the database.
    ''' </summary>
    Public Sub MontaSet_14904()
        On Error GoTo Aviso
        Dim SQL As String = ""

        If mCnx Is Nothing Then
            Call oErr.CR_ExibeErros(1002, "", 16, "Método: MontaSet_14904", 1)
            mRetorno = 2
            Exit Sub
        End If

        If mTipoBanco = -1 Then
            Call oErr.CR_ExibeErros(1020, "", 16, "Método: MontaSet_14904", 1)
            mRetorno = 2
            Exit Sub
        End If


        Call sFechaRs(mDset)
        mDset = New ADODB.Recordset

        ' Monta o SELECT de montagem do SET
        SQL = "SELECT * FROM PESSOA_CANDIDATO_TREIN, TRN_CURSO"
        SQL += " WHERE "
        SQL = SQL & " pctCodPessoa = %" & mpctCodPessoa
        SQL += " AND pctCodEmpresaCurso =crsCodEmpresa"
        SQL += " AND pctCodCurso =crsCodCurso"


        With oSQL
            If .CR_Traduz(SQL, False) Then
                ' ABRE O DATASET 
                mDset = mCnx.Execute(.CR_SQLGerado, , 0)
            Else
                Call oErr.CR_ExibeErros(1019, .CR_MsgErro + vbCrLf + .CR_SQLGerado, 16, "Método: MontaSet_14904", 0)
                mRetorno = 2
                Exit Sub
            End If
        End With

        ' Verifica se Encontrou Registros
        If mDset.EOF Then
            ' As in MontaSet, 1 means no rows were found and 0 comes from sMoveDados.
            mRetorno = 1
        Else
            ' transfere para as variaveis de propriedade
            Call sMoveDados()
        End If

        Exit Sub

Aviso:
        Call oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: MontaSet_14904", 0)
        mRetorno = 2
        Exit Sub
    End Sub

    Public ReadOnly Property TituloCurso() As String
        Get
            TituloCurso = mcrsTituloCurso
        End Get
    End Property

    ''' <summary>
    ''' Checks whether the full five-column key held in the fields exists. It stores the answer in
    ''' mChaveExiste for Salva and sets mBuscaChave only once the query has completed. It never
    ''' changes Retorno, so callers use the Boolean result.
    ''' </summary>
    Public Function BuscaChave() As Boolean
        On Error GoTo Aviso

        Dim SQL As String = ""
        Dim rs As ADODB.Recordset

        mBuscaChave = False

        BuscaChave = False

        If mCnx Is Nothing Then
            Call oErr.CR_ExibeErros(1002, "", 16, "Método: BuscaChave", 1)
            ' Guard exits leave both the result and mBuscaChave False, so a following Salva is
            ' refused with error 1024.
            Exit Function
        End If

        If mTipoBanco = -1 Then
            Call oErr.CR_ExibeErros(1020, "", 16, "Método: BuscaChave", 1)
            Exit Function
        End If

        ' monta o SQL para buscar a chave
        SQL = "SELECT * FROM PESSOA_CANDIDATO_TREIN"
        SQL += " WHERE "
        SQL = SQL & " pctCodPessoa = %" & mpctCodPessoa
        SQL = SQL & " AND pctCodProcSeletivo =$[" & mpctCodProcSeletivo & "]"
        SQL = SQL & " AND pctCodEmpresaCurso =$[" & mpctCodEmpresaCurso & "]"
        SQL = SQL & " AND pctCodCurso =$[" & mpctCodCurso & "]"
        SQL = SQL & " AND pctDataPriDiaTrein = @" & mpctDataPriDiaTrein


        With oSQL
            If .CR_Traduz(SQL, False) Then
                ' A local recordset is used so that an open MontaSet cursor in mDset is not
                ' disturbed.
                rs = mCnx.Execute(.CR_SQLGerado, , 0)
            Else
                Call oErr.CR_ExibeErros(1019, .CR_MsgErro + vbCrLf + .CR_SQLGerado, 16, "Método: BuscaChave", 0)
                ' A translation failure jumps to Sair with mBuscaChave still False, the same
                ' outcome as a runtime error.
                GoTo Sair
            End If
        End With

        ' Only existence matters here; none of the row's values are copied into the fields.
        If rs.EOF Then
            mChaveExiste = False
            BuscaChave = False
        Else
            mChaveExiste = True
            BuscaChave = True
        End If

        ' Set only after EOF has been inspected, so when it is True, mChaveExiste reflects a
        ' completed query.
        mBuscaChave = True

Sair:
        ' Cleanup runs under Resume Next so that closing a recordset that was never opened, or is
        ' Nothing, cannot raise a second error.
        On Error Resume Next
        If Not rs Is Nothing Then rs.Close()
        rs = Nothing

        Exit Function

Aviso:
        Call oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: BuscaChave", 0)
        mBuscaChave = False
        BuscaChave = False
        ' Resume, unlike GoTo, clears the active error before the cleanup under Sair runs.
        Resume Sair

    End Function

    ''' <summary>
    ''' pModo 1 asks for an insert and any other value asks for an update, and the request must
    ''' agree with the last BuscaChave. Example: a key that was found plus pModo 1 gives error 15,
    ''' and a key that was not found plus pModo 0 gives error 45, both with Retorno 2.
    ''' </summary>
    Public Sub Salva(ByVal pModo As Short)
        On Error GoTo Aviso

        ' Descrição: Inclui ou altera o registro caso ja exista
        Dim SQL As String = ""

        If Not mBuscaChave Then
            Call oErr.CR_ExibeErros(1024, "", 16, "Método: Salva", 1)
            mRetorno = 2
            Exit Sub
        End If

        ' Determina o Metodo de salvamento do registro
        '~ 1 = INCLUSAO
        '~ 0 = ALTERACAO
        Dim vModo As Short
        If Not mChaveExiste Then
            If pModo = 1 Then
                vModo = 1
            Else
                Call oErr.CR_ExibeErros(45, "", 16, "Método: Salva", 0)
                mRetorno = 2
                Exit Sub
            End If
        Else
            If pModo = 1 Then
                Call oErr.CR_ExibeErros(15, "", 16, "Método: Salva", 0)
                mRetorno = 2
                Exit Sub
            Else
                vModo = 0
            End If
        End If

' Monta is also the Resume target from Aviso when CR_ExibeErros returns 4, so the statement is
' rebuilt from the current fields and executed again.
Monta:
        If vModo = 1 Then
            SQL = "INSERT INTO PESSOA_CANDIDATO_TREIN("
            SQL += "pctCodPessoa,"
            SQL += "pctCodProcSeletivo,"
            SQL += "pctCodEmpresaCurso,"
            SQL += "pctCodCurso,"
            SQL += "pctDataPriDiaTrein,"
            SQL += "pctDataSegDiaTrein,"
            SQL += "pctSituacao,"
            SQL += "pctObservacao1,"
            SQL += "pctObservacao2,"
            SQL += "pctObservacao3,"
            SQL += "pctObservacao4,"
            SQL += "pctObservacao5,"
            SQL += "pctObservacao6,"
            SQL += "pctObservacao7,"
            SQL += "pctObservacao8,"
            SQL += "pctObservacao9,"
            SQL += "pctObservacao10)"
            SQL += " VALUES ("
            SQL = SQL & "%" & mpctCodPessoa & ","
            SQL = SQL & "$[" & mpctCodProcSeletivo & "],"
            SQL = SQL & "$[" & mpctCodEmpresaCurso & "],"
            SQL = SQL & "$[" & mpctCodCurso & "],"
            'TRATA MPCTDATAPRIDIATREIN 
            If Not VBLibrary.VB6Methods.IsDate6(mpctDataPriDiaTrein) Then
                SQL += "NULL,"
            Else
                SQL = SQL & "@" & mpctDataPriDiaTrein & ","
            End If
            'TRATA MPCTDATASEGDIATREIN 
            If Not VBLibrary.VB6Methods.IsDate6(mpctDataSegDiaTrein) Then
                SQL += "NULL,"
            Else
                SQL = SQL & "@" & mpctDataSegDiaTrein & ","
            End If
            SQL = SQL & "%" & mpctSituacao & ","

            SQL = SQL & "$[" & mpctObservacao1 & "],"
            SQL = SQL & "$[" & mpctObservacao2 & "],"
            SQL = SQL & "$[" & mpctObservacao3 & "],"
            SQL = SQL & "$[" & mpctObservacao4 & "],"
            SQL = SQL & "$[" & mpctObservacao5 & "],"
            SQL = SQL & "$[" & mpctObservacao6 & "],"
            SQL = SQL & "$[" & mpctObservacao7 & "],"
            SQL = SQL & "$[" & mpctObservacao8 & "],"
            SQL = SQL & "$[" & mpctObservacao9 & "],"
            SQL = SQL & "$[" & mpctObservacao10 & "])"
        Else
            'FAZ UPDATE
            SQL = "UPDATE PESSOA_CANDIDATO_TREIN SET "
            'TRATA MPCTDATASEGDIATREIN 
            If Not VBLibrary.VB6Methods.IsDate6(mpctDataSegDiaTrein) Then
                ' The UPDATE sets only the non-key columns, and the first training day is not
                ' among them.
                SQL += "pctDataSegDiaTrein = NULL,"
            Else
                SQL = SQL & "pctDataSegDiaTrein = @" & mpctDataSegDiaTrein & ","
            End If
            SQL = SQL & "pctSituacao = %" & mpctSituacao & ","
            SQL = SQL & "pctObservacao1 =$[" & mpctObservacao1 & "],"
            SQL = SQL & "pctObservacao2 =$[" & mpctObservacao2 & "],"
            SQL = SQL & "pctObservacao3 =$[" & mpctObservacao3 & "],"
            SQL = SQL & "pctObservacao4 =$[" & mpctObservacao4 & "],"
            SQL = SQL & "pctObservacao5 =$[" & mpctObservacao5 & "],"
            SQL = SQL & "pctObservacao6 =$[" & mpctObservacao6 & "],"
            SQL = SQL & "pctObservacao7 =$[" & mpctObservacao7 & "],"
            SQL = SQL & "pctObservacao8 =$[" & mpctObservacao8 & "],"
            SQL = SQL & "pctObservacao9 =$[" & mpctObservacao9 & "],"
            SQL = SQL & "pctObservacao10 =$[" & mpctObservacao10 & "]"
            ' The WHERE repeats the five key columns used by BuscaChave and Exclui, so the key
            ' fields must still hold the values that were looked up; changing them before Salva
            ' targets a different row or none.
            SQL += " WHERE "
            SQL = SQL & " pctCodPessoa = %" & mpctCodPessoa
            SQL = SQL & " AND pctCodProcSeletivo =$[" & mpctCodProcSeletivo & "]"
            SQL = SQL & " AND pctCodEmpresaCurso =$[" & mpctCodEmpresaCurso & "]"
            SQL = SQL & " AND pctCodCurso =$[" & mpctCodCurso & "]"
            SQL = SQL & " AND pctDataPriDiaTrein = @" & mpctDataPriDiaTrein

        End If

        With oSQL
            If .CR_Traduz(SQL, False) Then
                ' No affected-row count is read, so an UPDATE that matches no row still ends with
                ' Retorno 0.
                Call mCnx.Execute(.CR_SQLGerado)
            Else
                Call oErr.CR_ExibeErros(1019, .CR_MsgErro + vbCrLf + .CR_SQLGerado, 16, "Método: Salva", 0)
                mRetorno = 2
                Exit Sub
            End If
        End With

        mRetorno = 0

Sair:
        '~ Sai caso nao seja nenhum erro
        Exit Sub

' The value returned by CR_ExibeErros picks the path: 4 retries from Monta, and any other value
' ends with Retorno 2 through Sair.
Aviso:
        '~ Caso ocorra erro de tentativa de Inclusao de um registro que ja existe
        If oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: Salva", 0) = 4 Then
            Resume Monta
        End If
        mRetorno = 2
        Resume Sair

    End Sub

    ''' <summary>
    ''' Copies the current mDset row into every field, turning DBNull into an empty string or 0, and
    ''' sets Retorno to 0 once all columns are read. It reads the crs columns, so it needs a
    ''' recordset from a query joined with TRN_CURSO, as both MontaSet variants build.
    ''' </summary>
    Private Sub sMoveDados()
        On Error GoTo Aviso

        If mDset Is Nothing Then
            mRetorno = 1
            Exit Sub
        End If
        If mDset.EOF Then
            mRetorno = 1
            Exit Sub
        End If

        ' Tratamento para trazer vazio, ao inves do campo estar null ao
        ' carregar as variaveis de propriedade
        If IsDBNull(mDset.Fields("pctCodPessoa").Value) Then
            mpctCodPessoa = 0
        Else
            mpctCodPessoa = mDset.Fields("pctCodPessoa").Value
        End If
        If IsDBNull(mDset.Fields("pctCodProcSeletivo").Value) Then
            mpctCodProcSeletivo = ""
        Else
            mpctCodProcSeletivo = mDset.Fields("pctCodProcSeletivo").Value
        End If
        If IsDBNull(mDset.Fields("pctCodEmpresaCurso").Value) Then
            mpctCodEmpresaCurso = ""
        Else
            mpctCodEmpresaCurso = mDset.Fields("pctCodEmpresaCurso").Value
        End If
        If IsDBNull(mDset.Fields("pctCodCurso").Value) Then
            mpctCodCurso = ""
        Else
            mpctCodCurso = mDset.Fields("pctCodCurso").Value
        End If
        If IsDBNull(mDset.Fields("pctDataPriDiaTrein").Value) Then
            mpctDataPriDiaTrein = ""
        Else
            ' Under Option Strict Off a date column value is converted to String implicitly in the
            ' current culture's format, and that text is what Salva, BuscaChave and Exclui later
            ' splice into SQL.
            mpctDataPriDiaTrein = mDset.Fields("pctDataPriDiaTrein").Value
        End If
        If IsDBNull(mDset.Fields("pctDataSegDiaTrein").Value) Then
            mpctDataSegDiaTrein = ""
        Else
            mpctDataSegDiaTrein = mDset.Fields("pctDataSegDiaTrein").Value
        End If
        If IsDBNull(mDset.Fields("pctSituacao").Value) Then
            mpctSituacao = 0
        Else
            mpctSituacao = mDset.Fields("pctSituacao").Value
        End If

        If IsDBNull(mDset.Fields("pctObservacao1").Value) Then
            mpctObservacao1 = ""
        Else
            mpctObservacao1 = mDset.Fields("pctObservacao1").Value
        End If
        If IsDBNull(mDset.Fields("pctObservacao2").Value) Then
            mpctObservacao2 = ""
        Else
            mpctObservacao2 = mDset.Fields("pctObservacao2").Value
        End If
        If IsDBNull(mDset.Fields("pctObservacao3").Value) Then
            mpctObservacao3 = ""
        Else
            mpctObservacao3 = mDset.Fields("pctObservacao3").Value
        End If
        If IsDBNull(mDset.Fields("pctObservacao4").Value) Then
            mpctObservacao4 = ""
        Else
            mpctObservacao4 = mDset.Fields("pctObservacao4").Value
        End If
        If IsDBNull(mDset.Fields("pctObservacao5").Value) Then
            mpctObservacao5 = ""
        Else
            mpctObservacao5 = mDset.Fields("pctObservacao5").Value
        End If
        If IsDBNull(mDset.Fields("pctObservacao6").Value) Then
            mpctObservacao6 = ""
        Else
            mpctObservacao6 = mDset.Fields("pctObservacao6").Value
        End If
        If IsDBNull(mDset.Fields("pctObservacao7").Value) Then
            mpctObservacao7 = ""
        Else
            mpctObservacao7 = mDset.Fields("pctObservacao7").Value
        End If
        If IsDBNull(mDset.Fields("pctObservacao8").Value) Then
            mpctObservacao8 = ""
        Else
            mpctObservacao8 = mDset.Fields("pctObservacao8").Value
        End If
        If IsDBNull(mDset.Fields("pctObservacao9").Value) Then
            mpctObservacao9 = ""
        Else
            mpctObservacao9 = mDset.Fields("pctObservacao9").Value
        End If
        If IsDBNull(mDset.Fields("pctObservacao10").Value) Then
            mpctObservacao10 = ""
        Else
            mpctObservacao10 = mDset.Fields("pctObservacao10").Value
        End If
        If IsDBNull(mDset.Fields("crsTituloCurso").Value) Then
            mcrsTituloCurso = ""
        Else
            mcrsTituloCurso = mDset.Fields("crsTituloCurso").Value
        End If
		If IsDBNull(mDset.Fields("crsCategoria").Value) Then
			mcrsCategoria = ""
		Else
			mcrsCategoria = mDset.Fields("crsCategoria").Value
		End If
		If IsDBNull(mDset.Fields("crsTreinamento").Value) Then
			mcrsTreinamento = 0
		Else
			mcrsTreinamento = mDset.Fields("crsTreinamento").Value
		End If
        mRetorno = 0

        Exit Sub
' A failure on any column leaves the earlier fields already overwritten and the later ones still
' holding their old values, with Retorno 2.
Aviso:
        Call oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: MoveDados", 0)
        mRetorno = 2
        Exit Sub
    End Sub

    ''' <summary>
    ''' Deletes by the same five key columns as BuscaChave, without a prior lookup. It has no
    ''' connection or BDClasse guard, so a missing connection shows up as a runtime error caught by
    ''' Aviso with Retorno 2. Retorno is 0 whenever the statement ran, even if no row matched.
    ''' </summary>
    Public Sub Exclui()
        On Error GoTo Aviso

        ' Descrição: Exclui este registro

        ' // Monta a expressão "where" para a constraint
        Dim SQL As String
        SQL = "DELETE FROM PESSOA_CANDIDATO_TREIN"
        SQL += " WHERE "
        SQL = SQL & " pctCodPessoa = %" & mpctCodPessoa
        SQL = SQL & " AND pctCodProcSeletivo =$[" & mpctCodProcSeletivo & "]"
        SQL = SQL & " AND pctCodEmpresaCurso =$[" & mpctCodEmpresaCurso & "]"
        SQL = SQL & " AND pctCodCurso =$[" & mpctCodCurso & "]"
        SQL = SQL & " AND pctDataPriDiaTrein = @" & mpctDataPriDiaTrein

        With oSQL
            If .CR_Traduz(SQL, False) Then
                Call mCnx.Execute(.CR_SQLGerado)
            Else
                Call oErr.CR_ExibeErros(1019, .CR_MsgErro + vbCrLf + .CR_SQLGerado, 16, "Método: Exclui", 0)
                mRetorno = 2
                Exit Sub
            End If
        End With

        mRetorno = 0

Sair:
        Exit Sub
Aviso:
        Call oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: Exclui", 0)
        mRetorno = 2
        GoTo Sair

    End Sub


    Public Sub LeProximo()
        '
        '---------------------------------------------------------------------------------------
        '  Classe: PESSOA_CANDIDATO_TREIN
        ' Módulo .: PESSOA_CANDIDATO_TREIN
        ' Método .: LeProximo
        '---------------------------------------------------------------------------------------
        ' Objetivo: Le o proximo registro da tabela
        '
        '---------------------------------------------------------------------------------------
        '
        On Error Resume Next

        ' Nothing means no set has been opened yet, and that is reported like the end of data,
        ' with Retorno 1.
        If mDset Is Nothing Then
            mRetorno = 1
            Exit Sub
        End If

        ' Verifica se existe o registro
        Call mDset.MoveNext()
        ' Resume Next is active, so a MoveNext failure, for example on an unopened recordset, is
        ' caught only by this explicit Err check.
        If Err.Number <> 0 Then
            Call oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: LeProximo", 0)
            mRetorno = 2
            Exit Sub
        End If

        ' Trata o retorno
        If mDset.EOF Then
            ' Typical loop: call MontaSet, then use the fields and call LeProximo while Retorno is
            ' 0; Retorno 1 ends the loop and 2 means an error.
            mRetorno = 1
        Else
            Call sMoveDados()
        End If

    End Sub
    '''''''''''''''''''
    '''''''''''''''''''
    ' FIM DA Classe
    '''''''''''''''''''
    '''''''''''''''''''

    Private Sub Class_Initialize_VB6()
	End Sub
	''' <summary>
	''' mTipoBanco -1 forces BDClasse to be set before any guarded query. Code strings start empty,
	''' while the two date fields and the numeric fields are not set here.
	''' </summary>
	Public Sub New()
		MyBase.New()
        '~ Inicializacao da classe
        mChaveExiste = False
        mBuscaChave = False
        mCnx = Nothing
        mDset = Nothing
        mTipoBanco = -1
        mpctCodProcSeletivo = ""
        mpctCodEmpresaCurso = ""
        mpctCodCurso = ""
        mpctObservacao1 = ""
        mpctObservacao2 = ""
        mpctObservacao3 = ""
        mpctObservacao4 = ""
        mpctObservacao5 = ""
        mpctObservacao6 = ""
        mpctObservacao7 = ""
        mpctObservacao8 = ""
        mpctObservacao9 = ""
        mpctObservacao10 = ""
        mcrsTituloCurso = ""
		mcrsCategoria = ""
		Class_Initialize_VB6()
	End Sub

	''' <summary>
	''' Runs from both Dispose and Finalize, under Resume Next so cleanup cannot raise. Only the
	''' reference in mCnx is dropped; the connection object the caller supplied is not closed here.
	''' </summary>
	Private Sub Class_Terminate_VB6()
		'~ Finalizacao da classe
		On Error Resume Next
		Call sFechaRs(mDset)
		mCnx = Nothing
	End Sub
	Protected Overrides Sub Finalize()
		Class_Terminate_VB6()
		MyBase.Finalize()
	End Sub
	''' <summary>
	''' SuppressFinalize after Dispose(True) keeps the finalizer from running Class_Terminate_VB6 a
	''' second time.
	''' </summary>
	Public Overloads Sub Dispose() Implements System.IDisposable.Dispose
		Dispose(True)
		GC.SuppressFinalize(Me)
	End Sub
	''' <summary>
	''' The disposing flag is not read, so the same cleanup runs whichever path calls it.
	''' </summary>
	Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
		Class_Terminate_VB6()
	End Sub
End Class
