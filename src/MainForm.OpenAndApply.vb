' Loads an image file into the shared P_image state, refreshes the form's controls from that
' state, and renders the edited output. OpenFileName is the entry point: it calls OpenFile to load
' pixels and metadata and reset every edit setting, then OpenImage to push those settings into the
' controls. If either step throws, it clears the images and disables the editing controls.
' ApplyImage copies the current settings into a T_ImageProcess, scales ImageSource to the chosen
' resize bound and passes it to ImageColor, which filters brightness in skin-toned pixels and
' applies white balance to every pixel. ResizeIndexCount, set in OpenFile, must match the item
' list SetComboBoxResize builds, because ResizeWithComboBox maps a selected index back to a bound
' by counting from the end of that list.
Imports System.Drawing.Imaging
Imports Face_Jalratra.DalleRo.Face_Jalratra

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region "Declaration"
    ''' <summary>
    ''' Scales a 0–255 channel value to 0–π, so Sin of the product is 0 at both ends of the range
    ''' and 1 at 127.5; the skin and white-balance curves below therefore change midtones most and
    ''' leave black and white untouched.
    ''' </summary>
    Const t_Pi_In_255 As Double = Math.PI / 255

    Private WithEvents TrackBarSkinLevel As System.Windows.Forms.TrackBar
    Private WithEvents TrackBarBlurLevel As System.Windows.Forms.TrackBar
    Private WithEvents ComboBoxResize As System.Windows.Forms.ComboBox
    Private WithEvents TrackBarWhiteBalance As System.Windows.Forms.TrackBar
    Private WithEvents TrackBarFilter As System.Windows.Forms.TrackBar
    Private WithEvents TrackBarSharp As System.Windows.Forms.TrackBar
    Private WithEvents ButtonSave As System.Windows.Forms.Button
    Private WithEvents ButtonView As System.Windows.Forms.Button
    Private WithEvents ButtonRotateL As System.Windows.Forms.Button
    Private WithEvents ButtonRotateR As System.Windows.Forms.Button
    Private WithEvents CheckBoxCleanPoint As System.Windows.Forms.CheckBox
    Private WithEvents CheckBoxCleanHighLight As System.Windows.Forms.CheckBox
    Private WithEvents CheckBoxKeepPore As System.Windows.Forms.CheckBox
    Private WithEvents ButtonZoomOut As System.Windows.Forms.Button
    Private WithEvents LabelZoom As System.Windows.Forms.Label
    Private WithEvents CheckBoxPerView As System.Windows.Forms.CheckBox
#End Region

#Region "内部子函数"
    ''' <summary>
    ''' Rebuilds the resize choices. Item 0 is always the original size. After it comes one item for
    ''' each bound of 2560, 1600, 1280, 640 and 400 that the image exceeds in either dimension, in
    ''' that descending order. Each bounded size scales both sides by bound over the longer side, so
    ''' 3000x2000 lists 2560x1707 (2000 x 0.8533, rounded by CInt).
    ''' </summary>
    Private Sub SetComboBoxResize()
        ComboBoxResize.Items.Clear()
        Dim Width, Height As Integer, TimesRatio As Double
        Width = P_image.ImageSource.Width : Height = P_image.ImageSource.Height

        ' Without activation, the original size is marked as unavailable unless both sides are at
        ' most 640; the 2560, 1600 and 1280 items are always marked, while the 640 and 400 items
        ' never are.
        If IsActived = True Or (Width < 641 And Height < 641) Then
            ComboBoxResize.Items.Add(UIResMgr.GetString("MainFormResizeOriginal") & " (" & Width & "x" & Height & ")")
        Else
            ComboBoxResize.Items.Add(UIResMgr.GetString("MainFormResizeOriginal") & " (" & Width & "x" & Height & ") " & UIResMgr.GetString("T_NotActived"))
        End If

        If Width > 2560 Or Height > 2560 Then
            If Width > Height Then
                TimesRatio = 2560 / Width
            Else
                TimesRatio = 2560 / Height
            End If
            If IsActived = True Then
                ComboBoxResize.Items.Add(UIResMgr.GetString("MainFormResize5MPixel") & " (" & CInt(Width * TimesRatio) & "x" & CInt(Height * TimesRatio) & ")")
            Else
                ComboBoxResize.Items.Add(UIResMgr.GetString("MainFormResize5MPixel") & " (" & CInt(Width * TimesRatio) & "x" & CInt(Height * TimesRatio) & ") " & UIResMgr.GetString("T_NotActived"))
            End If
        End If

        If Width > 1600 Or Height > 1600 Then
            If Width > Height Then
                TimesRatio = 1600 / Width
            Else
                TimesRatio = 1600 / Height
            End If
            If IsActived = True Then
                ComboBoxResize.Items.Add(UIResMgr.GetString("MainFormResize3MPixel") & " (" & CInt(Width * TimesRatio) & "x" & CInt(Height * TimesRatio) & ")")
            Else
                ComboBoxResize.Items.Add(UIResMgr.GetString("MainFormResize3MPixel") & " (" & CInt(Width * TimesRatio) & "x" & CInt(Height * TimesRatio) & ") " & UIResMgr.GetString("T_NotActived"))
            End If
        End If

        If Width > 1280 Or Height > 1280 Then
            If Width > Height Then
                TimesRatio = 1280 / Width
            Else
                TimesRatio = 1280 / Height
            End If
            If IsActived = True Then
                ComboBoxResize.Items.Add(UIResMgr.GetString("MainFormResize1MPixel") & " (" & CInt(Width * TimesRatio) & "x" & CInt(Height * TimesRatio) & ")")
            Else
                ComboBoxResize.Items.Add(UIResMgr.GetString("MainFormResize1MPixel") & " (" & CInt(Width * TimesRatio) & "x" & CInt(Height * TimesRatio) & ") " & UIResMgr.GetString("T_NotActived"))
            End If
        End If

        If Width > 640 Or Height > 640 Then
            If Width > Height Then
                TimesRatio = 640 / Width
            Else
                TimesRatio = 640 / Height
            End If
            ComboBoxResize.Items.Add(UIResMgr.GetString("MainFormResizeNet") & " (" & CInt(Width * TimesRatio) & "x" & CInt(Height * TimesRatio) & ")")
        End If

        If Width > 400 Or Height > 400 Then
            If Width > Height Then
                TimesRatio = 400 / Width
            Else
                TimesRatio = 400 / Height
            End If
            ComboBoxResize.Items.Add(UIResMgr.GetString("MainFormResizeFile") & " (" & CInt(Width * TimesRatio) & "x" & CInt(Height * TimesRatio) & ")")
        End If
        ' The selection must come after the items exist; ResizeIndex was set in OpenFile from the
        ' same thresholds that decide which items are added.
        ComboBoxResize.SelectedIndex = P_image.ResizeIndex

    End Sub
    ''' <summary>
    ''' Index 0 returns the source unchanged. Otherwise ResizeIndexCount minus the index counts
    ''' positions from the end of the list SetComboBoxResize built, where the last item is 400. For
    ''' a 3000x2000 image the count is 6, so index 1 gives 5 and bound 2560, and index 5 gives 1 and
    ''' bound 400.
    ''' </summary>
    Private Function ResizeWithComboBox(ByVal SourceImage As Image) As Image
        Dim Resized As Integer
        If P_image.ResizeIndex > 0 Then
            ' The longer side is only a starting value; with an index between 1 and
            ' ResizeIndexCount - 1 the Select Case always replaces it.
            Resized = P_image.ImageSource.Width
            If P_image.ImageSource.Height > P_image.ImageSource.Width Then
                Resized = P_image.ImageSource.Height
            End If
            Select Case P_image.ResizeIndexCount - P_image.ResizeIndex
                Case 1
                    Resized = 400
                Case 2
                    Resized = 640
                Case 3
                    Resized = 1280
                Case 4
                    Resized = 1600
                Case 5
                    Resized = 2560
            End Select
            ' The same bound is passed as both the width and the height limit.
            ResizeWithComboBox = ImageResize(SourceImage, Resized, Resized, False, System.Drawing.Drawing2D.InterpolationMode.HighQualityBicubic)
        Else
            ResizeWithComboBox = SourceImage
        End If
    End Function
    ''' <summary>
    ''' Copies the state OpenFile left in P_image into the window: title, thumbnail, resize list,
    ''' sliders, check boxes and main picture size. It must run after OpenFile has filled every
    ''' field it reads.
    ''' </summary>
    Private Sub OpenImage()
        PictureBoxThumbnail.Image = ImageResize(P_image.ImageSource, 100, 100, False, System.Drawing.Drawing2D.InterpolationMode.HighQualityBicubic)
        If IsActived = True Then
            Me.Text = GetFileNameInfo(P_image.SourceFileName).FileFullName & "  -  " & UIResMgr.GetString("MainFormTitle")
        Else
            Me.Text = GetFileNameInfo(P_image.SourceFileName).FileFullName & "  -  " & UIResMgr.GetString("MainFormTitle") & " (" & UIResMgr.GetString("T_NotActived") & ")"
        End If
        ' Cropping is offered only when both sides are at least 400; OpenFile sets the crop
        ' defaults to the range 150 to 350.
        If P_image.ImageSource.Width > 399 And P_image.ImageSource.Height > 399 Then
            ButtonCrop.Enabled = True
        Else
            ButtonCrop.Enabled = False
        End If
        SetComboBoxResize()
        TrackBarSkinLevel.Value = P_image.SkinLevel
        TrackBarWhiteBalance.Value = P_image.WhiteBalance
        TrackBarFilter.Value = P_image.FilterLevel
        CheckBoxCleanPoint.Checked = P_image.CleanPoint
        TrackBarSharp.Value = P_image.SharpLevel
        CheckBoxCleanHighLight.Checked = P_image.CleanHighLight
        CheckBoxKeepPore.Checked = P_image.KeepPore
        ' BlurLevel is stored at three times the slider scale, so the default of 30 shows as 10.
        TrackBarBlurLevel.Value = CInt(P_image.BlurLevel / 3)
        ButtonApply.Enabled = True
        LabelZoom.Text = "100%"
        PictureBoxMain.Width = P_image.ImageOut.Width : PictureBoxMain.Height = P_image.ImageOut.Height
        ' The 200x200 preview box is centred in the panel and its check box enabled only when the
        ' output exceeds 300 on both sides; otherwise both stay as OpenFile left them.
        If P_image.ImageOut.Width > 300 And P_image.ImageOut.Height > 300 Then
            PictureBoxPerview.Height = 200 : PictureBoxPerview.Width = 200
            PictureBoxPerview.Top = CInt((Panel1.Height - PictureBoxPerview.Height) / 2)
            PictureBoxPerview.Left = CInt((Panel1.Width - PictureBoxPerview.Width) / 2)
            CheckBoxPerView.Enabled = True
        End If
        ' Zooms out step by step until the picture fits the panel in at least one dimension; the
        ' loop ends only once ZoomOut shrinks the picture or disables its button.
        While PictureBoxMain.Width > Panel1.Width And PictureBoxMain.Height > Panel1.Height And ButtonZoomOut.Enabled = True
            ZoomOut()
        End While
        PictureBoxMain.Image = P_image.ImageOut
        ' OpenFile resets both AfterEffect and Croped to False, so after a fresh load the view
        ' button is disabled.
        If P_image.AfterEffect = True Or P_image.Croped = True Then
            ButtonView.Enabled = True
        Else
            ButtonView.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Loads the file, keeps its metadata, and resets every edit setting to defaults chosen from
    ''' the image size. Exceptions from loading are not caught here, so they reach the handler in
    ''' OpenFileName.
    ''' </summary>
    Private Sub OpenFile(ByVal FileName As String)
        Dim bm As System.Drawing.Bitmap
        bm = System.Drawing.Image.FromFile(FileName)
        Try
            ' The metadata is cloned so it outlives the bitmap disposed below; if the property
            ' items cannot be read, a one-element array is stored instead.
            P_image.PropertyItems = CType(bm.PropertyItems.Clone, System.Drawing.Imaging.PropertyItem())
        Catch ex As Exception
            ReDim P_image.PropertyItems(0)
        End Try
        ' ImageOut gets its own copy so the loaded bitmap can be disposed here. A new bitmap rather
        ' than a clone: Mono does not draw a clone of the file's bitmap at 100 %.
        P_image.ImageOut = New Bitmap(bm)
        bm.Dispose()
        bm = Nothing

        ' Source and output start as the same bitmap object; ApplyImage later assigns a new bitmap
        ' to ImageOut and leaves ImageSource as the unedited original.
        P_image.ImageSource = P_image.ImageOut
        P_image.ImageSourceSmall = Nothing
        P_image.ImageSmall = Nothing
        PictureBoxPerview.Visible = False
        CheckBoxPerView.Enabled = False
        CheckBoxPerView.Checked = False

        P_image.Ev = 0
        P_image.AfterEffect = False

        P_image.SourceFileName = FileName
        P_image.ResizeIndex = 0
        P_image.Cropa1 = 150 : P_image.Cropa2 = 350
        P_image.Cropb1 = 150 : P_image.Cropb2 = 350
        P_image.Croped = False
        P_image.SkinLevel = 0
        P_image.WhiteBalance = 0
        ' The default filter level depends on the smaller side: 2 normally, 1 below 300 and 0
        ' below 150, so 200x400 gets 1. BeginFilterLevel keeps this starting value and is passed
        ' to ArrayFilter together with the current level.
        P_image.FilterLevel = 2
        If P_image.ImageSource.Width < 300 Or P_image.ImageSource.Height < 300 Then
            P_image.FilterLevel = 1
        End If
        If P_image.ImageSource.Width < 150 Or P_image.ImageSource.Height < 150 Then
            P_image.FilterLevel = 0
        End If
        P_image.BeginFilterLevel = P_image.FilterLevel
        P_image.CleanPoint = False
        P_image.SharpLevel = 0
        P_image.CleanHighLight = False
        P_image.KeepPore = False
        P_image.BlurLevel = 30

        GroupBox1.Enabled = True
        ButtonRotateL.Enabled = True
        ButtonRotateR.Enabled = True
        LabelZoom.Enabled = True
        ButtonZoomIn.Enabled = True
        ButtonZoomOut.Enabled = True
        ButtonApply.BackColor = Color.DarkGoldenrod
        ';得到分辨率选择索引
        P_image.ResizeIndexCount = 1
        ' The final count is 1 plus the number of bounds exceeded, which equals the number of
        ' items SetComboBoxResize adds.
        If P_image.ImageSource.Width > 400 Or P_image.ImageSource.Height > 400 Then
            P_image.ResizeIndexCount = 2
        End If
        If P_image.ImageSource.Width > 640 Or P_image.ImageSource.Height > 640 Then
            P_image.ResizeIndexCount = 3
        End If
        If P_image.ImageSource.Width > 1280 Or P_image.ImageSource.Height > 1280 Then
            P_image.ResizeIndexCount = 4
        End If
        If P_image.ImageSource.Width > 1600 Or P_image.ImageSource.Height > 1600 Then
            P_image.ResizeIndexCount = 5
        End If
        If P_image.ImageSource.Width > 2560 Or P_image.ImageSource.Height > 2560 Then
            P_image.ResizeIndexCount = 6
        End If
        ' Without activation the default choice is the 400 item, or the 640 item when the image
        ' exceeds 400. For 3000x2000 the count of 6 gives index 4 (640x427). For 500x300 the count
        ' of 2 gives index 0, the original, which is not marked because both sides are at most
        ' 640.
        If IsActived = False Then
            P_image.ResizeIndex = P_image.ResizeIndexCount - 1
            If P_image.ImageSource.Width > 400 Or P_image.ImageSource.Height > 400 Then
                P_image.ResizeIndex = P_image.ResizeIndexCount - 2
            End If
        End If
        ';得到分辨率选择索引
    End Sub
    ''' <summary>
    ''' Does nothing for an empty name. The wait cursor, status text and Refresh come before the
    ''' load so the window repaints before the blocking work.
    ''' </summary>
    Private Sub OpenFileName(ByVal ImageFileName As String)
        If ImageFileName.Length > 0 Then
            Me.Cursor = Cursors.WaitCursor
            LabelProcess.Text = UIResMgr.GetString("ImageOpening")
            Me.Refresh()
            Try
                PictureBoxMain.Image = Nothing
                OpenFile(ImageFileName)
                If IsActived = True Then
                    ButtonSave.Enabled = True
                Else
                    ButtonSave.Enabled = False
                End If

                ' OpenImage must follow OpenFile because it reads the sizes and settings OpenFile
                ' just set; the small source then points at the full source until ApplyImage
                ' resizes it.
                OpenImage()

                P_image.ImageSourceSmall = P_image.ImageSource
                RePerView()
                ComboBoxResize.Enabled = True
                ButtonView.Enabled = False
                ButtonApply.Focus()
            Catch
                MessageBox.Show(UIResMgr.GetString("FileOpenError") & ImageFileName, UIResMgr.GetString("T_Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                ButtonSave.Enabled = False
                GroupBox1.Enabled = False
                ButtonZoomIn.Enabled = False
                ButtonZoomOut.Enabled = False
                ButtonCrop.Enabled = False
                ButtonRotateR.Enabled = False
                ButtonRotateL.Enabled = False
                PictureBoxMain.Image = Nothing
                P_image.ImageSmall = Nothing
                P_image.ImageOut = Nothing
                P_image.ImageSource = Nothing
                P_image.ImageSourceSmall = Nothing
                LabelZoom.Enabled = False
                PictureBoxPerview.Visible = False
                PictureBoxThumbnail.Image = Nothing
                PictureBoxMain.Width = 200 : PictureBoxMain.Height = 200
            End Try
            ' Runs after both success and failure, so the status text and cursor are always
            ' restored.
            LabelProcess.Text = ""
            Me.Cursor = Cursors.Default
        End If
    End Sub
    ''' <summary>
    ''' Always starts from ImageSource, so repeated applies recompute from the original instead of
    ''' stacking edits.
    ''' </summary>
    Private Sub ApplyImage()
        Dim ImageProcess As T_ImageProcess

        ImageProcess.Ev = P_image.Ev
        ImageProcess.WhiteBalance = P_image.WhiteBalance
        ImageProcess.SkinLevel = P_image.SkinLevel
        ImageProcess.CleanHighLight = P_image.CleanHighLight
        ImageProcess.KeepPore = P_image.KeepPore
        ImageProcess.CleanPoint = P_image.CleanPoint
        ImageProcess.BlurLevel = P_image.BlurLevel
        ImageProcess.BeginFilterLevel = P_image.BeginFilterLevel
        ImageProcess.FilterLevel = P_image.FilterLevel
        ImageProcess.SharpLevel = P_image.SharpLevel

        P_image.ImageSourceSmall = ResizeWithComboBox(P_image.ImageSource)
        ' Without activation the working image is capped again at 640, whatever size was chosen.
        If IsActived = False Then
            P_image.ImageSourceSmall = ImageResize(P_image.ImageSourceSmall, 640, 640, False, System.Drawing.Drawing2D.InterpolationMode.HighQualityBicubic)
        End If
        P_image.ImageOut = ImageColor(P_image.ImageSourceSmall, ImageProcess, True)
    End Sub
    ''' <summary>
    ''' Works in three passes. The first computes the luma of each pixel and the second filters that
    ''' array with ArrayFilter. The third rebuilds each pixel, replacing brightness only in
    ''' skin-toned pixels and applying white balance to all of them. Alpha is copied from the source
    ''' pixel.
    ''' </summary>
    Private Function ImageColor(ByVal bm_source As Bitmap, ByVal ImageProcess As T_ImageProcess, Optional ByVal ShowProgressBar As Boolean = True) As Bitmap
        Dim B As Double
        Dim bm_out As New Bitmap(bm_source.Width, bm_source.Height)
        ' The bar's maximum is width - 1 and each pass sets its value to the current column, so it
        ' fills once per pass.
        ProgressBarView.Value = 0
        ProgressBarView.Maximum = bm_source.Width - 1
        ProgressBarView.Minimum = 0
        Dim YArray(,) As Double
        Dim G As Double
        Dim Pixel As Color
        Dim R As Double
        Dim ColorYUV As T_ColorYUV
        Dim Distance As Double
        Dim Iw, Ih As Integer
        Iw = bm_out.Width : Ih = bm_out.Height
        Dim PoreLevel As Integer
        Dim SharpLevel, SkinLevel As Single
        ' Slider values are scaled here, WhiteBalance by 1/15 and SkinLevel by 1/3, so a slider at
        ' 15 or 3 gives a factor of 1.
        Dim WhiteBalance As Double = ImageProcess.WhiteBalance / 15
        SkinLevel = CSng(ImageProcess.SkinLevel / 3)
        SharpLevel = ImageProcess.SharpLevel
        PoreLevel = 0
        ' Keeping pores passes 13 as the pore level to ArrayFilter; otherwise 0 is passed.
        If ImageProcess.KeepPore = True Then
            PoreLevel = 13
        End If
        Me.Refresh()
        ReDim YArray(Iw - 1, Ih - 1)
        Dim x, y As Integer
        Dim ColorRGB As T_ColorRGB
        For x = 0 To Iw - 1
            If ShowProgressBar = True Then
                ProgressBarView.Value = x
            End If
            For y = 0 To Ih - 1
                Pixel = bm_source.GetPixel(x, y)
                ' BT.601 luma weights, which sum to 1; a pure white pixel gives 255.
                YArray(x, y) = 0.299 * Pixel.R + 0.587 * Pixel.G + 0.114 * Pixel.B
            Next
        Next
        LabelProcess.Text = UIResMgr.GetString("MainFormComputing")
        ProgressBarView.Value = 0
        Me.Refresh()
        ' A clone is passed so ArrayFilter gets its own copy. Its result replaces YArray and is
        ' used in the last pass as the target brightness.
        YArray = ArrayFilter(CType(YArray.Clone, Double(,)), ImageProcess.FilterLevel, ImageProcess.BeginFilterLevel, ImageProcess.BlurLevel, PoreLevel, ImageProcess.CleanPoint, ImageProcess.CleanHighLight, CInt(SharpLevel))
        LabelProcess.Text = UIResMgr.GetString("MainFormProcessing")
        Me.Refresh()
        For x = 0 To Iw - 1
            If ShowProgressBar = True Then
                ProgressBarView.Value = x
            End If
            For y = 0 To Ih - 1
                Pixel = bm_source.GetPixel(x, y)
                R = Pixel.R : G = Pixel.G : B = Pixel.B
                ColorYUV = ColorRGBToYUV(R, G, B)
                If ColorYUV.Y > 35 Then
                    ' This is the sum of the distances from (U, V) to the points (0, 12) and (-20,
                    ' 85). Values below 100 lie inside an ellipse with those foci and count as
                    ' skin tone. The two points are about 75.7 apart, so Distance is never below
                    ' that.
                    Distance = Math.Sqrt(ColorYUV.U * ColorYUV.U + (ColorYUV.V - 12) * (ColorYUV.V - 12)) + Math.Sqrt((ColorYUV.U + 20) * (ColorYUV.U + 20) + (ColorYUV.V - 85) * (ColorYUV.V - 85))
                    If 100 > Distance Then
                        ' Negative filtered values are flipped to positive before use.
                        If YArray(x, y) < 0 Then
                            YArray(x, y) = -YArray(x, y)
                        End If
                        ' Inside 90 the filtered luma is used outright. Between 90 and 100 the
                        ' weights 100 - D and D - 90 sum to 10, so multiplying by 0.1 gives a
                        ' linear blend; D = 95 mixes filtered and original luma half and half.
                        If 90 > Distance Then
                            ColorYUV.Y = YArray(x, y)
                        Else
                            ColorYUV.Y = (YArray(x, y) * (100 - Distance) + ColorYUV.Y * (Distance - 90)) * 0.1
                        End If
                        If SkinLevel <> 0 Then
                            ' The sine term brightens midtones most. It is scaled by log10(201 -
                            ' 2D), which runs from about 1.70 at the smallest possible Distance
                            ' down to 0 near 100, so the effect fades at the edge of the skin
                            ' region. Y = 162.5, SkinLevel 1 and D = 80 add 5 x log10(41), about
                            ' 8.1.
                            ColorYUV.Y = ColorYUV.Y + Math.Sin((ColorYUV.Y - 35) * t_Pi_In_255) * SkinLevel * 5 * Math.Log10(201 - Distance * 2)
                            ' Distance is reused here as the chroma magnitude. U is divided by up
                            ' to 1 + 0.2·SkinLevel and V by up to 1 + 0.14·SkinLevel, with a
                            ' divisor that grows with chroma up to 127.5, which lowers saturation.
                            Distance = Math.Sqrt(ColorYUV.V * ColorYUV.V + ColorYUV.U * ColorYUV.U)
                            ColorYUV.U = ColorYUV.U / (Math.Sin(Distance * t_Pi_In_255) * SkinLevel * 0.2 + 1)
                            ColorYUV.V = ColorYUV.V / (Math.Sin(Distance * t_Pi_In_255) * SkinLevel * 0.14 + 1)
                        End If
                        ColorRGB = ColorYUVToRGB(ColorYUV)
                        R = ColorRGB.R
                        G = ColorRGB.G
                        B = ColorRGB.B
                    End If
                End If
                ' Positive balance adds to red and subtracts from green and blue; negative balance
                ' reverses the signs, with different green and blue weights. WhiteBalance 1 and R
                ' = 127.5 raise red by 40, while channels at 0 or 255 stay unchanged.
                If WhiteBalance <> 0 Then
                    If WhiteBalance > 0 Then
                        R += 40 * WhiteBalance * Math.Sin(R * t_Pi_In_255)
                        G -= 15 * WhiteBalance * Math.Sin(G * t_Pi_In_255)
                        B -= 90 * WhiteBalance * Math.Sin(B * t_Pi_In_255)
                    Else
                        R += 40 * WhiteBalance * Math.Sin(R * t_Pi_In_255)
                        G -= 25 * WhiteBalance * Math.Sin(G * t_Pi_In_255)
                        B -= 65 * WhiteBalance * Math.Sin(B * t_Pi_In_255)
                    End If
                End If
                ' Clamping keeps every channel within 0–255 before CByte, which throws on values
                ' outside that range and rounds fractions to the nearest integer.
                If R > 255 Then R = 255
                If G > 255 Then G = 255
                If B > 255 Then B = 255
                If R < 0 Then R = 0
                If G < 0 Then G = 0
                If B < 0 Then B = 0
                ' SetPixel writes only to the new bitmap, so bm_source is read unchanged
                ' throughout.
                bm_out.SetPixel(x, y, Color.FromArgb(Pixel.A, CByte(R), CByte(G), CByte(B)))
            Next
        Next
        ImageColor = bm_out
    End Function
#End Region

End Class
