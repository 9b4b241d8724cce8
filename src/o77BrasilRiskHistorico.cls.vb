' Reads and writes rows of BRASIL_RISK_HISTORICO selected by CPFNumeroDigito, optionally narrowed
' by CodPessoa. Each method builds SQL with typed markers: $[...] for text, % before numbers and @
' before the date. The SQL goes to CR77Lib.oSQL.CR_Traduz, and on success the text in CR_SQLGerado
' is executed on mCnx. MontaSet opens a joined recordset and loads its first row into the fields
' through MoveDados. LeProximo then steps through the remaining rows, reloading the same fields.
' Retorno reports the outcome: 0 success, 1 no row or end of set, 2 failure, with 45 and 15 for
' runtime errors in Edita and Inclui.
Option Strict Off
Option Explicit On
Imports ADODB
Friend Class o77BrasilRiskHistorico
	Implements IDisposable
	
	Const ctObj As String = "o77BrasilRiskHistorico"
	
	Private mCnx As ADODB.Connection 
	Private mRst As ADODB.Recordset 
	Private mRetorno As Integer
	''' <summary>
	''' When True, CalcNroRegs, Exclui and MontaSet drop the CodPessoa filter and act on every row
	''' of the CPF. Assigning BDConexao turns it on.
	''' </summary>
	Private mTotalSet As Boolean
	''' <summary>
	''' 0, the default, sorts MontaSet by contract start date with the newest first. Any other value
	''' leaves the result unsorted.
	''' </summary>
	Private mOrdemSet As Short
	''' <summary>
	''' -1 means unset; CalcNroRegs and MontaSet refuse to run while it holds that value.
	''' </summary>
	Private mTipoBanco As Short
	Private mCPFNumeroDigito As String
	Private mCodPessoa As Integer
	Private mDataGeracao As String
	Private mCodEmpresa As String
	Private mNroFilial As Short
	Private mCodEmpresaLotacao As String
	Private mCodlotacao As String
	Private mCodEmpresaCargo As String
	Private mCodCargo As String
	Private mFuncao As String
	Private mPerfil As String
	Private mCodTipoRetorno As Short
	Private mDenTipoRetorno As String
	Private mApto As Short
	
    Private mNroMatrExterno As Integer
    Private mNomeExtenso As String
    Private mDataAdmissao As String
	
	Public Property CPFNumeroDigito() As String
		Get
			CPFNumeroDigito = mCPFNumeroDigito
		End Get
		Set(ByVal Value As String)
			mCPFNumeroDigito = Value
		End Set
	End Property
    Public Property CodPessoa() As Integer
        Get
            CodPessoa = mCodPessoa
        End Get
        Set(ByVal Value As Integer)
            mCodPessoa = Value
        End Set
    End Property
	Public Property DataGeracao() As String
		Get
			DataGeracao = mDataGeracao
		End Get
		Set(ByVal Value As String)
			mDataGeracao = Value
		End Set
	End Property
	Public Property CodEmpresa() As String
		Get
			CodEmpresa = mCodEmpresa
		End Get
		Set(ByVal Value As String)
			mCodEmpresa = Value
		End Set
	End Property
	Public Property NroFilial() As Short
		Get
			NroFilial = mNroFilial
		End Get
		Set(ByVal Value As Short)
			mNroFilial = Value
		End Set
	End Property
	Public Property CodEmpresaLotacao() As String
		Get
			CodEmpresaLotacao = mCodEmpresaLotacao
		End Get
		Set(ByVal Value As String)
			mCodEmpresaLotacao = Value
		End Set
	End Property
	Public Property CodLotacao() As String
		Get
			CodLotacao = mCodlotacao
		End Get
		Set(ByVal Value As String)
			mCodlotacao = Value
		End Set
	End Property
	Public Property CodEmpresaCargo() As String
		Get
			CodEmpresaCargo = mCodEmpresaCargo
		End Get
		Set(ByVal Value As String)
			mCodEmpresaCargo = Value
		End Set
	End Property
	Public Property CodCargo() As String
		Get
			CodCargo = mCodCargo
		End Get
		Set(ByVal Value As String)
			mCodCargo = Value
		End Set
	End Property
	Public Property Funcao() As String
		Get
			Funcao = mFuncao
		End Get
		Set(ByVal Value As String)
			mFuncao = Value
		End Set
	End Property
	Public Property Perfil() As String
		Get
			Perfil = mPerfil
		End Get
		Set(ByVal Value As String)
			mPerfil = Value
		End Set
	End Property
	Public Property CodTipoRetorno() As Short
		Get
			CodTipoRetorno = mCodTipoRetorno
		End Get
		Set(ByVal Value As Short)
			mCodTipoRetorno = Value
		End Set
	End Property
	Public Property DenTipoRetorno() As String
		Get
			DenTipoRetorno = mDenTipoRetorno
		End Get
		Set(ByVal Value As String)
			mDenTipoRetorno = Value
		End Set
	End Property
	Public Property Apto() As Short
		Get
			Apto = mApto
		End Get
		Set(ByVal Value As Short)
			mApto = Value
		End Set
	End Property
    Public Property NroMatrExterno() As Integer
        Get
            NroMatrExterno = mNroMatrExterno
        End Get
        Set(ByVal Value As Integer)
            mNroMatrExterno = Value
        End Set
    End Property
	Public Property NomeExtenso() As String
		Get
			NomeExtenso = mNomeExtenso
		End Get
		Set(ByVal Value As String)
			mNomeExtenso = Value
		End Set
	End Property
	Public Property DataAdmissao() As String
		Get
			DataAdmissao = mDataAdmissao
		End Get
		Set(ByVal Value As String)
			mDataAdmissao = Value
		End Set
	End Property
	
	Public Property BDConexao() As ADODB.Connection
		Get
			BDConexao = mCnx
		End Get
		Set(ByVal Value As ADODB.Connection)
			' cria uma conexao
			mCnx = New ADODB.Connection
			mCnx = Value
			' Because connecting enables whole-CPF mode, a caller that wants the CodPessoa filter
			' must set TotalSet to False after this property.
			mTotalSet = True
		End Set
	End Property
	Public ReadOnly Property Retorno() As Short
		Get
            Retorno = CShort(mRetorno)
		End Get
	End Property
	Public WriteOnly Property TotalSet() As Boolean
		Set(ByVal Value As Boolean)
			mTotalSet = Value
		End Set
	End Property
	Public WriteOnly Property BDClasse() As Short
		Set(ByVal Value As Short)
			mTipoBanco = Value
		End Set
	End Property
	
	Public WriteOnly Property OrdemSet() As Short
		Set(ByVal Value As Short)
			mOrdemSet = Value
		End Set
	End Property
	
	''' <summary>
	''' Returns how many rows match the current CPF filter, and CodPessoa when TotalSet is off. It
	''' returns 0 when the database class is unset, translation fails or an error occurs. Retorno is
	''' not changed.
	''' </summary>
	Public Function CalcNroRegs() As Integer
        On Error GoTo TrataErro

        Dim sSQL As String
        Dim rst As ADODB.Recordset

        sSQL = ""

        If mTipoBanco = -1 Then
            CR77Lib.oErr.CR_ExibeErros(1020, "", 16, "Método: CalcNroRegs", 1)
            Exit Function
        End If

        sSQL = "SELECT COUNT(*) AS TotReg"
        sSQL = sSQL & " FROM "
        sSQL = sSQL & "BRASIL_RISK_HISTORICO"
        sSQL = sSQL & " WHERE CPFNumeroDigito = $[" & mCPFNumeroDigito & "]"
        If Not mTotalSet Then
            sSQL = sSQL & " AND CodPessoa = %" & CStr(mCodPessoa)
        End If

        Dim oSQL As CRSql80.CRSql = CR77Lib.oSQL

        ' On a translation failure, error 1019 is shown together with the translator's message and
        ' generated text, and nothing is executed.
        If oSQL.CR_Traduz(sSQL, False) Then
            rst = mCnx.Execute(oSQL.CR_SQLGerado)
            ' Prefixing "0" turns a Null count into "0", which converts to 0, and turns 12 into
            ' "012", which converts to 12.
            CalcNroRegs = CInt("0" & rst.Fields("TotReg").Value)
            rst.Close()
        Else
            CR77Lib.oErr.CR_ExibeErros(1019, oSQL.CR_MsgErro & vbNewLine & oSQL.CR_SQLGerado, 16, "Método: CalcNroRegs", 0) 'COM_MensErroTraducao'#1019
        End If

        oSQL = Nothing

