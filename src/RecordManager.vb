' Partial Windows Forms window class with its controls, form-level state and teardown. It holds
' the working state for a record table, a message timer counter, old and new image ID values, a
' print document with a chosen paper size, and attendance and delete identifiers. Its constructor
' builds the controls, and its Dispose releases the component container.
Imports System.ComponentModel
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports MessagingToolkit.Barcode
Imports Microsoft.Office.Interop

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class RecordManager
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ComboBoxCountry As System.Windows.Forms.ComboBox
    Friend WithEvents TimerShowRecords As System.Windows.Forms.Timer
    Friend WithEvents btnAttendance As System.Windows.Forms.Button
    Friend WithEvents btnStaffMoreInfo As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents PrintDialogDetails As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintPreviewDialogDetails As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents txtMobileNumber As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents dtpDob As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxGroup As System.Windows.Forms.ComboBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TimerNewAdd As System.Windows.Forms.Timer

    ''' <summary>
    ''' Starts at zero and is set only by code elsewhere in the class.
    ''' </summary>
    Dim TotalRecordsQty As Integer = 0
    ''' <summary>
    ''' Created with the form, so code that reads it never finds Nothing.
    ''' </summary>
    Dim RecordDataTable As New DataTable
    Dim MsgClearTime As Integer = 0
    Dim OimgIdUpdateNumber As String = Nothing
    Dim NimgIdUpdateNumber As String = Nothing
    Dim PreviewPosition As Boolean = False

    ''' <summary>
    ''' WithEvents lets Handles clauses subscribe to printDoc's print events. The object exists as
    ''' soon as the form is constructed.
    ''' </summary>
    Dim WithEvents printDoc As New PrintDocument
    Dim pSelectedSize As Printing.PaperSize
    Dim AttIdNumber As String = Nothing, AttGroup As String = Nothing
    Dim DeleteAttIdCardNumber As String = Nothing

    ''' <summary>
    ''' Construction does nothing but call InitializeComponent.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base Dispose still runs if disposing the components
        ' throws.
        Try
            ' Components are disposed only on an explicit Dispose and only when the container
            ' exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
