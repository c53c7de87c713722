''' <summary>
''' Collects four headered NES ROM images dropped onto the form and, once all four are recognised,
''' merges slices of them with a small playback driver into one NSF file. A drop passes the path to
''' 拡張子判定, which for a .NES/.nes name loads the whole file into ROM_FILE and hands it to ROM確認.
''' ROM確認 identifies the game by the CRC string of everything after the 16-byte header, stores that
''' body in the matching ROM1–ROM4 slot and sets the same-numbered ROM_TF flag. When all four flags
''' are set, ROM確認 enables the create button, whose handler cuts and patches the four bodies and
''' writes the result.
''' </summary>
Public Class メドレーゴエモン


    Dim FullFileName As String
    ''' <summary>
    ''' Holds the whole contents of the last dropped file, header included; ROM確認 shrinks it to one
    ''' byte after use.
    ''' </summary>
    Dim ROM_FILE() As Byte

    Dim NSF_ROM() As Byte
    ''' <summary>
    ''' ROM1–ROM4 each hold a file body without its 16-byte header; the slot is chosen by which CRC
    ''' matched, not by drop order.
    ''' </summary>
    Dim ROM1() As Byte
    Dim ROM2() As Byte
    Dim ROM3() As Byte
    Dim ROM4() As Byte
    ''' <summary>
    ''' Indices 1–4 mark which ROM slots are filled; index 0 is unused.
    ''' </summary>
    Dim ROM_TF(4) As Boolean


    Private Sub メドレーゴエモン_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ROM_TF(1) = False
        ROM_TF(2) = False
        ROM_TF(3) = False
        ROM_TF(4) = False

    End Sub

    ''' <summary>
    ''' Only the first path of a multi-file drop is used.
    ''' </summary>
    Private Sub メドレーゴエモン_DragDrop(sender As Object, e As DragEventArgs) Handles Me.DragDrop


        'ドロップされたファイル名の配列を取得
        FullFileName = e.Data.GetData(DataFormats.FileDrop)(0)

        拡張子判定()


    End Sub

    Private Sub メドレーゴエモン_DragEnter(sender As Object, e As DragEventArgs) Handles Me.DragEnter

        'ドラッグされたデータの中にファイルが含まれているかチェック
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            'ファイルが含まれている
            'マウスの形を返却マークにする
            e.Effect = DragDropEffects.Copy
        End If

    End Sub

    '拡張子判定サブプロシージャ
    Public Sub 拡張子判定()


        ' The comparison is case-sensitive, so only exactly .NES or .nes passes; any other file is
        ' ignored without a message.
        If System.IO.Path.GetExtension(FullFileName) = ".NES" OrElse System.IO.Path.GetExtension(FullFileName) = ".nes" Then


            ファイル読込()
            ' Must come after ファイル読込, because ROM確認 works on the ROM_FILE that it fills.
            ROM確認(FullFileName)

        End If

    End Sub


    '■ファイル読込サブプロシージャ
    Public Sub ファイル読込()


        Dim fs As New System.IO.FileStream(FullFileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)
        ' Sized to the file length so the array holds the whole file.
        ReDim ROM_FILE(fs.Length - 1)

        Dim br As New System.IO.BinaryReader(fs)
        br.Read(ROM_FILE, 0, ROM_FILE.Length)

        br.Close()
        fs.Close()


    End Sub


    Public Sub ROM確認(ByVal F_NAME As String)


        Dim ROM_FILE_SIZE As Integer
        Dim CRC As String

        ROM_FILE_SIZE = ROM_FILE.Length

        ' Files shorter than 16 bytes are skipped entirely, and ROM_FILE is left as read.
        If ROM_FILE_SIZE >= 16 Then

            ' The checksum covers indices 16 through the last, i.e. the body without the 16-byte
            ' header.
            CRC = CRC計算(ROM_FILE, 16, ROM_FILE.Length - 1)

            If CRC = "4FC2F673" Then


                ' Body length is size − 16; e.g. a 262160-byte file gives a 262144-byte array,
                ' indices 0–262143.
                ReDim ROM1(ROM_FILE_SIZE - 1 - 16)

                For i = 0 To ROM_FILE_SIZE - 1 - 16

                    ROM1(i) = ROM_FILE(i + 16)

                Next


                TextBox_ROM1.Text = F_NAME
                テキストフォーカス最後(TextBox_ROM1)

                ROM_TF(1) = True


            ElseIf CRC = "0CC9FFEC" Then


                ReDim ROM2(ROM_FILE_SIZE - 1 - 16)

                For i = 0 To ROM_FILE_SIZE - 1 - 16

                    ROM2(i) = ROM_FILE(i + 16)

                Next


                TextBox_ROM2.Text = F_NAME
                テキストフォーカス最後(TextBox_ROM2)


                ROM_TF(2) = True


            ElseIf CRC = "8A96E00D" Then


                ReDim ROM3(ROM_FILE_SIZE - 1 - 16)

                For i = 0 To ROM_FILE_SIZE - 1 - 16

                    ROM3(i) = ROM_FILE(i + 16)

                Next


                TextBox_ROM3.Text = F_NAME
                テキストフォーカス最後(TextBox_ROM3)


                ROM_TF(3) = True

            ElseIf CRC = "8B03F74D" Then


                ReDim ROM4(ROM_FILE_SIZE - 1 - 16)

                For i = 0 To ROM_FILE_SIZE - 1 - 16

                    ROM4(i) = ROM_FILE(i + 16)

                Next


                TextBox_ROM4.Text = F_NAME
                テキストフォーカス最後(TextBox_ROM4)


                ROM_TF(4) = True

            End If

            ' Runs whether or not a CRC matched, freeing the large buffer; an unmatched file
            ' changes no slot or flag, and dropping a known game again just overwrites its slot.
            ReDim ROM_FILE(0)

            ' The button is enabled once all four slots are filled, and nothing here disables it
            ' again.
            If ROM_TF(1) = True Then
                If ROM_TF(2) = True Then
                    If ROM_TF(3) = True Then
                        If ROM_TF(4) = True Then
                            Button_作成.Enabled = True
                        End If
                    End If
                End If
            End If

        End If


    End Sub


    ''' <summary>
    ''' Moves the caret to the end and scrolls to it, so the tail of a long path stays visible.
    ''' </summary>
    Public Sub テキストフォーカス最後(ByVal テキスト名 As TextBox)

        テキスト名.SelectionStart = テキスト名.Text.Length
        テキスト名.Focus()
        テキスト名.ScrollToCaret()

    End Sub


    ''' <summary>
    ''' Builds the NSF in memory: a 128-byte header, an 81920-byte image of twenty 4 KB banks, then
    ''' patches and the driver. The slices need ROM1 ≥ 126976, ROM2 ≥ 118784, ROM3 ≥ 131072 and ROM4
    ''' ≥ 262144 bytes, or Array.Copy throws.
    ''' </summary>
    Private Sub Button_作成_Click(sender As Object, e As EventArgs) Handles Button_作成.Click


        Dim FileHeader(127) As Byte
        Dim ドライバ(), バンク切替(), バンク切替呼出() As Byte


        ' NSF header: magic, version 1 (byte 5), 4 songs (byte 6), starting song 1, and load
        ' address $8000 little-endian in bytes 8–9.
        FileHeader(0) = &H4E                    'N
        FileHeader(1) = &H45                    'E
        FileHeader(2) = &H53                    'S
        FileHeader(3) = &H4D                    'M
        FileHeader(4) = &H1A
        FileHeader(5) = &H1
        FileHeader(6) = &H4
        FileHeader(7) = &H1
        FileHeader(8) = &H0
        FileHeader(9) = &H80
        FileHeader(10) = &H10
        FileHeader(11) = &HD0
        FileHeader(12) = &H0
        FileHeader(13) = &HD0

        Dim バイト列(), 曲名() As Byte


        曲名 = System.Text.Encoding.GetEncoding(932).GetBytes("がんばれゴエモン 町BGM")
        ' Code page 932 is Shift-JIS; ReDim Preserve truncates or zero-pads the text to 31 bytes
        ' so it fits the 32-byte name field at offset 14, whose last byte is then set to &H20.
        ReDim Preserve 曲名(30)
        For i = 0 To 曲名.Length - 1
            FileHeader(14 + i) = 曲名(i)
        Next
        FileHeader(14 + 31) = &H20

        バイト列 = System.Text.Encoding.GetEncoding(932).GetBytes("1:ｶﾞﾝﾊﾞﾚｺﾞｴﾓﾝ  2:ｶﾞﾝﾊﾞﾚｺﾞｴﾓﾝ2")
        ' The same 31+1 layout fills the 32-byte field at offset 46, here holding the first two
        ' track titles.
        ReDim Preserve バイト列(30)
        For i = 0 To バイト列.Length - 1
            FileHeader(14 + 32 + i) = バイト列(i)
        Next
        FileHeader(14 + 32 + 31) = &H20


        バイト列 = System.Text.Encoding.GetEncoding(932).GetBytes("3:ﾜｲﾜｲﾜｰﾙﾄﾞ   4:ﾜｲﾜｲﾜｰﾙﾄﾞ2")
        ' Likewise for the 32-byte field at offset 78, holding titles 3 and 4.
        ReDim Preserve バイト列(30)
        For i = 0 To バイト列.Length - 1
            FileHeader(14 + 32 + 32 + i) = バイト列(i)
        Next
        FileHeader(14 + 32 + 32 + 31) = &H20


        FileHeader(117) = &H14
        FileHeader(124) = &H81
        FileHeader(125) = &H40
        FileHeader(126) = &HB0
        FileHeader(127) = &H4


        ' Offset n×4096 is bank n, so bank &H14 (20) starts at offset 81920, exactly where the
        ' driver lands after the image.
        Dim 展開ROM(20480 * 4 - 1) As Byte


        ' Each of ROM1–ROM3 contributes 16 KB (banks 0–3, 4–7 and 8–11), and ROM4 contributes 32
        ' KB (banks 12–19).
        System.Array.Copy(ROM1, 81920, 展開ROM, 0, 12288)
        System.Array.Copy(ROM1, 122880, 展開ROM, 12288, 4096)

        System.Array.Copy(ROM2, 0, 展開ROM, 16384, 12288)
        System.Array.Copy(ROM2, 114688, 展開ROM, 28672, 4096)

        System.Array.Copy(ROM3, 0, 展開ROM, 32768, 12288)
        System.Array.Copy(ROM3, 126976, 展開ROM, 45056, 4096)


        System.Array.Copy(ROM4, 65536, 展開ROM, 49152, 16384)
        System.Array.Copy(ROM4, 245760, 展開ROM, 65536, 4096)
        System.Array.Copy(ROM4, 258048, 展開ROM, 69632, 4096)
        System.Array.Copy(ROM4, 106496, 展開ROM, 73728, 8192)

        Dim Addend As Integer

        Addend = 0
        ReDim ドライバ(192 - 1)

        ' 6502 code and its per-game tables: PLAY at $D000 and INIT at $D010 (header bytes 10–13),
        ' in the 4 KB bank &H14 that header byte 117 maps there.
        Dim ドライバ16進 = "6C 00 00 FF FF FF FF FF FF FF FF FF FF FF FF FF AA BD B0 D0 48 A9 C0 8D 17 40 68 0A 0A 0A 0A AA BD 70 D0 8D F8 5F BD 71 D0 8D F9 5F BD 72 D0 8D FA 5F BD 73 D0 8D FB 5F BD 74 D0 8D FC 5F BD 75 D0 8D FD 5F BD 76 D0 8D FE 5F BD 77 D0 8D FF 5F BD 78 D0 85 00 BD 79 D0 85 01 BD 7A D0 85 02 BD 7B D0 85 03 BD 7C D0 6C 02 00 FF FF FF FF FF FF 00 01 02 00 00 14 03 00 A9 E1 85 E1 28 FF FF FF 04 05 06 04 07 14 04 04 64 82 39 80 52 FF FF FF 08 09 0A 08 08 14 08 0B 00 80 20 86 5B FF FF FF 0C 0D 0E 0F 10 14 0C 11 32 C6 40 C6 9D FF FF FF 00 01 02 03 FF FF FF FF FF FF FF FF FF FF FF FF"
        ' Each byte is two hex digits plus a separator, hence Addend steps by 3; the string must
        ' hold at least 3×192−1 characters, and the loops below follow the same rule.
        For i = 0 To 192 - 1
            ドライバ(i) = Convert.ToInt32(ドライバ16進.Substring(Addend, 2), 16)
            Addend += 3
        Next


        Addend = 0
        ReDim バイト列(16 - 1)

        ' The bank numbers that the bank switch routine below reads from $FF10.
        Dim バンク表16進 = "02 02 02 02 02 02 02 02 00 0E 00 00 00 12 FF FF"
        For i = 0 To 16 - 1
            バイト列(i) = Convert.ToInt32(バンク表16進.Substring(Addend, 2), 16)
            Addend += 3
        Next


        Addend = 0
        ReDim バンク切替(24 - 1)

        ' A bank switch routine (it writes $5FFA and $5FFB) placed at $F98D.
        Dim バンク切替16進 = "8C FF 7F 8E FE 7F A8 BE 10 FF 8E FA 5F E8 8E FB 5F AC FF 7F AE FE 7F 60"
        For i = 0 To 24 - 1
            バンク切替(i) = Convert.ToInt32(バンク切替16進.Substring(Addend, 2), 16)
            Addend += 3
        Next


        Addend = 0
        ReDim バンク切替呼出(3 - 1)

        ' JSR $F98D, written over two places in ROM4's code.
        Dim バンク切替呼出16進 = "20 8D F9"
        For i = 0 To 3 - 1
            バンク切替呼出(i) = Convert.ToInt32(バンク切替呼出16進.Substring(Addend, 2), 16)
            Addend += 3
        Next


        ReDim NSF_ROM(82480 - 1)
        System.Array.Copy(FileHeader, 0, NSF_ROM, 0, 128)
        System.Array.Copy(展開ROM, 0, NSF_ROM, 128, 81920)


        ' File offset minus the 128-byte header gives the image offset: 49704 − 128 = 49576 = bank
        ' 12 + 424, inside the slice taken from ROM4 at 65536, i.e. ROM4 byte 65960.
        System.Array.Copy(バンク切替呼出, 0, NSF_ROM, 49704, バンク切替呼出.Length)
        System.Array.Copy(バンク切替呼出, 0, NSF_ROM, 50451, バンク切替呼出.Length)


        ' 72205 − 128 = 72077 = 17×4096 + $98D, and 73616 − 128 = 73488 = 17×4096 + $F10, so both
        ' land in bank 17 at the offsets given above as $F98D and $FF10.
        System.Array.Copy(バンク切替, 0, NSF_ROM, 72205, バンク切替.Length)
        System.Array.Copy(バイト列, 0, NSF_ROM, 73616, バイト列.Length)

        ' 82048 is 128 + 81920, so this 192-byte driver sits directly after the image; the rest of
        ' the 82480-byte array stays zero.
        System.Array.Copy(ドライバ, 0, NSF_ROM, 82048, ドライバ.Length)


        SaveFileDialog1.FileName = "がんばれゴエモン 町BGM"
        SaveFileDialog1.Title = "保存するファイル名を入力して下さい。"
        SaveFileDialog1.AddExtension = True

        SaveFileDialog1.Filter = "nsfファイル(*.nsf)|*.nsf"

        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

            Dim fileName As String = SaveFileDialog1.FileName
            ' FileMode.Create replaces any existing file; cancelling the dialog leaves NSF_ROM
            ' built but unsaved.
            Using fs As New System.IO.FileStream(fileName, System.IO.FileMode.Create, System.IO.FileAccess.Write)
                'バイト型配列からファイルを書き込む
                fs.Write(NSF_ROM, 0, NSF_ROM.Length)
            End Using

            Label_コメント.Text = "NSFファイルを作成しました。"

        End If


    End Sub

End Class
