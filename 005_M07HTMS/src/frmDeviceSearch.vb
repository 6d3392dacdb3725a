''' <summary>
''' Collects device serial numbers from incoming packets into a sorted list without duplicates, and
''' lets the user pick one. Outside code passes raw packets to DataIn, which extracts a 32-bit
''' serial, hands it to FillListbox and flashes the receive LED through Led_RX_On and the timer.
''' Double-clicking an entry or pressing OK stores the selected serial in SerialNumberChoosen, sets
''' DialogResult to OK and closes the form, so the caller reads the property afterwards.
''' </summary>
Public Class frmDeviceSearch
    Dim mclsCR As New CommonRes.clsCommonRes
    Private mSerialNumberChoosen As UInt32
    Friend Property SerialNumberChoosen() As UInt32
        Set(ByVal Value As UInt32)
            mSerialNumberChoosen = Value
        End Set
        Get
            SerialNumberChoosen = mSerialNumberChoosen
        End Get
    End Property
    Private Sub frmDeviceSearch_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Runs on every close path, including Cancel, so an instance shown again starts with an
        ' empty list.
        lstSerialsFound.Items.Clear()
    End Sub
    Private Sub frmDeviceSearch_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim s(0) As String
        ' Captions are taken from the shared string table by position, so these indices must match
        ' that table's layout.
        s = mclsCR.GetStrings
        Me.Text = s(91)
        lblSSerialsFoundLeg.Text = s(213)
        lblDeviceCount.Text = s(214)
        btnOK.Text = s(104)
        btnCancel.Text = s(101)
        lblLED_RX1.Text = s(21)
        ' The visible count label sits exactly over the hidden legend, whose text FillListbox
        ' keeps using as the prefix for the count.
        With lblDeviceCountOut
            .Text = lblDeviceCount.Text
            .Location = lblDeviceCount.Location
        End With
        lblDeviceCount.Visible = False
    End Sub
    Friend Sub DataIn(ByVal aData() As Byte)
        Dim b As Integer
        ' When aData(1) is &HFF the fields start at offset 4 instead of 2.
        If aData(1) = &HFF Then
            b = 4
        Else
            b = 2
        End If
        Try
            ' Only packets whose byte at b+1 is at most 2 yield a serial; any exception, such as a
            ' too-short array, drops the packet silently.
            If aData(b + 1) <= 2 Then
            	' Big-endian serial: with b = 2, bytes 4 to 7 holding 00 01 00 02 give 65536 + 2 =
            	' 65538.
            	FillListbox(aData(2 + b) * 2 ^ 24 + aData(3 + b) * 2 ^ 16 + aData(4 + b) * 2 ^ 8 + aData(5 + b))
            	Led_RX_On()
            End If
        Catch ex As Exception
            
        End Try
    End Sub
    Private Sub FillListbox(ByVal ui32Serial As UInt32)
        Dim i As Integer, bAlreadyListed As Boolean
        bAlreadyListed = False
        Try
            With lstSerialsFound
                For i = 0 To .Items.Count - 1
                    ' Items are stored as strings, so each one is converted back to UInt32 for a
                    ' numeric comparison.
                    If ui32Serial = CType(.Items.Item(i), UInt32) Then bAlreadyListed = True
                Next
                ' A serial already listed only refreshes the count.
                If bAlreadyListed = False Then
                    ' Copies the existing entries plus the new one into an array one larger, sorts
                    ' it numerically and rebuilds the list, so it stays in ascending numeric order
                    ' (9 before 10, which a string sort would reverse).
                    Dim Numbers(0 To .Items.Count) As UInt32
                    For i = 0 To .Items.Count
                        If i = .Items.Count Then
                            Numbers(i) = ui32Serial
                        Else
                            Numbers(i) = CType(.Items.Item(i), UInt32)
                        End If
                        
                    Next
                    Array.Sort(Numbers)
                    .Items.Clear()
                    For i = 0 To Numbers.GetUpperBound(0)
                        .Items.Add(CStr(Numbers(i)))
                    Next
                    'Ordne die eingelesenen Zahlen 
                End If
                lblDeviceCountOut.Text = lblDeviceCount.Text & " " & .Items.Count
            End With
        Catch ex As Exception

        End Try

    End Sub
    Private Sub lstSerialsFound_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstSerialsFound.DoubleClick
        GetSelectedSerialNumber()
    End Sub
    Private Sub GetSelectedSerialNumber()
        Try
            With lstSerialsFound
                If .Items.Count > 0 Then
                    ' With nothing selected nothing happens, and the form stays open.
                    If .SelectedIndex >= 0 Then
                        SerialNumberChoosen = CUInt(.SelectedItem)
                        .Items.Clear()
                        Me.DialogResult = Windows.Forms.DialogResult.OK
                        Me.Close()
                    End If
                End If
            End With
        Catch ex As Exception

        End Try
    End Sub
    Private Sub tmrLED_RX_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrLED_RX.Tick
        picLED_RX.BackColor = Color.White
        ' Disabling the timer makes each flash last one interval; every accepted packet lights the
        ' LED and restarts the timer through Led_RX_On.
        tmrLED_RX.Enabled = False
    End Sub
    Private Sub Led_RX_On()
        picLED_RX.BackColor = Color.Lime
        tmrLED_RX.Enabled = True
    End Sub
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        GetSelectedSerialNumber()
    End Sub
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Closes without setting SerialNumberChoosen or setting DialogResult to OK.
        Me.Close()
    End Sub
End Class
