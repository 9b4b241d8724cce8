' Captures a still photo from a webcam. On load the user picks a capture device, and its frames
' are copied onto the UI thread and shown live in pbcaptureimage. The capture button freezes the
' stream and crops the shp1 region into Pic2. It then writes the crop to xx.jpg in the temp
' directory and previews a smaller copy in pic4. If the user keeps the photo, xx.jpg is rewritten
' at full quality and the form closes with DialogResult.OK. All cropping and scaling goes through
' the PaintPicture overloads and Extract, which replace a box's image and dispose the old one.
Imports System.IO
Imports System.Drawing.Imaging
Imports AForge.Video
Imports AForge.Video.DirectShow
Imports System.Drawing.Drawing2D
Imports VBLibrary.VB6Methods

Public Class fCaptaWC
    ''' <summary>
    ''' Set to 1 when HSIS.IndCandidato is True and 0 otherwise.
    ''' </summary>
    Dim iCandidato As Short
    Dim CAMARA As VideoCaptureDevice
    ''' <summary>
    ''' Holds the UI thread's own copy of the latest frame, replaced and disposed by ShowFrame.
    ''' </summary>
    Dim BMP As Bitmap
    ''' <summary>
    ''' Holds "Capture" while the stream runs and "Start" after btnCapturar has stopped it.
    ''' </summary>
    Dim Cap As String = "Capture"
    Private WithEvents CAMARAS As fWCDevices

    ''' <summary>
    ''' Stops the device before the form goes away so that no NewFrame handler posts to a closed
    ''' form; if anything here throws, the form is disposed instead.
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            If Not IsNothing(CAMARA) Then
                CAMARA.Stop()
            End If
            pbcaptureimage.Image = Nothing
            btnCapturar.Visible = True
        Catch ex As Exception
            Me.Dispose()
        End Try

    End Sub


    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        CRTBAR1.CR_MostraTitulo(HSIS.MostraTituloTBar)
        CRTBAR1.CR_SetBarra("0000000")
        cmdok.Visible = False
        Me.DialogResult = Windows.Forms.DialogResult.None

        iCandidato = CShort(If(HSIS.IndCandidato = True, 1, 0))

        Select Case iCandidato
            Case (0)

            Case (1)

            Case (2)

            Case (3)

        End Select

        With Pic2
            .Height = 226
            .Width = 181
        End With

        With pic4
            .Height = 153
            .Width = 129
        End With

        With img1
            .Height = 153
            .Width = 129
        End With

        ' If the device dialog is not confirmed, no camera is opened and the form closes at once.
        CAMARAS = New fWCDevices()
        If CAMARAS.ShowDialog() = Windows.Forms.DialogResult.OK Then
            CAMARA = CAMARAS.VideoDevice
            ' The handler must be attached before Start so that the first frames are not missed.
            AddHandler CAMARA.NewFrame, AddressOf CAPTURAR
            CAMARA.Start()
        Else
            Me.Close()
        End If

    End Sub

    Private Sub CRTBAR1_Clicado(ByVal Button As VBLibrary.VB6Button) Handles CRTBAR1.Clicado
        On Error GoTo L1

        ' Only the "SAI" key acts; any error jumps to L1, resets the cursor and leaves quietly.
        Select Case Button.Key
            Case "SAI"
                Unload6(Me)

        End Select

L0:
        Cursor = Cursor.Current
        Exit Sub
