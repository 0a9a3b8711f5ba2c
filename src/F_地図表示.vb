' Drives a WinForms window that shows a web map in a WebBrowser control, lets the user set a
' center, radius, color and transparency for a circle, and saves the circle as KML. On Shown it
' loads these values from the XML settings file, creating the file first when it is absent, and
' then clicks the map radio button. From then on, each change to a radio button, the radius, the
' color or the transparency calls sub_OpenLayers表示, which rebuilds the whole HTML page through
' kokudoOpenLayers2. The generated page reports back to the form through window.external, which is
' a new Cls_地図表示 installed as ObjectForScripting before each rebuild. On closing, the form can
' write the current values back to the same settings file. Option Strict Off lets settings text
' and control text flow into numbers, colors and booleans without explicit conversions.
Option Strict Off

Imports System.IO
Public Class F_地図表示
    Public mystResult As String = ""
    ''' <summary>
    ''' Saving is optional: on No nothing is written, and since e.Cancel is never set, the form
    ''' closes whatever the answer and even after an error. The color is stored as three decimal
    ''' strings, so BackColor (255, 128, 0) becomes 円の色R=255, 円の色G=128 and 円の色B=0, the form Shown
    ''' reads back through Color.FromArgb.
    ''' </summary>
    Private Sub F_地図表示_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            If MessageBox.Show("現在の設定を保存しますか？", "保存確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question) =
                            DialogResult.Yes Then
                Call XML_Edit.sub_設定xml書き換え("設定/地図設定", "地図中心緯度", txt_緯度.Text)
                Call XML_Edit.sub_設定xml書き換え("設定/地図設定", "地図中心経度", txt_経度.Text)
                Call XML_Edit.sub_設定xml書き換え("設定/地図設定", "ズームレベル", Stla_ズーム.Text)
                Call XML_Edit.sub_設定xml書き換え("設定/地図設定", "円の半径", txt_円の半径.Text)
                Call XML_Edit.sub_設定xml書き換え("設定/地図設定", "円の色R", CStr(txt_円の色.BackColor.R))
                Call XML_Edit.sub_設定xml書き換え("設定/地図設定", "円の色G", CStr(txt_円の色.BackColor.G))
                Call XML_Edit.sub_設定xml書き換え("設定/地図設定", "円の色B", CStr(txt_円の色.BackColor.B))
                Call XML_Edit.sub_設定xml書き換え("設定/地図設定", "円の透明度", txt_透明度.Text)
            End If
        Catch ex As Exception
            MessageBox.Show("エラー発生（F_地図表示_FormClosing）" & vbCr & ex.Message, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub F_地図表示_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "地図に円（KML）の作成　Map円Edit<Ver:" & Application.ProductVersion & ">"
    End Sub

    ''' <summary>
    ''' Order matters here: the settings file must exist before any value is read. Assigning the
    ''' text boxes and the color can fire their TextChanged or BackColorChanged handlers, each of
    ''' which rebuilds the map, so the page may be regenerated several times before PerformClick
    ''' does the last rebuild with every value loaded. The three color settings are converted to
    ''' Integer implicitly and must each lie in 0 to 255, or Color.FromArgb throws into the Catch.
    ''' </summary>
    Private Sub F_地図表示_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Try
            Dim strPass As String
            ' The empty Then branch leaves an existing file untouched, and only the Else path
            ' creates one; Directory.CreateDirectory does nothing if the folder already exists.
            If (File.Exists(Application.StartupPath & "\xml\Setting.config")) Then
            Else
                Directory.CreateDirectory(Application.StartupPath & "\xml")
                Call XML_Edit.sub_xml設定ファイル作成(Application.StartupPath)
            End If
            strPass = Application.StartupPath & "\xml\Setting.config"

            '地図中心座標:緯度
            txt_緯度.Text = XML_Edit.sub_XML設定参照(strPass, "地図中心緯度")
            '地図中心座標:経度
            txt_経度.Text = XML_Edit.sub_XML設定参照(strPass, "地図中心経度")
            '初期ズームレベル
            Stla_ズーム.Text = XML_Edit.sub_XML設定参照(strPass, "ズームレベル")
            '円の半径
            txt_円の半径.Text = XML_Edit.sub_XML設定参照(strPass, "円の半径")
            '円の色R G B の文字列を参照、これを色に変換
            txt_円の色.BackColor = Color.FromArgb(XML_Edit.sub_XML設定参照(strPass, "円の色R"), XML_Edit.sub_XML設定参照(strPass, "円の色G"), XML_Edit.sub_XML設定参照(strPass, "円の色B"))
            '円の透明度
            txt_透明度.Text = XML_Edit.sub_XML設定参照(strPass, "円の透明度")
            ' Under Option Strict Off the setting text is converted to Boolean at run time; text
            ' other than a Boolean literal throws InvalidCastException and lands in the Catch.
            Web_地図表示.IsWebBrowserContextMenuEnabled = XML_Edit.sub_XML設定参照(strPass, "Web右クリック")
            ' Setting Checked does not raise Click, and Click is what builds the page;
            ' PerformClick raises it, so Radio_地理院地図_Click sees Checked = True and calls
            ' sub_OpenLayers表示.
            Radio_地理院地図.Checked = True
            Radio_地理院地図.PerformClick()

            ' The hint dialog opens modally only when the ヒント setting is exactly the text False,
            ' compared case-sensitively; any other value skips it.
            If XML_Edit.sub_XML設定参照(Application.StartupPath & "\xml\Setting.config", "ヒント") = "False" _
            Then F_ヒント.ShowDialog()
        Catch ex As Exception
            MessageBox.Show("エラー発生（Radio_地理院地図_CheckedChanged）" & vbCr & ex.Message, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Returns one complete HTML page as a string, which sub_OpenLayers表示 assigns to DocumentText.
    ''' The script source, the base layers and the centering code depend on which of the three radio
    ''' buttons is checked. The center comes from lat and lng, but zoom, color and transparency are
    ''' read straight from the form controls, so those controls must hold usable values before the
    ''' call. lat and lng are only read, even though they are ByRef.
    ''' </summary>
    Private Function kokudoOpenLayers2(ByRef lat As Double, ByRef lng As Double) As String
        '電子国土基本図（標準地図）を表示するHTMLとスクリプトの書き方
        'Web_地図表示.DocumentText = kokudoOpenLayers2(緯度, 経度)のように使用する
        Dim strCurrentDirectory As String = Application.StartupPath
        strCurrentDirectory = Replace(strCurrentDirectory, "\", "/")

        Dim rtnstr As String = ""
        Dim strColor As String

        ' Builds a hex color with two uppercase hex digits per channel, so R=255, G=128, B=0 gives
        ' #FF8000; makeCircle uses the same value for stroke and fill.
        strColor = String.Format("#{0:X2}{1:X2}{2:X2}", txt_円の色.BackColor.R,
            txt_円の色.BackColor.G, txt_円の色.BackColor.B)
        rtnstr += "<html>" & vbCrLf
        rtnstr += "<head>" & vbCrLf

        If Radio_地理院地図.Checked = True Then 'Open Layers 2.13を前提
            rtnstr += "<script src=""http://portal.cyberjapan.jp/sys/OpenLayers-current/OpenLayers.js""></script>" & vbCrLf
        ElseIf Radio_OSM.Checked = True Then
            rtnstr += "<script type=""text/javascript"" src=""http://openlayers.org/api/OpenLayers.js""></script>" & vbCrLf
        ElseIf Radio_GoogleMap.Checked = True Then
            ' The Google option still renders through OpenLayers, so it loads the OpenLayers
            ' library and then the Google Maps JavaScript API that OpenLayers.Layer.Google needs.
            rtnstr += "<script src=""http://openlayers.org/api/OpenLayers.js""></script>" & vbCrLf
            rtnstr += "<script src=""http://maps.google.co.jp/maps/api/js?v=3.5&sensor=false&language=ja""></script>" & vbCrLf
        End If
        rtnstr += "<script type=""text/javascript"">" & vbCrLf
        rtnstr += "var map = null;" & vbCrLf
        rtnstr += "var markers = null;" & vbCrLf
        rtnstr += "var marker;" & vbCrLf
        rtnstr += "var layer_style;　//ベクタレイヤのスタイル" & vbCrLf
        rtnstr += "var vectorLayer;　//円を描くベクタレイヤ" & vbCrLf
        rtnstr += "var circle; //円のポリゴン" & vbCrLf
        ' polygonFeature starts as an empty vector feature, so the first makeCircle call has an
        ' object to pass to removeFeatures before any circle exists.
        rtnstr += ("var polygonFeature = new OpenLayers.Feature.Vector();  //円のフューチャー") & vbCrLf 'ベクタークラスのインスタンス（器）を準備
        ' X is longitude and Y latitude, matching the lon-first order of OpenLayers.LonLat. The
        ' coordinates are written as Double.ToString text, and the zoom box text is inserted into
        ' the script as-is.
        rtnstr += "var initCX = " & lng.ToString.Trim & ";    //初期の経度" & vbCrLf
        rtnstr += "var initCY = " & lat.ToString.Trim & ";    //初期の緯度" & vbCrLf
        rtnstr += "var initZoomLv = " & Me.Stla_ズーム.Text & ";    //初期のズームレベル" & vbCrLf
        rtnstr += "var projection3857 = new OpenLayers.Projection(""EPSG:3857"");     //真球メルカトル投影(電子国土WebシステムVer.4もこれに準拠)を定義" & vbCrLf
        rtnstr += "var projection4326 = new OpenLayers.Projection(""EPSG:4326"");     //等経緯度投影を定義" & vbCrLf
        rtnstr += "function init(){" & vbCrLf
        ' 20037508 m is half the circumference of the sphere used by EPSG:3857, so the bounds
        ' cover the whole world. 156543.0339 m per pixel is that full width, about 40075016 m,
        ' spread over one 256-pixel tile at zoom 0.
        rtnstr += "   var maxExtent = new OpenLayers.Bounds(-20037508, -20037508, 20037508, 20037508);    //真球メルカトル投影のときの最大範囲(単位はm)" & vbCrLf
        rtnstr += "   var restrictedExtent = maxExtent.clone();   //真球メルカトル投影のときの最大範囲に範囲を制限" & vbCrLf
        rtnstr += "   var maxResolution = 156543.0339;    //真球メルカトル投影のときの最大解像度" & vbCrLf
        rtnstr += "   //地図表示画面のオプション設定" & vbCrLf
        rtnstr += "   var options = {" & vbCrLf
        rtnstr += "   //「controls」を設定することで、デフォルトのコントロールを破棄してコントロールを再設定" & vbCrLf
        rtnstr += "       controls: [" & vbCrLf
        rtnstr += "           new OpenLayers.Control.Navigation({mouseWheelOptions: {interval: 100}}),    //地図マウスイベントのハンドル設定" & vbCrLf
        rtnstr += "           new OpenLayers.Control.PanZoomBar(),    //左上のパンズームバーを設定" & vbCrLf
        rtnstr += "           new OpenLayers.Control.KeyboardDefaults(),  //キーボードをデフォルトに設定" & vbCrLf
        rtnstr += "           new OpenLayers.Control.Attribution(),   //国土地理院著作表示" & vbCrLf
        rtnstr += "           new OpenLayers.Control.LayerSwitcher()      // ベースレイヤー切り替え" & vbCrLf
        rtnstr += "       ]," & vbCrLf
        rtnstr += "       projection: projection3857,   //背景地図の地理座標系" & vbCrLf
        rtnstr += "       displayProjection: projection4326,  //表示の地理座標系" & vbCrLf
        rtnstr += "       units: ""m"",   //背景地図の単位" & vbCrLf
        rtnstr += "       maxResolution: maxResolution,   //背景地図の最大解像度" & vbCrLf
        rtnstr += "       maxExtent: maxExtent,   //背景地図の最大範囲" & vbCrLf
        rtnstr += "       restrictedExtent: restrictedExtent  //背景地図の表示制限範囲" & vbCrLf
        rtnstr += "   };" & vbCrLf
        rtnstr += "   map = new OpenLayers.Map('map', options);   //OpenLayers APIのMapクラスからインスタンスを作成" & vbCrLf
        ' Empty strings for bottomOutUnits and bottomInUnits leave only the top row of the scale
        ' bar; geodesic:true makes it measure ground distance rather than projected Mercator
        ' units.
        rtnstr += "   map.addControl(new OpenLayers.Control.ScaleLine({maxWidth:200,bottomOutUnits: """" , bottomInUnits: """" ,geodesic:true}));     //スケールバーコントロール表示(最大ピクセル150、下段単位無、EPSG:3857)" & vbCrLf
        'ここで背景地図を分岐
        If Radio_地理院地図.Checked = True Then
            '電子国土Webシステム用（標準地図）を追加
            rtnstr += "   map.addLayer(new OpenLayers.Layer.XYZ(""標準地図""," & vbCrLf
            rtnstr += "   ""http://cyberjapandata.gsi.go.jp/xyz/std/${z}/${x}/${y}.png"", {" & vbCrLf
            rtnstr += "   attribution: ""<a href='http://portal.cyberjapan.jp/help/termsofuse.html' target='_blank'>国土地理院</a>""," & vbCrLf
            ' maxZoomLevel and the closing brackets carry no line break, so they share one
            ' generated line with the JavaScript comment that follows. The vbCrLf after that
            ' comment is what keeps the setCenter call on its own line and outside the comment.
            rtnstr += "   maxZoomLevel: 17"
            rtnstr += "   }));"
            rtnstr += "   //初期の中心座標を指定（経緯度で入力して、内部的に真球メルカトル座標に変換して表示）" & vbCrLf
            ' The center is given in EPSG:4326 degrees and transformed to EPSG:3857, the map
            ' projection, before centering.
            rtnstr += "   map.setCenter(new OpenLayers.LonLat(initCX,initCY).transform(projection4326,projection3857), initZoomLv);" & vbCrLf

        ElseIf Radio_OSM.Checked = True Then
            ' OpenLayers.Layer.OSM supplies the standard OpenStreetMap tile source and its
            ' attribution by default.
            rtnstr += "   var mapnik = new OpenLayers.Layer.OSM(); //OprnStreetMapを表示する場合" & vbCrLf
            rtnstr += "   map.addLayer(mapnik);" & vbCrLf
            rtnstr += "   //初期の中心座標を指定（経緯度で入力して、内部的に真球メルカトル座標に変換して表示）" & vbCrLf
            rtnstr += "   map.setCenter(new OpenLayers.LonLat(initCX,initCY).transform(projection4326,projection3857), initZoomLv);" & vbCrLf
        ElseIf Radio_GoogleMap.Checked = True Then
            ' Four Google layers are added with ROADMAP first, so it is the initial base layer,
            ' and the LayerSwitcher lets the user change among them. The center is transformed
            ' into whatever projection the map reports.
            rtnstr += "   var mapCenterLatLng = new OpenLayers.LonLat(initCX, initCY); " & vbCrLf
            rtnstr += "   var gmap_terrain = new OpenLayers.Layer.Google(" & vbCrLf
            rtnstr += "       ""Google TERRAIN""," & vbCrLf
            rtnstr += "       {type: google.maps.MapTypeId.TERRAIN}" & vbCrLf
            rtnstr += "   );" & vbCrLf
            rtnstr += "   var gmap = new OpenLayers.Layer.Google(" & vbCrLf
            rtnstr += "       ""Google ROADMAP"", // the default" & vbCrLf
            rtnstr += "       {numZoomLevels: 20}" & vbCrLf
            rtnstr += "   );" & vbCrLf
            rtnstr += "   var gmap_hybrid = new OpenLayers.Layer.Google(" & vbCrLf
            rtnstr += "       ""Google HYBRID""," & vbCrLf
            rtnstr += "       {type: google.maps.MapTypeId.HYBRID, numZoomLevels: 20}" & vbCrLf
            rtnstr += "   );" & vbCrLf
            rtnstr += "   var gmap_satellite = new OpenLayers.Layer.Google(" & vbCrLf
            rtnstr += "       ""Google SATELLITE""," & vbCrLf
            rtnstr += "       {type: google.maps.MapTypeId.SATELLITE, numZoomLevels: 22}" & vbCrLf
            rtnstr += "   );" & vbCrLf
            rtnstr += "   map.addLayers( [ gmap, gmap_terrain, gmap_hybrid, gmap_satellite] );" & vbCrLf
            rtnstr += "   // Google.v3 uses EPSG:3857 as projection, so we have to" & vbCrLf
            rtnstr += "   // transform our coordinates" & vbCrLf
            rtnstr += "   var projection = new OpenLayers.Projection(""EPSG:4326"");" & vbCrLf
            rtnstr += "   var mapCenterGoogle =  mapCenterLatLng.transform( projection, map.getProjectionObject() );" & vbCrLf
            rtnstr += "   map.setCenter( mapCenterGoogle, initZoomLv );" & vbCrLf
        End If
        rtnstr += "   //円レイヤを生成" & vbCrLf
        ' The circle layer and the marker layer are added after the base layers as overlays;
        ' makeCircle and moveToPoint rely on the global vectorLayer and markers being set here.
        rtnstr += "   layer_style = OpenLayers.Util.extend({}, OpenLayers.Feature.Vector.style['default']);" & vbCrLf
        rtnstr += "   vectorLayer = new OpenLayers.Layer.Vector(""円"", {style: layer_style});" & vbCrLf
        rtnstr += "   map.addLayer(vectorLayer);" & vbCrLf
        rtnstr += "   // Styleの設定" & vbCrLf
        rtnstr += "   var styleMap = new OpenLayers.StyleMap(OpenLayers.Util.applyDefaults(" & vbCrLf
        rtnstr += "       {fillColor: ""green"", fillOpacity: 1, strokeColor: ""black""}," & vbCrLf
        rtnstr += "       OpenLayers.Feature.Vector.style[""default""]" & vbCrLf
        rtnstr += "   ));" & vbCrLf
        rtnstr += "   // Mapにクリックイベントを登録" & vbCrLf
        ' Click and mousemove are the only events forwarded to the form. Both handlers convert the
        ' screen pixel to EPSG:3857 coordinates and then to latitude and longitude before calling
        ' window.external.
        rtnstr += "   map.events.register('click', map, onMouseClick);" & vbCrLf
        rtnstr += "   map.events.register('mousemove', map, onMouseMove);" & vbCrLf
        rtnstr += "   markers = new OpenLayers.Layer.Markers( ""Markers"" );" & vbCrLf
        rtnstr += "   map.addLayer(markers);" & vbCrLf
        rtnstr += "}" & vbCrLf
        rtnstr += "// mouseclickイベント" & vbCrLf
        rtnstr += "function onMouseClick(evt) {" & vbCrLf
        rtnstr += "   // クリック地点の座標を取得" & vbCrLf
        rtnstr += "   var lonlat = map.getLonLatFromViewPortPx(evt.xy);" & vbCrLf
        rtnstr += "   // 地図座標に変換" & vbCrLf
        rtnstr += "   lonlat.transform(projection3857, projection4326);" & vbCrLf
        ' The form methods receive latitude first and longitude second, the reverse of the
        ' lon-first order OpenLayers.LonLat uses in this script.
        rtnstr += "   window.external.MouseClick(lonlat.lat, lonlat.lon);" & vbCrLf
        rtnstr += "}" & vbCrLf
        rtnstr += "// mousemoveイベント" & vbCrLf
        rtnstr += "function onMouseMove(evt) {" & vbCrLf
        rtnstr += "   var lonlat = map.getLonLatFromViewPortPx(evt.xy);" & vbCrLf
        rtnstr += "   var zoom = map.getZoom();" & vbCrLf
        rtnstr += "   // 地図座標に変換" & vbCrLf
        rtnstr += "   lonlat.transform(projection3857, projection4326);" & vbCrLf
        ' MouseMove carries the pointer position and the zoom level. MapDrag follows on every
        ' mouse move, not only during a drag, and carries the current map center.
        rtnstr += "   window.external.MouseMove(lonlat.lat, lonlat.lon, zoom);" & vbCrLf
        rtnstr += "   var slonlat = map.getCenter();" & vbCrLf
        rtnstr += "   slonlat.transform(projection3857, projection4326);" & vbCrLf
        rtnstr += "   window.external.MapDrag(slonlat.lat, slonlat.lon);" & vbCrLf
        rtnstr += "}" & vbCrLf
        rtnstr += "// mousemoveイベント" & vbCrLf
        ' Nothing in this page calls moveToPoint or makeCircle, so they run only when invoked from
        ' outside the page. moveToPoint recenters the map and swaps the single marker by removing
        ' the previous one before adding the new one.
        rtnstr += "function moveToPoint(Lat, Lng, strTitle) {" & vbCrLf
        rtnstr += "   var lonlat = new OpenLayers.LonLat(Lng,Lat).transform(projection4326,projection3857);" & vbCrLf
        rtnstr += "   map.setCenter(lonlat);" & vbCrLf
        rtnstr += "   // markerの描画" & vbCrLf
        rtnstr += "   markers.removeMarker(marker);" & vbCrLf
        rtnstr += "   marker = new OpenLayers.Marker(lonlat);" & vbCrLf
        rtnstr += "   markers.addMarker(marker);" & vbCrLf
        rtnstr += "}" & vbCrLf
        ' makeCircle first clears the form's coordinate list and then removes the old circle, so
        ' each call leaves one circle on the layer and one set of vertices on the form. radius is
        ' passed to destinationVincenty, which takes a distance in meters.
        rtnstr += "   function makeCircle(Lat, Lng, radius){" & vbCrLf
        rtnstr += "       window.external.sub_リストクリア();   //フォームのリストクリア" & vbCrLf
        rtnstr += "       vectorLayer.removeFeatures(polygonFeature);" & vbCrLf
        rtnstr += "       //円のスタイル設定" & vbCrLf
        rtnstr += "       var style_circle = {" & vbCrLf
        rtnstr += "           strokeColor: """ & strColor & """," & vbCrLf
        rtnstr += "           fillColor: """ & strColor & """," & vbCrLf
        ' The transparency box holds a percentage that is mapped to the 0 to 1 opacity scale, so
        ' 40 becomes 0.4. Empty or non-numeric text throws InvalidCastException here, and the
        ' calling handler's Catch reports it.
        rtnstr += "           fillOpacity: " & (txt_透明度.Text / 100) & ",    // 内側の透明度" & vbCrLf
        rtnstr += "           strokeWidth: 2 // 外周の太さ" & vbCrLf
        rtnstr += "       };" & vbCrLf
        rtnstr += "       var apex = 360;  //多角形の頂点の数" & vbCrLf
        rtnstr += "       var lonlat = new OpenLayers.LonLat(Lng,Lat);    //中心の座標（緯度経度）" & vbCrLf
        rtnstr += "       var angle;  //中心点から頂点への角度" & vbCrLf
        rtnstr += "       var new_lonlat; //頂点の座標（緯度経度）" & vbCrLf
        rtnstr += "       var pointList = []; //ポリゴン用のポイントのリスト" & vbCrLf
        ' With apex = 360 the loop runs for i = 0 to 360, giving 361 points one degree apart. The
        ' last point, at 360 degrees, lands on the first and closes the ring. Every point is also
        ' sent to the form through sub_円の座標登録.
        rtnstr += "       for (var i = 0; i < apex+1; i++) {  //頂点の数分繰り返す（最後ははじめの点に戻る）" & vbCrLf
        rtnstr += "           angle = (i * 360 / apex) + 0;   //角度の計算" & vbCrLf
        rtnstr += "           new_lonlat = OpenLayers.Util.destinationVincenty(lonlat, angle, radius);    //頂点の座標を計算（緯度経度）" & vbCrLf
        rtnstr += "           window.external.sub_円の座標登録(new_lonlat.lat, new_lonlat.lon); //フォームのListBoxに座標を登録" & vbCrLf
        rtnstr += "           var newPoint = new OpenLayers.Geometry.Point(new_lonlat.lon, new_lonlat.lat);   //頂点をポイントとして登録" & vbCrLf
        rtnstr += "           pointList.push(newPoint);   //ポイントリストにポイントを入れる" & vbCrLf
        rtnstr += "       };" & vbCrLf
        rtnstr += "       var linearRing = new OpenLayers.Geometry.LinearRing(pointList); //ポイントリストからポリゴンを作成" & vbCrLf
        ' Vertices are computed in longitude and latitude and transformed to EPSG:3857 only
        ' afterwards, so the form receives geographic coordinates while the layer gets map
        ' coordinates.
        rtnstr += "       linearRing.transform(projection4326, projection3857); //地図の座標系に変換" & vbCrLf
        rtnstr += "       polygonFeature = new OpenLayers.Feature.Vector(" & vbCrLf
        rtnstr += "           new OpenLayers.Geometry.Polygon([linearRing]), null, style_circle); //円のポリゴンを作成" & vbCrLf
        rtnstr += "       vectorLayer.addFeatures([polygonFeature]);  //レイヤに追加" & vbCrLf
        rtnstr += "   }" & vbCrLf
        rtnstr += "</script>" & vbCrLf
        rtnstr += "</head>" & vbCrLf
        rtnstr += "<body onload=""init();"">" & vbCrLf
        ' The div id must stay map, because init passes that id to OpenLayers.Map.
        rtnstr += "<div id=""map"" name=""map"" style=""width:100%; height:98%;""></div>" & vbCrLf
        rtnstr += "</body>" & vbCrLf
        rtnstr += "</html>" & vbCrLf

        kokudoOpenLayers2 = rtnstr

    End Function

    ''' <summary>
    ''' Builds a page that uses the Google Maps JavaScript API directly. It exposes the same
    ''' window.external calls and the same moveToPoint and makeCircle names as the OpenLayers page.
    ''' Lat and Lng are written as Double.ToString text, and the zoom box text is inserted as-is.
    ''' </summary>
    Private Function Map_GoogleMap(ByVal Lat As Double, ByVal Lng As Double) As String
        Dim rtnStr As String = ""
        Dim strColor As String
        strColor = String.Format("#{0:X2}{1:X2}{2:X2}", txt_円の色.BackColor.R,
             txt_円の色.BackColor.G, txt_円の色.BackColor.B)
        rtnStr += "<html>" & vbCrLf
        rtnStr += "<head>" & vbCrLf
        rtnStr += "<script type=""text/javascript"" src=""http://maps.google.com/maps/api/js?v=3.9&sensor=false""></script>" & vbCrLf
        rtnStr += "<script type=""text/javascript"">" & vbCrLf
        rtnStr += "   var map;" & vbCrLf
        ' marker and circle start as empty Google objects, so moveToPoint and makeCircle can call
        ' setMap(null) on them the first time.
        rtnStr += "   var marker = new google.maps.Marker;" & vbCrLf
        rtnStr += "   var circle = new google.maps.Circle();" & vbCrLf
        rtnStr += "   function init() {" & vbCrLf
        rtnStr += "       var latlng = new google.maps.LatLng(" & Lat.ToString & "," & Lng.ToString & ");" & vbCrLf
        rtnStr += "       var myOptions = {" & vbCrLf
        rtnStr += "           zoom: " & Me.Stla_ズーム.Text & "," & vbCrLf
        rtnStr += "           center: latlng," & vbCrLf
        rtnStr += "           mapTypeId: google.maps.MapTypeId.ROADMAP," & vbCrLf
        rtnStr += "           overviewMapControl:true," & vbCrLf
        rtnStr += "           scaleControl: true" & vbCrLf
        rtnStr += "       };" & vbCrLf
        rtnStr += "       map = new google.maps.Map(document.getElementById(""map_canvas""), myOptions);" & vbCrLf
        rtnStr += "       google.maps.event.addListener(map, 'click', function(event) {" & vbCrLf
        rtnStr += "           mouseClick(event.latLng);" & vbCrLf
        rtnStr += "       });" & vbCrLf
        rtnStr += "       google.maps.event.addListener(map, 'mousemove', function (event) {"
        rtnStr += "           mousemove(event.latLng);" & vbCrLf
        rtnStr += "       });" & vbCrLf
        rtnStr += "   }" & vbCrLf
        rtnStr += "   function mouseClick(location) {" & vbCrLf
        rtnStr += "       window.external.MouseClick(location.lat(), location.lng());"
        rtnStr += "   }" & vbCrLf
        rtnStr += "   function mousemove(location) {" & vbCrLf
        rtnStr += "       window.external.MouseMove(location.lat(), location.lng(), map.getZoom());" & vbCrLf
        rtnStr += "       var gpos = map.getCenter();" & vbCrLf
        rtnStr += "       var glat = gpos.lat();" & vbCrLf
        rtnStr += "       var glng = gpos.lng();" & vbCrLf
        rtnStr += "       window.external.MapDrag(glat, glng);" & vbCrLf
        rtnStr += "   }" & vbCrLf
        rtnStr += "   function moveToPoint(Lat, Lng, strTitle) {" & vbCrLf
        rtnStr += "       var LatLng = new google.maps.LatLng(Lat, Lng);" & vbCrLf
        rtnStr += "       map.setCenter(LatLng);" & vbCrLf
        rtnStr += "       marker.setMap(null);" & vbCrLf
        rtnStr += "       marker = new google.maps.Marker({" & vbCrLf
        rtnStr += "           position: LatLng," & vbCrLf
        rtnStr += "           title: strTitle," & vbCrLf
        rtnStr += "           map: map" & vbCrLf
        rtnStr += "       });" & vbCrLf
        rtnStr += "   }" & vbCrLf
        rtnStr += "   function makeCircle(Lat, Lng) {" & vbCrLf
        rtnStr += "       circle.setMap(null);" & vbCrLf
        rtnStr += "       var circleOption = {" & vbCrLf
        rtnStr += "           center: new google.maps.LatLng(Lat, Lng)," & vbCrLf
        rtnStr += "           map: map," & vbCrLf
        rtnStr += "           fillColor: """ & strColor & """," & vbCrLf
        rtnStr += "           fillOpacity: " & (txt_透明度.Text / 100) & "," & vbCrLf
        rtnStr += "           strokeColor: """ & strColor & """," & vbCrLf
        rtnStr += "           strokeOpacity: 1," & vbCrLf
        ' Here the radius box is read as kilometers and multiplied into the meters
        ' google.maps.Circle expects, so 2.5 becomes 2500. The circle forwards its own click and
        ' mousemove events, so the form keeps receiving coordinates while the pointer is over it.
        rtnStr += "           radius: " & (txt_円の半径.Text * 1000) & vbCrLf
        rtnStr += "       };" & vbCrLf
        rtnStr += "       circle = new google.maps.Circle(circleOption);" & vbCrLf
        rtnStr += "       google.maps.event.addListener(circle, 'click', function(event) {" & vbCrLf
        rtnStr += "           mouseClick(event.latLng);" & vbCrLf
        rtnStr += "       });" & vbCrLf
        rtnStr += "       google.maps.event.addListener(circle, 'mousemove', function (event) {"
        rtnStr += "           mousemove(event.latLng);" & vbCrLf
        rtnStr += "       });" & vbCrLf
        rtnStr += "   }" & vbCrLf
        rtnStr += "</script>" & vbCrLf
        rtnStr += "</head>" & vbCrLf
        rtnStr += "<body onload=""init();"">" & vbCrLf
        rtnStr += "   <div id=""map_canvas"" style=""width:100%; height:95%""></div>" & vbCrLf
        rtnStr += "</body>" & vbCrLf
        rtnStr += "</html>" & vbCrLf
        Map_GoogleMap = rtnStr
    End Function

    Private Sub Radio_地理院地図_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles Radio_地理院地図.CheckedChanged

    End Sub

    ''' <summary>
    ''' The three radio Click handlers all call sub_OpenLayers表示; kokudoOpenLayers2 then reads which
    ''' radio is checked and chooses the tiles. This handler rebuilds the page only when this button
    ''' ends up checked.
    ''' </summary>
    Private Sub Radio_地理院地図_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles Radio_地理院地図.Click
        '電子国土Webシステムver.4+OpenLayers Ver2.13 地図表示切り替え
        Try
            If Radio_地理院地図.Checked = True Then
                Call sub_OpenLayers表示()
            End If
        Catch ex As Exception
            MessageBox.Show("エラー発生（Radio_地理院地図_Click）" & vbCr & ex.Message, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Radio_OSM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Radio_OSM.Click
        Try
            If Radio_OSM.Checked = True Then
                Call sub_OpenLayers表示()
            End If
        Catch ex As Exception
            MessageBox.Show("エラー発生（Radio_OSM_Click）" & vbCr & ex.Message, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' This also ends in kokudoOpenLayers2, whose Google branch draws the Google layers through
    ''' OpenLayers.
    ''' </summary>
    Private Sub Radio_GoogleMap_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Radio_GoogleMap.Click
        Try
            If Radio_GoogleMap.Checked = True Then
                Call sub_OpenLayers表示()
            End If
        Catch ex As Exception
            MessageBox.Show("エラー発生（Radio_GoogleMap_Click）" & vbCr & ex.Message, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' A new Cls_地図表示 becomes ObjectForScripting before DocumentText is replaced, so the reloaded
    ''' page's window.external calls reach the new object. Double.Parse uses the current culture and
    ''' throws on empty or non-numeric latitude or longitude text. This method has no Try, and each
    ''' caller in this form wraps it in one. Every rebuild, including one caused by a color, radius
    ''' or transparency change, disables the KML button.
    ''' </summary>
    Public Sub sub_OpenLayers表示()
        Dim lat As String
        Dim lng As String
        Web_地図表示.ObjectForScripting = New Cls_地図表示

        lat = txt_緯度.Text
        lng = txt_経度.Text
        Web_地図表示.DocumentText = kokudoOpenLayers2(Double.Parse(lat), Double.Parse(lng))
        'KML円の作成 ボタンを利用不可とする
        Butt_円のKML作成.Enabled = False
    End Sub

    ''' <summary>
    ''' The dialog is seeded with the current color. Only a newly chosen color changes BackColor,
    ''' which raises BackColorChanged and redraws the map.
    ''' </summary>
    Private Sub txt_円の色_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_円の色.Click
        ''色選択コモンダイアログを開く
        ColorDialog1.Color = txt_円の色.BackColor
        'OKボタンがクリックされたとき、選択された色の背景色にする
        If ColorDialog1.ShowDialog() = DialogResult.OK Then
            txt_円の色.BackColor = ColorDialog1.Color
        End If
    End Sub

    ''' <summary>
    ''' Every keystroke in the radius box rebuilds the whole page. kokudoOpenLayers2 does not read
    ''' this box, so the rebuild resets the page and clears any drawn circle rather than resizing
    ''' it.
    ''' </summary>
    Private Sub txt_円の半径_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles txt_円の半径.TextChanged
        Try
            Call sub_OpenLayers表示()
        Catch ex As Exception
            MessageBox.Show("エラー発生（txt_円の半径_TextChanged）" & vbCr & ex.Message, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub txt_円の色_BackColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_円の色.BackColorChanged
        Try
            Call sub_OpenLayers表示()
        Catch ex As Exception
            MessageBox.Show("エラー発生（txt_円の色_BackColorChanged）" & vbCr & ex.Message, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Each keystroke bakes the current opacity into makeCircle, so typing 40 passes through 4,
    ''' which becomes 0.04. Clearing the box makes the division in kokudoOpenLayers2 throw, and this
    ''' Catch reports it.
    ''' </summary>
    Private Sub txt_透明度_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_透明度.TextChanged
        Try
            Call sub_OpenLayers表示()
        Catch ex As Exception
            MessageBox.Show("エラー発生（txt_透明度_TextChanged）" & vbCr & ex.Message, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub Radio_OSM_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Radio_OSM.CheckedChanged

    End Sub

    ''' <summary>
    ''' Cancel shows a message and exits before anything is written. The KML is produced by
    ''' XML_Edit.sub_kml円作成 at the chosen path. When the GoogleEarth開く setting is exactly True, the
    ''' saved file is also opened through the shell, which picks the program associated with the
    ''' .kml extension.
    ''' </summary>
    Private Sub Butt_円のKML作成_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Butt_円のKML作成.Click
        Try
            SaveFileDialog_KML.Filter = "KMLファイル(*.KML)|*.kml|すべてのファイル(*.*)|*.*"
            SaveFileDialog_KML.FilterIndex = 1
            SaveFileDialog_KML.Title = "KMLファイルの保存先"

            'ダイアログを表示
            If (SaveFileDialog_KML.ShowDialog() = DialogResult.Cancel) Then
                MessageBox.Show("キャンセルされました。", "キャンセル", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            Call XML_Edit.sub_kml円作成(SaveFileDialog_KML.FileName)

            If XML_Edit.sub_XML設定参照(Application.StartupPath & "\xml\Setting.config", "GoogleEarth開く") = "True" Then
                MessageBox.Show("KMLが保存されました。", "KML保存完了", MessageBoxButtons.OK, MessageBoxIcon.Information)
                System.Diagnostics.Process.Start(SaveFileDialog_KML.FileName)
            Else
                MessageBox.Show("保存されました。" & vbCrLf _
                & "GoogleEarthなどにファイルを追加して、使用してください。", "KML保存完了", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            MessageBox.Show("エラー発生（Butt_円のKML作成_Click）" & vbCr & ex.Message, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Opens F_設定 modally. Afterwards this form rereads only the settings it fetches on demand,
    ''' such as GoogleEarth開く when a KML is saved.
    ''' </summary>
    Private Sub Butt_設定_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Butt_設定.Click
        F_設定.ShowDialog()
    End Sub

    Private Sub txt_円の色_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_円の色.TextChanged

    End Sub
End Class
