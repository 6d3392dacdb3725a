' Shows the latest named values from a device in a two-column grid and, while recording is on,
' appends them as semicolon-separated rows to a daily CSV file. The caller feeds each new sample
' to LogData, which always refreshes the grid and flashes the receive LED, but writes to disk only
' when the Record button's Tag is 1. The Record and Pause buttons switch that Tag, and the output
' folder comes from a default on frmMain or the saved LoggerDirectory setting. Two timers reset
' the LED and the file-label highlight after each event.
Imports M06HTTS.M06HTTS
Imports M07HTMS.M07HTMS
Imports M08HTTSLSN.M08HTTSLSN
Public Class frmLog
    Private msDirectory As String
    ''' <summary>
    ''' Returns 0 when the sample is shown or logged, and -1 when any step throws; the error text
    ''' then goes into lblFile on a yellow background. aNames must have at least as many entries as
    ''' aValues, because both loops index it by the values' positions.
    ''' </summary>
    Friend Function LogData(sFilePath As String, sFileName As String, iInterval As Integer, aNames() As String, aValues() As String, sDeviceName As String, iSerialNumber As Long) As Integer
        ' Counts calls since the last write and keeps its value between calls. With fast logging
        ' off and iInterval 3, the counter runs 0, 1, 2, 3, 1, 2, 3, so it writes on calls 1, 4, 7
        ' and so on.
        Static iSkipped As Integer
        Try
            Me.Text = "Logger - " & sDeviceName & "   " & "[" & Now() & "]" & "   " & iSerialNumber
            Dim iValues As Integer = aValues.Length
            ' The grid is rebuilt only when the number of values changes, so repeated samples of
            ' the same shape just overwrite the cells.
            If Me.DataGridView1.RowCount <> iValues Then
                Me.DataGridView1.Rows.Clear()
                Me.DataGridView1.Rows.Add(iValues)
            End If
            Dim i As Integer
            For i = 0 To aValues.GetUpperBound(0)
                Me.DataGridView1.Rows(i).Cells(0).Value = aNames(i)
                Me.DataGridView1.Rows(i).Cells(1).Value = aValues(i)
            Next
            picLED_RX.BackColor = Color.Lime
            tmrLED_RX.Enabled = True
            ' A Tag of 0 means paused. The method returns here without touching the counter, so
            ' pausing freezes the interval position.
            If btnRecord.Tag = 0 Then
                Return 0
            Else
                ' Fast logging forces the counter to 0, so every call writes a row.
                If chkFastLogging.Checked = True Then
                    iSkipped = 0
                End If
                If iSkipped = 0 Or iSkipped = iInterval Then
                    Dim strData As String = Now().ToShortDateString & ";" & Now.ToLongTimeString & ";"
                    For i = 0 To aValues.GetUpperBound(0)
                        If i = aValues.GetUpperBound(0) Then
                            strData = strData & aValues(i) & vbNewLine
                        Else
                            strData = strData & aValues(i) & ";"
                        End If
                    Next
                    Dim strYear As String = Format(Now.Year, "0000")
                    Dim strMonth As String = Format(Now.Month, "00")
                    Dim strDay As String = Format(Now.Day, "00")
                    ' Names the file sFileName_serial_yyyymmdd.csv, so each device and day gets
                    ' its own file and a new one starts when the date changes.
                    Dim strFile As String = sFileName & "_" & iSerialNumber & "_" & strYear & strMonth & strDay & ".csv"
                    ' The folder may have been deleted or never created, so it is made before
                    ' writing.
                    If My.Computer.FileSystem.DirectoryExists(msDirectory) = False Then
                        My.Computer.FileSystem.CreateDirectory(msDirectory)
                    End If
                    Dim strFilePath As String
                    strFilePath = My.Computer.FileSystem.CombinePath(msDirectory, strFile)
                    Me.lblFile.Text = strFilePath
                    ' Only a new file gets the header line of Date, Time and the value names, so
                    ' appending to an existing file adds data rows only.
                    If My.Computer.FileSystem.FileExists(strFilePath) = False Then
                        Dim stb As String = "Date;Time;"
                        For i = 0 To aValues.GetUpperBound(0)
                            If i = aValues.GetUpperBound(0) Then
                                stb = stb & aNames(i) & vbNewLine
                            Else
                                stb = stb & aNames(i) & ";"
                            End If
                        Next
                        My.Computer.FileSystem.WriteAllText(strFilePath, stb, True)
                    End If
                    My.Computer.FileSystem.WriteAllText(strFilePath, strData, True)
                    Me.lblFile.BackColor = Color.Lime
                    Me.tmrSaved.Enabled = True
                End If
                iSkipped += 1
                ' Wraps the counter back to 1 rather than 0, so only the very first call after
                ' construction writes through the 0 case.
                If iSkipped > iInterval Then iSkipped = 1
                Return 0
            End If
        Catch ex As Exception
            Me.lblFile.BackColor = Color.Yellow
            lblFile.Text = "ERROR: " & ex.Message
            Return -1
        End Try
    End Function

    Public Sub New()
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        With Me.DataGridView1
            'Out/In-Tabelle vorbereiten
            .Columns.AddRange(New DataGridViewColumn() {New DataGridViewTextBoxColumn, New DataGridViewTextBoxColumn})
            .ReadOnly = True
            .RowHeadersVisible = False
            .ColumnHeadersVisible = False
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .MultiSelect = False
            .AllowUserToResizeRows = False
            .Columns.Item(0).Width = 400
            .Columns.Item(1).Width = 100
        End With
        ' Starts from the main form's logger folder and replaces it with the saved setting only if
        ' that path is non-empty and exists. Any error reading the setting leaves the default in
        ' place.
        msDirectory = frmMain.gsDiag4UserDirLogger
        Try
            Dim strTmp As String
            strTmp = My.Settings.LoggerDirectory
            If strTmp <> "" Then
                If My.Computer.FileSystem.DirectoryExists(strTmp) = True Then
                    msDirectory = strTmp
                End If
            End If
        Catch ex As Exception

        End Try
        lblFile.Text = msDirectory
        ' The form opens with fast logging on and in the paused state, so nothing is written until
        ' Record is pressed.
        chkFastLogging.Visible = True
        chkFastLogging.Checked = True
        PauseData()
    End Sub

    Private Sub tmrSaved_Tick(sender As Object, e As EventArgs) Handles tmrSaved.Tick
        Me.lblFile.BackColor = SystemColors.Control
        Me.tmrSaved.Enabled = False
    End Sub

    Private Sub btnRecord_Click(sender As Object, e As EventArgs) Handles btnRecord.Click
        Call RecordData()
    End Sub

    Private Sub btnPause_Click(sender As Object, e As EventArgs) Handles btnPause.Click
        Call PauseData()
    End Sub

    Private Sub RecordData()
        ' LogData reads this Tag as the record flag.
        Me.btnRecord.Tag = 1
        Me.btnRecord.BackColor = Color.Lime
        Me.btnPause.BackColor = SystemColors.Control
        Me.fraLoggerFunctions.Text = "Aufzeichnung gestartet"
    End Sub

    Private Sub PauseData()
        Me.btnRecord.Tag = 0
        Me.btnRecord.BackColor = SystemColors.Control
        Me.btnPause.BackColor = Color.Yellow
        Me.fraLoggerFunctions.Text = "Aufzeichnung pausiert"
    End Sub

    Private Sub frmLog_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' DefaultButton2 makes No the default answer, so pressing Enter keeps the logger open.
        If MsgBox("Soll der Logger wirklich beendet werden?", MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, frmMain.gsAppName) <> MsgBoxResult.Yes Then
            e.Cancel = True
        End If
    End Sub

    Private Sub frmLog_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Tells the main form that the logger window is gone.
        frmMain.gblnLogOpen = False
    End Sub

    Private Sub btnFolder_Click(sender As Object, e As EventArgs) Handles btnFolder.Click
        Dim ex As Exception
        Try
            ' Creating the folder first means Explorer always has an existing path to open. The
            ' quotes keep paths with spaces intact.
            If My.Computer.FileSystem.DirectoryExists(msDirectory) = False Then
                My.Computer.FileSystem.CreateDirectory(msDirectory)
            End If
            Call Shell("Explorer.exe """ & msDirectory & """", AppWinStyle.NormalFocus)
        Catch ex
            Call MsgBox(ex.Message, MsgBoxStyle.Critical, frmMain.gsAppName)
        End Try
    End Sub

    Private Sub tmrLED_RX_Tick(sender As Object, e As EventArgs) Handles tmrLED_RX.Tick
        Me.picLED_RX.BackColor = Color.White
        Me.tmrLED_RX.Enabled = False
    End Sub

    Private Sub btnFolderChange_Click(sender As Object, e As EventArgs) Handles btnFolderChange.Click
        Dim ex As Exception
        Dim iVal As Integer
        Try
            With Me.FolderBrowserDialog1
                .Description = "Ausgabeverzeichnis festlegen"
                iVal = .ShowDialog
                If iVal = Windows.Forms.DialogResult.OK Then
                    msDirectory = Me.FolderBrowserDialog1.SelectedPath
                    Me.lblFile.Text = msDirectory
                    ' Saving the choice lets the constructor restore this folder the next time the
                    ' form is created.
                    My.Settings.LoggerDirectory = msDirectory
                    My.Settings.Save()
                End If
            End With
        Catch ex
            Call MsgBox(ex.Message, MsgBoxStyle.Critical, frmMain.gsAppName)
        End Try
    End Sub
End Class
