Imports Face_Jalratra

Public Class ActivationTests

    ''' <summary>
    ''' A product number CheckPN refuses, then a well-formed one with a wrong code: each is refused
    ''' with its own message and nothing is stored.
    ''' </summary>
    <Fact>
    Public Sub WrongNumberOrCodeIsRefusedAndNothingIsStored()
        Dim Owner As New Form
        Dim Reg As New RegForm
        Owner.Show()
        Reg.Show(Owner)
        Dim Refusals As New List(Of String)
        For Each Entry As String() In {New String() {"XY1234", "1234 5678 9ABC"}, New String() {"FB112345678", "1234 5678 9ABC"}}
            Reg.TextBoxPN.Text = Entry(0)
            Reg.TextBoxPCode.Text = Entry(1)
            Refusals.AddRange(Answering(Nothing, Sub() Reg.ButtonNext.PerformClick()))
        Next
        Assert.Equal(2, Refusals.Count)
        Assert.Contains(UIText("RegFormSNError"), Refusals(0))
        Assert.Contains(UIText("RegFormError"), Refusals(1))
        Assert.Null(ReadRegistryKey("SNCode", "SN", Nothing))
        Assert.False(RegForm.IsActivation())
        Reg.Close()
        Owner.Close()
    End Sub
End Class
