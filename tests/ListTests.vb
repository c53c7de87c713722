''' <summary>
''' Checks two list windows. 対応タイトル lists the supported titles and sorts them again when a column
''' header is clicked. 一括作成 converts a whole folder tree of .gg files and sorts the results into
''' files created, files that match no table entry, and duplicates. The bulk test builds a source
''' tree with two good ROMs, a second copy of one of them, an all-zero ROM, a cut-short ROM and a
''' text file, then checks the log, the lists, the clipboard copy and the output folder.
''' </summary>
Public Class 一覧Tests
    Inherits 画面テスト

    ''' <summary>
    ''' This takes the first-column text of each row in display order.
    ''' </summary>
    Private Shared Function 行(ByVal l As ListView) As List(Of String)
        Return l.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToList()
    End Function

    <Fact>
    Public Sub 対応タイトル_印のあるタイトルを10進の曲数で並べ列のクリックで並べ替える()
        Dim f As Form1 = 開く()
        f.対応タイトルToolStripMenuItem1.PerformClick()
        Dim t As 対応タイトル = My.MyProject.Forms.対応タイトル
        Assert.True(t.Visible)
        Assert.Equal(2, t.ListView_KSS.Items.Count)
        Dim 一行目 = t.ListView_KSS.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text).Take(6)
        ' Columns: number, title, BGM 6, SE 4, ALL 10 (shown in decimal) and the mark.
        Assert.Equal({"0001", "サンプル音楽", "6", "4", "10", "〇"}, 一行目)
        Assert.Equal("サンプル二部作", t.ListView_KSS.Items(1).SubItems(1).Text)

        ' OnColumnClick is protected, so a header click is raised through reflection.
        Dim クリック = GetType(ListView).GetMethod("OnColumnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        クリック.Invoke(t.ListView_KSS, New Object() {New ColumnClickEventArgs(0)})
        クリック.Invoke(t.ListView_KSS, New Object() {New ColumnClickEventArgs(0)})
        ' The second click on the same column reverses the first order.
        Assert.Equal({"0002", "0001"}, 行(t.ListView_KSS))
        ' ALL は 10 と 5: 数として並べる
        クリック.Invoke(t.ListView_KSS, New Object() {New ColumnClickEventArgs(4)})
        ' Ascending puts 0002 (ALL 5) first; comparing the text "10" and "5" would have kept 0001
        ' first.
        Assert.Equal({"0002", "0001"}, 行(t.ListView_KSS))
        クリック.Invoke(t.ListView_KSS, New Object() {New ColumnClickEventArgs(4)})
        Assert.Equal({"0001", "0002"}, 行(t.ListView_KSS))
    End Sub

    <Fact>
    Public Sub 一括作成_作成と不一致と重複を分けてクリップボードに写せる()
        Dim 元 As String = 作業フォルダ()
        Dim 先 As String = 作業フォルダ()
        Directory.CreateDirectory(Path.Combine(元, "sub1"))
        Directory.CreateDirectory(Path.Combine(元, "sub2"))
        File.Copy(Path.Combine(データ, "sample_single.gg"), Path.Combine(元, "sample_single.gg"))
        File.Copy(Path.Combine(データ, "sample_split.gg"), Path.Combine(元, "sub1", "sample_split.gg"))
        File.Copy(Path.Combine(データ, "sample_single.gg"), Path.Combine(元, "sub2", "sample_single.gg"))
        File.WriteAllBytes(Path.Combine(元, "unknown.gg"), New Byte(4095) {})
        ' 4095 bytes of a real ROM still counts as a mismatch, just like the all-zero file.
        File.WriteAllBytes(Path.Combine(元, "small.gg"), File.ReadAllBytes(Path.Combine(データ, "sample_single.gg")).Take(4095).ToArray())
        ' This counts toward the total (6) but not toward the GG count (5).
        File.WriteAllText(Path.Combine(元, "readme.txt"), "x")

        Dim ログ As List(Of String) = Nothing, 不一致 As List(Of String) = Nothing, 重複 As List(Of String) = Nothing
        Dim 写し As String = ""
        Dim f As Form1 = 開く()
        Dim 題名 = 答えながら(Sub() f.一括作成ToolStripMenuItem.PerformClick(),
            New Action(Of Form)(
                Sub(画面)
                    Dim d As 一括作成 = DirectCast(画面, 一括作成)
                    d.TextBox_フォルダ元.Text = 元
                    d.TextBox_フォルダ先.Text = 先
                    d.Button_一括作成.PerformClick()
                    ログ = 行(d.ListView_ログ)
                    不一致 = 行(d.ListView_DB不一致)
                    重複 = 行(d.ListView_重複)
                    ' After the menu opens over the unmatched list, the clipboard should hold a
                    ' heading, a blank line and the rows joined with CRLF.
                    d.ContextMenuStrip2.Show(d.ListView_DB不一致, Drawing.Point.Empty)
                    写し = Clipboard.GetText()
                    d.ContextMenuStrip2.Close()
                    d.Close()
                End Sub))

        Assert.Equal({"一括作成"}, 題名)
        ' The counts are 2 created, 2 mismatched and 1 duplicate, out of 6 files, 5 of them .gg.
        Assert.Equal({"総ファイル数 : 6", "GGファイル数 : 5", "", "作成OK       : 2", "作成NG", "  DB不一致   : 2", "  重複       : 1"}, ログ)
        Assert.Equal("データベース不一致ファイル" & vbCrLf & vbCrLf & String.Join(vbCrLf, 不一致) & vbCrLf, 写し)
        ' Each path starts with "\" and the source folder's own name.
        Assert.Equal({"\" & Path.GetFileName(元) & "\small.gg", "\" & Path.GetFileName(元) & "\unknown.gg"}, 不一致.OrderBy(Function(n) n))
        Assert.Single(重複)
        Assert.EndsWith("\sample_single.gg", 重複(0))
        ' The duplicate adds no third file, and sample_single.sgc keeps its full &H1400 size.
        Assert.Equal({"sample_single.sgc", "sample_split.sgc"}, Directory.GetFiles(先).Select(Function(p) Path.GetFileName(p)).OrderBy(Function(n) n))
        Assert.Equal(&H1400, File.ReadAllBytes(Path.Combine(先, "sample_single.sgc")).Length)
    End Sub
End Class
