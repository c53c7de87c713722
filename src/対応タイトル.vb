Imports System.IO
Public Class 対応タイトル
    Private Sub 対応タイトル_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' BeginUpdate holds repainting while every row is added; the matching EndUpdate after the
        ' loop lets the list draw once.
        ListView_KSS.BeginUpdate()

        Dim srTitle As StringReader
        ' The title table is an embedded text resource with one tab-separated record per line.
        srTitle = New StringReader(My.Resources.GG_sgc)

        Dim strLine As String
        ' The first ReadLine discards the header row, and the second fetches the first data
        ' record.
        strLine = srTitle.ReadLine
        strLine = srTitle.ReadLine

        Dim Supported As String
        Dim Title As String
        Dim Manufacturer As String
        Dim SaleDate As String
        Dim Model As String
        Dim BGM As String
        Dim SE As String
        Dim PCM As String
        Dim ALL As String

        ' i counts only listed rows, so numbering stays gapless however many unsupported rows are
        ' skipped between them.
        Dim i As Integer = 1
        Dim strCnt As String = ""
        Do Until IsNothing(strLine)
            ' Each record must have at least 38 tab fields, or reading DataArray(37) throws
            ' IndexOutOfRangeException.
            Dim DataArray() As String = strLine.Split(vbTab)

            Dim IndexNo As String = DataArray(0)
            Supported = DataArray(1)
            Dim CRC1 As String = DataArray(2)
            Dim CRC2 As String = DataArray(3)
            Dim CRC3 As String = DataArray(4)
            Title = DataArray(5)
            Dim Title2 As String = DataArray(6)
            Manufacturer = DataArray(7)
            SaleDate = DataArray(8)
            Model = DataArray(9)
            PCM = DataArray(10)
            Dim PartNo As String = DataArray(11)
            ALL = DataArray(12)
            BGM = DataArray(13)
            SE = DataArray(14)
            Dim LoadAddr As String = DataArray(15)
            Dim InitAddr As String = DataArray(16)
            Dim PlayAddr As String = DataArray(17)

            Dim StackAddr As String = DataArray(18)
            Dim RST00 As String = DataArray(19)
            Dim RST08 As String = DataArray(20)
            Dim RST10 As String = DataArray(21)

            Dim RST18 As String = DataArray(22)
            Dim RST20 As String = DataArray(23)
            Dim RST28 As String = DataArray(24)
            Dim RST30 As String = DataArray(25)

            Dim RST38 As String = DataArray(26)
            Dim BankFC As String = DataArray(27)
            Dim BankFD As String = DataArray(28)
            Dim BankFE As String = DataArray(29)
            Dim BankFF As String = DataArray(30)
            Dim Ver As String = DataArray(31)
            Dim Pal As String = DataArray(32)
            Dim SystemType As String = DataArray(33)
            Dim SgcSize As String = DataArray(34)

            Dim SoundAddr As String = DataArray(35)
            Dim Commands As String = DataArray(36)
            Dim Patches As String = DataArray(37)


            ' Only rows whose second field is "〇" are listed.
            If Supported = "〇" Then
                ' Padding to four digits keeps the number column in order even when compared as
                ' text, e.g. 7 becomes "0007", which sorts before "0012".
                strCnt = i.ToString.PadLeft(4, "0")
                ' ALL, BGM and SE are stored as hexadecimal text, e.g. "1A" becomes 26; text that
                ' is not valid hex throws here.
                Dim iALL As Integer = System.Convert.ToInt32(ALL, 16)
                Dim iBGM As Integer = System.Convert.ToInt32(BGM, 16)
                Dim iSE As Integer = System.Convert.ToInt32(SE, 16)

                ' The integers become decimal strings in the item, and their positions 2 to 4 are
                ' the columns the comparer compares as numbers.
                Dim Lvstr() As String = {strCnt, Title, iBGM, iSE, iALL, PCM, Model, Manufacturer, SaleDate}

                Dim lvitem As New ListViewItem(Lvstr)

                ListView_KSS.Items.Add(lvitem)

                i += 1
            End If

            ' ReadLine returns Nothing after the last line, which ends the loop.
            strLine = srTitle.ReadLine

        Loop

        srTitle.Close()

        'リストに対応タイトルの一覧を表示
        ListView_KSS.EndUpdate()
        ' This needs at least one listed row, since Items(0) throws on an empty list.
        ListView_KSS.Items(0).Selected = True
        ListView_KSS.Select()

    End Sub

    ''ColumnHeaderをクリックした時の動作
    Private Sub ListView_KSS_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListView_KSS.ColumnClick
        ' Static keeps one flag per column (indices 0 to 8) across clicks, so each column toggles
        ' on its own: the first click sorts ascending, the next descending.
        Static OderFlg(8) As Integer

        If OderFlg(e.Column) = 0 Then
            ' Assigning a new sorter makes the ListView re-sort its items at once.
            Me.ListView_KSS.ListViewItemSorter = New ListViewItemComparer(e.Column, 0)
            OderFlg(e.Column) = 1
        Else
            Me.ListView_KSS.ListViewItemSorter = New ListViewItemComparer(e.Column, 1)
            OderFlg(e.Column) = 0
        End If

    End Sub

    ''クラスの定義
    Public Class ListViewItemComparer
        Implements System.Collections.IComparer
        ''' <summary>
        ''' col is the subitem index compared, and sort chooses the direction: 0 is ascending and
        ''' any other value is descending.
        ''' </summary>
        Private col As Integer
        Private sort As Integer

        ''' <summary>
        ''' Without arguments the comparer sorts column 0 ascending.
        ''' </summary>
        Public Sub New()

            col = 0
            sort = 0
        End Sub

        Public Sub New(ByVal column As Integer, sortflg As Integer)

            col = column
            sort = sortflg
        End Sub

        ''' <summary>
        ''' Columns are compared as text with culture rules, except the count columns BGM, SE and
        ''' ALL (2 to 4), which are compared as numbers so that 9 sorts before 10.
        ''' </summary>
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
            Dim returnVal As Integer
            If sort = 0 Then
                returnVal = 値比較(DirectCast(x, ListViewItem).SubItems(col).Text, DirectCast(y, ListViewItem).SubItems(col).Text)
            Else
                ' Negating the result of 値比較 reverses the order for descending sorts.
                returnVal = -値比較(DirectCast(x, ListViewItem).SubItems(col).Text, DirectCast(y, ListViewItem).SubItems(col).Text)
            End If
            Return returnVal
        End Function

        Private Function 値比較(ByVal a As String, ByVal b As String) As Integer
            If col >= 2 AndAlso col <= 4 Then
                ' CInt parses the decimal strings written at load, e.g. "9" vs "10" gives -1.
                Return CInt(a).CompareTo(CInt(b))
            End If
            Return String.Compare(a, b)
        End Function
    End Class
End Class
