<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.ファイルToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.画像の取り込みToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.閉じるToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.サイズToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.カラーToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.フレームToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.マットToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.マット１の質感ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.マットToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.カラー採取ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.カラー獲得ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.カタログフレームToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ガンマ補正ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.プレビューToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ヘルプToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.オプションToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.カタログToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.MenuStrip1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ファイルToolStripMenuItem, Me.サイズToolStripMenuItem, Me.カラーToolStripMenuItem, Me.プレビューToolStripMenuItem, Me.ヘルプToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(576, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ファイルToolStripMenuItem
        '
        Me.ファイルToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.画像の取り込みToolStripMenuItem, Me.閉じるToolStripMenuItem})
        Me.ファイルToolStripMenuItem.Name = "ファイルToolStripMenuItem"
        Me.ファイルToolStripMenuItem.Size = New System.Drawing.Size(51, 20)
        Me.ファイルToolStripMenuItem.Text = "ファイル"
        '
        '画像の取り込みToolStripMenuItem
        '
        Me.画像の取り込みToolStripMenuItem.Name = "画像の取り込みToolStripMenuItem"
        Me.画像の取り込みToolStripMenuItem.Size = New System.Drawing.Size(147, 22)
        Me.画像の取り込みToolStripMenuItem.Text = "画像の取り込み"
        '
        '閉じるToolStripMenuItem
        '
        Me.閉じるToolStripMenuItem.Name = "閉じるToolStripMenuItem"
        Me.閉じるToolStripMenuItem.Size = New System.Drawing.Size(147, 22)
        Me.閉じるToolStripMenuItem.Text = "閉じる"
        '
        'サイズToolStripMenuItem
        '
        Me.サイズToolStripMenuItem.Name = "サイズToolStripMenuItem"
        Me.サイズToolStripMenuItem.Size = New System.Drawing.Size(46, 20)
        Me.サイズToolStripMenuItem.Text = "サイズ"
        '
        'カラーToolStripMenuItem
        '
        Me.カラーToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.フレームToolStripMenuItem, Me.カタログToolStripMenuItem, Me.ガンマ補正ToolStripMenuItem, Me.カタログフレームToolStripMenuItem, Me.ToolStripSeparator1, Me.マットToolStripMenuItem, Me.オプションToolStripMenuItem, Me.マット１の質感ToolStripMenuItem, Me.ToolStripSeparator3, Me.マットToolStripMenuItem1, Me.ToolStripSeparator2, Me.カラー採取ToolStripMenuItem, Me.カラー獲得ToolStripMenuItem, Me.ToolStripSeparator4})
        Me.カラーToolStripMenuItem.Name = "カラーToolStripMenuItem"
        Me.カラーToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.カラーToolStripMenuItem.Text = "カラー"
        '
        'フレームToolStripMenuItem
        '
        Me.フレームToolStripMenuItem.Name = "フレームToolStripMenuItem"
        Me.フレームToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.フレームToolStripMenuItem.Text = "フレーム"
        '
        'マットToolStripMenuItem
        '
        Me.マットToolStripMenuItem.Name = "マットToolStripMenuItem"
        Me.マットToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.マットToolStripMenuItem.Text = "マット1"
        '
        'マット１の質感ToolStripMenuItem
        '
        Me.マット１の質感ToolStripMenuItem.Name = "マット１の質感ToolStripMenuItem"
        Me.マット１の質感ToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.マット１の質感ToolStripMenuItem.Text = "マット１の質感"
        '
        'マットToolStripMenuItem1
        '
        Me.マットToolStripMenuItem1.Name = "マットToolStripMenuItem1"
        Me.マットToolStripMenuItem1.Size = New System.Drawing.Size(185, 22)
        Me.マットToolStripMenuItem1.Text = "マット2"
        '
        'カラー採取ToolStripMenuItem
        '
        Me.カラー採取ToolStripMenuItem.Name = "カラー採取ToolStripMenuItem"
        Me.カラー採取ToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.カラー採取ToolStripMenuItem.Text = "カラー採取"
        '
        'カラー獲得ToolStripMenuItem
        '
        Me.カラー獲得ToolStripMenuItem.Name = "カラー獲得ToolStripMenuItem"
        Me.カラー獲得ToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.カラー獲得ToolStripMenuItem.Text = "どこでもカラー採取"
        '
        'カタログフレームToolStripMenuItem
        '
        Me.カタログフレームToolStripMenuItem.Name = "カタログフレームToolStripMenuItem"
        Me.カタログフレームToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.カタログフレームToolStripMenuItem.Text = "カタログフレーム着色"
        '
        'ガンマ補正ToolStripMenuItem
        '
        Me.ガンマ補正ToolStripMenuItem.Name = "ガンマ補正ToolStripMenuItem"
        Me.ガンマ補正ToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.ガンマ補正ToolStripMenuItem.Text = "カタロフレームガンマ補正"
        '
        'プレビューToolStripMenuItem
        '
        Me.プレビューToolStripMenuItem.Name = "プレビューToolStripMenuItem"
        Me.プレビューToolStripMenuItem.Size = New System.Drawing.Size(61, 20)
        Me.プレビューToolStripMenuItem.Text = "プレビュー"
        '
        'ヘルプToolStripMenuItem
        '
        Me.ヘルプToolStripMenuItem.Name = "ヘルプToolStripMenuItem"
        Me.ヘルプToolStripMenuItem.Size = New System.Drawing.Size(46, 20)
        Me.ヘルプToolStripMenuItem.Text = "ヘルプ"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PictureBox1.Location = New System.Drawing.Point(223, 126)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(150, 140)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PictureBox6.Location = New System.Drawing.Point(217, 120)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(164, 154)
        Me.PictureBox6.TabIndex = 7
        Me.PictureBox6.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.DarkGoldenrod
        Me.PictureBox4.Location = New System.Drawing.Point(210, 113)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(180, 170)
        Me.PictureBox4.TabIndex = 5
        Me.PictureBox4.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.Yellow
        Me.PictureBox5.Location = New System.Drawing.Point(200, 103)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(198, 190)
        Me.PictureBox5.TabIndex = 6
        Me.PictureBox5.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.White
        Me.PictureBox2.Location = New System.Drawing.Point(153, 67)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(297, 260)
        Me.PictureBox2.TabIndex = 3
        Me.PictureBox2.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.BackColor = System.Drawing.Color.RoyalBlue
        Me.PictureBox7.Location = New System.Drawing.Point(144, 61)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(316, 273)
        Me.PictureBox7.TabIndex = 8
        Me.PictureBox7.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Navy
        Me.PictureBox3.Location = New System.Drawing.Point(125, 43)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(353, 311)
        Me.PictureBox3.TabIndex = 4
        Me.PictureBox3.TabStop = False
        '
        'オプションToolStripMenuItem
        '
        Me.オプションToolStripMenuItem.Name = "オプションToolStripMenuItem"
        Me.オプションToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.オプションToolStripMenuItem.Text = "マット加工"
        '
        'カタログToolStripMenuItem
        '
        Me.カタログToolStripMenuItem.Name = "カタログToolStripMenuItem"
        Me.カタログToolStripMenuItem.Size = New System.Drawing.Size(185, 22)
        Me.カタログToolStripMenuItem.Text = "フレームのカタログ"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(182, 6)
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(182, 6)
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(182, 6)
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(182, 6)
        '
        'Form1
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(576, 376)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox7)
        Me.Controls.Add(Me.PictureBox3)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "水彩額シミュレーター"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ファイルToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents カラーToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents カラー採取ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ヘルプToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents サイズToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents フレームToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents マットToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents プレビューToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents 画像の取り込みToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 閉じるToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents カタログフレームToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents マットToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ガンマ補正ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents カラー獲得ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents マット１の質感ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents オプションToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents カタログToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator

End Class
