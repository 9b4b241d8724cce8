' Reads, inserts, updates and deletes the CST_PESSOA_CPM rows of one person, keyed by CodPessoa,
' over an ADO connection handed in through BDConexao. The write methods build SQL text with $[ ]
' around string values and % before the numeric key, pass it to oSQL.CR_Traduz, and execute
' CR_SQLGerado only when that call returns True. MontaSet opens a recordset that also carries the
' denominations of the five coded columns, MoveDados copies the current row into the private
' fields, and LeProximo advances the cursor. BDConexao and BDClasse must be set before MontaSet,
' and the data methods report their outcome through Retorno, where 0 means success.
Option Strict Off
Option Explicit On

Friend Class o77CST_PESSOA_CPM
	'------------------------------------------------------------
	'FUNCIONALIDADES GERAIS
	'ATENDIMENTO A PROGRAMAS:
	'
	'1.)Cadastro de CADPESSOA
	'2.)Pesquisa de CADPESSOA
	'------------------------------------------------------------
	Implements System.IDisposable

	'Constante com o nome da classe
	Const ctObj As String = "o77CPM_PESSOA_CPM"
	'Variável de acesso ao banco de dados
	Private mCnx As ADODB.Connection
	''' <summary>
	''' Recordset from the last MontaSet; MoveDados and LeProximo read from it, and each MontaSet
	''' replaces it.
	''' </summary>
	Private mRst As ADODB.Recordset
	'Variável de retorno ao programa chamador
	Private mRetorno As Integer
	Private mTotalSet As Boolean
	Private mOrdemSet As Short
	'Guarda o banco de dados passado para o objeto
	Dim mTipoBanco As Short
	'*************************************************************************************
	'DECLARAÇÕES DAS PROPRIEDADES DA CLASSE
	'*************************************************************************************
	'-> CodPessoa
	Private mCodPessoa As Integer 'local copy
	'-> LocalTrab
	Private mLocalTrab As String 'local copy
	'-> Denominação do LocalTrab
	Private mLocalTrabDen As String 'local copy
	'-> Depto
	Private mDepto As String 'local copy
	'-> Denominação do Depto
	Private mDeptoDen As String 'local copy
	'-> Responsável pelo Depto
	Private mResponsavel As String 'local copy
	'-> ClassifDepto01
	Private mClassifDepto01 As String 'local copy
	'-> Denominação do ClassifDepto01
	Private mClassifDepto01Den As String 'local copy
	'-> ClassifDepto02
	Private mClassifDepto02 As String 'local copy
	'-> Denominação do ClassifDepto02
	Private mClassifDepto02Den As String 'local copy
	'-> ClassifCargo
	Private mClassifCargo As String 'local copy
	'-> Denominação do ClassifCargo
	Private mClassifCargoDen As String 'local copy
	'*************************************************************************************
	'DEFINIÇÕES DE PROPRIEDADES DA CLASSE
	'*************************************************************************************
	'-> CodPessoa
	Public Property CodPessoa() As Integer
		
		Get 
			CodPessoa = mCodPessoa
		End Get
		Set (Value As Integer)
			mCodPessoa = Value
		End Set
	End Property
	'-> LocalTrab
	Public Property LocalTrab() As String
		
		Get 
			LocalTrab = mLocalTrab
		End Get
		Set (Value As String)
			mLocalTrab = Value
		End Set
	End Property
	'-> LocalTrabDen
	Public Property LocalTrabDen() As String
		
		Get 
			LocalTrabDen = mLocalTrabDen
		End Get
		Set (Value As String)
			mLocalTrabDen = Value
		End Set
	End Property
	'-> Depto
	Public Property Depto() As String
		
		Get 
			Depto = mDepto
		End Get
		Set (Value As String)
			mDepto = Value
		End Set
	End Property
	'-> DeptoDen
	Public Property DeptoDen() As String
		
		Get 
			DeptoDen = mDeptoDen
		End Get
		Set (Value As String)
			mDeptoDen = Value
		End Set
	End Property
	'-> Responsavel
	Public Property Responsavel() As String
		
		Get 
			Responsavel = mResponsavel
		End Get
		Set (Value As String)
			mResponsavel = Value
		End Set
	End Property
	'-> ClassifDepto01
	Public Property ClassifDepto01() As String
		
		Get 
			ClassifDepto01 = mClassifDepto01
		End Get
		Set (Value As String)
			mClassifDepto01 = Value
		End Set
	End Property
	'-> ClassifDepto01Den
	Public Property ClassifDepto01Den() As String
		
		Get 
			ClassifDepto01Den = mClassifDepto01Den
		End Get
		Set (Value As String)
			mClassifDepto01Den = Value
		End Set
	End Property
	'-> ClassifDepto02
	Public Property ClassifDepto02() As String
		
		Get 
			ClassifDepto02 = mClassifDepto02
		End Get
		Set (Value As String)
			mClassifDepto02 = Value
		End Set
	End Property
	'-> ClassifDepto02Den
	Public Property ClassifDepto02Den() As String
		
		Get 
			ClassifDepto02Den = mClassifDepto02Den
		End Get
		Set (Value As String)
			mClassifDepto02Den = Value
		End Set
	End Property
	'-> ClassifCargo
	Public Property ClassifCargo() As String
		
		Get 
			ClassifCargo = mClassifCargo
		End Get
		Set (Value As String)
			mClassifCargo = Value
		End Set
	End Property
	'-> ClassifCargoDen
	Public Property ClassifCargoDen() As String
		
		Get 
			ClassifCargoDen = mClassifCargoDen
		End Get
		Set (Value As String)
			mClassifCargoDen = Value
		End Set
	End Property
	'*************************************************************************************
	'DECLARAÇÕES DE PROPRIEDADES DE USO INTERNO DE CLASSE
	'*************************************************************************************
	Public Property BDConexao() As ADODB.Connection
		
		Get 
			BDConexao = mCnx
		End Get
		Set (Value As ADODB.Connection)
			mCnx = New ADODB.ConnectionClass
			' The caller's connection replaces the instance created just above, so this object
			' shares the connection with its caller.
			mCnx = Value
		End Set
	End Property
	Public ReadOnly Property Retorno() As Short
		
		Get 
			Retorno = mRetorno
		End Get
	End Property
	Public WriteOnly Property TotalSet() As Boolean
		
		Set (Value As Boolean)
			mTotalSet = Value
		End Set
	End Property
	Public WriteOnly Property BDClasse() As Short
		
		Set (Value As Short)
			mTipoBanco = Value
		End Set
	End Property
	
	Public WriteOnly Property OrdemSet() As Short
		
		Set (Value As Short)
			mOrdemSet = Value
		End Set
	End Property


    ''' <summary>
    ''' Writes the five coded columns of the person in CodPessoa; the key and the denomination
    ''' fields are not written, and a key that matches no row updates nothing yet still returns 0.
    ''' </summary>
    Public Sub Edita()
        Dim SQL As String

        On Error GoTo TrataErro

        'INICIO LOCAL *******************************************************************
        'FIM LOCAL **********************************************************************

        SQL = "UPDATE CST_PESSOA_CPM SET "
        ' String values go inside $[ ] and the key after %, as text for CR_Traduz to turn into the
        ' final SQL; CodPessoa 12 and Depto "A1" give "Depto = $[A1]" and "CodPessoa = %12".
        SQL = SQL & "LocalTrab = $[" & mLocalTrab & "], "
        SQL = SQL & "Depto = $[" & mDepto & "], "
        SQL = SQL & "ClassifDepto01 = $[" & mClassifDepto01 & "], "
        SQL = SQL & "ClassifDepto02 = $[" & mClassifDepto02 & "], "
        SQL = SQL & "ClassifCargo = $[" & mClassifCargo & "]"
        SQL = SQL & " WHERE "
        SQL = SQL & "CodPessoa = %" & mCodPessoa

        With oSQL
            ' Only when CR_Traduz returns True is CR_SQLGerado executed, so a failed translation
            ' does not reach the database.
            If .CR_Traduz(SQL, False) Then
                mCnx.Execute(.CR_SQLGerado,  , ADODB.CommandTypeEnum.adCmdText + ADODB.ExecuteOptionEnum.adExecuteNoRecords)
            Else
                ' Error 1019 is shown with the translator's message and the generated text, and
                ' the method leaves with Retorno 2 without passing through Final.
                Call oErr.CR_ExibeErros(1019, .CR_MsgErro & vbNewLine & .CR_SQLGerado, vbCritical, "Método: Edita", 0)
                mRetorno = 2
                Exit Sub
            End If
        End With
        mRetorno = 0

