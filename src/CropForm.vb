''' <summary>
''' Lets the user pick a crop rectangle on a scaled preview by dragging four splitters that frame
''' the image, and reports that rectangle in source-image pixels through the public X1, X2, Y1 and
''' Y2. Each splitter's Moving/Moved handler turns its SplitPosition into a display edge (a1, a2,
''' b1, b2). It shifts that edge by the image's offset inside a 500-pixel area, scales it by the
''' source size over the preview size, and refreshes the edge labels. The load handler must run
''' first: it caches the layout and offsets the handlers rely on, then places the splitters from a1,
''' a2, b1, b2, so those and the source size must already hold their starting values. When an aspect
''' ratio is chosen in the combo box, each splitter's MouseUp handler reshapes the box to keep it,
''' capped by NewWidth and NewHeight, while number-pad keys and a timer driven by pressing the
''' margin labels move the whole box.
''' </summary>
Public Class CropForm

   ''' <summary>
   ''' Layout of the group box, cached on load so the splitter handlers can place the margin labels
   ''' against it.
   ''' </summary>
   Dim GroupBox1_Left As Integer
   Dim GroupBox1_Top As Integer
   Dim GroupBox1_Width As Integer
   Dim GroupBox1_Height As Integer
   ''' <summary>
   ''' Size of the displayed preview, the divisor that scales display offsets to source pixels.
   ''' </summary>
   Dim Image_Width As Integer
   Dim Image_Height As Integer
   Public XX1 As Integer '图片相对X1点
   Public XX2 As Integer '图片相对X2点
   Public YY1 As Integer '图片相对Y1点
   Public YY2 As Integer '图片相对Y2点
   Public a1 As Integer '图片左边
   Public a2 As Integer '图片右边
   Public b1 As Integer '图片上边
   Public b2 As Integer '图片下边
   Public ImageSourceWidth As Integer '源文件宽度
   Public ImageSourceHeight As Integer '源文件高度
   ''' <summary>
   ''' Each is the display offset times the source size over the preview size, rounded to an
   ''' integer; e.g. offset 25 on a 400-wide preview of a 4000-wide source gives 250.
   ''' </summary>
   Public X1 As Integer '裁减左坐标，照片
   Public X2 As Integer '裁减右坐标，照片
   Public Y1 As Integer '裁减上坐标，照片
   Public Y2 As Integer '裁减下坐标，照片
   ''' <summary>
   ''' Offsets that set each coordinate label half its own size back from its edge, plus a fixed
   ''' pixel tweak for this layout.
   ''' </summary>
   Dim t_LabelY1_Height As Integer
   Dim t_LabelY2_Height As Integer
   Dim t_LabelX1_Width As Integer
   Dim t_LabelX2_Width As Integer
   ''' <summary>
   ''' Gap between the 500-pixel area and the preview on each side; an edge sitting at exactly this
   ''' gap maps to source coordinate 0.
   ''' </summary>
   Dim t_a_1 As Integer, t_a_2 As Integer, t_b_1 As Integer, t_b_2 As Integer
   ''' <summary>
   ''' Names and width-to-height ratios listed in ComboBoxSize index for index; ratio 0 at index 0
   ''' means no lock.
   ''' </summary>
   Dim WHName(9) As String
   Dim WHValue(9) As Double
   ''' <summary>
   ''' Largest crop box for the chosen ratio in display pixels, set by the combo box handler and
   ''' used as the cap by the MouseUp handlers.
   ''' </summary>
   Dim NewWidth As Integer
   Dim NewHeight As Integer

   Private Sub CropForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

      ToolTip1.SetToolTip(LabelB1, "裁减掉的部分，单位：像素" & vbCrLf & "按下鼠标，裁剪框向左移")
      ToolTip1.SetToolTip(LabelB3, "裁减掉的部分，单位：像素" & vbCrLf & "按下鼠标，裁剪框向右移")
      ToolTip1.SetToolTip(LabelR1, "裁减掉的部分，单位：像素" & vbCrLf & "按下鼠标，裁剪框向上移")
      ToolTip1.SetToolTip(LabelR3, "裁减掉的部分，单位：像素" & vbCrLf & "按下鼠标，裁剪框向下移")

      '导出给X2事件使用的参数
      GroupBox1_Left = GroupBox1.Left
      GroupBox1_Top = GroupBox1.Top
      GroupBox1_Width = GroupBox1.Width
      GroupBox1_Height = GroupBox1.Height
      ' PictureBoxIn must already hold an image here; its size fixes every MinSize and offset
      ' below.
      Image_Width = PictureBoxIn.Image.Width
      Image_Height = PictureBoxIn.Image.Height

      LabelR1.Left = GroupBox1_Left + GroupBox1.Width - 2
      LabelR2.Left = GroupBox1_Left + GroupBox1.Width - 2
      LabelR3.Left = GroupBox1_Left + GroupBox1.Width - 2
      LabelB1.Top = GroupBox1_Top + GroupBox1.Height - 2
      LabelB2.Top = GroupBox1_Top + GroupBox1.Height - 2
      LabelB3.Top = GroupBox1_Top + GroupBox1.Height - 2
      LabelB1.Left = GroupBox1_Left
      LabelR1.Top = GroupBox1_Top + 4

      ' Each MinSize puts its splitter exactly on a preview edge. For a 400-wide preview the left
      ' minimum is floor(50+9)=59, so a1=50=t_a_1 and X1=0; the right minimum 59.49 converts to
      ' 59, so a2=509-59=450, XX2=400 and X2 equals the source width. For an odd width the .49 and
      ' Math.Floor split the half pixel the same way.
      SplitterR.MinSize = 0.5 * (500 - Image_Width) + 9.49
      SplitterL.MinSize = Math.Floor(0.5 * (500 - Image_Width) + 9)
      ' Same for height: a 300-high preview gives a top minimum of 103 (b1=100) and a bottom
      ' minimum of 108.49 converted to 108 (b2=400), spanning all 300 rows.
      SplitterT.MinSize = Math.Floor(0.5 * (500 - Image_Height) + 3)
      SplitterB.MinSize = 0.5 * (500 - Image_Height) + 8.49

      '导出给LableY2用的参数
      t_LabelY1_Height = GroupBox1_Top - LabelY1.Height * 0.5 + 24
      t_LabelY2_Height = GroupBox1_Top - LabelY2.Height * 0.5 + 27
      t_LabelX1_Width = GroupBox1_Left - LabelX1.Width * 0.5 + 13
      t_LabelX2_Width = GroupBox1_Left - LabelX2.Width * 0.5 + 17

      t_a_1 = Math.Floor(0.5 * (500 - Image_Width))
      t_a_2 = Math.Floor(0.5 * (500 - Image_Width))
      t_b_1 = Math.Floor(0.5 * (500 - Image_Height))
      t_b_2 = Math.Floor(0.5 * (500 - Image_Height))

      WHName(0) = "不锁定宽高比"
      WHValue(0) = 0.0
      WHName(1) = "1:1   正方形"
      WHValue(1) = 1.0
      WHName(2) = "4:3   横屏幕显示 6D 6R"
      WHValue(2) = 1.333333333
      WHName(3) = "3:4   竖屏幕显示 6D 6R"
      WHValue(3) = 0.75
      WHName(4) = "5:3.5 横 3R"
      WHValue(4) = 1.428571
      WHName(5) = "3.5:5 竖 3R"
      WHValue(5) = 0.7
      WHName(6) = "6:4   横 4R"
      WHValue(6) = 1.5
      WHName(7) = "4:6   竖 4R"
      WHValue(7) = 0.66666666666
      WHName(8) = "7:5   横 5R"
      WHValue(8) = 1.4
      WHName(9) = "5:7   竖 5R"
      WHValue(9) = 0.7142857142857143

      For i As Integer = 0 To WHName.Length - 1
         ComboBoxSize.Items.Add(WHName(i))
      Next
      ' Selecting index 0 runs SelectedIndexChanged, which with no lock only resets NewWidth and
      ' NewHeight to the full preview.
      ComboBoxSize.SelectedIndex = 0

      '定位到源文件的尺寸面板
      Me.Show()
      ' These positions invert the handlers' formulas, e.g. SplitPosition 509 - a2 gives back a2,
      ' so the box opens on the current a1, a2, b1, b2.
      SplitterR.SplitPosition = 509 - a2
      SplitterL.SplitPosition = a1 + 9
      SplitterT.SplitPosition = b1 + 3
      SplitterB.SplitPosition = 508 - b2

   End Sub

   Private Sub SplitterR_SplitterMoving(ByVal sender As Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles SplitterR.SplitterMoving, SplitterR.SplitterMoved

      ' The right edge counts from the far side. X2 is capped at the source width, then LabelB3
      ' shows the pixels cut off on the right and LabelB2 the kept width X2 - X1.
      a2 = 509 - SplitterR.SplitPosition
      XX2 = a2 - t_a_2
      X2 = (XX2 / Image_Width) * ImageSourceWidth
      If X2 > ImageSourceWidth Then
         X2 = ImageSourceWidth
      End If
      LabelX2.Text = X2
      LabelX2.Left = a2 + t_LabelX2_Width
      LabelB3.Left = GroupBox1_Left + a2 + 17
      LabelB3.Width = 515 - a2
      LabelB3.Text = ImageSourceWidth - X2
      LabelB2.Width = a2 - a1
      LabelB2.Text = X2 - X1
      ' The pan cursor on the margin label is shown only while there is margin left to move into.
      If ImageSourceWidth - X2 = 0 Then
         LabelB3.Cursor = Cursors.Default
      Else
         LabelB3.Cursor = Cursors.PanEast
      End If
   End Sub

   Private Sub SplitterR_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SplitterR.MouseUp
      ' Acts only with a locked ratio. Crop width is a2 - a1 = 518 - SplitterR - SplitterL and
      ' height is b2 - b1 = 511 - SplitterT - SplitterB, which is where 518 and 511 come from.
      Dim n As Int32 = ComboBoxSize.SelectedIndex
      If n > 0 Then
         ' Below the cap the bottom edge follows so that height = width / ratio; at or over the
         ' cap the box snaps to NewWidth by NewHeight, keeping the right and top edges.
         If a2 - a1 < NewWidth Then
            SplitterB.SplitPosition = 511 - ((a2 - a1) / WHValue(n)) - SplitterT.SplitPosition
         Else
            SplitterL.SplitPosition = 518 - SplitterR.SplitPosition - NewWidth
            SplitterB.SplitPosition = 511 - NewHeight - SplitterT.SplitPosition
         End If
         ' When the bottom edge sits on the image bottom, the top edge is moved instead to reach
         ' the height.
         If SplitterB.SplitPosition = SplitterB.MinSize Then
            SplitterT.SplitPosition = 511 - ((a2 - a1) / WHValue(n)) - SplitterB.SplitPosition
         End If
      End If

   End Sub

   Private Sub SplitterL_SplitterMoving(ByVal sender As Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles SplitterL.SplitterMoving, SplitterL.SplitterMoved
      ' a1 = SplitPosition - 9, the inverse of the +9 used in Load; LabelB1 spans the left margin
      ' and LabelB2 is moved to start at the new edge.
      a1 = SplitterL.SplitPosition - 9
      XX1 = a1 - t_a_1
      X1 = (XX1 / Image_Width) * ImageSourceWidth
      LabelX1.Text = X1
      LabelX1.Left = a1 + t_LabelX1_Width
      LabelB1.Width = a1 + 17
      LabelB1.Text = X1
      LabelB2.Left = GroupBox1_Left + a1 + 17
      LabelB2.Width = a2 - a1
      LabelB2.Text = X2 - X1
      If X1 = 0 Then
         LabelB1.Cursor = Cursors.Default
      Else
         LabelB1.Cursor = Cursors.PanWest
      End If

   End Sub

   Private Sub SplitterL_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SplitterL.MouseUp
      ' Mirror of SplitterR_MouseUp: the top edge follows instead of the bottom, and the right
      ' edge is moved when snapping to the cap.
      Dim n As Int32 = ComboBoxSize.SelectedIndex
      If n > 0 Then
         If a2 - a1 < NewWidth Then
            SplitterT.SplitPosition = 511 - ((a2 - a1) / WHValue(n)) - SplitterB.SplitPosition
         Else
            SplitterR.SplitPosition = 518 - SplitterL.SplitPosition - NewWidth
            SplitterT.SplitPosition = 511 - NewHeight - SplitterB.SplitPosition
         End If
         If SplitterT.SplitPosition = SplitterT.MinSize Then
            SplitterB.SplitPosition = 511 - ((a2 - a1) / WHValue(n)) - SplitterT.SplitPosition
         End If
      End If

   End Sub

   Private Sub SplitterB_SplitterMoving(ByVal sender As Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles SplitterB.SplitterMoved, SplitterB.SplitterMoving
      ' The bottom edge mirrors the right edge: b2 = 508 - SplitPosition and Y2 is capped at the
      ' source height.
      b2 = 508 - SplitterB.SplitPosition
      YY2 = b2 - t_b_2
      Y2 = (YY2 / Image_Height) * ImageSourceHeight
      If Y2 > ImageSourceHeight Then
         Y2 = ImageSourceHeight
      End If
      LabelY2.Text = Y2
      LabelY2.Top = b2 + t_LabelY2_Height
      LabelR3.Top = GroupBox1_Top + b2 + 24
      LabelR3.Height = 515 - b2
      LabelR3.Text = ImageSourceHeight - Y2
      LabelR2.Height = b2 - b1
      LabelR2.Text = Y2 - Y1
      If ImageSourceHeight - Y2 = 0 Then
         LabelR3.Cursor = Cursors.Default
      Else
         LabelR3.Cursor = Cursors.PanSouth
      End If
   End Sub

   Private Sub SplitterB_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SplitterB.MouseUp
      Dim n As Int32 = ComboBoxSize.SelectedIndex
      If n > 0 Then
         ' Height drives width here: width = height × ratio, set through the right edge, or
         ' through the left edge when the right one ends on its MinSize.
         If b2 - b1 < NewHeight Then
            SplitterR.SplitPosition = 518 - ((b2 - b1) * WHValue(n)) - SplitterL.SplitPosition
         Else
            SplitterT.SplitPosition = 511 - SplitterB.SplitPosition - NewHeight
            SplitterR.SplitPosition = 518 - NewWidth - SplitterL.SplitPosition
         End If
         If SplitterR.SplitPosition = SplitterR.MinSize Then
            SplitterL.SplitPosition = 518 - ((b2 - b1) * WHValue(n)) - SplitterR.SplitPosition
         End If
      End If

   End Sub

   Private Sub SplitterT_SplitterMoving(ByVal sender As Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles SplitterT.SplitterMoving, SplitterT.SplitterMoved
      ' b1 = SplitPosition - 3, the inverse of the +3 used in Load.
      b1 = SplitterT.SplitPosition - 3
      YY1 = b1 - t_b_1
      Y1 = (YY1 / Image_Height) * ImageSourceHeight
      LabelY1.Text = Y1
      LabelY1.Top = b1 + t_LabelY1_Height
      LabelR1.Height = b1 + 20
      LabelR1.Text = Y1
      LabelR2.Top = GroupBox1_Top + b1 + 24
      LabelR2.Height = b2 - b1
      LabelR2.Text = Y2 - Y1
      If Y1 = 0 Then
         LabelR1.Cursor = Cursors.Default
      Else
         LabelR1.Cursor = Cursors.PanNorth
      End If
   End Sub

   ''' <summary>
   ''' Mirror of SplitterB_MouseUp, setting width through the left edge and falling back to the
   ''' right edge.
   ''' </summary>
   Private Sub SplitterT_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SplitterT.MouseUp
      Dim n As Int32 = ComboBoxSize.SelectedIndex
      If n > 0 Then
         If b2 - b1 < NewHeight Then
            SplitterL.SplitPosition = 518 - ((b2 - b1) * WHValue(n)) - SplitterR.SplitPosition
         Else
            SplitterB.SplitPosition = 511 - SplitterT.SplitPosition - NewHeight
            SplitterL.SplitPosition = 518 - NewWidth - SplitterR.SplitPosition
         End If
         If SplitterL.SplitPosition = SplitterL.MinSize Then
            SplitterR.SplitPosition = 518 - ((b2 - b1) * WHValue(n)) - SplitterL.SplitPosition
         End If
      End If

   End Sub

   Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
      ' Every splitter at its MinSize frames the full preview, giving X1 = Y1 = 0 and X2, Y2 at
      ' the source size.
      SplitterR.SplitPosition = SplitterR.MinSize
      SplitterL.SplitPosition = SplitterL.MinSize
      SplitterT.SplitPosition = SplitterT.MinSize
      SplitterB.SplitPosition = SplitterB.MinSize
      ButtonOK.Focus()
   End Sub

   Private Sub CropForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
      ' KeyPreview is on, so the form sees these keys first. Ctrl makes each arrow step 10 instead
      ' of 1.
      If e.Control Then
         If e.KeyCode = Keys.M And Button3.Enabled = True Then Button3_Click(sender, e) '最大 10步
         If e.KeyCode = Keys.NumPad6 Then CropMoveRight(10)
         If e.KeyCode = Keys.NumPad4 Then CropMoveLeft(10)
         If e.KeyCode = Keys.NumPad8 Then CropMoveUp(10)
         If e.KeyCode = Keys.NumPad2 Then CropMoveDown(10)
      Else
         If e.KeyCode = Keys.NumPad6 Then CropMoveRight(1)      '键盘对中间三个键的移动操作
         If e.KeyCode = Keys.NumPad4 Then CropMoveLeft(1)
         If e.KeyCode = Keys.NumPad8 Then CropMoveUp(1)
         If e.KeyCode = Keys.NumPad2 Then CropMoveDown(1)
         ' NumPad9, 7, 1 and 3 shift the box diagonally by 5 without changing the gap between
         ' opposite splitters. NumPad9 raises a1 and a2 by 5 and lowers b1 and b2 by 5. Each axis
         ' moves only while its leading splitter is above MinSize.
         If e.KeyCode = Keys.NumPad9 Then '键盘操作，两边同时移动，每步5
            If SplitterR.SplitPosition > SplitterR.MinSize Then
               SplitterR.SplitPosition -= 5
               SplitterL.SplitPosition += 5
            End If
            If SplitterT.SplitPosition > SplitterT.MinSize Then
               SplitterT.SplitPosition -= 5
               SplitterB.SplitPosition += 5
            End If
         End If
         If e.KeyCode = Keys.NumPad7 Then '键盘操作，两边同时移动，每步5
            If SplitterL.SplitPosition > SplitterL.MinSize Then
               SplitterL.SplitPosition -= 5
               SplitterR.SplitPosition += 5
            End If
            If SplitterT.SplitPosition > SplitterT.MinSize Then
               SplitterT.SplitPosition -= 5
               SplitterB.SplitPosition += 5
            End If
         End If
         If e.KeyCode = Keys.NumPad1 Then '键盘操作，两边同时移动，每步5
            If SplitterL.SplitPosition > SplitterL.MinSize Then
               SplitterL.SplitPosition -= 5
               SplitterR.SplitPosition += 5
            End If
            If SplitterB.SplitPosition > SplitterB.MinSize Then
               SplitterB.SplitPosition -= 5
               SplitterT.SplitPosition += 5
            End If
         End If
         If e.KeyCode = Keys.NumPad3 Then '键盘操作，两边同时移动，每步5
            If SplitterB.SplitPosition > SplitterB.MinSize Then
               SplitterB.SplitPosition -= 5
               SplitterT.SplitPosition += 5
            End If
            If SplitterR.SplitPosition > SplitterR.MinSize Then
               SplitterR.SplitPosition -= 5
               SplitterL.SplitPosition += 5
            End If
         End If
         If e.KeyCode = Keys.NumPad0 And Button3.Enabled = True Then Button3_Click(sender, e)  '还原
         ' NumPad5, or P while the combo box is enabled, steps to the next ratio and wraps from
         ' the last entry back to unlocked.
         If e.KeyCode = Keys.NumPad5 Or (e.KeyCode = Keys.P And ComboBoxSize.Enabled = True) Then  'P键
            If ComboBoxSize.Items.Count > ComboBoxSize.SelectedIndex + 1 Then
               ComboBoxSize.SelectedIndex += 1
            Else
               ComboBoxSize.SelectedIndex = 0
            End If
         End If
      End If

   End Sub

   ''' <summary>
   ''' Shifts the whole box by MoveStep, only while the leading edge is off the image edge. With
   ''' less room than MoveStep the trailing edge moves only by that room; e.g. with 3 pixels left
   ''' and step 10, the bottom edge moves 3 while the top is set 10 lower.
   ''' </summary>
   Private Sub CropMoveUp(ByVal MoveStep As Integer)
      If SplitterT.SplitPosition > SplitterT.MinSize Then
         If SplitterT.SplitPosition - SplitterT.MinSize > MoveStep Then
            SplitterB.SplitPosition += MoveStep
         Else
            SplitterB.SplitPosition += SplitterT.SplitPosition - SplitterT.MinSize
         End If
         SplitterT.SplitPosition -= MoveStep
      End If
   End Sub
   ''' <summary>
   ''' Same as CropMoveUp toward the bottom: the bottom splitter leads and the top one follows.
   ''' </summary>
   Private Sub CropMoveDown(ByVal MoveStep As Integer)
      If SplitterB.SplitPosition > SplitterB.MinSize Then
         If SplitterB.SplitPosition - SplitterB.MinSize > MoveStep Then
            SplitterT.SplitPosition += MoveStep
         Else
            SplitterT.SplitPosition += SplitterB.SplitPosition - SplitterB.MinSize
         End If
         SplitterB.SplitPosition -= MoveStep
      End If
   End Sub
   ''' <summary>
   ''' Same pattern horizontally: the left splitter leads and the right one follows by at most the
   ''' remaining room.
   ''' </summary>
   Private Sub CropMoveLeft(ByVal MoveStep As Integer)
      If SplitterL.SplitPosition > SplitterL.MinSize Then
         If SplitterL.SplitPosition - SplitterL.MinSize > MoveStep Then
            SplitterR.SplitPosition += MoveStep
         Else
            SplitterR.SplitPosition += SplitterL.SplitPosition - SplitterL.MinSize
         End If
         SplitterL.SplitPosition -= MoveStep
      End If
   End Sub
   ''' <summary>
   ''' The right splitter leads and the left one follows by at most the remaining room.
   ''' </summary>
   Private Sub CropMoveRight(ByVal MoveStep As Integer)
      If SplitterR.SplitPosition > SplitterR.MinSize Then
         If SplitterR.SplitPosition - SplitterR.MinSize > MoveStep Then
            SplitterL.SplitPosition += MoveStep
         Else
            SplitterL.SplitPosition += SplitterR.SplitPosition - SplitterR.MinSize
         End If
         SplitterR.SplitPosition -= MoveStep
      End If
   End Sub

   Private Sub PictureBoxIn_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBoxIn.DoubleClick
      ' Double-clicking the preview accepts the crop as if ButtonOK were clicked.
      ButtonOK.PerformClick()
   End Sub

   ''' <summary>
   ''' Recomputes the largest box for the selected ratio from the preview size and centres it.
   ''' </summary>
   Private Sub ComboBoxSize_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxSize.SelectedIndexChanged
      Dim n As Int32 = ComboBoxSize.SelectedIndex
      Dim DefaultWidth As Integer = PictureBoxIn.Image.Width
      Dim DefaultHeight As Integer = PictureBoxIn.Image.Height
      Dim ImageRatio As Double = PictureBoxIn.Image.Width / PictureBoxIn.Image.Height
      NewWidth = PictureBoxIn.Image.Width  '计算显示部分
      NewHeight = PictureBoxIn.Image.Height
      If n > 0 Then
         ' Exact Double comparison with the preview's own ratio; a match just selects the full
         ' preview.
         If ImageRatio = WHValue(n) Then '宽高比例相同，只需点一下按钮就可以了
            Button3_Click(sender, e)
         ElseIf ImageRatio < WHValue(n) Then
            With SplitterR
               .SplitPosition = .MinSize
            End With
            With SplitterL
               .SplitPosition = .MinSize
            End With
            NewHeight = PictureBoxIn.Image.Width / WHValue(n)
            ' For a 400×300 preview and ratio 1.5, NewHeight = 266.67 stored as 267; d1 = 16.995
            ' and d2 = 16.5 put the top at 103+17 = 120 and the bottom at 124.5 converted to 124,
            ' leaving 511-120-124 = 267 rows. The 0.99 gives the odd pixel to the top.
            Dim d1 As Double = (DefaultHeight - NewHeight + 0.99) / 2          '定位
            Dim d2 As Double = (DefaultHeight - NewHeight) / 2
            SplitterT.SplitPosition = SplitterT.MinSize + d1
            SplitterB.SplitPosition = SplitterB.MinSize + d2
         Else
            With SplitterT
               .SplitPosition = .MinSize
            End With
            With SplitterB
               .SplitPosition = .MinSize
            End With
            NewWidth = PictureBoxIn.Image.Height * WHValue(n)
            Dim d1 As Double = (DefaultWidth - NewWidth + 0.99) / 2            '定位
            Dim d2 As Double = (DefaultWidth - NewWidth) / 2
            SplitterR.SplitPosition = SplitterR.MinSize + d1
            SplitterL.SplitPosition = SplitterL.MinSize + d2
         End If
      End If
      ButtonOK.Focus()
   End Sub

   Private Sub TimerMove_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerMove.Tick
      ' Repeats a 1-pixel move in the direction held in MoveWhere (1 up, 2 down, 3 left, 4 right)
      ' while a margin label is pressed; any other value stops the timer.
      Select Case MoveWhere
         Case 1
            CropMoveUp(1)
         Case 2
            CropMoveDown(1)
         Case 3
            CropMoveLeft(1)
         Case 4
            CropMoveRight(1)
         Case Else
            MoveWhere = 0
            TimerMove.Stop()
      End Select
   End Sub

   ''' <summary>
   ''' Direction for TimerMove, set by the label MouseDown handlers; 0 means idle.
   ''' </summary>
   Dim MoveWhere As Integer = 0
   Private Sub LabelR1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LabelR1.MouseDown
      MoveWhere = 1
      TimerMove.Start()
   End Sub

   Private Sub LabelR3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LabelR3.MouseDown
      MoveWhere = 2
      TimerMove.Start()
   End Sub
   Private Sub LabelB1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LabelB1.MouseDown
      MoveWhere = 3
      TimerMove.Start()
   End Sub
   Private Sub LabelB3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LabelB3.MouseDown
      MoveWhere = 4
      TimerMove.Start()
   End Sub
   Private Sub LabelB1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LabelR1.MouseUp, LabelR3.MouseUp, LabelB1.MouseUp, LabelB3.MouseUp
      ' Releasing any of the four margin labels ends the repeat.
      MoveWhere = 0
      TimerMove.Stop()
   End Sub
End Class
