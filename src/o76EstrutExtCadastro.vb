Option Strict Off
Option Explicit On

Imports VBLibrary

''' <summary>
''' The register's extension fields (user fields): their definitions in ESTRUT_CAMPO_USUARIO (number,
''' name, size, type 1 text / 2 number / 3 date, decimals, enumerated flag, note), the person types
''' they apply to (CAMPO_USUARIO_TIPOPESSOA), their enumerated values (ESTRUT_CAMPO_USUARIO_ENUM) and
''' each person's value in CAMPO_USUARIO. A value row holds only the column of the field's type:
''' type 1 cusString, type 3 cusData, otherwise cusValorInt when the field has no decimals and
''' cusValorDbl when it has. Retorno: 0 loaded/saved, 1 none or end of set, 2 error.
''' </summary>
Friend Class o76EstrutExtCadastro
    Implements IDisposable

    ''' <summary>
    ''' Connection supplied by the caller through BD; every lookup and write here goes through
    ''' fConexao with it.
    ''' </summary>
    Private mvarCn As ADODB.Connection
    ''' <summary>
    ''' Set of field definitions opened by BuscaEstrTpPessoa or BuscaEstrut and walked by LeProximo;
    ''' it is kept apart from mvarDsetEnum, so enumerated values can be read while the fields are
    ''' being walked.
    ''' </summary>
    Private mvarDset As ADODB.Recordset
    ''' <summary>
    ''' Set of enumerated values of one field, walked by ENUMLeProximo; ENUMBuscaValores replaces it
    ''' and Dispose closes it.
    ''' </summary>
    Private mvarDsetEnum As ADODB.Recordset
    ''' <summary>
    ''' One status for both walks: a call on the enumerated set overwrites what the field walk left,
    ''' so Retorno has to be read right after each call.
    ''' </summary>
    Private mvarRetorno As Short
    Private mvarTotalSet As Boolean
    Private mvarTipoBanco As Short = -1

    ''' <summary>
    ''' Field number: the filter of BuscaEstrTpPessoa when TotalSet is False, and overwritten from
    ''' each row by sMoveDados.
    ''' </summary>
    Private mecuUsuNroSeql As Short
    Private mecuUsuNomeCampo As String = ""
    Private mecuUsuTamanhoCampo As Short
    ''' <summary>
    ''' Type and decimals choose the value column that SalvaValorCmpUsr writes; they come from
    ''' sMoveDados or from the caller through UsuTipoCampo and UsuDecimais, and should describe
    ''' field pNroSeql before a save.
    ''' </summary>
    Private mecuUsuTipoCampo As Short
    Private mecuUsuDecimais As Short
    Private mecuUsuEnumerado As Short
    Private mecuUsuObservacao As String = ""

    ''' <summary>
    ''' The person's value, one property per column; BuscaValorCmpUsr fills all four from one row,
    ''' while SalvaValorCmpUsr writes only the one matching the field type.
    ''' </summary>
    Private mcusString As String = ""
    ''' <summary>
    ''' The date is held as text: fDataTexto turns the column into text on read, and fDataParam
    ''' turns the text back into a parameter on save.
    ''' </summary>
    Private mcusData As String = ""
    Private mcusValorInt As Integer
    Private mcusValorDbl As Double

    ''' <summary>
    ''' Set by the caller before ENUMBuscaValores; only the value 2 changes how the values are
    ''' sorted.
    ''' </summary>
    Private mvarEnumTipoCampo As Short
    Private mvarEnumValor As String = ""

    Public Property UsuNroSeql() As Short
        Get
            UsuNroSeql = mecuUsuNroSeql
        End Get
        Set(ByVal pValue As Short)
            mecuUsuNroSeql = pValue
        End Set
    End Property

    Public ReadOnly Property UsuNomeCampo() As String
        Get
            UsuNomeCampo = mecuUsuNomeCampo
        End Get
    End Property

    Public ReadOnly Property UsuTamanhoCampo() As Short
        Get
            UsuTamanhoCampo = mecuUsuTamanhoCampo
        End Get
    End Property

    Public Property UsuTipoCampo() As Short
        Get
            UsuTipoCampo = mecuUsuTipoCampo
        End Get
        Set(ByVal pValue As Short)
            mecuUsuTipoCampo = pValue
        End Set
    End Property

    Public Property UsuDecimais() As Short
        Get
            UsuDecimais = mecuUsuDecimais
        End Get
        Set(ByVal pValue As Short)
            mecuUsuDecimais = pValue
        End Set
    End Property

    Public ReadOnly Property UsuEnumerado() As Short
        Get
            UsuEnumerado = mecuUsuEnumerado
        End Get
    End Property

    Public ReadOnly Property UsuObservacao() As String
        Get
            UsuObservacao = mecuUsuObservacao
        End Get
    End Property

    Public Property VcuString() As String
        Get
            VcuString = mcusString
        End Get
        Set(ByVal pValue As String)
            mcusString = pValue
        End Set
    End Property

    Public Property VcuData() As String
        Get
            VcuData = mcusData
        End Get
        Set(ByVal pValue As String)
            mcusData = pValue
        End Set
    End Property

    Public Property VcuValorInt() As Integer
        Get
            VcuValorInt = mcusValorInt
        End Get
        Set(ByVal pValue As Integer)
            mcusValorInt = pValue
        End Set
    End Property

    Public Property VcuValorDbl() As Double
        Get
            VcuValorDbl = mcusValorDbl
        End Get
        Set(ByVal pValue As Double)
            mcusValorDbl = pValue
        End Set
    End Property

    Public Property BD() As ADODB.Connection
        Get
            BD = mvarCn
        End Get
        Set(ByVal pValue As ADODB.Connection)
            mvarCn = pValue
        End Set
    End Property

    Public WriteOnly Property TipoBanco() As Short
        Set(ByVal pValue As Short)
            mvarTipoBanco = pValue
        End Set
    End Property

    ''' <summary>True: BuscaEstrTpPessoa lists every field of the person type; False: only UsuNroSeql.</summary>
    Public WriteOnly Property TotalSet() As Boolean
        Set(ByVal pValue As Boolean)
            mvarTotalSet = pValue
        End Set
    End Property

    Public ReadOnly Property Retorno() As Short
        Get
            Retorno = mvarRetorno
        End Get
    End Property

    Public WriteOnly Property ENUMTipoCampo() As Short
        Set(ByVal pValue As Short)
            mvarEnumTipoCampo = pValue
        End Set
    End Property

    Public ReadOnly Property ENUMValor() As String
        Get
            ENUMValor = mvarEnumValor
        End Get
    End Property

    ''' <summary>
    ''' Opens the fields that apply to pTpPessoa, by number or, with pOrdemAlfa, by name, and loads the
    ''' first. With TotalSet False only the field UsuNroSeql is read.
    ''' </summary>
    Public Sub BuscaEstrTpPessoa(ByVal pTpPessoa As String, ByVal pOrdemAlfa As Boolean)
        Dim xSQL As String
        On Error GoTo TrataErro
        ' Any earlier field set is closed, so LeProximo walks only this result.
        sFechaSet()
        ' Definitions are joined to person types on the field number; a field appears once for
        ' each link row that matches pTpPessoa.
        xSQL = "SELECT ESTRUT_CAMPO_USUARIO.* FROM ESTRUT_CAMPO_USUARIO, CAMPO_USUARIO_TIPOPESSOA"
        xSQL = xSQL & " WHERE ecuUsuNroSeql = cmpUsuNroSeql AND cmpUsuTipoPessoa = ?"
        If mvarTotalSet Then
            ' pOrdemAlfa sorts by name, otherwise by number; IIf evaluates both strings, which is
            ' harmless here because they are constants.
            xSQL = xSQL & IIf(pOrdemAlfa, " ORDER BY ecuUsuNomeCampo", " ORDER BY ecuUsuNroSeql")
            mvarDset = fAbreParam(fConexao(mvarCn), xSQL, pTpPessoa)
        Else
            ' Parameters bind by position: the person type first, then the field number for the
            ' condition appended last.
            mvarDset = fAbreParam(fConexao(mvarCn), xSQL & " AND ecuUsuNroSeql = ?", pTpPessoa, mecuUsuNroSeql)
        End If
        ' On an empty result sPrimeiro sets Retorno 1 and leaves the previous field values;
        ' otherwise it loads the first row.
        sPrimeiro()
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "o76EstrutExtCadastro: BuscaEstrTpPessoa")
        mvarRetorno = 2
    End Sub

    ''' <summary>Loads the definition of field pNroSeql, whatever the person type.</summary>
    Public Sub BuscaEstrut(ByRef pNroSeql As Short)
        On Error GoTo TrataErro
        sFechaSet()
        ' Reads the definition table alone, ignoring TotalSet, so a field is found even when no
        ' person type is linked to it.
        mvarDset = fAbreParam(fConexao(mvarCn), "SELECT * FROM ESTRUT_CAMPO_USUARIO WHERE ecuUsuNroSeql = ?", pNroSeql)
        sPrimeiro()
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "o76EstrutExtCadastro: BuscaEstrut")
        mvarRetorno = 2
    End Sub

    ''' <summary>
    ''' Same contract as the other walks: Retorno 1 at the end or when no set is open, and errors
    ''' are not raised to the caller.
    ''' </summary>
    Public Sub LeProximo()
        On Error Resume Next
        If mvarDset Is Nothing Then
            mvarRetorno = 1
            Exit Sub
        End If
        mvarDset.MoveNext()
        If mvarDset.EOF Then
            mvarRetorno = 1
        Else
            sMoveDados()
        End If
    End Sub

    ''' <summary>
    ''' Loads the value of field pNroSeql for person pCodPessoa into the Vcu properties; False when
    ''' the person has none.
    ''' </summary>
    Public Function BuscaValorCmpUsr(ByVal pCodPessoa As Integer, ByVal pNroSeql As Short) As Boolean
        Dim xDset As ADODB.Recordset
        On Error GoTo TrataErro
        ' Uses a local set that is closed before returning, so the field walk kept in mvarDset is
        ' not moved; Retorno is not touched.
        xDset = fAbreParam(fConexao(mvarCn), "SELECT * FROM CAMPO_USUARIO WHERE cusCodPessoa = ? AND cusUsuNroSeql = ?", pCodPessoa, pNroSeql)
        ' With no row the Vcu properties keep their previous values, so the caller should test the
        ' return value before reading them.
        If xDset.EOF Then
            BuscaValorCmpUsr = False
        Else
            ' All four columns are read whatever the field type; as SalvaValorCmpUsr writes only
            ' one of them, only the property of the field's type holds the saved value.
            mcusString = "" & xDset.Fields("cusString").Value
            mcusData = fDataTexto(xDset.Fields("cusData").Value)
            mcusValorInt = fValorCampo(xDset.Fields("cusValorInt").Value, True)
            mcusValorDbl = fValorCampo(xDset.Fields("cusValorDbl").Value, True)
            BuscaValorCmpUsr = True
        End If
        xDset.Close()
        Exit Function
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "o76EstrutExtCadastro: BuscaValorCmpUsr")
        BuscaValorCmpUsr = False
    End Function

    ''' <summary>
    ''' Saves the person's value of field pNroSeql, inserting or updating. Only the column of
    ''' UsuTipoCampo/UsuDecimais is written; the other three are set to NULL.
    ''' </summary>
    Public Sub SalvaValorCmpUsr(ByVal pCodPessoa As Integer, ByVal pNroSeql As Short)
        Dim xDset As ADODB.Recordset
        ' All four start as DBNull, so every column not chosen below is written as NULL, clearing
        ' a value left by an earlier save of another type.
        Dim xString As Object = DBNull.Value, xData As Object = DBNull.Value
        Dim xValorInt As Object = DBNull.Value, xValorDbl As Object = DBNull.Value
        On Error GoTo TrataErro
        ' E.g. type 2 with UsuDecimais 0 and VcuValorInt 42 writes 42 to cusValorInt and NULL
        ' elsewhere; with UsuDecimais 2 and VcuValorDbl 3.75 only cusValorDbl gets 3.75. Any type
        ' other than 1 or 3 takes the numeric branch.
        If mecuUsuTipoCampo = 1 Then
            xString = mcusString
        ElseIf mecuUsuTipoCampo = 3 Then
            xData = fDataParam(mcusData)
        ElseIf mecuUsuDecimais = 0 Then
            xValorInt = mcusValorInt
        Else
            xValorDbl = mcusValorDbl
        End If
        ' An existence check on the same two keys decides between INSERT and UPDATE.
        xDset = fAbreParam(fConexao(mvarCn), "SELECT cusCodPessoa FROM CAMPO_USUARIO WHERE cusCodPessoa = ? AND cusUsuNroSeql = ?", pCodPessoa, pNroSeql)
        If xDset.EOF Then
            sExecParam(fConexao(mvarCn), "INSERT INTO CAMPO_USUARIO (cusCodPessoa, cusUsuNroSeql, cusString, cusData, cusValorInt, cusValorDbl) VALUES (?, ?, ?, ?, ?, ?)", pCodPessoa, pNroSeql, xString, xData, xValorInt, xValorDbl)
        Else
            ' In the UPDATE the values come first and the two keys last, matching the order of the
            ' placeholders.
            sExecParam(fConexao(mvarCn), "UPDATE CAMPO_USUARIO SET cusString = ?, cusData = ?, cusValorInt = ?, cusValorDbl = ? WHERE cusCodPessoa = ? AND cusUsuNroSeql = ?", xString, xData, xValorInt, xValorDbl, pCodPessoa, pNroSeql)
        End If
        xDset.Close()
        mvarRetorno = 0
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "o76EstrutExtCadastro: SalvaValorCmpUsr")
        mvarRetorno = 2
    End Sub

    ''' <summary>Removes the person's value of field pNroSeql.</summary>
    Public Sub ExcluiCmpUsr(ByVal pCodPessoa As Integer, ByVal pNroSeql As Short)
        On Error GoTo TrataErro
        ' There is no existence check, so Retorno is 0 also when the person had no value.
        sExecParam(fConexao(mvarCn), "DELETE FROM CAMPO_USUARIO WHERE cusCodPessoa = ? AND cusUsuNroSeql = ?", pCodPessoa, pNroSeql)
        mvarRetorno = 0
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "o76EstrutExtCadastro: ExcluiCmpUsr")
        mvarRetorno = 2
    End Sub

    ''' <summary>
    ''' Opens the enumerated values of field pNroSeql and loads the first into ENUMValor; numbers
    ''' (ENUMTipoCampo 2) come in numeric order, the rest in text order.
    ''' </summary>
    Public Sub ENUMBuscaValores(ByVal pNroSeql As Short)
        Dim xSQL As String
        On Error GoTo TrataErro
        ' The earlier enumerated set is closed, so ENUMLeProximo walks only this field's values.
        If Not mvarDsetEnum Is Nothing Then
            mvarDsetEnum.Close()
            mvarDsetEnum = Nothing
        End If
        xSQL = "SELECT eneValor FROM ESTRUT_CAMPO_USUARIO_ENUM WHERE eneUsuNroSeql = ?"
        ' eneValor is sorted as text unless ENUMTipoCampo is 2: as text "10" sorts before "9",
        ' while the CAST puts 9 before 10.
        If mvarEnumTipoCampo = 2 Then
            xSQL = xSQL & " ORDER BY CAST(eneValor AS DECIMAL(18,6))"
        Else
            xSQL = xSQL & " ORDER BY eneValor"
        End If
        mvarDsetEnum = fAbreParam(fConexao(mvarCn), xSQL, pNroSeql)
        sMoveEnum()
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "o76EstrutExtCadastro: ENUMBuscaValores")
        mvarRetorno = 2
    End Sub

    ''' <summary>
    ''' Moves to the next value and lets sMoveEnum report the end (1) or load the value (0); when no
    ''' set is open it reports 1.
    ''' </summary>
    Public Sub ENUMLeProximo()
        On Error Resume Next
        If mvarDsetEnum Is Nothing Then
            mvarRetorno = 1
            Exit Sub
        End If
        mvarDsetEnum.MoveNext()
        sMoveEnum()
    End Sub

    ''' <summary>
    ''' Used for the first value and for each next one; at the end ENUMValor is not cleared, so
    ''' Retorno, not ENUMValor, tells when to stop.
    ''' </summary>
    Private Sub sMoveEnum()
        ' The set must be open here: ENUMBuscaValores has just opened it, and ENUMLeProximo checks
        ' it for Nothing before calling.
        If mvarDsetEnum.EOF Then
            mvarRetorno = 1
        Else
            mvarEnumValor = "" & mvarDsetEnum.Fields("eneValor").Value
            mvarRetorno = 0
        End If
    End Sub

    ''' <summary>
    ''' Closes and drops only the field set; the enumerated set is closed separately, in
    ''' ENUMBuscaValores and Dispose.
    ''' </summary>
    Private Sub sFechaSet()
        If Not mvarDset Is Nothing Then
            mvarDset.Close()
            mvarDset = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Retorno 1 on an empty result, otherwise the status sMoveDados sets.
    ''' </summary>
    Private Sub sPrimeiro()
        If mvarDset.EOF Then
            mvarRetorno = 1
        Else
            sMoveDados()
        End If
    End Sub

    ''' <summary>
    ''' Numeric columns go through fValorCampo; text columns take the "" prefix, which turns NULL
    ''' into an empty string.
    ''' </summary>
    Private Sub sMoveDados()
        On Error GoTo TrataErro
        mecuUsuNroSeql = fValorCampo(mvarDset.Fields("ecuUsuNroSeql").Value, True)
        mecuUsuNomeCampo = "" & mvarDset.Fields("ecuUsuNomeCampo").Value
        mecuUsuTamanhoCampo = fValorCampo(mvarDset.Fields("ecuUsuTamanhoCampo").Value, True)
        mecuUsuTipoCampo = fValorCampo(mvarDset.Fields("ecuUsuTipoCampo").Value, True)
        mecuUsuDecimais = fValorCampo(mvarDset.Fields("ecuUsuDecimais").Value, True)
        mecuUsuEnumerado = fValorCampo(mvarDset.Fields("ecuUsuEnumerado").Value, True)
        mecuUsuObservacao = "" & mvarDset.Fields("ecuUsuObservacao").Value
        ' Success is reported here, so BuscaEstrTpPessoa, BuscaEstrut and LeProximo all get their
        ' Retorno 0 from this routine.
        mvarRetorno = 0
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "o76EstrutExtCadastro: MoveDados")
        mvarRetorno = 2
    End Sub

    ''' <summary>
    ''' Closes both sets, the field set through sFechaSet; On Error Resume Next lets the enumerated
    ''' set still be closed if the first close fails. The connection stays with the caller.
    ''' </summary>
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        On Error Resume Next
        sFechaSet()
        If Not mvarDsetEnum Is Nothing Then
            mvarDsetEnum.Close()
        End If
        mvarDsetEnum = Nothing
        GC.SuppressFinalize(Me)
    End Sub
End Class
