Namespace My.Resources

    ''' <summary>
    ''' The images of My Project/Resources.resx, read through its ResourceManager.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("叫醒她.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property SleepyImg() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("SleepyImg"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BackgroundImg() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BackgroundImg"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property KickedImg() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("KickedImg"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ErrorImg() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ErrorImg"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BtnGround() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BtnGround"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BtnGround2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BtnGround2"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BtnGround3() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BtnGround3"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property HideInBarImg() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("HideInBarImg"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property HideInBarImg2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("HideInBarImg2"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property HideInBarImg3() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("HideInBarImg3"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BtnModeImg() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BtnModeImg"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BtnModeImg2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BtnModeImg2"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BtnModeImg3() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BtnModeImg3"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FormBackGround() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("FormBackGround"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 小人1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("小人1"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 小人2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("小人2"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 小人3() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("小人3"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 小人4() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("小人4"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 小人1左() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("小人1左"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 小人2左() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("小人2左"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 小人3左() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("小人3左"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property 小人4左() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("小人4左"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
