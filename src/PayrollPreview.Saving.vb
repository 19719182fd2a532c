' Saves the rows shown in the payroll preview grid as a new table for the chosen month in an OLE
' DB database, then copies each staff member's image into it. The save handler builds the table
' name from the month picker and refuses to continue if that table already exists. It then creates
' the table on conDBM and inserts one row per grid row over PayRollCOnnecntion. Finally it fills
' StaffImage from the image table with update statements. conDBM is opened and closed around each
' step through ConnectOledb and DisConnectOledb, while PayRollCOnnecntion stays open for the whole
' insert loop.
Imports System.Data.OleDb

Partial Public Class PayrollPreview
    Inherits System.Windows.Forms.Form

    Private Sub btnSavePayRoll_Click(sender As Object, e As EventArgs) Handles btnSavePayRoll.Click
        Dim TableName As String
        ' The name joins the month's full name in the current culture and the year. For example,
        ' month 3 gives "PayRollMarch" followed by the year digits, so each month and year pair
        ' maps to one table.
        TableName = "PayRoll" & MonthName(dtpMonthYear.Value.Month) & CStr(dtpMonthYear.Value.Year)
        Dim RetVal As Boolean

        ' One table per month is the rule here, so an existing table stops the save before
        ' anything is written.
        RetVal = doesTableExist(TableName)
        If RetVal = True Then
            MsgBox("Already Payroll Exist for this month.")
        Else


            Dim CreatedPayRollBool As Boolean = False
            Try
                ' IdCardNumber is UNIQUE, so two grid rows with the same card number make the
                ' second insert throw and trigger the drop below. Allowance and deduction columns
                ' such as HouseRent or IncomeTax are text, while salary, overtime and advance
                ' figures are double.
                Dim CreateTbl As String = "CREATE TABLE " & TableName &
                    " ( LN AutoIncrement CONSTRAINT LN PRIMARY KEY" &
                        ",IdCardNumber varchar(15) CONSTRAINT IdCardNumber UNIQUE" &
                        ",StaffImage OleObject NULL DEFAULT 0" & ",StaffName varchar(30)" & ",Nationality varchar(30)" &
                        ",WorkOf varchar(150)" & ",BankName varchar(30)" & ",AccountNo varchar(30)" & ",PaidBy varchar(30)" &
                        ",BasicSalary double" & ",Increment double" & ",IncAprovedBy varchar(30)" &
                        ",WorkDays varchar(30)" & ",AttendancePay double,OtDays double,OtRate double" &
                        ",HouseRent varchar(30)" & ",Transport varchar(30)" & ",FlexibleBenefitPlan varchar(30)" &
                        ",StatutoryBonus varchar(30)" & ",ProvidentFunds varchar(30)" & ",IncomeTax varchar(30)" &
                        ",InsuranceGovernment varchar(30),InsuranceEmployee varchar(30)" &
                        ",TotalSalary double,TotalAdvance double,AdvanceLess double,AdLessType varchar(30),HoldAdvance double,TotalOtherCharge double,OtherChargeLess double,OthCharLessType varchar(30),HoldOtherCharge double,PaidSalary double" &
                        " )"
                ConnectOledb()
                Dim createcommand As New OleDbCommand(CreateTbl, conDBM)
                createcommand.ExecuteNonQuery()
                DisConnectOledb()
                ' The flag only becomes True after ExecuteNonQuery returns, so any failure while
                ' connecting or creating leaves it False.
                CreatedPayRollBool = True
                MsgBox("Created")
            Catch ex As Exception
                DisConnectOledb()
                CreatedPayRollBool = False
            End Try

            If CreatedPayRollBool = False Then
                MsgBox("Table Not Created !")
                Exit Sub
            End If
            ' The table is checked again so the inserts do not run against a table that cannot be
            ' seen.
            RetVal = doesTableExist(TableName)
            If RetVal = False Then
                MsgBox("PayRoll Table Not Found!")
                Exit Sub
            End If


            ' This connection is kept apart from conDBM because conDBM is opened and closed for
            ' the group lookup inside each iteration.
            PayRollCOnnecntion.Open()
            Dim mycommand As OleDbCommand
            Try
                ' With an empty grid the loop inserts nothing, and the method still reports
                ' success with an empty table.
                For z As Integer = 0 To dgvSlipShow.RowCount - 1
                    Dim DbField As String
                    DbField =
                        "IdCardNumber, StaffImage, StaffName, Nationality, WorkOf, BankName, AccountNo" &
                        "," & "PaidBy, BasicSalary, Increment, IncAprovedBy, WorkDays, AttendancePay, OtDays, OtRate, HouseRent, Transport, FlexibleBenefitPlan, StatutoryBonus, ProvidentFunds, IncomeTax, InsuranceGovernment, InsuranceEmployee, TotalSalary, TotalAdvance, AdvanceLess, AdLessType, HoldAdvance, TotalOtherCharge, OtherChargeLess, OthCharLessType, HoldOtherCharge, PaidSalary"

                    Dim DbS As String
                    ' OLE DB binds parameters by position, not by name. The order of the
                    ' Parameters calls below must therefore follow the DbField column order
                    ' exactly.
                    DbS =
                        "@Va1, @Va2, @Va3, @Va4, @Va5, @Va6, @Va7" & ", " &
                        "@Va8, @Va9, @Va10, @Va11, @Va12, @Va13, @Va14, @Va15, @Va16, @Va17, @Va18, @Va19, @Va20, @Va21, @Va22" &
                        ", " & "@Va23, @Va24, @Va25, @Va26, @Va27, @Va28, @Va29, @Va30, @Va31, @Va32, @Va33"

                    mycommand = New OleDbCommand("insert into " & TableName & " (" & DbField & ")" &
                                                 " VALUES (" & DbS &
                                                 ")", PayRollCOnnecntion)

                    ' The value assigned through .Value is the one sent. Grid column 1 holds the
                    ' card number, and column 2 is skipped because the image is written later.
                    ' Columns 3 and 4 give StaffName and Nationality, and columns 5 to 32 map in
                    ' order onto BankName through PaidSalary.
                    mycommand.Parameters.AddWithValue("@Va1", OleDbType.VarChar).Value = dgvSlipShow.Rows(z).Cells(1).Value
                    ' Inserting a null image lets rows save even for staff with no image. The
                    ' second pass below fills it where one is found.
                    mycommand.Parameters.AddWithValue("@Va2", OleDbType.Binary).Value = DBNull.Value
                    mycommand.Parameters.AddWithValue("@Va3", OleDbType.VarChar).Value = dgvSlipShow.Rows(z).Cells(3).Value
                    mycommand.Parameters.AddWithValue("@Va4", OleDbType.VarChar).Value = dgvSlipShow.Rows(z).Cells(4).Value
                    Try
                        ConnectOledb()
                        Dim DR As OleDbDataReader = Nothing
                        ' WorkOf is not taken from the grid. It is built from the staff record's
                        ' Groups and SubGroup, for example "Sales , North".
                        Dim mc As New OleDbCommand("SELECT" & " IdCardNumber, Groups, SubGroup FROM " & DFRecordsTblName &
                                             " WHERE IdCardNumber=@IdCard", conDBM)
                        mc.Parameters.AddWithValue("@IdCard", Convert.ToString(dgvSlipShow.Rows(z).Cells(1).Value))
                        DR = mc.ExecuteReader
                        ' Only the first matching record is used. With no match, HasRows is False
                        ' and WorkOf is stored as null.
                        DR.Read()
                        If DR.HasRows Then
                            mycommand.Parameters.AddWithValue("@Va5", OleDbType.VarChar).Value = DR("Groups") & " , " & DR("SubGroup")
                        Else
                            mycommand.Parameters.AddWithValue("@Va5", OleDbType.VarChar).Value = DBNull.Value
                        End If
                        DisConnectOledb()
                    Catch ex As Exception
                        DisConnectOledb()
                        ' The lookup failing still adds @Va5, so the parameter count stays at 33
                        ' and every later value stays in its column.
                        mycommand.Parameters.AddWithValue("@Va5", OleDbType.VarChar).Value = DBNull.Value
                    End Try
                    mycommand.Parameters.AddWithValue("@Va6", OleDbType.VarChar).Value = dgvSlipShow.Rows(z).Cells(5).Value
                    mycommand.Parameters.AddWithValue("@Va7", OleDbType.VarChar).Value = dgvSlipShow.Rows(z).Cells(6).Value

                    mycommand.Parameters.AddWithValue("@Va8", OleDbType.VarChar).Value = dgvSlipShow.Rows(z).Cells(7).Value
                    ' Double columns need cell values that convert to numbers. A non-numeric cell
                    ' makes the insert throw, and the whole table is dropped.
                    mycommand.Parameters.AddWithValue("@Va9", OleDbType.Double).Value = dgvSlipShow.Rows(z).Cells(8).Value
                    mycommand.Parameters.AddWithValue("@Va10", OleDbType.Double).Value = dgvSlipShow.Rows(z).Cells(9).Value
                    mycommand.Parameters.AddWithValue("@Va11", OleDbType.VarChar).Value = dgvSlipShow.Rows(z).Cells(10).Value
                    mycommand.Parameters.AddWithValue("@Va12", OleDbType.VarChar).Value = dgvSlipShow.Rows(z).Cells(11).Value
                    mycommand.Parameters.AddWithValue("@Va13", OleDbType.Double).Value = dgvSlipShow.Rows(z).Cells(12).Value
                    mycommand.Parameters.AddWithValue("@Va14", OleDbType.Double).Value = dgvSlipShow.Rows(z).Cells(13).Value
                    mycommand.Parameters.AddWithValue("@Va15", OleDbType.Double).Value = dgvSlipShow.Rows(z).Cells(14).Value
                    mycommand.Parameters.AddWithValue("@Va16", OleDbType.VarChar).Value = dgvSlipShow.Rows(z).Cells(15).Value
                    mycommand.Parameters.AddWithValue("@Va17", OleDbType.VarChar).Value = dgvSlipShow.Rows(z).Cells(16).Value
                    mycommand.Parameters.AddWithValue("@Va18", OleDbType.VarChar).Value = dgvSlipShow.Rows(z).Cells(17).Value
                    mycommand.Parameters.AddWithValue("@Va19", OleDbType.VarChar).Value = dgvSlipShow.Rows(z).Cells(18).Value
                    mycommand.Parameters.AddWithValue("@Va20", OleDbType.VarChar).Value = dgvSlipShow.Rows(z).Cells(19).Value
                    mycommand.Parameters.AddWithValue("@Va21", OleDbType.VarChar).Value = dgvSlipShow.Rows(z).Cells(20).Value
                    mycommand.Parameters.AddWithValue("@Va22", OleDbType.VarChar).Value = dgvSlipShow.Rows(z).Cells(21).Value

                    mycommand.Parameters.AddWithValue("@Va23", OleDbType.VarChar).Value = dgvSlipShow.Rows(z).Cells(22).Value
                    mycommand.Parameters.AddWithValue("@Va24", OleDbType.Double).Value = dgvSlipShow.Rows(z).Cells(23).Value
                    mycommand.Parameters.AddWithValue("@Va25", OleDbType.Double).Value = dgvSlipShow.Rows(z).Cells(24).Value
                    mycommand.Parameters.AddWithValue("@Va26", OleDbType.Double).Value = dgvSlipShow.Rows(z).Cells(25).Value
                    mycommand.Parameters.AddWithValue("@Va27", OleDbType.VarChar).Value = dgvSlipShow.Rows(z).Cells(26).Value
                    mycommand.Parameters.AddWithValue("@Va28", OleDbType.Double).Value = dgvSlipShow.Rows(z).Cells(27).Value
                    mycommand.Parameters.AddWithValue("@Va29", OleDbType.Double).Value = dgvSlipShow.Rows(z).Cells(28).Value
                    mycommand.Parameters.AddWithValue("@Va30", OleDbType.Double).Value = dgvSlipShow.Rows(z).Cells(29).Value
                    mycommand.Parameters.AddWithValue("@Va31", OleDbType.VarChar).Value = dgvSlipShow.Rows(z).Cells(30).Value
                    mycommand.Parameters.AddWithValue("@Va32", OleDbType.Double).Value = dgvSlipShow.Rows(z).Cells(31).Value
                    mycommand.Parameters.AddWithValue("@Va33", OleDbType.Double).Value = dgvSlipShow.Rows(z).Cells(32).Value

                    ' If any insert fails, the loop stops and the outer Catch runs. It drops the
                    ' new table with any rows already inserted, so saving this month can be tried
                    ' again.
                    mycommand.ExecuteNonQuery()
                Next

                ' Image copying sits in its own Try. Failures here never drop the table, because
                ' the payroll rows are already saved.
                Try
                    ConnectOledb()
                    For x As Integer = 0 To dgvSlipShow.RowCount - 1
                        Try

                            Dim DR As OleDbDataReader
                            ' Each grid row's card number is looked up in the image table, and
                            ' only a matching row leads to an update.
                            Dim mcd As New OleDbCommand("select IdCardNumber, StaffImg from " & DFImagesTable & " where IdCardNumber=@IdCard", conDBM)
                            mcd.Parameters.AddWithValue("@IdCard", Convert.ToString(dgvSlipShow.Rows(x).Cells(1).Value))
                            DR = mcd.ExecuteReader
                            DR.Read()
                            If DR.HasRows Then
                                ' The parameters are again positional: the image bytes bind first
                                ' to StaffImage and the card number second to the WHERE clause.
                                Dim mycomupdate As New OleDbCommand("update " & TableName & " set" & " StaffImage = @Va1" & " where IdCardNumber=@Va2", conDBM)
                                ' DirectCast needs the field to hold a byte array. A null image
                                ' throws, the empty Catch swallows it, and that staff member's
                                ' StaffImage stays null.
                                Dim imagBytes() As Byte = DirectCast(DR("StaffImg"), Byte())

                                mycomupdate.Parameters.AddWithValue("@Va1", OleDbType.Binary).Value = imagBytes
                                mycomupdate.Parameters.AddWithValue("@Va2", Convert.ToString(dgvSlipShow.Rows(x).Cells(1).Value))
                                mycomupdate.ExecuteNonQuery()
                            End If
                        Catch ex As Exception

                        End Try
                    Next
                    DisConnectOledb()
                Catch ex As Exception
                    DisConnectOledb()
                End Try

                ' This message appears whenever the inserts succeed, even if some or all images
                ' were not copied.
                MsgBox("Payroll Successfully Saved")
            Catch ex As Exception
                ' The payroll connection is closed first. The table is then dropped over conDBM so
                ' saving this month can be retried, and a failed drop is ignored.
                PayRollCOnnecntion.Close()
                Try
                    ConnectOledb()
                    Dim dropcommand As New OleDbCommand("DROP TABLE " & TableName, conDBM)
                    dropcommand.ExecuteNonQuery()
                Catch dropEx As Exception
                End Try
                DisConnectOledb()
                ' The message carries the original insert exception's text, not anything from the
                ' drop attempt.
                MsgBox("Payroll Insert Error Found! " & vbNewLine & ex.Message)
                Exit Sub
            End Try
            ' On success the payroll connection is closed here, because the Catch path above exits
            ' before reaching this line.
            PayRollCOnnecntion.Close()
        End If

    End Sub

    Private Sub PayrollPreview_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The save button is enabled each time the form loads.
        btnSavePayRoll.Enabled = True

    End Sub

End Class
