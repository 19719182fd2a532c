' Partial form class with the designer's dispose logic, a few control fields and form-level
' attendance state: day-indexed arrays, totals, mode flags and record counters. The constructor
' only runs InitializeComponent, so each state field starts at its declared default.
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class AttendanceForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on an explicit dispose (disposing True) and only when a
            ' container exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Kept in Finally so the base form is still disposed if releasing components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label16 As Label
    Friend WithEvents lblOverTimeRate As TextBox
    Friend WithEvents TimerLoadForm As Timer
    Friend WithEvents btnAFirst As Button
    Friend WithEvents btnANext As Button
    Friend WithEvents btnAPrevious As Button
    Friend WithEvents btnALast As Button

    ''' <summary>
    ''' Assigning Nothing gives the type's default: 0 for Integer, a null reference for String,
    ''' DateTime.MinValue for DateTime.
    ''' </summary>
    Dim ThisMontDays As Integer = Nothing
    Dim CurrentAttTableName As String = Nothing
    Dim FxAttendanceComboBox As New ComboBox
    Dim StringMonth As String = Nothing
    Dim StringYear As String = Nothing
    Dim Rimage As Image
    Dim NewTablesColumsQty As Integer = Nothing
    Dim AttFirstDate As DateTime = Nothing
    Dim AttLastDate As DateTime = Nothing
    ''' <summary>
    ''' Upper bound 30 gives 31 elements, indexes 0 through 30.
    ''' </summary>
    Dim ArrayA(30) As Double ' index = days ,  value = workdays
    Dim ArrayB(30) As Integer ' index = days ,  value = overtime
    Dim ArrayC(30) As String ' index = days , value = monthname of that Day
    Dim TotalWorkDays As Double = Nothing
    Dim TotalOt As Integer = Nothing
    Dim ErrorCellsCount As Integer = 0
    Dim AttEditMode As Boolean
    Dim AttSearchMode As Boolean
    Dim AttOldMode As Boolean
    Dim ImployeeNameTable As New DataTable
    Dim IndexAtt As Integer = Nothing
    Dim TotalEmpRecordsQty As Integer = Nothing
    ''' <summary>
    ''' Starts True, unlike the other Boolean fields, which default to False.
    ''' </summary>
    Dim AttendanceExsistingBoolen As Boolean = True

    Public Sub New()
        InitializeComponent()
    End Sub
End Class
