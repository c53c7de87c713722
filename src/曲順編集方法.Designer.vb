<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 曲順編集方法
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label_説明 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label_説明
        '
        Me.Label_説明.AutoSize = True
        Me.Label_説明.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label_説明.Location = New System.Drawing.Point(12, 12)
        Me.Label_説明.Name = "Label_説明"
        Me.Label_説明.TabIndex = 0
        Me.Label_説明.Text = "1. このツールで作成したSGCファイルをウィンドウにドロップします。" & vbCrLf & _
            "   (ほかのツールで作成したSGCファイルは編集できません)" & vbCrLf & _
            "2. 左の「現在曲順」に現在の曲順(トラック、S-No)が、" & vbCrLf & _
            "   「使用可能[S-No]」に使えるS-Noの範囲が表示されます。" & vbCrLf & _
            "3. [→]で現在の曲順を「曲順編集ボックス」にコピーします。" & vbCrLf & _
            "4. 「曲順編集ボックス」には1行に1つのS-Noを数字で入力します。" & vbCrLf & _
            "   (1から表示された最大値まで、255行まで)" & vbCrLf & _
            "5. カーソルのある行のトラックとS-Noが表示されます。" & vbCrLf & _
            "6. 右クリックでコピー、切り取り、貼り付け、元に戻すができます。" & vbCrLf & _
            "7. [編集ボックス クリア]で「曲順編集ボックス」を空にします。" & vbCrLf & _
            "8. [編集]で入力を確認し、「ファイル名 (S-No編集).sgc」として" & vbCrLf & _
            "   新しいファイルに保存します。ドロップしたファイルはそのままです。"
        '
        '曲順編集方法
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(440, 190)
        Me.Controls.Add(Me.Label_説明)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "曲順編集方法"
        Me.Text = "曲順編集方法"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label_説明 As System.Windows.Forms.Label
End Class
