Imports System.IO   ' these are required for RichTextBox file io
Public Class DialogLicForm

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' The caller of ShowDialog receives OK as the result.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub DialogLicForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Use RichTextBox file io to load license agreement
        Using llic As New System.IO.FileStream(My.Forms.Main.LicFile, System.IO.FileMode.Open, System.IO.FileAccess.Read, System.IO.FileShare.ReadWrite)
            ' The stream must contain RTF, because RichText mode rejects other content.
            rtbLicAgmt.LoadFile(llic, RichTextBoxStreamType.RichText)
        End Using
    End Sub
End Class
