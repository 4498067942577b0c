<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OraclePrimeNumberTest
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        If disposing Then
            cn.Close()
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
        Me.Connection_GroupBox = New System.Windows.Forms.GroupBox()
        Me.Server_TextBox = New System.Windows.Forms.TextBox()
        Me.Server_Label = New System.Windows.Forms.Label()
        Me.Connection_Button = New System.Windows.Forms.Button()
        Me.Password_TextBox = New System.Windows.Forms.TextBox()
        Me.Password_Label = New System.Windows.Forms.Label()
        Me.User_TextBox = New System.Windows.Forms.TextBox()
        Me.User_Label = New System.Windows.Forms.Label()
        Me.Local_Button = New System.Windows.Forms.Button()
        Me.Remote_Button = New System.Windows.Forms.Button()
        Me.Local_Label = New System.Windows.Forms.Label()
        Me.Remote_Label = New System.Windows.Forms.Label()
        Me.Connection_GroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'Connection_GroupBox
        '
        Me.Connection_GroupBox.Controls.Add(Me.Server_TextBox)
        Me.Connection_GroupBox.Controls.Add(Me.Server_Label)
        Me.Connection_GroupBox.Controls.Add(Me.Connection_Button)
        Me.Connection_GroupBox.Controls.Add(Me.Password_TextBox)
        Me.Connection_GroupBox.Controls.Add(Me.Password_Label)
        Me.Connection_GroupBox.Controls.Add(Me.User_TextBox)
        Me.Connection_GroupBox.Controls.Add(Me.User_Label)
        Me.Connection_GroupBox.Location = New System.Drawing.Point(12, 12)
        Me.Connection_GroupBox.Name = "Connection_GroupBox"
        Me.Connection_GroupBox.Size = New System.Drawing.Size(257, 91)
        Me.Connection_GroupBox.TabIndex = 0
        Me.Connection_GroupBox.TabStop = False
        Me.Connection_GroupBox.Text = "接続情報"
        '
        'Server_TextBox
        '
        Me.Server_TextBox.Location = New System.Drawing.Point(71, 62)
        Me.Server_TextBox.Name = "Server_TextBox"
        Me.Server_TextBox.Size = New System.Drawing.Size(117, 19)
        Me.Server_TextBox.TabIndex = 5
        '
        'Server_Label
        '
        Me.Server_Label.AutoSize = True
        Me.Server_Label.Location = New System.Drawing.Point(6, 65)
        Me.Server_Label.Name = "Server_Label"
        Me.Server_Label.Size = New System.Drawing.Size(40, 12)
        Me.Server_Label.TabIndex = 4
        Me.Server_Label.Text = "Server:"
        '
        'Connection_Button
        '
        Me.Connection_Button.Location = New System.Drawing.Point(194, 10)
        Me.Connection_Button.Name = "Connection_Button"
        Me.Connection_Button.Size = New System.Drawing.Size(57, 23)
        Me.Connection_Button.TabIndex = 6
        Me.Connection_Button.Text = "接続"
        Me.Connection_Button.UseVisualStyleBackColor = True
        '
        'Password_TextBox
        '
        Me.Password_TextBox.Location = New System.Drawing.Point(71, 37)
        Me.Password_TextBox.Name = "Password_TextBox"
        Me.Password_TextBox.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.Password_TextBox.Size = New System.Drawing.Size(117, 19)
        Me.Password_TextBox.TabIndex = 3
        '
        'Password_Label
        '
        Me.Password_Label.AutoSize = True
        Me.Password_Label.Location = New System.Drawing.Point(6, 40)
        Me.Password_Label.Name = "Password_Label"
        Me.Password_Label.Size = New System.Drawing.Size(56, 12)
        Me.Password_Label.TabIndex = 2
        Me.Password_Label.Text = "Password:"
        '
        'User_TextBox
        '
        Me.User_TextBox.Location = New System.Drawing.Point(71, 12)
        Me.User_TextBox.Name = "User_TextBox"
        Me.User_TextBox.Size = New System.Drawing.Size(117, 19)
        Me.User_TextBox.TabIndex = 1
        '
        'User_Label
        '
        Me.User_Label.AutoSize = True
        Me.User_Label.Location = New System.Drawing.Point(6, 15)
        Me.User_Label.Name = "User_Label"
        Me.User_Label.Size = New System.Drawing.Size(31, 12)
        Me.User_Label.TabIndex = 0
        Me.User_Label.Text = "User:"
        '
        'Local_Button
        '
        Me.Local_Button.Enabled = False
        Me.Local_Button.Location = New System.Drawing.Point(12, 144)
        Me.Local_Button.Name = "Local_Button"
        Me.Local_Button.Size = New System.Drawing.Size(86, 23)
        Me.Local_Button.TabIndex = 8
        Me.Local_Button.Text = "ローカル実行"
        Me.Local_Button.UseVisualStyleBackColor = True
        '
        'Remote_Button
        '
        Me.Remote_Button.Enabled = False
        Me.Remote_Button.Location = New System.Drawing.Point(104, 144)
        Me.Remote_Button.Name = "Remote_Button"
        Me.Remote_Button.Size = New System.Drawing.Size(86, 23)
        Me.Remote_Button.TabIndex = 10
        Me.Remote_Button.Text = "リモート実行"
        Me.Remote_Button.UseVisualStyleBackColor = True
        '
        'Local_Label
        '
        Me.Local_Label.Location = New System.Drawing.Point(10, 170)
        Me.Local_Label.Name = "Local_Label"
        Me.Local_Label.Size = New System.Drawing.Size(88, 13)
        Me.Local_Label.TabIndex = 11
        Me.Local_Label.Text = "ローカル実行"
        Me.Local_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Remote_Label
        '
        Me.Remote_Label.Location = New System.Drawing.Point(102, 170)
        Me.Remote_Label.Name = "Remote_Label"
        Me.Remote_Label.Size = New System.Drawing.Size(88, 13)
        Me.Remote_Label.TabIndex = 13
        Me.Remote_Label.Text = "リモート実行"
        Me.Remote_Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'OraclePrimeNumberTest
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 192)
        Me.Controls.Add(Me.Remote_Label)
        Me.Controls.Add(Me.Local_Label)
        Me.Controls.Add(Me.Remote_Button)
        Me.Controls.Add(Me.Local_Button)
        Me.Controls.Add(Me.Connection_GroupBox)
        Me.Name = "OraclePrimeNumberTest"
        Me.Text = "OraclePrimeNumberTest"
        Me.Connection_GroupBox.ResumeLayout(False)
        Me.Connection_GroupBox.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Connection_GroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents Server_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Server_Label As System.Windows.Forms.Label
    Friend WithEvents Connection_Button As System.Windows.Forms.Button
    Friend WithEvents Password_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents Password_Label As System.Windows.Forms.Label
    Friend WithEvents User_TextBox As System.Windows.Forms.TextBox
    Friend WithEvents User_Label As System.Windows.Forms.Label
    Friend WithEvents Local_Button As System.Windows.Forms.Button
    Friend WithEvents Remote_Button As System.Windows.Forms.Button
    Friend WithEvents Local_Label As System.Windows.Forms.Label
    Friend WithEvents Remote_Label As System.Windows.Forms.Label
End Class
