''' <summary>
''' Keeps FilterResults objects in a list indexed by a Constants.Files value; setting an entry
''' removes the item at that position and inserts the new one there.
''' </summary>
Public Class FilterCollection
    Inherits CollectionBase

    Default Public Property Substitute(ByVal index As Constants.Files) As FilterResults
        Get
            Return CType(List.Item(index), FilterResults)
        End Get
        Set(ByVal Value As FilterResults)
            List.RemoveAt(index)
            List.Insert(index, Value)
        End Set
    End Property

    Public Sub Add(ByVal fr As FilterResults)
        List.Add(fr)
    End Sub
End Class
