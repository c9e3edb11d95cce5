-- Booking and room pop-up rows (ClickBook, ClickClean, FrmBookRooms, FrmBookMain2, FrmAddReg).

-- The room-power relay is a device; its stand-in (Power_set / Power_Status, Module1.RoomStatus.vb) records
-- each switching here (new: no table of the first commit holds a room's power state).
CREATE TABLE [RoomPower] (
    [ID] INT IDENTITY(1,1) NOT NULL,
    [RoomNo] NVARCHAR(255) NOT NULL DEFAULT N'',
    [State] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Reason] NVARCHAR(255) NOT NULL DEFAULT N'',
    [UserName] NVARCHAR(255) NOT NULL DEFAULT N'',
    [SetTime] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP
);

-- ClickBook: room 102 is booked under number 1 (TMP_ROOM in 02-seed.sql); the booking is of
-- the second type (CONN_CD 2 opens FrmAddBook2).
INSERT INTO [CHECK_MASTER_DATA] ([ROOMNO],[LOGID]) VALUES (N'102',N'1');
INSERT INTO [LOG_DATA] ([RECONCILE_CD],[RECONCILE_TEXT]) VALUES (N'1',N'102');
INSERT INTO [DATA_CONN] ([CONN_DATA],[CONN_TYPE],[CONN_CD]) VALUES (N'1',N'3',2);
INSERT INTO [TMP_BOOKING_INFO] ([BOOKING_NO],[STATUS]) VALUES (N'1',N'จอง');
INSERT INTO [TMP_BOOKING_INFO_DETAIL] ([BOOKING_NO],[STATUS]) VALUES (N'1',N'จอง');
INSERT INTO [TMP_PRICE] ([BOOKING_NO],[STATUS]) VALUES (N'1',N'จอง');
-- The check-in from it (FrmCheckIn.CheckInFromBooking.vb CheckIN_From_Booking): guest, room 102 at 800 a night.
INSERT INTO [book_room] ([book_no],[cus_NAME],[group_name],[tel]) VALUES (1,N'สมชาย',N'ใจดี',N'0812345678');
INSERT INTO [book_room_detail] ([book_no],[room_id]) VALUES (1,102);
INSERT INTO [tb_room_type] ([roomType_id],[pro_id],[br_detail_id]) VALUES (102,1,1);
INSERT INTO [tb_promotion] ([pro_id],[pro_code],[pro_room]) VALUES (1,1,1);
INSERT INTO [book_date] ([book_no],[pro_room],[room_id],[price_bed]) VALUES (1,1,102,800);

-- ClickClean: room 201 is a second hourly room.
INSERT INTO [RoomState] ([ID],[RoomNo],[Money]) VALUES (2,N'201',150);
