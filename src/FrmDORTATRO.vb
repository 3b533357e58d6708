''' <summary>
''' Lays out a form beside the main form and binds a three-item mode combo box to the shared
''' G_SyncMode. Load clamps G_SyncMode to 0–2 and selects it, and each later selection writes the
''' index back to it.
''' </summary>
Public Class FrmDORTATRO

    Private Sub FrmDORTATRO_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Icon = G_MyIcon

        Me.Top = FrmMain.Top
        ' Left takes the main form's width, so this form lands just right of the main form when
        ' that form sits at x = 0.
        Me.Left = FrmMain.Width

        ' Clears the designer's -999 placeholders.
        txtSUII.Text = ""
        txtRYUURYOU.Text = ""
        txtPH.Text = ""
        txtCHROM.Text = ""

        ' Clearing first keeps exactly three items, so indexes 0–2 line up with G_SyncMode values.
        cmbMode.Items.Clear()
        cmbMode.Items.Add("なし")
        cmbMode.Items.Add("メインから取得")
        cmbMode.Items.Add("メインへ反映")

        ' SelectedIndex outside the three items added above throws, so an out-of-range sync mode
        ' falls back to 0.
        If G_SyncMode < 0 Or G_SyncMode > 2 Then
            G_SyncMode = 0
        End If
        cmbMode.SelectedIndex = G_SyncMode
    End Sub

    Private Sub cmbMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbMode.SelectedIndexChanged
        ' This also fires when Load assigns SelectedIndex, writing the same value back.
        G_SyncMode = cmbMode.SelectedIndex
    End Sub

    Private Sub FrmDORTATRO_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        Dim locPictureTop As Integer = 32

        PictureBox1.Top = locPictureTop
        PictureBox1.Left = 0
        PictureBox1.Width = Me.Width
        ' For example, a form height of 400 gives 400 - 32 - 10 = 358, filling the area below the
        ' 32-pixel strip.
        PictureBox1.Height = Me.Height - locPictureTop - 10


    End Sub
End Class