Final:
        Exit Sub
' Any runtime error, including one raised by Execute, lands here; 45 lets the caller tell it apart
' from the translation failure above.
TrataErro:
        Call oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Método: Edita", 0)
        mRetorno = 45
        Resume Final

    End Sub

    ''' <summary>
    ''' Deletes the rows with the current CodPessoa; unlike Edita, both a translation failure and a
    ''' runtime error give Retorno 2.
    ''' </summary>
    Public Sub Exclui()
        Dim SQL As String

        On Error GoTo TrataErro

        'INICIO LOCAL *******************************************************************
        'FIM LOCAL **********************************************************************

        SQL = "DELETE FROM CST_PESSOA_CPM"
        SQL = SQL & " WHERE "
        SQL = SQL & "CodPessoa = %" & mCodPessoa

        With oSQL
            If .CR_Traduz(SQL, False) Then
                mCnx.Execute(.CR_SQLGerado,  , ADODB.CommandTypeEnum.adCmdText + ADODB.ExecuteOptionEnum.adExecuteNoRecords)
            Else
                Call oErr.CR_ExibeErros(1019, .CR_MsgErro & vbNewLine & .CR_SQLGerado, vbCritical, "Método: Exclui", 0)
                mRetorno = 2
                Exit Sub
            End If
        End With
        mRetorno = 0

