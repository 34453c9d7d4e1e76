<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Settings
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Settings))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Logo1 = New Quarenia.Logo()
        Me.CustomtabControl1 = New Quarenia.CustomtabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.FlatButton9 = New Quarenia.FlatButton()
        Me.FlatButton10 = New Quarenia.FlatButton()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.FlatButton7 = New Quarenia.FlatButton()
        Me.FlatButton8 = New Quarenia.FlatButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.FlatButton15 = New Quarenia.FlatButton()
        Me.FlatButton16 = New Quarenia.FlatButton()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.WatermarkTextBox2 = New Quarenia.WatermarkTextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.WatermarkTextBox1 = New Quarenia.WatermarkTextBox()
        Me.FlatButton4 = New Quarenia.FlatButton()
        Me.FlatButton3 = New Quarenia.FlatButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Hotkey_Textbox = New System.Windows.Forms.TextBox()
        Me.FlatButton11 = New Quarenia.FlatButton()
        Me.FlatButton12 = New Quarenia.FlatButton()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.FlatButton13 = New Quarenia.FlatButton()
        Me.FlatButton14 = New Quarenia.FlatButton()
        Me.Settingscreen1 = New Quarenia.Settingscreen()
        Me.JbButton9 = New Quarenia.JBButton()
        Me.JbButton8 = New Quarenia.JBButton()
        Me.JbButton7 = New Quarenia.JBButton()
        Me.JbButton6 = New Quarenia.JBButton()
        Me.JbButton4 = New Quarenia.JBButton()
        Me.JbButton5 = New Quarenia.JBButton()
        Me.JbButton3 = New Quarenia.JBButton()
        Me.JbButton2 = New Quarenia.JBButton()
        Me.JbButton1 = New Quarenia.JBButton()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.FlatButton6 = New Quarenia.FlatButton()
        Me.FlatButton17 = New Quarenia.FlatButton()
        Me.FlatButton19 = New Quarenia.FlatButton()
        Me.FlatButton18 = New Quarenia.FlatButton()
        Me.FlatButton5 = New Quarenia.FlatButton()
        Me.FlatButton1 = New Quarenia.FlatButton()
        Me.FlatButton2 = New Quarenia.FlatButton()
        Me.CustomtabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 255
        '
        'Logo1
        '
        Me.Logo1.BackColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.Logo1.Enabled = False
        Me.Logo1.Location = New System.Drawing.Point(10, 14)
        Me.Logo1.Name = "Logo1"
        Me.Logo1.Size = New System.Drawing.Size(126, 20)
        Me.Logo1.TabIndex = 12
        '
        'CustomtabControl1
        '
        Me.CustomtabControl1.Alignment = System.Windows.Forms.TabAlignment.Left
        Me.CustomtabControl1.Controls.Add(Me.TabPage1)
        Me.CustomtabControl1.Controls.Add(Me.TabPage3)
        Me.CustomtabControl1.Controls.Add(Me.TabPage5)
        Me.CustomtabControl1.Controls.Add(Me.TabPage4)
        Me.CustomtabControl1.Controls.Add(Me.TabPage6)
        Me.CustomtabControl1.Controls.Add(Me.TabPage7)
        Me.CustomtabControl1.Controls.Add(Me.TabPage2)
        Me.CustomtabControl1.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed
        Me.CustomtabControl1.ItemSize = New System.Drawing.Size(48, 180)
        Me.CustomtabControl1.Location = New System.Drawing.Point(0, 46)
        Me.CustomtabControl1.Multiline = True
        Me.CustomtabControl1.Name = "CustomtabControl1"
        Me.CustomtabControl1.SelectedIndex = 0
        Me.CustomtabControl1.Size = New System.Drawing.Size(671, 382)
        Me.CustomtabControl1.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.CustomtabControl1.TabIndex = 2
        Me.CustomtabControl1.TabStop = False
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.TabPage1.Controls.Add(Me.CheckBox2)
        Me.TabPage1.Controls.Add(Me.CheckBox4)
        Me.TabPage1.Controls.Add(Me.FlatButton9)
        Me.TabPage1.Controls.Add(Me.FlatButton10)
        Me.TabPage1.Controls.Add(Me.CheckBox1)
        Me.TabPage1.Location = New System.Drawing.Point(178, -2)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(489, 380)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "General Settings"
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Checked = My.MySettings.Default.CAPTUREAUTO
        Me.CheckBox2.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "CAPTUREAUTO", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBox2.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.CheckBox2.ForeColor = System.Drawing.Color.White
        Me.CheckBox2.Location = New System.Drawing.Point(12, 67)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(208, 19)
        Me.CheckBox2.TabIndex = 13
        Me.CheckBox2.TabStop = False
        Me.CheckBox2.Text = "Capture screenshots automatically"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Checked = My.MySettings.Default.COPYLINK
        Me.CheckBox4.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "COPYLINK", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBox4.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.CheckBox4.ForeColor = System.Drawing.Color.White
        Me.CheckBox4.Location = New System.Drawing.Point(12, 40)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(275, 19)
        Me.CheckBox4.TabIndex = 12
        Me.CheckBox4.TabStop = False
        Me.CheckBox4.Text = "Copy link automatically when upload an image"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'FlatButton9
        '
        Me.FlatButton9.BackColor = System.Drawing.Color.Transparent
        Me.FlatButton9.BaseColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.FlatButton9.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.FlatButton9.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FlatButton9.Location = New System.Drawing.Point(389, 342)
        Me.FlatButton9.Name = "FlatButton9"
        Me.FlatButton9.Rounded = False
        Me.FlatButton9.Size = New System.Drawing.Size(85, 25)
        Me.FlatButton9.TabIndex = 9
        Me.FlatButton9.TabStop = False
        Me.FlatButton9.Text = "Cancel"
        Me.FlatButton9.TextColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        '
        'FlatButton10
        '
        Me.FlatButton10.BackColor = System.Drawing.Color.Transparent
        Me.FlatButton10.BaseColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.FlatButton10.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.FlatButton10.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.FlatButton10.Location = New System.Drawing.Point(291, 342)
        Me.FlatButton10.Name = "FlatButton10"
        Me.FlatButton10.Rounded = False
        Me.FlatButton10.Size = New System.Drawing.Size(85, 25)
        Me.FlatButton10.TabIndex = 8
        Me.FlatButton10.TabStop = False
        Me.FlatButton10.Text = "Apply"
        Me.FlatButton10.TextColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = My.MySettings.Default.STARTUP
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "STARTUP", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBox1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.CheckBox1.ForeColor = System.Drawing.Color.White
        Me.CheckBox1.Location = New System.Drawing.Point(12, 13)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(222, 19)
        Me.CheckBox1.TabIndex = 0
        Me.CheckBox1.TabStop = False
        Me.CheckBox1.Text = "Run Quarenia when windows starts"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.TabPage3.Controls.Add(Me.FlatButton7)
        Me.TabPage3.Controls.Add(Me.FlatButton8)
        Me.TabPage3.Controls.Add(Me.RadioButton2)
        Me.TabPage3.Controls.Add(Me.RadioButton1)
        Me.TabPage3.Location = New System.Drawing.Point(178, -2)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(489, 380)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Default Format"
        '
        'FlatButton7
        '
        Me.FlatButton7.BackColor = System.Drawing.Color.Transparent
        Me.FlatButton7.BaseColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.FlatButton7.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.FlatButton7.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FlatButton7.Location = New System.Drawing.Point(389, 342)
        Me.FlatButton7.Name = "FlatButton7"
        Me.FlatButton7.Rounded = False
        Me.FlatButton7.Size = New System.Drawing.Size(85, 25)
        Me.FlatButton7.TabIndex = 9
        Me.FlatButton7.TabStop = False
        Me.FlatButton7.Text = "Cancel"
        Me.FlatButton7.TextColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        '
        'FlatButton8
        '
        Me.FlatButton8.BackColor = System.Drawing.Color.Transparent
        Me.FlatButton8.BaseColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.FlatButton8.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.FlatButton8.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.FlatButton8.Location = New System.Drawing.Point(291, 342)
        Me.FlatButton8.Name = "FlatButton8"
        Me.FlatButton8.Rounded = False
        Me.FlatButton8.Size = New System.Drawing.Size(85, 25)
        Me.FlatButton8.TabIndex = 8
        Me.FlatButton8.TabStop = False
        Me.FlatButton8.Text = "Apply"
        Me.FlatButton8.TextColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Checked = My.MySettings.Default.PNG
        Me.RadioButton2.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "PNG", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.RadioButton2.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.RadioButton2.ForeColor = System.Drawing.Color.White
        Me.RadioButton2.Location = New System.Drawing.Point(12, 12)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(214, 19)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.Text = "Use PNG as default format of image"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = My.MySettings.Default.JPG
        Me.RadioButton1.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "JPG", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.RadioButton1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.RadioButton1.ForeColor = System.Drawing.Color.White
        Me.RadioButton1.Location = New System.Drawing.Point(12, 39)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(209, 19)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Use JPG as default format of image"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.TabPage5.Controls.Add(Me.RadioButton7)
        Me.TabPage5.Controls.Add(Me.FlatButton15)
        Me.TabPage5.Controls.Add(Me.FlatButton16)
        Me.TabPage5.Controls.Add(Me.RadioButton5)
        Me.TabPage5.Controls.Add(Me.RadioButton6)
        Me.TabPage5.Location = New System.Drawing.Point(178, -2)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(489, 380)
        Me.TabPage5.TabIndex = 8
        Me.TabPage5.Text = "Capture Graphics"
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Checked = My.MySettings.Default.RECTANGLESCRWHITE
        Me.RadioButton7.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "RECTANGLESCRWHITE", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.RadioButton7.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.RadioButton7.ForeColor = System.Drawing.Color.White
        Me.RadioButton7.Location = New System.Drawing.Point(12, 66)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(269, 19)
        Me.RadioButton7.TabIndex = 14
        Me.RadioButton7.TabStop = True
        Me.RadioButton7.Text = "Capture screenshot with white alpha rectangle"
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'FlatButton15
        '
        Me.FlatButton15.BackColor = System.Drawing.Color.Transparent
        Me.FlatButton15.BaseColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.FlatButton15.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.FlatButton15.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FlatButton15.Location = New System.Drawing.Point(389, 342)
        Me.FlatButton15.Name = "FlatButton15"
        Me.FlatButton15.Rounded = False
        Me.FlatButton15.Size = New System.Drawing.Size(85, 25)
        Me.FlatButton15.TabIndex = 13
        Me.FlatButton15.TabStop = False
        Me.FlatButton15.Text = "Cancel"
        Me.FlatButton15.TextColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        '
        'FlatButton16
        '
        Me.FlatButton16.BackColor = System.Drawing.Color.Transparent
        Me.FlatButton16.BaseColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.FlatButton16.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.FlatButton16.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.FlatButton16.Location = New System.Drawing.Point(291, 342)
        Me.FlatButton16.Name = "FlatButton16"
        Me.FlatButton16.Rounded = False
        Me.FlatButton16.Size = New System.Drawing.Size(85, 25)
        Me.FlatButton16.TabIndex = 12
        Me.FlatButton16.TabStop = False
        Me.FlatButton16.Text = "Apply"
        Me.FlatButton16.TextColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Checked = My.MySettings.Default.RECTANGLESCRBLACK
        Me.RadioButton5.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "RECTANGLESCRBLACK", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.RadioButton5.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.RadioButton5.ForeColor = System.Drawing.Color.White
        Me.RadioButton5.Location = New System.Drawing.Point(12, 12)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(268, 19)
        Me.RadioButton5.TabIndex = 3
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Text = "Capture screenshot with black alpha rectangle"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Checked = My.MySettings.Default.RECTANGLESCRPINK
        Me.RadioButton6.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "RECTANGLESCRPINK", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.RadioButton6.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.RadioButton6.ForeColor = System.Drawing.Color.White
        Me.RadioButton6.Location = New System.Drawing.Point(12, 39)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(263, 19)
        Me.RadioButton6.TabIndex = 2
        Me.RadioButton6.TabStop = True
        Me.RadioButton6.Text = "Capture screenshot with pink alpha rectangle"
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.TabPage4.Controls.Add(Me.Panel3)
        Me.TabPage4.Controls.Add(Me.Panel2)
        Me.TabPage4.Controls.Add(Me.FlatButton4)
        Me.TabPage4.Controls.Add(Me.FlatButton3)
        Me.TabPage4.Controls.Add(Me.RadioButton3)
        Me.TabPage4.Controls.Add(Me.RadioButton4)
        Me.TabPage4.Location = New System.Drawing.Point(178, -2)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(489, 380)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Set Custom Proxy"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.Panel3.Controls.Add(Me.WatermarkTextBox2)
        Me.Panel3.Location = New System.Drawing.Point(12, 105)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(0, 6, 0, 0)
        Me.Panel3.Size = New System.Drawing.Size(67, 20)
        Me.Panel3.TabIndex = 76
        '
        'WatermarkTextBox2
        '
        Me.WatermarkTextBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.WatermarkTextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.WatermarkTextBox2.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "PPORT", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.WatermarkTextBox2.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.WatermarkTextBox2.ForeColor = System.Drawing.Color.White
        Me.WatermarkTextBox2.Location = New System.Drawing.Point(3, 2)
        Me.WatermarkTextBox2.Name = "WatermarkTextBox2"
        Me.WatermarkTextBox2.Size = New System.Drawing.Size(61, 16)
        Me.WatermarkTextBox2.TabIndex = 78
        Me.WatermarkTextBox2.Text = My.MySettings.Default.PPORT
        Me.WatermarkTextBox2.Watermark = "Port"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.Panel2.Controls.Add(Me.WatermarkTextBox1)
        Me.Panel2.Location = New System.Drawing.Point(12, 71)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(0, 6, 0, 0)
        Me.Panel2.Size = New System.Drawing.Size(134, 20)
        Me.Panel2.TabIndex = 74
        '
        'WatermarkTextBox1
        '
        Me.WatermarkTextBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.WatermarkTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.WatermarkTextBox1.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "PHOST", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.WatermarkTextBox1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.WatermarkTextBox1.ForeColor = System.Drawing.Color.White
        Me.WatermarkTextBox1.Location = New System.Drawing.Point(4, 2)
        Me.WatermarkTextBox1.Name = "WatermarkTextBox1"
        Me.WatermarkTextBox1.Size = New System.Drawing.Size(125, 16)
        Me.WatermarkTextBox1.TabIndex = 77
        Me.WatermarkTextBox1.Text = My.MySettings.Default.PHOST
        Me.WatermarkTextBox1.Watermark = "Proxy"
        '
        'FlatButton4
        '
        Me.FlatButton4.BackColor = System.Drawing.Color.Transparent
        Me.FlatButton4.BaseColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.FlatButton4.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.FlatButton4.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FlatButton4.Location = New System.Drawing.Point(389, 342)
        Me.FlatButton4.Name = "FlatButton4"
        Me.FlatButton4.Rounded = False
        Me.FlatButton4.Size = New System.Drawing.Size(85, 25)
        Me.FlatButton4.TabIndex = 7
        Me.FlatButton4.TabStop = False
        Me.FlatButton4.Text = "Cancel"
        Me.FlatButton4.TextColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        '
        'FlatButton3
        '
        Me.FlatButton3.BackColor = System.Drawing.Color.Transparent
        Me.FlatButton3.BaseColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.FlatButton3.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.FlatButton3.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.FlatButton3.Location = New System.Drawing.Point(291, 342)
        Me.FlatButton3.Name = "FlatButton3"
        Me.FlatButton3.Rounded = False
        Me.FlatButton3.Size = New System.Drawing.Size(85, 25)
        Me.FlatButton3.TabIndex = 6
        Me.FlatButton3.TabStop = False
        Me.FlatButton3.Text = "Apply"
        Me.FlatButton3.TextColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Checked = My.MySettings.Default.DISABLEPROXY
        Me.RadioButton3.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "DISABLEPROXY", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.RadioButton3.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.RadioButton3.ForeColor = System.Drawing.Color.White
        Me.RadioButton3.Location = New System.Drawing.Point(12, 12)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(131, 19)
        Me.RadioButton3.TabIndex = 3
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "Do not enable proxy"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Checked = My.MySettings.Default.ENABLEPROXY
        Me.RadioButton4.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "ENABLEPROXY", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.RadioButton4.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.RadioButton4.ForeColor = System.Drawing.Color.White
        Me.RadioButton4.Location = New System.Drawing.Point(12, 39)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(129, 19)
        Me.RadioButton4.TabIndex = 2
        Me.RadioButton4.Text = "Use your own proxy"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'TabPage6
        '
        Me.TabPage6.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.TabPage6.Controls.Add(Me.Label1)
        Me.TabPage6.Controls.Add(Me.Panel1)
        Me.TabPage6.Controls.Add(Me.FlatButton11)
        Me.TabPage6.Controls.Add(Me.FlatButton12)
        Me.TabPage6.Location = New System.Drawing.Point(178, -2)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(489, 380)
        Me.TabPage6.TabIndex = 6
        Me.TabPage6.Text = "Embedded Hotkeys"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(10, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(215, 15)
        Me.Label1.TabIndex = 79
        Me.Label1.Text = "Press Prt Scr for custom region capture."
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.Panel1.Controls.Add(Me.Hotkey_Textbox)
        Me.Panel1.Location = New System.Drawing.Point(12, 43)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(0, 6, 0, 0)
        Me.Panel1.Size = New System.Drawing.Size(134, 20)
        Me.Panel1.TabIndex = 75
        '
        'Hotkey_Textbox
        '
        Me.Hotkey_Textbox.BackColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.Hotkey_Textbox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Hotkey_Textbox.Enabled = False
        Me.Hotkey_Textbox.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Hotkey_Textbox.ForeColor = System.Drawing.Color.White
        Me.Hotkey_Textbox.Location = New System.Drawing.Point(6, 3)
        Me.Hotkey_Textbox.Name = "Hotkey_Textbox"
        Me.Hotkey_Textbox.Size = New System.Drawing.Size(125, 16)
        Me.Hotkey_Textbox.TabIndex = 4
        Me.Hotkey_Textbox.TabStop = False
        Me.Hotkey_Textbox.Text = "Prt Scr"
        '
        'FlatButton11
        '
        Me.FlatButton11.BackColor = System.Drawing.Color.Transparent
        Me.FlatButton11.BaseColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.FlatButton11.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.FlatButton11.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FlatButton11.Location = New System.Drawing.Point(389, 342)
        Me.FlatButton11.Name = "FlatButton11"
        Me.FlatButton11.Rounded = False
        Me.FlatButton11.Size = New System.Drawing.Size(85, 25)
        Me.FlatButton11.TabIndex = 9
        Me.FlatButton11.TabStop = False
        Me.FlatButton11.Text = "Cancel"
        Me.FlatButton11.TextColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        '
        'FlatButton12
        '
        Me.FlatButton12.BackColor = System.Drawing.Color.Transparent
        Me.FlatButton12.BaseColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.FlatButton12.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.FlatButton12.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.FlatButton12.Location = New System.Drawing.Point(291, 342)
        Me.FlatButton12.Name = "FlatButton12"
        Me.FlatButton12.Rounded = False
        Me.FlatButton12.Size = New System.Drawing.Size(85, 25)
        Me.FlatButton12.TabIndex = 8
        Me.FlatButton12.TabStop = False
        Me.FlatButton12.Text = "Apply"
        Me.FlatButton12.TextColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        '
        'TabPage7
        '
        Me.TabPage7.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.TabPage7.Controls.Add(Me.Label6)
        Me.TabPage7.Controls.Add(Me.FlatButton13)
        Me.TabPage7.Controls.Add(Me.FlatButton14)
        Me.TabPage7.Controls.Add(Me.JbButton9)
        Me.TabPage7.Controls.Add(Me.JbButton8)
        Me.TabPage7.Controls.Add(Me.JbButton7)
        Me.TabPage7.Controls.Add(Me.JbButton6)
        Me.TabPage7.Controls.Add(Me.JbButton4)
        Me.TabPage7.Controls.Add(Me.JbButton5)
        Me.TabPage7.Controls.Add(Me.JbButton3)
        Me.TabPage7.Controls.Add(Me.JbButton2)
        Me.TabPage7.Controls.Add(Me.JbButton1)
        Me.TabPage7.Controls.Add(Me.Settingscreen1)
        Me.TabPage7.Location = New System.Drawing.Point(178, -2)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(489, 380)
        Me.TabPage7.TabIndex = 7
        Me.TabPage7.Text = "Notification Position"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(10, 14)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(277, 15)
        Me.Label6.TabIndex = 80
        Me.Label6.Text = "Choose the position where notifications will appear"
        '
        'FlatButton13
        '
        Me.FlatButton13.BackColor = System.Drawing.Color.Transparent
        Me.FlatButton13.BaseColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.FlatButton13.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.FlatButton13.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FlatButton13.Location = New System.Drawing.Point(389, 342)
        Me.FlatButton13.Name = "FlatButton13"
        Me.FlatButton13.Rounded = False
        Me.FlatButton13.Size = New System.Drawing.Size(85, 25)
        Me.FlatButton13.TabIndex = 11
        Me.FlatButton13.TabStop = False
        Me.FlatButton13.Text = "Cancel"
        Me.FlatButton13.TextColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        '
        'FlatButton14
        '
        Me.FlatButton14.BackColor = System.Drawing.Color.Transparent
        Me.FlatButton14.BaseColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.FlatButton14.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.FlatButton14.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.FlatButton14.Location = New System.Drawing.Point(291, 342)
        Me.FlatButton14.Name = "FlatButton14"
        Me.FlatButton14.Rounded = False
        Me.FlatButton14.Size = New System.Drawing.Size(85, 25)
        Me.FlatButton14.TabIndex = 10
        Me.FlatButton14.TabStop = False
        Me.FlatButton14.Text = "Apply"
        Me.FlatButton14.TextColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        '
        'Settingscreen1
        '
        Me.Settingscreen1.BackColor = System.Drawing.Color.FromArgb(CType(CType(18, Byte), Integer), CType(CType(19, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.Settingscreen1.Location = New System.Drawing.Point(12, 43)
        Me.Settingscreen1.Name = "Settingscreen1"
        Me.Settingscreen1.Size = New System.Drawing.Size(280, 165)
        Me.Settingscreen1.TabIndex = 14
        Me.Settingscreen1.TabStop = False
        '
        'JbButton9
        '
        Me.JbButton9.Appearance = System.Windows.Forms.Appearance.Button
        Me.JbButton9.Checked = My.MySettings.Default.RIGHTMIDDLE
        Me.JbButton9.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.JbButton9.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "RIGHTMIDDLE", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.JbButton9.Location = New System.Drawing.Point(258, 99)
        Me.JbButton9.Name = "JbButton9"
        Me.JbButton9.Size = New System.Drawing.Size(24, 20)
        Me.JbButton9.TabIndex = 13
        Me.JbButton9.TabStop = False
        Me.JbButton9.UseVisualStyleBackColor = True
        '
        'JbButton8
        '
        Me.JbButton8.Appearance = System.Windows.Forms.Appearance.Button
        Me.JbButton8.Checked = My.MySettings.Default.LEFTMIDDLE
        Me.JbButton8.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.JbButton8.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "LEFTMIDDLE", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.JbButton8.Location = New System.Drawing.Point(21, 99)
        Me.JbButton8.Name = "JbButton8"
        Me.JbButton8.Size = New System.Drawing.Size(24, 20)
        Me.JbButton8.TabIndex = 12
        Me.JbButton8.TabStop = False
        Me.JbButton8.UseVisualStyleBackColor = True
        '
        'JbButton7
        '
        Me.JbButton7.Appearance = System.Windows.Forms.Appearance.Button
        Me.JbButton7.Checked = My.MySettings.Default.MIDDLETOP
        Me.JbButton7.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.JbButton7.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "MIDDLETOP", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.JbButton7.Location = New System.Drawing.Point(144, 52)
        Me.JbButton7.Name = "JbButton7"
        Me.JbButton7.Size = New System.Drawing.Size(24, 20)
        Me.JbButton7.TabIndex = 7
        Me.JbButton7.TabStop = False
        Me.JbButton7.UseVisualStyleBackColor = True
        '
        'JbButton6
        '
        Me.JbButton6.Appearance = System.Windows.Forms.Appearance.Button
        Me.JbButton6.Checked = My.MySettings.Default.MIDDLEBOTTOM
        Me.JbButton6.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.JbButton6.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "MIDDLEBOTTOM", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.JbButton6.Location = New System.Drawing.Point(144, 148)
        Me.JbButton6.Name = "JbButton6"
        Me.JbButton6.Size = New System.Drawing.Size(24, 20)
        Me.JbButton6.TabIndex = 6
        Me.JbButton6.TabStop = False
        Me.JbButton6.UseVisualStyleBackColor = True
        '
        'JbButton4
        '
        Me.JbButton4.Appearance = System.Windows.Forms.Appearance.Button
        Me.JbButton4.Checked = My.MySettings.Default.RIGHTBOTTOM
        Me.JbButton4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.JbButton4.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.JbButton4.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "RIGHTBOTTOM", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.JbButton4.Location = New System.Drawing.Point(258, 148)
        Me.JbButton4.Name = "JbButton4"
        Me.JbButton4.Size = New System.Drawing.Size(24, 20)
        Me.JbButton4.TabIndex = 5
        Me.JbButton4.TabStop = False
        Me.JbButton4.UseVisualStyleBackColor = True
        '
        'JbButton5
        '
        Me.JbButton5.Appearance = System.Windows.Forms.Appearance.Button
        Me.JbButton5.Checked = My.MySettings.Default.LEFTBOTTOM
        Me.JbButton5.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.JbButton5.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "LEFTBOTTOM", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.JbButton5.Location = New System.Drawing.Point(21, 148)
        Me.JbButton5.Name = "JbButton5"
        Me.JbButton5.Size = New System.Drawing.Size(24, 20)
        Me.JbButton5.TabIndex = 4
        Me.JbButton5.TabStop = False
        Me.JbButton5.UseVisualStyleBackColor = True
        '
        'JbButton3
        '
        Me.JbButton3.Appearance = System.Windows.Forms.Appearance.Button
        Me.JbButton3.Checked = My.MySettings.Default.MIDDLECENTER
        Me.JbButton3.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.JbButton3.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "MIDDLECENTER", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.JbButton3.Location = New System.Drawing.Point(144, 99)
        Me.JbButton3.Name = "JbButton3"
        Me.JbButton3.Size = New System.Drawing.Size(24, 20)
        Me.JbButton3.TabIndex = 3
        Me.JbButton3.TabStop = False
        Me.JbButton3.UseVisualStyleBackColor = True
        '
        'JbButton2
        '
        Me.JbButton2.Appearance = System.Windows.Forms.Appearance.Button
        Me.JbButton2.Checked = My.MySettings.Default.RIGHTTOP
        Me.JbButton2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.JbButton2.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "RIGHTTOP", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.JbButton2.Location = New System.Drawing.Point(258, 52)
        Me.JbButton2.Name = "JbButton2"
        Me.JbButton2.Size = New System.Drawing.Size(24, 20)
        Me.JbButton2.TabIndex = 2
        Me.JbButton2.TabStop = False
        Me.JbButton2.UseVisualStyleBackColor = True
        '
        'JbButton1
        '
        Me.JbButton1.Appearance = System.Windows.Forms.Appearance.Button
        Me.JbButton1.Checked = My.MySettings.Default.LEFTTOP
        Me.JbButton1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.JbButton1.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "LEFTTOP", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.JbButton1.Location = New System.Drawing.Point(21, 52)
        Me.JbButton1.Name = "JbButton1"
        Me.JbButton1.Size = New System.Drawing.Size(24, 20)
        Me.JbButton1.TabIndex = 1
        Me.JbButton1.TabStop = False
        Me.JbButton1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.TabPage2.Controls.Add(Me.Label10)
        Me.TabPage2.Controls.Add(Me.LinkLabel1)
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Controls.Add(Me.FlatButton6)
        Me.TabPage2.Controls.Add(Me.FlatButton17)
        Me.TabPage2.Controls.Add(Me.FlatButton19)
        Me.TabPage2.Controls.Add(Me.FlatButton18)
        Me.TabPage2.Location = New System.Drawing.Point(178, -2)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(489, 380)
        Me.TabPage2.TabIndex = 9
        Me.TabPage2.Text = "About Quarenia"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(10, 94)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(108, 15)
        Me.Label10.TabIndex = 90
        Me.Label10.Text = "Check for updates"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LinkLabel1.LinkColor = System.Drawing.Color.White
        Me.LinkLabel1.Location = New System.Drawing.Point(10, 117)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(120, 15)
        Me.LinkLabel1.TabIndex = 88
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "New update available"
        Me.LinkLabel1.Visible = False
        Me.LinkLabel1.VisitedLinkColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(80, Byte), Integer))
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(10, 117)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(140, 15)
        Me.Label7.TabIndex = 87
        Me.Label7.Text = "Your version is up to date"
        Me.Label7.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(10, 14)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(70, 15)
        Me.Label5.TabIndex = 85
        Me.Label5.Text = "Quarenia"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(10, 151)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(111, 15)
        Me.Label4.TabIndex = 82
        Me.Label4.Text = "Follow us on social:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(10, 61)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(183, 15)
        Me.Label3.TabIndex = 81
        Me.Label3.Text = "Copyright © 2016 vendor.example"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(10, 37)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 15)
        Me.Label2.TabIndex = 80
        Me.Label2.Text = "Version: 1.1.0.0"
        '
        'FlatButton6
        '
        Me.FlatButton6.BackColor = System.Drawing.Color.Transparent
        Me.FlatButton6.BaseColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.FlatButton6.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.FlatButton6.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FlatButton6.Location = New System.Drawing.Point(389, 342)
        Me.FlatButton6.Name = "FlatButton6"
        Me.FlatButton6.Rounded = False
        Me.FlatButton6.Size = New System.Drawing.Size(85, 25)
        Me.FlatButton6.TabIndex = 11
        Me.FlatButton6.TabStop = False
        Me.FlatButton6.Text = "Cancel"
        Me.FlatButton6.TextColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        '
        'FlatButton17
        '
        Me.FlatButton17.BackColor = System.Drawing.Color.Transparent
        Me.FlatButton17.BaseColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.FlatButton17.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.FlatButton17.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.FlatButton17.Location = New System.Drawing.Point(291, 342)
        Me.FlatButton17.Name = "FlatButton17"
        Me.FlatButton17.Rounded = False
        Me.FlatButton17.Size = New System.Drawing.Size(85, 25)
        Me.FlatButton17.TabIndex = 10
        Me.FlatButton17.TabStop = False
        Me.FlatButton17.Text = "Apply"
        Me.FlatButton17.TextColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        '
        'FlatButton19
        '
        Me.FlatButton19.BackColor = System.Drawing.Color.Transparent
        Me.FlatButton19.BackgroundImage = My.Resources.Resources.TW
        Me.FlatButton19.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.FlatButton19.BaseColor = System.Drawing.Color.Transparent
        Me.FlatButton19.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.FlatButton19.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.FlatButton19.Location = New System.Drawing.Point(55, 179)
        Me.FlatButton19.Name = "FlatButton19"
        Me.FlatButton19.Rounded = False
        Me.FlatButton19.Size = New System.Drawing.Size(30, 25)
        Me.FlatButton19.TabIndex = 84
        Me.FlatButton19.TabStop = False
        Me.FlatButton19.TextColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        '
        'FlatButton18
        '
        Me.FlatButton18.BackColor = System.Drawing.Color.Transparent
        Me.FlatButton18.BackgroundImage = My.Resources.Resources.FACEBOOK
        Me.FlatButton18.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.FlatButton18.BaseColor = System.Drawing.Color.Transparent
        Me.FlatButton18.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.FlatButton18.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.FlatButton18.Location = New System.Drawing.Point(13, 179)
        Me.FlatButton18.Name = "FlatButton18"
        Me.FlatButton18.Rounded = False
        Me.FlatButton18.Size = New System.Drawing.Size(30, 25)
        Me.FlatButton18.TabIndex = 83
        Me.FlatButton18.TabStop = False
        Me.FlatButton18.TextColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        '
        'FlatButton5
        '
        Me.FlatButton5.BackColor = System.Drawing.Color.Transparent
        Me.FlatButton5.BackgroundImage = My.Resources.Resources.OFF
        Me.FlatButton5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.FlatButton5.BaseColor = System.Drawing.Color.Transparent
        Me.FlatButton5.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.FlatButton5.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.FlatButton5.Location = New System.Drawing.Point(571, 5)
        Me.FlatButton5.Name = "FlatButton5"
        Me.FlatButton5.Rounded = False
        Me.FlatButton5.Size = New System.Drawing.Size(30, 25)
        Me.FlatButton5.TabIndex = 95
        Me.FlatButton5.TabStop = False
        Me.FlatButton5.Tag = "pin"
        Me.FlatButton5.TextColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        '
        'FlatButton1
        '
        Me.FlatButton1.BackColor = System.Drawing.Color.Transparent
        Me.FlatButton1.BackgroundImage = CType(resources.GetObject("FlatButton1.BackgroundImage"), System.Drawing.Image)
        Me.FlatButton1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.FlatButton1.BaseColor = System.Drawing.Color.Transparent
        Me.FlatButton1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.FlatButton1.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.FlatButton1.Location = New System.Drawing.Point(601, 5)
        Me.FlatButton1.Name = "FlatButton1"
        Me.FlatButton1.Rounded = False
        Me.FlatButton1.Size = New System.Drawing.Size(30, 25)
        Me.FlatButton1.TabIndex = 94
        Me.FlatButton1.TabStop = False
        Me.FlatButton1.Tag = "pin"
        Me.FlatButton1.TextColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        '
        'FlatButton2
        '
        Me.FlatButton2.BackColor = System.Drawing.Color.Transparent
        Me.FlatButton2.BackgroundImage = My.Resources.Resources.CANCEL
        Me.FlatButton2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.FlatButton2.BaseColor = System.Drawing.Color.Transparent
        Me.FlatButton2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.FlatButton2.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.FlatButton2.Location = New System.Drawing.Point(631, 5)
        Me.FlatButton2.Name = "FlatButton2"
        Me.FlatButton2.Rounded = False
        Me.FlatButton2.Size = New System.Drawing.Size(30, 25)
        Me.FlatButton2.TabIndex = 1
        Me.FlatButton2.TabStop = False
        Me.FlatButton2.TextColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        '
        'Settings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(28, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(665, 423)
        Me.Controls.Add(Me.FlatButton5)
        Me.Controls.Add(Me.FlatButton1)
        Me.Controls.Add(Me.Logo1)
        Me.Controls.Add(Me.CustomtabControl1)
        Me.Controls.Add(Me.FlatButton2)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Settings"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Quarenia Settings"
        Me.TopMost = True
        Me.CustomtabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FlatButton2 As Quarenia.FlatButton
    Friend WithEvents CustomtabControl1 As Quarenia.CustomtabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents FlatButton9 As Quarenia.FlatButton
    Friend WithEvents FlatButton10 As Quarenia.FlatButton
    Friend WithEvents FlatButton7 As Quarenia.FlatButton
    Friend WithEvents FlatButton8 As Quarenia.FlatButton
    Friend WithEvents FlatButton4 As Quarenia.FlatButton
    Friend WithEvents FlatButton3 As Quarenia.FlatButton
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents JbButton7 As Quarenia.JBButton
    Friend WithEvents JbButton6 As Quarenia.JBButton
    Friend WithEvents JbButton4 As Quarenia.JBButton
    Friend WithEvents JbButton5 As Quarenia.JBButton
    Friend WithEvents JbButton3 As Quarenia.JBButton
    Friend WithEvents JbButton2 As Quarenia.JBButton
    Friend WithEvents JbButton1 As Quarenia.JBButton
    Friend WithEvents FlatButton13 As Quarenia.FlatButton
    Friend WithEvents FlatButton14 As Quarenia.FlatButton
    Friend WithEvents JbButton9 As Quarenia.JBButton
    Friend WithEvents JbButton8 As Quarenia.JBButton
    Friend WithEvents Settingscreen1 As Quarenia.Settingscreen
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents FlatButton15 As Quarenia.FlatButton
    Friend WithEvents FlatButton16 As Quarenia.FlatButton
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents FlatButton6 As Quarenia.FlatButton
    Friend WithEvents FlatButton17 As Quarenia.FlatButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents FlatButton19 As Quarenia.FlatButton
    Friend WithEvents FlatButton18 As Quarenia.FlatButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Logo1 As Quarenia.Logo
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Hotkey_Textbox As System.Windows.Forms.TextBox
    Friend WithEvents FlatButton11 As Quarenia.FlatButton
    Friend WithEvents FlatButton12 As Quarenia.FlatButton
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents FlatButton1 As Quarenia.FlatButton
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents FlatButton5 As Quarenia.FlatButton
    Friend WithEvents WatermarkTextBox1 As Quarenia.WatermarkTextBox
    Friend WithEvents WatermarkTextBox2 As Quarenia.WatermarkTextBox
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton

End Class
