' Stand-in for CRFatorMgr80.CRGerenciadorFatores (suite evaluation-factor manager): started in
' MDIForm_Load; names a factor group (CAD_GRUPO_FATOR) or a factor (CAD_FATOR) and, in
' selection mode, shows the factors and grades of a group (CAD_FATOR_GRAU) for the user to pick.
Namespace CRFatorMgr80

    Public Class CRGerenciadorFatores

        Public CR_BDClasse As Integer
        Public CR_BDConexao As ADODB.Connection
        Public CR_MostraTitulo As Boolean
        Public CR_ModoOperacao As Short
        Public CR_CodGrupoFator As String = ""
        Public CR_CodFator As String = ""
        Public CR_DenominacaoFator As String = ""
        Public CR_OrdemGrau As String = ""
        Public CR_NumeroPontos As String = ""

        ''' <summary>Checks that the factor tables can be read on CR_BDConexao.</summary>
        Public Function CR_Inicializa() As Boolean
            Try
                Consulta("SELECT COUNT(*) FROM CAD_GRUPO_FATOR").Close()
                Return True
            Catch ex As Exception
                CR77Lib.cErr.CR_Mostra("Gerenciador de Fatores: " & ex.Message, MsgBoxStyle.Critical, "Fatores")
                Return False
            End Try
        End Function

        ''' <summary>Name of group CR_CodGrupoFator ("" when unknown).</summary>
        Public Function CR_GetNomeGrupo() As String
            Dim rs As ADODB.Recordset = Consulta("SELECT DenominacaoGrupo FROM CAD_GRUPO_FATOR WHERE CodGrupoFator = ?", CR_CodGrupoFator)
            Try
                If rs.EOF OrElse IsDBNull(rs.Fields(0).Value) Then Return ""
                Return CStr(rs.Fields(0).Value)
            Finally
                rs.Close()
            End Try
        End Function

        ''' <summary>Loads factor pCodFator of group CR_CodGrupoFator into CR_CodFator / CR_DenominacaoFator.</summary>
        Public Function CR_GetFator(ByVal pCodFator As String) As Boolean
            Dim rs As ADODB.Recordset = Consulta("SELECT CodFator, DenominacaoFator FROM CAD_FATOR WHERE CodGrupoFator = ? AND CodFator = ?", CR_CodGrupoFator, pCodFator)
            Try
                If rs.EOF Then Return False
                CR_CodFator = CStr(rs.Fields(0).Value)
                CR_DenominacaoFator = If(IsDBNull(rs.Fields(1).Value), "", CStr(rs.Fields(1).Value))
                Return True
            Finally
                rs.Close()
            End Try
        End Function

        ''' <summary>Lets the user pick a factor grade of group CR_CodGrupoFator; True with the CR_ fields set.</summary>
        Public Function CR_Exibe() As Boolean
            Dim f As New Form With {.Name = "fFatores", .Text = "Fatores - " & CR_GetNomeGrupo(), .StartPosition = FormStartPosition.CenterScreen,
                                    .ClientSize = New Size(520, 330), .FormBorderStyle = FormBorderStyle.FixedDialog, .MinimizeBox = False, .MaximizeBox = False}
            Dim lst As New ListView With {.View = View.Details, .FullRowSelect = True, .MultiSelect = False, .HideSelection = False}
            lst.SetBounds(8, 8, 504, 278)
            lst.Columns.Add("Fator", 60)
            lst.Columns.Add("Denominação", 200)
            lst.Columns.Add("Grau", 50)
            lst.Columns.Add("Descrição do Grau", 120)
            lst.Columns.Add("Pontos", 60)
            Dim cmdOK As New Button With {.Text = "OK", .DialogResult = DialogResult.OK}
            cmdOK.SetBounds(352, 294, 76, 26)
            Dim cmdCancela As New Button With {.Text = "Cancelar", .DialogResult = DialogResult.Cancel}
            cmdCancela.SetBounds(436, 294, 76, 26)
            f.Controls.AddRange(New Control() {lst, cmdOK, cmdCancela})
            f.AcceptButton = cmdOK
            f.CancelButton = cmdCancela
            AddHandler lst.DoubleClick, Sub() If lst.SelectedItems.Count > 0 Then f.DialogResult = DialogResult.OK

            Dim rs As ADODB.Recordset = Consulta("SELECT F.CodFator, F.DenominacaoFator, G.CodGrau, G.Descricao, G.NroPontos FROM CAD_FATOR F LEFT JOIN CAD_FATOR_GRAU G ON G.CodGrupoFator = F.CodGrupoFator AND G.CodFator = F.CodFator WHERE F.CodGrupoFator = ? ORDER BY F.CodFator, G.CodGrau", CR_CodGrupoFator)
            While Not rs.EOF
                Dim it As New ListViewItem(Nz(rs.Fields(0).Value))
                For i As Integer = 1 To 4
                    it.SubItems.Add(Nz(rs.Fields(i).Value))
                Next
                lst.Items.Add(it)
                rs.MoveNext()
            End While
            rs.Close()

            Using f
                If f.ShowDialog() <> DialogResult.OK OrElse lst.SelectedItems.Count = 0 Then Return False
                Dim sel As ListViewItem = lst.SelectedItems(0)
                CR_CodFator = sel.Text
                CR_DenominacaoFator = sel.SubItems(1).Text
                CR_OrdemGrau = sel.SubItems(2).Text
                CR_NumeroPontos = sel.SubItems(4).Text
                Return True
            End Using
        End Function

        Private Shared Function Nz(ByVal v As Object) As String
            If v Is Nothing OrElse IsDBNull(v) Then Return ""
            Return CStr(v)
        End Function

        Private Function Consulta(ByVal pSql As String, ParamArray pValores() As Object) As ADODB.Recordset
            Dim cmd As New ADODB.Command
            cmd.ActiveConnection = CR_BDConexao
            cmd.CommandText = pSql
            For Each v As Object In pValores
                cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, CStr(v)))
            Next
            Return cmd.Execute()
        End Function

    End Class

End Namespace
