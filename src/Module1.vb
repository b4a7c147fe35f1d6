' Holds the connection settings and database helpers the forms share. Every connection string here
' begins with the provider prefix _sdriver, and _fchung joins it to the common database under
' _thumuc. Main starts the program by form name.
Imports System.Data.OleDb

Module Module1
    Public _sdriver As String = "Provider=Microsoft.ACE.OLEDB.12.0;"
    Public _thumuc As String = "C:\tkt19\"
    Public _fchung As String = _sdriver & "Data Source=" & _thumuc & "chung\chung.mdb"
    Public _bieu As String
    Public _tenbieu As String
    Public _ky As String
    Public _nam As String
    Public _lapbieu As String
    Public _tlapbieu As String
    Public _lanhdao As String
    Public _tlanhdao As String
    Public _bang As String
    ''' <summary>
    ''' Runs the form whose class name is the one argument, fbandau when none is given.
    ''' </summary>
    Sub Main(ByVal args() As String)
        ' Type.GetType returns Nothing when no class chung.<name> exists, and CreateInstance then
        ' throws, so the argument must be an exact class name in namespace chung.
        Application.Run(Activator.CreateInstance(Type.GetType("chung." & If(args.Length > 0, args(0), "fbandau"))))
    End Sub
    ''' <summary>
    ''' Opens its own connection from duongdan and reads the first row whose ma equals vma. It
    ''' returns that row's noidung, or an empty string when no row matches; for example,
    ''' htracuu("01", _fchung, "dv") gives the dv text for code 01. Only vma is passed as a
    ''' parameter, while tenbang is placed into the SQL text.
    ''' </summary>
    Function htracuu(ByVal vma As String, ByVal duongdan As String, ByVal tenbang As String) As String
        Dim command As OleDbCommand
        Dim reader As OleDbDataReader
        Dim strSQL As String
        Dim ket_qua As String
        Dim connection As New OleDbConnection
        connection.ConnectionString = duongdan
        connection.Open()
        strSQL = "SELECT ma,noidung FROM " & tenbang & " where ma=?"
        command = New OleDbCommand(strSQL, connection)
        command.Parameters.AddWithValue("?", vma)
        reader = command.ExecuteReader()
        If reader.Read Then
            ket_qua = reader("noidung").ToString
        Else
            ket_qua = ""
        End If
        command.Dispose()
        reader.Dispose()
        connection.Close()
        Return ket_qua
    End Function
    Sub suabang(ByVal fn As String, ByVal bang As String, ByVal slcot As Integer)
        Dim sua As New OleDbConnection
        Dim sua1 As New OleDbCommand
        Dim strSQL As String
        Dim sodw As Integer
        sua.ConnectionString = _sdriver & "Data Source=" & fn
        sua.Open()
        ' With slcot = 3 this converts D1, D2 and D3 in turn; slcot below 1 runs no statement but
        ' still reports completion.
        For sodw = 1 To slcot
            strSQL = "alter table " & bang & " ALTER COLUMN D" & sodw.ToString & " DOUBLE "
            sua1 = New OleDbCommand(strSQL, sua)
            sua1.ExecuteNonQuery()
        Next
        sua1.Dispose()
        sua.Close()
        MsgBox("da tao xong")
    End Sub
End Module
