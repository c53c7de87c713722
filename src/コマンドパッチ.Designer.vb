<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class コマンドパッチ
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(コマンドパッチ))
        Me.ListView_パッチ = New System.Windows.Forms.ListView
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ListView_コマンド = New System.Windows.Forms.ListView
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Button_取得 = New System.Windows.Forms.Button
        Me.Label_COM = New System.Windows.Forms.Label
        Me.Label_PACH = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'ListView_パッチ
        '
        Me.ListView_パッチ.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListView_パッチ.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader2})
        Me.ListView_パッチ.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ListView_パッチ.FullRowSelect = True
        Me.ListView_パッチ.GridLines = True
        Me.ListView_パッチ.Location = New System.Drawing.Point(189, 12)
        Me.ListView_パッチ.MultiSelect = False
        Me.ListView_パッチ.Name = "ListView_パッチ"
        Me.ListView_パッチ.Size = New System.Drawing.Size(298, 245)
        Me.ListView_パッチ.TabIndex = 8
        Me.ListView_パッチ.UseCompatibleStateImageBehavior = False
        Me.ListView_パッチ.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = ""
        Me.ColumnHeader4.Width = 30
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "パッチ"
        Me.ColumnHeader2.Width = 600
        '
        'ListView_コマンド
        '
        Me.ListView_コマンド.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ListView_コマンド.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader1})
        Me.ListView_コマンド.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ListView_コマンド.FullRowSelect = True
        Me.ListView_コマンド.GridLines = True
        Me.ListView_コマンド.Location = New System.Drawing.Point(12, 12)
        Me.ListView_コマンド.MultiSelect = False
        Me.ListView_コマンド.Name = "ListView_コマンド"
        Me.ListView_コマンド.Size = New System.Drawing.Size(171, 245)
        Me.ListView_コマンド.TabIndex = 7
        Me.ListView_コマンド.UseCompatibleStateImageBehavior = False
        Me.ListView_コマンド.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = ""
        Me.ColumnHeader3.Width = 30
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "コマンド"
        Me.ColumnHeader1.Width = 140
        '
        'Button_取得
        '
        Me.Button_取得.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button_取得.Location = New System.Drawing.Point(412, 263)
        Me.Button_取得.Name = "Button_取得"
        Me.Button_取得.Size = New System.Drawing.Size(75, 23)
        Me.Button_取得.TabIndex = 9
        Me.Button_取得.Text = "取得"
        Me.Button_取得.UseVisualStyleBackColor = True
        '
        'Label_COM
        '
        Me.Label_COM.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label_COM.AutoSize = True
        Me.Label_COM.Location = New System.Drawing.Point(12, 263)
        Me.Label_COM.Name = "Label_COM"
        Me.Label_COM.Size = New System.Drawing.Size(64, 12)
        Me.Label_COM.TabIndex = 10
        Me.Label_COM.Text = "コマンド数：0"
        '
        'Label_PACH
        '
        Me.Label_PACH.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label_PACH.AutoSize = True
        Me.Label_PACH.Location = New System.Drawing.Point(198, 263)
        Me.Label_PACH.Name = "Label_PACH"
        Me.Label_PACH.Size = New System.Drawing.Size(55, 12)
        Me.Label_PACH.TabIndex = 10
        Me.Label_PACH.Text = "パッチ数：0"
        '
        'コマンドパッチ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(505, 298)
        Me.Controls.Add(Me.Label_PACH)
        Me.Controls.Add(Me.Label_COM)
        Me.Controls.Add(Me.Button_取得)
        Me.Controls.Add(Me.ListView_パッチ)
        Me.Controls.Add(Me.ListView_コマンド)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "コマンドパッチ"
        Me.Text = "コマンド パッチ"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ListView_パッチ As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ListView_コマンド As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Button_取得 As System.Windows.Forms.Button
    Friend WithEvents Label_COM As System.Windows.Forms.Label
    Friend WithEvents Label_PACH As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
End Class
