' Stand-in for the suite's configuration library CR77LibConfig: its shared common dialog
' (oCmdDialog) in the VB6 CommonDialog form: set the properties, then Action 1 (open) or 2 (save).
Namespace Global.CR77LibConfig

    Public Class CRCommonDialog
        Public Property DialogTitle As String = ""
        Public Property InitDir As String = ""
        Public Property CancelError As Boolean
        Public Property Filter As String = ""
        Public Property FileName As String = ""

        ''' <summary>1 shows the open dialog, 2 the save dialog. Cancelling raises error 32755 when
        ''' CancelError is set.</summary>
        Public Property Action As Integer
            Get
                Return 0
            End Get
            Set(ByVal value As Integer)
                ' (the save dialog asks nothing about an existing file: VB6 asked only when a flag no caller sets said so)
                Dim dlg As FileDialog = If(value = 2, CType(New SaveFileDialog With {.OverwritePrompt = False}, FileDialog), New OpenFileDialog)
                Using dlg
                    dlg.Title = DialogTitle
                    dlg.InitialDirectory = InitDir
                    dlg.Filter = String.Join("|", Filter.Split("|"c).Select(Function(p) p.Trim()))
                    dlg.FileName = If(FileName.Contains("*"), "", FileName)
                    If dlg.ShowDialog() = DialogResult.OK Then
                        FileName = dlg.FileName
                    ElseIf CancelError Then
                        Err.Raise(32755, "CommonDialog", "Cancel was selected.")
                    End If
                End Using
            End Set
        End Property
    End Class

    Public Module CR77LibConfigModule
        Public oCmdDialog As New CRCommonDialog
    End Module

End Namespace
