Imports 地図から円を書く

''' <summary>
''' These tests cover the first start, which has no settings file, and a start from stored values.
''' </summary>
Public Class StartTests
    Inherits ProgramTest

    <Fact>
    Public Sub FirstStartWritesDefaultsShowsThemAndOpensHint()
        ' Without a settings file, the start writes the defaults. Because the default hint flag is
        ' "False", the hint form opens before the main window.
        If File.Exists(SettingFile) Then File.Delete(SettingFile)
        ' Cancelling the hint form leaves the stored hint flag at "False".
        RunProgram(Answer("F_ヒント", DialogResult.Cancel),
                   [Step]("F_地図表示", Sub(f)
                                         Dim m = DirectCast(f, F_地図表示)
                                         AssertMapValues(m, "42.868139", "142.860255", "6", "40", Color.FromArgb(255, 128, 128), "60")
                                         Assert.False(m.Web_地図表示.IsWebBrowserContextMenuEnabled)
                                         Assert.True(m.Radio_地理院地図.Checked)
                                         Assert.IsType(Of Cls_地図表示)(m.Web_地図表示.ObjectForScripting)
                                     End Sub),
                   CloseMain(0), CloseMain(1))
        Assert.Equal("False", Setting("ヒント"))
        Assert.Equal("True", Setting("GoogleEarth開く"))
        Assert.Equal("128", Setting("円の色B"))
    End Sub

    <Fact>
    Public Sub StoredValuesShowAndHintStaysClosedWhenTurnedOff()
        ' GoogleEarth開く is not listed, so it keeps its default "True".
        WriteSettings("地図中心緯度", "35.681236", "地図中心経度", "139.767125", "ズームレベル", "11", "円の半径", "25",
                      "円の色R", "10", "円の色G", "20", "円の色B", "30", "円の透明度", "45", "ヒント", "True", "Web右クリック", "True")
        RunProgram([Step]("F_地図表示", Sub(f)
                                           Dim m = DirectCast(f, F_地図表示)
                                           ' A stored hint flag of "True" means no hint form is
                                           ' open when the main window appears.
                                           Assert.Empty(Application.OpenForms.OfType(Of F_ヒント)())
                                           AssertMapValues(m, "35.681236", "139.767125", "11", "25", Color.FromArgb(10, 20, 30), "45")
                                           Assert.True(m.Web_地図表示.IsWebBrowserContextMenuEnabled)
                                       End Sub),
                   CloseMain(0), CloseMain(1))
    End Sub
End Class
