' Stands in for CRSelFilial80 (the suite's branch selector control, CRFILIAL): a list of the enabled
' branches (FILIAL) of CR_CodEmpresa (the session's company when empty); choosing one sets
' CR_NroFilial and raises Resposta(True); Erro reports a database error.
Namespace CRSelFilial80

    ''' <summary>Which branches are listed: all enabled branches with their registration.</summary>
    Public Enum crEnumFilialModoCarga
        crFilModoComCadastro = 1
    End Enum

    Public Class CRFILIAL
        Inherits System.Windows.Forms.UserControl
        Implements System.ComponentModel.ISupportInitialize

        Public Event Resposta(ByVal pModo As Boolean)
        Public Event Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String, ByVal Tipo As Short)

        Public ReadOnly cbFilial As New ComboBox With {.Dock = DockStyle.Fill, .DropDownStyle = ComboBoxStyle.DropDownList, .Name = "cbFilial"}
        Private ReadOnly mNumeros As New List(Of Integer)
        Private mSetando As Boolean

        Public Property CR_CodEmpresa As String = ""
        Public Property CR_DBClasse As Integer
        Public Property CR_DBConexao As ADODB.Connection
        ''' <summary>Lists a first line "(Selecione)" that stands for no branch.</summary>
        Public Property CR_IncluiMsgSelecao As Boolean
        Public Property CR_ModoDeCarga As crEnumFilialModoCarga = crEnumFilialModoCarga.crFilModoComCadastro
        Public Property CR_UsrNivel As Object
        Public Property CR_UsrNome As String = ""
        Public Property CR_TipoRestricao As Object

        Public Sub New()
            MyBase.New()
            Controls.Add(cbFilial)
            Size = New Size(300, 21)
            AddHandler cbFilial.SelectedIndexChanged, Sub()
                                                           If mSetando OrElse cbFilial.SelectedIndex < 0 Then Exit Sub
                                                           RaiseEvent Resposta(CR_NroFilial <> 0)
                                                       End Sub
        End Sub

        ''' <summary>Number of the chosen branch (0 for none).</summary>
        Public ReadOnly Property CR_NroFilial As Integer
            Get
                If cbFilial.SelectedIndex < 0 Then Return 0
                Return mNumeros(cbFilial.SelectedIndex)
            End Get
        End Property

        ''' <summary>Loads the branches of the company.</summary>
        Public Sub CR_Carrega()
            mNumeros.Clear() : cbFilial.Items.Clear()
            Dim emp As String = If(CR_CodEmpresa <> "", CR_CodEmpresa, CR77LibLogin.HSIS.CodEmpresa)
            If CR_IncluiMsgSelecao Then mNumeros.Add(0) : cbFilial.Items.Add("(Selecione)")
            Try
                Dim rs As ADODB.Recordset = CR77LibLogin.BDAux.BDConsulta("SELECT filNroFilial, filNomeFilial FROM FILIAL WHERE filCodEmpresa = ? AND (filHabilitado = 0 OR filHabilitado IS NULL) ORDER BY filNroFilial", emp)
                Try
                    Do While Not rs.EOF
                        Dim nome As Object = rs.Fields(1).Value
                        mNumeros.Add(CInt(rs.Fields(0).Value))
                        cbFilial.Items.Add(CStr(rs.Fields(0).Value) & " - " & If(IsDBNull(nome), "", Trim(CStr(nome))))
                        rs.MoveNext()
                    Loop
                Finally
                    rs.Close()
                End Try
            Catch ex As Exception
                RaiseEvent Erro(Err.Number, ex.Message, "CRFILIAL.CR_Carrega", 16)
            End Try
        End Sub

        ''' <summary>Selects branch pNroFilial without raising Resposta; False when it is not listed.</summary>
        Public Function CR_SetFilial(ByVal pNroFilial As Integer) As Boolean
            If mNumeros.Count = 0 Then CR_Carrega()
            mSetando = True
            Try
                cbFilial.SelectedIndex = mNumeros.IndexOf(pNroFilial)
            Finally
                mSetando = False
            End Try
            Return cbFilial.SelectedIndex >= 0
        End Function

        ''' <summary>Clears the choice.</summary>
        Public Sub CR_ResetFilial()
            mSetando = True
            cbFilial.SelectedIndex = -1
            mSetando = False
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
