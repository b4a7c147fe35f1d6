-- The tables and fields of chung.mdb that the forms read and write.
create table tinh (dv text, tendv text);
create table huyen (ma text, noidung text, tinh text);
create table thongtin (coquan text, donvi text, diadanh text, tendonvi text);
insert into thongtin default values;
create table dv (id integer primary key, ma text, noidung text);
create table dsbieu (id integer primary key, bieu text, tenbieu text);
create table nh (id integer primary key, ch text, tench text, nh text, tennh text);
create view ch as select * from nh;
create table dl (id integer primary key, ma text, noidung text, ch text);
