' Handles the main form's keyboard shortcuts and its command buttons, sliders and check boxes, all
' of which work on the shared P_image state and on PictureBoxMain inside Panel1. The key handlers
' only forward to the same click handlers the buttons use, and each forward is gated on the target
' control being enabled. Setting controls only mark ButtonApply as pending and may refresh the
' preview; ButtonApply_Click copies the settings into P_image and renders. Rotation, crop and zoom
' change P_image's images, its crop corners and the picture box size, and every size change
' recentres the box and updates the zoom buttons.
Imports Face_Jalratra.DalleRo
Imports Face_Jalratra.DalleRo.Face_Jalratra

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Private Sub MainForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' VB's And binds tighter than Or, so this reads as Decimal, or NumPad5 with Ctrl, or
        ' OemQuestion, and then requires ButtonView to be enabled. Plain NumPad5 without Ctrl does
        ' not start the view here.
        If (e.KeyCode = Keys.Decimal Or e.KeyCode = Keys.NumPad5 And e.Control Or e.KeyCode = Keys.OemQuestion) And ButtonView.Enabled Then
            ButtonView_KeyDown(sender, e)
        End If
        ' Divide cycles the resize choice forward and wraps around. For example, with 6 items and
        ' index 5, the Else branch sets index 0. The change raises SelectedIndexChanged, so the
        ' activation rules below still apply.
        If e.KeyCode = Keys.Divide And ComboBoxResize.Enabled Then

            If ComboBoxResize.Items.Count > ComboBoxResize.SelectedIndex + 1 Then
                ComboBoxResize.SelectedIndex = ComboBoxResize.SelectedIndex + 1
            Else
                ComboBoxResize.SelectedIndex = 0
            End If
        End If
        ' NumPad3 and NumPad1 step the white balance by one within the track bar's Minimum and
        ' Maximum, and NumPad2 sets it straight to 0. Each change goes through
        ' TrackBarWhiteBalance_ValueChanged.
        If e.KeyCode = Keys.NumPad3 And TrackBarWhiteBalance.Enabled And TrackBarWhiteBalance.Value < TrackBarWhiteBalance.Maximum Then
            TrackBarWhiteBalance.Value += 1
        End If
        If e.KeyCode = Keys.NumPad2 And TrackBarWhiteBalance.Enabled Then
            TrackBarWhiteBalance.Value = 0
        End If
        If e.KeyCode = Keys.NumPad1 And TrackBarWhiteBalance.Enabled And TrackBarWhiteBalance.Value > TrackBarWhiteBalance.Minimum Then
            TrackBarWhiteBalance.Value -= 1
        End If
        ' NumPad0 toggles the preview check box only when Ctrl is not held.
        If e.KeyCode = Keys.NumPad0 And Not e.Control And CheckBoxPerView.Enabled Then
            CheckBoxPerView.Checked = Not CheckBoxPerView.Checked
        End If
        If e.KeyCode = Keys.End And ButtonRotateL.Enabled Then
            ButtonRotateL_Click(sender, e)
        End If
        If e.KeyCode = Keys.PageDown And ButtonRotateR.Enabled Then
            ButtonRotateR_Click(sender, e)
        End If
        ' With Ctrl held, S saves and A applies, both only without Shift. O opens, X exits, and L
        ' and R rotate. Without Ctrl, D2 opens and A saves, so Ctrl+A and a plain A run different
        ' commands.
        If e.Control Then
            If e.KeyCode = Keys.S And Not e.Shift And ButtonSave.Enabled Then
                ButtonSave_Click(sender, e)
            End If

            If e.KeyCode = Keys.A And Not e.Shift And ButtonApply.Enabled Then
                ButtonApply_Click(sender, e)
            End If
            If e.KeyCode = Keys.O And ButtonOpen.Enabled Then
                ButtonOpen_Click(sender, e)
            End If
            If e.KeyCode = Keys.X And ButtonExit.Enabled Then
                ButtonExit_Click(sender, e)
            End If
            If e.KeyCode = Keys.L And ButtonRotateL.Enabled Then
                ButtonRotateL_Click(sender, e)
            End If
            If e.KeyCode = Keys.R And ButtonRotateR.Enabled Then
                ButtonRotateR_Click(sender, e)
            End If
        Else
            If e.KeyCode = Keys.D2 And ButtonOpen.Enabled Then
                ButtonOpen_Click(sender, e)
            End If
            If e.KeyCode = Keys.A And ButtonSave.Enabled Then
                ButtonSave_Click(sender, e)
            End If
        End If
    End Sub

    Private Sub MainForm_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        ' Unlike KeyDown, NumPad5 needs no Ctrl here. Any release of these three keys is forwarded
        ' while ButtonView is enabled.
        If (e.KeyCode = Keys.Decimal Or e.KeyCode = Keys.NumPad5 Or e.KeyCode = Keys.OemQuestion) And ButtonView.Enabled Then
            ButtonView_KeyUp(sender, e)
        End If
    End Sub

    Private Sub MainForm_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
    End Sub

    Private Sub ComboBoxResize_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxResize.SelectedIndexChanged
        ' When not activated, only the last two resize entries are allowed. Any index below
        ' ResizeIndexCount - 2 offers the activation dialog.
        If Not IsActived And ComboBoxResize.SelectedIndex < P_image.ResizeIndexCount - 2 And ComboBoxResize.Enabled Then
            Dim DR As System.Windows.Forms.DialogResult = MessageBox.Show(UIResMgr.GetString("MainFormPleaseActive2"), UIResMgr.GetString("MainFormActiveBoxTitle"), MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
            If DR = Windows.Forms.DialogResult.Yes Then
                Dim F_Reg As New RegForm
                ' RegForm.IsActivation is read through the type, so an already active state skips
                ' the dialog but is still copied into IsActived.
                If Not RegForm.IsActivation Then
                    F_Reg.Enabled = True
                    F_Reg.ShowDialog(Me)
                End If
                IsActived = RegForm.IsActivation
                F_Reg.Dispose()
                F_Reg = Nothing
            End If
            ' Falls back to the last entry, or to the second-to-last when either source side is at
            ' least 640. Both of these indices are at or above ResizeIndexCount - 2, so the
            ' re-entrant SelectedIndexChanged raised by these assignments does not prompt again.
            If Not IsActived Then
                ComboBoxResize.SelectedIndex = P_image.ResizeIndexCount - 1
                If P_image.ImageSource.Width >= 640 Or P_image.ImageSource.Height >= 640 Then
                    ComboBoxResize.SelectedIndex = P_image.ResizeIndexCount - 2
                End If
                Exit Sub
            End If

        End If
        ' DarkGoldenrod marks settings that differ from what was last applied. ButtonApply_Click
        ' restores the normal colour.
        If ComboBoxResize.SelectedIndex <> P_image.ResizeIndex Then
            ButtonApply.BackColor = Color.DarkGoldenrod
        End If
    End Sub

    Private Sub ButtonApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonApply.Click
        ' Without activation, an apply more than one hour after StartTime forces the activation
        ' choice. Declining or failing it disables and closes the form before anything is
        ' rendered.
        If Not IsActived Then
            If StartTime.AddHours(1) < Now Then
                Dim DR As System.Windows.Forms.DialogResult = MessageBox.Show(UIResMgr.GetString("MainFormActiveOverTimeBox"), UIResMgr.GetString("MainFormActiveBoxTitle"), MessageBoxButtons.YesNo, MessageBoxIcon.Error)
                If DR = Windows.Forms.DialogResult.Yes Then
                    Dim F_Reg As New RegForm
                    If Not RegForm.IsActivation Then
                        F_Reg.Enabled = True
                        F_Reg.ShowDialog(Me)
                    End If
                    IsActived = RegForm.IsActivation
                    F_Reg.Dispose()
                    F_Reg = Nothing
                End If
                If Not IsActived Then
                    Me.Enabled = False
                    Me.Close()
                    Exit Sub
                End If
            End If

        End If
        ' Refresh forces the wait cursor, progress bar and label to paint before the processing
        ' below blocks the UI thread.
        Me.Cursor = Cursors.WaitCursor
        ProgressBarView.Value = 0
        ProgressBarView.Visible = True
        LabelProcess.Text = UIResMgr.GetString("MainFormAnalyzing")
        Me.Refresh()

        ' Every setting is copied from the controls into P_image first, because ApplyImage and the
        ' crop dialog's reprocessing read them from there. BeginFilterLevel is reset to the
        ' current filter level on each apply.
        P_image.SkinLevel = TrackBarSkinLevel.Value
        P_image.WhiteBalance = TrackBarWhiteBalance.Value
        P_image.ResizeIndex = ComboBoxResize.SelectedIndex
        P_image.FilterLevel = TrackBarFilter.Value
        P_image.BeginFilterLevel = P_image.FilterLevel
        P_image.CleanPoint = CheckBoxCleanPoint.Checked
        P_image.SharpLevel = TrackBarSharp.Value
        P_image.CleanHighLight = CheckBoxCleanHighLight.Checked
        ' KeepPore only counts while its check box is enabled, which
        ' TrackBarBlurLevel_ValueChanged allows for blur values above 9.
        If CheckBoxKeepPore.Enabled Then
            P_image.KeepPore = CheckBoxKeepPore.Checked
        Else
            P_image.KeepPore = False
        End If
        ' The stored blur is three times the slider value. For example, a slider at 4 gives
        ' BlurLevel 12.
        P_image.BlurLevel = TrackBarBlurLevel.Value * 3

        ApplyImage()
        ' With a resize chosen, the view resets to 100% at ImageSourceSmall's size. The 200×200
        ' preview box is centred in Panel1 and allowed only when the output exceeds 300 pixels on
        ' both sides.
        If P_image.ResizeIndex > 0 Then
            LabelZoom.Text = "100%"
            PictureBoxMain.Width = P_image.ImageSourceSmall.Width
            PictureBoxMain.Height = P_image.ImageSourceSmall.Height
            If P_image.ImageOut.Width > 300 And P_image.ImageOut.Height > 300 Then
                PictureBoxPerview.Height = 200
                PictureBoxPerview.Width = 200
                PictureBoxPerview.Top = (Panel1.Height - PictureBoxPerview.Height) / 2
                PictureBoxPerview.Left = (Panel1.Width - PictureBoxPerview.Width) / 2
                CheckBoxPerView.Enabled = True
            Else
                CheckBoxPerView.Enabled = False
            End If
            ' Each ZoomOut halves the box, and the resulting SizeChanged recomputes
            ' ButtonZoomOut.Enabled. The loop therefore ends once the box fits Panel1 on one axis
            ' or reaches 200 pixels on either axis.
            While PictureBoxMain.Width > Panel1.Width And PictureBoxMain.Height > Panel1.Height And ButtonZoomOut.Enabled
                ZoomOut()
            End While
        End If

        ' Croped = False with AfterEffect = True tells ButtonCrop_Click that ImageOut now holds
        ' the full processed frame.
        P_image.Croped = False
        P_image.AfterEffect = True
        ProgressBarView.Visible = False
        ProgressBarView.Value = 0
        LabelProcess.Text = ""
        PictureBoxMain.Image = P_image.ImageOut
        ButtonView.Enabled = True
        ButtonApply.BackColor = Color.FromArgb(51, 77, 77)
        PictureBoxPerview.Visible = False
        CheckBoxPerView.Checked = False
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub ButtonRotateR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRotateR.Click
        Me.Cursor = Cursors.WaitCursor
        ' All three images turn together so source, small copy and output keep the same
        ' orientation, and Rotate stays within 0 to 359.
        P_image.ImageOut = ImageRotate(P_image.ImageOut, 90)
        P_image.ImageSource = ImageRotate(P_image.ImageSource, 90)
        P_image.ImageSourceSmall = ImageRotate(P_image.ImageSourceSmall, 90)
        PictureBoxMain.Image = P_image.ImageOut
        P_image.Rotate += 90
        If P_image.Rotate >= 360 Then P_image.Rotate -= 360
        ' The crop corners live on a 0 to 500 scale and are rotated a quarter turn clockwise. For
        ' example, a1=100, a2=300, b1=50, b2=200 becomes a1=300, a2=450, b1=100, b2=300.
        Dim o As Integer = P_image.Cropa1
        P_image.Cropa1 = 500 - P_image.Cropb2
        P_image.Cropb2 = P_image.Cropa2
        P_image.Cropa2 = 500 - P_image.Cropb1
        P_image.Cropb1 = o
        ' A 90° turn swaps the box's width and height, and the swap raises SizeChanged to recentre
        ' the box.
        o = PictureBoxMain.Height
        PictureBoxMain.Height = PictureBoxMain.Width
        PictureBoxMain.Width = o
        SetComboBoxResize()
        If PictureBoxPerview.Visible Then RePerView()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub ButtonRotateL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRotateL.Click
        Me.Cursor = Cursors.WaitCursor
        P_image.ImageOut = ImageRotate(P_image.ImageOut, 270)
        P_image.ImageSource = ImageRotate(P_image.ImageSource, 270)
        P_image.ImageSourceSmall = ImageRotate(P_image.ImageSourceSmall, 270)
        PictureBoxMain.Image = P_image.ImageOut
        P_image.Rotate -= 90
        If P_image.Rotate < 0 Then P_image.Rotate += 360
        ' This is the inverse of the right-rotation mapping. Applied to a1=300, a2=450, b1=100,
        ' b2=300, it gives back a1=100, a2=300, b1=50, b2=200.
        Dim o As Integer = P_image.Cropa1
        P_image.Cropa1 = P_image.Cropb1
        P_image.Cropb1 = 500 - P_image.Cropa2
        P_image.Cropa2 = P_image.Cropb2
        P_image.Cropb2 = 500 - o
        o = PictureBoxMain.Height
        PictureBoxMain.Height = PictureBoxMain.Width
        PictureBoxMain.Width = o
        SetComboBoxResize()
        If PictureBoxPerview.Visible Then RePerView()
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub TrackBarBlurLevel_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarBlurLevel.ValueChanged
        ' The label shows its localized caption with the current value appended.
        LabelBlurLevel.Text = ComponentResources.GetString("LabelBlurLevel.Text") & CStr(TrackBarBlurLevel.Value)
        ' Keep-pore becomes available only from a blur value of 10 upward.
        CheckBoxKeepPore.Enabled = TrackBarBlurLevel.Value > 9
        ButtonApply.BackColor = Color.DarkGoldenrod
        ' Each setting handler marks Apply as pending and refreshes the live preview only while
        ' the preview box is checked.
        If CheckBoxPerView.Checked Then PerView()
    End Sub

    Private Sub TrackBarSkinLevel_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarSkinLevel.ValueChanged
        LabelSkin.Text = ComponentResources.GetString("LabelSkin.Text") & CStr(TrackBarSkinLevel.Value)
        ButtonApply.BackColor = Color.DarkGoldenrod
        If CheckBoxPerView.Checked Then PerView()
    End Sub

    Private Sub TrackBarSharp_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarSharp.ValueChanged
        LabelSharp.Text = ComponentResources.GetString("LabelSharp.Text") & CStr(TrackBarSharp.Value)
        ButtonApply.BackColor = Color.DarkGoldenrod
        If CheckBoxPerView.Checked Then PerView()
    End Sub

    Private Sub TrackBarWhiteBalance_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarWhiteBalance.ValueChanged
        LabelWhiteBalance.Text = ComponentResources.GetString("LabelWhiteBalance.Text") & CStr(TrackBarWhiteBalance.Value)
        ButtonApply.BackColor = Color.DarkGoldenrod
        If CheckBoxPerView.Checked Then PerView()
    End Sub

    Private Sub TrackBarFilter_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarFilter.ValueChanged
        ButtonApply.BackColor = Color.DarkGoldenrod
        If CheckBoxPerView.Checked Then PerView()
    End Sub

    Private Sub CheckBoxCleanHighLight_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCleanHighLight.CheckedChanged
        ButtonApply.BackColor = Color.DarkGoldenrod
        If CheckBoxPerView.Checked Then PerView()
    End Sub

    Private Sub CheckBoxCleanPoint_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCleanPoint.CheckedChanged
        ButtonApply.BackColor = Color.DarkGoldenrod
        If CheckBoxPerView.Checked Then PerView()
    End Sub

    Private Sub CheckBoxKeepPore_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxKeepPore.CheckedChanged
        ButtonApply.BackColor = Color.DarkGoldenrod
        If CheckBoxPerView.Checked Then PerView()
    End Sub

    Private Sub PictureBoxAD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxAD.Click
        ' Opens a web page in the default browser, passing the UILanguage value read through
        ' ReadRegistryKey as a query parameter.
        Process.Start("http://www.product-home.example/?from=AD-FB&l=" & ReadRegistryKey("UISetting", "UILanguage", ""))
    End Sub

    Private Sub ButtonCrop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCrop.Click

        Dim F_Crop As New CropForm
        Dim X As Integer = P_image.ImageSource.Width
        Dim Y As Integer = P_image.ImageSource.Height
        ' The dialog image comes from one of three sources. After a crop with applied effects, the
        ' small source is re-rendered with P_image's last-applied settings, so the dialog shows
        ' the whole uncropped frame. After a crop without effects, it uses the plain small source.
        ' Otherwise it uses the current output, all scaled with a 500 by 500 request.
        If P_image.Croped Then
            If P_image.AfterEffect Then
                Me.Cursor = Cursors.WaitCursor
                ProgressBarView.Value = 0
                ProgressBarView.Visible = True
                LabelProcess.Text = UIResMgr.GetString("MainFormReprocess")
                LabelProcess.Refresh()
                ' The struct is filled from P_image rather than the sliders, so unapplied slider
                ' changes do not appear in the crop dialog.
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
                F_Crop.PictureBoxIn.Image = ImageColor(ImageResize(P_image.ImageSourceSmall, 500, 500, False, System.Drawing.Drawing2D.InterpolationMode.HighQualityBicubic), ImageProcess, True)
                ProgressBarView.Visible = False
                ProgressBarView.Value = 0
                LabelProcess.Text = ""
                Me.Cursor = Cursors.Default
            Else
                F_Crop.PictureBoxIn.Image = ImageResize(P_image.ImageSourceSmall, 500, 500, False, System.Drawing.Drawing2D.InterpolationMode.HighQualityBicubic)
            End If
        Else
            F_Crop.PictureBoxIn.Image = ImageResize(P_image.ImageOut, 500, 500, False, System.Drawing.Drawing2D.InterpolationMode.HighQualityBicubic)
        End If

        ' Works out the output size for the chosen resize entry so the dialog can report it. The
        ' long side is set to 400, 640, 1280, 1600 or 2560 pixels for ResizeIndexCount -
        ' ResizeIndex = 1 to 5, and the short side is scaled to match. With ResizeIndex 0 or any
        ' other difference, X and Y stay the source size.
        If P_image.ResizeIndex > 0 Then
            If X > Y Then
                Select Case P_image.ResizeIndexCount - P_image.ResizeIndex
                    Case 1
                        ' The division yields a Double that is rounded back to Integer. For
                        ' example, a 3000×2000 source with difference 2 gives Y = 2000*640/3000 =
                        ' 426.67, which becomes 427, and X = 640.
                        Y = Y * 400 / X
                        X = 400
                    Case 2
                        Y = Y * 640 / X
                        X = 640
                    Case 3
                        Y = Y * 1280 / X
                        X = 1280
                    Case 4
                        Y = Y * 1600 / X
                        X = 1600
                    Case 5
                        Y = Y * 2560 / X
                        X = 2560
                End Select
            Else
                Select Case P_image.ResizeIndexCount - P_image.ResizeIndex
                    Case 1
                        X = X * 400 / Y
                        Y = 400
                    Case 2
                        X = X * 640 / Y
                        Y = 640
                    Case 3
                        X = X * 1280 / Y
                        Y = 1280
                    Case 4
                        X = X * 1600 / Y
                        Y = 1600
                    Case 5
                        X = X * 2560 / Y
                        Y = 2560
                End Select
            End If
        End If

        F_Crop.ImageSourceHeight = Y
        F_Crop.ImageSourceWidth = X
        ' The dialog receives and returns the corners on the same 0 to 500 scale that the rotation
        ' handlers mirror around.
        F_Crop.a1 = P_image.Cropa1
        F_Crop.a2 = P_image.Cropa2
        F_Crop.b1 = P_image.Cropb1
        F_Crop.b2 = P_image.Cropb2
        If F_Crop.ShowDialog = Windows.Forms.DialogResult.OK Then

            ' A selection smaller than the dialog image on either axis is cut out and recorded as
            ' a crop. A full-size selection keeps the uncropped image and clears Croped.
            If F_Crop.XX2 - F_Crop.XX1 < F_Crop.PictureBoxIn.Image.Width Or F_Crop.YY2 - F_Crop.YY1 < F_Crop.PictureBoxIn.Image.Height Then
                P_image.ImageOut = CropImage(F_Crop.PictureBoxIn.Image, F_Crop.XX1, F_Crop.XX2, F_Crop.YY1, F_Crop.YY2)
                P_image.Croped = True
                ButtonView.Enabled = True
            Else
                P_image.Croped = False
                P_image.ImageOut = F_Crop.PictureBoxIn.Image
            End If
            P_image.Cropa1 = F_Crop.a1
            P_image.Cropa2 = F_Crop.a2
            P_image.Cropb1 = F_Crop.b1
            P_image.Cropb2 = F_Crop.b2
            ' OpenImage runs only after the new output and corners are stored, so it sees the
            ' result of the dialog.
            OpenImage()
        End If
        F_Crop.Dispose()
        F_Crop = Nothing

    End Sub

    Private Sub ButtonZoomOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonZoomOut.Click
        ZoomOut()
        If PictureBoxPerview.Visible Then RePerView()
    End Sub
    Private Sub ZoomOut()
        Dim X As Integer

        ' Halving converts Double back to Integer with VB rounding, so odd sizes lose a pixel. For
        ' example, 201/2 = 100.5 becomes 100.
        PictureBoxPerview.Size = New Size(PictureBoxPerview.Width / 2, PictureBoxPerview.Height / 2)
        PictureBoxMain.Size = New Size(PictureBoxMain.Width / 2, PictureBoxMain.Height / 2)
        ' The zoom percentage is kept only in LabelZoom's text and is parsed back each time. For
        ' example, 100% becomes 50%, and 25% becomes 12.5, which rounds to 12%.
        X = CInt(LabelZoom.Text.Replace("%", "")) / 2
        LabelZoom.Text = X.ToString & "%"
        ' A result between 75 and 150 can only be 100% here. The box is reset to
        ' ImageSourceSmall's exact size to undo rounding drift from earlier halvings and
        ' doublings.
        If X > 75 And X < 150 Then

            LabelZoom.Text = "100%"
            PictureBoxMain.Width = P_image.ImageSourceSmall.Width
            PictureBoxMain.Height = P_image.ImageSourceSmall.Height
            PictureBoxPerview.Width = 200
            PictureBoxPerview.Height = 200
        End If
    End Sub
    Private Sub ButtonZoomIn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonZoomIn.Click

        ZoomIn()
        If PictureBoxPerview.Visible Then RePerView()
    End Sub
    Private Sub ZoomIn()
        Dim X As Integer


        ' Doubling mirrors ZoomOut. For example, 50% becomes 100% and is then snapped to the exact
        ' small-image size below.
        PictureBoxPerview.Size = New Size(PictureBoxPerview.Width * 2, PictureBoxPerview.Height * 2)
        PictureBoxMain.Size = New Size(PictureBoxMain.Width * 2, PictureBoxMain.Height * 2)
        X = CInt(LabelZoom.Text.Replace("%", "")) * 2
        LabelZoom.Text = X.ToString & "%"
        If X > 75 And X < 150 Then

            LabelZoom.Text = "100%"
            PictureBoxMain.Width = P_image.ImageSourceSmall.Width
            PictureBoxMain.Height = P_image.ImageSourceSmall.Height
            PictureBoxPerview.Width = 200
            PictureBoxPerview.Height = 200
        End If
    End Sub

    Private Sub PictureBoxMain_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBoxMain.SizeChanged
        ' The scroll position is reset first because the Top and Left of a child in an AutoScroll
        ' panel are taken relative to the current scroll offset.
        Panel1.AutoScrollPosition = New Point(0, 0)
        ' A box smaller than the panel is centred on that axis, and a larger one sits at 0. For
        ' example, a 500-pixel box in an 800-pixel panel gets Left 150.
        If Panel1.Height > PictureBoxMain.Height Then
            PictureBoxMain.Top = (Panel1.Height - PictureBoxMain.Height) / 2
        Else
            PictureBoxMain.Top = 0
        End If
        If Panel1.Width > PictureBoxMain.Width Then
            PictureBoxMain.Left = (Panel1.Width - PictureBoxMain.Width) / 2
        Else
            PictureBoxMain.Left = 0
        End If
        ' For an oversized box, scrolling to half the overflow centres the view. For example, a
        ' 1200-pixel box in an 800-pixel panel scrolls to X 200. For a smaller box the value is
        ' negative.
        Panel1.AutoScrollPosition = New Point(CInt((PictureBoxMain.Width - Panel1.Width) / 2), CInt((PictureBoxMain.Height - Panel1.Height) / 2))
        ' These bounds keep zooming between 200 and 5000 pixels per side. ZoomOut's loop in
        ' ButtonApply_Click relies on this to stop.
        ButtonZoomOut.Enabled = PictureBoxMain.Width > 200 And PictureBoxMain.Height > 200 And GroupBox1.Enabled
        ButtonZoomIn.Enabled = PictureBoxMain.Width < 5000 And PictureBoxMain.Height < 5000 And GroupBox1.Enabled
    End Sub

    ''' <summary>
    ''' Under Mono a box moved inside its own SizeChanged handler goes back to where its resize
    ''' began once the resize is done, so the centring runs once more after it; the one-pixel nudge
    ''' makes Mono move the window, whose place the form already believes centred.
    ''' </summary>
    Private Sub PictureBoxMain_SizeChangedDone(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBoxMain.SizeChanged
        ' BeginInvoke needs a window handle, hence the check, and it queues the work until the
        ' current resize has finished. Moving Left does not raise SizeChanged, so the handler is
        ' not queued again.
        If IsHandleCreated Then BeginInvoke(New MethodInvoker(Sub()
                                                                  PictureBoxMain.Left += 1
                                                                  PictureBoxMain_SizeChanged(sender, e)
                                                              End Sub))
    End Sub
End Class
