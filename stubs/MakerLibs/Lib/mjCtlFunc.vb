' Replacement for the maker's mjCtlFunc library, written from the program's callers.
Namespace Global.mjCtlFunc

    Public Module UI

        ' False (after a "<title> 입력" message unless bQuiet, and focusing ctl) when ctl's text is blank.
        Public Function ValidateEmpty(ByVal ctl As Control, ByVal title As String, ByVal bQuiet As Boolean) As Boolean
            If ctl.Text.Trim() <> "" Then Return True
            If Not bQuiet Then mjLib.MyMsg(title & " 입력", title)
            ctl.Focus()
            Return False
        End Function

        ' Enter or Down selects the next control, Up the previous one; True when the key was used.
        Public Function MyMoveFocus(ByVal key As Keys, ByVal frm As Form, ByVal sender As Object) As Boolean
            Dim forward As Boolean
            Select Case key
                Case Keys.Enter, Keys.Down : forward = True
                Case Keys.Up : forward = False
                Case Else : Return False
            End Select
            frm.SelectNextControl(TryCast(sender, Control), forward, True, True, True)
            Return True
        End Function

    End Module

End Namespace
