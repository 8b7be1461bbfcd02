' Lets a user edit the settings of a separate shutdown timer program, stored in setting.xml, and
' also stop that program or clear its registry key. On load, GetParam copies the XML values into
' the public fields and then into the controls. On Button3, SaveXML copies the controls back into
' the same fields and writes them to the file, so both methods must agree on element names and on
' the 1/0 encoding of the three radio choices. Every outcome is reported through MsgShow.
Imports Microsoft.Win32
Imports System.Xml.XPath
Public Class Form1
    ''' <summary>
    ''' These fields are the state shared by GetParam and SaveXML. The three mode fields hold 1 for
    ''' the right, logout or movable option and 0 for its alternative.
    ''' </summary>
    Public nowTime As Integer
    Public logoutMode As Integer
    Public movable As Integer
    Public rightPosition As Integer
    Public txtFontSize As Integer
    Public endWait As Integer
    Public beginStr, afterStr, endMSG As String
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            ' GetProcessesByName returns an empty array when no such process runs, so indexing (0)
            ' throws and the Catch reports that no timer was found. Only the first matching
            ' process is stopped.
            Dim timerProcess As Process = Process.GetProcessesByName("sdtimer")(0)
            ' MessageBox.Show is modal, so the Kill waits until the user dismisses this notice.
            MsgShow("シャットダウンタイマーを停止します")
            timerProcess.Kill()
        Catch ex As Exception
            MsgShow("シャットダウンタイマーが見つかりません")
        End Try
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim regKey As RegistryKey = Nothing
        ' The key is opened writable so its tree can be deleted. OpenSubKey returns Nothing when
        ' the key does not exist, which is reported as already cleared.
        regKey = Registry.CurrentUser.OpenSubKey("Software\AlvaRex\ShutdownTimer", True)
        Dim MsgTxt As String
        If regKey IsNot Nothing Then
            regKey.DeleteSubKeyTree("")
            regKey.Close()
            MsgTxt = "レジストリの設定値をクリアします"
        Else
            MsgTxt = "レジストリの設定値はクリア済です"
        End If
        MsgShow(MsgTxt)
    End Sub
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'フォーム起動時のみ、設定値をXMLから読み込む
        GetParam()
    End Sub
    'フォーム初期化時のみのパラメータ読み込み
    Private Sub GetParam()
        ' The relative path resolves against the process's current directory, which may differ
        ' from the executable's folder.
        If My.Computer.FileSystem.FileExists("setting.xml") Then
            Try
                Dim xdoc As XDocument = XDocument.Load("setting.xml")
                ' Element text is converted implicitly to Integer. A missing element or
                ' non-numeric text throws into the Catch, which says so, and the controls keep
                ' their designer defaults.
                nowTime = xdoc.XPathSelectElement("/configration/SETTING/counttime").Value
                logoutMode = xdoc.XPathSelectElement("/configration/SETTING/logoutmode").Value
                movable = xdoc.XPathSelectElement("/configration/SETTING/movable").Value
                rightPosition = xdoc.XPathSelectElement("/configration/SETTING/rightposition").Value
                txtFontSize = xdoc.XPathSelectElement("/configration/SETTING/fontsize").Value
                endWait = xdoc.XPathSelectElement("/configration/SETTING/wait_seconds").Value
                beginStr = xdoc.XPathSelectElement("/configration/TEXT/beforetext").Value
                afterStr = xdoc.XPathSelectElement("/configration/TEXT/aftertext").Value
                endMSG = xdoc.XPathSelectElement("/configration/TEXT/endmessage").Value
                Num_counttime.Text = nowTime
                Num_fontsize.Text = txtFontSize
                txtBefore.Text = beginStr
                txtAfter.Text = afterStr
                Num_endwait.Text = endWait
                ' Only the value 1 selects the right, logout or movable option. 0 or any other
                ' number selects the alternative, matching the 1/0 that SaveXML writes.
                If rightPosition = 1 Then
                    Rd_right.Checked = True
                Else
                    Rd_left.Checked = True
                End If
                If logoutMode = 1 Then
                    Rd_logout.Checked = True
                Else
                    Rd_shutdown.Checked = True
                End If
                If movable = 1 Then
                    Rd_movable.Checked = True
                Else
                    Rd_notmove.Checked = True
                End If
                txtEndmsg.Text = endMSG
            Catch
                MsgShow("XMLファイルが正常に読み取れないため、既定値を使用します。")
            End Try
        Else
            MsgShow("XMLファイルが正常に読み取れないため、既定値を使用します。")
        End If
    End Sub
    '毎回保存用のXML
    Private Sub SaveXML()
        Dim xmlPath As String = "setting.xml"
        ' The fields are refreshed from the controls first, so both the update branch and the
        ' create branch write the current form state.
        nowTime = Num_counttime.Text
        txtFontSize = Num_fontsize.Text
        endWait = Num_endwait.Text
        beginStr = txtBefore.Text
        afterStr = txtAfter.Text
        endMSG = txtEndmsg.Text
        If Rd_right.Checked = True Then
            rightPosition = 1
        Else
            rightPosition = 0
        End If
        If Rd_movable.Checked = True Then
            movable = 1
        Else
            movable = 0
        End If
        If Rd_logout.Checked = True Then
            logoutMode = 1
        Else
            logoutMode = 0
        End If
        Dim MsgTxt As String
        If My.Computer.FileSystem.FileExists(xmlPath) Then
            'ファイルが存在するとき
            Try
                ' Only the first element with each name anywhere in the document is changed, so
                ' other content in the file is kept. If any element is missing, First throws, the
                ' Catch reports a malformed file, and nothing is saved.
                Dim Doc As XDocument = New XDocument(XElement.Load(xmlPath))
                Doc.Descendants("counttime").First.Value = nowTime
                Doc.Descendants("logoutmode").First.Value = logoutMode
                Doc.Descendants("movable").First.Value = movable
                Doc.Descendants("rightposition").First.Value = rightPosition
                Doc.Descendants("fontsize").First.Value = txtFontSize
                Doc.Descendants("wait_seconds").First.Value = endWait
                Doc.Descendants("endmessage").First.Value = endMSG
                Doc.Descendants("beforetext").First.Value = beginStr
                Doc.Descendants("aftertext").First.Value = afterStr
                Doc.Save(xmlPath)
                MsgTxt = "設定用XMLを更新しました。"
            Catch Exc As Exception
                MsgTxt = "setting.xmlの書式が不正です。削除してから試してください"
            End Try

        Else
            'ファイルが存在しないとき
            Dim NewXDoc As XDocument = New XDocument(
            <configration>
                <SETTING>
                    <counttime><%= nowTime %></counttime>
                    <logoutmode><%= logoutMode %></logoutmode>
                    <movable><%= movable %></movable>
                    <rightposition><%= rightPosition %></rightposition>
                    <fontsize><%= txtFontSize %></fontsize>
                    <wait_seconds><%= endWait %></wait_seconds>
                </SETTING>
                <TEXT>
                    <endmessage><%= endMSG %></endmessage>
                    <beforetext><%= beginStr %></beforetext>
                    <aftertext><%= afterStr %></aftertext>
                </TEXT>
            </configration>
            )
            ' The new file uses the same configration/SETTING and configration/TEXT paths that
            ' GetParam reads, so a file created here loads on the next start.
            NewXDoc.Save(xmlPath)
            MsgTxt = "設定用XMLを作成しました。"
        End If
        MsgShow(MsgTxt)
    End Sub

    '毎回保存クリック
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        SaveXML()
    End Sub
    ''' <summary>
    ''' Every notice uses the same modal OK dialog with an exclamation icon, so each caller pauses
    ''' until the user closes it.
    ''' </summary>
    Private Sub MsgShow(ByVal msgTxt As String)
        MessageBox.Show(msgTxt, "通知", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub
End Class
