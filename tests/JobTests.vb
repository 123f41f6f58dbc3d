Imports System.IO
Imports Face_Jalratra

''' <summary>
''' The main window's jobs, each through MainForm as StartForm creates it.
''' </summary>
Public Class JobTests

    ''' <summary>
    ''' A JPEG of the given size: a skin-coloured disc on a sky-blue ground.
    ''' </summary>
    Friend Shared Function Portrait(ByVal Width As Integer, ByVal Height As Integer) As String
        ' The size is part of the file name, so each size gets its own temp file and a repeated
        ' size overwrites it. The title check in the fitted-picture test expects exactly
        ' "portrait_900x700.jpg".
        Dim Name As String = Path.Combine(Path.GetTempPath(), "portrait_" & Width & "x" & Height & ".jpg")
        Using Picture As New Bitmap(Width, Height), g As Graphics = Graphics.FromImage(Picture)
            g.Clear(Color.SkyBlue)
            ' The disc is centred and half the picture in each direction: for 900x700 it covers
            ' 225..675 by 175..525. The Apply test relies on this, with its centre pixel on skin
            ' and its (20,20) corner on sky.
            g.FillEllipse(New SolidBrush(Color.FromArgb(224, 172, 140)), Width \ 4, Height \ 4, Width \ 2, Height \ 2)
            Picture.Save(Name, Imaging.ImageFormat.Jpeg)
        End Using
        Return Name
    End Function

    Friend Shared Function Open(ByVal Width As Integer, ByVal Height As Integer) As MainForm
        ' The language and window size keys are written before every start, so each test begins
        ' from the same settings and the UIText messages are the English ones.
        WriteRegistryKey("UISetting", "UILanguage", "en")
        WriteRegistryKey("UISetting", "WindowWidth", Nothing)
        WriteRegistryKey("UISetting", "WindowHeight", Nothing)
        Return StartTests.StartProgram(Portrait(Width, Height))
    End Function

    <Fact>
    Public Sub OpenFromTheCommandLineShowsThePictureFitted()
        Dim Main As MainForm = Open(900, 700)
        Dim Panel1 As Panel = GetMember(Of Panel)(Main, "Panel1")
        Dim Box As PictureBox = GetMember(Of PictureBox)(Main, "PictureBoxMain")
        Assert.StartsWith("portrait_900x700.jpg  -  ", Main.Text)
        ' A 900x700 picture is fitted at 50%, which gives the 450x350 box checked below.
        Assert.Equal("50%", GetMember(Of Label)(Main, "LabelZoom").Text)
        ' WaitFor polls until one wall-clock second has passed, and the box size is read only
        ' after that.
        Dim Settled As DateTime = Now.AddSeconds(1)
        WaitFor(Function() Now > Settled)
        Assert.Equal(New Size(450, 350), Box.Size)
        Assert.True(Panel1.ClientRectangle.Contains(Box.Bounds))
        Assert.NotNull(GetMember(Of PictureBox)(Main, "PictureBoxThumbnail").Image)
        Assert.True(GetMember(Of ComboBox)(Main, "ComboBoxResize").Enabled)
        Main.Hide()
    End Sub

    ''' <summary>
    ''' State reads a public field of the form's P_image value by reflection. GetField without
    ''' binding flags finds only public fields, so the name must match one exactly.
    ''' </summary>
    Private Shared Function State(Of T)(ByVal Main As MainForm, ByVal Name As String) As T
        Dim Image As Object = GetMember(Of Object)(Main, "P_image")
        Return CType(Image.GetType().GetField(Name).GetValue(Image), T)
    End Function

    ''' <summary>
    ''' Press calls the KeyDown and then the KeyUp handler directly. Keys with a held behaviour are
    ''' therefore released before Press returns.
    ''' </summary>
    Private Shared Sub Press(ByVal Main As MainForm, ByVal Key As Keys)
        Run(Main, "MainForm_KeyDown", Main, New KeyEventArgs(Key))
        Run(Main, "MainForm_KeyUp", Main, New KeyEventArgs(Key))
    End Sub

    ''' <summary>
    ''' The event has one click at point (10,10). Delta is in wheel units, where -120 is one notch
    ''' towards the user.
    ''' </summary>
    Private Shared Function Mouse(ByVal Button As MouseButtons, Optional ByVal Delta As Integer = 0) As MouseEventArgs
        Return New MouseEventArgs(Button, 1, 10, 10, Delta)
    End Function

    <Fact>
    Public Sub UnreadableFileGivesTheErrorAndLeavesTheControlsDisabled()
        Dim Broken As String = Path.Combine(Path.GetTempPath(), "broken.jpg")
        ' A text file with a .jpg name is opened after a good picture is already showing. The test
        ' checks that exactly one error box names the path, and that the controls and image are
        ' cleared, not left over from the earlier picture.
        File.WriteAllText(Broken, "not a picture")
        Dim Main As MainForm = Open(500, 500)
        Dim Boxes As List(Of String) = Answering(Nothing, Sub() Run(Main, "OpenFileName", Broken))
        Assert.Contains(UIText("FileOpenError") & Broken, Boxes.Single())
        Assert.False(GetMember(Of GroupBox)(Main, "GroupBox1").Enabled)
        Assert.False(GetMember(Of Button)(Main, "ButtonRotateR").Enabled)
        Assert.Null(GetMember(Of PictureBox)(Main, "PictureBoxMain").Image)
        Main.Hide()
    End Sub

    <Fact>
    Public Sub OpenKeysShowTheImageDialogAndADropWithoutPictureDoesNothing()
        Dim Main As MainForm = Open(500, 500)
        Dim Dialog As OpenFileDialog = GetMember(Of OpenFileDialog)(Main, "OpenFileDialog")
        ' Ctrl+O and the 2 key must each open the file dialog, answered as the single box. The
        ' filter is emptied first, so finding *.JPG proves that the press set it again.
        For Each Key As Keys In {Keys.Control Or Keys.O, Keys.D2}
            Dialog.Filter = ""
            Assert.Single(Answering(Nothing, Sub() Press(Main, Key)))
            Assert.Contains("*.JPG", Dialog.Filter)
        Next
        Dim Shown As Image = GetMember(Of PictureBox)(Main, "PictureBoxMain").Image
        ' A dropped path that is not a picture must leave the same Image instance in place.
        Dim Drop As New DataObject(DataFormats.FileDrop, New String() {"/tmp/notes.txt"})
        Run(Main, "MainForm_DragDrop", Main, New DragEventArgs(Drop, 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy))
        Assert.Same(Shown, GetMember(Of PictureBox)(Main, "PictureBoxMain").Image)
        Main.Hide()
    End Sub

    <Fact>
    Public Sub ApplyWhitensTheSkinInsideThe640BoxAndLowerSizesAskForActivation()
        Dim Main As MainForm = Open(900, 700)
        Dim Sizes As ComboBox = GetMember(Of ComboBox)(Main, "ComboBoxResize")
        ' Without activation, size index 0 is refused with one message and the combo box falls
        ' back to index 1.
        Assert.Contains(UIText("MainFormPleaseActive2"), Answering(Nothing, Sub() Sizes.SelectedIndex = 0).Single())
        Assert.Equal(1, Sizes.SelectedIndex)
        GetMember(Of TrackBar)(Main, "TrackBarSkinLevel").Value = 9
        Press(Main, Keys.Control Or Keys.A)
        Dim Result As Bitmap = State(Of Bitmap)(Main, "ImageOut")
        ' The 640 box scales 900x700 to 640 wide, and 700 × 640 / 900 = 497.8 rounds to 498.
        Assert.Equal(New Size(640, 498), Result.Size)
        Dim Source As Bitmap = State(Of Bitmap)(Main, "ImageSourceSmall")
        ' The centre (320,249) lies on the disc and must become at least 0.03 brighter. The sky
        ' pixel at (20,20) must keep its exact colour.
        Assert.True(Result.GetPixel(320, 249).GetBrightness() > Source.GetPixel(320, 249).GetBrightness() + 0.03)
        Assert.Equal(Source.GetPixel(20, 20).ToArgb(), Result.GetPixel(20, 20).ToArgb())
        Assert.Equal(Color.FromArgb(51, 77, 77), GetMember(Of Button)(Main, "ButtonApply").BackColor)
        Main.Hide()
    End Sub

    <Fact>
    Public Sub PreviewFollowsTheSlidersAndHidesOnARightClick()
        Dim Main As MainForm = Open(900, 700)
        Dim Preview As PictureBox = GetMember(Of PictureBox)(Main, "PictureBoxPerview")
        Dim Check As CheckBox = GetMember(Of CheckBox)(Main, "CheckBoxPerView")
        ' A right click on the preview hides it and clears the check box, and NumPad0 brings both
        ' back.
        Run(Main, "PictureBoxPerview_MouseDown", Preview, Mouse(MouseButtons.Right))
        Assert.False(Preview.Visible Or Check.Checked)
        Press(Main, Keys.NumPad0)
        Assert.True(Preview.Visible And Check.Checked)
        Dim Before As Image = Preview.Image
        Assert.Equal(198, Before.Width)
        GetMember(Of TrackBar)(Main, "TrackBarSkinLevel").Value = 5
        ' Moving the skin slider must put a new preview image in place, not the earlier instance.
        Assert.NotSame(Before, Preview.Image)
        Main.Hide()
    End Sub

    <Fact>
    Public Sub ViewShowsTheSourceWhileHeld()
        Dim Main As MainForm = Open(500, 400)
        Dim Box As PictureBox = GetMember(Of PictureBox)(Main, "PictureBoxMain")
        ' Apply runs first so that ImageOut exists. The box then shows ImageSourceSmall while the
        ' View button, Decimal or NumPad5 is held, and ImageOut after release.
        GetMember(Of Button)(Main, "ButtonApply").PerformClick()
        Run(Main, "ButtonView_MouseDown", Main, Mouse(MouseButtons.Left))
        Assert.Same(State(Of Image)(Main, "ImageSourceSmall"), Box.Image)
        Run(Main, "ButtonView_MouseUp", Main, Mouse(MouseButtons.Left))
        Assert.Same(State(Of Image)(Main, "ImageOut"), Box.Image)
        Run(Main, "MainForm_KeyDown", Main, New KeyEventArgs(Keys.Decimal))
        Assert.Same(State(Of Image)(Main, "ImageSourceSmall"), Box.Image)
        Run(Main, "MainForm_KeyUp", Main, New KeyEventArgs(Keys.Decimal))
        Assert.Same(State(Of Image)(Main, "ImageOut"), Box.Image)
        ' The key goes down with Control and comes up without it, and the release is still
        ' expected to restore the output.
        Run(Main, "MainForm_KeyDown", Main, New KeyEventArgs(Keys.Control Or Keys.NumPad5))
        Assert.Same(State(Of Image)(Main, "ImageSourceSmall"), Box.Image)
        Run(Main, "MainForm_KeyUp", Main, New KeyEventArgs(Keys.NumPad5))
        Assert.Same(State(Of Image)(Main, "ImageOut"), Box.Image)
        Main.Hide()
    End Sub

    <Fact>
    Public Sub RotateTurnsThePictureAndItsCropFrame()
        Dim Main As MainForm = Open(500, 400)
        Dim Edges() As String = {"Cropa1", "Cropa2", "Cropb1", "Cropb2"}
        Dim Frame As Func(Of Integer()) = Function() Edges.Select(Function(Edge) State(Of Integer)(Main, Edge)).ToArray()
        ' P_image is a structure, so GetMember returns it boxed. SetValue changes that box only,
        ' which is why SetMember writes it back to the form afterwards.
        Dim Image As ValueType = GetMember(Of ValueType)(Main, "P_image")
        ' Zip pairs the names with the values in order: Cropa1=100, Cropa2=300, Cropb1=50,
        ' Cropb2=200.
        For Each Edge In Edges.Zip({100, 300, 50, 200}, Function(Name, Value) (Name, Value))
            Image.GetType().GetField(Edge.Name).SetValue(Image, Edge.Value)
        Next
        SetMember(Main, "P_image", Image)
        GetMember(Of Button)(Main, "ButtonRotateR").PerformClick()
        ' Turning right swaps 500x400 to 400x500. The expected frame makes the new Cropa 500 minus
        ' the old Cropb (500−200=300, 500−50=450) and the new Cropb the old Cropa (100, 300).
        Assert.Equal(New Size(400, 500), State(Of Image)(Main, "ImageOut").Size)
        Assert.Equal({300, 450, 100, 300}, Frame())
        ' Ctrl+L turns the picture back left, and both the size and the frame must return to their
        ' starting values.
        Press(Main, Keys.Control Or Keys.L)
        Assert.Equal(New Size(500, 400), State(Of Image)(Main, "ImageOut").Size)
        Assert.Equal({100, 300, 50, 200}, Frame())
        Main.Hide()
    End Sub

    <Fact>
    Public Sub CropGivesTheChosenFrameAndCancelKeepsThePicture()
        Dim Main As MainForm = Open(900, 700)
        Dim Before As Image = State(Of Image)(Main, "ImageOut")
        ' The crop box is closed without OK here, and the same ImageOut instance must remain.
        Answering(Nothing, Sub() GetMember(Of Button)(Main, "ButtonCrop").PerformClick())
        Assert.Same(Before, State(Of Image)(Main, "ImageOut"))
        Answering(Sub(Box)
                      Dim Crop As CropForm = CType(Box, CropForm)
                      Crop.ComboBoxSize.SelectedIndex = 1
                      Crop.ButtonOK.PerformClick()
                  End Sub, Sub() GetMember(Of Button)(Main, "ButtonCrop").PerformClick())
        Dim Cropped As Image = State(Of Image)(Main, "ImageOut")
        Assert.True(State(Of Boolean)(Main, "Croped"))
        ' Size choice 1 must yield an almost square crop, 380 to 395 wide with its height within 2
        ' pixels of its width.
        Assert.InRange(Cropped.Width, 380, 395)
        Assert.InRange(Cropped.Height - Cropped.Width, -2, 2)
        Main.Hide()
    End Sub

    <Fact>
    Public Sub ZoomButtonsWheelAndPercentageClick()
        Dim Main As MainForm = Open(900, 700)
        Dim Box As PictureBox = GetMember(Of PictureBox)(Main, "PictureBoxMain")
        Dim Zoom As Label = GetMember(Of Label)(Main, "LabelZoom")
        ' Zoom in goes from the fitted 50% to 100%. Two wheel notches down then halve twice to 25%
        ' (225x175), clicking the percentage returns to 100%, and zoom out halves to 50%.
        GetMember(Of Button)(Main, "ButtonZoomIn").PerformClick()
        Assert.Equal(("100%", New Size(900, 700)), (Zoom.Text, Box.Size))
        Run(Main, "PictureBoxMain_MouseWheel", Box, Mouse(MouseButtons.None, -120))
        Run(Main, "PictureBoxMain_MouseWheel", Box, Mouse(MouseButtons.None, -120))
        Assert.Equal(("25%", New Size(225, 175)), (Zoom.Text, Box.Size))
        Run(Main, "LabelZoom_Click", Zoom, EventArgs.Empty)
        Assert.Equal(("100%", New Size(900, 700)), (Zoom.Text, Box.Size))
        GetMember(Of Button)(Main, "ButtonZoomOut").PerformClick()
        Assert.Equal(("50%", New Size(450, 350)), (Zoom.Text, Box.Size))
        Main.Hide()
    End Sub

    <Fact>
    Public Sub SaveIsRefusedUnactivated()
        Dim Main As MainForm = Open(500, 400)
        Assert.False(GetMember(Of Button)(Main, "ButtonSave").Enabled)
        ' While unactivated, the A key and Ctrl+S must raise no box at all.
        Assert.Empty(Answering(Nothing, Sub()
                                            Press(Main, Keys.A)
                                            Press(Main, Keys.Control Or Keys.S)
                                        End Sub))
        Dim Target As String = Path.Combine(Path.GetTempPath(), "saved.jpg")
        ' The target is deleted first, so the later absence check cannot pass because of an old
        ' file. File.Delete does not throw when the file is missing.
        File.Delete(Target)
        ' SaveImage is called directly with file type 1, and the refusal must be its single
        ' message.
        Dim Boxes As List(Of String) = Answering(Nothing, Sub() Run(Main, "SaveImage", Target, 1, New Imaging.EncoderParameters(1), False))
        Assert.Contains(UIText("MainFormActiveSave"), Boxes.Single())
        Assert.False(File.Exists(Target))
        Main.Hide()
    End Sub

    <Fact>
    Public Sub AboutShowsTheProductAndVersion()
        Dim Main As MainForm = Open(500, 400)
        Dim About As AboutForm = Nothing
        Answering(Sub(Box)
                      About = CType(Box, AboutForm)
                      About.ButtonOK.PerformClick()
                  End Sub, Sub() GetMember(Of Button)(Main, "ButtonAbout").PerformClick())
        Assert.Contains("Face-Jalratra" & vbCrLf & "Version ", About.LabelAbout.Text)
        Main.Hide()
    End Sub
    ''' <summary>
    ''' Runs this test again in a new runner process, in the given mode, with the same registry.
    ''' </summary>
    Private Shared Function RunChild(ByVal Mode As String) As String
        ' The child runs the same runner executable, taken from the first command-line argument,
        ' on this test assembly under mono, with -method limited to the exit test.
        Dim Child As New ProcessStartInfo("mono", String.Format("""{0}"" ""{1}"" -noshadow -method {2}",
            Environment.GetCommandLineArgs()(0), GetType(JobTests).Assembly.Location,
            "Face_Jalratra.Tests.JobTests.ExitStoresTheWindowAndFoldersForTheNextStart"))
        Child.UseShellExecute = False
        ' Standard output is read to the end before WaitForExit, so the child cannot stall on a
        ' full output pipe.
        Child.RedirectStandardOutput = True
        ' FACE_JALRATRA_CHILD picks the branch the child takes in the exit test.
        Child.EnvironmentVariables("FACE_JALRATRA_CHILD") = Mode
        Using Runner As Process = Process.Start(Child)
            Dim Output As String = Runner.StandardOutput.ReadToEnd()
            Runner.WaitForExit()
            Return Output
        End Using
    End Function

    ''' <summary>
    ''' MainForm_Closed ends the process, so the exit runs in a child runner, and the next start in
    ''' another.
    ''' </summary>
    <Fact>
    Public Sub ExitStoresTheWindowAndFoldersForTheNextStart()
        ' With no mode set, the parent runs the exit child and then the start child, and checks
        ' each one's printed line.
        Select Case Environment.GetEnvironmentVariable("FACE_JALRATRA_CHILD")
            Case "exit"
                Dim Main As MainForm = Open(500, 400)
                ' The folder and the 700x600 size are set just before Ctrl+X. Each box raised on
                ' the way out is printed with its title and then closed.
                SetMember(Main, "OpenFilePath", "/tmp/photos")
                Main.Size = New Size(700, 600)
                Answering(Sub(Box)
                              Console.WriteLine("ASKED " & Box.Text)
                              Box.Close()
                          End Sub, Sub() Press(Main, Keys.Control Or Keys.X))
            Case "start"
                ' The start branch builds MainForm directly instead of calling Open, because Open
                ' would overwrite the stored window size this branch has to read back.
                Dim Main As New MainForm
                Console.WriteLine("STARTED " & Main.Size.ToString() & " " & GetMember(Of String)(Main, "OpenFilePath"))
            Case Else
                ' The exit child must have shown the activation box, and the start child must
                ' report the stored 700x600 size and the /tmp/photos folder.
                Assert.Contains("ASKED " & UIText("MainFormActiveBoxTitle"), RunChild("exit"))
                Assert.Contains("STARTED {Width=700, Height=600} /tmp/photos", RunChild("start"))
        End Select
    End Sub
End Class
