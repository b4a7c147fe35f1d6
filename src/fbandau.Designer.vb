<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fbandau
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.fcoquan = New System.Windows.Forms.TextBox()
        Me.fdonvi = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.fdiadanh = New System.Windows.Forms.TextBox()
        Me.Bghi = New System.Windows.Forms.Button()
        Me.Bthoat = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(144, 100)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(122, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Tên gọi cơ quan"
        '
        'fcoquan
        '
        Me.fcoquan.Location = New System.Drawing.Point(272, 98)
        Me.fcoquan.Name = "fcoquan"
        Me.fcoquan.Size = New System.Drawing.Size(391, 26)
        Me.fcoquan.TabIndex = 1
        '
        'fdonvi
        '
        Me.fdonvi.FormattingEnabled = True
        Me.fdonvi.Location = New System.Drawing.Point(272, 160)
        Me.fdonvi.Name = "fdonvi"
        Me.fdonvi.Size = New System.Drawing.Size(390, 28)
        Me.fdonvi.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(144, 164)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 20)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Lựa chọn đơn vị"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(144, 219)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(73, 20)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Địa danh"
        '
        'fdiadanh
        '
        Me.fdiadanh.Location = New System.Drawing.Point(272, 215)
        Me.fdiadanh.Name = "fdiadanh"
        Me.fdiadanh.Size = New System.Drawing.Size(352, 26)
        Me.fdiadanh.TabIndex = 5
        '
        'Bghi
        '
        Me.Bghi.Location = New System.Drawing.Point(176, 333)
        Me.Bghi.Name = "Bghi"
        Me.Bghi.Size = New System.Drawing.Size(107, 49)
        Me.Bghi.TabIndex = 6
        Me.Bghi.Text = "Ghi lại"
        Me.Bghi.UseVisualStyleBackColor = True
        '
        'Bthoat
        '
        Me.Bthoat.Location = New System.Drawing.Point(561, 333)
        Me.Bthoat.Name = "Bthoat"
        Me.Bthoat.Size = New System.Drawing.Size(107, 49)
        Me.Bthoat.TabIndex = 7
        Me.Bthoat.Text = "Thoát"
        Me.Bthoat.UseVisualStyleBackColor = True
        '
        'fbandau
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(852, 454)
        Me.Controls.Add(Me.Bthoat)
        Me.Controls.Add(Me.Bghi)
        Me.Controls.Add(Me.fdiadanh)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.fdonvi)
        Me.Controls.Add(Me.fcoquan)
        Me.Controls.Add(Me.Label1)
        Me.Name = "fbandau"
        Me.Text = "Form1"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents fcoquan As System.Windows.Forms.TextBox
    Friend WithEvents fdonvi As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents fdiadanh As System.Windows.Forms.TextBox
    Friend WithEvents Bghi As System.Windows.Forms.Button
    Friend WithEvents Bthoat As System.Windows.Forms.Button

End Class
