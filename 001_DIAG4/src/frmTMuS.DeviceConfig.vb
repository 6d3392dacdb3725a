' Shows or hides parts of the form according to the capabilities held in the shared gclsTMuSData
' object, and fills in the device and module identification labels. ShowCollectingDeviceData
' switches between a waiting indicator and the normal view (the tab control and menu items).
' DeviceConfig sets frame visibility from feature flags and keeps relay tab pages 5 to 8 in step
' with the relay module count, using each page's Tag as a 1/0 marker of whether it is in
' TabControl1. ShowCommand01 and ShowCommand02 copy serial, software and parameter numbers into
' labels and return gERR_NO, or gERR_OW_ERR if anything throws.
Partial Public Class frmTMuS
    Inherits System.Windows.Forms.Form


#Region "-- generic show functions (includes also translation code) --"

    ''' <summary>
    ''' The two groups are always opposite: True shows only the progress bar and its label and hides
    ''' the tabs and six menu items, and False does the reverse.
    ''' </summary>
    Private Sub ShowCollectingDeviceData(ByVal bShowCollecting As Boolean)

        objProgressBarWait.Visible = bShowCollecting
        lblProgressBarWait.Visible = bShowCollecting

        TabControl1.Visible = Not bShowCollecting

        MnuReportToolStripMenuItem.Visible = Not bShowCollecting
        MnuSaveToolStripMenuItem.Visible = Not bShowCollecting
        MnuTemperatureToolStripMenuItem.Visible = Not bShowCollecting
        MnuUnitsToolStripMenuItem.Visible = Not bShowCollecting
        MnuServiceToolStripMenuItem.Visible = Not bShowCollecting
        MnuAssistantToolStripMenuItem.Visible = Not bShowCollecting

    End Sub

    ''' <summary>
    ''' Reads every flag from gclsTMuSData, so the data must be loaded before this is called; relay
    ''' tabs are rebuilt only when needed, not on every call.
    ''' </summary>
    Private Sub DeviceConfig()
        ' A Static local keeps its value between calls and starts False, so the relay tab block
        ' runs on the first call even if the page count already matches the module count.
        Static mbRelayConfigModuleCountSet As Boolean
        Dim objTMuSData As clsTMuSData
        Dim bEnableMenu As Boolean

        objTMuSData = gclsTMuSData
        'Bargraf
        picGraph01.Visible = objTMuSData.DeviceHasBargraph
        picGraph01Disabled.Visible = Not (objTMuSData.DeviceHasBargraph)

        fraAlarmPreLevel.Visible = objTMuSData.DeviceHasPreAlarm
        fraAlarmInfoLevel.Visible = objTMuSData.DeviceHasInfoAlarm

        'Configuration of airflow settings in Configuration Tab
        fraAirFlow01.Visible = objTMuSData.DeviceHasAirflowMonitoring
        fraAirFlow.Visible = objTMuSData.DeviceHasAirflowMonitoring
        fraAirflowThreshold.Visible = objTMuSData.DeviceHasAirflowMonitoring
        fraFaultDelay.Visible = objTMuSData.DeviceHasAirflowMonitoring
        fraFaultLatch.Visible = objTMuSData.DeviceHasAirflowMonitoring
        fraSettingsAirflow.Visible = objTMuSData.DeviceHasAirflowMonitoring
        fraDynamicAirflow.Visible = objTMuSData.DeviceHasDynAirflowMonitoring

        '---------------------------------------------------------------------
        'Configuration of other settings in Configuration Tab
        '---------------------------------------------------------------------
        If (objTMuSData.DeviceHasPatternDetection = False) Or (objTMuSData.AdjPatternDetectionPerm = False) Then
            ' Pattern detection needs both device support and permission; if either is False, the
            ' pattern frames, the analysis panel and the LED illusion controls are all hidden.
            bEnableMenu = False
        Else
            bEnableMenu = True
        End If

        fraPatternDetection.Visible = bEnableMenu
        ' This frame stays hidden whatever the flags say.
        fraPatternDetectionPerm.Visible = False
        fraPatternRelayModule.Visible = bEnableMenu

        fraLogicSens.Visible = objTMuSData.DeviceHasLogicSens

        'Configuration of Monitoring Level Panel
        fraAnalysis.Visible = bEnableMenu
        ' The analysis limit is passed with bounds 0 and 100; if the call returns False, both
        ' analysis pictures are hidden even when bEnableMenu is True.
        If SetAnalysisLevelPosition(picAnalysis, objTMuSData.AdjAnalysisLimit, 0, 100) = False Then
            picAnalysis.Visible = False
            picAnalysisLevel.Visible = False
        Else
            picAnalysis.Visible = bEnableMenu
            picAnalysisLevel.Visible = bEnableMenu
        End If

        picIllusion.Visible = bEnableMenu
        picLEDIllusion.Visible = bEnableMenu
        lblLEDIllusion.Visible = bEnableMenu
        lblRelaySignal.Visible = bEnableMenu
        fraAnalysisLevel.Visible = bEnableMenu

        '------------------------------------------------------------------
        'Configuration of several information in command 02 
        '------------------------------------------------------------------
        If objTMuSData.PressureSensorAvailable = 0 Then
            ' The frame is shown only when the value is exactly 0; any non-zero value hides it.
            fraAirflowSettingsWithoutPressureSensor.Visible = True
        Else
            fraAirflowSettingsWithoutPressureSensor.Visible = False
        End If

        '------------------------------------------------------------------
        'Configuration of relay name in Relay Tab 
        '------------------------------------------------------------------
        Try
            'if number of tab != number of module or the configuration has not been set yet
            If (objTMuSData.RelayModuleCount <> (TabControl1.TabPages.Count - 4)) Or (mbRelayConfigModuleCountSet = False) Then
                ' The test assumes four fixed pages come before the relay pages: with 6 pages and
                ' RelayModuleCount 2, 6 - 4 = 2 matches, so later calls skip this block. The flag
                ' is set before the work so that the skip applies from the next call on.
                mbRelayConfigModuleCountSet = True
                ' The old Tags are saved before they are reassigned, because pages are added or
                ' removed only where the old and new markers differ. A Tag that cannot convert to
                ' Integer throws and goes to the Catch.
                Dim iTabPage5 As Integer = TabPage5.Tag
                Dim iTabPage6 As Integer = TabPage6.Tag
                Dim iTabPage7 As Integer = TabPage7.Tag
                Dim iTabPage8 As Integer = TabPage8.Tag

                ' A count of n marks the first n relay pages with 1 and the rest with 0. Any value
                ' other than 0 to 3, including counts above four, marks all four pages.
                Select Case objTMuSData.RelayModuleCount
                    Case 0
                        TabPage5.Tag = 0
                        TabPage6.Tag = 0
                        TabPage7.Tag = 0
                        TabPage8.Tag = 0
                    Case 1
                        TabPage5.Tag = 1
                        TabPage6.Tag = 0
                        TabPage7.Tag = 0
                        TabPage8.Tag = 0
                        ' With a single module, the tab and legend get the plain module text; with
                        ' two or more, " 1" is appended. Only TabPage5's text is set here.
                        TabPage5.Text = msRelayModuleText
                        lblSoftwareRelaisModuleLeg01.Text = msRelayModuleText
                    Case 2
                        TabPage5.Tag = 1
                        TabPage6.Tag = 1
                        TabPage7.Tag = 0
                        TabPage8.Tag = 0
                        TabPage5.Text = msRelayModuleText & " 1"
                        lblSoftwareRelaisModuleLeg01.Text = msRelayModuleText & " 1"
                    Case 3
                        TabPage5.Tag = 1
                        TabPage6.Tag = 1
                        TabPage7.Tag = 1
                        TabPage8.Tag = 0
                        TabPage5.Text = msRelayModuleText & " 1"
                        lblSoftwareRelaisModuleLeg01.Text = msRelayModuleText & " 1"
                    Case 4
                        TabPage5.Tag = 1
                        TabPage6.Tag = 1
                        TabPage7.Tag = 1
                        TabPage8.Tag = 1
                        TabPage5.Text = msRelayModuleText & " 1"
                        lblSoftwareRelaisModuleLeg01.Text = msRelayModuleText & " 1"
                    Case Else
                        TabPage5.Tag = 1
                        TabPage6.Tag = 1
                        TabPage7.Tag = 1
                        TabPage8.Tag = 1
                        TabPage5.Text = msRelayModuleText & " 1"
                        lblSoftwareRelaisModuleLeg01.Text = msRelayModuleText & " 1"
                End Select

                'Modify tab page according to device evolution
                If (iTabPage8 = 1) And (TabPage8.Tag = 0) Then
                    ' Removals come before insertions, so the inserts below see only the fixed
                    ' pages and the relay pages that are staying.
                    TabControl1.TabPages.Remove(TabPage8)
                End If
                If (iTabPage7 = 1) And (TabPage7.Tag = 0) Then
                    TabControl1.TabPages.Remove(TabPage7)
                End If
                If (iTabPage6 = 1) And (TabPage6.Tag = 0) Then
                    TabControl1.TabPages.Remove(TabPage6)
                End If
                If (iTabPage5 = 1) And (TabPage5.Tag = 0) Then
                    TabControl1.TabPages.Remove(TabPage5)
                End If

                If (iTabPage5 = 0) And (TabPage5.Tag = 1) Then
                    ' Inserts run in ascending order so each page lands right after the one before
                    ' it. Going from 0 to 2 modules: TabPage5 goes in at index 4 behind the four
                    ' fixed pages, then TabPage6 at 5. Going from 1 to 3: TabPage5 stays at 4,
                    ' TabPage6 goes to 5, TabPage7 to 6.
                    TabControl1.TabPages.Insert(4, TabPage5)
                End If
                If (iTabPage6 = 0) And (TabPage6.Tag = 1) Then
                    TabControl1.TabPages.Insert(5, TabPage6)
                End If
                If (iTabPage7 = 0) And (TabPage7.Tag = 1) Then
                    TabControl1.TabPages.Insert(6, TabPage7)
                End If
                If (iTabPage8 = 0) And (TabPage8.Tag = 1) Then
                    TabControl1.TabPages.Insert(7, TabPage8)
                End If

                'modify the information displayed in the message tabs
                Dim bDisplayLabel As Boolean

                bDisplayLabel = True
                If TabPage5.Tag = 0 Then
                    bDisplayLabel = False
                End If

                ' The legend, software and serial labels for module 1 on the message tabs are
                ' shown only while TabPage5 is marked present; the three blocks below do the same
                ' for modules 2 to 4.
                lblSoftwareRelaisModuleLeg01.Visible = bDisplayLabel
                lblSoftwareRelaisModule01.Visible = bDisplayLabel
                lblSerialRelaisModule01.Visible = bDisplayLabel

                'modify the information displayed in the message tabs
                bDisplayLabel = True
                If TabPage6.Tag = 0 Then
                    bDisplayLabel = False
                End If

                lblSoftwareRelaisModuleLeg02.Visible = bDisplayLabel
                lblSoftwareRelaisModule02.Visible = bDisplayLabel
                lblSerialRelaisModule02.Visible = bDisplayLabel

                'modify the information displayed in the message tabs
                bDisplayLabel = True
                If TabPage7.Tag = 0 Then
                    bDisplayLabel = False
                End If

                lblSoftwareRelaisModuleLeg03.Visible = bDisplayLabel
                lblSoftwareRelaisModule03.Visible = bDisplayLabel
                lblSerialRelaisModule03.Visible = bDisplayLabel

                'modify the information displayed in the message tabs
                bDisplayLabel = True
                If TabPage8.Tag = 0 Then
                    bDisplayLabel = False
                End If

                lblSoftwareRelaisModuleLeg04.Visible = bDisplayLabel
                lblSoftwareRelaisModule04.Visible = bDisplayLabel
                lblSerialRelaisModule04.Visible = bDisplayLabel
            End If
        Catch ex As Exception
            'bad configuration
            TabPage5.Tag = 0
            ' After any exception in the relay block, all four pages are marked absent, including
            ' TabPage5 on the line above; the tab collection itself is not changed here, so the
            ' next rebuild compares against these zeros.
            TabPage6.Tag = 0
            TabPage7.Tag = 0
            TabPage8.Tag = 0
        End Try

        ' Only the local reference is cleared; gclsTMuSData itself is untouched.
        objTMuSData = Nothing
    End Sub

    ''' <summary>
    ''' Shows the device serial number and also stores it in SerialNumberChoosen; returns gERR_NO,
    ''' or gERR_OW_ERR if either step throws.
    ''' </summary>
    Private Function ShowCommand01() As Integer
        Try
            lblSerialDevice.Text = CStr(gclsTMuSData.SerialNumber)
            SerialNumberChoosen = gclsTMuSData.SerialNumber

            ShowCommand01 = gERR_NO
        Catch ex As Exception
            ShowCommand01 = gERR_OW_ERR
        End Try
    End Function

    ''' <summary>
    ''' Fills the labels for module slots 0 and 1 from the command 02 data, then shows or hides each
    ''' slot by the reported module count; returns gERR_NO, or gERR_OW_ERR on any exception, such as
    ''' an index outside the module arrays.
    ''' </summary>
    Private Function ShowCommand02() As Integer
        Try
            Dim objTMuSData As clsTMuSData
            Dim bDetector As Boolean
            Dim bAirflow As Boolean


            objTMuSData = gclsTMuSData
            ' The legend follows the device number found in the slot: 23 gets the detector label,
            ' 25 the airflow label, and any other value the unknown label.
            If objTMuSData.Cmd02_DeviceNumberModule(0) = 23 Then
                lblSoftwareDetectorLeg.Text = msDetectorModuleLabel
            ElseIf objTMuSData.Cmd02_DeviceNumberModule(0) = 25 Then
                lblSoftwareDetectorLeg.Text = msAirflowModuleLabel
            Else
                lblSoftwareDetectorLeg.Text = msUnknownModuleLabel
            End If
            lblSoftwareDetector.Text = objTMuSData.Cmd02_SoftwareNumberModule(0)
            lblSerialDetector.Text = CStr(objTMuSData.Cmd02_SerialNumberModule(0))
            lblParameterDetector.Text = objTMuSData.Cmd02_ParameterNumberModule(0)

            ' Slot 1 is labelled by the same rule, so the legend reflects what the device reports
            ' even though the control names say airflow.
            If objTMuSData.Cmd02_DeviceNumberModule(1) = 23 Then
                lblSoftwareAirflowModuleLeg.Text = msDetectorModuleLabel
            ElseIf objTMuSData.Cmd02_DeviceNumberModule(1) = 25 Then
                lblSoftwareAirflowModuleLeg.Text = msAirflowModuleLabel
            Else
                lblSoftwareAirflowModuleLeg.Text = msUnknownModuleLabel
            End If
            lblSoftwareAirflowModule.Text = objTMuSData.Cmd02_SoftwareNumberModule(1)
            lblSerialAirflowModule.Text = CStr(objTMuSData.Cmd02_SerialNumberModule(1))
            lblParameterAirflowModule.Text = objTMuSData.Cmd02_ParameterNumberModule(1)

            ' Text is filled in first and visibility is decided here. A count of 0 hides both
            ' slots, 1 shows only slot 0, and any other value, including a negative one, shows
            ' both.
            Select Case objTMuSData.Cmd02_NumberOfModules
                Case 0
                    bDetector = False
                    bAirflow = False
                Case 1
                    bDetector = True
                    bAirflow = False
                Case Else
                    bDetector = True
                    bAirflow = True
            End Select

            lblSoftwareDetector.Visible = bDetector
            lblSerialDetector.Visible = bDetector
            lblParameterDetector.Visible = bDetector
            lblSoftwareDetectorLeg.Visible = bDetector

            lblSoftwareAirflowModule.Visible = bAirflow
            lblSerialAirflowModule.Visible = bAirflow
            lblParameterAirflowModule.Visible = bAirflow
            lblSoftwareAirflowModuleLeg.Visible = bAirflow

            objTMuSData = Nothing
            ShowCommand02 = gERR_NO
        Catch ex As Exception
            ShowCommand02 = gERR_OW_ERR
        End Try
    End Function


#End Region

End Class
