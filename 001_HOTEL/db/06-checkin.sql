-- 001_HOTEL check-in rows (T-SQL), loaded after 01-schema.sql and 02-seed.sql: what FrmCheckIn and
-- FrmCheckIn_EditOnly need beyond the common seed.

-- The bill (cash) round: check_round_bill (Module1.Payments.vb) lets FrmCheckIn save only while a round is
-- open (no close_time). The code of the first commit never shows this table; it is new, as its caller.
CREATE TABLE [BILL_ROUND] (
    [work_no] INT NOT NULL DEFAULT 0,
    [user_name] NVARCHAR(255) NOT NULL DEFAULT N'',
    [open_time] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP,
    [close_time] DATETIME NULL
);
INSERT INTO [BILL_ROUND] ([work_no],[user_name],[close_time]) VALUES (1,N'admin',NULL);

-- An existing check-in for FrmCheckIn_EditOnly (opened with EDIT_ID = H2030-0001): one guest, one
-- room (102) booked for one night.
INSERT INTO [HOTEL_CHECK_IN] ([CL_EDIT_ID],[CL_CHECK_IN_ID],[CL_GROUP_TYPE],[CL_CUS_ID],[CL_ADVANCE_NO],[CL_NOT_BEEN],[CL_CAR_PLATE],[CL_CAR_TYPE_NAME])
    VALUES (N'H2030-0001',N'H2030-0001',0,N'C00-00001',N'',0,N'',N'');
INSERT INTO [HOTEL_CUSTOMER] ([CL_CUS_ID],[CL_CUS_NO],[CL_CUS_NAME],[CL_CUS_NAME2],[CL_CUS_TYPE_MAIN_NAME],[CL_CUS_TYPE_NAME],[CL_CUS_C_TEL])
    VALUES (N'C00-00001',N'C00-00001',N'มานี',N'มีนา',N'บุคคลทั่วไป',N'ผู้เข้าพัก',N'0890000000');
INSERT INTO [Customer] ([cusID],[ชื่อผู้เข้าพัก],[ชื่อเอเจ้น],[c_tel]) VALUES (N'C00-00001',N'มานี',N'มีนา',N'0890000000');
-- Her row in custom and bok0, whose numbers SAVE_CUST (FrmCheckIn_EditOnly.SumAndSaveCustomer.vb) continues for a new guest.
INSERT INTO [custom] ([cusID],[cus_no],[cus_name],[cus_name2]) VALUES (1,N'C00-00001',N'มานี',N'มีนา');
INSERT INTO [bok0] ([cusID]) VALUES (1);
INSERT INTO [HOTEL_CHECK_IN_PRICE_DAY] ([CL_EDIT_ID],[CL_CIPD_DATE_IN],[CL_CIPD_DATE_OUT],[CL_CIPD_ROOM_NO],[CL_CIPD_ROOM_CATE],[CL_CIPD_RESERVE_STATUS],
    [CL_CIPD_BED_TYPE_NAME],[CL_CIPD_TIME_IN],[CL_CIPD_TIME_OUT],[CL_CIPD_PRICE],[CL_CUS_TYPE_NAME],[CL_CIPD_PRICE_PROMOTION],[CL_CIPD_BUFFET_TYPE],[CL_CUS_TYPE_ID],[CL_CIPD_ROOM_PARAN])
    VALUES (N'H2030-0001','2030-01-10 14:00:00','2030-01-11 12:00:00',N'102',N'STD',N'จอง',0,800,1,800,0,0,N'',N'1',0);

-- A returning guest FrmCheckIn finds by phone (Customers), loads on double-click (Tb_customer, whose
-- companyemail the form reads as the guest's credit) and updates on save (tb_customers).
INSERT INTO [Customers] ([CUS_ID],[CUS_FNAME],[CUS_LNAME],[CUS_TELHOME],[bankname]) VALUES (N'CU0101',N'สมหญิง',N'รักดี',N'0822222222',N'0');
INSERT INTO [Tb_customer] ([C_ID],[c_no],[c_name],[c_blood1],[C_class],[c_mainlevel],[c_phone],[companyemail],[c_IDCard])
    VALUES (N'CU0101',N'CU0101',N'สมหญิง',N'รักดี',N'ลูกค้าทั่วไป',N'ลูกค้าทั่วไป',N'0822222222',N'0','2024-01-01');
INSERT INTO [tb_customers] ([c_id],[c_name],[c_name2],[tel]) VALUES (N'CU0101',N'สมหญิง',N'รักดี',N'0822222222');

-- A guest FrmCheckIn's ID look-up (ButtonX5, FrmCheckIn.IdCardLookup.vb) finds by national ID.
INSERT INTO [customer] ([cus_id],[name1],[name2],[card_id],[tel]) VALUES (N'CU0102',N'สมศรี',N'มีสุข',N'3100100123456',N'0833333333');
-- A bill FrmCheckIn opens (EDIT_ID = BL-0001, LoadBill) and checks in (SAVE_EDIT): room 301 at 800.
INSERT INTO [ACC_hd] ([id],[BILL_CN],[doc_ac],[doc_cus]) VALUES (1,N'BILL',N'BL-0001',N'CU0101');
INSERT INTO [ACC_hd] ([id],[BILL_CN],[doc_ac],[room_id],[doc_ro],[doc_st],[doc_ug],[doc_rat],[doc_rm]) VALUES (2,N'BILLSUB',N'BL-0001',N'301',N'STD',N'FC',800,1,800);
INSERT INTO [customer_m] ([cus_id],[cus_name]) VALUES (N'CU0101',N'สมหญิง');
INSERT INTO [SHOWHISTORY] ([invoicenumber],[works],[stid],[productid]) VALUES (N'BL-0001',1,N'301',N'STD');

-- FrmCheckIn's new guest (FrmCheckInSupper.vb SAVE_CUST) writes the workplace name (Tw) too.
ALTER TABLE [customer] ADD [name_w] NVARCHAR(255) NOT NULL DEFAULT N'';
GO
-- The document numbers the check-in saves store (BOOK.book_no), which GET_DOC (FrmCheckIn.FormLoad.vb) reads on.
CREATE VIEW [INVs] AS SELECT [book_no] AS [INV_ID] FROM [BOOK];
GO
-- A room's state (the room map, SAVE_ADD's check, FormSearchRoomsCin2): taken (จอง) while a saved stay
-- holds tonight's night (BOOK_LISTROOM), or last night's until check-out (CHK_Out 12:00), else what Rooms
-- records (SAVE_EDIT sets IN; the seed ว่าง = free).
CREATE VIEW [tb_rooms] AS SELECT [Roomname] AS [room_no], CASE WHEN EXISTS (SELECT * FROM [BOOK_LISTROOM] b WHERE b.[room_no] = [Rooms].[Roomname]
    AND (DATEDIFF(day, b.[Chk_date], GETDATE()) = 0 OR DATEDIFF(day, b.[Chk_date], GETDATE()) = 1 AND DATEPART(hour, GETDATE()) < 12))
    THEN N'จอง' ELSE [Room_Status] END AS [r_status] FROM [Rooms];
GO
