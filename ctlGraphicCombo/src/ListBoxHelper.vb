''' <summary>
''' Wraps ListBox item reads and writes: reads fall back to an empty string on any exception, and
''' writes replace an existing item or append.
''' </summary>
Public Class ListBoxHelper


    Public Shared Function GetItemString(list As ListBox, index As Integer) As String
        Try
            Return Converter.mToNullString(list.Items(index))
        Catch ex As Exception
            Return ""
        End Try
    End Function

    Public Shared Sub SetItemString(list As ListBox, index As Integer, value As String)
        Try
            ' An index outside 0 to Count-1, such as -1, appends the value instead of throwing.
            If index >= 0 AndAlso index < list.Items.Count Then
                list.Items(index) = Converter.mToNullString(value)
            Else
                list.Items.Add(Converter.mToNullString(value))
            End If
        Catch ex As Exception
        End Try
    End Sub

End Class
