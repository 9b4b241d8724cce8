' Stand-in for the suite's report helpers CR77LibRelats: CR_s77SetRPreviewDim gives a report's
' preview window its title and the full screen (late bound on the report object).
Namespace Global.CR77LibRelats
    Public Module CR77LibRelatsModule
        Public Sub CR_s77SetRPreviewDim(ByVal pRelat As Object, ByVal pTitulo As String)
            If pRelat Is Nothing Then Exit Sub
            Try
                If pTitulo <> "" Then CallByName(pRelat, "WindowTitle", CallType.Let, pTitulo)
                Dim area As Rectangle = Screen.PrimaryScreen.WorkingArea
                CallByName(pRelat, "WindowLeft", CallType.Let, area.Left)
                CallByName(pRelat, "WindowTop", CallType.Let, area.Top)
                CallByName(pRelat, "WindowWidth", CallType.Let, area.Width)
                CallByName(pRelat, "WindowHeight", CallType.Let, area.Height)
            Catch
                ' a report object without these properties keeps its own window
            End Try
        End Sub
    End Module
End Namespace