L1:
        Resume L0

    End Sub

    ''' <summary>
    ''' Runs on the capture thread. The frame is cloned twice so the UI thread gets two bitmaps it
    ''' owns, one kept in BMP and one displayed, and each can be disposed on its own.
    ''' </summary>
    Private Sub CAPTURAR(sender As Object, eventArgs As NewFrameEventArgs)
        Dim frame As Bitmap = DirectCast(eventArgs.Frame.Clone(), Bitmap)
        Dim shown As Bitmap = DirectCast(eventArgs.Frame.Clone(), Bitmap)
        Me.BeginInvoke(New MethodInvoker(Sub() ShowFrame(frame, shown)))
    End Sub

    ''' <summary>
    ''' Runs on the UI thread. The new bitmaps are assigned before the old ones are disposed, so the
    ''' PictureBox never shows a disposed image.
    ''' </summary>
    Private Sub ShowFrame(ByVal frame As Bitmap, ByVal shown As Bitmap)
        Dim oldBmp As Bitmap = BMP
        Dim oldImg As Image = pbcaptureimage.Image
        BMP = frame
        pbcaptureimage.Image = shown
        If oldBmp IsNot Nothing Then oldBmp.Dispose()
        If oldImg IsNot Nothing Then oldImg.Dispose()
    End Sub


    Private Sub btnCapturar_Click(sender As System.Object, e As System.EventArgs) Handles btnCapturar.Click

        ' Toggles the stream. The crop below runs in both cases, on whatever image is currently
        ' displayed.
        If Cap = "Capture" Then
            CAMARA.Stop()
            Cap = "Start"
        ElseIf Cap = "Start" Then
            Dim VideoCaptureDeviceForm = New VideoCaptureDeviceForm()
            If True Then
                CAMARA.Start()
                cmdok.Visible = False
                Cap = "Capture"
            End If
        End If


        Dim r As tRECT

        r.left = CShort(shp1.Left)
        r.top = CShort(shp1.Top)
        r.Height = CShort(shp1.Height)
        r.Width = CShort(shp1.Width)

        ' Crops the shp1 rectangle and scales it to Pic2; for example, shp1 at (40, 20) with size
        ' 181x226 fills Pic2 at 181x226 with no resizing.
        PaintPicture(pbcaptureimage.Image, Pic2, 0, 0, Pic2.Width, Pic2.Height, r.left, r.top, r.Width, r.Height)

        Dim nfilename As String = "xx.jpg"

        Diret = HSIS.DiretorioTemp & "\" & nfilename

        SavePicture6(Pic2.Image, Diret)

        img1.Stretch = True
        img1.Picture = LoadPicture6(Diret)

        PaintPicture(img1.Picture, pic4, 0, 0, img1.Width, img1.Height)

        ' In VB6 MsgBox numbering, 4 + 32 asks Yes/No with a question icon, and 6 is Yes.
        If MsgBox6("Deseja manter esta foto?", 4 + 32, "Aviso") = 6 Then

            PaintPicture(Pic2.Image, picJPG, 0, 0, Pic2.Width, Pic2.Height)

            ' xx.jpg is written twice here, and the SaveJPG call that follows overwrites it last
            ' with the Pic2-sized image at quality 100.
            SavePicture6(pic4.Image, Diret)

            If SaveJPG(picJPG.Image, (HSIS.DiretorioTemp & "\xx.jpg"), 100) = 0 Then

                Me.DialogResult = DialogResult.OK

                If iCadFotoIndiv = 0 Then
                    Unload6(Me)
                Else
                    Unload6(Me)
                End If

            End If
        End If
    End Sub


    ' Paint a picture with scaling.
    Private Sub PaintPicture(ByVal srcImg As Bitmap, ByVal dest As PictureBox, ByVal X As Integer, ByVal Y As Integer, ByVal Width As Integer, ByVal Height As Integer)
        ' Paint the whole image.
        PaintPicture(srcImg, dest, X, Y, Width, Height, 0, 0, srcImg.Width, srcImg.Height)
    End Sub

    ' Paint part of an image with scaling.
    Private Sub PaintPicture(ByVal srcImg As Bitmap, ByVal dest As PictureBox, ByVal X As Integer, ByVal Y As Integer, ByVal Width As Integer, ByVal Height As Integer, ByVal SrcX As Integer, ByVal SrcY As Integer)
        ' The width and height of the region run to the source's right and bottom edges; for
        ' example, SrcX 50 on a 640-wide image gives 590.
        PaintPicture(srcImg, dest, X, Y, Width, Height, SrcX, SrcY, srcImg.Width - SrcX, srcImg.Height - SrcY)
    End Sub

    ' Paint part of an image with scaling.
    Private Sub PaintPicture(ByVal srcImg As Bitmap, ByVal dest As PictureBox, ByVal X As Integer,
            ByVal Y As Integer, ByVal Width As Integer, ByVal Height As Integer, ByVal SrcX As Integer,
            ByVal SrcY As Integer, ByVal SrcWid As Integer, ByVal SrcHei As Integer)

        ' Make the result bitmap.
        Dim bm_dest As New Bitmap(dest.Width, dest.Height, PixelFormat.Format24bppRgb)

        ' The region is cut out first, then drawn stretched into (X, Y, Width, Height) of a new
        ' bitmap the size of dest.
        Dim cropped As Bitmap = Extract(srcImg, SrcX, SrcY, SrcWid, SrcHei)

        ' Make the Graphics object.
        Dim gr_dest As Graphics = Graphics.FromImage(bm_dest)

        gr_dest.DrawImage(cropped, X, Y, Width, Height)

        gr_dest.Dispose()
        cropped.Dispose()
        ' Display the result.
        Dim oldDest As Image = dest.Image
        dest.Image = bm_dest
        ' The old image is not disposed when it is the source itself, for example when a box is
        ' painted from its own image.
        If oldDest IsNot Nothing AndAlso oldDest IsNot srcImg Then oldDest.Dispose()
    End Sub

    Private Function Extract(ByVal img As Bitmap, ByVal X As Integer, ByVal Y As Integer, ByVal Wid As Integer, ByVal Hei As Integer) As Bitmap
        Dim src_rect As New Rectangle(X, Y, Wid, Hei)

        ' Make an image just big enough to hold the extracted portion.
        Dim bm As New Bitmap(Wid, Hei, PixelFormat.Format24bppRgb)

        ' Copy the portion into the result image.
        Dim gr_result As Graphics = Graphics.FromImage(bm)
        ' Copies src_rect at its pixel size to the top-left corner of the new bitmap.
        gr_result.DrawImage(img, 0, 0, src_rect, GraphicsUnit.Pixel)
        gr_result.Dispose()

        Return bm

    End Function

    ''' <summary>
    ''' Restarts the live preview and restores the capture button.
    ''' </summary>
    Private Sub cmdno_Click(sender As System.Object, e As System.EventArgs)
        Dim VideoCaptureDeviceForm = New VideoCaptureDeviceForm()
        If True Then
            CAMARA.Start()
            cmdok.Visible = False
            btnCapturar.Visible = True
            Cap = "Capture"
        End If
    End Sub

    Private Sub cmdok_Click(sender As System.Object, e As System.EventArgs) Handles cmdok.Click

        Dim d As New SaveFileDialog
        d.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.Desktop
        d.FileName = "Visual Capture " & System.DateTime.Now.ToString("MMddyy")
        d.SupportMultiDottedExtensions = True
        d.AddExtension = True
        d.Filter = "PNG File|*.png"

        If d.ShowDialog() = DialogResult.OK Then

            Try

                ' Saves the currently displayed frame. If saving throws, the message is shown and
                ' the preview stays stopped.
                pbcaptureimage.Image.Save(d.FileName, ImageFormat.Png)

                Dim VideoCaptureDeviceForm = New VideoCaptureDeviceForm()
                If True Then
                    CAMARA.Start()
                    cmdok.Visible = False
                    btnCapturar.Visible = True
                    Cap = "Capture"
                End If

            Catch ex As Exception
                MsgBox6(ex.Message, 16, "Aviso")
            End Try
        Else
            Dim VideoCaptureDeviceForm = New VideoCaptureDeviceForm()
            If True Then
                CAMARA.Start()
                cmdok.Visible = False
                btnCapturar.Visible = True
                Cap = "Capture"
            End If
        End If

    End Sub

    ''' <summary>
    ''' Returns 0 on success and 1 if any step raises an error. Quality is passed to the JPEG
    ''' encoder as a Long between 0 and 255.
    ''' </summary>
    Public Function SaveJPG(ByVal pict As Image, ByVal filename As String, Optional ByVal quality As Byte = 80) As Integer

        On Error GoTo L0

        Dim eps As New EncoderParameters(1)
        eps.Param(0) = New EncoderParameter(System.Drawing.Imaging.Encoder.Quality, CLng(quality))
        pict.Save(filename, ObtemCodecJpeg(), eps)
        eps.Dispose()

        Return 0

L0:
        Return 1

    End Function
End Class
