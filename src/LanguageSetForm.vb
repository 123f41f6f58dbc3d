Imports Face_Jalratra.DalleRo

''' <summary>
''' Chooses the UI language: "auto" keeps the system's, or one of the cultures UI_Text has.
''' </summary>
Public Class LanguageSetForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Entries match the list box items by position, so index i of the list stands for
    ''' CultureNames(i). A new language must be added to both lists in the same order.
    ''' </summary>
    Private ReadOnly CultureNames() As String = {"auto", "en", "zh-CN"}
    Friend WithEvents ListBoxLanguage As New ListBox
    Friend WithEvents ButtonOK As New Button
    Friend WithEvents ButtonCancel As New Button

    ''' <summary>
    ''' The current choice going in, the chosen culture name after OK.
    ''' </summary>
    Public Property PreferredUICulture As String

    Public Sub New()
        Text = "Language / 语言"
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterScreen
        ClientSize = New Size(260, 170)
        ListBoxLanguage.SetBounds(12, 12, 236, 110)
        ListBoxLanguage.Items.AddRange(New Object() {"auto", "English", "简体中文 (zh-CN)"})
        ButtonOK.SetBounds(92, 134, 75, 24)
        ButtonOK.Text = "OK"
        ButtonCancel.SetBounds(173, 134, 75, 24)
        ButtonCancel.Text = "Cancel"
        ' Cancel closes by its DialogResult alone, while OK has none because its handler must save
        ' first.
        ButtonCancel.DialogResult = DialogResult.Cancel
        Controls.AddRange(New Control() {ListBoxLanguage, ButtonOK, ButtonCancel})
        AcceptButton = ButtonOK
        CancelButton = ButtonCancel
    End Sub

    Private Sub LanguageSetForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' An unknown or unset culture gives IndexOf -1, which is raised to 0, so "fr" selects
        ' "auto".
        ListBoxLanguage.SelectedIndex = Math.Max(Array.IndexOf(CultureNames, PreferredUICulture), 0)
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonOK.Click
        ' With no selection, index -1 also falls back to "auto".
        PreferredUICulture = CultureNames(Math.Max(ListBoxLanguage.SelectedIndex, 0))
        ' The choice is stored under the current user's UISetting key, even when it is unchanged.
        WriteRegistryKey("UISetting", "UILanguage", PreferredUICulture)
        ' Setting DialogResult closes the modal dialog and makes ShowDialog return OK.
        DialogResult = DialogResult.OK
    End Sub
End Class
