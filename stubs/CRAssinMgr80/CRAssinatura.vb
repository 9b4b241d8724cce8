' PLAIN STAND-IN for CRAssinMgr80 (the suite's signature pad control, CRAssinatura): what is drawn on
' it with the mouse is kept in Assinatura (a bitmap); CR_LimpaAssinatura clears it.
Namespace CRAssinMgr80

    Public Class CRAssinatura
        Inherits System.Windows.Forms.UserControl
        Implements System.ComponentModel.ISupportInitialize

        Private mBmp As Bitmap
        Private mUltimo As Point?

        Public Property AutoRedraw As Boolean

        Public Sub New()
            MyBase.New()
            DoubleBuffered = True
            BorderStyle = BorderStyle.FixedSingle
        End Sub

        ''' <summary>The signature drawn so far.</summary>
        Public ReadOnly Property Assinatura As Bitmap
            Get
                Garante()
                Return mBmp
            End Get
        End Property

        Private Sub Garante()
            If mBmp IsNot Nothing AndAlso mBmp.Width >= Math.Max(1, Width) AndAlso mBmp.Height >= Math.Max(1, Height) Then Exit Sub
            Dim novo As New Bitmap(Math.Max(1, Width), Math.Max(1, Height))
            Using g As Graphics = Graphics.FromImage(novo)
                g.Clear(Color.White)
                If mBmp IsNot Nothing Then g.DrawImage(mBmp, 0, 0)
            End Using
            mBmp = novo
        End Sub

        Public Sub CR_LimpaAssinatura()
            Garante()
            Using g As Graphics = Graphics.FromImage(mBmp)
                g.Clear(Color.White)
            End Using
            Invalidate()
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            If e.Button = MouseButtons.Left Then mUltimo = e.Location
        End Sub

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            If e.Button <> MouseButtons.Left OrElse Not mUltimo.HasValue Then Exit Sub
            Garante()
            Using g As Graphics = Graphics.FromImage(mBmp), p As New Pen(Color.Black, 2)
                g.DrawLine(p, mUltimo.Value, e.Location)
            End Using
            mUltimo = e.Location
            Invalidate()
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            mUltimo = Nothing
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If mBmp IsNot Nothing Then e.Graphics.DrawImage(mBmp, 0, 0)
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
