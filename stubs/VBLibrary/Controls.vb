' Stands in for the basic VB6 controls of the VB6 compatibility layer (VBLibrary): Label, TextBox,
' CommandButton, OptionButton, CheckBox, Frame, PictureBox, Image and the user control base, each on the
' Windows Forms control of its kind, with the VB6 properties (Caption, Value, BackStyle, Locked ...) and the
' VB6 events (Change, Click on value change, DblClick, KeyPress(ByRef KeyAscii) ...) the forms use.
Imports System.ComponentModel

Namespace VBLibrary

    Public Class VB6Label
        Inherits Label

        ''' <summary>VB6 Left/Top/Width/Height, in the container's ScaleMode (VB6Scale); Location and Size stay pixels.</summary>
        Public Shadows Property Left As Single
            Get
                Return VB6Scale.ToUnits(Me, MyBase.Left, False)
            End Get
            Set(value As Single)
                MyBase.Left = VB6Scale.ToPixels(Me, value, False)
            End Set
        End Property
        Public Shadows Property Top As Single
            Get
                Return VB6Scale.ToUnits(Me, MyBase.Top, True)
            End Get
            Set(value As Single)
                MyBase.Top = VB6Scale.ToPixels(Me, value, True)
            End Set
        End Property
        Public Shadows Property Width As Single
            Get
                Return VB6Scale.ToUnits(Me, MyBase.Width, False)
            End Get
            Set(value As Single)
                MyBase.Width = VB6Scale.ToPixels(Me, value, False)
            End Set
        End Property
        Public Shadows Property Height As Single
            Get
                Return VB6Scale.ToUnits(Me, MyBase.Height, True)
            End Get
            Set(value As Single)
                MyBase.Height = VB6Scale.ToPixels(Me, value, True)
            End Set
        End Property

        Private mBackStyle As VB6BackStyleConstants = VB6BackStyleConstants.vbOpaque
        Private mBack As Color = SystemColors.Control

        Public Property Caption As String
            Get
                Return Text
            End Get
            Set(value As String)
                Text = value
            End Set
        End Property

        ''' <summary>
        ''' Appearance is only stored for this label. The border it draws follows BorderStyle alone,
        ''' whereas in VB6 Appearance also decides between flat and 3D.
        ''' </summary>
        Public Property Appearance As VB6AppearanceConstants

        Public Property BackStyle As VB6BackStyleConstants
            Get
                Return mBackStyle
            End Get
            Set(value As VB6BackStyleConstants)
                mBackStyle = value
                MyBase.BackColor = If(value = VB6BackStyleConstants.vbTransparent, Color.Transparent, mBack)
            End Set
        End Property

        ''' <summary>The colour set; a transparent label (BackStyle 0) keeps it but shows its container through.</summary>
        Public Shadows Property BackColor As Color
            Get
                Return mBack
            End Get
            Set(value As Color)
                mBack = value
                If mBackStyle <> VB6BackStyleConstants.vbTransparent Then MyBase.BackColor = value
            End Set
        End Property

        Public Shadows Property BorderStyle As VB6BorderStyleConstants
            Get
                Return If(MyBase.BorderStyle = System.Windows.Forms.BorderStyle.None, VB6BorderStyleConstants.vbBSNone, VB6BorderStyleConstants.vbFixedSingle)
            End Get
            Set(value As VB6BorderStyleConstants)
                MyBase.BorderStyle = VB6Events.BorderFrom(value)
            End Set
        End Property
    End Class

    Public Class VB6TextBox
        Inherits TextBox

        ''' <summary>VB6 Left/Top/Width/Height, in the container's ScaleMode (VB6Scale); Location and Size stay pixels.</summary>
        Public Shadows Property Left As Single
            Get
                Return VB6Scale.ToUnits(Me, MyBase.Left, False)
            End Get
            Set(value As Single)
                MyBase.Left = VB6Scale.ToPixels(Me, value, False)
            End Set
        End Property
        Public Shadows Property Top As Single
            Get
                Return VB6Scale.ToUnits(Me, MyBase.Top, True)
            End Get
            Set(value As Single)
                MyBase.Top = VB6Scale.ToPixels(Me, value, True)
            End Set
        End Property
        Public Shadows Property Width As Single
            Get
                Return VB6Scale.ToUnits(Me, MyBase.Width, False)
            End Get
            Set(value As Single)
                MyBase.Width = VB6Scale.ToPixels(Me, value, False)
            End Set
        End Property
        Public Shadows Property Height As Single
            Get
                Return VB6Scale.ToUnits(Me, MyBase.Height, True)
            End Get
            Set(value As Single)
                MyBase.Height = VB6Scale.ToPixels(Me, value, True)
            End Set
        End Property

        Public Event Change As EventHandler
        Public Shadows Event KeyPress As VB6KeyPressEventHandler
        Public Shadows Event KeyDown As VB6KeyEventHandler
        Public Shadows Event KeyUp As VB6KeyEventHandler

        Public Property Locked As Boolean
            Get
                Return [ReadOnly]
            End Get
            Set(value As Boolean)
                [ReadOnly] = value
            End Set
        End Property

        Public Property PasswordChar_ As Char
            Get
                Return PasswordChar
            End Get
            Set(value As Char)
                PasswordChar = value
            End Set
        End Property

        Public Property SelStart As Integer
            Get
                Return SelectionStart
            End Get
            Set(value As Integer)
                SelectionStart = Math.Min(Math.Max(0, value), TextLength)
            End Set
        End Property

        Public Property SelLength As Integer
            Get
                Return SelectionLength
            End Get
            Set(value As Integer)
                SelectionLength = Math.Max(0, value)
            End Set
        End Property

        Public Shadows Property ScrollBars As VBRUN.ScrollBarConstants
            Get
                Return CType(CShort(MyBase.ScrollBars), VBRUN.ScrollBarConstants)
            End Get
            Set(value As VBRUN.ScrollBarConstants)
                MyBase.ScrollBars = CType(CInt(value), ScrollBars)
            End Set
        End Property

        Public Sub SetFocus()
            Focus()
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            If VB6Events.Raise(Me) Then RaiseEvent Change(Me, e)
        End Sub

        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            Dim k As Short = CShort(AscW(e.KeyChar))
            RaiseEvent KeyPress(k)
            VB6Events.ApplyKeyPress(e, k)
            MyBase.OnKeyPress(e)
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            Dim k As Short = CShort(e.KeyCode And Keys.KeyCode)
            Dim s As Short = VB6Events.ShiftState(e)
            RaiseEvent KeyDown(k, s)
            If k = 0 Then e.Handled = True
            MyBase.OnKeyDown(e)
        End Sub

        Protected Overrides Sub OnKeyUp(e As KeyEventArgs)
            Dim k As Short = CShort(e.KeyCode And Keys.KeyCode)
            Dim s As Short = VB6Events.ShiftState(e)
            RaiseEvent KeyUp(k, s)
            If k = 0 Then e.Handled = True
            MyBase.OnKeyUp(e)
        End Sub
    End Class

    Public Class VB6CommandButton
        Inherits Button

        ''' <summary>VB6 Left/Top/Width/Height, in the container's ScaleMode (VB6Scale); Location and Size stay pixels.</summary>
        Public Shadows Property Left As Single
            Get
                Return VB6Scale.ToUnits(Me, MyBase.Left, False)
            End Get
            Set(value As Single)
                MyBase.Left = VB6Scale.ToPixels(Me, value, False)
            End Set
        End Property
        Public Shadows Property Top As Single
            Get
                Return VB6Scale.ToUnits(Me, MyBase.Top, True)
            End Get
            Set(value As Single)
                MyBase.Top = VB6Scale.ToPixels(Me, value, True)
            End Set
        End Property
        Public Shadows Property Width As Single
            Get
                Return VB6Scale.ToUnits(Me, MyBase.Width, False)
            End Get
            Set(value As Single)
                MyBase.Width = VB6Scale.ToPixels(Me, value, False)
            End Set
        End Property
        Public Shadows Property Height As Single
            Get
                Return VB6Scale.ToUnits(Me, MyBase.Height, True)
            End Get
            Set(value As Single)
                MyBase.Height = VB6Scale.ToPixels(Me, value, True)
            End Set
        End Property

        Public Property Caption As String
            Get
                Return Text
            End Get
            Set(value As String)
                Text = value
            End Set
        End Property

        ''' <summary>
        ''' HelpContextID is kept but pressing F1 opens no help here, unlike VB6.
        ''' </summary>
        Public Property HelpContextID As Integer
        ''' <summary>
        ''' Style is only stored in this stub. In VB6 a CommandButton shows its Picture only when
        ''' Style is graphical, but here Picture is shown whatever Style holds.
        ''' </summary>
        Public Property Style As VBRUN.ButtonConstants
        ''' <summary>
        ''' DisabledPicture is only stored and never drawn here. In VB6 a graphical button shows
        ''' this picture while it is disabled.
        ''' </summary>
        Public Property DisabledPicture As Image

        Public Property Picture As Image
            Get
                Return Image
            End Get
            Set(value As Image)
                Image = value
            End Set
        End Property

        Public Sub SetFocus()
            Focus()
        End Sub
    End Class

    Public Class VB6OptionButton
        Inherits RadioButton

        ''' <summary>VB6 Click: raised when the option becomes selected, by the user or by code.</summary>
        Public Shadows Event Click As EventHandler
        Public Event DblClick As EventHandler

        Public Sub New()
            MyBase.New()
            SetStyle(ControlStyles.StandardClick Or ControlStyles.StandardDoubleClick, True)
        End Sub

        Public Property Caption As String
            Get
                Return Text
            End Get
            Set(value As String)
                Text = value
            End Set
        End Property

        Public Property Value As Boolean
            Get
                Return Checked
            End Get
            Set(value As Boolean)
                Checked = value
            End Set
        End Property

        Public Sub SetFocus()
            Focus()
        End Sub

        Protected Overrides Sub OnCheckedChanged(e As EventArgs)
            MyBase.OnCheckedChanged(e)
            If Checked AndAlso VB6Events.Raise(Me) Then RaiseEvent Click(Me, e)
        End Sub

        Protected Overrides Sub OnDoubleClick(e As EventArgs)
            MyBase.OnDoubleClick(e)
            RaiseEvent DblClick(Me, e)
        End Sub
    End Class

    Public Class VB6CheckBox
        Inherits CheckBox

        ''' <summary>VB6 Click: raised when Value changes, by the user or by code.</summary>
        Public Shadows Event Click As EventHandler

        Public Property Caption As String
            Get
                Return Text
            End Get
            Set(value As String)
                Text = value
            End Set
        End Property

        ''' <summary>VB6 Value: 0 unchecked, 1 checked, 2 grayed (True counts as checked).</summary>
        Public Property Value As Short
            Get
                Return CShort(CheckState)
            End Get
            Set(value As Short)
                ' Any value other than 0 or 2 checks the box in this stub, so 1, 3 or -1 all give
                ' Checked. VB6 rejects values outside 0 to 2 with an invalid property value error.
                Select Case value
                    Case 0 : CheckState = CheckState.Unchecked
                    Case 2 : CheckState = CheckState.Indeterminate
                    Case Else : CheckState = CheckState.Checked
                End Select
            End Set
        End Property

        Public Sub SetFocus()
            Focus()
        End Sub

        Protected Overrides Sub OnCheckStateChanged(e As EventArgs)
            MyBase.OnCheckStateChanged(e)
            RaiseClick(e)
        End Sub

        ' Mono's Checked setter raises CheckedChanged alone; a change raising both is told once.
        Private mClickState As CheckState = CheckState.Unchecked

        Protected Overrides Sub OnCheckedChanged(e As EventArgs)
            MyBase.OnCheckedChanged(e)
            RaiseClick(e)
        End Sub

        Private Sub RaiseClick(e As EventArgs)
            If CheckState = mClickState Then Return
            mClickState = CheckState
            If VB6Events.Raise(Me) Then RaiseEvent Click(Me, e)
        End Sub
    End Class

    Public Class VB6Frame
        Inherits GroupBox

        ''' <summary>VB6 Left/Top/Width/Height, in the container's ScaleMode (VB6Scale); Location and Size stay pixels.</summary>
        Public Shadows Property Left As Single
            Get
                Return VB6Scale.ToUnits(Me, MyBase.Left, False)
            End Get
            Set(value As Single)
                MyBase.Left = VB6Scale.ToPixels(Me, value, False)
            End Set
        End Property
        Public Shadows Property Top As Single
            Get
                Return VB6Scale.ToUnits(Me, MyBase.Top, True)
            End Get
            Set(value As Single)
                MyBase.Top = VB6Scale.ToPixels(Me, value, True)
            End Set
        End Property
        Public Shadows Property Width As Single
            Get
                Return VB6Scale.ToUnits(Me, MyBase.Width, False)
            End Get
            Set(value As Single)
                MyBase.Width = VB6Scale.ToPixels(Me, value, False)
            End Set
        End Property
        Public Shadows Property Height As Single
            Get
                Return VB6Scale.ToUnits(Me, MyBase.Height, True)
            End Get
            Set(value As Single)
                MyBase.Height = VB6Scale.ToPixels(Me, value, True)
            End Set
        End Property

        Public Property Caption As String
            Get
                Return Text
            End Get
            Set(value As String)
                Text = value
            End Set
        End Property

        Public Sub ZOrder(Optional ByVal Position As Short = 0)
            If Position = 0 Then BringToFront() Else SendToBack()
        End Sub
    End Class

    ''' <summary>VB6 Frame with BorderStyle 0: a plain container.</summary>
    Public Class VB6FrameNoBorder
        Inherits Panel

        Public Property Caption As String
            Get
                Return Text
            End Get
            Set(value As String)
                Text = value
            End Set
        End Property
    End Class

    Public Class VB6PictureBox
        Inherits PictureBox

        ''' <summary>VB6 Left/Top/Width/Height, in the container's ScaleMode (VB6Scale); Location and Size stay pixels.</summary>
        Public Shadows Property Left As Single
            Get
                Return VB6Scale.ToUnits(Me, MyBase.Left, False)
            End Get
            Set(value As Single)
                MyBase.Left = VB6Scale.ToPixels(Me, value, False)
            End Set
        End Property
        Public Shadows Property Top As Single
            Get
                Return VB6Scale.ToUnits(Me, MyBase.Top, True)
            End Get
            Set(value As Single)
                MyBase.Top = VB6Scale.ToPixels(Me, value, True)
            End Set
        End Property
        Public Shadows Property Width As Single
            Get
                Return VB6Scale.ToUnits(Me, MyBase.Width, False)
            End Get
            Set(value As Single)
                MyBase.Width = VB6Scale.ToPixels(Me, value, False)
            End Set
        End Property
        Public Shadows Property Height As Single
            Get
                Return VB6Scale.ToUnits(Me, MyBase.Height, True)
            End Get
            Set(value As Single)
                MyBase.Height = VB6Scale.ToPixels(Me, value, True)
            End Set
        End Property

        ''' <summary>
        ''' Appearance, AutoRedraw, DrawWidth, FillColor and FillStyle are stored values that no
        ''' drawing in this class reads. In VB6 they shape the graphics methods and the persistence
        ''' of what is drawn.
        ''' </summary>
        Public Property Appearance As VB6AppearanceConstants
        Public Property AutoRedraw As Boolean
        Public Property DrawWidth As Short = 1
        Public Property FillColor As Color
        Public Property FillStyle As VBRUN.FillStyleConstants = VBRUN.FillStyleConstants.vbFSTransparent
        Public Property ScaleMode As VBRUN.ScaleModeConstants = VBRUN.ScaleModeConstants.vbTwips

        Public Shadows Property BorderStyle As VB6BorderStyleConstants
            Get
                Return If(MyBase.BorderStyle = System.Windows.Forms.BorderStyle.None, VB6BorderStyleConstants.vbBSNone, VB6BorderStyleConstants.vbFixedSingle)
            End Get
            Set(value As VB6BorderStyleConstants)
                MyBase.BorderStyle = VB6Events.BorderFrom(value)
            End Set
        End Property

        Public Property Picture As Image
            Get
                Return Image
            End Get
            Set(value As Image)
                Image = value
            End Set
        End Property

        <Browsable(True)>
        Public Overrides Property AutoSize As Boolean
            Get
                Return SizeMode = PictureBoxSizeMode.AutoSize
            End Get
            Set(value As Boolean)
                SizeMode = If(value, PictureBoxSizeMode.AutoSize, PictureBoxSizeMode.Normal)
            End Set
        End Property

        Private mScaleWidth As Single = -1
        Private mScaleHeight As Single = -1

        ''' <summary>Inner width in the units of ScaleMode (pixels, twips, or the user scale set here).</summary>
        Public Property ScaleWidth As Single
            Get
                Return VB6Scale.Measure(ScaleMode, mScaleWidth, ClientSize.Width)
            End Get
            Set(value As Single)
                mScaleWidth = value
                ScaleMode = VBRUN.ScaleModeConstants.vbUser
            End Set
        End Property

        Public Property ScaleHeight As Single
            Get
                Return VB6Scale.Measure(ScaleMode, mScaleHeight, ClientSize.Height)
            End Get
            Set(value As Single)
                mScaleHeight = value
                ScaleMode = VBRUN.ScaleModeConstants.vbUser
            End Set
        End Property

        ''' <summary>VB6 PaintPicture: draws (part of) a picture into the box's image, which it keeps as its Image.
        ''' Positions and sizes are in the box's ScaleMode; -1 or none takes the whole.</summary>
        Public Sub PaintPicture(ByVal Picture As Image, ByVal X1 As Single, ByVal Y1 As Single, Optional ByVal Width1 As Object = Nothing, Optional ByVal Height1 As Object = Nothing,
                                Optional ByVal X2 As Object = Nothing, Optional ByVal Y2 As Object = Nothing, Optional ByVal Width2 As Object = Nothing, Optional ByVal Height2 As Object = Nothing,
                                Optional ByVal Opcode As Object = Nothing)
            ' Opcode is accepted but never used here; the picture is always copied over what lies
            ' beneath. VB6 applies Opcode as the raster operation that combines the two.
            If Picture Is Nothing Then Return
            Dim kx As Single = VB6Scale.Ratio(ScaleMode, ScaleWidth, ClientSize.Width), ky As Single = VB6Scale.Ratio(ScaleMode, ScaleHeight, ClientSize.Height)
            Dim px As Func(Of Object, Integer, Single, Integer) = Function(v, d, k) If(v Is Nothing OrElse CSng(v) < 0, d, CInt(CSng(v) / k))
            Dim dest As New Rectangle(px(X1, 0, kx), px(Y1, 0, ky), px(Width1, Picture.Width, kx), px(Height1, Picture.Height, ky))
            Dim src As New Rectangle(px(X2, 0, kx), px(Y2, 0, ky), px(Width2, Picture.Width, kx), px(Height2, Picture.Height, ky))
            Dim bmp As New Bitmap(Math.Max(1, ClientSize.Width), Math.Max(1, ClientSize.Height))
            Using g As Graphics = Graphics.FromImage(bmp)
                g.Clear(BackColor)
                If Image IsNot Nothing Then g.DrawImage(Image, 0, 0)
                g.DrawImage(Picture, dest, src, GraphicsUnit.Pixel)
            End Using
            Image = bmp
        End Sub

    End Class

    Public Class VB6Image
        Inherits PictureBox

        ''' <summary>VB6 Left/Top/Width/Height, in the container's ScaleMode (VB6Scale); Location and Size stay pixels.</summary>
        Public Shadows Property Left As Single
            Get
                Return VB6Scale.ToUnits(Me, MyBase.Left, False)
            End Get
            Set(value As Single)
                MyBase.Left = VB6Scale.ToPixels(Me, value, False)
            End Set
        End Property
        Public Shadows Property Top As Single
            Get
                Return VB6Scale.ToUnits(Me, MyBase.Top, True)
            End Get
            Set(value As Single)
                MyBase.Top = VB6Scale.ToPixels(Me, value, True)
            End Set
        End Property
        Public Shadows Property Width As Single
            Get
                Return VB6Scale.ToUnits(Me, MyBase.Width, False)
            End Get
            Set(value As Single)
                MyBase.Width = VB6Scale.ToPixels(Me, value, False)
            End Set
        End Property
        Public Shadows Property Height As Single
            Get
                Return VB6Scale.ToUnits(Me, MyBase.Height, True)
            End Get
            Set(value As Single)
                MyBase.Height = VB6Scale.ToPixels(Me, value, True)
            End Set
        End Property

        Public Property Picture As Image
            Get
                Return Image
            End Get
            Set(value As Image)
                Image = value
            End Set
        End Property

        Public Property Stretch As Boolean
            Get
                Return SizeMode = PictureBoxSizeMode.StretchImage
            End Get
            Set(value As Boolean)
                ' With Stretch False this stub leaves the control's size alone and draws the
                ' picture unscaled at the top left. A VB6 Image with Stretch False instead resizes
                ' itself to fit its picture.
                SizeMode = If(value, PictureBoxSizeMode.StretchImage, PictureBoxSizeMode.Normal)
            End Set
        End Property
    End Class

    ''' <summary>VB6 UserControl: a user control that docks by Align.</summary>
    Public Class VB6UserControl
        Inherits UserControl
        Implements ISupportInitialize

        Private mAlign As VBRUN.AlignConstants

        ''' <summary>VB6 Align: docks the control to a side of its form.</summary>
        Public Property Align As VBRUN.AlignConstants
            Get
                Return mAlign
            End Get
            Set(value As VBRUN.AlignConstants)
                mAlign = value
                Select Case value
                    Case VBRUN.AlignConstants.vbAlignTop : Dock = DockStyle.Top
                    Case VBRUN.AlignConstants.vbAlignBottom : Dock = DockStyle.Bottom
                    Case VBRUN.AlignConstants.vbAlignLeft : Dock = DockStyle.Left
                    Case VBRUN.AlignConstants.vbAlignRight : Dock = DockStyle.Right
                    Case Else : Dock = DockStyle.None
                End Select
            End Set
        End Property

        Public Overridable Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Overridable Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
