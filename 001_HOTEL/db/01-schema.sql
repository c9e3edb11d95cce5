-- 001_HOTEL database schema (T-SQL, SQL Server). The SQL Server stand-in (stubs/SqlServerStandIn) runs every *.sql
-- file of this folder in name order on first start; 02-seed.sql holds the seed rows.
-- hotel-schema.sql  (draft; see hotel-schema.md)
-- T-SQL DDL for every table the clear-text SQL of 001_HOTEL/src references.
-- Conventions chosen so the VB code's conversions work on what comes back:
--   * text  -> NVARCHAR (Thai data), NOT NULL DEFAULT N''  : the code assigns values straight to
--     .Text / CStr / Format, and DBNull throws there (CStr(DBNull), Format(DBNull,..),
--     Decimal += DBNull, DBNull = 0 all throw).
--   * money -> DECIMAL(18,2) NOT NULL DEFAULT 0 (read back as System.Decimal; CDec/Format work).
--   * dates -> DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP, read back as System.DateTime
--     (Format(<string>, "dd/MM/yyyy") silently returns "dd/MM/yyyy", so dates must not come back
--     as strings). Only columns the code tests with .ToString <> "" are NULL-able.
--   * flags -> BIT (the code writes 'True'/'False' text and compares Valid='True').
--   * no primary keys except IDENTITY columns where an INSERT omits the key; ids are otherwise
--     made by the missing function get_id(table, col) or by the forms.
--   * tables whose names differ only by case in the code (Customer/customer/CUSTOMER, Tb_customer/
--     tb_CUSTOMER/tb_customer, Company/COMPANY, Room/room, BOOK/Book, INVOICE/Invoice, ...) are ONE
--     table here, because SQL Server's default collations are case-insensitive; its columns are the
--     union of all layouts the code reads or writes.
--   * every identifier is bracketed (Thai names, [unique], [Check In Out], t$ names, [ม.]).
-- All tables are created in the default schema (dbo); the code also writes dbo.X and [dbo].[X].
SET QUOTED_IDENTIFIER ON;
GO


-- ==============================================================================================
-- A. Booking list (FrmBookMain2.MenuButtons.vb, clear text)
-- ==============================================================================================

-- TMP_ROOM: FrmBookMain2.MenuButtons.vb:12,23
CREATE TABLE [TMP_ROOM] (
    [CODE] NVARCHAR(255) NOT NULL DEFAULT N'',
    [STATUS] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- TMP_BOOKING_INFO: FrmBookMain2.MenuButtons.vb:24
CREATE TABLE [TMP_BOOKING_INFO] (
    [BOOKING_NO] NVARCHAR(255) NOT NULL DEFAULT N'',
    [STATUS] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- TMP_BOOKING_INFO_DETAIL: FrmBookMain2.MenuButtons.vb:25
CREATE TABLE [TMP_BOOKING_INFO_DETAIL] (
    [BOOKING_NO] NVARCHAR(255) NOT NULL DEFAULT N'',
    [STATUS] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- TMP_PRICE: FrmBookMain2.MenuButtons.vb:26
CREATE TABLE [TMP_PRICE] (
    [BOOKING_NO] NVARCHAR(255) NOT NULL DEFAULT N'',
    [STATUS] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- ==============================================================================================
-- B. ClickBook.vb (log/reconcile tables)
-- ==============================================================================================

-- CHECK_MASTER_DATA: ClickBook.vb:26-37
CREATE TABLE [CHECK_MASTER_DATA] (
    [ROOMNO] NVARCHAR(255) NOT NULL DEFAULT N'',
    [LOGID] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- LOG_DATA: ClickBook.vb:28-42
CREATE TABLE [LOG_DATA] (
    [RECONCILE_CD] NVARCHAR(255) NOT NULL DEFAULT N'',
    [RECONCILE_TEXT] NVARCHAR(MAX) NOT NULL DEFAULT N''
);

-- DATA_CONN: ClickBook.vb:38,69
CREATE TABLE [DATA_CONN] (
    [CONN_DATA] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CONN_TYPE] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CONN_CD] INT NOT NULL DEFAULT 0
);

-- ==============================================================================================
-- C. ClickClean.vb (Chinese-UI timed-room system)
-- ==============================================================================================

-- RoomState: ClickClean.vb:82,175
CREATE TABLE [RoomState] (
    [ID] INT NOT NULL DEFAULT 0,
    [RoomNo] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Money] DECIMAL(18,2) NOT NULL DEFAULT 0
);

-- Membership: ClickClean.vb:87,125
CREATE TABLE [Membership] (
    [ID] NVARCHAR(255) NOT NULL DEFAULT N'',
    [MName] NVARCHAR(255) NOT NULL DEFAULT N'',
    [MNo] NVARCHAR(255) NOT NULL DEFAULT N'',
    [MUID] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Valid] BIT NOT NULL DEFAULT 0
);

-- RoomTimeState: ClickClean.vb:93-97,176
CREATE TABLE [RoomTimeState] (
    [ID] INT NOT NULL DEFAULT 0,
    [RoomType] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Type] NVARCHAR(255) NOT NULL DEFAULT N'',
    [RcvMoney] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [Remark1] NVARCHAR(MAX) NOT NULL DEFAULT N'',
    [OUTDATE] DATETIME NULL
);

-- FREE_RoomState: ClickClean.vb:197
CREATE TABLE [FREE_RoomState] (
    [ID] INT NOT NULL DEFAULT 0,
    [RcvMoney] DECIMAL(18,2) NOT NULL DEFAULT 0
);

-- ==============================================================================================
-- D. FrmBookRooms.vb (underscore tables)
-- ==============================================================================================

-- TABLE_CUSTOMER: FrmBookRooms.vb:90-112
CREATE TABLE [TABLE_CUSTOMER] (
    [cusID] NVARCHAR(255) NOT NULL DEFAULT N'',
    [name] NVARCHAR(255) NOT NULL DEFAULT N'',
    [tel] NVARCHAR(255) NOT NULL DEFAULT N'',
    [fax] NVARCHAR(255) NOT NULL DEFAULT N'',
    [address] NVARCHAR(MAX) NOT NULL DEFAULT N'',
    [typeprice] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- _rooms_master: FrmBookRooms.vb:212-227
CREATE TABLE [_rooms_master] (
    [No] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Aprice] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [Bprice] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [nomalPrice] DECIMAL(18,2) NOT NULL DEFAULT 0
);

-- __booking: FrmBookRooms.vb:290-303,364-377,483-494
CREATE TABLE [__booking] (
    [id] INT NOT NULL DEFAULT 0,
    [doc_num] NVARCHAR(255) NOT NULL DEFAULT N'',
    [doc_date] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [cus_id] NVARCHAR(255) NOT NULL DEFAULT N'',
    [cusName] NVARCHAR(255) NOT NULL DEFAULT N'',
    [cusTel] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CusFax] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CusAddress] NVARCHAR(MAX) NOT NULL DEFAULT N'',
    [CusPrice] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Note] NVARCHAR(MAX) NOT NULL DEFAULT N'',
    [total] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [status] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- ___booking: FrmBookRooms.vb:311-323,484-508
CREATE TABLE [___booking] (
    [id] INT NOT NULL DEFAULT 0,
    [doc_num] NVARCHAR(255) NOT NULL DEFAULT N'',
    [roomNo] NVARCHAR(255) NOT NULL DEFAULT N'',
    [roomDetails] NVARCHAR(MAX) NOT NULL DEFAULT N'',
    [startDate] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [endDate] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [qty] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [price] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [sum] DECIMAL(18,2) NOT NULL DEFAULT 0
);

-- _booking: FrmBookRooms.vb:333-347,459
CREATE TABLE [_booking] (
    [id] INT NOT NULL DEFAULT 0,
    [roomNo] NVARCHAR(255) NOT NULL DEFAULT N'',
    [DateInRoom] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [typeCus] NVARCHAR(255) NOT NULL DEFAULT N'',
    [customer] NVARCHAR(255) NOT NULL DEFAULT N'',
    [DocNumERP] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- ==============================================================================================
-- E. FrmCheckIn* / FrmCheckIn_EditOnly* (check-in form; each partial file uses its own tables)
-- ==============================================================================================

-- Tb_customer: FrmCheckIn.CustomerSearch.vb:6-46,228; FrmCheckIn.ListAndPrintButtons.vb:19-62; FrmCheckIn_EditOnly.PhoneListsAndCustomerSearch.vb:106-145; Print_Report.Reg3.vb:13-103
-- note: One table under a case-insensitive collation: Tb_customer / tb_CUSTOMER / tb_customer. c_IDCard is used as a DATE (DateDiff). Over feeds CDec.
CREATE TABLE [Tb_customer] (
    [C_ID] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_no] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_name] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_name1] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_blood] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_blood1] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_mainlevel] NVARCHAR(255) NOT NULL DEFAULT N'',
    [C_class] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_email1] NVARCHAR(255) NOT NULL DEFAULT N'',
    [perfix] NVARCHAR(255) NOT NULL DEFAULT N'',
    [sex] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CardID] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_no1] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_address1] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_address2] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_address3] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_address4] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_address5] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_address6] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_address7] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_phone] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_cellupon1] NVARCHAR(255) NOT NULL DEFAULT N'',
    [compannyName] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_nationality] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_passport] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_visa] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_social] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_country] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_mobieno] NVARCHAR(255) NOT NULL DEFAULT N'',
    [comfax] NVARCHAR(255) NOT NULL DEFAULT N'',
    [comtax] NVARCHAR(255) NOT NULL DEFAULT N'',
    [companyemail] NVARCHAR(255) NOT NULL DEFAULT N'',
    [RoomNo] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_IDCard] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [CUS_ID] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CUS_TEL] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CUS_NAME] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CUS_NAME2] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CUS_TYPE_MAIN] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CUS_TYPE] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CUS_EMAIL] NVARCHAR(255) NOT NULL DEFAULT N'',
    [prefix] NVARCHAR(255) NOT NULL DEFAULT N'',
    [card_id] NVARCHAR(255) NOT NULL DEFAULT N'',
    [C_moo] NVARCHAR(255) NOT NULL DEFAULT N'',
    [C_soi] NVARCHAR(255) NOT NULL DEFAULT N'',
    [C_road] NVARCHAR(255) NOT NULL DEFAULT N'',
    [C_tambon] NVARCHAR(255) NOT NULL DEFAULT N'',
    [C_ampore] NVARCHAR(255) NOT NULL DEFAULT N'',
    [C_province] NVARCHAR(255) NOT NULL DEFAULT N'',
    [C_code] NVARCHAR(255) NOT NULL DEFAULT N'',
    [C_fax] NVARCHAR(255) NOT NULL DEFAULT N'',
    [W] NVARCHAR(255) NOT NULL DEFAULT N'',
    [W_no] NVARCHAR(255) NOT NULL DEFAULT N'',
    [W_moo] NVARCHAR(255) NOT NULL DEFAULT N'',
    [W_soi] NVARCHAR(255) NOT NULL DEFAULT N'',
    [W_road] NVARCHAR(255) NOT NULL DEFAULT N'',
    [W_tambon] NVARCHAR(255) NOT NULL DEFAULT N'',
    [W_ampore] NVARCHAR(255) NOT NULL DEFAULT N'',
    [W_province] NVARCHAR(255) NOT NULL DEFAULT N'',
    [W_code] NVARCHAR(255) NOT NULL DEFAULT N'',
    [W_tel] NVARCHAR(255) NOT NULL DEFAULT N'',
    [W_fax] NVARCHAR(255) NOT NULL DEFAULT N'',
    [W_tax] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Over] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [Contry] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_CusID] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_Name2] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CusTypeMain] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CusType] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Email] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_Tel] NVARCHAR(255) NOT NULL DEFAULT N'',
    [customer_id] INT NOT NULL DEFAULT 0,
    [customer_name] NVARCHAR(255) NOT NULL DEFAULT N'',
    [customer_surname] NVARCHAR(255) NOT NULL DEFAULT N'',
    [customer_group] INT NOT NULL DEFAULT 0,
    [customer_member] NVARCHAR(255) NOT NULL DEFAULT N'',
    [customer_email] NVARCHAR(255) NOT NULL DEFAULT N'',
    [customer_address] NVARCHAR(MAX) NOT NULL DEFAULT N'',
    [customer_tax] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- Tb_customermain: FrmCheckIn.CustomerSearch.vb:237-265
CREATE TABLE [Tb_customermain] (
    [nametype] NVARCHAR(255) NOT NULL DEFAULT N'',
    [C_class] NVARCHAR(255) NOT NULL DEFAULT N'',
    [dayforCustomer] INT NOT NULL DEFAULT 0
);

