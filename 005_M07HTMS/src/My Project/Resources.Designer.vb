' Strongly typed access to this project's My Project/Resources.resx (images are blank placeholders).
Namespace My.Resources

    <Global.Microsoft.VisualBasic.HideModuleName()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("M07HTMS.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend Property Culture As Global.System.Globalization.CultureInfo

        Private Function GetObject(ByVal sName As String) As Object
            Return ResourceManager.GetObject(sName, Culture)
        End Function

        Friend ReadOnly Property Close() As System.Drawing.Bitmap
            Get
                Return CType(GetObject("Close"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Globe() As System.Drawing.Bitmap
            Get
                Return CType(GetObject("Globe"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Help() As System.Drawing.Bitmap
            Get
                Return CType(GetObject("Help"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property IconLupe_PA() As System.Drawing.Icon
            Get
                Return CType(GetObject("IconLupe_PA"), System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property Info() As System.Drawing.Bitmap
            Get
                Return CType(GetObject("Info"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LineAlarmLevel() As System.Drawing.Bitmap
            Get
                Return CType(GetObject("LineAlarmLevel"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LineHorizontal12() As System.Drawing.Bitmap
            Get
                Return CType(GetObject("LineHorizontal12"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property MessageSaved() As System.Drawing.Bitmap
            Get
                Return CType(GetObject("MessageSaved"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property NewReportHS() As System.Drawing.Bitmap
            Get
                Return CType(GetObject("NewReportHS"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property PicPower() As System.Drawing.Bitmap
            Get
                Return CType(GetObject("PicPower"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Port() As System.Drawing.Bitmap
            Get
                Return CType(GetObject("Port"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property RoomIdent() As System.Drawing.Bitmap
            Get
                Return CType(GetObject("RoomIdent"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property RoomIdent_B() As System.Drawing.Bitmap
            Get
                Return CType(GetObject("RoomIdent_B"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property RoomIdent_C() As System.Drawing.Bitmap
            Get
                Return CType(GetObject("RoomIdent_C"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property RoomIdent_D() As System.Drawing.Bitmap
            Get
                Return CType(GetObject("RoomIdent_D"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property RulerHS() As System.Drawing.Bitmap
            Get
                Return CType(GetObject("RulerHS"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Symbol_HA() As System.Drawing.Bitmap
            Get
                Return CType(GetObject("Symbol_HA"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Symbol_Stoerung() As System.Drawing.Bitmap
            Get
                Return CType(GetObject("Symbol_Stoerung"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Symbol_VA() As System.Drawing.Bitmap
            Get
                Return CType(GetObject("Symbol_VA"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property TITANUS_Geraet_32() As System.Drawing.Bitmap
            Get
                Return CType(GetObject("TITANUS_Geraet_32"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Temperature() As System.Drawing.Bitmap
            Get
                Return CType(GetObject("Temperature"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property openHS() As System.Drawing.Bitmap
            Get
                Return CType(GetObject("openHS"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property saveHS() As System.Drawing.Bitmap
            Get
                Return CType(GetObject("saveHS"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property search16x16() As System.Drawing.Bitmap
            Get
                Return CType(GetObject("search16x16"), System.Drawing.Bitmap)
            End Get
        End Property

    End Module

End Namespace
