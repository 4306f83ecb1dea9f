' Replacement for the maker's mjCtlNumericBox library, written from the program's callers.
Imports System.ComponentModel
Imports System.Globalization

Namespace Global.mjCtlNumericBox

    ' A TextBox for whole numbers: digits only, shown with thousands separators by default.
    Public Class mjNumericBox
        Inherits TextBox

        Private m_Thousands As Boolean = True
        Private m_bFormatting As Boolean

        <DefaultValue(True)>
        Public Property ThousandsSeparator As Boolean
            Get
                Return m_Thousands
            End Get
            Set(ByVal value As Boolean)
                m_Thousands = value
                Reformat()
            End Set
        End Property

        ' The plain number (invariant, no separators); 0 when empty.
        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
        Public ReadOnly Property Value As Decimal
            Get
                Dim d As Decimal
                If Decimal.TryParse(Text, NumberStyles.Number, CultureInfo.InvariantCulture, d) Then Return Decimal.Truncate(d)
                Return 0
            End Get
        End Property

        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            If Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsDigit(e.KeyChar) Then e.Handled = True
            MyBase.OnKeyPress(e)
        End Sub

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            Reformat()
            MyBase.OnTextChanged(e)
        End Sub

        ' Rewrites Text as a whole number ("1500000.00" gives "1,500,000"), keeping the caret
        ' after the same digits.
        Private Sub Reformat()
            If m_bFormatting OrElse Text = "" Then Exit Sub
            Dim sText As String = ""
            Dim d As Decimal
            If Decimal.TryParse(Text, NumberStyles.Number, CultureInfo.InvariantCulture, d) Then
                sText = Decimal.Truncate(Math.Abs(d)).ToString(If(m_Thousands, "#,##0", "0"), CultureInfo.InvariantCulture)
            End If
            If sText = Text Then Exit Sub
            Dim digitsAfter As Integer = Text.Substring(Math.Min(SelectionStart, Text.Length)).Count(Function(c) Char.IsDigit(c))
            m_bFormatting = True
            Text = sText
            m_bFormatting = False
            Dim pos As Integer = sText.Length
            Do While digitsAfter > 0 AndAlso pos > 0
                pos -= 1
                If Char.IsDigit(sText(pos)) Then digitsAfter -= 1
            Loop
            SelectionStart = pos
        End Sub

    End Class

End Namespace
