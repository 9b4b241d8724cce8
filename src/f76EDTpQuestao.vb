Option Strict Off
Option Explicit On

Imports VBLibrary

''' <summary>
''' Tipos de Questões da Entrevista de Desligamento: lists, creates, changes and deletes the question
''' types (o76EDTipoQuestao) and the titles of their answer columns (o76EDTituloColuna), one title a
''' line, in column order.
''' </summary>
Friend Class f76EDTpQuestao
    Inherits VBLibrary.VB6Form

    Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
    Public WithEvents lstTipos As VBLibrary.VB6ListBox
    ''' <summary>
    ''' The code is disabled when the form is built and is never typed. INCLUI fills it from
    ''' ProximoRegistro, and selection fills it from the record.
    ''' </summary>
    Public WithEvents txCodigo As VBLibrary.VB6TextBox
    Public WithEvents txDenominacao As VBLibrary.VB6TextBox
    ''' <summary>
    ''' Index 0 is "Colunas" and 1 is "Textual". The index is saved as TipoResposta and assigned
    ''' straight back to ListIndex, so the item order must stay as it is.
    ''' </summary>
    Public WithEvents cbTipoResposta As VBLibrary.VB6ComboBox
    ''' <summary>
    ''' A multiline box that holds one column title a line; line n becomes column n.
    ''' </summary>
    Public WithEvents txColunas As VBLibrary.VB6TextBox

    Private oTpQst As New o76EDTipoQuestao
    ''' <summary>
    ''' The column titles are keyed by TipoQuestao plus NroOrdem, and they are written only after
    ''' the type itself saves.
    ''' </summary>
    Private oTitCol As New o76EDTituloColuna
    Private lsUsrPrivInd As String = ""
    Private lfModoEdicao As Short

    Public Sub New()
        MyBase.New()
        InitializeComponents()
    End Sub

    Protected Overrides Sub InitializeComponents()
        Me.ObjectIsInitializing = True
        Me.Text = "Tipos de Questões"
        Me.MDIChild = True
        Me.ClientSize = New System.Drawing.Size(560, 330)
        CRTBAR1 = New CRToolBar80.CRTBAR With {.Dock = DockStyle.Top}
        lstTipos = New VBLibrary.VB6ListBox With {.Location = New System.Drawing.Point(8, 48), .Size = New System.Drawing.Size(220, 270)}
        txCodigo = sCampo("Código", 48, 60)
        txCodigo.Enabled = False
        txDenominacao = sCampo("Denominação", 78, 300)
        txDenominacao.MaxLength = 150
        cbTipoResposta = New VBLibrary.VB6ComboBox With {.Location = New System.Drawing.Point(330, 108), .Width = 1800, .DropDownStyle = ComboBoxStyle.DropDownList}
        cbTipoResposta.AddItem("Colunas")
        cbTipoResposta.AddItem("Textual")
        Controls.Add(New VBLibrary.VB6Label With {.Text = "Tipo de Resposta", .Location = New System.Drawing.Point(236, 111), .AutoSize = True})
        Controls.Add(cbTipoResposta)
        txColunas = sCampo("Títulos das Colunas", 138, 210)
        txColunas.Multiline = True
        txColunas.Height = 2250
        Controls.Add(lstTipos)
        Controls.Add(CRTBAR1)
        Me.ObjectIsInitializing = False
    End Sub

    Private Function sCampo(ByVal pTitulo As String, ByVal pTop As Integer, ByVal pLargura As Integer) As VBLibrary.VB6TextBox
        Controls.Add(New VBLibrary.VB6Label With {.Text = pTitulo, .Location = New System.Drawing.Point(236, pTop + 3), .AutoSize = True})
        sCampo = New VBLibrary.VB6TextBox With {.Location = New System.Drawing.Point(330, pTop), .Width = pLargura * 15}
        Controls.Add(sCampo)
    End Function

    Private Sub Form_Load() Handles MyBase.Load
        Call setaHelpContextID(Me)
        Call CR_s76CenterForm(Me)
        ' Both record objects need their own connection before sCarregaLista or a click reads
        ' through them.
        SetaConexao(oTpQst.BD)
        oTpQst.TipoBanco = HSIS.BDClasse
        SetaConexao(oTitCol.BD)
        oTitCol.TipoBanco = HSIS.BDClasse
        lsUsrPrivInd = S_Priv.EntrTipQst
        sLimpaTela()
        sCarregaLista()
    End Sub

    Private Sub sCarregaLista()
        lstTipos.Clear()
        With oTpQst
            .TotalSet = True
            .MontaSet()
            Do While .Retorno = 0
                lstTipos.AddItem(.TipoQuestao & " - " & .Denominacao)
                ' ItemData keeps the numeric type, so lstTipos_Click needs no text parsing.
                lstTipos.ItemData(lstTipos.NewIndex) = .TipoQuestao
                .LeProximo()
            Loop
        End With
    End Sub

    Private Sub sLimpaTela()
        txCodigo.Text = ""
        txDenominacao.Text = ""
        ' A cleared form defaults to the first response type, "Colunas".
        cbTipoResposta.ListIndex = 0
        txColunas.Text = ""
        lfModoEdicao = 0
        CRTBAR1.CR_SetBarra("10222")
    End Sub

    Private Sub lstTipos_Click() Handles lstTipos.Click
        If lstTipos.ListIndex < 0 Then Exit Sub
        With oTpQst
            .TotalSet = False
            .TipoQuestao = lstTipos.ItemData(lstTipos.ListIndex)
            .MontaSet()
            If .Retorno <> 0 Then Exit Sub
            txCodigo.Text = CStr(.TipoQuestao)
            txDenominacao.Text = .Denominacao
            cbTipoResposta.ListIndex = .TipoResposta
        End With
        ' The titles are rebuilt in the order they are read. Each is followed by vbCrLf, so the
        ' text ends with a line break.
        txColunas.Text = ""
        With oTitCol
            ' The title query is filtered by the type just read, through oTpQst.TipoQuestao.
            .TipoQuestao = oTpQst.TipoQuestao
            .TotalSet = True
            .MontaSet()
            Do While .Retorno = 0
                txColunas.Text = txColunas.Text & .TituloColuna & vbCrLf
                .LeProximo()
            Loop
        End With
        lfModoEdicao = 2
        CRTBAR1.CR_SetBarra("10111")
    End Sub

    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
        Dim lsTitulos() As String
        Dim i As Short
        On Error GoTo TrataErro
        Select Case Button.Key
            Case "SAI"
                VB6Methods.Unload6(Me)
                Exit Sub
            Case "INCLUI"
                If Not CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crINCLUI, 0) Then Exit Sub
                sLimpaTela()
                ' The new code is fixed here and only shown; SALVA converts it with CShort and
                ' uses it as the key.
                txCodigo.Text = CStr(oTpQst.ProximoRegistro())
                lfModoEdicao = 1
                CRTBAR1.CR_SetBarra("20211")
            Case "SALVA"
                If Trim(txDenominacao.Text) = "" Then
                    Call oErr.CR_Msg(14, 16, "Crítica")
                    Exit Sub
                End If
                ' Carriage returns are removed and the text is split on line feeds, so CRLF and
                ' bare LF both work. For example "Sim" CRLF "Não" becomes ["Sim", "Não"].
                lsTitulos = Split(Trim(Replace(txColunas.Text, vbCr, "")), vbLf)
                With oTpQst
                    .TipoQuestao = CShort(txCodigo.Text)
                    .Denominacao = txDenominacao.Text
                    .TipoResposta = cbTipoResposta.ListIndex
                    ' A column count is stored only for "Colunas" when the first line is not
                    ' empty; otherwise it is 0. For example two lines give UBound 1 + 1 = 2.
                    .NroColunas = IIf(cbTipoResposta.ListIndex = 0 And lsTitulos(0) <> "", UBound(lsTitulos) + 1, 0)
                    .BuscaChave()
                    .Salva(IIf(lfModoEdicao = 1, cpIncluir, cpAlterar))
                    ' If the type save fails, the titles are left untouched and no message is
                    ' shown.
                    If .Retorno <> 0 Then Exit Sub
                End With
                With oTitCol
                    .TipoQuestao = oTpQst.TipoQuestao
                    ' Every title of the type is deleted and then reinserted as NroOrdem 1 to
                    ' NroColunas, so the stored order and count follow the text box. A type of 0
                    ' columns ends with no titles.
                    .Exclui(cpExcluirTodos)
                    For i = 1 To oTpQst.NroColunas
                        .NroOrdem = i
                        ' Order i takes line i - 1, because the split array is 0-based.
                        .TituloColuna = lsTitulos(i - 1)
                        .BuscaChave()
                        .Salva(cpIncluir)
                    Next
                End With
                oAudit.CR_Registra("Tipos de Questões/" & IIf(lfModoEdicao = 1, "Inclui", "Edita") & "/Tipo: " & txCodigo.Text)
                sLimpaTela()
                sCarregaLista()
            Case "EXCLUI"
                If Not CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crEXCLUI, 0) Then Exit Sub
                If oErr.CR_Msg(12, 292, "Confirmação") <> MsgBoxResult.Yes Then Exit Sub
                ' The titles are deleted before the type they belong to.
                oTitCol.TipoQuestao = CShort(txCodigo.Text)
                oTitCol.Exclui(cpExcluirTodos)
                oTpQst.TipoQuestao = CShort(txCodigo.Text)
                oTpQst.Exclui()
                oAudit.CR_Registra("Tipos de Questões/Exclui/Tipo: " & txCodigo.Text)
                sLimpaTela()
                sCarregaLista()
            Case "CANCELA"
                sLimpaTela()
        End Select
        Exit Sub
TrataErro:
        Call oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)
    End Sub

End Class
