Option Strict On
Option Explicit On

Partial Public Class RegForm
    Inherits System.Windows.Forms.Form

    'Windows Form 重写 Dispose，以清理组件列表。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form 设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ButtonNext As System.Windows.Forms.Button
    Friend WithEvents ButtonEsc As System.Windows.Forms.Button
    Friend WithEvents TextBoxPN As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxPCode As System.Windows.Forms.TextBox
    Friend WithEvents LabelPCode As System.Windows.Forms.Label
    Friend WithEvents LabelPN As System.Windows.Forms.Label
    '注意:以下过程是 Windows Form 设计器所必需的
    '可以使用 Windows Form 设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(RegForm))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.LabelPCode = New System.Windows.Forms.Label
        Me.LabelPN = New System.Windows.Forms.Label
        Me.TextBoxPCode = New System.Windows.Forms.TextBox
        Me.TextBoxPN = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.ButtonEsc = New System.Windows.Forms.Button
        Me.ButtonNext = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.AccessibleDescription = resources.GetString("PictureBox1.AccessibleDescription")
        Me.PictureBox1.AccessibleName = resources.GetString("PictureBox1.AccessibleName")
        Me.PictureBox1.Anchor = CType(resources.GetObject("PictureBox1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Dock = CType(resources.GetObject("PictureBox1.Dock"), System.Windows.Forms.DockStyle)
        Me.PictureBox1.Enabled = CType(resources.GetObject("PictureBox1.Enabled"), Boolean)
        Me.PictureBox1.Font = CType(resources.GetObject("PictureBox1.Font"), System.Drawing.Font)
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.ImeMode = CType(resources.GetObject("PictureBox1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PictureBox1.Location = CType(resources.GetObject("PictureBox1.Location"), System.Drawing.Point)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.RightToLeft = CType(resources.GetObject("PictureBox1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PictureBox1.Size = CType(resources.GetObject("PictureBox1.Size"), System.Drawing.Size)
        Me.PictureBox1.SizeMode = CType(resources.GetObject("PictureBox1.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.PictureBox1.TabIndex = CType(resources.GetObject("PictureBox1.TabIndex"), Integer)
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Text = resources.GetString("PictureBox1.Text")
        Me.PictureBox1.Visible = CType(resources.GetObject("PictureBox1.Visible"), Boolean)
        '
        'GroupBox1
        '
        Me.GroupBox1.AccessibleDescription = resources.GetString("GroupBox1.AccessibleDescription")
        Me.GroupBox1.AccessibleName = resources.GetString("GroupBox1.AccessibleName")
        Me.GroupBox1.Anchor = CType(resources.GetObject("GroupBox1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackgroundImage = CType(resources.GetObject("GroupBox1.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox1.Controls.Add(Me.LabelPCode)
        Me.GroupBox1.Controls.Add(Me.LabelPN)
        Me.GroupBox1.Controls.Add(Me.TextBoxPCode)
        Me.GroupBox1.Controls.Add(Me.TextBoxPN)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Dock = CType(resources.GetObject("GroupBox1.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBox1.Enabled = CType(resources.GetObject("GroupBox1.Enabled"), Boolean)
        Me.GroupBox1.Font = CType(resources.GetObject("GroupBox1.Font"), System.Drawing.Font)
        Me.GroupBox1.ImeMode = CType(resources.GetObject("GroupBox1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBox1.Location = CType(resources.GetObject("GroupBox1.Location"), System.Drawing.Point)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.RightToLeft = CType(resources.GetObject("GroupBox1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBox1.Size = CType(resources.GetObject("GroupBox1.Size"), System.Drawing.Size)
        Me.GroupBox1.TabIndex = CType(resources.GetObject("GroupBox1.TabIndex"), Integer)
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = resources.GetString("GroupBox1.Text")
        Me.GroupBox1.Visible = CType(resources.GetObject("GroupBox1.Visible"), Boolean)
        '
        'LabelPCode
        '
        Me.LabelPCode.AccessibleDescription = resources.GetString("LabelPCode.AccessibleDescription")
        Me.LabelPCode.AccessibleName = resources.GetString("LabelPCode.AccessibleName")
        Me.LabelPCode.Anchor = CType(resources.GetObject("LabelPCode.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.LabelPCode.AutoSize = CType(resources.GetObject("LabelPCode.AutoSize"), Boolean)
        Me.LabelPCode.Dock = CType(resources.GetObject("LabelPCode.Dock"), System.Windows.Forms.DockStyle)
        Me.LabelPCode.Enabled = CType(resources.GetObject("LabelPCode.Enabled"), Boolean)
        Me.LabelPCode.Font = CType(resources.GetObject("LabelPCode.Font"), System.Drawing.Font)
        Me.LabelPCode.Image = CType(resources.GetObject("LabelPCode.Image"), System.Drawing.Image)
        Me.LabelPCode.ImageAlign = CType(resources.GetObject("LabelPCode.ImageAlign"), System.Drawing.ContentAlignment)
        Me.LabelPCode.ImageIndex = CType(resources.GetObject("LabelPCode.ImageIndex"), Integer)
        Me.LabelPCode.ImeMode = CType(resources.GetObject("LabelPCode.ImeMode"), System.Windows.Forms.ImeMode)
        Me.LabelPCode.Location = CType(resources.GetObject("LabelPCode.Location"), System.Drawing.Point)
        Me.LabelPCode.Name = "LabelPCode"
        Me.LabelPCode.RightToLeft = CType(resources.GetObject("LabelPCode.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.LabelPCode.Size = CType(resources.GetObject("LabelPCode.Size"), System.Drawing.Size)
        Me.LabelPCode.TabIndex = CType(resources.GetObject("LabelPCode.TabIndex"), Integer)
        Me.LabelPCode.Text = resources.GetString("LabelPCode.Text")
        Me.LabelPCode.TextAlign = CType(resources.GetObject("LabelPCode.TextAlign"), System.Drawing.ContentAlignment)
        Me.LabelPCode.Visible = CType(resources.GetObject("LabelPCode.Visible"), Boolean)
        '
        'LabelPN
        '
        Me.LabelPN.AccessibleDescription = resources.GetString("LabelPN.AccessibleDescription")
        Me.LabelPN.AccessibleName = resources.GetString("LabelPN.AccessibleName")
        Me.LabelPN.Anchor = CType(resources.GetObject("LabelPN.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.LabelPN.AutoSize = CType(resources.GetObject("LabelPN.AutoSize"), Boolean)
        Me.LabelPN.Dock = CType(resources.GetObject("LabelPN.Dock"), System.Windows.Forms.DockStyle)
        Me.LabelPN.Enabled = CType(resources.GetObject("LabelPN.Enabled"), Boolean)
        Me.LabelPN.Font = CType(resources.GetObject("LabelPN.Font"), System.Drawing.Font)
        Me.LabelPN.Image = CType(resources.GetObject("LabelPN.Image"), System.Drawing.Image)
        Me.LabelPN.ImageAlign = CType(resources.GetObject("LabelPN.ImageAlign"), System.Drawing.ContentAlignment)
        Me.LabelPN.ImageIndex = CType(resources.GetObject("LabelPN.ImageIndex"), Integer)
        Me.LabelPN.ImeMode = CType(resources.GetObject("LabelPN.ImeMode"), System.Windows.Forms.ImeMode)
        Me.LabelPN.Location = CType(resources.GetObject("LabelPN.Location"), System.Drawing.Point)
        Me.LabelPN.Name = "LabelPN"
        Me.LabelPN.RightToLeft = CType(resources.GetObject("LabelPN.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.LabelPN.Size = CType(resources.GetObject("LabelPN.Size"), System.Drawing.Size)
        Me.LabelPN.TabIndex = CType(resources.GetObject("LabelPN.TabIndex"), Integer)
        Me.LabelPN.Text = resources.GetString("LabelPN.Text")
        Me.LabelPN.TextAlign = CType(resources.GetObject("LabelPN.TextAlign"), System.Drawing.ContentAlignment)
        Me.LabelPN.Visible = CType(resources.GetObject("LabelPN.Visible"), Boolean)
        '
        'TextBoxPCode
        '
        Me.TextBoxPCode.AccessibleDescription = resources.GetString("TextBoxPCode.AccessibleDescription")
        Me.TextBoxPCode.AccessibleName = resources.GetString("TextBoxPCode.AccessibleName")
        Me.TextBoxPCode.Anchor = CType(resources.GetObject("TextBoxPCode.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TextBoxPCode.AutoSize = CType(resources.GetObject("TextBoxPCode.AutoSize"), Boolean)
        Me.TextBoxPCode.BackgroundImage = CType(resources.GetObject("TextBoxPCode.BackgroundImage"), System.Drawing.Image)
        Me.TextBoxPCode.Dock = CType(resources.GetObject("TextBoxPCode.Dock"), System.Windows.Forms.DockStyle)
        Me.TextBoxPCode.Enabled = CType(resources.GetObject("TextBoxPCode.Enabled"), Boolean)
        Me.TextBoxPCode.Font = CType(resources.GetObject("TextBoxPCode.Font"), System.Drawing.Font)
        Me.TextBoxPCode.ImeMode = CType(resources.GetObject("TextBoxPCode.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TextBoxPCode.Location = CType(resources.GetObject("TextBoxPCode.Location"), System.Drawing.Point)
        Me.TextBoxPCode.MaxLength = CType(resources.GetObject("TextBoxPCode.MaxLength"), Integer)
        Me.TextBoxPCode.Multiline = CType(resources.GetObject("TextBoxPCode.Multiline"), Boolean)
        Me.TextBoxPCode.Name = "TextBoxPCode"
        Me.TextBoxPCode.PasswordChar = CType(resources.GetObject("TextBoxPCode.PasswordChar"), Char)
        Me.TextBoxPCode.RightToLeft = CType(resources.GetObject("TextBoxPCode.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TextBoxPCode.ScrollBars = CType(resources.GetObject("TextBoxPCode.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.TextBoxPCode.Size = CType(resources.GetObject("TextBoxPCode.Size"), System.Drawing.Size)
        Me.TextBoxPCode.TabIndex = CType(resources.GetObject("TextBoxPCode.TabIndex"), Integer)
        Me.TextBoxPCode.Text = resources.GetString("TextBoxPCode.Text")
        Me.TextBoxPCode.TextAlign = CType(resources.GetObject("TextBoxPCode.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.TextBoxPCode.Visible = CType(resources.GetObject("TextBoxPCode.Visible"), Boolean)
        Me.TextBoxPCode.WordWrap = CType(resources.GetObject("TextBoxPCode.WordWrap"), Boolean)
        '
        'TextBoxPN
        '
        Me.TextBoxPN.AccessibleDescription = resources.GetString("TextBoxPN.AccessibleDescription")
        Me.TextBoxPN.AccessibleName = resources.GetString("TextBoxPN.AccessibleName")
        Me.TextBoxPN.Anchor = CType(resources.GetObject("TextBoxPN.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.TextBoxPN.AutoSize = CType(resources.GetObject("TextBoxPN.AutoSize"), Boolean)
        Me.TextBoxPN.BackgroundImage = CType(resources.GetObject("TextBoxPN.BackgroundImage"), System.Drawing.Image)
        Me.TextBoxPN.Dock = CType(resources.GetObject("TextBoxPN.Dock"), System.Windows.Forms.DockStyle)
        Me.TextBoxPN.Enabled = CType(resources.GetObject("TextBoxPN.Enabled"), Boolean)
        Me.TextBoxPN.Font = CType(resources.GetObject("TextBoxPN.Font"), System.Drawing.Font)
        Me.TextBoxPN.ImeMode = CType(resources.GetObject("TextBoxPN.ImeMode"), System.Windows.Forms.ImeMode)
        Me.TextBoxPN.Location = CType(resources.GetObject("TextBoxPN.Location"), System.Drawing.Point)
        Me.TextBoxPN.MaxLength = CType(resources.GetObject("TextBoxPN.MaxLength"), Integer)
        Me.TextBoxPN.Multiline = CType(resources.GetObject("TextBoxPN.Multiline"), Boolean)
        Me.TextBoxPN.Name = "TextBoxPN"
        Me.TextBoxPN.PasswordChar = CType(resources.GetObject("TextBoxPN.PasswordChar"), Char)
        Me.TextBoxPN.RightToLeft = CType(resources.GetObject("TextBoxPN.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.TextBoxPN.ScrollBars = CType(resources.GetObject("TextBoxPN.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.TextBoxPN.Size = CType(resources.GetObject("TextBoxPN.Size"), System.Drawing.Size)
        Me.TextBoxPN.TabIndex = CType(resources.GetObject("TextBoxPN.TabIndex"), Integer)
        Me.TextBoxPN.Text = resources.GetString("TextBoxPN.Text")
        Me.TextBoxPN.TextAlign = CType(resources.GetObject("TextBoxPN.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.TextBoxPN.Visible = CType(resources.GetObject("TextBoxPN.Visible"), Boolean)
        Me.TextBoxPN.WordWrap = CType(resources.GetObject("TextBoxPN.WordWrap"), Boolean)
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = resources.GetString("Label1.AccessibleDescription")
        Me.Label1.AccessibleName = resources.GetString("Label1.AccessibleName")
        Me.Label1.Anchor = CType(resources.GetObject("Label1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = CType(resources.GetObject("Label1.AutoSize"), Boolean)
        Me.Label1.Dock = CType(resources.GetObject("Label1.Dock"), System.Windows.Forms.DockStyle)
        Me.Label1.Enabled = CType(resources.GetObject("Label1.Enabled"), Boolean)
        Me.Label1.Font = CType(resources.GetObject("Label1.Font"), System.Drawing.Font)
        Me.Label1.Image = CType(resources.GetObject("Label1.Image"), System.Drawing.Image)
        Me.Label1.ImageAlign = CType(resources.GetObject("Label1.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label1.ImageIndex = CType(resources.GetObject("Label1.ImageIndex"), Integer)
        Me.Label1.ImeMode = CType(resources.GetObject("Label1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label1.Location = CType(resources.GetObject("Label1.Location"), System.Drawing.Point)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = CType(resources.GetObject("Label1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label1.Size = CType(resources.GetObject("Label1.Size"), System.Drawing.Size)
        Me.Label1.TabIndex = CType(resources.GetObject("Label1.TabIndex"), Integer)
        Me.Label1.Text = resources.GetString("Label1.Text")
        Me.Label1.TextAlign = CType(resources.GetObject("Label1.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label1.Visible = CType(resources.GetObject("Label1.Visible"), Boolean)
        '
        'ButtonEsc
        '
        Me.ButtonEsc.AccessibleDescription = resources.GetString("ButtonEsc.AccessibleDescription")
        Me.ButtonEsc.AccessibleName = resources.GetString("ButtonEsc.AccessibleName")
        Me.ButtonEsc.Anchor = CType(resources.GetObject("ButtonEsc.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ButtonEsc.BackgroundImage = CType(resources.GetObject("ButtonEsc.BackgroundImage"), System.Drawing.Image)
        Me.ButtonEsc.Dock = CType(resources.GetObject("ButtonEsc.Dock"), System.Windows.Forms.DockStyle)
        Me.ButtonEsc.Enabled = CType(resources.GetObject("ButtonEsc.Enabled"), Boolean)
        Me.ButtonEsc.FlatStyle = CType(resources.GetObject("ButtonEsc.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.ButtonEsc.Font = CType(resources.GetObject("ButtonEsc.Font"), System.Drawing.Font)
        Me.ButtonEsc.Image = CType(resources.GetObject("ButtonEsc.Image"), System.Drawing.Image)
        Me.ButtonEsc.ImageAlign = CType(resources.GetObject("ButtonEsc.ImageAlign"), System.Drawing.ContentAlignment)
        Me.ButtonEsc.ImageIndex = CType(resources.GetObject("ButtonEsc.ImageIndex"), Integer)
        Me.ButtonEsc.ImeMode = CType(resources.GetObject("ButtonEsc.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ButtonEsc.Location = CType(resources.GetObject("ButtonEsc.Location"), System.Drawing.Point)
        Me.ButtonEsc.Name = "ButtonEsc"
        Me.ButtonEsc.RightToLeft = CType(resources.GetObject("ButtonEsc.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ButtonEsc.Size = CType(resources.GetObject("ButtonEsc.Size"), System.Drawing.Size)
        Me.ButtonEsc.TabIndex = CType(resources.GetObject("ButtonEsc.TabIndex"), Integer)
        Me.ButtonEsc.Text = resources.GetString("ButtonEsc.Text")
        Me.ButtonEsc.TextAlign = CType(resources.GetObject("ButtonEsc.TextAlign"), System.Drawing.ContentAlignment)
        Me.ButtonEsc.Visible = CType(resources.GetObject("ButtonEsc.Visible"), Boolean)
        '
        'ButtonNext
        '
        Me.ButtonNext.AccessibleDescription = resources.GetString("ButtonNext.AccessibleDescription")
        Me.ButtonNext.AccessibleName = resources.GetString("ButtonNext.AccessibleName")
        Me.ButtonNext.Anchor = CType(resources.GetObject("ButtonNext.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ButtonNext.BackgroundImage = CType(resources.GetObject("ButtonNext.BackgroundImage"), System.Drawing.Image)
        Me.ButtonNext.Dock = CType(resources.GetObject("ButtonNext.Dock"), System.Windows.Forms.DockStyle)
        Me.ButtonNext.Enabled = CType(resources.GetObject("ButtonNext.Enabled"), Boolean)
        Me.ButtonNext.FlatStyle = CType(resources.GetObject("ButtonNext.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.ButtonNext.Font = CType(resources.GetObject("ButtonNext.Font"), System.Drawing.Font)
        Me.ButtonNext.Image = CType(resources.GetObject("ButtonNext.Image"), System.Drawing.Image)
        Me.ButtonNext.ImageAlign = CType(resources.GetObject("ButtonNext.ImageAlign"), System.Drawing.ContentAlignment)
        Me.ButtonNext.ImageIndex = CType(resources.GetObject("ButtonNext.ImageIndex"), Integer)
        Me.ButtonNext.ImeMode = CType(resources.GetObject("ButtonNext.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ButtonNext.Location = CType(resources.GetObject("ButtonNext.Location"), System.Drawing.Point)
        Me.ButtonNext.Name = "ButtonNext"
        Me.ButtonNext.RightToLeft = CType(resources.GetObject("ButtonNext.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ButtonNext.Size = CType(resources.GetObject("ButtonNext.Size"), System.Drawing.Size)
        Me.ButtonNext.TabIndex = CType(resources.GetObject("ButtonNext.TabIndex"), Integer)
        Me.ButtonNext.Text = resources.GetString("ButtonNext.Text")
        Me.ButtonNext.TextAlign = CType(resources.GetObject("ButtonNext.TextAlign"), System.Drawing.ContentAlignment)
        Me.ButtonNext.Visible = CType(resources.GetObject("ButtonNext.Visible"), Boolean)
        '
        'RegForm
        '
        Me.AcceptButton = Me.ButtonNext
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScale = False
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.ButtonEsc)
        Me.Controls.Add(Me.ButtonNext)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximizeBox = False
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimizeBox = False
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "RegForm"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
