<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fbieu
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
        Me.Tmabieu = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Ttenbieu = New System.Windows.Forms.TextBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Bxoa = New System.Windows.Forms.Button()
        Me.Bupdate = New System.Windows.Forms.Button()
        Me.ExitNow = New System.Windows.Forms.Button()
        Me.Last = New System.Windows.Forms.Button()
        Me.Forward = New System.Windows.Forms.Button()
        Me.Previous = New System.Windows.Forms.Button()
        Me.First = New System.Windows.Forms.Button()
        Me.thung = New System.Windows.Forms.Panel()
        Me.Tid = New System.Windows.Forms.TextBox()
        Me.bthungt = New System.Windows.Forms.Button()
        Me.dluoi = New System.Windows.Forms.DataGridView()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.thung.SuspendLayout()
        CType(Me.dluoi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(25, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(58, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Mã biểu"
        '
        'Tmabieu
        '
        Me.Tmabieu.Location = New System.Drawing.Point(101, 17)
        Me.Tmabieu.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Tmabieu.Name = "Tmabieu"
        Me.Tmabieu.Size = New System.Drawing.Size(125, 22)
        Me.Tmabieu.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(25, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 17)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Tên biểu"
        '
        'Ttenbieu
        '
        Me.Ttenbieu.Location = New System.Drawing.Point(100, 46)
        Me.Ttenbieu.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Ttenbieu.Multiline = True
        Me.Ttenbieu.Name = "Ttenbieu"
        Me.Ttenbieu.Size = New System.Drawing.Size(884, 178)
        Me.Ttenbieu.TabIndex = 3
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(28, 388)
        Me.Button4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(117, 41)
        Me.Button4.TabIndex = 32
        Me.Button4.Text = "Danh sách"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Bxoa
        '
        Me.Bxoa.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Bxoa.Location = New System.Drawing.Point(295, 388)
        Me.Bxoa.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Bxoa.Name = "Bxoa"
        Me.Bxoa.Size = New System.Drawing.Size(117, 41)
        Me.Bxoa.TabIndex = 26
        Me.Bxoa.Text = "Xóa"
        Me.Bxoa.UseVisualStyleBackColor = True
        '
        'Bupdate
        '
        Me.Bupdate.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Bupdate.Location = New System.Drawing.Point(156, 388)
        Me.Bupdate.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Bupdate.Name = "Bupdate"
        Me.Bupdate.Size = New System.Drawing.Size(117, 41)
        Me.Bupdate.TabIndex = 25
        Me.Bupdate.Text = "Ghi lại"
        Me.Bupdate.UseVisualStyleBackColor = True
        '
        'ExitNow
        '
        Me.ExitNow.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ExitNow.Location = New System.Drawing.Point(861, 388)
        Me.ExitNow.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ExitNow.Name = "ExitNow"
        Me.ExitNow.Size = New System.Drawing.Size(100, 28)
        Me.ExitNow.TabIndex = 27
        Me.ExitNow.Text = "Thoát"
        Me.ExitNow.UseVisualStyleBackColor = True
        '
        'Last
        '
        Me.Last.Location = New System.Drawing.Point(766, 388)
        Me.Last.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Last.Name = "Last"
        Me.Last.Size = New System.Drawing.Size(50, 28)
        Me.Last.TabIndex = 31
        Me.Last.Text = ">>>"
        Me.Last.UseVisualStyleBackColor = True
        '
        'Forward
        '
        Me.Forward.Location = New System.Drawing.Point(708, 388)
        Me.Forward.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Forward.Name = "Forward"
        Me.Forward.Size = New System.Drawing.Size(50, 28)
        Me.Forward.TabIndex = 30
        Me.Forward.Text = ">"
        Me.Forward.UseVisualStyleBackColor = True
        '
        'Previous
        '
        Me.Previous.Location = New System.Drawing.Point(652, 388)
        Me.Previous.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Previous.Name = "Previous"
        Me.Previous.Size = New System.Drawing.Size(50, 28)
        Me.Previous.TabIndex = 29
        Me.Previous.Text = "<"
        Me.Previous.UseVisualStyleBackColor = True
        '
        'First
        '
        Me.First.Location = New System.Drawing.Point(595, 388)
        Me.First.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.First.Name = "First"
        Me.First.Size = New System.Drawing.Size(50, 28)
        Me.First.TabIndex = 28
        Me.First.Text = "<<<"
        Me.First.UseVisualStyleBackColor = True
        '
        'thung
        '
        Me.thung.Controls.Add(Me.Tid)
        Me.thung.Controls.Add(Me.bthungt)
        Me.thung.Controls.Add(Me.dluoi)
        Me.thung.Location = New System.Drawing.Point(7, 2)
        Me.thung.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.thung.Name = "thung"
        Me.thung.Size = New System.Drawing.Size(1001, 454)
        Me.thung.TabIndex = 188
        Me.thung.Visible = False
        '
        'Tid
        '
        Me.Tid.Location = New System.Drawing.Point(108, 407)
        Me.Tid.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Tid.Name = "Tid"
        Me.Tid.Size = New System.Drawing.Size(151, 22)
        Me.Tid.TabIndex = 189
        Me.Tid.Visible = False
        '
        'bthungt
        '
        Me.bthungt.Location = New System.Drawing.Point(829, 398)
        Me.bthungt.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.bthungt.Name = "bthungt"
        Me.bthungt.Size = New System.Drawing.Size(103, 38)
        Me.bthungt.TabIndex = 1
        Me.bthungt.Text = "Quay lại"
        Me.bthungt.UseVisualStyleBackColor = True
        '
        'dluoi
        '
        Me.dluoi.AllowUserToAddRows = False
        Me.dluoi.AllowUserToDeleteRows = False
        Me.dluoi.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dluoi.Location = New System.Drawing.Point(10, 9)
        Me.dluoi.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.dluoi.Name = "dluoi"
        Me.dluoi.ReadOnly = True
        Me.dluoi.RowTemplate.Height = 28
        Me.dluoi.Size = New System.Drawing.Size(964, 382)
        Me.dluoi.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(430, 388)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(117, 41)
        Me.Button1.TabIndex = 189
        Me.Button1.Text = "Chi tiết biểu"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'fbieu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1012, 465)
        Me.Controls.Add(Me.thung)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Bxoa)
        Me.Controls.Add(Me.Bupdate)
        Me.Controls.Add(Me.ExitNow)
        Me.Controls.Add(Me.Last)
        Me.Controls.Add(Me.Forward)
        Me.Controls.Add(Me.Previous)
        Me.Controls.Add(Me.First)
        Me.Controls.Add(Me.Ttenbieu)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Tmabieu)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button1)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "fbieu"
        Me.Text = "fbieu"
        Me.thung.ResumeLayout(False)
        Me.thung.PerformLayout()
        CType(Me.dluoi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Tmabieu As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Ttenbieu As System.Windows.Forms.TextBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Bxoa As System.Windows.Forms.Button
    Friend WithEvents Bupdate As System.Windows.Forms.Button
    Friend WithEvents ExitNow As System.Windows.Forms.Button
    Friend WithEvents Last As System.Windows.Forms.Button
    Friend WithEvents Forward As System.Windows.Forms.Button
    Friend WithEvents Previous As System.Windows.Forms.Button
    Friend WithEvents First As System.Windows.Forms.Button
    Friend WithEvents thung As System.Windows.Forms.Panel
    Friend WithEvents bthungt As System.Windows.Forms.Button
    Friend WithEvents dluoi As System.Windows.Forms.DataGridView
    Friend WithEvents Tid As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
