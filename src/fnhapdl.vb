' Lists the rows of table dl in a grid and edits them through text boxes. Loading fills the grid,
' and entering a row copies its four cells into Tid, Tma, tnoidung and Tchuong. Button1 writes
' those boxes back as an update or an insert, and Button4 deletes by Tid; both then call loadluoi
' to refresh the grid. The one con field is opened and closed inside each handler.
Imports System.Data.OleDb

Public Class fnhapdl
    Dim sql As String
    Private con As OleDbConnection = New OleDbConnection
    Private Sub fnhapdl_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The connection string must be set before loadluoi opens con.
        con.ConnectionString = _fchung
        loadluoi()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
    Sub loadluoi()
        Dim ds As DataSet = New DataSet()
        Dim da As OleDbDataAdapter
        con.Open()
        ' The column order here fixes the cell indexes 0 to 3 that RowEnter reads.
        sql = "SELECT id,ma,noidung,ch FROM dl"
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, "dl")
        Me.DataGridView1.DataSource = ds.Tables("dl")
        da.Dispose()
        ds.Dispose()
        con.Close()
    End Sub

    Private Sub DataGridView1_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.RowEnter
        ' Only non-negative row indexes are read from the grid.
        If e.RowIndex >= 0 Then
            Dim row As DataGridViewRow = DataGridView1.Rows(e.RowIndex)
            Tchuong.Text = row.Cells(3).Value.ToString()
            tnoidung.Text = row.Cells(2).Value.ToString()
            Tma.Text = row.Cells(1).Value.ToString()
            Tid.Text = row.Cells(0).Value.ToString()
        End If
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Clearing Tid switches Button1 to insert. Tchuong keeps its value.
        tnoidung.Text = ""
        Tma.Text = ""
        Tid.Text = ""
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim cmd As OleDbCommand
        con.Open()
        Dim sql_xoa As String
        ' With an empty Tid nothing is deleted, but con was already opened, so the Else branch
        ' still closes it.
        If Not (Tid.Text = Nothing) Then
            sql_xoa = "delete from dl where id=?"
            cmd = New OleDbCommand(sql_xoa, con)
            cmd.Parameters.AddWithValue("@id", CLng(Tid.Text))
            cmd.ExecuteNonQuery()
            con.Close()
            cmd.Dispose()
            MsgBox("Một bản ghi đã bị xóa!")
            loadluoi()
        Else
            con.Close()
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim cmd As OleDbCommand
        Dim sql_ud As String

        con.Open()
        ' A non-empty Tid means update the row with that id. An empty Tid means insert.
        If Not (Tid.Text = Nothing) Then
            sql_ud = "update dl set ma=?,noidung=?,ch=? where id=?"
        Else
            sql_ud = "insert into dl(ma,noidung,ch) values (?,?,?)"
        End If
        cmd = New OleDbCommand(sql_ud, con)
        ' OleDb binds each ? by position, not by name, so parameters go in SQL order: ma, noidung,
        ' ch, then id for the update's where clause.
        cmd.Parameters.AddWithValue("@ma", Tma.Text)
        cmd.Parameters.AddWithValue("@noidung", tnoidung.Text)
        cmd.Parameters.AddWithValue("@ch", Tchuong.Text)
        If Not (Tid.Text = Nothing) Then
            cmd.Parameters.AddWithValue("@id", CLng(Tid.Text))
        End If
        cmd.ExecuteNonQuery()
        con.Close()
        cmd.Dispose()
        MsgBox("Một bản ghi đã được cập nhật!")
        ' Reloading shows the new or changed row, including the id of an inserted row.
        loadluoi()
    End Sub
End Class
