<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogVitalsForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.lblTitle = New System.Windows.Forms.Label
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.lblVitDate = New System.Windows.Forms.Label
        Me.lblVitTime = New System.Windows.Forms.Label
        Me.lblVitSystolic = New System.Windows.Forms.Label
        Me.lblVitDiastolic = New System.Windows.Forms.Label
        Me.lblVitPulse = New System.Windows.Forms.Label
        Me.lblVitTemp = New System.Windows.Forms.Label
        Me.lblVitResp = New System.Windows.Forms.Label
        Me.lblVitBG = New System.Windows.Forms.Label
        Me.lblVitDateIns = New System.Windows.Forms.Label
        Me.lblVitTimeIns = New System.Windows.Forms.Label
        Me.lblVitSystolicIns = New System.Windows.Forms.Label
        Me.lblVitDiastolicIns = New System.Windows.Forms.Label
        Me.lblVitPulseIns = New System.Windows.Forms.Label
        Me.lblVitTempIns = New System.Windows.Forms.Label
        Me.lblVitRespIns = New System.Windows.Forms.Label
        Me.lblVitBGIns = New System.Windows.Forms.Label
        Me.dtpVitDate = New System.Windows.Forms.DateTimePicker
        Me.dtpVitTime = New System.Windows.Forms.DateTimePicker
        Me.txtVitSystolic = New System.Windows.Forms.TextBox
        Me.txtVitDiastolic = New System.Windows.Forms.TextBox
        Me.txtVitPulse = New System.Windows.Forms.TextBox
        Me.txtVitTemp = New System.Windows.Forms.TextBox
        Me.txtVitResp = New System.Windows.Forms.TextBox
        Me.txtVitBG = New System.Windows.Forms.TextBox
        Me.lblVitComment = New System.Windows.Forms.Label
        Me.txtVitComment = New System.Windows.Forms.TextBox
        Me.lblVitCommentIns = New System.Windows.Forms.Label
        Me.ErrProviderVitals = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.ErrProviderVitals, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(406, 602)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        Me.OK_Button.UseVisualStyleBackColor = True
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Cancel"
        Me.Cancel_Button.UseVisualStyleBackColor = True
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.White
        Me.lblTitle.Location = New System.Drawing.Point(41, 35)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(506, 20)
        Me.lblTitle.TabIndex = 3
        Me.lblTitle.Text = "Please enter the information according to instructions, 'OK' when done."
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 52.97398!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 47.02602!))
        Me.TableLayoutPanel2.Controls.Add(Me.lblVitDate, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lblVitTime, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.lblVitSystolic, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.lblVitDiastolic, 0, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.lblVitPulse, 0, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.lblVitTemp, 0, 10)
        Me.TableLayoutPanel2.Controls.Add(Me.lblVitResp, 0, 12)
        Me.TableLayoutPanel2.Controls.Add(Me.lblVitBG, 0, 14)
        Me.TableLayoutPanel2.Controls.Add(Me.lblVitDateIns, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.lblVitTimeIns, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.lblVitSystolicIns, 0, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.lblVitDiastolicIns, 0, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.lblVitPulseIns, 0, 9)
        Me.TableLayoutPanel2.Controls.Add(Me.lblVitTempIns, 0, 11)
        Me.TableLayoutPanel2.Controls.Add(Me.lblVitRespIns, 0, 13)
        Me.TableLayoutPanel2.Controls.Add(Me.lblVitBGIns, 0, 15)
        Me.TableLayoutPanel2.Controls.Add(Me.dtpVitDate, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.dtpVitTime, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.txtVitSystolic, 1, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.txtVitDiastolic, 1, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.txtVitPulse, 1, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.txtVitTemp, 1, 10)
        Me.TableLayoutPanel2.Controls.Add(Me.txtVitResp, 1, 12)
        Me.TableLayoutPanel2.Controls.Add(Me.txtVitBG, 1, 14)
        Me.TableLayoutPanel2.Controls.Add(Me.lblVitComment, 0, 16)
        Me.TableLayoutPanel2.Controls.Add(Me.txtVitComment, 1, 16)
        Me.TableLayoutPanel2.Controls.Add(Me.lblVitCommentIns, 0, 17)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(39, 84)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 18
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.101563!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.59375!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 3.90625!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.59375!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 3.515625!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.984375!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 3.515625!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.789063!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 3.710938!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.9375!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 3.710938!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.617188!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 3.710938!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.59375!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 3.671706!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.991361!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(538, 512)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'lblVitDate
        '
        Me.lblVitDate.AutoSize = True
        Me.lblVitDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVitDate.ForeColor = System.Drawing.Color.White
        Me.lblVitDate.Location = New System.Drawing.Point(3, 0)
        Me.lblVitDate.Name = "lblVitDate"
        Me.lblVitDate.Size = New System.Drawing.Size(110, 16)
        Me.lblVitDate.TabIndex = 0
        Me.lblVitDate.Text = "Date when taken:"
        '
        'lblVitTime
        '
        Me.lblVitTime.AutoSize = True
        Me.lblVitTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVitTime.ForeColor = System.Drawing.Color.White
        Me.lblVitTime.Location = New System.Drawing.Point(3, 59)
        Me.lblVitTime.Name = "lblVitTime"
        Me.lblVitTime.Size = New System.Drawing.Size(112, 16)
        Me.lblVitTime.TabIndex = 0
        Me.lblVitTime.Text = "Time when taken:"
        '
        'lblVitSystolic
        '
        Me.lblVitSystolic.AutoSize = True
        Me.lblVitSystolic.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVitSystolic.ForeColor = System.Drawing.Color.White
        Me.lblVitSystolic.Location = New System.Drawing.Point(3, 117)
        Me.lblVitSystolic.Name = "lblVitSystolic"
        Me.lblVitSystolic.Size = New System.Drawing.Size(58, 16)
        Me.lblVitSystolic.TabIndex = 0
        Me.lblVitSystolic.Text = "Systolic:"
        '
        'lblVitDiastolic
        '
        Me.lblVitDiastolic.AutoSize = True
        Me.lblVitDiastolic.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVitDiastolic.ForeColor = System.Drawing.Color.White
        Me.lblVitDiastolic.Location = New System.Drawing.Point(3, 175)
        Me.lblVitDiastolic.Name = "lblVitDiastolic"
        Me.lblVitDiastolic.Size = New System.Drawing.Size(63, 16)
        Me.lblVitDiastolic.TabIndex = 0
        Me.lblVitDiastolic.Text = "Diastolic:"
        '
        'lblVitPulse
        '
        Me.lblVitPulse.AutoSize = True
        Me.lblVitPulse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVitPulse.ForeColor = System.Drawing.Color.White
        Me.lblVitPulse.Location = New System.Drawing.Point(3, 232)
        Me.lblVitPulse.Name = "lblVitPulse"
        Me.lblVitPulse.Size = New System.Drawing.Size(134, 16)
        Me.lblVitPulse.TabIndex = 0
        Me.lblVitPulse.Text = "Pulse (Beats/Minute):"
        '
        'lblVitTemp
        '
        Me.lblVitTemp.AutoSize = True
        Me.lblVitTemp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVitTemp.ForeColor = System.Drawing.Color.White
        Me.lblVitTemp.Location = New System.Drawing.Point(3, 300)
        Me.lblVitTemp.Name = "lblVitTemp"
        Me.lblVitTemp.Size = New System.Drawing.Size(108, 16)
        Me.lblVitTemp.TabIndex = 0
        Me.lblVitTemp.Text = "Temperature (F):"
        '
        'lblVitResp
        '
        Me.lblVitResp.AutoSize = True
        Me.lblVitResp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVitResp.ForeColor = System.Drawing.Color.White
        Me.lblVitResp.Location = New System.Drawing.Point(3, 352)
        Me.lblVitResp.Name = "lblVitResp"
        Me.lblVitResp.Size = New System.Drawing.Size(180, 16)
        Me.lblVitResp.TabIndex = 0
        Me.lblVitResp.Text = "Respiration (Breaths/Minute):"
        '
        'lblVitBG
        '
        Me.lblVitBG.AutoSize = True
        Me.lblVitBG.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVitBG.ForeColor = System.Drawing.Color.White
        Me.lblVitBG.Location = New System.Drawing.Point(3, 409)
        Me.lblVitBG.Name = "lblVitBG"
        Me.lblVitBG.Size = New System.Drawing.Size(149, 16)
        Me.lblVitBG.TabIndex = 0
        Me.lblVitBG.Text = "Blood Glucose (mg/dL):"
        '
        'lblVitDateIns
        '
        Me.lblVitDateIns.AutoSize = True
        Me.lblVitDateIns.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVitDateIns.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblVitDateIns.Location = New System.Drawing.Point(3, 19)
        Me.lblVitDateIns.Name = "lblVitDateIns"
        Me.lblVitDateIns.Size = New System.Drawing.Size(266, 32)
        Me.lblVitDateIns.TabIndex = 1
        Me.lblVitDateIns.Text = "Please select the date from the Calendar at the right when the vitals were taken." & _
            ""
        '
        'lblVitTimeIns
        '
        Me.lblVitTimeIns.AutoSize = True
        Me.lblVitTimeIns.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVitTimeIns.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblVitTimeIns.Location = New System.Drawing.Point(3, 77)
        Me.lblVitTimeIns.Name = "lblVitTimeIns"
        Me.lblVitTimeIns.Size = New System.Drawing.Size(275, 32)
        Me.lblVitTimeIns.TabIndex = 1
        Me.lblVitTimeIns.Text = "Please select the approximate time when the vitals were taken."
        '
        'lblVitSystolicIns
        '
        Me.lblVitSystolicIns.AutoSize = True
        Me.lblVitSystolicIns.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVitSystolicIns.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblVitSystolicIns.Location = New System.Drawing.Point(3, 133)
        Me.lblVitSystolicIns.Name = "lblVitSystolicIns"
        Me.lblVitSystolicIns.Size = New System.Drawing.Size(270, 32)
        Me.lblVitSystolicIns.TabIndex = 1
        Me.lblVitSystolicIns.Text = "Please enter the value recorded for Systolic (Blood Pressure) at this time."
        '
        'lblVitDiastolicIns
        '
        Me.lblVitDiastolicIns.AutoSize = True
        Me.lblVitDiastolicIns.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVitDiastolicIns.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblVitDiastolicIns.Location = New System.Drawing.Point(3, 191)
        Me.lblVitDiastolicIns.Name = "lblVitDiastolicIns"
        Me.lblVitDiastolicIns.Size = New System.Drawing.Size(275, 32)
        Me.lblVitDiastolicIns.TabIndex = 1
        Me.lblVitDiastolicIns.Text = "Please enter the value recorded for Diastolic (Blood Pressure) at this time."
        '
        'lblVitPulseIns
        '
        Me.lblVitPulseIns.AutoSize = True
        Me.lblVitPulseIns.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVitPulseIns.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblVitPulseIns.Location = New System.Drawing.Point(3, 249)
        Me.lblVitPulseIns.Name = "lblVitPulseIns"
        Me.lblVitPulseIns.Size = New System.Drawing.Size(269, 48)
        Me.lblVitPulseIns.TabIndex = 1
        Me.lblVitPulseIns.Text = "Please enter the value recorded for Pulse.  This should be entered as Beats per " & _
            "Minute (bpm)."
        '
        'lblVitTempIns
        '
        Me.lblVitTempIns.AutoSize = True
        Me.lblVitTempIns.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVitTempIns.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblVitTempIns.Location = New System.Drawing.Point(3, 317)
        Me.lblVitTempIns.Name = "lblVitTempIns"
        Me.lblVitTempIns.Size = New System.Drawing.Size(254, 32)
        Me.lblVitTempIns.TabIndex = 1
        Me.lblVitTempIns.Text = "Please enter the value recorded for body temperature in degrees Fahrenheit (F)."
        '
        'lblVitRespIns
        '
        Me.lblVitRespIns.AutoSize = True
        Me.lblVitRespIns.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVitRespIns.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblVitRespIns.Location = New System.Drawing.Point(3, 369)
        Me.lblVitRespIns.Name = "lblVitRespIns"
        Me.lblVitRespIns.Size = New System.Drawing.Size(269, 32)
        Me.lblVitRespIns.TabIndex = 1
        Me.lblVitRespIns.Text = "Please enter the value recorded for Breaths per Minute also known as Respiration" & _
            "."
        '
        'lblVitBGIns
        '
        Me.lblVitBGIns.AutoSize = True
        Me.lblVitBGIns.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVitBGIns.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblVitBGIns.Location = New System.Drawing.Point(3, 426)
        Me.lblVitBGIns.Name = "lblVitBGIns"
        Me.lblVitBGIns.Size = New System.Drawing.Size(259, 32)
        Me.lblVitBGIns.TabIndex = 1
        Me.lblVitBGIns.Text = "Please enter the value recorded for Blood Glucose in milligrams/deciliter (mg/dL)" & _
            "."
        '
        'dtpVitDate
        '
        Me.dtpVitDate.Location = New System.Drawing.Point(288, 3)
        Me.dtpVitDate.Name = "dtpVitDate"
        Me.dtpVitDate.Size = New System.Drawing.Size(200, 20)
        Me.dtpVitDate.TabIndex = 0
        Me.dtpVitDate.Value = New Date(2012, 8, 1, 0, 0, 0, 0)
        '
        'dtpVitTime
        '
        Me.dtpVitTime.CustomFormat = "hh:mm tt"
        Me.dtpVitTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpVitTime.Location = New System.Drawing.Point(288, 62)
        Me.dtpVitTime.Name = "dtpVitTime"
        Me.dtpVitTime.ShowUpDown = True
        Me.dtpVitTime.Size = New System.Drawing.Size(100, 20)
        Me.dtpVitTime.TabIndex = 1
        '
        'txtVitSystolic
        '
        Me.txtVitSystolic.Location = New System.Drawing.Point(288, 120)
        Me.txtVitSystolic.Name = "txtVitSystolic"
        Me.txtVitSystolic.Size = New System.Drawing.Size(100, 20)
        Me.txtVitSystolic.TabIndex = 2
        '
        'txtVitDiastolic
        '
        Me.txtVitDiastolic.Location = New System.Drawing.Point(288, 178)
        Me.txtVitDiastolic.Name = "txtVitDiastolic"
        Me.txtVitDiastolic.Size = New System.Drawing.Size(100, 20)
        Me.txtVitDiastolic.TabIndex = 3
        '
        'txtVitPulse
        '
        Me.txtVitPulse.Location = New System.Drawing.Point(288, 235)
        Me.txtVitPulse.Name = "txtVitPulse"
        Me.txtVitPulse.Size = New System.Drawing.Size(100, 20)
        Me.txtVitPulse.TabIndex = 4
        '
        'txtVitTemp
        '
        Me.txtVitTemp.Location = New System.Drawing.Point(288, 303)
        Me.txtVitTemp.Name = "txtVitTemp"
        Me.txtVitTemp.Size = New System.Drawing.Size(100, 20)
        Me.txtVitTemp.TabIndex = 5
        '
        'txtVitResp
        '
        Me.txtVitResp.Location = New System.Drawing.Point(288, 355)
        Me.txtVitResp.Name = "txtVitResp"
        Me.txtVitResp.Size = New System.Drawing.Size(100, 20)
        Me.txtVitResp.TabIndex = 6
        '
        'txtVitBG
        '
        Me.txtVitBG.Location = New System.Drawing.Point(288, 412)
        Me.txtVitBG.Name = "txtVitBG"
        Me.txtVitBG.Size = New System.Drawing.Size(100, 20)
        Me.txtVitBG.TabIndex = 7
        '
        'lblVitComment
        '
        Me.lblVitComment.AutoSize = True
        Me.lblVitComment.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVitComment.ForeColor = System.Drawing.Color.White
        Me.lblVitComment.Location = New System.Drawing.Point(3, 463)
        Me.lblVitComment.Name = "lblVitComment"
        Me.lblVitComment.Size = New System.Drawing.Size(147, 16)
        Me.lblVitComment.TabIndex = 0
        Me.lblVitComment.Text = "Comment/Please Note:"
        '
        'txtVitComment
        '
        Me.txtVitComment.Location = New System.Drawing.Point(288, 466)
        Me.txtVitComment.Name = "txtVitComment"
        Me.txtVitComment.Size = New System.Drawing.Size(247, 20)
        Me.txtVitComment.TabIndex = 8
        '
        'lblVitCommentIns
        '
        Me.lblVitCommentIns.AutoSize = True
        Me.lblVitCommentIns.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVitCommentIns.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblVitCommentIns.Location = New System.Drawing.Point(3, 483)
        Me.lblVitCommentIns.Name = "lblVitCommentIns"
        Me.lblVitCommentIns.Size = New System.Drawing.Size(231, 16)
        Me.lblVitCommentIns.TabIndex = 1
        Me.lblVitCommentIns.Text = "Enter any additional comment or note." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'ErrProviderVitals
        '
        Me.ErrProviderVitals.ContainerControl = Me
        '
        'DialogVitalsForm
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(75, Byte), Integer))
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(609, 653)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogVitalsForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Enter or Edit Vitals Information"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        CType(Me.ErrProviderVitals, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblVitDate As System.Windows.Forms.Label
    Friend WithEvents lblVitTime As System.Windows.Forms.Label
    Friend WithEvents lblVitSystolic As System.Windows.Forms.Label
    Friend WithEvents lblVitDiastolic As System.Windows.Forms.Label
    Friend WithEvents lblVitPulse As System.Windows.Forms.Label
    Friend WithEvents lblVitTemp As System.Windows.Forms.Label
    Friend WithEvents lblVitResp As System.Windows.Forms.Label
    Friend WithEvents lblVitBG As System.Windows.Forms.Label
    Friend WithEvents lblVitDateIns As System.Windows.Forms.Label
    Friend WithEvents lblVitTimeIns As System.Windows.Forms.Label
    Friend WithEvents lblVitSystolicIns As System.Windows.Forms.Label
    Friend WithEvents lblVitDiastolicIns As System.Windows.Forms.Label
    Friend WithEvents lblVitPulseIns As System.Windows.Forms.Label
    Friend WithEvents lblVitTempIns As System.Windows.Forms.Label
    Friend WithEvents lblVitRespIns As System.Windows.Forms.Label
    Friend WithEvents lblVitBGIns As System.Windows.Forms.Label
    Friend WithEvents dtpVitDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpVitTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtVitSystolic As System.Windows.Forms.TextBox
    Friend WithEvents txtVitDiastolic As System.Windows.Forms.TextBox
    Friend WithEvents txtVitPulse As System.Windows.Forms.TextBox
    Friend WithEvents txtVitTemp As System.Windows.Forms.TextBox
    Friend WithEvents txtVitResp As System.Windows.Forms.TextBox
    Friend WithEvents txtVitBG As System.Windows.Forms.TextBox
    Friend WithEvents ErrProviderVitals As System.Windows.Forms.ErrorProvider
    Friend WithEvents lblVitComment As System.Windows.Forms.Label
    Friend WithEvents txtVitComment As System.Windows.Forms.TextBox
    Friend WithEvents lblVitCommentIns As System.Windows.Forms.Label

End Class
