''' <summary>
''' Lets the user take a photo from a video capture device. Start opens an avicap32 preview inside
''' PictureBoxPic. Save copies the current frame through the clipboard, stops the preview and
''' shrinks the frame to fit 188 by 140. OK then crops the frame to 120 by 140 and closes with
''' DialogResult.OK. The capture window handle hHwnd is shared by the open, save and close steps,
''' and a disabled btnStart marks a running preview.
''' </summary>
Public Class WebCamera

    ' Needed by SendMessage
    Private Const WM_CAP As Short = &H400S
    ''' <summary>
    ''' Capture message numbers are offsets from WM_CAP, &amp;H400, as the avicap32 capture messages
    ''' are defined.
    ''' </summary>
    Private Const WM_CAP_DRIVER_CONNECT As Integer = WM_CAP + 10
    Private Const WM_CAP_DRIVER_DISCONNECT As Integer = WM_CAP + 11
    Private Const WM_CAP_EDIT_COPY As Integer = WM_CAP + 30
    Private Const WM_CAP_SET_PREVIEW As Integer = (WM_CAP + 50)
    Private Const WM_CAP_SET_PREVIEWRATE As Integer = WM_CAP + 52
    Private Const WM_CAP_SET_SCALE As Integer = WM_CAP + 53
    Private Const WS_CHILD As Integer = &H40000000
    Private Const WS_VISIBLE As Integer = &H10000000
    Private Const SWP_NOMOVE As Short = &H2S
    Private Const SWP_NOSIZE As Short = 1
    Private Const SWP_NOZORDER As Short = &H4S
    Private Const HWND_BOTTOM As Short = 1

    Declare Function SendMessage Lib "user32" Alias "SendMessageA" _
       (ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, _
        ByVal lParam As Object) As Integer
    Declare Function SetWindowPos Lib "user32" _
       (ByVal hwnd As Integer, ByVal hWndInsertAfter As Integer, _
        ByVal x As Integer, ByVal y As Integer, ByVal cx As Integer, _
        ByVal cy As Integer, ByVal wFlags As Integer) As Integer
    Declare Function DestroyWindow Lib "user32" ( _
                             ByVal hndw As Integer) As Boolean

    ' Needed by capCreateCaptureWindowA
    Declare Function capCreateCaptureWindowA Lib "avicap32.dll" _
       (ByVal lpszWindowName As String, ByVal dwStyle As Integer, _
        ByVal x As Integer, ByVal y As Integer, ByVal nWidth As Integer, _
        ByVal nHeight As Short, ByVal hWndParent As Integer, _
        ByVal nID As Integer) As Integer

    Declare Function capGetDriverDescriptionA Lib "avicap32.dll" ( _
                             ByVal wDriver As Short, ByVal lpszName As String, _
                             ByVal cbName As Integer, ByVal lpszVer As String, _
                             ByVal cbVer As Integer) As Boolean

    ''' <summary>
    ''' Index of the capture driver; 0 selects the first one, and the same value is passed on
    ''' connect and disconnect.
    ''' </summary>
    Dim iDevice As Integer = 0 ' Current device ID
    ''' <summary>
    ''' Set by OpenPreviewWindow and used by the save and close steps to address the capture window.
    ''' </summary>
    Dim hHwnd As Integer ' Handle to preview window

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If PictureBoxPic.Image IsNot Nothing Then
            ' Keeps x from 34 to 154, the middle 120 pixels of a 188-wide frame, since (188 - 120)
            ' / 2 = 34. With no image, OK does nothing and the dialog stays open.
            PictureBoxPic.Image = CropImage(CType(PictureBoxPic.Image, Bitmap), 34, 0, 120, 140)
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub WebCamera_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' A preview that is still running holds the driver; release it when the dialog closes.
        If Not btnStart.Enabled Then ClosePreviewWindow()
    End Sub

    Private Sub WebCamera_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Save stays disabled until a device connects, so there is no frame to copy before a
        ' preview starts.
        PictureBoxPic.Image = Nothing
        btnSave.Enabled = False
    End Sub

    ''' <summary>
    ''' Asks avicap32 for the driver description at index 0, 1, 2 and so on until a call returns
    ''' False, using 100-character buffers for the name and version.
    ''' </summary>
    Private Sub LoadDeviceList()
        Dim strName As String = Space(100)
        Dim strVer As String = Space(100)
        Dim bRetVal As Boolean

        Dim x As Integer = 0
        Do
            bRetVal = capGetDriverDescriptionA(x, strName, 100, strVer, 100)
            x = x + 1
        Loop Until bRetVal = False
    End Sub

    ''' <summary>
    ''' The capture window is created at 640 by 480 as a child of the picture box, then resized to
    ''' fill the box.
    ''' </summary>
    Private Sub OpenPreviewWindow()
        Dim iHeight = PictureBoxPic.Height
        Dim iWidth = PictureBoxPic.Width

        ' Open Preview window in picturebox
        hHwnd = capCreateCaptureWindowA(iDevice, WS_VISIBLE Or WS_CHILD, 0, 0, _
                                        640, 480, PictureBoxPic.Handle.ToInt32, 0)
        ' Connect to device
        If SendMessage(hHwnd, WM_CAP_DRIVER_CONNECT, iDevice, 0) Then
            ' Set the preview scale
            SendMessage(hHwnd, WM_CAP_SET_SCALE, True, 0)
            ' Set the preview rate (ms)
            SendMessage(hHwnd, WM_CAP_SET_PREVIEWRATE, 66, 0)
            ' Start previewing the image
            SendMessage(hHwnd, WM_CAP_SET_PREVIEW, True, 0)
            ' Resize window to fit in picturebox
            SetWindowPos(hHwnd, HWND_BOTTOM, 0, 0, _
                         PictureBoxPic.Width, PictureBoxPic.Height, _
                         SWP_NOMOVE Or SWP_NOZORDER)
            ' These states tell FormClosing and the other buttons that a preview is running.
            btnSave.Enabled = True
            btnStop.Enabled = True
            btnStart.Enabled = False
        Else
            ' Error connecting to device close window
            DestroyWindow(hHwnd)
            ' Start stays enabled, so the user can try to connect again.
            btnSave.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' WM_CAP_EDIT_COPY replaces the clipboard contents with the current frame. If no bitmap is
    ''' found there, nothing changes and the preview keeps running.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim pic As Image
        Dim tempImage As Image

        ' Copy image to clipboard
        SendMessage(hHwnd, WM_CAP_EDIT_COPY, 0, 0)

        ' Get image from clipboard and convert it back to a bitmap
        Dim iData As IDataObject = Clipboard.GetDataObject()
        If iData.GetDataPresent(GetType(System.Drawing.Bitmap)) Then
            pic = CType(iData.GetData(GetType(System.Drawing.Bitmap)), Image)
            PictureBoxPic.Image = pic

            ClosePreviewWindow()
            btnSave.Enabled = False
            btnStop.Enabled = False
            btnStart.Enabled = True

            ClosePreviewWindow()
            ' A 640 by 480 frame becomes 187 by 140 (see ResizeImage), which is wide enough for
            ' the crop that OK applies.
            tempImage = ResizeImage(CType(pic, Drawing.Bitmap), 188, 140)
            PictureBoxPic.Image = tempImage
        End If
    End Sub

    ''' <summary>
    ''' The driver is disconnected first, while the window that holds the connection still exists.
    ''' </summary>
    Private Sub ClosePreviewWindow()
        SendMessage(hHwnd, WM_CAP_DRIVER_DISCONNECT, iDevice, 0)
        DestroyWindow(hHwnd)
    End Sub

    Private Sub btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click
        OpenPreviewWindow()
    End Sub

    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        ClosePreviewWindow()
        btnStart.Enabled = True
        ' Save is disabled because no live frame exists once the preview stops.
        btnSave.Enabled = False
    End Sub

    ''' <summary>
    ''' Fits the image inside width by height while keeping its aspect ratio: it scales to the
    ''' target width first and, if that makes the image too tall, scales to the target height
    ''' instead. For 640 by 480 into 188 by 140, the width scale gives a height of 141, so it
    ''' rescales by 480/140 to get 187 by 140; assigning Double to Integer rounds.
    ''' </summary>
    Public Function ResizeImage(ByVal inputBitmap As Bitmap, ByVal width As Integer, ByVal height As Integer) As Bitmap
        Dim outputBitmap As Bitmap
        Dim scale As Double = (CType(inputBitmap.Width, Double)) / (CType(width, Double))
        Dim newWidth As Integer = (CType(inputBitmap.Width, Double)) / (scale)
        Dim newHeight As Integer = (CType(inputBitmap.Height, Double)) / (scale)
        If newHeight > height Then
            scale = (CType(inputBitmap.Height, Double)) / (CType(height, Double))
            newWidth = CType(inputBitmap.Width, Double) / scale
            newHeight = (CType(inputBitmap.Height, Double)) / (scale)
        End If
        outputBitmap = New Bitmap(newWidth, newHeight)

        Dim graphicsObject As Graphics = Graphics.FromImage(outputBitmap)
        graphicsObject.DrawImage(inputBitmap, 0, 0, outputBitmap.Width, outputBitmap.Height)
        graphicsObject.Dispose()

        Return outputBitmap
    End Function

    ''' <summary>
    ''' Copies the given rectangle into a new bitmap with the source pixel format. The rectangle
    ''' must lie inside the input, and the input is neither changed nor disposed.
    ''' </summary>
    Public Function CropImage(ByVal inputBitmap As Bitmap, ByVal xPos As Integer, ByVal yPos As Integer, _
                           ByVal Width As Integer, ByVal Height As Integer) As Bitmap
        Dim outputBitmap As Bitmap = inputBitmap
        Dim outputBitmapSize As New Rectangle(xPos, yPos, Width, Height)
        outputBitmap = outputBitmap.Clone(outputBitmapSize, outputBitmap.PixelFormat)
        Return outputBitmap
    End Function

End Class
