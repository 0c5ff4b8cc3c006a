''' <summary>
''' One dated lab entry whose CompareTo orders entries by LabsDateTime, so sorting a list puts them
''' oldest first.
''' </summary>
<Serializable()> _
Public Class LabsRecord
    Implements IComparable
    <System.Xml.Serialization.XmlElement(DataType:="date")> _
    Public LabsDateTime As DateTime
    Public LabsType As String
    Public LabsDesc As String
    Public LabsComment As String

    Public Function CompareTo(ByVal obj As Object) As Integer Implements IComparable.CompareTo
        Dim that As LabsRecord = CType(obj, LabsRecord)
        Return Me.LabsDateTime.CompareTo(that.LabsDateTime)
    End Function

End Class
