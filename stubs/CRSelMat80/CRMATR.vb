' Stands in for CRSelMat80 (the suite's person/registration selector, CRMATR, and its start module
' CRLibMatric): the user types a registration number (matrícula: Enter or leaving the box) or part
' of a name (Enter or the search button); the control
' finds the person in MATRICULA_EXTERNA of the company (candidates or employees as MATRIC.Candidato
' says, inactive ones as MATRIC.Situacao says), offers a list when several match, and raises
' ValidaAntes, then Resposta(True) with the person in the CR_o* properties (Resposta(False) when
' none is found, Erro on a database error).
Namespace CRSelMat80

    Public Enum crEnumTipoCadastro
        Normal = 0
        crCadastroNormal = 0
        crSelCadPessoaNormal = 0
        crTpCadEmpregados = 0
        crEnumCadastroTodos = 1
        DMATR_CADASTRO_GERAL = 1
        crCadCandidato = 2
    End Enum

    Public Enum crEnumTipoPessoa
        Todas = 0
        crSelPessoaTodos = 0
        crFuncionario = 1
        crTPESFisica = 1
        crTpPessFisica = 1
        DMATR_PESSOA_FISICA = 1
        crEnumTipoAluno = 2
        crPessoaNaoRetorna = 3
    End Enum

    ''' <summary>Which last situations are found: all, all but the inactive (mteUltSituacao 3), or
    ''' only the inactive.</summary>
    Public Enum crEnumUltimaSituacao
        crTodas = 0
        crSituacaoTodos = 0
        crSelSituacaoTodas = 0
        crEnumTodasSituacoes = 0
        DMATR_ULTIMA_SITUACAO_TODAS = 0
        crNaoRetornaInativa = 1
        crSituacaoDemitida = 2
    End Enum

    ''' <summary>Settings of the selectors CR_fStartMATRIC starts: each search reads them as they are then
    ''' (f77CadBasico's group options change MATRIC.Candidato after the start).</summary>
    Public Class cMatricConfig
        Public Candidato As Short
        Public Cadastro As crEnumTipoCadastro
        Public Pessoa As crEnumTipoPessoa
        Public Situacao As crEnumUltimaSituacao
        Public PermiteSelecao As Boolean = True
        Public TituloQuadro As String = ""
    End Class

    ''' <summary>Start module of the selector (the forms use CRLibMatric.MATRIC, MATRIC and
    ''' CR_fStartMATRIC; the program imports CRSelMat80).</summary>
    Public Module CRLibMatric
        Public MATRIC As New cMatricConfig

        ''' <summary>Starts pCtl with the MATRIC settings: clears it and makes it ready for a search.</summary>
        Public Function CR_fStartMATRIC(ByVal pCtl As CRMATR) As Boolean
            If pCtl Is Nothing Then Return False
            pCtl.Configura(MATRIC)
            Return True
        End Function
    End Module

    Public Class CRMATR
        Inherits System.Windows.Forms.UserControl
        Implements System.ComponentModel.ISupportInitialize

        Public Enum crEnumFiltroTamImgExpress
            crFiltroNenhum = 0
        End Enum

        Public Event Resposta(ByVal Status As Boolean)
        Public Event Erro(ByVal CodErro As Integer, ByVal Descricao As String, ByVal Onde As String, ByVal Tipo As Short)
        Public Event ValidaAntes(ByRef Cancela As Boolean)

        Public ReadOnly txMatricula As New TextBox With {.Name = "txMatricula", .Width = 90}
        Public ReadOnly txNome As New TextBox With {.Name = "txNome", .Width = 260}
        Public ReadOnly cmdBusca As New Button With {.Name = "cmdBusca", .Text = "...", .Width = 28}
        Private ReadOnly lblQuadro As New Label With {.AutoSize = True}
        Private mCfg As New cMatricConfig
        Private mBloqueado As Boolean

        Public Property AutoRedraw As Boolean
        Public Property BackStyle As VBLibrary.VB6BackStyleConstants
        Public Property ScaleMode As VBLibrary.VBRUN.ScaleModeConstants

        Public Property CR_oCodPessoa As Integer
        Public Property CR_oMatricula As String = ""
        Public Property CR_oNomePessoa As String = ""
        Public Property CR_oNroFilial As Integer
        Public Property CR_oCodAgrupMatr As String = ""
        Public Property CR_oUltimaSituacao As String = ""
        Public Property CR_oReserva As String = ""
        Public Property CR_oCodLotacao As String = ""
        Public Property CR_oTpPessoaCodigo As String = ""
        Public Property CR_oTpPessoaDenom As String = ""
        Public Property CR_oTpPessoaFisica As Short
        Public Property CR_oTpPessoaCadastro As Short
        ''' <summary>Company searched; empty means the session's company.</summary>
        Public Property CR_iCodEmpresa As String = ""

        Public Sub New()
            MyBase.New()
            Dim p As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .WrapContents = True}
            p.Controls.Add(New Label With {.Text = "Matrícula:", .AutoSize = True, .Margin = New Padding(3, 7, 0, 0)})
            p.Controls.Add(txMatricula)
            p.Controls.Add(New Label With {.Text = "Nome:", .AutoSize = True, .Margin = New Padding(3, 7, 0, 0)})
            p.Controls.Add(txNome)
            p.Controls.Add(cmdBusca)
            p.Controls.Add(lblQuadro)
            Controls.Add(p)
            Size = New Size(414, 76)
            AddHandler txMatricula.KeyDown, Sub(s, e)
                                                 If e.KeyCode = Keys.Enter Then e.SuppressKeyPress = True : CR_BuscaMatricula(txMatricula.Text)
                                             End Sub
            AddHandler txNome.KeyDown, Sub(s, e)
                                            If e.KeyCode = Keys.Enter Then e.SuppressKeyPress = True : CR_BuscaNome(txNome.Text)
                                        End Sub
            AddHandler txMatricula.Leave, Sub()
                                               If Trim(txMatricula.Text) <> "" AndAlso Trim(txMatricula.Text) <> CR_oMatricula Then CR_BuscaMatricula(txMatricula.Text)
                                           End Sub
            AddHandler cmdBusca.Click, Sub()
                                            If Trim(txMatricula.Text) <> "" Then CR_BuscaMatricula(txMatricula.Text) Else CR_BuscaNome(txNome.Text)
                                        End Sub
        End Sub

        ''' <summary>Reserve mark to write on the person's registration (kept in CR_oReserva).</summary>
        Public Property CR_iReserva As String
            Get
                Return CR_oReserva
            End Get
            Set(value As String)
                CR_oReserva = value
            End Set
        End Property

        ''' <summary>Locks the typing (a record is being edited).</summary>
        Public Property CR_iBloqueado As Boolean
            Get
                Return mBloqueado
            End Get
            Set(value As Boolean)
                mBloqueado = value
                txMatricula.ReadOnly = value : txNome.ReadOnly = value : cmdBusca.Enabled = Not value
            End Set
        End Property

        Friend Sub Configura(ByVal pCfg As cMatricConfig)
            mCfg = pCfg
            lblQuadro.Text = mCfg.TituloQuadro
            CR_Reset()
        End Sub

        ''' <summary>Puts the cursor in the registration box.</summary>
        Public Sub SetFocus()
            txMatricula.Focus()
        End Sub

        ''' <summary>Clears the person and the boxes.</summary>
        Public Sub CR_Reset()
            CR_oCodPessoa = 0 : CR_oMatricula = "" : CR_oNomePessoa = "" : CR_oNroFilial = 0
            CR_oCodAgrupMatr = "" : CR_oUltimaSituacao = "" : CR_oReserva = "" : CR_oCodLotacao = ""
            CR_oTpPessoaCodigo = "" : CR_oTpPessoaDenom = "" : CR_oTpPessoaFisica = 0 : CR_oTpPessoaCadastro = 0
            txMatricula.Text = "" : txNome.Text = ""
        End Sub

        ''' <summary>Shows the person of code pCodPessoa (no events).</summary>
        Public Function CR_SetPessoa(ByVal pCodPessoa As Integer) As Boolean
            Dim l = Procura("mteCodPessoa = ?", pCodPessoa, False)
            If l Is Nothing OrElse l.Count = 0 Then CR_Reset() : Return False
            Mostra(l(0))
            Return True
        End Function

        ''' <summary>Finds the person by registration number; raises ValidaAntes and Resposta.</summary>
        Private Sub CR_BuscaMatricula(ByVal pMatricula As String)
            If mBloqueado Then Exit Sub
            If Trim(pMatricula) = "" Then Exit Sub
            Escolhe(Procura("mteNroMatrExterno = ?", Trim(pMatricula), True))
        End Sub

        ''' <summary>Finds people whose name holds pNome; a list is offered when several match.</summary>
        Private Sub CR_BuscaNome(ByVal pNome As String)
            If mBloqueado Then Exit Sub
            If Trim(pNome) = "" Then Exit Sub
            Escolhe(Procura("mteNomeExtenso LIKE ?", "%" & Trim(pNome) & "%", True))
        End Sub

        Private Sub Escolhe(ByVal l As List(Of Dictionary(Of String, Object)))
            If l Is Nothing Then Exit Sub
            If l.Count = 0 Then
                CR_Reset()
                RaiseEvent Resposta(False)
                Exit Sub
            End If
            Dim r As Dictionary(Of String, Object) = l(0)
            If l.Count > 1 Then
                If Not mCfg.PermiteSelecao Then CR_Reset() : RaiseEvent Resposta(False) : Exit Sub
                r = EscolheNaLista(l)
                If r Is Nothing Then Exit Sub
            End If
            Mostra(r)
            Dim cancela As Boolean
            RaiseEvent ValidaAntes(cancela)
            If cancela Then CR_Reset() : Exit Sub
            RaiseEvent Resposta(True)
        End Sub

        Private Function EscolheNaLista(ByVal l As List(Of Dictionary(Of String, Object))) As Dictionary(Of String, Object)
            Using f As New Form With {.Name = "fEscolhePessoa", .Text = "Pessoas", .Size = New Size(480, 360), .StartPosition = FormStartPosition.CenterScreen}
                Dim lv As New ListView With {.View = View.Details, .FullRowSelect = True, .MultiSelect = False, .HideSelection = False, .Dock = DockStyle.Fill}
                lv.Columns.Add("Matrícula", 90) : lv.Columns.Add("Nome", 340)
                For Each r In l
                    lv.Items.Add(New ListViewItem({Texto(r("mteNroMatrExterno")), Texto(r("mteNomeExtenso"))}))
                Next
                lv.Items(0).Selected = True
                Dim ok As New Button With {.Text = "OK", .DialogResult = DialogResult.OK, .Dock = DockStyle.Bottom}
                f.Controls.Add(lv) : f.Controls.Add(ok) : f.AcceptButton = ok
                AddHandler lv.DoubleClick, Sub() f.DialogResult = DialogResult.OK
                If f.ShowDialog() <> DialogResult.OK OrElse lv.SelectedIndices.Count = 0 Then Return Nothing
                Return l(lv.SelectedIndices(0))
            End Using
        End Function

        Private Sub Mostra(ByVal r As Dictionary(Of String, Object))
            CR_oCodPessoa = CInt(Val(Texto(r("mteCodPessoa"))))
            CR_oMatricula = Texto(r("mteNroMatrExterno"))
            CR_oNomePessoa = Texto(r("mteNomeExtenso"))
            CR_oNroFilial = CInt(Val(Texto(r("mteNroFilial"))))
            CR_oCodAgrupMatr = Texto(r("mteCodAgrupMatr"))
            CR_oUltimaSituacao = Texto(r("mteUltSituacao"))
            CR_oReserva = Texto(r("mteReserva"))
            CR_oTpPessoaCodigo = Texto(r("pesTipoPessoa"))
            CR_oTpPessoaDenom = Texto(r("tppDenominacao"))
            CR_oTpPessoaFisica = CShort(Val(Texto(r("tppPesFisJur"))))
            CR_oTpPessoaCadastro = CShort(Val(Texto(r("tppPesFisCadastro"))))
            CR_oCodLotacao = Texto(r("pfuCodLotacao"))
            txMatricula.Text = CR_oMatricula
            txNome.Text = CR_oNomePessoa
        End Sub

        Private Shared Function Texto(ByVal v As Object) As String
            If v Is Nothing OrElse IsDBNull(v) Then Return ""
            Return Trim(CStr(v))
        End Function

        ''' <summary>Rows of the company's registrations matching pCond (one ? parameter) and the
        ''' selector's filters; Nothing after a database error (raised as Erro).</summary>
        Private Function Procura(ByVal pCond As String, ByVal pValor As Object, ByVal pFiltra As Boolean) As List(Of Dictionary(Of String, Object))
            Dim emp As String = If(CR_iCodEmpresa <> "", CR_iCodEmpresa, CR77LibLogin.HSIS.CodEmpresa)
            Dim sql As String = "SELECT mteCodPessoa, mteNroMatrExterno, mteNomeExtenso, mteNroFilial, mteCodAgrupMatr, mteUltSituacao, mteReserva," &
                " pesTipoPessoa, tppDenominacao, tppPesFisJur, tppPesFisCadastro, pfuCodLotacao" &
                " FROM MATRICULA_EXTERNA LEFT JOIN PESSOA_PESS ON pesCodPessoa = mteCodPessoa" &
                " LEFT JOIN TIPO_PESSOA ON tppCodTipoPessoa = pesTipoPessoa" &
                " LEFT JOIN PESSOA_FUNC ON pfuCodPessoa = mteCodPessoa" &
                " WHERE mteCodEmpresa = ? AND " & pCond
            Dim pars As New List(Of Object) From {emp, pValor}
            If pFiltra Then
                sql &= " AND mteCandidato = ?"
                pars.Add(CInt(mCfg.Candidato))
                If mCfg.Situacao = crEnumUltimaSituacao.crNaoRetornaInativa Then sql &= " AND (mteUltSituacao IS NULL OR mteUltSituacao <> '3')"
                If mCfg.Situacao = crEnumUltimaSituacao.crSituacaoDemitida Then sql &= " AND mteUltSituacao = '3'"
            End If
            sql &= " ORDER BY mteNomeExtenso"
            Dim l As New List(Of Dictionary(Of String, Object))
            Try
                Dim rs As ADODB.Recordset = CR77LibLogin.BDAux.BDConsulta(sql, pars.ToArray())
                Try
                    Do While Not rs.EOF
                        Dim d As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
                        For i As Integer = 0 To rs.Fields.Count - 1
                            d(rs.Fields(i).Name) = rs.Fields(i).Value
                        Next
                        l.Add(d)
                        rs.MoveNext()
                    Loop
                Finally
                    rs.Close()
                End Try
            Catch ex As Exception
                RaiseEvent Erro(Err.Number, ex.Message, "CRMATR.Procura", 16)
                Return Nothing
            End Try
            Return l
        End Function

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
