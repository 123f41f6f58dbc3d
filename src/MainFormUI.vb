' Declares eight picture boxes and one button as WithEvents fields of MainForm, so methods in the
' class can bind handlers to their events with Handles clauses.
Partial Public Class MainForm

    Private WithEvents PictureBox2 As PictureBox
    Private WithEvents PictureBox3 As PictureBox
    Private WithEvents PictureBox4 As PictureBox
    Private WithEvents PictureBox5 As PictureBox
    Private WithEvents PictureBox6 As PictureBox
    Private WithEvents PictureBoxAD As PictureBox
    Private WithEvents PictureBox11 As PictureBox
    Private WithEvents ButtonAbout As Button
    Private WithEvents PictureBox12 As PictureBox
End Class
