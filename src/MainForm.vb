Imports System.Math
Imports System.Xml.Serialization
Imports System.IO
Imports System.Text
Imports System.Collections.Generic
Imports System.Security.Cryptography

Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region "Labs_Subs"

    ''' <summary>
    ''' Fills one list view row from a lab record. The row text is always the record's date
    ''' formatted with CustDateFormat. Opt then chooses how the other columns are set: "Add" appends
    ''' the type, description and comment as new subitems, while "Update" overwrites subitems 1 to 3
    ''' on a row that already exists. With any other Opt, only the date text changes.
    ''' </summary>
    Private Sub LabsLoadLVItemFromRecord(ByRef lvItem As ListViewItem, ByRef LabsRec As LabsRecord, ByRef Opt As String)

        '   This defines the format of each of the items that will be displayed

        With lvItem
            .Text = LabsRec.LabsDateTime.ToString(CustDateFormat)
            '-------------------------------
            Select Case Opt
                ' "Add" is for a fresh ListViewItem that holds only its built-in subitem 0. Its
                ' three appends therefore land at indexes 1, 2 and 3, the same slots that "Update"
                ' writes.
                Case "Add"
                    With .SubItems
                        .Add(LabsRec.LabsType.ToString)
                        .Add(LabsRec.LabsDesc)
                        .Add(LabsRec.LabsComment)
                    End With
                ' "Update" needs a row that was first built with "Add". Otherwise subitems 1 to 3
                ' do not exist and the index lookups fail.
                Case "Update"
                    With .SubItems
                        .Item(1).Text = LabsRec.LabsType.ToString
                        .Item(2).Text = LabsRec.LabsDesc.ToString
                        .Item(3).Text = LabsRec.LabsComment.ToString
                    End With
            End Select
        End With
    End Sub
    ''' <summary>
    ''' Removes each selected row together with the lab record at the same position in LabsList.
    ''' This depends on rows and list entries sharing one order, which holds because
    ''' CopyRecordToForm and LabsSortAndDisplay both build the rows from LabsList in sequence.
    ''' </summary>
    Private Sub btnLabsDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLabsDelete.Click
        ' With no row selected there is nothing to match against LabsList, so the handler returns
        ' at once.
        If lvLabs.SelectedItems.Count < 1 Then Exit Sub
        Dim lvItem As ListViewItem
        '-------------------------------
        For Each lvItem In lvLabs.SelectedItems
            ' The row's Index is read before the row itself is removed, so it still gives the
            ' position of its record in LabsList.
            LabsList.Remove(LabsList.Item(lvItem.Index))
            lvItem.Remove()
        Next
    End Sub
    ''' <summary>
    ''' Reorders the lab records and rebuilds the list view from scratch, so that row positions
    ''' again match list positions. Fewer than two records cannot be reordered, so in that case the
    ''' rows are left as they are.
    ''' </summary>
    Private Sub LabsSortAndDisplay()
        If LabsList.Count < 2 Then Exit Sub
        ' Sort uses LabsRecord's default comparison, and reversing the result turns that ascending
        ' order into descending order.
        LabsList.Sort()
        LabsList.Reverse()
        ' The old rows are cleared first because the loop below only appends.
        lvLabs.Items.Clear()

        Dim LabsRec As LabsRecord
        Dim lvItem As ListViewItem
        '-------------------------------
        For Each LabsRec In LabsList
            lvItem = New ListViewItem
            ' Each row here is new, so "Add" is the right mode for creating its columns.
            LabsLoadLVItemFromRecord(lvItem, LabsRec, "Add")
            lvLabs.Items.Add(lvItem)
        Next LabsRec

    End Sub
    ''' <summary>
    ''' Leaving the Labs tab refreshes only that tab's title. TabText(9) is the same key that
    ''' SetTabTitle uses for Labs.
    ''' </summary>
    Private Sub TabLabs_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabLabs.Leave
        CheckTabCompletionStatus(TabText(9))
    End Sub
