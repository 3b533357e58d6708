<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmKeyenceSndCmd
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmKeyenceSndCmd))
        Me.btnCmdST = New System.Windows.Forms.Button()
        Me.btnCmdRS = New System.Windows.Forms.Button()
        Me.btnCmdWR = New System.Windows.Forms.Button()
        Me.btnCmdWRS = New System.Windows.Forms.Button()
        Me.btnCmdRD = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'btnCmdST
        '
        Me.btnCmdST.BackColor = System.Drawing.Color.Blue
        Me.btnCmdST.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnCmdST.Location = New System.Drawing.Point(26, 30)
        Me.btnCmdST.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btnCmdST.Name = "btnCmdST"
        Me.btnCmdST.Size = New System.Drawing.Size(282, 53)
        Me.btnCmdST.TabIndex = 0
        Me.btnCmdST.Text = "ＳＴコマンド"
        Me.btnCmdST.UseVisualStyleBackColor = False
        '
        'btnCmdRS
        '
        Me.btnCmdRS.BackColor = System.Drawing.Color.Blue
        Me.btnCmdRS.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnCmdRS.Location = New System.Drawing.Point(26, 99)
        Me.btnCmdRS.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btnCmdRS.Name = "btnCmdRS"
        Me.btnCmdRS.Size = New System.Drawing.Size(282, 53)
        Me.btnCmdRS.TabIndex = 1
        Me.btnCmdRS.Text = "ＲＳコマンド"
        Me.btnCmdRS.UseVisualStyleBackColor = False
        '
        'btnCmdWR
        '
        Me.btnCmdWR.BackColor = System.Drawing.Color.Blue
        Me.btnCmdWR.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnCmdWR.Location = New System.Drawing.Point(26, 171)
        Me.btnCmdWR.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btnCmdWR.Name = "btnCmdWR"
        Me.btnCmdWR.Size = New System.Drawing.Size(282, 53)
        Me.btnCmdWR.TabIndex = 2
        Me.btnCmdWR.Text = "ＷＲコマンド"
        Me.btnCmdWR.UseVisualStyleBackColor = False
        '
        'btnCmdWRS
        '
        Me.btnCmdWRS.BackColor = System.Drawing.Color.Blue
        Me.btnCmdWRS.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnCmdWRS.Location = New System.Drawing.Point(26, 242)
        Me.btnCmdWRS.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btnCmdWRS.Name = "btnCmdWRS"
        Me.btnCmdWRS.Size = New System.Drawing.Size(282, 53)
        Me.btnCmdWRS.TabIndex = 3
        Me.btnCmdWRS.Text = "ＷＲＳコマンド"
        Me.btnCmdWRS.UseVisualStyleBackColor = False
        '
        'btnCmdRD
        '
        Me.btnCmdRD.BackColor = System.Drawing.Color.Blue
        Me.btnCmdRD.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnCmdRD.Location = New System.Drawing.Point(26, 314)
        Me.btnCmdRD.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.btnCmdRD.Name = "btnCmdRD"
        Me.btnCmdRD.Size = New System.Drawing.Size(282, 53)
        Me.btnCmdRD.TabIndex = 4
        Me.btnCmdRD.Text = "ＲＤコマンド"
        Me.btnCmdRD.UseVisualStyleBackColor = False
        '
        'FrmKeyenceSndCmd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(342, 595)
        Me.Controls.Add(Me.btnCmdRD)
        Me.Controls.Add(Me.btnCmdWRS)
        Me.Controls.Add(Me.btnCmdWR)
        Me.Controls.Add(Me.btnCmdRS)
        Me.Controls.Add(Me.btnCmdST)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmKeyenceSndCmd"
        Me.Text = "キーエンスコマンド送信"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnCmdST As System.Windows.Forms.Button
    Friend WithEvents btnCmdRS As System.Windows.Forms.Button
    Friend WithEvents btnCmdWR As System.Windows.Forms.Button
    Friend WithEvents btnCmdWRS As System.Windows.Forms.Button
    Friend WithEvents btnCmdRD As System.Windows.Forms.Button
End Class
