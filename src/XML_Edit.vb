Imports System.Xml.XPath
' 設定ファイル（xml\Setting.config）とKMLファイルの読み書き
Module XML_Edit
    ''' <summary>
    ''' The path begins with a backslash because it is appended to a folder with plain string
    ''' concatenation. Both the writer of the defaults and the editor of single values build the
    ''' file path this way.
    ''' </summary>
    Private Const SETTING_FILE As String = "\xml\Setting.config"

    '既定値の設定ファイルを作成する
    Public Sub sub_xml設定ファイル作成(ByVal strFolder As String)
        ' Every element name in this literal is unique across both groups, so a reader can find
        ' any value by its name alone. Save throws if the xml folder under strFolder does not
        ' exist; WriteSettings in the tests creates it first.
        Dim xmlDoc As XDocument =
            <?xml version="1.0" encoding="utf-8"?>
            <設定>
                <地図設定>
                    <地図中心緯度>42.868139</地図中心緯度>
                    <地図中心経度>142.860255</地図中心経度>
                    <ズームレベル>6</ズームレベル>
                    <円の半径>40</円の半径>
                    <円の色R>255</円の色R>
                    <円の色G>128</円の色G>
                    <円の色B>128</円の色B>
                    <円の透明度>60</円の透明度>
                </地図設定>
                <基本設定>
                    <ヒント>False</ヒント>
                    <GoogleEarth開く>True</GoogleEarth開く>
                    <Web右クリック>False</Web右クリック>
                </基本設定>
            </設定>
        xmlDoc.Save(strFolder & SETTING_FILE)
    End Sub

    '設定名の値を参照する
    Public Function sub_XML設定参照(ByVal strFile As String, ByVal strName As String) As String
        ' The search ignores which group the element is in. First() throws
        ' InvalidOperationException when no element has that name.
        Return XDocument.Load(strFile).Descendants(strName).First().Value
    End Function

    '設定の値を書き換えて保存する
    Public Sub sub_設定xml書き換え(ByVal strPath As String, ByVal strName As String, ByVal strValue As String)
        ' The reader takes any file, but this writer always edits the settings file under the
        ' startup folder.
        Dim strFile As String = Application.StartupPath & SETTING_FILE
        Dim xmlDoc As XDocument = XDocument.Load(strFile)
        ' The query is the group path, a slash, then the name. If nothing matches,
        ' XPathSelectElement returns Nothing and setting Value throws.
        xmlDoc.XPathSelectElement(strPath & "/" & strName).Value = strValue
        xmlDoc.Save(strFile)
    End Sub

    '地図表示画面の円の座標をKMLファイルに出力する
    Public Sub sub_kml円作成(ByVal strFile As String)
        ' The colour, opacity and vertex list are read from the F_地図表示 default instance, so it
        ' must hold the drawn circle when this runs.
        With F_地図表示
            'KMLの色はaabbggrr、内側の透明度は地図上の円と同じ（透過率/100）
            Dim strColor As String = String.Format("{0:x2}{1:x2}{2:x2}", .txt_円の色.BackColor.B,
                .txt_円の色.BackColor.G, .txt_円の色.BackColor.R)
            ' For example, opacity "40" gives 40 / 100 * 255 = 102, which is "66" in hex. CDbl
            ' throws on empty or non-numeric text.
            Dim strAlpha As String = CInt(CDbl(.txt_透明度.Text) / 100 * 255).ToString("x2")
            ' The kml default namespace applies to every element in the literal. Each list item is
            ' already a "lng,lat" pair, so the pairs are joined with single spaces.
            Dim kmlDoc As XDocument =
                <?xml version="1.0" encoding="utf-8"?>
                <kml xmlns="http://www.opengis.net/kml/2.2">
                    <Document>
                        <Style id="circle">
                            <LineStyle><color><%= "ff" & strColor %></color><width>2</width></LineStyle>
                            <PolyStyle><color><%= strAlpha & strColor %></color></PolyStyle>
                        </Style>
                        <Placemark>
                            <name>円</name>
                            <styleUrl>#circle</styleUrl>
                            <Polygon>
                                <outerBoundaryIs>
                                    <LinearRing>
                                        <coordinates><%= String.Join(" ", .List_円の座標.Items.Cast(Of String)()) %></coordinates>
                                    </LinearRing>
                                </outerBoundaryIs>
                            </Polygon>
                        </Placemark>
                    </Document>
                </kml>
            kmlDoc.Save(strFile)
        End With
    End Sub
End Module
