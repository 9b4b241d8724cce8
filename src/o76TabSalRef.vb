Option Strict Off
Option Explicit On

Imports VBLibrary

''' <summary>
''' A reference salary table (RGL_TABELA_SALARIAL) and the values of its levels for a class
''' (RGL_TABELA_SALARIAL_NIVEL), against which a requisition's salary is checked. MontaSet(e0tbrSemDatas)
''' reads table CodTabela of group CodGrupo in its latest version, whatever DataVigencia holds.
''' </summary>
Friend Class o76TabSalRef
    Implements IDisposable

    ''' <summary>
    ''' Connection set through BD. MontaSet and CarregaNiveis hand it to fConexao.
    ''' </summary>
    Private mvarCn As ADODB.Connection
    Private mvarDset As ADODB.Recordset
    ''' <summary>
    ''' 0 when a table version was loaded, 1 when none was found, 2 on error. CarregaNiveis reports
    ''' through its return value and does not set it.
    ''' </summary>
    Private mvarRetorno As Short
    Private mvarTotalSet As Boolean
    Private mvarTipoBanco As Short = -1

    Private mCodEmpresa As String = ""
    Private mCodGrupo As String = ""
    Private mCodTabela As String = ""
    Private mDataVigencia As String = ""
    Private mDenominacao As String = ""


    Public Property CodEmpresa() As String
        Get
            CodEmpresa = mCodEmpresa
        End Get
        Set(ByVal pValue As String)
            mCodEmpresa = pValue
        End Set
    End Property

    Public Property CodGrupo() As String
        Get
            CodGrupo = mCodGrupo
        End Get
        Set(ByVal pValue As String)
            mCodGrupo = pValue
        End Set
    End Property

    Public Property CodTabela() As String
        Get
            CodTabela = mCodTabela
        End Get
        Set(ByVal pValue As String)
            mCodTabela = pValue
        End Set
    End Property

    Public Property DataVigencia() As String
        Get
            DataVigencia = mDataVigencia
        End Get
        Set(ByVal pValue As String)
            mDataVigencia = pValue
        End Set
    End Property

    Public Property Denominacao() As String
        Get
            Denominacao = mDenominacao
        End Get
        Set(ByVal pValue As String)
            mDenominacao = pValue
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

    Public ReadOnly Property Retorno() As Short
        Get
            Retorno = mvarRetorno
        End Get
    End Property

    ''' <summary>True: MontaSet reads every row of the set (CodGrupo); False: only the row of the key.</summary>
    Public WriteOnly Property TotalSet() As Boolean
        Set(ByVal pValue As Boolean)
            mvarTotalSet = pValue
        End Set
    End Property

    ''' <summary>
    ''' Loads group, table, date and name from the current row. CodEmpresa is not read from the row
    ''' and keeps whatever value was set.
    ''' </summary>
    Private Sub sMoveDados()
        On Error GoTo TrataErro
        mCodGrupo = "" & mvarDset.Fields("CodGrupo").Value
        mCodTabela = "" & mvarDset.Fields("CodTabela").Value
        ' fDataTexto turns the validity date into text, matching the String property.
        mDataVigencia = fDataTexto(mvarDset.Fields("DataVigencia").Value)
        mDenominacao = "" & mvarDset.Fields("Denominacao").Value

        mvarRetorno = 0
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "o76TabSalRef: MoveDados")
        mvarRetorno = 2
    End Sub

    Public Sub MontaSet(ByVal pModo As crEnumTBRModoMontaSet)
        On Error GoTo TrataErro
        If Not mvarDset Is Nothing Then
            mvarDset.Close()
            mvarDset = Nothing
        End If
        ' The table is found by CodGrupo and CodTabela alone, newest DataVigencia first, so the
        ' row loaded is the latest version. The class has no LeProximo, so older versions are
        ' never stepped to.
        mvarDset = fAbreParam(fConexao(mvarCn), "SELECT * FROM RGL_TABELA_SALARIAL WHERE CodGrupo = ? AND CodTabela = ? ORDER BY DataVigencia DESC", mCodGrupo, mCodTabela)
        ' When the group has no such table, Retorno is 1 and the fields keep their previous
        ' values.
        If mvarDset.EOF Then
            mvarRetorno = 1
            Exit Sub
        End If
        sMoveDados()
        Exit Sub
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "o76TabSalRef: MontaSet")
        mvarRetorno = 2
    End Sub

    ''' <summary>
    ''' Fills pFaixa(1..n) with the values of levels 1..n of class pCodClasse, in level order, and
    ''' returns n (0 when the class has no level, -1 on error).
    ''' </summary>
    Public Function CarregaNiveis(ByRef pFaixa() As Double, ByVal pCodClasse As String) As Short
        Dim xDset As ADODB.Recordset
        Dim xNiveis As Short
        On Error GoTo TrataErro
        ' The query uses the CodGrupo and CodTabela currently held; after a successful MontaSet
        ' these equal the loaded table's. CAST orders the levels numerically, so level 10 comes
        ' after 2 rather than after 1.
        xDset = fAbreParam(fConexao(mvarCn), "SELECT Valor FROM RGL_TABELA_SALARIAL_NIVEL WHERE CodGrupo = ? AND CodTabela = ? AND CodClasse = ? ORDER BY CAST(Nivel AS INT)", mCodGrupo, mCodTabela, pCodClasse)
        ' Resetting to a one-slot array drops whatever pFaixa held before. Slot 0 is never filled.
        ReDim pFaixa(0)
        Do While Not xDset.EOF
            ' The slot number is the row's position, not the level number. Example: levels 1, 2
            ' and 4 valued 1000, 1200 and 1500 give pFaixa(1)=1000, pFaixa(2)=1200, pFaixa(3)=1500
            ' and a return value of 3.
            xNiveis = xNiveis + 1
            ReDim Preserve pFaixa(xNiveis)
            pFaixa(xNiveis) = fValorCampo(xDset.Fields("Valor").Value, True)
            xDset.MoveNext()
        Loop
        xDset.Close()
        CarregaNiveis = xNiveis
        Exit Function
TrataErro:
        CR77Lib.oErr.CR_TrataErros(Err.Number, Err.Description, 0, "o76TabSalRef: CarregaNiveis")
        ' On error pFaixa may still hold the levels read so far, so callers must act on the -1
        ' rather than on the array.
        CarregaNiveis = -1
    End Function

    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        On Error Resume Next
        If Not mvarDset Is Nothing Then
            mvarDset.Close()
        End If
        mvarDset = Nothing
        GC.SuppressFinalize(Me)
    End Sub
End Class

''' <summary>How o76TabSalRef.MontaSet picks the version of the table: e0tbrSemDatas, the latest one.</summary>
Friend Enum crEnumTBRModoMontaSet
    e0tbrSemDatas = 0
End Enum
