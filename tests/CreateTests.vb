Public Class 作成Tests
    Inherits 画面テスト

    ''' <summary>
    ''' Skip and Take never throw: past the array's end the copy is just shorter, so a wrong output
    ''' size makes the compared ranges differ instead of raising an error.
    ''' </summary>
    Private Shared Function 範囲(ByVal b As Byte(), ByVal 開始 As Integer, ByVal 長さ As Integer) As Byte()
        Return b.Skip(開始).Take(長さ).ToArray()
    End Function

    Private Shared Sub ヘッダ確認(ByVal sgc As Byte(), ByVal 曲数 As Byte, ByVal タイトル As String, ByVal 曲順 As Integer)
        ' The bytes are "SGC" plus 0x1A, followed by two fixed bytes.
        Assert.Equal(New Byte() {&H53, &H47, &H43, &H1A, 1, 0}, 範囲(sgc, 0, 6))
        Assert.Equal(New Byte() {&H0, &H4, &H3, &H4, &H6, &H4, &HF0, &HDF}, 範囲(sgc, 8, 8))
        Assert.Equal(New Byte() {0, 1, 2, 3}, 範囲(sgc, 32, 4))
        Assert.Equal(1, sgc(40))
        ' The song count is written in three places (37, 166 and 167), and every one must match.
        Assert.Equal(曲数, sgc(37))
        Assert.Equal(New Byte() {曲数, 曲数}, 範囲(sgc, 166, 2))
        ' The title is stored in code page 932 and ends with a zero byte.
        Dim t As Byte() = Text.Encoding.GetEncoding(932).GetBytes(タイトル)
        Assert.Equal(t, 範囲(sgc, 64, t.Length))
        Assert.Equal(0, sgc(64 + t.Length))
        ' "SGG" plus 0x80, then the song-order table offset in big-endian order; for example,
        ' &H1200 gives bytes 12 00.
        Assert.Equal(New Byte() {&H53, &H47, &H47, &H80, 曲順 >> 8, 曲順 And &HFF}, 範囲(sgc, 160, 6))
    End Sub

    <Fact>
    Public Sub 一行のタイトル_ドロップして固定フォルダにSGCを作る()
        Dim 先 As String = 作業フォルダ()
        固定フォルダに保存(先)
        Dim f As Form1 = 開く()
        ドロップ(f, Path.Combine(データ, "sample_single.gg"))
        Assert.Equal("サンプル音楽", f.TextBox_タイトル.Text)
        Assert.Equal("1991/04/01 サンプル工房", f.TextBox_コピーライト.Text)
        ' LOAD and SIZE are hex, and BGM 6 plus SE 4 gives the song count 10.
        Assert.Equal({"10", "6", "4", "0400", "1400"}, {f.TextBox_曲数.Text, f.TextBox_BGM.Text, f.TextBox_SE.Text, f.TextBox_LOAD.Text, f.TextBox_SIZE.Text})
        Assert.True(f.RadioButton_BGM.Enabled)
        Assert.True(f.Button_NSF作成.Enabled)

        ' An empty list means that no modal window opened during creation.
        Assert.Empty(答えながら(Sub() f.Button_NSF作成.PerformClick()))

        Dim rom As Byte() = File.ReadAllBytes(Path.Combine(データ, "sample_single.gg"))
        Dim sgc As Byte() = File.ReadAllBytes(Path.Combine(先, "sample_single.sgc"))
        ' &H1400 is the &H100 header, the two copied ranges (&H1000 and &H100), and the 11-byte
        ' table at &H1200, padded to &H1400.
        Assert.Equal(&H1400, sgc.Length)
        ヘッダ確認(sgc, 10, "サンプル音楽", &H1200)
        Assert.Equal(範囲(rom, 0, &H1000), 範囲(sgc, &H100, &H1000))
        Assert.Equal(範囲(rom, &H1800, &H100), 範囲(sgc, &H1100, &H100))
        ' These are the ten song indices, 9 down to 0, followed by a zero byte.
        Assert.Equal(New Byte() {9, 8, 7, 6, 5, 4, 3, 2, 1, 0, 0}, 範囲(sgc, &H1200, 11))
        Assert.Equal("SGCファイルを作成しました。", f.TextBox_コメント.Text)
    End Sub

    <Fact>
    Public Sub 二行のタイトル_後の行のコマンドとパッチも加わりBGMは選べず保存ダイアログで保存する()
        Dim 先 As String = 作業フォルダ()
        固定フォルダに保存(先)
        ' With this set, creating the file asks for a name in a save dialog instead of writing to
        ' the fixed folder.
        My.Settings.保存フォルダ選択 = True
        Dim f As Form1 = 開く()
        ' BGM is checked before the drop, so the asserts below show that loading this title
        ' disables it and moves the choice to ALL.
        f.RadioButton_BGM.Checked = True
        ドロップ(f, Path.Combine(データ, "sample_split.gg"))
        Assert.False(f.RadioButton_BGM.Enabled)
        Assert.True(f.RadioButton_ALL.Checked)

        ' Ending the answer with "/" saves the dialog's suggested name into 先.
        Assert.Equal({"保存するファイル名を入力して下さい。"}, 答えながら(Sub() f.Button_NSF作成.PerformClick(), 先 & "/"))

        Dim rom As Byte() = File.ReadAllBytes(Path.Combine(データ, "sample_split.gg"))
        Dim sgc As Byte() = File.ReadAllBytes(Path.Combine(先, "sample_split.sgc"))
        ' Three ranges fill &H100 to &H500, the five-song table sits at &H600, and the file ends
        ' at &H800.
        Assert.Equal(&H800, sgc.Length)
        ヘッダ確認(sgc, 5, "サンプル二部作", &H600)
        Assert.Equal(範囲(rom, 0, &H200), 範囲(sgc, &H100, &H200))
        Assert.Equal(範囲(rom, &H2000, &H100), 範囲(sgc, &H300, &H100))
        Assert.Equal(範囲(rom, &H3F00, &H100), 範囲(sgc, &H400, &H100))
        Assert.Equal(New Byte() {4, 2, 0, 1, 3, 0}, 範囲(sgc, &H600, 6))
    End Sub

    <Fact>
    Public Sub ファイル名に使えない文字のタイトルは置き換えて固定フォルダに保存する()
        Dim 先 As String = 作業フォルダ()
        固定フォルダに保存(先)
        ' With this off, the name comes from the title text, and the "/" below turns into "_".
        My.Settings.ファイル名設定 = False
        Dim f As Form1 = 開く()
        ドロップ(f, Path.Combine(データ, "sample_single.gg"))
        f.TextBox_タイトル.Text = "サンプル/音楽"
        Assert.Empty(答えながら(Sub() f.Button_NSF作成.PerformClick()))
        Assert.Equal({"サンプル_音楽.sgc"}, Directory.GetFiles(先).Select(Function(p) Path.GetFileName(p)))
    End Sub

    <Fact>
    Public Sub 表にないROMは赤い文字で作成できない()
        Dim 元 As String = 作業フォルダ()
        Dim 不明 As String = Path.Combine(元, "unknown.gg")
        ' 4096 zero bytes match no table entry; dropping it after a good ROM shows that the form
        ' is cleared as well.
        File.WriteAllBytes(不明, New Byte(4095) {})
        Dim f As Form1 = 開く()
        ドロップ(f, Path.Combine(データ, "sample_single.gg"))
        ドロップ(f, 不明)
        Assert.Equal("このROMファイルは対応していません。", f.TextBox_コメント.Text)
        Assert.Equal(Drawing.Color.Red, f.TextBox_コメント.ForeColor)
        Assert.Equal("", f.TextBox_タイトル.Text)
        Assert.False(f.Button_NSF作成.Enabled)
    End Sub

    <Fact>
    Public Sub 保存設定のOKで曲名とPCMと曲数の語尾とコピーライトの形が変わる()
        Dim 先 As String = 作業フォルダ()
        固定フォルダに保存("")
        Dim f As Form1 = 開く()
        Dim 題名 = 答えながら(Sub() f.保存設定ToolStripMenuItem1.PerformClick(),
            New Action(Of Form)(
                Sub(画面)
                    Dim d As 保存設定 = DirectCast(画面, 保存設定)
                    d.RadioButton_フォルダ指定.Checked = True
                    d.TextBox_フォルダ名.Text = 先
                    d.RadioButton_song.Checked = True
                    d.CheckBox_ファイル語尾_PCM.Checked = True
                    d.CheckBox_ファイル語尾_曲数.Checked = True
                    ' Index 1 selects the form that ends up as "[B6 S4]" in the name below.
                    d.ComboBox_ファイル語尾_曲数.SelectedIndex = 1
                    d.RadioButton_CR3.Checked = True
                    ' Button2 is the button that commits the choices, as the My.Settings checks
                    ' after it show.
                    d.Button2.PerformClick()
                End Sub))
        Assert.Equal({"保存設定"}, 題名)
        Assert.False(My.Settings.保存フォルダ選択)
        Assert.Equal(先, My.Settings.保存フォルダ名)

        ドロップ(f, Path.Combine(データ, "sample_single.gg"))
        Assert.Equal("(C) 1991 サンプル工房", f.TextBox_コピーライト.Text)
        答えながら(Sub() f.Button_NSF作成.PerformClick())
        Assert.Equal({"サンプル音楽 [PCM][B6 S4].sgc"}, Directory.GetFiles(先).Select(Function(p) Path.GetFileName(p)))
    End Sub

    <Fact>
    Public Sub 保存設定はプログラムの終了で保存され次の起動に残る()
        Dim 先 As String = 作業フォルダ()
        Dim f As Form1 = 開く()
        答えながら(Sub() f.保存設定ToolStripMenuItem1.PerformClick(),
            New Action(Of Form)(
                Sub(画面)
                    Dim d As 保存設定 = DirectCast(画面, 保存設定)
                    d.RadioButton_フォルダ指定.Checked = True
                    d.TextBox_フォルダ名.Text = 先
                    d.Button2.PerformClick()
                End Sub))
        ' This calls the application's protected shutdown routine through reflection, as a real
        ' exit would; clearing the value and calling Reload afterwards proves that it came back
        ' from stored settings.
        GetType(ApplicationServices.WindowsFormsApplicationBase).GetMethod("OnShutdown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(My.MyProject.Application, Nothing)
        My.Settings.保存フォルダ名 = ""
        My.Settings.Reload()
        Assert.Equal(先, My.Settings.保存フォルダ名)
    End Sub
End Class
