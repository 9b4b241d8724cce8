' Stand-in for CROpcMgr80.CRGerenciadorOpcoes (suite options manager): the options dialog of menu
' Opções. It lists the options of module CR_NroModulo from SIS_OPCAO_MODULO (NroModulo, NroOpcao,
' Valor, Descricao), lets the user change their values and saves the changed ones (with an audit
' entry when CR_AuditAtiva), which CR77Lib.oFAD.CR_fGetOpcaoModulo then reads.
Namespace CROpcMgr80

    Public Class CRGerenciadorOpcoes

        Public CR_Conexao As ADODB.Connection
        Public CR_NroModulo As Integer
        Public CR_ClasseBD As Integer
        Public CR_UserNivel As Integer
        Public CR_MostraTitulo As Boolean
        Public CR_NomeComputador As String = ""
        Public CR_UserID As String = ""
        Public CR_AuditAtiva As Boolean

        ''' <summary>Checks that the options table can be read on CR_Conexao.</summary>
        Public Function CR_Inicializa() As Boolean
            Try
                Dim rs As ADODB.Recordset = Consulta("SELECT COUNT(*) FROM SIS_OPCAO_MODULO WHERE NroModulo = ?", CR_NroModulo)
                rs.Close()
                Return True
            Catch ex As Exception
                CR77Lib.cErr.CR_Mostra("Opções do módulo: " & ex.Message, MsgBoxStyle.Critical, "Gerenciador de Opções")
                Return False
            End Try
        End Function

        ''' <summary>Shows the dialog; 1 when changes were saved, 0 when cancelled, -1 on error.</summary>
        Public Function CR_Exibe() As Short
            Try
                Using f As New fOpcoes(Me)
                    If f.ShowDialog() <> DialogResult.OK Then Return 0
                    For Each o As KeyValuePair(Of Integer, String) In f.Alteradas
                        Executa("UPDATE SIS_OPCAO_MODULO SET Valor = ? WHERE NroModulo = ? AND NroOpcao = ?", o.Value, CR_NroModulo, o.Key)
                        If CR_AuditAtiva Then CR77Lib.oAudit.CR_Registra("Opções do Módulo/Opção " & o.Key & ": " & o.Value)
                    Next
                    Return 1
                End Using
            Catch ex As Exception
                CR77Lib.cErr.CR_Mostra(ex.Message, MsgBoxStyle.Critical, "Gerenciador de Opções")
                Return -1
            End Try
        End Function

        Friend Function Consulta(ByVal pSql As String, ParamArray pValores() As Object) As ADODB.Recordset
            Return Comando(pSql, pValores).Execute()
        End Function

        Private Sub Executa(ByVal pSql As String, ParamArray pValores() As Object)
            Comando(pSql, pValores).Execute()
        End Sub

        Private Function Comando(ByVal pSql As String, ByVal pValores() As Object) As ADODB.Command
            Dim cmd As New ADODB.Command
            cmd.ActiveConnection = CR_Conexao
            cmd.CommandText = pSql
            For Each v As Object In pValores
                If TypeOf v Is Integer Then
                    cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adInteger, ADODB.ParameterDirectionEnum.adParamInput, 0, v))
                Else
                    cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, CStr(v)))
                End If
            Next
            Return cmd
        End Function

    End Class

    ''' <summary>The options dialog: one row per option, the value column editable.</summary>
    Public Class fOpcoes
        Inherits Form

        Public ReadOnly grdOpcoes As New DataGridView
        Public ReadOnly cmdOK As New Button
        Public ReadOnly cmdCancela As New Button
        Private ReadOnly mOriginais As New Dictionary(Of Integer, String)

        Public Sub New(ByVal pMgr As CRGerenciadorOpcoes)
            Name = "fOpcoes"
            Text = "Opções do Módulo"
            FormBorderStyle = FormBorderStyle.FixedDialog
            StartPosition = FormStartPosition.CenterScreen
            MinimizeBox = False
            MaximizeBox = False
            ClientSize = New Size(520, 330)

            With grdOpcoes
                .SetBounds(8, 8, 504, 278)
                .AllowUserToAddRows = False
                .AllowUserToDeleteRows = False
                .RowHeadersVisible = False
                .SelectionMode = DataGridViewSelectionMode.CellSelect
                .Columns.Add("Opcao", "Opção")
                .Columns.Add("Descricao", "Descrição")
                .Columns.Add("Valor", "Valor")
                .Columns(0).ReadOnly = True
                .Columns(1).ReadOnly = True
                .Columns(0).Width = 60
                .Columns(1).Width = 320
                .Columns(2).Width = 110
            End With
            cmdOK.Text = "OK"
            cmdOK.SetBounds(352, 294, 76, 26)
            cmdOK.DialogResult = DialogResult.OK
            cmdCancela.Text = "Cancelar"
            cmdCancela.SetBounds(436, 294, 76, 26)
            cmdCancela.DialogResult = DialogResult.Cancel
            Controls.AddRange(New Control() {grdOpcoes, cmdOK, cmdCancela})
            AcceptButton = cmdOK
            CancelButton = cmdCancela

            Dim rs As ADODB.Recordset = pMgr.Consulta("SELECT * FROM SIS_OPCAO_MODULO WHERE NroModulo = ? ORDER BY NroOpcao", pMgr.CR_NroModulo)
            Dim bDescr As Boolean = False
            For i As Integer = 0 To rs.Fields.Count - 1
                If String.Equals(rs.Fields(i).Name, "Descricao", StringComparison.OrdinalIgnoreCase) Then bDescr = True
            Next
            While Not rs.EOF
                Dim iOpc As Integer = CInt(rs.Fields("NroOpcao").Value)
                Dim sValor As String = If(IsDBNull(rs.Fields("Valor").Value), "", CStr(rs.Fields("Valor").Value))
                Dim sDescr As String = "Opção " & iOpc
                If bDescr AndAlso Not IsDBNull(rs.Fields("Descricao").Value) Then sDescr = CStr(rs.Fields("Descricao").Value)
                grdOpcoes.Rows.Add(iOpc, sDescr, sValor)
                mOriginais(iOpc) = sValor
                rs.MoveNext()
            End While
            rs.Close()
        End Sub

        ''' <summary>Options whose value differs from the one read (option -> new value).</summary>
        Public ReadOnly Property Alteradas As Dictionary(Of Integer, String)
            Get
                grdOpcoes.EndEdit()
                Dim o As New Dictionary(Of Integer, String)
                For Each r As DataGridViewRow In grdOpcoes.Rows
                    Dim iOpc As Integer = CInt(r.Cells(0).Value)
                    Dim sValor As String = If(r.Cells(2).Value Is Nothing, "", CStr(r.Cells(2).Value))
                    If sValor <> mOriginais(iOpc) Then o(iOpc) = sValor
                Next
                Return o
            End Get
        End Property

    End Class

End Namespace