#End Region
#Region "Common_Subs"

    ''' <summary>
    ''' Refreshes the completion mark on one tab title, or on every tab when passed TabText(0),
    ''' which serves as the "all tabs" key. Tabs are matched by text, so the argument must equal one
    ''' of the TabText entries exactly.
    ''' </summary>
    Private Sub CheckTabCompletionStatus(ByRef WhichTab As String)
        If WhichTab = Me.TabText(0) Then
            '   if All Tabs - do each tab individually
            Dim i As Integer
            '---------------------------
            For i = 1 To UBound(Me.TabText)
                SetTabTitle(Me.TabText(i))
            Next
        Else
            '   else just do this one tab
            SetTabTitle(WhichTab)
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds a tab title from its base text in TabText plus either NotCompletedMark or
    ''' CompletedMark. List-based tabs count their list view rows, and text-based tabs test the
    ''' length of their text box. Because the title is rebuilt from the base text each time,
    ''' repeated calls never stack marks. A name that matches none of entries 1 to 9 changes
    ''' nothing.
    ''' </summary>
    Private Sub SetTabTitle(ByRef WhichTab As String)
        Select Case WhichTab
            Case TabText(1)
                ' Medications
                If lvMedications.Items.Count = 0 Then
                    TabMeds.Text = TabText(1) & NotCompletedMark
                Else
                    TabMeds.Text = TabText(1) & CompletedMark
                End If
            ' Len returns 0 for both an empty string and Nothing, so either one marks a text tab
            ' as not completed.
            Case TabText(2)
                ' Allergies
                If Len(txtAllergies.Text) = 0 Then
                    TabAllergies.Text = Me.TabText(2) & Me.NotCompletedMark
                Else
                    TabAllergies.Text = Me.TabText(2) & Me.CompletedMark
                End If
            Case TabText(3)
                ' Vitals
                If lvVitals.Items.Count = 0 Then
                    TabVitals.Text = TabText(3) & NotCompletedMark
                Else
                    TabVitals.Text = TabText(3) & CompletedMark
                End If
            Case TabText(4)
                ' BMI
                If lvBMI.Items.Count = 0 Then
                    TabBMI.Text = TabText(4) & NotCompletedMark
                Else
                    TabBMI.Text = TabText(4) & CompletedMark
                End If
            Case TabText(5)
                ' General Condition
                If Len(txtGC.Text) = 0 Then
                    TabCondition.Text = Me.TabText(5) & Me.NotCompletedMark
                Else
                    TabCondition.Text = Me.TabText(5) & Me.CompletedMark
                End If
            Case TabText(6)
                ' Diet Description
                If Len(txtDiet.Text) = 0 Then
                    TabDiet.Text = Me.TabText(6) & Me.NotCompletedMark
                Else
                    TabDiet.Text = Me.TabText(6) & Me.CompletedMark
                End If
            Case TabText(7)
                ' Family History
                If Len(txtFam.Text) = 0 Then
                    TabHistory.Text = TabText(7) & NotCompletedMark
                Else
                    TabHistory.Text = TabText(7) & CompletedMark
                End If
            Case TabText(8)
                ' Surgeries
                If Len(txtSurgeries.Text) = 0 Then
                    TabSurgeries.Text = TabText(8) & NotCompletedMark
                Else
                    TabSurgeries.Text = TabText(8) & CompletedMark
                End If
            ' Labs counts displayed rows, not LabsList entries, so the mark follows what the list
            ' view currently shows.
            Case TabText(9)
                ' Labs
                If lvLabs.Items.Count = 0 Then
                    TabLabs.Text = TabText(9) & NotCompletedMark
                Else
                    TabLabs.Text = TabText(9) & CompletedMark
                End If
        End Select
    End Sub
    ''' <summary>
    ''' One context menu is shared by four list views. SourceControl tells which view the menu was
    ''' opened on, and its name picks the matching sort routine. Any other control falls through and
    ''' nothing happens.
    ''' </summary>
    Private Sub SortToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SortToolStripMenuItem.Click
        '   Figure out which control to do the sort on - the syntax of the calling is a little obscure
        '   (coming from MSDN however) To access just the object that called the sub:
        '
        '   ctxSortMenu.SourceControl.Name
        '
        Select Case ctxSortMenu.SourceControl.Name
            Case lvMedications.Name
                MedSortAndDisplay()
            Case lvVitals.Name
                VitalsSortAndDisplay()
            Case lvBMI.Name
                BMISortAndDisplay()
            Case lvLabs.Name
                LabsSortAndDisplay()
        End Select
    End Sub

    ''' <summary>
    ''' Loads a HealthRecord into the form. Plain fields go straight into their controls, and the
    ''' stored photo bytes are turned back into an image. For each of the four tables (meds, vitals,
    ''' BMI, labs), the form's list field is set from the record, the list view is emptied, and rows
    ''' are rebuilt one by one in list order. The delete handler and the tab marks both depend on
    ''' that order and row count.
    ''' </summary>
    Private Sub CopyRecordToForm(ByRef MyHR As HealthRecord)
        '   This subroutine inputs the values read from the input file into the forms fields
        '-------------------------------------------------------------------
        With MyHR
            Me.txtLastName.Text = .LastName
            Me.txtFirstName.Text = .FirstName
            Me.txtMiddleName.Text = .MiddleName
            Me.txtStreetAddr.Text = .Street
            Me.txtCity.Text = .City
            Me.txtState.Text = .State
            Me.txtZip.Text = .Zip
            Me.DateTimePicDoB.Value = .DateOfBirth
            ' The save stamp written by CopyFormToRecord is shown here as read-only label text.
            Me.lblLogIt.Text = .LogIt
            ' CvtByteAtoBM converts the stored byte array back into the image shown in the picture
            ' box.
            Me.imgMyPic.Image = CvtByteAtoBM(.PhotoId)
            Me.cmbGender.Text = .Gender
            Me.txtHomeTel.Text = .HomePhone
            Me.txtCell.Text = .CellPhone
            Me.txtEmail.Text = .EmailAddr
            Me.txtMedicare.Text = .MedicareID
            Me.txtMedicaid.Text = .MedicaidID
            Me.txtHealthInsCo.Text = .HealthInsCo
            Me.txtSS.Text = .SocSec
            Me.txtHealthIns.Text = .InsuranceID
            Me.txtHealthInsGrp.Text = .HealthInsGrp
            Me.txtHealthInsTel.Text = .HealthInsTel
            Me.txtHospital.Text = .MyHospital
            Me.txtEmer1.Text = .EmerCont1
            Me.txtEmer1Tel.Text = .EmerCont1Tel
            Me.txtEmer1Relate.Text = .EmerCont1Rel
            Me.txtEmer2.Text = .EmerCont2
            Me.txtEmer2Tel.Text = .EmerCont2Tel
            Me.txtEmer2Relate.Text = .EmerCont2Rel
            Me.txtPhy1.Text = .DrCont1
            Me.txtPhy1Tel.Text = .DrCont1Tel
            Me.txtPhy1Type.Text = .DrCont1Type
            Me.txtPhy2.Text = .DrCont2
            Me.txtPhy2Tel.Text = .DrCont2Tel
            Me.txtPhy2Type.Text = .DrCont2Type
            Me.txtPhy3.Text = .DrCont3
            Me.txtPhy3Tel.Text = .DrCont3Tel
            Me.txtPhy3Type.Text = .DrCont3Type
            ' The list field is set before the rows are built, because the loop below reads from
            ' Me.MedsList and not from the record.
            Me.MedsList = .MedsTbl
            ' Clearing first stops rows from a previously loaded record from staying above the new
            ' ones.
            If Me.lvMedications.Items.Count <> 0 Then Me.lvMedications.Items.Clear()
            '--------------------------------------------------------------------------
            '   To take meds table from Healthrecord and stick in LV for display 
            '--------------------------------------------------------------------------
            Dim MedRec As MedRecord
            Dim lvItem As ListViewItem
            '-------------------------------
            For Each MedRec In Me.MedsList
                lvItem = New ListViewItem
                MedLoadLVItemFromRecord(lvItem, MedRec, "Add")
                Me.lvMedications.Items.Add(lvItem)
            Next
            ' this is the text box and its contents MyAllergies
            Me.txtAllergies.Text = .MyAllergies
            ' this is the text box and its contents VitalsPrint
            Me.txtVitalsPrt.Text = .VitalsPrint
            ' this is the listview table 
            Me.VitalsList = .VitalsTbl
            If Me.lvVitals.Items.Count <> 0 Then
                Me.lvVitals.Items.Clear()
            End If
            '--------------------------------------------------------------------------
            '   To put Vitals values in LV for display 
            '--------------------------------------------------------------------------
            Dim VitalsRec As VitalsRecord
            Dim lvVitalsItem As ListViewItem
            '-------------------------------
            For Each VitalsRec In Me.VitalsList
                lvVitalsItem = New ListViewItem
                VitalsLoadLVItemFromRecord(lvVitalsItem, VitalsRec, "Add")
                Me.lvVitals.Items.Add(lvVitalsItem)
            Next
            ' this is the textbox with its contents BMIPrint
            Me.txtBMIPrt.Text = .BMIPrint
            ' this is the listview with the contents BMITbl
            Me.BMIList = .BMITbl
            If Me.lvBMI.Items.Count <> 0 Then
                Me.lvBMI.Items.Clear()
            End If
            '--------------------------------------------------------------------------
            '   To put BMI values in LV for display 
            '--------------------------------------------------------------------------
            Dim BMIRec As BMIRecord
            '-------------------------------
            For Each BMIRec In Me.BMIList
                ' lvItem is reused, but each pass assigns a new ListViewItem, so no row object is
                ' added twice.
                lvItem = New ListViewItem
                BMILoadLVItemFromRecord(lvItem, BMIRec, "Add")
                Me.lvBMI.Items.Add(lvItem)
            Next
            ' this is the textbox with contents txtGC (Gen Condition)
            Me.txtGC.Text = .MyGenCond
            ' this is txt box with contents MyDietDesc
            Me.txtDiet.Text = .MyDietDesc
            ' this is txt box with contents MyFamHist
            Me.txtFam.Text = .MyFamHist
            ' this is txt box with contents MySurgeries
            Me.txtSurgeries.Text = .MySurgeries
            ' this is txt box with contents LabsPrint, and the listview with contents LabsTbl
            Me.txtLabsPrt.Text = .LabsPrint
            ' The labs table follows the same steps as the others: set the list, clear the view,
            ' then add one row per record.
            Me.LabsList = .LabsTbl
            If Me.lvLabs.Items.Count <> 0 Then
                Me.lvLabs.Items.Clear()
            End If
            '--------------------------------------------------------------------------
            '   To put Labs values in LV for display 
            '--------------------------------------------------------------------------
            Dim LabsRec As LabsRecord
            '-------------------------------
            For Each LabsRec In Me.LabsList
                lvItem = New ListViewItem
                LabsLoadLVItemFromRecord(lvItem, LabsRec, "Add")
                Me.lvLabs.Items.Add(lvItem)
            Next
        End With
    End Sub
    ''' <summary>
    ''' Builds a new HealthRecord from the current form and makes it the only entry in HR. XmlIt
    ''' serializes HR, and CreateVCard reads it as HR(0). The method also writes the displayed
    ''' picture to WrtPicOutFile as a JPEG. Empty allergy, general condition, diet, family history
    ''' and surgery boxes are stored as Nothing, while the print boxes are stored exactly as typed.
    ''' </summary>
    Private Sub CopyFormToRecord()
        '   This subroutine copys the input fields on the screen to local variables (Program wide)
        '   so that thay can be saved in a local file
        '----------------------------------------------------------------------
        Dim HR1 As New HealthRecord
        '-------------------------------------------------
        With HR1
            .LastName = txtLastName.Text
            .FirstName = txtFirstName.Text
            .MiddleName = txtMiddleName.Text
            .Street = txtStreetAddr.Text
            .City = txtCity.Text
            .State = txtState.Text
            .Zip = txtZip.Text
            .DateOfBirth = DateTimePicDoB.Value
            ' The stamp combines the Windows user name, the local clock time and the application
            ' version. Each save replaces it, and CopyRecordToForm later shows it in lblLogIt.
            .LogIt = "( Record saved by: " & My.User.Name _
                     & " on " & My.Computer.Clock.LocalTime & _
                     "  [V" & My.Application.Info.Version.ToString & "]  )"

            ' Save image

            Dim mybitmap As New Bitmap(Me.imgMyPic.Image)
            ' A separate Bitmap is built from the displayed image so it can be converted, saved
            ' and then disposed without disposing the image still shown in imgMyPic. This requires
            ' a picture to be present.
            .PhotoId = CvtBMtoByteA(mybitmap)
            ' Besides its place inside the record, the same image is written as a standalone JPEG
            ' file.
            mybitmap.Save(Me.WrtPicOutFile, Imaging.ImageFormat.Jpeg)
            mybitmap.Dispose()
            '-----------------------------------------------------
            .Gender = cmbGender.Text
            .HomePhone = txtHomeTel.Text
            .CellPhone = txtCell.Text
            .EmailAddr = txtEmail.Text
            .MedicareID = txtMedicare.Text
            .MedicaidID = txtMedicaid.Text
            .HealthInsCo = txtHealthInsCo.Text
            .SocSec = txtSS.Text
            .InsuranceID = txtHealthIns.Text
            .HealthInsGrp = txtHealthInsGrp.Text
            .HealthInsTel = txtHealthInsTel.Text
            .MyHospital = txtHospital.Text
            .EmerCont1 = txtEmer1.Text
            .EmerCont1Tel = txtEmer1Tel.Text
            .EmerCont1Rel = txtEmer1Relate.Text
            .EmerCont2 = txtEmer2.Text
            .EmerCont2Tel = txtEmer2Tel.Text
            .EmerCont2Rel = txtEmer2Relate.Text
            .DrCont1 = txtPhy1.Text
            .DrCont1Tel = txtPhy1Tel.Text
            .DrCont1Type = txtPhy1Type.Text
            .DrCont2 = txtPhy2.Text
            .DrCont2Tel = txtPhy2Tel.Text
            .DrCont2Type = txtPhy2Type.Text
            .DrCont3 = txtPhy3.Text
            .DrCont3Tel = txtPhy3Tel.Text
            .DrCont3Type = txtPhy3Type.Text

            ' The tables are taken from the form's list fields, not read back from the list views,
            ' so they carry whatever the add, update, delete and sort routines left in those
            ' lists.
            .MedsTbl = Me.MedsList

            ' Len treats Nothing and "" the same way, so an empty box is always stored as Nothing
            ' and never as an empty string.
            If Len(Me.txtAllergies.Text) = 0 Then
                .MyAllergies = Nothing
            Else
                .MyAllergies = Me.txtAllergies.Text
            End If

            .VitalsTbl = Me.VitalsList
            .VitalsPrint = txtVitalsPrt.Text

            .BMITbl = Me.BMIList
            .BMIPrint = txtBMIPrt.Text

            If Len(Me.txtGC.Text) = 0 Then
                .MyGenCond = Nothing
            Else
                .MyGenCond = txtGC.Text
            End If

            If Len(Me.txtDiet.Text) = 0 Then
                .MyDietDesc = Nothing
            Else
                .MyDietDesc = txtDiet.Text
            End If

            If Len(Me.txtFam.Text) = 0 Then
                .MyFamHist = Nothing
            Else
                .MyFamHist = txtFam.Text
            End If

            If Len(Me.txtSurgeries.Text) = 0 Then
                .MySurgeries = Nothing
            Else
                .MySurgeries = txtSurgeries.Text
            End If

            .LabsTbl = Me.LabsList
            .LabsPrint = txtLabsPrt.Text

        End With

        ' Clearing before adding keeps HR at exactly one record, which is why CreateVCard can read
        ' HR(0).
        Me.HR.Clear()
        Me.HR.Add(HR1)
        HR1 = Nothing
    End Sub
    ''' <summary>
    ''' Builds a vCard 2.1 text from the current form and writes it to a file the user picks. It
    ''' refuses unless the record was saved or opened in this session, and unless both first and
    ''' last name are set. Lines are appended in the order name, phones, address block, birthday,
    ''' email and photo, each ending with Environment.NewLine.
    ''' </summary>
    Private Sub CreateVCard()

        '--------------------------------------------------------------
        '   If save or open hasn't been done, then no data for vcard
        '--------------------------------------------------------------
        If Not Me.HasBeenRestored And Not Me.HasBeenSaved Then
            MsgBox("You must either SAVE or OPEN a record before creating a V-Card")
            Exit Sub
        End If

        '--------------------------------------------------------------
        '   Copy Current Form fields to memory structures (that are
        '   used to save to an output file.  Then obtain the saved
        '   information from the memory (local structure) and put
        '   into the VCF file format
        '--------------------------------------------------------------
        Me.CopyFormToRecord()

        '------------------------------------------------
        '   read back the recently copied form fields
        '------------------------------------------------
        Dim thisRecord As HealthRecord = Me.HR(0)

        '-------------------------------------------------
        '   make sure we have at least last/First names
        '-------------------------------------------------
        If thisRecord.LastName = "" OrElse thisRecord.FirstName = "" Then
            ' The name check runs on the freshly copied record, so it reflects what is on screen
            ' now, not what was last saved.
            MsgBox("You must have both First Name and Last Name defined to create a V-Card.")
            Exit Sub
        End If

        '   Variables

        Dim VCardText As New StringBuilder("BEGIN:VCARD" & Environment.NewLine & _
                                           "VERSION:2.1" & Environment.NewLine)
        Dim fname As String
        Dim writer As StreamWriter

        '-------------------------------------------------
        '   Now define the file format for the output
        '   file which is in a vcf format (per vcard.org)
        '-------------------------------------------------
        With thisRecord

            ' With no middle name, N is written as Last;First and FN as First Last. Otherwise N
            ' gets ;Middle appended and FN puts the middle name between the other two. For
            ' example, First A, Middle B and Last C give N:C;A;B and FN:A B C.
            Select Case .MiddleName
                Case ""
                    VCardText.Append("N:" & .LastName & ";" & .FirstName & _
                                     Environment.NewLine)
                    VCardText.Append("FN:" & .FirstName & " " & .LastName & _
                                     Environment.NewLine)
                Case Else
                    VCardText.Append("N:" & .LastName & ";" & .FirstName & _
                                     ";" & .MiddleName & Environment.NewLine)
                    VCardText.Append("FN:" & .FirstName & " " & .MiddleName _
                                     & " " & .LastName & Environment.NewLine)
            End Select

            ' Each phone line is written only when its box is filled, so an empty box produces no
            ' TEL line.
            If .HomePhone <> "" Then
                VCardText.Append("TEL;HOME;VOICE:" & .HomePhone & Environment.NewLine)
            End If
            If .CellPhone <> "" Then
                VCardText.Append("TEL;CELL;VOICE:" & .CellPhone & Environment.NewLine)
            End If
            '-----------------------------------------------
            Select Case True
                ' Select Case True takes the first Case whose expression is True, and a comma list
                ' acts as OR. If any one of street, city, state or zip is empty, the whole address
                ' block is skipped and a message is shown. For example, a filled street, city and
                ' state with an empty zip gives the message and no ADR line.
                Case .Street = "", .City = "", .State = "", .Zip = ""
                    MsgBox("Address will not be generated, need complete information to generate")
                Case Else
                    ' ADR values are separated by semicolons. The two empty values after the colon
                    ' fill the post office box and extended address slots, so the street lands in
                    ' the third position.
                    VCardText.Append("ADR;WORK;PREF:;;" & .Street & ";" _
                                    & .City & ";" & .State & ";" & .Zip _
                                    & Environment.NewLine)

                    ' In quoted-printable, "=0D=0A" encodes a carriage return and line feed, and
                    ' the trailing "=" is a soft line break. The label therefore reads as two
                    ' lines: the street, then "City, State Zip".
                    VCardText.Append("LABEL;WORK;PREF;ENCODING=QUOTED-PRINTABLE:" _
                                    & .Street & "=0D=0A=" & Environment.NewLine & _
                                    .City & ", " & .State & " " & .Zip & _
                                    Environment.NewLine)
                    VCardText.Append("X-MS-OL-DEFAULT-POSTAL-ADDRESS:2" & _
                                     Environment.NewLine)

            End Select
            '-----------------------------------------------
            If .DateOfBirth.ToString("YYYYMMDD") <> "" Then
                ' The birthday is written as a four-digit year, a two-digit month and a two-digit
                ' day with no separators.
                VCardText.Append("BDAY:" & .DateOfBirth.ToString("yyyyMMdd") _
                                 & Environment.NewLine)
            End If
            ' The EMAIL line is skipped when the address box is empty.
            If .EmailAddr <> "" Then
                VCardText.Append("EMAIL;PREF;INTERNET:" & .EmailAddr _
                                & Environment.NewLine)
            End If

            ' The PHOTO header goes on its own line. The Base64 text from CvtByteAtoBase64 follows
            ' on the next line, and a newline closes it before END:VCARD.
            VCardText.Append("PHOTO;TYPE=JPEG;ENCODING=BASE64:" & _
                             Environment.NewLine)
            VCardText.Append(CvtByteAtoBase64(.PhotoId))
            VCardText.Append(Environment.NewLine)

            VCardText.Append("END:VCARD" & Environment.NewLine)

        End With

        '---------------------------------------------
        '   Now write VCardtext to an output vcf file
        '---------------------------------------------
        fname = ""
        ' The suggested file name is "First Last.vcf", and the dialog opens in the application's
        ' startup folder.
        SaveFileDialog1.FileName = thisRecord.FirstName & " " & _
                                   thisRecord.LastName & ".vcf"
        SaveFileDialog1.Filter = "vcard files (*.vcf)|*.vcf"
        SaveFileDialog1.InitialDirectory = Application.StartupPath
        SaveFileDialog1.AutoUpgradeEnabled = True

        ' The file is written only if the user confirms. Cancelling throws away the built text.
        ' Passing False to StreamWriter replaces any existing file instead of appending, and
        ' WriteLine adds one more line break after END:VCARD.
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            fname = SaveFileDialog1.FileName
            writer = New StreamWriter(fname, False)
            writer.WriteLine(VCardText.ToString)
            writer.Close()
        End If

    End Sub
    ''' <summary>
    ''' Writes HRFile through EncryptIt using SKeyA and SIVA, and records the outcome in
    ''' HasBeenSaved, which CreateVCard checks. A failure sets the flag back to False, so an earlier
    ''' successful save no longer unlocks the vCard.
    ''' </summary>
    Private Sub SaveIt()
        '   Call the encryption routine to write to the encrypted disk file

        If Not EncryptIt(Me.HRFile, Me.SKeyA, Me.SIVA) Then
            MsgBox("There was a problem with encrypting and saving your information to the disk file.  Please contact support.example for help.")
            Me.HasBeenSaved = False
        Else
            Me.HasBeenSaved = True
        End If
    End Sub
    ''' <summary>
    ''' Serializes whatever HR currently holds as XML to XMLOutFile, replacing that file's contents.
    ''' The serializer is built from HR's runtime type. To capture the screen, CopyFormToRecord must
    ''' run first.
    ''' </summary>
    Private Sub XmlIt()
        Dim objStreamWriter As New System.IO.StreamWriter(Me.XMLOutFile)
        Dim objXmlSerializer As New XmlSerializer(Me.HR.GetType)
        '--------------------------------------------
        objXmlSerializer.Serialize(objStreamWriter, Me.HR)
        objStreamWriter.Close()
    End Sub
    ''' <summary>
    ''' Tries the encrypted reader first. Only if it fails does RestoreOld attempt the same file.
    ''' HasBeenRestored ends up True if either reader succeeds and False if both fail.
    ''' </summary>
    Private Sub RestoreIt()

        '   Call the DEencryption routine to read from the encrypted disk file

        If Not RestoreItEnc(Me.HRFile, Me.SKeyA, Me.SIVA) Then
            '--------------------------------------------------------
            If Not RestoreOld(Me.HRFile) Then
                Me.HasBeenRestored = False
            Else
                Me.HasBeenRestored = True
            End If
            '--------------------------------------------------------
        Else
            Me.HasBeenRestored = True
        End If


    End Sub
#End Region

End Class
