Public Class frmM06HTTSMessages
#Region "Definitionen"

#End Region


    '-----------------------------------------------------------------------------------
    'Prozedur:      New
    'Beschreibung:  Konstruktor zur Initialisierung von Variablen
    'Parameter:
    'Rückgabewert:
    '-----------------------------------------------------------------------------------
    'Historie:      19.02.2008  erstellt
    '-----------------------------------------------------------------------------------
    Public Sub New()
        InitializeComponent()

        Me.Text = "Meldungen"

        ' The grids are built in the constructor, so the rows exist before any fill call, even if
        ' the window has never been shown.
        GridInit(Me.DataGridView1)
        GridInit(Me.DataGridView2)
        GridInit(Me.DataGridView3)
    End Sub
#Region "Grid"
    '-----------------------------------------------------------------------------------
    'Prozedur:      GridInit
    'Beschreibung:  Die Struktur des DataGridView wird festgelegt
    'Parameter:     DataGridView
    'Rückgabewert:
    '-----------------------------------------------------------------------------------
    'Historie:      19.02.2008  erstellt
    '02.09.2008  Plätze 4 und 5 für Ausgabe von "gespeichert" und "gültig" eingefügt
    '-----------------------------------------------------------------------------------
    Private Sub GridInit(ByRef objGrid As DataGridView)
        With objGrid
            'initialize values
            'Add columns
            .Columns.AddRange(New DataGridViewColumn() _
            {New DataGridViewTextBoxColumn, _
             New DataGridViewTextBoxColumn, _
             New DataGridViewTextBoxColumn, _
             New DataGridViewTextBoxColumn, _
             New DataGridViewTextBoxColumn})
            'Properties
            .ReadOnly = True
            ' The headers are hidden, so the legend below the grids is the only key to the
            ' colours.
            .RowHeadersVisible = False
            .ColumnHeadersVisible = False
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .MultiSelect = False
            .AllowUserToResizeRows = False
            .AllowUserToResizeColumns = True
            .AllowUserToOrderColumns = False
            'Fix Columwidths
            .Columns.Item(0).Visible = False
            .Columns.Item(1).Width = 300
            .Columns.Item(2).Width = 20
            .Columns.Item(3).Width = 20
            .Columns.Item(4).Width = 20
            'Name Columns
            .Columns.Item(0).Name = "Index"
            .Columns.Item(1).Name = "Bezeichnung"
            .Columns.Item(2).Name = "Aktuell"
            .Columns.Item(3).Name = "Gespeichert"
            .Columns.Item(4).Name = "Gültig"
            ' Each grid has exactly 32 fixed rows, numbered 0 to 31. Any row index outside that
            ' range fails in the fill methods.
            .Rows.Add(32)
        End With
    End Sub


