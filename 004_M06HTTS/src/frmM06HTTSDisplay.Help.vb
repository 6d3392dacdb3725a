' Attaches context help to the display form's gauges, graphs, DIL pictures and error indicators
' for two detectors, and passes clicks on them up to the parent form. SetHelp picks a keyword for
' each control. For some controls the keyword depends on the device number and the seventh entry
' of the parameter array. SetHelpProvider stores each keyword on HelpProvider1 along with a help
' string and a help cursor. Every click handler then goes through ShowHelp, which reads the stored
' keyword back and raises evShowHelp, so SetHelp has to run first for the event to carry a
' keyword.
Option Strict On
Option Explicit On

Imports CommonRes.clsFunctions

Partial Public Class frmM06HTTSDisplay
    Inherits System.Windows.Forms.Form

#Region " Events & Enum "

#End Region

#Region " Variables "
#End Region

#Region " Controls "
#End Region

#Region " Set Help Provider "

    ''' <summary>
    ''' When changing to a different monitor the forms defined Help Provider resets and if help was invoked from the parent form, then the user
    ''' will receive an error when they attempt to open this form.
    ''' To Fix, we set HelpKeyWords to Form Controls based on the current monitor‘s HelpProvider.SetHelpKeyword()
    ''' </summary>
    Private Sub SetHelp(ByVal asParam() As String)

        ' Only the help-menu picture gets this keyword. The menu item click passes that picture to
        ' ShowHelp, so the menu raises help with this keyword too.
        Const sIndexName As String = "index"

        ' lKey and oObject are reused for every control. Each SetHelpProvider call takes their
        ' values at the moment of the call, so a change to lKey only affects the calls after it.
        Dim lKey As String
        Dim oObject As Object

        'Gauges and Charts
        lKey = "212457739"
        ' Gauges, graphs and their labels alternate between two keys. The same pair is used for
        ' detector 01 and detector 02, which matches how the gauge and graph click handlers are
        ' grouped.
        oObject = picGauge01
        SetHelpProvider(oObject, lKey)

        lKey = "212472459"
        oObject = picGraph02
        SetHelpProvider(oObject, lKey)

        lKey = "212457739"
        oObject = lblAirFlow01
        SetHelpProvider(oObject, lKey)

        lKey = "212472459"
        oObject = lblDetectorState01
        SetHelpProvider(oObject, lKey)

        lKey = "212457739"
        oObject = picGauge02
        SetHelpProvider(oObject, lKey)

        lKey = "212472459"
        oObject = picGraph04
        SetHelpProvider(oObject, lKey)

        lKey = "212457739"
        oObject = lblAirFlow02
        SetHelpProvider(oObject, lKey)

        lKey = "212472459"
        oObject = lblDetectorState02
        SetHelpProvider(oObject, lKey)

        'dils
        If mclsM06HTTSData.DeviceNumber = 29 Then
            ' Device 29 gets its own DIL keyword and never reads asParam, so its parameter array
            ' does not need a seventh entry.
            lKey = "1109079435"
        Else
            ' For other devices, asParam(6) must exist and convert to a number. CDbl on a
            ' non-numeric string, or a short array, throws, and SetHelp has no handler of its own,
            ' so the exception reaches the caller. A value of exactly 2 takes the branch commented
            ' SCR; any other number, such as 1 or 2.5, takes the HTTS branch.
            If CDbl(asParam(6)) = 2 Then    '	SCR
                lKey = "1368797067"
            Else    'HTTS
                lKey = "873810443"
            End If
        End If

        ' All twenty DIL pictures, ten per detector, share the single key chosen above.
        oObject = picDIL_0_01
        SetHelpProvider(oObject, lKey)
        oObject = picDIL_1_01
        SetHelpProvider(oObject, lKey)
        oObject = picDIL_2_01
        SetHelpProvider(oObject, lKey)
        oObject = picDIL_3_01
        SetHelpProvider(oObject, lKey)
        oObject = picDIL_4_01
        SetHelpProvider(oObject, lKey)
        oObject = picDIL_5_01
        SetHelpProvider(oObject, lKey)
        oObject = picDIL_6_01
        SetHelpProvider(oObject, lKey)
        oObject = picDIL_7_01
        SetHelpProvider(oObject, lKey)
        oObject = picDIL_8_01
        SetHelpProvider(oObject, lKey)
        oObject = picDIL_9_01
        SetHelpProvider(oObject, lKey)

        oObject = picDIL_0_02
        SetHelpProvider(oObject, lKey)
        oObject = picDIL_1_02
        SetHelpProvider(oObject, lKey)
        oObject = picDIL_2_02
        SetHelpProvider(oObject, lKey)
        oObject = picDIL_3_02
        SetHelpProvider(oObject, lKey)
        oObject = picDIL_4_02
        SetHelpProvider(oObject, lKey)
        oObject = picDIL_5_02
        SetHelpProvider(oObject, lKey)
        oObject = picDIL_6_02
        SetHelpProvider(oObject, lKey)
        oObject = picDIL_7_02
        SetHelpProvider(oObject, lKey)
        oObject = picDIL_8_02
        SetHelpProvider(oObject, lKey)
        oObject = picDIL_9_02
        SetHelpProvider(oObject, lKey)

        'Error codes (common)
        lKey = "874147595"
        ' Each error indicator is a picture and label pair given one key, so clicking either one
        ' raises the same help.
        oObject = picErrMainboardComFault
        SetHelpProvider(oObject, lKey)
        oObject = lblErrMainboardComFault
        SetHelpProvider(oObject, lKey)

        lKey = "874149515"
        oObject = picErrMainboardCommonError
        SetHelpProvider(oObject, lKey)
        oObject = lblErrMainboardCommonError
        SetHelpProvider(oObject, lKey)

        lKey = "877506699"
        oObject = picErrMainboardCutOffFault
        SetHelpProvider(oObject, lKey)
        oObject = lblErrMainboardCutOffFault
        SetHelpProvider(oObject, lKey)

        lKey = "893770379"
        oObject = picErrDetectorFault01
        SetHelpProvider(oObject, lKey)
        oObject = lblErrDetectorFault01
        SetHelpProvider(oObject, lKey)

        lKey = "877244427"
        oObject = picErrProgramFault01
        SetHelpProvider(oObject, lKey)
        oObject = lblErrProgramFault01
        SetHelpProvider(oObject, lKey)

        ' The dusty-detector key uses the same device 29 test as the DILs but does not look at
        ' asParam.
        If mclsM06HTTSData.DeviceNumber = 29 Then
            lKey = "939910155"
        Else
            lKey = "877235339"
        End If

        oObject = picErrDetectorDusty01
        SetHelpProvider(oObject, lKey)
        oObject = lblErrDetectorDusty01
        SetHelpProvider(oObject, lKey)

        lKey = "877264011"
        oObject = picErrAirPressure01
        SetHelpProvider(oObject, lKey)
        oObject = lblErrAirPressure01
        SetHelpProvider(oObject, lKey)

        lKey = "879284619"
        oObject = picErrDetectorComFault01
        SetHelpProvider(oObject, lKey)
        oObject = lblErrDetectorComFault01
        SetHelpProvider(oObject, lKey)

        'Error codes (specific)
        lKey = "877274891"
        oObject = picErrAirflowLimit01
        SetHelpProvider(oObject, lKey)
        oObject = lblErrAirflowLimit01
        SetHelpProvider(oObject, lKey)

        lKey = "877281547"
        oObject = picErrAirflowTooLarge01
        SetHelpProvider(oObject, lKey)
        oObject = lblErrAirflowTooLarge01
        SetHelpProvider(oObject, lKey)

        lKey = "877279627"
        oObject = picErrAirflowTooSmall01
        SetHelpProvider(oObject, lKey)
        oObject = lblErrAirflowTooSmall01
        SetHelpProvider(oObject, lKey)


        'Error codes (common)
        lKey = "893770379"
        ' Detector 02 reuses the detector 01 keys. The mainboard indicators exist only once, so
        ' this block starts at the detector entries.
        oObject = picErrDetectorFault02
        SetHelpProvider(oObject, lKey)
        oObject = lblErrDetectorFault02
        SetHelpProvider(oObject, lKey)

        lKey = "877244427"
        oObject = picErrProgramFault02
        SetHelpProvider(oObject, lKey)
        oObject = lblErrProgramFault02
        SetHelpProvider(oObject, lKey)

        If mclsM06HTTSData.DeviceNumber = 29 Then
            lKey = "939910155"
        Else
            lKey = "877235339"
        End If

        oObject = picErrDetectorDusty02
        SetHelpProvider(oObject, lKey)
        oObject = lblErrDetectorDusty02
        SetHelpProvider(oObject, lKey)

        lKey = "877264011"
        oObject = picErrAirPressure02
        SetHelpProvider(oObject, lKey)
        oObject = lblErrAirPressure02
        SetHelpProvider(oObject, lKey)

        lKey = "879284619"
        oObject = picErrDetectorComFault02
        SetHelpProvider(oObject, lKey)
        oObject = lblErrDetectorComFault02
        SetHelpProvider(oObject, lKey)

        'Error codes (specific)
        lKey = "877274891"
        oObject = picErrAirflowLimit02
        SetHelpProvider(oObject, lKey)
        oObject = lblErrAirflowLimit02
        SetHelpProvider(oObject, lKey)

        lKey = "877281547"
        oObject = picErrAirflowTooLarge02
        SetHelpProvider(oObject, lKey)
        oObject = lblErrAirflowTooLarge02
        SetHelpProvider(oObject, lKey)

        lKey = "877279627"
        oObject = picErrAirflowTooSmall02
        SetHelpProvider(oObject, lKey)
        oObject = lblErrAirflowTooSmall02
        SetHelpProvider(oObject, lKey)

        'help menu
        lKey = sIndexName
        oObject = picHelpMnu
        SetHelpProvider(oObject, lKey)

    End Sub


    ''' <summary>
    ''' Call the Adds help keywords (based on the parent form's chosen language)  to the the current screen objects
    ''' following the change in screen from the Screens Properties window.
    ''' </summary>
    Private Sub SetHelpProvider(ByVal objObject As Object, ByVal sHelpKeyword As String)
        'If the Object is a Picture Box or a Label
        Try
            Dim spb As PictureBox
            Dim lbl As Label
            Dim ostring As String

            ' ToString on a Windows Forms control starts with the full type name, which lets the
            ' Contains tests below tell picture boxes from labels. A label's string also includes
            ' its Text.
            ostring = objObject.ToString
            ' The keyword is stored before the type test, so any Control gets one. An argument
            ' that is not a Control makes CType throw, and the empty Catch then leaves that
            ' control without help settings.
            HelpProvider1.SetHelpKeyword(CType(objObject, System.Windows.Forms.Control), sHelpKeyword)

            If ostring.Contains("PictureBox") Then
                ' A picture box has no text to show, so its Name becomes the help string;
                ' picHelpMnu, for example, gets "picHelpMnu".
                spb = CType(objObject, System.Windows.Forms.PictureBox)

                'AFTER you have set Helpkeyword to control you can then get the helpstring and the helpkeyword
                HelpProvider1.SetHelpString(CType(objObject, System.Windows.Forms.Control), spb.Name)

                'Set the cursor situation for all those cases we can
                spb.Cursor = Cursors.Help

            ElseIf ostring.Contains("Label") Then
                ' A label uses its Text at the moment of this call as its help string. Later text
                ' changes are not picked up until SetHelp runs again.
                lbl = CType(objObject, System.Windows.Forms.Label)

                'AFTER you have set Helpkeyword to control you can then get the helpstring and the helpkeyword
                HelpProvider1.SetHelpString(CType(objObject, System.Windows.Forms.Control), lbl.Text)

                'Set the cursor situation for all those cases we can
                lbl.Cursor = Cursors.Help

            End If
        Catch ex As Exception

        End Try

    End Sub

#End Region

    'Central procedure to call the parent form event
    Private Sub ShowHelp(ByVal objObject As Object)
        ' The keyword comes from HelpProvider1 rather than from the handler. That lets one handler
        ' serve several controls, and changing a control's help only needs an edit in SetHelp.
        ' Every sender wired to these handlers is a Control, so the cast holds.
        RaiseEvent evShowHelp(mclsM06HTTSData.DeviceNumber, DiagLanguageId, HelpProvider1.GetHelpKeyword(CType(objObject, System.Windows.Forms.Control)))
    End Sub

    'Individual picture and label controls handle the click events and call the central help procedure for the respective parent form 
    'Graphs, Gauges and DIL's
    Private Sub picGauge01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAirFlow01.Click, picGauge01.Click, lblAirFlow02.Click, picGauge02.Click
        ' Handles both detectors' gauges and airflow labels, which all received the same key in
        ' SetHelp.
        ShowHelp(sender)
    End Sub

    Private Sub picGraph02_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picGraph02.Click, lblDetectorState01.Click, picGraph04.Click, lblDetectorState02.Click
        ' Graphs and detector-state labels for both detectors share the second gauge/graph key.
        ShowHelp(sender)
    End Sub

    ''' <summary>
    ''' The DIL handlers are split into pairs of positions only as a grouping. Every DIL received
    ''' the same key, so any of them raises the same help.
    ''' </summary>
    Private Sub picDIL_0_01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picDIL_0_01.Click, picDIL_1_01.Click, picDIL_0_02.Click, picDIL_1_02.Click
        ShowHelp(sender)
    End Sub

    Private Sub picDIL_2_01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picDIL_3_01.Click, picDIL_2_01.Click, picDIL_3_02.Click, picDIL_2_02.Click
        ShowHelp(sender)
    End Sub

    Private Sub picDIL_4_01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picDIL_5_01.Click, picDIL_4_01.Click, picDIL_5_02.Click, picDIL_4_02.Click
        ShowHelp(sender)
    End Sub

    Private Sub picDIL_6_01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picDIL_7_01.Click, picDIL_6_01.Click, picDIL_7_02.Click, picDIL_6_02.Click
        ShowHelp(sender)
    End Sub

    Private Sub picDIL_8_01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picDIL_9_01.Click, picDIL_8_01.Click, picDIL_9_02.Click, picDIL_8_02.Click
        ShowHelp(sender)
    End Sub


    'Common errors
    'Main board
    Private Sub picErrMainboardComFault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblErrMainboardComFault.Click, picErrMainboardComFault.Click
        ' Each mainboard indicator has its own handler, since only one set of them exists on the
        ' form.
        ShowHelp(sender)
    End Sub

    Private Sub picErrMainboardCommonError_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblErrMainboardCommonError.Click, picErrMainboardCommonError.Click
        ShowHelp(sender)
    End Sub

    Private Sub picErrMainboardCutOffFault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblErrMainboardCutOffFault.Click, picErrMainboardCutOffFault.Click
        ShowHelp(sender)
    End Sub

    'Detectors 1 and 2
    Private Sub picErrDetectorFault01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblErrDetectorFault01.Click, picErrDetectorFault01.Click, lblErrDetectorFault02.Click, picErrDetectorFault02.Click
        ' The detector handlers take both detectors' picture and label. ShowHelp tells them apart
        ' only through the keyword each holds, and that keyword is the same for 01 and 02.
        ShowHelp(sender)
    End Sub

    Private Sub picErrProgramFault01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblErrProgramFault01.Click, picErrProgramFault01.Click, lblErrProgramFault02.Click, picErrProgramFault02.Click
        ShowHelp(sender)
    End Sub

    ''' <summary>
    ''' The keyword raised here depends on the device 29 test made in SetHelp, not on anything
    ''' checked at click time.
    ''' </summary>
    Private Sub picErrDetectorDusty01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblErrDetectorDusty01.Click, picErrDetectorDusty01.Click, lblErrDetectorDusty02.Click, picErrDetectorDusty02.Click
        ShowHelp(sender)
    End Sub

    Private Sub picErrAirPressure01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblErrAirPressure01.Click, picErrAirPressure01.Click, lblErrAirPressure02.Click, picErrAirPressure02.Click
        ShowHelp(sender)
    End Sub

    Private Sub picErrDetectorComFault01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblErrDetectorComFault01.Click, picErrDetectorComFault01.Click, lblErrDetectorComFault02.Click, picErrDetectorComFault02.Click
        ShowHelp(sender)
    End Sub

    'Detectors 1 and 2 AF Ring Fault
    Private Sub picErrAirflowLimit01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblErrAirflowLimit01.Click, picErrAirflowLimit01.Click, lblErrAirflowLimit02.Click, picErrAirflowLimit02.Click
        ' The airflow indicators follow the same pattern: one handler per indicator type, covering
        ' picture and label for both detectors.
        ShowHelp(sender)
    End Sub

    Private Sub picErrAirflowTooLarge01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblErrAirflowTooLarge01.Click, picErrAirflowTooLarge01.Click, lblErrAirflowTooLarge02.Click, picErrAirflowTooLarge02.Click
        ShowHelp(sender)
    End Sub

    Private Sub picErrAirflowTooSmall01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblErrAirflowTooSmall01.Click, picErrAirflowTooSmall01.Click, lblErrAirflowTooSmall02.Click, picErrAirflowTooSmall02.Click
        ShowHelp(sender)
    End Sub

    Private Sub MnuHelpToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MnuHelpToolStripMenuItem1.Click
        ' The menu item has no keyword of its own. Passing picHelpMnu makes ShowHelp use the index
        ' keyword that SetHelp gave that picture, so SetHelp must have run before the menu is
        ' used.
        ShowHelp(picHelpMnu)
    End Sub

End Class
