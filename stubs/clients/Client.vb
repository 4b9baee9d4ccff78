' Stand-in for the desktop chat client and its enterprise edition, which are host programs that these
' machines do not have. The launchers WeChat.exe and WXWork.exe beside this file run it under either name;
' it stays running until it is ended. With /install it records the launchers in the registry, as the
' clients' installers do, and exits.
Module Client
    Sub Main(args As String())
        If args.Contains("/install") Then
            Dim folder = IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", ".."))
            Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\Tencent\WeChat", "InstallPath", folder)
            Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\Tencent\WXWork", "Executable", IO.Path.Combine(folder, "WXWork.exe"))
            Return
        End If
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub
End Module
