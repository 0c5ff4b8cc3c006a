Imports System.IO
Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region "BMI Stuff"
    '*******************************************************************************
    Private Sub lvBMI_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles lvBMI.DragDrop
        'Drag and drop handler routine for lvBMI listview.   

        Dim filenames() As String
        Dim our_extension As String
        Dim rec_count As Integer
        Dim BMIRec As BMIRecord
        Dim Rec As BMIRecord

        filenames = e.Data.GetData(DataFormats.FileDrop)

        'Only one file at a time can be blindly dropped, because appending 2 sets of
        'records together may produce something which is no longer sequential.
        'Ie what if one file is entirely older than the others?  What if it overlaps?

        If filenames.Count > 1 Then
            MessageBox.Show("Only one file may be drag-dropped at a time, please try again.", "Drag & Drop of Multiple files disallowed", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        our_extension = System.IO.Path.GetExtension(filenames(0))

        If UCase(our_extension) <> ".CSV" Then
            MessageBox.Show("Only files with CSV file extensions are accepted, please try again.", "CSV Files Only", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If


        ' Records are collected here and only added to BMIList and the view once the whole file
        ' has been read. If the user aborts at any prompt, Exit Sub leaves the buffer unused, so
        ' nothing from the file is added.
        Dim BMIRecBuffer As New List(Of BMIRecord)

        ' Starting at -1 makes the first row read number 0, which is skipped as the header. Data
        ' rows are then numbered from 1 in the prompts.
        rec_count = -1

        Using parser As New Microsoft.VisualBasic.FileIO.TextFieldParser(filenames(0))
            parser.TextFieldType = FileIO.FieldType.Delimited
            parser.Delimiters = New String() {","}
            ' Quotes get no special handling, so a comma inside a comment splits it into extra
            ' fields. The row may then fail the field-count check.
            parser.HasFieldsEnclosedInQuotes = False

            Dim currentRecord() As String
            Dim isRecordBad As Boolean = False
            Dim field_count As Integer

            Do While Not parser.EndOfData
                currentRecord = parser.ReadFields()
                rec_count += 1
                isRecordBad = False
                If rec_count = 0 Then Continue Do 'Skip first rec (ColHdRow)
                ' if your data contains headers, you may want to ignore the first record or use them

                'Only 5 or 6 data elements are expected (other fields may or may not be filled in)
                '1) Date, 2) Time, 3) Weight, 4) Height Feet, 5) Height inches, 5) Comments
                If currentRecord.Count > 6 Or currentRecord.Count < 3 Then
                    ' Choosing OK only passes this warning and the row is still parsed. Fields
                    ' past index 5 fall through the Select below and are ignored.
                    If fnSkipOrContinue("Record #" & rec_count & " has too few or too many fields.") <> Windows.Forms.DialogResult.OK Then Exit Sub

                End If

                'Save a snapshot of the inbound record before validating it.
                BMIRec = New BMIRecord()
                ' -1 marks a number that was blank or absent, and the list view shows such values
                ' as empty cells. A row with only three fields keeps both heights at -1.
                BMIRec.BMIWeight = -1
                BMIRec.BMIHeightFt = -1
                BMIRec.BMIHeightIn = -1
                BMIRec.BMIComment = Nothing

                'Field valuate incoming data per Field.
                field_count = 0
                With BMIRec
                    ' Only the fields the row actually has are visited, so absent trailing fields
                    ' keep the defaults set above.
                    For field_count = 0 To currentRecord.Count - 1

                        Select Case field_count
                            Case 0 'Date Field
                                If Len(currentRecord(0)) = 0 Then
                                    If fnSkipOrContinue("Record #" & rec_count & " is missing the date field.") <> Windows.Forms.DialogResult.OK Then Exit Sub
                                    ' On OK the row is marked bad and Exit For stops reading its
                                    ' other fields. The row is dropped and the import goes on with
                                    ' the next one.
                                    isRecordBad = True
                                    Exit For
                                Else
                                    If IsDate(currentRecord(0)) = False Then
                                        If fnSkipOrContinue("Record #" & rec_count & " is not a valid date field value.") <> Windows.Forms.DialogResult.OK Then Exit Sub
                                        isRecordBad = True
                                        Exit For
                                    End If
                                End If

                                ' The time is checked inside the date case because fnFormDateTime
                                ' needs both parts at once. Case 1 therefore does nothing.
                                If currentRecord.Count < 2 OrElse Len(currentRecord(1)) = 0 Then
                                    If fnSkipOrContinue("Record #" & rec_count & " is missing the time field.") <> Windows.Forms.DialogResult.OK Then Exit Sub
                                    isRecordBad = True
                                    Exit For
                                Else
                                    If IsDate(currentRecord(1)) = False Then
                                        If fnSkipOrContinue("Record #" & rec_count & " is not a valid time field value.") <> Windows.Forms.DialogResult.OK Then Exit Sub
                                        isRecordBad = True
                                        Exit For
                                    End If
                                End If

                                .BMIDateTime = fnFormDateTime(currentRecord(0), currentRecord(1))

                            Case 1 'Time Field - Already processed by case 0

                            Case 2 'Weight field
                                If Len(currentRecord(2)) = 0 Then
                                    ' A blank weight is allowed. Continue For keeps the -1 and the
                                    ' row stays good.
                                    Continue For
                                ElseIf IsNumeric(currentRecord(2)) = False Then
                                    If fnSkipOrContinue("Record #" & rec_count & " is not a valid value for Weight.") <> Windows.Forms.DialogResult.OK Then Exit Sub
                                    isRecordBad = True
                                    Exit For
                                Else
                                    ' CInt rounds a fractional value to the nearest integer, with
                                    ' halves going to the even one. So "150.5" is stored as 150
                                    ' and "151.5" as 152.
                                    .BMIWeight = CInt(currentRecord(2))
                                End If

                            Case 3 'Height/Feet field
                                If Len(currentRecord(3)) = 0 Then
                                    Continue For
                                ElseIf IsNumeric(currentRecord(3)) = False Then
                                    If fnSkipOrContinue("Record #" & rec_count & " is not a valid value for Height/Feet.") <> Windows.Forms.DialogResult.OK Then Exit Sub
                                    isRecordBad = True
                                    Exit For
                                Else
                                    .BMIHeightFt = CInt(currentRecord(3))
                                End If

                            Case 4 'Height/Inches field
                                If Len(currentRecord(4)) = 0 Then
                                    Continue For
                                ElseIf IsNumeric(currentRecord(4)) = False Then
                                    If fnSkipOrContinue("Record #" & rec_count & " is not a valid value for Height/Inches.") <> Windows.Forms.DialogResult.OK Then Exit Sub
                                    isRecordBad = True
                                    Exit For
                                Else
                                    .BMIHeightIn = CInt(currentRecord(4))
                                End If


                            Case 5 'Comment
                                .BMIComment = currentRecord(5)

                        End Select
                    Next
                End With

                If isRecordBad = False Then
                    'Transfer from buffer list to Activity List
                    BMIRecBuffer.Add(BMIRec)
                End If
            Loop

        End Using

        ' Records go in using file order, and no sort is run here.
        For Each Rec In BMIRecBuffer
            BMIRecAdd(Rec)
        Next

    End Sub
    '*******************************************************************************
    Private Sub lvBMI_DoubleClick(sender As Object, e As System.EventArgs) Handles btnBMIEdit.Click, lvBMI.DoubleClick

        BMIRecEdit()

    End Sub
    '*******************************************************************************
    Private Sub BMIRecEdit()

        'Setup to pass selected record to dialog box
        If lvBMI.SelectedItems.Count <> 1 Then
            MessageBox.Show("Please Select a single item to edit.")
            ' Clearing the selection makes the user pick a single item again.
            lvBMI.SelectedIndices.Clear()
            Exit Sub
        End If
        ' The record is looked up by the view item's index, which only works while lvBMI and
        ' BMIList are in the same order. A mismatch between the shown text and the record's date
        ' stops the edit rather than changing a different record.
        With lvBMI.SelectedItems
            'Data corruption check
            If .Item(0).Text <> BMIList(.Item(0).Index).BMIDateTime Then
                'List may not be sorted
                MessageBox.Show("Apparent Data Corruption (BMIRec)", "Error-Cannot Edit", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            gBMIRecEditSelected = BMIList(.Item(0).Index)
            DialogBMIForm.DBFEditModeOn = True
            DialogBMIForm.ShowDialog()
        End With


        With DialogBMIForm
            ' Only Cancel stops here. Any other result writes the dialog fields into the selected
            ' record.
            If .DialogResult = Windows.Forms.DialogResult.Cancel Then Exit Sub

            '*******************************************
            ' Update Data - send to MainBSLoadListView
            BMILoadFieldsToRecord(gBMIRecEditSelected)
        End With

        'Send updated Entry back to ListView and List
        BMILoadLVItemFromRecord(lvBMI.SelectedItems(0), gBMIRecEditSelected, "Update")
        gBMIRecEditSelected = Nothing

    End Sub
    '*******************************************************************************
    Private Sub BMIRecAddFromForm()
        Dim BMIRec As New BMIRecord

        BMILoadFieldsToRecord(BMIRec)
        BMIRecAdd(BMIRec)

    End Sub
    '*******************************************************************************
    Private Sub BMILoadFieldsToRecord(ByRef BMIRec As BMIRecord)
        'Pull fields from BMI form (DialogBMIForm) into a BMIRec
        Dim OutStr As System.Text.StringBuilder

        With BMIRec
            .BMIDateTime = fnFormDateTime(DialogBMIForm.dtpBMIDate.Value, DialogBMIForm.dtpBMITime.Value)
            With DialogBMIForm.txtBMIWeight
                ' In Visual Basic an empty string equals Nothing, so an empty box also stores -1.
                If .Text = Nothing Then
                    BMIRec.BMIWeight = -1
                Else
                    BMIRec.BMIWeight = CInt(.Text)
                End If
            End With
            With DialogBMIForm.txtBMIHeightFeet
                If .Text = Nothing Then
                    BMIRec.BMIHeightFt = -1
                Else
                    BMIRec.BMIHeightFt = CInt(.Text)
                End If
            End With
            With DialogBMIForm.txtBMIHeightInches
                If .Text = Nothing Then
                    BMIRec.BMIHeightIn = -1
                Else
                    BMIRec.BMIHeightIn = CInt(.Text)
                End If
            End With
            BMIRec.BMIComment = DialogBMIForm.txtBMIComment.Text

        End With

        ' This summary goes only to the console and is not shown to the user.
        OutStr = New System.Text.StringBuilder("The Record looks like this: " & Environment.NewLine & Environment.NewLine)
        OutStr.Append("Date: " & BMIRec.BMIDateTime.ToString("u") & Environment.NewLine)
        OutStr.Append("Weight: " & BMIRec.BMIWeight.ToString & Environment.NewLine)
        OutStr.Append("HT-Feet: " & BMIRec.BMIHeightFt.ToString & Environment.NewLine)
        OutStr.Append("HT-Inches: " & BMIRec.BMIHeightIn.ToString & Environment.NewLine)
        OutStr.Append("Comment: " & BMIRec.BMIComment.ToString & Environment.NewLine)
        OutStr.Append("Calc Height: " & BMIRec.BMIHeight.ToString & Environment.NewLine)
        OutStr.Append("Calc BMI: " & BMIRec.BMI.ToString & Environment.NewLine)
        ' The class depends on the gender chosen in cmbGender and is worked out on each call, not
        ' stored in the record.
        OutStr.Append("Calc BMI Class: " & BMIRec.BMIResult(cmbGender.Text) & Environment.NewLine)

        Console.WriteLine(OutStr)
    End Sub
    '*******************************************************************************
    Private Sub BMIRecAdd(ByRef BMIRec As BMIRecord)

        Dim BMILviItem As New ListViewItem

        BMILoadLVItemFromRecord(BMILviItem, BMIRec, "Add")
        lvBMI.Items.Add(BMILviItem)

        ' Appending to the end of both lvBMI and BMIList keeps each item's view index equal to its
        ' list index. Editing and deleting rely on that.
        BMIList.Add(BMIRec)

        ' BMIRec is ByRef, so this also sets the caller's variable to Nothing. After the call the
        ' record is reachable only through BMIList.
        BMIRec = Nothing
        BMILviItem = Nothing

    End Sub
    '*******************************************************************************
    Private Sub BMILoadLVItemFromRecord(ByRef lvItem As ListViewItem, ByRef BMIRec As BMIRecord, ByRef Opt As String)
        'Accessed by AddAction and EditAction Options

        With lvItem
            ' This is the text the edit check compares against. With CustDateFormat a time of
            ' 14:05 shows as "02:05 PM" after the date, and seconds are not shown.
            .Text = BMIRec.BMIDateTime.ToString(CustDateFormat) 'BMIDateTime.ToShortDateString
            Select Case Opt
                'Add:
                '   SubItems.Add takes a string or a object as a source
                '   The second highest level priority is to create a collection of SubItems
                '   to fill in grid columns for updating a row.
                Case "Add"
                    With .SubItems
                        If BMIRec.BMIWeight = -1 Then
                            ' An empty cell is still added so that the later values keep their
                            ' columns.
                            .Add(CStr(Nothing))
                        Else
                            .Add(BMIRec.BMIWeight.ToString)
                        End If
                        If BMIRec.BMIHeight = -1 Then
                            .Add(CStr(Nothing))
                        Else
                            .Add(BMIRec.BMIHeight.ToString)
                        End If
                        If BMIRec.BMI = -1 Then
                            .Add(CStr(Nothing))
                        Else
                            ' "#.##" keeps at most two decimals, so 24.456 shows as "24.46".
                            .Add(BMIRec.BMI.ToString("#.##"))
                        End If
                        If BMIRec.BMIResult(cmbGender.Text) = Nothing Then
                            .Add(CStr(Nothing))
                        Else
                            .Add(BMIRec.BMIResult(cmbGender.Text).ToString)
                        End If
                        .Add(BMIRec.BMIComment)
                    End With

                ' Update assumes the item already holds the five cells made by the Add branch.
                Case "Update"
                    'Highest level priority for update is to directly reference a cell,
                    'since attempting to add by columns to a row using "Add" 
                    '(1.) won't work as you'd expect, and (2.) will return wrong results
                    '(ie shift every value in the row one cell to the right incorrectly)
                    With .SubItems
                        If BMIRec.BMIWeight = -1 Then
                            .Item(1).Text = Nothing
                        Else
                            .Item(1).Text = BMIRec.BMIWeight.ToString
                        End If
                        If BMIRec.BMIHeight = -1 Then
                            .Item(2).Text = Nothing
                        Else
                            .Item(2).Text = BMIRec.BMIHeight.ToString
                        End If
                        If BMIRec.BMI = -1 Then
                            .Item(3).Text = Nothing
                        Else
                            .Item(3).Text = BMIRec.BMI.ToString("#.##")
                        End If
                        ' The class is recomputed from the current gender, so an update also
                        ' refreshes it.
                        If BMIRec.BMIResult(cmbGender.Text) = Nothing Then
                            .Item(4).Text = Nothing
                        Else
                            .Item(4).Text = BMIRec.BMIResult(cmbGender.Text).ToString
                        End If
                        .Item(5).Text = BMIRec.BMIComment
                    End With
            End Select

        End With

    End Sub
    '*******************************************************************************
    Private Sub btnBMIDelete_Click(sender As System.Object, e As System.EventArgs) Handles btnBMIDelete.Click
        'Delete menu-selected items.

        If lvBMI.SelectedItems.Count < 1 Then Exit Sub

        Dim itm As ListViewItem

        For Each itm In lvBMI.SelectedItems
            ' The list entry is removed first because itm.Index only gives the position while the
            ' item is still in the view.
            BMIList.Remove(BMIList(itm.Index))
            itm.Remove()
        Next


    End Sub
    '*******************************************************************************
    Private Sub BMISortAndDisplay()
        'If the last added record (before sort) has a later date than the previous records,
        'sort the array and redisplay it.

        If BMIList.Count < 2 Then Exit Sub ' Empty List or only one record

        ' The sort order comes from BMIRecord's own comparison, and Reverse turns that order
        ' around.
        BMIList.Sort()
        BMIList.Reverse() 'Sort Chronological listing

        ' The view is rebuilt from the sorted list so that item indexes match BMIList again.
        lvBMI.Items.Clear() 'Same as BMILviCur.Clear()


        For Each BMIRec As BMIRecord In BMIList
            Dim BMILviTemp = New ListViewItem

            BMILoadLVItemFromRecord(BMILviTemp, BMIRec, "Add")
            lvBMI.Items.Add(BMILviTemp)

        Next


    End Sub
    '*******************************************************************************
    Private Sub TabBMI_Leave(sender As Object, e As System.EventArgs) Handles TabBMI.Leave
        ' TabText is indexed by tab. These handlers use entries 4 to 8, so it needs at least nine
        ' entries.
        CheckTabCompletionStatus(TabText(4))
    End Sub
#End Region

#Region "Conditions/Genetic Conditions/Diet/Family History/Surgeries"
    '*******************************************************************************
    Private Sub btnGCDelete_Click(sender As System.Object, e As System.EventArgs) Handles btnGCDelete.Click
        txtGC.Clear()
    End Sub
    '*******************************************************************************
    Private Sub TabCondition_Leave(sender As Object, e As System.EventArgs) Handles TabCondition.Leave
        CheckTabCompletionStatus(TabText(5))
    End Sub
    '*******************************************************************************
    Private Sub btnDietClear_Click(sender As System.Object, e As System.EventArgs) Handles btnDietClear.Click
        txtDiet.Clear()
    End Sub
    '*******************************************************************************
    Private Sub TabDiet_Leave(sender As Object, e As System.EventArgs) Handles TabDiet.Leave
        CheckTabCompletionStatus(TabText(6))

    End Sub
    '*******************************************************************************
    Private Sub TabHistory_Leave(sender As Object, e As System.EventArgs) Handles TabHistory.Leave
        CheckTabCompletionStatus(TabText(7))
    End Sub
    '*******************************************************************************
    Private Sub btnFamClear_Click(sender As System.Object, e As System.EventArgs) Handles btnFamClear.Click
        txtFam.Clear()
    End Sub
    '*******************************************************************************
    Private Sub TabSurgeries_Leave(sender As Object, e As System.EventArgs) Handles TabSurgeries.Leave
        CheckTabCompletionStatus(TabText(8))
    End Sub
    '*******************************************************************************
    Private Sub btnSurgClear_Click(sender As System.Object, e As System.EventArgs) Handles btnSurgClear.Click
        txtSurgeries.Clear()
    End Sub
#End Region

#Region "Labs Stuff"
    '*******************************************************************************
    Private Sub btnLabsAdd_Click(sender As System.Object, e As System.EventArgs) Handles btnLabsAdd.Click
        'Setup to pass selected record (if any) to dataentry form
        With DialogLabsForm
            ' DialogLabsForm is the same default instance on every call, so it is reset before
            ' each add to keep earlier entries from carrying over.
            .ResetForm()
            .ShowDialog()
            ' Only OK adds a record here, whereas the edit paths apply changes on any result but
            ' Cancel.
            If .DialogResult = DialogResult.OK Then
                '*******************************************
                ' Update Data
                LabsRecAddFromForm()
            End If
        End With
    End Sub
    '*******************************************************************************
    Private Sub lvLabs_DragEnter(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles lvLabs.DragEnter
        ' DragDrop is only raised when an effect is allowed here, and only file lists are given
        ' one.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If

    End Sub
    '*******************************************************************************
    Private Sub lvLabs_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles lvLabs.DragDrop
        'Drag and drop handler routine for lvLabs listview.   


        Dim FileName() As String
        Dim our_extension As String
        Dim rec_count As Integer
        Dim LabsRec As LabsRecord
        Dim Rec As LabsRecord

        FileName = e.Data.GetData(DataFormats.FileDrop)

        'Only one file at a time can be blindly dropped, because appending 2 sets of
        'records together may produce something which is no longer sequential.
        'Ie what if one file is entirely older than the others?  What if it overlaps?

        If FileName.Count > 1 Then
            MessageBox.Show("Only one file may be drag-dropped at a time, please try again.", "Drag & Drop of Multiple files disallowed", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        our_extension = System.IO.Path.GetExtension(FileName(0))

        If UCase(our_extension) <> ".CSV" Then
            MessageBox.Show("Only files with CSV file extensions are accepted, please try again.", "CSV Files Only", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' As with the BMI import, nothing reaches LabsList unless the whole file is read without
        ' an abort.
        Dim LabsRecBuffer As New List(Of LabsRecord)

        rec_count = -1

        Using parser As New Microsoft.VisualBasic.FileIO.TextFieldParser(FileName(0))
            parser.TextFieldType = FileIO.FieldType.Delimited
            parser.Delimiters = New String() {","}
            parser.HasFieldsEnclosedInQuotes = False

            Dim currentRecord() As String
            Dim isRecordBad As Boolean = False
            Dim field_count As Integer

            Do While Not parser.EndOfData
                currentRecord = parser.ReadFields()
                rec_count += 1
                isRecordBad = False
                If rec_count = 0 Then Continue Do 'Skip first rec (ColHdRow)
                ' if your data contains headers, you may want to ignore the first record or use them

                'Only 3 to 5 data elements are expected (other fields may or may not be filled in)
                '1) Date, 2) Time, 3) Type description, 4) Description, 5) Comments
                If currentRecord.Count > 5 Or currentRecord.Count < 3 Then
                    ' Rows with 3 to 5 fields pass. On OK an out-of-range row is still parsed, and
                    ' fields past index 4 are ignored.
                    If fnSkipOrContinue("Record #" & rec_count & " has too few or too many fields.") <> Windows.Forms.DialogResult.OK Then Exit Sub

                End If

                'Save a snapshot of the inbound record before validating it.
                LabsRec = New LabsRecord()
                LabsRec.LabsType = Nothing
                LabsRec.LabsDesc = Nothing
                LabsRec.LabsComment = Nothing

                'Field valuate incoming data per Field.
                field_count = 0
                With LabsRec
                    For field_count = 0 To currentRecord.Count - 1
                        Select Case field_count
                            Case 0 'Date Field
                                If Len(currentRecord(0)) = 0 Then
                                    If fnSkipOrContinue("Record #" & rec_count & " is missing the date field.") <> Windows.Forms.DialogResult.OK Then Exit Sub
                                    isRecordBad = True
                                    Exit For
                                Else
                                    If IsDate(currentRecord(0)) = False Then
                                        If fnSkipOrContinue("Record #" & rec_count & " is not a valid date field value.") <> Windows.Forms.DialogResult.OK Then Exit Sub
                                        isRecordBad = True
                                        Exit For
                                    End If
                                End If

                                'Time Field
                                If currentRecord.Count < 2 OrElse Len(currentRecord(1)) = 0 Then
                                    If fnSkipOrContinue("Record #" & rec_count & " is missing the time field.") <> Windows.Forms.DialogResult.OK Then Exit Sub
                                    isRecordBad = True
                                    Exit For
                                Else
                                    If IsDate(currentRecord(1)) = False Then
                                        If fnSkipOrContinue("Record #" & rec_count & " is not a valid time field value.") <> Windows.Forms.DialogResult.OK Then Exit Sub
                                        isRecordBad = True
                                        Exit For
                                    End If
                                End If

                                .LabsDateTime = fnFormDateTime(currentRecord(0), currentRecord(1))

                            Case 1 'Time Field -- Skip since case 0 processes time as well.

                            Case 2 'Type Field 2nd (subordinate to Date/Time) key - 
                                ' shrink the type description here.  Direct CSV entries 
                                ' are NOT expected to exist in short-code form, only 
                                ' long-form description form (ie "Lab" input from data
                                ' entry form, "Lab - A Test, e.g. Blood Test" from a CSV file, etc)

                                If fnProcTypeShrink(currentRecord(2)) = Nothing Then
                                    ' The type is rejected when its first word is no ProcTypes key.
                                    If fnSkipOrContinue("Record #" & rec_count & " is an unknown type (e.g. Lab, Scan, Procedure, Vaccine, Other).") <> Windows.Forms.DialogResult.OK Then Exit Sub
                                    isRecordBad = True
                                    Exit For
                                Else
                                    ' The type is stored in its short form, like entries from the
                                    ' dialog.
                                    .LabsType = fnProcTypeShrink(currentRecord(2))
                                End If

                            Case 3 'Labs Description (Empty check)
                                If Len(currentRecord(3)) = 0 Then
                                    ' A description is required for every row, unlike the blank
                                    ' numeric fields the BMI import allows.
                                    If fnSkipOrContinue("Record #" & rec_count & " is blank, a Description needs to be present.") <> Windows.Forms.DialogResult.OK Then Exit Sub
                                    isRecordBad = True
                                    Exit For
                                Else
                                    .LabsDesc = currentRecord(3)
                                End If

                            Case 4 'Comment
                                .LabsComment = currentRecord(4)

                        End Select
                    Next
                End With

                If isRecordBad = False Then
                    'Transfer from buffer list to Activity List
                    LabsRecBuffer.Add(LabsRec)
                End If
            Loop

        End Using

        ' Records go in using file order, and no sort is run here.
        For Each Rec In LabsRecBuffer
            LabsRecAdd(Rec)
        Next

    End Sub


    '*******************************************************************************
    Private Sub lvLabs_DoubleClick(sender As Object, e As System.EventArgs) Handles lvLabs.DoubleClick, btnLabsEdit.Click

        LabsRecEdit()

    End Sub
    '*******************************************************************************
    Private Sub LabsRecEdit()

        'Setup to pass selected record to dialog box
        If lvLabs.SelectedItems.Count <> 1 Then
            MessageBox.Show("Please Select a single item to edit.")
            lvLabs.SelectedIndices.Clear()
            Exit Sub
        End If
        ' This is the same index check as for BMI, so lvLabs and LabsList must stay in the same
        ' order.
        With lvLabs.SelectedItems
            'Data corruption check
            If .Item(0).Text <> LabsList(.Item(0).Index).LabsDateTime Then
                'List may not be sorted
                MessageBox.Show("Apparent Data Corruption (LabsRec)", "Error-Cannot Edit", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            gLabsRecEditSelected = LabsList(.Item(0).Index)
            DialogLabsForm.DLFEditModeOn = True
            DialogLabsForm.ShowDialog()
        End With


        With DialogLabsForm
            ' Only Cancel stops here. Any other result writes the dialog fields into the selected
            ' record.
            If .DialogResult = Windows.Forms.DialogResult.Cancel Then Exit Sub

            '*******************************************
            ' Update Data - send to MainGSLoadListView
            LabsLoadFieldsToRecord(gLabsRecEditSelected)
        End With

        'Send updated Entry back to ListView and List
        LabsLoadLVItemFromRecord(lvLabs.SelectedItems(0), gLabsRecEditSelected, "Update")
        gLabsRecEditSelected = Nothing

    End Sub
    '*******************************************************************************
    Private Sub LabsRecAddFromForm()
        Dim LabsRec As New LabsRecord

        LabsLoadFieldsToRecord(LabsRec)
        LabsRecAdd(LabsRec)


    End Sub
    '*******************************************************************************
    Private Sub LabsLoadFieldsToRecord(ByRef LabsRec As LabsRecord)
        'Pull fields from Labs form (DialogLabsForm) into a LabsRec
        With LabsRec
            .LabsDateTime = fnFormDateTime(DialogLabsForm.dtpLabsDate.Value, DialogLabsForm.dtpLabsTime.Value)
            ' The dialog's type text is stored in the short form returned by fnProcTypeShrink.
            .LabsType = fnProcTypeShrink(DialogLabsForm.cmbLabsType.Text).ToString()
            .LabsDesc = DialogLabsForm.txtLabsDesc.Text
            .LabsComment = DialogLabsForm.txtLabsComment.Text
        End With

    End Sub
    '*******************************************************************************
    Private Sub LabsRecAdd(ByRef LabsRec As LabsRecord)
        Dim LabsLviItem As New ListViewItem

        LabsLoadLVItemFromRecord(LabsLviItem, LabsRec, "Add")
        lvLabs.Items.Add(LabsLviItem)

        ' Appending to both lvLabs and LabsList keeps view and list indexes equal for the edit
        ' lookup.
        LabsList.Add(LabsRec)

        ' As in BMIRecAdd, this clears the caller's variable, and the record lives on only in
        ' LabsList.
        LabsRec = Nothing
        LabsLviItem = Nothing

    End Sub
#End Region

End Class
