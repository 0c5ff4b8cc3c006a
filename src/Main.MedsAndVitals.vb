' Handles the medications, allergies, vitals and body-measurement tabs of the main form, keeping
' each ListView in step with a backing record list. Records are entered through modal dialogs.
' Adding resets and shows a dialog, copies its controls into a new record, and appends that record
' to both the ListView and the list. Editing puts the selected record in a shared field, shows the
' dialog, then writes the controls back into that record and rewrites its row. Vitals can also be
' bulk-imported by dropping one CSV file on the vitals list, and every edit and delete relies on
' row i of a ListView matching item i of its list.
Option Strict On
Option Explicit On

Imports System.IO

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Used for the first column of the vitals list: two-digit day, abbreviated month name,
    ''' four-digit year, then 12-hour hours and minutes with an AM/PM designator, so seconds are not
    ''' shown. VitalsRecEdit parses this text back with CDate to match a row against its record.
    ''' </summary>
    Private Const CustDateFormat As String = "dd-MMM-yyyy hh:mm tt"

#Region "Medications Section"
    ''' <summary>
    ''' Needs exactly one selected row, whose index doubles as the index into MedsList; the name
    ''' check guards that pairing before the record is handed to the dialog. On Cancel nothing is
    ''' copied back. On any other result the dialog's controls are written into the record and the
    ''' same row's subitems are rewritten with "Update".
    ''' </summary>
    Private Sub MedRecEdit()
        Dim ListItem As ListViewItem
        Dim ListIndex As Integer

        If lvMedications.SelectedItems.Count <> 1 Then
            'could be if last item being edited was deleted before the edit click....
            MessageBox.Show("Please Select a single item to edit.")
            lvMedications.SelectedIndices.Clear()
            Exit Sub
        End If

        ListItem = lvMedications.SelectedItems(0)
        ListIndex = ListItem.Index

        If ListItem.Text <> MedsList(ListIndex).MedName Then
            'This should NOT happen, BUT just in case, programming makes assumption about data consistency between
            'MedsList and lvMedications.Items (the record index for lvMedications.Items(ListIndex) is ListIndex in MedsList)
            MessageBox.Show("Apparent Data Corruption (MedsRec)", "Error-Cannot Edit", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        gMedRecEditSelected = MedsList.Item(ListIndex)

        DialogMedsForm.DMFEditModeOn = True
        DialogMedsForm.ShowDialog()

        If DialogMedsForm.DialogResult = System.Windows.Forms.DialogResult.Cancel Then Exit Sub

        MedLoadFieldsToRecord(gMedRecEditSelected)
        ' SelectedItems(0) is still the row chosen above because ShowDialog is modal and blocks
        ' until the dialog closes.
        MedLoadLVItemFromRecord(lvMedications.SelectedItems(0), gMedRecEditSelected, "Update")
        gMedRecEditSelected = Nothing

    End Sub

    ''' <summary>
    ''' Copies the medication dialog's controls into MedRec field by field, so the dialog must
    ''' already hold the values to store. MedType keeps only the first three characters of the type
    ''' combo's text, which therefore must be at least three characters long or Substring throws.
    ''' </summary>
    Private Sub MedLoadFieldsToRecord(ByRef MedRec As MedRecord)

        With DialogMedsForm
            MedRec.MedName = .txtMedName.Text
            MedRec.MedReason = .txtMedReason.Text
            MedRec.MedType = .cmbMedsType.Text.Substring(0, 3)
            MedRec.MedDosage = .txtMedDosage.Text
            MedRec.MedTaken = .cmbMedWhenTaken.Text
            MedRec.MedLocation = .cmbMedWhere.Text
            MedRec.MedComment = .txtMedComment.Text
        End With

    End Sub


    ''' <summary>
    ''' Column 0 is the name and subitems 1 to 6 are reason, type, dosage, when taken, where and
    ''' comment. "Add" appends those six subitems and so suits only a new, empty item; "Update"
    ''' overwrites indexes 1 to 6 and so needs an item already built with "Add". Any other Opt sets
    ''' only the text and image.
    ''' </summary>
    Private Sub MedLoadLVItemFromRecord(ByRef lvItem As ListViewItem, ByRef MedRec As MedRecord, ByRef Opt As String)
        'MedRecord had been created and loaded prior to this

        With lvItem
            .Text = MedRec.MedName
            .ImageIndex = 0

            Select Case Opt
                Case "Add"
                    With .SubItems
                        .Add(MedRec.MedReason)
                        .Add(MedRec.MedType)
                        .Add(MedRec.MedDosage)
                        .Add(MedRec.MedTaken)
                        .Add(MedRec.MedLocation)
                        .Add(MedRec.MedComment)
                    End With

                Case "Update"
                    With .SubItems
                        .Item(1).Text = MedRec.MedReason
                        .Item(2).Text = MedRec.MedType
                        .Item(3).Text = MedRec.MedDosage
                        .Item(4).Text = MedRec.MedTaken
                        .Item(5).Text = MedRec.MedLocation
                        .Item(6).Text = MedRec.MedComment
                    End With

            End Select

        End With
    End Sub


    ''' <summary>
    ''' Reads the medication dialog's controls straight into a fresh record, so the dialog must have
    ''' been filled before this runs.
    ''' </summary>
    Private Sub MedRecAddFromForm()

        Dim MedRec As New MedRecord

        MedLoadFieldsToRecord(MedRec)
        MedRecAdd(MedRec)

    End Sub

    ''' <summary>
    ''' The row and the record are appended together so both land at the same index, which the edit
    ''' and delete code depends on. Because the parameter is ByRef, setting it to Nothing at the end
    ''' also clears the caller's variable.
    ''' </summary>
    Private Sub MedRecAdd(ByRef MedsRec As MedRecord)
        Dim objLVItem As New ListViewItem

        MedLoadLVItemFromRecord(objLVItem, MedsRec, "Add")

        lvMedications.Items.Add(objLVItem)

        MedsList.Add(MedsRec)

        MedsRec = Nothing
        objLVItem = Nothing

    End Sub


    ''' <summary>
    ''' Each record is looked up through its row's index while the row is still in the control, and
    ''' only then is the row removed.
    ''' </summary>
    Private Sub btnDelMed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelMed.Click

        Dim aItem As ListViewItem

        If lvMedications.SelectedItems.Count < 1 Then Exit Sub

        For Each aItem In lvMedications.SelectedItems
            'standard method of deleting item from ListView Control
            '1) remove record from collection
            '2) remove the item from the control

            MedsList.Remove(MedsList.Item(aItem.Index))
            aItem.Remove()

        Next

    End Sub


    ''' <summary>
    ''' Sorts MedsList by its records' own comparison and rebuilds every row from scratch in that
    ''' order, which restores the row-to-record index pairing after the sort. With zero or one
    ''' record there is nothing to reorder, and the view is left as it is.
    ''' </summary>
    Private Sub MedSortAndDisplay()
        If MedsList.Count < 2 Then Exit Sub

        MedsList.Sort()
        lvMedications.Items.Clear()

        For Each aMedRecord As MedRecord In MedsList

            Dim objLVItem As New ListViewItem
            MedLoadLVItemFromRecord(objLVItem, aMedRecord, "Add")
            lvMedications.Items.Add(objLVItem)

        Next

    End Sub

    ''' <summary>
    ''' Leaving a tab hands that tab's entry in TabText to CheckTabCompletionStatus: Meds uses index
    ''' 1, Allergies 2 and Vitals 3.
    ''' </summary>
    Private Sub TabMeds_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabMeds.Leave
        CheckTabCompletionStatus(TabText(1))
    End Sub
