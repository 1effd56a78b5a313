Imports System.Diagnostics
Imports Program = 水泳競技大会システム

Public Class CT2000Tests

    ''' <summary>The device stand-in on a port of its own, ready to send its channel and time pairs.</summary>
    Private Shared Function Device(port As String, ParamArray pairs As String()) As MonoForms.Process
        ' Runs CT2000.exe under mono with the port and the channel/time pairs as arguments; input
        ' and output are redirected so the test can wait for the device and then tell it to send.
        Dim started As New MonoForms.Process With {.StartInfo = New ProcessStartInfo("mono", "CT2000.exe " & port & " " & String.Join(" ", pairs)) With {
            .UseShellExecute = False, .RedirectStandardInput = True, .RedirectStandardOutput = True}}
        started.Start()
        ' Waits for the device's first line, so the port exists before the screen fills its port
        ' list.
        Assert.StartsWith("CT2000 ready", started.StandardOutput.ReadLine())
        Return started
    End Function

    <Fact>
    Sub 取込フォームは装置のタイムをチャンネルごとに表示して保存し_CT2000取込が組のレーンに入れる()
        Dim port As String = "/dev/ttyUSB7"
        ' Channel 3 gets 00:30.50 and channel 1 gets 00:35.00, with channel 1 sent last.
        Dim ct2000 As MonoForms.Process = Device(port, "3", "00:30.50", "1", "00:35.00")
        Try
            Ui.Run(Sub()
                       Dim results = ResultsTests.OpenResults()
                       results.取込フォーム起動.PerformClick()
                       Dim form = App.Screen(Of F_CT2000取込)()
                       Assert.Contains(port, form.cmbPortName.Items.Cast(Of String)())
                       form.cmbPortName.SelectedItem = port
                       form.ConnectButton.PerformClick()
                       Assert.Equal("切断", form.ConnectButton.Text)
                       form.プロジェクター出力.PerformClick()
                       ' A flushed line on the device's input is what the test sends to start the
                       ' pairs.
                       ct2000.StandardInput.WriteLine()
                       ct2000.StandardInput.Flush()
                       Dim until As DateTime = DateTime.Now.AddSeconds(10)
                       ' Polls for up to 10 seconds, while Ui.Wait lets received data reach the
                       ' screen; the loop stops once row 0 (channel 1), which is sent last, shows
                       ' a count of 1.
                       Do While DateTime.Now < until AndAlso form.Lap.Rows(0).Cells(1).Value.ToString() <> "1"
                           Ui.Wait(50)
                       Loop
                       ' Rows follow channel order, so channel 3 is row 2; times appear
                       ' right-aligned in eight characters.
                       Assert.Equal("   30.50", form.Lap.Rows(2).Cells(2).Value)
                       Assert.Equal("   35.00", form.Lap.Rows(0).Cells(2).Value)
                       Assert.Equal("1", Program.My.MyProject.Forms.F_プロジェクター出力.Count3.Text)
                       Assert.Equal("   35.00", Program.My.MyProject.Forms.F_プロジェクター出力.Time1.Text)
                       ' The form has also saved each channel's count and first lap to
                       ' T_ct2000取り込み.
                       Assert.Equal({"1,   35.00", "1,   30.50"}, App.Rows("SELECT カウンタ, Lap1 FROM T_ct2000取り込み WHERE CH IN (1, 3) ORDER BY CH").Rows.Cast(Of DataRow)().Select(Function(r) String.Join(",", r.ItemArray)))

                       results.CT2000取込.PerformClick()
                       ' CT2000取込 on the results screen copies the device times into the current
                       ' heat's lanes.
                       Assert.Equal("   30.50", results.スタートリスト.Controls(2).Controls("ゴールタイム2").Text)
                       results.次組.PerformClick()
                       ' Moving to the next heat saves the times to entries 4 and 8; only entry 8,
                       ' at 30.50, gets the 大会新 mark.
                       Assert.Equal({"4,   35.00,", "8,   30.50,○"}, App.Rows("SELECT エントリー番号, ゴールタイム, 大会新 FROM T_エントリー情報 WHERE エントリー番号 IN (4, 8) ORDER BY エントリー番号").Rows.Cast(Of DataRow)().Select(Function(r) String.Join(",", r.ItemArray)))

                       form.リセット.PerformClick()
                       Assert.Equal("", Program.My.MyProject.Forms.F_プロジェクター出力.Time1.Text)
                       ' After reset, channel 3's counter is 0 and its Lap1 is empty or NULL,
                       ' since both join as "".
                       Assert.Equal("0,", String.Join(",", App.Rows("SELECT カウンタ, Lap1 FROM T_ct2000取り込み WHERE CH = 3").Rows(0).ItemArray))
                       form.ExitButton.PerformClick()
                       Assert.False(App.Shown(Of F_CT2000取込)())
                       Assert.True(results.取込フォーム起動.Enabled)
                   End Sub)
        Finally
            ' This runs in Finally so the device is always ended: closing its input lets it exit,
            ' and the wait is capped at 5 seconds.
            ct2000.StandardInput.Close()
            ct2000.WaitForExit(5000)
        End Try
    End Sub
End Class
