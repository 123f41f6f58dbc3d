' Handles saving the processed photo and a small movable live preview laid over the main picture
' box. The save button collects the format, JPEG quality and EXIF choice, then SaveImage clones
' P_image.ImageOut, applies any crop, copies or strips metadata and writes the file. PerView cuts
' a 199-pixel square from P_image.ImageSourceSmall at the preview box's position, scaled back by
' the zoom percent shown in LabelZoom. PerViewProcess then renders that cut into PictureBoxPerview
' with the current slider and checkbox settings. Resizing, wheel zoom and dragging reposition the
' preview box, then call these two methods to refresh it.
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Private Sub MainForm_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ' Runs the main picture box's own size handler first so the recentring below reads its
        ' current bounds.
        PictureBoxMain_SizeChanged(sender, e)
        ' Centres the preview over the main box; the Double result is rounded into the Integer
        ' property, e.g. Left 10, Width 500 and a 200-wide preview give 10 + 150 = 160.
        PictureBoxPerview.Left = PictureBoxMain.Left + (PictureBoxMain.Width - PictureBoxPerview.Width) / 2
        PictureBoxPerview.Top = PictureBoxMain.Top + (PictureBoxMain.Height - PictureBoxPerview.Height) / 2

        ' Clamps the preview inside the main box; when the preview is wider than the main box the
        ' first branch wins and pins it to the left edge.
        If PictureBoxPerview.Left < PictureBoxMain.Left Then
            PictureBoxPerview.Left = PictureBoxMain.Left
        ElseIf PictureBoxPerview.Left > (PictureBoxMain.Left + PictureBoxMain.Width - PictureBoxPerview.Width) Then
            PictureBoxPerview.Left = PictureBoxMain.Left + PictureBoxMain.Width - PictureBoxPerview.Width
        End If

        If PictureBoxPerview.Top < PictureBoxMain.Top Then
            PictureBoxPerview.Top = PictureBoxMain.Top
        ElseIf PictureBoxPerview.Top > (PictureBoxMain.Top + PictureBoxMain.Height - PictureBoxPerview.Height) Then
            PictureBoxPerview.Top = PictureBoxMain.Top + PictureBoxMain.Height - PictureBoxPerview.Height
        End If
        ' Only re-renders a preview that is already showing, so a hidden preview stays hidden
        ' after a resize.
        If PictureBoxPerview.Visible Then
            PerView()
        End If
    End Sub
    Private Sub PictureBoxMain_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel1.MouseWheel, PictureBoxMain.MouseWheel
        ' A positive wheel delta zooms in and a negative one zooms out, each only while the
        ' matching button is enabled, so the wheel respects the same zoom limits as the buttons.
        If e.Delta > 0 And ButtonZoomIn.Enabled Then
            ZoomIn()
            ' Zooming changes the main box size, so the preview must be recentred and its source
            ' region recomputed.
            If PictureBoxPerview.Visible Then
                RePerView()
            End If
        End If
        If e.Delta < 0 And ButtonZoomOut.Enabled Then
            ZoomOut()
            If PictureBoxPerview.Visible Then
                RePerView()
            End If
        End If
    End Sub


    Private Sub LabelZoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelZoom.Click
        ' Resets to 100% by sizing the main box to the small source image. PerView parses this
        ' label text, so it must stay a number followed by "%".
        LabelZoom.Text = "100%"
        PictureBoxMain.Width = P_image.ImageSourceSmall.Width
        PictureBoxMain.Height = P_image.ImageSourceSmall.Height
        PictureBoxPerview.Width = 200
        PictureBoxPerview.Height = 200
        If PictureBoxPerview.Visible Then
            RePerView()
        End If
    End Sub

    Private Sub ButtonSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSave.Click
        SaveFileDialog.Filter = "JPEG" & UIResMgr.GetString("OpenFileType") & "(*.jpg)|*.jpg|TIFF" & UIResMgr.GetString("OpenFileType") & "(*.tif)|*.tif|PNG" & UIResMgr.GetString("OpenFileType") & "(*.png)|*.png|BMP" & UIResMgr.GetString("OpenFileType") & "(*.bmp)|*.bmp"
        ' Reopens the dialog in the folder of the last successful save, which is stored after
        ' SaveImage returns.
        If SaveFilePath <> "" Then
            SaveFileDialog.InitialDirectory = SaveFilePath
        End If
        SaveFileDialog.Title = UIResMgr.GetString("T_Save")
        ' Suggests the source file's name with "_FB" appended.
        SaveFileDialog.FileName = DalleRo.Face_Jalratra.GetFileNameInfo(P_image.SourceFileName).FileName & "_FB"
        ' FilterIndex is 1-based and follows the filter order above: 1 JPEG, 2 TIFF, 3 PNG, 4 BMP.
        If SaveFileDialog.ShowDialog = Windows.Forms.DialogResult.OK And SaveFileDialog.FileName <> "" Then
            Dim SaveExif As Boolean = False
            Dim EncoderParams As New Drawing.Imaging.EncoderParameters(1)
            Dim mySaveOption As New SaveOptionFrom
            mySaveOption.FileType = SaveFileDialog.FilterIndex
            ' The EXIF checkbox is offered only when the source has more than two property items;
            ' otherwise it is forced off.
            If P_image.PropertyItems.Length > 2 Then
                mySaveOption.CheckBoxSaveExif.Enabled = True
                mySaveOption.CheckBoxSaveExif.Checked = True
            Else
                mySaveOption.CheckBoxSaveExif.Enabled = False
                mySaveOption.CheckBoxSaveExif.Checked = False
            End If
            mySaveOption.Enabled = True
            ' The options dialog is shown only for JPEG; choosing Cancel there disposes it and
            ' abandons the save without writing anything.
            If SaveFileDialog.FilterIndex = 1 Then
                If mySaveOption.ShowDialog = Windows.Forms.DialogResult.OK Then
                    SaveExif = mySaveOption.CheckBoxSaveExif.Checked
                    Select Case SaveFileDialog.FilterIndex
                        'jpg 
                        Case 1
                            ' The quality track bar value goes straight into the JPEG quality
                            ' parameter.
                            EncoderParams.Param(0) = New Drawing.Imaging.EncoderParameter(Drawing.Imaging.Encoder.Quality, mySaveOption.TrackBar1.Value)
                            'tiff
                        Case 2
                            EncoderParams.Param(0) = New Drawing.Imaging.EncoderParameter(Drawing.Imaging.Encoder.ColorDepth, 24)
                            'png
                        Case 3
                            'bmp
                        Case 4
                    End Select
                Else
                    mySaveOption.Close()
                    mySaveOption.Dispose()
                    mySaveOption = Nothing
                    Exit Sub
                End If
            Else
                ' Formats other than JPEG are always saved without metadata.
                SaveExif = False
            End If

            If SaveFileDialog.FilterIndex = 2 Then
                ' TIFF output is requested at 24-bit colour depth.
                EncoderParams.Param(0) = New Drawing.Imaging.EncoderParameter(Drawing.Imaging.Encoder.ColorDepth, 24)
            End If
            ' The options form is disposed on every path that continues to the save, including
            ' formats where it was never shown.
            mySaveOption.Close()
            mySaveOption.Dispose()
            mySaveOption = Nothing

            Me.Cursor = Cursors.WaitCursor
            ProgressBarView.Visible = True
            LabelProcess.Text = UIResMgr.GetString("MainFormSaving")
            ' Forces a repaint so the wait cursor, progress bar and status text appear before the
            ' blocking save runs.
            Me.Refresh()
            SaveImage(SaveFileDialog.FileName, SaveFileDialog.FilterIndex, EncoderParams, SaveExif)
            SaveFilePath = DalleRo.Face_Jalratra.GetFileNameInfo(SaveFileDialog.FileName).Path
            ProgressBarView.Visible = False
            ProgressBarView.Value = 0
            LabelProcess.Text = ""
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End If
    End Sub


    Private Sub SaveImage(ByVal FileName As String, ByVal TypeIndex As Integer, ByVal EncoderParams As Drawing.Imaging.EncoderParameters, ByVal SaveExif As Boolean)
        ' Saving is refused unless both the registration form and this form report activation.
        If Not (RegForm.IsActivation And IsActived) Then
            MessageBox.Show(UIResMgr.GetString("MainFormActiveSave"), UIResMgr.GetString("T_Error"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If

        ' The comparison ignores case, so the source file cannot be overwritten through a
        ' differently cased path.
        If FileName.ToLower = P_image.SourceFileName.ToLower Then
            MessageBox.Show(UIResMgr.GetString("MainFormSaveOverSource"), UIResMgr.GetString("MainFormSaveOverSourceTitle"), MessageBoxButtons.OK, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            Return
        End If
        Dim OutImage As Image
        ' Works on a clone so the crop and metadata edits below never alter P_image.ImageOut.
        OutImage = CType(P_image.ImageOut.Clone, Image)

        Dim i As Integer

        If P_image.Croped Then
            Dim OriginWidth As Integer = OutImage.Width
            Dim OriginHeight As Integer = OutImage.Height
            Dim x1, x2, y1, y2 As Integer
            ' Crop coordinates are shifted by half the gap between 500 and the image size, rounded
            ' down. For example, width 400 and Cropa1 80 give floor(50) = 50, then (80 - 50) / 400
            ' * 400 = 30.
            x1 = CInt((P_image.Cropa1 - System.Math.Floor(0.5 * (500 - OriginWidth))) / OriginWidth * OutImage.Width)
            x2 = CInt((P_image.Cropa2 - System.Math.Floor(0.5 * (500 - OriginWidth))) / OriginWidth * OutImage.Width)
            y1 = CInt((P_image.Cropb1 - System.Math.Floor(0.5 * (500 - OriginHeight))) / OriginHeight * OutImage.Height)
            y2 = CInt((P_image.Cropb2 - System.Math.Floor(0.5 * (500 - OriginHeight))) / OriginHeight * OutImage.Height)
            Dim FullImage As Image = OutImage
            OutImage = DalleRo.Face_Jalratra.CropImage(FullImage, x1, x2, y1, y2)
            ' The uncropped clone is disposed once CropImage has produced the new image that
            ' replaces it.
            FullImage.Dispose()
        End If


        If SaveExif Then
            For i = 0 To P_image.PropertyItems.Length - 1
                ' Copies every source property item except id 20507.
                If P_image.PropertyItems(i).Id <> 20507 Then
                    OutImage.SetPropertyItem(P_image.PropertyItems(i))
                End If
            Next
            If P_image.PropertyItems.Length > 0 Then
                ' PropertyItem has no public constructor, so an existing item is reused as a
                ' template. It is rewritten once for id 305 (program name and version) and again
                ' for id 306 (current time in "yyyy:MM:dd HH:mm:ss" form).
                Dim SaveExifItem As Drawing.Imaging.PropertyItem = P_image.PropertyItems(0)
                SaveExifItem.Id = 305
                Dim SaveExifValue As String = "Face-Jalratra " & Application.ProductVersion
                SaveExifItem.Value = System.Text.Encoding.UTF8.GetBytes(SaveExifValue)
                SaveExifItem.Type = 2
                SaveExifItem.Len = SaveExifItem.Value.Length
                OutImage.SetPropertyItem(SaveExifItem)
                SaveExifItem.Id = 306
                ' Uses the invariant culture so the colons and digits do not depend on the user's
                ' regional settings.
                SaveExifValue = Now.ToString("yyyy:MM:dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture)
                SaveExifItem.Value = System.Text.Encoding.UTF8.GetBytes(SaveExifValue)
                SaveExifItem.Type = 2
                SaveExifItem.Len = SaveExifItem.Value.Length
                OutImage.SetPropertyItem(SaveExifItem)
            End If
        Else
            ' Walks backwards because each removal shortens the list, and PropertyItems is fetched
            ' again on every pass.
            For i = OutImage.PropertyItems.Length - 1 To 0 Step -1
                OutImage.RemovePropertyItem(OutImage.PropertyItems(i).Id)
            Next
        End If

        Dim OutFile As System.IO.FileStream = Nothing
        Try
            ' FileMode.Create truncates an existing file of the same name.
            OutFile = New System.IO.FileStream(FileName, IO.FileMode.Create)

            Select Case TypeIndex
                Case 1
                    Dim Encoders() As System.Drawing.Imaging.ImageCodecInfo
                    Encoders = System.Drawing.Imaging.ImageCodecInfo.GetImageEncoders()
                    Dim Codec As System.Drawing.Imaging.ImageCodecInfo
                    For Each Codec In Encoders
                        ' The encoder is picked by MIME type, so the quality or depth in
                        ' EncoderParams reaches it; PNG and BMP below ignore EncoderParams.
                        If Codec.MimeType = "image/jpeg" Then
                            OutImage.Save(OutFile, Codec, EncoderParams)
                            Exit For
                        End If
                    Next
                Case 2
                    Dim Encoders() As System.Drawing.Imaging.ImageCodecInfo
                    Encoders = System.Drawing.Imaging.ImageCodecInfo.GetImageEncoders()
                    Dim Codec As System.Drawing.Imaging.ImageCodecInfo
                    For Each Codec In Encoders
                        If Codec.MimeType = "image/tiff" Then
                            ' TIFF is encoded the same way as JPEG, so it picks up the 24-bit
                            ' colour depth parameter set earlier.
                            OutImage.Save(OutFile, Codec, EncoderParams)
                            Exit For
                        End If
                    Next
                Case 3
                    OutImage.Save(OutFile, System.Drawing.Imaging.ImageFormat.Png)
                Case 4
                    OutImage.Save(OutFile, System.Drawing.Imaging.ImageFormat.Bmp)
            End Select
            ' On success the stream is closed and the clone is released, so the file is not left
            ' locked.
            OutFile.Close()
            OutImage.Dispose()
            OutImage = Nothing
        Catch
            ' Any failure closes the stream if it was opened, frees the image and reports the
            ' target path. The partly written file is left in place.
            If Not OutFile Is Nothing Then OutFile.Close()
            OutImage.Dispose()
            MessageBox.Show(UIResMgr.GetString("MainFormSaveErr") & FileName, UIResMgr.GetString("T_Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    'ReFresh:: ZoomIn OR ZoomOut
    Private Sub RePerView()
        ' Same centring and clamping as the resize handler, but it always re-renders instead of
        ' only re-rendering when visible.
        PictureBoxPerview.Left = PictureBoxMain.Left + (PictureBoxMain.Width - PictureBoxPerview.Width) / 2
        PictureBoxPerview.Top = PictureBoxMain.Top + (PictureBoxMain.Height - PictureBoxPerview.Height) / 2

        If PictureBoxPerview.Left < PictureBoxMain.Left Then
            PictureBoxPerview.Left = PictureBoxMain.Left
        ElseIf PictureBoxPerview.Left > (PictureBoxMain.Left + PictureBoxMain.Width - PictureBoxPerview.Width) Then
            PictureBoxPerview.Left = PictureBoxMain.Left + PictureBoxMain.Width - PictureBoxPerview.Width
        End If

        If PictureBoxPerview.Top < PictureBoxMain.Top Then
            PictureBoxPerview.Top = PictureBoxMain.Top
        ElseIf PictureBoxPerview.Top > (PictureBoxMain.Top + PictureBoxMain.Height - PictureBoxPerview.Height) Then
            PictureBoxPerview.Top = PictureBoxMain.Top + PictureBoxMain.Height - PictureBoxPerview.Height
        End If

        PerView()
    End Sub

    Private Sub PerView()
        If Not P_image.ImageSourceSmall Is Nothing Then

            ' The preview is built only when the small source is larger than 300 pixels in both
            ' directions; otherwise the current preview is kept unchanged.
            If P_image.ImageSourceSmall.Width > 300 And P_image.ImageSourceSmall.Height > 300 Then
                Dim x1, y1 As Integer
                ' Converts the preview's on-screen offset back to source pixels through the zoom
                ' percent, 1-based. For example, an offset of 150 at 150% gives 150 / 150 * 100 +
                ' 1 = 101.
                x1 = CInt((PictureBoxPerview.Left - PictureBoxMain.Left) / CInt(LabelZoom.Text.Replace("%", "")) * 100 + 1)
                y1 = CInt((PictureBoxPerview.Top - PictureBoxMain.Top) / CInt(LabelZoom.Text.Replace("%", "")) * 100 + 1)

                ' Frees the previous cut unless the preview box is still displaying it, which
                ' happens after a drag.
                If Not P_image.ImageSmall Is Nothing And Not P_image.ImageSmall Is PictureBoxPerview.Image Then P_image.ImageSmall.Dispose()
                ' Cuts the region from x1 to x1 + 198 in each direction of the unzoomed source.
                P_image.ImageSmall = DalleRo.Face_Jalratra.CropImage(P_image.ImageSourceSmall, x1, x1 + 198, y1, y1 + 198)
                PerViewProcess()
            End If

        End If
    End Sub


    Private Sub PerViewProcess()
        Dim ImageProcess As DalleRo.Face_Jalratra.T_ImageProcess
        If Not P_image.ImageSmall Is Nothing Then

            ImageProcess.WhiteBalance = TrackBarWhiteBalance.Value
            ImageProcess.SkinLevel = TrackBarSkinLevel.Value
            ImageProcess.CleanHighLight = CheckBoxCleanHighLight.Checked
            ImageProcess.CleanPoint = CheckBoxCleanPoint.Checked
            ' The blur slider is tripled, so a value of 4 becomes 12.
            ImageProcess.BlurLevel = TrackBarBlurLevel.Value * 3
            ImageProcess.FilterLevel = TrackBarFilter.Value
            ' The starting filter level always equals the slider's filter level.
            ImageProcess.BeginFilterLevel = ImageProcess.FilterLevel
            ImageProcess.SharpLevel = TrackBarSharp.Value
            ' Pore keeping applies only while its checkbox is enabled; a disabled but checked box
            ' counts as off.
            If CheckBoxKeepPore.Enabled Then
                ImageProcess.KeepPore = CheckBoxKeepPore.Checked
            Else
                ImageProcess.KeepPore = False
            End If


            Dim PerViewOld As Image = PictureBoxPerview.Image
            PictureBoxPerview.Image = ImageColor(P_image.ImageSmall, ImageProcess, False)
            ' Disposes the image that was replaced, but never P_image.ImageSmall, which PerView
            ' owns and frees itself.
            If Not PerViewOld Is Nothing And Not PerViewOld Is P_image.ImageSmall Then PerViewOld.Dispose()
            LabelProcess.Text = ""
            ' Visible is set before Checked so that the CheckedChanged handler finds the preview
            ' already shown and does not call PerView again.
            PictureBoxPerview.Visible = True
            CheckBoxPerView.Checked = True
        End If
    End Sub

    Private Sub PictureBoxPerview_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBoxPerview.MouseDown
        If e.Button = MouseButtons.Left Then
            ' The grab point is stored in the preview's own coordinates; MouseMove measures
            ' against it while the box moves.
            PictureBoxOnDrag = True
            PictureBoxOnDragP = New Point(e.X, e.Y)
            Dim PerViewOld As Image = PictureBoxPerview.Image
            ' While dragging, the raw unprocessed cut is shown, and the processed image it
            ' replaces is freed.
            PictureBoxPerview.Image = P_image.ImageSmall
            If Not PerViewOld Is Nothing And Not PerViewOld Is P_image.ImageSmall Then PerViewOld.Dispose()
        End If
        If e.Button = MouseButtons.Right Then
            ' A right click hides the preview and unticks its checkbox, which does not re-show it.
            PictureBoxPerview.Visible = False
            CheckBoxPerView.Checked = False
        End If
    End Sub

    Private Sub PictureBoxPerview_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBoxPerview.MouseMove
        If PictureBoxOnDrag Then
            PictureBoxOnDragP2 = New Point(e.X, e.Y)
            ' Because the mouse position is relative to the moving box, subtracting the grab point
            ' gives the step since the last move.
            PictureBoxOnDragP3 = New Point(PictureBoxOnDragP2.X - PictureBoxOnDragP.X, PictureBoxOnDragP2.Y - PictureBoxOnDragP.Y)
            ' Each axis either moves by the step or snaps to the edge it would cross, so the box
            ' never leaves the main image area.
            If PictureBoxOnDragP3.X + PictureBoxPerview.Left < PictureBoxMain.Left Then
                PictureBoxPerview.Left = PictureBoxMain.Left
            ElseIf PictureBoxOnDragP3.X + PictureBoxPerview.Left > PictureBoxMain.Left + PictureBoxMain.Width - PictureBoxPerview.Width Then
                PictureBoxPerview.Left = PictureBoxMain.Left + PictureBoxMain.Width - PictureBoxPerview.Width
            Else
                PictureBoxPerview.Left += PictureBoxOnDragP3.X
            End If

            If PictureBoxOnDragP3.Y + PictureBoxPerview.Top < PictureBoxMain.Top Then
                PictureBoxPerview.Top = PictureBoxMain.Top
            ElseIf PictureBoxOnDragP3.Y + PictureBoxPerview.Top > PictureBoxMain.Top + PictureBoxMain.Height - PictureBoxPerview.Height Then
                PictureBoxPerview.Top = PictureBoxMain.Top + PictureBoxMain.Height - PictureBoxPerview.Height
            Else
                PictureBoxPerview.Top += PictureBoxOnDragP3.Y
            End If

        End If
    End Sub

    Private Sub PictureBoxPerview_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBoxPerview.MouseUp
        ' The drag ends on any button release, but only a left release rebuilds the preview at the
        ' new place.
        PictureBoxOnDrag = False
        If e.Button = MouseButtons.Left Then

            PerView()
        End If
    End Sub

    ''' <summary>
    ''' A right click redraws the preview at its current place.
    ''' </summary>
    Private Sub PictureBoxMain_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBoxMain.MouseDown
        ' Rebuilds the preview from its current position and the current control settings without
        ' moving it.
        If e.Button = MouseButtons.Right Then
            PerView()
        End If
    End Sub


    Private Sub PictureBoxLogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxLogo.Click
        ' Opens the default browser at a fixed page, passing the UILanguage value read from the
        ' registry as a query parameter.
        System.Diagnostics.Process.Start("http://www.product-site.example/?from=Logo-FB&l=" & DalleRo.Face_Jalratra.ReadRegistryKey("UISetting", "UILanguage", ""))
    End Sub
    Private Sub CheckBoxPerView_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxPerView.CheckedChanged
        ' Ticking the box rebuilds the preview only if it is hidden. When PerViewProcess ticks it,
        ' the box is already visible, so no second render occurs.
        If CheckBoxPerView.Checked Then
            If Not PictureBoxPerview.Visible Then
                PerView()
            End If
        Else
            ' Unticking only hides the preview box; its images stay held for the next time it is
            ' shown.
            PictureBoxPerview.Visible = False
        End If
    End Sub
End Class
