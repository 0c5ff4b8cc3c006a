Imports System.Text.RegularExpressions
Imports System.Threading
Imports MyHealthSnapShot

Public Class PrintTests

    ''' <summary>Points $BROWSER at a script that records what xdg-open hands it; returns the record's path.</summary>
    Private Shared Function Browser(name As String) As String
        ' The script appends its first argument, the path it was asked to open, to the log, one
        ' line per call.
        Dim log = Temp(name & ".log"), script = Temp(name & ".sh")
        File.WriteAllText(script, "#!/bin/sh" & vbLf & "echo ""$1"" >> " & log & vbLf)
        ' The script must be executable to run as the browser. WaitForExit lets chmod finish
        ' before BROWSER points at the script.
        Process.Start("chmod", "+x " & script).WaitForExit()
        Environment.SetEnvironmentVariable("BROWSER", script)
        Return log
    End Function

    ''' <summary>
    ''' Polls the log up to 100 times, 100 ms apart (about ten seconds), because the browser runs as
    ''' a separate process and may write after the click returns. Returns Nothing if nothing arrives
    ''' in time.
    ''' </summary>
    Private Shared Function Opened(log As String) As String
        For i = 1 To 100
            If File.Exists(log) AndAlso File.ReadAllText(log) <> "" Then Return File.ReadAllText(log).Trim()
            Thread.Sleep(100)
        Next
        Return Nothing
    End Function

    Private Shared Function Printed(m As Main) As String
        ' Saves first because printing is refused until the record is saved or opened.
        m.SaveMySSMenuItem.PerformClick()
        m.FilePrintMenuItem.PerformClick()
        Return File.ReadAllText("prt/mysnapshot.html")
    End Function

    ''' <summary>
    ''' Counts the data rows of the table under a heading by matching &lt;tr&gt;&lt;td&gt; between
    ''' the heading and the next &lt;/table&gt;. -1 means the heading, and so the section, is
    ''' absent.
    ''' </summary>
    Private Shared Function Rows(page As String, heading As String) As Integer
        Dim at = page.IndexOf(heading)
        If at < 0 Then Return -1
        Return Regex.Matches(page.Substring(at, page.IndexOf("</table>", at) - at), "<tr><td>").Count
    End Function

    <Fact>
    Public Sub PrintToBrowserWritesEverySectionAndOpensThePage()
        Dim log = Browser("browser1")
        Ui.Run(Sub()
                   Dim m = Filled()
                   ' Multi-line boxes should print with <br> between their lines, as the last two
                   ' expected parts check.
                   Box(m, "txtAllergies").Lines = {"Penicillin - rash", "Peanuts - swelling"}
                   Box(m, "txtDiet").Lines = {"Low salt", "No sugar"}
                   Dim page = Printed(m)
                   For Each part In {"<link href=""style/mysnapshot.css""", "<img src=""MyPicId.jpg""", "<p>FirstName value MiddleName value LastName value</p>",
                                     "<h2>Current Medications</h2>", "<td>Aspirin</td>", "<h2>Allergies</h2>", "<h2>Latest Body Mass Information</h2>",
                                     "<td>24.4</td><td>Ideal Weight</td>", "<h2>Patient Health History</h2>", "<td>GC value</td>",
                                     "<h2>Labs, Vaccines, Scans and Other</h2>", "<td>Blood count</td>", "<h2>Latest Statistics Taken</h2>",
                                     "<td>120 / 80</td>", "<td>98.6 F</td>", "Emer1 value,&nbsp;Emer1Relate value", "<td>Phy3Type value</td>",
                                     "<td colspan=""2"">Hospital value</td>", "<td>HealthInsGrp value</td>", "<td>Medicaid value</td>", "Signature of Patient",
                                     "<h2>Pellania Inc.</h2>", "<img src=""image/PellaniaLogo368x237.png""",
                                     "<td>Penicillin - rash<br>Peanuts - swelling</td>", "<td>Low salt<br>No sugar</td>"}
                       Assert.Contains(part, page)
                   Next
                   ' A filled record has every contact, physician, hospital and insurance field,
                   ' so no warning cell may appear.
                   Assert.DoesNotContain("class=""warning""", page)
                   ' The stylesheet and logo that the page links to must exist beside it.
                   Assert.True(File.Exists("prt/style/mysnapshot.css") And File.Exists("prt/image/PellaniaLogo368x237.png"))
               End Sub)
        ' Checked after the window is gone: the browser must have been handed the page's full
        ' path.
        Assert.Equal(Path.GetFullPath("prt/mysnapshot.html"), Opened(log))
    End Sub

    <Fact>
    Public Sub PrintBoxesLimitTheRowsPrinted()
        Browser("browser2")
        Ui.Run(Sub()
                   Dim m = Filled()
                   For i = 1 To 2
                       m.VitalsList.Add(New VitalsRecord With {.VitalsDateTime = New Date(2024, 4, i), .BPSystolic = -1, .BPDiastolic = 70, .Pulse = -1, .Temperature = -1, .Respiration = -1, .BloodSugar = -1})
                       m.BMIList.Add(New BMIRecord With {.BMIDateTime = New Date(2024, 4, i), .BMIWeight = 150, .BMIHeightFt = 5, .BMIHeightIn = 6})
                       m.LabsList.Add(New LabsRecord With {.LabsDateTime = New Date(2024, 4, i), .LabsType = "Scan", .LabsDesc = "X-Ray"})
                   Next
                   ' Each box caps the rows printed. 2 prints two vitals rows, ALL prints every
                   ' BMI reading, and 0 leaves the labs section out entirely.
                   m.txtVitalsPrt.Text = "2"
                   m.txtBMIPrt.Text = "ALL"
                   m.txtLabsPrt.Text = "0"
                   Dim page = Printed(m)
                   Assert.Equal(2, Rows(page, "<h2>Latest Statistics Taken</h2>"))
                   ' Values of -1 print as empty cells. With systolic at -1, even the diastolic 70
                   ' leaves the blood-pressure cell blank.
                   Assert.Contains("<tr><td>01-Apr-2024 12:00 AM</td><td></td><td></td><td></td><td></td><td></td></tr>", page)
                   ' The filled record's BMI reading plus the two added ones make 3.
                   Assert.Equal(3, Rows(page, "<h2>Latest Body Mass Information</h2>"))
                   Assert.Equal(-1, Rows(page, "<h2>Labs, Vaccines, Scans and Other</h2>"))
                   m.txtVitalsPrt.Text = "9"
                   ' A cap above the count prints every row, so 3 rather than 9.
                   Assert.Equal(3, Rows(Printed(m), "<h2>Latest Statistics Taken</h2>"))
               End Sub)
    End Sub

    <Fact>
    Public Sub BmiClassFollowsGender()
        Browser("browser3")
        Ui.Run(Sub()
                   Dim m = Filled()
                   m.BMIList(0).BMIWeight = 230
                   m.cmbGender.Text = "Male"
                   ' At the filled record's height, 230 lb prints as a BMI of 33, Obese for a
                   ' male. With no gender the class cell prints empty.
                   Assert.Contains("<td>33</td><td>Obese</td>", Printed(m))
                   m.cmbGender.Text = ""
                   Assert.Contains("<td>33</td><td></td>", Printed(m))
               End Sub)
    End Sub

    <Fact>
    Public Sub EmptyContactsPhysiciansHospitalAndInsuranceAreFlagged()
        Browser("browser4")
        Ui.Run(Sub()
                   Dim m = Shown()
                   m.txtFirstName.Text = "Only"
                   Dim page = Printed(m)
                   For Each warning In {"No Emergency Contact Information Supplied!", "No Physician Information Supplied!",
                                        "No Hospital Information Supplied!"}
                       Assert.Contains(warning, page)
                   Next
                   ' Six fields print this N/A cell when nothing is entered for them.
                   Assert.Equal(6, Regex.Matches(page, "<td class=""warning"">N/A or not provided</td>").Count)
                   ' With no medications, the medications section is left out.
                   Assert.DoesNotContain("<h2>Current Medications</h2>", page)
               End Sub)
    End Sub

    <Fact>
    Public Sub PrintingBeforeSaveOrOpenIsRefused()
        Ui.Run(Sub()
                   ' The page is deleted first, so its absence afterwards shows the refused print
                   ' wrote nothing.
                   File.Delete("prt/mysnapshot.html")
                   Dim m = Filled()
                   Dim answers As New Ui()
                   m.FilePrintMenuItem.PerformClick()
                   answers.Done()
                   Assert.StartsWith("You must either SAVE or OPEN a record before attempting", answers.Texts.Single())
                   Assert.False(File.Exists("prt/mysnapshot.html"))
               End Sub)
    End Sub

    <Fact>
    Public Sub IntroductionOpensTheDocumentation()
        Dim log = Browser("browser5")
        Ui.Run(Sub() Shown().HelpIntroductionMenuItem.PerformClick())
        Assert.Equal(Path.GetFullPath("docs/Documentation.htm"), Opened(log))
        ' The documentation page must be opened and must mention the Ctrl-L shortcut.
        Assert.Contains("Ctrl-L", File.ReadAllText("docs/Documentation.htm"))
    End Sub

    <Fact>
    Public Sub LicenseDialogLoadsTheAgreement()
        Ui.Run(Sub()
                   Dim m = Shown()
                   Dim text As String = Nothing
                   Dim answers As New Ui(Sub(f)
                                        text = DirectCast(f, DialogLicForm).rtbLicAgmt.Text
                                        Ui.Ok(f)
                                    End Sub)
                   m.HelpLicenseMenuItem.PerformClick()
                   answers.Done()
                   Assert.Contains("My Health Snapshot - End User License Agreement", text)
                   Assert.Contains("Pellania Inc.", text)
                   ' No raw \par means the agreement was loaded as rich text rather than shown as
                   ' its source.
                   Assert.DoesNotContain("\par", text)
               End Sub)
    End Sub
End Class
