Option Strict Off
Option Explicit On

Imports VBLibrary

''' <summary>
''' Cadastro de Questões da Entrevista de Desligamento: lists, creates, changes and deletes the
''' questions (o76EDQuestoes), each filed under a group (o76EDGrupoQuestao) and answered in the form
''' of its question type (o76EDTipoQuestao).
''' </summary>
Friend Class f76EDQuestoes
    Inherits VBLibrary.VB6Form

    Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
    Public WithEvents lstQuestoes As VBLibrary.VB6ListBox
    Public WithEvents txCodigo As VBLibrary.VB6TextBox
    ''' <summary>
    ''' Each group item's text begins with its group code, which is matched and saved by splitting
    ''' on " - ".
    ''' </summary>
    Public WithEvents cbGrupo As VBLibrary.VB6ComboBox
    ''' <summary>
    ''' Each type item's ItemData holds the numeric type code, so no text parsing is needed for it.
    ''' </summary>
    Public WithEvents cbTipo As VBLibrary.VB6ComboBox
    Public WithEvents txTexto As VBLibrary.VB6TextBox
    Public WithEvents txTexto1 As VBLibrary.VB6TextBox

    ''' <summary>
    ''' This object is reused for the list, the selection, the save and the delete. Each call sets
    ''' its key first.
    ''' </summary>
    Private oQuestao As New o76EDQuestoes
    Private lsUsrPrivInd As String = ""
    ''' <summary>
    ''' The edit mode is 0 when cleared, 1 when including and 2 when editing. It decides the Salva
    ''' mode and the audit text.
    ''' </summary>
    Private lfModoEdicao As Short

    Public Sub New()
        MyBase.New()
        InitializeComponents()
    End Sub

    Protected Overrides Sub InitializeComponents()
        Me.ObjectIsInitializing = True
        Me.Text = "Cadastro de Questões"
        Me.MDIChild = True
        Me.ClientSize = New System.Drawing.Size(620, 300)
        CRTBAR1 = New CRToolBar80.CRTBAR With {.Dock = DockStyle.Top}
        lstQuestoes = New VBLibrary.VB6ListBox With {.Location = New System.Drawing.Point(8, 48), .Size = New System.Drawing.Size(240, 240)}
        txCodigo = sCampo("Código", 48, 80)
        cbGrupo = New VBLibrary.VB6ComboBox With {.Location = New System.Drawing.Point(350, 78), .Width = 3750, .DropDownStyle = ComboBoxStyle.DropDownList}
        Controls.Add(New VBLibrary.VB6Label With {.Text = "Grupo", .Location = New System.Drawing.Point(256, 81), .AutoSize = True})
        Controls.Add(cbGrupo)
        cbTipo = New VBLibrary.VB6ComboBox With {.Location = New System.Drawing.Point(350, 108), .Width = 3750, .DropDownStyle = ComboBoxStyle.DropDownList}
        Controls.Add(New VBLibrary.VB6Label With {.Text = "Tipo de Questão", .Location = New System.Drawing.Point(256, 111), .AutoSize = True})
        Controls.Add(cbTipo)
        txTexto = sCampo("Texto", 138, 250)
        txTexto1 = sCampo("Texto (cont.)", 168, 250)
        Controls.Add(lstQuestoes)
        Controls.Add(CRTBAR1)
        Me.ObjectIsInitializing = False
    End Sub

    ''' <summary>
    ''' The label goes at x 256 and the box at x 350, with the width in pLargura * 15 units, for
    ''' example 250 * 15 = 3750. That matches the combo width.
    ''' </summary>
    Private Function sCampo(ByVal pTitulo As String, ByVal pTop As Integer, ByVal pLargura As Integer) As VBLibrary.VB6TextBox
        Controls.Add(New VBLibrary.VB6Label With {.Text = pTitulo, .Location = New System.Drawing.Point(256, pTop + 3), .AutoSize = True})
        sCampo = New VBLibrary.VB6TextBox With {.Location = New System.Drawing.Point(350, pTop), .Width = pLargura * 15}
        Controls.Add(sCampo)
    End Function

    Private Sub Form_Load() Handles MyBase.Load
        ' These two objects are local and are used only to fill the combos once. A group or type
        ' added later shows only after the form is reopened.
        Dim oGrupo As New o76EDGrupoQuestao
        Dim oTipo As New o76EDTipoQuestao
        Call setaHelpContextID(Me)
        Call CR_s76CenterForm(Me)
        SetaConexao(oQuestao.BD)
        oQuestao.TipoBanco = HSIS.BDClasse
        lsUsrPrivInd = S_Priv.EntrCadQst
        ' The group and type lists are read once; their codes are kept as the item's text prefix
        ' (groups) and ItemData (types).
        With oGrupo
            ' Each object gets its own connection and database class before its first read.
            SetaConexao(.BD)
            .TipoBanco = HSIS.BDClasse
            .TotalSet = True
            .MontaSet()
            Do While .Retorno = 0
                cbGrupo.AddItem(.CodGrupo & " - " & .Denominacao)
                .LeProximo()
            Loop
        End With
        With oTipo
            SetaConexao(.BD)
            .TipoBanco = HSIS.BDClasse
            .TotalSet = True
            .MontaSet()
            Do While .Retorno = 0
                cbTipo.AddItem(.TipoQuestao & " - " & .Denominacao)
                ' NewIndex is the index of the item just added, so the type code lands on that
                ' same item.
                cbTipo.ItemData(cbTipo.NewIndex) = .TipoQuestao
                .LeProximo()
            Loop
        End With
        sLimpaTela()
        sCarregaLista()
    End Sub

    Private Sub sCarregaLista()
        lstQuestoes.Clear()
        With oQuestao
            .TotalSet = True
            .MontaSet()
            Do While .Retorno = 0
                ' The question code is the prefix, before " - ", that lstQuestoes_Click splits
                ' back out.
                lstQuestoes.AddItem(.CodQuestao & " - " & .texto)
                .LeProximo()
            Loop
        End With
    End Sub

    Private Sub sLimpaTela()
        txCodigo.Text = ""
        txCodigo.Enabled = False
        ' Both combos are reset to -1 so a stale group or type cannot be saved with a new
        ' question.
        cbGrupo.ListIndex = -1
        cbTipo.ListIndex = -1
        txTexto.Text = ""
        txTexto1.Text = ""
        lfModoEdicao = 0
        CRTBAR1.CR_SetBarra("10222")
    End Sub

    Private Sub lstQuestoes_Click() Handles lstQuestoes.Click
        Dim i As Short
        If lstQuestoes.ListIndex < 0 Then Exit Sub
        With oQuestao
            .TotalSet = False
            ' The key is the list text before the first " - ", for example "7 - Motivo da saída"
            ' gives "7".
            .CodQuestao = Split(lstQuestoes.Text, " - ")(0)
            .MontaSet()
            ' If the read fails, the fields, the combos and the mode are left unchanged.
            If .Retorno <> 0 Then Exit Sub
            txCodigo.Text = .CodQuestao
            txTexto.Text = .texto
            txTexto1.Text = .texto1
            ' The group combo is cleared, then scanned without Exit For, so the last matching item
            ' is the one selected. If nothing matches it stays at -1, and SALVA refuses until a
            ' group is chosen.
            cbGrupo.ListIndex = -1
            For i = 0 To cbGrupo.ListCount - 1
                If Split(cbGrupo.List(i), " - ")(0) = .CodGrupo Then cbGrupo.ListIndex = i
            Next
            ' Types are matched by ItemData rather than by text, with the same reset and no early
            ' exit.
            cbTipo.ListIndex = -1
            For i = 0 To cbTipo.ListCount - 1
                If cbTipo.ItemData(i) = .TipoQuestao Then cbTipo.ListIndex = i
            Next
        End With
        lfModoEdicao = 2
        CRTBAR1.CR_SetBarra("10111")
    End Sub

    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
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
                CRTBAR1.CR_SetBarra("20211")
            Case "SALVA"
                ' The code must pass IsNumeric: "12" passes, while a blank code or "1a" gets
                ' message 13.
                If Not IsNumeric(txCodigo.Text) Then
                    Call oErr.CR_Msg(13, 16, "Crítica")
                    Exit Sub
                End If
                ' Group, type and the first text line are all required. The continuation line may
                ' be empty.
                If cbGrupo.ListIndex < 0 Or cbTipo.ListIndex < 0 Or Trim(txTexto.Text) = "" Then
                    Call oErr.CR_Msg(14, 16, "Crítica")
                    Exit Sub
                End If
                With oQuestao
                    .CodQuestao = Trim(txCodigo.Text)
                    ' The group code is the prefix of the selected combo text, split exactly as
                    ' when the combo was filled.
                    .CodGrupo = Split(cbGrupo.Text, " - ")(0)
                    ' ItemData at the selected index gives the type code stored during Form_Load.
                    .TipoQuestao = cbTipo.ItemData(cbTipo.ListIndex)
                    .texto = txTexto.Text
                    .texto1 = txTexto1.Text
                    .BuscaChave()
                    ' BuscaChave runs on the filled key before Salva. The mode is 1 for an
                    ' inclusion and 2 otherwise.
                    .Salva(IIf(lfModoEdicao = 1, 1, 2))
                    If .Retorno <> 0 Then
                        Call oErr.CR_Msg(.Retorno, 16, "Gravação")
                        Exit Sub
                    End If
                End With
                ' The mode is read before sLimpaTela resets it, so "Inclui" and "Edita" are told
                ' apart.
                oAudit.CR_Registra("Cadastro de Questões/" & IIf(lfModoEdicao = 1, "Inclui", "Edita") & "/Questão: " & txCodigo.Text)
                sLimpaTela()
                sCarregaLista()
            Case "EXCLUI"
                If Not CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crEXCLUI, 0) Then Exit Sub
                If oErr.CR_Msg(12, 292, "Confirmação") <> MsgBoxResult.Yes Then Exit Sub
                ' The key is taken from txCodigo, the question last picked in the list.
                oQuestao.CodQuestao = txCodigo.Text
                oQuestao.Exclui()
                oAudit.CR_Registra("Cadastro de Questões/Exclui/Questão: " & txCodigo.Text)
                sLimpaTela()
                sCarregaLista()
            Case "CANCELA"
                ' Cancel clears the form and the combos but leaves the list as it is.
                sLimpaTela()
        End Select
        Exit Sub
TrataErro:
        Call oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)
    End Sub

End Class
