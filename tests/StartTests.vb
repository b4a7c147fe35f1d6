''' <summary>
''' Tests the start form fbandau, Form1's conversion of text columns to double, and htracuu, each in
''' a fresh working folder from NewFolder. fbandau is checked on load, on save into thongtin and dv,
''' and with no database file. Form1's checks rely on the OleDb stub rebuilding a table for each
''' ALTER COLUMN and raising an error for a column the table lacks.
''' </summary>
Public Class FbandauTests
    Const Rows As String = "insert into huyen values('01','Ba Dinh','01'),('02','Hoan Kiem','01'),('60','Quan 1','79');" &
        "update thongtin set coquan='Cuc',donvi='79',diadanh='X';" &
        "insert into dv(ma,noidung) values('50','Tinh'),('07','cu'),('x','chu');"

    <Fact>
    Sub LoadShowsProvincesAndThongtin_GhiLaiSavesProvinceAndItsDistricts()
        NewFolder(Rows)
        Dim f As fbandau = Shown(Of fbandau)()
        Assert.Equal(63, f.fdonvi.Items.Count)
        ' The selection comes from thongtin.donvi, which Rows set to 79.
        Assert.Equal("79", f.fdonvi.SelectedValue)
        Assert.Equal("Cuc", f.fcoquan.Text)
        Assert.Equal("X", f.fdiadanh.Text)

        f.fdonvi.SelectedValue = "01"
        Assert.Equal({"Thông tin đã được cập nhật!"}, Messages(AddressOf f.Bghi.PerformClick))
        ' Saving after picking 01 stores donvi 01 and its name in thongtin; dv then holds the
        ' huyen rows whose last column is 01, plus code 50, while 07, x and the district of 79 are
        ' absent.
        Assert.Equal("Cuc|01|X|Hà Nội", Db("select coquan,donvi,diadanh,tendonvi from thongtin"))
        Assert.Equal("01|Ba Dinh 02|Hoan Kiem 50|Tinh", Db("select ma,noidung from dv order by ma"))
        f.Close()

        ' NewFolder with no argument seeds the schema with no rows, and saving still reports
        ' success.
        NewFolder()
        f = Shown(Of fbandau)()
        Assert.Equal({"Thông tin đã được cập nhật!"}, Messages(AddressOf f.Bghi.PerformClick))
        f.Close()
    End Sub

    <Fact>
    Sub NoDatabase_ShowsMessageAndCloses()
        NewFolder(Nothing)
        Dim f As fbandau = Nothing
        ' The message box opens while the form loads, before Shown returns, so Shown itself runs
        ' inside Messages to have its text captured.
        Dim texts As List(Of String) = Messages(Sub() f = Shown(Of fbandau)())
        Assert.StartsWith("Không đọc được dữ liệu", texts.Single())
        Assert.False(f.Visible)
        ' The stub opens with FailIfMissing, so the failed load creates no empty database file.
        Assert.False(File.Exists("tkt19/chung/chung.mdb"))
    End Sub
End Class

Public Class Form1Tests
    <Fact>
    Sub Button1_ConvertsColumnsToDouble_StopsAtMissingColumn()
        NewFolder()
        Sql("data.t89", "create table t (dv text, d1 text, d2 text); insert into t values('01','12.5','3');" &
            "create table u (d1 text, d3 text); insert into u values('7','8');")
        Dim f As Form1 = Shown(Of Form1)()
        f.TextBox1.Text = "data.t89"
        f.TextBox2.Text = "t"
        f.TextBox3.Text = "2"
        ' TextBox1 names the file, TextBox2 the table, and TextBox3 how many columns d1, d2, … to
        ' convert; "3" is stored back as the real 3.0.
        Assert.Equal({"da tao xong"}, Messages(AddressOf f.Button1.PerformClick))
        Assert.Equal("01|12.5|3.0|real|real", Sql("data.t89", "select *,typeof(d1),typeof(d2) from t"))

        f.TextBox2.Text = "u"
        f.TextBox3.Text = "3"
        ' Asked for three columns of u, the form converts d1 and then meets the missing d2; the
        ' stub's error propagates out of the click, so d3 stays text.
        Assert.ThrowsAny(Of Exception)(Sub() Messages(AddressOf f.Button1.PerformClick))
        Assert.Equal("real|text", Sql("data.t89", "select typeof(d1),typeof(d3) from u"))
        f.Close()
    End Sub

    <Fact>
    Sub Button2_ConvertsD50_Button3_CreatesTam()
        NewFolder()
        Directory.CreateDirectory("tkt19/data")
        Sql("tkt19/data/b020119.t89", "create table tdata1 (d49 text, d50 text, d51 text); insert into tdata1 values('1','2.5','3');")
        Dim f As Form1 = Shown(Of Form1)()
        ' Button2 works on tdata1 in tkt19/data/b020119.t89, showing its statement before the done
        ' message, and converts only d50.
        Assert.Equal({"alter table tdata1 ALTER COLUMN d50 DOUBLE", "da tao xong"}, Messages(AddressOf f.Button2.PerformClick))
        Assert.Equal("text|real|text", Sql("tkt19/data/b020119.t89", "select typeof(d49),typeof(d50),typeof(d51) from tdata1"))

        Assert.Equal({"da tao xong"}, Messages(AddressOf f.Button3.PerformClick))
        ' tam has 248 columns: dv char(5) at cid 0, then d1 to d247 as double.
        Assert.Equal("248 dv char(5) d1 double d247 double", Sql("tkt19/data/b020119.t89",
            "select count(*) from pragma_table_info('tam'); select name||' '||type from pragma_table_info('tam') where cid in (0,1,247)"))
        f.Close()
    End Sub
End Class

Public Class HtracuuTests
    <Fact>
    Sub FindsNoidungOfCode_EmptyWhenMissing()
        NewFolder("insert into dv(ma,noidung) values('50','Tinh');")
        ' Returns noidung for a code found in dv, and an empty string for a missing one.
        Assert.Equal("Tinh", htracuu("50", _fchung, "dv"))
        Assert.Equal("", htracuu("51", _fchung, "dv"))
    End Sub
End Class