TrataSaida:
        rst = Nothing
        Exit Function

TrataErro:
        CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: CalcNroRegs", 0)
        CalcNroRegs = 0
        Resume TrataSaida
    End Function
	''' <summary>
	''' Changes only CodTipoRetorno. The filter always includes CodPessoa, whatever TotalSet says.
	''' Retorno is 0 on success, 2 on translation failure and 45 on a runtime error.
	''' </summary>
	Public Sub Edita()
		On Error GoTo TrataErro
		
		Dim sSQL As String
		
		sSQL = "UPDATE BRASIL_RISK_HISTORICO SET "
		sSQL = sSQL & "CodTipoRetorno = %" & CStr(mCodTipoRetorno)
		sSQL = sSQL & " WHERE CPFNumeroDigito = $[" & mCPFNumeroDigito & "]"
        sSQL = sSQL & " AND CodPessoa = %" & CStr(mCodPessoa)

		Dim oSQL As CRSql80.CRSql = CR77Lib.oSQL
		
		If oSQL.CR_Traduz(sSQL, False) Then
			mCnx.Execute(oSQL.CR_SQLGerado)
			mRetorno = 0
		Else
			CR77Lib.oErr.CR_ExibeErros(1019, oSQL.CR_MsgErro & vbNewLine & oSQL.CR_SQLGerado, 16, "Método: Edita", 0) 'COM_MensErroTraducao'#1019
			mRetorno = 2
		End If
		oSQL = Nothing
		
