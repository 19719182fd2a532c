' Declares part of a Windows Forms form that holds an attendance table name, two unplaced combo
' boxes, a posted-month flag and a Jet OLE DB connection to the backup database, and releases its
' designer components on disposal.
Imports System.Data.OleDb
Imports System.ComponentModel


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PayrollPreview
    Inherits System.Windows.Forms.Form

    Dim tblAttendanceMontsName As String = Nothing
    Dim ErorrComboHard As New ComboBox, ErorrComboOptional As New ComboBox
    Dim PostedMonth As Boolean = True
    ''' <summary>
    ''' Built from My.Settings when the form instance is created; it names the file as path\name.mdb
    ''' and is not opened here.
    ''' </summary>
    Dim PayRollCOnnecntion As New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + My.Settings.BackupDatabasePath + "\" + My.Settings.BackupDatabaseName + ".mdb; Jet OLEDB:Database Password=" + My.Settings.BackupDatabasePassword + ";")

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally runs the base Dispose even if components.Dispose throws.
        Try
            ' Components are released only on an explicit dispose, not from finalization.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents LessOthChBy As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HoldOtherCharge As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PaidSalary As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
