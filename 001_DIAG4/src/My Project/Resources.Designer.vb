' Strongly typed access to this project's My Project/Resources.resx (images are blank placeholders).
Namespace My.Resources

    <Global.Microsoft.VisualBasic.HideModuleName()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("DIAG4.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend Property Culture As Global.System.Globalization.CultureInfo

        Private Function GetObject(ByVal sName As String) As Object
            Return ResourceManager.GetObject(sName, Culture)
        End Function

        Friend ReadOnly Property ActualSizeHS() As System.Drawing.Bitmap
            Get
                Return CType(GetObject("ActualSizeHS"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Close() As System.Drawing.Bitmap
            Get
                Return CType(GetObject("Close"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FLG2FRAN() As System.Drawing.Bitmap
            Get
                Return CType(GetObject("FLG2FRAN"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FLG2FRANna() As System.Drawing.Bitmap
            Get
                Return CType(GetObject("FLG2FRANna"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FLG2GERM() As System.Drawing.Bitmap
            Get
                Return CType(GetObject("FLG2GERM"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FLG2POL() As System.Drawing.Bitmap
            Get
                Return CType(GetObject("FLG2POL"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FLG2POLna() As System.Drawing.Bitmap
            Get
                Return CType(GetObject("FLG2POLna"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FLG2UK() As System.Drawing.Bitmap
            Get
                Return CType(GetObject("FLG2UK"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FLG2UKna() As System.Drawing.Bitmap
            Get
                Return CType(GetObject("FLG2UKna"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FLGNETH() As System.Drawing.Bitmap
            Get
                Return CType(GetObject("FLGNETH"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FLGNETHma() As System.Drawing.Bitmap
            Get
                Return CType(GetObject("FLGNETHma"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FLGRUS() As System.Drawing.Bitmap
            Get
                Return CType(GetObject("FLGRUS"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property FLGRUSna() As System.Drawing.Bitmap
            Get
                Return CType(GetObject("FLGRUSna"), System.Drawing.Bitmap)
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

        Friend ReadOnly Property Icon_1_Lupe_120727_32x32() As System.Drawing.Bitmap
            Get
                Return CType(GetObject("Icon_1_Lupe_120727_32x32"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Info() As System.Drawing.Bitmap
            Get
                Return CType(GetObject("Info"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Info_big() As System.Drawing.Bitmap
            Get
                Return CType(GetObject("Info_big"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property InfocreenWhite() As System.Drawing.Bitmap
            Get
                Return CType(GetObject("InfocreenWhite"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property InfocreenWhite_PA() As System.Drawing.Bitmap
            Get
                Return CType(GetObject("InfocreenWhite_PA"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LineAlarmLevel() As System.Drawing.Bitmap
            Get
                Return CType(GetObject("LineAlarmLevel"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property LineAnalysisLevel04() As System.Drawing.Bitmap
            Get
                Return CType(GetObject("LineAnalysisLevel04"), System.Drawing.Bitmap)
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

        Friend ReadOnly Property None() As System.Drawing.Bitmap
            Get
                Return CType(GetObject("None"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property OK() As System.Drawing.Bitmap
            Get
                Return CType(GetObject("OK"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property PicAlarm() As System.Drawing.Bitmap
            Get
                Return CType(GetObject("PicAlarm"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property PicFault() As System.Drawing.Bitmap
            Get
                Return CType(GetObject("PicFault"), System.Drawing.Bitmap)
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

        Friend ReadOnly Property PrintHS() As System.Drawing.Bitmap
            Get
                Return CType(GetObject("PrintHS"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property PrintPreviewHS() As System.Drawing.Bitmap
            Get
                Return CType(GetObject("PrintPreviewHS"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ProofingTools_16x16() As System.Drawing.Bitmap
            Get
                Return CType(GetObject("ProofingTools_16x16"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property RecordHS() As System.Drawing.Bitmap
            Get
                Return CType(GetObject("RecordHS"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property RulerHS() As System.Drawing.Bitmap
            Get
                Return CType(GetObject("RulerHS"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Startscreen2() As System.Drawing.Bitmap
            Get
                Return CType(GetObject("Startscreen2"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Startscreen_FenveFen() As System.Drawing.Bitmap
            Get
                Return CType(GetObject("Startscreen_FenveFen"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Symbol_HA() As System.Drawing.Bitmap
            Get
                Return CType(GetObject("Symbol_HA"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Symbol_IA() As System.Drawing.Bitmap
            Get
                Return CType(GetObject("Symbol_IA"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Symbol_Stoerung() As System.Drawing.Bitmap
            Get
                Return CType(GetObject("Symbol_Stoerung"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Symbol_Taeuschung_1() As System.Drawing.Bitmap
            Get
                Return CType(GetObject("Symbol_Taeuschung_1"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Symbol_VA() As System.Drawing.Bitmap
            Get
                Return CType(GetObject("Symbol_VA"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Temperature() As System.Drawing.Bitmap
            Get
                Return CType(GetObject("Temperature"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Warning_16x16_72() As System.Drawing.Bitmap
            Get
                Return CType(GetObject("Warning_16x16_72"), System.Drawing.Bitmap)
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
