' Lets the user pick the program's language from flag pictures and option controls. The current
' culture number is read from frmMain when the form is built, and the chosen number is saved back
' through frmMain.SettingCultureNumberSave on OK. The constructor pre-checks the option that
' matches the stored number. LanguageFilter swaps flags for their "not available" pictures
' according to a list of culture numbers, and SetLanguageFilter performs each swap. Only culture
' numbers 1 to 5 and 15 have options that can be saved.
#Region " Imports / Option Statements "
Option Strict Off
Option Explicit On

#End Region

Public Class frmDialogLanguage

    Public Sub New()
        InitializeComponent()
        ' The title and OK caption are copied from labels on frmMainText, so their wording comes
        ' from that form rather than this one.
        Me.Text = frmMainText.Label7.Text
        btnOK.Text = frmMainText.Label10.Text

        ' optLanguage00 is hidden but still receives the check for unmatched culture numbers, so a
        ' stored 0 or 99 leaves no visible option checked, while numbers 6 to 14 and 16 to 18
        ' check nothing at all.
        optLanguage00.Visible = False
        Try
            Select Case frmMain.SettingCultureNumberRead
                Case 1
                    optLanguage01.Checked = True
                Case 2
                    optLanguage02.Checked = True
                Case 3
                    optLanguage03.Checked = True
                Case 4
                    optLanguage04.Checked = True
                Case 5
                    optLanguage05.Checked = True
                Case 15
                    optLanguage15.Checked = True
                Case 6 ' Not implemented
                Case 7 ' Not implemented
                Case 8 ' Not implemented
                Case 9 ' Not implemented
                Case 10 ' Not implemented
                Case 11 ' Not implemented
                Case 12 ' Not implemented
                Case 13 ' Not implemented
                Case 14 ' Not implemented
                Case 16 ' Serbia (Serbian) not supported
                Case 17 ' Serbia (Serbian Cyrillic) not supported
                Case 18 ' Japan not supported
                Case Else
                    optLanguage00.Checked = True
            End Select
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Receives culture numbers whose flags should be replaced. Each entry is converted to Integer
    ''' and matched against the flag pairs, and values without a matching case are ignored. An empty
    ''' array leaves the baseline set by the first five calls.
    ''' </summary>
    Friend Sub LanguageFilter(ByVal aUnsupportedLanguages As Byte())
        ' Take care, that not supported language flags aren't visible
        ' Show the "Not Available" Pictures instead

        Dim i As Integer
        Dim lLanguageCulture As Integer

        Try

            ' The baseline comes first: flags 2, 3, 5 and 15 are shown and flag 4 is replaced, so
            ' the loop below only switches flags off. Running the baseline after the loop would
            ' undo the list.
            SetLanguageFilter(Me.PictureBox02, Me.PictureBox02na, True)
            SetLanguageFilter(Me.PictureBox03, Me.PictureBox03na, True)
            SetLanguageFilter(Me.PictureBox04, Me.PictureBox04na, False)
            SetLanguageFilter(Me.PictureBox05, Me.PictureBox05na, True)
            SetLanguageFilter(Me.PictureBox15, Me.PictureBox15na, True)


            ' For example, the array {3, 15} replaces flags 3 and 15 and leaves flags 2 and 5
            ' visible.
            For i = 0 To aUnsupportedLanguages.GetUpperBound(0)

                lLanguageCulture = CInt(aUnsupportedLanguages(i))

                Select Case lLanguageCulture
                    Case 1
                        Me.optLanguage01.Enabled = True
                    Case 2
                        SetLanguageFilter(Me.PictureBox02, Me.PictureBox02na, False)
                    Case 3
                        SetLanguageFilter(Me.PictureBox03, Me.PictureBox03na, False)
                    Case 4
                        SetLanguageFilter(Me.PictureBox04, Me.PictureBox04na, False)
                    Case 5
                        SetLanguageFilter(Me.PictureBox05, Me.PictureBox05na, False)
                    Case 15
                        SetLanguageFilter(Me.PictureBox15, Me.PictureBox15na, False)
                        ' Do not handle the next cases, because they are not in use
                    Case 16 ' Serbia (Serbian)
                    Case 17 ' Serbia (Serbian Cyrillic)
                    Case 18 ' Japan
                End Select

            Next i

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Puts the replacement picture exactly where the flag sits, then makes exactly one of the pair
    ''' visible, so the swap never shifts the layout.
    ''' </summary>
    Private Sub SetLanguageFilter(ByRef objPictureBoxX As PictureBox, _
                                  ByRef objPictureBoxXna As PictureBox, _
                                  ByVal bLanguageSupported As Boolean)
        ' Show the picture of NonAvailable functions for the unsupported languages

        Try

            With objPictureBoxXna
                .Location = objPictureBoxX.Location
            End With

            objPictureBoxX.Visible = bLanguageSupported
            objPictureBoxXna.Visible = Not bLanguageSupported

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Later tests override earlier ones, so if more than one option were checked, the last one in
    ''' this order would win; with optLanguage15 checked the saved value is 15.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Dim lSettingCultureBuffer As Byte = 0

        If Me.optLanguage01.Checked = True Then lSettingCultureBuffer = 1
        If Me.optLanguage02.Checked = True Then lSettingCultureBuffer = 2
        If Me.optLanguage03.Checked = True Then lSettingCultureBuffer = 3
        If Me.optLanguage04.Checked = True Then lSettingCultureBuffer = 4
        If Me.optLanguage05.Checked = True Then lSettingCultureBuffer = 5
        If Me.optLanguage15.Checked = True Then lSettingCultureBuffer = 15

        ' Zero means no savable option was checked (for instance only the hidden optLanguage00),
        ' so the stored setting stays unchanged and the dialog simply closes.
        If lSettingCultureBuffer > 0 Then

            ': Save the language
            frmMain.SettingCultureNumberSave(lSettingCultureBuffer)

        End If

        ': Close the window
        Me.Close()

    End Sub
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each flag and its replacement picture forward a click to the same option, so the choice
    ''' stays reachable whichever picture is showing.
    ''' </summary>
    Private Sub PictureBox01_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox01.MouseClick
        optLanguage01.Focus()
    End Sub
    Private Sub PictureBox02_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox02.MouseClick
        optLanguage02.Focus()
    End Sub
    Private Sub PictureBox02na_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox02na.MouseClick
        optLanguage02.Focus()
    End Sub
    Private Sub PictureBox03_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox03.MouseClick
        optLanguage03.Focus()
    End Sub
    Private Sub PictureBox03na_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox03na.MouseClick
        optLanguage03.Focus()
    End Sub
    Private Sub PictureBox05_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox05.MouseClick
        optLanguage05.Focus()
    End Sub
    Private Sub PictureBox05na_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox05na.MouseClick
        optLanguage05.Focus()
    End Sub
    Private Sub PictureBox15_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox15.MouseClick
        optLanguage15.Focus()
    End Sub
    Private Sub PictureBox15na_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox15na.MouseClick
        optLanguage15.Focus()
    End Sub
    ''' <summary>
    ''' These two handlers take EventArgs instead of MouseEventArgs, which the Handles clause
    ''' accepts through relaxed delegate conversion.
    ''' </summary>
    Private Sub PictureBox04_MouseClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox04.MouseClick
        optLanguage04.Focus()
    End Sub
    Private Sub PictureBox04na_MouseClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox04na.MouseClick
        optLanguage04.Focus()
    End Sub
End Class
