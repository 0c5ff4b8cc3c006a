''' <summary>
''' One medication entry; CompareTo sorts entries alphabetically by MedName, so a Nothing name in
''' the compared record throws.
''' </summary>
<Serializable()> _
Public Class MedRecord
    Implements IComparable
    Public MedName As String
    Public MedReason As String
    Public MedType As String
    Public MedDosage As String
    Public MedTaken As String
    Public MedLocation As String
    Public MedComment As String

    Public Function CompareTo(ByVal obj As Object) As Integer Implements IComparable.CompareTo
        Dim that As MedRecord = CType(obj, MedRecord)
        Return Me.MedName.CompareTo(that.MedName)
    End Function

End Class
