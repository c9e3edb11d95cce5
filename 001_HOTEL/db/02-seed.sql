-- 001_HOTEL seed rows (T-SQL), loaded after 01-schema.sql by the SQL Server stand-in on first start.
-- ==============================================================================================
-- L. Example seed data (minimal, so the main forms show something). Thai texts are the exact
--    substrings the code looks for. Not exhaustive; see hotel-schema.md "Seed data".
-- ==============================================================================================

-- FrmCheckIn load: index 2 of each row is the display name; the form selects the row whose name
-- contains ทั่วไป (customer_typemain) and เอเย่น (customer_type) - FrmCheckIn.FormLoad.vb:167,172.
INSERT INTO [customer_typemain] ([type_id],[ctype_id],[ctype_name]) VALUES (1,1,N'ลูกค้าทั่วไป'),(2,2,N'บริษัท');
INSERT INTO [customer_type] ([ctype_id],[ctype_code],[ctype_name]) VALUES (1,N'G',N'ลูกค้าทั่วไป'),(2,N'A',N'เอเย่นต์');
-- Prices are keyed by the customer-type TEXT shown in TCusType (FrmCheckIn.RoomGrid.vb:107, FrmCheckInOut.vb:136,145).
INSERT INTO [check_room_semester_type] ([NO_Room],[Room_Type_ID]) VALUES (N'101',N'STD'),(N'102',N'STD'),(N'201',N'DLX');
INSERT INTO [CHECK_PRICE_TYPE] ([Room_Type_ID],[SEME_TYPE_ID],[Price]) VALUES
    (N'STD',N'ลูกค้าทั่วไป',800),(N'STD',N'เอเย่นต์',700),(N'DLX',N'ลูกค้าทั่วไป',1200),(N'DLX',N'เอเย่นต์',1000);
INSERT INTO [Price_Adden] ([Room_Type_ID],[Price_Adden]) VALUES (N'STD',0),(N'DLX',0);
INSERT INTO [A_SETTING_ROOMBOOK_SETTING] ([btype],[DoctypeRoom],[RoomPrice]) VALUES (N'จอง',N'ลูกค้าทั่วไป',500),(N'จอง',N'เอเย่นต์',500);
INSERT INTO [ข้อมูลสินค้า] ([goodid],[customer_type],[price],[ชั่วโมง],[ล่วงหน้า]) VALUES
    (N'STD',N'ลูกค้าทั่วไป',800,300,700),(N'STD',N'เอเย่นต์',700,300,600),(N'DLX',N'ลูกค้าทั่วไป',1200,400,1000),(N'DLX',N'เอเย่นต์',1000,400,900);
INSERT INTO [a_customer_type] ([customer_typemain],[customer_type]) VALUES (N'ลูกค้าทั่วไป',N'ลูกค้าทั่วไป'),(N'บริษัท',N'เอเย่นต์');
INSERT INTO [Rooms] ([Roomname],[Room_Status]) VALUES (N'101',N'ว่าง'),(N'102',N'ว่าง'),(N'201',N'ว่าง');
INSERT INTO [Room] ([RoomNO],[RoomTypeID],[Price],[Pic],[PromotionID],[CusType],[Hide],[Namephong]) VALUES
    (N'101',N'STD',800,0,1,N'ลูกค้าทั่วไป',0,N'101'),(N'102',N'STD',800,0,1,N'ลูกค้าทั่วไป',0,N'102'),(N'201',N'DLX',1200,0,1,N'ลูกค้าทั่วไป',0,N'201');
INSERT INTO [Customers] ([CUS_ID],[CUS_FNAME],[CUS_LNAME],[CUS_TELHOME],[bankname]) VALUES (N'CU0001',N'สมชาย',N'ใจดี',N'0812345678',N'0');
INSERT INTO [Tb_customer] ([C_ID],[c_no],[c_name],[C_class],[c_mainlevel],[c_phone],[CUS_ID],[CUS_TEL],[CUS_NAME],[c_CusID],[Over],[c_IDCard])
    VALUES (N'CU0001',N'CU0001',N'สมชาย ใจดี',N'ลูกค้าทั่วไป',N'ลูกค้าทั่วไป',N'0812345678',N'CU0001',N'0812345678',N'สมชาย ใจดี',N'CU0001',0,'2024-01-01');
INSERT INTO [Tb_customermain] ([nametype],[C_class],[dayforCustomer]) VALUES (N'ลูกค้าทั่วไป',N'ลูกค้าทั่วไป',0),(N'ลูกค้าทั่วไป',N'เอเย่นต์',365);
INSERT INTO [tb_years] ([year_id],[name],[note],[status]) VALUES (1,N'ค่าบริการโรงแรม',N'ค่าบริการโรงแรม',1);

-- FrmCheckIn_EditOnly load: names containing บุคคล / เข้าพัก (FrmCheckIn_EditOnly.FormLoad.vb:160,167).
INSERT INTO [HOTEL_CUSTOMER_TYPE_MAIN] ([CL_CUS_TYPE_MAIN_ID],[CL_CUS_TYPE_ID],[CL_CUS_TYPE_NAME]) VALUES (1,1,N'บุคคลทั่วไป'),(2,2,N'นิติบุคคล');
INSERT INTO [HOTEL_CUSTOMER_TYPE] ([CL_CUS_TYPE_ID],[CL_CUS_TYPE_CODE],[CL_CUS_TYPE_NAME]) VALUES (1,N'G',N'ผู้เข้าพัก'),(2,N'A',N'เอเย่นต์');
INSERT INTO [customertype] ([custype],[custype_main],[custype_price]) VALUES (N'ผู้เข้าพัก',N'บุคคลทั่วไป',500);
INSERT INTO [room_tpye] ([RMT_ID],[custype],[DefRate],[RM_Rate]) VALUES (N'STD',N'ผู้เข้าพัก',800,300);

