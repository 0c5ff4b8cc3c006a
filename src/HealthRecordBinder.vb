Imports System.Runtime.Serialization

''' <summary>
''' Lets a record file make only the types that a saved record is built of: the list of records, the
''' records and their tables. Any other type named in the file stops the read.
''' </summary>
Friend Class HealthRecordBinder
    Inherits SerializationBinder

    Private Shared ReadOnly RecordTypes() As Type = { _
        GetType(List(Of HealthRecord)), GetType(HealthRecord), GetType(List(Of MedRecord)), GetType(MedRecord), _
        GetType(List(Of VitalsRecord)), GetType(VitalsRecord), GetType(List(Of BMIRecord)), GetType(BMIRecord), _
        GetType(List(Of LabsRecord)), GetType(LabsRecord)}

    Public Overrides Function BindToType(ByVal assemblyName As String, ByVal typeName As String) As Type
        Dim t As Type = Type.GetType(typeName & ", " & assemblyName)
        If Array.IndexOf(RecordTypes, t) < 0 Then
            Throw New SerializationException("Not a type of a health record: " & typeName)
        End If
        Return t
    End Function
End Class
