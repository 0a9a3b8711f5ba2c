Imports 地図から円を書く

''' <summary>
''' These tests start the real program for each test. Each test first writes settings with the hint
''' turned off at start, so the main window is the first form. Google Earth opening is also turned
''' off.
''' </summary>
Public Class MapTests
    Inherits ProgramTest

    Public Sub New()
        WriteSettings("ヒント", "True", "GoogleEarth開く", "False")
    End Sub

    ' Runs act on the main window, with the object the program hands to the map page for its calls.
    Private Shared Sub OnMainWindow(act As Action(Of F_地図表示, Cls_地図表示))
        ' The two CloseMain steps close the window and answer No to the save question. This leaves
        ' the settings file as written.
        RunProgram([Step]("F_地図表示", Sub(f)
                                           Dim m = DirectCast(f, F_地図表示)
                                           ' The scripting object is read when the step runs, not
                                           ' earlier. BaseMapAndCircleStyleRebuildThePage shows
                                           ' that it is replaced on some changes.
                                           act(m, DirectCast(m.Web_地図表示.ObjectForScripting, Cls_地図表示))
                                       End Sub),
                   CloseMain(0), CloseMain(1))
    End Sub

    <Fact>
    Public Sub MouseMoveFillsStatusBarAndDragFillsCentre()
        OnMainWindow(Sub(m, page)
                         ' The status labels show the numbers as passed. A zoom of 0 still shows
                         ' "0" rather than an empty label.
                         page.MouseMove(35.681236, 139.767125, 14)
                         Assert.Equal("35.681236", m.STLa_緯度.Text)
                         Assert.Equal("139.767125", m.StLa_経度.Text)
                         Assert.Equal("14", m.Stla_ズーム.Text)
                         page.MouseMove(35.681236, 139.767125, 0)
                         Assert.Equal("0", m.Stla_ズーム.Text)
                         page.MapDrag(43.0621, 141.354376)
                         Assert.Equal("43.0621", m.txt_緯度.Text)
                         Assert.Equal("141.354376", m.txt_経度.Text)
                     End Sub)
    End Sub

    <Fact>
    Public Sub CircleVerticesReplaceTheListAndEnableKml()
        OnMainWindow(Sub(m, page)
                         ' A vertex registered before sub_リストクリア must not survive the clear. Each
                         ' call appends "lng,lat", so (43.2, 142.5) becomes "142.5,43.2", and
                         ' negative or fractional values keep all their digits.
                         page.sub_円の座標登録(1, 2)
                         page.sub_リストクリア()
                         page.sub_円の座標登録(43.2, 142.5)
                         page.sub_円の座標登録(43.1, 142.6)
                         page.sub_円の座標登録(-43.25, -142.125)
                         Assert.Equal({"142.5,43.2", "142.6,43.1", "-142.125,-43.25"}, m.List_円の座標.Items.Cast(Of String)())
                         ' Registering vertices enables the KML button.
                         Assert.True(m.Butt_円のKML作成.Enabled)
                     End Sub)
    End Sub

    <Fact>
    Public Sub BaseMapAndCircleStyleRebuildThePage()
        ' main is captured here so that the later "Color" step can reach the main window's
        ' ColorDialog1 while the dialog is the top form.
        Dim main As F_地図表示 = Nothing
        ' Each change (the colour box opens the colour dialog) must hand the page a new scripting object and disable the KML button until a circle is drawn again.
        Dim rebuilt = Function(change As Action(Of F_地図表示)) [Step]("F_地図表示",
            Sub(f)
                main = DirectCast(f, F_地図表示)
                Dim before = DirectCast(main.Web_地図表示.ObjectForScripting, Cls_地図表示)
                ' Registering a vertex enables the KML button. The False check after the change
                ' therefore shows that the change itself disabled the button.
                before.sub_円の座標登録(43.2, 142.5)
                change(main)
                Assert.NotSame(before, main.Web_地図表示.ObjectForScripting)
                Assert.False(main.Butt_円のKML作成.Enabled)
            End Sub)
        ' Each rebuilt step waits until the main window is the top form again. The last one opens
        ' the colour dialog from inside Raise, so the "Color" step answers the dialog first. The
        ' blue assertion runs only once Raise returns.
        RunProgram(rebuilt(Sub(m) m.Radio_OSM.PerformClick()),
                   rebuilt(Sub(m) m.Radio_GoogleMap.PerformClick()),
                   rebuilt(Sub(m) m.Radio_地理院地図.PerformClick()),
                   rebuilt(Sub(m) m.txt_円の半径.Text = "15"),
                   rebuilt(Sub(m) m.txt_透明度.Text = "25"),
                   rebuilt(Sub(m)
                               Raise(m.txt_円の色, "OnClick", EventArgs.Empty)
                               Assert.Equal(Color.FromArgb(0, 0, 255).ToArgb(), m.txt_円の色.BackColor.ToArgb())
                           End Sub),
                   [Step]("Color", Sub(d)
                                       ' The colour is set on the main window's ColorDialog1
                                       ' component, not on the dialog's controls, and OK then
                                       ' accepts it.
                                       main.ColorDialog1.Color = Color.FromArgb(0, 0, 255)
                                       d.Controls.OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
                                   End Sub),
                   CloseMain(0), CloseMain(1))
    End Sub

    <Fact>
    Public Sub EmptyOpacityOrLatitudeShowsAnErrorAndTheProgramGoesOn()
        Dim messages As New List(Of String)
        ' Because the error box is an expected step, the runner records its text and closes it
        ' with OK instead of failing the run.
        Dim errorBox = [Step]("エラー", Sub(b)
                                          messages.Add(MessageText(b))
                                          b.DialogResult = DialogResult.OK
                                      End Sub)
        RunProgram([Step]("F_地図表示", Sub(f)
                                           Dim m = DirectCast(f, F_地図表示)
                                           ' Setting opacity back to "60" adds no message.
                                           ' Emptying latitude adds none either, but after it the
                                           ' radius and colour changes each give one. That makes
                                           ' three boxes.
                                           m.txt_透明度.Text = ""
                                           m.txt_透明度.Text = "60"
                                           m.txt_緯度.Text = ""
                                           m.txt_円の半径.Text = "4"
                                           m.txt_円の色.BackColor = Color.FromArgb(0, 0, 255)
                                       End Sub),
                   errorBox, errorBox, errorBox, CloseMain(0), CloseMain(1))
        ' Each message names its handler between full-width parentheses. Splitting on "（" and "）"
        ' therefore puts that name at index 1.
        Assert.Equal({"txt_透明度_TextChanged", "txt_円の半径_TextChanged", "txt_円の色_BackColorChanged"},
                     messages.Select(Function(t) t.Split("（"c, "）"c)(1)))
    End Sub

    <Fact>
    Public Sub KmlButtonCancelsOrSavesTheCircleWithItsStyle()
        ' A random temp name keeps runs apart. The file is deleted at the end only if every
        ' assertion before the delete passes.
        Dim kml = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName() & ".kml")
        ' The first vertex is repeated last to close the ring. The list, joined with spaces, is
        ' the expected coordinates text.
        Dim rows = {"142.5,43.2", "142.6,43.1", "142.5,43.2"}
        Dim message As String = Nothing
        RunProgram([Step]("F_地図表示", Sub(f)
                                           Dim m = DirectCast(f, F_地図表示)
                                           ' R=&H11, G=&H22, B=&H33 give the KML bbggrr part
                                           ' "332211". The line colour is "ff332211". Opacity 40
                                           ' gives alpha 102, "66", so the fill is "66332211".
                                           m.txt_円の色.BackColor = Color.FromArgb(&H11, &H22, &H33)
                                           m.txt_透明度.Text = "40"
                                           Dim page = DirectCast(m.Web_地図表示.ObjectForScripting, Cls_地図表示)
                                           page.sub_リストクリア()
                                           page.sub_円の座標登録(43.2, 142.5)
                                           page.sub_円の座標登録(43.1, 142.6)
                                           page.sub_円の座標登録(43.2, 142.5)
                                           m.Butt_円のKML作成.PerformClick()
                                       End Sub),
                   Answer("KMLファイルの保存先", DialogResult.Cancel),
                   [Step]("キャンセル", Sub(b)
                                         Assert.False(File.Exists(kml))
                                         b.DialogResult = DialogResult.OK
                                     End Sub),
                   [Step]("F_地図表示", Sub(f) DirectCast(f, F_地図表示).Butt_円のKML作成.PerformClick()),
                   [Step]("KMLファイルの保存先", Sub(d)
                                           ' The editable ComboBox is the file name box of the
                                           ' save dialog. A drop-down list style box is not
                                           ' editable, which is why it is excluded.
                                           Dim name = d.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle <> ComboBoxStyle.DropDownList)
                                           name.Text = kml
                                           d.Controls.OfType(Of Button)().First(Function(b) b.Text = "Save").PerformClick()
                                       End Sub),
                   [Step]("KML保存完了", Sub(b)
                                           message = MessageText(b)
                                           b.DialogResult = DialogResult.OK
                                       End Sub),
                   CloseMain(0), CloseMain(1))
        Assert.StartsWith("保存されました。", message)
        Dim ns As XNamespace = "http://www.opengis.net/kml/2.2"
        Dim doc = XDocument.Load(kml)
        ' Trim allows for whitespace around the joined pairs in the saved element.
        Assert.Equal(String.Join(" ", rows), doc.Descendants(ns + "coordinates").Single().Value.Trim())
        Assert.Equal("ff332211", doc.Descendants(ns + "LineStyle").Single().Element(ns + "color").Value)
        Assert.Equal("66332211", doc.Descendants(ns + "PolyStyle").Single().Element(ns + "color").Value)
        File.Delete(kml)
    End Sub
End Class
