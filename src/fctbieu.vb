' Shows the chitieu, madong and id columns of the _bang table in a grid and lets the user edit,
' add or delete rows through three text boxes. Entering a row copies its cells into those boxes,
' and the hidden Tid box carries the row id that decides what delete removes and whether save
' updates or inserts. Both delete and save open the shared connection, run a positional-parameter
' command, close it and reload the grid.
Imports System.Data.OleDb

Public Class fctbieu
    Dim sql As String
    Dim con As New OleDbConnection

    Private Sub fctbieu_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The connection string must be set here before loadluoi opens the connection.
        con.ConnectionString = _fchung
        Call loadluoi()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
    Public Sub loadluoi()
        Dim da As OleDbDataAdapter
        Dim ds = New DataSet
        Call con.Open()
        ' The column order fixes the cell indexes read in RowEnter: 0 is chitieu, 1 is madong, 2
        ' is id.
        sql = "SELECT chitieu,madong,id from " & _bang
        da = New OleDbDataAdapter(sql, con)
        da.Fill(ds, _bang)
        DataGridView1.DataSource = ds.Tables(_bang)
        da.Dispose()
        ds.Dispose()
        con.Close()
    End Sub

    Private Sub DataGridView1_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.RowEnter
        If (e.RowIndex >= 0) Then
            Dim row As DataGridViewRow
            row = Me.DataGridView1.Rows(e.RowIndex)
            tnoidung.Text = row.Cells(0).Value.ToString
            Tma.Text = row.Cells(1).Value.ToString
            Tid.Text = row.Cells(2).Value.ToString
        End If
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Clearing Tid makes the next save take the insert branch.
        tnoidung.Text = ""
        Tma.Text = ""
        Tid.Text = ""
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim cmd As OleDbCommand
        ' A blank Tid means no row was entered, so nothing is deleted.
        If Tid.Text <> Nothing Then
            Call con.Open()
            Dim sqlup = "delete from " & _bang & " where id=?"
            cmd = New OleDbCommand(sqlup, con)
            cmd.Parameters.AddWithValue("@id", Tid.Text)
            cmd.ExecuteNonQuery()
            Call con.Close()
            cmd.Dispose()
            MsgBox("Một bản ghi đã bị xóa!")
            Call loadluoi()
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim cmd As OleDbCommand
        Call con.Open()
        Dim sqlup As String
        ' A string compared with Nothing counts as empty in Visual Basic, so a blank Tid means
        ' insert and any id means an update of the row held in the hidden Tid.
        If (Tid.Text) <> Nothing Then
            sqlup = "update " & _bang & " set madong=?,chitieu=? where id=?"
        Else
            sqlup = "insert into " & _bang & "(madong,chitieu) values (?,?)"
        End If
        cmd = New OleDbCommand(sqlup, con)
        ' OleDb binds parameters by position, not by name, so these must follow the ? order:
        ' madong, chitieu, then id only for the update.
        cmd.Parameters.AddWithValue("@madong", Tma.Text)
        cmd.Parameters.AddWithValue("@chitieu", tnoidung.Text)
        If (Tid.Text) <> Nothing Then
            cmd.Parameters.AddWithValue("@id", Tid.Text)
        End If
        cmd.ExecuteNonQuery()
        Call con.Close()
        cmd.Dispose()
        MsgBox("Một bản ghi đã được cập nhật!")
        Call loadluoi()
    End Sub
End Class
