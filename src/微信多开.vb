' Launches several copies of the desktop WeChat client or of its enterprise edition (the process
' named WXWork) from one form, and ends their running processes. Load reads install paths from the
' current user's registry and applies command-line switches. In silent mode, Load launches through
' MRun and quits before the form is shown. Otherwise 定时器1 polls the running process counts and
' chooses between showing the launch button and the end-process button. Both launch paths read the
' count from the 打开个数 label rather than from the slider, so the slider handlers and Load keep the
' two in step.
Imports System.IO
Imports Microsoft.Win32

Public Class 微信多开

    ''' <summary>
    ''' FileOk fires only when the user accepts a file, so the chosen path can be copied without
    ''' checking the dialog result.
    ''' </summary>
    Private Sub 安装位置对话框1_FileOk(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles 安装位置对话框1.FileOk
        安装位置文本框1.Text = 安装位置对话框1.FileName
    End Sub

    ''' <summary>
    ''' The launch loops parse this label, so it must mirror the slider's value.
    ''' </summary>
    Private Sub 打开个数滑块_ValueChanged(sender As Object, e As EventArgs) Handles 打开个数滑块.ValueChanged
        打开个数.Text = 打开个数滑块.Value
    End Sub

    ''' <summary>
    ''' Switches are matched with IndexOf on the raw command line, so order does not matter, but
    ''' later checks override earlier ones. With both /wechat and /wxwork, the enterprise tab and
    ''' its limit of 2 win. With several /dN switches, the highest one wins.
    ''' </summary>
    Private Sub 微信多开_Load(sender As Object, e As EventArgs) Handles Me.Load
        定时器1.Start()
        '读取运行参数
        Dim 参数 As String = Command()

        '获取注册表 %InstallPath%\WeChat.exe
        Dim wechatPathkey As Microsoft.Win32.RegistryKey = My.Computer.Registry.CurrentUser.OpenSubKey("Software", True).OpenSubKey("Tencent\WeChat")
        ' A key without an InstallPath value makes GetValue return Nothing, and ToString then
        ' throws. The empty catch leaves the text box as designed, and 定时器1 will then show the
        ' not-installed state.
        If wechatPathkey IsNot Nothing Then
            Try
                安装位置文本框1.Text = wechatPathkey.GetValue("InstallPath").ToString() + "\WeChat.exe"
            Catch ex As Exception

            End Try
        End If

        '获取注册表 %InstallPath%\WXWork.exe
        Dim workPathKey As Microsoft.Win32.RegistryKey = My.Computer.Registry.CurrentUser.OpenSubKey("Software", True).OpenSubKey("Tencent\WXWork")
        ' Both a missing key and a missing Executable value remove the enterprise tab, so index 1
        ' is never shown for an install that cannot be located.
        If workPathKey Is Nothing Then
            选项卡.TabPages.Remove(企业微信选项卡)
        Else
            Try

                安装位置文本框2.Text = workPathKey.GetValue("Executable").ToString()
            Catch ex As Exception
                选项卡.TabPages.Remove(企业微信选项卡)
            End Try
        End If

        ' The WeChat tab allows up to 5 copies.
        If 参数.IndexOf("/wechat") <> -1 Then
            选项卡.SelectedIndex = 0
            打开个数滑块.Maximum = 5
        End If

        ' The enterprise tab allows 2 copies, matching the message shown in
        ' 选项卡_SelectedIndexChanged.
        If 参数.IndexOf("/wxwork") <> -1 Then
            选项卡.SelectedIndex = 1
            打开个数滑块.Maximum = 2
        End If
        If 参数.IndexOf("/autoend") <> -1 Then
            多开后退出.Checked = True
        End If
        ' Setting the slider also raises ValueChanged, which writes the label. The label is then
        ' written directly as well.
        If 参数.IndexOf("/d1") <> -1 Then
            打开个数滑块.Value = 1
            打开个数.Text = "1"
        End If
        If 参数.IndexOf("/d2") <> -1 Then
            打开个数滑块.Value = 2
            打开个数.Text = "2"
        End If
        ' When /wxwork has already lowered Maximum to 2, assigning 3 throws, and the catch clamps
        ' both the slider and the label to 2. /d4 and /d5 below follow the same pattern.
        If 参数.IndexOf("/d3") <> -1 Then
            Try
                打开个数滑块.Value = 3
                打开个数.Text = "3"
            Catch ex As Exception
                打开个数滑块.Value = 2
                打开个数.Text = "2"
            End Try
        End If
        If 参数.IndexOf("/d4") <> -1 Then
            Try
                打开个数滑块.Value = 4
                打开个数.Text = "4"
            Catch ex As Exception
                打开个数滑块.Value = 2
                打开个数.Text = "2"
            End Try
        End If
        If 参数.IndexOf("/d5") <> -1 Then
            Try
                打开个数滑块.Value = 5
                打开个数.Text = "5"
            Catch ex As Exception
                打开个数滑块.Value = 2
                打开个数.Text = "2"
            End Try
        End If
        ' This runs after the tab selection, so /nowxwork removes the tab even if /wxwork selected
        ' it.
        If 参数.IndexOf("/nowxwork") <> -1 Then
            选项卡.TabPages.Remove(企业微信选项卡)
        End If

        ' Silent mode runs inside Load. The End statements stop the process before the form ever
        ' appears, and every path through this block ends that way.
        If 参数.IndexOf("/slient") <> -1 Then
            If 选项卡.SelectedIndex = 0 Then
                Dim 运行的微信个数 As Integer = System.Diagnostics.Process.GetProcessesByName("WeChat").Length
                If 运行的微信个数 > 0 Then
                    ' Answering No still launches, so the new copies start alongside the existing
                    ' ones. Only the Yes branch kills the old processes first.
                    If MsgBox("是否关闭当前正在运行的 " & 运行的微信个数 & " 个微信，以打开 " & 打开个数.Text & " 个微信？", MsgBoxStyle.YesNo, "提示") = MsgBoxResult.Yes Then
                        ' The process list is fetched again here, so processes that started after
                        ' the count was taken are also killed.
                        Dim 微信进程组 As System.Diagnostics.Process() = System.Diagnostics.Process.GetProcessesByName("WeChat")
                        For 微信进程 As Integer = 0 To 微信进程组.Length - 1
                            微信进程组(微信进程).Kill()
                        Next
                        MRun()
                    Else
                        MRun()
                    End If
                Else
                    MRun()
                End If
                '本应用退出
                End
            End If

            ' Any selected index other than 0 takes the enterprise path.
            Dim 运行的企业微信个数 As Integer = System.Diagnostics.Process.GetProcessesByName("WXWork").Length
            If 运行的企业微信个数 > 0 Then
                If MsgBox("是否关闭当前正在运行的 " & 运行的企业微信个数 & " 个企业微信，以打开 " & 打开个数.Text & " 个企业微信？", MsgBoxStyle.YesNo, "提示") = MsgBoxResult.Yes Then
                    Dim 企业微信进程组 As System.Diagnostics.Process() = System.Diagnostics.Process.GetProcessesByName("WXWork")
                    For 企业微信进程 As Integer = 0 To 企业微信进程组.Length - 1
                        企业微信进程组(企业微信进程).Kill()
                    Next
                    MRun()
                Else
                    MRun()
                End If
            Else
                MRun()
            End If
            '本应用退出
            End
        End If


    End Sub

    Private Sub 浏览按钮_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles 浏览链接1.LinkClicked
        '选择文件
        Try
            ' The last backslash-separated segment is taken as the file name. For
            ' "C:\Apps\WeChat\WeChat.exe" the segment is "WeChat.exe", and removing it leaves
            ' "C:\Apps\WeChat\" as the initial directory. For an empty text box, Replace receives
            ' an empty search string and throws, so the catch opens the dialog without presets.
            Dim arrHistory = 安装位置文本框1.Text.Split("\")
            Dim Path = 安装位置文本框1.Text.Replace(arrHistory(UBound(arrHistory)), "")
            安装位置对话框1.FileName = arrHistory(UBound(arrHistory))
            安装位置对话框1.InitialDirectory = Path
            安装位置对话框1.ShowDialog()
        Catch ex As Exception
            安装位置对话框1.ShowDialog()
        End Try


    End Sub

    ''' <summary>
    ''' The launch count comes from Int of the label text. A label of "0" runs no iterations, which
    ''' leaves 打开成功 False, so the form stays open.
    ''' </summary>
    Private Sub 多开按钮_Click(sender As Object, e As EventArgs) Handles 多开按钮.Click
        If 选项卡.SelectedIndex = 0 Then
            Dim 执行的程序 As String = 安装位置文本框1.Text
            Dim 打开成功 As Boolean = False
            For i As Integer = 1 To Int(打开个数.Text)
                Try
                    ' Each start passes /new to the target executable. A bad path throws per
                    ' iteration, and the loop keeps trying the remaining iterations.
                    System.Diagnostics.Process.Start(执行的程序, "/new")
                    ' Only the last loop pass decides the final value of 打开成功, so the program
                    ' exits only when the last start succeeded.
                    打开成功 = True
                    提示文字.Text = "已成功打开" & 打开个数.Text & "个微信"
                    提示文字.Visible = True
                    定时器2.Start()
                Catch ex As Exception
                    打开成功 = False
                    提示文字.Text = "多开出现问题"
                    提示文字.Visible = True
                    定时器2.Start()
                End Try
            Next
            ' End terminates the whole application immediately, so nothing after this point runs
            ' when the switch is checked.
            If 多开后退出.Checked = True And 打开成功 = True Then
                End
            End If
        Else
            ' The key is opened read-only here. Writing goes through My.Computer.Registry.SetValue
            ' with the full hive path instead, which needs no writable handle.
            Dim workPathKey As Microsoft.Win32.RegistryKey = My.Computer.Registry.CurrentUser.OpenSubKey("Software\Tencent\WXWork")
            If workPathKey IsNot Nothing Then
                ' The multi_instances DWORD is written as 5 only when the value is absent, so an
                ' existing value is left untouched. After that, both branches launch the same way.
                If workPathKey.GetValue("multi_instances") Is Nothing Then
                    My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Tencent\WXWork", "multi_instances", 5, RegistryValueKind.DWord)
                    Dim 执行的程序 As String = 安装位置文本框2.Text
                    Dim 打开成功 As Boolean = False
                    ' The slider is capped at 2 on this tab, and the label is clamped by
                    ' 选项卡_SelectedIndexChanged, so normally at most two starts happen here.
                    For i As Integer = 1 To Int(打开个数.Text)
                        Try
                            System.Diagnostics.Process.Start(执行的程序, "/new")
                            打开成功 = True
                            提示文字.Text = "已成功打开" & 打开个数.Text & "个企业微信"
                            提示文字.Visible = True
                            定时器2.Start()
                        Catch ex As Exception
                            打开成功 = False
                            提示文字.Text = "多开出现问题"
                            提示文字.Visible = True
                            定时器2.Start()
                        End Try
                    Next
                    If 多开后退出.Checked = True And 打开成功 = True Then
                        End
                    End If
                Else

                    Dim 执行的程序 As String = 安装位置文本框2.Text
                    Dim 打开成功 As Boolean = False
                    For i As Integer = 1 To Int(打开个数.Text)
                        Try
                            System.Diagnostics.Process.Start(执行的程序, "/new")
                            打开成功 = True
                            提示文字.Text = "已成功打开" & 打开个数.Text & "个企业微信"
                            提示文字.Visible = True
                            定时器2.Start()
                        Catch ex As Exception
                            打开成功 = False
                            提示文字.Text = "多开出现问题"
                            提示文字.Visible = True
                            定时器2.Start()
                        End Try
                    Next
                    If 多开后退出.Checked = True And 打开成功 = True Then
                        End
                    End If
                End If
                ' Close is reached only when the key existed and End did not run.
                workPathKey.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Ends every process with the matching name. The status text reports the length of the list
    ''' that was actually killed.
    ''' </summary>
    Private Sub 结束进程按钮_Click(sender As Object, e As EventArgs) Handles 结束进程按钮.Click
        If 选项卡.SelectedIndex = 0 Then
            Dim 运行的微信个数 As Integer = System.Diagnostics.Process.GetProcessesByName("WeChat").Length
            If 运行的微信个数 > 0 Then
                If MsgBox("结束所有微信的进程将关闭当前正在运行的微信", MsgBoxStyle.YesNo, "提示") = MsgBoxResult.Yes Then
                    Dim 微信进程组 As System.Diagnostics.Process() = System.Diagnostics.Process.GetProcessesByName("WeChat")

                    For i As Integer = 0 To 微信进程组.Length - 1
                        微信进程组(i).Kill()
                    Next
                    提示文字.Text = "已结束" & 微信进程组.Length & "个微信进程"
                    提示文字.Visible = True
                    定时器2.Start()
                End If
            End If
        Else

            ' The same flow applies to WXWork processes when the enterprise tab is selected.
            Dim 运行的企业微信个数 As Integer = System.Diagnostics.Process.GetProcessesByName("WXWork").Length
            If 运行的企业微信个数 > 0 Then
                If MsgBox("结束所有微信的进程将关闭当前正在运行的企业微信", MsgBoxStyle.YesNo, "提示") = MsgBoxResult.Yes Then
                    Dim 企业微信进程组 As System.Diagnostics.Process() = System.Diagnostics.Process.GetProcessesByName("WXWork")

                    For i As Integer = 0 To 企业微信进程组.Length - 1
                        企业微信进程组(i).Kill()
                    Next
                    提示文字.Text = "已结束" & 企业微信进程组.Length & "个企业微信进程"
                    提示文字.Visible = True
                    定时器2.Start()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Polls every tick, so the buttons follow processes that start or exit outside this form.
    ''' While any instance of the selected client runs, the launch button is hidden, and more copies
    ''' can only be launched after ending them.
    ''' </summary>
    Private Sub 定时器1_Tick(sender As Object, e As EventArgs) Handles 定时器1.Tick
        多开按钮.Text = "多开" & 选项卡.SelectedTab.Text
        ' Both counts are taken on every tick, but only the one for the selected tab is used.
        Dim 微信个数 As Integer = System.Diagnostics.Process.GetProcessesByName("WeChat").Length
        Dim 企业微信个数 As Integer = System.Diagnostics.Process.GetProcessesByName("WXWork").Length

        If 选项卡.SelectedIndex = 0 Then
            If 微信个数 > 0 Then
                多开按钮.Enabled = False
                多开按钮.Visible = False
                结束进程按钮.Enabled = True
                结束进程按钮.Visible = True
                结束进程按钮.Text = "结束 " & 微信个数 & " 个微信进程"
            Else
                ' The installed check is a case-sensitive substring test on the path text, so a
                ' path whose casing differs counts as not installed.
                If 安装位置文本框1.Text.IndexOf("WeChat.exe") >= 0 Then
                    下载链接1.Visible = False
                    下载图标.Visible = False
                    未安装提示1.Visible = False
                    安装位置文本框1.Visible = True
                    多开按钮.Enabled = True
                    多开按钮.Visible = True
                    结束进程按钮.Enabled = False
                    结束进程按钮.Visible = False
                    结束进程按钮.Text = "结束进程"
                Else
                    提示文字.Text = "微信未安装"
                    提示文字.Visible = True
                    下载链接1.Visible = True
                    下载图标.Visible = True
                    未安装提示1.Visible = True
                    安装位置文本框1.Visible = False
                    多开按钮.Enabled = False
                    多开按钮.Visible = True
                    结束进程按钮.Enabled = False
                    结束进程按钮.Visible = False
                    结束进程按钮.Text = "结束进程"
                End If


            End If
        Else
            If 企业微信个数 > 0 Then
                多开按钮.Enabled = False
                多开按钮.Visible = False
                结束进程按钮.Enabled = True
                结束进程按钮.Visible = True
                结束进程按钮.Text = "结束 " & 企业微信个数 & " 个企业微信进程"
            Else
                ' The enterprise tab uses the same test against WXWork.exe, with its own download
                ' link and hint controls. It shares 下载图标 with the WeChat tab.
                If 安装位置文本框2.Text.IndexOf("WXWork.exe") >= 0 Then
                    下载链接2.Visible = False
                    下载图标.Visible = False
                    未安装提示2.Visible = False
                    安装位置文本框2.Visible = True
                    多开按钮.Enabled = True
                    多开按钮.Visible = True
                    结束进程按钮.Enabled = False
                    结束进程按钮.Visible = False
                    结束进程按钮.Text = "结束进程"
                Else
                    提示文字.Text = "企业微信未安装"
                    提示文字.Visible = True
                    下载链接2.Visible = True
                    下载图标.Visible = True
                    未安装提示2.Visible = True
                    安装位置文本框2.Visible = False
                    多开按钮.Enabled = False
                    多开按钮.Visible = True
                    结束进程按钮.Enabled = False
                    结束进程按钮.Visible = False
                    结束进程按钮.Text = "结束进程"
                End If

            End If
        End If

    End Sub


    ''' <summary>
    ''' Clicking the path box opens the same file dialog as 浏览链接1, with the same presets and the
    ''' same empty-text fallback.
    ''' </summary>
    Private Sub 微信安装位置文本框_MouseClick(sender As Object, e As MouseEventArgs) Handles 安装位置文本框1.MouseClick
        Try
            Dim arrHistory = 安装位置文本框1.Text.Split("\")
            Dim Path = 安装位置文本框1.Text.Replace(arrHistory(UBound(arrHistory)), "")
            安装位置对话框1.FileName = arrHistory(UBound(arrHistory))
            安装位置对话框1.InitialDirectory = Path
            安装位置对话框1.ShowDialog()
        Catch ex As Exception
            安装位置对话框1.ShowDialog()
        End Try


    End Sub

    ''' <summary>
    ''' Moving focus away keeps the path box from being typed into. Edits therefore arrive only
    ''' through the dialog.
    ''' </summary>
    Private Sub 微信安装位置文本框_GotFocus(sender As Object, e As EventArgs) Handles 安装位置文本框1.GotFocus
        浏览链接1.Focus()
    End Sub

    ''' <summary>
    ''' Opens the download page with the shell's default handler. Failures are swallowed.
    ''' </summary>
    Private Sub 下载链接_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles 下载链接1.LinkClicked
        Try
            System.Diagnostics.Process.Start("https://weixin.qq.com", "")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub 关于图标_Click(sender As Object, e As EventArgs) Handles 关于图标.Click
        MsgBox("版本：" & "1.6 巨蟒少年版" & vbNewLine & vbNewLine &
               "运行参数说明 (参数之间使用空格分隔)" & vbNewLine & vbNewLine &
               "　指定程序类型　　/wechat /wxwork" & vbNewLine &
               "　　分别对应微信和企业微信" & vbNewLine & vbNewLine &
               "　指定多开个数　　/d1 /d2 /d3 /d4 /d5" & vbNewLine &
               "　　分别对应1至5个，无此参数默认为1" & vbNewLine & vbNewLine &
               "　多开后退出　　　/autoend" & vbNewLine &
               "　　勾选多开后退出，无此参数不勾选" & vbNewLine & vbNewLine &
               "　静默运行模式　　/slient" & vbNewLine &
               "　　运行不显示窗口，结束进程，打开指定个数后退出" & vbNewLine & vbNewLine &
               "　无企业微信支持　/nowxwork" & vbNewLine &
               "　　隐藏企业微信选项卡" & vbNewLine & vbNewLine &
               "企业微信多开需要写入注册表必要键值，在注册表节点" & vbNewLine &
               "HKEY_CURRENT_USER\Software\Tencent\WXWork" & vbNewLine &
               "下创建键值 multi_instances，该键值官方未公开宣传，" & vbNewLine &
               "可能会在企业微信后续的升级中失效而使多开失效，在" & vbNewLine &
               "未更新的情况下可以使用上面的无企业微信支持参数隐" & vbNewLine &
               "藏企业微信选项卡", , " 版本信息和参数说明")
    End Sub

    ''' <summary>
    ''' Opens the update page in the default handler. Failures are ignored, as in the other link
    ''' handlers.
    ''' </summary>
    Private Sub 检查更新图标_Click(sender As Object, e As EventArgs) Handles 检查更新图标.Click
        Try
            System.Diagnostics.Process.Start("https://www.update-site.example/weixindk.html", "")
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Uses the WScript.Shell COM object through late binding. Saving a shortcut with the same
    ''' desktop name replaces the earlier one.
    ''' </summary>
    Private Sub 创建快捷方式图标_Click(sender As Object, e As EventArgs) Handles 创建快捷方式图标.Click
        Dim poObj 'As Object
        Dim desktop As String
        poObj = CreateObject("WScript.Shell")
        desktop = poObj.SpecialFolders("Desktop") ' 桌面目录
        Dim lnk
        lnk = poObj.CreateShortcut(desktop & "\微信多开.lnk")
        ' The arguments reproduce the current form state for Load to read on the next start. With
        ' the enterprise tab, a slider at 2 and the exit box checked, the result is " /wxwork /d2
        ' /autoend". /slient and /nowxwork are never added.
        Dim Arguments As String = ""
        If 选项卡.SelectedIndex = 0 Then
            Arguments &= " /wechat"
        Else
            Arguments &= " /wxwork"
        End If

        If 打开个数滑块.Value = 1 Then
            Arguments &= " /d1"
        End If
        If 打开个数滑块.Value = 2 Then
            Arguments &= " /d2"
        End If
        If 打开个数滑块.Value = 3 Then
            Arguments &= " /d3"
        End If
        If 打开个数滑块.Value = 4 Then
            Arguments &= " /d4"
        End If
        If 打开个数滑块.Value = 5 Then
            Arguments &= " /d5"
        End If

        If 多开后退出.Checked Then Arguments &= " /autoend"

        With lnk
            .Arguments = Arguments
            .Description = "微信多开用于同时运行多个电脑微信" '描述
            .TargetPath = Application.ExecutablePath '链接
            ' WindowStyle 1 opens the shortcut target in a normal window.
            .WindowStyle = 1 '打开窗口方式
            .WorkingDirectory = Application.StartupPath
            .Save()
        End With

        提示文字.Text = "已创建快捷方式"
        提示文字.Visible = True
        定时器2.Start()
    End Sub

    ''' <summary>
    ''' One-shot timer: the first tick hides the status text and stops itself. Each caller restarts
    ''' it after setting a message.
    ''' </summary>
    Private Sub 定时器2_Tick(sender As Object, e As EventArgs) Handles 定时器2.Tick
        提示文字.Visible = False
        定时器2.Stop()
    End Sub

    ''' <summary>
    ''' Silent-mode launcher. It stops at the first failed start and shows a message box instead of
    ''' using the status label, because the form is never displayed in that mode. It sets the result
    ''' to True on both tabs, even after a failure.
    ''' </summary>
    Function MRun() As Boolean

        If 选项卡.SelectedIndex = 0 Then
            Dim 执行的程序 As String = 安装位置文本框1.Text
            For i As Integer = 1 To Int(打开个数.Text)
                Try
                    System.Diagnostics.Process.Start(执行的程序, "/new")
                Catch ex As Exception
                    MsgBox("多开出现问题，可能是微信安装不正确")
                    Exit For
                End Try
            Next
            MRun = True
        Else
            ' Unlike the enterprise branch of 多开按钮_Click, this path does not check or write the
            ' multi_instances registry value.
            Dim 执行的程序 As String = 安装位置文本框2.Text
            For i As Integer = 1 To Int(打开个数.Text)
                Try
                    System.Diagnostics.Process.Start(执行的程序, "/new")
                Catch ex As Exception
                    MsgBox("多开出现问题，可能是企业微信安装不正确")
                    Exit For
                End Try
            Next
            MRun = True
        End If

    End Function

    ''' <summary>
    ''' 下载图标 is shared by both tabs, so the page it opens is chosen from the selected index.
    ''' </summary>
    Private Sub 下载图标_Click(sender As Object, e As EventArgs) Handles 下载图标.Click
        If 选项卡.SelectedIndex = 0 Then
            Try
                System.Diagnostics.Process.Start("https://weixin.qq.com", "")
            Catch ex As Exception

            End Try
        Else
            Try
                System.Diagnostics.Process.Start("https://qy.weixin.qq.com", "")
            Catch ex As Exception

            End Try
        End If
    End Sub

    Private Sub 企业微信浏览按钮_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles 浏览链接2.LinkClicked
        Try
            Dim arrHistory = 安装位置文本框2.Text.Split("\")
            Dim Path = 安装位置文本框2.Text.Replace(arrHistory(UBound(arrHistory)), "")
            安装位置对话框2.FileName = arrHistory(UBound(arrHistory))
            安装位置对话框2.InitialDirectory = Path
            安装位置对话框2.ShowDialog()
        Catch ex As Exception
            安装位置对话框2.ShowDialog()
        End Try
    End Sub

    Private Sub 企业微信安装位置对话框_FileOk(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles 安装位置对话框2.FileOk
        安装位置文本框2.Text = 安装位置对话框2.FileName
    End Sub

    Private Sub 结束进程按钮_HelpRequested(sender As Object, hlpevent As HelpEventArgs) Handles 结束进程按钮.HelpRequested

    End Sub

    ''' <summary>
    ''' Opens the enterprise download page. Any failure is swallowed.
    ''' </summary>
    Private Sub 企业微信下载链接_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles 下载链接2.LinkClicked
        Try
            System.Diagnostics.Process.Start("https://qy.weixin.qq.com", "")
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' The window title follows the selected tab's caption.
    ''' </summary>
    Private Sub 选项卡_SelectedIndexChanged(sender As Object, e As EventArgs) Handles 选项卡.SelectedIndexChanged
        Me.Text = 选项卡.SelectedTab.Text & "多开"
        If 选项卡.SelectedIndex = 0 Then
            打开个数滑块.Maximum = 5
        Else
            提示文字.Text = "企业微信仅支持多开2个"
            提示文字.Visible = True
            定时器2.Start()
            打开个数滑块.Maximum = 2
            ' The label string is compared numerically through late-bound conversion. Clamping it
            ' keeps the launch loops, which read the label rather than the slider, from starting
            ' more than two copies.
            If 打开个数.Text > 2 Then
                打开个数.Text = 2
            End If
        End If
    End Sub

    ''' <summary>
    ''' Focus moves to the count label so that the enterprise path box is never edited by typing.
    ''' </summary>
    Private Sub 企业微信安装位置文本框_GotFocus(sender As Object, e As EventArgs) Handles 安装位置文本框2.GotFocus
        打开个数.Focus()
    End Sub

    Private Sub 微信多开_DragEnter(sender As Object, e As DragEventArgs) Handles Me.DragEnter
    End Sub
End Class
