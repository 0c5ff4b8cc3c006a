Imports MyHealthSnapShot

Public Class RuleTests

    <Fact>
    Public Sub BmiHeightBmiAndBandsForBothGenders()
        ' Five feet ten inches gives 5×12+10 = 70 inches, and 170 lb at 70 inches gives
        ' 703×170/70² ≈ 24.39, so BMI is expected to follow the pounds-and-inches formula.
        Dim r As New BMIRecord With {.BMIHeightFt = 5, .BMIHeightIn = 10, .BMIWeight = 170}
        Assert.Equal(70, r.BMIHeight)
        Assert.Equal(24.39, Math.Round(r.BMI, 2))
        ' With negative inches the height falls back to the 60 inches from the feet alone.
        ' Negative feet make the whole height -1, and then BMI is -1 and no band is given.
        r.BMIHeightIn = -1
        Assert.Equal(60, r.BMIHeight)
        r.BMIHeightFt = -1
        Assert.Equal(-1, r.BMIHeight)
        Assert.Equal(-1.0, r.BMI)
        Assert.Null(r.BMIResult("Male"))
        r.BMIHeightFt = 5
        r.BMIHeightIn = 10
        ' At 70 inches these weights give BMIs of about 20.1, 24.4, 27.3, 28.7, 35.9 and 45.9, one
        ' for each band. Male and female must map to the same band, and an empty gender gets no
        ' band.
        For Each band In {Tuple.Create(140, "Underweight"), Tuple.Create(170, "Ideal Weight"), Tuple.Create(190, "Marginally Overweight"),
                          Tuple.Create(200, "Overweight"), Tuple.Create(250, "Obese"), Tuple.Create(320, "Morbidly Obese")}
            r.BMIWeight = band.Item1
            Assert.Equal(band.Item2, r.BMIResult("Male"))
            Assert.Equal(band.Item2, r.BMIResult("Female"))
            Assert.Null(r.BMIResult(""))
        Next
        ' A negative weight gives no band even when the height is valid.
        r.BMIWeight = -1
        Assert.Null(r.BMIResult("Female"))
    End Sub

    <Fact>
    Public Sub DateTimeAndTypeNamesExpandAndShrink()
        Ui.Run(Sub()
                   Dim m = Shown()
                   ' The date comes from the first argument and the hour and minute from the
                   ' second; the 33 seconds are dropped.
                   Assert.Equal(New Date(2024, 3, 1, 14, 5, 0), m.fnFormDateTime(New Date(2024, 3, 1, 23, 59, 0), New Date(1999, 9, 9, 14, 5, 33)))
                   ' The same call is repeated under a culture without designators, so the result
                   ' must not depend on the culture's AM/PM text.
                   Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("xh-ZA") ' no AM/PM designators
                   Assert.Equal(New Date(2024, 3, 1, 14, 5, 0), m.fnFormDateTime(New Date(2024, 3, 1), New Date(1999, 9, 9, 14, 5, 0)))
                   Assert.Equal("RxP - Prescription Brand Name", m.fnDrugTypeExpand("RxP"))
                   ' The type lookup is case-sensitive, so "rxp" is reported as unknown.
                   Assert.Equal("Unknown Drug Type: rxp", m.fnDrugTypeExpand("rxp"))
                   Assert.Equal("Scan", m.fnProcTypeShrink("Scan - An X-Ray, MRI, CAT, DXA, etc."))
                   ' A hyphen with no spaces around it is not taken as the separator, so nothing
                   ' comes back.
                   Assert.Null(m.fnProcTypeShrink("Lab-Routine test"))
                   Assert.Equal("Vaccine - An immunization shot", m.fnProcTypeExpand("Vaccine"))
                   Assert.Equal("Unknown Proc Type: Shot", m.fnProcTypeExpand("Shot"))
               End Sub)
    End Sub
End Class
