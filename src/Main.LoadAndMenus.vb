Imports System.IO
Imports System.Text


Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region "Globals"

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' KeyPreview lets the form see key presses before the focused control does, which is what
        ' makes the Ctrl shortcuts in Main_KeyDown work from any field.
        Me.KeyPreview = True
        Dim FP As String = Application.StartupPath
        Dim DP As String = Directory.GetCurrentDirectory
        ' The data, docs, prt and xfr file names below are relative, so the working directory is
        ' moved to the startup folder to make them resolve there however the program was launched.
        If FP <> DP Then
            Directory.SetCurrentDirectory(FP)
        End If

        'Initialze ToolTips to display to users
        Dim ttp As New ToolTip
        With ttp
            ' Delays are in milliseconds: a tip stays up for 8 seconds, first appears after 0.1
            ' seconds and switches between controls after 0.05 seconds.
            .AutoPopDelay = 8000
            .InitialDelay = 100
            .ReshowDelay = 50
            .UseAnimation = True
            .IsBalloon = True
            .ShowAlways = False
            .SetToolTip(Me.txtLastName, "Enter your Last Name or Surname here")
            .SetToolTip(Me.txtFirstName, "Enter your First Name or Given Name here")
            .SetToolTip(Me.txtMiddleName, "Enter your Middle Name or leave blank if you don't have one")
            .SetToolTip(Me.txtStreetAddr, "Enter your Street Address, Apartment Number (if any)")
            .SetToolTip(Me.DateTimePicDoB, "Enter your birthday as mm/dd/yy or choose from calendar using the drop down arrow")
            .SetToolTip(Me.lblAge, "Your age is automatically calculated when you enter your birthday")
            .SetToolTip(Me.imgMyPic, "Click on this image to change it." & vbCr & "Use a JPG or GIF file from your PC")
            .SetToolTip(Me.txtSS, "Enter your Social Security number, include the hyphens")
            .SetToolTip(Me.txtHomeTel, "Enter Telephone number including Area Code.")
            .SetToolTip(Me.txtCell, "Enter Telephone number including Area Code.")
            .SetToolTip(Me.txtMedicare, "Enter your Medicare ID as it is written on your card")
            .SetToolTip(Me.txtMedicaid, "Enter your Medicaid ID and comma, then your two letter state code")
            .SetToolTip(Me.txtHealthIns, "Enter your Insurance ID number as it is on your ID Card")
            .SetToolTip(Me.txtHealthInsCo, "Enter the name of your Health Insurance Provider")
            .SetToolTip(Me.txtHealthInsGrp, "Enter your Group Insurance ID number from your ID Card")
            .SetToolTip(Me.txtHealthInsTel, "Enter the telephone number of your Insurance company (usually on card) with Area Code")
            .SetToolTip(Me.txtEmer1, "Enter the full name of your primary emergency contact")
            .SetToolTip(Me.txtEmer1Tel, "Enter the phone number of the contact, including the area code")
            .SetToolTip(Me.txtEmer1Relate, "Enter the relationship to you of this contact, e.g. Father")
            .SetToolTip(Me.txtEmer2, "Enter the full name of your secondary emergency contact")
            .SetToolTip(Me.txtEmer2Tel, "Enter the phone number of the contact, including the area code")
            .SetToolTip(Me.txtEmer2Relate, "Enter the relationship to you of this contact, e.g. Mother")
            .SetToolTip(Me.txtPhy1, "Enter the name of your primary care, general physician")
            .SetToolTip(Me.txtPhy1Tel, "Enter the phone number of the contact, including the area code")
            .SetToolTip(Me.txtPhy1Type, "Enter the specialty of the physician or primary care" & vbCr & _
                "or internal medicine or leave blank if unknown")
            .SetToolTip(Me.txtPhy2, "Enter the name of any specialty physician you may use regularly")
            .SetToolTip(Me.txtPhy2Tel, "Enter the phone number of the contact, including the area code")
            .SetToolTip(Me.txtPhy2Type, "Enter the specialty of the physician or leave blank if unknown")
            .SetToolTip(Me.txtPhy3, "Enter the name of any specialty physician you may use regularly")
            .SetToolTip(Me.txtPhy3Tel, "Enter the phone number of the contact, including the area code")
            .SetToolTip(Me.txtPhy3Type, "Enter the specialty of the physician or leave blank if unknown")
            .SetToolTip(txtHospital, "Enter the name of the Hospital that generally provides you with care")
            .SetToolTip(txtEmail, "Enter a valid email address, if none, please leave blank")
            .SetToolTip(gbView, "View Meds as Icons or as a List")
            .SetToolTip(btnAddMed, "Click to add a Medication to the table")
            .SetToolTip(btnEditMed, "Select a Med and click here to edit information")
            .SetToolTip(btnDelMed, "Select a Med or Meds and click here to delete")
            ' These three print-count boxes feed fnGetPrtLimit, where any non-numeric entry such
            ' as ALL means every record.
            .SetToolTip(txtVitalsPrt, "Enter the number of latest records to print, ALL for all")
            .SetToolTip(txtBMIPrt, "Enter the number of latest records to print, ALL for all")
            .SetToolTip(txtLabsPrt, "Enter the number of latest records to print, ALL for all")
        End With

        'Now Initialize the global arrays
        DrugTypes = New Dictionary(Of String, String)
        ' Keys are the short codes and values the display text that begins with the same code;
        ' Dictionary.Add throws on a repeated key, so each code may appear only once.
        DrugTypes.Add("OTC", "OTC - Over the Counter")
        DrugTypes.Add("RxP", "RxP - Prescription Brand Name")
        DrugTypes.Add("RxG", "RxG - Prescription Generic")

        ' Same shape as DrugTypes: a short procedure code mapped to display text that repeats the
        ' code.
        ProcTypes = New Dictionary(Of String, String)
        ProcTypes.Add("Lab", "Lab - A Test, e.g. Blood Test")
        ProcTypes.Add("Scan", "Scan - An X-Ray, MRI, CAT, DXA, etc.")
        ProcTypes.Add("Vaccine", "Vaccine - An immunization shot")
        ProcTypes.Add("Procedure", "Procedure - exams, e.g. Colonoscopy")
        ProcTypes.Add("Other", "Other - Describe below")

    End Sub

    ''' <summary>
    ''' Every exit path, including Ctrl-Q and File Exit, goes through Me.Close and therefore through
    ''' this check; the prompt is shown only while HasBeenSaved is False.
    ''' </summary>
    Private Sub Main_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If HasBeenSaved = True Then Exit Sub

        Dim ans As DialogResult
        ans = MessageBox.Show("You have not saved your Health Snapshot Record." & _
                              Environment.NewLine & _
                              "Are you sure you want to exit?" & _
                              Environment.NewLine & _
                              "Choose OK, to exit program without saving your record or" & _
                              Environment.NewLine & _
                              "Choose Cancel, if you wish to use the FILE SAVE menu to save your record." _
                              , "My HealthSnapShot Exit w/o Save detected", MessageBoxButtons.OKCancel, MessageBoxIcon.Question)
        ' Any answer other than OK, including closing the box, sets e.Cancel and keeps the form
        ' open.
        If ans <> Windows.Forms.DialogResult.OK Then
            e.Cancel = True
        End If
    End Sub

    'Declare Health Record Vars
    Friend HR As New List(Of HealthRecord)
    ''' <summary>
    ''' Working collections for the record being edited; HR is replaced wholesale by the restore
    ''' functions and the open handler reads its first element.
    ''' </summary>
    Friend MedsList As New List(Of MedRecord)
    Friend BMIList As New List(Of BMIRecord)
    Friend VitalsList As New List(Of VitalsRecord)
    Friend LabsList As New List(Of LabsRecord)

    'Color Codes for completion status
    Friend ColorIncomplete As Color = Color.Transparent
    Friend ColorComplete As Color = Color.LightSteelBlue

    'File Name Default Holders
    Friend HRFile As String = "dat\MyHRFile.dat"
    Friend LicFile As String = "docs\MyHealthSnapShot-EULA.rtf"
    Friend DocFile As String = "docs\Documentation.htm"
    Friend PicOutFile As String = "MyPicId.jpg"
    ''' <summary>
    ''' Computed once when the form is built, so changing PicOutFile afterwards does not change this
    ''' path; Path.Combine uses the platform's own separator.
    ''' </summary>
    Friend WrtPicOutFile As String = Path.Combine("prt", PicOutFile)
    Friend HTMLOutFile As String = "prt\mysnapshot.html"
    Friend XMLOutFile As String = "xfr\mysnapshot.xml"
    Friend HTMLOutCSS As String = "style/mysnapshot.css"
    Friend SNLogo As String = "image/PellaniaLogo368x237.png"

    'Pellania Info
    Friend sp_name As String = "Pellania Inc."
    Friend sp_addr1 As String = "100 Example Way, Suite 1"
    Friend sp_addr2 As String = "Anytown, VA 00000"
    Friend sp_tag As String = "Healing the Healthcare System"

    'Misman vars
    Friend HasBeenRestored As Boolean = False
    Friend HasBeenSaved As Boolean = False
    Friend CompletedMark As String = " (+)"

    ''' <summary>
    ''' Index 0, "All", is what the open handler passes so completion status is rechecked after a
    ''' load.
    ''' </summary>
    Friend TabText() As String = _
        New String() {"All", "Medications", "Allergies", "Vitals", _
                      "BMI", "General Condition", "Diet", "Family History", _
                      "Surgeries", "Labs & Vaccines"}

    'Record and File Encrypt/Decrypt parameters

    'Declare Symetric Keys from Application
    Private SKeyA() As Byte = System.Text.Encoding.ASCII.GetBytes("MHSSDATA")
    Private SIVA() As Byte = System.Text.Encoding.ASCII.GetBytes("MHSSIVIV")