-- Customers: FrmCheckIn.FormLoad.vb:13-30; FormSearchChechInnotOut.vb:24-47; FrmCheckIn.IdCardReader.vb:86-128; FrmCheckIn_EditOnly.IdCardLookup.vb:14-51
-- note: Customers / customers. bankname is copied into Tover and later CDec()-ed, so seed it with numeric text (e.g. 0).
CREATE TABLE [Customers] (
    [CUS_ID] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CUS_FNAME] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CUS_LNAME] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CUS_TELHOME] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CUS_CARID] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CustomerNo] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CustomerName1] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CustomerName2] NVARCHAR(255) NOT NULL DEFAULT N'',
    [id] INT NOT NULL DEFAULT 0,
    [cust_Fname] NVARCHAR(255) NOT NULL DEFAULT N'',
    [cust_Lname] NVARCHAR(255) NOT NULL DEFAULT N'',
    [TypeCus] NVARCHAR(255) NOT NULL DEFAULT N'',
    [cus_type] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Email] NVARCHAR(255) NOT NULL DEFAULT N'',
    [perfix] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Sex] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Formap_id] NVARCHAR(255) NOT NULL DEFAULT N'',
    [perAdd] NVARCHAR(255) NOT NULL DEFAULT N'',
    [moo] NVARCHAR(255) NOT NULL DEFAULT N'',
    [soi] NVARCHAR(255) NOT NULL DEFAULT N'',
    [road] NVARCHAR(255) NOT NULL DEFAULT N'',
    [tambon] NVARCHAR(255) NOT NULL DEFAULT N'',
    [ampore] NVARCHAR(255) NOT NULL DEFAULT N'',
    [provAdd] NVARCHAR(255) NOT NULL DEFAULT N'',
    [zip] NVARCHAR(255) NOT NULL DEFAULT N'',
    [phone] NVARCHAR(255) NOT NULL DEFAULT N'',
    [fax] NVARCHAR(255) NOT NULL DEFAULT N'',
    [wcus] NVARCHAR(255) NOT NULL DEFAULT N'',
    [peraddW] NVARCHAR(255) NOT NULL DEFAULT N'',
    [mooW] NVARCHAR(255) NOT NULL DEFAULT N'',
    [soiW] NVARCHAR(255) NOT NULL DEFAULT N'',
    [roadW] NVARCHAR(255) NOT NULL DEFAULT N'',
    [tambonW] NVARCHAR(255) NOT NULL DEFAULT N'',
    [amporeW] NVARCHAR(255) NOT NULL DEFAULT N'',
    [provW] NVARCHAR(255) NOT NULL DEFAULT N'',
    [zipW] NVARCHAR(255) NOT NULL DEFAULT N'',
    [phoneW] NVARCHAR(255) NOT NULL DEFAULT N'',
    [faxW] NVARCHAR(255) NOT NULL DEFAULT N'',
    [tax] NVARCHAR(255) NOT NULL DEFAULT N'',
    [bankname] NVARCHAR(255) NOT NULL DEFAULT N'',
    [country] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CusID] NVARCHAR(255) NOT NULL DEFAULT N'',
    [TcusName] NVARCHAR(255) NOT NULL DEFAULT N'',
    [TCusName2] NVARCHAR(255) NOT NULL DEFAULT N'',
    [TCusTypeMain] NVARCHAR(255) NOT NULL DEFAULT N'',
    [TCusType] NVARCHAR(255) NOT NULL DEFAULT N'',
    [TCusEmail] NVARCHAR(255) NOT NULL DEFAULT N'',
    [TCusPerfix] NVARCHAR(255) NOT NULL DEFAULT N'',
    [TCusSex] NVARCHAR(255) NOT NULL DEFAULT N'',
    [TCusCardID] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Tc_no] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Tc_moo] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Tc_soi] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Tc_road] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Tc_tambon] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Tc_ampore] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Tc_province] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Tc_code] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Tc_tel] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Tc_fax] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Tw] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Tw_no] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Tw_moo] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Tw_soi] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Tw_road] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Tw_tambon] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Tw_ampore] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Tw_privince] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Tw_code] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Tw_tel] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Tw_fax] NVARCHAR(255) NOT NULL DEFAULT N'',
    [WTax] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Tcontry] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- ACC_hd: FrmCheckIn.LoadBillAndTypes.vb:11-33,86-124,153-160
-- note: BILL_CN = BILL | BILLSUB | BILLDEP. room_type/doc_ug/doc_rat land in grid columns that sum() runs CDec over, hence numeric.
CREATE TABLE [ACC_hd] (
    [id] INT NOT NULL DEFAULT 0,
    [BILL_CN] NVARCHAR(255) NOT NULL DEFAULT N'',
    [doc_ac] NVARCHAR(255) NOT NULL DEFAULT N'',
    [doc_d2] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [doc_wor] INT NOT NULL DEFAULT 0,
    [doc_cus] NVARCHAR(255) NOT NULL DEFAULT N'',
    [book_no] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CLEARING_DEPOSIT] BIT NOT NULL DEFAULT 0,
    [car_id] NVARCHAR(255) NOT NULL DEFAULT N'',
    [doc_car] NVARCHAR(255) NOT NULL DEFAULT N'',
    [doc_us] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [doc_up] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [room_id] NVARCHAR(255) NOT NULL DEFAULT N'',
    [doc_ro] NVARCHAR(255) NOT NULL DEFAULT N'',
    [doc_st] NVARCHAR(255) NOT NULL DEFAULT N'',
    [room_type] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [doc_ug] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [doc_rat] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [doc_rm] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [doc_disc] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [doc_rmdi] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [TagStatus] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [DOC_DATE_TAX] NVARCHAR(255) NOT NULL DEFAULT N'',
    [DOC_TAX] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- ACC_hd2: FrmCheckIn.LoadBillAndTypes.vb:15,134-150
CREATE TABLE [ACC_hd2] (
    [BILL_CN] NVARCHAR(255) NOT NULL DEFAULT N'',
    [doc_ac] NVARCHAR(255) NOT NULL DEFAULT N'',
    [room_id] NVARCHAR(255) NOT NULL DEFAULT N'',
    [doc_ro] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [doc_st] NVARCHAR(255) NOT NULL DEFAULT N'',
    [doc_tr] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [room_type] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [doc_start_min] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [doc_end_min] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [usag] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [doc_total] NVARCHAR(255) NOT NULL DEFAULT N'',
    [doc_paytax] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- customer_m: FrmCheckIn.LoadBillAndTypes.vb:37-81
CREATE TABLE [customer_m] (
    [cus_id] NVARCHAR(255) NOT NULL DEFAULT N'',
    [cus_name] NVARCHAR(255) NOT NULL DEFAULT N'',
    [cus_short] NVARCHAR(255) NOT NULL DEFAULT N'',
    [cus_typemain] NVARCHAR(255) NOT NULL DEFAULT N'',
    [cus_type] NVARCHAR(255) NOT NULL DEFAULT N'',
    [cus_email] NVARCHAR(255) NOT NULL DEFAULT N'',
    [cus_prefix] NVARCHAR(255) NOT NULL DEFAULT N'',
    [cus_sex] NVARCHAR(255) NOT NULL DEFAULT N'',
    [cus_taxcard] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_no] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_moo] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_soi] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_road] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_tambon] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_ampore] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_privince] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_code] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_tel] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_fax] NVARCHAR(255) NOT NULL DEFAULT N'',
    [name_t] NVARCHAR(255) NOT NULL DEFAULT N'',
    [w_no] NVARCHAR(255) NOT NULL DEFAULT N'',
    [w_moo] NVARCHAR(255) NOT NULL DEFAULT N'',
    [w_soi] NVARCHAR(255) NOT NULL DEFAULT N'',
    [w_road] NVARCHAR(255) NOT NULL DEFAULT N'',
    [w_tambon] NVARCHAR(255) NOT NULL DEFAULT N'',
    [w_ampore] NVARCHAR(255) NOT NULL DEFAULT N'',
    [w_privince] NVARCHAR(255) NOT NULL DEFAULT N'',
    [w_code] NVARCHAR(255) NOT NULL DEFAULT N'',
    [w_tel] NVARCHAR(255) NOT NULL DEFAULT N'',
    [w_fax] NVARCHAR(255) NOT NULL DEFAULT N'',
    [w_tax] NVARCHAR(255) NOT NULL DEFAULT N'',
    [cus_over] DECIMAL(18,2) NOT NULL DEFAULT 0
);

-- customer_type: FrmCheckIn.LoadBillAndTypes.vb:193-196; FrmCheckIn_EditOnly.IdCardReader.vb:87-122
-- note: Column 3 (index 2) must be the display name: FrmCheckIn.FormLoad.vb:172 looks for "เอเย่น" in Items(i)(2). Customer_Type in EditOnly.IdCardReader is the same table (CI).
CREATE TABLE [customer_type] (
    [ctype_id] INT NOT NULL DEFAULT 0,
    [ctype_code] NVARCHAR(255) NOT NULL DEFAULT N'',
    [ctype_name] NVARCHAR(255) NOT NULL DEFAULT N'',
    [TypeID] NVARCHAR(255) NOT NULL DEFAULT N'',
    [TypeDesc] NVARCHAR(255) NOT NULL DEFAULT N'',
    [cus_tel] NVARCHAR(255) NOT NULL DEFAULT N'',
    [ID_Card] NVARCHAR(255) NOT NULL DEFAULT N'',
    [cus_per] NVARCHAR(255) NOT NULL DEFAULT N'',
    [cus_name] NVARCHAR(255) NOT NULL DEFAULT N'',
    [cus_lastname] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CusGroupType] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Cus_Email] NVARCHAR(255) NOT NULL DEFAULT N'',
    [cus_sex] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Cus_Home_No] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Cus_Home_moo] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Cus_Home_Soi] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Cus_Home_Road] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Cus_HomeTambon] NVARCHAR(255) NOT NULL DEFAULT N'',
    [cus_homeumper] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Cus_HomeProvince] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Cus_Home_Postcode] NVARCHAR(255) NOT NULL DEFAULT N'',
    [tel] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Cus_Home_Fax] NVARCHAR(255) NOT NULL DEFAULT N'',
    [cus_company] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Cus_officeNO] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Cus_officemoo] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Cus_officeSoi] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Cus_officeroad] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Cus_officetambon] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Cus_officeUmper] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Cus_officeProvince] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Cus_office_Postcode] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Cus_office_tel] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Cus_office_Fax] NVARCHAR(255) NOT NULL DEFAULT N'',
    [cus_txno] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Cus_OfficeConty] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- customer_typemain: FrmCheckIn.LoadBillAndTypes.vb:199-202
-- note: Index 2 must be the name: FrmCheckIn.FormLoad.vb:167 looks for "ทั่วไป".
CREATE TABLE [customer_typemain] (
    [type_id] INT NOT NULL DEFAULT 0,
    [ctype_id] INT NOT NULL DEFAULT 0,
    [ctype_name] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- check_room_semester_type: FrmCheckIn.RoomGrid.vb:102
CREATE TABLE [check_room_semester_type] (
    [NO_Room] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Room_Type_ID] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- CHECK_PRICE_TYPE: FrmCheckIn.RoomGrid.vb:107-157
-- note: SEME_TYPE_ID holds the customer-type TEXT shown in TCusType.
CREATE TABLE [CHECK_PRICE_TYPE] (
    [Room_Type_ID] NVARCHAR(255) NOT NULL DEFAULT N'',
    [SEME_TYPE_ID] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Price] DECIMAL(18,2) NOT NULL DEFAULT 0
);

-- Price_Adden: FrmCheckIn.RoomGrid.vb:129-139
CREATE TABLE [Price_Adden] (
    [Room_Type_ID] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Price_Adden] DECIMAL(18,2) NULL
);

-- Room: FrmCheckIn.PaymentGrid.vb:43-101; FormSearchChechInnotOut.vb:27; FrmReportCancel.vb:16-17
-- note: Room / room (CI). PromotionID is concatenated unquoted (FrmCheckIn.PaymentGrid.vb:52).
CREATE TABLE [Room] (
    [RoomNO] NVARCHAR(255) NOT NULL DEFAULT N'',
    [RoomTypeID] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Price] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [Pic] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [PromotionID] INT NOT NULL DEFAULT 0,
    [CusType] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Hide] BIT NOT NULL DEFAULT 0,
    [Namephong] NVARCHAR(255) NOT NULL DEFAULT N'',
    [roomID] INT NOT NULL DEFAULT 0,
    [projectID] INT NOT NULL DEFAULT 0
);

-- CUSTYPE_GROUPROOM_ROOMTYPE: FrmCheckIn.PaymentGrid.vb:52
CREATE TABLE [CUSTYPE_GROUPROOM_ROOMTYPE] (
    [CusTypeGrID] INT NOT NULL DEFAULT 0,
    [RoomTypeID] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CusTypeName] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- PROMOTION: FrmCheckIn.PaymentGrid.vb:52-57
CREATE TABLE [PROMOTION] (
    [PromotionID] INT NOT NULL DEFAULT 0,
    [CusTypeGrID] INT NOT NULL DEFAULT 0,
    [Discount] DECIMAL(18,2) NOT NULL DEFAULT 0
);

-- TBLROOMTYPE: FrmCheckIn.PaymentGrid.vb:52
CREATE TABLE [TBLROOMTYPE] (
    [RoomTypeID] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- tb_customers: FrmCheckIn.EditCustomer.vb:12-45
CREATE TABLE [tb_customers] (
    [c_id] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_name] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_name2] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_email] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_email2] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_email3] NVARCHAR(255) NOT NULL DEFAULT N'',
    [no] NVARCHAR(255) NOT NULL DEFAULT N'',
    [moo] NVARCHAR(255) NOT NULL DEFAULT N'',
    [soi] NVARCHAR(255) NOT NULL DEFAULT N'',
    [road] NVARCHAR(255) NOT NULL DEFAULT N'',
    [tambon] NVARCHAR(255) NOT NULL DEFAULT N'',
    [ampore] NVARCHAR(255) NOT NULL DEFAULT N'',
    [privince] NVARCHAR(255) NOT NULL DEFAULT N'',
    [code] NVARCHAR(255) NOT NULL DEFAULT N'',
    [tel] NVARCHAR(255) NOT NULL DEFAULT N'',
    [fax] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Tw] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Tw_no] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Tw_moo] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Tw_soi] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Tw_road] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Tw_tambon] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Tw_ampore] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Tw_privince] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Tw_code] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Tw_tel] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Tw_fax] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Tw_Tax] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_perfix] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_sex] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_cardid] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_contry] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- MONEY_PAYTEMP: FrmCheckIn.SaveAdd.vb:59
