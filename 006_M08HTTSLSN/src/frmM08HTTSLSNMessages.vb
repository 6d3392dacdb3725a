''' <summary>
''' Shows status messages in three identical read-only grids, each with 32 rows and five columns;
''' the hidden first column is never filled here, and columns 2 to 4 hold "1" or "0" flag texts. The
''' constructor builds the grids before the form loads. FillGridRow or FillGridRowDM then write
''' texts into a row, and GridColors highlights the flag cells whose text is "1". Because a user
''' close only hides the form, grid contents persist between showings, and a one-shot timer turns
''' the receive indicator back to white.
''' </summary>
Public Class frmM08HTTSLSNMessages

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Me.Text = "Meldungen"

        ' DataGridViews
        GridInit(DataGridView1)
        GridInit(DataGridView2)
        GridInit(DataGridView3)

    End Sub
    ''' <summary>
    ''' Each grid must pass through here exactly once. A second call would append five more columns,
    ''' while the indexes 0 to 4 would still address the first five.
    ''' </summary>
    Private Sub GridInit(ByRef objGrid As DataGridView)

        With objGrid
            .Columns.AddRange( _
                New DataGridViewTextBoxColumn(), _
                New DataGridViewTextBoxColumn(), _
                New DataGridViewTextBoxColumn(), _
                New DataGridViewTextBoxColumn(), _
                New DataGridViewTextBoxColumn _
                )
            .ReadOnly = True
            .RowHeadersVisible = False
            .ColumnHeadersVisible = False
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .MultiSelect = False
            .AllowUserToResizeRows = False
            .AllowUserToResizeColumns = True
            .AllowUserToOrderColumns = False

            ' The flag columns are only 20 pixels wide, which is enough for a single "0" or "1".
            .Columns(0).Visible = False
            .Columns(1).Width = 300
            .Columns(2).Width = 20
            .Columns(3).Width = 20
            .Columns(4).Width = 20


            .Columns(0).Name = "Index"
            .Columns(1).Name = "Bezeichnung"
            .Columns(2).Name = "Aktuell"
            .Columns(3).Name = "Gespeichert"
            .Columns(4).Name = "Gültig"


            ' The 32 rows are created up front, so the fill methods can address row indexes 0 to
            ' 31 directly. A higher index throws, and the fill method's empty Catch swallows the
            ' error.
            .Rows.Add(32)

        End With

    End Sub
    Private Sub frmM08HTTSLSNMessages_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            ' This removes the default current-cell highlight, so no row appears selected when the
            ' form first shows.
            DataGridView1.ClearSelection()
            DataGridView2.ClearSelection()
            DataGridView3.ClearSelection()
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' A close requested by the user is cancelled, so the instance and its grid contents
    ''' survive and the window can be shown again.
    ''' </summary>
    Private Sub frmM08HTTSLSNMessages_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Only closes started by the user are turned into a hide; other close reasons let the form
        ' close normally.
        If (e.CloseReason = CloseReason.UserClosing) Then
            Me.Hide()
            e.Cancel = True
        End If

    End Sub
    ''' <summary>
    ''' Converts a flag into the text that GridColors compares against, so True becomes "1" and
    ''' False becomes "0".
    ''' </summary>
    Private Function B2S(ByVal bBooleanValue As Boolean) As String
        Dim s As String = ""

        If (bBooleanValue = True) Then
            s = "1"
        Else
            s = "0"
        End If

        B2S = s

    End Function
    Private Sub FillGridRow(ByRef objGrid As DataGridView, ByVal iRow As Integer, ByVal sName As String, ByVal sActually As String, ByVal sSaved As String, ByVal sValid As String)

        Try
            With objGrid
                .Rows(iRow).Cells(1).Value = sName
                .Rows(iRow).Cells(2).Value = sActually
                .Rows(iRow).Cells(3).Value = sSaved
                .Rows(iRow).Cells(4).Value = sValid
            End With
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Unlike FillGridRow, this leaves cell 4 untouched, so GridColors colours that cell from
    ''' whatever value it held before.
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
        Dim r As Integer

        Try
            With objGrid
                'aktuell
                For r = 0 To .RowCount - 1
                    ' An empty cell compares as an empty string, not "1", so it turns white. For
                    ' example, a row whose Aktuell is "1" gets yellow name and Aktuell cells.
                    If (.Rows(r).Cells(2).Value = "1") Then
                        .Rows(r).Cells(1).Style.BackColor = Color.Yellow
                        .Rows(r).Cells(2).Style.BackColor = Color.Yellow
                    Else
                        .Rows(r).Cells(1).Style.BackColor = Color.White
                        .Rows(r).Cells(2).Style.BackColor = Color.White
                    End If
                Next

                'gespeichert
                For r = 0 To .RowCount - 1
                    If (.Rows(r).Cells(3).Value = "1") Then
                        .Rows(r).Cells(3).Style.BackColor = Color.Orange
                    Else
                        .Rows(r).Cells(3).Style.BackColor = Color.White
                    End If
                Next
                'wirksam
                For r = 0 To .RowCount - 1
                    If (.Rows(r).Cells(4).Value = "1") Then
                        .Rows(r).Cells(4).Style.BackColor = Color.Aqua
                    Else
                        .Rows(r).Cells(4).Style.BackColor = Color.White
                    End If
                Next

                ' Clearing the selection keeps the full-row selection highlight from covering the
                ' new flag colours.
                .ClearSelection()
            End With
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Disabling the timer makes it fire once per enabling, so whatever lights the indicator must
    ''' enable the timer again.
    ''' </summary>
    Private Sub tmrLED_RX_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrLED_RX.Tick
        picLED_RX.BackColor = Color.White
        tmrLED_RX.Enabled = False

    End Sub

End Class
