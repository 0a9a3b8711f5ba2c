Imports 地図から円を書く

''' <summary>
''' These tests cover reading the stored flags, the settings dialog, the defaults button and the
''' save question on closing. Each test's outcome is checked in the settings file.
''' </summary>
Public Class SettingsTests
    Inherits ProgramTest

    <Fact>
    Public Sub HintTickedIsStoredAndTheNextStartOpensNoHint()
        ' A stored "False" makes the hint form open at start. Ticking its box and closing stores
        ' "True".
        WriteSettings("ヒント", "False")
        RunProgram([Step]("F_ヒント", Sub(f)
                                         Dim h = DirectCast(f, F_ヒント)
                                         h.ck_スタートヒント.Checked = True
                                         h.Butt_閉じる.PerformClick()
                                     End Sub),
                   CloseMain(0), CloseMain(1))
        Assert.Equal("True", Setting("ヒント"))
        ' With "True" stored, the main window must come first. A hint form would match no step,
        ' and the run would time out.
        RunProgram(CloseMain)
    End Sub

    ' Opens the settings dialog from the main window, runs act on it, then checks the main window with check.
    Private Shared Sub InSettingsDialog(act As Action(Of F_設定), check As Action(Of F_地図表示))
        ' The third step waits until the main window is the top form again, which happens after
        ' the dialog has closed.
        RunProgram([Step]("F_地図表示", Sub(f) DirectCast(f, F_地図表示).Butt_設定.PerformClick()),
                   [Step]("F_設定", Sub(f) act(DirectCast(f, F_設定))),
                   [Step]("F_地図表示", Sub(f) check(DirectCast(f, F_地図表示))),
                   CloseMain(0), CloseMain(1))
    End Sub

    <Fact>
    Public Sub SettingsDialogShowsStoresOrCancelsTheThreeFlags()
        WriteSettings("ヒント", "True", "GoogleEarth開く", "True", "Web右クリック", "False")
        InSettingsDialog(Sub(d)
                             Assert.True(d.ck_スタートヒント.Checked)
                             Assert.True(d.ck_GoogleEath開く.Checked)
                             Assert.False(d.ck_Web右クリック.Checked)
                             d.ck_GoogleEath開く.Checked = False
                             d.ck_Web右クリック.Checked = True
                             ' Cancel discards the ticked boxes. The context menu stays off, and
                             ' the file keeps its values.
                             d.Butt_キャンセル.PerformClick()
                         End Sub,
                         Sub(m) Assert.False(m.Web_地図表示.IsWebBrowserContextMenuEnabled))
        Assert.Equal("True", Setting("GoogleEarth開く"))
        Assert.Equal("False", Setting("Web右クリック"))

        InSettingsDialog(Sub(d)
                             d.ck_GoogleEath開く.Checked = False
                             d.ck_Web右クリック.Checked = True
                             ' Butt_設定 stores the three flags and applies Web右クリック to the
                             ' browser's context menu at once. The untouched hint box keeps
                             ' "True".
                             d.Butt_設定.PerformClick()
                         End Sub,
                         Sub(m) Assert.True(m.Web_地図表示.IsWebBrowserContextMenuEnabled))
        Assert.Equal("True", Setting("ヒント"))
        Assert.Equal("False", Setting("GoogleEarth開く"))
        Assert.Equal("True", Setting("Web右クリック"))
    End Sub

    <Fact>
    Public Sub DefaultsButtonRestoresFileAndMainWindow()
        ' Every value differs from the defaults, so each one restored by the defaults button can
        ' be seen.
        WriteSettings("地図中心緯度", "35.5", "地図中心経度", "139.5", "ズームレベル", "12", "円の半径", "5", "円の色R", "0",
                      "円の色G", "0", "円の色B", "255", "円の透明度", "20", "ヒント", "True", "GoogleEarth開く", "False", "Web右クリック", "True")
        InSettingsDialog(Sub(d)
                             ' A vertex enables the KML button, so its disabling after the reset
                             ' can be seen.
                             DirectCast(MainWindow().Web_地図表示.ObjectForScripting, Cls_地図表示).sub_円の座標登録(35.5, 139.5)
                             ' The main window and the file already show the defaults even though
                             ' the dialog is cancelled afterwards.
                             d.Butt_初期値.PerformClick()
                             Assert.False(d.ck_スタートヒント.Checked)
                             Assert.True(d.ck_GoogleEath開く.Checked)
                             Assert.False(d.ck_Web右クリック.Checked)
                             d.Butt_キャンセル.PerformClick()
                         End Sub,
                         Sub(m)
                             AssertMapValues(m, "42.868139", "142.860255", "6", "40", Color.FromArgb(255, 128, 128), "60")
                             Assert.False(m.Butt_円のKML作成.Enabled)
                         End Sub)
        ' Writing the defaults again overwrites the file. Equal text means the reset stored
        ' exactly the default document.
        Dim defaults = XDocument.Load(SettingFile).ToString()
        XML_Edit.sub_xml設定ファイル作成(Application.StartupPath)
        Assert.Equal(XDocument.Load(SettingFile).ToString(), defaults)
    End Sub

    Private Shared Function MainWindow() As F_地図表示
        ' Single throws unless exactly one main window is open.
        Return Application.OpenForms.OfType(Of F_地図表示)().Single()
    End Function

    <Fact>
    Public Sub ClosingAsksAndYesStoresTheMapSettingsNoStoresNothing()
        WriteSettings("ヒント", "True")
        Dim before = File.ReadAllText(SettingFile)
        Dim change = [Step]("F_地図表示", Sub(f)
                                              Dim m = DirectCast(f, F_地図表示)
                                              ' The zoom of 9 from this mouse move is the value
                                              ' later stored as ズームレベル.
                                              DirectCast(m.Web_地図表示.ObjectForScripting, Cls_地図表示).MouseMove(35.1, 139.2, 9)
                                              m.txt_緯度.Text = "35.681236"
                                              m.txt_経度.Text = "139.767125"
                                              m.txt_円の半径.Text = "12.5"
                                              m.txt_円の色.BackColor = Color.FromArgb(1, 2, 3)
                                              m.txt_透明度.Text = "35"
                                          End Sub)
        ' Answering No leaves the file byte for byte as before.
        RunProgram(change, CloseMain(0), CloseMain(1))
        Assert.Equal(before, File.ReadAllText(SettingFile))

        ' Answering Yes stores the centre, zoom and radius text as shown. The colour is stored as
        ' separate R, G and B parts.
        RunProgram(change, CloseMain(0), Answer("保存確認", DialogResult.Yes))
        Assert.Equal({"35.681236", "139.767125", "9", "12.5", "1", "2", "3", "35"},
                     {"地図中心緯度", "地図中心経度", "ズームレベル", "円の半径", "円の色R", "円の色G", "円の色B", "円の透明度"}.Select(AddressOf Setting))
    End Sub
End Class
