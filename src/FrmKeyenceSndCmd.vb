' Builds Keyence command strings for one memory address and passes each one to
' FrmMain.DoKeyenceSendCMD for sending. Load marks the form as open through G_IF_FrmKeyenceSndCmd
' and places it beside FrmMain. Closing clears that flag, disables FrmMain's start button and sets
' its listen mode to 0. Every button uses the same Loc_MemoryAdr, formatted by
' DoKeyenceMakeMemoryAdrStr.
Imports PLCSIM.ModKV_L20V

Public Class FrmKeyenceSndCmd
    Private Loc_MemoryAdr As Integer = 0
    Private Loc_Data As Integer = 0              '単一化
    Private Const C_DATANUM = 10
    ''' <summary>
    ''' Declared with upper bound C_DATANUM, so it holds 11 elements; only indices 1 to 10 are
    ''' filled and sent.
    ''' </summary>
    Private Loc_DataMulti(C_DATANUM) As Integer 
    Private Loc_TypeU As String = "U"     '符号なし
    Private Loc_TypeD As String = "D"     '符号あり
    ''' <summary>
    ''' Set to 1 by Load and cleared to 0 on the first activation after that.
    ''' </summary>
    Private Loc_FirstTime As Integer = 0

    Private Sub Init()
        ' Starts at 1 to match the loop in btnCmdWRS_Click, so index 0 is left as it is.
        For I = 1 To C_DATANUM
            Loc_DataMulti(I) = 0
        Next
    End Sub

    Private Sub FrmKeyenceSndCmd_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If Loc_FirstTime = 0 Then Exit Sub

        Loc_FirstTime = 0

    End Sub

    Private Sub FrmKeyenceSndCmd_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        G_IF_FrmKeyenceSndCmd = False
        FrmMain.btnStart.Enabled = False
        FrmMain.Loc_ListenMode = 0

    End Sub

    Private Sub FrmKeyenceSndCmd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Icon = G_MyIcon

        G_IF_FrmKeyenceSndCmd = True
        Loc_FirstTime = 1

        Me.Top = FrmMain.Top
        ' Puts the form at FrmMain's right edge, overlapping it by 15 pixels.
        Me.Left = FrmMain.Left + FrmMain.Width - 15
        Init()
    End Sub

    Private Sub btnCmdST_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCmdST.Click
        Dim locStrMsg As String = ""

        locStrMsg = "ST MR" & DoKeyenceMakeMemoryAdrStr(Loc_MemoryAdr)
        FrmMain.DoKeyenceSendCMD(locStrMsg)
    End Sub

    Private Sub btnCmdRS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCmdRS.Click
        Dim locStrMsg As String = ""

        locStrMsg = "RS MR" & DoKeyenceMakeMemoryAdrStr(Loc_MemoryAdr)
        FrmMain.DoKeyenceSendCMD(locStrMsg)
    End Sub

    Private Sub btnCmdWR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCmdWR.Click
        Dim locStrMsg As String = ""

        ' Gives "WR DM" + address + ".U " + data text, which writes Loc_Data unsigned to that DM
        ' address.
        locStrMsg = "WR DM" & DoKeyenceMakeMemoryAdrStr(Loc_MemoryAdr) & "." & Loc_TypeU & " " & DoKeyenceMakeDataStr(Loc_Data, Loc_TypeU)
        FrmMain.DoKeyenceSendCMD(locStrMsg)
    End Sub

    Private Sub btnCmdWRS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCmdWRS.Click
        Dim locStrMsg As String = ""

        locStrMsg = "WRS DM" & DoKeyenceMakeMemoryAdrStr(Loc_MemoryAdr) & "." & Loc_TypeU
        ' Appends the 10 values, each after a space, so one address is followed by ten data
        ' fields.
        For I = 1 To C_DATANUM
            locStrMsg = locStrMsg & " " & DoKeyenceMakeDataStr(Loc_DataMulti(I), Loc_TypeU)
        Next
        FrmMain.DoKeyenceSendCMD(locStrMsg)
    End Sub

    Private Sub btnCmdRD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCmdRD.Click
        Dim locStrMsg As String = ""

        ' Reads with the signed D suffix, while both writes use the unsigned U suffix.
        locStrMsg = "RD DM" & DoKeyenceMakeMemoryAdrStr(Loc_MemoryAdr) & "." & Loc_TypeD
        FrmMain.DoKeyenceSendCMD(locStrMsg)
    End Sub
End Class
