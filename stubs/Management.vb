' スタブ: WMI (System.Management) の代わり。
' WMI は Windows のサービスでここでは使えないため (Mono の System.Management は NotImplementedException)、
' Form1_Load が呼ぶメンバーだけを持つ。Win32_OperatingSystem の OSLanguage は
' このマシンの UI カルチャ (CultureInfo.InstalledUICulture.LCID) から求める。
Namespace Global.System.Management

    Public Class ManagementClass
        Implements IDisposable

        Private ReadOnly クラス名 As String

        Public Sub New(ByVal path As String)
            クラス名 = path
        End Sub

        Public Function GetInstances() As ManagementObjectCollection
            Dim 一覧 As New List(Of ManagementObject)
            ' Only Win32_OperatingSystem yields an instance, holding just OSLanguage taken from
            ' the installed UI culture's LCID; the real WMI class queries Windows and returns
            ' instances for any class name.
            If クラス名 = "Win32_OperatingSystem" Then
                Dim os As New ManagementObject
                os.値("OSLanguage") = CUInt(Globalization.CultureInfo.InstalledUICulture.LCID)
                一覧.Add(os)
            End If
            Return New ManagementObjectCollection(一覧)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class ManagementObjectCollection
        Implements IEnumerable, IDisposable

        Private ReadOnly 一覧 As List(Of ManagementObject)

        Friend Sub New(ByVal objects As List(Of ManagementObject))
            一覧 = objects
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return 一覧.GetEnumerator()
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class ManagementObject
        Implements IDisposable

        Friend ReadOnly 値 As New Dictionary(Of String, Object)

        Default Public ReadOnly Property Item(ByVal propertyName As String) As Object
            Get
                Return 値(propertyName)
            End Get
        End Property

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class
End Namespace
