Imports System.Reflection

''' <summary>Reflection helpers the display tests share: the forms' members are Friend or Private.</summary>
Friend Module TestSupport

    Friend Const BF_ALL As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public

    ''' <summary>A property's or field's value.</summary>
    Friend Function Member(o As Object, sName As String) As Object
        Dim pi = o.GetType().GetProperty(sName, BF_ALL)
        If pi IsNot Nothing Then Return pi.GetValue(o, Nothing)
        Return o.GetType().GetField(sName, BF_ALL).GetValue(o)
    End Function

    ''' <summary>Calls a control's protected On... method, as the control does on the event.</summary>
    Friend Sub Raise(o As Object, sMethod As String, e As EventArgs)
        o.GetType().GetMethod(sMethod, BF_ALL).Invoke(o, New Object() {e})
    End Sub

    ''' <summary>Runs a control's Paint handlers on a small bitmap.</summary>
    Friend Sub Paint(ctl As Control)
        Using b As New Bitmap(10, 10), g = Graphics.FromImage(b)
            Raise(ctl, "OnPaint", New PaintEventArgs(g, New Rectangle(0, 0, 10, 10)))
        End Using
    End Sub

    ''' <summary>Mono's file dialog opens on its last folder, or on the desktop folder once that is gone,
    ''' and its Save button refuses a current folder that does not exist with a message box that the
    ''' tests' answering timers cannot reach while they click: the desktop folder is made first.</summary>
    Friend Sub MakeDesktopFolder()
        IO.Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory))
    End Sub

End Module
