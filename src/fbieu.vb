' Loads the id, bieu and tenbieu columns of dsbieu into a cached DataSet table named "bieu" and
' shows one row at a time in three text boxes. CurrentRow is the shared index that every handler
' sets before calling ShowData. Navigation buttons and a grid panel move that index within the
' cache. Update and delete run parameterized commands keyed on the id box, then refill the cache
' and return to the first row.
Imports System.Data.OleDb
Public Class fbieu
    Dim con As New OleDbConnection(_fchung)
    Dim ds As New DataSet
    ''' <summary>
    ''' Zero-based index into the cached table's rows. ShowData's parameter has the same name and
    ''' shadows it.
    ''' </summary>
    Dim CurrentRow As Integer
    Private Sub fbieu_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim adb As OleDbDataAdapter
        CurrentRow = 0
        con.Open()
        adb = New OleDbDataAdapter("SELECT id,bieu,tenbieu FROM dsbieu", con)
        adb.Fill(ds, "bieu")
        adb.Dispose()
        ShowData(CurrentRow)
        con.Close()
    End Sub
    ''' <summary>
    ''' The parameter has no declared type, so it arrives as Object and is used directly as the row
    ''' index.
    ''' </summary>
    Private Sub ShowData(ByVal CurrentRow)
        Try
            ' A DBNull value shows as empty. A row out of range, as in an empty table, empties
            ' the boxes, so that Ghi lại and Xóa touch no earlier row.
            Tmabieu.Text = ds.Tables("bieu").Rows(CurrentRow).Item("bieu").ToString
            Ttenbieu.Text = ds.Tables("bieu").Rows(CurrentRow).Item("tenbieu").ToString
            Tid.Text = ds.Tables("bieu").Rows(CurrentRow).Item("id")
        Catch ex As Exception
            Tmabieu.Text = ""
            Ttenbieu.Text = ""
            Tid.Text = ""
        End Try
    End Sub
    Private Sub ExitNow_Click(sender As Object, e As EventArgs) Handles ExitNow.Click
        ds.Dispose()
        con.Close()
        Me.Close()
    End Sub

    Private Sub First_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles First.Click
        CurrentRow = 0
        ShowData(CurrentRow)
    End Sub

    Private Sub Previous_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Previous.Click
        ' On the first row the index stays put and a message shows instead.
        If (CurrentRow <> 0) Then
            CurrentRow = CurrentRow - 1
            ShowData(CurrentRow)
        Else
            MsgBox("Bản ghi đầu!")
        End If
    End Sub

    Private Sub Forward_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Forward.Click
        ' With an empty table, Count - 1 is -1, so from 0 the index moves to 1. ShowData then hits
        ' its catch and blanks the boxes.
        If (CurrentRow = ds.Tables("bieu").Rows.Count - 1) Then
            MsgBox("Bản ghi cuối!")
        Else
            CurrentRow = CurrentRow + 1
            ShowData(CurrentRow)
        End If
    End Sub

    Private Sub Last_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Last.Click
        ' An empty table gives -1, which ShowData treats as out of range.
        CurrentRow = ds.Tables("bieu").Rows.Count - 1
        ShowData(CurrentRow)
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' The grid panel opens only when the cached table has rows.
        If ds.Tables("bieu").Rows.Count > 0 Then
            dluoi.DataSource = ds.Tables("bieu")
            thung.Visible = True
            dluoi.Focus()
        End If
    End Sub
    Private Sub bthungt_Click(sender As Object, e As EventArgs) Handles bthungt.Click
        ' The grid is bound to the same cached table, so its selected row index is used directly
        ' as CurrentRow.
        CurrentRow = dluoi.CurrentRow.Index
        ShowData(CurrentRow)
        thung.Visible = False
    End Sub

    Private Sub Bupdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bupdate.Click
        If Not (Tmabieu.Text = vbNullString) Then
            Dim cmd As OleDbCommand, adb As OleDbDataAdapter, S As String
            con.Open()
            ' OleDb placeholders are positional. The parameters must be added in the order bieu,
            ' tenbieu, id, and their names are ignored.
            S = "update dsbieu set bieu=?,tenbieu=? where id=?"
            cmd = New OleDbCommand(S, con)
            cmd.Parameters.AddWithValue("@bieu", Tmabieu.Text)
            cmd.Parameters.AddWithValue("@tenbieu", Ttenbieu.Text)
            cmd.Parameters.AddWithValue("@id", Tid.Text)
            cmd.ExecuteNonQuery()
            con.Close()
            cmd.Dispose()
            ds.Dispose()
            MsgBox("Một bản ghi đã được cập nhật!")
            adb = New OleDbDataAdapter("SELECT id,bieu,tenbieu FROM dsbieu", con)
            ' Clearing first makes the refill replace the cached rows rather than append to them.
            ds.Tables("bieu").Clear()
            adb.Fill(ds, "bieu")
            adb.Dispose()
            ' After the refill the view returns to row 0, not to the row just edited.
            CurrentRow = 0
            ShowData(CurrentRow)
        End If
    End Sub

    Private Sub Bxoa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bxoa.Click
        ' An empty code deletes nothing.
        If Not (Tmabieu.Text = vbNullString) Then
            Dim cmd As New OleDbCommand("delete from dsbieu where id=?", con)
            Dim adb As New OleDbDataAdapter("SELECT id,bieu,tenbieu FROM dsbieu", con)
            con.Open()
            cmd.Parameters.AddWithValue("@id", Tid.Text)
            cmd.ExecuteNonQuery()
            con.Close()
            cmd.Dispose()
            MsgBox("Một bản ghi đã bị xóa!")
            ' Same refresh as after an update: clear, refill, then show row 0.
            ds.Tables("bieu").Clear()
            adb.Fill(ds, "bieu")
            adb.Dispose()
            CurrentRow = 0
            ShowData(CurrentRow)
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' These five codes only show a message and open no detail dialog.
        If (Tmabieu.Text = "04") Or (Tmabieu.Text = "10") Or (Tmabieu.Text = "11") Or (Tmabieu.Text = "12") Or _
           (Tmabieu.Text = "HSLN") Then
            MsgBox("Không có chi tiết cho biểu này!")
        Else
            ' _bang is set before the modal dialog opens, built as "nen" plus the code. For
            ' example, code "05" gives "nen05".
            _bang = "nen" & Tmabieu.Text
            fctbieu.ShowDialog()
        End If
    End Sub

End Class
