Option Explicit On

'Branding the splash screen with version info
Partial Class PellaNiaSplashScreen

    Private Sub PellaNiaSplashScreen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Set the title of the application. 
        'The AssemblyInfo for this project does not have a title defined
        'so Application Info Title defaults to EXE name. 
        If My.Application.Info.Title <> "" Then
            ApplicationTitle.Text = My.Application.Info.Title
        Else
            ApplicationTitle.Text = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If


        'Update Version information 
        Version.Text = System.String.Format(Version.Text, My.Application.Info.Version.Major, My.Application.Info.Version.Minor)
        Copyright.Text = My.Application.Info.Copyright
        DotNetVersion.Text = My.Application.Info.Trademark

    End Sub

End Class
