<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BossConfig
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BossConfig))
    Me.Label1 = New System.Windows.Forms.Label
    Me.txtImagePath = New System.Windows.Forms.TextBox
    Me.cmdShowDialog = New System.Windows.Forms.Button
    Me.cmdCancel = New System.Windows.Forms.Button
    Me.cmdSave = New System.Windows.Forms.Button
    Me.fbdImage = New System.Windows.Forms.OpenFileDialog
    Me.SuspendLayout()
    '
    'Label1
    '
    Me.Label1.AutoSize = True
    Me.Label1.Location = New System.Drawing.Point(20, 20)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(55, 12)
    Me.Label1.TabIndex = 0
    Me.Label1.Text = "表示画像:"
    '
    'txtImagePath
    '
    Me.txtImagePath.Location = New System.Drawing.Point(81, 17)
    Me.txtImagePath.Name = "txtImagePath"
    Me.txtImagePath.Size = New System.Drawing.Size(258, 19)
    Me.txtImagePath.TabIndex = 1
    '
    'cmdShowDialog
    '
    Me.cmdShowDialog.Location = New System.Drawing.Point(345, 16)
    Me.cmdShowDialog.Name = "cmdShowDialog"
    Me.cmdShowDialog.Size = New System.Drawing.Size(41, 20)
    Me.cmdShowDialog.TabIndex = 2
    Me.cmdShowDialog.Text = "参照"
    Me.cmdShowDialog.UseVisualStyleBackColor = True
    '
    'cmdCancel
    '
    Me.cmdCancel.Location = New System.Drawing.Point(224, 57)
    Me.cmdCancel.Name = "cmdCancel"
    Me.cmdCancel.Size = New System.Drawing.Size(96, 30)
    Me.cmdCancel.TabIndex = 16
    Me.cmdCancel.Text = "キャンセル(&C)"
    Me.cmdCancel.UseVisualStyleBackColor = True
    '
    'cmdSave
    '
    Me.cmdSave.Location = New System.Drawing.Point(66, 57)
    Me.cmdSave.Name = "cmdSave"
    Me.cmdSave.Size = New System.Drawing.Size(96, 31)
    Me.cmdSave.TabIndex = 15
    Me.cmdSave.Text = "保存(&S)"
    Me.cmdSave.UseVisualStyleBackColor = True
    '
    'fbdImage
    '
    Me.fbdImage.FileName = "OpenFileDialog1"
    '
    'BossConfig
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(400, 106)
    Me.Controls.Add(Me.cmdCancel)
    Me.Controls.Add(Me.cmdSave)
    Me.Controls.Add(Me.cmdShowDialog)
    Me.Controls.Add(Me.txtImagePath)
    Me.Controls.Add(Me.Label1)
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "BossConfig"
    Me.Text = "MixDiary - BOSS画像設定"
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents txtImagePath As System.Windows.Forms.TextBox
  Friend WithEvents cmdShowDialog As System.Windows.Forms.Button
  Friend WithEvents cmdCancel As System.Windows.Forms.Button
  Friend WithEvents cmdSave As System.Windows.Forms.Button
  Friend WithEvents fbdImage As System.Windows.Forms.OpenFileDialog
End Class
