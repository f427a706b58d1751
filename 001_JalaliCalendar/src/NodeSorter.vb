''' <summary>
''' Orders the memo tree's year, month and day nodes by their numbers, so 2 comes before 10.
''' </summary>
Public Class NodeSorter
    Implements IComparer

    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        Return Val(DirectCast(x, TreeNode).Text).CompareTo(Val(DirectCast(y, TreeNode).Text))
    End Function

End Class
