<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Errormsg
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
        Me.FlatButton2 = New Quarenia.FlatButton()
        Me.Errorscr1 = New Quarenia.Errorscr()
        Me.FlatButton1 = New Quarenia.FlatButton()
        Me.SuspendLayout()
        '
        'FlatButton2
        '
        Me.FlatButton2.BackColor = System.Drawing.Color.Transparent
        Me.FlatButton2.BackgroundImage = Global.Quarenia.My.Resources.Resources.CANCEL
        Me.FlatButton2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.FlatButton2.BaseColor = System.Drawing.Color.Transparent
        Me.FlatButton2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.FlatButton2.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.FlatButton2.Location = New System.Drawing.Point(491, 4)
        Me.FlatButton2.Name = "FlatButton2"
        Me.FlatButton2.Rounded = False
        Me.FlatButton2.Size = New System.Drawing.Size(30, 25)
        Me.FlatButton2.TabIndex = 2
        Me.FlatButton2.TabStop = False
        Me.FlatButton2.TextColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        '
        'Errorscr1
        '
        Me.Errorscr1.BackColor = System.Drawing.Color.FromArgb(CType(CType(18, Byte), Integer), CType(CType(19, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.Errorscr1.Enabled = False
        Me.Errorscr1.Location = New System.Drawing.Point(0, 0)
        Me.Errorscr1.Name = "Errorscr1"
        Me.Errorscr1.Size = New System.Drawing.Size(525, 169)
        Me.Errorscr1.TabIndex = 3
        '
        'FlatButton1
        '
        Me.FlatButton1.BackColor = System.Drawing.Color.Transparent
        Me.FlatButton1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.FlatButton1.BaseColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.FlatButton1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.FlatButton1.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.FlatButton1.Location = New System.Drawing.Point(428, 132)
        Me.FlatButton1.Name = "FlatButton1"
        Me.FlatButton1.Rounded = False
        Me.FlatButton1.Size = New System.Drawing.Size(85, 25)
        Me.FlatButton1.TabIndex = 4
        Me.FlatButton1.TabStop = False
        Me.FlatButton1.Text = "OK"
        Me.FlatButton1.TextColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        '
        'Errormsg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(18, Byte), Integer), CType(CType(19, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(525, 169)
        Me.Controls.Add(Me.FlatButton1)
        Me.Controls.Add(Me.FlatButton2)
        Me.Controls.Add(Me.Errorscr1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Errormsg"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Errormsg"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FlatButton2 As Quarenia.FlatButton
    Friend WithEvents Errorscr1 As Quarenia.Errorscr
    Friend WithEvents FlatButton1 As Quarenia.FlatButton
End Class
