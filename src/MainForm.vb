' Partial piece of the main window class that declares its fields, controls and constants, and
' restores the last used file paths and window size from the registry when the form is built. The
' constructor must call InitializeComponent first, because the stored width and height then
' override the designer size. Dispose releases the designer's component container. Window dragging
' and picture box dragging each keep their own flag and points, so the two drags never share
' state.
#Region "Imports"

Imports System
Imports System.Resources
Imports System.ComponentModel
Imports System.Drawing
Imports System.Security


Imports Microsoft.Win32   '使用到sys32需要声明
Imports System.Runtime.InteropServices     '使用到Sys32需要导入此命名空间
Imports System.Windows.Forms
Imports Face_Jalratra.DalleRo
#End Region

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region "全局变量声明"
    ''' <summary>
    ''' Both paths start from the registry in the constructor, so dialogs can reopen where the user
    ''' last worked.
    ''' </summary>
    Dim OpenFilePath, SaveFilePath As String '缓存最后使用的路径
    Friend CMDOpenFileName As String
    Friend IsActived As Boolean
    Friend StartTime As DateTime '缓存软件启动时间
    ''' <summary>
    ''' Looks up the base name "Face_Jalratra.UI_Text" in this assembly; renaming the resource file or
    ''' its namespace makes lookups throw MissingManifestResourceException.
    ''' </summary>
    Dim UIResMgr As New System.Resources.ResourceManager("Face_Jalratra.UI_Text", GetType(MainForm).Module.Assembly)
    ''' <summary>
    ''' Looks up resources named after MainForm's full type name, which is separate from the shared
    ''' UI text set above.
    ''' </summary>
    Dim ComponentResources As New Resources.ResourceManager(GetType(MainForm))
    Private P_image As T_Image
#End Region

#Region "主窗体事件"

    ''' <summary>
    ''' Each ReadRegistryKey call passes a section, a value name and a default. The paths default to
    ''' Nothing, while width and height default to the size InitializeComponent just set, so a first
    ''' run keeps the designer size.
    ''' </summary>
    Public Sub New()
        '
        ' 必须有此调用来设计窗体
        '
        InitializeComponent()
        OpenFilePath = ReadRegistryKey("FilePath", "OpenFilePath", Nothing)
        SaveFilePath = ReadRegistryKey("FilePath", "SaveFilePath", Nothing)
        Me.Width = ReadRegistryKey("UISetting", "WindowWidth", Me.Width) '获得窗体大小
        Me.Height = ReadRegistryKey("UISetting", "WindowHeight", Me.Height)
    End Sub

    ''' <summary>
    ''' Only an explicit Dispose call passes disposing as True, so the container is released then
    ''' and not during finalization. The base class is always disposed last.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
#End Region
#Region "窗体控件"
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox

    Private WithEvents ButtonExit As System.Windows.Forms.Button
    Private WithEvents ButtonOpen As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ContextMenuRight As System.Windows.Forms.ContextMenu
    Private WithEvents MenuItemLS As System.Windows.Forms.MenuItem
    Private WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Private WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog
    Private WithEvents LabelProcess As System.Windows.Forms.Label
    Private WithEvents ProgressBarView As System.Windows.Forms.ProgressBar
    Private WithEvents ButtonApply As System.Windows.Forms.Button
    Private WithEvents PictureBoxThumbnail As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonCrop As System.Windows.Forms.Button
    Friend WithEvents LabelWhiteBalance As System.Windows.Forms.Label
    Friend WithEvents LabelBlurLevel As System.Windows.Forms.Label
    Friend WithEvents LabelSkin As System.Windows.Forms.Label
    Friend WithEvents LabelSharp As System.Windows.Forms.Label
    Friend WithEvents LabelFilter As System.Windows.Forms.Label
    Friend WithEvents LabelResize As System.Windows.Forms.Label

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBoxMain As System.Windows.Forms.PictureBox

    Private WithEvents PictureBoxPerview As System.Windows.Forms.PictureBox
    Private WithEvents PictureBoxLogo As System.Windows.Forms.PictureBox
    Private WithEvents ButtonZoomIn As System.Windows.Forms.Button
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Private WithEvents PictureBox1 As System.Windows.Forms.PictureBox
#End Region

#Region "窗体拖动"
    ''' <summary>
    ''' The flag tells mouse handlers whether a drag is in progress.
    ''' </summary>
    Private WindowOnDrag As Boolean = False                 ' 拖动窗体标记
    Private WindowOnDragP As Point                          ' 移动窗体用坐标值
    Private WindowOnDragP2 As Point
    Private WindowOnDragP3 As Point
    ''' <summary>
    ''' Uses the same layout as the window drag fields but applies to a picture box.
    ''' </summary>
    Private PictureBoxOnDrag As Boolean = False                 ' 拖动控件标记
    Private PictureBoxOnDragP As Point                          ' 移动控件用坐标值
    Private PictureBoxOnDragP2 As Point
    Private PictureBoxOnDragP3 As Point
#End Region
#Region "常量定义"
    'Gaussian
    Private Const t_Pi_In_275 As Double = Math.PI / 275 '幻数表
    Private Const t_Pi_In_295 As Double = Math.PI / 295
    'USM
    Private Const t_Pi_In_100 As Double = Math.PI / 100
#End Region
End Class
