Option Explicit On

Imports CommonRes.clsCommonRes
Partial Public Class frmM06HTTSDisplay
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'langauge-depended variables
    'these variables are surrounded with 2x "ZZ" in XX_LanguageTable.xml
    'if "ZZ" will be removed from XML file, this should be accounted here also
    'because language-file and languageId-variable are loaded here only *once*
    'name of the label in language file
    'language dependened labels

    ''' <summary>
    ''' Device number for which SetHelp last ran, 0 before the first frame.
    ''' </summary>
    Private mnDisplayDeviceNumber As Integer

#End Region

#Region "event: From MDI form: Parameters from current MDI Form"
    Friend Sub ParamIn(ByVal objParamDataSet As DataSet)
        Try

            ' DiagDataSet must be set before any lookup below, because each lookup reads it.
            DiagDataSet = objParamDataSet

            'set language dependened lables text
            'set text from menu
            MnuFileToolStripMenuItem.Text = GetLanguageTableLabelText(LABELPREFIX & 2)
            ' Labels are found by name, e.g. LABELPREFIX & 3 gives "Label3". An exception anywhere
            ' stops the remaining assignments but keeps the ones already made.
            MnuLoadToolStripMenuItem.Text = GetLanguageTableLabelText(LABELPREFIX & 3)
            MnuSaveToolStripMenuItem.Text = GetLanguageTableLabelText(LABELPREFIX & 11)
            MnuCloseToolStripMenuItem.Text = GetLanguageTableLabelText(LABELPREFIX & 4)
            MnuReportToolStripMenuItem.Text = GetLanguageTableLabelText(LABELPREFIX & 12)
            MnuCreateToolStripMenuItem.Text = GetLanguageTableLabelText(LABELPREFIX & 13)
            MnuSettingsToolStripMenuItem.Text = GetLanguageTableLabelText(LABELPREFIX & 5)
            MnuCOMPortToolStripMenuItem.Text = GetLanguageTableLabelText(LABELPREFIX & 6)
            MnuLanguageToolStripMenuItem.Text = GetLanguageTableLabelText(LABELPREFIX & 7)
            MnuTemperatureToolStripMenuItem.Text = GetLanguageTableLabelText(LABELPREFIX & 16)
            MnuCelsiusToolStripMenuItem.Text = GetLanguageTableLabelText(LABELPREFIX & 17)
            MnuFahrenheitToolStripMenuItem.Text = GetLanguageTableLabelText(LABELPREFIX & 18)
            MnuUnitsToolStripMenuItem.Text = GetLanguageTableLabelText(LABELPREFIX & 61)
            MnuMetricToolStripMenuItem.Text = GetLanguageTableLabelText(LABELPREFIX & 62)
            MnuImperialToolStripMenuItem.Text = GetLanguageTableLabelText(LABELPREFIX & 63)
            MnuHelpToolStripMenuItem.Text = GetLanguageTableLabelText(LABELPREFIX & 8)
            MnuInfoToolStripMenuItem.Text = GetLanguageTableLabelText(LABELPREFIX & 9)
            msLang_On = GetLanguageTableLabelText(LABELPREFIX & 59)
            msLang_Off = GetLanguageTableLabelText(LABELPREFIX & 60)
            msLang_PrintDate = GetLanguageTableLabelText(LABELPREFIX & 31)

            msLang_frmReportCommentHeadline = GetLanguageTableLabelText(LABELPREFIX & 26)
            'special case minutes
            Dim sDescription As String = GetLanguageTableLabelText(LABELPREFIX & 71)
            msLang_Minutes = mclsCR.ClearDescription(sDescription)
            'UNITS appears as (SENSOR := value x UNITS) the UNITS are the actual language dependent units
            'special case seconds
            sDescription = GetLanguageTableLabelText(LABELPREFIX & 22)
            'UNITS appears as (SENSOR := value x UNITS) the UNITS are the actual language dependent units
            msLang_Seconds = mclsCR.ClearDescription(sDescription)

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns "n.a." when there is no table, fewer than two columns, no rows, no matching name, or
    ''' any exception.
    ''' </summary>
    Private Function GetLanguageTableLabelText(ByVal sLabelName As String) As String
        Dim sLabelText As String = "n.a."
        Try
            Dim iCount As Integer
            'is language table available?
            If DiagDataSet.Tables.Count < 1 Then
                GetLanguageTableLabelText = sLabelText
                Exit Function
            End If
            'is language table containing enough columns?
            If DiagDataSet.Tables(0).Columns.Count < 2 Then
                GetLanguageTableLabelText = sLabelText
                Exit Function
            End If
            'is language table containing rows?
            If DiagDataSet.Tables(0).Rows.Count < 1 Then
                GetLanguageTableLabelText = sLabelText
                Exit Function
            End If
            'find language-dependend text in language table
            For iCount = 0 To DiagDataSet.Tables(0).Rows.Count - 1
                'find label-name in first column
                If sLabelName = DiagDataSet.Tables(0).Rows(iCount).Item(0) Then
                    'return label in second column, labels should have been checked before
                    sLabelText = CStr(DiagDataSet.Tables(0).Rows(iCount).Item(1))
                    Exit For
                End If
            Next iCount
        Catch ex As Exception
        End Try
        'found language-dependend text in language table
        GetLanguageTableLabelText = sLabelText
    End Function

#End Region

#Region "event: From MDI form: Data from current MDI Form"
    ''' <summary>
    ''' Each call handles one received frame. A frame with fewer than 3 bytes, or a full reply with
    ''' fewer than 5, throws before any setting is applied, and the catch only resets the caption.
    ''' </summary>
    Friend Sub DataIn(ByVal aData() As Byte, ByVal asParam() As String, ByVal bAllowTX As Boolean)
        Dim iDeviceNumber As Integer
        Try
            Dim oDevice As clsM06HTTSData = mclsM06HTTSData

            'device number possible scenarios
            '1. 10 bytes, full reply
            '2. 08 bytes, short reply
            If aData(1) = &HFFS Then
                'full reply => aData[4] = DeviceNumber
                iDeviceNumber = aData(4)
            Else
                'short reply => aData[2] = DeviceNumber
                iDeviceNumber = aData(2)
            End If
            ' asParam(6) is read before the bounds checks below, so asParam must hold at least
            ' seven entries. Mode 1 and mode 2 have their own name tables, and any other value
            ' uses the TITANUS table. The same number maps to different names per mode: 6 is
            ' "FCS-320-TT" in mode 1, "VENTUM PRO MAX" in mode 2 and "TITANUS TOP·SENS/a"
            ' otherwise.
            If CDbl(asParam(6)) = 1 Then
                Select Case iDeviceNumber
                    Case 5
                        oDevice.DeviceName = "FCS-320-TP"
                        oDevice.DeviceSaveName = "FCS-320-TP"
                    Case 6
                        oDevice.DeviceName = "FCS-320-TT"
                        oDevice.DeviceSaveName = "FCS-320-TT"
                    Case 12
                        oDevice.DeviceName = "FCS-320-TP"
                        oDevice.DeviceSaveName = "FCS-320-TP"
                    Case 16 'VENTUM
                        oDevice.DeviceName = "FCS-320-TP"
                        oDevice.DeviceSaveName = "FCS-320-TP"
                    Case Else 'unknown device
                        oDevice.DeviceName = "Unknown"
                        oDevice.DeviceSaveName = "Unknown"
                End Select
            ElseIf CDbl(asParam(6)) = 2 Then
                Me.Icon = My.Resources.IconLupe_PA

                Select Case iDeviceNumber
                    Case 6 'VENTUM PRO MAX (HERE: power analyzering mode 2)
                        oDevice.DeviceName = "VENTUM PRO MAX"
                        oDevice.DeviceSaveName = "VentumProMax"
                    Case 12
                        oDevice.DeviceName = "VENTUM PRO | net"
                        oDevice.DeviceSaveName = "VentumProNet"
                    Case Else 'unknown device
                        oDevice.DeviceName = "Unknown"
                        oDevice.DeviceSaveName = "Unknown"
                End Select
            Else
                Select Case iDeviceNumber
                    Case 5
                        oDevice.DeviceName = "TITANUS PRO·SENS"
                        oDevice.DeviceSaveName = "ProSens"

                    Case 6
                        oDevice.DeviceName = "TITANUS TOP·SENS/a"
                        oDevice.DeviceSaveName = "TopSens_a"

                    Case 12     'PROSENS U/CNT (only HW)
                        oDevice.DeviceName = "TITANUS PRO·SENS"
                        oDevice.DeviceSaveName = "ProSens"

                    Case 16 'VENTUM
                        oDevice.DeviceName = "TITANUS PRO·SENS"
                        oDevice.DeviceSaveName = "ProSens"

                    Case 29
                        oDevice.DeviceName = "TITANUS PRO·SENS RAIL"
                        oDevice.DeviceSaveName = "TP-5-R-S1"

                    Case Else 'unknown device
                        oDevice.DeviceName = "Unknown"
                        oDevice.DeviceSaveName = "Unknown"

                End Select
            End If
            'check parameters
            If asParam.GetUpperBound(0) >= 0 Then DiagFileName = asParam(0)
            If asParam.GetUpperBound(0) >= 0 Then msLoadedFileName = asParam(0)
            ' CByte throws on text that is not numeric or lies outside 0 to 255. The catch then
            ' skips the rest of this frame, including the decoding and AutoSave. A new language id
            ' given here does not re-read the menu texts, which are set only in ParamIn.
            If asParam.GetUpperBound(0) >= 1 Then DiagLanguageId = CByte(asParam(1))
            If asParam.GetUpperBound(0) >= 2 Then DiagTemperature = CByte(asParam(2))
            If asParam.GetUpperBound(0) >= 3 Then DiagUnits = CByte(asParam(3))

            'determine whether logger is available
            If asParam.GetUpperBound(0) >= 4 Then
                If CByte(asParam(4)) = 1 Then
                    MnuLoggerToolStripMenuItem.Visible = True
                Else
                    MnuLoggerToolStripMenuItem.Visible = False
                End If
            Else
                MnuLoggerToolStripMenuItem.Visible = False
            End If

            'determine whether logger windows is open
            If asParam.GetUpperBound(0) >= 5 Then
                ' This must run after the logger visibility is set. The window counts as open only
                ' when the parameter is 1 and the logger menu is shown.
                If CByte(asParam(5)) = 1 And MnuLoggerToolStripMenuItem.Visible = True Then
                    mbLoggerWindowsIsOpen = True
                Else
                    mbLoggerWindowsIsOpen = False
                End If
            Else
                mbLoggerWindowsIsOpen = False
            End If

            With Me
                'update menus
                If DiagTemperature = 1 Then
                    MnuCelsiusToolStripMenuItem.Checked = False
                    MnuFahrenheitToolStripMenuItem.Checked = True
                Else
                    MnuCelsiusToolStripMenuItem.Checked = True
                    MnuFahrenheitToolStripMenuItem.Checked = False
                End If
                ' Only 2 selects imperial units, and every other value falls back to metric.
                If DiagUnits = 2 Then
                    MnuMetricToolStripMenuItem.Checked = False
                    MnuImperialToolStripMenuItem.Checked = True
                Else
                    MnuMetricToolStripMenuItem.Checked = True
                    MnuImperialToolStripMenuItem.Checked = False
                End If
                ' DataDecoder returns True for an invalid frame. The caption is set to the device
                ' name only in this branch.
                If oDevice.DataDecoder(aData) Then 'data contains errors (including wrong values!!)
                    'show this
                    'disable tab control
                    TabControl1.Visible = False
                    lblLED_RX1.Text = msLang_ReceiveInvalid
                    Led_RX_Online()
                    'set form name
                    Text = oDevice.DeviceName
                Else   'data contains no errors
                    'enable tab control
                    TabControl1.Visible = True
                    lblLED_RX1.Text = msLang_Receive
                    Led_RX_On()
                    'show sensor data
                    ShowDeviceData(aData)
                End If
            End With
            'update files
            AutoSave()
            'updata form
            If mnDisplayDeviceNumber <> oDevice.DeviceNumber Then
                mnDisplayDeviceNumber = oDevice.DeviceNumber
                'set online help
                SetHelp(asParam)
            End If
            'leave class module
            oDevice = Nothing
        Catch ex As Exception
            ' This shows the last name assigned, which can belong to an earlier frame if the
            ' exception came before the name lookup.
            Text = mclsM06HTTSData.DeviceName
        End Try
    End Sub
#End Region

End Class
