''' <summary>
''' Modal dialog for entering or editing one set of vital signs: a date and time, six numeric
''' readings and a comment. The caller either calls ResetForm to blank the fields with the current
''' time, or sets DVFEditModeOn before showing, so the Shown handler copies
''' Main.gVitalsRecEditSelected into the controls. In that record, -1 in a reading means no value
''' and leaves its box empty. Each reading box has a Validating handler that parses its text and
''' uses the shared ErrProviderVitals to flag input in three ways: zero or non-numeric input is an
''' error that keeps focus, a wide implausible range is an error, and a narrower range is a warning.
''' OK and Cancel set DialogResult for the caller to read.
''' </summary>
Public Class DialogVitalsForm
    ''' <summary>
    ''' Read once on Shown. When True, the dialog loads the selected record instead of keeping blank
    ''' fields, and the handler sets it back to False so a later showing does not reload unless the
    ''' caller sets it again.
    ''' </summary>
    Public DVFEditModeOn As Boolean = False

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' The caller decides whether to read the fields by checking this result.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Public Sub ResetForm()
        ' Captured once so the date and time pickers get the same instant. At 2:05 in the
        ' afternoon the time text is "02:05 PM", since hh is a zero-padded 12-hour hour.
        Dim FRstNow As DateTime = Now()
        With Me
            ' Removes any error or warning left from earlier input, so none remains after the
            ' reset.
            .ErrProviderVitals.Clear()
            .dtpVitDate.Text = FRstNow.ToLongDateString
            .dtpVitTime.Text = FRstNow.ToString("hh:mm tt")
            .txtVitSystolic.Text = Nothing
            .txtVitDiastolic.Text = Nothing
            .txtVitPulse.Text = Nothing
            .txtVitTemp.Text = Nothing
            .txtVitResp.Text = Nothing
            .txtVitBG.Text = Nothing
            .txtVitComment.Text = Nothing
        End With
    End Sub

    Private Sub DialogVitalsForm_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        If DVFEditModeOn Then
            ' The record comes from Main.gVitalsRecEditSelected rather than a parameter, so the
            ' caller must set it before showing the dialog with the flag on.
            LoadVitalsRec(Main.gVitalsRecEditSelected)
            DVFEditModeOn = False
        End If
    End Sub

    ''' <summary>
    ''' Each numeric reading uses -1 to mean not recorded, which becomes an empty box; the
    ''' Validating handlers likewise treat empty input as -1.
    ''' </summary>
    Private Sub LoadVitalsRec(ByRef VR As VitalsRecord)
        With Me
            .ErrProviderVitals.Clear()
            .dtpVitDate.Text = VR.VitalsDateTime.ToLongDateString
            .dtpVitTime.Text = VR.VitalsDateTime.ToString("hh:mm tt")

            If VR.BPSystolic = -1 Then
                .txtVitSystolic.Text = Nothing
            Else
                .txtVitSystolic.Text = VR.BPSystolic.ToString
            End If

            If VR.BPDiastolic = -1 Then
                .txtVitDiastolic.Text = Nothing
            Else
                .txtVitDiastolic.Text = VR.BPDiastolic.ToString
            End If

            If VR.Pulse = -1 Then
                .txtVitPulse.Text = Nothing
            Else
                .txtVitPulse.Text = VR.Pulse.ToString
            End If

            ' Temperature is compared with -1.0, so it is a floating value, and ToString formats
            ' it with the current culture, for example 98.6.
            If VR.Temperature = -1.0 Then
                .txtVitTemp.Text = Nothing
            Else
                .txtVitTemp.Text = VR.Temperature.ToString
            End If

            If VR.Respiration = -1 Then
                .txtVitResp.Text = Nothing
            Else
                .txtVitResp.Text = VR.Respiration.ToString
            End If

            If VR.BloodSugar = -1 Then
                .txtVitBG.Text = Nothing
            Else
                .txtVitBG.Text = VR.BloodSugar.ToString
            End If

            .txtVitComment.Text = VR.VitalsComment

        End With

    End Sub

    ''' <summary>
    ''' iTmp is -1 for empty text and the parsed value for numeric text. Any other text, or a number
    ''' beyond the Integer range, leaves it at 0, so such input is rejected as zero.
    ''' </summary>
    Private Sub txtVitSystolic_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtVitSystolic.Validating
        Dim iTmp As Integer = 0

        ' Clear removes the messages from every control on this provider, not only this box, so
        ' validating one field drops the icons shown on the others.
        ErrProviderVitals.Clear()
        With txtVitSystolic
            If Len(.Text) = 0 Then
                iTmp = -1
            End If

            ' CInt rounds to the nearest whole number, with halves going to the even one. So
            ' "120.5" becomes 120, and "0.4" becomes 0, which is then rejected like non-numeric
            ' text.
            If IsNumeric(.Text) AndAlso Math.Abs(CDbl(.Text)) < Integer.MaxValue Then
                iTmp = CInt(.Text)
            End If

        End With

        ' Cases are tested in order and the first match wins, so the wide error range must come
        ' before the warning range. For example, 15 matches Is < 20 and gets the error only, 150
        ' misses the first range and gets the warning, and 120 matches nothing, so with the Clear
        ' above no icon is shown.
        Select Case iTmp
            Case -1
                'empty value
            Case 0
                ErrProviderVitals.Icon = My.Resources.epError
                ErrProviderVitals.SetError(txtVitSystolic, "Only Numerics greater than zero are allowed, please try again.")
                ' Cancelling keeps focus in the box. The text is then blanked, so the next attempt
                ' to leave validates as empty and lets focus go.
                e.Cancel = True
                txtVitSystolic.Text = Nothing
            Case Is < 20, Is > 220
                ErrProviderVitals.Icon = My.Resources.epError
                ErrProviderVitals.SetError(txtVitSystolic, "The value specified is outside the range 20 to 220 " & _
                            Environment.NewLine & _
                            "which is highly irregular, please review.")
                ' An implausible value is flagged but still accepted, and focus may leave the box.
                e.Cancel = False
            ' Reached only for values from 20 to 220, so this warns on 20 to 79 and 141 to 220.
            Case Is < 80, Is > 140
                ErrProviderVitals.Icon = My.Resources.epWarning
                ErrProviderVitals.SetError(txtVitSystolic, "The value specified is outside the range of 80 to 140, " & _
                                            Environment.NewLine & _
                                            "you may want to review that you've recorded it correctly.")
        End Select
    End Sub

    Private Sub txtVitDiastolic_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtVitDiastolic.Validating
        ErrProviderVitals.Clear()
        Dim iTmp As Integer = 0

        With txtVitDiastolic
            If Len(.Text) = 0 Then
                iTmp = -1
            End If

            If IsNumeric(.Text) AndAlso Math.Abs(CDbl(.Text)) < Integer.MaxValue Then
                iTmp = CInt(.Text)
            End If

        End With

        ' Same ordering as systolic: 25 is an error, 35 or 100 gets a warning, and 40 to 90 shows
        ' no message.
        Select Case iTmp
            Case -1
                'empty value
            Case 0
                ErrProviderVitals.Icon = My.Resources.epError
                ErrProviderVitals.SetError(txtVitDiastolic, "Only Numerics greater than zero are allowed, please try again.")
                e.Cancel = True
                txtVitDiastolic.Text = Nothing
            Case Is < 30, Is > 120
                ErrProviderVitals.Icon = My.Resources.epError
                ErrProviderVitals.SetError(txtVitDiastolic, "The value specified is outside the range 30 to 120 " & _
                            Environment.NewLine & _
                            "which is highly irregular, please review.")
                e.Cancel = False
            Case Is < 40, Is > 90
                ErrProviderVitals.Icon = My.Resources.epWarning
                ErrProviderVitals.SetError(txtVitDiastolic, "The value you have specified is outside the range of 40 to 90, " & _
                                            Environment.NewLine & _
                                            "you may want to review that you've recorded it correctly.")
        End Select
    End Sub

    Private Sub txtVitPulse_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtVitPulse.Validating
        ErrProviderVitals.Clear()
        Dim iTmp As Integer = 0

        With txtVitPulse
            If Len(.Text) = 0 Then
                iTmp = -1
            End If

            If IsNumeric(.Text) AndAlso Math.Abs(CDbl(.Text)) < Integer.MaxValue Then
                iTmp = CInt(.Text)
            End If

        End With

        ' Errors below 10 or above 220 leave e.Cancel at its default of False, so focus may still
        ' leave. A pulse of 45 or 100 gives a warning.
        Select Case iTmp
            Case -1
                'empty value
            Case 0
                ErrProviderVitals.Icon = My.Resources.epError
                ErrProviderVitals.SetError(txtVitPulse, "Only Numerics greater than zero are allowed, please try again.")
                e.Cancel = True
                txtVitPulse.Text = Nothing
            Case Is < 10, Is > 220
                ErrProviderVitals.Icon = My.Resources.epError
                ErrProviderVitals.SetError(txtVitPulse, "The Heartrate/Pulse is outside the range of 10 to 220 " & _
                            Environment.NewLine & _
                            "beats per minute which is highly irregular, please review.")
            Case Is < 50, Is > 90
                ErrProviderVitals.Icon = My.Resources.epWarning
                ErrProviderVitals.SetError(txtVitPulse, "The Heartrate/Pulse is outside normal resting range of 50 to 90 " & _
                            Environment.NewLine & _
                            "beats per minute, you may want to review that you've recorded it correctly.")
        End Select
    End Sub

    Private Sub txtVitTemp_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtVitTemp.Validating
        ErrProviderVitals.Clear()
        ' Kept as Double with no range guard, so decimals such as 98.6 are checked as typed rather
        ' than rounded.
        Dim dTmp As Double = 0

        With txtVitTemp
            If Len(.Text) = 0 Then
                dTmp = -1
            End If

            ' Non-numeric text leaves dTmp at 0 and is rejected by Case 0. Empty text stays at -1
            ' because IsNumeric is False for it.
            If IsNumeric(.Text) Then
                dTmp = CDbl(.Text)
            End If

        End With

        ' Select Case compares the Double exactly. So 98.6 matches nothing, 100.2 passes the 96 to
        ' 105 check and warns as above 99, and 95.5 is an error.
        Select Case dTmp
            Case -1
                'empty value
            Case 0
                ErrProviderVitals.Icon = My.Resources.epError
                ErrProviderVitals.SetError(txtVitTemp, "Only Numerics greater than zero are allowed, please try again.")
                e.Cancel = True
                txtVitTemp.Text = Nothing
            Case Is < 96, Is > 105
                ErrProviderVitals.Icon = My.Resources.epError
                ErrProviderVitals.SetError(txtVitTemp, "The temperature entered is outside the range 96 to 105 " & _
                            Environment.NewLine & _
                            "which is highly irregular, please review.")
            Case Is < 97, Is > 99
                ErrProviderVitals.Icon = My.Resources.epWarning
                ErrProviderVitals.SetError(txtVitTemp, "The temperature entered is outside normal range of 97 to 99, " & _
                            Environment.NewLine & _
                            "you may want to review that you've recorded it correctly.")
        End Select
    End Sub

    Private Sub txtVitResp_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtVitResp.Validating
        ErrProviderVitals.Clear()
        Dim iTmp As Integer = 0

        With txtVitResp
            If Len(.Text) = 0 Then
                iTmp = -1
            End If

            If IsNumeric(.Text) AndAlso Math.Abs(CDbl(.Text)) < Integer.MaxValue Then
                iTmp = CInt(.Text)
            End If

        End With

        ' A rate of 30 passes without a message because the normal band here is 12 to 45. A rate
        ' of 11 or 50 gives a warning, and 8 or 75 an error that still lets focus leave.
        Select Case iTmp
            Case -1
                'empty value
            Case 0
                ErrProviderVitals.Icon = My.Resources.epError
                ErrProviderVitals.SetError(txtVitResp, "Only Numerics greater than zero are allowed, please try again.")
                e.Cancel = True
                txtVitResp.Text = Nothing
            Case Is < 10, Is > 70
                ErrProviderVitals.Icon = My.Resources.epError
                ErrProviderVitals.SetError(txtVitResp, "The respiration rate is outside the range of 10 to 70 " & _
                            Environment.NewLine & _
                            "breathes per minute which is highly irregular, please review.")
            Case Is < 12, Is > 45
                ErrProviderVitals.Icon = My.Resources.epWarning
                ErrProviderVitals.SetError(txtVitResp, "The respiration rate is outside normal resting range of 12 to 45 " & _
                             Environment.NewLine & _
                             "breathes per minute, you may want to review that you've recorded it correctly.")
        End Select
    End Sub

    Private Sub txtVitBG_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtVitBG.Validating
        ErrProviderVitals.Clear()
        Dim iTmp As Integer = 0
        With txtVitBG
            If Len(.Text) = 0 Then
                iTmp = -1
            End If

            If IsNumeric(.Text) AndAlso Math.Abs(CDbl(.Text)) < Integer.MaxValue Then
                iTmp = CInt(.Text)
            End If
        End With

        ' A reading of 67 is a warning, because it is inside 65 to 225 but below 70. A reading of
        ' 150 also warns, while 230 is an error that still lets focus leave.
        Select Case iTmp
            Case -1
                'empty value
            Case 0
                ErrProviderVitals.Icon = My.Resources.epError
                ErrProviderVitals.SetError(txtVitBG, "Only Numerics greater than zero are allowed, please try again.")
                e.Cancel = True
                txtVitBG.Text = Nothing
            Case Is < 65, Is > 225
                ErrProviderVitals.Icon = My.Resources.epError
                ErrProviderVitals.SetError(txtVitBG, "The blood glucose level is outside the range of 65 to 225 " & _
                            Environment.NewLine & _
                            "which is highly irregular, please review.")
            Case Is < 70, Is > 140
                ErrProviderVitals.Icon = My.Resources.epWarning
                ErrProviderVitals.SetError(txtVitBG, "The blood glucose level is outside normal range of 70 to 140 " & _
                            Environment.NewLine & _
                            "for results from a FASTING test, review for correctness.")
        End Select
    End Sub
End Class
