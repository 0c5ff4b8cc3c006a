''' <summary>
''' About box form that fills its caption and labels from the assembly information attributes when
''' it loads, and closes when OK is clicked.
''' </summary>
Public NotInheritable Class AboutHealthSnapShot

    Private Sub AboutHealthSnapShot_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Set the form title based on Assembly Attributes
        Dim applicationTitle As String
        ' An empty Title attribute falls back to the assembly name without an extension, so the
        ' caption still names the program.
        If My.Application.Info.Title <> "" Then
            applicationTitle = My.Application.Info.Title
        Else
            applicationTitle = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        Me.Text = String.Format("About {0}", applicationTitle)

        ' Initialize all of the text displayed on the About Box.
        Me.LabelProductName.Text = My.Application.Info.ProductName
        Me.LabelVersion.Text = String.Format("Version {0}", My.Application.Info.Version.ToString)
        Me.LabelCopyright.Text = My.Application.Info.Copyright
        Me.LabelTrademark.Text = My.Application.Info.Trademark
        Me.LabelCompanyName.Text = My.Application.Info.CompanyName
        Me.TextBoxDescription.Text = My.Application.Info.Description
    End Sub

    ''' <summary>
    ''' Closing the form is the only action; nothing is saved or returned.
    ''' </summary>
    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

End Class
