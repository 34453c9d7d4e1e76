<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Notification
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
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Logo1 = New Quarenia.Logo()
        Me.FlatButton1 = New Quarenia.FlatButton()
        Me.FlatButton3 = New Quarenia.FlatButton()
        Me.FlatButton2 = New Quarenia.FlatButton()
        Me.Viewscrcontrol1 = New Quarenia.Viewscrcontrol()
        Me.Imageviewimage1 = New Quarenia.Imageviewimage()
        Me.Locked1 = New Quarenia.locked()
        Me.Sharescrcontrol1 = New Quarenia.Sharescrcontrol()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 255
        '
        'Logo1
        '
        Me.Logo1.BackColor = System.Drawing.Color.FromArgb(CType(CType(18, Byte), Integer), CType(CType(19, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.Logo1.Enabled = False
        Me.Logo1.Location = New System.Drawing.Point(6, 12)
        Me.Logo1.Name = "Logo1"
        Me.Logo1.Size = New System.Drawing.Size(126, 20)
        Me.Logo1.TabIndex = 17
        Me.Logo1.TabStop = False
        '
        'FlatButton1
        '
        Me.FlatButton1.BackColor = System.Drawing.Color.Transparent
        Me.FlatButton1.BackgroundImage = Global.Quarenia.My.Resources.Resources.BACKARROW
        Me.FlatButton1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.FlatButton1.BaseColor = System.Drawing.Color.Transparent
        Me.FlatButton1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.FlatButton1.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.FlatButton1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FlatButton1.Location = New System.Drawing.Point(260, 4)
        Me.FlatButton1.Name = "FlatButton1"
        Me.FlatButton1.Rounded = False
        Me.FlatButton1.Size = New System.Drawing.Size(30, 25)
        Me.FlatButton1.TabIndex = 12
        Me.FlatButton1.TabStop = False
        Me.FlatButton1.Tag = "back"
        Me.FlatButton1.TextColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        '
        'FlatButton3
        '
        Me.FlatButton3.BackColor = System.Drawing.Color.Transparent
        Me.FlatButton3.BackgroundImage = Global.Quarenia.My.Resources.Resources.pin
        Me.FlatButton3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.FlatButton3.BaseColor = System.Drawing.Color.Transparent
        Me.FlatButton3.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.FlatButton3.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.FlatButton3.Location = New System.Drawing.Point(287, 4)
        Me.FlatButton3.Name = "FlatButton3"
        Me.FlatButton3.Rounded = False
        Me.FlatButton3.Size = New System.Drawing.Size(30, 25)
        Me.FlatButton3.TabIndex = 14
        Me.FlatButton3.TabStop = False
        Me.FlatButton3.Tag = "pin"
        Me.FlatButton3.TextColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        '
        'FlatButton2
        '
        Me.FlatButton2.BackColor = System.Drawing.Color.Transparent
        Me.FlatButton2.BackgroundImage = Global.Quarenia.My.Resources.Resources.NOTIFYCLOSE
        Me.FlatButton2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.FlatButton2.BaseColor = System.Drawing.Color.Transparent
        Me.FlatButton2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.FlatButton2.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.FlatButton2.Location = New System.Drawing.Point(317, 4)
        Me.FlatButton2.Name = "FlatButton2"
        Me.FlatButton2.Rounded = False
        Me.FlatButton2.Size = New System.Drawing.Size(30, 25)
        Me.FlatButton2.TabIndex = 2
        Me.FlatButton2.TabStop = False
        Me.FlatButton2.TextColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        '
        'Viewscrcontrol1
        '
        Me.Viewscrcontrol1.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(28, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.Viewscrcontrol1.Location = New System.Drawing.Point(0, 40)
        Me.Viewscrcontrol1.Name = "Viewscrcontrol1"
        Me.Viewscrcontrol1.Size = New System.Drawing.Size(185, 184)
        Me.Viewscrcontrol1.TabIndex = 11
        Me.Viewscrcontrol1.TabStop = False
        Me.Viewscrcontrol1.Visible = False
        '
        'Imageviewimage1
        '
        Me.Imageviewimage1.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.Imageviewimage1.Location = New System.Drawing.Point(185, 0)
        Me.Imageviewimage1.Name = "Imageviewimage1"
        Me.Imageviewimage1.Size = New System.Drawing.Size(165, 224)
        Me.Imageviewimage1.TabIndex = 15
        Me.Imageviewimage1.TabStop = False
        '
        'Locked1
        '
        Me.Locked1.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.Locked1.Location = New System.Drawing.Point(185, 0)
        Me.Locked1.Name = "Locked1"
        Me.Locked1.Size = New System.Drawing.Size(165, 224)
        Me.Locked1.TabIndex = 16
        Me.Locked1.TabStop = False
        '
        'Sharescrcontrol1
        '
        Me.Sharescrcontrol1.Location = New System.Drawing.Point(0, 40)
        Me.Sharescrcontrol1.Name = "Sharescrcontrol1"
        Me.Sharescrcontrol1.Size = New System.Drawing.Size(185, 184)
        Me.Sharescrcontrol1.TabIndex = 12
        Me.Sharescrcontrol1.TabStop = False
        Me.Sharescrcontrol1.Visible = False
        '
        'Notification
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(18, Byte), Integer), CType(CType(19, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(350, 224)
        Me.Controls.Add(Me.Logo1)
        Me.Controls.Add(Me.FlatButton1)
        Me.Controls.Add(Me.FlatButton3)
        Me.Controls.Add(Me.FlatButton2)
        Me.Controls.Add(Me.Viewscrcontrol1)
        Me.Controls.Add(Me.Imageviewimage1)
        Me.Controls.Add(Me.Locked1)
        Me.Controls.Add(Me.Sharescrcontrol1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Notification"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Quarenia Notification"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FlatButton1 As Quarenia.FlatButton
    Friend WithEvents Viewscrcontrol1 As Quarenia.Viewscrcontrol
    Friend WithEvents Sharescrcontrol1 As Quarenia.Sharescrcontrol
    Friend WithEvents FlatButton3 As Quarenia.FlatButton
    Friend WithEvents Imageviewimage1 As Quarenia.Imageviewimage
    Friend WithEvents Locked1 As Quarenia.locked
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Logo1 As Quarenia.Logo
    Friend WithEvents FlatButton2 As Quarenia.FlatButton

End Class
