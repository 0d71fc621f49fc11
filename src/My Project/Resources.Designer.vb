Namespace My.Resources

    ''' <summary>
    ''' The program's images, read from My Project/Resources.resx.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleName()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("outlook_contact_extractor.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Private Function GetImage(name As String) As Global.System.Drawing.Bitmap
            Return CType(ResourceManager.GetObject(name), Global.System.Drawing.Bitmap)
        End Function

        Friend ReadOnly Property user_business_boss() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("user_business_boss")
            End Get
        End Property

        Friend ReadOnly Property outlook() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("outlook")
            End Get
        End Property

        Friend ReadOnly Property LoaderIcon() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("LoaderIcon")
            End Get
        End Property

        Friend ReadOnly Property LoaderClockIcon() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("LoaderClockIcon")
            End Get
        End Property

        Friend ReadOnly Property page_save_16() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("page_save_16")
            End Get
        End Property

        Friend ReadOnly Property _1290358183_media_playlist_clear1() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("_1290358183_media_playlist_clear1")
            End Get
        End Property

        Friend ReadOnly Property _1335336825_emptytrash() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("_1335336825_emptytrash")
            End Get
        End Property

        Friend ReadOnly Property filter_16x16() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("filter_16x16")
            End Get
        End Property

        Friend ReadOnly Property _1308144913_tick_circle_frame() As Global.System.Drawing.Bitmap
            Get
                Return GetImage("_1308144913_tick_circle_frame")
            End Get
        End Property
    End Module
End Namespace
