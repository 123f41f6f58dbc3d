Option Strict On
Option Explicit On
Imports Face_Jalratra.DalleRo
Imports Face_Jalratra.DalleRo.Face_Jalratra
Imports System.Text
Imports System.Security.Cryptography
Imports System.Resources.ResourceManager

Partial Public Class RegForm

#Region " Windows Form 设计器生成的代码 "

    Public Sub New()
        MyBase.New()

        '该调用是 Windows Form 设计器所必需的。
        InitializeComponent()

    End Sub

#End Region

    ''' <summary>
    ''' Supplies every caption and message box text on this form from the "Face_Jalratra.UI_Text"
    ''' resources in this form's assembly.
    ''' </summary>
    Private UIResMgr As New Resources.ResourceManager("Face_Jalratra.UI_Text", GetType(RegForm).Module.Assembly)

#Region " 函数 "
    '将字符串转换数值后连接起来并输出
    '如ABCD -> 0123
    Friend Shared Function Word2Number(ByVal StrIn As String) As String
        Dim strOut As String = ""
        StrIn = StrIn.ToLower
        ' Each character's code, taken modulo 10, becomes one digit. For example "ABCD" is lowered
        ' to "abcd", whose codes 97, 98, 99 and 100 give "7890".
        For i As Integer = 1 To StrIn.Length
            Dim tmpChar As String = Mid(StrIn, i, 1)
            Dim tmpAsc As Integer = Asc(tmpChar)
            '防止溢出
            If tmpAsc < 0 Then tmpAsc = 0
            strOut = strOut & (tmpAsc Mod 10).ToString
        Next
        Return strOut
    End Function

    '检查PN是否合法
    Friend Shared Function CheckPN(ByVal PN As String) As Boolean
        ' Only the format is checked here: exactly 11 characters beginning with "FB1". Whether the
        ' code matches is checked separately.
        If PN.Length = 11 And Mid(PN, 1, 3) = "FB1" Then
            Return True
        Else
            Return False
        End If
    End Function

    '检查认证码数据是否正确
    Friend Shared Function CheckPN_PCode(ByVal PN As String, ByVal PCode As String) As Boolean
        Dim Hash() As Byte
        Dim DESC As New SHA1CryptoServiceProvider
        ' The hash input is the PN followed by its 4th to 6th characters. For example,
        ' "FB1ABCDEFGH" is hashed as "FB1ABCDEFGHABC".
        Dim s As [Byte]() = System.Text.Encoding.UTF8.GetBytes(PN & Mid(PN, 4, 3))
        Hash = DESC.ComputeHash(s)
        DESC.Clear()
        ' The expected code is the first 12 Base64 characters of the SHA-1 hash, upper-cased.
        ' PCode must already be upper-case with no spaces, because it is compared exactly.
        Return Microsoft.VisualBasic.Left(System.Convert.ToBase64String(Hash), 12).ToUpper = PCode
    End Function
    '是否已注册
    Friend Shared Function IsActivation() As Boolean
        ' Missing registry values default to "", which fails the length check in CheckPN.
        Dim localPN As String = CStr(ReadRegistryKey("SNCode", "SN", ""))
        Return CheckPN_PCode(localPN, CStr(ReadRegistryKey("SNCode", "PCode", ""))) And CheckPN(localPN)
    End Function
#End Region

#Region " 事件 "
    Private Sub RegForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Icon = Owner.Icon

        GroupBox1.Enabled = True
        GroupBox1.Visible = True
        TextBoxPN.Text = CStr(ReadRegistryKey("SNCode", "SN", "FB1"))
        TextBoxPCode.Text = CStr(ReadRegistryKey("SNCode", "PCode", ""))
        ' The code is shown in groups of four. Inserting at 8 before 4 keeps the first index
        ' valid, so "ABCDEFGHIJKL" becomes "ABCD EFGH IJKL".
        If TextBoxPCode.Text.Length > 8 Then
            TextBoxPCode.Text = TextBoxPCode.Text.Insert(8, " ").Insert(4, " ")
        End If
        Label1.Text = UIResMgr.GetString("RegFormWelcome") _
            & UIResMgr.GetString("ProductName") _
            & Chr(13) & Chr(10) & Chr(13) & Chr(10) & UIResMgr.GetString("RegFormReg1") _
            & Chr(13) & Chr(10) & Chr(13) & Chr(10) & UIResMgr.GetString("RegFormReg2")

    End Sub

    Private Sub ButtonEsc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonEsc.Click
        MessageBox.Show(UIResMgr.GetString("RegFormCancel"), UIResMgr.GetString("T_Error"), MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Me.Close()
    End Sub

    Private Sub ButtonNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonNext.Click
        ' Removing spaces and upper-casing turns the grouped display form back into the form
        ' CheckPN_PCode compares.
        Dim InpPN As String = TextBoxPN.Text.ToUpper.Replace(" ", "")
        Dim InpPCode As String = TextBoxPCode.Text.ToUpper.Replace(" ", "")
        '用输入的PN和备选值生成hash字串
        '截取12个字符与输入的PCode比较
        If CheckPN(InpPN) Then
            If CheckPN_PCode(InpPN, InpPCode) Then
                ' Both values are stored only after the format and hash checks pass, so
                ' IsActivation reads back a pair that already validated.
                WriteRegistryKey("SNCode", "SN", InpPN)
                WriteRegistryKey("SNCode", "PCode", InpPCode)
                MessageBox.Show(UIResMgr.GetString("RegFormSuccessText"), UIResMgr.GetString("RegFormSuccess"), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Close()
            Else
                LabelPN.ForeColor = Color.Red
                LabelPCode.ForeColor = Color.Red
                MessageBox.Show(UIResMgr.GetString("RegFormError"), UIResMgr.GetString("T_Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                TextBoxPN.Focus()
            End If
        Else
            LabelPN.ForeColor = Color.Red
            ' A format error marks only the PN label; the code label is reset to the normal text
            ' colour.
            LabelPCode.ForeColor = Label1.ForeColor
            MessageBox.Show(UIResMgr.GetString("RegFormSNError"), UIResMgr.GetString("T_Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            TextBoxPN.Focus()
        End If
    End Sub
#End Region

End Class
