' Stands in for the control of CRTPes80 (the suite's person-type selector, CRTPES): a list of the
' person types of TIPO_PESSOA; choosing one sets CR_CodTipoPessoa, CR_CodAgrupMatr (the type's
' registration grouping tppCodAgrupMatr), CR_PessoaFisica and CR_CadastroNormal and raises Resposta(True).
Namespace CRTPes80

    Public Class CRTPES
        Inherits System.Windows.Forms.UserControl
        Implements System.ComponentModel.ISupportInitialize

        Public Event Resposta(ByVal pModo As Boolean)
        Public Event Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal OndeOcorreu As String, ByVal Tipo As Short)

        Public ReadOnly cbTipo As New ComboBox With {.Dock = DockStyle.Fill, .DropDownStyle = ComboBoxStyle.DropDownList, .Name = "cbTipo"}
        Private ReadOnly mTipos As New List(Of Object())
        Private mSetando As Boolean

        Public Property AutoRedraw As Boolean
        Public Property CR_DBClasse As Integer
        Public Property CR_DBConexao As ADODB.Connection
        ''' <summary>Lists a first line "(Selecione)" that stands for no type.</summary>
        Public Property CR_IncluiMsgSelecao As Boolean
        Public Property CR_ModoDeCarga As crEnumTPESModoCarga = crEnumTPESModoCarga.crTPEModoComTipoPessoa
        ''' <summary>Type chosen when the list is loaded.</summary>
        Public Property CR_CodTpPessoaDefault As String = ""

        Public Sub New()
            MyBase.New()
            Controls.Add(cbTipo)
            Size = New Size(300, 21)
            AddHandler cbTipo.SelectedIndexChanged, Sub()
                                                         If mSetando OrElse cbTipo.SelectedIndex < 0 Then Exit Sub
                                                         RaiseEvent Resposta(CR_CodTipoPessoa <> "")
                                                     End Sub
        End Sub

        Private Function Atual(ByVal i As Integer) As Object
            If cbTipo.SelectedIndex < 0 Then Return Nothing
            Dim v As Object = mTipos(cbTipo.SelectedIndex)(i)
            If IsDBNull(v) Then Return Nothing
            Return v
        End Function

        ''' <summary>Code of the chosen type ("" for none); setting it selects that type.</summary>
        Public Property CR_CodTipoPessoa As String
            Get
                Return Trim(CStr(If(Atual(0), "")))
            End Get
            Set(value As String)
                CR_SetTipoPessoa(value)
            End Set
        End Property

        Public ReadOnly Property CR_CodAgrupMatr As String
            Get
                Return Trim(CStr(If(Atual(2), "")))
            End Get
        End Property

        ''' <summary>The type is of natural persons (tppPesFisJur 1; a type without it counts as natural).</summary>
        Public ReadOnly Property CR_PessoaFisica As Boolean
            Get
                Return cbTipo.SelectedIndex >= 0 AndAlso CInt(Val(CStr(If(Atual(3), 1)))) <> crEnumPessoa.I_Pessoa_Juridica
            End Get
        End Property

        ''' <summary>The type has the normal registration (tppPesFisCadastro 1; unset counts as normal).</summary>
        Public ReadOnly Property CR_CadastroNormal As Boolean
            Get
                Return cbTipo.SelectedIndex >= 0 AndAlso CInt(Val(CStr(If(Atual(4), 1)))) <> crEnumCadastro.I_Cadastro_Reduzido
            End Get
        End Property

        ''' <summary>Loads the person types.</summary>
        Public Sub CR_Carrega()
            mTipos.Clear() : cbTipo.Items.Clear()
            If CR_IncluiMsgSelecao Then mTipos.Add({"", "", Nothing, Nothing, Nothing}) : cbTipo.Items.Add("(Selecione)")
            Try
                Dim rs As ADODB.Recordset = CR77LibLogin.BDAux.BDConsulta("SELECT tppCodTipoPessoa, tppDenominacao, tppCodAgrupMatr, tppPesFisJur, tppPesFisCadastro FROM TIPO_PESSOA ORDER BY tppCodTipoPessoa")
                Try
                    Do While Not rs.EOF
                        Dim r(4) As Object
                        For i As Integer = 0 To 4
                            r(i) = rs.Fields(i).Value
                        Next
                        mTipos.Add(r)
                        cbTipo.Items.Add(Trim(CStr(r(0))) & " - " & If(IsDBNull(r(1)), "", Trim(CStr(r(1)))))
                        rs.MoveNext()
                    Loop
                Finally
                    rs.Close()
                End Try
            Catch ex As Exception
                RaiseEvent Erro(Err.Number, ex.Message, "CRTPES.CR_Carrega", 16)
            End Try
            If CR_CodTpPessoaDefault <> "" Then CR_SetTipoPessoa(CR_CodTpPessoaDefault)
        End Sub

        ''' <summary>Selects type pCodigo without raising Resposta; False when it is not listed.</summary>
        Public Function CR_SetTipoPessoa(ByVal pCodigo As String) As Boolean
            If mTipos.Count = 0 Then
                Dim padrao As String = CR_CodTpPessoaDefault
                CR_CodTpPessoaDefault = ""
                CR_Carrega()
                CR_CodTpPessoaDefault = padrao
            End If
            mSetando = True
            Try
                cbTipo.SelectedIndex = mTipos.FindIndex(Function(r) String.Equals(Trim(CStr(r(0))), Trim(pCodigo), StringComparison.OrdinalIgnoreCase))
            Finally
                mSetando = False
            End Try
            Return cbTipo.SelectedIndex >= 0
        End Function

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
