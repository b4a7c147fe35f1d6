' Maintains the dv code list in the common database. The grid shows every row, selecting a row
' copies it into the edit boxes, and the buttons save, delete or clear it. Tid carries the state
' between these steps: when it is empty the next save inserts a new row, and when it is filled
' that id is updated or deleted. Every change reloads the grid afterwards.
Imports System.Data.OleDb


Public Class fnhapdv
    Dim sql As String
    ''' <summary>
    ''' One connection is shared by all handlers, and each one opens and closes it around its own
    ''' work, so it must be closed before the next handler runs.
    ''' </summary>
    Dim con As New OleDbConnection
    Private Sub fnhapdv_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        con.ConnectionString = _fchung
        Call loadluoi()

    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Reloads the grid from table dv.
    ''' </summary>
    Sub loadluoi()
        Dim MyDA As OleDbDataAdapter
        Dim dataset As New DataSet
        con.Open()
        sql = "SELECT id,ma,noidung FROM dv"
        MyDA = New OleDbDataAdapter(sql, con)
        MyDA.Fill(dataset, "dv")
        DataGridView1.DataSource = dataset.Tables("dv")
        MyDA.Dispose()
        dataset.Dispose()
        con.Close()
    End Sub
    Private Sub DataGridView1_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.RowEnter
        If e.RowIndex >= 0 Then
            Dim row As DataGridViewRow = Me.DataGridView1.Rows(e.RowIndex)
            ' Cell indices follow the column order of the SELECT in loadluoi: 0 is id, 1 is ma and
            ' 2 is noidung.
            tnoidung.Text = row.Cells(2).Value.ToString()
            Tma.Text = row.Cells(1).Value.ToString()
            Tid.Text = row.Cells(0).Value.ToString()
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Emptying Tid switches the next save to an insert.
        tnoidung.Text = ""
        Tma.Text = ""
        Tid.Text = ""

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim cmd As OleDbCommand
        Dim sql As String
        If Tid.Text <> vbNullString Then
            con.Open()
            sql = "delete from dv where id=?"
            cmd = New OleDbCommand(sql, con)
            cmd.Parameters.AddWithValue("?", Tid.Text)
            cmd.ExecuteNonQuery()

            con.Close()
            cmd.Dispose()
            MsgBox("Một bản ghi đã bị xóa!")
            loadluoi()
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim cmd As OleDbCommand
        Dim sql As String
        con.Open()
        If Tid.Text <> vbNullString Then
            sql = "update dv set ma=?,noidung=? where id=?"
        Else
            sql = "insert into dv(ma,noidung) values (?,?)"
        End If
        cmd = New OleDbCommand(sql, con)
        ' OleDb binds ? placeholders by position, so ma, noidung and then id must be added in the
        ' order they appear in each statement.
        cmd.Parameters.AddWithValue("?", Tma.Text)
        cmd.Parameters.AddWithValue("?", tnoidung.Text)
        If Tid.Text <> vbNullString Then
            cmd.Parameters.AddWithValue("?", Tid.Text)
        End If
        cmd.ExecuteNonQuery()
        con.Close()
        cmd.Dispose()
        MsgBox("Một bản ghi đã được cập nhật!")
        loadluoi()
    End Sub
End Class
