' Stand-in for the suite's report helpers CR77LibRelats: CR_s77SetRPreviewDim gives a report's
' preview window its title and the full screen (late bound on the report object);
' CR_s77SetLeftPos moves the report dialog aside.
Namespace Global.CR77LibRelats
    Public Module CR77LibRelatsModule
        ''' <summary>Moves a report dialog to the left (0) or right (1) edge of the MDI client area, out of the
        ''' preview's way.</summary>
        Public Sub CR_s77SetLeftPos(ByVal pForm As Form, ByVal pLado As Integer)
            If pForm Is Nothing Then Exit Sub
            Dim largura As Integer
            If pForm.IsMdiChild AndAlso pForm.MdiParent IsNot Nothing Then
                Dim cli As Control = pForm.MdiParent.Controls.OfType(Of MdiClient)().FirstOrDefault()
                largura = If(cli IsNot Nothing, cli.ClientSize.Width, pForm.MdiParent.ClientSize.Width)
            Else
                largura = Screen.PrimaryScreen.WorkingArea.Width
            End If
            pForm.Left = If(pLado = 1, Math.Max(0, largura - pForm.Width), 0)
        End Sub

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
