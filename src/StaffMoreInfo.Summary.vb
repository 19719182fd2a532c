' Builds one staff member's salary summary for the month picked in dtpMonthYear, keyed by the ID
' card number in lblIdCard, as a BackgroundWorker job. Each block checks that its table exists,
' then runs one parameterised OleDb query on conDBM between ConnectOledb and DisConnectOledb. It
' writes a total or a latest entry into a fixed slot of the form's ArrayDouble, ArrayInteger or
' Arraydate arrays. A missing table or no matching rows gives a zero or Nothing default, and an
' exception is swallowed, skipping the rest of that block only. Block order matters, because slots
' 2, 6 and 10 are computed from slots filled before them.
Imports Microsoft.Office.Interop
Partial Public Class StaffMoreInfo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on the worker thread and returns nothing through e.Result; every figure lands in the
    ''' shared arrays, and each slot number stands for one fixed item of the summary.
    ''' </summary>
    Private Sub BackgroundWorkerDoc_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorkerDoc.DoWork
        ' FullDetailsTable is only emptied here; nothing later in this method refills it.
        FullDetailsTable.Clear()
        Dim strAdvanceCommand, strIncrementCommand, strPaidSalaryCommand, strDedCommand As String
        Dim SqlAdvanceCommand, SqlIncrementCommand, SqlFullAttendCommand, SqlPaidSalaryCommand, SqlDedCommand As OleDb.OleDbCommand
        Dim AdvanceTable, IncrementTable, FullAttendTable, PaidSalaryTable, DedTable As DataTable

        Try
            ' The existence check comes first, so a missing table yields the zero default instead
            ' of a failed query.
            If doesTableExist(DFBasicSalaryTableName) = True Then
                SqlIncrementCommand = New OleDb.OleDbCommand("select IdCardNumber, BasicSalary from " & DFBasicSalaryTableName & " where IdCardNumber=@IdCard ", conDBM)
                SqlIncrementCommand.Parameters.AddWithValue("@IdCard", lblIdCard.Text)
                IncrementTable = New DataTable
                IncrementTable.Clear()
                ' Each block opens the connection just before reading and closes it right after,
                ' so no reader stays open between blocks.
                ConnectOledb()
                IncrementTable.Load(SqlIncrementCommand.ExecuteReader)
                DisConnectOledb()
                If IncrementTable.Rows.Count > 0 Then
                    ' Only the first matching row is used, and column 1 is BasicSalary in the
                    ' select list.
                    ArrayDouble(0) = Convert.ToDouble(IncrementTable.Rows(0).Item(1))
                Else
                    ArrayDouble(0) = "0.000"
                End If
            Else
                ArrayDouble(0) = "0.000"
            End If
        Catch ex As Exception
        End Try
        Try

            ' Slot 1 totals increments over all time up to the selected month. Slot 3, later,
            ' keeps only the most recent one.
            If doesTableExist(DFIncrementSalaryTableName) = True Then
                strIncrementCommand = "select IdCardNumber, IncrementDate, IncrementAmount from " & DFIncrementSalaryTableName & " where" &
                                            " IdCardNumber=@IdCard "
                SqlIncrementCommand = New OleDb.OleDbCommand(strIncrementCommand, conDBM)
                SqlIncrementCommand.Parameters.AddWithValue("@IdCard", lblIdCard.Text)
                IncrementTable = New DataTable
                IncrementTable.Clear()
                ConnectOledb()
                IncrementTable.Load(SqlIncrementCommand.ExecuteReader)
                DisConnectOledb()
                If IncrementTable.Rows.Count > 0 Then
                    Dim TotalIncrement As Double = 0
                    For row As Integer = 0 To IncrementTable.Rows.Count - 1
                        Dim Increment_Date As Date = Convert.ToDateTime(IncrementTable.Rows(row).Item(1))
                        Dim FirstDay As Date = FirstDayOfMonth(Increment_Date)
                        ' The comparison is made month to month, so the day of the month is
                        ' ignored. An increment dated late in the selected month still counts, but
                        ' one dated early in the following month does not.
                        If FirstDay <= FirstDayOfMonth(dtpMonthYear.Value.Date) Then
                            TotalIncrement += Convert.ToDouble(IncrementTable.Rows(row).Item(2))
                        End If
                    Next row
                    ArrayDouble(1) = TotalIncrement
                Else
                    ArrayDouble(1) = "0.000"
                End If
            Else
                ArrayDouble(1) = "0.000"
            End If
        Catch ex As Exception
        End Try

        ' Slot 2 is basic pay plus accumulated increments. For example, a basic of 500 with
        ' increments of 30 and 20 gives 550. It relies on slots 0 and 1 having been set by the two
        ' blocks above.
        ArrayDouble(2) = ArrayDouble(0) + ArrayDouble(1)

        Try
            If doesTableExist(DFIncrementSalaryTableName) = True Then
                strIncrementCommand = "select IdCardNumber, IncrementDate, IncrementAmount from " & DFIncrementSalaryTableName & " where" &
                    " IncrementDate between @Dt1 And Dt2 And IdCardNumber=@IdCard order by IncrementDate ASC"
                SqlIncrementCommand = New OleDb.OleDbCommand(strIncrementCommand, conDBM)
                ' Parameters are added in the same order as the placeholders in the SQL text,
                ' since OleDb binds them by position. The range runs from the start of 2000 to the
                ' last day of the selected month.
                SqlIncrementCommand.Parameters.AddWithValue("@dt1", OleDb.OleDbType.DBDate).Value = FirstDayOfMonth(CDate("01/01/2000"))
                SqlIncrementCommand.Parameters.AddWithValue("@dt2", OleDb.OleDbType.DBDate).Value = LastDayOfMonth(dtpMonthYear.Value.Date)
                SqlIncrementCommand.Parameters.AddWithValue("@IdCard", lblIdCard.Text)
                IncrementTable = New DataTable
                IncrementTable.Clear()
                ConnectOledb()
                IncrementTable.Load(SqlIncrementCommand.ExecuteReader)
                DisConnectOledb()
                If IncrementTable.Rows.Count > 0 Then
                    ' Rows are sorted by ascending IncrementDate, so the last row is the most
                    ' recent increment on or before the month's end. Its date goes to Arraydate(0)
                    ' and its amount to slot 3.
                    Arraydate(0) = Convert.ToDateTime(IncrementTable.Rows(IncrementTable.Rows.Count - 1).Item(1))
                    ArrayDouble(3) = Convert.ToDouble(IncrementTable.Rows(IncrementTable.Rows.Count - 1).Item(2))
                Else
                    Arraydate(0) = Nothing
                    ArrayDouble(3) = "0.000"
                End If
            Else
                Arraydate(0) = Nothing
                ArrayDouble(3) = "0.000"
            End If
        Catch ex As Exception
        End Try

        Try

            If doesTableExist(DFAdvanceTableName) = True Then
                ' Slot 4 sums only positive AdvanceAmount entries; the negative ones are totalled
                ' separately in the next block.
                strAdvanceCommand = "select IdCardNumber, AdvanceAmount from " & DFAdvanceTableName & " where AdvanceAmount > 0 and IdCardNumber=@IdCard "
                SqlAdvanceCommand = New OleDb.OleDbCommand(strAdvanceCommand, conDBM)
                SqlAdvanceCommand.Parameters.AddWithValue("@IdCard", lblIdCard.Text)
                AdvanceTable = New DataTable
                AdvanceTable.Clear()
                ConnectOledb()
                AdvanceTable.Load(SqlAdvanceCommand.ExecuteReader)
                DisConnectOledb()
                If AdvanceTable.Rows.Count > 0 Then
                    ArrayDouble(4) = "0.000"
                    For row As Integer = 0 To AdvanceTable.Rows.Count - 1
                        ArrayDouble(4) += Convert.ToDouble(AdvanceTable.Rows(row).Item(1))
                    Next row
                Else
                    ArrayDouble(4) = "0.000"
                End If
            Else
                ArrayDouble(4) = "0.000"
            End If
        Catch ex As Exception
        End Try

        Try

            If doesTableExist(DFAdvanceTableName) = True Then
                strAdvanceCommand = "select IdCardNumber, AdvanceAmount from " & DFAdvanceTableName & " where AdvanceAmount < 0 and IdCardNumber=@IdCard "
                SqlAdvanceCommand = New OleDb.OleDbCommand(strAdvanceCommand, conDBM)
                SqlAdvanceCommand.Parameters.AddWithValue("@IdCard", lblIdCard.Text)
                AdvanceTable = New DataTable
                AdvanceTable.Clear()
                ConnectOledb()
                AdvanceTable.Load(SqlAdvanceCommand.ExecuteReader)
                DisConnectOledb()
                If AdvanceTable.Rows.Count > 0 Then
                    ArrayDouble(5) = "0.000"
                    For row As Integer = 0 To AdvanceTable.Rows.Count - 1
                        ' Negative entries are added as absolute values, so slot 5 holds a
                        ' positive total.
                        ArrayDouble(5) += Math.Abs(Convert.ToDouble(AdvanceTable.Rows(row).Item(1)))
                    Next row
                Else
                    ArrayDouble(5) = "0.000"
                End If
            Else
                ArrayDouble(5) = "0.000"
            End If
        Catch ex As Exception
        End Try
        ArrayDouble(6) = "0.000"
        ' Slot 6 is the outstanding balance, positives minus the absolute negatives. For example,
        ' advances of 300 and 100 with entries of -150 give 400 - 150 = 250.
        ArrayDouble(6) = ArrayDouble(4) - ArrayDouble(5)
        Try
            If doesTableExist(DFAdvanceTableName) = True Then
                ' This query looks only at negative advance entries up to the end of the selected
                ' month. Ascending date order makes the last row the latest of them.
                strAdvanceCommand = "select IdCardNumber, AdvanceDate, AdvanceAmount from " & DFAdvanceTableName & " where" &
            " AdvanceDate between @Dt1 And Dt2 And AdvanceAmount < 0 And IdCardNumber=@IdCard order by AdvanceDate ASC"
                SqlAdvanceCommand = New OleDb.OleDbCommand(strAdvanceCommand, conDBM)
                SqlAdvanceCommand.Parameters.AddWithValue("@dt1", OleDb.OleDbType.DBDate).Value = FirstDayOfMonth(CDate("01/01/2000"))
                SqlAdvanceCommand.Parameters.AddWithValue("@dt2", OleDb.OleDbType.DBDate).Value = LastDayOfMonth(dtpMonthYear.Value.Date)
                SqlAdvanceCommand.Parameters.AddWithValue("@IdCard", lblIdCard.Text)
                AdvanceTable = New DataTable
                AdvanceTable.Clear()
                ConnectOledb()
                AdvanceTable.Load(SqlAdvanceCommand.ExecuteReader)
                DisConnectOledb()
                If AdvanceTable.Rows.Count > 0 Then
                    Arraydate(1) = Convert.ToDateTime(AdvanceTable.Rows(AdvanceTable.Rows.Count - 1).Item(1))
                    ' The latest negative entry is stored as a positive amount in slot 7, with its
                    ' date in Arraydate(1).
                    ArrayDouble(7) = Math.Abs(Convert.ToDouble(AdvanceTable.Rows(AdvanceTable.Rows.Count - 1).Item(2)))
                Else
                    Arraydate(1) = Nothing
                    ArrayDouble(7) = "0.000"
                End If
            Else
                Arraydate(1) = Nothing
                ArrayDouble(7) = "0.000"
            End If
        Catch ex As Exception
        End Try
        Try

            If doesTableExist(DFOtherChargeTableName) = True Then
                ' Deductions follow the same split as advances: slot 8 sums the positive
                ' DeductionAmount values and slot 9 the absolute negatives.
                strDedCommand = "select IdCardNumber, DeductionAmount from " & DFOtherChargeTableName & " where DeductionAmount > 0 and IdCardNumber=@IdCard "
                SqlDedCommand = New OleDb.OleDbCommand(strDedCommand, conDBM)
                SqlDedCommand.Parameters.AddWithValue("@IdCard", lblIdCard.Text)
                DedTable = New DataTable
                DedTable.Clear()
                ConnectOledb()
                DedTable.Load(SqlDedCommand.ExecuteReader)
                DisConnectOledb()
                If DedTable.Rows.Count > 0 Then
                    ArrayDouble(8) = "0.000"
                    For row As Integer = 0 To DedTable.Rows.Count - 1
                        ArrayDouble(8) += Convert.ToDouble(DedTable.Rows(row).Item(1))
                    Next row
                Else
                    ArrayDouble(8) = "0.000"
                End If
            Else
                ArrayDouble(8) = "0.000"
            End If
        Catch ex As Exception
        End Try
        Try

            If doesTableExist(DFOtherChargeTableName) = True Then
                strDedCommand = "select IdCardNumber, DeductionAmount from " & DFOtherChargeTableName & " where DeductionAmount < 0 and IdCardNumber=@IdCard "
                SqlDedCommand = New OleDb.OleDbCommand(strDedCommand, conDBM)
                SqlDedCommand.Parameters.AddWithValue("@IdCard", lblIdCard.Text)
                DedTable = New DataTable
                DedTable.Clear()
                ConnectOledb()
                DedTable.Load(SqlDedCommand.ExecuteReader)
                DisConnectOledb()
                If DedTable.Rows.Count > 0 Then
                    ArrayDouble(9) = "0.000"
                    For row As Integer = 0 To DedTable.Rows.Count - 1
                        ArrayDouble(9) += Math.Abs(Convert.ToDouble(DedTable.Rows(row).Item(1)))
                    Next row
                Else
                    ArrayDouble(9) = "0.000"
                End If
            Else
                ArrayDouble(9) = "0.000"
            End If
        Catch ex As Exception
        End Try

        ArrayDouble(10) = "0.000"
        ' Slot 10 is the remaining deduction balance, slot 8 minus slot 9. For example, 200 minus
        ' 50 gives 150.
        ArrayDouble(10) = ArrayDouble(8) - ArrayDouble(9)

        Try

            If doesTableExist(DFOtherChargeTableName) = True Then
                ' Same pattern as the advance block: the latest negative deduction up to the
                ' month's end goes to Arraydate(2), and its absolute amount to slot 11.
                strDedCommand = "select IdCardNumber, DeductionDate, DeductionAmount from " & DFOtherChargeTableName & " where" & " DeductionDate between @Dt1 And Dt2 And DeductionAmount < 0 And IdCardNumber=@IdCard order by DeductionDate ASC"
                SqlDedCommand = New OleDb.OleDbCommand(strDedCommand, conDBM)
                SqlDedCommand.Parameters.AddWithValue("@dt1", OleDb.OleDbType.DBDate).Value = FirstDayOfMonth(CDate("01/01/2000"))
                SqlDedCommand.Parameters.AddWithValue("@dt2", OleDb.OleDbType.DBDate).Value = LastDayOfMonth(dtpMonthYear.Value.Date)
                SqlDedCommand.Parameters.AddWithValue("@IdCard", lblIdCard.Text)
                DedTable = New DataTable
                DedTable.Clear()
                ConnectOledb()
                DedTable.Load(SqlDedCommand.ExecuteReader)
                DisConnectOledb()
                If DedTable.Rows.Count > 0 Then
                    Arraydate(2) = Convert.ToDateTime(DedTable.Rows(DedTable.Rows.Count - 1).Item(1))
                    ArrayDouble(11) = Math.Abs(Convert.ToDouble(DedTable.Rows(DedTable.Rows.Count - 1).Item(2)))
                Else
                    Arraydate(2) = Nothing
                    ArrayDouble(11) = "0.000"
                End If
            Else
                Arraydate(2) = Nothing
                ArrayDouble(11) = "0.000"
            End If
        Catch ex As Exception
        End Try


        ' Attendance is stored in one table per month. The name joins the DFAttendanceTable
        ' prefix, the month's name and the four-digit year, so a month with no table falls through
        ' to the zero defaults.
        Dim AttendTableName = DFAttendanceTable & MonthName(dtpMonthYear.Value.Month) & dtpMonthYear.Value.Year
        Try
            If doesTableExist(AttendTableName) = True Then
                ' All columns are selected because the totals are then read by position from the
                ' end of the row, not by name.
                strAdvanceCommand = "select * from " & AttendTableName & " where IdCardNumber=@IdCard "
                SqlFullAttendCommand = New OleDb.OleDbCommand(strAdvanceCommand, conDBM)
                SqlFullAttendCommand.Parameters.AddWithValue("@IdCard", lblIdCard.Text)
                FullAttendTable = New DataTable
                FullAttendTable.Clear()
                ConnectOledb()
                FullAttendTable.Load(SqlFullAttendCommand.ExecuteReader)
                DisConnectOledb()
                If FullAttendTable.Rows.Count > 0 Then
                    ' The last three columns hold the totals: slot 12, ArrayInteger(0) and slot
                    ' 14. The code relies on their position, not their names. AttendanceForm saves
                    ' the worked days as text such as "26.00 / 31 Days", so Val takes its number.
                    ArrayDouble(12) = Val(FullAttendTable.Rows(0).Item(FullAttendTable.Columns.Count - 3))
                    ' Only the first matching row is read, so a duplicate ID card row in the
                    ' month's table is ignored.
                    ArrayInteger(0) = FullAttendTable.Rows(0).Item(FullAttendTable.Columns.Count - 2)
                    ArrayDouble(14) = FullAttendTable.Rows(0).Item(FullAttendTable.Columns.Count - 1)
                    ' Two leading columns (IdCardNumber, Groups) and the three totals leave three
                    ' day blocks of equal width, as AttendanceForm reads them: 98 columns give
                    ' (98 - 5) / 3 = 31 days.
                    Dim ArraySize = FullAttendTable.Columns.Count - 5
                    ArrayInteger(1) = ArraySize / 3
                Else
                    ' Slot 14 is reset on this path and on the missing-table path.
                    ArrayDouble(12) = "0.000"
                    ArrayInteger(0) = "0"
                    ArrayInteger(1) = "0"
                    ArrayDouble(14) = "0.000"
                End If
            Else
                ArrayDouble(12) = "0.000"
                ArrayInteger(0) = "0"
                ArrayInteger(1) = "0"
                ArrayDouble(14) = "0.000"
            End If
        Catch ex As Exception
        End Try

        Try

            If doesTableExist(DFPaidSalaryTableName) = True Then
                ' Unlike the other dated queries, this range covers only the selected month, from
                ' its first day to its last.
                strPaidSalaryCommand = "select IdCardNumber, PaidDate ,PaidAmounts from " & DFPaidSalaryTableName & " where PaidDate between @Dt1 And Dt2 And IdCardNumber=@IdCard order by PaidDate ASC"
                SqlPaidSalaryCommand = New OleDb.OleDbCommand(strPaidSalaryCommand, conDBM)
                SqlPaidSalaryCommand.Parameters.AddWithValue("@dt1", OleDb.OleDbType.DBDate).Value = FirstDayOfMonth(dtpMonthYear.Value.Date)
                SqlPaidSalaryCommand.Parameters.AddWithValue("@dt2", OleDb.OleDbType.DBDate).Value = LastDayOfMonth(dtpMonthYear.Value.Date)
                SqlPaidSalaryCommand.Parameters.AddWithValue("@IdCard", lblIdCard.Text)
                PaidSalaryTable = New DataTable
                PaidSalaryTable.Clear()
                ConnectOledb()
                PaidSalaryTable.Load(SqlPaidSalaryCommand.ExecuteReader)
                DisConnectOledb()
                If PaidSalaryTable.Rows.Count > 0 Then
                    ' Ascending order makes row 0 the earliest payment in the month. Only that
                    ' payment's date and amount are kept, and any later payment in the same month
                    ' is not added to slot 13.
                    Arraydate(3) = Convert.ToDateTime(PaidSalaryTable.Rows(0).Item(1))
                    ArrayDouble(13) = PaidSalaryTable.Rows(0).Item(2)
                Else
                    Arraydate(3) = Nothing
                    ArrayDouble(13) = "0.000"
                End If
            Else
                Arraydate(3) = Nothing
                ArrayDouble(13) = "0.000"
            End If
        Catch ex As Exception
        End Try

    End Sub
End Class
