' Keeps one row of RES_ENTRDESL_FICHAHDR in memory (code and denomination) and reads, inserts,
' updates and deletes it through an ADODB connection supplied by the caller. MontaSet opens a
' recordset and copies its current row into the fields through sMoveDados, and LeProximo walks the
' remaining rows. BuscaChave must run before Salva, because Salva chooses INSERT or UPDATE from
' the flags BuscaChave leaves behind. Outcomes come back in Retorno rather than as exceptions,
' errors also go to CR_TrataErros, and missing setup is shown in a message box.
Option Strict Off
Option Explicit On

Imports CR77Lib
Imports CR77Lib.oErr
Imports VBLibrary.VB6Methods

Friend Class o76EDFichaHeader
	Implements IDisposable

	''' <summary>
	''' Set by BuscaChave to whether a row with the current code exists; Salva reads it to choose
	''' INSERT or UPDATE, and sets it True after a successful write.
	''' </summary>
	Private mvarChaveExiste As Boolean
	''' <summary>
	''' True only after BuscaChave finished without error; Salva refuses to run while it is False.
	''' </summary>
	Private mvarBuscaChave As Boolean
	
	Private mvarCn As ADODB.Connection
	''' <summary>
	''' Recordset left open by MontaSet for LeProximo to walk; it is closed by the next MontaSet or
	''' by the cleanup routine.
	''' </summary>
	Private mvarDset As ADODB.Recordset
	Private mvarRetorno As Short 'Aqui temos os códigos de erro para comunicar com o main.
	''' <summary>
	''' When True, MontaSet reads the whole table in the order chosen by OrdemSet; when False, it
	''' reads only the row whose code matches CodFicha.
	''' </summary>
	Private mvarTotalSet As Boolean
	Private mvarOrdemSet As Short
	''' <summary>
	''' Starts at -1, which MontaSet and BuscaChave treat as not informed; no other value changes
	''' the SQL built here.
	''' </summary>
	Private mvarTipoBanco As Short

    Private mefhCodFicha As String
	Private mefhDenominacao As String
	
	Public Property CodFicha() As String
		Get
			CodFicha = mefhCodFicha
		End Get
		Set(ByVal Value As String)
			mefhCodFicha = Value
		End Set
	End Property
	
	Public Property Denominacao() As String
		Get
			Denominacao = mefhDenominacao
		End Get
		Set(ByVal Value As String)
			mefhDenominacao = Value
		End Set
	End Property
	
	
	' ACOES
	Public Property BD() As ADODB.Connection
		Get
            BD = mvarCn
		End Get
		Set(ByVal Value As ADODB.Connection)
			' Assigning a connection also switches to whole-table mode, so TotalSet = False must
			' be set after BD, not before, to read a single code.
			mvarCn = Value
			mvarTotalSet = True
		End Set
	End Property
	
	Public ReadOnly Property Retorno() As Short
		Get
			Retorno = mvarRetorno
		End Get
	End Property
	
	
	Public WriteOnly Property TotalSet() As Boolean
		Set(ByVal Value As Boolean)
			mvarTotalSet = Value
		End Set
	End Property
	
	Public WriteOnly Property TipoBanco() As Short
		Set(ByVal Value As Short)
			mvarTipoBanco = Value
		End Set
	End Property

	Public WriteOnly Property OrdemSet() As Short
		Set(ByVal Value As Short)
			mvarOrdemSet = Value
		End Set
	End Property

    ''' <summary>
    ''' Opens the recordset and loads its first row into the fields. With TotalSet False and
    ''' CodFicha A1 it selects WHERE efhCodFicha ='A1'; with TotalSet True and OrdemSet 1 it lists
    ''' every row ordered by efhDenominacao. Retorno ends as 0 with a row loaded, 1 when the query
    ''' returns nothing, and 2 on missing setup or an error.
    ''' </summary>
    Public Sub MontaSet()
        Dim SQL As String

        SQL = ""
        If mvarCn Is Nothing Then
            MsgBox6("o76EDFchHdr:Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: MontaSet")
            mvarRetorno = 2
            Exit Sub
        End If
        If mvarTipoBanco = -1 Then
            MsgBox6("o76EDFchHdr:Tipo do Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: MontaSet")
            mvarRetorno = 2
            Exit Sub
        End If
        On Error GoTo MontaSet_error
        ' An earlier recordset is closed first, so each instance keeps at most one open.
        If Not mvarDset Is Nothing Then
            mvarDset.Close()
            mvarDset = Nothing
        End If


        SQL = "SELECT * FROM RES_ENTRDESL_FICHAHDR "
        If mvarTotalSet = False Then
            SQL = SQL & " WHERE "
            ' Single quotes are doubled so the code stays inside the SQL literal: O'K becomes
            ' 'O''K'.
            SQL = SQL & " efhCodFicha ='" & Replace(mefhCodFicha, "'", "''") & "'"
        Else
            ' Any OrdemSet value other than 0 sorts by denomination.
            If mvarOrdemSet = 0 Then
                SQL = SQL & "ORDER BY efhCodFicha Asc"
            Else
                SQL = SQL & "ORDER BY efhDenominacao Asc"
            End If
        End If
        mvarDset = mvarCn.Execute(SQL, , 0)
        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If
        ' move dos dados
        Call sMoveDados()
        Exit Sub
MontaSet_error:
        CR_TrataErros(Err.Number, Err.Description, 0, "Método: MontaSet")
        mvarRetorno = 2
    End Sub

    ' Busca Chave: retorna VERDADEIRO, similar ao Find
    Public Function BuscaChave() As Boolean
        ' Checks whether a row with the current CodFicha exists, returns that answer and records
        ' it for Salva. The temporary recordset is closed on both the normal and the error exit
        ' through BuscaChave_sair. An error returns False and clears the ran-flag, so Salva
        ' refuses until a clean run; Retorno is not changed here.
        Dim SQL As String
        Dim mSet As ADODB.Recordset

        SQL = ""
        ' This early exit returns False and leaves both flags as they were.
        If mvarTipoBanco = -1 Then
            MsgBox6("o76EDFchHdr:Tipo do Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: BuscaChave")
            Exit Function
        End If
        On Error GoTo BuscaChave_error
        SQL = "SELECT * FROM RES_ENTRDESL_FICHAHDR"
        SQL = SQL & " WHERE "
        SQL = SQL & " efhCodFicha ='" & Replace(mefhCodFicha, "'", "''") & "'"
        mSet = mvarCn.Execute(SQL, , 0)
        If mSet.EOF Then
            mvarChaveExiste = False
            BuscaChave = False
        Else
            mvarChaveExiste = True
            BuscaChave = True
        End If
        mvarBuscaChave = True

BuscaChave_sair:
        If Not (mSet Is Nothing) Then
            mSet.Close()
        End If
        mSet = Nothing
        Exit Function
BuscaChave_error:
        CR_TrataErros(Err.Number, Err.Description, 0, "Método: BuscaChave")
        mvarBuscaChave = False
        BuscaChave = False
        Resume BuscaChave_sair
    End Function
	
	''' <summary>
	''' Writes the current fields: pModo 1 inserts a new code, and any other value updates an
	''' existing one. If BuscaChave found no row and pModo is 1, INSERT runs and Retorno becomes 0;
	''' no row with pModo 2 gives 45 and no write; a found row with pModo 1 gives 15 and no write.
	''' </summary>
	Public Sub Salva(pModo As Short)
		' Roda o BuscaChave antes
		Dim SQL As String
		Dim Incluir As Short
		
		SQL = ""
		If mvarBuscaChave = False Then
			MsgBox6("o76EDFchHdr:Método BuscaChave não executado!", MsgBoxStyle.Critical, "Método: Salva")
			mvarRetorno = 2
			Exit Sub
		End If
		On Error GoTo Salva_error
		If mvarChaveExiste = False Then
			If pModo = 1 Then
				Incluir = 1
			Else
				mvarRetorno = 45
				Exit Sub
			End If
		Else 
			If pModo = 1 Then
				mvarRetorno = 15
				Exit Sub
			Else
				Incluir = 0
			End If
		End If

		If Incluir = 1 Then
			SQL = "INSERT INTO RES_ENTRDESL_FICHAHDR("
			SQL = SQL & "efhCodFicha,"
			SQL = SQL & "efhDenominacao)"
			SQL = SQL & " VALUES ("
			SQL = SQL & "'" & Replace(mefhCodFicha, "'", "''") & "',"
			' The denomination goes through oLib.CR_fCheckTexto, while the code uses quote
			' doubling.
			SQL = SQL & "'" & oLib.CR_fCheckTexto(mefhDenominacao) & "')"
		Else 
			SQL = "UPDATE RES_ENTRDESL_FICHAHDR SET "
			SQL = SQL & "efhDenominacao ='" & oLib.CR_fCheckTexto(mefhDenominacao) & "'"
			SQL = SQL & " WHERE "
			SQL = SQL & " efhCodFicha ='" & Replace(mefhCodFicha, "'", "''") & "'"
		End If
		' passa sempre por qui para gravar
		mvarCn.Execute(SQL)
		' Marks the key as present, so a second Salva with pModo 1 on this instance returns 15
		' instead of inserting again.
		mvarChaveExiste = True
		mvarRetorno = 0
