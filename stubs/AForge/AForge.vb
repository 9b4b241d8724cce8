' PLAIN STAND-IN for the AForge.NET video libraries (AForge.Video, AForge.Video.DirectShow): there is
' no capture device. The device list is empty, the device dialog offers nothing, and a capture
' device that is started hands out one blank 320 x 240 frame.
Namespace AForge.Video

    Public Class NewFrameEventArgs
        Inherits EventArgs
        Private ReadOnly mFrame As Bitmap
        Public Sub New(ByVal frame As Bitmap)
            mFrame = frame
        End Sub
        ''' <summary>The frame; valid only during the event.</summary>
        Public ReadOnly Property Frame As Bitmap
            Get
                Return mFrame
            End Get
        End Property
    End Class

    Public Delegate Sub NewFrameEventHandler(ByVal sender As Object, ByVal eventArgs As NewFrameEventArgs)

End Namespace

Namespace AForge.Video.DirectShow

    Public Class FilterInfo
        Public ReadOnly Property Name As String
        Public ReadOnly Property MonikerString As String
        Public Sub New(ByVal monikerString As String)
            Me.MonikerString = monikerString
            Me.Name = monikerString
        End Sub
    End Class

    Public Class FilterCategory
        Public Shared ReadOnly VideoInputDevice As Guid = New Guid("860BB310-5D01-11D0-BD3B-00A0C911CE86")
    End Class

    ''' <summary>The devices of a category: always empty here.</summary>
    Public Class FilterInfoCollection
        Inherits System.Collections.ObjectModel.ReadOnlyCollection(Of FilterInfo)
        Public Sub New(ByVal category As Guid)
            MyBase.New(New List(Of FilterInfo))
        End Sub
    End Class

    Public Class VideoCaptureDevice
        Public Event NewFrame As AForge.Video.NewFrameEventHandler
        Private ReadOnly mMoniker As String

        Public Sub New(ByVal deviceMoniker As String)
            mMoniker = deviceMoniker
        End Sub

        ''' <summary>Starts the (absent) device: one blank frame is handed out at once.</summary>
        Public Sub Start()
            Using bmp As New Bitmap(320, 240, System.Drawing.Imaging.PixelFormat.Format24bppRgb)
                Using g As Graphics = Graphics.FromImage(bmp)
                    g.Clear(Color.Black)
                End Using
                RaiseEvent NewFrame(Me, New AForge.Video.NewFrameEventArgs(bmp))
            End Using
        End Sub

        Public Sub [Stop]()
        End Sub
    End Class

    ''' <summary>Device choice dialog: lists the (no) devices; OK stays disabled.</summary>
    Public Class VideoCaptureDeviceForm
        Inherits Form

        Public Sub New()
            Text = "Dispositivo de captura"
            Dim lst As New ListBox With {.Dock = DockStyle.Fill}
            For Each d In New FilterInfoCollection(FilterCategory.VideoInputDevice)
                lst.Items.Add(d.Name)
            Next
            If lst.Items.Count = 0 Then lst.Items.Add("(nenhum dispositivo de vídeo)")
            Dim ok As New Button With {.Text = "OK", .Dock = DockStyle.Bottom, .Enabled = False, .DialogResult = DialogResult.OK}
            Dim cancela As New Button With {.Text = "Cancelar", .Dock = DockStyle.Bottom, .DialogResult = DialogResult.Cancel}
            Controls.Add(lst) : Controls.Add(ok) : Controls.Add(cancela)
            CancelButton = cancela
        End Sub
    End Class

End Namespace
