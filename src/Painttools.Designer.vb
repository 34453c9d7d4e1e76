<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Painttools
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
        Me.ListViewpainttools1 = New Quarenia.ListViewpainttools()
        Me.Sliderplus1 = New Quarenia.Sliderplus()
        CType(Me.Sliderplus1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ListViewpainttools1
        '
        Me.ListViewpainttools1.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.ListViewpainttools1.BackColor = System.Drawing.Color.FromArgb(CType(CType(18, Byte), Integer), CType(CType(19, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.ListViewpainttools1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListViewpainttools1.FullRowSelect = True
        Me.ListViewpainttools1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.ListViewpainttools1.Location = New System.Drawing.Point(0, 0)
        Me.ListViewpainttools1.MultiSelect = False
        Me.ListViewpainttools1.Name = "ListViewpainttools1"
        Me.ListViewpainttools1.OwnerDraw = True
        Me.ListViewpainttools1.Scrollable = False
        Me.ListViewpainttools1.Size = New System.Drawing.Size(192, 230)
        Me.ListViewpainttools1.TabIndex = 0
        Me.ListViewpainttools1.UseCompatibleStateImageBehavior = False
        Me.ListViewpainttools1.View = System.Windows.Forms.View.Details
        '
        'Sliderplus1
        '
        Me.Sliderplus1.BackColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.Sliderplus1.Location = New System.Drawing.Point(0, 234)
        Me.Sliderplus1.Name = "Sliderplus1"
        Me.Sliderplus1.Size = New System.Drawing.Size(192, 14)
        Me.Sliderplus1.TabIndex = 1
        Me.Sliderplus1.TabStop = False
        '
        'Painttools
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(192, 250)
        Me.Controls.Add(Me.ListViewpainttools1)
        Me.Controls.Add(Me.Sliderplus1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(10, 10)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Painttools"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Paint tools"
        Me.TopMost = True
        CType(Me.Sliderplus1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ListViewpainttools1 As Quarenia.ListViewpainttools
    Friend WithEvents Sliderplus1 As Quarenia.Sliderplus
End Class
