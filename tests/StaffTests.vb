''' <summary>Staff rows seeded with the program's own columns, for screens that read them.</summary>
Friend Module StaffSeed
    ''' <summary>
    ''' Inserts one staff row through Sql's positional parameters, so the 18 values must stay in the
    ''' order of the column list. Only name, ID card, passport, ID expiry and Present vary; the rest
    ''' is fixed, and the passport expires 100 days after the ID card, e.g. Today.AddDays(40) gives
    ''' a passport expiry of Today plus 140 days.
    ''' </summary>
    Public Sub AddStaff(name As String, idCard As String, passport As String, idExpiry As Date, present As String)
        Sql("insert into " & DFRecordsTblName & " (StaffName, DateOfBirth, MobileNumber, Address, Nationality, Gender, Related, FingerPrintId, Groups, SubGroup, PassportNo, PassportExpiryDate, JoinDate, Grade, IdCardNumber, IdCardExpiryDate, Present, AboutUs) values (?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)",
            name, New Date(1990, 5, 17), "555", "Street 1", "OMANI", "MALE", "Brother", "NULL", "SALES", "FIELD", passport, idExpiry.AddDays(100), New Date(2020, 1, 2), "A+", idCard, idExpiry, present, "")
    End Sub

    ''' <summary>
    ''' Seeds the group SALES with in-charge SAM, its sub-group FIELD and the nationality OMANI, the
    ''' values AddStaff writes and the tests pick in RecordManager's lists.
    ''' </summary>
    Public Sub AddGroups()
        Sql("insert into " & DFGroup & " (Groups, InCharge) values (?, ?)", "SALES", "SAM")
        Sql("insert into " & DFSubGroup & " (Groups, SubGroup) values (?, ?)", "SALES", "FIELD")
        Sql("insert into " & DFCountryTable & " (Nationality) values (?)", "OMANI")
    End Sub

    ''' <summary>Calls a control's own key path, as SendKeys reaches no window under Xvfb.</summary>
    Public Sub PressKey(box As Control, key As Keys)
        ' Runs the box's protected OnKeyDown with the key, so its KeyDown handlers run as they
        ' would for a typed key.
        Raise(box, "OnKeyDown", New KeyEventArgs(key))
    End Sub

    Public Function Descendants(c As Control) As IEnumerable(Of Control)
        ' Walks the tree depth first, yielding each child before that child's own descendants, so
        ' it reaches controls nested inside panels; a control with no children yields nothing.
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(Descendants(x)))
    End Function
End Module

