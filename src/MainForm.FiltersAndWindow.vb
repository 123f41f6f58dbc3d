' Runs two multi-scale image filters and handles the main window's load, close, dragging,
' file-drop and before/after-view events. ArrayFilter and ImageFilter each split their input into
' a half-size copy plus a full-size residual. They call themselves on the half-size copy with one
' level fewer, then add the residual back to rebuild the full size. Their final smoothing stage
' runs on every level whose remaining FilterLevel is at most the begin level. ArrayFilter works on
' a grid of doubles in which a negative sign marks samples that were replaced outright, while
' ImageFilter works on a Bitmap's RGB channels. The window handlers keep the open and save
' folders, window state and size in the registry between runs.
Imports System.Drawing.Drawing2D
Imports System.Math
Imports Face_Jalratra.DalleRo.Face_Jalratra

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Filters a 2-D grid in place and returns the same grid, unless CleanPoint replaces it with a
    ''' copy. Arrays are references, so the caller's ColorArray can change even though it is passed
    ''' ByVal. Each recursion halves the grid and lowers BlurLevel by 5. The result must be cast
    ''' back to Double(,) by the caller.
    ''' </summary>
    Private Function ArrayFilter(ByVal ColorArray As Double(,), ByVal FilterLevel As Integer, _
    ByVal BeginFilterLevel As Integer, _
    ByVal BlurLevel As Integer, _
    ByVal BlurLowLevel As Integer, _
    ByVal CleanPoint As Boolean, _
    ByVal CleanHighLight As Boolean, _
    Optional ByVal SharpLevel As Integer = 0) As Array
        ' Upper bounds, not counts: a 100x80 grid gives Width 99 and Height 79, and every loop
        ' below runs from 0 to these values inclusive.
        Dim Width As Integer = ColorArray.GetUpperBound(0) '原图长宽
        Dim Height As Integer = ColorArray.GetUpperBound(1)
        Dim cx As Integer
        Dim cy As Integer
        ' Half size rounded up, e.g. 5 samples: Floor(5/2+0.5)=3; 6 samples: Floor(3.5)=3.
        Dim CMP_Width As Integer = CInt(Floor((Width + 1) / 2 + 0.5))
        Dim CMP_Height As Integer = CInt(Floor((Height + 1) / 2 + 0.5))
        ' Recursion stops once either side has 26 or fewer samples, even if FilterLevel is still
        ' above zero.
        If FilterLevel > 0 And Width > 25 And Height > 25 Then
            Dim ColorArrayCMP(,) As Double '缩小数组
            ReDim ColorArrayCMP(CMP_Width - 1, CMP_Height - 1)
            Dim c, p, i, j, cmx, cmy As Integer
            Dim min, max As Double
            For cmx = 0 To ColorArrayCMP.GetUpperBound(0) 'X
                For cmy = 0 To ColorArrayCMP.GetUpperBound(1) 'y
                    ' (c,i) is the top-left sample of the 2x2 block; p and j address the right and
                    ' lower neighbours, which may fall past the edge on odd sizes.
                    c = cmx * 2
                    i = cmy * 2
                    p = c + 1
                    j = i + 1
                    ColorArrayCMP(cmx, cmy) = ColorArray(c, i) '将数组缩小一半
                    max = ColorArray(c, i)
                    min = max
                    ' On an odd-sized edge the missing samples are replaced by copies of ones that
                    ' exist, so the sum always holds four terms and the *0.25 below is a true
                    ' average. Only real samples update min and max.
                    If p > Width Then
                        ColorArrayCMP(cmx, cmy) += ColorArray(c, i)
                        If j > Height Then
                            ColorArrayCMP(cmx, cmy) += ColorArray(c, i)
                            ColorArrayCMP(cmx, cmy) += ColorArray(c, i)
                        Else
                            ColorArrayCMP(cmx, cmy) += ColorArray(c, j)
                            ColorArrayCMP(cmx, cmy) += ColorArray(c, j)
                            If ColorArray(c, j) > max Then max = ColorArray(c, j)
                            If ColorArray(c, j) < min Then min = ColorArray(c, j)
                        End If
                    Else
                        ColorArrayCMP(cmx, cmy) += ColorArray(p, i)
                        If ColorArray(p, i) > max Then max = ColorArray(p, i)
                        If ColorArray(p, i) < min Then min = ColorArray(p, i)
                        If j > Height Then
                            ColorArrayCMP(cmx, cmy) += ColorArray(c, i)
                            ColorArrayCMP(cmx, cmy) += ColorArray(p, i)
                        Else
                            ColorArrayCMP(cmx, cmy) += ColorArray(c, j)
                            ColorArrayCMP(cmx, cmy) += ColorArray(p, j)
                            If ColorArray(c, j) > max Then max = ColorArray(c, j)
                            If ColorArray(c, j) < min Then min = ColorArray(c, j)
                            If ColorArray(p, j) > max Then max = ColorArray(p, j)
                            If ColorArray(p, j) < min Then min = ColorArray(p, j)
                        End If
                    End If
                    ColorArrayCMP(cmx, cmy) *= 0.25
                    ' When the block's spread exceeds half of BlurLevel, the average is replaced
                    ' by min plus a tenth of BlurLevel. With BlurLevel 20, a spread above 10 gives
                    ' min+2.
                    If CleanPoint = False And max - min > BlurLevel * 0.5 Then
                        ColorArrayCMP(cmx, cmy) = min + BlurLevel * 0.1
                    End If
                    ' The coarse value is subtracted from every real sample of its block, so
                    ' ColorArray now holds only the fine detail that the coarse level lacks.
                    ColorArray(c, i) -= ColorArrayCMP(cmx, cmy)
                    If p > Width Then
                        If j <= Height Then ColorArray(c, j) -= ColorArrayCMP(cmx, cmy)
                    Else
                        ColorArray(p, i) -= ColorArrayCMP(cmx, cmy)
                        If j <= Height Then
                            ColorArray(c, j) -= ColorArrayCMP(cmx, cmy)
                            ColorArray(p, j) -= ColorArrayCMP(cmx, cmy)
                        End If
                    End If
                Next
            Next
            ' The clone keeps the recursive call from writing into ColorArrayCMP through its
            ' parameter; the returned grid replaces it.
            ColorArrayCMP = CType(ArrayFilter(ColorArrayCMP.Clone, FilterLevel - 1, BeginFilterLevel, BlurLevel - 5, BlurLowLevel, CleanPoint, CleanHighLight, 0), Double(,))
            For c = 0 To Width
                For p = 0 To Height
                    ' Nearest-neighbour upsampling: sample (5,7) reads coarse cell (2,3).
                    cx = CInt(Floor(c * 0.5))
                    cy = CInt(Floor(p * 0.5))
                    ' A negative coarse value is a marker for a replaced sample, so it overwrites
                    ' the residual instead of being added to it.
                    If ColorArrayCMP(cx, cy) < 0.0 Then
                        ColorArray(c, p) = ColorArrayCMP(cx, cy)
                    Else
                        ColorArray(c, p) += ColorArrayCMP(cx, cy)
                    End If
                Next
            Next
        End If
        ' The smoothing stage runs only on levels at or below BeginFilterLevel. With FilterLevel 3
        ' and BeginFilterLevel 1, only the two coarsest calls apply it.
        If BeginFilterLevel >= FilterLevel Then
            Dim ColorArrayFilter1(,) As Double
            Dim ColorArrayFilter2(,) As Double
            Dim ColorArrayBlur1 As Double, ColorArrayBlur2 As Double
            Dim ColorArrayTmp As Double, ColorArrayMax As Double, ColorArrayMin As Double
            Dim Count1 As Integer, ColorArrayMaxCount As Integer
            Dim a, b As Integer
            ReDim ColorArrayFilter1(Width + 1, Height + 1)
            ReDim ColorArrayFilter2(Width + 1, Height + 1)
            ' Dark-point removal works only on positive samples; zero and negative ones are copied
            ' unchanged.
            If CleanPoint = True Then
                For a = 0 To Width
                    For b = 0 To Height
                        If ColorArray(a, b) > 0 Then
                            ColorArrayBlur1 = 0.0
                            ColorArrayTmp = 0.0
                            Count1 = 0
                            ColorArrayMaxCount = 0
                            ColorArrayMax = -10
                            ColorArrayMin = 300
                            For cx = -2 To 2
                                For cy = -2 To 2
                                    ' Window positions outside the grid take the centre value, so
                                    ' they count as equal to it.
                                    If a + cx < 0 Or b + cy < 0 Or _
                                    a + cx > Width Or b + cy > Height Then
                                        ColorArrayBlur1 = ColorArray(a, b)
                                    Else
                                        ColorArrayBlur1 = ColorArray(a + cx, b + cy)
                                    End If
                                    ' Only the 16 positions on the outer ring of the 5x5 window
                                    ' feed the brighter-neighbour sum and the ring's min and max.
                                    If Abs(cy) = 2 Or Abs(cx) = 2 Then
                                        If ColorArrayBlur1 - ColorArray(a, b) > 1.0 And ColorArrayBlur1 - ColorArray(a, b) < 70.0 Then
                                            ColorArrayTmp += ColorArrayBlur1
                                            ColorArrayMaxCount += 1
                                        End If
                                        If ColorArrayBlur1 > ColorArrayMax Then ColorArrayMax = ColorArrayBlur1
                                        If ColorArrayBlur1 < ColorArrayMin Then ColorArrayMin = ColorArrayBlur1
                                    End If
                                    ' This counts all 25 positions, and the centre always counts,
                                    ' so Count1 is at least 1.
                                    If Abs(ColorArrayBlur1 - ColorArray(a, b)) < 5 Then Count1 += 1
                                Next
                            Next
                            ' A sample is treated as an isolated dark point only if all 16 ring
                            ' samples are brighter by more than 1 and less than 70, at most two
                            ' other positions lie within 5 of it, and the ring spreads less than
                            ' 30. Samples within two of the border never qualify, because their
                            ' out-of-range ring positions equal the centre. A matching sample
                            ' becomes the negated ring mean.
                            If ColorArrayMaxCount = 16 And Count1 < 4 And ColorArrayMax - ColorArrayMin < 30 Then
                                ColorArrayFilter1(a, b) = -ColorArrayTmp / ColorArrayMaxCount
                            Else
                                ColorArrayFilter1(a, b) = ColorArray(a, b)
                            End If
                        Else
                            ColorArrayFilter1(a, b) = ColorArray(a, b)
                        End If
                    Next
                Next
                ' A copy is needed because ColorArrayFilter1 is reused as the Laplacian buffer
                ' below, which would otherwise overwrite ColorArray while it is still being read.
                ColorArray = CType(ColorArrayFilter1.Clone, Double(,))
            End If
            For a = 0 To Width
                For b = 0 To Height
                    ColorArrayBlur1 = 0.0
                    ColorArrayBlur2 = ColorArray(a, b)
                    ' The stage works on magnitudes; the sign is restored when the result is
                    ' written.
                    If ColorArrayBlur2 < 0.0 Then ColorArrayBlur2 = -ColorArrayBlur2
                    For cx = -1 To 1
                        For cy = -1 To 1
                            If a + cx < 0 Or b + cy < 0 Or _
                                    a + cx > Width Or b + cy > Height Then
                                ColorArrayTmp = ColorArray(a, b)
                            Else
                                ColorArrayTmp = ColorArray(a + cx, b + cy)
                            End If
                            If ColorArrayTmp < 0.0 Then ColorArrayTmp = -ColorArrayTmp
                            ColorArrayBlur1 += ColorArrayTmp
                        Next
                    Next
                    ' Filter2 is the sum of the eight neighbours' magnitudes, and Filter1 is that
                    ' sum minus 8 times the centre, a Laplacian-style difference.
                    ColorArrayFilter1(a, b) = ColorArrayBlur1 - 9 * ColorArrayBlur2
                    ColorArrayFilter2(a, b) = ColorArrayBlur1 - ColorArrayBlur2
                Next
            Next
            For a = 0 To Width
                For b = 0 To Height
                    ' Filter1 is reshaped into Blur1. Up to BlurLowLevel it is kept; below
                    ' BlurLevel it is clamped to plus or minus BlurLowLevel; and from 4*BlurLevel
                    ' upward it is kept again.
                    If Abs(ColorArrayFilter1(a, b)) < BlurLevel Then
                        If Abs(ColorArrayFilter1(a, b)) > BlurLowLevel Then
                            ColorArrayBlur1 = Sign(ColorArrayFilter1(a, b)) * BlurLowLevel
                        Else
                            ColorArrayBlur1 = ColorArrayFilter1(a, b)
                        End If
                    ElseIf Abs(ColorArrayFilter1(a, b)) < BlurLevel * 4 Then
                        If ColorArrayFilter1(a, b) > 0.0 Then
                            ColorArrayBlur1 = (ColorArrayFilter1(a, b) * _
                            (ColorArrayFilter1(a, b) - BlurLevel) + BlurLowLevel * (BlurLevel * 4 - ColorArrayFilter1(a, b))) / (BlurLevel * 4)
                        Else
                            ColorArrayBlur1 = (ColorArrayFilter1(a, b) * _
                            (-ColorArrayFilter1(a, b) - BlurLevel) - BlurLowLevel * (BlurLevel * 4 + ColorArrayFilter1(a, b))) / (BlurLevel * 4)
                        End If
                    Else
                        ColorArrayBlur1 = ColorArrayFilter1(a, b)
                    End If
                    ' Near-saturated samples whose Blur1 is small are replaced by the negated
                    ' neighbour mean, so they are marked negative. The 255 threshold is lowered by
                    ' 2*BlurLevel*Sin(BlurLevel*t_Pi_In_100).
                    If CleanHighLight = True And Abs(ColorArrayBlur1) < 5 * BlurLevel And _
                    Abs(ColorArray(a, b)) > 255 - (BlurLevel * Sin(BlurLevel * t_Pi_In_100) * 2.0) Then
                        ColorArray(a, b) = -ColorArrayFilter2(a, b) * 0.125
                    Else
                        ' A negative SharpLevel shrinks Blur1, e.g. -10 halves it, pulling the
                        ' result toward the neighbour mean. A positive one adds a term of size at
                        ' most SharpLevel*20, which for moderate Blur1 has the same sign and
                        ' pushes the result away from the mean.
                        If SharpLevel <> 0 Then
                            If SharpLevel < 0 Then
                                ColorArrayBlur1 = ColorArrayBlur1 * 2 ^ (SharpLevel * 0.1)
                            Else
                                ColorArrayBlur1 = Sin(Atan(ColorArrayBlur1 / 180) * PI / 1.38) * (SharpLevel * 20) + ColorArrayBlur1
                            End If
                        End If
                        ' (Filter2 - Blur1)/8 equals the centre magnitude when Blur1 equals
                        ' Filter1 and the neighbour mean when Blur1 is 0. A zero or negative
                        ' centre takes the second branch, so the result keeps a negative sign.
                        If ColorArray(a, b) > 0.0 Then
                            ColorArray(a, b) = (ColorArrayFilter2(a, b) - ColorArrayBlur1) * 0.125
                        Else
                            ColorArray(a, b) = (ColorArrayBlur1 - ColorArrayFilter2(a, b)) * 0.125
                        End If
                    End If
                Next
            Next
        End If
        ArrayFilter = ColorArray
    End Function

