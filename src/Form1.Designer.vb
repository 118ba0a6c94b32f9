<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.DateiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DruckenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BeendenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UserAndCompanyDataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.CheckBox15 = New System.Windows.Forms.CheckBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.RadioButton8 = New System.Windows.Forms.RadioButton()
        Me.RadioButton9 = New System.Windows.Forms.RadioButton()
        Me.RadioButton10 = New System.Windows.Forms.RadioButton()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.RadioButton11 = New System.Windows.Forms.RadioButton()
        Me.RadioButton12 = New System.Windows.Forms.RadioButton()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.RadioButton13 = New System.Windows.Forms.RadioButton()
        Me.RadioButton14 = New System.Windows.Forms.RadioButton()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox11 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox12 = New System.Windows.Forms.CheckBox()
        Me.CheckBox13 = New System.Windows.Forms.CheckBox()
        Me.CheckBox14 = New System.Windows.Forms.CheckBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PrintDoc = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DateiToolStripMenuItem, Me.SettingsToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(860, 24)
        Me.MenuStrip1.TabIndex = 0
        '
        'DateiToolStripMenuItem
        '
        Me.DateiToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DruckenToolStripMenuItem, Me.BeendenToolStripMenuItem})
        Me.DateiToolStripMenuItem.Name = "DateiToolStripMenuItem"
        Me.DateiToolStripMenuItem.Text = "File"
        '
        'DruckenToolStripMenuItem
        '
        Me.DruckenToolStripMenuItem.Name = "DruckenToolStripMenuItem"
        Me.DruckenToolStripMenuItem.Text = "Print"
        '
        'BeendenToolStripMenuItem
        '
        Me.BeendenToolStripMenuItem.Name = "BeendenToolStripMenuItem"
        Me.BeendenToolStripMenuItem.Text = "Exit"
        '
        'SettingsToolStripMenuItem
        '
        Me.SettingsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UserAndCompanyDataToolStripMenuItem})
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        Me.SettingsToolStripMenuItem.Text = "Settings"
        '
        'UserAndCompanyDataToolStripMenuItem
        '
        Me.UserAndCompanyDataToolStripMenuItem.Name = "UserAndCompanyDataToolStripMenuItem"
        Me.UserAndCompanyDataToolStripMenuItem.Text = "User and company data"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ComboBox1)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.Button4)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 30)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(300, 110)
        Me.GroupBox1.Text = "Primary element"
        Me.GroupBox1.TabIndex = 1
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"DFC-P10 Probe", "DFC-V20 3/4 in Venturi", "DFC-V25 1 in Venturi", "DFC-V40 1 1/2 in Venturi", "other..."})
        Me.ComboBox1.Location = New System.Drawing.Point(10, 20)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(280, 21)
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(10, 48)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(280, 23)
        Me.Button1.Text = "K-value and expansion factor..."
        Me.Button1.TabIndex = 1
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(10, 81)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(180, 18)
        Me.Label25.Text = "Data of the other element:"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(195, 77)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(95, 23)
        Me.Button4.Visible = False
        Me.Button4.Text = "Enter..."
        Me.Button4.TabIndex = 2
        Me.Button4.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RadioButton1)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.TextBox1)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.RadioButton2)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.TextBox3)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.TextBox2)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 146)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(300, 125)
        Me.GroupBox2.Text = "Pipe or channel"
        Me.GroupBox2.TabIndex = 2
        '
        'RadioButton1
        '
        Me.RadioButton1.Location = New System.Drawing.Point(10, 18)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Text = "Pipe"
        Me.RadioButton1.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(30, 45)
        Me.Label4.Name = "Label4"
        Me.Label4.AutoSize = True
        Me.Label4.Text = "Inside diameter"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(150, 42)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(80, 20)
        Me.TextBox1.Text = "100"
        Me.TextBox1.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(235, 45)
        Me.Label3.Name = "Label3"
        Me.Label3.AutoSize = True
        Me.Label3.Text = "mm"
        '
        'RadioButton2
        '
        Me.RadioButton2.Location = New System.Drawing.Point(10, 68)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Text = "Rectangular channel"
        Me.RadioButton2.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(30, 95)
        Me.Label5.Name = "Label5"
        Me.Label5.AutoSize = True
        Me.Label5.Text = "a"
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(50, 92)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(60, 20)
        Me.TextBox3.Enabled = False
        Me.TextBox3.Text = "100"
        Me.TextBox3.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(120, 95)
        Me.Label6.Name = "Label6"
        Me.Label6.AutoSize = True
        Me.Label6.Text = "b"
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(140, 92)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(60, 20)
        Me.TextBox2.Enabled = False
        Me.TextBox2.Text = "100"
        Me.TextBox2.TabIndex = 4
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(205, 95)
        Me.Label7.Name = "Label7"
        Me.Label7.AutoSize = True
        Me.Label7.Text = "mm"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.ComboBox2)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.TextBox4)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 277)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(300, 75)
        Me.GroupBox3.Text = "Gas"
        Me.GroupBox3.TabIndex = 3
        '
        'ComboBox2
        '
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"Air", "Nitrogen", "Carbon Dioxide", "Methane", "Other Gas..."})
        Me.ComboBox2.Location = New System.Drawing.Point(10, 20)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(280, 21)
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.TabIndex = 0
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(10, 50)
        Me.Label8.Name = "Label8"
        Me.Label8.AutoSize = True
        Me.Label8.Text = "Standard density [kg/Nm³]"
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(190, 47)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(100, 20)
        Me.TextBox4.Enabled = False
        Me.TextBox4.Text = "1.293"
        Me.TextBox4.TabIndex = 1
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label1)
        Me.GroupBox4.Controls.Add(Me.TextBox5)
        Me.GroupBox4.Controls.Add(Me.ComboBox3)
        Me.GroupBox4.Controls.Add(Me.Label2)
        Me.GroupBox4.Controls.Add(Me.TextBox6)
        Me.GroupBox4.Controls.Add(Me.ComboBox4)
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Controls.Add(Me.TextBox7)
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Controls.Add(Me.ComboBox6)
        Me.GroupBox4.Controls.Add(Me.CheckBox15)
        Me.GroupBox4.Location = New System.Drawing.Point(12, 358)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(300, 160)
        Me.GroupBox4.Text = "Process"
        Me.GroupBox4.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(10, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.AutoSize = True
        Me.Label1.Text = "Pressure"
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(130, 20)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(70, 20)
        Me.TextBox5.Text = "1"
        Me.TextBox5.TabIndex = 0
        '
        'ComboBox3
        '
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Items.AddRange(New Object() {"bar abs", "kPa abs"})
        Me.ComboBox3.Location = New System.Drawing.Point(205, 20)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(85, 21)
        Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox3.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(10, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.AutoSize = True
        Me.Label2.Text = "Temperature"
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(130, 47)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(70, 20)
        Me.TextBox6.Text = "20"
        Me.TextBox6.TabIndex = 2
        '
        'ComboBox4
        '
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Items.AddRange(New Object() {"°C", "°F", "K"})
        Me.ComboBox4.Location = New System.Drawing.Point(205, 47)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(85, 21)
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.TabIndex = 3
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(10, 77)
        Me.Label9.Name = "Label9"
        Me.Label9.AutoSize = True
        Me.Label9.Text = "ImproveIT factor"
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(130, 74)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(70, 20)
        Me.TextBox7.Text = "1"
        Me.TextBox7.TabIndex = 4
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(10, 104)
        Me.Label10.Name = "Label10"
        Me.Label10.AutoSize = True
        Me.Label10.Text = "Transmitter"
        '
        'ComboBox6
        '
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Items.AddRange(New Object() {"LP-4.5bar abs max", "HP-14bar abs max"})
        Me.ComboBox6.Location = New System.Drawing.Point(130, 101)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(160, 21)
        Me.ComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox6.TabIndex = 5
        '
        'CheckBox15
        '
        Me.CheckBox15.Location = New System.Drawing.Point(10, 130)
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.AutoSize = True
        Me.CheckBox15.Text = "High precision"
        Me.CheckBox15.TabIndex = 6
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(12, 528)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(145, 30)
        Me.Button2.Text = "Calculate"
        Me.Button2.TabIndex = 5
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(167, 528)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(145, 30)
        Me.Button3.Text = "Check and print"
        Me.Button3.TabIndex = 6
        Me.Button3.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label11)
        Me.GroupBox5.Controls.Add(Me.Label12)
        Me.GroupBox5.Controls.Add(Me.Label41)
        Me.GroupBox5.Controls.Add(Me.ComboBox5)
        Me.GroupBox5.Controls.Add(Me.Label27)
        Me.GroupBox5.Controls.Add(Me.RadioButton3)
        Me.GroupBox5.Controls.Add(Me.Label16)
        Me.GroupBox5.Controls.Add(Me.Label21)
        Me.GroupBox5.Controls.Add(Me.Label26)
        Me.GroupBox5.Controls.Add(Me.RadioButton4)
        Me.GroupBox5.Controls.Add(Me.Label17)
        Me.GroupBox5.Controls.Add(Me.Label22)
        Me.GroupBox5.Controls.Add(Me.Label28)
        Me.GroupBox5.Controls.Add(Me.RadioButton5)
        Me.GroupBox5.Controls.Add(Me.Label18)
        Me.GroupBox5.Controls.Add(Me.Label23)
        Me.GroupBox5.Controls.Add(Me.Label29)
        Me.GroupBox5.Controls.Add(Me.RadioButton6)
        Me.GroupBox5.Controls.Add(Me.Label19)
        Me.GroupBox5.Controls.Add(Me.Label24)
        Me.GroupBox5.Controls.Add(Me.Label30)
        Me.GroupBox5.Controls.Add(Me.Label31)
        Me.GroupBox5.Controls.Add(Me.Label34)
        Me.GroupBox5.Controls.Add(Me.Label36)
        Me.GroupBox5.Controls.Add(Me.Label37)
        Me.GroupBox5.Controls.Add(Me.Label32)
        Me.GroupBox5.Controls.Add(Me.Label38)
        Me.GroupBox5.Controls.Add(Me.Label33)
        Me.GroupBox5.Controls.Add(Me.Label39)
        Me.GroupBox5.Location = New System.Drawing.Point(325, 30)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(520, 205)
        Me.GroupBox5.Text = "Flow range"
        Me.GroupBox5.TabIndex = 7
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(10, 23)
        Me.Label11.Name = "Label11"
        Me.Label11.AutoSize = True
        Me.Label11.Text = "Range"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(120, 23)
        Me.Label12.Name = "Label12"
        Me.Label12.AutoSize = True
        Me.Label12.Text = "Span [kg/h]"
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(230, 23)
        Me.Label41.Name = "Label41"
        Me.Label41.AutoSize = True
        Me.Label41.Text = "Span in"
        '
        'ComboBox5
        '
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Items.AddRange(New Object() {"Nm³/h", "Nm³/min", "Nm³/s", "kg/min", "kg/s", "m/s", "m³/h", "m³/min", "m³/s"})
        Me.ComboBox5.Location = New System.Drawing.Point(280, 19)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(80, 21)
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox5.TabIndex = 0
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(380, 23)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(130, 18)
        Me.Label27.Text = "qmin"
        '
        'RadioButton3
        '
        Me.RadioButton3.Location = New System.Drawing.Point(10, 48)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Text = "Very Low *"
        Me.RadioButton3.TabIndex = 1
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(120, 50)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(100, 18)
        Me.Label16.Text = "0.00"
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(230, 50)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(130, 18)
        Me.Label21.Text = "0.00"
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(380, 50)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(130, 18)
        Me.Label26.Text = "0.00"
        '
        'RadioButton4
        '
        Me.RadioButton4.Location = New System.Drawing.Point(10, 73)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Text = "Low"
        Me.RadioButton4.TabIndex = 2
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(120, 75)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(100, 18)
        Me.Label17.Text = "0.00"
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(230, 75)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(130, 18)
        Me.Label22.Text = "0.00"
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(380, 75)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(130, 18)
        Me.Label28.Text = "0.00"
        '
        'RadioButton5
        '
        Me.RadioButton5.Location = New System.Drawing.Point(10, 98)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Checked = True
        Me.RadioButton5.Text = "Medium"
        Me.RadioButton5.TabIndex = 3
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(120, 100)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(100, 18)
        Me.Label18.Text = "0.00"
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(230, 100)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(130, 18)
        Me.Label23.Text = "0.00"
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(380, 100)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(130, 18)
        Me.Label29.Text = "0.00"
        '
        'RadioButton6
        '
        Me.RadioButton6.Location = New System.Drawing.Point(10, 123)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Text = "High"
        Me.RadioButton6.TabIndex = 4
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(120, 125)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(100, 18)
        Me.Label19.Text = "0.00"
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(230, 125)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(130, 18)
        Me.Label24.Text = "0.00"
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(380, 125)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(130, 18)
        Me.Label30.Text = "0.00"
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(10, 152)
        Me.Label31.Name = "Label31"
        Me.Label31.AutoSize = True
        Me.Label31.Text = "Minimum flow"
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(120, 152)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(100, 18)
        Me.Label34.Text = "0.00"
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(230, 152)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(130, 18)
        Me.Label36.ForeColor = System.Drawing.Color.Red
        Me.Label36.Text = ""
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(380, 152)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(130, 18)
        Me.Label37.ForeColor = System.Drawing.Color.Red
        Me.Label37.Text = ""
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(10, 177)
        Me.Label32.Name = "Label32"
        Me.Label32.AutoSize = True
        Me.Label32.Text = "dp [kPa]"
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(120, 177)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(100, 18)
        Me.Label38.Text = "0.00"
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(230, 177)
        Me.Label33.Name = "Label33"
        Me.Label33.AutoSize = True
        Me.Label33.Text = "Pressure loss [kPa]"
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(380, 177)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(130, 18)
        Me.Label39.Text = "0.00"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.RadioButton7)
        Me.GroupBox6.Controls.Add(Me.RadioButton8)
        Me.GroupBox6.Controls.Add(Me.RadioButton9)
        Me.GroupBox6.Controls.Add(Me.RadioButton10)
        Me.GroupBox6.Location = New System.Drawing.Point(325, 241)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(150, 125)
        Me.GroupBox6.Text = "Output damping"
        Me.GroupBox6.TabIndex = 8
        '
        'RadioButton7
        '
        Me.RadioButton7.Location = New System.Drawing.Point(10, 20)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Checked = True
        Me.RadioButton7.Text = "10 s"
        Me.RadioButton7.TabIndex = 0
        '
        'RadioButton8
        '
        Me.RadioButton8.Location = New System.Drawing.Point(10, 45)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.Text = "3 s"
        Me.RadioButton8.TabIndex = 1
        '
        'RadioButton9
        '
        Me.RadioButton9.Location = New System.Drawing.Point(10, 70)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.AutoSize = True
        Me.RadioButton9.Text = "1 s"
        Me.RadioButton9.TabIndex = 2
        '
        'RadioButton10
        '
        Me.RadioButton10.Location = New System.Drawing.Point(10, 95)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.AutoSize = True
        Me.RadioButton10.Text = "0.2 s"
        Me.RadioButton10.TabIndex = 3
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.RadioButton11)
        Me.GroupBox7.Controls.Add(Me.RadioButton12)
        Me.GroupBox7.Location = New System.Drawing.Point(485, 241)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(175, 75)
        Me.GroupBox7.Text = "Analogue output 1"
        Me.GroupBox7.TabIndex = 9
        '
        'RadioButton11
        '
        Me.RadioButton11.Location = New System.Drawing.Point(10, 20)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.AutoSize = True
        Me.RadioButton11.Checked = True
        Me.RadioButton11.Text = "Flow"
        Me.RadioButton11.TabIndex = 0
        '
        'RadioButton12
        '
        Me.RadioButton12.Location = New System.Drawing.Point(10, 45)
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.AutoSize = True
        Me.RadioButton12.Text = "Temperature"
        Me.RadioButton12.TabIndex = 1
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.RadioButton13)
        Me.GroupBox8.Controls.Add(Me.RadioButton14)
        Me.GroupBox8.Location = New System.Drawing.Point(670, 241)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(175, 75)
        Me.GroupBox8.Text = "Analogue output 2"
        Me.GroupBox8.TabIndex = 10
        '
        'RadioButton13
        '
        Me.RadioButton13.Location = New System.Drawing.Point(10, 20)
        Me.RadioButton13.Name = "RadioButton13"
        Me.RadioButton13.AutoSize = True
        Me.RadioButton13.Text = "Flow"
        Me.RadioButton13.TabIndex = 0
        '
        'RadioButton14
        '
        Me.RadioButton14.Location = New System.Drawing.Point(10, 45)
        Me.RadioButton14.Name = "RadioButton14"
        Me.RadioButton14.AutoSize = True
        Me.RadioButton14.Checked = True
        Me.RadioButton14.Text = "Pressure"
        Me.RadioButton14.TabIndex = 1
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Label35)
        Me.GroupBox9.Controls.Add(Me.Label40)
        Me.GroupBox9.Controls.Add(Me.CheckBox1)
        Me.GroupBox9.Controls.Add(Me.CheckBox7)
        Me.GroupBox9.Controls.Add(Me.CheckBox2)
        Me.GroupBox9.Controls.Add(Me.CheckBox8)
        Me.GroupBox9.Controls.Add(Me.CheckBox3)
        Me.GroupBox9.Controls.Add(Me.CheckBox9)
        Me.GroupBox9.Controls.Add(Me.CheckBox4)
        Me.GroupBox9.Controls.Add(Me.CheckBox10)
        Me.GroupBox9.Controls.Add(Me.CheckBox5)
        Me.GroupBox9.Controls.Add(Me.CheckBox11)
        Me.GroupBox9.Controls.Add(Me.CheckBox6)
        Me.GroupBox9.Controls.Add(Me.CheckBox12)
        Me.GroupBox9.Controls.Add(Me.CheckBox13)
        Me.GroupBox9.Controls.Add(Me.CheckBox14)
        Me.GroupBox9.Location = New System.Drawing.Point(325, 372)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(520, 75)
        Me.GroupBox9.Text = "DIP switches"
        Me.GroupBox9.TabIndex = 11
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(10, 22)
        Me.Label35.Name = "Label35"
        Me.Label35.AutoSize = True
        Me.Label35.Text = "ON"
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(10, 47)
        Me.Label40.Name = "Label40"
        Me.Label40.AutoSize = True
        Me.Label40.Text = "OFF"
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(60, 20)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.AutoCheck = False
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Text = "1"
        Me.CheckBox1.TabIndex = 0
        '
        'CheckBox7
        '
        Me.CheckBox7.Location = New System.Drawing.Point(60, 45)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.AutoCheck = False
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Text = "1"
        Me.CheckBox7.TabIndex = 1
        '
        'CheckBox2
        '
        Me.CheckBox2.Location = New System.Drawing.Point(120, 20)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.AutoCheck = False
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Text = "2"
        Me.CheckBox2.TabIndex = 2
        '
        'CheckBox8
        '
        Me.CheckBox8.Location = New System.Drawing.Point(120, 45)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.AutoCheck = False
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Text = "2"
        Me.CheckBox8.TabIndex = 3
        '
        'CheckBox3
        '
        Me.CheckBox3.Location = New System.Drawing.Point(180, 20)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.AutoCheck = False
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Text = "3"
        Me.CheckBox3.TabIndex = 4
        '
        'CheckBox9
        '
        Me.CheckBox9.Location = New System.Drawing.Point(180, 45)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.AutoCheck = False
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Text = "3"
        Me.CheckBox9.TabIndex = 5
        '
        'CheckBox4
        '
        Me.CheckBox4.Location = New System.Drawing.Point(240, 20)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.AutoCheck = False
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Text = "4"
        Me.CheckBox4.TabIndex = 6
        '
        'CheckBox10
        '
        Me.CheckBox10.Location = New System.Drawing.Point(240, 45)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.AutoCheck = False
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Text = "4"
        Me.CheckBox10.TabIndex = 7
        '
        'CheckBox5
        '
        Me.CheckBox5.Location = New System.Drawing.Point(300, 20)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.AutoCheck = False
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Text = "5"
        Me.CheckBox5.TabIndex = 8
        '
        'CheckBox11
        '
        Me.CheckBox11.Location = New System.Drawing.Point(300, 45)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.AutoCheck = False
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.Text = "5"
        Me.CheckBox11.TabIndex = 9
        '
        'CheckBox6
        '
        Me.CheckBox6.Location = New System.Drawing.Point(360, 20)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.AutoCheck = False
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Text = "6"
        Me.CheckBox6.TabIndex = 10
        '
        'CheckBox12
        '
        Me.CheckBox12.Location = New System.Drawing.Point(360, 45)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.AutoCheck = False
        Me.CheckBox12.AutoSize = True
        Me.CheckBox12.Text = "6"
        Me.CheckBox12.TabIndex = 11
        '
        'CheckBox13
        '
        Me.CheckBox13.Location = New System.Drawing.Point(420, 20)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.AutoCheck = False
        Me.CheckBox13.AutoSize = True
        Me.CheckBox13.Text = "7"
        Me.CheckBox13.TabIndex = 12
        '
        'CheckBox14
        '
        Me.CheckBox14.Location = New System.Drawing.Point(420, 45)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.AutoCheck = False
        Me.CheckBox14.AutoSize = True
        Me.CheckBox14.Checked = True
        Me.CheckBox14.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox14.Text = "7"
        Me.CheckBox14.TabIndex = 13
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(666, 504)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(179, 54)
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.TabIndex = 12
        '
        'PrintDoc
        '
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(860, 570)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.GroupBox9)
        Me.Controls.Add(Me.PictureBox1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.Text = "Form1"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents DateiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DruckenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BeendenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton9 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton10 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton11 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton12 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton13 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton14 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox11 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox12 As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