''' <summary>
''' Each test runs inside Ui on the shared UI thread and begins with NewDatabase, so rows from an
''' earlier test are gone; modal windows go through Kit's OnDialog hook, and message boxes are
''' recorded.
''' </summary>
Public Class StaffTests
    ' Opens RecordManager as Home's menu does and waits for its first load.
    Private Shared Function OpenRecordManager() As RecordManager
        Forms.Home.Show()
        Forms.Home.RecordManagerToolStripMenuItem.PerformClick()
        ' Pumps the message loop for 300 ms so the form's first load has run before its controls
        ' are read.
        Pump(300)
        Return Forms.RecordManager
    End Function

    Private Shared Function Positions() As DataTable
        ' Columns come back in this order, and the tests compare them after turning each value
        ' into a string with CStr, so a numeric position of 4 reads as "4".
        Return Sql("select IdCardNumber, Groups, Positions, Print from " & DFPositionTable)
    End Function

    ' A new staff row is saved with its dates and one attendance position, edited, then
    ' deleted with the delete password.
    <Fact>
    Public Sub StaffRecordSavedEditedAndDeleted()
        Ui(Sub()
               NewDatabase()
               AddGroups()
               ' Deleting is turned on, and the admin delete password is set to the text the
               ' dialog handler types at the end of this test.
               Cfg.DeleteRecords = True
               AdminDeletePass = "del1"
               Dim rm = OpenRecordManager()
               Assert.True(rm.Visible)

               rm.btnNewAdd.PerformClick()
               rm.txtStaffName.Text = "ALI"
               rm.dtpDob.Value = New Date(1990, 5, 17)
               rm.txtAddresss.Text = "Street 1"
               rm.ComboBoxCountry.SelectedItem = "OMANI"
               rm.ComboBoxGender.SelectedItem = "MALE"
               rm.ComboBoxGroup.SelectedItem = "SALES"
               rm.ComboBoxSubGroup.SelectedItem = "FIELD"
               rm.txtPassportNumber.Text = "P100"
               rm.dtpPassportExpiry.Value = New Date(2031, 3, 4)
               rm.dtpStaffJoinDate.Value = New Date(2020, 1, 2)
               rm.txtIdCardNumber.Text = "ID100"
               rm.dtpIdExpiryDate.Value = New Date(2030, 7, 8)
               rm.ComboBoxPresent.SelectedItem = "Active"
               ' The card already has its place in the group register: save leaves that one row.
               Sql("insert into " & DFPositionTable & " (IdCardNumber, Groups, Positions, RowSpace, Print) values (?, ?, ?, ?, ?)", "ID100", "SALES", 4, 0, "Yes")
               ' Kit's watcher records each message box it answers, so an empty Messages means the
               ' save raised none.
               rm.btnSave.PerformClick()
               Assert.Empty(Messages)

               Dim row = Sql("select * from " & DFRecordsTblName).Rows.Cast(Of DataRow).Single()
               Assert.Equal("ALI", row("StaffName"))
               Assert.Equal(New Date(1990, 5, 17), row("DateOfBirth"))
               Assert.Equal(New Date(2031, 3, 4), row("PassportExpiryDate"))
               Assert.Equal(New Date(2020, 1, 2), row("JoinDate"))
               Assert.Equal(New Date(2030, 7, 8), row("IdCardExpiryDate"))
               Dim pos = Positions()
               Assert.Equal(1, pos.Rows.Count)
               ' The single position row keeps the pre-inserted place 4 and Print Yes.
               Assert.Equal({"ID100", "SALES", "4", "Yes"}, pos.Rows(0).ItemArray.Select(Function(v) CStr(v)))
               ' The label reads shown record / record count, here the only row of one.
               Assert.Equal("1 / 1", rm.lblSerialNumbers.Text)
               Assert.Equal(New Date(2030, 7, 8), rm.dtpIdExpiryDate.Value.Date)

               rm.btnEdit.PerformClick()
               rm.txtStaffName.Text = "ALI KHAN"
               rm.txtIdCardNumber.Text = "ID101"
               rm.ComboBoxPresent.SelectedItem = "Vacation"
               rm.btnSave.PerformClick()
               row = Sql("select * from " & DFRecordsTblName).Rows.Cast(Of DataRow).Single()
               ' Editing updates the same single row rather than adding a second one.
               Assert.Equal({"ALI KHAN", "ID101", "Vacation"}, {row("StaffName"), row("IdCardNumber"), row("Present")})
               pos = Positions()
               Assert.Equal(1, pos.Rows.Count)
               ' The position row follows the changed ID card, and its Print flag is now expected
               ' to be No after Present was set to Vacation.
               Assert.Equal({"ID101", "SALES", "4", "No"}, pos.Rows(0).ItemArray.Select(Function(v) CStr(v)))

               Dim asked = False
               ' Kit's watcher calls this every 40 ms for each visible modal window that is not a
               ' message box. While the dialog's text box or OK button cannot be found, it returns
               ' and a later tick tries again; asked stops it from typing a second time while the
               ' dialog closes.
               OnDialog = Sub(f)
                              If asked Then Return
                              Dim box = Descendants(f).OfType(Of TextBox).FirstOrDefault()
                              ' Removing "&" matches an OK button whose caption carries a
                              ' mnemonic.
                              Dim ok = Descendants(f).OfType(Of Button).FirstOrDefault(Function(b) b.Text.Replace("&", "") = "OK")
                              If box Is Nothing OrElse ok Is Nothing Then Return
                              asked = True
                              box.Text = "del1"
                              ok.PerformClick()
                          End Sub
               ' The click blocks while the password dialog is modal; the watcher's timers keep
               ' ticking in that dialog's message loop and answer it.
               rm.btnDelete.PerformClick()
               Assert.True(asked)
               Assert.Equal(0, Sql("select * from " & DFRecordsTblName).Rows.Count)
               Assert.Equal(0, Positions().Rows.Count)
           End Sub)
    End Sub

    ' Search by passport and by ID card shows that row; a cancelled search shows the last
    ' record; First/Next browse by position.
    <Fact>
    Public Sub SearchByPassportAndIdCardThenCancel()
        Ui(Sub()
               NewDatabase()
               AddGroups()
               ' Rows go in as ALI, BEN, CAL, and the form opens on the last of them.
               AddStaff("ALI", "ID100", "P100", Today.AddDays(40), "Active")
               AddStaff("BEN", "ID200", "P200", Today.AddDays(50), "Active")
               AddStaff("CAL", "ID300", "P300", Today.AddDays(60), "Active")
               Dim rm = OpenRecordManager()
               Assert.Equal("CAL", rm.txtStaffName.Text)

               rm.btnSearchRecord.PerformClick()
               rm.txtPassportNumber.Text = "P200"
               ' Enter is raised on the box itself, because that key runs the search.
               PressKey(rm.txtPassportNumber, Keys.Enter)
               Assert.Equal("BEN", rm.txtStaffName.Text)
               ' BEN is the second of three rows, so the label reads 2 / 3.
               Assert.Equal("2 / 3", rm.lblSerialNumbers.Text)

               rm.btnSearchRecord.PerformClick()
               rm.txtIdCardNumber.Text = "ID100"
               PressKey(rm.txtIdCardNumber, Keys.Enter)
               Assert.Equal("ALI", rm.txtStaffName.Text)

               rm.btnSearchRecord.PerformClick()
               rm.txtIdCardNumber.Text = "ID999"
               PressKey(rm.txtIdCardNumber, Keys.Enter)
               Assert.Equal("No Record Found!", rm.lblMessage.Text)
               rm.btnCancel.PerformClick()
               ' Cancelling the search returns to the last row, CAL, at position 3 of 3.
               Assert.Equal("CAL", rm.txtStaffName.Text)
               Assert.Equal("3 / 3", rm.lblSerialNumbers.Text)

               rm.btnFirst.PerformClick()
               rm.btnNext.PerformClick()
               Assert.Equal("BEN", rm.txtStaffName.Text)
           End Sub)
    End Sub

    ' The shown record prints to the PDF printer after the print dialog's OK.
    <Fact>
    Public Sub PrintsShownRecord()
        Ui(Sub()
               NewDatabase()
               AddGroups()
               AddStaff("ALI", "ID100", "P100", Today.AddDays(40), "Active")
               ' The printer named PDF writes its jobs as files into the PDF folder under the user
               ' profile, which the test then watches.
               Cfg.PrinterName = "PDF"
               Dim rm = OpenRecordManager()
               Dim pdfDir = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
               Dim started = Date.Now
               Dim dialogs As New List(Of String)
               ' The first time each modal window type appears, it is answered with OK and closed;
               ' its type name is kept for the failure message below.
               OnDialog = Sub(f)
                              If dialogs.Contains(f.GetType().Name) Then Return
                              dialogs.Add(f.GetType().Name)
                              f.DialogResult = DialogResult.OK
                              f.Close()
                          End Sub
               rm.btnPrint.PerformClick()
               ' The confirmation box is answered with Kit's default Answer of Yes.
               Assert.True(Said("Print Out This Employee Record"))
               ' Waits up to 20 seconds for any PDF written no earlier than one second before
               ' started; on failure, the names of the dialogs answered are shown.
               Assert.True(WaitUntil(Function() Directory.Exists(pdfDir) AndAlso Directory.GetFiles(pdfDir, "*.pdf").Any(Function(p) File.GetLastWriteTime(p) >= started.AddSeconds(-1)), 20000), String.Join(",", dialogs))
           End Sub)
    End Sub

    ' Groups, sub-groups and nationalities are added on their screens and reach
    ' RecordManager's lists; a group in use by a staff row is not deleted, an unused one is.
    <Fact>
    Public Sub GroupsSubGroupsAndNationalities()
        Ui(Sub()
               NewDatabase()
               Cfg.DeleteRecords = True
               Forms.Home.Show()
               Forms.Home.GroupManagerToolStripMenuItem.PerformClick()
               Dim gm = Forms.GroupManager
               Assert.True(WaitUntil(Function() gm.Visible))
               For Each g In {"SALES", "STORE"}
                   gm.txtGroup.Text = g
                   gm.txtInChargeName.Text = "SAM"
                   gm.btnSave.PerformClick()
               Next
               Assert.Equal({"SALES", "STORE"}, Sql("select Groups from " & DFGroup & " order by Groups").Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))))

               Forms.Home.SubGroupManagerToolStripMenuItem.PerformClick()
               Dim sg = Forms.SubGroupManager
               Assert.True(WaitUntil(Function() sg.Visible))
               sg.ComboBoxGroup.SelectedItem = "SALES"
               sg.txtSubGroup.Text = "FIELD"
               sg.btnSave.PerformClick()
               Assert.Equal({"SALES", "FIELD"}, Sql("select Groups, SubGroup from " & DFSubGroup).Rows(0).ItemArray.Select(Function(v) CStr(v)))
               ' A sub-group of the same name under another group is deleted from its own row only.
               Sql("insert into " & DFSubGroup & " (Groups, SubGroup) values (?, ?)", "STORE", "FIELD")
               ' Reloading puts the directly inserted STORE / FIELD row into the grid so that it
               ' can be selected.
               sg.LoadAllRecords()
               sg.DgvSubGroup.CurrentCell = sg.DgvSubGroup.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(0).Value) = "STORE").Cells(0)
               sg.btnDelete.PerformClick()
               ' Only the STORE row went, although both rows share the sub-group name FIELD.
               Assert.Equal({"SALES"}, Sql("select Groups from " & DFSubGroup).Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))))

               Forms.Home.NationalityManagerToolStripMenuItem.PerformClick()
               Dim nm = Forms.NationalityManager
               Assert.True(WaitUntil(Function() nm.Visible AndAlso nm.DgvCountryList.DataSource IsNot Nothing))
               nm.txtNationalityName.Text = "OMANI"
               nm.btnSave.PerformClick()
               Assert.Equal(1, Sql("select * from " & DFCountryTable & " where Nationality = ?", "OMANI").Rows.Count)

               Dim rm = OpenRecordManager()
               rm.btnNewAdd.PerformClick()
               ' Picking SALES fills the sub-group list with that group's sub-groups, here only
               ' FIELD, since the STORE one was deleted.
               rm.ComboBoxGroup.SelectedItem = "SALES"
               Assert.Equal({"SALES", "STORE"}, rm.ComboBoxGroup.Items.Cast(Of Object).Select(Function(v) CStr(v)))
               Assert.Equal({"FIELD"}, rm.ComboBoxSubGroup.Items.Cast(Of Object).Select(Function(v) CStr(v)))
               Assert.Contains("OMANI", rm.ComboBoxCountry.Items.Cast(Of Object).Select(Function(v) CStr(v)))

               ' ALI is placed in SALES, so SALES is in use and STORE is not.
               AddStaff("ALI", "ID100", "P100", Today.AddDays(40), "Active")
               ' The group manager opened earlier is still open; each group name is typed into it
               ' and the grid's first row made current before Delete.
               For Each g In {"SALES", "STORE"}
                   gm.txtGroup.Text = g
                   gm.DgvSectionList.CurrentCell = gm.DgvSectionList.Rows(0).Cells(0)
                   gm.btnDelete.PerformClick()
               Next
               ' The in-use check for SALES reports one staff row in a message box.
               Assert.True(Said("1 Records Found!"))
               ' SALES survives because a staff row uses it; STORE is deleted.
               Assert.Equal({"SALES"}, Sql("select Groups from " & DFGroup).Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))))
           End Sub)
    End Sub
End Class
