' Builds the display form for two detector channels and fills it with captions and received device
' data. The constructor creates the decoder and the bar and gauge objects and sets German default
' strings. The Load handler then overwrites captions from the common resource string array, and
' ParamIn overwrites menu captions from a label DataSet. DataIn decodes each received byte frame,
' picks a device name, applies the caller's parameters, refreshes the tabs and autosaves. The
' msLang_* fields are shared across these steps, and all three localizing routines swallow
' exceptions, so anything they miss keeps its earlier text.
Imports System.Globalization.CultureInfo
Imports System.IO
Imports CommonRes.clsCommonRes
Imports M08HTTSLSN.clsM08HTTSLSNData
Partial Public Class frmM08HTTSLSNDisplay
    Inherits Form

#Region "Properties"

    ''' <summary>
    ''' Holds the label table that GetLanguageTableLabelText searches; in this part it is only set
    ''' by ParamIn, so lookups return "n.a." until ParamIn has run.
    ''' </summary>
    Friend Property DiagDataSet() As DataSet
        Get
            Return mDiagDataSet
        End Get
        Private Set(ByVal value As DataSet)
            mDiagDataSet = value
        End Set
    End Property

    ''' <summary>
    ''' Set from the first DataIn parameter together with msLoadedFileName, so both always hold the
    ''' same name after a DataIn call that has one.
    ''' </summary>
    Friend Property DiagFileName() As String
        Get
            Return mDiagFileName
        End Get
        Private Set(ByVal value As String)
            mDiagFileName = value
        End Set
    End Property

    ''' <summary>
    ''' Filled through CByte in DataIn, so a parameter outside 0 to 255 or not numeric throws there
    ''' and is caught, leaving the previous value.
    ''' </summary>
    Friend Property DiagLanguageId() As Byte
        Get
            Return mDiagLanguageId
        End Get
        Private Set(ByVal value As Byte)
            mDiagLanguageId = value
        End Set
    End Property

    ''' <summary>
    ''' DataIn treats 1 as Fahrenheit and every other value as Celsius when it sets the menu checks.
    ''' </summary>
    Friend Property DiagTemperature() As Byte
        Get
            Return mDiagTemperature
        End Get
        Private Set(ByVal value As Byte)
            mDiagTemperature = value
        End Set
    End Property

    ''' <summary>
    ''' DataIn treats 2 as imperial and every other value as metric when it sets the menu checks.
    ''' </summary>
    Friend Property DiagUnits() As Byte
        Get
            Return mDiagUnits
        End Get
        Private Set(ByVal value As Byte)
            mDiagUnits = value
        End Set
    End Property
#End Region

