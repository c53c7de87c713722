<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class メドレーゴエモン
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(メドレーゴエモン))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox_ROM1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox_ROM2 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox_ROM3 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBox_ROM4 = New System.Windows.Forms.TextBox()
        Me.Button_作成 = New System.Windows.Forms.Button()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.Label_コメント = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(142, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "がんばれゴエモン からくり道中"
        '
        'TextBox_ROM1
        '
        Me.TextBox_ROM1.Location = New System.Drawing.Point(12, 26)
        Me.TextBox_ROM1.Name = "TextBox_ROM1"
        Me.TextBox_ROM1.ReadOnly = True
        Me.TextBox_ROM1.Size = New System.Drawing.Size(310, 19)
        Me.TextBox_ROM1.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 12)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "がんばれゴエモン2"
        '
        'TextBox_ROM2
        '
        Me.TextBox_ROM2.Location = New System.Drawing.Point(12, 63)
        Me.TextBox_ROM2.Name = "TextBox_ROM2"
        Me.TextBox_ROM2.ReadOnly = True
        Me.TextBox_ROM2.Size = New System.Drawing.Size(310, 19)
        Me.TextBox_ROM2.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 85)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(79, 12)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "ワイワイワールド"
        '
        'TextBox_ROM3
        '
        Me.TextBox_ROM3.Location = New System.Drawing.Point(12, 100)
        Me.TextBox_ROM3.Name = "TextBox_ROM3"
        Me.TextBox_ROM3.ReadOnly = True
        Me.TextBox_ROM3.Size = New System.Drawing.Size(310, 19)
        Me.TextBox_ROM3.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 122)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(150, 12)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "ワイワイワールド2 SOSパセリ城"
        '
        'TextBox_ROM4
        '
        Me.TextBox_ROM4.Location = New System.Drawing.Point(12, 137)
        Me.TextBox_ROM4.Name = "TextBox_ROM4"
        Me.TextBox_ROM4.ReadOnly = True
        Me.TextBox_ROM4.Size = New System.Drawing.Size(310, 19)
        Me.TextBox_ROM4.TabIndex = 1
        '
        'Button_作成
        '
        Me.Button_作成.Enabled = False
        Me.Button_作成.Location = New System.Drawing.Point(222, 162)
        Me.Button_作成.Name = "Button_作成"
        Me.Button_作成.Size = New System.Drawing.Size(100, 23)
        Me.Button_作成.TabIndex = 2
        Me.Button_作成.Text = "作成"
        Me.Button_作成.UseVisualStyleBackColor = True
        '
        'Label_コメント
        '
        Me.Label_コメント.AutoSize = True
        Me.Label_コメント.ForeColor = System.Drawing.Color.Blue
        Me.Label_コメント.Location = New System.Drawing.Point(10, 167)
        Me.Label_コメント.Name = "Label_コメント"
        Me.Label_コメント.Size = New System.Drawing.Size(155, 12)
        Me.Label_コメント.TabIndex = 0
        Me.Label_コメント.Text = "ROMファイルをD&Dしてください。"
        Me.Label_コメント.UseMnemonic = False
        '
        'メドレーゴエモン
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(334, 197)
        Me.Controls.Add(Me.Button_作成)
        Me.Controls.Add(Me.TextBox_ROM4)
        Me.Controls.Add(Me.TextBox_ROM3)
        Me.Controls.Add(Me.TextBox_ROM2)
        Me.Controls.Add(Me.TextBox_ROM1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label_コメント)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "メドレーゴエモン"
        Me.Text = "がんばれゴエモン 「町BGM」 作成"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents TextBox_ROM1 As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents TextBox_ROM2 As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents TextBox_ROM3 As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents TextBox_ROM4 As TextBox
    Friend WithEvents Button_作成 As Button
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
    Friend WithEvents Label_コメント As Label
End Class
