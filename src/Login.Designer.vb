<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Login
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Login))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.WatermarkTextBox1 = New Quarenia.WatermarkTextBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.WatermarkTextBox2 = New Quarenia.WatermarkTextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Logologin1 = New Quarenia.Logologin()
        Me.FlatButton4 = New Quarenia.FlatButton()
        Me.FlatButton1 = New Quarenia.FlatButton()
        Me.FlatButton2 = New Quarenia.FlatButton()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 255
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.Panel1.Controls.Add(Me.WatermarkTextBox1)
        Me.Panel1.Location = New System.Drawing.Point(17, 137)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(0, 6, 0, 0)
        Me.Panel1.Size = New System.Drawing.Size(255, 40)
        Me.Panel1.TabIndex = 95
        '
        'WatermarkTextBox1
        '
        Me.WatermarkTextBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.WatermarkTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.WatermarkTextBox1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.WatermarkTextBox1.ForeColor = System.Drawing.Color.White
        Me.WatermarkTextBox1.Location = New System.Drawing.Point(10, 13)
        Me.WatermarkTextBox1.Name = "WatermarkTextBox1"
        Me.WatermarkTextBox1.Size = New System.Drawing.Size(200, 16)
        Me.WatermarkTextBox1.TabIndex = 97
        Me.WatermarkTextBox1.Watermark = "Username"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.Panel3.Controls.Add(Me.WatermarkTextBox2)
        Me.Panel3.Location = New System.Drawing.Point(17, 201)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(0, 6, 0, 0)
        Me.Panel3.Size = New System.Drawing.Size(255, 40)
        Me.Panel3.TabIndex = 96
        '
        'WatermarkTextBox2
        '
        Me.WatermarkTextBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.WatermarkTextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.WatermarkTextBox2.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.WatermarkTextBox2.ForeColor = System.Drawing.Color.White
        Me.WatermarkTextBox2.Location = New System.Drawing.Point(10, 13)
        Me.WatermarkTextBox2.Name = "WatermarkTextBox2"
        Me.WatermarkTextBox2.Size = New System.Drawing.Size(200, 16)
        Me.WatermarkTextBox2.TabIndex = 98
        Me.WatermarkTextBox2.UseSystemPasswordChar = True
        Me.WatermarkTextBox2.Watermark = "Password"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(58, 253)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(173, 15)
        Me.Label4.TabIndex = 98
        Me.Label4.Text = "WRONG USER INFORMATION"
        Me.Label4.Visible = False
        '
        'LinkLabel2
        '
        Me.LinkLabel2.ActiveLinkColor = System.Drawing.Color.White
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel2.LinkColor = System.Drawing.Color.White
        Me.LinkLabel2.Location = New System.Drawing.Point(14, 337)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(49, 13)
        Me.LinkLabel2.TabIndex = 102
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "SIGN UP"
        Me.LinkLabel2.VisitedLinkColor = System.Drawing.Color.White
        '
        'LinkLabel1
        '
        Me.LinkLabel1.ActiveLinkColor = System.Drawing.Color.White
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.LinkColor = System.Drawing.Color.White
        Me.LinkLabel1.Location = New System.Drawing.Point(75, 337)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(113, 13)
        Me.LinkLabel1.TabIndex = 101
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "FORGOT PASSWORD"
        Me.LinkLabel1.VisitedLinkColor = System.Drawing.Color.White
        '
        'Logologin1
        '
        Me.Logologin1.BackColor = System.Drawing.Color.FromArgb(CType(CType(18, Byte), Integer), CType(CType(19, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.Logologin1.Enabled = False
        Me.Logologin1.Location = New System.Drawing.Point(17, 81)
        Me.Logologin1.Name = "Logologin1"
        Me.Logologin1.Size = New System.Drawing.Size(185, 29)
        Me.Logologin1.TabIndex = 103
        '
        'FlatButton4
        '
        Me.FlatButton4.BackColor = System.Drawing.Color.Transparent
        Me.FlatButton4.BaseColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.FlatButton4.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.FlatButton4.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FlatButton4.Location = New System.Drawing.Point(17, 279)
        Me.FlatButton4.Name = "FlatButton4"
        Me.FlatButton4.Rounded = False
        Me.FlatButton4.Size = New System.Drawing.Size(256, 44)
        Me.FlatButton4.TabIndex = 100
        Me.FlatButton4.TabStop = False
        Me.FlatButton4.Text = "LOGIN"
        Me.FlatButton4.TextColor = System.Drawing.Color.White
        '
        'FlatButton1
        '
        Me.FlatButton1.BackColor = System.Drawing.Color.Transparent
        Me.FlatButton1.BackgroundImage = CType(resources.GetObject("FlatButton1.BackgroundImage"), System.Drawing.Image)
        Me.FlatButton1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.FlatButton1.BaseColor = System.Drawing.Color.Transparent
        Me.FlatButton1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.FlatButton1.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.FlatButton1.Location = New System.Drawing.Point(224, 5)
        Me.FlatButton1.Name = "FlatButton1"
        Me.FlatButton1.Rounded = False
        Me.FlatButton1.Size = New System.Drawing.Size(30, 25)
        Me.FlatButton1.TabIndex = 93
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
        Me.FlatButton2.Location = New System.Drawing.Point(254, 5)
        Me.FlatButton2.Name = "FlatButton2"
        Me.FlatButton2.Rounded = False
        Me.FlatButton2.Size = New System.Drawing.Size(30, 25)
        Me.FlatButton2.TabIndex = 92
        Me.FlatButton2.TabStop = False
        Me.FlatButton2.TextColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        '
        'Login
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(18, Byte), Integer), CType(CType(19, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(288, 365)
        Me.Controls.Add(Me.Logologin1)
        Me.Controls.Add(Me.LinkLabel2)
        Me.Controls.Add(Me.FlatButton4)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.FlatButton1)
        Me.Controls.Add(Me.FlatButton2)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Login"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Login"
        Me.TopMost = True
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents FlatButton2 As FlatButton
    Friend WithEvents FlatButton1 As FlatButton
    Friend WithEvents Timer1 As Timer
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents WatermarkTextBox1 As WatermarkTextBox
    Friend WithEvents WatermarkTextBox2 As WatermarkTextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents LinkLabel2 As LinkLabel
    Friend WithEvents FlatButton4 As FlatButton
    Friend WithEvents LinkLabel1 As LinkLabel
    Friend WithEvents Logologin1 As Logologin
End Class
