#Region " File Header "
' ******************************************************************************************************** '
' *  File: DialogMedsForm.vb
' *  Version: 3.3.0
' *
' *  Purpose: All control processes to loading and maintaining data from the its separate
' *           data form for medications. This form contains all edit and input functions for
' *           the medications data area.
' ******************************************************************************************************** '
#End Region

''' <summary>
''' Dialog for adding or editing one medication. The caller sets DMFEditModeOn before ShowDialog to
''' get an edit, and reads the result only after the dialog closes.
''' </summary>
Public Class DialogMedsForm
#Region " Variables "
    '======================================External for Routines and Sub-ROutines======================================
    Public DMFEditModeOn As Boolean = False                  ' Used to determine if from edit selection or new
#End Region

#Region " Main TabSelect Form Data Handler "
#Region " Routines, Sub-Routines and Functions for DMF Form "
    'The following routines provide control over loading.  This is called from either 'Edit' or 'Add' buttons.
    'Thus it can flip between filling the input for the Med Record or leaving it empty info.
    '===========================================MEDS DIALOG ROUTINES==========================================
#Region " Dialog Meds Routines and Subs  "
    Private Sub DialogMedsForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'This routine will populate the cmbMedsType box (drop down list) from the external Dictionary content.
        cmbMedsType.Items.Clear()
        ' This replaces the designer's three items. The values must match what fnDrugTypeExpand
        ' returns, or edits load with no type. Load runs before Shown, so the list is filled
        ' before LoadMedsRec uses it.
        For Each MDType As KeyValuePair(Of String, String) In Main.DrugTypes
            cmbMedsType.Items.Add(MDType.Value)
        Next
    End Sub
    Public Sub ResetForm()
        'Clears the Input Form by setting all the Text boxes to nothing
        With Me
            .ErrProviderMedsForm.Clear()
            .txtMedName.Text = Nothing
            .txtMedReason.Text = Nothing
            .cmbMedsType.Text = Nothing
            .txtMedDosage.Text = Nothing
            .cmbMedWhenTaken.Text = Nothing
            .cmbMedWhere.Text = Nothing
            .txtMedComment.Text = Nothing
        End With
    End Sub
    Private Sub LoadMedsRec(ByRef MR As MedRecord)
        'This will load an existing med record into the data form panel.
        With Me
            .ErrProviderMedsForm.Clear()
            .txtMedName.Text = MR.MedName
            .txtMedReason.Text = MR.MedReason
            ' IndexOf returns -1 when the expanded type is not in the list, which leaves no type
            ' selected. Then OK returns Cancel until the user picks one.
            .cmbMedsType.SelectedIndex = .cmbMedsType.Items.IndexOf(Main.fnDrugTypeExpand(MR.MedType))
            .txtMedDosage.Text = MR.MedDosage
            .cmbMedWhenTaken.Text = MR.MedTaken
            .cmbMedWhere.Text = MR.MedLocation
            .txtMedComment.Text = MR.MedComment
        End With
    End Sub
    Private Sub DialogMedsForm_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        'When the main form does the ShowDialog it also called the LoadDialog routine
        'this will first display the form and allow any additional routines to be completed before
        'completing the form opening process.  This allows the main form to hold the data records
        'once a new one is created.
        'Note: Take a look at the routine ShowDialog() in the Main Form - Tabselect.  It contains the format.
        If DMFEditModeOn Then
            'We are in Edit Mode so load edit record here
            LoadMedsRec(Main.gMedRecEditSelected)  'This is the record in the Main Form (sender) that was selected
            ' The flag is turned off after one load, so the caller must set it again before every
            ' edit. Otherwise the next showing opens empty as a new entry.
            DMFEditModeOn = False
        End If
        'Set focus on leading field -----This 'must' be the last line in the LoadData Sub------
        txtMedName.Focus()
    End Sub
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        'OK OK_Button Click, change Dialog Result check first
        'Trap for either missing the 'MustEnter' buttons or input validation
        DialogResult = System.Windows.Forms.DialogResult.OK
        ' Only the name and type are required to accept the entry. If either is empty, OK returns
        ' Cancel, so the caller cannot tell it apart from a real cancel. Len treats Nothing as 0.
        If Len(txtMedName.Text) = 0 OrElse Len(cmbMedsType.Text) = 0 Then DialogResult = System.Windows.Forms.DialogResult.Cancel
        Close()
    End Sub
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        'Cancel OK_Button Click, change Dialog Result
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Close()
    End Sub
