Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module Helpers
    ''' <summary>
    ''' Makes a fresh folder the working directory, with tkt19/chung/chung.mdb made from
    ''' src/chung.sql and the rows given, unless rows is Nothing.
    ''' </summary>
    Sub NewFolder(Optional ByVal rows As String = "")
        Dim schema As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../src/chung.sql")
        Environment.CurrentDirectory = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName(), "tkt19/chung")).Parent.Parent.FullName
        If rows IsNot Nothing Then Sql("tkt19/chung/chung.mdb", File.ReadAllText(schema) & rows)
    End Sub

    ''' <summary>
    ''' Runs SQL on a database file with the sqlite3 command, and returns what it prints.
    ''' </summary>
    Function Sql(ByVal file As String, ByVal statements As String) As String
        Dim p As Process = Process.Start(New ProcessStartInfo("sqlite3", file) With {.UseShellExecute = False, .RedirectStandardInput = True, .RedirectStandardOutput = True})
        p.StandardInput.Write(statements)
        p.StandardInput.Close()
        Dim output As String = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        Return output.Trim().Replace(vbLf, " ")
    End Function

    Function Db(ByVal query As String) As String
        Return Sql("tkt19/chung/chung.mdb", query)
    End Function

    ''' <summary>
    ''' Runs act, closing each message box that it opens, and returns their texts. A dialog that it
    ''' opens is handed to dialog, then closed.
    ''' </summary>
    Function Messages(ByVal act As Action, Optional ByVal dialog As Action(Of Form) = Nothing) As List(Of String)
        Dim texts As New List(Of String)
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                       If f.GetType().Name = "MessageBoxForm" Then
                                           texts.Add(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
                                           f.Close()
                                       ElseIf f.Modal Then
                                           dialog(f)
                                           f.Close()
                                       End If
                                   Next
                               End Sub
        timer.Start()
        Try
            act()
        Finally
            timer.Dispose()
        End Try
        Return texts
    End Function

    Function Shown(Of T As {Form, New})() As T
        Dim f As New T
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    Sub Pick(ByVal grid As DataGridView, ByVal row As Integer)
        grid.CurrentCell = grid.Rows(row).Cells(1)
    End Sub
End Module