#End Region

#Region "Allergies Section"
    Private Sub btnAllClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAllClear.Click
        txtAllergies.Clear()
    End Sub

    Private Sub TabAllergies_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabAllergies.Leave
        CheckTabCompletionStatus(TabText(2))
    End Sub
#End Region

#Region "Vitals Section"
    ''' <summary>
    ''' ResetForm runs before ShowDialog so the dialog starts from its reset state rather than from
    ''' an earlier entry. A record is built only when the dialog closes with OK.
    ''' </summary>
    Private Sub btnVitAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVitAdd.Click

        With DialogVitalsForm
            .ResetForm()
            .ShowDialog()

            If .DialogResult = System.Windows.Forms.DialogResult.OK Then
                VitalsRecAddFromForm()
            End If
        End With

    End Sub

    ''' <summary>
    ''' Imports vitals from one dropped CSV file. Each data row is parsed into a new VitalsRecord
    ''' held in a local list. When a row fails a check, fnSkipOrContinue is asked: OK skips just
    ''' that row, and any other answer abandons the whole import. Rows reach the ListView and
    ''' VitalsList only after the file has been read to the end, so an abandoned import adds
    ''' nothing.
    ''' </summary>
    Private Sub lvVitals_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lvVitals.DragDrop

        Dim AllData() As String
        Dim DropCount As Integer

        Dim FileType As String

        AllData = CType(e.Data.GetData(DataFormats.FileDrop), String())
        DropCount = AllData.Count

        If DropCount > 1 Then
            MessageBox.Show("Only one file may be drag-dropped at a time, please try again.", "Drag & Drop of Multiple files disallowed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' The extension check is case-insensitive through UCase, so .csv and .CSV both pass. A
        ' path with no extension gives an empty string and is rejected.
        FileType = System.IO.Path.GetExtension(AllData(0))

        If UCase(FileType) <> ".CSV" Then
            MessageBox.Show("Only files with CSV file extensions are accepted, please try again.", "CSV Files Only", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        'From WinForms complete reference
        'chapter 10, page 269/270  FileIO Object class basics
        'Page 274/567 AcquaintanceBook.vb

        Dim iRecordCount As Integer = -1

        Dim fields() As String
        Dim SkipCurrentRecord As Boolean : SkipCurrentRecord = False
        Dim iFieldIndex As Integer

        Dim vsRecList As New List(Of VitalsRecord)

        Dim vsRec As VitalsRecord
        ' Using disposes the parser, closing the file, on every way out of the block, including
        ' the Exit Sub taken when the user abandons the import.
        Using RecordParser As New Microsoft.VisualBasic.FileIO.TextFieldParser(AllData(0))
            RecordParser.TextFieldType = FileIO.FieldType.Delimited

            RecordParser.Delimiters = New String() {","}
            ' With quote handling off, a quoted field keeps its quotes and a comma inside a
            ' comment splits it into extra fields, which can push the count past nine and get the
            ' row rejected.
            RecordParser.HasFieldsEnclosedInQuotes = False

            SkipCurrentRecord = False

            While Not RecordParser.EndOfData
                fields = RecordParser.ReadFields()
                ' The counter starts at -1, so the header line is record 0 and data rows are
                ' numbered from 1 in the messages; for example, the third line of the file is
                ' reported as Record #2.
                iRecordCount = iRecordCount + 1
                SkipCurrentRecord = False

                If iRecordCount = 0 Then
                    'skip first record as column headers

                Else

                    ' Two to nine fields are accepted: date and time are required, while the six
                    ' readings and the comment are optional trailing columns. A row holding only
                    ' date and time becomes a record with every reading at -1 and no comment. The
                    ' lower bound also guarantees that fields(1) exists when case 0 reads it.
                    If fields.Count > 9 OrElse fields.Count < 2 Then
                        'field count not right, skip import of Current record
                        If fnSkipOrContinue("Record #" & CStr(iRecordCount) & " has too few or too many fields.") <> DialogResult.OK _
                            Then Exit Sub
                        SkipCurrentRecord = True
                        GoTo endofrecprocessing
                    End If

                    vsRec = New VitalsRecord
                    ' -1 marks a reading as absent. It stays -1 when its column is missing or
                    ' empty, and the list display turns it into a blank cell.
                    vsRec.BPSystolic = - 1
                    vsRec.BPDiastolic = - 1
                    vsRec.Pulse = - 1
                    vsRec.Temperature = - 1
                    vsRec.Respiration = - 1
                    vsRec.BloodSugar = - 1

                    ' Columns in order are date, time, systolic, diastolic, pulse, temperature,
                    ' respiration, blood glucose and comment. The loop covers only the columns
                    ' present, so a short row leaves later readings at -1.
                    For iFieldIndex = 0 To (fields.Count - 1)

                        Select Case iFieldIndex
                            ' Date and time are both validated and combined in this case, which
                            ' leaves case 1 with nothing to do.
                            Case 0      '& 1
                                If Len(fields(0)) = 0 Then
                                    'missing date field
                                    If fnSkipOrContinue("Record #" & CStr(iRecordCount) & " is missing the date field.") <> DialogResult.OK _
                                        Then Exit Sub
                                    SkipCurrentRecord = True
                                    GoTo endofrecprocessing
                                End If
                                If Not IsDate(fields(0)) Then
                                    'not a date
                                    If fnSkipOrContinue("Record #" & CStr(iRecordCount) & " is not a valid date field value.") <> DialogResult.OK _
                                        Then Exit Sub
                                    SkipCurrentRecord = True
                                    GoTo endofrecprocessing
                                End If

                                If Len(fields(1)) = 0 Then
                                    'missing time field
                                    If fnSkipOrContinue("Record #" & CStr(iRecordCount) & " is missing the time field.") <> DialogResult.OK _
                                        Then Exit Sub
                                    SkipCurrentRecord = True
                                    GoTo endofrecprocessing
                                End If
                                If Not IsDate(fields(1)) Then
                                    'not a time
                                    If fnSkipOrContinue("Record #" & CStr(iRecordCount) & " is not a valid time field value.") <> DialogResult.OK _
                                        Then Exit Sub
                                    SkipCurrentRecord = True
                                    GoTo endofrecprocessing
                                End If

                                ' IsDate and CDate parse under the current culture, and
                                ' fnFormDateTime receives the date and the time as two separate
                                ' values.
                                vsRec.VitalsDateTime = fnFormDateTime(CDate(fields(0)), CDate(fields(1)))

                            Case 1
                                'already read consumed field above
                                Continue For

                            Case 2  'Systolic
                                ' An empty reading is allowed and keeps the -1 default; only a
                                ' non-empty, non-numeric value counts as an error.
                                If Len(fields(2)) = 0 Then
                                    Continue For
                                End If

                                If Not IsNumeric(fields(2)) Then
                                    'not systolic
                                    If fnSkipOrContinue("Record #" & CStr(iRecordCount) & " is not a valid value for Systolic.") <> DialogResult.OK _
                                        Then Exit Sub
                                    SkipCurrentRecord = True
                                    GoTo endofrecprocessing
                                End If

                                ' CInt rounds a numeric string with a fraction to the nearest
                                ' integer, with halves going to the even neighbour, so 120.5 is
                                ' stored as 120.
                                vsRec.BPSystolic = CInt(fields(2))

                            Case 3  'Diastolic
                                If Len(fields(3)) = 0 Then
                                    Continue For
                                End If

                                If Not IsNumeric(fields(3)) Then
                                    'not diastolic
                                    If fnSkipOrContinue("Record #" & CStr(iRecordCount) & " is not a valid value for Diastolic.") <> DialogResult.OK _
                                        Then Exit Sub
                                    SkipCurrentRecord = True
                                    GoTo endofrecprocessing
                                End If

                                vsRec.BPDiastolic = CInt(fields(3))

                            Case 4  'Pulse
                                If Len(fields(4)) = 0 Then
                                    Continue For
                                End If

                                If Not IsNumeric(fields(4)) Then
                                    'not pulse
                                    If fnSkipOrContinue("Record #" & CStr(iRecordCount) & " is not a valid value for Pulse.") <> DialogResult.OK _
                                        Then Exit Sub
                                    SkipCurrentRecord = True
                                    GoTo endofrecprocessing
                                End If

                                vsRec.Pulse = CInt(fields(4))

                            Case 5  'Temperture
                                If Len(fields(5)) = 0 Then
                                    Continue For
                                End If

                                If Not IsNumeric(fields(5)) Then
                                    'not temperature
                                    If fnSkipOrContinue("Record #" & CStr(iRecordCount) & " is not a valid value for Temperture.") <> DialogResult.OK _
                                        Then Exit Sub
                                    SkipCurrentRecord = True
                                    GoTo endofrecprocessing
                                End If

                                ' Temperature is the only reading converted with CDbl, so a value
                                ' such as 98.6 keeps its fraction.
                                vsRec.Temperature = CDbl(fields(5))

                            Case 6  'Respiration
                                If Len(fields(6)) = 0 Then
                                    Continue For
                                End If

                                If Not IsNumeric(fields(6)) Then
                                    'not respiration
                                    If fnSkipOrContinue("Record #" & CStr(iRecordCount) & " is not a valid value for Respiration.") <> DialogResult.OK _
                                        Then Exit Sub
                                    SkipCurrentRecord = True
                                    GoTo endofrecprocessing
                                End If
                                vsRec.Respiration = CInt(fields(6))

                            Case 7  'BloodSuger
                                If Len(fields(7)) = 0 Then
                                    Continue For
                                End If

                                If Not IsNumeric(fields(7)) Then
                                    'not blood glucose
                                    If fnSkipOrContinue("Record #" & CStr(iRecordCount) & " is not a valid value for Blood Glucose.") <> DialogResult.OK _
                                        Then Exit Sub
                                    SkipCurrentRecord = True
                                    GoTo endofrecprocessing
                                End If
                                vsRec.BloodSugar = CInt(fields(7))

                            Case 8
                                ' The comment is taken as it stands with no check, and it is
                                ' reached only when the row has all nine fields.
                                vsRec.VitalsComment = fields(8)

                        End Select

                    Next

endofrecprocessing:
                    ' Every failed check jumps here with SkipCurrentRecord set, so the partly
                    ' filled record is dropped rather than added.
                    If SkipCurrentRecord = True Then Continue While

                    vsRecList.Add(vsRec)
                End If

            End While
        End Using

        ' Each accepted record goes through VitalsRecAdd, so rows and records are appended
        ' together in file order.
        For Each aVitalsRec In vsRecList
            VitalsRecAdd(aVitalsRec)
        Next

    End Sub

    ''' <summary>
    ''' Allowing a Copy effect only for file-drop data is what lets lvVitals_DragDrop read the
    ''' payload as a list of file paths.
    ''' </summary>
    Private Sub lvVitals_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lvVitals.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' Serves both the edit button and a double-click on the list.
    ''' </summary>
    Private Sub lvVitals_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnVitEdit.Click, lvVitals.DoubleClick
        VitalsRecEdit()
    End Sub

    ''' <summary>
    ''' Follows the same flow as MedRecEdit, except that the consistency check parses the row's
    ''' timestamp text back with CDate and compares it with the record's VitalsDateTime. On Cancel
    ''' the record and its row are left unchanged.
    ''' </summary>
    Private Sub VitalsRecEdit()
        Dim ListItem As ListViewItem
        Dim ListIndex As Integer

        If lvVitals.SelectedItems.Count <> 1 Then
            'could be if last item being edited was deleted before the edit click....
            MessageBox.Show("Please Select a single item to edit.")
            lvVitals.SelectedIndices.Clear()
            Exit Sub
        End If

        ListItem = lvVitals.SelectedItems(0)
        ListIndex = ListItem.Index

        If CDate(ListItem.Text) <> VitalsList(ListIndex).VitalsDateTime Then
            'This should NOT happen, BUT just in case, programming makes assumption about data consistency between
            'VitalsList and lvVitals.Items (the record index for lvVitals.Items(ListIndex) is ListIndex in VitalsList)
            MessageBox.Show("Apparent Data Corruption (VitalsRec)", "Error-Cannot Edit", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        gVitalsRecEditSelected = VitalsList.Item(ListIndex)

        DialogVitalsForm.DVFEditModeOn = True
        DialogVitalsForm.ShowDialog()

        If DialogVitalsForm.DialogResult = System.Windows.Forms.DialogResult.Cancel Then Exit Sub

        VitalsLoadFieldsToRecord(gVitalsRecEditSelected)
        VitalsLoadLVItemFromRecord(lvVitals.SelectedItems(0), gVitalsRecEditSelected, "Update")
        gVitalsRecEditSelected = Nothing

    End Sub

    ''' <summary>
    ''' Copies the vitals dialog into VitalsRec, with the date and time picker values combined by
    ''' fnFormDateTime. In VB an empty String equals Nothing, so a blank box stores -1; any other
    ''' text goes through CInt or CDbl, which throw if it is not numeric.
    ''' </summary>
    Private Sub VitalsLoadFieldsToRecord(ByRef VitalsRec As VitalsRecord)

        With DialogVitalsForm

            VitalsRec.VitalsDateTime = fnFormDateTime(.dtpVitDate.Value, .dtpVitTime.Value)

            With .txtVitSystolic
                If .Text = Nothing Then
                    VitalsRec.BPSystolic = -1
                Else
                    VitalsRec.BPSystolic = CInt(.Text)
                End If
            End With


            With .txtVitDiastolic
                If .Text = Nothing Then
                    VitalsRec.BPDiastolic = -1
                Else
                    VitalsRec.BPDiastolic = CInt(.Text)
                End If
            End With

            With .txtVitPulse
                If .Text = Nothing Then
                    VitalsRec.Pulse = -1
                Else
                    VitalsRec.Pulse = CInt(.Text)
                End If
            End With

            With .txtVitTemp
                If .Text = Nothing Then
                    VitalsRec.Temperature = -1
                Else
                    VitalsRec.Temperature = CDbl(.Text)
                End If
            End With

            With .txtVitResp
                If .Text = Nothing Then
                    VitalsRec.Respiration = -1
                Else
                    VitalsRec.Respiration = CInt(.Text)
                End If
            End With

            With .txtVitBG
                If .Text = Nothing Then
                    VitalsRec.BloodSugar = -1
                Else
                    VitalsRec.BloodSugar = CInt(.Text)
                End If
            End With

            VitalsRec.VitalsComment = .txtVitComment.Text

        End With

    End Sub


    ''' <summary>
    ''' Column 0 is the timestamp in CustDateFormat. Subitems 1 to 6 are systolic, diastolic, pulse,
    ''' temperature, respiration and blood glucose, with a -1 reading shown as an empty cell, and
    ''' subitem 7 is the comment. "Add" and "Update" follow the same append-versus-overwrite rule as
    ''' MedLoadLVItemFromRecord.
    ''' </summary>
    Private Sub VitalsLoadLVItemFromRecord(ByRef lvItem As ListViewItem, ByRef VitalsRec As VitalsRecord, ByRef Opt As String)
        'VitalsRecord had been created and loaded prior to this

        With lvItem
            .Text = VitalsRec.VitalsDateTime.ToString(CustDateFormat)

            Select Case Opt
                Case "Add"
                    With .SubItems
                        If VitalsRec.BPSystolic = -1 Then
                            ' CStr(Nothing) yields Nothing, so an empty subitem is still added and
                            ' the later columns stay aligned.
                            .Add(CStr(Nothing))
                        Else
                            .Add(VitalsRec.BPSystolic.ToString)
                        End If

                        If VitalsRec.BPDiastolic = -1 Then
                            .Add(CStr(Nothing))
                        Else
                            .Add(VitalsRec.BPDiastolic.ToString)
                        End If

                        If VitalsRec.Pulse = -1 Then
                            .Add(CStr(Nothing))
                        Else
                            .Add(VitalsRec.Pulse.ToString)
                        End If

                        ' Temperature is a Double, and -1 compares equal to -1.0, so the same
                        ' sentinel test works for it.
                        If VitalsRec.Temperature = -1 Then
                            .Add(CStr(Nothing))
                        Else
                            .Add(VitalsRec.Temperature.ToString)
                        End If

                        If VitalsRec.Respiration = -1 Then
                            .Add(CStr(Nothing))
                        Else
                            .Add(VitalsRec.Respiration.ToString)
                        End If

                        If VitalsRec.BloodSugar = -1 Then
                            .Add(CStr(Nothing))
                        Else
                            .Add(VitalsRec.BloodSugar.ToString)
                        End If

                        .Add(VitalsRec.VitalsComment)

                    End With

                Case "Update"
                    With .SubItems
                        If VitalsRec.BPSystolic = -1 Then
                            .Item(1).Text = Nothing
                        Else
                            .Item(1).Text = VitalsRec.BPSystolic.ToString
                        End If

                        If VitalsRec.BPDiastolic = -1 Then
                            .Item(2).Text = Nothing
                        Else
                            .Item(2).Text = VitalsRec.BPDiastolic.ToString
                        End If

                        If VitalsRec.Pulse = -1 Then
                            .Item(3).Text = Nothing
                        Else
                            .Item(3).Text = VitalsRec.Pulse.ToString
                        End If

                        If VitalsRec.Temperature = -1 Then
                            .Item(4).Text = Nothing
                        Else
                            .Item(4).Text = VitalsRec.Temperature.ToString
                        End If

                        If VitalsRec.Respiration = -1 Then
                            .Item(5).Text = Nothing
                        Else
                            .Item(5).Text = VitalsRec.Respiration.ToString
                        End If

                        If VitalsRec.BloodSugar = -1 Then
                            .Item(6).Text = Nothing
                        Else
                            .Item(6).Text = VitalsRec.BloodSugar.ToString
                        End If

                        .Item(7).Text = VitalsRec.VitalsComment

                    End With

            End Select

        End With
    End Sub


    Private Sub VitalsRecAddFromForm()

        Dim VitalsRec As New VitalsRecord

        VitalsLoadFieldsToRecord(VitalsRec)
        VitalsRecAdd(VitalsRec)

    End Sub


    ''' <summary>
    ''' Appends the row and the record together, as MedRecAdd does, so they share an index in
    ''' lvVitals and VitalsList.
    ''' </summary>
    Private Sub VitalsRecAdd(ByRef VitalsRec As VitalsRecord)
        Dim objLVItem As New ListViewItem

        VitalsLoadLVItemFromRecord(objLVItem, VitalsRec, "Add")

        lvVitals.Items.Add(objLVItem)

        VitalsList.Add(VitalsRec)

        VitalsRec = Nothing
        objLVItem = Nothing
    End Sub

    ''' <summary>
    ''' Removes records and rows in the same record-then-row order as btnDelMed_Click, keyed by each
    ''' selected row's index.
    ''' </summary>
    Private Sub btnVitDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVitDelete.Click
        Dim aItem As ListViewItem

        If lvVitals.SelectedItems.Count < 1 Then Exit Sub

        For Each aItem In lvVitals.SelectedItems
            'standard method of deleting item from ListView Control
            '1) remove record from collection
            '2) remove the item from the control

            VitalsList.Remove(VitalsList.Item(aItem.Index))
            aItem.Remove()

        Next
    End Sub

    ''' <summary>
    ''' Sort followed by Reverse leaves VitalsList in the reverse of the order its records'
    ''' comparison gives. The rows are then rebuilt so that row i again matches record i.
    ''' </summary>
    Private Sub VitalsSortAndDisplay()
        If VitalsList.Count < 2 Then Exit Sub

        VitalsList.Sort()
        VitalsList.Reverse()

        lvVitals.Items.Clear()

        For Each aVitalsRecord As VitalsRecord In VitalsList

            Dim objLVItem As New ListViewItem
            VitalsLoadLVItemFromRecord(objLVItem, aVitalsRecord, "Add")
            lvVitals.Items.Add(objLVItem)

        Next
    End Sub

    Private Sub TabVitals_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabVitals.Leave
        CheckTabCompletionStatus(TabText(3))
    End Sub
#End Region

#Region "Body Measurements Section"

    ''' <summary>
    ''' Uses the same reset, show and OK-only add pattern as the vitals add button, here for body
    ''' measurements.
    ''' </summary>
    Private Sub btnBMIAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBMIAdd.Click

        With DialogBMIForm
            .ResetForm()
            .ShowDialog()

            If .DialogResult = System.Windows.Forms.DialogResult.OK Then BMIRecAddFromForm()
        End With
    End Sub

    ''' <summary>
    ''' Allows a Copy effect onto the body-measurement list only for file-drop data, as
    ''' lvVitals_DragEnter does for vitals.
    ''' </summary>
    Private Sub lvBMI_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lvBMI.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

#End Region


End Class
