<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Boss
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
    Me.pcbBoss = New System.Windows.Forms.PictureBox
    CType(Me.pcbBoss, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'pcbBoss
    '
    Me.pcbBoss.Location = New System.Drawing.Point(-1, -1)
    Me.pcbBoss.Name = "pcbBoss"
    Me.pcbBoss.Size = New System.Drawing.Size(1024, 900)
    Me.pcbBoss.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
    Me.pcbBoss.TabIndex = 0
    Me.pcbBoss.TabStop = False
    '
    'Boss
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(496, 303)
    Me.ControlBox = False
    Me.Controls.Add(Me.pcbBoss)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "Boss"
    Me.ShowInTaskbar = False
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
    CType(Me.pcbBoss, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents pcbBoss As System.Windows.Forms.PictureBox
End Class
