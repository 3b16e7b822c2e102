<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JLAC10Search_Splash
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(JLAC10Search_Splash))
        Me.LabelTitle = New System.Windows.Forms.Label
        Me.LabelVersion = New System.Windows.Forms.Label
        Me.LabelCopyrightTitle = New System.Windows.Forms.Label
        Me.LabelCopyright1 = New System.Windows.Forms.Label
        Me.LabelCopyright2 = New System.Windows.Forms.Label
        Me.LabelCopyright3 = New System.Windows.Forms.Label
        Me.PictureBoxIcon = New System.Windows.Forms.PictureBox
        Me.LabelState = New System.Windows.Forms.Label
        Me.ProgressBarState = New System.Windows.Forms.ProgressBar
        CType(Me.PictureBoxIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelTitle
        '
        Me.LabelTitle.AutoSize = True
        Me.LabelTitle.Font = New System.Drawing.Font("メイリオ", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelTitle.Location = New System.Drawing.Point(106, 39)
        Me.LabelTitle.Name = "LabelTitle"
        Me.LabelTitle.Size = New System.Drawing.Size(471, 36)
        Me.LabelTitle.TabIndex = 0
        Me.LabelTitle.Text = "臨床検査項目分類コード検索ソフトウェア"
        Me.LabelTitle.UseWaitCursor = True
        '
        'LabelVersion
        '
        Me.LabelVersion.AutoSize = True
        Me.LabelVersion.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelVersion.Location = New System.Drawing.Point(315, 75)
        Me.LabelVersion.Name = "LabelVersion"
        Me.LabelVersion.Size = New System.Drawing.Size(166, 24)
        Me.LabelVersion.TabIndex = 0
        Me.LabelVersion.Text = "Version {0}.{1:00}"
        Me.LabelVersion.UseWaitCursor = True
        '
        'LabelCopyrightTitle
        '
        Me.LabelCopyrightTitle.AutoSize = True
        Me.LabelCopyrightTitle.Location = New System.Drawing.Point(226, 171)
        Me.LabelCopyrightTitle.Name = "LabelCopyrightTitle"
        Me.LabelCopyrightTitle.Size = New System.Drawing.Size(108, 18)
        Me.LabelCopyrightTitle.TabIndex = 1
        Me.LabelCopyrightTitle.Text = "Copyright© 2012"
        Me.LabelCopyrightTitle.UseWaitCursor = True
        '
        'LabelCopyright1
        '
        Me.LabelCopyright1.AutoSize = True
        Me.LabelCopyright1.Location = New System.Drawing.Point(226, 191)
        Me.LabelCopyright1.Name = "LabelCopyright1"
        Me.LabelCopyright1.Size = New System.Drawing.Size(80, 18)
        Me.LabelCopyright1.TabIndex = 2
        Me.LabelCopyright1.Text = "　sellerio"
        Me.LabelCopyright1.UseWaitCursor = True
        '
        'LabelCopyright2
        '
        Me.LabelCopyright2.AutoSize = True
        Me.LabelCopyright2.Location = New System.Drawing.Point(226, 211)
        Me.LabelCopyright2.Name = "LabelCopyright2"
        Me.LabelCopyright2.Size = New System.Drawing.Size(240, 18)
        Me.LabelCopyright2.TabIndex = 3
        Me.LabelCopyright2.Text = "　東京大学医学部附属病院 企画情報運営部"
        Me.LabelCopyright2.UseWaitCursor = True
        '
        'LabelCopyright3
        '
        Me.LabelCopyright3.AutoSize = True
        Me.LabelCopyright3.Location = New System.Drawing.Point(226, 231)
        Me.LabelCopyright3.Name = "LabelCopyright3"
        Me.LabelCopyright3.Size = New System.Drawing.Size(224, 18)
        Me.LabelCopyright3.TabIndex = 4
        Me.LabelCopyright3.Text = "　lanvimex情報システム株式会社"
        Me.LabelCopyright3.UseWaitCursor = True
        '
        'PictureBoxIcon
        '
        Me.PictureBoxIcon.Image = CType(resources.GetObject("PictureBoxIcon.Image"), System.Drawing.Image)
        Me.PictureBoxIcon.Location = New System.Drawing.Point(16, 39)
        Me.PictureBoxIcon.Name = "PictureBoxIcon"
        Me.PictureBoxIcon.Size = New System.Drawing.Size(84, 84)
        Me.PictureBoxIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxIcon.TabIndex = 5
        Me.PictureBoxIcon.TabStop = False
        Me.PictureBoxIcon.UseWaitCursor = True
        '
        'LabelState
        '
        Me.LabelState.AutoSize = True
        Me.LabelState.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelState.Location = New System.Drawing.Point(20, 214)
        Me.LabelState.Name = "LabelState"
        Me.LabelState.Size = New System.Drawing.Size(207, 17)
        Me.LabelState.TabIndex = 6
        Me.LabelState.Text = "起動中です。しばらくお待ちください..."
        Me.LabelState.UseWaitCursor = True
        '
        'ProgressBarState
        '
        Me.ProgressBarState.Location = New System.Drawing.Point(23, 231)
        Me.ProgressBarState.Name = "ProgressBarState"
        Me.ProgressBarState.Size = New System.Drawing.Size(172, 13)
        Me.ProgressBarState.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.ProgressBarState.TabIndex = 0
        Me.ProgressBarState.UseWaitCursor = True
        '
        'JLAC10Search_Splash
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(493, 272)
        Me.ControlBox = False
        Me.Controls.Add(Me.LabelTitle)
        Me.Controls.Add(Me.ProgressBarState)
        Me.Controls.Add(Me.LabelCopyright2)
        Me.Controls.Add(Me.LabelState)
        Me.Controls.Add(Me.PictureBoxIcon)
        Me.Controls.Add(Me.LabelCopyright3)
        Me.Controls.Add(Me.LabelCopyright1)
        Me.Controls.Add(Me.LabelCopyrightTitle)
        Me.Controls.Add(Me.LabelVersion)
        Me.Font = New System.Drawing.Font("メイリオ", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "JLAC10Search_Splash"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.UseWaitCursor = True
        CType(Me.PictureBoxIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelTitle As System.Windows.Forms.Label
    Friend WithEvents LabelVersion As System.Windows.Forms.Label
    Friend WithEvents LabelCopyrightTitle As System.Windows.Forms.Label
    Friend WithEvents LabelCopyright1 As System.Windows.Forms.Label
    Friend WithEvents LabelCopyright2 As System.Windows.Forms.Label
    Friend WithEvents LabelCopyright3 As System.Windows.Forms.Label
    Friend WithEvents PictureBoxIcon As System.Windows.Forms.PictureBox
    Friend WithEvents LabelState As System.Windows.Forms.Label
    Friend WithEvents ProgressBarState As System.Windows.Forms.ProgressBar

End Class
