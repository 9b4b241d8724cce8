Option Strict Off
Option Explicit On

Imports VBLibrary

''' <summary>
''' Ficha Individual da Entrevista de Desligamento: shows the questions of the interview form
''' S_rscCodFicha (o76EDFichaDetalhe) for the collaborator chosen in f76EDSelRescisaoGuia, and keeps
''' the answers (o76EDFichaIndiv): the chosen column of a column question, the text of a textual one.
''' </summary>
Friend Class f76EDFichaIndiv
    Inherits VBLibrary.VB6Form

    ''' <summary>
    ''' Builds one row per question of form S_rscCodFicha for a single collaborator and keeps the
    ''' answers. sMostraTela reads the questions in order, and for each one reads the stored answer
    ''' through sPosicionaResposta. It then adds a label and an answer control to pnlQuestoes, and
    ''' records the question code and the control in the parallel lists lQuestoes and lRespostas.
    ''' Saving walks those lists by index and writes one answer per question, while deleting and
    ''' cancelling rebuild the panel from the database. The form, collaborator and privilege come
    ''' from the shared S_rsc values.
    ''' </summary>
    Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
    Public WithEvents lblColaborador As VBLibrary.VB6Label
    Public WithEvents pnlQuestoes As System.Windows.Forms.Panel

    Private oDetalhe As New o76EDFichaDetalhe
    Private oTitCol As New o76EDTituloColuna
    Private oResposta As New o76EDFichaIndiv
    ''' <summary>Question code and answer control of each row, in the order of the form.</summary>
    Private lQuestoes As New List(Of Short)
    Private lRespostas As New List(Of Control)

    Public Sub New()
        MyBase.New()
        InitializeComponents()
    End Sub

    Protected Overrides Sub InitializeComponents()
        Me.ObjectIsInitializing = True
        Me.Text = "Ficha de Entrevista de Desligamento"
        Me.ClientSize = New System.Drawing.Size(640, 440)
        CRTBAR1 = New CRToolBar80.CRTBAR With {.Dock = DockStyle.Top}
        lblColaborador = New VBLibrary.VB6Label With {.Location = New System.Drawing.Point(8, 46), .AutoSize = True}
        pnlQuestoes = New System.Windows.Forms.Panel With {.Location = New System.Drawing.Point(8, 70), .Size = New System.Drawing.Size(624, 362), .AutoScroll = True}
        Controls.AddRange(New Control() {lblColaborador, pnlQuestoes, CRTBAR1})
        Me.ObjectIsInitializing = False
    End Sub

    Private Sub Form_Load() Handles MyBase.Load
        Call setaHelpContextID(Me)
        Call CR_s76CenterForm(Me)
        SetaConexao(oDetalhe.BD)
        oDetalhe.TipoBanco = HSIS.BDClasse
        SetaConexao(oTitCol.BD)
        oTitCol.TipoBanco = HSIS.BDClasse
        SetaConexao(oResposta.BD)
        oResposta.TipoBanco = HSIS.BDClasse
        lblColaborador.Caption = "Ficha: " & S_rscCodFicha & "   Matrícula: " & S_rscMatricula & " - " & S_rscNomeColaborador
        sMostraTela()
    End Sub

    Private Sub sMostraTela()
        Dim lTop As Integer = 0
        Dim cb As VBLibrary.VB6ComboBox
        Dim tx As VBLibrary.VB6TextBox
        Dim c As Control
        ' Everything is rebuilt from scratch, so the panel and the two lists always hold the same
        ' rows in the same order.
        pnlQuestoes.Controls.Clear()
        lQuestoes.Clear()
        lRespostas.Clear()
        With oDetalhe
            .CodFicha = S_rscCodFicha
            .TotalSet = True
            .MontaSet()
            Do While .Retorno = 0
                c = New VBLibrary.VB6Label With {.Location = New System.Drawing.Point(0, lTop + 3), .Size = New System.Drawing.Size(340, 20)}
                c.Text = .CodQuestao & " - " & .texto & " " & .texto1
                pnlQuestoes.Controls.Add(c)
                ' This must run before the answer control is built, because the combo selection
                ' and the text box below read oResposta, which now holds this question's stored
                ' answer, if any.
                sPosicionaResposta(.CodQuestao)
                ' A TipoResposta of 0 gets a drop-down of the column titles for its TipoQuestao;
                ' any other value gets a free-text box.
                If .TipoResposta = 0 Then
                    cb = New VBLibrary.VB6ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
                    oTitCol.TipoQuestao = .TipoQuestao
                    oTitCol.TotalSet = True
                    oTitCol.MontaSet()
                    Do While oTitCol.Retorno = 0
                        cb.AddItem(oTitCol.TituloColuna)
                        ' ItemData keeps NroOrdem, so the stored ColunaResposta is matched and
                        ' saved back by that value rather than by list position.
                        cb.ItemData(cb.NewIndex) = oTitCol.NroOrdem
                        oTitCol.LeProximo()
                    Loop
                    For i As Short = 0 To cb.ListCount - 1
                        ' An item is selected only when an answer was found and its column
                        ' matches; otherwise the combo starts with nothing selected.
                        If oResposta.Retorno = 0 AndAlso cb.ItemData(i) = oResposta.ColunaResposta Then cb.ListIndex = i
                    Next
                    c = cb
                Else
                    tx = New VBLibrary.VB6TextBox
                    If oResposta.Retorno = 0 Then tx.Text = oResposta.TextoResposta1
                    c = tx
                End If
                c.Location = New System.Drawing.Point(350, lTop)
                c.Width = 250
                pnlQuestoes.Controls.Add(c)
                lQuestoes.Add(.CodQuestao)
                lRespostas.Add(c)
                ' Rows are 28 pixels apart, so the third question sits at top 56, with its label 3
                ' pixels lower.
                lTop += 28
                .LeProximo()
            Loop
        End With
        CRTBAR1.CR_SetBarra("0011100")
    End Sub

    ''' <summary>Reads into oResposta the stored answer of one question (Retorno 0 when there is one).</summary>
    Private Sub sPosicionaResposta(ByVal pCodQuestao As Short)
        With oResposta
            .CodEmpresa = HSIS.CodEmpresa
            .CodPessoa = S_rscCodPessoa
            .CodFicha = S_rscCodFicha
            ' NroFicha is 0 here and in the save and delete code, so answers are always read and
            ' written with the same NroFicha.
            .NroFicha = 0
            .CodQuestao = pCodQuestao
            .TotalSet = False
            .MontaSet()
        End With
    End Sub

    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
        Dim i As Short
        On Error GoTo TrataErro
        Select Case Button.Key
            Case "SAI"
                VB6Methods.Unload6(Me)
                Exit Sub
            Case "SALVA"
                If Not CR_f76ChecaUsrPriv(S_rscUsrPriv, CRSegMgr80.crEnumPrivilegios.crPrivAlterar, 0) Then Exit Sub
                For i = 0 To lQuestoes.Count - 1
                    With oResposta
                        .CodEmpresa = HSIS.CodEmpresa
                        .CodPessoa = S_rscCodPessoa
                        .CodFicha = S_rscCodFicha
                        .NroFicha = 0
                        .CodQuestao = lQuestoes(i)
                        ' Both answer fields are cleared first. A column row therefore saves empty
                        ' text, a text row saves column 0, and a combo with nothing selected also
                        ' saves column 0.
                        .ColunaResposta = 0
                        .TextoResposta1 = ""
                        If TypeOf lRespostas(i) Is VBLibrary.VB6ComboBox Then
                            With CType(lRespostas(i), VBLibrary.VB6ComboBox)
                                If .ListIndex >= 0 Then oResposta.ColunaResposta = .ItemData(.ListIndex)
                            End With
                        Else
                            .TextoResposta1 = lRespostas(i).Text
                        End If
                        ' BuscaChave runs with the key just set, before Salva(-1).
                        .BuscaChave()
                        .Salva(-1)
                        ' A failed save stops the loop: later questions are left unsaved, and no
                        ' audit entry is written and the screen is not reloaded.
                        If .Retorno <> 0 Then Exit Sub
                    End With
                Next
                oAudit.CR_Registra("Ficha Entrevista/Edita/Matr: " & S_rscMatricula & "/Ficha: " & S_rscCodFicha)
                sMostraTela()
            Case "EXCLUI"
                If Not CR_f76ChecaUsrPriv(S_rscUsrPriv, CRSegMgr80.crEnumPrivilegios.crEXCLUI, 0) Then Exit Sub
                If oErr.CR_Msg(12, 292, "Confirmação") <> MsgBoxResult.Yes Then Exit Sub
                With oResposta
                    .CodEmpresa = HSIS.CodEmpresa
                    .CodPessoa = S_rscCodPessoa
                    .CodFicha = S_rscCodFicha
                    .NroFicha = 0
                    .Exclui(0)
                End With
                oAudit.CR_Registra("Ficha Entrevista/Exclui/Matr: " & S_rscMatricula & "/Ficha: " & S_rscCodFicha)
                ' The panel is rebuilt from what is still stored after the delete.
                sMostraTela()
            Case "CANCELA"
                sMostraTela()
        End Select
        Exit Sub
TrataErro:
        Call oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)
    End Sub

End Class
