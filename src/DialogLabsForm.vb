''' <summary>
''' Form for entering a new lab, procedure, X-ray or vaccine entry, or for editing a selected one.
''' Load fills the type list from the values of Main.ProcTypes. If the caller sets DLFEditModeOn
''' before showing the form, Shown copies Main.gLabsRecEditSelected into the controls and then
''' clears the flag. ResetForm readies the controls for a new entry. OK returns Cancel instead
''' whenever no type is chosen.
''' </summary>
Public Class DialogLabsForm

    ''' <summary>
    ''' Read only when the form is shown, and reset there, so each edit needs the flag set again
    ''' before showing.
    ''' </summary>
    Public DLFEditModeOn As Boolean = False

    Private Sub DialogLabsForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Load up the combobox with Proc/Lab/X-ray, Vaccine Types
        cmbLabsType.Items.Clear()
        ' Only the values are added, so the list holds display text and a pick comes back as that
        ' text, not as the key.
        For Each mKVP As KeyValuePair(Of String, String) In Main.ProcTypes
            cmbLabsType.Items.Add(mKVP.Value)   'Add type to list *string*
        Next

    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        DialogResult = System.Windows.Forms.DialogResult.OK

        'check for no combox selection to validate Cancel of all entries.
        If Len(cmbLabsType.Text) = 0 Then
            DialogResult = System.Windows.Forms.DialogResult.Cancel
        End If

        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Public Sub ResetForm()
        ' Now is read once so the date and time fields show the same moment.
        Dim tNow = Now  'Clear out and reset forms for next entry.

        With Me
            .ErrProviderLabs.Clear()
            .dtpLabsDate.Text = tNow.ToLongDateString
            ' The "hh:mm tt" format gives 12-hour time: 14:05 shows as 02:05 PM.
            .dtpLabsTime.Text = tNow.ToString("hh:mm tt")
            .cmbLabsType.Text = Nothing
            .txtLabsDesc.Text = Nothing
            .txtLabsComment.Text = Nothing
        End With
    End Sub

    Private Sub DialogLabsForm_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        If DLFEditModeOn Then
            ' This runs in Shown, after Load has filled the type list.
            LoadLabsRec(Main.gLabsRecEditSelected)
            DLFEditModeOn = False   'Reset
        End If
    End Sub

    Private Sub LoadLabsRec(ByRef LR As LabsRecord)

        With Me
            .ErrProviderLabs.Clear()
            .dtpLabsDate.Text = LR.LabsDateTime.ToLongDateString
            .dtpLabsTime.Text = LR.LabsDateTime.ToString("hh:mm tt")

            'Translate Labs Type for visual display. From LR.LabsType to its corresponding Proc, Lab, X-Ray, Vaccine
            Dim mLabTypeTranslated = Main.fnProcTypeExpand(LR.LabsType.ToString)

            'Make sure the Translated Labs type is in the list, if not "Unknown", show nothing instead.
            If mLabTypeTranslated.Substring(0, 3) = "Unk" Then
                .cmbLabsType.Text = Nothing
            Else
                .cmbLabsType.Text = mLabTypeTranslated
            End If

            .txtLabsDesc.Text = LR.LabsDesc
            .txtLabsComment.Text = LR.LabsComment
        End With

    End Sub

    Private Sub cmbLabsType_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmbLabsType.Validating
        ErrProviderLabs.Clear()

        With cmbLabsType
            If Len(.Text) = 0 Then
                ErrProviderLabs.Icon = My.Resources.epError
                ErrProviderLabs.SetError(cmbLabsType, "Please make a selection from the list." & Environment.NewLine & "Making no selection will void all entries.")
                ' Cancel stays False, so focus can still leave the field. Because every handler
                ' first clears the provider, only the latest error icon is shown.
                e.Cancel = False
            End If
        End With
    End Sub

    Private Sub txtLabsDesc_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtLabsDesc.Validating
        ErrProviderLabs.Clear()

        With txtLabsDesc
            If Len(.Text) = 0 Then
                ErrProviderLabs.Icon = My.Resources.epError
                ErrProviderLabs.SetError(txtLabsDesc, "Please do not leave blank, enter a description.")
                e.Cancel = False
            End If
        End With
    End Sub

End Class
