Imports System.Runtime.Serialization.Formatters.Binary
Imports MyHealthSnapShot
Imports MyHealthSnapShot.My

Public Class RecordTests
    ''' <summary>
    ''' The file that Save My Snapshot writes and Open My Snapshot reads without any file dialog.
    ''' </summary>
    Private Const MyFile As String = "dat/MyHRFile.dat"

    <Fact>
    Public Sub SaveMySnapshotThenOpenRestoresTheWholeRecord()
        Ui.Run(Sub()
                   ' Deleting first ensures that the open in the second window reads the file this
                   ' save wrote.
                   If File.Exists(MyFile) Then File.Delete(MyFile)
                   Dim m = Filled()
                   m.SaveMySSMenuItem.PerformClick()
                   Assert.True(m.HasBeenSaved)
                   ' The saved file must not hold the name as readable text.
                   Assert.DoesNotContain("FirstName value", File.ReadAllText(MyFile))
               End Sub)
        ' A second window starts empty, so AssertFilled passes only if opening restored every
        ' field from the file.
        Ui.Run(Sub()
                   Dim m = Shown()
                   m.OpenMySSToolStripMenuItem.PerformClick()
                   AssertFilled(m)
               End Sub)
    End Sub

    ''' <summary>
    ''' Saves a filled record through save, its file dialog answered with path, then opens that file in a
    ''' fresh window through open, which must show the whole record again.
    ''' </summary>
    Private Shared Sub SaveAndOpen(path As String, save As Action(Of Main), open As Action(Of Main))
        Ui.Run(Sub()
                   Dim m = Filled()
                   ' The file dialog answer returns path, so the save goes to the chosen file.
                   Dim answers As New Ui(Ui.Choose(m.SaveFileDialog1, path))
                   save(m)
                   answers.Done()
                   Assert.True(File.Exists(path))
               End Sub)
        Ui.Run(Sub()
                   Dim m = Shown()
                   Dim answers As New Ui(Ui.Choose(m.OpenRecordFileDialog, path))
                   open(m)
                   answers.Done()
                   AssertFilled(m)
               End Sub)
    End Sub

    <Fact>
    Public Sub OtherSnapshotSavesAndOpensTheChosenFile()
        ' Save Other and Open Other go through the file dialogs with the same chosen path.
        SaveAndOpen(Temp("other.dat"), Sub(m) m.SaveOtherSSMenuItem.PerformClick(), Sub(m) m.OpenOtherSSToolStripMenuItem.PerformClick())
    End Sub

    <Fact>
    Public Sub OldUnencryptedFileStillOpens()
        Dim old = Temp("old.dat")
        ' A file written straight with BinaryFormatter, as a list holding one HealthRecord, must
        ' still open.
        Dim rec As New HealthRecord With {.FirstName = "Ada", .LastName = "Old", .DateOfBirth = New Date(1950, 1, 2),
                                         .MedsTbl = New List(Of MedRecord), .VitalsTbl = New List(Of VitalsRecord),
                                         .BMITbl = New List(Of BMIRecord), .LabsTbl = New List(Of LabsRecord)}
        Ui.Run(Sub()
                   Dim m = Shown()
                   ' PhotoId is built inside the window because the conversion is a method of
                   ' Main.
                   rec.PhotoId = m.CvtBMtoByteA(New Bitmap(2, 2))
                   Using f = File.Create(old)
                       Call New BinaryFormatter().Serialize(f, New List(Of HealthRecord) From {rec})
                   End Using
                   Dim answers As New Ui(Ui.Choose(m.OpenRecordFileDialog, old))
                   m.OpenOtherSSToolStripMenuItem.PerformClick()
                   answers.Done()
                   Assert.True(m.HasBeenRestored)
                   Assert.Equal("Ada", m.txtFirstName.Text)
                   Assert.Equal("Old", m.txtLastName.Text)
                   Using f = File.Create(old)
                       ' A list of Probe has the same shape but a different element type. Opening
                       ' it must be refused with a message, and Probe.Made staying False shows the
                       ' refusal came before any Probe was built.
                       Call New BinaryFormatter().Serialize(f, New List(Of Probe) From {New Probe()})
                   End Using
                   answers = New Ui(Ui.Choose(m.OpenRecordFileDialog, old))
                   m.OpenOtherSSToolStripMenuItem.PerformClick()
                   answers.Done()
                   Assert.StartsWith("This is not a My Health Snapshot formatted file", answers.Texts(1))
                   Assert.False(Probe.Made)
               End Sub)
    End Sub

    ''' <summary>A type of no health record, which tells whether a file read has made one.</summary>
    <Serializable>
    Public Class Probe
        Implements Runtime.Serialization.IDeserializationCallback
        ''' <summary>
        ''' Shared, so it outlives the read and can be checked afterwards. Tests run one at a time,
        ''' so no other test sets it meanwhile.
        ''' </summary>
        Public Shared Made As Boolean

        Public Sub OnDeserialization(sender As Object) Implements Runtime.Serialization.IDeserializationCallback.OnDeserialization
            ' BinaryFormatter calls this once a graph holding a Probe has been built.
            Made = True
        End Sub
    End Class

    <Fact>
    Public Sub OpenWithoutAFileSaysNotFoundAndKeepsTheForm()
        Ui.Run(Sub()
                   ' With the default file gone, Open finds nothing, reports Record Not Found, and
                   ' leaves what was typed.
                   If File.Exists(MyFile) Then File.Delete(MyFile)
                   Dim m = Shown()
                   m.txtFirstName.Text = "Kept"
                   Dim answers As New Ui()
                   m.OpenMySSToolStripMenuItem.PerformClick()
                   answers.Done()
                   Assert.StartsWith("Record Not Found!", answers.Texts.Single())
                   Assert.Equal("Kept", m.txtFirstName.Text)
                   Assert.False(m.HasBeenRestored)
               End Sub)
    End Sub

    <Fact>
    Public Sub CtrlSSavesAndCtrlLOpensTheChosenFile()
        ' Control+S and Control+L raised on the main form save and open through the same file
        ' dialogs as the menu items.
        SaveAndOpen(Temp("keys.dat"), Sub(m) Ui.Raise(m, "OnKeyDown", New KeyEventArgs(Keys.Control Or Keys.S)),
                    Sub(m) Ui.Raise(m, "OnKeyDown", New KeyEventArgs(Keys.Control Or Keys.L)))
    End Sub

    <Fact>
    Public Sub ExportToXmlWritesTheRecord()
        Ui.Run(Sub()
                   File.Delete("xfr/mysnapshot.xml")
                   Dim m = Filled()
                   ' Export needs a saved record. The message gives the path with a backslash,
                   ' relative to the working directory.
                   m.SaveMySSMenuItem.PerformClick()
                   Dim answers As New Ui()
                   m.AdvancedXMLMenuItem.PerformClick()
                   answers.Done()
                   Assert.Equal("Saved File to XML in file: xfr\mysnapshot.xml", answers.Texts.Single())
                   Dim xml = File.ReadAllText("xfr/mysnapshot.xml")
                   Assert.Contains("<FirstName>FirstName value</FirstName>", xml)
                   Assert.Contains("<Mobile>Cell value</Mobile>", xml)
                   Assert.Contains("<MedName>Aspirin</MedName>", xml)
               End Sub)
    End Sub

    <Fact>
    Public Sub VCardIsRefusedBeforeSaveAndWithoutBothNamesThenWritten()
        Dim card = Temp("card.vcf")
        Ui.Run(Sub()
                   Dim m = Filled()
                   ' The two OKs answer the two refusals; the third answer picks the vCard path
                   ' for the only click that writes.
                   Dim answers As New Ui(Ui.Ok, Ui.Ok, Ui.Choose(m.SaveFileDialog1, card))
                   m.AdvancedVCardMenuItem.PerformClick()
                   m.SaveMySSMenuItem.PerformClick()
                   m.txtLastName.Text = ""
                   m.AdvancedVCardMenuItem.PerformClick()
                   m.txtLastName.Text = "Doe"
                   m.AdvancedVCardMenuItem.PerformClick()
                   answers.Done()
                   Assert.StartsWith("You must either SAVE or OPEN", answers.Texts(0))
                   Assert.StartsWith("You must have both First Name and Last Name", answers.Texts(1))
                   Dim text = File.ReadAllText(card)
                   For Each line In {"N:Doe;FirstName value;MiddleName value", "FN:FirstName value MiddleName value Doe",
                                     "TEL;HOME;VOICE:HomeTel value", "TEL;CELL;VOICE:Cell value",
                                     "ADR;WORK;PREF:;;StreetAddr value;City value;State value;Zip value",
                                     "BDAY:19600517", "EMAIL;PREF;INTERNET:Email value", "PHOTO;TYPE=JPEG;ENCODING=BASE64:"}
                       ' Endings are normalized to CRLF by turning LF into CRLF and then
                       ' collapsing a doubled CR. Each expected line is then matched whole,
                       ' whatever endings the file used.
                       Assert.Contains(line & vbCrLf, text.Replace(vbLf, vbCrLf).Replace(vbCr & vbCrLf, vbCrLf))
                   Next
                   ' The photo is written as the Base64 of the record's stored photo bytes.
                   Assert.Contains(m.CvtByteAtoBase64(m.HR(0).PhotoId), text)
               End Sub)
    End Sub

    <Fact>
    Public Sub ClickingThePhotoPicksShowsAndWritesIt()
        Dim pic = Temp("pic.png")
        Ui.Run(Sub()
                   File.Delete("prt/MyPicId.jpg")
                   Dim m = Shown()
                   ' A 9 × 7 PNG is picked. The shown image must take its size, and the photo must
                   ' be written as prt/MyPicId.jpg, the file the printed page links to.
                   Call New Bitmap(9, 7).Save(pic, Imaging.ImageFormat.Png)
                   Dim answers As New Ui(Ui.Choose(m.OpenPicFileDialog, pic))
                   Ui.Raise(m.imgMyPic, "OnClick", EventArgs.Empty)
                   answers.Done()
                   Assert.Equal(New Size(9, 7), m.imgMyPic.Image.Size)
                   Assert.True(File.Exists("prt/MyPicId.jpg"))
               End Sub)
    End Sub
End Class
