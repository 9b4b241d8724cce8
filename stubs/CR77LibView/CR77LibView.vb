' Stand-in for the suite's view library CR77LibView: the main MDI window of the module (FMDI, the
' screen it is on), centring of child windows, the progress window and the background image.
Namespace Global.CR77LibView

    Public Module CR77LibViewModule
        ''' <summary>The module's MDI window (late bound: the program reads its own menus through it).</summary>
        Public FMDI As Object
        ''' <summary>Screen index (0 or 1) the MDI window is on; set by the MDI window.</summary>
        Public FMDINroTela As Short

        Private mProgresso As fProgresso

        ''' <summary>Centres pForm on the MDI window's screen (or the MDI client area for a child).</summary>
        Public Sub CR_s76CenterForm(ByVal pForm As Form)
            If pForm Is Nothing Then Exit Sub
            Dim area As Rectangle
            If pForm.IsMdiChild AndAlso pForm.MdiParent IsNot Nothing Then
                Dim cli As Control = pForm.MdiParent.Controls.OfType(Of MdiClient)().FirstOrDefault()
                area = If(cli IsNot Nothing, New Rectangle(Point.Empty, cli.ClientSize), pForm.MdiParent.ClientRectangle)
            Else
                Dim telas As Screen() = Screen.AllScreens
                area = telas(If(FMDINroTela < telas.Length, FMDINroTela, 0)).WorkingArea
            End If
            pForm.StartPosition = FormStartPosition.Manual
            pForm.Left = area.Left + Math.Max(0, (area.Width - pForm.Width) \ 2)
            pForm.Top = area.Top + Math.Max(0, (area.Height - pForm.Height) \ 2)
        End Sub

        ''' <summary>Draws a sunken outline around pControle on pForm (called from the form's Paint).</summary>
        Public Sub CR_sOutline(ByVal pControle As Control, ByVal pForm As Form)
            If pControle Is Nothing OrElse pForm Is Nothing OrElse pControle.Parent IsNot pForm Then Exit Sub
            Using g As Graphics = pForm.CreateGraphics()
                Dim r As Rectangle = pControle.Bounds
                r.Inflate(1, 1)
                ControlPaint.DrawBorder3D(g, r, Border3DStyle.SunkenOuter)
            End Using
        End Sub

        ''' <summary>Shows or updates the progress window: pModo 0 starts it, otherwise pValor (0-100)
        ''' moves the bar. Returns False when it could not be shown.</summary>
        Public Function CR_fSetProgresso(ByVal pTitulo As String, ByVal pModo As Integer, Optional ByVal pMsg1 As String = "", Optional ByVal pMsg2 As String = "", Optional ByVal pValor As Integer = 0) As Boolean
            Try
                If mProgresso Is Nothing OrElse mProgresso.IsDisposed Then
                    mProgresso = New fProgresso
                    mProgresso.Show()
                End If
                mProgresso.Text = pTitulo
                mProgresso.lbMsg1.Text = pMsg1
                mProgresso.lbMsg2.Text = pMsg2
                mProgresso.pbBarra.Value = Math.Max(0, Math.Min(100, If(pModo = 0, 0, pValor)))
                Application.DoEvents()
                Return True
            Catch
                Return False
            End Try
        End Function

        ''' <summary>Closes the progress window.</summary>
        Public Sub CR_sFechaProgresso()
            If mProgresso IsNot Nothing AndAlso Not mProgresso.IsDisposed Then mProgresso.Close()
            mProgresso = Nothing
        End Sub

        ''' <summary>Puts the bar of an open progress window back to 0.</summary>
        Public Sub CR_sZeraProgresso()
            If mProgresso IsNot Nothing AndAlso Not mProgresso.IsDisposed Then mProgresso.pbBarra.Value = 0
        End Sub

        ''' <summary>Background of the MDI window: Fundo_&lt;CustomID&gt;.jpg when the program folder has
        ''' one for the customisation, else Fundo.jpg, else none.</summary>
        Public Sub CR_s76SetaImgFundo(ByVal pCustomID As String)
            Dim f As Form = TryCast(FMDI, Form)
            If f Is Nothing Then Exit Sub
            Dim dir As String = AppDomain.CurrentDomain.BaseDirectory
            For Each nome As String In New String() {"Fundo_" & pCustomID & ".jpg", "Fundo.jpg"}
                Dim arq As String = System.IO.Path.Combine(dir, nome)
                If (pCustomID <> "" OrElse nome = "Fundo.jpg") AndAlso System.IO.File.Exists(arq) Then
                    If f.Tag Is Nothing OrElse CStr(f.Tag) <> arq Then
                        f.BackgroundImage = Image.FromFile(arq)
                        f.BackgroundImageLayout = ImageLayout.Stretch
                    End If
                    Exit Sub
                End If
            Next
        End Sub
    End Module

    Friend Class fProgresso
        Inherits Form
        Friend lbMsg1 As New Label With {.Left = 12, .Top = 10, .Width = 330}
        Friend lbMsg2 As New Label With {.Left = 12, .Top = 32, .Width = 330}
        Friend pbBarra As New ProgressBar With {.Left = 12, .Top = 58, .Width = 330, .Height = 20, .Minimum = 0, .Maximum = 100}
        Public Sub New()
            FormBorderStyle = FormBorderStyle.FixedToolWindow
            StartPosition = FormStartPosition.CenterScreen
            ClientSize = New Size(355, 92)
            TopMost = True
            Controls.AddRange(New Control() {lbMsg1, lbMsg2, pbBarra})
        End Sub
    End Class

End Namespace
