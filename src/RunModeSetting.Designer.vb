<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RunModeSetting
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
        Me.ComboBox_ArduinoSelect = New System.Windows.Forms.ComboBox()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.ComboBox_Mode = New System.Windows.Forms.ComboBox()
        Me.TextBox_Value = New System.Windows.Forms.TextBox()
        Me.Button_Add = New System.Windows.Forms.Button()
        Me.Button_Clear = New System.Windows.Forms.Button()
        Me.Button_Apply = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'ComboBox_ArduinoSelect
        '
        Me.ComboBox_ArduinoSelect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_ArduinoSelect.Location = New System.Drawing.Point(20, 20)
        Me.ComboBox_ArduinoSelect.Name = "ComboBox_ArduinoSelect"
        Me.ComboBox_ArduinoSelect.Size = New System.Drawing.Size(260, 23)
        Me.ComboBox_ArduinoSelect.TabIndex = 0
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(20, 55)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ReadOnly = True
        Me.RichTextBox1.Size = New System.Drawing.Size(260, 200)
        Me.RichTextBox1.TabIndex = 1
        Me.RichTextBox1.Text = ""
        '
        'ComboBox_Mode
        '
        Me.ComboBox_Mode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Mode.Location = New System.Drawing.Point(20, 267)
        Me.ComboBox_Mode.Name = "ComboBox_Mode"
        Me.ComboBox_Mode.Size = New System.Drawing.Size(180, 23)
        Me.ComboBox_Mode.TabIndex = 2
        '
        'TextBox_Value
        '
        Me.TextBox_Value.Location = New System.Drawing.Point(210, 267)
        Me.TextBox_Value.Name = "TextBox_Value"
        Me.TextBox_Value.Size = New System.Drawing.Size(70, 23)
        Me.TextBox_Value.TabIndex = 3
        '
        'Button_Add
        '
        Me.Button_Add.BackColor = System.Drawing.Color.Silver
        Me.Button_Add.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Add.Location = New System.Drawing.Point(20, 305)
        Me.Button_Add.Name = "Button_Add"
        Me.Button_Add.Size = New System.Drawing.Size(80, 30)
        Me.Button_Add.TabIndex = 4
        Me.Button_Add.Text = "新增"
        Me.Button_Add.UseVisualStyleBackColor = False
        '
        'Button_Clear
        '
        Me.Button_Clear.BackColor = System.Drawing.Color.Silver
        Me.Button_Clear.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Clear.Location = New System.Drawing.Point(110, 305)
        Me.Button_Clear.Name = "Button_Clear"
        Me.Button_Clear.Size = New System.Drawing.Size(80, 30)
        Me.Button_Clear.TabIndex = 5
        Me.Button_Clear.Text = "清除"
        Me.Button_Clear.UseVisualStyleBackColor = False
        '
        'Button_Apply
        '
        Me.Button_Apply.BackColor = System.Drawing.Color.Silver
        Me.Button_Apply.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Apply.Location = New System.Drawing.Point(200, 305)
        Me.Button_Apply.Name = "Button_Apply"
        Me.Button_Apply.Size = New System.Drawing.Size(80, 30)
        Me.Button_Apply.TabIndex = 6
        Me.Button_Apply.Text = "套用設定"
        Me.Button_Apply.UseVisualStyleBackColor = False
        '
        'RunModeSetting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(300, 355)
        Me.Controls.Add(Me.Button_Apply)
        Me.Controls.Add(Me.Button_Clear)
        Me.Controls.Add(Me.Button_Add)
        Me.Controls.Add(Me.TextBox_Value)
        Me.Controls.Add(Me.ComboBox_Mode)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Controls.Add(Me.ComboBox_ArduinoSelect)
        Me.Font = New System.Drawing.Font("微軟正黑體", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.MaximizeBox = False
        Me.Name = "RunModeSetting"
        Me.Text = "Run Mode Setting"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ComboBox_ArduinoSelect As ComboBox
    Friend WithEvents RichTextBox1 As RichTextBox
    Friend WithEvents ComboBox_Mode As ComboBox
    Friend WithEvents TextBox_Value As TextBox
    Friend WithEvents Button_Add As Button
    Friend WithEvents Button_Clear As Button
    Friend WithEvents Button_Apply As Button
End Class