CREATE TABLE [MONEY_PAYTEMP] (
    [BookingNo] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CusID] NVARCHAR(255) NOT NULL DEFAULT N'',
    [EMPID] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- MONEY_PAY: FrmCheckIn.SaveAdd.vb:79-111,215-268
-- note: get_id("MONEY_PAY","ID") (FrmCheckIn.SaveAdd.vb:62) but the value is written to IDPAY; the 2nd/3rd INSERTs give neither, so ID is IDENTITY here. cust_id receives a date text (Grid2 col 3).
CREATE TABLE [MONEY_PAY] (
    [ID] INT IDENTITY(1,1) NOT NULL,
    [IDPAY] INT NOT NULL DEFAULT 0,
    [booking_no] NVARCHAR(255) NOT NULL DEFAULT N'',
    [room_no] NVARCHAR(255) NOT NULL DEFAULT N'',
    [room_type] NVARCHAR(255) NOT NULL DEFAULT N'',
    [day_arrival] DATETIME NULL,
    [day_depart] DATETIME NULL,
    [book_type] NVARCHAR(255) NOT NULL DEFAULT N'',
    [room_deposit] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [room_qty] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [chk_in_day] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [room_price] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [total_price_service] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [total_price_food_bar] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [total_pay] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [cust_name] NVARCHAR(255) NOT NULL DEFAULT N'',
    [cust_id] NVARCHAR(255) NOT NULL DEFAULT N'',
    [cust_add] NVARCHAR(255) NOT NULL DEFAULT N'',
    [room_status] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CupQty] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [IN_LIST_NAME] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CupPrice] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- BOOK_TEMP: FrmCheckIn.SaveAdd.vb:121,272
CREATE TABLE [BOOK_TEMP] (
    [room_no] NVARCHAR(255) NOT NULL DEFAULT N'',
    [status] NVARCHAR(255) NOT NULL DEFAULT N'',
    [book_no] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- BOOK_LISTROOM: FrmCheckIn.SaveAdd.vb:170-195
CREATE TABLE [BOOK_LISTROOM] (
    [ID] INT NOT NULL DEFAULT 0,
    [room_no] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Chk_date] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [book_status] NVARCHAR(255) NOT NULL DEFAULT N'',
    [book_name] NVARCHAR(255) NOT NULL DEFAULT N'',
    [book_no] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- GEN_CUPON: FrmCheckIn.SaveAdd.vb:252,274
CREATE TABLE [GEN_CUPON] (
    [room_no] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Room_no_OLD] NVARCHAR(255) NOT NULL DEFAULT N'',
    [book_no] NVARCHAR(255) NOT NULL DEFAULT N'',
    [price_other] DECIMAL(18,2) NOT NULL DEFAULT 0
);

-- BOOK: FrmCheckIn.SaveAdd.vb:277-319; FrmCheckIn_EditOnly.SaveEdit.vb:35-37
-- note: BOOK / Book (CI). KW gets 'True'/'False' text.
CREATE TABLE [BOOK] (
    [book_no] NVARCHAR(255) NOT NULL DEFAULT N'',
    [book_date] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [B_no] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Cus_id] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Cus_type] NVARCHAR(255) NOT NULL DEFAULT N'',
    [BOOKING_TYPE] NVARCHAR(255) NOT NULL DEFAULT N'',
    [total_room] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [total_pro] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [total_roompro] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [total_pay] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [total_balance] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [Car_Type] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Car_no] NVARCHAR(255) NOT NULL DEFAULT N'',
    [book_room_type] NVARCHAR(255) NOT NULL DEFAULT N'',
    [UserNamePoin] NVARCHAR(255) NOT NULL DEFAULT N'',
    [book_Start] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [book_end] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [book_status] INT NOT NULL DEFAULT 0,
    [KW] BIT NOT NULL DEFAULT 0,
    [Paid_no] NVARCHAR(255) NOT NULL DEFAULT N'',
    [cust_num] NVARCHAR(255) NOT NULL DEFAULT N'',
    [serial_no] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- SHOWHISTORY: FrmCheckIn.SaveEdit.vb:13-62,346
CREATE TABLE [SHOWHISTORY] (
    [invoicenumber] NVARCHAR(255) NOT NULL DEFAULT N'',
    [works] INT NOT NULL DEFAULT 0,
    [stid] NVARCHAR(255) NOT NULL DEFAULT N'',
    [productid] NVARCHAR(255) NOT NULL DEFAULT N'',
    [price] DECIMAL(18,2) NOT NULL DEFAULT 0
);

-- documentnumber: FrmCheckIn.SaveEdit.vb:75
CREATE TABLE [documentnumber] (
    [invoicenumber] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- document: FrmCheckIn.SaveEdit.vb:76-78
CREATE TABLE [document] (
    [invoicenumber] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- sir_pay: FrmCheckIn.SaveEdit.vb:81-83
CREATE TABLE [sir_pay] (
    [sir_pay] NVARCHAR(255) NOT NULL DEFAULT N'',
    [invoicenumber] NVARCHAR(255) NOT NULL DEFAULT N'',
    [cus_id] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- History1: FrmCheckIn.SaveEdit.vb:104-175,306-333
-- note: Start_time/End_time/date1 receive CStr(Date) or price text depending on the grid, so NVARCHAR. [unique] needs brackets (reserved word).
CREATE TABLE [History1] (
    [unique] INT NOT NULL DEFAULT 0,
    [site] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Stid] NVARCHAR(255) NOT NULL DEFAULT N'',
    [productid] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Start_time] NVARCHAR(255) NOT NULL DEFAULT N'',
    [End_time] NVARCHAR(255) NOT NULL DEFAULT N'',
    [SendSir_pay] NVARCHAR(255) NOT NULL DEFAULT N'',
    [TERM_Value] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [TERM_Value_dd] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [TERM_Payed] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [TERM_Pay] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [TERM_Confirm] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [price] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [Name_cus] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Free_View] NVARCHAR(255) NOT NULL DEFAULT N'',
    [VAT] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [dep] NVARCHAR(255) NOT NULL DEFAULT N'',
    [menu] NVARCHAR(255) NOT NULL DEFAULT N'',
    [date1] NVARCHAR(255) NOT NULL DEFAULT N'',
    [amount] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [total] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [pay] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- Rooms: FrmCheckIn.SaveEdit.vb:182
CREATE TABLE [Rooms] (
    [Roomname] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Room_Status] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- CupponREP: FrmCheckIn.SaveEdit.vb:253-364
CREATE TABLE [CupponREP] (
    [id] INT NOT NULL DEFAULT 0,
    [unique] INT NOT NULL DEFAULT 0,
    [ROOM] NVARCHAR(255) NOT NULL DEFAULT N'',
    [time1] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [time3] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [time4] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [time5] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [time6] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [ห้อง] NVARCHAR(255) NOT NULL DEFAULT N'',
    [ร้าน] NVARCHAR(255) NOT NULL DEFAULT N'',
    [เลขที่ใบเสร็จ] NVARCHAR(255) NOT NULL DEFAULT N'',
    [ลำดับที่] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Stid] NVARCHAR(255) NOT NULL DEFAULT N'',
    [ประเภทลักษณะของบริการ] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- room_book: FrmCheckIn.SaveEdit.vb:369
CREATE TABLE [room_book] (
    [id] NVARCHAR(255) NOT NULL DEFAULT N'',
    [status] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- Booking: FrmCheckIn.SaveEdit.vb:370; Print_Report.BookingTypeAndCouponFromNo.vb:24-34
-- note: Booking / booking (CI).
CREATE TABLE [Booking] (
    [booking_no] NVARCHAR(255) NOT NULL DEFAULT N'',
    [status] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CustomerID] NVARCHAR(255) NOT NULL DEFAULT N'',
    [cin_date] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [date_late] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [room_type] NVARCHAR(255) NOT NULL DEFAULT N'',
    [customer_name] NVARCHAR(255) NOT NULL DEFAULT N'',
    [price] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [day_diff] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [room_price] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [customer_full_name] NVARCHAR(255) NOT NULL DEFAULT N'',
    [price_quality] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [discount_type] NVARCHAR(255) NOT NULL DEFAULT N'',
    [discount] DECIMAL(18,2) NOT NULL DEFAULT 0
);

-- INVOICE: FrmCheckIn.SaveEdit.vb:373-404; ReportTax.vb:18-72
-- note: INVOICE / Invoice (CI). Thai column names are written unbracketed by the code.
CREATE TABLE [INVOICE] (
    [houseRNT] NVARCHAR(255) NOT NULL DEFAULT N'',
    [วันที่เช็คอิน] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [เลขที่การจอง] NVARCHAR(255) NOT NULL DEFAULT N'',
    [บริษัท] NVARCHAR(255) NOT NULL DEFAULT N'',
    [การเข้าใช้บริการ] NVARCHAR(255) NOT NULL DEFAULT N'',
    [ชื่อ] NVARCHAR(255) NOT NULL DEFAULT N'',
    [ราคารวมค่าห้อง] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [ชำระเงินแล้ว] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [ยอดที่ต้องชำระ] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [รวมเป็นเงิน] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [ยอดค้างชำระ] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [ยี่ห้อรถ] NVARCHAR(255) NOT NULL DEFAULT N'',
    [พร้อมเลขทะเบียน] NVARCHAR(255) NOT NULL DEFAULT N'',
    [หมายเลขที่จอด] NVARCHAR(255) NOT NULL DEFAULT N'',
    [เริ่ม] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [สิ้นสุด] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [ประเภท] INT NOT NULL DEFAULT 0,
    [ผู้ขาย] NVARCHAR(255) NOT NULL DEFAULT N'',
    [ขอใบกำกับภาษี] BIT NOT NULL DEFAULT 0,
    [Inv_No] INT NOT NULL DEFAULT 0,
    [Inv_SaleNo] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Inv_Date] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [Inv_Price] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [Inv_Vat] DECIMAL(18,2) NOT NULL DEFAULT 0
);

-- book_room: FrmCheckIn.CheckInFromBooking.vb:18-199; FrmCheckIn_EditOnly.SaveEdit.vb:27-124
-- note: book_room / Book_Room (CI). book_no compared unquoted, so numeric.
CREATE TABLE [book_room] (
    [book_no] INT NOT NULL DEFAULT 0,
    [cus_NAME] NVARCHAR(255) NOT NULL DEFAULT N'',
    [group_name] NVARCHAR(255) NOT NULL DEFAULT N'',
    [tel] NVARCHAR(255) NOT NULL DEFAULT N'',
    [cus_id] NVARCHAR(255) NOT NULL DEFAULT N'',
    [end_date] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [over] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [Room] NVARCHAR(255) NOT NULL DEFAULT N'',
    [roomPrice] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [roompricepro] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [roomDiscount] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- book_room_detail: FrmCheckIn.CheckInFromBooking.vb:19,92,138-144
CREATE TABLE [book_room_detail] (
    [book_no] INT NOT NULL DEFAULT 0,
    [room_id] INT NOT NULL DEFAULT 0
);

-- reserve_room: FrmCheckIn.CheckInFromBooking.vb:20,120-189
CREATE TABLE [reserve_room] (
    [book_no] INT NOT NULL DEFAULT 0,
    [br_detail_id] INT NOT NULL DEFAULT 0,
    [dep] DECIMAL(18,2) NULL,
    [year_id] INT NOT NULL DEFAULT 0,
    [car_main_id] NVARCHAR(255) NOT NULL DEFAULT N'',
    [number] NVARCHAR(255) NOT NULL DEFAULT N'',
    [price] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [unit] NVARCHAR(255) NOT NULL DEFAULT N'',
    [sum] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [total] DECIMAL(18,2) NOT NULL DEFAULT 0
);

-- book_date: FrmCheckIn.CheckInFromBooking.vb:21,95-139
CREATE TABLE [book_date] (
    [book_no] INT NOT NULL DEFAULT 0,
    [pro_room] INT NOT NULL DEFAULT 0,
    [room_id] INT NOT NULL DEFAULT 0,
    [date_use] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [date_end] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [price_bed] DECIMAL(18,2) NOT NULL DEFAULT 0
);

-- cus_data: FrmCheckIn.CheckInFromBooking.vb:39-75
CREATE TABLE [cus_data] (
    [cus_ID] INT NOT NULL DEFAULT 0,
    [cus_code] NVARCHAR(255) NOT NULL DEFAULT N'',
    [cus_name] NVARCHAR(255) NOT NULL DEFAULT N'',
    [com_name] NVARCHAR(255) NOT NULL DEFAULT N'',
    [TypeMainName] NVARCHAR(255) NOT NULL DEFAULT N'',
    [TypeName] NVARCHAR(255) NOT NULL DEFAULT N'',
    [email] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_no] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_moo] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_soi] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_road] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_tambon] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_ampore] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_province] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_code] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_tel] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_fax] NVARCHAR(255) NOT NULL DEFAULT N'',
    [w_name] NVARCHAR(255) NOT NULL DEFAULT N'',
    [w_no] NVARCHAR(255) NOT NULL DEFAULT N'',
    [w_moo] NVARCHAR(255) NOT NULL DEFAULT N'',
    [w_soi] NVARCHAR(255) NOT NULL DEFAULT N'',
    [w_road] NVARCHAR(255) NOT NULL DEFAULT N'',
    [w_tambon] NVARCHAR(255) NOT NULL DEFAULT N'',
    [w_ampore] NVARCHAR(255) NOT NULL DEFAULT N'',
    [w_province] NVARCHAR(255) NOT NULL DEFAULT N'',
    [w_code] NVARCHAR(255) NOT NULL DEFAULT N'',
    [w_tel] NVARCHAR(255) NOT NULL DEFAULT N'',
    [w_fax] NVARCHAR(255) NOT NULL DEFAULT N'',
    [tax_code] NVARCHAR(255) NOT NULL DEFAULT N'',
    [over] DECIMAL(18,2) NOT NULL DEFAULT 0
);

