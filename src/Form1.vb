' Runs one-off schema changes on Access databases through the provider prefix in _sdriver. Button1
' passes a file, table and column count from the text boxes to suabang, while Button2 and Button3
' change a fixed database file.
Imports System.Data.OleDb

Public Class Form1

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' CInt throws if TextBox3 does not hold a number, so no connection is opened then.
        Call suabang(TextBox1.Text, TextBox2.Text, CInt(TextBox3.Text))
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim sua As New OleDbConnection
        Dim sua1 As OleDbCommand
        Dim strSQL As String
        Dim sodw As Integer
        sua.ConnectionString = _sdriver & "Data Source=c:\tkt19\data\b020119.t89"
        sodw = 50
        ' sodw starts at 50 and the loop continues only while it is at most 50, so column d50 is
        ' the only one changed.
        Do
            sua.Open()
            strSQL = "alter table tdata1 ALTER COLUMN d" & sodw.ToString & " DOUBLE"
            MsgBox(strSQL)
            sua1 = New OleDbCommand(strSQL, sua)
            sua1.ExecuteNonQuery()
            sua1.Dispose()
            sua.Close()
            sodw = sodw + 1
        Loop While sodw <= 50
        MsgBox("da tao xong")
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim sua As New OleDbConnection
        Dim sua1 As OleDbCommand
        Dim strSQL As String
        Dim sodw As Integer
        sua.ConnectionString = _sdriver & "Data Source=c:\tkt19\data\b020119.t89"
        sua.Open()
        strSQL = "create table tam (dv char(5)"
        sodw = 1

        Do
            ' Appends d1 through d247, so table tam gets 248 columns counting dv.
            strSQL = strSQL & ",d" & sodw.ToString & " double"
            sodw = sodw + 1
        Loop While sodw <= 247
        strSQL = strSQL & ")"
        sua1 = New OleDbCommand(strSQL, sua)
        sua1.ExecuteNonQuery()
        sua1.Dispose()
        sua.Close()

        MsgBox("da tao xong")

    End Sub
End Class
