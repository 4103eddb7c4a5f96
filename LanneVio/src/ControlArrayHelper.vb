''' <summary>
''' Control arrays: the forms keep their numbered controls in arrays (InitializeControlArray) and
''' share one handler per array; GetIndex tells which element raised the event.
''' </summary>
Public Class ControlArrayHelper

    ''' <summary>
    ''' Index of sender in the control array, or -1 when it is not in it.
    ''' </summary>
    Public Function GetIndex(Of T)(ByVal controls As T(), ByVal sender As Object) As Integer
        Return Array.IndexOf(controls, sender)
    End Function

End Class
