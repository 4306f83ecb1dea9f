' GoRemoteAS stands in for the maker's remote-support service, which is not available here.
Imports System.Reflection

Namespace Global.mjLib

    Public Module modCommon

        Private Function MsgTitle(ByVal title As String) As String
            If String.IsNullOrEmpty(title) Then Return Application.ProductName
            Return title
        End Function

        Public Sub MyMsg(ByVal msg As String, Optional ByVal title As String = "")
            MessageBox.Show(msg, MsgTitle(title), MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub

        Public Sub MyWarning(ByVal msg As String, Optional ByVal title As String = "")
            MessageBox.Show(msg, MsgTitle(title), MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Sub

        ' bDefaultYes picks the default button; one-argument calls are delete confirmations, so No.
        Public Function MyYesNo(ByVal msg As String, Optional ByVal title As String = "", Optional ByVal bDefaultYes As Boolean = False) As DialogResult
            Return MessageBox.Show(msg, MsgTitle(title), MessageBoxButtons.YesNo, MessageBoxIcon.Question,
                                   If(bDefaultYes, MessageBoxDefaultButton.Button1, MessageBoxDefaultButton.Button2))
        End Function

        Public Function MyYesNoCancel(ByVal msg As String, ByVal title As String, ByVal defButton As MessageBoxDefaultButton) As DialogResult
            Return MessageBox.Show(msg, MsgTitle(title), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, defButton)
        End Function

        ' The program's (entry assembly's) version as "major.minor.build".
        Public Function GetThisVersion() As String
            Dim asm As Assembly = If(Assembly.GetEntryAssembly(), Assembly.GetExecutingAssembly())
            Return asm.GetName().Version.ToString(3)
        End Function

        ' Closes every visible form except the MDI main form and the named one; False if one refused.
        Public Function CloseAllForms(ByVal exceptFormName As String) As Boolean
            For Each frm As Form In Application.OpenForms.Cast(Of Form)().ToList()
                If frm.IsDisposed OrElse Not frm.Visible OrElse frm.IsMdiContainer Then Continue For
                If exceptFormName <> "" AndAlso frm.Name = exceptFormName Then Continue For
                frm.Close()
                If Not frm.Modal AndAlso Not frm.IsDisposed AndAlso frm.Visible AndAlso Not CloseBehindDialog(frm) Then Return False
            Next
            Return True
        End Function

        ' Mono ignores Close for a form behind a modal dialog (Windows closes it): raise its closing events and dispose it.
        Private Function CloseBehindDialog(ByVal frm As Form) As Boolean
            Dim e As New FormClosingEventArgs(CloseReason.UserClosing, False)
            GetType(Form).GetMethod("OnFormClosing", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, {e})
            If e.Cancel Then Return False
            GetType(Form).GetMethod("OnFormClosed", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, {New FormClosedEventArgs(CloseReason.UserClosing)})
            frm.Dispose()
            Return True
        End Function

        Public Sub GoRemoteAS()
            MyMsg("원격지원 서비스는 이 환경에서 사용할 수 없습니다.", "원격지원")
        End Sub

    End Module

End Namespace
