Option Strict On
Option Explicit On

Namespace My.Resources

    'The images that the forms' designers use, from the Resources folder.
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Azmoongir.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property close() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("close"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property minimize() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("minimize"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property question() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("question"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property technology() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("technology"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Untitled111() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Untitled111"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
