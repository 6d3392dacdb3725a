Imports System.XML
Imports System.IO.Ports
Imports M07HTMS.clsTMuSData
Imports M06HTTS.clsMessages
Imports M08HTTSLSN.clsTMU
Imports M11HODA.clsImportExport
Imports System.Math
Imports System.IO
Imports DIAG4.ClsMainModule
Imports DIAG4.clsTMuSData
Imports DIAG4.clsSerialCommunication
Imports DIAG4.clsGeneralSoftware

Partial Class frmTMuS
    Inherits System.Windows.Forms.Form

    Friend Property SerialNumberChoosen As UInteger
        Get
            Return mSerialNumberChoosen
        End Get
        Set(ByVal value As UInteger)
            mSerialNumberChoosen = value
        End Set
    End Property

    ''' <summary>
    ''' Runs before the window closes. With unsaved user-mode device or airflow settings, the user
    ''' must confirm, and the default button is No, which keeps the window open. Otherwise an
    ''' autosave runs when no file is loaded.
    ''' </summary>
    Private Sub frmTMuS_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim MsgId As String = maText(208)
        ' If user have configured settings but forgot to save to device or file
        If mbDeviceSettingsUserMode Or mbAirflowSettingsUserMode Then
            ' Ask the user what he wants to do
            If (MsgBox(MsgId, MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2, gclsTMuSData.DeviceName) = MsgBoxResult.No) Then
                ' Cancelling here also stops FormClosed from firing, so the application keeps
                ' running.
                e.Cancel = True
                ' Leaving here keeps the autosave below from running when the close is cancelled.
                Exit Sub
            End If
        End If
        ' Autosave if last XML file is still active
        Try
            ' The autosave only runs when the loaded file name is empty. When a file is loaded,
            ' nothing is written on close.
            If msLoadedFileName = "" Then
                miAutosaveCounter = 0
                ' Any exception from the autosave is caught and ignored below, so a failed save
                ' never blocks the close.
                AutoSaveXML()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Fires only after FormClosing did not cancel. Closing this window shuts down the whole
    ''' program.
    ''' </summary>
    Private Sub frmTMuS_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        'Call frmMain Close page
        frmMain.CloseProgram()
    End Sub

End Class
