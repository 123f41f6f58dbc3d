Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports Microsoft.Win32

Namespace DalleRo

    ''' <summary>
    ''' Shared image state, colour conversion, file name, settings and bitmap helpers of the
    ''' program.
    ''' </summary>
    Public Module Face_Jalratra

        ''' <summary>
        ''' The open picture and the settings last applied to it. Crop edges are in the 0..500 space
        ''' of the crop dialog's preview.
        ''' </summary>
        Public Structure T_Image
            Public ImageSource As Image
            Public ImageOut As Image
            Public ImageSourceSmall As Image
            Public ImageSmall As Image
            Public PropertyItems() As PropertyItem
            Public SourceFileName As String
            Public ResizeIndex As Integer
            Public ResizeIndexCount As Integer
            Public Cropa1, Cropa2, Cropb1, Cropb2 As Integer
            Public Croped As Boolean
            Public Rotate As Integer
            Public AfterEffect As Boolean
            Public Ev As Integer
            Public WhiteBalance As Integer
            Public SkinLevel As Integer
            Public FilterLevel As Integer
            Public BeginFilterLevel As Integer
            Public BlurLevel As Integer
            Public SharpLevel As Integer
            Public CleanPoint As Boolean
            Public CleanHighLight As Boolean
            Public KeepPore As Boolean
        End Structure

        ''' <summary>
        ''' The settings ImageColor works with.
        ''' </summary>
        Public Structure T_ImageProcess
            Public Ev As Integer
            Public WhiteBalance As Integer
            Public SkinLevel As Integer
            Public FilterLevel As Integer
            Public BeginFilterLevel As Integer
            Public BlurLevel As Integer
            Public SharpLevel As Integer
            Public CleanPoint As Boolean
            Public CleanHighLight As Boolean
            Public KeepPore As Boolean
        End Structure

        Public Structure T_ColorYUV
            Public Y, U, V As Double
        End Structure

        Public Structure T_ColorRGB
            Public R, G, B As Double
        End Structure

        Public Structure T_FileNameInfo
            Public Path As String           ' folder, without the last separator
            Public FileName As String       ' name without extension
            Public FileExt As String        ' extension without the dot
            Public FileFullName As String   ' name with extension
        End Structure

        Private Const RegistryRoot As String = "Software\Face-Jalratra\"

        ''' <summary>
        ''' BT.601: Y = 0.299 R + 0.587 G + 0.114 B, U = 0.492 (B - Y), V = 0.877 (R - Y), U and V
        ''' centred on 0.
        ''' </summary>
        Public Function ColorRGBToYUV(ByVal R As Double, ByVal G As Double, ByVal B As Double) As T_ColorYUV
            ColorRGBToYUV.Y = 0.299 * R + 0.587 * G + 0.114 * B
            ColorRGBToYUV.U = 0.492 * (B - ColorRGBToYUV.Y)
            ColorRGBToYUV.V = 0.877 * (R - ColorRGBToYUV.Y)
        End Function

        ''' <summary>
        ''' The inverse of ColorRGBToYUV; values are not clamped to 0..255.
        ''' </summary>
        Public Function ColorYUVToRGB(ByVal YUV As T_ColorYUV) As T_ColorRGB
            ColorYUVToRGB.R = YUV.Y + YUV.V / 0.877
            ColorYUVToRGB.B = YUV.Y + YUV.U / 0.492
            ColorYUVToRGB.G = (YUV.Y - 0.299 * ColorYUVToRGB.R - 0.114 * ColorYUVToRGB.B) / 0.587
        End Function

        ''' <summary>
        ''' Splits a path at its last "\" or "/" and its name at the last dot.
        ''' </summary>
        Public Function GetFileNameInfo(ByVal FullPath As String) As T_FileNameInfo
            Dim Separator As Integer = Math.Max(FullPath.LastIndexOf("\"c), FullPath.LastIndexOf("/"c))
            GetFileNameInfo.Path = FullPath.Substring(0, Math.Max(Separator, 0))
            GetFileNameInfo.FileFullName = FullPath.Substring(Separator + 1)
            Dim Dot As Integer = GetFileNameInfo.FileFullName.LastIndexOf("."c)
            If Dot < 0 Then
                GetFileNameInfo.FileName = GetFileNameInfo.FileFullName
                GetFileNameInfo.FileExt = ""
            Else
                GetFileNameInfo.FileName = GetFileNameInfo.FileFullName.Substring(0, Dot)
                GetFileNameInfo.FileExt = GetFileNameInfo.FileFullName.Substring(Dot + 1)
            End If
        End Function

        ''' <summary>
        ''' A setting of the current user, one subkey per Section; DefaultValue when none is stored.
        ''' </summary>
        Public Function ReadRegistryKey(ByVal Section As String, ByVal Key As String, ByVal DefaultValue As Object) As Object
            Using RegKey As RegistryKey = Registry.CurrentUser.OpenSubKey(RegistryRoot & Section)
                If RegKey Is Nothing Then Return DefaultValue
                Return RegKey.GetValue(Key, DefaultValue)
            End Using
        End Function

        ''' <summary>
        ''' Stores a setting; Nothing removes it, so the next read gives the default.
        ''' </summary>
        Public Sub WriteRegistryKey(ByVal Section As String, ByVal Key As String, ByVal Value As Object)
            Using RegKey As RegistryKey = Registry.CurrentUser.CreateSubKey(RegistryRoot & Section)
                If Value Is Nothing Then
                    RegKey.DeleteValue(Key, False)
                Else
                    RegKey.SetValue(Key, Value)
                End If
            End Using
        End Sub

        ''' <summary>
        ''' A new image that fits inside Width x Height with the same aspect ratio; it is not
        ''' enlarged unless Enlarge is True.
        ''' </summary>
        Public Function ImageResize(ByVal Source As Image, ByVal Width As Integer, ByVal Height As Integer, ByVal Enlarge As Boolean, ByVal Mode As InterpolationMode) As Bitmap
            Dim Ratio As Double = Math.Min(Width / Source.Width, Height / Source.Height)
            If Ratio > 1 And Not Enlarge Then Ratio = 1
            Dim Result As New Bitmap(Math.Max(CInt(Source.Width * Ratio), 1), Math.Max(CInt(Source.Height * Ratio), 1))
            Using g As Graphics = Graphics.FromImage(Result)
                g.InterpolationMode = Mode
                g.PixelOffsetMode = PixelOffsetMode.HighQuality
                g.DrawImage(Source, New Rectangle(0, 0, Result.Width, Result.Height), New Rectangle(0, 0, Source.Width, Source.Height), GraphicsUnit.Pixel)
            End Using
            Return Result
        End Function

        ''' <summary>
        ''' A copy turned clockwise by 90 or 270 degrees; the input stays as it was.
        ''' </summary>
        Public Function ImageRotate(ByVal Source As Image, ByVal Angle As Integer) As Image
            Dim Result As Image = CType(Source.Clone(), Image)
            If Angle = 90 Then
                Result.RotateFlip(RotateFlipType.Rotate90FlipNone)
            ElseIf Angle = 270 Then
                Result.RotateFlip(RotateFlipType.Rotate270FlipNone)
            End If
            Return Result
        End Function

        ''' <summary>
        ''' A new image of the rectangle from (X1, Y1) to (X2, Y2) of the input.
        ''' </summary>
        Public Function CropImage(ByVal Source As Image, ByVal X1 As Integer, ByVal X2 As Integer, ByVal Y1 As Integer, ByVal Y2 As Integer) As Bitmap
            Dim Result As New Bitmap(Math.Max(X2 - X1, 1), Math.Max(Y2 - Y1, 1))
            Using g As Graphics = Graphics.FromImage(Result)
                g.DrawImage(Source, New Rectangle(0, 0, Result.Width, Result.Height), New Rectangle(X1, Y1, Result.Width, Result.Height), GraphicsUnit.Pixel)
            End Using
            Return Result
        End Function

    End Module

End Namespace
