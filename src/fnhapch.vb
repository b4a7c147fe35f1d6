' Shows the rows of table ch in a grid, copies the selected row into text boxes, and saves or
' deletes records in table nh through parameterized OleDb commands. After each change the grid is
' reloaded. The form-level connection is opened and closed within each operation, and the load
' handler sets its connection string before the first load.
Imports System.Data.OleDb
Public Class fnhapch
    Dim sql As String
    Dim con As New OleDbConnection
    Private Sub fnhapch_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The connection string has to be set before loadluoi opens the connection.
        con.ConnectionString = _fchung
        loadluoi()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()

    End Sub

    Sub loadluoi()
        Dim DS As New DataSet, DA As OleDbDataAdapter
        con.Open()
        ' This column order fixes the cell indexes 0 to 4 that RowEnter reads.
        sql = "SELECT id,ch,tench,nh,tennh FROM ch"
        DA = New OleDbDataAdapter(sql, con)
        DA.Fill(DS, "ch")
        DataGridView1.DataSource = DS.Tables("ch")
        DA.Dispose()
        DS.Dispose()
        con.Close()
    End Sub

    Private Sub DataGridView1_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.RowEnter
        If e.RowIndex >= 0 Then
            Dim row As DataGridViewRow
            row = Me.DataGridView1.Rows(e.RowIndex)
            ' Cells 3 and 4 are nh and tennh, cell 2 is tench, cell 1 is ch and cell 0 is id,
            ' following the SELECT order.
            Me.Tmanhom.Text = row.Cells(3).Value.ToString
            Me.Ttennhom.Text = row.Cells(4).Value.ToString
            Me.ttenchuong.Text = row.Cells(2).Value.ToString
            Me.tmachuong.Text = row.Cells(1).Value.ToString
            Me.Tid.Text = row.Cells(0).Value.ToString
        End If
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' The group boxes keep their values, so a new chapter entered next stays in the selected
        ' group; a blank Tid makes the next save an insert.
        Me.ttenchuong.Text = ""
        Me.tmachuong.Text = ""
        Me.Tid.Text = ""
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim cmd As OleDbCommand, s As String
        ' Comparing a String with Nothing treats Nothing as an empty string, so an empty Tid
        ' skips the delete.
        If Me.Tid.Text <> Nothing Then
            con.Open()
            s = "delete from nh where id=?"
            cmd = New OleDbCommand(s, con)
            ' OleDb binds ? markers by position, not by name.
            cmd.Parameters.AddWithValue("@id", Me.Tid.Text)
            cmd.ExecuteNonQuery()
            con.Close()
            cmd.Dispose()
            MsgBox("Một bản ghi đã bị xóa!")
            loadluoi()
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' An empty chapter code field saves nothing; an empty Tid means insert.
        If Me.tmachuong.Text <> Nothing Then
            Dim cmd As OleDbCommand, s As String
            con.Open()
            If Me.Tid.Text <> Nothing Then
                s = "update nh set ch=?,tench=?,nh=?,tennh=? where id=?"
            Else
                s = "insert into nh (ch,tench,nh,tennh) values (?,?,?,?)"
            End If
            cmd = New OleDbCommand(s, con)
            ' The parameters are added in ? order, and for an update the id comes last to match
            ' the WHERE clause.
            cmd.Parameters.AddWithValue("@ch", Me.tmachuong.Text)
            cmd.Parameters.AddWithValue("@tench", Me.ttenchuong.Text)
            cmd.Parameters.AddWithValue("@nh", Me.Tmanhom.Text)
            cmd.Parameters.AddWithValue("@tennh", Me.Ttennhom.Text)
            If Me.Tid.Text <> Nothing Then
                cmd.Parameters.AddWithValue("@id", Me.Tid.Text)
            End If
            cmd.ExecuteNonQuery()
            con.Close()
            cmd.Dispose()
            MsgBox("Một bản ghi đã được cập nhật!")
            ' Reloading shows the effect of the change.
            loadluoi()
        End If
    End Sub
End Class
