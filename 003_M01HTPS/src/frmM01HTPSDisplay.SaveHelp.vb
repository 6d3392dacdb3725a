Partial Public Class frmM01HTPSDisplay
    Inherits System.Windows.Forms.Form

    '********************************************************************************************************
    '   CODE information
    '   Form:                   frmM01HTPSDisplay
    '   Content:                Save, autosave, help, data log
    '********************************************************************************************************

    ' Device number the help keywords were last set for (DataIn calls SetHelp when it changes).
    Private giDeviceNumber As Integer
    ' Blink phase of tmrBlink.
    Private bBlink As Boolean

#Region "Save"

    ''' <summary>
    ''' Live telegrams only: the counter advances on every call and a file is written when it
    ''' reaches 1, so on the first telegram and then once every AUTOSAVEINTERVAL telegrams.
    ''' </summary>
    Private Sub AutoSave()
        If DiagFileName <> "" Then Exit Sub

        Try
            miAutosaveCounter = miAutosaveCounter + 1
            If (miAutosaveCounter = 1) Then
                SaveData(True)
            End If
        Catch ex As Exception
        End Try

        If miAutosaveCounter >= AUTOSAVEINTERVAL Then
            miAutosaveCounter = 0
        End If
    End Sub

    ''' <summary>
    ''' Hands the last telegram to the host: with the save dialog and the save name as preset, or
    ''' (autosave) without dialog under save name, serial number and yyyyMMdd.
    ''' </summary>
    Private Sub SaveData(ByVal bAutoSave As Boolean)
        ' Saving needs decoded device data. Without it, nothing is done.
        If IsNothing(mclsM01HTPSData.DeviceData) = False Then
            With mclsM01HTPSData
                If bAutoSave Then
                    RaiseEvent evSaveDiag3File(.DeviceData, .DeviceSaveName & "_" & .SerialNumber & "_" & Format(Now.Year, "0000") & Format(Now.Month, "00") & Format(Now.Day, "00"), False)
                Else
                    RaiseEvent evSaveDiag3File(.DeviceData, .DeviceSaveName, True)
                End If
            End With
        End If
    End Sub

#End Region

