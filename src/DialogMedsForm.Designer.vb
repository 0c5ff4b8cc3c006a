<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogMedsForm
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
        Me.tloPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblMedNameHelp = New System.Windows.Forms.Label()
        Me.lblMedReasonHelp = New System.Windows.Forms.Label()
        Me.lblMedTypeHelp = New System.Windows.Forms.Label()
        Me.lblMedDosageHelp = New System.Windows.Forms.Label()
        Me.lblWhenTakenHelp = New System.Windows.Forms.Label()
        Me.lblWhereHelp = New System.Windows.Forms.Label()
        Me.txtMedComment = New System.Windows.Forms.TextBox()
        Me.lblMedCommentHelp = New System.Windows.Forms.Label()
        Me.txtMedName = New System.Windows.Forms.TextBox()
        Me.lblMedName = New System.Windows.Forms.Label()
        Me.lblMedReason = New System.Windows.Forms.Label()
        Me.txtMedReason = New System.Windows.Forms.TextBox()
        Me.lblMedType = New System.Windows.Forms.Label()
        Me.lblMedDosage = New System.Windows.Forms.Label()
        Me.txtMedDosage = New System.Windows.Forms.TextBox()
        Me.lblMedWhenTaken = New System.Windows.Forms.Label()
        Me.cmbMedWhenTaken = New System.Windows.Forms.ComboBox()
        Me.lblWhereStored = New System.Windows.Forms.Label()
        Me.cmbMedWhere = New System.Windows.Forms.ComboBox()
        Me.lblMedPleaseNote = New System.Windows.Forms.Label()
        Me.cmbMedsType = New System.Windows.Forms.ComboBox()
        Me.lblMedTitle = New System.Windows.Forms.Label()
        Me.ErrProviderMedsForm = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TableLayoutPanel1.SuspendLayout()
        Me.tloPanel1.SuspendLayout()
        CType(Me.ErrProviderMedsForm, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.OK_Button.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(75, Byte), Integer))
        Me.OK_Button.ForeColor = System.Drawing.Color.DarkSlateGray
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
        Me.Cancel_Button.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Cancel"
        Me.Cancel_Button.UseVisualStyleBackColor = True
        '
        'tloPanel1
        '
        Me.tloPanel1.ColumnCount = 2
        Me.tloPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 46.46098!))
        Me.tloPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 53.53902!))
        Me.tloPanel1.Controls.Add(Me.lblMedNameHelp, 0, 1)
        Me.tloPanel1.Controls.Add(Me.lblMedReasonHelp, 0, 3)
        Me.tloPanel1.Controls.Add(Me.lblMedTypeHelp, 0, 5)
        Me.tloPanel1.Controls.Add(Me.lblMedDosageHelp, 0, 7)
        Me.tloPanel1.Controls.Add(Me.lblWhenTakenHelp, 0, 9)
        Me.tloPanel1.Controls.Add(Me.lblWhereHelp, 0, 11)
        Me.tloPanel1.Controls.Add(Me.txtMedComment, 1, 13)
        Me.tloPanel1.Controls.Add(Me.lblMedCommentHelp, 0, 13)
        Me.tloPanel1.Controls.Add(Me.txtMedName, 1, 0)
        Me.tloPanel1.Controls.Add(Me.lblMedName, 0, 0)
        Me.tloPanel1.Controls.Add(Me.lblMedReason, 0, 2)
        Me.tloPanel1.Controls.Add(Me.txtMedReason, 1, 2)
        Me.tloPanel1.Controls.Add(Me.lblMedType, 0, 4)
        Me.tloPanel1.Controls.Add(Me.lblMedDosage, 0, 6)
        Me.tloPanel1.Controls.Add(Me.txtMedDosage, 1, 6)
        Me.tloPanel1.Controls.Add(Me.lblMedWhenTaken, 0, 8)
        Me.tloPanel1.Controls.Add(Me.cmbMedWhenTaken, 1, 8)
        Me.tloPanel1.Controls.Add(Me.lblWhereStored, 0, 10)
        Me.tloPanel1.Controls.Add(Me.cmbMedWhere, 1, 10)
        Me.tloPanel1.Controls.Add(Me.lblMedPleaseNote, 0, 12)
        Me.tloPanel1.Controls.Add(Me.cmbMedsType, 1, 4)
        Me.tloPanel1.Location = New System.Drawing.Point(39, 84)
        Me.tloPanel1.Name = "tloPanel1"
        Me.tloPanel1.RowCount = 14
        Me.tloPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tloPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.tloPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.tloPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.tloPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.tloPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.tloPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.tloPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.tloPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tloPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.tloPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tloPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28572!))
        Me.tloPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tloPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 14.28571!))
        Me.tloPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tloPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tloPanel1.Size = New System.Drawing.Size(551, 512)
        Me.tloPanel1.TabIndex = 0
        '
        'lblMedNameHelp
        '
        Me.lblMedNameHelp.AutoSize = True
        Me.lblMedNameHelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMedNameHelp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblMedNameHelp.Location = New System.Drawing.Point(3, 20)
        Me.lblMedNameHelp.Name = "lblMedNameHelp"
        Me.lblMedNameHelp.Size = New System.Drawing.Size(242, 32)
        Me.lblMedNameHelp.TabIndex = 9
        Me.lblMedNameHelp.Text = "Please enter the name of the Medicine (Brand or Generic) in the box to the right." &
    vbCrLf
        '
        'lblMedReasonHelp
        '
        Me.lblMedReasonHelp.AutoSize = True
        Me.lblMedReasonHelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMedReasonHelp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblMedReasonHelp.Location = New System.Drawing.Point(3, 96)
        Me.lblMedReasonHelp.Name = "lblMedReasonHelp"
        Me.lblMedReasonHelp.Size = New System.Drawing.Size(233, 48)
        Me.lblMedReasonHelp.TabIndex = 10
        Me.lblMedReasonHelp.Text = "Please enter the Reason why you are taking this Medication. e.g. to control blood " &
    "pressure."
        '
        'lblMedTypeHelp
        '
        Me.lblMedTypeHelp.AutoSize = True
        Me.lblMedTypeHelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMedTypeHelp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblMedTypeHelp.Location = New System.Drawing.Point(3, 172)
        Me.lblMedTypeHelp.Name = "lblMedTypeHelp"
        Me.lblMedTypeHelp.Size = New System.Drawing.Size(247, 32)
        Me.lblMedTypeHelp.TabIndex = 11
        Me.lblMedTypeHelp.Text = "Please select the Type of Medicine from one of the three selections provided."
        '
        'lblMedDosageHelp
        '
        Me.lblMedDosageHelp.AutoSize = True
        Me.lblMedDosageHelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMedDosageHelp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblMedDosageHelp.Location = New System.Drawing.Point(3, 246)
        Me.lblMedDosageHelp.Name = "lblMedDosageHelp"
        Me.lblMedDosageHelp.Size = New System.Drawing.Size(247, 32)
        Me.lblMedDosageHelp.TabIndex = 12
        Me.lblMedDosageHelp.Text = "Please enter the dosage as prescribed.  Example: 10mg."
        '
        'lblWhenTakenHelp
        '
        Me.lblWhenTakenHelp.AutoSize = True
        Me.lblWhenTakenHelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWhenTakenHelp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblWhenTakenHelp.Location = New System.Drawing.Point(3, 317)
        Me.lblWhenTakenHelp.Name = "lblWhenTakenHelp"
        Me.lblWhenTakenHelp.Size = New System.Drawing.Size(232, 32)
        Me.lblWhenTakenHelp.TabIndex = 13
        Me.lblWhenTakenHelp.Text = "Select 'when taken' or enter your own. Example: Take 2 every 4 Hours."
        '
        'lblWhereHelp
        '
        Me.lblWhereHelp.AutoSize = True
        Me.lblWhereHelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWhereHelp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblWhereHelp.Location = New System.Drawing.Point(3, 388)
        Me.lblWhereHelp.Name = "lblWhereHelp"
        Me.lblWhereHelp.Size = New System.Drawing.Size(242, 32)
        Me.lblWhereHelp.TabIndex = 14
        Me.lblWhereHelp.Text = "Select 'where stored' or enter your own. Example: In Box"
        '
        'txtMedComment
        '
        Me.txtMedComment.Location = New System.Drawing.Point(258, 462)
        Me.txtMedComment.Name = "txtMedComment"
        Me.txtMedComment.Size = New System.Drawing.Size(255, 20)
        Me.txtMedComment.TabIndex = 6
        '
        'lblMedCommentHelp
        '
        Me.lblMedCommentHelp.AutoSize = True
        Me.lblMedCommentHelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMedCommentHelp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblMedCommentHelp.Location = New System.Drawing.Point(3, 459)
        Me.lblMedCommentHelp.Name = "lblMedCommentHelp"
        Me.lblMedCommentHelp.Size = New System.Drawing.Size(241, 32)
        Me.lblMedCommentHelp.TabIndex = 15
        Me.lblMedCommentHelp.Text = "Enter any other important comment you wish to add about this medicine."
        '
        'txtMedName
        '
        Me.txtMedName.Location = New System.Drawing.Point(258, 3)
        Me.txtMedName.Name = "txtMedName"
        Me.txtMedName.Size = New System.Drawing.Size(255, 20)
        Me.txtMedName.TabIndex = 0
        '
        'lblMedName
        '
        Me.lblMedName.AutoSize = True
        Me.lblMedName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMedName.ForeColor = System.Drawing.Color.White
        Me.lblMedName.Location = New System.Drawing.Point(3, 0)
        Me.lblMedName.Name = "lblMedName"
        Me.lblMedName.Size = New System.Drawing.Size(222, 16)
        Me.lblMedName.TabIndex = 16
        Me.lblMedName.Text = "Name of Medication (required):"
        '
        'lblMedReason
        '
        Me.lblMedReason.AutoSize = True
        Me.lblMedReason.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMedReason.ForeColor = System.Drawing.Color.White
        Me.lblMedReason.Location = New System.Drawing.Point(3, 71)
        Me.lblMedReason.Name = "lblMedReason"
        Me.lblMedReason.Size = New System.Drawing.Size(168, 16)
        Me.lblMedReason.TabIndex = 16
        Me.lblMedReason.Text = "Reason for Medication:"
        '
        'txtMedReason
        '
        Me.txtMedReason.Location = New System.Drawing.Point(258, 74)
        Me.txtMedReason.Name = "txtMedReason"
        Me.txtMedReason.Size = New System.Drawing.Size(200, 20)
        Me.txtMedReason.TabIndex = 1
        '
        'lblMedType
        '
        Me.lblMedType.AutoSize = True
        Me.lblMedType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMedType.ForeColor = System.Drawing.Color.White
        Me.lblMedType.Location = New System.Drawing.Point(3, 147)
        Me.lblMedType.Name = "lblMedType"
        Me.lblMedType.Size = New System.Drawing.Size(217, 16)
        Me.lblMedType.TabIndex = 16
        Me.lblMedType.Text = "Type of Medication (required):"
        '
        'lblMedDosage
        '
        Me.lblMedDosage.AutoSize = True
        Me.lblMedDosage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMedDosage.ForeColor = System.Drawing.Color.White
        Me.lblMedDosage.Location = New System.Drawing.Point(3, 223)
        Me.lblMedDosage.Name = "lblMedDosage"
        Me.lblMedDosage.Size = New System.Drawing.Size(67, 16)
        Me.lblMedDosage.TabIndex = 16
        Me.lblMedDosage.Text = "Dosage:"
        '
        'txtMedDosage
        '
        Me.txtMedDosage.Location = New System.Drawing.Point(258, 226)
        Me.txtMedDosage.Name = "txtMedDosage"
        Me.txtMedDosage.Size = New System.Drawing.Size(100, 20)
        Me.txtMedDosage.TabIndex = 3
        '
        'lblMedWhenTaken
        '
        Me.lblMedWhenTaken.AutoSize = True
        Me.lblMedWhenTaken.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMedWhenTaken.ForeColor = System.Drawing.Color.White
        Me.lblMedWhenTaken.Location = New System.Drawing.Point(3, 297)
        Me.lblMedWhenTaken.Name = "lblMedWhenTaken"
        Me.lblMedWhenTaken.Size = New System.Drawing.Size(99, 16)
        Me.lblMedWhenTaken.TabIndex = 16
        Me.lblMedWhenTaken.Text = "When Taken:"
        '
        'cmbMedWhenTaken
        '
        Me.cmbMedWhenTaken.FormattingEnabled = True
        Me.cmbMedWhenTaken.Items.AddRange(New Object() {"AM - Upon Rising", "AM - Before Breakfast", "AM - With Breakfast", "AM - After Breakfast", "AM - Before Lunch", "PM - With Lunch", "PM - After Lunch", "PM - Before Dinner", "PM - With Dinner", "PM - After Dinner", "PM - Before Retiring", "1 in AM, 1 in PM", "Before Meals", "After Meals", "As Needed", "1 With Meals"})
        Me.cmbMedWhenTaken.Location = New System.Drawing.Point(258, 300)
        Me.cmbMedWhenTaken.Name = "cmbMedWhenTaken"
        Me.cmbMedWhenTaken.Size = New System.Drawing.Size(255, 21)
        Me.cmbMedWhenTaken.TabIndex = 4
        '
        'lblWhereStored
        '
        Me.lblWhereStored.AutoSize = True
        Me.lblWhereStored.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWhereStored.ForeColor = System.Drawing.Color.White
        Me.lblWhereStored.Location = New System.Drawing.Point(3, 368)
        Me.lblWhereStored.Name = "lblWhereStored"
        Me.lblWhereStored.Size = New System.Drawing.Size(107, 16)
        Me.lblWhereStored.TabIndex = 16
        Me.lblWhereStored.Text = "Where Stored:"
        '
        'cmbMedWhere
        '
        Me.cmbMedWhere.FormattingEnabled = True
        Me.cmbMedWhere.Items.AddRange(New Object() {"In Medicine Cabinet", "In Kitchen", "In Bottles", "In Pillbox", "On Nightstand", "In Purse", "In Handbag"})
        Me.cmbMedWhere.Location = New System.Drawing.Point(258, 371)
        Me.cmbMedWhere.Name = "cmbMedWhere"
        Me.cmbMedWhere.Size = New System.Drawing.Size(255, 21)
        Me.cmbMedWhere.TabIndex = 5
        '
        'lblMedPleaseNote
        '
        Me.lblMedPleaseNote.AutoSize = True
        Me.lblMedPleaseNote.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMedPleaseNote.ForeColor = System.Drawing.Color.White
        Me.lblMedPleaseNote.Location = New System.Drawing.Point(3, 439)
        Me.lblMedPleaseNote.Name = "lblMedPleaseNote"
        Me.lblMedPleaseNote.Size = New System.Drawing.Size(98, 16)
        Me.lblMedPleaseNote.TabIndex = 16
        Me.lblMedPleaseNote.Text = "Please Note:"
        '
        'cmbMedsType
        '
        Me.cmbMedsType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMedsType.FormattingEnabled = True
        Me.cmbMedsType.Items.AddRange(New Object() {"OTC - Over the Counter", "Rx - Prescription Brand Name", "RxG - Prescription Generic"})
        Me.cmbMedsType.Location = New System.Drawing.Point(258, 150)
        Me.cmbMedsType.Name = "cmbMedsType"
        Me.cmbMedsType.Size = New System.Drawing.Size(255, 21)
        Me.cmbMedsType.TabIndex = 2
        '
        'lblMedTitle
        '
        Me.lblMedTitle.AutoSize = True
        Me.lblMedTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMedTitle.ForeColor = System.Drawing.Color.White
        Me.lblMedTitle.Location = New System.Drawing.Point(41, 35)
        Me.lblMedTitle.Name = "lblMedTitle"
        Me.lblMedTitle.Size = New System.Drawing.Size(506, 20)
        Me.lblMedTitle.TabIndex = 2
        Me.lblMedTitle.Text = "Please enter the information according to instructions, 'OK' when done."
        '
        'ErrProviderMedsForm
        '
        Me.ErrProviderMedsForm.ContainerControl = Me
        '
        'DialogMedsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(75, Byte), Integer))
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(609, 653)
        Me.Controls.Add(Me.lblMedTitle)
        Me.Controls.Add(Me.tloPanel1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogMedsForm"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Edit or Enter a Medication"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.tloPanel1.ResumeLayout(False)
        Me.tloPanel1.PerformLayout()
        CType(Me.ErrProviderMedsForm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents tloPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblMedNameHelp As System.Windows.Forms.Label
    Friend WithEvents lblMedReasonHelp As System.Windows.Forms.Label
    Friend WithEvents lblMedTypeHelp As System.Windows.Forms.Label
    Friend WithEvents txtMedDosage As System.Windows.Forms.TextBox
    Friend WithEvents lblMedDosageHelp As System.Windows.Forms.Label
    Friend WithEvents cmbMedWhenTaken As System.Windows.Forms.ComboBox
    Friend WithEvents lblWhenTakenHelp As System.Windows.Forms.Label
    Friend WithEvents cmbMedWhere As System.Windows.Forms.ComboBox
    Friend WithEvents lblWhereHelp As System.Windows.Forms.Label
    Friend WithEvents txtMedComment As System.Windows.Forms.TextBox
    Friend WithEvents lblMedCommentHelp As System.Windows.Forms.Label
    Friend WithEvents txtMedName As System.Windows.Forms.TextBox
    Friend WithEvents lblMedName As System.Windows.Forms.Label
    Friend WithEvents lblMedReason As System.Windows.Forms.Label
    Friend WithEvents txtMedReason As System.Windows.Forms.TextBox
    Friend WithEvents lblMedTitle As System.Windows.Forms.Label
    Friend WithEvents lblMedType As System.Windows.Forms.Label
    Friend WithEvents lblMedDosage As System.Windows.Forms.Label
    Friend WithEvents lblMedWhenTaken As System.Windows.Forms.Label
    Friend WithEvents lblWhereStored As System.Windows.Forms.Label
    Friend WithEvents lblMedPleaseNote As System.Windows.Forms.Label
    Friend WithEvents cmbMedsType As System.Windows.Forms.ComboBox
    Friend WithEvents ErrProviderMedsForm As System.Windows.Forms.ErrorProvider
End Class
