Imports MyHealthSnapShot
Imports MyHealthSnapShot.My

''' <summary>Test helper: a filled record, put into the running Main as a user would leave it.</summary>
Public Module Sample
    Public ReadOnly Boxes As String() = ("txtLastName txtFirstName txtMiddleName txtStreetAddr txtCity txtState txtZip txtSS txtHomeTel txtCell " &
        "txtEmail txtMedicare txtMedicaid txtHealthIns txtHealthInsCo txtHealthInsGrp txtHealthInsTel txtHospital txtEmer1 txtEmer1Tel " &
        "txtEmer1Relate txtEmer2 txtEmer2Tel txtEmer2Relate txtPhy1 txtPhy1Tel txtPhy1Type txtPhy2 txtPhy2Tel txtPhy2Type txtPhy3 " &
        "txtPhy3Tel txtPhy3Type txtAllergies txtGC txtDiet txtFam txtSurgeries").Split(" "c)

    Public Function Box(m As Main, name As String) As TextBox
        Return DirectCast(GetType(Main).GetProperty(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(m), TextBox)
    End Function

    ''' <summary>
    ''' Shows this thread's default Main. Its Load moves to the folder of the process's program, which
    ''' under the test host is the host's; the build ships dat, xfr, prt and docs beside the tests.
    ''' </summary>
    Public Function Shown() As Main
        Dim m = MyProject.Forms.Main
        m.Show()
        Directory.SetCurrentDirectory(AppDomain.CurrentDomain.BaseDirectory)
        Return m
    End Function

    ''' <summary>Shows a fresh Main filled with one of everything.</summary>
    Public Function Filled() As Main
        Dim m = Shown()
        For Each name In Boxes
            Box(m, name).Text = name.Substring(3) & " value"
        Next
        m.DateTimePicDoB.Value = New Date(1960, 5, 17)
        m.cmbGender.Text = "Female"
        Dim photo As New Bitmap(6, 4)
        Using g = Graphics.FromImage(photo)
            g.Clear(Color.Red)
        End Using
        m.imgMyPic.Image = photo
        m.MedsList.Add(New MedRecord With {.MedName = "Aspirin", .MedReason = "Heart", .MedType = "OTC", .MedDosage = "81 mg",
                                           .MedTaken = "Morning", .MedLocation = "Kitchen", .MedComment = "with food"})
        m.VitalsList.Add(New VitalsRecord With {.VitalsDateTime = New Date(2024, 3, 1), .BPSystolic = 120, .BPDiastolic = 80,
                                                .Pulse = 60, .Temperature = 98.6, .Respiration = 14, .BloodSugar = 90, .VitalsComment = "rested"})
        m.BMIList.Add(New BMIRecord With {.BMIDateTime = New Date(2024, 3, 1), .BMIWeight = 170, .BMIHeightFt = 5, .BMIHeightIn = 10, .BMIComment = "scale"})
        m.LabsList.Add(New LabsRecord With {.LabsDateTime = New Date(2024, 2, 1), .LabsType = "Lab", .LabsDesc = "Blood count", .LabsComment = "normal"})
        Return m
    End Function

    ''' <summary>Asserts that a Main shows everything that Filled put in.</summary>
    Public Sub AssertFilled(m As Main)
        For Each name In Boxes
            Assert.Equal(name.Substring(3) & " value", Box(m, name).Text)
        Next
        Assert.Equal(New Date(1960, 5, 17), m.DateTimePicDoB.Value.Date)
        Assert.Equal("Female", m.cmbGender.Text)
        Assert.Equal(Color.Red.ToArgb(), DirectCast(m.imgMyPic.Image, Bitmap).GetPixel(1, 1).ToArgb())
        Assert.Equal("Aspirin", m.lvMedications.Items(0).Text)
        Assert.Equal("81 mg", m.MedsList(0).MedDosage)
        Assert.Equal("120", m.lvVitals.Items(0).SubItems(1).Text)
        Assert.Equal(98.6, m.VitalsList(0).Temperature)
        Assert.Equal(70, m.BMIList(0).BMIHeight)
        Assert.Equal(1, m.lvBMI.Items.Count)
        Assert.Equal("Blood count", m.lvLabs.Items(0).SubItems(2).Text)
        Assert.Equal("Medications (+)", m.TabMeds.Text)
    End Sub

    Public Function Temp(name As String) As String
        Dim p = Path.Combine(Path.GetTempPath(), "mhss-" & name)
        If File.Exists(p) Then File.Delete(p)
        Return p
    End Function
End Module
