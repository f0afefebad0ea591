' Stands in for the file Visual Studio's resource designer makes from Resources.resx (the SDK build does not run it).
Namespace My.Resources

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("WelraNor.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property _1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _10() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_10"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _111() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_111"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _12() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_12"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _13() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_13"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _14() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_14"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _15() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_15"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_2"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _21() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_21"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _22() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_22"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _23() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_23"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _24() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_24"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _25() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_25"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _26() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_26"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _27() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_27"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _28() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_28"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _29() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_29"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _3() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_3"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _30() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_30"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _31() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_31"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _321() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_321"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _34() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_34"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _4() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_4"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _43() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_43"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _5() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_5"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _6() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_6"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _7() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_7"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _9() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_9"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property _active__about() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_active__about"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property addnew() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("addnew"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Appointment() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Appointment"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property CG2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("CG2"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property close() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("close"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property CloseQ() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("CloseQ"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property delete1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("delete1"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Delete3() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Delete3"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property GaldeRix1() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("GaldeRix1"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property HG() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("HG"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property imBrush() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("imBrush"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property lab2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("lab2"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Tooth2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Tooth2"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Update_Pic2() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Update_Pic2"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property vaccination() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("vaccination"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
