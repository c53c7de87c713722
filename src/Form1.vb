' Drives a two-tab window that turns a dropped game ROM into an SGC music file and lets the song
' order of an existing SGC be edited. A drop goes through the extension test and a whole-file
' read. A ROM's CRC is then looked up in a tab-separated resource table, which fills the create
' tab and the header fields; an SGC instead has its signatures checked and its song table listed
' on the edit tab. Creating runs the table's command pieces and patches over a copy of the ROM,
' writes the header last, builds a file name from the settings and saves. Editing parses one S-No
' per line of the rich text box and rewrites the song table and track counts in the loaded SGC
' bytes. Class fields carry state from the drop to the later button clicks, and the create and
' edit buttons are enabled only after a matching file has been loaded.
Imports System
Imports System.IO
Imports System.Text
Imports System.Windows.Forms

Imports System.Management

Public Class Form1
    Dim FullFileName As String
    ''' <summary>
    ''' Whole contents of the dropped file; on the success paths it is copied to ROM_FILE or
    ''' SGC_EDIT_FILE and then shrunk to one byte.
    ''' </summary>
    Dim READ_FILE() As Byte
    ''' <summary>
    ''' Text from CRC計算 for the last dropped ROM, compared as text with the three CRC columns of the
    ''' database.
    ''' </summary>
    Dim CRC As String
    Dim SGC_Creat_Name As String
    ''' <summary>
    ''' Copy of the matched ROM, passed to every コマンド実行 call when the create button runs.
    ''' </summary>
    Dim ROM_FILE() As Byte
    ''' <summary>
    ''' Output buffer, sized to SGC_SIZE(0) on each create click.
    ''' </summary>
    Dim SGC_CREATE_FILE() As Byte
    Dim NSF_Edit_Name As String
    ''' <summary>
    ''' Loaded SGC being edited; the edit button rewrites its song table and counts in place before
    ''' saving.
    ''' </summary>
    Dim SGC_EDIT_FILE() As Byte
    ''' <summary>
    ''' Song numbers of the loaded SGC as stored, 0-based, one per track; the copy button shows each
    ''' one plus 1.
    ''' </summary>
    Dim SGC_現在_SNo(255) As Byte
    ''' <summary>
    ''' Highest S-No the edit tab accepts, taken from byte 166 of the loaded SGC.
    ''' </summary>
    Dim MAX_SONG_No As Byte
    ''' <summary>
    ''' File offset of the 256-byte song table, built from bytes 163 to 165.
    ''' </summary>
    Dim SONG_ADDR As Integer
    ''' <summary>
    ''' Track count of the loaded SGC from byte 167; it bounds the loops over SGC_現在_SNo.
    ''' </summary>
    Dim 現在曲数 As Byte

    ''' <summary>
    ''' Header values from the matched database row, kept as hex strings. The code here writes and
    ''' reads slot 0 of each two-slot array.
    ''' </summary>
    Dim LOAD_0809(1) As String
    Dim INIT_0A0B(1) As String
    Dim PLAY_0C0D(1) As String
    Dim STACK_0E0F(1) As String
    Dim RST00_1011(1) As String
    Dim RST08_1213(1) As String
    Dim RST10_1415(1) As String
    Dim RST18_1617(1) As String
    Dim RST20_1819(1) As String
    Dim RST28_1A1B(1) As String
    Dim RST30_1C1D(1) As String
    Dim RST38_1E1F(1) As String
    Dim BANK_FC_20(1) As String
    Dim BANK_FD_21(1) As String
    Dim BANK_FE_22(1) As String
    Dim BANK_FF_23(1) As String
    Dim VER_04(1) As String
    Dim PAL_05(1) As String
    Dim TYPE_28(1) As String
    ''' <summary>
    ''' Size of the SGC to create and the song table offset for bytes 163 to 165, both parsed from
    ''' hex; a blank cell gives 0.
    ''' </summary>
    Dim SGC_SIZE(1) As Integer
    Dim SOUND_ADDR(1) As Integer

    ''' <summary>
    ''' Song counts of the matched row, parsed from hex, so "1A" gives 26. They feed the count
    ''' boxes, the header and the file name suffix.
    ''' </summary>
    Dim DB_ALL曲数_INT As Integer
    Dim DB_BGM曲数_INT As Integer
    Dim DB_SE曲数_INT As Integer
    Dim DB_PCM_STR As String
    ''' <summary>
    ''' Set True when a database row matched and False when the create tab is reset.
    ''' </summary>
    Dim テキスト表示 As Boolean = False

    ''' <summary>
    ''' Track count written to the header, chosen by the ALL/BGM radio buttons; the name suffix
    ''' reads it after SGCヘッダ作成 has set it.
    ''' </summary>
    Dim 総曲数 As Integer

    'OS判定'
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        'OSLanguageのクラスを取得
        Dim mc As New ManagementClass("Win32_OperatingSystem")

        'OSLanguageプロパティの値を取得 
        Dim moc As ManagementObjectCollection = mc.GetInstances()
        ' If several operating system instances come back, the value of the last one is kept.
        Dim os_str As String = ""    'OS判定用の変数
        For Each mo As ManagementObject In moc
            'OSLanguageプロパティの値を文字列として取得 
            os_str = CStr(mo("OSLanguage"))
            mo.Dispose()
        Next

        moc.Dispose()
        mc.Dispose()

        ' Any OSLanguage value other than 1041 shows the message, and End stops the whole
        ' application before the form appears.
        If os_str <> "1041" Then
            MsgBox("I'm sorry. This tool is only Japan.", MsgBoxStyle.Critical, "no support")
            End
        End If

        '各タブの大きさ設定
        Me.Size = New Size(402, 290)

    End Sub


    ''' <summary>
    ''' Resizes the window to the selected tab: index 0 gets the short height, and any other tab is
    ''' 500 pixels high.
    ''' </summary>
    Private Sub TAB(sender As Object, e As EventArgs) Handles TabControl1.Selected
        If Me.TabControl1.SelectedIndex = 0 Then
            '作成タブの場合
            Me.Size = New Size(402, 290)
        Else
            'NSF編集タブの場合
            Me.Size = New Size(402, 500)
        End If
    End Sub


    ''' <summary>
    ''' Only the first of several dropped files is used. Any exception raised while reading,
    ''' checking or looking up that file lands here and ends the work with the ERR11 message. For
    ''' example, a file too short for the header checks raises an index error.
    ''' </summary>
    Private Sub Form1_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles MyBase.DragDrop
        Try
            'ドロップされたファイル名を取得
            FullFileName = e.Data.GetData(DataFormats.FileDrop)(0)
            拡張子判定()

        Catch ex As Exception
            MsgBox("エラーが発生したため現在の作業を中止します。[ERR11]", MsgBoxStyle.Critical, "エラー")
        End Try
    End Sub

    ''' <summary>
    ''' Without the Copy effect the drop is refused; drags that carry no file data are left with no
    ''' effect.
    ''' </summary>
    Private Sub Form1_DragEnter(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles MyBase.DragEnter
        'マウスポインタの形状を「コピー」にする
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        End If
    End Sub

    ''' <summary>
    ''' The extension test is case-sensitive: only all-upper or all-lower .GG and .SGC pass, so a
    ''' name such as x.Sgc is ignored without a message.
    ''' </summary>
    Sub 拡張子判定() '-------------------------------------------------
        If System.IO.Path.GetExtension(FullFileName) = ".GG" _
        Or System.IO.Path.GetExtension(FullFileName) = ".gg" _
        Or System.IO.Path.GetExtension(FullFileName) = ".SGC" _
        Or System.IO.Path.GetExtension(FullFileName) = ".sgc" Then
            'GGとSGCの時

            ファイル読込()
            ファイル確認()

        End If
    End Sub

    ''' <summary>
    ''' Loads the whole file into READ_FILE. An empty file gives an empty array, and the first SGC
    ''' header check on it then throws.
    ''' </summary>
    Sub ファイル読込() '-----------------------------------------------
        'バイナリ形式読み込み"rb"
        'バイナリ形式書き込み"wb"
        'ファイルオブジェクトを生成する
        Dim objFS As New IO.FileStream(FullFileName, IO.FileMode.Open, IO.FileAccess.Read)
        ReDim READ_FILE(objFS.Length - 1)
        'バイナリファイルオブジェクトを生成する
        Dim objBR As New IO.BinaryReader(objFS)
        'ファイルから読み込み
        objBR.Read(READ_FILE, 0, READ_FILE.Length)
        'ファイルの解放
        objBR.Close()
        objFS.Close()
    End Sub

    ''' <summary>
    ''' GG files go to the create tab and SGC files to the edit tab; the file must already be in
    ''' READ_FILE.
    ''' </summary>
    Sub ファイル確認() '-----------------------------------------------
        If System.IO.Path.GetExtension(FullFileName) = ".GG" _
        Or System.IO.Path.GetExtension(FullFileName) = ".gg" Then
            'GGの時

            TabControl1.SelectedIndex = 0

            SGC_Creat_Name = FullFileName
            TextBox_ROMファイル.Text = Path.GetFileName(SGC_Creat_Name)

            ' The database lookup compares this text with its CRC columns, so the format returned
            ' here must match theirs.
            CRC = CRC計算(READ_FILE, 0, READ_FILE.Length - 1)

            データベース_SCSG()
            'ROMファイルを保存しておく
            ROM_FILE = READ_FILE.Clone

            ' ROM_FILE now holds the copy, so the read buffer is dropped to one byte.
            ReDim READ_FILE(0)

        ElseIf System.IO.Path.GetExtension(FullFileName) = ".SGC" _
        Or System.IO.Path.GetExtension(FullFileName) = ".sgc" Then
            'SGC(曲順編集)の時


            TabControl1.SelectedIndex = 1

            ' The first four bytes must hold the SGC signature; a file shorter than four bytes
            ' throws here and is caught by the drop handler.
            If READ_FILE(0) <> &H53 _
            OrElse READ_FILE(1) <> &H47 _
            OrElse READ_FILE(2) <> &H43 _
            OrElse READ_FILE(3) <> &H1A Then
                'sgcファイルじゃない場合
                MsgBox("ファイル：" + Path.GetFileName(FullFileName) + vbCrLf + vbCrLf + _
                "このファイルはSGCファイルではありません。", MsgBoxStyle.Critical, "SGCファイルエラー[1]")
                Call 初期化_KSS_EDIT()
                Exit Sub
            End If
            ' Bytes 160 to 162 must hold the signature that SGCヘッダ作成 writes, so only files made by
            ' this program pass.
            If READ_FILE(160) <> &H53 _
            OrElse READ_FILE(161) <> &H47 _
            OrElse READ_FILE(162) <> &H47 Then
                'ゲームギア音楽[S]で作成したSGCではない場合
                MsgBox("ファイル：" + Path.GetFileName(FullFileName) + vbCrLf + vbCrLf + _
                "このSGCファイルは「ゲームギア音楽S」で作成したものではないため" + vbCrLf + _
                "曲順変更はできません。", MsgBoxStyle.Critical, "SGCファイルエラー[2]")
                Call 初期化_KSS_EDIT()
                Exit Sub
            End If

            '設定バージョンが違う場合'
            If ((READ_FILE(163) >> 4) And &HF) <> 8 Then
                ' The high four bits of byte 163 must be 8; its low four bits are the top of the
                ' song table offset built below.
                MsgBox("ファイル：" + Path.GetFileName(FullFileName) + vbCrLf + vbCrLf + _
                "このSGCファイルは「ゲームギア音楽S」で作成したものではないため" + vbCrLf + _
                "曲順変更はできません。", MsgBoxStyle.Critical, "SGCファイルエラー[3]")
                Call 初期化_KSS_EDIT()
                Exit Sub
            End If

            ' Clears any earlier listing, and editing stays disabled until the new file has passed
            ' the size check.
            Call 初期化_KSS_EDIT()

            NSF_Edit_Name = FullFileName
            TextBox_KSS_E_ファイル.Text = Path.GetFileName(NSF_Edit_Name)

            ' Edits work on this copy; the dropped file on disk is not touched.
            SGC_EDIT_FILE = READ_FILE.Clone
            ReDim READ_FILE(0)

            現在曲数 = SGC_EDIT_FILE(167)
            Label_現在トラック数.Text = "トラック数：" & 現在曲数


            Dim i, j, k As Integer
            i = SGC_EDIT_FILE(163)
            j = SGC_EDIT_FILE(164)
            k = SGC_EDIT_FILE(165)

            ' The low four bits of byte 163 form bits 16 to 19 of the offset, while bytes 164 and
            ' 165 give the middle and low bytes. For example, 0x81, 0x12 and 0x34 give 0x11234,
            ' which is 70196.
            SONG_ADDR = ((i And &HF) << 16) + (j << 8) + k

            ' The edit button clears 256 bytes starting at SONG_ADDR, so the file must reach that
            ' far; an offset of 4660 needs a file of at least 4916 bytes.
            If SGC_EDIT_FILE.Length < SONG_ADDR + 256 Then
                MsgBox("ファイル：" + Path.GetFileName(FullFileName) + vbCrLf + vbCrLf + _
                "ソングデータの領域確保ができません。", MsgBoxStyle.Critical, "SGCファイルエラー[4]")
                Call 初期化_KSS_EDIT()
                Exit Sub
            End If


            ' Byte 166 holds the highest usable song number; SGCヘッダ作成 writes the database's full
            ' count there.
            MAX_SONG_No = SGC_EDIT_FILE(166)
            Label_KSS_E_使用できる曲No.Text = "1 - " & MAX_SONG_No


            Dim st(1) As String

            ' Each row shows the 1-based track and the stored 0-based song byte plus 1, so a
            ' stored 5 appears as S-No 6. A track count of 0 gives no rows.
            For i = 0 To 現在曲数 - 1
                j = i + 1
                k = SGC_EDIT_FILE(SONG_ADDR + i)
                SGC_現在_SNo(i) = k
                k += 1

                st(0) = j
                st(1) = k

                Dim lvL As New ListViewItem(st)

                ListView_KSS_E.Items.Add(lvL)

            Next

            ' Editing is enabled only after every check has passed and the list has been filled.
            Button_KSS_E_編集.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Looks up the ROM's CRC in the GG_sgc resource, which has one tab-separated row of 38 columns
    ''' per line; a shorter row throws an index error that the drop handler catches. On a match it
    ''' fills the header arrays, text boxes and counts, splits the command column into COM, collects
    ''' patches into PACH, enables the create button and returns. With no match it clears the create
    ''' tab.
    ''' </summary>
    Sub データベース_SCSG() '------------------------------------------

        Dim file As System.IO.TextReader = New System.IO.StringReader(My.Resources.GG_sgc)

        Dim temp As String = file.ReadLine()
        Dim lineItems() As String

        ' COM and PACH are reset to one unset entry each, so a row with no command or patch leaves
        ' them that way.
        ReDim COM(0)
        ReDim PACH(0)
        テキスト表示 = False

        'フラグ指定が無い　or　すべて[0]と同じ場合
        While Not IsNothing(temp)

            lineItems = temp.Split(vbTab)

            Dim id As String = lineItems(0)
            Dim supported As String = lineItems(1)
            Dim crc1 As String = lineItems(2)
            Dim crc2 As String = lineItems(3)
            Dim crc3 As String = lineItems(4)
            Dim title_jp As String = lineItems(5)
            Dim title_en As String = lineItems(6)
            Dim maker As String = lineItems(7)
            Dim release_date As String = lineItems(8)
            Dim product_no As String = lineItems(9)
            Dim pcm As String = lineItems(10)
            Dim part_no As String = lineItems(11)
            Dim all_num As String = lineItems(12)
            Dim bgm_num As String = lineItems(13)
            Dim se_num As String = lineItems(14)
            Dim load As String = lineItems(15)
            Dim init As String = lineItems(16)
            Dim play As String = lineItems(17)
            Dim stack As String = lineItems(18)
            Dim rst00_10 As String = lineItems(19)
            Dim rst08_12 As String = lineItems(20)
            Dim rst10_14 As String = lineItems(21)
            Dim rst18_16 As String = lineItems(22)
            Dim rst20_18 As String = lineItems(23)
            Dim rst28_1A As String = lineItems(24)
            Dim rst30_1C As String = lineItems(25)
            Dim rst38_1E As String = lineItems(26)
            Dim bank2_fc20 As String = lineItems(27)
            Dim bank2_fd21 As String = lineItems(28)
            Dim bank2_fe22 As String = lineItems(29)
            Dim bank2_ff23 As String = lineItems(30)
            Dim ver04 As String = lineItems(31)
            Dim pal05 As String = lineItems(32)
            Dim type28 As String = lineItems(33)
            Dim size As String = lineItems(34)
            Dim snd_addr As String = lineItems(35)
            Dim com_str As String = lineItems(36)
            Dim pach_str As String = lineItems(37)


            '製作者が書いたバージョンの時
            If supported = "〇" Then

                ' A ROM matches when its CRC equals any of the three CRC columns. Only rows
                ' marked 〇 are considered, and the first match wins.
                If crc1 = CRC Or crc2 = CRC Or crc3 = CRC Then

                    ' A blank part number marks a single-row title. Otherwise the row starts a run
                    ' of consecutive rows numbered 1, 2, 3 and so on, handled in the Else branch.
                    If part_no = "" Then


                        LOAD_0809(0) = load
                        INIT_0A0B(0) = init
                        PLAY_0C0D(0) = play
                        STACK_0E0F(0) = stack
                        RST00_1011(0) = rst00_10
                        RST08_1213(0) = rst08_12
                        RST10_1415(0) = rst10_14
                        RST18_1617(0) = rst18_16
                        RST20_1819(0) = rst20_18
                        RST28_1A1B(0) = rst28_1A
                        RST30_1C1D(0) = rst30_1C
                        RST38_1E1F(0) = rst38_1E
                        BANK_FC_20(0) = bank2_fc20
                        BANK_FD_21(0) = bank2_fd21
                        BANK_FE_22(0) = bank2_fe22
                        BANK_FF_23(0) = bank2_ff23
                        VER_04(0) = ver04
                        PAL_05(0) = pal05
                        TYPE_28(0) = type28
                        ' Blank size or address cells become 0; any other value is read as hex, so
                        ' "8000" gives 32768.
                        If size = "" Then
                            SGC_SIZE(0) = 0
                        Else
                            SGC_SIZE(0) = Convert.ToInt32(size, 16)
                        End If
                        If snd_addr = "" Then
                            SOUND_ADDR(0) = 0
                        Else
                            SOUND_ADDR(0) = Convert.ToInt32(snd_addr, 16)
                        End If

                        TextBox_タイトル.Text = title_jp
                        TextBox_アーティスト.Text = "<?>"
                        Dim copyright As String = release_date
                        ' Settings 1 and 3 keep only the first four characters of release_date, so
                        ' those rows need at least four characters. Any value other than 0–3 leaves
                        ' release_date as it is.
                        If My.Settings.コピーライト = 0 Then
                            copyright = release_date
                        ElseIf My.Settings.コピーライト = 1 Then
                            copyright = release_date.Substring(0, 4)
                        ElseIf My.Settings.コピーライト = 2 Then
                            copyright = "(C) " + release_date
                        ElseIf My.Settings.コピーライト = 3 Then
                            copyright = "(C) " + release_date.Substring(0, 4)
                        End If
                        TextBox_コピーライト.Text = copyright + " " + maker
                        ' Counts are read as hex, so "1A" shows as 26 in the box; a cell that is
                        ' not hex throws, and the drop handler reports it.
                        DB_ALL曲数_INT = Convert.ToInt32(all_num, 16)
                        DB_BGM曲数_INT = Convert.ToInt32(bgm_num, 16)
                        DB_SE曲数_INT = Convert.ToInt32(se_num, 16)
                        TextBox_曲数.Text = CStr(DB_ALL曲数_INT)
                        TextBox_BGM.Text = CStr(DB_BGM曲数_INT)
                        TextBox_SE.Text = CStr(DB_SE曲数_INT)

                        TextBox_LOAD.Text = load
                        TextBox_INIT.Text = init
                        TextBox_PLAY.Text = play
                        TextBox_SIZE.Text = size

                        'BGM　SE　指定の無いものはチェック無し'
                        If DB_BGM曲数_INT = 0 Then
                            ' With no BGM count the BGM choice is disabled, and if it was selected
                            ' ALL takes its place, so a stale BGM selection cannot carry into the
                            ' header.
                            RadioButton_ALL.Enabled = True
                            RadioButton_BGM.Enabled = False
                            If RadioButton_BGM.Checked Then
                                RadioButton_ALL.Checked = True
                            End If
                        Else
                            RadioButton_ALL.Enabled = True
                            RadioButton_BGM.Enabled = True
                        End If


                        DB_PCM_STR = pcm

                        テキスト表示 = True

                        ' Only this one row contributes here, so the patch list holds at most this
                        ' one entry.
                        If pach_str <> "" Then
                            ReDim Preserve PACH(0)
                            PACH(0) = pach_str
                        End If

                        ' Splits the command text before each C or X that has an ASCII or
                        ' full-width space on both sides, so each piece after the first starts
                        ' with its letter. For example, "A C B X D" gives "A", "C B" and "X D".
                        Dim len_com As Integer
                        Dim p As Integer = 0
                        Dim c As Integer = 0
                        len_com = com_str.Length
                        For i = 0 To len_com - 3
                            If com_str.Substring(i, 3) = " C " _
                            Or com_str.Substring(i, 3) = "　C　" _
                            Or com_str.Substring(i, 3) = "　C " _
                            Or com_str.Substring(i, 3) = " C　" _
                            Or com_str.Substring(i, 3) = " X " _
                            Or com_str.Substring(i, 3) = "　X　" _
                            Or com_str.Substring(i, 3) = "　X " _
                            Or com_str.Substring(i, 3) = " X　" Then
                                ReDim Preserve COM(c)
                                COM(c) = Trim(com_str.Substring(p, i - p + 1))
                                c += 1
                                p = i + 1
                            End If
                            ' At the last start position, the text from p to the end becomes the
                            ' final piece. A text shorter than three characters skips the loop and
                            ' leaves COM unset.
                            If len_com - 3 = i Then
                                ReDim Preserve COM(c)
                                COM(c) = Trim(com_str.Substring(p, i - p + 3))
                            End If
                        Next

                        file.Close()

                        ' The create button becomes usable only on this path and on the exits of
                        ' the part run below.
                        Button_NSF作成.Enabled = True
                        TextBox_コメント.ForeColor = Color.Blue
                        TextBox_コメント.Text = "[SGC作成]をクリックしてください。"
                        Exit Sub

                    Else
                        ' Fills the same fields as the single-row branch from the first row of the
                        ' run; later rows of the run add only commands and patches.
                        LOAD_0809(0) = load
                        INIT_0A0B(0) = init
                        PLAY_0C0D(0) = play
                        STACK_0E0F(0) = stack
                        RST00_1011(0) = rst00_10
                        RST08_1213(0) = rst08_12
                        RST10_1415(0) = rst10_14
                        RST18_1617(0) = rst18_16
                        RST20_1819(0) = rst20_18
                        RST28_1A1B(0) = rst28_1A
                        RST30_1C1D(0) = rst30_1C
                        RST38_1E1F(0) = rst38_1E
                        BANK_FC_20(0) = bank2_fc20
                        BANK_FD_21(0) = bank2_fd21
                        BANK_FE_22(0) = bank2_fe22
                        BANK_FF_23(0) = bank2_ff23
                        VER_04(0) = ver04
                        PAL_05(0) = pal05
                        TYPE_28(0) = type28
                        If size = "" Then
                            SGC_SIZE(0) = 0
                        Else
                            SGC_SIZE(0) = Convert.ToInt32(size, 16)
                        End If
                        If snd_addr = "" Then
                            SOUND_ADDR(0) = 0
                        Else
                            SOUND_ADDR(0) = Convert.ToInt32(snd_addr, 16)
                        End If

                        TextBox_タイトル.Text = title_jp
                        TextBox_アーティスト.Text = "<?>"
                        Dim copyright As String = release_date
                        If My.Settings.コピーライト = 0 Then
                            copyright = release_date
                        ElseIf My.Settings.コピーライト = 1 Then
                            copyright = release_date.Substring(0, 4)
                        ElseIf My.Settings.コピーライト = 2 Then
                            copyright = "(C) " + release_date
                        ElseIf My.Settings.コピーライト = 3 Then
                            copyright = "(C) " + release_date.Substring(0, 4)
                        End If
                        TextBox_コピーライト.Text = copyright + " " + maker
                        DB_ALL曲数_INT = Convert.ToInt32(all_num, 16)
                        DB_BGM曲数_INT = Convert.ToInt32(bgm_num, 16)
                        DB_SE曲数_INT = Convert.ToInt32(se_num, 16)
                        TextBox_曲数.Text = CStr(DB_ALL曲数_INT)
                        TextBox_BGM.Text = CStr(DB_BGM曲数_INT)
                        TextBox_SE.Text = CStr(DB_SE曲数_INT)

                        TextBox_LOAD.Text = load
                        TextBox_INIT.Text = init
                        TextBox_PLAY.Text = play
                        TextBox_SIZE.Text = size

                        'BGM　SE　指定の無いものはチェック無し'
                        If DB_BGM曲数_INT = 0 Then
                            RadioButton_ALL.Enabled = True
                            RadioButton_BGM.Enabled = False
                            If RadioButton_BGM.Checked Then
                                RadioButton_ALL.Checked = True
                            End If
                        Else
                            RadioButton_ALL.Enabled = True
                            RadioButton_BGM.Enabled = True
                        End If


                        DB_PCM_STR = pcm

                        テキスト表示 = True

                        ' k is the part number expected next, c the next COM slot and pc the next
                        ' PACH slot. c and pc carry across rows, so pieces of later parts are
                        ' added after earlier ones.
                        Dim k As Integer = 1
                        Dim c As Integer = 0
                        Dim pc As Integer = 0

                        Do
                            If part_no = "" Then
                                part_no = 0
                            End If
                            ' The run ends at the first row whose part number is not k, with a
                            ' blank number treated as 0. For example, rows numbered 1, 2, 3 and
                            ' then a blank give three parts. If the matched row is not numbered 1,
                            ' the loop stops at once with no commands collected.
                            If k <> part_no Then

                                Button_NSF作成.Enabled = True
                                TextBox_コメント.ForeColor = Color.Blue
                                TextBox_コメント.Text = "[SGC作成]をクリックしてください。"

                                file.Close()


                                Exit Sub
                            End If


                            Dim len_com As Integer
                            Dim p As Integer = 0
                            len_com = com_str.Length
                            If com_str.Length <> 0 Then
                                For i = 0 To len_com - 3
                                    If com_str.Substring(i, 3) = " C " _
                                    Or com_str.Substring(i, 3) = "　C　" _
                                    Or com_str.Substring(i, 3) = "　C " _
                                    Or com_str.Substring(i, 3) = " C　" _
                                    Or com_str.Substring(i, 3) = " X " _
                                    Or com_str.Substring(i, 3) = "　X　" _
                                    Or com_str.Substring(i, 3) = "　X " _
                                    Or com_str.Substring(i, 3) = " X　" Then
                                        ReDim Preserve COM(c)
                                        COM(c) = Trim(com_str.Substring(p, i - p + 1))
                                        c += 1
                                        p = i + 1
                                    End If
                                    If len_com - 3 = i Then
                                        ReDim Preserve COM(c)
                                        COM(c) = Trim(com_str.Substring(p, i - p + 3))
                                        ' Unlike the single-row split, c moves past the final
                                        ' piece so that the next part's pieces follow it.
                                        c += 1
                                    End If
                                Next
                            End If

                            If pach_str <> "" Then
                                ReDim Preserve PACH(pc)
                                PACH(pc) = pach_str
                                pc += 1
                            End If

                            ' Rows of a run are read straight from the reader here, so they need
                            ' no matching CRC and no 〇 mark.
                            k += 1
                            temp = file.ReadLine

                            ' Reaching the end of the table also ends the run and enables
                            ' creation.
                            If IsNothing(temp) Then

                                Button_NSF作成.Enabled = True
                                TextBox_コメント.ForeColor = Color.Blue
                                TextBox_コメント.Text = "[SGC作成]をクリックしてください。"

                                file.Close()
                                Exit Sub
                            End If

                            lineItems = temp.Split(vbTab)
                            id = lineItems(0)
                            supported = lineItems(1)
                            crc1 = lineItems(2)
                            crc2 = lineItems(3)
                            crc3 = lineItems(4)
                            title_jp = lineItems(5)
                            title_en = lineItems(6)
                            maker = lineItems(7)
                            release_date = lineItems(8)
                            product_no = lineItems(9)
                            pcm = lineItems(10)
                            part_no = lineItems(11)
                            all_num = lineItems(12)
                            bgm_num = lineItems(13)
                            se_num = lineItems(14)
                            load = lineItems(15)
                            init = lineItems(16)
                            play = lineItems(17)
                            stack = lineItems(18)
                            rst00_10 = lineItems(19)
                            rst08_12 = lineItems(20)
                            rst10_14 = lineItems(21)
                            rst18_16 = lineItems(22)
                            rst20_18 = lineItems(23)
                            rst28_1A = lineItems(24)
                            rst30_1C = lineItems(25)
                            rst38_1E = lineItems(26)
                            bank2_fc20 = lineItems(27)
                            bank2_fd21 = lineItems(28)
                            bank2_fe22 = lineItems(29)
                            bank2_ff23 = lineItems(30)
                            ver04 = lineItems(31)
                            pal05 = lineItems(32)
                            type28 = lineItems(33)
                            size = lineItems(34)
                            snd_addr = lineItems(35)
                            com_str = lineItems(36)
                            pach_str = lineItems(37)

                        Loop

                    End If

                End If
            End If

            temp = file.ReadLine()
        End While

        file.Close()

        ' Leaving the loop means no supported row matched; the create tab is cleared and its
        ' button stays disabled.
        Call 初期化_KSS_CREAT()
        TextBox_コメント.ForeColor = Color.Red
        TextBox_コメント.Text = "このROMファイルは対応していません。"
    End Sub

    ''' <summary>
    ''' Empties the create tab and disables the create button; it runs when a ROM has no database
    ''' match.
    ''' </summary>
    Sub 初期化_KSS_CREAT()
        'データ初期化
        TextBox_LOAD.Text = ""
        TextBox_INIT.Text = ""
        TextBox_PLAY.Text = ""
        TextBox_SIZE.Text = ""
        TextBox_タイトル.Text = ""
        TextBox_コピーライト.Text = ""
        TextBox_アーティスト.Text = ""
        TextBox_曲数.Text = ""
        TextBox_BGM.Text = ""
        TextBox_SE.Text = ""
        TextBox_コメント.ForeColor = Color.Black
        TextBox_コメント.Text = ""
        Button_NSF作成.Enabled = False

        テキスト表示 = False

    End Sub

    ''' <summary>
    ''' Empties the edit tab and disables its edit button. It runs on every failed SGC check and
    ''' before a valid SGC is listed; SGC_EDIT_FILE and the song fields keep their old values.
    ''' </summary>
    Sub 初期化_KSS_EDIT() '--------------------------------------------
        TextBox_KSS_E_ファイル.Text = ""
        ListView_KSS_E.Items.Clear()
        RichTextBox_KSS_E.Clear()
        Label_KSS_E_TRACK数.Text = "0"
        Label_KSS_E_使用できる曲No.Text = "0 - 0"
        Label_KSS_E_トラック表示.Text = "トラック : -"
        Label_SONG_NO表示.Text = "S-No : -"
        Button_KSS_E_編集.Enabled = False
    End Sub

    ''' <summary>
    ''' Clears only the typed list and its labels; the loaded SGC and its listing stay.
    ''' </summary>
    Private Sub Button_クリア_Click(sender As Object, e As EventArgs) Handles Button_KSS_E_クリア.Click
        RichTextBox_KSS_E.Clear()
        Label_KSS_E_TRACK数.Text = "0"
        Label_KSS_E_トラック表示.Text = "トラック : -"
        Label_SONG_NO表示.Text = "S-No : -"
    End Sub

    ''' <summary>
    ''' The order matters. Commands build the file from the ROM, patches then change it, and the
    ''' header comes last, so its bytes override anything earlier steps put at those offsets.
    ''' </summary>
    Private Sub Button_NSF作成_Click(sender As Object, e As EventArgs) Handles Button_NSF作成.Click

        ' SGC_SIZE(0) must be at least 168, because the header writes up to offset 167.
        ReDim SGC_CREATE_FILE(SGC_SIZE(0) - 1)

        For i = 0 To COM.Length - 1
            Call コマンド実行(COM(i), SGC_CREATE_FILE, ROM_FILE)
        Next

        Dim pach_len As Integer
        pach_len = PACH.Length
        ' Patches run only when the first PACH entry has text, and then the whole list runs in
        ' order.
        If PACH(0) <> "" Then
            For i = 0 To pach_len - 1
                Call パッチ実行(PACH(i), SGC_CREATE_FILE)
            Next
        End If

        Call SGCヘッダ作成()

        Dim SAVEファイル名 As String
        ' Depending on the setting, the name comes from the ROM file name or from the title box.
        If My.Settings.ファイル名設定 = True Then
            SAVEファイル名 = IO.Path.GetFileNameWithoutExtension(SGC_Creat_Name)
        Else
            SAVEファイル名 = TextBox_タイトル.Text
        End If

        'PCM付きか判定
        If My.Settings.ファイル語尾_PCM = True Then
            If DB_PCM_STR = "〇" Then
                ' A name ending in ] gets the tag added directly, otherwise after a space. For
                ' example, "Title" becomes "Title [PCM]", and adding BGM then gives "Title
                ' [PCM][BGM]".
                If SAVEファイル名.EndsWith("]") Then
                    SAVEファイル名 += "[PCM]"
                Else
                    SAVEファイル名 += " [PCM]"
                End If
            End If
        End If

        'BGMのみかチェック
        If My.Settings.ファイル語尾_BGM = True Then
            If RadioButton_BGM.Checked = True Then
                If SAVEファイル名.EndsWith("]") Then
                    SAVEファイル名 += "[BGM]"
                Else
                    SAVEファイル名 += " [BGM]"
                End If
            End If
        End If

        If My.Settings.ファイル語尾_曲数1 = True Then

            Dim P_BGM_SE As String

            'トラックがすべて選ばれている場合'
            If My.Settings.ファイル語尾_曲数2 = True Then

                ' SGCヘッダ作成 set 総曲数 just above, so this is the same count that was written into the
                ' header.
                P_BGM_SE = "[曲数" + CStr(総曲数) + "]"

            Else

                'BGM　SE　指定の無いものはチェック無し'
                If RadioButton_BGM.Checked = True Then
                    ' BGM-only names show the BGM count, and ALL shows both counts, so BGM 20 and
                    ' SE 15 give "[B20 S15]".
                    If DB_BGM曲数_INT = 0 Then
                        P_BGM_SE = "[B0 S" + CStr(DB_SE曲数_INT) + "]"
                    Else
                        P_BGM_SE = "[B" + CStr(DB_BGM曲数_INT) + "]"
                    End If
                Else
                    P_BGM_SE = "[B" + CStr(DB_BGM曲数_INT) + " S" + CStr(DB_SE曲数_INT) + "]"
                End If

            End If

            '最後に']'があるかどうか'
            If SAVEファイル名.EndsWith("]") Then
                SAVEファイル名 += P_BGM_SE
            Else
                SAVEファイル名 += " " + P_BGM_SE
            End If

        End If

        ' A character that a file name cannot hold, such as ":" or "?" in a title, becomes "_".
        SAVEファイル名 = String.Join("_", SAVEファイル名.Split(IO.Path.GetInvalidFileNameChars()))

        ' With folder choice on, a dialog picks the path and no title check is made; cancelling
        ' the dialog writes nothing.
        If My.Settings.保存フォルダ選択 = True Then
            SaveFileDialog1.FileName = SAVEファイル名
            'ダイアログボックスのタイトルを指定する
            SaveFileDialog1.Title = "保存するファイル名を入力して下さい。"
            '[ファイルの種類]に表示される選択肢を指定する
            SaveFileDialog1.AddExtension = True
            SaveFileDialog1.Filter = "sgcファイル(*.sgc)|*.sgc"
            'ダイアログを表示する
            If SaveFileDialog1.ShowDialog = DialogResult.OK Then
                Dim FileToSave As String = SaveFileDialog1.FileName
                Using fs As New FileStream(FileToSave, FileMode.Create, FileAccess.Write)
                    fs.Write(SGC_CREATE_FILE, 0, SGC_CREATE_FILE.Length)
                End Using
                TextBox_コメント.Text = "SGCファイルを作成しました。"
                TextBox_コメント.ForeColor = Color.Blue
            End If

        Else
            ' A name built from the title needs a title before saving into the fixed folder.
            If My.Settings.ファイル名設定 = False And TextBox_タイトル.Text = "" Then
                MsgBox("タイトルを入力してください。", MsgBoxStyle.Exclamation, "タイトルエラー")
                Exit Sub
            End If

            ' The folder from 保存設定 must exist; FileMode.Create overwrites a file of the same name
            ' without asking.
            If IO.Directory.Exists(My.Settings.保存フォルダ名) Then
                Dim FileToSave As String = My.Settings.保存フォルダ名 & "\" & SAVEファイル名 & ".sgc"
                Using fs As New FileStream(FileToSave, FileMode.Create, FileAccess.Write)
                    fs.Write(SGC_CREATE_FILE, 0, SGC_CREATE_FILE.Length)
                End Using
                TextBox_コメント.Text = "SGCファイルを作成しました。"
                TextBox_コメント.ForeColor = Color.Blue
            Else
                MsgBox("保存フォルダ：「" + My.Settings.保存フォルダ名 + "」" + vbCrLf + vbCrLf + _
                "保存フォルダが存在しません。" + vbCrLf + _
                "「保存設定」で保存フォルダを再設定してください。", MsgBoxStyle.Exclamation, "保存フォルダエラー")
                Exit Sub
            End If
        End If

    End Sub

    ''' <summary>
    ''' Writes the header fields into SGC_CREATE_FILE from slot 0 of the database arrays and from
    ''' the three text boxes; the buffer must already be sized.
    ''' </summary>
    Private Sub SGCヘッダ作成()
        SGC_CREATE_FILE(0) = &H53
        SGC_CREATE_FILE(1) = &H47
        SGC_CREATE_FILE(2) = &H43
        SGC_CREATE_FILE(3) = &H1A

        Dim i As Integer = 0

        ' If neither radio button is checked, 総曲数 keeps its value from the previous build.
        If RadioButton_ALL.Checked = True Then
            総曲数 = DB_ALL曲数_INT
        ElseIf RadioButton_BGM.Checked = True Then
            総曲数 = DB_BGM曲数_INT
        End If

        ' Single-byte fields use one conversion with start 0. Two-byte fields take start 2 for the
        ' even offset and start 0 for the odd one, both from the same string.
        SGC_CREATE_FILE(4) = ST2_INT1(VER_04(i), 0, 2)
        SGC_CREATE_FILE(5) = ST2_INT1(PAL_05(i), 0, 2)
        SGC_CREATE_FILE(8) = ST2_INT1(LOAD_0809(i), 2, 2)
        SGC_CREATE_FILE(9) = ST2_INT1(LOAD_0809(i), 0, 2)
        SGC_CREATE_FILE(10) = ST2_INT1(INIT_0A0B(i), 2, 2)
        SGC_CREATE_FILE(11) = ST2_INT1(INIT_0A0B(i), 0, 2)
        SGC_CREATE_FILE(12) = ST2_INT1(PLAY_0C0D(i), 2, 2)
        SGC_CREATE_FILE(13) = ST2_INT1(PLAY_0C0D(i), 0, 2)
        SGC_CREATE_FILE(14) = ST2_INT1(STACK_0E0F(i), 2, 2)
        SGC_CREATE_FILE(15) = ST2_INT1(STACK_0E0F(i), 0, 2)
        SGC_CREATE_FILE(16) = ST2_INT1(RST00_1011(i), 2, 2)
        SGC_CREATE_FILE(17) = ST2_INT1(RST00_1011(i), 0, 2)
        SGC_CREATE_FILE(18) = ST2_INT1(RST08_1213(i), 2, 2)
        SGC_CREATE_FILE(19) = ST2_INT1(RST08_1213(i), 0, 2)
        SGC_CREATE_FILE(20) = ST2_INT1(RST10_1415(i), 2, 2)
        SGC_CREATE_FILE(21) = ST2_INT1(RST10_1415(i), 0, 2)
        SGC_CREATE_FILE(22) = ST2_INT1(RST18_1617(i), 2, 2)
        SGC_CREATE_FILE(23) = ST2_INT1(RST18_1617(i), 0, 2)
        SGC_CREATE_FILE(24) = ST2_INT1(RST20_1819(i), 2, 2)
        SGC_CREATE_FILE(25) = ST2_INT1(RST20_1819(i), 0, 2)
        SGC_CREATE_FILE(26) = ST2_INT1(RST28_1A1B(i), 2, 2)
        SGC_CREATE_FILE(27) = ST2_INT1(RST28_1A1B(i), 0, 2)
        SGC_CREATE_FILE(28) = ST2_INT1(RST30_1C1D(i), 2, 2)
        SGC_CREATE_FILE(29) = ST2_INT1(RST30_1C1D(i), 0, 2)
        SGC_CREATE_FILE(30) = ST2_INT1(RST38_1E1F(i), 2, 2)
        SGC_CREATE_FILE(31) = ST2_INT1(RST38_1E1F(i), 0, 2)
        SGC_CREATE_FILE(32) = ST2_INT1(BANK_FC_20(i), 0, 2)
        SGC_CREATE_FILE(33) = ST2_INT1(BANK_FD_21(i), 0, 2)
        SGC_CREATE_FILE(34) = ST2_INT1(BANK_FE_22(i), 0, 2)
        SGC_CREATE_FILE(35) = ST2_INT1(BANK_FF_23(i), 0, 2)

        ' Bytes 37 and 167 get the chosen track count and byte 166 the database total. The edit
        ' tab later reads 167 as the track count and 166 as the highest S-No, so these counts must
        ' fit in a byte.
        SGC_CREATE_FILE(37) = 総曲数

        SGC_CREATE_FILE(40) = ST2_INT1(TYPE_28(i), 0, 2)

        SGC_CREATE_FILE(160) = &H53
        SGC_CREATE_FILE(161) = &H47
        SGC_CREATE_FILE(162) = &H47
        ' Bits 16 to 23 of SOUND_ADDR go to byte 163, whose high four bits the edit tab requires
        ' to be 8. For example, 801234 hex writes 0x80, 0x12 and 0x34.
        SGC_CREATE_FILE(163) = (SOUND_ADDR(i) >> 16) And &HFF
        SGC_CREATE_FILE(164) = (SOUND_ADDR(i) >> 8) And &HFF
        SGC_CREATE_FILE(165) = (SOUND_ADDR(i)) And &HFF
        SGC_CREATE_FILE(166) = DB_ALL曲数_INT
        SGC_CREATE_FILE(167) = 総曲数

        Dim buf_sample() As Byte
        Dim str_sample As String

        Dim buf_sample2() As Byte
        Dim str_sample2 As String

        Dim buf_sample3() As Byte
        Dim str_sample3 As String


        str_sample = TextBox_タイトル.Text
        ' The code page 932 bytes are cut or zero-padded to 31 bytes for offsets 64 to 94, and
        ' byte 95 is then set to 32. For example, "ABC" fills 64 to 66 and leaves zeros in 67 to
        ' 94.
        buf_sample = System.Text.Encoding.GetEncoding(932).GetBytes(str_sample)
        ReDim Preserve buf_sample(30)
        For i = 0 To buf_sample.Length - 1
            SGC_CREATE_FILE(64 + i) = buf_sample(i)
        Next
        SGC_CREATE_FILE(95) = 32

        str_sample2 = TextBox_アーティスト.Text
        buf_sample2 = System.Text.Encoding.GetEncoding(932).GetBytes(str_sample2)
        ReDim Preserve buf_sample2(30)
        For i = 0 To buf_sample2.Length - 1
            SGC_CREATE_FILE(96 + i) = buf_sample2(i)
        Next
        SGC_CREATE_FILE(127) = 32

        str_sample3 = TextBox_コピーライト.Text
        buf_sample3 = System.Text.Encoding.GetEncoding(932).GetBytes(str_sample3)
        ReDim Preserve buf_sample3(30)
        For i = 0 To buf_sample3.Length - 1
            SGC_CREATE_FILE(128 + i) = buf_sample3(i)
        Next
        SGC_CREATE_FILE(159) = 32

    End Sub


    Private Sub TextBox_タイトル_TextChanged(sender As Object, e As EventArgs) Handles TextBox_タイトル.TextChanged
        Dim intLen As Integer
        ' Shift_JIS is the code page 932 encoding the header uses, so this is the byte length that
        ' gets written; anything past 31 bytes is cut off.
        intLen = System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(TextBox_タイトル.Text)
        Label_タイトル文字数.Text = "[" & intLen & "]"
    End Sub
    Private Sub TextBox_アーティスト_TextChanged(sender As Object, e As EventArgs) Handles TextBox_アーティスト.TextChanged
        Dim intLen As Integer
        intLen = System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(TextBox_アーティスト.Text)
        Label_アーティスト文字数.Text = "[" & intLen & "]"
    End Sub
    Private Sub TextBox_コピーライト_TextChanged(sender As Object, e As EventArgs) Handles TextBox_コピーライト.TextChanged
        Dim intLen As Integer
        intLen = System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(TextBox_コピーライト.Text)
        Label_コピーライト文字数.Text = "[" & intLen & "]"
    End Sub

    ''' <summary>
    ''' Turns the typed list, one S-No per line, into the song table of the loaded SGC and saves a
    ''' copy. Each line is validated before any byte changes, and the first bad line stops the work
    ''' with a message.
    ''' </summary>
    Private Sub Button_NSF編集_Click(sender As Object, e As EventArgs) Handles Button_KSS_E_編集.Click

        Dim トラック数 As Integer

        トラック数 = RichTextBox_KSS_E.Lines.Length


        If トラック数 = 0 Then
            MsgBox("入力されていません。", MsgBoxStyle.Critical, "入力エラー")
            Exit Sub
        ElseIf トラック数 = 256 Then
            If RichTextBox_KSS_E.Lines(255).Length = 0 Then

            Else
                MsgBox("トラック数が256以上は編集できません。", MsgBoxStyle.Critical, "トラック数エラー1")
                Exit Sub
            End If
        ElseIf トラック数 >= 257 Then
            MsgBox("トラック数が256以上は編集できません。", MsgBoxStyle.Critical, "トラック数エラー2")
            Exit Sub
        End If

        Dim err_flag As Boolean = False

        Dim i As Integer
        Dim input_STR As String
        Dim SONG(255) As Byte


        ' Each line must be a number from 1 to MAX_SONG_No and is stored minus 1, so 6 becomes 5.
        ' A bad line shows a message and selects its text.
        For i = 0 To トラック数 - 1
            input_STR = RichTextBox_KSS_E.Lines(i)
            If IsNumeric(input_STR) Then

                If input_STR > MAX_SONG_No Or input_STR = 0 Then
                    err_flag = True
                    MsgBox("トラック" & CStr(i + 1) & "が使用可能[S-No]ではありません。(1-" & MAX_SONG_No & "まで)", MsgBoxStyle.Critical, "S-Noエラー")

                    Call 文字検索フォーカス移動(input_STR)

                    Exit For
                Else
                    input_STR -= 1
                    SONG(i) = input_STR
                End If

            Else

                ' An empty last line just lowers the count by one; an empty line anywhere else is
                ' an error.
                If input_STR.Length = 0 Then
                    If i = トラック数 - 1 Then
                        トラック数 = トラック数 - 1
                        Exit For
                    Else
                        err_flag = True
                        MsgBox("トラック" & CStr(i + 1) & "が入力されていません。", MsgBoxStyle.Critical, "入力エラー")

                        Call 文字検索フォーカス移動(input_STR)

                        Exit For
                    End If

                Else
                    err_flag = True
                    MsgBox("トラック" & CStr(i + 1) & "が数値ではありません。", MsgBoxStyle.Critical, "数値エラー")

                    Call 文字検索フォーカス移動(input_STR)

                    Exit For
                End If
            End If
        Next

        If err_flag = True Then
            ReDim SONG(255)
            Exit Sub
        End If

        ' Bytes 37 and 167 both hold the track count, matching what SGCヘッダ作成 writes.
        SGC_EDIT_FILE(37) = トラック数
        SGC_EDIT_FILE(167) = トラック数

        ' The whole 256-byte table is cleared first so no song numbers from a longer old list
        ' remain; the load check already made sure the range fits.
        For i = 0 To 255
            SGC_EDIT_FILE(SONG_ADDR + i) = 0
        Next

        For i = 0 To トラック数 - 1
            SGC_EDIT_FILE(SONG_ADDR + i) = SONG(i)
        Next

        ' SGC_EDIT_FILE has already been changed in memory, so cancelling the dialog still leaves
        ' the edits in place for the next click.
        SaveFileDialog1.FileName = IO.Path.GetFileNameWithoutExtension(NSF_Edit_Name) & " (S-No編集)"
        'ダイアログボックスのタイトルを指定する
        SaveFileDialog1.Title = "保存するファイル名を入力して下さい。"
        '[ファイルの種類]に表示される選択肢を指定する
        SaveFileDialog1.AddExtension = True
        SaveFileDialog1.Filter = "sgcファイル(*.sgc)|*.sgc"


        'ダイアログを表示する
        If SaveFileDialog1.ShowDialog = DialogResult.OK Then
            Dim FileToSave As String = SaveFileDialog1.FileName
            Using fs As New FileStream(FileToSave, FileMode.Create, FileAccess.Write)
                fs.Write(SGC_EDIT_FILE, 0, SGC_EDIT_FILE.Length)
            End Using


            MsgBox("出力先：" + SaveFileDialog1.FileName + vbCrLf + _
                   vbCrLf + _
                   "曲順を編集しました。", MsgBoxStyle.Information, "完了")

        End If


    End Sub

    Sub 文字検索フォーカス移動(ByVal 検索文字 As String)
        ' Find locates the first occurrence of the text anywhere in the box. An empty text is not
        ' searched. -1 means none, and nothing is selected. The cursor labels are refreshed either way.
        Dim insPoint As Integer = If(検索文字 = "", -1, RichTextBox_KSS_E.Find(検索文字))
        If insPoint > -1 Then
            Me.RichTextBox_KSS_E.Select(insPoint, 検索文字.Length)
            Me.RichTextBox_KSS_E.Focus()
        End If

        Call トラック表示()

    End Sub

    Private Sub Button_曲Noコピー_Click(sender As Object, e As EventArgs) Handles Button_NSF_E_曲Noコピー.Click

        ' OrElse skips the question when the box is empty, and any answer other than No replaces
        ' the text.
        If RichTextBox_KSS_E.Text = "" OrElse MsgBox("編集中のデータが削除されますがよろしいですか？", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "現在の[S-No]全コピー") <> MsgBoxResult.No Then

            RichTextBox_KSS_E.Clear()

            ' The list view has rows only after a valid SGC has been listed, so nothing is copied
            ' before that.
            If ListView_KSS_E.Items.Count <> 0 Then
                Dim k As Byte

                ' Every line ends with a line break, which leaves an empty last line that the edit
                ' button accepts.
                For i = 0 To 現在曲数 - 1
                    k = SGC_現在_SNo(i) + 1
                    RichTextBox_KSS_E.AppendText(CStr(k) & vbCrLf)
                Next
                Me.RichTextBox_KSS_E.Select(0, 0)
                Me.RichTextBox_KSS_E.Focus()

                Call トラック表示()

            End If
        End If
    End Sub

    Private Sub RichTextBox_EDIT_TextChanged(sender As Object, e As EventArgs) Handles RichTextBox_KSS_E.TextChanged
        Dim トラック数, 行数 As Integer

        行数 = RichTextBox_KSS_E.Lines.Length

        If 行数 = 0 Then
        Else
            Dim line_trim As Integer = 0
            For i = 0 To 行数 - 1
                If RichTextBox_KSS_E.Lines(i).Length = 0 Then
                    If i = 行数 - 1 Then
                        '途中に空白行があると最後の方にある数字を取りこぼしてしまうので'
                        'if文をつけて対応'
                        Exit For
                    End If
                End If
                line_trim = line_trim + 1
            Next
            トラック数 = line_trim

            Label_KSS_E_TRACK数.Text = CStr(トラック数)

            'カーソル選択ボタン'
            Call トラック表示()

        End If

    End Sub

    ''' <summary>
    ''' Click and key events refresh the cursor labels when the caret moves without the text
    ''' changing.
    ''' </summary>
    Private Sub RichTextBox_EDIT_TextChanged2(sender As Object, e As EventArgs) Handles RichTextBox_KSS_E.Click, _
    RichTextBox_KSS_E.KeyUp, _
    RichTextBox_KSS_E.KeyDown
        'カーソル選択ボタン'
        Call トラック表示()
    End Sub

    ''' <summary>
    ''' Finds the caret's 1-based line by counting LF characters before SelectionStart, then shows
    ''' that line's text, or - when it is empty. For example, with 5, 12 and 3 on three lines and
    ''' the caret just after 12 at position 4, the LF at 1 counts and the one at 4 does not, so
    ''' track 2 and S-No 12 are shown.
    ''' </summary>
    Sub トラック表示() '-----------------------------------------------
        If RichTextBox_KSS_E.Text <> "" Then
            Dim S_STR As String
            Dim S_INT As Integer

            'テキストを取得
            S_STR = RichTextBox_KSS_E.Text
            '選択位置を取得
            S_INT = RichTextBox_KSS_E.SelectionStart

            Dim index As Integer
            Dim track As Integer = 1
            Dim pos As Integer = 0

            While True

                index = S_STR.IndexOf(vbLf, pos)

                ' index >= S_INT stops at a line break at or after the caret, so a caret sitting
                ' just before an LF stays on its own line.
                If index < 0 Or index >= S_INT Then
                    Exit While
                End If
                pos = index + 1 'キャレットの位置を更新する
                track += 1

            End While

            Dim st_NO As String = "-"

            If RichTextBox_KSS_E.Lines(track - 1).Length = 0 Then
                st_NO = "-"
            Else
                st_NO = RichTextBox_KSS_E.Lines(track - 1)
            End If

            Label_KSS_E_トラック表示.Text = "トラック : " & track
            Label_SONG_NO表示.Text = "S-No : " & st_NO
        End If
    End Sub


    Private Sub コピーToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles コピーToolStripMenuItem.Click
        If Me.RichTextBox_KSS_E.SelectionLength > 0 Then
            RichTextBox_KSS_E.Copy()
        End If
    End Sub

    Private Sub ペーストToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ペーストToolStripMenuItem.Click
        ' Paste inserts clipboard text without going through the KeyPress filter, which is why the
        ' edit button checks each line with IsNumeric.
        Dim d As System.Windows.Forms.IDataObject = Clipboard.GetDataObject()
        If Not d Is Nothing Then
            If d.GetDataPresent(DataFormats.Text) Then
                RichTextBox_KSS_E.Paste()
            End If
        End If
    End Sub

    Private Sub 切り取りToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 切り取りToolStripMenuItem.Click
        If Me.RichTextBox_KSS_E.SelectionLength > 0 Then
            RichTextBox_KSS_E.Cut()
        End If
    End Sub

    Private Sub 元に戻すToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 元に戻すToolStripMenuItem.Click
        ' ClearUndo after Undo leaves nothing more to undo, so this item gives a single step back.
        If RichTextBox_KSS_E.CanUndo Then
            Me.RichTextBox_KSS_E.Undo()
            Me.RichTextBox_KSS_E.ClearUndo()
        End If
    End Sub

    ''' <summary>
    ''' Blocks every typed character except digits, Backspace and Enter.
    ''' </summary>
    Private Sub TextBox_KeyPress(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RichTextBox_KSS_E.KeyPress
        '数字キーとバックスペースキーとEnterキー以外はキャンセル
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> vbBack And e.KeyChar <> vbCr Then
            e.Handled = True
        End If
    End Sub


    Private Sub コマンドパッチ表示ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles コマンドパッチ表示ToolStripMenuItem.Click
        コマンドパッチ.Show()
    End Sub

    Private Sub 対応タイトルToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 対応タイトルToolStripMenuItem1.Click
        対応タイトル.Show()
    End Sub

    Private Sub 保存設定ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 保存設定ToolStripMenuItem1.Click
        ' Settings changed in this modal dialog apply to the next create click, which reads
        ' My.Settings each time.
        Dim dlg As New 保存設定
        dlg.ShowDialog(Me)
    End Sub

    Private Sub がんばれゴエモンToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles がんばれゴエモンToolStripMenuItem.Click
        Dim dlg As New メドレーゴエモン
        dlg.ShowDialog(Me)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        曲順編集方法.Show()
    End Sub

    Private Sub 一括作成ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 一括作成ToolStripMenuItem.Click
        ' The main window stays minimized while the modal batch dialog is open and is restored
        ' once it closes.
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Dim dlg As New 一括作成
        Me.Activate()
        dlg.ShowDialog(Me)
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
    End Sub

End Class
