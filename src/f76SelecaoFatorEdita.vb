Option Strict Off
Option Explicit On

Imports VBLibrary

''' <summary>
''' Edits one factor condition of the identification shown in f76SelecaoNovo (o76RESSelecaoFator):
''' factor group and factor, whether the factor or one of its degrees is compared, "=" or "&lt;&gt;",
''' the degree, the link to the next condition and the brackets. P_prfModoEdicao 1 adds a condition,
''' 0 changes the one in P_prfCodGrupoFator/P_prfCodFator. S_Retorno tells the caller whether the
''' conditions changed. Ligacao packs the choices as f76SelecaoNovo reads them: 6 for a factor row,
''' 3 for "&lt;&gt;", plus 0, 1 or 2 for no link, "E" or "OU".
''' </summary>
Friend Class f76SelecaoFatorEdita
    Inherits VBLibrary.VB6Form

    Public WithEvents txCodGrupoFator As VBLibrary.VB6TextBox
    Public WithEvents txCodFator As VBLibrary.VB6TextBox
    Public WithEvents txCodGrau As VBLibrary.VB6TextBox
    Public WithEvents cbTipo As VBLibrary.VB6ComboBox
    Public WithEvents cbCondicao As VBLibrary.VB6ComboBox
    Public WithEvents cbLigacao As VBLibrary.VB6ComboBox
    Public WithEvents chkAbreParent As VBLibrary.VB6CheckBox
    Public WithEvents chkFechaParent As VBLibrary.VB6CheckBox
    Public WithEvents cmdOK As VBLibrary.VB6CommandButton
    Public WithEvents cmdExclui As VBLibrary.VB6CommandButton
    Public WithEvents cmdCancela As VBLibrary.VB6CommandButton

    ''' <summary>
    ''' Shared by every handler: Form_Load sets CodEmpresa and CodIdent once, and sExcluiAtual and
    ''' cmdOK_Click later overwrite only the key and condition fields before Exclui or Salva.
    ''' </summary>
    Private oResFat As New o76RESSelecaoFator
    ''' <summary>
    ''' Degree of the loaded row, kept for sExcluiAtual's key; it stays 0 in add mode or when no row
    ''' matches.
    ''' </summary>
    Private iGrauAtual As Short

    Public Sub New()
        MyBase.New()
        InitializeComponents()
    End Sub

    Protected Overrides Sub InitializeComponents()
        Me.ObjectIsInitializing = True
        Me.Text = "Fator da Identificação"
        Me.ClientSize = New System.Drawing.Size(360, 290)
        txCodGrupoFator = sCampo("Grupo do Fator", 10)
        txCodFator = sCampo("Fator", 40)
        cbTipo = sLista("Comparar", 70, "Grau", "Fator")
        cbCondicao = sLista("Condição", 100, "=", "<>")
        txCodGrau = sCampo("Grau", 130)
        cbLigacao = sLista("Ligação", 160, "", "E", "OU")
        chkAbreParent = New VBLibrary.VB6CheckBox With {.Text = "Abre (", .Location = New System.Drawing.Point(120, 190)}
        chkFechaParent = New VBLibrary.VB6CheckBox With {.Text = "Fecha )", .Location = New System.Drawing.Point(230, 190)}
        cmdOK = New VBLibrary.VB6CommandButton With {.Text = "&OK", .Location = New System.Drawing.Point(40, 240)}
        cmdExclui = New VBLibrary.VB6CommandButton With {.Text = "&Exclui", .Location = New System.Drawing.Point(140, 240)}
        cmdCancela = New VBLibrary.VB6CommandButton With {.Text = "&Cancela", .Location = New System.Drawing.Point(240, 240)}
        Controls.AddRange(New Control() {chkAbreParent, chkFechaParent, cmdOK, cmdExclui, cmdCancela})
        Me.ObjectIsInitializing = False
    End Sub

    Private Function sCampo(ByVal pTitulo As String, ByVal pTop As Integer) As VBLibrary.VB6TextBox
        ' The label sits 3 units below the field's top, so its text lines up with the box at
        ' column 120.
        Controls.Add(New VBLibrary.VB6Label With {.Text = pTitulo, .Location = New System.Drawing.Point(12, pTop + 3), .AutoSize = True})
        sCampo = New VBLibrary.VB6TextBox With {.Location = New System.Drawing.Point(120, pTop), .Width = 1500}
        Controls.Add(sCampo)
    End Function

    Private Function sLista(ByVal pTitulo As String, ByVal pTop As Integer, ByVal ParamArray pItens() As String) As VBLibrary.VB6ComboBox
        Controls.Add(New VBLibrary.VB6Label With {.Text = pTitulo, .Location = New System.Drawing.Point(12, pTop + 3), .AutoSize = True})
        sLista = New VBLibrary.VB6ComboBox With {.Location = New System.Drawing.Point(120, pTop), .Width = 1500, .DropDownStyle = ComboBoxStyle.DropDownList}
        For Each s As String In pItens
            sLista.AddItem(s)
        Next
        ' Each list starts on its first item, so a new condition compares a degree with "=" and
        ' has no link.
        sLista.ListIndex = 0
        Controls.Add(sLista)
    End Function

    Private Sub Form_Load() Handles MyBase.Load
        Call setaHelpContextID(Me)
        Call CR_s76CenterForm(Me)
        SetaConexao(oResFat.BD)
        ' Starts False so closing with Cancela or the window tells the caller nothing changed.
        S_Retorno = False
        oResFat.CodEmpresa = HSIS.CodEmpresa
        oResFat.CodIdent = f76SelecaoNovo.txCdIdent.Text
        cmdExclui.Enabled = (P_prfModoEdicao = 0)
        If P_prfModoEdicao = 0 Then
            txCodGrupoFator.Text = P_prfCodGrupoFator
            txCodFator.Text = P_prfCodFator
            txCodGrupoFator.Enabled = False
            txCodFator.Enabled = False
            With oResFat
                .MontaSet()
                ' Rows from MontaSet are read until Retorno turns nonzero; the first row matching
                ' group and factor fills the controls, and with no match the defaults stay.
                Do While .Retorno = 0
                    If .CodGrupoFator = P_prfCodGrupoFator And .CodFator = P_prfCodFator Then
                        ' Decodes Ligacao; for 10, 10 >= 6 gives "Fator", 10 Mod 6 = 4 >= 3 gives
                        ' "<>", and 10 Mod 3 = 1 gives "E".
                        cbTipo.ListIndex = IIf(.Ligacao >= 6, 1, 0)
                        cbCondicao.ListIndex = IIf((.Ligacao Mod 6) >= 3, 1, 0)
                        cbLigacao.ListIndex = .Ligacao Mod 3
                        txCodGrau.Text = CStr(.CodGrau)
                        iGrauAtual = .CodGrau
                        chkAbreParent.Value = .AbreParentese
                        chkFechaParent.Value = .FechaParentese
                        Exit Do
                    End If
                    .LeProximo()
                Loop
            End With
        End If
    End Sub

    Private Sub cmdOK_Click() Handles cmdOK.Click
        On Error GoTo TrataErro
        If Trim(txCodGrupoFator.Text) = "" Or Trim(txCodFator.Text) = "" Then
            Call oErr.CR_Msg(14, 16, "Crítica")
            Exit Sub
        End If
        ' A number is required only when a degree is compared; with "Fator", Val turns any text
        ' into 0.
        If Not IsNumeric(txCodGrau.Text) And cbTipo.ListIndex = 0 Then
            Call oErr.CR_Msg(24, 16, "Crítica")
            Exit Sub
        End If
        ' A changed condition is written again under its key, so the old row goes first.
        If P_prfModoEdicao = 0 Then sExcluiAtual()
        With oResFat
            .CodGrupoFator = Trim(txCodGrupoFator.Text)
            .CodFator = Trim(txCodFator.Text)
            .CodGrau = Val(txCodGrau.Text)
            ' Inverse of the decoding in Form_Load: "Fator", "<>" and "E" give 1*6 + 1*3 + 1 = 10.
            .Ligacao = cbTipo.ListIndex * 6 + cbCondicao.ListIndex * 3 + cbLigacao.ListIndex
            .AbreParentese = chkAbreParent.Value
            .FechaParentese = chkFechaParent.Value
            .Salva(1)
            If .Retorno <> 0 Then
                Call oErr.CR_Msg(.Retorno, 16, "Gravação")
                Exit Sub
            End If
        End With
        ' Set only after Salva returned 0, so a failed save keeps the form open with S_Retorno
        ' False.
        S_Retorno = True
        VB6Methods.Unload6(Me)
        Exit Sub
' Any runtime error after the checks lands here; the form stays open and S_Retorno keeps its
' value.
TrataErro:
        Call oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Gravação", 0)
    End Sub

    Private Sub cmdExclui_Click() Handles cmdExclui.Click
        ' Only a Yes answer goes on to delete.
        If oErr.CR_Msg(12, 292, "Confirmação") <> MsgBoxResult.Yes Then Exit Sub
        sExcluiAtual()
        S_Retorno = True
        VB6Methods.Unload6(Me)
    End Sub

    ''' <summary>
    ''' The key comes from the caller's P_ values and iGrauAtual, not from the edited text boxes, so
    ''' the row as loaded is removed even if the degree was changed on screen.
    ''' </summary>
    Private Sub sExcluiAtual()
        With oResFat
            .CodGrupoFator = P_prfCodGrupoFator
            .CodFator = P_prfCodFator
            .CodGrau = iGrauAtual
            .Exclui()
        End With
    End Sub

    Private Sub cmdCancela_Click() Handles cmdCancela.Click
        ' Leaves S_Retorno as Form_Load set it.
        VB6Methods.Unload6(Me)
    End Sub

End Class
