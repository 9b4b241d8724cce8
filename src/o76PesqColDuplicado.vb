' Finds MATRICULA_EXTERNA rows whose person matches the given PIS, RG and CPF numbers, and adds
' the person type plus, when present, the termination date and exit reason. The caller sets BD and
' TipoBanco, then calls MontaSet. MontaSet builds the query, has CR77Lib.oSQL translate it, opens
' the recordset and loads the first row into the read-only properties through sMoveDados.
' LeProximo advances the same recordset and reloads the properties. Retorno reports 0 for a loaded
' row, 1 for no search values or no more rows, and 2 for an error.
Option Strict Off
Option Explicit On

Imports ADODB
Friend Class o76PesqColDuplicado
    Implements System.IDisposable

    Private mvarCn As ADODB.Connection
    Private mvarDset As ADODB.Recordset
    Private mvarRetorno As Short

    Private mvarTotalSet As Boolean
    Private mvarOrdemSet As Short
    Private mvarTipoBanco As Short

    'Pessoa
    Private mmteCodEmpresa As String
    Private mmteNroFilialChave As Short
    Private mmteCodAgrupMatr As String
    Private mmteCandidato As Short
    Private mmteNroMatrExterno As Integer
    Private mmteCodPessoa As Integer
    Private mmteNomeExtenso As String
    Private mmteNroFilial As Short
    Private mmteUltSituacao As String
    Private mpffDtRescisao As String
    Private mpesTipoPessoa As String
    Private mpffCodMotivoSaida As String
    Public Property CodEmpresa() As String
        Get
            CodEmpresa = mmteCodEmpresa
        End Get
        Set(ByVal Value As String)
            mmteCodEmpresa = Value
        End Set
    End Property
    Public ReadOnly Property NroFilialChave() As Short
        Get
            NroFilialChave = mmteNroFilialChave
        End Get
    End Property
    Public ReadOnly Property CodAgrupMatr() As String
        Get
            CodAgrupMatr = mmteCodAgrupMatr
        End Get
    End Property
    Public ReadOnly Property Candidato() As Short
        Get
            Candidato = mmteCandidato
        End Get
    End Property
    Public ReadOnly Property NroMatrExterno() As Integer
        Get
            NroMatrExterno = mmteNroMatrExterno
        End Get
    End Property
    Public ReadOnly Property CodPessoa() As Integer
        Get
            CodPessoa = mmteCodPessoa
        End Get
    End Property
    Public ReadOnly Property NomeExtenso() As String
        Get
            NomeExtenso = mmteNomeExtenso
        End Get
    End Property
    Public ReadOnly Property NroFilial() As Short
        Get
            NroFilial = mmteNroFilial
        End Get
    End Property
    Public ReadOnly Property UltSituacao() As String
        Get
            UltSituacao = mmteUltSituacao
        End Get
    End Property
    Public ReadOnly Property TipoPessoa() As String
        Get
            TipoPessoa = mpesTipoPessoa
        End Get
    End Property
    Public ReadOnly Property DtRescisao() As String
        Get
            DtRescisao = mpffDtRescisao
        End Get
    End Property
    Public ReadOnly Property CodMotivoSaida() As String
        Get
            CodMotivoSaida = mpffCodMotivoSaida
        End Get
    End Property
    Public Property BD() As ADODB.Connection
        Get
            BD = mvarCn
        End Get
        Set(ByVal Value As ADODB.Connection)
            mvarCn = Value
            ' Setting the connection also sets mvarTotalSet to True, so any TotalSet assignment
            ' must come after it to take effect.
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

    Public Sub MontaSet(ByVal pNroPIS As String, ByVal pNroRG As String, ByVal pNroCPF As String)

        On Error GoTo TrataErro
        Dim sSQL As String
        Dim oSql As CRSql80.CRSql
        sSQL = ""

        If mvarCn Is Nothing Then
            Call CR77Lib.oErr.CR_ExibeErros(1002, "", 16, "Método: MontaSet", 0)
            mvarRetorno = 2
            Exit Sub
        End If

        If mvarTipoBanco = -1 Then
            Call CR77Lib.oErr.CR_ExibeErros(1020, "", 16, "Método: MontaSet", 0)
            mvarRetorno = 2
            Exit Sub
        End If

        ' The previous result is dropped before the inputs are checked, so an early return leaves
        ' LeProximo with nothing to read, and it then reports 1.
        mvarDset = Nothing

        ' With no search value at all, the method returns 1 instead of listing every registration.
        If pNroPIS = "" And pNroRG = "" And pNroCPF = "" Then
            mvarRetorno = 1
            Exit Sub
        End If

        sSQL = "SELECT M.*, PES.pesTipoPessoa, PFF.pffDtRescisao, PFF.pffCodMotivoSaida "
        ' The inner joins keep only registrations whose person exists in both PESSOA_PESS and
        ' PESSOA_FISICA. The left join keeps a registration even without a PESSOA_FIS_FUNC row, in
        ' which case the two pff columns are null.
        sSQL = sSQL & " FROM (((MATRICULA_EXTERNA M INNER JOIN PESSOA_PESS PES"
        sSQL = sSQL & "        ON M.mteCodPessoa=PES.pesCodPessoa)"
        sSQL = sSQL & " INNER JOIN PESSOA_FISICA PFI"
        sSQL = sSQL & "        ON M.mteCodPessoa=PFI.pfiCodPessoa)"
        sSQL = sSQL & " LEFT JOIN PESSOA_FIS_FUNC PFF"
        sSQL = sSQL & "        ON M.mteCodPessoa=PFF.pffCodPessoa)"

        ' When all three numbers are given, a row matches if any one of them matches; when only
        ' some are given, every given number must match.
        If pNroPIS <> "" And pNroRG <> "" And pNroCPF <> "" Then
            sSQL = sSQL & " WHERE (PFI.pfiPISNumeroDigito = $[" & pNroPIS & "] OR PFI.pfiDINumero = $[" & pNroRG & "]"
            sSQL = sSQL & " OR PFI.pfiCPFNumeroDigito = $[" & pNroCPF & "])"
        Else
            ' Worked case: PIS 111, RG empty and CPF 222 produce WHERE PFI.pfiPISNumeroDigito =
            ' $[111] AND PFI.pfiCPFNumeroDigito = $[222]. The AND before a later condition is
            ' added only when an earlier number was given.
            If pNroPIS <> "" Or pNroRG <> "" Or pNroCPF <> "" Then
                sSQL = sSQL & " WHERE "
            End If
            If pNroPIS <> "" Then
                sSQL = sSQL & " PFI.pfiPISNumeroDigito = $[" & pNroPIS & "]"
            End If
            If pNroRG <> "" Then
                If pNroPIS <> "" Then
                    sSQL = sSQL & " AND "
                End If
                sSQL = sSQL & " PFI.pfiDINumero = $[" & pNroRG & "]"
            End If
            If pNroCPF <> "" Then
                If pNroPIS <> "" Or pNroRG <> "" Then
                    sSQL = sSQL & " AND "
                End If
                sSQL = sSQL & " PFI.pfiCPFNumeroDigito = $[" & pNroCPF & "]"
            End If
        End If

        ' Rows come highest mteCodPessoa first, so MontaSet loads the person with the largest code
        ' before the others.
        sSQL = sSQL & " ORDER BY M.mteCodPessoa DESC"

        oSql = CR77Lib.oSQL

        ' String values are placed inside $[ ], and CR_Traduz turns the text into the SQL held in
        ' CR_SQLGerado, which is what actually runs. A failed translation reports error 1019
        ' together with the generated text.
        If oSql.CR_Traduz(sSQL, False) Then
            mvarDset = mvarCn.Execute(oSql.CR_SQLGerado, , 0)
        Else
            Call CR77Lib.oErr.CR_ExibeErros(1019, oSql.CR_MsgErro & vbNewLine & oSql.CR_SQLGerado, 16, "Método: Colaboradores Duplicados", 1)
            mvarRetorno = 2
            Exit Sub
        End If

        oSql = Nothing

        ' An empty result gives 1; otherwise sMoveDados loads the first row and sets Retorno
        ' itself.
        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        Else
            Call sMoveDados()
        End If

        Exit Sub