#Region "锐化"
    ''' <summary>
    ''' Bitmap counterpart of ArrayFilter. When FilterLevel is above zero, BitmapIn itself is
    ''' rewritten pixel by pixel. There is no size limit, so only FilterLevel ends the recursion,
    ''' and BlurLevel stays the same on every level.
    ''' </summary>
    Private Function ImageFilter(ByVal BitmapIn As Bitmap, _
    ByVal FilterLevel As Integer, _
    ByVal BeginLevel As Integer, _
    ByVal BlurLevel As Integer, _
    ByVal KeepPoint As Boolean) As Bitmap
        Dim Width As Integer = BitmapIn.Width - 1
        Dim Height As Integer = BitmapIn.Height - 1
        Dim BitmapCMP_Width As Integer
        Dim BitmapCMP_Height As Integer
        If FilterLevel > 0 Then
            Dim ColorR_CMP(,) As Integer
            Dim ColorG_CMP(,) As Integer
            Dim ColorB_CMP(,) As Integer
            ReDim ColorR_CMP(Width, Height)
            ReDim ColorG_CMP(Width, Height)
            ReDim ColorB_CMP(Width, Height)
            ' Half size rounded up; a 1-pixel side stays 1.
            BitmapCMP_Width = CInt(Floor(BitmapIn.Width / 2 + 0.5))
            BitmapCMP_Height = CInt(Floor(BitmapIn.Height / 2 + 0.5))
            Dim X As Integer, Y As Integer
            Dim BitmapCMP As New Bitmap(BitmapCMP_Width, BitmapCMP_Height)
            Dim g As Graphics = Graphics.FromImage(BitmapCMP)
            g.InterpolationMode = InterpolationMode.Bilinear
            ' Shrinking with bilinear sampling and enlarging again with bicubic gives a blurred
            ' full-size copy, so the per-channel differences below are the detail the half image
            ' loses.
            g.DrawImage(BitmapIn, 0, 0, BitmapCMP_Width, BitmapCMP_Height)
            Dim BitmapSource As New Bitmap(BitmapIn.Width, BitmapIn.Height)
            g.Dispose()
            g = Graphics.FromImage(BitmapSource)
            g.InterpolationMode = InterpolationMode.Bicubic
            g.DrawImage(BitmapCMP, 0, 0, BitmapIn.Width, BitmapIn.Height)
            Dim ColorC As Color, ColorCMP As Color
            For X = 0 To Width
                For Y = 0 To Height
                    ColorCMP = BitmapSource.GetPixel(X, Y)
                    ColorC = BitmapIn.GetPixel(X, Y)
                    ' The differences are kept as Integer because they can be negative, e.g. 120 -
                    ' 130 = -10.
                    ColorR_CMP(X, Y) = CInt(ColorC.R) - ColorCMP.R
                    ColorG_CMP(X, Y) = CInt(ColorC.G) - ColorCMP.G
                    ColorB_CMP(X, Y) = CInt(ColorC.B) - ColorCMP.B
                Next
            Next
            ' The filtered half image replaces BitmapCMP and is then enlarged into the same
            ' BitmapSource buffer, which is overwritten in full.
            BitmapCMP = CType(ImageFilter(BitmapCMP.Clone, FilterLevel - 1, BeginLevel, BlurLevel, KeepPoint).Clone, Bitmap)
            g.Dispose()
            g = Graphics.FromImage(BitmapSource)
            g.InterpolationMode = InterpolationMode.High
            g.DrawImage(BitmapCMP, 0, 0, BitmapIn.Width, BitmapIn.Height)
            g.Dispose()
            For X = 0 To Width
                For Y = 0 To Height
                    ColorCMP = BitmapSource.GetPixel(X, Y)
                    ColorR_CMP(X, Y) += ColorCMP.R
                    ColorG_CMP(X, Y) += ColorCMP.G
                    ColorB_CMP(X, Y) += ColorCMP.B
                    ' Adding back detail to a filtered base can leave 0..255, so each channel is
                    ' clamped before SetPixel.
                    If ColorR_CMP(X, Y) > 255 Then ColorR_CMP(X, Y) = 255
                    If ColorG_CMP(X, Y) > 255 Then ColorG_CMP(X, Y) = 255
                    If ColorB_CMP(X, Y) > 255 Then ColorB_CMP(X, Y) = 255
                    If ColorR_CMP(X, Y) < 0 Then ColorR_CMP(X, Y) = 0
                    If ColorG_CMP(X, Y) < 0 Then ColorG_CMP(X, Y) = 0
                    If ColorB_CMP(X, Y) < 0 Then ColorB_CMP(X, Y) = 0
                    BitmapIn.SetPixel(X, Y, Color.FromArgb(ColorR_CMP(X, Y), ColorG_CMP(X, Y), ColorB_CMP(X, Y)))
                Next
            Next
            BitmapSource.Dispose()
            BitmapCMP.Dispose()

        End If
        ImageFilter = BitmapIn
        ' On the selected levels a new bitmap is built and returned instead of BitmapIn. Reading
        ' from BitmapIn while writing to RetBitmap keeps already-filtered pixels from feeding
        ' their neighbours.
        If BeginLevel >= FilterLevel Then

            Dim RetBitmap As New Bitmap(Width + 1, Height + 1)
            Dim X As Integer
            Dim Y As Integer
            Dim ColorC As Color, ColorCMP As Color
            Dim ColorR_Blur1 As Integer, ColorR_Blur2 As Integer
            Dim ColorR_BlurCount1 As Integer, ColorR_BlurCount2 As Integer
            Dim ColorG_Blur1 As Integer, ColorG_Blur2 As Integer
            Dim ColorG_BlurCount1 As Integer, ColorG_BlurCount2 As Integer
            Dim ColorB_Blur1 As Integer, ColorB_Blur2 As Integer
            Dim ColorB_BlurCount1 As Integer, ColorB_BlurCount2 As Integer
            Dim CX As Integer, CY As Integer
            For X = 0 To Width
                For Y = 0 To Height
                    ColorR_Blur1 = 0 : ColorR_Blur2 = 0 : ColorR_BlurCount1 = 0 : ColorR_BlurCount2 = 0
                    ColorG_Blur1 = 0 : ColorG_Blur2 = 0 : ColorG_BlurCount1 = 0 : ColorG_BlurCount2 = 0
                    ColorB_Blur1 = 0 : ColorB_Blur2 = 0 : ColorB_BlurCount1 = 0 : ColorB_BlurCount2 = 0
                    ColorC = BitmapIn.GetPixel(X, Y)
                    For CX = -2 To 2
                        For CY = -2 To 2
                            ' The four corners are skipped, leaving a 21-position window that
                            ' includes the centre.
                            If CX = -2 And CY = -2 Or _
                            CX = -2 And CY = 2 Or _
                            CX = 2 And CY = -2 Or _
                            CX = 2 And CY = 2 Then
                                'Nothing
                            Else
                                ' Off-image positions use the centre colour, so they join the
                                ' similar-colour sum but never the brighter one.
                                If X + CX < 0 Or Y + CY < 0 Or _
                                X + CX > Width Or Y + CY > Height Then
                                    ColorCMP = ColorC
                                Else
                                    ColorCMP = BitmapIn.GetPixel(X + CX, Y + CY)
                                End If
                                ' Blur1 averages neighbours within BlurLevel of the centre; Blur2
                                ' collects neighbours more than 5 brighter. Each channel is judged
                                ' on its own.
                                If Abs(CInt(ColorCMP.R) - ColorC.R) < BlurLevel Then
                                    ColorR_Blur1 += ColorCMP.R
                                    ColorR_BlurCount1 += 1
                                End If
                                If CInt(ColorCMP.R) - ColorC.R > 5 Then
                                    ColorR_Blur2 += ColorCMP.R
                                    ColorR_BlurCount2 += 1
                                End If
                                If Abs(CInt(ColorCMP.G) - ColorC.G) < BlurLevel Then
                                    ColorG_Blur1 += ColorCMP.G
                                    ColorG_BlurCount1 += 1
                                End If
                                If CInt(ColorCMP.G) - ColorC.G > 5 Then
                                    ColorG_Blur2 += ColorCMP.G
                                    ColorG_BlurCount2 += 1
                                End If
                                If Abs(CInt(ColorCMP.B) - ColorC.B) < BlurLevel Then
                                    ColorB_Blur1 += ColorCMP.B
                                    ColorB_BlurCount1 += 1
                                End If
                                If CInt(ColorCMP.B) - ColorC.B > 5 Then
                                    ColorB_Blur2 += ColorCMP.B
                                    ColorB_BlurCount2 += 1
                                End If
                            End If
                        Next
                    Next
                    ' If at least 19 of the 20 non-centre positions are brighter and KeepPoint is
                    ' False, the channel takes their mean, filling a dark speck. Otherwise it
                    ' takes the mean of similar neighbours. With centre R 100 and BlurLevel 10,
                    ' only R values 91 to 109 enter that mean.
                    If ColorR_BlurCount2 < 19 Or KeepPoint Then
                        ColorR_Blur1 = CInt(ColorR_Blur1 / ColorR_BlurCount1)
                    Else
                        ColorR_Blur1 = CInt(ColorR_Blur2 / ColorR_BlurCount2)
                    End If
                    If ColorG_BlurCount2 < 19 Or KeepPoint Then
                        ColorG_Blur1 = CInt(ColorG_Blur1 / ColorG_BlurCount1)
                    Else
                        ColorG_Blur1 = CInt(ColorG_Blur2 / ColorG_BlurCount2)
                    End If
                    If ColorB_BlurCount2 < 19 Or KeepPoint Then
                        ColorB_Blur1 = CInt(ColorB_Blur1 / ColorB_BlurCount1)
                    Else
                        ColorB_Blur1 = CInt(ColorB_Blur2 / ColorB_BlurCount2)
                    End If

                    If ColorR_Blur1 > 255 Then ColorR_Blur1 = 255
                    If ColorG_Blur1 > 255 Then ColorG_Blur1 = 255
                    If ColorB_Blur1 > 255 Then ColorB_Blur1 = 255

                    If ColorR_Blur1 < 0 Then ColorR_Blur1 = 0
                    If ColorG_Blur1 < 0 Then ColorG_Blur1 = 0
                    If ColorB_Blur1 < 0 Then ColorB_Blur1 = 0

                    RetBitmap.SetPixel(X, Y, Color.FromArgb(ColorR_Blur1, ColorG_Blur1, ColorB_Blur1))

                Next
            Next
            ImageFilter = RetBitmap

        End If
    End Function
#End Region
    ''' <summary>
    ''' The preview box starts hidden. The title gets a suffix when IsActived is False.
    ''' </summary>
    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PictureBoxPerview.Visible = False
        '激活检测
        If IsActived = True Then
            Me.Text = UIResMgr.GetString("MainFormTitle")
        Else
            Me.Text = UIResMgr.GetString("MainFormTitle") & " (" & UIResMgr.GetString("T_NotActived") & ")"
        End If
        '读取设置
        If ReadRegistryKey("UISetting", "WindowState", 2) = 0 Then
            ' A stored value of 0 means maximized; any other value, including the default of 2,
            ' opens the window normally.
            WindowState = FormWindowState.Maximized
        Else
            WindowState = FormWindowState.Normal
        End If

        ' With no file given on the command line, Default.bmp beside the executable is loaded. Any
        ' failure there disables the editing controls instead of aborting the load.
        If IsNothing(CMDOpenFileName) Then
            Try
                '加载默认
                OpenFile(GetFileNameInfo(Windows.Forms.Application.ExecutablePath).Path & "\Default.bmp")
                OpenImage()
                ' The small source image is the same object as the full one, so the view starts at
                ' 100% and the picture box takes the image's pixel size.
                P_image.ImageSourceSmall = P_image.ImageSource
                RePerView()
                LabelZoom.Text = "100%"
                PictureBoxMain.Width = P_image.ImageSourceSmall.Width
                PictureBoxMain.Height = P_image.ImageSourceSmall.Height
                PictureBoxPerview.Width = 200
                PictureBoxPerview.Height = 200
                If PictureBoxPerview.Visible = True Then
                    RePerView()
                End If
            Catch
                GroupBox1.Enabled = False
                ButtonZoomIn.Enabled = False
                ButtonZoomOut.Enabled = False
                ButtonRotateL.Enabled = False
                ButtonRotateR.Enabled = False
            End Try
            '激活检测
            If IsActived = True Then
                Me.Text = UIResMgr.GetString("MainFormTitle")
            Else
                Me.Text = UIResMgr.GetString("MainFormTitle") & " (" & UIResMgr.GetString("T_NotActived") & ")"
            End If
            ' The resize list stays empty and disabled after loading the default image; opening a
            ' real file goes through OpenFileName instead.
            ComboBoxResize.Items.Clear()
            ComboBoxResize.Enabled = False

        Else
            OpenFileName(CMDOpenFileName)
        End If
        LabelProcess.Text = ""
        Cursor = Cursors.Default
        Me.Refresh()
    End Sub

    Private Sub MenuItemLS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemLS.Click
        Dim LSF As LanguageSetForm = New LanguageSetForm()
        ' The dialog starts on the language stored in the registry, or none if nothing is stored.
        LSF.PreferredUICulture = CType(ReadRegistryKey("UISetting", "UILanguage", vbNullString), String)
        LSF.Enabled = True
        ' Only a notice is shown here; nothing in this handler reloads the interface in the new
        ' language.
        If LSF.ShowDialog(Me) = DialogResult.OK Then
            MessageBox.Show(UIResMgr.GetString("LanguageSetRestart"), UIResMgr.GetString("MainFormTitle"), MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        LSF.Dispose()
        LSF = Nothing
    End Sub

    Private Sub ButtonOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOpen.Click
        OpenFileDialog.Filter = UIResMgr.GetString("OpenFileType") & "(*.BMP;*.JPG;*.JPEG;*.GIF;*.PNG;*.TIFF)|*.BMP;*.JPG;*.JPEG;*.GIF;*.png;*.tiff;*.tif"
        ' The dialog reopens in the last folder used.
        If OpenFilePath <> "" And Not OpenFilePath Is Nothing Then
            OpenFileDialog.InitialDirectory = OpenFilePath
        End If

        OpenFileDialog.FilterIndex = 1
        OpenFileDialog.FileName = ""
        If OpenFileDialog.ShowDialog() = DialogResult.OK Then
            If OpenFileDialog.FileName <> "" Then
                OpenFileName(OpenFileDialog.FileName)
                OpenFilePath = GetFileNameInfo(OpenFileDialog.FileName).Path
                ' The save folder defaults to the first folder a file was opened from and is not
                ' overwritten after that.
                If SaveFilePath = "" Then SaveFilePath = OpenFilePath
            End If
        End If
    End Sub
    Private Sub ButtonExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonExit.Click
        Close()
    End Sub

    Private Sub MainForm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        WriteRegistryKey("FilePath", "OpenFilePath", OpenFilePath)
        WriteRegistryKey("FilePath", "SaveFilePath", SaveFilePath)
        ' The width and height are stored only for a normal window, so maximizing does not replace
        ' the last normal size.
        If WindowState = FormWindowState.Maximized Then
            WriteRegistryKey("UISetting", "WindowState", 0)
        Else
            WriteRegistryKey("UISetting", "WindowState", 2)
            WriteRegistryKey("UISetting", "WindowHeight", Me.Height)
            WriteRegistryKey("UISetting", "WindowWidth", Me.Width)
        End If
        If IsActived = False Then
            ' When IsActived is False, closing offers to open a web page, passing the stored UI
            ' language as a query value.
            If MessageBox.Show(UIResMgr.GetString("MainFormPleaseActive"), UIResMgr.GetString("MainFormActiveBoxTitle"), MessageBoxButtons.OKCancel, MessageBoxIcon.Information) = DialogResult.OK Then
                System.Diagnostics.Process.Start("http://www.photo-retouch.example/?from=FBNotActive&l=" & ReadRegistryKey("UISetting", "UILanguage", ""))
            End If
        End If
        ' The image buffers are released before the form is disposed. End then stops the whole
        ' process.
        If Not P_image.ImageOut Is Nothing Then P_image.ImageOut.Dispose()
        If Not P_image.ImageSmall Is Nothing Then P_image.ImageSmall.Dispose()
        If Not P_image.ImageSource Is Nothing Then P_image.ImageSource.Dispose()
        If Not P_image.ImageSourceSmall Is Nothing Then P_image.ImageSourceSmall.Dispose()
        Me.Dispose()
        End

    End Sub
    Private Overloads Sub MainForm_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
    Handles Me.MouseDown, GroupBox1.MouseDown, Panel1.MouseDown, PictureBoxMain.MouseDown
        ' Dragging starts only with the left button and a normal window. The press point is kept
        ' in the sender's coordinates, so it stays valid while the form moves under the cursor. A
        ' press on PictureBoxMain also shows the source image through ButtonView_MouseDown.
        If e.Button = MouseButtons.Left And WindowState = FormWindowState.Normal Then
            WindowOnDrag = True
            WindowOnDragP = New Point(e.X, e.Y)
        End If
    End Sub
    Private Sub MainForm_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
    Handles Me.MouseMove, GroupBox1.MouseMove, Panel1.MouseMove, PictureBoxMain.MouseMove
        If WindowOnDrag = True Then
            WindowOnDragP2 = New Point(e.X, e.Y)
            ' The offset between the current and the pressed point is applied each time, so the
            ' window follows the pointer by the distance it moved.
            WindowOnDragP3 = New Point(WindowOnDragP2.X - WindowOnDragP.X, WindowOnDragP2.Y - WindowOnDragP.Y)
            Me.Left = Me.Left + WindowOnDragP3.X
            Me.Top = Me.Top + WindowOnDragP3.Y
        End If
    End Sub
    Private Overloads Sub MainForm_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
    Handles Me.MouseUp, GroupBox1.MouseUp, Panel1.MouseUp, PictureBoxMain.MouseUp
        ' Any button release ends dragging, including one that never started it.
        WindowOnDrag = False
    End Sub

    Private Sub MainForm_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragEnter
        ' Only file drops are accepted; other data shows the no-drop cursor.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then e.Effect = DragDropEffects.Copy Else e.Effect = DragDropEffects.None
    End Sub

    Private Sub MainForm_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragDrop
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            Dim files() As String
            files = CType(e.Data.GetData(DataFormats.FileDrop), String())
            Dim i As Integer
            Dim FNI As T_FileNameInfo
            Dim FileExt As String
            Dim File As String = ""
            ' Only the first file with a supported extension is opened.
            For i = 0 To files.Length - 1
                FNI = GetFileNameInfo(files(i))
                FileExt = LCase(FNI.FileExt)
                ' Extensions are compared in lower case, so .JPG and .jpg both match.
                If FileExt = "jpg" Or FileExt = "tif" Or FileExt = "jpeg" Or FileExt = "bmp" Or FileExt = "gif" Or FileExt = "png" Or FileExt = "tiff" Then
                    File = files(i) : Exit For
                End If
            Next
            ' If no dropped file has a supported extension, an empty name is passed.
            OpenFileName(File)
        End If
    End Sub

    Private Sub ButtonAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAbout.Click
        Dim AboutForm As AboutForm = New AboutForm()
        AboutForm.Enabled = True
        AboutForm.ShowDialog(Me)
        AboutForm.Dispose()
        AboutForm = Nothing
    End Sub
    Private Sub ShowSource()
        PictureBoxMain.Image = P_image.ImageSourceSmall
    End Sub
    Private Sub ShowOutput()
        ' Before any effect has been applied, AfterEffect is False, so the source image stays
        ' shown after release.
        If P_image.AfterEffect = True Then PictureBoxMain.Image = P_image.ImageOut
    End Sub
#Region "预览"
    ''' <summary>
    ''' Hovering the thumbnail or preview shows the original image, and leaving shows the result
    ''' again, for a before-and-after comparison.
    ''' </summary>
    Private Sub PictureBoxThumbnail_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBoxThumbnail.MouseEnter, PictureBoxPerview.MouseEnter
        ShowSource()
    End Sub
    Private Sub PictureBoxThumbnail_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBoxThumbnail.MouseLeave, PictureBoxPerview.MouseLeave
        ShowOutput()
    End Sub
    Private Sub ButtonView_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBoxMain.MouseDown, ButtonView.MouseDown
        If e.Button = MouseButtons.Left Then
            ShowSource()
        End If
    End Sub
    Private Sub ButtonView_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBoxMain.MouseUp, ButtonView.MouseUp
        ShowOutput()
    End Sub
    ''' <summary>
    ''' Any key held on ButtonView shows the source image until it is released.
    ''' </summary>
    Private Sub ButtonView_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ButtonView.KeyDown
        ShowSource()
    End Sub
    Private Sub ButtonView_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ButtonView.KeyUp
        ShowOutput()
    End Sub
#End Region

End Class
