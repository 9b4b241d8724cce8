Option Strict Off
Option Explicit On

Imports VBLibrary

''' <summary>
''' Sobre o Recrutamento: shows the session (user, company, workstation) and the program version.
''' </summary>
Friend Class f77InfoSessao
    Inherits VBLibrary.VB6Form

    Public WithEvents lblInfo As VBLibrary.VB6Label
    Public WithEvents cmdOK As VBLibrary.VB6CommandButton

    Public Sub New()
        MyBase.New()
        InitializeComponents()
    End Sub

    Protected Overrides Sub InitializeComponents()
        Me.ObjectIsInitializing = True
        Me.Text = "Sobre o Recrutamento"
        Me.ClientSize = New System.Drawing.Size(380, 170)
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        lblInfo = New VBLibrary.VB6Label With {.Location = New System.Drawing.Point(16, 16), .Size = New System.Drawing.Size(350, 110)}
        cmdOK = New VBLibrary.VB6CommandButton With {.Text = "&OK", .Location = New System.Drawing.Point(150, 132)}
        Controls.AddRange(New Control() {lblInfo, cmdOK})
        Me.AcceptButton = cmdOK
        Me.ObjectIsInitializing = False
    End Sub

    Private Sub Form_Load() Handles MyBase.Load
        Call CR_s76CenterForm(Me)
        ' The version is the executing assembly's four-part major.minor.build.revision. Company
        ' and workstation are each shown as code, then name.
        lblInfo.Caption = "Recrutamento e Seleção - versão " & System.Reflection.Assembly.GetExecutingAssembly().GetName().Version.ToString() & vbCrLf & vbCrLf &
            "Usuário: " & HSIS.UsrNome & vbCrLf &
            "Empresa: " & HSIS.CodEmpresa & " - " & HSIS.NomeEmpresa & vbCrLf &
            "Estação: " & HSIS.NroEstacao & " - " & HSIS.NomeEstacao
    End Sub

    ''' <summary>
    ''' Enter also runs this handler, because InitializeComponents sets cmdOK as the AcceptButton.
    ''' </summary>
    Private Sub cmdOK_Click() Handles cmdOK.Click
        VB6Methods.Unload6(Me)
    End Sub

End Class
