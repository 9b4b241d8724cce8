' Stands in for CRSelEmp80 (the suite's company selector control, CREMP): a list of the companies of
' EMPRESA ("code - name"); choosing one sets CR_CodEmpresa and raises Resposta(True), as CR_Carrega
' does when it selects the preset company; Erro reports a database error.
Namespace CRSelEmp80

    Public Enum crEnumModoCargaDeEmpresa
        crEMPCargaNormal = 0
        RH = 1
    End Enum

    Public Class CREMP
        Inherits System.Windows.Forms.UserControl
        Implements System.ComponentModel.ISupportInitialize

        Public Event Resposta(ByVal pModo As Boolean)
        Public Event Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String, ByVal Tipo As Short)

        Public ReadOnly cbEmpresa As New ComboBox With {.Dock = DockStyle.Fill, .DropDownStyle = ComboBoxStyle.DropDownList, .Name = "cbEmpresa"}
        Private ReadOnly mCodigos As New List(Of String)
        Private mCarregado As Boolean
        Private mSetando As Boolean

        Public Property AutoRedraw As Boolean
        Public Property CR_DBClasse As Integer
        Public Property CR_DBConexao As ADODB.Connection
        Public Property CR_UserID As String = ""
        Public Property CR_UserNivel As Object
        Public Property BackStyle As VBLibrary.VB6BackStyleConstants

        Public Sub New()
            MyBase.New()
            Controls.Add(cbEmpresa)
            Size = New Size(300, 21)
            AddHandler cbEmpresa.SelectedIndexChanged, Sub()
                                                            If mSetando OrElse cbEmpresa.SelectedIndex < 0 Then Exit Sub
                                                            RaiseEvent Resposta(True)
                                                        End Sub
            AddHandler cbEmpresa.GotFocus, Sub() OnGotFocus(EventArgs.Empty)
        End Sub

        ''' <summary>(Re)loads the companies, keeping the chosen one when it is still listed (raising Resposta).</summary>
        Public Sub CR_Carrega(Optional ByVal pModo As crEnumModoCargaDeEmpresa = crEnumModoCargaDeEmpresa.crEMPCargaNormal)
            Dim atual As String = CR_CodEmpresa
            mCarregado = False
            mCodigos.Clear() : cbEmpresa.Items.Clear()
            Carrega()
            If atual <> "" AndAlso CR_SetEmpresa(atual) Then RaiseEvent Resposta(True)
        End Sub

        Private Sub Carrega()
            If mCarregado Then Exit Sub
            mCarregado = True
            Try
                Dim rs As ADODB.Recordset = CR77LibLogin.BDAux.BDConsulta("SELECT empCodEmpresa, empRazaoSocial FROM EMPRESA ORDER BY empCodEmpresa")
                Try
                    Do While Not rs.EOF
                        Dim nome As Object = rs.Fields(1).Value
                        mCodigos.Add(Trim(CStr(rs.Fields(0).Value)))
                        cbEmpresa.Items.Add(Trim(CStr(rs.Fields(0).Value)) & " - " & If(IsDBNull(nome), "", Trim(CStr(nome))))
                        rs.MoveNext()
                    Loop
                Finally
                    rs.Close()
                End Try
            Catch ex As Exception
                mCarregado = False
                RaiseEvent Erro(Err.Number, ex.Message, "CREMP.Carrega", 16)
            End Try
        End Sub

        ''' <summary>Code of the chosen company ("" for none); setting it selects that company.</summary>
        Public Property CR_CodEmpresa As String
            Get
                If cbEmpresa.SelectedIndex < 0 Then Return ""
                Return mCodigos(cbEmpresa.SelectedIndex)
            End Get
            Set(value As String)
                CR_SetEmpresa(value)
            End Set
        End Property

        Public Property CR_Habilitado As Boolean
            Get
                Return cbEmpresa.Enabled
            End Get
            Set(value As Boolean)
                cbEmpresa.Enabled = value
            End Set
        End Property

        ''' <summary>Selects company pCodigo without raising Resposta; False when it is not listed.</summary>
        Public Function CR_SetEmpresa(ByVal pCodigo As String) As Boolean
            Carrega()
            mSetando = True
            Try
                cbEmpresa.SelectedIndex = mCodigos.FindIndex(Function(c) String.Equals(c, Trim(pCodigo), StringComparison.OrdinalIgnoreCase))
            Finally
                mSetando = False
            End Try
            Return cbEmpresa.SelectedIndex >= 0
        End Function

        Protected Overrides Sub OnLoad(e As EventArgs)
            MyBase.OnLoad(e)
            If Not DesignMode AndAlso CR77LibLogin.HSIS.BDConexao IsNot Nothing Then Carrega()
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
