<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fnhapch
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
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tmachuong = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ttenchuong = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Tid = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Tmanhom = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Ttennhom = New System.Windows.Forms.TextBox()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(32, 37)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowTemplate.Height = 28
        Me.DataGridView1.Size = New System.Drawing.Size(645, 567)
        Me.DataGridView1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(714, 43)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 20)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Mã chương"
        '
        'tmachuong
        '
        Me.tmachuong.Location = New System.Drawing.Point(819, 37)
        Me.tmachuong.Name = "tmachuong"
        Me.tmachuong.Size = New System.Drawing.Size(119, 26)
        Me.tmachuong.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(714, 81)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(93, 20)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Tên chương"
        '
        'ttenchuong
        '
        Me.ttenchuong.Location = New System.Drawing.Point(820, 79)
        Me.ttenchuong.Name = "ttenchuong"
        Me.ttenchuong.Size = New System.Drawing.Size(461, 26)
        Me.ttenchuong.TabIndex = 4
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(883, 246)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(135, 49)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "Ghi lại"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(937, 395)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(135, 49)
        Me.Button2.TabIndex = 6
        Me.Button2.Text = "Thoát"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(712, 246)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(135, 49)
        Me.Button3.TabIndex = 7
        Me.Button3.Text = "Thêm mới"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(1076, 242)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(139, 56)
        Me.Button4.TabIndex = 8
        Me.Button4.Text = "Xóa"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Tid
        '
        Me.Tid.Location = New System.Drawing.Point(746, 524)
        Me.Tid.Name = "Tid"
        Me.Tid.Size = New System.Drawing.Size(169, 26)
        Me.Tid.TabIndex = 9
        Me.Tid.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(718, 127)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 20)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Mã nhóm"
        '
        'Tmanhom
        '
        Me.Tmanhom.Location = New System.Drawing.Point(820, 121)
        Me.Tmanhom.Name = "Tmanhom"
        Me.Tmanhom.Size = New System.Drawing.Size(198, 26)
        Me.Tmanhom.TabIndex = 11
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(722, 173)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 20)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Tên nhóm"
        '
        'Ttennhom
        '
        Me.Ttennhom.Location = New System.Drawing.Point(819, 170)
        Me.Ttennhom.Name = "Ttennhom"
        Me.Ttennhom.Size = New System.Drawing.Size(462, 26)
        Me.Ttennhom.TabIndex = 13
        '
        'fnhapch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1307, 633)
        Me.Controls.Add(Me.Ttennhom)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Tmanhom)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Tid)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.ttenchuong)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.tmachuong)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DataGridView1)
        Me.Name = "fnhapch"
        Me.Text = "Nhập chương/ Nhóm"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tmachuong As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ttenchuong As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Tid As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Tmanhom As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Ttennhom As System.Windows.Forms.TextBox
End Class
