<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Viewscrcontrol
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Viewscrcontrol))
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.ListViewnotification2 = New Quarenia.ListViewnotification()
        Me.SuspendLayout()
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'ListViewnotification2
        '
        Me.ListViewnotification2.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.ListViewnotification2.BackColor = System.Drawing.Color.FromArgb(CType(CType(18, Byte), Integer), CType(CType(19, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.ListViewnotification2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListViewnotification2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.ListViewnotification2.FullRowSelect = True
        Me.ListViewnotification2.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.ListViewnotification2.Location = New System.Drawing.Point(0, 0)
        Me.ListViewnotification2.MultiSelect = False
        Me.ListViewnotification2.Name = "ListViewnotification2"
        Me.ListViewnotification2.OwnerDraw = True
        Me.ListViewnotification2.Scrollable = False
        Me.ListViewnotification2.Size = New System.Drawing.Size(185, 184)
        Me.ListViewnotification2.TabIndex = 12
        Me.ListViewnotification2.UseCompatibleStateImageBehavior = False
        Me.ListViewnotification2.View = System.Windows.Forms.View.Details
        '
        'Viewscrcontrol
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ListViewnotification2)
        Me.DoubleBuffered = True
        Me.Name = "Viewscrcontrol"
        Me.Size = New System.Drawing.Size(185, 183)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ListViewnotification2 As ListViewnotification
    Friend WithEvents PrintDocument1 As Printing.PrintDocument
    Friend WithEvents PageSetupDialog1 As PageSetupDialog
    Friend WithEvents PrintDialog1 As PrintDialog
    Friend WithEvents PrintPreviewDialog1 As PrintPreviewDialog
End Class
