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

    Private ReadOnly Texts As New List(Of String)
    Private Dialog As Action(Of Form)

    ''' <summary>
    ''' Runs act and returns the texts of the message boxes that it opened; a dialog that it opens
    ''' is handed to dialog.
    ''' </summary>
    Function Messages(ByVal act As Action, Optional ByVal dialog As Action(Of Form) = Nothing) As List(Of String)
        Texts.Clear()
        Helpers.Dialog = dialog
        act()
        Return New List(Of String)(Texts)
    End Function

    ''' <summary>
    ''' Shows a new form of type T. While it is open, a timer closes each message box, keeping its
    ''' text, and each dialog, after handing it to Dialog.
    ''' </summary>
    Function Shown(Of T As {Form, New})() As T
        Dim f As New T
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each open As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                       If open.GetType().Name = "MessageBoxForm" Then
                                           Texts.Add(open.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(open))
                                           open.Close()
                                       ElseIf open.Modal Then
                                           Dialog?.Invoke(open)
                                           open.Close()
                                       End If
                                   Next
                               End Sub
        AddHandler f.FormClosed, Sub() timer.Dispose()
        timer.Start()
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    Sub Pick(ByVal grid As DataGridView, ByVal row As Integer)
        grid.CurrentCell = grid.Rows(row).Cells(1)
    End Sub
End Module
