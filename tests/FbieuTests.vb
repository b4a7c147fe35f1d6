''' <summary>
''' Tests the fbieu form, each on a fresh chung.mdb seeded with dsbieu rows by NewFolder. Each test
''' opens the form through Shown so that Messages can catch its message boxes and dialogs, presses
''' buttons with PerformClick, and checks the three text boxes through Shows and the table through
''' Db. Each test ends with Close, which also disposes the timer that Shown started.
''' </summary>
Public Class FbieuTests
    Const Rows As String = "insert into dsbieu values (1,'01','Bieu 1'),(2,'04','Bieu 4'),(3,'05','Bieu 5');"

    ''' <summary>
    ''' Joins code, name and id with single spaces, so a null name reads as "02  2" and blank boxes
    ''' read as two spaces.
    ''' </summary>
    Function Shows(ByVal f As fbieu) As String
        Return f.Tmabieu.Text & " " & f.Ttenbieu.Text & " " & f.Tid.Text
    End Function

    <Fact>
    Sub Browse_StopsAtEnds_DanhSachPickMovesTheRow()
        NewFolder(Rows)
        Dim f As fbieu = Shown(Of fbieu)()
        Assert.Equal("01 Bieu 1 1", Shows(f))
        Assert.Equal({"Bản ghi đầu!"}, Messages(AddressOf f.Previous.PerformClick))
        f.Forward.PerformClick()
        Assert.Equal("04 Bieu 4 2", Shows(f))
        f.Last.PerformClick()
        Assert.Equal("05 Bieu 5 3", Shows(f))
        Assert.Equal({"Bản ghi cuối!"}, Messages(AddressOf f.Forward.PerformClick))
        f.Previous.PerformClick()
        Assert.Equal("04 Bieu 4 2", Shows(f))
        f.First.PerformClick()
        Assert.Equal("01 Bieu 1 1", Shows(f))

        ' Pick selects grid row 1, the second row, between Button4 and bthungt; the Forward that
        ' follows reaches id 3, which proves the form's own position moved to id 2 and not only
        ' its boxes.
        f.Button4.PerformClick()
        Pick(f.dluoi, 1)
        f.bthungt.PerformClick()
        Assert.Equal("04 Bieu 4 2", Shows(f))
        f.Forward.PerformClick()
        Assert.Equal("05 Bieu 5 3", Shows(f))
        f.Close()
    End Sub

    <Fact>
    Sub GhiLai_SavesShownForm_EmptyCodeSavesNothing()
        NewFolder(Rows)
        Dim f As fbieu = Shown(Of fbieu)()
        f.Last.PerformClick()
        f.Tmabieu.Text = "06"
        f.Ttenbieu.Text = "Bieu 6"
        Assert.Equal({"Một bản ghi đã được cập nhật!"}, Messages(AddressOf f.Bupdate.PerformClick))
        ' Db prints columns joined by | and rows joined by spaces; the update kept id 3 and
        ' replaced its code and name.
        Assert.Equal("1|01|Bieu 1 2|04|Bieu 4 3|06|Bieu 6", Db("select * from dsbieu"))
        Assert.Equal("01 Bieu 1 1", Shows(f))
        f.Forward.PerformClick()
        Assert.Equal("04 Bieu 4 2", Shows(f))

        f.Tmabieu.Text = ""
        ' An empty code opens no message box and leaves the table unchanged.
        Assert.Empty(Messages(AddressOf f.Bupdate.PerformClick))
        Assert.Equal("1|01|Bieu 1 2|04|Bieu 4 3|06|Bieu 6", Db("select * from dsbieu"))
        f.Close()
    End Sub

    <Fact>
    Sub Xoa_DeletesShownForm()
        NewFolder(Rows)
        Dim f As fbieu = Shown(Of fbieu)()
        f.Forward.PerformClick()
        Assert.Equal({"Một bản ghi đã bị xóa!"}, Messages(AddressOf f.Bxoa.PerformClick))
        Assert.Equal("1|01|Bieu 1 3|05|Bieu 5", Db("select * from dsbieu"))
        ' After the delete the form is back on the first row, and Forward skips the removed id 2.
        Assert.Equal("01 Bieu 1 1", Shows(f))
        f.Forward.PerformClick()
        Assert.Equal("05 Bieu 5 3", Shows(f))
        f.Close()
    End Sub

    <Fact>
    Sub NullName_GhiLaiSavesThatForm_XoaOfTheLastClearsTheBoxes()
        NewFolder("insert into dsbieu values (1,'01','Bieu 1'),(2,'02',null);")
        Dim f As fbieu = Shown(Of fbieu)()
        f.Forward.PerformClick()
        Assert.Equal("02  2", Shows(f))
        f.Ttenbieu.Text = "Bieu 2"
        f.Bupdate.PerformClick()
        Assert.Equal("1|01|Bieu 1 2|02|Bieu 2", Db("select * from dsbieu"))

        ' The two deletes empty the table one row at a time, and deleting the last row blanks all
        ' three boxes.
        f.Bxoa.PerformClick()
        f.Bxoa.PerformClick()
        Assert.Equal("", Db("select * from dsbieu"))
        Assert.Equal("  ", Shows(f))
        f.Close()
    End Sub

    <Fact>
    Sub ChiTietBieu_OpensFctbieuOnNen_NoneForSomeForms()
        NewFolder(Rows & "create table nen05 (id integer primary key, chitieu text, madong text); insert into nen05 values (1,'Tong so','01');")
        Dim f As fbieu = Shown(Of fbieu)()
        Dim listed As String = ""
        f.Last.PerformClick()
        ' The dialog callback gets the modal fctbieu before the timer closes it, keeping its
        ' grid's row count and tnoidung; Last put the form on code 05, whose nen05 table was
        ' created above.
        Messages(AddressOf f.Button1.PerformClick, Sub(d) listed = CType(d, fctbieu).DataGridView1.Rows.Count & " " & CType(d, fctbieu).tnoidung.Text)
        Assert.Equal("1 Tong so", listed)

        f.Previous.PerformClick()
        Assert.Equal({"Không có chi tiết cho biểu này!"}, Messages(AddressOf f.Button1.PerformClick))
        f.Close()
    End Sub
End Class
