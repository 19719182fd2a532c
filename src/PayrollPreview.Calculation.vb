' Fills in every row of the slip grid for the month chosen in dtpMonthYear, one stage after
' another, and works out the figures each row needs. Each stage loops over all rows. The stages
' that query the database look up the staff member by the ID in cell 1, using the shared
' PayRollCOnnecntion, and write their results into fixed cell positions. Later stages read cells
' that earlier stages wrote: cells 8 and 9 feed cell 12 and the rate cells 15 to 22, which all
' feed the total in cell 23, and cells 24 to 31 then feed the net amount in cell 32, so the order
' of the stages must be kept. Problems found for a row are added as text to ErorrComboOptional or
' ErorrComboHard instead of stopping the run.
Imports System.ComponentModel
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Runtime.InteropServices

Partial Public Class PayrollPreview
    Inherits Form

    ''' <summary>
    ''' Handles the worker's DoWork event but hands the whole run to the UI thread through Invoke.
    ''' Nothing is passed back through e, and no progress is reported. Each stage has its own outer
    ''' and per-row Try, so an error in one row or one stage is swallowed and the later stages still
    ''' run with whatever the cells hold.
    ''' </summary>
    Private Sub BackgroundWorkerDoc_DoWork(sender As Object, e As DoWorkEventArgs) Handles BackgroundWorkerDoc.DoWork
        ' Every stage reads and fills the form's controls, so the work runs on the UI thread.
        If InvokeRequired Then Invoke(New DoWorkEventHandler(AddressOf BackgroundWorkerDoc_DoWork), sender, e) : Return
        ' Before a stage reads a table, it asks doesTableExist whether that table is there and
        ' calls a creation routine only when the answer is False. The same pattern guards the
        ' stages that follow.
        If doesTableExist(DFImagesTable) = False Then CreateMasterDbOledb()
        Try
            ' A connection that is already open is used as it is. Any failure to open ends the
            ' run before any row is filled, with a message.
            If PayRollCOnnecntion.State <> ConnectionState.Open Then PayRollCOnnecntion.Open()
        Catch ex As Exception
            MsgBox(ex.Message)
            Return
        End Try
        ' Counts the days from the value FirstDayOfMonth returns to the value LastDayOfMonth
        ' returns, both ends included. For example, the 1st and the 30th give 29 days of
        ' difference plus one, which is 30. This count divides the pay in the day-pay stage
        ' further down.
        Dim _NumOfDays As Integer = DateDiff(DateInterval.Day, FirstDayOfMonth(dtpMonthYear.Value), LastDayOfMonth(dtpMonthYear.Value)) + 1
        Try
            ' Image stage. Any failure for one row is caught by the inner Catch, so that row's
            ' image cell keeps what it held and the loop moves on to the next row.
            For i As Integer = 0 To dgvSlipShow.Rows.Count - 1
                'Retrieve Employee Image
                ConnectOledb()
                Dim __getStaffImgReader As OleDbDataReader = Nothing
                Try
                    Dim __getStaffImgCmd As New OleDbCommand("SELECT IdCardNumber, StaffImg " +
                                                           "FROM " + DFImagesTable + " " +
                                                           "WHERE IdCardNumber=@IdCardNumber", PayRollCOnnecntion)
                    __getStaffImgCmd.Parameters.AddWithValue("@IdCardNumber", Convert.ToString(dgvSlipShow.Rows(i).Cells(1).Value))
                    __getStaffImgReader = __getStaffImgCmd.ExecuteReader()
                    ' Read moves onto the first match, and HasRows tells whether the query
                    ' returned anything. If an ID has several records, only the first one read is
                    ' used.
                    __getStaffImgReader.Read()
                    If __getStaffImgReader.HasRows Then
                        ' The stored picture comes back as a Byte array and is placed straight
                        ' into cell 2. A null image field fails the cast and drops into the empty
                        ' Catch, so the cell is left unchanged.
                        Dim __imageByteArray As Byte() = CType(__getStaffImgReader("StaffImg"), Byte())
                        dgvSlipShow.Rows(i).Cells(2).Value = __imageByteArray
                    End If
                Catch exp As Exception
                Finally
                    ' The reader is closed in Finally, on success and on failure alike, before the
                    ' next pass runs its own command on the same connection.
                    If __getStaffImgReader IsNot Nothing Then __getStaffImgReader.Close()
                End Try
            Next
        Catch ex As Exception
        End Try
        If doesTableExist(DFRecordsTblName) = False Then CreateMasterDbOledb()
        Try
            For i As Integer = 0 To dgvSlipShow.Rows.Count - 1
                'Retrieve Staff  Name and Nationality
                ConnectOledb()
                Dim __getStaffNameAndNationalityReader As OleDbDataReader = Nothing
                Try
                    Dim __getStaffNameAndNationalityCmd As New OleDbCommand("SELECT IdCardNumber, StaffName, Nationality " +
                                                           "FROM " + DFRecordsTblName + " " +
                                                           "WHERE IdCardNumber=@IdCardNumber", PayRollCOnnecntion)
                    __getStaffNameAndNationalityCmd.Parameters.AddWithValue("@IdCardNumber", Convert.ToString(dgvSlipShow.Rows(i).Cells(1).Value))
                    __getStaffNameAndNationalityReader = __getStaffNameAndNationalityCmd.ExecuteReader()
                    __getStaffNameAndNationalityReader.Read()
                    If __getStaffNameAndNationalityReader.HasRows Then
                        ' Name and nationality go into cells 3 and 4. When no record matches,
                        ' these cells are left as they were and no error is logged for the row.
                        dgvSlipShow.Rows(i).Cells(3).Value = __getStaffNameAndNationalityReader("StaffName")
                        dgvSlipShow.Rows(i).Cells(4).Value = __getStaffNameAndNationalityReader("Nationality")
                    End If
                Catch ex As Exception
                Finally
                    If __getStaffNameAndNationalityReader IsNot Nothing Then __getStaffNameAndNationalityReader.Close()
                End Try
            Next
        Catch ex As Exception
        End Try
        ' Payment-method stage. It decides for each row between ACCOUNT and CASH in cell 7, which
        ' the advance, other-charge and net-pay stages read later.
        If doesTableExist(DFAtmCardsTableName) = False Then CreateNewTableAtmCards()
        Try
            For i As Integer = 0 To dgvSlipShow.Rows.Count - 1
                Dim __getAtmCardDetailsReader As OleDbDataReader = Nothing
                Try
                    Dim __getAtmCardDetailsCmd As New OleDbCommand("SELECT IdCardNumber, BankName, CardNumber, ExpiryDate, ActiveStatus " +
                                                           "FROM " + DFAtmCardsTableName + " " +
                                                           "WHERE IdCardNumber=@IdCardNumber", PayRollCOnnecntion)
                    __getAtmCardDetailsCmd.Parameters.AddWithValue("@IdCardNumber", Convert.ToString(dgvSlipShow.Rows(i).Cells(1).Value))
                    __getAtmCardDetailsReader = __getAtmCardDetailsCmd.ExecuteReader()
                    __getAtmCardDetailsReader.Read()
                    If __getAtmCardDetailsReader.HasRows Then
                        ' An ActiveStatus of exactly "No" forces cash payment and clears the bank
                        ' cells to the text "Null", whatever the expiry date says.
                        If __getAtmCardDetailsReader("ActiveStatus") = "No" Then
                            dgvSlipShow.Rows(i).Cells(5).Value = "Null" 'BankName
                            dgvSlipShow.Rows(i).Cells(6).Value = "Null" 'CardNumber
                            dgvSlipShow.Rows(i).Cells(7).Value = "CASH" 'SalaryPaidBy
                        Else
                            ' The card still counts as usable for six days after its expiry date.
                            ' For example, an expiry on the 10th gives a last usable day of the
                            ' 16th.
                            Dim _lastUsedDate As Date = Convert.ToDateTime(__getAtmCardDetailsReader("ExpiryDate"))
                            _lastUsedDate = _lastUsedDate.AddDays(6)
                            ' The comparison uses Today.Date, so on the 16th in that example the
                            ' card still pays into the account, and from the 17th on the row falls
                            ' back to CASH.
                            If _lastUsedDate >= Today.Date Then
                                dgvSlipShow.Rows(i).Cells(5).Value = __getAtmCardDetailsReader("BankName")
                                dgvSlipShow.Rows(i).Cells(6).Value = __getAtmCardDetailsReader("CardNumber")
                                dgvSlipShow.Rows(i).Cells(7).Value = "ACCOUNT"
                            Else
                                dgvSlipShow.Rows(i).Cells(5).Value = "Null" 'BankName
                                dgvSlipShow.Rows(i).Cells(6).Value = "Null" 'CardNumber
                                dgvSlipShow.Rows(i).Cells(7).Value = "CASH"
                            End If
                        End If
                    Else
                        dgvSlipShow.Rows(i).Cells(5).Value = "Null" 'BankName
                        dgvSlipShow.Rows(i).Cells(6).Value = "Null" 'CardNumber
                        dgvSlipShow.Rows(i).Cells(7).Value = "CASH"
                        ' A missing card record is treated as CASH and is logged only in the
                        ' optional list, so it does not stand among the hard errors.
                        ErorrComboOptional.Items.Add(dgvSlipShow.Rows(i).Cells(1).Value & " |  Account Not Found !")
                    End If
                Catch ex As Exception
                Finally
                    If __getAtmCardDetailsReader IsNot Nothing Then __getAtmCardDetailsReader.Close()
                End Try
            Next
        Catch ex As Exception
        End Try
        If doesTableExist(DFRecordsTblName) = False Then CreateMasterDbOledb()
        Try
            ' Salary stage. Cell 8 ends up holding the basic salary plus every increment dated
            ' before the chosen month. The increment for the chosen month itself is handled
            ' separately into cell 9 by the next stage.
            Dim _currentBasicSalary As Double
            For i As Integer = 0 To dgvSlipShow.Rows.Count - 1
                'Retrieve Basic Salary
                Dim __getBasicSalaryReader As OleDbDataReader = Nothing
                Try
                    ' The running salary is declared outside the loop. Resetting it here keeps one
                    ' row's salary from carrying over to the next row when a lookup fails.
                    _currentBasicSalary = 0.0
                    Dim __getBasicSalaryCmd As New OleDbCommand("SELECT IdCardNumber, BasicSalary " +
                                                           "FROM " + DFBasicSalaryTable + " " +
                                                           "WHERE IdCardNumber=@IdCardNumber", PayRollCOnnecntion)
                    __getBasicSalaryCmd.Parameters.AddWithValue("@IdCardNumber", Convert.ToString(dgvSlipShow.Rows(i).Cells(1).Value))
                    __getBasicSalaryReader = __getBasicSalaryCmd.ExecuteReader()
                    __getBasicSalaryReader.Read()
                    If __getBasicSalaryReader.HasRows Then
                        _currentBasicSalary = __getBasicSalaryReader("BasicSalary")
                    Else
                        ' A staff member with no basic salary record is a hard error. The
                        ' increments below are still added to a salary of zero.
                        ErorrComboHard.Items.Add(dgvSlipShow.Rows(i).Cells(1).Value & " |  Basic Salary Not Found !")
                    End If
                Catch ex As Exception
                    ' Any exception during the salary lookup, such as a null BasicSalary field, is
                    ' reported with the same hard-error text as a missing record.
                    ErorrComboHard.Items.Add(dgvSlipShow.Rows(i).Cells(1).Value & " |  Basic Salary Not Found !")
                Finally
                    If __getBasicSalaryReader IsNot Nothing Then __getBasicSalaryReader.Close()
                End Try
                'Get Last Increment Amount
                Try
                    Dim getIncrementSalaryTbl As New DataTable : getIncrementSalaryTbl.Clear()
                    ' Gathers every increment from 1 January 2000 through the end of the month
                    ' before the chosen one. These are past raises that are now part of the
                    ' salary.
                    Dim getIncrementCmd As New OleDbCommand("SELECT IdCardNumber, IncrementDate, IncrementAmount " +
                                                   "FROM " + DFIncrementSalaryTableName + " " +
                                                   "WHERE (IncrementDate between @Dt1 and @Dt2) and " +
                                                   "IdCardNumber=@IdCardNumber", PayRollCOnnecntion)
                    ' OleDb binds parameters in the order they are added, not by their names. The
                    ' order here must therefore match the SQL: @Dt1, @Dt2, then @IdCardNumber. The
                    ' enum passed to AddWithValue is replaced at once by the date assigned to
                    ' Value.
                    getIncrementCmd.Parameters.AddWithValue("@Dt1", OleDbType.DBDate).Value = Convert.ToDateTime("01/01/2000")
                    ' For a chosen month of March, this is the value LastDayOfMonth gives for
                    ' February. An increment dated in March is therefore left to the current-month
                    ' stage.
                    getIncrementCmd.Parameters.AddWithValue("@Dt2", OleDbType.DBDate).Value = LastDayOfMonth(dtpMonthYear.Value.AddMonths(-1))
                    getIncrementCmd.Parameters.AddWithValue("@IdCardNumber", Convert.ToString(dgvSlipShow.Rows(i).Cells(1).Value))
                    getIncrementSalaryTbl.Load(getIncrementCmd.ExecuteReader())
                    If getIncrementSalaryTbl.Rows.Count > 0 Then
                        For j As Integer = 0 To getIncrementSalaryTbl.Rows.Count - 1
                            ' Item(2) is IncrementAmount, the third column of the SELECT. For
                            ' example, a basic salary of 500 with earlier increments of 20 and 30
                            ' gives 550.
                            _currentBasicSalary = _currentBasicSalary + Convert.ToDouble(getIncrementSalaryTbl.Rows(j).Item(2))
                        Next
                    Else
                        'If no Increment Amount For Staff Then Add Zero
                        dgvSlipShow.Rows(i).Cells(8).Value = 0
                    End If
                Catch ex As Exception
                End Try
                ' This line runs for every row. It overwrites the zero set in the Else above, and
                ' after a failed increment query it writes the basic salary on its own.
                dgvSlipShow.Rows(i).Cells(8).Value = _currentBasicSalary
            Next
        Catch ex As Exception
        End Try
        ' Current-month increment stage. It fills cell 9 with the amount and cell 10 with the
        ' remark from the first increment found inside the chosen month.
        Try
            For i As Integer = 0 To dgvSlipShow.Rows.Count - 1
                Dim _setIncrementReader As OleDbDataReader = Nothing
                Try
                    Dim _setIncrementCmd As OleDbCommand
                    _setIncrementCmd = New OleDbCommand("SELECT IdCardNumber, IncrementDate, IncrementAmount, Remark " +
                                                   "FROM " + DFIncrementSalaryTableName + " " +
                                                   "WHERE (IncrementDate between @Dt1 and @Dt2) and " +
                                                   "IdCardNumber=@IdCardNumber", PayRollCOnnecntion)
                    _setIncrementCmd.Parameters.AddWithValue("@Dt1", OleDbType.DBDate).Value = FirstDayOfMonth(dtpMonthYear.Value)
                    _setIncrementCmd.Parameters.AddWithValue("@Dt2", OleDbType.DBDate).Value = LastDayOfMonth(dtpMonthYear.Value)
                    _setIncrementCmd.Parameters.AddWithValue("@IdCardNumber", Convert.ToString(dgvSlipShow.Rows(i).Cells(1).Value))
                    _setIncrementReader = _setIncrementCmd.ExecuteReader()
                    _setIncrementReader.Read()
                    If _setIncrementReader.HasRows Then
                        dgvSlipShow.Rows(i).Cells(9).Value = Convert.ToDouble(_setIncrementReader("IncrementAmount"))
                        dgvSlipShow.Rows(i).Cells(10).Value = _setIncrementReader("Remark")
                    Else
                        dgvSlipShow.Rows(i).Cells(9).Value = "0.000"
                        dgvSlipShow.Rows(i).Cells(10).Value = "0"
                    End If
                Catch exp As Exception
                    dgvSlipShow.Rows(i).Cells(9).Value = "0.000"
                    dgvSlipShow.Rows(i).Cells(10).Value = "0"
                Finally
                    If _setIncrementReader IsNot Nothing Then _setIncrementReader.Close()
                End Try
            Next
        Catch exp As Exception
        End Try
        'Calculate Payment Per Day And Payment Based On Frequency
        Try
            Dim _oneDayPayment As Double
            For i As Integer = 0 To dgvSlipShow.Rows.Count - 1
                ' The base used for day pay is the sum of cells 8 and 9, the salary up to last
                ' month plus this month's increment.
                _oneDayPayment = Convert.ToDouble(dgvSlipShow.Rows(i).Cells(8).Value) + Convert.ToDouble(dgvSlipShow.Rows(i).Cells(9).Value)
                Dim _paymentFrequency As Double = 0.0
                Try
                    ' Cell 11 is expected to hold a number followed by "/". The number before the
                    ' first "/" becomes the frequency. For example, "26/30" gives 26.
                    Dim paymentFreqStr As String = dgvSlipShow.Rows(i).Cells(11).Value
                    For j As Integer = 0 To paymentFreqStr.Length - 1
                        ' The length j - (j - 1) always works out to 1, so each pass reads one
                        ' character. Text with no "/" leaves the frequency at 0, and an empty cell
                        ' throws and also ends at 0.
                        Dim currentStr As String = paymentFreqStr.Substring(j, j - (j - 1))
                        If currentStr = "/" Then
                            _paymentFrequency = Convert.ToDouble(paymentFreqStr.Substring(0, j))
                            Exit For
                        End If
                    Next
                Catch ex As Exception
                    _paymentFrequency = 0.0
                End Try
                ' Divides the base by the day count and multiplies by the frequency. For example,
                ' a base of 600, 30 days and a frequency of 26 give 600 / 30 * 26 = 520, stored as
                ' "520.000" in cell 12.
                Dim _currentFixedPayMonthPay As Double = Val(_oneDayPayment / _NumOfDays * _paymentFrequency)
                dgvSlipShow.Rows(i).Cells(12).Value = Format(Val(_currentFixedPayMonthPay), "0.000")
            Next
        Catch exp As Exception
        End Try
        'Calculate Payments
        Try
            ' Rate stage. For each row it reads eight percentage rates in one query and writes
            ' each result into cells 15 to 22 as "amount | rate %".
            For i As Integer = 0 To dgvSlipShow.Rows.Count - 1
                Dim _hrRate As Double
                Dim _benPerc As Double
                Dim _trnRate As Double
                Dim _trnPerc As Double
                Dim _flexRate As Double
                Dim _flexPerc As Double
                Dim _bonusRate As Double
                Dim _bonusPerc As Double
                Dim _fundsRate As Double
                Dim _fundsPerc As Double
                Dim _incomeRate As Double
                Dim _incomePerc As Double
                Dim _insuGovRate As Double
                Dim _insuGovPerc As Double
                Dim _insuEmpRate As Double
                Dim _insuEmpPerc As Double

                'House Rent
                Dim hrReader As OleDbDataReader = Nothing
                Try
                    ' All eight rates are read from one record. When no record is found, all eight
                    ' cells are set to "0", which contains no bar.
                    Dim hrCmd As New OleDbCommand("SELECT IdCardNumber, HouseRent, Transport, FlexibleBenefitPlan, StatutoryBonus, ProvidentFunds, IncomeTax, InsuranceGovernment, " +
                                                  "InsuranceEmployee " +
                                                  "FROM " + DFBasicSalaryTable + " " +
                                                  "WHERE " +
                                                  "IdCardNumber=@IdCardNumber", PayRollCOnnecntion)
                    hrCmd.Parameters.AddWithValue("@IdCardNumber", Convert.ToString(dgvSlipShow.Rows(i).Cells(1).Value))
                    hrReader = hrCmd.ExecuteReader()
                    hrReader.Read()
                    If hrReader.HasRows Then
                        ' The rates are kept as Double, so a stored fractional rate is used as it
                        ' is: 12.4 prints as "12.40 %".
                        _hrRate = Convert.ToDouble(hrReader("HouseRent"))
                        ' House rent is a percentage of cells 8 plus 9. For example, 500 + 100 at
                        ' a rate of 10 gives 60, shown as "60.000 | 10.00 %".
                        _benPerc = (Convert.ToDouble(dgvSlipShow.Rows(i).Cells(8).Value) + Convert.ToDouble(dgvSlipShow.Rows(i).Cells(9).Value)) * (_hrRate / 100)
                        dgvSlipShow.Rows(i).Cells(15).Value = Format(Val(_benPerc), "0.000") + " | " + Format(Val(_hrRate), "0.00") + " %"
                    Else
                        dgvSlipShow.Rows(i).Cells(15).Value = "0"
                    End If
                    'Transport
                    If hrReader.HasRows Then
                        _trnRate = Convert.ToDouble(hrReader("Transport"))
                        ' Transport, flexible benefit, statutory bonus and provident funds are
                        ' percentages of the day-based pay in cell 12, not of the salary in cells
                        ' 8 and 9.
                        _trnPerc = Convert.ToDouble(dgvSlipShow.Rows(i).Cells(12).Value) * (_trnRate / 100)
                        dgvSlipShow.Rows(i).Cells(16).Value = Format(Val(_trnPerc), "0.000") + " | " + Format(Val(_trnRate), "0.00") + " %"
                    Else
                        dgvSlipShow.Rows(i).Cells(16).Value = "0"
                    End If
                    'FlexibleBenefitPlan
                    If hrReader.HasRows Then
                        _flexRate = Convert.ToDouble(hrReader("FlexibleBenefitPlan"))
                        _flexPerc = Convert.ToDouble(dgvSlipShow.Rows(i).Cells(12).Value) * (_flexRate / 100)
                        dgvSlipShow.Rows(i).Cells(17).Value = Format(Val(_flexPerc), "0.000") + " | " + Format(Val(_flexRate), "0.00") + " %"
                    Else
                        dgvSlipShow.Rows(i).Cells(17).Value = "0"
                    End If
                    'StatutoryBonus
                    If hrReader.HasRows Then
                        _bonusRate = Convert.ToDouble(hrReader("StatutoryBonus"))
                        _bonusPerc = Convert.ToDouble(dgvSlipShow.Rows(i).Cells(12).Value) * (_bonusRate / 100)
                        dgvSlipShow.Rows(i).Cells(18).Value = Format(Val(_bonusPerc), "0.000") + " | " + Format(Val(_bonusRate), "0.00") + " %"
                    Else
                        dgvSlipShow.Rows(i).Cells(18).Value = "0"
                    End If
                    'ProvidentFunds
                    If hrReader.HasRows Then
                        _fundsRate = Convert.ToDouble(hrReader("ProvidentFunds"))
                        _fundsPerc = Convert.ToDouble(dgvSlipShow.Rows(i).Cells(12).Value) * (_fundsRate / 100)
                        dgvSlipShow.Rows(i).Cells(19).Value = Format(Val(_fundsPerc), "0.000") + " | " + Format(Val(_fundsRate), "0.00") + " %"
                    Else
                        dgvSlipShow.Rows(i).Cells(19).Value = "0"
                    End If
                    'IncomeTax
                    If hrReader.HasRows Then
                        _incomeRate = Convert.ToDouble(hrReader("IncomeTax"))
                        ' Income tax and both insurance items go back to the salary base of cells
                        ' 8 plus 9, the same base as house rent.
                        _incomePerc = (Convert.ToDouble(dgvSlipShow.Rows(i).Cells(8).Value) + Convert.ToDouble(dgvSlipShow.Rows(i).Cells(9).Value)) * (_incomeRate / 100)
                        dgvSlipShow.Rows(i).Cells(20).Value = Format(Val(_incomePerc), "0.000") + " | " + Format(Val(_incomeRate), "0.00") + " %"
                    Else
                        dgvSlipShow.Rows(i).Cells(20).Value = "0"
                    End If
                    'InsuranceGovernment
                    If hrReader.HasRows Then
                        _insuGovRate = Convert.ToDouble(hrReader("InsuranceGovernment"))
                        _insuGovPerc = (Convert.ToDouble(dgvSlipShow.Rows(i).Cells(8).Value) + Convert.ToDouble(dgvSlipShow.Rows(i).Cells(9).Value)) * (_insuGovRate / 100)
                        dgvSlipShow.Rows(i).Cells(21).Value = Format(Val(_insuGovPerc), "0.000") + " | " + Format(Val(_insuGovRate), "0.00") + " %"
                    Else
                        dgvSlipShow.Rows(i).Cells(21).Value = "0"
                    End If
                    'InsuranceEmployee
                    If hrReader.HasRows Then
                        _insuEmpRate = Convert.ToDouble(hrReader("InsuranceEmployee"))
                        _insuEmpPerc = (Convert.ToDouble(dgvSlipShow.Rows(i).Cells(8).Value) + Convert.ToDouble(dgvSlipShow.Rows(i).Cells(9).Value)) * (_insuEmpRate / 100)
                        dgvSlipShow.Rows(i).Cells(22).Value = Format(Val(_insuEmpPerc), "0.000") + " | " + Format(Val(_insuEmpRate), "0.00") + " %"
                    Else
                        dgvSlipShow.Rows(i).Cells(22).Value = "0"
                    End If
                Catch ex As Exception
                Finally
                    If hrReader IsNot Nothing Then hrReader.Close()
                End Try
            Next
        Catch ex As Exception
        End Try
        'TOTAL PAY DEDUCATION Calculation
        Try
            ' Total stage. It reads back the amount part of cells 15 to 22, the text before the
            ' bar, and adds it to the extra pay and the cell 12 pay.
            For i As Integer = 0 To dgvSlipShow.Rows.Count - 1
                Try
                    Dim _houseRentPayment As Double
                    Dim _transportPayment As Double
                    Dim _flexPayment As Double
                    Dim _statutoryBonusPayment As Double
                    Dim _providentFundsPayment As Double
                    Dim _incomeTaxPayment As Double
                    Dim _insuGovPayment As Double
                    Dim _insuEmpPayment As Double

                    Try
                        ' Only text that contains a bar sets the amount. The part before the bar,
                        ' such as "60.000 ", is converted, and a conversion failure sets the
                        ' amount to zero. The same parsing repeats for cells 16 to 22.
                        Dim _houseRentStr As String = dgvSlipShow.Rows(i).Cells(15).Value
                        For j As Integer = 0 To _houseRentStr.Length - 1
                            Dim currentStr As String = _houseRentStr.Substring(j, j - (j - 1))
                            If currentStr = "|" Then
                                _houseRentPayment = Convert.ToDouble(_houseRentStr.Substring(0, j))
                                Exit For
                            End If
                        Next
                    Catch ex As Exception
                        _houseRentPayment = 0.0
                    End Try
                    Try
                        Dim _transportStr As String = dgvSlipShow.Rows(i).Cells(16).Value
                        For j As Integer = 0 To _transportStr.Length - 1
                            Dim currentStr As String = _transportStr.Substring(j, j - (j - 1))
                            If currentStr = "|" Then
                                _transportPayment = Convert.ToDouble(_transportStr.Substring(0, j))
                                Exit For
                            End If
                        Next
                    Catch ex As Exception
                        _transportPayment = 0.0
                    End Try
                    Try
                        Dim _flexStr As String = dgvSlipShow.Rows(i).Cells(17).Value
                        For j As Integer = 0 To _flexStr.Length - 1
                            Dim currentStr As String = _flexStr.Substring(j, j - (j - 1))
                            If currentStr = "|" Then
                                _flexPayment = Convert.ToDouble(_flexStr.Substring(0, j))
                                Exit For
                            End If
                        Next
                    Catch ex As Exception
                        _flexPayment = 0.0
                    End Try
                    Try
                        Dim _statutoryBonusStr As String = dgvSlipShow.Rows(i).Cells(18).Value
                        For j As Integer = 0 To _statutoryBonusStr.Length - 1
                            Dim currentStr As String = _statutoryBonusStr.Substring(j, j - (j - 1))
                            If currentStr = "|" Then
                                _statutoryBonusPayment = Convert.ToDouble(_statutoryBonusStr.Substring(0, j))
                                Exit For
                            End If
                        Next
                    Catch ex As Exception
                        _statutoryBonusPayment = 0.0
                    End Try
                    Try
                        Dim _providentFundsStr As String = dgvSlipShow.Rows(i).Cells(19).Value
                        For j As Integer = 0 To _providentFundsStr.Length - 1
                            Dim currentStr As String = _providentFundsStr.Substring(j, j - (j - 1))
                            If currentStr = "|" Then
                                _providentFundsPayment = Convert.ToDouble(_providentFundsStr.Substring(0, j))
                                Exit For
                            End If
                        Next
                    Catch ex As Exception
                        _providentFundsPayment = 0.0
                    End Try
                    Try
                        Dim _incomeTaxStr As String = dgvSlipShow.Rows(i).Cells(20).Value
                        For j As Integer = 0 To _incomeTaxStr.Length - 1
                            Dim currentStr As String = _incomeTaxStr.Substring(j, j - (j - 1))
                            If currentStr = "|" Then
                                _incomeTaxPayment = Convert.ToDouble(_incomeTaxStr.Substring(0, j))
                                Exit For
                            End If
                        Next
                    Catch ex As Exception
                        _incomeTaxPayment = 0.0
                    End Try
                    Try
                        Dim _insuGovStr As String = dgvSlipShow.Rows(i).Cells(21).Value
                        For j As Integer = 0 To _insuGovStr.Length - 1
                            Dim currentStr As String = _insuGovStr.Substring(j, j - (j - 1))
                            If currentStr = "|" Then
                                _insuGovPayment = Convert.ToDouble(_insuGovStr.Substring(0, j))
                                Exit For
                            End If
                        Next
                    Catch ex As Exception
                        _insuGovPayment = 0.0
                    End Try
                    Try
                        Dim _insuEmpStr As String = dgvSlipShow.Rows(i).Cells(22).Value
                        For j As Integer = 0 To _insuEmpStr.Length - 1
                            Dim currentStr As String = _insuEmpStr.Substring(j, j - (j - 1))
                            If currentStr = "|" Then
                                _insuEmpPayment = Convert.ToDouble(_insuEmpStr.Substring(0, j))
                                Exit For
                            End If
                        Next
                    Catch ex As Exception
                        _insuEmpPayment = 0.0
                    End Try
                    Dim _addPercentage As Double
                    Try
                        ' The extra pay is cell 13 multiplied by cell 14. A blank or non-numeric
                        ' cell fails the conversion and counts as zero.
                        Dim _addFixedPay As Double = dgvSlipShow.Rows(i).Cells(13).Value
                        Dim _addFixedPayCount As Double = dgvSlipShow.Rows(i).Cells(14).Value
                        _addPercentage = (_addFixedPay * _addFixedPayCount)
                    Catch ex As Exception
                        _addPercentage = 0.0
                    End Try
                    ' All nine amounts are added together with cell 12, with no subtraction. For
                    ' example, 520 plus house rent 60 plus transport 52 and nothing else gives
                    ' 632.
                    Dim _totalPayDeductions As Double = Val(_houseRentPayment + _transportPayment + _flexPayment + _statutoryBonusPayment _
                                                        + _providentFundsPayment + _incomeTaxPayment + _insuGovPayment + _insuEmpPayment + _addPercentage) + Convert.ToDouble(dgvSlipShow.Rows(i).Cells(12).Value)
                    ' The total is rounded to the number of decimal places held in
                    ' My.Settings.SalaryRoundNumber before it is stored in cell 23.
                    dgvSlipShow.Rows(i).Cells(23).Value = Math.Round(_totalPayDeductions, My.Settings.SalaryRoundNumber)
                Catch exp As Exception
                    ' Unlike the other stages, a failure here shows a message box for that row,
                    ' and the loop then carries on with the next row.
                    MsgBox(exp.Message)
                End Try
            Next
        Catch ex As Exception
        End Try
        'Show Advance Balance
        If doesTableExist(DFAdvanceTableName) = False Then CreateNewTableAdvance()
        Try
            Dim _totalAdvanceBalance As Double = 0.0
            For i As Integer = 0 To dgvSlipShow.Rows.Count - 1
                ' The sum is reset for every row, so a failed query gives zero instead of the
                ' previous row's balance.
                _totalAdvanceBalance = 0.0
                Try
                    Dim getAdvanceSalaryTbl As New DataTable : getAdvanceSalaryTbl.Clear()
                    Dim getAdvanceCmd As New OleDbCommand("SELECT IdCardNumber, AdvanceDate, AdvanceAmount " +
                                                   "FROM " + DFAdvanceTableName + " " +
                                                   "WHERE (AdvanceDate Between @Dt1 And @Dt2) and " +
                                                   "IdCardNumber=@IdCardNumber", PayRollCOnnecntion)
                    ' The start date is parsed with the current culture. "01/01/2000" reads as 1
                    ' January whether the day or the month comes first.
                    getAdvanceCmd.Parameters.AddWithValue("@Dt1", OleDbType.DBDate).Value = Convert.ToDateTime("01/01/2000")
                    getAdvanceCmd.Parameters.AddWithValue("@Dt2", OleDbType.DBDate).Value = LastDayOfMonth(dtpMonthYear.Value.AddMonths(-1))
                    getAdvanceCmd.Parameters.AddWithValue("@IdCardNumber", Convert.ToString(dgvSlipShow.Rows(i).Cells(1).Value))
                    ' Sums every advance entry up to the end of the previous month, both positive
                    ' and negative, to get the balance brought forward. The result is stored in
                    ' cell 24.
                    getAdvanceSalaryTbl.Load(getAdvanceCmd.ExecuteReader())
                    If getAdvanceSalaryTbl.Rows.Count > 0 Then
                        For j As Integer = 0 To getAdvanceSalaryTbl.Rows.Count - 1
                            _totalAdvanceBalance = _totalAdvanceBalance + Convert.ToDouble(getAdvanceSalaryTbl.Rows(j).Item(2))
                        Next
                    Else
                        _totalAdvanceBalance = 0.0
                    End If
                Catch ex As Exception
                    _totalAdvanceBalance = 0.0
                End Try
                dgvSlipShow.Rows(i).Cells(24).Value = _totalAdvanceBalance
            Next
        Catch ex As Exception
        End Try
        'Advance Deduction
        Try
            For i As Integer = 0 To dgvSlipShow.Rows.Count - 1
                Dim _advanceDeductionReader As OleDbDataReader = Nothing
                Try
                    Dim _advanceDeductionCmd As OleDbCommand
                    _advanceDeductionCmd = New OleDbCommand("SELECT IdCardNumber, AdvanceDate, AdvanceAmount, PaidBy " +
                                                   "FROM " + DFAdvanceTableName + " " +
                                                   "WHERE (AdvanceDate between @Dt1 and @Dt2) and " +
                                                   "IdCardNumber=@IdCardNumber", PayRollCOnnecntion)
                    _advanceDeductionCmd.Parameters.AddWithValue("@Dt1", OleDbType.DBDate).Value = FirstDayOfMonth(dtpMonthYear.Value)
                    _advanceDeductionCmd.Parameters.AddWithValue("@Dt2", OleDbType.DBDate).Value = LastDayOfMonth(dtpMonthYear.Value)
                    _advanceDeductionCmd.Parameters.AddWithValue("@IdCardNumber", Convert.ToString(dgvSlipShow.Rows(i).Cells(1).Value))
                    _advanceDeductionReader = _advanceDeductionCmd.ExecuteReader()
                    ' The month's entries include what was given, which is positive, so the first
                    ' deduction is taken.
                    Dim found As Boolean = _advanceDeductionReader.Read()
                    Do While found AndAlso Convert.ToDouble(_advanceDeductionReader("AdvanceAmount")) >= 0
                        found = _advanceDeductionReader.Read()
                    Loop
                    If found Then
                        dgvSlipShow.Rows(i).Cells(25).Value = Convert.ToDouble(_advanceDeductionReader("AdvanceAmount"))
                        ' For cash-paid staff, the deduction is marked CASH whatever PaidBy says.
                        ' An entry marked SALARY is logged as a hard error, because the salary is
                        ' not paid into an account here.
                        If dgvSlipShow.Rows(i).Cells(7).Value = "CASH" Then
                            dgvSlipShow.Rows(i).Cells(26).Value = "CASH"
                            If _advanceDeductionReader("PaidBy") = "SALARY" Then
                                ErorrComboHard.Items.Add(dgvSlipShow.Rows(i).Cells(1).Value & " |  Advance Deduction Wrong Type!")
                            End If
                        Else
                            ' For account-paid staff, PaidBy is copied as it is. The net-pay stage
                            ' deducts the amount only when this text is "SALARY".
                            dgvSlipShow.Rows(i).Cells(26).Value = _advanceDeductionReader("PaidBy")
                        End If
                    Else
                        ' With no negative entry this month, cell 25 gets "0.000" and cell 26 gets
                        ' "0". A null amount or PaidBy also ends here through the Catch.
                        dgvSlipShow.Rows(i).Cells(25).Value = "0.000"
                        dgvSlipShow.Rows(i).Cells(26).Value = "0"
                    End If
                Catch ex As Exception
                    dgvSlipShow.Rows(i).Cells(25).Value = "0.000"
                    dgvSlipShow.Rows(i).Cells(26).Value = "0"
                Finally
                    If _advanceDeductionReader IsNot Nothing Then _advanceDeductionReader.Close()
                End Try
            Next
        Catch ex As Exception
        End Try
        'Total Advance
        Try
            Dim totalAdvanceBalance As Double
            Dim advancePayment As Double
            For i As Integer = 0 To dgvSlipShow.Rows.Count - 1
                ' Assigning the cells to Double turns the text "0.000" into 0. A balance of 300
                ' with a deduction of -100 gives 200 in cell 27.
                totalAdvanceBalance = dgvSlipShow.Rows(i).Cells(24).Value
                advancePayment = dgvSlipShow.Rows(i).Cells(25).Value
                dgvSlipShow.Rows(i).Cells(27).Value = totalAdvanceBalance + advancePayment
            Next
        Catch ex As Exception
        End Try
        'Show Other Charge Balance
        If doesTableExist(DFOtherChargeTableName) = False Then CreateNewTableOtherCharge()
        Try
            Dim _totalOtherChargeDeductionBalance As Double = 0.0
            For i As Integer = 0 To dgvSlipShow.Rows.Count - 1
                _totalOtherChargeDeductionBalance = 0.0
                Try
                    Dim getOtherDeductionTbl As New DataTable : getOtherDeductionTbl.Clear()
                    Dim getOtherDeductionCmd As New OleDbCommand("SELECT IdCardNumber, DeductionDate, DeductionAmount " +
                                                   "FROM " + DFOtherChargeTableName + " " +
                                                   "WHERE (DeductionDate Between @Dt1 And @Dt2) and " +
                                                   "IdCardNumber=@IdCardNumber", PayRollCOnnecntion)
                    getOtherDeductionCmd.Parameters.AddWithValue("@Dt1", OleDbType.DBDate).Value = Convert.ToDateTime("01/01/2000")
                    getOtherDeductionCmd.Parameters.AddWithValue("@Dt2", OleDbType.DBDate).Value = LastDayOfMonth(dtpMonthYear.Value.AddMonths(-1))
                    getOtherDeductionCmd.Parameters.AddWithValue("@IdCardNumber", Convert.ToString(dgvSlipShow.Rows(i).Cells(1).Value))
                    getOtherDeductionTbl.Load(getOtherDeductionCmd.ExecuteReader())
                    If getOtherDeductionTbl.Rows.Count > 0 Then
                        For j As Integer = 0 To getOtherDeductionTbl.Rows.Count - 1
                            ' Item(2) is DeductionAmount. Every entry up to the end of the
                            ' previous month is added with its sign, as the advances are.
                            _totalOtherChargeDeductionBalance = _totalOtherChargeDeductionBalance + Convert.ToDouble(getOtherDeductionTbl.Rows(j).Item(2))
                        Next
                    Else
                        _totalOtherChargeDeductionBalance = 0
                    End If
                Catch ex As Exception
                    _totalOtherChargeDeductionBalance = 0
                End Try
                dgvSlipShow.Rows(i).Cells(28).Value = _totalOtherChargeDeductionBalance
            Next
        Catch ex As Exception
        End Try
        'Other Charge Deduction
        Try
            For i As Integer = 0 To dgvSlipShow.Rows.Count - 1
                Dim _otherDeductionReader As OleDbDataReader = Nothing
                Try
                    Dim _otherDeductionCmd As OleDbCommand
                    _otherDeductionCmd = New OleDbCommand("SELECT IdCardNumber, DeductionDate, DeductionAmount, PaidBy " +
                                                   "FROM " + DFOtherChargeTableName + " " +
                                                   "WHERE (DeductionDate between @Dt1 and @Dt2) and " +
                                                   "IdCardNumber=@IdCardNumber", PayRollCOnnecntion)
                    _otherDeductionCmd.Parameters.AddWithValue("@Dt1", OleDbType.DBDate).Value = FirstDayOfMonth(dtpMonthYear.Value)
                    _otherDeductionCmd.Parameters.AddWithValue("@Dt2", OleDbType.DBDate).Value = LastDayOfMonth(dtpMonthYear.Value)
                    _otherDeductionCmd.Parameters.AddWithValue("@IdCardNumber", Convert.ToString(dgvSlipShow.Rows(i).Cells(1).Value))
                    _otherDeductionReader = _otherDeductionCmd.ExecuteReader()
                    ' The month's entries include what was given, which is positive, so the first
                    ' deduction is taken.
                    Dim found As Boolean = _otherDeductionReader.Read()
                    ' As with advances, non-negative entries are skipped, so only an entry below
                    ' zero counts as this month's deduction.
                    Do While found AndAlso Convert.ToDouble(_otherDeductionReader("DeductionAmount")) >= 0
                        found = _otherDeductionReader.Read()
                    Loop
                    If found Then
                        dgvSlipShow.Rows(i).Cells(29).Value = Convert.ToDouble(_otherDeductionReader("DeductionAmount"))
                        If dgvSlipShow.Rows(i).Cells(7).Value = "CASH" Then
                            dgvSlipShow.Rows(i).Cells(30).Value = "CASH"
                            ' A cash-paid staff member with a SALARY-type charge is logged as a
                            ' hard error, but cell 30 still reads CASH.
                            If _otherDeductionReader("PaidBy") = "SALARY" Then
                                ErorrComboHard.Items.Add(dgvSlipShow.Rows(i).Cells(1).Value & " |  Other Charge Deduction Wrong Type!")
                            End If
                        Else
                            dgvSlipShow.Rows(i).Cells(30).Value = _otherDeductionReader("PaidBy")
                        End If
                    Else
                        dgvSlipShow.Rows(i).Cells(29).Value = "0.000"
                        dgvSlipShow.Rows(i).Cells(30).Value = "0"
                    End If
                Catch ex As Exception
                    dgvSlipShow.Rows(i).Cells(29).Value = "0.000"
                    dgvSlipShow.Rows(i).Cells(30).Value = "0"
                Finally
                    If _otherDeductionReader IsNot Nothing Then _otherDeductionReader.Close()
                End Try
            Next
        Catch ex As Exception
        End Try
        'Total Other Deduction
        Try
            Dim totalOtherDeductionBalance As Double
            Dim otherDeductionPayment As Double
            For i As Integer = 0 To dgvSlipShow.Rows.Count - 1
                totalOtherDeductionBalance = dgvSlipShow.Rows(i).Cells(28).Value
                otherDeductionPayment = dgvSlipShow.Rows(i).Cells(29).Value
                ' For example, a balance of 80 with a deduction of -20 gives 60 in cell 31. An
                ' empty cell makes the assignment throw, which ends this stage for the remaining
                ' rows.
                dgvSlipShow.Rows(i).Cells(31).Value = totalOtherDeductionBalance + otherDeductionPayment
            Next
        Catch ex As Exception
        End Try
        'Net Paid
        Try
            For i As Integer = 0 To dgvSlipShow.Rows.Count - 1
                ' Net-pay stage. It starts from the total in cell 23 and adds the deductions,
                ' which are negative, so that adding them lowers the pay.
                Dim _totalSalary As Double = Convert.ToDouble(dgvSlipShow.Rows(i).Cells(23).Value)
                Dim _advanceDeduction As Double = 0.0
                Dim _otherDeduction As Double = 0.0
                ' When cell 26 reads CASH, any negative amount in cell 25 or cell 29 is taken, and
                ' cell 30 is not checked in this branch.
                If Convert.ToString(dgvSlipShow.Rows(i).Cells(26).Value) = "CASH" Then
                    If Val(dgvSlipShow.Rows(i).Cells(25).Value) < 0 Then
                        _advanceDeduction = CDbl(dgvSlipShow.Rows(i).Cells(25).Value)
                    Else
                        _advanceDeduction = 0.0
                    End If
                    If Val(dgvSlipShow.Rows(i).Cells(29).Value) < 0 Then
                        _otherDeduction = CDbl(dgvSlipShow.Rows(i).Cells(29).Value)
                    Else
                        _otherDeduction = 0.0
                    End If
                Else
                    ' Otherwise a negative amount is taken only when its own PaidBy cell reads
                    ' "SALARY": cell 26 for the advance and cell 30 for the other charge.
                    If Val(dgvSlipShow.Rows(i).Cells(25).Value) < 0 Then
                        If Convert.ToString(dgvSlipShow.Rows(i).Cells(26).Value) = "SALARY" Then
                            _advanceDeduction = CDbl(dgvSlipShow.Rows(i).Cells(25).Value)
                        Else
                            _advanceDeduction = 0.0
                        End If
                    Else
                        _advanceDeduction = 0.0
                    End If
                    If Val(dgvSlipShow.Rows(i).Cells(29).Value) < 0 Then
                        If dgvSlipShow.Rows(i).Cells(30).Value = "SALARY" Then
                            _otherDeduction = CDbl(dgvSlipShow.Rows(i).Cells(29).Value)
                        Else
                            _otherDeduction = 0.0
                        End If
                    Else
                        _otherDeduction = 0.0
                    End If
                End If
                ' For example, a total of 1000 with an advance of -100 marked SALARY and an other
                ' charge of -50 marked CASH gives 900 in cell 32.
                dgvSlipShow.Rows(i).Cells(32).Value = _totalSalary + _advanceDeduction + _otherDeduction
            Next
        Catch exp As Exception
            ' A failure here ends the stage for all remaining rows, with a message that names the
            ' net-pay step.
            MsgBox("Net Paid Error Found! " + exp.Message)
        End Try
    End Sub
End Class
