' A stand-in for the camera device, written for this project: no camera can be had here. The
' device's picture is the image file that the "Camera Image" appSetting names; opening the device
' fails as with no camera plugged in while that file is missing, and each frame grabbed is that
' file as it is at that moment. Nothing else of a camera is rebuilt.

''' <summary>A camera, open from Open until Close.</summary>
Public Class CameraDevice
    Private ReadOnly Image_File As String
    Private Opened As Boolean = True

    Private Sub New(Image_File As String)
        Me.Image_File = Image_File
    End Sub

    ''' <summary>Opens the camera; an IOException tells that none is connected.</summary>
    Public Shared Function Open() As CameraDevice
        Dim Image_File = Configuration.ConfigurationManager.AppSettings.Get("Camera Image")
        If String.IsNullOrEmpty(Image_File) OrElse Not File.Exists(Image_File) Then
            Throw New IOException("No camera is connected.")
        End If
        Return New CameraDevice(Image_File)
    End Function

    ''' <summary>The picture the camera sees now, as a new bitmap the caller owns.</summary>
    Public Function GrabFrame() As Bitmap
        If Not Opened Then Throw New InvalidOperationException("The camera is closed.")
        ' Read through a stream copy, so the file is not held open after the frame is made.
        Using Stream As New MemoryStream(File.ReadAllBytes(Image_File)), Picture = Image.FromStream(Stream)
            Return New Bitmap(Picture)
        End Using
    End Function

    Public Sub Close()
        Opened = False
    End Sub
End Class
