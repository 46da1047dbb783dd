Option Strict
Imports VB = Microsoft.VisualBasic
Imports System.IO
Imports System.Runtime.InteropServices
Partial Public Class Form1
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.RTB_Temp = New System.Windows.Forms.RichTextBox
        Me.TB_HostName = New System.Windows.Forms.TextBox
        Me.Button_WTG = New System.Windows.Forms.Button
        Me.Button_GoodLuck = New System.Windows.Forms.Button
        Me.Button_TYforHosting = New System.Windows.Forms.Button
        Me.GB_WindowSelect = New System.Windows.Forms.GroupBox
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.TextBox15 = New System.Windows.Forms.TextBox
        Me.TextBox14 = New System.Windows.Forms.TextBox
        Me.TextBox13 = New System.Windows.Forms.TextBox
        Me.TextBox12 = New System.Windows.Forms.TextBox
        Me.TextBox11 = New System.Windows.Forms.TextBox
        Me.Button_dapiRefresh = New System.Windows.Forms.Button
        Me.RadioButton6 = New System.Windows.Forms.RadioButton
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton5 = New System.Windows.Forms.RadioButton
        Me.RichTextBox3 = New System.Windows.Forms.RichTextBox
        Me.Button_ExitWindowSelect = New System.Windows.Forms.Button
        Me.Button_Register = New System.Windows.Forms.Button
        Me.CardGrid1 = New System.Windows.Forms.PictureBox
        Me.CardGrid2 = New System.Windows.Forms.PictureBox
        Me.CardGrid3 = New System.Windows.Forms.PictureBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PB_Blank = New System.Windows.Forms.PictureBox
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MI_ReSet = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MI_Recover = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.MI_Exit = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.MI_ViewWindowSelect = New System.Windows.Forms.MenuItem
        Me.MI_AlwaysOnTop = New System.Windows.Forms.MenuItem
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PictureBox00 = New System.Windows.Forms.PictureBox
        Me.PictureBox13 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.PictureBox8 = New System.Windows.Forms.PictureBox
        Me.PictureBox9 = New System.Windows.Forms.PictureBox
        Me.PictureBox10 = New System.Windows.Forms.PictureBox
        Me.PictureBox11 = New System.Windows.Forms.PictureBox
        Me.PictureBox12 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox14 = New System.Windows.Forms.PictureBox
        Me.PictureBox15 = New System.Windows.Forms.PictureBox
        Me.PictureBox16 = New System.Windows.Forms.PictureBox
        Me.PictureBox17 = New System.Windows.Forms.PictureBox
        Me.PictureBox18 = New System.Windows.Forms.PictureBox
        Me.PictureBox19 = New System.Windows.Forms.PictureBox
        Me.PictureBox20 = New System.Windows.Forms.PictureBox
        Me.PictureBox21 = New System.Windows.Forms.PictureBox
        Me.PictureBox22 = New System.Windows.Forms.PictureBox
        Me.PictureBox23 = New System.Windows.Forms.PictureBox
        Me.PictureBox24 = New System.Windows.Forms.PictureBox
        Me.PictureBox25 = New System.Windows.Forms.PictureBox
        Me.PictureBox26 = New System.Windows.Forms.PictureBox
        Me.PictureBox27 = New System.Windows.Forms.PictureBox
        Me.PictureBox28 = New System.Windows.Forms.PictureBox
        Me.PictureBox29 = New System.Windows.Forms.PictureBox
        Me.PictureBox30 = New System.Windows.Forms.PictureBox
        Me.PictureBox31 = New System.Windows.Forms.PictureBox
        Me.PictureBox32 = New System.Windows.Forms.PictureBox
        Me.PictureBox33 = New System.Windows.Forms.PictureBox
        Me.PictureBox34 = New System.Windows.Forms.PictureBox
        Me.PictureBox35 = New System.Windows.Forms.PictureBox
        Me.PictureBox36 = New System.Windows.Forms.PictureBox
        Me.PictureBox37 = New System.Windows.Forms.PictureBox
        Me.PictureBox38 = New System.Windows.Forms.PictureBox
        Me.PictureBox39 = New System.Windows.Forms.PictureBox
        Me.PictureBox40 = New System.Windows.Forms.PictureBox
        Me.PictureBox41 = New System.Windows.Forms.PictureBox
        Me.PictureBox42 = New System.Windows.Forms.PictureBox
        Me.PictureBox43 = New System.Windows.Forms.PictureBox
        Me.PictureBox44 = New System.Windows.Forms.PictureBox
        Me.PictureBox45 = New System.Windows.Forms.PictureBox
        Me.PictureBox46 = New System.Windows.Forms.PictureBox
        Me.PictureBox47 = New System.Windows.Forms.PictureBox
        Me.PictureBox48 = New System.Windows.Forms.PictureBox
        Me.PictureBox49 = New System.Windows.Forms.PictureBox
        Me.PictureBox50 = New System.Windows.Forms.PictureBox
        Me.PictureBox51 = New System.Windows.Forms.PictureBox
        Me.PictureBox52 = New System.Windows.Forms.PictureBox
        Me.CardGrid4 = New System.Windows.Forms.PictureBox
        Me.CardGrid5 = New System.Windows.Forms.PictureBox
        Me.CardGrid6 = New System.Windows.Forms.PictureBox
        Me.CardGrid7 = New System.Windows.Forms.PictureBox
        Me.CardGrid8 = New System.Windows.Forms.PictureBox
        Me.CardGrid10 = New System.Windows.Forms.PictureBox
        Me.CardGrid11 = New System.Windows.Forms.PictureBox
        Me.CardGrid12 = New System.Windows.Forms.PictureBox
        Me.CardGrid13 = New System.Windows.Forms.PictureBox
        Me.CardGrid14 = New System.Windows.Forms.PictureBox
        Me.CardGrid15 = New System.Windows.Forms.PictureBox
        Me.CardGrid16 = New System.Windows.Forms.PictureBox
        Me.CardGrid9 = New System.Windows.Forms.PictureBox
        Me.Label_Column1 = New System.Windows.Forms.Label
        Me.Label_Column2 = New System.Windows.Forms.Label
        Me.Label_Column3 = New System.Windows.Forms.Label
        Me.Label_Column4 = New System.Windows.Forms.Label
        Me.Label_Column5 = New System.Windows.Forms.Label
        Me.Label_Column6 = New System.Windows.Forms.Label
        Me.Label_Column7 = New System.Windows.Forms.Label
        Me.Label_Column8 = New System.Windows.Forms.Label
        Me.PB_NextCard = New System.Windows.Forms.PictureBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label_CardsLeft = New System.Windows.Forms.Label
        Me.Label_Points = New System.Windows.Forms.Label
        Me.Label_Round = New System.Windows.Forms.Label
        Me.Button_GetDeal = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Button_RenameWindows = New System.Windows.Forms.Button
        Me.GB_WindowSelect.SuspendLayout()
        Me.SuspendLayout()
        '
        'RTB_Temp
        '
        Me.RTB_Temp.Location = New System.Drawing.Point(480, 80)
        Me.RTB_Temp.Name = "RTB_Temp"
        Me.RTB_Temp.ReadOnly = True
        Me.RTB_Temp.Size = New System.Drawing.Size(40, 48)
        Me.RTB_Temp.TabIndex = 9
        Me.RTB_Temp.TabStop = False
        Me.RTB_Temp.Text = ""
        '
        'TB_HostName
        '
        Me.TB_HostName.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TB_HostName.Location = New System.Drawing.Point(144, 222)
        Me.TB_HostName.Name = "TB_HostName"
        Me.TB_HostName.ReadOnly = True
        Me.TB_HostName.Size = New System.Drawing.Size(135, 20)
        Me.TB_HostName.TabIndex = 11
        Me.TB_HostName.Text = ""
        Me.TB_HostName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button_WTG
        '
        Me.Button_WTG.Location = New System.Drawing.Point(208, 248)
        Me.Button_WTG.Name = "Button_WTG"
        Me.Button_WTG.Size = New System.Drawing.Size(72, 24)
        Me.Button_WTG.TabIndex = 12
        Me.Button_WTG.Text = "WTG"
        '
        'Button_GoodLuck
        '
        Me.Button_GoodLuck.Location = New System.Drawing.Point(112, 248)
        Me.Button_GoodLuck.Name = "Button_GoodLuck"
        Me.Button_GoodLuck.Size = New System.Drawing.Size(96, 24)
        Me.Button_GoodLuck.TabIndex = 12
        Me.Button_GoodLuck.Text = "Good Luck"
        '
        'Button_TYforHosting
        '
        Me.Button_TYforHosting.Location = New System.Drawing.Point(0, 248)
        Me.Button_TYforHosting.Name = "Button_TYforHosting"
        Me.Button_TYforHosting.Size = New System.Drawing.Size(112, 24)
        Me.Button_TYforHosting.TabIndex = 12
        Me.Button_TYforHosting.Text = "TY for Hosting"
        '
        'GB_WindowSelect
        '
        Me.GB_WindowSelect.Controls.Add(Me.Button_RenameWindows)
        Me.GB_WindowSelect.Controls.Add(Me.RadioButton1)
        Me.GB_WindowSelect.Controls.Add(Me.TextBox15)
        Me.GB_WindowSelect.Controls.Add(Me.TextBox14)
        Me.GB_WindowSelect.Controls.Add(Me.TextBox13)
        Me.GB_WindowSelect.Controls.Add(Me.TextBox12)
        Me.GB_WindowSelect.Controls.Add(Me.TextBox11)
        Me.GB_WindowSelect.Controls.Add(Me.Button_dapiRefresh)
        Me.GB_WindowSelect.Controls.Add(Me.RadioButton6)
        Me.GB_WindowSelect.Controls.Add(Me.RadioButton4)
        Me.GB_WindowSelect.Controls.Add(Me.RadioButton3)
        Me.GB_WindowSelect.Controls.Add(Me.RadioButton2)
        Me.GB_WindowSelect.Controls.Add(Me.RadioButton5)
        Me.GB_WindowSelect.Controls.Add(Me.RichTextBox3)
        Me.GB_WindowSelect.Controls.Add(Me.Button_ExitWindowSelect)
        Me.GB_WindowSelect.Location = New System.Drawing.Point(0, 0)
        Me.GB_WindowSelect.Name = "GB_WindowSelect"
        Me.GB_WindowSelect.Size = New System.Drawing.Size(280, 272)
        Me.GB_WindowSelect.TabIndex = 28
        Me.GB_WindowSelect.TabStop = False
        '
        'RadioButton1
        '
        Me.RadioButton1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.RadioButton1.Location = New System.Drawing.Point(24, 84)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(16, 16)
        Me.RadioButton1.TabIndex = 17
        '
        'TextBox15
        '
        Me.TextBox15.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TextBox15.Location = New System.Drawing.Point(48, 180)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.ReadOnly = True
        Me.TextBox15.Size = New System.Drawing.Size(208, 20)
        Me.TextBox15.TabIndex = 11
        Me.TextBox15.Text = "TextBox15"
        '
        'TextBox14
        '
        Me.TextBox14.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TextBox14.Location = New System.Drawing.Point(48, 156)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.ReadOnly = True
        Me.TextBox14.Size = New System.Drawing.Size(208, 20)
        Me.TextBox14.TabIndex = 10
        Me.TextBox14.Text = "TextBox14"
        '
        'TextBox13
        '
        Me.TextBox13.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TextBox13.Location = New System.Drawing.Point(48, 132)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.ReadOnly = True
        Me.TextBox13.Size = New System.Drawing.Size(208, 20)
        Me.TextBox13.TabIndex = 9
        Me.TextBox13.Text = "TextBox13"
        '
        'TextBox12
        '
        Me.TextBox12.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TextBox12.Location = New System.Drawing.Point(48, 108)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.ReadOnly = True
        Me.TextBox12.Size = New System.Drawing.Size(208, 20)
        Me.TextBox12.TabIndex = 8
        Me.TextBox12.Text = "TextBox12"
        '
        'TextBox11
        '
        Me.TextBox11.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TextBox11.Location = New System.Drawing.Point(48, 84)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.ReadOnly = True
        Me.TextBox11.Size = New System.Drawing.Size(208, 20)
        Me.TextBox11.TabIndex = 7
        Me.TextBox11.Text = "TextBox11"
        '
        'Button_dapiRefresh
        '
        Me.Button_dapiRefresh.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button_dapiRefresh.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_dapiRefresh.Location = New System.Drawing.Point(24, 24)
        Me.Button_dapiRefresh.Name = "Button_dapiRefresh"
        Me.Button_dapiRefresh.Size = New System.Drawing.Size(232, 24)
        Me.Button_dapiRefresh.TabIndex = 6
        Me.Button_dapiRefresh.Text = "VZ World Refresh"
        '
        'RadioButton6
        '
        Me.RadioButton6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.RadioButton6.Location = New System.Drawing.Point(24, 60)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(128, 16)
        Me.RadioButton6.TabIndex = 23
        Me.RadioButton6.Text = "   Last Avatar In"
        '
        'RadioButton4
        '
        Me.RadioButton4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.RadioButton4.Location = New System.Drawing.Point(24, 156)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(16, 16)
        Me.RadioButton4.TabIndex = 20
        '
        'RadioButton3
        '
        Me.RadioButton3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.RadioButton3.Location = New System.Drawing.Point(24, 132)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(16, 16)
        Me.RadioButton3.TabIndex = 19
        '
        'RadioButton2
        '
        Me.RadioButton2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.RadioButton2.Location = New System.Drawing.Point(24, 108)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(16, 16)
        Me.RadioButton2.TabIndex = 18
        '
        'RadioButton5
        '
        Me.RadioButton5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.RadioButton5.Location = New System.Drawing.Point(24, 180)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(16, 16)
        Me.RadioButton5.TabIndex = 21
        '
        'RichTextBox3
        '
        Me.RichTextBox3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.RichTextBox3.Location = New System.Drawing.Point(128, 84)
        Me.RichTextBox3.Name = "RichTextBox3"
        Me.RichTextBox3.Size = New System.Drawing.Size(8, 8)
        Me.RichTextBox3.TabIndex = 24
        Me.RichTextBox3.Text = "RichTextBox1"
        '
        'Button_ExitWindowSelect
        '
        Me.Button_ExitWindowSelect.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button_ExitWindowSelect.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_ExitWindowSelect.Location = New System.Drawing.Point(16, 208)
        Me.Button_ExitWindowSelect.Name = "Button_ExitWindowSelect"
        Me.Button_ExitWindowSelect.Size = New System.Drawing.Size(248, 48)
        Me.Button_ExitWindowSelect.TabIndex = 6
        Me.Button_ExitWindowSelect.Text = "EXIT WINDOW SELECT AND GO TO GAME CARD"
        '
        'Button_Register
        '
        Me.Button_Register.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_Register.Location = New System.Drawing.Point(0, 220)
        Me.Button_Register.Name = "Button_Register"
        Me.Button_Register.Size = New System.Drawing.Size(136, 24)
        Me.Button_Register.TabIndex = 10
        Me.Button_Register.Text = "Register"
        '
        'CardGrid1
        '
        Me.CardGrid1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CardGrid1.Location = New System.Drawing.Point(36, 36)
        Me.CardGrid1.Name = "CardGrid1"
        Me.CardGrid1.Size = New System.Drawing.Size(40, 40)
        Me.CardGrid1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.CardGrid1.TabIndex = 30
        Me.CardGrid1.TabStop = False
        '
        'CardGrid2
        '
        Me.CardGrid2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CardGrid2.Location = New System.Drawing.Point(81, 36)
        Me.CardGrid2.Name = "CardGrid2"
        Me.CardGrid2.Size = New System.Drawing.Size(40, 40)
        Me.CardGrid2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.CardGrid2.TabIndex = 30
        Me.CardGrid2.TabStop = False
        '
        'CardGrid3
        '
        Me.CardGrid3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CardGrid3.Location = New System.Drawing.Point(126, 36)
        Me.CardGrid3.Name = "CardGrid3"
        Me.CardGrid3.Size = New System.Drawing.Size(40, 40)
        Me.CardGrid3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.CardGrid3.TabIndex = 30
        Me.CardGrid3.TabStop = False
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 5000
        Me.ToolTip1.InitialDelay = 50
        Me.ToolTip1.ReshowDelay = 100
        Me.ToolTip1.ShowAlways = True
        '
        'PB_Blank
        '
        Me.PB_Blank.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PB_Blank.Location = New System.Drawing.Point(480, 16)
        Me.PB_Blank.Name = "PB_Blank"
        Me.PB_Blank.Size = New System.Drawing.Size(36, 36)
        Me.PB_Blank.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PB_Blank.TabIndex = 30
        Me.PB_Blank.TabStop = False
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem5})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MI_ReSet, Me.MenuItem2, Me.MI_Recover, Me.MenuItem4, Me.MI_Exit})
        Me.MenuItem1.Text = "File"
        '
        'MI_ReSet
        '
        Me.MI_ReSet.Index = 0
        Me.MI_ReSet.Text = "Reset"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 1
        Me.MenuItem2.Text = "-"
        '
        'MI_Recover
        '
        Me.MI_Recover.Index = 2
        Me.MI_Recover.Text = "Recover"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 3
        Me.MenuItem4.Text = "-"
        '
        'MI_Exit
        '
        Me.MI_Exit.Index = 4
        Me.MI_Exit.Text = "Exit"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 1
        Me.MenuItem5.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MI_ViewWindowSelect, Me.MI_AlwaysOnTop})
        Me.MenuItem5.Text = "View"
        '
        'MI_ViewWindowSelect
        '
        Me.MI_ViewWindowSelect.Index = 0
        Me.MI_ViewWindowSelect.Text = "Window Select"
        '
        'MI_AlwaysOnTop
        '
        Me.MI_AlwaysOnTop.Index = 1
        Me.MI_AlwaysOnTop.Text = "Always On Top"
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(528, 16)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 30
        Me.PictureBox1.TabStop = False
        '
        'PictureBox00
        '
        Me.PictureBox00.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox00.Image = CType(resources.GetObject("PictureBox00.Image"), System.Drawing.Image)
        Me.PictureBox00.Location = New System.Drawing.Point(528, 16)
        Me.PictureBox00.Name = "PictureBox00"
        Me.PictureBox00.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox00.TabIndex = 30
        Me.PictureBox00.TabStop = False
        '
        'PictureBox13
        '
        Me.PictureBox13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox13.Image = CType(resources.GetObject("PictureBox13.Image"), System.Drawing.Image)
        Me.PictureBox13.Location = New System.Drawing.Point(528, 16)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox13.TabIndex = 30
        Me.PictureBox13.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(528, 16)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 30
        Me.PictureBox3.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(528, 16)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 30
        Me.PictureBox4.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(528, 16)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 30
        Me.PictureBox5.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(528, 16)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6.TabIndex = 30
        Me.PictureBox6.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(528, 16)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox7.TabIndex = 30
        Me.PictureBox7.TabStop = False
        '
        'PictureBox8
        '
        Me.PictureBox8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(528, 16)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox8.TabIndex = 30
        Me.PictureBox8.TabStop = False
        '
        'PictureBox9
        '
        Me.PictureBox9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox9.Image = CType(resources.GetObject("PictureBox9.Image"), System.Drawing.Image)
        Me.PictureBox9.Location = New System.Drawing.Point(528, 16)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox9.TabIndex = 30
        Me.PictureBox9.TabStop = False
        '
        'PictureBox10
        '
        Me.PictureBox10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox10.Image = CType(resources.GetObject("PictureBox10.Image"), System.Drawing.Image)
        Me.PictureBox10.Location = New System.Drawing.Point(528, 16)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox10.TabIndex = 30
        Me.PictureBox10.TabStop = False
        '
        'PictureBox11
        '
        Me.PictureBox11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox11.Image = CType(resources.GetObject("PictureBox11.Image"), System.Drawing.Image)
        Me.PictureBox11.Location = New System.Drawing.Point(528, 16)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox11.TabIndex = 30
        Me.PictureBox11.TabStop = False
        '
        'PictureBox12
        '
        Me.PictureBox12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox12.Image = CType(resources.GetObject("PictureBox12.Image"), System.Drawing.Image)
        Me.PictureBox12.Location = New System.Drawing.Point(528, 16)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox12.TabIndex = 30
        Me.PictureBox12.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(528, 16)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 30
        Me.PictureBox2.TabStop = False
        '
        'PictureBox14
        '
        Me.PictureBox14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox14.Image = CType(resources.GetObject("PictureBox14.Image"), System.Drawing.Image)
        Me.PictureBox14.Location = New System.Drawing.Point(528, 16)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox14.TabIndex = 30
        Me.PictureBox14.TabStop = False
        '
        'PictureBox15
        '
        Me.PictureBox15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox15.Image = CType(resources.GetObject("PictureBox15.Image"), System.Drawing.Image)
        Me.PictureBox15.Location = New System.Drawing.Point(528, 16)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox15.TabIndex = 30
        Me.PictureBox15.TabStop = False
        '
        'PictureBox16
        '
        Me.PictureBox16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox16.Image = CType(resources.GetObject("PictureBox16.Image"), System.Drawing.Image)
        Me.PictureBox16.Location = New System.Drawing.Point(528, 16)
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox16.TabIndex = 30
        Me.PictureBox16.TabStop = False
        '
        'PictureBox17
        '
        Me.PictureBox17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox17.Image = CType(resources.GetObject("PictureBox17.Image"), System.Drawing.Image)
        Me.PictureBox17.Location = New System.Drawing.Point(528, 16)
        Me.PictureBox17.Name = "PictureBox17"
        Me.PictureBox17.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox17.TabIndex = 30
        Me.PictureBox17.TabStop = False
        '
        'PictureBox18
        '
        Me.PictureBox18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox18.Image = CType(resources.GetObject("PictureBox18.Image"), System.Drawing.Image)
        Me.PictureBox18.Location = New System.Drawing.Point(528, 16)
        Me.PictureBox18.Name = "PictureBox18"
        Me.PictureBox18.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox18.TabIndex = 30
        Me.PictureBox18.TabStop = False
        '
        'PictureBox19
        '
        Me.PictureBox19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox19.Image = CType(resources.GetObject("PictureBox19.Image"), System.Drawing.Image)
        Me.PictureBox19.Location = New System.Drawing.Point(528, 16)
        Me.PictureBox19.Name = "PictureBox19"
        Me.PictureBox19.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox19.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox19.TabIndex = 30
        Me.PictureBox19.TabStop = False
        '
        'PictureBox20
        '
        Me.PictureBox20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox20.Image = CType(resources.GetObject("PictureBox20.Image"), System.Drawing.Image)
        Me.PictureBox20.Location = New System.Drawing.Point(528, 16)
        Me.PictureBox20.Name = "PictureBox20"
        Me.PictureBox20.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox20.TabIndex = 30
        Me.PictureBox20.TabStop = False
        '
        'PictureBox21
        '
        Me.PictureBox21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox21.Image = CType(resources.GetObject("PictureBox21.Image"), System.Drawing.Image)
        Me.PictureBox21.Location = New System.Drawing.Point(528, 16)
        Me.PictureBox21.Name = "PictureBox21"
        Me.PictureBox21.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox21.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox21.TabIndex = 30
        Me.PictureBox21.TabStop = False
        '
        'PictureBox22
        '
        Me.PictureBox22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox22.Image = CType(resources.GetObject("PictureBox22.Image"), System.Drawing.Image)
        Me.PictureBox22.Location = New System.Drawing.Point(528, 16)
        Me.PictureBox22.Name = "PictureBox22"
        Me.PictureBox22.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox22.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox22.TabIndex = 30
        Me.PictureBox22.TabStop = False
        '
        'PictureBox23
        '
        Me.PictureBox23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox23.Image = CType(resources.GetObject("PictureBox23.Image"), System.Drawing.Image)
        Me.PictureBox23.Location = New System.Drawing.Point(528, 16)
        Me.PictureBox23.Name = "PictureBox23"
        Me.PictureBox23.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox23.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox23.TabIndex = 30
        Me.PictureBox23.TabStop = False
        '
        'PictureBox24
        '
        Me.PictureBox24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox24.Image = CType(resources.GetObject("PictureBox24.Image"), System.Drawing.Image)
        Me.PictureBox24.Location = New System.Drawing.Point(528, 16)
        Me.PictureBox24.Name = "PictureBox24"
        Me.PictureBox24.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox24.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox24.TabIndex = 30
        Me.PictureBox24.TabStop = False
        '
        'PictureBox25
        '
        Me.PictureBox25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox25.Image = CType(resources.GetObject("PictureBox25.Image"), System.Drawing.Image)
        Me.PictureBox25.Location = New System.Drawing.Point(528, 16)
        Me.PictureBox25.Name = "PictureBox25"
        Me.PictureBox25.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox25.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox25.TabIndex = 30
        Me.PictureBox25.TabStop = False
        '
        'PictureBox26
        '
        Me.PictureBox26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox26.Image = CType(resources.GetObject("PictureBox26.Image"), System.Drawing.Image)
        Me.PictureBox26.Location = New System.Drawing.Point(528, 16)
        Me.PictureBox26.Name = "PictureBox26"
        Me.PictureBox26.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox26.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox26.TabIndex = 30
        Me.PictureBox26.TabStop = False
        '
        'PictureBox27
        '
        Me.PictureBox27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox27.Image = CType(resources.GetObject("PictureBox27.Image"), System.Drawing.Image)
        Me.PictureBox27.Location = New System.Drawing.Point(528, 16)
        Me.PictureBox27.Name = "PictureBox27"
        Me.PictureBox27.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox27.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox27.TabIndex = 30
        Me.PictureBox27.TabStop = False
        '
        'PictureBox28
        '
        Me.PictureBox28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox28.Image = CType(resources.GetObject("PictureBox28.Image"), System.Drawing.Image)
        Me.PictureBox28.Location = New System.Drawing.Point(528, 16)
        Me.PictureBox28.Name = "PictureBox28"
        Me.PictureBox28.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox28.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox28.TabIndex = 30
        Me.PictureBox28.TabStop = False
        '
        'PictureBox29
        '
        Me.PictureBox29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox29.Image = CType(resources.GetObject("PictureBox29.Image"), System.Drawing.Image)
        Me.PictureBox29.Location = New System.Drawing.Point(528, 16)
        Me.PictureBox29.Name = "PictureBox29"
        Me.PictureBox29.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox29.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox29.TabIndex = 30
        Me.PictureBox29.TabStop = False
        '
        'PictureBox30
        '
        Me.PictureBox30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox30.Image = CType(resources.GetObject("PictureBox30.Image"), System.Drawing.Image)
        Me.PictureBox30.Location = New System.Drawing.Point(528, 16)
        Me.PictureBox30.Name = "PictureBox30"
        Me.PictureBox30.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox30.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox30.TabIndex = 30
        Me.PictureBox30.TabStop = False
        '
        'PictureBox31
        '
        Me.PictureBox31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox31.Image = CType(resources.GetObject("PictureBox31.Image"), System.Drawing.Image)
        Me.PictureBox31.Location = New System.Drawing.Point(528, 16)
        Me.PictureBox31.Name = "PictureBox31"
        Me.PictureBox31.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox31.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox31.TabIndex = 30
        Me.PictureBox31.TabStop = False
        '
        'PictureBox32
        '
        Me.PictureBox32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox32.Image = CType(resources.GetObject("PictureBox32.Image"), System.Drawing.Image)
        Me.PictureBox32.Location = New System.Drawing.Point(528, 16)
        Me.PictureBox32.Name = "PictureBox32"
        Me.PictureBox32.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox32.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox32.TabIndex = 30
        Me.PictureBox32.TabStop = False
        '
        'PictureBox33
        '
        Me.PictureBox33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox33.Image = CType(resources.GetObject("PictureBox33.Image"), System.Drawing.Image)
        Me.PictureBox33.Location = New System.Drawing.Point(528, 16)
        Me.PictureBox33.Name = "PictureBox33"
        Me.PictureBox33.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox33.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox33.TabIndex = 30
        Me.PictureBox33.TabStop = False
        '
        'PictureBox34
        '
        Me.PictureBox34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox34.Image = CType(resources.GetObject("PictureBox34.Image"), System.Drawing.Image)
        Me.PictureBox34.Location = New System.Drawing.Point(528, 16)
        Me.PictureBox34.Name = "PictureBox34"
        Me.PictureBox34.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox34.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox34.TabIndex = 30
        Me.PictureBox34.TabStop = False
        '
        'PictureBox35
        '
        Me.PictureBox35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox35.Image = CType(resources.GetObject("PictureBox35.Image"), System.Drawing.Image)
        Me.PictureBox35.Location = New System.Drawing.Point(528, 16)
        Me.PictureBox35.Name = "PictureBox35"
        Me.PictureBox35.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox35.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox35.TabIndex = 30
        Me.PictureBox35.TabStop = False
        '
        'PictureBox36
        '
        Me.PictureBox36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox36.Image = CType(resources.GetObject("PictureBox36.Image"), System.Drawing.Image)
        Me.PictureBox36.Location = New System.Drawing.Point(528, 16)
        Me.PictureBox36.Name = "PictureBox36"
        Me.PictureBox36.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox36.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox36.TabIndex = 30
        Me.PictureBox36.TabStop = False
        '
        'PictureBox37
        '
        Me.PictureBox37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox37.Image = CType(resources.GetObject("PictureBox37.Image"), System.Drawing.Image)
        Me.PictureBox37.Location = New System.Drawing.Point(528, 16)
        Me.PictureBox37.Name = "PictureBox37"
        Me.PictureBox37.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox37.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox37.TabIndex = 30
        Me.PictureBox37.TabStop = False
        '
        'PictureBox38
        '
        Me.PictureBox38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox38.Image = CType(resources.GetObject("PictureBox38.Image"), System.Drawing.Image)
        Me.PictureBox38.Location = New System.Drawing.Point(528, 16)
        Me.PictureBox38.Name = "PictureBox38"
        Me.PictureBox38.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox38.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox38.TabIndex = 30
        Me.PictureBox38.TabStop = False
        '
        'PictureBox39
        '
        Me.PictureBox39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox39.Image = CType(resources.GetObject("PictureBox39.Image"), System.Drawing.Image)
        Me.PictureBox39.Location = New System.Drawing.Point(528, 16)
        Me.PictureBox39.Name = "PictureBox39"
        Me.PictureBox39.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox39.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox39.TabIndex = 30
        Me.PictureBox39.TabStop = False
        '
        'PictureBox40
        '
        Me.PictureBox40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox40.Image = CType(resources.GetObject("PictureBox40.Image"), System.Drawing.Image)
        Me.PictureBox40.Location = New System.Drawing.Point(528, 16)
        Me.PictureBox40.Name = "PictureBox40"
        Me.PictureBox40.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox40.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox40.TabIndex = 30
        Me.PictureBox40.TabStop = False
        '
        'PictureBox41
        '
        Me.PictureBox41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox41.Image = CType(resources.GetObject("PictureBox41.Image"), System.Drawing.Image)
        Me.PictureBox41.Location = New System.Drawing.Point(528, 16)
        Me.PictureBox41.Name = "PictureBox41"
        Me.PictureBox41.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox41.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox41.TabIndex = 30
        Me.PictureBox41.TabStop = False
        '
        'PictureBox42
        '
        Me.PictureBox42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox42.Image = CType(resources.GetObject("PictureBox42.Image"), System.Drawing.Image)
        Me.PictureBox42.Location = New System.Drawing.Point(528, 16)
        Me.PictureBox42.Name = "PictureBox42"
        Me.PictureBox42.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox42.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox42.TabIndex = 30
        Me.PictureBox42.TabStop = False
        '
        'PictureBox43
        '
        Me.PictureBox43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox43.Image = CType(resources.GetObject("PictureBox43.Image"), System.Drawing.Image)
        Me.PictureBox43.Location = New System.Drawing.Point(528, 16)
        Me.PictureBox43.Name = "PictureBox43"
        Me.PictureBox43.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox43.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox43.TabIndex = 30
        Me.PictureBox43.TabStop = False
        '
        'PictureBox44
        '
        Me.PictureBox44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox44.Image = CType(resources.GetObject("PictureBox44.Image"), System.Drawing.Image)
        Me.PictureBox44.Location = New System.Drawing.Point(528, 16)
        Me.PictureBox44.Name = "PictureBox44"
        Me.PictureBox44.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox44.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox44.TabIndex = 30
        Me.PictureBox44.TabStop = False
        '
        'PictureBox45
        '
        Me.PictureBox45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox45.Image = CType(resources.GetObject("PictureBox45.Image"), System.Drawing.Image)
        Me.PictureBox45.Location = New System.Drawing.Point(528, 16)
        Me.PictureBox45.Name = "PictureBox45"
        Me.PictureBox45.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox45.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox45.TabIndex = 30
        Me.PictureBox45.TabStop = False
        '
        'PictureBox46
        '
        Me.PictureBox46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox46.Image = CType(resources.GetObject("PictureBox46.Image"), System.Drawing.Image)
        Me.PictureBox46.Location = New System.Drawing.Point(528, 16)
        Me.PictureBox46.Name = "PictureBox46"
        Me.PictureBox46.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox46.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox46.TabIndex = 30
        Me.PictureBox46.TabStop = False
        '
        'PictureBox47
        '
        Me.PictureBox47.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox47.Image = CType(resources.GetObject("PictureBox47.Image"), System.Drawing.Image)
        Me.PictureBox47.Location = New System.Drawing.Point(528, 16)
        Me.PictureBox47.Name = "PictureBox47"
        Me.PictureBox47.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox47.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox47.TabIndex = 30
        Me.PictureBox47.TabStop = False
        '
        'PictureBox48
        '
        Me.PictureBox48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox48.Image = CType(resources.GetObject("PictureBox48.Image"), System.Drawing.Image)
        Me.PictureBox48.Location = New System.Drawing.Point(528, 16)
        Me.PictureBox48.Name = "PictureBox48"
        Me.PictureBox48.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox48.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox48.TabIndex = 30
        Me.PictureBox48.TabStop = False
        '
        'PictureBox49
        '
        Me.PictureBox49.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox49.Image = CType(resources.GetObject("PictureBox49.Image"), System.Drawing.Image)
        Me.PictureBox49.Location = New System.Drawing.Point(528, 16)
        Me.PictureBox49.Name = "PictureBox49"
        Me.PictureBox49.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox49.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox49.TabIndex = 30
        Me.PictureBox49.TabStop = False
        '
        'PictureBox50
        '
        Me.PictureBox50.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox50.Image = CType(resources.GetObject("PictureBox50.Image"), System.Drawing.Image)
        Me.PictureBox50.Location = New System.Drawing.Point(528, 16)
        Me.PictureBox50.Name = "PictureBox50"
        Me.PictureBox50.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox50.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox50.TabIndex = 30
        Me.PictureBox50.TabStop = False
        '
        'PictureBox51
        '
        Me.PictureBox51.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox51.Image = CType(resources.GetObject("PictureBox51.Image"), System.Drawing.Image)
        Me.PictureBox51.Location = New System.Drawing.Point(528, 16)
        Me.PictureBox51.Name = "PictureBox51"
        Me.PictureBox51.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox51.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox51.TabIndex = 30
        Me.PictureBox51.TabStop = False
        '
        'PictureBox52
        '
        Me.PictureBox52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox52.Image = CType(resources.GetObject("PictureBox52.Image"), System.Drawing.Image)
        Me.PictureBox52.Location = New System.Drawing.Point(528, 16)
        Me.PictureBox52.Name = "PictureBox52"
        Me.PictureBox52.Size = New System.Drawing.Size(36, 36)
        Me.PictureBox52.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox52.TabIndex = 30
        Me.PictureBox52.TabStop = False
        '
        'CardGrid4
        '
        Me.CardGrid4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CardGrid4.Location = New System.Drawing.Point(171, 36)
        Me.CardGrid4.Name = "CardGrid4"
        Me.CardGrid4.Size = New System.Drawing.Size(40, 40)
        Me.CardGrid4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.CardGrid4.TabIndex = 30
        Me.CardGrid4.TabStop = False
        '
        'CardGrid5
        '
        Me.CardGrid5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CardGrid5.Location = New System.Drawing.Point(36, 81)
        Me.CardGrid5.Name = "CardGrid5"
        Me.CardGrid5.Size = New System.Drawing.Size(40, 40)
        Me.CardGrid5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.CardGrid5.TabIndex = 30
        Me.CardGrid5.TabStop = False
        '
        'CardGrid6
        '
        Me.CardGrid6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CardGrid6.Location = New System.Drawing.Point(81, 81)
        Me.CardGrid6.Name = "CardGrid6"
        Me.CardGrid6.Size = New System.Drawing.Size(40, 40)
        Me.CardGrid6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.CardGrid6.TabIndex = 30
        Me.CardGrid6.TabStop = False
        '
        'CardGrid7
        '
        Me.CardGrid7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CardGrid7.Location = New System.Drawing.Point(126, 81)
        Me.CardGrid7.Name = "CardGrid7"
        Me.CardGrid7.Size = New System.Drawing.Size(40, 40)
        Me.CardGrid7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.CardGrid7.TabIndex = 30
        Me.CardGrid7.TabStop = False
        '
        'CardGrid8
        '
        Me.CardGrid8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CardGrid8.Location = New System.Drawing.Point(171, 81)
        Me.CardGrid8.Name = "CardGrid8"
        Me.CardGrid8.Size = New System.Drawing.Size(40, 40)
        Me.CardGrid8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.CardGrid8.TabIndex = 30
        Me.CardGrid8.TabStop = False
        '
        'CardGrid10
        '
        Me.CardGrid10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CardGrid10.Location = New System.Drawing.Point(81, 126)
        Me.CardGrid10.Name = "CardGrid10"
        Me.CardGrid10.Size = New System.Drawing.Size(40, 40)
        Me.CardGrid10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.CardGrid10.TabIndex = 30
        Me.CardGrid10.TabStop = False
        '
        'CardGrid11
        '
        Me.CardGrid11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CardGrid11.Location = New System.Drawing.Point(126, 126)
        Me.CardGrid11.Name = "CardGrid11"
        Me.CardGrid11.Size = New System.Drawing.Size(40, 40)
        Me.CardGrid11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.CardGrid11.TabIndex = 30
        Me.CardGrid11.TabStop = False
        '
        'CardGrid12
        '
        Me.CardGrid12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CardGrid12.Location = New System.Drawing.Point(171, 126)
        Me.CardGrid12.Name = "CardGrid12"
        Me.CardGrid12.Size = New System.Drawing.Size(40, 40)
        Me.CardGrid12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.CardGrid12.TabIndex = 30
        Me.CardGrid12.TabStop = False
        '
        'CardGrid13
        '
        Me.CardGrid13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CardGrid13.Location = New System.Drawing.Point(36, 171)
        Me.CardGrid13.Name = "CardGrid13"
        Me.CardGrid13.Size = New System.Drawing.Size(40, 40)
        Me.CardGrid13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.CardGrid13.TabIndex = 30
        Me.CardGrid13.TabStop = False
        '
        'CardGrid14
        '
        Me.CardGrid14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CardGrid14.Location = New System.Drawing.Point(81, 171)
        Me.CardGrid14.Name = "CardGrid14"
        Me.CardGrid14.Size = New System.Drawing.Size(40, 40)
        Me.CardGrid14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.CardGrid14.TabIndex = 30
        Me.CardGrid14.TabStop = False
        '
        'CardGrid15
        '
        Me.CardGrid15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CardGrid15.Location = New System.Drawing.Point(126, 171)
        Me.CardGrid15.Name = "CardGrid15"
        Me.CardGrid15.Size = New System.Drawing.Size(40, 40)
        Me.CardGrid15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.CardGrid15.TabIndex = 30
        Me.CardGrid15.TabStop = False
        '
        'CardGrid16
        '
        Me.CardGrid16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CardGrid16.Location = New System.Drawing.Point(171, 171)
        Me.CardGrid16.Name = "CardGrid16"
        Me.CardGrid16.Size = New System.Drawing.Size(40, 40)
        Me.CardGrid16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.CardGrid16.TabIndex = 30
        Me.CardGrid16.TabStop = False
        '
        'CardGrid9
        '
        Me.CardGrid9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CardGrid9.Location = New System.Drawing.Point(36, 126)
        Me.CardGrid9.Name = "CardGrid9"
        Me.CardGrid9.Size = New System.Drawing.Size(40, 40)
        Me.CardGrid9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.CardGrid9.TabIndex = 30
        Me.CardGrid9.TabStop = False
        '
        'Label_Column1
        '
        Me.Label_Column1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_Column1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Column1.Location = New System.Drawing.Point(36, 0)
        Me.Label_Column1.Name = "Label_Column1"
        Me.Label_Column1.Size = New System.Drawing.Size(40, 30)
        Me.Label_Column1.TabIndex = 31
        Me.Label_Column1.Text = "0"
        Me.Label_Column1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Column2
        '
        Me.Label_Column2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_Column2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Column2.Location = New System.Drawing.Point(81, 0)
        Me.Label_Column2.Name = "Label_Column2"
        Me.Label_Column2.Size = New System.Drawing.Size(40, 30)
        Me.Label_Column2.TabIndex = 31
        Me.Label_Column2.Text = "0"
        Me.Label_Column2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Column3
        '
        Me.Label_Column3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_Column3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Column3.Location = New System.Drawing.Point(126, 0)
        Me.Label_Column3.Name = "Label_Column3"
        Me.Label_Column3.Size = New System.Drawing.Size(40, 30)
        Me.Label_Column3.TabIndex = 31
        Me.Label_Column3.Text = "0"
        Me.Label_Column3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Column4
        '
        Me.Label_Column4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_Column4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Column4.Location = New System.Drawing.Point(171, 0)
        Me.Label_Column4.Name = "Label_Column4"
        Me.Label_Column4.Size = New System.Drawing.Size(40, 30)
        Me.Label_Column4.TabIndex = 31
        Me.Label_Column4.Text = "0"
        Me.Label_Column4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Column5
        '
        Me.Label_Column5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_Column5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Column5.Location = New System.Drawing.Point(0, 36)
        Me.Label_Column5.Name = "Label_Column5"
        Me.Label_Column5.Size = New System.Drawing.Size(30, 40)
        Me.Label_Column5.TabIndex = 31
        Me.Label_Column5.Text = "0"
        Me.Label_Column5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Column6
        '
        Me.Label_Column6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_Column6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Column6.Location = New System.Drawing.Point(0, 81)
        Me.Label_Column6.Name = "Label_Column6"
        Me.Label_Column6.Size = New System.Drawing.Size(30, 40)
        Me.Label_Column6.TabIndex = 31
        Me.Label_Column6.Text = "0"
        Me.Label_Column6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Column7
        '
        Me.Label_Column7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_Column7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Column7.Location = New System.Drawing.Point(0, 126)
        Me.Label_Column7.Name = "Label_Column7"
        Me.Label_Column7.Size = New System.Drawing.Size(30, 40)
        Me.Label_Column7.TabIndex = 31
        Me.Label_Column7.Text = "0"
        Me.Label_Column7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Column8
        '
        Me.Label_Column8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_Column8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Column8.Location = New System.Drawing.Point(0, 171)
        Me.Label_Column8.Name = "Label_Column8"
        Me.Label_Column8.Size = New System.Drawing.Size(30, 40)
        Me.Label_Column8.TabIndex = 31
        Me.Label_Column8.Text = "0"
        Me.Label_Column8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PB_NextCard
        '
        Me.PB_NextCard.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PB_NextCard.Location = New System.Drawing.Point(232, 32)
        Me.PB_NextCard.Name = "PB_NextCard"
        Me.PB_NextCard.Size = New System.Drawing.Size(48, 48)
        Me.PB_NextCard.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PB_NextCard.TabIndex = 30
        Me.PB_NextCard.TabStop = False
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.Location = New System.Drawing.Point(232, 2)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(48, 28)
        Me.Label9.TabIndex = 31
        Me.Label9.Text = "Next Card"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_CardsLeft
        '
        Me.Label_CardsLeft.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_CardsLeft.Location = New System.Drawing.Point(232, 120)
        Me.Label_CardsLeft.Name = "Label_CardsLeft"
        Me.Label_CardsLeft.Size = New System.Drawing.Size(48, 16)
        Me.Label_CardsLeft.TabIndex = 31
        Me.Label_CardsLeft.Text = "0"
        Me.Label_CardsLeft.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Points
        '
        Me.Label_Points.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_Points.Location = New System.Drawing.Point(232, 156)
        Me.Label_Points.Name = "Label_Points"
        Me.Label_Points.Size = New System.Drawing.Size(48, 16)
        Me.Label_Points.TabIndex = 31
        Me.Label_Points.Text = "0"
        Me.Label_Points.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label_Round
        '
        Me.Label_Round.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label_Round.Location = New System.Drawing.Point(232, 192)
        Me.Label_Round.Name = "Label_Round"
        Me.Label_Round.Size = New System.Drawing.Size(48, 16)
        Me.Label_Round.TabIndex = 31
        Me.Label_Round.Text = "0"
        Me.Label_Round.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button_GetDeal
        '
        Me.Button_GetDeal.Enabled = False
        Me.Button_GetDeal.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_GetDeal.Location = New System.Drawing.Point(0, 220)
        Me.Button_GetDeal.Name = "Button_GetDeal"
        Me.Button_GetDeal.Size = New System.Drawing.Size(136, 24)
        Me.Button_GetDeal.TabIndex = 10
        Me.Button_GetDeal.Text = "Get Deal"
        Me.Button_GetDeal.Visible = False
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Location = New System.Drawing.Point(232, 88)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 32)
        Me.Label1.TabIndex = 31
        Me.Label1.Text = "Cards Left"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Location = New System.Drawing.Point(232, 140)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 16)
        Me.Label2.TabIndex = 31
        Me.Label2.Text = "Points"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Location = New System.Drawing.Point(232, 176)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 16)
        Me.Label3.TabIndex = 31
        Me.Label3.Text = "Round"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button_RenameWindows
        '
        Me.Button_RenameWindows.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button_RenameWindows.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button_RenameWindows.Location = New System.Drawing.Point(144, 52)
        Me.Button_RenameWindows.Name = "Button_RenameWindows"
        Me.Button_RenameWindows.Size = New System.Drawing.Size(112, 24)
        Me.Button_RenameWindows.TabIndex = 6
        Me.Button_RenameWindows.Text = "Rename Windows"
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 13)
        Me.ClientSize = New System.Drawing.Size(282, 275)
        Me.Controls.Add(Me.Label_Column1)
        Me.Controls.Add(Me.PictureBox00)
        Me.Controls.Add(Me.RTB_Temp)
        Me.Controls.Add(Me.Button_WTG)
        Me.Controls.Add(Me.Button_GoodLuck)
        Me.Controls.Add(Me.Button_TYforHosting)
        Me.Controls.Add(Me.CardGrid3)
        Me.Controls.Add(Me.CardGrid1)
        Me.Controls.Add(Me.CardGrid2)
        Me.Controls.Add(Me.PB_Blank)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.PictureBox13)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.PictureBox7)
        Me.Controls.Add(Me.PictureBox8)
        Me.Controls.Add(Me.PictureBox9)
        Me.Controls.Add(Me.PictureBox10)
        Me.Controls.Add(Me.PictureBox11)
        Me.Controls.Add(Me.PictureBox12)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox14)
        Me.Controls.Add(Me.PictureBox15)
        Me.Controls.Add(Me.PictureBox16)
        Me.Controls.Add(Me.PictureBox17)
        Me.Controls.Add(Me.PictureBox18)
        Me.Controls.Add(Me.PictureBox19)
        Me.Controls.Add(Me.PictureBox20)
        Me.Controls.Add(Me.PictureBox21)
        Me.Controls.Add(Me.PictureBox22)
        Me.Controls.Add(Me.PictureBox23)
        Me.Controls.Add(Me.PictureBox24)
        Me.Controls.Add(Me.PictureBox25)
        Me.Controls.Add(Me.PictureBox26)
        Me.Controls.Add(Me.PictureBox27)
        Me.Controls.Add(Me.PictureBox28)
        Me.Controls.Add(Me.PictureBox29)
        Me.Controls.Add(Me.PictureBox30)
        Me.Controls.Add(Me.PictureBox31)
        Me.Controls.Add(Me.PictureBox32)
        Me.Controls.Add(Me.PictureBox33)
        Me.Controls.Add(Me.PictureBox34)
        Me.Controls.Add(Me.PictureBox35)
        Me.Controls.Add(Me.PictureBox36)
        Me.Controls.Add(Me.PictureBox37)
        Me.Controls.Add(Me.PictureBox38)
        Me.Controls.Add(Me.PictureBox39)
        Me.Controls.Add(Me.PictureBox40)
        Me.Controls.Add(Me.PictureBox41)
        Me.Controls.Add(Me.PictureBox42)
        Me.Controls.Add(Me.PictureBox43)
        Me.Controls.Add(Me.PictureBox44)
        Me.Controls.Add(Me.PictureBox45)
        Me.Controls.Add(Me.PictureBox46)
        Me.Controls.Add(Me.PictureBox47)
        Me.Controls.Add(Me.PictureBox48)
        Me.Controls.Add(Me.PictureBox49)
        Me.Controls.Add(Me.PictureBox50)
        Me.Controls.Add(Me.PictureBox51)
        Me.Controls.Add(Me.PictureBox52)
        Me.Controls.Add(Me.CardGrid4)
        Me.Controls.Add(Me.CardGrid5)
        Me.Controls.Add(Me.CardGrid6)
        Me.Controls.Add(Me.CardGrid7)
        Me.Controls.Add(Me.CardGrid8)
        Me.Controls.Add(Me.CardGrid10)
        Me.Controls.Add(Me.CardGrid11)
        Me.Controls.Add(Me.CardGrid12)
        Me.Controls.Add(Me.CardGrid13)
        Me.Controls.Add(Me.CardGrid14)
        Me.Controls.Add(Me.CardGrid15)
        Me.Controls.Add(Me.CardGrid16)
        Me.Controls.Add(Me.CardGrid9)
        Me.Controls.Add(Me.Label_Column2)
        Me.Controls.Add(Me.Label_Column3)
        Me.Controls.Add(Me.Label_Column4)
        Me.Controls.Add(Me.Label_Column5)
        Me.Controls.Add(Me.Label_Column6)
        Me.Controls.Add(Me.Label_Column7)
        Me.Controls.Add(Me.Label_Column8)
        Me.Controls.Add(Me.PB_NextCard)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label_CardsLeft)
        Me.Controls.Add(Me.Label_Points)
        Me.Controls.Add(Me.Label_Round)
        Me.Controls.Add(Me.TB_HostName)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Button_Register)
        Me.Controls.Add(Me.Button_GetDeal)
        Me.Controls.Add(Me.GB_WindowSelect)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.Name = "Form1"
        Me.Text = "Blitz 21 Player Card"
        Me.GB_WindowSelect.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region


End Class
