' Creates the backup Jet database file and its tables, and shares one OLE DB connection to that
' file. The file's folder, name and password come from application settings, and the table names
' come from the public fields in ModuleIds, so those fields must hold their values before any
' table is made. Each table step opens the shared connection through ConnectOledb, runs one CREATE
' TABLE through an OleDbCommand, disposes the command and closes the connection through
' DisConnectOledb. CreateMasterDbOledb makes a new file with ADOX and then the core staff tables.
' Each CreateNewTable method adds one payroll table to a file that already exists.
Imports System.Data.OleDb

Module ModuleConnection

    Private ExportTime As Integer = 2
    ' Manual Backup Start
    Public conDBM As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + My.Settings.BackupDatabasePath + "\" + My.Settings.BackupDatabaseName + ".mdb; Jet OLEDB:Database Password=" + My.Settings.BackupDatabasePassword + ";")

    ''' <summary>
    ''' Closes an open connection before reopening, so callers always start on a freshly opened
    ''' connection. Any failure to open is passed on to the caller.
    ''' </summary>
    Public Sub ConnectOledb()
        Try
            ' Opening an OleDbConnection that is already open throws InvalidOperationException, so
            ' a connection left open by an earlier failed step is closed here first rather than
            ' making this Open fail.
            If conDBM.State = ConnectionState.Open Then
                conDBM.Close()
            End If
            conDBM.Open()
        Catch ex As Exception
            Throw

        End Try
    End Sub

    ''' <summary>
    ''' Closes the shared connection only when it is open, and ignores any error from Close, so
    ''' callers get no sign that closing failed.
    ''' </summary>
    Public Sub DisConnectOledb()
        Try
            If conDBM.State = ConnectionState.Open Then
                conDBM.Close()
            End If
        Catch ex As Exception

        End Try
    End Sub

