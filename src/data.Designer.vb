<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class data
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txt_data1 = New System.Windows.Forms.TextBox
        Me.txt_data2 = New System.Windows.Forms.TextBox
        Me.txt_data3 = New System.Windows.Forms.TextBox
        Me.txt_data4 = New System.Windows.Forms.TextBox
        Me.txt_data5 = New System.Windows.Forms.TextBox
        Me.txt_data6 = New System.Windows.Forms.TextBox
        Me.txt_data7 = New System.Windows.Forms.TextBox
        Me.txt_data8 = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'txt_data1
        '
        Me.txt_data1.Location = New System.Drawing.Point(12, 30)
        Me.txt_data1.Name = "txt_data1"
        Me.txt_data1.Size = New System.Drawing.Size(268, 20)
        Me.txt_data1.TabIndex = 0
        '
        'txt_data2
        '
        Me.txt_data2.Location = New System.Drawing.Point(12, 56)
        Me.txt_data2.Name = "txt_data2"
        Me.txt_data2.Size = New System.Drawing.Size(268, 20)
        Me.txt_data2.TabIndex = 1
        '
        'txt_data3
        '
        Me.txt_data3.Location = New System.Drawing.Point(12, 82)
        Me.txt_data3.Name = "txt_data3"
        Me.txt_data3.Size = New System.Drawing.Size(268, 20)
        Me.txt_data3.TabIndex = 2
        '
        'txt_data4
        '
        Me.txt_data4.Location = New System.Drawing.Point(12, 108)
        Me.txt_data4.Name = "txt_data4"
        Me.txt_data4.Size = New System.Drawing.Size(268, 20)
        Me.txt_data4.TabIndex = 3
        '
        'txt_data5
        '
        Me.txt_data5.Location = New System.Drawing.Point(12, 134)
        Me.txt_data5.Name = "txt_data5"
        Me.txt_data5.Size = New System.Drawing.Size(268, 20)
        Me.txt_data5.TabIndex = 4
        '
        'txt_data6
        '
        Me.txt_data6.Location = New System.Drawing.Point(12, 160)
        Me.txt_data6.Name = "txt_data6"
        Me.txt_data6.Size = New System.Drawing.Size(268, 20)
        Me.txt_data6.TabIndex = 5
        '
        'txt_data7
        '
        Me.txt_data7.Location = New System.Drawing.Point(12, 186)
        Me.txt_data7.Name = "txt_data7"
        Me.txt_data7.Size = New System.Drawing.Size(268, 20)
        Me.txt_data7.TabIndex = 6
        '
        'txt_data8
        '
        Me.txt_data8.Location = New System.Drawing.Point(12, 212)
        Me.txt_data8.Name = "txt_data8"
        Me.txt_data8.Size = New System.Drawing.Size(268, 20)
        Me.txt_data8.TabIndex = 7
        '
        'data
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 266)
        Me.Controls.Add(Me.txt_data8)
        Me.Controls.Add(Me.txt_data7)
        Me.Controls.Add(Me.txt_data6)
        Me.Controls.Add(Me.txt_data5)
        Me.Controls.Add(Me.txt_data4)
        Me.Controls.Add(Me.txt_data3)
        Me.Controls.Add(Me.txt_data2)
        Me.Controls.Add(Me.txt_data1)
        Me.Name = "data"
        Me.Text = "data"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txt_data1 As System.Windows.Forms.TextBox
    Friend WithEvents txt_data2 As System.Windows.Forms.TextBox
    Friend WithEvents txt_data3 As System.Windows.Forms.TextBox
    Friend WithEvents txt_data4 As System.Windows.Forms.TextBox
    Friend WithEvents txt_data5 As System.Windows.Forms.TextBox
    Friend WithEvents txt_data6 As System.Windows.Forms.TextBox
    Friend WithEvents txt_data7 As System.Windows.Forms.TextBox
    Friend WithEvents txt_data8 As System.Windows.Forms.TextBox
End Class
