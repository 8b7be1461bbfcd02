' The jobs of ../shared/JOBS.md, each through Form1 as the program shows it. Every test works in a
' temporary working directory, where Form1 reads and writes setting.xml, and closes the notices itself.
Public Class Form1Tests
    Implements IDisposable

    Private ReadOnly startDir As String = Environment.CurrentDirectory
    Private ReadOnly workDir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly notices As New List(Of String)
    Private ReadOnly closer As New Timer With {.Interval = 100}
    Private form As Form1

    Public Sub New()
        Directory.CreateDirectory(workDir)
        Environment.CurrentDirectory = workDir
        ' MessageBox.Show is modal: this timer ticks inside its loop, keeps the notice's text and closes it.
        AddHandler closer.Tick, AddressOf CloseNotices
        closer.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form?.Close()
        closer.Dispose()
        Environment.CurrentDirectory = startDir
        Directory.Delete(workDir, True)
    End Sub

    Private Sub CloseNotices(sender As Object, e As EventArgs)
        For Each notice As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) Not TypeOf f Is Form1).ToList()
            notices.Add(notice.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(notice))
            notice.Close()
        Next
    End Sub

    ' Shows a new Form1, so that its Load reads setting.xml.
    Private Sub OpenForm()
        form?.Close()
        notices.Clear()
        form = New Form1()
        form.Show()
    End Sub

    Private Function Find(Of T As Control)(name As String) As T
        Return CType(form.Controls.Find(name, True)(0), T)
    End Function

    Private Sub Click(button As String)
        notices.Clear()
        Find(Of Button)(button).PerformClick()
    End Sub

    ' What the form shows: the three numbers, the three texts, and whether the second choice of each pair
    ' (right, movable, logout) is checked.
    Private Function Shown() As String
        Return String.Join(",", Find(Of NumericUpDown)("Num_counttime").Value, Find(Of NumericUpDown)("Num_fontsize").Value,
                           Find(Of NumericUpDown)("Num_endwait").Value, Find(Of TextBox)("txtBefore").Text,
                           Find(Of TextBox)("txtAfter").Text, Find(Of TextBox)("txtEndmsg").Text,
                           Find(Of RadioButton)("Rd_right").Checked, Find(Of RadioButton)("Rd_movable").Checked,
                           Find(Of RadioButton)("Rd_logout").Checked)
    End Function

    ' The values of setting.xml's elements that hold no others, in document order.
    Private Shared Function Saved() As String
        Return String.Join(",", XDocument.Load("setting.xml").Descendants().Where(Function(e) Not e.HasElements).Select(Function(e) e.Value))
    End Function

    <Fact>
    Public Sub OpeningWithoutSettingFileKeepsDefaults()
        OpenForm()
        Assert.Equal({"XMLファイルが正常に読み取れないため、既定値を使用します。"}, notices)
        Assert.Equal("60,12,5,残り,分,お疲れさまでした,False,False,True", Shown())
    End Sub

    <Fact>
    Public Sub SaveCreatesSettingFileWithFormValues()
        OpenForm()
        Click("Button3")
        Assert.Equal({"設定用XMLを作成しました。"}, notices)
        Assert.Equal("60,1,0,0,12,5,お疲れさまでした,残り,分", Saved())
    End Sub

    <Fact>
    Public Sub SavedSettingsLoadBack()
        OpenForm()
        Find(Of NumericUpDown)("Num_counttime").Value = 90
        Find(Of NumericUpDown)("Num_fontsize").Value = 20
        Find(Of NumericUpDown)("Num_endwait").Value = 30
        Find(Of TextBox)("txtBefore").Text = "あと"
        Find(Of TextBox)("txtAfter").Text = "分で終了"
        Find(Of TextBox)("txtEndmsg").Text = "また明日"
        Find(Of RadioButton)("Rd_right").Checked = True
        Find(Of RadioButton)("Rd_movable").Checked = True
        Find(Of RadioButton)("Rd_shutdown").Checked = True
        Click("Button3")
        OpenForm()
        Assert.Empty(notices)
        Assert.Equal("90,20,30,あと,分で終了,また明日,True,True,False", Shown())
    End Sub

    <Fact>
    Public Sub SaveUpdatesExistingFileOrLeavesBadOneAsItWas()
        Dim settings = <configration>
                           <SETTING><counttime>10</counttime><logoutmode>0</logoutmode><movable>1</movable>
                               <rightposition>1</rightposition><fontsize>8</fontsize><wait_seconds>3</wait_seconds></SETTING>
                           <TEXT><endmessage>bye</endmessage><beforetext>a</beforetext><aftertext>b</aftertext></TEXT>
                           <note>kept</note><counttime>second</counttime>
                       </configration>
        settings.Save("setting.xml")
        OpenForm()
        Find(Of NumericUpDown)("Num_counttime").Value = 45
        Click("Button3")
        Assert.Equal({"設定用XMLを更新しました。"}, notices)
        Assert.Equal("45,0,1,1,8,3,bye,a,b,kept,second", Saved())

        settings...<aftertext>.Remove()
        settings.Save("setting.xml")
        Dim before = File.ReadAllText("setting.xml")
        Click("Button3")
        Assert.Equal({"setting.xmlの書式が不正です。削除してから試してください"}, notices)
        Assert.Equal(before, File.ReadAllText("setting.xml"))
    End Sub

    <Fact>
    Public Sub StopEndsRunningTimerOrSaysNoneFound()
        ' A shell starts the stand-in and waits for it: Mono names its own children otherwise, and the shell
        ' reaps the killed stand-in. The stand-in takes its name once it runs the copy called sdtimer.
        Dim timer = Process.Start("bash", "-c ""'" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "sdtimer") & "' & wait""")
        Threading.SpinWait.SpinUntil(Function() Process.GetProcessesByName("sdtimer").Any(), 10000)
        OpenForm()
        Click("Button1")
        Assert.Equal({"シャットダウンタイマーを停止します"}, notices)
        Assert.True(timer.WaitForExit(10000))

        Click("Button1")
        Assert.Equal({"シャットダウンタイマーが見つかりません"}, notices)
    End Sub

    ' The key that Button2 opens: the first string that Button2_Click loads (ldstr, a 0x70 token).
    Private Shared Function TimerKey() As String
        Dim method = GetType(Form1).GetMethod("Button2_Click", BindingFlags.NonPublic Or BindingFlags.Instance)
        Dim il = method.GetMethodBody().GetILAsByteArray()
        Dim at = Enumerable.Range(0, il.Length - 4).First(Function(i) il(i) = &H72 AndAlso il(i + 4) = &H70)
        Return method.Module.ResolveString(BitConverter.ToInt32(il, at + 1))
    End Function

    <Fact>
    Public Sub ClearDeletesTimerKeyWithItsSubkeysAndValues()
        Using key = Registry.CurrentUser.CreateSubKey(TimerKey())
            key.SetValue("counttime", 30)
            key.CreateSubKey("window").SetValue("left", 1)
        End Using
        OpenForm()
        Click("Button2")
        Assert.Equal({"レジストリの設定値をクリアします"}, notices)
        Assert.Null(Registry.CurrentUser.OpenSubKey(TimerKey()))

        Click("Button2")
        Assert.Equal({"レジストリの設定値はクリア済です"}, notices)
    End Sub
End Class
