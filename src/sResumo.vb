' Shows the lines of a log file in a list box and lets the user print them. On load, the font
' combo is filled with the printer's fonts and Courier New is preselected. The log file is then
' chosen by P_TipoResumo and the station number, and is read from the temporary directory line by
' line into List1. The print button sends every list line to the printer in the chosen font at
' size 8. Resize keeps the list and the buttons laid out.
Imports VBLibrary.VB6Support
Imports VBLibrary.VB6Varios
Imports VBLibrary.VB6Methods
Imports VBLibrary.VB6FileMethods

Partial Friend Class sResumo
    Inherits VBLibrary.VB6Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponents()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub InitializeComponents()
        Me.ObjectIsInitializing = True
        InitializeComponent()
        Me.ObjectIsInitializing = False
    End Sub

    Private Sub cmdImprime_Click() Handles cmdImprime.Click
        ' A printer error stops the printing and its message is shown to the user.
        On Error GoTo ErroImpressao
        Dim xLin As Short
        FontChangeName6(Printer6.Font, cbFonte.Text)
        Printer6.FontSize = 8
        Dim X As Short = CShort(List1.ListCount)
        For xLin = 0 To X - 1
            ' Each line is selected as it is printed, so the list follows the print progress.
            List1.ListIndex = xLin
            Printer6.PrintLine(List1.List(List1.ListIndex))
        Next
        Printer6.EndDoc()
        Exit Sub
ErroImpressao:
        MsgBox6(Err.Description, MsgBoxStyle.Critical)

    End Sub
    Private Sub cmdOK_Click() Handles cmdOK.Click
        Unload6(Me)

    End Sub
    Private Sub Form_Load() Handles MyBase.Load
        setaHelpContextID(Me)
        Me.Icon = FMDI.Icon
        Dim S As String = ""
        Dim FNomeArq As String = ""
        Me.Top = 1750
        Me.Left = 240
        Me.Width = FMDI.Width * 0.95
        Me.Height = 5000
        Dim X As Integer
        ' From here on errors are ignored, and a failed open is caught by the Err.Number test in
        ' the read loop.
        On Error Resume Next
        cbFonte.Clear()
        For X = 0 To Printer6.FontCount - 1
            cbFonte.AddItem(Printer6.Fonts(X))
        Next
        cbFonte.ListIndex = -1
        For X = 0 To Printer6.FontCount - 1
            If cbFonte.List(X) = "Courier New" Then
                cbFonte.ListIndex = X
                Exit For
            End If
        Next
        ' Without Courier New the load stops before reading, leaving the list empty.
        If cbFonte.ListIndex = -1 Then
            MsgBox6("Uma Fonte deve ser selecionada!", MsgBoxStyle.Question)
            Exit Sub
        End If
        List1.Clear()
        If P_TipoResumo = 0 Then
            Me.Caption = "Geração do Pré-Cadastro"
            ' For example, station 3 gives PRECAD03.LOG, because "0#" pads the number to two
            ' digits.
            FNomeArq = "PRECAD" & Format6(HSIS.NroEstacao, "0#") & ".LOG"
        Else
            Me.Caption = "Processando Admissões"
            FNomeArq = "ADMMASSA" & Format6(HSIS.NroEstacao, "0#") & ".LOG"
        End If
        Dim FNum As Short = CShort(FreeFile6())
        ' Clears errors left from the font steps so they don't end the read loop at once.
        Err.Clear()
        FileOpen6(FNum, HSIS.DiretorioTemp & FNomeArq, OpenMode.Input, OpenAccess.Default, OpenShare.Default, -1)
        Do While Err.Number = 0 AndAlso Not EOF6(FNum)
            S = FileLineInput6(FNum)
            List1.AddItem(S, -1)
        Loop
        FileClose6(FNum)

    End Sub


    Private Sub Form_Resize() Handles MyBase.Resize
        If Me.WindowState = System.Windows.Forms.FormWindowState.Minimized Then Exit Sub
        List1.Width = Me.ScaleWidth - 120
        List1.Height = Me.ScaleHeight - 1000
        cmdOK.Top = List1.Height + 650
        cmdImprime.Top = cmdOK.Top
        ' Keeps the OK button near the list's right edge, with the print button 1140 units to its
        ' right.
        cmdOK.Left = List1.Width - 2235
        cmdImprime.Left = cmdOK.Left + 1140

    End Sub

    Private Sub Form_Unload(ByRef Cancel As Short) Handles MyBase.Unload

    End Sub
End Class
