-- Schema of the catalogue screens' tables (T-SQL for Microsoft SQL Server).
-- dmGioiTinh, dmHocHam and dmHocVi belong to the category database (DatabaseNameCategory in the
-- program's config); on a single database, name the same database there.

CREATE TABLE dmDonViBenhVien (
    id int IDENTITY(1,1) PRIMARY KEY,
    MaBenhVien nvarchar(20) NOT NULL UNIQUE,
    TenBenhVien nvarchar(200) NOT NULL
);

CREATE TABLE dmGioiTinh (
    ID_gioi_tinh int PRIMARY KEY,
    Gioi_tinh nvarchar(20) NOT NULL
);

CREATE TABLE dmHocHam (
    ID_hoc_ham int PRIMARY KEY,
    Ten_hoc_ham nvarchar(50) NOT NULL
);

CREATE TABLE dmHocVi (
    ID_hoc_vi int PRIMARY KEY,
    Hoc_vi nvarchar(50) NOT NULL
);

CREATE TABLE SDH_CanBoNgoaiTruong (
    Ma_cb nvarchar(20) PRIMARY KEY,
    Ho_ten nvarchar(100) NOT NULL,
    Ngay_sinh datetime NULL,
    ID_gioi_tinh int NULL,
    CQ_CongTac nvarchar(20) NULL,
    ID_hoc_ham int NULL,
    ID_hoc_vi int NULL,
    So_tai_khoan nvarchar(50) NULL,
    Ngan_hang nvarchar(200) NULL,
    Ma_so_thue nvarchar(50) NULL,
    SDT nvarchar(50) NULL,
    Email nvarchar(100) NULL
);

CREATE TABLE PLAN_GiaoVien (
    Ma_cb nvarchar(20) PRIMARY KEY
);

CREATE TABLE dmChucDanhDoanVien (
    ID_chuc_danh int IDENTITY(1,1) PRIMARY KEY,
    Chuc_danh nvarchar(50) NOT NULL,
    Diem_thuong float NULL
);

CREATE TABLE dmGiaiThuongNCKH (
    ID_giai_thuong int IDENTITY(1,1) PRIMARY KEY,
    Giai_thuong nvarchar(50) NOT NULL,
    Diem_thuong float NULL
);

CREATE TABLE dmHoanCanhGiaDinh (
    Id_hc int IDENTITY(1,1) PRIMARY KEY,
    Ma_hoan_canh nvarchar(20) NOT NULL,
    Ten_hoan_canh nvarchar(50) NOT NULL,
    Mo_ta nvarchar(500) NULL
);

CREATE TABLE dmLoaiRenLuyen (
    ID_loai_rl int PRIMARY KEY,
    Ten_loai nvarchar(200) NOT NULL
);

CREATE TABLE dmLoaiRenLuyenChiTiet (
    ID_loai_rl_ct int IDENTITY(1,1) PRIMARY KEY,
    ID_loai_rl int NOT NULL,
    Ky_hieu_ct nvarchar(10) NOT NULL,
    Ten_loai_ct nvarchar(1000) NOT NULL,
    Diem_ct nvarchar(10) NULL
);

CREATE TABLE STU_LoaiGiayTo_LuaChon (
    ID_lua_chon int IDENTITY(1,1) PRIMARY KEY,
    ID_giay_to int NOT NULL,
    Ten_lua_chon nvarchar(20) NOT NULL
);

CREATE TABLE dmLoaiThuChi (
    ID_thu_chi int IDENTITY(1,1) PRIMARY KEY,
    Ma_thu_chi nvarchar(20) NOT NULL,
    Ten_thu_chi nvarchar(200) NOT NULL,
    Thu_chi bit NOT NULL,
    KTX_dien bit NOT NULL,
    KTX_nuoc bit NOT NULL,
    KTX_phong bit NOT NULL
);

INSERT INTO dmGioiTinh (ID_gioi_tinh, Gioi_tinh) VALUES (1, N'Nam'), (2, N'Nữ');
INSERT INTO dmHocHam (ID_hoc_ham, Ten_hoc_ham) VALUES (1, N'Giáo sư'), (2, N'Phó giáo sư');
INSERT INTO dmHocVi (ID_hoc_vi, Hoc_vi) VALUES (1, N'Tiến sĩ'), (2, N'Thạc sĩ'), (3, N'Cử nhân');
INSERT INTO dmLoaiRenLuyen (ID_loai_rl, Ten_loai) VALUES (1, N'Ý thức học tập'), (2, N'Chấp hành nội quy'), (3, N'Hoạt động phong trào');
