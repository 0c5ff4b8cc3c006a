Imports MyHealthSnapShot

Public Class ListTests

    ''' <summary>Drops files on a list as the window system does: through the list's DragDrop event.</summary>
    Private Shared Sub Drop(list As ListView, ParamArray files() As String)
        ' The DataObject carries the paths under DataFormats.FileDrop, the format a file-manager
        ' drop uses, so the list's handler reads them as it would a real drop. The allowed and
        ' chosen effects are both Copy, and the key state and drop position are zero.
        Ui.Raise(list, "OnDragDrop", New DragEventArgs(New DataObject(DataFormats.FileDrop, files), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy))
    End Sub

    ''' <summary>
    ''' Writes the given lines, header first, to a new .csv file named after name and returns its
    ''' path for Drop. The extension matters because a drop of any other file is refused.
    ''' </summary>
    Private Shared Function Csv(name As String, ParamArray lines() As String) As String
        Dim p = Temp(name & ".csv")
        File.WriteAllLines(p, lines)
        Return p
    End Function

    ''' <summary>Opens the list's context menu as a right-click does (WM_CONTEXTMENU) and chooses Sort Table.</summary>
    Private Shared Sub Sort(m As Main, list As ListView)
        ' Control.WndProc is protected, so reflection calls it on the list with message &H7B. An
        ' lParam of -1 is the keyboard form of WM_CONTEXTMENU, which carries no cursor position.
        ' The menu must be opened this way before its item is clicked, and it is closed afterwards
        ' so it is not left open for the next step.
        GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(list, {Message.Create(list.Handle, &H7B, list.Handle, New IntPtr(-1))})
        m.SortToolStripMenuItem.PerformClick()
        m.ctxSortMenu.Close()
    End Sub

    ''' <summary>
    ''' Reads one column of every row in display order. Column 0 is the item text and higher numbers
    ''' are subitems, so the assertions see the list as the user does rather than the backing lists.
    ''' </summary>
    Private Shared Function Texts(list As ListView, Optional column As Integer = 0) As String()
        Return list.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(column).Text).ToArray()
    End Function

    ''' <summary>The texts of a row's cells after its first column.</summary>
    Private Shared Function Values(row As ListViewItem) As String()
        Return row.SubItems.Cast(Of ListViewItem.ListViewSubItem).Skip(1).Select(Function(c) c.Text).ToArray()
    End Function

    ''' <summary>
    ''' Clearing first makes the given indexes the only selection, so edit and delete act on exactly
    ''' those rows. Indexes count from the top of the list as currently sorted.
    ''' </summary>
    Private Shared Sub SelectRows(list As ListView, ParamArray rows() As Integer)
        list.SelectedItems.Clear()
        For Each r In rows
            list.Items(r).Selected = True
        Next
    End Sub

    <Fact>
    Public Sub MedicationsAddEditDeleteSortViewAndImport()
        Ui.Run(Sub()
                   Dim m = Shown()
                   ' types and loaded are filled inside the dialog answers and checked only after
                   ' the button clicks return.
                   Dim types As String() = Nothing
                   Dim loaded As String = Nothing
                   ' Builds one add answer: it records the type combo's entries, fills the form
                   ' and presses OK. An empty name or a type index of -1 (no selection) makes the
                   ' two answers whose rows never reach the list.
                   Dim add = Function(name As String, type As Integer) As Action(Of Form)
                                 Return Sub(f)
                                            Dim d = DirectCast(f, DialogMedsForm)
                                            types = d.cmbMedsType.Items.Cast(Of String).ToArray()
                                            d.txtMedName.Text = name
                                            d.cmbMedsType.SelectedIndex = type
                                            d.txtMedDosage.Text = "1 tab"
                                            d.cmbMedWhenTaken.Text = "Night"
                                            d.OK_Button.PerformClick()
                                        End Sub
                             End Function
                   ' Answers an edit dialog by recording the name and type text it was loaded
                   ' with, then changing only the dosage. This shows that the row was reopened
                   ' with its own values and written back.
                   Dim edit = Sub(f As Form)
                                  Dim d = DirectCast(f, DialogMedsForm)
                                  loaded = d.txtMedName.Text & "|" & d.cmbMedsType.Text
                                  d.txtMedDosage.Text = "2 tabs"
                                  d.OK_Button.PerformClick()
                              End Sub
                   ' The answers are used in order: four adds for the four clicks below, then one
                   ' edit for the Edit button and one for the double-click.
                   Dim answers As New Ui(add("Zinc", 0), add("", 1), add("Iron", -1), add("Aspirin", 2), edit, edit)
                   For i = 1 To 4
                       m.btnAddMed.PerformClick()
                   Next
                   Assert.Equal({"OTC - Over the Counter", "RxP - Prescription Brand Name", "RxG - Prescription Generic"}, types)
                   Assert.Equal({"Zinc", "Aspirin"}, Texts(m.lvMedications))
                   ' Only Zinc and Aspirin were added. The record keeps the short code, so type
                   ' index 2 is stored as RxG, not the full combo text.
                   Assert.Equal("RxG", m.MedsList(1).MedType)
                   SelectRows(m.lvMedications, 1)
                   m.btnEditMed.PerformClick()
                   ' The dialog came back with the row's own name and the full type text rebuilt
                   ' from the stored code.
                   Assert.Equal("Aspirin|RxG - Prescription Generic", loaded)
                   ' Subitem 3 is the dosage column.
                   Assert.Equal("2 tabs", m.lvMedications.Items(1).SubItems(3).Text)
                   SelectRows(m.lvMedications, 0)
                   ' A double-click on the selected row opens the same edit dialog as the Edit
                   ' button.
                   Ui.Raise(m.lvMedications, "OnDoubleClick", EventArgs.Empty)
                   Assert.Equal("Zinc|OTC - Over the Counter", loaded)
                   ' MedsList(0) is Zinc, so the edit reached the record as well as the row.
                   Assert.Equal("2 tabs", m.MedsList(0).MedDosage)
                   Sort(m, m.lvMedications)
                   ' Sort Table orders the names ascending, so Aspirin moves above Zinc.
                   Assert.Equal({"Aspirin", "Zinc"}, Texts(m.lvMedications))
                   ' The two radio buttons switch the list between large icons and the detailed
                   ' table.
                   m.rbIconic.PerformClick()
                   Assert.Equal(View.LargeIcon, m.lvMedications.View)
                   m.rbDetails.PerformClick()
                   Assert.Equal(View.Details, m.lvMedications.View)
                   ' After the header come four records numbered from 1: Niacin, a row with no
                   ' name (#2), a row with the unknown type ABC (#3), and Fish oil. Rows with
                   ' fewer columns are accepted; only #2 and #3 are left out.
                   Drop(m.lvMedications, Csv("meds", "Name,Reason,Type,Dosage,When,Where,Comment", "Niacin,Cholesterol,RxP,500 mg,Night,Bath,flush",
                                             ",no name,OTC", "Odd,x,ABC", "Fish oil,Heart,OTC"))
                   ' Imported rows go after the existing, already sorted rows, in file order.
                   Assert.Equal({"Aspirin", "Zinc", "Niacin", "Fish oil"}, Texts(m.lvMedications))
                   ' The six values after the name follow the file's columns Reason through
                   ' Comment, with the type kept as the short code.
                   Assert.Equal({"Cholesterol", "RxP", "500 mg", "Night", "Bath", "flush"}, Values(m.lvMedications.Items(2)))
                   ' At this point rows 0 and 2 are Aspirin and Niacin.
                   SelectRows(m.lvMedications, 0, 2)
                   m.btnDelMed.PerformClick()
                   Assert.Equal({"Zinc", "Fish oil"}, Texts(m.lvMedications))
                   ' After the sort, the import and the delete, MedsList must match the view in
                   ' both order and content.
                   Assert.Equal({"Zinc", "Fish oil"}, m.MedsList.Select(Function(r) r.MedName).ToArray())
                   answers.Done()
                   ' The two import complaints are the last texts captured, each naming its record
                   ' number.
                   Assert.Contains("Record #2 is missing a medicine name.", answers.Texts(answers.Texts.Count - 2))
                   Assert.Contains("Record #3 has unknown Medicine Type.", answers.Texts(answers.Texts.Count - 1))
               End Sub)
    End Sub

    <Fact>
    Public Sub ImportRefusesOtherFilesAndCancelDropsTheWholeFile()
        Ui.Run(Sub()
                   Dim m = Shown()
                   ' The two OKs answer the two refusal messages; Cancel answers the complaint
                   ' about the third file's bad record.
                   Dim answers As New Ui(Ui.Ok, Ui.Ok, Ui.Cancel)
                   ' good is a valid CSV file, but it is dropped twice in one drop, so the drop is
                   ' refused on the count and the file is never read.
                   Dim good = Csv("refused", "Name", "Zinc")
                   Drop(m.lvMedications, Temp("meds.txt"))
                   Drop(m.lvMedications, good, good)
                   ' Record #2 has no name. Cancelling its message rejects the whole file, so even
                   ' the valid Zinc and Iron rows on either side are not imported.
                   Drop(m.lvMedications, Csv("cancelled", "Name,Reason,Type", "Zinc,x,OTC", ",x,OTC", "Iron,x,OTC"))
                   answers.Done()
                   Assert.Equal("Only files with CSV file extensions are accepted, please try again.", answers.Texts(0))
                   Assert.Equal("Only one file may be drag-dropped at a time, please try again.", answers.Texts(1))
                   Assert.StartsWith("Record #2 is missing a medicine name.", answers.Texts(2))
                   ' Neither the backing list nor the view holds anything after the three drops.
                   Assert.Empty(m.MedsList)
                   Assert.Equal(0, m.lvMedications.Items.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub VitalsAddEditDeleteSortWarnAndImport()
        Ui.Run(Sub()
                   Dim m = Shown()
                   m.TabCtrl.SelectedTab = m.TabVitals
                   Dim warning As String = Nothing
                   ' Each add answer sets the date and systolic value and fires Validating on the
                   ' systolic box, as leaving the box would. It records the error provider's text
                   ' before filling the temperature and pressing OK.
                   Dim add = Function(day As Date, systolic As String) As Action(Of Form)
                                 Return Sub(f)
                                            Dim d = DirectCast(f, DialogVitalsForm)
                                            d.dtpVitDate.Value = day
                                            d.txtVitSystolic.Text = systolic
                                            Ui.Raise(d.txtVitSystolic, "OnValidating", New ComponentModel.CancelEventArgs())
                                            warning = d.ErrProviderVitals.GetError(d.txtVitSystolic)
                                            d.txtVitTemp.Text = "98.6"
                                            d.OK_Button.PerformClick()
                                        End Sub
                             End Function
                   Dim edit = Sub(f As Form)
                                  Dim d = DirectCast(f, DialogVitalsForm)
                                  ' An eleven-digit systolic value fails validation: the box is
                                  ' emptied and the error text is set. warning therefore becomes
                                  ' an empty text, a bar, and the message.
                                  d.txtVitSystolic.Text = "99999999999"
                                  Ui.Raise(d.txtVitSystolic, "OnValidating", New ComponentModel.CancelEventArgs())
                                  warning = d.txtVitSystolic.Text & "|" & d.ErrProviderVitals.GetError(d.txtVitSystolic)
                                  d.txtVitSystolic.Text = "120"
                                  d.txtVitPulse.Text = "72"
                                  d.OK_Button.PerformClick()
                              End Sub
                   ' The answers are two adds, a normal 120 and a high 250, then one edit.
                   Dim answers As New Ui(add(New Date(2024, 1, 5), "120"), add(New Date(2024, 2, 5), "250"), edit)
                   m.btnVitAdd.PerformClick()
                   ' A systolic of 120 sets no error. 250 sets error text but is still added.
                   Assert.Equal("", warning)
                   m.btnVitAdd.PerformClick()
                   Assert.NotEqual("", warning)
                   Assert.Equal({"120", "250"}, Texts(m.lvVitals, 1))
                   Assert.Equal(New Date(2024, 2, 5), m.VitalsList(1).VitalsDateTime.Date)
                   ' Pulse was never filled, so its column, subitem 3, is empty.
                   Assert.Equal("", m.lvVitals.Items(0).SubItems(3).Text)
                   SelectRows(m.lvVitals, 0)
                   m.btnVitEdit.PerformClick()
                   Assert.Equal("|Only Numerics greater than zero are allowed, please try again.", warning)
                   Assert.Equal("72", m.lvVitals.Items(0).SubItems(3).Text)
                   ' The edit writes the pulse into both the row and VitalsList.
                   Assert.Equal(72, m.VitalsList(0).Pulse)
                   Sort(m, m.lvVitals)
                   ' After Sort Table the later reading, 250, comes first.
                   Assert.Equal({"250", "120"}, Texts(m.lvVitals, 1))
                   ' The imported record leaves Pulse and Resp empty. Its Date and Time columns
                   ' combine into one timestamp, as the next assertions check.
                   Drop(m.lvVitals, Csv("vitals", "Date,Time,Sys,Dia,Pulse,Temp,Resp,BS,Comment", "2024-03-01,08:30 AM,118,76,,99.1,,95,after walk"))
                   Assert.Equal({"118", "76", "", "99.1", "", "95", "after walk"}, Values(m.lvVitals.Items(2)))
                   Assert.Equal(New Date(2024, 3, 1, 8, 30, 0), m.VitalsList(2).VitalsDateTime)
                   ' A blank numeric field is stored as -1 and shown as an empty cell, as the row
                   ' values above show for Pulse and Resp.
                   Assert.Equal(-1, m.VitalsList(2).Pulse)
                   ' After the sort, rows 0 and 1 are the two readings added by hand, so only the
                   ' imported 118 remains.
                   SelectRows(m.lvVitals, 0, 1)
                   m.btnVitDelete.PerformClick()
                   Assert.Equal({"118"}, Texts(m.lvVitals, 1))
                   Assert.Single(m.VitalsList)
                   answers.Done()
               End Sub)
    End Sub

    <Fact>
    Public Sub BmiReadingWithNoGenderIsAddedWithoutAClass()
        Ui.Run(Sub()
                   Dim m = Shown()
                   m.TabCtrl.SelectedTab = m.TabBMI
                   ' The single answer types an eleven-digit weight, which validation clears,
                   ' before entering 180 lb and 5 ft 10 in.
                   Dim answers As New Ui(Sub(f)
                                             Dim d = DirectCast(f, DialogBMIForm)
                                             d.txtBMIWeight.Text = "99999999999"
                                             Ui.Raise(d.txtBMIWeight, "OnValidating", New ComponentModel.CancelEventArgs())
                                             Assert.Equal("", d.txtBMIWeight.Text)
                                             d.txtBMIWeight.Text = "180"
                                             d.txtBMIHeightFeet.Text = "5"
                                             d.txtBMIHeightInches.Text = "10"
                                             d.OK_Button.PerformClick()
                                         End Sub)
                   m.btnBMIAdd.PerformClick()
                   ' Height is shown in inches (5 × 12 + 10 = 70) and BMI is 703 × 180 / 70² ≈
                   ' 25.82. With no gender chosen, the class cell is empty.
                   Assert.Equal({"180", "70", "25.82", ""}, Values(m.lvBMI.Items(0)).Take(4))
               End Sub)
    End Sub

    <Fact>
    Public Sub BmiAddEditDeleteSortAndImportShowHeightBmiAndClass()
        Ui.Run(Sub()
                   Dim m = Shown()
                   ' Gender is set before adding because the class column depends on it.
                   m.cmbGender.Text = "Male"
                   m.TabCtrl.SelectedTab = m.TabBMI
                   Dim labels As String = Nothing
                   Dim add = Function(day As Date, weight As String) As Action(Of Form)
                                 Return Sub(f)
                                            Dim d = DirectCast(f, DialogBMIForm)
                                            d.dtpBMIDate.Value = day
                                            d.txtBMIWeight.Text = weight
                                            d.txtBMIHeightFeet.Text = "5"
                                            d.txtBMIHeightInches.Text = "10"
                                            d.OK_Button.PerformClick()
                                            ' The labels are read after OK is pressed, so they
                                            ' hold the values the dialog computed on OK.
                                            labels = d.lblBMIHeight.Text & "|" & d.lblBMI.Text & "|" & d.lblBMIClass.Text
                                        End Sub
                             End Function
                   Dim edit = Sub(f As Form)
                                  Dim d = DirectCast(f, DialogBMIForm)
                                  labels = d.txtBMIWeight.Text & "|" & d.lblBMIClass.Text
                                  d.txtBMIWeight.Text = "250"
                                  d.OK_Button.PerformClick()
                              End Sub
                   Dim answers As New Ui(add(New Date(2024, 1, 5), "170"), add(New Date(2024, 2, 5), "140"), edit)
                   m.btnBMIAdd.PerformClick()
                   ' 703 × 170 / 4900 ≈ 24.39. The dialog label shows one decimal, 24.4, while the
                   ' list row keeps two.
                   Assert.Equal("70|24.4|Ideal Weight", labels)
                   m.btnBMIAdd.PerformClick()
                   Assert.Equal({"170", "70", "24.39", "Ideal Weight"}, Values(m.lvBMI.Items(0)).Take(4))
                   ' 140 lb at the same height gives about 20.08, which is expected as Underweight
                   ' for a male. Subitem 4 is the class.
                   Assert.Equal("Underweight", m.lvBMI.Items(1).SubItems(4).Text)
                   SelectRows(m.lvBMI, 0)
                   m.btnBMIEdit.PerformClick()
                   ' The edit dialog reopens with the stored weight and class.
                   Assert.Equal("170|Ideal Weight", labels)
                   ' 250 lb at 70 in gives about 35.9, classed Obese.
                   Assert.Equal({"250", "Obese"}, {m.lvBMI.Items(0).SubItems(1).Text, m.lvBMI.Items(0).SubItems(4).Text})
                   Sort(m, m.lvBMI)
                   ' Sorting puts the later reading, 140, ahead of the earlier one.
                   Assert.Equal({"140", "250"}, Texts(m.lvBMI, 1))
                   ' Gender is switched to Female before the import, so the imported rows are
                   ' classed for a female.
                   m.cmbGender.Text = "Female"
                   ' There are three records: a full one; one with no weight and 6 ft with no
                   ' inches; and one holding only a date, which is left out.
                   Drop(m.lvBMI, Csv("bmi", "Date,Time,Weight,Feet,Inches,Comment", "2024-03-01,07:00 AM,190,5,10,morning", "2024-03-02,07:00 AM,,6,,no weight", "2024-03-05"))
                   ' 190 lb at 70 in gives 703 × 190 / 4900 ≈ 27.26, expected as Marginally
                   ' Overweight for a female.
                   Assert.Equal({"190", "70", "27.26", "Marginally Overweight", "morning"}, Values(m.lvBMI.Items(2)))
                   ' With no weight the row still shows a height of 6 × 12 = 72 inches, but BMI
                   ' and class stay empty.
                   Assert.Equal({"", "72", "", "", "no weight"}, Values(m.lvBMI.Items(3)))
                   ' Rows 0 and 3 are 140 and the weightless import, so 250 and 190 remain.
                   SelectRows(m.lvBMI, 0, 3)
                   m.btnBMIDelete.PerformClick()
                   Assert.Equal({"250", "190"}, Texts(m.lvBMI, 1))
                   Assert.Equal({250, 190}, m.BMIList.Select(Function(r) r.BMIWeight).ToArray())
                   answers.Done()
               End Sub)
    End Sub

    <Fact>
    Public Sub LabsAddEditDeleteSortAndImportKeepTheShortType()
        Ui.Run(Sub()
                   Dim m = Shown()
                   m.TabCtrl.SelectedTab = m.TabLabs
                   Dim types As String() = Nothing
                   Dim loaded As String = Nothing
                   ' Each add answer records the type list, then sets the date, type index and
                   ' description. Index -1 leaves no type chosen.
                   Dim add = Function(day As Date, type As Integer, desc As String) As Action(Of Form)
                                 Return Sub(f)
                                            Dim d = DirectCast(f, DialogLabsForm)
                                            types = d.cmbLabsType.Items.Cast(Of String).ToArray()
                                            d.dtpLabsDate.Value = day
                                            d.cmbLabsType.SelectedIndex = type
                                            d.txtLabsDesc.Text = desc
                                            d.OK_Button.PerformClick()
                                        End Sub
                             End Function
                   Dim edit = Sub(f As Form)
                                  Dim d = DirectCast(f, DialogLabsForm)
                                  loaded = d.cmbLabsType.Text & "|" & d.txtLabsDesc.Text
                                  d.txtLabsComment.Text = "clear"
                                  d.OK_Button.PerformClick()
                              End Sub
                   ' The answers are a Scan, an add with no type that never reaches the list, a
                   ' Vaccine, and then the edit for the double-click.
                   Dim answers As New Ui(add(New Date(2024, 1, 5), 1, "Chest X-Ray"), add(New Date(2024, 1, 9), -1, "no type"),
                                         add(New Date(2024, 2, 5), 2, "Flu shot"), edit)
                   For i = 1 To 3
                       m.btnLabsAdd.PerformClick()
                   Next
                   Assert.Equal({"Lab - A Test, e.g. Blood Test", "Scan - An X-Ray, MRI, CAT, DXA, etc.", "Vaccine - An immunization shot",
                                 "Procedure - exams, e.g. Colonoscopy", "Other - Describe below"}, types)
                   ' Column 1 shows only the word before the dash of the chosen type.
                   Assert.Equal({"Scan", "Vaccine"}, Texts(m.lvLabs, 1))
                   Assert.Equal("Scan", m.LabsList(0).LabsType)
                   SelectRows(m.lvLabs, 0)
                   Ui.Raise(m.lvLabs, "OnDoubleClick", EventArgs.Empty)
                   ' The dialog reloads the full type text from the stored short one.
                   Assert.Equal("Scan - An X-Ray, MRI, CAT, DXA, etc.|Chest X-Ray", loaded)
                   Assert.Equal("clear", m.lvLabs.Items(0).SubItems(3).Text)
                   Sort(m, m.lvLabs)
                   ' After Sort Table the later Flu shot comes first. Column 2 is the description.
                   Assert.Equal({"Flu shot", "Chest X-Ray"}, Texts(m.lvLabs, 2))
                   ' There are five records. #1 and #4 are valid; #2's type Lab-Routine is not in
                   ' the list; #3 has an empty description; and #5 holds only a date.
                   Drop(m.lvLabs, Csv("labs", "Date,Time,Type,Description,Comment", "2024-03-01,09:00 AM,Lab,Blood count,fasting",
                                      "2024-03-02,09:00 AM,Lab-Routine,Lipids", "2024-03-03,09:00 AM,Other,,blank", "2024-03-04,09:00 AM,Procedure,Colonoscopy", "2024-03-05"))
                   ' Only Blood count and Colonoscopy are appended after the two existing rows.
                   Assert.Equal({"Blood count", "Colonoscopy"}, Texts(m.lvLabs, 2).Skip(2).ToArray())
                   ' Rows 1 and 2 are Chest X-Ray and Blood count, so Flu shot and Colonoscopy
                   ' remain.
                   SelectRows(m.lvLabs, 1, 2)
                   m.btnLabsDelete.PerformClick()
                   Assert.Equal({"Flu shot", "Colonoscopy"}, m.LabsList.Select(Function(r) r.LabsDesc).ToArray())
                   answers.Done()
                   ' The complaints number records from the first row after the header.
                   Assert.StartsWith("Record #2 is an unknown type", answers.Texts(4))
                   Assert.StartsWith("Record #3 is blank, a Description needs to be present.", answers.Texts(5))
                   Assert.StartsWith("Record #5 is missing the time field.", answers.Texts(7))
               End Sub)
    End Sub
End Class