#Region "Auto Database Table Creation"
    ''' <summary>
    ''' Makes the file first and then each table in turn. If ADOX cannot create the file, for
    ''' example when a file is already there, the error is shown and the method returns before
    ''' trying any table.
    ''' </summary>
    Public Sub CreateMasterDbOledb()
        Dim catalog As ADOX.Catalog
        Try
            catalog = New ADOX.Catalog
            ' Uses the same path, name and password as conDBM, so the tables below are created
            ' inside the file made here.
            catalog.Create("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + My.Settings.BackupDatabasePath + "\" + My.Settings.BackupDatabaseName + ".mdb;Jet OLEDB:Database Password=" + My.Settings.BackupDatabasePassword + "")
        Catch ex As Exception
            MsgBox("ADOX Error : " + ex.Message)
            Return
        End Try

        Dim tableFailed As Boolean = False
        ' Each table has its own Try, so a table that fails, for example because it already
        ' exists, does not stop the tables after it. Those failures are reported at the end.
        Try
            Dim Command As OleDbCommand
            ' ID is the autonumber primary key, and PassportNo and IdCardNumber each carry a
            ' unique constraint, so no two staff rows can share a passport or ID card number.
            Dim sql As String = "CREATE TABLE " + DFRecordsTblName + " ( ID AutoIncrement CONSTRAINT PrimaryKey PRIMARY KEY, StaffName varchar(30),DateOfBirth DateTime,MobileNumber varchar(15),Address varchar(50),Nationality varchar(30),Gender varchar(10),Related varchar(50),FingerPrintId varchar(10),Groups varchar(25),SubGroup varchar(25),PassportNo varchar(15) CONSTRAINT PassportNo UNIQUE, PassportExpiryDate DateTime,JoinDate DateTime,Grade varchar(10),IdCardNumber varchar(15) CONSTRAINT IdCardNumber UNIQUE, IdCardExpiryDate DateTime, Present varchar(15), AboutUs varchar(150) )"
            ' If ExecuteNonQuery throws, the jump to Catch skips DisConnectOledb and the
            ' connection stays open; the next step's ConnectOledb then closes and reopens it.
            ConnectOledb()
            Command = New OleDbCommand(sql, conDBM)
            Command.ExecuteNonQuery()
            Command.Dispose()
            DisConnectOledb()
        Catch ex As Exception
            tableFailed = True

        End Try

        Try
            Dim Command As OleDbCommand
            ' The unique IdCardNumber keeps one image row per ID card, linked to the records table
            ' by that text value.
            Dim sql As String = "CREATE TABLE " + DFImagesTable + " ( IdCardNumber varchar(15) CONSTRAINT IdCardNumber UNIQUE, StaffImg OleObject, IdCardFrontImg OleObject, IdCardBackImg OleObject, PassportFrontImg OleObject, PassportBackImg OleObject, OtherImg OleObject )"
            ConnectOledb()
            Command = New OleDbCommand(sql, conDBM)
            Command.ExecuteNonQuery()
            Command.Dispose()
            DisConnectOledb()
        Catch ex As Exception
            tableFailed = True

        End Try

        Try
            Dim Command As OleDbCommand
            ' Group names are unique, while the subgroup table below has no key, so the same group
            ' and subgroup pair can be stored more than once.
            Dim sql As String = "CREATE TABLE " + DFGroup + " ( Groups varchar(30) CONSTRAINT Groups UNIQUE, InCharge varchar(30) )"
            ConnectOledb()
            Command = New OleDbCommand(sql, conDBM)
            Command.ExecuteNonQuery()
            Command.Dispose()
            DisConnectOledb()
        Catch ex As Exception
            tableFailed = True

        End Try

        Try
            Dim Command As OleDbCommand
            Dim sql As String = "CREATE TABLE " + DFSubGroup + " ( Groups varchar(30), SubGroup varchar(30) )"
            ConnectOledb()
            Command = New OleDbCommand(sql, conDBM)
            Command.ExecuteNonQuery()
            Command.Dispose()
            DisConnectOledb()
        Catch ex As Exception
            tableFailed = True

        End Try

        Try
            Dim Command As OleDbCommand
            ' This table name is written literally instead of coming from a ModuleIds field, so
            ' other code must use the name CompanyLogo.
            Dim sql As String = "CREATE TABLE CompanyLogo ( CompanyLogo Image )"
            ConnectOledb()
            Command = New OleDbCommand(sql, conDBM)
            Command.ExecuteNonQuery()
            Command.Dispose()
            DisConnectOledb()
        Catch ex As Exception
            tableFailed = True

        End Try

        Try
            Dim Command As OleDbCommand
            Dim sql As String = "CREATE TABLE " + DFCountryTable + " ( Nationality varchar(25) CONSTRAINT Nationality UNIQUE )"
            ConnectOledb()
            Command = New OleDbCommand(sql, conDBM)
            Command.ExecuteNonQuery()
            Command.Dispose()
            DisConnectOledb()
        Catch ex As Exception
            tableFailed = True

        End Try

        Try
            Dim Command As OleDbCommand
            ' There is one row per ID card number, with integer Positions and RowSpace values and
            ' a Print value of at most three characters.
            Dim sql As String = "CREATE TABLE " + DFPositionTable + " ( IdCardNumber varchar(15) CONSTRAINT IdCardNumber UNIQUE,Groups varchar(30),Positions INT,RowSpace INT,Print varchar(3) )"
            ConnectOledb()
            Command = New OleDbCommand(sql, conDBM)
            Command.ExecuteNonQuery()
            Command.Dispose()
            DisConnectOledb()
        Catch ex As Exception
            tableFailed = True

        End Try

        ' The success message is shown only when every table step above succeeded.
        If tableFailed Then
            MessageBox.Show("Master Database Created, but one or more tables could not be created", "Database Creation Information", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            MessageBox.Show("Master Database Created Successfully", "Database Creation Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Adds the advance table to an existing file. The success message is shown only after
    ''' ExecuteNonQuery returns, and any failure, including a table that already exists, is caught
    ''' with no message.
    ''' </summary>
    Public Sub CreateNewTableAdvance()
        Try
            Dim Command As OleDbCommand
            ' IdCardNumber is not unique here, so one staff member can have many advance rows,
            ' each told apart by its autonumber SerialNo.
            Dim sql As String = "CREATE TABLE " + DFAdvanceTableName + " ( SerialNo AutoIncrement CONSTRAINT SerialNo UNIQUE, IdCardNumber varchar(15),AdvanceDate DateTime,AdvanceAmount DOUBLE,ApprovedBy varchar(150),PaidBy varchar(6),DocumentImg OleObject )"
            ConnectOledb()
            Command = New OleDbCommand(sql, conDBM)
            Command.ExecuteNonQuery()
            Command.Dispose()
            DisConnectOledb()
            MsgBox("Advance Table Generated Successfully Completed")
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same pattern as the advance table: one row per deduction, and failures are
    ''' caught with no message.
    ''' </summary>
    Public Sub CreateNewTableOtherCharge()
        Try
            Dim Command As OleDbCommand
            Dim sql As String = "CREATE TABLE " + DFOtherChargeTableName + " ( SerialNo AutoIncrement CONSTRAINT SerialNo UNIQUE, IdCardNumber varchar(15),DeductionDate DateTime,DeductionAmount DOUBLE,ApprovedBy varchar(150),Remark varchar(150),PaidBy varchar(6),DocumentImg OleObject )"
            ConnectOledb()
            Command = New OleDbCommand(sql, conDBM)
            Command.ExecuteNonQuery()
            Command.Dispose()
            DisConnectOledb()
            MsgBox("Other Chrage Table Generated Successfully Completed")
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Keeps one row per salary increment, with many rows allowed for each ID card number; failures
    ''' are caught with no message.
    ''' </summary>
    Public Sub CreateNewTableIncrementSalary()
        Try
            Dim Command As OleDbCommand
            Dim sql As String = "CREATE TABLE " + DFIncrementSalaryTableName + " ( SerialNo AutoIncrement CONSTRAINT SerialNo UNIQUE, IdCardNumber varchar(15),IncrementDate DateTime,IncrementAmount DOUBLE,Remark varchar(150),ApprovedBy varchar(150),DocumentImg OleObject )"
            ConnectOledb()
            Command = New OleDbCommand(sql, conDBM)
            Command.ExecuteNonQuery()
            Command.Dispose()
            DisConnectOledb()
            MsgBox("Increment Salary Table Generated Successfully Completed")
        Catch ex As Exception
        End Try
    End Sub

    Public Sub CreateNewTableBasicSalary()
        Try
            Dim Command As OleDbCommand
            ' The unique IdCardNumber allows only one salary breakdown row per staff member.
            ' SerialNo numbers the rows but, unlike the other payroll tables, has no constraint.
            Dim sql As String = "CREATE TABLE " + DFBasicSalaryTableName + " ( SerialNo AutoIncrement, IdCardNumber varchar(15) CONSTRAINT IdCardNumber UNIQUE,BasicSalary DOUBLE,HouseRent DOUBLE,Transport DOUBLE,FlexibleBenefitPlan DOUBLE,StatutoryBonus DOUBLE,ProvidentFunds DOUBLE,IncomeTax DOUBLE,InsuranceGovernment DOUBLE,InsuranceEmployee DOUBLE,ApprovedBy varchar(150) )"
            ConnectOledb()
            Command = New OleDbCommand(sql, conDBM)
            Command.ExecuteNonQuery()
            Command.Dispose()
            DisConnectOledb()
            MsgBox("Basic Salary Table Generated Successfully Completed")
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the salary tables above, a failure here is reported with the error text.
    ''' </summary>
    Public Sub CreateNewTableAtmCards()
        Try
            Dim Command As OleDbCommand
            ' Each ID card number can appear on only one card row, and each card number can appear
            ' only once.
            Dim sql As String = "CREATE TABLE " + DFAtmCardsTableName + " ( SerialNo AutoIncrement, IdCardNumber varchar(15) CONSTRAINT IdCardNumber UNIQUE,BankName varchar(25) , CardNumber varchar(25) CONSTRAINT CardNumber UNIQUE, ExpiryDate DateTime, ActiveStatus varchar(3), AtmImg OleObject )"
            ConnectOledb()
            Command = New OleDbCommand(sql, conDBM)
            Command.ExecuteNonQuery()
            Command.Dispose()
            DisConnectOledb()
            MsgBox("ATM Card Records Table Generated Successfully Completed")
        Catch ex As Exception
            MsgBox("Atm Eror " + ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Bank names are unique, so adding the same bank twice fails at insert time.
    ''' </summary>
    Public Sub CreateNewTableBankName()
        Try
            Dim Command As OleDbCommand
            Dim sql As String = "CREATE TABLE " + DFBankTableName + " ( BankName varchar(30) CONSTRAINT BankName UNIQUE )"
            ConnectOledb()
            Command = New OleDbCommand(sql, conDBM)
            Command.ExecuteNonQuery()
            Command.Dispose()
            DisConnectOledb()
            MsgBox("Bank List Table Generated Successfully Completed")
        Catch ex As Exception
            MsgBox("Bank List Error :  " + ex.Message)
        End Try
    End Sub

#End Region

End Module
