''' <summary>
''' The main form of the tool: choosing Keyence sets listen mode 1, enables Start and shows the
''' Keyence command screen, while the other button shows the monitoring screen. Start opens one TCP
''' link to the host and port typed in, and it replaces any link that was open before.
''' DoKeyenceSendCMD is public so other forms can call it: it writes a command over that link and
''' waits for a reply, and every step or failure goes to txtLog.
''' </summary>
Public Class FrmMain
    Public Loc_ListenMode As Integer = 0          '0:なし 1:キーエンス
    Private Loc_Client As TcpClient = Nothing     'KV-L20V へのリンク（シリアル-LAN 変換器経由）

    Private Sub FrmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        G_MyIcon = Me.Icon
    End Sub

    Private Sub btnKeyence_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKeyence.Click
        Loc_ListenMode = 1
        btnStart.Enabled = True
        FrmKeyenceSndCmd.Show()
    End Sub

    Private Sub btnDORTATRO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDORTATRO.Click
        FrmDORTATRO.Show()
    End Sub

    ''' <summary>
    ''' Opens the TCP link to the KV-L20V unit at the host and port given.
    ''' </summary>
    Private Sub btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click
        ' The old socket is closed first. Loc_Client is then cleared before the Try, so a failed
        ' connect leaves it Nothing and later sends are refused.
        If Loc_Client IsNot Nothing Then Loc_Client.Close()
        Loc_Client = Nothing
        Try
            Loc_Client = New TcpClient(txtHost.Text, CInt(txtPort.Text))
            ' After 3000 ms of silence, a read throws instead of blocking the UI thread forever.
            ' This ends up in the "応答なし" log entry.
            Loc_Client.GetStream().ReadTimeout = 3000
            DoLog("接続: " & txtHost.Text & ":" & txtPort.Text)
        Catch ex As Exception
            DoLog("接続失敗: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Sends strCmd ended by CR and logs the reply read up to CR LF.
    ''' </summary>
    Public Sub DoKeyenceSendCMD(ByVal strCmd As String)
        If Loc_Client Is Nothing Then
            DoLog("未接続のため送信しません: " & strCmd)
            Exit Sub
        End If
        Dim locReply As New StringBuilder()
        Try
            Dim locStream As NetworkStream = Loc_Client.GetStream()
            Dim locBytes() As Byte = Encoding.ASCII.GetBytes(strCmd & vbCr)
            locStream.Write(locBytes, 0, locBytes.Length)
            DoLog("送信: " & strCmd)
            ' Reads one byte at a time until the reply ends in CR LF. For example, the bytes of
            ' "OK1" plus CR LF are logged as "受信: OK1".
            Do Until locReply.ToString().EndsWith(vbCrLf)
                Dim locByte As Integer = locStream.ReadByte()
                ' ReadByte gives -1 once the peer has closed, so this throw stops the loop from
                ' spinning forever.
                If locByte < 0 Then Throw New IO.IOException("切断されました")
                locReply.Append(Chr(locByte))
            Loop
            DoLog("受信: " & locReply.ToString().TrimEnd())
        Catch ex As Exception
            DoLog("応答なし: " & ex.Message)
        End Try
    End Sub

    Private Sub DoLog(ByVal strMsg As String)
        txtLog.AppendText(strMsg & vbCrLf)
    End Sub
End Class