-- tb_room_type: FrmCheckIn.CheckInFromBooking.vb:92-145
CREATE TABLE [tb_room_type] (
    [roomType_id] INT NOT NULL DEFAULT 0,
    [pro_id] INT NOT NULL DEFAULT 0,
    [br_detail_id] INT NOT NULL DEFAULT 0
);

-- tb_promotion: FrmCheckIn.CheckInFromBooking.vb:94-95
CREATE TABLE [tb_promotion] (
    [pro_id] INT NOT NULL DEFAULT 0,
    [pro_code] INT NOT NULL DEFAULT 0,
    [pro_room] INT NOT NULL DEFAULT 0
);

-- tb_years: FrmCheckIn.CheckInFromBooking.vb:165-171
CREATE TABLE [tb_years] (
    [year_id] INT NOT NULL DEFAULT 0,
    [name] NVARCHAR(255) NOT NULL DEFAULT N'',
    [note] NVARCHAR(255) NOT NULL DEFAULT N'',
    [status] INT NOT NULL DEFAULT 0
);

-- Customer: FormSearchChechInVAT.vb:29-40; FrmCheckIn.IdCardLookup.vb:31-85; FrmCheckInSupper.vb:12-99; FrmCheckIn_EditOnly.RoomAndPaymentGrids.vb:145; FrmCheckIn_EditOnly.EditCustomer.vb:19-52; FrmCheckIn_EditOnly.ControlEvents.vb:10-47; ReportDays.vb:16-47
-- note: Customer / customer / CUSTOMER / dbo.Customer / [customer] / `customer`: one table under CI collation, so the union of 7 different layouts.
CREATE TABLE [Customer] (
    [cusID] NVARCHAR(255) NOT NULL DEFAULT N'',
    [cusName] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Address1] NVARCHAR(MAX) NOT NULL DEFAULT N'',
    [Address2] NVARCHAR(MAX) NOT NULL DEFAULT N'',
    [taxNo] NVARCHAR(255) NOT NULL DEFAULT N'',
    [cus_id] NVARCHAR(255) NOT NULL DEFAULT N'',
    [perfix] NVARCHAR(255) NOT NULL DEFAULT N'',
    [name1] NVARCHAR(255) NOT NULL DEFAULT N'',
    [name2] NVARCHAR(255) NOT NULL DEFAULT N'',
    [card_id] NVARCHAR(255) NOT NULL DEFAULT N'',
    [legal_person_type] NVARCHAR(255) NOT NULL DEFAULT N'',
    [type] NVARCHAR(255) NOT NULL DEFAULT N'',
    [email] NVARCHAR(255) NOT NULL DEFAULT N'',
    [sex] NVARCHAR(255) NOT NULL DEFAULT N'',
    [contry] NVARCHAR(255) NOT NULL DEFAULT N'',
    [no] NVARCHAR(255) NOT NULL DEFAULT N'',
    [moo] NVARCHAR(255) NOT NULL DEFAULT N'',
    [soi] NVARCHAR(255) NOT NULL DEFAULT N'',
    [road] NVARCHAR(255) NOT NULL DEFAULT N'',
    [tambon] NVARCHAR(255) NOT NULL DEFAULT N'',
    [ampore] NVARCHAR(255) NOT NULL DEFAULT N'',
    [province] NVARCHAR(255) NOT NULL DEFAULT N'',
    [zipcode] NVARCHAR(255) NOT NULL DEFAULT N'',
    [tel] NVARCHAR(255) NOT NULL DEFAULT N'',
    [fax] NVARCHAR(255) NOT NULL DEFAULT N'',
    [เลขประจำตัวผู้เสียภาษีที่] NVARCHAR(255) NOT NULL DEFAULT N'',
    [บ้านเลขที่] NVARCHAR(255) NOT NULL DEFAULT N'',
    [ม.] NVARCHAR(255) NOT NULL DEFAULT N'',
    [ซอย] NVARCHAR(255) NOT NULL DEFAULT N'',
    [ถนน] NVARCHAR(255) NOT NULL DEFAULT N'',
    [ตำบล] NVARCHAR(255) NOT NULL DEFAULT N'',
    [อำเภอ] NVARCHAR(255) NOT NULL DEFAULT N'',
    [จังหวัด] NVARCHAR(255) NOT NULL DEFAULT N'',
    [รหัสไปรษณีย์] NVARCHAR(255) NOT NULL DEFAULT N'',
    [โทร] NVARCHAR(255) NOT NULL DEFAULT N'',
    [แฟ็กซ์] NVARCHAR(255) NOT NULL DEFAULT N'',
    [ประกอบการ] NVARCHAR(255) NOT NULL DEFAULT N'',
    [สถาบัน] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [การเคหะ] NVARCHAR(255) NOT NULL DEFAULT N'',
    [code_cus] INT NOT NULL DEFAULT 0,
    [name_cus] NVARCHAR(255) NOT NULL DEFAULT N'',
    [name_cus2] NVARCHAR(255) NOT NULL DEFAULT N'',
    [type_cus] NVARCHAR(255) NOT NULL DEFAULT N'',
    [IDC] NVARCHAR(255) NOT NULL DEFAULT N'',
    [road_c] NVARCHAR(255) NOT NULL DEFAULT N'',
    [soi_c] NVARCHAR(255) NOT NULL DEFAULT N'',
    [moo_c] NVARCHAR(255) NOT NULL DEFAULT N'',
    [tel_c] NVARCHAR(255) NOT NULL DEFAULT N'',
    [fax_c] NVARCHAR(255) NOT NULL DEFAULT N'',
    [tambon_c] NVARCHAR(255) NOT NULL DEFAULT N'',
    [amphore_c] NVARCHAR(255) NOT NULL DEFAULT N'',
    [province_c] NVARCHAR(255) NOT NULL DEFAULT N'',
    [code_post_c] NVARCHAR(255) NOT NULL DEFAULT N'',
    [tax_id_c] NVARCHAR(255) NOT NULL DEFAULT N'',
    [IDw] NVARCHAR(255) NOT NULL DEFAULT N'',
    [road_w] NVARCHAR(255) NOT NULL DEFAULT N'',
    [soi_w] NVARCHAR(255) NOT NULL DEFAULT N'',
    [moo_w] NVARCHAR(255) NOT NULL DEFAULT N'',
    [tel_w] NVARCHAR(255) NOT NULL DEFAULT N'',
    [fax_w] NVARCHAR(255) NOT NULL DEFAULT N'',
    [tambon_w] NVARCHAR(255) NOT NULL DEFAULT N'',
    [amphore_w] NVARCHAR(255) NOT NULL DEFAULT N'',
    [province_w] NVARCHAR(255) NOT NULL DEFAULT N'',
    [code_post_w] NVARCHAR(255) NOT NULL DEFAULT N'',
    [tax_in_w] NVARCHAR(255) NOT NULL DEFAULT N'',
    [country_w] NVARCHAR(255) NOT NULL DEFAULT N'',
    [adddate] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [main_type] NVARCHAR(255) NOT NULL DEFAULT N'',
    [idcard] NVARCHAR(255) NOT NULL DEFAULT N'',
    [country] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Cus_Type_ID] NVARCHAR(255) NOT NULL DEFAULT N'',
    [ชื่อผู้เข้าพัก] NVARCHAR(255) NOT NULL DEFAULT N'',
    [ชื่อเอเจ้น] NVARCHAR(255) NOT NULL DEFAULT N'',
    [ประเภท] NVARCHAR(255) NOT NULL DEFAULT N'',
    [กลุ่มประเภท] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_no] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_moo] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_soi] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_road] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_tambon] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_ampore] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_amphor] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_province] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_code] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_post] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_tel] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_fax] NVARCHAR(255) NOT NULL DEFAULT N'',
    [w_no] NVARCHAR(255) NOT NULL DEFAULT N'',
    [w_no_no] NVARCHAR(255) NOT NULL DEFAULT N'',
    [w_moo] NVARCHAR(255) NOT NULL DEFAULT N'',
    [w_soi] NVARCHAR(255) NOT NULL DEFAULT N'',
    [w_road] NVARCHAR(255) NOT NULL DEFAULT N'',
    [w_tambon] NVARCHAR(255) NOT NULL DEFAULT N'',
    [w_ampore] NVARCHAR(255) NOT NULL DEFAULT N'',
    [w_amphor] NVARCHAR(255) NOT NULL DEFAULT N'',
    [w_province] NVARCHAR(255) NOT NULL DEFAULT N'',
    [w_code] NVARCHAR(255) NOT NULL DEFAULT N'',
    [w_post] NVARCHAR(255) NOT NULL DEFAULT N'',
    [w_tel] NVARCHAR(255) NOT NULL DEFAULT N'',
    [w_fax] NVARCHAR(255) NOT NULL DEFAULT N'',
    [w_tax] NVARCHAR(255) NOT NULL DEFAULT N'',
    [w_Branchname] NVARCHAR(255) NOT NULL DEFAULT N'',
    [t_perfix] NVARCHAR(255) NOT NULL DEFAULT N'',
    [t_sex] NVARCHAR(255) NOT NULL DEFAULT N'',
    [t_cardid] NVARCHAR(255) NOT NULL DEFAULT N'',
    [t_contry] NVARCHAR(255) NOT NULL DEFAULT N'',
    [customer_no] NVARCHAR(255) NOT NULL DEFAULT N'',
    [name] NVARCHAR(255) NOT NULL DEFAULT N'',
    [custype_main] NVARCHAR(255) NOT NULL DEFAULT N'',
    [custype] NVARCHAR(255) NOT NULL DEFAULT N'',
    [cus_perfix] NVARCHAR(255) NOT NULL DEFAULT N'',
    [cus_sex] NVARCHAR(255) NOT NULL DEFAULT N'',
    [ID] INT NOT NULL DEFAULT 0,
    [USERNAME] NVARCHAR(255) NOT NULL DEFAULT N'',
    [NAT1] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP
);

-- a_customer_type: FrmCheckInOut.vb:13-15
CREATE TABLE [a_customer_type] (
    [customer_typemain] NVARCHAR(255) NOT NULL DEFAULT N'',
    [customer_type] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- a_scanDoc: FrmCheckInOut.vb:100-118
CREATE TABLE [a_scanDoc] (
    [idx] NVARCHAR(255) NOT NULL DEFAULT N'',
    [cust_no] NVARCHAR(255) NOT NULL DEFAULT N'',
    [temp_no] NVARCHAR(255) NOT NULL DEFAULT N'',
    [doctype_short] NVARCHAR(255) NOT NULL DEFAULT N'',
    [doc_no] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- A_SETTING_ROOMBOOK_SETTING: FrmCheckInOut.vb:136-138
CREATE TABLE [A_SETTING_ROOMBOOK_SETTING] (
    [btype] NVARCHAR(255) NOT NULL DEFAULT N'',
    [DoctypeRoom] NVARCHAR(255) NOT NULL DEFAULT N'',
    [RoomPrice] DECIMAL(18,2) NOT NULL DEFAULT 0
);

-- ข้อมูลสินค้า: FrmCheckInOut.vb:145-161
-- note: Thai table name, unbracketed in the code.
CREATE TABLE [ข้อมูลสินค้า] (
    [goodid] NVARCHAR(255) NOT NULL DEFAULT N'',
    [customer_type] NVARCHAR(255) NOT NULL DEFAULT N'',
    [price] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [ชั่วโมง] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [ล่วงหน้า] DECIMAL(18,2) NOT NULL DEFAULT 0
);

-- customer_id: FrmCheckIn.IdCardReader.vb:145-210
CREATE TABLE [customer_id] (
    [cus_id] NVARCHAR(255) NOT NULL DEFAULT N'',
    [cus_pic] VARBINARY(MAX) NULL,
    [cus_id_st] INT NOT NULL DEFAULT 0
);

-- tb_custommer: FrmCheckIn_EditOnly.FormLoad.vb:11-28
CREATE TABLE [tb_custommer] (
    [CusNum] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CusName_company] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CusName] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CusName2] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- tb_checkin: FrmCheckIn_EditOnly.FormLoad.vb:120-135
CREATE TABLE [tb_checkin] (
    [id] INT NOT NULL DEFAULT 0,
    [billid] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- HOTEL_CHECK_IN: FrmCheckIn_EditOnly.LoadBillAndTypes.vb:7-85
CREATE TABLE [HOTEL_CHECK_IN] (
    [CL_EDIT_ID] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CL_CHECK_IN_ID] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CL_GROUP_TYPE] INT NOT NULL DEFAULT 0,
    [CL_CUS_ID] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CL_ADVANCE_NO] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CL_NOT_BEEN] BIT NOT NULL DEFAULT 0,
    [CL_CAR_PLATE] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CL_CAR_TYPE_NAME] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- HOTEL_CHECK_IN_PRICE_DAY: FrmCheckIn_EditOnly.LoadBillAndTypes.vb:8,88-118
