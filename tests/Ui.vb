' The tests share the form's registry keys, the clients' processes and one display.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests need to act as a user on the form: clicks, dialog answers, the message loop and the
''' registry values that the clients' installers write.
''' </summary>
Module Ui
    ''' <summary>Raises a control's event through its protected On... method, as a click does.</summary>
    Sub Raise(control As Control, method As String, e As EventArgs)
        control.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {e})
    End Sub

    ''' <summary>Answers the next modal dialog with act; the function gives its title and stops waiting.</summary>
    Function OnDialog(act As Action(Of Form)) As Func(Of String)
        Dim title As String = Nothing
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick, Sub()
                                   Dim dialog = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Modal)
                                   If dialog Is Nothing Then Return
                                   timer.Stop()
                                   title = dialog.Text
                                   act(dialog)
                               End Sub
        timer.Start()
        Return Function()
                   timer.Stop()
                   Return title
               End Function
    End Function

    ''' <summary>Runs the message loop, so that the form's timers tick, until done holds or ms have passed.</summary>
    Function WaitFor(done As Func(Of Boolean), Optional ms As Integer = 3000) As Boolean
        Dim watch = Diagnostics.Stopwatch.StartNew()
        While Not done() AndAlso watch.ElapsedMilliseconds < ms
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Return done()
    End Function

    ''' <summary>Writes a value under HKCU\Software\Tencent\name and flushes it, so that another process sees it.</summary>
    Sub Install(name As String, value As String, data As String)
        Using key = Registry.CurrentUser.CreateSubKey("Software\Tencent\" & name)
            key.SetValue(value, data)
            key.Flush()
        End Using
    End Sub

    ''' <summary>The folder of the stand-in clients' launchers, WeChat.exe and WXWork.exe.</summary>
    ReadOnly Property Clients As String = IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs/clients"))

    Function Running(name As String) As Integer
        Return Process.GetProcessesByName(name).Length
    End Function

    ''' <summary>Starts copies of a stand-in client through its launcher, as the program does.</summary>
    Sub StartClients(launcher As String, count As Integer)
        For i = 1 To count
            Process.Start(IO.Path.Combine(Clients, launcher), "/new")
        Next
    End Sub

    Sub EndClients()
        For Each copy In Process.GetProcessesByName("WeChat").Concat(Process.GetProcessesByName("WXWork"))
            copy.Kill()
            copy.WaitForExit()
        Next
    End Sub

    Sub Uninstall()
        Registry.CurrentUser.DeleteSubKeyTree("Software\Tencent", False)
        Registry.CurrentUser.Flush()
    End Sub
End Module