#End Region


    '-----------------------------------------------------------------------------------
    'Prozedur:      frmM06HTTSMessages_Load
    'Beschreibung:  Initialisierungen nach dem Laden des Formulares
    'Parameter:     none
    'Rückgabewert:  none
    '-----------------------------------------------------------------------------------
    'Historie:      06.09.2007  created
    '-----------------------------------------------------------------------------------
    Private Sub frmM06HTTSMessages_Load(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles MyBase.Load
        ' This clears the row highlight the grids would otherwise show when the window first
        ' appears.
        Try
            'Zeile nicht markieren
            DataGridView1.ClearSelection()
            DataGridView2.ClearSelection()
            DataGridView3.ClearSelection()
        Catch ex As Exception
            'bisher nicht bekannt
        End Try
    End Sub

    '-----------------------------------------------------------------------------------
    'Prozedur:      frmM19HLSMessages_FormClosing
    'Beschreibung:  Verstecken statt schliessen
    'Parameter:     none
    'Rückgabewert:  none
    '-----------------------------------------------------------------------------------
    'Historie:      07.12.2007  created
    '-----------------------------------------------------------------------------------
    Private Sub frmM19HLSMessages_FormClosing(ByVal sender As Object, _
                                              ByVal e As System.Windows.Forms.FormClosingEventArgs) _
                                              Handles Me.FormClosing
        ' When the user closes it, the close is cancelled and the window only hidden, so this one
        ' instance and its row values live on. Reopening it shows the same rows, and callers can
        ' keep filling it while it is hidden.
        If e.CloseReason = CloseReason.UserClosing Then
            Me.Hide()
            e.Cancel = True
        End If
    End Sub

#Region "Allgemeine Methoden"
    '-----------------------------------------------------------------------------------
    'Prozedur:      B2S, Boolean-to-String
    'Beschreibung:  Setzt einen  Boolean-Wert (True, False) in einen String
    'Parameter:     Boolean-Wert
    'Rückgabewert:  "0": False, "1": True
    '-----------------------------------------------------------------------------------
    'Historie:      13.11.2007  created
    '-----------------------------------------------------------------------------------
    Private Function B2S(ByVal bBooleanValue As Boolean) As String
        Dim sString As String = ""
        If bBooleanValue = True Then
            sString = "1"
        Else
            sString = "0"
        End If
        Return sString
    End Function

    '-----------------------------------------------------------------------------------
    'Prozedur:          FillGridRow
    'Beschreibung:      Grid-Zeile ausfüllen
    'Parameter:         Grid: objGrid
    '                   Grid-Zeile: iRow
    '                   Bezeichnung: sName
    '                   Aktueller Status: sActually
    '                   Letzter Status am PC: sSaved
    'Rückgabewert:      none
    '-----------------------------------------------------------------------------------
    'Historie:      19.02.2008  created
    '02.09.2008  Übergabeparameter für "gespeichert" und "gültig" eingefügt
    '-----------------------------------------------------------------------------------
    Private Sub FillGridRow(ByRef objGrid As DataGridView, ByVal iRow As Integer, ByVal sName As String, ByVal sActually As String, ByVal sSaved As String, ByVal sValid As String)
        ' A failure such as a row index outside 0 to 31 is swallowed, and the row keeps its old
        ' values.
        Try
            With objGrid
                ' The values are stored as given. GridColors only marks a cell that holds exactly
                ' "1", as B2S produces.
                .Rows(iRow).Cells(1).Value = sName
                .Rows(iRow).Cells(2).Value = sActually
                .Rows(iRow).Cells(3).Value = sSaved
                .Rows(iRow).Cells(4).Value = sValid
            End With
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' This variant leaves column 4 untouched, so the "valid" cell keeps whatever it held before.
    ''' </summary>
    Private Sub FillGridRowDM(ByRef objGrid As DataGridView, ByVal iRow As Integer, ByVal sName As String, ByVal sActually As String, ByVal sSaved As String)
        Try
            With objGrid
                .Rows(iRow).Cells(1).Value = sName
                .Rows(iRow).Cells(2).Value = sActually
                .Rows(iRow).Cells(3).Value = sSaved
            End With
        Catch ex As Exception

        End Try
    End Sub


    Private Sub GridColors(ByRef objGrid As DataGridView)
        Try
            Dim iCount As Integer
            With objGrid
                For iCount = 0 To .RowCount - 1
                    ' A cell that was never filled holds Nothing, which does not equal "1", so it
                    ' stays white. The name cell is coloured together with the current-state cell.
                    If .Rows(iCount).Cells(2).Value = "1" Then
                        .Rows(iCount).Cells(1).Style.BackColor = Color.Yellow
                        .Rows(iCount).Cells(2).Style.BackColor = Color.Yellow
                    Else
                        .Rows(iCount).Cells(1).Style.BackColor = Color.White
                        .Rows(iCount).Cells(2).Style.BackColor = Color.White
                    End If
                Next

                ' 03.06.2008 - richtige Farbe nach erneutem Öffnen des Fensters
                For iCount = 0 To .RowCount - 1
                    ' The colour is worked out again from the stored value on every call. A row
                    ' therefore shows the right colour after the window is reopened, as long as
                    ' GridColors runs again.
                    If .Rows(iCount).Cells(3).Value = "1" Then
                        .Rows(iCount).Cells(3).Style.BackColor = Color.Orange
                    Else
                        .Rows(iCount).Cells(3).Style.BackColor = Color.White
                    End If
                Next


                For iCount = 0 To .RowCount - 1
                    ' Only the valid cell itself is coloured. Like the saved cell, it does not
                    ' tint the name cell.
                    If .Rows(iCount).Cells(4).Value = "1" Then
                        .Rows(iCount).Cells(4).Style.BackColor = Color.Aqua
                    Else
                        .Rows(iCount).Cells(4).Style.BackColor = Color.White
                    End If
                Next


                'Nicht aktuelle Zeile deaktivieren
                .ClearSelection()
            End With
        Catch ex As Exception
            'bisher nicht bekannt
        End Try
    End Sub

#End Region


    ''' <summary>
    ''' One tick ends a single flash, because the timer is switched off here. The lamp colour is set
    ''' and the timer started elsewhere.
    ''' </summary>
    Private Sub tmrLED_RX_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrLED_RX.Tick
        picLED_RX.BackColor = Color.White
        tmrLED_RX.Enabled = False
    End Sub
End Class
