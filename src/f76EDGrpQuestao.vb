Option Strict Off
Option Explicit On

Imports VBLibrary

''' <summary>
''' Grupos de Questões da Entrevista de Desligamento: lists, creates, changes and deletes the groups
''' the questions are filed under (o76EDGrupoQuestao).
''' </summary>
Friend Class f76EDGrpQuestao
    Inherits VBLibrary.VB6Form

    ''' <summary>
    ''' Its Clicado event drives every action on this form, choosing the branch by the button's Key.
    ''' </summary>
    Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
    Public WithEvents lstGrupos As VBLibrary.VB6ListBox
    Public WithEvents txCodigo As VBLibrary.VB6TextBox
    Public WithEvents txDenominacao As VBLibrary.VB6TextBox

    ''' <summary>
    ''' One record object serves the list load, the selection, the save and the delete. Each use
    ''' sets its key fields again first, so nothing from an earlier call carries over by design.
    ''' </summary>
    Private oGrupo As New o76EDGrupoQuestao
    Private lsUsrPrivInd As String = ""
    ''' <summary>
    ''' The edit mode is 0 after sLimpaTela, 1 after INCLUI and 2 after a group is picked from the
    ''' list. SALVA passes 1 to Salva only in mode 1, and 2 in every other mode.
    ''' </summary>
    Private lfModoEdicao As Short

    Public Sub New()
        MyBase.New()
        InitializeComponents()
    End Sub

    Protected Overrides Sub InitializeComponents()
        Me.ObjectIsInitializing = True
        Me.Text = "Grupos de Questões"
        Me.MDIChild = True
        Me.ClientSize = New System.Drawing.Size(560, 250)
        CRTBAR1 = New CRToolBar80.CRTBAR With {.Dock = DockStyle.Top}
        lstGrupos = New VBLibrary.VB6ListBox With {.Location = New System.Drawing.Point(8, 48), .Size = New System.Drawing.Size(220, 190)}
        txCodigo = sCampo("Código", 48, 80)
        txDenominacao = sCampo("Denominação", 78, 220)
        txDenominacao.MaxLength = 150
        Controls.Add(lstGrupos)
        Controls.Add(CRTBAR1)
        Me.ObjectIsInitializing = False
    End Sub

    ''' <summary>
    ''' Adds a caption label at x 236, 3 px below the field, and a text box at x 330. The box width
    ''' is pLargura * 15, for example 80 * 15 = 1200.
    ''' </summary>
    Private Function sCampo(ByVal pTitulo As String, ByVal pTop As Integer, ByVal pLargura As Integer) As VBLibrary.VB6TextBox
        Controls.Add(New VBLibrary.VB6Label With {.Text = pTitulo, .Location = New System.Drawing.Point(236, pTop + 3), .AutoSize = True})
        sCampo = New VBLibrary.VB6TextBox With {.Location = New System.Drawing.Point(330, pTop), .Width = pLargura * 15}
        Controls.Add(sCampo)
    End Function

    Private Sub Form_Load() Handles MyBase.Load
        Call setaHelpContextID(Me)
        Call CR_s76CenterForm(Me)
        ' The connection and database class must be set before the list is loaded, because
        ' sCarregaLista reads through oGrupo.
        SetaConexao(oGrupo.BD)
        oGrupo.TipoBanco = HSIS.BDClasse
        lsUsrPrivInd = S_Priv.EntrGrpQst
        sLimpaTela()
        sCarregaLista()
    End Sub

    Private Sub sCarregaLista()
        lstGrupos.Clear()
        With oGrupo
            ' TotalSet True walks every group. The loop stops at the first Retorno other than 0,
            ' so an empty table leaves the list empty.
            .TotalSet = True
            .MontaSet()
            Do While .Retorno = 0
                ' The "code - denomination" text is the only place the code is kept;
                ' lstGrupos_Click splits it back out.
                lstGrupos.AddItem(.CodGrupo & " - " & .Denominacao)
                .LeProximo()
            Loop
        End With
    End Sub

    Private Sub sLimpaTela()
        txCodigo.Text = ""
        ' The code box stays disabled outside INCLUI, so the key of an existing group cannot be
        ' changed.
        txCodigo.Enabled = False
        txDenominacao.Text = ""
        lfModoEdicao = 0
        CRTBAR1.CR_SetBarra("10222")
    End Sub

    Private Sub lstGrupos_Click() Handles lstGrupos.Click
        If lstGrupos.ListIndex < 0 Then Exit Sub
        With oGrupo
            .TotalSet = False
            ' The key is the text before the first " - ", for example "A1 - Clima" gives "A1".
            .CodGrupo = Split(lstGrupos.Text, " - ")(0)
            .MontaSet()
            ' If the read fails, the fields and the edit mode keep their previous values.
            If .Retorno <> 0 Then Exit Sub
            txCodigo.Text = .CodGrupo
            txDenominacao.Text = .Denominacao
        End With
        txCodigo.Enabled = False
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
                ' The code is checked first (message 13), then the denomination (message 14).
                If Trim(txCodigo.Text) = "" Then
                    Call oErr.CR_Msg(13, 16, "Crítica")
                    Exit Sub
                End If
                If Trim(txDenominacao.Text) = "" Then
                    Call oErr.CR_Msg(14, 16, "Crítica")
                    Exit Sub
                End If
                With oGrupo
                    .CodGrupo = Trim(txCodigo.Text)
                    .Denominacao = txDenominacao.Text
                    .BuscaChave()
                    ' An inclusion saves with mode 1 and anything else with mode 2, after
                    ' BuscaChave has been run on the new key.
                    .Salva(IIf(lfModoEdicao = 1, 1, 2))
                    ' On failure the screen is left as it is, so the user can correct it and save
                    ' again.
                    If .Retorno <> 0 Then
                        Call oErr.CR_Msg(.Retorno, 16, "Gravação")
                        Exit Sub
                    End If
                End With
                ' The audit reads lfModoEdicao here, before sLimpaTela resets it to 0. Moving this
                ' line below the clear would record every save as "Edita".
                oAudit.CR_Registra("Grupos de Questões/" & IIf(lfModoEdicao = 1, "Inclui", "Edita") & "/Grupo: " & txCodigo.Text)
                sLimpaTela()
                sCarregaLista()
            Case "EXCLUI"
                If Not CR_f76ChecaUsrPriv(lsUsrPrivInd, CRSegMgr80.crEnumPrivilegios.crEXCLUI, 0) Then Exit Sub
                ' Only a Yes answer goes on to delete the group.
                If oErr.CR_Msg(12, 292, "Confirmação") <> MsgBoxResult.Yes Then Exit Sub
                ' The key comes from txCodigo, which holds the group last picked in the list.
                oGrupo.CodGrupo = txCodigo.Text
                oGrupo.Exclui()
                oAudit.CR_Registra("Grupos de Questões/Exclui/Grupo: " & txCodigo.Text)
                sLimpaTela()
                sCarregaLista()
            Case "CANCELA"
                ' Cancelling only clears the form; the list is not read again.
                sLimpaTela()
        End Select
        Exit Sub
TrataErro:
        Call oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)
    End Sub

End Class
