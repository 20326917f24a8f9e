' Does find-and-replace on text, either on what is in TextBox1 or on files dropped onto the form,
' which are then rewritten in place. For a drop, each file is read into TextBox1 with the encoding
' picked in ComboBox1. ChikanSuruchika splits that text into lines in okikae and counts them in
' nangyou. chikan replaces the search text in lines that contain both filter strings, puts the
' rebuilt text back in TextBox1 and leaves a summary in chikanKekka, which the drop handler shows
' in DataGridView1 after saving the file. The StringReplace overloads do the case-insensitive
' replacement, and the other handlers manage focus, highlighting and status-bar hints.
Imports System.IO

Public Class Form7
    ''' <summary>
    ''' Holds the lines of the text being processed, read by index in chikan; nangyou must always
    ''' equal the number of lines added here, so the two are reset together.
    ''' </summary>
    Dim okikae As New ArrayList
    Dim nangyou As Integer = 0
    Dim kekkabun As String
    Dim shorimoji As String
    '■configの中身を記録しておく領域
    Dim configdata As New ArrayList
    '■処理対象にしたファイルのペアレント(親)ディレクトリの場所を覚えておく
    Public openedfilepath As String = ""
    '■置換した結果メモ
    Dim chikanKekka As String = ""
    ''' <summary>
    ''' Captured in New from the designer text of TextBox1 so that Button3 can put the startup text
    ''' back after results have replaced it.
    ''' </summary>
    Dim defaultMoji As String = ""
    '■設定用INIファイルを指定する
    Dim iniFilePath As String = My.Application.Info.DirectoryPath & "\data\config1.ini"

    Public Declare Function GetPrivateProfileString Lib "KERNEL32.DLL" Alias _
     "GetPrivateProfileStringA" (ByVal lpAppName As String, ByVal lpKeyName As _
     String, ByVal lpDefault As String, ByVal lpReturnedString As String, ByVal _
     nSize As Integer, ByVal lpFileName As String) As Integer


    Public Declare Function WritePrivateProfileString Lib "KERNEL32.DLL" Alias _
     "WritePrivateProfileStringA" (ByVal lpAppName As String, ByVal lpKeyName As _
     String, ByVal lpString As String, ByVal lpFileName As String) As Integer

    ''' <summary>
    ''' The API fills a 255-space buffer and ends the value with Chr(0), so only the text before the
    ''' first Chr(0) is returned; values longer than the buffer come back cut short.
    ''' </summary>
    Public Function GetIni(ByVal ApName As String, ByVal KeyName As String, ByVal Defaults As String, ByVal Filename As String) As String
        Dim wStr As String
        '初期化
        wStr = Space(255)
        GetPrivateProfileString(ApName, KeyName, Defaults, wStr, Len(wStr), Filename)
        GetIni = Microsoft.VisualBasic.Left(wStr, InStr(wStr, Chr(0)) - 1)
    End Function

    ''' <summary>
    ''' Writes the key through the API; its return value is ignored, so a failed write is not
    ''' reported.
    ''' </summary>
    Public Sub PutIni(ByVal ApName As String, ByVal KeyName As String, ByVal Param As String, ByVal Filename As String)
        WritePrivateProfileString(ApName, KeyName, Param, Filename)
    End Sub


    Public Sub New()

        ' この呼び出しはデザイナで必要です。
        InitializeComponent()
        '初期値を記録しておく
        defaultMoji = TextBox1.Text
        ' Index 0 is Shift_JIS and 1 is UTF-8; the drop handler branches on SelectedIndex = 0, so
        ' this order must be kept.
        ComboBox1.Items.Add("Shift_JIS")
        ComboBox1.Items.Add("UTF-8")
        ComboBox1.SelectedIndex = 0

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

    ''' <summary>
    ''' An empty filter box matches every line, because Contains("") is true. counter counts changed
    ''' lines, not occurrences, so a line with three hits adds 1.
    ''' </summary>
    Sub chikan(ByVal chikanMode As Integer)
        '結果保存用変数を初期化。
        kekkabun = ""
        Dim counter As Integer = 0
        Try
            For jj = 0 To nangyou - 1
                '文字取り出し
                shorimoji = okikae(jj)
                '指定されているすべてのtxtを含む場合実施
                If shorimoji.Contains(txtShibori1.Text) And shorimoji.Contains(txtShibori2.Text) Then
                    ' Checked means case-sensitive; String.Replace compares ordinally, so "ABC"
                    ' does not match "abc".
                    If CheckBox1.Checked = True Then
                        '大文字と小文字を区別する際の判断
                        If shorimoji.IndexOf(txtTaisho.Text) <> -1 Then
                            shorimoji = shorimoji.Replace(txtTaisho.Text, txtChikango.Text)
                            counter += 1
                        End If
                    Else
                        '大文字と小文字を区別しない際の判断
                        'txtTaishoを含む場合
                        If shorimoji.IndexOf(txtTaisho.Text, StringComparison.OrdinalIgnoreCase) <> -1 Then
                            ' A count of -1 never equals the positive hitCounter, so every
                            ' occurrence on the line is replaced, with OrdinalIgnoreCase matching
                            ' "ABC" to "abc".
                            shorimoji = StringReplace(shorimoji, txtTaisho.Text, txtChikango.Text, -1, True)
                            counter += 1
                        End If
                    End If

                End If
                ' Every line gets CRLF appended whether it changed or not, so the output always
                ' ends with CRLF and LF-only endings become CRLF: "a" LF "b" becomes "a" CRLF "b"
                ' CRLF.
                kekkabun += shorimoji + vbCrLf
            Next
        Catch ex As Exception
        End Try
        ' The drop handler reads chikanKekka right after this call to fill its result column.
        TextBox1.Text = kekkabun
        '■置換結果を記録する
        If counter = 0 Then
            chikanKekka = "◇変更対象なし！"
            Exit Sub
        End If
        chikanKekka = "◆" + counter.ToString + "行置換しました。"
    End Sub

    ' /// <summary>
    ' /// 文字列置換機能を提供します。
    ' /// </summary>
    ' /// <param name="input">変換する文字列</param>
    ' /// <param name="oldValue">検索文字列</param>
    ' /// <param name="newValue">置換文字列</param>
    ' /// <param name="count">最大置換個数</param>
    ' /// <param name="compInfo">文化圏特有の情報を与える CompareInfo オブジェクト</param>
    ' /// <param name="compOptions">通常の文字列比較方法以外の比較作業の動作を設定する CompareOptions の値</param>
    ' /// <returns>置換された文字列</returns>
    Public Shared Function StringReplace(ByVal input As String, ByVal oldValue As String, ByVal newValue As String, _
    ByVal count As Integer, _
    ByVal compInfo As System.Globalization.CompareInfo, ByVal compOptions As System.Globalization.CompareOptions) As String

        ' 入力文字列または検索文字列が null または空文字の場合、何もしない
        If input Is Nothing OrElse input.Length = 0 _
        OrElse oldValue Is Nothing OrElse oldValue.Length = 0 _
        OrElse count = 0 Then
            ' A negative count means no limit, since hitCounter only counts up from 1 and never
            ' meets it.
            Return input
        End If

        ' When no CompareInfo is given, any compOptions passed in is overridden as well, forcing a
        ' plain ordinal comparison.
        If compInfo Is Nothing Then
            compInfo = System.Globalization.CultureInfo.InvariantCulture.CompareInfo
            compOptions = System.Globalization.CompareOptions.Ordinal
        End If

        ' Worked example: "aXbxc", "x" to "Y", OrdinalIgnoreCase, count -1. The first match is at
        ' 1, so "a" and "Y" are appended and pos becomes 2. The next match is at 3, so "b" and "Y"
        ' are appended and pos becomes 4. No further match, so "c" is appended, giving "aYbYc".
        Dim length As Integer = input.Length
        Dim oldValueLen As Integer = oldValue.Length
        Dim sb As New System.Text.StringBuilder(length)

        Dim pos As Integer = 0
        Dim find As Integer = -1
        Dim hitCounter As Integer = 0

        Do
            ' The search starts at pos, after text already copied or replaced, so a newValue that
            ' contains oldValue is never replaced again.
            find = compInfo.IndexOf(input, oldValue, pos, compOptions)
            ' 検索文字列は見つからない場合は、置換する余地なしなので、ループを抜ける
            If find < 0 Then
                ' ヒットするまでまたはパターン検索する毎にStringBuilderに追加してきたので、
                ' 残りのパターンしかない置換余地なしの文字列をここで追加する
                sb.Append(input.Substring(pos))
                Exit Do
            Else
                ' 置換位置までをStringBuilderに格納し置換文字列を追加する
                sb.Append(input.Substring(pos, find - pos))
                sb.Append(newValue)
                pos = find + oldValueLen
                hitCounter += 1

                ' 置換個数指定がある場合は、指定個数に達したら、残りの置換余地がある文字列を追加しループから抜ける
                If hitCounter = count Then
                    ' Once the limit is reached, the unsearched rest of the input is copied
                    ' unchanged.
                    sb.Append(input.Substring(pos))
                    Exit Do
                End If
            End If

            ' 置換余地の文字列が終わりまで達したらループから抜ける
        Loop While pos < length

        ' When a match ends exactly at the end of input, pos equals length and the loop stops with
        ' nothing left to append.
        Return sb.ToString()

    End Function

    ' /// <summary>
    ' /// 文字列置換機能を提供します。
    ' /// </summary>
    ' /// <param name="input">変換する文字列</param>
    ' /// <param name="oldValue">検索文字列</param>
    ' /// <param name="newValue">置換文字列</param>
    ' /// <param name="count">最大置換個数</param>
    ' /// <param name="ignoreCase">大文字と小文字を区別しない場合はtrue,区別する場合はfalse</param>
    ' /// <returns>置換された文字列</returns>
    Public Shared Function StringReplace(ByVal input As String, ByVal oldValue As String, ByVal newValue As String, _
    ByVal count As Integer, _
    ByVal ignoreCase As Boolean) As String

        Dim result As String

        ' Both branches use the invariant CompareInfo; only the ordinal case mode differs.
        If ignoreCase Then
            result = StringReplace(input, oldValue, newValue, count _
            , System.Globalization.CultureInfo.InvariantCulture.CompareInfo, System.Globalization.CompareOptions.OrdinalIgnoreCase)
        Else
            result = StringReplace(input, oldValue, newValue, count _
            , System.Globalization.CultureInfo.InvariantCulture.CompareInfo, System.Globalization.CompareOptions.Ordinal)
        End If

        Return result

    End Function


    Public Shared Function StringReplace(ByVal input As String, ByVal oldValue As String, ByVal newValue As String, _
    ByVal count As Integer) As String

        ' This overload is always case-sensitive ordinal.
        Return StringReplace(input, oldValue, newValue, count, System.Globalization.CultureInfo.InvariantCulture.CompareInfo, System.Globalization.CompareOptions.Ordinal)

    End Function

    ''' <summary>
    ''' okikae and nangyou are cleared before the empty-search check, so an early exit leaves no
    ''' lines behind, and chikanKekka then keeps its earlier value.
    ''' </summary>
    Public Sub ChikanSuruchika(ByVal chikanMode As Integer)
        '■結果格納変数の初期化
        okikae.Clear()
        nangyou = 0
        If txtTaisho.Text = "" Then
            MessageBox.Show("置換対象が入力されていません。", "確認")
            Exit Sub
        End If

        Dim str As String = TextBox1.Text
        Dim sr As New StringReader(str)
        'ファイルのデータを全部配列に突っ込む
        While (sr.Peek() > -1)
            ' ReadLine strips CR, LF or CRLF endings, and empty text gives zero lines, so chikan
            ' then outputs an empty string with counter 0.
            okikae.Add(sr.ReadLine)
            nangyou += 1
        End While
        sr.Close()
        '置換実行
        chikan(chikanMode)
    End Sub

    ''' <summary>
    ''' Only file drops get the Copy effect; other data keeps the default effect, so the drop is
    ''' refused.
    ''' </summary>
    Private Sub TextBox1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TextBox1.DragEnter, DataGridView1.DragEnter
        If (e.Data.GetDataPresent(DataFormats.FileDrop)) Then
            e.Effect = DragDropEffects.Copy
        End If
    End Sub

    ''' <summary>
    ''' Each dropped file is read, replaced and overwritten in turn, and one grid row and one
    ''' summary line are added per file.
    ''' </summary>
    Private Sub TextBox1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TextBox1.DragDrop, DataGridView1.DragDrop
        Dim filePath As String
        Dim fileIndex As Integer
        Dim fileReader As StreamReader
        ' FileDrop data is an array of path strings, and its length is taken late-bound.
        Dim fileCount As Integer = e.Data.GetData(DataFormats.FileDrop).length
        Dim kekkabunsuka As String = ""

        '文字画置換する対象を指定していなかった場合には動作させない
        If txtTaisho.Text = "" Then
            MessageBox.Show("置換対象が入力されていません。", "確認")
            Exit Sub
        End If
        '実行結果表示領域を左揃えに戻す
        TextBox1.TextAlign = HorizontalAlignment.Left
        '置換実行
        fileIndex = 0
        DataGridView1.Visible = True
        ' The rows are cleared before the loop, so each file's row index is its fileIndex.
        DataGridView1.Rows.Clear()
        While fileIndex < fileCount
            filePath = e.Data.GetData(DataFormats.FileDrop)(fileIndex)
            'ファイルを開く（Shift_JIS, UTF-8対応）
            If ComboBox1.SelectedIndex = 0 Then
                fileReader = New System.IO.StreamReader(filePath, System.Text.Encoding.GetEncoding("Shift-JIS"))
            Else
                fileReader = New System.IO.StreamReader(filePath, System.Text.Encoding.GetEncoding("UTF-8"))
            End If
            ' TextBox1 carries the data: the file contents go in, ChikanSuruchika and chikan
            ' replace them with the output, and that text is what gets written back.
            TextBox1.Text = fileReader.ReadToEnd()
            fileReader.Close()
            ChikanSuruchika(1)
            If ComboBox1.SelectedIndex = 0 Then
                ' False truncates and overwrites the file, using the same encoding choice it was
                ' read with.
                Dim fileWriter As New StreamWriter(filePath, False, System.Text.Encoding.GetEncoding("Shift_JIS"))
                fileWriter.Write(TextBox1.Text)
                fileWriter.Close()
            Else
                Dim fileWriter As New StreamWriter(filePath, False, System.Text.Encoding.GetEncoding("UTF-8"))
                fileWriter.Write(TextBox1.Text)
                fileWriter.Close()
            End If

            DataGridView1.Rows.Add()
            ' DataGridViewに追加

            ' 今開いているファイル名だけ取り出す処理
            ' ファイル名だけを置き換い文字列から抜く
            Dim fileName As String = filePath.Remove(0, filePath.LastIndexOf("\") + 1)
            ' DataGridViewの任意の行列にデータを挿入
            DataGridView1.Item(0, fileIndex).Value = fileName
            DataGridView1.Item(1, fileIndex).Value = chikanKekka
            ' Each entry starts with CRLF, which is why exactly two leading characters are removed
            ' after the loop.
            kekkabunsuka = kekkabunsuka + vbCrLf + filePath + chikanKekka
            fileIndex += 1
        End While
        '文字列の大掃除
        kekkabunsuka = kekkabunsuka.Remove(0, 2)
        ' This overwrites the last file's text in TextBox1 with the per-file summary list.
        TextBox1.Text = "【置換結果】" + vbCrLf & kekkabunsuka
        ToolStripStatusLabel1.Text = "置換が完了しました"
    End Sub


    ''' <summary>
    ''' Brings the form back to its startup look: empty inputs, empty grid, and the original text
    ''' centred.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        '■クリアする
        DataGridView1.Rows.Clear()
        txtTaisho.Text = ""
        txtChikango.Text = ""
        txtShibori1.Text = ""
        txtShibori2.Text = ""
        TextBox1.Text = defaultMoji
        TextBox1.TextAlign = HorizontalAlignment.Center
        txtTaisho.Focus()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub バージョン情報ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles バージョン情報ToolStripMenuItem.Click
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here.
        Dim verDialog As New Form1
        verDialog.ShowDialog()
        verDialog.Dispose()
    End Sub

    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click
        Button1.Visible = False
    End Sub

    Private Sub 作者サイトへToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 作者サイトへToolStripMenuItem.Click
        ' Hands a fixed address to the shell, which opens it in the default handler.
        System.Diagnostics.Process.Start("http://author-site.example/")

    End Sub

    ''' <summary>
    ''' Row header cells have ColumnIndex -1, and RowIndex &gt;= 0 leaves out the top-left corner
    ''' cell.
    ''' </summary>
    Private Sub DataGridView1_CellPainting(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles DataGridView1.CellPainting
        If (e.ColumnIndex < 0) And (e.RowIndex >= 0) Then
            '基本となる描画を行う
            e.Paint(e.ClipBounds, DataGridViewPaintParts.All)
            'セルの描画範囲を取得する
            Dim indexRect As Rectangle = e.CellBounds
            ' The bounds are shrunk by 2 pixels on each side so the number sits clear of the cell
            ' border. Setting Handled afterwards keeps default painting from drawing over it.
            indexRect.Inflate(-2, -2)
            '行番号
            Dim rowNumber As String = (e.RowIndex + 1).ToString()
            'セルに行番号を描画する
            TextRenderer.DrawText(e.Graphics, rowNumber, e.CellStyle.Font, indexRect, e.CellStyle.ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.Right)
            '描画が完了したことを知らせる
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The field is tinted while it has focus; its Leave handler restores the system window colour.
    ''' </summary>
    Private Sub txtTaisho_Enter(sender As Object, e As EventArgs) Handles txtTaisho.Enter
        ToolStripStatusLabel1.Text = "置換対象にしたい文字列を入力"
        txtTaisho.BackColor = Color.FromArgb(223, 239, 255)
    End Sub

    Private Sub txtTaisho_Leave(sender As Object, e As EventArgs) Handles txtTaisho.Leave
        txtTaisho.BackColor = SystemColors.Window
    End Sub

    Private Sub txtChikango_Enter(sender As Object, e As EventArgs) Handles txtChikango.Enter
        ToolStripStatusLabel1.Text = "置換後の文字列を入力"
        txtChikango.BackColor = Color.FromArgb(223, 239, 255)
    End Sub

    Private Sub txtChikango_Leave(sender As Object, e As EventArgs) Handles txtChikango.Leave
        txtChikango.BackColor = SystemColors.Window
    End Sub

    Private Sub txtShibori1_Enter(sender As Object, e As EventArgs) Handles txtShibori1.Enter
        ToolStripStatusLabel1.Text = "置換対象とする行を絞りたい場合は、ここで指定して下さい"
        txtShibori1.BackColor = Color.FromArgb(223, 239, 255)
    End Sub

    Private Sub txtShibori1_Leave(sender As Object, e As EventArgs) Handles txtShibori1.Leave
        txtShibori1.BackColor = SystemColors.Window
    End Sub

    Private Sub txtShibori2_Enter(sender As Object, e As EventArgs) Handles txtShibori2.Enter
        ToolStripStatusLabel1.Text = "置換対象とする行を絞りたい場合は、ここで指定して下さい"
        txtShibori2.BackColor = Color.FromArgb(223, 239, 255)
    End Sub

    Private Sub txtShibori2_Leave(sender As Object, e As EventArgs) Handles txtShibori2.Leave
        txtShibori2.BackColor = SystemColors.Window
    End Sub


    ''' <summary>
    ''' Shows only the status hint; no highlight is applied to the check box.
    ''' </summary>
    Private Sub CheckBox1_Enter(sender As Object, e As EventArgs) Handles CheckBox1.Enter
        ToolStripStatusLabel1.Text = "置換対象の大文字と小文字を区別したい場合はチェックして下さい"
    End Sub

    Private Sub CheckBox1_Leave(sender As Object, e As EventArgs) Handles CheckBox1.Leave

    End Sub

    Private Sub Button3_Enter(sender As Object, e As EventArgs) Handles Button3.Enter
        ToolStripStatusLabel1.Text = "↑の設定内容をクリアします"
    End Sub

    Private Sub Button2_Enter(sender As Object, e As EventArgs) Handles Button2.Enter
        ToolStripStatusLabel1.Text = "このツールを終了します"
    End Sub

    Private Sub txtTaisho_KeyDown(sender As Object, e As KeyEventArgs) Handles txtTaisho.KeyDown
        ' Enter moves focus along txtTaisho, txtChikango, Button3; a second chain runs
        ' txtShibori1, txtShibori2, CheckBox1, Button3.
        If e.KeyCode = System.Windows.Forms.Keys.Enter Then
            txtChikango.Focus()
        End If
    End Sub

    Private Sub txtChikango_KeyDown(sender As Object, e As KeyEventArgs) Handles txtChikango.KeyDown
        If e.KeyCode = System.Windows.Forms.Keys.Enter Then
            Button3.Focus()
        End If

    End Sub

    Private Sub txtShibori1_KeyDown(sender As Object, e As KeyEventArgs) Handles txtShibori1.KeyDown
        If e.KeyCode = System.Windows.Forms.Keys.Enter Then
            txtShibori2.Focus()
        End If
    End Sub

    Private Sub txtShibori2_KeyDown(sender As Object, e As KeyEventArgs) Handles txtShibori2.KeyDown
        If e.KeyCode = System.Windows.Forms.Keys.Enter Then
            CheckBox1.Focus()
        End If
    End Sub

    Private Sub CheckBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles CheckBox1.KeyDown
        If e.KeyCode = System.Windows.Forms.Keys.Enter Then
            Button3.Focus()
        End If
    End Sub

    ''' <summary>
    ''' On Enter, replaces within TextBox1 directly with mode 0, without reading or writing any
    ''' file.
    ''' </summary>
    Private Sub Button1_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = System.Windows.Forms.Keys.Enter Then
            ChikanSuruchika(0)
        End If
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' Appending a tab here lets a tab character be part of the search text; Button5 does the
        ' same for the replacement text.
        txtTaisho.Text += vbTab
        txtTaisho.Focus()
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        txtChikango.Text += vbTab
        txtChikango.Focus()
    End Sub
End Class
