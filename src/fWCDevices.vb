' Webcam device picker of fCaptaWC and F77CadFoto: lists the video devices that AForge reports;
' OK hands the chosen one in VideoDevice.
''' <summary>Webcam choice: lists the capture devices; OK hands the chosen one in VideoDevice.</summary>
Public Class fWCDevices
    Inherits VBLibrary.VB6Form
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
        If mDevs.Count = 0 Then Text = "Câmeras: nenhuma encontrada"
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
