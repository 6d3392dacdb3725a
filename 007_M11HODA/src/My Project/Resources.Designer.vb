' Strongly typed access to this project's My Project/Resources.resx (images are blank placeholders).
Namespace My.Resources

    <Global.Microsoft.VisualBasic.HideModuleName()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("M11HODA.Resources", GetType(Resources).Assembly)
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

        Friend ReadOnly Property DIL_Off2() As System.Drawing.Bitmap
            Get
                Return CType(GetObject("DIL_Off2"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property DIL_On2() As System.Drawing.Bitmap
            Get
                Return CType(GetObject("DIL_On2"), System.Drawing.Bitmap)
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

        Friend ReadOnly Property Info() As System.Drawing.Bitmap
            Get
                Return CType(GetObject("Info"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LineDetector_Small_2() As System.Drawing.Bitmap
            Get
                Return CType(GetObject("LineDetector_Small_2"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LineHorizontal() As System.Drawing.Bitmap
            Get
                Return CType(GetObject("LineHorizontal"), System.Drawing.Bitmap)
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

        Friend ReadOnly Property O2_Messzelle() As System.Drawing.Bitmap
            Get
                Return CType(GetObject("O2_Messzelle"), System.Drawing.Bitmap)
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

        Friend ReadOnly Property RecordHS() As System.Drawing.Bitmap
            Get
                Return CType(GetObject("RecordHS"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Rectangle_Small() As System.Drawing.Bitmap
            Get
                Return CType(GetObject("Rectangle_Small"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Symbol_Stoerung() As System.Drawing.Bitmap
            Get
                Return CType(GetObject("Symbol_Stoerung"), System.Drawing.Bitmap)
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

    End Module

End Namespace
