''' <summary>
''' Save options: keep the EXIF data, and the JPEG quality from 0 to 100.
''' </summary>
Public Class SaveOptionFrom
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The save dialog's FilterIndex: 1 JPEG, 2 TIFF, 3 PNG, 4 BMP. Quality applies to JPEG only.
    ''' </summary>
    Public FileType As Integer
    Friend WithEvents CheckBoxSaveExif As New CheckBox
    Friend WithEvents LabelQuality As New Label
    Friend WithEvents TrackBar1 As New TrackBar
    Friend WithEvents ButtonOK As New Button
    Friend WithEvents ButtonCancel As New Button

    ''' <summary>
    ''' The dialog is laid out in code rather than by a designer. Because OK and Cancel carry a
    ''' DialogResult, clicking either closes a modal ShowDialog and returns that result without any
    ''' Click handler. AcceptButton and CancelButton map Enter and Escape to the same two buttons.
    ''' </summary>
    Public Sub New()
        Text = "Save options"
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(300, 150)
        CheckBoxSaveExif.SetBounds(12, 12, 276, 22)
        CheckBoxSaveExif.Text = "Keep EXIF data"
        LabelQuality.SetBounds(12, 42, 276, 18)
        TrackBar1.SetBounds(12, 62, 276, 40)
        TrackBar1.Minimum = 0
        TrackBar1.Maximum = 100
        TrackBar1.TickFrequency = 10
        ' The default quality is 90, inside the slider's 0 to 100 range.
        TrackBar1.Value = 90
        ButtonOK.SetBounds(132, 114, 75, 24)
        ButtonOK.Text = "OK"
        ButtonOK.DialogResult = DialogResult.OK
        ButtonCancel.SetBounds(213, 114, 75, 24)
        ButtonCancel.Text = "Cancel"
        ButtonCancel.DialogResult = DialogResult.Cancel
        Controls.AddRange(New Control() {CheckBoxSaveExif, LabelQuality, TrackBar1, ButtonOK, ButtonCancel})
        AcceptButton = ButtonOK
        CancelButton = ButtonCancel
    End Sub

    Private Sub SaveOptionFrom_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' FileType has to be set before the form is first shown, because Load reads it once. Only
        ' 1 (JPEG) enables the slider. For the other types it stays visible but disabled.
        TrackBar1.Enabled = FileType = 1
        ' The handler is called directly so the label shows the current value on load, for example
        ' "JPEG quality: 90", even when the slider never moves.
        TrackBar1_ValueChanged(sender, e)
    End Sub

    Private Sub TrackBar1_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TrackBar1.ValueChanged
        LabelQuality.Text = "JPEG quality: " & TrackBar1.Value
    End Sub
End Class
