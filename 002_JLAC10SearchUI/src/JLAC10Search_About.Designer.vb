<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class JLAC10Search_About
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(JLAC10Search_About))
        Me.PictureBoxIcon = New System.Windows.Forms.PictureBox()
        Me.LabelCopyright1 = New System.Windows.Forms.Label()
        Me.LabelCopyright2 = New System.Windows.Forms.Label()
        Me.LabelCopyright3 = New System.Windows.Forms.Label()
        Me.LabelCopyrightTitle = New System.Windows.Forms.Label()
        Me.LabelVersion = New System.Windows.Forms.Label()
        Me.LabelTitle = New System.Windows.Forms.Label()
        Me.ButtonClose = New System.Windows.Forms.Button()
        CType(Me.PictureBoxIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBoxIcon
        '
        Me.PictureBoxIcon.Image = CType(resources.GetObject("PictureBoxIcon.Image"), System.Drawing.Image)
        Me.PictureBoxIcon.Location = New System.Drawing.Point(33, 51)
        Me.PictureBoxIcon.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBoxIcon.Name = "PictureBoxIcon"
        Me.PictureBoxIcon.Size = New System.Drawing.Size(87, 86)
        Me.PictureBoxIcon.TabIndex = 1
        Me.PictureBoxIcon.TabStop = False
        '
        'LabelCopyright1
        '
        Me.LabelCopyright1.AutoSize = True
        Me.LabelCopyright1.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelCopyright1.Location = New System.Drawing.Point(260, 154)
        Me.LabelCopyright1.Name = "LabelCopyright1"
        Me.LabelCopyright1.Size = New System.Drawing.Size(0, 18)
        Me.LabelCopyright1.TabIndex = 2
        '
        'LabelCopyright2
        '
        Me.LabelCopyright2.AutoSize = True
        Me.LabelCopyright2.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelCopyright2.Location = New System.Drawing.Point(260, 174)
        Me.LabelCopyright2.Name = "LabelCopyright2"
        Me.LabelCopyright2.Size = New System.Drawing.Size(240, 18)
        Me.LabelCopyright2.TabIndex = 3
        Me.LabelCopyright2.Text = "　サンプル医療センター 運用管理室"
        '
        'LabelCopyright3
        '
        Me.LabelCopyright3.AutoSize = True
        Me.LabelCopyright3.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelCopyright3.Location = New System.Drawing.Point(260, 194)
        Me.LabelCopyright3.Name = "LabelCopyright3"
        Me.LabelCopyright3.Size = New System.Drawing.Size(224, 18)
        Me.LabelCopyright3.TabIndex = 4
        Me.LabelCopyright3.Text = "　エグザンプル・ソリューションズ合同会社"
        '
        'LabelCopyrightTitle
        '
        Me.LabelCopyrightTitle.AutoSize = True
        Me.LabelCopyrightTitle.Location = New System.Drawing.Point(260, 134)
        Me.LabelCopyrightTitle.Name = "LabelCopyrightTitle"
        Me.LabelCopyrightTitle.Size = New System.Drawing.Size(108, 18)
        Me.LabelCopyrightTitle.TabIndex = 5
        Me.LabelCopyrightTitle.Text = "Copyright© 2012"
        '
        'LabelVersion
        '
        Me.LabelVersion.AutoSize = True
        Me.LabelVersion.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelVersion.Location = New System.Drawing.Point(332, 79)
        Me.LabelVersion.Name = "LabelVersion"
        Me.LabelVersion.Size = New System.Drawing.Size(166, 24)
        Me.LabelVersion.TabIndex = 6
        Me.LabelVersion.Text = "Version {0}.{1:00}"
        '
        'LabelTitle
        '
        Me.LabelTitle.AutoSize = True
        Me.LabelTitle.Font = New System.Drawing.Font("メイリオ", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelTitle.Location = New System.Drawing.Point(127, 51)
        Me.LabelTitle.Name = "LabelTitle"
        Me.LabelTitle.Size = New System.Drawing.Size(373, 28)
        Me.LabelTitle.TabIndex = 7
        Me.LabelTitle.Text = "臨床検査項目分類コード検索ソフトウェア"
        '
        'ButtonClose
        '
        Me.ButtonClose.Location = New System.Drawing.Point(411, 229)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(87, 23)
        Me.ButtonClose.TabIndex = 8
        Me.ButtonClose.Text = "閉じる"
        Me.ButtonClose.UseVisualStyleBackColor = True
        '
        'JLAC10Search_About
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(536, 297)
        Me.Controls.Add(Me.ButtonClose)
        Me.Controls.Add(Me.LabelTitle)
        Me.Controls.Add(Me.LabelVersion)
        Me.Controls.Add(Me.LabelCopyrightTitle)
        Me.Controls.Add(Me.LabelCopyright3)
        Me.Controls.Add(Me.LabelCopyright2)
        Me.Controls.Add(Me.LabelCopyright1)
        Me.Controls.Add(Me.PictureBoxIcon)
        Me.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "JLAC10Search_About"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        CType(Me.PictureBoxIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBoxIcon As System.Windows.Forms.PictureBox
    Friend WithEvents LabelCopyright1 As System.Windows.Forms.Label
    Friend WithEvents LabelCopyright2 As System.Windows.Forms.Label
    Friend WithEvents LabelCopyright3 As System.Windows.Forms.Label
    Friend WithEvents LabelCopyrightTitle As System.Windows.Forms.Label
    Friend WithEvents LabelVersion As System.Windows.Forms.Label
    Friend WithEvents LabelTitle As System.Windows.Forms.Label
    Friend WithEvents ButtonClose As System.Windows.Forms.Button

End Class
