''' <summary>
''' Tests Form1's song-order edit tab. Most tests first build an SGC through the create tab, drop it
''' to load its song list, type an order into RichTextBox_KSS_E and press the edit button. They
''' check the counts and table in the saved copy, and that the tab rejects numbers out of range,
''' blank lines in the middle and SGC files without the SGG marker, leaving no new file. Key
''' filtering and the help button are also covered.
''' </summary>
Public Class 編集Tests
    Inherits 画面テスト

    ''' <summary>sample_single.gg から作った SGC のパスを返す。</summary>
    Private Shared Function 作成したSGC(ByVal f As Form1) As String
        ' A new folder each time, so the file-list asserts later see only this SGC.
        Dim 先 As String = 作業フォルダ()
        固定フォルダに保存(先)
        ドロップ(f, Path.Combine(データ, "sample_single.gg"))
        答えながら(Sub() f.Button_NSF作成.PerformClick())
        Return Path.Combine(先, "sample_single.sgc")
    End Function

    <Fact>
    Public Sub 作成したSGCの曲順を編集して別名で保存する()
        Dim f As Form1 = 開く()
        Dim sgc As String = 作成したSGC(f)
        Dim 元 As Byte() = File.ReadAllBytes(sgc)
        ドロップ(f, sgc)
        ' Dropping an .sgc switches to the edit tab.
        Assert.Equal(1, f.TabControl1.SelectedIndex)
        Assert.Equal(10, f.ListView_KSS_E.Items.Count)
        ' The first row pairs S-No 1 with 10, which fits the table's first byte 9 shown one-based.
        Assert.Equal({"1", "10"}, {f.ListView_KSS_E.Items(0).SubItems(0).Text, f.ListView_KSS_E.Items(0).SubItems(1).Text})
        Assert.Equal("1 - 10", f.Label_KSS_E_使用できる曲No.Text)

        f.Button_NSF_E_曲Noコピー.PerformClick()
        ' The copy puts one line per song, in table order, and adds a trailing empty line.
        Assert.Equal({"10", "9", "8", "7", "6", "5", "4", "3", "2", "1", ""}, f.RichTextBox_KSS_E.Lines)
        Assert.Equal("10", f.Label_KSS_E_TRACK数.Text)

        ' Entries are one-based; they are saved as 2, 0, 1, as checked below.
        f.RichTextBox_KSS_E.Text = "3" & vbLf & "1" & vbLf & "2"
        ' The first answer saves into the SGC's folder under the suggested name; the second
        ' confirms the "完了" message.
        Dim 題名 = 答えながら(Sub() f.Button_KSS_E_編集.PerformClick(), Path.GetDirectoryName(sgc) & "/", "OK")
        Assert.Equal({"保存するファイル名を入力して下さい。", "完了"}, 題名)

        Dim 新 As Byte() = File.ReadAllBytes(Path.Combine(Path.GetDirectoryName(sgc), "sample_single (S-No編集).sgc"))
        ' Offsets 37 and 167 are song-count bytes, as in the header the create tests check.
        Assert.Equal(3, 新(37))
        Assert.Equal(3, 新(167))
        Assert.Equal(New Byte() {2, 0, 1, 0, 0}, 新.Skip(&H1200).Take(5).ToArray())
        ' The source SGC is left unchanged.
        Assert.Equal(元, File.ReadAllBytes(sgc))
    End Sub

    <Fact>
    Public Sub 最大を超えるSNoは拒否して保存しない()
        Dim f As Form1 = 開く()
        Dim sgc As String = 作成したSGC(f)
        ドロップ(f, sgc)
        ' 11 is above the highest S-No, 10.
        f.RichTextBox_KSS_E.Text = "1" & vbLf & "11"
        Dim 題名 = 答えながら(Sub() f.Button_KSS_E_編集.PerformClick(), "OK")
        Assert.Equal({"S-Noエラー"}, 題名)
        Assert.Equal({sgc}, Directory.GetFiles(Path.GetDirectoryName(sgc)))
    End Sub

    <Fact>
    Public Sub 途中の空行は拒否して保存せず動き続ける()
        Dim f As Form1 = 開く()
        Dim sgc As String = 作成したSGC(f)
        ドロップ(f, sgc)
        f.RichTextBox_KSS_E.Text = "1" & vbLf & vbLf & "2"
        Dim 題名 = 答えながら(Sub() f.Button_KSS_E_編集.PerformClick(), "OK")
        Assert.Equal({"入力エラー"}, 題名)
        Assert.Equal({sgc}, Directory.GetFiles(Path.GetDirectoryName(sgc)))
    End Sub

    <Fact>
    Public Sub SGG印のないSGCは拒否する()
        Dim f As Form1 = 開く()
        Dim 他 As String = Path.Combine(作業フォルダ(), "other.sgc")
        ' 1024 bytes with only the "SGC" signature, so there is no SGG marker at offset 160.
        Dim b(1023) As Byte
        b(0) = &H53 : b(1) = &H47 : b(2) = &H43 : b(3) = &H1A
        File.WriteAllBytes(他, b)
        Dim 題名 = 答えながら(Sub() ドロップ(f, 他), "OK")
        Assert.Equal({"SGCファイルエラー[2]"}, 題名)
        Assert.Equal(0, f.ListView_KSS_E.Items.Count)
        Assert.False(f.Button_KSS_E_編集.Enabled)
    End Sub

    <Fact>
    Public Sub 編集ボックスはEnterで次の行に進めて数字以外の文字は入らない()
        Dim f As Form1 = 開く()
        Dim 押す = Function(c As Char) As Boolean
                      Dim e As New KeyPressEventArgs(c)
                      ' This raises KeyPress through the protected OnKeyPress; Handled set to true
                      ' means the key was refused.
                      GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.RichTextBox_KSS_E, New Object() {e})
                      Return e.Handled
                  End Function
        ' Enter (13) is let through.
        Assert.False(押す(ChrW(13)))
        Assert.True(押す("a"c))
    End Sub

    <Fact>
    Public Sub ヘルプで曲順編集方法が開く()
        Dim f As Form1 = 開く()
        f.TabControl1.SelectedIndex = 1
        ' On the edit tab, Button1 is the help button.
        f.Button1.PerformClick()
        Assert.True(My.MyProject.Forms.曲順編集方法.Visible)
    End Sub
End Class
