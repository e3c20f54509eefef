'------------------------------------------------------------------------------
' The program's resources (Resources.resx): mabushi_icon_36x36, Form1's background image.
'------------------------------------------------------------------------------

Option Strict On
Option Explicit On

Namespace My.Resources

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("眩しカッター.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property mabushi_icon_36x36() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("mabushi_icon_36x36"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
