-- Booking and room pop-up rows (ClickBook, ClickClean, FrmBookRooms, FrmBookMain2, FrmAddReg).

-- The room-power relay is a device; its stand-in (Power_set / Power_Status, Module1.4.vb) records
-- each switching here (new: no table of the first commit holds a room's power state).
CREATE TABLE [RoomPower] (
    [ID] INT IDENTITY(1,1) NOT NULL,
    [RoomNo] NVARCHAR(255) NOT NULL DEFAULT N'',
    [State] NVARCHAR(255) NOT NULL DEFAULT N'',
    [Reason] NVARCHAR(255) NOT NULL DEFAULT N'',
    [UserName] NVARCHAR(255) NOT NULL DEFAULT N'',
    [SetTime] DATETIME NOT NULL DEFAULT CURRENT_TIMESTAMP
);

-- ClickBook: room 102 is booked under BK-0000001 (TMP_ROOM in 02-seed.sql); the booking is of
-- the second type (CONN_CD 2 opens FrmAddBook2).
INSERT INTO [CHECK_MASTER_DATA] ([ROOMNO],[LOGID]) VALUES (N'102',N'BK-0000001');
INSERT INTO [LOG_DATA] ([RECONCILE_CD],[RECONCILE_TEXT]) VALUES (N'BK-0000001',N'102');
INSERT INTO [DATA_CONN] ([CONN_DATA],[CONN_TYPE],[CONN_CD]) VALUES (N'BK-0000001',N'3',2);
INSERT INTO [TMP_BOOKING_INFO] ([BOOKING_NO],[STATUS]) VALUES (N'BK-0000001',N'จอง');
INSERT INTO [TMP_BOOKING_INFO_DETAIL] ([BOOKING_NO],[STATUS]) VALUES (N'BK-0000001',N'จอง');
INSERT INTO [TMP_PRICE] ([BOOKING_NO],[STATUS]) VALUES (N'BK-0000001',N'จอง');

-- ClickClean: room 201 is a second hourly room.
INSERT INTO [RoomState] ([ID],[RoomNo],[Money]) VALUES (2,N'201',150);
