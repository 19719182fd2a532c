' Holds program-wide state as public module fields that other modules read and set directly. This
' includes the login flags and passwords, the record chosen on each screen, the fixed staff status
' words, and the table names that ModuleConnection puts into its CREATE TABLE statements. Small
' shared helpers sit beside that state: confirmed exit, grid picture formatting, amount and age
' text, month bounds, and a check for whether a table exists in the backup file. None of the
' helpers keep state of their own between calls.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop

Module ModuleIds

#Region "Live Billing"

    Public AdminLogin As Boolean = False
    Public AdminLoginName As String = Nothing
    Public AdminLoginPass As String = Nothing
    Public AdminDeletePass As String = Nothing
    Public AdminUnprosessPass As String = Nothing
    Public AdminPayRollPass As String = Nothing
    Public PrintStringName As String = Nothing
    Public SqlSettingsTable As DataTable = New DataTable


    Public NewRecord, OldRecord, EditRecord, SearchRecord As Boolean
    Public DFadminName As String = "ZenlaLio"
    ''' <summary>
    ''' These names are joined straight into SQL text, so changing one changes the table that later
    ''' statements use, while a file built earlier keeps the old name.
    ''' </summary>
    Public DFRecordsTblName As String = "EmployeeRecordsTable"
    Public DFImagesTable As String = "EmployeeImagesTable"
    Public DFGroup As String = "GroupTable"
    Public DFSubGroup As String = "SubGroupTable"
    Public DFCountryTable As String = "NationalityListTable"
    Public DFAttendanceTypeTable As String = "AttendanceTypeTable"

    Public DFPositionTable As String = "PositionTableAttendance"

    Public DFcurrentMonthYear As String = Nothing

    'Financial
    Public DFAttendanceTable As String = "Attendance"
    ''' <summary>
    ''' DFBasicSalaryTable holds the same text as DFBasicSalaryTableName, and DFAdvanceTable the
    ''' same as DFAdvanceTableName, so each pair names one table.
    ''' </summary>
    Public DFBasicSalaryTable As String = "BasicSalaryTable"
    Public DFIncrementTable As String = "IncrementTable"
    Public DFDecrementTable As String = "DecrementTable"
    Public DFAdvanceTable As String = "AdvanceTable"
    Public DFProsessingTable As String = "DocumentProcessTable"
    Public DFBankTableName As String = "BankListTable"
    Public DFUserTypeTable As String = "UserRoleRecords"

    Public DFAdminLogin As Boolean = False

    ''' <summary>
    ''' Assigning Nothing to an Integer gives 0 and to a Boolean gives False, so these fields start
    ''' at zero or False.
    ''' </summary>
    Public LiveSerialNumber As Integer = Nothing
    ''' <summary>
    ''' CStr(0) gives the text "0", so these start as "0" rather than as an empty string.
    ''' </summary>
    Public LiveIdCardNo As String = CStr(0)
    Public LiveStaffName As String = CStr(0)
    Public IndexRdsManage As Integer = Nothing
    Public AllImgIndexImges As Integer = Nothing
    Public AllRecordsPrintSend As Boolean = Nothing
    Public StaffRecordsPrintSend As Boolean = Nothing

    Public AttLiveIdNumber As String = Nothing
    ''' <summary>
    ''' Nothing assigned to a Date gives the type's minimum default value, not an empty date.
    ''' </summary>
    Public AttLiveDateMonth As Date = Nothing

    ''' <summary>
    ''' Each part is followed by two vbNewLine breaks, so the message shows a blank line between
    ''' parts.
    ''' </summary>
    Public PaymentMethodString As String = "Renew Yearly " + vbNewLine + vbNewLine + "OMR 20 / INR 3500" + vbNewLine + vbNewLine + "Follow the steps below to make the payment." + vbNewLine + vbNewLine + "Contact on WhatsApp: +968 70000000 or +91 9000000000" + vbNewLine + vbNewLine + "Payment Method: NBO Account: 00000000000000" + vbNewLine + vbNewLine + "And GooglePay or PhonePay: 9000000000 " + vbNewLine + vbNewLine + "Contact by sending a screenshot on WhatsApp " + vbNewLine + vbNewLine + "Note: Make sure to contact before sending money. " + vbNewLine + vbNewLine + "After successful payment send it on whatsapp to your anydesk number " + vbNewLine
    Public DfActiveString As String = "Active"

    'Salary Payroll System
    Public DFBasicSalaryTableName As String = "BasicSalaryTable"

    Public DFIncrementSalaryTableName As String = "IncrementSalaryTable"
    Public DFAdvanceTableName As String = "AdvanceTable"
    Public DFOtherChargeTableName As String = "OtherChrageTable"
    Public DFPaidSalaryTableName As String = "PaidSalaryTableRecords"
    Public DFAtmCardsTableName As String = "AtmCardsTable"
    Public DFbasicSalaryLiveId As String
    Public DFbasicSalaryLiveName As String

    Public DFIncrementSalaryLiveId As String
    Public DFIncrementSalaryLiveName As String

    Public DFAdvanceEntryLiveId As String
    Public DFAdvanceCutLiveId As String

    Public DFOtherChargeEntryLiveId As String
    Public DFOtherChargeCutLiveId As String


    ''' <summary>
    ''' These are fixed status words, and DfActiveString holds the same text as IDactive.
    ''' </summary>
    Public IDactive As String = "Active"
    Public IDvacation As String = "Vacation"
    Public IDcancel As String = "Cancel"
    Public IDtransfer As String = "Transfer"
    Public IDsick As String = "Sick"
    Public IDescapee As String = "Escapee"


#End Region

    ''' <summary>
    ''' Answering No does nothing. Answering Yes hides the Home form, then ends this thread's
    ''' message loop and asks the whole application to exit.
    ''' </summary>
    Sub ApplicationExit()
        Dim result As New DialogResult
        result = MessageBox.Show("Do you want to close?", "Application closing?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If result = Windows.Forms.DialogResult.Yes Then
            Home.Hide()

            Application.ExitThread()
            Application.Exit()
        End If
    End Sub

    ''' <summary>
    ''' Mono's image cells draw neither stored picture bytes nor DBNull, so a grid's picture column is
    ''' formatted as an Image, or as none.
    ''' </summary>
    Public Sub FormatImageCell(ByVal e As DataGridViewCellFormattingEventArgs, ByVal ImageColumn As Integer)
        If e.ColumnIndex <> ImageColumn Then Exit Sub
        ' A byte array is decoded through a MemoryStream into an Image, and any other value,
        ' including DBNull, becomes Nothing. Setting FormattingApplied stops the grid from
        ' formatting the value again.
        e.Value = If(TypeOf e.Value Is Byte(), Image.FromStream(New IO.MemoryStream(CType(e.Value, Byte()))), Nothing)
        e.FormattingApplied = True
    End Sub

    ''' <summary>
    ''' An amount typed in the current culture, shown with three decimals: "12.5" gives "12.500",
    ''' and with a decimal comma "12,5" gives "12,500". Text that is not a number gives zero.
    ''' </summary>
    Function AmountText(ByVal Text As String) As String
        Dim Amount As Double = 0
        Double.TryParse(Text, Amount)
        ' The "0.000" pattern rounds to three decimals, so 1.23456 gives "1.235".
        Return Format(Amount, "0.000")
    End Function

    ''' <summary>
    ''' Drops the fractional part of the number. Example: 12.75 becomes 12. Example: -3.7 becomes
    ''' -3, so negatives move toward zero.
    ''' </summary>
    Function RoundDown(ByVal InputValue As Double) As Double
        Try
            Return Math.Truncate(InputValue)
        Catch
            MsgBox(Err.Description, MsgBoxStyle.Information, "Round Down Error")
        End Try
        ' This line is reached only when the Try ends in the Catch, and then the value is returned
        ' unchanged.
        Return InputValue

    End Function


    ''' <summary>
    ''' The age the printouts show for a birth date, e.g. "34 Years , 9 Months Old".
    ''' </summary>
    Function AgeText(ByVal BirthDate As Date) As String
        Dim tempAgeString As String
        ' DateDiff with Month counts month boundaries crossed, not whole months lived. For 417
        ' months, 417 / 12 = 34.75 truncates to 34 years, and 417 − 408 leaves 9 months.
        Dim CalYear As Integer = RoundDown(DateDiff(DateInterval.Month, BirthDate, Now) / 12)
        Dim CalMonths As Integer = DateDiff(DateInterval.Month, BirthDate, Now) - (CalYear * 12)
        ' Under one year, only months are shown. An exact number of years drops the months part,
        ' so 24 months gives "2 Years Old".
        If CalYear <= 0 Then
            tempAgeString = CalMonths & " Months Old"
        Else
            If CalMonths <= 0 Then
                tempAgeString = CalYear & " Years Old"
            Else
                tempAgeString = CalYear & " Years , " & CalMonths & " Months Old"
            End If
        End If
        Return tempAgeString
    End Function

    Public Function FirstDayOfMonth(ByVal sourceDate As DateTime) As DateTime
        Return New DateTime(sourceDate.Year, sourceDate.Month, 1)
    End Function

    Public Function LastDayOfMonth(ByVal sourceDate As DateTime) As DateTime
        Dim lastDay As DateTime = New DateTime(sourceDate.Year, sourceDate.Month, 1)
        ' Moving to the first of the next month and stepping back one day gives the real last day,
        ' such as the 29th for February in a leap year, without a table of month lengths.
        Return lastDay.AddMonths(1).AddDays(-1)
    End Function


    ''' <summary>
    ''' Opens its own connection to the backup file, separate from conDBM, and closes it once the
    ''' schema has been read. An error from Open reaches the caller.
    ''' </summary>
    Public Function doesTableExist(ByVal strTableName As String) As Boolean

        Dim cnXLs As OleDbConnection
        Dim dtTables As New DataTable
        Dim boolExists As Boolean

        cnXLs = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + My.Settings.BackupDatabasePath + "\" + My.Settings.BackupDatabaseName + ".mdb; Jet OLEDB:Database Password=" + My.Settings.BackupDatabasePassword + ";")
        cnXLs.Open()

        ' The fourth restriction limits the schema rows to those whose table type is Table.
        dtTables = cnXLs.GetSchema("Tables", New String() {Nothing, Nothing, Nothing, "Table"})
        cnXLs.Close()

        boolExists = False

        If dtTables.Rows.Count > 0 Then
            For i As Integer = 0 To dtTables.Rows.Count - 1
                ' Column 2 of the Tables schema is TABLE_NAME. The loop keeps going after a match,
                ' but that does not change the result.
                If dtTables.Rows(i)(2).ToString() = strTableName Then
                    boolExists = True
                End If
            Next
        Else
            boolExists = False
        End If

        If boolExists Then
            Return True
        End If

        Return (boolExists)
    End Function




End Module
