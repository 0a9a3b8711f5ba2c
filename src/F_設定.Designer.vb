<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_設定
    Inherits System.Windows.Forms.Form

    'Form は dispose をオーバーライドしてコンポーネントのリストをクリーンアップします。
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_設定))
        Me.Tab_設定 = New System.Windows.Forms.TabControl()
        Me.TabP_基本設定 = New System.Windows.Forms.TabPage()
        Me.Butt_初期値 = New System.Windows.Forms.Button()
        Me.ck_GoogleEath開く = New System.Windows.Forms.CheckBox()
        Me.ck_スタートヒント = New System.Windows.Forms.CheckBox()
        Me.TabP_バージョン情報 = New System.Windows.Forms.TabPage()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TabP_著作権 = New System.Windows.Forms.TabPage()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.LinkLabel10 = New System.Windows.Forms.LinkLabel()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.LinkLabel9 = New System.Windows.Forms.LinkLabel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.LinkLabel8 = New System.Windows.Forms.LinkLabel()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.LinkLabel7 = New System.Windows.Forms.LinkLabel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.LinkLabel6 = New System.Windows.Forms.LinkLabel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.LinkLabel5 = New System.Windows.Forms.LinkLabel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.LinkLabel4 = New System.Windows.Forms.LinkLabel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Butt_設定 = New System.Windows.Forms.Button()
        Me.Butt_キャンセル = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ck_Web右クリック = New System.Windows.Forms.CheckBox()
        Me.Tab_設定.SuspendLayout()
        Me.TabP_基本設定.SuspendLayout()
        Me.TabP_バージョン情報.SuspendLayout()
        Me.TabP_著作権.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Tab_設定
        '
        Me.Tab_設定.Controls.Add(Me.TabP_基本設定)
        Me.Tab_設定.Controls.Add(Me.TabP_バージョン情報)
        Me.Tab_設定.Controls.Add(Me.TabP_著作権)
        Me.Tab_設定.Controls.Add(Me.TabPage1)
        Me.Tab_設定.Location = New System.Drawing.Point(14, 18)
        Me.Tab_設定.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Tab_設定.Name = "Tab_設定"
        Me.Tab_設定.SelectedIndex = 0
        Me.Tab_設定.Size = New System.Drawing.Size(627, 482)
        Me.Tab_設定.TabIndex = 0
        '
        'TabP_基本設定
        '
        Me.TabP_基本設定.Controls.Add(Me.ck_Web右クリック)
        Me.TabP_基本設定.Controls.Add(Me.Butt_初期値)
        Me.TabP_基本設定.Controls.Add(Me.ck_GoogleEath開く)
        Me.TabP_基本設定.Controls.Add(Me.ck_スタートヒント)
        Me.TabP_基本設定.Location = New System.Drawing.Point(4, 27)
        Me.TabP_基本設定.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabP_基本設定.Name = "TabP_基本設定"
        Me.TabP_基本設定.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabP_基本設定.Size = New System.Drawing.Size(619, 451)
        Me.TabP_基本設定.TabIndex = 0
        Me.TabP_基本設定.Text = "基本設定"
        Me.TabP_基本設定.UseVisualStyleBackColor = True
        '
        'Butt_初期値
        '
        Me.Butt_初期値.Location = New System.Drawing.Point(21, 365)
        Me.Butt_初期値.Name = "Butt_初期値"
        Me.Butt_初期値.Size = New System.Drawing.Size(165, 33)
        Me.Butt_初期値.TabIndex = 2
        Me.Butt_初期値.Text = "地図設定を初期値に戻す"
        Me.Butt_初期値.UseVisualStyleBackColor = True
        '
        'ck_GoogleEath開く
        '
        Me.ck_GoogleEath開く.AutoSize = True
        Me.ck_GoogleEath開く.Location = New System.Drawing.Point(30, 63)
        Me.ck_GoogleEath開く.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ck_GoogleEath開く.Name = "ck_GoogleEath開く"
        Me.ck_GoogleEath開く.Size = New System.Drawing.Size(207, 22)
        Me.ck_GoogleEath開く.TabIndex = 1
        Me.ck_GoogleEath開く.Tag = "HintDialog"
        Me.ck_GoogleEath開く.Text = "KML保存後、GoogleEarthを開く"
        Me.ToolTip1.SetToolTip(Me.ck_GoogleEath開く, "ソフト起動時にヒント画面を表示する")
        Me.ck_GoogleEath開く.UseVisualStyleBackColor = True
        '
        'ck_スタートヒント
        '
        Me.ck_スタートヒント.AutoSize = True
        Me.ck_スタートヒント.Location = New System.Drawing.Point(30, 33)
        Me.ck_スタートヒント.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ck_スタートヒント.Name = "ck_スタートヒント"
        Me.ck_スタートヒント.Size = New System.Drawing.Size(183, 22)
        Me.ck_スタートヒント.TabIndex = 0
        Me.ck_スタートヒント.Tag = "HintDialog"
        Me.ck_スタートヒント.Text = "スタートヒントを表示しない"
        Me.ToolTip1.SetToolTip(Me.ck_スタートヒント, "ソフト起動時にヒント画面を表示する")
        Me.ck_スタートヒント.UseVisualStyleBackColor = True
        '
        'TabP_バージョン情報
        '
        Me.TabP_バージョン情報.Controls.Add(Me.Label13)
        Me.TabP_バージョン情報.Controls.Add(Me.Label11)
        Me.TabP_バージョン情報.Controls.Add(Me.Label10)
        Me.TabP_バージョン情報.Controls.Add(Me.Label9)
        Me.TabP_バージョン情報.Controls.Add(Me.Label8)
        Me.TabP_バージョン情報.Controls.Add(Me.Label7)
        Me.TabP_バージョン情報.Location = New System.Drawing.Point(4, 27)
        Me.TabP_バージョン情報.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabP_バージョン情報.Name = "TabP_バージョン情報"
        Me.TabP_バージョン情報.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabP_バージョン情報.Size = New System.Drawing.Size(619, 451)
        Me.TabP_バージョン情報.TabIndex = 2
        Me.TabP_バージョン情報.Text = "ソフトウエア情報"
        Me.TabP_バージョン情報.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(25, 193)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(496, 34)
        Me.Label13.TabIndex = 6
        Me.Label13.Text = "このソフトに関する問い合わせは、上記のメールアドレスにお願いします。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(24, 168)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(496, 25)
        Me.Label11.TabIndex = 4
        Me.Label11.Text = "このソフトに関する連絡先　メールアドレス：support@mail.example" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(25, 144)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(496, 24)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "作成者：fenledex"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(24, 116)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(80, 18)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "＜作成者等＞"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(24, 44)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(563, 72)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "　このソフトウエアは、地図をクリックすることで、設定した大きさの円を描画することが出来ます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "描画した円は「kml」" & _
    "ファイルに出力でき、GoogleEarthなどで表示出来ます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "再生骨材のプラントの確認などを容易に行う事が出来ます。"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Green
        Me.Label7.Location = New System.Drawing.Point(23, 21)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(160, 23)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "＜地図から円を書く＞"
        '
        'TabP_著作権
        '
        Me.TabP_著作権.Controls.Add(Me.Label19)
        Me.TabP_著作権.Controls.Add(Me.Label18)
        Me.TabP_著作権.Controls.Add(Me.Label17)
        Me.TabP_著作権.Controls.Add(Me.Label16)
        Me.TabP_著作権.Controls.Add(Me.Label15)
        Me.TabP_著作権.Controls.Add(Me.Label14)
        Me.TabP_著作権.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TabP_著作権.Location = New System.Drawing.Point(4, 27)
        Me.TabP_著作権.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabP_著作権.Name = "TabP_著作権"
        Me.TabP_著作権.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabP_著作権.Size = New System.Drawing.Size(619, 451)
        Me.TabP_著作権.TabIndex = 3
        Me.TabP_著作権.Text = "著作権・免責事項"
        Me.TabP_著作権.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.Location = New System.Drawing.Point(28, 310)
        Me.Label19.Name = "Label19"
        Me.Label19.Padding = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.Label19.Size = New System.Drawing.Size(496, 63)
        Me.Label19.TabIndex = 8
        Me.Label19.Text = "本ソフトはフリーソフトですが、心からの寄付は拒みません。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "寄付を希望する方は、前" & _
    "ページのメールアドレスに連絡してください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.Location = New System.Drawing.Point(27, 291)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(74, 20)
        Me.Label18.TabIndex = 7
        Me.Label18.Text = "＜寄付等＞"
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.Location = New System.Drawing.Point(28, 165)
        Me.Label17.Name = "Label17"
        Me.Label17.Padding = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.Label17.Size = New System.Drawing.Size(484, 108)
        Me.Label17.TabIndex = 6
        Me.Label17.Text = "本ソフトはフリーソフトであるため、このソフトの使用によるいかなる損害も作者は関知いたしません。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    "また、作者はその積極的なバグフィックス・バージョンアップの義務を負いません。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "しかし、ご連絡頂ければできる限り対応したいと思って" & _
    "おりますのでよろしくお願いいたします。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.Location = New System.Drawing.Point(27, 146)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(87, 20)
        Me.Label16.TabIndex = 5
        Me.Label16.Text = "＜免責事項＞"
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.Location = New System.Drawing.Point(28, 44)
        Me.Label15.Name = "Label15"
        Me.Label15.Padding = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.Label15.Size = New System.Drawing.Size(496, 88)
        Me.Label15.TabIndex = 4
        Me.Label15.Text = "本ソフトはフリーソフトですが、著作権は作者きたこういちにあります。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "よって、本ソフトの全部" & _
    "または一部を改変することはおやめください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "また、その他著作権の侵害にあたる事項も同じく禁止となります。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("メイリオ", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.Location = New System.Drawing.Point(27, 24)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(74, 20)
        Me.Label14.TabIndex = 3
        Me.Label14.Text = "＜著作権＞"
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.LinkLabel10)
        Me.TabPage1.Controls.Add(Me.Label24)
        Me.TabPage1.Controls.Add(Me.LinkLabel9)
        Me.TabPage1.Controls.Add(Me.Label23)
        Me.TabPage1.Controls.Add(Me.LinkLabel8)
        Me.TabPage1.Controls.Add(Me.Label22)
        Me.TabPage1.Controls.Add(Me.LinkLabel7)
        Me.TabPage1.Controls.Add(Me.Label21)
        Me.TabPage1.Controls.Add(Me.LinkLabel6)
        Me.TabPage1.Controls.Add(Me.Label20)
        Me.TabPage1.Controls.Add(Me.LinkLabel5)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.LinkLabel4)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.LinkLabel3)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.LinkLabel2)
        Me.TabPage1.Controls.Add(Me.LinkLabel1)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 27)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(619, 451)
        Me.TabPage1.TabIndex = 4
        Me.TabPage1.Text = "参考"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'LinkLabel10
        '
        Me.LinkLabel10.AutoSize = True
        Me.LinkLabel10.Location = New System.Drawing.Point(227, 296)
        Me.LinkLabel10.Name = "LinkLabel10"
        Me.LinkLabel10.Size = New System.Drawing.Size(371, 18)
        Me.LinkLabel10.TabIndex = 41
        Me.LinkLabel10.TabStop = True
        Me.LinkLabel10.Text = "http://www.atmarkit.co.jp/fdotnet/easyxml/index/index.html"
        '
        'Label24
        '
        Me.Label24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label24.Location = New System.Drawing.Point(18, 296)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(202, 23)
        Me.Label24.TabIndex = 40
        Me.Label24.Text = "＜連載　.NETで簡単XML＞"
        '
        'LinkLabel9
        '
        Me.LinkLabel9.Location = New System.Drawing.Point(227, 256)
        Me.LinkLabel9.Name = "LinkLabel9"
        Me.LinkLabel9.Size = New System.Drawing.Size(369, 40)
        Me.LinkLabel9.TabIndex = 39
        Me.LinkLabel9.TabStop = True
        Me.LinkLabel9.Text = "http://portal.cyberjapan.jp/help/development/sample.html#sample-ol2131"
        '
        'Label23
        '
        Me.Label23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label23.Location = New System.Drawing.Point(19, 256)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(202, 23)
        Me.Label23.TabIndex = 38
        Me.Label23.Text = "＜地理院地図　技術情報＞"
        '
        'LinkLabel8
        '
        Me.LinkLabel8.AutoSize = True
        Me.LinkLabel8.Location = New System.Drawing.Point(228, 233)
        Me.LinkLabel8.Name = "LinkLabel8"
        Me.LinkLabel8.Size = New System.Drawing.Size(144, 18)
        Me.LinkLabel8.TabIndex = 37
        Me.LinkLabel8.TabStop = True
        Me.LinkLabel8.Text = "http://web-notes.example/"
        '
        'Label22
        '
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(19, 233)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(202, 23)
        Me.Label22.TabIndex = 36
        Me.Label22.Text = "＜y2blog＞"
        '
        'LinkLabel7
        '
        Me.LinkLabel7.AutoSize = True
        Me.LinkLabel7.Location = New System.Drawing.Point(227, 210)
        Me.LinkLabel7.Name = "LinkLabel7"
        Me.LinkLabel7.Size = New System.Drawing.Size(173, 18)
        Me.LinkLabel7.TabIndex = 35
        Me.LinkLabel7.TabStop = True
        Me.LinkLabel7.Text = "http://dobon.net/index.html"
        '
        'Label21
        '
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(18, 210)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(202, 23)
        Me.Label21.TabIndex = 34
        Me.Label21.Text = "＜DOBON.NET＞"
        '
        'LinkLabel6
        '
        Me.LinkLabel6.AutoSize = True
        Me.LinkLabel6.Location = New System.Drawing.Point(358, 187)
        Me.LinkLabel6.Name = "LinkLabel6"
        Me.LinkLabel6.Size = New System.Drawing.Size(168, 18)
        Me.LinkLabel6.TabIndex = 33
        Me.LinkLabel6.TabStop = True
        Me.LinkLabel6.Text = "http://layers-memo.example/"
        '
        'Label20
        '
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(19, 187)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(384, 23)
        Me.Label20.TabIndex = 32
        Me.Label20.Text = "＜Debianでka-Mapのメモ プラスOpenLayers とGeoExt＞"
        '
        'LinkLabel5
        '
        Me.LinkLabel5.AutoSize = True
        Me.LinkLabel5.Location = New System.Drawing.Point(228, 164)
        Me.LinkLabel5.Name = "LinkLabel5"
        Me.LinkLabel5.Size = New System.Drawing.Size(308, 18)
        Me.LinkLabel5.TabIndex = 31
        Me.LinkLabel5.TabStop = True
        Me.LinkLabel5.Text = "http://tech-notes.example/entry/1.html"
        '
        'Label12
        '
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(19, 164)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(202, 23)
        Me.Label12.TabIndex = 30
        Me.Label12.Text = "＜be-style＞"
        '
        'LinkLabel4
        '
        Me.LinkLabel4.AutoSize = True
        Me.LinkLabel4.Location = New System.Drawing.Point(227, 141)
        Me.LinkLabel4.Name = "LinkLabel4"
        Me.LinkLabel4.Size = New System.Drawing.Size(291, 18)
        Me.LinkLabel4.TabIndex = 29
        Me.LinkLabel4.TabStop = True
        Me.LinkLabel4.Text = "http://mapabc.wikidot.com/openlayers:ref-topic"
        '
        'Label6
        '
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(18, 141)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(202, 23)
        Me.Label6.TabIndex = 28
        Me.Label6.Text = "＜OpenLayersのV2.6リファレンス＞"
        '
        'LinkLabel3
        '
        Me.LinkLabel3.AutoSize = True
        Me.LinkLabel3.Location = New System.Drawing.Point(227, 118)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(210, 18)
        Me.LinkLabel3.TabIndex = 27
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "http://kernel-notes.example/"
        '
        'Label5
        '
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(19, 118)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(202, 23)
        Me.Label5.TabIndex = 26
        Me.Label5.Text = "＜KERNEL BLOG II＞"
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Location = New System.Drawing.Point(227, 95)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(147, 18)
        Me.LinkLabel2.TabIndex = 25
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "http://open-gis.example/"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(227, 72)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(210, 18)
        Me.LinkLabel1.TabIndex = 24
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "http://map-api-lab.example/"
        '
        'Label3
        '
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(19, 95)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(202, 23)
        Me.Label3.TabIndex = 23
        Me.Label3.Text = "＜OpenなGISのこと＞"
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(19, 72)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(202, 23)
        Me.Label4.TabIndex = 22
        Me.Label4.Text = "＜OpenStreetMap API 実験室＞" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(18, 33)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(563, 39)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "このソフト上を作成するに当たって、以下のWebサイト、ブログを参考とさせてもらっています。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "We" & _
    "bサイト、ブログの管理者の方々には、深くお礼を申し上げます。"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(19, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 18)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "＜お礼＞"
        '
        'Butt_設定
        '
        Me.Butt_設定.Location = New System.Drawing.Point(18, 508)
        Me.Butt_設定.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Butt_設定.Name = "Butt_設定"
        Me.Butt_設定.Size = New System.Drawing.Size(133, 39)
        Me.Butt_設定.TabIndex = 1
        Me.Butt_設定.Text = "設定"
        Me.ToolTip1.SetToolTip(Me.Butt_設定, "「Denshi_Setting.config」にXML形式で保存します")
        Me.Butt_設定.UseVisualStyleBackColor = True
        '
        'Butt_キャンセル
        '
        Me.Butt_キャンセル.ForeColor = System.Drawing.Color.Red
        Me.Butt_キャンセル.Location = New System.Drawing.Point(184, 508)
        Me.Butt_キャンセル.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Butt_キャンセル.Name = "Butt_キャンセル"
        Me.Butt_キャンセル.Size = New System.Drawing.Size(133, 39)
        Me.Butt_キャンセル.TabIndex = 2
        Me.Butt_キャンセル.Text = "キャンセル"
        Me.Butt_キャンセル.UseVisualStyleBackColor = True
        '
        'ck_Web右クリック
        '
        Me.ck_Web右クリック.AutoSize = True
        Me.ck_Web右クリック.Location = New System.Drawing.Point(30, 93)
        Me.ck_Web右クリック.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ck_Web右クリック.Name = "ck_Web右クリック"
        Me.ck_Web右クリック.Size = New System.Drawing.Size(244, 22)
        Me.ck_Web右クリック.TabIndex = 3
        Me.ck_Web右クリック.Tag = "HintDialog"
        Me.ck_Web右クリック.Text = "Webブラウザの右クリックを有効にする"
        Me.ToolTip1.SetToolTip(Me.ck_Web右クリック, "ソフト起動時にヒント画面を表示する")
        Me.ck_Web右クリック.UseVisualStyleBackColor = True
        '
        'F_設定
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(653, 556)
        Me.Controls.Add(Me.Butt_キャンセル)
        Me.Controls.Add(Me.Butt_設定)
        Me.Controls.Add(Me.Tab_設定)
        Me.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "F_設定"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "設定"
        Me.Tab_設定.ResumeLayout(False)
        Me.TabP_基本設定.ResumeLayout(False)
        Me.TabP_基本設定.PerformLayout()
        Me.TabP_バージョン情報.ResumeLayout(False)
        Me.TabP_バージョン情報.PerformLayout()
        Me.TabP_著作権.ResumeLayout(False)
        Me.TabP_著作権.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Tab_設定 As System.Windows.Forms.TabControl
    Friend WithEvents TabP_基本設定 As System.Windows.Forms.TabPage
    Friend WithEvents ck_スタートヒント As System.Windows.Forms.CheckBox
    Friend WithEvents Butt_設定 As System.Windows.Forms.Button
    Friend WithEvents Butt_キャンセル As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents TabP_バージョン情報 As System.Windows.Forms.TabPage
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TabP_著作権 As System.Windows.Forms.TabPage
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents LinkLabel9 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel8 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel7 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel6 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel5 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel4 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel10 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents ck_GoogleEath開く As System.Windows.Forms.CheckBox
    Friend WithEvents Butt_初期値 As System.Windows.Forms.Button
    Friend WithEvents ck_Web右クリック As System.Windows.Forms.CheckBox
End Class
