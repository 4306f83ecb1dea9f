' Replacement for the maker's mjDBLibBase library, written from the program's callers.
Namespace Global.mjDBLibBase

    Public Module mjDBFunc

        ''' <summary>Binds a list of ValueDesc items: shows Description, gives Value.</summary>
        Public Sub BindFindKeyCombo(ByVal cmb As ComboBox, ByVal items As ArrayList, Optional ByVal selIndex As Integer = 0)
            cmb.DataSource = Nothing
            cmb.DisplayMember = "Description"
            cmb.ValueMember = "Value"
            cmb.DataSource = items
            If selIndex < cmb.Items.Count Then cmb.SelectedIndex = selIndex
        End Sub

        ''' <summary>Match operators read back through the combo's Text by GetFilterSQL.</summary>
        Public Sub FillFindOP(ByVal cmb As ComboBox, Optional ByVal selIndex As Integer = 0)
            cmb.DataSource = Nothing
            cmb.Items.Clear()
            cmb.Items.AddRange(New Object() {"*s*", "s*", "*s", "="})
            cmb.SelectedIndex = selIndex
        End Sub

        ''' <summary>
        ''' WHERE fragment for one field: *s* contains, s* starts with, *s ends with, = equals. A key
        ''' ending in # is numeric and is compared with = to the number, unquoted.
        ''' </summary>
        Public Function GetFilterSQL(ByVal sKey As String, ByVal sText As String, ByVal sOP As String) As String
            If sKey.EndsWith("#") Then
                Return sKey.TrimEnd("#"c) & " = " & Val(sText.Replace(",", "")).ToString(Globalization.CultureInfo.InvariantCulture)
            End If
            ' A backslash is doubled for the MySQL literal and doubled again for LIKE's own escape.
            Dim s As String = sText.Replace("'", "''")
            Dim sLike As String = s.Replace("\", "\\\\")
            Select Case sOP
                Case "*s*" : Return sKey & " LIKE '%" & sLike & "%'"
                Case "s*" : Return sKey & " LIKE '" & sLike & "%'"
                Case "*s" : Return sKey & " LIKE '%" & sLike & "'"
                Case Else : Return sKey & " = '" & s.Replace("\", "\\") & "'"
            End Select
        End Function

        Public Function BlobToStream(ByVal blob As Object) As IO.Stream
            Return New IO.MemoryStream(DirectCast(blob, Byte()))
        End Function

    End Module

End Namespace
