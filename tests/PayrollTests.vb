''' <summary>
''' Payroll: basic salary, increments, advances, other charges, ATM cards and banks,
''' the monthly payroll preview with month close and save, and the saved payrolls.
''' </summary>
Public Class PayrollTests
    ''' <summary>
    ''' With a basic salary of 100 × Days, the daily rate is 100 in any month.
    ''' </summary>
    Private Shared ReadOnly Days As Integer = Date.DaysInMonth(Today.Year, Today.Month)
    ''' <summary>
    ''' Month name followed by the year, with no separator; the saved payroll table is named PayRoll
    ''' plus this.
    ''' </summary>
    Private Shared ReadOnly ThisMonth As String = MonthName(Today.Month) & Today.Year
    ' The screens' background workers run on the thread pool, which can be slow to start one
    ' after other tests.
    Private Const Slow As Integer = 20000

    ' A staff row as RecordManager saves it.
    Private Shared Sub Staff(id As String, name As String)
        ' Groups and SubGroup are fixed as Sales and Shop, which the saved payroll later shows as
        ' WorkOf "Sales , Shop".
        Sql("insert into EmployeeRecordsTable (StaffName, Nationality, Gender, Groups, SubGroup, IdCardNumber, Present) values (?, ?, ?, ?, ?, ?, ?)",
            name, "Omani", "Male", "Sales", "Shop", id, "Active")
    End Sub

    ''' <summary>
    ''' A tiny JPEG, used as bytes for the OleObject image columns.
    ''' </summary>
    Private Shared Function Photo() As Byte()
        Using ms As New MemoryStream
            Call New Bitmap(8, 8).Save(ms, Imaging.ImageFormat.Jpeg)
            Return ms.ToArray()
        End Using
    End Function

    ''' <summary>
    ''' Item and form are passed as functions, so they are read only after Home is shown. The helper
    ''' then waits until the form is visible.
    ''' </summary>
    Private Shared Sub Menu(item As Func(Of ToolStripMenuItem), form As Func(Of Form))
        Forms.Home.Show()
        item().PerformClick()
        Assert.True(WaitUntil(Function() form().Visible))
    End Sub

    Private Shared Sub Saw(part As String)
        ' On failure, the assertion text lists every message seen, joined by " / ".
        Assert.True(Said(part), "No message with """ & part & """ among: " & String.Join(" / ", Messages))
    End Sub

    Private Shared Function Value(table As String, column As String, where As String, ParamArray args() As Object) As Object
        ' Table, column and where are concatenated into the SQL, so where may be empty; only args
        ' are parameters. The first cell of the first row is returned, or Nothing when no row
        ' matches.
        Dim dt = Sql("select " & column & " from " & table & " " & where, args)
        Return If(dt.Rows.Count = 0, Nothing, dt.Rows(0)(0))
    End Function

    ' A salary is saved for a staff member, shown back, and
    ' deleted after the password.
    <Fact>
    Public Sub BasicSalaryIsSavedShownAndDeleted()
        Ui(Sub()
               NewDatabase()
               Staff("784-1001", "Ali")
               Menu(Function() Forms.Home.BasicSalaryManagerToolStripMenuItem, Function() Forms.BasicSalaryManager)
               Dim f = Forms.BasicSalaryManager
               f.btnNew.PerformClick()
               f.txtIdCardNumber.Text = "784-1001"
               f.txtSalary.Text = "3100"
               f.txtHouseRent.Text = "5"
               f.txtApprovedBy.Text = "Boss"
               f.btnSave.PerformClick()
               Saw("Saved Successfully")
               Assert.Equal(3100.0, CDbl(Value("BasicSalaryTable", "BasicSalary", "where IdCardNumber=?", "784-1001")))
               ' After the save, the form shows amounts with three decimals and the house rent as
               ' a rate with two decimals and " %".
               Assert.Equal("3100.000", f.txtSalary.Text)
               Assert.Equal("5.00 %", f.txtHouseRent.Text)
               Assert.Equal("Ali", f.txtName.Text)

               Dim allowed = Cfg.DeleteRecords
               ' Deletion is switched on only for this click and restored in Finally, so a
               ' throwing click doesn't leave it on for other tests.
               Cfg.DeleteRecords = True
               AdminDeletePass = "del42"
               Dim typed = False
               ' Types the password into the first TextBox of a dialog and confirms it once. The
               ' typed flag keeps any later text-box dialog from being answered the same way.
               OnDialog = Sub(d)
                              Dim box = Descendants(d).OfType(Of TextBox)().FirstOrDefault()
                              If box Is Nothing OrElse typed Then Return
                              typed = True
                              box.Text = "del42"
                              d.DialogResult = DialogResult.OK
                          End Sub
               Try
                   f.btnDelete.PerformClick()
               Finally
                   Cfg.DeleteRecords = allowed
               End Try
               ' Proves the password dialog actually appeared before the row was removed.
               Assert.True(typed)
               Assert.Equal(0, Sql("select * from BasicSalaryTable").Rows.Count)
               ' With the only record gone, Edit and a cancelled New find nothing to show.
               f.btnEdit.PerformClick()
               Saw("Please add the first record")
               f.btnNew.PerformClick()
               f.btnCancel.PerformClick()
               ' Cancelling New with an empty table must not try to show a record.
               Assert.False(Said("ShowData Error"))
               Assert.True(f.txtSalary.ReadOnly)
           End Sub)
    End Sub

    ' An increment with its document is saved for this month and shown in the list.
    <Fact>
    Public Sub IncrementIsSavedAndListed()
        Ui(Sub()
               NewDatabase()
               Staff("1001", "Ali")
               Menu(Function() Forms.Home.SalaryIncrementFormToolStripMenuItem, Function() Forms.SalaryIncrementForm)
               Dim f = Forms.SalaryIncrementForm
               f.btnNew.PerformClick()
               f.txtIdCardNumber.Text = "1001"
               f.txtIncrementAmt.Text = "150"
               f.txtRemark.Text = "Yearly"
               ' The document image is part of the save, so the test supplies one.
               f.PictureBoxDocument.Image = New Bitmap(20, 20)
               f.btnSave.PerformClick()
               Saw("Saved Successfully")
               Assert.Equal(150.0, CDbl(Value("IncrementSalaryTable", "IncrementAmount", "where IdCardNumber=?", "1001")))
               Assert.Equal("150.000", f.txtIncrementAmt.Text)
               ' The first increment saved gets serial 1.
               Assert.Equal("1", f.lblSerialNo.Text)

               f.btnListShow.PerformClick()
               Dim list = Forms.SalaryIncrementList
               Assert.True(WaitUntil(Function() list.Visible))
               Assert.Equal(1, list.dgvIList.RowCount)
               Assert.Equal("Ali", list.dgvIList.Rows(0).Cells(2).Value)
               ' In the list, column 2 holds the staff name and column 4 the amount.
               Assert.Equal(150.0, CDbl(list.dgvIList.Rows(0).Cells(4).Value))
           End Sub)
    End Sub

    ' An advance is given, the deduction
    ' screen opened from the menu lists the employee's outstanding amount once (last month's 200
    ' plus today's 300), a deduction of 100 is saved and the list shows the balance.
    <Fact>
    Public Sub AdvanceIsGivenDeductedAndListed()
        Ui(Sub()
               NewDatabase()
               Staff("1001", "Ali")
               ' Last month's 200 is already outstanding before today's advance is given.
               Sql("insert into AdvanceTable (IdCardNumber, AdvanceDate, AdvanceAmount, ApprovedBy, PaidBy) values (?, ?, ?, ?, ?)",
                   "1001", Today.AddMonths(-1), 200.0, "Boss", "CASH")
               Menu(Function() Forms.Home.AdvanceApprovalFormToolStripMenuItem, Function() Forms.AdvanceApprovalForm)
               Dim give = Forms.AdvanceApprovalForm
               give.btnNew.PerformClick()
               give.txtIdCardNumber.Text = "1001"
               give.txtAdvanceAmount.Text = "300"
               give.ComboBoxPaidBy.SelectedIndex = 0
               give.PictureBoxDocument.Image = New Bitmap(20, 20)
               give.btnSave.PerformClick()
               Saw("Saved Successfully")
               ' Filtering from the first of this month picks today's 300, not last month's 200.
               Assert.Equal(300.0, CDbl(Value("AdvanceTable", "AdvanceAmount", "where AdvanceDate>=?", New Date(Today.Year, Today.Month, 1))))

               Menu(Function() Forms.Home.AdvanceDeductionFormToolStripMenuItem, Function() Forms.AdvanceDeductionForm)
               Dim cut = Forms.AdvanceDeductionForm
               ' The screen loads in the background, so the wait uses Slow. The 500 is 200 + 300,
               ' and the employee gets one row even with two advances.
               Assert.True(WaitUntil(Function() cut.lblTotalAdvanceAmounts.Text = "500.000", Slow))
               Assert.Equal(1, cut.dgvAllAdvanceList.RowCount)
               Assert.Equal("Ali", cut.dgvAllAdvanceList.Rows(0).Cells(1).Value)
               cut.btnNew.PerformClick()
               cut.txtIdCardNumber.Text = "1001"
               cut.txtDeductionAmount.Text = "100"
               cut.txtApprovedBy.Text = "Manager"
               cut.btnSave.PerformClick()
               Saw("Saved Successfully")
               ' A deduction is stored in the same table as a negative advance amount.
               Assert.Equal(-100.0, CDbl(Value("AdvanceTable", "AdvanceAmount", "where AdvanceAmount<0")))
               ' Balance is 500 − 100 = 400.
               Assert.True(WaitUntil(Function() cut.lblBalanceAmount.Text = "400.000", Slow))

               Menu(Function() Forms.Home.AdvanceListToolStripMenuItem, Function() Forms.AdvanceList)
               Dim list = Forms.AdvanceList
               Assert.Equal(1, list.DgvList.RowCount)
               ' The list totals agree with the deduction screen: 500 given, 400 pending.
               Assert.Equal("500.000", list.lblTotalAmt.Text)
               Assert.Equal("400.000", list.lblPendingAmt.Text)

               ' A card that runs out within the week pays in cash, and the card check frees the
               ' connection.
               Staff("1002", "Badr")
               ' The ATM card is active but expires in 3 days.
               Sql("insert into AtmCardsTable (IdCardNumber, BankName, CardNumber, ExpiryDate, ActiveStatus) values (?, ?, ?, ?, ?)", "1002", "National Bank", "4000", Today.AddDays(3), "Yes")
               cut.btnNew.PerformClick()
               cut.txtIdCardNumber.Text = "1002"
               Assert.Equal("CASH", cut.ComboBoxReceivedBy.Text)
               ' Checking the card must leave the shared connection closed.
               Assert.Equal(ConnectionState.Closed, ConnectionNow())
               cut.btnCancel.PerformClick()
               ' A deduction of a staff member with no advance outstanding is not updated.
               Sql("insert into AdvanceTable (IdCardNumber, AdvanceDate, AdvanceAmount, ApprovedBy, PaidBy) values (?, ?, ?, ?, ?)", "1002", Today, -50.0, "Boss", "CASH")
               ' Loads the last record, the −50 row just inserted, so Edit works on it.
               cut.ShowLastRecord()
               cut.btnEdit.PerformClick()
               cut.txtDeductionAmount.Text = "60"
               cut.txtApprovedBy.Text = "Manager"
               cut.btnSave.PerformClick()
               Saw("No Advance Amount Showing")
               ' The rejected edit leaves the stored −50 unchanged.
               Assert.Equal(-50.0, CDbl(Value("AdvanceTable", "AdvanceAmount", "where IdCardNumber=?", "1002")))
           End Sub)
    End Sub

    ' The deduction screen opened from the menu counts each positive charge
    ' of an earlier month once (200 + 30 + 50), and a double-click on a listed row of the entry screen opens
    ' that employee's entries.
    <Fact>
    Public Sub OtherChargeIsEnteredDeductedAndListed()
        Ui(Sub()
               NewDatabase()
               Staff("1001", "Ali")
               Staff("1002", "Badr")
               ' Two charges from last month, 230 in all, before any entry on screen.
               For Each amount In {200.0, 30.0}
                   Sql("insert into OtherChrageTable (IdCardNumber, DeductionDate, DeductionAmount, ApprovedBy, Remark, PaidBy) values (?, ?, ?, ?, ?, ?)",
                       "1001", Today.AddMonths(-1), amount, "Boss", "Phone", "CASH")
               Next
               Menu(Function() Forms.Home.OtherChargeEntryFormToolStripMenuItem, Function() Forms.OtherChargeEntryForm)
               Dim entry = Forms.OtherChargeEntryForm
               For Each id In {"1001", "1002"}
                   entry.btnNew.PerformClick()
                   entry.txtIdCardNumber.Text = id
                   entry.txtOtherEntryAmount.Text = "50"
                   entry.txtApprovedBy.Text = "Boss"
                   entry.txtRemark.Text = "Uniform"
                   entry.ComboBoxPaidBy.SelectedIndex = 0
                   entry.PictureBoxDocument.Image = New Bitmap(20, 20)
                   entry.btnSave.PerformClick()
               Next
               ' Two saves plus the two inserted rows make four.
               Assert.Equal(2, Messages.Where(Function(m) m.Contains("Saved Successfully")).Count())
               Assert.Equal(4, Sql("select * from OtherChrageTable").Rows.Count)

               entry.btnSearch.PerformClick()
               ' Selects Ali's row, so the double-click opens his entries.
               Dim row = entry.dgvRecordList.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(0).Value) = "1001")
               row.Selected = True
               Raise(entry.dgvRecordList, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0))
               ' The handler ends with SendKeys' Enter, which reaches no window here (no window
               ' manager makes one active), so that key is pressed on the ID box it is meant for.
               PressKey(entry.txtIdCardNumber, Keys.Enter)
               ' Waits for the amount to be filled, formatted to three decimals.
               Assert.True(WaitUntil(Function() entry.txtOtherEntryAmount.Text = "50.000"))
               Assert.Equal("1001", entry.txtIdCardNumber.Text)
               Assert.Equal("Ali", entry.txtName.Text)

               Menu(Function() Forms.Home.OtherChargeDeductionFormToolStripMenuItem, Function() Forms.OtherChargeDeductionForm)
               Dim cut = Forms.OtherChargeDeductionForm
               ' Waits for both staff rows and a non-zero balance, as the list fills in the
               ' background. Ali's 280 is 200 + 30 + 50; Badr has only 50.
               Assert.True(WaitUntil(Function() cut.dgvAllOtherChrageList.RowCount = 2 AndAlso cut.lblBalanceAmount.Text <> "0.000", Slow))
               Dim ali = cut.dgvAllOtherChrageList.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(0).Value) = "1001")
               Assert.Equal(280.0, CDbl(ali.Cells(4).Value))
               cut.btnNew.PerformClick()
               cut.txtIdCardNumber.Text = "1001"
               cut.txtDeductionAmount.Text = "70"
               cut.txtApprovedBy.Text = "Manager"
               cut.txtRemark.Text = "Monthly"
               cut.btnSave.PerformClick()
               Saw("Saved Successfully")
               ' As with advances, a deduction is stored as a negative amount.
               Assert.Equal(-70.0, CDbl(Value("OtherChrageTable", "DeductionAmount", "where DeductionAmount<0")))

               ' New keeps its mode when the month picker held a time of day.
               Messages.Clear()
               ' Now carries a time of day, unlike the date-only values used elsewhere.
               cut.dtpMonthYear.Value = Now
               cut.btnNew.PerformClick()
               Assert.True(WaitUntil(Function() cut.dgvAllOtherChrageList.RowCount = 2, Slow))
               cut.txtIdCardNumber.Text = "1002"
               cut.txtDeductionAmount.Text = "20"
               cut.txtApprovedBy.Text = "Manager"
               cut.txtRemark.Text = "Monthly"
               cut.btnSave.PerformClick()
               Saw("Saved Successfully")
               ' The month's last deduction moved to last month is saved, and the month's other
               ' one is shown.
               Assert.True(WaitUntil(Function() cut.dgvAllOtherChrageList.RowCount = 2, Slow))
               cut.btnEdit.PerformClick()
               ' Moves the deduction into last month and saves it as an update.
               cut.dtpDeductionDate.Value = Today.AddMonths(-1)
               cut.txtApprovedBy.Text = "Manager"
               cut.btnSave.PerformClick()
               Saw("Update Successfully")
               Assert.False(Said("Udating Error"))
               Assert.Equal("1001", cut.txtIdCardNumber.Text)

               Menu(Function() Forms.Home.OtherExpenseListToolStripMenuItem, Function() Forms.OtherExpenseList)
               Dim list = Forms.OtherExpenseList
               Assert.Equal(2, list.DgvList.RowCount)
               ' Total 330 is 200 + 30 + 50 + 50. Pending 240 is 330 less the deductions of 70 and
               ' 20.
               Assert.Equal("330.000", list.lblTotalAmt.Text)
               Assert.Equal("240.000", list.lblPendingAmt.Text)
           End Sub)
    End Sub

    ' A bank is added, an ATM card saved for a staff member with it, and the card listed.
    <Fact>
    Public Sub BankAndAtmCardAreSavedAndListed()
        Ui(Sub()
               NewDatabase()
               Staff("1001", "Ali")
               Menu(Function() Forms.Home.BankListManagerToolStripMenuItem, Function() Forms.BankListManager)
               Dim banks = Forms.BankListManager
               banks.txtBankName.Text = "National Bank"
               ' Enter in the bank box saves the name and adds it to the list.
               PressKey(banks.txtBankName, Keys.Enter)
               ' An empty where reads the first row of the table.
               Assert.Equal("National Bank", Value("BankListTable", "BankName", ""))
               Assert.Equal(1, banks.dgvList.RowCount)

               Menu(Function() Forms.Home.AtmCardsManagerToolStripMenuItem, Function() Forms.AtmCardsManager)
               Dim atm = Forms.AtmCardsManager
               atm.btnNew.PerformClick()
               atm.txtIdCardNumber.Text = "1001"
               ' Typing the ID fills the staff name from the record.
               Assert.Equal("Ali", atm.txtName.Text)
               atm.ComboBoxBankName.SelectedItem = "National Bank"
               atm.txtCardNumber.Text = "4000123412341234"
               atm.dtpExpiryDate.Value = Today.AddYears(2)
               atm.ComboBoxActivate.SelectedItem = "Yes"
               atm.btnSave.PerformClick()
               ' All three conditions must match, so bank and status were saved as chosen.
               Assert.Equal("4000123412341234", Value("AtmCardsTable", "CardNumber", "where IdCardNumber=? and BankName=? and ActiveStatus=?", "1001", "National Bank", "Yes"))

               Menu(Function() Forms.Home.AtmListFormToolStripMenuItem, Function() Forms.AtmListForm)
               Dim list = Forms.AtmListForm
               list.btnFilter.PerformClick()
               ' Gives the filtered grid time to fill before counting rows.
               Pump(300)
               Assert.Equal(1, list.dgvAtmList.RowCount)
               ' Contains is used, so the cells may hold more text than the name and card number.
               Assert.Contains("Ali", CStr(list.dgvAtmList.Rows(0).Cells(0).Value))
               Assert.Contains("4000123412341234", CStr(list.dgvAtmList.Rows(0).Cells(1).Value))
           End Sub)
    End Sub

    ' The month's payroll is worked out from salary,
    ' attendance, card and advance, the month is closed (the preview hides Month Close and the
    ' attendance screen shows the month posted and refuses Edit) and the payroll is saved with the
    ' staff photo.
    <Fact>
    Public Sub PayrollIsPreviewedClosedAndSaved()
        Ui(Sub()
               NewDatabase()
               Staff("1001", "Ali")
               Staff("1002", "Badr")
               Attendance("1001", "1002")
               ' Badr's house rent rate has a fraction, which is kept.
               For Each houseRent In {("1001", 5.0), ("1002", 2.5)}
                   Sql("insert into BasicSalaryTable (IdCardNumber, BasicSalary, HouseRent, Transport, FlexibleBenefitPlan, StatutoryBonus, ProvidentFunds, IncomeTax, InsuranceGovernment, InsuranceEmployee, ApprovedBy) values (?, ?, ?, 0, 0, 0, 0, 0, 0, 0, ?)",
                       houseRent.Item1, 100.0 * Days, houseRent.Item2, "Boss")
               Next
               ' Ali's active card is paid as ACCOUNT; Badr, with no card, as CASH.
               Sql("insert into AtmCardsTable (IdCardNumber, BankName, CardNumber, ExpiryDate, ActiveStatus) values (?, ?, ?, ?, ?)", "1001", "National Bank", "4000", Today.AddYears(2), "Yes")
               Sql("insert into EmployeeImagesTable (IdCardNumber, StaffImg) values (?, ?)", "1001", Photo())
               ' Last month's 500 was given by ATM; the −100 below is this month's deduction from
               ' salary.
               Sql("insert into AdvanceTable (IdCardNumber, AdvanceDate, AdvanceAmount, ApprovedBy, PaidBy) values (?, ?, ?, ?, ?)", "1001", Today.AddMonths(-1), 500.0, "Boss", "ATM")
               ' An advance given this month comes before the month's deduction, which still counts.
               Sql("insert into AdvanceTable (IdCardNumber, AdvanceDate, AdvanceAmount, ApprovedBy, PaidBy) values (?, ?, ?, ?, ?)", "1001", Today, 50.0, "Boss", "CASH")
               Sql("insert into AdvanceTable (IdCardNumber, AdvanceDate, AdvanceAmount, ApprovedBy, PaidBy) values (?, ?, ?, ?, ?)", "1001", Today, -100.0, "Boss", "SALARY")

               Menu(Function() Forms.Home.PayrollPreviewToolStripMenuItem, Function() Forms.PayrollPreview)
               Dim p = Forms.PayrollPreview
               ' Month Close becoming enabled marks the end of the background load, so the grid is
               ' read only after that.
               Assert.True(WaitUntil(Function() p.btnMonthClose.Enabled, Slow))
               Assert.Equal(2, p.dgvSlipShow.RowCount)
               ' 26 days of 100 a day, 5 % house rent on the monthly basic, 2 overtime days at 50.
               Dim total = 2600.0 + 5.0 * Days + 100.0
               Dim ali = p.dgvSlipShow.Rows(0)
               Assert.Equal("1001", ali.Cells(1).Value)
               Assert.Equal("ACCOUNT", ali.Cells(7).Value)
               Assert.Equal(total, CDbl(ali.Cells(23).Value))
               ' Column 24 holds the 500 from last month, column 23 the total and column 32 the
               ' paid amount after the 100 deduction.
               Assert.Equal(500.0, CDbl(ali.Cells(24).Value))
               Assert.Equal(total - 100.0, CDbl(ali.Cells(32).Value))
               Assert.Equal("CASH", p.dgvSlipShow.Rows(1).Cells(7).Value)
               Assert.Equal(Format(total - 100.0, "0.000"), p.lblCardPaid.Text)
               ' Badr's 2.5 % of a 3100 basic is 77.5, so cash paid reads 2777.500 and the
               ' fraction isn't rounded away.
               Assert.Equal(Format(2600.0 + 2.5 * Days + 100.0, "0.000"), p.lblCashPaid.Text)

               Assert.True(p.btnMonthClose.Visible)
               p.btnMonthClose.PerformClick()
               Saw("1 Error Found")
               ' After the close, the button is hidden, so a month can't be closed twice from this
               ' screen.
               Assert.False(p.btnMonthClose.Visible)

               p.btnSavePayRoll.PerformClick()
               Saw("Payroll Successfully Saved")
               Dim saved = Sql("select IdCardNumber, StaffName, WorkOf, PaidBy, PaidSalary from PayRoll" & ThisMonth & " order by IdCardNumber")
               Assert.Equal(2, saved.Rows.Count)
               Assert.Equal("Ali", saved.Rows(0)("StaffName"))
               ' Groups and SubGroup are joined with " , ".
               Assert.Equal("Sales , Shop", saved.Rows(0)("WorkOf"))
               Assert.Equal(total - 100.0, CDbl(saved.Rows(0)("PaidSalary")))
               ' The photo inserted for Ali is copied into the saved row as bytes.
               Assert.IsType(Of Byte())(Value("PayRoll" & ThisMonth, "StaffImage", "where IdCardNumber=?", "1001"))

               Menu(Function() Forms.Home.AttendanceFormToolStripMenuItem, Function() Forms.AttendanceForm)
               Dim att = Forms.AttendanceForm
               ' Waits until the attendance label has loaded a month, not "No Have", before
               ' checking its status.
               Assert.True(WaitUntil(Function() att.lblCurrentAttendance.Text.Length > 0 AndAlso att.lblCurrentAttendance.Text <> "No Have"))
               Assert.Equal("Posted", att.lblProcessStatus.Text)
               Messages.Clear()
               att.btnEdit.PerformClick()
               Saw("Cannot edit/delete, month is closed")
           End Sub)
    End Sub

    ' A preview on a database without the advance table creates it.
    <Fact>
    Public Sub PreviewCreatesMissingAdvanceTable()
        Ui(Sub()
               NewDatabase()
               Staff("1001", "Ali")
               Attendance("1001")
               ' Dropping the table makes the preview run without it.
               Sql("drop table AdvanceTable")
               Menu(Function() Forms.Home.PayrollPreviewToolStripMenuItem, Function() Forms.PayrollPreview)
               Assert.True(WaitUntil(Function() Forms.PayrollPreview.btnMonthClose.Enabled, Slow))
               Assert.True(doesTableExist("AdvanceTable"))
               ' With no advances at all, Ali's advance column reads 0.
               Assert.Equal(0.0, CDbl(Forms.PayrollPreview.dgvSlipShow.Rows(0).Cells(24).Value))
           End Sub)
    End Sub

    ' A saved payroll is shown with its totals, exported to Excel, copied and its slip
    ' printed.
    <Fact>
    Public Sub SavedPayrollIsShownExportedCopiedAndPrinted()
        Ui(Sub()
               NewDatabase()
               Dim table = "PayRoll" & ThisMonth
               ' Builds this month's payroll table by hand, so the saved screen can be tested
               ' without running a save first.
               Sql("CREATE TABLE " & table & " ( LN AutoIncrement CONSTRAINT LN PRIMARY KEY,IdCardNumber varchar(15) CONSTRAINT IdCardNumber UNIQUE,StaffImage OleObject NULL DEFAULT 0,StaffName varchar(30),Nationality varchar(30)" &
                   ",WorkOf varchar(150),BankName varchar(30),AccountNo varchar(30),PaidBy varchar(30),BasicSalary double,Increment double,IncAprovedBy varchar(30),WorkDays varchar(30),AttendancePay double,OtDays double,OtRate double" &
                   ",HouseRent varchar(30),Transport varchar(30),FlexibleBenefitPlan varchar(30),StatutoryBonus varchar(30),ProvidentFunds varchar(30),IncomeTax varchar(30),InsuranceGovernment varchar(30),InsuranceEmployee varchar(30)" &
                   ",TotalSalary double,TotalAdvance double,AdvanceLess double,AdLessType varchar(30),HoldAdvance double,TotalOtherCharge double,OtherChargeLess double,OthCharLessType varchar(30),HoldOtherCharge double,PaidSalary double )")
               ' Each row carries the staff photo, as the save copies it from the images table.
               Dim image = Photo()
               ' Each entry gives the ID, name, paid-by, advance deducted and paid salary; the
               ' other columns are the same for both rows.
               For Each r In {({"1001", "Ali", "ACCOUNT", -100.0, 2655.0}), ({"1002", "Badr", "CASH", 0.0, 2755.0})}
                   Sql("insert into " & table & " (IdCardNumber, StaffImage, StaffName, Nationality, WorkOf, BankName, AccountNo, PaidBy, BasicSalary, Increment, IncAprovedBy, WorkDays, AttendancePay, OtDays, OtRate, HouseRent, Transport, FlexibleBenefitPlan, StatutoryBonus, ProvidentFunds, IncomeTax, InsuranceGovernment, InsuranceEmployee, TotalSalary, TotalAdvance, AdvanceLess, AdLessType, HoldAdvance, TotalOtherCharge, OtherChargeLess, OthCharLessType, HoldOtherCharge, PaidSalary) " &
                       "values (?, ?, ?, 'Omani', 'Sales , Shop', 'Null', 'Null', ?, 3100, 0, '0', '26.00 / 31 Days', 2600, 2, 50, '155.000 | 5.00 %', '0', '0', '0', '0', '0', '0', '0', 2855, 500, ?, 'SALARY', 400, 0, 0, '0', 0, ?)",
                       r(0), image, r(1), r(2), r(3), r(4))
               Next

               Menu(Function() Forms.Home.PayRollsToolStripMenuItem, Function() Forms.PayRolls)
               Dim f = Forms.PayRolls
               Assert.Equal(2, f.dgvSlipShow.RowCount)
               Assert.Equal("Ali", f.dgvSlipShow.Rows(0).Cells(3).Value)
               Assert.Equal("2755.000", f.lblCashPaid.Text)
               Assert.Equal("2655.000", f.lblCardPaid.Text)
               ' Subtotal is 2755 + 2655 = 5410. The advance cut shows Ali's −100 as 100.
               Assert.Equal("5410.000", f.lblSubTotalAmt.Text)
               Assert.Equal("100.000", f.lblAdvCutAmt.Text)

               Dim folder = Path.Combine(Environment.CurrentDirectory, "D:")
               ' Counts existing workbooks first, so one left from an earlier run can't satisfy
               ' the check.
               Dim before = If(Directory.Exists(folder), Directory.GetFiles(folder, table & "*.xlsx").Length, 0)
               f.btnExportToExcel.PerformClick()
               Saw("Export Successfully")
               ' Opens the newest workbook for this table by write time.
               Dim book = Directory.GetFiles(folder, table & "*.xlsx").OrderBy(Function(x) File.GetLastWriteTime(x)).Last()
               Assert.True(Directory.GetFiles(folder, table & "*.xlsx").Length > before)
               Using wb As New ClosedXML.Excel.XLWorkbook(book)
                   ' Row 3 holds Badr, the grid's second employee.
                   Assert.Equal("1002", wb.Worksheet(1).Cell(3, 2).GetString())
                   Assert.Equal("Badr", wb.Worksheet(1).Cell(3, 4).GetString())
               End Using

               f.btnCopyData.PerformClick()
               Saw("The data has been copied successfully")
               Assert.Contains("Badr", Clipboard.GetText())

               ' The slips are previewed (drawn, as the user sees them), then printed without a
               ' preview: a page per employee, with the staff record's birth date and age. Mono
               ' draws the page at 1/72 in. and cuts its foot, so a smaller photo height
               ' (ImagesSizeManager) brings the last line, the net pay, onto the page.
               Sql("insert into EmployeeRecordsTable (StaffName, IdCardNumber, DateOfBirth) values (?, ?, ?)", "Ali", "1001", #3/1/1990#)
               Dim photoHeight = Cfg.StaffImageHeight
               Cfg.StaffImageHeight = 60
               Dim previewed = False
               OnDialog = Sub(d)
                              Dim preview = TryCast(d, PrintPreviewDialog)
                              If preview Is Nothing OrElse previewed Then Return
                              previewed = True
                              Pump(1000)
                              preview.Close()
                          End Sub
               f.ComboBoxPrinterList.SelectedItem = "PDF"
               f.btnPrintOut.PerformClick()
               Assert.True(previewed)
               Saw("Do You Want to Printout 2 Employee Salary Slip ?")
               ' sent is taken before the click, so Printed reads only this job's output. pages
               ' receives the page count.
               Dim sent = DateTime.UtcNow, pages = 0
               ' Yes, then No are queued for the second click's prompts, in that order, so this
               ' run prints without a preview.
               Answers.Enqueue(DialogResult.Yes)
               Answers.Enqueue(DialogResult.No)
               f.btnPrintOut.PerformClick()
               ' Form feeds split the output into pages; only pages with a slip heading are kept.
               Dim slips = Printed(sent, pages).Split(vbFormFeed).Where(Function(p) p.Contains("Employee Name")).ToList()
               ' Restored before the assertions, so a failing one doesn't leave the smaller height
               ' set.
               Cfg.StaffImageHeight = photoHeight
               Assert.Equal(2, pages)
               Assert.Equal(2, slips.Count)
               Assert.Contains("Ali", slips(0))
               ' #3/1/1990# is 1 March, printed day first.
               Assert.Contains("01/03/1990", slips(0))
               Assert.Contains(AgeText(#3/1/1990#), slips(0))
               Assert.Contains("2655.000", slips(0))
               Assert.Contains("Badr", slips(1))
               Assert.Contains("2755.000", slips(1))
               ' Each slip holds only its own employee.
               Assert.DoesNotContain("Ali", slips(1))
           End Sub)
    End Sub
End Class
