''' <summary>
''' Item pictures: one taken with the camera (its stand-in hands the frame in the "Camera Image"
''' file) reaches a new gold item and is shown when the item is loaded again; copies saved for
''' purchase orders are re-encoded as smaller JPEGs.
''' </summary>
Public Class ImageTests
    Implements IClassFixture(Of SqlServerFixture), IDisposable

    Public Sub New(Database As SqlServerFixture)
        ' No sign-in happens in this class, so the user name box is filled directly for the forms
        ' that read it.
        Forms.Frm_Login.T_USER.Text = "admin"
    End Sub

    <Fact>
    Public Sub A_captured_picture_is_saved_with_a_new_gold_item_and_shown_when_it_is_loaded()
        Dim Camera_Image = Configuration.ConfigurationManager.AppSettings.Get("Camera Image")
        ' The folder is created first, because saving a bitmap into a missing directory fails.
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(Camera_Image))
        Using Frame As New Bitmap(160, 120)
            ' The frame is filled with one solid color, red 200 and green 30, which the pixel
            ' check below looks for.
            Using Paint = Graphics.FromImage(Frame) : Paint.Clear(Color.FromArgb(200, 30, 40)) : End Using
            Frame.Save(Camera_Image, Imaging.ImageFormat.Jpeg)
        End Using
        Scalar("insert into Setup_Category (Category,Prefix,Delete_Flag) values ('Bracelets','B','0')")
        Scalar("insert into Setup_Sub_Category (Sub_Category,C_ID,Delete_Flag) select 'Chain',ID,'0' from Setup_Category where Category='Bracelets'")
        Scalar("insert into Suppliers (Name) values ('Gold Supplier')")

        Dim Form = Forms.Frm_Operations_Stock_Gold_Item_New
        Using Box As New MessageBoxAnswerer(DialogResult.OK)
            Form.Show()
            Form.CB_Category.SelectedItem = "Bracelets"
            Form.CB_SubCategory.SelectedItem = "Chain"
            Form.B_Proceed.PerformClick()
            Form.T_Description.Text = "Chain bracelet"
            Form.T_QTY.Text = "1"
            Form.T_Cost_Price_Usd.Text = "5"
            Form.T_S_ID.Text = Scalar("select max(ID) from Suppliers")
            Form.T_Weight_Gold.Text = "7"
            Form.T_Weight_Show_Room.Text = "0"
            Form.B_Capture_Image.PerformClick()
            Forms.Frm_Capture_Image.B_Capture.PerformClick()
            ' The captured frame reaches the first gallery box at its own size.
            Assert.Equal(New Size(160, 120), Form.PB_Gallery1.BackgroundImage.Size)
            Form.B_Save_New.PerformClick()

            ' The item's reference is expected to be the category prefix B followed by 101.
            Form.T_Ref_Number_Search.Text = "B101"
            Form.Button2.PerformClick()
            Dim Shown = DirectCast(Form.PB_Gallery1.BackgroundImage, Bitmap)
            Assert.Equal(New Size(160, 120), Shown.Size)
            ' JPEG is lossy, so the red and green channels are checked against ranges around 200
            ' and 30 rather than exact values.
            Assert.InRange(Shown.GetPixel(80, 60).R, 180, 220)
            Assert.InRange(Shown.GetPixel(80, 60).G, 10, 50)
            Form.Close()
        End Using
        Dim Stored = Scalar("select Image_File_Directory from Stock where Ref_Number='B101'")
        ' The saved picture's path must lie under the configured stock directory, and the file
        ' must exist.
        Assert.StartsWith(Configuration.ConfigurationManager.AppSettings.Get("STOCK_Directory"), Stored)
        Assert.True(IO.File.Exists(Stored))
    End Sub

    <Fact>
    Public Sub A_saved_copy_is_a_smaller_jpeg_of_the_same_picture()
        Dim Folder = IO.Path.Combine(IO.Path.GetTempPath(), "images_" & Guid.NewGuid().ToString("N")) & IO.Path.DirectorySeparatorChar
        IO.Directory.CreateDirectory(Folder)
        Dim Best_Jpeg = Folder & "best.jpg"
        ' This picks the installed encoder whose format matches JPEG.
        Dim Jpeg = Imaging.ImageCodecInfo.GetImageEncoders().First(Function(Codec) Codec.FormatID = Imaging.ImageFormat.Jpeg.Guid)
        Using Picture As New Bitmap(320, 240), Parameters As New Imaging.EncoderParameters(1)
            ' The fixed seed makes the noise the same on every run. Noise in the blue channel
            ' keeps the picture hard to compress, so the size comparison means something.
            Dim Noise As New Random(7)
            For X = 0 To 319
                For Y = 0 To 239
                    Picture.SetPixel(X, Y, Color.FromArgb(X \ 2, Y, Noise.Next(256)))
                Next
            Next
            ' Quality 95 gives a large reference file for the saved copy to beat.
            Parameters.Param(0) = New Imaging.EncoderParameter(Imaging.Encoder.Quality, 95L)
            Picture.Save(Best_Jpeg, Jpeg, Parameters)
        End Using

        Global.SyriLix.Cls_Image_Compress_Save.Image_Compress_Save(Best_Jpeg, Folder, "saved.jpg")

        Using Saved = Image.FromFile(Folder & "saved.jpg")
            Assert.Equal(Imaging.ImageFormat.Jpeg.Guid, Saved.RawFormat.Guid)
            Assert.Equal(New Size(320, 240), Saved.Size)
        End Using
        ' Re-encoding must make the saved copy smaller than the quality-95 original.
        Assert.True(New IO.FileInfo(Folder & "saved.jpg").Length < New IO.FileInfo(Best_Jpeg).Length)
        IO.Directory.Delete(Folder, True)
    End Sub
    Public Sub Dispose() Implements IDisposable.Dispose
        Close_Forms()
    End Sub
End Class