#Region "Window Form Event - Closed"
    ''' <summary>
    ''' Passes the close on to whoever listens to evClose, whatever the reason the form closed.
    ''' </summary>
    Private Sub frmM08HTTSLSNDisplay_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        RaiseEvent evClose()
    End Sub
    'en: form closed event
    'de: form closed event
#End Region

#Region "Constructor"
    ''' <summary>
    ''' The German defaults set here stay visible wherever the Load handler or ParamIn stops early
    ''' on an exception, because both catch and ignore errors.
    ''' </summary>
    Public Sub New()
        mclsM08HTTSLSNData = New clsM08HTTSLSNData

        'error display data
        mclsGraph01 = New clsGraph
        mclsGraph02 = New clsGraph
        mclsGraph03 = New clsGraph
        mclsGraph04 = New clsGraph
        mclsGauge01 = New clsGraph
        mclsGauge02 = New clsGraph

        mclsCR = New CommonRes.clsCommonRes
        ' Starts as True, so the first DTR reading is compared against a raised line.
        mbLastKnownDTRState = True 'last known RS232 DTR modem status
        msLoadedFileName = ""
        msLang_On = "Ein"
        msLang_Off = "Aus"
        msLang_Receive = "Empfang"
        msLang_ReceiveInvalid = "Empfangsdaten ungültig"
        msLang_PrintDate = "Ausdruck vom"
        msLang_Small = "klein"
        msLang_Medium = "mittel"
        msLang_Large = "groß"
        msLang_VeryLarge = "sehr groß"
        msLang_frmReportCommentHeadline = "Kommentarzeilen zum Protokoll"
        msLang_Minutes = "min"
        msLang_Seconds = "s"
        msLang_States = "Zustände"
        msLang_Settings = "Einstellungen"
        msLang_ErrMessages = "Störungsmeldungen"
        msLang_Detectormodule = "Detektormodul"
        msLang_FaultStored = "Störung gespeichert"

        InitializeComponent()

        ' The alarm-level frames passed below are form controls, so this setup has to follow
        ' InitializeComponent. Each bar is started from value 0 on a 0 to 100 range.
        SetGraph01_Scale_0_10()
        With mclsGraph01
            .BargraphPercentValue = .BargraphConvertToPercent(0, 0, 100)
            .BargraphForecolorLeft = Color.Yellow
            .BargraphForecolorRight = Color.Gold
        End With
        ' Places the alarm, pre-alarm and info markers at 100, 66 and 33 of the same 0 to 100
        ' range; only graphs 1 and 3 get markers, and graphs 2 and 4 have none.
        SetAlarmLevelPosition(fraAlarmLevel01, 100, 0, 100)
        SetAlarmLevelPosition(fraAlarmPreLevel01, 66, 0, 100)
        SetAlarmLevelPosition(fraAlarmInfoLevel01, 33, 0, 100)

        SetGraph02_Scale_0_100()
        With mclsGraph02
            .BargraphPercentValue = .BargraphConvertToPercent(0, 0, 100)
            .BargraphForecolorLeft = Color.Yellow
            .BargraphForecolorRight = Color.Gold
        End With

        SetGraph03_Scale_0_10()
        With mclsGraph03
            .BargraphPercentValue = .BargraphConvertToPercent(0, 0, 100)
            .BargraphForecolorLeft = Color.Yellow
            .BargraphForecolorRight = Color.Gold
        End With
        SetAlarmLevelPosition(fraAlarmLevel02, 100, 0, 100)
        SetAlarmLevelPosition(fraAlarmPreLevel02, 66, 0, 100)
        SetAlarmLevelPosition(fraAlarmInfoLevel02, 33, 0, 100)

        SetGraph04_Scale_0_100()
        With mclsGraph04
            .BargraphPercentValue = .BargraphConvertToPercent(0, 0, 100)
            .BargraphForecolorLeft = Color.Yellow
            .BargraphForecolorRight = Color.Gold
        End With

        ' Gauges take the percent value directly, with no range conversion as the bars use.
        With mclsGauge01
            .GaugePercentValue = 0
            .GaugeForecolorLeft = Color.Yellow
            .GaugeForecolorRight = Color.Gold
        End With
        With mclsGauge02
            .GaugePercentValue = 0
            .GaugeForecolorLeft = Color.Yellow
            .GaugeForecolorRight = Color.Gold
        End With
    End Sub
#End Region

#Region "Window Form Event - Load"
    'initialize form controls
    Private Sub frmM08HTTSLSNDisplay_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        'read language file
        Dim asFileContent() As String = mclsCR.GetStrings
        ' Every caption is read by a fixed index into the resource array. If the array is shorter
        ' than an index, the exception skips all later assignments, and the empty Catch leaves
        ' those controls with their designer text. Because the msLang_* values come last, they are
        ' the first to keep their German defaults.
        Try
            'menu item add on
            With mclsCR
                ' The add-on and device-data menus are hidden and blanked. The messages menu is
                ' blanked but left visible.
                MnuAddOnToolStripMenuItem.Visible = False
                MnuAddOnToolStripMenuItem.Text = ""

                'menu item messages
                MnuMessagesToolStripMenuItem.Text = ""

                'menu item device data
                MnuDevDataToolStripMenuItem.Visible = False
                MnuDevDataToolStripMenuItem.Text = ""

                'menu item Help
                MnuHelpToolStripMenuItem1.Text = asFileContent(223)
                'tab label names
                lblLED_RX1.Text = asFileContent(21)
            End With
            ' Paired controls for channel 1 and channel 2 reuse the same index, and only the " 1"
            ' or " 2" suffix tells them apart.
            With Me

                'tab labels main
                TabPage1.Text = asFileContent(54) & " 1"
                TabPage2.Text = asFileContent(54) & " 2"
                TabPage3.Text = asFileContent(2)
                TabPage4.Text = asFileContent(3)

                'device info box 01
                fraSmokelevel01.Text = asFileContent(4)
                lblAlarmLevel01.Text = asFileContent(5)
                lblAlarmPreLevel01.Text = asFileContent(6)
                lblAlarmInfoLevel01.Text = asFileContent(7)

                'device info box 02
                fraSmokelevel02.Text = asFileContent(4)
                lblAlarmLevel02.Text = asFileContent(5)
                lblAlarmPreLevel02.Text = asFileContent(6)
                lblAlarmInfoLevel02.Text = asFileContent(7)

                'status box 01 group/layer
                fraStatus01.Text = asFileContent(8)
                lblLEDPower01.Text = asFileContent(9)
                lblLEDFault01.Text = asFileContent(10)
                ' The "LSN" label text is a literal and is not taken from the resource array.
                lblLSNready01.Text = "LSN"
                lblLEDLSNready01.Text = asFileContent(83)

                'status box 02 group/layer
                fraStatus02.Text = asFileContent(8)
                lblLEDPower02.Text = asFileContent(9)
                lblLEDFault02.Text = asFileContent(10)
                lblLSNready02.Text = "LSN"
                lblLEDLSNready02.Text = asFileContent(83)

                'reset alarm group/layer
                fraResetAlarm01.Text = asFileContent(12)
                fraResetAlarm02.Text = asFileContent(12)
                btnResetAlarm01.Text = asFileContent(13)
                btnResetAlarm02.Text = asFileContent(13)

                'temperature box 01
                fraTemperature01.Text = asFileContent(15)
                'temperature box 02
                fraTemperature02.Text = asFileContent(15)

                'air flow box 01
                fraAirFlow01.Text = asFileContent(16)
                lblGauge01_2.Text = asFileContent(17)
                lblGauge01_1.Text = asFileContent(19)
                lblGauge01_0.Text = asFileContent(18)
                'air flow box 02
                fraAirFlow02.Text = asFileContent(16)
                lblGauge02_2.Text = asFileContent(17)
                lblGauge02_1.Text = asFileContent(19)
                lblGauge02_0.Text = asFileContent(18)

                'status detector state box
                fraDetectorState01.Text = asFileContent(62)
                fraDetectorState02.Text = asFileContent(62)

                'messages tab
                fraMessagesMainboard.Text = asFileContent(57)
                fraMessagesDetector01.Text = asFileContent(32) & " 1"
                fraMessagesDetector02.Text = asFileContent(32) & " 2"
                fraMessagesReset.Text = asFileContent(58)
                btnMessagesReset.Text = asFileContent(13)
                fraMessagesLegend.Text = asFileContent(29)
                lblErrActLegend.Text = asFileContent(30)
                lblErrSavLegend.Text = asFileContent(31)

                'settings tab
                fraDetector01.Text = asFileContent(32) & " 1"
                lblSensitivityD01.Text = asFileContent(33)
                lblAlarmDelayD01.Text = asFileContent(34)
                lblAirflowThresholdD01.Text = asFileContent(35)
                lblFaultDelayD01.Text = asFileContent(36)
                lblFaultLatchD01.Text = asFileContent(37)
                lblLogicSensD01.Text = asFileContent(38)

                fraDetector02.Text = asFileContent(32) & " 2"
                lblSensitivityD02.Text = asFileContent(33)
                lblAlarmDelayD02.Text = asFileContent(34)
                lblAirflowThresholdD02.Text = asFileContent(35)
                lblFaultDelayD02.Text = asFileContent(36)
                lblFaultLatchD02.Text = asFileContent(37)
                lblLogicSensD02.Text = asFileContent(38)

                'device info tab
                lblSerialDetectorD01.Text = asFileContent(23)
                lblSerialDetectorD02.Text = asFileContent(23)
                lblSoftwareDetectorD01.Text = asFileContent(24)
                lblSoftwareDetectorD02.Text = asFileContent(24)
                lblSoftwareMainboardD01.Text = asFileContent(56)

                'messages tab
                lblErrMainboardComFault.Text = asFileContent(59)
                lblErrMainboardCommonError.Text = asFileContent(60)
                lblErrMainboardWrongSens01.Text = asFileContent(84) & " 1"
                lblErrMainboardWrongSens02.Text = asFileContent(84) & " 2"
                lblErrMainboardWrongLabel01.Text = asFileContent(85) & " 1"
                lblErrMainboardWrongLabel02.Text = asFileContent(85) & " 2"
                lblErrAirflowTooLarge01.Text = asFileContent(46)
                lblErrAirflowTooSmall01.Text = asFileContent(47)
                lblErrDetectorFault01.Text = asFileContent(48)
                lblErrProgramFault01.Text = asFileContent(49)
                lblErrDetectorDusty01.Text = asFileContent(50)
                lblErrAirPressure01.Text = asFileContent(51)
                lblErrAirflowLimit01.Text = asFileContent(52)
                lblErrDetectorComFault01.Text = asFileContent(59)
                lblErrAirflowTooLarge02.Text = asFileContent(46)
                lblErrAirflowTooSmall02.Text = asFileContent(47)
                lblErrDetectorFault02.Text = asFileContent(48)
                lblErrProgramFault02.Text = asFileContent(49)
                lblErrDetectorDusty02.Text = asFileContent(50)
                lblErrAirPressure02.Text = asFileContent(51)
                lblErrAirflowLimit02.Text = asFileContent(52)
                lblErrDetectorComFault02.Text = asFileContent(59)

                'ini additional values
                msLang_Receive = asFileContent(21)
                msLang_ReceiveInvalid = asFileContent(22)

                msLang_Small = asFileContent(42)
                msLang_Medium = asFileContent(43)
                msLang_Large = asFileContent(44)
                msLang_VeryLarge = asFileContent(45)

                'status detection
                msLang_States = asFileContent(1)
                'settings
                msLang_Settings = asFileContent(3)
                'error messages
                msLang_ErrMessages = asFileContent(2)
                'detection
                msLang_Detectormodule = asFileContent(32)
                msLang_FaultStored = asFileContent(86)
            End With

        Catch ex As Exception
        End Try
    End Sub
    'load form
#End Region

    ''' <summary>
    ''' Stores the DataSet first, because every GetLanguageTableLabelText call below reads it. Each
    ''' caption key is LABELPREFIX followed by a number, and a key that is not in the table gives
    ''' "n.a.". An exception stops the remaining assignments silently.
    ''' </summary>
    Friend Sub ParamIn(ByVal objParamDataSet As DataSet)

        Try
            DiagDataSet = objParamDataSet

            With Me
                'menu display localization
                .MnuFileToolStripMenuItem.Text = GetLanguageTableLabelText(LABELPREFIX & CStr(2))
                .MnuLoadToolStripMenuItem.Text = GetLanguageTableLabelText(LABELPREFIX & CStr(3))
                .MnuSaveToolStripMenuItem.Text = GetLanguageTableLabelText(LABELPREFIX & CStr(11))
                .MnuCloseToolStripMenuItem.Text = GetLanguageTableLabelText(LABELPREFIX & CStr(4))
                .MnuReportToolStripMenuItem.Text = GetLanguageTableLabelText(LABELPREFIX & CStr(12))
                .MnuCreateToolStripMenuItem.Text = GetLanguageTableLabelText(LABELPREFIX & CStr(13))
                .MnuSettingsToolStripMenuItem.Text = GetLanguageTableLabelText(LABELPREFIX & CStr(5))
                .MnuCOMPortToolStripMenuItem.Text = GetLanguageTableLabelText(LABELPREFIX & CStr(6))
                .MnuLanguageToolStripMenuItem.Text = GetLanguageTableLabelText(LABELPREFIX & CStr(7))
                .MnuTemperatureToolStripMenuItem.Text = GetLanguageTableLabelText(LABELPREFIX & CStr(16))
                .MnuCelsiusToolStripMenuItem.Text = GetLanguageTableLabelText(LABELPREFIX & CStr(17))
                .MnuFahrenheitToolStripMenuItem.Text = GetLanguageTableLabelText(LABELPREFIX & CStr(18))
                .MnuUnitsToolStripMenuItem.Text = GetLanguageTableLabelText(LABELPREFIX & CStr(61))
                .MnuMetricToolStripMenuItem.Text = GetLanguageTableLabelText(LABELPREFIX & CStr(62))
                .MnuImperialToolStripMenuItem.Text = GetLanguageTableLabelText(LABELPREFIX & CStr(63))
                .MnuHelpToolStripMenuItem.Text = GetLanguageTableLabelText(LABELPREFIX & CStr(8))
                .MnuInfoToolStripMenuItem.Text = GetLanguageTableLabelText(LABELPREFIX & CStr(9))
                msLang_On = GetLanguageTableLabelText(LABELPREFIX & CStr(59))
                msLang_Off = GetLanguageTableLabelText(LABELPREFIX & CStr(60))
                msLang_PrintDate = GetLanguageTableLabelText(LABELPREFIX & CStr(31))
                msLang_frmReportCommentHeadline = GetLanguageTableLabelText(LABELPREFIX & CStr(26))
                ' Minutes and seconds come from full unit descriptions that are passed through
                ' ClearDescription. If an entry is missing, ClearDescription receives "n.a."
                ' instead.
                Dim sUnitDescription As String = GetLanguageTableLabelText(LABELPREFIX & CStr(71))
                msLang_Minutes = mclsCR.ClearDescription(sUnitDescription)
                sUnitDescription = GetLanguageTableLabelText(LABELPREFIX & CStr(22))
                msLang_Seconds = mclsCR.ClearDescription(sUnitDescription)
            End With
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Searches row by row in the first table, matching the key against column 0 and returning
    ''' column 1 of the first match, so later duplicate keys are ignored. It returns "n.a." when
    ''' there is no table, fewer than two columns, no rows, no match, or any exception.
    ''' </summary>
    Private Function GetLanguageTableLabelText(ByVal sLabelName As String) As String

        Dim sLabelText As String = "n.a."
        Try
            ' DiagDataSet being Nothing throws here and is caught, so ParamIn must run before any
            ' lookup can succeed.
            If DiagDataSet.Tables.Count < 1 Then
                Return sLabelText
            End If
            If DiagDataSet.Tables(0).Columns.Count < 2 Then
                Return sLabelText
            End If
            If DiagDataSet.Tables(0).Rows.Count < 1 Then
                Return sLabelText
            End If
            Dim lIndex As Integer
            For lIndex = 0 To DiagDataSet.Tables(0).Rows.Count - 1
                ' A key such as LABELPREFIX & "2" is compared with each row's first cell, and the
                ' loop stops at the first equal value.
                If sLabelName = DiagDataSet.Tables(0).Rows(lIndex)(0) Then
                    ' CStr of a DBNull cell throws, and because sLabelText has not yet been
                    ' assigned, the caller still gets "n.a.".
                    sLabelText = CStr(DiagDataSet.Tables(0).Rows(lIndex)(1))
                    Exit For
                End If
            Next
        Catch ex As Exception

        End Try
        Return sLabelText

    End Function

    ''' <summary>
    ''' Handles one received frame. It derives the device number, names the device, applies the
    ''' caller's parameters and menu checks, then decodes the frame and shows either the data or an
    ''' invalid state. After that it autosaves and refreshes help when the device changed. A frame
    ''' or parameter array that is too short ends the call in the Catch, which only updates the
    ''' window title.
    ''' </summary>
    Friend Sub DataIn(ByVal aData() As Byte, ByVal asParam() As String, ByVal bAllowTX As Boolean)

        Try
            With mclsM08HTTSLSNData
                Dim iDeviceNumber As Integer
                ' The position of the device number depends on the second byte. For example, with
                ' aData(1) = &HFF and aData(4) = 28 the number is 28, while with aData(1) = 5 the
                ' number is taken from aData(2).
                If (aData(1) = &HFF) Then
                    'multiplex response
                    iDeviceNumber = aData(4)
                Else
                    'normal response
                    iDeviceNumber = aData(2)
                End If
                ' asParam(6) is read before any bounds check, so an array with fewer than seven
                ' entries goes straight to the Catch. A value of 1 selects the first name set, and
                ' any other numeric value selects the second.
                If CDbl(asParam(6)) = 1 Then
                    ' Numbers 9, 20 and 21 share one name. Any number other than 8, 9, 20, 21 or
                    ' 28 gives "Unknown" as both the display name and the save name.
                    Select Case iDeviceNumber
                        Case 8
                            .DeviceName = "FAS-420-TT"
                            .DeviceSaveName = "FAS-420-TT"
                        Case 9
                            .DeviceName = "FAS-420-TP"
                            .DeviceSaveName = "FAS-420-TP"
                        Case 20
                            .DeviceName = "FAS-420-TP"
                            .DeviceSaveName = "FAS-420-TP"
                        Case 21
                            .DeviceName = "FAS-420-TP"
                            .DeviceSaveName = "FAS-420-TP"
                        Case 28
                            .DeviceName = "FAS-420-TF"
                            .DeviceSaveName = "FAS-420-TF"
                        Case Else
                            .DeviceName = "Unknown"
                            .DeviceSaveName = "Unknown"
                    End Select
                Else
                    'LSNi
                    Select Case iDeviceNumber
                        Case 8
                            .DeviceName = "TITANUS TOP·SENS LSNi"
                            .DeviceSaveName = "LSNi_TTS"
                        Case 9
                            .DeviceName = "TITANUS PRO·SENS LSNi"
                            .DeviceSaveName = "LSNi_TPS"
                        Case 20
                            .DeviceName = "TITANUS PRO·SENS LSNi"
                            .DeviceSaveName = "LSNi_TPS"
                        Case 21
                            .DeviceName = "TITANUS PRO·SENS LSNi"
                            .DeviceSaveName = "LSNi_TPS"
                        Case 28
                            .DeviceName = "TITANUS FUSION LSNi"
                            .DeviceSaveName = "LSNi_FUSION"
                        Case Else
                            .DeviceName = "Unknown"
                            .DeviceSaveName = "Unknown"
                    End Select
                End If

                'on user interaction only
                If asParam.GetUpperBound(0) >= 0 Then DiagFileName = asParam(0)
                If asParam.GetUpperBound(0) >= 0 Then msLoadedFileName = asParam(0)
                If asParam.GetUpperBound(0) >= 1 Then DiagLanguageId = CByte(asParam(1))
                If asParam.GetUpperBound(0) >= 2 Then DiagTemperature = CByte(asParam(2))
                If asParam.GetUpperBound(0) >= 3 Then DiagUnits = CByte(asParam(3))
                ' The logger menu is shown only when parameter 4 is exactly 1, and a missing
                ' parameter hides it.
                If asParam.GetUpperBound(0) >= 4 Then
                    If CByte(asParam(4)) = 1 Then
                        MnuLoggerToolStripMenuItem.Visible = True
                    Else
                        MnuLoggerToolStripMenuItem.Visible = False
                    End If
                Else
                    MnuLoggerToolStripMenuItem.Visible = False
                End If
                If asParam.GetUpperBound(0) >= 5 Then
                    ' This check depends on the step above having set the menu's visibility. The
                    ' logger window counts as open only when parameter 5 is 1 and the logger menu
                    ' is visible.
                    If CByte(asParam(5)) = 1 And MnuLoggerToolStripMenuItem.Visible = True Then
                        mbLoggerWindowsIsOpen = True
                    Else
                        mbLoggerWindowsIsOpen = False
                    End If
                Else
                    mbLoggerWindowsIsOpen = False
                End If

                ' The two temperature menu items are always set as a pair, so exactly one of them
                ' is checked.
                If DiagTemperature = 1 Then
                    MnuCelsiusToolStripMenuItem.Checked = False
                    MnuFahrenheitToolStripMenuItem.Checked = True
                Else
                    MnuCelsiusToolStripMenuItem.Checked = True
                    MnuFahrenheitToolStripMenuItem.Checked = False
                End If

                ' The units menu follows the same pairing: imperial only for 2, metric otherwise.
                If DiagUnits = 2 Then
                    MnuMetricToolStripMenuItem.Checked = False
                    MnuImperialToolStripMenuItem.Checked = True
                Else
                    MnuMetricToolStripMenuItem.Checked = True
                    MnuImperialToolStripMenuItem.Checked = False
                End If

                ' A nonzero result from DataDecoder counts as a failed decode. The tabs are
                ' hidden, the invalid-data text and online LED are shown, and the title becomes
                ' the device name. A result of zero shows the tabs and passes the same frame to
                ' ShowDeviceData.
                If .DataDecoder(aData) <> 0 Then
                    TabControl1.Visible = False
                    lblLED_RX1.Text = msLang_ReceiveInvalid
                    Led_RX_Online()
                    Me.Text = .DeviceName
                Else
                    TabControl1.Visible = True
                    lblLED_RX1.Text = msLang_Receive
                    Led_RX_On()
                    ShowDeviceData(aData)
                End If

                ' Runs after both branches, so frames that fail to decode are autosaved as well.
                AutoSave()

                ' Compares against the decoder's DeviceNumber rather than the local iDeviceNumber.
                ' SetHelp therefore runs only when the decoded device changes, and repeated frames
                ' from the same device do not refresh help.
                If mLastDeviceNumber <> .DeviceNumber Then
                    mLastDeviceNumber = .DeviceNumber
                    SetHelp()
                End If
            End With

        Catch ex As Exception
            ' Any exception in DataIn, including those from short arrays or bad CByte input,
            ' leaves the display as it was and only sets the title to the current device name.
            Me.Text = mclsM08HTTSLSNData.DeviceName
        End Try
    End Sub

End Class
