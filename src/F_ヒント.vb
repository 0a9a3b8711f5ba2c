''' <summary>
''' Hint dialog whose close button saves the start-up hint checkbox to the settings XML, then closes
''' the form.
''' </summary>
Public Class F_ヒント

    Private Sub Butt_閉じる_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Butt_閉じる.Click
        Try
            ' CStr stores the checkbox as "True" or "False" text; if this write throws, Close is
            ' skipped and the form stays open.
            Call XML_Edit.sub_設定xml書き換え("/設定/基本設定", "ヒント", CStr(ck_スタートヒント.Checked))
            Me.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "エラー発生！！（Butt_閉じる_Click）", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
