<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_ALC700_Data
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_ALC700_Data))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.PictureBox33 = New System.Windows.Forms.PictureBox()
        Me.PictureBox26 = New System.Windows.Forms.PictureBox()
        Me.PictureBox28 = New System.Windows.Forms.PictureBox()
        Me.PictureBox27 = New System.Windows.Forms.PictureBox()
        Me.PictureBox32 = New System.Windows.Forms.PictureBox()
        Me.PictureBox30 = New System.Windows.Forms.PictureBox()
        Me.PictureBox31 = New System.Windows.Forms.PictureBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.ListBox5 = New System.Windows.Forms.ListBox()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.ListBox3 = New System.Windows.Forms.ListBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.ListBox4 = New System.Windows.Forms.ListBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TmrDisplay = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.PictureBox33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox31, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.AccessibleDescription = Nothing
        Me.Panel1.AccessibleName = Nothing
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BackgroundImage = Nothing
        Me.Panel1.Controls.Add(Me.Button23)
        Me.Panel1.Controls.Add(Me.Button21)
        Me.Panel1.Controls.Add(Me.Button19)
        Me.Panel1.Controls.Add(Me.Button22)
        Me.Panel1.Controls.Add(Me.Button20)
        Me.Panel1.Controls.Add(Me.Button18)
        Me.Panel1.Controls.Add(Me.Button17)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.GroupBox7)
        Me.Panel1.Controls.Add(Me.GroupBox13)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Font = Nothing
        Me.Panel1.Name = "Panel1"
        Me.ToolTip1.SetToolTip(Me.Panel1, resources.GetString("Panel1.ToolTip"))
        '
        'Button23
        '
        Me.Button23.AccessibleDescription = Nothing
        Me.Button23.AccessibleName = Nothing
        resources.ApplyResources(Me.Button23, "Button23")
        Me.Button23.BackgroundImage = Nothing
        Me.Button23.Name = "Button23"
        Me.ToolTip1.SetToolTip(Me.Button23, resources.GetString("Button23.ToolTip"))
        Me.Button23.UseVisualStyleBackColor = True
        '
        'Button21
        '
        Me.Button21.AccessibleDescription = Nothing
        Me.Button21.AccessibleName = Nothing
        resources.ApplyResources(Me.Button21, "Button21")
        Me.Button21.BackgroundImage = Nothing
        Me.Button21.Name = "Button21"
        Me.ToolTip1.SetToolTip(Me.Button21, resources.GetString("Button21.ToolTip"))
        Me.Button21.UseVisualStyleBackColor = True
        '
        'Button19
        '
        Me.Button19.AccessibleDescription = Nothing
        Me.Button19.AccessibleName = Nothing
        resources.ApplyResources(Me.Button19, "Button19")
        Me.Button19.BackgroundImage = Nothing
        Me.Button19.Name = "Button19"
        Me.ToolTip1.SetToolTip(Me.Button19, resources.GetString("Button19.ToolTip"))
        Me.Button19.UseVisualStyleBackColor = True
        '
        'Button22
        '
        Me.Button22.AccessibleDescription = Nothing
        Me.Button22.AccessibleName = Nothing
        resources.ApplyResources(Me.Button22, "Button22")
        Me.Button22.BackgroundImage = Nothing
        Me.Button22.Name = "Button22"
        Me.ToolTip1.SetToolTip(Me.Button22, resources.GetString("Button22.ToolTip"))
        Me.Button22.UseVisualStyleBackColor = True
        '
        'Button20
        '
        Me.Button20.AccessibleDescription = Nothing
        Me.Button20.AccessibleName = Nothing
        resources.ApplyResources(Me.Button20, "Button20")
        Me.Button20.BackgroundImage = Nothing
        Me.Button20.Name = "Button20"
        Me.ToolTip1.SetToolTip(Me.Button20, resources.GetString("Button20.ToolTip"))
        Me.Button20.UseVisualStyleBackColor = True
        '
        'Button18
        '
        Me.Button18.AccessibleDescription = Nothing
        Me.Button18.AccessibleName = Nothing
        resources.ApplyResources(Me.Button18, "Button18")
        Me.Button18.BackgroundImage = Nothing
        Me.Button18.Name = "Button18"
        Me.ToolTip1.SetToolTip(Me.Button18, resources.GetString("Button18.ToolTip"))
        Me.Button18.UseVisualStyleBackColor = True
        '
        'Button17
        '
        Me.Button17.AccessibleDescription = Nothing
        Me.Button17.AccessibleName = Nothing
        resources.ApplyResources(Me.Button17, "Button17")
        Me.Button17.BackgroundImage = Nothing
        Me.Button17.Name = "Button17"
        Me.ToolTip1.SetToolTip(Me.Button17, resources.GetString("Button17.ToolTip"))
        Me.Button17.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.AccessibleDescription = Nothing
        Me.GroupBox1.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.BackgroundImage = Nothing
        Me.GroupBox1.Controls.Add(Me.Label122)
        Me.GroupBox1.Controls.Add(Me.Label132)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.GroupBox1, resources.GetString("GroupBox1.ToolTip"))
        '
        'Label122
        '
        Me.Label122.AccessibleDescription = Nothing
        Me.Label122.AccessibleName = Nothing
        resources.ApplyResources(Me.Label122, "Label122")
        Me.Label122.ForeColor = System.Drawing.Color.Black
        Me.Label122.Name = "Label122"
        Me.ToolTip1.SetToolTip(Me.Label122, resources.GetString("Label122.ToolTip"))
        '
        'Label132
        '
        Me.Label132.AccessibleDescription = Nothing
        Me.Label132.AccessibleName = Nothing
        resources.ApplyResources(Me.Label132, "Label132")
        Me.Label132.ForeColor = System.Drawing.Color.Sienna
        Me.Label132.Name = "Label132"
        Me.ToolTip1.SetToolTip(Me.Label132, resources.GetString("Label132.ToolTip"))
        '
        'GroupBox7
        '
        Me.GroupBox7.AccessibleDescription = Nothing
        Me.GroupBox7.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox7, "GroupBox7")
        Me.GroupBox7.BackgroundImage = Nothing
        Me.GroupBox7.Controls.Add(Me.Label19)
        Me.GroupBox7.Controls.Add(Me.Panel4)
        Me.GroupBox7.Controls.Add(Me.Label18)
        Me.GroupBox7.Controls.Add(Me.Label16)
        Me.GroupBox7.Controls.Add(Me.Label15)
        Me.GroupBox7.Controls.Add(Me.Label84)
        Me.GroupBox7.Controls.Add(Me.Label13)
        Me.GroupBox7.Controls.Add(Me.Label85)
        Me.GroupBox7.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.TabStop = False
        Me.ToolTip1.SetToolTip(Me.GroupBox7, resources.GetString("GroupBox7.ToolTip"))
        '
        'Label19
        '
        Me.Label19.AccessibleDescription = Nothing
        Me.Label19.AccessibleName = Nothing
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Name = "Label19"
        Me.ToolTip1.SetToolTip(Me.Label19, resources.GetString("Label19.ToolTip"))
        '
        'Panel4
        '
        Me.Panel4.AccessibleDescription = Nothing
        Me.Panel4.AccessibleName = Nothing
        resources.ApplyResources(Me.Panel4, "Panel4")
        Me.Panel4.BackgroundImage = Nothing
        Me.Panel4.Controls.Add(Me.PictureBox33)
        Me.Panel4.Controls.Add(Me.PictureBox26)
        Me.Panel4.Controls.Add(Me.PictureBox28)
        Me.Panel4.Controls.Add(Me.PictureBox27)
        Me.Panel4.Controls.Add(Me.PictureBox32)
        Me.Panel4.Controls.Add(Me.PictureBox30)
        Me.Panel4.Controls.Add(Me.PictureBox31)
        Me.Panel4.Font = Nothing
        Me.Panel4.Name = "Panel4"
        Me.ToolTip1.SetToolTip(Me.Panel4, resources.GetString("Panel4.ToolTip"))
        '
        'PictureBox33
        '
        Me.PictureBox33.AccessibleDescription = Nothing
        Me.PictureBox33.AccessibleName = Nothing
        resources.ApplyResources(Me.PictureBox33, "PictureBox33")
        Me.PictureBox33.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox33.BackgroundImage = Nothing
        Me.PictureBox33.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox33.Font = Nothing
        Me.PictureBox33.Image = My.Resources.Resources.Green_Ulight
        Me.PictureBox33.ImageLocation = Nothing
        Me.PictureBox33.Name = "PictureBox33"
        Me.PictureBox33.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox33, resources.GetString("PictureBox33.ToolTip"))
        '
        'PictureBox26
        '
        Me.PictureBox26.AccessibleDescription = Nothing
        Me.PictureBox26.AccessibleName = Nothing
        resources.ApplyResources(Me.PictureBox26, "PictureBox26")
        Me.PictureBox26.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox26.BackgroundImage = Nothing
        Me.PictureBox26.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox26.Font = Nothing
        Me.PictureBox26.Image = My.Resources.Resources.Green_Ulight
        Me.PictureBox26.ImageLocation = Nothing
        Me.PictureBox26.Name = "PictureBox26"
        Me.PictureBox26.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox26, resources.GetString("PictureBox26.ToolTip"))
        '
        'PictureBox28
        '
        Me.PictureBox28.AccessibleDescription = Nothing
        Me.PictureBox28.AccessibleName = Nothing
        resources.ApplyResources(Me.PictureBox28, "PictureBox28")
        Me.PictureBox28.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox28.BackgroundImage = Nothing
        Me.PictureBox28.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox28.Font = Nothing
        Me.PictureBox28.Image = My.Resources.Resources.Green_Ulight
        Me.PictureBox28.ImageLocation = Nothing
        Me.PictureBox28.Name = "PictureBox28"
        Me.PictureBox28.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox28, resources.GetString("PictureBox28.ToolTip"))
        '
        'PictureBox27
        '
        Me.PictureBox27.AccessibleDescription = Nothing
        Me.PictureBox27.AccessibleName = Nothing
        resources.ApplyResources(Me.PictureBox27, "PictureBox27")
        Me.PictureBox27.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox27.BackgroundImage = Nothing
        Me.PictureBox27.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox27.Font = Nothing
        Me.PictureBox27.Image = My.Resources.Resources.Green_Ulight
        Me.PictureBox27.ImageLocation = Nothing
        Me.PictureBox27.Name = "PictureBox27"
        Me.PictureBox27.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox27, resources.GetString("PictureBox27.ToolTip"))
        '
        'PictureBox32
        '
        Me.PictureBox32.AccessibleDescription = Nothing
        Me.PictureBox32.AccessibleName = Nothing
        resources.ApplyResources(Me.PictureBox32, "PictureBox32")
        Me.PictureBox32.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox32.BackgroundImage = Nothing
        Me.PictureBox32.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox32.Font = Nothing
        Me.PictureBox32.Image = My.Resources.Resources.Red_Ulight
        Me.PictureBox32.ImageLocation = Nothing
        Me.PictureBox32.Name = "PictureBox32"
        Me.PictureBox32.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox32, resources.GetString("PictureBox32.ToolTip"))
        '
        'PictureBox30
        '
        Me.PictureBox30.AccessibleDescription = Nothing
        Me.PictureBox30.AccessibleName = Nothing
        resources.ApplyResources(Me.PictureBox30, "PictureBox30")
        Me.PictureBox30.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox30.BackgroundImage = Nothing
        Me.PictureBox30.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox30.Font = Nothing
        Me.PictureBox30.Image = My.Resources.Resources.Red_Ulight
        Me.PictureBox30.ImageLocation = Nothing
        Me.PictureBox30.Name = "PictureBox30"
        Me.PictureBox30.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox30, resources.GetString("PictureBox30.ToolTip"))
        '
        'PictureBox31
        '
        Me.PictureBox31.AccessibleDescription = Nothing
        Me.PictureBox31.AccessibleName = Nothing
        resources.ApplyResources(Me.PictureBox31, "PictureBox31")
        Me.PictureBox31.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox31.BackgroundImage = Nothing
        Me.PictureBox31.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox31.Font = Nothing
        Me.PictureBox31.Image = My.Resources.Resources.Yellow_Ulight
        Me.PictureBox31.ImageLocation = Nothing
        Me.PictureBox31.Name = "PictureBox31"
        Me.PictureBox31.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox31, resources.GetString("PictureBox31.ToolTip"))
        '
        'Label18
        '
        Me.Label18.AccessibleDescription = Nothing
        Me.Label18.AccessibleName = Nothing
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Name = "Label18"
        Me.ToolTip1.SetToolTip(Me.Label18, resources.GetString("Label18.ToolTip"))
        '
        'Label16
        '
        Me.Label16.AccessibleDescription = Nothing
        Me.Label16.AccessibleName = Nothing
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Name = "Label16"
        Me.ToolTip1.SetToolTip(Me.Label16, resources.GetString("Label16.ToolTip"))
        '
        'Label15
        '
        Me.Label15.AccessibleDescription = Nothing
        Me.Label15.AccessibleName = Nothing
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Name = "Label15"
        Me.ToolTip1.SetToolTip(Me.Label15, resources.GetString("Label15.ToolTip"))
        '
        'Label84
        '
        Me.Label84.AccessibleDescription = Nothing
        Me.Label84.AccessibleName = Nothing
        resources.ApplyResources(Me.Label84, "Label84")
        Me.Label84.ForeColor = System.Drawing.Color.Black
        Me.Label84.Name = "Label84"
        Me.ToolTip1.SetToolTip(Me.Label84, resources.GetString("Label84.ToolTip"))
        '
        'Label13
        '
        Me.Label13.AccessibleDescription = Nothing
        Me.Label13.AccessibleName = Nothing
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Name = "Label13"
        Me.ToolTip1.SetToolTip(Me.Label13, resources.GetString("Label13.ToolTip"))
        '
        'Label85
        '
        Me.Label85.AccessibleDescription = Nothing
        Me.Label85.AccessibleName = Nothing
        resources.ApplyResources(Me.Label85, "Label85")
        Me.Label85.ForeColor = System.Drawing.Color.Black
        Me.Label85.Name = "Label85"
        Me.ToolTip1.SetToolTip(Me.Label85, resources.GetString("Label85.ToolTip"))
        '
        'GroupBox13
        '
        Me.GroupBox13.AccessibleDescription = Nothing
        Me.GroupBox13.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox13, "GroupBox13")
        Me.GroupBox13.BackgroundImage = Nothing
        Me.GroupBox13.Controls.Add(Me.ListBox5)
        Me.GroupBox13.Controls.Add(Me.ListBox1)
        Me.GroupBox13.Controls.Add(Me.Label45)
        Me.GroupBox13.Controls.Add(Me.ListBox2)
        Me.GroupBox13.Controls.Add(Me.Label46)
        Me.GroupBox13.Controls.Add(Me.ListBox3)
        Me.GroupBox13.Controls.Add(Me.Label47)
        Me.GroupBox13.Controls.Add(Me.ListBox4)
        Me.GroupBox13.Controls.Add(Me.Label43)
        Me.GroupBox13.Controls.Add(Me.Label44)
        Me.GroupBox13.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.TabStop = False
        Me.ToolTip1.SetToolTip(Me.GroupBox13, resources.GetString("GroupBox13.ToolTip"))
        '
        'ListBox5
        '
        Me.ListBox5.AccessibleDescription = Nothing
        Me.ListBox5.AccessibleName = Nothing
        resources.ApplyResources(Me.ListBox5, "ListBox5")
        Me.ListBox5.BackgroundImage = Nothing
        Me.ListBox5.FormattingEnabled = True
        Me.ListBox5.Name = "ListBox5"
        Me.ToolTip1.SetToolTip(Me.ListBox5, resources.GetString("ListBox5.ToolTip"))
        '
        'ListBox1
        '
        Me.ListBox1.AccessibleDescription = Nothing
        Me.ListBox1.AccessibleName = Nothing
        resources.ApplyResources(Me.ListBox1, "ListBox1")
        Me.ListBox1.BackgroundImage = Nothing
        Me.ListBox1.Name = "ListBox1"
        Me.ToolTip1.SetToolTip(Me.ListBox1, resources.GetString("ListBox1.ToolTip"))
        '
        'Label45
        '
        Me.Label45.AccessibleDescription = Nothing
        Me.Label45.AccessibleName = Nothing
        resources.ApplyResources(Me.Label45, "Label45")
        Me.Label45.BackColor = System.Drawing.Color.Olive
        Me.Label45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label45.ForeColor = System.Drawing.Color.White
        Me.Label45.Name = "Label45"
        Me.ToolTip1.SetToolTip(Me.Label45, resources.GetString("Label45.ToolTip"))
        '
        'ListBox2
        '
        Me.ListBox2.AccessibleDescription = Nothing
        Me.ListBox2.AccessibleName = Nothing
        resources.ApplyResources(Me.ListBox2, "ListBox2")
        Me.ListBox2.BackgroundImage = Nothing
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.Name = "ListBox2"
        Me.ToolTip1.SetToolTip(Me.ListBox2, resources.GetString("ListBox2.ToolTip"))
        '
        'Label46
        '
        Me.Label46.AccessibleDescription = Nothing
        Me.Label46.AccessibleName = Nothing
        resources.ApplyResources(Me.Label46, "Label46")
        Me.Label46.BackColor = System.Drawing.Color.Yellow
        Me.Label46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label46.ForeColor = System.Drawing.Color.Black
        Me.Label46.Name = "Label46"
        Me.ToolTip1.SetToolTip(Me.Label46, resources.GetString("Label46.ToolTip"))
        '
        'ListBox3
        '
        Me.ListBox3.AccessibleDescription = Nothing
        Me.ListBox3.AccessibleName = Nothing
        resources.ApplyResources(Me.ListBox3, "ListBox3")
        Me.ListBox3.BackgroundImage = Nothing
        Me.ListBox3.FormattingEnabled = True
        Me.ListBox3.Name = "ListBox3"
        Me.ToolTip1.SetToolTip(Me.ListBox3, resources.GetString("ListBox3.ToolTip"))
        '
        'Label47
        '
        Me.Label47.AccessibleDescription = Nothing
        Me.Label47.AccessibleName = Nothing
        resources.ApplyResources(Me.Label47, "Label47")
        Me.Label47.BackColor = System.Drawing.Color.LimeGreen
        Me.Label47.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label47.ForeColor = System.Drawing.Color.White
        Me.Label47.Name = "Label47"
        Me.ToolTip1.SetToolTip(Me.Label47, resources.GetString("Label47.ToolTip"))
        '
        'ListBox4
        '
        Me.ListBox4.AccessibleDescription = Nothing
        Me.ListBox4.AccessibleName = Nothing
        resources.ApplyResources(Me.ListBox4, "ListBox4")
        Me.ListBox4.BackgroundImage = Nothing
        Me.ListBox4.FormattingEnabled = True
        Me.ListBox4.Name = "ListBox4"
        Me.ToolTip1.SetToolTip(Me.ListBox4, resources.GetString("ListBox4.ToolTip"))
        '
        'Label43
        '
        Me.Label43.AccessibleDescription = Nothing
        Me.Label43.AccessibleName = Nothing
        resources.ApplyResources(Me.Label43, "Label43")
        Me.Label43.BackColor = System.Drawing.Color.Red
        Me.Label43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label43.ForeColor = System.Drawing.Color.White
        Me.Label43.Name = "Label43"
        Me.ToolTip1.SetToolTip(Me.Label43, resources.GetString("Label43.ToolTip"))
        '
        'Label44
        '
        Me.Label44.AccessibleDescription = Nothing
        Me.Label44.AccessibleName = Nothing
        resources.ApplyResources(Me.Label44, "Label44")
        Me.Label44.BackColor = System.Drawing.Color.Purple
        Me.Label44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label44.ForeColor = System.Drawing.Color.White
        Me.Label44.Name = "Label44"
        Me.ToolTip1.SetToolTip(Me.Label44, resources.GetString("Label44.ToolTip"))
        '
        'GroupBox2
        '
        Me.GroupBox2.AccessibleDescription = Nothing
        Me.GroupBox2.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.BackgroundImage = Nothing
        Me.GroupBox2.Controls.Add(Me.Panel5)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.GroupBox2, resources.GetString("GroupBox2.ToolTip"))
        '
        'Panel5
        '
        Me.Panel5.AccessibleDescription = Nothing
        Me.Panel5.AccessibleName = Nothing
        resources.ApplyResources(Me.Panel5, "Panel5")
        Me.Panel5.BackgroundImage = Nothing
        Me.Panel5.Controls.Add(Me.Label94)
        Me.Panel5.Controls.Add(Me.Label92)
        Me.Panel5.Controls.Add(Me.Label9)
        Me.Panel5.Controls.Add(Me.Label93)
        Me.Panel5.Controls.Add(Me.Label91)
        Me.Panel5.Controls.Add(Me.Label11)
        Me.Panel5.Controls.Add(Me.Label12)
        Me.Panel5.Controls.Add(Me.Label115)
        Me.Panel5.Controls.Add(Me.Label114)
        Me.Panel5.Controls.Add(Me.Label110)
        Me.Panel5.Controls.Add(Me.Label36)
        Me.Panel5.Controls.Add(Me.Label33)
        Me.Panel5.Controls.Add(Me.Label32)
        Me.Panel5.Controls.Add(Me.Label28)
        Me.Panel5.Controls.Add(Me.Label27)
        Me.Panel5.Controls.Add(Me.Label35)
        Me.Panel5.Controls.Add(Me.Label31)
        Me.Panel5.Controls.Add(Me.Label30)
        Me.Panel5.Font = Nothing
        Me.Panel5.Name = "Panel5"
        Me.ToolTip1.SetToolTip(Me.Panel5, resources.GetString("Panel5.ToolTip"))
        '
        'Label94
        '
        Me.Label94.AccessibleDescription = Nothing
        Me.Label94.AccessibleName = Nothing
        resources.ApplyResources(Me.Label94, "Label94")
        Me.Label94.ForeColor = System.Drawing.Color.Black
        Me.Label94.Name = "Label94"
        Me.ToolTip1.SetToolTip(Me.Label94, resources.GetString("Label94.ToolTip"))
        '
        'Label92
        '
        Me.Label92.AccessibleDescription = Nothing
        Me.Label92.AccessibleName = Nothing
        resources.ApplyResources(Me.Label92, "Label92")
        Me.Label92.ForeColor = System.Drawing.Color.Sienna
        Me.Label92.Name = "Label92"
        Me.ToolTip1.SetToolTip(Me.Label92, resources.GetString("Label92.ToolTip"))
        '
        'Label9
        '
        Me.Label9.AccessibleDescription = Nothing
        Me.Label9.AccessibleName = Nothing
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.ForeColor = System.Drawing.Color.Sienna
        Me.Label9.Name = "Label9"
        Me.ToolTip1.SetToolTip(Me.Label9, resources.GetString("Label9.ToolTip"))
        '
        'Label93
        '
        Me.Label93.AccessibleDescription = Nothing
        Me.Label93.AccessibleName = Nothing
        resources.ApplyResources(Me.Label93, "Label93")
        Me.Label93.ForeColor = System.Drawing.Color.Black
        Me.Label93.Name = "Label93"
        Me.ToolTip1.SetToolTip(Me.Label93, resources.GetString("Label93.ToolTip"))
        '
        'Label91
        '
        Me.Label91.AccessibleDescription = Nothing
        Me.Label91.AccessibleName = Nothing
        resources.ApplyResources(Me.Label91, "Label91")
        Me.Label91.ForeColor = System.Drawing.Color.Sienna
        Me.Label91.Name = "Label91"
        Me.ToolTip1.SetToolTip(Me.Label91, resources.GetString("Label91.ToolTip"))
        '
        'Label11
        '
        Me.Label11.AccessibleDescription = Nothing
        Me.Label11.AccessibleName = Nothing
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.ForeColor = System.Drawing.Color.Sienna
        Me.Label11.Name = "Label11"
        Me.ToolTip1.SetToolTip(Me.Label11, resources.GetString("Label11.ToolTip"))
        '
        'Label12
        '
        Me.Label12.AccessibleDescription = Nothing
        Me.Label12.AccessibleName = Nothing
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.ForeColor = System.Drawing.Color.Sienna
        Me.Label12.Name = "Label12"
        Me.ToolTip1.SetToolTip(Me.Label12, resources.GetString("Label12.ToolTip"))
        '
        'Label115
        '
        Me.Label115.AccessibleDescription = Nothing
        Me.Label115.AccessibleName = Nothing
        resources.ApplyResources(Me.Label115, "Label115")
        Me.Label115.ForeColor = System.Drawing.Color.Black
        Me.Label115.Name = "Label115"
        Me.ToolTip1.SetToolTip(Me.Label115, resources.GetString("Label115.ToolTip"))
        '
        'Label114
        '
        Me.Label114.AccessibleDescription = Nothing
        Me.Label114.AccessibleName = Nothing
        resources.ApplyResources(Me.Label114, "Label114")
        Me.Label114.ForeColor = System.Drawing.Color.Black
        Me.Label114.Name = "Label114"
        Me.ToolTip1.SetToolTip(Me.Label114, resources.GetString("Label114.ToolTip"))
        '
        'Label110
        '
        Me.Label110.AccessibleDescription = Nothing
        Me.Label110.AccessibleName = Nothing
        resources.ApplyResources(Me.Label110, "Label110")
        Me.Label110.ForeColor = System.Drawing.Color.Black
        Me.Label110.Name = "Label110"
        Me.ToolTip1.SetToolTip(Me.Label110, resources.GetString("Label110.ToolTip"))
        '
        'Label36
        '
        Me.Label36.AccessibleDescription = Nothing
        Me.Label36.AccessibleName = Nothing
        resources.ApplyResources(Me.Label36, "Label36")
        Me.Label36.ForeColor = System.Drawing.Color.Sienna
        Me.Label36.Name = "Label36"
        Me.ToolTip1.SetToolTip(Me.Label36, resources.GetString("Label36.ToolTip"))
        '
        'Label33
        '
        Me.Label33.AccessibleDescription = Nothing
        Me.Label33.AccessibleName = Nothing
        resources.ApplyResources(Me.Label33, "Label33")
        Me.Label33.ForeColor = System.Drawing.Color.Sienna
        Me.Label33.Name = "Label33"
        Me.ToolTip1.SetToolTip(Me.Label33, resources.GetString("Label33.ToolTip"))
        '
        'Label32
        '
        Me.Label32.AccessibleDescription = Nothing
        Me.Label32.AccessibleName = Nothing
        resources.ApplyResources(Me.Label32, "Label32")
        Me.Label32.ForeColor = System.Drawing.Color.Sienna
        Me.Label32.Name = "Label32"
        Me.ToolTip1.SetToolTip(Me.Label32, resources.GetString("Label32.ToolTip"))
        '
        'Label28
        '
        Me.Label28.AccessibleDescription = Nothing
        Me.Label28.AccessibleName = Nothing
        resources.ApplyResources(Me.Label28, "Label28")
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Name = "Label28"
        Me.ToolTip1.SetToolTip(Me.Label28, resources.GetString("Label28.ToolTip"))
        '
        'Label27
        '
        Me.Label27.AccessibleDescription = Nothing
        Me.Label27.AccessibleName = Nothing
        resources.ApplyResources(Me.Label27, "Label27")
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Name = "Label27"
        Me.ToolTip1.SetToolTip(Me.Label27, resources.GetString("Label27.ToolTip"))
        '
        'Label35
        '
        Me.Label35.AccessibleDescription = Nothing
        Me.Label35.AccessibleName = Nothing
        resources.ApplyResources(Me.Label35, "Label35")
        Me.Label35.ForeColor = System.Drawing.Color.Sienna
        Me.Label35.Name = "Label35"
        Me.ToolTip1.SetToolTip(Me.Label35, resources.GetString("Label35.ToolTip"))
        '
        'Label31
        '
        Me.Label31.AccessibleDescription = Nothing
        Me.Label31.AccessibleName = Nothing
        resources.ApplyResources(Me.Label31, "Label31")
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Name = "Label31"
        Me.ToolTip1.SetToolTip(Me.Label31, resources.GetString("Label31.ToolTip"))
        '
        'Label30
        '
        Me.Label30.AccessibleDescription = Nothing
        Me.Label30.AccessibleName = Nothing
        resources.ApplyResources(Me.Label30, "Label30")
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Name = "Label30"
        Me.ToolTip1.SetToolTip(Me.Label30, resources.GetString("Label30.ToolTip"))
        '
        'TmrDisplay
        '
        Me.TmrDisplay.Interval = 500
        '
        'Frm_ALC700_Data
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        resources.ApplyResources(Me, "$this")
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.Panel1)
        Me.DoubleBuffered = True
        Me.Icon = Nothing
        Me.Name = "Frm_ALC700_Data"
        Me.ToolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.PictureBox33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox31, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents ListBox5 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents ListBox3 As System.Windows.Forms.ListBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents ListBox4 As System.Windows.Forms.ListBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Label114 As System.Windows.Forms.Label
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents TmrDisplay As System.Windows.Forms.Timer
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label115 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label122 As System.Windows.Forms.Label
    Friend WithEvents Label132 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox26 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox28 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox27 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox32 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox30 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox31 As System.Windows.Forms.PictureBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents PictureBox33 As System.Windows.Forms.PictureBox
End Class
