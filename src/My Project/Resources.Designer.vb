Namespace My.Resources

    ''' <summary>The strongly typed strings of My Project/Resources.resx.</summary>
    <Global.Microsoft.VisualBasic.HideModuleName()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("DrawInspect.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property 確定要離開() As String
            Get
                Return ResourceManager.GetString("確定要離開")
            End Get
        End Property

        Friend ReadOnly Property 將美工文字轉換成曲線() As String
            Get
                Return ResourceManager.GetString("將美工文字轉換成曲線")
            End Get
        End Property

        Friend ReadOnly Property 將非CMYK點陣圖轉為CMYK() As String
            Get
                Return ResourceManager.GetString("將非CMYK點陣圖轉為CMYK")
            End Get
        End Property

        Friend ReadOnly Property 將非CMYK填色轉為CMYK() As String
            Get
                Return ResourceManager.GetString("將非CMYK填色轉為CMYK")
            End Get
        End Property

        Friend ReadOnly Property 將非CMYK外框色轉為為CMYK() As String
            Get
                Return ResourceManager.GetString("將非CMYK外框色轉為為CMYK")
            End Get
        End Property

        Friend ReadOnly Property 是否要取消疊印填色() As String
            Get
                Return ResourceManager.GetString("是否要取消疊印填色")
            End Get
        End Property

        Friend ReadOnly Property 是否取消疊印外框() As String
            Get
                Return ResourceManager.GetString("是否取消疊印外框")
            End Get
        End Property

        Friend ReadOnly Property 美工文字有() As String
            Get
                Return ResourceManager.GetString("美工文字有")
            End Get
        End Property

        Friend ReadOnly Property RGB點陣圖有() As String
            Get
                Return ResourceManager.GetString("RGB點陣圖有")
            End Get
        End Property

        Friend ReadOnly Property RGB填色有() As String
            Get
                Return ResourceManager.GetString("RGB填色有")
            End Get
        End Property

        Friend ReadOnly Property RGB外框有() As String
            Get
                Return ResourceManager.GetString("RGB外框有")
            End Get
        End Property

        Friend ReadOnly Property 套印填色有() As String
            Get
                Return ResourceManager.GetString("套印填色有")
            End Get
        End Property

        Friend ReadOnly Property 套印外框有() As String
            Get
                Return ResourceManager.GetString("套印外框有")
            End Get
        End Property

        Friend ReadOnly Property 項() As String
            Get
                Return ResourceManager.GetString("項")
            End Get
        End Property

        Friend ReadOnly Property 確定所選擇CorelDraw版本正確() As String
            Get
                Return ResourceManager.GetString("確定所選擇CorelDraw版本正確")
            End Get
        End Property
    End Module
End Namespace