-- note: Columns that land in grid columns 7-12/18 are numeric because sum() CDec()s them.
CREATE TABLE [HOTEL_CHECK_IN_PRICE_DAY] (
    [CL_EDIT_ID] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CL_CIPD_DATE_IN] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [CL_CIPD_DATE_OUT] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [CL_CIPD_ROOM_NO] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CL_CIPD_ROOM_CATE] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CL_CIPD_RESERVE_STATUS] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CL_CIPD_BED_TYPE_NAME] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [CL_CIPD_TIME_IN] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [CL_CIPD_TIME_OUT] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [CL_CIPD_PRICE] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [CL_CUS_TYPE_NAME] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [CL_CIPD_PRICE_PROMOTION] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [CL_CIPD_BUFFET_TYPE] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CL_CUS_TYPE_ID] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CL_CIPD_ROOM_PARAN] DECIMAL(18,2) NOT NULL DEFAULT 0
);

-- HOTEL_CHECK_IN_OTHER: FrmCheckIn_EditOnly.LoadBillAndTypes.vb:9,122-138
CREATE TABLE [HOTEL_CHECK_IN_OTHER] (
    [CL_EDIT_ID] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CL_CIPO_NAME] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CL_CIPO_TOTAL] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [CL_CIPO_DATE_IN] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CL_CIPO_DATE_OUT] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CL_CIPO_DAY] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [CL_CIPO_PRICE] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [CL_CIPO_ALL_PRICE] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [CL_CIPO_PROMOTION] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [CL_CIPO_SERVICE] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CL_CIPO_NET_PRICE] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- HOTEL_CHECK_IN_OTHER_DAY: FrmCheckIn_EditOnly.LoadBillAndTypes.vb:10,144-151
CREATE TABLE [HOTEL_CHECK_IN_OTHER_DAY] (
    [CL_EDIT_ID] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CL_NAME_CONT] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CL_CONT_ID] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- HOTEL_CUSTOMER: FrmCheckIn_EditOnly.LoadBillAndTypes.vb:30-78
CREATE TABLE [HOTEL_CUSTOMER] (
    [CL_CUS_ID] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CL_CUS_NO] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CL_CUS_NAME] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CL_CUS_NAME2] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CL_CUS_TYPE_MAIN_NAME] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CL_CUS_TYPE_NAME] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CL_CUS_EMAIL] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CL_CUS_PERFIX] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CL_CUS_SEX] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CL_CUS_CARDID] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CL_CUS_C_NO] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CL_CUS_C_MOO] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CL_CUS_C_SOI] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CL_CUS_C_ROAD] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CL_CUS_C_TAMBON] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CL_CUS_C_AMPORE] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CL_CUS_C_PROVINCE] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CL_CUS_C_CODE] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CL_CUS_C_TEL] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CL_CUS_C_FAX] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CL_CUS_W_NAME] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CL_CUS_W_NO] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CL_CUS_W_MOO] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CL_CUS_W_SOI] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CL_CUS_W_ROAD] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CL_CUS_W_TAMBON] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CL_CUS_W_AMPORE] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CL_CUS_W_PRIVINCE] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CL_CUS_W_CODE] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CL_CUS_W_TEL] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CL_CUS_W_FAX] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CL_CUS_W_TAX] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- HOTEL_CUSTOMER_TYPE: FrmCheckIn_EditOnly.LoadBillAndTypes.vb:185-188
-- note: Index 2 must contain "เข้าพัก" for one row (EditOnly.FormLoad.vb:167).
CREATE TABLE [HOTEL_CUSTOMER_TYPE] (
    [CL_CUS_TYPE_ID] INT NOT NULL DEFAULT 0,
    [CL_CUS_TYPE_CODE] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CL_CUS_TYPE_NAME] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- HOTEL_CUSTOMER_TYPE_MAIN: FrmCheckIn_EditOnly.LoadBillAndTypes.vb:192-195
-- note: Index 2 must contain "บุคคล" for one row (EditOnly.FormLoad.vb:160).
CREATE TABLE [HOTEL_CUSTOMER_TYPE_MAIN] (
    [CL_CUS_TYPE_MAIN_ID] INT NOT NULL DEFAULT 0,
    [CL_CUS_TYPE_ID] INT NOT NULL DEFAULT 0,
    [CL_CUS_TYPE_NAME] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- ProCus: FrmCheckIn_EditOnly.RoomAndPaymentGrids.vb:139-187
CREATE TABLE [ProCus] (
    [Num_Stock] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Cus_ID] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Num_Shock] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [Cus_Name] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Cus_Type_Name] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- TypeOfCustomer: FrmCheckIn_EditOnly.RoomAndPaymentGrids.vb:145-149
CREATE TABLE [TypeOfCustomer] (
    [Cus_Type_ID] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Price] DECIMAL(18,2) NOT NULL DEFAULT 0
);

-- custom: FrmCheckIn_EditOnly.SumAndSaveCustomer.vb:126-205
CREATE TABLE [custom] (
    [cusID] INT NOT NULL DEFAULT 0,
    [cus_no] NVARCHAR(255) NOT NULL DEFAULT N'',
    [cus_name] NVARCHAR(255) NOT NULL DEFAULT N'',
    [cus_name2] NVARCHAR(255) NOT NULL DEFAULT N'',
    [cus_type] NVARCHAR(255) NOT NULL DEFAULT N'',
    [cus_Email] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_no] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_moo] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_soi] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_road] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_tambon] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_ampore] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_privince] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_code] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_tel] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_fax] NVARCHAR(255) NOT NULL DEFAULT N'',
    [w_name] NVARCHAR(255) NOT NULL DEFAULT N'',
    [w_no] NVARCHAR(255) NOT NULL DEFAULT N'',
    [w_moo] NVARCHAR(255) NOT NULL DEFAULT N'',
    [w_soi] NVARCHAR(255) NOT NULL DEFAULT N'',
    [w_road] NVARCHAR(255) NOT NULL DEFAULT N'',
    [w_tambon] NVARCHAR(255) NOT NULL DEFAULT N'',
    [w_ampore] NVARCHAR(255) NOT NULL DEFAULT N'',
    [w_privince] NVARCHAR(255) NOT NULL DEFAULT N'',
    [w_code] NVARCHAR(255) NOT NULL DEFAULT N'',
    [w_tel] NVARCHAR(255) NOT NULL DEFAULT N'',
    [w_fax] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_date] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [cus_main] NVARCHAR(255) NOT NULL DEFAULT N'',
    [cus_name_mr] NVARCHAR(255) NOT NULL DEFAULT N'',
    [cus_sex] NVARCHAR(255) NOT NULL DEFAULT N'',
    [cus_idcard] NVARCHAR(255) NOT NULL DEFAULT N'',
    [cus_count] NVARCHAR(255) NOT NULL DEFAULT N'',
    [cus_tax] NVARCHAR(255) NOT NULL DEFAULT N'',
    [cus_group] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- bok0: FrmCheckIn_EditOnly.SumAndSaveCustomer.vb:132 (get_id only)
CREATE TABLE [bok0] (
    [cusID] INT NOT NULL DEFAULT 0
);

-- HisCheckRoom: FrmCheckIn_EditOnly.SaveEdit.vb:29
CREATE TABLE [HisCheckRoom] (
    [Roomnum] NVARCHAR(255) NOT NULL DEFAULT N'',
    [roomprice] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [Roompro] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [book_no] NVARCHAR(255) NOT NULL DEFAULT N'',
    [UserName] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- customertype: FrmCheckIn_EditOnly.ControlEvents.vb:89-91,195-198
CREATE TABLE [customertype] (
    [custype] NVARCHAR(255) NOT NULL DEFAULT N'',
    [custype_main] NVARCHAR(255) NOT NULL DEFAULT N'',
    [custype_price] DECIMAL(18,2) NOT NULL DEFAULT 0
);

-- DocumentScan: FrmCheckIn_EditOnly.ControlEvents.vb:163-181
CREATE TABLE [DocumentScan] (
    [ID] NVARCHAR(255) NOT NULL DEFAULT N'',
    [cus_ID] NVARCHAR(255) NOT NULL DEFAULT N'',
    [nameDoc] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Category_Name] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Doc_Date] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP
);

-- room_tpye: FrmCheckIn_EditOnly.ControlEvents.vb:203-215
CREATE TABLE [room_tpye] (
    [RMT_ID] NVARCHAR(255) NOT NULL DEFAULT N'',
    [custype] NVARCHAR(255) NOT NULL DEFAULT N'',
    [DefRate] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [RM_Rate] DECIMAL(18,2) NOT NULL DEFAULT 0
);

-- ptu_pic: FrmCheckIn_EditOnly.IdCardReader.vb:130-184
CREATE TABLE [ptu_pic] (
    [cus_id] NVARCHAR(255) NOT NULL DEFAULT N'',
    [cus_pic] VARBINARY(MAX) NULL
);

-- ==============================================================================================
-- F. FrmAddReg.vb (registration card)
-- ==============================================================================================

-- REG: FrmAddReg.vb:24-55,81-96,137,172-183
-- note: REG / Reg / reg.
CREATE TABLE [REG] (
    [Guest_id] INT NOT NULL DEFAULT 0,
    [TREFNO] NVARCHAR(255) NOT NULL DEFAULT N'',
    [TDATE] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [TROOM] NVARCHAR(255) NOT NULL DEFAULT N'',
    [TNAME] NVARCHAR(255) NOT NULL DEFAULT N'',
    [TADD] NVARCHAR(MAX) NOT NULL DEFAULT N'',
    [Tdoing] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Tnation] NVARCHAR(255) NOT NULL DEFAULT N'',
    [TFROM] NVARCHAR(255) NOT NULL DEFAULT N'',
    [TTO] NVARCHAR(255) NOT NULL DEFAULT N'',
    [TCARDNO] NVARCHAR(255) NOT NULL DEFAULT N'',
    [tref] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- GET_G: FrmAddReg.vb:24 (get_id only)
CREATE TABLE [GET_G] (
    [ID] INT NOT NULL DEFAULT 0
);

-- ==============================================================================================
-- G. Search dialogs
-- ==============================================================================================

-- RoomInHouse: FormSearchChechInVAT.vb:29-36
-- note: Queried as dbo.RoomInHouse.
CREATE TABLE [RoomInHouse] (
    [RoomNo] NVARCHAR(255) NOT NULL DEFAULT N'',
    [inhouseNO] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CusID] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- Check In Out: FormSearchChechInnotOut.vb:24-47
