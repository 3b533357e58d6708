<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDORTATRO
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmDORTATRO))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblTitle05 = New System.Windows.Forms.Label()
        Me.cmbMode = New System.Windows.Forms.ComboBox()
        Me.txtCHROM = New System.Windows.Forms.TextBox()
        Me.txtPH = New System.Windows.Forms.TextBox()
        Me.lblTitle04 = New System.Windows.Forms.Label()
        Me.lblTitle03 = New System.Windows.Forms.Label()
        Me.txtRYUURYOU = New System.Windows.Forms.TextBox()
        Me.lblTitle02 = New System.Windows.Forms.Label()
        Me.txtSUII = New System.Windows.Forms.TextBox()
        Me.lblTitle01 = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.InitialImage = Nothing
        Me.PictureBox1.Location = New System.Drawing.Point(1, 34)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(989, 613)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lblTitle05)
        Me.Panel1.Controls.Add(Me.cmbMode)
        Me.Panel1.Controls.Add(Me.txtCHROM)
        Me.Panel1.Controls.Add(Me.txtPH)
        Me.Panel1.Controls.Add(Me.lblTitle04)
        Me.Panel1.Controls.Add(Me.lblTitle03)
        Me.Panel1.Controls.Add(Me.txtRYUURYOU)
        Me.Panel1.Controls.Add(Me.lblTitle02)
        Me.Panel1.Controls.Add(Me.txtSUII)
        Me.Panel1.Controls.Add(Me.lblTitle01)
        Me.Panel1.Location = New System.Drawing.Point(1, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(953, 31)
        Me.Panel1.TabIndex = 1
        '
        'lblTitle05
        '
        Me.lblTitle05.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTitle05.Location = New System.Drawing.Point(634, 6)
        Me.lblTitle05.Name = "lblTitle05"
        Me.lblTitle05.Size = New System.Drawing.Size(65, 23)
        Me.lblTitle05.TabIndex = 9
        Me.lblTitle05.Text = "モード"
        '
        'cmbMode
        '
        Me.cmbMode.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbMode.FormattingEnabled = True
        Me.cmbMode.Location = New System.Drawing.Point(698, 4)
        Me.cmbMode.Name = "cmbMode"
        Me.cmbMode.Size = New System.Drawing.Size(188, 23)
        Me.cmbMode.TabIndex = 8
        '
        'txtCHROM
        '
        Me.txtCHROM.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtCHROM.Location = New System.Drawing.Point(531, 4)
        Me.txtCHROM.Name = "txtCHROM"
        Me.txtCHROM.Size = New System.Drawing.Size(67, 23)
        Me.txtCHROM.TabIndex = 7
        Me.txtCHROM.Text = "-999"
        Me.txtCHROM.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPH
        '
        Me.txtPH.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtPH.Location = New System.Drawing.Point(327, 4)
        Me.txtPH.Name = "txtPH"
        Me.txtPH.Size = New System.Drawing.Size(67, 23)
        Me.txtPH.TabIndex = 6
        Me.txtPH.Text = "-999"
        Me.txtPH.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTitle04
        '
        Me.lblTitle04.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTitle04.Location = New System.Drawing.Point(435, 6)
        Me.lblTitle04.Name = "lblTitle04"
        Me.lblTitle04.Size = New System.Drawing.Size(97, 23)
        Me.lblTitle04.TabIndex = 5
        Me.lblTitle04.Text = "六価クロム"
        '
        'lblTitle03
        '
        Me.lblTitle03.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTitle03.Location = New System.Drawing.Point(293, 6)
        Me.lblTitle03.Name = "lblTitle03"
        Me.lblTitle03.Size = New System.Drawing.Size(41, 23)
        Me.lblTitle03.TabIndex = 4
        Me.lblTitle03.Text = "pＨ"
        '
        'txtRYUURYOU
        '
        Me.txtRYUURYOU.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtRYUURYOU.Location = New System.Drawing.Point(189, 4)
        Me.txtRYUURYOU.Name = "txtRYUURYOU"
        Me.txtRYUURYOU.Size = New System.Drawing.Size(67, 23)
        Me.txtRYUURYOU.TabIndex = 3
        Me.txtRYUURYOU.Text = "-999"
        Me.txtRYUURYOU.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTitle02
        '
        Me.lblTitle02.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTitle02.Location = New System.Drawing.Point(147, 6)
        Me.lblTitle02.Name = "lblTitle02"
        Me.lblTitle02.Size = New System.Drawing.Size(50, 23)
        Me.lblTitle02.TabIndex = 2
        Me.lblTitle02.Text = "流量"
        '
        'txtSUII
        '
        Me.txtSUII.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSUII.Location = New System.Drawing.Point(53, 4)
        Me.txtSUII.Name = "txtSUII"
        Me.txtSUII.Size = New System.Drawing.Size(67, 23)
        Me.txtSUII.TabIndex = 1
        Me.txtSUII.Text = "-999"
        Me.txtSUII.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTitle01
        '
        Me.lblTitle01.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTitle01.Location = New System.Drawing.Point(11, 6)
        Me.lblTitle01.Name = "lblTitle01"
        Me.lblTitle01.Size = New System.Drawing.Size(47, 24)
        Me.lblTitle01.TabIndex = 0
        Me.lblTitle01.Text = "水位"
        '
        'FrmDORTATRO
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(993, 655)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmDORTATRO"
        Me.Text = "揚水井戸遠隔監視"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtCHROM As System.Windows.Forms.TextBox
    Friend WithEvents txtPH As System.Windows.Forms.TextBox
    Friend WithEvents lblTitle04 As System.Windows.Forms.Label
    Friend WithEvents lblTitle03 As System.Windows.Forms.Label
    Friend WithEvents txtRYUURYOU As System.Windows.Forms.TextBox
    Friend WithEvents lblTitle02 As System.Windows.Forms.Label
    Friend WithEvents txtSUII As System.Windows.Forms.TextBox
    Friend WithEvents lblTitle01 As System.Windows.Forms.Label
    Friend WithEvents lblTitle05 As System.Windows.Forms.Label
    Friend WithEvents cmbMode As System.Windows.Forms.ComboBox
End Class
