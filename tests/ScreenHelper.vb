''' <summary>
''' テスト用の操作: ファイルのドロップ、モーダル画面への応答、作業フォルダ、Form1 と保存設定の準備。
''' </summary>
Friend Module 画面操作

    ''' <summary>
    ''' The sample ROMs sit in a data folder next to the test binaries.
    ''' </summary>
    Friend ReadOnly データ As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data")

    Friend Function 作業フォルダ() As String
        ' Each call gives a new, unique temp folder, so tests never share output; nothing here
        ' deletes it.
        Dim d As String = Path.Combine(Path.GetTempPath(), "gg_test_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(d)
        Return d
    End Function

    ''' <summary>コントロールの DragDrop を FileDrop のデータで起こす。</summary>
    Friend Sub ドロップ(ByVal 先 As Control, ByVal パス As String)
        Dim e As New DragEventArgs(New DataObject(DataFormats.FileDrop, New String() {パス}), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy)
        ' OnDragDrop is protected; calling it by reflection runs the control's DragDrop handlers
        ' without a real drag.
        GetType(Control).GetMethod("OnDragDrop", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(先, New Object() {e})
    End Sub

    ''' <summary>
    ''' 操作を実行し、その間に開いたモーダル画面に順に答えて、その題名を返す。答えはボタンの文字
    ''' ("OK"、"Yes" など)、保存ダイアログに入れるファイルのパス ("/" で終わるフォルダなら示された
    ''' 名前をそのフォルダに)、または画面を受け取る処理。答えが尽きた後の画面は閉じる。
    ''' </summary>
    Friend Function 答えながら(ByVal 操作 As Action, ByVal ParamArray 答え() As Object) As List(Of String)
        Dim 題名 As New List(Of String)
        Dim 済み As New HashSet(Of Form)
        ' A Windows Forms timer also ticks inside a modal dialog's message loop, so it keeps
        ' polling while 操作 waits in ShowDialog.
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick,
            Sub()
                For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                    ' 済み makes sure each dialog is answered once, even though it stays open across
                    ' several ticks.
                    If Not f.Modal OrElse Not f.Visible OrElse 済み.Contains(f) Then Continue For
                    済み.Add(f)
                    ' The answer is picked by how many dialogs came before; once the answers run
                    ' out it is Nothing, and the dialog is simply closed.
                    Dim 答 As Object = If(題名.Count < 答え.Length, 答え(題名.Count), Nothing)
                    題名.Add(f.Text)
                    ' BeginInvoke answers after this tick returns, so a nested dialog opened by
                    ' the answer does not block the polling.
                    f.BeginInvoke(New Action(Sub() 答える(f, 答)))
                Next
            End Sub
        t.Start()
        ' Finally stops the timer even when 操作 throws.
        Try
            操作()
        Finally
            t.Stop()
            t.Dispose()
        End Try
        Return 題名
    End Function

    Private Sub 答える(ByVal f As Form, ByVal 答 As Object)
        Dim 全部 As List(Of Control) = 子孫(f)
        If TypeOf 答 Is Action(Of Form) Then
            DirectCast(答, Action(Of Form))(f)
        ElseIf TypeOf 答 Is String AndAlso CStr(答).Contains("/") Then
            ' The first exact ComboBox in DropDown style is taken as the save dialog's file-name
            ' box.
            Dim 名前 As ComboBox = 全部.OfType(Of ComboBox).First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown)
            名前.Text = If(CStr(答).EndsWith("/"), CStr(答) & 名前.Text, CStr(答))
            全部.OfType(Of Button).First(Function(b) b.Text = "Save").PerformClick()
        ElseIf TypeOf 答 Is String Then
            全部.OfType(Of Button).First(Function(b) b.Text = CStr(答)).PerformClick()
        Else
            f.Close()
        End If
    End Sub

    ''' <summary>
    ''' This collects controls depth first, so controls nested in panels are found too.
    ''' </summary>
    Private Function 子孫(ByVal c As Control) As List(Of Control)
        Dim 一覧 As New List(Of Control)
        For Each 子 As Control In c.Controls
            一覧.Add(子)
            一覧.AddRange(子孫(子))
        Next
        Return 一覧
    End Function

    ''' <summary>起動と同じく Form1 の既定のインスタンスを開く。</summary>
    Friend Function 開く() As Form1
        ' The default instance is the same object as My.MyProject.Forms.Form1, so later code sees
        ' this form; DoEvents lets Load and the first paint run.
        Dim f As Form1 = My.MyProject.Forms.Form1
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>作成タブが固定フォルダにROMのファイル名で保存するように設定する。</summary>
    Friend Sub 固定フォルダに保存(ByVal フォルダ As String)
        With My.Settings
            .保存フォルダ選択 = False
            .保存フォルダ名 = フォルダ
            .ファイル名設定 = True
            .ファイル語尾_PCM = False
            .ファイル語尾_BGM = False
            .ファイル語尾_曲数1 = False
            .コピーライト = 0
        End With
    End Sub
End Module

''' <summary>テストごとに、開いた画面をすべて閉じる。</summary>
Public MustInherit Class 画面テスト
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        ' ToList copies the list because closing forms changes Application.OpenForms while it is
        ' being looped over.
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Close()
        Next
        Application.DoEvents()
    End Sub
End Class
