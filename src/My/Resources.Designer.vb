Option Strict On
Option Explicit On


Namespace My.Resources

    'The button images of Form1, read from My/Resources.resx.
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("ZalneTix.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property news() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("news"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property opens() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("opens"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property printers() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("printers"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property saves3() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("saves3"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
