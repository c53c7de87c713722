''' <summary>
''' Tests two debug windows. The command/patch window lists the copy commands and patches for a
''' split title that has been loaded. The Goemon medley window builds one NSF from four .nes files.
''' NESファイル makes .nes files with chosen sizes whose data CRC-32 equals a target value, so the
''' medley window accepts them, while a file with another CRC fills no field.
''' </summary>
Public Class デバッグTests
    Inherits 画面テスト

    <Fact>
    Public Sub コマンドパッチ_読み込んだタイトルの両方の行のコマンドとパッチを数える()
        Dim f As Form1 = 開く()
        ドロップ(f, Path.Combine(データ, "sample_split.gg"))
        f.コマンドパッチ表示ToolStripMenuItem.PerformClick()
        Dim c As コマンドパッチ = My.MyProject.Forms.コマンドパッチ
        Assert.True(c.Visible)
        c.Button_取得.PerformClick()
        ' Each command is "C source,destination,length" in hex, matching the ranges the create
        ' tests find in sample_split.sgc.
        Assert.Equal({"C 0000,0100,0200", "C 2000,0300,0100", "C 3F00,0400,0100"}, c.ListView_コマンド.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text))
        ' The five-entry song table at &H600 is written as two patches, one from each line of the
        ' title.
        Assert.Equal({"600-602[04 02 00]", "603-604[01 03]"}, c.ListView_パッチ.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text))
        Assert.Equal("コマンド数：3", c.Label_COM.Text)
        Assert.Equal("パッチ数：2", c.Label_PACH.Text)
    End Sub

    ''' <summary>
    ''' 16バイトのヘッダと長さ 大きさ のデータを持つ .nes を作る。データの最後の4バイトを選んで、
    ''' データの CRC-32 を 目標 にする。
    ''' </summary>
    Private Shared Function NESファイル(ByVal フォルダ As String, ByVal 番号 As Integer, ByVal 大きさ As Integer, ByVal 目標 As String) As String
        ' The 16-byte header stays zero; 番号 changes the data pattern, so every file differs.
        Dim b(16 + 大きさ - 1) As Byte
        For i = 16 To b.Length - 1
            b(i) = CByte((i * (番号 + 3) + 番号) And &HFF)
        Next
        ' CRC計算 takes an inclusive end index, so this covers all the data except the last four
        ' bytes; the Xor undoes the final inversion and leaves the raw register.
        Dim 前 As UInteger = Convert.ToUInt32(CRC計算(b, 16, b.Length - 5), 16) Xor &HFFFFFFFFUI
        ' This is the raw register that the target CRC must end in.
        Dim r As UInteger = Convert.ToUInt32(目標, 16) Xor &HFFFFFFFFUI
        ' Each pass undoes one byte step of the reflected CRC: the table entry whose top byte
        ' matches r's top byte gives the index j, and shifting back with j in the low byte
        ' recovers the earlier state. After four passes, r Xor 前 gives the four bytes that carry 前
        ' to the target.
        For k = 1 To 4
            Dim j As Integer = Enumerable.Range(0, 256).First(Function(n) (CUInt(CRC32Table(n) And &HFFFFFFFFL) >> 24) = (r >> 24))
            r = ((r Xor CUInt(CRC32Table(j) And &HFFFFFFFFL)) << 8) Or CUInt(j)
        Next
        BitConverter.GetBytes(r Xor 前).CopyTo(b, b.Length - 4)
        Dim p As String = Path.Combine(フォルダ, "rom" & 番号 & ".nes")
        File.WriteAllBytes(p, b)
        Return p
    End Function

    <Fact>
    Public Sub メドレーゴエモン_4つのROMから町BGMのNSFを作る()
        Dim 作業 As String = 作業フォルダ()
        ' The data sizes are &H1F000, &H1D000, &H20000 and &H40000 bytes.
        Dim roms = {NESファイル(作業, 1, 126976, "4FC2F673"), NESファイル(作業, 2, 118784, "0CC9FFEC"),
                    NESファイル(作業, 3, 131072, "8A96E00D"), NESファイル(作業, 4, 262144, "8B03F74D")}
        ' A 4096-byte file with a CRC outside the expected set.
        Dim 他 As String = NESファイル(作業, 5, 4096, "12345678")
        Dim 他の後 As String() = Nothing, 揃った後 As String() = Nothing, 有効 As Boolean
        Dim f As Form1 = 開く()
        Dim 題名 = 答えながら(Sub() f.がんばれゴエモンToolStripMenuItem.PerformClick(),
            New Action(Of Form)(
                Sub(画面)
                    Dim m As メドレーゴエモン = DirectCast(画面, メドレーゴエモン)
                    Dim 欄 = {m.TextBox_ROM1, m.TextBox_ROM2, m.TextBox_ROM3, m.TextBox_ROM4}
                    ドロップ(m, 他)
                    他の後 = 欄.Select(Function(t) t.Text).ToArray()
                    ' Dropping the files in reverse order still fills ROM1 to ROM4 in list order,
                    ' so placement follows the file's identity and not the drop order.
                    For Each r In roms.Reverse()
                        ドロップ(m, r)
                    Next
                    揃った後 = 欄.Select(Function(t) t.Text).ToArray()
                    有効 = m.Button_作成.Enabled
                    m.Button_作成.PerformClick()
                    m.Close()
                End Sub), 作業 & "/")

        Assert.Equal({"", "", "", ""}, 他の後)
        Assert.Equal(roms, 揃った後)
        Assert.True(有効)
        ' Two titles: the medley window itself, then the save dialog that took 作業 & "/".
        Assert.Equal(2, 題名.Count)
        Dim nsf As Byte() = File.ReadAllBytes(Path.Combine(作業, "がんばれゴエモン 町BGM.nsf"))
        Assert.Equal(82480, nsf.Length)
        Assert.Equal(New Byte() {&H4E, &H45, &H53, &H4D, &H1A}, nsf.Take(5).ToArray())
        ' This maps a ROM data offset (after its 16-byte header) to an NSF offset (after the
        ' 128-byte header); for example, 写し(1, 81920, 0, 12288) compares ROM1 bytes 81936 to 94223
        ' with NSF bytes 128 to 12415.
        Dim 写し = Sub(r As Integer, 元 As Integer, 先 As Integer, 長さ As Integer)
                      Assert.Equal(File.ReadAllBytes(roms(r - 1)).Skip(16 + 元).Take(長さ), nsf.Skip(128 + 先).Take(長さ))
                  End Sub
        写し(1, 81920, 0, 12288) : 写し(1, 122880, 12288, 4096)
        写し(2, 0, 16384, 12288) : 写し(2, 114688, 28672, 4096)
        写し(3, 0, 32768, 12288) : 写し(3, 126976, 45056, 4096)
        写し(4, 245760, 65536, 4096)
        ' The offset is 82048, that is data offset 81920 after the 128-byte header.
        Assert.Equal(New Byte() {&H6C, 0, 0, &HFF}, nsf.Skip(82048).Take(4).ToArray())
    End Sub
End Class
