' Shows a device diagnostic report in a ReportViewer and prints it page by page. PrepareForm
' chooses the report definition by device and report number, checks the file, fills the shared
' mclsReport text slots from other open forms and binds them before refreshing the viewer.
' Printing runs through Run, Export, Print and PrintPage. Export renders each page to a temporary
' EMF file through the CreateStream callback, Print lets the user pick a printer, and PrintPage
' draws one stored page per event. DeleteTemporaries closes those streams and removes the temp
' files after every print attempt, whether it succeeds or fails.
Option Strict On
Option Explicit On
Option Infer Off

Imports Microsoft.Reporting.WinForms
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Windows.Forms
Imports System.Drawing.Printing
Imports System.ComponentModel
Imports System.IO

Public Class frmReport


    ''' <summary>
    ''' Sentinel returned instead of a path by GetReportFullPath and both report builders; callers
    ''' detect failure by comparing strings with it.
    ''' </summary>
    Private Const NOT_FOUND As String = "NotFound"    ' Report nicht gefunden

    Private Const BS As String = "\"
    ''' <summary>
    ''' Markers written into the multi-line status slots, one per checked flag. Which raw value maps
    ''' to ACTIVE differs: LED and error flags use any non-zero value, relay flags use anything but
    ''' 1.
    ''' </summary>
    Private Const ACTIVE As String = "X"
    Private Const INACTIVE As String = "-"
    Private Const CRLF As String = ControlChars.CrLf

    '*************************************************************************************************
    ' Lokale data
    '*************************************************************************************************
    Private mclsReport As clsReport = New clsReport()

    '*************************************************************************************************
    ' Reportviewer und Print Logik
    '*************************************************************************************************
    ' See http://msdn2.microsoft.com/en-us/library/ms252091(vs.80).aspx
    Private m_currentPageIndex As Integer
    ''' <summary>
    ''' Holds one open stream per rendered page, in page order. CreateStream creates them, Export
    ''' rewinds them, PrintPage reads them by index, and DeleteTemporaries closes them and sets the
    ''' list to Nothing, so it is only usable between Export and the end of Run.
    ''' </summary>
    Private m_streams As IList(Of Stream)




    Sub New()

        InitializeComponent()

    End Sub

    Private Sub frmReport_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' Resets the shared open flag on frmMain whenever this window closes, however it is
        ' closed.
        frmMain.gblnReportOpen = False
    End Sub

    '*************************************************************************************************
    ' Handle Reportviewer items
    '*************************************************************************************************
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        ' Prints the report currently loaded in the viewer through Run, which exports, prints and
        ' cleans up the temporary page files.
        Run(Me.ReportViewer1.LocalReport)
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        ' Buttons 2 and 3 work as a pair of exclusive toggles. Each sets the viewer mode and
        ' updates both Checked states so only the active mode shows checked, matching the initial
        ' state set in PrepareForm.
        ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
        ToolStripButton2.Checked = True
        ToolStripButton3.Checked = False
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.Normal)
        ToolStripButton2.Checked = False
        ToolStripButton3.Checked = True
    End Sub


    '*************************************************************************************************
    ' Handle Reportviewer
    ' See http://msdn2.microsoft.com/en-us/library/ms252091(vs.80).aspx
    '*************************************************************************************************
    ' Routine to provide to the report renderer, in order to
    '    save an image for each page of the report.
    Private ma_Tempfiles() As String
    ''' <summary>
    ''' Render callback that LocalReport.Render calls for each stream it needs, here each EMF page.
    ''' Each call backs the page with a new temp file, appends its name to ma_Tempfiles for later
    ''' deletion, and adds the stream to m_streams so pages keep their render order.
    ''' </summary>
    Private Function CreateStream(ByVal name As String, _
      ByVal fileNameExtension As String, ByVal encoding As System.Text.Encoding, _
      ByVal mimeType As String, ByVal willSeek As Boolean) As System.IO.Stream

        Dim stream As Stream
        Dim TempFilename As String

        TempFilename = My.Computer.FileSystem.GetTempFileName

        ' Run must dimension ma_Tempfiles first, because GetUpperBound on an unallocated array
        ' throws. Growing by one per call leaves slot 0 empty, so after three pages the names sit
        ' in slots 1 to 3.
        ReDim Preserve Me.ma_Tempfiles(Me.ma_Tempfiles.GetUpperBound(0) + 1)
        Me.ma_Tempfiles(Me.ma_Tempfiles.GetUpperBound(0)) = TempFilename

        ' FileMode.Create opens the file GetTempFileName has just created and truncates it, so the
        ' renderer writes into an empty file.
        stream = New FileStream(TempFilename, FileMode.Create)
        m_streams.Add(stream)
        CreateStream = stream
    End Function

    ''' <summary>
    ''' Entry point for printing. ReDim to a single empty slot resets the temp file list for this
    ''' run, and the Finally releases streams and temp files even if rendering or printing throws.
    ''' </summary>
    Private Sub Run(ByVal Report As LocalReport)

        ReDim Me.ma_Tempfiles(0)

        Try
            Export(Report)
            ' Reset so a second print from the same form starts again at the first page instead of
            ' past the last one.
            m_currentPageIndex = 0
            Print()
        Finally
            DeleteTemporaries()
        End Try
    End Sub

    ''' <summary>
    ''' Renders the whole report into m_streams as EMF pages with the given page size in inches and
    ''' zero margins, so each page image fills the printed page in PrintPage.
    ''' </summary>
    Private Sub Export(ByVal report As LocalReport)
        Dim deviceInfo As String =
            "<DeviceInfo>" & _
            "  <OutputFormat>EMF</OutputFormat>" & _
            "  <PageWidth>8.27in</PageWidth>" & _
            "  <PageHeight>11.69in</PageHeight>" & _
            "  <MarginTop>0.0in</MarginTop>" & _
            "  <MarginLeft>0.0in</MarginLeft>" & _
            "  <MarginRight>0.0in</MarginRight>" & _
            "  <MarginBottom>0.0in</MarginBottom>" & _
            "</DeviceInfo>"
        Dim warnings() As Warning = Nothing
        ' A fresh list for each export, so pages from an earlier run are never printed again;
        ' CreateStream adds to this list during Render.
        m_streams = New List(Of Stream)()
        report.Render("Image", deviceInfo, AddressOf CreateStream, warnings)
        ' Each stream is positioned at its end after writing, so it must be rewound before the
        ' Metafile constructor in PrintPage can read the page.
        For Each stream As Stream In m_streams
            stream.Position = 0
        Next
    End Sub

    ''' <summary>
    ''' PrintDocument.Print calls this once per printed page. It loads the stream at
    ''' m_currentPageIndex as a metafile, stretches it across the full page bounds and advances the
    ''' index. With three streams, the third call sets the index to 3; since 3 is not less than 3,
    ''' HasMorePages becomes False and printing ends.
    ''' </summary>
    Private Sub PrintPage(ByVal sender As Object, _
      ByVal ev As System.Drawing.Printing.PrintPageEventArgs)
        ' Using disposes the Metafile after drawing, while the underlying stream stays in
        ' m_streams until DeleteTemporaries closes it.
        Using pageImage As New Metafile(m_streams(m_currentPageIndex))

            ev.Graphics.DrawImage(pageImage, ev.PageBounds)
        End Using

        m_currentPageIndex += 1
        ev.HasMorePages = (m_currentPageIndex < m_streams.Count)
    End Sub

    ''' <summary>
    ''' Asks for a printer, validates it and prints all exported pages. Every exit path calls
    ''' DeleteTemporaries, in addition to the cleanup done by Run.
    ''' </summary>
    Private Sub Print()
        Dim sPrinterName As String

        ' Cancelling the dialog ends printing before any page is sent.
        If PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            sPrinterName = PrintDialog1.PrinterSettings.PrinterName
            ' If everything fine, just proceed.
        Else
            ' Abort
            DeleteTemporaries()
            Exit Sub
        End If


        ' Nothing to print when rendering produced no pages.
        If m_streams Is Nothing Or m_streams.Count = 0 Then
            ' Abort
            DeleteTemporaries()
            Exit Sub
        End If

        ' The new PrintDocument takes only the chosen printer name. IsValid then checks that this
        ' name resolves to an installed printer, and the error text comes from frmMainText labels.
        Dim printDoc As New Printing.PrintDocument()
        printDoc.PrinterSettings.PrinterName = sPrinterName
        If Not printDoc.PrinterSettings.IsValid Then
            MsgBox(sPrinterName & " " & frmMainText.Label30.Text, MsgBoxStyle.Critical, frmMainText.Label1.Text) ' "Fehler beim Drucken")
            DeleteTemporaries()
            Exit Sub
        End If

        ' Print runs synchronously and raises PrintPage until HasMorePages is False, so the
        ' streams can be released as soon as it returns.
        AddHandler printDoc.PrintPage, AddressOf PrintPage
        printDoc.Print()

        DeleteTemporaries()
    End Sub

    ''' <summary>
    ''' Releases everything Export created. Streams are closed before their files are deleted,
    ''' because an open FileStream blocks deletion of its file. Each part swallows its own
    ''' exceptions so cleanup never throws, which also makes a second call harmless once m_streams
    ''' is Nothing.
    ''' </summary>
    Private Sub DeleteTemporaries()
        Dim i As Integer

        Try
            ' Make sure the streams are clear too,
            If Not m_streams Is Nothing Then
                For Each s As System.IO.Stream In m_streams
                    s.Close()
                Next s
                m_streams = Nothing
            End If
        Catch ex As Exception

        End Try

        ' The deletion loop starts at 1 because slot 0 of ma_Tempfiles is the empty placeholder
        ' left by Run; real file names begin at slot 1.
        Try
            ' Now remove any temporary files.
            For i = 1 To Me.ma_Tempfiles.GetUpperBound(0)
                My.Computer.FileSystem.DeleteFile(Me.ma_Tempfiles(i))
            Next i
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Add Directory and check file
    ''' </summary>
    Private Function GetReportFullPath(ByVal sReportName As String, ByVal lngFileLength As Long,
                                       ByVal bCheckFile As Boolean) As String
        ' Resolves sReportName against the application folder and returns the full path. It
        ' returns NOT_FOUND if the file is missing, if bCheckFile is True and the size differs
        ' from lngFileLength, or if a file system call throws. For example, with lngFileLength
        ' 19680, a file of 19680 bytes yields its path and one of 19681 bytes yields NOT_FOUND.
        Try
            Dim sReportFullPath As String
            Dim fiReport As IO.FileInfo

            sReportFullPath = My.Computer.FileSystem.CombinePath(My.Application.Info.DirectoryPath, sReportName) ' Full path
            fiReport = My.Computer.FileSystem.GetFileInfo(sReportFullPath)

            ' Check file
            If fiReport.Exists Then
                If bCheckFile Then
                    If fiReport.Length = lngFileLength Then
                        Return sReportFullPath
                    Else
                        Return NOT_FOUND
                    End If
                Else
                    Return sReportFullPath
                End If
            Else
                Return NOT_FOUND
            End If

        Catch ex As Exception
            Return NOT_FOUND
        End Try
    End Function


    ''' <summary>
    ''' DIAGForm customization of Report
    ''' </summary>
    Friend Function PrepareForm(ByVal iDeviceNumber As Integer, ByVal iReportNumber As Integer) As Boolean
        ' Prepares the viewer for one device report and returns False when the report cannot be
        ' shown. Only device number 22 is handled: report number 1 selects the prooftest builder
        ' and any other number the status builder. Each builder both checks the report file and
        ' fills mclsReport, so the data is ready before the viewer is pointed at the file.
        Dim sReportName As String

        Try
            Me.Text = frmMainText.Label12.Text
            Select Case iDeviceNumber
                Case 22 ' GsOsa
                    ' Prooftest
                    If iReportNumber = 1 Then
                        sReportName = GsOsa_Report_Prooftest(sReportName:="GsOsa\rptGsOsaPT.rdlc", lngFileLength:=19680, bCheckFile:=True)
                    Else
                        sReportName = GsOsa_Report(sReportName:="GsOsa\rptGsOsa.rdlc", lngFileLength:=20793, bCheckFile:=True)
                    End If
                Case Else
                    sReportName = NOT_FOUND
            End Select
            ' Every other device number and every failed builder end here with a message and
            ' False, and the viewer is left untouched.
            If sReportName = NOT_FOUND Then
                MsgBox(frmMainText.Label37.Text, MsgBoxStyle.Critical, frmMain.gsAppName)
                PrepareForm = False
                Exit Function
            End If

            ' The filled mclsReport becomes the binding source data before ReportPath is set and
            ' RefreshReport runs, so the refresh works on the newly filled object.
            BindingSource1.DataSource = mclsReport

            ReportViewer1.LocalReport.ReportPath = sReportName
            ReportViewer1.LocalReport.DisplayName = "DIAGReport"

            ' Starts in print layout and syncs the toolbar toggles to that mode.
            ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
            ReportViewer1.RefreshReport()

            ToolStripButton2.Checked = True
            ToolStripButton3.Checked = False

            PrepareForm = True

        Catch ex As Exception
            ' Any exception while setting up the viewer returns False without a message, unlike
            ' the not-found path above.
            PrepareForm = False
        End Try

    End Function


    '*************************************************************************************************
    ' GsOsa 
    '*************************************************************************************************
    Private Function GsOsa_Report(ByVal sReportName As String, ByVal lngFileLength As Long, ByVal bCheckFile As Boolean) As String
        ' Builds the status report data for the device shown in frmGsOsa. TextX slots hold either
        ' legend text or values. Multi-line slots are joined with CRLF and come in matching pairs
        ' with equal line counts, such as 8 with 9 and 11 with 12.
        Dim lii As Integer
        Dim lsReportFullPath As String

        lsReportFullPath = GetReportFullPath(sReportName, lngFileLength, bCheckFile)

        ' A missing or size-mismatched file clears every TextX slot so no text from an earlier
        ' report remains, then passes NOT_FOUND up to PrepareForm.
        If lsReportFullPath = NOT_FOUND Then
            ' Clear all from clsReport()
            For lii = 0 To mclsReport.TextX.GetUpperBound(0)
                mclsReport.TextX(lii) = ""
            Next
            Return NOT_FOUND
        End If

        '*********************************************************************************************
        ' Prepare class
        '*********************************************************************************************
        Try
            With mclsReport

                .TextX(1) = frmReportComment.txtComment1.Text & CRLF &
                            frmReportComment.txtComment2.Text

                .TextX(2) = frmMainText.Label31.Text & CRLF & frmGsOsa.fraStatus.Text
                .TextX(3) = frmGsOsa.gclsGsOsaData.DeviceName & " " & frmGsOsa.gclsGsOsaData.DeviceType

                .TextX(4) = frmGsOsa.lblSerialNumberLeg.Text & CRLF &
                            frmGsOsa.lblSerialNumberSensorLeg.Text & CRLF &
                            frmGsOsa.lblSoftwareNumberLeg.Text
                .TextX(5) = frmGsOsa.lblSerialNumber.Text & CRLF &
                            frmGsOsa.lblSerialNumberSensor.Text & CRLF &
                            frmGsOsa.lblSoftwareNumber.Text

                ' Measuring
                .TextX(6) = frmGsOsa.fraO2Level.Text & CRLF & frmGsOsaText.Label1.Text ' O2
                ' The stored threshold is divided by 10 and shown with one decimal. A raw value of
                ' 205 prints as 20.5 and 5 prints as 0.5, with the #0 keeping the leading zero.
                .TextX(7) = frmGsOsa.lblO2Level.Text & CRLF & Format(frmGsOsa.gclsGsOsaData.SwitchingThreshold / 10, "#0.0") & " " & frmMainText.Label36.Text

                .TextX(8) = frmGsOsa.lblLEDFault.Text & CRLF & frmGsOsa.lblLEDAlarm.Text
                ' LED and error flags treat 0 as INACTIVE and any other value as ACTIVE. Slot 9
                ' gets two lines, fault then alarm, in the same order as the legends in slot 8.
                If frmGsOsa.gclsGsOsaData.StateLedFault = 0 Then
                    .TextX(9) = INACTIVE & ControlChars.CrLf
                Else
                    .TextX(9) = ACTIVE & ControlChars.CrLf
                End If
                If frmGsOsa.gclsGsOsaData.StateLedAlarm = 0 Then
                    .TextX(9) &= INACTIVE
                Else
                    .TextX(9) &= ACTIVE
                End If
                .TextX(10) = frmGsOsa.fraRelays.Text
                .TextX(11) = frmGsOsa.lblRelayFault.Text & CRLF &
                              frmGsOsa.lblRelayAlarm1.Text & CRLF &
                              frmGsOsa.lblRelayAlarm2.Text & CRLF &
                              frmGsOsa.lblRelaySignal.Text
                ' Relay states use the opposite test: exactly 1 gives INACTIVE and any other value
                ' gives ACTIVE. For fault 1, alarm1 0, alarm2 1 and signal 0, slot 12 becomes "-",
                ' "X", "-", "X" on four lines, matching the four legends in slot 11.
                If frmGsOsa.gclsGsOsaData.StateRelayFault = 1 Then
                    .TextX(12) = INACTIVE & ControlChars.CrLf
                Else
                    .TextX(12) = ACTIVE & ControlChars.CrLf
                End If
                If frmGsOsa.gclsGsOsaData.StateRelayAlarm1 = 1 Then
                    .TextX(12) &= INACTIVE & ControlChars.CrLf
                Else
                    .TextX(12) &= ACTIVE & ControlChars.CrLf
                End If
                If frmGsOsa.gclsGsOsaData.StateRelayAlarm2 = 1 Then
                    .TextX(12) &= INACTIVE & ControlChars.CrLf
                Else
                    .TextX(12) &= ACTIVE & ControlChars.CrLf
                End If
                If frmGsOsa.gclsGsOsaData.StateRelaySignal = 1 Then
                    .TextX(12) &= INACTIVE
                Else
                    .TextX(12) &= ACTIVE
                End If
                .TextX(13) = frmGsOsaText.Label3.Text ' Status of device

                .TextX(14) = frmGsOsa.lblManufacturing.Text

                ' Error

                .TextX(0) = frmGsOsa.TabPage2.Text ' error

                ' Error actual
                .TextX(15) = frmGsOsa.lblErrActLegend.Text
                .TextX(16) = frmGsOsa.lblErrSavLegend.Text

                ' Slot 17 holds the six current error flags, one per line, in the same order as
                ' the six legends in slot 19; slot 18 repeats that order for the saved flags.
                If frmGsOsa.gclsGsOsaData.ErrComActO2ValueOutOfRange = 0 Then
                    .TextX(17) = INACTIVE & ControlChars.CrLf
                Else
                    .TextX(17) = ACTIVE & ControlChars.CrLf
                End If
                If frmGsOsa.gclsGsOsaData.ErrComActO2MeasurementDefect = 0 Then
                    .TextX(17) &= INACTIVE & ControlChars.CrLf
                Else
                    .TextX(17) &= ACTIVE & ControlChars.CrLf
                End If
                If frmGsOsa.gclsGsOsaData.ErrComActProgramFault = 0 Then
                    .TextX(17) &= INACTIVE & ControlChars.CrLf
                Else
                    .TextX(17) &= ACTIVE & ControlChars.CrLf
                End If
                If frmGsOsa.gclsGsOsaData.ErrComActWrongSwitchBorder = 0 Then
                    .TextX(17) &= INACTIVE & ControlChars.CrLf
                Else
                    .TextX(17) &= ACTIVE & ControlChars.CrLf
                End If
                If frmGsOsa.gclsGsOsaData.ErrComActVoltageOutOfRange = 0 Then
                    .TextX(17) &= INACTIVE & ControlChars.CrLf
                Else
                    .TextX(17) &= ACTIVE & ControlChars.CrLf
                End If
                If frmGsOsa.gclsGsOsaData.ErrComActTemperatureOutOfRange = 0 Then
                    .TextX(17) &= INACTIVE
                Else
                    .TextX(17) &= ACTIVE
                End If
                ' Error saved
                If frmGsOsa.gclsGsOsaData.ErrComSavO2ValueOutOfRange = 0 Then
                    .TextX(18) = INACTIVE & ControlChars.CrLf
                Else
                    .TextX(18) = ACTIVE & ControlChars.CrLf
                End If
                If frmGsOsa.gclsGsOsaData.ErrComSavO2MeasurementDefect = 0 Then
                    .TextX(18) &= INACTIVE & ControlChars.CrLf
                Else
                    .TextX(18) &= ACTIVE & ControlChars.CrLf
                End If
                If frmGsOsa.gclsGsOsaData.ErrComSavProgramFault = 0 Then
                    .TextX(18) &= INACTIVE & ControlChars.CrLf
                Else
                    .TextX(18) &= ACTIVE & ControlChars.CrLf
                End If
                If frmGsOsa.gclsGsOsaData.ErrComSavWrongSwitchBorder = 0 Then
                    .TextX(18) &= INACTIVE & ControlChars.CrLf
                Else
                    .TextX(18) &= ACTIVE & ControlChars.CrLf
                End If
                If frmGsOsa.gclsGsOsaData.ErrComSavVoltageOutOfRange = 0 Then
                    .TextX(18) &= INACTIVE & ControlChars.CrLf
                Else
                    .TextX(18) &= ACTIVE & ControlChars.CrLf
                End If
                If frmGsOsa.gclsGsOsaData.ErrComSavTemperatureOutOfRange = 0 Then
                    .TextX(18) &= INACTIVE
                Else
                    .TextX(18) &= ACTIVE
                End If

                .TextX(19) = frmGsOsa.lblErrComActO2ValueOutOfRange.Text & CRLF &
                            frmGsOsa.lblErrComActO2MeasurementDefect.Text & CRLF &
                            frmGsOsa.lblErrComActProgramFault.Text & CRLF &
                            frmGsOsa.lblErrComActWrongSwitchBorder.Text & CRLF &
                            frmGsOsa.lblErrComActVoltageOutOfRange.Text & CRLF &
                            frmGsOsa.lblErrComActTemperatureOutOfRange.Text

                ' Date
                .TextX(20) = Now & CRLF & frmGsOsa.gclsGsOsaData.DeviceTimeStamp.ToString

            End With

            ' Reached only after all slots up to 20 are written; any exception while reading the
            ' other forms returns NOT_FOUND instead.
            Return lsReportFullPath

        Catch ex As Exception
            Return NOT_FOUND
        End Try
    End Function


    ''' <summary>
    ''' Prooftest report
    ''' </summary>
    Private Function GsOsa_Report_Prooftest(ByVal sReportName As String, ByVal lngFileLength As Long, ByVal bCheckFile As Boolean) As String
        ' Builds the prooftest report data. Device identity, threshold, relay states, tester and
        ' date come from fields and controls of frmGsOsaProof, while the serial number and relay
        ' legends are read from frmGsOsa.
        Dim lii As Integer
        Dim lsReportFullPath As String

        lsReportFullPath = GetReportFullPath(sReportName, lngFileLength, bCheckFile)

        ' Same failure handling as GsOsa_Report: every slot is cleared and NOT_FOUND is returned.
        If lsReportFullPath = NOT_FOUND Then
            ' Clear all from clsReport()
            For lii = 0 To mclsReport.TextX.GetUpperBound(0)
                mclsReport.TextX(lii) = ""
            Next
            Return NOT_FOUND
        End If


        '*********************************************************************************************
        ' Prepare class
        '*********************************************************************************************
        Try
            With mclsReport

                .TextX(1) = frmMainText.Label38.Text ' Function test

                .TextX(2) = frmGsOsaProof.gsDeviceName & " " & frmGsOsaProof.gsDeviceType
                .TextX(3) = frmMainText.Label39.Text & " " & frmMain.gsAppName & "  " & frmMain.gsAppVersion

                .TextX(4) = frmMainText.Label40.Text ' Device data

                .TextX(5) = frmGsOsa.lblSerialNumberLeg.Text & CRLF &
                            frmGsOsa.lblSerialNumberSensorLeg.Text & CRLF &
                            frmGsOsa.lblSoftwareNumberLeg.Text
                .TextX(6) = frmGsOsaProof.gsSerialNumber & CRLF &
                            frmGsOsaProof.gsSerialNumberSensor & CRLF &
                            frmGsOsaProof.gsSoftwareNumber

                ' Function test
                .TextX(7) = frmGsOsaText.Label1.Text & CRLF &
                            frmGsOsaProof.lblO2TestGas.Text
                ' Both values carry the same unit label from frmMainText, with the threshold on
                ' the first line and the test gas on the second, matching the two legends in slot
                ' 7.
                .TextX(8) = frmGsOsaProof.gsSwitchingThreshold & " " & frmMainText.Label36.Text & CRLF &
                            frmGsOsaProof.txtO2TestGas.Text & " " & frmMainText.Label36.Text

                ' Relay
                .TextX(9) = frmGsOsaText.Label35.Text
                .TextX(10) = frmGsOsa.lblRelayAlarm1.Text & CRLF &
                            frmGsOsa.lblRelayAlarm2.Text & CRLF &
                            frmGsOsa.lblRelaySignal.Text
                ' Slot 11 follows the same relay rule as the status report: a state of exactly 1
                ' writes INACTIVE and anything else ACTIVE, in alarm1, alarm2, signal order
                ' matching slot 10.
                If frmGsOsaProof.giStateRelayAlarm1 = 1 Then
                    .TextX(11) = INACTIVE & ControlChars.CrLf
                Else
                    .TextX(11) = ACTIVE & ControlChars.CrLf
                End If
                If frmGsOsaProof.giStateRelayAlarm2 = 1 Then
                    .TextX(11) &= INACTIVE & ControlChars.CrLf
                Else
                    .TextX(11) &= ACTIVE & ControlChars.CrLf
                End If
                If frmGsOsaProof.giStateRelaySignal = 1 Then
                    .TextX(11) &= INACTIVE
                Else
                    .TextX(11) &= ACTIVE
                End If

                .TextX(12) = frmGsOsaText.Label3.Text ' Status of device
                .TextX(13) = frmGsOsaProof.gsManufacturing

                .TextX(14) = frmMainText.Label41.Text & CRLF &
                             frmGsOsaProof.lblNameTester.Text
                .TextX(15) = frmGsOsaProof.gobjProoftestDate & CRLF &
                            frmGsOsaProof.txtNameTester.Text

                ' Check
                .TextX(16) = frmGsOsaProof.fraResults.Text
                .TextX(17) = frmGsOsaProof.lblSensorToleranceD.Text & CRLF &
                            frmGsOsaProof.lblT90DifferenceD.Text & CRLF &
                            frmGsOsaProof.lblRelayStatesD.Text
                .TextX(18) = frmGsOsaProof.lblSensorTolerance.Text & CRLF &
                            frmGsOsaProof.lblT90Difference.Text & CRLF &
                            frmGsOsaProof.lblRelayStates.Text
                ' Result
                .TextX(19) = frmMainText.Label42.Text ' Result
                ' The overall result comes from the success label when it is visible; otherwise
                ' the fail text is used, without checking whether the fail label is visible.
                If frmGsOsaProof.lblResultSuccess.Visible = True Then
                    .TextX(20) = frmGsOsaProof.lblResultSuccess.Text
                Else
                    .TextX(20) = frmGsOsaProof.lblResultFail.Text
                End If


            End With

            ' Returns the checked full path, which PrepareForm assigns as the viewer's ReportPath.
            Return lsReportFullPath

        Catch ex As Exception
            Return NOT_FOUND
        End Try

    End Function



End Class
