<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    ' Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.cmdSend = New System.Windows.Forms.Button
        Me.lblCaption = New System.Windows.Forms.Label
        Me.txtSubject = New System.Windows.Forms.TextBox
        Me.lblBody = New System.Windows.Forms.Label
        Me.txtBody = New System.Windows.Forms.TextBox
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.終了QToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.設定SToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.メール環境MToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BOSSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.バージョン情報ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdSend
        '
        Me.cmdSend.Location = New System.Drawing.Point(174, 433)
        Me.cmdSend.Name = "cmdSend"
        Me.cmdSend.Size = New System.Drawing.Size(170, 43)
        Me.cmdSend.TabIndex = 0
        Me.cmdSend.Text = "送信"
        Me.cmdSend.UseVisualStyleBackColor = True
        '
        'lblCaption
        '
        Me.lblCaption.AutoSize = True
        Me.lblCaption.Location = New System.Drawing.Point(20, 44)
        Me.lblCaption.Name = "lblCaption"
        Me.lblCaption.Size = New System.Drawing.Size(31, 12)
        Me.lblCaption.TabIndex = 1
        Me.lblCaption.Text = "題名:"
        '
        'txtSubject
        '
        Me.txtSubject.Location = New System.Drawing.Point(61, 40)
        Me.txtSubject.Name = "txtSubject"
        Me.txtSubject.Size = New System.Drawing.Size(411, 19)
        Me.txtSubject.TabIndex = 2
        '
        'lblBody
        '
        Me.lblBody.AutoSize = True
        Me.lblBody.Location = New System.Drawing.Point(20, 76)
        Me.lblBody.Name = "lblBody"
        Me.lblBody.Size = New System.Drawing.Size(31, 12)
        Me.lblBody.TabIndex = 3
        Me.lblBody.Text = "本文:"
        '
        'txtBody
        '
        Me.txtBody.Location = New System.Drawing.Point(61, 73)
        Me.txtBody.Multiline = True
        Me.txtBody.Name = "txtBody"
        Me.txtBody.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtBody.Size = New System.Drawing.Size(410, 345)
        Me.txtBody.TabIndex = 4
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.終了QToolStripMenuItem, Me.設定SToolStripMenuItem, Me.バージョン情報ToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(502, 24)
        Me.MenuStrip1.TabIndex = 5
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        '終了QToolStripMenuItem
        '
        Me.終了QToolStripMenuItem.Name = "終了QToolStripMenuItem"
        Me.終了QToolStripMenuItem.Size = New System.Drawing.Size(57, 20)
        Me.終了QToolStripMenuItem.Text = "終了(&Q)"
        '
        '設定SToolStripMenuItem
        '
        Me.設定SToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.メール環境MToolStripMenuItem, Me.BOSSToolStripMenuItem})
        Me.設定SToolStripMenuItem.Name = "設定SToolStripMenuItem"
        Me.設定SToolStripMenuItem.Size = New System.Drawing.Size(56, 20)
        Me.設定SToolStripMenuItem.Text = "設定(&S)"
        '
        'メール環境MToolStripMenuItem
        '
        Me.メール環境MToolStripMenuItem.Name = "メール環境MToolStripMenuItem"
        Me.メール環境MToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.メール環境MToolStripMenuItem.Text = "メール環境(&M)"
        '
        'BOSSToolStripMenuItem
        '
        Me.BOSSToolStripMenuItem.Name = "BOSSToolStripMenuItem"
        Me.BOSSToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.BOSSToolStripMenuItem.Text = "BOSS(&B)"
        '
        'バージョン情報ToolStripMenuItem
        '
        Me.バージョン情報ToolStripMenuItem.Name = "バージョン情報ToolStripMenuItem"
        Me.バージョン情報ToolStripMenuItem.Size = New System.Drawing.Size(86, 20)
        Me.バージョン情報ToolStripMenuItem.Text = "バージョン情報"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(502, 498)
        Me.Controls.Add(Me.txtBody)
        Me.Controls.Add(Me.lblBody)
        Me.Controls.Add(Me.txtSubject)
        Me.Controls.Add(Me.lblCaption)
        Me.Controls.Add(Me.cmdSend)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.Text = "MixDiary"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdSend As System.Windows.Forms.Button
    Friend WithEvents lblCaption As System.Windows.Forms.Label
    Friend WithEvents txtSubject As System.Windows.Forms.TextBox
    Friend WithEvents lblBody As System.Windows.Forms.Label
    Friend WithEvents txtBody As System.Windows.Forms.TextBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents 設定SToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents メール環境MToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BOSSToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 終了QToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents バージョン情報ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
