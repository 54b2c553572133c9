Public Class tree_view_form
    Private Sub tree_view_form_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Open treeview only shows this one instance again, so closing it by the user hides it
        ' and keeps the last scan's tree.
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
        End If
    End Sub
End Class
