''' <summary>
''' Lists the PSG and FM commands and patches in two list views when the fetch button is clicked.
''' The command view is filled from COM and COM_FM and the patch view from PACH and PACH_FM, each
''' row tagged "PSG" or "FM" in its first column. Both views are cleared first, so repeated clicks
''' never duplicate rows. Each label then shows the combined count for its view.
''' </summary>
Public Class コマンドパッチ


    Private Sub Button_取得_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_取得.Click
        'リストビューの初期化
        ListView_コマンド.Items.Clear()
        ListView_パッチ.Items.Clear()
        'PSG
        Dim C As Integer = COM.Length
        For i = 0 To C - 1
            Dim L(1) As String
            L(0) = "PSG"
            L(1) = COM(i)
            ListView_コマンド.Items.Add(New ListViewItem(L))
        Next
        'FM
        Dim J As Integer = COM_FM.Length
        For i = 0 To J - 1
            Dim l(1) As String
            l(0) = "FM"
            l(1) = COM_FM(i)
            ListView_コマンド.Items.Add(New ListViewItem(l))
        Next
        'ラベル
        Label_COM.Text = "コマンド数：" & C + J
        'PSG
        Dim K As Integer = PACH.Length
        ' Only the first element decides: if it is empty, no PSG rows are added and K counts 0,
        ' even when later elements hold text.
        If PACH(0) = "" Then 'PACH配列にデータが入っているか '配列の上限を０にする'
            K = 0 '　１個目の配列に何もなかったら、配列は空っぽ　'
        Else
            For i = 0 To K - 1
                Dim M(1) As String
                M(0) = "PSG"
                M(1) = PACH(i)
                ListView_パッチ.Items.Add(New ListViewItem(M))
            Next
        End If
        'FM
        Dim G As Integer = PACH_FM.Length
        ' Same rule for FM patches; for example, with 2 PSG patches and an empty first FM entry,
        ' the label shows 2.
        If PACH_FM(0) = "" Then 'PACH配列にデータが入っているか '配列の上限を０にする'
            G = 0 '　１個目の配列に何もなかったら、配列は空っぽ　'
        Else
            For i = 0 To G - 1
                Dim L(1) As String
                L(0) = "FM"
                L(1) = PACH_FM(i)
                ListView_パッチ.Items.Add(New ListViewItem(L))
            Next
        End If
        'ラベル
        Label_PACH.Text = "パッチ数：" & K + G
    End Sub
End Class
