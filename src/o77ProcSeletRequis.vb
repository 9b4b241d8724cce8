''' <summary>
''' Reads and writes rows of RES_PROC_SELETIVO_REQUIS, each of which links a selection-process code
''' to a requisition number, and updates the matching row of CES_QL_REQUISICAO_PESSOAL when a link
''' is saved or removed. Statements are built in a placeholder form, with $[...] around text values
''' and % before numbers, and passed through oSQL.CR_Traduz; only the translated CR_SQLGerado text
''' is run on the connection set through BDConexao. Callers set BDConexao and BDClasse first.
''' MontaSet loads the first matching row into the properties and LeProximo moves on from it, while
''' Salva needs an earlier BuscaChave to choose between insert and update. MontaSet, LeProximo,
''' Salva and Exclui put their outcome in Retorno: 0 for success, 1 for no row, 2 for an error
''' already shown through oErr.
''' </summary>
Friend Class o77ProcSeletRequis
   Implements IDisposable

   Private Const ctObj = "o77ProcSeletRequis"
   ''' <summary>
   ''' Set by BuscaChave to whether the process code and requisition number pair was found. Salva
   ''' reads it to choose between INSERT and UPDATE.
   ''' </summary>
   Private mChaveExiste As Boolean = False
   ''' <summary>
   ''' True only after BuscaChave ran its query without error. Each BuscaChave call first resets it,
   ''' and Salva refuses to run while it is False.
   ''' </summary>
   Private mBuscaChave As Boolean = False

   Private mCnx As ADODB.Connection = Nothing
   ''' <summary>
   ''' Recordset opened by MontaSet. LeProximo moves its cursor, and sMoveDados copies the current
   ''' row into the fields below.
   ''' </summary>
   Private mDset As ADODB.Recordset = Nothing
   ''' <summary>
   ''' 0 means success, 1 means no row, 2 means an error that has already been shown to the user.
   ''' </summary>
   Private mRetorno As Short
   Private mTotalSet As Boolean
   Private mOrdemSet As Short

   ''' <summary>
   ''' -1 means no database type has been set. MontaSet, BuscaChave and CalcNroRegs stop with
   ''' message 1020 until BDClasse supplies another value.
   ''' </summary>
   Private mTipoBanco As Short = -1

   ''' <summary>
   ''' These mirror the psr columns. sMoveDados fills them from a row, and every statement built
   ''' here uses them as parameters.
   ''' </summary>
   Private mpsrCodEmpresa As String = ""
   Private mpsrCodProcSeletivo As String = ""
   Private mpsrNroRequisicao As Integer

   '--> Propriedades
   '
   '    Dependentes
   '

   Public Property CodEmpresa() As String
      Get
         Return mpsrCodEmpresa
      End Get
      Set(ByVal vNewValue As String)
         mpsrCodEmpresa = vNewValue
      End Set
   End Property
   Public Property CodProcSeletivo() As String
      Get
         Return mpsrCodProcSeletivo
      End Get
      Set(ByVal vNewValue As String)
         mpsrCodProcSeletivo = vNewValue
      End Set
   End Property
   Public Property NroRequisicao() As Integer
      Get
         Return mpsrNroRequisicao
      End Get
      Set(ByVal vNewValue As Integer)
         mpsrNroRequisicao = vNewValue
      End Set
   End Property

   '
   '    Independentes
   '

   Public Property BDConexao() As ADODB.Connection
      Set(ByVal qConx As ADODB.Connection)
         ' The given connection is kept as it is. No code here opens or closes it, and
         ' Class_Terminate_VB6 only drops the reference.
         mCnx = New ADODB.Connection : mCnx = qConx
         mTotalSet = True
      End Set
      Get
         Return mCnx
      End Get
   End Property
   Public ReadOnly Property Retorno() As Short
      Get
         Return mRetorno
      End Get
   End Property

   '--> Propriedades apenas de gravação
   '
   Public WriteOnly Property TotalSet() As Boolean
      Set(ByVal vNewValue As Boolean)
         mTotalSet = vNewValue
      End Set
   End Property
   Public WriteOnly Property BDClasse() As Short
      Set(ByVal vNewValue As Short)
         mTipoBanco = vNewValue
      End Set
   End Property
   Public WriteOnly Property OrdemSet() As Short
      Set(ByVal vNewValue As Short)
         mOrdemSet = vNewValue
      End Set
   End Property

   '-----------------------------------------------------
   '--> Métodos públicos                              <--
   '-----------------------------------------------------
   Public Sub MontaSet()
      ' Loads every link row for the current process code and copies the first one into the
      ' properties.
      On Error GoTo TrataErro
      Dim nsql As String = ""

      If mCnx Is Nothing Then
         Call oErr.CR_ExibeErros(CR_MsgID.CRErr_ConexaoNaoAberta, , 16, "Método: MontaSet", 1)
         mRetorno = 2
         Exit Sub
      End If

      If mTipoBanco = -1 Then
         Call oErr.CR_ExibeErros(1020, , 16, "Método: MontaSet", 1)
         mRetorno = 2
         Exit Sub
      End If

      ' A fresh recordset on each call drops any cursor left by an earlier MontaSet.
      mDset = Nothing : mDset = New ADODB.Recordset

      ' Comando SQL
      nsql = "SELECT * FROM RES_PROC_SELETIVO_REQUIS"
      nsql = nsql & " WHERE "
      ' Filters by process code only. If process "P1" is linked to requisitions 10 and 11, both
      ' rows come back: the first is loaded here and LeProximo reaches the other.
      nsql = nsql & " psrCodProcSeletivo =$[" & mpsrCodProcSeletivo & "]"

      With oSQL
         If .CR_Traduz(nsql) = True Then
            mDset = mCnx.Execute(.CR_SQLGerado, , 0)
         Else
            Call oErr.CR_ExibeErros(CR_MsgID.CRErr_ErroSQLTraduz, .CR_MsgErro & vbNewLine & .CR_SQLGerado, 16, "Método: MontaSet", 0)
            mRetorno = 2
            Exit Sub
         End If
      End With

      ' No matching row sets Retorno 1 and leaves the properties as they were.
      If mDset.EOF Then
         mRetorno = 1
         Exit Sub
      End If

      '--> Move dados para propriedades
      sMoveDados()

      Exit Sub

