''' <summary>
''' The form reads its switches from the process's own command line, so each case runs this assembly as
''' a program of its own: Main builds the form with the switches it is given and prints its state.
''' </summary>
Public Class Switches
    Shared Sub Main()
        Dim form As New 微信多开.微信多开()
        form.Show()
        Console.Write(String.Join(" ", form.选项卡.SelectedIndex, form.打开个数滑块.Maximum, form.打开个数滑块.Value,
                                  form.打开个数.Text, form.多开后退出.Checked, form.选项卡.TabCount))
    End Sub

    Shared Function Run(switches As String) As String
        Dim info As New ProcessStartInfo("mono", """" & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "tests.exe") & """ " & switches) With {
            .UseShellExecute = False, .RedirectStandardOutput = True}
        Using started = Process.Start(info)
            Dim output = started.StandardOutput.ReadToEnd()
            started.WaitForExit()
            Return output
        End Using
    End Function

    <Fact>
    Sub EachSwitchSetsTheForm()
        Uninstall()
        Install("WXWork", "Executable", "/opt/WXWork.exe")
        Try
            ' /d5 is more than tab 1 allows, so the count falls back to 2.
            Assert.Equal("1 2 2 2 True 2", Run("/wxwork /d5 /autoend"))
            Assert.Equal("0 5 3 3 False 1", Run("/wechat /d3 /nowxwork"))
        Finally
            Uninstall()
        End Try
    End Sub
End Class