#Region "Help"

    ''' <summary>
    ''' Gives each indicator its help keyword (the topic numbers the other displays use for the same
    ''' indicators). The DIL topic depends on the brand in asParam(6), as in M06HTTS.
    ''' </summary>
    Private Sub SetHelp(ByVal asParam() As String)
        Dim sKeyword As String

        'Gauge and chart
        sKeyword = "212457739"
        SetHelpProvider(picGauge01, sKeyword)
        SetHelpProvider(lblAirFlow01, sKeyword)
        sKeyword = "212472459"
        SetHelpProvider(picGraph02, sKeyword)
        SetHelpProvider(lblDetectorState01, sKeyword)

        'dils
        If CDbl(asParam(6)) = 2 Then
            sKeyword = "1368797067"
        Else
            sKeyword = "873810443"
        End If
        SetHelpProvider(picDIL_0, sKeyword)
        SetHelpProvider(picDIL_1, sKeyword)
        SetHelpProvider(picDIL_2, sKeyword)
        SetHelpProvider(picDIL_3, sKeyword)
        SetHelpProvider(picDIL_4, sKeyword)
        SetHelpProvider(picDIL_5, sKeyword)
        SetHelpProvider(picDIL_6, sKeyword)
        SetHelpProvider(picDIL_7, sKeyword)
        SetHelpProvider(picDIL_8, sKeyword)
        SetHelpProvider(picDIL_9, sKeyword)

        'Error codes
        sKeyword = "893770379"
        SetHelpProvider(picErrDetectorFault, sKeyword)
        SetHelpProvider(lblErrDetectorFault, sKeyword)
        sKeyword = "877244427"
        SetHelpProvider(picErrProgramFault, sKeyword)
        SetHelpProvider(lblErrProgramFault, sKeyword)
        sKeyword = "877235339"
        SetHelpProvider(picErrDetectorDusty, sKeyword)
        SetHelpProvider(lblErrDetectorDusty, sKeyword)
        sKeyword = "877264011"
        SetHelpProvider(picErrAirPressure, sKeyword)
        SetHelpProvider(lblErrAirPressure, sKeyword)
        sKeyword = "877274891"
        SetHelpProvider(picErrAirflowLimit, sKeyword)
        SetHelpProvider(lblErrAirflowLimit, sKeyword)
        sKeyword = "877281547"
        SetHelpProvider(picStatusAirflowTooLarge, sKeyword)
        SetHelpProvider(lblStatusAirflowTooLarge, sKeyword)
        sKeyword = "877279627"
        SetHelpProvider(picStatusAirflowTooSmall, sKeyword)
        SetHelpProvider(lblStatusAirflowTooSmall, sKeyword)

        'help menu
        SetHelpProvider(picHelpMnu, "index")
    End Sub

    Private Sub SetHelpProvider(ByVal objObject As Object, ByVal sHelpKeyword As String)
        Try
            HelpProvider1.SetHelpKeyword(DirectCast(objObject, Control), sHelpKeyword)

            If TypeOf objObject Is PictureBox Then
                HelpProvider1.SetHelpString(DirectCast(objObject, Control), DirectCast(objObject, PictureBox).Name)
                DirectCast(objObject, PictureBox).Cursor = Cursors.Help
            ElseIf TypeOf objObject Is Label Then
                HelpProvider1.SetHelpString(DirectCast(objObject, Control), DirectCast(objObject, Label).Text)
                DirectCast(objObject, Label).Cursor = Cursors.Help
            End If
        Catch ex As Exception
        End Try
    End Sub

    ' The keyword is read back from HelpProvider1 at click time, with the current language.
    Private Sub ShowHelp(ByVal objObject As Object)
        RaiseEvent evShowHelp(mclsM01HTPSData.DeviceNumber, DiagLanguageId, HelpProvider1.GetHelpKeyword(DirectCast(objObject, Control)))
    End Sub

    Private Sub picGauge01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picGauge01.Click, lblAirFlow01.Click, picGraph02.Click, lblDetectorState01.Click
        ShowHelp(sender)
    End Sub

    Private Sub picDIL_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picDIL_0.Click, picDIL_1.Click, picDIL_2.Click, picDIL_3.Click, picDIL_4.Click, picDIL_5.Click, picDIL_6.Click, picDIL_7.Click, picDIL_8.Click, picDIL_9.Click
        ShowHelp(sender)
    End Sub

    Private Sub picErrDetectorFault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picErrDetectorFault.Click, lblErrDetectorFault.Click, picErrProgramFault.Click, lblErrProgramFault.Click, picErrDetectorDusty.Click, lblErrDetectorDusty.Click, picErrAirPressure.Click, lblErrAirPressure.Click, picErrAirflowLimit.Click, lblErrAirflowLimit.Click
        ShowHelp(sender)
    End Sub

    Private Sub picStatusAirflowTooLarge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picStatusAirflowTooLarge.Click, lblStatusAirflowTooLarge.Click, picStatusAirflowTooSmall.Click, lblStatusAirflowTooSmall.Click
        ShowHelp(sender)
    End Sub

    ' The menu item is no Control: it borrows picHelpMnu, whose keyword opens the index page.
    Private Sub MnuHelpToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuHelpToolStripMenuItem1.Click
        ShowHelp(picHelpMnu)
    End Sub

#End Region

#Region "Data log"

    ''' <summary>
    ''' Hands the shown values to the logger: one name and one value per row (flags as 0/1).
    ''' </summary>
    Private Sub DataLog()
        Dim sDescription(13) As String
        Dim sData(13) As String

        With mclsM01HTPSData
            sDescription(0) = fraSmokelevel.Text & " [%/m]"
            sData(0) = Format(.SmokeLevelPercentMeter, "#0.000")
            sDescription(1) = lblSensitivityD.Text & " [%/m]"
            sData(1) = Format(.Sensitivity / 1000, "#0.000")
            sDescription(2) = fraAirFlow.Text & " [°C]"
            sData(2) = Format(.Temperature, "#0.0")
            sDescription(3) = fraAirFlow01.Text & " [%]"
            sData(3) = Format(.AirFlowPercent, "#0")
            sDescription(4) = fraDetectorState01.Text & " [%]"
            sData(4) = Format(.DetectorStatePercentAbsolute, "#0")
            sDescription(5) = lblAlarmLevel.Text & " [0/1]"
            sData(5) = IIf(.LEDAlarm <> 0, 1, 0)
            ' Relay 1 reads 0 while it signals a fault.
            sDescription(6) = lblLEDFault.Text & " [0/1]"
            sData(6) = IIf(.Relay1Fault = 0, 1, 0)
            sDescription(7) = lblErrDetectorFault.Text & " [0/1]"
            sData(7) = IIf(.ErrDetectorFault, 1, 0)
            sDescription(8) = lblErrProgramFault.Text & " [0/1]"
            sData(8) = IIf(.ErrProgramFault, 1, 0)
            sDescription(9) = lblErrDetectorDusty.Text & " [0/1]"
            sData(9) = IIf(.ErrDetectorDusty, 1, 0)
            sDescription(10) = lblErrAirPressure.Text & " [0/1]"
            sData(10) = IIf(.ErrAirPressure, 1, 0)
            sDescription(11) = lblErrAirflowLimit.Text & " [0/1]"
            sData(11) = IIf(.ErrAirflowLimit, 1, 0)
            sDescription(12) = lblStatusAirflowTooLarge.Text & " [0/1]"
            sData(12) = IIf(.StatusAirflowTooLarge, 1, 0)
            sDescription(13) = lblStatusAirflowTooSmall.Text & " [0/1]"
            sData(13) = IIf(.StatusAirflowTooSmall, 1, 0)

            RaiseEvent evLogData("", .DeviceSaveName, 5, sDescription, sData, .DeviceName, .SerialNumber)
        End With
    End Sub

#End Region

End Class