Final:
        Exit Sub
TrataErro:
        Call oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Método: Exclui", 0)
        mRetorno = 2
        Resume Final

    End Sub

    ''' <summary>
    ''' Inserts a row from CodPessoa and the five coded columns; the denominations and Responsavel
    ''' come from the lookup tables joined in MontaSet and are not inserted.
    ''' </summary>
    Public Sub Inclui()
        Dim SQL As String

        On Error GoTo TrataErro

        'INICIO LOCAL *******************************************************************
        'FIM LOCAL **********************************************************************

        SQL = "INSERT INTO CST_PESSOA_CPM "

        SQL = SQL & "("
        SQL = SQL & "CodPessoa,"
        SQL = SQL & "LocalTrab,"
        SQL = SQL & "Depto,"
        SQL = SQL & "ClassifDepto01,"
        SQL = SQL & "ClassifDepto02,"
        SQL = SQL & "ClassifCargo"
        SQL = SQL & ")"

        SQL = SQL & " VALUES "

        SQL = SQL & "("
        ' Values follow the same order as the column list above, so a new column has to be added
        ' to both lists at the same position.
        SQL = SQL & "%" & mCodPessoa & ","
        SQL = SQL & "$[" & mLocalTrab & "],"
        SQL = SQL & "$[" & mDepto & "],"
        SQL = SQL & "$[" & mClassifDepto01 & "],"
        SQL = SQL & "$[" & mClassifDepto02 & "],"
        SQL = SQL & "$[" & mClassifCargo & "]"
        SQL = SQL & ")"

        With oSQL
            If .CR_Traduz(SQL, False) Then
                mCnx.Execute(.CR_SQLGerado,  , ADODB.CommandTypeEnum.adCmdText + ADODB.ExecuteOptionEnum.adExecuteNoRecords)
            Else
                Call oErr.CR_ExibeErros(1019, .CR_MsgErro & vbNewLine & .CR_SQLGerado, vbCritical, "Método: Inclui", 0)
                mRetorno = 2
                Exit Sub
            End If
        End With

        mRetorno = 0

Final:
        Exit Sub
TrataErro:
        ' A runtime error, for example a rejection by the database, returns 15 rather than the 2
        ' of a translation failure.
        Call oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Método: Inclui", 0)
        mRetorno = 15
        Resume Final

    End Sub


''' <summary>
''' Moves to the next row of the recordset opened by MontaSet and loads it, so a caller loops while
''' Retorno is 0; under On Error Resume Next an error in MoveNext does not stop the method.
''' </summary>
Public Sub LeProximo()

    On Error Resume Next

    ' Without a prior MontaSet there is no recordset, so 1 is returned as if the end had been
    ' reached.
    If mRst Is Nothing Then
        mRetorno = 1
    Else
        mRst.MoveNext()
        If mRst.EOF Then
            mRetorno = 1
        Else
            MoveDados()
        End If
    End If

End Sub

