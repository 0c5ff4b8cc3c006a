''' <summary>
''' One dated body-measurement entry, holding height as separate feet and inches plus an integer
''' weight, where -1 in any of them is a sentinel that BMIHeight and BMI pass through. BMI reads
''' BMIHeight, which combines the two height parts, and BMIResult classifies that BMI for a gender
''' string. CompareTo orders entries by date, so a sorted list of them runs oldest first.
''' </summary>
<Serializable()> _
Public Class BMIRecord
    Implements IComparable

    ''' <summary>
    ''' XmlSerializer writes this as an xs:date, so the time of day is dropped on save and comes
    ''' back as midnight.
    ''' </summary>
    <System.Xml.Serialization.XmlElement(DataType:="date")> _
    Public BMIDateTime As DateTime
    Private PvBMIHeightFt As Integer
    Private PvBMIHeightIn As Integer
    Private PvBMIWeight As Integer
    Public BMIComment As String

    Public Property BMIHeightFt() As Integer
        Get
            Return PvBMIHeightFt
        End Get
        Set(ByVal value As Integer)
            PvBMIHeightFt = value
        End Set
    End Property

    Public Property BMIHeightIn() As Integer
        Get
            Return PvBMIHeightIn
        End Get
        Set(ByVal value As Integer)
            PvBMIHeightIn = value
        End Set
    End Property

    ''' <summary>
    ''' Total height in inches; an inches value of -1 counts as 0 but feet of -1 makes the whole
    ''' result -1, e.g. 5 ft and -1 in gives 60.
    ''' </summary>
    Public ReadOnly Property BMIHeight() As Integer
        Get
            Dim lsHeightIn As Integer
            Dim lsHeight As Integer
            If BMIHeightIn = -1 Then lsHeightIn = 0 Else lsHeightIn = BMIHeightIn
            If BMIHeightFt = -1 Then lsHeight = -1 Else lsHeight = (BMIHeightFt * 12) + lsHeightIn
            Return lsHeight
        End Get
    End Property

    Public Property BMIWeight() As Integer
        Get
            Return PvBMIWeight
        End Get
        Set(ByVal value As Integer)
            PvBMIWeight = value
        End Set
    End Property

    ''' <summary>
    ''' Imperial BMI, pounds times 703 over inches squared, e.g. 170 lb at 70 in gives 119510 / 4900
    ''' = 24.39; a -1 height or weight yields -1.
    ''' </summary>
    Public ReadOnly Property BMI() As Double
        Get
            Dim lfBMI As Double
            If BMIHeight = -1 OrElse BMIWeight = -1 Then
                lfBMI = -1.0
            Else
                ' Both products are Integer arithmetic before the floating-point division.
                lfBMI = ((BMIWeight * 703) / (BMIHeight * BMIHeight))
            End If
            Return lfBMI
        End Get
    End Property

    ''' <summary>
    ''' Only "Male" and "Female" are classified, and both branches use the same thresholds. Select
    ''' Case takes the first matching range, so a boundary value such as 26.4 lands in the lower
    ''' band ("Ideal Weight"). A BMI of -1 or 0 returns Nothing.
    ''' </summary>
    Public Function BMIResult(ByRef lsGender As String) As String
        Select Case lsGender
            Case "Male"
                Select Case BMI
                    Case Is = -1.0
                        Return Nothing
                    Case Is = 0.0
                        Return Nothing
                    Case Is < 20.7
                        Return "Underweight"
                    Case 20.7 To 26.4
                        Return "Ideal Weight"
                    Case 26.4 To 27.8
                        Return "Marginally Overweight"
                    Case 27.8 To 31.1
                        Return "Overweight"
                    Case 31.1 To 45.4
                        Return "Obese"
                    Case Is > 45.4
                        Return "Morbidly Obese"
                    Case Else
                        Return Nothing
                End Select
            Case "Female"
                Select Case BMI
                    Case Is = -1.0
                        Return Nothing
                    Case Is = 0.0
                        Return Nothing
                    Case Is < 20.7
                        Return "Underweight"
                    Case 20.7 To 26.4
                        Return "Ideal Weight"
                    Case 26.4 To 27.8
                        Return "Marginally Overweight"
                    Case 27.8 To 31.1
                        Return "Overweight"
                    Case 31.1 To 45.4
                        Return "Obese"
                    Case Is > 45.4
                        Return "Morbidly Obese"
                    Case Else
                        Return Nothing
                End Select
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' The argument must be a BMIRecord, or the cast throws; ties on date compare equal.
    ''' </summary>
    Public Function CompareTo(ByVal obj As Object) As Integer Implements IComparable.CompareTo
        Dim that As BMIRecord = CType(obj, BMIRecord)
        Return Me.BMIDateTime.CompareTo(that.BMIDateTime)
    End Function

End Class
