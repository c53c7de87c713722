<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class 起動Tests
    Inherits 画面テスト

    <Fact>
    Public Sub 日本語環境ではForm1が表示されて終了しない()
        ' Visible shows that the load step kept the form open in this culture.
        Dim f As Form1 = 開く()
        Assert.True(f.Visible)
        Assert.Equal(New Drawing.Size(402, 290), f.Size)
    End Sub
End Class