''' <summary>
''' Opens the recordset for the current CodPessoa and loads its first row; without a connection
''' error 1002 is shown, with the type still -1 error 1020, and both return 2.
''' </summary>
Public Sub MontaSet()
    Dim SQL As String
    On Error GoTo TrataErro

    'INICIO LOCAL *******************************************************************
    'CONSULTA PRINCIPAL PARA ESTE CADASTRO.
    'FIM LOCAL **********************************************************************
    SQL = ""
    If mCnx Is Nothing Then
        Call oErr.CR_ExibeErros(1002, "", vbCritical, "Método: MontaSet", 1)
        mRetorno = 2
        Exit Sub
    End If
    If mTipoBanco = -1 Then
        Call oErr.CR_ExibeErros(1020, "", vbCritical, "Método: MontaSet", 1)
        mRetorno = 2
        Exit Sub
    End If

    'INICIO LOCAL *******************************************************************
    If Not mRst Is Nothing Then
        ' A recordset left open by an earlier call is closed before it is replaced; the State test
        ' keeps Close off a recordset that is not open.
        If (mRst.State And ADODB.ObjectStateEnum.adStateOpen) <> 0 Then mRst.Close()
    End If
    mRst = Nothing
    mRst = New ADODB.Recordset

    ' Each coded column is LEFT JOINed to its own lookup table on cadCodDetAssunto, so the person
    ' row comes back even when a code has no match; the missing denomination then arrives as null
    ' and MoveDados turns it into "". Responsavel comes from the department table.
    SQL = "SELECT CST_PESSOA_CPM.*, "
    SQL = SQL & "CPMLTRAB.cadDenominacao AS LocalTrabDen,"
    SQL = SQL & "CPMDEPTO.cadDenominacao AS DeptoDen,"
    SQL = SQL & "CPMDEPTO.Responsavel,"
    SQL = SQL & "CPMCLDP1.cadDenominacao AS ClassifDepto01Den,"
    SQL = SQL & "CPMCLDP2.cadDenominacao AS ClassifDepto02Den,"
    SQL = SQL & "CPMCLCRG.cadDenominacao AS ClassifCargoDen"
    SQL = SQL & " FROM "
    ' The five opening parentheses pair with the closing one after each join, grouping the joins
    ' left to right; one more join needs one more pair.
    SQL = SQL & "("
    SQL = SQL & "("
    SQL = SQL & "("
    SQL = SQL & "("
    SQL = SQL & "("
    SQL = SQL & "CST_PESSOA_CPM LEFT JOIN CPMLTRAB ON CST_PESSOA_CPM.LocalTrab = CPMLTRAB.cadCodDetAssunto"
    SQL = SQL & ") "
    SQL = SQL & "LEFT JOIN CPMDEPTO ON CST_PESSOA_CPM.Depto = CPMDEPTO.cadCodDetAssunto"
    SQL = SQL & ") "
    SQL = SQL & "LEFT JOIN CPMCLDP1 ON CST_PESSOA_CPM.ClassifDepto01 = CPMCLDP1.cadCodDetAssunto"
    SQL = SQL & ") "
    SQL = SQL & "LEFT JOIN CPMCLDP2 ON CST_PESSOA_CPM.ClassifDepto02 = CPMCLDP2.cadCodDetAssunto"
    SQL = SQL & ") "
    SQL = SQL & "LEFT JOIN CPMCLCRG ON CST_PESSOA_CPM.ClassifCargo = CPMCLCRG.cadCodDetAssunto"
    SQL = SQL & ")"
    SQL = SQL & " WHERE "

    SQL = SQL & "CodPessoa = %" & mCodPessoa

    With oSQL
        If .CR_Traduz(SQL, False) Then
            mRst = mCnx.Execute(.CR_SQLGerado,  , ADODB.CommandTypeEnum.adCmdText)
        Else
            Call oErr.CR_ExibeErros(1019, .CR_MsgErro & vbNewLine & .CR_SQLGerado, vbCritical, "Método: MontaSet", 0)
            mRetorno = 2
            Exit Sub
        End If
    End With

    ' EOF right after opening means no row for this CodPessoa: Retorno is 1 and the properties
    ' keep their previous values.
    If mRst.EOF Then
        mRetorno = 1
    Else
        MoveDados()
    End If

Final:
    Exit Sub
TrataErro:

    Call oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Método: MontaSet", 0)
    mRetorno = 2
    Resume Final


End Sub