-- note: Name with spaces: [Check In Out]. In_Out is compared with 0 and with Item.Roomdate.
CREATE TABLE [Check In Out] (
    [No] INT NOT NULL DEFAULT 0,
    [In_Out] INT NOT NULL DEFAULT 0,
    [CheckTime] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [CustomerNo] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- Item: FormSearchChechInnotOut.vb:25-27
CREATE TABLE [Item] (
    [No] INT NOT NULL DEFAULT 0,
    [Roomdate] INT NOT NULL DEFAULT 0,
    [Room] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- ==============================================================================================
-- H. FormReportAll2.vb (summary report)
-- ==============================================================================================

-- TransactionHotel: FormReportAll2.vb:47-199
CREATE TABLE [TransactionHotel] (
    [TransactionHotelDate] DATE NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [TransactionHotelPrice] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [TransactionHotelPriceActual] DECIMAL(18,2) NOT NULL DEFAULT 0
);

-- sellproduct: FormReportAll2.vb:236-253
CREATE TABLE [sellproduct] (
    [ShopID] NVARCHAR(255) NOT NULL DEFAULT N'',
    [ShopInsertNumber] NVARCHAR(255) NOT NULL DEFAULT N'',
    [ProductSellPrice] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [ProductSellDate] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP
);

-- sellshop: FormReportAll2.vb:250
CREATE TABLE [sellshop] (
    [ShopInsertID] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- ==============================================================================================
-- I. Print_Report*.vb (print modules)
-- ==============================================================================================

-- T_BillCash: Print_Report.Sale.vb:31-111
CREATE TABLE [T_BillCash] (
    [vn] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Name] NVARCHAR(255) NOT NULL DEFAULT N'',
    [namemed] NVARCHAR(255) NOT NULL DEFAULT N'',
    [DateV] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [noreceipt] NVARCHAR(255) NOT NULL DEFAULT N'',
    [date] NVARCHAR(255) NOT NULL DEFAULT N'',
    [salecode] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Amount] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [DisCount] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [Vat] DECIMAL(18,2) NOT NULL DEFAULT 0
);

-- T_Patient: Print_Report.Sale.vb:52-70
CREATE TABLE [T_Patient] (
    [txname] NVARCHAR(255) NOT NULL DEFAULT N'',
    [address] NVARCHAR(MAX) NOT NULL DEFAULT N'',
    [txtele] NVARCHAR(255) NOT NULL DEFAULT N'',
    [taxid] NVARCHAR(255) NOT NULL DEFAULT N'',
    [branch] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- sale: Print_Report.SalePOS.vb:32-109
CREATE TABLE [sale] (
    [sale_id] NVARCHAR(255) NOT NULL DEFAULT N'',
    [sale_no] NVARCHAR(255) NOT NULL DEFAULT N'',
    [interpreter] NVARCHAR(255) NOT NULL DEFAULT N'',
    [name_time] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [name] NVARCHAR(255) NOT NULL DEFAULT N'',
    [name1] NVARCHAR(255) NOT NULL DEFAULT N'',
    [name2] NVARCHAR(255) NOT NULL DEFAULT N'',
    [name3] NVARCHAR(255) NOT NULL DEFAULT N'',
    [amount1] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [qty] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [sugar] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [vegetable] DECIMAL(18,2) NOT NULL DEFAULT 0
);

-- user_login: Print_Report.SalePOS.vb:32-40
CREATE TABLE [user_login] (
    [user_login_id] NVARCHAR(255) NOT NULL DEFAULT N'',
    [member_shared_name] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- management: Print_Report.SalePOS.vb:53-73
CREATE TABLE [management] (
    [hotelname] NVARCHAR(255) NOT NULL DEFAULT N'',
    [address] NVARCHAR(MAX) NOT NULL DEFAULT N'',
    [postalcode] NVARCHAR(255) NOT NULL DEFAULT N'',
    [tel] NVARCHAR(255) NOT NULL DEFAULT N'',
    [email] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- Bill_Header2: Print_Report.SaleVat.vb:24-200
CREATE TABLE [Bill_Header2] (
    [รหัส] INT NOT NULL DEFAULT 0,
    [รหัสบริษัท] INT NOT NULL DEFAULT 0,
    [วันที่] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [เลขที่BillHead] NVARCHAR(255) NOT NULL DEFAULT N'',
    [ชื่อลูกค้า] NVARCHAR(255) NOT NULL DEFAULT N'',
    [ที่อยู่] NVARCHAR(MAX) NOT NULL DEFAULT N'',
    [ยอดสุทธิ] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [สถานที่ออกบิล] NVARCHAR(255) NOT NULL DEFAULT N'',
    [ค่าธรรมเนียม] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [ความเห็น] NVARCHAR(MAX) NOT NULL DEFAULT N'',
    [ความเห็น2] NVARCHAR(MAX) NOT NULL DEFAULT N''
);

-- BillDetail: Print_Report.SaleVat.vb:25-82
CREATE TABLE [BillDetail] (
    [รหัส] INT NOT NULL DEFAULT 0,
    [รหัสBillHeader] INT NOT NULL DEFAULT 0,
    [ชื่อสินค้า] NVARCHAR(255) NOT NULL DEFAULT N'',
    [จำนวน] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [หน่วย] NVARCHAR(255) NOT NULL DEFAULT N'',
    [ราคาต่อหน่วย] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [checkinดู] NVARCHAR(255) NOT NULL DEFAULT N'',
    [checkoutดู] NVARCHAR(255) NOT NULL DEFAULT N'',
    [จำนวนคืน] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [checkin] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [checkout] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [ยอดสุทธิ] DECIMAL(18,2) NOT NULL DEFAULT 0
);

-- Company: Print_Report.SaleVat.vb:24-82; Print_Report.INVVat.vb:16-90; Print_Report.DepPerAndPicture1.vb:12-30
-- note: Company / COMPANY (CI). Header row for three different print layouts.
CREATE TABLE [Company] (
    [รหัส] INT NOT NULL DEFAULT 0,
    [ทะเบียนภาษี] NVARCHAR(255) NOT NULL DEFAULT N'',
    [พนักงาน] NVARCHAR(255) NOT NULL DEFAULT N'',
    [เบอร์] NVARCHAR(255) NOT NULL DEFAULT N'',
    [เบอร์แฟก] NVARCHAR(255) NOT NULL DEFAULT N'',
    [สาขา] NVARCHAR(255) NOT NULL DEFAULT N'',
    [จำนวนรายการ] INT NOT NULL DEFAULT 0,
    [ความเห็น] NVARCHAR(MAX) NOT NULL DEFAULT N'',
    [ชื่อผู้ใช้] NVARCHAR(255) NOT NULL DEFAULT N'',
    [ID_BILL] NVARCHAR(255) NOT NULL DEFAULT N'',
    [DATE_Bill] NVARCHAR(255) NOT NULL DEFAULT N'',
    [ID_CUSTUMER] NVARCHAR(255) NOT NULL DEFAULT N'',
    [SALE] NVARCHAR(255) NOT NULL DEFAULT N'',
    [customer] NVARCHAR(255) NOT NULL DEFAULT N'',
    [co_namethai] NVARCHAR(255) NOT NULL DEFAULT N'',
    [company_name] NVARCHAR(255) NOT NULL DEFAULT N'',
    [company_tax_id] NVARCHAR(255) NOT NULL DEFAULT N'',
    [company_branch] NVARCHAR(255) NOT NULL DEFAULT N'',
    [company_address] NVARCHAR(MAX) NOT NULL DEFAULT N'',
    [company_phone] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- BILL_H: Print_Report.INVVat.vb:12-100
CREATE TABLE [BILL_H] (
    [ID_BILL] INT NOT NULL DEFAULT 0,
    [Date_Regis] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [ID_CUSTUMER] NVARCHAR(255) NOT NULL DEFAULT N'',
    [customer] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Sub_Total] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [Vat] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [Before_Vat] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [Total] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [Pay_Type] NVARCHAR(255) NOT NULL DEFAULT N'',
    [discount] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [Note] NVARCHAR(MAX) NOT NULL DEFAULT N'',
    [remark] NVARCHAR(MAX) NOT NULL DEFAULT N''
);

-- BILL_D: Print_Report.INVVat.vb:14-55
CREATE TABLE [BILL_D] (
    [ID_BILL] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Number] INT NOT NULL DEFAULT 0,
    [ITEM] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Name] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Unit_Name] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Amount] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [Price] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [Total] DECIMAL(18,2) NOT NULL DEFAULT 0
);

-- checkin_h: Print_Report.Reg.vb:16-91. The registration cards Print_Reg prints are those FrmAddReg
-- saves (REG), found by the Guest_id it hands on (reg_id), and the rooms of a stay FrmCheckIn saves
-- (MONEY_PAY's room lines), found by its document number, with the stay's guest (BOOK.Cus_id): a
-- returning one in tb_customers, a new one in customer. Neither keeps a birthday (SQL Server's empty date).
GO
CREATE VIEW [checkin_h] AS SELECT [Guest_id] AS [id], CAST([Guest_id] AS NVARCHAR(255)) AS [reg_id], N'' AS [hn], N'' AS [receipt],
    0 AS [price], [TROOM] AS [room], N'' AS [sex], [TNAME] AS [name], [TADD] AS [address], CAST(N'' AS DATETIME) AS [birthday],
    [TCARDNO] AS [idcard], [TDATE] AS [checkin_date], [TDATE] AS [checkout_date] FROM [REG]
UNION ALL SELECT m.[IDPAY], m.[booking_no], N'', N'', m.[room_price], m.[room_no], COALESCE(t.[c_sex], c.[sex], N''),
    COALESCE(t.[c_name] + N' ' + t.[c_name2], c.[name_cus] + N' ' + c.[name_cus2], m.[cust_name]),
    COALESCE(t.[no] + N' ' + t.[road] + N' ' + t.[tambon] + N' ' + t.[ampore] + N' ' + t.[privince],
             c.[IDC] + N' ' + c.[road_c] + N' ' + c.[tambon_c] + N' ' + c.[amphore_c] + N' ' + c.[province_c], m.[cust_add]),
    CAST(N'' AS DATETIME), COALESCE(t.[c_cardid], c.[idcard], N''), m.[day_arrival], m.[day_depart]
    FROM [MONEY_PAY] m JOIN [BOOK] b ON b.[book_no] = m.[booking_no] LEFT JOIN [tb_customers] t ON t.[c_id] = b.[Cus_id]
    LEFT JOIN [customer] c ON c.[cus_id] = b.[Cus_id] WHERE m.[day_arrival] IS NOT NULL;
GO

-- settings: Print_Report.Reg.vb:26-236
CREATE TABLE [settings] (
    [id] INT NOT NULL DEFAULT 0,
    [code_print2] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [topname] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [hotel_name] NVARCHAR(255) NOT NULL DEFAULT N'',
    [topphoto] NVARCHAR(255) NOT NULL DEFAULT N'',
    [topphotototal] NVARCHAR(255) NOT NULL DEFAULT N'',
    [topbd] NVARCHAR(255) NOT NULL DEFAULT N'',
    [topsm] NVARCHAR(255) NOT NULL DEFAULT N'',
    [LocalReportReg] INT NOT NULL DEFAULT 0
);

-- sign2: Print_Report.Reg.vb:50-81
CREATE TABLE [sign2] (
    [hn] NVARCHAR(255) NOT NULL DEFAULT N'',
    [sign] VARBINARY(MAX) NULL
);

-- sign_icode: Print_Report.Reg.vb:56-59
CREATE TABLE [sign_icode] (
    [code] NVARCHAR(255) NOT NULL DEFAULT N'',
    [posi] NVARCHAR(255) NOT NULL DEFAULT N'',
    [expire] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP
);

-- patient: Print_Report.Reg.vb:69-74
CREATE TABLE [patient] (
    [hn] NVARCHAR(255) NOT NULL DEFAULT N'',
    [icode] NVARCHAR(255) NOT NULL DEFAULT N'',
    [icode_name] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- REGISTRATION: Print_Report.Reg2.vb:12-62
CREATE TABLE [REGISTRATION] (
    [Id] NVARCHAR(255) NOT NULL DEFAULT N'',
    [BookDate] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [Cost6] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [StartDate] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [ExpDate] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [PolicyNo] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CarNo] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Cost9] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [CarCodeType] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- VEHICLE: Print_Report.Reg2.vb:12 (comma join)
CREATE TABLE [VEHICLE] (
    [VehicleId] INT NOT NULL DEFAULT 0
);

-- tbSystem: Print_Report.Reg2.vb:25-28
CREATE TABLE [tbSystem] (
    [StartDate] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [InsureLong] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [Normal] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP
);

-- tbCom: Print_Report.Reg2.vb:30-45
CREATE TABLE [tbCom] (
    [Id] NVARCHAR(255) NOT NULL DEFAULT N'',
    [NameCom] NVARCHAR(255) NOT NULL DEFAULT N'',
    [TaxNo] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Tel] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Fax] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- tbAcc_no: Print_Report.Reg2.vb:51-56
CREATE TABLE [tbAcc_no] (
    [Type_CarCode] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Acc_no] NVARCHAR(255) NOT NULL DEFAULT N'',
    [BankName] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- tb_settems_item: Print_Report.Reg3.vb:13-103
CREATE TABLE [tb_settems_item] (
    [settem_id] NVARCHAR(255) NOT NULL DEFAULT N'',
    [settem_customer_id] INT NOT NULL DEFAULT 0,
    [settems_item_name] NVARCHAR(255) NOT NULL DEFAULT N'',
    [settems_item_address] NVARCHAR(MAX) NOT NULL DEFAULT N'',
    [settems_item_address_cc] NVARCHAR(MAX) NOT NULL DEFAULT N'',
    [settems_item_email] NVARCHAR(255) NOT NULL DEFAULT N'',
    [settems_item_tax] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- tb_Temp: Print_Report.Reg3.vb:29-116
CREATE TABLE [tb_Temp] (
    [temp_id] INT NOT NULL DEFAULT 0,
    [room_id] NVARCHAR(255) NOT NULL DEFAULT N'',
    [item] INT NOT NULL DEFAULT 0,
    [temp_excerpt] NVARCHAR(255) NOT NULL DEFAULT N'',
    [total_price] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [cash] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [temp_price_bf] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [start_date] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [end_date] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [temp_status] INT NOT NULL DEFAULT 0
);

-- tb_debt: Print_Report.Reg3.vb:31-133
CREATE TABLE [tb_debt] (
    [invoice_id] INT NOT NULL DEFAULT 0,
    [invoice_no] NVARCHAR(255) NOT NULL DEFAULT N'',
    [invoice_time] NVARCHAR(255) NOT NULL DEFAULT N'',
    [customer_id] INT NOT NULL DEFAULT 0,
    [amount] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [discount] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [description] NVARCHAR(MAX) NOT NULL DEFAULT N'',
    [debt_status] NVARCHAR(255) NOT NULL DEFAULT N'',
    [price] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [room_id] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- tb_settems: Print_Report.Reg3.vb:34-37
CREATE TABLE [tb_settems] (
    [settem_id] NVARCHAR(255) NOT NULL DEFAULT N'',
    [settem_no] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- tb_vat: Print_Report.Reg3.vb:40-56
CREATE TABLE [tb_vat] (
    [company_name] NVARCHAR(255) NOT NULL DEFAULT N'',
    [company_name_eng] NVARCHAR(255) NOT NULL DEFAULT N'',
    [company_address] NVARCHAR(MAX) NOT NULL DEFAULT N'',
    [company_number] NVARCHAR(255) NOT NULL DEFAULT N'',
    [company_email] NVARCHAR(255) NOT NULL DEFAULT N'',
    [vat_item] DECIMAL(18,2) NOT NULL DEFAULT 0
);

-- tbreceipt: Print_Report.สำคัญรับ_WELLERIO.vb:14-84
CREATE TABLE [tbreceipt] (
    [id_receipt] NVARCHAR(255) NOT NULL DEFAULT N'',
    [id_invno] NVARCHAR(255) NOT NULL DEFAULT N'',
    [receipt_moneyno] NVARCHAR(255) NOT NULL DEFAULT N'',
    [receipt_taxrec] NVARCHAR(255) NOT NULL DEFAULT N'',
    [receipt_taxrun] NVARCHAR(255) NOT NULL DEFAULT N'',
    [receipt_date] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [receipt_discount] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [receipt_asperd] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [receipt_address] NVARCHAR(MAX) NOT NULL DEFAULT N'',
    [receipt_department] NVARCHAR(255) NOT NULL DEFAULT N'',
    [typecartid] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [typepaymentcartid] DECIMAL(18,2) NOT NULL DEFAULT 0
);

-- tbpayment: Print_Report.สำคัญรับ_WELLERIO.vb:21-121
CREATE TABLE [tbpayment] (
    [receipt_id] NVARCHAR(255) NOT NULL DEFAULT N'',
    [id_receipt] NVARCHAR(255) NOT NULL DEFAULT N'',
    [typecartid] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [typepaymentcartid] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [typecash] NVARCHAR(255) NOT NULL DEFAULT N'',
    [refno] NVARCHAR(255) NOT NULL DEFAULT N'',
    [expirecard] NVARCHAR(255) NOT NULL DEFAULT N'',
    [bank] NVARCHAR(255) NOT NULL DEFAULT N'',
    [typecardid] INT NOT NULL DEFAULT 0,
    [invno_idcustomer] NVARCHAR(255) NOT NULL DEFAULT N'',
    [name_customer] NVARCHAR(255) NOT NULL DEFAULT N'',
    [address_customer] NVARCHAR(MAX) NOT NULL DEFAULT N''
);

-- tbreceipt_d: Print_Report.สำคัญรับ_WELLERIO.vb:29-112
CREATE TABLE [tbreceipt_d] (
    [id_receipt] NVARCHAR(255) NOT NULL DEFAULT N'',
    [idrec_d] NVARCHAR(255) NOT NULL DEFAULT N'',
    [receipt_date] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [invno_date] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [Invoice_No] NVARCHAR(255) NOT NULL DEFAULT N'',
    [PriceReceipt_list] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [VatPriceReceipt] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [TotalReceipt_list] DECIMAL(18,2) NOT NULL DEFAULT 0
);

-- tbreceipt_d_cn: Print_Report.สำคัญรับ_WELLERIO.vb:30-121
CREATE TABLE [tbreceipt_d_cn] (
    [id_receipt] NVARCHAR(255) NOT NULL DEFAULT N'',
    [idrec_d] NVARCHAR(255) NOT NULL DEFAULT N'',
    [listcnno] NVARCHAR(255) NOT NULL DEFAULT N'',
    [cn_date] NVARCHAR(255) NOT NULL DEFAULT N'',
    [cn_list] NVARCHAR(MAX) NOT NULL DEFAULT N'',
    [listcn_TotalCn] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [SumPriceCN_list] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [sumVatCn] DECIMAL(18,2) NOT NULL DEFAULT 0
);

-- tbprefix_company: Print_Report.สำคัญรับ_WELLERIO.vb:37-56
CREATE TABLE [tbprefix_company] (
    [prefix_comp] NVARCHAR(255) NOT NULL DEFAULT N'',
    [fax_comp] NVARCHAR(255) NOT NULL DEFAULT N'',
    [address_comp] NVARCHAR(MAX) NOT NULL DEFAULT N'',
    [phone_comp] NVARCHAR(255) NOT NULL DEFAULT N'',
    [taxid_comp] NVARCHAR(255) NOT NULL DEFAULT N'',
    [invno_deposit] DECIMAL(18,2) NOT NULL DEFAULT 0
);

-- Bill_IN: Print_Report.สำคัญรับ_HHOTEL2.vb:23-76
-- note: Column with the same name as its table.
CREATE TABLE [Bill_IN] (
    [BILL_IN] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Bill_Monthly_Rent] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [Bill_Electric] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [Bill_Water] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [Bill_Telephone] DECIMAL(18,2) NOT NULL DEFAULT 0
);

-- Police_report: Print_Report.สำคัญรับ_HHOTEL2.vb:27-100
CREATE TABLE [Police_report] (
    [code] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Date_BILL] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [Roome] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Floore] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CID] NVARCHAR(255) NOT NULL DEFAULT N'',
    [BILL_item] NVARCHAR(255) NOT NULL DEFAULT N'',
    [BILL_qty] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [BILL_price] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [BILL_amount] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [BILL_incash] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [BILL_total] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [BILL_Days] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [BILL_arreas] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [BILL_other] DECIMAL(18,2) NOT NULL DEFAULT 0
);

