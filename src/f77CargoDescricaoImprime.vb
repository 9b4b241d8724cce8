Option Strict Off
Option Explicit On

Imports VBLibrary

''' <summary>
''' Impressão da Descrição de Cargo: prints the description of the job D_crgCodCargo that
''' f76CargoDescricaoNovo shows, with or without its competences, through the report manager.
''' </summary>
Friend Class f77CargoDescricaoImprime
    Inherits VBLibrary.VB6Form

    Public WithEvents CRTBAR1 As CRToolBar80.CRTBAR
    Public WithEvents lblCargo As VBLibrary.VB6Label
    Public WithEvents chkCompetencias As VBLibrary.VB6CheckBox
    Private Report1 As New CRRelMgr80.CRGerenciadorRelatorios

    Public Sub New()
        MyBase.New()
        InitializeComponents()
    End Sub

    Protected Overrides Sub InitializeComponents()
        Me.ObjectIsInitializing = True
        Me.Text = "Impressão da Descrição de Cargo"
        Me.ClientSize = New System.Drawing.Size(420, 120)
        CRTBAR1 = New CRToolBar80.CRTBAR With {.Dock = DockStyle.Top}
        lblCargo = New VBLibrary.VB6Label With {.Location = New System.Drawing.Point(12, 50), .AutoSize = True}
        chkCompetencias = New VBLibrary.VB6CheckBox With {.Text = "Imprime competências do cargo", .Location = New System.Drawing.Point(12, 80), .Width = 3900}
        Controls.AddRange(New Control() {lblCargo, chkCompetencias, CRTBAR1})
        Me.ObjectIsInitializing = False
    End Sub

    Private Sub Form_Load() Handles MyBase.Load
        Call setaHelpContextID(Me)
        Call CR_s76CenterForm(Me)
        CRTBAR1.CR_MostraTitulo(HSIS.MostraTituloTBar)
        CRTBAR1.CR_SetBarra("0000001")
        ' The caption pairs the job code with its name, looked up for company P_EmpCargo, which is
        ' the same company the print filter uses.
        lblCargo.Caption = "Cargo: " & D_crgCodCargo & " - " & oModObj.CR_f76GetNomeCargo(P_EmpCargo, D_crgCodCargo)
        ' The competences box starts checked, so printing without touching it includes the
        ' competences.
        chkCompetencias.Value = 1
    End Sub

    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
        On Error GoTo L1
        Select Case Button.Key
            Case "SAI"
                VB6Methods.Unload6(Me)
            Case "IMPRIME"
                With Report1
                    .LogOnServer(CR_oRegConexao.FonteDados, CR_oRegConexao.UserID, CR_oRegConexao.UserPWD)
                    ' Each single quote in the company and job codes is doubled, so a quote in a
                    ' code cannot end the formula's string literal early; the filter limits the
                    ' report to one job of one company.
                    .SelectionFormula = "{CES_CARGO.CodEmpresa} = '" & Replace(P_EmpCargo, "'", "''") & "'" &
                        " and {CES_CARGO.CodCargo} = '" & Replace(D_crgCodCargo, "'", "''") & "'"
                    .SetFormula("NomEmpr= '" & Replace(HSIS.NomeEmpresa, "'", "''") & "'", 0)
                    ' The checkbox value goes in as a bare number, 1 when checked and 0 when not,
                    ' for the report formula Competencias to read.
                    .SetFormula("Competencias= " & chkCompetencias.Value, 1)
                    .ReportFileName = CR_f76MontaNomeExterno("rsdscg", False, 0)
                    ' When Action(1) returns False, the manager's own error code and message are
                    ' shown; runtime errors raised anywhere in the handler go to L1 instead.
                    If Not .Action(1) Then Call oErr.CR_ExibeErros(.CodErro, .MsgErro, 16, "Impressão", 0)
                End With
        End Select
        Exit Sub
L1:
        Call oErr.CR_ExibeErros(Err.Number, Err.Description, 16, "Operação", 0)
    End Sub

End Class