TrataErro:
      Call oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: MontaSet", 0)
      mRetorno = 2
      Exit Sub
   End Sub
   ''' <summary>
   ''' Checks whether the full key (process code plus requisition number) exists. It returns the
   ''' answer and also stores it for Salva.
   ''' </summary>
   Public Function BuscaChave() As Boolean
      On Error GoTo TrataErro
      Dim nsql As String = ""

      ' Clearing the flag first means a call that fails partway keeps Salva blocked.
      mBuscaChave = False
      BuscaChave = False

      If mCnx Is Nothing Then
         Call oErr.CR_ExibeErros(CR_MsgID.CRErr_ConexaoNaoAberta, , 16, "Método: BuscaChave", 1)
         Exit Function
      End If

      If mTipoBanco = -1 Then
         Call oErr.CR_ExibeErros(1020, , 16, "Método: BuscaChave", 1)
         Exit Function
      End If

      ' Comando SQL
      nsql = "SELECT * FROM RES_PROC_SELETIVO_REQUIS"
      nsql = nsql & " WHERE "
      nsql = nsql & " psrCodProcSeletivo =$[" & mpsrCodProcSeletivo & "]"
      ' The % prefix marks a numeric value, so requisition 42 becomes "%42" before translation.
      nsql = nsql & " AND psrNroRequisicao =%" & mpsrNroRequisicao

      Dim lDset As ADODB.Recordset

      With oSQL
         If .CR_Traduz(nsql) = True Then
            lDset = mCnx.Execute(.CR_SQLGerado, , 0)
         Else
            Call oErr.CR_ExibeErros(CR_MsgID.CRErr_ErroSQLTraduz, .CR_MsgErro & vbNewLine & .CR_SQLGerado, 16, "Método: BuscaChave", 0)
            ' A translation failure goes straight to cleanup, leaving mBuscaChave False.
            GoTo FimBuscaChave
         End If
      End With

      With lDset
         If .EOF Then
            mChaveExiste = False
            BuscaChave = False
         Else
            mChaveExiste = True
            BuscaChave = True
         End If
      End With
      mBuscaChave = True

FimBuscaChave:
      ' Closes the local recordset only if it was actually opened, because State 0 means closed.
      If lDset IsNot Nothing AndAlso lDset.State <> 0 Then lDset.Close()
      lDset = Nothing
      Exit Function

