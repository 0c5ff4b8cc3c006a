Option Explicit On
Option Infer Off


Imports System
Imports System.Data.OleDb
Imports System.Collections.Generic
Imports System.IO
Imports System.Text
Imports System.Security.Cryptography
Imports System.Xml.Serialization
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Drawing
Imports System.Drawing.Imaging

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    '********************************************************************************************************************
    'Heavily used data processing functions
    '********************************************************************************************************************

    '********************************************************************************************************************
    'Form the proper date from inputs date and time
    '********************************************************************************************************************
    Public Function fnFormDateTime(ByVal InDate As Date, ByRef InTime As Date) As Date
        ' CDate parses the "dd-MMM-yyyy HH:mm" text back in the current culture, so only the date
        ' part of InDate and the hours and minutes of InTime survive; for example InDate 5 Mar
        ' 2021 with InTime 14:37:59 gives "05-Mar-2021 14:37", which becomes 5 Mar 2021 14:37:00.
        Dim sDateTime As String = InDate.ToString("dd-MMM-yyyy") + " " + InTime.ToString("HH:mm")
        Return CDate(sDateTime)
    End Function
    '********************************************************************************************************************
    'Drag - Drop Skip or Presence of critical bad or incorrect data or formatting 
    '********************************************************************************************************************
    Private Function fnSkipOrContinue(ByRef Msg As String) As DialogResult
        ' Returns OK or Cancel from a warning box that shows Msg plus the two choices; callers
        ' treat any result other than OK as an abort of the whole import.
        Dim sCriticalMsg As StringBuilder

        sCriticalMsg = New StringBuilder(Msg + Environment.NewLine + Environment.NewLine)
        sCriticalMsg.Append("Press 'OK' to continue processing file and skip this record or" + Environment.NewLine)
        sCriticalMsg.Append("Press 'Cancel' to abort the drag and drop (import) process.")

        Return MessageBox.Show(sCriticalMsg.ToString(), _
                               "Drag-Drop File Format or Data Issue found", _
                               MessageBoxButtons.OKCancel, _
                               MessageBoxIcon.Exclamation, _
                               MessageBoxDefaultButton.Button1)

        'if CANCEL pressed = Windows.Forms.DialogResult.CANCEL
    End Function
    '********************************************************************************************************************
    'Get the last record index to print from a print count field
    '********************************************************************************************************************
    Private Function fnGetPrtLimit(ByRef PField As String, ByVal PCount As Integer) As Integer

        ' Converts a print-count entry into the last zero-based index to print, capped at PCount -
        ' 1; for example "5" with 12 records gives 4, "20" gives 11, and "ALL" or any other
        ' non-numeric text gives 11 (all records); "0" or an empty list gives -1.
        Dim PLimit As Integer = 0
        If IsNumeric(PField) Then
            If CInt(PField) > PCount Then
                PLimit = PCount - 1
            Else
                PLimit = CInt(PField) - 1
            End If
        Else
            PLimit = PCount - 1           ' Default to all
        End If
        Return PLimit
    End Function

#Region "Encryption - Decryption"

    ''' <summary>
    ''' Serializes the whole HR list with BinaryFormatter through a DES encrypting CryptoStream into
    ''' strf, using the key and IV the caller passes; any exception is swallowed and reported only
    ''' as False.
    ''' </summary>
    Private Function EncryptIt(ByRef strf As String, ByRef DesKey() As Byte, ByRef DesIV() As Byte) As Boolean

        Try
            Dim des As DES = New DESCryptoServiceProvider()
            Dim f As BinaryFormatter = New BinaryFormatter()

            ' FileMode.Create truncates an existing file as soon as it opens, so a failure during
            ' serialization still leaves the earlier contents gone.
            Using fs As New FileStream(strf, FileMode.Create)
                ' The nested Using disposes the CryptoStream before the FileStream, so the final
                ' padded block is flushed into the file before the file closes.
                Using cs As CryptoStream = New CryptoStream(fs, des.CreateEncryptor(DesKey, DesIV), CryptoStreamMode.Write)
                    f.Serialize(cs, HR)
                End Using
            End Using
        Catch ex As Exception
            Return False
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Mirrors EncryptIt: decrypts strf with the given key and IV and deserializes a List(Of
    ''' HealthRecord) into HR, returning False on any exception such as a wrong key, bad padding or
    ''' a file of another format.
    ''' </summary>
    Private Function RestoreItEnc(ByRef strf As String, ByRef DesKey() As Byte, ByRef DesIV() As Byte) As Boolean

        'restoring it is fairly straight forward.

        Try
            Dim des As DES = New DESCryptoServiceProvider()

            Using fs As New FileStream(strf, FileMode.Open, FileAccess.Read)
                Using cs As New CryptoStream(fs, des.CreateDecryptor(DesKey, DesIV), CryptoStreamMode.Read)
                    Dim f As BinaryFormatter = New BinaryFormatter()
                    ' The binder must be set before Deserialize runs, because Deserialize uses it
                    ' to resolve the stored type names.
                    f.Binder = New HealthRecordBinder()
                    ' HR is only assigned when both Deserialize and the cast succeed, so on
                    ' failure HR keeps whatever it held before.
                    HR = CType(f.Deserialize(cs), List(Of HealthRecord))
                End Using
            End Using
        Catch ex As Exception
            Return False
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Loads HR from an unencrypted BinaryFormatter file; every Exit Function path returns the
    ''' default False, and only a full successful read returns True.
    ''' </summary>
    Private Function RestoreOld(ByRef RstFile As String) As Boolean

        Dim f As FileStream
        Try
            f = File.OpenRead(RstFile)
        Catch When Err.Number = 53
            MsgBox("Record Not Found! You cannot load a record before having previously saved one.")
            Exit Function
        Catch
            MsgBox("Save record file protected or corrupt, please report this error to Pellania Inc. Err = " & Err.Number)
            Exit Function
        End Try

        Dim bf As New BinaryFormatter
        bf.Binder = New HealthRecordBinder()
        Try
            ' If deserialization fails the stream is closed before leaving, and HR keeps its
            ' previous contents.
            HR = CType(bf.Deserialize(f), List(Of HealthRecord))
        Catch
            MsgBox("This is not a My Health Snapshot formatted file, try another file")
            f.Close()
            Exit Function
        End Try
        f.Close()
        Return True

    End Function


#End Region


End Class
