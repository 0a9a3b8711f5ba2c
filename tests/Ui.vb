Imports System.Threading
Imports 地図から円を書く

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Each test class starts from its own settings and leaves no settings file behind.
Public MustInherit Class ProgramTest
    Implements IDisposable
    Public Sub Dispose() Implements IDisposable.Dispose
        If File.Exists(SettingFile) Then File.Delete(SettingFile)
    End Sub
End Class

' Starts the program through its own entry point on a UI thread of its own (the forms are per thread)
' and plays the steps: each waits until the newest open form's type name or caption is its key, then acts on it.
' An error box that no step expects fails the run.
Friend Module Ui
    Friend ReadOnly SettingFile As String = Path.Combine(Application.StartupPath, "xml", "Setting.config")

    Friend Function [Step](key As String, act As Action(Of Form)) As KeyValuePair(Of String, Action(Of Form))
        Return New KeyValuePair(Of String, Action(Of Form))(key, act)
    End Function

    ' Answers a message box or dialog with the given result.
    Friend Function Answer(key As String, result As DialogResult) As KeyValuePair(Of String, Action(Of Form))
        Return [Step](key, Sub(f) f.DialogResult = result)
    End Function

    ' Closes the main window and answers the save question with No.
    Friend ReadOnly CloseMain As KeyValuePair(Of String, Action(Of Form))() =
        {[Step]("F_地図表示", Sub(f) f.Close()), Answer("保存確認", DialogResult.No)}

    Friend Sub RunProgram(ParamArray steps As KeyValuePair(Of String, Action(Of Form))())
        Dim failure As Exception = Nothing, closing As Form = Nothing
        Dim queue As New Queue(Of KeyValuePair(Of String, Action(Of Form)))(steps)
        Dim t As New Thread(
            Sub()
                Dim tm As New Windows.Forms.Timer With {.Interval = 50}
                AddHandler tm.Tick,
                    Sub()
                        Dim top As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault()
                        If top Is Nothing OrElse Not top.Visible Then Return
                        If failure IsNot Nothing Then
                            ' Unwind after a failed step: dismiss every dialog, then the main window.
                            If top.Modal Then
                                top.DialogResult = DialogResult.No
                            ElseIf top IsNot closing Then
                                closing = top
                                top.BeginInvoke(Sub() top.Close())
                            End If
                        ElseIf queue.Count > 0 AndAlso (top.GetType().Name = queue.Peek().Key OrElse top.Text = queue.Peek().Key) Then
                            Dim s = queue.Dequeue()
                            top.BeginInvoke(Sub()
                                                Try
                                                    s.Value.Invoke(top)
                                                Catch ex As Exception
                                                    failure = ex
                                                End Try
                                            End Sub)
                        ElseIf top.Text.StartsWith("エラー") Then
                            failure = New Exception(top.Text & ": " & MessageText(top))
                        End If
                    End Sub
                tm.Start()
                Try
                    Global.地図から円を書く.My.MyApplication.Main(New String() {})
                Catch ex As Exception
                    failure = ex
                End Try
                tm.Stop()
            End Sub) With {.IsBackground = True}
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        Assert.True(t.Join(30000), "the program did not close; steps left: " & String.Join(", ", queue.Select(Function(s) s.Key)))
        If failure IsNot Nothing Then Throw New Exception("step failed: " & failure.GetBaseException().ToString(), failure)
        Assert.Empty(queue)
    End Sub

    ' The text of a message box under Mono.
    Friend Function MessageText(box As Form) As String
        Return CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)?.GetValue(box))
    End Function

    Friend Function Setting(name As String) As String
        Return XDocument.Load(SettingFile).Descendants(name).First().Value
    End Function

    ' Writes the default settings with the given ones changed.
    Friend Sub WriteSettings(ParamArray pairs As String())
        Directory.CreateDirectory(Path.GetDirectoryName(SettingFile))
        XML_Edit.sub_xml設定ファイル作成(Application.StartupPath)
        Dim doc = XDocument.Load(SettingFile)
        For i = 0 To pairs.Length - 1 Step 2
            doc.Descendants(pairs(i)).First().Value = pairs(i + 1)
        Next
        doc.Save(SettingFile)
    End Sub

    ' The main window's centre, zoom, radius, colour and opacity.
    Friend Sub AssertMapValues(m As F_地図表示, lat As String, lng As String, zoom As String, radius As String, colour As Color, opacity As String)
        Assert.Equal({lat, lng, zoom, radius, opacity}, {m.txt_緯度.Text, m.txt_経度.Text, m.Stla_ズーム.Text, m.txt_円の半径.Text, m.txt_透明度.Text})
        Assert.Equal(colour.ToArgb(), m.txt_円の色.BackColor.ToArgb())
    End Sub

    ' Raises a protected event method, as a click of the user would.
    Friend Sub Raise(target As Object, method As String, e As EventArgs)
        target.GetType().GetMethod(method, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic,
                                   Nothing, {e.GetType()}, Nothing).Invoke(target, {e})
    End Sub
End Module
