<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogBMIForm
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
        Me.components = New System.ComponentModel.Container()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.lblBMITitle = New System.Windows.Forms.Label()
        Me.tloBMI = New System.Windows.Forms.TableLayoutPanel()
        Me.lblBMIDate = New System.Windows.Forms.Label()
        Me.lblBMITime = New System.Windows.Forms.Label()
        Me.lblBMIWeight = New System.Windows.Forms.Label()
        Me.lblBMIHeightFeet = New System.Windows.Forms.Label()
        Me.lblBMIHeightInches = New System.Windows.Forms.Label()
        Me.lblBMIHeightLabel = New System.Windows.Forms.Label()
        Me.lblBMIBMIlabel = New System.Windows.Forms.Label()
        Me.lblBMIClassLabel = New System.Windows.Forms.Label()
        Me.lblBMIDateIns = New System.Windows.Forms.Label()
        Me.lblBMITimeIns = New System.Windows.Forms.Label()
        Me.lblBMIWeightIns = New System.Windows.Forms.Label()
        Me.lblBMIHeightFeetIns = New System.Windows.Forms.Label()
        Me.lblBMIHeightInchesIns = New System.Windows.Forms.Label()
        Me.lblBMIHeightIns = New System.Windows.Forms.Label()
        Me.lblBMIBMIIns = New System.Windows.Forms.Label()
        Me.lblBMIClassIns = New System.Windows.Forms.Label()
        Me.dtpBMIDate = New System.Windows.Forms.DateTimePicker()
        Me.dtpBMITime = New System.Windows.Forms.DateTimePicker()
        Me.txtBMIWeight = New System.Windows.Forms.TextBox()
        Me.txtBMIHeightFeet = New System.Windows.Forms.TextBox()
        Me.txtBMIHeightInches = New System.Windows.Forms.TextBox()
        Me.lblBMIComment = New System.Windows.Forms.Label()
        Me.txtBMIComment = New System.Windows.Forms.TextBox()
        Me.lblBMICommentIns = New System.Windows.Forms.Label()
        Me.lblBMIHeight = New System.Windows.Forms.Label()
        Me.lblBMI = New System.Windows.Forms.Label()
        Me.lblBMIClass = New System.Windows.Forms.Label()
        Me.ErrProviderBMI = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TableLayoutPanel1.SuspendLayout()
        Me.tloBMI.SuspendLayout()
        CType(Me.ErrProviderBMI, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'lblBMITitle
        '
        Me.lblBMITitle.AutoSize = True
        Me.lblBMITitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBMITitle.ForeColor = System.Drawing.Color.White
        Me.lblBMITitle.Location = New System.Drawing.Point(41, 35)
        Me.lblBMITitle.Name = "lblBMITitle"
        Me.lblBMITitle.Size = New System.Drawing.Size(506, 20)
        Me.lblBMITitle.TabIndex = 3
        Me.lblBMITitle.Text = "Please enter the information according to instructions, 'OK' when done."
        '
        'tloBMI
        '
        Me.tloBMI.ColumnCount = 2
        Me.tloBMI.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 52.97398!))
        Me.tloBMI.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 47.02602!))
        Me.tloBMI.Controls.Add(Me.lblBMIDate, 0, 0)
        Me.tloBMI.Controls.Add(Me.lblBMITime, 0, 2)
        Me.tloBMI.Controls.Add(Me.lblBMIWeight, 0, 4)
        Me.tloBMI.Controls.Add(Me.lblBMIHeightFeet, 0, 6)
        Me.tloBMI.Controls.Add(Me.lblBMIHeightInches, 0, 8)
        Me.tloBMI.Controls.Add(Me.lblBMIHeightLabel, 0, 10)
        Me.tloBMI.Controls.Add(Me.lblBMIBMIlabel, 0, 12)
        Me.tloBMI.Controls.Add(Me.lblBMIClassLabel, 0, 14)
        Me.tloBMI.Controls.Add(Me.lblBMIDateIns, 0, 1)
        Me.tloBMI.Controls.Add(Me.lblBMITimeIns, 0, 3)
        Me.tloBMI.Controls.Add(Me.lblBMIWeightIns, 0, 5)
        Me.tloBMI.Controls.Add(Me.lblBMIHeightFeetIns, 0, 7)
        Me.tloBMI.Controls.Add(Me.lblBMIHeightInchesIns, 0, 9)
        Me.tloBMI.Controls.Add(Me.lblBMIHeightIns, 0, 11)
        Me.tloBMI.Controls.Add(Me.lblBMIBMIIns, 0, 13)
        Me.tloBMI.Controls.Add(Me.lblBMIClassIns, 0, 15)
        Me.tloBMI.Controls.Add(Me.dtpBMIDate, 1, 0)
        Me.tloBMI.Controls.Add(Me.dtpBMITime, 1, 2)
        Me.tloBMI.Controls.Add(Me.txtBMIWeight, 1, 4)
        Me.tloBMI.Controls.Add(Me.txtBMIHeightFeet, 1, 6)
        Me.tloBMI.Controls.Add(Me.txtBMIHeightInches, 1, 8)
        Me.tloBMI.Controls.Add(Me.lblBMIComment, 0, 16)
        Me.tloBMI.Controls.Add(Me.txtBMIComment, 1, 16)
        Me.tloBMI.Controls.Add(Me.lblBMICommentIns, 0, 17)
        Me.tloBMI.Controls.Add(Me.lblBMIHeight, 1, 10)
        Me.tloBMI.Controls.Add(Me.lblBMI, 1, 12)
        Me.tloBMI.Controls.Add(Me.lblBMIClass, 1, 14)
        Me.tloBMI.Location = New System.Drawing.Point(39, 84)
        Me.tloBMI.Name = "tloBMI"
        Me.tloBMI.RowCount = 18
        Me.tloBMI.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.101563!))
        Me.tloBMI.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.59375!))
        Me.tloBMI.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 3.90625!))
        Me.tloBMI.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.59375!))
        Me.tloBMI.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 3.515625!))
        Me.tloBMI.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.984375!))
        Me.tloBMI.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 3.515625!))
        Me.tloBMI.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.789063!))
        Me.tloBMI.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 3.710938!))
        Me.tloBMI.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.9375!))
        Me.tloBMI.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 3.710938!))
        Me.tloBMI.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.617188!))
        Me.tloBMI.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 3.710938!))
        Me.tloBMI.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.59375!))
        Me.tloBMI.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 3.710938!))
        Me.tloBMI.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.398438!))
        Me.tloBMI.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tloBMI.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tloBMI.Size = New System.Drawing.Size(538, 512)
        Me.tloBMI.TabIndex = 0
        '
        'lblBMIDate
        '
        Me.lblBMIDate.AutoSize = True
        Me.lblBMIDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBMIDate.ForeColor = System.Drawing.Color.White
        Me.lblBMIDate.Location = New System.Drawing.Point(3, 0)
        Me.lblBMIDate.Name = "lblBMIDate"
        Me.lblBMIDate.Size = New System.Drawing.Size(110, 16)
        Me.lblBMIDate.TabIndex = 0
        Me.lblBMIDate.Text = "Date when taken:"
        '
        'lblBMITime
        '
        Me.lblBMITime.AutoSize = True
        Me.lblBMITime.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBMITime.ForeColor = System.Drawing.Color.White
        Me.lblBMITime.Location = New System.Drawing.Point(3, 59)
        Me.lblBMITime.Name = "lblBMITime"
        Me.lblBMITime.Size = New System.Drawing.Size(112, 16)
        Me.lblBMITime.TabIndex = 0
        Me.lblBMITime.Text = "Time when taken:"
        '
        'lblBMIWeight
        '
        Me.lblBMIWeight.AutoSize = True
        Me.lblBMIWeight.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBMIWeight.ForeColor = System.Drawing.Color.White
        Me.lblBMIWeight.Location = New System.Drawing.Point(3, 117)
        Me.lblBMIWeight.Name = "lblBMIWeight"
        Me.lblBMIWeight.Size = New System.Drawing.Size(82, 16)
        Me.lblBMIWeight.TabIndex = 0
        Me.lblBMIWeight.Text = "Weight (lbs):"
        '
        'lblBMIHeightFeet
        '
        Me.lblBMIHeightFeet.AutoSize = True
        Me.lblBMIHeightFeet.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBMIHeightFeet.ForeColor = System.Drawing.Color.White
        Me.lblBMIHeightFeet.Location = New System.Drawing.Point(3, 175)
        Me.lblBMIHeightFeet.Name = "lblBMIHeightFeet"
        Me.lblBMIHeightFeet.Size = New System.Drawing.Size(80, 16)
        Me.lblBMIHeightFeet.TabIndex = 0
        Me.lblBMIHeightFeet.Text = "Height Feet:"
        '
        'lblBMIHeightInches
        '
        Me.lblBMIHeightInches.AutoSize = True
        Me.lblBMIHeightInches.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBMIHeightInches.ForeColor = System.Drawing.Color.White
        Me.lblBMIHeightInches.Location = New System.Drawing.Point(3, 232)
        Me.lblBMIHeightInches.Name = "lblBMIHeightInches"
        Me.lblBMIHeightInches.Size = New System.Drawing.Size(92, 16)
        Me.lblBMIHeightInches.TabIndex = 0
        Me.lblBMIHeightInches.Text = "Height Inches:"
        '
        'lblBMIHeightLabel
        '
        Me.lblBMIHeightLabel.AutoSize = True
        Me.lblBMIHeightLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBMIHeightLabel.ForeColor = System.Drawing.Color.White
        Me.lblBMIHeightLabel.Location = New System.Drawing.Point(3, 300)
        Me.lblBMIHeightLabel.Name = "lblBMIHeightLabel"
        Me.lblBMIHeightLabel.Size = New System.Drawing.Size(172, 16)
        Me.lblBMIHeightLabel.TabIndex = 0
        Me.lblBMIHeightLabel.Text = "Calculated Height in Inches:"
        '
        'lblBMIBMIlabel
        '
        Me.lblBMIBMIlabel.AutoSize = True
        Me.lblBMIBMIlabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBMIBMIlabel.ForeColor = System.Drawing.Color.White
        Me.lblBMIBMIlabel.Location = New System.Drawing.Point(3, 352)
        Me.lblBMIBMIlabel.Name = "lblBMIBMIlabel"
        Me.lblBMIBMIlabel.Size = New System.Drawing.Size(148, 16)
        Me.lblBMIBMIlabel.TabIndex = 0
        Me.lblBMIBMIlabel.Text = "Body Mass Index (BMI):"
        '
        'lblBMIClassLabel
        '
        Me.lblBMIClassLabel.AutoSize = True
        Me.lblBMIClassLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBMIClassLabel.ForeColor = System.Drawing.Color.White
        Me.lblBMIClassLabel.Location = New System.Drawing.Point(3, 409)
        Me.lblBMIClassLabel.Name = "lblBMIClassLabel"
        Me.lblBMIClassLabel.Size = New System.Drawing.Size(71, 15)
        Me.lblBMIClassLabel.TabIndex = 0
        Me.lblBMIClassLabel.Text = "BMI Class:"
        '
        'lblBMIDateIns
        '
        Me.lblBMIDateIns.AutoSize = True
        Me.lblBMIDateIns.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBMIDateIns.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblBMIDateIns.Location = New System.Drawing.Point(3, 19)
        Me.lblBMIDateIns.Name = "lblBMIDateIns"
        Me.lblBMIDateIns.Size = New System.Drawing.Size(266, 32)
        Me.lblBMIDateIns.TabIndex = 1
        Me.lblBMIDateIns.Text = "Please select the date from the Calendar at the right when the information was ta" & _
    "ken."
        '
        'lblBMITimeIns
        '
        Me.lblBMITimeIns.AutoSize = True
        Me.lblBMITimeIns.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBMITimeIns.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblBMITimeIns.Location = New System.Drawing.Point(3, 77)
        Me.lblBMITimeIns.Name = "lblBMITimeIns"
        Me.lblBMITimeIns.Size = New System.Drawing.Size(275, 32)
        Me.lblBMITimeIns.TabIndex = 1
        Me.lblBMITimeIns.Text = "Please select the approximate time when the stats were taken."
        '
        'lblBMIWeightIns
        '
        Me.lblBMIWeightIns.AutoSize = True
        Me.lblBMIWeightIns.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBMIWeightIns.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblBMIWeightIns.Location = New System.Drawing.Point(3, 133)
        Me.lblBMIWeightIns.Name = "lblBMIWeightIns"
        Me.lblBMIWeightIns.Size = New System.Drawing.Size(278, 32)
        Me.lblBMIWeightIns.TabIndex = 1
        Me.lblBMIWeightIns.Text = "Please enter the value recorded for Weight in pounds at this time."
        '
        'lblBMIHeightFeetIns
        '
        Me.lblBMIHeightFeetIns.AutoSize = True
        Me.lblBMIHeightFeetIns.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBMIHeightFeetIns.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblBMIHeightFeetIns.Location = New System.Drawing.Point(3, 191)
        Me.lblBMIHeightFeetIns.Name = "lblBMIHeightFeetIns"
        Me.lblBMIHeightFeetIns.Size = New System.Drawing.Size(270, 32)
        Me.lblBMIHeightFeetIns.TabIndex = 1
        Me.lblBMIHeightFeetIns.Text = "For convenience, enter feet here and inches below, result will be calculated."
        '
        'lblBMIHeightInchesIns
        '
        Me.lblBMIHeightInchesIns.AutoSize = True
        Me.lblBMIHeightInchesIns.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBMIHeightInchesIns.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblBMIHeightInchesIns.Location = New System.Drawing.Point(3, 249)
        Me.lblBMIHeightInchesIns.Name = "lblBMIHeightInchesIns"
        Me.lblBMIHeightInchesIns.Size = New System.Drawing.Size(272, 32)
        Me.lblBMIHeightInchesIns.TabIndex = 1
        Me.lblBMIHeightInchesIns.Text = "Please enter the value recorded for height in inches. "
        '
        'lblBMIHeightIns
        '
        Me.lblBMIHeightIns.AutoSize = True
        Me.lblBMIHeightIns.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBMIHeightIns.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblBMIHeightIns.Location = New System.Drawing.Point(3, 317)
        Me.lblBMIHeightIns.Name = "lblBMIHeightIns"
        Me.lblBMIHeightIns.Size = New System.Drawing.Size(238, 16)
        Me.lblBMIHeightIns.TabIndex = 1
        Me.lblBMIHeightIns.Text = "This is your calculated height in Inches."
        '
        'lblBMIBMIIns
        '
        Me.lblBMIBMIIns.AutoSize = True
        Me.lblBMIBMIIns.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBMIBMIIns.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblBMIBMIIns.Location = New System.Drawing.Point(3, 369)
        Me.lblBMIBMIIns.Name = "lblBMIBMIIns"
        Me.lblBMIBMIIns.Size = New System.Drawing.Size(261, 32)
        Me.lblBMIBMIIns.TabIndex = 1
        Me.lblBMIBMIIns.Text = "If you have entered weight/height info, your calculated BMI will be shown here."
        '
        'lblBMIClassIns
        '
        Me.lblBMIClassIns.AutoSize = True
        Me.lblBMIClassIns.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBMIClassIns.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblBMIClassIns.Location = New System.Drawing.Point(3, 424)
        Me.lblBMIClassIns.Name = "lblBMIClassIns"
        Me.lblBMIClassIns.Size = New System.Drawing.Size(274, 32)
        Me.lblBMIClassIns.TabIndex = 1
        Me.lblBMIClassIns.Text = "Using BMI and Gender from main form, class is generated here."
        '
        'dtpBMIDate
        '
        Me.dtpBMIDate.Location = New System.Drawing.Point(288, 3)
        Me.dtpBMIDate.Name = "dtpBMIDate"
        Me.dtpBMIDate.Size = New System.Drawing.Size(200, 20)
        Me.dtpBMIDate.TabIndex = 0
        Me.dtpBMIDate.Value = New Date(2012, 8, 1, 0, 0, 0, 0)
        '
        'dtpBMITime
        '
        Me.dtpBMITime.CustomFormat = "hh:mm tt"
        Me.dtpBMITime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpBMITime.Location = New System.Drawing.Point(288, 62)
        Me.dtpBMITime.Name = "dtpBMITime"
        Me.dtpBMITime.ShowUpDown = True
        Me.dtpBMITime.Size = New System.Drawing.Size(100, 20)
        Me.dtpBMITime.TabIndex = 1
        '
        'txtBMIWeight
        '
        Me.txtBMIWeight.Location = New System.Drawing.Point(288, 120)
        Me.txtBMIWeight.Name = "txtBMIWeight"
        Me.txtBMIWeight.Size = New System.Drawing.Size(100, 20)
        Me.txtBMIWeight.TabIndex = 2
        '
        'txtBMIHeightFeet
        '
        Me.txtBMIHeightFeet.Location = New System.Drawing.Point(288, 178)
        Me.txtBMIHeightFeet.Name = "txtBMIHeightFeet"
        Me.txtBMIHeightFeet.Size = New System.Drawing.Size(100, 20)
        Me.txtBMIHeightFeet.TabIndex = 3
        '
        'txtBMIHeightInches
        '
        Me.txtBMIHeightInches.Location = New System.Drawing.Point(288, 235)
        Me.txtBMIHeightInches.Name = "txtBMIHeightInches"
        Me.txtBMIHeightInches.Size = New System.Drawing.Size(100, 20)
        Me.txtBMIHeightInches.TabIndex = 4
        '
        'lblBMIComment
        '
        Me.lblBMIComment.AutoSize = True
        Me.lblBMIComment.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBMIComment.ForeColor = System.Drawing.Color.White
        Me.lblBMIComment.Location = New System.Drawing.Point(3, 463)
        Me.lblBMIComment.Name = "lblBMIComment"
        Me.lblBMIComment.Size = New System.Drawing.Size(147, 16)
        Me.lblBMIComment.TabIndex = 0
        Me.lblBMIComment.Text = "Comment/Please Note:"
        '
        'txtBMIComment
        '
        Me.txtBMIComment.Location = New System.Drawing.Point(288, 466)
        Me.txtBMIComment.Name = "txtBMIComment"
        Me.txtBMIComment.Size = New System.Drawing.Size(247, 20)
        Me.txtBMIComment.TabIndex = 8
        '
        'lblBMICommentIns
        '
        Me.lblBMICommentIns.AutoSize = True
        Me.lblBMICommentIns.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBMICommentIns.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblBMICommentIns.Location = New System.Drawing.Point(3, 483)
        Me.lblBMICommentIns.Name = "lblBMICommentIns"
        Me.lblBMICommentIns.Size = New System.Drawing.Size(231, 16)
        Me.lblBMICommentIns.TabIndex = 1
        Me.lblBMICommentIns.Text = "Enter any additional comment or note." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'lblBMIHeight
        '
        Me.lblBMIHeight.AutoSize = True
        Me.lblBMIHeight.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBMIHeight.ForeColor = System.Drawing.Color.White
        Me.lblBMIHeight.Location = New System.Drawing.Point(288, 300)
        Me.lblBMIHeight.Name = "lblBMIHeight"
        Me.lblBMIHeight.Size = New System.Drawing.Size(160, 16)
        Me.lblBMIHeight.TabIndex = 0
        Me.lblBMIHeight.Text = "[Height - to be calculated]"
        '
        'lblBMI
        '
        Me.lblBMI.AutoSize = True
        Me.lblBMI.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBMI.ForeColor = System.Drawing.Color.White
        Me.lblBMI.Location = New System.Drawing.Point(288, 352)
        Me.lblBMI.Name = "lblBMI"
        Me.lblBMI.Size = New System.Drawing.Size(144, 16)
        Me.lblBMI.TabIndex = 0
        Me.lblBMI.Text = "[BMI - to be calculated]"
        '
        'lblBMIClass
        '
        Me.lblBMIClass.AutoSize = True
        Me.lblBMIClass.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBMIClass.ForeColor = System.Drawing.Color.White
        Me.lblBMIClass.Location = New System.Drawing.Point(288, 409)
        Me.lblBMIClass.Name = "lblBMIClass"
        Me.lblBMIClass.Size = New System.Drawing.Size(181, 15)
        Me.lblBMIClass.TabIndex = 0
        Me.lblBMIClass.Text = "[BMI Class - to be calculated]"
        '
        'ErrProviderBMI
        '
        Me.ErrProviderBMI.ContainerControl = Me
        '
        'DialogBMIForm
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(75, Byte), Integer))
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(609, 653)
        Me.Controls.Add(Me.tloBMI)
        Me.Controls.Add(Me.lblBMITitle)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogBMIForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Enter or Edit BMI Information"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.tloBMI.ResumeLayout(False)
        Me.tloBMI.PerformLayout()
        CType(Me.ErrProviderBMI, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents lblBMITitle As System.Windows.Forms.Label
    Friend WithEvents tloBMI As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblBMIDate As System.Windows.Forms.Label
    Friend WithEvents lblBMITime As System.Windows.Forms.Label
    Friend WithEvents lblBMIWeight As System.Windows.Forms.Label
    Friend WithEvents lblBMIHeightFeet As System.Windows.Forms.Label
    Friend WithEvents lblBMIHeightInches As System.Windows.Forms.Label
    Friend WithEvents lblBMIHeightLabel As System.Windows.Forms.Label
    Friend WithEvents lblBMIBMIlabel As System.Windows.Forms.Label
    Friend WithEvents lblBMIClassLabel As System.Windows.Forms.Label
    Friend WithEvents lblBMIDateIns As System.Windows.Forms.Label
    Friend WithEvents lblBMITimeIns As System.Windows.Forms.Label
    Friend WithEvents lblBMIWeightIns As System.Windows.Forms.Label
    Friend WithEvents lblBMIHeightFeetIns As System.Windows.Forms.Label
    Friend WithEvents lblBMIHeightInchesIns As System.Windows.Forms.Label
    Friend WithEvents lblBMIHeightIns As System.Windows.Forms.Label
    Friend WithEvents lblBMIBMIIns As System.Windows.Forms.Label
    Friend WithEvents lblBMIClassIns As System.Windows.Forms.Label
    Friend WithEvents dtpBMIDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpBMITime As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtBMIWeight As System.Windows.Forms.TextBox
    Friend WithEvents txtBMIHeightFeet As System.Windows.Forms.TextBox
    Friend WithEvents txtBMIHeightInches As System.Windows.Forms.TextBox
    Friend WithEvents ErrProviderBMI As System.Windows.Forms.ErrorProvider
    Friend WithEvents lblBMIComment As System.Windows.Forms.Label
    Friend WithEvents txtBMIComment As System.Windows.Forms.TextBox
    Friend WithEvents lblBMICommentIns As System.Windows.Forms.Label
    Friend WithEvents lblBMIHeight As System.Windows.Forms.Label
    Friend WithEvents lblBMI As System.Windows.Forms.Label
    Friend WithEvents lblBMIClass As System.Windows.Forms.Label

End Class
