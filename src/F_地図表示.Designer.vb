<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_地図表示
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_地図表示))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel
        Me.STLa_緯度 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel
        Me.StLa_経度 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel
        Me.Stla_ズーム = New System.Windows.Forms.ToolStripStatusLabel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.List_円の座標 = New System.Windows.Forms.ListBox
        Me.Web_地図表示 = New System.Windows.Forms.WebBrowser
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Radio_OSM = New System.Windows.Forms.RadioButton
        Me.Radio_GoogleMap = New System.Windows.Forms.RadioButton
        Me.Radio_地理院地図 = New System.Windows.Forms.RadioButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txt_経度 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txt_緯度 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.txt_マーカー経度 = New System.Windows.Forms.TextBox
        Me.txt_マーカー緯度 = New System.Windows.Forms.TextBox
        Me.Butt_円のKML作成 = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.txt_透明度 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txt_円の色 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txt_円の半径 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.SaveFileDialog_KML = New System.Windows.Forms.SaveFileDialog
        Me.Butt_設定 = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.StatusStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2, Me.STLa_緯度, Me.ToolStripStatusLabel3, Me.StLa_経度, Me.ToolStripStatusLabel4, Me.Stla_ズーム})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 629)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Padding = New System.Windows.Forms.Padding(1, 0, 16, 0)
        Me.StatusStrip1.Size = New System.Drawing.Size(971, 33)
        Me.StatusStrip1.TabIndex = 3
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(176, 28)
        Me.ToolStripStatusLabel1.Text = "マウスカーソルの位置：緯度："
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.AutoSize = False
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(0, 28)
        '
        'STLa_緯度
        '
        Me.STLa_緯度.AutoSize = False
        Me.STLa_緯度.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.STLa_緯度.Name = "STLa_緯度"
        Me.STLa_緯度.Size = New System.Drawing.Size(136, 28)
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(56, 28)
        Me.ToolStripStatusLabel3.Text = "　経度："
        '
        'StLa_経度
        '
        Me.StLa_経度.AutoSize = False
        Me.StLa_経度.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.StLa_経度.Name = "StLa_経度"
        Me.StLa_経度.Size = New System.Drawing.Size(136, 28)
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(104, 28)
        Me.ToolStripStatusLabel4.Text = "　ズームレベル："
        '
        'Stla_ズーム
        '
        Me.Stla_ズーム.AutoSize = False
        Me.Stla_ズーム.Name = "Stla_ズーム"
        Me.Stla_ズーム.Size = New System.Drawing.Size(40, 28)
        Me.Stla_ズーム.Text = "6"
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.List_円の座標)
        Me.Panel1.Controls.Add(Me.Web_地図表示)
        Me.Panel1.Location = New System.Drawing.Point(14, 111)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(943, 514)
        Me.Panel1.TabIndex = 4
        '
        'List_円の座標
        '
        Me.List_円の座標.BackColor = System.Drawing.Color.Yellow
        Me.List_円の座標.FormattingEnabled = True
        Me.List_円の座標.ItemHeight = 17
        Me.List_円の座標.Location = New System.Drawing.Point(7, 274)
        Me.List_円の座標.Name = "List_円の座標"
        Me.List_円の座標.Size = New System.Drawing.Size(259, 225)
        Me.List_円の座標.TabIndex = 1
        Me.List_円の座標.Visible = False
        '
        'Web_地図表示
        '
        Me.Web_地図表示.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Web_地図表示.Location = New System.Drawing.Point(0, 0)
        Me.Web_地図表示.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Web_地図表示.MinimumSize = New System.Drawing.Size(23, 28)
        Me.Web_地図表示.Name = "Web_地図表示"
        Me.Web_地図表示.Size = New System.Drawing.Size(943, 514)
        Me.Web_地図表示.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Radio_OSM)
        Me.GroupBox1.Controls.Add(Me.Radio_GoogleMap)
        Me.GroupBox1.Controls.Add(Me.Radio_地理院地図)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 0)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(416, 49)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "地図の切り替え"
        '
        'Radio_OSM
        '
        Me.Radio_OSM.AutoSize = True
        Me.Radio_OSM.Location = New System.Drawing.Point(124, 17)
        Me.Radio_OSM.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Radio_OSM.Name = "Radio_OSM"
        Me.Radio_OSM.Size = New System.Drawing.Size(108, 21)
        Me.Radio_OSM.TabIndex = 2
        Me.Radio_OSM.Text = "OpenStreetMap"
        Me.Radio_OSM.UseVisualStyleBackColor = True
        '
        'Radio_GoogleMap
        '
        Me.Radio_GoogleMap.AutoSize = True
        Me.Radio_GoogleMap.Location = New System.Drawing.Point(261, 16)
        Me.Radio_GoogleMap.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Radio_GoogleMap.Name = "Radio_GoogleMap"
        Me.Radio_GoogleMap.Size = New System.Drawing.Size(86, 21)
        Me.Radio_GoogleMap.TabIndex = 1
        Me.Radio_GoogleMap.Text = "GoogleMap"
        Me.Radio_GoogleMap.UseVisualStyleBackColor = True
        '
        'Radio_地理院地図
        '
        Me.Radio_地理院地図.AutoSize = True
        Me.Radio_地理院地図.Checked = True
        Me.Radio_地理院地図.Location = New System.Drawing.Point(7, 17)
        Me.Radio_地理院地図.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Radio_地理院地図.Name = "Radio_地理院地図"
        Me.Radio_地理院地図.Size = New System.Drawing.Size(81, 21)
        Me.Radio_地理院地図.TabIndex = 0
        Me.Radio_地理院地図.TabStop = True
        Me.Radio_地理院地図.Text = "地理院地図"
        Me.Radio_地理院地図.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txt_経度)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.txt_緯度)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Location = New System.Drawing.Point(434, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(451, 49)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "地図の中心の緯度経度"
        '
        'txt_経度
        '
        Me.txt_経度.Location = New System.Drawing.Point(243, 18)
        Me.txt_経度.Name = "txt_経度"
        Me.txt_経度.Size = New System.Drawing.Size(115, 24)
        Me.txt_経度.TabIndex = 3
        Me.txt_経度.Text = "142.860255"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(196, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 17)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "経度："
        '
        'txt_緯度
        '
        Me.txt_緯度.Location = New System.Drawing.Point(66, 18)
        Me.txt_緯度.Name = "txt_緯度"
        Me.txt_緯度.Size = New System.Drawing.Size(115, 24)
        Me.txt_緯度.TabIndex = 1
        Me.txt_緯度.Text = "42.868139"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(19, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "緯度："
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txt_マーカー経度)
        Me.GroupBox3.Controls.Add(Me.txt_マーカー緯度)
        Me.GroupBox3.Controls.Add(Me.Butt_円のKML作成)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.txt_透明度)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.txt_円の色)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.txt_円の半径)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 54)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox3.Size = New System.Drawing.Size(873, 49)
        Me.GroupBox3.TabIndex = 7
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "円の描画設定"
        '
        'txt_マーカー経度
        '
        Me.txt_マーカー経度.BackColor = System.Drawing.Color.Yellow
        Me.txt_マーカー経度.Location = New System.Drawing.Point(660, 17)
        Me.txt_マーカー経度.Name = "txt_マーカー経度"
        Me.txt_マーカー経度.Size = New System.Drawing.Size(115, 24)
        Me.txt_マーカー経度.TabIndex = 11
        Me.txt_マーカー経度.Visible = False
        '
        'txt_マーカー緯度
        '
        Me.txt_マーカー緯度.BackColor = System.Drawing.Color.Yellow
        Me.txt_マーカー緯度.Location = New System.Drawing.Point(539, 17)
        Me.txt_マーカー緯度.Name = "txt_マーカー緯度"
        Me.txt_マーカー緯度.Size = New System.Drawing.Size(115, 24)
        Me.txt_マーカー緯度.TabIndex = 10
        Me.txt_マーカー緯度.Visible = False
        '
        'Butt_円のKML作成
        '
        Me.Butt_円のKML作成.Enabled = False
        Me.Butt_円のKML作成.Location = New System.Drawing.Point(375, 15)
        Me.Butt_円のKML作成.Name = "Butt_円のKML作成"
        Me.Butt_円のKML作成.Size = New System.Drawing.Size(158, 27)
        Me.Butt_円のKML作成.TabIndex = 9
        Me.Butt_円のKML作成.Text = "円をKMLファイルに出力"
        Me.Butt_円のKML作成.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(350, 21)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(19, 17)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "％"
        '
        'txt_透明度
        '
        Me.txt_透明度.Location = New System.Drawing.Point(315, 18)
        Me.txt_透明度.Name = "txt_透明度"
        Me.txt_透明度.Size = New System.Drawing.Size(32, 24)
        Me.txt_透明度.TabIndex = 7
        Me.txt_透明度.Text = "60"
        Me.txt_透明度.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(267, 21)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(52, 17)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "透過率："
        '
        'txt_円の色
        '
        Me.txt_円の色.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txt_円の色.Location = New System.Drawing.Point(185, 18)
        Me.txt_円の色.Name = "txt_円の色"
        Me.txt_円の色.Size = New System.Drawing.Size(76, 24)
        Me.txt_円の色.TabIndex = 5
        Me.txt_円の色.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txt_円の色, "クリックすると色を選択できます。")
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(137, 21)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(52, 17)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "円の色："
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(106, 21)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(25, 17)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "km"
        '
        'txt_円の半径
        '
        Me.txt_円の半径.Location = New System.Drawing.Point(69, 18)
        Me.txt_円の半径.Name = "txt_円の半径"
        Me.txt_円の半径.Size = New System.Drawing.Size(35, 24)
        Me.txt_円の半径.TabIndex = 2
        Me.txt_円の半径.Text = "40"
        Me.txt_円の半径.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 21)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(63, 17)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "円の半径："
        '
        'Butt_設定
        '
        Me.Butt_設定.Image = CType(resources.GetObject("Butt_設定.Image"), System.Drawing.Image)
        Me.Butt_設定.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Butt_設定.Location = New System.Drawing.Point(891, 8)
        Me.Butt_設定.Name = "Butt_設定"
        Me.Butt_設定.Size = New System.Drawing.Size(66, 41)
        Me.Butt_設定.TabIndex = 8
        Me.Butt_設定.Text = "設定"
        Me.Butt_設定.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Butt_設定.UseVisualStyleBackColor = True
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 5000
        Me.ToolTip1.InitialDelay = 200
        Me.ToolTip1.ReshowDelay = 100
        '
        'F_地図表示
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(971, 662)
        Me.Controls.Add(Me.Butt_設定)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Font = New System.Drawing.Font("メイリオ", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "F_地図表示"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "地図から円（KML）の作成"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents STLa_緯度 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StLa_経度 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Stla_ズーム As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Web_地図表示 As System.Windows.Forms.WebBrowser
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Radio_GoogleMap As System.Windows.Forms.RadioButton
    Friend WithEvents Radio_地理院地図 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_経度 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txt_緯度 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txt_円の色 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txt_円の半径 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txt_透明度 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Butt_円のKML作成 As System.Windows.Forms.Button
    Friend WithEvents txt_マーカー経度 As System.Windows.Forms.TextBox
    Friend WithEvents txt_マーカー緯度 As System.Windows.Forms.TextBox
    Friend WithEvents Radio_OSM As System.Windows.Forms.RadioButton
    Friend WithEvents List_円の座標 As System.Windows.Forms.ListBox
    Friend WithEvents SaveFileDialog_KML As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Butt_設定 As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
