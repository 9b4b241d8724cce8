' PLAIN STAND-IN for the suite's webcam library CR77LibWebCam: the path of the last captured photo
' (Diret), the photo screens' flags, and the device choice dialog fWCDevices, which lists the video
' devices of AForge (none here) and so can only be cancelled.
Public Module CR77LibWebCam
    ''' <summary>Path of the photo file the capture screen left behind ("" when none).</summary>
    Public Diret As String = ""
    ''' <summary>1 asks the person screen to reload the photo on its next activation.</summary>
    Public iUsaActivate As Short
    ''' <summary>Non-zero when the capture was started for a single photo.</summary>
    Public iCadFotoIndiv As Short

    Public Function ExisteArquivo(ByVal pArquivo As String) As Boolean
        Return pArquivo <> "" AndAlso System.IO.File.Exists(pArquivo)
    End Function
End Module

''' <summary>Webcam choice: lists the capture devices; OK hands the chosen one in VideoDevice.</summary>
Public Class fWCDevices
    Inherits Form
    Private ReadOnly mLista As New ListBox With {.Dock = DockStyle.Fill, .Name = "lstDevices"}
    Private ReadOnly mDevs As New AForge.Video.DirectShow.FilterInfoCollection(AForge.Video.DirectShow.FilterCategory.VideoInputDevice)
    Public Property VideoDevice As AForge.Video.DirectShow.VideoCaptureDevice

    Public Sub New()
        Text = "Câmeras"
        Name = "fWCDevices"
        StartPosition = FormStartPosition.CenterScreen
        For Each d In mDevs
            mLista.Items.Add(d.Name)
        Next
        Dim ok As New Button With {.Text = "OK", .Dock = DockStyle.Bottom, .Enabled = mDevs.Count > 0}
        Dim cancela As New Button With {.Text = "Cancelar", .Dock = DockStyle.Bottom, .DialogResult = DialogResult.Cancel}
        AddHandler ok.Click, Sub()
                                 If mLista.SelectedIndex < 0 Then Exit Sub
                                 VideoDevice = New AForge.Video.DirectShow.VideoCaptureDevice(mDevs(mLista.SelectedIndex).MonikerString)
                                 DialogResult = DialogResult.OK
                             End Sub
        Controls.Add(mLista) : Controls.Add(ok) : Controls.Add(cancela)
        CancelButton = cancela
    End Sub
End Class
