''' <summary>
''' Tests four list forms that share button names: Button3 starts a new record, Button1 saves,
''' Button4 deletes, and DataGridView1 picks the row. AddUpdateDelete runs that shared sequence by
''' control name through Click. Each test therefore only seeds row A, says how to fill its form's
''' boxes, and gives the table expected after each step.
''' </summary>
Public Class ListTests
    ''' <summary>
    ''' On a table whose one row holds A: Thêm mới then Ghi lại adds B, the picked new row is
    ''' updated to C, and Xóa deletes the first row; expected holds the table after each step.
    ''' </summary>
    Sub AddUpdateDelete(ByVal f As Form, ByVal query As String, ByVal fill As Action(Of String), ByVal expected() As String)
        ' Button3 comes first so that the save inserts a second row with id 2 instead of
        ' overwriting A.
        Click(f, "Button3")
        fill("B")
        Assert.Equal({"Một bản ghi đã được cập nhật!"}, Click(f, "Button1"))
        Assert.Equal(expected(0), Db(query))

        ' Row 1 of the grid is the B row just added, so this save replaces B with C.
        Pick(f.Controls("DataGridView1"), 1)
        fill("C")
        Click(f, "Button1")
        Assert.Equal(expected(1), Db(query))

        ' Row 0 is A, so after the delete only id 2 holding C remains.
        Pick(f.Controls("DataGridView1"), 0)
        Assert.Equal({"Một bản ghi đã bị xóa!"}, Click(f, "Button4"))
        Assert.Equal(expected(2), Db(query))
        f.Close()
    End Sub

    ''' <summary>
    ''' Looks the button up by name among the form's top-level controls and returns the texts of the
    ''' message boxes its click opened.
    ''' </summary>
    Function Click(ByVal f As Form, ByVal button As String) As List(Of String)
        Return Messages(AddressOf CType(f.Controls(button), Button).PerformClick)
    End Function

    <Fact>
    Sub Fnhapdv_AddUpdateDelete_XoaAfterThemMoiDeletesNothing()
        NewFolder("insert into dv values (1,'A','A');")
        Dim f As fnhapdv = Shown(Of fnhapdv)()
        ' Button4 right after Button3 opens no message box, and the expected rows that follow
        ' still hold A, so nothing was deleted.
        f.Button3.PerformClick()
        Assert.Empty(Messages(AddressOf f.Button4.PerformClick))
        AddUpdateDelete(f, "select * from dv", Sub(v)
                                                   f.Tma.Text = v
                                                   f.tnoidung.Text = v
                                               End Sub, {"1|A|A 2|B|B", "1|A|A 2|C|C", "2|C|C"})
    End Sub

    <Fact>
    Sub Fctbieu_AddUpdateDelete()
        NewFolder("create table nen05 (id integer primary key, chitieu text, madong text); insert into nen05 values (1,'A','A');")
        ' _bang is set before Shown creates the form; the expected rows of nen05 rest on it.
        _bang = "nen05"
        Dim f As fctbieu = Shown(Of fctbieu)()
        AddUpdateDelete(f, "select * from nen05", Sub(v)
                                                      f.Tma.Text = v
                                                      f.tnoidung.Text = v
                                                  End Sub, {"1|A|A 2|B|B", "1|A|A 2|C|C", "2|C|C"})
    End Sub

    <Fact>
    Sub Fnhapdl_AddUpdateDelete()
        NewFolder("insert into dl values (1,'A','A','A');")
        Dim f As fnhapdl = Shown(Of fnhapdl)()
        AddUpdateDelete(f, "select * from dl", Sub(v)
                                                   f.Tma.Text = v
                                                   f.tnoidung.Text = v
                                                   f.Tchuong.Text = v
                                               End Sub, {"1|A|A|A 2|B|B|B", "1|A|A|A 2|C|C|C", "2|C|C|C"})
    End Sub

    <Fact>
    Sub Fnhapch_AddUpdateDelete_EmptyChapterSavesNothing()
        NewFolder("insert into nh values (1,'A','A','A','A');")
        Dim f As fnhapch = Shown(Of fnhapch)()
        ' A new record with only Tmanhom filled opens no message and leaves nh at its single row.
        f.Button3.PerformClick()
        f.Tmanhom.Text = "B"
        Assert.Empty(Messages(AddressOf f.Button1.PerformClick))
        Assert.Equal("1|A|A|A|A", Db("select * from nh"))

        AddUpdateDelete(f, "select * from nh", Sub(v)
                                                   f.tmachuong.Text = v
                                                   f.ttenchuong.Text = v
                                                   f.Tmanhom.Text = v
                                                   f.Ttennhom.Text = v
                                               End Sub, {"1|A|A|A|A 2|B|B|B|B", "1|A|A|A|A 2|C|C|C|C", "2|C|C|C|C"})
    End Sub
End Class
