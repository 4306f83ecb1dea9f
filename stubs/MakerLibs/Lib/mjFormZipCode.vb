' Stand-in for the maker's zip-code search (no postal data is served here): a plain dialog where the
' zip code and address are typed.
Namespace Global.mjFormZipCode

    Public Class clsZipCode
        ' Shows the dialog filled from both boxes; OK writes the typed zip code and address back.
        Public Shared Sub FindZipCode(ByVal txtZip As TextBox, ByVal txtAddr As TextBox)
            Using frm As New Form With {.Text = "우편번호", .FormBorderStyle = FormBorderStyle.FixedDialog,
                                        .MaximizeBox = False, .MinimizeBox = False, .ShowInTaskbar = False,
                                        .StartPosition = FormStartPosition.CenterParent, .ClientSize = New Size(400, 110)}
                Dim zip As New TextBox With {.Text = txtZip.Text, .Bounds = New Rectangle(80, 12, 100, 21)}
                Dim addr As New TextBox With {.Text = txtAddr.Text, .Bounds = New Rectangle(80, 42, 305, 21)}
                Dim ok As New Button With {.Text = "확인", .DialogResult = DialogResult.OK, .Bounds = New Rectangle(224, 76, 78, 25)}
                Dim cancel As New Button With {.Text = "취소", .DialogResult = DialogResult.Cancel, .Bounds = New Rectangle(307, 76, 78, 25)}
                frm.Controls.AddRange(New Control() {New Label With {.Text = "우편번호", .Bounds = New Rectangle(12, 15, 66, 18)}, zip,
                                                     New Label With {.Text = "주소", .Bounds = New Rectangle(12, 45, 66, 18)}, addr, ok, cancel})
                frm.AcceptButton = ok
                frm.CancelButton = cancel
                If frm.ShowDialog(txtZip.FindForm()) = DialogResult.OK Then
                    txtZip.Text = zip.Text.Trim()
                    txtAddr.Text = addr.Text.Trim()
                End If
            End Using
        End Sub
    End Class

End Namespace