-- FrmBookRooms: customers with price class A/B/C and rooms with the three prices.
INSERT INTO [TABLE_CUSTOMER] ([cusID],[name],[tel],[fax],[address],[typeprice]) VALUES (N'C001',N'บริษัท ทดสอบ จำกัด',N'021234567',N'',N'กรุงเทพฯ',N'A');
INSERT INTO [_rooms_master] ([No],[Aprice],[Bprice],[nomalPrice]) VALUES (N'101',700,750,800),(N'102',700,750,800),(N'201',1000,1100,1200);

-- FrmBookMain2.MenuButtons.vb: the status texts the code compares with.
INSERT INTO [TMP_ROOM] ([CODE],[STATUS]) VALUES (N'1',N'จอง'),(N'2',N'ยกเลิกการจอง'),(N'3',N'เช็คอิน');

-- ClickClean.vb / ClickBook.vb
INSERT INTO [RoomState] ([ID],[RoomNo],[Money]) VALUES (1,N'101',100);
INSERT INTO [RoomTimeState] ([ID],[RoomType],[Type],[RcvMoney],[Remark1],[OUTDATE]) VALUES (1,N'101',N'',0,N'',NULL);
INSERT INTO [Membership] ([ID],[MName],[MNo],[MUID],[Valid]) VALUES (N'M01',N'101',N'7',N'amy','True');
INSERT INTO [FREE_RoomState] ([ID],[RcvMoney]) VALUES (1,0);

-- One header row per print layout (Rows(0) is read without a count check).
INSERT INTO [T_Patient] ([txname],[address],[txtele],[taxid],[branch]) VALUES (N'โรงแรมทดสอบ',N'กรุงเทพฯ',N'021234567',N'0105500000000',N'สำนักงานใหญ่');
INSERT INTO [management] ([hotelname],[address],[postalcode],[tel],[email]) VALUES (N'โรงแรมทดสอบ',N'กรุงเทพฯ',N'10100',N'021234567',N'hotel@example.com');
INSERT INTO [Company] ([รหัส],[ทะเบียนภาษี],[พนักงาน],[จำนวนรายการ],[co_namethai],[company_name],[company_tax_id],[company_branch],[company_address],[company_phone])
    VALUES (1,N'0105500000000',N'admin',10,N'โรงแรมทดสอบ',N'โรงแรมทดสอบ',N'0105500000000',N'สำนักงานใหญ่',N'กรุงเทพฯ',N'021234567');
INSERT INTO [settings] ([id],[hotel_name],[LocalReportReg]) VALUES (1,N'โรงแรมทดสอบ',0);
INSERT INTO [tbCom] ([Id],[NameCom],[TaxNo],[Tel],[Fax]) VALUES (N'1',N'โรงแรมทดสอบ',N'0105500000000',N'021234567',N'');
INSERT INTO [tb_vat] ([company_name],[company_name_eng],[company_address],[company_number],[company_email],[vat_item]) VALUES (N'โรงแรมทดสอบ',N'Test Hotel',N'กรุงเทพฯ',N'021234567',N'hotel@example.com',7);
INSERT INTO [tbprefix_company] ([prefix_comp],[fax_comp],[address_comp],[phone_comp],[taxid_comp],[invno_deposit]) VALUES (N'โรงแรมทดสอบ',N'',N'กรุงเทพฯ',N'021234567',N'0105500000000',7);
INSERT INTO [User1] ([Hname],[add1],[add2],[add3],[tel],[BILL_VAT]) VALUES (N'โรงแรมทดสอบ',N'กรุงเทพฯ',N'',N'',N'021234567',7);
INSERT INTO [Setting_charge_vat] ([Service_charge]) VALUES (10);
INSERT INTO [property] ([name_property],[tax_number],[address],[tel],[fax]) VALUES (N'โรงแรมทดสอบ',N'0105500000000',N'กรุงเทพฯ',N'021234567',N'');
INSERT INTO [USER_H] ([u_name],[u_address],[u_contact],[u_email],[u_web]) VALUES (N'โรงแรมทดสอบ',N'กรุงเทพฯ',N'021234567',N'hotel@example.com',N'');
INSERT INTO [t$config] ([t$ShopName],[t$ShopAddress],[t$ShopPhone],[t$ShopTAX],[t$ShopBRANCH_NO]) VALUES (N'โรงแรมทดสอบ',N'กรุงเทพฯ',N'021234567',N'0105500000000',N'00000');
INSERT INTO [Constant] ([YerOfDays]) VALUES (1);
INSERT INTO [TopColorSettings] ([ที่อยู่],[โทรศัพท์],[แฟกซ์],[เซล],[Line]) VALUES (N'กรุงเทพฯ',N'021234567',N'',N'',N'');

-- Small report/settings forms
INSERT INTO [pro_type] ([Pro_type_code],[Pro_type_name]) VALUES (N'F',N'อาหาร');
INSERT INTO [hAlls] ([id_hall],[title]) VALUES (N'H1',N'ห้องประชุม 1');
INSERT INTO [pow_details] ([room_code],[dt_tb_time],[dt_tb_time_rtr],[dt_tb_itm],[dt_tb_budget],[dt_tb_detailq],[dt_tb_room_q]) VALUES (N'101',CURRENT_TIMESTAMP,N'',N'',N'',N'',N'');
INSERT INTO [TransactionHotel] ([TransactionHotelDate],[TransactionHotelPrice],[TransactionHotelPriceActual]) VALUES (CAST(CURRENT_TIMESTAMP AS DATE),800,900);
