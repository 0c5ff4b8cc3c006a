''' <summary>
''' One dated set of vital signs; CompareTo orders by VitalsDateTime, so sorted lists run oldest
''' first, with the time lost after XML date serialization.
''' </summary>
<Serializable()> _
Public Class VitalsRecord
    Implements IComparable
    <System.Xml.Serialization.XmlElement(DataType:="date")> _
    Public VitalsDateTime As DateTime
    Public BPSystolic As Integer
    Public BPDiastolic As Integer
    Public Pulse As Integer
    Public Respiration As Integer
    Public Temperature As Double
    Public BloodSugar As Integer
    Public VitalsComment As String

    Public Function CompareTo(ByVal obj As Object) As Integer Implements IComparable.CompareTo
        Dim that As VitalsRecord = CType(obj, VitalsRecord)
        Return Me.VitalsDateTime.CompareTo(that.VitalsDateTime)
    End Function

End Class
