' Converts every .gg ROM under a source folder into SGC files in a single batch on the UI thread.
' For each ROM it fills a shared buffer, computes a CRC, and looks that value up in the
' tab-separated GG_sgc resource. On a match, the output image is built from the row's commands and
' patches, given a header and saved under a generated name into an empty destination folder. The
' helpers hand data to each other through form fields instead of parameters, so the order is
' fixed: ROM読込, then CRC計算, then データベース_SGC_一括, then the commands and patches, then SGCヘッダ作成_一括,
' then the file name. Results go to three list views, which can be copied to the clipboard.
Imports System.IO

Public Class 一括作成

    ''' <summary>
    ''' Source and destination paths, captured from the text boxes each time a batch starts.
    ''' </summary>
    Dim FOL_DIR元, FOL_DIR先 As String
    ''' <summary>
    ''' Every file path under the source folder, subfolders included; the batch loop walks it by
    ''' index.
    ''' </summary>
    Dim ALL_DIR_FNAME() As String
    ''' <summary>
    ''' ALL_FILE_COUNT bounds the loop and sets the progress maximum; ROM_FILE_COUNT is only written
    ''' to the log.
    ''' </summary>
    Dim ALL_FILE_COUNT, ROM_FILE_COUNT As Integer

    ''' <summary>
    ''' CRC string of the current ROM, compared against the three CRC columns of each database row.
    ''' </summary>
    Dim CRC_一括 As String
    ''' <summary>
    ''' Per-file outcome flags, reset at the top of every loop pass: matched row found, creation
    ''' failed (reported as a database mismatch), and name already present in the destination.
    ''' </summary>
    Dim DB一致_一括, 作成NG_一括, 重複ファイル_一括 As Boolean
    ''' <summary>
    ''' Bytes of the ROM being processed and the SGC image being built; the image size comes from
    ''' the matched database row.
    ''' </summary>
    Dim ROMFILE_一括(), SGC_CREATE_FILE_一括() As Byte
    ''' <summary>
    ''' Song count written to header byte 37 and used in the "[曲数N]" suffix; it is set only inside
    ''' SGCヘッダ作成_一括.
    ''' </summary>
    Dim 総曲数_一括 As Integer

    ''' <summary>
    ''' Header field strings copied from the matched row; index 0 is the only slot read or written
    ''' here.
    ''' </summary>
    Dim LOAD_0809_STR_一括(1), INIT_0A0B_STR_一括(1), PLAY_0C0D_STR_一括(1), STACK_0E0F_STR_一括(1) As String
    Dim RST00_1011_STR_一括(1), RST08_1213_STR_一括(1), RST10_1415_STR_一括(1), RST18_1617_STR_一括(1) As String
    Dim RST20_1819_STR_一括(1), RST28_1A1B_STR_一括(1), RST30_1C1D_STR_一括(1), RST38_1E1F_STR_一括(1) As String
    Dim BANK_FC_20_STR_一括(1), BANK_FD_21_STR_一括(1), BANK_FE_22_STR_一括(1), BANK_FF_23_STR_一括(1) As String
    Dim VER_04_STR_一括(1), PAL_05_STR_一括(1), TYPE_28_STR_一括(1) As String
    ''' <summary>
    ''' Size and sound address are parsed from hex; the three counts are also hex-parsed, so "1A"
    ''' becomes 26.
    ''' </summary>
    Dim SGC_SIZE_INT_一括(1), SOUND_ADDR_INT_一括(1), DB_ALL曲数_INT_一括, DB_BGM曲数_INT_一括, DB_SE曲数_INT_一括 As Integer
    Dim DB_PCM_STR_一括, DB_TITLE_STR_一括, DB_COPYW_STR_一括 As String

    Private Sub 一括作成_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Item order matters: the batch reads index 0 as one total count and index 1 as separate
        ' BGM/SE counts.
        ComboBox_ファイル語尾_曲数.Items.Add("ALL数")
        ComboBox_ファイル語尾_曲数.Items.Add("BGM数/SE数")
        ' Setting the index raises SelectedIndexChanged, so the example label is already filled
        ' when the form opens.
        ComboBox_ファイル語尾_曲数.SelectedIndex = 0

    End Sub

    'フォルダ元参照
    Private Sub Button_参照元_Click(sender As Object, e As EventArgs) Handles Button_参照元.Click
        Dim fd As New FolderBrowserDialog

        fd.Description = "GG-ROMファイルがあるフォルダを指定してください。"

        fd.RootFolder = Environment.SpecialFolder.Desktop

        ' An empty box starts the browser at C:\; otherwise it opens at the typed path.
        If TextBox_フォルダ元.Text = "" Then
            fd.SelectedPath = "C:\"
        Else
            fd.SelectedPath = TextBox_フォルダ元.Text
        End If

        fd.ShowNewFolderButton = True

        ' The box changes only on OK; the caret moves to the end and scrolls so the tail of a long
        ' path stays visible.
        If fd.ShowDialog(Me) = DialogResult.OK Then
            TextBox_フォルダ元.Text = fd.SelectedPath
            TextBox_フォルダ元.SelectionStart = TextBox_フォルダ元.Text.Length
            TextBox_フォルダ元.Focus()
            TextBox_フォルダ元.ScrollToCaret()
        End If

    End Sub

    'フォルダ元ドラッグアンドドロップ
    Private Sub フォルダ元_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles TextBox_フォルダ元.DragDrop
        ' When several items are dropped, only the first is used.
        Dim filename As String = e.Data.GetData(DataFormats.FileDrop)(0)

        ' Dropping a file selects the folder that contains it.
        If System.IO.Directory.Exists(filename) Then
            'フォルダの場合
            TextBox_フォルダ元.Text = filename
        Else
            'ファイルの場合
            TextBox_フォルダ元.Text = System.IO.Path.GetDirectoryName(filename)
        End If

    End Sub
    Public Sub フォルダ元_DragEnter(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles TextBox_フォルダ元.DragEnter
        ' For any other data the effect stays at its default of none, so the cursor refuses the
        ' drop.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        End If
    End Sub

    'フォルダ先参照
    Private Sub Button_参照先_Click(sender As Object, e As EventArgs) Handles Button_参照先.Click
        Dim fd As New FolderBrowserDialog

        fd.Description = "作成ファイルを保存する空のフォルダを指定してください。"

        fd.RootFolder = Environment.SpecialFolder.Desktop

        If TextBox_フォルダ先.Text = "" Then
            fd.SelectedPath = "C:\"
        Else
            fd.SelectedPath = TextBox_フォルダ先.Text
        End If

        fd.ShowNewFolderButton = True

        If fd.ShowDialog(Me) = DialogResult.OK Then
            TextBox_フォルダ先.Text = fd.SelectedPath
            TextBox_フォルダ先.SelectionStart = TextBox_フォルダ先.Text.Length
            TextBox_フォルダ先.Focus()
            TextBox_フォルダ先.ScrollToCaret()
        End If

    End Sub

    'フォルダ先ドラッグアンドドロップ
    Private Sub フォルダ先_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles TextBox_フォルダ先.DragDrop
        Dim filename As String = e.Data.GetData(DataFormats.FileDrop)(0)

        If System.IO.Directory.Exists(filename) Then
            'フォルダの場合
            TextBox_フォルダ先.Text = filename
        Else
            'ファイルの場合
            TextBox_フォルダ先.Text = System.IO.Path.GetDirectoryName(filename)
        End If
    End Sub
    Public Sub フォルダ先_DragEnter(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles TextBox_フォルダ先.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        End If
    End Sub

    'ROMファイルの読込
    Public Sub ROM読込(ByVal f As String)
        ' The whole batch runs on the UI thread, so this lets the form repaint between files.
        My.Application.DoEvents()

        Dim fstr As New System.IO.FileStream(f, IO.FileMode.Open, IO.FileAccess.Read)
        ' The buffer is reallocated to the file's length on each call, which replaces the previous
        ' ROM's bytes.
        ReDim ROMFILE_一括(fstr.Length - 1)
        Dim br As New System.IO.BinaryReader(fstr)
        br.Read(ROMFILE_一括, 0, ROMFILE_一括.Length)
        br.Close()
        fstr.Close()
    End Sub

    '一括作成ボタン
    Private Sub Button_一括作成_Click(sender As Object, e As EventArgs) Handles Button_一括作成.Click

        ' Checks run in order: both boxes filled, both folders exist, destination has no files.
        ' Any failure shows a message and nothing is processed.
        If TextBox_フォルダ元.Text = "" Then
            MsgBox("「作成元フォルダ」を指定してください。", MsgBoxStyle.Exclamation, "作成元フォルダエラー1")
            Exit Sub
        End If
        If TextBox_フォルダ先.Text = "" Then
            MsgBox("「作成先フォルダ」を指定してください。", MsgBoxStyle.Exclamation, "作成先フォルダエラー1")
            Exit Sub
        End If

        FOL_DIR元 = TextBox_フォルダ元.Text
        FOL_DIR先 = TextBox_フォルダ先.Text

        If System.IO.Directory.Exists(FOL_DIR元) = False Then
            MsgBox("「作成元フォルダ」が存在しません。", MsgBoxStyle.Exclamation, "作成元フォルダエラー2")
            Exit Sub
        End If
        If System.IO.Directory.Exists(FOL_DIR先) = False Then
            MsgBox("「作成先フォルダ」が存在しません。", MsgBoxStyle.Exclamation, "作成先フォルダエラー2")
            Exit Sub
        End If

        ' Only files directly in the destination count; subfolders are ignored. Because the folder
        ' starts empty, the duplicate check later knows that every file it finds was written by
        ' this batch.
        If System.IO.Directory.GetFiles(FOL_DIR先).Length > 0 Then
            MsgBox("「作成先フォルダ」にファイルが存在します。" & vbCrLf & "「作成先フォルダ」のファイルを移動または削除するか「空のフォルダ」を指定してください", MsgBoxStyle.Exclamation, "作成先フォルダエラー3")
            Exit Sub
        End If

        'サブディレクトリの処理も行う
        ALL_DIR_FNAME = System.IO.Directory.GetFiles(
        FOL_DIR元, "*", IO.SearchOption.AllDirectories)
        '全ファイル取得
        ALL_FILE_COUNT = System.IO.Directory.GetFiles(
        FOL_DIR元, "*", IO.SearchOption.AllDirectories).Length
        ' This count is for the log only; the loop itself visits all files and filters by
        ' extension.
        ROM_FILE_COUNT = System.IO.Directory.GetFiles(
        FOL_DIR元, "*.gg", IO.SearchOption.AllDirectories).Length

        ' Both lists start with one slot and grow with ReDim Preserve to exactly their counters,
        ' which the report loops then use as bounds.
        Dim NG_LIST_作成(0) As String
        Dim NG_LIST_重複(0) As String
        プログレスバー設定1(0, ALL_FILE_COUNT)

        Dim SAKUSEI_OKカウント, NG_CHECK_不一致カウント, NG_CHECK_重複カウント As Integer
        SAKUSEI_OKカウント = 0
        NG_CHECK_不一致カウント = 0
        NG_CHECK_重複カウント = 0

        ListView_ログ.Items.Clear()
        ListView_DB不一致.Items.Clear()
        ListView_重複.Items.Clear()
        TabControl1.SelectedIndex = 0
        ' The group stays disabled during the batch because DoEvents would otherwise let the
        ' create button be clicked again.
        GroupBox_一括作成.Enabled = False

        LIST_MSG(ListView_ログ, "総ファイル数 : " & CStr(ALL_FILE_COUNT))
        LIST_MSG(ListView_ログ, "GGファイル数 : " & CStr(ROM_FILE_COUNT))
        LIST_MSG(ListView_ログ, "")
        LIST_MSG(ListView_ログ, "作成中・・・")

        My.Application.DoEvents()


        ' Non-ROM files are passed over without a progress step, so the bar advances only for .gg
        ' files.
        For i As Integer = 0 To ALL_FILE_COUNT - 1
            'GGファイルだけ変換処理をする
            Dim NOTGG作成レベル As Boolean = False
            ' Reset here so one file's result cannot carry over into the next; データベース_SGC_一括 sets
            ' only the flags it needs.
            DB一致_一括 = False
            作成NG_一括 = False
            重複ファイル_一括 = False

            Dim ROMファイル名 As String = System.IO.Path.GetFileName(ALL_DIR_FNAME(i))
            ' Name of the immediate parent folder. For C:\src\Sub\a.gg the NG lists record
            ' "\Sub\a.gg".
            Dim ROMファイル有種 As String = System.IO.Path.GetFileName(System.IO.Path.GetDirectoryName(ALL_DIR_FNAME(i)))
            Dim 拡張子 As String = System.IO.Path.GetExtension(ALL_DIR_FNAME(i))
            ' The comparison is exact, so only these two spellings qualify; a mixed-case extension
            ' such as .Gg is skipped.
            If 拡張子 = ".GG" OrElse 拡張子 = ".gg" Then

                ROM読込(ALL_DIR_FNAME(i))
                ' A ROM shorter than 4096 bytes gets no lookup and is reported under the
                ' database-mismatch list.
                If ROMFILE_一括.Length < 4096 Then
                    NOTGG作成レベル = True
                    作成NG_一括 = True
                End If

                'データベースから特定と変換処理
                If Not NOTGG作成レベル Then
                    ' The CRC covers the whole buffer (indexes 0 to Length-1). The lookup then
                    ' sets either DB一致_一括 or 作成NG_一括.
                    CRC_一括 = CRC計算(ROMFILE_一括, 0, ROMFILE_一括.Length - 1)
                    データベース_SGC_一括()
                End If

                '作成処理
                If DB一致_一括 Then
                    ' The image starts zero-filled at the database size. The header writes reach
                    ' index 167, so the row's size must be at least &HA8 (168 bytes).
                    ReDim SGC_CREATE_FILE_一括(SGC_SIZE_INT_一括(0) - 1)

                    ' Commands run in the order the lookup collected them, and each one receives
                    ' both the output image and the ROM.
                    For k As Integer = 0 To COM_一括.Length - 1
                        コマンド実行(COM_一括(k), SGC_CREATE_FILE_一括, ROMFILE_一括)
                    Next
                    Dim PACH_LEN As Integer = PACH_一括.Length
                    ' An empty first slot means the row had no patch; otherwise every collected
                    ' patch is applied in order.
                    If Not PACH_一括(0) = "" Then
                        For n As Integer = 0 To PACH_LEN - 1
                            パッチ実行(PACH_一括(n), SGC_CREATE_FILE_一括)
                        Next
                    End If

                    ' The header is written after the commands and patches, so its bytes win over
                    ' anything they placed there. This step also sets 総曲数_一括, which the count
                    ' suffix below reads.
                    SGCヘッダ作成_一括()

                    Dim SGCFILE_NAME As String
                    ' The base name is either the ROM's file name without extension or the
                    ' database title.
                    If RadioButton_ファイル名.Checked Then
                        SGCFILE_NAME = System.IO.Path.GetFileNameWithoutExtension(ALL_DIR_FNAME(i))
                    Else
                        SGCFILE_NAME = DB_TITLE_STR_一括
                    End If

                    ' A space is inserted before a tag unless the name already ends in "]". So
                    ' "Game" with PCM becomes "Game [PCM]", and adding BGM then gives "Game
                    ' [PCM][BGM]".
                    If CheckBox_ファイル語尾_PCM.Checked Then
                        If DB_PCM_STR_一括 = "〇" Then
                            If SGCFILE_NAME.EndsWith("]") Then
                                SGCFILE_NAME = SGCFILE_NAME & "[PCM]"
                            Else
                                SGCFILE_NAME = SGCFILE_NAME & " [PCM]"
                            End If

                        End If
                    End If

                    ' The BGM tag is added only when BGM-only output is selected and its checkbox
                    ' is ticked.
                    If RadioButton_曲種_BGM.Checked Then
                        If CheckBox_ファイル語尾_BGM.Checked Then
                            If SGCFILE_NAME.EndsWith("]") Then
                                SGCFILE_NAME = SGCFILE_NAME & "[BGM]"
                            Else
                                SGCFILE_NAME = SGCFILE_NAME & " [BGM]"
                            End If

                        End If
                    End If

                    If CheckBox_ファイル語尾_曲数.Checked Then
                        Dim 曲数phara As String

                        ' Worked example with hex counts 1A/14/06 (26 total, 20 BGM, 6 SE). Index
                        ' 0 gives "[曲数26]" in ALL mode. Index 1 without the BGM checkbox gives
                        ' "[B20 S6]".
                        If ComboBox_ファイル語尾_曲数.SelectedIndex = 0 Then
                            曲数phara = "[曲数" & CStr(総曲数_一括) & "]"
                        Else
                            ' With the BGM checkbox ticked, a row with BGM 0 and SE 6 yields "[B0
                            ' S6]"; otherwise only the BGM count appears, as in "[B20]".
                            If CheckBox_ファイル語尾_BGM.Checked Then
                                If DB_BGM曲数_INT_一括 = 0 Then
                                    曲数phara = "[B0 S" & CStr(DB_SE曲数_INT_一括) & "]"
                                Else
                                    曲数phara = "[B" & CStr(DB_BGM曲数_INT_一括) & "]"
                                End If
                            Else
                                曲数phara = "[B" & CStr(DB_BGM曲数_INT_一括) & " S" & CStr(DB_SE曲数_INT_一括) & "]"
                            End If
                        End If
                        If SGCFILE_NAME.EndsWith("]") Then
                            SGCFILE_NAME = SGCFILE_NAME & 曲数phara
                        Else
                            SGCFILE_NAME = SGCFILE_NAME & " " & 曲数phara
                        End If
                    End If

                    ' A character that a file name cannot hold, such as ":" or "?" in a title,
                    ' becomes "_".
                    SGCFILE_NAME = String.Join("_", SGCFILE_NAME.Split(IO.Path.GetInvalidFileNameChars()))

                    ' A name already written this run, compared without its extension or letter
                    ' case, marks the file as a duplicate. It is not written and goes to the
                    ' duplicate tab.
                    Dim チェックNG数 As Integer = System.IO.Directory.GetFiles(FOL_DIR先, "*", IO.SearchOption.TopDirectoryOnly).Length

                    If チェックNG数 > 0 Then
                        '書き込み先のフォルダのファイルだけを調べる
                        Dim 先全ファイルName() As String = System.IO.Directory.GetFiles(FOL_DIR先, "*", IO.SearchOption.TopDirectoryOnly)

                        For k As Integer = 0 To チェックNG数 - 1
                            Dim name = System.IO.Path.GetFileNameWithoutExtension(先全ファイルName(k))
                            If String.Equals(name, SGCFILE_NAME, StringComparison.OrdinalIgnoreCase) Then
                                重複ファイル_一括 = True
                            End If
                        Next
                    End If

                    If 重複ファイル_一括 = False Then
                        ' Output path is the destination folder joined with the sanitized name
                        ' plus ".sgc".
                        Dim SGCFILE_NAME_FNAME As String = FOL_DIR先 & "\" & SGCFILE_NAME & ".sgc"

                        Using fstr As New System.IO.FileStream(SGCFILE_NAME_FNAME, IO.FileMode.Create, IO.FileAccess.Write)
                            fstr.Write(SGC_CREATE_FILE_一括, 0, SGC_CREATE_FILE_一括.Length)
                        End Using

                        If DB一致_一括 Then
                            SAKUSEI_OKカウント += 1
                        End If

                    ElseIf DB一致_一括 Then
                        ' A duplicate is listed by parent folder and file name. It is not written
                        ' and not counted as created.
                        NG_CHECK_重複カウント += 1
                        ReDim Preserve NG_LIST_重複(NG_CHECK_重複カウント - 1)
                        NG_LIST_重複(NG_CHECK_重複カウント - 1) = "\" & ROMファイル有種 & "\" & ROMファイル名
                    End If

                End If
                ' Covers both cases: ROMs too short to look up, and ROMs whose CRC matched no
                ' database row.
                If 作成NG_一括 Then
                    NG_CHECK_不一致カウント += 1
                    ReDim Preserve NG_LIST_作成(NG_CHECK_不一致カウント - 1)
                    NG_LIST_作成(NG_CHECK_不一致カウント - 1) = "\" & ROMファイル有種 & "\" & ROMファイル名
                End If
                プログレスバー設定2(1)
            End If

        Next
        プログレスバー設定3()
        Dim MSGCNT As Integer
        Dim MSGITEM As ListViewItem
        ' Removes the "作成中・・・" row. It is the last row because nothing is logged during the loop.
        MSGCNT = ListView_ログ.Items.Count - 1
        MSGITEM = ListView_ログ.Items.Item(MSGCNT)
        ListView_ログ.Items.Remove(MSGITEM)

        LIST_MSG(ListView_ログ, "作成OK       : " & CStr(SAKUSEI_OKカウント))
        LIST_MSG(ListView_ログ, "作成NG")
        LIST_MSG(ListView_ログ, "  DB不一致   : " & CStr(NG_CHECK_不一致カウント))
        LIST_MSG(ListView_ログ, "  重複       : " & CStr(NG_CHECK_重複カウント))

        ListView_DB不一致.BeginUpdate()
        ' An empty result list shows a single placeholder line instead of staying blank.
        If NG_CHECK_不一致カウント = 0 Then
            LIST_MSG(ListView_DB不一致, "データベース不一致ファイルはありません")
        Else
            For q As Integer = 0 To NG_CHECK_不一致カウント - 1
                LIST_MSG(ListView_DB不一致, NG_LIST_作成(q))
            Next
        End If
        ListView_DB不一致.EndUpdate()

        ListView_重複.BeginUpdate()
        If NG_CHECK_重複カウント = 0 Then
            LIST_MSG(ListView_重複, "重複ファイルはありません")
        Else
            For q As Integer = 0 To NG_CHECK_重複カウント - 1
                LIST_MSG(ListView_重複, NG_LIST_重複(q))
            Next
        End If
        ListView_重複.EndUpdate()

        ' Re-enabled only after all three lists are filled.
        GroupBox_一括作成.Enabled = True

    End Sub

    'SGCヘッダー作成（一括作成）
    Private Sub SGCヘッダ作成_一括()

        ' Four fixed signature bytes at the start of the SGC image.
        SGC_CREATE_FILE_一括(0) = &H53
        SGC_CREATE_FILE_一括(1) = &H47
        SGC_CREATE_FILE_一括(2) = &H43
        SGC_CREATE_FILE_一括(3) = &H1A

        ' Always 0, so every header array is read at index 0.
        Dim COUNT As Integer = 0

        ' ALL mode uses the full count. BGM mode uses the BGM count, falling back to the full
        ' count when that is 0. If neither button is checked, the previous file's value stays.
        If RadioButton_曲種_ALL.Checked Then
            総曲数_一括 = DB_ALL曲数_INT_一括
        ElseIf RadioButton_曲種_BGM.Checked Then
            If DB_BGM曲数_INT_一括 = 0 Then
                総曲数_一括 = DB_ALL曲数_INT_一括
            Else
                総曲数_一括 = DB_BGM曲数_INT_一括
            End If
        End If

        ' Single-byte fields are taken from two-character strings.
        SGC_CREATE_FILE_一括(4) = ST2_INT1(VER_04_STR_一括(COUNT), 0, 2)
        SGC_CREATE_FILE_一括(5) = ST2_INT1(PAL_05_STR_一括(COUNT), 0, 2)
        ' For each two-byte field, the characters at offset 2 go to the lower index and those at
        ' offset 0 to the next one. For "1234", "34" is written at byte 8 and "12" at byte 9.
        SGC_CREATE_FILE_一括(8) = ST2_INT1(LOAD_0809_STR_一括(COUNT), 2, 2)
        SGC_CREATE_FILE_一括(9) = ST2_INT1(LOAD_0809_STR_一括(COUNT), 0, 2)
        SGC_CREATE_FILE_一括(10) = ST2_INT1(INIT_0A0B_STR_一括(COUNT), 2, 2)
        SGC_CREATE_FILE_一括(11) = ST2_INT1(INIT_0A0B_STR_一括(COUNT), 0, 2)
        SGC_CREATE_FILE_一括(12) = ST2_INT1(PLAY_0C0D_STR_一括(COUNT), 2, 2)
        SGC_CREATE_FILE_一括(13) = ST2_INT1(PLAY_0C0D_STR_一括(COUNT), 0, 2)
        SGC_CREATE_FILE_一括(14) = ST2_INT1(STACK_0E0F_STR_一括(COUNT), 2, 2)
        SGC_CREATE_FILE_一括(15) = ST2_INT1(STACK_0E0F_STR_一括(COUNT), 0, 2)
        SGC_CREATE_FILE_一括(16) = ST2_INT1(RST00_1011_STR_一括(COUNT), 2, 2)
        SGC_CREATE_FILE_一括(17) = ST2_INT1(RST00_1011_STR_一括(COUNT), 0, 2)
        SGC_CREATE_FILE_一括(18) = ST2_INT1(RST08_1213_STR_一括(COUNT), 2, 2)
        SGC_CREATE_FILE_一括(19) = ST2_INT1(RST08_1213_STR_一括(COUNT), 0, 2)
        SGC_CREATE_FILE_一括(20) = ST2_INT1(RST10_1415_STR_一括(COUNT), 2, 2)
        SGC_CREATE_FILE_一括(21) = ST2_INT1(RST10_1415_STR_一括(COUNT), 0, 2)
        SGC_CREATE_FILE_一括(22) = ST2_INT1(RST18_1617_STR_一括(COUNT), 2, 2)
        SGC_CREATE_FILE_一括(23) = ST2_INT1(RST18_1617_STR_一括(COUNT), 0, 2)
        SGC_CREATE_FILE_一括(24) = ST2_INT1(RST20_1819_STR_一括(COUNT), 2, 2)
        SGC_CREATE_FILE_一括(25) = ST2_INT1(RST20_1819_STR_一括(COUNT), 0, 2)
        SGC_CREATE_FILE_一括(26) = ST2_INT1(RST28_1A1B_STR_一括(COUNT), 2, 2)
        SGC_CREATE_FILE_一括(27) = ST2_INT1(RST28_1A1B_STR_一括(COUNT), 0, 2)
        SGC_CREATE_FILE_一括(28) = ST2_INT1(RST30_1C1D_STR_一括(COUNT), 2, 2)
        SGC_CREATE_FILE_一括(29) = ST2_INT1(RST30_1C1D_STR_一括(COUNT), 0, 2)
        SGC_CREATE_FILE_一括(30) = ST2_INT1(RST38_1E1F_STR_一括(COUNT), 2, 2)
        SGC_CREATE_FILE_一括(31) = ST2_INT1(RST38_1E1F_STR_一括(COUNT), 0, 2)
        ' Each of the four bank entries fills one byte.
        SGC_CREATE_FILE_一括(32) = ST2_INT1(BANK_FC_20_STR_一括(COUNT), 0, 2)
        SGC_CREATE_FILE_一括(33) = ST2_INT1(BANK_FD_21_STR_一括(COUNT), 0, 2)
        SGC_CREATE_FILE_一括(34) = ST2_INT1(BANK_FE_22_STR_一括(COUNT), 0, 2)
        SGC_CREATE_FILE_一括(35) = ST2_INT1(BANK_FF_23_STR_一括(COUNT), 0, 2)

        'サンプル数フラグ
        SGC_CREATE_FILE_一括(37) = 総曲数_一括
        'タイプ
        SGC_CREATE_FILE_一括(40) = ST2_INT1(TYPE_28_STR_一括(COUNT), 0, 2)

        '次ヘッダ参照アドレス
        SGC_CREATE_FILE_一括(160) = &H53
        SGC_CREATE_FILE_一括(161) = &H47
        SGC_CREATE_FILE_一括(162) = &H47

        ' The sound address is stored in three bytes, highest first: &H012345 becomes 01 23 45.
        ' Bits above 24 are dropped by the masks.
        SGC_CREATE_FILE_一括(163) = (SOUND_ADDR_INT_一括(COUNT) >> 16) And &HFF
        SGC_CREATE_FILE_一括(164) = (SOUND_ADDR_INT_一括(COUNT) >> 8) And &HFF
        SGC_CREATE_FILE_一括(165) = SOUND_ADDR_INT_一括(COUNT) And &HFF

        ' Assigning an Integer to a Byte requires these counts to be between 0 and 255.
        SGC_CREATE_FILE_一括(166) = DB_ALL曲数_INT_一括
        SGC_CREATE_FILE_一括(167) = 総曲数_一括

        'タイトル（サンプル名）
        Dim byt2 As Byte()
        ' Code page 932 (Shift-JIS) turns the title into bytes, so each Japanese character takes
        ' two bytes.
        byt2 = System.Text.Encoding.GetEncoding(932).GetBytes(DB_TITLE_STR_一括)

        ' The array is forced to 31 bytes: longer text is cut and shorter text is zero-padded.
        ' This fills &H40 through &H5E, and &H5F is then set to a space.
        ReDim Preserve byt2(30)

        'タイトル書き込み
        For i As Integer = 0 To byt2.Length - 1
            SGC_CREATE_FILE_一括(&H40 + i) = byt2(i)
        Next
        SGC_CREATE_FILE_一括(&H5F) = &H20


        Dim byt3 As Byte()
        ' The field at &H60 always receives the fixed text "<?>", padded the same way.
        byt3 = System.Text.Encoding.GetEncoding(932).GetBytes("<?>")

        ReDim Preserve byt3(30)

        For i As Integer = 0 To byt3.Length - 1
            SGC_CREATE_FILE_一括(&H60 + i) = byt3(i)
        Next
        SGC_CREATE_FILE_一括(&H7F) = &H20


        Dim byt4 As Byte()

        byt4 = System.Text.Encoding.GetEncoding(932).GetBytes(DB_COPYW_STR_一括)

        ReDim Preserve byt4(30)

        For i As Integer = 0 To byt4.Length - 1
            SGC_CREATE_FILE_一括(&H80 + i) = byt4(i)
        Next
        SGC_CREATE_FILE_一括(&H9F) = &H20

    End Sub

    'データベース特定と変換（一括作成）
    Public Sub データベース_SGC_一括()

        ' The resource is read one line at a time. Each line must split on tabs into at least 38
        ' fields, because indexes up to 37 are read.
        Dim sr As New System.IO.StringReader(My.Resources.GG_sgc)
        Dim line As String = sr.ReadLine()
        Dim COMMAND_COUNT, PACH_COUNT As Integer
        ' Both lists are reset on every lookup so commands and patches from the previous ROM
        ' cannot leak into this one.
        ReDim COM_一括(0)
        ReDim PACH_一括(0)
        COMMAND_COUNT = 0
        PACH_COUNT = 0

        Do While Not IsNothing(line)

            Dim strs() As String = line.Split(CChar(vbTab))
            Dim char_DB_TAG_NO As String = strs(0)
            Dim char_REAL_NO As String = strs(1)
            Dim char_CRC_FULL As String = strs(2)
            Dim char_CRC_HALF As String = strs(3)
            Dim char_CRC_60 As String = strs(4)
            Dim char_DB_TITLE As String = strs(5)
            Dim char_DB_TITLE2 As String = strs(6)
            Dim char_COPY_W2 As String = strs(7)
            Dim char_COPY_W1 As String = strs(8)
            Dim char_DB_TAG_NO2 As String = strs(9)
            Dim char_PCM_USE As String = strs(10)
            Dim char_残曲真1_0 As String = strs(11)
            Dim char_残曲数 As String = strs(12)
            Dim char_残曲数_BGM As String = strs(13)
            Dim char_残曲数_SE As String = strs(14)
            Dim char_LOAD_0809 As String = strs(15)
            Dim char_INIT_0A0B As String = strs(16)
            Dim char_PLAY_0C0D As String = strs(17)
            Dim char_STACK_0E0F As String = strs(18)
            Dim char_RST00_1011 As String = strs(19)
            Dim char_RST08_1213 As String = strs(20)
            Dim char_RST10_1415 As String = strs(21)
            Dim char_RST18_1617 As String = strs(22)
            Dim char_RST20_1819 As String = strs(23)
            Dim char_RST28_1A1B As String = strs(24)
            Dim char_RST30_1C1D As String = strs(25)
            Dim char_RST38_1E1F As String = strs(26)
            Dim char_BANK_FC_20 As String = strs(27)
            Dim char_BANK_FD_21 As String = strs(28)
            Dim char_BANK_FE_22 As String = strs(29)
            Dim char_BANK_FF_23 As String = strs(30)
            Dim char_VER_04 As String = strs(31)
            Dim char_PAL_05 As String = strs(32)
            Dim char_TYPE_28 As String = strs(33)
            Dim char_SGC_SIZE As String = strs(34)
            Dim char_SOUND_ADDR As String = strs(35)
            Dim char_Z_TOKU As String = strs(36)
            Dim char_PACH As String = strs(37)

            ' A row matches when column 1 is "〇" and any of its three CRC columns equals the ROM's
            ' CRC. The first matching row in file order wins.
            If char_REAL_NO = "〇" And (char_CRC_FULL = CRC_一括 Or char_CRC_HALF = CRC_一括 Or char_CRC_60 = CRC_一括) Then
                DB一致_一括 = True

                ' An empty group column marks a single-row entry; otherwise the entry spans
                ' consecutive numbered rows.
                If char_残曲真1_0 = "" Then
                    LOAD_0809_STR_一括(0) = char_LOAD_0809
                    INIT_0A0B_STR_一括(0) = char_INIT_0A0B
                    PLAY_0C0D_STR_一括(0) = char_PLAY_0C0D
                    STACK_0E0F_STR_一括(0) = char_STACK_0E0F
                    RST00_1011_STR_一括(0) = char_RST00_1011
                    RST08_1213_STR_一括(0) = char_RST08_1213
                    RST10_1415_STR_一括(0) = char_RST10_1415
                    RST18_1617_STR_一括(0) = char_RST18_1617
                    RST20_1819_STR_一括(0) = char_RST20_1819
                    RST28_1A1B_STR_一括(0) = char_RST28_1A1B
                    RST30_1C1D_STR_一括(0) = char_RST30_1C1D
                    RST38_1E1F_STR_一括(0) = char_RST38_1E1F
                    BANK_FC_20_STR_一括(0) = char_BANK_FC_20
                    BANK_FD_21_STR_一括(0) = char_BANK_FD_21
                    BANK_FE_22_STR_一括(0) = char_BANK_FE_22
                    BANK_FF_23_STR_一括(0) = char_BANK_FF_23
                    VER_04_STR_一括(0) = char_VER_04
                    PAL_05_STR_一括(0) = char_PAL_05
                    TYPE_28_STR_一括(0) = char_TYPE_28

                    ' An empty size or address field becomes 0; anything else is parsed as hex, so
                    ' "2000" gives 8192.
                    If char_SGC_SIZE = "" Then
                        SGC_SIZE_INT_一括(0) = 0
                    Else
                        SGC_SIZE_INT_一括(0) = Convert.ToInt32(char_SGC_SIZE, 16)
                    End If
                    If char_SOUND_ADDR = "" Then
                        SOUND_ADDR_INT_一括(0) = 0
                    Else
                        SOUND_ADDR_INT_一括(0) = Convert.ToInt32(char_SOUND_ADDR, 16)
                    End If

                    DB_TITLE_STR_一括 = char_DB_TITLE

                    ' With COPY_W1 "abcdefg" and COPY_W2 "XY", the four options give "abcdefg XY",
                    ' "abcd XY", "(C) abcdefg XY" and "(C) abcd XY". Options 2 and 4 need COPY_W1
                    ' to be at least four characters long.
                    Dim COPY_W As String = char_COPY_W1
                    '(C)追加 コピーライト項目の追加に対応
                    If RadioButton_コピーライト_1.Checked Then
                        COPY_W = char_COPY_W1
                    ElseIf RadioButton_コピーライト_2.Checked Then
                        COPY_W = char_COPY_W1.Substring(0, 4)
                    ElseIf RadioButton_コピーライト_3.Checked Then
                        COPY_W = "(C) " & char_COPY_W1
                    ElseIf RadioButton_コピーライト_4.Checked Then
                        COPY_W = "(C) " & char_COPY_W1.Substring(0, 4)
                    End If

                    DB_COPYW_STR_一括 = COPY_W & " " & char_COPY_W2

                    DB_PCM_STR_一括 = char_PCM_USE

                    ' Counts are hex text, so "1A" becomes 26; the file-name suffixes show them in
                    ' decimal.
                    DB_ALL曲数_INT_一括 = Convert.ToInt32(char_残曲数, 16)
                    DB_BGM曲数_INT_一括 = Convert.ToInt32(char_残曲数_BGM, 16)
                    DB_SE曲数_INT_一括 = Convert.ToInt32(char_残曲数_SE, 16)


                    ' A single-row entry has at most one patch, stored in slot 0.
                    If Not char_PACH = "" Then
                        ReDim Preserve PACH_一括(PACH_COUNT)
                        PACH_一括(PACH_COUNT) = char_PACH
                    End If

                    Dim LEN As Integer = char_Z_TOKU.Length
                    Dim MARK_LEN_CNT1 As Integer = 0

                    ' The command text is split at " C " or " X ", with half- or full-width
                    ' spaces. Each command after the first keeps its letter. For "AA C BB", a
                    ' match at o=2 stores "AA" and moves the mark to 3, and the last window stores
                    ' "C BB".
                    For o As Integer = 0 To LEN - 3
                        If char_Z_TOKU.Substring(o, 3) = " C " OrElse
                            char_Z_TOKU.Substring(o, 3) = "　C　" OrElse
                            char_Z_TOKU.Substring(o, 3) = "　C " OrElse
                            char_Z_TOKU.Substring(o, 3) = " C　" OrElse
                            char_Z_TOKU.Substring(o, 3) = " X " OrElse
                            char_Z_TOKU.Substring(o, 3) = "　X　" OrElse
                            char_Z_TOKU.Substring(o, 3) = "　X " OrElse
                            char_Z_TOKU.Substring(o, 3) = " X　" Then

                            ReDim Preserve COM_一括(COMMAND_COUNT)
                            COM_一括(COMMAND_COUNT) = Trim(char_Z_TOKU.Substring(MARK_LEN_CNT1, o - MARK_LEN_CNT1 + 1))
                            COMMAND_COUNT = COMMAND_COUNT + 1
                            MARK_LEN_CNT1 = o + 1
                        End If
                        ' The last three-character window takes everything from the mark to the
                        ' end. Text shorter than three characters adds no command.
                        If LEN - 3 = o Then
                            ReDim Preserve COM_一括(COMMAND_COUNT)
                            COM_一括(COMMAND_COUNT) = Trim(char_Z_TOKU.Substring(MARK_LEN_CNT1, o - MARK_LEN_CNT1 + 3))
                        End If
                    Next

                    ' Single-row entries stop the lookup as soon as they are read.
                    sr.Close()
                    Exit Sub
                Else

                    ' KAHI is the group number the current row must carry; it starts at 1 and
                    ' rises by one per row.
                    Dim KAHI As Integer = 1
                    LOAD_0809_STR_一括(0) = char_LOAD_0809
                    INIT_0A0B_STR_一括(0) = char_INIT_0A0B
                    PLAY_0C0D_STR_一括(0) = char_PLAY_0C0D
                    STACK_0E0F_STR_一括(0) = char_STACK_0E0F
                    RST00_1011_STR_一括(0) = char_RST00_1011
                    RST08_1213_STR_一括(0) = char_RST08_1213
                    RST10_1415_STR_一括(0) = char_RST10_1415
                    RST18_1617_STR_一括(0) = char_RST18_1617
                    RST20_1819_STR_一括(0) = char_RST20_1819
                    RST28_1A1B_STR_一括(0) = char_RST28_1A1B
                    RST30_1C1D_STR_一括(0) = char_RST30_1C1D
                    RST38_1E1F_STR_一括(0) = char_RST38_1E1F
                    BANK_FC_20_STR_一括(0) = char_BANK_FC_20
                    BANK_FD_21_STR_一括(0) = char_BANK_FD_21
                    BANK_FE_22_STR_一括(0) = char_BANK_FE_22
                    BANK_FF_23_STR_一括(0) = char_BANK_FF_23
                    VER_04_STR_一括(0) = char_VER_04
                    PAL_05_STR_一括(0) = char_PAL_05
                    TYPE_28_STR_一括(0) = char_TYPE_28

                    If char_SGC_SIZE = "" Then
                        SGC_SIZE_INT_一括(0) = 0
                    Else
                        SGC_SIZE_INT_一括(0) = Convert.ToInt32(char_SGC_SIZE, 16)
                    End If
                    If char_SOUND_ADDR = "" Then
                        SOUND_ADDR_INT_一括(0) = 0
                    Else
                        SOUND_ADDR_INT_一括(0) = Convert.ToInt32(char_SOUND_ADDR, 16)
                    End If

                    DB_TITLE_STR_一括 = char_DB_TITLE
                    Dim COPY_W As String = char_COPY_W1

                    If RadioButton_コピーライト_1.Checked Then
                        COPY_W = char_COPY_W1
                    ElseIf RadioButton_コピーライト_2.Checked Then
                        COPY_W = char_COPY_W1.Substring(0, 4)
                    ElseIf RadioButton_コピーライト_3.Checked Then
                        COPY_W = "(C) " & char_COPY_W1
                    ElseIf RadioButton_コピーライト_4.Checked Then
                        COPY_W = "(C) " & char_COPY_W1.Substring(0, 4)
                    End If

                    DB_COPYW_STR_一括 = COPY_W & " " & char_COPY_W2

                    DB_PCM_STR_一括 = char_PCM_USE

                    DB_ALL曲数_INT_一括 = Convert.ToInt32(char_残曲数, 16)
                    DB_BGM曲数_INT_一括 = Convert.ToInt32(char_残曲数_BGM, 16)
                    DB_SE曲数_INT_一括 = Convert.ToInt32(char_残曲数_SE, 16)

                    Do While True
                        ' An empty group field becomes "0", which never equals KAHI (1 or more),
                        ' so it ends the group.
                        If char_残曲真1_0 = "" Then char_残曲真1_0 = CStr(0)
                        ' Reading goes on while column 11 holds 1, 2, 3 and so on. With rows "1",
                        ' "2", "", the first two contribute and the third ends the group unused. A
                        ' matched row whose column holds anything other than "1" contributes
                        ' nothing.
                        If KAHI <> char_残曲真1_0 Then
                            sr.Close()
                            Exit Sub
                        End If

                        Dim LEN As Integer = char_Z_TOKU.Length
                        Dim MARK_LEN_CNT1 As Integer = 0

                        ' Rows with an empty command column add no commands but can still add a
                        ' patch.
                        If char_Z_TOKU.Length = 0 Then
                            'コマンドエリア3sp区切で作成
                            'コマンドコマンドエリアがない時は読まない
                        Else

                            For o As Integer = 0 To LEN - 3
                                If char_Z_TOKU.Substring(o, 3) = " C " OrElse
                                    char_Z_TOKU.Substring(o, 3) = "　C　" OrElse
                                    char_Z_TOKU.Substring(o, 3) = "　C " OrElse
                                    char_Z_TOKU.Substring(o, 3) = " C　" OrElse
                                    char_Z_TOKU.Substring(o, 3) = " X " OrElse
                                    char_Z_TOKU.Substring(o, 3) = "　X　" OrElse
                                    char_Z_TOKU.Substring(o, 3) = "　X " OrElse
                                    char_Z_TOKU.Substring(o, 3) = " X　" Then

                                    ReDim Preserve COM_一括(COMMAND_COUNT)
                                    COM_一括(COMMAND_COUNT) = Trim(char_Z_TOKU.Substring(MARK_LEN_CNT1, o - MARK_LEN_CNT1 + 1))
                                    COMMAND_COUNT = COMMAND_COUNT + 1
                                    MARK_LEN_CNT1 = o + 1
                                End If
                                If LEN - 3 = o Then
                                    ReDim Preserve COM_一括(COMMAND_COUNT)
                                    COM_一括(COMMAND_COUNT) = Trim(char_Z_TOKU.Substring(MARK_LEN_CNT1, o - MARK_LEN_CNT1 + 3))
                                    ' Unlike the single-row branch, the counter advances here, so
                                    ' the next row's commands are appended after these.
                                    COMMAND_COUNT = COMMAND_COUNT + 1
                                End If
                            Next

                        End If


                        ' Each row's patch is appended, keeping row order.
                        If Not char_PACH = "" Then
                            ReDim Preserve PACH_一括(PACH_COUNT)
                            PACH_一括(PACH_COUNT) = char_PACH
                            PACH_COUNT = PACH_COUNT + 1
                        End If

                        KAHI = KAHI + 1

                        ' Reaching the end of the resource ends the group; DB一致_一括 is already
                        ' True.
                        line = sr.ReadLine()
                        If IsNothing(line) Then
                            sr.Close()
                            Exit Sub
                        End If

                        ' The next row's fields are loaded without checking its CRC or flag
                        ' columns; only its group number decides whether it is used.
                        Dim strs2() As String = line.Split(CChar(vbTab))
                        char_DB_TAG_NO = strs2(0)
                        char_REAL_NO = strs2(1)
                        char_CRC_FULL = strs2(2)
                        char_CRC_HALF = strs2(3)
                        char_CRC_60 = strs2(4)
                        char_DB_TITLE = strs2(5)
                        char_DB_TITLE2 = strs2(6)
                        char_COPY_W2 = strs2(7)
                        char_COPY_W1 = strs2(8)
                        char_DB_TAG_NO2 = strs2(9)
                        char_PCM_USE = strs2(10)
                        char_残曲真1_0 = strs2(11)
                        char_残曲数 = strs2(12)
                        char_残曲数_BGM = strs2(13)
                        char_残曲数_SE = strs2(14)
                        char_LOAD_0809 = strs2(15)
                        char_INIT_0A0B = strs2(16)
                        char_PLAY_0C0D = strs2(17)
                        char_STACK_0E0F = strs2(18)
                        char_RST00_1011 = strs2(19)
                        char_RST08_1213 = strs2(20)
                        char_RST10_1415 = strs2(21)
                        char_RST18_1617 = strs2(22)
                        char_RST20_1819 = strs2(23)
                        char_RST28_1A1B = strs2(24)
                        char_RST30_1C1D = strs2(25)
                        char_RST38_1E1F = strs2(26)
                        char_BANK_FC_20 = strs2(27)
                        char_BANK_FD_21 = strs2(28)
                        char_BANK_FE_22 = strs2(29)
                        char_BANK_FF_23 = strs2(30)
                        char_VER_04 = strs2(31)
                        char_PAL_05 = strs2(32)
                        char_TYPE_28 = strs2(33)
                        char_SGC_SIZE = strs2(34)
                        char_SOUND_ADDR = strs2(35)
                        char_Z_TOKU = strs2(36)
                        char_PACH = strs2(37)

                    Loop
                End If

            End If

            ' Rows that do not match are skipped here.
            line = sr.ReadLine()

        Loop

        sr.Close()
        ' Reached only when no row matched. The file is then counted under database mismatch.
        DB一致_一括 = False
        作成NG_一括 = True

    End Sub

    '一括作成用MSG
    Public Sub LIST_MSG(ByVal LISTV As ListView, ByVal MSG As String)
        ' Each message is a single-column item, scrolled into view so the newest line shows.
        Dim myItems As New ListViewItem(New String() {MSG})
        LISTV.Items.Add(myItems)
        LISTV.EnsureVisible(LISTV.Items.Count - 1)
    End Sub

    'プログレスバー用サブルーチン1（変数の初期化、最大値、最小値の設定）
    Public Sub プログレスバー設定1(ByVal 下限 As Integer, ByVal 上限 As Integer)

        ' The range runs from 0 to the total number of files under the source folder.
        ProgressBar1.Value = 0
        ProgressBar1.Minimum = 下限
        ProgressBar1.Maximum = 上限
    End Sub

    'プログレスバー用サブルーチン2（進捗量の設定、プログレスバー表示）
    Public Sub プログレスバー設定2(ByVal 進捗量 As Integer)

        ' Each call advances by the given amount and lets the bar repaint during the batch.
        ProgressBar1.Step = 進捗量
        ProgressBar1.PerformStep()
        Application.DoEvents()

    End Sub

    'プログレスバー用サブルーチン3（プログレスバーを隠す）
    Public Sub プログレスバー設定3()
        ' Clears the bar once the batch is finished.
        ProgressBar1.Value = 0
    End Sub

    'ログコピー
    Private Sub コピークリップボードToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles コピークリップボードToolStripMenuItem.Click

        リストコピー(ListView_ログ, 1)

    End Sub


    ''' <summary>
    ''' For both the mismatch and duplicate menus, the copy happens as soon as the menu opens, not
    ''' when an item is chosen.
    ''' </summary>
    Private Sub ContextMenuStrip2_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip2.Opening

        リストコピー(ListView_DB不一致, 2)

    End Sub

    Private Sub ContextMenuStrip3_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip3.Opening

        リストコピー(ListView_重複, 3)

    End Sub

    ''' <summary>
    ''' L_No picks a heading: 2 for the mismatch list, 3 for duplicates, none otherwise. Each item's
    ''' first column becomes one CRLF-terminated line, and an empty list leaves the clipboard
    ''' unchanged.
    ''' </summary>
    Public Sub リストコピー(ByVal listV As ListView, ByVal L_No As Integer)

        If listV.Items.Count = 0 Then
            Exit Sub
        End If

        Dim copymsg As String = ""
        Dim copymsgALL As String = ""
        Dim copymsgtop As String = ""

        If L_No = 2 Then
            copymsgtop = "データベース不一致ファイル" & vbCrLf & vbCrLf

        ElseIf L_No = 3 Then
            copymsgtop = "重複ファイル" & vbCrLf & vbCrLf

        Else
            copymsgtop = ""
        End If

        For Each d As ListViewItem In listV.Items

            copymsg = d.SubItems(0).Text & vbCrLf
            copymsgALL = copymsgALL & copymsg

        Next

        Clipboard.SetText(copymsgtop & copymsgALL)

    End Sub

    ''' <summary>
    ''' Both radio buttons share this rule, since CheckedChanged fires on each of them: the BGM
    ''' suffix box is enabled only in BGM mode.
    ''' </summary>
    Private Sub RadioButton_曲種_ALL_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_曲種_ALL.CheckedChanged
        If (RadioButton_曲種_BGM.Checked) Then
            CheckBox_ファイル語尾_BGM.Enabled = True
        Else
            CheckBox_ファイル語尾_BGM.Enabled = False
        End If
    End Sub

    Private Sub RadioButton_曲種_BGM_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_曲種_BGM.CheckedChanged
        If (RadioButton_曲種_BGM.Checked) Then
            CheckBox_ファイル語尾_BGM.Enabled = True
        Else
            CheckBox_ファイル語尾_BGM.Enabled = False
        End If
    End Sub

    Private Sub ComboBox_ファイル語尾_曲数_DrawItem(sender As Object, e As DrawItemEventArgs) Handles ComboBox_ファイル語尾_曲数.DrawItem
        ' An index of -1 means there is no item to draw, so nothing is painted.
        If (e.Index >= 0) Then
            ' 項目の背景描画 
            e.DrawBackground()

            ' 項目の文字を描画するためのブラシを作成
            Dim point As New Drawing.SolidBrush(e.ForeColor)
            Dim sf As New Drawing.StringFormat

            ' 垂直方向の中央に文字を配置  
            sf.Alignment = Drawing.StringAlignment.Near
            sf.LineAlignment = Drawing.StringAlignment.Center

            ' 項目の文字を描く 
            e.Graphics.DrawString(ComboBox_ファイル語尾_曲数.Items(e.Index).ToString(), e.Font, point, e.Bounds, sf)
            ' A brush and format are created for every item drawn, so they are disposed here each
            ' time.
            point.Dispose()
            sf.Dispose()

            ' フォーカス枠の描画 
            e.DrawFocusRectangle()

        End If
    End Sub

    ''' <summary>
    ''' The label shows an example suffix for the chosen count style.
    ''' </summary>
    Private Sub ComboBox_ファイル語尾_曲数_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_ファイル語尾_曲数.SelectedIndexChanged
        If (ComboBox_ファイル語尾_曲数.SelectedIndex = 0) Then
            Label_語尾_曲数.Text = "(例：ファイル名 [曲数99])"
        Else
            Label_語尾_曲数.Text = "(例：ファイル名 [BGM50 SE49])"
        End If
    End Sub
End Class
