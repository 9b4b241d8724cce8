Option Strict Off
Option Explicit On

Imports VBLibrary

''' <summary>
''' Montagem da Ficha de Entrevista de Desligamento: lists, creates, changes and deletes the
''' interview forms (o76EDFichaHeader) and picks, in order, the questions each form asks
''' (o76EDFichaDetalhe). A form that individual interviews already use is not deleted.
''' </summary>
Friend Class f76EDFichaHeader
    Inherits VBLibrary.VB6Form

    ''' <summary>
    ''' Edits exit-interview forms and the ordered list of questions each form asks. Form_Load fills
    ''' the question pool once and then the list of forms. Clicking a form loads its header into the
    ''' text fields and its questions into lstFicha, and the toolbar then saves, deletes or cancels.
    ''' lfModoEdicao links these steps: it is 0 after sLimpaTela, 1 after INCLUI and 2 after a form
    ''' is picked, and saving uses it to choose Salva(1) or Salva(2). Every list item reads "code -
    ''' text", and the code is recovered by splitting on " - ".
    ''' </summary>
    Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
    Public WithEvents lstFichas As VBLibrary.VB6ListBox
    Public WithEvents txCodigo As VBLibrary.VB6TextBox
    Public WithEvents txDenominacao As VBLibrary.VB6TextBox
    Public WithEvents lstQuestoes As VBLibrary.VB6ListBox
    Public WithEvents lstFicha As VBLibrary.VB6ListBox
    Public WithEvents cmdInclui As VBLibrary.VB6CommandButton
    Public WithEvents cmdExclui As VBLibrary.VB6CommandButton

    Private oFicha As New o76EDFichaHeader
    Private oDetalhe As New o76EDFichaDetalhe
    Private lsUsrPrivInd As String = ""
    Private lfModoEdicao As Short

    Public Sub New()
        MyBase.New()
        InitializeComponents()
    End Sub

    Protected Overrides Sub InitializeComponents()
        Me.ObjectIsInitializing = True
        Me.Text = "Montagem da Ficha de Entrevista"
        Me.MDIChild = True
        Me.ClientSize = New System.Drawing.Size(760, 380)
        CRTBAR1 = New CRToolBar80.CRTBAR With {.Dock = DockStyle.Top}
        lstFichas = New VBLibrary.VB6ListBox With {.Location = New System.Drawing.Point(8, 48), .Size = New System.Drawing.Size(200, 320)}
        txCodigo = sCampo("Código", 48, 80)
        txDenominacao = sCampo("Denominação", 78, 300)
        txDenominacao.MaxLength = 150
        Controls.Add(New VBLibrary.VB6Label With {.Text = "Questões", .Location = New System.Drawing.Point(216, 110), .AutoSize = True})
        lstQuestoes = New VBLibrary.VB6ListBox With {.Location = New System.Drawing.Point(216, 128), .Size = New System.Drawing.Size(240, 240)}
        cmdInclui = New VBLibrary.VB6CommandButton With {.Text = ">", .Location = New System.Drawing.Point(464, 190), .Size = New System.Drawing.Size(32, 24)}
        cmdExclui = New VBLibrary.VB6CommandButton With {.Text = "<", .Location = New System.Drawing.Point(464, 222), .Size = New System.Drawing.Size(32, 24)}
        Controls.Add(New VBLibrary.VB6Label With {.Text = "Questões da Ficha (em ordem)", .Location = New System.Drawing.Point(504, 110), .AutoSize = True})
        lstFicha = New VBLibrary.VB6ListBox With {.Location = New System.Drawing.Point(504, 128), .Size = New System.Drawing.Size(248, 240)}
        Controls.AddRange(New Control() {lstFichas, lstQuestoes, cmdInclui, cmdExclui, lstFicha, CRTBAR1})
        Me.ObjectIsInitializing = False
    End Sub

    ''' <summary>
    ''' Adds a caption at x 216 and a text box at x 310 on the same row, with the caption 3 pixels
    ''' lower. The box width is pLargura times 15, so 80 gives 1200.
    ''' </summary>
    Private Function sCampo(ByVal pTitulo As String, ByVal pTop As Integer, ByVal pLargura As Integer) As VBLibrary.VB6TextBox
        Controls.Add(New VBLibrary.VB6Label With {.Text = pTitulo, .Location = New System.Drawing.Point(216, pTop + 3), .AutoSize = True})
        sCampo = New VBLibrary.VB6TextBox With {.Location = New System.Drawing.Point(310, pTop), .Width = pLargura * 15}
        Controls.Add(sCampo)
    End Function

    Private Sub Form_Load() Handles MyBase.Load
        Dim oQuestao As New o76EDQuestoes
        Call setaHelpContextID(Me)
        Call CR_s76CenterForm(Me)
        SetaConexao(oFicha.BD)
        oFicha.TipoBanco = HSIS.BDClasse
        SetaConexao(oDetalhe.BD)
        oDetalhe.TipoBanco = HSIS.BDClasse
        lsUsrPrivInd = S_Priv.EntrMontFi
        ' The question pool is read only here, so questions added elsewhere appear only after the
        ' form is reopened.
        With oQuestao
            SetaConexao(.BD)
            .TipoBanco = HSIS.BDClasse
            .TotalSet = True
            .MontaSet()
            ' The record-set pattern used throughout: TotalSet True with MontaSet opens the whole
            ' set, the loop runs while Retorno is 0, and LeProximo advances.
            Do While .Retorno = 0
                lstQuestoes.AddItem(.CodQuestao & " - " & .texto)
                .LeProximo()
            Loop
        End With
        sLimpaTela()
        sCarregaLista()
    End Sub

    Private Sub sCarregaLista()
        lstFichas.Clear()
        With oFicha
            .TotalSet = True
            .MontaSet()
            Do While .Retorno = 0
                lstFichas.AddItem(.CodFicha & " - " & .Denominacao)
                .LeProximo()
            Loop
        End With
    End Sub

    Private Sub sLimpaTela()
        txCodigo.Text = ""
        txCodigo.Enabled = False
        txDenominacao.Text = ""
        lstFicha.Clear()
        cmdInclui.Enabled = False
        cmdExclui.Enabled = False
        lfModoEdicao = 0
        CRTBAR1.CR_SetBarra("10222")
    End Sub

    Private Sub sHabilitaEdicao()
        cmdInclui.Enabled = True
        cmdExclui.Enabled = True
        CRTBAR1.CR_SetBarra(IIf(lfModoEdicao = 1, "20211", "10111"))
    End Sub

    Private Sub lstFichas_Click() Handles lstFichas.Click
        If lstFichas.ListIndex < 0 Then Exit Sub
        With oFicha
            .TotalSet = False
            ' With TotalSet False the key selects a single form. The key is the text before the
            ' first " - ", so "3 - Padrão" gives "3".
            .CodFicha = Split(lstFichas.Text, " - ")(0)
            .MontaSet()
            ' If the form is not found, the fields keep what they showed before and edit mode is
            ' not entered.
            If .Retorno <> 0 Then Exit Sub
            txCodigo.Text = .CodFicha
            txDenominacao.Text = .Denominacao
        End With
        lstFicha.Clear()
        With oDetalhe
            .CodFicha = txCodigo.Text
            .TotalSet = True
            .MontaSet()
            Do While .Retorno = 0
                lstFicha.AddItem(.CodQuestao & " - " & .texto)
                .LeProximo()
            Loop
        End With
        lfModoEdicao = 2
        sHabilitaEdicao()
    End Sub

    Private Sub cmdInclui_Click() Handles cmdInclui.Click
        If lstQuestoes.ListIndex < 0 Then Exit Sub
        ' Copies the display text, so the code can be split off again on save. The item goes to
        ' the end of the list, and that position becomes its order.
        lstFicha.AddItem(lstQuestoes.Text)
    End Sub

    Private Sub cmdExclui_Click() Handles cmdExclui.Click
        If lstFicha.ListIndex >= 0 Then lstFicha.RemoveItem(lstFicha.ListIndex)
    End Sub

    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
        Dim i As Short
        On Error GoTo TrataErro
        Select Case Button.Key
            Case "SAI"
                VB6Methods.Unload6(Me)
                Exit Sub
            Case "INCLUI"
                If Not CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crINCLUI, 0) Then Exit Sub
                sLimpaTela()
                txCodigo.Enabled = True
                lfModoEdicao = 1
                sHabilitaEdicao()
            Case "SALVA"
                If Trim(txCodigo.Text) = "" Then
                    Call oErr.CR_Msg(13, MsgBoxStyle.Critical, "Crítica")
                    Exit Sub
                End If
                If Trim(txDenominacao.Text) = "" Then
                    Call oErr.CR_Msg(14, MsgBoxStyle.Critical, "Crítica")
                    Exit Sub
                End If
                With oFicha
                    .CodFicha = Trim(txCodigo.Text)
                    .Denominacao = txDenominacao.Text
                    .BuscaChave()
                    ' BuscaChave runs first, with the key just set. Salva then gets 1 in new-form
                    ' mode and 2 in any other mode.
                    .Salva(IIf(lfModoEdicao = 1, 1, 2))
                    If .Retorno <> 0 Then
                        Call oErr.CR_Msg(.Retorno, MsgBoxStyle.Critical, "Gravação")
                        Exit Sub
                    End If
                End With
                ' The questions are written again in the order shown: the ones taken off the
                ' list are deleted, the others inserted or updated with their new position.
                With oDetalhe
                    .CodFicha = oFicha.CodFicha
                    .TotalSet = True
                    .MontaSet()
                    Do While .Retorno = 0
                        ' fPosicao returns -1 for a stored question that is no longer in lstFicha.
                        If fPosicao(.CodQuestao) < 0 Then
                            .Exclui(HSIS.CodEmpresa)
                        End If
                        .LeProximo()
                    Loop
                    For i = 0 To lstFicha.ListCount - 1
                        .CodFicha = oFicha.CodFicha
                        .CodQuestao = CShort(Split(lstFicha.List(i), " - ")(0))
                        ' The order is the 1-based list position: with items "7 - ..." and "3 -
                        ' ...", question 7 gets order 1 and question 3 gets order 2.
                        .OrdemQuestao = i + 1
                        ' BuscaChave's result chooses Salva(2) for a question already on the form
                        ' and Salva(1) otherwise.
                        .Salva(IIf(.BuscaChave(), 2, 1))
                    Next
                End With
                oAudit.CR_Registra("Montagem da Ficha/" & IIf(lfModoEdicao = 1, "Inclui", "Edita") & "/Ficha: " & txCodigo.Text)
                sLimpaTela()
                sCarregaLista()
            Case "EXCLUI"
                If Not CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crEXCLUI, 0) Then Exit Sub
                oFicha.CodFicha = txCodigo.Text
                ' A non-zero result means interviews use this form, and nothing is deleted.
                If oFicha.TemFichaAssociada() <> 0 Then
                    VB6Methods.MsgBox6("Existem entrevistas que usam esta ficha; ela não pode ser excluída.", MsgBoxStyle.Critical, "Crítica")
                    Exit Sub
                End If
                If oErr.CR_Msg(12, 292, "Confirmação") <> MsgBoxResult.Yes Then Exit Sub
                ' Question rows are deleted before the header. One row is deleted per item now in
                ' lstFicha, with the code taken from each item's text.
                For i = 0 To lstFicha.ListCount - 1
                    oDetalhe.CodFicha = txCodigo.Text
                    oDetalhe.CodQuestao = CShort(Split(lstFicha.List(i), " - ")(0))
                    oDetalhe.Exclui(HSIS.CodEmpresa)
                Next
                oFicha.Exclui()
                oAudit.CR_Registra("Montagem da Ficha/Exclui/Ficha: " & txCodigo.Text)
                sLimpaTela()
                sCarregaLista()
            Case "CANCELA"
                sLimpaTela()
        End Select
        Exit Sub
TrataErro:
        Call oErr.CR_ExibeErros(Err.Number, Err.Description, MsgBoxStyle.Critical, "Operação", 0)
    End Sub

    ''' <summary>
    ''' Returns the index of the last item whose code equals pCodQuestao, or -1. Val reads the
    ''' leading number, so with "5 - A" and "12 - B", code 12 gives 1.
    ''' </summary>
    Private Function fPosicao(ByVal pCodQuestao As Short) As Short
        Dim i As Short
        fPosicao = -1
        For i = 0 To lstFicha.ListCount - 1
            If Val(Split(lstFicha.List(i), " - ")(0)) = pCodQuestao Then fPosicao = i
        Next
    End Function

End Class
