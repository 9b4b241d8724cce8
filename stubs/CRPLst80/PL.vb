' Stands in for CRPLst80 (the suite's pick list control, PL): invisible on its form; Ativa opens a
' list of the codes of a table, filled by its SQL on the session connection, and hands back the
' chosen row in Retorno1..Retorno4, raising Change(Indice, True) (False when the user gives up);
' each list is made of what its caller sets for it, the previous list's table, columns and orders forgotten.
' Sql is the FROM part ("TABLE WHERE ...") for Campo1..Campo4, SqlOrdCod / SqlOrdAlfa the ORDER BY
' for the code and name orders. A list of Tipo 1 (or one with no Campo1) is a code table of the
' suite (columns cadCodDetAssunto, cadDenominacao), Sql holding the table name; a table named alone,
' with no Campo1 and no such columns, is listed by its own first two columns (code and name). A list of Tipo 2 lists
' the enabled lotações (LOTACAO) of CodEmpresa, only those of the user's profiles (SIS_PERFIL_LOTACAO)
' when Restricao is 3 and the user (UserID) is not of level 0 (UserGrupo).
Namespace CRPLst80

    Public Enum crEnumTipoPickList
        crSQLList = 0
        crPlListSQL = 0
        crPLSQL = 0
        crTipoPlSQL = 0
        TP_SQL = 0
        TP_CODIGO = 0
        PL_CODIGO = 0
        crRESTRITA = 0
        cr0PickList_Lista = 0
        enumTipoPickListFixo = 0
        enumTipoPickListCompleta = 0
        crTabela = 0
        I_Nenhum = 0
        I_Filtro = 0
        crPickTabelaMemo = 0
        crpTypeCodeDescription = 0
        crpTypeCodeDescription2F = 0
        PLEstatica = 0
        PLDinamica = 0
        PLMultiTabela = 0
        CTE_PK_DB = 0
        CTE_PK_FX = 0
        crTipoGrid = 0
        crPListaFixaLimite = 0
        crtplstPadrao = 0
        crSOMENTE_CODIGO = 0
        crPlistTabela = 0
        crPLstSimples = 0
        pltPadrao = 0
        crStringList = 0
        crPlistTabCodigo = 0
        crEnumPLSimples = 0
        tpPLDefault = 0
        crTiposParecer = 0
        crTipoString = 0
        crTipoPlCursor = 0
        crTipoCar = 0
        crTLisFix = 0
        crPicklist = 0
        crPickTabela = 0
        crPLstSelecao = 0
        crPLSelecao = 0
        crPLSEL = 0
        crListCodigo = 0
        crFichaPes = 0
        crExamesMedicos = 0
        crEnumtipoPickListNormal = 0
        crDISCRETA = 0
        crCodigo = 0
        crCdDc = 0
        Sql = 0
        crPListSimples = 0
        crPListLookUp = 0
        crPLTabl8 = 0
        crPLstPadrao = 0
        crTipoPLstSimples = 0
        crPLlstCaracTodos = 1
        crPLTLotacao = 2
        PL_LOTACAO = 2
    End Enum

    ''' <summary>Imported by the main window; holds nothing the program calls.</summary>
    Public Module A_PLst
    End Module

    Public Class PL
        Inherits System.Windows.Forms.UserControl
        Implements System.ComponentModel.ISupportInitialize

        ''' <summary>Raised when the list closes: Status True with the chosen row in Retorno1..4.</summary>
        Public Event Change(ByVal Indice As Short, ByVal Status As Boolean)
        ''' <summary>Raised when the list cannot be read (the list does not open).</summary>
        Public Event TrapError(ByVal Tipo As Short, ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String)

        Public Property Tipo As Integer
        Public Property Titulo As String = ""
        Public Property Sql As String = ""
        Public Property SqlOrdCod As String = ""
        Public Property SqlOrdAlfa As String = ""
        Public Property Campo1 As String = ""
        Public Property Campo2 As String = ""
        Public Property Campo3 As String = ""
        Public Property Campo4 As String = ""
        Public Property TituloCol1 As String = ""
        Public Property TituloCol2 As String = ""
        Public Property TituloCol3 As String = ""
        Public Property TituloCol4 As String = ""
        Public Property Retorno1 As String = ""
        Public Property Retorno2 As String = ""
        Public Property Retorno3 As String = ""
        Public Property Retorno4 As String = ""
        Public Property Indice As Short
        Public Property DBClasse As Integer
        Public Property BDClasse As Integer
        Public Property DBConexao As ADODB.Connection
        Public Property CodEmpresa As String = ""
        Public Property NroFilial As Integer
        Public Property Restricao As Object
        Public Property UserGrupo As Object
        Public Property UserID As String = ""
        Public Property InvisibleAtRuntime As Boolean = True
        Public Property KeyPreview As Boolean
        Public Property AutoRedraw As Boolean

        Public Sub New()
            MyBase.New()
            Me.Size = New Size(32, 32)
        End Sub

        Protected Overrides Sub OnParentChanged(e As EventArgs)
            MyBase.OnParentChanged(e)
            If InvisibleAtRuntime Then Me.Visible = False
        End Sub

        ''' <summary>True when every non-empty value of pCampo in pTabela (rows of pWhere) is a number,
        ''' so the caller can sort the codes by value.</summary>
        Public Function ConteudoNumerico(ByVal pTabela As String, ByVal pCampo As String, ByVal pBDClasse As Integer, ByVal pWhere As String) As Boolean
            Dim rs As New ADODB.Recordset
            rs.Open("SELECT " & pCampo & " FROM " & pTabela & " " & pWhere, Conexao())
            Try
                Do While Not rs.EOF
                    Dim v As Object = rs.Fields(0).Value
                    If Not IsDBNull(v) AndAlso Trim(CStr(v)) <> "" AndAlso Not IsNumeric(Trim(CStr(v))) Then Return False
                    rs.MoveNext()
                Loop
            Finally
                rs.Close()
            End Try
            Return True
        End Function

        ''' <summary>The columns listed: Campo1..Campo4, the code table's or the lotação's columns.</summary>
        Friend Function Colunas() As List(Of String)
            Dim l As New List(Of String)
            If Tipo = crEnumTipoPickList.crPLTLotacao Then
                l.Add("lotCodLotacao") : l.Add("lotDenominacao")
            ElseIf Tipo = crEnumTipoPickList.crPLlstCaracTodos OrElse Trim(Campo1) = "" Then
                l.AddRange(ColunasDaTabela())
            Else
                For Each c In {Campo1, Campo2, Campo3, Campo4}
                    If Trim(c) <> "" Then l.Add(c)
                Next
            End If
            Return l
        End Function

        ''' <summary>A code table's code and name columns; for a table named alone (Sql with no
        ''' condition) that has none, its own first two columns.</summary>
        Private Function ColunasDaTabela() As String()
            Dim fonte As String = Trim(Sql)
            If Tipo <> crEnumTipoPickList.crPLlstCaracTodos AndAlso fonte <> "" AndAlso Not fonte.Contains(" ") Then
                Dim rs As New ADODB.Recordset
                rs.Open("SELECT * FROM " & fonte & " WHERE 1 = 0", Conexao())
                Try
                    Dim nomes As New List(Of String)
                    For i As Integer = 0 To rs.Fields.Count - 1
                        nomes.Add(rs.Fields(i).Name)
                    Next
                    If nomes.Count >= 2 AndAlso Not nomes.Contains("cadCodDetAssunto", StringComparer.OrdinalIgnoreCase) Then Return {nomes(0), nomes(1)}
                Finally
                    rs.Close()
                End Try
            End If
            Return {"cadCodDetAssunto", "cadDenominacao"}
        End Function

        ''' <summary>The SELECT run for the list in one of its two orders.</summary>
        Friend Function MontaSql(ByVal pOrdemAlfa As Boolean) As String
            Dim cols As List(Of String) = Colunas()
            Dim fonte As String = Trim(Sql)
            If fonte.StartsWith("SELECT ", StringComparison.OrdinalIgnoreCase) Then Return fonte
            Dim ordem As String
            If Tipo = crEnumTipoPickList.crPLlstCaracTodos OrElse Trim(Campo1) = "" Then
                ordem = "ORDER BY " & If(pOrdemAlfa, cols(1), cols(0)) & " ASC"
            Else
                ordem = If(pOrdemAlfa AndAlso Trim(SqlOrdAlfa) <> "", SqlOrdAlfa, SqlOrdCod)
            End If
            Return "SELECT " & String.Join(", ", cols) & " FROM " & fonte & " " & ordem
        End Function

        ''' <summary>The rows of the list in one of its two orders.</summary>
        Friend Function AbreLista(ByVal pOrdemAlfa As Boolean) As ADODB.Recordset
            If Tipo <> crEnumTipoPickList.crPLTLotacao Then
                Dim rs As New ADODB.Recordset
                rs.Open(MontaSql(pOrdemAlfa), Conexao())
                Return rs
            End If
            Dim emp As String = If(CodEmpresa <> "", CodEmpresa, CR77LibLogin.HSIS.CodEmpresa)
            Dim cmd As New ADODB.Command
            cmd.ActiveConnection = Conexao()
            Dim sql As String = "SELECT lotCodLotacao, lotDenominacao FROM LOTACAO WHERE lotCodEmpresa = ? AND (lotHabilitado = 0 OR lotHabilitado IS NULL)"
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 80, emp))
            If Val(CStr(If(Restricao, 0))) = 3 AndAlso Val(CStr(If(UserGrupo, 0))) <> 0 Then
                sql &= " AND lotCodLotacao IN (SELECT CodLotacao FROM SIS_PERFIL_LOTACAO WHERE CodEmpresa = ? AND CodPerfil IN (SELECT CodPerfil FROM SIS_USUARIO_PERFIL WHERE CodUsuario = ?))"
                cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 80, emp))
                cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 80, UCase(UserID)))
            End If
            cmd.CommandText = sql & If(pOrdemAlfa, " ORDER BY lotDenominacao", " ORDER BY lotCodLotacao")
            Return cmd.Execute()
        End Function

        ''' <summary>Opens the list; the choice comes back through Change.</summary>
        Public Sub Ativa()
            Retorno1 = "" : Retorno2 = "" : Retorno3 = "" : Retorno4 = ""
            Dim ok As Boolean
            Using f As New fPickList(Me)
                Try
                    f.Carrega(False)
                Catch ex As Exception
                    RaiseEvent TrapError(16, Err.Number, ex.Message, "PL.Ativa - " & Titulo)
                    Limpa()
                    Exit Sub
                End Try
                ok = (f.ShowDialog() = DialogResult.OK AndAlso f.Escolha IsNot Nothing)
                If ok Then
                    Dim v() As String = f.Escolha
                    Retorno1 = If(v.Length > 0, v(0), "")
                    Retorno2 = If(v.Length > 1, v(1), "")
                    Retorno3 = If(v.Length > 2, v(2), "")
                    Retorno4 = If(v.Length > 3, v(3), "")
                End If
            End Using
            Limpa()
            RaiseEvent Change(Indice, ok)
        End Sub

        ''' <summary>Forgets the list just shown (table, columns, orders, titles), so the next list
        ''' is made only of what its caller sets.</summary>
        Private Sub Limpa()
            Tipo = 0 : Titulo = "" : Sql = "" : SqlOrdCod = "" : SqlOrdAlfa = ""
            Campo1 = "" : Campo2 = "" : Campo3 = "" : Campo4 = ""
            TituloCol1 = "" : TituloCol2 = "" : TituloCol3 = "" : TituloCol4 = ""
        End Sub

        Friend Function Conexao() As ADODB.Connection
            If DBConexao IsNot Nothing Then Return DBConexao
            Return CR77LibLogin.HSIS.BDConexao
        End Function

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>The list window of PL: a grid of the rows, a search box and the two orders.</summary>
    Public Class fPickList
        Inherits Form

        Private ReadOnly mPL As PL
        Public ReadOnly Lista As New ListView With {.View = View.Details, .FullRowSelect = True, .MultiSelect = False, .HideSelection = False, .Dock = DockStyle.Fill}
        Public ReadOnly Busca As New TextBox With {.Dock = DockStyle.Top}
        Public ReadOnly OrdemAlfa As New CheckBox With {.Text = "Ordem alfabética", .Dock = DockStyle.Top}
        Public ReadOnly cmdOK As New Button With {.Text = "OK", .DialogResult = DialogResult.OK}
        Public ReadOnly cmdCancela As New Button With {.Text = "Cancelar", .DialogResult = DialogResult.Cancel}
        ''' <summary>The chosen row's values (Nothing when none).</summary>
        Public Escolha As String()

        Public Sub New(ByVal pPL As PL)
            mPL = pPL
            Me.Name = "fPickList"
            Me.Text = If(pPL.Titulo <> "", pPL.Titulo, "Lista")
            Me.StartPosition = FormStartPosition.CenterScreen
            Me.Size = New Size(460, 380)
            Me.AcceptButton = cmdOK : Me.CancelButton = cmdCancela
            Dim botoes As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .FlowDirection = FlowDirection.RightToLeft, .Height = 34}
            botoes.Controls.Add(cmdCancela) : botoes.Controls.Add(cmdOK)
            Controls.Add(Lista) : Controls.Add(Busca) : Controls.Add(OrdemAlfa) : Controls.Add(botoes)
            AddHandler OrdemAlfa.CheckedChanged, Sub() Carrega(OrdemAlfa.Checked)
            AddHandler Busca.TextChanged, AddressOf Procura
            AddHandler Lista.DoubleClick, Sub()
                                              If Lista.SelectedItems.Count > 0 Then cmdOK.PerformClick()
                                          End Sub
            AddHandler cmdOK.Click, Sub()
                                        If Lista.SelectedItems.Count = 0 Then Escolha = Nothing : Exit Sub
                                        Dim it As ListViewItem = Lista.SelectedItems(0)
                                        Escolha = (From s As ListViewItem.ListViewSubItem In it.SubItems Select s.Text).ToArray()
                                    End Sub
        End Sub

        ''' <summary>Fills the list from the database in code or name order.</summary>
        Public Sub Carrega(ByVal pOrdemAlfa As Boolean)
            Dim cols As List(Of String) = mPL.Colunas()
            Dim tits() As String = {mPL.TituloCol1, mPL.TituloCol2, mPL.TituloCol3, mPL.TituloCol4}
            Lista.BeginUpdate()
            Lista.Items.Clear() : Lista.Columns.Clear()
            Dim rs As ADODB.Recordset = mPL.AbreLista(pOrdemAlfa)
            Try
                Dim n As Integer = Math.Max(1, Math.Min(rs.Fields.Count, 4))
                For i As Integer = 0 To n - 1
                    Lista.Columns.Add(If(i < 4 AndAlso tits(i) <> "", tits(i), If(i = 0, "Código", If(i = 1, "Descrição", rs.Fields(i).Name))), If(i = 0, 90, 300))
                Next
                Do While Not rs.EOF
                    Dim vals(n - 1) As String
                    For i As Integer = 0 To n - 1
                        Dim v As Object = rs.Fields(i).Value
                        vals(i) = If(v Is Nothing OrElse IsDBNull(v), "", Trim(CStr(v)))
                    Next
                    Lista.Items.Add(New ListViewItem(vals))
                    rs.MoveNext()
                Loop
            Finally
                rs.Close()
                Lista.EndUpdate()
            End Try
            If Lista.Items.Count > 0 Then Lista.Items(0).Selected = True
        End Sub

        ''' <summary>Selects the first row whose code (or, for text, name) starts with the typed text.</summary>
        Private Sub Procura(sender As Object, e As EventArgs)
            Dim t As String = Busca.Text.Trim()
            If t = "" Then Exit Sub
            For Each it As ListViewItem In Lista.Items
                Dim cod As String = it.SubItems(0).Text
                Dim nome As String = If(it.SubItems.Count > 1, it.SubItems(1).Text, "")
                Dim achou As Boolean = (IsNumeric(t) AndAlso IsNumeric(cod) AndAlso Val(cod) = Val(t)) OrElse
                    cod.StartsWith(t, StringComparison.OrdinalIgnoreCase) OrElse nome.StartsWith(t, StringComparison.OrdinalIgnoreCase)
                If achou Then
                    Lista.SelectedItems.Clear()
                    it.Selected = True
                    it.EnsureVisible()
                    Exit For
                End If
            Next
        End Sub
    End Class

End Namespace
