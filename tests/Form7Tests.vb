Imports System.IO
Imports System.Reflection
Imports System.Text

Public Class Form7Tests

    ' Raises a control's event the way Windows Forms does, through its protected On... method.
    Private Shared Sub Raise(ByVal target As Control, ByVal method As String, ByVal e As EventArgs)
        ' GetMethod with NonPublic and Instance finds the protected On... method declared on
        ' Control, and Invoke passes e as its single argument; a misspelled method name gives
        ' Nothing and fails at Invoke.
        GetType(Control).GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, New Object() {e})
    End Sub

    Private Shared Function Drop(ByVal form As Form7, ByVal encoding As Encoding, ByVal ParamArray texts() As String) As String()
        ' A random folder under the temp path keeps each run's files apart, and files are named
        ' file0.txt, file1.txt… in the order of texts, which the grid assertions rely on.
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        Dim paths(texts.Length - 1) As String
        For i = 0 To texts.Length - 1
            paths(i) = Path.Combine(folder, "file" & i & ".txt")
            File.WriteAllText(paths(i), texts(i), encoding)
        Next
        ' The FileDrop format carries the path array the same way a drop from the shell does, so
        ' the form reads real files from disk.
        Dim data As New DataObject(DataFormats.FileDrop, paths)
        Raise(form.TextBox1, "OnDragDrop", New DragEventArgs(data, 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy))
        Return paths
    End Function

    <Fact>
    Public Sub DropReplacesShiftJisFileIgnoringCase()
        Dim form As New Form7
        form.txtTaisho.Text = "abc"
        form.txtChikango.Text = "置換"
        Dim sjis As Encoding = Encoding.GetEncoding("Shift_JIS")
        ' One file holds three LF-separated lines; the expected result shows ABC and aBc replaced,
        ' and the LF endings rewritten as CRLF with a trailing CRLF.
        Dim paths() As String = Drop(form, sjis, "東京 ABC" & vbLf & "aBc abc" & vbLf & "なし")

        Assert.Equal("東京 置換" & vbCrLf & "置換 置換" & vbCrLf & "なし" & vbCrLf, File.ReadAllText(paths(0), sjis))
        Assert.Equal(1, form.DataGridView1.Rows.Count)
        Assert.EndsWith("file0.txt", form.DataGridView1.Item(0, 0).Value.ToString())
        ' The count is of lines, not hits: line two holds two matches but is counted once, giving
        ' 2.
        Assert.Equal("◆2行置換しました。", form.DataGridView1.Item(1, 0).Value)
        Assert.Equal("【置換結果】" & vbCrLf & paths(0) & "◆2行置換しました。", form.TextBox1.Text)
        Assert.Equal("置換が完了しました", form.ToolStripStatusLabel1.Text)
    End Sub

    <Fact>
    Public Sub DropReplacesUtf8FilesCaseSensitivelyInFilteredLines()
        Dim form As New Form7
        ' These settings, by the expectations below, make matching case-sensitive and limit
        ' changes to lines that contain both txtShibori1 and txtShibori2.
        form.ComboBox1.SelectedIndex = 1
        form.CheckBox1.Checked = True
        form.txtTaisho.Text = "cat"
        form.txtChikango.Text = "犬"
        form.txtShibori1.Text = "red"
        form.txtShibori2.Text = "big"
        ' The files are written without a BOM. In the second file, Cat does not match cat, so
        ' nothing changes there.
        Dim paths() As String = Drop(form, New UTF8Encoding(False), "red big cat Cat" & vbCrLf & "red cat" & vbCrLf & "big cat", "red big Cat")

        Assert.Equal("red big 犬 Cat" & vbCrLf & "red cat" & vbCrLf & "big cat" & vbCrLf, File.ReadAllText(paths(0), Encoding.UTF8))
        ' The rewrite adds the UTF-8 BOM EF BB BF even though the input had none.
        Assert.Equal(New Byte() {&HEF, &HBB, &HBF}, File.ReadAllBytes(paths(0)).Take(3).ToArray())
        Assert.Equal("red big Cat" & vbCrLf, File.ReadAllText(paths(1), Encoding.UTF8))
        Assert.Equal(2, form.DataGridView1.Rows.Count)
        Assert.Equal("◆1行置換しました。", form.DataGridView1.Item(1, 0).Value)
        Assert.Equal("◇変更対象なし！", form.DataGridView1.Item(1, 1).Value)
        Assert.Equal("【置換結果】" & vbCrLf & paths(0) & "◆1行置換しました。" & vbCrLf & paths(1) & "◇変更対象なし！", form.TextBox1.Text)
    End Sub

    <Fact>
    Public Sub StringReplaceRules()
        ' The count limits the hits, 0 or an empty search string leaves the input as it is.
        Assert.Equal("b b a", Form7.StringReplace("a a a", "a", "b", 2))
        Assert.Equal("a a a", Form7.StringReplace("a a a", "a", "b", 0))
        Assert.Equal("a a a", Form7.StringReplace("a a a", "", "b", -1))
        ' Hits don't overlap, and the replacement is not searched again.
        Assert.Equal("Xa", Form7.StringReplace("aaa", "aa", "X", -1))
        ' Each a becomes aa once, so aa gives aaaa and does not keep growing.
        Assert.Equal("aaaa", Form7.StringReplace("aa", "a", "aa", -1))
        ' The optional fifth argument ignores case when True and matches exactly when False.
        Assert.Equal("x x", Form7.StringReplace("Abc aBC", "abc", "x", -1, True))
        Assert.Equal("Abc aBC", Form7.StringReplace("Abc aBC", "abc", "x", -1, False))
    End Sub

    <Fact>
    Public Sub ClearEmptiesTheFieldsAndTabButtonsAppendATab()
        Dim form As New Form7
        ' The form's starting text is kept so the test can check that Button3 restores it.
        Dim instructions As String = form.TextBox1.Text
        form.txtTaisho.Text = "a"
        form.txtChikango.Text = "b"
        form.txtShibori1.Text = "c"
        form.txtShibori2.Text = "d"
        form.DataGridView1.Rows.Add()
        form.TextBox1.Text = "【置換結果】"
        ' Left alignment is set here only to prove that Button3 resets it to Center.
        form.TextBox1.TextAlign = HorizontalAlignment.Left

        Raise(form.Button3, "OnClick", EventArgs.Empty)
        Assert.Equal("", form.txtTaisho.Text & form.txtChikango.Text & form.txtShibori1.Text & form.txtShibori2.Text)
        Assert.Equal(0, form.DataGridView1.Rows.Count)
        Assert.Equal(instructions, form.TextBox1.Text)
        Assert.Equal(HorizontalAlignment.Center, form.TextBox1.TextAlign)

        ' Button4 appends a tab to txtTaisho and Button5 to txtChikango on each click, so two
        ' clicks give two tabs.
        Raise(form.Button4, "OnClick", EventArgs.Empty)
        Raise(form.Button5, "OnClick", EventArgs.Empty)
        Raise(form.Button5, "OnClick", EventArgs.Empty)
        Assert.Equal(vbTab, form.txtTaisho.Text)
        Assert.Equal(vbTab & vbTab, form.txtChikango.Text)
    End Sub

    <Fact>
    Public Sub PutIniThenGetIniReadsTheValueBack()
        Dim form As New Form7
        Dim ini As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        form.PutIni("config", "mode", "UTF-8", ini)
        ' Section and key are looked up regardless of case, and a missing key returns the default
        ' that was passed.
        Assert.Equal("UTF-8", form.GetIni("Config", "MODE", "none", ini))
        Assert.Equal("none", form.GetIni("config", "other", "none", ini))
    End Sub

    <Fact>
    Public Sub VersionDialogShowsTheVersion()
        Dim dialog As New Form1
        Dim program As AssemblyName = GetType(Form1).Assembly.GetName()
        ' The test expects the title shown to equal the assembly's name.
        Assert.Equal(program.Name, dialog.Label1.Text)
        Assert.Equal("バージョン " & program.Version.ToString, dialog.Label2.Text)
    End Sub
End Class
