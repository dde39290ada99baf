Public Module Cls_Image_Compress_Save

    ''' <summary>JPEG quality (0 to 100) of the saved copies: lower than a camera's or an editor's usual 75 to 95.</summary>
    Const Quality As Long = 50

    ''' <summary>
    ''' Saves the image at Source_Path as Target_Folder &amp; File_Name, re-encoded as a JPEG at
    ''' the lower Quality. Target_Folder ends with its separator, as the callers build it.
    ''' </summary>
    Public Sub Image_Compress_Save(Source_Path As String, Target_Folder As String, File_Name As String)
        Dim Jpeg = Imaging.ImageCodecInfo.GetImageEncoders().First(Function(Codec) Codec.FormatID = Imaging.ImageFormat.Jpeg.Guid)
        Using Source = Image.FromFile(Source_Path), Parameters As New Imaging.EncoderParameters(1)
            Parameters.Param(0) = New Imaging.EncoderParameter(Imaging.Encoder.Quality, Quality)
            Source.Save(Target_Folder & File_Name, Jpeg, Parameters)
        End Using
    End Sub

    ''' <summary>A copy of the image at File_Path, so the file is not kept locked while it shows.</summary>
    Public Function Load_Image(File_Path As String) As Image
        Using Img As Image = Image.FromFile(File_Path)
            Return New Bitmap(Img)
        End Using
    End Function

End Module
