<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConfigMail
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ConfigMail))
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtMailServer = New System.Windows.Forms.TextBox
        Me.lbl2 = New System.Windows.Forms.Label
        Me.txtMailAddress = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtMailPort = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtServerAccount = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtMixiAddress = New System.Windows.Forms.TextBox
        Me.txtServerPassword = New System.Windows.Forms.MaskedTextBox
        Me.cmdSave = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(22, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "メールサーバ:"
        '
        'txtMailServer
        '
        Me.txtMailServer.Location = New System.Drawing.Point(143, 18)
        Me.txtMailServer.Name = "txtMailServer"
        Me.txtMailServer.Size = New System.Drawing.Size(190, 19)
        Me.txtMailServer.TabIndex = 1
        '
        'lbl2
        '
        Me.lbl2.AutoSize = True
        Me.lbl2.Location = New System.Drawing.Point(22, 50)
        Me.lbl2.Name = "lbl2"
        Me.lbl2.Size = New System.Drawing.Size(109, 12)
        Me.lbl2.TabIndex = 2
        Me.lbl2.Text = "モバイルメールアドレス:"
        '
        'txtMailAddress
        '
        Me.txtMailAddress.Location = New System.Drawing.Point(143, 47)
        Me.txtMailAddress.Name = "txtMailAddress"
        Me.txtMailAddress.Size = New System.Drawing.Size(188, 19)
        Me.txtMailAddress.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(22, 77)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 12)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "ポート番号:"
        '
        'txtMailPort
        '
        Me.txtMailPort.Location = New System.Drawing.Point(143, 74)
        Me.txtMailPort.Name = "txtMailPort"
        Me.txtMailPort.Size = New System.Drawing.Size(46, 19)
        Me.txtMailPort.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(22, 103)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(81, 12)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "サーバアカウント:"
        '
        'txtServerAccount
        '
        Me.txtServerAccount.Location = New System.Drawing.Point(143, 100)
        Me.txtServerAccount.Name = "txtServerAccount"
        Me.txtServerAccount.Size = New System.Drawing.Size(186, 19)
        Me.txtServerAccount.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(22, 130)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(84, 12)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "サーバパスワード:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(22, 155)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(79, 12)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "投稿先アドレス:"
        '
        'txtMixiAddress
        '
        Me.txtMixiAddress.Location = New System.Drawing.Point(143, 152)
        Me.txtMixiAddress.Name = "txtMixiAddress"
        Me.txtMixiAddress.Size = New System.Drawing.Size(186, 19)
        Me.txtMixiAddress.TabIndex = 11
        '
        'txtServerPassword
        '
        Me.txtServerPassword.Location = New System.Drawing.Point(143, 127)
        Me.txtServerPassword.Name = "txtServerPassword"
        Me.txtServerPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtServerPassword.Size = New System.Drawing.Size(132, 19)
        Me.txtServerPassword.TabIndex = 12
        '
        'cmdSave
        '
        Me.cmdSave.Location = New System.Drawing.Point(53, 195)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(96, 31)
        Me.cmdSave.TabIndex = 13
        Me.cmdSave.Text = "保存(&S)"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(211, 195)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(96, 30)
        Me.cmdCancel.TabIndex = 14
        Me.cmdCancel.Text = "キャンセル(&C)"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'ConfigMail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(373, 250)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.txtServerPassword)
        Me.Controls.Add(Me.txtMixiAddress)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtServerAccount)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtMailPort)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtMailAddress)
        Me.Controls.Add(Me.lbl2)
        Me.Controls.Add(Me.txtMailServer)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ConfigMail"
        Me.Text = "MixDiary - メール設定"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtMailServer As System.Windows.Forms.TextBox
    Friend WithEvents lbl2 As System.Windows.Forms.Label
    Friend WithEvents txtMailAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtMailPort As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtServerAccount As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtMixiAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtServerPassword As System.Windows.Forms.MaskedTextBox
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
End Class
