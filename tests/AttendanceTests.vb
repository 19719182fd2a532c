Imports System.Text.RegularExpressions

''' <summary>
''' Each test starts Ui with NewDatabase, seeds rows with Sql, drives the forms through clicks,
''' property changes and raised handlers, then checks labels, grid cells, stored rows, shown
''' messages and printed text.
''' </summary>
Public Class AttendanceTests
    ' Staff rows as RecordManager would have saved them.
    Private Shared Sub SeedStaff(name As String, idCard As String, group As String, subGroup As String, present As String, Optional idExpiry As Date = Nothing, Optional passport As String = Nothing, Optional passportExpiry As Date = Nothing)
        ' Columns and the eleven values pair up by position. An unset optional date (the Date
        ' default) or a Nothing passport is stored as DBNull so the field stays empty.
        ' FingerPrintId is F plus the ID card, so 1002 gives F1002, which the month list shows in
        ' its employee details.
        Sql("insert into EmployeeRecordsTable (StaffName, Nationality, FingerPrintId, Groups, SubGroup, IdCardNumber, Present, Gender, IdCardExpiryDate, PassportNo, PassportExpiryDate) values (?,?,?,?,?,?,?,?,?,?,?)",
            name, "Omani", "F" & idCard, group, subGroup, idCard, present, "MALE",
            If(idExpiry = Nothing, CObj(DBNull.Value), idExpiry), If(passport, CObj(DBNull.Value)), If(passportExpiry = Nothing, CObj(DBNull.Value), passportExpiry))
    End Sub

    Private Shared ReadOnly Property MonthTable As String
        Get
            ' Builds the month table's name as "Attendance", the full name MonthName gives for the
            ' current month, then the four-digit year. Taking it from Today makes each test read
            ' the same month the form works on.
            Return "Attendance" & MonthName(Today.Month) & Today.Year
        End Get
    End Property

    ' Monthly attendance entered for two staff from Home's menu; the program creates the
    ' month table on the first save; stepping between employees; the month list and its copy.
    <Fact>
    Public Sub MonthlyAttendanceEnterStepListAndCopy()
        Ui(Sub()
               NewDatabase()
               SeedStaff("Ali Salim", "1001", "Stores", "Night", "Active")
               SeedStaff("Badr Said", "1002", "Stores", "Day", "Active")
               Forms.Home.Show()
               Forms.Home.AttendanceFormToolStripMenuItem.PerformClick()
               Dim att = Forms.AttendanceForm
               ' The form opens on 1002, the last seeded staff. It shows no entry yet ("No Have")
               ' and no month table ("Not created").
               Assert.True(WaitUntil(Function() att.Visible AndAlso att.lblCurrentAttendance.Text = "No Have"))
               Assert.Equal("1002", att.txtIdCardNumber.Text)
               Assert.Equal("Not created", att.lblProcessStatus.Text)

               ' Edit makes the grid writable. The stored columns checked below show the layout:
               ' rows are attendance, overtime and info, and columns are days. Row 0 cell 0 goes
               ' to day 1, row 1 cell 0 to day 1's Ot column, and row 2 cell 1 to day 2's Info
               ' column.
               att.btnEdit.PerformClick()
               Assert.False(att.dgvAttendance.ReadOnly)
               att.dgvAttendance.Rows(0).Cells(0).Value = "p"
               att.dgvAttendance.Rows(0).Cells(1).Value = "h"
               att.dgvAttendance.Rows(1).Cells(0).Value = "y"
               att.dgvAttendance.Rows(2).Cells(1).Value = "Late"
               att.btnSave.PerformClick()
               ' The first save of a month creates the month table and reports it before writing
               ' the row.
               Assert.True(Said("Month Created"))
               Assert.True(WaitUntil(Function() att.lblCurrentAttendance.Text = "1"))
               ' Day columns are named with ddMMM (two-digit day, then abbreviated month), so each
               ' name starts with a digit. Suffixes Ot and Info name the overtime and info columns
               ' of the same day.
               Dim row = Sql("select * from " & MonthTable & " where IdCardNumber=?", "1002").Rows(0)
               Dim d1 = New Date(Today.Year, Today.Month, 1)
               ' The codes p, h and y were typed in lower case and are stored in upper case. Free
               ' text in the info row, such as Late, is kept as typed.
               Assert.Equal("P", row(d1.ToString("ddMMM")))
               Assert.Equal("H", row(d1.AddDays(1).ToString("ddMMM")))
               Assert.Equal("Y", row(d1.ToString("ddMMM") & "Ot"))
               Assert.Equal("Late", row(d1.AddDays(1).ToString("ddMMM") & "Info"))
               ' With P on day 1 and H on day 2 the total is expected to be 1.50 over the month's
               ' day count. In a 30-day month that reads "1.50 / 30 Days". The single Y counts as
               ' one overtime day.
               Assert.Equal("1.50 / " & Date.DaysInMonth(Today.Year, Today.Month) & " Days", row("TotalWorkDay"))
               Assert.Equal(1, CInt(row("TotalOverTimeDay")))

               att.btnFirst.PerformClick()
               Assert.Equal("1001", att.txtIdCardNumber.Text)
               Assert.True(WaitUntil(Function() att.lblCurrentAttendance.Text = "No Have"))
               att.btnEdit.PerformClick()
               ' Check All fills every day for 1001. After the save there are two entries, and the
               ' month list later shows N.00 / N Days for 1001.
               att.btnCheckAll.PerformClick()
               att.btnSave.PerformClick()
               Assert.True(WaitUntil(Function() att.lblCurrentAttendance.Text = "1" AndAlso att.lblTotalAttendance.Text = "2"))
               Assert.Equal(2, Sql("select * from " & MonthTable).Rows.Count)

               ' Step through the month's entries: next goes to 1002 by the ID search.
               att.btnANext.PerformClick()
               ' Next puts the next entry's ID into the ID box and gives it focus. The Enter key
               ' raised on the box then loads that entry, as a user would.
               Assert.True(att.txtIdCardNumber.Focused)
               Raise(att.txtIdCardNumber, "OnKeyDown", New KeyEventArgs(Keys.Enter))
               Assert.True(WaitUntil(Function() att.txtIdCardNumber.Text = "1002" AndAlso att.lblCurrentAttendance.Text = "2"))
               Assert.Equal("P", att.dgvAttendance.Rows(0).Cells(0).Value)

               ' The month list opens from the form's link and lists both entries.
               Dim link = att.LinkLabelAttendanceList
               ' The link is clicked through its OnLinkClicked handler with its first link, which
               ' opens the month list form.
               Raise(link, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(link.Links(0)))
               Dim list = Forms.AttendanceList
               Assert.True(WaitUntil(Function() list.Visible AndAlso list.dgvAttendanceList.RowCount = 2))
               Assert.Equal("2 Records", list.GroupBoxRecordsQty.Text)
               ' Both entries are listed, with 1001 in the first row.
               Assert.Equal("1001", list.dgvAttendanceList.Rows(0).Cells(0).Value)

               Dim days = Date.DaysInMonth(Today.Year, Today.Month)
               Assert.Equal(days & ".00 / " & days & " Days", list.lblWorkDaysShow.Text)
               ' Typing an ID into the list's box filters it to that staff's row, and the details
               ' label then shows name, fingerprint ID and group.
               list.txtIdCardNumber.Text = "1002"
               Assert.True(WaitUntil(Function() list.dgvAttendanceList.RowCount = 1))
               Assert.StartsWith("Badr Said >> F1002 >> Stores", list.lblEmployeeDetails.Text)
               ' A double-click on a listed entry shows it on the attendance form.
               att.btnFirst.PerformClick()
               ' The attendance form was moved back to 1001 first. Landing on 1002 can therefore
               ' only come from this double-click on the filtered list's single row.
               Raise(list.dgvAttendanceList, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0))
               Assert.True(WaitUntil(Function() att.txtIdCardNumber.Text = "1002" AndAlso att.txtIdCardNumber.Focused))
               Raise(att.txtIdCardNumber, "OnKeyDown", New KeyEventArgs(Keys.Enter))
               ' lblCurrentEmployee reads 2 because 1002 is the second of the two seeded staff.
               Assert.True(WaitUntil(Function() att.lblCurrentEmployee.Text = "2" AndAlso att.lblCurrentAttendance.Text = "2"))

               ' Copy places the listed rows and their column headers on the clipboard, so both
               ' the ID and the IdCardNumber header appear in the text.
               list.btnCopy.PerformClick()
               Assert.True(Said("Copy Completed"))
               Dim copied = Clipboard.GetText()
               Assert.Contains("1002", copied)
               Assert.Contains("IdCardNumber", copied)
           End Sub)
    End Sub

    ' A wrong cell value, or No for a staff who is not active, stops the save;
    ' saving again replaces the employee's row; deleting asks for the admin delete password.
    <Fact>
    Public Sub AttendanceSaveRulesAndPasswordedDelete()
        Ui(Sub()
               NewDatabase()
               ' This is the delete password the dialog hook types further down.
               AdminDeletePass = "del9"
               ' Vacation status makes a save ask for confirmation first.
               SeedStaff("Ali Salim", "1001", "Stores", "Night", "Vacation")
               Forms.Home.Show()
               Forms.Home.AttendanceFormToolStripMenuItem.PerformClick()
               Dim att = Forms.AttendanceForm
               Assert.True(WaitUntil(Function() att.Visible AndAlso att.lblCurrentAttendance.Text = "No Have"))
               att.btnEdit.PerformClick()
               ' x is not an accepted cell code, so the save stops and reports how many cells are
               ' wrong.
               att.dgvAttendance.Rows(0).Cells(0).Value = "x"
               att.btnSave.PerformClick()
               Assert.True(Said("1 Cell Wrong Value Found!"))
               att.dgvAttendance.Rows(0).Cells(0).Value = "1.5"
               ' Answer is the reply given to the next question. No cancels the save for a staff
               ' member who is not active, so no month table is made.
               Answer = DialogResult.No
               att.btnSave.PerformClick()
               Assert.True(Said("It is on staff Vacation"))
               Assert.False(doesTableExist(MonthTable))
               Answer = DialogResult.Yes
               ' With Yes the same save goes through and creates the month table.
               att.btnSave.PerformClick()
               Assert.True(WaitUntil(Function() att.lblCurrentAttendance.Text = "1"))
               Dim day1 = New Date(Today.Year, Today.Month, 1).ToString("ddMMM")
               Assert.Equal("1", Sql("select * from " & MonthTable).Rows(0)(day1))

               ' Saving again for the same employee replaces the row: there is still one row, now
               ' holding S.
               att.btnEdit.PerformClick()
               att.dgvAttendance.Rows(0).Cells(0).Value = "s"
               att.btnSave.PerformClick()
               Pump()
               Dim rows = Sql("select * from " & MonthTable)
               Assert.Equal(1, rows.Rows.Count)
               Assert.Equal("S", rows.Rows(0)(day1))

               Dim password = "wrong"
               OnDialog = Sub(d)
                              ' The hook fills the first TextBox found on the dialog or one level
                              ' inside its child controls, then presses the accept button. It
                              ' reads password only when a dialog opens, so reassigning password
                              ' below changes what the next delete prompt receives.
                              d.Controls.OfType(Of TextBox).Concat(d.Controls.Cast(Of Control).SelectMany(Function(c) c.Controls.OfType(Of TextBox))).First().Text = password
                              d.AcceptButton.PerformClick()
                          End Sub
               ' Waits until the save has finished and the grid is back to read-only before Delete
               ' is tried.
               Assert.True(WaitUntil(Function() att.dgvAttendance.ReadOnly))
               att.btnDelete.PerformClick()
               ' A wrong password leaves the stored row in place.
               Assert.True(Said("Wrong Password"))
               Assert.Equal(1, Sql("select * from " & MonthTable).Rows.Count)
               password = "del9"
               att.btnDelete.PerformClick()
               Assert.True(WaitUntil(Function() att.lblCurrentAttendance.Text = "No Have"))
               Assert.Equal(0, Sql("select * from " & MonthTable).Rows.Count)
           End Sub)
    End Sub

    ' Near-expiry lists from Home's menu, status filter, Excel export and print.
    <Fact>
    Public Sub NearExpiryListsFilterExportAndPrint()
        Ui(Sub()
               NewDatabase()
               ' An ID card counts as near expiry within 30 days and a passport within 60 days.
               Cfg.TblIdNearExpiryDays = 30
               Cfg.TblPassportNearExpDays = 60
               ' Output goes to the printer named PDF with the print dialog off, so a print button
               ' prints at once.
               Cfg.PrinterName = "PDF"
               Cfg.TblPrintOut = True
               Cfg.TblPrintDialog = False
               ' Ali falls in both lists (ID in 5 days, passport in 40). Badr falls in neither
               ' (100, 300). Chan, on vacation, has an ID expired 3 days ago and a passport due in
               ' 20.
               SeedStaff("Ali Salim", "1001", "Stores", "Day", "Active", Today.AddDays(5), "P1", Today.AddDays(40))
               SeedStaff("Badr Said", "1002", "Stores", "Day", "Active", Today.AddDays(100), "P2", Today.AddDays(300))
               SeedStaff("Chan Lee", "1003", "Stores", "Day", "Vacation", Today.AddDays(-3), "P3", Today.AddDays(20))
               Forms.Home.Show()
               Forms.Home.NearExpiryListFormToolStripMenuItem.PerformClick()
               Dim f = Forms.NearExpiryListForm
               Assert.True(WaitUntil(Function() f.Visible))
               Assert.Equal("30", f.txtIdDays.Text)
               ' Only active staff show by default, so Ali alone is listed, with 5 days left in
               ' column 4.
               Assert.Equal(1, f.DataGridViewIdCard.RowCount)
               Assert.Equal("Ali Salim", f.DataGridViewIdCard.Rows(0).Cells(1).Value)
               Assert.Equal(5, f.DataGridViewIdCard.Rows(0).Cells(4).Value)
               Assert.Equal("P1", f.DataGridViewPassport.Rows(0).Cells(2).Value)

               ' Ticking Vacation adds Chan. Rows sort by expiry, so -3 days comes before 5 and
               ' puts Chan first, in red as already expired. His date is shown as dd/MM/yyyy.
               f.CheckBoxVacation.Checked = True
               Assert.Equal("2", f.lblIdRecordQty.Text)
               Assert.Equal("1003", f.DataGridViewIdCard.Rows(0).Cells(2).Value)
               Assert.Equal(Today.AddDays(-3).ToString("dd/MM/yyyy"), f.DataGridViewIdCard.Rows(0).Cells(3).Value)
               Assert.Equal(Color.Red, f.DataGridViewIdCard.Rows(0).DefaultCellStyle.ForeColor)
               Assert.Equal("2", f.lblPassportRecordQty.Text)

               ' The list is saved in the user's Documents folder.
               Dim file = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "Employee ID card remaining 30 days after expiration.xlsx")
               ' Deleting the file first means the workbook opened below can only be the new
               ' export.
               IO.File.Delete(file)
               f.btnIdListExportExcel.PerformClick()
               Assert.True(Said("Exported Successfully"), String.Join(" ; ", Messages))
               ' The sheet has a header row, then the rows in grid order, with days left stored as
               ' text in column 5.
               Using book As New ClosedXML.Excel.XLWorkbook(file)
                   Dim sheet = book.Worksheet(1)
                   Assert.Equal("ID Card Number", sheet.Cell(1, 3).GetString())
                   Assert.Equal("Chan Lee", sheet.Cell(2, 2).GetString())
                   Assert.Equal("Ali Salim", sheet.Cell(3, 2).GetString())
                   Assert.Equal("5", sheet.Cell(3, 5).GetString())
               End Using

               ' sent marks the start so only this job's output is read. pages is checked after
               ' Printed returns.
               Dim sent = DateTime.UtcNow, pages = 0
               f.btnPrintOutIdList.PerformClick()
               Dim texts = Printed(sent, pages)
               Assert.Equal(1, pages)
               Assert.Contains("Chan Lee", texts)
               Assert.Contains("Ali Salim", texts)
               sent = DateTime.UtcNow
               f.btnPrintOutPassportList.PerformClick()
               ' The passport list with Vacation ticked includes Chan's P3.
               Assert.Contains("P3", Printed(sent, pages))

               ' With the print dialog setting the list goes to a preview window instead.
               Cfg.TblPrintDialog = True
               ' On the fifth dialog the hook records whether it is a PrintPreviewDialog and
               ' closes it.
               Dim ticks = 0, previewed = False
               OnDialog = Sub(d)
                              ticks += 1
                              If ticks = 5 Then previewed = TypeOf d Is PrintPreviewDialog : d.Close()
                          End Sub
               f.btnPrintOutIdList.PerformClick()
               Assert.True(previewed)
               Assert.False(Said("Error"), String.Join(" ; ", Messages))

               ' A longer day count needs the Filter button to query again.
               f.txtIdDays.Text = "120"
               f.btnFilter.PerformClick()
               Assert.Equal("3", f.lblIdRecordQty.Text)
               Assert.Equal("Badr Said", f.DataGridViewIdCard.Rows(2).Cells(1).Value)
           End Sub)
    End Sub

    ' The per-employee sign-in sheet from Home's menu: group filter, preview, print.
    <Fact>
    Public Sub SignInSheetsPrintOnePagePerTickedEmployee()
        Ui(Sub()
               NewDatabase()
               Cfg.PrinterName = "PDF"
               Cfg.AttendanceSecondDefaultSelection = ""
               ' ComboBoxGroup index 0 picks Stores, which lists four staff; Badr belongs to Yard
               ' and is not listed.
               Sql("insert into GroupTable (Groups, InCharge) values (?,?)", "Stores", "Hamad")
               Sql("insert into GroupTable (Groups, InCharge) values (?,?)", "Yard", "Omar")
               SeedStaff("Ali Salim", "1001", "Stores", "Day", "Active")
               SeedStaff("Badr Said", "1002", "Yard", "Day", "Active")
               SeedStaff("Chan Lee", "1003", "Stores", "Night", "Active")
               SeedStaff("Dana Ray", "1004", "Stores", "Night", "Active")
               SeedStaff("Eva Ruiz", "1005", "Stores", "Night", "Active")
               Forms.Home.Show()
               Forms.Home.SecondAttendanceToolStripMenuItem.PerformClick()
               Dim f = Forms.SecondAttendance
               Assert.True(WaitUntil(Function() f.Visible))
               ' The start date defaults to the first day of the current month.
               Assert.Equal(New Date(Today.Year, Today.Month, 1), f.dtpStartDate.Value.Date)
               f.ComboBoxGroup.SelectedIndex = 0
               Assert.Equal("4 Rows", f.GroupBoxRowsNo.Text)
               Assert.Equal("Chan Lee", f.DgvList.Rows(1).Cells(3).Value)
               ' Unticked staff get no sheet, in the middle of the list or at its end.
               f.DgvList.Rows(1).Cells(0).Value = False
               f.DgvList.Rows(3).Cells(0).Value = False

               f.btnPreview.PerformClick()
               Assert.True(f.btnPrint.Visible)
               Assert.NotNull(f.PrintPreviewPage.Document)
               Pump(500)
               Dim sent = DateTime.UtcNow, pages = 0
               f.btnPrint.PerformClick()
               Dim texts = Printed(sent, pages)
               Assert.Equal(2, pages)
               Assert.Contains("Full Name : Ali Salim", texts)
               Assert.Contains("Full Name : Dana Ray", texts)
               Assert.DoesNotContain("Chan Lee", texts)
               Assert.DoesNotContain("Eva Ruiz", texts)
               ' No message may be shown during preview or print.
               Assert.Empty(Messages)
           End Sub)
    End Sub

    ' The group register: a default design is made for the section, edited and saved,
    ' previewed and printed; duplicate IDs of a section are removed from the designs.
    <Fact>
    Public Sub GroupRegisterDesignPrintAndDuplicateRemoval()
        Ui(Sub()
               NewDatabase()
               Cfg.PrinterName = "PDF"
               Cfg.AttendanceDateEdit = False
               ' The edit-design prompt is answered with this admin login password.
               AdminLoginPass = "adm1"
               Sql("insert into GroupTable (Groups, InCharge) values (?,?)", "Stores", "Hamad")
               Sql("insert into GroupTable (Groups, InCharge) values (?,?)", "Yard", "Omar")
               SeedStaff("Ali Salim", "1001", "Stores", "Day", "Active")
               SeedStaff("Chan Lee", "1003", "Stores", "Night", "Vacation")
               Forms.Home.Show()
               Forms.Home.PrintAttendanceToolStripMenuItem.PerformClick()
               Dim f = Forms.PrintAttendance
               Assert.True(WaitUntil(Function() f.Visible))
               ' Picking a section with no design makes a default one. Active Ali is ticked to
               ' print (cell 6) and Vacation Chan is not.
               f.ComboBoxSection.SelectedIndex = 0
               Assert.True(Said("Default design created successfully"), String.Join(" ; ", Messages))
               Assert.Equal(2, f.dgvSetupSerial.RowCount)
               Assert.Equal(True, f.dgvSetupSerial.Rows(0).Cells(6).Value)
               Assert.Equal(False, f.dgvSetupSerial.Rows(1).Cells(6).Value)

               OnDialog = Sub(d)
                              d.Controls.OfType(Of TextBox).Concat(d.Controls.Cast(Of Control).SelectMany(Function(c) c.Controls.OfType(Of TextBox))).First().Text = "adm1"
                              d.AcceptButton.PerformClick()
                          End Sub
               f.btnEditDesign.PerformClick()
               Assert.False(f.dgvSetupSerial.ReadOnly)
               ' Ticks Chan and sets Ali's cell 5 to 2. After the save, PositionTableAttendance
               ' holds Print as the text Yes for Chan.
               f.dgvSetupSerial.Rows(1).Cells(6).Value = True
               f.dgvSetupSerial.Rows(0).Cells(5).Value = "2"
               f.btnSaveDesign.PerformClick()
               Assert.True(Said("Updated"))
               Dim design = Sql("select Print, RowSpace from PositionTableAttendance where IdCardNumber=?", "1003")
               Assert.Equal("Yes", design.Rows(0)(0))

               ' The screen is drawn before Preview, as the user sees it.
               Pump(1000)
               f.btnPreview.PerformClick()
               Assert.True(WaitUntil(Function() f.btnPrint.Visible))
               Dim sent = DateTime.UtcNow, pages = 0
               f.btnPrint.PerformClick()
               Dim texts = Printed(sent, pages)
               ' Both ticked staff fit on a single page.
               Assert.Equal(1, pages)
               Assert.Contains("Ali Salim", texts)
               Assert.Contains("Chan Lee", texts)

               ' Chan moves to Yard; the duplicate removal drops his old design row.
               Sql("update EmployeeRecordsTable set Groups=? where IdCardNumber=?", "Yard", "1003")
               ' After the move, Chan's old Stores design row duplicates his ID. The match form
               ' lists both design rows, and subgroup index 1 finds one matching ID. Deleting it
               ' leaves one row and no design row for 1003.
               f.btnDuplicateIdRemove.PerformClick()
               Dim dup = Forms.AtteDuplicateIdMatch
               Assert.True(WaitUntil(Function() dup.Visible))
               Assert.Equal("2 Rows", dup.GroupBoxQty.Text)
               dup.ComboBoxSubGroup.SelectedIndex = 1
               dup.btnMatchIds.PerformClick()
               Assert.Equal("Match Ids : 1", dup.lblMatchIdsQty.Text)
               dup.btnMatchDelete.PerformClick()
               Assert.Equal("1 Rows", dup.GroupBoxQty.Text)
               Assert.Equal(0, Sql("select * from PositionTableAttendance where IdCardNumber=?", "1003").Rows.Count)

               ' A ticked staff member whose record is gone still previews, with a blank row.
               Sql("delete from EmployeeRecordsTable where IdCardNumber=?", "1001")
               ' Switching the section away and back reloads the Stores design after Ali's record
               ' has been deleted.
               f.ComboBoxSection.SelectedIndex = 1
               f.ComboBoxSection.SelectedIndex = 0
               f.btnPreview.PerformClick()
               Pump(1500)
               ' The ticked staff with no record must preview without the printing error message.
               Assert.False(Said("Printing Attendance Error"), String.Join(" ; ", Messages))
           End Sub)
    End Sub

    ' The register's second page goes on after the last staff of the first, when a
    ' sub-group heading finds no room left on the first page, or when an unticked staff comes
    ' before. (Mono prints at 100/72 scale, so the foot of each PDF page is cut off: only the top of
    ' the second page is read.)
    <Theory>
    <InlineData("Active")>
    <InlineData("Sick")>
    Public Sub GroupRegisterPrintsEachTickedStaffOnceOverPages(firstStatus As String)
        Ui(Sub()
               NewDatabase()
               Cfg.PrinterName = "PDF"
               Cfg.AttendanceDateEdit = False
               Sql("insert into GroupTable (Groups, InCharge) values (?,?)", "Stores", "Hamad")
               For i = 1 To 20
                   ' Creates Emp01 to Emp20 with IDs 1001 to 1020. The first 16 are Day staff and
                   ' the last 4 are Night staff. Only Emp01 takes the theory's status.
                   SeedStaff("Emp" & i.ToString("00"), (1000 + i).ToString, "Stores", If(i <= 16, "Day", "Night"), If(i = 1, firstStatus, "Active"))
               Next
               Forms.Home.Show()
               Forms.Home.PrintAttendanceToolStripMenuItem.PerformClick()
               Dim f = Forms.PrintAttendance
               Assert.True(WaitUntil(Function() f.Visible))
               f.ComboBoxSection.SelectedIndex = 0
               f.btnPreview.PerformClick()
               Assert.True(WaitUntil(Function() f.btnPrint.Visible))
               Dim sent = DateTime.UtcNow, pages = 0
               f.btnPrint.PerformClick()
               Dim texts = Printed(sent, pages)
               Assert.Equal(2, pages)
               ' vbFormFeed splits the printed text into pages. The last part containing Start
               ' Date is the second page's top.
               Dim second = texts.Split(vbFormFeed).Where(Function(p) p.Contains("Start Date")).Last()
               ' With Emp01 active, the 16 Day staff fill page 1, and the Night heading and Emp17
               ' go to page 2. With Emp01 sick its place is left empty, Emp17 fits on page 1, and
               ' page 2 starts at Emp18.
               Dim expected = If(firstStatus = "Active", "Emp17 Emp18 Emp19 Emp20", "Emp18 Emp19 Emp20")
               Assert.Equal(expected, String.Join(" ", Regex.Matches(second, "Emp\d\d").Cast(Of Match).Select(Function(m) m.Value)))
               ' A sub-group headed on the first page is not headed again.
               Assert.Equal(firstStatus = "Active", second.Contains("Night"))
           End Sub)
    End Sub
End Class
