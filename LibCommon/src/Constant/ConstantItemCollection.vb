Namespace Constant
''' <summary>
''' List of option instances used for combo binding and lookup.
''' </summary>
Public Class ConstantItemCollection(Of TValue As ConstantItem)
    Inherits List(Of TValue)
    Implements ICloneable

    ''' <summary>
    ''' Linear scan. The first match by code wins; returns Nothing if there is none.
    ''' </summary>
    Public Function GetItem(ByVal cd As Integer) As TValue

        For i As Integer = 0 To Me.Count - 1
            If cd = Me(i).Cd Then Return Me(i)
        Next

        Return Nothing

    End Function


    ''' <summary>
    ''' The first match by Name wins; returns Nothing if there is none.
    ''' </summary>
    Public Function GetItem(ByVal name As String) As TValue

        For i As Integer = 0 To Me.Count - 1
            If name = Me(i).Name Then Return Me(i)
        Next

        Return Nothing

    End Function


    Public Function Copy() As ConstantItemCollection(Of TValue)
        Return CType(ICloneable_Clone(), ConstantItemCollection(Of TValue))
    End Function


    ''' <summary>
    ''' A new list holding the same items, so adding to or removing from the copy leaves this list
    ''' as it is.
    ''' </summary>
    Private Function ICloneable_Clone() As Object Implements System.ICloneable.Clone
        Dim copy As New ConstantItemCollection(Of TValue)
        copy.AddRange(Me)
        Return copy
    End Function

End Class
End Namespace
