' Shows a splash form that picks the UI culture, prepares a hidden MainForm, then hands control to
' it. The constructor reads the stored language and asks with LanguageSetForm when none is stored,
' all before the form loads. Load starts Timer1, shows the splash, builds MainForm and passes it
' the first command-line argument only when that names an existing image file. Timer1_Tick waits
' for Load to finish, then hides the splash, runs RegForm when IsActivation is false, and shows
' MainForm.
Imports System.Threading.Thread
Imports System.Globalization
Imports Face_Jalratra.DalleRo

Public Class StartForm

    Public Sub New(ByVal OpenFileNames() As String)
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

        CMDOpenFileNames = OpenFileNames
        If CMDOpenFileNames.Length > 0 Then
            ' A first argument of "-l" clears the stored language, so the language picker appears
            ' again.
            If CMDOpenFileNames(0).ToLower = "-l" Then
                WriteRegistryKey("UISetting", "UILanguage", "")
                UILanguage = Nothing
            End If
        End If

        UILanguage = ReadRegistryKey("UISetting", "UILanguage", Nothing)

        If UILanguage Is Nothing Or UILanguage = "" Then
            Dim usfrmLanguageSet As New LanguageSetForm

            usfrmLanguageSet.PreferredUICulture = UILanguage
            usfrmLanguageSet.Enabled = True
            ' Cancelling or closing the picker stores "auto", so later starts skip the prompt and
            ' keep the system culture.
            If usfrmLanguageSet.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then
                WriteRegistryKey("UISetting", "UILanguage", "auto")
                UILanguage = "auto"
            Else
                UILanguage = usfrmLanguageSet.PreferredUICulture
            End If
            usfrmLanguageSet.Dispose()
            usfrmLanguageSet = Nothing
        End If

        ' The culture is set before any other form is created, so forms built afterwards on this
        ' thread load resources in that language. An invalid culture name is ignored, and the
        ' default culture stays.
        If UILanguage.ToLower <> "auto" Then
            Try
                CurrentThread.CurrentUICulture = New CultureInfo(UILanguage)
            Catch
            End Try
        End If
    End Sub

    Private MainForm As MainForm
    Private TimerCounter As Integer
    Private Finish As Boolean = False
    Private UILanguage As String
    Private CMDOpenFileNames() As String

    Private Sub StartForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Timer1.Start()
        Show()

        MainForm = New MainForm
        MainForm.Visible = False
        MainForm.Icon = Me.Icon
        Try
            If CMDOpenFileNames.Length > 0 Then
                ' Only the extension is checked first. For example, "photo.PNG" lowercases to
                ' "png" and goes on to the existence check. "notes.txt", or any exception, leaves
                ' CMDOpenFileName as Nothing.
                Select Case LCase(GetFileNameInfo(CMDOpenFileNames(0)).FileExt)
                    Case "jpg", "tif", "jpeg", "bmp", "gif", "png", "tiff"
                        Dim FileInfo1 As New System.IO.FileInfo(CMDOpenFileNames(0))
                        If FileInfo1.Exists Then
                            MainForm.CMDOpenFileName = CMDOpenFileNames(0)
                        Else
                            MainForm.CMDOpenFileName = Nothing
                        End If
                    Case Else
                        MainForm.CMDOpenFileName = Nothing
                End Select
            Else
                MainForm.CMDOpenFileName = Nothing
            End If
        Catch
            MainForm.CMDOpenFileName = Nothing
        End Try
        Finish = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        TimerCounter = TimerCounter + 1
        ' Finish keeps MainForm from being used before Load has created it. The counter keeps the
        ' splash up for at least 21 ticks.
        If TimerCounter > 20 And Finish Then
            Timer1.Stop()
            TopMost = False
            Visible = False
            If Not RegForm.IsActivation() Then
                Dim UserRegForm As New RegForm

                UserRegForm.Enabled = True
                UserRegForm.ShowDialog(Me)
                UserRegForm.Dispose()
                UserRegForm = Nothing
            End If
            ' IsActivation is read after the RegForm dialog closes, so MainForm gets the state
            ' that RegForm left.
            MainForm.IsActived = RegForm.IsActivation()
            MainForm.StartTime = Now()
            components.Dispose()
            MainForm.Enabled = True
            MainForm.Show()
        End If
    End Sub

    ''' <summary>
    ''' Windows Forms dialogs need a single-threaded apartment. The command-line arguments pass to
    ''' the constructor and from there to Load.
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main(ByVal CmdArgs() As String)
        Application.Run(New StartForm(CmdArgs))
    End Sub

End Class
