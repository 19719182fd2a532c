Namespace My.Resources

    'The program's resources (My/Resources.resx): the login window's logo, a blank placeholder.
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Employee_Details_Management_System.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Everaldo_Crystal_Clear_App_login_manager_128() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Everaldo_Crystal_Clear_App_login_manager_128"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