TrataErro:
      Call oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: BuscaChave", 0)
      mBuscaChave = False
      BuscaChave = False
      Resume FimBuscaChave
   End Function
   ''' <summary>
   ''' pModo 1 asks for an insert, and any other value asks for an update of an existing link.
   ''' </summary>
   Public Sub Salva(ByVal pModo As Short)
      On Error GoTo TrataErro
      Dim nsql As String = ""
      Dim nExiste As Short

      If mBuscaChave = False Then
         Call oErr.CR_ExibeErros(CR_MsgID.CRErr_MetodoBuscaChave, , 16, "Método: Salva", 1)
         mRetorno = 2
         Exit Sub
      End If

      ' Key absent with pModo 1 inserts, and key absent with any other pModo fails with message
      ' 45. Key present with pModo 1 fails as a duplicate, and key present with any other pModo
      ' updates.
      If mChaveExiste = False Then
         If pModo <> 1 Then
            Call oErr.CR_ExibeErros(45, , 16, "Método: Salva", 0)
            mRetorno = 2
            Exit Sub
         End If
         nExiste = 1
      Else
         If pModo = 1 Then
            Call oErr.CR_ExibeErros(CR_MsgID.CRErr_RegExisteGrava, , 16, "Método: Salva", 0)
            mRetorno = 2
            Exit Sub
         End If
         nExiste = 0
      End If

' Retry target for the error handler, so both statements are rebuilt and run again.
MontaComando:
      If nExiste = 1 Then
         ' Comando SQL
         nsql = "INSERT INTO RES_PROC_SELETIVO_REQUIS("
         nsql = nsql & "psrCodEmpresa,"
         nsql = nsql & "psrCodProcSeletivo,"
         nsql = nsql & "psrNroRequisicao)"
         nsql = nsql & " VALUES ("
         nsql = nsql & "$[" & mpsrCodEmpresa & "],"
         nsql = nsql & "$[" & mpsrCodProcSeletivo & "],"
         nsql = nsql & "%" & mpsrNroRequisicao & ")"
      Else
         ' Comando SQL
         nsql = "UPDATE RES_PROC_SELETIVO_REQUIS SET "
         ' The update finds the row by process code and requisition number and rewrites the
         ' company code.
         nsql = nsql & "psrCodEmpresa =$[" & mpsrCodEmpresa & "],"
         nsql = nsql & "psrNroRequisicao = %" & mpsrNroRequisicao
         nsql = nsql & " WHERE "
         nsql = nsql & " psrCodProcSeletivo =$[" & mpsrCodProcSeletivo & "]"
         nsql = nsql & " AND psrNroRequisicao =%" & mpsrNroRequisicao
      End If

      With oSQL
         If .CR_Traduz(nsql) = True Then
            mCnx.Execute(.CR_SQLGerado, , -1)
         Else
            Call oErr.CR_ExibeErros(CR_MsgID.CRErr_ErroSQLTraduz, .CR_MsgErro & vbNewLine & .CR_SQLGerado, 16, "Método: Salva", 0)
            mRetorno = 2
            Exit Sub
         End If
      End With

      ' Comando SQL
      nsql = "UPDATE CES_QL_REQUISICAO_PESSOAL SET "
      nsql = nsql & "CodEmpProcSeletivo =$[" & mpsrCodEmpresa & "],"
      nsql = nsql & "CodProcSeletivo =$[" & mpsrCodProcSeletivo & "],"
      nsql = nsql & "Situacao = %2"
      nsql = nsql & " WHERE CodEmpresa =$[" & mpsrCodEmpresa & "]"
      nsql = nsql & " AND NroRequisicao = %" & mpsrNroRequisicao
      With oSQL
         If .CR_Traduz(nsql) = True Then
            mCnx.Execute(.CR_SQLGerado, , -1)
         Else
            Call oErr.CR_ExibeErros(CR_MsgID.CRErr_ErroSQLTraduz, .CR_MsgErro & vbNewLine & .CR_SQLGerado, 16, "Método: Salva", 0)
            mRetorno = 2
            Exit Sub
         End If
      End With

      mRetorno = 0

FimSalva:
      Exit Sub

TrataErro:
      ' If the user answers Retry, execution resumes at MontaComando. Any other answer ends with
      ' Retorno 2.
      If oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: Salva", 0) = vbRetry Then
         Resume MontaComando
      End If
      mRetorno = 2
      Resume FimSalva
   End Sub
   ''' <summary>
   ''' Checks the database type and translates a count statement. The error path returns 0.
   ''' </summary>
   Public Function CalcNroRegs() As Integer
      On Error GoTo TrataErro
      Dim nsql As String = ""

      If mTipoBanco = -1 Then
         Call oErr.CR_ExibeErros(1020, , 16, "Método: CalcNroRegs", 1)
         Exit Function
      End If

      nsql = "SELECT COUNT(*) AS C "

      With oSQL
         If .CR_Traduz(nsql) = False Then
            Call oErr.CR_ExibeErros(CR_MsgID.CRErr_ErroSQLTraduz, .CR_MsgErro & vbNewLine & .CR_SQLGerado, 16, "Método: CalcNroRegs", 0)
            Exit Function
         End If
      End With

FimCalcNroRegs:
      Exit Function