''' <summary>
''' Copies the current row into the fields behind the properties; text columns are joined to "" and
''' the key to 0, so a null field yields "" or 0, and a CodPessoa of 57 becomes the text "057" and
''' then the Integer 57 under Option Strict Off. With no recordset or the cursor past the end, the
''' fields stay as they are and 1 is returned.
''' </summary>
Private Sub MoveDados()

    On Error GoTo TrataErro

    'Se não há registro associado...
    If mRst Is Nothing Then
        mRetorno = 1
        Exit Sub
    ElseIf mRst.EOF Then
        mRetorno = 1
        Exit Sub
    End If

    'INICIO LOCAL *******************************************************************

    'INFORMAÇÕES DO REGISTRO DE PESSOA
    '[1.1]>Código da Pessoa
    mCodPessoa = 0 & mRst.Fields("CodPessoa").Value
    '[1.3]>Local de Trabalho
    mLocalTrab = "" & mRst.Fields("LocalTrab").Value
    '[1.4]>Denominação do Local de Trabalho
    mLocalTrabDen = "" & mRst.Fields("LocalTrabDen").Value
    '[1.5]>Departamento
    mDepto = "" & mRst.Fields("Depto").Value
    '[1.6]>Denominação do Departamento
    mDeptoDen = "" & mRst.Fields("DeptoDen").Value
    '[1.7]>Responsável pelo Departamento
    mResponsavel = "" & mRst.Fields("Responsavel").Value
    '[1.8]>ClassifDepto01
    mClassifDepto01 = "" & mRst.Fields("ClassifDepto01").Value
    '[1.9]>Denominação do  ClassifDepto01
    mClassifDepto01Den = "" & mRst.Fields("ClassifDepto01Den").Value
    '[1.10]>ClassifDepto02
    mClassifDepto02 = "" & mRst.Fields("ClassifDepto02").Value
    '[1.11]>Denominação do ClassifDepto02
    mClassifDepto02Den = "" & mRst.Fields("ClassifDepto02Den").Value
    '[1.12]>ClassifCargo
    mClassifCargo = "" & mRst.Fields("ClassifCargo").Value
    '[1.13]>Denominação do ClassifCargo
    mClassifCargoDen = "" & mRst.Fields("ClassifCargoDen").Value

    'FIM LOCAL **********************************************************************

    mRetorno = 0

Final:
    Exit Sub
TrataErro:
    ' A column missing from the recordset, or a value that cannot convert, stops the copy part
    ' way, leaving the earlier fields with the new row and the later ones with the old values.
    Call oErr.CR_ExibeErros(Err.Number, Err.Description, vbCritical, "Método: MoveDados", 0)
    mRetorno = 2
    Resume Final


End Sub

Private Sub Class_Initialize_VB6()
End Sub

''' <summary>
''' The recordset is closed and the references are dropped. The connection is not closed and
''' stays with the code that passed it to BDConexao.
''' </summary>
Private Sub Class_Terminate_VB6()
	
			' Errors are skipped so that a recordset that is Nothing or already closed does not
			' prevent the references from being dropped.
			On Error Resume Next
			mRst.Close()
			mRst = Nothing
			mCnx = Nothing
	        
	    '------------------------------------------------------------
	
End Sub

    'Evento Initialize de classe foi atualizado para New.
    Public Sub New()
        MyBase.New()
	'*********************************************************************
	mCnx = Nothing
	mRst = Nothing
	mTipoBanco = -1
	'-> CodPessoa
	'-> LocalTrab
	mLocalTrab = ""
	'-> LocalTrabDen
	mLocalTrabDen = ""
	'-> Depto
	mDepto = ""
	'-> DeptoDen
	mDeptoDen = ""
	'-> Responsavel
	mResponsavel = ""
	'-> ClassifDepto01
	mClassifDepto01 = ""
	'-> ClassifDepto01Den
	mClassifDepto01Den = ""
	'-> ClassifDepto02
	mClassifDepto02 = ""
	'-> ClassifDepto02Den
	mClassifDepto02Den = ""
	'-> ClassifCargo
	mClassifCargo = ""
	'-> ClassifCargoDen
	mClassifCargoDen = ""
        Class_Initialize_VB6()
    End Sub
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        ' SuppressFinalize tells the runtime it need not finalize this object after the cleanup
        ' has run.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    'Terminate substituído por Dispose.
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        ' The disposing flag is not read; on a second call mRst is already Nothing and the error
        ' from its Close is skipped by On Error Resume Next.
        Class_Terminate_VB6()
    End Sub
End Class
