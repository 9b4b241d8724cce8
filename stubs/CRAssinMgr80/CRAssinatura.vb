' PLAIN STAND-IN for CRAssinMgr80 (the suite's signature pad control, CRAssinatura): what is drawn on
' it with the mouse is kept in Assinatura (a bitmap); CR_LimpaAssinatura clears it. CR_BuscaAssinatura
' shows the signature of CR_iCodPessoa kept in PESSOA_ASSINATURA; CR_CapturaAssinatura opens a pad
' to sign on and keeps what was drawn there (PNG) for that person.
Namespace CRAssinMgr80

    Public Class CRAssinatura
        Inherits System.Windows.Forms.UserControl
        Implements System.ComponentModel.ISupportInitialize

        Private mBmp As Bitmap
        Private mUltimo As Point?

        Public Property AutoRedraw As Boolean
        ''' <summary>The person whose signature is shown and captured.</summary>
        Public Property CR_iCodPessoa As Integer

        Public Sub New()
            MyBase.New()
            DoubleBuffered = True
            BorderStyle = BorderStyle.FixedSingle
        End Sub

        ''' <summary>The signature drawn so far.</summary>
        Private ReadOnly Property Assinatura As Bitmap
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

        ''' <summary>Shows the stored signature of CR_iCodPessoa (a blank pad when none); True when found.</summary>
        Public Function CR_BuscaAssinatura() As Boolean
            CR_LimpaAssinatura()
            If CR_iCodPessoa = 0 Then Return False
            Dim bytes As Byte() = TryCast(CR77LibLogin.BDAux.BDValor("SELECT pesAssinatura FROM PESSOA_ASSINATURA WHERE pesCodPessoa = ?", CR_iCodPessoa), Byte())
            If bytes Is Nothing OrElse bytes.Length = 0 Then Return False
            Using ms As New System.IO.MemoryStream(bytes), img As Image = Image.FromStream(ms), g As Graphics = Graphics.FromImage(mBmp)
                g.DrawImage(img, 0, 0)
            End Using
            Invalidate()
            Return True
        End Function

        ''' <summary>Opens a pad to sign on; OK keeps the drawing as the signature of CR_iCodPessoa.</summary>
        Public Function CR_CapturaAssinatura() As Boolean
            If CR_iCodPessoa = 0 Then Return False
            Using f As New Form With {.Text = "Assinatura", .Name = "fCapturaAssinatura", .StartPosition = FormStartPosition.CenterScreen, .ClientSize = New Size(Math.Max(Width, 300), Math.Max(Height, 120) + 30)}
                Dim pad As New CRAssinatura With {.Dock = DockStyle.Fill}
                Dim botoes As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 30, .FlowDirection = FlowDirection.RightToLeft}
                Dim ok As New Button With {.Text = "OK", .DialogResult = DialogResult.OK}
                Dim cancela As New Button With {.Text = "Cancelar", .DialogResult = DialogResult.Cancel}
                Dim limpa As New Button With {.Text = "Limpar"}
                AddHandler limpa.Click, Sub() pad.CR_LimpaAssinatura()
                botoes.Controls.AddRange({cancela, ok, limpa})
                f.Controls.Add(pad) : f.Controls.Add(botoes)
                f.AcceptButton = ok : f.CancelButton = cancela
                If f.ShowDialog(FindForm()) <> DialogResult.OK Then Return False
                Dim bytes As Byte()
                Using ms As New System.IO.MemoryStream
                    pad.Assinatura.Save(ms, System.Drawing.Imaging.ImageFormat.Png)
                    bytes = ms.ToArray()
                End Using
                Grava("DELETE FROM PESSOA_ASSINATURA WHERE pesCodPessoa = ?", Nothing)
                Grava("INSERT INTO PESSOA_ASSINATURA (pesCodPessoa, pesAssinatura) VALUES (?, ?)", bytes)
            End Using
            Return True
        End Function

        Private Sub Grava(ByVal pSql As String, ByVal pBytes As Byte())
            Dim cmd As New ADODB.Command
            cmd.ActiveConnection = CR77LibLogin.HSIS.BDConexao
            cmd.CommandText = pSql
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adInteger, ADODB.ParameterDirectionEnum.adParamInput, 0, CR_iCodPessoa))
            If pBytes IsNot Nothing Then cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adLongVarBinary, ADODB.ParameterDirectionEnum.adParamInput, pBytes.Length, pBytes))
            cmd.Execute()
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
