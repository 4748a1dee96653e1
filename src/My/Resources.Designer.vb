Option Strict On
Option Explicit On

Namespace My.Resources

    ''' <summary>
    ''' The images in My/Resources.resx: check6x6 and unchecked6x6 mark an alarm enable as set or
    ''' clear on the Configuration tab.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("DB_Monitor.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property check6x6() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("check6x6"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property unchecked6x6() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("unchecked6x6"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