#End Region

#Region " Meds Control Validation Logic "
    Private Sub txtMedName_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtMedName.Validating
        'MedsName must be entered and not just numeric
        ErrProviderMedsForm.Clear()
        With txtMedName
            If Len(.Text) = 0 Then
                ' The provider's Icon applies to all controls, so it is set again before each
                ' SetError.
                ErrProviderMedsForm.Icon = My.Resources.epError
                ErrProviderMedsForm.SetError(txtMedName, "Please enter a Medicine Name")
                ' Focus may leave with an empty name. The check in OK_Button_Click is what blocks
                ' it.
                e.Cancel = False
            ElseIf IsNumeric(.Text) Then
                ErrProviderMedsForm.Icon = My.Resources.epWarning
                ErrProviderMedsForm.SetError(txtMedName, "A Medicine Name is generally not just numeric, please check.")
                e.Cancel = False
            End If
        End With
    End Sub
    Private Sub txtMedReason_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtMedReason.Validating
        'MedReason should be entered, only a warning is shown
        ErrProviderMedsForm.Clear()
        With txtMedReason
            If Len(.Text) = 0 Then
                ErrProviderMedsForm.Icon = My.Resources.epWarning
                ErrProviderMedsForm.SetError(txtMedReason, "Please consider entering a Reason why this Medicine is needed.")
                e.Cancel = False
            End If
        End With
    End Sub
    Private Sub cmbMedsType_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmbMedsType.Validating
        'MedType must be selected and not left blank
        ErrProviderMedsForm.Clear()
        With cmbMedsType
            If Len(.Text) = 0 Then
                ErrProviderMedsForm.Icon = My.Resources.epError
                ErrProviderMedsForm.SetError(cmbMedsType, "Please make a selection from the list.")
                ' e.Cancel True keeps focus in this control until a type is chosen.
                e.Cancel = True
            End If
        End With
    End Sub
    Private Sub txtMedDosage_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtMedDosage.Validating
        'MedsDosage must be entered.
        ErrProviderMedsForm.Clear()
        With txtMedDosage
            If Len(.Text) = 0 Then
                ErrProviderMedsForm.Icon = My.Resources.epError
                ErrProviderMedsForm.SetError(txtMedDosage, "Please enter the dosage of your medication.")
                ' Focus stays here until a dosage is entered, but OK does not check this field.
                e.Cancel = True
            End If
        End With
    End Sub
    Private Sub cmbMedWhenTaken_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmbMedWhenTaken.Validating
        'MedsWhenTaken must be entered.
        ErrProviderMedsForm.Clear()
        With cmbMedWhenTaken
            If Len(.Text) = 0 Then
                ErrProviderMedsForm.Icon = My.Resources.epError
                ErrProviderMedsForm.SetError(cmbMedWhenTaken, "Please enter when you take this medication.")
                e.Cancel = True
            End If
        End With
    End Sub
    Private Sub cmbMedWhere_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmbMedWhere.Validating
        'MedWhere is a nice to hae level validation.
        ErrProviderMedsForm.Clear()
        With cmbMedWhere
            If Len(.Text) = 0 Then
                ErrProviderMedsForm.Icon = My.Resources.epWarning
                ErrProviderMedsForm.SetError(cmbMedWhere, "Please consider identifying where your medication is stored.")
                e.Cancel = False
            End If
        End With
    End Sub
#End Region
#End Region
#End Region
End Class
