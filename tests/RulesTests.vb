''' <summary>
''' Checks the board-row rules against brute force: for each clue pair, the table of all 1024 rows
''' is filtered to the arrangements that fit, and VoltorbRow's enumeration, count, search and
''' per-position answers must agree with it. GetPermutations is checked on one multiset and on empty
''' input.
''' </summary>
Public Class RulesTests

    ' All 1024 strings of five digits from 0 to 3, in ascending order.
    Private Shared ReadOnly All As String() = Enumerable.Range(0, 1024).Select(Function(n) String.Concat(Enumerable.Range(0, 5).Select(Function(p) (n >> (2 * (4 - p))) And 3))).ToArray()

    ' Every pair that ValidateTextboxes lets through: v Voltorb leave 5 - v tiles of 1 to 3 coins.
    <Fact>
    Public Sub VoltorbRowHoldsEveryArrangementOnceAndWraps()
        For voltorb As Integer = 0 To 5
            ' v Voltorb allow coin sums from 5 - v, all ones, up to 3 × (5 - v): for v = 2 that is
            ' 3 to 9, and for v = 5 only 0.
            For coin As Integer = 5 - voltorb To (5 - voltorb) * 3
                Dim expected As New List(Of String)
                For Each s As String In All
                    If s.Sum(Function(c) Val(c)) = coin AndAlso s.Count(Function(c) c = "0"c) = voltorb Then expected.Add(s)
                Next

                Dim row As New VoltorbRow(coin, voltorb)
                Dim seen As New List(Of String)
                ' The current arrangement is taken before MoveNext, so the first one is included;
                ' once MoveNext returns False, the row must have wrapped back to that first
                ' arrangement.
                Do
                    seen.Add(row.GetCombination())
                Loop While row.MoveNext()
                Dim pair As String = coin & " coins, " & voltorb & " Voltorb"
                Assert.Equal(seen(0), row.GetCombination())
                Assert.Equal(expected.Count, row.Count)
                ' After an ordinal sort the list follows All's ascending order, so SequenceEqual
                ' also shows that no arrangement repeats.
                seen.Sort(StringComparer.Ordinal)
                Assert.True(expected.SequenceEqual(seen), pair)

                For Each s As String In All
                    Assert.True(expected.Contains(s) = (row.BinarySearch(s) >= 0), pair & ": " & s)
                Next
                For i As Integer = 0 To 4
                    For Each ch As Char In "0123"
                        ' A copy of i for the lambda to capture.
                        Dim index As Integer = i
                        Assert.True(expected.Any(Function(s) s(index) = ch) = row.ExistsIn(i, ch), pair & ": " & ch & " at " & i)
                    Next
                Next
            Next
        Next
    End Sub

    <Fact>
    Public Sub GetPermutationsGivesEachDistinctOrderingOnce()
        Dim result As List(Of String) = GetPermutations("11000")
        ' "11000" has 5! / (2! × 3!) = 10 distinct orderings.
        Assert.Equal(10, result.Count)
        Assert.Equal(10, result.Distinct().Count())
        Assert.True(result.All(Function(s) s.Length = 5 AndAlso s.Count(Function(c) c = "1"c) = 2 AndAlso s.Count(Function(c) c = "0"c) = 3))
        Assert.Empty(GetPermutations(""))
    End Sub

End Class
