''' <summary>One test for each job of the window, through the form as the program builds it.</summary>
Public Class FormTests
    Implements IDisposable

    ReadOnly folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "wechat-tests")
    ''' <summary>
    ''' xUnit builds a new instance for each test, and this field is set before the constructor body
    ''' runs, so the form exists before Uninstall. It reads the registry only once Open shows it,
    ''' which is why tests call Install before Open.
    ''' </summary>
    ReadOnly form As New 微信多开.微信多开()

    Sub New()
        ' Clears the Tencent keys that an earlier failed run may have left behind.
        Uninstall()
        IO.Directory.CreateDirectory(folder)
        ' An empty WeChat.exe is enough for the form's path check; only the launchers in Clients
        ' are ever run.
        IO.File.WriteAllText(IO.Path.Combine(folder, "WeChat.exe"), "")
    End Sub

    Sub Dispose() Implements IDisposable.Dispose
        ' The form is disposed, then the client copies are killed, then the keys are removed, so
        ' the next test starts with no copies running and no keys.
        form.Dispose()
        EndClients()
        Uninstall()
    End Sub

    Sub Open()
        form.Show()
        ' Pumps the messages queued by Show, so that the form's load work is finished before any
        ' assert.
        Application.DoEvents()
    End Sub

    <Fact>
    Sub Start_ReadsThePathsFromTheRegistry()
        Install("WeChat", "InstallPath", folder)
        Install("WXWork", "Executable", "/opt/WXWork.exe")
        Open()
        ' The folder from InstallPath gets \WeChat.exe appended, while WXWork's Executable is
        ' taken as the whole path.
        Assert.Equal(folder & "\WeChat.exe", form.安装位置文本框1.Text)
        Assert.Equal("/opt/WXWork.exe", form.安装位置文本框2.Text)
        Assert.Equal(2, form.选项卡.TabCount)
        Assert.Equal(0, form.选项卡.SelectedIndex)
    End Sub

    <Fact>
    Sub Start_RemovesTheEnterpriseTab_WithoutItsKeyOrItsValue()
        Open()
        Assert.Equal(1, form.选项卡.TabCount)
        ' A second form shows that a multi_instances value alone does not bring the enterprise tab
        ' back.
        Install("WXWork", "multi_instances", "5")
        Dim second As New 微信多开.微信多开()
        second.Show()
        Assert.Equal(1, second.选项卡.TabCount)
        second.Dispose()
    End Sub

    <Fact>
    Sub ChooseTheInstallLocation_OkPutsThePathInTheBox_CancelLeavesIt()
        Install("WeChat", "InstallPath", folder)
        Open()
        Dim chosen = IO.Path.Combine(folder, "x86", "WeChat.exe")
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(chosen))
        IO.File.WriteAllText(chosen, "")
        ' Catches the file name that the dialog opened with, before the handler overwrites it.
        Dim preset As String = Nothing
        ' The dialog opens with the box's file name; the user picks another WeChat.exe and opens it.
        Dim title = OnDialog(Sub(dialog)
                                 ' The file-name box is found as the combo box whose text ends in
                                 ' ".exe".
                                 Dim name = dialog.Controls.OfType(Of ComboBox)().First(Function(box) box.Text.EndsWith(".exe"))
                                 preset = name.Text
                                 name.Text = chosen
                                 dialog.Controls.OfType(Of Button)().First(Function(button) button.Text = "Open").PerformClick()
                             End Sub)
        ' The link-click event needs a link; Links(0) is the label's only link.
        Raise(form.浏览链接1, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(form.浏览链接1.Links(0)))
        Assert.Equal("微信安装位置", title())
        Assert.Equal("WeChat.exe", preset)
        Assert.Equal(chosen, form.安装位置文本框1.Text)

        form.安装位置文本框1.Text = "C:\WeChat\WeChat.exe"
        title = OnDialog(Sub(dialog) dialog.DialogResult = DialogResult.Cancel)
        ' Clicking the box itself opens the same dialog, and Cancel leaves the typed path as it
        ' was.
        Raise(form.安装位置文本框1, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        Assert.Equal("微信安装位置", title())
        Assert.Equal("C:\WeChat\WeChat.exe", form.安装位置文本框1.Text)
    End Sub

    <Fact>
    Sub CountAndTab_TheEnterpriseTabCapsTheCountAtTwo()
        Install("WXWork", "Executable", "/opt/WXWork.exe")
        Open()
        form.打开个数滑块.Value = 4
        Assert.Equal("4", form.打开个数.Text)
        ' Tab 1 sets Maximum to 2, which clamps the value 4 down to 2, so the count label reads
        ' "2".
        form.选项卡.SelectedIndex = 1
        Assert.Equal(2, form.打开个数滑块.Maximum)
        Assert.Equal("2", form.打开个数.Text)
        Assert.Equal("企业微信仅支持多开2个", form.提示文字.Text)
        Assert.Equal("企业微信多开", form.Text)
        form.选项卡.SelectedIndex = 0
        Assert.Equal(5, form.打开个数滑块.Maximum)
        Assert.Equal("微信多开", form.Text)
    End Sub

    <Fact>
    Sub Status_ShowsTheNotInstalledHint_UntilTheBoxHoldsWeChatExe()
        Open()
        ' The status is updated on the form's timer, so the test pumps messages until it changes.
        Assert.True(WaitFor(Function() form.未安装提示1.Visible))
        Assert.True(form.下载链接1.Visible)
        Assert.True(form.下载图标.Visible)
        Assert.False(form.多开按钮.Enabled)
        form.安装位置文本框1.Text = folder & "\WeChat.exe"
        Assert.True(WaitFor(Function() form.多开按钮.Enabled))
        Assert.False(form.未安装提示1.Visible)
        Assert.False(form.下载图标.Visible)
        StartClients("WeChat.exe", 2)
        ' Starting two processes can take a while, hence the 10-second wait.
        Assert.True(WaitFor(Function() form.结束进程按钮.Text = "结束 2 个微信进程", 10000))
        Assert.True(form.结束进程按钮.Visible)
        Assert.False(form.多开按钮.Visible)
    End Sub

    <Fact>
    Sub Launch_StartsTheCountOfCopies_OrTellsOfAFailedStart()
        Install("WeChat", "InstallPath", Clients)
        Open()
        form.打开个数滑块.Value = 3
        Raise(form.多开按钮, "OnClick", EventArgs.Empty)
        Assert.True(WaitFor(Function() Running("WeChat") = 3, 10000))
        Assert.Equal("已成功打开3个微信", form.提示文字.Text)

        form.安装位置文本框1.Text = folder & "\missing\WeChat.exe"
        Raise(form.多开按钮, "OnClick", EventArgs.Empty)
        ' The test checks at once, without waiting, so the failure message must be set during the
        ' click.
        Assert.Equal("多开出现问题", form.提示文字.Text)
    End Sub

    <Fact>
    Sub Launch_OnTheEnterpriseTab_WritesMultiInstancesOnlyWhenMissing()
        Install("WXWork", "Executable", IO.Path.Combine(Clients, "WXWork.exe"))
        Open()
        form.选项卡.SelectedIndex = 1
        form.打开个数滑块.Value = 2
        Raise(form.多开按钮, "OnClick", EventArgs.Empty)
        Assert.True(WaitFor(Function() Running("WXWork") = 2, 10000))
        Assert.Equal("已成功打开2个企业微信", form.提示文字.Text)
        Using key = Registry.CurrentUser.OpenSubKey("Software\Tencent\WXWork", True)
            ' The key had no multi_instances, so the launch wrote a DWord 5. The test then sets it
            ' to 7, and the second launch must leave the 7 in place.
            Assert.Equal(5, key.GetValue("multi_instances"))
            Assert.Equal(RegistryValueKind.DWord, key.GetValueKind("multi_instances"))
            key.SetValue("multi_instances", 7, RegistryValueKind.DWord)
        End Using

        ' All copies are ended so that the second launch is counted from zero.
        EndClients()
        Raise(form.多开按钮, "OnClick", EventArgs.Empty)
        Assert.True(WaitFor(Function() Running("WXWork") = 2, 10000))
        Assert.Equal(7, Registry.CurrentUser.OpenSubKey("Software\Tencent\WXWork").GetValue("multi_instances"))
    End Sub

    <Fact>
    Sub End_AfterYesEndsEveryCopy()
        Install("WeChat", "InstallPath", Clients)
        StartClients("WeChat.exe", 2)
        Assert.True(WaitFor(Function() Running("WeChat") = 2, 10000))
        Open()
        Dim title = OnDialog(Sub(dialog) dialog.DialogResult = DialogResult.Yes)
        Raise(form.结束进程按钮, "OnClick", EventArgs.Empty)
        Assert.Equal("提示", title())
        Assert.True(WaitFor(Function() Running("WeChat") = 0))
        Assert.Equal("已结束2个微信进程", form.提示文字.Text)
    End Sub

    <Fact>
    Sub SilentMode_StartsTheCopiesAndExitsWithoutAWindow()
        Install("WXWork", "Executable", IO.Path.Combine(Clients, "WXWork.exe"))
        ' Runs the built program under mono with its switches; the program must exit within 20
        ' seconds, since no user is there to close a window.
        Using program = Process.Start("mono", """" & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "part.exe") & """ /slient /wxwork /d2")
            Assert.True(program.WaitForExit(20000))
        End Using
        ' The started copies keep running after the program exits.
        Assert.True(WaitFor(Function() Running("WXWork") = 2, 10000))
    End Sub

    <Fact>
    Sub About_ShowsTheVersionBox()
        Open()
        Dim title = OnDialog(Sub(dialog) dialog.DialogResult = DialogResult.OK)
        Raise(form.关于图标, "OnClick", EventArgs.Empty)
        ' The expected title starts with a space, just as the form sets it.
        Assert.Equal(" 版本信息和参数说明", title())
    End Sub

    <Fact>
    Sub Shortcut_SavesTheSwitchesForTheTabTheCountAndTheExit()
        Install("WXWork", "Executable", IO.Path.Combine(Clients, "WXWork.exe"))
        Open()
        form.选项卡.SelectedIndex = 1
        form.打开个数滑块.Value = 2
        form.多开后退出.Checked = True
        Raise(form.创建快捷方式图标, "OnClick", EventArgs.Empty)
        Dim shortcut = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory), "微信多开.lnk")
        Dim lines = IO.File.ReadAllLines(shortcut)
        ' The shortcut is deleted before the asserts, so a failed assert does not leave it on the
        ' desktop.
        IO.File.Delete(shortcut)
        Assert.Contains("Arguments= /wxwork /d2 /autoend", lines)
        Assert.Contains("TargetPath=" & Application.ExecutablePath, lines)
        Assert.Equal("已创建快捷方式", form.提示文字.Text)
    End Sub

    <Fact>
    Sub Tip_HidesItselfAfterFiveSeconds()
        Install("WXWork", "Executable", "/opt/WXWork.exe")
        Open()
        form.选项卡.SelectedIndex = 1
        Dim shown = Diagnostics.Stopwatch.StartNew()
        Assert.True(form.提示文字.Visible)
        Assert.True(WaitFor(Function() Not form.提示文字.Visible, 8000))
        ' The range around five seconds allows for the timer's interval and the 20 ms polling.
        Assert.InRange(shown.ElapsedMilliseconds, 4000, 7000)
    End Sub
End Class
