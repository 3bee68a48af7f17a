<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_GSM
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_GSM))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Comb_Week16 = New System.Windows.Forms.ComboBox
        Me.Comb_Week8 = New System.Windows.Forms.ComboBox
        Me.Comb_Week15 = New System.Windows.Forms.ComboBox
        Me.Comb_Week7 = New System.Windows.Forms.ComboBox
        Me.Comb_Week14 = New System.Windows.Forms.ComboBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Comb_Week6 = New System.Windows.Forms.ComboBox
        Me.Comb_Week13 = New System.Windows.Forms.ComboBox
        Me.Comb_Week5 = New System.Windows.Forms.ComboBox
        Me.Comb_Week12 = New System.Windows.Forms.ComboBox
        Me.Comb_Week4 = New System.Windows.Forms.ComboBox
        Me.Comb_Week11 = New System.Windows.Forms.ComboBox
        Me.Comb_Week3 = New System.Windows.Forms.ComboBox
        Me.Comb_Week10 = New System.Windows.Forms.ComboBox
        Me.Comb_Week2 = New System.Windows.Forms.ComboBox
        Me.Comb_Week9 = New System.Windows.Forms.ComboBox
        Me.Comb_Week1 = New System.Windows.Forms.ComboBox
        Me.DateTimePicker32 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker16 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker31 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker14 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker30 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker12 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker29 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker10 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker28 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker8 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker27 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker6 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker26 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker4 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker25 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker15 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker24 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker13 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker23 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker11 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker22 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker9 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker21 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker7 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker20 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker5 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker19 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker3 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker18 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker17 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Label32 = New System.Windows.Forms.Label
        Me.Comb_Week = New System.Windows.Forms.ComboBox
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.DateTimePicker34 = New System.Windows.Forms.DateTimePicker
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.DateTimePicker33 = New System.Windows.Forms.DateTimePicker
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.Comb_Timer_Mode_Select = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.AccessibleDescription = Nothing
        Me.Panel1.AccessibleName = Nothing
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.BackgroundImage = Nothing
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Font = Nothing
        Me.Panel1.Name = "Panel1"
        Me.ToolTip1.SetToolTip(Me.Panel1, resources.GetString("Panel1.ToolTip"))
        '
        'Panel4
        '
        Me.Panel4.AccessibleDescription = Nothing
        Me.Panel4.AccessibleName = Nothing
        resources.ApplyResources(Me.Panel4, "Panel4")
        Me.Panel4.BackgroundImage = Nothing
        Me.Panel4.Controls.Add(Me.GroupBox3)
        Me.Panel4.Font = Nothing
        Me.Panel4.Name = "Panel4"
        Me.ToolTip1.SetToolTip(Me.Panel4, resources.GetString("Panel4.ToolTip"))
        '
        'GroupBox3
        '
        Me.GroupBox3.AccessibleDescription = Nothing
        Me.GroupBox3.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.BackgroundImage = Nothing
        Me.GroupBox3.Controls.Add(Me.Panel3)
        Me.GroupBox3.Controls.Add(Me.Panel5)
        Me.GroupBox3.Controls.Add(Me.Panel8)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        Me.ToolTip1.SetToolTip(Me.GroupBox3, resources.GetString("GroupBox3.ToolTip"))
        '
        'Panel3
        '
        Me.Panel3.AccessibleDescription = Nothing
        Me.Panel3.AccessibleName = Nothing
        resources.ApplyResources(Me.Panel3, "Panel3")
        Me.Panel3.BackgroundImage = Nothing
        Me.Panel3.Controls.Add(Me.Comb_Week16)
        Me.Panel3.Controls.Add(Me.Comb_Week8)
        Me.Panel3.Controls.Add(Me.Comb_Week15)
        Me.Panel3.Controls.Add(Me.Comb_Week7)
        Me.Panel3.Controls.Add(Me.Comb_Week14)
        Me.Panel3.Controls.Add(Me.Label20)
        Me.Panel3.Controls.Add(Me.Label19)
        Me.Panel3.Controls.Add(Me.Label18)
        Me.Panel3.Controls.Add(Me.Label17)
        Me.Panel3.Controls.Add(Me.Label16)
        Me.Panel3.Controls.Add(Me.Label15)
        Me.Panel3.Controls.Add(Me.Label14)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.Comb_Week6)
        Me.Panel3.Controls.Add(Me.Comb_Week13)
        Me.Panel3.Controls.Add(Me.Comb_Week5)
        Me.Panel3.Controls.Add(Me.Comb_Week12)
        Me.Panel3.Controls.Add(Me.Comb_Week4)
        Me.Panel3.Controls.Add(Me.Comb_Week11)
        Me.Panel3.Controls.Add(Me.Comb_Week3)
        Me.Panel3.Controls.Add(Me.Comb_Week10)
        Me.Panel3.Controls.Add(Me.Comb_Week2)
        Me.Panel3.Controls.Add(Me.Comb_Week9)
        Me.Panel3.Controls.Add(Me.Comb_Week1)
        Me.Panel3.Controls.Add(Me.DateTimePicker32)
        Me.Panel3.Controls.Add(Me.DateTimePicker16)
        Me.Panel3.Controls.Add(Me.DateTimePicker31)
        Me.Panel3.Controls.Add(Me.DateTimePicker14)
        Me.Panel3.Controls.Add(Me.DateTimePicker30)
        Me.Panel3.Controls.Add(Me.DateTimePicker12)
        Me.Panel3.Controls.Add(Me.DateTimePicker29)
        Me.Panel3.Controls.Add(Me.DateTimePicker10)
        Me.Panel3.Controls.Add(Me.DateTimePicker28)
        Me.Panel3.Controls.Add(Me.DateTimePicker8)
        Me.Panel3.Controls.Add(Me.DateTimePicker27)
        Me.Panel3.Controls.Add(Me.DateTimePicker6)
        Me.Panel3.Controls.Add(Me.DateTimePicker26)
        Me.Panel3.Controls.Add(Me.DateTimePicker4)
        Me.Panel3.Controls.Add(Me.DateTimePicker25)
        Me.Panel3.Controls.Add(Me.DateTimePicker15)
        Me.Panel3.Controls.Add(Me.DateTimePicker24)
        Me.Panel3.Controls.Add(Me.DateTimePicker13)
        Me.Panel3.Controls.Add(Me.DateTimePicker23)
        Me.Panel3.Controls.Add(Me.DateTimePicker11)
        Me.Panel3.Controls.Add(Me.DateTimePicker22)
        Me.Panel3.Controls.Add(Me.DateTimePicker9)
        Me.Panel3.Controls.Add(Me.DateTimePicker21)
        Me.Panel3.Controls.Add(Me.DateTimePicker7)
        Me.Panel3.Controls.Add(Me.DateTimePicker20)
        Me.Panel3.Controls.Add(Me.DateTimePicker5)
        Me.Panel3.Controls.Add(Me.DateTimePicker19)
        Me.Panel3.Controls.Add(Me.DateTimePicker3)
        Me.Panel3.Controls.Add(Me.DateTimePicker18)
        Me.Panel3.Controls.Add(Me.DateTimePicker2)
        Me.Panel3.Controls.Add(Me.DateTimePicker17)
        Me.Panel3.Controls.Add(Me.DateTimePicker1)
        Me.Panel3.Controls.Add(Me.Label13)
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Controls.Add(Me.Label12)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.Label11)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.Label28)
        Me.Panel3.Controls.Add(Me.Label27)
        Me.Panel3.Controls.Add(Me.Label26)
        Me.Panel3.Controls.Add(Me.Label25)
        Me.Panel3.Controls.Add(Me.Label24)
        Me.Panel3.Controls.Add(Me.Label23)
        Me.Panel3.Controls.Add(Me.Label22)
        Me.Panel3.Controls.Add(Me.Label21)
        Me.Panel3.Name = "Panel3"
        Me.ToolTip1.SetToolTip(Me.Panel3, resources.GetString("Panel3.ToolTip"))
        '
        'Comb_Week16
        '
        Me.Comb_Week16.AccessibleDescription = Nothing
        Me.Comb_Week16.AccessibleName = Nothing
        resources.ApplyResources(Me.Comb_Week16, "Comb_Week16")
        Me.Comb_Week16.BackColor = System.Drawing.SystemColors.Window
        Me.Comb_Week16.BackgroundImage = Nothing
        Me.Comb_Week16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Comb_Week16.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Comb_Week16.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Comb_Week16.Name = "Comb_Week16"
        Me.ToolTip1.SetToolTip(Me.Comb_Week16, resources.GetString("Comb_Week16.ToolTip"))
        '
        'Comb_Week8
        '
        Me.Comb_Week8.AccessibleDescription = Nothing
        Me.Comb_Week8.AccessibleName = Nothing
        resources.ApplyResources(Me.Comb_Week8, "Comb_Week8")
        Me.Comb_Week8.BackColor = System.Drawing.SystemColors.Window
        Me.Comb_Week8.BackgroundImage = Nothing
        Me.Comb_Week8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Comb_Week8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Comb_Week8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Comb_Week8.Name = "Comb_Week8"
        Me.ToolTip1.SetToolTip(Me.Comb_Week8, resources.GetString("Comb_Week8.ToolTip"))
        '
        'Comb_Week15
        '
        Me.Comb_Week15.AccessibleDescription = Nothing
        Me.Comb_Week15.AccessibleName = Nothing
        resources.ApplyResources(Me.Comb_Week15, "Comb_Week15")
        Me.Comb_Week15.BackColor = System.Drawing.SystemColors.Window
        Me.Comb_Week15.BackgroundImage = Nothing
        Me.Comb_Week15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Comb_Week15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Comb_Week15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Comb_Week15.Name = "Comb_Week15"
        Me.ToolTip1.SetToolTip(Me.Comb_Week15, resources.GetString("Comb_Week15.ToolTip"))
        '
        'Comb_Week7
        '
        Me.Comb_Week7.AccessibleDescription = Nothing
        Me.Comb_Week7.AccessibleName = Nothing
        resources.ApplyResources(Me.Comb_Week7, "Comb_Week7")
        Me.Comb_Week7.BackColor = System.Drawing.SystemColors.Window
        Me.Comb_Week7.BackgroundImage = Nothing
        Me.Comb_Week7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Comb_Week7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Comb_Week7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Comb_Week7.Name = "Comb_Week7"
        Me.ToolTip1.SetToolTip(Me.Comb_Week7, resources.GetString("Comb_Week7.ToolTip"))
        '
        'Comb_Week14
        '
        Me.Comb_Week14.AccessibleDescription = Nothing
        Me.Comb_Week14.AccessibleName = Nothing
        resources.ApplyResources(Me.Comb_Week14, "Comb_Week14")
        Me.Comb_Week14.BackColor = System.Drawing.SystemColors.Window
        Me.Comb_Week14.BackgroundImage = Nothing
        Me.Comb_Week14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Comb_Week14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Comb_Week14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Comb_Week14.Name = "Comb_Week14"
        Me.ToolTip1.SetToolTip(Me.Comb_Week14, resources.GetString("Comb_Week14.ToolTip"))
        '
        'Label20
        '
        Me.Label20.AccessibleDescription = Nothing
        Me.Label20.AccessibleName = Nothing
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.Font = Nothing
        Me.Label20.Name = "Label20"
        Me.ToolTip1.SetToolTip(Me.Label20, resources.GetString("Label20.ToolTip"))
        '
        'Label19
        '
        Me.Label19.AccessibleDescription = Nothing
        Me.Label19.AccessibleName = Nothing
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.Font = Nothing
        Me.Label19.Name = "Label19"
        Me.ToolTip1.SetToolTip(Me.Label19, resources.GetString("Label19.ToolTip"))
        '
        'Label18
        '
        Me.Label18.AccessibleDescription = Nothing
        Me.Label18.AccessibleName = Nothing
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.Font = Nothing
        Me.Label18.Name = "Label18"
        Me.ToolTip1.SetToolTip(Me.Label18, resources.GetString("Label18.ToolTip"))
        '
        'Label17
        '
        Me.Label17.AccessibleDescription = Nothing
        Me.Label17.AccessibleName = Nothing
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.Font = Nothing
        Me.Label17.Name = "Label17"
        Me.ToolTip1.SetToolTip(Me.Label17, resources.GetString("Label17.ToolTip"))
        '
        'Label16
        '
        Me.Label16.AccessibleDescription = Nothing
        Me.Label16.AccessibleName = Nothing
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.Font = Nothing
        Me.Label16.Name = "Label16"
        Me.ToolTip1.SetToolTip(Me.Label16, resources.GetString("Label16.ToolTip"))
        '
        'Label15
        '
        Me.Label15.AccessibleDescription = Nothing
        Me.Label15.AccessibleName = Nothing
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.Font = Nothing
        Me.Label15.Name = "Label15"
        Me.ToolTip1.SetToolTip(Me.Label15, resources.GetString("Label15.ToolTip"))
        '
        'Label14
        '
        Me.Label14.AccessibleDescription = Nothing
        Me.Label14.AccessibleName = Nothing
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.Font = Nothing
        Me.Label14.Name = "Label14"
        Me.ToolTip1.SetToolTip(Me.Label14, resources.GetString("Label14.ToolTip"))
        '
        'Label3
        '
        Me.Label3.AccessibleDescription = Nothing
        Me.Label3.AccessibleName = Nothing
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Font = Nothing
        Me.Label3.Name = "Label3"
        Me.ToolTip1.SetToolTip(Me.Label3, resources.GetString("Label3.ToolTip"))
        '
        'Comb_Week6
        '
        Me.Comb_Week6.AccessibleDescription = Nothing
        Me.Comb_Week6.AccessibleName = Nothing
        resources.ApplyResources(Me.Comb_Week6, "Comb_Week6")
        Me.Comb_Week6.BackColor = System.Drawing.SystemColors.Window
        Me.Comb_Week6.BackgroundImage = Nothing
        Me.Comb_Week6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Comb_Week6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Comb_Week6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Comb_Week6.Name = "Comb_Week6"
        Me.ToolTip1.SetToolTip(Me.Comb_Week6, resources.GetString("Comb_Week6.ToolTip"))
        '
        'Comb_Week13
        '
        Me.Comb_Week13.AccessibleDescription = Nothing
        Me.Comb_Week13.AccessibleName = Nothing
        resources.ApplyResources(Me.Comb_Week13, "Comb_Week13")
        Me.Comb_Week13.BackColor = System.Drawing.SystemColors.Window
        Me.Comb_Week13.BackgroundImage = Nothing
        Me.Comb_Week13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Comb_Week13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Comb_Week13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Comb_Week13.Name = "Comb_Week13"
        Me.ToolTip1.SetToolTip(Me.Comb_Week13, resources.GetString("Comb_Week13.ToolTip"))
        '
        'Comb_Week5
        '
        Me.Comb_Week5.AccessibleDescription = Nothing
        Me.Comb_Week5.AccessibleName = Nothing
        resources.ApplyResources(Me.Comb_Week5, "Comb_Week5")
        Me.Comb_Week5.BackColor = System.Drawing.SystemColors.Window
        Me.Comb_Week5.BackgroundImage = Nothing
        Me.Comb_Week5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Comb_Week5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Comb_Week5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Comb_Week5.Name = "Comb_Week5"
        Me.ToolTip1.SetToolTip(Me.Comb_Week5, resources.GetString("Comb_Week5.ToolTip"))
        '
        'Comb_Week12
        '
        Me.Comb_Week12.AccessibleDescription = Nothing
        Me.Comb_Week12.AccessibleName = Nothing
        resources.ApplyResources(Me.Comb_Week12, "Comb_Week12")
        Me.Comb_Week12.BackColor = System.Drawing.SystemColors.Window
        Me.Comb_Week12.BackgroundImage = Nothing
        Me.Comb_Week12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Comb_Week12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Comb_Week12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Comb_Week12.Name = "Comb_Week12"
        Me.ToolTip1.SetToolTip(Me.Comb_Week12, resources.GetString("Comb_Week12.ToolTip"))
        '
        'Comb_Week4
        '
        Me.Comb_Week4.AccessibleDescription = Nothing
        Me.Comb_Week4.AccessibleName = Nothing
        resources.ApplyResources(Me.Comb_Week4, "Comb_Week4")
        Me.Comb_Week4.BackColor = System.Drawing.SystemColors.Window
        Me.Comb_Week4.BackgroundImage = Nothing
        Me.Comb_Week4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Comb_Week4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Comb_Week4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Comb_Week4.Name = "Comb_Week4"
        Me.ToolTip1.SetToolTip(Me.Comb_Week4, resources.GetString("Comb_Week4.ToolTip"))
        '
        'Comb_Week11
        '
        Me.Comb_Week11.AccessibleDescription = Nothing
        Me.Comb_Week11.AccessibleName = Nothing
        resources.ApplyResources(Me.Comb_Week11, "Comb_Week11")
        Me.Comb_Week11.BackColor = System.Drawing.SystemColors.Window
        Me.Comb_Week11.BackgroundImage = Nothing
        Me.Comb_Week11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Comb_Week11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Comb_Week11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Comb_Week11.Name = "Comb_Week11"
        Me.ToolTip1.SetToolTip(Me.Comb_Week11, resources.GetString("Comb_Week11.ToolTip"))
        '
        'Comb_Week3
        '
        Me.Comb_Week3.AccessibleDescription = Nothing
        Me.Comb_Week3.AccessibleName = Nothing
        resources.ApplyResources(Me.Comb_Week3, "Comb_Week3")
        Me.Comb_Week3.BackColor = System.Drawing.SystemColors.Window
        Me.Comb_Week3.BackgroundImage = Nothing
        Me.Comb_Week3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Comb_Week3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Comb_Week3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Comb_Week3.Name = "Comb_Week3"
        Me.ToolTip1.SetToolTip(Me.Comb_Week3, resources.GetString("Comb_Week3.ToolTip"))
        '
        'Comb_Week10
        '
        Me.Comb_Week10.AccessibleDescription = Nothing
        Me.Comb_Week10.AccessibleName = Nothing
        resources.ApplyResources(Me.Comb_Week10, "Comb_Week10")
        Me.Comb_Week10.BackColor = System.Drawing.SystemColors.Window
        Me.Comb_Week10.BackgroundImage = Nothing
        Me.Comb_Week10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Comb_Week10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Comb_Week10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Comb_Week10.Name = "Comb_Week10"
        Me.ToolTip1.SetToolTip(Me.Comb_Week10, resources.GetString("Comb_Week10.ToolTip"))
        '
        'Comb_Week2
        '
        Me.Comb_Week2.AccessibleDescription = Nothing
        Me.Comb_Week2.AccessibleName = Nothing
        resources.ApplyResources(Me.Comb_Week2, "Comb_Week2")
        Me.Comb_Week2.BackColor = System.Drawing.SystemColors.Window
        Me.Comb_Week2.BackgroundImage = Nothing
        Me.Comb_Week2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Comb_Week2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Comb_Week2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Comb_Week2.Name = "Comb_Week2"
        Me.ToolTip1.SetToolTip(Me.Comb_Week2, resources.GetString("Comb_Week2.ToolTip"))
        '
        'Comb_Week9
        '
        Me.Comb_Week9.AccessibleDescription = Nothing
        Me.Comb_Week9.AccessibleName = Nothing
        resources.ApplyResources(Me.Comb_Week9, "Comb_Week9")
        Me.Comb_Week9.BackColor = System.Drawing.SystemColors.Window
        Me.Comb_Week9.BackgroundImage = Nothing
        Me.Comb_Week9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Comb_Week9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Comb_Week9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Comb_Week9.Name = "Comb_Week9"
        Me.ToolTip1.SetToolTip(Me.Comb_Week9, resources.GetString("Comb_Week9.ToolTip"))
        '
        'Comb_Week1
        '
        Me.Comb_Week1.AccessibleDescription = Nothing
        Me.Comb_Week1.AccessibleName = Nothing
        resources.ApplyResources(Me.Comb_Week1, "Comb_Week1")
        Me.Comb_Week1.BackColor = System.Drawing.SystemColors.Window
        Me.Comb_Week1.BackgroundImage = Nothing
        Me.Comb_Week1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Comb_Week1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Comb_Week1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Comb_Week1.Name = "Comb_Week1"
        Me.ToolTip1.SetToolTip(Me.Comb_Week1, resources.GetString("Comb_Week1.ToolTip"))
        '
        'DateTimePicker32
        '
        Me.DateTimePicker32.AccessibleDescription = Nothing
        Me.DateTimePicker32.AccessibleName = Nothing
        resources.ApplyResources(Me.DateTimePicker32, "DateTimePicker32")
        Me.DateTimePicker32.BackgroundImage = Nothing
        Me.DateTimePicker32.CalendarFont = Nothing
        Me.DateTimePicker32.Font = Nothing
        Me.DateTimePicker32.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker32.Name = "DateTimePicker32"
        Me.DateTimePicker32.ShowUpDown = True
        Me.ToolTip1.SetToolTip(Me.DateTimePicker32, resources.GetString("DateTimePicker32.ToolTip"))
        Me.DateTimePicker32.Value = New Date(2012, 10, 22, 0, 0, 0, 0)
        '
        'DateTimePicker16
        '
        Me.DateTimePicker16.AccessibleDescription = Nothing
        Me.DateTimePicker16.AccessibleName = Nothing
        resources.ApplyResources(Me.DateTimePicker16, "DateTimePicker16")
        Me.DateTimePicker16.BackgroundImage = Nothing
        Me.DateTimePicker16.CalendarFont = Nothing
        Me.DateTimePicker16.Font = Nothing
        Me.DateTimePicker16.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker16.Name = "DateTimePicker16"
        Me.DateTimePicker16.ShowUpDown = True
        Me.ToolTip1.SetToolTip(Me.DateTimePicker16, resources.GetString("DateTimePicker16.ToolTip"))
        Me.DateTimePicker16.Value = New Date(2012, 10, 22, 0, 0, 0, 0)
        '
        'DateTimePicker31
        '
        Me.DateTimePicker31.AccessibleDescription = Nothing
        Me.DateTimePicker31.AccessibleName = Nothing
        resources.ApplyResources(Me.DateTimePicker31, "DateTimePicker31")
        Me.DateTimePicker31.BackgroundImage = Nothing
        Me.DateTimePicker31.CalendarFont = Nothing
        Me.DateTimePicker31.Font = Nothing
        Me.DateTimePicker31.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker31.Name = "DateTimePicker31"
        Me.DateTimePicker31.ShowUpDown = True
        Me.ToolTip1.SetToolTip(Me.DateTimePicker31, resources.GetString("DateTimePicker31.ToolTip"))
        Me.DateTimePicker31.Value = New Date(2012, 10, 22, 0, 0, 0, 0)
        '
        'DateTimePicker14
        '
        Me.DateTimePicker14.AccessibleDescription = Nothing
        Me.DateTimePicker14.AccessibleName = Nothing
        resources.ApplyResources(Me.DateTimePicker14, "DateTimePicker14")
        Me.DateTimePicker14.BackgroundImage = Nothing
        Me.DateTimePicker14.CalendarFont = Nothing
        Me.DateTimePicker14.Font = Nothing
        Me.DateTimePicker14.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker14.Name = "DateTimePicker14"
        Me.DateTimePicker14.ShowUpDown = True
        Me.ToolTip1.SetToolTip(Me.DateTimePicker14, resources.GetString("DateTimePicker14.ToolTip"))
        Me.DateTimePicker14.Value = New Date(2012, 10, 22, 0, 0, 0, 0)
        '
        'DateTimePicker30
        '
        Me.DateTimePicker30.AccessibleDescription = Nothing
        Me.DateTimePicker30.AccessibleName = Nothing
        resources.ApplyResources(Me.DateTimePicker30, "DateTimePicker30")
        Me.DateTimePicker30.BackgroundImage = Nothing
        Me.DateTimePicker30.CalendarFont = Nothing
        Me.DateTimePicker30.Font = Nothing
        Me.DateTimePicker30.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker30.Name = "DateTimePicker30"
        Me.DateTimePicker30.ShowUpDown = True
        Me.ToolTip1.SetToolTip(Me.DateTimePicker30, resources.GetString("DateTimePicker30.ToolTip"))
        Me.DateTimePicker30.Value = New Date(2012, 10, 22, 0, 0, 0, 0)
        '
        'DateTimePicker12
        '
        Me.DateTimePicker12.AccessibleDescription = Nothing
        Me.DateTimePicker12.AccessibleName = Nothing
        resources.ApplyResources(Me.DateTimePicker12, "DateTimePicker12")
        Me.DateTimePicker12.BackgroundImage = Nothing
        Me.DateTimePicker12.CalendarFont = Nothing
        Me.DateTimePicker12.Font = Nothing
        Me.DateTimePicker12.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker12.Name = "DateTimePicker12"
        Me.DateTimePicker12.ShowUpDown = True
        Me.ToolTip1.SetToolTip(Me.DateTimePicker12, resources.GetString("DateTimePicker12.ToolTip"))
        Me.DateTimePicker12.Value = New Date(2012, 10, 22, 0, 0, 0, 0)
        '
        'DateTimePicker29
        '
        Me.DateTimePicker29.AccessibleDescription = Nothing
        Me.DateTimePicker29.AccessibleName = Nothing
        resources.ApplyResources(Me.DateTimePicker29, "DateTimePicker29")
        Me.DateTimePicker29.BackgroundImage = Nothing
        Me.DateTimePicker29.CalendarFont = Nothing
        Me.DateTimePicker29.Font = Nothing
        Me.DateTimePicker29.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker29.Name = "DateTimePicker29"
        Me.DateTimePicker29.ShowUpDown = True
        Me.ToolTip1.SetToolTip(Me.DateTimePicker29, resources.GetString("DateTimePicker29.ToolTip"))
        Me.DateTimePicker29.Value = New Date(2012, 10, 22, 0, 0, 0, 0)
        '
        'DateTimePicker10
        '
        Me.DateTimePicker10.AccessibleDescription = Nothing
        Me.DateTimePicker10.AccessibleName = Nothing
        resources.ApplyResources(Me.DateTimePicker10, "DateTimePicker10")
        Me.DateTimePicker10.BackgroundImage = Nothing
        Me.DateTimePicker10.CalendarFont = Nothing
        Me.DateTimePicker10.Font = Nothing
        Me.DateTimePicker10.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker10.Name = "DateTimePicker10"
        Me.DateTimePicker10.ShowUpDown = True
        Me.ToolTip1.SetToolTip(Me.DateTimePicker10, resources.GetString("DateTimePicker10.ToolTip"))
        Me.DateTimePicker10.Value = New Date(2012, 10, 22, 0, 0, 0, 0)
        '
        'DateTimePicker28
        '
        Me.DateTimePicker28.AccessibleDescription = Nothing
        Me.DateTimePicker28.AccessibleName = Nothing
        resources.ApplyResources(Me.DateTimePicker28, "DateTimePicker28")
        Me.DateTimePicker28.BackgroundImage = Nothing
        Me.DateTimePicker28.CalendarFont = Nothing
        Me.DateTimePicker28.Font = Nothing
        Me.DateTimePicker28.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker28.Name = "DateTimePicker28"
        Me.DateTimePicker28.ShowUpDown = True
        Me.ToolTip1.SetToolTip(Me.DateTimePicker28, resources.GetString("DateTimePicker28.ToolTip"))
        Me.DateTimePicker28.Value = New Date(2012, 10, 22, 0, 0, 0, 0)
        '
        'DateTimePicker8
        '
        Me.DateTimePicker8.AccessibleDescription = Nothing
        Me.DateTimePicker8.AccessibleName = Nothing
        resources.ApplyResources(Me.DateTimePicker8, "DateTimePicker8")
        Me.DateTimePicker8.BackgroundImage = Nothing
        Me.DateTimePicker8.CalendarFont = Nothing
        Me.DateTimePicker8.Font = Nothing
        Me.DateTimePicker8.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker8.Name = "DateTimePicker8"
        Me.DateTimePicker8.ShowUpDown = True
        Me.ToolTip1.SetToolTip(Me.DateTimePicker8, resources.GetString("DateTimePicker8.ToolTip"))
        Me.DateTimePicker8.Value = New Date(2012, 10, 22, 0, 0, 0, 0)
        '
        'DateTimePicker27
        '
        Me.DateTimePicker27.AccessibleDescription = Nothing
        Me.DateTimePicker27.AccessibleName = Nothing
        resources.ApplyResources(Me.DateTimePicker27, "DateTimePicker27")
        Me.DateTimePicker27.BackgroundImage = Nothing
        Me.DateTimePicker27.CalendarFont = Nothing
        Me.DateTimePicker27.Font = Nothing
        Me.DateTimePicker27.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker27.Name = "DateTimePicker27"
        Me.DateTimePicker27.ShowUpDown = True
        Me.ToolTip1.SetToolTip(Me.DateTimePicker27, resources.GetString("DateTimePicker27.ToolTip"))
        Me.DateTimePicker27.Value = New Date(2012, 10, 22, 0, 0, 0, 0)
        '
        'DateTimePicker6
        '
        Me.DateTimePicker6.AccessibleDescription = Nothing
        Me.DateTimePicker6.AccessibleName = Nothing
        resources.ApplyResources(Me.DateTimePicker6, "DateTimePicker6")
        Me.DateTimePicker6.BackgroundImage = Nothing
        Me.DateTimePicker6.CalendarFont = Nothing
        Me.DateTimePicker6.Font = Nothing
        Me.DateTimePicker6.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker6.Name = "DateTimePicker6"
        Me.DateTimePicker6.ShowUpDown = True
        Me.ToolTip1.SetToolTip(Me.DateTimePicker6, resources.GetString("DateTimePicker6.ToolTip"))
        Me.DateTimePicker6.Value = New Date(2012, 10, 22, 0, 0, 0, 0)
        '
        'DateTimePicker26
        '
        Me.DateTimePicker26.AccessibleDescription = Nothing
        Me.DateTimePicker26.AccessibleName = Nothing
        resources.ApplyResources(Me.DateTimePicker26, "DateTimePicker26")
        Me.DateTimePicker26.BackgroundImage = Nothing
        Me.DateTimePicker26.CalendarFont = Nothing
        Me.DateTimePicker26.Font = Nothing
        Me.DateTimePicker26.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker26.Name = "DateTimePicker26"
        Me.DateTimePicker26.ShowUpDown = True
        Me.ToolTip1.SetToolTip(Me.DateTimePicker26, resources.GetString("DateTimePicker26.ToolTip"))
        Me.DateTimePicker26.Value = New Date(2012, 10, 22, 0, 0, 0, 0)
        '
        'DateTimePicker4
        '
        Me.DateTimePicker4.AccessibleDescription = Nothing
        Me.DateTimePicker4.AccessibleName = Nothing
        resources.ApplyResources(Me.DateTimePicker4, "DateTimePicker4")
        Me.DateTimePicker4.BackgroundImage = Nothing
        Me.DateTimePicker4.CalendarFont = Nothing
        Me.DateTimePicker4.Font = Nothing
        Me.DateTimePicker4.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker4.Name = "DateTimePicker4"
        Me.DateTimePicker4.ShowUpDown = True
        Me.ToolTip1.SetToolTip(Me.DateTimePicker4, resources.GetString("DateTimePicker4.ToolTip"))
        Me.DateTimePicker4.Value = New Date(2012, 10, 22, 0, 0, 0, 0)
        '
        'DateTimePicker25
        '
        Me.DateTimePicker25.AccessibleDescription = Nothing
        Me.DateTimePicker25.AccessibleName = Nothing
        resources.ApplyResources(Me.DateTimePicker25, "DateTimePicker25")
        Me.DateTimePicker25.BackgroundImage = Nothing
        Me.DateTimePicker25.CalendarFont = Nothing
        Me.DateTimePicker25.Font = Nothing
        Me.DateTimePicker25.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker25.Name = "DateTimePicker25"
        Me.DateTimePicker25.ShowUpDown = True
        Me.ToolTip1.SetToolTip(Me.DateTimePicker25, resources.GetString("DateTimePicker25.ToolTip"))
        Me.DateTimePicker25.Value = New Date(2012, 10, 22, 0, 0, 0, 0)
        '
        'DateTimePicker15
        '
        Me.DateTimePicker15.AccessibleDescription = Nothing
        Me.DateTimePicker15.AccessibleName = Nothing
        resources.ApplyResources(Me.DateTimePicker15, "DateTimePicker15")
        Me.DateTimePicker15.BackgroundImage = Nothing
        Me.DateTimePicker15.CalendarFont = Nothing
        Me.DateTimePicker15.Font = Nothing
        Me.DateTimePicker15.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker15.Name = "DateTimePicker15"
        Me.DateTimePicker15.ShowUpDown = True
        Me.ToolTip1.SetToolTip(Me.DateTimePicker15, resources.GetString("DateTimePicker15.ToolTip"))
        Me.DateTimePicker15.Value = New Date(2012, 10, 22, 0, 0, 0, 0)
        '
        'DateTimePicker24
        '
        Me.DateTimePicker24.AccessibleDescription = Nothing
        Me.DateTimePicker24.AccessibleName = Nothing
        resources.ApplyResources(Me.DateTimePicker24, "DateTimePicker24")
        Me.DateTimePicker24.BackgroundImage = Nothing
        Me.DateTimePicker24.CalendarFont = Nothing
        Me.DateTimePicker24.Font = Nothing
        Me.DateTimePicker24.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker24.Name = "DateTimePicker24"
        Me.DateTimePicker24.ShowUpDown = True
        Me.ToolTip1.SetToolTip(Me.DateTimePicker24, resources.GetString("DateTimePicker24.ToolTip"))
        Me.DateTimePicker24.Value = New Date(2012, 10, 22, 0, 0, 0, 0)
        '
        'DateTimePicker13
        '
        Me.DateTimePicker13.AccessibleDescription = Nothing
        Me.DateTimePicker13.AccessibleName = Nothing
        resources.ApplyResources(Me.DateTimePicker13, "DateTimePicker13")
        Me.DateTimePicker13.BackgroundImage = Nothing
        Me.DateTimePicker13.CalendarFont = Nothing
        Me.DateTimePicker13.Font = Nothing
        Me.DateTimePicker13.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker13.Name = "DateTimePicker13"
        Me.DateTimePicker13.ShowUpDown = True
        Me.ToolTip1.SetToolTip(Me.DateTimePicker13, resources.GetString("DateTimePicker13.ToolTip"))
        Me.DateTimePicker13.Value = New Date(2012, 10, 22, 0, 0, 0, 0)
        '
        'DateTimePicker23
        '
        Me.DateTimePicker23.AccessibleDescription = Nothing
        Me.DateTimePicker23.AccessibleName = Nothing
        resources.ApplyResources(Me.DateTimePicker23, "DateTimePicker23")
        Me.DateTimePicker23.BackgroundImage = Nothing
        Me.DateTimePicker23.CalendarFont = Nothing
        Me.DateTimePicker23.Font = Nothing
        Me.DateTimePicker23.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker23.Name = "DateTimePicker23"
        Me.DateTimePicker23.ShowUpDown = True
        Me.ToolTip1.SetToolTip(Me.DateTimePicker23, resources.GetString("DateTimePicker23.ToolTip"))
        Me.DateTimePicker23.Value = New Date(2012, 10, 22, 0, 0, 0, 0)
        '
        'DateTimePicker11
        '
        Me.DateTimePicker11.AccessibleDescription = Nothing
        Me.DateTimePicker11.AccessibleName = Nothing
        resources.ApplyResources(Me.DateTimePicker11, "DateTimePicker11")
        Me.DateTimePicker11.BackgroundImage = Nothing
        Me.DateTimePicker11.CalendarFont = Nothing
        Me.DateTimePicker11.Font = Nothing
        Me.DateTimePicker11.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker11.Name = "DateTimePicker11"
        Me.DateTimePicker11.ShowUpDown = True
        Me.ToolTip1.SetToolTip(Me.DateTimePicker11, resources.GetString("DateTimePicker11.ToolTip"))
        Me.DateTimePicker11.Value = New Date(2012, 10, 22, 0, 0, 0, 0)
        '
        'DateTimePicker22
        '
        Me.DateTimePicker22.AccessibleDescription = Nothing
        Me.DateTimePicker22.AccessibleName = Nothing
        resources.ApplyResources(Me.DateTimePicker22, "DateTimePicker22")
        Me.DateTimePicker22.BackgroundImage = Nothing
        Me.DateTimePicker22.CalendarFont = Nothing
        Me.DateTimePicker22.Font = Nothing
        Me.DateTimePicker22.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker22.Name = "DateTimePicker22"
        Me.DateTimePicker22.ShowUpDown = True
        Me.ToolTip1.SetToolTip(Me.DateTimePicker22, resources.GetString("DateTimePicker22.ToolTip"))
        Me.DateTimePicker22.Value = New Date(2012, 10, 22, 0, 0, 0, 0)
        '
        'DateTimePicker9
        '
        Me.DateTimePicker9.AccessibleDescription = Nothing
        Me.DateTimePicker9.AccessibleName = Nothing
        resources.ApplyResources(Me.DateTimePicker9, "DateTimePicker9")
        Me.DateTimePicker9.BackgroundImage = Nothing
        Me.DateTimePicker9.CalendarFont = Nothing
        Me.DateTimePicker9.Font = Nothing
        Me.DateTimePicker9.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker9.Name = "DateTimePicker9"
        Me.DateTimePicker9.ShowUpDown = True
        Me.ToolTip1.SetToolTip(Me.DateTimePicker9, resources.GetString("DateTimePicker9.ToolTip"))
        Me.DateTimePicker9.Value = New Date(2012, 10, 22, 0, 0, 0, 0)
        '
        'DateTimePicker21
        '
        Me.DateTimePicker21.AccessibleDescription = Nothing
        Me.DateTimePicker21.AccessibleName = Nothing
        resources.ApplyResources(Me.DateTimePicker21, "DateTimePicker21")
        Me.DateTimePicker21.BackgroundImage = Nothing
        Me.DateTimePicker21.CalendarFont = Nothing
        Me.DateTimePicker21.Font = Nothing
        Me.DateTimePicker21.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker21.Name = "DateTimePicker21"
        Me.DateTimePicker21.ShowUpDown = True
        Me.ToolTip1.SetToolTip(Me.DateTimePicker21, resources.GetString("DateTimePicker21.ToolTip"))
        Me.DateTimePicker21.Value = New Date(2012, 10, 22, 0, 0, 0, 0)
        '
        'DateTimePicker7
        '
        Me.DateTimePicker7.AccessibleDescription = Nothing
        Me.DateTimePicker7.AccessibleName = Nothing
        resources.ApplyResources(Me.DateTimePicker7, "DateTimePicker7")
        Me.DateTimePicker7.BackgroundImage = Nothing
        Me.DateTimePicker7.CalendarFont = Nothing
        Me.DateTimePicker7.Font = Nothing
        Me.DateTimePicker7.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker7.Name = "DateTimePicker7"
        Me.DateTimePicker7.ShowUpDown = True
        Me.ToolTip1.SetToolTip(Me.DateTimePicker7, resources.GetString("DateTimePicker7.ToolTip"))
        Me.DateTimePicker7.Value = New Date(2012, 10, 22, 0, 0, 0, 0)
        '
        'DateTimePicker20
        '
        Me.DateTimePicker20.AccessibleDescription = Nothing
        Me.DateTimePicker20.AccessibleName = Nothing
        resources.ApplyResources(Me.DateTimePicker20, "DateTimePicker20")
        Me.DateTimePicker20.BackgroundImage = Nothing
        Me.DateTimePicker20.CalendarFont = Nothing
        Me.DateTimePicker20.Font = Nothing
        Me.DateTimePicker20.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker20.Name = "DateTimePicker20"
        Me.DateTimePicker20.ShowUpDown = True
        Me.ToolTip1.SetToolTip(Me.DateTimePicker20, resources.GetString("DateTimePicker20.ToolTip"))
        Me.DateTimePicker20.Value = New Date(2012, 10, 22, 0, 0, 0, 0)
        '
        'DateTimePicker5
        '
        Me.DateTimePicker5.AccessibleDescription = Nothing
        Me.DateTimePicker5.AccessibleName = Nothing
        resources.ApplyResources(Me.DateTimePicker5, "DateTimePicker5")
        Me.DateTimePicker5.BackgroundImage = Nothing
        Me.DateTimePicker5.CalendarFont = Nothing
        Me.DateTimePicker5.Font = Nothing
        Me.DateTimePicker5.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker5.Name = "DateTimePicker5"
        Me.DateTimePicker5.ShowUpDown = True
        Me.ToolTip1.SetToolTip(Me.DateTimePicker5, resources.GetString("DateTimePicker5.ToolTip"))
        Me.DateTimePicker5.Value = New Date(2012, 10, 22, 0, 0, 0, 0)
        '
        'DateTimePicker19
        '
        Me.DateTimePicker19.AccessibleDescription = Nothing
        Me.DateTimePicker19.AccessibleName = Nothing
        resources.ApplyResources(Me.DateTimePicker19, "DateTimePicker19")
        Me.DateTimePicker19.BackgroundImage = Nothing
        Me.DateTimePicker19.CalendarFont = Nothing
        Me.DateTimePicker19.Font = Nothing
        Me.DateTimePicker19.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker19.Name = "DateTimePicker19"
        Me.DateTimePicker19.ShowUpDown = True
        Me.ToolTip1.SetToolTip(Me.DateTimePicker19, resources.GetString("DateTimePicker19.ToolTip"))
        Me.DateTimePicker19.Value = New Date(2012, 10, 22, 0, 0, 0, 0)
        '
        'DateTimePicker3
        '
        Me.DateTimePicker3.AccessibleDescription = Nothing
        Me.DateTimePicker3.AccessibleName = Nothing
        resources.ApplyResources(Me.DateTimePicker3, "DateTimePicker3")
        Me.DateTimePicker3.BackgroundImage = Nothing
        Me.DateTimePicker3.CalendarFont = Nothing
        Me.DateTimePicker3.Font = Nothing
        Me.DateTimePicker3.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker3.Name = "DateTimePicker3"
        Me.DateTimePicker3.ShowUpDown = True
        Me.ToolTip1.SetToolTip(Me.DateTimePicker3, resources.GetString("DateTimePicker3.ToolTip"))
        Me.DateTimePicker3.Value = New Date(2012, 10, 22, 0, 0, 0, 0)
        '
        'DateTimePicker18
        '
        Me.DateTimePicker18.AccessibleDescription = Nothing
        Me.DateTimePicker18.AccessibleName = Nothing
        resources.ApplyResources(Me.DateTimePicker18, "DateTimePicker18")
        Me.DateTimePicker18.BackgroundImage = Nothing
        Me.DateTimePicker18.CalendarFont = Nothing
        Me.DateTimePicker18.Font = Nothing
        Me.DateTimePicker18.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker18.Name = "DateTimePicker18"
        Me.DateTimePicker18.ShowUpDown = True
        Me.ToolTip1.SetToolTip(Me.DateTimePicker18, resources.GetString("DateTimePicker18.ToolTip"))
        Me.DateTimePicker18.Value = New Date(2012, 10, 22, 0, 0, 0, 0)
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.AccessibleDescription = Nothing
        Me.DateTimePicker2.AccessibleName = Nothing
        resources.ApplyResources(Me.DateTimePicker2, "DateTimePicker2")
        Me.DateTimePicker2.BackgroundImage = Nothing
        Me.DateTimePicker2.CalendarFont = Nothing
        Me.DateTimePicker2.Font = Nothing
        Me.DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.ShowUpDown = True
        Me.ToolTip1.SetToolTip(Me.DateTimePicker2, resources.GetString("DateTimePicker2.ToolTip"))
        Me.DateTimePicker2.Value = New Date(2012, 10, 22, 0, 0, 0, 0)
        '
        'DateTimePicker17
        '
        Me.DateTimePicker17.AccessibleDescription = Nothing
        Me.DateTimePicker17.AccessibleName = Nothing
        resources.ApplyResources(Me.DateTimePicker17, "DateTimePicker17")
        Me.DateTimePicker17.BackgroundImage = Nothing
        Me.DateTimePicker17.CalendarFont = Nothing
        Me.DateTimePicker17.Font = Nothing
        Me.DateTimePicker17.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker17.Name = "DateTimePicker17"
        Me.DateTimePicker17.ShowUpDown = True
        Me.ToolTip1.SetToolTip(Me.DateTimePicker17, resources.GetString("DateTimePicker17.ToolTip"))
        Me.DateTimePicker17.Value = New Date(2012, 10, 22, 0, 0, 0, 0)
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.AccessibleDescription = Nothing
        Me.DateTimePicker1.AccessibleName = Nothing
        resources.ApplyResources(Me.DateTimePicker1, "DateTimePicker1")
        Me.DateTimePicker1.BackgroundImage = Nothing
        Me.DateTimePicker1.CalendarFont = Nothing
        Me.DateTimePicker1.Font = Nothing
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.ShowUpDown = True
        Me.ToolTip1.SetToolTip(Me.DateTimePicker1, resources.GetString("DateTimePicker1.ToolTip"))
        Me.DateTimePicker1.Value = New Date(2012, 10, 22, 0, 0, 0, 0)
        '
        'Label13
        '
        Me.Label13.AccessibleDescription = Nothing
        Me.Label13.AccessibleName = Nothing
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.Name = "Label13"
        Me.ToolTip1.SetToolTip(Me.Label13, resources.GetString("Label13.ToolTip"))
        '
        'Label10
        '
        Me.Label10.AccessibleDescription = Nothing
        Me.Label10.AccessibleName = Nothing
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Name = "Label10"
        Me.ToolTip1.SetToolTip(Me.Label10, resources.GetString("Label10.ToolTip"))
        '
        'Label12
        '
        Me.Label12.AccessibleDescription = Nothing
        Me.Label12.AccessibleName = Nothing
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.Name = "Label12"
        Me.ToolTip1.SetToolTip(Me.Label12, resources.GetString("Label12.ToolTip"))
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = Nothing
        Me.Label2.AccessibleName = Nothing
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        Me.ToolTip1.SetToolTip(Me.Label2, resources.GetString("Label2.ToolTip"))
        '
        'Label11
        '
        Me.Label11.AccessibleDescription = Nothing
        Me.Label11.AccessibleName = Nothing
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.Name = "Label11"
        Me.ToolTip1.SetToolTip(Me.Label11, resources.GetString("Label11.ToolTip"))
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = Nothing
        Me.Label1.AccessibleName = Nothing
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        Me.ToolTip1.SetToolTip(Me.Label1, resources.GetString("Label1.ToolTip"))
        '
        'Label28
        '
        Me.Label28.AccessibleDescription = Nothing
        Me.Label28.AccessibleName = Nothing
        resources.ApplyResources(Me.Label28, "Label28")
        Me.Label28.Font = Nothing
        Me.Label28.Name = "Label28"
        Me.ToolTip1.SetToolTip(Me.Label28, resources.GetString("Label28.ToolTip"))
        '
        'Label27
        '
        Me.Label27.AccessibleDescription = Nothing
        Me.Label27.AccessibleName = Nothing
        resources.ApplyResources(Me.Label27, "Label27")
        Me.Label27.Font = Nothing
        Me.Label27.Name = "Label27"
        Me.ToolTip1.SetToolTip(Me.Label27, resources.GetString("Label27.ToolTip"))
        '
        'Label26
        '
        Me.Label26.AccessibleDescription = Nothing
        Me.Label26.AccessibleName = Nothing
        resources.ApplyResources(Me.Label26, "Label26")
        Me.Label26.Font = Nothing
        Me.Label26.Name = "Label26"
        Me.ToolTip1.SetToolTip(Me.Label26, resources.GetString("Label26.ToolTip"))
        '
        'Label25
        '
        Me.Label25.AccessibleDescription = Nothing
        Me.Label25.AccessibleName = Nothing
        resources.ApplyResources(Me.Label25, "Label25")
        Me.Label25.Font = Nothing
        Me.Label25.Name = "Label25"
        Me.ToolTip1.SetToolTip(Me.Label25, resources.GetString("Label25.ToolTip"))
        '
        'Label24
        '
        Me.Label24.AccessibleDescription = Nothing
        Me.Label24.AccessibleName = Nothing
        resources.ApplyResources(Me.Label24, "Label24")
        Me.Label24.Font = Nothing
        Me.Label24.Name = "Label24"
        Me.ToolTip1.SetToolTip(Me.Label24, resources.GetString("Label24.ToolTip"))
        '
        'Label23
        '
        Me.Label23.AccessibleDescription = Nothing
        Me.Label23.AccessibleName = Nothing
        resources.ApplyResources(Me.Label23, "Label23")
        Me.Label23.Font = Nothing
        Me.Label23.Name = "Label23"
        Me.ToolTip1.SetToolTip(Me.Label23, resources.GetString("Label23.ToolTip"))
        '
        'Label22
        '
        Me.Label22.AccessibleDescription = Nothing
        Me.Label22.AccessibleName = Nothing
        resources.ApplyResources(Me.Label22, "Label22")
        Me.Label22.Font = Nothing
        Me.Label22.Name = "Label22"
        Me.ToolTip1.SetToolTip(Me.Label22, resources.GetString("Label22.ToolTip"))
        '
        'Label21
        '
        Me.Label21.AccessibleDescription = Nothing
        Me.Label21.AccessibleName = Nothing
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Label21.Font = Nothing
        Me.Label21.Name = "Label21"
        Me.ToolTip1.SetToolTip(Me.Label21, resources.GetString("Label21.ToolTip"))
        '
        'Panel5
        '
        Me.Panel5.AccessibleDescription = Nothing
        Me.Panel5.AccessibleName = Nothing
        resources.ApplyResources(Me.Panel5, "Panel5")
        Me.Panel5.BackgroundImage = Nothing
        Me.Panel5.Controls.Add(Me.Panel7)
        Me.Panel5.Controls.Add(Me.Panel6)
        Me.Panel5.Font = Nothing
        Me.Panel5.Name = "Panel5"
        Me.ToolTip1.SetToolTip(Me.Panel5, resources.GetString("Panel5.ToolTip"))
        '
        'Panel7
        '
        Me.Panel7.AccessibleDescription = Nothing
        Me.Panel7.AccessibleName = Nothing
        resources.ApplyResources(Me.Panel7, "Panel7")
        Me.Panel7.BackgroundImage = Nothing
        Me.Panel7.Controls.Add(Me.Label32)
        Me.Panel7.Controls.Add(Me.Comb_Week)
        Me.Panel7.Font = Nothing
        Me.Panel7.Name = "Panel7"
        Me.ToolTip1.SetToolTip(Me.Panel7, resources.GetString("Panel7.ToolTip"))
        '
        'Label32
        '
        Me.Label32.AccessibleDescription = Nothing
        Me.Label32.AccessibleName = Nothing
        resources.ApplyResources(Me.Label32, "Label32")
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Name = "Label32"
        Me.ToolTip1.SetToolTip(Me.Label32, resources.GetString("Label32.ToolTip"))
        '
        'Comb_Week
        '
        Me.Comb_Week.AccessibleDescription = Nothing
        Me.Comb_Week.AccessibleName = Nothing
        resources.ApplyResources(Me.Comb_Week, "Comb_Week")
        Me.Comb_Week.BackColor = System.Drawing.SystemColors.Window
        Me.Comb_Week.BackgroundImage = Nothing
        Me.Comb_Week.Cursor = System.Windows.Forms.Cursors.Default
        Me.Comb_Week.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Comb_Week.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Comb_Week.Name = "Comb_Week"
        Me.ToolTip1.SetToolTip(Me.Comb_Week, resources.GetString("Comb_Week.ToolTip"))
        '
        'Panel6
        '
        Me.Panel6.AccessibleDescription = Nothing
        Me.Panel6.AccessibleName = Nothing
        resources.ApplyResources(Me.Panel6, "Panel6")
        Me.Panel6.BackgroundImage = Nothing
        Me.Panel6.Controls.Add(Me.DateTimePicker34)
        Me.Panel6.Controls.Add(Me.Label30)
        Me.Panel6.Controls.Add(Me.Label31)
        Me.Panel6.Controls.Add(Me.DateTimePicker33)
        Me.Panel6.Font = Nothing
        Me.Panel6.Name = "Panel6"
        Me.ToolTip1.SetToolTip(Me.Panel6, resources.GetString("Panel6.ToolTip"))
        '
        'DateTimePicker34
        '
        Me.DateTimePicker34.AccessibleDescription = Nothing
        Me.DateTimePicker34.AccessibleName = Nothing
        resources.ApplyResources(Me.DateTimePicker34, "DateTimePicker34")
        Me.DateTimePicker34.BackgroundImage = Nothing
        Me.DateTimePicker34.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker34.Name = "DateTimePicker34"
        Me.DateTimePicker34.ShowUpDown = True
        Me.ToolTip1.SetToolTip(Me.DateTimePicker34, resources.GetString("DateTimePicker34.ToolTip"))
        Me.DateTimePicker34.Value = New Date(2012, 10, 22, 0, 0, 0, 0)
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
        'Label31
        '
        Me.Label31.AccessibleDescription = Nothing
        Me.Label31.AccessibleName = Nothing
        resources.ApplyResources(Me.Label31, "Label31")
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Name = "Label31"
        Me.ToolTip1.SetToolTip(Me.Label31, resources.GetString("Label31.ToolTip"))
        '
        'DateTimePicker33
        '
        Me.DateTimePicker33.AccessibleDescription = Nothing
        Me.DateTimePicker33.AccessibleName = Nothing
        resources.ApplyResources(Me.DateTimePicker33, "DateTimePicker33")
        Me.DateTimePicker33.BackgroundImage = Nothing
        Me.DateTimePicker33.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker33.Name = "DateTimePicker33"
        Me.DateTimePicker33.ShowUpDown = True
        Me.ToolTip1.SetToolTip(Me.DateTimePicker33, resources.GetString("DateTimePicker33.ToolTip"))
        Me.DateTimePicker33.Value = New Date(2012, 10, 22, 0, 0, 0, 0)
        '
        'Panel8
        '
        Me.Panel8.AccessibleDescription = Nothing
        Me.Panel8.AccessibleName = Nothing
        resources.ApplyResources(Me.Panel8, "Panel8")
        Me.Panel8.BackgroundImage = Nothing
        Me.Panel8.Controls.Add(Me.Comb_Timer_Mode_Select)
        Me.Panel8.Controls.Add(Me.Label9)
        Me.Panel8.Font = Nothing
        Me.Panel8.Name = "Panel8"
        Me.ToolTip1.SetToolTip(Me.Panel8, resources.GetString("Panel8.ToolTip"))
        '
        'Comb_Timer_Mode_Select
        '
        Me.Comb_Timer_Mode_Select.AccessibleDescription = Nothing
        Me.Comb_Timer_Mode_Select.AccessibleName = Nothing
        resources.ApplyResources(Me.Comb_Timer_Mode_Select, "Comb_Timer_Mode_Select")
        Me.Comb_Timer_Mode_Select.BackColor = System.Drawing.SystemColors.Window
        Me.Comb_Timer_Mode_Select.BackgroundImage = Nothing
        Me.Comb_Timer_Mode_Select.Cursor = System.Windows.Forms.Cursors.Default
        Me.Comb_Timer_Mode_Select.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Comb_Timer_Mode_Select.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Comb_Timer_Mode_Select.Name = "Comb_Timer_Mode_Select"
        Me.ToolTip1.SetToolTip(Me.Comb_Timer_Mode_Select, resources.GetString("Comb_Timer_Mode_Select.ToolTip"))
        '
        'Label9
        '
        Me.Label9.AccessibleDescription = Nothing
        Me.Label9.AccessibleName = Nothing
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Name = "Label9"
        Me.ToolTip1.SetToolTip(Me.Label9, resources.GetString("Label9.ToolTip"))
        '
        'GroupBox2
        '
        Me.GroupBox2.AccessibleDescription = Nothing
        Me.GroupBox2.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.BackgroundImage = Nothing
        Me.GroupBox2.Controls.Add(Me.CheckBox2)
        Me.GroupBox2.Controls.Add(Me.Panel2)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.GroupBox2, resources.GetString("GroupBox2.ToolTip"))
        '
        'CheckBox2
        '
        Me.CheckBox2.AccessibleDescription = Nothing
        Me.CheckBox2.AccessibleName = Nothing
        resources.ApplyResources(Me.CheckBox2, "CheckBox2")
        Me.CheckBox2.BackgroundImage = Nothing
        Me.CheckBox2.Font = Nothing
        Me.CheckBox2.Name = "CheckBox2"
        Me.ToolTip1.SetToolTip(Me.CheckBox2, resources.GetString("CheckBox2.ToolTip"))
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.AccessibleDescription = Nothing
        Me.Panel2.AccessibleName = Nothing
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.BackgroundImage = Nothing
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Label29)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.TextBox1)
        Me.Panel2.Controls.Add(Me.TextBox2)
        Me.Panel2.Controls.Add(Me.TextBox3)
        Me.Panel2.Controls.Add(Me.TextBox5)
        Me.Panel2.Controls.Add(Me.TextBox4)
        Me.Panel2.ForeColor = System.Drawing.Color.Black
        Me.Panel2.Name = "Panel2"
        Me.ToolTip1.SetToolTip(Me.Panel2, resources.GetString("Panel2.ToolTip"))
        '
        'Label8
        '
        Me.Label8.AccessibleDescription = Nothing
        Me.Label8.AccessibleName = Nothing
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        Me.ToolTip1.SetToolTip(Me.Label8, resources.GetString("Label8.ToolTip"))
        '
        'Label7
        '
        Me.Label7.AccessibleDescription = Nothing
        Me.Label7.AccessibleName = Nothing
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Font = Nothing
        Me.Label7.Name = "Label7"
        Me.ToolTip1.SetToolTip(Me.Label7, resources.GetString("Label7.ToolTip"))
        '
        'Label6
        '
        Me.Label6.AccessibleDescription = Nothing
        Me.Label6.AccessibleName = Nothing
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Font = Nothing
        Me.Label6.Name = "Label6"
        Me.ToolTip1.SetToolTip(Me.Label6, resources.GetString("Label6.ToolTip"))
        '
        'Label5
        '
        Me.Label5.AccessibleDescription = Nothing
        Me.Label5.AccessibleName = Nothing
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Font = Nothing
        Me.Label5.Name = "Label5"
        Me.ToolTip1.SetToolTip(Me.Label5, resources.GetString("Label5.ToolTip"))
        '
        'Label29
        '
        Me.Label29.AccessibleDescription = Nothing
        Me.Label29.AccessibleName = Nothing
        resources.ApplyResources(Me.Label29, "Label29")
        Me.Label29.Font = Nothing
        Me.Label29.Name = "Label29"
        Me.ToolTip1.SetToolTip(Me.Label29, resources.GetString("Label29.ToolTip"))
        '
        'Label4
        '
        Me.Label4.AccessibleDescription = Nothing
        Me.Label4.AccessibleName = Nothing
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Font = Nothing
        Me.Label4.Name = "Label4"
        Me.ToolTip1.SetToolTip(Me.Label4, resources.GetString("Label4.ToolTip"))
        '
        'TextBox1
        '
        Me.TextBox1.AccessibleDescription = Nothing
        Me.TextBox1.AccessibleName = Nothing
        resources.ApplyResources(Me.TextBox1, "TextBox1")
        Me.TextBox1.BackgroundImage = Nothing
        Me.TextBox1.Font = Nothing
        Me.TextBox1.Name = "TextBox1"
        Me.ToolTip1.SetToolTip(Me.TextBox1, resources.GetString("TextBox1.ToolTip"))
        '
        'TextBox2
        '
        Me.TextBox2.AccessibleDescription = Nothing
        Me.TextBox2.AccessibleName = Nothing
        resources.ApplyResources(Me.TextBox2, "TextBox2")
        Me.TextBox2.BackgroundImage = Nothing
        Me.TextBox2.Font = Nothing
        Me.TextBox2.Name = "TextBox2"
        Me.ToolTip1.SetToolTip(Me.TextBox2, resources.GetString("TextBox2.ToolTip"))
        '
        'TextBox3
        '
        Me.TextBox3.AccessibleDescription = Nothing
        Me.TextBox3.AccessibleName = Nothing
        resources.ApplyResources(Me.TextBox3, "TextBox3")
        Me.TextBox3.BackgroundImage = Nothing
        Me.TextBox3.Font = Nothing
        Me.TextBox3.Name = "TextBox3"
        Me.ToolTip1.SetToolTip(Me.TextBox3, resources.GetString("TextBox3.ToolTip"))
        '
        'TextBox5
        '
        Me.TextBox5.AccessibleDescription = Nothing
        Me.TextBox5.AccessibleName = Nothing
        resources.ApplyResources(Me.TextBox5, "TextBox5")
        Me.TextBox5.BackgroundImage = Nothing
        Me.TextBox5.Font = Nothing
        Me.TextBox5.Name = "TextBox5"
        Me.ToolTip1.SetToolTip(Me.TextBox5, resources.GetString("TextBox5.ToolTip"))
        '
        'TextBox4
        '
        Me.TextBox4.AccessibleDescription = Nothing
        Me.TextBox4.AccessibleName = Nothing
        resources.ApplyResources(Me.TextBox4, "TextBox4")
        Me.TextBox4.BackgroundImage = Nothing
        Me.TextBox4.Font = Nothing
        Me.TextBox4.Name = "TextBox4"
        Me.ToolTip1.SetToolTip(Me.TextBox4, resources.GetString("TextBox4.ToolTip"))
        '
        'ToolTip1
        '
        Me.ToolTip1.ForeColor = System.Drawing.Color.Red
        '
        'Frm_GSM
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        resources.ApplyResources(Me, "$this")
        Me.BackgroundImage = Nothing
        Me.Controls.Add(Me.Panel1)
        Me.Icon = Nothing
        Me.Name = "Frm_GSM"
        Me.ToolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.Panel1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Public WithEvents Comb_Timer_Mode_Select As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Comb_Week1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Comb_Week8 As System.Windows.Forms.ComboBox
    Public WithEvents Comb_Week7 As System.Windows.Forms.ComboBox
    Public WithEvents Comb_Week6 As System.Windows.Forms.ComboBox
    Public WithEvents Comb_Week5 As System.Windows.Forms.ComboBox
    Public WithEvents Comb_Week4 As System.Windows.Forms.ComboBox
    Public WithEvents Comb_Week3 As System.Windows.Forms.ComboBox
    Public WithEvents Comb_Week2 As System.Windows.Forms.ComboBox
    Friend WithEvents DateTimePicker16 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker14 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker12 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker10 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker8 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker6 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker4 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker15 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker13 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker11 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker9 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker7 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker5 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker3 As System.Windows.Forms.DateTimePicker
    Public WithEvents Comb_Week16 As System.Windows.Forms.ComboBox
    Public WithEvents Comb_Week15 As System.Windows.Forms.ComboBox
    Public WithEvents Comb_Week14 As System.Windows.Forms.ComboBox
    Public WithEvents Comb_Week13 As System.Windows.Forms.ComboBox
    Public WithEvents Comb_Week12 As System.Windows.Forms.ComboBox
    Public WithEvents Comb_Week11 As System.Windows.Forms.ComboBox
    Public WithEvents Comb_Week10 As System.Windows.Forms.ComboBox
    Public WithEvents Comb_Week9 As System.Windows.Forms.ComboBox
    Friend WithEvents DateTimePicker32 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker31 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker30 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker29 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker28 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker27 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker26 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker25 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker24 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker23 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker22 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker21 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker20 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker19 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker18 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker17 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Public WithEvents Comb_Week As System.Windows.Forms.ComboBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents DateTimePicker34 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker33 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Panel8 As System.Windows.Forms.Panel

End Class
