' Saves five cached H18 command replies as an XML file and wires help keywords onto the form's
' picture boxes and labels. SaveXMLData reads the byte arrays from gclsTMuSData and turns each
' into a text row with MakeHexSaveString. It adds those rows to a one-table DataSet and writes the
' DataSet with WriteXml. SetHelp passes each control to SetHelpProvider, which stores keyword and
' help string in HelpProvider1 and can append a line to a log file; WriteHelpLog runs SetHelp with
' logging on. Every click handler sends its sender to ShowHelp, which reads back the keyword
' stored for that control, so SetHelp must have run first.
Option Explicit On
Option Strict Off

Imports System.IO
Imports System.Drawing.Text
Imports System.Runtime.InteropServices


Partial Public Class frmTMuS
    Inherits System.Windows.Forms.Form

#Region "Constants"

    ''' <summary>
    ''' Serves as the prefix of every help log line and as the start of the log file name, giving
    ''' MultiSens_Help_System.txt.
    ''' </summary>
    Private Const DEFAULTFILENAME As String = "MultiSens"

#End Region

#Region "Variables"

#End Region

#Region "Controls"

#End Region

#Region "Methods"

    ''' <summary>
    ''' Returns -1 if building the H18 table threw and -2 if writing threw. Otherwise it returns the
    ''' number of tables in the DataSet: 1 when all five arrays were present and the file was
    ''' written, 0 when any array was Nothing, in which case no file is written and no message is
    ''' shown.
    ''' </summary>
    Private Function SaveXMLData(ByVal sPathAndFile As String, ByVal bAutoSave As Boolean) As Integer

        Dim sSaveString(0) As String
        Dim oSaveDataSet As New DataSet
        Dim iErrorCode As Integer = 0
        ' Zero padding keeps the stamp at exactly eight digits (year, month, day), so month 3
        ' becomes 03 and the name has a fixed shape.
        Dim sYear As String = Format(Now.Year, "0000")
        Dim sMonth As String = Format(Now.Month, "00")
        Dim sDay As String = Format(Now.Day, "00")

        ' The DataSet name becomes the root element of the written XML, so it carries the
        ' application version and the save day.
        Dim sSaveDS As String = "DIAG4_" & frmMain.gsAppVersion & "_" & sYear & sMonth & sDay
        ' Spaces in the version string are removed so the root element name is one token.
        sSaveDS = sSaveDS.Replace(" ", "")

        oSaveDataSet.DataSetName = sSaveDS

        'H18
        Try
            Dim oSaveTable As System.Data.DataTable
            oSaveTable = New DataTable
            oSaveTable.TableName = "H18"

            With oSaveTable
                ' The flag is raised if any of the five arrays is missing, so the table is filled
                ' all-or-nothing and a file never holds a partial set.
                Dim b As Boolean = False

                If IsNothing(gclsTMuSData.H18Cmd02) Then b = True
                If IsNothing(gclsTMuSData.H18Cmd04) Then b = True
                If IsNothing(gclsTMuSData.H18Cmd05) Then b = True
                If IsNothing(gclsTMuSData.H18Cmd07) Then b = True
                If IsNothing(gclsTMuSData.H18Cmd08) Then b = True

                If b = False Then

                    ' The table has one column, DATA, and one row per command, in the order Cmd02,
                    ' Cmd04, Cmd05, Cmd07, Cmd08; a reader can tell the commands apart only by row
                    ' position.
                    .Columns.Add("DATA")

                    sSaveString(0) = MakeHexSaveString(gclsTMuSData.H18Cmd02)
                    .Rows.Add(sSaveString(0))

                    sSaveString(0) = MakeHexSaveString(gclsTMuSData.H18Cmd04)
                    .Rows.Add(sSaveString(0))

                    sSaveString(0) = MakeHexSaveString(gclsTMuSData.H18Cmd05)
                    .Rows.Add(sSaveString(0))

                    sSaveString(0) = MakeHexSaveString(gclsTMuSData.H18Cmd07)
                    .Rows.Add(sSaveString(0))

                    sSaveString(0) = MakeHexSaveString(gclsTMuSData.H18Cmd08)
                    .Rows.Add(sSaveString(0))

                    ' The table joins the DataSet only when filled, so the table count checked
                    ' later doubles as a "data available" flag.
                    oSaveDataSet.Tables.Add(oSaveTable)

                End If

            End With
            oSaveTable = Nothing

        Catch ex As Exception
            ' A negative code makes the write block below skip the file entirely.
            iErrorCode = -1
        End Try

        'Speichern DATASET -> File
        Try

            If iErrorCode >= 0 Then
                ' Here the return value becomes the table count (0 or 1), replacing the initial 0.
                iErrorCode = oSaveDataSet.Tables.Count

                If oSaveDataSet.Tables.Count > 0 Then
                    ' Only a DataSet that holds the H18 table is written, so an incomplete data
                    ' set creates no file at the given path.
                    oSaveDataSet.WriteXml(sPathAndFile)

                    ' Automatic saves stay silent; manual saves confirm with the path, using
                    ' maText(160) as the message body and maText(142) as the title.
                    If bAutoSave = False Then
                        MsgBox(maText(160) & vbNewLine & vbNewLine & sPathAndFile, MsgBoxStyle.Information, maText(142))
                    End If

                End If

            End If

        Catch ex As Exception
            ' This overwrites the table count already stored, so a failed write or message box
            ' reports -2 even though the table existed.
            iErrorCode = -2
        End Try

        Return iErrorCode

    End Function

    ''' <summary>
    ''' Turns a byte array into uppercase two-digit hex tokens, each prefixed with H and separated
    ''' by single spaces with none at the end. For example {&amp;H0A, &amp;HFF} gives "H0A HFF". An
    ''' empty array gives "" because the upper bound is -1 and the loop never runs, and a Nothing
    ''' array throws inside the Try and also gives "".
    ''' </summary>
    Private Function MakeHexSaveString(ByVal aData() As Byte) As String

        Try
            Dim sTemp As String = ""

            For i As Integer = 0 To aData.GetUpperBound(0)
                Dim sDataByte As String = Hex(aData(i))
                ' Hex gives one digit for values below 16, so 10 becomes "A" and is padded to "0A"
                ' to keep every token two digits wide.
                If aData(i) < 16 Then
                    sDataByte = "0" & sDataByte
                End If
                ' Only bytes before the last get a trailing space; for a three-byte array, indexes
                ' 0 and 1 get one and index 2 does not.
                If i < aData.GetUpperBound(0) Then
                    sTemp = sTemp & "H" & sDataByte & " "
                Else
                    sTemp = sTemp & "H" & sDataByte
                End If
            Next i

            MakeHexSaveString = sTemp

        Catch ex As Exception
            ' On an exception the partial text is dropped and the empty string returned, so a
            ' failed conversion yields an empty DATA row rather than a truncated one.
            MakeHexSaveString = ""
        End Try

    End Function

    ''' <summary>
    ''' Re-applies all help settings with logging on, so each call appends one line per control to
    ''' the help log.
    ''' </summary>
    Friend Sub WriteHelpLog()
        SetHelp(True)
    End Sub

    ''' <summary>
    ''' Passes the device number, the language ID and the keyword stored for this control to
    ''' frmMain.ShowHelp; every click handler in this class ends here.
    ''' </summary>
    Private Sub ShowHelp(ByVal objObject As Object)
        frmMain.ShowHelp(gclsTMuSData.DeviceNumber, frmMain.giLanguageID, HelpProvider1.GetHelpKeyword(objObject))
    End Sub

    ''' <summary>
    ''' Sets the keyword on any object, then picks the control type from its ToString text, testing
    ''' PictureBox before Label. A picture box gets its Name as help string; a label gets its Text.
    ''' With logging, a picture box line looks like "MultiSens (&lt;now&gt;)  000 = picGraph01", and
    ''' a label line adds the label text in brackets after its Name. Any exception, including a
    ''' failed file write, is swallowed, so callers never see an error.
    ''' </summary>
    Private Sub SetHelpProvider(ByVal objObject As Object, ByVal sHelpKeyword As String, ByVal bWriteHelpLog As Boolean)

        Try
            ' The ToString text of a control includes its type name, which is what the two
            ' Contains tests rely on.
            Dim sTemp As String = objObject.ToString
            Dim ctrl As PictureBox
            Dim lbl As Label

            Dim sHelpText As String = DEFAULTFILENAME
            Dim sFileName As String = sHelpText & "_Help_System.txt"

            HelpProvider1.SetHelpKeyword(objObject, sHelpKeyword)

            If sTemp.Contains("PictureBox") Then
                ' Option Strict Off lets the Object be assigned to a PictureBox variable without
                ' an explicit cast.
                ctrl = objObject
                HelpProvider1.SetHelpString(objObject, ctrl.Name)
                ' The help cursor marks the control as clickable for help, matching the click
                ' handlers below.
                ctrl.Cursor = Cursors.Help
                sHelpText = sHelpText & " (" & Now & ") "
                sHelpText = sHelpText & " " & HelpProvider1.GetHelpKeyword(objObject)
                sHelpText = sHelpText & " = " & HelpProvider1.GetHelpString(objObject)

            ElseIf sTemp.Contains("Label") Then
                lbl = objObject
                HelpProvider1.SetHelpString(objObject, lbl.Text)
                lbl.Cursor = Cursors.Help
                sHelpText = sHelpText & " (" & Now & ") "
                sHelpText = sHelpText & " " & HelpProvider1.GetHelpKeyword(objObject)
                sHelpText = sHelpText & " = " & lbl.Name
                sHelpText = sHelpText & " (" & HelpProvider1.GetHelpString(objObject) & ")"

            End If

            ' For an object that is neither a picture box nor a label, the logged line is just the
            ' bare MultiSens prefix.
            If bWriteHelpLog = True Then
                ' The events directory is created on first use so the append below does not fail
                ' on a fresh user profile.
                If My.Computer.FileSystem.DirectoryExists(frmMain.gsDiag4UserDirEvents) = False Then
                    My.Computer.FileSystem.CreateDirectory(frmMain.gsDiag4UserDirEvents)
                End If
                sFileName = My.Computer.FileSystem.CombinePath(frmMain.gsDiag4UserDirEvents, sFileName)
                ' The third argument appends, so the log grows with every logging SetHelp run and
                ' is never truncated here.
                My.Computer.FileSystem.WriteAllText(sFileName, sHelpText & vbNewLine, True)
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Registers every help-enabled control of the form, each picture box followed by its matching
    ''' label where one exists. All controls get the same keyword "000", so ShowHelp passes an
    ''' identical keyword for each of them. The call order here is the order of lines in the help
    ''' log.
    ''' </summary>
    Private Sub SetHelp(ByVal bWriteHelpLog As Boolean)

        Dim sHelpTag As String
        Dim obj As Object

        sHelpTag = "000"

        obj = picGraph01
        SetHelpProvider(obj, sHelpTag, bWriteHelpLog)

        sHelpTag = "000"

        obj = picGauge01
        SetHelpProvider(obj, sHelpTag, bWriteHelpLog)

        sHelpTag = "000"

        obj = picGraph02
        SetHelpProvider(obj, sHelpTag, bWriteHelpLog)

        sHelpTag = "000"

        ' The illusion group has two picture boxes and one label, which share a single click
        ' handler further down.
        obj = picIllusion
        SetHelpProvider(obj, sHelpTag, bWriteHelpLog)

        sHelpTag = "000"

        obj = picLEDIllusion
        SetHelpProvider(obj, sHelpTag, bWriteHelpLog)

        sHelpTag = "000"

        obj = lblLEDIllusion
        SetHelpProvider(obj, sHelpTag, bWriteHelpLog)

        sHelpTag = "000"

        ' The error indicators come in pairs, a picture box and its label, each registered so that
        ' a click on either finds a stored keyword.
        obj = picErrMainboard08
        SetHelpProvider(obj, sHelpTag, bWriteHelpLog)

        sHelpTag = "000"

        obj = lblErrMainboard08
        SetHelpProvider(obj, sHelpTag, bWriteHelpLog)

        sHelpTag = "000"

        obj = picErrMainboard03
        SetHelpProvider(obj, sHelpTag, bWriteHelpLog)

        sHelpTag = "000"

        obj = lblErrMainboard03
        SetHelpProvider(obj, sHelpTag, bWriteHelpLog)

        sHelpTag = "000"

        obj = picErrMainboard01
        SetHelpProvider(obj, sHelpTag, bWriteHelpLog)

        sHelpTag = "000"

        obj = lblErrMainboard01
        SetHelpProvider(obj, sHelpTag, bWriteHelpLog)

        sHelpTag = "000"

        obj = picErrMainboard04
        SetHelpProvider(obj, sHelpTag, bWriteHelpLog)

        sHelpTag = "000"

        obj = lblErrMainboard04
        SetHelpProvider(obj, sHelpTag, bWriteHelpLog)

        sHelpTag = "000"

        obj = picErrMainboard10
        SetHelpProvider(obj, sHelpTag, bWriteHelpLog)

        sHelpTag = "000"

        obj = lblErrMainboard10
        SetHelpProvider(obj, sHelpTag, bWriteHelpLog)

        sHelpTag = "000"

        obj = picErrMainboard09
        SetHelpProvider(obj, sHelpTag, bWriteHelpLog)

        sHelpTag = "000"

        obj = lblErrMainboard09
        SetHelpProvider(obj, sHelpTag, bWriteHelpLog)

        sHelpTag = "000"

        obj = picErrMainboard02
        SetHelpProvider(obj, sHelpTag, bWriteHelpLog)

        sHelpTag = "000"

        obj = lblErrMainboard02
        SetHelpProvider(obj, sHelpTag, bWriteHelpLog)

        sHelpTag = "000"

        obj = picErrMainboard07
        SetHelpProvider(obj, sHelpTag, bWriteHelpLog)

        sHelpTag = "000"

        obj = lblErrMainboard07
        SetHelpProvider(obj, sHelpTag, bWriteHelpLog)

        sHelpTag = "000"

        obj = picErrMainboard06
        SetHelpProvider(obj, sHelpTag, bWriteHelpLog)

        sHelpTag = "000"

        obj = lblErrMainboard06
        SetHelpProvider(obj, sHelpTag, bWriteHelpLog)

        sHelpTag = "000"

        obj = picErrMainboard05
        SetHelpProvider(obj, sHelpTag, bWriteHelpLog)

        sHelpTag = "000"

        obj = lblErrMainboard05
        SetHelpProvider(obj, sHelpTag, bWriteHelpLog)

        sHelpTag = "000"

        obj = picErrDetector01
        SetHelpProvider(obj, sHelpTag, bWriteHelpLog)

        sHelpTag = "000"

        obj = lblErrDetector01
        SetHelpProvider(obj, sHelpTag, bWriteHelpLog)

        sHelpTag = "000"

        obj = picErrDetector02
        SetHelpProvider(obj, sHelpTag, bWriteHelpLog)

        sHelpTag = "000"

        obj = lblErrDetector02
        SetHelpProvider(obj, sHelpTag, bWriteHelpLog)

        sHelpTag = "000"

        obj = picErrDetector04
        SetHelpProvider(obj, sHelpTag, bWriteHelpLog)

        sHelpTag = "000"

        obj = lblErrDetector04
        SetHelpProvider(obj, sHelpTag, bWriteHelpLog)

        sHelpTag = "000"

        obj = picErrDetector03
        SetHelpProvider(obj, sHelpTag, bWriteHelpLog)

        sHelpTag = "000"

        obj = lblErrDetector03
        SetHelpProvider(obj, sHelpTag, bWriteHelpLog)

        sHelpTag = "000"

        obj = picErrDetector05
        SetHelpProvider(obj, sHelpTag, bWriteHelpLog)

        sHelpTag = "000"

        obj = lblErrDetector05
        SetHelpProvider(obj, sHelpTag, bWriteHelpLog)

        sHelpTag = "000"

        obj = picErrAirflow01
        SetHelpProvider(obj, sHelpTag, bWriteHelpLog)

        sHelpTag = "000"

        obj = lblErrAirflow01
        SetHelpProvider(obj, sHelpTag, bWriteHelpLog)

        sHelpTag = "000"

        obj = picErrAirflow02
        SetHelpProvider(obj, sHelpTag, bWriteHelpLog)

        sHelpTag = "000"

        obj = lblErrAirflow02
        SetHelpProvider(obj, sHelpTag, bWriteHelpLog)

        sHelpTag = "000"

        obj = picErrAirflow08
        SetHelpProvider(obj, sHelpTag, bWriteHelpLog)

        sHelpTag = "000"

        obj = lblErrAirflow08
        SetHelpProvider(obj, sHelpTag, bWriteHelpLog)

        sHelpTag = "000"

        obj = picErrAirflow03
        SetHelpProvider(obj, sHelpTag, bWriteHelpLog)

        sHelpTag = "000"

        obj = lblErrAirflow03
        SetHelpProvider(obj, sHelpTag, bWriteHelpLog)

        sHelpTag = "000"

        obj = picErrAirflow04
        SetHelpProvider(obj, sHelpTag, bWriteHelpLog)

        sHelpTag = "000"

        obj = lblErrAirflow04
        SetHelpProvider(obj, sHelpTag, bWriteHelpLog)

        sHelpTag = "000"

        obj = picErrAirflow07
        SetHelpProvider(obj, sHelpTag, bWriteHelpLog)

        sHelpTag = "000"

        obj = lblErrAirflow07
        SetHelpProvider(obj, sHelpTag, bWriteHelpLog)

        sHelpTag = "000"

        obj = picErrAirflow09
        SetHelpProvider(obj, sHelpTag, bWriteHelpLog)

        sHelpTag = "000"

        obj = lblErrAirflow09
        SetHelpProvider(obj, sHelpTag, bWriteHelpLog)

        sHelpTag = "000"

        obj = picErrAirflow05
        SetHelpProvider(obj, sHelpTag, bWriteHelpLog)

        sHelpTag = "000"

        obj = lblErrAirflow05
        SetHelpProvider(obj, sHelpTag, bWriteHelpLog)

        sHelpTag = "000"

        obj = picErrAirflow06
        SetHelpProvider(obj, sHelpTag, bWriteHelpLog)

        sHelpTag = "000"

        obj = lblErrAirflow06
        SetHelpProvider(obj, sHelpTag, bWriteHelpLog)


    End Sub

    ''' <summary>
    ''' Each handler forwards the clicked control itself, so ShowHelp looks up the keyword for that
    ''' exact picture box or label.
    ''' </summary>
    Private Sub picGraph01_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picGraph01.Click
        ShowHelp(sender)
    End Sub

    Private Sub picGauge01_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picGauge01.Click
        ShowHelp(sender)
    End Sub

    Private Sub picGraph02_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picGraph02.Click
        ShowHelp(sender)
    End Sub

    ''' <summary>
    ''' One handler covers all three illusion controls; the sender still tells which one was
    ''' clicked.
    ''' </summary>
    Private Sub objIllusion_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picIllusion.Click, picLEDIllusion.Click, lblLEDIllusion.Click
        ShowHelp(sender)
    End Sub

    ''' <summary>
    ''' Each error handler listens to both the picture box and the label of a pair, so clicking the
    ''' icon or its text opens the same help.
    ''' </summary>
    Private Sub picErrMainboard08_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picErrMainboard08.Click, lblErrMainboard08.Click
        ShowHelp(sender)
    End Sub

    Private Sub picErrMainboard03_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picErrMainboard03.Click, lblErrMainboard03.Click
        ShowHelp(sender)
    End Sub

    Private Sub picErrMainboard01_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picErrMainboard01.Click, lblErrMainboard01.Click
        ShowHelp(sender)
    End Sub

    Private Sub picErrMainboard04_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picErrMainboard04.Click, lblErrMainboard04.Click
        ShowHelp(sender)
    End Sub

    Private Sub picErrMainboard10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picErrMainboard10.Click, lblErrMainboard10.Click
        ShowHelp(sender)
    End Sub

    Private Sub picErrMainboard09_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picErrMainboard09.Click, lblErrMainboard09.Click
        ShowHelp(sender)
    End Sub

    Private Sub picErrMainboard02_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picErrMainboard02.Click, lblErrMainboard02.Click
        ShowHelp(sender)
    End Sub

    Private Sub picErrMainboard07_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picErrMainboard07.Click, lblErrMainboard07.Click
        ShowHelp(sender)
    End Sub

    Private Sub picErrMainboard06_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picErrMainboard06.Click, lblErrMainboard06.Click
        ShowHelp(sender)
    End Sub

    Private Sub picErrMainboard05_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picErrMainboard05.Click, lblErrMainboard05.Click
        ShowHelp(sender)
    End Sub

    ''' <summary>
    ''' The detector handlers follow the same paired pattern; their order does not need to match the
    ''' registration order in SetHelp.
    ''' </summary>
    Private Sub picErrDetector01_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picErrDetector01.Click, lblErrDetector01.Click
        ShowHelp(sender)
    End Sub

    Private Sub picErrDetector02_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picErrDetector02.Click, lblErrDetector02.Click
        ShowHelp(sender)
    End Sub

    Private Sub picErrDetector04_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picErrDetector04.Click, lblErrDetector04.Click
        ShowHelp(sender)
    End Sub

    Private Sub picErrDetector03_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picErrDetector03.Click, lblErrDetector03.Click
        ShowHelp(sender)
    End Sub

    Private Sub picErrDetector05_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picErrDetector05.Click, lblErrDetector05.Click
        ShowHelp(sender)
    End Sub

    ''' <summary>
    ''' Airflow error pairs are wired the same way; a new pair needs a SetHelp registration as well
    ''' as a handler here, or ShowHelp gets no keyword for it.
    ''' </summary>
    Private Sub picErrAirflow01_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picErrAirflow01.Click, lblErrAirflow01.Click
        ShowHelp(sender)
    End Sub

    Private Sub picErrAirflow02_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picErrAirflow02.Click, lblErrAirflow02.Click
        ShowHelp(sender)
    End Sub

    Private Sub picErrAirflow08_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picErrAirflow08.Click, lblErrAirflow08.Click
        ShowHelp(sender)
    End Sub

    Private Sub picErrAirflow03_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picErrAirflow03.Click, lblErrAirflow03.Click
        ShowHelp(sender)
    End Sub

    Private Sub picErrAirflow04_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picErrAirflow04.Click, lblErrAirflow04.Click
        ShowHelp(sender)
    End Sub

    Private Sub picErrAirflow07_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picErrAirflow07.Click, lblErrAirflow07.Click
        ShowHelp(sender)
    End Sub

    Private Sub picErrAirflow09_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picErrAirflow09.Click, lblErrAirflow09.Click
        ShowHelp(sender)
    End Sub

    Private Sub picErrAirflow05_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picErrAirflow05.Click, lblErrAirflow05.Click
        ShowHelp(sender)
    End Sub

    Private Sub picErrAirflow06_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picErrAirflow06.Click, lblErrAirflow06.Click
        ShowHelp(sender)
    End Sub

    Private Sub btnExpand_Click(sender As System.Object, e As System.EventArgs) Handles btnExpand.Click

    End Sub

#End Region

End Class
