''' <summary>
''' Serializable container for one person's whole health file: identity, contact, insurance,
''' emergency and doctor contacts, free-text history, and lists of medication, vitals, BMI and lab
''' entries. XmlSerializer maps each public field to an element, renaming CellPhone to Mobile and
''' storing DateOfBirth as a date only. Name and Age are computed from the stored fields and are not
''' serialized as settable data.
''' </summary>
<Serializable()> _
Public Class HealthRecord

    Public LogIt As String
    Public MedsView As String
    Public LastName As String
    Public FirstName As String
    Public MiddleName As String
    Public Street As String
    Public City As String
    Public State As String
    Public Zip As String
    <System.Xml.Serialization.XmlElement(DataType:="date")> _
    Public DateOfBirth As DateTime
    Public PhotoId As Byte()
    Public Gender As String
    Public MedicareID As String
    Public SocSec As String
    Public HomePhone As String
    <System.Xml.Serialization.XmlElement(ElementName:="Mobile")> _
    Public CellPhone As String
    Public EmailAddr As String
    Public MedicaidID As String
    Public InsuranceID As String
    Public HealthInsCo As String
    Public HealthInsGrp As String
    Public HealthInsTel As String
    Public MyHospital As String
    Public EmerCont1 As String
    Public EmerCont1Tel As String
    Public EmerCont1Rel As String
    Public EmerCont2 As String
    Public EmerCont2Tel As String
    Public EmerCont2Rel As String
    Public DrCont1 As String
    Public DrCont1Tel As String
    Public DrCont1Type As String
    Public DrCont2 As String
    Public DrCont2Tel As String
    Public DrCont2Type As String
    Public DrCont3 As String
    Public DrCont3Tel As String
    Public DrCont3Type As String
    Public MyDietDesc As String
    Public MySurgeries As String
    Public MyGenCond As String
    Public MyFamHist As String
    Public MyAllergies As String
    Public MyOTCMeds As String
    Public MedsTbl As List(Of MedRecord)
    Public VitalsTbl As List(Of VitalsRecord)
    Public VitalsPrint As String
    Public BMITbl As List(Of BMIRecord)
    Public BMIPrint As String
    Public LabsTbl As List(Of LabsRecord)
    Public LabsPrint As String

    ''' <summary>
    ''' Len treats a Nothing middle name as length 0, so a missing middle name gives "First Last"
    ''' with no double space.
    ''' </summary>
    ReadOnly Property Name() As String
        Get
            If Len(Me.MiddleName) = 0 Then
                Return Me.FirstName & " " & Me.LastName
            Else
                Return Me.FirstName & " " & Me.MiddleName & " " & Me.LastName
            End If
        End Get
    End Property

    ''' <summary>
    ''' Whole years since DateOfBirth, computed against the current clock.
    ''' </summary>
    ReadOnly Property Age() As Integer
        Get
            ' This year's birthday, with the day clamped to the month length so a 29 February
            ' birth maps to the 28th in non-leap years instead of throwing.
            Dim todayDOB As DateTime = New DateTime(Now.Year, Me.DateOfBirth.Month, Math.Min(Me.DateOfBirth.Day, DateTime.DaysInMonth(Now.Year, Me.DateOfBirth.Month)))
            Dim lsYear As Integer = (Now.Year - Me.DateOfBirth.Year)
            ' The birthday sits at midnight, so on the birthday itself it is not later than Now
            ' and the new year already counts.
            If todayDOB > DateAndTime.Now Then lsYear -= 1
            Return lsYear
        End Get
    End Property

End Class
