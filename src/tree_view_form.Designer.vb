<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class tree_view_form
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
        Me.Detailtree = New System.Windows.Forms.TreeView
        Me.SuspendLayout()
        '
        'Detailtree
        '
        Me.Detailtree.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Detailtree.Location = New System.Drawing.Point(0, 0)
        Me.Detailtree.Name = "Detailtree"
        Me.Detailtree.Size = New System.Drawing.Size(484, 462)
        Me.Detailtree.TabIndex = 0
        '
        'tree_view_form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(484, 462)
        Me.Controls.Add(Me.Detailtree)
        Me.Name = "tree_view_form"
        Me.Text = "Spacehog tree view"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Detailtree As System.Windows.Forms.TreeView

End Class
