''' <summary>
''' Builds the sorted list of five-digit candidate strings for one row, where each digit is 0 to 3,
''' the count of zeros equals numberOfVoltorb and the digit sum equals numberOfCoin. The list is
''' filled from fixed base patterns passed through GetPermutations. A per-position index then
''' records which digits occur in each column. Callers walk the list with MoveNext and
''' GetCombination, or query it with BinarySearch and ExistsIn. Both lookups rely on the sorting
''' done in the constructor.
''' </summary>
Public Class VoltorbRow
    Private _combination As List(Of String)
    ''' <summary>
    ''' One sorted list of distinct digits per column (five lists), taken from every string in
    ''' _combination.
    ''' </summary>
    Private _characters As List(Of List(Of Char))
    Private _numberOfVoltorb, _numberOfCoin As Integer
    ''' <summary>
    ''' Index into _combination read by GetCombination and advanced by MoveNext.
    ''' </summary>
    Private _currentCombination As Integer

#Region "Initialization"
    ''' <summary>
    ''' An unlisted coin/voltorb pair matches no Case and leaves _combination empty.
    ''' </summary>
    Private Sub Initialization()
        _combination = New List(Of String)

        ' Each base pattern has exactly _numberOfVoltorb zeros and digits summing to
        ' _numberOfCoin; for example, 2 voltorbs and 5 coins gives "31100" and "22100" (3+1+1 =
        ' 2+2+1 = 5).
        Select Case _numberOfVoltorb
            Case 0
                Select Case _numberOfCoin
                    Case 5 : _combination.AddRange(GetPermutations("11111"))
                    Case 6 : _combination.AddRange(GetPermutations("21111"))
                    Case 7 : _combination.AddRange(GetPermutations("31111")) : _combination.AddRange(GetPermutations("22111"))
                    Case 8 : _combination.AddRange(GetPermutations("32111")) : _combination.AddRange(GetPermutations("22211"))
                    Case 9 : _combination.AddRange(GetPermutations("33111")) : _combination.AddRange(GetPermutations("32211")) : _combination.AddRange(GetPermutations("22221"))
                    Case 10 : _combination.AddRange(GetPermutations("33211")) : _combination.AddRange(GetPermutations("32221")) : _combination.AddRange(GetPermutations("22222"))
                    Case 11 : _combination.AddRange(GetPermutations("33311")) : _combination.AddRange(GetPermutations("33221")) : _combination.AddRange(GetPermutations("32222"))
                    Case 12 : _combination.AddRange(GetPermutations("33321")) : _combination.AddRange(GetPermutations("33222"))
                    Case 13 : _combination.AddRange(GetPermutations("33331")) : _combination.AddRange(GetPermutations("33322"))
                    Case 14 : _combination.AddRange(GetPermutations("33332"))
                    Case 15 : _combination.AddRange(GetPermutations("33333"))
                End Select
            Case 1
                Select Case _numberOfCoin
                    Case 4 : _combination.AddRange(GetPermutations("11110"))
                    Case 5 : _combination.AddRange(GetPermutations("21110"))
                    Case 6 : _combination.AddRange(GetPermutations("31110")) : _combination.AddRange(GetPermutations("22110"))
                    Case 7 : _combination.AddRange(GetPermutations("32110")) : _combination.AddRange(GetPermutations("22210"))
                    Case 8 : _combination.AddRange(GetPermutations("33110")) : _combination.AddRange(GetPermutations("32210")) : _combination.AddRange(GetPermutations("22220"))
                    Case 9 : _combination.AddRange(GetPermutations("33210")) : _combination.AddRange(GetPermutations("32220"))
                    Case 10 : _combination.AddRange(GetPermutations("33310")) : _combination.AddRange(GetPermutations("33220"))
                    Case 11 : _combination.AddRange(GetPermutations("33320"))
                    Case 12 : _combination.AddRange(GetPermutations("33330"))
                End Select
            Case 2
                Select Case _numberOfCoin
                    Case 3 : _combination.AddRange(GetPermutations("11100"))
                    Case 4 : _combination.AddRange(GetPermutations("21100"))
                    Case 5 : _combination.AddRange(GetPermutations("31100")) : _combination.AddRange(GetPermutations("22100"))
                    Case 6 : _combination.AddRange(GetPermutations("32100")) : _combination.AddRange(GetPermutations("22200"))
                    Case 7 : _combination.AddRange(GetPermutations("33100")) : _combination.AddRange(GetPermutations("32200"))
                    Case 8 : _combination.AddRange(GetPermutations("33200"))
                    Case 9 : _combination.AddRange(GetPermutations("33300"))
                End Select
            Case 3
                Select Case _numberOfCoin
                    Case 2 : _combination.AddRange(GetPermutations("11000"))
                    Case 3 : _combination.AddRange(GetPermutations("21000"))
                    Case 4 : _combination.AddRange(GetPermutations("31000")) : _combination.AddRange(GetPermutations("22000"))
                    Case 5 : _combination.AddRange(GetPermutations("32000"))
                    Case 6 : _combination.AddRange(GetPermutations("33000"))
                End Select
            Case 4
                Select Case _numberOfCoin
                    Case 1 : _combination.AddRange(GetPermutations("10000"))
                    Case 2 : _combination.AddRange(GetPermutations("20000"))
                    Case 3 : _combination.AddRange(GetPermutations("30000"))
                End Select
            Case 5
                Select Case _numberOfCoin
                    Case 0 : _combination.AddRange(GetPermutations("00000"))
                End Select
        End Select
        ' Sorting is required because BinarySearch on this list only gives correct answers on
        ' sorted data.
        _combination.Sort()
    End Sub

    ''' <summary>
    ''' Must run after Initialization, since it reads the finished _combination.
    ''' </summary>
    Private Sub Initialization_Characters()
        _characters = New List(Of List(Of Char))
        For i As Integer = 0 To 4
            _characters.Add(New List(Of Char))
        Next
        Dim row As String
        For Each row In _combination
            For i As Integer = 0 To 4
                ' A negative result means the digit is not yet recorded for column i, so
                ' duplicates are never added.
                If _characters(i).BinarySearch(row(i)) < 0 Then
                    _characters(i).Add(row(i))
                    ' Re-sorting after each insert keeps the next BinarySearch on this column
                    ' valid.
                    _characters(i).Sort()
                End If
            Next
        Next
    End Sub
#End Region

    ''' <summary>
    ''' Note the argument order: coins first, then voltorbs. The two Initialization calls must stay
    ''' in this order.
    ''' </summary>
    Public Sub New(ByVal numberOfCoin As Integer, ByVal numberOfVoltorb As Integer)
        _numberOfCoin = numberOfCoin
        _numberOfVoltorb = numberOfVoltorb
        Initialization()
        Initialization_Characters()
        _currentCombination = 0
    End Sub

    ''' <summary>
    ''' Advances and returns True while a next entry exists; at the last entry it wraps to 0 and
    ''' returns False. With Count 3, the index goes 0→1 (True), 1→2 (True), then 2→0 (False), so a
    ''' loop ends back at the start.
    ''' </summary>
    Public Function MoveNext() As Boolean
        If _currentCombination < _combination.Count - 1 Then
            _currentCombination += 1
            Return True
        Else
            ' With an empty list, 0 < -1 is False, so the index stays 0 and the result is False.
            _currentCombination = 0
            Return False
        End If
    End Function

    Public Function GetCombination() As String
        ' Throws ArgumentOutOfRangeException when the list is empty.
        Return _combination(_currentCombination)
    End Function

#Region "Read-only properties"
    Public ReadOnly Property Count() As Integer
        Get
            Return _combination.Count
        End Get
    End Property
#End Region

    ''' <summary>
    ''' Returns the index of an exact match in the sorted list, or a negative number (the bitwise
    ''' complement of the insertion point) when absent.
    ''' </summary>
    Public Function BinarySearch(ByVal value As String) As Integer
        Return _combination.BinarySearch(value)
    End Function

    ''' <summary>
    ''' True when at least one candidate has ch at column index. index must be 0 to 4.
    ''' </summary>
    Public Function ExistsIn(ByVal index As Integer, ByVal ch As Char) As Boolean
        Return _characters(index).BinarySearch(ch) >= 0
    End Function

End Class
