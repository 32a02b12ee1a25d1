' Adds an in-place Sort to Collection(Of T): items are copied out in key order, then the same
' instance is cleared and refilled.
Imports System.Collections.ObjectModel
Imports System.Runtime.CompilerServices

Public Module ExtensionModule
    <Extension()>
    Public Sub Sort(Of TSource, TKey)(
        ByVal source As Collection(Of TSource),
        ByVal keySelector As Func(Of TSource, TKey))
        Dim sorted_list As List(Of TSource) =
            source.OrderBy(keySelector).ToList()
        source.Clear()
        For Each item As TSource In sorted_list
            source.Add(item)
        Next item
    End Sub
End Module