-- User1: Print_Report.สำคัญรับ_HHOTEL2.vb:32-46
CREATE TABLE [User1] (
    [Hname] NVARCHAR(255) NOT NULL DEFAULT N'',
    [add1] NVARCHAR(255) NOT NULL DEFAULT N'',
    [add2] NVARCHAR(255) NOT NULL DEFAULT N'',
    [add3] NVARCHAR(255) NOT NULL DEFAULT N'',
    [tel] NVARCHAR(255) NOT NULL DEFAULT N'',
    [BILL_VAT] DECIMAL(18,2) NOT NULL DEFAULT 0
);

-- Setting_charge_vat: Print_Report.SaleCreditAndFolio1.vb:9,123
CREATE TABLE [Setting_charge_vat] (
    [Service_charge] DECIMAL(18,2) NOT NULL DEFAULT 0
);

-- property: Print_Report.SaleCreditAndFolio1.vb:9-22
CREATE TABLE [property] (
    [name_property] NVARCHAR(255) NOT NULL DEFAULT N'',
    [tax_number] NVARCHAR(255) NOT NULL DEFAULT N'',
    [address] NVARCHAR(MAX) NOT NULL DEFAULT N'',
    [tel] NVARCHAR(255) NOT NULL DEFAULT N'',
    [fax] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- Debit: Print_Report.SaleCreditAndFolio1.vb:27-55
CREATE TABLE [Debit] (
    [code] NVARCHAR(255) NOT NULL DEFAULT N'',
    [name] NVARCHAR(255) NOT NULL DEFAULT N'',
    [date] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [room] NVARCHAR(255) NOT NULL DEFAULT N'',
    [pay] NVARCHAR(255) NOT NULL DEFAULT N'',
    [pay_detail] NVARCHAR(255) NOT NULL DEFAULT N'',
    [cheque] NVARCHAR(255) NOT NULL DEFAULT N'',
    [bank] NVARCHAR(255) NOT NULL DEFAULT N'',
    [total_all] DECIMAL(18,2) NOT NULL DEFAULT 0
);

-- Debit_log: Print_Report.SaleCreditAndFolio1.vb:28-43
CREATE TABLE [Debit_log] (
    [code] NVARCHAR(255) NOT NULL DEFAULT N'',
    [roomno] NVARCHAR(255) NOT NULL DEFAULT N'',
    [detail_sale] NVARCHAR(255) NOT NULL DEFAULT N'',
    [total] NVARCHAR(255) NOT NULL DEFAULT N'',
    [total_price] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [price] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [price_discount] DECIMAL(18,2) NOT NULL DEFAULT 0
);

-- Roomservices: Print_Report.SaleCreditAndFolio1.vb:107-152
CREATE TABLE [Roomservices] (
    [No_Form_In] NVARCHAR(255) NOT NULL DEFAULT N'',
    [date_folio] NVARCHAR(255) NOT NULL DEFAULT N'',
    [RoomNo] NVARCHAR(255) NOT NULL DEFAULT N'',
    [In_Date] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [Out_Date] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [timber] NVARCHAR(255) NOT NULL DEFAULT N'',
    [price] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [price_discount] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [detail] NVARCHAR(MAX) NOT NULL DEFAULT N''
);

-- Roomno: Print_Report.SaleCreditAndFolio1.vb:108-114
CREATE TABLE [Roomno] (
    [No_Form_In] NVARCHAR(255) NOT NULL DEFAULT N'',
    [roomno] NVARCHAR(255) NOT NULL DEFAULT N'',
    [detail_sale] NVARCHAR(255) NOT NULL DEFAULT N'',
    [price] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [total_price] DECIMAL(18,2) NOT NULL DEFAULT 0
);

-- Bill_Folio: Print_Report.Folio2AndBooking.vb:36-88
CREATE TABLE [Bill_Folio] (
    [id] INT NOT NULL DEFAULT 0,
    [bill_no] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Room] NVARCHAR(255) NOT NULL DEFAULT N'',
    [ROOMS] NVARCHAR(255) NOT NULL DEFAULT N'',
    [VO_no] NVARCHAR(255) NOT NULL DEFAULT N'',
    [soi] NVARCHAR(255) NOT NULL DEFAULT N'',
    [amount] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [sidfolio] NVARCHAR(255) NOT NULL DEFAULT N'',
    [folioitem] NVARCHAR(255) NOT NULL DEFAULT N'',
    [arrival] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- Bill_Folio_D: Print_Report.Folio2AndBooking.vb:36
CREATE TABLE [Bill_Folio_D] (
    [id] INT NOT NULL DEFAULT 0,
    [bill_no] NVARCHAR(255) NOT NULL DEFAULT N'',
    [description] NVARCHAR(MAX) NOT NULL DEFAULT N''
);

-- Booking_H: Print_Report.Folio2AndBooking.vb:135-168
CREATE TABLE [Booking_H] (
    [No] NVARCHAR(255) NOT NULL DEFAULT N'',
    [company] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Name] NVARCHAR(255) NOT NULL DEFAULT N'',
    [First] NVARCHAR(255) NOT NULL DEFAULT N'',
    [last] NVARCHAR(255) NOT NULL DEFAULT N'',
    [dep_date] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP
);

-- Booking_D: Print_Report.Folio2AndBooking.vb:135
CREATE TABLE [Booking_D] (
    [BookingNo] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- booking_RoomList: Print_Report.Folio2AndBooking.vb:137-153
CREATE TABLE [booking_RoomList] (
    [BookingNo] NVARCHAR(255) NOT NULL DEFAULT N'',
    [StartDate] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [EndDate] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [Night] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [RoomName] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Room_price] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [number] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [RoomNumber] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- Booking_cut: Print_Report.Folio2AndBooking.vb:138-167
CREATE TABLE [Booking_cut] (
    [No] NVARCHAR(255) NOT NULL DEFAULT N'',
    [bookingRoomId] NVARCHAR(255) NOT NULL DEFAULT N'',
    [room_price] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [amount] DECIMAL(18,2) NOT NULL DEFAULT 0
);

-- USER_H: Print_Report.InvBooking.vb:11-25
CREATE TABLE [USER_H] (
    [u_name] NVARCHAR(255) NOT NULL DEFAULT N'',
    [u_address] NVARCHAR(MAX) NOT NULL DEFAULT N'',
    [u_contact] NVARCHAR(255) NOT NULL DEFAULT N'',
    [u_email] NVARCHAR(255) NOT NULL DEFAULT N'',
    [u_web] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- CUSTOMER_H: Print_Report.InvBooking.vb:29-53
CREATE TABLE [CUSTOMER_H] (
    [b_no] NVARCHAR(255) NOT NULL DEFAULT N'',
    [c_name] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Approvedby] NVARCHAR(255) NOT NULL DEFAULT N'',
    [GRPCD] NVARCHAR(255) NOT NULL DEFAULT N'',
    [UNA] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CH] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [monthly] DECIMAL(18,2) NOT NULL DEFAULT 0
);

-- SELLMAS: Print_Report.InvBooking.vb:31
CREATE TABLE [SELLMAS] (
    [DOC_NO] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- SELLREC: Print_Report.InvBooking.vb:31-44
CREATE TABLE [SELLREC] (
    [DOCMAS_NO] NVARCHAR(255) NOT NULL DEFAULT N'',
    [ROOMN] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [ROOMT] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [PRICE] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [RINDAT] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [ROUTDAT] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [ROOMTNAM] NVARCHAR(255) NOT NULL DEFAULT N'',
    [discount] DECIMAL(18,2) NOT NULL DEFAULT 0
);

-- EXTRACHARG: Print_Report.InvBooking.vb:33-53
CREATE TABLE [EXTRACHARG] (
    [EXTRAC_NO] NVARCHAR(255) NOT NULL DEFAULT N'',
    [EXNO] NVARCHAR(255) NOT NULL DEFAULT N'',
    [EXQT] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [EXAMT] DECIMAL(18,2) NOT NULL DEFAULT 0
);

-- ADVANC: Print_Report.InvBooking.vb:35-53
CREATE TABLE [ADVANC] (
    [DOC_NO] NVARCHAR(255) NOT NULL DEFAULT N'',
    [ADDATE] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [AMOUNT] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [CNO] NVARCHAR(255) NOT NULL DEFAULT N'',
    [REFNO] NVARCHAR(255) NOT NULL DEFAULT N'',
    [PAYTYPE] NVARCHAR(255) NOT NULL DEFAULT N'',
    [BANKNAME] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CHQNO] NVARCHAR(255) NOT NULL DEFAULT N'',
    [paysts] NVARCHAR(255) NOT NULL DEFAULT N'',
    [ADUSER] NVARCHAR(255) NOT NULL DEFAULT N'',
    [ADNOTE] NVARCHAR(255) NOT NULL DEFAULT N'',
    [BRANCH] NVARCHAR(255) NOT NULL DEFAULT N'',
    [CHQDATE] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [ACCNO] NVARCHAR(255) NOT NULL DEFAULT N'',
    [ADNO] INT NOT NULL DEFAULT 0,
    [bilNote] NVARCHAR(MAX) NOT NULL DEFAULT N''
);