TrataErro:

        Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: MontaSet", 0)
        mvarRetorno = 2

    End Sub
    ''' <summary>
    ''' Copies the current row into the fields behind the read-only properties, using an empty
    ''' string or 0 for null columns. NroFilialChave, CodAgrupMatr and NomeExtenso are not read here
    ''' and keep their constructor values.
    ''' </summary>
    Private Sub sMoveDados()

        On Error GoTo TrataErro

        If mvarDset Is Nothing Then
            mvarRetorno = 1
            Exit Sub
        End If

        ' Returns 1 at the end of data, so a missing row is reported the same way as the end of
        ' the list.
        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If

        '=================PESSOA

        If IsDBNull(mvarDset.Fields("mteCodPessoa").Value) Then
            mmteCodPessoa = CInt("")
        Else
            mmteCodPessoa = mvarDset.Fields("mteCodPessoa").Value
        End If

        If IsDBNull(mvarDset.Fields("mteCodEmpresa").Value) Then
            mmteCodEmpresa = ""
        Else
            mmteCodEmpresa = mvarDset.Fields("mteCodEmpresa").Value
        End If

        If IsDBNull(mvarDset.Fields("mteCandidato").Value) Then
            mmteCandidato = 0
        Else
            mmteCandidato = mvarDset.Fields("mteCandidato").Value
        End If

        If IsDBNull(mvarDset.Fields("mteNroMatrExterno").Value) Then
            mmteNroMatrExterno = 0
        Else
            mmteNroMatrExterno = mvarDset.Fields("mteNroMatrExterno").Value
        End If

        If IsDBNull(mvarDset.Fields("mteNroFilial").Value) Then
            mmteNroFilial = 0
        Else
            mmteNroFilial = mvarDset.Fields("mteNroFilial").Value
        End If

        If IsDBNull(mvarDset.Fields("mteUltSituacao").Value) Then
            mmteUltSituacao = ""
        Else
            mmteUltSituacao = mvarDset.Fields("mteUltSituacao").Value
        End If

        ' These two columns come from the left join and are null for a person with no
        ' PESSOA_FIS_FUNC row, which leaves both values empty.
        If IsDBNull(mvarDset.Fields("pffDtRescisao").Value) Then
            mpffDtRescisao = ""
        Else
            mpffDtRescisao = mvarDset.Fields("pffDtRescisao").Value
        End If

        If IsDBNull(mvarDset.Fields("pffCodMotivoSaida").Value) Then
            mpffCodMotivoSaida = ""
        Else
            mpffCodMotivoSaida = mvarDset.Fields("pffCodMotivoSaida").Value
        End If

        If IsDBNull(mvarDset.Fields("pesTipoPessoa").Value) Then
            mpesTipoPessoa = ""
        Else
            mpesTipoPessoa = mvarDset.Fields("pesTipoPessoa").Value
        End If

        mvarRetorno = 0

        Exit Sub

TrataErro:

        Call CR77Lib.oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Método: MoveDados", 0)
        mvarRetorno = 2

    End Sub
    Public Sub LeProximo()

        ' Errors raised here do not reach the caller, so after a failure Retorno may still hold
        ' its value from the previous call.
        On Error Resume Next

        ' Nothing means MontaSet never opened a recordset or returned early, and this is reported
        ' as the end of data.
        If mvarDset Is Nothing Then
            mvarRetorno = 1
            Exit Sub
        Else
            mvarDset.MoveNext()
            If mvarDset.EOF Then
                mvarRetorno = 1
            Else
                Call sMoveDados()
            End If
        End If

    End Sub
    Private Sub Class_Initialize_VB6()

    End Sub
    Private Sub Class_Terminate_VB6()

        On Error Resume Next

        ' The recordset is closed only when one exists; Resume Next covers one that is already
        ' closed.
        If Not mvarDset Is Nothing Then
            mvarDset.Close()
        End If

        mvarDset = Nothing

    End Sub

    Public Sub New()
        MyBase.New()
        mvarCn = Nothing

        mvarDset = Nothing
        ' -1 marks the database type as unset, and MontaSet fails with error 1020 until TipoBanco
        ' assigns another value.
        mvarTipoBanco = -1
        mmteCodEmpresa = ""
        mmteCodAgrupMatr = ""
        mmteNomeExtenso = ""
        mmteUltSituacao = ""
        mpffDtRescisao = ""
        mpesTipoPessoa = ""
        mpffCodMotivoSaida = ""
        Class_Initialize_VB6()
    End Sub
    Protected Overrides Sub Finalize()
        Class_Terminate_VB6()
        MyBase.Finalize()
    End Sub

    Public Overloads Sub Dispose() Implements System.IDisposable.Dispose
        Dispose(True)
        ' Clean-up runs now, so the finalizer is suppressed to keep it from running again.
        GC.SuppressFinalize(Me)
    End Sub

    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        Class_Terminate_VB6()
    End Sub
End Class
