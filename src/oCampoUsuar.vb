' Holds one CAMPO_USUARIO row in private fields and moves it between ADO and callers. After a
' connection is assigned through BD and UsuNroSeql is set, MontaSetGeral opens mvarDset and copies
' its first row through sMoveDados; LeProximo walks the remaining rows with the same copy. Salva
' writes the fields back to one row, and AltGeral clears the value columns in bulk. Outcomes are
' read from Retorno, and Dispose closes any open recordset.
Option Strict Off
Option Explicit On
Imports VBLibrary.VB6Methods
Friend Class oCampoUsuar
	
	Implements IDisposable
	'=========================================================
	'Propriedades mapeadas
	'==========================================================
	Private mvarCn As ADODB.Connection
	''' <summary>
	''' Stays open after MontaSetGeral so LeProximo can keep reading; it is closed before the next
	''' query and on Dispose.
	''' </summary>
	Private mvarDset As ADODB.Recordset
	''' <summary>
	''' Read through Retorno: 0 on success, 1 when no row can be loaded or the set has ended, 2
	''' after an error.
	''' </summary>
	Private mvarRetorno As Short
	''' <summary>
	''' Set only through TipoBanco and read only by Salva, which hands it to CR_FormatDataEdit.
	''' </summary>
	Private mvarTipoBanco As Short 'local copy
	Private mcusCodPessoa As Integer
	Private mcusUsuNroSeql As Short
	
	Private mcusString As String
	Private mcusData As String
	Private mcusValorInt As Integer
	Private mcusValorDbl As Double
	
	Private mcusReserva As String
	'=========================================================
	
	
	'-------------------------------------------------------------------
	'-- ALTGERAL
	'-------------------------------------------------------------------
	Public Sub AltGeral(ByVal pNroSeql As Short, ByVal pTpPess As String, ByVal pModo As Short)
        ' Nulls cusString, cusData, cusValorInt and cusValorDbl, leaving cusReserva. With pModo 0
        ' every row with pNroSeql is cleared; any other pModo limits it to persons whose
        ' pesTipoPessoa equals pTpPess, e.g. pNroSeql 3 with pModo 1 clears only those persons'
        ' rows for sequence 3.
        Dim sSQL As String = ""

		On Error GoTo Error_Handler
		
		'Campo geral para pModo = 0
		'Campo usuários para pModo = 1
		
		sSQL = "UPDATE CAMPO_USUARIO SET "
		sSQL = sSQL & "cusString = Null,"
		sSQL = sSQL & "cusData = Null,"
		sSQL = sSQL & "cusValorInt = Null,"
		sSQL = sSQL & "cusValorDbl = Null"
		
		If pModo = 0 Then
			sSQL = sSQL & " WHERE cusUsuNroSeql = " & pNroSeql
		Else
			sSQL = sSQL & " WHERE cusUsuNroSeql=" & pNroSeql
			sSQL = sSQL & " AND cusCodPessoa IN"
			sSQL = sSQL & " (SELECT pesCodPessoa"
			sSQL = sSQL & " FROM PESSOA_PESS"
			sSQL = sSQL & " WHERE pesTipoPessoa='" & Replace(pTpPess, "'", "''") & "')"
		End If
		
		mvarCn.Execute(sSQL)
		
		mvarRetorno = 0 'altera o valor da mvarRetorno para 0=ok
		
		Exit Sub
		
Error_Handler: 
		
		' Failures building or running the UPDATE land here; the error number and description go
		' to CR_TrataErros and Retorno becomes 2.
		Call CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: Exclui")
		
		mvarRetorno = 2 'altera o valor da mvarRetorno para 2=erro do sistema
	End Sub
	
	'*************************************************************************
	'*                Código relacionado ao Objeto do Registro               *
	'*************************************************************************
	Public Property CodPessoa() As Integer 'local copy
		Get
			CodPessoa = mcusCodPessoa
		End Get
		Set(ByVal Value As Integer)
			mcusCodPessoa = Value
		End Set
	End Property
	
	
	'-------------------------------------------------------------------
	'-- MONTASET
	'-------------------------------------------------------------------
	Public Sub MontaSetGeral()
        ' Reads every row with the sequence number in UsuNroSeql, across all persons, and loads
        ' the first; callers then repeat LeProximo until Retorno becomes 1.
        Dim sSQL As String = ""

		' Tested before On Error is enabled, so a missing connection shows a message box and
		' returns 2 directly.
		If mvarCn Is Nothing Then
			MsgBox6("oCampoUsuar:Banco de Dados não informado!", MsgBoxStyle.Critical, "Método: MontaSet")
			mvarRetorno = 2
			Exit Sub
		End If
		
		On Error GoTo Error_Handler
		
		' Closing the previous set first keeps at most one set open per object.
		If Not mvarDset Is Nothing Then
			mvarDset.Close()
		End If
		
		sSQL = "SELECT * FROM CAMPO_USUARIO "
		sSQL = sSQL & " WHERE cusUsuNroSeql=" & mcusUsuNroSeql
		mvarDset = mvarCn.Execute(sSQL, , 0)
		
		' No match gives Retorno 1; the fields keep their earlier values.
		If mvarDset.EOF Then
			mvarRetorno = 1
			Exit Sub
		End If
		
		Call sMoveDados()
		
		Exit Sub
		
Error_Handler: 
		
		Call CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: MontaSet")
		
		mvarRetorno = 2
	End Sub
	
	Public Property UsuNroSeql() As Short 'local copy
		Get
			UsuNroSeql = mcusUsuNroSeql
		End Get
		Set(ByVal Value As Short)
			mcusUsuNroSeql = Value
		End Set
	End Property
	
	Public Property sString() As String 'local copy
		Get
			sString = mcusString
		End Get
		Set(ByVal Value As String)
			mcusString = Value
		End Set
	End Property
	
	Public Property Data() As String 'local copy
		Get
			Data = mcusData
		End Get
		Set(ByVal Value As String)
			mcusData = Value
		End Set
	End Property
	
	Public Property ValorInt() As Integer 'local copy
		Get
			ValorInt = mcusValorInt
		End Get
		Set(ByVal Value As Integer)
			mcusValorInt = Value
		End Set
	End Property
	
	Public Property ValorDbl() As Double 'local copy
		Get
			ValorDbl = mcusValorDbl
		End Get
		Set(ByVal Value As Double)
			mcusValorDbl = Value
		End Set
	End Property
	
	Public Property Reserva() As String 'local copy
		Get
			Reserva = mcusReserva
		End Get
		Set(ByVal Value As String)
			mcusReserva = Value
		End Set
	End Property
	
	'*************************************************************************
	'*            Código relacionado ao Recordset                            *
	'*************************************************************************
	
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
	
	Public WriteOnly Property TipoBanco() As Short
		Set(ByVal Value As Short)
			mvarTipoBanco = Value
		End Set
	End Property
	
	'*************************************************************************
	'*                Método para movimentação (private)                            *
	'*************************************************************************
	'-------------------------------------------------------------------
	'-- MOVEDADOS
	'-------------------------------------------------------------------
	Private Sub sMoveDados()
		
		' Copies each column of the current row into its field, mapping NULL to 0 or an empty
		' string so callers never see DBNull; Retorno becomes 0 on success and 1 with no current
		' row.
		On Error GoTo Error_Handler
		
		If mvarDset Is Nothing Then
			mvarRetorno = 1
			Exit Sub
		End If
		
		If mvarDset.EOF Then
			mvarRetorno = 1
			Exit Sub
		End If
		
		If IsDBNull(mvarDset.Fields("cusCodPessoa").Value) Then
			mcusCodPessoa = 0
		Else
			mcusCodPessoa = mvarDset.Fields("cusCodPessoa").Value
		End If
		
		If IsDBNull(mvarDset.Fields("cusUsuNroSeql").Value) Then
			mcusUsuNroSeql = 0
		Else
			mcusUsuNroSeql = mvarDset.Fields("cusUsuNroSeql").Value
		End If
		
		If IsDBNull(mvarDset.Fields("cusString").Value) Then
			mcusString = ""
		Else
			mcusString = mvarDset.Fields("cusString").Value
		End If
		
		If IsDBNull(mvarDset.Fields("cusData").Value) Then
			mcusData = ""
		Else
			mcusData = mvarDset.Fields("cusData").Value
		End If
		
		If IsDBNull(mvarDset.Fields("cusValorInt").Value) Then
			mcusValorInt = 0
		Else
			mcusValorInt = mvarDset.Fields("cusValorInt").Value
		End If
		
		If IsDBNull(mvarDset.Fields("cusValorDbl").Value) Then
			mcusValorDbl = 0
		Else
			' Only cusValorDbl passes through CR_fFormataValor before being stored.
			mcusValorDbl = CR77Lib.oLib.CR_fFormataValor(mvarDset.Fields("cusValorDbl").Value)
		End If
		
		If IsDBNull(mvarDset.Fields("cusReserva").Value) Then
			mcusReserva = ""
		Else
			mcusReserva = mvarDset.Fields("cusReserva").Value
		End If
		
		mvarRetorno = 0 'altera o valor da mvarRetorno para 0=ok
		
		Exit Sub
		
Error_Handler: 
		
		Call CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: MoveDados")
		
		mvarRetorno = 2 'altera o valor da mvarRetorno para 2=erro do sistema
	End Sub
	
	'-------------------------------------------------------------------
	'-- SALVA
	'-------------------------------------------------------------------
	Public Sub Salva(ByVal pCodPess As Integer, ByVal pNroSeql As Short)
        ' Writes cusString, cusData, cusValorInt and cusValorDbl, not cusReserva, to the row keyed
        ' by pCodPess and pNroSeql rather than by CodPessoa and UsuNroSeql. With no On Error, a
        ' failing Execute raises to the caller and Retorno keeps its previous value; a key
        ' matching no row still gives 0.
        Dim sSQL As String = ""

        sSQL = "UPDATE CAMPO_USUARIO"
        sSQL = sSQL & " SET cusString ='" & Replace(mcusString, "'", "''") & "',"

        If IsDBNull(mcusData) Then
            sSQL = sSQL & " cusData= NULL,"
        Else
            ' No quotes are added around the CR_FormatDataEdit result, so that call's output is
            ' placed in the SQL as is.
            sSQL = sSQL & " cusData=" & CR77Lib.oLib.CR_FormatDataEdit(mcusData, mvarTipoBanco, "") & ","
        End If

        sSQL = sSQL & " cusValorInt=" & mcusValorInt & ","
        ' The Double goes through CStr and then CR_DesformatVlr before entering the SQL.
        sSQL = sSQL & " cusValorDbl=" & CR77Lib.oLib.CR_DesformatVlr(CStr(mcusValorDbl))
        sSQL = sSQL & " WHERE cusCodPessoa = " & pCodPess
        sSQL = sSQL & " AND cusUsuNroSeql = " & pNroSeql

		mvarCn.Execute(sSQL)
		
		mvarRetorno = 0 'altera o valor da mvarRetorno para 0=ok
	End Sub
	
	
	
	'-------------------------------------------------------------------
	'-- Exclui
	'-------------------------------------------------------------------
	Public Sub Exclui()

		On Error GoTo Error_Handler
		
		mvarRetorno = 0 'altera o valor da mvarRetorno para 0=ok
		
		Exit Sub
		
Error_Handler: 
		
		Call CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "Método: Exclui")
		
		mvarRetorno = 2 'altera o valor da mvarRetorno para 2=erro do sistema
	End Sub
	
	'-------------------------------------------------------------------
	'-- LEPROXIMO
	'-------------------------------------------------------------------
	Public Sub LeProximo()
		
		' Errors are skipped, not handled, so a failing MoveNext falls through to the EOF test
		' instead of setting Retorno to 2.
		On Error Resume Next
		
		If mvarDset Is Nothing Then
			mvarRetorno = 1
			Exit Sub
		End If
		
		mvarDset.MoveNext()
		
		' Past the last row Retorno becomes 1, ending the caller's loop with the fields unchanged.
		If mvarDset.EOF Then
			mvarRetorno = 1
			Exit Sub
		End If
		
		Call sMoveDados()
	End Sub
	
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
		' sString and Reserva return empty strings, not Nothing, before any row is loaded.
		mcusString = ""
		mcusReserva = ""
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
	''' Disposing is not consulted; both Dispose paths run the same teardown that closes mvarDset.
	''' </summary>
	Protected Overridable Overloads Sub Dispose(ByVal Disposing As Boolean)
		Call Class_Terminate_VB6()
	End Sub
End Class