#End Region
#Region "Menu Functions"
    ''' <summary>
    ''' Only Ctrl combinations are handled; plain keys pass through untouched to the focused
    ''' control.
    ''' </summary>
    Private Sub Main_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.Control = True Then
            Select Case e.KeyCode
                Case Keys.Q 'Ctrl-Q means Quit
                    ' PerformClick routes Ctrl-Q through the same Close path, so the
                    ' unsaved-record prompt still applies.
                    FileExitMenuItem.PerformClick()
                ' Ctrl-S repeats the Save Other steps: choosing a file replaces HRFile before the
                ' normal save runs, and cancelling the dialog saves nothing.
                Case Keys.S 'Ctrl-S means Save
                    SaveFileDialog1.InitialDirectory = Application.StartupPath
                    If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                        HRFile = SaveFileDialog1.FileName
                        SaveMySSMenuItem.PerformClick()
                    End If
                    Exit Select
                ' Ctrl-L sets HRFile from the dialog and then reuses the normal open handler, so a
                ' cancelled dialog changes nothing.
                Case Keys.L 'Ctrl-L means load a file from anywhere
                    OpenRecordFileDialog.InitialDirectory = Application.StartupPath
                    If OpenRecordFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                        HRFile = OpenRecordFileDialog.FileName
                        OpenMySSToolStripMenuItem.PerformClick()
                    End If
                    Exit Select
                Case Keys.H
                    MsgBox("Ctrl-E is Print out Environment Info" & vbCr & _
                           "Ctrl-H is This help message" & vbCr & _
                           "Ctrl-L is Load a File from disk" & vbCr & _
                           "Crtl-Q is Quit Application" & vbCr & _
                           "Ctrl-S is Save As Function" & vbCr & _
                           "Ctrl-T is Test/Beta Functions (disabled)")
                    Exit Select
                ' Environ(n) is 1-based and returns an empty string past the last variable; in
                ' Visual Basic an empty string compares equal to Nothing, so the loop stops at the
                ' first empty result.
                Case Keys.E
                    'Push out our environment variables
                    Dim ct As Integer = 1
                    Dim sev As StringBuilder
                    Dim eev As StringBuilder

                    eev = New StringBuilder("Environment Variables" + Environment.NewLine)
                    Do While Environ(ct) <> Nothing
                        eev.Append(Environ(ct) + Environment.NewLine)
                        ct = ct + 1
                    Loop
                    sev = New StringBuilder("App Environment Variables" + Environment.NewLine)
                    sev.Append("OS Version: " + Environment.OSVersion.ToString + Environment.NewLine)
                    sev.Append("OS Platform: " + My.Computer.Info.OSPlatform + Environment.NewLine)
                    sev.Append("App Startup Path: " + Application.StartupPath + Environment.NewLine)
                    sev.Append("App Cur Work Path: " + Directory.GetCurrentDirectory + Environment.NewLine)
                    sev.Append("mscorlib Ver: " + Environment.Version.ToString + Environment.NewLine)
                    sev.Append("OS Name: " & My.Computer.Info.OSFullName & Environment.NewLine)
                    sev.Append("App Comments: " & My.Application.Info.Description & Environment.NewLine)
                    sev.Append("App Version: " + My.Application.Info.Version.ToString + Environment.NewLine)
                    sev.Append("App Name: " + My.Application.Info.ProductName.ToString + Environment.NewLine)
                    sev.Append("Trademark: " + My.Application.Info.Trademark.ToString + Environment.NewLine)

                    'Print out results in a message box
                    eev.Append(sev.ToString)
                    MessageBox.Show(eev.ToString, "Environment Information", MessageBoxButtons.OK)

                    Exit Select
                Case Keys.T 'disable this whenever released to customers
                    Exit Select
                ' Any other Ctrl key is ignored.
                Case Else
                    Exit Sub 'Nothing, do nothing
            End Select
        End If
    End Sub

    ''' <summary>
    ''' RestoreIt is expected to set HasBeenRestored; only when it did is the first record, HR(0),
    ''' copied into the form and completion status rechecked for all tabs.
    ''' </summary>
    Private Sub OpenMySSToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpenMySSToolStripMenuItem.Click
        RestoreIt()
        If HasBeenRestored = False Then Exit Sub

        CopyRecordToForm(HR(0))
        CheckTabCompletionStatus(TabText(0))
    End Sub

    Private Sub OpenOtherSSToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenOtherSSToolStripMenuItem.Click
        OpenRecordFileDialog.InitialDirectory = Application.StartupPath
        If OpenRecordFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            HRFile = OpenRecordFileDialog.FileName
            OpenMySSToolStripMenuItem.PerformClick()
        End If
    End Sub

    Private Sub FilePrintMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FilePrintMenuItem.Click
        PrintIt()
    End Sub

    Private Sub SaveMySSMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveMySSMenuItem.Click
        ' The form is copied into the record first so the saved file reflects the current
        ' on-screen edits.
        CopyFormToRecord()
        SaveIt()
    End Sub

    Private Sub SaveOtherSSMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveOtherSSMenuItem.Click
        SaveFileDialog1.InitialDirectory = Application.StartupPath
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            HRFile = SaveFileDialog1.FileName
            SaveMySSMenuItem.PerformClick()
        End If
    End Sub

    Private Sub FileExitMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileExitMenuItem.Click
        ' Closing here raises Main_Closing, which may cancel the exit.
        Me.Close()
    End Sub

    Private Sub AdvancedVCardMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AdvancedVCardMenuItem.Click
        CreateVCard()
    End Sub

    Private Sub AdvancedXMLMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AdvancedXMLMenuItem.Click
        ' The message follows once XmlIt returns and names the configured XMLOutFile path.
        XmlIt()
        MessageBox.Show("Saved File to XML in file: " & XMLOutFile, "Result of Request", MessageBoxButtons.OK)
    End Sub

    Private Sub HelpIntroductionMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpIntroductionMenuItem.Click
        OpenDocument(DocFile)
    End Sub

    ' Mono can't start a document itself, so on Unix xdg-open hands it to the browser.
    Private Sub OpenDocument(ByVal Doc As String)
        ' The relative path gets forward slashes and is made absolute against the current
        ' directory, which Main_Load set to the startup folder; on other platforms the relative
        ' path is handed straight to Process.Start.
        If Environment.OSVersion.Platform = PlatformID.Unix Then
            System.Diagnostics.Process.Start("xdg-open", Path.GetFullPath(Doc.Replace("\", "/")))
        Else
            System.Diagnostics.Process.Start(Doc)
        End If
    End Sub

    Private Sub HelpLicenseMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpLicenseMenuItem.Click
        DialogLicForm.ShowDialog()
    End Sub

    Private Sub CheckForUpdatesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckForUpdatesToolStripMenuItem.Click
        Dim sname As String = "My Health Snapshot"
        Dim sver As String = My.Application.Info.Version.ToString
        Dim results() As String = PackageItem.fnPellaniaCheckVersion(sname, sver)
        Dim msg As String = PackageItem.fnTestResult(results)
        ' Passing a help path as the last argument makes MessageBox add a Help button that opens
        ' that address; the 0 means no extra MessageBoxOptions.
        MessageBox.Show(msg & vbCrLf & vbCrLf & "Click 'Help' to go to pellania.example", "Results of Consulting Catalog", _
                        MessageBoxButtons.OK, _
                        MessageBoxIcon.None, _
                        MessageBoxDefaultButton.Button1, _
                        0, "http://www.pellania.example")
    End Sub

    Private Sub HelpAboutMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpAboutMenuItem.Click
        AboutHealthSnapShot.ShowDialog()
    End Sub

    Private Sub PhotoID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgMyPic.Click
        'This method will change the photo used in the  report to identify you
        'Conditions: look at JPG and BPM files
        'I need to resample and save in PRT subdirectory

        Dim fin As String = ""
        Dim bmin As Bitmap
        Dim bmout As Bitmap

        ' Cancelling the picture dialog leaves the current photo and output file unchanged.
        If OpenPicFileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            fin = OpenPicFileDialog.FileName
            ' A Bitmap loaded from a file keeps that file locked, so the image is copied into a
            ' second Bitmap and the first disposed, releasing the source file.
            bmin = New Bitmap(fin)
            bmout = New Bitmap(bmin) 'Assign to a new bitmap
            bmin.Dispose() 'dispose of original copy, and any locks on file
            ' The photo is always written as JPEG to the prt folder whatever the source format,
            ' overwriting any earlier picture, and the copy stays alive as the displayed image.
            bmout.Save(WrtPicOutFile, Imaging.ImageFormat.Jpeg)
            imgMyPic.Image = bmout
        End If
    End Sub

#End Region
#Region "Form Load specifics"

    Private Sub DateTimePicDoB_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePicDoB.ValueChanged
        'We will calculate age whenever the value is changed and we will do so by comparing with now
        Dim dtDoB As Date = DateTimePicDoB.Value
        Dim dtNow As Date = Now
        ' Age is the difference in years, less one if this year's birthday is still ahead; for
        ' example a birth date of 20 Oct 1990 checked on 5 Mar 2024 gives 34, then 20 Oct 2024 is
        ' later than now, so the age is 33.
        Dim dtNowDoB As Date = dtDoB.Date.AddYears(dtNow.Year - dtDoB.Year)
        Dim age As Integer = Now.Year - dtDoB.Year
        If dtNowDoB > Now Then
            age = age - 1
        End If

        ' The integer is converted to text implicitly for the label.
        lblAgeYears.Text = age
    End Sub

    Private Sub cmbGender_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbGender.Leave
        'Test that it is Male or Female, otherwise clear it

        Dim gstr As String = cmbGender.Text.ToUpper

        ' Empty input is left as is; anything else is cleared first and then replaced only if it
        ' starts with M or F, so "fem" becomes "Female" and "x" ends up blank.
        If gstr = "" Then
            Exit Sub
        Else
            cmbGender.Text = ""
        End If

        If gstr.StartsWith("M") Then cmbGender.Text = "Male"
        If gstr.StartsWith("F") Then cmbGender.Text = "Female"

    End Sub

    Private Sub rbDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbDetails.Click
        lvMedications.View = View.Details
    End Sub

    Private Sub rbIconic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbIconic.Click
        lvMedications.View = View.LargeIcon
    End Sub

    Private Sub btnAddMed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddMed.Click
        With DialogMedsForm
            ' ResetForm runs before each show so the previous medication's entries do not carry
            ' over, and a record is added only when the dialog ends with OK.
            .ResetForm()
            .ShowDialog()
            If .DialogResult = Windows.Forms.DialogResult.OK Then
                MedRecAddFromForm()
            End If
        End With
    End Sub

    Private Sub lvMedications_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lvMedications.DragEnter
        ' Only file drops get the Copy effect; any other data is refused here, so DragDrop is not
        ' raised for it.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub lvMedications_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lvMedications.DragDrop
        Dim sfiles() As String
        ' The drop data is an Object holding the array of dropped paths, assigned straight to a
        ' String array.
        sfiles = e.Data.GetData(DataFormats.FileDrop)

        'initialize vars for checking that file drop is allowed
        Dim sext As String
        Dim fndirty As Boolean

        If sfiles.Count > 1 Then
            'since more than 1 file was dragged in, abort
            MessageBox.Show("Only one file may be drag-dropped at a time, please try again.", "Drag & Drop of Multiple files disallowed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        Else 'procede with processing single file
            sext = Path.GetExtension(sfiles(0))
            ' UCase makes the extension test case-insensitive, so both data.csv and DATA.CSV are
            ' accepted.
            If UCase(sext) <> ".CSV" Then
                'Wrong file type, abort dragdrop
                MessageBox.Show("Only files with CSV file extensions are accepted, please try again.", "CSV Files Only", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            Else
                ' The counter starts at -1 so the first line read gets 0 and is treated as the
                ' header row.
                Dim lnct As Integer = -1
                'Parse a delimited file using .NET TextFieldParser Class
                Dim tray As New List(Of MedRecord)
                Using tfp As New Microsoft.VisualBasic.FileIO.TextFieldParser(sfiles(0))
                    tfp.TextFieldType = FileIO.FieldType.Delimited
                    tfp.Delimiters = New String() {","}
                    ' Quotes are not treated specially, so a comma inside a field splits it into
                    ' an extra field.
                    tfp.HasFieldsEnclosedInQuotes = False
                    Dim ln As String()
                    Dim i As Integer
                    fndirty = False
                    'sniff around record and test for integrity
                    'if OK, create med record and add to tray
                    Do While Not tfp.EndOfData
                        ln = tfp.ReadFields()
                        lnct = lnct + 1
                        fndirty = False 'assume OK
                        If lnct <> 0 Then 'if lnct = 0 then it is the header row
                            ' Two to seven fields are allowed, matching positions 0 to 6 below;
                            ' Cancel at this prompt leaves the import before any record is added.
                            If ln.Count > 7 OrElse ln.Count < 2 Then
                                If fnSkipOrContinue("Record #" & lnct & " has too few or too many fields.") <> Windows.Forms.DialogResult.OK Then
                                    Exit Sub
                                End If
                            End If
                            'Populate med record and test integrity
                            Dim mr As New MedRecord
                            ' Fields are assigned by position, so on lines shorter than seven
                            ' fields the later MedRecord members keep their defaults.
                            For i = 0 To ln.Count - 1
                                Select Case i
                                    Case 0 'name of Medication
                                        ' A blank name flags the record and jumps past the
                                        ' remaining fields; Cancel aborts the whole import.
                                        If Len(ln(0)) = 0 Then
                                            If fnSkipOrContinue("Record #" & lnct & " is missing a medicine name.") <> Windows.Forms.DialogResult.OK Then
                                                Exit Sub
                                            Else
                                                fndirty = True
                                                GoTo SkipOutOfThisRecord
                                            End If
                                        Else
                                            mr.MedName = ln(0)
                                        End If
                                    Case 1
                                        mr.MedReason = ln(1)
                                    Case 2
                                        ' The type field is accepted only when its expanded text
                                        ' does not begin with "Unknown"; otherwise the record is
                                        ' skipped on OK or the import aborted on Cancel.
                                        If fnDrugTypeExpand(ln(2)).Substring(0, 7) = "Unknown" Then
                                            If fnSkipOrContinue("Record #" & lnct & " has unknown Medicine Type.") <> Windows.Forms.DialogResult.OK Then
                                                Exit Sub
                                            Else
                                                fndirty = True
                                                GoTo SkipOutOfThisRecord
                                            End If
                                        Else
                                            mr.MedType = ln(2)
                                        End If
                                    Case 3
                                        mr.MedDosage = ln(3)
                                    Case 4
                                        mr.MedTaken = ln(4)
                                    Case 5
                                        mr.MedLocation = ln(5)
                                    Case 6
                                        mr.MedComment = ln(6)
                                End Select
                            Next
' Both GoTo jumps land here, leaving the field loop early with fndirty set.
SkipOutOfThisRecord:
                            If fndirty = False Then
                                tray.Add(mr) 'copy good record to tray
                            End If
                        End If
                    Loop
                End Using
                'At this point if all records passed integrity checking, copy to mainform
                For Each mr As MedRecord In tray
                    MedRecAdd(mr)
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' The Edit button and a double-click on the list both open the selected medication for
    ''' editing.
    ''' </summary>
    Private Sub lvMedications_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditMed.Click, lvMedications.DoubleClick
        MedRecEdit() 'Edit Record
    End Sub
#End Region

End Class
