Imports System.Reflection
Imports System.Resources

''' <summary>
''' Reaches MainForm's private members and answers the dialogs and message boxes a job opens.
''' </summary>
Public Module Ui
    Private Const Members As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public

    ''' <summary>
    ''' A field, or the property Visual Basic makes of a WithEvents field.
    ''' </summary>
    Public Function GetMember(Of T)(ByVal Target As Object, ByVal Name As String) As T
        Dim Field As FieldInfo = Target.GetType().GetField(Name, Members)
        If Field IsNot Nothing Then Return CType(Field.GetValue(Target), T)
        Return CType(Target.GetType().GetProperty(Name, Members).GetValue(Target), T)
    End Function

    Public Sub SetMember(ByVal Target As Object, ByVal Name As String, ByVal Value As Object)
        Target.GetType().GetField(Name, Members).SetValue(Target, Value)
    End Sub

    Public Function Run(ByVal Target As Object, ByVal Name As String, ParamArray Args() As Object) As Object
        Return Target.GetType().GetMethod(Name, Members).Invoke(Target, Args)
    End Function

    Public Function UIText(ByVal Key As String) As String
        Return New ResourceManager("Face_Jalratra.UI_Text", GetType(Face_Jalratra.MainForm).Assembly).GetString(Key)
    End Function

    ''' <summary>
    ''' Runs Action while a timer hands every modal form that opens to Answer, once, or cancels it
    ''' where there is no Answer. Gives the text each form showed: its caption and the
    ''' strings it holds, so a message box's message is there too.
    ''' </summary>
    Public Function Answering(ByVal Answer As Action(Of Form), ByVal Action As Action) As List(Of String)
        Dim Before As New List(Of Form)(Application.OpenForms.Cast(Of Form))
        Dim Seen As New List(Of String)
        Dim Timer As New Timer With {.Interval = 100}
        AddHandler Timer.Tick,
            Sub()
                For Each Box As Form In Application.OpenForms.Cast(Of Form).ToList()
                    If Before.Contains(Box) OrElse Not Box.Visible OrElse Not Box.Modal Then Continue For
                    Before.Add(Box)
                    Dim Text As String = Box.Text
                    For Each Field As FieldInfo In Box.GetType().GetFields(Members)
                        If Field.FieldType Is GetType(String) Then Text &= vbLf & CStr(Field.GetValue(Box))
                    Next
                    Seen.Add(Text)
                    If Answer IsNot Nothing Then
                        Answer(Box)
                    ElseIf Box.CancelButton IsNot Nothing Then
                        Box.CancelButton.PerformClick()
                    Else
                        Box.Close()
                    End If
                Next
            End Sub
        Timer.Start()
        Try
            Action()
        Finally
            Timer.Stop()
            Timer.Dispose()
        End Try
        Return Seen
    End Function

    ''' <summary>
    ''' Pumps messages until Done holds, for at most Seconds.
    ''' </summary>
    Public Sub WaitFor(ByVal Done As Func(Of Boolean), Optional ByVal Seconds As Integer = 20)
        Dim Limit As DateTime = Now.AddSeconds(Seconds)
        While Not Done() And Now < Limit
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
        Assert.True(Done(), "timed out")
    End Sub
End Module
