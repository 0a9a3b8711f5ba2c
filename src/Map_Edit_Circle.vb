' Lets script in the page shown in the form's web browser control report map clicks, pointer
' moves, drags and circle points to the form F_地図表示, and calls back into the page's moveToPoint
' and makeCircle functions. MouseMove writes the pointer position into status labels that
' MouseClick then reads to recenter the map and circle. The clicked point itself goes to the
' marker boxes, which the redraw method reuses.
Imports System.Runtime.InteropServices
Imports System.Windows.Forms

Imports System.Security.Permissions
' このクラスは、HTMLファイル内でJavaScriptより呼び出されます。
<ComVisible(True), PermissionSet(Security.Permissions.SecurityAction.Demand, Name:="FullTrust")> _
Public Class Cls_地図表示

    '   マウス左ボタンをクリックした場合に発生
    Public Sub MouseClick(ByVal lat As Double, ByVal lng As Double)
        With F_地図表示
            ' ズーム変更なし ("")
            Dim args As Object() = {CDbl(.STLa_緯度.Text), CDbl(.StLa_経度.Text), ""}
            .Web_地図表示.Document.InvokeScript("moveToPoint", args)

            ' 円の中心を移動
            Dim args2 As Object() = {CDbl(.STLa_緯度.Text), CDbl(.StLa_経度.Text), CDbl(.txt_円の半径.Text) * 1000}
            .Web_地図表示.Document.InvokeScript("makeCircle", args2)

            .txt_マーカー緯度.Text = Format(lat, "###.######")
            .txt_マーカー経度.Text = Format(lng, "###.######")
        End With
    End Sub

    '   地図上でマウスを移動させた場合に発生
    Public Sub MouseMove(ByVal lat As Double, ByVal lng As Double, ByVal myzoom As Integer)
        With F_地図表示
            .STLa_緯度.Text = Format(lat, "###.######")
            .StLa_経度.Text = Format(lng, "###.######")
            .Stla_ズーム.Text = Format(myzoom, "0")
        End With
    End Sub

    '   地図をドラッグした場合に発生
    Public Sub MapDrag(ByVal lat As Double, ByVal lng As Double)
        With F_地図表示
            .txt_緯度.Text = Format(lat, "###.######")
            .txt_経度.Text = Format(lng, "###.######")
        End With
    End Sub

    Public Sub sub_リストクリア()
        F_地図表示.List_円の座標.Items.Clear()
    End Sub

    Public Sub sub_円の座標登録(ByVal lat As Double, ByVal lng As Double)
        With F_地図表示
            .Butt_円のKML作成.Enabled = True
            ' Entries are longitude first, so lat 35.5 and lng 139.25 are stored as "139.25,35.5".
            .List_円の座標.Items.Add(Format(lng, "###.######") & "," & Format(lat, "###.######"))
        End With
    End Sub


    Public Sub sub_地図切替時円再描画()
        ' Redraws only once a click has filled the marker latitude, and CDbl throws on non-numeric
        ' text.
        With F_地図表示

            ' カラメーターが適当でないとエラーが発生する。
            If .txt_マーカー緯度.Text <> "" Then
                ' ズーム変更なし ("")
                Dim args As Object() = {CDbl(.txt_マーカー緯度.Text), CDbl(.txt_マーカー経度.Text), ""}
                .Web_地図表示.Document.InvokeScript("moveToPoint", args)

                ' 円の中心を移動
                Dim args2 As Object() = {CDbl(.txt_マーカー緯度.Text), CDbl(.txt_マーカー経度.Text), CDbl(.txt_円の半径.Text) * 1000}
                .Web_地図表示.Document.InvokeScript("makeCircle", args2)

            End If
        End With
    End Sub
   
End Class
