' Stands in for CRToolBar80 (the suite's record toolbar user control, CRTBAR): a row of buttons
' Incluir, Editar, Excluir, Salvar, Cancelar, Selecionar, Imprimir and Sair whose clicks raise
' Clicado with the button (Button.Key = INCLUI, EDITA, EXCLUI, SALVA, CANCELA, SELECT, IMPRIME, SAI).
' CR_SetBarra takes one digit per button in that order (0 hidden, 1 enabled, 2 disabled); Sair is
' always shown; Selecionar is shown only while CR_PermiteSelecao is on. While a click is being
' handled CR_BotaoAtivo answers False, so a form whose QueryUnload asks "exit?" and clicks Sair when
' Sair is active does not ask again for the unload that Sair itself starts.
Namespace CRToolBar80

    ''' <summary>Toolbar buttons by position (1-based, the order of CR_SetBarra). The callers name
    ''' the same button in several ways.</summary>
    Public Enum crEnumTBBotoes
        crtbInclui = 1
        crTBBotIncluir = 1
        crTBEdita = 2
        crEnumTBEdita = 2
        crTB_EDITA = 2
        crTBBotAlterar = 2
        crtbarBotaoAltera = 2
        crTBExcluir = 3
        crTBExclui = 3
        crTBApaga = 3
        crTB_EXCLUI = 3
        crTBBotExcluir = 3
        crTBGravar = 4
        crtbGrava = 4
        crTBSalva = 4
        crTB_SALVA = 4
        CRSalvar = 4
        CRTB_SALVAR = 4
        crtbarBotaoSalva = 4
        crTBBotaoSalva = 4
        crTBBotGravar = 4
        crBtnSave = 4
        btGravar = 4
        btnGravar = 4
        tbGravar = 4
        bSalvar = 4
        enumTBBotaoSalvar = 4
        enumTBBotaoSalvaCr = 4
        crTbConfirma = 4
        crTBOK = 4
        crEnumTBOk = 4
        crTbDesfaz = 5
        crTBDesfazer = 5
        crTBUndo = 5
        crTBRestaura = 5
        crTBCancela = 5
        crTB_CANCELA = 5
        crTBotaoCancela = 5
        crtbarBotaoCancela = 5
        crBotaoDesiste = 5
        crBtnCancel = 5
        tbCancelar = 5
        bCancelar = 5
        btnDesfazer = 5
        CANCELA = 5
        CRLimpar = 5
        crEnumTBRefresh = 5
        crRFSH = 5
        crTBAtualizar = 5
        tbOpcao = 2
        cCRTBSalva = 4
        cCRTBRefresh = 5
        TBINCLUI = 1
        TBExclui = 3
        TBOK = 4
        TBCancela = 5
        crTBLiberador = 5
        crTBProximo = 5
        e7tbPesquisar = 5
        crTBSelecao = 6
        crTBPesquisa = 6
        CTE_CONSULTAR = 6
        btObservacao = 6
        crTBIMPRIME = 7
        crTBSaida = 8
        crTBSair = 8
        crTBBotaoSaida = 8
        CR_TBBTNSair = 8
    End Enum

    ''' <summary>Button states: the digits of CR_SetBarra. CRTB_BOTAOSEMLUZ (shown unlit) is a clickable
    ''' button: its caller sets it on Salvar when an edit was made.</summary>
    Public Enum crEnumTBBotaoStatus
        crTBInvisivel = 0
        crTBEnabled = 1
        crHabilitado = 1
        crtbHabilitado = 1
        crTBStatusHabilitado = 1
        crTBStatHabilit = 1
        crTBBotaoNormal = 1
        crtbarAtivo = 1
        tbEnabled = 1
        fEnabled = 1
        berEnabled = 1
        bHabilitar = 1
        crTB_ENABLE = 1
        CRTB_BOTAOLIGADO = 1
        CRTB_BOTAOSEMLUZ = 1
        CTE_BOTAO_STATUS_HABILITADO = 1
        TBDesbloqueado = 1
        ccrEnabled = 1
        crTBStatusDesabilitado = 2
        TBBloqueado = 2
        crTBBotaoStatusDisabled = 2
        crTBBotaoDesabilitado = 2
        crTBStatDesabilit = 2
        crTBDisabled = 2
        crTB_DISABLE = 2
        crStatusDisabled = 2
        enumTBBotaoInativado = 2
    End Enum


    Public Class CRTBAR
        Inherits System.Windows.Forms.UserControl
        Implements System.ComponentModel.ISupportInitialize

        ''' <summary>Raised when a button is clicked (by the user or by CR_ClicaBotao).</summary>
        Public Event Clicado(ByVal Button As VBLibrary.VB6Button)

        Private Shared ReadOnly Chaves() As String = {"INCLUI", "EDITA", "EXCLUI", "SALVA", "CANCELA", "SELECT", "IMPRIME", "SAI"}
        Private Shared ReadOnly Titulos() As String = {"Incluir", "Editar", "Excluir", "Salvar", "Cancelar", "Selecionar", "Imprimir", "Sair"}
        Private ReadOnly mStrip As New ToolStrip With {.Dock = DockStyle.Fill, .GripStyle = ToolStripGripStyle.Hidden, .Name = "tsBotoes"}
        Private ReadOnly mBarra As New VBLibrary.VB6Toolbar
        Private ReadOnly mStatus() As Integer = {0, 0, 0, 0, 0, 0, 0, 1}
        Private mPermiteSelecao As Boolean
        Private mEmClique As Integer
        Private mAlign As VBLibrary.VBRUN.AlignConstants

        Public Sub New()
            MyBase.New()
            For i As Integer = 0 To Chaves.Length - 1
                Dim b As New ToolStripButton(Titulos(i)) With {.Name = "btn" & Chaves(i), .ToolTipText = Titulos(i)}
                b.Tag = "Key" & ChrW(13) & Chaves(i) & ChrW(10)
                Dim pos As Integer = i + 1
                AddHandler b.Click, Sub()
                                        If b.Enabled AndAlso b.Available Then CR_ClicaBotao(pos)
                                    End Sub
                mStrip.Items.Add(b)
            Next
            mBarra.ToolStrip = mStrip
            Me.Controls.Add(mStrip)
            Me.Height = 39
            Atualiza()
        End Sub

        Public Property Align As VBLibrary.VBRUN.AlignConstants
            Get
                Return mAlign
            End Get
            Set(value As VBLibrary.VBRUN.AlignConstants)
                mAlign = value
            End Set
        End Property

        Public Property AutoRedraw As Boolean

        ''' <summary>Shows the Selecionar button (selection mode of a browse form).</summary>
        Public Property CR_PermiteSelecao As Boolean
            Get
                Return mPermiteSelecao
            End Get
            Set(value As Boolean)
                mPermiteSelecao = value
                Atualiza()
            End Set
        End Property

        ''' <summary>One digit per button, in button order: 0 hidden, 1 enabled, 2 disabled. Buttons
        ''' beyond the string are hidden; Sair stays shown.</summary>
        Public Sub CR_SetBarra(ByVal pBarra As String)
            For i As Integer = 0 To 6
                Dim d As String = If(pBarra IsNot Nothing AndAlso i < pBarra.Length, pBarra.Substring(i, 1), "0")
                mStatus(i) = If(d = "1", 1, If(d = "2", 2, 0))
            Next
            Atualiza()
        End Sub

        ''' <summary>Sets one button (1-based position) to a status (0 hidden, 1 enabled, 2 disabled).</summary>
        Public Sub CR_SetBotao(ByVal pBotao As crEnumTBBotoes, ByVal pStatus As crEnumTBBotaoStatus)
            Dim i As Integer = CInt(pBotao) - 1
            If i < 0 OrElse i >= mStatus.Length Then Exit Sub
            mStatus(i) = CInt(pStatus)
            Atualiza()
        End Sub

        ''' <summary>True when the button is shown and enabled (False while a click is handled).</summary>
        Public Function CR_BotaoAtivo(ByVal pBotao As crEnumTBBotoes) As Boolean
            If mEmClique > 0 Then Return False
            Dim i As Integer = CInt(pBotao) - 1
            If i < 0 OrElse i >= mStrip.Items.Count Then Return False
            Return mStrip.Items(i).Available AndAlso mStrip.Items(i).Enabled
        End Function

        ''' <summary>Clicks the button in code: raises Clicado with it.</summary>
        Public Sub CR_ClicaBotao(ByVal pBotao As crEnumTBBotoes)
            Dim i As Integer = CInt(pBotao)
            If i < 1 OrElse i > mStrip.Items.Count Then Exit Sub
            mEmClique += 1
            Try
                RaiseEvent Clicado(mBarra.Buttons(i))
            Finally
                mEmClique -= 1
            End Try
        End Sub

        ''' <summary>Shows the captions of the buttons (True) or only their initials.</summary>
        Public Sub CR_MostraTitulo(ByVal pMostra As Boolean)
            For i As Integer = 0 To mStrip.Items.Count - 1
                mStrip.Items(i).Text = If(pMostra, Titulos(i), Titulos(i).Substring(0, 3))
            Next
        End Sub

        Private Sub Atualiza()
            For i As Integer = 0 To mStrip.Items.Count - 1
                Dim st As Integer = mStatus(i)
                If i = 5 AndAlso Not mPermiteSelecao Then st = 0
                mStrip.Items(i).Available = (st <> 0)
                mStrip.Items(i).Enabled = (st = 1)
            Next
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

    End Class

End Namespace
