<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Password
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件清單。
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

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Password))
        Me.Label_Password = New System.Windows.Forms.Label()
        Me.TextBox_Password = New System.Windows.Forms.TextBox()
        Me.Button_Cancel = New System.Windows.Forms.Button()
        Me.Button_Confirm = New System.Windows.Forms.Button()
        Me.Label_Message = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label_Password
        '
        Me.Label_Password.AutoSize = True
        Me.Label_Password.ForeColor = System.Drawing.Color.White
        Me.Label_Password.Location = New System.Drawing.Point(20, 20)
        Me.Label_Password.Name = "Label_Password"
        Me.Label_Password.Size = New System.Drawing.Size(96, 16)
        Me.Label_Password.TabIndex = 0
        Me.Label_Password.Text = "Input Password:"
        '
        'TextBox_Password
        '
        Me.TextBox_Password.BackColor = System.Drawing.Color.DimGray
        Me.TextBox_Password.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_Password.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.TextBox_Password.ForeColor = System.Drawing.Color.White
        Me.TextBox_Password.Location = New System.Drawing.Point(38, 50)
        Me.TextBox_Password.Name = "TextBox_Password"
        Me.TextBox_Password.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9679)
        Me.TextBox_Password.Size = New System.Drawing.Size(220, 18)
        Me.TextBox_Password.TabIndex = 0
        '
        'Button_Cancel
        '
        Me.Button_Cancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.Button_Cancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Cancel.FlatAppearance.BorderSize = 0
        Me.Button_Cancel.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.Button_Cancel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.Button_Cancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Cancel.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Button_Cancel.ForeColor = System.Drawing.Color.White
        Me.Button_Cancel.Location = New System.Drawing.Point(23, 111)
        Me.Button_Cancel.Name = "Button_Cancel"
        Me.Button_Cancel.Size = New System.Drawing.Size(75, 30)
        Me.Button_Cancel.TabIndex = 1
        Me.Button_Cancel.Text = "Cancel"
        Me.Button_Cancel.UseVisualStyleBackColor = False
        '
        'Button_Confirm
        '
        Me.Button_Confirm.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.Button_Confirm.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Confirm.FlatAppearance.BorderSize = 0
        Me.Button_Confirm.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.Button_Confirm.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.Button_Confirm.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Confirm.Font = New System.Drawing.Font("微軟正黑體", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Button_Confirm.ForeColor = System.Drawing.Color.White
        Me.Button_Confirm.Location = New System.Drawing.Point(183, 111)
        Me.Button_Confirm.Name = "Button_Confirm"
        Me.Button_Confirm.Size = New System.Drawing.Size(75, 30)
        Me.Button_Confirm.TabIndex = 2
        Me.Button_Confirm.Text = "Confirm"
        Me.Button_Confirm.UseVisualStyleBackColor = False
        '
        'Label_Message
        '
        Me.Label_Message.AutoSize = True
        Me.Label_Message.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Label_Message.ForeColor = System.Drawing.Color.LightCoral
        Me.Label_Message.Location = New System.Drawing.Point(35, 75)
        Me.Label_Message.Name = "Label_Message"
        Me.Label_Message.Size = New System.Drawing.Size(0, 15)
        Me.Label_Message.TabIndex = 2
        '
        'Password
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(284, 161)
        Me.Controls.Add(Me.Label_Message)
        Me.Controls.Add(Me.Button_Confirm)
        Me.Controls.Add(Me.Button_Cancel)
        Me.Controls.Add(Me.TextBox_Password)
        Me.Controls.Add(Me.Label_Password)
        Me.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(300, 200)
        Me.MinimumSize = New System.Drawing.Size(300, 200)
        Me.Name = "Password"
        Me.Text = "Password"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label_Password As Label
    Friend WithEvents TextBox_Password As TextBox
    Friend WithEvents Button_Cancel As Button
    Friend WithEvents Button_Confirm As Button
    Friend WithEvents Label_Message As Label
End Class