TrataErro:
      Call oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: CalcNroRegs", 0)
      CalcNroRegs = 0
      Resume FimCalcNroRegs
   End Function

   '-----------------------------------------------------
   '--> Métodos privados                              <--
   '-----------------------------------------------------
   Private Sub sMoveDados()
      On Error GoTo TrataErro

      '--> Stado
      mRetorno = 1

      '--> Testa se há registros
      If mDset Is Nothing Then Exit Sub

      With mDset
         If .EOF Then Exit Sub

         '--> Move dados
         If IsDBNull(.Fields("psrCodEmpresa").Value) Then
            mpsrCodEmpresa = ""
         Else
            mpsrCodEmpresa = CStr(.Fields("psrCodEmpresa").Value)
         End If

         If IsDBNull(.Fields("psrCodProcSeletivo").Value) Then
            mpsrCodProcSeletivo = ""
         Else
            mpsrCodProcSeletivo = CStr(.Fields("psrCodProcSeletivo").Value)
         End If

         If IsDBNull(.Fields("psrNroRequisicao").Value) Then
            mpsrNroRequisicao = 0
         Else
            mpsrNroRequisicao = CInt(.Fields("psrNroRequisicao").Value)
         End If

      End With

      mRetorno = 0
      Exit Sub

TrataErro:
      Call oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: MoveDados", 0)
      mRetorno = 2
      Exit Sub
   End Sub
   ''' <summary>
   ''' Removes the link for the current process code and requisition number, then sets the
   ''' requisition back to no process and Situacao 1. Unlike Salva, it does not need an earlier
   ''' BuscaChave.
   ''' </summary>
   Public Sub Exclui()
      On Error GoTo TrataErro
      Dim nsql As String

      ' Comando SQL
      nsql = "DELETE FROM RES_PROC_SELETIVO_REQUIS"
      nsql = nsql & " WHERE "
      nsql = nsql & " psrCodProcSeletivo =$[" & mpsrCodProcSeletivo & "]"
      nsql = nsql & " AND psrNroRequisicao =%" & mpsrNroRequisicao
      With oSQL
         If .CR_Traduz(nsql) = True Then
            mCnx.Execute(.CR_SQLGerado, , -1)
         Else
            Call oErr.CR_ExibeErros(CR_MsgID.CRErr_ErroSQLTraduz, .CR_MsgErro & vbNewLine & .CR_SQLGerado, 16, "Método: Exclui", 0)
            mRetorno = 2
            Exit Sub
         End If
      End With

      ' Comando SQL
      nsql = "UPDATE CES_QL_REQUISICAO_PESSOAL SET "
      nsql = nsql & "CodProcSeletivo =NULL,"
      nsql = nsql & "Situacao = %1"
      nsql = nsql & " WHERE CodEmpresa =$[" & mpsrCodEmpresa & "]"
      nsql = nsql & " AND NroRequisicao = %" & mpsrNroRequisicao
      With oSQL
         If .CR_Traduz(nsql) = True Then
            mCnx.Execute(.CR_SQLGerado, , -1)
         Else
            Call oErr.CR_ExibeErros(CR_MsgID.CRErr_ErroSQLTraduz, .CR_MsgErro & vbNewLine & .CR_SQLGerado, 16, "Método: Exclui", 0)
            mRetorno = 2
            Exit Sub
         End If
      End With

      mRetorno = 0
      Exit Sub

TrataErro:
      Call oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: Exclui", 0)
      mRetorno = 2
   End Sub
   Public Sub LeProximo()

      ' Errors here are not reported. Only sMoveDados, with its own handler, shows messages and
      ' sets Retorno 2.
      On Error Resume Next

      '--> Testa se há registros
      If mDset Is Nothing Then
         mRetorno = 1
         Exit Sub
      End If

      With mDset
         ' Moves forward from the row MontaSet or an earlier LeProximo loaded. Reaching EOF sets
         ' Retorno 1 and keeps the last row's values.
         .MoveNext()

         If .EOF Then
            mRetorno = 1
            Exit Sub
         End If

         '--> Move dados para propriedades
         sMoveDados()
      End With

   End Sub

   '-----------------------------------------------------
   '--> Construtores                                  <--
   '-----------------------------------------------------
   Private Sub Class_Initialize_VB6()
   End Sub
   ''' <summary>
   ''' Only drops the references. The connection itself is left to whoever supplied it.
   ''' </summary>
   Private Sub Class_Terminate_VB6()
      '--> Para tratar erro de já liberado da memória
      On Error Resume Next

      ' Apaga as referências ao Dataset e Connection
      mDset = Nothing
      mCnx = Nothing
   End Sub
   Public Sub New()
      MyBase.New()
      Class_Initialize_VB6()
   End Sub
   ''' <summary>
   ''' Dispose passes to Dispose(True) and then to Class_Terminate_VB6. SuppressFinalize stops the
   ''' finalizer from running that cleanup again.
   ''' </summary>
   Public Overloads Sub Dispose() Implements IDisposable.Dispose
      ' Não coloque o código de limpeza em Sub Finalize (), pois isso seria executado várias vezes.
      Dispose(True)
      GC.SuppressFinalize(Me)
   End Sub
   Protected Overloads Overridable Sub Dispose(ByVal disposing As Boolean)
      Class_Terminate_VB6()
   End Sub

End Class
