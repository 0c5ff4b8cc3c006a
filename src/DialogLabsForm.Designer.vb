<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogLabsForm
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
        Me.lblLabsTitle = New System.Windows.Forms.Label()
        Me.tloLabs = New System.Windows.Forms.TableLayoutPanel()
        Me.lblLabsDate = New System.Windows.Forms.Label()
        Me.lblLabsTime = New System.Windows.Forms.Label()
        Me.lblLabsType = New System.Windows.Forms.Label()
        Me.lblLabsDesc = New System.Windows.Forms.Label()
        Me.lblLabsComment = New System.Windows.Forms.Label()
        Me.lblLabsDateIns = New System.Windows.Forms.Label()
        Me.lblLabsTimeIns = New System.Windows.Forms.Label()
        Me.lblLabsTypeIns = New System.Windows.Forms.Label()
        Me.lblLabsDescIns = New System.Windows.Forms.Label()
        Me.lblLabsCommentIns = New System.Windows.Forms.Label()
        Me.dtpLabsDate = New System.Windows.Forms.DateTimePicker()
        Me.dtpLabsTime = New System.Windows.Forms.DateTimePicker()
        Me.txtLabsDesc = New System.Windows.Forms.TextBox()
        Me.txtLabsComment = New System.Windows.Forms.TextBox()
        Me.cmbLabsType = New System.Windows.Forms.ComboBox()
        Me.ErrProviderLabs = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TableLayoutPanel1.SuspendLayout()
        Me.tloLabs.SuspendLayout()
        CType(Me.ErrProviderLabs, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'lblLabsTitle
        '
        Me.lblLabsTitle.AutoSize = True
        Me.lblLabsTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLabsTitle.ForeColor = System.Drawing.Color.White
        Me.lblLabsTitle.Location = New System.Drawing.Point(41, 35)
        Me.lblLabsTitle.Name = "lblLabsTitle"
        Me.lblLabsTitle.Size = New System.Drawing.Size(506, 20)
        Me.lblLabsTitle.TabIndex = 3
        Me.lblLabsTitle.Text = "Please enter the information according to instructions, 'OK' when done."
        '
        'tloLabs
        '
        Me.tloLabs.ColumnCount = 2
        Me.tloLabs.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 49.07063!))
        Me.tloLabs.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.92937!))
        Me.tloLabs.Controls.Add(Me.lblLabsDate, 0, 0)
        Me.tloLabs.Controls.Add(Me.lblLabsTime, 0, 2)
        Me.tloLabs.Controls.Add(Me.lblLabsType, 0, 4)
        Me.tloLabs.Controls.Add(Me.lblLabsDesc, 0, 6)
        Me.tloLabs.Controls.Add(Me.lblLabsComment, 0, 8)
        Me.tloLabs.Controls.Add(Me.lblLabsDateIns, 0, 1)
        Me.tloLabs.Controls.Add(Me.lblLabsTimeIns, 0, 3)
        Me.tloLabs.Controls.Add(Me.lblLabsTypeIns, 0, 5)
        Me.tloLabs.Controls.Add(Me.lblLabsDescIns, 0, 7)
        Me.tloLabs.Controls.Add(Me.lblLabsCommentIns, 0, 9)
        Me.tloLabs.Controls.Add(Me.dtpLabsDate, 1, 0)
        Me.tloLabs.Controls.Add(Me.dtpLabsTime, 1, 2)
        Me.tloLabs.Controls.Add(Me.txtLabsDesc, 1, 6)
        Me.tloLabs.Controls.Add(Me.txtLabsComment, 1, 8)
        Me.tloLabs.Controls.Add(Me.cmbLabsType, 1, 4)
        Me.tloLabs.Location = New System.Drawing.Point(39, 84)
        Me.tloLabs.Name = "tloLabs"
        Me.tloLabs.RowCount = 18
        Me.tloLabs.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 4.101563!))
        Me.tloLabs.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.59375!))
        Me.tloLabs.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 3.90625!))
        Me.tloLabs.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.59375!))
        Me.tloLabs.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 3.515625!))
        Me.tloLabs.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.984375!))
        Me.tloLabs.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 3.515625!))
        Me.tloLabs.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.44708!))
        Me.tloLabs.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 3.671706!))
        Me.tloLabs.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.423326!))
        Me.tloLabs.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 3.710938!))
        Me.tloLabs.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 7.617188!))
        Me.tloLabs.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 3.710938!))
        Me.tloLabs.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.59375!))
        Me.tloLabs.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 3.320313!))
        Me.tloLabs.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 8.398438!))
        Me.tloLabs.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tloLabs.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tloLabs.Size = New System.Drawing.Size(538, 512)
        Me.tloLabs.TabIndex = 0
        '
        'lblLabsDate
        '
        Me.lblLabsDate.AutoSize = True
        Me.lblLabsDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLabsDate.ForeColor = System.Drawing.Color.White
        Me.lblLabsDate.Location = New System.Drawing.Point(3, 0)
        Me.lblLabsDate.Name = "lblLabsDate"
        Me.lblLabsDate.Size = New System.Drawing.Size(110, 16)
        Me.lblLabsDate.TabIndex = 0
        Me.lblLabsDate.Text = "Date when taken:"
        '
        'lblLabsTime
        '
        Me.lblLabsTime.AutoSize = True
        Me.lblLabsTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLabsTime.ForeColor = System.Drawing.Color.White
        Me.lblLabsTime.Location = New System.Drawing.Point(3, 59)
        Me.lblLabsTime.Name = "lblLabsTime"
        Me.lblLabsTime.Size = New System.Drawing.Size(112, 16)
        Me.lblLabsTime.TabIndex = 0
        Me.lblLabsTime.Text = "Time when taken:"
        '
        'lblLabsType
        '
        Me.lblLabsType.AutoSize = True
        Me.lblLabsType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLabsType.ForeColor = System.Drawing.Color.White
        Me.lblLabsType.Location = New System.Drawing.Point(3, 117)
        Me.lblLabsType.Name = "lblLabsType"
        Me.lblLabsType.Size = New System.Drawing.Size(43, 16)
        Me.lblLabsType.TabIndex = 0
        Me.lblLabsType.Text = "Type:"
        '
        'lblLabsDesc
        '
        Me.lblLabsDesc.AutoSize = True
        Me.lblLabsDesc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLabsDesc.ForeColor = System.Drawing.Color.White
        Me.lblLabsDesc.Location = New System.Drawing.Point(3, 175)
        Me.lblLabsDesc.Name = "lblLabsDesc"
        Me.lblLabsDesc.Size = New System.Drawing.Size(79, 16)
        Me.lblLabsDesc.TabIndex = 0
        Me.lblLabsDesc.Text = "Description:"
        '
        'lblLabsComment
        '
        Me.lblLabsComment.AutoSize = True
        Me.lblLabsComment.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLabsComment.ForeColor = System.Drawing.Color.White
        Me.lblLabsComment.Location = New System.Drawing.Point(3, 244)
        Me.lblLabsComment.Name = "lblLabsComment"
        Me.lblLabsComment.Size = New System.Drawing.Size(86, 16)
        Me.lblLabsComment.TabIndex = 0
        Me.lblLabsComment.Text = "Please Note:"
        '
        'lblLabsDateIns
        '
        Me.lblLabsDateIns.AutoSize = True
        Me.lblLabsDateIns.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLabsDateIns.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblLabsDateIns.Location = New System.Drawing.Point(3, 19)
        Me.lblLabsDateIns.Name = "lblLabsDateIns"
        Me.lblLabsDateIns.Size = New System.Drawing.Size(252, 32)
        Me.lblLabsDateIns.TabIndex = 1
        Me.lblLabsDateIns.Text = "Please select the date from the Calendar at the right when the vitals were taken." & _
    ""
        '
        'lblLabsTimeIns
        '
        Me.lblLabsTimeIns.AutoSize = True
        Me.lblLabsTimeIns.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLabsTimeIns.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblLabsTimeIns.Location = New System.Drawing.Point(3, 77)
        Me.lblLabsTimeIns.Name = "lblLabsTimeIns"
        Me.lblLabsTimeIns.Size = New System.Drawing.Size(254, 32)
        Me.lblLabsTimeIns.TabIndex = 1
        Me.lblLabsTimeIns.Text = "Please select the approximate time when the vitals were taken."
        '
        'lblLabsTypeIns
        '
        Me.lblLabsTypeIns.AutoSize = True
        Me.lblLabsTypeIns.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLabsTypeIns.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblLabsTypeIns.Location = New System.Drawing.Point(3, 133)
        Me.lblLabsTypeIns.Name = "lblLabsTypeIns"
        Me.lblLabsTypeIns.Size = New System.Drawing.Size(249, 32)
        Me.lblLabsTypeIns.TabIndex = 1
        Me.lblLabsTypeIns.Text = "Please enter the type of Lab, Procedure, X-Ray, Vaccine."
        '
        'lblLabsDescIns
        '
        Me.lblLabsDescIns.AutoSize = True
        Me.lblLabsDescIns.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLabsDescIns.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblLabsDescIns.Location = New System.Drawing.Point(3, 191)
        Me.lblLabsDescIns.Name = "lblLabsDescIns"
        Me.lblLabsDescIns.Size = New System.Drawing.Size(246, 48)
        Me.lblLabsDescIns.TabIndex = 1
        Me.lblLabsDescIns.Text = "Please describe the event, e.g. ""MRI of Right Shoulder"", ""Blood Test"", ""Tetanus Sho" & _
    "t"" or ""Seasonal Flu Shot""."
        '
        'lblLabsCommentIns
        '
        Me.lblLabsCommentIns.AutoSize = True
        Me.lblLabsCommentIns.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLabsCommentIns.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblLabsCommentIns.Location = New System.Drawing.Point(3, 261)
        Me.lblLabsCommentIns.Name = "lblLabsCommentIns"
        Me.lblLabsCommentIns.Size = New System.Drawing.Size(199, 32)
        Me.lblLabsCommentIns.TabIndex = 1
        Me.lblLabsCommentIns.Text = "Please enter any other pertinent information here."
        '
        'dtpLabsDate
        '
        Me.dtpLabsDate.Location = New System.Drawing.Point(266, 3)
        Me.dtpLabsDate.Name = "dtpLabsDate"
        Me.dtpLabsDate.Size = New System.Drawing.Size(200, 20)
        Me.dtpLabsDate.TabIndex = 0
        Me.dtpLabsDate.Value = New Date(2012, 8, 1, 0, 0, 0, 0)
        '
        'dtpLabsTime
        '
        Me.dtpLabsTime.CustomFormat = "hh:mm tt"
        Me.dtpLabsTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpLabsTime.Location = New System.Drawing.Point(266, 62)
        Me.dtpLabsTime.Name = "dtpLabsTime"
        Me.dtpLabsTime.ShowUpDown = True
        Me.dtpLabsTime.Size = New System.Drawing.Size(100, 20)
        Me.dtpLabsTime.TabIndex = 1
        '
        'txtLabsDesc
        '
        Me.txtLabsDesc.Location = New System.Drawing.Point(266, 178)
        Me.txtLabsDesc.Name = "txtLabsDesc"
        Me.txtLabsDesc.Size = New System.Drawing.Size(247, 20)
        Me.txtLabsDesc.TabIndex = 3
        '
        'txtLabsComment
        '
        Me.txtLabsComment.Location = New System.Drawing.Point(266, 247)
        Me.txtLabsComment.Name = "txtLabsComment"
        Me.txtLabsComment.Size = New System.Drawing.Size(247, 20)
        Me.txtLabsComment.TabIndex = 4
        '
        'cmbLabsType
        '
        Me.cmbLabsType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLabsType.FormattingEnabled = True
        Me.cmbLabsType.Location = New System.Drawing.Point(266, 120)
        Me.cmbLabsType.Name = "cmbLabsType"
        Me.cmbLabsType.Size = New System.Drawing.Size(247, 21)
        Me.cmbLabsType.TabIndex = 2
        '
        'ErrProviderLabs
        '
        Me.ErrProviderLabs.ContainerControl = Me
        '
        'DialogLabsForm
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(140, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(75, Byte), Integer))
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(609, 653)
        Me.Controls.Add(Me.tloLabs)
        Me.Controls.Add(Me.lblLabsTitle)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogLabsForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Enter or Edit Labs, Vaccines Information"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.tloLabs.ResumeLayout(False)
        Me.tloLabs.PerformLayout()
        CType(Me.ErrProviderLabs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents lblLabsTitle As System.Windows.Forms.Label
    Friend WithEvents tloLabs As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblLabsDate As System.Windows.Forms.Label
    Friend WithEvents lblLabsTime As System.Windows.Forms.Label
    Friend WithEvents lblLabsType As System.Windows.Forms.Label
    Friend WithEvents lblLabsDesc As System.Windows.Forms.Label
    Friend WithEvents lblLabsComment As System.Windows.Forms.Label
    Friend WithEvents lblLabsDateIns As System.Windows.Forms.Label
    Friend WithEvents lblLabsTimeIns As System.Windows.Forms.Label
    Friend WithEvents lblLabsTypeIns As System.Windows.Forms.Label
    Friend WithEvents lblLabsDescIns As System.Windows.Forms.Label
    Friend WithEvents lblLabsCommentIns As System.Windows.Forms.Label
    Friend WithEvents dtpLabsDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpLabsTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtLabsDesc As System.Windows.Forms.TextBox
    Friend WithEvents txtLabsComment As System.Windows.Forms.TextBox
    Friend WithEvents ErrProviderLabs As System.Windows.Forms.ErrorProvider
    Friend WithEvents cmbLabsType As System.Windows.Forms.ComboBox

End Class
