' Partial form class that releases its component container on disposal, declares its labels, list
' view, text boxes, image list and menu items with event binding, and exposes public record and
' dictionary fields that other code can read and set.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form's Dispose still runs even if disposing the
        ' components throws.
        Try
            ' When disposing is False the call comes from finalization, so managed components are
            ' left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses in other parts of this partial class attach to these
    ''' controls.
    ''' </summary>
    Friend WithEvents lblLabsHelp As System.Windows.Forms.Label
    Friend WithEvents lvLabs As System.Windows.Forms.ListView
    Friend WithEvents colLabsDateTime As System.Windows.Forms.ColumnHeader
    Friend WithEvents colLabsType As System.Windows.Forms.ColumnHeader
    Friend WithEvents colLabsDesc As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColLabsComment As System.Windows.Forms.ColumnHeader
    Friend WithEvents ilMedsLarge As System.Windows.Forms.ImageList
    Friend WithEvents colVitComment As System.Windows.Forms.ColumnHeader
    Friend WithEvents txtVitalsPrt As System.Windows.Forms.TextBox
    Friend WithEvents lblVitalsPrt As System.Windows.Forms.Label
    Friend WithEvents txtBMIPrt As System.Windows.Forms.TextBox
    Friend WithEvents lblBMIPrt As System.Windows.Forms.Label
    Friend WithEvents txtLabsPrt As System.Windows.Forms.TextBox
    Friend WithEvents lblLabsPrt As System.Windows.Forms.Label
    Friend WithEvents ctxSortMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SortToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpLicenseMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckForUpdatesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

#Region "Global variables and Constants"
    Public NotCompletedMark As String
    Public gMedRecEditSelected As MedRecord
    Public gVitalsRecEditSelected As VitalsRecord
    Public gBMIRecEditSelected As BMIRecord
    Public gLabsRecEditSelected As LabsRecord
    ''' <summary>
    ''' Both dictionaries stay Nothing until some other code assigns them.
    ''' </summary>
    Public DrugTypes, ProcTypes As Dictionary(Of String, String)

#End Region 'Global variables

End Class 'Main