TrataSaida: 
		Exit Sub
		
TrataErro: 
		CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: Edita", 0)
		mRetorno = 45
		Resume TrataSaida
	End Sub
	
	Public Sub Exclui()
		On Error GoTo TrataErro
		
		Dim sSQL As String
		
		sSQL = "DELETE FROM BRASIL_RISK_HISTORICO"
		' Set before translation so that a failed translation, which does not assign Retorno
		' itself, still reports 2.
		mRetorno = 2
		sSQL = sSQL & " WHERE CPFNumeroDigito = $[" & mCPFNumeroDigito & "]"
		' In whole-CPF mode this deletes every history row of the CPF.
		If Not mTotalSet Then
            sSQL = sSQL & " AND CodPessoa = %" & CStr(mCodPessoa)
		End If
		
		Dim oSQL As CRSql80.CRSql = CR77Lib.oSQL
		
		If oSQL.CR_Traduz(sSQL, False) Then
			mCnx.Execute(oSQL.CR_SQLGerado)
			mRetorno = 0
		Else
			CR77Lib.oErr.CR_ExibeErros(1019, oSQL.CR_MsgErro & vbNewLine & oSQL.CR_SQLGerado, 16, "Método: Exclui", 0) 'COM_MensErroTraducao'#1019
		End If
		oSQL = Nothing
		
TrataSaida: 
		Exit Sub
		
