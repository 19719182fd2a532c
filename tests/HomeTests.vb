''' <summary>
''' Tests drive the Home window's menu, its ID-card and passport search boxes and its 7-day expiry
''' grid, each starting from NewDatabase. Each test answers modal dialogs through its own OnDialog
''' handler. WaitUntil polls a condition up to a timeout, so screens opened from events have time to
''' show. Dates are offsets from Today, so the tests hold on any day.
''' </summary>
Public Class HomeTests
    ' Every menu item opens the screen of its own name (ProductDetails as a dialog).
    <Fact>
    Public Sub MenuOpensEveryScreen()
        Ui(Sub()
               NewDatabase()
               Forms.Home.Show()
               Dim dialogSeen As String = Nothing
               ' Records the dialog's type name and closes it, so an item that opens a modal
               ' screen returns control to the loop instead of blocking it.
               OnDialog = Sub(f)
                              dialogSeen = f.GetType().Name
                              f.Close()
                          End Sub
               ' Collects only second-level entries: each top-level menu's drop-down items, with
               ' OfType dropping separators. The count is fixed, so adding or removing a menu
               ' entry means changing 33.
               Dim items = Forms.Home.MenuStripHome.Items.OfType(Of ToolStripMenuItem).SelectMany(Function(m) m.DropDownItems.OfType(Of ToolStripMenuItem)).ToList()
               Assert.Equal(33, items.Count)
               Dim missing As New List(Of String)
               For Each item In items
                   ' For example, BasicSalaryManagerToolStripMenuItem gives BasicSalaryManager, so
                   ' each item must be named after the form it opens.
                   Dim screen = item.Name.Replace("ToolStripMenuItem", "")
                   dialogSeen = Nothing
                   item.PerformClick()
                   ' An item passes if, within 3000 ms, its dialog was seen or a visible form of
                   ' that type is an MDI child of Home. Failures are collected, not asserted at
                   ' once, so one run lists every broken item.
                   If Not WaitUntil(Function() dialogSeen = screen OrElse Application.OpenForms.Cast(Of Form).Any(Function(f) f.GetType().Name = screen AndAlso f.Visible AndAlso f.MdiParent Is Forms.Home), 3000) Then missing.Add(screen)
               Next
               Assert.Empty(missing)
           End Sub)
    End Sub

    ' Enter in the ID-card or passport box opens RecordManager on that staff row with its
    ' dates; an unknown number opens nothing and says so.
    <Fact>
    Public Sub IdCardAndPassportBoxesOpenThatRecord()
        Ui(Sub()
               NewDatabase()
               AddStaff("ALI", "ID100", "P100", Today.AddDays(40), "Active")
               AddStaff("BEN", "ID200", "P200", Today.AddDays(50), "Active")
               AddStaff("CAL", "ID300", "P300", Today.AddDays(60), "Active")
               Forms.Home.Show()
               ' Both boxes keep their designer width, so there is room to click into and type.
               Assert.Equal(150, Forms.Home.ToolStriptxtIdCard.Bounds.Width)
               Assert.Equal(150, Forms.Home.ToolStriptxtPassport.Bounds.Width)
               Forms.Home.ToolStriptxtIdCard.Text = "ID999"
               PressKey(Forms.Home.ToolStriptxtIdCard.TextBox, Keys.Enter)
               Assert.True(Said("No record found for ID999"))
               Assert.False(Forms.RecordManager.Visible)

               Messages.Clear()
               Forms.Home.ToolStriptxtIdCard.Text = "ID200"
               PressKey(Forms.Home.ToolStriptxtIdCard.TextBox, Keys.Enter)
               Dim rm = Forms.RecordManager
               Assert.True(WaitUntil(Function() rm.txtIdCardNumber.Text = "ID200"))
               Assert.Equal("BEN", rm.txtStaffName.Text)
               Assert.Equal(Today.AddDays(50), rm.dtpIdExpiryDate.Value.Date)
               ' The test expects the passport expiry 100 days after the ID-card date given to
               ' AddStaff (50 becomes 150).
               Assert.Equal(Today.AddDays(150), rm.dtpPassportExpiry.Value.Date)
               ' BEN is the second of the three staff rows, so the position label reads 2 of 3.
               Assert.Equal("2 / 3", rm.lblSerialNumbers.Text)
               Assert.Empty(Messages)

               Forms.Home.ToolStriptxtPassport.Text = "P100"
               PressKey(Forms.Home.ToolStriptxtPassport.TextBox, Keys.Enter)
               Assert.True(WaitUntil(Function() rm.txtStaffName.Text = "ALI"))
               Assert.Equal("1 / 3", rm.lblSerialNumbers.Text)
           End Sub)
    End Sub

    ' The 7-day list shows an ID card expiring in 3 days, not one in 20, and drops the row
    ' once its status is unticked in ExpiryRecordShowType.
    <Fact>
    Public Sub SevenDayListFollowsTickedStatuses()
        Ui(Sub()
               NewDatabase()
               AddStaff("ALI", "ID100", "P100", Today.AddDays(3), "Active")
               AddStaff("BEN", "ID200", "P200", Today.AddDays(20), "Active")
               Cfg.Active = True
               Forms.Home.Show()
               Forms.Home.Rloadform()
               ' A lambda, so each call reads the grid again after the dialog has changed the
               ' filter.
               Dim ids = Function() Forms.Home.dgv7DaysIdExpiry.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("IdCardNumber").Value)).ToList()
               Assert.Equal({"ID100"}, ids())

               OnDialog = Sub(f)
                              Dim t = TryCast(f, ExpiryRecordShowType)
                              If t IsNot Nothing AndAlso t.CheckBoxActive.Checked Then
                                  t.CheckBoxActive.Checked = False
                                  t.Close()
                              End If
                          End Sub
               Forms.ExpiryRecordShowType.ShowDialog()
               ' The dialog writes the unticked box back to Cfg, which is what removes ALI's row.
               Assert.False(Cfg.Active)
               Assert.Empty(ids())
               ' Set back and saved, because the dialog changed the stored setting that later
               ' tests read.
               Cfg.Active = True
               Cfg.Save()
           End Sub)
    End Sub
End Class
