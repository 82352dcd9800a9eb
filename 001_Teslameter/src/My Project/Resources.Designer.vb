Option Strict On
Option Explicit On

Namespace My.Resources

    '''<summary>
    '''  The tool images of FrmMain, from Resources.resx.
    '''</summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Teslameter.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property NewDocument() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("NewDocument"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property OPEN() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("OPEN"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property SAVE() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("SAVE"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property CUT() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("CUT"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property COPY() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("COPY"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property PASTE() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("PASTE"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Document() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Document"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property clock() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("clock"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Run() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Run"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _Stop() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Stop"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property HELP() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("HELP"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Pause() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Pause"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
