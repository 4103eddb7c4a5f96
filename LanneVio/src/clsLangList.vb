''' <summary>
''' Collects the names of the files that match the pattern in pPath, each without its last four
''' characters. They are kept in a 1-based array, read through the default property.
''' </summary>
Friend Class clsLangList

    Private mvarPath As String
    Private mvarLangList() As String
    Private mvarLangListMax As Short

    Public Sub mGetList()

        Dim tStr As String

        mvarLangList = Nothing
        mvarLangListMax = 0

        ' Dir with a path starts the search, and Dir() returns the next match, or "" when none are
        ' left. No match leaves the list Nothing and the count 0.
        tStr = Dir(mvarPath)
        Do Until tStr = ""
            mvarLangListMax = mvarLangListMax + 1
            ReDim Preserve mvarLangList(mvarLangListMax)
            ' For example, "English.ini" becomes "English". Slot 0 is unused, so valid indexes run
            ' from 1 to pLangListMax.
            mvarLangList(mvarLangListMax) = Left(tStr, Len(tStr) - 4)
            tStr = Dir()
            If tStr = "" Then
                Exit Do
            End If
        Loop

    End Sub
    Public Property pPath() As String
        Get
            pPath = mvarPath
        End Get
        Set(ByVal Value As String)
            mvarPath = Value
        End Set
    End Property
    Public ReadOnly Property pLangListMax() As Short
        Get
            pLangListMax = mvarLangListMax
        End Get
    End Property
    Default Public ReadOnly Property pLangList(ByVal index As Short) As String
        Get
            pLangList = mvarLangList(index)
        End Get
    End Property
End Class
