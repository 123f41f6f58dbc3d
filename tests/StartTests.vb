Imports System.Globalization
Imports System.Threading
Imports Face_Jalratra

''' <summary>
''' The start: splash, language, activation dialog, main window.
''' </summary>
Public Class StartTests

    ''' <summary>
    ''' Starts as Sub Main does, answers the activation dialog with Later and gives the main window.
    ''' </summary>
    Friend Shared Function StartProgram(ByVal ParamArray Args() As String) As MainForm
        Dim Splash As StartForm = Nothing
        Dim Main As MainForm = Nothing
        ' With no Answer, each modal form opened during the start is cancelled through its
        ' CancelButton, or closed if it has none.
        Answering(Nothing,
            Sub()
                Splash = New StartForm(Args)
                Splash.Show()
                ' MainForm is a private member of StartForm, read by reflection; WaitFor pumps
                ' messages so the splash can go on, and fails after 20 seconds.
                WaitFor(Function() GetMember(Of MainForm)(Splash, "MainForm") IsNot Nothing AndAlso GetMember(Of MainForm)(Splash, "MainForm").Visible)
                Main = GetMember(Of MainForm)(Splash, "MainForm")
            End Sub)
        Return Main
    End Function

    <Fact>
    Public Sub StartShowsTheMainWindowUnactivated()
        ' English is stored first so the title matches the English resource strings.
        WriteRegistryKey("UISetting", "UILanguage", "en")
        Dim Main As MainForm = StartProgram()
        Assert.False(GetMember(Of Boolean)(Main, "IsActived"))
        Assert.Equal(UIText("MainFormTitle") & " (" & UIText("T_NotActived") & ")", Main.Text)
        Main.Hide()
    End Sub

    <Fact>
    Public Sub LanguageArgumentAsksAgainAndChineseIsReadOnTheNextStart()
        WriteRegistryKey("UISetting", "UILanguage", "en")
        ' The culture is saved so the Finally block can restore it with the English setting for
        ' later tests.
        Dim Culture As CultureInfo = Thread.CurrentThread.CurrentUICulture
        Try
            Answering(Sub(Box)
                          If TypeOf Box Is LanguageSetForm Then
                              ' Index 2 in the language list, confirmed with OK, is expected to be
                              ' stored as zh-CN.
                              CType(Box, LanguageSetForm).ListBoxLanguage.SelectedIndex = 2
                              CType(Box, LanguageSetForm).ButtonOK.PerformClick()
                          End If
                      End Sub,
                      Sub() Call New StartForm(New String() {"-l"}).Dispose())
            Assert.Equal("zh-CN", ReadRegistryKey("UISetting", "UILanguage", Nothing))
            ' A second start reads the stored language, so its title holds the Chinese text.
            Dim Main As MainForm = StartProgram()
            Assert.Contains("未激活", Main.Text)
            Main.Hide()
        Finally
            Thread.CurrentThread.CurrentUICulture = Culture
            WriteRegistryKey("UISetting", "UILanguage", "en")
        End Try
    End Sub
End Class
