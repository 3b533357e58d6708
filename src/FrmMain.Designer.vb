<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMain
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
        Me.btnKeyence = New System.Windows.Forms.Button()
        Me.btnDORTATRO = New System.Windows.Forms.Button()
        Me.btnStart = New System.Windows.Forms.Button()
        Me.txtHost = New System.Windows.Forms.TextBox()
        Me.txtPort = New System.Windows.Forms.TextBox()
        Me.txtLog = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'btnKeyence
        '
        Me.btnKeyence.Location = New System.Drawing.Point(12, 12)
        Me.btnKeyence.Name = "btnKeyence"
        Me.btnKeyence.Size = New System.Drawing.Size(200, 40)
        Me.btnKeyence.TabIndex = 0
        Me.btnKeyence.Text = "キーエンスコマンド送信"
        '
        'btnDORTATRO
        '
        Me.btnDORTATRO.Location = New System.Drawing.Point(12, 58)
        Me.btnDORTATRO.Name = "btnDORTATRO"
        Me.btnDORTATRO.Size = New System.Drawing.Size(200, 40)
        Me.btnDORTATRO.TabIndex = 1
        Me.btnDORTATRO.Text = "揚水井戸遠隔監視"
        '
        'btnStart
        '
        Me.btnStart.Enabled = False
        Me.btnStart.Location = New System.Drawing.Point(12, 104)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(200, 40)
        Me.btnStart.TabIndex = 2
        Me.btnStart.Text = "開始"
        '
        'txtHost
        '
        Me.txtHost.Location = New System.Drawing.Point(230, 114)
        Me.txtHost.Name = "txtHost"
        Me.txtHost.Size = New System.Drawing.Size(100, 19)
        Me.txtHost.TabIndex = 3
        Me.txtHost.Text = "127.0.0.1"
        '
        'txtPort
        '
        Me.txtPort.Location = New System.Drawing.Point(336, 114)
        Me.txtPort.Name = "txtPort"
        Me.txtPort.Size = New System.Drawing.Size(50, 19)
        Me.txtPort.TabIndex = 4
        Me.txtPort.Text = "8501"
        '
        'txtLog
        '
        Me.txtLog.Location = New System.Drawing.Point(12, 150)
        Me.txtLog.Multiline = True
        Me.txtLog.Name = "txtLog"
        Me.txtLog.ReadOnly = True
        Me.txtLog.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtLog.Size = New System.Drawing.Size(374, 250)
        Me.txtLog.TabIndex = 5
        '
        'FrmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(398, 412)
        Me.Controls.Add(Me.txtLog)
        Me.Controls.Add(Me.txtPort)
        Me.Controls.Add(Me.txtHost)
        Me.Controls.Add(Me.btnStart)
        Me.Controls.Add(Me.btnDORTATRO)
        Me.Controls.Add(Me.btnKeyence)
        Me.Name = "FrmMain"
        Me.Text = "PLCSIM"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnKeyence As System.Windows.Forms.Button
    Friend WithEvents btnDORTATRO As System.Windows.Forms.Button
    Friend WithEvents btnStart As System.Windows.Forms.Button
    Friend WithEvents txtHost As System.Windows.Forms.TextBox
    Friend WithEvents txtPort As System.Windows.Forms.TextBox
    Friend WithEvents txtLog As System.Windows.Forms.TextBox
End Class
