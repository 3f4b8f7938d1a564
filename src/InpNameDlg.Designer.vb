Partial Class InpNameDlg
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents LabelInfo1 As System.Windows.Forms.Label
    Friend WithEvents LabelInfo2 As System.Windows.Forms.Label
    Friend WithEvents TextName As System.Windows.Forms.TextBox
    Friend WithEvents BtnOk As System.Windows.Forms.Button
    Friend WithEvents BtnCancel As System.Windows.Forms.Button

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LabelInfo1 = New System.Windows.Forms.Label()
        Me.LabelInfo2 = New System.Windows.Forms.Label()
        Me.TextName = New System.Windows.Forms.TextBox()
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LabelInfo1
        '
        Me.LabelInfo1.AutoSize = True
        Me.LabelInfo1.Location = New System.Drawing.Point(12, 12)
        Me.LabelInfo1.Name = "LabelInfo1"
        Me.LabelInfo1.TabIndex = 3
        '
        'LabelInfo2
        '
        Me.LabelInfo2.AutoSize = True
        Me.LabelInfo2.Location = New System.Drawing.Point(12, 32)
        Me.LabelInfo2.Name = "LabelInfo2"
        Me.LabelInfo2.TabIndex = 4
        '
        'TextName
        '
        Me.TextName.Location = New System.Drawing.Point(12, 56)
        Me.TextName.Name = "TextName"
        Me.TextName.Size = New System.Drawing.Size(352, 21)
        Me.TextName.TabIndex = 0
        '
        'BtnOk
        '
        Me.BtnOk.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnOk.Location = New System.Drawing.Point(108, 92)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(76, 24)
        Me.BtnOk.TabIndex = 1
        Me.BtnOk.Text = "完了"
        '
        'BtnCancel
        '
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.BtnCancel.Location = New System.Drawing.Point(192, 92)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(72, 24)
        Me.BtnCancel.TabIndex = 2
        Me.BtnCancel.Text = "中止"
        '
        'InpNameDlg
        '
        Me.AcceptButton = Me.BtnOk
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(376, 127)
        Me.Controls.Add(Me.BtnCancel)
        Me.Controls.Add(Me.BtnOk)
        Me.Controls.Add(Me.TextName)
        Me.Controls.Add(Me.LabelInfo2)
        Me.Controls.Add(Me.LabelInfo1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "InpNameDlg"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "名前の入力"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
