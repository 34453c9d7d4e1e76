<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Capturemenu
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
        Me.ListViewcapture1 = New Quarenia.ListViewcapture()
        Me.SuspendLayout()
        '
        'ListViewcapture1
        '
        Me.ListViewcapture1.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.ListViewcapture1.BackColor = System.Drawing.Color.FromArgb(CType(CType(18, Byte), Integer), CType(CType(19, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.ListViewcapture1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListViewcapture1.FullRowSelect = True
        Me.ListViewcapture1.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.ListViewcapture1.Location = New System.Drawing.Point(0, 0)
        Me.ListViewcapture1.MultiSelect = False
        Me.ListViewcapture1.Name = "ListViewcapture1"
        Me.ListViewcapture1.OwnerDraw = True
        Me.ListViewcapture1.Scrollable = False
        Me.ListViewcapture1.Size = New System.Drawing.Size(192, 92)
        Me.ListViewcapture1.TabIndex = 0
        Me.ListViewcapture1.UseCompatibleStateImageBehavior = False
        Me.ListViewcapture1.View = System.Windows.Forms.View.Details
        '
        'Capturemenu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(213, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(192, 92)
        Me.Controls.Add(Me.ListViewcapture1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Capturemenu"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ListViewcapture1 As Quarenia.ListViewcapture
End Class
