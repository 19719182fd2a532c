Namespace My
    
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "12.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
    Private Shared addedHandler As Boolean

    Private Shared addedHandlerLockObject As New Object

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
        If My.Application.SaveMySettingsOnExit Then
            My.Settings.Save()
        End If
    End Sub
#End If
#End Region
        
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                
#If _MyType = "WindowsForms" Then
               If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
#End If
                Return defaultInstance
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("\\backuphost.example\Users\Public\Downloads")>  _
        Public Property BackupDatabasePath() As String
            Get
                Return CType(Me("BackupDatabasePath"),String)
            End Get
            Set
                Me("BackupDatabasePath") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("EmployeeDetailsManagementSystem_DB")>  _
        Public Property BackupDatabaseName() As String
            Get
                Return CType(Me("BackupDatabaseName"),String)
            End Get
            Set
                Me("BackupDatabaseName") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("YOUR_BACKUP_PASSWORD")>  _
        Public Property BackupDatabasePassword() As String
            Get
                Return CType(Me("BackupDatabasePassword"),String)
            End Get
            Set
                Me("BackupDatabasePassword") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("10")>  _
        Public Property BarcodeTop() As Integer
            Get
                Return CType(Me("BarcodeTop"),Integer)
            End Get
            Set
                Me("BarcodeTop") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("10")>  _
        Public Property BarcodeLeft() As Integer
            Get
                Return CType(Me("BarcodeLeft"),Integer)
            End Get
            Set
                Me("BarcodeLeft") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("175")>  _
        Public Property BarcodeWidth() As Integer
            Get
                Return CType(Me("BarcodeWidth"),Integer)
            End Get
            Set
                Me("BarcodeWidth") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property DeleteRecords() As Boolean
            Get
                Return CType(Me("DeleteRecords"),Boolean)
            End Get
            Set
                Me("DeleteRecords") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("10")>  _
        Public Property LeftMarging() As Double
            Get
                Return CType(Me("LeftMarging"),Double)
            End Get
            Set
                Me("LeftMarging") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("50")>  _
        Public Property TopMarging() As Double
            Get
                Return CType(Me("TopMarging"),Double)
            End Get
            Set
                Me("TopMarging") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("10")>  _
        Public Property BottomMarging() As Double
            Get
                Return CType(Me("BottomMarging"),Double)
            End Get
            Set
                Me("BottomMarging") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("10")>  _
        Public Property RighMarging() As Double
            Get
                Return CType(Me("RighMarging"),Double)
            End Get
            Set
                Me("RighMarging") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("150")>  _
        Public Property StaffImageWidth() As Integer
            Get
                Return CType(Me("StaffImageWidth"),Integer)
            End Get
            Set
                Me("StaffImageWidth") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("192")>  _
        Public Property StaffImageHeight() As Integer
            Get
                Return CType(Me("StaffImageHeight"),Integer)
            End Get
            Set
                Me("StaffImageHeight") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("340")>  _
        Public Property IdCardImageWidth() As Integer
            Get
                Return CType(Me("IdCardImageWidth"),Integer)
            End Get
            Set
                Me("IdCardImageWidth") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("215")>  _
        Public Property IdCardImageHeight() As Integer
            Get
                Return CType(Me("IdCardImageHeight"),Integer)
            End Get
            Set
                Me("IdCardImageHeight") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("500")>  _
        Public Property PassportImageWidth() As Integer
            Get
                Return CType(Me("PassportImageWidth"),Integer)
            End Get
            Set
                Me("PassportImageWidth") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("705")>  _
        Public Property PassportImageHeight() As Integer
            Get
                Return CType(Me("PassportImageHeight"),Integer)
            End Get
            Set
                Me("PassportImageHeight") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("700")>  _
        Public Property OtherImageWidth() As Integer
            Get
                Return CType(Me("OtherImageWidth"),Integer)
            End Get
            Set
                Me("OtherImageWidth") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("900")>  _
        Public Property OtherImageHeight() As Integer
            Get
                Return CType(Me("OtherImageHeight"),Integer)
            End Get
            Set
                Me("OtherImageHeight") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("+000 00000000")>  _
        Public Property TblBranchMobileNumber() As String
            Get
                Return CType(Me("TblBranchMobileNumber"),String)
            End Get
            Set
                Me("TblBranchMobileNumber") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("example@gmail.com")>  _
        Public Property TblBranchGmail() As String
            Get
                Return CType(Me("TblBranchGmail"),String)
            End Get
            Set
                Me("TblBranchGmail") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://vendor.example/")>  _
        Public Property TblAdminURL() As String
            Get
                Return CType(Me("TblAdminURL"),String)
            End Get
            Set
                Me("TblAdminURL") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TblProductExpiryDate() As Date
            Get
                Return CType(Me("TblProductExpiryDate"),Date)
            End Get
            Set
                Me("TblProductExpiryDate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TblProductRenewDate() As Date
            Get
                Return CType(Me("TblProductRenewDate"),Date)
            End Get
            Set
                Me("TblProductRenewDate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property TblPrintOut() As Boolean
            Get
                Return CType(Me("TblPrintOut"),Boolean)
            End Get
            Set
                Me("TblPrintOut") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property TblPrintDialog() As Boolean
            Get
                Return CType(Me("TblPrintDialog"),Boolean)
            End Get
            Set
                Me("TblPrintDialog") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("90")>  _
        Public Property TblPassportNearExpDays() As Integer
            Get
                Return CType(Me("TblPassportNearExpDays"),Integer)
            End Get
            Set
                Me("TblPassportNearExpDays") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("30")>  _
        Public Property TblIdNearExpiryDays() As Integer
            Get
                Return CType(Me("TblIdNearExpiryDays"),Integer)
            End Get
            Set
                Me("TblIdNearExpiryDays") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property TblCompanyNameTitle() As String
            Get
                Return CType(Me("TblCompanyNameTitle"),String)
            End Get
            Set
                Me("TblCompanyNameTitle") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property TblBranchName() As String
            Get
                Return CType(Me("TblBranchName"),String)
            End Get
            Set
                Me("TblBranchName") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property TblBranchAddress() As String
            Get
                Return CType(Me("TblBranchAddress"),String)
            End Get
            Set
                Me("TblBranchAddress") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property AttendanceDateEdit() As Boolean
            Get
                Return CType(Me("AttendanceDateEdit"),Boolean)
            End Get
            Set
                Me("AttendanceDateEdit") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property AttendanceSecondDefaultSelection() As String
            Get
                Return CType(Me("AttendanceSecondDefaultSelection"),String)
            End Get
            Set
                Me("AttendanceSecondDefaultSelection") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property PrinterName() As String
            Get
                Return CType(Me("PrinterName"),String)
            End Get
            Set
                Me("PrinterName") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property FemaleLogoPrint() As Boolean
            Get
                Return CType(Me("FemaleLogoPrint"),Boolean)
            End Get
            Set
                Me("FemaleLogoPrint") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("2")>  _
        Public Property OverTimeRate() As Double
            Get
                Return CType(Me("OverTimeRate"),Double)
            End Get
            Set
                Me("OverTimeRate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property Active() As Boolean
            Get
                Return CType(Me("Active"),Boolean)
            End Get
            Set
                Me("Active") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Vacation() As Boolean
            Get
                Return CType(Me("Vacation"),Boolean)
            End Get
            Set
                Me("Vacation") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Cancel() As Boolean
            Get
                Return CType(Me("Cancel"),Boolean)
            End Get
            Set
                Me("Cancel") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Transfer() As Boolean
            Get
                Return CType(Me("Transfer"),Boolean)
            End Get
            Set
                Me("Transfer") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Sick() As Boolean
            Get
                Return CType(Me("Sick"),Boolean)
            End Get
            Set
                Me("Sick") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Escapee() As Boolean
            Get
                Return CType(Me("Escapee"),Boolean)
            End Get
            Set
                Me("Escapee") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property StaffDataPrintOut() As Boolean
            Get
                Return CType(Me("StaffDataPrintOut"),Boolean)
            End Get
            Set
                Me("StaffDataPrintOut") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("365")>  _
        Public Property ReIncrementWarningLeftDays() As Integer
            Get
                Return CType(Me("ReIncrementWarningLeftDays"),Integer)
            End Get
            Set
                Me("ReIncrementWarningLeftDays") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("5")>  _
        Public Property OtMaxValues() As Double
            Get
                Return CType(Me("OtMaxValues"),Double)
            End Get
            Set
                Me("OtMaxValues") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property OtMinValues() As String
            Get
                Return CType(Me("OtMinValues"),String)
            End Get
            Set
                Me("OtMinValues") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("3")>  _
        Public Property SalaryRoundNumber() As Integer
            Get
                Return CType(Me("SalaryRoundNumber"),Integer)
            End Get
            Set
                Me("SalaryRoundNumber") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.Employee_Details_Management_System.My.MySettings
            Get
                Return Global.Employee_Details_Management_System.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
