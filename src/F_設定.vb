''' <summary>
''' A settings dialog that reads three on/off options from xml\Setting.config under the
''' application's startup folder, shows them as check boxes, and writes them back through
''' sub_設定xml書き換え when confirmed. Loading goes through sub_XML設定参照 with the full file path, while
''' writing passes only an XPath-style section and a key. The reset handler writes fixed map and
''' basic values to the file and then copies them into the open map form F_地図表示. Ten link labels
''' each open their own displayed text with the shell.
''' </summary>
Public Class F_設定

    ''' <summary>
    ''' Each option is written in turn, so an exception partway through leaves the earlier options
    ''' already saved in the file.
    ''' </summary>
    Private Sub Butt_設定_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Butt_設定.Click
        Try
            'ヒント
            sub_設定xml書き換え("/設定/基本設定", "ヒント", ck_スタートヒント.Checked)
            'GoogleEath開く
            sub_設定xml書き換え("/設定/基本設定", "GoogleEarth開く", ck_GoogleEath開く.Checked)

            'Web右クリック
            sub_設定xml書き換え("/設定/基本設定", "Web右クリック", ck_Web右クリック.Checked)
            ' Of the three options, only this one is pushed straight into the map form's browser,
            ' so it takes effect without reopening that form; the other two are only stored.
            F_地図表示.Web_地図表示.IsWebBrowserContextMenuEnabled = ck_Web右クリック.Checked

            ' Reached only when every write succeeds; on an exception the dialog stays open and
            ' shows the message instead.
            Me.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "エラー発生！！（Butt_設定_Click）", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Closes without writing anything, so check box changes made since loading are not saved.
    ''' </summary>
    Private Sub Butt_キャンセル_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Butt_キャンセル.Click
        Me.Close()
    End Sub

    Private Sub F_設定_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Const FILENAME As String = "Setting.config"    '// 保存先のファイル名
            ' Built from the executable's folder rather than the current working directory, so the
            ' file is always looked up in the xml subfolder beside the program.
            Dim xml_path As String = Application.StartupPath & "\xml\" & FILENAME

            'ヒント
            ck_スタートヒント.Checked = sub_XML設定参照(xml_path, "ヒント")

            'GoogleEath開く
            ck_GoogleEath開く.Checked = sub_XML設定参照(xml_path, "GoogleEarth開く")

            'Web右クリック
            ck_Web右クリック.Checked = sub_XML設定参照(xml_path, "Web右クリック")
        Catch ex As Exception
            MessageBox.Show(ex.Message, "エラー発生！！（Butt_設定_Click）", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    ''' <summary>
    ''' Like the nine handlers below, this one hands the label's visible text to the shell. Whatever
    ''' the label shows is therefore what opens, so the text must be a URL or path the system can
    ''' launch.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        LinkLabel1.LinkVisited = True
        System.Diagnostics.Process.Start(LinkLabel1.Text)
    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        LinkLabel2.LinkVisited = True
        System.Diagnostics.Process.Start(LinkLabel2.Text)
    End Sub

    Private Sub LinkLabel3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        LinkLabel3.LinkVisited = True
        System.Diagnostics.Process.Start(LinkLabel3.Text)
    End Sub

    Private Sub LinkLabel4_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked
        LinkLabel4.LinkVisited = True
        System.Diagnostics.Process.Start(LinkLabel4.Text)
    End Sub

    Private Sub LinkLabel5_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel5.LinkClicked
        LinkLabel5.LinkVisited = True
        System.Diagnostics.Process.Start(LinkLabel5.Text)
    End Sub

    Private Sub LinkLabel6_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel6.LinkClicked
        LinkLabel6.LinkVisited = True
        System.Diagnostics.Process.Start(LinkLabel6.Text)
    End Sub

    Private Sub LinkLabel7_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel7.LinkClicked
        LinkLabel7.LinkVisited = True
        System.Diagnostics.Process.Start(LinkLabel7.Text)
    End Sub

    Private Sub LinkLabel8_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel8.LinkClicked
        LinkLabel8.LinkVisited = True
        System.Diagnostics.Process.Start(LinkLabel8.Text)
    End Sub

    Private Sub LinkLabel9_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel9.LinkClicked
        LinkLabel9.LinkVisited = True
        System.Diagnostics.Process.Start(LinkLabel9.Text)
    End Sub

    Private Sub LinkLabel10_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel10.LinkClicked
        LinkLabel10.LinkVisited = True
        System.Diagnostics.Process.Start(LinkLabel10.Text)
    End Sub


    ''' <summary>
    ''' The defaults are written to the file before any control is touched. Pressing cancel
    ''' afterwards does not undo them, because the file has already been rewritten.
    ''' </summary>
    Private Sub Butt_初期値_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Butt_初期値.Click
        Try
            '/設定/地図設定
            sub_設定xml書き換え("設定/地図設定", "地図中心緯度", "42.868139")
            sub_設定xml書き換え("設定/地図設定", "地図中心経度", "142.860255")
            sub_設定xml書き換え("設定/地図設定", "ズームレベル", "6")
            sub_設定xml書き換え("設定/地図設定", "円の半径", "40")
            sub_設定xml書き換え("設定/地図設定", "円の色R", "255")
            sub_設定xml書き換え("設定/地図設定", "円の色G", "128")
            sub_設定xml書き換え("設定/地図設定", "円の色B", "128")
            sub_設定xml書き換え("設定/地図設定", "円の透明度", "60")
            '/設定/基本設定
            sub_設定xml書き換え("/設定/基本設定", "ヒント", "False")
            sub_設定xml書き換え("/設定/基本設定", "GoogleEarth開く", "True")
            sub_設定xml書き換え("/設定/基本設定", "Web右クリック", "False")

            ' The open map form is updated directly so its fields match the values just stored,
            ' without re-reading the file.
            F_地図表示.txt_緯度.Text = "42.868139"
            F_地図表示.txt_経度.Text = "142.860255"
            F_地図表示.Stla_ズーム.Text = "6"
            F_地図表示.txt_円の半径.Text = "40"
            ' The file keeps red, green and blue as separate keys, while the map form holds the
            ' circle colour as one BackColor built from the same three numbers.
            F_地図表示.txt_円の色.BackColor = Color.FromArgb(255, 128, 128)
            F_地図表示.txt_透明度.Text = "60"
            'ヒント
            ck_スタートヒント.Checked = False
            'GoogleEath開く
            ck_GoogleEath開く.Checked = True
            'Web右クリック
            ck_Web右クリック.Checked = False

            'Webクリア
            F_地図表示.Web_地図表示.DocumentText = ""
            ' Clearing the browser removes the drawn map, and this button stays disabled until
            ' other code enables it again.
            F_地図表示.Butt_円のKML作成.Enabled = False

        Catch ex As Exception
            MessageBox.Show(ex.Message, "エラー発生！！（Butt_初期値_Click）", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
