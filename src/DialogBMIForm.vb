Imports System.ComponentModel

Public Class DialogBMIForm
    Public DBFEditModeOn As Boolean = False 'Indicate whether we are entering or editing a BMI. 

    ''' <summary>
    ''' Recalculating before closing makes the labels match the final entries even when the inches
    ''' box never lost focus.
    ''' </summary>
    Private Sub OK_Button_Click(sender As System.Object, e As System.EventArgs) Handles OK_Button.Click
        'Update calculated field
        CalculateCalcFields()
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As System.Object, e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Public Sub ResetForm() 'Supply default values and null out everything. 
        Dim locNowDate As Date = Now()

        With Me
            .ErrProviderBMI.Clear()

            .dtpBMIDate.Text = locNowDate.ToLongDateString
            .dtpBMITime.Text = locNowDate.ToString("hh:mm tt")

            .txtBMIWeight.Text = Nothing
            .txtBMIHeightFeet.Text = Nothing
            .txtBMIHeightInches.Text = Nothing

            .lblBMIHeight.Text = "[Height - to be calculated]"
            .lblBMI.Text = "[BMI - to be calculated]"
            .lblBMIClass.Text = "[BMI Class - to be calculated]"

            .txtBMIComment.Text = Nothing
        End With

    End Sub

    ''' <summary>
    ''' Edit mode is consumed once: the flag is cleared after loading, so a later Show of this same
    ''' instance opens as a new entry unless the caller sets it again.
    ''' </summary>
    Private Sub DialogBMIForm_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        If DBFEditModeOn Then
            LoadBMIRec(Main.gBMIRecEditSelected)
            DBFEditModeOn = False
        End If
    End Sub

    Private Sub LoadBMIRec(ByRef BR As BMIRecord)
        'Purpose: To get data from the DB and load it into the proper places in the user interface.
        With Me

            .ErrProviderBMI.Clear()

            .dtpBMIDate.Text = BR.BMIDateTime.ToLongDateString
            .dtpBMITime.Text = BR.BMIDateTime.ToString("hh:mm tt")

            ' BMIRecord uses -1 as "no value" for weight, feet, inches, height and BMI; those show
            ' as an empty box or "Unable to Calculate".
            If BR.BMIWeight = -1 Then 'Null indicator
                .txtBMIWeight.Text = Nothing
            Else
                .txtBMIWeight.Text = BR.BMIWeight.ToString
            End If

            If BR.BMIHeightFt = -1 Then 'Null indicator
                .txtBMIHeightFeet.Text = Nothing
            Else
                .txtBMIHeightFeet.Text = BR.BMIHeightFt.ToString
            End If

            If BR.BMIHeightIn = -1 Then 'Null indicator
                .txtBMIHeightInches.Text = Nothing
            Else
                .txtBMIHeightInches.Text = BR.BMIHeightIn.ToString
            End If

            If BR.BMIHeight = -1 Then
                .lblBMIHeight.Text = "Unable to Calculate"
            Else
                .lblBMIHeight.Text = BR.BMIHeight.ToString
            End If

            If BR.BMI = -1 Then
                .lblBMI.Text = "Unable to Calculate"
            Else
                .lblBMI.Text = BR.BMI.ToString
            End If

            ' A Nothing class means BMIResult could not classify with the stored values and the
            ' gender selected on the main form.
            If BR.BMIResult(Main.cmbGender.Text) = Nothing Then
                .lblBMIClass.Text = "Unable to Calculate (ht, wt, Gender)"
            Else
                .lblBMIClass.Text = BR.BMIResult(Main.cmbGender.Text)
            End If

            .txtBMIComment.Text = BR.BMIComment
            'NOTE: Gender handled at the main form level.
        End With
    End Sub

    ''' <summary>
    ''' Only leaving the inches box recalculates, so a change to weight or feet alone updates the
    ''' labels at the next inches Leave or at OK.
    ''' </summary>
    Private Sub txtBMIHeightInches_Leave(sender As Object, e As System.EventArgs) Handles txtBMIHeightInches.Leave
        'Get things calculated.
        CalculateCalcFields()
    End Sub

    ''' <summary>
    ''' A fresh BMIRecord is built on every call, so nothing from an earlier calculation carries
    ''' over.
    ''' </summary>
    Private Sub CalculateCalcFields()
        'Read everything from the form, create a new inderect BMIRecord, assign the contents, and then read back the results.
        Dim locBMIRecComp As New BMIRecord

        'Computations are done in the BMI Record, recall that input validation running in the 
        'BMI record will be run as each value is assigned.
        With txtBMIWeight
            ' Blank, non-numeric or "0" weight becomes -1, so it counts as missing rather than as
            ' zero.
            If (.Text <> Nothing AndAlso IsNumeric(.Text) AndAlso .Text <> "0") Then
                ' CType from text to Integer rounds half to even, so "150.5" becomes 150 and
                ' "151.5" becomes 152.
                locBMIRecComp.BMIWeight = CType(.Text, Integer)
            Else
                locBMIRecComp.BMIWeight = -1
            End If
        End With

        With txtBMIHeightFeet
            If (.Text <> Nothing AndAlso IsNumeric(.Text) AndAlso .Text <> "0") Then
                locBMIRecComp.BMIHeightFt = CType(.Text, Integer)
            Else
                locBMIRecComp.BMIHeightFt = -1
            End If

        End With
        With txtBMIHeightInches
            ' Unlike weight and feet, zero inches is kept, since a height of whole feet is valid.
            If (.Text <> Nothing AndAlso IsNumeric(.Text)) Then
                locBMIRecComp.BMIHeightIn = CType(.Text, Integer)
            Else
                locBMIRecComp.BMIHeightIn = -1
            End If

        End With

        If locBMIRecComp.BMIHeight = -1 Then
            lblBMIHeight.Text = "Unable to Calculate"
        Else
            lblBMIHeight.Text = locBMIRecComp.BMIHeight.ToString
        End If
        If locBMIRecComp.BMI = -1 Then
            lblBMI.Text = "Unable to Calculate"
        Else
            ' This shows one decimal, so 24.37 is shown as 24.4, while LoadBMIRec shows BMI with
            ' plain ToString.
            lblBMI.Text = locBMIRecComp.BMI.ToString("#.#")
        End If
        If locBMIRecComp.BMIResult(Main.cmbGender.Text) = Nothing Then
            lblBMIClass.Text = "Unable to Calculate"
        Else
            lblBMIClass.Text = locBMIRecComp.BMIResult(Main.cmbGender.Text)
        End If

    End Sub

    Private Sub txtBMIWeight_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles txtBMIWeight.Validating
        'Purpose: Validate the weight value to insure samity.
        Dim locBMI As Integer = 0

        ' Clear removes the marks from every control on the form, not only from this box.
        ErrProviderBMI.Clear()
        With txtBMIWeight
            'Check for length = 0, meaning blank.
            If Len(.Text) = 0 Then
                locBMI = -1
            End If

            ' Non-numeric text, or a number too large for an Integer, leaves locBMI at 0, so Case 0
            ' handles both "0" and unreadable input by keeping focus here and emptying the box.
            If IsNumeric(.Text) = True AndAlso Math.Abs(CDbl(.Text)) < Integer.MaxValue Then
                locBMI = .Text
            End If

            Select Case locBMI
                Case -1
                    'The field is intentionally left blank.
                Case 0
                    ErrProviderBMI.Icon = My.Resources.epError
                    ErrProviderBMI.SetError(txtBMIWeight, "Only Numerics greater than zero are allowed, please try again.")
                    e.Cancel = True
                    .Text = Nothing
                Case Else
                    ' Case Else also takes negative values; out-of-range values only warn, and
                    ' focus may still leave.
                    If locBMI < 1 OrElse locBMI > 400 Then
                        ErrProviderBMI.Icon = My.Resources.epWarning
                        ErrProviderBMI.SetError(txtBMIWeight, "The value specified is outside the range 1 to 400 " & _
                                                 Environment.NewLine & "which is highly irregular, please review.")
                        e.Cancel = False
                    End If

            End Select
        End With

    End Sub

    Private Sub txtBMIHeightFeet_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles txtBMIHeightFeet.Validating
        'Purpose: Validate the ft value to insure samity.
        ErrProviderBMI.Clear()
        Dim locBMI As Integer = 0

        With txtBMIHeightFeet
            'Check for length = 0, meaning blank.
            If Len(.Text) = 0 Then
                locBMI = -1
            End If

            If IsNumeric(.Text) = True AndAlso Math.Abs(CDbl(.Text)) < Integer.MaxValue Then
                locBMI = .Text
            End If

            Select Case locBMI
                Case -1
                    'The field is intentionally left blank.
                Case 0
                    ErrProviderBMI.Icon = My.Resources.epError
                    ErrProviderBMI.SetError(txtBMIHeightFeet, "Only Numerics greater than zero are allowed, please try again.")
                    e.Cancel = True
                    .Text = Nothing
                Case Else
                    ' The error icon is used, but e.Cancel stays False, so focus can still leave.
                    If locBMI < 1 OrElse locBMI > 8 Then
                        ErrProviderBMI.Icon = My.Resources.epError
                        ErrProviderBMI.SetError(txtBMIHeightFeet, "The value specified is outside the range 1 to 8 " & _
                                                Environment.NewLine & "which is highly irregular, please review.")
                        e.Cancel = False
                    End If

            End Select
        End With
    End Sub

    Private Sub txtBMIHeightInches_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles txtBMIHeightInches.Validating
        'Purpose: Validate the inches value to insure samity.
        ErrProviderBMI.Clear()

        Dim locBMI As Integer = 0

        With txtBMIHeightInches
            'Check for length = 0, meaning blank.
            If Len(.Text) = 0 Then
                locBMI = -1
            End If

            If IsNumeric(.Text) = True AndAlso Math.Abs(CDbl(.Text)) < Integer.MaxValue Then
                locBMI = .Text
            End If

            ' Here 0 matches no case and is accepted; non-numeric text also leaves locBMI at 0 and
            ' passes, and CalculateCalcFields then treats it as blank.
            Select Case locBMI
                Case -1
                    'The field is intentionally left blank.
                Case Is < 0, Is > 12
                    ErrProviderBMI.Icon = My.Resources.epError
                    ErrProviderBMI.SetError(txtBMIHeightInches, "The value entered must be between 0 and 12, please re-enter." & _
                                            Environment.NewLine)
                    e.Cancel = True
                    .Text = Nothing
            End Select
        End With

    End Sub

End Class
