' Provides CRC-32 checksums over byte ranges and in-place edits of byte arrays driven by short hex
' text commands. CRC計算 builds the shared CRC32Table on its first call, then folds the bytes
' through it. コマンド実行 parses a "C" copy command and copies a block from one array into another.
' パッチ実行 parses an address or address range with bracketed hex bytes and writes them into the
' target array. ST2_INT1 parses a hex substring into an Integer.
Imports System.Management

Module Module1
    ''' <summary>
    ''' Holds 256 entries, all zero until SetCRC32Table runs. CRC計算 takes a zero in entry 1 to mean
    ''' the table has not been built yet.
    ''' </summary>
    Public CRC32Table As Integer() = New Integer(255) {}
    Public COM() As String
    Public PACH() As String

    Public COM_一括() As String
    Public PACH_一括() As String

    Public COM_FM() As String = {}
    Public PACH_FM() As String = {""}


    ''' <summary>
    ''' Fills every entry of CRC32Table with fixed constants indexed by byte value. Literals with
    ''' the top bit set are stored as negative Integers, so CRC計算 has to mask after shifting.
    ''' </summary>
    Public Sub SetCRC32Table()
        CRC32Table(&H0) = &H0
        CRC32Table(&H1) = &H77073096
        CRC32Table(&H2) = &HEE0E612C
        CRC32Table(&H3) = &H990951BA
        CRC32Table(&H4) = &H76DC419
        CRC32Table(&H5) = &H706AF48F
        CRC32Table(&H6) = &HE963A535
        CRC32Table(&H7) = &H9E6495A3
        CRC32Table(&H8) = &HEDB8832
        CRC32Table(&H9) = &H79DCB8A4
        CRC32Table(&HA) = &HE0D5E91E
        CRC32Table(&HB) = &H97D2D988
        CRC32Table(&HC) = &H9B64C2B
        CRC32Table(&HD) = &H7EB17CBD
        CRC32Table(&HE) = &HE7B82D07
        CRC32Table(&HF) = &H90BF1D91
        CRC32Table(&H10) = &H1DB71064
        CRC32Table(&H11) = &H6AB020F2
        CRC32Table(&H12) = &HF3B97148
        CRC32Table(&H13) = &H84BE41DE
        CRC32Table(&H14) = &H1ADAD47D
        CRC32Table(&H15) = &H6DDDE4EB
        CRC32Table(&H16) = &HF4D4B551
        CRC32Table(&H17) = &H83D385C7
        CRC32Table(&H18) = &H136C9856
        CRC32Table(&H19) = &H646BA8C0
        CRC32Table(&H1A) = &HFD62F97A
        CRC32Table(&H1B) = &H8A65C9EC
        CRC32Table(&H1C) = &H14015C4F
        CRC32Table(&H1D) = &H63066CD9
        CRC32Table(&H1E) = &HFA0F3D63
        CRC32Table(&H1F) = &H8D080DF5
        CRC32Table(&H20) = &H3B6E20C8
        CRC32Table(&H21) = &H4C69105E
        CRC32Table(&H22) = &HD56041E4
        CRC32Table(&H23) = &HA2677172
        CRC32Table(&H24) = &H3C03E4D1
        CRC32Table(&H25) = &H4B04D447
        CRC32Table(&H26) = &HD20D85FD
        CRC32Table(&H27) = &HA50AB56B
        CRC32Table(&H28) = &H35B5A8FA
        CRC32Table(&H29) = &H42B2986C
        CRC32Table(&H2A) = &HDBBBC9D6
        CRC32Table(&H2B) = &HACBCF940
        CRC32Table(&H2C) = &H32D86CE3
        CRC32Table(&H2D) = &H45DF5C75
        CRC32Table(&H2E) = &HDCD60DCF
        CRC32Table(&H2F) = &HABD13D59
        CRC32Table(&H30) = &H26D930AC
        CRC32Table(&H31) = &H51DE003A
        CRC32Table(&H32) = &HC8D75180
        CRC32Table(&H33) = &HBFD06116
        CRC32Table(&H34) = &H21B4F4B5
        CRC32Table(&H35) = &H56B3C423
        CRC32Table(&H36) = &HCFBA9599
        CRC32Table(&H37) = &HB8BDA50F
        CRC32Table(&H38) = &H2802B89E
        CRC32Table(&H39) = &H5F058808
        CRC32Table(&H3A) = &HC60CD9B2
        CRC32Table(&H3B) = &HB10BE924
        CRC32Table(&H3C) = &H2F6F7C87
        CRC32Table(&H3D) = &H58684C11
        CRC32Table(&H3E) = &HC1611DAB
        CRC32Table(&H3F) = &HB6662D3D
        CRC32Table(&H40) = &H76DC4190
        CRC32Table(&H41) = &H1DB7106
        CRC32Table(&H42) = &H98D220BC
        CRC32Table(&H43) = &HEFD5102A
        CRC32Table(&H44) = &H71B18589
        CRC32Table(&H45) = &H6B6B51F
        CRC32Table(&H46) = &H9FBFE4A5
        CRC32Table(&H47) = &HE8B8D433
        CRC32Table(&H48) = &H7807C9A2
        CRC32Table(&H49) = &HF00F934
        CRC32Table(&H4A) = &H9609A88E
        CRC32Table(&H4B) = &HE10E9818
        CRC32Table(&H4C) = &H7F6A0DBB
        CRC32Table(&H4D) = &H86D3D2D
        CRC32Table(&H4E) = &H91646C97
        CRC32Table(&H4F) = &HE6635C01
        CRC32Table(&H50) = &H6B6B51F4
        CRC32Table(&H51) = &H1C6C6162
        CRC32Table(&H52) = &H856530D8
        CRC32Table(&H53) = &HF262004E
        CRC32Table(&H54) = &H6C0695ED
        CRC32Table(&H55) = &H1B01A57B
        CRC32Table(&H56) = &H8208F4C1
        CRC32Table(&H57) = &HF50FC457
        CRC32Table(&H58) = &H65B0D9C6
        CRC32Table(&H59) = &H12B7E950
        CRC32Table(&H5A) = &H8BBEB8EA
        CRC32Table(&H5B) = &HFCB9887C
        CRC32Table(&H5C) = &H62DD1DDF
        CRC32Table(&H5D) = &H15DA2D49
        CRC32Table(&H5E) = &H8CD37CF3
        CRC32Table(&H5F) = &HFBD44C65
        CRC32Table(&H60) = &H4DB26158
        CRC32Table(&H61) = &H3AB551CE
        CRC32Table(&H62) = &HA3BC0074
        CRC32Table(&H63) = &HD4BB30E2
        CRC32Table(&H64) = &H4ADFA541
        CRC32Table(&H65) = &H3DD895D7
        CRC32Table(&H66) = &HA4D1C46D
        CRC32Table(&H67) = &HD3D6F4FB
        CRC32Table(&H68) = &H4369E96A
        CRC32Table(&H69) = &H346ED9FC
        CRC32Table(&H6A) = &HAD678846
        CRC32Table(&H6B) = &HDA60B8D0
        CRC32Table(&H6C) = &H44042D73
        CRC32Table(&H6D) = &H33031DE5
        CRC32Table(&H6E) = &HAA0A4C5F
        CRC32Table(&H6F) = &HDD0D7CC9
        CRC32Table(&H70) = &H5005713C
        CRC32Table(&H71) = &H270241AA
        CRC32Table(&H72) = &HBE0B1010
        CRC32Table(&H73) = &HC90C2086
        CRC32Table(&H74) = &H5768B525
        CRC32Table(&H75) = &H206F85B3
        CRC32Table(&H76) = &HB966D409
        CRC32Table(&H77) = &HCE61E49F
        CRC32Table(&H78) = &H5EDEF90E
        CRC32Table(&H79) = &H29D9C998
        CRC32Table(&H7A) = &HB0D09822
        CRC32Table(&H7B) = &HC7D7A8B4
        CRC32Table(&H7C) = &H59B33D17
        CRC32Table(&H7D) = &H2EB40D81
        CRC32Table(&H7E) = &HB7BD5C3B
        CRC32Table(&H7F) = &HC0BA6CAD
        CRC32Table(&H80) = &HEDB88320
        CRC32Table(&H81) = &H9ABFB3B6
        CRC32Table(&H82) = &H3B6E20C
        CRC32Table(&H83) = &H74B1D29A
        CRC32Table(&H84) = &HEAD54739
        CRC32Table(&H85) = &H9DD277AF
        CRC32Table(&H86) = &H4DB2615
        CRC32Table(&H87) = &H73DC1683
        CRC32Table(&H88) = &HE3630B12
        CRC32Table(&H89) = &H94643B84
        CRC32Table(&H8A) = &HD6D6A3E
        CRC32Table(&H8B) = &H7A6A5AA8
        CRC32Table(&H8C) = &HE40ECF0B
        CRC32Table(&H8D) = &H9309FF9D
        CRC32Table(&H8E) = &HA00AE27
        CRC32Table(&H8F) = &H7D079EB1
        CRC32Table(&H90) = &HF00F9344
        CRC32Table(&H91) = &H8708A3D2
        CRC32Table(&H92) = &H1E01F268
        CRC32Table(&H93) = &H6906C2FE
        CRC32Table(&H94) = &HF762575D
        CRC32Table(&H95) = &H806567CB
        CRC32Table(&H96) = &H196C3671
        CRC32Table(&H97) = &H6E6B06E7
        CRC32Table(&H98) = &HFED41B76
        CRC32Table(&H99) = &H89D32BE0
        CRC32Table(&H9A) = &H10DA7A5A
        CRC32Table(&H9B) = &H67DD4ACC
        CRC32Table(&H9C) = &HF9B9DF6F
        CRC32Table(&H9D) = &H8EBEEFF9
        CRC32Table(&H9E) = &H17B7BE43
        CRC32Table(&H9F) = &H60B08ED5
        CRC32Table(&HA0) = &HD6D6A3E8
        CRC32Table(&HA1) = &HA1D1937E
        CRC32Table(&HA2) = &H38D8C2C4
        CRC32Table(&HA3) = &H4FDFF252
        CRC32Table(&HA4) = &HD1BB67F1
        CRC32Table(&HA5) = &HA6BC5767
        CRC32Table(&HA6) = &H3FB506DD
        CRC32Table(&HA7) = &H48B2364B
        CRC32Table(&HA8) = &HD80D2BDA
        CRC32Table(&HA9) = &HAF0A1B4C
        CRC32Table(&HAA) = &H36034AF6
        CRC32Table(&HAB) = &H41047A60
        CRC32Table(&HAC) = &HDF60EFC3
        CRC32Table(&HAD) = &HA867DF55
        CRC32Table(&HAE) = &H316E8EEF
        CRC32Table(&HAF) = &H4669BE79
        CRC32Table(&HB0) = &HCB61B38C
        CRC32Table(&HB1) = &HBC66831A
        CRC32Table(&HB2) = &H256FD2A0
        CRC32Table(&HB3) = &H5268E236
        CRC32Table(&HB4) = &HCC0C7795
        CRC32Table(&HB5) = &HBB0B4703
        CRC32Table(&HB6) = &H220216B9
        CRC32Table(&HB7) = &H5505262F
        CRC32Table(&HB8) = &HC5BA3BBE
        CRC32Table(&HB9) = &HB2BD0B28
        CRC32Table(&HBA) = &H2BB45A92
        CRC32Table(&HBB) = &H5CB36A04
        CRC32Table(&HBC) = &HC2D7FFA7
        CRC32Table(&HBD) = &HB5D0CF31
        CRC32Table(&HBE) = &H2CD99E8B
        CRC32Table(&HBF) = &H5BDEAE1D
        CRC32Table(&HC0) = &H9B64C2B0
        CRC32Table(&HC1) = &HEC63F226
        CRC32Table(&HC2) = &H756AA39C
        CRC32Table(&HC3) = &H26D930A
        CRC32Table(&HC4) = &H9C0906A9
        CRC32Table(&HC5) = &HEB0E363F
        CRC32Table(&HC6) = &H72076785
        CRC32Table(&HC7) = &H5005713
        CRC32Table(&HC8) = &H95BF4A82
        CRC32Table(&HC9) = &HE2B87A14
        CRC32Table(&HCA) = &H7BB12BAE
        CRC32Table(&HCB) = &HCB61B38
        CRC32Table(&HCC) = &H92D28E9B
        CRC32Table(&HCD) = &HE5D5BE0D
        CRC32Table(&HCE) = &H7CDCEFB7
        CRC32Table(&HCF) = &HBDBDF21
        CRC32Table(&HD0) = &H86D3D2D4
        CRC32Table(&HD1) = &HF1D4E242
        CRC32Table(&HD2) = &H68DDB3F8
        CRC32Table(&HD3) = &H1FDA836E
        CRC32Table(&HD4) = &H81BE16CD
        CRC32Table(&HD5) = &HF6B9265B
        CRC32Table(&HD6) = &H6FB077E1
        CRC32Table(&HD7) = &H18B74777
        CRC32Table(&HD8) = &H88085AE6
        CRC32Table(&HD9) = &HFF0F6A70
        CRC32Table(&HDA) = &H66063BCA
        CRC32Table(&HDB) = &H11010B5C
        CRC32Table(&HDC) = &H8F659EFF
        CRC32Table(&HDD) = &HF862AE69
        CRC32Table(&HDE) = &H616BFFD3
        CRC32Table(&HDF) = &H166CCF45
        CRC32Table(&HE0) = &HA00AE278
        CRC32Table(&HE1) = &HD70DD2EE
        CRC32Table(&HE2) = &H4E048354
        CRC32Table(&HE3) = &H3903B3C2
        CRC32Table(&HE4) = &HA7672661
        CRC32Table(&HE5) = &HD06016F7
        CRC32Table(&HE6) = &H4969474D
        CRC32Table(&HE7) = &H3E6E77DB
        CRC32Table(&HE8) = &HAED16A4A
        CRC32Table(&HE9) = &HD9D65ADC
        CRC32Table(&HEA) = &H40DF0B66
        CRC32Table(&HEB) = &H37D83BF0
        CRC32Table(&HEC) = &HA9BCAE53
        CRC32Table(&HED) = &HDEBB9EC5
        CRC32Table(&HEE) = &H47B2CF7F
        CRC32Table(&HEF) = &H30B5FFE9
        CRC32Table(&HF0) = &HBDBDF21C
        CRC32Table(&HF1) = &HCABAC28A
        CRC32Table(&HF2) = &H53B39330
        CRC32Table(&HF3) = &H24B4A3A6
        CRC32Table(&HF4) = &HBAD03605
        CRC32Table(&HF5) = &HCDD70693
        CRC32Table(&HF6) = &H54DE5729
        CRC32Table(&HF7) = &H23D967BF
        CRC32Table(&HF8) = &HB3667A2E
        CRC32Table(&HF9) = &HC4614AB8
        CRC32Table(&HFA) = &H5D681B02
        CRC32Table(&HFB) = &H2A6F2B94
        CRC32Table(&HFC) = &HB40BBE37
        CRC32Table(&HFD) = &HC30C8EA1
        CRC32Table(&HFE) = &H5A05DF1B
        CRC32Table(&HFF) = &H2D02EF8D
    End Sub
    ''' <summary>
    ''' Computes a CRC over DATA from CRC_STRAT to CRC_END, both ends inclusive, and returns it as 8
    ''' uppercase hex digits. If CRC_STRAT is greater than CRC_END, the loop is skipped: -1 Xor -1
    ''' gives 0, so the result is "00000000".
    ''' </summary>
    Public Function CRC計算(ByVal DATA() As Byte, ByVal CRC_STRAT As Integer, ByVal CRC_END As Integer) As String
        Dim ret As String

        'テーブル未作成なら作成
        If CRC32Table(1) = 0 Then SetCRC32Table()
        ' -1 sets all 32 bits, so the running value starts as FFFFFFFF.
        Dim crc As Integer = -1
        Dim i As Integer
        Dim index As Integer
        For i = CRC_STRAT To CRC_END
            ' In VB, Xor binds more loosely than And, so this is DATA(i) Xor (crc And &HFF). It
            ' pairs the incoming byte with the low byte of the running value to pick a table entry
            ' from 0 to 255.
            index = DATA(i) Xor crc And &HFF
            ' Performs a logical right shift by 8. Clearing the low byte first makes the \ &H100
            ' division exact on negative values, and the And &HFFFFFF removes the sign bits that
            ' the division copies in. For example, FFFFFFFF becomes FFFFFF00, then FFFFFFFF after
            ' dividing, then 00FFFFFF, which is then Xored with the table entry.
            crc = (crc And &HFFFFFF00) \ &H100 And &HFFFFFF Xor CRC32Table(index) '符号なし整数へ変換してからシフト
        Next
        ' Inverts every bit of the running value to give the final checksum.
        crc = crc Xor -1
        ' Hex drops leading zeros, so "1A" is padded to "0000001A" to keep the width at 8.
        ret = Hex(crc)
        If Len(ret) < 8 Then
            ret = New String("0"c, 8 - Len(ret)) & ret
        End If

        If DATA.Length = 0 Then
            Return "00000000"
        Else
            Return ret
        End If
    End Function
    ''' <summary>
    ''' Expects the format X?src,dst,size with all three numbers in hex. Index 0 holds the command
    ''' letter, and index 1 is skipped whatever it contains. For example, "C:1A,40,10" copies 16
    ''' bytes, R_FILE(26..41), into C_FILE(64..79). All three numbers are parsed before the letter
    ''' is checked, so malformed numbers throw for any command letter.
    ''' </summary>
    Public Sub コマンド実行(ByVal コマンド文字列 As String, ByVal C_FILE() As Byte, ByVal R_FILE() As Byte)
        Dim コマンド As String = コマンド文字列.Substring(0, 1)
        Dim 変数LENGTH As Integer = コマンド文字列.Length
        ' There are only two slots, so exactly two commas are needed. A third comma throws
        ' IndexOutOfRangeException in the loop below, and fewer than two leaves zeros that break
        ' the Substring calls.
        Dim カンマ位置(1) As Integer
        Dim カンマ数 As Integer = 0
        For i = 0 To 変数LENGTH - 1
            If (コマンド文字列.Substring(i, 1) = ",") Then
                カンマ位置(カンマ数) = i
                カンマ数 += 1
            End If
        Next i
        ' The source offset runs from index 2 up to the first comma. The destination lies between
        ' the two commas, and the size runs to the end of the string.
        Dim 参照_S As Integer = Convert.ToInt32(コマンド文字列.Substring(2, カンマ位置(0) - 2), 16)
        Dim 代入_S As Integer = Convert.ToInt32(コマンド文字列.Substring(カンマ位置(0) + 1, カンマ位置(1) - カンマ位置(0) - 1), 16)
        Dim サイズ As Integer = Convert.ToInt32(コマンド文字列.Substring(カンマ位置(1) + 1, 変数LENGTH - カンマ位置(1) - 1), 16)
        ' Only "C" performs an action. Any other letter parses and then does nothing. A size of 0
        ' copies nothing.
        If (コマンド = "C") Then
            For i = 0 To サイズ - 1
                C_FILE(代入_S + i) = R_FILE(参照_S + i)
            Next i
        End If
    End Sub
    ''' <summary>
    ''' Accepts either "addr[XX]" for a single byte or "start-end[XX XX ...]" for an inclusive
    ''' range, with addresses and bytes in hex. For example, "100-102[AA BB CC]" writes AA, BB and
    ''' CC to C_FILE(256..258). The closing bracket is never checked.
    ''' </summary>
    Public Sub パッチ実行(ByVal パッチ文字列 As String, ByVal C_FILE() As Byte)


        Dim パッチ文字列_LENGTH As Integer = パッチ文字列.Length
        Dim 範囲指定 As Boolean = False
        Dim ハイフン位置, カッコ位置, データ位置, 開始アドレス As Integer
        Dim DATA(0) As Byte
        Dim 終了アドレス As Integer
        ' Only the first "-" counts. Without one, the string is treated as a single address.
        For i = 0 To パッチ文字列_LENGTH - 1
            If パッチ文字列.Substring(i, 1) = "-" Then
                ハイフン位置 = i
                範囲指定 = True
                Exit For
            End If
        Next i
        ' A "[" is required. The data starts at the character right after it.
        For i = 0 To パッチ文字列_LENGTH - 1
            If パッチ文字列.Substring(i, 1) = "[" Then
                カッコ位置 = i
                データ位置 = i + 1
                Exit For
            End If
        Next i
        Dim SIZE As Integer
        ' SIZE is derived from the address range, not from the number of bytes given between the
        ' brackets. If fewer bytes are supplied than the range needs, Substring throws.
        If 範囲指定 = True Then

            開始アドレス = Convert.ToInt32(パッチ文字列.Substring(0, ハイフン位置), 16)
            終了アドレス = Convert.ToInt32(パッチ文字列.Substring(ハイフン位置 + 1, カッコ位置 - ハイフン位置 - 1), 16)
            SIZE = 終了アドレス - 開始アドレス + 1
        Else

            開始アドレス = Convert.ToInt32(パッチ文字列.Substring(0, カッコ位置), 16)
            終了アドレス = 開始アドレス
            SIZE = 1
        End If
        ' Replaces the placeholder one-byte array with one sized to hold SIZE bytes.
        ReDim DATA(SIZE - 1)
        For j = 0 To SIZE - 1
            ' Each byte is two hex digits followed by one separator character of any kind, hence
            ' the step of 3. Two hex digits always fit the 0–255 range of Byte.
            DATA(j) = Convert.ToInt32(パッチ文字列.Substring(データ位置, 2), 16)
            データ位置 = データ位置 + 3
        Next j
        Dim 変数i As Integer = 0

        ' Writes are in place and in address order. Indices outside C_FILE throw.
        For dd = 開始アドレス To 終了アドレス
            C_FILE(dd) = DATA(変数i)
            変数i = 変数i + 1
        Next dd

    End Sub
    ''' <summary>
    ''' Parses 抜き取り2 characters starting at index 抜き取り1 as hex. The second argument is a length, not
    ''' an end index, so ST2_INT1("AB12FF", 2, 2) reads "12" and returns 18.
    ''' </summary>
    Public Function ST2_INT1(ByVal 文字列 As String, 抜き取り1 As Integer, 抜き取り2 As Integer) As Integer

        Return Convert.ToInt32(文字列.Substring(抜き取り1, 抜き取り2), 16)

    End Function


End Module