-- people: Print_Report.BookingTypeAndCouponFromNo.vb:24
CREATE TABLE [people] (
    [CustomerID] NVARCHAR(255) NOT NULL DEFAULT N'',
    [customer_name] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- cin: Print_Report.BookingTypeAndCouponFromNo.vb:70-79
CREATE TABLE [cin] (
    [cin_no] NVARCHAR(255) NOT NULL DEFAULT N'',
    [day] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [order_time] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [cupon_credit] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [room_no] NVARCHAR(255) NOT NULL DEFAULT N'',
    [customer_type] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- buy_foodlist: Print_Report.Coupon.vb:31-39
CREATE TABLE [buy_foodlist] (
    [bf_id] NVARCHAR(255) NOT NULL DEFAULT N'',
    [cuponno] INT NOT NULL DEFAULT 0,
    [price] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [tprice] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [food] NVARCHAR(255) NOT NULL DEFAULT N'',
    [volume] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- view_bf: Print_Report.Coupon.vb:44 (a view in the original)
CREATE TABLE [view_bf] (
    [cuponno] INT NOT NULL DEFAULT 0
);

-- t$tnP: Print_Report.Dep.vb:21-37
CREATE TABLE [t$tnP] (
    [t$DEPId] INT NOT NULL DEFAULT 0,
    [t$Dprice] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [t$Dname] NVARCHAR(255) NOT NULL DEFAULT N'',
    [t$Dlastname] NVARCHAR(255) NOT NULL DEFAULT N'',
    [t$date] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [t$DRefer] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- t$config: Print_Report.Dep.vb:22-31
CREATE TABLE [t$config] (
    [t$ShopName] NVARCHAR(255) NOT NULL DEFAULT N'',
    [t$ShopAddress] NVARCHAR(MAX) NOT NULL DEFAULT N'',
    [t$ShopPhone] NVARCHAR(255) NOT NULL DEFAULT N'',
    [t$ShopTAX] NVARCHAR(255) NOT NULL DEFAULT N'',
    [t$ShopBRANCH_NO] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- TR_Deposit: Print_Report.DepPerAndPicture1.vb:10-46
CREATE TABLE [TR_Deposit] (
    [TR_Dep_no] NVARCHAR(255) NOT NULL DEFAULT N'',
    [TR_Dep_name] NVARCHAR(255) NOT NULL DEFAULT N'',
    [TR_Dep_lname] NVARCHAR(255) NOT NULL DEFAULT N'',
    [TR_Dep_day_in] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [TR_Dep_room] NVARCHAR(255) NOT NULL DEFAULT N'',
    [TR_Dep_price] DECIMAL(18,2) NOT NULL DEFAULT 0
);

-- room_number: Print_Report.DepPerAndPicture1.vb:188-191
CREATE TABLE [room_number] (
    [TR_number] INT NOT NULL DEFAULT 0,
    [TR_picture] VARBINARY(MAX) NULL
);

-- ==============================================================================================
-- J. Report forms and small forms
-- ==============================================================================================

-- roomterm: FrmReportCancel.vb:12-36
CREATE TABLE [roomterm] (
    [roomtermID] INT NOT NULL DEFAULT 0,
    [btimein] DATETIME NULL,
    [btimeout] DATETIME NULL,
    [dtimein] DATETIME NULL,
    [dtimeout] DATETIME NULL,
    [roomID] INT NOT NULL DEFAULT 0,
    [dbook] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [remark] NVARCHAR(MAX) NOT NULL DEFAULT N'',
    [roompriceID] INT NOT NULL DEFAULT 0
);

-- project: FrmReportCancel.vb:17
CREATE TABLE [project] (
    [projectID] INT NOT NULL DEFAULT 0,
    [projectname] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- roomprice: FrmReportCancel.vb:18
CREATE TABLE [roomprice] (
    [roompriceID] INT NOT NULL DEFAULT 0,
    [pricename] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- tbsalecancel: FrmReportCancelSale.vb:11-34
CREATE TABLE [tbsalecancel] (
    [salecancel_key] NVARCHAR(255) NOT NULL DEFAULT N'',
    [sale_key] NVARCHAR(255) NOT NULL DEFAULT N'',
    [salecancel_order] NVARCHAR(255) NOT NULL DEFAULT N'',
    [salecancel_billnumber] NVARCHAR(255) NOT NULL DEFAULT N'',
    [salecancel_price] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [salecancel_total] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [salecancel_receive] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [salecancel_change] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [salecancel_companyname] NVARCHAR(255) NOT NULL DEFAULT N'',
    [salecancel_date] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [salemodel_name] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- vcoupon_sale_coupon: FrmReportCoupon.vb:11-35 (a view in the original)
CREATE TABLE [vcoupon_sale_coupon] (
    [saledent_date] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [saledent_netprice_coupon_wait] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [saledent_netprice] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [sale_type_name] NVARCHAR(255) NOT NULL DEFAULT N'',
    [saledent_coupon] NVARCHAR(255) NOT NULL DEFAULT N'',
    [saledent_ispay] INT NOT NULL DEFAULT 0
);

-- Mudjum_RequestBuy_Total: FrmReportMudjumRec.vb:8-45
CREATE TABLE [Mudjum_RequestBuy_Total] (
    [Mudjum_RequestBuy] NVARCHAR(255) NOT NULL DEFAULT N'',
    [DeliveryDate] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [Layer2] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Layer3] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Description] NVARCHAR(MAX) NOT NULL DEFAULT N'',
    [ValueTotal] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [ApproveTotalName] NVARCHAR(255) NOT NULL DEFAULT N'',
    [NameRequestBuy] NVARCHAR(255) NOT NULL DEFAULT N'',
    [DateApprove] DATETIME NULL,
    [Systems] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- pow_details: FrmReportPower.vb:10-109
-- note: dt_tb_time_rtr: '' = not returned (the code tests ='' / <>''), else the DATETIME of the return (formatted, DATEDIFF).
CREATE TABLE [pow_details] (
    [room_code] NVARCHAR(255) NOT NULL DEFAULT N'',
    [dt_tb_time] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [dt_tb_time_rtr] SQL_VARIANT NOT NULL DEFAULT N'',
    [dt_tb_itm] NVARCHAR(255) NOT NULL DEFAULT N'',
    [dt_tb_budget] NVARCHAR(255) NOT NULL DEFAULT N'',
    [dt_tb_detailq] NVARCHAR(255) NOT NULL DEFAULT N'',
    [dt_tb_room_q] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- productunit: FrmReportSale1.vb:11-21
CREATE TABLE [productunit] (
    [unitnumber] INT NOT NULL DEFAULT 0,
    [unitname] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- roomtype: FrmReportSale1.vb:25-39
CREATE TABLE [roomtype] (
    [roomtypeid] INT NOT NULL DEFAULT 0,
    [roomtypename] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- productlist: FrmReportSale1.vb:36-72
CREATE TABLE [productlist] (
    [productlistid] INT NOT NULL DEFAULT 0,
    [unitname] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- bill: FrmReportSale1.vb:39; ReportTax.vb:18-72
-- note: bill / Bill (CI).
CREATE TABLE [bill] (
    [roomtype] INT NOT NULL DEFAULT 0,
    [productlistname] INT NOT NULL DEFAULT 0,
    [typebill] NVARCHAR(255) NOT NULL DEFAULT N'',
    [dateout] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [Bill_No] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Bill_Name] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Bill_Status] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Bill_TaxNo] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- authorize: FrmReportSale1.vb:148
CREATE TABLE [authorize] (
    [editrecipe] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- employee: FrmReportSale1.vb:159
CREATE TABLE [employee] (
    [employeeid] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- TBBooking_hotel: FrmReportrepair.vb:11-18
CREATE TABLE [TBBooking_hotel] (
    [RoomID] NVARCHAR(255) NOT NULL DEFAULT N'',
    [RefixID] INT NOT NULL DEFAULT 0,
    [RefixcouID] INT NOT NULL DEFAULT 0,
    [Runnum] INT NOT NULL DEFAULT 0
);

-- Prefix: FrmReportrepair.vb:13
CREATE TABLE [Prefix] (
    [PrefixID] INT NOT NULL DEFAULT 0,
    [Name] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- Refix_cou: FrmReportrepair.vb:14
CREATE TABLE [Refix_cou] (
    [Refix_ID] INT NOT NULL DEFAULT 0,
    [Refix_Name] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Refix_SURNAME] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- TBBooking_hotel_runid: FrmReportrepair.vb:15-18
CREATE TABLE [TBBooking_hotel_runid] (
    [runnum] INT NOT NULL DEFAULT 0
);

-- statusicon_tranvideo: FrmReportrepair.vb:16
CREATE TABLE [statusicon_tranvideo] (
    [runnum] INT NOT NULL DEFAULT 0,
    [statusroom] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- roomstatusnamesql: FrmReportrepair.vb:17
CREATE TABLE [roomstatusnamesql] (
    [runnum] INT NOT NULL DEFAULT 0,
    [roomstatusname] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- RIND_RoomName: FrmReportrepair.vb:20-21
CREATE TABLE [RIND_RoomName] (
    [RoomID] NVARCHAR(255) NOT NULL DEFAULT N'',
    [RoomName] NVARCHAR(255) NOT NULL DEFAULT N'',
    [TyperoomID] INT NOT NULL DEFAULT 0
);

-- TypeRoom: FrmReportrepair.vb:21
CREATE TABLE [TypeRoom] (
    [TyperoomID] INT NOT NULL DEFAULT 0,
    [Type] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- REPAIR: FrmReportrepair.vb:23-27
CREATE TABLE [REPAIR] (
    [ID] INT NOT NULL DEFAULT 0,
    [id_repair] NVARCHAR(255) NOT NULL DEFAULT N'',
    [User_Repair] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Date] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [Room] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Detile] NVARCHAR(MAX) NOT NULL DEFAULT N'',
    [Status_Repair] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- Login: FrmReportrepair.vb:25-26
CREATE TABLE [Login] (
    [NAME] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Stockid] INT NOT NULL DEFAULT 0
);

-- TB_Dep_Stocks: FrmReportrepair.vb:26-27
CREATE TABLE [TB_Dep_Stocks] (
    [Stockid] INT NOT NULL DEFAULT 0,
    [id_DataStock] INT NOT NULL DEFAULT 0
);

-- DataStocks: FrmReportrepair.vb:27
CREATE TABLE [DataStocks] (
    [id] INT NOT NULL DEFAULT 0,
    [NameStock] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- pro_type: FrmSETProType.vb:21-141
-- note: INSERT omits Pro_type_id -> IDENTITY.
CREATE TABLE [pro_type] (
    [Pro_type_id] INT IDENTITY(1,1) NOT NULL,
    [Pro_type_code] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Pro_type_name] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- pro: FrmSETProType.vb:96-132
CREATE TABLE [pro] (
    [pro_id] NVARCHAR(255) NOT NULL DEFAULT N'',
    [pro_type_id] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- pro_nlist: FrmSETProType.vb:102-105
CREATE TABLE [pro_nlist] (
    [pro_id] NVARCHAR(255) NOT NULL DEFAULT N'',
    [pro_type_id] NVARCHAR(255) NOT NULL DEFAULT N''
);

-- Entrance_Exit: ReportCleanRoom.vb:5-13
CREATE TABLE [Entrance_Exit] (
    [Room_ID] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Room_Type] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Available] BIT NOT NULL DEFAULT 0
);

-- Constant: ReportDays.vb:8,63
CREATE TABLE [Constant] (
    [YerOfDays] INT NOT NULL DEFAULT 0
);

-- HotelDaysDet: ReportDays.vb:16-46
CREATE TABLE [HotelDaysDet] (
    [DETID] INT NOT NULL DEFAULT 0,
    [IDC] INT NOT NULL DEFAULT 0,
    [ROOM_K] NVARCHAR(255) NOT NULL DEFAULT N'',
    [d1] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [DAY01] DECIMAL(18,2) NOT NULL DEFAULT 0,
    [T0] NVARCHAR(255) NOT NULL DEFAULT N'',
    [depter] DECIMAL(18,2) NOT NULL DEFAULT 0
);

-- HotelDayes: ReportDays.vb:18-21
CREATE TABLE [HotelDayes] (
    [DETID] INT NOT NULL DEFAULT 0,
    [Notes] NVARCHAR(MAX) NOT NULL DEFAULT N'',
    [DAT] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP
);

-- hAlls: frmTimeTable.vb:59-93
CREATE TABLE [hAlls] (
    [id_hall] NVARCHAR(255) NOT NULL DEFAULT N'',
    [title] NVARCHAR(255) NOT NULL DEFAULT N'',
    [date] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP
);

-- ==============================================================================================
-- K. Non-table objects the code needs
-- ==============================================================================================

-- Print_Report.BookingTypeAndCouponFromNo.vb:4 and :55 call connect("สีตัวบน") (comment: 'ตั้งค่า = settings). A batch that is a
-- bare name is an implicit EXEC in T-SQL, so on SQL Server this must be a stored procedure that
-- returns one row with the columns the code reads (ที่อยู่, โทรศัพท์, แฟกซ์, เซล, Line). A stand-in
-- has to treat a bare-identifier batch as "SELECT * FROM <backing table>".
CREATE TABLE [TopColorSettings] (
    [ที่อยู่] NVARCHAR(MAX) NOT NULL DEFAULT N'',
    [โทรศัพท์] NVARCHAR(255) NOT NULL DEFAULT N'',
    [แฟกซ์] NVARCHAR(255) NOT NULL DEFAULT N'',
    [เซล] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Line] NVARCHAR(255) NOT NULL DEFAULT N''
);
GO
CREATE PROCEDURE [สีตัวบน] AS SELECT * FROM [TopColorSettings];
GO
-- view_bf (Print_Report.Coupon.vb:44) and vcoupon_sale_coupon (FrmReportCoupon.vb:11) look like views in
-- the original database; they are plain tables above so that the queries bind.

