''' <summary>
''' Recursively builds each distinct ordering of a string's characters and returns them in sorted
''' order, without duplicates.
''' </summary>
Module common
    Function GetPermutations(ByVal value As String) As List(Of String)
        Dim returnValue As New List(Of String)
        ' An empty string matches neither branch, so it yields an empty list.
        If value.Length = 1 Then
            returnValue.Add(value)
        ElseIf value.Length > 1 Then
            For counter1 As Integer = 0 To value.Count - 1
                Dim key As Char = value(counter1)
                Dim innerValueList As List(Of String) = GetPermutations(value.Remove(counter1, 1))
                For Each innervalue As String In innerValueList
                    ' BinarySearch only works because the Sort below keeps the list ordered, and
                    ' it drops repeats, so "aa" gives one entry.
                    If returnValue.BinarySearch(key.ToString & innervalue) < 0 Then
                        returnValue.Add(key.ToString & innervalue)
                        returnValue.Sort()
                    End If
                Next
            Next
        End If
        Return returnValue
    End Function
End Module
