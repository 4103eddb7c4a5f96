Public Class ListBoxHelper

    ''' <summary>
    ''' ListBoxのItemを返す
    ''' </summary>
    ''' <param name="list">対象のListBoxオブジェクト</param>
    ''' <param name="index">Item Index</param>
    ''' <returns>Item Strig Value</returns>
    ''' <remarks></remarks>
    Public Shared Function GetItemString(ByVal list As ListBox, ByVal index As Integer) As String
        ' Any failure, including a list that is Nothing or an index out of range, returns an empty
        ' string instead of throwing.
        Try
            Return Converter2.mToNullString(list.Items(index))
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' ListBoxのItemを登録する
    ''' </summary>
    ''' <param name="list">対象のListBoxオブジェクト</param>
    ''' <param name="index">Item Index</param>
    ''' <returns>Nothing</returns>
    ''' <remarks></remarks>
    Public Shared Sub SetItemString(ByVal list As ListBox, ByVal index As Integer, ByVal value As String)
        Try
            ' An index outside the current items appends instead of replacing, so -1 or
            ' Items.Count adds a new last item.
            If (0 <= index AndAlso index < list.Items.Count) Then
                list.Items(index) = Converter2.mToNullString(value)
            Else
                list.Items.Add(Converter2.mToNullString(value))
            End If
        Catch ex As Exception

        End Try
    End Sub

End Class
