<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_ヒント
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_ヒント))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ck_スタートヒント = New System.Windows.Forms.CheckBox()
        Me.Butt_閉じる = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(29, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(487, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "●円の中心位置でクリックすると、設定した大きさの円を描画出来ます。"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(29, 89)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(532, 23)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "●地図は、国土地理院の「地理院地図」、「OpenStreetMap」、「GoogleMap」が選べます。"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(29, 112)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(532, 23)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "●GoogleMapの場合には、右の「＋」ボタンで、地図を変更できます。"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(29, 135)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(532, 23)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "●OpenStreetMapは自由に使用出来る地図です。"
        '
        'ck_スタートヒント
        '
        Me.ck_スタートヒント.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ck_スタートヒント.AutoSize = True
        Me.ck_スタートヒント.Location = New System.Drawing.Point(32, 388)
        Me.ck_スタートヒント.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ck_スタートヒント.Name = "ck_スタートヒント"
        Me.ck_スタートヒント.Size = New System.Drawing.Size(159, 22)
        Me.ck_スタートヒント.TabIndex = 4
        Me.ck_スタートヒント.Tag = "HintDialog"
        Me.ck_スタートヒント.Text = "今後ヒントは表示しない"
        Me.ck_スタートヒント.UseVisualStyleBackColor = True
        '
        'Butt_閉じる
        '
        Me.Butt_閉じる.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Butt_閉じる.Location = New System.Drawing.Point(516, 371)
        Me.Butt_閉じる.Name = "Butt_閉じる"
        Me.Butt_閉じる.Size = New System.Drawing.Size(107, 39)
        Me.Butt_閉じる.TabIndex = 5
        Me.Butt_閉じる.Text = "閉じる"
        Me.Butt_閉じる.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(29, 46)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(532, 43)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "●このソフトウエアで使用している地図は、インターネット経由で表示しています。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　そのため、使用するにはインターネット接続が必要です。"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(29, 158)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(532, 23)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "●地図に円を描画後、再度別の場所でクリックすると、新たな場所に円が移動します。"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(29, 181)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(532, 23)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "●円を削除したい場合には、地図を切り替えのチェックボタンをクリックしてください。"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(29, 204)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(571, 23)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "●円の大きさ、色、透過率は自由に設定できます。設定した色などはKMLファイルにも反映さ" & _
    "れます。"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(29, 227)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(571, 42)
        Me.Label9.TabIndex = 10
        Me.Label9.Text = "●KMLファイルとGoogleEarthが関連づけられていると、ファイル保存後自動的に" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　GoogleEarthが開きます。（設定で変更可能）"
        '
        'Label10
        '
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(29, 269)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(571, 44)
        Me.Label10.TabIndex = 11
        Me.Label10.Text = "●地図の著作権、利用規約については、それぞれの地図の配信元の規約によります。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　事前によく確認しておいてください。"
        '
        'F_ヒント
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(653, 423)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Butt_閉じる)
        Me.Controls.Add(Me.ck_スタートヒント)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "F_ヒント"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ヒント"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ck_スタートヒント As System.Windows.Forms.CheckBox
    Friend WithEvents Butt_閉じる As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
End Class
