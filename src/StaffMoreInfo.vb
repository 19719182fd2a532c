' Partial form class that declares the designer fields for a staff detail screen: picture boxes
' for card, passport and ID images, labels for amounts and dates, and buttons, a month/year picker
' and a search box. It also declares background workers, timers and print dialogs, plus private
' fields that hold loaded records, arrays and a print document. The constructor builds the
' controls, and Dispose releases the component container before the base form.
Imports System.Drawing.Printing
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class StaffMoreInfo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Calling InitializeComponent first follows the designer pattern, which creates and lays out
    ''' the declared controls before the form is used.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form's Dispose still runs if disposing the
        ' component container throws.
        Try
            ' A False disposing value means the call comes from finalization, where other managed
            ' objects must not be touched, so the container is released only on an explicit
            ' Dispose call.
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
    ''' WithEvents lets handler methods elsewhere in the class attach to these controls with Handles
    ''' clauses.
    ''' </summary>
    Friend WithEvents PictureBoxAtmCard As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxPassportBack As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxPassportFront As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxIdBack As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxIdFront As System.Windows.Forms.PictureBox
    Friend WithEvents lblLastAdvanceCutDate As System.Windows.Forms.Label
    Friend WithEvents lblLastAdvanceCutAmt As System.Windows.Forms.Label
    Friend WithEvents lblTotalAdvance As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents lblPaidOtherCharge As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents lblPaidAdvanceAmt As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnIncrement As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents BtnAccount As System.Windows.Forms.Button
    Friend WithEvents btnOtherCharge As System.Windows.Forms.Button
    Friend WithEvents btnAdvance As System.Windows.Forms.Button
    Friend WithEvents dtpMonthYear As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    ''' <summary>
    ''' BackgroundWorker runs its DoWork handler on a thread-pool thread, so controls must not be
    ''' updated directly from that handler.
    ''' </summary>
    Friend WithEvents BackgroundWorkerDoc As System.ComponentModel.BackgroundWorker
    Friend WithEvents TimerWait As System.Windows.Forms.Timer
    Friend WithEvents lblHoldAdvance As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents lblHoldOtherCharge As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents lblOverTimeDays As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents lblPaidSalaryAmt As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents lblOtRate As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents lblDueSalary As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents TimerMainLoad As System.Windows.Forms.Timer
    Friend WithEvents txtSearchId As System.Windows.Forms.TextBox
    Friend WithEvents GroupBoxSearch As System.Windows.Forms.GroupBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents TimerPhotosShow As System.Windows.Forms.Timer
    Friend WithEvents BackgroundWorkerAllPhotos As System.ComponentModel.BackgroundWorker
    Friend WithEvents PanelSwitchIndex As System.Windows.Forms.Panel
    Friend WithEvents lblWorkExperience As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents PrintDialogDetails As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintPreviewDialogDetails As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents lblIncuranceAmt As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents lblePfFoundsAmt As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label

    ''' <summary>
    ''' The PrintDocument is created when the form is constructed, and WithEvents lets its PrintPage
    ''' event be handled by name.
    ''' </summary>
    Private WithEvents printDoc As New PrintDocument

    Private ReadTotalRecordsQty As Integer = 0
    Private ReadRecordDataTable As New DataTable
    Private ReadIndex As Integer = 0
    ''' <summary>
    ''' Class-level Dim is Private, and this counter starts at 10, the same as Wallphotostime.
    ''' </summary>
    Dim Wtime As Integer = 10
    Private FullDetailsTable As New DataTable
    ''' <summary>
    ''' VB array bounds are upper indexes, so this holds 4 dates (0 to 3), ArrayDouble holds 15
    ''' values, ArrayInteger holds 2 and ImgArrays holds 5 images.
    ''' </summary>
    Dim Arraydate(3) As Date
    Dim ArrayDouble(14) As Double
    Dim ArrayInteger(1) As Integer
    Dim Wallphotostime As Integer = 10
    Dim ImgArrays(4) As Image
    ''' <summary>
    ''' This bitmap stays Nothing until some code assigns it.
    ''' </summary>
    Private mPrintBitMap As System.Drawing.Bitmap

End Class
