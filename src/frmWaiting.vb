Public Class frmWaiting
    ' One instance (modMain.m_frmWaiting) is reused for the whole run, so a user close only hides it.
    Private Sub frmWaiting_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
        End If
    End Sub

    ' StartPosition applies only to the first Show and not to modeless forms, so centre on every Show.
    Private Sub frmWaiting_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible AndAlso Me.Owner IsNot Nothing Then
            Me.CenterToParent()
            RemoveHandler Me.Owner.FormClosed, AddressOf Owner_FormClosed
            AddHandler Me.Owner.FormClosed, AddressOf Owner_FormClosed
        End If
    End Sub

    ' Mono leaves a hidden owned form open when its owner closes, and an open form keeps the program running.
    Private Sub Owner_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)
        Me.Dispose()
    End Sub
End Class
