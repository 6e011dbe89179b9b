<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 主程式Form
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(主程式Form))
        Me.倒數Label = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        '倒數Label
        '
        Me.倒數Label.AutoSize = True
        Me.倒數Label.BackColor = System.Drawing.Color.Transparent
        Me.倒數Label.Font = New System.Drawing.Font("微軟正黑體", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.倒數Label.ForeColor = System.Drawing.Color.White
        Me.倒數Label.Location = New System.Drawing.Point(67, 47)
        Me.倒數Label.Name = "倒數Label"
        Me.倒數Label.Size = New System.Drawing.Size(36, 20)
        Me.倒數Label.TabIndex = 0
        Me.倒數Label.Text = "123"
        Me.倒數Label.Visible = False
        '
        '主程式Form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.aiga_up_arrow_flat_circle_white_on_aqua_512x512
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(331, 350)
        Me.Controls.Add(Me.倒數Label)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("微軟正黑體", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(136, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "主程式Form"
        Me.Text = "更新"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents 倒數Label As System.Windows.Forms.Label

End Class
