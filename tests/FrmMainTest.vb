<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program's own default instances, as a user clicking the main form would.
''' </summary>
Public Class FrmMainTest

    ''' <summary>
    ''' Closes every open form, then shows a fresh main form. ToArray copies the collection first,
    ''' because closing a form removes it from OpenForms while the loop is walking it.
    ''' </summary>
    Private Function ShowMain() As FrmMain
        ' A failed test may have left its forms open.
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            f.Close()
        Next
        ' These are the same default instances the program reaches by form name, as in
        ' FrmKeyenceSndCmd.Show().
        ShowMain = PLCSIM.My.MyProject.Forms.FrmMain
        ShowMain.Show()
    End Function

    <Fact>
    Public Sub StartOpensMonitoringScreenAtSyncMode()
        Dim frm As FrmMain = ShowMain()
        Assert.True(frm.Visible)

        ' The monitoring screen reads G_SyncMode when it opens: 2 selects the last of its three
        ' modes.
        G_SyncMode = 2
        frm.btnDORTATRO.PerformClick()
        Dim dort As FrmDORTATRO = PLCSIM.My.MyProject.Forms.FrmDORTATRO
        Assert.True(dort.Visible)
        Assert.Equal("", dort.txtSUII.Text & dort.txtRYUURYOU.Text & dort.txtPH.Text & dort.txtCHROM.Text)
        Assert.Equal(3, dort.cmbMode.Items.Count)
        Assert.Equal(2, dort.cmbMode.SelectedIndex)
        dort.Close()

        ' 3 lies outside the range 0 to 2, and the screen falls back to the first mode.
        G_SyncMode = 3
        frm.btnDORTATRO.PerformClick()
        Assert.Equal(0, PLCSIM.My.MyProject.Forms.FrmDORTATRO.cmbMode.SelectedIndex)
        PLCSIM.My.MyProject.Forms.FrmDORTATRO.Close()
        frm.Close()
    End Sub

    <Fact>
    Public Sub ChosenModeIsSelectedWhenReopened()
        Dim frm As FrmMain = ShowMain()
        G_SyncMode = 0
        frm.btnDORTATRO.PerformClick()
        ' The chosen index has to survive closing the form and be selected again on reopening.
        PLCSIM.My.MyProject.Forms.FrmDORTATRO.cmbMode.SelectedIndex = 2
        PLCSIM.My.MyProject.Forms.FrmDORTATRO.Close()

        frm.btnDORTATRO.PerformClick()
        Assert.Equal(2, PLCSIM.My.MyProject.Forms.FrmDORTATRO.cmbMode.SelectedIndex)
        PLCSIM.My.MyProject.Forms.FrmDORTATRO.Close()
        frm.Close()
    End Sub

    <Fact>
    Public Sub KeyenceCommandsReachThePlcAndRepliesAreLogged()
        Dim frm As FrmMain = ShowMain()
        frm.btnKeyence.PerformClick()
        Dim snd As FrmKeyenceSndCmd = PLCSIM.My.MyProject.Forms.FrmKeyenceSndCmd
        ' btnKeyence_Click shows the Keyence screen, which raises the open flag, and it enables
        ' Start.
        Assert.True(G_IF_FrmKeyenceSndCmd)
        Assert.True(frm.btnStart.Enabled)

        ' Nothing listens on a port just freed: Start fails, and a command is not sent.
        Dim closed As New TcpListener(IPAddress.Loopback, 0)
        closed.Start()
        frm.txtHost.Text = "127.0.0.1"
        frm.txtPort.Text = CType(closed.LocalEndpoint, IPEndPoint).Port.ToString()
        closed.Stop()
        frm.btnStart.PerformClick()
        Assert.Contains("接続失敗", frm.txtLog.Text)
        snd.btnCmdST.PerformClick()
        ' Because Loc_Client is still Nothing, the ST command for relay MR00000 is only logged,
        ' never sent.
        Assert.Contains("未接続のため送信しません: ST MR00000", frm.txtLog.Text)

        ' The PLC answers the first five commands, then hangs up.
        Dim plc As New TcpListener(IPAddress.Loopback, 0)
        plc.Start()
        Dim received As New List(Of String)
        ' Reads bytes up to CR, records each command, and replies "OK" plus the count plus CR LF,
        ' so the third command gets "OK3". After five commands it leaves Using, which closes the
        ' socket.
        Dim server As New Thread(
            Sub()
                Using client As TcpClient = plc.AcceptTcpClient()
                    Dim stream As NetworkStream = client.GetStream()
                    Dim line As New StringBuilder()
                    Do While received.Count < 5
                        Dim b As Integer = stream.ReadByte()
                        If b < 0 Then Exit Do
                        If b <> 13 Then
                            line.Append(Chr(b))
                            Continue Do
                        End If
                        received.Add(line.ToString())
                        line.Clear()
                        Dim reply() As Byte = Encoding.ASCII.GetBytes("OK" & received.Count & vbCrLf)
                        stream.Write(reply, 0, reply.Length)
                    Loop
                End Using
            End Sub)
        ' As a background thread, a stuck server cannot keep the test process alive.
        server.IsBackground = True
        server.Start()
        frm.txtPort.Text = CType(plc.LocalEndpoint, IPEndPoint).Port.ToString()
        frm.btnStart.PerformClick()
        snd.btnCmdST.PerformClick()
        snd.btnCmdRS.PerformClick()
        snd.btnCmdWR.PerformClick()
        snd.btnCmdWRS.PerformClick()
        snd.btnCmdRD.PerformClick()
        ' Each click has already waited for its reply. Join waits at most 5 s for the server to
        ' finish, so reading the received list is then safe.
        server.Join(5000)
        ' The fields come from ModKV_L20V zero-padded to five digits, and WRS carries ten data
        ' words.
        Assert.Equal({"ST MR00000", "RS MR00000", "WR DM00000.U 00000",
                      "WRS DM00000.U 00000 00000 00000 00000 00000 00000 00000 00000 00000 00000",
                      "RD DM00000.D"}, received)
        For i = 1 To 5
            ' DoLog adds CR LF after the trimmed reply, so each reply ends its own log line.
            Assert.Contains("受信: OK" & i & vbCrLf, frm.txtLog.Text)
        Next
        ' The server has hung up by now. The sixth command reads -1 or fails, and it is logged as
        ' "応答なし".
        snd.btnCmdST.PerformClick()
        Assert.Contains("応答なし", frm.txtLog.Text)
        plc.Stop()

        snd.Close()
        ' Closing the Keyence screen clears the flag, disables Start and puts listen mode back to
        ' 0.
        Assert.False(G_IF_FrmKeyenceSndCmd)
        Assert.False(frm.btnStart.Enabled)
        Assert.Equal(0, frm.Loc_ListenMode)
        frm.Close()
    End Sub

    <Fact>
    Public Sub DataStrIsUnsignedForUAndSignedForD()
        Assert.Equal("00123", DoKeyenceMakeMemoryAdrStr(123))
        ' "U" pads to five digits with no sign, up to 65535. "D" writes a sign and then the
        ' absolute value.
        Assert.Equal("00007", DoKeyenceMakeDataStr(7, "U"))
        Assert.Equal("65535", DoKeyenceMakeDataStr(65535, "U"))
        Assert.Equal("+00007", DoKeyenceMakeDataStr(7, "D"))
        Assert.Equal("-00007", DoKeyenceMakeDataStr(-7, "D"))
    End Sub
End Class
