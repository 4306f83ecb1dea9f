' Replacement for the maker's mjCtlTextBox library, written from the program's callers.
Imports System.ComponentModel

Namespace Global.mjCtlTextBox

    ' A TextBox that filters typed characters by AcceptType and moves focus on Enter (TabEnterKey).
    Public Class mjTextBox
        Inherits TextBox

        Public Enum enAcceptType
            All = 0 : dEAT_ALL = 0 : atAll = 0 : mjAllValid = 0 : atNone = 0   ' anything
            ASCII = 1 : acText = 1        ' ASCII characters only, IME off
            Korean = 2                    ' anything, Hangul IME
            mjEngKorNumDashDot = 3        ' letters (English, Korean), digits, space, '-' and '.'
            atDefault3 = 4 : atDefault5 = 4  ' digits and '-' (phone, business number)
            atDefault7 = 5                ' e-mail characters
        End Enum

        Private m_AcceptType As enAcceptType = enAcceptType.All

        <DefaultValue(GetType(enAcceptType), "All")>
        Public Property AcceptType As enAcceptType
            Get
                Return m_AcceptType
            End Get
            Set(ByVal value As enAcceptType)
                m_AcceptType = value
                If value = enAcceptType.ASCII Then ImeMode = ImeMode.Disable
                If value = enAcceptType.Korean Then ImeMode = ImeMode.Hangul
            End Set
        End Property

        <DefaultValue(True)>
        Public Property TabEnterKey As Boolean = True

        Private Function IsAccepted(ByVal c As Char) As Boolean
            Select Case m_AcceptType
                Case enAcceptType.ASCII : Return AscW(c) < 128
                Case enAcceptType.mjEngKorNumDashDot : Return Char.IsLetterOrDigit(c) OrElse " -.".IndexOf(c) >= 0
                Case enAcceptType.atDefault3 : Return Char.IsDigit(c) OrElse c = "-"c
                Case enAcceptType.atDefault7 : Return AscW(c) < 128 AndAlso (Char.IsLetterOrDigit(c) OrElse "@.-_+".IndexOf(c) >= 0)
                Case Else : Return True
            End Select
        End Function

        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            If Not Char.IsControl(e.KeyChar) AndAlso Not IsAccepted(e.KeyChar) Then e.Handled = True
            MyBase.OnKeyPress(e)
        End Sub

        ' Enter reaches KeyDown (rather than the form's accept button) when it moves focus.
        Protected Overrides Function IsInputKey(ByVal keyData As Keys) As Boolean
            If TabEnterKey AndAlso Not Multiline AndAlso keyData = Keys.Enter Then Return True
            Return MyBase.IsInputKey(keyData)
        End Function

        ' KeyDown handlers run first; a key they handled does not move focus.
        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If Not TabEnterKey OrElse Multiline OrElse e.Handled OrElse e.SuppressKeyPress OrElse e.Modifiers <> Keys.None Then Exit Sub
            If e.KeyCode = Keys.Enter OrElse e.KeyCode = Keys.Down OrElse e.KeyCode = Keys.Up Then
                Dim frm As Form = FindForm()
                If frm IsNot Nothing Then frm.SelectNextControl(Me, e.KeyCode <> Keys.Up, True, True, True)
                e.SuppressKeyPress = True
            End If
        End Sub

    End Class

End Namespace
