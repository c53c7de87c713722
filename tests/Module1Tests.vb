''' <summary>
''' Unit tests for Module1's helpers. CRC計算 gives eight-digit hex CRC-32 over an inclusive index
''' range. コマンド実行 runs only "C source,destination,length" hex copies. パッチ実行 writes hex bytes at one
''' address or over a range.
''' </summary>
Public Class Module1Tests

    <Fact>
    Public Sub CRC計算_既知の値と8桁の0埋めと範囲()
        Dim 数字 As Byte() = Text.Encoding.ASCII.GetBytes("123456789")
        ' CBF43926 is the standard CRC-32 check value for "123456789"; end index 8 covers all nine
        ' bytes.
        Assert.Equal("CBF43926", CRC計算(数字, 0, 8))
        Assert.Equal("0012D20A", CRC計算(Text.Encoding.ASCII.GetBytes("62"), 0, 1))
        Dim 前後付き As Byte() = Text.Encoding.ASCII.GetBytes("xx123456789yy")
        Assert.Equal("CBF43926", CRC計算(前後付き, 2, 10))
    End Sub

    <Fact>
    Public Sub コマンド実行_Cだけが写す()
        Dim R As Byte() = {10, 11, 12, 13, 14, 15}
        Dim C(7) As Byte
        コマンド実行("C 0002,0001,0003", C, R)
        ' The source is 2, the destination 1 and the length 3, so R(2..4) goes into C(1..3).
        Assert.Equal(New Byte() {0, 12, 13, 14, 0, 0, 0, 0}, C)

        Dim X(7) As Byte
        コマンド実行("X 0002,0001,0003", X, R)
        Assert.Equal(New Byte(7) {}, X)
    End Sub

    <Fact>
    Public Sub コマンド実行_不正な文字列は書く前に例外()
        Dim R As Byte() = {10, 11, 12, 13}
        Dim C(3) As Byte
        Assert.ThrowsAny(Of Exception)(Sub() コマンド実行("C 0000,0001", C, R))
        Assert.ThrowsAny(Of Exception)(Sub() コマンド実行("C 0000,0001,00G1", C, R))
        ' Neither bad string changed C.
        Assert.Equal(New Byte(3) {}, C)
    End Sub

    <Fact>
    Public Sub パッチ実行_範囲と1バイト()
        Dim C(7) As Byte
        パッチ実行("1-3[0A 0B 0C]", C)
        パッチ実行("6[FF]", C)
        Assert.Equal(New Byte() {0, &HA, &HB, &HC, 0, 0, &HFF, 0}, C)
    End Sub
End Class
