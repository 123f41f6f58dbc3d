''' <summary>
''' The product name and version, with a button that closes the box.
''' </summary>
Public Class AboutForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both controls are created with the form, and the constructor below sets their place and
    ''' text; they are absolutely positioned inside the fixed 280x110 client area.
    ''' </summary>
    Friend WithEvents LabelAbout As New Label
    Friend WithEvents ButtonOK As New Button

    Public Sub New()
        Text = Application.ProductName
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(280, 110)
        LabelAbout.SetBounds(12, 12, 256, 50)
        LabelAbout.TextAlign = ContentAlignment.MiddleCenter
        LabelAbout.Text = Application.ProductName & vbCrLf & "Version " & Application.ProductVersion
        ButtonOK.SetBounds(102, 74, 75, 24)
        ButtonOK.Text = "OK"
        ' Giving the button a DialogResult closes the modal box on click without a Click handler.
        ButtonOK.DialogResult = DialogResult.OK
        Controls.AddRange(New Control() {LabelAbout, ButtonOK})
        AcceptButton = ButtonOK
        ' Both Enter and Esc press the one button, so either key closes the box with OK.
        CancelButton = ButtonOK
    End Sub
End Class
