' Builds a printable HTML health summary for the current patient record, writes it to HTMLOutFile
' and opens it. It also holds small helpers that turn bitmaps into bytes, Base64 text and back,
' and that map drug and procedure type codes through the DrugTypes and ProcTypes lookups. PrintIt
' first checks that a record has been saved or restored. It copies the form into HR(0) and builds
' each page section in its own StringBuilder from that record. It then writes header, body and
' footer to disk in that order, because the footer closes elements the header and body open. The
' page refers to HTMLOutCSS, PicOutFile and SNLogo by path, so those files must exist beside the
' output for it to render fully.
Option Explicit On

Imports System.Text
Imports System.IO
Imports System.IO.Compression
Imports System.Drawing.Imaging
Imports System.ComponentModel

Partial Public Class Main
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' The sections are built independently, and the data-driven ones stay empty when their table
    ''' or text has nothing to show, so the final concatenation simply drops them. Medications,
    ''' allergies, BMI, labs and vitals depend on data. Health history, contacts, physician/hospital
    ''' and insurance are emitted unconditionally.
    ''' </summary>
    Private Sub PrintIt()
        ' The clearing div is inserted once, between the physician/hospital half-table and the
        ' insurance heading, so the insurance blocks begin below the contact blocks instead of
        ' beside them.
        Dim strExtraHTML As String = "<div class=""clr"">&nbsp;</div>" & Environment.NewLine

        ' The non-short-circuit And evaluates both flags. The routine continues when at least one
        ' of them is True and stops with a warning only when neither is set.
        If Not HasBeenRestored And Not HasBeenSaved Then
            MessageBox.Show("You must either SAVE or OPEN a record before attempting to create a printable image." _
                            , "Create Print - Unable to Proceed" _
                            , MessageBoxButtons.OK _
                            , MessageBoxIcon.Exclamation)
            Return
        End If

        Dim sbBmiOut As StringBuilder
        Dim sbVitalsOut As StringBuilder
        Dim sbLabsOut As StringBuilder
        Dim sbAllergies As StringBuilder
        Dim strSex As String
        Dim strTitle As String

        ' Copy the screen data into my record list
        CopyFormToRecord()

        ' create a shortcut pointer to the current patient record
        With HR(0)
            ' HR(0) is read after CopyFormToRecord, so unsaved edits on screen still appear on the
            ' page. Gender is captured here because inside the nested With blocks below, the
            ' leading dot refers to the row item rather than the patient.
            strSex = .Gender
            ' Used for the document title in the header.
            strTitle = "My Health Snapshot - " & .Name

            '#########################################################################################
            '########### Routine to Build HTML Page for Output
            '################## Build HTML Header
            Dim sbHeader As New StringBuilder(String.Concat("<!DOCTYPE HTML PUBLIC ""-//W3C//DTD HTML 4.01//EN""", Environment.NewLine _
                                                            , """http://www.w3.org/TR/html4/strict.dtd"">", Environment.NewLine _
                                                            , "<html>", Environment.NewLine _
                                                            , "<head>", Environment.NewLine _
                                                            , "<meta http-equiv=""Content-Type"" content=""text/html;charset=utf-8"" >", Environment.NewLine _
                                                            , "<title>", strTitle, "</title>", Environment.NewLine _
                                                            , "<link href=""", HTMLOutCSS, """ rel=""stylesheet"" type=""text/css"">", Environment.NewLine _
                                                            , "</head>", Environment.NewLine) _
                                              , 512)
            ' The body and container div are opened here and only closed by the footer's closing
            ' tags. The 5000 capacity is an initial size, not a limit.
            Dim sbBody As New StringBuilder("<body>" & Environment.NewLine & "<div id=""container"">" & Environment.NewLine, 5000)

            ' Take care of City Comma logic
            Dim strComma As String = .City & ",&nbsp;"
            ' The comma and non-breaking space go out only with a city, so City "Springfield",
            ' State "IL", Zip "62701" yields "Springfield,&nbsp;IL&nbsp;62701". With no city, the
            ' line starts at the state.
            If .City = "" Then
                strComma = ""
            End If

            ' Take care of EmailAddress parens logic
            Dim strEmailAddress As String = "( " & .EmailAddr & " )"
            ' Parentheses are added only around a non-empty address, so a blank email leaves an
            ' empty paragraph rather than "(  )".
            If .EmailAddr = "" Then
                strEmailAddress = ""
            End If

            ' The dd-MMM-yyyy format gives, for example, 05-Mar-1970. The month abbreviation comes
            ' from the current culture. Age is printed as stored, not recomputed here.
            Dim sbHeadAndPatInfo As New StringBuilder(String.Concat("<div id=""header"">", Environment.NewLine _
                                                            , "<div id=""headleft"">", Environment.NewLine _
                                                            , "<img src=""", PicOutFile, """ alt=""Patient Picture ID"">", Environment.NewLine _
                                                            , "</div> <!-- End headleft -->", Environment.NewLine _
                                        , "<div id=""headmid"">", Environment.NewLine _
                                        , "<h1>My Health Snapshot</h1>", Environment.NewLine _
                                        , "<p>", .Name, "</p>", Environment.NewLine _
                                        , "<p>", .Street, "</p>", Environment.NewLine _
                                        , "<p>", strComma, .State, "&nbsp;", .Zip, "</p>", Environment.NewLine _
                                        , "<p>", strEmailAddress, "</p>", Environment.NewLine _
                                        , "</div> <!-- End headmid -->", Environment.NewLine _
                                        , "<div id=""headright"">", Environment.NewLine _
                                        , "<table>", Environment.NewLine _
                                        , "<tr><td>Home Phone:</td><td>", .HomePhone, "</td></tr>", Environment.NewLine _
                                        , "<tr><td>Cell Phone:</td><td>", .CellPhone, "</td></tr>", Environment.NewLine _
                                        , "<tr><td>Date of Birth:</td><td>", _
                                            Format(.DateOfBirth, "dd-MMM-yyyy"), "&nbsp;&nbsp;&nbsp;(", .Age, ")</td></tr>", Environment.NewLine _
                                        , "<tr><td>Social Security:</td><td>", .SocSec, "</td></tr>", Environment.NewLine _
                                        , "</table>", Environment.NewLine _
                                        , "</div> <!-- End headright -->", Environment.NewLine _
                                        , "</div> <!-- End header --> ", Environment.NewLine) _
                                                            , 1024)

            ' The patient-history block opens with the alert span, and every later section is
            ' appended after it in one concatenation.
            Dim sbPatHist As New StringBuilder("<span id=""alert"">" & .LogIt & "</span>" & Environment.NewLine, 4500)

            ' Prepare section: Does not include a Clearing Div at end of section
            ' Prepare Current Medications
            Dim sbMedsOut As New StringBuilder
            ' Medications need at least one entry to produce a heading. Entries with a blank name
            ' are skipped below, so a list of only blank names prints a heading over an empty
            ' table.
            If .MedsTbl.Count <> 0 Then
                sbMedsOut.Append(String.Concat("<h2>Current Medications</h2>", Environment.NewLine _
                                               , "<table>", Environment.NewLine _
                                               , "<tr><th>Name</th><th>Reason for Med</th><th>Type</th>" _
                                                    & "<th>Dosage</th><th>When Taken</th><th>Where Stored</th><th>Comment</th></tr>", Environment.NewLine))
                For x As Integer = 0 To .MedsTbl.Count - 1
                    ' Inside this With, the dot members are the medication item's, not the patient
                    ' record's.
                    With .MedsTbl.Item(x)
                        If .MedName <> "" Then
                            sbMedsOut.Append(String.Concat("<tr><td>", .MedName, "</td>" _
                                    & "<td>", .MedReason, "</td>" _
                                    & "<td>", .MedType, "</td>" _
                                    & "<td>", .MedDosage, "</td>" _
                                    & "<td>", .MedTaken, "</td>" _
                                    & "<td>", .MedLocation, "</td>" _
                                    & "<td>", .MedComment, "</td></tr>", Environment.NewLine))
                        End If
                    End With
                Next
                ' The table is closed only inside the Count check, matching the opening tag above.
                sbMedsOut.Append("</table>" & Environment.NewLine)
            End If

            ' Prepare VITALS RECORD
            sbVitalsOut = New StringBuilder
            ' fnGetPrtLimit returns the last index to print. Adding one and testing for > 0 means
            ' a result of 0 or more prints rows, while a negative result omits the whole section.
            If .VitalsTbl.Count <> 0 Then
                ' For example, a limit of 2 prints items 0, 1 and 2, which is three rows.
                If (fnGetPrtLimit(.VitalsPrint, .VitalsTbl.Count) + 1) > 0 Then
                    sbVitalsOut.Append(String.Concat("<h2>Latest Statistics Taken</h2>", Environment.NewLine _
                                                     , "<table>", Environment.NewLine _
                                                     , "<tr><th>Date Taken</th><th>Blood Pressure</th><th>Pulse</th>" _
                                                     & "<th>Temperature</th><th>Respiration</th><th>BS(mg/dl)</th></tr>", Environment.NewLine))
                    ' The limit is computed again for the loop bound, so it must give the same
                    ' value as in the check above or rows and heading disagree.
                    For x As Integer = 0 To fnGetPrtLimit(.VitalsPrint, .VitalsTbl.Count)
                        With .VitalsTbl.Item(x)
                            ' CustDateFormat is shared with the BMI and labs tables, so all three
                            ' show dates alike.
                            sbVitalsOut.Append("<tr><td>" & .VitalsDateTime.ToString(CustDateFormat) & "</td>")

                            'BloodPressure
                            If (.BPDiastolic < 0) OrElse (.BPSystolic < 0) Then
                                sbVitalsOut.Append("<td></td>")
                            Else
                                sbVitalsOut.Append(String.Concat("<td>", .BPSystolic.ToString, " / ", .BPDiastolic.ToString, "</td>"))
                            End If

                            'Pulse
                            If (.Pulse < 0) Then
                                ' The pulse uses the same negative-means-blank rule as blood
                                ' pressure.
                                sbVitalsOut.Append("<td></td>")
                            Else
                                sbVitalsOut.Append("<td>" & .Pulse.ToString & " bpm</td>")
                            End If

                            'Temperature
                            If (.Temperature < 0) Then
                                sbVitalsOut.Append("<td></td>")
                            Else
                                ' In this custom format the F is copied literally, so 98.64 prints
                                ' as "98.6 F".
                                sbVitalsOut.Append("<td>" & .Temperature.ToString("0.0 F") & "</td>")
                            End If

                            'Respiration
                            If (.Respiration < 0) Then
                                ' Respiration follows the same blank-on-negative rule and carries
                                ' the same bpm suffix as pulse.
                                sbVitalsOut.Append("<td></td>")
                            Else
                                sbVitalsOut.Append("<td>" & .Respiration.ToString & " bpm</td>")
                            End If

                            'BloodSugar
                            If (.BloodSugar < 0) Then
                                ' Blood sugar is printed as stored with a mg/dL suffix, or blank
                                ' when negative.
                                sbVitalsOut.Append("<td></td>")
                            Else
                                sbVitalsOut.Append("<td>" & .BloodSugar.ToString & " mg/dL</td>")
                            End If
                            ' Every vitals row closes here whichever cells were blank, so each row
                            ' keeps six cells.
                            sbVitalsOut.Append("</tr>" & Environment.NewLine)
                        End With
                    Next
                    ' The closing tag sits inside the limit check, paired with the heading above.
                    sbVitalsOut.Append("</table>" & Environment.NewLine)
                End If
            End If


            ' Prepare BODY MASS INDEX
            sbBmiOut = New StringBuilder
            ' The BMI section follows the same count and print-limit rules as vitals, using
            ' BMIPrint.
            If .BMITbl.Count <> 0 Then
                ' As with vitals, a negative limit from fnGetPrtLimit leaves this section out
                ' entirely.
                If (fnGetPrtLimit(.BMIPrint, .BMITbl.Count) + 1) > 0 Then
                    sbBmiOut.Append(String.Concat("<h2>Latest Body Mass Information</h2>", Environment.NewLine _
                                                  , "<table>", Environment.NewLine _
                                                  , "<tr><th>Date Taken</th><th>Weight (lbs)</th><th>Height (Ins)</th>" _
                                                  & "<th>BMI</th><th>BMI Class</th><th>Please Note</th></tr>", Environment.NewLine))
                    ' The loop is inclusive from index 0, so the limit value is the last BMI entry
                    ' printed.
                    For x As Integer = 0 To fnGetPrtLimit(.BMIPrint, .BMITbl.Count)
                        With .BMITbl.Item(x)
                            ' The #.# format rounds to one decimal and drops a leading zero, so
                            ' 24.37 gives "24.4", 0.4 gives ".4" and 0 gives an empty cell.
                            ' BMIResult receives the gender captured before the nested With.
                            sbBmiOut.Append(String.Concat("<tr><td>", .BMIDateTime.ToString(CustDateFormat) _
                                            , "</td><td>", .BMIWeight.ToString, " lbs</td>" _
                                            & "<td>", .BMIHeight.ToString, " ins</td>" _
                                            & "<td>", .BMI.ToString("#.#"), "</td>" _
                                            & "<td>", .BMIResult(strSex), "</td>" _
                                            & "<td>", .BMIComment, "</td></tr>", Environment.NewLine))
                        End With
                    Next
                    ' This closes the BMI table inside its limit check.
                    sbBmiOut.Append("</table>" & Environment.NewLine)
                End If
            End If


            ' Prepare ALLERGIES
            sbAllergies = New StringBuilder
            ' Len returns 0 for both an empty string and Nothing, so either leaves the allergy
            ' section out.
            If Len(.MyAllergies) <> 0 Then
                sbAllergies.Append(String.Concat("<h2>Allergies</h2>", Environment.NewLine _
                        , "<table>", Environment.NewLine _
                        , "<tr><th><em>Drug & Other Allergies</em></th></tr>" _
                          , Environment.NewLine))
                ' CRLF is first collapsed to LF so each line break becomes one break tag. "a" CRLF
                ' "b" becomes "a<br>b", not two breaks. The same conversion is applied to the
                ' health-history text fields below.
                sbAllergies.Append("<tr><td>" & Replace(Replace(.MyAllergies, vbCrLf, vbLf), vbLf, "<br>") & "</td></tr>" & Environment.NewLine)
                ' The allergy table holds a single cell with all allergy text.
                sbAllergies.Append("</table>" & Environment.NewLine)
            End If


            ' Patient HEALTH HISTORY
            Dim sbHealthHist As New StringBuilder(String.Concat("<h2>Patient Health History</h2>", Environment.NewLine _
                            , "<table>", Environment.NewLine _
                            , "<tr><th>My General Condition</th><th>My Diet</th>" _
                                & "<th>My Surgeries</th><th>My Family History</th></tr>", Environment.NewLine _
                            , "<tr><td>", Replace(Replace(.MyGenCond, vbCrLf, vbLf), vbLf, "<br>") _
                            , "</td><td>", Replace(Replace(.MyDietDesc, vbCrLf, vbLf), vbLf, "<br>") _
                            , "</td><td>", Replace(Replace(.MySurgeries, vbCrLf, vbLf), vbLf, "<br>") _
                            , "</td><td>", Replace(Replace(.MyFamHist, vbCrLf, vbLf), vbLf, "<br>"), "</td><tr>", Environment.NewLine _
                            , "</table>", Environment.NewLine) _
                                                  , 1024)


            ' Prepare LABS, VACCINES, SCANS & OTHER PROCEDURES
            sbLabsOut = New StringBuilder
            ' The labs section uses LabsPrint with the same limit rules as vitals and BMI.
            If .LabsTbl.Count <> 0 Then
                ' A negative limit omits both the heading and the table.
                If (fnGetPrtLimit(.LabsPrint, .LabsTbl.Count) + 1) > 0 Then
                    sbLabsOut.Append(String.Concat("<h2>Labs, Vaccines, Scans and Other</h2>", Environment.NewLine _
                                                   , "<table>", Environment.NewLine _
                                                   , "<tr><th>Date Taken</th><th>Type</th>" _
                                                         & "<th>Description</th><th>Please Note</th></tr>", Environment.NewLine))
                    ' Rows print from index 0 through the limit, inclusive.
                    For x As Integer = 0 To fnGetPrtLimit(.LabsPrint, .LabsTbl.Count)
                        With .LabsTbl.Item(x)
                            ' Type, description and comment are inserted as stored, with no
                            ' line-break conversion.
                            sbLabsOut.Append(String.Concat("<tr><td>", .LabsDateTime.ToString(CustDateFormat) _
                                                        , "</td><td>", .LabsType, "</td>" _
                                                        & "<td>", .LabsDesc, "</td>" _
                                                        & "<td>", .LabsComment, "</td></tr>", Environment.NewLine))
                        End With
                    Next
                    ' The table closing tag pairs with the heading appended above.
                    sbLabsOut.Append("</table>" & Environment.NewLine)
                End If
            End If


            ' Prepare EMERGENCY CONTACTS
            Dim sbContacts As New StringBuilder("<h2>Emergency Contact & Physician Information</h2>" & Environment.NewLine, 400)
            ' Rows for both emergency contacts collect here so the code can tell afterward whether
            ' any were added.
            Dim sbEmerCont As New StringBuilder(400)
            ' In VB string comparison, Nothing equals an empty string, so a contact that is
            ' Nothing or blank is skipped.
            If .EmerCont1 <> vbNullString Then
                ' The row stays open after the name so the relationship can be added to the same
                ' cell.
                sbEmerCont.Append("<tr><td>Primary</td><td>" & .EmerCont1)
                ' Without a relationship the cell closes straight after the name. Otherwise it
                ' reads name, a non-breaking space after a comma, then the relationship, for
                ' example "…,&nbsp;Spouse".
                If .EmerCont1Rel = "" Then
                    sbEmerCont.Append("</td><td>" & .EmerCont1Tel & "</td></tr>" & Environment.NewLine)
                Else
                    sbEmerCont.Append(String.Concat(",&nbsp;", .EmerCont1Rel _
                                           , "</td><td>", .EmerCont1Tel, "</td></tr>", Environment.NewLine))
                End If

            End If
            ' The secondary contact follows the same rules as the primary.
            If .EmerCont2 <> vbNullString Then
                sbEmerCont.Append("<tr><td>Secondary</td><td>" & .EmerCont2)
                If .EmerCont2Rel = "" Then
                    sbEmerCont.Append("</td><td>" & .EmerCont2Tel & "</td></tr>" & Environment.NewLine)
                Else
                    sbEmerCont.Append(String.Concat(",&nbsp;", .EmerCont2Rel _
                                           , "</td><td>", .EmerCont2Tel, "</td></tr>", Environment.NewLine))

                End If
            End If
            ' An untouched builder yields an empty string, which equals vbNullString here. The
            ' warning row then spans all three columns so the table is never empty.
            If sbEmerCont.ToString = vbNullString Then
                sbEmerCont.Append("<tr><td colspan=""3 ""class=""warning"">No Emergency Contact Information Supplied!</td></tr>" _
                                  & Environment.NewLine)
            End If
            ' Contacts take the first half-width block. The physician block fills the second.
            sbContacts.Append("<div class=""halftable"">" & Environment.NewLine)
            sbContacts.Append(String.Concat("<table>", Environment.NewLine _
                                            , "<tr><th colspan=""3"">Emergency Contacts</th></tr>", Environment.NewLine _
                                            , sbEmerCont.ToString, "</table>", Environment.NewLine _
                                            , "</div> <!--End Halftable-->", Environment.NewLine))

            ' Prepare PHYSICIAN CONTACTS
            Dim sbPhysician As New StringBuilder(400)
            ' Up to three physicians are listed, each only when its name is non-empty, as type,
            ' name and phone.
            If .DrCont1 <> vbNullString Then
                sbPhysician.Append(String.Concat("<tr><td>", .DrCont1Type _
                                                 , "</td><td>", .DrCont1 _
                                                 , "</td><td>", .DrCont1Tel _
                                                 , "</td></tr>", Environment.NewLine))
            End If
            If .DrCont2 <> vbNullString Then
                sbPhysician.Append(String.Concat("<tr><td>", .DrCont2Type _
                                                 , "</td><td>", .DrCont2 _
                                                 , "</td><td>", .DrCont2Tel _
                                                 , "</td></tr>", Environment.NewLine))
            End If
            ' This is the same record as the With target.
            If HR(0).DrCont3 <> vbNullString Then
                sbPhysician.Append(String.Concat("<tr><td>", .DrCont3Type _
                                                 , "</td><td>", .DrCont3 _
                                                 , "</td><td>", .DrCont3Tel _
                                                 , "</td></tr>", Environment.NewLine))
            End If
            ' This is the same empty-builder test as for contacts, adding one warning row when no
            ' physician was listed.
            If sbPhysician.ToString = vbNullString Then
                sbPhysician.Append("<tr><td colspan=""3 ""class=""warning"">No Physician Information Supplied!</td></tr>" _
                                   & Environment.NewLine)
            End If


            'Prepare HOSPITAL
            Dim sbHosp As New StringBuilder("<tr><td colspan=""3 ""class=""blankrow""></td></tr>" & Environment.NewLine)
            ' The hospital row always follows a blank separator row. It shows either the name
            ' spanning two columns or a warning.
            If .MyHospital <> vbNullString Then
                sbHosp.Append("<tr><td>Hospital</td><td colspan=""2"">" & .MyHospital & "</td></tr>" & Environment.NewLine)
            Else
                sbHosp.Append("<tr><td colspan=""3 ""class=""warning"">No Hospital Information Supplied!</td></tr>" & Environment.NewLine)
            End If

            'Prepare overall format for Physician/Hostpital
            Dim sbPhysHost As New StringBuilder("<div class=""halftable"">" & Environment.NewLine, 500)
            ' Physicians and the hospital share one three-column table inside the second
            ' half-width block.
            sbPhysHost.Append(String.Concat("<table>", Environment.NewLine _
                                            , "<tr><th colspan=""3"">Physician Contacts & Hospital</th></tr>", Environment.NewLine _
                                            , sbPhysician.ToString, sbHosp.ToString _
                                            , "</table>", Environment.NewLine _
                                            , "</div> <!--End Halftable-->", Environment.NewLine))

            'Build Overall Insurance
            Dim sbInsurance As New StringBuilder("<h2>Insurance Information</h2>" & Environment.NewLine, 800)
            ' One placeholder text is shared by every missing insurance field.
            Dim NotUsedDefault As String = "N/A or not provided"

            ' Handle Insurance / Physician Contact Area
            Dim sbPrivateInsurance As New StringBuilder("<tr><td>Insurance Company</td>", 300)
            ' Each label cell is appended before its If, so both branches only add the value cell
            ' and close the row. A missing value gets the warning class.
            If .HealthInsCo <> vbNullString Then
                sbPrivateInsurance.Append("<td>" & .HealthInsCo & "</td></tr>" & Environment.NewLine)
            Else
                sbPrivateInsurance.Append("<td class=""warning"">" & NotUsedDefault & "</td></tr>" & Environment.NewLine)
            End If
            ' The group ID follows the same label-then-value pattern.
            sbPrivateInsurance.Append("<tr><td>Group ID</td>")
            If .HealthInsGrp <> vbNullString Then
                sbPrivateInsurance.Append("<td>" & .HealthInsGrp & "</td></tr>" & Environment.NewLine)
            Else
                sbPrivateInsurance.Append("<td class=""warning"">" & NotUsedDefault & "</td></tr>" & Environment.NewLine)
            End If
            ' The insurance ID follows the same label-then-value pattern.
            sbPrivateInsurance.Append("<tr><td>Insurance ID</td>")
            If .InsuranceID <> vbNullString Then
                sbPrivateInsurance.Append("<td>" & .InsuranceID & "</td></tr>" & Environment.NewLine)
            Else
                sbPrivateInsurance.Append("<td class=""warning"">" & NotUsedDefault & "</td></tr>" & Environment.NewLine)
            End If
            ' The insurance phone is the last private-insurance row.
            sbPrivateInsurance.Append("<tr><td>Insurance Tel</td>")
            If .HealthInsTel <> vbNullString Then
                sbPrivateInsurance.Append("<td>" & .HealthInsTel & "</td></tr>" & Environment.NewLine)
            Else
                sbPrivateInsurance.Append("<td class=""warning"">" & NotUsedDefault & "</td></tr>" & Environment.NewLine)
            End If

            ' Private insurance takes the first half-width block of the insurance section.
            sbInsurance.Append("<div class=""halftable"">" & Environment.NewLine)
            sbInsurance.Append(String.Concat("<table>", Environment.NewLine _
                                            , "<tr><th colspan=""2"">Private Insurance Information</th></tr>", Environment.NewLine _
                                            , sbPrivateInsurance.ToString _
                                            , "</table>", Environment.NewLine _
                                            , "</div> <!--End Halftable-->", Environment.NewLine))

            ' The public-insurance rows use the same label-then-value pattern with the shared
            ' placeholder.
            Dim sbPublicInsurance As New StringBuilder("<tr><td>Medicare ID</td>", 200)
            If .MedicareID <> vbNullString Then
                sbPublicInsurance.Append("<td>" & .MedicareID & "</td></tr>" & Environment.NewLine)
            Else
                sbPublicInsurance.Append("<td class=""warning"">" & NotUsedDefault & "</td></tr>" & Environment.NewLine)
            End If
            ' The label names both ID and state, but only MedicaidID is printed.
            sbPublicInsurance.Append("<tr><td>Medicaid ID & State</td>")
            If .MedicaidID <> vbNullString Then
                sbPublicInsurance.Append("<td>" & .MedicaidID & "</td></tr>" & Environment.NewLine)
            Else
                sbPublicInsurance.Append("<td class=""warning"">" & NotUsedDefault & "</td></tr>" & Environment.NewLine)
            End If

            ' Public insurance takes the second half-width block, after private insurance.
            sbInsurance.Append(String.Concat("<div class=""halftable"">", Environment.NewLine _
                                            , "<table>", Environment.NewLine _
                                            , "<tr><th colspan=""2"">Public Insurance Information</th></tr>", Environment.NewLine _
                                            , sbPublicInsurance.ToString _
                                            , "</table>", Environment.NewLine _
                                            , "</div> <!--End Halftable-->", Environment.NewLine))


            ' Assemble the Body of the patient History Page
            sbPatHist.Append(String.Concat(sbMedsOut.ToString, sbAllergies.ToString, sbBmiOut.ToString, sbHealthHist.ToString, sbLabsOut.ToString _
                             , sbVitalsOut.ToString, sbContacts.ToString, sbPhysHost.ToString, strExtraHTML, sbInsurance.ToString _
                             , Environment.NewLine))


            '############################ BUILD THE SIGNATURE MODULE
            Dim sbPatSig = New StringBuilder(String.Concat("<div id=""sig"">", Environment.NewLine _
                                                              , "<h2>Signature of Patient</h2>", Environment.NewLine _
                                                              , "<p>By signing below, I attest that the information provided above is accurate to the best of my knowledge.</p>", Environment.NewLine _
                                                              , "<div class=""sigbox"">Signature</div>", Environment.NewLine _
                                                              , "<div class=""sigbox"">Date</div>", Environment.NewLine _
                                                              , "</div> <!-- End sig -->", Environment.NewLine) _
                                                         , 256)

            ' The final body order is header and patient details, then the alert, medications,
            ' allergies, BMI, health history, labs, vitals, emergency contacts, physicians and
            ' hospital, clearing div and insurance, and last the signature block.
            sbBody.Append(String.Concat(sbHeadAndPatInfo.ToString, sbPatHist.ToString, sbPatSig.ToString))

            ' ##### Build Footer
            Dim sbFooter As New StringBuilder(String.Concat("<div id=""footer"">", Environment.NewLine _
                                                            , "<div id=""fleft"">", Environment.NewLine _
                                                            , "<h2>", sp_name, "</h2>", Environment.NewLine _
                                                            , "<h3>", sp_addr1, "<br>", sp_addr2, "</h3>", Environment.NewLine _
                                                            , "<p>&quot;", sp_tag, "&quot;</p>", Environment.NewLine _
                                                            , "</div> <!-- End fleft -->", Environment.NewLine _
                                                            , "<div id=""fright"">", Environment.NewLine _
                                                            , "<span id=""copyright"">" _
                                                                & "&copy;Copyright <a href=""http://www.pellania.example"">Pellania Inc.</a> All rights reserved." _
                                                            & "</span>", Environment.NewLine _
                                                            , "<img src=""", SNLogo, """ alt=""PellaNia Logo"">", Environment.NewLine _
                                                            , "</div> <!-- End fright -->", Environment.NewLine _
                                                            , "</div> <!-- End footer -->", Environment.NewLine _
                                                            , "</div> <!-- End container -->", Environment.NewLine _
                                                            , "</body>", Environment.NewLine _
                                                            , "</html>") _
                                                , 512)

            ' Append is False, so each run overwrites the previous page. StreamWriter writes UTF-8
            ' here, matching the charset declared in the header.
            Dim swOut As New StreamWriter(HTMLOutFile, False)
            With swOut
                ' The order is fixed because the header opens html and head, the body opens body
                ' and container, and the footer closes them.
                .WriteLine(sbHeader.ToString)
                .WriteLine(sbBody.ToString)
                .WriteLine(sbFooter.ToString)
            End With
            ' Closing flushes the buffered text before the file is opened below, so the viewer
            ' does not read a partly written page.
            swOut.Close()

            ' The page opens with the program registered for its extension, normally the browser.
            OpenDocument(HTMLOutFile)

        End With
    End Sub

    ''' <summary>
    ''' The image is encoded as BMP, which is uncompressed, so the array grows with width times
    ''' height. ToArray copies the stream's contents, so the result stays valid after the stream is
    ''' disposed.
    ''' </summary>
    Public Function CvtBMtoByteA(ByVal bm As Bitmap) As Byte()
        ' The stream exists only for this call and is disposed when the Using block ends.
        Using ms As New MemoryStream
            bm.Save(ms, ImageFormat.Bmp)
            Return ms.ToArray
        End Using
    End Function

    ''' <summary>
    ''' Convert.ToBase64String throws ArgumentNullException for a Nothing array. Output length is
    ''' four characters per started group of three bytes, so 10 bytes give 16 characters. ByRef is
    ''' not used to change the array.
    ''' </summary>
    Public Function CvtByteAtoBase64(ByRef ByteA() As Byte) As String
        Return Convert.ToBase64String(ByteA)
    End Function

    ''' <summary>
    ''' Reads back bytes in an image format GDI+ accepts, such as those from CvtBMtoByteA. The
    ''' bitmap returned is a copy, so it doesn't need the stream, which is closed here.
    ''' </summary>
    Public Function CvtByteAtoBM(ByVal ByteA() As Byte) As Bitmap
        ' The stream wraps the given array directly, so the bytes must form a complete image.
        Using ms As New MemoryStream(ByteA)
            ' A bitmap read from a stream depends on that stream, so a copy is taken before both
            ' are disposed.
            Using bm As New Bitmap(ms)
                ' Return runs before the Using blocks end, so the copy is returned after the
                ' temporary bitmap and stream are disposed.
                Return New Bitmap(bm)
            End Using
        End Using
    End Function

    ''' <summary>
    ''' The key is looked up in DrugTypes, and the caller gets a string even for a missing key.
    ''' </summary>
    Public Function fnDrugTypeExpand(strKey As String) As String
        Dim strRet As String

        ' When the lookup throws, for example on a missing key, the result is a readable marker
        ' such as "Unknown Drug Type: XYZ" instead of an error.
        Try
            strRet = DrugTypes.Item(strKey)
        Catch
            strRet = "Unknown Drug Type: " & strKey
        End Try

        Return strRet
    End Function

    ''' <summary>
    ''' The first space-separated word is kept only when ProcTypes knows it. "XR Chest view" returns
    ''' "XR" when "XR" is a key, and Nothing otherwise.
    ''' </summary>
    Public Function fnProcTypeShrink(ByRef strLong As String) As String
        Dim strBreak As String = " "
        Dim arrSplit() As String
        Dim strRet As String
        Dim strWork As String

        ' VB Split of an empty string still returns one element, so index 0 always exists.
        arrSplit = Split(strLong, strBreak)

        ' A failed lookup is turned into Nothing so the test below handles failure and a missing
        ' value alike.
        Try
            strWork = ProcTypes.Item(arrSplit(0))
        Catch
            strWork = Nothing
        End Try

        ' With VB string equality, an empty-string value also counts as Nothing, so a key mapped
        ' to "" gives Nothing too.
        If strWork = Nothing Then
            strRet = Nothing
        Else
            ' The code itself is returned, not the expanded text, so fnProcTypeExpand can reverse
            ' it.
            strRet = arrSplit(0)
        End If

        Return strRet

    End Function


    ''' <summary>
    ''' This reverses fnProcTypeShrink by mapping a short code to its ProcTypes text.
    ''' </summary>
    Public Function fnProcTypeExpand(ByRef strShort As String) As String
        Dim strRet As String

        ' As with drug types, a thrown lookup yields "Unknown Proc Type: " followed by the code
        ' rather than an exception.
        Try
            strRet = ProcTypes.Item(strShort)
        Catch
            strRet = "Unknown Proc Type: " & strShort
        End Try

        Return strRet
    End Function


End Class
