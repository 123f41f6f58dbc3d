Imports System.Drawing.Drawing2D

''' <summary>
''' The module's rules as MainForm calls them.
''' </summary>
Public Class ModuleTests

    <Fact>
    Public Sub YuvRoundTripGivesTheColourBack()
        Dim YUV As T_ColorYUV = ColorRGBToYUV(200, 120, 40)
        ' Y must equal the weighted sum to nine decimal places: 0.299·200 + 0.587·120 + 0.114·40 =
        ' 59.8 + 70.44 + 4.56 = 134.8.
        Assert.Equal(0.299 * 200 + 0.587 * 120 + 0.114 * 40, YUV.Y, 9)
        Dim RGB As T_ColorRGB = ColorYUVToRGB(YUV)
        Assert.Equal(200, RGB.R, 9)
        Assert.Equal(120, RGB.G, 9)
        Assert.Equal(40, RGB.B, 9)
    End Sub

    ''' <summary>
    ''' The ellipse ImageColor smooths: distances from (U,V) to (0,12) and (-20,85) under 100.
    ''' </summary>
    Private Shared Function InSkinEllipse(ByVal R As Double, ByVal G As Double, ByVal B As Double) As Boolean
        Dim c As T_ColorYUV = ColorRGBToYUV(R, G, B)
        ' A sum of distances to the two foci below 100 is the inside of an ellipse with major axis
        ' 100; the foci are sqrt(20² + 73²) ≈ 75.7 apart.
        Return Math.Sqrt(c.U * c.U + (c.V - 12) ^ 2) + Math.Sqrt((c.U + 20) ^ 2 + (c.V - 85) ^ 2) < 100
    End Function

    <Fact>
    Public Sub SkinToneIsInsideTheSkinEllipseAndSkyBlueOutside()
        ' Only this helper's ellipse is checked here, with the two colours on opposite sides of
        ' its boundary.
        Assert.True(InSkinEllipse(224, 172, 140))
        Assert.False(InSkinEllipse(135, 206, 235))
    End Sub

    <Fact>
    Public Sub ResizeKeepsTheAspectAndNeverEnlarges()
        Using Source As New Bitmap(1000, 500)
            ' A 1000×500 image in a 640×640 box is scaled by the smaller factor, min(0.64, 1.28) =
            ' 0.64, giving 640×320.
            Dim Small As Image = ImageResize(Source, 640, 640, False, InterpolationMode.HighQualityBicubic)
            Assert.Equal(New Size(640, 320), Small.Size)
            ' A 2000×2000 box would allow a factor of 2, yet the size must stay 1000×500.
            Dim Same As Image = ImageResize(Source, 2000, 2000, False, InterpolationMode.HighQualityBicubic)
            Assert.Equal(New Size(1000, 500), Same.Size)
        End Using
    End Sub

    <Fact>
    Public Sub RotateTurnsClockwiseAndLeavesTheInput()
        Using Source As New Bitmap(30, 20)
            Source.SetPixel(0, 0, Color.Red)
            ' A quarter turn makes 30×20 into 20×30 and moves the top-left pixel to the top-right
            ' corner, x = 20 − 1 = 19.
            Dim Right As Bitmap = CType(ImageRotate(Source, 90), Bitmap)
            Assert.Equal(New Size(20, 30), Right.Size)
            Assert.Equal(Color.Red.ToArgb, Right.GetPixel(19, 0).ToArgb)
            Dim Left As Bitmap = CType(ImageRotate(Source, 270), Bitmap)
            ' A 270-degree turn moves it to the bottom-left corner instead, y = 30 − 1 = 29.
            Assert.Equal(Color.Red.ToArgb, Left.GetPixel(0, 29).ToArgb)
            Assert.Equal(New Size(30, 20), Source.Size)
            Assert.Equal(Color.Red.ToArgb, Source.GetPixel(0, 0).ToArgb)
        End Using
    End Sub

    <Fact>
    Public Sub CropTakesTheRectangleBetweenTheEdges()
        Using Source As New Bitmap(100, 80)
            Source.SetPixel(10, 20, Color.Blue)
            ' Read as left 10, right 60, top 20, bottom 50: the part is 50 wide and 30 high, and
            ' source pixel (10,20) becomes its (0,0).
            Dim Part As Bitmap = CropImage(Source, 10, 60, 20, 50)
            Assert.Equal(New Size(50, 30), Part.Size)
            Assert.Equal(Color.Blue.ToArgb, Part.GetPixel(0, 0).ToArgb)
        End Using
    End Sub

    <Fact>
    Public Sub FileNameSplitsIntoFolderNameAndExtension()
        ' Only the last dot starts the extension, so the name keeps its inner dot.
        Dim Info As T_FileNameInfo = GetFileNameInfo("/home/user/photos/portrait.2.JPG")
        Assert.Equal("/home/user/photos", Info.Path)
        Assert.Equal("portrait.2", Info.FileName)
        Assert.Equal("JPG", Info.FileExt)
        Assert.Equal("portrait.2.JPG", Info.FileFullName)
        Assert.Equal("C:\Pictures", GetFileNameInfo("C:\Pictures\Default.bmp").Path)
    End Sub

    <Fact>
    Public Sub RegistryGivesTheDefaultUntilAValueIsStored()
        ' Until a value is written, each read returns the default it is passed, including Nothing.
        Assert.Equal(2, ReadRegistryKey("RoundTrip", "State", 2))
        Assert.Null(ReadRegistryKey("RoundTrip", "Folder", Nothing))
        WriteRegistryKey("RoundTrip", "State", 0)
        WriteRegistryKey("RoundTrip", "Folder", "/tmp/photos")
        Assert.Equal(0, ReadRegistryKey("RoundTrip", "State", 2))
        Assert.Equal("/tmp/photos", CStr(ReadRegistryKey("RoundTrip", "Folder", Nothing)))
        WriteRegistryKey("RoundTrip", "Folder", Nothing)
        Assert.Null(ReadRegistryKey("RoundTrip", "Folder", Nothing))
    End Sub
End Class
