<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Input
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Input))
        Me.Panel1 = New System.Windows.Forms.Panel
        Me._Frame2_16 = New System.Windows.Forms.GroupBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label6 = New System.Windows.Forms.Label
        Me.ComboBox24 = New System.Windows.Forms.ComboBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.ComboBox17 = New System.Windows.Forms.ComboBox
        Me.ComboBox21 = New System.Windows.Forms.ComboBox
        Me.ComboBox22 = New System.Windows.Forms.ComboBox
        Me.ComboBox23 = New System.Windows.Forms.ComboBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.ComboBox16 = New System.Windows.Forms.ComboBox
        Me.ComboBox18 = New System.Windows.Forms.ComboBox
        Me.ComboBox19 = New System.Windows.Forms.ComboBox
        Me.ComboBox20 = New System.Windows.Forms.ComboBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.ComboBox32 = New System.Windows.Forms.ComboBox
        Me.ComboBox33 = New System.Windows.Forms.ComboBox
        Me.ComboBox34 = New System.Windows.Forms.ComboBox
        Me.ComboBox35 = New System.Windows.Forms.ComboBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.ComboBox31 = New System.Windows.Forms.ComboBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.TrackBar7 = New System.Windows.Forms.TrackBar
        Me.Label12 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.ComboBox12 = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.ComboBox11 = New System.Windows.Forms.ComboBox
        Me.ComboBox13 = New System.Windows.Forms.ComboBox
        Me.ComboBox14 = New System.Windows.Forms.ComboBox
        Me.ComboBox15 = New System.Windows.Forms.ComboBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.TrackBar3 = New System.Windows.Forms.TrackBar
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.ComboBox7 = New System.Windows.Forms.ComboBox
        Me.ComboBox8 = New System.Windows.Forms.ComboBox
        Me.ComboBox9 = New System.Windows.Forms.ComboBox
        Me.ComboBox10 = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.ComboBox6 = New System.Windows.Forms.ComboBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.TrackBar2 = New System.Windows.Forms.TrackBar
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.ComboBox3 = New System.Windows.Forms.ComboBox
        Me.ComboBox4 = New System.Windows.Forms.ComboBox
        Me.ComboBox5 = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.TrackBar1 = New System.Windows.Forms.TrackBar
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1.SuspendLayout()
        Me._Frame2_16.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.TrackBar7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Controls.Add(Me._Frame2_16)
        Me.Panel1.Name = "Panel1"
        '
        '_Frame2_16
        '
        resources.ApplyResources(Me._Frame2_16, "_Frame2_16")
        Me._Frame2_16.Controls.Add(Me.GroupBox5)
        Me._Frame2_16.Controls.Add(Me.Label15)
        Me._Frame2_16.Controls.Add(Me.Label14)
        Me._Frame2_16.Controls.Add(Me.Label13)
        Me._Frame2_16.Controls.Add(Me.GroupBox2)
        Me._Frame2_16.Controls.Add(Me.Label12)
        Me._Frame2_16.Controls.Add(Me.GroupBox4)
        Me._Frame2_16.Controls.Add(Me.GroupBox3)
        Me._Frame2_16.Controls.Add(Me.GroupBox1)
        Me._Frame2_16.ForeColor = System.Drawing.Color.Blue
        Me._Frame2_16.Name = "_Frame2_16"
        Me._Frame2_16.TabStop = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Panel3)
        Me.GroupBox5.Controls.Add(Me.Panel2)
        Me.GroupBox5.Controls.Add(Me.Label16)
        Me.GroupBox5.Controls.Add(Me.Label11)
        Me.GroupBox5.Controls.Add(Me.Label10)
        Me.GroupBox5.Controls.Add(Me.Label9)
        Me.GroupBox5.Controls.Add(Me.ComboBox16)
        Me.GroupBox5.Controls.Add(Me.ComboBox18)
        Me.GroupBox5.Controls.Add(Me.ComboBox19)
        Me.GroupBox5.Controls.Add(Me.ComboBox20)
        Me.GroupBox5.ForeColor = System.Drawing.Color.Blue
        resources.ApplyResources(Me.GroupBox5, "GroupBox5")
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Controls.Add(Me.ComboBox24)
        resources.ApplyResources(Me.Panel3, "Panel3")
        Me.Panel3.Name = "Panel3"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Name = "Label6"
        '
        'ComboBox24
        '
        Me.ComboBox24.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox24.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox24.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox24, "ComboBox24")
        Me.ComboBox24.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox24.Name = "ComboBox24"
        Me.ComboBox24.Tag = "0"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label17)
        Me.Panel2.Controls.Add(Me.Label22)
        Me.Panel2.Controls.Add(Me.Label23)
        Me.Panel2.Controls.Add(Me.Label24)
        Me.Panel2.Controls.Add(Me.ComboBox17)
        Me.Panel2.Controls.Add(Me.ComboBox21)
        Me.Panel2.Controls.Add(Me.ComboBox22)
        Me.Panel2.Controls.Add(Me.ComboBox23)
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.Name = "Panel2"
        '
        'Label17
        '
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Name = "Label17"
        '
        'Label22
        '
        resources.ApplyResources(Me.Label22, "Label22")
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Name = "Label22"
        '
        'Label23
        '
        resources.ApplyResources(Me.Label23, "Label23")
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Name = "Label23"
        '
        'Label24
        '
        resources.ApplyResources(Me.Label24, "Label24")
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Name = "Label24"
        '
        'ComboBox17
        '
        Me.ComboBox17.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox17.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox17.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox17, "ComboBox17")
        Me.ComboBox17.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox17.Name = "ComboBox17"
        Me.ComboBox17.Tag = "0"
        '
        'ComboBox21
        '
        Me.ComboBox21.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox21.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox21.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox21, "ComboBox21")
        Me.ComboBox21.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox21.Name = "ComboBox21"
        '
        'ComboBox22
        '
        Me.ComboBox22.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox22.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox22.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox22, "ComboBox22")
        Me.ComboBox22.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox22.Name = "ComboBox22"
        '
        'ComboBox23
        '
        Me.ComboBox23.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox23.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox23.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox23, "ComboBox23")
        Me.ComboBox23.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox23.Name = "ComboBox23"
        '
        'Label16
        '
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Name = "Label16"
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Name = "Label11"
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Name = "Label10"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Name = "Label9"
        '
        'ComboBox16
        '
        Me.ComboBox16.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox16.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox16.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox16, "ComboBox16")
        Me.ComboBox16.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox16.Name = "ComboBox16"
        Me.ComboBox16.Tag = "0"
        '
        'ComboBox18
        '
        Me.ComboBox18.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox18.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox18.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox18, "ComboBox18")
        Me.ComboBox18.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox18.Name = "ComboBox18"
        '
        'ComboBox19
        '
        Me.ComboBox19.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox19.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox19.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox19, "ComboBox19")
        Me.ComboBox19.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox19.Name = "ComboBox19"
        '
        'ComboBox20
        '
        Me.ComboBox20.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox20.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox20, "ComboBox20")
        Me.ComboBox20.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox20.Name = "ComboBox20"
        '
        'Label15
        '
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Name = "Label15"
        '
        'Label14
        '
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Name = "Label14"
        '
        'Label13
        '
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Name = "Label13"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ComboBox32)
        Me.GroupBox2.Controls.Add(Me.ComboBox33)
        Me.GroupBox2.Controls.Add(Me.ComboBox34)
        Me.GroupBox2.Controls.Add(Me.ComboBox35)
        Me.GroupBox2.Controls.Add(Me.Label25)
        Me.GroupBox2.Controls.Add(Me.ComboBox31)
        Me.GroupBox2.Controls.Add(Me.Label26)
        Me.GroupBox2.Controls.Add(Me.Label27)
        Me.GroupBox2.Controls.Add(Me.TrackBar7)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'ComboBox32
        '
        Me.ComboBox32.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox32.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox32.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox32, "ComboBox32")
        Me.ComboBox32.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox32.Name = "ComboBox32"
        Me.ComboBox32.Tag = "0"
        '
        'ComboBox33
        '
        Me.ComboBox33.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox33.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox33.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox33, "ComboBox33")
        Me.ComboBox33.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox33.Name = "ComboBox33"
        '
        'ComboBox34
        '
        Me.ComboBox34.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox34.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox34.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox34, "ComboBox34")
        Me.ComboBox34.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox34.Name = "ComboBox34"
        '
        'ComboBox35
        '
        Me.ComboBox35.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox35.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox35.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox35, "ComboBox35")
        Me.ComboBox35.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox35.Name = "ComboBox35"
        '
        'Label25
        '
        resources.ApplyResources(Me.Label25, "Label25")
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Name = "Label25"
        '
        'ComboBox31
        '
        Me.ComboBox31.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.ComboBox31, "ComboBox31")
        Me.ComboBox31.Name = "ComboBox31"
        '
        'Label26
        '
        resources.ApplyResources(Me.Label26, "Label26")
        Me.Label26.ForeColor = System.Drawing.Color.Blue
        Me.Label26.Name = "Label26"
        '
        'Label27
        '
        resources.ApplyResources(Me.Label27, "Label27")
        Me.Label27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label27.Name = "Label27"
        '
        'TrackBar7
        '
        resources.ApplyResources(Me.TrackBar7, "TrackBar7")
        Me.TrackBar7.LargeChange = 1
        Me.TrackBar7.Maximum = 200
        Me.TrackBar7.Name = "TrackBar7"
        Me.TrackBar7.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Name = "Label12"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.ComboBox12)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Controls.Add(Me.ComboBox11)
        Me.GroupBox4.Controls.Add(Me.ComboBox13)
        Me.GroupBox4.Controls.Add(Me.ComboBox14)
        Me.GroupBox4.Controls.Add(Me.ComboBox15)
        Me.GroupBox4.Controls.Add(Me.Label21)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.TrackBar3)
        resources.ApplyResources(Me.GroupBox4, "GroupBox4")
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabStop = False
        '
        'ComboBox12
        '
        Me.ComboBox12.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox12.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox12, "ComboBox12")
        Me.ComboBox12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox12.Name = "ComboBox12"
        Me.ComboBox12.Tag = "0"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Name = "Label4"
        '
        'ComboBox11
        '
        Me.ComboBox11.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox11.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.ComboBox11, "ComboBox11")
        Me.ComboBox11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox11.Name = "ComboBox11"
        '
        'ComboBox13
        '
        Me.ComboBox13.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox13.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox13, "ComboBox13")
        Me.ComboBox13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox13.Name = "ComboBox13"
        '
        'ComboBox14
        '
        Me.ComboBox14.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox14.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox14, "ComboBox14")
        Me.ComboBox14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox14.Name = "ComboBox14"
        '
        'ComboBox15
        '
        Me.ComboBox15.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox15.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox15, "ComboBox15")
        Me.ComboBox15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox15.Name = "ComboBox15"
        '
        'Label21
        '
        resources.ApplyResources(Me.Label21, "Label21")
        Me.Label21.ForeColor = System.Drawing.Color.Blue
        Me.Label21.Name = "Label21"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Name = "Label5"
        '
        'TrackBar3
        '
        resources.ApplyResources(Me.TrackBar3, "TrackBar3")
        Me.TrackBar3.LargeChange = 1
        Me.TrackBar3.Maximum = 200
        Me.TrackBar3.Name = "TrackBar3"
        Me.TrackBar3.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.ComboBox7)
        Me.GroupBox3.Controls.Add(Me.ComboBox8)
        Me.GroupBox3.Controls.Add(Me.ComboBox9)
        Me.GroupBox3.Controls.Add(Me.ComboBox10)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.ComboBox6)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.TrackBar2)
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'ComboBox7
        '
        Me.ComboBox7.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox7.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox7, "ComboBox7")
        Me.ComboBox7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Tag = "0"
        '
        'ComboBox8
        '
        Me.ComboBox8.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox8.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox8, "ComboBox8")
        Me.ComboBox8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox8.Name = "ComboBox8"
        '
        'ComboBox9
        '
        Me.ComboBox9.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox9.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox9, "ComboBox9")
        Me.ComboBox9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox9.Name = "ComboBox9"
        '
        'ComboBox10
        '
        Me.ComboBox10.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox10.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox10, "ComboBox10")
        Me.ComboBox10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox10.Name = "ComboBox10"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Name = "Label2"
        '
        'ComboBox6
        '
        Me.ComboBox6.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox6.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.ComboBox6, "ComboBox6")
        Me.ComboBox6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox6.Name = "ComboBox6"
        '
        'Label20
        '
        resources.ApplyResources(Me.Label20, "Label20")
        Me.Label20.ForeColor = System.Drawing.Color.Blue
        Me.Label20.Name = "Label20"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Name = "Label3"
        '
        'TrackBar2
        '
        resources.ApplyResources(Me.TrackBar2, "TrackBar2")
        Me.TrackBar2.LargeChange = 1
        Me.TrackBar2.Maximum = 200
        Me.TrackBar2.Name = "TrackBar2"
        Me.TrackBar2.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ComboBox2)
        Me.GroupBox1.Controls.Add(Me.ComboBox3)
        Me.GroupBox1.Controls.Add(Me.ComboBox4)
        Me.GroupBox1.Controls.Add(Me.ComboBox5)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.ComboBox1)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.TrackBar1)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'ComboBox2
        '
        Me.ComboBox2.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox2, "ComboBox2")
        Me.ComboBox2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Tag = "0"
        '
        'ComboBox3
        '
        Me.ComboBox3.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox3.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox3, "ComboBox3")
        Me.ComboBox3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox3.Name = "ComboBox3"
        '
        'ComboBox4
        '
        Me.ComboBox4.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox4.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox4, "ComboBox4")
        Me.ComboBox4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox4.Name = "ComboBox4"
        '
        'ComboBox5
        '
        Me.ComboBox5.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox5.Cursor = System.Windows.Forms.Cursors.Default
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.ComboBox5, "ComboBox5")
        Me.ComboBox5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox5.Name = "ComboBox5"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Name = "Label1"
        '
        'ComboBox1
        '
        Me.ComboBox1.BackColor = System.Drawing.SystemColors.Window
        Me.ComboBox1.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.ComboBox1, "ComboBox1")
        Me.ComboBox1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ComboBox1.Name = "ComboBox1"
        '
        'Label18
        '
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.ForeColor = System.Drawing.Color.Blue
        Me.Label18.Name = "Label18"
        '
        'Label19
        '
        resources.ApplyResources(Me.Label19, "Label19")
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label19.Name = "Label19"
        '
        'TrackBar1
        '
        resources.ApplyResources(Me.TrackBar1, "TrackBar1")
        Me.TrackBar1.LargeChange = 1
        Me.TrackBar1.Maximum = 200
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'Frm_Input
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Frm_Input"
        Me.Panel1.ResumeLayout(False)
        Me._Frame2_16.ResumeLayout(False)
        Me._Frame2_16.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.TrackBar7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.TrackBar3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Public WithEvents _Frame2_16 As System.Windows.Forms.GroupBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents ComboBox12 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox13 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox14 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox15 As System.Windows.Forms.ComboBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TrackBar3 As System.Windows.Forms.TrackBar
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents ComboBox7 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox8 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox9 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox10 As System.Windows.Forms.ComboBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TrackBar2 As System.Windows.Forms.TrackBar
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Public WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Public WithEvents ComboBox32 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox33 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox34 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox35 As System.Windows.Forms.ComboBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents TrackBar7 As System.Windows.Forms.TrackBar
    Friend WithEvents ComboBox11 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox31 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Public WithEvents ComboBox17 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox21 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox22 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox23 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox16 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox18 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox19 As System.Windows.Forms.ComboBox
    Public WithEvents ComboBox20 As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents ComboBox24 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
End Class
