Imports System.Reflection
Imports System.Threading

''' <summary>
''' Test helper: runs a test's window work on a thread of its own (so each test gets fresh default
''' form instances) and answers the modal windows that the program opens, recording their text.
''' </summary>
Public Class Ui
    Public ReadOnly Texts As New List(Of String)
    Private ReadOnly replies As New Queue(Of Action(Of Form))
    Private ReadOnly seen As New HashSet(Of Form)
    Private WithEvents Clock As New System.Windows.Forms.Timer With {.Interval = 40}

    Public Shared ReadOnly Ok As Action(Of Form) = Sub(f) f.DialogResult = DialogResult.OK
    Public Shared ReadOnly Cancel As Action(Of Form) = Sub(f) f.DialogResult = DialogResult.Cancel

    Public Shared Sub Run(body As Action)
        Dim failure As Exception = Nothing
        Dim t As New Thread(Sub()
                                Try
                                    body()
                                Catch ex As Exception
                                    failure = ex
                                End Try
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        t.Join()
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>Answers the coming modal windows in order; any window past the list gets OK.</summary>
    Public Sub New(ParamArray answers() As Action(Of Form))
        For Each a In answers
            replies.Enqueue(a)
        Next
        Clock.Start()
    End Sub

    ''' <summary>Chooses a file in a file dialog and presses its Open or Save button.</summary>
    Public Shared Function Choose(dlg As FileDialog, path As String) As Action(Of Form)
        Return Sub(f)
                   Field(Of ComboBox)(dlg, "fileNameComboBox").Text = path
                   Field(Of Button)(dlg, "openSaveButton").PerformClick()
               End Sub
    End Function

    Public Shared Function Field(Of T)(owner As Object, name As String) As T
        Dim ty = owner.GetType()
        Dim found = ty.GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance)
        Do While found Is Nothing
            ty = ty.BaseType
            found = ty.GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance)
        Loop
        Return CType(found.GetValue(owner), T)
    End Function

    ''' <summary>Raises a protected On... event method of a control, as the window system would.</summary>
    Public Shared Sub Raise(target As Control, method As String, args As EventArgs)
        GetType(Control).GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, New Type() {args.GetType()}, Nothing).Invoke(target, New Object() {args})
    End Sub

    Private Sub Clock_Tick(sender As Object, e As EventArgs) Handles Clock.Tick
        For Each f As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form)())
            If f.Modal AndAlso f.Visible AndAlso seen.Add(f) Then
                AddHandler f.FormClosed, Sub() seen.Remove(f)
                Texts.Add(If(f.GetType().Name = "MessageBoxForm", Field(Of String)(f, "msgbox_text"), f.Text))
                If replies.Count > 0 Then replies.Dequeue()(f) Else Ok(f)
                Exit For
            End If
        Next
    End Sub

    Public Sub Done()
        Clock.Stop()
    End Sub
End Class