Salva_fim: 
		Exit Sub
Salva_error: 
		Call CR_TrataErros(Err.Number, Err.Description, 0, "Método: Salva")
		mvarRetorno = 2
		Resume Salva_fim
	End Sub

	''' <summary>
	''' Copies the recordset's current row into the fields, turning database nulls into empty
	''' strings; Retorno 1 means there was no current row.
	''' </summary>
	Private Sub sMoveDados() 
		
		On Error GoTo MoveDados_error
		If mvarDset Is Nothing Then
			mvarRetorno = 1
			Exit Sub
		Else
			If mvarDset.EOF Then
				mvarRetorno = 1
				Exit Sub
			End If
		End If
		If IsDBNull(mvarDset.Fields("efhCodFicha").Value) Then
			mefhCodFicha = ""
		Else
			' With Option Strict Off the field value is converted to String implicitly.
			mefhCodFicha = mvarDset.Fields("efhCodFicha").Value
		End If
		If IsDBNull(mvarDset.Fields("efhDenominacao").Value) Then
			mefhDenominacao = ""
		Else
			mefhDenominacao = mvarDset.Fields("efhDenominacao").Value
		End If
		mvarRetorno = 0
		Exit Sub
MoveDados_error: 
		Call CR_TrataErros(Err.Number, Err.Description, 0, "Método: MoveDados")
		mvarRetorno = 2
	End Sub

	''' <summary>
	''' Reports whether any RES_ENTRDESL_INDIV row uses the current code: 1 when at least one does,
	''' 0 when none, -1 when the query fails. Retorno is left unchanged, and the recordset is closed
	''' on every exit.
	''' </summary>
	Public Function TemFichaAssociada() As Short
		Dim SQL As String
		Dim Rst As ADODB.Recordset
		
		SQL = ""
		On Error GoTo Bloqueado_Erro
		SQL = "SELECT einCodFicha FROM RES_ENTRDESL_INDIV"
		SQL = SQL & " where einCodFicha='" & Replace(mefhCodFicha, "'", "''") & "'"
		Rst = mvarCn.Execute(SQL, , 0)
		If Rst.EOF Then
			TemFichaAssociada = 0
		Else
			TemFichaAssociada = 1
		End If

Bloqueado_Fim: 
		If Not Rst Is Nothing Then
			Rst.Close()
		End If
		Rst = Nothing
		
		Exit Function
Bloqueado_Erro: 
		CR_TrataErros(Err.Number, Err.Description, 0, "Método: TemFichaAssociada")
		TemFichaAssociada = -1
		Resume Bloqueado_Fim
	End Function

    ''' <summary>
    ''' Deletes the header, then the detail rows in RES_ENTRDESL_FICHADET, then the
    ''' RES_ENTRDESL_INDIV rows, all matched by the current code. Each DELETE is sent on its own, so
    ''' an error stops the later ones with Retorno 2 after the earlier ones have already run. A code
    ''' with no rows still ends with Retorno 0.
    ''' </summary>
    Public Sub Exclui()
        Dim SQL As String

        SQL = ""
        On Error GoTo Exclui_error
        SQL = "DELETE FROM RES_ENTRDESL_FICHAHDR"
        SQL = SQL & " WHERE "
        SQL = SQL & " efhCodFicha ='" & Replace(mefhCodFicha, "'", "''") & "'"
        mvarCn.Execute(SQL)
        SQL = "DELETE FROM RES_ENTRDESL_FICHADET"
        SQL = SQL & " WHERE "
        SQL = SQL & " efdCodFicha ='" & Replace(mefhCodFicha, "'", "''") & "'"
        mvarCn.Execute(SQL)

        SQL = "DELETE FROM RES_ENTRDESL_INDIV"
        SQL = SQL & " WHERE "
        SQL = SQL & " einCodFicha ='" & Replace(mefhCodFicha, "'", "''") & "'"
        mvarCn.Execute(SQL)


        mvarRetorno = 0
        Exit Sub
Exclui_error:
        CR_TrataErros(Err.Number, Err.Description, 0, "Método: Exclui")
        mvarRetorno = 2
    End Sub
	
	''' <summary>
	''' Advances MontaSet's recordset and loads the next row. Retorno 1 means there is no recordset
	''' or the end was reached. Because of On Error Resume Next, errors raised here are ignored
	''' rather than reported through CR_TrataErros.
	''' </summary>
	Public Sub LeProximo()
		On Error Resume Next
		If mvarDset Is Nothing Then
			mvarRetorno = 1
		Else
			mvarDset.MoveNext()
			If mvarDset.EOF Then
				mvarRetorno = 1
			Else
				Call sMoveDados()
			End If
		End If
	End Sub
	
	''' <summary>
	''' Puts the instance in its unset state; TipoBanco -1 is the marker the query methods check,
	''' and TotalSet and OrdemSet keep their defaults False and 0.
	''' </summary>
	Private Sub Class_Initialize_VB6()
		mvarChaveExiste = False
		mvarBuscaChave = False
		mvarCn = Nothing
		mvarDset = Nothing
		mvarTipoBanco = -1
		mefhCodFicha = ""
		mefhDenominacao = ""

	End Sub
	
	''' <summary>
	''' Errors from Close are ignored, so the reference is always released.
	''' </summary>
	Private Sub Class_Terminate_VB6()
		On Error Resume Next
		If Not mvarDset Is Nothing Then
			mvarDset.Close()
		End If
		mvarDset = Nothing
	End Sub
	
	Public Sub New()
        MyBase.New()
		Class_Initialize_VB6()
	End Sub
	''' <summary>
	''' The finalizer runs the same cleanup when Dispose was never called.
	''' </summary>
	Protected Overrides Sub Finalize()
		Class_Terminate_VB6()
		MyBase.Finalize()
	End Sub

    ''' <summary>
    ''' SuppressFinalize keeps the finalizer from repeating the cleanup that just ran.
    ''' </summary>
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' The disposing flag is not consulted; the same cleanup runs either way.
    ''' </summary>
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        Class_Terminate_VB6()
    End Sub

End Class
