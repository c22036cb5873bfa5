'------------------------------------------------------------------------------
' The strongly typed resources of My Project/Resources.resx: the two images that the form's
' designer reads through My.Resources.Resources.
'------------------------------------------------------------------------------

Namespace My.Resources

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("GTAGraphicsTweak.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property donateforgu150i() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("donateforgu150i"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property gta5WORDSFORPROGRAMBTG300() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("gta5WORDSFORPROGRAMBTG300"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
