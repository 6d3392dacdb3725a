' Collects device serial numbers from incoming packets into a sorted, duplicate-free list and
' passes the one the user picks back to frmTMuS. DataIn is called from outside with raw packet
' bytes. It finds the payload, hands the serial to FillListbox, and lights the RX LED through
' Led_RX_On; the timer tick turns the LED off again. Double-click and OK both go through
' GetSelectedSerialNumber, which stores the choice and closes the form. FormClosed then copies
' SerialNumberChoosen to frmTMuS on every close path, Cancel included.
Imports System.Windows.Forms
Imports CommonRes


Public Class frmDeviceSearch
    Private mclsCR As New clsCommonRes
    ''' <summary>
    ''' Holds the chosen serial and starts at zero on a new instance; FormClosed reads it through
    ''' SerialNumberChoosen, so it is passed on even when nothing was selected.
    ''' </summary>
    Private mSerialNumberChoosen As UInt32

    Friend Property SerialNumberChoosen() As UInt32
        Get
            Return mSerialNumberChoosen
        End Get
        Set(ByVal value As UInt32)
            mSerialNumberChoosen = value
        End Set
    End Property

    '###################################################################################################################################################################################################

    Private Sub frmDeviceSearch_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Empties the list, so each time the dialog opens the list is rebuilt from newly received
        ' packets.
        lstSerialsFound.Items.Clear()
    End Sub


    Private Sub frmDeviceSearch_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Runs on every close, Cancel included, so frmTMuS gets whatever value was last stored,
        ' not only a new selection.
        frmTMuS.SerialNumberChoosen = SerialNumberChoosen
    End Sub


    '###################################################################################################################################################################################################
    '###################################################################################################################################################################################################
    '####  Commands
    '###################################################################################################################################################################################################
    '###################################################################################################################################################################################################

    Private Sub frmDeviceSearch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim sRes() As String

        ' Captions come from the shared string table by fixed index, so the indices must match
        ' that table's order.
        sRes = mclsCR.GetStrings()

        Me.Text = sRes(91)
        lblSSerialsFoundLeg.Text = sRes(213)
        lblDeviceCount.Text = sRes(214)
        btnOK.Text = sRes(104)
        btnCancel.Text = sRes(101)
        lblLED_RX1.Text = sRes(21)

        ' lblDeviceCountOut takes the place and caption of lblDeviceCount, which is hidden but
        ' still supplies the prefix text FillListbox puts before the count.
        With lblDeviceCountOut
            .Text = lblDeviceCount.Text
            .Location = lblDeviceCount.Location
        End With

        lblDeviceCount.Visible = False
    End Sub

    '###################################################################################################################################################################################################
    '###################################################################################################################################################################################################
    '####  Serial data routines
    '###################################################################################################################################################################################################
    '###################################################################################################################################################################################################


    Friend Sub DataIn(ByVal aData() As Byte)
        Dim offset As Int32

        ' A value of 255 in byte 1 means a 4-byte header, otherwise 2. For example, with
        ' aData(1)=255 the type byte is aData(5) and the serial is read from bytes 6 to 9;
        ' otherwise the type is aData(3) and the serial comes from bytes 4 to 7.
        If aData(1) = 255 Then
            offset = 4
        Else
            offset = 2
        End If

        ' A packet too short for the computed offsets throws inside this block, so it is dropped
        ' without updating the list or the LED.
        Try
            ' Only type bytes 0, 1 and 2 are treated as serial-number replies.
            If aData(offset + 1) <= 2 Then
                FillListbox(System.BitConverter.ToUInt32(aData, offset + 2))
                Led_RX_On()
            End If
        Catch ex As Exception
        End Try
    End Sub


    Private Sub FillListbox(ByVal ui32Serial As UInt32)
        Dim found As Boolean = False
        Dim i As Int32

        Try
            With lstSerialsFound
                ' The items are stored as strings, so each one is converted back to UInt32 for the
                ' duplicate check.
                For i = 0 To .Items.Count - 1
                    If ui32Serial = CUInt(.Items.Item(i)) Then
                        found = True
                    End If
                Next

                If Not found Then

                    ' put actual serialnumbers in Array
                    Dim ae(.Items.Count) As UInt32
                    ' The array has Count+1 slots because VB array bounds are inclusive, and the
                    ' last slot takes the new serial. For example, items 5 and 9 plus a new 7 give
                    ' [5,9,7], which sorts to [5,7,9].
                    For i = 0 To .Items.Count
                        If i = .Items.Count Then
                            ae(i) = ui32Serial
                        Else
                            ae(i) = CType(.Items.Item(i), UInt32)
                        End If
                    Next


                    ' sort array
                    Array.Sort(ae)

                    ' clear and repopulate listbox with sorted content
                    .Items.Clear()
                    ' Sorting the numbers rather than the strings keeps numeric order: 9 comes
                    ' before 10, while a string sort would put "10" first. The count label below
                    ' is refreshed even when the serial was a duplicate.
                    For i = 0 To ae.GetUpperBound(0)
                        .Items.Add(CStr(ae(i)))
                    Next

                End If

                ' update devicecount label
                lblDeviceCountOut.Text = lblDeviceCount.Text & " " & CStr(.Items.Count)
            End With


        Catch ex As Exception
        End Try
    End Sub


    '###################################################################################################################################################################################################
    '###################################################################################################################################################################################################
    '####  LISTBOX double click
    '###################################################################################################################################################################################################
    '###################################################################################################################################################################################################


    Private Sub lstSerialsFound_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstSerialsFound.DoubleClick
        GetSelectedSerialNumber()
    End Sub

    Private Sub GetSelectedSerialNumber()
        Try
            ' Nothing happens without a selection, and the form stays open.
            If Me.lstSerialsFound.Items.Count > 0 AndAlso _
               Me.lstSerialsFound.SelectedIndex >= 0 Then

                ' The selected string is converted back to UInt32. A non-numeric item would throw,
                ' and the exception is swallowed, leaving the form open.
                SerialNumberChoosen = CType(lstSerialsFound.SelectedItem, UInt32)
                Me.lstSerialsFound.Items.Clear()
                Me.Close()
            End If
        Catch ex As Exception
        End Try

    End Sub

    '###################################################################################################################################################################################################
    '###################################################################################################################################################################################################
    '####  Flash LED RX
    '###################################################################################################################################################################################################
    '###################################################################################################################################################################################################

    Private Sub tmrLED_RX_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrLED_RX.Tick
        ' Runs once per flash because the timer disables itself, so the LED goes back to white one
        ' interval after the last Led_RX_On.
        picLED_RX.BackColor = Color.White
        Me.tmrLED_RX.Enabled = False
    End Sub

    Private Sub Led_RX_On()
        picLED_RX.BackColor = Color.Lime
        Me.tmrLED_RX.Enabled = True
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        GetSelectedSerialNumber()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Closes without storing a selection. FormClosed still sends the previously held value to
        ' frmTMuS.
        Me.Close()
    End Sub

End Class
