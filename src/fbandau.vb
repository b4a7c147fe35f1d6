Imports System.Data.OleDb
''' <summary>
''' Edits the single settings record in table thongtin, chosen from the units listed in table tinh.
''' </summary>
Public Class fbandau
    Private Sub Bthoat_Click(sender As Object, e As EventArgs) Handles Bthoat.Click
        Me.Close()
    End Sub

    Private Sub fbandau_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Keys are dv codes and values are tendv names; a repeated dv makes Add throw, which lands
        ' in the Catch below.
        Dim Dv As New Dictionary(Of String, String)

        Dim cmd As OleDbCommand
        Dim fRead As OleDbDataReader
        Dim myConn As New OleDbConnection
        myConn.ConnectionString = _fchung
        Try
            myConn.Open()
            Dim myQuery As String
            myQuery = "SELECT dv,tendv FROM tinh"

            cmd = New OleDbCommand(myQuery, myConn)
            fRead = cmd.ExecuteReader
            While fRead.Read
                Dv.Add(fRead.Item("dv").ToString, fRead.Item("tendv").ToString)
            End While
            ' The list is bound before SelectedValue is set further down, so that a stored donvi
            ' code can be matched against an existing key.
            fdonvi.DataSource = New BindingSource(Dv, Nothing)
            fdonvi.DisplayMember = "Value"
            fdonvi.ValueMember = "Key"

            myQuery = "SELECT * FROM thongtin"

            cmd = New OleDbCommand(myQuery, myConn)
            fRead = cmd.ExecuteReader
            ' Only the first thongtin row is loaded.
            If fRead.Read Then
                fcoquan.Text = fRead.Item("coquan").ToString
                fdonvi.SelectedValue = fRead.Item("donvi").ToString
                fdiadanh.Text = fRead.Item("diadanh").ToString
            End If
            cmd.Dispose()
            fRead.Dispose()

            myConn.Close()

        Catch ex As Exception
            MsgBox("Không đọc được dữ liệu - Đề nghị cài đặt AccessDatabaseEngine nếu chạy windows 32bit" & vbCrLf & _
                    " AccessDatabaseEngine_X64 nếu chạy windows 64bit!")

            myConn.Close()
            Me.Close()
        End Try

    End Sub

    Private Sub Bghi_Click(sender As Object, e As EventArgs) Handles Bghi.Click
        Dim myConn As New OleDbConnection
        myConn.ConnectionString = _fchung
        myConn.Open()
        Dim myQuery As String
        ' OleDb fills ? placeholders by position, so the AddWithValue calls below must keep this
        ' column order. With no WHERE clause, every thongtin row is updated.
        myQuery = "update thongtin set donvi=?"
        myQuery = myQuery & ", diadanh=?"
        myQuery = myQuery & ", coquan=?"
        myQuery = myQuery & ", tendonvi=?"
        Dim cmd As New OleDbCommand(myQuery, myConn)
        cmd.Parameters.AddWithValue("@donvi", DirectCast(fdonvi.SelectedItem, KeyValuePair(Of String, String)).Key)
        cmd.Parameters.AddWithValue("@diadanh", fdiadanh.Text)
        cmd.Parameters.AddWithValue("@coquan", fcoquan.Text)
        cmd.Parameters.AddWithValue("@tendonvi", DirectCast(fdonvi.SelectedItem, KeyValuePair(Of String, String)).Value)
        cmd.ExecuteNonQuery()

        ' Val reads the leading digits of ma, so "07" (7) is deleted while "120" is kept. The rows
        ' are cleared before the insert so that re-saving does not duplicate them.
        myQuery = "delete from [dv] where val(dv.ma)<50"

        cmd = New OleDbCommand(myQuery, myConn)
        cmd.ExecuteNonQuery()

        ' Copies the huyen rows of the selected tinh key into dv as its replacement entries.
        myQuery = "INSERT INTO [dv] select ma,noidung from [huyen] where tinh=?"
        cmd = New OleDbCommand(myQuery, myConn)
        cmd.Parameters.AddWithValue("@tinh", DirectCast(fdonvi.SelectedItem, KeyValuePair(Of String, String)).Key)
        cmd.ExecuteNonQuery()

        cmd.Dispose()

        myConn.Close()
        MsgBox("Thông tin đã được cập nhật!")
    End Sub
End Class