TrataErro: 
		CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: Exclui", 0)
		mRetorno = 2
		Resume TrataSaida
	End Sub
	
	''' <summary>
	''' Inserts the fields as one new row. Column names and values must stay in the same order.
	''' DenTipoRetorno, Apto, NroMatrExterno, NomeExtenso and DataAdmissao are not stored here;
	''' MontaSet reads them from the joined tables.
	''' </summary>
	Public Sub Inclui()
		
        On Error GoTo TrataErro
        Dim SSQL As String

        SSQL = "INSERT INTO BRASIL_RISK_HISTORICO "

        SSQL = SSQL & "("
        SSQL = SSQL & "CPFNumeroDigito"
        SSQL = SSQL & ",CodPessoa"
        SSQL = SSQL & ",DataGeracao"
        SSQL = SSQL & ",CodEmpresa"
        SSQL = SSQL & ",NroFilial"
        SSQL = SSQL & ",CodEmpresaLotacao"
        SSQL = SSQL & ",CodLotacao"
        SSQL = SSQL & ",CodEmpresaCargo"
        SSQL = SSQL & ",CodCargo"
        SSQL = SSQL & ",Funcao"
        SSQL = SSQL & ",Perfil"
        SSQL = SSQL & ",CodTipoRetorno"
        SSQL = SSQL & ")"
        SSQL = SSQL & " VALUES "
        SSQL = SSQL & "("
        SSQL = SSQL & "$[" & mCPFNumeroDigito & "]"
        SSQL = SSQL & ",%" & CStr(mCodPessoa)
        ' The date is not wrapped in brackets, so DataGeracao must already be in the form the
        ' translator expects after @.
        SSQL = SSQL & ",@" & mDataGeracao
        SSQL = SSQL & ",$[" & mCodEmpresa & "]"
        SSQL = SSQL & ",%" & CStr(mNroFilial)
        SSQL = SSQL & ",$[" & mCodEmpresaLotacao & "]"
        SSQL = SSQL & ",$[" & mCodlotacao & "]"
        SSQL = SSQL & ",$[" & mCodEmpresaCargo & "]"
        SSQL = SSQL & ",$[" & mCodCargo & "]"
        SSQL = SSQL & ",$[" & mFuncao & "]"
        SSQL = SSQL & ",$[" & mPerfil & "]"
        SSQL = SSQL & ",%" & CStr(mCodTipoRetorno)
        SSQL = SSQL & ")"

        Dim oSQL As CRSql80.CRSql = CR77Lib.oSQL
		
		If oSQL.CR_Traduz(SSQL, False) Then
			mCnx.Execute(oSQL.CR_SQLGerado)
			mRetorno = 0
		Else
			CR77Lib.oErr.CR_ExibeErros(1019, oSQL.CR_MsgErro & vbNewLine & oSQL.CR_SQLGerado, 16, "Método: Inclui", 0) 'COM_MensErroTraducao'#1019
			mRetorno = 2
		End If
		oSQL = Nothing
		
TrataSaida: 
		Exit Sub
		
' Unlike the other methods, no error message is shown; only Retorno is set, to 15.
TrataErro: 
		mRetorno = 15
		Resume TrataSaida
	End Sub
	
	''' <summary>
	''' Advances the set opened by MontaSet. Retorno is 1 when no set exists or the end is reached,
	''' otherwise whatever MoveDados reports. Runtime errors are ignored.
	''' </summary>
	Public Sub LeProximo()
	On Error Resume Next
		
		If mRst Is Nothing Then
			mRetorno = 1
			Exit Sub
		End If
		
		mRst.MoveNext()
		If mRst.EOF Then
			mRetorno = 1
		Else
			MoveDados()
		End If
	End Sub
	
	''' <summary>
	''' Opens the joined result for the current filters and loads the first row. Retorno stays 2 on
	''' a missing connection (error 1002), an unset database class (1020) or a translation failure.
	''' </summary>
	Public Sub MontaSet()
	On Error GoTo TrataErro
		
		Dim sSQL As String
		
		mRetorno = 2
		If mCnx Is Nothing Then
			CR77Lib.oErr.CR_ExibeErros(1002, "", 16, "Método: MontaSet", 1)
			Exit Sub
		End If
		
		If mTipoBanco = - 1 Then
			CR77Lib.oErr.CR_ExibeErros(1020, "", 16, "Método: MontaSet", 1)
			Exit Sub
		End If
		
		' Any set left open by an earlier call is closed before it is replaced.
		If Not mRst Is Nothing AndAlso mRst.State = ADODB.ObjectStateEnum.adStateOpen Then mRst.Close()
		mRst = Nothing
		mRst = New ADODB.Recordset 
		sSQL = "SELECT BRASIL_RISK_HISTORICO.*, BRASIL_RISK_TIPO_RETORNO.DenTipoRetorno, BRASIL_RISK_TIPO_RETORNO.Apto, mteNroMatrExterno, mteNomeExtenso, pfuDtInicioContrato"
		sSQL = sSQL & " FROM "
        sSQL = sSQL & "("
        sSQL = sSQL & "("
		sSQL = sSQL & "("
        ' Because these are inner joins, a history row appears only if it has matching
        ' MATRICULA_EXTERNA, PESSOA_FUNC and BRASIL_RISK_TIPO_RETORNO rows.
        sSQL = sSQL & "BRASIL_RISK_HISTORICO INNER JOIN MATRICULA_EXTERNA ON BRASIL_RISK_HISTORICO.CodPessoa = MATRICULA_EXTERNA.mteCodPessoa"
        sSQL = sSQL & ") "
        sSQL = sSQL & "INNER JOIN PESSOA_FUNC ON MATRICULA_EXTERNA.mteCodPessoa = PESSOA_FUNC.pfuCodPessoa"
		sSQL = sSQL & ") "
		sSQL = sSQL & "INNER JOIN BRASIL_RISK_TIPO_RETORNO ON BRASIL_RISK_HISTORICO.CodTipoRetorno = BRASIL_RISK_TIPO_RETORNO.CodTipoRetorno"
		sSQL = sSQL & ") "
        sSQL = sSQL & " WHERE CPFNumeroDigito = $[" & mCPFNumeroDigito & "]"

        If Not mTotalSet Then
            sSQL = sSQL & " AND CodPessoa = %" & CStr(mCodPessoa)
        End If

        If mOrdemSet = 0 Then
            sSQL = sSQL & " ORDER BY pfuDtInicioContrato DESC"
        End If

        Dim oSQL As CRSql80.CRSql = CR77Lib.oSQL
		
		If oSQL.CR_Traduz(sSQL, False) Then
			mRst = mCnx.Execute(oSQL.CR_SQLGerado)
			' Retorno is set to 1 first so that an empty result reports 1. MoveDados lowers it to
			' 0 when a row is loaded.
			mRetorno = 1
			If Not mRst.EOF Then
				MoveDados()
			End If
		Else
			CR77Lib.oErr.CR_ExibeErros(1019, oSQL.CR_MsgErro & vbNewLine & oSQL.CR_SQLGerado, 16, "Método: MontaSet", 0) 'COM_MensErroTraducao'#1019
		End If
		oSQL = Nothing
TrataSaida: 
		Exit Sub
		
TrataErro: 
		CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: MontaSet", 0)
		Resume TrataSaida
	End Sub
	
	''' <summary>
	''' Copies the current row into the fields. It leaves Retorno at 1 when there is no set or the
	''' set is at EOF, and sets 0 once every field is read.
	''' </summary>
	Private Sub MoveDados()
	On Error GoTo TrataErro
		
		' seleciona todos os campos
		mRetorno = 1
		If mRst Is Nothing Then
			Exit Sub
		End If
		
		If mRst.EOF Then
			Exit Sub
        End If

        ' Prefixing "" turns a Null text into "". Prefixing 0 turns a Null number into "0" and a
        ' value of 37 into "037", which converts back to 37.
        mCPFNumeroDigito = "" & mRst.Fields("CPFNumeroDigito").Value
		mCodPessoa = CInt(0 & mRst.Fields("CodPessoa").Value)
		mDataGeracao = "" & mRst.Fields("DataGeracao").Value
		mCodEmpresa = "" & mRst.Fields("CodEmpresa").Value
		mNroFilial = CShort(0 & mRst.Fields("NroFilial").Value)
		mCodEmpresaLotacao = "" & mRst.Fields("CodEmpresaLotacao").Value
		mCodlotacao = "" & mRst.Fields("CodLotacao").Value
		mCodEmpresaCargo = "" & mRst.Fields("CodEmpresaCargo").Value
		mCodCargo = "" & mRst.Fields("CodCargo").Value
		mFuncao = "" & mRst.Fields("Funcao").Value
		mPerfil = "" & mRst.Fields("Perfil").Value
		mCodTipoRetorno = CShort(0 & mRst.Fields("CodTipoRetorno").Value)
		mDenTipoRetorno = "" & mRst.Fields("DenTipoRetorno").Value
		mApto = CShort(0 & mRst.Fields("Apto").Value)
		mNroMatrExterno = CInt(0 & mRst.Fields("mteNroMatrExterno").Value)
		mNomeExtenso = "" & mRst.Fields("mteNomeExtenso").Value
		mDataAdmissao = "" & mRst.Fields("pfuDtInicioContrato").Value
		mRetorno = 0
TrataSaida: 
		Exit Sub
		
TrataErro: 
		CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: MoveDados", 0)
		mRetorno = 2
		Resume TrataSaida
	End Sub
	
	
	Private Sub Class_Initialize_VB6()
	End Sub
	
	''' <summary>
	''' Errors are ignored so that the references are released even if closing the recordset fails.
	''' </summary>
	Private Sub Class_Terminate_VB6()
		On Error Resume Next
		If Not mRst Is Nothing AndAlso mRst.State = ADODB.ObjectStateEnum.adStateOpen Then mRst.Close()
		mRst = Nothing
		mCnx = Nothing
	End Sub
	
    Public Sub New()
        MyBase.New()
		mCnx = Nothing
		mRst = Nothing
		mTipoBanco = - 1
		mCPFNumeroDigito = ""
		mDataGeracao = ""
		mCodEmpresa = ""
		mCodEmpresaLotacao = ""
		mCodlotacao = ""
		mCodEmpresaCargo = ""
		mCodCargo = ""
		mFuncao = ""
		mPerfil = ""
		mDenTipoRetorno = ""
		mNomeExtenso = ""
		mDataAdmissao = ""
        Class_Initialize_VB6()
    End Sub

    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        Class_Terminate_VB6()
    End Sub
End Class
