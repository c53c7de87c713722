Public Class 保存設定

    Private Sub 保存設定_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'コンボボックス
        ComboBox_ファイル語尾_曲数.Items.Add("ALL数")
        ' Both items must exist before the settings below set SelectedIndex to 0 or 1, or that
        ' index would be out of range.
        ComboBox_ファイル語尾_曲数.Items.Add("BGM数/SE数")
        '保存フォルダ
        If My.Settings.保存フォルダ選択 Then
            ' Setting Checked raises this radio's CheckedChanged handler, so the path box and
            ' browse button start enabled or disabled to match the saved mode.
            RadioButton_ファルダ作成時.Checked = True
        Else
            RadioButton_フォルダ指定.Checked = True
        End If
        TextBox_フォルダ名.Text = My.Settings.保存フォルダ名
        ' Putting the caret at the end and scrolling to it keeps the tail of a long path visible.
        TextBox_フォルダ名.SelectionStart = TextBox_フォルダ名.Text.Length
        TextBox_フォルダ名.Focus()
        TextBox_フォルダ名.ScrollToCaret()

        'ファイル
        If My.Settings.ファイル名設定 Then
            RadioButton_file.Checked = True
        Else
            RadioButton_song.Checked = True
        End If
        If My.Settings.ファイル語尾_PCM Then
            CheckBox_ファイル語尾_PCM.Checked = True
        Else
            CheckBox_ファイル語尾_PCM.Checked = False
        End If
        If My.Settings.ファイル語尾_BGM Then
            CheckBox_ファイル語尾_BGM.Checked = True
        Else
            CheckBox_ファイル語尾_BGM.Checked = False
        End If
        If My.Settings.ファイル語尾_曲数1 Then
            CheckBox_ファイル語尾_曲数.Checked = True
        Else
            CheckBox_ファイル語尾_曲数.Checked = False
        End If
        ' True maps to index 0 ("ALL数") and False to index 1. Setting the index also raises
        ' SelectedIndexChanged, which fills in the example label.
        If My.Settings.ファイル語尾_曲数2 Then
            ComboBox_ファイル語尾_曲数.SelectedIndex = 0
        Else
            ComboBox_ファイル語尾_曲数.SelectedIndex = 1
        End If

        'コピーライト
        If My.Settings.コピーライト = 0 Then
            RadioButton_CR0.Checked = True
        ElseIf My.Settings.コピーライト = 1 Then
            RadioButton_CR1.Checked = True
        ElseIf My.Settings.コピーライト = 2 Then
            RadioButton_CR2.Checked = True
        ElseIf My.Settings.コピーライト = 3 Then
            RadioButton_CR3.Checked = True
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        'フォルダ
        If RadioButton_ファルダ作成時.Checked Then
            My.Settings.保存フォルダ選択 = True
        Else
            My.Settings.保存フォルダ選択 = False
        End If
        My.Settings.保存フォルダ名 = TextBox_フォルダ名.Text
        ' An empty path in specify mode falls back to folder-creation mode, though the empty text
        ' is still stored as the folder name.
        If RadioButton_フォルダ指定.Checked AndAlso TextBox_フォルダ名.Text = "" Then
            My.Settings.保存フォルダ選択 = True
        End If

        'ファイル
        If RadioButton_file.Checked Then
            My.Settings.ファイル名設定 = True
        Else
            My.Settings.ファイル名設定 = False
        End If
        If CheckBox_ファイル語尾_PCM.Checked Then
            My.Settings.ファイル語尾_PCM = True
        Else
            My.Settings.ファイル語尾_PCM = False
        End If
        If CheckBox_ファイル語尾_BGM.Checked Then
            My.Settings.ファイル語尾_BGM = True
        Else
            My.Settings.ファイル語尾_BGM = False
        End If
        If CheckBox_ファイル語尾_曲数.Checked Then
            My.Settings.ファイル語尾_曲数1 = True
        Else
            My.Settings.ファイル語尾_曲数1 = False
        End If
        If ComboBox_ファイル語尾_曲数.SelectedIndex = 0 Then
            My.Settings.ファイル語尾_曲数2 = True
        Else
            My.Settings.ファイル語尾_曲数2 = False
        End If

        'コピーライト
        If RadioButton_CR0.Checked Then
            My.Settings.コピーライト = 0
        ElseIf RadioButton_CR1.Checked Then
            My.Settings.コピーライト = 1
        ElseIf RadioButton_CR2.Checked Then
            My.Settings.コピーライト = 2
        ElseIf RadioButton_CR3.Checked Then
            My.Settings.コピーライト = 3
        End If

        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes without writing anything to My.Settings, so any changes made in the controls are
    ''' discarded.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Button_フォルダ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_フォルダ.Click
        Dim フォルダパス指定 As New System.Windows.Forms.FolderBrowserDialog

        フォルダパス指定.Description = "作成したSGCを保存するフォルダを指定してください。"
        フォルダパス指定.RootFolder = System.Environment.SpecialFolder.Desktop
        ' With an empty box the dialog starts at C:\, otherwise at whatever path is typed, even
        ' one that is not a real folder.
        If TextBox_フォルダ名.Text = "" Then
            フォルダパス指定.SelectedPath = "C:\"
        Else
            フォルダパス指定.SelectedPath = TextBox_フォルダ名.Text
        End If
        フォルダパス指定.ShowNewFolderButton = True
        ' The text is replaced only on OK, so cancelling the dialog keeps the previous path.
        If フォルダパス指定.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            TextBox_フォルダ名.Text = フォルダパス指定.SelectedPath
            TextBox_フォルダ名.SelectionStart = TextBox_フォルダ名.Text.Length
            TextBox_フォルダ名.Focus()
            TextBox_フォルダ名.ScrollToCaret()
        End If
    End Sub

    ''' <summary>
    ''' This handler only disables, when its radio becomes checked; the other mode's handler is the
    ''' one that re-enables the controls.
    ''' </summary>
    Private Sub RadioButton_ファルダ作成時_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_ファルダ作成時.CheckedChanged
        If RadioButton_ファルダ作成時.Checked Then
            Button_フォルダ.Enabled = False
            TextBox_フォルダ名.Enabled = False
        End If
    End Sub

    Private Sub RadioButton_フォルダ指定_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_フォルダ指定.CheckedChanged
        If RadioButton_フォルダ指定.Checked Then
            Button_フォルダ.Enabled = True
            TextBox_フォルダ名.Enabled = True
        End If
    End Sub

    Private Sub ComboBox_ファイル語尾_曲数_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles ComboBox_ファイル語尾_曲数.DrawItem
        ' Index is -1 when there is no item to draw, and drawing Items(-1) would throw.
        If e.Index < 0 Then Return
        e.DrawBackground()

        ' ブラシの作成。
        Dim b As Brush = New SolidBrush(e.ForeColor)

        ' フォーマットオブジェクトの作成。
        Dim sf As New StringFormat
        '文字の配置を指定する
        sf.Alignment = StringAlignment.Near     '左詰め
        sf.LineAlignment = StringAlignment.Center   '中央揃え

        e.Graphics.DrawString(ComboBox_ファイル語尾_曲数.Items(e.Index).ToString, _
                              e.Font, b, _
                              e.Bounds, _
                              sf)
        ' A new brush and StringFormat are made for each item drawn, so both are disposed before
        ' the handler returns.
        b.Dispose()
        sf.Dispose()
        e.DrawFocusRectangle()
    End Sub

    Private Sub ComboBox_ファイル語尾_曲数_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_ファイル語尾_曲数.SelectedIndexChanged
        ' Index 0 shows the total-count example. Any other index, including -1 for no selection,
        ' shows the BGM/SE example.
        If ComboBox_ファイル語尾_曲数.SelectedIndex = 0 Then
            Label_語尾_曲数.Text = "(例：ファイル名 [曲数99])"
        Else
            Label_語尾_曲数.Text = "(例：ファイル名 [BGM50 SE49])"
        End If
    End Sub
End Class
