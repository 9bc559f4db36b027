<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Labelver = New System.Windows.Forms.Label
        Me.TextBoxタイトル = New System.Windows.Forms.TextBox
        Me.TextBoxURL = New System.Windows.Forms.TextBox
        Me.Labelタイトル = New System.Windows.Forms.Label
        Me.LabelURL = New System.Windows.Forms.Label
        Me.Labelタイトル備考 = New System.Windows.Forms.Label
        Me.LabelURL備考 = New System.Windows.Forms.Label
        Me.Button登録 = New System.Windows.Forms.Button
        Me.TextBoxCODE = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Button操作説明 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Labelver
        '
        Me.Labelver.AutoSize = True
        Me.Labelver.Location = New System.Drawing.Point(971, 9)
        Me.Labelver.Name = "Labelver"
        Me.Labelver.Size = New System.Drawing.Size(19, 12)
        Me.Labelver.TabIndex = 1
        Me.Labelver.Text = "1.2"
        '
        'TextBoxタイトル
        '
        Me.TextBoxタイトル.Location = New System.Drawing.Point(130, 6)
        Me.TextBoxタイトル.MaxLength = 100
        Me.TextBoxタイトル.Name = "TextBoxタイトル"
        Me.TextBoxタイトル.Size = New System.Drawing.Size(674, 19)
        Me.TextBoxタイトル.TabIndex = 2
        '
        'TextBoxURL
        '
        Me.TextBoxURL.Location = New System.Drawing.Point(130, 31)
        Me.TextBoxURL.MaxLength = 100
        Me.TextBoxURL.Name = "TextBoxURL"
        Me.TextBoxURL.Size = New System.Drawing.Size(674, 19)
        Me.TextBoxURL.TabIndex = 3
        Me.TextBoxURL.Text = "http://"
        '
        'Labelタイトル
        '
        Me.Labelタイトル.AutoSize = True
        Me.Labelタイトル.Location = New System.Drawing.Point(12, 9)
        Me.Labelタイトル.Name = "Labelタイトル"
        Me.Labelタイトル.Size = New System.Drawing.Size(116, 12)
        Me.Labelタイトル.TabIndex = 4
        Me.Labelタイトル.Text = "ホームページのタイトル："
        '
        'LabelURL
        '
        Me.LabelURL.AutoSize = True
        Me.LabelURL.Location = New System.Drawing.Point(12, 34)
        Me.LabelURL.Name = "LabelURL"
        Me.LabelURL.Size = New System.Drawing.Size(103, 12)
        Me.LabelURL.TabIndex = 5
        Me.LabelURL.Text = "ホームページのURL："
        '
        'Labelタイトル備考
        '
        Me.Labelタイトル備考.AutoSize = True
        Me.Labelタイトル備考.Location = New System.Drawing.Point(810, 9)
        Me.Labelタイトル備考.Name = "Labelタイトル備考"
        Me.Labelタイトル備考.Size = New System.Drawing.Size(105, 12)
        Me.Labelタイトル備考.TabIndex = 6
        Me.Labelタイトル備考.Text = "（全角５０文字以内）"
        '
        'LabelURL備考
        '
        Me.LabelURL備考.AutoSize = True
        Me.LabelURL備考.Location = New System.Drawing.Point(810, 34)
        Me.LabelURL備考.Name = "LabelURL備考"
        Me.LabelURL備考.Size = New System.Drawing.Size(113, 12)
        Me.LabelURL備考.TabIndex = 7
        Me.LabelURL備考.Text = "（半角１００文字以内）"
        '
        'Button登録
        '
        Me.Button登録.Location = New System.Drawing.Point(130, 56)
        Me.Button登録.Name = "Button登録"
        Me.Button登録.Size = New System.Drawing.Size(75, 23)
        Me.Button登録.TabIndex = 8
        Me.Button登録.Text = "登録"
        Me.Button登録.UseVisualStyleBackColor = True
        '
        'TextBoxCODE
        '
        Me.TextBoxCODE.Location = New System.Drawing.Point(14, 85)
        Me.TextBoxCODE.Multiline = True
        Me.TextBoxCODE.Name = "TextBoxCODE"
        Me.TextBoxCODE.Size = New System.Drawing.Size(990, 635)
        Me.TextBoxCODE.TabIndex = 9
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 61)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 12)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "バナーリンクコード生成"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(921, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(44, 12)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Version"
        '
        'Button操作説明
        '
        Me.Button操作説明.Location = New System.Drawing.Point(929, 27)
        Me.Button操作説明.Name = "Button操作説明"
        Me.Button操作説明.Size = New System.Drawing.Size(75, 23)
        Me.Button操作説明.TabIndex = 12
        Me.Button操作説明.Text = "操作説明"
        Me.Button操作説明.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1016, 732)
        Me.Controls.Add(Me.Button操作説明)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBoxCODE)
        Me.Controls.Add(Me.Button登録)
        Me.Controls.Add(Me.LabelURL備考)
        Me.Controls.Add(Me.Labelタイトル備考)
        Me.Controls.Add(Me.LabelURL)
        Me.Controls.Add(Me.Labelタイトル)
        Me.Controls.Add(Me.TextBoxURL)
        Me.Controls.Add(Me.TextBoxタイトル)
        Me.Controls.Add(Me.Labelver)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ＳＥＯ対策被リンク拡大ＮＥＴＬＩＮＫ"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Labelver As System.Windows.Forms.Label
    Friend WithEvents TextBoxタイトル As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxURL As System.Windows.Forms.TextBox
    Friend WithEvents Labelタイトル As System.Windows.Forms.Label
    Friend WithEvents LabelURL As System.Windows.Forms.Label
    Friend WithEvents Labelタイトル備考 As System.Windows.Forms.Label
    Friend WithEvents LabelURL備考 As System.Windows.Forms.Label
    Friend WithEvents Button登録 As System.Windows.Forms.Button
    Friend WithEvents TextBoxCODE As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label

    Friend WithEvents Button操作説明 As System.Windows.Forms.Button

End Class
