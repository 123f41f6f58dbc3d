<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CropForm
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents PictureBoxIn As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelX1 As System.Windows.Forms.Label
    Friend WithEvents LabelX2 As System.Windows.Forms.Label
    Friend WithEvents LabelY1 As System.Windows.Forms.Label
    Friend WithEvents LabelY2 As System.Windows.Forms.Label
    Friend WithEvents SplitterR As System.Windows.Forms.Splitter
    Friend WithEvents PanelR As System.Windows.Forms.Panel
    Friend WithEvents SplitterL As System.Windows.Forms.Splitter
    Friend WithEvents PanelL As System.Windows.Forms.Panel
    Friend WithEvents SplitterB As System.Windows.Forms.Splitter
    Friend WithEvents PanelB As System.Windows.Forms.Panel
    Friend WithEvents SplitterT As System.Windows.Forms.Splitter
    Friend WithEvents PanelT As System.Windows.Forms.Panel
    Friend WithEvents LabelB1 As System.Windows.Forms.Label
    Friend WithEvents LabelB2 As System.Windows.Forms.Label
    Friend WithEvents LabelB3 As System.Windows.Forms.Label
    Friend WithEvents LabelR1 As System.Windows.Forms.Label
    Friend WithEvents LabelR3 As System.Windows.Forms.Label
    Friend WithEvents LabelR2 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ButtonOK As Button
    Friend WithEvents ButtonCancel As Button
    Friend WithEvents ComboBoxSize As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TimerMove As System.Windows.Forms.Timer

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(CropForm))
        Me.PictureBoxIn = New System.Windows.Forms.PictureBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.SplitterR = New System.Windows.Forms.Splitter
        Me.PanelR = New System.Windows.Forms.Panel
        Me.SplitterL = New System.Windows.Forms.Splitter
        Me.PanelL = New System.Windows.Forms.Panel
        Me.SplitterB = New System.Windows.Forms.Splitter
        Me.PanelB = New System.Windows.Forms.Panel
        Me.SplitterT = New System.Windows.Forms.Splitter
        Me.PanelT = New System.Windows.Forms.Panel
        Me.ButtonOK = New System.Windows.Forms.Button
        Me.ButtonCancel = New System.Windows.Forms.Button
        Me.LabelX1 = New System.Windows.Forms.Label
        Me.LabelX2 = New System.Windows.Forms.Label
        Me.LabelY1 = New System.Windows.Forms.Label
        Me.LabelY2 = New System.Windows.Forms.Label
        Me.LabelB1 = New System.Windows.Forms.Label
        Me.LabelB2 = New System.Windows.Forms.Label
        Me.LabelB3 = New System.Windows.Forms.Label
        Me.LabelR1 = New System.Windows.Forms.Label
        Me.LabelR3 = New System.Windows.Forms.Label
        Me.LabelR2 = New System.Windows.Forms.Label
        Me.Button3 = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ComboBoxSize = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.TimerMove = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBoxIn
        '
        Me.PictureBoxIn.AccessibleDescription = resources.GetString("PictureBoxIn.AccessibleDescription")
        Me.PictureBoxIn.AccessibleName = resources.GetString("PictureBoxIn.AccessibleName")
        Me.PictureBoxIn.Anchor = CType(resources.GetObject("PictureBoxIn.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PictureBoxIn.BackColor = System.Drawing.Color.Black
        Me.PictureBoxIn.BackgroundImage = CType(resources.GetObject("PictureBoxIn.BackgroundImage"), System.Drawing.Image)
        Me.PictureBoxIn.Dock = CType(resources.GetObject("PictureBoxIn.Dock"), System.Windows.Forms.DockStyle)
        Me.PictureBoxIn.Enabled = CType(resources.GetObject("PictureBoxIn.Enabled"), Boolean)
        Me.PictureBoxIn.Font = CType(resources.GetObject("PictureBoxIn.Font"), System.Drawing.Font)
        Me.PictureBoxIn.Image = CType(resources.GetObject("PictureBoxIn.Image"), System.Drawing.Image)
        Me.PictureBoxIn.ImeMode = CType(resources.GetObject("PictureBoxIn.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PictureBoxIn.Location = CType(resources.GetObject("PictureBoxIn.Location"), System.Drawing.Point)
        Me.PictureBoxIn.Name = "PictureBoxIn"
        Me.PictureBoxIn.RightToLeft = CType(resources.GetObject("PictureBoxIn.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PictureBoxIn.Size = CType(resources.GetObject("PictureBoxIn.Size"), System.Drawing.Size)
        Me.PictureBoxIn.SizeMode = CType(resources.GetObject("PictureBoxIn.SizeMode"), System.Windows.Forms.PictureBoxSizeMode)
        Me.PictureBoxIn.TabIndex = CType(resources.GetObject("PictureBoxIn.TabIndex"), Integer)
        Me.PictureBoxIn.TabStop = False
        Me.PictureBoxIn.Text = resources.GetString("PictureBoxIn.Text")
        Me.ToolTip1.SetToolTip(Me.PictureBoxIn, resources.GetString("PictureBoxIn.ToolTip"))
        Me.PictureBoxIn.Visible = CType(resources.GetObject("PictureBoxIn.Visible"), Boolean)
        '
        'GroupBox1
        '
        Me.GroupBox1.AccessibleDescription = resources.GetString("GroupBox1.AccessibleDescription")
        Me.GroupBox1.AccessibleName = resources.GetString("GroupBox1.AccessibleName")
        Me.GroupBox1.Anchor = CType(resources.GetObject("GroupBox1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.GroupBox1.BackgroundImage = CType(resources.GetObject("GroupBox1.BackgroundImage"), System.Drawing.Image)
        Me.GroupBox1.Controls.Add(Me.SplitterR)
        Me.GroupBox1.Controls.Add(Me.PanelR)
        Me.GroupBox1.Controls.Add(Me.SplitterL)
        Me.GroupBox1.Controls.Add(Me.PanelL)
        Me.GroupBox1.Controls.Add(Me.SplitterB)
        Me.GroupBox1.Controls.Add(Me.PanelB)
        Me.GroupBox1.Controls.Add(Me.SplitterT)
        Me.GroupBox1.Controls.Add(Me.PanelT)
        Me.GroupBox1.Controls.Add(Me.PictureBoxIn)
        Me.GroupBox1.Dock = CType(resources.GetObject("GroupBox1.Dock"), System.Windows.Forms.DockStyle)
        Me.GroupBox1.Enabled = CType(resources.GetObject("GroupBox1.Enabled"), Boolean)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox1.Font = CType(resources.GetObject("GroupBox1.Font"), System.Drawing.Font)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.ImeMode = CType(resources.GetObject("GroupBox1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GroupBox1.Location = CType(resources.GetObject("GroupBox1.Location"), System.Drawing.Point)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.RightToLeft = CType(resources.GetObject("GroupBox1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.GroupBox1.Size = CType(resources.GetObject("GroupBox1.Size"), System.Drawing.Size)
        Me.GroupBox1.TabIndex = CType(resources.GetObject("GroupBox1.TabIndex"), Integer)
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = resources.GetString("GroupBox1.Text")
        Me.ToolTip1.SetToolTip(Me.GroupBox1, resources.GetString("GroupBox1.ToolTip"))
        Me.GroupBox1.Visible = CType(resources.GetObject("GroupBox1.Visible"), Boolean)
        '
        'SplitterR
        '
        Me.SplitterR.AccessibleDescription = resources.GetString("SplitterR.AccessibleDescription")
        Me.SplitterR.AccessibleName = resources.GetString("SplitterR.AccessibleName")
        Me.SplitterR.Anchor = CType(resources.GetObject("SplitterR.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.SplitterR.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.SplitterR.BackgroundImage = CType(resources.GetObject("SplitterR.BackgroundImage"), System.Drawing.Image)
        Me.SplitterR.Cursor = System.Windows.Forms.Cursors.SizeWE
        Me.SplitterR.Dock = CType(resources.GetObject("SplitterR.Dock"), System.Windows.Forms.DockStyle)
        Me.SplitterR.Enabled = CType(resources.GetObject("SplitterR.Enabled"), Boolean)
        Me.SplitterR.Font = CType(resources.GetObject("SplitterR.Font"), System.Drawing.Font)
        Me.SplitterR.ImeMode = CType(resources.GetObject("SplitterR.ImeMode"), System.Windows.Forms.ImeMode)
        Me.SplitterR.Location = CType(resources.GetObject("SplitterR.Location"), System.Drawing.Point)
        Me.SplitterR.MinExtra = CType(resources.GetObject("SplitterR.MinExtra"), Integer)
        Me.SplitterR.MinSize = CType(resources.GetObject("SplitterR.MinSize"), Integer)
        Me.SplitterR.Name = "SplitterR"
        Me.SplitterR.RightToLeft = CType(resources.GetObject("SplitterR.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.SplitterR.Size = CType(resources.GetObject("SplitterR.Size"), System.Drawing.Size)
        Me.SplitterR.TabIndex = CType(resources.GetObject("SplitterR.TabIndex"), Integer)
        Me.SplitterR.TabStop = False
        Me.ToolTip1.SetToolTip(Me.SplitterR, resources.GetString("SplitterR.ToolTip"))
        Me.SplitterR.Visible = CType(resources.GetObject("SplitterR.Visible"), Boolean)
        '
        'PanelR
        '
        Me.PanelR.AccessibleDescription = resources.GetString("PanelR.AccessibleDescription")
        Me.PanelR.AccessibleName = resources.GetString("PanelR.AccessibleName")
        Me.PanelR.Anchor = CType(resources.GetObject("PanelR.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PanelR.AutoScroll = CType(resources.GetObject("PanelR.AutoScroll"), Boolean)
        Me.PanelR.AutoScrollMargin = CType(resources.GetObject("PanelR.AutoScrollMargin"), System.Drawing.Size)
        Me.PanelR.AutoScrollMinSize = CType(resources.GetObject("PanelR.AutoScrollMinSize"), System.Drawing.Size)
        Me.PanelR.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PanelR.BackgroundImage = CType(resources.GetObject("PanelR.BackgroundImage"), System.Drawing.Image)
        Me.PanelR.Dock = CType(resources.GetObject("PanelR.Dock"), System.Windows.Forms.DockStyle)
        Me.PanelR.Enabled = CType(resources.GetObject("PanelR.Enabled"), Boolean)
        Me.PanelR.Font = CType(resources.GetObject("PanelR.Font"), System.Drawing.Font)
        Me.PanelR.ImeMode = CType(resources.GetObject("PanelR.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PanelR.Location = CType(resources.GetObject("PanelR.Location"), System.Drawing.Point)
        Me.PanelR.Name = "PanelR"
        Me.PanelR.RightToLeft = CType(resources.GetObject("PanelR.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PanelR.Size = CType(resources.GetObject("PanelR.Size"), System.Drawing.Size)
        Me.PanelR.TabIndex = CType(resources.GetObject("PanelR.TabIndex"), Integer)
        Me.PanelR.Text = resources.GetString("PanelR.Text")
        Me.ToolTip1.SetToolTip(Me.PanelR, resources.GetString("PanelR.ToolTip"))
        Me.PanelR.Visible = CType(resources.GetObject("PanelR.Visible"), Boolean)
        '
        'SplitterL
        '
        Me.SplitterL.AccessibleDescription = resources.GetString("SplitterL.AccessibleDescription")
        Me.SplitterL.AccessibleName = resources.GetString("SplitterL.AccessibleName")
        Me.SplitterL.Anchor = CType(resources.GetObject("SplitterL.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.SplitterL.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.SplitterL.BackgroundImage = CType(resources.GetObject("SplitterL.BackgroundImage"), System.Drawing.Image)
        Me.SplitterL.Cursor = System.Windows.Forms.Cursors.SizeWE
        Me.SplitterL.Dock = CType(resources.GetObject("SplitterL.Dock"), System.Windows.Forms.DockStyle)
        Me.SplitterL.Enabled = CType(resources.GetObject("SplitterL.Enabled"), Boolean)
        Me.SplitterL.Font = CType(resources.GetObject("SplitterL.Font"), System.Drawing.Font)
        Me.SplitterL.ImeMode = CType(resources.GetObject("SplitterL.ImeMode"), System.Windows.Forms.ImeMode)
        Me.SplitterL.Location = CType(resources.GetObject("SplitterL.Location"), System.Drawing.Point)
        Me.SplitterL.MinExtra = CType(resources.GetObject("SplitterL.MinExtra"), Integer)
        Me.SplitterL.MinSize = CType(resources.GetObject("SplitterL.MinSize"), Integer)
        Me.SplitterL.Name = "SplitterL"
        Me.SplitterL.RightToLeft = CType(resources.GetObject("SplitterL.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.SplitterL.Size = CType(resources.GetObject("SplitterL.Size"), System.Drawing.Size)
        Me.SplitterL.TabIndex = CType(resources.GetObject("SplitterL.TabIndex"), Integer)
        Me.SplitterL.TabStop = False
        Me.ToolTip1.SetToolTip(Me.SplitterL, resources.GetString("SplitterL.ToolTip"))
        Me.SplitterL.Visible = CType(resources.GetObject("SplitterL.Visible"), Boolean)
        '
        'PanelL
        '
        Me.PanelL.AccessibleDescription = resources.GetString("PanelL.AccessibleDescription")
        Me.PanelL.AccessibleName = resources.GetString("PanelL.AccessibleName")
        Me.PanelL.Anchor = CType(resources.GetObject("PanelL.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PanelL.AutoScroll = CType(resources.GetObject("PanelL.AutoScroll"), Boolean)
        Me.PanelL.AutoScrollMargin = CType(resources.GetObject("PanelL.AutoScrollMargin"), System.Drawing.Size)
        Me.PanelL.AutoScrollMinSize = CType(resources.GetObject("PanelL.AutoScrollMinSize"), System.Drawing.Size)
        Me.PanelL.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PanelL.BackgroundImage = CType(resources.GetObject("PanelL.BackgroundImage"), System.Drawing.Image)
        Me.PanelL.Dock = CType(resources.GetObject("PanelL.Dock"), System.Windows.Forms.DockStyle)
        Me.PanelL.Enabled = CType(resources.GetObject("PanelL.Enabled"), Boolean)
        Me.PanelL.Font = CType(resources.GetObject("PanelL.Font"), System.Drawing.Font)
        Me.PanelL.ImeMode = CType(resources.GetObject("PanelL.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PanelL.Location = CType(resources.GetObject("PanelL.Location"), System.Drawing.Point)
        Me.PanelL.Name = "PanelL"
        Me.PanelL.RightToLeft = CType(resources.GetObject("PanelL.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PanelL.Size = CType(resources.GetObject("PanelL.Size"), System.Drawing.Size)
        Me.PanelL.TabIndex = CType(resources.GetObject("PanelL.TabIndex"), Integer)
        Me.PanelL.Text = resources.GetString("PanelL.Text")
        Me.ToolTip1.SetToolTip(Me.PanelL, resources.GetString("PanelL.ToolTip"))
        Me.PanelL.Visible = CType(resources.GetObject("PanelL.Visible"), Boolean)
        '
        'SplitterB
        '
        Me.SplitterB.AccessibleDescription = resources.GetString("SplitterB.AccessibleDescription")
        Me.SplitterB.AccessibleName = resources.GetString("SplitterB.AccessibleName")
        Me.SplitterB.Anchor = CType(resources.GetObject("SplitterB.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.SplitterB.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.SplitterB.BackgroundImage = CType(resources.GetObject("SplitterB.BackgroundImage"), System.Drawing.Image)
        Me.SplitterB.Cursor = System.Windows.Forms.Cursors.SizeNS
        Me.SplitterB.Dock = CType(resources.GetObject("SplitterB.Dock"), System.Windows.Forms.DockStyle)
        Me.SplitterB.Enabled = CType(resources.GetObject("SplitterB.Enabled"), Boolean)
        Me.SplitterB.Font = CType(resources.GetObject("SplitterB.Font"), System.Drawing.Font)
        Me.SplitterB.ImeMode = CType(resources.GetObject("SplitterB.ImeMode"), System.Windows.Forms.ImeMode)
        Me.SplitterB.Location = CType(resources.GetObject("SplitterB.Location"), System.Drawing.Point)
        Me.SplitterB.MinExtra = CType(resources.GetObject("SplitterB.MinExtra"), Integer)
        Me.SplitterB.MinSize = CType(resources.GetObject("SplitterB.MinSize"), Integer)
        Me.SplitterB.Name = "SplitterB"
        Me.SplitterB.RightToLeft = CType(resources.GetObject("SplitterB.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.SplitterB.Size = CType(resources.GetObject("SplitterB.Size"), System.Drawing.Size)
        Me.SplitterB.TabIndex = CType(resources.GetObject("SplitterB.TabIndex"), Integer)
        Me.SplitterB.TabStop = False
        Me.ToolTip1.SetToolTip(Me.SplitterB, resources.GetString("SplitterB.ToolTip"))
        Me.SplitterB.Visible = CType(resources.GetObject("SplitterB.Visible"), Boolean)
        '
        'PanelB
        '
        Me.PanelB.AccessibleDescription = resources.GetString("PanelB.AccessibleDescription")
        Me.PanelB.AccessibleName = resources.GetString("PanelB.AccessibleName")
        Me.PanelB.Anchor = CType(resources.GetObject("PanelB.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PanelB.AutoScroll = CType(resources.GetObject("PanelB.AutoScroll"), Boolean)
        Me.PanelB.AutoScrollMargin = CType(resources.GetObject("PanelB.AutoScrollMargin"), System.Drawing.Size)
        Me.PanelB.AutoScrollMinSize = CType(resources.GetObject("PanelB.AutoScrollMinSize"), System.Drawing.Size)
        Me.PanelB.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PanelB.BackgroundImage = CType(resources.GetObject("PanelB.BackgroundImage"), System.Drawing.Image)
        Me.PanelB.Dock = CType(resources.GetObject("PanelB.Dock"), System.Windows.Forms.DockStyle)
        Me.PanelB.Enabled = CType(resources.GetObject("PanelB.Enabled"), Boolean)
        Me.PanelB.Font = CType(resources.GetObject("PanelB.Font"), System.Drawing.Font)
        Me.PanelB.ImeMode = CType(resources.GetObject("PanelB.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PanelB.Location = CType(resources.GetObject("PanelB.Location"), System.Drawing.Point)
        Me.PanelB.Name = "PanelB"
        Me.PanelB.RightToLeft = CType(resources.GetObject("PanelB.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PanelB.Size = CType(resources.GetObject("PanelB.Size"), System.Drawing.Size)
        Me.PanelB.TabIndex = CType(resources.GetObject("PanelB.TabIndex"), Integer)
        Me.PanelB.Text = resources.GetString("PanelB.Text")
        Me.ToolTip1.SetToolTip(Me.PanelB, resources.GetString("PanelB.ToolTip"))
        Me.PanelB.Visible = CType(resources.GetObject("PanelB.Visible"), Boolean)
        '
        'SplitterT
        '
        Me.SplitterT.AccessibleDescription = resources.GetString("SplitterT.AccessibleDescription")
        Me.SplitterT.AccessibleName = resources.GetString("SplitterT.AccessibleName")
        Me.SplitterT.Anchor = CType(resources.GetObject("SplitterT.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.SplitterT.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.SplitterT.BackgroundImage = CType(resources.GetObject("SplitterT.BackgroundImage"), System.Drawing.Image)
        Me.SplitterT.Cursor = System.Windows.Forms.Cursors.SizeNS
        Me.SplitterT.Dock = CType(resources.GetObject("SplitterT.Dock"), System.Windows.Forms.DockStyle)
        Me.SplitterT.Enabled = CType(resources.GetObject("SplitterT.Enabled"), Boolean)
        Me.SplitterT.Font = CType(resources.GetObject("SplitterT.Font"), System.Drawing.Font)
        Me.SplitterT.ImeMode = CType(resources.GetObject("SplitterT.ImeMode"), System.Windows.Forms.ImeMode)
        Me.SplitterT.Location = CType(resources.GetObject("SplitterT.Location"), System.Drawing.Point)
        Me.SplitterT.MinExtra = CType(resources.GetObject("SplitterT.MinExtra"), Integer)
        Me.SplitterT.MinSize = CType(resources.GetObject("SplitterT.MinSize"), Integer)
        Me.SplitterT.Name = "SplitterT"
        Me.SplitterT.RightToLeft = CType(resources.GetObject("SplitterT.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.SplitterT.Size = CType(resources.GetObject("SplitterT.Size"), System.Drawing.Size)
        Me.SplitterT.TabIndex = CType(resources.GetObject("SplitterT.TabIndex"), Integer)
        Me.SplitterT.TabStop = False
        Me.ToolTip1.SetToolTip(Me.SplitterT, resources.GetString("SplitterT.ToolTip"))
        Me.SplitterT.Visible = CType(resources.GetObject("SplitterT.Visible"), Boolean)
        '
        'PanelT
        '
        Me.PanelT.AccessibleDescription = resources.GetString("PanelT.AccessibleDescription")
        Me.PanelT.AccessibleName = resources.GetString("PanelT.AccessibleName")
        Me.PanelT.Anchor = CType(resources.GetObject("PanelT.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.PanelT.AutoScroll = CType(resources.GetObject("PanelT.AutoScroll"), Boolean)
        Me.PanelT.AutoScrollMargin = CType(resources.GetObject("PanelT.AutoScrollMargin"), System.Drawing.Size)
        Me.PanelT.AutoScrollMinSize = CType(resources.GetObject("PanelT.AutoScrollMinSize"), System.Drawing.Size)
        Me.PanelT.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PanelT.BackgroundImage = CType(resources.GetObject("PanelT.BackgroundImage"), System.Drawing.Image)
        Me.PanelT.Dock = CType(resources.GetObject("PanelT.Dock"), System.Windows.Forms.DockStyle)
        Me.PanelT.Enabled = CType(resources.GetObject("PanelT.Enabled"), Boolean)
        Me.PanelT.Font = CType(resources.GetObject("PanelT.Font"), System.Drawing.Font)
        Me.PanelT.ImeMode = CType(resources.GetObject("PanelT.ImeMode"), System.Windows.Forms.ImeMode)
        Me.PanelT.Location = CType(resources.GetObject("PanelT.Location"), System.Drawing.Point)
        Me.PanelT.Name = "PanelT"
        Me.PanelT.RightToLeft = CType(resources.GetObject("PanelT.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.PanelT.Size = CType(resources.GetObject("PanelT.Size"), System.Drawing.Size)
        Me.PanelT.TabIndex = CType(resources.GetObject("PanelT.TabIndex"), Integer)
        Me.PanelT.Text = resources.GetString("PanelT.Text")
        Me.ToolTip1.SetToolTip(Me.PanelT, resources.GetString("PanelT.ToolTip"))
        Me.PanelT.Visible = CType(resources.GetObject("PanelT.Visible"), Boolean)
        '
        'ButtonOK
        '
        Me.ButtonOK.AccessibleDescription = resources.GetString("ButtonOK.AccessibleDescription")
        Me.ButtonOK.AccessibleName = resources.GetString("ButtonOK.AccessibleName")
        Me.ButtonOK.Anchor = CType(resources.GetObject("ButtonOK.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ButtonOK.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.ButtonOK.BackgroundImage = CType(resources.GetObject("ButtonOK.BackgroundImage"), System.Drawing.Image)
        Me.ButtonOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.ButtonOK.Dock = CType(resources.GetObject("ButtonOK.Dock"), System.Windows.Forms.DockStyle)
        Me.ButtonOK.Enabled = CType(resources.GetObject("ButtonOK.Enabled"), Boolean)
        Me.ButtonOK.FlatStyle = CType(resources.GetObject("ButtonOK.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.ButtonOK.Font = CType(resources.GetObject("ButtonOK.Font"), System.Drawing.Font)
        Me.ButtonOK.ForeColor = System.Drawing.Color.White
        Me.ButtonOK.Image = CType(resources.GetObject("ButtonOK.Image"), System.Drawing.Image)
        Me.ButtonOK.ImageAlign = CType(resources.GetObject("ButtonOK.ImageAlign"), System.Drawing.ContentAlignment)
        Me.ButtonOK.ImageIndex = CType(resources.GetObject("ButtonOK.ImageIndex"), Integer)
        Me.ButtonOK.ImeMode = CType(resources.GetObject("ButtonOK.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ButtonOK.Location = CType(resources.GetObject("ButtonOK.Location"), System.Drawing.Point)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.RightToLeft = CType(resources.GetObject("ButtonOK.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ButtonOK.Size = CType(resources.GetObject("ButtonOK.Size"), System.Drawing.Size)
        Me.ButtonOK.TabIndex = CType(resources.GetObject("ButtonOK.TabIndex"), Integer)
        Me.ButtonOK.Text = resources.GetString("ButtonOK.Text")
        Me.ButtonOK.TextAlign = CType(resources.GetObject("ButtonOK.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.ButtonOK, resources.GetString("ButtonOK.ToolTip"))
        Me.ButtonOK.Visible = CType(resources.GetObject("ButtonOK.Visible"), Boolean)
        '
        'ButtonCancel
        '
        Me.ButtonCancel.AccessibleDescription = resources.GetString("ButtonCancel.AccessibleDescription")
        Me.ButtonCancel.AccessibleName = resources.GetString("ButtonCancel.AccessibleName")
        Me.ButtonCancel.Anchor = CType(resources.GetObject("ButtonCancel.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ButtonCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.ButtonCancel.BackgroundImage = CType(resources.GetObject("ButtonCancel.BackgroundImage"), System.Drawing.Image)
        Me.ButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonCancel.Dock = CType(resources.GetObject("ButtonCancel.Dock"), System.Windows.Forms.DockStyle)
        Me.ButtonCancel.Enabled = CType(resources.GetObject("ButtonCancel.Enabled"), Boolean)
        Me.ButtonCancel.FlatStyle = CType(resources.GetObject("ButtonCancel.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.ButtonCancel.Font = CType(resources.GetObject("ButtonCancel.Font"), System.Drawing.Font)
        Me.ButtonCancel.ForeColor = System.Drawing.Color.White
        Me.ButtonCancel.Image = CType(resources.GetObject("ButtonCancel.Image"), System.Drawing.Image)
        Me.ButtonCancel.ImageAlign = CType(resources.GetObject("ButtonCancel.ImageAlign"), System.Drawing.ContentAlignment)
        Me.ButtonCancel.ImageIndex = CType(resources.GetObject("ButtonCancel.ImageIndex"), Integer)
        Me.ButtonCancel.ImeMode = CType(resources.GetObject("ButtonCancel.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ButtonCancel.Location = CType(resources.GetObject("ButtonCancel.Location"), System.Drawing.Point)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.RightToLeft = CType(resources.GetObject("ButtonCancel.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ButtonCancel.Size = CType(resources.GetObject("ButtonCancel.Size"), System.Drawing.Size)
        Me.ButtonCancel.TabIndex = CType(resources.GetObject("ButtonCancel.TabIndex"), Integer)
        Me.ButtonCancel.Text = resources.GetString("ButtonCancel.Text")
        Me.ButtonCancel.TextAlign = CType(resources.GetObject("ButtonCancel.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.ButtonCancel, resources.GetString("ButtonCancel.ToolTip"))
        Me.ButtonCancel.Visible = CType(resources.GetObject("ButtonCancel.Visible"), Boolean)
        '
        'LabelX1
        '
        Me.LabelX1.AccessibleDescription = resources.GetString("LabelX1.AccessibleDescription")
        Me.LabelX1.AccessibleName = resources.GetString("LabelX1.AccessibleName")
        Me.LabelX1.Anchor = CType(resources.GetObject("LabelX1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.LabelX1.AutoSize = CType(resources.GetObject("LabelX1.AutoSize"), Boolean)
        Me.LabelX1.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.LabelX1.Dock = CType(resources.GetObject("LabelX1.Dock"), System.Windows.Forms.DockStyle)
        Me.LabelX1.Enabled = CType(resources.GetObject("LabelX1.Enabled"), Boolean)
        Me.LabelX1.Font = CType(resources.GetObject("LabelX1.Font"), System.Drawing.Font)
        Me.LabelX1.ForeColor = System.Drawing.Color.White
        Me.LabelX1.Image = CType(resources.GetObject("LabelX1.Image"), System.Drawing.Image)
        Me.LabelX1.ImageAlign = CType(resources.GetObject("LabelX1.ImageAlign"), System.Drawing.ContentAlignment)
        Me.LabelX1.ImageIndex = CType(resources.GetObject("LabelX1.ImageIndex"), Integer)
        Me.LabelX1.ImeMode = CType(resources.GetObject("LabelX1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.LabelX1.Location = CType(resources.GetObject("LabelX1.Location"), System.Drawing.Point)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.RightToLeft = CType(resources.GetObject("LabelX1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.LabelX1.Size = CType(resources.GetObject("LabelX1.Size"), System.Drawing.Size)
        Me.LabelX1.TabIndex = CType(resources.GetObject("LabelX1.TabIndex"), Integer)
        Me.LabelX1.Text = resources.GetString("LabelX1.Text")
        Me.LabelX1.TextAlign = CType(resources.GetObject("LabelX1.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.LabelX1, resources.GetString("LabelX1.ToolTip"))
        Me.LabelX1.Visible = CType(resources.GetObject("LabelX1.Visible"), Boolean)
        '
        'LabelX2
        '
        Me.LabelX2.AccessibleDescription = resources.GetString("LabelX2.AccessibleDescription")
        Me.LabelX2.AccessibleName = resources.GetString("LabelX2.AccessibleName")
        Me.LabelX2.Anchor = CType(resources.GetObject("LabelX2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.LabelX2.AutoSize = CType(resources.GetObject("LabelX2.AutoSize"), Boolean)
        Me.LabelX2.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.LabelX2.Dock = CType(resources.GetObject("LabelX2.Dock"), System.Windows.Forms.DockStyle)
        Me.LabelX2.Enabled = CType(resources.GetObject("LabelX2.Enabled"), Boolean)
        Me.LabelX2.Font = CType(resources.GetObject("LabelX2.Font"), System.Drawing.Font)
        Me.LabelX2.ForeColor = System.Drawing.Color.White
        Me.LabelX2.Image = CType(resources.GetObject("LabelX2.Image"), System.Drawing.Image)
        Me.LabelX2.ImageAlign = CType(resources.GetObject("LabelX2.ImageAlign"), System.Drawing.ContentAlignment)
        Me.LabelX2.ImageIndex = CType(resources.GetObject("LabelX2.ImageIndex"), Integer)
        Me.LabelX2.ImeMode = CType(resources.GetObject("LabelX2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.LabelX2.Location = CType(resources.GetObject("LabelX2.Location"), System.Drawing.Point)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.RightToLeft = CType(resources.GetObject("LabelX2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.LabelX2.Size = CType(resources.GetObject("LabelX2.Size"), System.Drawing.Size)
        Me.LabelX2.TabIndex = CType(resources.GetObject("LabelX2.TabIndex"), Integer)
        Me.LabelX2.Text = resources.GetString("LabelX2.Text")
        Me.LabelX2.TextAlign = CType(resources.GetObject("LabelX2.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.LabelX2, resources.GetString("LabelX2.ToolTip"))
        Me.LabelX2.Visible = CType(resources.GetObject("LabelX2.Visible"), Boolean)
        '
        'LabelY1
        '
        Me.LabelY1.AccessibleDescription = resources.GetString("LabelY1.AccessibleDescription")
        Me.LabelY1.AccessibleName = resources.GetString("LabelY1.AccessibleName")
        Me.LabelY1.Anchor = CType(resources.GetObject("LabelY1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.LabelY1.AutoSize = CType(resources.GetObject("LabelY1.AutoSize"), Boolean)
        Me.LabelY1.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.LabelY1.Dock = CType(resources.GetObject("LabelY1.Dock"), System.Windows.Forms.DockStyle)
        Me.LabelY1.Enabled = CType(resources.GetObject("LabelY1.Enabled"), Boolean)
        Me.LabelY1.Font = CType(resources.GetObject("LabelY1.Font"), System.Drawing.Font)
        Me.LabelY1.ForeColor = System.Drawing.Color.White
        Me.LabelY1.Image = CType(resources.GetObject("LabelY1.Image"), System.Drawing.Image)
        Me.LabelY1.ImageAlign = CType(resources.GetObject("LabelY1.ImageAlign"), System.Drawing.ContentAlignment)
        Me.LabelY1.ImageIndex = CType(resources.GetObject("LabelY1.ImageIndex"), Integer)
        Me.LabelY1.ImeMode = CType(resources.GetObject("LabelY1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.LabelY1.Location = CType(resources.GetObject("LabelY1.Location"), System.Drawing.Point)
        Me.LabelY1.Name = "LabelY1"
        Me.LabelY1.RightToLeft = CType(resources.GetObject("LabelY1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.LabelY1.Size = CType(resources.GetObject("LabelY1.Size"), System.Drawing.Size)
        Me.LabelY1.TabIndex = CType(resources.GetObject("LabelY1.TabIndex"), Integer)
        Me.LabelY1.Text = resources.GetString("LabelY1.Text")
        Me.LabelY1.TextAlign = CType(resources.GetObject("LabelY1.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.LabelY1, resources.GetString("LabelY1.ToolTip"))
        Me.LabelY1.Visible = CType(resources.GetObject("LabelY1.Visible"), Boolean)
        '
        'LabelY2
        '
        Me.LabelY2.AccessibleDescription = resources.GetString("LabelY2.AccessibleDescription")
        Me.LabelY2.AccessibleName = resources.GetString("LabelY2.AccessibleName")
        Me.LabelY2.Anchor = CType(resources.GetObject("LabelY2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.LabelY2.AutoSize = CType(resources.GetObject("LabelY2.AutoSize"), Boolean)
        Me.LabelY2.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.LabelY2.Dock = CType(resources.GetObject("LabelY2.Dock"), System.Windows.Forms.DockStyle)
        Me.LabelY2.Enabled = CType(resources.GetObject("LabelY2.Enabled"), Boolean)
        Me.LabelY2.Font = CType(resources.GetObject("LabelY2.Font"), System.Drawing.Font)
        Me.LabelY2.ForeColor = System.Drawing.Color.White
        Me.LabelY2.Image = CType(resources.GetObject("LabelY2.Image"), System.Drawing.Image)
        Me.LabelY2.ImageAlign = CType(resources.GetObject("LabelY2.ImageAlign"), System.Drawing.ContentAlignment)
        Me.LabelY2.ImageIndex = CType(resources.GetObject("LabelY2.ImageIndex"), Integer)
        Me.LabelY2.ImeMode = CType(resources.GetObject("LabelY2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.LabelY2.Location = CType(resources.GetObject("LabelY2.Location"), System.Drawing.Point)
        Me.LabelY2.Name = "LabelY2"
        Me.LabelY2.RightToLeft = CType(resources.GetObject("LabelY2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.LabelY2.Size = CType(resources.GetObject("LabelY2.Size"), System.Drawing.Size)
        Me.LabelY2.TabIndex = CType(resources.GetObject("LabelY2.TabIndex"), Integer)
        Me.LabelY2.Text = resources.GetString("LabelY2.Text")
        Me.LabelY2.TextAlign = CType(resources.GetObject("LabelY2.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.LabelY2, resources.GetString("LabelY2.ToolTip"))
        Me.LabelY2.Visible = CType(resources.GetObject("LabelY2.Visible"), Boolean)
        '
        'LabelB1
        '
        Me.LabelB1.AccessibleDescription = resources.GetString("LabelB1.AccessibleDescription")
        Me.LabelB1.AccessibleName = resources.GetString("LabelB1.AccessibleName")
        Me.LabelB1.Anchor = CType(resources.GetObject("LabelB1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.LabelB1.AutoSize = CType(resources.GetObject("LabelB1.AutoSize"), Boolean)
        Me.LabelB1.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(113, Byte), Integer))
        Me.LabelB1.Cursor = System.Windows.Forms.Cursors.PanWest
        Me.LabelB1.Dock = CType(resources.GetObject("LabelB1.Dock"), System.Windows.Forms.DockStyle)
        Me.LabelB1.Enabled = CType(resources.GetObject("LabelB1.Enabled"), Boolean)
        Me.LabelB1.Font = CType(resources.GetObject("LabelB1.Font"), System.Drawing.Font)
        Me.LabelB1.ForeColor = System.Drawing.Color.White
        Me.LabelB1.Image = CType(resources.GetObject("LabelB1.Image"), System.Drawing.Image)
        Me.LabelB1.ImageAlign = CType(resources.GetObject("LabelB1.ImageAlign"), System.Drawing.ContentAlignment)
        Me.LabelB1.ImageIndex = CType(resources.GetObject("LabelB1.ImageIndex"), Integer)
        Me.LabelB1.ImeMode = CType(resources.GetObject("LabelB1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.LabelB1.Location = CType(resources.GetObject("LabelB1.Location"), System.Drawing.Point)
        Me.LabelB1.Name = "LabelB1"
        Me.LabelB1.RightToLeft = CType(resources.GetObject("LabelB1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.LabelB1.Size = CType(resources.GetObject("LabelB1.Size"), System.Drawing.Size)
        Me.LabelB1.TabIndex = CType(resources.GetObject("LabelB1.TabIndex"), Integer)
        Me.LabelB1.Text = resources.GetString("LabelB1.Text")
        Me.LabelB1.TextAlign = CType(resources.GetObject("LabelB1.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.LabelB1, resources.GetString("LabelB1.ToolTip"))
        Me.LabelB1.Visible = CType(resources.GetObject("LabelB1.Visible"), Boolean)
        '
        'LabelB2
        '
        Me.LabelB2.AccessibleDescription = resources.GetString("LabelB2.AccessibleDescription")
        Me.LabelB2.AccessibleName = resources.GetString("LabelB2.AccessibleName")
        Me.LabelB2.Anchor = CType(resources.GetObject("LabelB2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.LabelB2.AutoSize = CType(resources.GetObject("LabelB2.AutoSize"), Boolean)
        Me.LabelB2.BackColor = System.Drawing.Color.FromArgb(CType(CType(117, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.LabelB2.Dock = CType(resources.GetObject("LabelB2.Dock"), System.Windows.Forms.DockStyle)
        Me.LabelB2.Enabled = CType(resources.GetObject("LabelB2.Enabled"), Boolean)
        Me.LabelB2.Font = CType(resources.GetObject("LabelB2.Font"), System.Drawing.Font)
        Me.LabelB2.ForeColor = System.Drawing.Color.White
        Me.LabelB2.Image = CType(resources.GetObject("LabelB2.Image"), System.Drawing.Image)
        Me.LabelB2.ImageAlign = CType(resources.GetObject("LabelB2.ImageAlign"), System.Drawing.ContentAlignment)
        Me.LabelB2.ImageIndex = CType(resources.GetObject("LabelB2.ImageIndex"), Integer)
        Me.LabelB2.ImeMode = CType(resources.GetObject("LabelB2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.LabelB2.Location = CType(resources.GetObject("LabelB2.Location"), System.Drawing.Point)
        Me.LabelB2.Name = "LabelB2"
        Me.LabelB2.RightToLeft = CType(resources.GetObject("LabelB2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.LabelB2.Size = CType(resources.GetObject("LabelB2.Size"), System.Drawing.Size)
        Me.LabelB2.TabIndex = CType(resources.GetObject("LabelB2.TabIndex"), Integer)
        Me.LabelB2.Text = resources.GetString("LabelB2.Text")
        Me.LabelB2.TextAlign = CType(resources.GetObject("LabelB2.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.LabelB2, resources.GetString("LabelB2.ToolTip"))
        Me.LabelB2.Visible = CType(resources.GetObject("LabelB2.Visible"), Boolean)
        '
        'LabelB3
        '
        Me.LabelB3.AccessibleDescription = resources.GetString("LabelB3.AccessibleDescription")
        Me.LabelB3.AccessibleName = resources.GetString("LabelB3.AccessibleName")
        Me.LabelB3.Anchor = CType(resources.GetObject("LabelB3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.LabelB3.AutoSize = CType(resources.GetObject("LabelB3.AutoSize"), Boolean)
        Me.LabelB3.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(113, Byte), Integer))
        Me.LabelB3.Cursor = System.Windows.Forms.Cursors.PanEast
        Me.LabelB3.Dock = CType(resources.GetObject("LabelB3.Dock"), System.Windows.Forms.DockStyle)
        Me.LabelB3.Enabled = CType(resources.GetObject("LabelB3.Enabled"), Boolean)
        Me.LabelB3.Font = CType(resources.GetObject("LabelB3.Font"), System.Drawing.Font)
        Me.LabelB3.ForeColor = System.Drawing.Color.White
        Me.LabelB3.Image = CType(resources.GetObject("LabelB3.Image"), System.Drawing.Image)
        Me.LabelB3.ImageAlign = CType(resources.GetObject("LabelB3.ImageAlign"), System.Drawing.ContentAlignment)
        Me.LabelB3.ImageIndex = CType(resources.GetObject("LabelB3.ImageIndex"), Integer)
        Me.LabelB3.ImeMode = CType(resources.GetObject("LabelB3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.LabelB3.Location = CType(resources.GetObject("LabelB3.Location"), System.Drawing.Point)
        Me.LabelB3.Name = "LabelB3"
        Me.LabelB3.RightToLeft = CType(resources.GetObject("LabelB3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.LabelB3.Size = CType(resources.GetObject("LabelB3.Size"), System.Drawing.Size)
        Me.LabelB3.TabIndex = CType(resources.GetObject("LabelB3.TabIndex"), Integer)
        Me.LabelB3.Text = resources.GetString("LabelB3.Text")
        Me.LabelB3.TextAlign = CType(resources.GetObject("LabelB3.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.LabelB3, resources.GetString("LabelB3.ToolTip"))
        Me.LabelB3.Visible = CType(resources.GetObject("LabelB3.Visible"), Boolean)
        '
        'LabelR1
        '
        Me.LabelR1.AccessibleDescription = resources.GetString("LabelR1.AccessibleDescription")
        Me.LabelR1.AccessibleName = resources.GetString("LabelR1.AccessibleName")
        Me.LabelR1.Anchor = CType(resources.GetObject("LabelR1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.LabelR1.AutoSize = CType(resources.GetObject("LabelR1.AutoSize"), Boolean)
        Me.LabelR1.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(113, Byte), Integer))
        Me.LabelR1.Cursor = System.Windows.Forms.Cursors.PanNorth
        Me.LabelR1.Dock = CType(resources.GetObject("LabelR1.Dock"), System.Windows.Forms.DockStyle)
        Me.LabelR1.Enabled = CType(resources.GetObject("LabelR1.Enabled"), Boolean)
        Me.LabelR1.Font = CType(resources.GetObject("LabelR1.Font"), System.Drawing.Font)
        Me.LabelR1.ForeColor = System.Drawing.Color.White
        Me.LabelR1.Image = CType(resources.GetObject("LabelR1.Image"), System.Drawing.Image)
        Me.LabelR1.ImageAlign = CType(resources.GetObject("LabelR1.ImageAlign"), System.Drawing.ContentAlignment)
        Me.LabelR1.ImageIndex = CType(resources.GetObject("LabelR1.ImageIndex"), Integer)
        Me.LabelR1.ImeMode = CType(resources.GetObject("LabelR1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.LabelR1.Location = CType(resources.GetObject("LabelR1.Location"), System.Drawing.Point)
        Me.LabelR1.Name = "LabelR1"
        Me.LabelR1.RightToLeft = CType(resources.GetObject("LabelR1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.LabelR1.Size = CType(resources.GetObject("LabelR1.Size"), System.Drawing.Size)
        Me.LabelR1.TabIndex = CType(resources.GetObject("LabelR1.TabIndex"), Integer)
        Me.LabelR1.Text = resources.GetString("LabelR1.Text")
        Me.LabelR1.TextAlign = CType(resources.GetObject("LabelR1.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.LabelR1, resources.GetString("LabelR1.ToolTip"))
        Me.LabelR1.Visible = CType(resources.GetObject("LabelR1.Visible"), Boolean)
        '
        'LabelR3
        '
        Me.LabelR3.AccessibleDescription = resources.GetString("LabelR3.AccessibleDescription")
        Me.LabelR3.AccessibleName = resources.GetString("LabelR3.AccessibleName")
        Me.LabelR3.Anchor = CType(resources.GetObject("LabelR3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.LabelR3.AutoSize = CType(resources.GetObject("LabelR3.AutoSize"), Boolean)
        Me.LabelR3.BackColor = System.Drawing.Color.FromArgb(CType(CType(74, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(113, Byte), Integer))
        Me.LabelR3.Cursor = System.Windows.Forms.Cursors.PanSouth
        Me.LabelR3.Dock = CType(resources.GetObject("LabelR3.Dock"), System.Windows.Forms.DockStyle)
        Me.LabelR3.Enabled = CType(resources.GetObject("LabelR3.Enabled"), Boolean)
        Me.LabelR3.Font = CType(resources.GetObject("LabelR3.Font"), System.Drawing.Font)
        Me.LabelR3.ForeColor = System.Drawing.Color.White
        Me.LabelR3.Image = CType(resources.GetObject("LabelR3.Image"), System.Drawing.Image)
        Me.LabelR3.ImageAlign = CType(resources.GetObject("LabelR3.ImageAlign"), System.Drawing.ContentAlignment)
        Me.LabelR3.ImageIndex = CType(resources.GetObject("LabelR3.ImageIndex"), Integer)
        Me.LabelR3.ImeMode = CType(resources.GetObject("LabelR3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.LabelR3.Location = CType(resources.GetObject("LabelR3.Location"), System.Drawing.Point)
        Me.LabelR3.Name = "LabelR3"
        Me.LabelR3.RightToLeft = CType(resources.GetObject("LabelR3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.LabelR3.Size = CType(resources.GetObject("LabelR3.Size"), System.Drawing.Size)
        Me.LabelR3.TabIndex = CType(resources.GetObject("LabelR3.TabIndex"), Integer)
        Me.LabelR3.Text = resources.GetString("LabelR3.Text")
        Me.LabelR3.TextAlign = CType(resources.GetObject("LabelR3.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.LabelR3, resources.GetString("LabelR3.ToolTip"))
        Me.LabelR3.Visible = CType(resources.GetObject("LabelR3.Visible"), Boolean)
        '
        'LabelR2
        '
        Me.LabelR2.AccessibleDescription = resources.GetString("LabelR2.AccessibleDescription")
        Me.LabelR2.AccessibleName = resources.GetString("LabelR2.AccessibleName")
        Me.LabelR2.Anchor = CType(resources.GetObject("LabelR2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.LabelR2.AutoSize = CType(resources.GetObject("LabelR2.AutoSize"), Boolean)
        Me.LabelR2.BackColor = System.Drawing.Color.FromArgb(CType(CType(117, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(164, Byte), Integer))
        Me.LabelR2.Dock = CType(resources.GetObject("LabelR2.Dock"), System.Windows.Forms.DockStyle)
        Me.LabelR2.Enabled = CType(resources.GetObject("LabelR2.Enabled"), Boolean)
        Me.LabelR2.Font = CType(resources.GetObject("LabelR2.Font"), System.Drawing.Font)
        Me.LabelR2.ForeColor = System.Drawing.Color.White
        Me.LabelR2.Image = CType(resources.GetObject("LabelR2.Image"), System.Drawing.Image)
        Me.LabelR2.ImageAlign = CType(resources.GetObject("LabelR2.ImageAlign"), System.Drawing.ContentAlignment)
        Me.LabelR2.ImageIndex = CType(resources.GetObject("LabelR2.ImageIndex"), Integer)
        Me.LabelR2.ImeMode = CType(resources.GetObject("LabelR2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.LabelR2.Location = CType(resources.GetObject("LabelR2.Location"), System.Drawing.Point)
        Me.LabelR2.Name = "LabelR2"
        Me.LabelR2.RightToLeft = CType(resources.GetObject("LabelR2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.LabelR2.Size = CType(resources.GetObject("LabelR2.Size"), System.Drawing.Size)
        Me.LabelR2.TabIndex = CType(resources.GetObject("LabelR2.TabIndex"), Integer)
        Me.LabelR2.Text = resources.GetString("LabelR2.Text")
        Me.LabelR2.TextAlign = CType(resources.GetObject("LabelR2.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.LabelR2, resources.GetString("LabelR2.ToolTip"))
        Me.LabelR2.Visible = CType(resources.GetObject("LabelR2.Visible"), Boolean)
        '
        'Button3
        '
        Me.Button3.AccessibleDescription = resources.GetString("Button3.AccessibleDescription")
        Me.Button3.AccessibleName = resources.GetString("Button3.AccessibleName")
        Me.Button3.Anchor = CType(resources.GetObject("Button3.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Button3.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.Button3.BackgroundImage = CType(resources.GetObject("Button3.BackgroundImage"), System.Drawing.Image)
        Me.Button3.Dock = CType(resources.GetObject("Button3.Dock"), System.Windows.Forms.DockStyle)
        Me.Button3.Enabled = CType(resources.GetObject("Button3.Enabled"), Boolean)
        Me.Button3.FlatStyle = CType(resources.GetObject("Button3.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.Button3.Font = CType(resources.GetObject("Button3.Font"), System.Drawing.Font)
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.ImageAlign = CType(resources.GetObject("Button3.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Button3.ImageIndex = CType(resources.GetObject("Button3.ImageIndex"), Integer)
        Me.Button3.ImeMode = CType(resources.GetObject("Button3.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Button3.Location = CType(resources.GetObject("Button3.Location"), System.Drawing.Point)
        Me.Button3.Name = "Button3"
        Me.Button3.RightToLeft = CType(resources.GetObject("Button3.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Button3.Size = CType(resources.GetObject("Button3.Size"), System.Drawing.Size)
        Me.Button3.TabIndex = CType(resources.GetObject("Button3.TabIndex"), Integer)
        Me.Button3.Text = resources.GetString("Button3.Text")
        Me.Button3.TextAlign = CType(resources.GetObject("Button3.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.Button3, resources.GetString("Button3.ToolTip"))
        Me.Button3.Visible = CType(resources.GetObject("Button3.Visible"), Boolean)
        '
        'ComboBoxSize
        '
        Me.ComboBoxSize.AccessibleDescription = resources.GetString("ComboBoxSize.AccessibleDescription")
        Me.ComboBoxSize.AccessibleName = resources.GetString("ComboBoxSize.AccessibleName")
        Me.ComboBoxSize.Anchor = CType(resources.GetObject("ComboBoxSize.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.ComboBoxSize.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.ComboBoxSize.BackgroundImage = CType(resources.GetObject("ComboBoxSize.BackgroundImage"), System.Drawing.Image)
        Me.ComboBoxSize.Dock = CType(resources.GetObject("ComboBoxSize.Dock"), System.Windows.Forms.DockStyle)
        Me.ComboBoxSize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxSize.Enabled = CType(resources.GetObject("ComboBoxSize.Enabled"), Boolean)
        Me.ComboBoxSize.Font = CType(resources.GetObject("ComboBoxSize.Font"), System.Drawing.Font)
        Me.ComboBoxSize.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.ComboBoxSize.ImeMode = CType(resources.GetObject("ComboBoxSize.ImeMode"), System.Windows.Forms.ImeMode)
        Me.ComboBoxSize.IntegralHeight = CType(resources.GetObject("ComboBoxSize.IntegralHeight"), Boolean)
        Me.ComboBoxSize.ItemHeight = CType(resources.GetObject("ComboBoxSize.ItemHeight"), Integer)
        Me.ComboBoxSize.Location = CType(resources.GetObject("ComboBoxSize.Location"), System.Drawing.Point)
        Me.ComboBoxSize.MaxDropDownItems = CType(resources.GetObject("ComboBoxSize.MaxDropDownItems"), Integer)
        Me.ComboBoxSize.MaxLength = CType(resources.GetObject("ComboBoxSize.MaxLength"), Integer)
        Me.ComboBoxSize.Name = "ComboBoxSize"
        Me.ComboBoxSize.RightToLeft = CType(resources.GetObject("ComboBoxSize.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ComboBoxSize.Size = CType(resources.GetObject("ComboBoxSize.Size"), System.Drawing.Size)
        Me.ComboBoxSize.TabIndex = CType(resources.GetObject("ComboBoxSize.TabIndex"), Integer)
        Me.ComboBoxSize.Text = resources.GetString("ComboBoxSize.Text")
        Me.ToolTip1.SetToolTip(Me.ComboBoxSize, resources.GetString("ComboBoxSize.ToolTip"))
        Me.ComboBoxSize.Visible = CType(resources.GetObject("ComboBoxSize.Visible"), Boolean)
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
        Me.Label1.ForeColor = System.Drawing.Color.White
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
        Me.ToolTip1.SetToolTip(Me.Label1, resources.GetString("Label1.ToolTip"))
        Me.Label1.Visible = CType(resources.GetObject("Label1.Visible"), Boolean)
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = resources.GetString("Label2.AccessibleDescription")
        Me.Label2.AccessibleName = resources.GetString("Label2.AccessibleName")
        Me.Label2.Anchor = CType(resources.GetObject("Label2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = CType(resources.GetObject("Label2.AutoSize"), Boolean)
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.Label2.Dock = CType(resources.GetObject("Label2.Dock"), System.Windows.Forms.DockStyle)
        Me.Label2.Enabled = CType(resources.GetObject("Label2.Enabled"), Boolean)
        Me.Label2.Font = CType(resources.GetObject("Label2.Font"), System.Drawing.Font)
        Me.Label2.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.Image = CType(resources.GetObject("Label2.Image"), System.Drawing.Image)
        Me.Label2.ImageAlign = CType(resources.GetObject("Label2.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label2.ImageIndex = CType(resources.GetObject("Label2.ImageIndex"), Integer)
        Me.Label2.ImeMode = CType(resources.GetObject("Label2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label2.Location = CType(resources.GetObject("Label2.Location"), System.Drawing.Point)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = CType(resources.GetObject("Label2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label2.Size = CType(resources.GetObject("Label2.Size"), System.Drawing.Size)
        Me.Label2.TabIndex = CType(resources.GetObject("Label2.TabIndex"), Integer)
        Me.Label2.Text = resources.GetString("Label2.Text")
        Me.Label2.TextAlign = CType(resources.GetObject("Label2.TextAlign"), System.Drawing.ContentAlignment)
        Me.ToolTip1.SetToolTip(Me.Label2, resources.GetString("Label2.ToolTip"))
        Me.Label2.Visible = CType(resources.GetObject("Label2.Visible"), Boolean)
        '
        'TimerMove
        '
        Me.TimerMove.Interval = 50
        '
        'CropForm
        '
        Me.AcceptButton = Me.ButtonOK
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScale = False
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(62, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.CancelButton = Me.ButtonCancel
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.ComboBoxSize)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.LabelX2)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.LabelR2)
        Me.Controls.Add(Me.LabelR3)
        Me.Controls.Add(Me.LabelR1)
        Me.Controls.Add(Me.LabelB3)
        Me.Controls.Add(Me.LabelB2)
        Me.Controls.Add(Me.LabelB1)
        Me.Controls.Add(Me.LabelY2)
        Me.Controls.Add(Me.LabelY1)
        Me.Controls.Add(Me.LabelX1)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.GroupBox1)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.KeyPreview = True
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximizeBox = False
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimizeBox = False
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "CropForm"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.ShowInTaskbar = False
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.ToolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
